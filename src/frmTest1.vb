''' <summary>
''' Maintains the Test table of test names. The grid lists tests whose names start with the search
''' text, and double-clicking a row passes its ID to LyEdit and LvEditTest1. Save checks the name
''' with already(), then inside a transaction either takes the next ID from ida() or, for an
''' existing ID, deletes the row, renames it in TestRates and PartyRates and re-adds it. Delete
''' refuses IDs still used in Crate. CleanBox resets the form after each save or delete. When
''' txtEntryFocus reads SampelEntry, closing the form copies the last saved name into
''' frmSampleEntry.
''' </summary>
Public Class frmTest1
    ''' <summary>
    ''' GetPickName stays empty until a save commits, then holds the saved name for FormClosed.
    ''' </summary>
    Private GetSaveText As String = "&Save", GetPickName As String

    Private Sub frmTest1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        ' The name is handed back only when txtEntryFocus is SampelEntry and a save has happened;
        ' any error here is passed over by Resume Next.
        If txtEntryFocus.Text = "SampelEntry" Then
            If GetPickName <> "" Then
                frmSampleEntry.txtTestName.Text = GetPickName
            End If
        End If
        Err.Clear()
    End Sub

    Private Sub frmTest1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmTest1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Grid
            .ColumnCount = 2
            .Columns(0).HeaderText = "ID"
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 200
        End With
        GridLoad()
    End Sub
    Function GridLoad()
        On Error GoTo ErrHand
        Dim myKey As String
        ' Quotes in the search text are doubled and * is appended, so Like matches names that
        ' start with the text; e.g. O'Neil becomes Like 'O''Neil*', and an empty search lists
        ' every test.
        Dim mySet As DAO.Recordset = cnDao.OpenRecordset("Select * From [Test] Where TestName Like '" & Replace(txtSearch.Text, "'", "''") & "*' Order By TestName")
        Grid.Rows.Clear()
        While Not mySet.EOF
            ' Rows.Add returns the new row's index, which is used to fill the name column of that
            ' same row.
            myKey = Grid.Rows.Add(mySet.Fields("TestID").Value)

            Grid.Rows(myKey).Cells(1).Value = mySet.Fields("TestName").Value
            mySet.MoveNext()
        End While
        mySet.Close()
        Exit Function
ErrHand:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information)
    End Function
    Private Sub txtTestName_GotFocus(sender As Object, e As System.EventArgs) Handles txtTestName.GotFocus
        txtTestName.BackColor = Color.FromArgb(&HC0, &HFF, &HC0)
    End Sub
    Private Sub txtTestName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTestName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Names typed wholly in capitals are kept as they are; anything else becomes proper
            ' case, e.g. blood sugar becomes Blood Sugar.
            If txtTestName.Text = UCase(txtTestName.Text) Then
            Else
                txtTestName.Text = StrConv(txtTestName.Text, VbStrConv.ProperCase)
            End If
            ' Focus moves to Save only when already() accepts the name; otherwise already() has
            ' put focus back on the name box.
            If Not already() Then
            Else
                cmdSave.Focus()
            End If
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click

        ' Delete goes ahead only when recordentry finds no Crate row using this TestID.
        If recordentry() = False Then Exit Sub
        If MsgBox("Test Name : " + Me.txtTestName.Text + vbCr + "Are you sure you want to Delete this Test?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            ' Val turns a blank ID into 0, so with no test loaded the delete targets TestID = 0.
            cnDao.Execute("delete * From Test Where TestID=" & Val(txtTestID.Text) & "")
            MsgBox("Test Delete", MsgBoxStyle.Information, "")
            CleanBox()
        End If
    End Sub
    Function recordentry() As Boolean

        ' Returns False, the default, after warning the user when any Crate row references the ID;
        ' it returns True only when none does.
        Dim mySet_Dao As DAO.Recordset = cnDao.OpenRecordset("select *  from [Crate]  where TestID  = " & Val(txtTestID.Text) & "")
        If Not mySet_Dao.EOF Then
            If MsgBox("This Master has been use in Transaction Can't be Deleted", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Can't be Delete") = vbOK Then
                Me.txtTestName.Focus()
            End If
        Else
            recordentry = True
        End If
        mySet_Dao.Close()
    End Function
    Function already() As Boolean

        ' Like without a wildcard compares the whole name, with quotes doubled as in GridLoad. A
        ' match blocks only a new entry (ID 0); when an ID is loaded the match is allowed, since
        ' it may be that row itself. Returns True when the name may be saved.
        Dim mySet_Dao As DAO.Recordset = cnDao.OpenRecordset("select * from Test where TestName like '" & Replace(Me.txtTestName.Text, "'", "''") & "'")
        If Not mySet_Dao.EOF Then
            If Val(txtTestID.Text) = 0 Then
                If MsgBox("Master Already Exits", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "") = vbOK Then
                    Me.txtTestName.Focus()
                End If
                mySet_Dao.Close()
                Exit Function
            End If
        End If
        mySet_Dao.Close()
        already = True

    End Function
    Function ida()

        Dim myset_Dao As DAO.Recordset = cnDao.OpenRecordset("select Max([TestID]) From [Test]")
        If Not myset_Dao.EOF Then
            ' The next ID is the current maximum plus one, or 1 when the table is empty and Max
            ' returns Null; e.g. a maximum of 7 gives 8.
            Me.txtTestID.Text = IIf(myset_Dao.Fields(0).Value Is System.DBNull.Value, 0, myset_Dao.Fields(0).Value) + 1
        End If
        myset_Dao.Close()
    End Function
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        On Error GoTo ErrHand
        If txtTestName.Text = "" Then
            MsgBox("Fill Up CarteType Name", MsgBoxStyle.Information)
            Me.txtTestName.Focus()
            Exit Sub
        End If
        If Not already() Then
            Exit Sub
        End If
        ' The save runs in one transaction. If the new row can't be added, ErrHand rolls back
        ' the delete and renames, so an edited test keeps its stored row.
        wsDao = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        blnTrans = True
        Call GetSaveRecord()
        wsDao.CommitTrans()
        blnTrans = False
        ' Set only after the commit, so FormClosed hands back a name that was stored.
        GetPickName = txtTestName.Text
        MsgBox("New Test has been Added", MsgBoxStyle.Information)
        Call CleanBox()
        Exit Sub
ErrHand:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub


    Function GetSaveRecord()
        Dim myTradersSet_Dao As DAO.Recordset

        ' ID 0 marks a new entry. Any other ID is replaced: its row is deleted, and its rows in
        ' TestRates and PartyRates take the new name before the row is added back.
        If Val(txtTestID.Text) = 0 Then
            Call ida()
        Else
            cnDao.Execute("delete * From Test Where TestID=" & Val(txtTestID.Text) & "")
            cnDao.Execute("Update [TestRates] Set TestName='" & Replace(txtTestName.Text, "'", "''") & "' Where TestID=" & Val(txtTestID.Text) & "")
            cnDao.Execute("Update [PartyRates] Set TestName='" & Replace(txtTestName.Text, "'", "''") & "' Where TestID=" & Val(txtTestID.Text) & "")
        End If
        myTradersSet_Dao = cnDao.OpenRecordset("Select * From Test Order BY TestID")
        myTradersSet_Dao.AddNew()
        ' txtTestID holds either the ID from ida() or the edited one, so an edited test keeps its
        ' ID.
        myTradersSet_Dao.Fields("TestID").Value = Val(txtTestID.Text)
        myTradersSet_Dao.Fields("TestName").Value = txtTestName.Text
        myTradersSet_Dao.Update()
        myTradersSet_Dao.Close()
    End Function
    Function CleanBox()

        ' Reloading the grid first makes it show the save or delete just made.
        GridLoad()
        txtTestName.Text = ""
        txtTestID.Text = ""
        cmdSave.Text = "&Save"
        Me.txtTestName.Focus()
    End Function

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        GridLoad()
    End Sub

    Private Sub txtTestName_LostFocus(sender As Object, e As EventArgs) Handles txtTestName.LostFocus
        Me.txtTestName.BackColor = Color.White
    End Sub

    Private Sub Grid_DoubleClick(sender As Object, e As EventArgs) Handles Grid.DoubleClick
        If Grid.Rows.Count > 0 Then
            ' Cells(0) is the hidden TestID column filled in GridLoad.
            LyEdit = Grid.Rows(Grid.CurrentRow.Index).Cells(0).Value
            Call LvEditTest1()
        End If
    End Sub

    Private Sub txtOurCost_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then cmdSave.Focus()
    End Sub

    Private Sub txtTestName_TextChanged(sender As Object, e As EventArgs) Handles txtTestName.TextChanged

    End Sub
End Class
