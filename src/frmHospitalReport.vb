' Shows a searchable, date-bounded list of test-report and patient-entry vouchers, with a row
' count and cost total. On load, the date pickers are clamped to the FinancialYear range by
' datepickaa and set to the latest voucher date by maxtypedaterecord. cmdOK runs Lv1Load, which
' builds a DAO query from the two date pickers and two field/text filter pairs, fills Lv1, and
' then calls TotAmt to sum it. Double-click or Enter on a row puts that row's VoucherID into
' LyEdit and then calls EditModifyVoucher.
Imports System.Data.OleDb
Public Class frmHospitalReport
    Private Sub frmHospitalReport_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    Private Sub frmHospitalReport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Suppresses brackets and the single quote, which would otherwise reach the Like patterns
        ' and quoted literals built in Lv1Load.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub frmHospitalReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        With Me
            .Location = New Point(0, 0)
        End With
        cboSearch.SelectedIndex = 0
        ' The two combos are separate filters, and Lv1Load joins their clauses with And, so a row
        ' must pass both.
        cboSearch1.SelectedIndex = 4

        ' The zero-width first column holds VoucherID, which the double-click and Enter handlers
        ' read back from SubItems(0).
        With Lv1.Columns
            .Add("VoucherID", 0)
            .Add("Date", 100)
            .Add("Vch", 70, HorizontalAlignment.Center)
            .Add("Patient Name", 250)
            .Add("Age", 90)
            .Add("Sex", 90)
            .Add("Doctor", 150)
            .Add("Test", 250)
            .Add("Cost", 100, HorizontalAlignment.Right)
        End With
        Lv1.Font = New Font(Lv1.Font, FontStyle.Bold)
        ' datepickaa must run before maxtypedaterecord, so the latest voucher date is assigned
        ' within the already-clamped picker range.
        datepickaa()
        maxtypedaterecord()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub

    Public Function datepickaa()
        On Error Resume Next
        Dim RsA As DAO.Recordset
        RsA = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If RsA Is Nothing Then Exit Function
        Do While Not RsA.EOF
            ' MaxDate is first widened to the maximum so that setting MinDate can never exceed the
            ' current MaxDate, which would throw; when there are several rows, the last row's
            ' range wins.
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = RsA!StartDate
            dtpFromDate.MaxDate = RsA!EndDate
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = RsA!StartDate
            dtpToDate.MaxDate = RsA!EndDate
            RsA.MoveNext()
        Loop
        RsA.Close()
    End Function

    Public Function maxtypedaterecord()
        On Error Resume Next
        Dim RsDT1 As DAO.Recordset
        RsDT1 = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        ' An aggregate query returns one row even on an empty table, so an empty Voucher table
        ' reaches the Else branch with a null maximum.
        If RsDT1.EOF Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            dtpFromDate.Value = IIf(RsDT1!a Is NULL, 0, RsDT1!a)
            dtpToDate.Value = IIf(RsDT1!a Is NULL, 0, RsDT1!a)
        End If
        RsDT1.Close()

    End Function


    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub dtpFromDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub
    Private Sub dtpToDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub
    Public Function Lv1Load()
        On Error GoTo Err1
        Dim Rs As DAO.Recordset
        Dim LvItem As ListViewItem
        Dim ar As Integer
        Dim strSearch As String = ""
        Dim strSearch1 As String = ""
        ' Quotes are doubled so that text containing an apostrophe stays inside the SQL literal.
        Dim strText As String = Replace(txtSearch.Text, "'", "''")
        Dim strText1 As String = Replace(txtSearch1.Text, "'", "''")
        If cboSearch.Text = "PatientName" Then
            ' A trailing * makes each filter a prefix match; empty text gives Like '*', which
            ' keeps every row whose field is not null.
            strSearch = "PatientName Like '" & strText & "*'"
        ElseIf cboSearch.Text = "Address" Then
            strSearch = "address Like '" & strText & "*'"
        ElseIf cboSearch.Text = "City" Then
            strSearch = "City Like '" & strText & "*'"
        ElseIf cboSearch.Text = "ContactNo" Then
            strSearch = "ContactNo Like '" & strText & "*'"
        ElseIf cboSearch.Text = "VchNo" Then
            strSearch = "VchNo Like '" & strText & "*'"
        ElseIf cboSearch.Text = "AccountName" Then
            strSearch = "AccountName Like '" & strText & "*'"
        ElseIf cboSearch.Text = "DoctorName" Then
            strSearch = "DoctorName Like '" & strText & "*'"
        ElseIf cboSearch.Text = "TestGroupName" Then
            ' Test-level fields live in Transaction, so the voucher is matched when any of its
            ' lines fits the pattern.
            strSearch = "VoucherID In (Select VoucherID From Transaction Where TestGroupName Like '" & strText & "*')"
        ElseIf cboSearch.Text = "TestName" Then
            strSearch = "VoucherID In (Select VoucherID From Transaction Where TestName Like '" & strText & "*')"
        ElseIf cboSearch.Text = "Result" Then
            strSearch = "VoucherID In (Select VoucherID From Transaction Where Result Like '" & strText & "*')"
        End If

        If cboSearch1.Text = "PatientName" Then
            strSearch1 = "PatientName Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "Address" Then
            strSearch1 = "address Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "City" Then
            strSearch1 = "City Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "ContactNo" Then
            strSearch1 = "ContactNo Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "VchNo" Then
            strSearch1 = "VchNo Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "AccountName" Then
            strSearch1 = "AccountName Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "DoctorName" Then
            strSearch1 = "DoctorName Like '" & strText1 & "*'"
        ElseIf cboSearch1.Text = "TestGroupName" Then
            strSearch1 = "VoucherID In (Select VoucherID From Transaction Where TestGroupName Like '" & strText1 & "*')"
        ElseIf cboSearch1.Text = "TestName" Then
            strSearch1 = "VoucherID In (Select VoucherID From Transaction Where TestName Like '" & strText1 & "*')"
        ElseIf cboSearch1.Text = "Result" Then
            strSearch1 = "VoucherID In (Select VoucherID From Transaction Where Result Like '" & strText1 & "*')"
        End If

        ' The dates are written as #yyyy-MM-dd# literals, and Between includes both ends, so
        ' 2024-04-01 to 2024-04-01 returns that one day.
        Rs = cnDao.OpenRecordset("Select * From Transaction1 Where TransactionType In ('Test Report','Patient Entry')  And EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & strSearch & " And " & strSearch1 & " Order By EntryDate,VchNo")
        Lv1.Items.Clear()
        Do While Not Rs.EOF
            ' The serial passed to the constructor becomes SubItems(0), which is then overwritten
            ' with VoucherID.
            Dim Srl As String = Lv1.Items.Count + 1
            LvItem = New ListViewItem(Srl)
            For ar = 1 To 11
                LvItem.SubItems.Add("")
            Next
            Lv1.Items.Add(LvItem)
            ' Rows use regular weight while the header font set on load stays bold.
            LvItem.Font = New Font(LvItem.Font, FontStyle.Regular)
            LvItem.SubItems(0).Text = Rs!VoucherID & ""
            LvItem.SubItems(1).Text = Format(Rs!EntryDate, "dd-MM-yyyy") & ""
            LvItem.SubItems(2).Text = Rs!VchNo & ""
            LvItem.SubItems(3).Text = Rs!PatientName & ""
            LvItem.SubItems(4).Text = Rs!Age & ""
            LvItem.SubItems(5).Text = Rs!Sex & ""
            LvItem.SubItems(6).Text = Rs!DoctorName & ""
            LvItem.SubItems(7).Text = Rs!SubGroupName & ""
            ' A null Cost shows as 0.00, so TotAmt's Val always gets a number.
            LvItem.SubItems(8).Text = Format(IIf(Rs!Cost Is NULL, 0, Rs!Cost), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        Rs = Nothing
        TotAmt()
        Exit Function
' On any error the message is shown and an open recordset is closed; the list keeps whatever rows
' were added before the failure.
Err1:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If Rs IsNot Nothing Then Rs.Close()
    End Function

    Public Function TotAmt()
        ' txtV1 gets the row count, and txtV2 accumulates column 8; for example, costs 150.00 and
        ' 200.50 give txtV2 = 350.50.
        txtV1.Text = 0
        txtV2.Text = 0
        txtV1.Text = Val(Lv1.Items.Count)
        For cnt = 0 To Lv1.Items.Count - 1
            ' Each pass reparses the running text with CDbl and adds the row value, keeping two
            ' decimals.
            txtV2.Text = Format(CDbl(txtV2.Text) + Val(Lv1.Items(cnt).SubItems(8).Text), "0.00")
        Next
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' The VoucherID from the hidden column is handed over through LyEdit before
            ' EditModifyVoucher is called.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unlike the double-click path, this also checks that a row is selected before reading
            ' SelectedItems(0).
            If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
                LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
                EditModifyVoucher()
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
