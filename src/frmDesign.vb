''' <summary>
''' Shows every Design row of the printing database in Lv1 and saves changes to them.
''' Double-clicking a row passes its ID to LvEditDesign through LyEdit. The save button's caption
''' then decides whether a fresh ID is taken or the row under the current ID is deleted and added
''' again. After a save the list is refilled, and an open frmTestReport reloads its formats.
''' </summary>
Public Class frmDesign
    ' Report formats (Design in the printing database): a name, the entry type it prints, and the .rpt
    ' path under the program's folder. Save adds one, or rewrites the one LvEditDesign loaded.
    Private Sub frmDesign_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lv1Load()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Function Lv1Load()
        Dim rs As DAO.Recordset
        Dim ListItem As ListViewItem
        ' Reads from the printing database connection, not the main one.
        rs = cnDAOPrinting.OpenRecordset("Select * From Design Order By DesignName")
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ' The ID is kept as the item text so Lv1_DoubleClick can read it back.
            ListItem = Lv1.Items.Add(rs.Fields("DesignID").Value & "")
            ListItem.SubItems.Add(rs.Fields("DesignName").Value & "")
            ListItem.SubItems.Add(rs.Fields("TransactionType").Value & "")
            ListItem.SubItems.Add(rs.Fields("Path").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count = 0 Then Exit Sub
        LyEdit = Val(Lv1.SelectedItems(0).Text)
        LvEditDesign()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo m
        Dim rs As DAO.Recordset
        Dim QdDesign As DAO.QueryDef
        ' Both the name and the path must be non-blank after trimming.
        If Trim(txtDesignName.Text) = "" Or Trim(txtPath.Text) = "" Then
            MsgBox("Fill Up Format Name and Path", vbInformation)
            txtDesignName.Focus()
            Exit Sub
        End If
        If cmdSave.Text = "&Save" Then
            ' A new ID is the highest ID plus one. With a highest ID of 3 it becomes 4, and an
            ' empty table keeps the default of 1.
            rs = cnDAOPrinting.OpenRecordset("Select Top 1 DesignID From Design Order By DesignID Desc")
            txtDesignID.Text = 1
            If rs.EOF = False Then txtDesignID.Text = Val(rs.Fields("DesignID").Value & "") + 1
            rs.Close()
        Else
            ' An edit deletes the row under the current ID so the insert below replaces it under
            ' the same ID.
            QdDesign = cnDAOPrinting.CreateQueryDef("", "PARAMETERS pID Double; Delete * From Design Where DesignID=pID")
            QdDesign.Parameters("pID").Value = Val(txtDesignID.Text)
            QdDesign.Execute()
        End If
        rs = cnDAOPrinting.OpenRecordset("Select * From Design Order By DesignID")
        rs.AddNew()
        rs.Fields("DesignID").Value = Val(txtDesignID.Text)
        rs.Fields("DesignName").Value = Trim(txtDesignName.Text)
        rs.Fields("TransactionType").Value = cboTransactionType.Text
        rs.Fields("Path").Value = Trim(txtPath.Text)
        rs.Update()
        rs.Close()
        MsgBox("Format has been Saved", vbInformation)
        ' Clearing the fields and the caption returns the form to new-entry mode.
        txtDesignID.Text = "" : txtDesignName.Text = "" : txtPath.Text = "" : cmdSave.Text = "&Save"
        Lv1Load()
        ' An open Test Report lists the new format at once, as the other masters hand theirs back.
        If Not My.Application.OpenForms("frmTestReport") Is Nothing Then frmTestReport.LoadAllFormats()
        Exit Sub
m:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Sub
End Class
