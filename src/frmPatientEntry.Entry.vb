' Runs the patient entry screen, from picking tests through payment to saving. Tests are loaded
' for a subgroup into Grid1, and ticking or unticking one adds or removes its rows in GridTest,
' with a normal range chosen by gender. Enter keys chain focus through the MORE INFORMATION and
' payment panels. Key and text events recompute discount, net, receipt, cash and balance from the
' text boxes through Val. Saving validates the form, writes the voucher in a DAO transaction,
' optionally prints a receipt, then clears the form with CleanBox and optionally opens test report
' entry.
Partial Public Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Grid1 with every test of the subgroup in txtSubGroupID, ordered by ON1, with cells 1
    ''' to 4 holding TestID, name, NormalRange and SubGroupName. Cell 0 is left for the tick that
    ''' Grid1_CellContentClick reads. Any error shows its number and description and leaves the rows
    ''' already added.
    ''' </summary>
    Public Function LaodGrid1()

        On Error GoTo ErrHand
        Dim Lnbr As String
        Dim rsTestName As DAO.Recordset

        ' The subgroup is joined in as a number through Val, so "12a" gives 12, and empty or
        ' non-numeric text gives 0 and matches SubGroupID=0.
        rsTestName = cnDao.OpenRecordset("Select * From Test Where SubGroupID=" & Val(txtSubGroupID.Text) & " Order By ON1")
        Grid1.Rows.Clear()
        Do While Not rsTestName.EOF
            ' Rows.Add returns the new row's index, which passes through the String Lnbr and back
            ' to an index by implicit conversion.
            Lnbr = Grid1.Rows.Add()
            Grid1.Rows(Lnbr).Cells(1).Value = rsTestName.Fields("TestID").Value
            Grid1.Rows(Lnbr).Cells(2).Value = rsTestName.Fields("TestName").Value
            ' Joining "" turns a Null field into empty text, so the cell never holds DBNull.
            Grid1.Rows(Lnbr).Cells(3).Value = rsTestName.Fields("NormalRange").Value & ""
            Grid1.Rows(Lnbr).Cells(4).Value = rsTestName.Fields("SubGroupName").Value & ""
            rsTestName.MoveNext()
        Loop
        rsTestName.Close()
        ' A fresh list starts with select-all cleared; its CheckedChanged handler is empty, so
        ' this has no other effect.
        chkSelectAll.Checked = False
        Exit Function
ErrHand:
        MsgBox("Error " & Err.Number & vbCr & Err.Description, MsgBoxStyle.Information)
    End Function

    Private Sub Grid1_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grid1.ColumnAdded
        ' Header clicks cannot sort, so rows stay in the ON1 order the queries give.
        e.Column.SortMode = DataGridViewColumnSortMode.NotSortable
    End Sub

    ''' <summary>
    ''' Ticking column 0 appends the test's rows to GridTest; unticking removes every GridTest row
    ''' whose cell 0 holds that TestID. The count label is refreshed on a content click in any
    ''' column.
    ''' </summary>
    Private Sub Grid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellContentClick
        Dim Lnbr As String
        Dim Valchk As Boolean
        Dim rsTest As DAO.Recordset
        Dim cnt As Integer

        If e.ColumnIndex = 0 Then
            ' A checkbox cell commits its new value only when editing ends; without this, Cells(0)
            ' would still hold the state from before the click.
            Grid1.EndEdit()
            Valchk = Grid1.Rows(e.RowIndex).Cells(0).Value
            If Valchk = True Then
                rsTest = cnDao.OpenRecordset("Select * From Test Where TestID=" & Val(Grid1.Rows(e.RowIndex).Cells(1).Value) & " Order By ON1")
                Do While Not rsTest.EOF
                    Lnbr = GridTest.Rows.Add(New Object() {rsTest.Fields("TestID").Value})
                    GridTest.Rows(Lnbr).Cells(1).Value = rsTest.Fields("TestName").Value
                    GridTest.Rows(Lnbr).Cells(2).Value = rsTest.Fields("SubGroupName").Value
                    ' The range comes from the gender at the time of the click. "Male" uses
                    ' NormalRange, "FCH" uses FCHNormalRange and "MCH" uses MCHNormalRange. Any
                    ' other text, blank included, uses FNormalRange, or NormalRange when
                    ' FNormalRange is Null or empty.
                    Select Case cboGender.Text
                        Case Is = "Male"
                            GridTest.Rows(Lnbr).Cells(3).Value = rsTest.Fields("NormalRange").Value & ""
                        Case Is = "FCH"
                            GridTest.Rows(Lnbr).Cells(3).Value = rsTest.Fields("FCHNormalRange").Value & ""
                        Case Is = "MCH"
                            GridTest.Rows(Lnbr).Cells(3).Value = rsTest.Fields("MCHNormalRange").Value & ""
                        Case Else
                            If rsTest.Fields("FNormalRange").Value & "" = "" Then
                                GridTest.Rows(Lnbr).Cells(3).Value = rsTest.Fields("NormalRange").Value & ""
                            Else
                                GridTest.Rows(Lnbr).Cells(3).Value = rsTest.Fields("FNormalRange").Value & ""
                            End If
                    End Select

                    ' Cells 4 to 8 take Units, SubGroupID, TestGroupID, TestGroupName and OM2;
                    ' column 9 is the remove column handled in GridTest_CellContentClick.
                    GridTest.Rows(Lnbr).Cells(4).Value = rsTest.Fields("Units").Value & ""
                    GridTest.Rows(Lnbr).Cells(5).Value = rsTest.Fields("SubGroupID").Value & ""
                    GridTest.Rows(Lnbr).Cells(6).Value = rsTest.Fields("TestGroupID").Value & ""
                    GridTest.Rows(Lnbr).Cells(7).Value = rsTest.Fields("TestGroupName").Value & ""
                    GridTest.Rows(Lnbr).Cells(8).Value = rsTest.Fields("OM2").Value & ""
                    rsTest.MoveNext()
                Loop
                rsTest.Close()
            Else
                ' Walks backwards so a removal does not shift rows still to be checked; a forward
                ' loop would skip the row after each removed one.
                For cnt = GridTest.Rows.Count - 1 To 0 Step -1
                    ' TestID 15 removes every GridTest row holding 15, including extra copies from
                    ' ticking the same test more than once.
                    If GridTest.Rows(cnt).Cells(0).Value = Val(Grid1.Rows(e.RowIndex).Cells(1).Value) Then
                        GridTest.Rows.Remove(GridTest.Rows(cnt))
                    End If
                Next
            End If
        End If
        lblTestCount.Text = "Test Count : " & Val(GridTest.Rows.Count)
    End Sub

    Private Sub LvSubGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvSubGroup.SelectedIndexChanged
    End Sub

    Private Sub cboDoctorName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDoctorName.SelectedIndexChanged
    End Sub

    ' Enter in the doctor box opens the MORE INFORMATION panel at its first box, the account.
    Private Sub cboDoctorName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDoctorName.KeyDown
        If e.KeyCode = Keys.Enter Then
            fraNarration.Visible = True
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through the panel as account, address, city, email, sample date and time,
    ''' reporting date and time, category, weight, department, then narration.
    ''' </summary>
    Private Sub cboAccountName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then txtAddress.Focus()
    End Sub

    Private Sub cboAccountName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAccountName.SelectedIndexChanged
    End Sub

    Private Sub txtAddress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then txtCity.Focus()
    End Sub

    Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged
    End Sub

    Private Sub txtCity_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then txtEmail.Focus()
    End Sub

    Private Sub txtCity_TextChanged(sender As Object, e As EventArgs) Handles txtCity.TextChanged
    End Sub

    Private Sub txtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then dtpSampleDate.Focus()
    End Sub

    Private Sub txtEmail_TextChanged(sender As Object, e As EventArgs) Handles txtEmail.TextChanged
    End Sub

    Private Sub dtpSampleDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSampleDate.KeyDown
        If e.KeyCode = Keys.Enter Then dtpSampleTime.Focus()
    End Sub

    Private Sub dtpSampleDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpSampleDate.ValueChanged
    End Sub

    Private Sub dtpSampleTime_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSampleTime.KeyDown
        If e.KeyCode = Keys.Enter Then dtpReportingDate.Focus()
    End Sub

    Private Sub dtpSampleTime_ValueChanged(sender As Object, e As EventArgs) Handles dtpSampleTime.ValueChanged

    End Sub

    Private Sub dtpReportingDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpReportingDate.KeyDown
        If e.KeyCode = Keys.Enter Then dtpReportingTime.Focus()
    End Sub

    Private Sub dtpReportingDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpReportingDate.ValueChanged

    End Sub

    Private Sub dtpReportingTime_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpReportingTime.KeyDown
        If e.KeyCode = Keys.Enter Then cboCategory.Focus()
    End Sub

    Private Sub dtpReportingTime_ValueChanged(sender As Object, e As EventArgs) Handles dtpReportingTime.ValueChanged
    End Sub

    Private Sub cboCategory_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then txtWeight.Focus()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCategory.SelectedIndexChanged

    End Sub

    Private Sub txtWeight_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWeight.KeyDown
        If e.KeyCode = Keys.Enter Then cboDepartment.Focus()
    End Sub

    Private Sub txtWeight_TextChanged(sender As Object, e As EventArgs) Handles txtWeight.TextChanged

    End Sub

    Private Sub cboDepartment_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDepartment.KeyDown
        If e.KeyCode = Keys.Enter Then txtNarration.Focus()
    End Sub

    Private Sub cboDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDepartment.SelectedIndexChanged

    End Sub

    Private Sub txtNarration_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNarration.KeyDown
        ' Leaving the narration returns focus to the subgroup name box and closes the panel.
        If e.KeyCode = Keys.Enter Then
            txtSubGroupName.Focus()
            fraNarration.Visible = False
        End If
    End Sub

    Private Sub txtNarration_TextChanged(sender As Object, e As EventArgs) Handles txtNarration.TextChanged

    End Sub

    Private Sub txtExtra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtExtra.KeyDown
        If e.KeyCode = Keys.Enter Then txtDiscountPercentage.Focus()
    End Sub

    Private Sub txtExtra_KeyUp(sender As Object, e As KeyEventArgs) Handles txtExtra.KeyUp
        ' Net is basic plus extra minus the discount amount already shown. The percentage is not
        ' applied again here; the balance follows the net.
        txtNetAmount.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text), "0.00")
        ' Balance is always net minus receipt, so it tracks whichever amount changed last.
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub

    Private Sub txtDiscountPercentage_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiscountPercentage.KeyDown
        If e.KeyCode = Keys.Enter Then txtDiscountAmt.Focus()
    End Sub

    Private Sub txtDiscountPercentage_KeyUp(sender As Object, e As KeyEventArgs) Handles txtDiscountPercentage.KeyUp
        ' The percentage applies to basic plus extra. For example, basic 500, extra 100 and 10
        ' give a discount of 60.00 and a net of 540.00; with a receipt of 200, the balance is
        ' 340.00.
        txtDiscountAmt.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) * Val(txtDiscountPercentage.Text) / 100, "0.00")
        txtNetAmount.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub

    Private Sub txtDiscountAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtDiscountAmt.KeyUp
        ' Typing a discount amount directly overrides the percentage result; the percentage box is
        ' not rewritten to match.
        txtNetAmount.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub

    Private Sub txtReceiptAmt_TextChanged(sender As Object, e As EventArgs) Handles txtReceiptAmt.TextChanged
        ' Runs on every change to the receipt, whether typed or set by CalculateAllAmt; the part
        ' not paid by card is cash.
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
        ' Cash gets the unformatted difference, so a receipt of 300 and card of 100 give "200".
        ' Setting txtCashAmt.Text fires only its empty TextChanged, not KeyUp, so this does not
        ' call CalculateAllAmt again.
        txtCashAmt.Text = Val(txtReceiptAmt.Text) - Val(txtCardAmt.Text)
    End Sub

    Private Sub GridTest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTest.CellContentClick
        ' Column 9 is the remove column; RowIndex >= 0 ignores clicks on the header row.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 9 Then
            GridTest.Rows.RemoveAt(e.RowIndex)
            lblTestCount.Text = "Test Count : " & Val(GridTest.Rows.Count)
        End If
    End Sub

    Private Sub lblClose1_Click(sender As Object, e As EventArgs) Handles lblClose1.Click
        fraPayment.Visible = False
    End Sub

    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        fraNarration.Visible = False
    End Sub

    ''' <summary>
    ''' Receipt is cash plus card. Setting it fires txtReceiptAmt_TextChanged, which also sets the
    ''' balance and rewrites cash as receipt minus card. For cash 300, card 200 and net 540, the
    ''' receipt is 500.00 and the balance 40.00. On Error Resume Next skips any failing statement
    ''' and carries on.
    ''' </summary>
    Public Function CalculateAllAmt()
        On Error Resume Next
        txtReceiptAmt.Text = Format(Val(txtCashAmt.Text) + Val(txtCardAmt.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Function

    Private Sub txtCashAmt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCashAmt.KeyDown
        ' Enter moves from cash to card, then to the bank box, then to OK.
        If e.KeyCode = Keys.Enter Then txtCardAmt.Focus()
    End Sub

    Private Sub txtCashAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCashAmt.KeyUp
        CalculateAllAmt()
    End Sub

    Private Sub txtCashAmt_TextChanged(sender As Object, e As EventArgs) Handles txtCashAmt.TextChanged
    End Sub

    Private Sub txtCardAmt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCardAmt.KeyDown
        If e.KeyCode = Keys.Enter Then cboBankName.Focus()
    End Sub

    Private Sub txtCardAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCardAmt.KeyUp
        CalculateAllAmt()
    End Sub

    Private Sub txtCardAmt_TextChanged(sender As Object, e As EventArgs) Handles txtCardAmt.TextChanged

    End Sub

    Private Sub cmdPayment_Click(sender As Object, e As EventArgs) Handles cmdPayment.Click
        fraPayment.Visible = True
        txtCashAmt.Focus()
    End Sub

    Private Sub cboBankName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboBankName.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()
    End Sub

    Private Sub cboBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBankName.SelectedIndexChanged
    End Sub

    Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
    End Sub

    Private Sub Grid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        ' Only edits in column 2 of Grid trigger TotAmt and a refresh of the test count.
        If e.ColumnIndex = 2 Then
            TotAmt()
            lblTestCount.Text = "Test Count : " & Val(GridTest.Rows.Count)
        End If
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
    End Sub

    Private Sub txtVchNo_TextChanged(sender As Object, e As EventArgs) Handles txtVchNo.TextChanged
    End Sub

    ''' <summary>
    ''' The next number is the highest VchNo among 'Patient Entry' and 'Test Report' bills plus one,
    ''' so 41 gives 42. "Daily" counts only bills whose EntryDate equals dtpDate, so the first bill
    ''' of a day gets 1. "Automatic" and any other setting search all bills.
    ''' </summary>
    Public Function GetVchNo()
        Dim rsVchNo As DAO.Recordset
        If GetVchNumbering = "Automatic" Then
            rsVchNo = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType In ('Patient Entry','Test Report') Order by VchNo Desc")
        ElseIf GetVchNumbering = "Daily" Then
            ' The date is written as a Jet date literal between # signs in yyyy-MM-dd form.
            rsVchNo = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType In ('Patient Entry','Test Report') And EntryDate =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Order by VchNo Desc")
        Else
            rsVchNo = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType In ('Patient Entry','Test Report') Order by VchNo Desc")
        End If

        ' With "Manual", the query still runs but the number typed by the user is kept.
        If GetVchNumbering <> "Manual" Then
            If Not rsVchNo.EOF Then
                ' A VchNo that Is NULL counts as 0, so the next number becomes 1.
                txtVchNo.Text = IIf(rsVchNo.Fields(0).Value Is NULL, 0, rsVchNo.Fields(0).Value) + 1
            Else
                txtVchNo.Text = "1"
            End If
        End If
        rsVchNo.Close()
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim rsPath As DAO.Recordset
        If Val(GridTest.Rows.Count) = 0 Then
            MsgBox("Please Select any one Test", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf Val(Grid.Rows.Count) = 0 Then
            MsgBox("Please Select any one Test Group", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf Val(txtCardAmt.Text) > 0 And cboBankName.Text = "" Then
            MsgBox("No Account has been Selected against Card Payment" & vbCrLf & "Select Your Bank Account in which card Payment will be deposited", MsgBoxStyle.Information)
            fraPayment.Visible = True
            txtCashAmt.Focus()
            Exit Sub
        ElseIf cboDoctorName.Text = "" Then
            MsgBox("Please Select Doctor Name", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf cboAccountName.Text = "" Then
            MsgBox("Please Select Account Name", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Printing and test report entry below run only after this call returns. An edit
        ' rewrites the voucher in one transaction: if a write fails, the deletes and writes
        ' already run are rolled back, so the old voucher stays, and the error goes on as before.
        Dim wsDao As DAO.Workspace = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        Try
            GetSaveRecord()
            wsDao.CommitTrans()
        Catch
            wsDao.Rollback()
            Throw
        End Try

        If GetAskSlipPrint = "Ask then Preview" Or GetAskSlipPrint = "Ask then Print" Or GetAskSlipPrint = "Use Multiple Format" Then
            ' Mobile-number apostrophes are doubled so they cannot end the SQL string literal.
            cnDAOPrinting.Execute("Update Path Set OT7='\Receipt.rpt',OT11='" & Replace(txtMobileNo.Text, "'", "''") & "',OT13='Printing2'")
            GetPrintRecord()
        End If

        MsgBox("Patient Entry Saved", MsgBoxStyle.Information, "")
        ' Any setting but "Dont Print" offers the receipt. "Ask then Preview" starts Print.exe
        ' from the application folder after a 500 ms pause. The other settings print one copy
        ' through Crystal from the Printing2 table, with no prompt.
        If GetAskSlipPrint <> "Dont Print" Then
            If MsgBox("Do you want to Preview Receipt", MsgBoxStyle.Question + vbYesNo, "Receipt Preview") = vbYes Then
                If GetAskSlipPrint = "Ask then Preview" Then
                    System.Threading.Thread.Sleep(500)
                    Process.Start(Application.StartupPath & "\Print.exe")
                Else
                    rsPath = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing2")
                    Crystal = New CRAXDRT.Application
                    Report = Crystal.OpenReport(Application.StartupPath & "\Receipt.rpt")
                    Report.Database.SetDataSource(rsPath)
                    ' Drops data saved inside the .rpt, so the report prints the Printing2 rows
                    ' just set as its source.
                    Report.DiscardSavedData()
                    Report.PrintOut(False, 1)
                    rsPath.Close()
                    Report = Nothing
                End If
            End If
        End If

        If GetAskTestReportEntry = "Y" Then
            If MsgBox("Do you want to Test Report", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Input Test Report") = MsgBoxResult.Yes Then
                ' LyEdit must take the voucher ID before CleanBox empties txtVoucherID; read
                ' afterwards, Val would give 0.
                LyEdit = Val(txtVoucherID.Text)
                CleanBox()
                LvEditTestReport()
            Else
                CleanBox()
            End If
        Else
            CleanBox()
        End If
    End Sub

    ''' <summary>
    ''' Clears the entry fields and all three grids, disables Print and Delete, and makes the next
    ''' save a new bill. Date, gender,
    ''' doctor, account and bank are kept for the next patient.
    ''' </summary>
    Function CleanBox()
        txtVoucherID.Text = ""
        txtVchNo.Text = ""
        txtDiscountPercentage.Text = ""
        txtCashAmt.Text = ""
        txtCardAmt.Text = ""
        cboTitle.Text = ""
        txtPatientName.Text = ""
        txtAge.Text = ""
        txtRefNo.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        txtMobileNo.Text = ""
        txtExtra.Text = ""
        txtEmail.Text = ""
        cboCategory.Text = ""
        txtWeight.Text = ""
        cboDepartment.Text = ""
        txtNarration.Text = ""
        txtBasicAmt.Text = ""
        ' Clearing the receipt fires txtReceiptAmt_TextChanged, and cash and card are already
        ' empty by then, so txtCashAmt ends as "0" rather than blank. The balance it sets is
        ' cleared a few lines later.
        txtReceiptAmt.Text = ""
        txtDiscountAmt.Text = ""
        txtNetAmount.Text = ""
        txtBalanceAmt.Text = ""
        Grid.Rows.Clear()
        ' With Grid1 emptied, LaodGrid1 must run again before more tests can be ticked.
        Grid1.Rows.Clear()
        GridTest.Rows.Clear()
        cmdPrint.Enabled = False
        cmdDelete.Enabled = False
        ' The & makes Alt+S the access key for the Save button.
        cmdSave.Text = "&Save"
        dtpDate.Focus()
    End Function

    ''' <summary>
    ''' Looks up the account by name with LIKE, doubling apostrophes; wildcards in the name would
    ''' match as a pattern, and the first matching row wins. When nothing matches, txtAccountID
    ''' keeps its earlier value.
    ''' </summary>
    Public Function GetAccountID()
        Dim rsAccount As DAO.Recordset
        rsAccount = cnDao.OpenRecordset("select * From Account Where  AccountName like '" & Replace(cboAccountName.Text, "'", "''") & "'")
        If Not rsAccount.EOF Then txtAccountID.Text = rsAccount.Fields("AccountID").Value & ""
        rsAccount.Close()
    End Function

    ''' <summary>
    ''' Doctors are looked up in the Account table by name; when none matches, txtDoctorID is set to
    ''' "0" rather than left as it was.
    ''' </summary>
    Public Function GetDoctorID()
        Dim rsDoctor As DAO.Recordset
        rsDoctor = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(cboDoctorName.Text, "'", "''") & "'")
        If Not rsDoctor.EOF Then txtDoctorID.Text = rsDoctor.Fields("AccountID").Value & "" Else txtDoctorID.Text = "0"
        rsDoctor.Close()
    End Function

End Class
