''' <summary>
''' Lists test-report and patient-entry vouchers with a nonzero total in a date range, filtered by
''' two prefix searches, and shows their count and summed balance. On load the grid columns are
''' built, the date pickers are limited by the FinancialYear table and both are set to the latest
''' voucher date. Pressing OK runs Lv1Load, which rebuilds the list from the Voucher table and calls
''' TotAmt for the totals. The hidden first column holds VoucherID, which double-click or Enter
''' copies into LyEdit before calling EditModifyVoucher. Enter moves focus from the from-date to the
''' to-date to OK, and Escape closes the form.
''' </summary>
Public Class frmBalanceList
    Private Sub frmBalanceList_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = (Keys.Escape)) Then
            Me.Close()
        End If
    End Sub
    Private Sub frmBalanceList_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Swallows square brackets and the apostrophe, which delimit names and strings in the Jet
        ' SQL that Lv1Load builds from typed text; every other key passes through.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then : e.Handled = True : Else : e.Handled = False
        End If
    End Sub

    Private Sub frmBalanceList_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        ' These starting indexes pick the default field for each search box; Lv1Load compares the
        ' combo text against exact field names, so the items must keep those spellings.
        cboSearch.SelectedIndex = 0
        cboSearch1.SelectedIndex = 4
        With Lv1.Columns
            ' Width 0 hides the VoucherID column, but it still holds the key read back on
            ' double-click or Enter.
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
        Call datepickaa()
        Call maxtypedaterecord()
        Call SetAlternateColor(Me.Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub

    ''' <summary>
    ''' Narrows both date pickers to a range read from FinancialYear; each row overwrites the range,
    ''' so with several rows the last one read wins. Errors are skipped silently under On Error
    ''' Resume Next.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rsYear As DAO.Recordset
        rsYear = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If rsYear Is Nothing Then Exit Function
        Do While Not rsYear.EOF = True
            ' MaxDate is widened first so that setting MinDate cannot land above an old MaxDate
            ' and throw; the real end date is applied after.
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = rsYear.Fields("StartDate").Value
            dtpFromDate.MaxDate = rsYear.Fields("EndDate").Value
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = rsYear.Fields("StartDate").Value
            dtpToDate.MaxDate = rsYear.Fields("EndDate").Value
            rsYear.MoveNext()
        Loop
        rsYear.Close()
    End Function

    ''' <summary>
    ''' Puts both pickers on the newest voucher EntryDate so the first search shows the latest day.
    ''' It must run after datepickaa, since a value outside the picker range throws and is then
    ''' skipped by Resume Next.
    ''' </summary>
    Function maxtypedaterecord()
        On Error Resume Next
        Dim rsMaxDate As DAO.Recordset
        rsMaxDate = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        If rsMaxDate.EOF Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            dtpFromDate.Value = IIf(rsMaxDate.Fields("a").Value Is NULL, 0, rsMaxDate.Fields("a").Value)
            dtpToDate.Value = IIf(rsMaxDate.Fields("a").Value Is NULL, 0, rsMaxDate.Fields("a").Value)
        End If
        rsMaxDate.Close()
    End Function

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub dtpFromDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then dtpToDate.Focus()
    End Sub
    Private Sub dtpToDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from Voucher rows in the date range that match both searches, then
    ''' refreshes the totals; any error shows its number and description in a message box.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo err
        ''############ Seach Option ###############
        Dim srch, srch1 As String
        ' Apostrophes are doubled, so O'Neil becomes O''Neil inside the quoted literal. With empty
        ' search text the condition becomes Like '*', which matches any non-null value in that
        ' field.
        Dim srchText As String = Replace(txtSearch.Text, "'", "''")
        Dim srchText1 As String = Replace(txtSearch1.Text, "'", "''")
        If cboSearch.Text = "PatientName" Then
            srch = "PatientName Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "Address" Then
            srch = "address Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "City" Then
            srch = "City Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "ContactNo" Then
            srch = "ContactNo Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "VchNo" Then
            srch = "VchNo Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "AccountName" Then
            srch = "AccountName Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "DoctorName" Then
            srch = "DoctorName Like '" & srchText & "*'"
        ElseIf cboSearch.Text = "TestGroupName" Then
            ' Test-level fields live in Transaction, so a voucher is kept when any of its
            ' transaction rows matches.
            srch = "VoucherID In (Select VoucherID From Transaction Where TestGroupName Like '" & srchText & "*')"
        ElseIf cboSearch.Text = "TestName" Then
            srch = "VoucherID In (Select VoucherID From Transaction Where TestName Like '" & srchText & "*')"
        ElseIf cboSearch.Text = "Result" Then
            srch = "VoucherID In (Select VoucherID From Transaction Where Result Like '" & srchText & "*')"
        End If
        ''############ Search1 Option ###############
        If cboSearch1.Text = "PatientName" Then
            srch1 = "PatientName Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "Address" Then
            srch1 = "address Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "City" Then
            srch1 = "City Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "ContactNo" Then
            srch1 = "ContactNo Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "VchNo" Then
            srch1 = "VchNo Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "AccountName" Then
            srch1 = "AccountName Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "DoctorName" Then
            srch1 = "DoctorName Like '" & srchText1 & "*'"
        ElseIf cboSearch1.Text = "TestGroupName" Then
            srch1 = "VoucherID In (Select VoucherID From Transaction Where TestGroupName Like '" & srchText1 & "*')"
        ElseIf cboSearch1.Text = "TestName" Then
            srch1 = "VoucherID In (Select VoucherID From Transaction Where TestName Like '" & srchText1 & "*')"
        ElseIf cboSearch1.Text = "Result" Then
            srch1 = "VoucherID In (Select VoucherID From Transaction Where Result Like '" & srchText1 & "*')"
        End If

        Dim rsVr As DAO.Recordset
        ' Both search conditions are always ANDed in, and zero-cost vouchers are left out. The
        ' dates go into Jet # literals as yyyy-MM-dd, which has no month name or locale order, so
        ' the day and month cannot be swapped.
        rsVr = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Test Report','Patient Entry')  And EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & srch & " And " & srch1 & " And TotalAmount <>0 Order By EntryDate,VchNo")
        Lv1.Items.Clear()
        Do While Not rsVr.EOF = True
            Dim Itmx As String
            ' The running row number becomes the item text, but subitem 0 is overwritten with
            ' VoucherID below.
            Itmx = Lv1.Items.Count + 1
            Dim itmV As New ListViewItem(Itmx)
            ' The item text plus eleven blanks gives subitems 0 to 11, enough for the indexes up
            ' to 10 filled below.
            For i = 1 To 11
                itmV.SubItems.Add("")
            Next
            Lv1.Items.Add(itmV)
            itmV.Font = New Font(itmV.Font, FontStyle.Regular)

            itmV.SubItems(0).Text = rsVr.Fields("VoucherID").Value & ""
            ' Shown as dd-MM-yyyy, while the query itself uses yyyy-MM-dd.
            itmV.SubItems(1).Text = Format(rsVr.Fields("EntryDate").Value, "dd-MM-yyyy") & ""
            itmV.SubItems(2).Text = rsVr.Fields("VchNo").Value & ""
            itmV.SubItems(3).Text = rsVr.Fields("PatientName").Value & ""
            itmV.SubItems(4).Text = rsVr.Fields("Age").Value & ""
            itmV.SubItems(5).Text = rsVr.Fields("Sex").Value & ""
            itmV.SubItems(6).Text = rsVr.Fields("DoctorName").Value & ""

            ' Cost, Discount, Rec. Amt. and Balance come from TotalAmount, NetWeight, Tounch plus
            ' ReceivedWeight, and NetAmount in that order.
            itmV.SubItems(7).Text = IIf(rsVr.Fields("TotalAmount").Value Is NULL, 0, rsVr.Fields("TotalAmount").Value)
            itmV.SubItems(8).Text = IIf(rsVr.Fields("NetWeight").Value Is NULL, 0, rsVr.Fields("NetWeight").Value)
            ' With numeric values the two fields are added arithmetically, so 100 and 50 give 150.
            itmV.SubItems(9).Text = IIf(rsVr.Fields("Tounch").Value Is NULL, 0, rsVr.Fields("Tounch").Value) + IIf(rsVr.Fields("ReceivedWeight").Value Is NULL, 0, rsVr.Fields("ReceivedWeight").Value)
            itmV.SubItems(10).Text = IIf(rsVr.Fields("NetAmount").Value Is NULL, 0, rsVr.Fields("NetAmount").Value)
            rsVr.MoveNext()
        Loop
        rsVr.Close()
        rsVr = Nothing
        Call TotAmt()
        Exit Function
err:
        MsgBox("Error " & Err.Number & vbCr & Err.Description)
        If rsVr IsNot Nothing Then rsVr.Close()
    End Function

    ''' <summary>
    ''' Writes the row count to txtV1 and the sum of the Balance column to txtV2; for example,
    ''' balances 150 and 75.5 give 2 and 225.50. The running total is reparsed from txtV2 on each
    ''' pass, so that box must stay numeric.
    ''' </summary>
    Function TotAmt()
        txtV1.Text = 0
        txtV2.Text = 0
        txtV1.Text = Val(Lv1.Items.Count)
        For i = 0 To Lv1.Items.Count - 1
            txtV2.Text = Format(CDbl(txtV2.Text) + Val(Lv1.Items(i).SubItems(10).Text), "0.00")
        Next
    End Function

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Column 0 holds VoucherID, and LyEdit carries it to EditModifyVoucher.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            Call EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Acts only when a row is selected, then reads the voucher key the same way as the
            ' double-click handler.
            If Val(Lv1.SelectedItems.Count) > 0 Then
                LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
                Call EditModifyVoucher()
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Lv1.SelectedIndexChanged
    End Sub

End Class
