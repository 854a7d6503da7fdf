Public Class frmPrintBill

    ' Opened after a CBC entry is saved; GetPrintEntryType says which formats apply.

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills cboFormat with the print formats of GetPrintEntryType.
    ''' </summary>
    Function LoadAllFormats()
        On Error GoTo L0
        Dim QdFormat As DAO.QueryDef
        Dim R6 As DAO.Recordset
        QdFormat = cnDAOPrinting.CreateQueryDef("", "PARAMETERS pType Text; Select * From Design Where TransactionType = pType Order By DesignName")
        QdFormat.Parameters("pType").Value = GetPrintEntryType
        R6 = QdFormat.OpenRecordset()
        cboFormat.Items.Clear()
        Do While R6.EOF = False
            cboFormat.Items.Add(R6.Fields("DesignName").Value & "")
            cboFormat.SelectedIndex = 0
            R6.MoveNext()
        Loop
        R6.Close()
        Exit Function
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    ' As frmTestReport's print: the chosen design's report file goes to Path.OT7 (OT13 '' for the
    ' Printing table the entry form filled) and Print.exe prints it.
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        On Error GoTo L0
        Dim QdFormat As DAO.QueryDef
        Dim R6 As DAO.Recordset
        QdFormat = cnDAOPrinting.CreateQueryDef("", "PARAMETERS pType Text, pName Text; Select * From Design Where TransactionType = pType And DesignName = pName")
        QdFormat.Parameters("pType").Value = GetPrintEntryType
        QdFormat.Parameters("pName").Value = cboFormat.Text
        R6 = QdFormat.OpenRecordset()
        If R6.EOF = False Then
            QdFormat = cnDAOPrinting.CreateQueryDef("", "PARAMETERS pPath Text; Update Path Set OT7=pPath,OT13=''")
            QdFormat.Parameters("pPath").Value = "\" & R6.Fields("Path").Value & ""
            QdFormat.Execute()
            System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")
        End If
        R6.Close()
        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

End Class
