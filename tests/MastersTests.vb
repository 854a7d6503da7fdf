Imports System.IO
Imports System.Reflection
Imports FensaTia

' The test, group, package, formula and doctor masters, their lists, and the test master's
' Excel export and import, driven through the forms as a user would.
Public Class MastersTests
    Inherits TestBase

    ''' <summary>
    ''' Each test starts from the schema that DatabseUpdate produces.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
    End Sub

    ' Runs a form's own (private) event handler, as a double-click or key press on the control would.
    Private Shared Sub Raise(ByVal f As Form, ByVal sHandler As String, ByVal sender As Object, Optional ByVal e As EventArgs = Nothing)
        ' BindingFlags.NonPublic finds the private handler. A missing e is replaced by
        ' EventArgs.Empty, so the handler never receives Nothing as its argument.
        f.GetType().GetMethod(sHandler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {sender, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query finds no row, and
    ''' closes the recordset in both cases.
    ''' </summary>
    Private Shared Function Value(ByVal sSql As String) As Object
        Dim rs As DAO.Recordset = cnDao.OpenRecordset(sSql)
        Value = If(rs.EOF, Nothing, rs.Fields(0).Value)
        rs.Close()
    End Function

    ' A group (made in the Test Group master when missing) with one test per name, saved in the
    ' Test master; each test's ranges are numbered from its position.
    Private Function SaveTests(ByVal sGroup As String, ByVal sSubGroup As String, ParamArray sTests() As String) As frmTest
        ' The group is created only when no TestGroup row has this name, so a second call with the
        ' same group reuses it.
        If Value("Select TestGroupID From TestGroup Where TestGroupName='" & sGroup & "'") Is Nothing Then
            Dim Group As frmTestGroup = ShowChild(FensaTia.My.MyProject.Forms.frmTestGroup)
            Group.txtTestGroupName.Text = sGroup
            Answer("OK")
            Group.cmdSave.PerformClick()
        End If
        Dim Test As frmTest = ShowChild(FensaTia.My.MyProject.Forms.frmTest)
        ' The group list is reloaded so that a group just saved in the other form can be chosen.
        Test.LoadAllTestGroups()
        Test.cboTestGroupName.Text = sGroup
        Test.txtSubGroupName.Text = sSubGroup
        Test.txtCost.Text = "300"
        ' For the test at position i, the ranges are i to i+5 overall, i+1 to i+6 for males and i
        ' to i+4 for females. For i = 1 that gives 1 - 6, 2 - 7 and 1 - 5.
        For i As Integer = 1 To sTests.Length
            Test.txtTestName.Text = sTests(i - 1)
            Test.txtUnits.Text = "g/dL"
            Test.txtNormalRange.Text = i & " - " & i + 5
            Test.txtLowerRange.Text = CStr(i)
            Test.txtUpperRange.Text = CStr(i + 5)
            Test.txtMNormalRange.Text = i + 1 & " - " & i + 6
            Test.txtMMinRange.Text = CStr(i + 1)
            Test.txtMMaxRange.Text = CStr(i + 6)
            Test.txtFNormalRange.Text = i & " - " & i + 4
            Test.txtFMinRange.Text = CStr(i)
            Test.txtFMaxRange.Text = CStr(i + 4)
            ' cmdAdd puts each test into the grid; nothing is saved until the single cmdSave after
            ' the loop.
            Test.cmdAdd.PerformClick()
        Next
        Answer("OK")
        Test.cmdSave.PerformClick()
        Return Test
    End Function

    <Fact>
    Public Sub TestMasterSavesAGroupWithSexRangesAndTheListOpensIt()
        SaveTests("Haematology", "Blood Count", "Haemoglobin", "Total RBC")
        ' Exactly two messages are expected: one from the group save and one from the test save.
        Assert.Equal("FensaTia: Test Group Saved|FensaTia: Test has been Added", String.Join("|", Shown))
        ' ON1 holds each test's position, so ordering by it returns the tests in the order they
        ' were added.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Test Order By ON1")
        Assert.Equal("Haemoglobin", rs!TestName.Value)
        Assert.Equal("Blood Count", rs!SubGroupName.Value)
        Assert.Equal("Haematology", rs!TestGroupName.Value)
        ' These are the male and female ranges of the first test, where i = 1.
        Assert.Equal({"2 - 7", "2", "7", "1 - 5", "1", "5"}, {CStr(rs!MNormalRange.Value), CStr(rs!MLowerRange.Value), CStr(rs!MUpperRange.Value), CStr(rs!FNormalRange.Value), CStr(rs!FLowerRange.Value), CStr(rs!FUpperRange.Value)})
        rs.MoveNext()
        Assert.Equal("Total RBC", rs!TestName.Value)
        Assert.Equal(2.0, rs!ON1.Value)
        ' The cost typed once is stored on the subgroup, not on each test.
        Assert.Equal(300.0, Value("Select Cost From SubGroup Where SubGroupName='Blood Count'"))

        Dim List As frmTestList = ShowChild(FensaTia.My.MyProject.Forms.frmTestList)
        List.txtSearch.Text = "tot"
        ' Typing into the search box filters the grid at once; 'tot' matches only Total RBC.
        Assert.Equal(1, List.Grid.Rows.Count)
        Raise(List, "Grid_DoubleClick", List.Grid)
        Dim Test As frmTest = FensaTia.My.MyProject.Forms.frmTest
        Assert.Equal("Blood Count", Test.txtSubGroupName.Text)
        Assert.Equal("&Update", Test.cmdSave.Text)
        ' Opening one test loads the whole subgroup, both tests, and Cells(9) of the first row
        ' shows its male normal range.
        Assert.Equal(2, Test.Grid.Rows.Count)
        Assert.Equal("2 - 7", Test.Grid.Rows(0).Cells(9).Value)

        ' An edit that can't be written leaves the group and its tests as they were.
        LimitText("SubGroup", "SubGroupName")
        ' A 256-character name is more than the limited column holds, so the save must report 'too
        ' small'.
        Test.txtSubGroupName.Text = New String("B"c, 256)
        Answer("OK")
        Test.cmdSave.PerformClick()
        Assert.Contains("too small", Shown(Shown.Count - 1))
        ' Both the subgroup name and its two tests are checked, so a partial write to either would
        ' show here.
        Assert.Equal("Blood Count", Value("Select SubGroupName From SubGroup"))
        Assert.Equal(2, Count("Select * From Test Where SubGroupName='Blood Count'"))
    End Sub

    <Fact>
    Public Sub TestDeleteIsRefusedWhileBilledAndThenTakesTheGroupAway()
        Dim Test As frmTest = SaveTests("Haematology", "Blood Count", "Haemoglobin")
        ' A bill row naming SubGroupID 1 and TestID 1 makes the test count as used.
        cnDao.Execute("Insert Into [Transaction] (VoucherID, SubGroupID, TestID) Values (1, 1, 1)")
        LyEdit = 1
        LvEditTest()
        Answer("OK")
        ' Clicking column 24 of the only grid row, answered with OK, must leave that row in the
        ' grid.
        Raise(Test, "Grid_CellContentClick", Test.Grid, New DataGridViewCellEventArgs(24, 0))
        Assert.Equal(1, Test.Grid.Rows.Count)
        Answer("OK")
        Test.cmdDelete.PerformClick()
        ' The delete is refused while the bill row exists, and the Test row stays.
        Assert.Equal("Can't be Delete: This Test has been use in Transaction Can't be Deleted", Shown(Shown.Count - 1))
        Assert.Equal(1, cnDao.OpenRecordset("Select * From Test").RecordCount)

        cnDao.Execute("Delete * From [Transaction]")
        ' Once the bill row is gone, Yes confirms the delete and OK acknowledges it; the test and
        ' its subgroup row are both removed.
        Answer("Yes", "OK")
        Test.cmdDelete.PerformClick()
        Assert.True(cnDao.OpenRecordset("Select * From Test").EOF)
        Assert.True(cnDao.OpenRecordset("Select * From SubGroup").EOF)
    End Sub

    <Fact>
    Public Sub TestGroupRenameReachesItsTestsAndDeleteWaitsTillNoTestUsesIt()
        SaveTests("Haematology", "Blood Count", "Haemoglobin")
        Dim Group As frmTestGroup = ShowChild(FensaTia.My.MyProject.Forms.frmTestGroup)
        ' A delete is tried before any group has been opened in the form; the group count asserted
        ' later shows it removed nothing.
        Answer("Yes", "OK")
        Group.cmdDelete.PerformClick()
        ' GridLoad fills the grid so that the double-click can open the group for editing.
        Group.GridLoad()
        Raise(Group, "Grid_DoubleClick", Group.Grid)
        Group.txtTestGroupName.Text = "Hematology"
        Answer("OK")
        Group.cmdSave.PerformClick()
        ' The rename is copied into the TestGroupName kept on the Test and SubGroup rows.
        Assert.Equal("Hematology", Value("Select TestGroupName From Test"))
        Assert.Equal("Hematology", Value("Select TestGroupName From SubGroup"))
        Assert.Equal(1, cnDao.OpenRecordset("Select * From TestGroup").RecordCount)

        Raise(Group, "Grid_DoubleClick", Group.Grid)
        Answer("OK")
        Group.cmdDelete.PerformClick()
        ' The group still has a test, so this delete is refused with the same message a billed
        ' master gets.
        Assert.Equal("Can't be Delete: This Master has been use in Transaction Can't be Deleted", Shown(Shown.Count - 1))
        Assert.False(cnDao.OpenRecordset("Select * From TestGroup").EOF)

        ' A rename that can't be written leaves the group and the names in its tests.
        LimitText("TestGroup", "TestGroupName")
        Group.txtTestGroupName.Text = New String("H"c, 256)
        Answer("OK")
        Group.cmdSave.PerformClick()
        Assert.Contains("too small", Shown(Shown.Count - 1))
        ' After the failed rename, both the group and the copy of its name in its test still read
        ' Hematology.
        Assert.Equal("Hematology", Value("Select TestGroupName From TestGroup"))
        Assert.Equal("Hematology", Value("Select TestGroupName From Test"))
    End Sub

    <Fact>
    Public Sub SubGroupMasterSavesAndAnEditThatCantBeWrittenKeepsTheRow()
        Dim SubGroup As frmSubGroup = ShowChild(FensaTia.My.MyProject.Forms.frmSubGroup)
        SubGroup.txtTestGroupName.Text = "Routine"
        Answer("OK")
        SubGroup.cmdSave.PerformClick()
        ' frmSubGroup stores its entry as a TestGroup row with UnderGroup set to Y.
        Assert.Equal("Y", Value("Select UnderGroup From TestGroup Where TestGroupName='Routine'"))
        LimitText("TestGroup", "TestGroupName")
        LyEdit = 1
        ' LyEdit = 1 names the row just saved, which LvEditSubGroup loads for editing.
        LvEditSubGroup()
        SubGroup.txtTestGroupName.Text = New String("R"c, 256)
        Answer("OK")
        SubGroup.cmdSave.PerformClick()
        Assert.Contains("too small", Shown(Shown.Count - 1))
        Assert.Equal("Routine", Value("Select TestGroupName From TestGroup"))
    End Sub

    <Fact>
    Public Sub SampleTestMasterSavesANameOnlyTest()
        Dim Test1 As frmTest1 = ShowChild(FensaTia.My.MyProject.Forms.frmTest1)
        Test1.txtTestName.Text = "Urine Routine"
        Answer("OK")
        Test1.cmdSave.PerformClick()
        ' The name-only test gets TestID 1 and appears in column 1 of the form's grid.
        Assert.Equal("Urine Routine", Value("Select TestName From Test Where TestID=1"))
        Assert.Equal("Urine Routine", Test1.Grid.Rows(0).Cells(1).Value)

        ' An edit that can't be written leaves the test as it was.
        LimitText("Test", "TestName")
        LyEdit = 1
        ' LvEditTest1 loads TestID 1 back, so the save below is an update.
        LvEditTest1()
        Test1.txtTestName.Text = New String("U"c, 256)
        Answer("OK")
        Test1.cmdSave.PerformClick()
        Assert.Contains("too small", Shown(Shown.Count - 1))
        Assert.Equal("Urine Routine", Value("Select TestName From Test Where TestID=1"))
    End Sub

    <Fact>
    Public Sub PackageSavesItsGroupsInOrderAndIsKeptOnceBilled()
        SaveTests("Haematology", "Blood Count", "Haemoglobin")
        SaveTests("Biochemistry", "Lipid Profile", "Triglycerides")
        Dim Package As frmPackage = ShowChild(FensaTia.My.MyProject.Forms.frmPackage)
        ' Blood Count and Lipid Profile were saved as subgroups 1 and 2, so the package becomes
        ' subgroup 3.
        Package.LoadAllSubGroup()
        Package.txtPackageName.Text = "Health Check"
        Package.txtCost.Text = "500"
        For Each sGroup As String In {"Lipid Profile", "Blood Count"}
            Package.cboSubGroupName.Text = sGroup
            Package.cmdAdd.PerformClick()
        Next
        Answer("OK")
        Package.cmdSave.PerformClick()
        ' The package price is kept in ON1 of the Package row.
        Assert.Equal(500.0, Value("Select ON1 From Package Where SubGroupID=3"))
        ' Each member group is a SubGroup row of type P under the package's name. Ordered by ON1,
        ' they come back in the order added: Lipid Profile (subgroup 2) first, then Blood Count.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From SubGroup Where SubGroupType='P' Order By ON1")
        Assert.Equal({"Health Check", "Lipid Profile", "2"}, {CStr(rs!SubGroupName.Value), CStr(rs!UnderSubGroupName.Value), CStr(rs!UnderSubGroupID.Value)})
        rs.MoveNext()
        Assert.Equal("Blood Count", rs!UnderSubGroupName.Value)
        Package.txtPackageName.Text = "Health Check"
        Answer("OK")
        ' Pressing Enter on a name already taken must end in the 'Package Already Exits' message.
        Raise(Package, "txtPackageName_KeyDown", Package.txtPackageName, New KeyEventArgs(Keys.Enter))
        Assert.EndsWith("Package Already Exits", Shown(Shown.Count - 1))

        ' A Transaction1 row naming SubGroupID 3 marks the package as billed.
        cnDao.Execute("Insert Into Transaction1 (VoucherID, SubGroupID, OT1) Values (1, 3, 'Main')")
        Package.Lv1.Items(0).Selected = True
        Raise(Package, "Lv1_DoubleClick", Package.Lv1)
        ' Opening the package lists its two member groups in the grid.
        Assert.Equal(2, Package.Grid.Rows.Count)
        Answer("OK")
        Package.cmdDelete.PerformClick()
        Assert.Equal("Can't be Delete: This Package has been use in Transaction Can't be Deleted", Shown(Shown.Count - 1))
        ' Both member rows under SubGroupID 3 remain after the refused delete.
        Assert.Equal(2, cnDao.OpenRecordset("Select * From SubGroup Where SubGroupID=3").RecordCount)
    End Sub

    <Fact>
    Public Sub FormulaIsBuiltFromTheGroupsTestsAndSavedForItsTest()
        ' Triglycerides and VLDL get TestIDs 1 and 2 in subgroup 1.
        SaveTests("Biochemistry", "Lipid Profile", "Triglycerides", "VLDL")
        Dim Formula As frmTestFormula = ShowChild(FensaTia.My.MyProject.Forms.frmTestFormula)
        Formula.cboSubGroupName.Text = "Lipid Profile"
        ' Enter on the group name fills LvTest with its tests, and the first item is
        ' Triglycerides.
        Raise(Formula, "cboSubGroupName_KeyDown", Formula.cboSubGroupName, New KeyEventArgs(Keys.Enter))
        Formula.cboTestName.Text = "VLDL"
        Formula.LvTest.Items(0).Selected = True
        Raise(Formula, "LvTest_DoubleClick", Formula.LvTest)
        Formula.cmdDivide.PerformClick()
        Formula.txtValue.Text = "5"
        ' The double-click inserts {Triglycerides}, cmdDivide adds /, and Go appends the typed 5,
        ' which gives {Triglycerides}/5 for VLDL.
        Formula.cmdGo.PerformClick()
        Answer("OK")
        Formula.cmdSave.PerformClick()
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Formula")
        ' The formula is stored against the target test, VLDL with TestID 2, not against the test
        ' it reads.
        Assert.Equal({"2", "VLDL", "1", "{Triglycerides}/5"}, {CStr(rs!TestID.Value), CStr(rs!TestName.Value), CStr(rs!SubGroupID.Value), CStr(rs!FormulaName.Value)})
        Assert.Equal("{Triglycerides}/5", Formula.Lv2.Items(0).SubItems(2).Text)
        ' A new formula for the same test, typed after the screen was cleared, replaces the old one.
        Formula.cboSubGroupName.Text = "Lipid Profile"
        Raise(Formula, "cboSubGroupName_KeyDown", Formula.cboSubGroupName, New KeyEventArgs(Keys.Enter))
        Formula.cboTestName.Text = "VLDL"
        ' This time the formula text is typed straight in, without the builder buttons.
        Formula.txtFormulaName.Text = "{Triglycerides}/4"
        Answer("OK")
        Formula.cmdSave.PerformClick()
        Assert.Equal("{Triglycerides}/4", Value("Select FormulaName From Formula Where TestID=2"))
        ' Only one row remains, so saving for a test that already has a formula overwrites it.
        Assert.Equal(1, Count("Select * From Formula"))
    End Sub

    <Fact>
    Public Sub DoctorIsAnAccountInGroup50AndIsKeptWhileBilled()
        Dim Doctor As frmDoctor = ShowChild(FensaTia.My.MyProject.Forms.frmDoctor)
        Doctor.txtDoctorName.Text = "Asha Verma"
        Doctor.txtDegree.Text = "MD"
        Doctor.txtEmail.Text = "asha@example.com"
        Doctor.txtCommissionRate.Text = "10"
        Answer("OK")
        Doctor.cmdSave.PerformClick()
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Account Where AccountName='Asha Verma'")
        ' The first doctor saved gets AccountID 1001 in group 50. The degree goes to OT1, the
        ' e-mail to Address and the commission rate to ON1.
        Assert.Equal({"1001", "50", "Doctor", "MD", "asha@example.com", "10"}, {CStr(rs!AccountID.Value), CStr(rs!AccountsGroupID.Value), CStr(rs!AccountsGroupName.Value), CStr(rs!OT1.Value), CStr(rs!Address.Value), CStr(rs!ON1.Value)})

        ' A bill naming DoctorID 1001 makes the doctor count as used.
        cnDao.Execute("Insert Into [Transaction] (VoucherID, DoctorID, DoctorName) Values (1, 1001, 'Asha Verma')")
        ' LyEdit holds the account ID, 1001, for LvEditDoctor to load.
        LyEdit = 1001
        LvEditDoctor()
        Answer("OK")
        Doctor.cmdDelete.PerformClick()
        Assert.Equal("Can't be Delete: This Master has been use in Transaction Can't be Deleted", Shown(Shown.Count - 1))
        Assert.Equal(1, cnDao.OpenRecordset("Select * From Account Where AccountID=1001").RecordCount)

        ' An edit that can't be written leaves the doctor and the name on the bills.
        LimitText("Account", "AccountName")
        Doctor.txtDoctorName.Text = New String("A"c, 256)
        Answer("OK")
        Doctor.cmdSave.PerformClick()
        Assert.Contains("too small", Shown(Shown.Count - 1))
        Assert.Equal("Asha Verma", Value("Select AccountName From Account Where AccountID=1001"))
        Assert.Equal("Asha Verma", Value("Select DoctorName From [Transaction]"))
    End Sub

    <Fact>
    Public Sub DoctorListSearchesEachBoxByPrefix()
        ' Of the four accounts, only 1001, 1002 and 1004 are in group 50, which is why three rows
        ' appear; Ankit Shah in group 99 must not be listed.
        cnDao.Execute("Insert Into Account (AccountID, AccountName, AccountsGroupID, OT1, OT2, OT4, Address, Phone) Values (1001, 'Asha Verma', 50, 'MD', '12 Park Street', 'Sample City', 'asha@example.com', '98765')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, AccountsGroupID, OT1, OT2, OT4, Address, Phone) Values (1002, 'Amit Rao', 50, 'MBBS', '4 Lake Road', 'Other Town', 'amit@example.com', '91234')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, AccountsGroupID, OT1, OT2, OT4, Address, Phone) Values (1003, 'Ankit Shah', 99, 'MD', '1 Hill Road', 'Sample City', 'a@example.com', '9')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, AccountsGroupID) Values (1004, 'Bina Das', 50)")
        Dim List As frmDoctorList = ShowChild(FensaTia.My.MyProject.Forms.frmDoctorList)
        Assert.Equal(3, List.Grid.Rows.Count)
        List.txtSearch.Text = "A"
        ' The name prefix A keeps Asha and Amit; the third box then needs 'sam', which begins only
        ' Asha's Sample City.
        List.txtSearch3.Text = "sam"
        Assert.Equal(1, List.Grid.Rows.Count)
        Assert.Equal("Asha Verma", List.Grid.Rows(0).Cells(1).Value)
        List.txtSearch3.Text = ""
        ' The fifth box takes '912', which begins Amit Rao's phone 91234 but not Asha's 98765.
        List.txtSearch5.Text = "912"
        Assert.Equal("Amit Rao", List.Grid.Rows(0).Cells(1).Value)
        Raise(List, "Grid_DoubleClick", List.Grid)
        Assert.Equal("Amit Rao", FensaTia.My.MyProject.Forms.frmDoctor.txtDoctorName.Text)
        ' Neither searching nor opening a doctor shows any message.
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub ExportedTestListImportsBackIntoAnEmptiedMaster()
        SaveTests("Haematology", "Blood Count", "Haemoglobin", "Total RBC")
        SaveTests("Biochemistry", "Lipid Profile", "Triglycerides")
        ' The export's file name isn't known in advance, so the Excel folder is listed before and
        ' after and the one new file is taken. Single fails if the export made none or several.
        Dim sDir As String = Path.Combine(Application.StartupPath, "Excel")
        Directory.CreateDirectory(sDir)
        Dim sBefore As String() = Directory.GetFiles(sDir)
        Dim List As frmTestList = ShowChild(FensaTia.My.MyProject.Forms.frmTestList)
        List.cmdExport.PerformClick()
        Dim sBook As String = Directory.GetFiles(sDir).Except(sBefore).Single()
        Try
            For Each sTable As String In {"Test", "SubGroup", "TestGroup"}
                ' Emptying Test, SubGroup and TestGroup means whatever is found afterwards came
                ' from the workbook.
                cnDao.Execute("Delete * From " & sTable)
            Next
            List.cmdImport.PerformClick()
            List.txtPath.Text = sBook
            ' Three is the number of tests exported: two in Blood Count and one in Lipid Profile.
            List.txtNoOfRecords.Text = "3"
            Answer("OK")
            List.cmdImportData.PerformClick()
            Assert.Equal("FensaTia: 3 records sucessfully fetched", Shown(Shown.Count - 1))
        Finally
            ' The workbook is deleted even when an assertion inside fails, so it does not stay in
            ' the Excel folder.
            File.Delete(sBook)
        End Try
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Test Order By TestID")
        ' Imported tests take TestIDs 1 to 3 in workbook order. The first keeps its ranges (1 - 6
        ' overall, 2 and 7 for males) and position 1.
        Assert.Equal({"Haemoglobin", "Blood Count", "Haematology", "1 - 6", "2", "7", "1"}, {CStr(rs!TestName.Value), CStr(rs!SubGroupName.Value), CStr(rs!TestGroupName.Value), CStr(rs!NormalRange.Value), CStr(rs!MLowerRange.Value), CStr(rs!MUpperRange.Value), CStr(rs!ON1.Value)})
        Assert.Equal(3.0, Value("Select Count(*) From Test"))
        Assert.Equal({"Total RBC", "Triglycerides"}, {CStr(Value("Select TestName From Test Where TestID=2")), CStr(Value("Select TestName From Test Where TestID=3"))})
        ' The subgroup's cost and its group name come back from the workbook, and each of the two
        ' groups is recreated once.
        Assert.Equal(300.0, Value("Select Cost From SubGroup Where SubGroupName='Lipid Profile'"))
        Assert.Equal("Biochemistry", Value("Select TestGroupName From SubGroup Where SubGroupName='Lipid Profile'"))
        Assert.Equal(2, cnDao.OpenRecordset("Select * From TestGroup").RecordCount)
    End Sub
End Class
