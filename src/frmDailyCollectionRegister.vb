' Lists patient and test report vouchers for a chosen date range in a list view, filtered by two
' prefix searches, and totals the rows. On load the form builds the column layout, limits both
' date pickers to the financial year range, and sets them to the latest voucher date. Pressing OK
' calls Lv1Load, which builds a Jet query over the shared DAO connection cnDao, fills the rows and
' then calls TotAmt to refresh the count and sum. Double-click or Enter on a row passes its hidden
' VoucherID through LyEdit to EditModifyVoucher.
Imports BusinessAccounting
Imports DAO

Public Class frmDailyCollectionRegister
    Private Sub frmDailyCollectionRegister_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmDailyCollectionRegister_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Square brackets and the apostrophe are swallowed because Jet SQL uses them to quote
        ' names and strings, and the search text is pasted straight into queries.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmDailyCollectionRegister_Load(ByVal Sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        cboSearch.SelectedIndex = 0
        cboSearch1.SelectedIndex = 4
        With Lv1.Columns
            ' Width 0 hides VoucherID; the row handlers read it back from SubItems(0) to open the
            ' voucher.
            .Add("VoucherID", 0)
            .Add("Date", 100)
            .Add("Vch", 70, HorizontalAlignment.Center)
            .Add("Patient Name", 230)
            .Add("Age", 80)
            .Add("Sex", 80)
            .Add("Doctor", 130)
            .Add("Cost", 100, HorizontalAlignment.Right)
            .Add("Discount", 100, HorizontalAlignment.Right)
            .Add("Rec. Amt.", 100, HorizontalAlignment.Right)
            .Add("Balance", 100, HorizontalAlignment.Right)
        End With

        Lv1.Font = New Font(Lv1.Font, FontStyle.Bold)
        ' Order matters: the pickers' range is set before their values. A latest date outside the
        ' financial year raises an error, which On Error Resume Next in maxtypedaterecord skips,
        ' so the picker keeps its earlier value.
        Call datepickaa()
        Call maxtypedaterecord()
        Call SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub
    Public Function datepickaa()
        ' Errors are ignored, so a missing table or a bad date leaves the pickers as they were.
        On Error Resume Next
        Dim rsCount As DAO.Recordset
        rsCount = cnDao.OpenRecordset("Select * From [FinancialYear]",,)
        If rsCount Is Nothing Then Exit Function
        Do While Not rsCount.EOF
            ' MaxDate is first widened to the largest allowed value so that a new MinDate later
            ' than the old MaxDate does not throw. MinDate and MaxDate are then narrowed. With
            ' several FinancialYear rows, the last row read sets the range.
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = rsCount.Fields("StartDate").Value
            dtpFromDate.MaxDate = rsCount.Fields("EndDate").Value
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = rsCount.Fields("StartDate").Value
            dtpToDate.MaxDate = rsCount.Fields("EndDate").Value
            rsCount.MoveNext()
        Loop
        rsCount.Close()
    End Function
    Public Function maxtypedaterecord()
        On Error Resume Next
        Dim Rs As DAO.Recordset
        ' Max over the whole Voucher table returns one row, whose value is null when the table is
        ' empty.
        Rs = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]",,)
        If Rs.EOF = True Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            ' Both pickers start on the newest entry date, so the first OK shows that day's
            ' vouchers.
            dtpFromDate.Value = IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value)
            dtpToDate.Value = IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value)
        End If
        Rs.Close()
    End Function
    Private Sub cmdClose_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        ' Enter moves focus from the start date to the end date and then to OK.
        If e.KeyCode = Keys.Enter Then dtpToDate.Focus()
    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()
    End Sub

    Public Function Lv1Load()

        On Error GoTo err1
        Dim Rs As DAO.Recordset
        Dim SelectStr As String
        Dim Select1 As String
        ' Apostrophes are doubled so text like ab'c stays inside the quoted Like pattern.
        Dim SearchText As String = Replace(txtSearch.Text, "'", "''")
        Dim SearchText1 As String = Replace(txtSearch1.Text, "'", "''")
        If cboSearch.Text = "PatientName" Then
            ' Each choice builds a prefix match with the Jet wildcard *. For example, PatientName
            ' with text Ra gives PatientName Like 'Ra*', and empty text gives Like '*'.
            SelectStr = "PatientName Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "Address" Then
            SelectStr = "address Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "City" Then
            SelectStr = "City Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "ContactNo" Then
            SelectStr = "ContactNo Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "VchNo" Then
            SelectStr = "VchNo Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "AccountName" Then
            SelectStr = "AccountName Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "DoctorName" Then
            SelectStr = "DoctorName Like '" & SearchText & "*'"
        ElseIf cboSearch.Text = "TestGroupName" Then
            ' Test fields live in Transaction, so a voucher matches when any of its Transaction
            ' rows matches.
            SelectStr = "VoucherID In (Select VoucherID From Transaction Where TestGroupName Like '" & SearchText & "*')"
        ElseIf cboSearch.Text = "TestName" Then
            SelectStr = "VoucherID In (Select VoucherID From Transaction Where TestName Like '" & SearchText & "*')"
        ElseIf cboSearch.Text = "Result" Then
            SelectStr = "VoucherID In (Select VoucherID From Transaction Where Result Like '" & SearchText & "*')"
        End If
        '''''''''''''''for second search

        If cboSearch1.Text = "PatientName" Then
            ' The second filter is built the same way from cboSearch1 and txtSearch1.
            Select1 = "PatientName Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "Address" Then
            Select1 = "address Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "City" Then
            Select1 = "City Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "ContactNo" Then
            Select1 = "ContactNo Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "VchNo" Then
            Select1 = "VchNo Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "AccountName" Then
            Select1 = "AccountName Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "DoctorName" Then
            Select1 = "DoctorName Like '" & SearchText1 & "*'"
        ElseIf cboSearch1.Text = "TestGroupName" Then
            Select1 = "VoucherID In (Select VoucherID From Transaction Where TestGroupName Like '" & SearchText1 & "*')"
        ElseIf cboSearch1.Text = "TestName" Then
            Select1 = "VoucherID In (Select VoucherID From Transaction Where TestName Like '" & SearchText1 & "*')"
        ElseIf cboSearch1.Text = "Result" Then
            Select1 = "VoucherID In (Select VoucherID From Transaction Where Result Like '" & SearchText1 & "*')"
        End If
        ' Both filters are joined with And, so a row must match both. Dates are written as
        ' yyyy-MM-dd, e.g. #2024-03-05#, so Jet cannot mistake day for month. Between includes both
        ' end dates.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Test Report','Patient Entry') " & _
                                " And EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & _
                                Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & SelectStr & " And " & Select1 & _
                                " Order By EntryDate,VchNo",,)
        ' The list is cleared before filling, so each OK replaces the previous result.
        Lv1.Items.Clear()
        Do While Not Rs.EOF
            Dim Str As String
            With Lv1
                Str = (Lv1.Items.Count + 1).ToString
                Dim LvItem As New ListViewItem(Str)
                Dim colIndex As Integer
                ' Eleven empty subitems are added so indexes 1 to 10 exist before they are
                ' written. Together with the item text, this gives twelve slots for eleven
                ' columns.
                For colIndex = 1 To 11
                    LvItem.SubItems.Add("")
                Next
                .Items.Add(LvItem)
                LvItem.Font = New Font(LvItem.Font, FontStyle.Regular)
                ' SubItems(0) is the item text, so the running number set above is replaced here
                ' by VoucherID.
                LvItem.SubItems(0).Text = Rs.Fields("VoucherID").Value & ""
                ' Dates are shown as dd-MM-yyyy, while the query uses yyyy-MM-dd.
                LvItem.SubItems(1).Text = Format(Rs.Fields("EntryDate").Value, "dd-MM-yyyy") & ""
                LvItem.SubItems(2).Text = Rs.Fields("VchNo").Value & ""
                LvItem.SubItems(3).Text = Rs.Fields("PatientName").Value & ""
                LvItem.SubItems(4).Text = Rs.Fields("Age").Value & ""
                LvItem.SubItems(5).Text = Rs.Fields("Sex").Value & ""
                LvItem.SubItems(6).Text = Rs.Fields("DoctorName").Value & ""
                ' Null numbers show as 0. TotalWeight, NetWeight, Tounch and NetAmount fill the
                ' Cost, Discount, Rec. Amt. and Balance columns in that order.
                LvItem.SubItems(7).Text = IIf(Rs.Fields("TotalWeight").Value Is NULL, 0, Rs.Fields("TotalWeight").Value)
                LvItem.SubItems(8).Text = IIf(Rs.Fields("NetWeight").Value Is NULL, 0, Rs.Fields("NetWeight").Value)
                LvItem.SubItems(9).Text = IIf(Rs.Fields("Tounch").Value Is NULL, 0, Rs.Fields("Tounch").Value)
                LvItem.SubItems(10).Text = IIf(Rs.Fields("NetAmount").Value Is NULL, 0, Rs.Fields("NetAmount").Value)
            End With
            Rs.MoveNext()

        Loop
        Rs.Close()
        Rs = Nothing
        ' Totals are computed from the list just filled, so they follow the current filter and
        ' date range.
        Call TotAmt()
        Exit Function
err1:
        ' On any error the message is shown and the recordset is closed if it was opened. The list
        ' keeps whatever rows were added before the error.
        MsgBox("Error " & Err.Number & Chr(13) + Err.Description)
        If Rs IsNot Nothing Then Rs.Close()
    End Function

    Public Function TotAmt()
        txtV1.Text = 0 : txtV2.Text = 0

        ' txtV1 gets the row count and txtV2 the sum of SubItems(10), formatted to two decimals at
        ' each step. For example, rows with 150 and 200.5 give 2 and 350.50.
        txtV1.Text = Val(Lv1.Items.Count)
        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            txtV2.Text = Format(txtV2.Text + Val(Lv1.Items(I).SubItems(10).Text), "0.00")
        Next
    End Function
    Private Sub cmdOK_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub
    Private Sub Lv1_DoubleClick(ByVal Sender As Object, ByVal e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' The hidden VoucherID of the first selected row is handed over through LyEdit.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(ByVal Sender As Object, ByVal e As KeyEventArgs) Handles Lv1.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' The selection check stops Enter from indexing SelectedItems when no row is selected.
            If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
                LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
                EditModifyVoucher()
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub cmdPrint_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click

    End Sub

End Class
