' Handles the test report form's voucher deletion, browsing between saved vouchers, switching
' between the test and result grids, recalculating amounts, and building note and Widal text for
' result cells. The browse handlers pick a VoucherID from the Voucher table filtered by
' txtTransactionType, store it in LyEdit and call EditModifyVoucher to load it. Removing a test
' row from GridSubGroup also removes its result rows in Grid, matching Grid column 10 against
' GridSubGroup column 0, and then reruns TotAmt. The notes and Widal panels write back into the
' Grid cell at GetTempRow and GetTempCol, so those must point at an existing cell before either OK
' button is pressed.
Partial Public Class frmTestReport
    Inherits System.Windows.Forms.Form

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim strPass As String
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        ' Any runtime error, even one before the transaction starts, lands at L0; blnTrans tells
        ' L0 whether a rollback is due.
        On Error GoTo L0

        strPass = InputBox("Enter Delete Password")
        ' Deletion goes ahead only when the typed text matches the delete password setting;
        ' cancelling the InputBox returns an empty string, which does nothing.
        If strPass = My.Settings.DeletePassword Then
            ' Only a Yes answer goes on; answering No leaves every table untouched.
            If MsgBox("Date: " & Format(dtpDate.Value, "dd-MM-yyyy") & vbCr & "Type: Patient Entry" & vbCr & "Are you sure you want to Delete this Voucher?", vbQuestion + vbYesNo) = vbYes Then
                ' An error in any of these statements jumps to L0, where the deletes already run
                ' are rolled back. Val gives 0 for empty or non-numeric text, so the WHERE clause then
                ' matches VoucherID=0.
                wsDao = New DAO.DBEngine().Workspaces(0)
                wsDao.BeginTrans()
                ' The flag is raised only after BeginTrans succeeds, so an error inside BeginTrans
                ' itself does not try to roll back.
                blnTrans = True
                cnDao.Execute("delete * From BillMaster Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From Voucher Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From Transaction Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From Transaction1 Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From Ledger Where VoucherID=" & Val(txtVoucherID.Text) & "")
                wsDao.CommitTrans()
                ' The flag is cleared straight after the commit, so an error in the message box or
                ' CleanBox cannot roll back work that is already committed.
                blnTrans = False
                MsgBox("Test Report Deleted", vbInformation)
                CleanBox()
            End If
        End If
        Exit Sub
' Shows the error number and description, then rolls back only if a transaction is still open.
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub

    ''' <summary>
    ''' Loads the voucher with the highest VoucherID for the current transaction type.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        Dim rs As DAO.Recordset

        ' A zero or non-numeric VoucherID box is filled from GetGenerateVoucherID first; the query
        ' below filters on transaction type only.
        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()

        ' Single quotes in the type are doubled so they stay part of the literal; descending order
        ' puts the newest VoucherID in the first record.
        rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Desc")
        ' When no voucher of this type exists the form is left as it is, and the recordset is
        ' still closed below.
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            EditModifyVoucher()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Mirror of cmdLast_Click with ascending order, so the first record is the lowest VoucherID of
    ''' this type.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        Dim rs As DAO.Recordset

        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()

        rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Asc")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            EditModifyVoucher()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Steps forward by VchNo, not by VoucherID, within the current transaction type.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim rs As DAO.Recordset

        ' Val gives 0 for empty or non-numeric text; in that case GetVchNo runs before the box is
        ' read again for the query.
        If Val(txtVchNo.Text) = 0 Then GetVchNo()
        ' Example: with VchNo 7 shown and vouchers 5, 8 and 12 saved, the filter keeps 8 and 12
        ' and ascending order makes 8 the first record.
        rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo > " & Val(txtVchNo.Text) & " Order By VchNo")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            EditModifyVoucher()
        End If
        rs.Close()
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        Dim rs As DAO.Recordset

        If Val(txtVchNo.Text) = 0 Then GetVchNo()
        ' Example: with VchNo 7 shown and vouchers 5, 8 and 12, only 5 passes the filter, and
        ' descending order picks the nearest lower number.
        rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo < " & Val(txtVchNo.Text) & "  Order By VchNo Desc")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            EditModifyVoucher()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Highlights the Test button and shows the test list; cmdResult_Click below is its exact
    ''' reverse.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        cmdTest.BackColor = Color.MediumSeaGreen
        cmdTest.ForeColor = Color.White
        cmdResult.BackColor = Color.White
        cmdResult.ForeColor = Color.MediumSeaGreen
        GridSubGroup.Visible = True
        Grid.Visible = False
    End Sub

    Private Sub cmdResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResult.Click
        cmdResult.BackColor = Color.MediumSeaGreen
        cmdResult.ForeColor = Color.White
        cmdTest.BackColor = Color.White
        cmdTest.ForeColor = Color.MediumSeaGreen
        GridSubGroup.Visible = False
        Grid.Visible = True
    End Sub

    ''' <summary>
    ''' Sums column 2 of GridSubGroup into the basic amount, then net = basic + extra - discount -
    ''' advance and balance = net - receipt. Example: rows 100 and 250.5 give 350.50; extra 20,
    ''' discount 30 and advance 50 give net 290.50; receipt 200 leaves 90.50.
    ''' </summary>
    Public Function TotAmt()
        Dim J As Integer
        ' Reset to 0 so the loop accumulates from scratch; each pass re-reads the text it wrote on
        ' the previous pass.
        txtBasicAmt.Text = 0
        For J = 0 To GridSubGroup.Rows.Count - 1
            ' Val turns a blank or non-numeric cell into 0, so such rows add nothing.
            txtBasicAmt.Text = Format(Val(txtBasicAmt.Text) + Val(GridSubGroup.Rows(J).Cells(2).Value), "0.00")
        Next
        txtNetBal.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text) - Val(txtAdvance.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetBal.Text) - Val(txtReceiptAmt.Text), "0.00")

    End Function
    Private Sub GridSubGroup_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridSubGroup.CellContentClick
        Dim J As Integer

        ' Column 3 is the remove column; header clicks have RowIndex -1 and are ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 3 Then
            ' Walks backwards so removing a row does not shift rows the loop has yet to visit.
            For J = Grid.Rows.Count - 1 To 0 Step -1
                If Grid.Rows(J).Cells(10).Value = GridSubGroup.Rows(e.RowIndex).Cells(0).Value Then
                    Grid.Rows.Remove(Grid.Rows(J))
                End If
            Next
            ' The test row is removed only after its results, because the loop above still reads
            ' its column 0.
            GridSubGroup.Rows.RemoveAt(e.RowIndex)
            ' Totals are recomputed because the removed row's amount must leave the basic amount.
            TotAmt()

        End If

    End Sub

    Private Sub cmdClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose2.Click
        fraNote.Visible = False
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtNotes.Text = ""
    End Sub

    Private Sub cmdOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK1.Click
        Dim J As Integer
        ' Writes the note into the Grid cell chosen before the notes panel opened.
        Grid.Rows(GetTempRow).Cells(GetTempCol).Value = txtNotes.Text

        ' In Group mode the same note is also copied to column 15 of every Grid row whose column
        ' 10 equals txtSubGroupID.
        If GetRemarksSelectionType = "Group" Then
            For J = 0 To Grid.Rows.Count - 1
                If Val(Grid.Rows(J).Cells(10).Value) = Val(txtSubGroupID.Text) Then
                    Grid.Rows(J).Cells(15).Value = txtNotes.Text
                End If
            Next
        End If

        fraNote.Visible = False
        Grid.Focus()
        Grid.Rows(GetTempRow).Selected = True
        ' Mode and group are reset so the next note starts in single-cell mode.
        GetRemarksSelectionType = ""
        txtSubGroupID.Text = ""
    End Sub

    Private Sub cmdClose5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose5.Click
        fraWidal.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the four Widal rows; cmdOK5_Click reads rows 0 to 3 by position, so their order
    ''' must match the labels it writes there.
    ''' </summary>
    Public Function LoadWidalGrid()

        GridWidal.Rows.Clear()

        Dim i As String

        If GetWidalInfo = "Y" Then
            i = GridWidal.Rows.Add("S Typhi  O")
            i = GridWidal.Rows.Add("S Typhi  H")
            i = GridWidal.Rows.Add("S Typhi  AH")
            i = GridWidal.Rows.Add("S Typhi  BH")
        Else
            i = GridWidal.Rows.Add("TH")
            i = GridWidal.Rows.Add("TO")
            i = GridWidal.Rows.Add("AH")
            i = GridWidal.Rows.Add("BH")
        End If
    End Function
    ''' <summary>
    ''' Builds a text table with one line per Widal row and a 110-dash rule between lines, then
    ''' stores it in both the notes box and the chosen Grid cell.
    ''' </summary>
    Private Sub cmdOK5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK5.Click
        Dim strHeading As String
        Dim strTyphiO As String
        Dim strTyphiH As String

        Dim strPAratyphiAH As String

        Dim strPAratyphiBH As String

        Dim PTyphiO1 As String
        Dim PTyphiO2 As String
        Dim PTyphiO3 As String
        Dim PTyphiO4 As String
        Dim PTyphiO5 As String
        Dim PTyphiO6 As String
        txtNotes.Text = ""

        ' The six dilutions in the heading correspond in order to check cells 1 to 6 of each row.
        strHeading = "DILUTIONS" & Space(10) & "1:20" & Space(10) & "1:40" & Space(10) & "1:80" & Space(10) & "1:160" & Space(10) & "1:320" & Space(10) & "1:640"

        Dim underline20 As New String("-", 110)
        ' A checked cell becomes "+" and any other value "--"; the six marks are reused for each
        ' of the four rows in turn.
        If GridWidal.Rows(0).Cells(1).Value = True Then PTyphiO1 = "+" Else PTyphiO1 = "--"
        If GridWidal.Rows(0).Cells(2).Value = True Then PTyphiO2 = "+" Else PTyphiO2 = "--"
        If GridWidal.Rows(0).Cells(3).Value = True Then PTyphiO3 = "+" Else PTyphiO3 = "--"
        If GridWidal.Rows(0).Cells(4).Value = True Then PTyphiO4 = "+" Else PTyphiO4 = "--"
        If GridWidal.Rows(0).Cells(5).Value = True Then PTyphiO5 = "+" Else PTyphiO5 = "--"
        If GridWidal.Rows(0).Cells(6).Value = True Then PTyphiO6 = "+" Else PTyphiO6 = "--"


        ' When GetWidalInfo is "Y" the lines carry S.typhi labels; otherwise they use the short
        ' labels that LoadWidalGrid gives those rows, such as TH for row 0.
        If GetWidalInfo = "Y" Then
            strTyphiO = "S.typhi-O" & Space(15) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        Else
            strTyphiO = "TH" & Space(15) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        End If

        Dim underline21 As New String("-", 110)
        If GridWidal.Rows(1).Cells(1).Value = True Then PTyphiO1 = "+" Else PTyphiO1 = "--"
        If GridWidal.Rows(1).Cells(2).Value = True Then PTyphiO2 = "+" Else PTyphiO2 = "--"
        If GridWidal.Rows(1).Cells(3).Value = True Then PTyphiO3 = "+" Else PTyphiO3 = "--"
        If GridWidal.Rows(1).Cells(4).Value = True Then PTyphiO4 = "+" Else PTyphiO4 = "--"
        If GridWidal.Rows(1).Cells(5).Value = True Then PTyphiO5 = "+" Else PTyphiO5 = "--"
        If GridWidal.Rows(1).Cells(6).Value = True Then PTyphiO6 = "+" Else PTyphiO6 = "--"

        If GetWidalInfo = "Y" Then
            strTyphiH = "S.typhi-H" & Space(15) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        Else
            strTyphiH = "TO" & Space(15) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        End If

        Dim underline22 As New String("-", 110)
        If GridWidal.Rows(2).Cells(1).Value = True Then PTyphiO1 = "+" Else PTyphiO1 = "--"
        If GridWidal.Rows(2).Cells(2).Value = True Then PTyphiO2 = "+" Else PTyphiO2 = "--"
        If GridWidal.Rows(2).Cells(3).Value = True Then PTyphiO3 = "+" Else PTyphiO3 = "--"
        If GridWidal.Rows(2).Cells(4).Value = True Then PTyphiO4 = "+" Else PTyphiO4 = "--"
        If GridWidal.Rows(2).Cells(5).Value = True Then PTyphiO5 = "+" Else PTyphiO5 = "--"
        If GridWidal.Rows(2).Cells(6).Value = True Then PTyphiO6 = "+" Else PTyphiO6 = "--"

        If GetWidalInfo = "Y" Then
            ' Labels here are one character longer, so two fewer spaces are placed before the
            ' first mark.
            strPAratyphiAH = "S.typhi-AH" & Space(13) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        Else
            strPAratyphiAH = "AH" & Space(15) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        End If

        Dim underline24 As New String("-", 110)
        If GridWidal.Rows(3).Cells(1).Value = True Then PTyphiO1 = "+" Else PTyphiO1 = "--"
        If GridWidal.Rows(3).Cells(2).Value = True Then PTyphiO2 = "+" Else PTyphiO2 = "--"
        If GridWidal.Rows(3).Cells(3).Value = True Then PTyphiO3 = "+" Else PTyphiO3 = "--"
        If GridWidal.Rows(3).Cells(4).Value = True Then PTyphiO4 = "+" Else PTyphiO4 = "--"
        If GridWidal.Rows(3).Cells(5).Value = True Then PTyphiO5 = "+" Else PTyphiO5 = "--"
        If GridWidal.Rows(3).Cells(6).Value = True Then PTyphiO6 = "+" Else PTyphiO6 = "--"

        If GetWidalInfo = "Y" Then
            strPAratyphiBH = "S.typhi-BH" & Space(13) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        Else
            strPAratyphiBH = "BH" & Space(15) & PTyphiO1 & Space(15) & PTyphiO2 & Space(15) & PTyphiO3 & Space(15) & PTyphiO4 & Space(15) & PTyphiO5 & Space(15) & PTyphiO6 & ""
        End If

        Dim underline27 As New String("-", 110)

        ' The remarks box text is appended after the last rule.
        txtNotes.Text = strHeading & vbCr & underline20 & vbCr & strTyphiO & vbCr & underline21 & vbCr & strTyphiH & vbCr & underline22 & vbCr & strPAratyphiAH & vbCr & underline24 & vbCr & strPAratyphiBH & vbCr & underline27 & vbCr & txtWidalRemarks.Text

        Grid.Rows(GetTempRow).Cells(GetTempCol).Value = strHeading & vbCr & underline20 & vbCr & strTyphiO & vbCr & underline21 & vbCr & strTyphiH & vbCr & underline22 & vbCr & strPAratyphiAH & vbCr & underline24 & vbCr & strPAratyphiBH & vbCr & underline27 & vbCr & txtWidalRemarks.Text


        ' Hides the panel and reselects the row the text was written to.
        fraWidal.Visible = False
        Grid.Focus()
        Grid.Rows(GetTempRow).Selected = True
    End Sub

    ''' <summary>
    ''' Hides the payment panel and moves focus to Save so the voucher can be saved next.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        fraPayment.Visible = False
        cmdSave.Focus()
    End Sub

    ''' <summary>
    ''' Shows the narration panel; cmdOK6_Click hides it again.
    ''' </summary>
    Private Sub cmdEdit_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit_0.Click
        fraNarration.Visible = True
    End Sub

    Private Sub cmdOK6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK6.Click
        fraNarration.Visible = False

    End Sub

End Class
