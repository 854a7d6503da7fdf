' Sets up the test form: it lays out the test grid, fills the test group list from the database
' and handles keyboard shortcuts. On load, the grid gets 24 text columns, of which columns 0 and 8
' to 23 are hidden and only hold row data. A Delete button column is then added at index 24, and
' the test group names are loaded. Escape first dismisses the other-ranges panel and only then
' offers to close the form.
Imports DAO
Partial Public Class frmTest
    Inherits System.Windows.Forms.Form

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub frmTest_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape works in two steps. If the panel is open, it is hidden and focus goes back to
        ' txtTestMethod without any prompt. The exit question only appears when the panel is
        ' already hidden.
        If e.KeyCode = Keys.Escape Then
            If fraOtherRanges.Visible Then
                fraOtherRanges.Visible = False
                txtTestMethod.Focus()
            Else
                ' Only a Yes answer closes the form. No, or dismissing the box, leaves it open.
                If MsgBox("Do You Want to Exit Test Master?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub frmTest_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Square brackets and apostrophes are swallowed here. In Jet SQL they delimit names and
        ' text literals, as in the bracketed query below. Every other character passes through
        ' unchanged.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub frmTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Places the form at the top-left corner of the screen.
        Me.Location = New Point(0, 0)

        Dim dcb As New DataGridViewButtonColumn

        With Grid

            ' Setting ColumnCount creates plain text columns at indices 0 to 23. The code below
            ' then configures each one by index, so inserting or reordering columns shifts every
            ' index that follows.
            .ColumnCount = 24
            .Columns(0).HeaderText = "ID"
            .Columns(0).Visible = 0
            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 250
            .Columns(2).HeaderText = "Unit"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 100
            .Columns(3).HeaderText = "Default"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 100
            .Columns(4).HeaderText = "Normal Range"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).Width = 150
            .Columns(5).HeaderText = "Min."
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).Width = 60
            .Columns(6).HeaderText = "Max."
            .Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).Width = 60
            .Columns(7).HeaderText = "Method"
            .Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(7).Width = 100
            .Columns(8).HeaderText = "Notes"
            .Columns(8).Visible = 0
            .Columns(9).HeaderText = "MNormal"
            .Columns(9).Visible = 0
            .Columns(10).HeaderText = "MMin"
            .Columns(10).Visible = 0
            .Columns(11).HeaderText = "MMax"
            .Columns(11).Visible = 0
            .Columns(12).HeaderText = "FNormal"
            .Columns(12).Visible = 0
            .Columns(13).HeaderText = "FMin"
            .Columns(13).Visible = 0
            .Columns(14).HeaderText = "FMax"
            .Columns(14).Visible = 0
            .Columns(15).HeaderText = "MCHNormal"
            .Columns(15).Visible = 0
            .Columns(16).HeaderText = "MCHMin"
            .Columns(16).Visible = 0
            .Columns(17).HeaderText = "MCHMax"
            .Columns(17).Visible = 0
            .Columns(18).HeaderText = "FCHNormal"
            .Columns(18).Visible = 0
            .Columns(19).HeaderText = "FCHMin"
            .Columns(19).Visible = 0
            .Columns(20).HeaderText = "FCHMax"
            .Columns(20).Visible = 0
            .Columns(21).HeaderText = "testWidal"
            .Columns(21).Visible = 0
            .Columns(22).HeaderText = "TestBold"
            .Columns(22).Visible = 0
            .Columns(23).HeaderText = "TestUnder"
            .Columns(23).Visible = 0
        End With
        With dcb
            ' The button column is added after the 24 text columns, so it sits at index 24 and is
            ' reachable by the name "btn".
            Grid.Columns.Add(dcb)
            .Width = 50
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .HeaderText = "Delete"
            .Name = "btn"
        End With

        LoadAllTestGroups()
    End Sub

    Public Function LoadAllTestGroups()
        Dim rs As DAO.Recordset
        On Error GoTo err
        ' Group names come back in alphabetical order, so the list shows them in that order.
        rs = cnDao.OpenRecordset("select  * From [TestGroup] Order By TestGroupName")
        cboTestGroupName.Items.Clear()
        Do Until rs.EOF
            ' Appending "" turns a Null group name into an empty string, so the row still shows up
            ' as a blank entry.
            cboTestGroupName.Items.Add(rs.Fields("TestGroupName").Value & "")
            ' This runs on every pass, so the first name ends up selected once any row exists.
            ' With no rows, the list stays empty and nothing is selected.
            cboTestGroupName.SelectedIndex = 0
            rs.MoveNext()
        Loop
        rs.Close()
        Exit Function
' Any failure while opening or reading the recordset lands here. The user sees the error number
' and, on a new line, its description. The function then ends without a return value.
err:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Private Sub cboTestGroupName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTestGroupName.GotFocus
        ' Tints the combo box pale green when it gets focus. Nothing in this code resets the
        ' colour.
        cboTestGroupName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

End Class
