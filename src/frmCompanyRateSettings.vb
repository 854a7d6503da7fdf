''' <summary>
''' Lets the user pick a company from the accounts and keep a per-test purchase price list for it in
''' the TestRates table, using the Test table's price as the fallback. GetTestCompanyID turns the
''' chosen name into an account ID in txtPartyID. The grid load, save, export and import paths call
''' it first, and the rate queries, deletes and inserts then read that ID through Val. GridLoad
''' fills the grid from Test and TestRates. Save and Import each delete the company's rows and write
''' a fresh set inside a DAO transaction. The grid can also be exported to a new Excel workbook, and
''' rates can be imported from a workbook whose path is picked into txtPath.
''' </summary>
Public Class frmCompanyRateSettings
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmCompanyRateSettings_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmCompanyRateSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form is placed at 0,0 of its container. The grid then gets a hidden ID column, a
        ' read-only test name column and an editable right-aligned cost column before the company
        ' list is filled.
        Me.Location = New Point(0, 0)
        With Grid

            '//Set Column Count
            .ColumnCount = 3

            '//Set Column Names
            .Columns(0).HeaderText = "ID"
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' The hidden column still holds each test's TestID, which cmdSave_Click reads back
            ' from cell 0.
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 300
            ' Only the Cost column stays editable, so cost is the one value a user changes before
            ' saving.
            .Columns(1).ReadOnly = True

            .Columns(2).HeaderText = "Cost"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).Width = 120
        End With
        LaodAllTestCompany()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per test, in name order. Cost shows the company's own
    ''' PurchasePrice from TestRates when a row exists, and otherwise the Test table's
    ''' PurchasePrice. An error stops the fill and is shown in a message box, and the rows already
    ''' added stay.
    ''' </summary>
    Function GridLoad()
        On Error GoTo PROC_ERR
        GetTestCompanyID()
        Dim TestID As String, rsLoad As DAO.Recordset
        rsLoad = cnDao.OpenRecordset("Select * From Test  Order By TestName")
        Grid.Rows.Clear()
        Do While Not rsLoad.EOF
            ' Rows.Add with one value puts the TestID in cell 0 and returns the new row's index.
            ' So TestID here holds that index, not the test's ID, and the next lines reach the row
            ' through it.
            TestID = Grid.Rows.Add(rsLoad.Fields("TestID").Value)
            Grid.Rows(CInt(TestID)).Cells(1).Value = rsLoad.Fields("TestName").Value
            ' One lookup runs per test. If txtPartyID is empty, Val gives 0, so only rates stored
            ' under PartyID 0 could match.
            Dim rsTestCompany As DAO.Recordset = cnDao.OpenRecordset("Select PurchasePrice From TestRates Where PartyID=" & Val(txtPartyID.Text) & " And TestID=" & IIf(rsLoad.Fields("TestId").Value Is NULL, 0, rsLoad.Fields("TestID").Value) & "")
            If rsTestCompany.EOF = False Then
                ' The "0.00" format shows two decimals, so a stored 12.5 appears as 12.50. The IIf
                ' maps a null price to 0.00.
                Grid.Rows(CInt(TestID)).Cells(2).Value = Format(IIf(rsTestCompany.Fields("PurchasePrice").Value Is NULL, 0, rsTestCompany.Fields("PurchasePrice").Value), "0.00")
            Else
                Grid.Rows(CInt(TestID)).Cells(2).Value = Format(IIf(rsLoad.Fields("PurchasePrice").Value Is NULL, 0, rsLoad.Fields("PurchasePrice").Value), "0.00")
            End If
            rsTestCompany.Close()
            rsLoad.MoveNext()
        Loop
        rsLoad.Close()
        Exit Function
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function

    ''' <summary>
    ''' Resolves the combo's text to an AccountID and stores it in txtPartyID, which the grid load,
    ''' delete, save and import read afterwards. With no wildcards added, Like compares against the
    ''' whole account name.
    ''' </summary>
    Private Function GetTestCompanyID()
        Dim rsDoc As DAO.Recordset
        ' Single quotes are doubled so a name such as O'Neil stays inside the literal. If no
        ' account matches, txtPartyID is cleared, so no other company's rates are read or replaced.
        rsDoc = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(cboPartyName.Text, "'", "''") & "'")
        If rsDoc.EOF = False Then
            ' Appending "" turns a null AccountID into an empty string instead of raising an
            ' error.
            txtPartyID.Text = rsDoc.Fields("AccountID").Value & ""
        Else
            txtPartyID.Text = ""
        End If
        rsDoc.Close()
    End Function

    ''' <summary>
    ''' Fills the company combo with account names from AccountsGroupID 17, in alphabetical order.
    ''' It does not load the grid, which waits for Enter in the combo or a finished import.
    ''' </summary>
    Function LaodAllTestCompany()
        On Error GoTo PROC_ERR
        Dim rsAcct As DAO.Recordset
        rsAcct = cnDao.OpenRecordset("select  * From [Account] Where AccountsGroupID=17 Order By AccountName")
        cboPartyName.Items.Clear()
        With rsAcct
            Do While Not .EOF
                cboPartyName.Items.Add(.Fields("AccountName").Value & "")
                ' Setting index 0 on each pass leaves the first name selected once the list has
                ' any entries. With no matching accounts the combo stays empty and unselected.
                cboPartyName.SelectedIndex = 0
                .MoveNext()
            Loop
        End With
        rsAcct.Close()
        Exit Function
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    ''' <summary>
    ''' Removes every TestRates row for the ID last put in txtPartyID. The ID is not resolved again
    ''' here. Clean then empties the grid.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        On Error GoTo PROC_ERR
        If MsgBox("Are you sure you want to Delete this Setting?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            cnDao.Execute("Delete * From [TestRates] Where PartyID = " & Val(txtPartyID.Text) & "")
            MsgBox("Party Rates Setting Deleted", MsgBoxStyle.Information, "")
            Clean()
        End If
        Exit Sub
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub

    ''' <summary>
    ''' Enter is the step that loads a company. The ID is resolved, the grid is rebuilt, and the
    ''' cursor goes to the first row's Cost cell so prices can be typed at once.
    ''' </summary>
    Private Sub cboPartyName_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboPartyName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetTestCompanyID()
            GridLoad()
            Grid.Focus()
            If Grid.Rows.Count > 0 Then
                ' Grid(2, 0) is column 2 (Cost) of row 0.
                Grid.CurrentCell = Grid(2, 0)
                Grid.Rows(0).Selected = True
            End If
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        On Error GoTo PROC_ERR
        ' An empty combo stops the save before anything is deleted.
        If cboPartyName.Text = "" Then
            MsgBox("Enter Test Company")
            Exit Sub
        End If
        GetTestCompanyID()
        ' Saving replaces the whole set. All of the company's rates are removed first and every
        ' grid row is written back, including rows still showing the default price. This runs in
        ' one transaction, so if a row can't be written, PROC_ERR rolls back the delete.
        wsDao = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        blnTrans = True
        cnDao.Execute("Delete * From [TestRates] Where PartyID = " & Val(txtPartyID.Text) & "")
        Dim rsDoc As DAO.Recordset
        ' The recordset is opened only to append rows, so its ordering plays no part.
        rsDoc = cnDao.OpenRecordset("Select * From [TestRates] Order By PartyID")
        For i As Integer = 0 To Grid.Rows.Count - 1
            rsDoc.AddNew()
            rsDoc.Fields("PartyID").Value = Val(txtPartyID.Text)
            rsDoc.Fields("PartyName").Value = cboPartyName.Text
            ' The TestID comes back from the hidden column 0 that GridLoad filled.
            rsDoc.Fields("TestID").Value = Val(Grid.Rows(i).Cells(0).Value)
            rsDoc.Fields("TestName").Value = Grid.Rows(i).Cells(1).Value
            ' Val turns cell text into a number. "12.50" gives 12.5, an empty cell gives 0 and
            ' "15abc" gives 15.
            rsDoc.Fields("PurchasePrice").Value = Val(Grid.Rows(i).Cells(2).Value)
            rsDoc.Update()
        Next i
        rsDoc.Close()
        wsDao.CommitTrans()
        blnTrans = False
        MsgBox("Test Rates Saved Sucessfully", MsgBoxStyle.Information, "")
        Clean()
        Exit Sub
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        ' blnTrans is true only between BeginTrans and CommitTrans. A failure before the
        ' transaction starts, or after it commits, causes no rollback.
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub

    ''' <summary>
    ''' Resets the form after a save or delete: the grid empties, Delete is disabled and focus
    ''' returns to the combo. The &amp; in "&amp;Save" makes Alt+S the button's shortcut.
    ''' </summary>
    Function Clean()
        Grid.Rows.Clear()
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        cboPartyName.Focus()
    End Function

    ''' <summary>
    ''' Copies the grid as shown into a new, visible Excel workbook. Row 1 is a styled header, and
    ''' each grid row follows from row 2 with a running serial number, the test name and the cost
    ''' text.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExport.Click
        On Error GoTo PROC_ERR
        GetTestCompanyID()
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        xlApp.Visible = True
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.ActiveSheet
        xlSheet.Cells(1, 1).Value = "S.N"
        xlSheet.Cells(1, 2).Value = "TestName"
        xlSheet.Cells(1, 3).Value = "Cost"
        Dim rgTitle As Microsoft.Office.Interop.Excel.Range
        For i = 1 To 3
            xlSheet.Cells(1, i).Font.Color = Color.White
            xlSheet.Cells(1, i).Interior.Color = Color.DarkCyan
            xlSheet.Cells(1, i).Font.Bold = True
            xlSheet.Cells(1, i).borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
        Next
        For i = 0 To Grid.Rows.Count - 1
            ' Grid row i goes to sheet row i + 2 with serial i + 1, so grid row 0 becomes sheet
            ' row 2, numbered 1.
            xlSheet.Cells(i + 2, 1).Value = Val(i) + 1
            xlSheet.Cells(i + 2, 2).Value = Grid.Rows(i).Cells(1).Value
            xlSheet.Cells(i + 2, 3).Value = Grid.Rows(i).Cells(2).Value
        Next
        xlApp.Visible = True
        xlApp.UserControl = True
        rgTitle = Nothing
        xlSheet = Nothing
        xlBook = Nothing
        ' The shown workbook is under the user's control, so Excel stays open with it.
        If Not xlApp.UserControl Then xlApp.Quit()
        xlApp = Nothing
        Exit Sub
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub

  
    ''' <summary>
    ''' Puts the next TestID in txtTestID as the highest existing ID plus one, so a top ID of 41
    ''' gives 42 and an empty Test table gives 1. GetImportData reads this value when it adds a test
    ''' that the sheet names but the table lacks.
    ''' </summary>
    Function GetTestIda()
        Dim rsTestID As DAO.Recordset = cnDao.OpenRecordset("select Top 1 TestID  From Test Order By TestID Desc")
        If rsTestID.EOF = False Then
            txtTestID.Text = IIf(rsTestID.Fields("TestID").Value Is NULL, 0, rsTestID.Fields("TestID").Value) + 1
        Else
            txtTestID.Text = "1"
        End If
        rsTestID.Close()
    End Function

    ''' <summary>
    ''' Reads the workbook at txtPath and replaces the company's rates with its rows. Column 2 holds
    ''' the test name and column 3 the price, starting at row 2 below a header. A name not found in
    ''' Test is first added as a new test with the next ID, then given its rate. An empty record
    ''' count stops before Excel is opened. On success the grid is reloaded and the import panel is
    ''' hidden.
    ''' </summary>
    Function GetImportData()
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        On Error GoTo PROC_ERR
        GetTestCompanyID()
        If txtNoOfRecords.Text = "" Then
            MsgBox("Enter No. of record", MsgBoxStyle.Information)
            txtNoOfRecords.Focus()
            Exit Function
        End If

        Dim xlApp As New Microsoft.Office.Interop.Excel.Application()
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(txtPath.Text)
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.Sheets(1)
        ' All of this company's rates are removed before the sheet is read. Tests missing from the
        ' sheet fall back to their default price afterwards. The import runs in one transaction,
        ' so if a row fails, PROC_ERR rolls back the delete and the rows already written.
        wsDao = New DAO.DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        blnTrans = True
        cnDao.Execute("Delete * From [TestRates] Where PartyID = " & Val(txtPartyID.Text) & "")
        Dim i As Integer = 2
        Do
            ' A blank name cell ends the import early, whatever count was entered.
            If xlSheet.Cells(i, 2).Value = "" Then
                Exit Do
            End If
            ' Quotes in the name are doubled as in GetTestCompanyID, so a name with an apostrophe
            ' still matches.
            Dim rsTest As DAO.Recordset = cnDao.OpenRecordset("Select * From Test Where TestName Like '" & Replace(CStr(xlSheet.Cells(i, 2).Value), "'", "''") & "'")
            If rsTest.EOF = False Then
                Dim rsTestRate As DAO.Recordset = cnDao.OpenRecordset("Select * From TestRates")
                rsTestRate.AddNew()
                rsTestRate.Fields("PartyID").Value = Val(txtPartyID.Text)
                rsTestRate.Fields("PartyName").Value = cboPartyName.Text
                rsTestRate.Fields("TestID").Value = rsTest.Fields("TestID").Value
                rsTestRate.Fields("TestName").Value = rsTest.Fields("TestName").Value
                rsTestRate.Fields("PurchasePrice").Value = Val(xlSheet.Cells(i, 3).Value)
                rsTestRate.Update()
                rsTestRate.Close()
            Else
                GetTestIda()
                Dim rsTests As DAO.Recordset = cnDao.OpenRecordset("Select * From Test")
                rsTests.AddNew()
                rsTests.Fields("TestID").Value = Val(txtTestID.Text)
                rsTests.Fields("TestName").Value = xlSheet.Cells(i, 2).Value
                rsTests.Update()
                rsTests.Close()
                ' The new test is read back by name, so the rate row takes the ID and name as
                ' stored.
                rsTests = cnDao.OpenRecordset("Select * From Test Where TestName Like '" & Replace(CStr(xlSheet.Cells(i, 2).Value), "'", "''") & "'")
                If rsTests.EOF = False Then
                    Dim rsTestRate As DAO.Recordset = cnDao.OpenRecordset("Select * From TestRates")
                    rsTestRate.AddNew()
                    rsTestRate.Fields("PartyID").Value = Val(txtPartyID.Text)
                    rsTestRate.Fields("PartyName").Value = cboPartyName.Text
                    rsTestRate.Fields("TestID").Value = rsTests.Fields("TestID").Value
                    rsTestRate.Fields("TestName").Value = rsTests.Fields("TestName").Value
                    rsTestRate.Fields("PurchasePrice").Value = Val(xlSheet.Cells(i, 3).Value)
                    rsTestRate.Update()
                    rsTestRate.Close()
                End If
                rsTests.Close()
            End If
            rsTest.Close()
            i = i + 1
            ' By this point i has moved to the next row, so i - 1 is the number of rows read
            ' including the header. With a count of 3, rows 2, 3 and 4 are read and the loop stops
            ' when i reaches 5.
            If Val(txtNoOfRecords.Text) < i - 1 Then
                Exit Do
            End If
        Loop

        wsDao.CommitTrans()
        blnTrans = False
        ' The workbook is closed and Excel quit here, and also when a row fails.
        xlBook.Close(False)
        xlApp.Quit()
        ' The message reports the count entered, not the rows read, so the two differ when a blank
        ' name ended the loop first.
        i = Val(txtNoOfRecords.Text)
        MsgBox("" & i & " records sucessfully fetched")
        GridLoad()
        fraImport.Visible = False
        Exit Function
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
        If xlBook IsNot Nothing Then xlBook.Close(False)
        If xlApp IsNot Nothing Then xlApp.Quit()
    End Function
    ''' <summary>
    ''' Only shows the import panel. Nothing is read until cmdImportData is clicked.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImport.Click
        fraImport.Visible = True
    End Sub

    Private Sub cmdImportData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImportData.Click
        GetImportData()
    End Sub
    ''' <summary>
    ''' Picks the workbook to import. Only an existing .xls, .xlsx or .xlsm file can be chosen, and
    ''' its full path goes into txtPath for GetImportData. Cancelling leaves the path unchanged.
    ''' </summary>
    Private Sub cmdPostLedger_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPostLedger.Click
        Try
            With OpenFileDialog1
                .CheckFileExists = True
                .CheckPathExists = True
                .DereferenceLinks = True
                .FileName = ""
                .Filter = "Excel Files|*.xls;*.xlsx;*.xlsm"
                .Multiselect = False
                .RestoreDirectory = True
                .Title = "Select a file to open"
                .ValidateNames = True
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        Me.txtPath.Text = OpenFileDialog1.FileName

                    Catch ex As Exception
                        Throw ex
                    End Try
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Resolving the ID when the combo loses focus keeps txtPartyID in step with a typed or changed
    ''' name before Delete is clicked.
    ''' </summary>
    Private Sub cboPartyName_LostFocus(sender As Object, e As EventArgs) Handles cboPartyName.LostFocus
        GetTestCompanyID()
    End Sub

    Private Sub cboPartyName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPartyName.SelectedIndexChanged

    End Sub
End Class
