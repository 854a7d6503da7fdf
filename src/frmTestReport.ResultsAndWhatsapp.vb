' Handles the report form's result grid: key shortcuts that flag or unflag a result, formula
' results computed from other rows' values, and sending the report as a PDF over WhatsApp. Each
' send button asks for a number, empties the wa table and calls GetSendDirectWhatsapp. That
' function exports the Printing table through a Crystal report into a PDF, queues one wa row
' pointing at the file, then starts wa.exe. GetCalculateResult reads the grid and writes its
' answer into editTextBox.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json

Partial Public Class frmTestReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F2 marks the current row by turning column 3 red and setting column 16 to "1". F3 sets them
    ''' back to white and "0". Setting Handled stops further handling of the key.
    ''' </summary>
    Private Sub editTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles editTextBox.KeyDown
        If e.KeyCode = Keys.F2 Then
            editTextBox.BackColor = Color.Red
            Grid.Rows(Grid.CurrentCell.RowIndex).Cells(3).Style.BackColor = Color.Red
            Grid.Rows(Grid.CurrentCell.RowIndex).Cells(16).Value = "1"
            e.Handled = True
        End If
        If e.KeyCode = Keys.F3 Then
            editTextBox.BackColor = Color.White
            Grid.Rows(Grid.CurrentCell.RowIndex).Cells(3).Style.BackColor = Color.White
            Grid.Rows(Grid.CurrentCell.RowIndex).Cells(16).Value = "0"
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Callers empty the wa table first, so the table holds just this one row when wa.exe starts.
    ''' The function returns no value.
    ''' </summary>
    Function GetSendDirectWhatsapp(vMobile As String)
        Dim vRs As DAO.Recordset, WRs As DAO.Recordset, vName As String, vfile As String
        vRs = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")
        Me.Crystal = New CRAXDRT.Application
        Report = Crystal.OpenReport(Application.StartupPath + GetPrintRPTName)
        Report.DiscardSavedData()
        Report.Database.SetDataSource(vRs)
        Report.ExportOptions.FormatType = CRAXDRT.CRExportFormatType.crEFTPortableDocFormat
        Report.ExportOptions.DestinationType = CRAXDRT.CRExportDestinationType.crEDTDiskFile
        ' The PDF name is built from the current time, so each send writes a new file in the PDfs
        ' folder.
        vName = Format(Now(), "ddmmhhss")
        vfile = Application.StartupPath + "\PDfs\" + vName + ".pdf"
        Report.ExportOptions.DiskFileName = vfile
        Report.Export(False)
        Threading.Thread.Sleep(2000)
        WRs = cnDaoWhatsappDB.OpenRecordset("Select * From wa")
        WRs.AddNew()
        WRs("t1").value = "N/A"
        ' The country code is prefixed to the number as typed, so the number should be entered
        ' without it.
        WRs("wanumber").value = GetCountryCode + vMobile
        WRs("msg").value = ""
        WRs("m1").value = vfile
        WRs.Update()
        WRs.Close()
        Threading.Thread.Sleep(500)
        Process.Start(Application.StartupPath + "\wa\wa.exe")
    End Function
    Private Sub cmdPWhastapp_Click(sender As Object, e As EventArgs) Handles cmdPWhastapp.Click
        ' This runs before the prompt, so it still happens if the prompt is cancelled.
        GetPrintToTestSelection()
        Dim vmob As String
        vmob = InputBox("Enter Patient Mobile Number", "Whatsapp No.", Me.txtMobileNo.Text)
        ' Cancel also returns "", which stops the send and leaves the mobile box as it was.
        If vmob = "" Then Exit Sub
        Me.txtMobileNo.Text = vmob
        cnDaoWhatsappDB.Execute("Delete * From Wa")
        GetSendDirectWhatsapp(Me.txtMobileNo.Text)
    End Sub
    Private Sub cmdDoctorWhastapp_Click(sender As Object, e As EventArgs) Handles cmdDoctorWhastapp.Click
        GetPrintToTestSelection()
        Dim vmob As String
        vmob = InputBox("Enter Doctor Mobile Number", "Whatsapp No.", Me.txtDoctorMobile.Text)
        ' As with the patient button, an empty entry or Cancel sends nothing and keeps the stored
        ' doctor number.
        If vmob = "" Then Exit Sub
        Me.txtDoctorMobile.Text = vmob
        cnDaoWhatsappDB.Execute("Delete * From Wa")
        GetSendDirectWhatsapp(Me.txtDoctorMobile.Text)
    End Sub

    Private Sub txtExtra_TextChanged(sender As Object, e As EventArgs) Handles txtExtra.TextChanged

    End Sub
    Private Async Sub lblQRCode_Click(ByVal sender As Object, e As EventArgs) Handles lblQRCode.Click

    End Sub
    ''' <summary>
    ''' Any error, such as a formula VBScript cannot evaluate, is swallowed and leaves editTextBox
    ''' as it was.
    ''' </summary>
    Function GetCalculateResult()
        Try
            Dim VRs As DAO.Recordset, Rslt As String, VId As Integer
            Dim vForm As String, F1 As String
            vForm = ""
            ' Val turns a blank or non-numeric test ID into 0.
            VRs = cnDao.OpenRecordset("Select * From Formula Where TestID=" & Val(Grid.Rows(Grid.CurrentRow.Index).Cells(0).Value) & "")
            If VRs.EOF = False Then
                vForm = VRs.Fields("FormulaName").value
                For VId = 0 To Grid.Rows.Count - 1
                    ' Only rows whose column 12 reads "Test" supply values.
                    If Grid.Rows(VId).Cells(12).Value = "Test" Then
                        ' A row's value is substituted only when its name in column 2 does not
                        ' contain the formula text.
                        F1 = InStr(Grid.Rows(VId).Cells(2).Value, vForm)
                        ' The name is replaced with its braces, so a name inside a longer one
                        ' ("HDL" in "{HDL Cholesterol}") is left alone.
                        If F1 = 0 Then
                            ' Val makes a blank result count as 0.
                            vForm = Replace(vForm, "{" & Grid.Rows(VId).Cells(2).Value & "}", Val(Grid.Rows(VId).Cells(3).Value))
                        End If
                    End If
                Next
                ' Braces left after substitution are removed. For example, "{HB}*2" with HB = 12
                ' becomes "12*2", which evaluates to 24.
                vForm = Replace(Replace(vForm, "}", ""), "{", "")
                Dim e As MSScriptControl.ScriptControl
                e = New MSScriptControl.ScriptControl
                e.Language = "VBScript"
                editTextBox.Text = e.Eval(vForm)
                ' Only results containing a decimal point are reformatted. For example, 24 stays
                ' "24", while 10/3 becomes "3.33".
                Rslt = InStr(1, editTextBox.Text, ".")
                If Not Rslt = 0 Then editTextBox.Text = Format(Val(editTextBox.Text), "0.00")
            End If
        Catch ex As Exception
        End Try
    End Function
End Class
