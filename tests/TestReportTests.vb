Imports FensaTia

' Test Report (frmTestReport) opened from the pending list: results, their flags, a formula, save.
Public Class TestReportTests
    Inherits TestBase
    ''' <summary>
    ''' OpenFromList sets this field, so every test calls it before TestRow or TypeResult.
    ''' </summary>
    Private TR As frmTestReport

    ''' <summary>
    ''' Each test starts from one saved, pending voucher for one patient with the three-test
    ''' Haemogram, built through the patient entry form as a user would build it.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
        AddAccount(41, "Walk In", 16)
        AddAccount(60, "Dr Rao", 50, "9811111111")
        AddGroup(1, "Haemogram", 300, {101, "Haemoglobin", 102, "Platelets", 103, "PCV"})
        ' The formula names Haemoglobin in braces, so a result of 12 gives (12+3)/2 = 7.5 for PCV.
        AddFormula(103, "({Haemoglobin}+3)/2")
        Dim PE As frmPatientEntry = ShowChild(FensaTia.My.MyProject.Forms.frmPatientEntry)
        PE.txtPatientName.Text = "Asha Patil"
        PE.txtMobileNo.Text = "9800000001"
        PE.cboGender.Text = "Male"
        PE.txtSubGroupName.Text = "Haem"
        ' A key-up after "Haem" is typed, then Enter, picks the matching group the way a user
        ' would from the keyboard.
        TestData.Raise(PE, "txtSubGroupName_KeyUp", New KeyEventArgs(Keys.A))
        TestData.Raise(PE, "txtSubGroupName_KeyDown", New KeyEventArgs(Keys.Enter))
        PE.chkSelectAll.Checked = True
        ' Setting Checked does not raise Click, so the Click handler is called directly.
        TestData.Raise(PE, "chkSelectAll_Click", EventArgs.Empty)
        ' These answers are queued before Save is pressed, so the boxes that Save shows are
        ' answered in order: OK first, then No.
        Answer("OK", "No")
        PE.cmdSave.PerformClick()
    End Sub

    ' Opens the voucher from the pending (or completed) list as a double-click does.
    Private Sub OpenFromList(ByVal bComplete As Boolean)
        Dim Pending As frmPendingReport = ShowChild(FensaTia.My.MyProject.Forms.frmPendingReport)
        Pending.optComplete.Checked = bComplete
        ' The constructor saved one voucher, so the chosen list must hold exactly that one.
        Assert.Equal(1, Pending.Lv1.Items.Count)
        Pending.Lv1.Items(0).Selected = True
        TestData.Raise(Pending, "Lv1_DoubleClick", EventArgs.Empty)
        TR = FensaTia.My.MyProject.Forms.frmTestReport
    End Sub

    Private Function TestRow(ByVal sName As String) As DataGridViewRow
        ' Cell 2 holds the name and cell 12 the row's kind; requiring "Test" skips group rows that
        ' share a name. Appending "" turns an empty cell into text, and First fails if no row
        ' matches.
        Return TR.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value & "" = sName AndAlso r.Cells(12).Value & "" = "Test")
    End Function

    Private Sub TypeResult(ByVal sName As String, ByVal sResult As String)
        ' Cell 3 is the result. Typing into the editing control and then ending the edit lets the
        ' grid's own edit handlers run, as they would on real typing.
        TR.Grid.CurrentCell = TestRow(sName).Cells(3)
        TR.Grid.BeginEdit(True)
        TR.Grid.EditingControl.Text = sResult
        TR.Grid.EndEdit()
    End Sub

    <Fact>
    Public Sub ResultsTypedFromThePendingListAreFlaggedComputedAndSaved()
        OpenFromList(False)
        Assert.Equal("Asha Patil", TR.txtPatientName.Text)
        TypeResult("Haemoglobin", "12")
        TypeResult("Platelets", "5")
        ' Cell 16 flags a result outside the 1 to 10 range set by AddGroup: 12 is above 10 and
        ' gives "1", while 5 lies inside and gives "0".
        Assert.Equal({"1", "0"}, {TestRow("Haemoglobin").Cells(16).Value, TestRow("Platelets").Cells(16).Value})
        TR.Grid.CurrentCell = TestRow("PCV").Cells(3)
        TR.Grid.BeginEdit(True)
        ' The calculation runs while the PCV cell is in edit mode, as it would when the user
        ' reaches that cell.
        TR.GetCalculateResult()
        TR.Grid.EndEdit()
        Assert.Equal("7.50", TestRow("PCV").Cells(3).Value)
        Answer("OK", "No")
        TR.cmdSave.PerformClick()

        Assert.Equal(1, Count("Select * From Voucher Where TransactionType='Test Report'"))
        Assert.Equal(1, Count("Select * From BillMaster"))
        ' The FineGold column keeps the out-of-range flag that the grid showed for Haemoglobin.
        Assert.Equal(1, Count("Select * From [Transaction] Where TestName='Haemoglobin' And Result='12' And FineGold=1"))
        Assert.Equal(1, Count("Select * From [Transaction] Where TestName='PCV' And Result='7.50'"))
        ' Saving from the pending list writes one row per test, three in all, with no duplicates.
        Assert.Equal(3, Count("Select * From [Transaction]"))
        ' Reopening from the completed list must show the saved result.
        OpenFromList(True)
        Assert.Equal("12", TestRow("Haemoglobin").Cells(3).Value)

        ' A re-save that can't be written leaves the saved report as it was.
        LimitText("Voucher", "PatientName")
        ' At 256 characters the name is one over the trigger's limit, so the Voucher insert is
        ' aborted; the single OK answers the error box.
        TR.txtPatientName.Text = New String("A"c, 256)
        Answer("OK")
        TR.cmdSave.PerformClick()
        Assert.Contains("too small", Shown(Shown.Count - 1))
        Assert.Equal(1, Count("Select * From Voucher Where PatientName='Asha Patil'"))
        Assert.Equal(1, Count("Select * From BillMaster"))
        Assert.Equal(3, Count("Select * From [Transaction] Where PatientName='Asha Patil'"))
    End Sub

    <Fact>
    Public Sub AFormulaTakesEachTestByItsWholeName()
        ' The new name starts with "Haemoglobin", so the formula only gives 20 - 12 = 8 when each
        ' braced name is matched whole.
        cnDao.Execute("Update [Transaction] Set TestName='Haemoglobin Index' Where TestID=102")
        cnDao.Execute("Update Formula Set FormulaName='{Haemoglobin Index}-{Haemoglobin}' Where TestID=103")
        OpenFromList(False)
        TypeResult("Haemoglobin", "12")
        TypeResult("Haemoglobin Index", "20")
        TR.Grid.CurrentCell = TestRow("PCV").Cells(3)
        TR.Grid.BeginEdit(True)
        TR.GetCalculateResult()
        TR.Grid.EndEdit()
        Assert.Equal("8", TestRow("PCV").Cells(3).Value)
    End Sub

    <Fact>
    Public Sub SavingWithExtraAndDiscountKeepsTheLedgerBalancedTheAgeTypeAndThePercentage()
        OpenFromList(False)
        ' Going by the test's figures, the 300 cost plus the extra of 50 makes 350; a discount of
        ' 35 is 10% of that, and 350 is the ledger credit asserted.
        TR.cboAgeType.Text = "Month"
        TR.txtDiscountAmt.Text = "35"
        ' The key-up handlers are raised so that the totals are worked out again, as they are
        ' after real typing.
        TestData.Raise(TR, "txtDiscountAmt_KeyUp", New KeyEventArgs(Keys.D0))
        TR.txtExtra.Text = "50"
        TestData.Raise(TR, "txtExtra_KeyUp", New KeyEventArgs(Keys.D0))
        Answer("OK", "No")
        TR.cmdSave.PerformClick()
        Assert.Equal(1, Count("Select * From Voucher Where AgeType='Month' And PolishPercentage=10"))
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select Sum(Amount1) As a From Ledger")
        ' A zero sum of Amount1 means the ledger's debits and credits cancel.
        Assert.Equal(0.0, rs!a.Value)
        Assert.Equal(1, Count("Select * From Ledger Where DC='C' And Amount=350"))
    End Sub

    <Fact>
    Public Sub TheReportPrintsInTheFormatAddedByItsPlusAndGoesByWhatsapp()
        OpenFromList(False)
        TypeResult("Haemoglobin", "12")
        ' Answering Yes to the second box this time leads to the print panel.
        Answer("OK", "Yes")
        TR.cmdSave.PerformClick()
        Assert.True(TR.fraPrint.Visible)
        ' Add opens the design form, and the format saved there must then appear in the report's
        ' format list.
        TR.cmdAdd.PerformClick()
        Dim Design As frmDesign = FensaTia.My.MyProject.Forms.frmDesign
        Design.txtDesignName.Text = "Standard Report"
        Design.cboTransactionType.Text = "Test Report"
        Design.txtPath.Text = "Reports\TestReport.rpt"
        Answer("OK")
        Design.cmdSave.PerformClick()
        Assert.Equal(1, Design.Lv1.Items.Count)
        Assert.Equal("Haemogram", TR.LvPrint.Items(0).Text)
        Assert.Equal("Standard Report", TR.cboFormat.Text)
        Assert.Equal(3, cnDAOPrinting.OpenRecordset("Select * From Printing").RecordCount)

        ' With printing unchecked, the button only fills the Path row; OT7 gets the report path
        ' with a leading backslash and OT13 stays empty.
        TR.chkPrint.Checked = False
        TR.cmdPrint1.PerformClick()
        Dim rs As DAO.Recordset = cnDAOPrinting.OpenRecordset("Select * From Path")
        Assert.Equal({"\Reports\TestReport.rpt", ""}, {rs!OT7.Value, rs!OT13.Value})

        Dim sPrinted As String = IO.Path.Combine(Application.StartupPath, "Printed.txt")
        ' Printed.txt is deleted first, so the check reads only what this print wrote.
        IO.File.Delete(sPrinted)
        TR.chkPrint.Checked = True
        TR.cmdPrint1.PerformClick()
        Assert.Contains("Asha Patil", IO.File.ReadAllText(sPrinted))

        ' The country code is put in front of the number: "91" followed by "9800000001" gives
        ' "919800000001".
        GetCountryCode = "91"
        ' An empty entry in the number box queues nothing, as the later count of one row shows,
        ' and it leaves the form's mobile number unchanged.
        Answer("")
        TR.cmdPWhastapp.PerformClick()
        Assert.Equal("9800000001", TR.txtMobileNo.Text)
        Answer("9800000001")
        TR.cmdPWhastapp.PerformClick()
        rs = cnDaoWhatsappDB.OpenRecordset("Select * From wa")
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal("919800000001", rs!wanumber.Value)
        ' m1 holds the path of the message file; its backslashes are turned into forward slashes
        ' so the file opens under Mono.
        Assert.Contains("Asha Patil", IO.File.ReadAllText(CStr(rs!m1.Value).Replace("\", "/")))
    End Sub
End Class
