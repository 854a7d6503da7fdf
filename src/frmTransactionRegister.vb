''' <summary>
''' Lists patient-entry and test-report transactions for a date range, filtered by two prefix
''' searches, with one list row per transaction. On load, the date pickers are limited to the
''' financial-year dates and set to the latest voucher date. The OK button runs Lv1Load, which
''' queries Transaction, fills address and contact columns from each row's Voucher record, and then
''' calls TotAmt to count rows and total amounts. Double-click or Enter on a row stores its
''' VoucherID in LyEdit before calling EditModifyVoucher.
''' </summary>
Public Class frmTransactionRegister
    Private Sub frmTransactionRegister_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmTransactionRegister_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' When the form gets the keystroke, these three characters are swallowed: a quote would
        ' end the string literals that Lv1Load builds, and brackets would act as character-class
        ' delimiters in its Like patterns.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub frmTransactionRegister_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New Point(0, 0)
        ' Lv1Load builds one condition from each list's text, so both lists start with an item
        ' already chosen.
        cboSearch.SelectedIndex = 0
        cboSearch1.SelectedIndex = 4

        With Lv1.Columns
            ' The zero-width first column hides the VoucherID that the double-click and Enter
            ' handlers read back; the 16 columns match the 16 subitems each row gets.
            .Add("VoucherID", 0)
            .Add("Date", 100)
            .Add("Vch", 70, HorizontalAlignment.Center)
            .Add("Patient Name", 200)
            .Add("Group", 120)
            .Add("Test", 120)
            .Add("Result", 80)
            .Add("Units", 60)
            .Add("Ref By", 100)
            .Add("Address", 80)
            .Add("City", 80)
            .Add("Mobile", 100)
            .Add("Age", 80)
            .Add("Gender", 80)
            .Add("Category", 80)

            .Add("Amount", 100)
        End With
        With Lv1
            .Font = New Font(Lv1.Font, FontStyle.Bold)
        End With
        ' The limits are set before the values, so a latest voucher date outside the financial
        ' year fails its assignment instead of widening the range.
        datepickaa()
        maxtypedaterecord()

        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub
    ''' <summary>
    ''' Each Financial Year row overwrites the limits, so the last row read wins. MaxDate is
    ''' lifted first, so a MinDate above the current MaxDate is still applied.
    ''' </summary>
    Function datepickaa()
        ' If OpenRecordset fails, RsCom stays Nothing and the check below leaves the pickers
        ' unchanged.
        On Error Resume Next
        Dim RsCom As DAO.Recordset
        RsCom = cnDao.OpenRecordset("Select * From [FinancialYear]", , )
        If RsCom Is Nothing Then Exit Function
        Do While RsCom.EOF = False
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = RsCom("StartDate").Value
            dtpFromDate.MaxDate = RsCom("EndDate").Value
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = RsCom("StartDate").Value
            dtpToDate.MaxDate = RsCom("EndDate").Value
            RsCom.MoveNext()
        Loop
        RsCom.Close()
    End Function
    Function maxtypedaterecord()
        On Error Resume Next
        Dim rs As DAO.Recordset

        ' An aggregate query returns one row even when Voucher is empty, so the Else branch
        ' normally runs.
        rs = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]", , )
        If rs.EOF Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            ' Assigning a date outside the pickers' Min/Max raises an error that Resume Next
            ' skips, so the picker keeps its earlier value.
            dtpFromDate.Value = IIf(rs("a").Value Is NULL, 0, rs("a").Value)
            dtpToDate.Value = IIf(rs("a").Value Is NULL, 0, rs("a").Value)
        End If
        rs.Close()
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub dtpFromDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFromDate.KeyDown
        ' Enter moves from the from-date to the to-date and then to OK, so a search can be run
        ' from the keyboard.
        If e.KeyCode = Keys.Enter Then dtpToDate.Focus()
    End Sub

    Private Sub dtpToDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()

    End Sub


    Function Lv1Load()
        On Error GoTo ER
        Dim LcNo As String, rs1 As DAO.Recordset, rsr As DAO.Recordset, i As Integer
        Dim lgstr As String, lgstr1 As String

        If cboSearch.Text = "PatientName" Then
            ' Each search is a prefix match with doubled quotes; typing O'Ne gives [PatientName]
            ' Like 'O''Ne*', and an empty box gives Like '*', which matches any non-null value.
            lgstr = "[PatientName] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "Address" Then
            lgstr = "[Address] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "City" Then
            lgstr = "[City] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "ContactNo" Then
            lgstr = "[ContactNo] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "AccountName" Then
            lgstr = "[AccountName] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "VchNo" Then
            lgstr = "[VchNo] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "DoctorName" Then
            lgstr = "[DoctorName] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "TestGroupName" Then
            lgstr = "[TestGroupName] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "TestName" Then
            lgstr = "[TestName] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "Result" Then
            lgstr = "[Result] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch.Text = "Result" Then
            lgstr = "[Result] Like '" & txtSearch.Text.Replace("'", "''") & "*'"
        End If
        If cboSearch1.Text = "PatientName" Then
            lgstr1 = "[PatientName] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "Address" Then
            lgstr1 = "[Address] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "City" Then
            lgstr1 = "[City] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "ContactNo" Then
            lgstr1 = "[ContactNo] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "AccountName" Then
            lgstr1 = "[AccountName] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "VchNo" Then
            lgstr1 = "[VchNo] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "DoctorName" Then
            lgstr1 = "[DoctorName] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "TestGroupName" Then
            lgstr1 = "[TestGroupName] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "TestName" Then
            lgstr1 = "[TestName] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "Result" Then
            lgstr1 = "[Result] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "Result" Then
            lgstr1 = "[Result] Like '" & txtSearch1.Text.Replace("'", "''") & "*'"
        ElseIf cboSearch1.Text = "Category" Then
            ' Category is not a Transaction column, so it matches the voucher's OT1 field and then
            ' selects the transactions through their VoucherID.
            lgstr1 = "VoucherID In (Select VoucherID From Voucher Where[OT1] Like '" & txtSearch1.Text.Replace("'", "''") & "*')"
        End If

        ' Both search conditions must hold. Between includes both picked days because the dates
        ' are formatted without a time. Sorting by EntryDate and VchNo keeps rows of the same
        ' voucher next to each other, which the LcNo check below relies on.
        rs1 = cnDao.OpenRecordset("Select * From Transaction Where   " & lgstr & "  And  " & lgstr1 & "  And TransactionType In ('Patient Entry','Test Report') And EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# Order By EntryDate,VchNo,SubGroupName", , )
        Lv1.Items.Clear()

        Do While Not rs1.EOF
            ' The item text plus 15 added subitems gives indices 0 to 15, one for each column.
            Dim Lis As New ListViewItem(Val(Lv1.Items.Count + 1))
            For i = 1 To 15
                Lis.SubItems.Add("")
            Next
            Lv1.Items.Add(Lis)
            Lis.Font = New Font(Lis.Font, FontStyle.Regular)
            ' SubItems(0) is the item's own text, so the row number given at creation is replaced
            ' by the VoucherID.
            Lis.SubItems(0).Text = rs1("VoucherID").Value & ""
            ' A row whose VoucherID equals the previous row's leaves date, voucher number, patient
            ' and group blank, so those show only on the first row of each run.
            If rs1("VoucherID").Value = LcNo Then

            Else
                LcNo = rs1("VoucherID").Value & ""
                Lis.SubItems(1).Text = Format(rs1("EntryDate").Value, "dd-MM-yyyy") & ""
                Lis.SubItems(2).Text = rs1("VchNo").Value & ""
                Lis.SubItems(3).Text = rs1("PatientName").Value & ""
                Lis.SubItems(4).Text = rs1("SubGroupName").Value & ""
            End If
            Lis.SubItems(5).Text = rs1("TestName").Value & ""
            Lis.SubItems(6).Text = rs1("Result").Value & ""
            Lis.SubItems(7).Text = rs1("Units").Value & ""
            Lis.SubItems(8).Text = rs1("DoctorName").Value & ""

            ' One Voucher lookup runs per transaction row, so a voucher with five tests is read
            ' five times.
            rsr = cnDao.OpenRecordset("Select * From Voucher Where VoucherID =" & rs1("VoucherID").Value & "")
            If Not rsr.EOF Then
                Lis.SubItems(9).Text = rsr("Address").Value & ""
                Lis.SubItems(10).Text = rsr("City").Value & ""
                Lis.SubItems(11).Text = rsr("ContactNo").Value & ""
                Lis.SubItems(12).Text = rsr("Age").Value & ""
                Lis.SubItems(13).Text = rsr("Sex").Value & ""
                ' The bill's basic amount (the tests' charges, kept in TotalWeight) goes on the
                ' voucher's first row only, so the total counts each bill once.
                If Lis.SubItems(1).Text <> "" Then Lis.SubItems(15).Text = Format(Val(rsr("TotalWeight").Value & ""), "0.00")
            End If
            rsr.Close()
            rsr = Nothing
            rs1.MoveNext()
        Loop
        rs1.Close()
        rs1 = Nothing
        TotAmt()
        Exit Function
ER:
        ' After an error, the rows added so far stay in the list and TotAmt is not called, so the
        ' totals still show the previous load.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If rsr IsNot Nothing Then rsr.Close()
        If rs1 IsNot Nothing Then rs1.Close()

    End Function
    Function TotAmt()
        ' txtV1 gets the number of rows (transactions, not vouchers), and txtV2 gets the sum of
        ' the Amount column.
        txtV1.Text = 0
        txtV2.Text = 0
        txtV1.Text = Val(Lv1.Items.Count)
        For i As Integer = 0 To Lv1.Items.Count - 1
            ' Blank amounts count as 0 through Val; rows of 150.00, blank and 200.00 give 350.00.
            txtV2.Text = Format(CDbl(txtV2.Text) + Val(Lv1.Items(i).SubItems(15).Text), "0.00")

        Next

    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub


    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
            ' Every row carries its VoucherID, including rows after the first, so any row of a
            ' voucher selects that voucher; LyEdit is set before EditModifyVoucher is called.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
                ' Enter does the same as a double-click on the selected row.
                LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
                EditModifyVoucher()
            End If
        End If

    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
