' Lists the accounts whose AccountsGroupID is 50 in a grid and narrows the list as the user types
' into six search boxes. Load sets up seven grid columns and then calls GridLoad, which runs a
' parameterized DAO query through cnDao and refills the grid. Each search box's TextChanged calls
' GridLoad again. Double-clicking a row stores its hidden ID in LyEdit and then calls
' LvEditDoctor, while the New button shows frmDoctor inside MDIParent1.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access
Imports VB = Microsoft.VisualBasic
Public Class frmDoctorList

    Private Sub frmDoctorList_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmDoctorList_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Marks [, ] and ' as handled so they are dropped when this handler gets them; in an
        ' Access Like pattern a bracket opens a character class, so a typed [ would change what
        ' the search matches.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmDoctorList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        With Grid
            ' Column 0 holds AccountID and stays hidden; Grid_DoubleClick reads it back from that
            ' position.
            .ColumnCount = 7
            .Columns(0).HeaderText = "ID"
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Doctor Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 350


            .Columns(2).HeaderText = "Address"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 220

            .Columns(3).HeaderText = "City"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 150

            .Columns(4).HeaderText = "Email"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).Width = 150

            .Columns(5).HeaderText = "Mobile"
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(5).Width = 150

            .Columns(6).HeaderText = "Comm (%)"
            .Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).Width = 150

        End With
        Call GridLoad()
    End Sub
    ''' <summary>
    ''' Each parameter is a box's text plus *, so an empty box becomes "*" and matches every row.
    ''' IIf turns a Null field into '' so that Null rows still match "*". For example, typing Ra in
    ''' txtSearch gives pName = "Ra*", which keeps names starting with Ra.
    ''' </summary>
    Function GridLoad()
        On Error GoTo ErrPart

        ' Holds the row index that Rows.Add returns, converted implicitly to a String and back
        ' when indexing Rows.
        Dim I As String
        Dim RsList As Dao.Recordset
        Dim QdList As Object
        QdList = cnDao.CreateQueryDef("", "PARAMETERS pName Text, pOT1 Text, pOT2 Text, pOT4 Text, pAddress Text, pPhone Text; Select * From Account Where AccountsGroupID=50 And IIf(AccountName Is Null,'',AccountName) Like pName And IIf(OT1 Is Null,'',OT1) Like pOT1 And IIf(OT2 Is Null,'',OT2) Like pOT2 And IIf(OT4 Is Null,'',OT4) Like pOT4 And IIf(address Is Null,'',address) Like pAddress And IIf(phone Is Null,'',phone) Like pPhone Order By AccountName")
        QdList.Parameters("pName").Value = txtSearch.Text & "*"
        ' txtSearch1 filters OT1, txtSearch2 filters OT2, txtSearch3 filters OT4, txtSearch4
        ' filters address, and txtSearch5 filters phone.
        QdList.Parameters("pOT1").Value = txtSearch1.Text & "*"
        QdList.Parameters("pOT2").Value = txtSearch2.Text & "*"
        QdList.Parameters("pOT4").Value = txtSearch3.Text & "*"
        QdList.Parameters("pAddress").Value = txtSearch4.Text & "*"
        QdList.Parameters("pPhone").Value = txtSearch5.Text & "*"
        RsList = QdList.OpenRecordset()
        With Grid
            ' Clearing first makes each call replace the list rather than append to it.
            .Rows.Clear()
            While Not RsList.EOF

                ' Passing one value fills cell 0 with AccountID, and the call returns the new
                ' row's index.
                I = Grid.Rows.Add(RsList.Fields("AccountID").Value)
                ' The remaining cells are filled by position: 2 from OT2, 3 from OT4, 4 from
                ' address, 5 from phone and 6 from ON1. Appending "" turns a Null field into an
                ' empty string.
                .Rows(I).Cells(1).Value = RsList.Fields("AccountName").Value
                .Rows(I).Cells(2).Value = RsList.Fields("OT2").Value & ""
                .Rows(I).Cells(3).Value = RsList.Fields("OT4").Value & ""
                .Rows(I).Cells(4).Value = RsList.Fields("address").Value & ""
                .Rows(I).Cells(5).Value = RsList.Fields("phone").Value & ""
                .Rows(I).Cells(6).Value = RsList.Fields("ON1").Value & ""
                RsList.MoveNext()
            End While
        End With
        RsList.Close()
        Exit Function
' Any error in building, opening or reading the query lands here, and rows added before the error
' stay in the grid.
ErrPart:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information)
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' Every keystroke in any search box reruns the whole query.
        GridLoad()
    End Sub

    Private Sub txtSearch1_TextChanged(sender As Object, e As EventArgs) Handles txtSearch1.TextChanged
        GridLoad()
    End Sub

    Private Sub txtSearch2_TextChanged(sender As Object, e As EventArgs) Handles txtSearch2.TextChanged
        GridLoad()
    End Sub

    Private Sub txtSearch3_TextChanged(sender As Object, e As EventArgs) Handles txtSearch3.TextChanged
        GridLoad()
    End Sub

    Private Sub txtSearch4_TextChanged(sender As Object, e As EventArgs) Handles txtSearch4.TextChanged
        GridLoad()
    End Sub

    Private Sub txtSearch5_TextChanged(sender As Object, e As EventArgs) Handles txtSearch5.TextChanged
        GridLoad()
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        ' Works on frmDoctor's default instance, so repeated clicks show the same form.
        frmDoctor.MdiParent = MDIParent1
        frmDoctor.Show()
        frmDoctor.Activate()

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Grid_DoubleClick(sender As Object, e As EventArgs) Handles Grid.DoubleClick
        ' The Rows.Count check skips the lookup when the grid is empty. LyEdit is assigned before
        ' LvEditDoctor is called, so the selected AccountID is already set when it runs.
        If Grid.Rows.Count > 0 Then
            LyEdit = Grid.Rows(Grid.CurrentRow.Index).Cells(0).Value
            LvEditDoctor()
        End If
    End Sub

End Class
