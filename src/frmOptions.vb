''' <summary>
''' A settings form that reads the Options table into its controls and writes the controls back to
''' that table. On load, each combo box is first set to its first item, and then GetOptions
''' overwrites those defaults from the stored values. Apply turns each checkbox into a "Y"/"N" or
''' "1"/"0" flag and saves everything with one Update through the shared cnDao connection. Some
''' options are stored as text flags and others as numeric columns, so the load and save sides must
''' read and write each column in the same format.
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        ' These defaults must be set before GetOptions runs, because GetOptions skips some combos
        ' when their stored value is zero or "Y", and those combos keep the item chosen here.
        cboSoftware.SelectedIndex = 0
        cboComport.SelectedIndex = 0
        cboBaudRate.SelectedIndex = 0

        cboAskForPrinting.SelectedIndex = 0
        GetOptions()
    End Sub
    Function GetOptions()
        Dim rsGet As DAO.Recordset
        rsGet = cnDao.OpenRecordset("Select * From Options")
        Try
        ' Every row is read in turn, so a later row overwrites the control values set by an
        ' earlier row.
        Do While Not rsGet.EOF
            cboSoftware.SelectedIndex = IIf(rsGet.Fields("ON5").Value Is NULL, 0, rsGet.Fields("ON5").Value)
            txtCBCPrice.Text = IIf(rsGet.Fields("ON7").Value Is NULL, 0, rsGet.Fields("ON7").Value)
            If IIf(rsGet.Fields("ON10").Value Is NULL, 0, rsGet.Fields("ON10").Value) = 1 Then
                chkFitScreen.Checked = True
            Else
                chkFitScreen.Checked = False
            End If
            ' A stored port of 0 or null leaves cboComport at the index set in Load. Otherwise the
            ' number is written into the combo's text.
            If IIf(rsGet.Fields("ON8").Value Is NULL, 0, rsGet.Fields("ON8").Value) = 0 Then GoTo 1 Else cboComport.Text = IIf(rsGet.Fields("ON8").Value Is NULL, 0, rsGet.Fields("ON8").Value)
1:
            If IIf(rsGet.Fields("ON9").Value Is NULL, 0, rsGet.Fields("ON9").Value) = 0 Then GoTo 2 Else cboBaudRate.Text = IIf(rsGet.Fields("ON9").Value Is NULL, 0, rsGet.Fields("ON9").Value)
2:

            If IIf(rsGet.Fields("ON6").Value Is NULL, 0, rsGet.Fields("ON6").Value) = 1 Then
                chkBarcode.Checked = True
            Else
                chkBarcode.Checked = False
            End If

            ' These boxes are only ever set to checked, so any value other than "Y" leaves each
            ' box in its default state.
            If (rsGet.Fields("ClosingStockValuation").Value & "") = "Y" Then chkMobile.Checked = True
            If (rsGet.Fields("ItemValuationPrice").Value & "") = "Y" Then chkWidal.Checked = True
            If IIf(rsGet.Fields("OT5").Value Is NULL, "", rsGet.Fields("OT5").Value) = "Y" Then chkDisableMenuBar.Checked = True
            If IIf(rsGet.Fields("OT4").Value Is NULL, "", rsGet.Fields("OT4").Value) = "Y" Then chkAskTestReport.Checked = True
            If IIf(rsGet.Fields("OT3").Value Is NULL, "", rsGet.Fields("OT3").Value) = "Y" Then chkDoctor.Checked = True

            txtOT6.Text = rsGet.Fields("OT6").Value & ""
            txtOT7.Text = rsGet.Fields("OT7").Value & ""
            txtOT8.Text = rsGet.Fields("OT8").Value & ""
            txtOT9.Text = rsGet.Fields("OT9").Value & ""

            ' A "Y" or null value leaves the combo at the first item chosen in Load. Any other
            ' stored text is shown as it is.
            If (rsGet.Fields("AskForSlipPrinting").Value & "") = "Y" Or IsDBNull(rsGet.Fields("AskForSlipPrinting").Value) Then
                GoTo 3
            Else
                cboAskForPrinting.Text = rsGet.Fields("AskForSlipPrinting").Value & ""
            End If
3:
            rsGet.MoveNext()
        Loop
        Finally
        rsGet.Close()
        End Try
    End Function

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        Dim ShowWidal, showMenuBar, showMobile, showTestReport, showDoctor, showCBC As String
        Dim strBarcode As String
        Dim fitScreen As String
        If chkWidal.Checked = True Then
            ShowWidal = "Y"
        Else
            ShowWidal = "N"
        End If
        If chkDisableMenuBar.Checked = True Then
            showMenuBar = "Y"
        Else
            showMenuBar = "N"
        End If
        If chkMobile.Checked = True Then
            showMobile = "Y"
        Else
            showMobile = "N"
        End If
        If chkAskTestReport.Checked = True Then
            showTestReport = "Y"
        Else
            showTestReport = "N"
        End If
        If chkDoctor.Checked = True Then
            showDoctor = "Y"
        Else
            showDoctor = "N"
        End If
        If chkBarcode.Checked = True Then
            strBarcode = "1"
        Else
            strBarcode = "0"
        End If

        ' GetAlwaysFitScreen is set here together with the value that gets stored, so both carry
        ' the same "1" or "0".
        If chkFitScreen.Checked = True Then
            fitScreen = "1"
            GetAlwaysFitScreen = "1"
        Else
            fitScreen = "0"
            GetAlwaysFitScreen = "0"
        End If
' The statement has no Where clause, so every row in Options gets these values. Single quotes in
' the free-text boxes are doubled so they stay inside the SQL string. The numeric fields go
' through Val, so "9600" becomes 9600, "12.5abc" becomes 12.5, and text with no leading digits
' becomes 0.
cnDao.Execute("Update Options Set ClosingStockValuation='" & showMobile & "',ItemValuationPrice='" & ShowWidal & "',OT5='" & showMenuBar & "',AskForSlipPrinting='" & cboAskForPrinting.Text & "',PrinterWidth='" & showCBC & "',OT4='" & showTestReport & "',OT3='" & showDoctor & "'" &
               ",OT6='" & Replace(txtOT6.Text, "'", "''") & "',OT7='" & Replace(txtOT7.Text, "'", "''") & "',OT8='" & Replace(txtOT8.Text, "'", "''") & "',OT9='" & Replace(txtOT9.Text, "'", "''") & "'" &
               ",ON5='" & cboSoftware.SelectedIndex & "',ON6='" & Val(strBarcode) & "',ON7='" & Val(txtCBCPrice.Text) & "',ON8='" & Val(cboComport.Text) & "',ON9='" & Val(cboBaudRate.Text) & "',ON10='" & Val(fitScreen) & "'")
        MsgBox("Options Updated", MsgBoxStyle.Information, "")
        GetShowMenuBar()
    End Sub
End Class
