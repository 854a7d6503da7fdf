Public Class frmJournal

    ' Lv1 columns: 0 AccountID, 1 DC, 2 AccountName, 3 Debit, 4 Credit, 5 ShortNarration.
    ' LvEditJournalVoucher fills them from the voucher's Ledger rows; Add fills them from the
    ' entry line above the list.

    Private Sub frmJournal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        datepickaa()
        LoadAllAccounts()
        cboDC.SelectedIndex = 0
        txtVchNo.Text = GetTypeVchNo(txtTranType.Text)
    End Sub

    Private Sub frmJournal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        If rs Is Nothing Then Exit Function
        Do While rs.EOF = False
            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = rs.Fields("StartDate").Value
            dtpDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    Function LoadAllAccounts()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select AccountName From Account Order By AccountName")
        cboAccountName.Items.Clear()
        Do While rs.EOF = False
            cboAccountName.Items.Add(rs.Fields("AccountName").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    Private Sub cboAccountName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboAccountName.KeyPress
        ComboAutofill(cboAccountName, e)
    End Sub

    ' Enter moves along the entry line; on the narration it adds the line.
    Private Sub cboDC_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDC.KeyDown, cboAccountName.KeyDown, txtAmount.KeyDown, txtShortNarration.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender Is txtShortNarration Then
                cmdAdd.PerformClick()
            Else
                Panel2.SelectNextControl(sender, True, True, False, False)
            End If
        End If
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim AccountID As Double = GetAccountIDByName(cboAccountName.Text)
        If AccountID = 0 Then
            MsgBox("Select Account Name", MsgBoxStyle.Information)
            cboAccountName.Focus()
            Exit Sub
        ElseIf Val(txtAmount.Text) <= 0 Then
            MsgBox("Fill Up Amount", MsgBoxStyle.Information)
            txtAmount.Focus()
            Exit Sub
        End If
        Dim itmX As New ListViewItem(CStr(AccountID))
        ' "Dr" and "Cr" are kept as Ledger.DC keeps them, "D" and "C".
        itmX.SubItems.Add(Mid(cboDC.Text, 1, 1))
        itmX.SubItems.Add(cboAccountName.Text)
        itmX.SubItems.Add(IIf(cboDC.Text = "Dr", Format(Val(txtAmount.Text), "0.00"), ""))
        itmX.SubItems.Add(IIf(cboDC.Text = "Cr", Format(Val(txtAmount.Text), "0.00"), ""))
        itmX.SubItems.Add(txtShortNarration.Text)
        Lv1.Items.Add(itmX)
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
        TotAmt()
        cboAccountName.Text = "" : txtAmount.Text = "" : txtShortNarration.Text = ""
        cboDC.Focus()
    End Sub

    ' A line double-clicked goes back to the entry line to be changed and added again.
    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            With Lv1.SelectedItems(0)
                cboDC.Text = IIf(.SubItems(1).Text = "D", "Dr", "Cr")
                cboAccountName.Text = .SubItems(2).Text
                txtAmount.Text = Val(.SubItems(3).Text) + Val(.SubItems(4).Text)
                txtShortNarration.Text = .SubItems(5).Text
                .Remove()
            End With
            TotAmt()
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Totals the debit and credit columns of Lv1. Called after the rows are loaded.
    ''' </summary>
    Function TotAmt()
        Dim I As Integer
        txtTotalDr.Text = 0
        txtTotalCr.Text = 0
        For I = 0 To Lv1.Items.Count - 1
            txtTotalDr.Text = Format(Val(txtTotalDr.Text) + Val(Lv1.Items(I).SubItems(3).Text), "0.00")
            txtTotalCr.Text = Format(Val(txtTotalCr.Text) + Val(Lv1.Items(I).SubItems(4).Text), "0.00")
        Next
    End Function

    ''' <summary>
    ''' "&amp;Save" writes a new voucher; "&amp;Update" rewrites the one in txtVoucherID, keeping its
    ''' OT1 (a commission posting stays one). Each Lv1 line becomes one Ledger row; the debit and
    ''' credit totals must agree.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        TotAmt()
        If Lv1.Items.Count < 2 Or Val(txtTotalDr.Text) = 0 Or Val(txtTotalDr.Text) <> Val(txtTotalCr.Text) Then
            MsgBox("Debit and Credit Totals must be Equal", MsgBoxStyle.Information)
            cboAccountName.Focus()
            Exit Sub
        End If
        If cmdSave.Text = "&Save" Then
            txtVoucherID.Text = GetGenerateVoucherID()
            If Val(txtVchNo.Text) = 0 Then txtVchNo.Text = GetTypeVchNo(txtTranType.Text)
        Else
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
        rs.Fields("LongNarration").Value = txtLongNarration.Text
        rs.Fields("OT1").Value = txtOT1.Text
        rs.Update()
        rs.Close()
        rs = cnDao.OpenRecordset("Select * From Ledger Order By VoucherID")
        For Each itmX As ListViewItem In Lv1.Items
            GetLedgerAdd(rs, Val(txtVoucherID.Text), dtpDate.Value, txtTranType.Text, Val(txtVchNo.Text), Val(itmX.SubItems(0).Text), itmX.SubItems(1).Text, Val(itmX.SubItems(3).Text) + Val(itmX.SubItems(4).Text), itmX.SubItems(5).Text)
        Next
        rs.Close()
        MsgBox("Journal Saved", MsgBoxStyle.Information)
        CleanBox()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Bills marked as posted by this journal (Voucher.Copper, set by the commission report) become
    ''' unposted again when it is deleted.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If MsgBox("Journal No. : " & txtVchNo.Text & vbCr & "Are you sure you want to Delete this Voucher?", vbYesNo + vbQuestion, "") = vbYes Then
            GetDeleteVoucher(Val(txtVoucherID.Text))
            Dim Qd As DAO.QueryDef = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Update Voucher Set Copper = 0 Where Copper = pID")
            Qd.Parameters("pID").Value = Val(txtVoucherID.Text)
            Qd.Execute()
            MsgBox("Voucher Deleted", MsgBoxStyle.Information, "")
            CleanBox()
        End If
    End Sub

    Function CleanBox()
        ' An empty VoucherID and the "&Save" caption make the next save a new voucher.
        txtVoucherID.Text = "" : txtOT1.Text = "" : txtLongNarration.Text = ""
        cboAccountName.Text = "" : txtAmount.Text = "" : txtShortNarration.Text = ""
        Lv1.Items.Clear()
        TotAmt()
        cmdSave.Text = "&Save"
        cmdPrint.Enabled = False
        cmdDelete.Enabled = False
        txtVchNo.Text = GetTypeVchNo(txtTranType.Text)
        dtpDate.Focus()
    End Function

End Class
