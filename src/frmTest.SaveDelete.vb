' Maintains lab test sub-groups and their tests through a DAO connection, cnDao, behind a Windows
' form. The grid holds one row per test: cells 0 to 23 carry the ID, name, units, range sets and
' flags in a fixed order, and cell 24 is a delete column. Double-clicking a row copies it into the
' edit boxes. cmdSave writes the sub-group header and then every grid row to the SubGroup and Test
' tables, with cmdSave's caption choosing between insert and edit. Deletes are refused while
' [Transaction] rows refer to the test or sub-group.
Imports DAO
Partial Public Class frmTest
    Inherits System.Windows.Forms.Form

    Private Sub Grid_DoubleClick(sender As Object, e As System.EventArgs) Handles Grid.DoubleClick
        ' The count check stops an empty grid from reaching CurrentRow. The cell indexes below
        ' must match the column order cmdSave_Click reads, because both use the same positions.
        If Grid.Rows.Count > 0 Then
            ' The caption change and the stored row index put the add button in update mode for
            ' the row just loaded.
            cmdAdd.Text = "&Update"
            GetSelectRowIndex = Grid.CurrentRow.Index
            txtTestID.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(0).Value
            txtTestName.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(1).Value
            txtUnits.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(2).Value
            txtDefaultValue.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(3).Value
            txtNormalRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(4).Value
            txtLowerRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(5).Value
            txtUpperRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(6).Value
            txtTestMethod.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(7).Value
            txtTestNotes.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(8).Value
            txtMNormalRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(9).Value
            txtMMinRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(10).Value
            txtMMaxRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(11).Value
            txtFNormalRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(12).Value
            txtFMinRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(13).Value
            txtFMaxRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(14).Value
            txtMCHNormalRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(15).Value
            txtMCHMinRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(16).Value
            txtMCHMaxRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(17).Value
            txtFCHNormalRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(18).Value
            txtFCHMinRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(19).Value
            txtFCHMaxRange.Text = Grid.Rows(Grid.CurrentRow.Index).Cells(20).Value
            ' Column 21 holds "Y" or something else. Only an exact "Y" ticks chkWidalTest.
            If Grid.Rows(Grid.CurrentRow.Index).Cells(21).Value = "Y" Then
                chkWidalTest.Checked = True
            Else
                chkWidalTest.Checked = False
            End If
            ' Val turns the cell into a number, which is then compared with "1". A cell of "1"
            ' ticks the box, while an empty or "0" cell gives 0 and clears it.
            If Val(Grid.Rows(Grid.CurrentRow.Index).Cells(22).Value) = "1" Then
                chkBold.Checked = True
            Else
                chkBold.Checked = False
            End If
            If Val(Grid.Rows(Grid.CurrentRow.Index).Cells(23).Value) = "1" Then
                chkUnderLine.Checked = True
            Else
                chkUnderLine.Checked = False
            End If
            Call txtTestName.Focus()
        End If
    End Sub
    Private Sub cmdAdd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        ' Enter on the add button runs GetAddItem, the same as a click would.
        If e.KeyCode = Keys.Enter Then
            Call GetAddItem()
        End If
    End Sub
    Private Sub chkUnderLine_GotFocus(sender As Object, e As System.EventArgs) Handles chkUnderLine.GotFocus
        chkUnderLine.BackColor = Color.MediumSeaGreen
    End Sub
    Private Sub chkUnderLine_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles chkUnderLine.KeyDown
        ' Enter on the last checkbox moves focus to the add button, so the keyboard path ends at
        ' cmdAdd.
        If e.KeyCode = Keys.Enter Then
            Call cmdAdd.Focus()
        End If
    End Sub
    Private Sub chkWidalTest_LostFocus(sender As Object, e As System.EventArgs) Handles chkWidalTest.LostFocus
        chkWidalTest.BackColor = Color.LightCyan
    End Sub
    Private Sub chkUnderLine_LostFocus(sender As Object, e As System.EventArgs) Handles chkUnderLine.LostFocus
        chkUnderLine.BackColor = Color.LightCyan
    End Sub
    Private Sub chkBold_LostFocus(sender As Object, e As System.EventArgs) Handles chkBold.LostFocus
        chkBold.BackColor = Color.LightCyan
    End Sub
    ''' <summary>
    ''' Looks up the group's ID by the combo text and puts it into txtTestGroupID. If no row
    ''' matches, the box keeps whatever it held before, and cmdSave stores that value. Appending ""
    ''' turns a Null field into an empty string.
    ''' </summary>
    Public Function GetTestGroupID()
        Dim Test As Recordset
        ' Quotes in the name are doubled so the name stays inside the SQL literal.
        Test = cnDao.OpenRecordset("Select TestGroupID From TestGroup Where TestGroupName Like '" & Replace(cboTestGroupName.Text, "'", "''") & "'")
        If Not Test.EOF Then
            txtTestGroupID.Text = Test.Fields("TestGroupID").Value & ""
        End If
        Test.Close()
    End Function
    ''' <summary>
    ''' Gives txtSubGroupID the next ID: the highest stored SubGroupID plus one. With a highest ID
    ''' of 7 the box gets 8. An empty table gives "1", and a Null top value counts as 0, which also
    ''' gives 1.
    ''' </summary>
    Public Function GetSubGroupIda()
        Dim TestCode As Recordset
        Dim TestGrNoMin As DBNull = DBNull.Value
        TestCode = cnDao.OpenRecordset("SELECT Top 1 SubGroupID from SubGroup Order by SubGroupID Desc")
        If Not TestCode.EOF Then
            txtSubGroupID.Text = IIf(TestCode.Fields(0).Value Is TestGrNoMin, 0, TestCode.Fields(0).Value) + 1
        Else
            txtSubGroupID.Text = "1"
        End If
        TestCode.Close()
    End Function
    ''' <summary>
    ''' Works like GetSubGroupIda, but on Test.TestID, writing to txtTestID. cmdSave calls it once
    ''' for each new grid row, after earlier rows are already updated, so each call returns one more
    ''' than the last.
    ''' </summary>
    Public Function GetTestIda()
        Dim TestCode As Recordset
        Dim TestGrNoMin As DBNull = DBNull.Value
        TestCode = cnDao.OpenRecordset("SELECT Top 1 TestID from Test Order by TestID Desc")
        If Not TestCode.EOF Then
            txtTestID.Text = IIf(TestCode.Fields(0).Value Is TestGrNoMin, 0, TestCode.Fields(0).Value) + 1
        Else
            txtTestID.Text = "1"
        End If
        TestCode.Close()
    End Function
    ''' <summary>
    ''' Returns True unless a sub-group with the same trimmed name exists while txtSubGroupID is
    ''' blank or zero, which is a new entry. When editing, the ID is non-zero, so a match on the
    ''' record's own name passes. On the early exit the result stays at its default of False.
    ''' </summary>
    Function already() As Boolean
        Dim rst As Recordset
        rst = cnDao.OpenRecordset("select * from SubGroup where SubGroupName like '" & Replace(Trim(txtSubGroupName.Text), "'", "''") & "'")
        If Not rst.EOF Then
            If Val(txtSubGroupID.Text) = 0 Then
                If MsgBox("Master Already Exits", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "") = MsgBoxResult.Ok Then
                    Call txtSubGroupName.Focus()
                End If
                rst.Close()
                Exit Function
            End If
        End If
        rst.Close()
        already = True
    End Function
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo err2
        ' Checks run in this order: group chosen, sub-group name given, at least one test row, no
        ' clash on a new name. Any failure returns before the transaction starts.
        If cboTestGroupName.Text = "" Then
            MsgBox("Select TestGroupName", MsgBoxStyle.Information)
            Call cboTestGroupName.Focus()
            Exit Sub
        End If
        If Trim(txtSubGroupName.Text) = "" Then
            MsgBox("Select Test Name", MsgBoxStyle.Information)
            Call cboTestGroupName.Focus()
            Exit Sub
        End If
        If Grid.Rows.Count = 0 Then
            MsgBox("Enter Sub Test First", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not already() Then Exit Sub

        Dim Test As Recordset
        Dim VRow As Integer
        Dim wsDao As Workspace
        Dim blnTrans As Boolean
        ' The writes run in one transaction. If one fails, err2 rolls back those already run, so
        ' an edited sub-group keeps its stored rows.
        wsDao = New DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        blnTrans = True
        ' The "&Save" caption means a new sub-group, which needs a fresh ID. Any other caption
        ' means an edit. Then the stored header and tests are deleted and the name is copied into
        ' both transaction tables, and the rows are inserted again below under the same ID.
        If cmdSave.Text = "&Save" Then
            Call GetSubGroupIda()
        Else
            cnDao.Execute("delete * From SubGroup Where SubGroupID=" & Val(txtSubGroupID.Text) & "")
            cnDao.Execute("delete * From Test Where SubGroupID=" & Val(txtSubGroupID.Text) & "")
            cnDao.Execute("Update [Transaction] Set SubGroupName='" & Replace(txtSubGroupName.Text, "'", "''") & "' Where SubGroupID=" & Val(txtSubGroupID.Text) & "")
            cnDao.Execute("Update [Transaction1] Set SubGroupName='" & Replace(txtSubGroupName.Text, "'", "''") & "' Where SubGroupID=" & Val(txtSubGroupID.Text) & "")
        End If
        ' Called here so that the group ID written to the header and to every test row matches the
        ' combo text at save time.
        Call GetTestGroupID()
        ' This recordset is opened only to call AddNew. Its ordering has no effect on the row that
        ' gets appended.
        Test = cnDao.OpenRecordset("Select * From SubGroup Order BY SubGroupID")
        Test.AddNew()
        Test.Fields("SubGroupID").Value = Val(txtSubGroupID.Text)
        Test.Fields("SubGroupName").Value = txtSubGroupName.Text
        Test.Fields("Cost").Value = Val(txtCost.Text)
        Test.Fields("ShortName").Value = txtShortName.Text
        Test.Fields("Method").Value = txtMethod.Text
        Test.Fields("Notes").Value = txtNotes.Text
        Test.Fields("TestGroupID").Value = Val(txtTestGroupID.Text)
        Test.Fields("TestGroupName").Value = cboTestGroupName.Text
        Test.Update()
        Test.Close()
        Test = cnDao.OpenRecordset("Select * From Test Order BY TestID")
        ' A grid row whose cell 0 is blank or zero is new and gets the next TestID. Other rows
        ' keep their stored ID, so [Transaction] rows that point to those tests still match after
        ' an edit.
        For VRow = 0 To Grid.Rows.Count - 1
            Test.AddNew()
            If Val(Grid.Rows(VRow).Cells(0).Value) = 0 Then
                Call GetTestIda()
                Test.Fields("TestID").Value = Val(txtTestID.Text)
            Else
                Test.Fields("TestID").Value = Val(Grid.Rows(VRow).Cells(0).Value)
            End If
            Test.Fields("TestName").Value = Grid.Rows(VRow).Cells(1).Value & ""
            Test.Fields("TestGroupID").Value = Val(txtTestGroupID.Text)
            Test.Fields("TestGroupName").Value = cboTestGroupName.Text
            Test.Fields("SubGroupID").Value = Val(txtSubGroupID.Text)
            Test.Fields("SubGroupName").Value = txtSubGroupName.Text
            Test.Fields("Units").Value = Grid.Rows(VRow).Cells(2).Value & ""
            Test.Fields("OM2").Value = Grid.Rows(VRow).Cells(3).Value & ""
            Test.Fields("NormalRange").Value = Grid.Rows(VRow).Cells(4).Value & ""
            ' Text columns are stored with & "", and numeric ones go through Val, so an empty cell
            ' becomes 0. A value such as "3.5 mg" becomes 3.5.
            Test.Fields("LowerRange1").Value = Val(Grid.Rows(VRow).Cells(5).Value)
            Test.Fields("UpperRange1").Value = Val(Grid.Rows(VRow).Cells(6).Value)
            Test.Fields("TestMethod").Value = Grid.Rows(VRow).Cells(7).Value & ""
            Test.Fields("Notes").Value = Grid.Rows(VRow).Cells(8).Value & ""
            Test.Fields("MNormalRange").Value = Grid.Rows(VRow).Cells(9).Value & ""
            Test.Fields("MLowerRange").Value = Val(Grid.Rows(VRow).Cells(10).Value)
            Test.Fields("MUpperRange").Value = Val(Grid.Rows(VRow).Cells(11).Value)
            Test.Fields("FNormalRange").Value = Grid.Rows(VRow).Cells(12).Value & ""
            Test.Fields("FLowerRange").Value = Val(Grid.Rows(VRow).Cells(13).Value)
            Test.Fields("FUpperRange").Value = Val(Grid.Rows(VRow).Cells(14).Value)
            Test.Fields("MCHNormalRange").Value = Grid.Rows(VRow).Cells(15).Value & ""
            Test.Fields("MCHLowerRange").Value = Val(Grid.Rows(VRow).Cells(16).Value)
            Test.Fields("MCHUpperRange").Value = Val(Grid.Rows(VRow).Cells(17).Value)
            Test.Fields("FCHNormalRange").Value = Grid.Rows(VRow).Cells(18).Value & ""
            Test.Fields("FCHLowerRange").Value = Val(Grid.Rows(VRow).Cells(19).Value)
            Test.Fields("FCHUpperRange").Value = Val(Grid.Rows(VRow).Cells(20).Value)
            Test.Fields("OM4").Value = Grid.Rows(VRow).Cells(21).Value & ""
            Test.Fields("ON6").Value = Val(Grid.Rows(VRow).Cells(22).Value) 'Bold
            Test.Fields("ON7").Value = Val(Grid.Rows(VRow).Cells(23).Value) 'UnderLine
            ' ON1 records the row's place in the grid, counting from 1. The third grid row, with
            ' VRow 2, stores 3.
            Test.Fields("ON1").Value = Val(VRow) + 1
            Test.Fields("SubGroupMethod").Value = txtMethod.Text
            Test.Fields("SubGroupNotes").Value = txtNotes.Text
            Test.Update()
        Next
        Test.Close()
        ' The commit runs only after every row is written. blnTrans is cleared right away so the
        ' handler below will not roll back work that is already committed.
        wsDao.CommitTrans()
        blnTrans = False
        MsgBox("Test has been Added", MsgBoxStyle.Information)
        Call CleanBox()
        Exit Sub
err2:
        ' Any error from the code above lands here. The message shows first, and then the rollback
        ' runs only if a transaction is still open. The form keeps its entries, so the user can
        ' fix them and save again.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub
    ''' <summary>
    ''' Clears the sub-group header boxes and the grid and sets cmdSave back to "&amp;Save", so the
    ''' next save counts as new. It also turns off Delete until a sub-group is loaded again. The
    ''' per-test range boxes other than txtTestID keep their text.
    ''' </summary>
    Public Function CleanBox()
        txtTestGroupID.Text = ""
        txtSubGroupID.Text = ""
        txtTestID.Text = ""
        txtSubGroupName.Text = ""
        txtCost.Text = ""
        txtShortName.Text = ""
        txtNotes.Text = ""
        txtMethod.Text = ""
        Grid.Rows.Clear()
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        Call cboTestGroupName.Focus()
    End Function
    Private Sub txtSubGroupName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSubGroupName.TextChanged

    End Sub
    Private Sub lblClose_Click(sender As System.Object, e As System.EventArgs) Handles lblClose.Click
        ' Hides the extra ranges panel and returns focus to the method box.
        fraOtherRanges.Visible = False
        Call txtTestMethod.Focus()
    End Sub
    Private Sub cboTestGroupName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTestGroupName.SelectedIndexChanged

    End Sub
    Private Sub Grid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        On Error GoTo err1
        ' A RowIndex of -1 is the header row. Column 24 is the delete column. Removing a row only
        ' changes the grid. The stored Test row goes away at the next edit save, because that save
        ' deletes every test of the sub-group and re-inserts only the rows still in the grid.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 24 Then
            ' A row whose ID is blank gives Val 0 here, so the check looks for TestID 0.
            If recordentry(Val(Grid.Rows(e.RowIndex).Cells(0).Value)) = False Then Exit Sub
            If MsgBox("Test Name: " & Grid.Rows(e.RowIndex).Cells(1).Value & vbCrLf & "Are you sure you want to Delete this Test?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Grid.Rows.RemoveAt(e.RowIndex)
            End If
        End If
        Exit Sub
err1:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub
    Private Sub txtMNormalRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMNormalRange.TextChanged

    End Sub
    Private Sub txtMMinRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMMinRange.TextChanged

    End Sub
    Private Sub txtMMaxRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMMaxRange.TextChanged

    End Sub
    Private Sub txtFNormalRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFNormalRange.TextChanged

    End Sub
    Private Sub txtFMinRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFMinRange.TextChanged

    End Sub
    Private Sub txtFMaxRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFMaxRange.TextChanged

    End Sub
    Private Sub txtMCHNormalRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMCHNormalRange.TextChanged

    End Sub
    Private Sub txtMCHMinRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMCHMinRange.TextChanged

    End Sub
    Private Sub txtMCHMaxRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMCHMaxRange.TextChanged

    End Sub
    Private Sub txtFCHNormalRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFCHNormalRange.TextChanged

    End Sub
    Private Sub txtFCHMinRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFCHMinRange.TextChanged

    End Sub
    Private Sub txtFCHMaxRange_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFCHMaxRange.TextChanged

    End Sub
    Private Sub cmd1_0_Click(sender As System.Object, e As System.EventArgs) Handles cmd1_0.Click
        ' The three copy buttons chain: M to F, F to MCH, then MCH to FCH. Pressing them in that
        ' order spreads the first set to all four.
        txtFNormalRange.Text = txtMNormalRange.Text
        txtFMinRange.Text = txtMMinRange.Text
        txtFMaxRange.Text = txtMMaxRange.Text
    End Sub
    Private Sub cmd1_1_Click(sender As System.Object, e As System.EventArgs) Handles cmd1_1.Click
        txtMCHNormalRange.Text = txtFNormalRange.Text
        txtMCHMinRange.Text = txtFMinRange.Text
        txtMCHMaxRange.Text = txtFMaxRange.Text
    End Sub
    Private Sub cmd1_2_Click(sender As System.Object, e As System.EventArgs) Handles cmd1_2.Click
        txtFCHNormalRange.Text = txtMCHNormalRange.Text
        txtFCHMinRange.Text = txtMCHMinRange.Text
        txtFCHMaxRange.Text = txtMCHMaxRange.Text
    End Sub
    ''' <summary>
    ''' Returns True only when no [Transaction] row uses the test ID. Otherwise it shows the refusal
    ''' and returns the default False. In both branches the recordset is closed before the message
    ''' box, so it is not held open while the box waits.
    ''' </summary>
    Public Function recordentry(ByVal vTestID) As Boolean
        Dim Test As Recordset
        Test = cnDao.OpenRecordset("select * from [Transaction] where [TestID] =" & Val(vTestID) & "")
        If Not Test.EOF Then
            Test.Close()
            If MsgBox("This Test has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete") = MsgBoxResult.Ok Then Exit Function
        Else
            Test.Close()
            recordentry = True
        End If
    End Function
    ''' <summary>
    ''' Does the same check for the whole sub-group. It returns False and moves focus to the name
    ''' box when any [Transaction] row carries txtSubGroupID. The recordset is closed after the
    ''' message in both cases.
    ''' </summary>
    Public Function GetCheckSubGroupEntry() As Boolean
        Dim Test As Recordset
        Test = cnDao.OpenRecordset("select *  from [Transaction]  where SubGroupID  = " & Val(txtSubGroupID.Text) & "")
        If Not Test.EOF Then
            If MsgBox("This Test has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete") = MsgBoxResult.Ok Then Call txtSubGroupName.Focus()
        Else
            GetCheckSubGroupEntry = True
        End If
        Test.Close()
    End Function
    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click
        Dim QdDel As DAO.QueryDef
        ' The usage check comes before the confirmation, so a sub-group that is in use never
        ' reaches the prompt.
        If Not GetCheckSubGroupEntry() Then Exit Sub
        If MsgBox("TestGroup Name : " & txtSubGroupName.Text & vbCr & "Are you sure you want to Delete this TestGroup?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' The tests go first, then the header. The header delete passes the ID as a Double
            ' parameter, which matches the Double that Val returns.
            cnDao.Execute("delete * From Test Where SubGroupID=" & Val(txtSubGroupID.Text) & "")
            ' The group's own SubGroup row goes too, or the package and formula masters still offer it.
            QdDel = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Delete * From SubGroup Where SubGroupID=pID")
            QdDel.Parameters("pID").Value = Val(txtSubGroupID.Text)
            QdDel.Execute()
            MsgBox("Test Deleted", MsgBoxStyle.Information)
            Call CleanBox()
        End If
    End Sub
End Class
