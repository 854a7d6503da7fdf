''' <summary>
''' Enters and edits bank vouchers for one bank account from group 12 and one other account. The
''' entry type gives a short code from EntryCodes and a voucher number for that code. Save writes a
''' BillMaster header, one Voucher row and a pair of Ledger rows with opposite sides and the same
''' amount. The caption of cmdSave and txtVoucherID decide between a new voucher and a rewrite of
''' the one loaded for edit. CleanBox restores the new-voucher state.
''' </summary>
Public Class frmBankEntry

    ' The short codes stored in Voucher.TransactionType, in the order of cboEntryType's items.
    ' EditModifyVoucher and LvEditBankEntry match them exactly ("Withdrawl" spelt so).
    Dim EntryCodes() As String = {"Chq Issd", "Chq Recd", "Deposit", "Withdrawl", "Bank Exp.", "Online Trf", "DD Issd"}

    ''' <summary>
    ''' Setting SelectedIndex last fires cboEntryType_SelectedIndexChanged, which fills the code and
    ''' the first voucher number.
    ''' </summary>
    Private Sub frmBankEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        datepickaa()
        LoadAllBanks()
        cboEntryType.SelectedIndex = 0
    End Sub

    Private Sub frmBankEntry_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Limits the date picker to the financial year. MaxDate is widened first because a MinDate
    ''' past the current MaxDate throws. When there are several rows, the last row's range stays.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        ' Under Resume Next a failed open leaves rs as Nothing, and the picker keeps its range.
        If rs Is Nothing Then Exit Function
        Do While rs.EOF = False
            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = rs.Fields("StartDate").Value
            dtpDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ' The bank accounts (group 12).
    Function LoadAllBanks()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select AccountName From Account Where AccountsGroupID=12 Order By AccountName")
        cboAccountName1.Items.Clear()
        Do While rs.EOF = False
            cboAccountName1.Items.Add(rs.Fields("AccountName").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        ' The first bank is preselected when at least one exists.
        If cboAccountName1.Items.Count > 0 Then cboAccountName1.SelectedIndex = 0
    End Function

    ' Each entry type numbers its own vouchers; a voucher opened for edit keeps its number.
    Private Sub cboEntryType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEntryType.SelectedIndexChanged
        If cboEntryType.SelectedIndex < 0 Then Exit Sub
        ' EntryCodes is indexed by the combo position, so position 3 stores "Withdrawl".
        txtTranType.Text = EntryCodes(cboEntryType.SelectedIndex)
        If Val(txtVoucherID.Text) = 0 Then txtVchNo.Text = GetTypeVchNo(txtTranType.Text)
    End Sub

    Private Sub txtAccountName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Focus moves on to the cheque number only when GetPickAccountName reports a pick.
            If GetPickAccountName(txtAccountName, txtAccountID) Then txtChequeNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' "&amp;Save" writes a new voucher; "&amp;Update" rewrites the one in txtVoucherID. Money into the
    ''' bank (a cheque received, a cash deposit) debits the bank and credits the account; every
    ''' other type credits the bank and debits the account (cash for a withdrawal). The bank charges
    ''' are kept on the voucher (BillSundryAmount).
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        ' Both IDs are read again from the names shown at save time, so a name that was edited by
        ' hand after a pick is what counts. A zero ID stops the save below.
        txtAccountID.Text = GetAccountIDByName(txtAccountName.Text)
        txtAccountID1.Text = GetAccountIDByName(cboAccountName1.Text)
        If Val(txtAccountID1.Text) = 0 Then
            MsgBox("Select Bank Account", MsgBoxStyle.Information)
            cboAccountName1.Focus()
            Exit Sub
        ElseIf Val(txtAccountID.Text) = 0 Then
            MsgBox("Select Account Name", MsgBoxStyle.Information)
            txtAccountName.Focus()
            Exit Sub
        ElseIf Val(txtAmount.Text) <= 0 Then
            MsgBox("Fill Up Amount", MsgBoxStyle.Information)
            txtAmount.Focus()
            Exit Sub
        End If
        If cmdSave.Text = "&Save" Then
            txtVoucherID.Text = GetGenerateVoucherID()
            ' A voucher number already filled in is kept; only a zero asks GetTypeVchNo again.
            If Val(txtVchNo.Text) = 0 Then txtVchNo.Text = GetTypeVchNo(txtTranType.Text)
        Else
            ' On update, the old voucher is deleted through GetDeleteVoucher. It is then written
            ' again below under the same VoucherID and number.
            GetDeleteVoucher(Val(txtVoucherID.Text))
        End If
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From BillMaster Order BY VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTranType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        rs.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Update()
        rs.Close()
        rs = cnDao.OpenRecordset("Select * From Voucher Order BY VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTranType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        rs.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        ' ON3 and OT3 hold the bank's ID and name, OT2 the cheque date and OT4 the cheque number;
        ' frmBankEntryRegister shows OT3 and OT4.
        rs.Fields("ON3").Value = Val(txtAccountID1.Text)
        rs.Fields("OT3").Value = cboAccountName1.Text
        rs.Fields("OT2").Value = txtChequeDt.Text
        rs.Fields("OT4").Value = txtChequeNo.Text
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = txtAccountName.Text
        rs.Fields("TotalAmount").Value = Val(txtAmount.Text)
        ' The charges are kept only on the voucher row; both Ledger rows carry txtAmount alone.
        rs.Fields("BillSundryAmount").Value = Val(txtDiscountAmt.Text)
        rs.Fields("LongNarration").Value = cboLongNarration.Text
        rs.Update()
        rs.Close()
        ' "Chq Recd" or "Deposit" puts the bank on "D" and the account on "C"; for example
        ' "Withdrawl" gives the bank "C" and the account "D".
        Dim sBank As String = IIf(txtTranType.Text = "Chq Recd" Or txtTranType.Text = "Deposit", "D", "C")
        rs = cnDao.OpenRecordset("Select * From Ledger Order By VoucherID")
        ' Both rows share the Ledger recordset and the same amount, so each voucher posts equal
        ' debit and credit.
        GetLedgerAdd(rs, Val(txtVoucherID.Text), dtpDate.Value, txtTranType.Text, Val(txtVchNo.Text), Val(txtAccountID1.Text), sBank, Val(txtAmount.Text), cboLongNarration.Text)
        GetLedgerAdd(rs, Val(txtVoucherID.Text), dtpDate.Value, txtTranType.Text, Val(txtVchNo.Text), Val(txtAccountID.Text), IIf(sBank = "D", "C", "D"), Val(txtAmount.Text), cboLongNarration.Text)
        rs.Close()
        MsgBox("Bank Entry Saved", MsgBoxStyle.Information)
        CleanBox()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If MsgBox(cboEntryType.Text & " No. : " & txtVchNo.Text & vbCr & "Are you sure you want to Delete this Voucher?", vbYesNo + vbQuestion, "") = vbYes Then
            GetDeleteVoucher(Val(txtVoucherID.Text))
            MsgBox("Voucher Deleted", MsgBoxStyle.Information, "")
            CleanBox()
        End If
    End Sub

    ''' <summary>
    ''' The entry type and bank stay as chosen, and a fresh number is taken for the current code.
    ''' </summary>
    Function CleanBox()
        ' An empty VoucherID and the "&Save" caption make the next save a new voucher.
        txtVoucherID.Text = "" : txtAccountID.Text = "" : txtAccountName.Text = "" : txtChequeNo.Text = "" : txtChequeDt.Text = "" : txtAmount.Text = "" : txtDiscountAmt.Text = "" : cboLongNarration.Text = ""
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        txtVchNo.Text = GetTypeVchNo(txtTranType.Text)
        cboEntryType.Focus()
    End Function

End Class
