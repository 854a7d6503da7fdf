' Sets up the test report form and its closing behaviour. On load it positions the form, picks the
' first entry in three combo boxes and builds three grids in code: a sub-group cost grid, a test
' result grid and a Widal dilution grid. It then runs the loader routines, including one that
' limits the date picker to the ranges in the FinancialYear table. Pressing Escape hides the first
' visible panel in a fixed order, and only asks to cancel once none is showing. The characters [ ]
' and ' are swallowed on key press.
Imports VB = Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Reflection.Assembly
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Web
Partial Public Class frmTestReport
    Inherits System.Windows.Forms.Form

    Private WithEvents editTextBox As TextBox


    ''' <summary>
    ''' Each call hides at most one panel, checked in the order Narration, Note, Payment, Print,
    ''' Widal. With Note and Print both visible, the first Escape hides Note, the second hides
    ''' Print, and only the third shows the cancel prompt.
    ''' </summary>
    Public Function GetCloseForm()
        If fraNarration.Visible = True Then
            fraNarration.Visible = False
        ElseIf fraNote.Visible = True Then
            fraNote.Visible = False
        ElseIf fraPayment.Visible = True Then
            fraPayment.Visible = False
        ElseIf fraPrint.Visible = True Then
            fraPrint.Visible = False
        ElseIf fraWidal.Visible = True Then
            fraWidal.Visible = False
        Else
            ' Only Yes closes the form; No leaves the form and all its data as they were.
            If MsgBox("Do You Want to Cancel Transaction?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Function

    ''' <summary>
    ''' Only Escape is acted on here; every other key passes through unchanged.
    ''' </summary>
    Private Sub frmTestReport_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            GetCloseForm()

        End If

    End Sub

    Private Sub frmTestReport_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Setting Handled to True stops these three characters from being entered; every other
        ' character is passed on.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmTestReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)

        ' Setting SelectedIndex to 0 throws if a combo box has no items, so each of these lists
        ' must already be filled before Load runs.
        cboTitle.SelectedIndex = 0
        cboAgeType.SelectedIndex = 0
        cboGender.SelectedIndex = 0

        ' The three text columns hold a hidden ID, the group name and the cost. Only Cost is left
        ' editable, since Group Name is read-only.
        With Me.GridSubGroup
            .ColumnCount = 3

            .Columns(0).HeaderText = "ID"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Group Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' In Fill mode the column takes the grid's leftover width, so the Width of 500 set
            ' next has little lasting effect.
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).Width = 500
            .Columns(1).ReadOnly = True

            .Columns(2).HeaderText = "Cost"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).Width = 200

        End With

        Dim colBtn As New DataGridViewButtonColumn()
        ' The column is added after ColumnCount is set, so it lands at index 3.
        ' UseColumnTextForButtonValue makes every row show "Delete" regardless of the cell value.
        GridSubGroup.Columns.Add(colBtn)
        colBtn.Width = 60
        colBtn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        colBtn.HeaderText = "Delete"
        colBtn.Name = "btn"
        colBtn.Text = "Delete"
        colBtn.UseColumnTextForButtonValue = True

        With Me.Grid
            ' Indexes 0 to 16 are text columns. Only Result (3) and Notes (6) are both visible and
            ' editable. Columns 8 to 16 are hidden and carry each row's group, sub-group, type,
            ' range limits, notes and highlight data.
            .ColumnCount = 17

            .Columns(0).HeaderText = "TestID"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "S No."
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(1).Width = 100
            .Columns(1).ReadOnly = True

            .Columns(2).HeaderText = "Test"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(2).Width = 250
            .Columns(2).ReadOnly = True

            .Columns(3).HeaderText = "Result"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(3).Width = 150
            .Columns(3).ReadOnly = False

            .Columns(4).HeaderText = "Units"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(4).Width = 120
            .Columns(4).ReadOnly = True

            .Columns(5).HeaderText = "Normal Range"
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(5).Width = 120
            .Columns(5).ReadOnly = True

            .Columns(6).HeaderText = "Notes"
            .Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(6).Width = 150
            .Columns(6).ReadOnly = False

            .Columns(7).HeaderText = "Method"
            .Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(7).Width = 120
            .Columns(7).ReadOnly = False
            ' Method is editable but hidden, so users cannot reach it unless code makes it
            ' visible.
            .Columns(7).Visible = False

            .Columns(8).HeaderText = "TestGroupID"
            .Columns(8).Visible = False

            .Columns(9).HeaderText = "TestGroupName"
            .Columns(9).Visible = False

            .Columns(10).HeaderText = "SubGroupID"
            .Columns(10).Visible = False

            .Columns(11).HeaderText = "SubtGroupName"
            .Columns(11).Visible = False

            .Columns(12).HeaderText = "TestType"
            .Columns(12).Visible = False

            .Columns(13).HeaderText = "LRange"
            .Columns(13).Visible = False

            .Columns(14).HeaderText = "URange"
            .Columns(14).Visible = False

            .Columns(15).HeaderText = "SubGroupNotes"
            .Columns(15).Visible = False

            .Columns(16).HeaderText = "HighLight"
            .Columns(16).Visible = False

        End With

        Dim colBtn1 As New DataGridViewButtonColumn()
        ' Remarks lands at index 17 and Del at index 18. Both buttons share the name "btn", so
        ' only their index tells them apart.
        Grid.Columns.Add(colBtn1)
        colBtn1.Width = 80
        colBtn1.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        colBtn1.HeaderText = "Remarks"
        ' Neither button column sets Text or UseColumnTextForButtonValue, so each button shows its
        ' own cell value, which is blank unless filled.
        colBtn1.Name = "btn"

        Dim colBtn21 As New DataGridViewButtonColumn()
        Grid.Columns.Add(colBtn21)
        colBtn21.Width = 50
        colBtn21.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        colBtn21.HeaderText = "Del"
        colBtn21.Name = "btn"


        With Me.GridWidal
            ' Column 0 is a read-only, fill-width label. The six checkbox columns added after it
            ' take indexes 1 to 6.
            .ColumnCount = 1

            .Columns(0).HeaderText = ""

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(0).Width = 200
            .Columns(0).ReadOnly = True


        End With

        Dim collg1 As New DataGridViewCheckBoxColumn()
        GridWidal.Columns.Add(collg1)
        collg1.Width = 80
        ' The dilution headers double at each step: 1:20, 1:40, 1:80, 1:160, 1:320 and 1:640.
        collg1.HeaderText = "1:20"
        collg1.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim collg2 As New DataGridViewCheckBoxColumn()
        GridWidal.Columns.Add(collg2)
        collg2.Width = 80
        collg2.HeaderText = "1:40"
        collg2.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim collg3 As New DataGridViewCheckBoxColumn()
        GridWidal.Columns.Add(collg3)
        collg3.Width = 80
        collg3.HeaderText = "1:80"
        collg3.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim collg4 As New DataGridViewCheckBoxColumn()
        GridWidal.Columns.Add(collg4)
        collg4.Width = 80
        collg4.HeaderText = "1:160"
        collg4.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim collg5 As New DataGridViewCheckBoxColumn()
        GridWidal.Columns.Add(collg5)
        collg5.Width = 80
        collg5.HeaderText = "1:320"
        collg5.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


        Dim collg6 As New DataGridViewCheckBoxColumn()
        GridWidal.Columns.Add(collg6)
        collg6.Width = 80
        collg6.HeaderText = "1:640"
        collg6.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


        ' The loaders run only after every grid layout above is in place.
        Call LoadAllAccounts()
        Call LoadAllDoctor()
        Call LoadAllBanks()
        Call datepickaa()
        Call datepicker()
        Call LoadAllFormats()


    End Sub
    ''' <summary>
    ''' Under On Error Resume Next, any failure skips to the next statement with no message. If
    ''' OpenRecordset fails, mrs stays Nothing and the check below exits.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim mrs As DAO.Recordset
        mrs = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        If mrs Is Nothing Then Exit Function
        ' Every row is applied in turn, so with several FinancialYear rows the picker ends with
        ' the last row's StartDate to EndDate range.
        While mrs.EOF = False
            ' The DateTimePicker rejects a MinDate later than its current MaxDate, so MaxDate is
            ' lifted first.
            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = mrs.Fields("StartDate").Value
            ' If a row's EndDate is earlier than its StartDate, this assignment raises an error.
            ' The error is skipped, and MaxDate stays at MaximumDateTime for that row.
            dtpDate.MaxDate = mrs.Fields("EndDate").Value
            mrs.MoveNext()
        End While
        ' The recordset is closed only on this path; the early exit above has nothing open to
        ' close.
        mrs.Close()

    End Function
End Class
