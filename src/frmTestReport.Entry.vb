' Drives the data-entry screen for a test report voucher. Pressing Enter moves focus from field to
' field, each field turns light green while it has focus and white when it loses it, and drop-down
' lists open as soon as they get focus. datepicker reads the Options and VoucherNumbering tables
' into shared settings and picks the starting date, GetVchNo uses the numbering setting to propose
' the next voucher number, and the LoadAll functions fill the doctor, account and bank lists from
' the Account table. The grid checks each entered result against its row's low and high limits and
' opens a notes or Widal panel for a row. The amount boxes recompute net, receipt and balance as
' keys are released, and cmdSave_Click validates, saves inside a transaction, loads print data and
' then offers printing.
Imports DAO
Imports System.ComponentModel
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Partial Public Class frmTestReport
    Inherits Form

    ''' <summary>
    ''' Reads every row of Options and sets the voucher date by the OT2 choice. It also copies four
    ''' option columns into shared Get* settings, and reads the Sale column of VoucherNumbering into
    ''' GetVchNumbering, which GetVchNo relies on. If either table has more than one row, the values
    ''' from the last row are the ones kept.
    ''' </summary>
    Public Function datepicker()
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' With On Error Resume Next, a failed open leaves rs as Nothing, so the loop below checks
        ' for Nothing before reading EOF.
        rs = cnDao.OpenRecordset("Select * From [Options]")
        Do While Not rs Is Nothing AndAlso rs.EOF = False
            If rs.Fields("OT2").Value = "Show Max Date" Then
                ' maxdaterecord and maxtypedaterecord overwrite dtpDate themselves, so this choice
                ' decides the date the new voucher starts with.
                maxdaterecord()
            ElseIf rs.Fields("OT2").Value = "Show Last Voucher Date" Then
                ' maxtypedaterecord reads txtTransactionType, so that box must already hold the
                ' transaction type before datepicker runs.
                maxtypedaterecord()
            ElseIf rs.Fields("OT2").Value = "Show Current Date" Then
                dtpDate.Value = Today
            End If
            GetMobile = rs.Fields("ClosingStockValuation").Value & ""
            GetAskSlipPrint = rs.Fields("AskForSlipPrinting").Value & ""
            GetAskTestReportEntry = rs.Fields("OT4").Value & ""
            GetWidalInfo = rs.Fields("ItemValuationPrice").Value & ""

            rs.MoveNext()
        Loop
        rs.Close()
        ' GetVchNo checks for the exact strings "Automatic", "Daily" and "Manual" in this value.
        rs = cnDao.OpenRecordset("Select * From VoucherNumbering")
        Do While rs.EOF = False
            GetVchNumbering = rs.Fields("Sale").Value & ""
            rs.MoveNext()
        Loop
        rs.Close()
    End Function
    Public Function maxdaterecord()
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' Takes the latest EntryDate across all vouchers of every transaction type.
        rs = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        If rs.EOF = True Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(rs.Fields("a").Value Is NULL, 0, rs.Fields("a").Value)
        End If
        rs.Close()
    End Function
    Public Function maxtypedaterecord()
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' Does the same as maxdaterecord but only counts vouchers whose TransactionType equals
        ' txtTransactionType. Single quotes are doubled so a name such as O'Neil stays inside the
        ' SQL string literal.
        rs = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher] Where TransactionType = '" & Replace(txtTransactionType.Text, "'", "''") & "'")
        If rs.EOF = True Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(rs.Fields("a").Value Is NULL, 0, rs.Fields("a").Value)
        End If
        rs.Close()
    End Function
    Public Function LoadAllDoctor()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        ' The three LoadAll functions differ only in the AccountsGroupID filter and the target
        ' combo box. Group 50 fills the doctor list, every other group fills the account list, and
        ' group 12 fills the bank list. All three are ordered by name.
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID=50  Order By AccountName")
        cboDoctorName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboDoctorName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            ' This runs on every pass, so a non-empty list ends with its first name selected. An
            ' empty result leaves the cleared box with no selection, and cmdSave_Click then
            ' rejects a blank doctor.
            cboDoctorName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function
    Public Function LoadAllAccounts()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        ' This list excludes group 50, so no doctor account can be chosen here.
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID<>50  Order By AccountName")
        cboAccountName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboAccountName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            cboAccountName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function
    Public Function LoadAllBanks()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        ' cmdSave_Click needs a bank from this list whenever the card amount is above zero.
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID=12  Order By AccountName")
        cboBankName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboBankName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            cboBankName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
        End If
    End Sub

    Private Sub txtVchNo_GotFocus(sender As Object, e As EventArgs) Handles txtVchNo.GotFocus
        txtVchNo.BackColor = Color.FromArgb(192, 255, 192)
        ' A voucher number is only proposed while txtVoucherID is 0, so focusing the box while an
        ' existing voucher is loaded keeps its stored number.
        If Val(txtVoucherID.Text) = 0 Then
            Call GetVchNo()
        End If
    End Sub

    Private Sub txtVchNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboTitle.Focus()
        End If
    End Sub

    Private Sub cboTitle_GotFocus(sender As Object, e As EventArgs) Handles cboTitle.GotFocus
        cboTitle.BackColor = Color.FromArgb(192, 255, 192)
        cboTitle.DroppedDown = True
    End Sub

    Private Sub cboTitle_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTitle.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPatientName.Focus()
        End If
    End Sub

    Private Sub txtPatientName_GotFocus(sender As Object, e As EventArgs) Handles txtPatientName.GotFocus
        txtPatientName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtPatientName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPatientName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMobileNo.Focus()
        End If
    End Sub

    Private Sub txtPatientName_LostFocus(sender As Object, e As EventArgs) Handles txtPatientName.LostFocus
        txtPatientName.BackColor = Color.White
        ' Only while the save button caption is "&Save", leaving the patient name resets both
        ' sample and reporting dates to the voucher date and both times to the current clock.
        ' Otherwise the loaded values are kept.
        If cmdSave.Text = "&Save" Then
            dtpSampleDate.Value = dtpDate.Value.Date
            dtpReportingDate.Value = dtpDate.Value.Date
            dtpSampleTime.Value = Now
            dtpReportingTime.Value = Now
        End If
    End Sub

    Private Sub txtMobileNo_GotFocus(sender As Object, e As EventArgs) Handles txtMobileNo.GotFocus
        txtMobileNo.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtMobileNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMobileNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAge.Focus()
        End If
    End Sub

    Private Sub txtMobileNo_LostFocus(sender As Object, e As EventArgs) Handles txtMobileNo.LostFocus
        txtMobileNo.BackColor = Color.White
    End Sub
    Private Sub txtAge_GotFocus(sender As Object, e As EventArgs)
        txtAge.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtAge_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cboAgeType.Focus()
        End If
    End Sub

    Private Sub txtAge_LostFocus(sender As Object, e As EventArgs)
        txtAge.BackColor = Color.White
    End Sub

    Private Sub cboAgeType_GotFocus(sender As Object, e As EventArgs)
        cboAgeType.BackColor = Color.FromArgb(192, 255, 192)
        cboAgeType.DroppedDown = True
    End Sub

    Private Sub cboAgeType_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cboGender.Focus()
        End If
    End Sub

    Private Sub cboGender_GotFocus(sender As Object, e As EventArgs)
        cboGender.BackColor = Color.FromArgb(192, 255, 192)
        cboGender.DroppedDown = True
    End Sub

    Private Sub cboGender_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cboDoctorName.Focus()
        End If
    End Sub

    Private Sub cboTitle_LostFocus(sender As Object, e As EventArgs) Handles cboTitle.LostFocus
        cboTitle.BackColor = Color.White
    End Sub

    Private Sub cboAgeType_LostFocus(sender As Object, e As EventArgs)
        cboAgeType.BackColor = Color.White
    End Sub

    Private Sub cboGender_LostFocus(sender As Object, e As EventArgs)
        cboGender.BackColor = Color.White
    End Sub

    Private Sub cboDoctorName_GotFocus(sender As Object, e As EventArgs)
        cboDoctorName.BackColor = Color.FromArgb(192, 255, 192)
        cboDoctorName.DroppedDown = True
    End Sub

    Private Sub cboDoctorName_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' The narration panel holding the account, address and date fields is shown before
            ' focus moves into it, since a hidden control cannot take focus.
            fraNarration.Visible = True
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub cboDoctorName_LostFocus(sender As Object, e As EventArgs)
        cboDoctorName.BackColor = Color.White
    End Sub

    Private Sub txtVchNo_LostFocus(sender As Object, e As EventArgs) Handles txtVchNo.LostFocus
        txtVchNo.BackColor = Color.White
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        Dim rsControl As DAO.Recordset
        ' Column 17 is the clickable cell that opens the remarks editor. GetTempCol 6 and
        ' GetTempRow record which cell the note belongs to, because column 6 holds the note text
        ' that is copied into txtNotes.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 17 Then
            GetTempCol = 6
            GetTempRow = Grid.CurrentCell.RowIndex
            ' Rows whose column 12 reads "Group" always use the plain notes panel and take the
            ' subgroup ID from column 10. The Test table lookup below is skipped for them.
            If Grid.Rows(e.RowIndex).Cells(12).Value = "Group" Then
                GetRemarksSelectionType = "Group"
                txtSubGroupID.Text = Val(Grid.Rows(e.RowIndex).Cells(10).Value)
                lblTestName.Text = Grid.Rows(e.RowIndex).Cells(2).Value
                fraNote.Visible = True
                txtNotes.Text = Grid.Rows(e.RowIndex).Cells(6).Value
                txtNotes.Visible = True
                txtNotes.Focus()
                Exit Sub
            End If
            GetRemarksSelectionType = "Test"
            ' For a test row, column 0 holds the TestID. An OM4 flag of "Y" opens the Widal grid
            ' for that test instead of the notes box. If no Test row matches, neither panel opens.
            rsControl = cnDao.OpenRecordset("Select OM4 From Test Where TestID=" & Val(Grid.Rows(e.RowIndex).Cells(0).Value) & "")
            If rsControl.EOF = False Then
                If rsControl.Fields("OM4").Value = "Y" Then
                    fraWidal.Visible = True
                    txtTestID.Text = Val(Grid.Rows(e.RowIndex).Cells(0).Value)
                    LoadWidalGrid()
                    GridWidal.Focus()
                Else
                    lblTestName.Text = Grid.Rows(e.RowIndex).Cells(2).Value
                    fraNote.Visible = True
                    txtNotes.Text = Grid.Rows(e.RowIndex).Cells(6).Value
                    txtNotes.Visible = True
                    txtNotes.Focus()
                End If
            End If
            rsControl.Close()
        End If
    End Sub

    Private Sub Grid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        Dim RowNO As Integer
        Dim ColNo As Integer
        Dim strValue1 As String
        Dim strValue2 As Double
        Dim strValue3 As Double

        RowNO = Grid.CurrentCell.RowIndex
        ColNo = Grid.CurrentCell.ColumnIndex

        ' Only edits in column 3, the result value, are checked. Column 13 holds the low limit and
        ' column 14 the high limit. Column 16 stores the out-of-range flag as "0" or "1".
        If ColNo = 3 Then
            strValue3 = Grid.Rows(RowNO).Cells(13).Value
            strValue2 = Grid.Rows(RowNO).Cells(14).Value
            strValue1 = Grid.CurrentCell.EditedFormattedValue.ToString()

            ' When both limits are 0 the test has no range, so the cell colour and flag are left
            ' as they were.
            If Val(strValue3) = 0 And Val(strValue2) = 0 Then
                Exit Sub

            ElseIf Val(strValue1) >= Val(strValue3) And Val(strValue1) <= Val(strValue2) Then
                Grid.Rows(RowNO).Cells(3).Style.BackColor = Color.White
                Grid.Rows(RowNO).Cells(16).Value = "0"
                Exit Sub

            ElseIf Val(strValue1) = 0 Then
                Exit Sub
            Else
                Grid.Rows(RowNO).Cells(3).Style.BackColor = Color.Red
                Grid.Rows(RowNO).Cells(16).Value = "1"
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Grid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' Entering the last grid row skips it and hands focus to the Save button.
        If Grid.CurrentCell.RowIndex = Grid.Rows.Count - 1 Then
            Grid.ClearSelection()
            cmdSave.Focus()
        End If
    End Sub

    Private Sub Grid_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grid.ColumnAdded

        ' Each grid column is made unsortable as it is added, so row order stays fixed. The
        ' handlers here address rows only by index.
        e.Column.SortMode = DataGridViewColumnSortMode.NotSortable

    End Sub

    Private Sub cboAccountName_GotFocus(sender As Object, e As EventArgs) Handles cboAccountName.GotFocus
        cboAccountName.DroppedDown = True
    End Sub

    Private Sub cboAccountName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        End If
    End Sub

    Private Sub txtAddress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Focus()
        End If
    End Sub

    Private Sub txtCity_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtCity_TextChanged(sender As Object, e As EventArgs) Handles txtCity.TextChanged
    End Sub

    Private Sub txtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpSampleDate.Focus()
        End If
    End Sub

    Private Sub txtEmail_TextChanged(sender As Object, e As EventArgs) Handles txtEmail.TextChanged

    End Sub

    Private Sub dtpSampleDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSampleDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpSampleTime.Focus()
        End If
    End Sub

    Private Sub dtpSampleDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpSampleDate.ValueChanged

    End Sub

    Private Sub dtpSampleTime_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSampleTime.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpReportingDate.Focus()
        End If
    End Sub

    Private Sub dtpSampleTime_ValueChanged(sender As Object, e As EventArgs) Handles dtpSampleTime.ValueChanged

    End Sub

    Private Sub dtpReportingDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpReportingDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpReportingTime.Focus()
        End If
    End Sub

    Private Sub dtpReportingDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpReportingDate.ValueChanged

    End Sub

    Private Sub dtpReportingTime_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpReportingTime.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCategory.Focus()
        End If
    End Sub

    Private Sub dtpReportingTime_ValueChanged(sender As Object, e As EventArgs) Handles dtpReportingTime.ValueChanged

    End Sub

    Private Sub cboCategory_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtWeight.Focus()
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCategory.SelectedIndexChanged

    End Sub

    Private Sub txtWeight_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWeight.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboDepartment.Focus()
        End If
    End Sub

    Private Sub txtWeight_TextChanged(sender As Object, e As EventArgs) Handles txtWeight.TextChanged

    End Sub

    Private Sub cboDepartment_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDepartment.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNarration.Focus()
        End If
    End Sub

    Private Sub cboDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDepartment.SelectedIndexChanged

    End Sub

    Private Sub txtNarration_TextChanged(sender As Object, e As EventArgs) Handles txtNarration.TextChanged

    End Sub

    Private Sub txtExtra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtExtra.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDiscountAmt.Focus()
        End If
    End Sub

    Private Sub txtExtra_KeyUp(sender As Object, e As KeyEventArgs) Handles txtExtra.KeyUp
        ' Net balance is basic plus extra, minus discount and advance, and the balance is net
        ' minus receipt. For example, basic 500, extra 50, discount 20 and advance 100 give
        ' 430.00, and a receipt of 300 leaves 130.00. txtDiscountAmt_KeyUp repeats the same
        ' formula.
        txtNetBal.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text) - Val(txtAdvance.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetBal.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub

    Private Sub txtDiscountPercentage_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtDiscountAmt.Focus()
        End If
    End Sub

    Private Sub txtDiscountAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtDiscountAmt.KeyUp
        txtNetBal.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text) - Val(txtAdvance.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetBal.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub

    Private Sub txtReceiptAmt_TextChanged(sender As Object, e As EventArgs) Handles txtReceiptAmt.TextChanged
        ' The part of the receipt not paid by card is cash.
        txtBalanceAmt.Text = Format(Val(txtNetBal.Text) - Val(txtReceiptAmt.Text), "0.00")
        ' When CalculateAllAmt sets txtReceiptAmt, this handler runs at once. With cash 200 and
        ' card 100, the receipt becomes 300.00 and cash is recomputed as 300 - 100 = 200, so the
        ' typed value is kept, but it is written back without the "0.00" format.
        txtCashAmt.Text = Val(txtReceiptAmt.Text) - Val(txtCardAmt.Text)
    End Sub

    Private Sub lblClose1_Click(sender As Object, e As EventArgs) Handles lblClose1.Click
        fraPayment.Visible = False
    End Sub

    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        fraNarration.Visible = False
    End Sub

    Public Function CalculateAllAmt()
        On Error Resume Next
        ' The receipt is always the sum of cash and card. Writing it triggers
        ' txtReceiptAmt_TextChanged, which also updates the balance and cash boxes.
        txtReceiptAmt.Text = Format(Val(txtCashAmt.Text) + Val(txtCardAmt.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetBal.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Function

    Private Sub txtCashAmt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCashAmt.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCardAmt.Focus()
        End If
    End Sub

    Private Sub txtCashAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCashAmt.KeyUp
        Call CalculateAllAmt()
    End Sub

    Private Sub txtCashAmt_TextChanged(sender As Object, e As EventArgs) Handles txtCashAmt.TextChanged

    End Sub

    Private Sub txtCardAmt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCardAmt.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBankName.Focus()
        End If
    End Sub

    Private Sub txtCardAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCardAmt.KeyUp
        Call CalculateAllAmt()
    End Sub

    Private Sub txtCardAmt_TextChanged(sender As Object, e As EventArgs) Handles txtCardAmt.TextChanged

    End Sub

    Private Sub cmdPayment_Click(sender As Object, e As EventArgs) Handles cmdPayment.Click
        fraPayment.Visible = True
        txtCashAmt.Focus()
    End Sub

    Private Sub cboBankName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboBankName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    Private Sub cboBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBankName.SelectedIndexChanged

    End Sub
    Public Function GetVchNo()
        Dim rsVoucher As DAO.Recordset
        ' Daily numbering counts only vouchers dated on dtpDate, so it restarts each day.
        ' Automatic and any value other than Daily count across all dates. Patient Entry and Test
        ' Report vouchers share one sequence.
        If GetVchNumbering = "Automatic" Then
            rsVoucher = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType In ('Patient Entry','Test Report') Order by VchNo Desc")
        ElseIf GetVchNumbering = "Daily" Then
            rsVoucher = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType In ('Patient Entry','Test Report') And EntryDate =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Order by VchNo Desc")
        Else
            rsVoucher = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType In ('Patient Entry','Test Report') Order by VchNo Desc")
        End If
        ' With Manual numbering the query still runs, but txtVchNo is left as the user typed it.
        If GetVchNumbering <> "Manual" Then
            If Not rsVoucher.EOF Then
                ' The proposed number is the highest existing one plus 1. For example, if the last
                ' voucher that day was 7, this gives 8, and with no matching voucher the number
                ' starts at 1.
                txtVchNo.Text = IIf(rsVoucher.Fields(0).Value Is NULL, 0, rsVoucher.Fields(0).Value) + 1
            Else
                txtVchNo.Text = "1"
            End If
        End If
        rsVoucher.Close()
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        On Error GoTo ErrHandlers
        ' Saving is refused while the notes panel is open, so a note still being typed cannot be
        ' left out of the saved grid.
        If fraNote.Visible = True Then
            MsgBox("Please save your notes value" & vbCr & vbCr & "After Click on Save Report", vbInformation, "")
            Exit Sub
        End If
        ' The checks run in this order and stop at the first failure. A card amount without a bank
        ' reopens the payment panel, and then a doctor and an account name are each required.
        If Val(txtCardAmt.Text) > 0 And cboBankName.Text = "" Then
            MsgBox("No Account has been Selected against Card Payment" & vbNewLine & "Select Your Bank Account in which card Payment will be deposited", vbInformation)
            fraPayment.Visible = True
            txtCashAmt.Focus()
            Exit Sub
        End If
        If cboDoctorName.Text = "" Then
            MsgBox("Please Select Doctor Name", vbInformation, "")
            Exit Sub
        End If
        If cboAccountName.Text = "" Then
            MsgBox("Please Select Account Name", vbInformation, "")
            Exit Sub
        End If
        ' The record is saved and the print data loaded before the user is asked about printing,
        ' so the print list is ready on Yes. The rewrite runs in one transaction: if a write
        ' fails, the deletes and writes already run are rolled back and the old voucher stays.
        wsDao = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        ' blnTrans is true only between BeginTrans and CommitTrans. An error raised later by
        ' GetPrintRecord or GetPrintLoadTestGroup reaches the handler with it false, so committed
        ' work is not rolled back.
        blnTrans = True
        Call GetSaveRecord()
        wsDao.CommitTrans()
        blnTrans = False
        Call GetPrintRecord()
        Call GetPrintLoadTestGroup()
        MsgBox("Test Report Saved", vbInformation, "")
        ' On Yes, the print panel opens with the first print item selected. On No, CleanBox resets
        ' the form straight away.
        If MsgBox("Do You Want to Print Bil.....?", vbQuestion + vbYesNo) = vbYes Then
            fraPrint.Visible = True
            If LvPrint.Items.Count > 0 Then
                LvPrint.Focus()
                LvPrint.Items(0).Selected = True
                LvPrint.Focus()
            End If
        Else
            CleanBox()
        End If
        Exit Sub
ErrHandlers:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbOKOnly)
        ' The flag is cleared before Rollback so the rollback is attempted only once for the
        ' transaction that failed.
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub
End Class
