' Shows rows of the Test table in a grid that six search boxes filter by prefix, and moves test
' data between that table and Excel workbooks. GridLoad rebuilds the grid from a DAO query when
' the form loads and whenever a search box changes. Export reads each grid row's hidden TestID,
' fetches the full Test row and its SubGroup fields, and writes them into a new workbook. Import
' reads Sheet1 row by row: it creates any missing TestGroup and SubGroup first, then inserts a
' Test row. The GetXxxIda helpers hand the next free ID to the import through hidden text boxes,
' so each must run just before its box is read.
Imports Microsoft.Office.Interop

Public Class frmTestList
    ''' <summary>
    ''' Escape works in two steps: the first press hides the import panel if it is open, and only a
    ''' press with the panel hidden closes the form.
    ''' </summary>
    Private Sub frmTestList_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If fraImport.Visible = True Then
                fraImport.Visible = False

            Else
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' These three keys are swallowed so they never reach the text. In a Jet Like pattern a bracket
    ''' opens a character list, and the single quote delimits the SQL strings built in GridLoad.
    ''' </summary>
    Private Sub frmTestList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

   
    ''' <summary>
    ''' Pins the form to the top-left corner, builds the eight grid columns, then fills them once.
    ''' Columns 0 (TestID) and 7 (SubGroupID) are hidden, and only Normal Range and Method are left
    ''' editable.
    ''' </summary>
    Private Sub frmTestList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        ' The export reads column 0 and the double-click reads column 7, and GridLoad fills the
        ' columns by these same indexes, so a reorder must change all of them together.
        With Grid
            .ColumnCount = 8
            .Columns(0).HeaderText = "ID"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 320
            .Columns(1).ReadOnly = True

            .Columns(2).HeaderText = "Group"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 170
            .Columns(2).ReadOnly = True

            .Columns(3).HeaderText = "Sub Group"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 170
            .Columns(3).ReadOnly = True

            .Columns(4).HeaderText = "Unit"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).Width = 130
            .Columns(4).ReadOnly = True

            .Columns(5).HeaderText = "Normal Range"
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).Width = 190

            .Columns(6).HeaderText = "Method"
            .Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(6).Width = 120

            .Columns(7).HeaderText = "SubGroupID"
            .Columns(7).Visible = False

        End With

        GridLoad()

    End Sub
    ''' <summary>
    ''' Every search box becomes a prefix filter: its text plus the "*" wildcard. For example, "Ha"
    ''' in txtSearch with the other boxes empty gives TestName Like 'Ha*' and '*' for the rest.
    ''' Because Null Like '*' is not true, a row with Null in any of the six filtered columns never
    ''' appears, even when every box is empty.
    ''' </summary>
    Function GridLoad()
        On Error GoTo er
        Dim rs As DAO.Recordset
        Dim Lvno As String
        ' Doubling each quote keeps typed text as a literal, so a'b is sent as 'a''b*'.
        rs = cnDao.OpenRecordset("Select * From Test Where TestName Like '" & txtSearch.Text.Replace("'", "''") & "*' And TestGroupName Like '" & txtSearch1.Text.Replace("'", "''") & "*' And SubGroupName Like '" & txtSearch2.Text.Replace("'", "''") & "*' And Units Like '" & txtSearch3.Text.Replace("'", "''") & "*' And NormalRange Like '" & txtSearch4.Text.Replace("'", "''") & "*' And TestMethod Like '" & txtSearch5.Text.Replace("'", "''") & "*' Order By SubGroupName,TestName")
        ' Clearing first makes each call replace the rows rather than append to them, which
        ' matters because every keystroke in a search box calls this.
        Grid.Rows.Clear()
        Do While Not rs.EOF
            ' Rows.Add returns the new row's index and puts TestID into column 0. The index is
            ' held in a String and converted back to a number where it is used as a row index.
            Lvno = Grid.Rows.Add(rs.Fields("TestID").Value)
            Grid.Rows(Lvno).Cells(1).Value = rs.Fields("TestName").Value
            ' Concatenating "" turns a Null field into an empty string before it reaches the cell.
            Grid.Rows(Lvno).Cells(2).Value = rs.Fields("TestGroupName").Value & ""
            Grid.Rows(Lvno).Cells(3).Value = rs.Fields("SubGroupName").Value & ""
            Grid.Rows(Lvno).Cells(4).Value = rs.Fields("Units").Value & ""
            Grid.Rows(Lvno).Cells(5).Value = rs.Fields("NormalRange").Value & ""
            Grid.Rows(Lvno).Cells(6).Value = rs.Fields("TestMethod").Value & ""
            Grid.Rows(Lvno).Cells(7).Value = rs.Fields("SubGroupID").Value & ""
            rs.MoveNext()
        Loop
        rs.Close()
        txtCount.Text = Grid.Rows.Count

        Exit Function
' Any DAO error ends here with its number shown, and the grid keeps whatever rows were added
' before the failure.
er:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        GridLoad()

    End Sub

    Private Sub txtSearch1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch1.TextChanged
        GridLoad()

    End Sub

    Private Sub txtSearch2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch2.TextChanged
        GridLoad()

    End Sub

    Private Sub txtSearch3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch3.TextChanged
        GridLoad()

    End Sub

    Private Sub txtSearch4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch4.TextChanged
        GridLoad()

    End Sub

    Private Sub txtSearch5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch5.TextChanged
        GridLoad()

    End Sub


    ''' <summary>
    ''' The guard stops the lookup of CurrentRow on an empty grid. The row's SubGroupID from hidden
    ''' column 7 is stored in LyEdit before LvEditTest is called.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.Rows.Count > 0 Then
            LyEdit = Grid.Rows(Grid.CurrentRow.Index).Cells(7).Value
            LvEditTest()

        End If

    End Sub
    

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub

    ''' <summary>
    ''' Excel is made visible before any rows are written, so the sheet fills while the user
    ''' watches. The 30 columns are laid out in the same positions that GetImportData reads back,
    ''' except that NormalRange1 (column 7) is not re-imported.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        On Error GoTo er
        Dim xlWS As Excel.Range
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        Dim Rs2 As DAO.Recordset
        Dim Rs As DAO.Recordset
        Dim x As Integer
        Dim xLop As Integer
        xlApp = CreateObject("Excel.Application")
        xlApp.Visible = True

        xlBook = xlApp.Workbooks.Add()
        xlSheet = xlBook.ActiveSheet

        'HEADER TEXT
        xlSheet.Cells(1, 1).Value = "Test Name"
        xlSheet.Cells(1, 2).Value = "TestGroupName"
        xlSheet.Cells(1, 3).Value = "SubGroupName"
        xlSheet.Cells(1, 4).Value = "Units"
        xlSheet.Cells(1, 5).Value = "DefaultValue"
        xlSheet.Cells(1, 6).Value = "NormalRange"
        xlSheet.Cells(1, 7).Value = "NormalRange1"
        xlSheet.Cells(1, 8).Value = "LowerRange1"
        xlSheet.Cells(1, 9).Value = "UpperRange1"
        xlSheet.Cells(1, 10).Value = "TestMethod"
        xlSheet.Cells(1, 11).Value = "TestNotes"
        xlSheet.Cells(1, 12).Value = "MNormalRange"
        xlSheet.Cells(1, 13).Value = "MLowerRange"
        xlSheet.Cells(1, 14).Value = "MUpperRange"
        xlSheet.Cells(1, 15).Value = "FNormalRange"
        xlSheet.Cells(1, 16).Value = "FLowerRange"
        xlSheet.Cells(1, 17).Value = "FUpperRange"
        xlSheet.Cells(1, 18).Value = "MCHNormalRange"
        xlSheet.Cells(1, 19).Value = "MCHLowerRange"
        xlSheet.Cells(1, 20).Value = "MCHUpperRange"
        xlSheet.Cells(1, 21).Value = "FCHNormalRange"
        xlSheet.Cells(1, 22).Value = "FCHLowerRange"
        xlSheet.Cells(1, 23).Value = "FCHUpperRange"
        xlSheet.Cells(1, 24).Value = "Widal"
        xlSheet.Cells(1, 25).Value = "Bold"
        xlSheet.Cells(1, 26).Value = "Underline"
        xlSheet.Cells(1, 27).Value = "Serial No."
        xlSheet.Cells(1, 28).Value = "Cost"
        xlSheet.Cells(1, 29).Value = "Group Method"
        xlSheet.Cells(1, 30).Value = "Group Notes"

        ' Only the first 27 header cells get the fill, bold font and border. The SubGroup columns
        ' 28 to 30 keep the default style.
        For x = 1 To 27
            xlSheet.Cells(1, x).Font.Color = Color.White
            xlSheet.Cells(1, x).Interior.Color = Color.DarkCyan
            xlSheet.Cells(1, x).Font.Bold = True
            xlSheet.Cells(1, x).borders.LineStyle = Excel.XlLineStyle.xlContinuous
        Next

        ' x is the next sheet row and moves on once per Test row written, apart from the grid
        ' index. For example, three grid rows that each match one Test fill sheet rows 2, 3 and 4.
        x = 2
        For xLop = 0 To Grid.Rows.Count - 1

            ' The hidden ID goes through Val, so an empty cell becomes 0. Ordering by ON1 only
            ' matters if several Test rows share a TestID.
            Rs = cnDao.OpenRecordset("Select * From Test Where TestID=" & Val(Grid.Rows(xLop).Cells(0).Value) & " Order By ON1")
            Do While Rs.EOF = False
                xlSheet.Cells(x, 1).Value = "" & Rs.Fields("TestName").Value
                xlSheet.Cells(x, 2).Value = "" & Rs.Fields("TestGroupName").Value
                xlSheet.Cells(x, 3).Value = "" & Rs.Fields("SubGroupName").Value
                xlSheet.Cells(x, 4).Value = "" & Rs.Fields("Units").Value
                ' Stored field names and sheet headers differ here: OM2 goes under "DefaultValue",
                ' and below OM4, ON6, ON7 and ON1 go under "Widal", "Bold", "Underline" and
                ' "Serial No.".
                xlSheet.Cells(x, 5).Value = "" & Rs.Fields("OM2").Value
                xlSheet.Cells(x, 6).Value = "" & Rs.Fields("NormalRange").Value
                xlSheet.Cells(x, 7).Value = "" & Rs.Fields("NormalRange1").Value
                xlSheet.Cells(x, 8).Value = "" & Rs.Fields("LowerRange1").Value
                xlSheet.Cells(x, 9).Value = "" & Rs.Fields("UpperRange1").Value
                xlSheet.Cells(x, 10).Value = "" & Rs.Fields("TestMethod").Value
                xlSheet.Cells(x, 11).Value = "" & Rs.Fields("Notes").Value
                xlSheet.Cells(x, 12).Value = "" & Rs.Fields("MNormalRange").Value
                xlSheet.Cells(x, 13).Value = "" & Rs.Fields("MLowerRange").Value
                xlSheet.Cells(x, 14).Value = "" & Rs.Fields("MUpperRange").Value
                xlSheet.Cells(x, 15).Value = "" & Rs.Fields("FNormalRange").Value
                xlSheet.Cells(x, 16).Value = "" & Rs.Fields("FLowerRange").Value
                xlSheet.Cells(x, 17).Value = "" & Rs.Fields("FUpperRange").Value
                xlSheet.Cells(x, 18).Value = "" & Rs.Fields("MCHNormalRange").Value
                xlSheet.Cells(x, 19).Value = "" & Rs.Fields("MCHLowerRange").Value
                xlSheet.Cells(x, 20).Value = "" & Rs.Fields("MCHUpperRange").Value
                xlSheet.Cells(x, 21).Value = "" & Rs.Fields("FCHNormalRange").Value
                xlSheet.Cells(x, 22).Value = "" & Rs.Fields("FCHLowerRange").Value
                xlSheet.Cells(x, 23).Value = "" & Rs.Fields("FCHUpperRange").Value
                xlSheet.Cells(x, 24).Value = "" & Rs.Fields("OM4").Value
                xlSheet.Cells(x, 25).Value = "" & Rs.Fields("ON6").Value
                xlSheet.Cells(x, 26).Value = "" & Rs.Fields("ON7").Value
                xlSheet.Cells(x, 27).Value = "" & Rs.Fields("ON1").Value


                ' A SubGroup lookup runs for each Test row. If no match is found, columns 28 to 30
                ' stay blank. A Null SubGroupID leaves the condition empty, so the query raises
                ' and the export stops with the rows written so far.
                Rs2 = cnDao.OpenRecordset("Select * From SubGroup Where SubGroupID=" & Rs.Fields("SubGroupID").Value & "")
                If Rs2.EOF = False Then
                    xlSheet.Cells(x, 28).Value = "" & Rs2.Fields("Cost").Value
                    xlSheet.Cells(x, 29).Value = "" & Rs2.Fields("Method").Value
                    xlSheet.Cells(x, 30).Value = "" & Rs2.Fields("Notes").Value

                End If
                Rs2.Close()
                x = x + 1
                Rs.MoveNext()
            Loop

            Rs.Close()
        Next
        xlApp.Visible = True
        xlApp.UserControl = True

        xlWS = Nothing
        xlSheet = Nothing
        xlBook = Nothing
        ' The shown workbook is under the user's control, so Excel stays open with it.
        If Not xlApp.UserControl Then xlApp.Quit()
        xlApp = Nothing

        Exit Sub
er:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)

    End Sub

 
    ''' <summary>
    ''' Opens the default frmTest instance as a child of MDIParent1 and brings it to the front.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        frmTest.MdiParent = MDIParent1
        frmTest.Show()
        frmTest.Activate()

    End Sub

    ''' <summary>
    ''' The dialog only accepts an existing .xls, .xlsx or .xlsm file. The chosen path goes into
    ''' txtPath, which GetImportData opens later. Any error is rethrown from the inner block and
    ''' shown by the outer handler.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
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

                If .ShowDialog() = DialogResult.OK Then
                    Try
                        txtPath.Text = OpenFileDialog1.FileName
                        Dim i As ListViewItem


                    Catch ex As Exception
                        Throw ex
                    End Try
                End If

            End With

        Catch arg As Exception
            MsgBox(arg.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' Next TestGroupID is the current highest plus one, written into txtTestGroupID for the import
    ''' to read through Val. A maximum of 7 gives "8", and an empty table gives "1".
    ''' </summary>
    Function GetTestGroupIda()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("select Top 1 TestGroupID From [TestGroup] Order By TestGroupID Desc")
        If Rs.EOF = False Then
            txtTestGroupID.Text = IIf(Rs.Fields(0).Value Is NULL, 0, Rs.Fields(0).Value) + 1
        Else
            txtTestGroupID.Text = "1"
        End If
        Rs.Close()

    End Function

    ''' <summary>
    ''' Same scheme for SubGroupID into txtSubGroupID. A highest ID of 12 gives "13", and an empty
    ''' table gives "1".
    ''' </summary>
    Function GetSubGroupIda()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("select Top 1 SubGroupID From [SubGroup] Order By SubGroupID Desc")
        If Rs.EOF = False Then
            txtSubGroupID.Text = IIf(Rs.Fields(0).Value Is NULL, 0, Rs.Fields(0).Value) + 1
        Else
            txtSubGroupID.Text = "1"
        End If
        Rs.Close()

    End Function


    ''' <summary>
    ''' The top value is compared with DBNull.Value, so a Null highest TestID counts as 0 and yields
    ''' 1. A maximum of 40 gives "41".
    ''' </summary>
    Function GetTestIda()
        Dim bno As DBNull
        Dim Rs As DAO.Recordset
        bno = DBNull.Value
        Rs = cnDao.OpenRecordset("SELECT Top 1 TestID from Test Order by TestID Desc")
        If Rs.EOF = False Then
            txtTestID.Text = IIf(Rs.Fields(0).Value Is bno, 0, Rs.Fields(0).Value) + 1

        Else
            txtTestID.Text = "1"


        End If
        Rs.Close()

    End Function

    ''' <summary>
    ''' Imports txtNoOfRecords data rows from the sheet named SHEET1 in the file at txtPath, using a
    ''' separate Excel instance. For each row, the group (column 2) and subgroup (column 3) are
    ''' created only when no row with that name exists. A Test row is then always inserted with a
    ''' new ID, even if a test of that name is already stored.
    ''' </summary>
    Function GetImportData()
        Dim xCount As Integer
        Dim Rs2 As DAO.Recordset
        Dim rs As DAO.Recordset
        Dim RsGetID As DAO.Recordset

        ' An empty count stops the import before Excel is started. Non-numeric text is not caught
        ' here: Val makes it 0, and because the loop tests at its end, one row is still read (0 +
        ' 1 < 3 once xCount reaches 3).
        If txtNoOfRecords.Text = "" Then
            MsgBox("Enter No. of record", MsgBoxStyle.Information)
            txtNoOfRecords.Focus()
            Exit Function

        End If

        Dim ObjExcel As Excel.Application = New Excel.Application()
        ' The workbook is closed and Excel quit at the end, and also when a row fails.
        On Error GoTo ImportErr

        Dim WbExcel1 As Excel.Workbook = ObjExcel.Workbooks.Open(txtPath.Text)
        Dim shtExcel1 As Excel.Worksheet = WbExcel1.Sheets("SHEET1")

        xCount = 2

        Do

            ' The group must exist before the subgroup step, because the new subgroup looks the
            ' group up by this same name to copy its ID.
            Rs2 = cnDao.OpenRecordset("Select * From TestGroup Where TestGroupName Like '" & Replace(shtExcel1.Cells(xCount, 2).Value & "", "'", "''") & "'")
            If Rs2.EOF = True Then
                ' This must run right before the insert, since it leaves the next free ID in
                ' txtTestGroupID, which the insert reads.
                GetTestGroupIda()

                rs = cnDao.OpenRecordset("Select * From TestGroup Order BY TestGroupID")
                rs.AddNew()
                rs.Fields("TestGroupID").Value = Val(txtTestGroupID.Text)
                rs.Fields("TestGroupName").Value = shtExcel1.Cells(xCount, 2).Value & ""
                rs.Update(1)
                rs.Close()

            End If
            Rs2.Close()


            ' An existing subgroup is reused as it is, so the sheet's cost, short name, method and
            ' notes (columns 28 to 31) only apply when the subgroup is new.
            Rs2 = cnDao.OpenRecordset("Select * From SubGroup Where SubGroupName Like '" & Replace(shtExcel1.Cells(xCount, 3).Value & "", "'", "''") & "'")
            If Rs2.EOF = True Then
                GetSubGroupIda()

                rs = cnDao.OpenRecordset("Select * From SubGroup Order BY SubGroupID")
                rs.AddNew()
                rs.Fields("SubGroupID").Value = Val(txtSubGroupID.Text)
                rs.Fields("SubGroupName").Value = shtExcel1.Cells(xCount, 3).Value & ""
                ' Val turns a blank or non-numeric cost cell into 0.
                rs.Fields("Cost").Value = Val(shtExcel1.Cells(xCount, 28).Value)
                rs.Fields("ShortName").Value = shtExcel1.Cells(xCount, 31).Value & ""
                rs.Fields("Method").Value = shtExcel1.Cells(xCount, 29).Value & ""
                rs.Fields("Notes").Value = shtExcel1.Cells(xCount, 30).Value & ""

                ' The group row ensured above supplies the ID and stored name, which links the new
                ' subgroup to it.
                RsGetID = cnDao.OpenRecordset("Select * From TestGroup Where TestGroupName Like '" & Replace(shtExcel1.Cells(xCount, 2).Value & "", "'", "''") & "'")
                If RsGetID.EOF = False Then
                    rs.Fields("TestGroupID").Value = RsGetID.Fields("TestGroupID").Value
                    rs.Fields("TestGroupName").Value = RsGetID.Fields("TestGroupName").Value

                End If

                rs.Update(1)
                rs.Close()

            End If
            Rs2.Close()

            ' Each sheet row takes the next TestID, so importing the same sheet twice adds every
            ' test again.
            GetTestIda()

            rs = cnDao.OpenRecordset("Select * From Test Order By TestID")
            rs.AddNew()
            rs.Fields("TestID").Value = Val(txtTestID.Text)
            rs.Fields("TestName").Value = "" & shtExcel1.Cells(xCount, 1).Value
            ' The test's group fields come from the subgroup row, not straight from column 2. So a
            ' subgroup that already exists under another group keeps the test under that other
            ' group.
            Rs2 = cnDao.OpenRecordset("Select * From SubGroup Where SubGroupName Like '" & Replace(shtExcel1.Cells(xCount, 3).Value & "", "'", "''") & "'")
            If Rs2.EOF = False Then
                rs.Fields("SubGroupID").Value = Rs2.Fields("SubGroupID").Value
                rs.Fields("SubGroupName").Value = Rs2.Fields("SubGroupName").Value
                rs.Fields("TestGroupID").Value = Rs2.Fields("TestGroupID").Value
                rs.Fields("TestGroupName").Value = Rs2.Fields("TestGroupName").Value
            End If
            Rs2.Close()

            ' Text fields are concatenated with "" so empty cells store as empty strings. Numeric
            ' range fields go through Val, so a blank or text cell stores 0.
            rs.Fields("Units").Value = "" & shtExcel1.Cells(xCount, 4).Value
            rs.Fields("OM2").Value = "" & shtExcel1.Cells(xCount, 5).Value
            rs.Fields("NormalRange").Value = "" & shtExcel1.Cells(xCount, 6).Value
            rs.Fields("LowerRange1").Value = Val(shtExcel1.Cells(xCount, 8).Value)
            rs.Fields("UpperRange1").Value = Val(shtExcel1.Cells(xCount, 9).Value)
            rs.Fields("TestMethod").Value = "" & shtExcel1.Cells(xCount, 10).Value
            rs.Fields("Notes").Value = "" & shtExcel1.Cells(xCount, 11).Value
            rs.Fields("MNormalRange").Value = shtExcel1.Cells(xCount, 12).Value & ""
            rs.Fields("MLowerRange").Value = Val(shtExcel1.Cells(xCount, 13).Value)
            rs.Fields("MUpperRange").Value = Val(shtExcel1.Cells(xCount, 14).Value)
            rs.Fields("FNormalRange").Value = shtExcel1.Cells(xCount, 15).Value & ""
            rs.Fields("FLowerRange").Value = Val(shtExcel1.Cells(xCount, 16).Value)
            rs.Fields("FUpperRange").Value = Val(shtExcel1.Cells(xCount, 17).Value)
            rs.Fields("MCHNormalRange").Value = shtExcel1.Cells(xCount, 18).Value & ""
            rs.Fields("MCHLowerRange").Value = Val(shtExcel1.Cells(xCount, 19).Value)
            rs.Fields("MCHUpperRange").Value = Val(shtExcel1.Cells(xCount, 20).Value)
            rs.Fields("FCHNormalRange").Value = shtExcel1.Cells(xCount, 21).Value & ""
            rs.Fields("FCHLowerRange").Value = Val(shtExcel1.Cells(xCount, 22).Value)
            rs.Fields("FCHUpperRange").Value = Val(shtExcel1.Cells(xCount, 23).Value)
            rs.Fields("OM4").Value = "" & shtExcel1.Cells(xCount, 24).Value
            rs.Fields("ON6").Value = Val(shtExcel1.Cells(xCount, 25).Value)
            rs.Fields("ON7").Value = Val(shtExcel1.Cells(xCount, 26).Value)
            rs.Fields("ON1").Value = Val(shtExcel1.Cells(xCount, 27).Value)

            rs.Update(1)
            rs.Close()

            xCount = xCount + 1
            ' Row 1 holds the headers, so N records are rows 2 to N + 1.
        Loop Until Val(txtNoOfRecords.Text) + 1 < xCount

        xCount = Val(txtNoOfRecords.Text)

        ' This reports the value typed in the box, which is also the number of rows read.
        MsgBox(xCount & " records sucessfully fetched")
        ' The panel is hidden only after every row has been written.
        fraImport.Visible = False
        WbExcel1.Close(False)
        ObjExcel.Quit()


        Exit Function
' Rows inserted before the failing one stay in the database. The message shows the DAO or Excel
' error number.
ImportErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If WbExcel1 IsNot Nothing Then WbExcel1.Close(False)
        ObjExcel.Quit()
    End Function

    Private Sub cmdImportData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImportData.Click
        GetImportData()

    End Sub

    ''' <summary>
    ''' Shows the import panel. The user then picks a file, enters a count and runs the import, and
    ''' Escape or lblClose hides the panel again.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImport.Click
        fraImport.Visible = True

    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblClose.Click
        fraImport.Visible = False

    End Sub
End Class
