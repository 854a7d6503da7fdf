Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Image
Imports System.Web.HttpUtility
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports Newtonsoft.Json
''' <summary>
''' Edits test packages: each package is saved as one Package row plus one SubGroup row of type 'P'
''' per member test in the grid, all sharing the package's SubGroupID.
''' </summary>
Public Class frmPackage

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmPackage_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the grid with a hidden ID column 0, a read-only name column 1 and a Delete button
    ''' column, then fills the test combo and the package list.
    ''' </summary>
    Private Sub frmPackage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dgvSet As DataGridViewButtonColumn
        Me.Location = New Point(0, 0)

        With Grid
            .ColumnCount = 2
            .Columns(0).HeaderText = "ID"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 300
            .Columns(1).ReadOnly = True
        End With

        ' The button column is added after ColumnCount is set to 2, so it lands at index 2, which
        ' Grid_CellContentClick relies on.
        dgvSet = New DataGridViewButtonColumn()
        Grid.Columns.Add(dgvSet)
        dgvSet.Width = 70
        dgvSet.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvSet.HeaderText = "Delete"
        dgvSet.Name = "btn"

        ' A zero-width PackageID column keeps the ID as each item's text, hidden from view, where
        ' Lv1_DoubleClick reads it back.
        With Lv1.Columns
            .Add("PackageID", 0)
            .Add("Package Name", 300)
        End With
        Call LoadAllSubGroup()
        Call Lv1Load()
    End Sub

    ''' <summary>
    ''' Shifts the current row by i positions (-1 up, +1 down) and keeps it current, so repeated
    ''' clicks keep moving the same row; the callers check bounds first.
    ''' </summary>
    Private Sub MoveRow(i As Integer)

        Try
            If Grid.SelectedCells.Count > 0 Then

                Dim currentRower As Integer = Grid.CurrentCell.RowIndex
                Dim currentColer As Integer = Grid.CurrentCell.ColumnIndex
                Dim row = Grid.CurrentRow
                ' The row is removed before being reinserted, so the target index counts against
                ' the shortened list: moving row 2 of 5 down removes it and inserts it at index 3.
                Grid.Rows.Remove(row)
                Grid.Rows.Insert(currentRower + i, row)
                Grid.CurrentCell = Grid(currentColer, currentRower + i)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub lblTestUp_Click(sender As Object, e As EventArgs) Handles lblTestUp.Click
        ' Only moves up when a current row exists and is not already the first.
        If Grid.CurrentCell IsNot Nothing AndAlso (Grid.CurrentCell.RowIndex > 0) Then MoveRow(-1)
    End Sub

    Private Sub lblTestDown_Click(sender As Object, e As EventArgs) Handles lblTestDown.Click
        ' Only moves down when the current row is not the last one.
        If Grid.CurrentCell IsNot Nothing AndAlso (Grid.CurrentCell.RowIndex < (Grid.Rows.Count - 1)) Then MoveRow(1)
    End Sub

    ''' <summary>
    ''' Writes the resolved ID into txtSubGroupID instead of returning it; GetAddItem and the
    ''' combo's LostFocus depend on that text box. If several rows match, the first one returned is
    ''' used.
    ''' </summary>
    Private Function GetSubGroupID()
        Dim DbRs As DAO.Recordset

        ' Quotes are doubled so names containing an apostrophe still match. If no name matches,
        ' txtSubGroupID is cleared.
        DbRs = cnDao.OpenRecordset("Select SubGroupID From SubGroup Where SubGroupName Like '" & Replace(cboSubGroupName.Text, "'", "''") & "'")
        If DbRs.EOF = False Then

            ' Appending "" turns a Null ID into an empty string.
            txtSubGroupID.Text = DbRs!SubGroupID & ""
        Else
            txtSubGroupID.Text = ""
        End If
    End Function

    ''' <summary>
    ''' Fills the combo with plain tests only: rows whose SubGroupType is empty or Null, which
    ''' leaves out the 'P' rows written by cmdSave_Click.
    ''' </summary>
    Function LoadAllSubGroup()
10:     On Error GoTo Err_Handler

        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select  * From [SubGroup] Where (SubGroupType='' Or SubGroupType Is Null) Order By SubGroupName")
        cboSubGroupName.Items.Clear()
        With rs
            Do While Not .EOF
                cboSubGroupName.Items.Add(!SubGroupName & "")
                ' Set on every pass, but the net effect is that the first name is selected; with
                ' no rows, the combo is left empty and unselected.
                cboSubGroupName.SelectedIndex = 0
                .MoveNext()
            Loop
        End With
        rs.Close()

        Exit Function
Err_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    ''' <summary>
    ''' Returns True only when no Transaction1 row uses this package's ID; otherwise it shows a
    ''' message and returns the default False. An empty ID text gives Val 0.
    ''' </summary>
    Public Function recordentry() As Boolean
        Dim rsSales As DAO.Recordset

        rsSales = cnDao.OpenRecordset("select *  from [Transaction1]  where SubGroupID  = " & Val(txtPackageID.Text) & "")
        If rsSales.EOF = False Then
            If MsgBox("This Package has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete") = MsgBoxResult.Ok Then
                cboSubGroupName.Focus()
            End If
        Else
            recordentry = True
        End If
        rsSales.Close()
    End Function

    ''' <summary>
    ''' Refuses to delete a package used in Transaction1, then, after confirmation, removes its
    ''' SubGroup member rows and its Package row, and resets the form.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
10:     On Error GoTo Error_Handler

        If recordentry() = False Then Exit Sub

        If MsgBox("Are you sure you want to Delete this Setting?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            cnDao.Execute("delete * From SubGroup Where SubGroupID=" & Val(txtPackageID.Text) & "")
            cnDao.Execute("delete * From Package Where SubGroupID=" & Val(txtPackageID.Text) & "")
            MsgBox("Package Deleted", vbInformation)
            Call Clean()
        End If
Exit_Sub:
        Exit Sub
Error_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)


    End Sub

    ''' <summary>
    ''' Puts the next free ID into txtPackageID: the highest SubGroupID across all SubGroup rows,
    ''' plain tests included, plus one. A highest ID of 41 gives 42; an empty table gives "1"; a
    ''' Null top value gives 0 + 1 = 1.
    ''' </summary>
    Public Function GetPackageGroupIda()
        Dim rsCounter As DAO.Recordset

        Dim vNull As DBNull = DBNull.Value
        rsCounter = cnDao.OpenRecordset("SELECT Top 1 SubGroupID from SubGroup Order by SubGroupID Desc")
        If rsCounter.EOF = False Then
            Me.txtPackageID.Text = IIf(rsCounter.Fields(0).Value Is vNull, 0, rsCounter.Fields(0).Value) + 1
        Else
            txtPackageID.Text = "1"
        End If
        rsCounter.Close()
    End Function
    ''' <summary>
    ''' Saves the package as a delete-then-insert. In Save mode a new ID is drawn; in Update mode
    ''' the existing rows for the ID are deleted, and the same ID is written again.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

10:     On Error GoTo Err_Handler
        Dim rsPackage As DAO.Recordset
        Dim rsPackageChild As DAO.Recordset

20:     If Trim(txtPackageName.Text) = "" Then
30:         MsgBox("Enter Test GroupName")
40:         GoTo Exit_Sub
        End If

        ' The button caption is the mode flag: Clean sets "&Save" and LvEditPackage sets
        ' "&Update".
        If cmdSave.Text = "&Save" Then
60:         Call GetPackageGroupIda()
        Else
90:         cnDao.Execute("delete * From SubGroup Where SubGroupID=" & Val(txtPackageID.Text) & "")
100:        cnDao.Execute("delete * From Package Where SubGroupID=" & Val(txtPackageID.Text) & "")

        End If

        ' The single Package header row keeps the name and the cost, the cost in ON1.
        rsPackage = cnDao.OpenRecordset("Select * From [Package] Order By SubGroupID")
70:     rsPackage.AddNew()
80:     rsPackage!SubGroupID = Val(txtPackageID.Text)
81:     rsPackage!SubGroupName = txtPackageName.Text
83:     rsPackage!ON1 = Val(txtCost.Text)
        rsPackage.Update()
        rsPackage.Close()

        rsPackageChild = cnDao.OpenRecordset("Select * From [SubGroup] Order By SubGroupID")

610:    For i = 0 To Grid.Rows.Count - 1
            ' One SubGroup row per grid row. Each repeats the package ID, name and cost, adds the
            ' member test's ID and name, and stores its 1-based grid position in ON1: grid rows A,
            ' B, C get 1, 2, 3.
            rsPackageChild.AddNew()
            rsPackageChild!SubGroupID = Val(txtPackageID.Text)
            rsPackageChild!SubGroupName = txtPackageName.Text
            rsPackageChild!Cost = Val(txtCost.Text)

84:         rsPackageChild!UnderSubGroupID = Val(Grid.Rows.Item(i).Cells(0).Value)
85:         rsPackageChild!UnderSubGroupName = Grid.Rows.Item(i).Cells(1).Value
86:         rsPackageChild!ON1 = Val(i) + 1

            ' 'P' marks package rows, so Lv1Load lists them and LoadAllSubGroup leaves them out of
            ' the test combo.
            rsPackageChild!SubGroupType = "P"

            rsPackageChild.Update()
        Next
116:    rsPackageChild.Close()

120:    MsgBox("Package has been Saved...", vbInformation)
130:    Call Clean()
Exit_Sub:
        Exit Sub
Err_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
    End Sub

    ''' <summary>
    ''' Returns the form to new-package mode and refreshes the package list.
    ''' </summary>
    Public Function Clean()
        Grid.Rows.Clear()
        txtPackageID.Text = ""
        txtPackageName.Text = ""
        txtCost.Text = ""
        cmdSave.Text = "&Save"
        Call Lv1Load()
    End Function

    ''' <summary>
    ''' Returns False only when some SubGroup row, test or package, already has this name and
    ''' txtPackageID is empty or 0, meaning a new package. While editing an existing ID, a matching
    ''' name is allowed.
    ''' </summary>
    Public Function already() As Boolean
        Dim rsTestGroupMaster As DAO.Recordset

        rsTestGroupMaster = cnDao.OpenRecordset("select * from SubGroup where SubGroupName like '" & Replace(Trim(txtPackageName.Text), "'", "''") & "'")

        If rsTestGroupMaster.EOF = False Then
            If Val(txtPackageID.Text) = 0 Then
                If MsgBox("Package Already Exits", vbInformation) = MsgBoxResult.Ok Then
                    txtPackageName.Focus()
                End If
                rsTestGroupMaster.Close()
                Exit Function
            End If
        End If
        rsTestGroupMaster.Close()
        already = True
    End Function

    ''' <summary>
    ''' Lists each package once, because the 'P' rows are grouped by ID and name. The search box
    ''' filters case-insensitively on the client; an empty search text matches every name, since
    ''' InStr returns 1 for an empty search string.
    ''' </summary>
    Public Function Lv1Load()
10:     On Error GoTo Err_Handler
        Dim rsRecord As DAO.Recordset
        Dim itmX As ListViewItem
        rsRecord = cnDao.OpenRecordset("Select SubGroupID,SubGroupName From SubGroup Where SubGroupType='P' Group By SubGroupID,SubGroupName Order By SubGroupName")

        Lv1.Items.Clear()

        Do While Not rsRecord.EOF

            If InStr(1, rsRecord!SubGroupName & "", txtSearch.Text, CompareMethod.Text) > 0 Then
                ' The ID becomes the item text, which fills the hidden first column.
                itmX = Lv1.Items.Add(rsRecord!SubGroupID)
                itmX.Font = New Font(itmX.Font, FontStyle.Regular)
                itmX.SubItems.Add(rsRecord!SubGroupName)
            End If

            rsRecord.MoveNext()
        Loop
        rsRecord.Close()

Exit_Sub:
        Exit Function
Err_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Call Lv1Load()
    End Sub

    ''' <summary>
    ''' Loads the selected package into the editor; the ID is read from the item text in the hidden
    ''' column. It is also stored in LyEdit.
    ''' </summary>
    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            Call LvEditPackage(Val(Lv1.SelectedItems(0).SubItems(0).Text))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the package's rows in ON1 order, which restores the saved sequence.
    ''' Every row sets the same header fields again, and the form then switches to Update mode. With
    ''' no matching rows, the grid is left empty and the text boxes keep their old values.
    ''' </summary>
    Public Function LvEditPackage(vTestGroupID As String)
10:     On Error GoTo Err_Handler
        Dim vNull As DBNull = DBNull.Value
        Dim Index As String
        Dim rsTestGroupMaster As DAO.Recordset

        rsTestGroupMaster = cnDao.OpenRecordset("Select * From SubGroup Where SubGroupID=" & Val(vTestGroupID) & " Order By ON1")

        Grid.Rows.Clear()
        Do While Not rsTestGroupMaster.EOF
            ' Rows.Add with one value fills column 0 (the hidden ID) and returns the new row's
            ' index.
            Index = Grid.Rows.Add(rsTestGroupMaster.Fields("UnderSubGroupID").Value)
            Grid.Rows.Item(Index).Cells(1).Value = rsTestGroupMaster.Fields("UnderSubGroupName").Value
            txtPackageID.Text = rsTestGroupMaster!SubGroupID & ""
            txtPackageName.Text = rsTestGroupMaster!SubGroupName & ""
            ' A Null cost is shown as 0.
            txtCost.Text = IIf(rsTestGroupMaster.Fields("Cost").Value Is vNull, 0, rsTestGroupMaster.Fields("Cost").Value)


            rsTestGroupMaster.MoveNext()
        Loop

        rsTestGroupMaster.Close()

        cmdDelete.Enabled = True
        cmdSave.Text = "&Update"
        txtPackageName.Focus()

        Exit Function
Err_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
    End Function

    ''' <summary>
    ''' Requires a test name, resolves its ID through GetSubGroupID, rejects a test already in the
    ''' grid, and appends the row. If the name matches nothing, the row is added with ID 0.
    ''' </summary>
    Public Function GetAddItem()
        Dim Index As String

        If Trim(cboSubGroupName.Text) = "" Then
            MsgBox("Enter Test Name", vbInformation)
            cboSubGroupName.Focus()
        Else
            Call GetSubGroupID()

            If GetCheckTestGroupToList() = False Then Exit Function
            Index = Grid.Rows.Add(Val(txtSubGroupID.Text))
            Grid.Rows.Item(Index).Cells(1).Value = cboSubGroupName.Text & ""
            cboSubGroupName.Focus()
        End If
    End Function

    ''' <summary>
    ''' Returns False, after a message, as soon as a grid row's column-0 ID equals the resolved ID;
    ''' it returns True when there is no match.
    ''' </summary>
    Public Function GetCheckTestGroupToList() As Boolean
        Dim j As Integer

        For j = 0 To Grid.Rows.Count - 1
            If Grid.Rows(j).Cells(0).Value = Val(txtSubGroupID.Text) Then
                MsgBox("Test Already added in list", vbCritical)
                cboSubGroupName.Focus()
                Exit Function
            End If
        Next
        GetCheckTestGroupToList = True
    End Function

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Call GetAddItem()
    End Sub

    Private Sub txtPackageName_GotFocus(sender As Object, e As EventArgs) Handles txtPackageName.GotFocus
        txtPackageName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    ''' <summary>
    ''' Enter runs the duplicate-name check before moving on; the keyboard path runs from name to
    ''' cost to test combo to Add button.
    ''' </summary>
    Private Sub txtPackageName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPackageName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If already() = False Then Exit Sub

            txtCost.Focus()
        End If
    End Sub

    Private Sub txtPackageName_LostFocus(sender As Object, e As EventArgs) Handles txtPackageName.LostFocus
        txtPackageName.BackColor = Color.White
    End Sub

    Private Sub txtPackageName_TextChanged(sender As Object, e As EventArgs) Handles txtPackageName.TextChanged

    End Sub

    Private Sub txtCost_GotFocus(sender As Object, e As EventArgs) Handles txtCost.GotFocus
        txtCost.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtCost_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCost.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboSubGroupName.Focus()
        End If
    End Sub

    Private Sub cboSubGroupName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSubGroupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call cmdAdd.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Refreshes txtSubGroupID whenever the combo loses focus, so the stored ID follows the name
    ''' shown.
    ''' </summary>
    Private Sub cboSubGroupName_LostFocus(sender As Object, e As EventArgs) Handles cboSubGroupName.LostFocus
        Call GetSubGroupID()
    End Sub

    Private Sub txtCost_LostFocus(sender As Object, e As EventArgs) Handles txtCost.LostFocus
        txtCost.BackColor = Color.White
    End Sub

    Private Sub txtCost_TextChanged(sender As Object, e As EventArgs) Handles txtCost.TextChanged

    End Sub


    ''' <summary>
    ''' Column 2 is the Delete button column; RowIndex &gt;= 0 leaves out header clicks.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 2 Then
            Grid.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub
End Class
