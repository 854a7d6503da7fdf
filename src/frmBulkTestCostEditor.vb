''' <summary>
''' Lists every SubGroup record in a grid so the user can edit each test's cost and print serial
''' number, then writes all rows back at once. On load the grid gets four columns (hidden ID,
''' read-only name, cost, serial) and GridLoad fills them from the database. Save runs one UPDATE
''' per grid row, keyed by the hidden ID, and then reloads the grid. Reset renumbers the serial
''' column in the grid only, so the new numbers are stored only after Save. Escape or Close
''' dismisses the form.
''' </summary>
Public Class frmBulkTestCostEditor
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub frmBulkTestCostEditor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
    End Sub
    Private Sub frmBulkTestCostEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Pins the form to the top-left corner of the screen each time it opens.
        Me.Location = New Point(0, 0)
        With Grid
            .ColumnCount = 4
            .Columns(0).HeaderText = "ID"
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Column 0 holds SubGroupID, which Save reads back as the key of each update.
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 300
            ' Names cannot be edited here; only cost and serial are written back.
            .Columns(1).ReadOnly = True

            .Columns(2).HeaderText = "Cost"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).Width = 120

            .Columns(3).HeaderText = "Print S.N"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).Width = 120
        End With
        GridLoad()
    End Sub
    ''' <summary>
    ''' Clears the grid and refills it in SubGroupName order. A null cost shows as 0.00 and a null
    ''' serial as 0. Any error is reported in a message box.
    ''' </summary>
    Function GridLoad()
        On Error GoTo Err
        Dim RowIndex As String
        Dim Found As String
        Dim I As Integer
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From SubGroup  Order By SubGroupName")
        Grid.Rows.Clear()
        Do Until Rs.EOF
            ' Passing one value fills column 0 of the new row, and Add returns that row's index
            ' for the cell writes below.
            RowIndex = Grid.Rows.Add(Rs.Fields("SubGroupID").Value)
            Grid.Rows(RowIndex).Cells(1).Value = Rs.Fields("SubGroupName").Value
            ' A stored cost of 150 is shown as "150.00".
            Grid.Rows(RowIndex).Cells(2).Value = Format(IIf(Rs.Fields("Cost").Value Is NULL, 0, Rs.Fields("Cost").Value), "0.00")
            Grid.Rows(RowIndex).Cells(3).Value = IIf(Rs.Fields("PrintSrNo").Value Is NULL, 0, Rs.Fields("PrintSrNo").Value)
            Rs.MoveNext()
        Loop
        Rs.Close()
        Rs = Nothing
Err:
        If Err.Number <> 0 Then MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        If Not Rs Is Nothing Then Rs.Close()
    End Function
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo Err
        If MsgBox("Are You Sure To Update All Test Rates", vbQuestion + vbYesNo, "") = vbYes Then
            Dim I As Integer
            For I = 0 To Grid.Rows.Count - 1
                ' Val takes the leading numeric part of each cell, so a blank cell is saved as 0
                ' and "12.5x" is saved as 12.5.
                cnDao.Execute("Update SubGroup Set Cost = " & Val(Grid.Rows(I).Cells(2).Value) & ",PrintSrNo = " & Val(Grid.Rows(I).Cells(3).Value) & " Where SubGroupID=" & Val(Grid.Rows(I).Cells(0).Value) & "")
            Next
            MsgBox("Test Rates Saved Sucessfully", MsgBoxStyle.Information, "")
            ' Reloading shows the values exactly as they were stored, with costs re-formatted.
            GridLoad()
        End If

        Exit Sub
Err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub
    Private Sub lblReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblReset.Click
        If MsgBox("Are You Sure To Reset All Print Serial No.", vbQuestion + vbYesNo, "") = vbYes Then
            Dim I As Integer
            For I = 0 To Grid.Rows.Count - 1
                ' Numbers rows in their current display order starting at 0, so the first row gets
                ' 0 and the fifth row gets 4.
                Grid.Rows(I).Cells(3).Value = I
            Next
            MsgBox("Reset Sucessfully", MsgBoxStyle.Information, "")
        End If
    End Sub
End Class
