' Adds handlers to frmTest that collect one test line at a time from text boxes and check boxes
' and write it into a row of Grid, cells 1 to 23. Pressing Enter moves focus along fixed chains.
' One chain runs through the main fields. The other runs through the fraOtherRanges panel that
' cmdAdd1 opens, and it ends by hiding the panel and returning to txtTestMethod. Most text boxes
' turn light green on focus and back to white on leaving. cmdAdd's caption picks the mode: "&Add"
' appends a row, and any other caption overwrites the row at GetSelectRowIndex. The up and down
' labels move the current row, and columns are made unsortable so the order they set is kept.
Partial Public Class frmTest
    Inherits System.Windows.Forms.Form

    Private Sub txtSubGroupName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubGroupName.GotFocus
        ' Light green (192, 255, 192) marks the box that has focus, and the matching LostFocus
        ' handler resets it to white; the same pair repeats for the other entry boxes below.
        txtSubGroupName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtSubGroupName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubGroupName.KeyDown
        ' Enter moves along a fixed chain: sub-group, cost, short name, test
        ' name, units, default value, normal range, lower, upper, method, notes, Widal flag, then
        ' the Add button.
        If e.KeyCode = Keys.Enter Then
            txtCost.Focus()
        End If

    End Sub

    Private Sub txtCost_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.GotFocus
        txtCost.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtShortName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShortName.GotFocus
        txtShortName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub


    Private Sub txtTestName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestName.GotFocus
        txtTestName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtUnits_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnits.GotFocus
        txtUnits.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtDefaultValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDefaultValue.GotFocus
        txtDefaultValue.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtNormalRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNormalRange.GotFocus
        txtNormalRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtLowerRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLowerRange.GotFocus
        txtLowerRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtUpperRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUpperRange.GotFocus
        txtUpperRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtTestMethod_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestMethod.GotFocus
        txtTestMethod.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtTestNotes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestNotes.GotFocus
        txtTestNotes.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub cboTestGroupName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTestGroupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Looks up the group ID for the chosen name before moving on. Moving focus also raises
            ' LostFocus, which calls GetTestGroupID again, so one Enter press runs the lookup
            ' twice.
            Call GetTestGroupID()
            txtSubGroupName.Focus()

        End If

        ' F3 shows frmTestGroup as an MDI child of MDIParent1 and writes
        ' "Test" into its txtEntryFocus.
        If e.KeyCode = Keys.F3 Then
            frmTestGroup.MdiParent = MDIParent1
            frmTestGroup.Show()
            frmTestGroup.txtEntryFocus.Text = "Test"
            frmTestGroup.Activate()
        End If

    End Sub

    Private Sub cboTestGroupName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTestGroupName.KeyPress
        ' Each typed character is passed, together with this combo box, to the shared
        ' ComboAutofill routine.
        Call ComboAutofill(Me.cboTestGroupName, e)
    End Sub

    Private Sub cboTestGroupName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTestGroupName.LostFocus
        cboTestGroupName.BackColor = Color.White
        ' The lookup also runs here, so leaving the combo by Tab or mouse updates the group ID
        ' just as Enter does.
        Call GetTestGroupID()
    End Sub

    Private Sub txtShortName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtCost.Focus()
        End If

    End Sub

    Private Sub txtCost_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCost.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Cost hands Enter to the short name, whose own Enter step is txtPrintName_KeyDown
            ' below.
            txtShortName.Focus()
        End If

    End Sub

    Private Sub txtCost_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.LostFocus
        txtCost.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Its Handles clause wires it to txtShortName.KeyDown, so this is the step that takes Enter
    ''' from the short name to the test name.
    ''' </summary>
    Private Sub txtPrintName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShortName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTestName.Focus()
        End If

    End Sub

    Private Sub txtShortName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShortName.LostFocus
        txtShortName.BackColor = Color.White
    End Sub

    Private Sub txtTestName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTestName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtUnits.Focus()
        End If

    End Sub

    Private Sub txtTestName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestName.LostFocus
        txtTestName.BackColor = Color.White
    End Sub

    Private Sub txtUnits_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnits.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDefaultValue.Focus()
        End If

    End Sub

    Private Sub txtUnits_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnits.LostFocus
        txtUnits.BackColor = Color.White
    End Sub

    Private Sub txtDefaultValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDefaultValue.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNormalRange.Focus()
        End If

    End Sub

    Private Sub txtDefaultValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDefaultValue.LostFocus
        txtDefaultValue.BackColor = Color.White
    End Sub


    Private Sub txtNormalRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNormalRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLowerRange.Focus()
        End If

    End Sub

    Private Sub txtNormalRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNormalRange.LostFocus
        txtNormalRange.BackColor = Color.White
    End Sub

    Private Sub txtLowerRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLowerRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtUpperRange.Focus()
        End If

    End Sub

    Private Sub txtLowerRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLowerRange.LostFocus
        txtLowerRange.BackColor = Color.White
    End Sub


    Private Sub txtUpperRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUpperRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTestMethod.Focus()
        End If

    End Sub

    Private Sub txtUpperRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUpperRange.LostFocus
        txtUpperRange.BackColor = Color.White
    End Sub


    Private Sub txtTestMethod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTestMethod.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTestNotes.Focus()
        End If

    End Sub

    Private Sub txtTestMethod_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestMethod.LostFocus
        txtTestMethod.BackColor = Color.White
    End Sub


    Private Sub txtTestNotes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTestNotes.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The text chain ends here. Focus goes to the Widal check box, and Enter there reaches
            ' cmdAdd.
            chkWidalTest.Focus()
        End If

    End Sub

    Private Sub txtTestNotes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTestNotes.LostFocus
        txtTestNotes.BackColor = Color.White
    End Sub


    Private Sub chkWidalTest_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWidalTest.GotFocus
        ' Check boxes use the darker MediumSeaGreen on focus instead of the light green used by
        ' the text boxes.
        chkWidalTest.BackColor = Color.MediumSeaGreen
    End Sub

    Private Sub chkWidalTest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkWidalTest.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdAdd.Focus()
        End If

    End Sub

    Private Sub chkBold_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBold.GotFocus
        chkBold.BackColor = Color.MediumSeaGreen
    End Sub

    Private Sub chkBold_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkBold.KeyDown
        ' Enter on the bold box also goes straight to cmdAdd. None of the Enter steps above move
        ' focus to this box, so it is reached by Tab or mouse.
        If e.KeyCode = Keys.Enter Then
            cmdAdd.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Validates the entry, writes every field into one Grid row (a new one or the row being
    ''' edited), then clears the fields for the next test. The test name is the only required field:
    ''' a blank or all-space name shows a message and returns focus to it without touching the grid.
    ''' Cells: 1 name, 2 units, 3 default value, 4 normal range, 5 and 6 lower and upper, 7 method,
    ''' 8 notes, 9 to 20 range text, minimum and maximum for the M, F, MCH and FCH boxes, 21 Widal,
    ''' 22 bold, 23 underline.
    ''' </summary>
    Public Function GetAddItem()
        Dim vRowIndex As String


        If Trim(txtTestName.Text) = "" Then
            MsgBox("Enter Test Name", MsgBoxStyle.Information, "")
            txtTestName.Focus()
        Else

            ' The Add button's caption is the mode flag: exactly "&Add" appends a row, and any
            ' other caption means a row is being edited.
            If cmdAdd.Text = "&Add" Then
                ' Rows.Add returns the new row's index and puts "0" into its first cell; that
                ' index then addresses every cell written below.
                vRowIndex = Grid.Rows.Add("0")
                Grid.Rows(vRowIndex).Cells(1).Value = "" & txtTestName.Text & ""
                Grid.Rows(vRowIndex).Cells(2).Value = "" & txtUnits.Text & ""
                Grid.Rows(vRowIndex).Cells(3).Value = "" & txtDefaultValue.Text & ""
                Grid.Rows(vRowIndex).Cells(4).Value = "" & txtNormalRange.Text & ""
                ' Val reads the leading number and gives 0 when there is none. So "12.5 mg" stores
                ' 12.5, and an empty or non-numeric box stores 0, which keeps the minimum and
                ' maximum cells numeric in both branches.
                Grid.Rows(vRowIndex).Cells(5).Value = Val(txtLowerRange.Text)
                Grid.Rows(vRowIndex).Cells(6).Value = Val(txtUpperRange.Text)
                Grid.Rows(vRowIndex).Cells(7).Value = "" & txtTestMethod.Text & ""
                Grid.Rows(vRowIndex).Cells(8).Value = "" & txtTestNotes.Text & ""
                Grid.Rows(vRowIndex).Cells(9).Value = "" & txtMNormalRange.Text & ""
                Grid.Rows(vRowIndex).Cells(10).Value = Val(txtMMinRange.Text)
                Grid.Rows(vRowIndex).Cells(11).Value = Val(txtMMaxRange.Text)
                Grid.Rows(vRowIndex).Cells(12).Value = "" & txtFNormalRange.Text & ""
                Grid.Rows(vRowIndex).Cells(13).Value = Val(txtFMinRange.Text)
                Grid.Rows(vRowIndex).Cells(14).Value = Val(txtFMaxRange.Text)
                Grid.Rows(vRowIndex).Cells(15).Value = "" & txtMCHNormalRange.Text & ""
                Grid.Rows(vRowIndex).Cells(16).Value = Val(txtMCHMinRange.Text)
                Grid.Rows(vRowIndex).Cells(17).Value = Val(txtMCHMaxRange.Text)
                Grid.Rows(vRowIndex).Cells(18).Value = "" & txtFCHNormalRange.Text & ""
                Grid.Rows(vRowIndex).Cells(19).Value = Val(txtFCHMinRange.Text)
                Grid.Rows(vRowIndex).Cells(20).Value = Val(txtFCHMaxRange.Text)
                ' Flags are stored as text: Widal as "Y"/"N", bold and underline as "1"/"0". Code
                ' that reads the grid must compare against these strings.
                If chkWidalTest.Checked = True Then
                    Grid.Rows(vRowIndex).Cells(21).Value = "Y"
                Else
                    Grid.Rows(vRowIndex).Cells(21).Value = "N"
                End If
                If chkBold.Checked = True Then
                    Grid.Rows(vRowIndex).Cells(22).Value = "1"
                Else
                    Grid.Rows(vRowIndex).Cells(22).Value = "0"
                End If
                If chkUnderLine.Checked = True Then
                    Grid.Rows(vRowIndex).Cells(23).Value = "1"
                Else
                    Grid.Rows(vRowIndex).Cells(23).Value = "0"
                End If
                ' Clearing runs only after a row has been written, so the fields stay filled when
                ' the test name check fails.
                Call CleanItemRecord()

            Else
                ' The caption is reset first, so after this one save the form is back in add mode
                ' and the next press appends a new row.
                cmdAdd.Text = "&Add"
                ' GetSelectRowIndex is read again for every cell, so it must name the same row
                ' throughout these writes. The cell layout and Val conversions match the add
                ' branch.
                Grid.Rows(GetSelectRowIndex).Cells(1).Value = "" & txtTestName.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(2).Value = "" & txtUnits.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(3).Value = "" & txtDefaultValue.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(4).Value = "" & txtNormalRange.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(5).Value = Val("" & txtLowerRange.Text & "")
                Grid.Rows(GetSelectRowIndex).Cells(6).Value = Val(txtUpperRange.Text)
                Grid.Rows(GetSelectRowIndex).Cells(7).Value = "" & txtTestMethod.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(8).Value = "" & txtTestNotes.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(9).Value = "" & txtMNormalRange.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(10).Value = Val("" & txtMMinRange.Text & "")
                Grid.Rows(GetSelectRowIndex).Cells(11).Value = Val(txtMMaxRange.Text)
                Grid.Rows(GetSelectRowIndex).Cells(12).Value = "" & txtFNormalRange.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(13).Value = Val("" & txtFMinRange.Text & "")
                Grid.Rows(GetSelectRowIndex).Cells(14).Value = Val(txtFMaxRange.Text)
                Grid.Rows(GetSelectRowIndex).Cells(15).Value = "" & txtMCHNormalRange.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(16).Value = Val("" & txtMCHMinRange.Text & "")
                Grid.Rows(GetSelectRowIndex).Cells(17).Value = Val(txtMCHMaxRange.Text)
                Grid.Rows(GetSelectRowIndex).Cells(18).Value = "" & txtFCHNormalRange.Text & ""
                Grid.Rows(GetSelectRowIndex).Cells(19).Value = Val("" & txtFCHMinRange.Text & "")
                Grid.Rows(GetSelectRowIndex).Cells(20).Value = Val(txtFCHMaxRange.Text)
                If chkWidalTest.Checked = True Then
                    Grid.Rows(GetSelectRowIndex).Cells(21).Value = "Y"
                Else
                    Grid.Rows(GetSelectRowIndex).Cells(21).Value = "N"
                End If
                If chkBold.Checked = True Then
                    Grid.Rows(GetSelectRowIndex).Cells(22).Value = "1"
                Else
                    Grid.Rows(GetSelectRowIndex).Cells(22).Value = "0"
                End If
                If chkUnderLine.Checked = True Then
                    Grid.Rows(GetSelectRowIndex).Cells(23).Value = "1"
                Else
                    Grid.Rows(GetSelectRowIndex).Cells(23).Value = "0"
                End If
                ' Column 0 of the edited row is never written in this branch, so whatever it held
                ' is kept.
                Call CleanItemRecord()
            End If
        End If


    End Function

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The one button both adds and saves edits; GetAddItem picks between the two from the
        ' button's own caption.
        Call GetAddItem()
    End Sub

    Private Sub txtSubGroupName_LostFocus(sender As Object, e As EventArgs) Handles txtSubGroupName.LostFocus
        txtSubGroupName.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Moves the current row by i positions (callers pass -1 or 1 after checking bounds). It
    ''' removes the row object, inserts the same object at the new index, then puts the current cell
    ''' back on the same column so the moved row stays selected. Example: with the current cell at
    ''' row 2, column 4, MoveRow(1) removes row 2, inserts it at index 3 and sets CurrentCell to
    ''' column 4 of row 3. Any exception is caught and discarded without a message.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        Try
            ' With no selected cell nothing moves, so a click on an empty selection is ignored.
            If Grid.SelectedCells.Count > 0 Then
                Dim row, col As Integer
                ' Row and column are captured before Remove, because removing the row changes
                ' CurrentCell.
                row = Grid.CurrentCell.RowIndex
                col = Grid.CurrentCell.ColumnIndex
                Dim dr As DataGridViewRow = Grid.CurrentRow
                Grid.Rows.Remove(dr)
                Grid.Rows.Insert(row + i, dr)
                Grid.CurrentCell = Grid(col, row + i)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lblTestUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTestUp.Click
        ' Row 0 cannot move up. The IsNot Nothing test keeps RowIndex from being read when the
        ' grid has no current cell.
        If Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.RowIndex > 0 Then
            MoveRow(-1)
        End If
    End Sub

    Private Sub lblTestDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTestDown.Click
        ' The last index, Rows.Count - 1, cannot move down, so row + 1 in MoveRow stays inside the
        ' grid.
        If Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.RowIndex < Grid.Rows.Count - 1 Then
            MoveRow(1)
        End If
    End Sub

    ''' <summary>
    ''' Boxes in fraOtherRanges get the same light green focus colour as the main fields.
    ''' </summary>
    Private Sub txtMNormalRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMNormalRange.GotFocus
        txtMNormalRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtFNormalRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFNormalRange.GotFocus
        txtFNormalRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtMCHNormalRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMCHNormalRange.GotFocus
        txtMCHNormalRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtFCHNormalRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFCHNormalRange.GotFocus
        txtFCHNormalRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtMMinRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMMinRange.GotFocus
        txtMMinRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtFMinRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFMinRange.GotFocus
        txtFMinRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtMCHMinRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMCHMinRange.GotFocus
        txtMCHMinRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtFCHMinRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFCHMinRange.GotFocus
        txtFCHMinRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtMMaxRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMMaxRange.GotFocus
        txtMMaxRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtFMaxRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFMaxRange.GotFocus
        txtFMaxRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtMCHMaxRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMCHMaxRange.GotFocus
        txtMCHMaxRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtFCHMaxRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFCHMaxRange.GotFocus
        txtFCHMaxRange.BackColor = Color.FromArgb(192, 255, 192)
    End Sub


    ''' <summary>
    ''' Inside the panel, Enter runs normal range, minimum, then maximum for each group in turn: M,
    ''' then F, then MCH, then FCH.
    ''' </summary>
    Private Sub txtMNormalRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNormalRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMMinRange.Focus()
        End If

    End Sub


    Private Sub txtMNormalRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMNormalRange.LostFocus
        txtMNormalRange.BackColor = Color.White
    End Sub

    Private Sub txtMMinRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMMinRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMMaxRange.Focus()
        End If

    End Sub

    Private Sub txtMMinRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMMinRange.LostFocus
        txtMMinRange.BackColor = Color.White
    End Sub


    Private Sub txtMMaxRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMMaxRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' After the M maximum, focus crosses to the first box of the F group.
            txtFNormalRange.Focus()
        End If

    End Sub

    Private Sub txtMMaxRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMMaxRange.LostFocus
        txtMMaxRange.BackColor = Color.White
    End Sub


    Private Sub txtFMinRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFMinRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFMaxRange.Focus()
        End If

    End Sub

    Private Sub txtFMinRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFMinRange.LostFocus
        txtFMinRange.BackColor = Color.White
    End Sub


    Private Sub txtFMaxRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFMaxRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The F maximum hands Enter on to the MCH group's normal range box.
            txtMCHNormalRange.Focus()
        End If

    End Sub

    Private Sub txtFMaxRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFMaxRange.LostFocus
        txtFMaxRange.BackColor = Color.White
    End Sub


    Private Sub txtMCHMinRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMCHMinRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMCHMaxRange.Focus()
        End If

    End Sub

    Private Sub txtMCHMinRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMCHMinRange.LostFocus
        txtMCHMinRange.BackColor = Color.White
    End Sub


    Private Sub txtMCHMaxRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMCHMaxRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The MCH maximum hands Enter on to the FCH group, the last in the panel.
            txtFCHNormalRange.Focus()
        End If

    End Sub

    Private Sub txtMCHMaxRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMCHMaxRange.LostFocus
        txtMCHMaxRange.BackColor = Color.White
    End Sub

    Private Sub txtFCHMinRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFCHMinRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFCHMaxRange.Focus()
        End If

    End Sub

    Private Sub txtFCHMinRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFCHMinRange.LostFocus
        txtFCHMinRange.BackColor = Color.White
    End Sub


    Private Sub txtFCHMaxRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFCHMaxRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTestMethod.Focus()
            ' Focus moves to txtTestMethod before the panel is hidden. Hiding a container that
            ' holds the focused control would make WinForms pick the next control itself, so this
            ' order decides where focus lands. The panel's values stay in their boxes until
            ' CleanItemRecord clears them.
            fraOtherRanges.Visible = False
        End If

    End Sub

    Private Sub txtFCHMaxRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFCHMaxRange.LostFocus
        txtFCHMaxRange.BackColor = Color.White
    End Sub


    Private Sub cmdAdd1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd1.Click
        ' The panel is shown before its first box is focused, since a control inside a hidden
        ' container cannot take focus.
        fraOtherRanges.Visible = True
        txtMNormalRange.Focus()
    End Sub


    Private Sub txtFNormalRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFNormalRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFMinRange.Focus()
        End If

    End Sub


    Private Sub txtMCHNormalRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMCHNormalRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMCHMinRange.Focus()
        End If

    End Sub

    Private Sub txtFCHNormalRange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFCHNormalRange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFCHMinRange.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Clears every per-test field and check box and puts focus on the test name, ready for the
    ''' next entry. Sub-group, cost, short name and the group combo are left as they are, so
    ''' consecutive tests keep those values. txtTestID is emptied as well, although GetAddItem never
    ''' writes it to the grid.
    ''' </summary>
    Public Function CleanItemRecord()
        txtTestID.Text = ""
        txtTestName.Text = ""
        txtUnits.Text = ""
        txtDefaultValue.Text = ""
        txtNormalRange.Text = ""
        txtLowerRange.Text = ""
        txtUpperRange.Text = ""
        txtTestMethod.Text = ""
        txtTestNotes.Text = ""
        txtMNormalRange.Text = ""
        txtMNormalRange.Text = ""
        txtMMinRange.Text = ""
        txtMMaxRange.Text = ""
        txtFNormalRange.Text = ""
        txtFMinRange.Text = ""
        txtFMaxRange.Text = ""
        txtMCHNormalRange.Text = ""
        txtMCHMinRange.Text = ""
        txtMCHMaxRange.Text = ""
        txtFCHNormalRange.Text = ""
        txtFCHMinRange.Text = ""
        txtFCHMaxRange.Text = ""
        chkWidalTest.Checked = False
        chkBold.Checked = False
        chkUnderLine.Checked = False
        txtTestName.Focus()
    End Function

    Private Sub Grid_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grid.ColumnAdded
        ' Each column is made unsortable as it is added, so a header click cannot reorder the rows
        ' that the up and down labels arrange and that GetAddItem addresses by index.
        e.Column.SortMode = DataGridViewColumnSortMode.NotSortable
    End Sub
End Class
