''' <summary>
''' Lists CBC entries from the CBCVoucher table for a chosen date range in a ListView, with totals.
''' On load, the form builds the columns, bounds both date pickers by the FinancialYear rows, and
''' sets them to the latest entry date. OK runs Lv1Load, which can narrow rows by two search pairs
''' and then calls TotAmt to sum the amount columns from the list text. Double-click or Enter on a
''' row puts the row's hidden VoucherID in LyEdit and calls modVoucherUpdate.LvEditCBCEntry. Escape
''' closes the form, and the form's KeyPress handler drops square brackets and single quotes.
''' </summary>
Public Class frmCBCRegister
    Private Sub frmCBCRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    Private Sub frmCBCRegister_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Search text is placed between single quotes inside Like clauses in Lv1Load, where a
        ' quote would end the literal and brackets form Jet pattern sets, so these keys are
        ' swallowed wherever the form sees them.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmCBCRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New Point(0, 0)
        ' Lv1Load matches on the selected text of each combo, not on its index, so these defaults
        ' only choose the starting search fields.
        cboSearch.SelectedIndex = 0
        cboSearch1.SelectedIndex = 4
        With Lv1.Columns
            ' The zero-width VoucherID column keeps the key hidden but readable as SubItems(0) for
            ' the edit handlers; the column order matches SubItems indices 0 to 10 filled in
            ' Lv1Load.
            .Add("VoucherID", 0)
            .Add("Date", 100)
            .Add("No.", 100, HorizontalAlignment.Center)
            .Add("Patient Name", 200)
            .Add("Mobile", 100)
            .Add("Age", 80)
            .Add("Gender", 100)
            .Add("Doctor", 100)
            .Add("Basic Amt", 100, HorizontalAlignment.Right)
            .Add("Receipt Amt", 100, HorizontalAlignment.Right)
            .Add("Balance Amt", 100, HorizontalAlignment.Right)
        End With
        ' The bounds must be set before the values, because a DateTimePicker rejects a Value
        ' outside MinDate to MaxDate.
        datepickaa()
        maxtypedaterecord()
        Call SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub

    Public Function datepickaa()
        On Error Resume Next

        Dim ds4 As DAO.Recordset
        ds4 = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If ds4 Is Nothing Then Exit Function

        ' Each row overwrites the bounds, so the last FinancialYear row read decides them.
        Do While ds4.EOF = False

            ' MaxDate is widened first so that a new MinDate later than the old MaxDate is
            ' accepted; MinDate above MaxDate throws.
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = ds4.Fields("StartDate").Value
            dtpFromDate.MaxDate = ds4.Fields("EndDate").Value

            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = ds4.Fields("StartDate").Value
            dtpToDate.MaxDate = ds4.Fields("EndDate").Value
            ds4.MoveNext()
        Loop
        ds4.Close()
    End Function
    Public Function maxtypedaterecord()
        On Error Resume Next
        Dim ds1 As DAO.Recordset

        ' An aggregate query returns one row even on an empty table, so an empty table reaches the
        ' Else branch with a Null maximum rather than EOF.
        ds1 = cnDao.OpenRecordset("Select Max(EntryDate)as a From [CBCVoucher]")
        If ds1.EOF = True Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            dtpFromDate.Value = (IIf(ds1.Fields("a").Value Is NULL, 0, ds1.Fields("a").Value))
            dtpToDate.Value = (IIf(ds1.Fields("a").Value Is NULL, 0, ds1.Fields("a").Value))
        End If
        ds1.Close()
    End Function
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        ' Enter moves From date, then To date, then OK, giving a keyboard path to running the
        ' search.
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub
    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    Public Function Lv1Load()
        On Error GoTo ErrLoadFetch
        Dim ds As DAO.Recordset
        Dim stritem As String
        Dim VouchSelect As String
        Dim Vch As String
        Dim sitem As Integer
        Dim lvitem As ListViewItem

        ' Each combo text names a column: BarcodeNo searches OT1 and TestCompanyName searches
        ' PartyName. Jet's * makes this a prefix match, so "Ra" finds "Ravi", and an empty box
        ' gives Like '*', which matches every non-Null value.
        If cboSearch.Text = "AccountName" Then
            VouchSelect = "AccountName Like '" & txtSearch.Text & "*'"
        ElseIf cboSearch.Text = "PatientName" Then
            VouchSelect = "PatientName Like '" & txtSearch.Text & "*'"
        ElseIf cboSearch.Text = "TestCompanyName" Then
            VouchSelect = "PartyName Like '" & txtSearch.Text & "*'"
        ElseIf cboSearch.Text = "DoctorName" Then
            VouchSelect = "DoctorName Like '" & txtSearch.Text & "*'"
        ElseIf cboSearch.Text = "TestName" Then
            VouchSelect = "TestName Like '" & txtSearch.Text & "*'"
        ElseIf cboSearch.Text = "BarcodeNo" Then
            VouchSelect = "OT1 Like '" & txtSearch.Text & "*'"

        End If
        If cboSearch1.Text = "AccountName" Then
            Vch = "AccountName Like '" & txtSearch1.Text & "*'"
        ElseIf cboSearch1.Text = "PatientName" Then
            Vch = "PatientName Like '" & txtSearch1.Text & "*'"
        ElseIf cboSearch1.Text = "TestCompanyName" Then
            Vch = "PartyName Like '" & txtSearch1.Text & "*'"
        ElseIf cboSearch1.Text = "DoctorName" Then
            Vch = "DoctorName Like '" & txtSearch1.Text & "*'"
        ElseIf cboSearch1.Text = "TestName" Then
            Vch = "TestName Like '" & txtSearch1.Text & "*'"
        ElseIf cboSearch1.Text = "BarcodeNo" Then
            Vch = "OT1 Like '" & txtSearch1.Text & "*'"

        End If
        ' CBCVoucher holds the patient and doctor names only, so a search on another field keeps
        ' every entry of the dates.
        If cboSearch.Text <> "PatientName" And cboSearch.Text <> "DoctorName" Then VouchSelect = "1=1"
        ' The two filters are joined with And, so when both apply they narrow together.
        If cboSearch1.Text <> "PatientName" And cboSearch1.Text <> "DoctorName" Then Vch = "1=1"
        ' Jet reads dates inside # delimiters, and the yyyy-MM-dd form has no month name or
        ' locale separator, so it reads the same whatever the locale. Between includes both end dates.
        ds = cnDao.OpenRecordset("Select * From [CBCVoucher] Where TransactionType ='CBC Entry' And EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & VouchSelect & " And " & Vch & " Order By EntryDate,VchNo")
        Lv1.Items.Clear()
        Do While ds.EOF = False
            ' The running row number only seeds the item, because SubItems(0) is replaced by the
            ' VoucherID below.
            stritem = Lv1.Items.Count + 1
            lvitem = New ListViewItem(stritem)
            ' Ten blank subitems plus the item text make eleven cells, so indices 1 to 10 exist
            ' before they are assigned.
            For sitem = 1 To 10
                lvitem.SubItems.Add("")
            Next sitem
            Lv1.Items.Add(lvitem)
            lvitem.Font = New Font(lvitem.Font, FontStyle.Regular)

            ' Appending an empty string turns a Null field into empty text instead of an error.
            lvitem.SubItems(0).Text = ds.Fields("VoucherID").Value & ""
            lvitem.SubItems(1).Text = Format(ds.Fields("EntryDate").Value, "dd-MM-yyyy") & ""
            lvitem.SubItems(2).Text = ds.Fields("VchNo").Value & ""
            lvitem.SubItems(3).Text = ds.Fields("PatientName").Value & ""
            lvitem.SubItems(4).Text = ds.Fields("MobileNo").Value & ""
            lvitem.SubItems(5).Text = ds.Fields("Age").Value & ""
            lvitem.SubItems(6).Text = ds.Fields("Gender").Value & ""
            lvitem.SubItems(7).Text = ds.Fields("DoctorName").Value & ""
            ' Null amounts show as 0, so TotAmt always finds a number to add.
            lvitem.SubItems(8).Text = (IIf(ds.Fields("TotalAmount").Value Is NULL, 0, ds.Fields("TotalAmount").Value))
            lvitem.SubItems(9).Text = (IIf(ds.Fields("ReceiptAmt").Value Is NULL, 0, ds.Fields("ReceiptAmt").Value))
            lvitem.SubItems(10).Text = (IIf(ds.Fields("BalanceAmt").Value Is NULL, 0, ds.Fields("BalanceAmt").Value))

            ds.MoveNext()
        Loop
        ds.Close()
        ds = Nothing
        ' TotAmt reads the finished list, so it must run after the loop.
        TotAmt()
        Exit Function
ErrLoadFetch:
        ' The list may be left partly filled here, and the totals are not recomputed on this path.
        If Not ds Is Nothing Then ds.Close()
        MsgBox("Error " & Err.Number & vbCr & _
               Err.Description)
    End Function
    Public Function TotAmt()
        ' txtTotal2 gets the row count, and txtTotal3 to 5 keep running sums of columns 8 to 10,
        ' reformatted to two decimals on each pass; amounts 150 and 200.5 give "150.00", then
        ' "350.50".
        txtTotal2.Text = 0
        txtTotal3.Text = 0
        txtTotal4.Text = 0
        txtTotal5.Text = 0
        txtTotal2.Text = Val(Lv1.Items.Count)
        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            txtTotal3.Text = Format(CDbl(txtTotal3.Text) + Val(Lv1.Items(I).SubItems(8).Text), "0.00")
            txtTotal4.Text = Format(CDbl(txtTotal4.Text) + Val(Lv1.Items(I).SubItems(9).Text), "0.00")
            txtTotal5.Text = Format(CDbl(txtTotal5.Text) + Val(Lv1.Items(I).SubItems(10).Text), "0.00")
        Next I
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' The ID comes from the hidden first column, so the edit works on the voucher key and
            ' not on the row's position.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            Call modVoucherUpdate.LvEditCBCEntry()
        End If
    End Sub
    Private Sub Lv1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unlike double-click, the Enter path also checks that a row is selected before
            ' reading SelectedItems(0).
            If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
                LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
                Call modVoucherUpdate.LvEditCBCEntry()
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
