''' <summary>
''' Maintains the TestGroup rows flagged UnderGroup 'Y': a grid lists them, filtered by the search
''' box, and a set of text boxes holds one record for entry or editing. Saving rejects a blank name
''' and asks already whether another group has the name, then either numbers a new row through ida
''' or replaces the stored one, inside a workspace transaction. Deleting first asks recordentry
''' whether the name appears in the Transaction table. After a save or delete, CleanBox reloads the
''' grid and empties the boxes, and the emptied ID box is what makes the next save count as a new
''' entry.
''' </summary>
Public Class frmSubGroup
    Private GetSaveText As String = "&Save"

    Private Sub frmSubGroup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ''' <summary>
    ''' Marking these three keys handled stops them from being typed, so the square brackets and
    ''' single quotes never reach the names that the SQL strings below embed inside quotes.
    ''' </summary>
    Private Sub frmSubGroup_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub frmSubGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Column 0 holds the TestGroupID and is hidden; Grid_DoubleClick reads it back from there,
        ' so the column order here must match the cells that GridLoad fills.
        Grid.ColumnCount = 5

        Grid.Columns(0).HeaderText = "ID"
        Grid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        Grid.Columns(0).Visible = False

        Grid.Columns(1).HeaderText = "Test Group"
        Grid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(1).Width = 300

        Grid.Columns(2).HeaderText = "Short"
        Grid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(2).Width = 150

        Grid.Columns(3).HeaderText = "Method"
        Grid.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(3).Width = 150

        ' Cost is the only right-aligned column.
        Grid.Columns(4).HeaderText = "Cost"
        Grid.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(4).Width = 150

        GridLoad()

    End Sub
    Public Function GridLoad()

        On Error GoTo Errhand

        Dim I As String
        Dim Rs As DAO.Recordset

        ' The search text is a prefix because Jet's Like uses * as its wildcard, so "Ab" matches
        ' "Abc" and an empty box gives "*", which lists every group. Doubling single quotes keeps
        ' a typed quote inside the SQL string. Only UnderGroup='Y' rows are listed, which is the
        ' flag cmdSave writes.
        Rs = cnDao.OpenRecordset("Select * From [TestGroup] Where UnderGroup='Y' And TestGroupName Like '" & Replace(txtSearch.Text, "'", "''") & "*' Order By [TestGroupName]", , )

        Grid.Rows.Clear()

        Do While Rs.EOF = False


            I = Grid.Rows.Add(Rs![TestGroupID].Value)
            ' Appending "" turns a Null field into an empty string before it goes into the cell.
            Grid.Rows(I).Cells(1).Value = (Rs![TestGroupName].Value & "")
            Grid.Rows(I).Cells(2).Value = (Rs![ShortName].Value & "")
            Grid.Rows(I).Cells(3).Value = (Rs![Method].Value & "")
            Grid.Rows(I).Cells(4).Value = (Rs![Cost].Value & "")

            Rs.MoveNext()
        Loop

        Rs.Close()
        Exit Function
Errhand:
        ' Any failure while querying or filling the grid ends in this message; the grid keeps
        ' whatever rows were added before the error.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
        Exit Function
    End Function
    Private Sub txtTestGroupName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTestGroupName.GotFocus
        With txtTestGroupName
            .BackColor = Color.FromArgb(192, 255, 192)
        End With
    End Sub
    Private Sub txtTestGroupName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTestGroupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An all-capitals name such as "ABC" is left as typed; anything else is put into
            ' proper case, so "blood sugar" and "bLOOD sugar" both become "Blood Sugar".
            If txtTestGroupName.Text = UCase(txtTestGroupName.Text) Then
            Else
                txtTestGroupName.Text = StrConv(txtTestGroupName.Text, VbStrConv.ProperCase, 0)
            End If
            ' A duplicate name keeps focus in this box instead of moving on to the short name.
            If already() = False Then
                Exit Sub
            End If
            txtShortName.Focus()
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' recordentry returns False when the name is used in a transaction, and shows its own
        ' message in that case.
        If recordentry() = False Then Exit Sub

        If MsgBox("TestGroup Name : " & txtTestGroupName.Text & vbCr & "Are you sure you want to Delete this TestGroup?", vbQuestion + vbYesNo, "") = vbYes Then
            ' The row is deleted by ID, while the usage check above matched by name.
            cnDao.Execute("delete * From TestGroup Where TestGroupID=" & Val(txtTestGroupID.Text) & "")
            MsgBox("TestGroup Delete", vbInformation, "")
            CleanBox()
        Else
            ' Answering No also disables the Delete button.
            Me.cmdDelete.Enabled = False
        End If
    End Sub
    Function recordentry() As Boolean

        Dim Rsa As DAO.Recordset
        ' The lookup compares the Per column with the group name as text, not with the ID.
        Rsa = cnDao.OpenRecordset("select *  from [Transaction]  where Per  = '" & Replace(txtTestGroupName.Text, "'", "''") & "'", , )
        If Rsa.EOF = False Then
            If MsgBox("This Master has been use in Transaction Can't be Deleted", vbCritical, "Can't be Delete") = vbOK Then
                txtTestGroupName.Focus()
            End If
        Else
            ' The function value defaults to False, so only an empty result reaches True.
            recordentry = True
        End If
        Rsa.Close()
    End Function
    ''' <summary>
    ''' Returns True when the name may be saved. It returns False, after a message, only for a
    ''' name another group already has.
    ''' </summary>
    Function already() As Boolean

        Dim Rs As DAO.Recordset

        ' The name is trimmed here, so "Abc " and "Abc" count as the same name.
        Rs = cnDao.OpenRecordset("select * from TestGroup where TestGroupName like '" & Replace(Trim(txtTestGroupName.Text), "'", "''") & "'", , )
        If Rs.EOF = False Then
            ' A matching name blocks the save unless it is the group being edited.
            If Val(txtTestGroupID.Text) = 0 Or Val(Rs.Fields("TestGroupID").Value) <> Val(txtTestGroupID.Text) Then

                ' For example, with 7 in the ID box and the match stored under 7 this is skipped;
                ' with the match under 3, or with a blank ID box (Val gives 0), the message
                ' appears and False is returned.
                If MsgBox("Test Group Already Exits", vbInformation, "") = vbOK Then txtTestGroupName.Focus()
                Rs.Close()
                Exit Function
            End If
        End If
        Rs.Close()
        already = True
    End Function
    Function ida()
        Dim ny As System.DBNull = System.DBNull.Value
        Dim Rstyu As DAO.Recordset

        ' Only the highest ID is read, so the new ID is one above it: a top ID of 12 gives "13".
        ' IDs freed below the top are not reused.
        Rstyu = cnDao.OpenRecordset("select Top 1 TestGroupID From [TestGroup] Order By TestGroupID Desc", , )

        If Rstyu.EOF = False Then
            ' A Null highest ID counts as 0, so the new ID becomes 1, the same as an empty table.
            txtTestGroupID.Text = IIf(Rstyu.Fields(0).Value Is ny, 0, Rstyu.Fields(0).Value) + 1
        Else
            txtTestGroupID.Text = "1"
        End If

        Rstyu.Close()

    End Function
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo Errhand
        Dim Rs As DAO.Recordset
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        ' Trim makes a name of only spaces count as blank.
        If Trim(txtTestGroupName.Text) = "" Then
            MsgBox("Fill Up TestGrouping", vbInformation)
            txtTestGroupName.Focus()
            Exit Sub
        End If

        ' already shows its own message before returning False, so the save stops without one
        ' here.
        If already() = False Then Exit Sub

        ' A blank or zero ID means a new entry, so ida assigns the next number. Any other ID is an
        ' edit, which removes the stored row and adds it again below under the same ID, with every
        ' field taken from the form. Both run in one transaction, so if the row can't be added
        ' again, Errhand rolls back the delete.
        wsDao = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        blnTrans = True
        If Val(txtTestGroupID.Text) = 0 Then
            Call ida()
        Else
            cnDao.Execute("delete * From TestGroup Where TestGroupID=" & Val(txtTestGroupID.Text) & "")
            cnDao.Execute("Update [TestGroup] Set TestGroupName='" & Replace(txtTestGroupName.Text, "'", "''") & "'" & " Where TestGroupID=" & Int(txtTestGroupID.Text) & "")
        End If

        ' The whole table is opened only to add one row with AddNew; the ID comes from the box,
        ' filled by ida for a new entry or kept from the edited row.
        Rs = cnDao.OpenRecordset("Select * From TestGroup Order BY TestGroupID", , )
        Rs.AddNew()
        Rs.Fields("TestGroupID").Value = Val(txtTestGroupID.Text)
        Rs.Fields("TestGroupName").Value = txtTestGroupName.Text
        ' Setting UnderGroup to 'Y' is what makes the saved row appear in GridLoad's list.
        Rs.Fields("UnderGroup").Value = "Y"
        ' Val reads the leading number of the text, so "12.5" stays 12.5 and a blank box stores 0.
        Rs.Fields("Cost").Value = Val(txtCost.Text)
        Rs.Fields("ShortName").Value = txtShortName.Text
        Rs.Fields("PrintName").Value = txtPrintName.Text
        Rs.Fields("Method").Value = txtMethod.Text
        Rs.Fields("Notes").Value = txtNotes.Text
        Rs.Update(1, False)
        Rs.Close()
        wsDao.CommitTrans()
        ' Clearing the flag right after the commit means an error later in this method, such as
        ' during CleanBox, will not call Rollback on a transaction that has already ended.
        blnTrans = False

        MsgBox("Sub Group has been Added", vbInformation)

        CleanBox()

        Exit Sub
Errhand:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        ' Rollback runs only while a transaction begun above is still open; an error from the
        ' earlier checks reaches here with blnTrans still False.
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
        Exit Sub
    End Sub
    Function CleanBox()
        ' The grid is reloaded first so it reflects the row that was just saved or deleted.
        GridLoad()
        txtTestGroupName.Text = ""
        ' Emptying the ID box makes Val return 0, so the next save is treated as a new entry and
        ' numbered by ida.
        txtTestGroupID.Text = ""
        txtCost.Text = ""
        txtShortName.Text = ""
        txtPrintName.Text = ""
        txtMethod.Text = ""
        txtNotes.Text = ""
        ' The Save button's caption is restored to its default text.
        cmdSave.Text = "&Save"

        txtTestGroupName.Focus()
    End Function
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' The list is queried again on every change to the search text.
        GridLoad()
    End Sub
    Private Sub txtTestGroupName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTestGroupName.LostFocus
        With txtTestGroupName
            .BackColor = Color.White
        End With
    End Sub

    ''' <summary>
    ''' The count check keeps a double-click on an empty grid from reading a row.
    ''' </summary>
    Private Sub Grid_DoubleClick(sender As Object, e As EventArgs) Handles Grid.DoubleClick
        If Grid.Rows.Count > 0 Then
            ' The hidden column 0 supplies the TestGroupID, which goes into LyEdit before
            ' LvEditSubGroup is called.
            LyEdit = Grid.Rows(Grid.CurrentRow.Index).Cells(0).Value
            LvEditSubGroup()
        End If
    End Sub

    ''' <summary>
    ''' Each entry box turns light green while it has focus and white again when it loses focus.
    ''' </summary>
    Private Sub txtShortName_GotFocus(sender As Object, e As EventArgs) Handles txtShortName.GotFocus
        With txtShortName
            .BackColor = Color.FromArgb(192, 255, 192)
        End With
    End Sub

    ''' <summary>
    ''' Enter moves focus through the entry boxes in order: name, short name, cost, print name,
    ''' method, notes, then the Save button.
    ''' </summary>
    Private Sub txtShortName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtShortName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCost.Focus()
        End If
    End Sub

    Private Sub txtShortName_LostFocus(sender As Object, e As EventArgs) Handles txtShortName.LostFocus
        With txtShortName
            .BackColor = Color.White
        End With
    End Sub

    Private Sub txtCost_GotFocus(sender As Object, e As EventArgs) Handles txtCost.GotFocus
        With txtCost
            .BackColor = Color.FromArgb(192, 255, 192)
        End With
    End Sub

    Private Sub txtCost_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCost.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPrintName.Focus()
        End If
    End Sub

    Private Sub txtCost_LostFocus(sender As Object, e As EventArgs) Handles txtCost.LostFocus
        With txtCost
            .BackColor = Color.White
        End With
    End Sub

    Private Sub txtPrintName_GotFocus(sender As Object, e As EventArgs) Handles txtPrintName.GotFocus
        With txtPrintName
            .BackColor = Color.FromArgb(192, 255, 192)
        End With
    End Sub

    Private Sub txtPrintName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrintName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMethod.Focus()
        End If
    End Sub

    Private Sub txtPrintName_LostFocus(sender As Object, e As EventArgs) Handles txtPrintName.LostFocus
        With txtPrintName
            .BackColor = Color.White
        End With
    End Sub

    Private Sub txtMethod_GotFocus(sender As Object, e As EventArgs) Handles txtMethod.GotFocus
        With txtMethod
            .BackColor = Color.FromArgb(192, 255, 192)
        End With
    End Sub

    Private Sub txtMethod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMethod.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNotes.Focus()
        End If
    End Sub

    Private Sub txtMethod_LostFocus(sender As Object, e As EventArgs) Handles txtMethod.LostFocus
        With txtMethod
            .BackColor = Color.White
        End With
    End Sub

    Private Sub txtNotes_GotFocus(sender As Object, e As EventArgs) Handles txtNotes.GotFocus
        With txtNotes
            .BackColor = Color.FromArgb(192, 255, 192)
        End With
    End Sub

    Private Sub txtNotes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNotes.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSave.Focus()
        End If
    End Sub

    Private Sub txtNotes_LostFocus(sender As Object, e As EventArgs) Handles txtNotes.LostFocus
        With txtNotes
            .BackColor = Color.White
        End With
    End Sub

    Private Sub txtTestGroupName_TextChanged(sender As Object, e As EventArgs) Handles txtTestGroupName.TextChanged

    End Sub

    Private Sub txtShortName_TextChanged(sender As Object, e As EventArgs) Handles txtShortName.TextChanged

    End Sub

    Private Sub txtCost_TextChanged(sender As Object, e As EventArgs) Handles txtCost.TextChanged

    End Sub

    Private Sub txtPrintName_TextChanged(sender As Object, e As EventArgs) Handles txtPrintName.TextChanged

    End Sub
End Class
