''' <summary>
''' Lists the vouchers of one transaction type whose entry date falls in the picked range, and opens
''' the chosen row for editing. Lv1Load is the only loader. It runs on form load and again whenever
''' the option or either date picker changes. Opening a row passes its VoucherID through the shared
''' LyEdit, which the edit routine called next reads.
''' </summary>
Public Class frmPendingReport
    ' Pending reports are the Patient Entry vouchers of the date range, completed ones the Test Report
    ' vouchers; the chosen row opens in the test report.
    Private Sub frmPendingReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lv1Load()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unchecking optComplete also raises CheckedChanged, so switching back to pending reloads
    ''' through this same handler.
    ''' </summary>
    Private Sub optComplete_CheckedChanged(sender As Object, e As EventArgs) Handles optComplete.CheckedChanged, dtpFromDate.ValueChanged, dtpToDate.ValueChanged
        Lv1Load()
    End Sub

    Public Function Lv1Load()
        On Error GoTo ErrHand
        Dim QdList As DAO.QueryDef
        Dim Rs1 As DAO.Recordset
        Dim ListItem As ListViewItem
        ' Between includes both ends, and .Date drops the pickers' time of day from each bound.
        QdList = cnDao.CreateQueryDef("", "PARAMETERS pType Text, pFrom DateTime, pTo DateTime; Select * From Voucher Where TransactionType = pType And EntryDate Between pFrom And pTo Order By EntryDate, VchNo")
        QdList.Parameters("pType").Value = IIf(optComplete.Checked, "Test Report", "Patient Entry")
        QdList.Parameters("pFrom").Value = dtpFromDate.Value.Date
        QdList.Parameters("pTo").Value = dtpToDate.Value.Date
        Rs1 = QdList.OpenRecordset()
        Lv1.Items.Clear()
        Do While Not Rs1.EOF
            ' Column 0 holds the VoucherID that is read back when a row is opened; appending ""
            ' turns a Null field into an empty string.
            ListItem = Lv1.Items.Add(Rs1.Fields("VoucherID").Value & "")
            ListItem.SubItems.Add(Format(Rs1.Fields("EntryDate").Value, "dd-MM-yyyy"))
            ListItem.SubItems.Add(Rs1.Fields("VchNo").Value & "")
            ListItem.SubItems.Add(Rs1.Fields("PatientName").Value & "")
            ListItem.SubItems.Add(Rs1.Fields("Age").Value & "")
            ListItem.SubItems.Add(Rs1.Fields("Sex").Value & "")
            ListItem.SubItems.Add(Rs1.Fields("DoctorName").Value & "")
            ListItem.SubItems.Add(Rs1.Fields("ContactNo").Value & "")
            Rs1.MoveNext()
        Loop
        Rs1.Close()
        Exit Function
ErrHand:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count = 0 Then Exit Sub
        LyEdit = Val(Lv1.SelectedItems(0).Text)
        ' Completed rows go to EditModifyVoucher and pending rows to LvEditTestReport, and each
        ' runs only after LyEdit has been set above.
        If optComplete.Checked Then EditModifyVoucher() Else LvEditTestReport()
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then Lv1_DoubleClick(sender, e)
    End Sub
End Class
