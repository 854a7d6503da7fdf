''' <summary>
''' Lists bank vouchers between two dates and opens one for edit. datepickaa sets both pickers to
''' the financial year, and each date change reloads the list through Lv1Load. A row is opened by
''' double-click or Enter, which put its hidden VoucherID in LyEdit and call EditModifyVoucher.
''' </summary>
Public Class frmBankEntryRegister

    Private Sub frmBankEntryRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        datepickaa()
        Lv1Load()
    End Sub

    Private Sub frmBankEntryRegister_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ' The pickers span the financial year, so the whole year is listed at first.
    Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If rs Is Nothing Then Exit Function
        Do While rs.EOF = False
            ' MaxDate is widened before MinDate is set, because a MinDate past the current MaxDate
            ' would throw.
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value
            ' Setting these values fires the ValueChanged handler, so the list is reloaded here as
            ' well as in Load.
            dtpFromDate.Value = rs.Fields("StartDate").Value
            dtpToDate.Value = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' One handler serves both pickers, so changing either date reloads the list.
    ''' </summary>
    Private Sub dtpFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpFromDate.ValueChanged, dtpToDate.ValueChanged
        Lv1Load()
    End Sub

    ' The bank entries, by the seven codes frmBankEntry stores.
    Function Lv1Load()
        On Error GoTo L0
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        ' Between includes both ends. The pickers' .Date drops the time, so the whole of each end
        ' day counts.
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pFrom DateTime, pTo DateTime; Select * From Voucher Where TransactionType In ('Chq Issd','Chq Recd','Deposit','Withdrawl','Bank Exp.','Online Trf','DD Issd') And EntryDate Between pFrom And pTo Order By EntryDate,VchNo")
        Qd.Parameters("pFrom").Value = dtpFromDate.Value.Date
        Qd.Parameters("pTo").Value = dtpToDate.Value.Date
        rs = Qd.OpenRecordset()
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ' Column 0 (width 0) holds the VoucherID that opening a row reads back.
            Dim itmX As New ListViewItem(CStr(rs.Fields("VoucherID").Value))
            itmX.SubItems.Add(Format(rs.Fields("EntryDate").Value, "dd-MM-yyyy"))
            itmX.SubItems.Add(rs.Fields("VchNo").Value & "")
            itmX.SubItems.Add(rs.Fields("TransactionType").Value & "")
            itmX.SubItems.Add(rs.Fields("OT3").Value & "")
            itmX.SubItems.Add(rs.Fields("AccountName").Value & "")
            itmX.SubItems.Add(rs.Fields("OT4").Value & "")
            itmX.SubItems.Add(Format(IIf(rs.Fields("TotalAmount").Value Is NULL, 0, rs.Fields("TotalAmount").Value), "0.00"))
            Lv1.Items.Add(itmX)
            rs.MoveNext()
        Loop
        rs.Close()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
        Exit Function
' An error shows its number and text and leaves any rows already added in the list.
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Function

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        ' Enter opens the selected voucher just as a double-click does.
        If e.KeyCode = Keys.Enter Then Lv1_DoubleClick(sender, e)
    End Sub

End Class
