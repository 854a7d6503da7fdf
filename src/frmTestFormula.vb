' Lets a user build a formula for a lab test and store it in the Formula table through the shared
' DAO connection cnDao. On load, the form fills the subgroup combo and the Lv2 list of saved
' formulas. Pressing Enter in the subgroup combo loads that subgroup's tests into the test combo
' and into LvTest. Double-clicking a test in LvTest inserts its name in braces, and the operator
' buttons append symbols to txtFormulaName. Saving looks up the subgroup and test IDs into text
' boxes, replaces any formula row for that test, then resets the form.
Imports DAO

Public Class frmTestFormula
    Private Sub frmTestFormula_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmTestFormula_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Marks '[', ']' and apostrophe keystrokes as handled so they are not typed; every other
        ' character passes through unchanged.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub frmTestFormula_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv2.Columns
            ' A zero-width ID column keeps the TestID as each row's item text without showing it;
            ' Lv2_DoubleClick reads it back from SubItems(0).
            .Add("ID", 0)
            .Add("Test", 250)
            .Add("Formula Expression", 500)
            .Add("Group", 250)

        End With
        ' Subgroups load first so the combo has its first entry selected before the saved formulas
        ' are listed.
        LoadAllSubGroups()
        Lv2Load()

    End Sub
    Function LoadAllSubGroups()
        On Error GoTo Err_LoadNameList
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("select  * From SubGroup Order By SubGroupName")
        cboSubGroupName.Items.Clear()

        Do While Not rs.EOF
            cboSubGroupName.Items.Add(rs.Fields("SubGroupName").Value & "")
            ' This runs on every row, but the result is simply the first subgroup selected; an
            ' empty SubGroup table leaves the selection untouched.
            cboSubGroupName.SelectedIndex = 0
            rs.MoveNext()

        Loop
        rs.Close()
        Exit Function
Err_LoadNameList:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)

    End Function
    Function LvLoadAllTest()
        Dim rs As Recordset
        ' The typed name is passed through Like with apostrophes doubled so it stays inside the
        ' quoted literal. With no * or ? in the text, Like behaves as an exact match. There is no
        ' On Error handler here, so a query failure is raised to the caller.
        rs = cnDao.OpenRecordset("select * From Test Where SubGroupName Like '" & Replace(cboSubGroupName.Text, "'", "''") & "' Order By ON1")
        LvTest.Items.Clear()
        Do While Not rs.EOF
            With LvTest.Items
                .Add(rs.Fields("TestName").Value & "")

            End With
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    Function LoadAllTests()
        On Error GoTo Err_LoadNameList
        Dim rs As Recordset
        ' Uses the same filter as LvLoadAllTest but sorts by TestName, so the combo and LvTest can
        ' list the same tests in different orders.
        rs = cnDao.OpenRecordset("select * From Test Where SubGroupName Like '" & Replace(cboSubGroupName.Text, "'", "''") & "' Order By TestName")
        cboTestName.Items.Clear()

        Do While Not rs.EOF
            cboTestName.Items.Add(rs.Fields("TestName").Value & "")
            cboTestName.SelectedIndex = 0
            rs.MoveNext()

        Loop
        rs.Close()
        Exit Function
Err_LoadNameList:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)

    End Function


    Private Sub cboTestName_GotFocus(sender As Object, e As EventArgs) Handles cboTestName.GotFocus
        cboTestName.DroppedDown = True
    End Sub

    Private Sub cboSubGroupName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSubGroupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Both test lists are refilled for the chosen subgroup before focus moves on to the
            ' test combo.
            LoadAllTests()
            LvLoadAllTest()
            cboTestName.Focus()
        End If

    End Sub

    Private Sub cboTestName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTestName.KeyDown
        If e.KeyCode = Keys.Enter Then
            LvTest.Focus()
            ' The count check avoids indexing an empty list when the subgroup has no tests.
            If LvTest.Items.Count > 0 Then
                LvTest.Items(0).Selected = True
            End If
            LvTest.Focus()

        End If
    End Sub
    Function CleanBox()
        txtFormulaName.Text = ""
        txtTestID.Text = ""
        txtSubGroupID.Text = ""
        LvTest.Items.Clear()
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False

        cboSubGroupName.Focus()
        Lv2Load()

    End Function
    Function GetSubGroupID()
        Dim rs As Recordset
        ' When no subgroup matches, txtSubGroupID keeps its previous text. cmdSave_Click then
        ' stores Val of that text, which is 0 if the box is empty.
        rs = cnDao.OpenRecordset("select * From SubGroup Where  SubGroupName Like '" & Replace(cboSubGroupName.Text, "'", "''") & "'")
        If rs.EOF = False Then
            txtSubGroupID.Text = rs.Fields("SubGroupID").Value & ""
        End If
        rs.Close()

    End Function
    Function GetTestID()
        Dim rs As Recordset
        ' The subgroup and the test name must both match. On a miss the box is cleared, so
        ' cmdSave_Click's empty check rejects the save.
        rs = cnDao.OpenRecordset("select * From Test Where SubGroupName like '" & Replace(cboSubGroupName.Text, "'", "''") & "' And  TestName like '" & Replace(cboTestName.Text, "'", "''") & "'")
        If rs.EOF = False Then
            txtTestID.Text = rs.Fields("TestID").Value & ""
        Else
            txtTestID.Text = ""
        End If
        rs.Close()
    End Function


    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo Err_cmdSave
        ' The formula text is checked first, and only then are the IDs looked up, because the test
        ' check depends on GetTestID having run.
        If Trim(txtFormulaName.Text) = "" Then
            MsgBox("Enter Formula", vbInformation)
            Exit Sub
        End If
        GetSubGroupID()
        GetTestID()
        If Trim(txtTestID.Text) = "" Then
            MsgBox("Select a valid Test", vbInformation)
            Exit Sub
        End If
        ' Removes any formula stored under the test ID now in txtTestID, so a test keeps one
        ' formula row. This runs after GetTestID refreshes that box.
        cnDao.Execute("delete * From Formula Where TestID=" & Val(txtTestID.Text) & "")
        Dim rs As Recordset
        ' The recordset is used only to append one row through AddNew and Update.
        rs = cnDao.OpenRecordset("Select * From Formula Order By TestID")
        rs.AddNew()
        ' Val turns the looked-up text into a number; for example, "42" becomes 42.
        rs.Fields("TestID").Value = Val(txtTestID.Text)
        rs.Fields("TestName").Value = cboTestName.Text
        rs.Fields("SubGroupID").Value = Val(txtSubGroupID.Text)
        rs.Fields("SubGroupName").Value = cboSubGroupName.Text
        rs.Fields("FormulaName").Value = txtFormulaName.Text
        rs.Update()
        rs.Close()
        MsgBox("New Formula has been Added", vbInformation)
        CleanBox()
        Lv2Load()
        Exit Sub
Err_cmdSave:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
    End Sub
    Function Lv2Load()
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From Formula Order By SubGroupName,TestName")
        Lv2.Items.Clear()
        Do While Not rs.EOF
            ' Sub-items are added in the same order as the Test, Formula Expression and Group
            ' columns created on load.
            With Lv2.Items.Add(rs.Fields("TestID").Value & "")
                .SubItems.Add(rs.Fields("TestName").Value & "")
                .SubItems.Add(rs.Fields("FormulaName").Value & "")
                .SubItems.Add(rs.Fields("SubGroupName").Value & "")
            End With
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    Private Sub cmdPlus_Click(sender As Object, e As EventArgs) Handles cmdPlus.Click
        ' Each operator button appends its symbol at the end of the text, whatever the caret
        ' position.
        txtFormulaName.Text = txtFormulaName.Text & "+"
    End Sub

    Private Sub cmdPercent_Click(sender As Object, e As EventArgs) Handles cmdPercent.Click
        txtFormulaName.Text = txtFormulaName.Text & "%"
    End Sub

    Private Sub cmdGo_Click(sender As Object, e As EventArgs) Handles cmdGo.Click
        ' The contents of txtValue are appended as typed; for example, "2.5" after "{Hb}*" gives
        ' "{Hb}*2.5".
        txtFormulaName.Text = txtFormulaName.Text & txtValue.Text

    End Sub

    Private Sub cmdLeftBracket_Click(sender As Object, e As EventArgs) Handles cmdLeftBracket.Click
        txtFormulaName.Text = txtFormulaName.Text & "("
    End Sub

    Private Sub cmdMinus_Click(sender As Object, e As EventArgs) Handles cmdMinus.Click
        txtFormulaName.Text = txtFormulaName.Text & "-"
    End Sub

    Private Sub cmdMultiply_Click(sender As Object, e As EventArgs) Handles cmdMultiply.Click
        txtFormulaName.Text = txtFormulaName.Text & "*"
    End Sub

    Private Sub cmdPower_Click(sender As Object, e As EventArgs) Handles cmdPower.Click
        txtFormulaName.Text = txtFormulaName.Text & "^"
    End Sub

    Private Sub cmdRightBracket_Click(sender As Object, e As EventArgs) Handles cmdRightBracket.Click
        txtFormulaName.Text = txtFormulaName.Text & ")"
    End Sub

    Private Sub LvTest_DoubleClick(sender As Object, e As EventArgs) Handles LvTest.DoubleClick
        ' SubItems(0) is the item's own text, the test name. Double-clicking "Glucose" appends
        ' "{Glucose}".
        txtFormulaName.Text = txtFormulaName.Text & "{" & LvTest.SelectedItems(0).SubItems(0).Text & "}"
    End Sub

    Private Sub LvTest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvTest.SelectedIndexChanged

    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        On Error GoTo Err_cmdDelete
        If MsgBox("Test Name: " & cboTestName.Text & vbCrLf & "Are you sure you want to Delete this Test Formula?", vbYesNo + vbQuestion) = vbNo Then Exit Sub
        ' Deletes every Formula row whose TestID equals Val(txtTestID.Text); an empty box gives 0.
        cnDao.Execute("delete * From Formula Where TestID=" & Val(txtTestID.Text) & "")
        MsgBox("Test Deleted.", vbInformation)
        CleanBox()
        LvLoadAllTest()
        Exit Sub
Err_cmdDelete:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Lv2_DoubleClick(sender As Object, e As EventArgs) Handles Lv2.DoubleClick
        If Val(Lv2.Items.Count) > 0 Then
            ' The TestID stored in the zero-width first column is converted with Val before it is
            ' assigned.
            LyEdit = Val(Lv2.SelectedItems(0).SubItems(0).Text)
            LvEditTestFormula()
        End If
    End Sub

    Private Sub cboSubGroupName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboSubGroupName.KeyPress
        ComboAutofill(cboSubGroupName, e)
    End Sub

    Private Sub cboTestName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboTestName.KeyPress
        ComboAutofill(cboTestName, e)
    End Sub

    Private Sub cboSubGroupName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSubGroupName.SelectedIndexChanged

    End Sub

    Private Sub cmdDivide_Click(sender As Object, e As EventArgs) Handles cmdDivide.Click
        ' The form never parses the expression before saving, so any sequence of symbols is stored
        ' exactly as built.
        txtFormulaName.Text = txtFormulaName.Text & "/"
    End Sub
End Class
