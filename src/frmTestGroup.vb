Imports DAO
Public Class frmTestGroup
    Dim GetSaveText As String = "&Save"
    ''' <summary>
    ''' Holds the name of the last group saved. It stays empty until a save succeeds, and FormClosed
    ''' uses it to pick that group on frmTest.
    ''' </summary>
    Dim GetPickName As String
    Private Sub frmTestGroup_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error Resume Next
        ' Errors here are ignored. When txtEntryFocus holds "Test" and a group was saved, frmTest
        ' reloads its group list and selects the saved name.
        If txtEntryFocus.Text = "Test" Then
            If GetPickName <> "" Then
                frmTest.LoadAllTestGroups()
                frmTest.cboTestGroupName.Text = GetPickName
            End If
        End If
        Err.Clear()
    End Sub

    Private Sub frmTestGroup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmTestGroup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmTestGroup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Brackets and the single quote are discarded as they are typed, because the SQL built in
        ' this form uses them as delimiters.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmTestGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column 0 holds the hidden TestGroupID that Grid_DoubleClick reads back, and column 1
        ' shows the name.
        With Grid
            .ColumnCount = 2
            .Columns(0).HeaderText = "ID"
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Test Group"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 200
        End With
        GridLoad()
    End Sub

    Function GridLoad()
        On Error GoTo loadErr
        Dim tmp As String
        Dim sSql As String
        ' With the trailing * wildcard this is a prefix match, so an empty search box lists every
        ' group. Quotes are doubled so the text stays inside the literal.
        sSql = "Select * From [TestGroup] Where TestGroupName Like '" & Replace(txtSearch.Text, "'", "''") & "*' Order By [TestGroupName]"
        Dim rd As DAO.Recordset
        rd = cnDao.OpenRecordset(sSql)
        Grid.Rows.Clear()
        While rd.EOF = False
            ' Rows.Add returns the new row's index, which is kept as a string and turned back into
            ' a number for the lookup. For example, the third record read lands at index 2.
            tmp = Grid.Rows.Add(rd.Fields("TestGroupID").Value)
            Grid.Rows.Item(Val(tmp)).Cells(1).Value = rd.Fields("TestGroupName").Value
            rd.MoveNext()
        End While
        rd.Close()
        Exit Function
loadErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function

    Private Sub txtTestGroupName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestGroupName.GotFocus
        txtTestGroupName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtTestGroupName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTestGroupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to Save only when no other group already uses the typed name.
            If already() = False Then Exit Sub
            cmdSave.Focus()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Deletion is refused while any Test row still refers to this group's ID.
        If recordentry() = False Then Exit Sub
        If MsgBox("TestGroup Name : " & txtTestGroupName.Text & vbCr & "Are you sure you want to Delete this TestGroup?", vbYesNo + vbQuestion, "") = vbYes Then
            cnDao.Execute("delete * From TestGroup Where TestGroupID=" & Val(txtTestGroupID.Text) & "")
            MsgBox("TestGroup Delete", MsgBoxStyle.Information, "")
            Call CleanBox()
        Else
            ' Answering No disables the Delete button instead of clearing the form.
            cmdDelete.Enabled = False
            Exit Sub
        End If
    End Sub

    Function recordentry() As Boolean
        Dim rs As DAO.Recordset
        ' Returns True only when no Test rows match. Otherwise it shows the message and falls
        ' through, returning the Boolean default of False.
        rs = cnDao.OpenRecordset("select *  from [Test]  where TestGroupID  = " & Val(txtTestGroupID.Text) & "")
        If rs.EOF = False Then
            rs.Close()
            If MsgBox("This Master has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete") = vbOK Then txtTestGroupName.Focus()
        Else
            rs.Close()
            Return True
        End If
    End Function

    Function already() As Boolean
        Dim rs As DAO.Recordset
        ' There is no wildcard here, so this is a whole-name match. A matching name blocks the
        ' save only when it belongs to a different group, so an edit can keep its own name.
        rs = cnDao.OpenRecordset("select * from TestGroup where TestGroupName like '" & Replace(Trim(txtTestGroupName.Text), "'", "''") & "'")
        If rs.EOF = False Then
            ' An empty ID box gives Val 0, which marks a new entry, so any match blocks it. For
            ' example, editing ID 5 while "Blood" exists as ID 5 passes, but blocks if "Blood" is
            ' ID 3.
            If Val(txtTestGroupID.Text) = 0 Or Val(rs.Fields("TestGroupID").Value) <> Val(txtTestGroupID.Text) Then
                rs.Close()
                If MsgBox("Master Already Exits", MsgBoxStyle.Information, "") = vbOK Then txtTestGroupName.Focus()
                Exit Function
            End If
        End If
        rs.Close()
        Return True
    End Function

    Function ida()
        Dim rs As DAO.Recordset
        Dim ww As System.DBNull = System.DBNull.Value
        ' Takes the highest stored ID and adds one. For example, a top ID of 7 gives 8, and an
        ' empty table gives 1.
        rs = cnDao.OpenRecordset("select Top 1 TestGroupID From [TestGroup] Order By TestGroupID Desc")
        If rs.EOF = False Then
            txtTestGroupID.Text = IIf(rs.Fields(0).Value Is ww, 0, rs.Fields(0).Value) + 1
        Else
            txtTestGroupID.Text = "1"
        End If
        rs.Close()
    End Function

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        Dim QdName As DAO.QueryDef
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        If Trim(txtTestGroupName.Text) = "" Then
            MsgBox("Fill Up TestGroup", MsgBoxStyle.Information)
            txtTestGroupName.Focus()
            Exit Sub
        End If
        If already() = False Then Exit Sub
        ' The writes run in one transaction. If the row can't be added again, SaveErr rolls back
        ' the delete and the renames, so an edited group keeps its stored row.
        wsDao = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        blnTrans = True
        ' A new entry gets its ID from ida. An edit deletes its row here and adds it back below
        ' under the same ID, so references by ID keep working.
        If Val(txtTestGroupID.Text) = 0 Then
            Call ida()
        Else
            cnDao.Execute("delete * From TestGroup Where TestGroupID=" & Val(txtTestGroupID.Text) & "")
            ' Copies of the name in the transaction tables and in the Test and SubGroup masters are
            ' renamed to match.
            cnDao.Execute("Update [Transaction] Set TestGroupName='" & Replace(txtTestGroupName.Text, "'", "''") & "' Where TestGroupID=" & Int(txtTestGroupID.Text) & "")
            cnDao.Execute("Update [Transaction1] Set TestGroupName='" & Replace(txtTestGroupName.Text, "'", "''") & "' Where TestGroupID=" & Int(txtTestGroupID.Text) & "")
            For Each sTable As String In {"Test", "SubGroup"}
                ' The empty name makes a temporary QueryDef. Passing the name as a parameter means
                ' no quote escaping is needed for these two tables.
                QdName = cnDao.CreateQueryDef("", "PARAMETERS pName Text, pID Double; Update [" & sTable & "] Set TestGroupName=pName Where TestGroupID=pID")
                QdName.Parameters("pName").Value = txtTestGroupName.Text
                QdName.Parameters("pID").Value = Val(txtTestGroupID.Text)
                QdName.Execute()
            Next
        End If
        Dim rd As DAO.Recordset
        ' Both paths end here. The row is inserted with the ID left in txtTestGroupID, which is
        ' either newly assigned or the edited group's own ID.
        rd = cnDao.OpenRecordset("Select * From TestGroup Order BY TestGroupID")
        rd.AddNew()
        rd.Fields("TestGroupID").Value = Val(txtTestGroupID.Text)
        rd.Fields("TestGroupName").Value = txtTestGroupName.Text
        rd.Update()
        rd.Close()
        wsDao.CommitTrans()
        blnTrans = False
        MsgBox("Test Group Saved", MsgBoxStyle.Information)
        ' Recorded only after the commit, so FormClosed selects a name that was actually stored.
        GetPickName = txtTestGroupName.Text
        Call CleanBox()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        ' The flag is set only after BeginTrans, so an error raised before the transaction opened
        ' skips the rollback.
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the grid under the current search, then clears both fields so the next save is
    ''' treated as a new entry.
    ''' </summary>
    Function CleanBox()
        GridLoad()
        txtTestGroupName.Text = ""
        txtTestGroupID.Text = ""
        cmdSave.Text = "&Save"
        txtTestGroupName.Focus()
    End Function

    ''' <summary>
    ''' Every keystroke re-runs the prefix query.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Call GridLoad()
    End Sub

    Private Sub txtTestGroupName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestGroupName.LostFocus
        txtTestGroupName.BackColor = Color.White
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.Rows.Count > 0 Then
            ' Passes the hidden ID of the current row to LyEdit before calling LvEditTestGroup.
            LyEdit = Grid.Rows(Grid.CurrentRow.Index).Cells(0).Value
            Call LvEditTestGroup()
        End If
    End Sub

End Class
