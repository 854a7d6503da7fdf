Public Class frmQuickPayment

    ' One form serves Quick Payment and Quick Receipt. The caller sets the mode after Show:
    ' txtTransactionType.Text is "Quick Payment" or "Quick Receipt", and lblHeader shows it.

    Private Sub frmQuickPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadAllCashBank()
        GetVchNo()
        Lv1Load()
    End Sub

    Private Sub frmQuickPayment_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ' The mode is set after Load (and the side-bar buttons call neither GetVchNo nor Lv1Load), so
    ' the number and the list follow it here. A voucher opened for edit keeps its own number.
    Private Sub txtTransactionType_TextChanged(sender As Object, e As EventArgs) Handles txtTransactionType.TextChanged
        If Val(txtVoucherID.Text) = 0 Then GetVchNo()
        Lv1Load()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Function datepickaa()
        On Error Resume Next
        Dim Rs1 As DAO.Recordset
        Rs1 = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        If Rs1 Is Nothing Then Exit Function
        ' Every financial year row is applied, so the last row read sets the final date range.
        Do While Rs1.EOF = False
            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = Rs1.Fields("StartDate").Value
            dtpDate.MaxDate = Rs1.Fields("EndDate").Value
            Rs1.MoveNext()
        Loop
        Rs1.Close()
    End Function

    ''' <summary>
    ''' Picks the default entry date for the current txtTransactionType from Options.OT2: the latest
    ''' voucher date ("Show Max Date"), the latest date of this type ("Show Last Voucher Date"), or
    ''' today. Called by the menus after the mode is set.
    ''' </summary>
    Function GetDatePicker()
        On Error Resume Next
        Dim rs As DAO.Recordset, Qd As DAO.QueryDef, sMode As String = ""
        rs = cnDao.OpenRecordset("Select OT2 From [Options]")
        If rs.EOF = False Then sMode = rs.Fields("OT2").Value & ""
        rs.Close()
        dtpDate.Value = Today
        If sMode = "Show Max Date" Or sMode = "Show Last Voucher Date" Then
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pType Text; Select Max(EntryDate) as a From [Voucher] Where TransactionType Like pType")
            Qd.Parameters("pType").Value = IIf(sMode = "Show Max Date", "*", txtTransactionType.Text)
            rs = Qd.OpenRecordset()
            If rs.Fields("a").Value IsNot NULL Then dtpDate.Value = rs.Fields("a").Value
            rs.Close()
        End If
    End Function

    ''' <summary>
    ''' Loads the voucher list of the current txtTransactionType.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo L0
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pType Text; Select * From Voucher Where TransactionType = pType Order By EntryDate,VchNo")
        Qd.Parameters("pType").Value = txtTransactionType.Text
        rs = Qd.OpenRecordset()
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ' Column 0 (width 0) holds the VoucherID that opening a row reads back.
            Dim itmX As New ListViewItem(CStr(rs.Fields("VoucherID").Value))
            itmX.SubItems.Add(Format(rs.Fields("EntryDate").Value, "dd-MM-yyyy"))
            itmX.SubItems.Add(rs.Fields("VchNo").Value & "")
            itmX.SubItems.Add(rs.Fields("AccountName").Value & "")
            itmX.SubItems.Add(rs.Fields("OT5").Value & "")
            itmX.SubItems.Add(Format(IIf(rs.Fields("ON10").Value Is NULL, 0, rs.Fields("ON10").Value), "0.00"))
            itmX.SubItems.Add(rs.Fields("LongNarration").Value & "")
            Lv1.Items.Add(itmX)
            rs.MoveNext()
        Loop
        rs.Close()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
        Exit Function
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Function

    ''' <summary>
    ''' Applies the logged-in user's modify right. Called last when a voucher is opened for edit.
    ''' No user rights are kept anywhere in the data, so every user holds it: Update and Delete stay
    ''' usable.
    ''' </summary>
    Function GetUserPositionModify()
        cmdSave.Enabled = True
        cmdDelete.Enabled = True
    End Function

    ' The cash and bank accounts (groups 11 and 12), Cash (AccountID 1) first.
    Function LoadAllCashBank()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select AccountName From Account Where AccountsGroupID In (11,12) Order By AccountID")
        cboAccountName1.Items.Clear()
        Do While rs.EOF = False
            cboAccountName1.Items.Add(rs.Fields("AccountName").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        If cboAccountName1.Items.Count > 0 Then cboAccountName1.SelectedIndex = 0
    End Function

    Function GetVchNo()
        txtVchNo.Text = GetTypeVchNo(txtTransactionType.Text)
    End Function

    Private Sub txtAccountName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If GetPickAccountName(txtAccountName, txtAccountID) Then txtAmount.Focus()
        End If
    End Sub

    ' The payment is the amount less the discount.
    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged, txtDiscountAmt.TextChanged
        txtPaymentAmount.Text = Format(Val(txtAmount.Text) - Val(txtDiscountAmt.Text), "0.00")
    End Sub

    ''' <summary>
    ''' "&amp;Save" writes a new voucher; "&amp;Update" rewrites the one in txtVoucherID under the same
    ''' VoucherID. A receipt debits the cash or bank account with the payment and credits the party;
    ''' a payment does the reverse. A discount goes to account 1000 (Discount), as patient entry posts
    ''' it, so the party is settled for payment plus discount.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        txtAccountID.Text = GetAccountIDByName(txtAccountName.Text)
        txtAccountID1.Text = GetAccountIDByName(cboAccountName1.Text)
        If Val(txtAccountID.Text) = 0 Then
            MsgBox("Select Account Name", MsgBoxStyle.Information)
            txtAccountName.Focus()
            Exit Sub
        ElseIf Val(txtAccountID1.Text) = 0 Then
            MsgBox("Select Cash / Bank A/c", MsgBoxStyle.Information)
            cboAccountName1.Focus()
            Exit Sub
        ElseIf Val(txtPaymentAmount.Text) <= 0 Then
            MsgBox("Fill Up Amount", MsgBoxStyle.Information)
            txtAmount.Focus()
            Exit Sub
        End If
        If cmdSave.Text = "&Save" Then
            txtVoucherID.Text = GetGenerateVoucherID()
            If Val(txtVchNo.Text) = 0 Then GetVchNo()
        Else
            GetDeleteVoucher(Val(txtVoucherID.Text))
        End If
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From BillMaster Order BY VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTransactionType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        rs.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Update()
        rs.Close()
        rs = cnDao.OpenRecordset("Select * From Voucher Order BY VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTransactionType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        rs.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = txtAccountName.Text
        rs.Fields("ON5").Value = Val(txtAccountID1.Text)
        rs.Fields("OT5").Value = cboAccountName1.Text
        rs.Fields("ON8").Value = Val(txtAmount.Text)
        rs.Fields("ON9").Value = Val(txtDiscountAmt.Text)
        rs.Fields("ON10").Value = Val(txtPaymentAmount.Text)
        rs.Fields("LongNarration").Value = cboLongNarration.Text
        rs.Update()
        rs.Close()
        Dim sCash As String = IIf(txtTransactionType.Text = "Quick Receipt", "D", "C")
        rs = cnDao.OpenRecordset("Select * From Ledger Order By VoucherID")
        GetLedgerAdd(rs, Val(txtVoucherID.Text), dtpDate.Value, txtTransactionType.Text, Val(txtVchNo.Text), Val(txtAccountID1.Text), sCash, Val(txtPaymentAmount.Text), cboLongNarration.Text)
        If Val(txtDiscountAmt.Text) > 0 Then GetLedgerAdd(rs, Val(txtVoucherID.Text), dtpDate.Value, txtTransactionType.Text, Val(txtVchNo.Text), 1000, sCash, Val(txtDiscountAmt.Text), cboLongNarration.Text)
        GetLedgerAdd(rs, Val(txtVoucherID.Text), dtpDate.Value, txtTransactionType.Text, Val(txtVchNo.Text), Val(txtAccountID.Text), IIf(sCash = "D", "C", "D"), Val(txtPaymentAmount.Text) + Val(txtDiscountAmt.Text), cboLongNarration.Text)
        rs.Close()
        MsgBox(txtTransactionType.Text & " Saved", MsgBoxStyle.Information)
        CleanBox()
        Lv1Load()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If MsgBox(txtTransactionType.Text & " No. : " & txtVchNo.Text & vbCr & "Are you sure you want to Delete this Voucher?", vbYesNo + vbQuestion, "") = vbYes Then
            GetDeleteVoucher(Val(txtVoucherID.Text))
            MsgBox("Voucher Deleted", MsgBoxStyle.Information, "")
            CleanBox()
            Lv1Load()
        End If
    End Sub

    Function CleanBox()
        ' An empty VoucherID and the "&Save" caption make the next save a new voucher.
        txtVoucherID.Text = "" : txtAccountID.Text = "" : txtAccountName.Text = "" : txtAmount.Text = "" : txtDiscountAmt.Text = "" : txtPaymentAmount.Text = "" : cboLongNarration.Text = ""
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        GetVchNo()
        txtAccountName.Focus()
    End Function

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then Lv1_DoubleClick(sender, e)
    End Sub

End Class
