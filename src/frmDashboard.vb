''' <summary>
''' Shows a daily dashboard of vouchers: on load it builds two grids, fixes the date picker's range
''' and date from the database, then fills both grids and four summary labels for the chosen date.
''' Grid1 lists 'Patient Entry' vouchers with amounts and Edit and Make buttons; Grid2 lists 'Test
''' Report' vouchers with Edit, Copy, Print and Whatsapp buttons. Every query reads dtpDate.Value,
''' so datepickaa must run before maxdaterecord, and both before Lv1load. The OK button reloads for
''' the picked date. Clicking a Grid1 button stores that row's VoucherID in LyEdit before calling
''' the matching routine.
''' </summary>
Public Class frmDashboard

    Private Sub frmDashboard_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' The form only sees keys typed into its child controls when KeyPreview is True; setting
        ' Handled to True keeps these three characters from reaching the control.
        Select Case e.KeyChar
            Case "[", "]", "'"
                e.Handled = True
            Case Else
                e.Handled = False
        End Select
    End Sub

    Private Sub frmDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Places the form at the top-left corner of the screen.
        Me.Location = New Point(0, 0)
        With Grid1
            ' Setting ColumnCount creates plain text columns at indexes 0 to 9, so the button
            ' columns added below land at indexes 10 and 11.
            .ColumnCount = 10

            .Columns(0).HeaderText = "VoucherID"
            ' The hidden column carries the VoucherID that the click handler reads back from
            ' Cells(0).
            .Columns(0).Visible = False


            .Columns(1).HeaderText = "Lab No." 'VchNo
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 100

            .Columns(2).HeaderText = "Patient Name" 'PatientName
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 230

            '3
            .Columns(3).HeaderText = "Age" ' Age
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 70

            '4
            .Columns(4).HeaderText = "Gender" ' Sex
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).Width = 70

            '5
            .Columns(5).HeaderText = "Doctor" 'DoctorName
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).Width = 120

            '6
            .Columns(6).HeaderText = "Mobile" 'ContactNo
            .Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).Width = 80

            '7
            .Columns(7).HeaderText = "Cost" 'TotalWeight
            .Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).Width = 100

            '8
            .Columns(8).HeaderText = "Rect Amt" ' Tounch
            .Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).Width = 100

            '9
            .Columns(9).HeaderText = "Balance" 'NetAmount
            .Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).Width = 100

        End With


        ' Adding One Button Column in a DataGridView
        Dim BtnColumn2A As New DataGridViewButtonColumn
        ' As the eleventh column this Edit button has index 10, the value Grid1_CellContentClick
        ' tests for.
        Grid1.Columns.Add(BtnColumn2A)
        BtnColumn2A.Width = 60
        BtnColumn2A.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        BtnColumn2A.HeaderText = "Edit"
        BtnColumn2A.Name = "btn"
        BtnColumn2A.Text = "Edit"
        BtnColumn2A.UseColumnTextForButtonValue = True


        ' Adding One Button Column in a DataGridView
        Dim BtnColumn2 As New DataGridViewButtonColumn
        ' The Make button gets index 11. The click handler finds buttons by index, so both can
        ' share the name "btn".
        Grid1.Columns.Add(BtnColumn2)
        BtnColumn2.Width = 60
        BtnColumn2.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        BtnColumn2.HeaderText = "Make"
        BtnColumn2.Name = "btn"
        BtnColumn2.Text = "Make"
        BtnColumn2.UseColumnTextForButtonValue = True


        With Grid2
            ' Grid2 has seven text columns, so its Edit, Copy, Print and Whatsapp buttons take
            ' indexes 7 to 10.
            .ColumnCount = 7

            .Columns(0).HeaderText = "VoucherID"
            .Columns(0).Visible = False


            .Columns(1).HeaderText = "Lab No." 'VchNo
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 100

            .Columns(2).HeaderText = "Patient Name" 'PatientName
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 230

            '3
            .Columns(3).HeaderText = "Age" ' Age
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 70

            '4
            .Columns(4).HeaderText = "Gender" ' Sex
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).Width = 70

            '5
            .Columns(5).HeaderText = "Doctor" 'DoctorName
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).Width = 120

            '6
            .Columns(6).HeaderText = "Mobile" 'ContactNo
            .Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).Width = 80


        End With

        ' Adding One Button Column in a DataGridView
        Dim BtnColumn3 As New DataGridViewButtonColumn

        Grid2.Columns.Add(BtnColumn3)
        BtnColumn3.Width = 60
        BtnColumn3.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        BtnColumn3.HeaderText = "Edit"
        BtnColumn3.Name = "btn"
        BtnColumn3.Text = "Edit"
        BtnColumn3.UseColumnTextForButtonValue = True

        ' Adding One Button Column in a DataGridView
        Dim BtnColumn33 As New DataGridViewButtonColumn
        Grid2.Columns.Add(BtnColumn33)
        BtnColumn33.Width = 60
        BtnColumn33.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        BtnColumn33.HeaderText = "Copy"
        BtnColumn33.Name = "btn"
        BtnColumn33.Text = "Copy"
        BtnColumn33.UseColumnTextForButtonValue = True

        ' Adding One Button Column in a DataGridView
        Dim BtnColumn4 As New DataGridViewButtonColumn

        Grid2.Columns.Add(BtnColumn4)
        BtnColumn4.Width = 60
        BtnColumn4.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        BtnColumn4.HeaderText = "Print"
        BtnColumn4.Name = "btn"
        BtnColumn4.Text = "Print"
        BtnColumn4.UseColumnTextForButtonValue = True

        ' Adding One Button Column in a DataGridView
        Dim BtnColumn5 As New DataGridViewButtonColumn
        Grid2.Columns.Add(BtnColumn5)
        BtnColumn5.Width = 80
        BtnColumn5.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        BtnColumn5.HeaderText = "Whatsapp"
        BtnColumn5.Name = "btn"
        BtnColumn5.Text = "Whatsapp"
        BtnColumn5.UseColumnTextForButtonValue = True

        ' The order matters: the picker's range is set first, then its date, then the grids are
        ' loaded for that date.
        datepickaa()
        maxdaterecord()
        Lv1load()


    End Sub

    Function datepickaa()
        ' Any failing step is skipped and the next one runs. If OpenRecordset fails, Rs2 stays
        ' Nothing and the function leaves early.
        On Error Resume Next
        Dim Rs2 As DAO.Recordset
        Rs2 = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If Rs2 Is Nothing Then Exit Function
        Do While Not Rs2.EOF
            ' MinDate may not exceed MaxDate, so MaxDate is widened first. For example, if the
            ' range is 2020 to 2021 and a row starts in 2023, setting MinDate straight away would
            ' raise an error. Each row overwrites the range, so the last row read wins.
            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = Rs2.Fields("StartDate").Value
            dtpDate.MaxDate = Rs2.Fields("EndDate").Value
            Rs2.MoveNext()
        Loop
        Rs2.Close()
    End Function

    Function maxdaterecord()
        ' An error here is passed over, for example a latest date outside the range set by
        ' datepickaa. The picker then keeps the date it already had.
        On Error Resume Next
        Dim Dt As DBNull = DBNull.Value
        Dim rs As DAO.Recordset
        ' An aggregate with no GROUP BY returns a single row even on an empty table, with a Null
        ' value there. The EOF branch is a fallback, and a Null maximum is replaced by 0.
        rs = cnDao.OpenRecordset("Select Max(EntryDate) From [Voucher]")
        If rs.EOF Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(rs.Fields(0).Value Is Dt, 0, rs.Fields(0).Value)
        End If
        rs.Close()
    End Function

    Function Lv1load()
        Dim Rs1 As DAO.Recordset ' Vouch
        ' The date is written as a #yyyy-MM-dd# literal, so the match does not depend on the
        ' regional date format. Rows are listed in VchNo order.
        Rs1 = cnDao.OpenRecordset("Select * From Voucher Where EntryDate = #" & Format(dtpDate.Value, "yyyy-MM-dd") & "#" & " And TransactionType = 'Patient Entry' " & " Order By VchNo")
        Dim i As String
        ' Clearing the rows first means a reload from cmdOK replaces the previous day's rows
        ' instead of adding to them.
        Grid1.Rows.Clear()
        Do While Not Rs1.EOF
            ' Rows.Add with one value fills Cells(0) with the VoucherID and returns the new row's
            ' index, which the following lines use to fill the other cells.
            i = Grid1.Rows.Add(Rs1.Fields("VoucherID").Value)
            Grid1.Rows(i).Cells(1).Value = Rs1.Fields("VchNo").Value
            Grid1.Rows(i).Cells(2).Value = Rs1.Fields("PatientName").Value
            Grid1.Rows(i).Cells(3).Value = Rs1.Fields("Age").Value
            Grid1.Rows(i).Cells(4).Value = Rs1.Fields("Sex").Value
            Grid1.Rows(i).Cells(5).Value = Rs1.Fields("DoctorName").Value
            Grid1.Rows(i).Cells(6).Value = Rs1.Fields("ContactNo").Value
            ' Values matching NULL become 0, then Val and Format give two decimals. For example,
            ' 1250.5 shows as 1250.50 and a missing amount as 0.00.
            Grid1.Rows(i).Cells(7).Value = Format(Val(IIf(Rs1.Fields("TotalWeight").Value Is NULL, 0, Rs1.Fields("TotalWeight").Value)), "0.00")
            Grid1.Rows(i).Cells(8).Value = Format(Val(IIf(Rs1.Fields("Tounch").Value Is NULL, 0, Rs1.Fields("Tounch").Value)), "0.00")
            Grid1.Rows(i).Cells(9).Value = Format(Val(IIf(Rs1.Fields("NetAmount").Value Is NULL, 0, Rs1.Fields("NetAmount").Value)), "0.00")
            Rs1.MoveNext()
        Loop
        Rs1.Close()


        Dim Rs2 As DAO.Recordset
        Rs2 = cnDao.OpenRecordset("Select * From Voucher Where EntryDate = #" & Format(dtpDate.Value, "yyyy-MM-dd") & "#" & " And TransactionType = 'Test Report' " & " Order By VchNo")
        ' Grid2 follows the same pattern for 'Test Report' vouchers but shows no amount columns.
        Grid2.Rows.Clear()
        Do While Not Rs2.EOF
            i = Grid2.Rows.Add(Rs2.Fields("VoucherID").Value)
            Grid2.Rows(i).Cells(1).Value = Rs2.Fields("VchNo").Value
            Grid2.Rows(i).Cells(2).Value = Rs2.Fields("PatientName").Value
            Grid2.Rows(i).Cells(3).Value = Rs2.Fields("Age").Value
            Grid2.Rows(i).Cells(4).Value = Rs2.Fields("Sex").Value
            Grid2.Rows(i).Cells(5).Value = Rs2.Fields("DoctorName").Value
            Grid2.Rows(i).Cells(6).Value = Rs2.Fields("ContactNo").Value
            Rs2.MoveNext()
        Loop
        Rs2.Close()

        Dim Rs77 As DAO.Recordset
        ' The total covers both transaction types, so it equals the pending count plus the
        ' complete count. For example, 3 patient entries and 5 test reports give 8.
        Rs77 = cnDao.OpenRecordset("Select Count(VoucherID)as a From Voucher Where EntryDate = #" & Format(dtpDate.Value, "yyyy-MM-dd") & "#" & " And TransactionType In ('Patient Entry','Test Report')")
        If Not Rs77.EOF Then lblTotalReports.Text = IIf(Rs77.Fields("a").Value Is NULL, 0, Rs77.Fields("a").Value)
        Rs77.Close()

        Dim Rs88 As DAO.Recordset
        ' Vouchers still of type 'Patient Entry' are counted as pending.
        Rs88 = cnDao.OpenRecordset("Select Count(VoucherID)as a From Voucher Where EntryDate = #" & Format(dtpDate.Value, "yyyy-MM-dd") & "#" & " And TransactionType In ('Patient Entry')")
        If Not Rs88.EOF Then lblTotalPending.Text = IIf(Rs88.Fields("a").Value Is NULL, 0, Rs88.Fields("a").Value)
        Rs88.Close()

        Dim Rs99 As DAO.Recordset
        ' Vouchers of type 'Test Report' are counted as complete.
        Rs99 = cnDao.OpenRecordset("Select Count(VoucherID)as a From Voucher Where EntryDate = #" & Format(dtpDate.Value, "yyyy-MM-dd") & "#" & " And TransactionType In ('Test Report')")
        If Not Rs99.EOF Then lblTotalComplete.Text = IIf(Rs99.Fields("a").Value Is NULL, 0, Rs99.Fields("a").Value)
        Rs99.Close()

        Dim Rs100 As DAO.Recordset
        ' The collection is the sum of NetAmount over both types for the day. If the sum matches
        ' NULL, the label shows 0.
        Rs100 = cnDao.OpenRecordset("Select Sum(NetAmount)as a From Voucher Where EntryDate = #" & Format(dtpDate.Value, "yyyy-MM-dd") & "#" & " And TransactionType In ('Patient Entry','Test Report')")
        If Not Rs100.EOF Then lblTotalCollection.Text = IIf(Rs100.Fields("a").Value Is NULL, 0, Rs100.Fields("a").Value)
        Rs100.Close()
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Reloads both grids and all four labels for whatever date is now in dtpDate.
        Lv1load()
    End Sub

    Private Sub Grid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid1.CellContentClick
        ' RowIndex is -1 for a header click, so only data rows act. Column 10 is the Edit button
        ' added in the Load handler.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 10 Then
            ' LyEdit is set before the call, so the called routine can read the chosen VoucherID.
            LyEdit = Grid1.Rows(e.RowIndex).Cells(0).Value
            EditModifyVoucher()
        End If

        ' Column 11 is the Make button. The two tests exclude each other, so one click runs at
        ' most one routine.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 11 Then
            LyEdit = Grid1.Rows(e.RowIndex).Cells(0).Value
            LvEditTestReport()
        End If
    End Sub


End Class
