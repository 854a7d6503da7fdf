''' <summary>
''' Lists sample-entry transactions between two dates in a list view, narrowed by two prefix
''' searches on chosen columns, with a row count and money totals. On load the columns are built,
''' the date pickers are limited to the FinancialYear range, and both pickers are set to the latest
''' voucher entry date. The OK button runs Lv1Load, which queries the Transaction table, fills Lv1,
''' then calls TotAmt to sum the displayed values. Double-clicking a row or pressing Enter on it
''' puts that row's VoucherID into LyEdit and calls EditModifyVoucher.
''' </summary>
Public Class frmSampleRegister
    Private Sub frmSampleRegister_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmSampleRegister_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Marks [, ] and ' as handled so they are dropped from typed input, because these
        ' characters have meaning inside the quoted Like patterns that Lv1Load builds from the
        ' search boxes.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmSampleRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        cboSearch.SelectedIndex = 0
        cboSearch1.SelectedIndex = 4
        With Lv1.Columns
            ' Width 0 hides the VoucherID column while still keeping the id in SubItems(0), where
            ' the double-click and Enter handlers read it.
            .Add("VoucherID", 0)
            .Add("Date", 100)
            .Add("Vch", 70, HorizontalAlignment.Center)
            .Add("Party Name", 150)
            .Add("Company", 150)
            .Add("Patient", 150)
            .Add("Doctor", 150)
            .Add("Test", 150)
            .Add("Cost", 100, HorizontalAlignment.Right)
            .Add("Rate", 100, HorizontalAlignment.Right)
            .Add("Profit", 100, HorizontalAlignment.Right)
        End With
        Lv1.Font = New Font(Lv1.Font, FontStyle.Bold)
        ' The picker range is set before any value is assigned, because a value outside
        ' MinDate/MaxDate would be rejected by the control.
        datepickaa()
        maxtypedaterecord()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub
    Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If rs Is Nothing Then Exit Function
        Do While rs.EOF = False
            ' MaxDate is widened before MinDate is set so that the new MinDate can never exceed
            ' the old MaxDate. With several FinancialYear rows, each one overwrites the last, so
            ' the last row read sets the range.
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = Format(rs.Fields("StartDate").Value)
            dtpFromDate.MaxDate = Format(rs.Fields("EndDate").Value)
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = Format(rs.Fields("StartDate").Value)
            dtpToDate.MaxDate = Format(rs.Fields("EndDate").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Function
    Function maxtypedaterecord()
        On Error Resume Next
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        If rs.EOF = True Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            ' Both pickers open on the newest voucher entry date, so a first search shows the most
            ' recent day's entries.
            dtpFromDate.Value = IIf(rs.Fields("a").Value Is NULL, 0, rs.Fields("a").Value)
            dtpToDate.Value = IIf(rs.Fields("a").Value Is NULL, 0, rs.Fields("a").Value)
        End If
        rs.Close()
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

    Function Lv1Load()
        Dim Strsearch As String, Strsearch1 As String
        On Error GoTo L0
        If cboSearch.Text = "AccountName" Then
            ' TestCompanyName searches the PartyName field and BarcodeNo searches OT1. Single
            ' quotes are doubled to keep the literal intact, and the trailing * makes it a prefix
            ' match, so "Sm" matches "Smith".
            Strsearch = "AccountName Like '" & Replace(txtSearch.Text, "'", "''") & "*'"
        ElseIf cboSearch.Text = "PatientName" Then
            Strsearch = "PatientName Like '" & Replace(txtSearch.Text, "'", "''") & "*'"
        ElseIf cboSearch.Text = "TestCompanyName" Then
            Strsearch = "PartyName Like '" & Replace(txtSearch.Text, "'", "''") & "*'"
        ElseIf cboSearch.Text = "DoctorName" Then
            Strsearch = "DoctorName Like '" & Replace(txtSearch.Text, "'", "''") & "*'"
        ElseIf cboSearch.Text = "TestName" Then
            Strsearch = "TestName Like '" & Replace(txtSearch.Text, "'", "''") & "*'"
        ElseIf cboSearch.Text = "BarcodeNo" Then
            Strsearch = "OT1 Like '" & Replace(txtSearch.Text, "'", "''") & "*'"
        End If

        ' The second search uses the same field mapping, and Lv1Load ANDs it with the first one.
        If cboSearch1.Text = "AccountName" Then
            Strsearch1 = "AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        ElseIf cboSearch1.Text = "PatientName" Then
            Strsearch1 = "PatientName Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        ElseIf cboSearch1.Text = "TestCompanyName" Then
            Strsearch1 = "PartyName Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        ElseIf cboSearch1.Text = "DoctorName" Then
            Strsearch1 = "DoctorName Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        ElseIf cboSearch1.Text = "TestName" Then
            Strsearch1 = "TestName Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        ElseIf cboSearch1.Text = "BarcodeNo" Then
            Strsearch1 = "OT1 Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        End If

        ' Dates use #yyyy-MM-dd# literals, and Between includes both ends, so 2 to 4 of a month
        ' covers three days.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From [Transaction] Where TransactionType ='Sample Entry' And EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & Strsearch & " And " & Strsearch1 & " Order By EntryDate,VchNo,TransactionID")
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ' The row number set here as the item text is overwritten by VoucherID at SubItems(0)
            ' below.
            Dim Lno As String = Lv1.Items.Count + 1
            Dim lvi As New ListViewItem(Lno)
            ' Ten blank sub-items plus the item's own text give eleven cells, one per column, so
            ' indexes 0 to 10 exist before they are written.
            For i = 1 To 10
                lvi.SubItems.Add("")
            Next i
            Lv1.Items.Add(lvi)
            lvi.Font = New Font(lvi.Font, FontStyle.Regular)
            lvi.SubItems(0).Text = rs.Fields("VoucherID").Value & ""
            lvi.SubItems(1).Text = "" & Format(rs.Fields("EntryDate").Value, "dd-MM-yyyy") & ""
            lvi.SubItems(2).Text = "" & rs.Fields("VchNo").Value & ""
            lvi.SubItems(3).Text = "" & rs.Fields("AccountName").Value & ""
            lvi.SubItems(4).Text = "" & rs.Fields("PartyName").Value & ""
            lvi.SubItems(5).Text = "" & rs.Fields("PatientName").Value & ""
            lvi.SubItems(6).Text = "" & rs.Fields("DoctorName").Value & ""
            lvi.SubItems(7).Text = "" & rs.Fields("TestName").Value & ""
            ' The Cost column shows PurchasePrice and the Rate column shows the Cost field. A null
            ' is shown as 0 so the totals can still read it.
            lvi.SubItems(8).Text = "" & IIf(rs.Fields("PurchasePrice").Value Is NULL, 0, rs.Fields("PurchasePrice").Value) & ""
            lvi.SubItems(9).Text = "" & IIf(rs.Fields("Cost").Value Is NULL, 0, rs.Fields("Cost").Value) & ""
            lvi.SubItems(10).Text = "" & IIf(rs.Fields("Profit").Value Is NULL, 0, rs.Fields("Profit").Value) & ""

            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
        ' Totals are recomputed only after a complete fill. On the error path they are skipped.
        TotAmt()
        Exit Function
L0:
        ' Any rows added before the error stay in the list.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If rs IsNot Nothing Then rs.Close()
    End Function

    Function TotAmt()
        ' TotAmt sums the visible cell text rather than re-querying. Val turns blank or
        ' non-numeric text into 0. For example, Profit cells of 10.5 and 4 give "14.50", and
        ' txtTotal2 shows the row count.
        txtTotal2.Text = 0
        txtTotal3.Text = 0
        txtTotal4.Text = 0
        txtTotal5.Text = 0
        txtTotal2.Text = Val(Lv1.Items.Count)
        For i = 0 To Lv1.Items.Count - 1
            ' The running total is stored as text, and VB converts it back to a number for the
            ' addition.
            txtTotal3.Text = Format(txtTotal3.Text + Val(Lv1.Items(i).SubItems(8).Text), "0.00")
            txtTotal4.Text = Format(txtTotal4.Text + Val(Lv1.Items(i).SubItems(9).Text), "0.00")
            txtTotal5.Text = Format(txtTotal5.Text + Val(Lv1.Items(i).SubItems(10).Text), "0.00")
        Next
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
            ' LyEdit is set from the hidden VoucherID cell before EditModifyVoucher runs.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(Lv1.Items.Count) > 0 AndAlso Lv1.SelectedItems.Count > 0 Then
                ' Enter on a selected row follows the same path as a double-click.
                LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
                EditModifyVoucher()
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
