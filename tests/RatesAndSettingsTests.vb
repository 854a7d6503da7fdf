Imports System.IO
Imports System.Reflection
Imports FensaTia
Imports MiniExcelLibs

' Company and party rates, the bulk cost editor, options and the data clean-up.
Public Class RatesAndSettingsTests
    Inherits TestBase

    ''' <summary>
    ''' Each test starts from the schema DatabseUpdate gives, plus two accounts and two tests with
    ''' fixed IDs. The assertions below rely on 50 and 60 as account IDs and on the prices 100 and
    ''' 80, and Blood Sugar sorts before Haemoglobin, which puts it in the grid's first row.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
        cnDao.Execute("Insert Into Account(AccountID, AccountName, AccountsGroupID) Values (50, 'City Diagnostics', 17)")
        cnDao.Execute("Insert Into Account(AccountID, AccountName, AccountsGroupID) Values (60, 'Apollo Clinic', 16)")
        cnDao.Execute("Insert Into Test(TestID, TestName, PurchasePrice) Values (1, 'Haemoglobin', 100)")
        cnDao.Execute("Insert Into Test(TestID, TestName, PurchasePrice) Values (2, 'Blood Sugar', 80)")
    End Sub

    ''' <summary>
    ''' Joins the first two columns of every row as "a=b", separated by single spaces, and trims the
    ''' trailing space; no rows give an empty string. Values go through string concatenation, so 75
    ''' reads "75", not "75.00", and the query's Order By fixes the order the assertions compare.
    ''' </summary>
    Private Function Pairs(ByVal sSql As String) As String
        Dim s As String = ""
        Dim rs As DAO.Recordset = cnDao.OpenRecordset(sSql)
        While Not rs.EOF
            s = s & rs.Fields(0).Value & "=" & rs.Fields(1).Value & " "
            rs.MoveNext()
        End While
        rs.Close()
        Return Trim(s)
    End Function

    ' A click on a label or a key on a form, as Windows Forms raises them.
    Private Sub Raise(ByVal c As Control, ByVal sEvent As String, ByVal e As EventArgs)
        ' Looks up the protected On... method on Control itself and invokes it, so every handler
        ' attached to that event runs. A name Control lacks makes GetMethod return Nothing, and
        ' the Invoke call then throws.
        GetType(Control).GetMethod(sEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    <Fact>
    Public Sub CompanyRatesSaveExportAndImportEveryRecordOfTheSheet()
        Dim f As frmCompanyRateSettings = ShowChild(FensaTia.My.MyProject.Forms.frmCompanyRateSettings)
        f.GridLoad()
        ' This is Blood Sugar's purchase price of 80, shown with two decimals.
        Assert.Equal("80.00", f.Grid.Rows(0).Cells(2).Value)
        f.Grid.Rows(0).Cells(2).Value = "75"
        Answer("OK")
        f.cmdSave.PerformClick()
        ' Only the edited row changes: Haemoglobin keeps 100, and both rows are stored under
        ' PartyID 50.
        Assert.Equal("Blood Sugar=75 Haemoglobin=100", Pairs("Select TestName, PurchasePrice From TestRates Where PartyID=50 Order By TestName"))

        f.GridLoad()
        Dim sExcel As String = Path.Combine(Application.StartupPath, "Excel")
        ' One second back, so a file written within the same second still passes the >= check
        ' below.
        Dim dStart As Date = Now.AddSeconds(-1)
        f.cmdExport.PerformClick()
        ' The export's file name is not known here, so the newest file in the Excel folder beside
        ' the program is taken as the book just written.
        Dim sBook As String = Directory.GetFiles(sExcel).OrderBy(Function(s) File.GetLastWriteTime(s)).Last()
        Assert.True(File.GetLastWriteTime(sBook) >= dStart)
        ' Without a header row, MiniExcel keys each row by column letter; row 0 holds the
        ' headings, so row 1 is the first test, sorted by name as in the grid.
        Dim oRows = MiniExcel.Query(sBook).Cast(Of IDictionary(Of String, Object)).ToList()
        Assert.Equal("Blood Sugar", oRows(1)("B"))
        Assert.Equal("75.00", oRows(1)("C"))

        ' The user changes a cost and adds a test the lab has not got yet.
        Dim sFile As String = Path.Combine(Folder, "Rates.xlsx")
        Dim oSheet As New List(Of Dictionary(Of String, Object))
        ' The first row carries the headings as data, since SaveAs is told not to print the
        ' dictionary keys. The three rows after it change Blood Sugar to 70, keep Haemoglobin and
        ' add Thyroid Profile, which is not yet in Test.
        For Each oRow In {({"S.N", "TestName", "Cost"}), ({"1", "Blood Sugar", "70"}), ({"2", "Haemoglobin", "100"}), ({"3", "Thyroid Profile", "650"})}
            oSheet.Add(New Dictionary(Of String, Object) From {{"A", oRow(0)}, {"B", oRow(1)}, {"C", oRow(2)}})
        Next
        MiniExcel.SaveAs(sFile, oSheet, False)
        f.cmdImport.PerformClick()
        f.txtPath.Text = sFile
        ' Three matches the data rows below the heading row.
        f.txtNoOfRecords.Text = "3"
        Answer("OK")
        f.cmdImportData.PerformClick()
        Assert.Equal("Blood Sugar=70 Haemoglobin=100 Thyroid Profile=650", Pairs("Select TestName, PurchasePrice From TestRates Where PartyID=50 Order By TestName"))
        ' The unknown test is created in Test and takes the next ID, 3.
        Assert.Equal("3=Thyroid Profile", Pairs("Select TestID, TestName From Test Where TestName='Thyroid Profile'"))
        Assert.Contains("3 records sucessfully fetched", Shown.Last())

        ' A save that can't be written leaves the company's rates as they were.
        LimitText("TestRates", "TestName")
        ' A 256-character name on test 3 means the next grid load carries a name the save can't
        ' store; the assertion after the save shows all three earlier rates survive the failed
        ' attempt.
        cnDao.Execute("Update Test Set TestName='" & New String("T"c, 256) & "' Where TestID=3")
        f.GridLoad()
        Answer("OK")
        f.cmdSave.PerformClick()
        Assert.Contains("too small", Shown.Last())
        Assert.Equal("Blood Sugar=70 Haemoglobin=100 Thyroid Profile=650", Pairs("Select TestName, PurchasePrice From TestRates Where PartyID=50 Order By TestName"))
    End Sub

    <Fact>
    Public Sub CompanyRatesDeleteTakesThatCompanysRatesOnly()
        ' Rates exist for two companies; the delete must remove the PartyID 50 row and leave the
        ' row for 51.
        cnDao.Execute("Insert Into TestRates(PartyID, TestID, PurchasePrice) Values (50, 1, 90)")
        cnDao.Execute("Insert Into TestRates(PartyID, TestID, PurchasePrice) Values (51, 1, 95)")
        Dim f As frmCompanyRateSettings = ShowChild(FensaTia.My.MyProject.Forms.frmCompanyRateSettings)
        f.GridLoad()
        ' "Yes" confirms the delete and "OK" closes the message that follows.
        Answer("Yes", "OK")
        f.cmdDelete.PerformClick()
        Assert.Equal("51=95", Pairs("Select PartyID, PurchasePrice From TestRates"))
        Assert.Contains("Party Rates Setting Deleted", Shown.Last())
    End Sub

    <Fact>
    Public Sub PartyRatesApplyTheMarginToTheCompanyCostAndSave()
        ' Company costs are 75 and 120; the party's margin is applied on top of these.
        cnDao.Execute("Insert Into TestRates(PartyID, PartyName, TestID, TestName, PurchasePrice) Values (50, 'City Diagnostics', 2, 'Blood Sugar', 75)")
        cnDao.Execute("Insert Into TestRates(PartyID, PartyName, TestID, TestName, PurchasePrice) Values (50, 'City Diagnostics', 1, 'Haemoglobin', 120)")
        Dim f As frmPartyRateSetting = ShowChild(FensaTia.My.MyProject.Forms.frmPartyRateSetting)
        f.txtAccountName.Text = "Apollo Clinic"
        f.GridLoad()
        ' The margin is a percentage added to each cost, so Haemoglobin becomes 120 + 12 = 132.
        f.txtDiscountPercentage.Text = "10"
        Answer("Yes", "OK")
        f.cmdApply.PerformClick()
        ' 75 + 10% = 82.5, rounded half to even.
        Assert.Equal(82.0, f.Grid.Rows(0).Cells(3).Value)
        f.cmdSave.PerformClick()
        ' Rows are keyed by both the party (AccountID 60) and the company whose costs were used
        ' (PartyID 50).
        Assert.Equal("Blood Sugar=82 Haemoglobin=132", Pairs("Select TestName, SplRate From PartyRates Where AccountID=60 And PartyID=50 Order By TestName"))
    End Sub

    <Fact>
    Public Sub BulkEditorListsEveryGroupAndSavesRenumberedPrintOrder()
        ' Costs are 600 and 300, with print numbers 7 and 4; the grid's second row holds LFT's
        ' 600, so CBC comes first.
        cnDao.Execute("Insert Into SubGroup(SubGroupID, SubGroupName, Cost, PrintSrNo) Values (1, 'LFT', 600, 7)")
        cnDao.Execute("Insert Into SubGroup(SubGroupID, SubGroupName, Cost, PrintSrNo) Values (2, 'CBC', 300, 4)")
        ' These answers are queued before the form opens, so the prompts of the reset and of the
        ' save take them in order.
        Answer("Yes", "OK", "Yes", "OK")
        Dim f As frmBulkTestCostEditor = ShowChild(FensaTia.My.MyProject.Forms.frmBulkTestCostEditor)
        Assert.Equal(2, f.Grid.Rows.Count)
        Assert.Equal("600.00", f.Grid.Rows(1).Cells(2).Value)
        f.Grid.Rows(1).Cells(2).Value = "650"
        ' The reset renumbers the print order from zero in grid order, and the save then stores
        ' it: CBC gets 0 and LFT gets 1, replacing 4 and 7.
        Raise(f.lblReset, "OnClick", EventArgs.Empty)
        f.cmdSave.PerformClick()
        Assert.Equal("CBC=0 LFT=1", Pairs("Select SubGroupName, PrintSrNo From SubGroup Order By SubGroupName"))
        ' The edited 650 is saved, while CBC's untouched 300 stays.
        Assert.Equal("CBC=300 LFT=650", Pairs("Select SubGroupName, Cost From SubGroup Order By SubGroupName"))
    End Sub

    <Fact>
    Public Sub OptionsApplyIsReadBackAndTakesEffectAtOnce()
        Dim f As frmOptions = ShowChild(FensaTia.My.MyProject.Forms.frmOptions)
        Dim Main As MDIParent1 = FensaTia.My.MyProject.Forms.MDIParent1
        ' Fit-screen is off and the menu bar is shown, so the shortcut frame starts visible and
        ' the change made by Apply can be observed.
        GetAlwaysFitScreen = "0"
        GetShowMenuBar()
        Assert.True(Main.fraShortcutKeys.Visible)
        f.chkDisableMenuBar.Checked = True
        f.chkFitScreen.Checked = True
        f.cboAskForPrinting.Text = "Dont Print"
        f.txtOT6.Text = "Ward"
        Answer("OK")
        f.cmdApply.PerformClick()
        ' Apply changes the main window at once, without reopening it.
        Assert.False(Main.fraShortcutKeys.Visible)
        Main.mnuBulkTestRateEditor.PerformClick()
        ' With fit-screen on, a child form opened from the menu fills the MDI parent.
        Assert.Equal(DockStyle.Fill, FensaTia.My.MyProject.Forms.frmBulkTestCostEditor.Dock)

        ' Closing disposes the default instance, so the form shown next is a new one and its
        ' values can only come from what Apply saved.
        f.Close()
        f = ShowChild(FensaTia.My.MyProject.Forms.frmOptions)
        Assert.True(f.chkDisableMenuBar.Checked)
        Assert.True(f.chkFitScreen.Checked)
        Assert.Equal("Dont Print", f.cboAskForPrinting.Text)
        Assert.Equal("Ward", f.txtOT6.Text)
    End Sub

    <Fact>
    Public Sub DeleteEntriesRemovesOnlyTheDateRangeAndOnlyWithThePassword()
        For Each sDate As String In {"2026-05-10", "2026-06-15", "2026-07-20"}
            For Each sTable As String In {"BillMaster", "[Transaction]", "Transaction1", "Voucher", "Ledger"}
                ' The VoucherID is the month digit of the date: Mid("2026-06-15", 7, 1) gives 6,
                ' so each table gets rows 5, 6 and 7, one per month.
                cnDao.Execute("Insert Into " & sTable & "(VoucherID, EntryDate) Values (" & Mid(sDate, 7, 1) & ", #" & sDate & "#)")
            Next
        Next
        Dim f As frmRemoveNull = ShowChild(FensaTia.My.MyProject.Forms.frmRemoveNull)
        ' Button2 is clicked before the date range is set.
        f.Button2.PerformClick()
        f.dtpFromDate.Value = #6/1/2026#
        f.dtpToDate.Value = #6/30/2026#
        ' The first attempt answers the password prompt with "1"; Voucher keeps all three rows, so
        ' nothing is deleted.
        Answer("Yes", "1")
        f.cmdDelete.PerformClick()
        Assert.Equal("5=5 6=6 7=7", Pairs("Select VoucherID, VoucherID From Voucher Order By VoucherID"))
        ' With the second password answer, the June rows (ID 6) leave all five tables, while the
        ' May and July rows stay.
        Answer("Yes", "123456789", "OK")
        f.cmdDelete.PerformClick()
        For Each sTable As String In {"BillMaster", "[Transaction]", "Transaction1", "Voucher", "Ledger"}
            Assert.Equal("5=5 7=7", Pairs("Select VoucherID, VoucherID From " & sTable & " Order By VoucherID"))
        Next
    End Sub

    <Fact>
    Public Sub LicencePanelShowsWithoutASerialOrCodeWhereTheMachineGivesNone()
        Dim f As frmRemoveNull = ShowChild(FensaTia.My.MyProject.Forms.frmRemoveNull)
        Answer("licinfo")
        ' F2 on the form, with the answer queued for the prompt it raises, shows GroupBox1, and
        ' both serial boxes stay empty.
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F2))
        Assert.True(f.GroupBox1.Visible)
        Assert.Equal("", f.txtMontherBoardSrialNo.Text)
        Assert.Equal("", f.txtMontherBoardSrialNoEncrt.Text)
    End Sub
End Class
