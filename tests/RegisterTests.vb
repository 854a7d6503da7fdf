Imports FensaTia

' The registers, the dashboard and the commission report, on vouchers entered through Patient Entry
' and Test Report: two doctors, three patients over two days, one paid in full, one in part, one not.
Public Class RegisterTests
    Inherits TestBase
    ''' <summary>
    ''' Yesterday, computed once per test instance, so the entries and every register's date range
    ''' use the same day.
    ''' </summary>
    Private ReadOnly Day1 As Date = Today.AddDays(-1)

    ''' <summary>
    ''' All vouchers are made through the forms, so the registers read exactly what Patient Entry
    ''' and Test Report store.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
        AddAccount(41, "Walk In", 16)
        AddAccount(60, "Dr Rao", 50, "9811111111")
        AddAccount(61, "Dr Mehta", 50)
        AddGroup(1, "Haemogram", 300, {101, "Haemoglobin"})
        AddGroup(2, "Lipid Profile", 500, {201, "Cholesterol"})
        ' Three vouchers: the first pays 300 of 300, the second 0 of 500, and the third, billed
        ' for both groups, 500 of 800.
        SaveEntry(Day1, "Asha Patil", "Dr Rao", {"Haem"}, 300)
        SaveEntry(Day1, "Ravi Kumar", "Dr Mehta", {"Lip"}, 0)
        SaveEntry(Today, "Meena Joshi", "Dr Rao", {"Haem", "Lip"}, 500)
        ' The first voucher is opened in Test Report and saved, which makes it the first day's
        ' only completed report, as the dashboard test expects.
        LyEdit = cnDao.OpenRecordset("Select VoucherID From Voucher Where PatientName='Asha Patil'")!VoucherID.Value
        LvEditTestReport()
        Answer("OK", "No")
        FensaTia.My.MyProject.Forms.frmTestReport.cmdSave.PerformClick()
    End Sub

    Private Sub SaveEntry(ByVal dDate As Date, ByVal sName As String, ByVal sDoctor As String, ByVal sGroups As String(), ByVal nCash As Double)
        Dim PE As frmPatientEntry = ShowChild(FensaTia.My.MyProject.Forms.frmPatientEntry)
        PE.dtpDate.Value = dDate
        PE.txtPatientName.Text = sName
        ' The mobile number is built from the name's length: a ten-letter name gives "9800010".
        PE.txtMobileNo.Text = "98000" & sName.Length
        PE.cboDoctorName.Text = sDoctor
        PE.cboAccountName.Text = "Walk In"
        For Each sGroup As String In sGroups
            PE.txtSubGroupName.Text = sGroup
            ' KeyUp lists the groups that match the typed start ("Haem", "Lip"), and Enter takes
            ' the match; the select-all box then picks every test of the group.
            TestData.Raise(PE, "txtSubGroupName_KeyUp", New KeyEventArgs(Keys.A))
            TestData.Raise(PE, "txtSubGroupName_KeyDown", New KeyEventArgs(Keys.Enter))
            PE.chkSelectAll.Checked = True
            TestData.Raise(PE, "chkSelectAll_Click", EventArgs.Empty)
        Next
        ' The Double is converted to text implicitly.
        PE.txtCashAmt.Text = nCash
        ' Totals are recalculated so the save sees the cash just typed.
        PE.CalculateAllAmt()
        Answer("OK", "No")
        PE.cmdSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Reads a control by its property name, so one helper serves register forms of different
    ''' types; a missing name makes GetProperty return Nothing, and the GetValue call then throws.
    ''' </summary>
    Private Function Ctl(ByVal f As Form, ByVal sName As String) As Object
        Return f.GetType().GetProperty(sName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f)
    End Function

    ' Opens a register on the two days and gives its rows, each as its columns after the hidden ID.
    Private Function Rows(ByVal f As Form) As List(Of String)
        ShowChild(f)
        CType(Ctl(f, "dtpFromDate"), DateTimePicker).Value = Day1
        CType(Ctl(f, "dtpToDate"), DateTimePicker).Value = Today
        CType(Ctl(f, "cmdOK"), Button).PerformClick()
        Dim Lv1 As ListView = Ctl(f, "Lv1")
        Return Lv1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>
    ''' Gives "count / amount", taken from the register's first two total boxes.
    ''' </summary>
    Private Function Total(ByVal f As Form) As String
        Return Ctl(f, "txtV1").Text & " / " & Ctl(f, "txtV2").Text
    End Function

    <Fact>
    Public Sub DailyCollectionListsTheVouchersFiltersByNameAndOpensOne()
        Dim f As frmDailyCollectionRegister = FensaTia.My.MyProject.Forms.frmDailyCollectionRegister
        Dim d1 As String = Format(Day1, "dd-MM-yyyy"), d2 As String = Format(Today, "dd-MM-yyyy")
        ' Each row reads date|number|name|…|sex|doctor|amount|…|paid|balance. The first bill of
        ' 300 is paid in full, the 500 not at all, and the 800 leaves 300.
        Assert.Equal({d1 & "|1|Asha Patil||Male|Dr Rao|300|0|300|0|", d1 & "|2|Ravi Kumar||Male|Dr Mehta|500|0|0|500|", d2 & "|3|Meena Joshi||Male|Dr Rao|800|0|500|300|"}, Rows(f))
        ' The second figure is the balance total, 0 + 500 + 300 = 800, not the billed 1600.
        Assert.Equal("3 / 800.00", Total(f))
        f.cboSearch.Text = "PatientName"
        f.txtSearch.Text = "mee"
        f.cmdOK.PerformClick()
        ' "mee" matches only the third patient's name, regardless of case, so the balance total
        ' falls to that voucher's 300.
        Assert.Equal("1 / 300.00", Total(f))
        f.Lv1.Items(0).Selected = True
        ' Double-clicking the selected row opens that voucher in Patient Entry.
        TestData.Raise(f, "Lv1_DoubleClick", EventArgs.Empty)
        Assert.Equal("Meena Joshi", FensaTia.My.MyProject.Forms.frmPatientEntry.txtPatientName.Text)
    End Sub

    <Fact>
    Public Sub BalanceListShowsTheUnpaidVouchers()
        Dim f As frmBalanceList = FensaTia.My.MyProject.Forms.frmBalanceList
        ' Only the two vouchers with a balance are listed, and 500 + 300 = 800.
        Assert.Equal({"Ravi Kumar", "Meena Joshi"}, Rows(f).Select(Function(r) r.Split("|"c)(2)))
        Assert.Equal("2 / 800.00", Total(f))
    End Sub

    <Fact>
    Public Sub HospitalReportListsTheGroupsBilled()
        Dim f As frmHospitalReport = FensaTia.My.MyProject.Forms.frmHospitalReport
        ' Columns 7 and 8 after the ID hold the group and its amount, with one row per group
        ' billed, four in all: 300 + 500 + 300 + 500 = 1600.
        Assert.Equal({"Haemogram|300.00", "Lipid Profile|500.00", "Haemogram|300.00", "Lipid Profile|500.00"}, Rows(f).Select(Function(r) String.Join("|", r.Split("|"c).Skip(6).Take(2))))
        Assert.Equal("4 / 1600.00", Total(f))
    End Sub

    <Fact>
    Public Sub TransactionRegisterListsTheTestsAndOpensTheReport()
        ' A Null city must not drop the first voucher from the register.
        cnDao.Execute("Update Voucher Set City=Null Where PatientName='Asha Patil'")
        Dim f As frmTransactionRegister = FensaTia.My.MyProject.Forms.frmTransactionRegister
        Assert.Equal({"Haemoglobin", "Cholesterol", "Haemoglobin", "Cholesterol"}, Rows(f).Select(Function(r) r.Split("|"c)(4)))
        Assert.Equal("4 / 1600.00", Total(f))
        f.Lv1.Items(0).Selected = True
        ' Enter on the selected row opens its voucher in Test Report.
        TestData.Raise(f, "Lv1_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("Asha Patil", FensaTia.My.MyProject.Forms.frmTestReport.txtPatientName.Text)
    End Sub

    <Fact>
    Public Sub DashboardShowsADaysPendingAndCompletedReports()
        ' On the first day, the unpaid patient's report is pending in Grid1 and the paid one's is
        ' complete in Grid2, giving totals of 2, 1 and 1.
        Dim f As frmDashboard = ShowChild(FensaTia.My.MyProject.Forms.frmDashboard)
        f.dtpDate.Value = Day1
        f.cmdOK.PerformClick()
        Assert.Equal("Ravi Kumar", f.Grid1.Rows(0).Cells(2).Value)
        Assert.Equal("Asha Patil", CType(Ctl(f, "Grid2"), DataGridView).Rows(0).Cells(2).Value)
        Assert.Equal({"2", "1", "1"}, {f.lblTotalReports.Text, f.lblTotalPending.Text, f.lblTotalComplete.Text})
        f.Grid1.CurrentCell = f.Grid1.Rows(0).Cells(2)
        ' Column 11 of Grid1's first row opens that patient's report.
        TestData.Raise(f, "Grid1_CellContentClick", New DataGridViewCellEventArgs(11, 0))
        Assert.Equal("Ravi Kumar", FensaTia.My.MyProject.Forms.frmTestReport.txtPatientName.Text)
    End Sub

    <Fact>
    Public Sub CommissionSharesPrintAndPostToTheLedger()
        Dim f As frmCommissionReport = ShowChild(FensaTia.My.MyProject.Forms.frmCommissionReport)
        f.cboDoctorName.Text = "Dr Rao"
        f.txtCommissionRate.Text = "10"
        f.optBasic.Checked = True
        ' At 10%, the doctor's two bills of 300 and 800 give 30 and 80, so the totals are 1100
        ' billed and 110 commission over 2 bills.
        Assert.Equal({"Asha Patil|300.00|30.00", "Meena Joshi|800.00|80.00"}, Rows(f).Select(Function(r) String.Join("|", r.Split("|"c)(2), r.Split("|"c)(5), r.Split("|"c)(6))))
        Assert.Equal({"1100", "110", "2"}, {f.txtV1.Text, f.txtV2.Text, f.txtV3.Text})
        f.cmdPrint.PerformClick()
        ' Printing writes one row per bill into the printing database and sets the report's path.
        Assert.Equal(2, cnDAOPrinting.OpenRecordset("Select * From Printing").RecordCount)
        Assert.Equal("\Reports\ProfitShareReport.rpt", cnDAOPrinting.OpenRecordset("Select OT7 From Path")!OT7.Value)

        Answer("Yes", "OK")
        f.cmdPost.PerformClick()
        ' Ordering by DC puts the credit row before the debit.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Ledger Where TranType='Journal' Order By DC")
        Dim oLedger As New List(Of String)
        While Not rs.EOF
            oLedger.Add(rs!DC & "|" & rs!AccountName & "|" & rs!Amount1)
            rs.MoveNext()
        End While
        ' The credit to the doctor carries a negative Amount1 and the debit a positive one, so the
        ' journal nets to zero.
        Assert.Equal({"C|Dr Rao|-110", "D|Commission on Sales|110"}, oLedger)
        ' Both posted bills are marked, and the form's commission and count totals are cleared.
        Assert.Equal(2, Count("Select * From Voucher Where Copper>0"))
        Assert.Equal({"0", "0"}, {f.txtV2.Text, f.txtV3.Text})

        ' Choosing another doctor after the bills are loaded still credits the doctor they belong to.
        f.cboDoctorName.Text = "Dr Mehta"
        ' This loads the other doctor's single bill of 500, and then the name is switched back and
        ' the box is left.
        Rows(f)
        f.cboDoctorName.Text = "Dr Rao"
        TestData.Raise(f, "cboDoctorName_Leave", EventArgs.Empty)
        Answer("Yes", "OK")
        f.cmdPost.PerformClick()
        Assert.Equal(1, Count("Select * From Ledger Where TranType='Journal' And DC='C' And AccountName='Dr Mehta'"))
    End Sub
End Class
