' Prepares the patient entry form and handles how it is closed. On load it moves the form to the
' top-left corner and selects the first entry in the title, age-type and gender lists. It then
' builds the columns of Grid, Grid1 and GridTest, fills the lookup lists, limits dtpDate to the
' financial year and applies the stored options. Escape backs out of the open panels one at a
' time: first the sub-group panel, then narration, then fraLv. Only when none of them is open does
' it ask whether to cancel and close.
Imports DAO
Imports System.Security.Cryptography
Imports System.Math
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Drawing.Imaging


Partial Public Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call undoes at most one layer. It hides the first visible panel in the order
    ''' fraSubGroup, fraNarration, fraLv, and moves focus for the last two, so a second Escape is
    ''' needed to reach the next panel.
    ''' </summary>
    Public Function GetCloseForm()

        If fraSubGroup.Visible = True Then
            fraSubGroup.Visible = False
        Else

            If fraNarration.Visible = True Then
                fraNarration.Visible = False

                txtSubGroupName.Focus()

            Else

                If fraLv.Visible = True Then
                    fraLv.Visible = False
                    txtMobileNo.Focus()


                Else
                    ' This is only reached when all three panels are hidden. Answering No leaves
                    ' the form open and unchanged.
                    Dim Result = MsgBox("Do You Want to Cancel Transaction?", vbQuestion + vbYesNo, "")
                    If Result = MsgBoxResult.Yes Then

                        Close()
                    End If

                End If


            End If

        End If

    End Function
    ''' <summary>
    ''' GetOptions runs each time the form becomes active, not only once at load.
    ''' </summary>
    Private Sub frmPatientEntry_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        GetOptions()
    End Sub

    ''' <summary>
    ''' A form-level KeyDown only sees keys typed into child controls when KeyPreview is on.
    ''' </summary>
    Private Sub frmPatientEntry_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            GetCloseForm()

        End If
    End Sub

    Private Sub frmPatientEntry_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' These three characters are dropped from any typing that reaches this handler, and every
        ' other key passes through. Like KeyDown, this handler depends on KeyPreview for keys
        ' typed in child controls.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub frmPatientEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = New Point(0, 0)
        ' SelectedIndex 0 needs each combo to hold at least one item already; an empty list throws
        ' here.
        cboTitle.SelectedIndex = 0
        cboAgeType.SelectedIndex = 0
        cboGender.SelectedIndex = 0

        With Grid
            ' Column layout by index: 0 is the hidden ID, 1 is the read-only group name, 2 is the
            ' cost (not read-only) and 3 is the hidden sub-group type.
            .ColumnCount = 4
            .Columns(0).HeaderText = "ID"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Group Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).Width = 300
            .Columns(1).ReadOnly = True

            .Columns(2).HeaderText = "Cost"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).Width = 80

            .Columns(3).HeaderText = "SubGroupType"
            .Columns(3).Visible = False


        End With


        Dim ButtonColumn As DataGridViewButtonColumn
        ButtonColumn = New DataGridViewButtonColumn()
        ' The button is added after ColumnCount is set, so it sits last at index 4. Setting
        ' ColumnCount to 4 afterwards would remove it again.
        Grid.Columns.Add(ButtonColumn)
        ButtonColumn.Width = 60
        ButtonColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        ButtonColumn.HeaderText = "Delete"
        ButtonColumn.Name = "btn"
        ButtonColumn.Text = "Delete"
        ButtonColumn.UseColumnTextForButtonValue = True

        Dim CheckboxColumn As DataGridViewCheckBoxColumn
        CheckboxColumn = New DataGridViewCheckBoxColumn()
        ' The checkbox is added before ColumnCount = 5, so it becomes column 0. Setting
        ' ColumnCount then only adds four text columns, 1 to 4, which is why the block below
        ' starts at index 1.
        Grid1.Columns.Add(CheckboxColumn)
        CheckboxColumn.Width = 50
        CheckboxColumn.FillWeight = 50
        CheckboxColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        With Grid1

            ' Column 1 is the hidden test ID, and columns 2 to 4 are all read-only, so the tick
            ' box in column 0 is the only cell left editable.
            .ColumnCount = 5
            .Columns(1).HeaderText = "TestID"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "Test Name"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).Width = 240
            .Columns(2).ReadOnly = True

            .Columns(3).HeaderText = "Normal Range"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 250
            .Columns(3).ReadOnly = True
            .Columns(4).HeaderText = "SubGroup"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).Width = 100
            .Columns(4).ReadOnly = True


        End With
        With GridTest


            ' There are nine text columns, 0 to 8. Only 1 to 4 are shown and none is marked
            ' read-only, while the IDs, group name and result travel hidden with each row. The
            ' delete button added next becomes column 9.
            .ColumnCount = 9
            .Columns(0).HeaderText = "TestID"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).Width = 200

            .Columns(2).HeaderText = "SubGroup"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 150

            .Columns(3).HeaderText = "Normal Range"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 100
            .Columns(4).HeaderText = "Units"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).Width = 100
            .Columns(5).HeaderText = "SubGroupID"
            .Columns(5).Visible = False
            .Columns(6).HeaderText = "TestGroupID"
            .Columns(6).Visible = False
            .Columns(7).HeaderText = "TestGroupName"
            .Columns(7).Visible = False
            .Columns(8).HeaderText = "Result"
            .Columns(8).Visible = False



        End With

        Dim ButtonColumn1 As DataGridViewButtonColumn
        ButtonColumn1 = New DataGridViewButtonColumn()
        GridTest.Columns.Add(ButtonColumn1)
        ButtonColumn1.Width = 60
        ButtonColumn1.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        ButtonColumn1.HeaderText = "Delete"
        ButtonColumn1.Name = "btn"
        ButtonColumn1.Text = "Delete"
        ButtonColumn1.UseColumnTextForButtonValue = True

        LoadAllAccounts()
        LoadAllDoctor()
        LoadAllBanks()
        LoadAllPackages()
        ' datepickaa runs before datepicker, so the financial-year range is already set when an
        ' option assigns dtpDate.Value. A value outside that range would raise an error, which
        ' datepicker's On Error Resume Next would skip, leaving the old date.
        datepickaa()
        datepicker()

    End Sub
    Public Function datepickaa()
        ' On Error Resume Next skips any failing line and carries on. MaxDate is lifted first, so
        ' a financial year starting after the picker's current MaxDate still sets MinDate.
        On Error Resume Next
        Dim cdo As DAO.Recordset
        cdo = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        ' If the open fails, Resume Next skips the assignment and cdo stays Nothing, so this check
        ' stops the loop from running on a null recordset.
        If cdo Is Nothing Then Exit Function
        ' With several FinancialYear rows, each pass overwrites the range, so the last row read
        ' sets MinDate and MaxDate.
        While cdo.EOF = False

            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = cdo.Fields("StartDate").Value
            dtpDate.MaxDate = cdo.Fields("EndDate").Value
            cdo.MoveNext()
        End While
        cdo.Close()
    End Function
    ''' <summary>
    ''' Reads every Options row: OT2 picks how dtpDate is defaulted, three fields are kept in
    ''' GetMobile, GetAskSlipPrint and GetAskTestReportEntry, and OT6 to OT9 rename four labels. It
    ''' then keeps the Sale field of VoucherNumbering. When a table holds several rows, the last row
    ''' read decides each value.
    ''' </summary>
    Public Function datepicker()
        On Error Resume Next
        Dim cdo As DAO.Recordset
        cdo = cnDao.OpenRecordset("Select * From [Options]")
        While Not cdo Is Nothing AndAlso cdo.EOF = False

            ' An OT2 value matching none of the three texts leaves dtpDate as it was.
            If cdo.Fields("OT2").Value = "Show Max Date" Then
                maxdaterecord()

            ElseIf cdo.Fields("OT2").Value = "Show Last Voucher Date" Then
                maxtypedaterecord()

            ElseIf cdo.Fields("OT2").Value = "Show Current Date" Then
                dtpDate.Value = Today
            End If
            ' Appending an empty string turns a Null field into "" rather than failing the
            ' assignment.
            GetMobile = cdo.Fields("ClosingStockValuation").Value & ""
            GetAskSlipPrint = cdo.Fields("AskForSlipPrinting").Value & ""
            GetAskTestReportEntry = cdo.Fields("OT4").Value & ""
            ' Each label keeps its existing text unless the matching OT field holds non-empty
            ' text.
            If IIf(cdo.Fields("OT6").Value Is NULL, "", cdo.Fields("OT6").Value) <> "" Then lblCategoryName.Text = cdo.Fields("OT6").Value & ""
            If IIf(cdo.Fields("OT7").Value Is NULL, "", cdo.Fields("OT7").Value) <> "" Then lblWeightName.Text = cdo.Fields("OT7").Value & ""
            If IIf(cdo.Fields("OT8").Value Is NULL, "", cdo.Fields("OT8").Value) <> "" Then lblDepartment.Text = cdo.Fields("OT8").Value & ""
            If IIf(cdo.Fields("OT9").Value Is NULL, "", cdo.Fields("OT9").Value) <> "" Then lblRemarks.Text = cdo.Fields("OT9").Value & ""

            cdo.MoveNext()
        End While
        cdo.Close()
        ' The same variable is reused for the second table, and only the Sale column is read from
        ' it.
        cdo = cnDao.OpenRecordset("Select * From VoucherNumbering")
        While cdo.EOF = False
            GetVchNumbering = cdo.Fields("Sale").Value & ""
            cdo.MoveNext()
        End While
        cdo.Close()
    End Function
End Class
