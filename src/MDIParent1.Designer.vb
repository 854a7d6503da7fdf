<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuAdministration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAccountGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpeningBalanceEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSubGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDoctor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPackage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestFormula = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSampleTestMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillSundry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCompanyInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPatientEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSimpleSale = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCBCEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuickPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickReceipt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBankEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuJournal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransactionRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfitSharingReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPendingReportsList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDailyCollectionReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHospitalReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPatientWiseBalance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestWiseComparison = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDoctorWiseComparison = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateWiseComparison = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDayBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLedger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCashBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCashBookSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAmountReceivable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAmountPayable = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAccountBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickPaymentRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickReceiptRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBankEntryRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuJournalBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportBuliderTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetFinancialYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVoucherNumbering = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalculator = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSMSTemplates = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdditional = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompanyRateSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPartyRateSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBusinessPromotion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBulkTestRateEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProductKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAMCInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTimeline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveNull = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCrystalLink = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuYoutubeVideoCorner = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblVideos = New System.Windows.Forms.Label()
        Me.fraShortcutKeys = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdDashboard = New System.Windows.Forms.Button()
        Me.cmdPatientEntry = New System.Windows.Forms.Button()
        Me.cmdTestReport = New System.Windows.Forms.Button()
        Me.cmdPending = New System.Windows.Forms.Button()
        Me.cmdComplete = New System.Windows.Forms.Button()
        Me.cmdEntryRegister = New System.Windows.Forms.Button()
        Me.cmdDoctorSummary = New System.Windows.Forms.Button()
        Me.cmdDoctorSharing = New System.Windows.Forms.Button()
        Me.cmdTestMaster = New System.Windows.Forms.Button()
        Me.cmdTestGroup = New System.Windows.Forms.Button()
        Me.cmdTestFormula = New System.Windows.Forms.Button()
        Me.cmdDoctor = New System.Windows.Forms.Button()
        Me.cmdQuickPayment = New System.Windows.Forms.Button()
        Me.cmdQuickReceipt = New System.Windows.Forms.Button()
        Me.cmdLedger = New System.Windows.Forms.Button()
        Me.cmdOutstanding = New System.Windows.Forms.Button()
        Me.cmdCalculator = New System.Windows.Forms.Button()
        Me.cmdTestSummary = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblLoginUserName = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.MenuStrip.SuspendLayout()
        Me.fraShortcutKeys.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdministration, Me.mnuTransaction, Me.mnuDisplay, Me.mnuTool, Me.mnuHelp})
        Me.MenuStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip.ShowItemToolTips = True
        Me.MenuStrip.Size = New System.Drawing.Size(1256, 26)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuAdministration
        '
        Me.mnuAdministration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAccount, Me.mnuAccountGroup, Me.mnuOpeningBalanceEditor, Me.ToolStripSeparator1, Me.mnuTest, Me.mnuTestList, Me.mnuTestGroup, Me.mnuSubGroup, Me.mnuDoctor, Me.mnuPackage, Me.mnuTestFormula, Me.mnuSampleTestMaster, Me.mnuBillSundry, Me.mnuUser, Me.ToolStripSeparator2, Me.mnuCompanyInfo, Me.mnuClose})
        Me.mnuAdministration.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAdministration.Name = "mnuAdministration"
        Me.mnuAdministration.Size = New System.Drawing.Size(69, 22)
        Me.mnuAdministration.Text = "&Masters"
        '
        'mnuAccount
        '
        Me.mnuAccount.Name = "mnuAccount"
        Me.mnuAccount.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuAccount.Size = New System.Drawing.Size(220, 22)
        Me.mnuAccount.Text = "&Account"
        '
        'mnuAccountGroup
        '
        Me.mnuAccountGroup.Name = "mnuAccountGroup"
        Me.mnuAccountGroup.Size = New System.Drawing.Size(220, 22)
        Me.mnuAccountGroup.Text = "Account &Group"
        '
        'mnuOpeningBalanceEditor
        '
        Me.mnuOpeningBalanceEditor.Name = "mnuOpeningBalanceEditor"
        Me.mnuOpeningBalanceEditor.Size = New System.Drawing.Size(220, 22)
        Me.mnuOpeningBalanceEditor.Text = "Opening Balance Editor"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'mnuTest
        '
        Me.mnuTest.Name = "mnuTest"
        Me.mnuTest.Size = New System.Drawing.Size(220, 22)
        Me.mnuTest.Text = "&Test"
        '
        'mnuTestList
        '
        Me.mnuTestList.Name = "mnuTestList"
        Me.mnuTestList.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuTestList.Size = New System.Drawing.Size(220, 22)
        Me.mnuTestList.Text = "Test List"
        '
        'mnuTestGroup
        '
        Me.mnuTestGroup.Name = "mnuTestGroup"
        Me.mnuTestGroup.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnuTestGroup.Size = New System.Drawing.Size(220, 22)
        Me.mnuTestGroup.Text = "Test Group"
        '
        'mnuSubGroup
        '
        Me.mnuSubGroup.Name = "mnuSubGroup"
        Me.mnuSubGroup.Size = New System.Drawing.Size(220, 22)
        Me.mnuSubGroup.Text = "Sub Group"
        Me.mnuSubGroup.Visible = False
        '
        'mnuDoctor
        '
        Me.mnuDoctor.Name = "mnuDoctor"
        Me.mnuDoctor.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDoctor.Size = New System.Drawing.Size(220, 22)
        Me.mnuDoctor.Text = "Doctor"
        '
        'mnuPackage
        '
        Me.mnuPackage.Name = "mnuPackage"
        Me.mnuPackage.Size = New System.Drawing.Size(220, 22)
        Me.mnuPackage.Text = "Package"
        '
        'mnuTestFormula
        '
        Me.mnuTestFormula.Name = "mnuTestFormula"
        Me.mnuTestFormula.Size = New System.Drawing.Size(220, 22)
        Me.mnuTestFormula.Text = "Test Formula"
        '
        'mnuSampleTestMaster
        '
        Me.mnuSampleTestMaster.Name = "mnuSampleTestMaster"
        Me.mnuSampleTestMaster.Size = New System.Drawing.Size(220, 22)
        Me.mnuSampleTestMaster.Text = "Sample Test Master "
        '
        'mnuBillSundry
        '
        Me.mnuBillSundry.Name = "mnuBillSundry"
        Me.mnuBillSundry.Size = New System.Drawing.Size(220, 22)
        Me.mnuBillSundry.Text = "&Bill Sundry"
        '
        'mnuUser
        '
        Me.mnuUser.Name = "mnuUser"
        Me.mnuUser.Size = New System.Drawing.Size(220, 22)
        Me.mnuUser.Text = "&User"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'mnuCompanyInfo
        '
        Me.mnuCompanyInfo.Name = "mnuCompanyInfo"
        Me.mnuCompanyInfo.Size = New System.Drawing.Size(220, 22)
        Me.mnuCompanyInfo.Text = "Company Info"
        '
        'mnuClose
        '
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.Size = New System.Drawing.Size(220, 22)
        Me.mnuClose.Text = "&Close Company"
        '
        'mnuTransaction
        '
        Me.mnuTransaction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPatientEntry, Me.mnuTestReport, Me.mnuSimpleSale, Me.mnuCBCEntry, Me.ToolStripSeparator7, Me.mnuQuickPayment, Me.mnuQuickReceipt, Me.mnuBankEntry, Me.mnuJournal})
        Me.mnuTransaction.Name = "mnuTransaction"
        Me.mnuTransaction.Size = New System.Drawing.Size(63, 22)
        Me.mnuTransaction.Text = "&Entries"
        '
        'mnuPatientEntry
        '
        Me.mnuPatientEntry.Name = "mnuPatientEntry"
        Me.mnuPatientEntry.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPatientEntry.Size = New System.Drawing.Size(200, 22)
        Me.mnuPatientEntry.Text = "Patient Entry"
        '
        'mnuTestReport
        '
        Me.mnuTestReport.Name = "mnuTestReport"
        Me.mnuTestReport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuTestReport.Size = New System.Drawing.Size(200, 22)
        Me.mnuTestReport.Text = "Test Report"
        '
        'mnuSimpleSale
        '
        Me.mnuSimpleSale.Name = "mnuSimpleSale"
        Me.mnuSimpleSale.ShowShortcutKeys = False
        Me.mnuSimpleSale.Size = New System.Drawing.Size(200, 22)
        Me.mnuSimpleSale.Text = "Sampe Entry"
        Me.mnuSimpleSale.Visible = False
        '
        'mnuCBCEntry
        '
        Me.mnuCBCEntry.Enabled = False
        Me.mnuCBCEntry.Name = "mnuCBCEntry"
        Me.mnuCBCEntry.ShowShortcutKeys = False
        Me.mnuCBCEntry.Size = New System.Drawing.Size(200, 22)
        Me.mnuCBCEntry.Text = "C.B.C Entry"
        Me.mnuCBCEntry.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(197, 6)
        '
        'mnuQuickPayment
        '
        Me.mnuQuickPayment.Name = "mnuQuickPayment"
        Me.mnuQuickPayment.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuQuickPayment.Size = New System.Drawing.Size(200, 22)
        Me.mnuQuickPayment.Text = "Quick Payment"
        '
        'mnuQuickReceipt
        '
        Me.mnuQuickReceipt.Name = "mnuQuickReceipt"
        Me.mnuQuickReceipt.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuQuickReceipt.Size = New System.Drawing.Size(200, 22)
        Me.mnuQuickReceipt.Text = "&Quick Receipt"
        '
        'mnuBankEntry
        '
        Me.mnuBankEntry.Name = "mnuBankEntry"
        Me.mnuBankEntry.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuBankEntry.Size = New System.Drawing.Size(200, 22)
        Me.mnuBankEntry.Text = "Bank Entry"
        '
        'mnuJournal
        '
        Me.mnuJournal.Name = "mnuJournal"
        Me.mnuJournal.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.mnuJournal.Size = New System.Drawing.Size(200, 22)
        Me.mnuJournal.Text = "Journal"
        '
        'mnuDisplay
        '
        Me.mnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTransactionRegister, Me.mnuProfitSharingReport, Me.mnuPendingReportsList, Me.mnuDailyCollectionReport, Me.mnuHospitalReport, Me.mnuPatientWiseBalance, Me.mnuTestWiseComparison, Me.mnuDoctorWiseComparison, Me.mnuDateWiseComparison, Me.ToolStripSeparator3, Me.mnuDayBook, Me.mnuLedger, Me.mnuCashBook, Me.mnuCashBookSummary, Me.mnuAmountReceivable, Me.mnuAmountPayable, Me.ToolStripSeparator4, Me.mnuAccountBook})
        Me.mnuDisplay.Name = "mnuDisplay"
        Me.mnuDisplay.Size = New System.Drawing.Size(68, 22)
        Me.mnuDisplay.Text = "&Reports"
        '
        'mnuTransactionRegister
        '
        Me.mnuTransactionRegister.Name = "mnuTransactionRegister"
        Me.mnuTransactionRegister.Size = New System.Drawing.Size(258, 22)
        Me.mnuTransactionRegister.Text = "Transaction Register"
        '
        'mnuProfitSharingReport
        '
        Me.mnuProfitSharingReport.Name = "mnuProfitSharingReport"
        Me.mnuProfitSharingReport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.mnuProfitSharingReport.Size = New System.Drawing.Size(258, 22)
        Me.mnuProfitSharingReport.Text = "Profit Share Report"
        '
        'mnuPendingReportsList
        '
        Me.mnuPendingReportsList.Name = "mnuPendingReportsList"
        Me.mnuPendingReportsList.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPendingReportsList.Size = New System.Drawing.Size(258, 22)
        Me.mnuPendingReportsList.Text = "Pending Reports List"
        '
        'mnuDailyCollectionReport
        '
        Me.mnuDailyCollectionReport.Name = "mnuDailyCollectionReport"
        Me.mnuDailyCollectionReport.Size = New System.Drawing.Size(258, 22)
        Me.mnuDailyCollectionReport.Text = "Daily Collection Report"
        '
        'mnuHospitalReport
        '
        Me.mnuHospitalReport.Name = "mnuHospitalReport"
        Me.mnuHospitalReport.Size = New System.Drawing.Size(258, 22)
        Me.mnuHospitalReport.Text = "Hospital Report"
        '
        'mnuPatientWiseBalance
        '
        Me.mnuPatientWiseBalance.Name = "mnuPatientWiseBalance"
        Me.mnuPatientWiseBalance.Size = New System.Drawing.Size(258, 22)
        Me.mnuPatientWiseBalance.Text = "Patient Wise Balance List"
        '
        'mnuTestWiseComparison
        '
        Me.mnuTestWiseComparison.Name = "mnuTestWiseComparison"
        Me.mnuTestWiseComparison.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuTestWiseComparison.Size = New System.Drawing.Size(258, 22)
        Me.mnuTestWiseComparison.Text = "Test Wise Comparison"
        '
        'mnuDoctorWiseComparison
        '
        Me.mnuDoctorWiseComparison.Name = "mnuDoctorWiseComparison"
        Me.mnuDoctorWiseComparison.Size = New System.Drawing.Size(258, 22)
        Me.mnuDoctorWiseComparison.Text = "Doctor Wise Comparison"
        '
        'mnuDateWiseComparison
        '
        Me.mnuDateWiseComparison.Name = "mnuDateWiseComparison"
        Me.mnuDateWiseComparison.Size = New System.Drawing.Size(258, 22)
        Me.mnuDateWiseComparison.Text = "Date Wise Comparison"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(255, 6)
        '
        'mnuDayBook
        '
        Me.mnuDayBook.Name = "mnuDayBook"
        Me.mnuDayBook.Size = New System.Drawing.Size(258, 22)
        Me.mnuDayBook.Text = "Day Book"
        '
        'mnuLedger
        '
        Me.mnuLedger.Name = "mnuLedger"
        Me.mnuLedger.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuLedger.Size = New System.Drawing.Size(258, 22)
        Me.mnuLedger.Text = "Ledger"
        '
        'mnuCashBook
        '
        Me.mnuCashBook.Name = "mnuCashBook"
        Me.mnuCashBook.Size = New System.Drawing.Size(258, 22)
        Me.mnuCashBook.Text = "Cash Book"
        '
        'mnuCashBookSummary
        '
        Me.mnuCashBookSummary.Name = "mnuCashBookSummary"
        Me.mnuCashBookSummary.Size = New System.Drawing.Size(258, 22)
        Me.mnuCashBookSummary.Text = "Cash Book Summary"
        '
        'mnuAmountReceivable
        '
        Me.mnuAmountReceivable.Name = "mnuAmountReceivable"
        Me.mnuAmountReceivable.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuAmountReceivable.Size = New System.Drawing.Size(258, 22)
        Me.mnuAmountReceivable.Text = "Amount Receivable"
        '
        'mnuAmountPayable
        '
        Me.mnuAmountPayable.Name = "mnuAmountPayable"
        Me.mnuAmountPayable.Size = New System.Drawing.Size(258, 22)
        Me.mnuAmountPayable.Text = "Amount Payable"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(255, 6)
        '
        'mnuAccountBook
        '
        Me.mnuAccountBook.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQuickPaymentRegister, Me.mnuQuickReceiptRegister, Me.mnuBankEntryRegister, Me.mnuJournalBook})
        Me.mnuAccountBook.Name = "mnuAccountBook"
        Me.mnuAccountBook.Size = New System.Drawing.Size(258, 22)
        Me.mnuAccountBook.Text = "Account Books"
        '
        'mnuQuickPaymentRegister
        '
        Me.mnuQuickPaymentRegister.Name = "mnuQuickPaymentRegister"
        Me.mnuQuickPaymentRegister.Size = New System.Drawing.Size(223, 22)
        Me.mnuQuickPaymentRegister.Text = "Quick Payment Regsiter"
        '
        'mnuQuickReceiptRegister
        '
        Me.mnuQuickReceiptRegister.Name = "mnuQuickReceiptRegister"
        Me.mnuQuickReceiptRegister.Size = New System.Drawing.Size(223, 22)
        Me.mnuQuickReceiptRegister.Text = "Quick Receipt Register"
        '
        'mnuBankEntryRegister
        '
        Me.mnuBankEntryRegister.Name = "mnuBankEntryRegister"
        Me.mnuBankEntryRegister.Size = New System.Drawing.Size(223, 22)
        Me.mnuBankEntryRegister.Text = "Bank Entry Register"
        '
        'mnuJournalBook
        '
        Me.mnuJournalBook.Name = "mnuJournalBook"
        Me.mnuJournalBook.Size = New System.Drawing.Size(223, 22)
        Me.mnuJournalBook.Text = "Journal Book"
        '
        'mnuTool
        '
        Me.mnuTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportBuliderTool, Me.mnuOptions, Me.mnuResetFinancialYear, Me.mnuVoucherNumbering, Me.mnuCalculator, Me.mnuSMSTemplates, Me.mnuAdditional, Me.mnuCompanyRateSettings, Me.mnuPartyRateSettings, Me.mnuBusinessPromotion, Me.mnuBulkTestRateEditor})
        Me.mnuTool.Name = "mnuTool"
        Me.mnuTool.Size = New System.Drawing.Size(46, 22)
        Me.mnuTool.Text = "&Tool"
        '
        'mnuReportBuliderTool
        '
        Me.mnuReportBuliderTool.Name = "mnuReportBuliderTool"
        Me.mnuReportBuliderTool.Size = New System.Drawing.Size(247, 22)
        Me.mnuReportBuliderTool.Text = "Report Bulider Tool"
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(247, 22)
        Me.mnuOptions.Text = "&Options"
        '
        'mnuResetFinancialYear
        '
        Me.mnuResetFinancialYear.Name = "mnuResetFinancialYear"
        Me.mnuResetFinancialYear.Size = New System.Drawing.Size(247, 22)
        Me.mnuResetFinancialYear.Text = "Reset Financial Year"
        '
        'mnuVoucherNumbering
        '
        Me.mnuVoucherNumbering.Name = "mnuVoucherNumbering"
        Me.mnuVoucherNumbering.Size = New System.Drawing.Size(247, 22)
        Me.mnuVoucherNumbering.Text = "Voucher Numbering"
        '
        'mnuCalculator
        '
        Me.mnuCalculator.Name = "mnuCalculator"
        Me.mnuCalculator.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.mnuCalculator.Size = New System.Drawing.Size(247, 22)
        Me.mnuCalculator.Text = "Calculator"
        '
        'mnuSMSTemplates
        '
        Me.mnuSMSTemplates.Name = "mnuSMSTemplates"
        Me.mnuSMSTemplates.Size = New System.Drawing.Size(247, 22)
        Me.mnuSMSTemplates.Text = "SMS && Whatsapp Templates"
        '
        'mnuAdditional
        '
        Me.mnuAdditional.Name = "mnuAdditional"
        Me.mnuAdditional.Size = New System.Drawing.Size(247, 22)
        Me.mnuAdditional.Text = "Additional Fields"
        Me.mnuAdditional.Visible = False
        '
        'mnuCompanyRateSettings
        '
        Me.mnuCompanyRateSettings.Name = "mnuCompanyRateSettings"
        Me.mnuCompanyRateSettings.Size = New System.Drawing.Size(247, 22)
        Me.mnuCompanyRateSettings.Text = "Company Rate Settings"
        '
        'mnuPartyRateSettings
        '
        Me.mnuPartyRateSettings.Name = "mnuPartyRateSettings"
        Me.mnuPartyRateSettings.Size = New System.Drawing.Size(247, 22)
        Me.mnuPartyRateSettings.Text = "Party Rates Setting"
        '
        'mnuBusinessPromotion
        '
        Me.mnuBusinessPromotion.Name = "mnuBusinessPromotion"
        Me.mnuBusinessPromotion.Size = New System.Drawing.Size(247, 22)
        Me.mnuBusinessPromotion.Text = "Business Promotions"
        '
        'mnuBulkTestRateEditor
        '
        Me.mnuBulkTestRateEditor.Name = "mnuBulkTestRateEditor"
        Me.mnuBulkTestRateEditor.Size = New System.Drawing.Size(247, 22)
        Me.mnuBulkTestRateEditor.Text = "Bulk Test Rate Editor"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductKey, Me.mnuAMCInfo, Me.mnuTimeline, Me.mnuRemoveNull, Me.mnuCrystalLink, Me.mnuYoutubeVideoCorner})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(49, 22)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuProductKey
        '
        Me.mnuProductKey.Name = "mnuProductKey"
        Me.mnuProductKey.Size = New System.Drawing.Size(278, 22)
        Me.mnuProductKey.Text = "Register Now"
        '
        'mnuAMCInfo
        '
        Me.mnuAMCInfo.Name = "mnuAMCInfo"
        Me.mnuAMCInfo.Size = New System.Drawing.Size(278, 22)
        Me.mnuAMCInfo.Text = "AMC Info"
        '
        'mnuTimeline
        '
        Me.mnuTimeline.Name = "mnuTimeline"
        Me.mnuTimeline.Size = New System.Drawing.Size(278, 22)
        Me.mnuTimeline.Text = "Timeline (User Activity Report)"
        '
        'mnuRemoveNull
        '
        Me.mnuRemoveNull.Name = "mnuRemoveNull"
        Me.mnuRemoveNull.Size = New System.Drawing.Size(278, 22)
        Me.mnuRemoveNull.Text = "Remove Null"
        '
        'mnuCrystalLink
        '
        Me.mnuCrystalLink.Name = "mnuCrystalLink"
        Me.mnuCrystalLink.Size = New System.Drawing.Size(278, 22)
        Me.mnuCrystalLink.Text = "Download Crystal Report 9.0 Link"
        '
        'mnuYoutubeVideoCorner
        '
        Me.mnuYoutubeVideoCorner.Name = "mnuYoutubeVideoCorner"
        Me.mnuYoutubeVideoCorner.Size = New System.Drawing.Size(278, 22)
        Me.mnuYoutubeVideoCorner.Text = "Youtube Video Corner"
        '
        'lblVideos
        '
        Me.lblVideos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideos.BackColor = System.Drawing.Color.Red
        Me.lblVideos.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideos.ForeColor = System.Drawing.Color.White
        Me.lblVideos.Location = New System.Drawing.Point(1067, 4)
        Me.lblVideos.Name = "lblVideos"
        Me.lblVideos.Size = New System.Drawing.Size(182, 19)
        Me.lblVideos.TabIndex = 9
        Me.lblVideos.Text = "   Watch Youtube Video's   "
        '
        'fraShortcutKeys
        '
        Me.fraShortcutKeys.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.fraShortcutKeys.Controls.Add(Me.cmdDashboard)
        Me.fraShortcutKeys.Controls.Add(Me.cmdPatientEntry)
        Me.fraShortcutKeys.Controls.Add(Me.cmdTestReport)
        Me.fraShortcutKeys.Controls.Add(Me.cmdPending)
        Me.fraShortcutKeys.Controls.Add(Me.cmdComplete)
        Me.fraShortcutKeys.Controls.Add(Me.cmdEntryRegister)
        Me.fraShortcutKeys.Controls.Add(Me.cmdDoctorSummary)
        Me.fraShortcutKeys.Controls.Add(Me.cmdDoctorSharing)
        Me.fraShortcutKeys.Controls.Add(Me.cmdTestMaster)
        Me.fraShortcutKeys.Controls.Add(Me.cmdTestGroup)
        Me.fraShortcutKeys.Controls.Add(Me.cmdTestFormula)
        Me.fraShortcutKeys.Controls.Add(Me.cmdDoctor)
        Me.fraShortcutKeys.Controls.Add(Me.cmdQuickPayment)
        Me.fraShortcutKeys.Controls.Add(Me.cmdQuickReceipt)
        Me.fraShortcutKeys.Controls.Add(Me.cmdLedger)
        Me.fraShortcutKeys.Controls.Add(Me.cmdOutstanding)
        Me.fraShortcutKeys.Controls.Add(Me.cmdCalculator)
        Me.fraShortcutKeys.Controls.Add(Me.cmdTestSummary)
        Me.fraShortcutKeys.Controls.Add(Me.Panel1)
        Me.fraShortcutKeys.Dock = System.Windows.Forms.DockStyle.Right
        Me.fraShortcutKeys.Location = New System.Drawing.Point(1067, 26)
        Me.fraShortcutKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.fraShortcutKeys.Name = "fraShortcutKeys"
        Me.fraShortcutKeys.Size = New System.Drawing.Size(189, 695)
        Me.fraShortcutKeys.TabIndex = 11
        Me.fraShortcutKeys.Visible = False
        '
        'cmdDashboard
        '
        Me.cmdDashboard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDashboard.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdDashboard.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdDashboard.FlatAppearance.BorderSize = 0
        Me.cmdDashboard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.cmdDashboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraShortcutKeys.SetFlowBreak(Me.cmdDashboard, True)
        Me.cmdDashboard.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDashboard.ForeColor = System.Drawing.Color.White
        Me.cmdDashboard.Location = New System.Drawing.Point(3, 3)
        Me.cmdDashboard.Name = "cmdDashboard"
        Me.cmdDashboard.Size = New System.Drawing.Size(185, 28)
        Me.cmdDashboard.TabIndex = 1
        Me.cmdDashboard.Text = "Ctrl  + B - Dashboard"
        Me.cmdDashboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDashboard.UseVisualStyleBackColor = False
        '
        'cmdPatientEntry
        '
        Me.cmdPatientEntry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPatientEntry.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdPatientEntry.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdPatientEntry.FlatAppearance.BorderSize = 0
        Me.cmdPatientEntry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPatientEntry.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPatientEntry.ForeColor = System.Drawing.Color.White
        Me.cmdPatientEntry.Location = New System.Drawing.Point(3, 37)
        Me.cmdPatientEntry.Name = "cmdPatientEntry"
        Me.cmdPatientEntry.Size = New System.Drawing.Size(185, 28)
        Me.cmdPatientEntry.TabIndex = 2
        Me.cmdPatientEntry.Text = "Ctrl  + P - Patient Entry"
        Me.cmdPatientEntry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPatientEntry.UseVisualStyleBackColor = False
        '
        'cmdTestReport
        '
        Me.cmdTestReport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTestReport.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdTestReport.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdTestReport.FlatAppearance.BorderSize = 0
        Me.cmdTestReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTestReport.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestReport.ForeColor = System.Drawing.Color.White
        Me.cmdTestReport.Location = New System.Drawing.Point(3, 71)
        Me.cmdTestReport.Name = "cmdTestReport"
        Me.cmdTestReport.Size = New System.Drawing.Size(185, 28)
        Me.cmdTestReport.TabIndex = 3
        Me.cmdTestReport.Text = "Ctrl  + S - Test Report"
        Me.cmdTestReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTestReport.UseVisualStyleBackColor = False
        '
        'cmdPending
        '
        Me.cmdPending.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPending.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdPending.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdPending.FlatAppearance.BorderSize = 0
        Me.cmdPending.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPending.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPending.ForeColor = System.Drawing.Color.White
        Me.cmdPending.Location = New System.Drawing.Point(3, 105)
        Me.cmdPending.Name = "cmdPending"
        Me.cmdPending.Size = New System.Drawing.Size(185, 28)
        Me.cmdPending.TabIndex = 4
        Me.cmdPending.Text = "Alt  + P - Pending Reports"
        Me.cmdPending.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPending.UseVisualStyleBackColor = False
        '
        'cmdComplete
        '
        Me.cmdComplete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdComplete.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdComplete.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdComplete.FlatAppearance.BorderSize = 0
        Me.cmdComplete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdComplete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComplete.ForeColor = System.Drawing.Color.White
        Me.cmdComplete.Location = New System.Drawing.Point(3, 139)
        Me.cmdComplete.Name = "cmdComplete"
        Me.cmdComplete.Size = New System.Drawing.Size(185, 28)
        Me.cmdComplete.TabIndex = 5
        Me.cmdComplete.Text = "Alt + C - Complete Reports"
        Me.cmdComplete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdComplete.UseVisualStyleBackColor = False
        '
        'cmdEntryRegister
        '
        Me.cmdEntryRegister.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEntryRegister.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdEntryRegister.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdEntryRegister.FlatAppearance.BorderSize = 0
        Me.cmdEntryRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEntryRegister.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEntryRegister.ForeColor = System.Drawing.Color.White
        Me.cmdEntryRegister.Location = New System.Drawing.Point(3, 173)
        Me.cmdEntryRegister.Name = "cmdEntryRegister"
        Me.cmdEntryRegister.Size = New System.Drawing.Size(186, 28)
        Me.cmdEntryRegister.TabIndex = 6
        Me.cmdEntryRegister.Text = "Ctrl  + S - Entry Register"
        Me.cmdEntryRegister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEntryRegister.UseVisualStyleBackColor = False
        '
        'cmdDoctorSummary
        '
        Me.cmdDoctorSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDoctorSummary.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdDoctorSummary.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdDoctorSummary.FlatAppearance.BorderSize = 0
        Me.cmdDoctorSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDoctorSummary.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoctorSummary.ForeColor = System.Drawing.Color.White
        Me.cmdDoctorSummary.Location = New System.Drawing.Point(3, 207)
        Me.cmdDoctorSummary.Name = "cmdDoctorSummary"
        Me.cmdDoctorSummary.Size = New System.Drawing.Size(186, 28)
        Me.cmdDoctorSummary.TabIndex = 7
        Me.cmdDoctorSummary.Text = "Ctrl  + M - Doctor Summary"
        Me.cmdDoctorSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDoctorSummary.UseVisualStyleBackColor = False
        '
        'cmdDoctorSharing
        '
        Me.cmdDoctorSharing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDoctorSharing.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdDoctorSharing.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdDoctorSharing.FlatAppearance.BorderSize = 0
        Me.cmdDoctorSharing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDoctorSharing.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoctorSharing.ForeColor = System.Drawing.Color.White
        Me.cmdDoctorSharing.Location = New System.Drawing.Point(3, 241)
        Me.cmdDoctorSharing.Name = "cmdDoctorSharing"
        Me.cmdDoctorSharing.Size = New System.Drawing.Size(185, 28)
        Me.cmdDoctorSharing.TabIndex = 8
        Me.cmdDoctorSharing.Text = "Ctrl + K - Doctor Sharing"
        Me.cmdDoctorSharing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDoctorSharing.UseVisualStyleBackColor = False
        '
        'cmdTestMaster
        '
        Me.cmdTestMaster.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTestMaster.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdTestMaster.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdTestMaster.FlatAppearance.BorderSize = 0
        Me.cmdTestMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTestMaster.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestMaster.ForeColor = System.Drawing.Color.White
        Me.cmdTestMaster.Location = New System.Drawing.Point(3, 275)
        Me.cmdTestMaster.Name = "cmdTestMaster"
        Me.cmdTestMaster.Size = New System.Drawing.Size(185, 28)
        Me.cmdTestMaster.TabIndex = 9
        Me.cmdTestMaster.Text = "Ctrl  + T - Test Master"
        Me.cmdTestMaster.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTestMaster.UseVisualStyleBackColor = False
        '
        'cmdTestGroup
        '
        Me.cmdTestGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTestGroup.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdTestGroup.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdTestGroup.FlatAppearance.BorderSize = 0
        Me.cmdTestGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTestGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestGroup.ForeColor = System.Drawing.Color.White
        Me.cmdTestGroup.Location = New System.Drawing.Point(3, 309)
        Me.cmdTestGroup.Name = "cmdTestGroup"
        Me.cmdTestGroup.Size = New System.Drawing.Size(186, 28)
        Me.cmdTestGroup.TabIndex = 10
        Me.cmdTestGroup.Text = "Ctrl  + G - Test Group"
        Me.cmdTestGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTestGroup.UseVisualStyleBackColor = False
        '
        'cmdTestFormula
        '
        Me.cmdTestFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTestFormula.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdTestFormula.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdTestFormula.FlatAppearance.BorderSize = 0
        Me.cmdTestFormula.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTestFormula.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestFormula.ForeColor = System.Drawing.Color.White
        Me.cmdTestFormula.Location = New System.Drawing.Point(3, 343)
        Me.cmdTestFormula.Name = "cmdTestFormula"
        Me.cmdTestFormula.Size = New System.Drawing.Size(186, 28)
        Me.cmdTestFormula.TabIndex = 11
        Me.cmdTestFormula.Text = "Ctrl  + F - Test Formula"
        Me.cmdTestFormula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTestFormula.UseVisualStyleBackColor = False
        '
        'cmdDoctor
        '
        Me.cmdDoctor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDoctor.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdDoctor.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdDoctor.FlatAppearance.BorderSize = 0
        Me.cmdDoctor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDoctor.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoctor.ForeColor = System.Drawing.Color.White
        Me.cmdDoctor.Location = New System.Drawing.Point(3, 377)
        Me.cmdDoctor.Name = "cmdDoctor"
        Me.cmdDoctor.Size = New System.Drawing.Size(185, 28)
        Me.cmdDoctor.TabIndex = 12
        Me.cmdDoctor.Text = "Ctrl  + D - Doctor Master"
        Me.cmdDoctor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDoctor.UseVisualStyleBackColor = False
        '
        'cmdQuickPayment
        '
        Me.cmdQuickPayment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdQuickPayment.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdQuickPayment.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdQuickPayment.FlatAppearance.BorderSize = 0
        Me.cmdQuickPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQuickPayment.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuickPayment.ForeColor = System.Drawing.Color.White
        Me.cmdQuickPayment.Location = New System.Drawing.Point(3, 411)
        Me.cmdQuickPayment.Name = "cmdQuickPayment"
        Me.cmdQuickPayment.Size = New System.Drawing.Size(185, 28)
        Me.cmdQuickPayment.TabIndex = 13
        Me.cmdQuickPayment.Text = "F5 - Quick Payment"
        Me.cmdQuickPayment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQuickPayment.UseVisualStyleBackColor = False
        '
        'cmdQuickReceipt
        '
        Me.cmdQuickReceipt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdQuickReceipt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdQuickReceipt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdQuickReceipt.FlatAppearance.BorderSize = 0
        Me.cmdQuickReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQuickReceipt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuickReceipt.ForeColor = System.Drawing.Color.White
        Me.cmdQuickReceipt.Location = New System.Drawing.Point(3, 445)
        Me.cmdQuickReceipt.Name = "cmdQuickReceipt"
        Me.cmdQuickReceipt.Size = New System.Drawing.Size(185, 28)
        Me.cmdQuickReceipt.TabIndex = 14
        Me.cmdQuickReceipt.Text = "F6 - Quick Receipt"
        Me.cmdQuickReceipt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQuickReceipt.UseVisualStyleBackColor = False
        '
        'cmdLedger
        '
        Me.cmdLedger.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLedger.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdLedger.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdLedger.FlatAppearance.BorderSize = 0
        Me.cmdLedger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLedger.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLedger.ForeColor = System.Drawing.Color.White
        Me.cmdLedger.Location = New System.Drawing.Point(3, 479)
        Me.cmdLedger.Name = "cmdLedger"
        Me.cmdLedger.Size = New System.Drawing.Size(185, 28)
        Me.cmdLedger.TabIndex = 15
        Me.cmdLedger.Text = "Cltr + L - Ledger"
        Me.cmdLedger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLedger.UseVisualStyleBackColor = False
        '
        'cmdOutstanding
        '
        Me.cmdOutstanding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOutstanding.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdOutstanding.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdOutstanding.FlatAppearance.BorderSize = 0
        Me.cmdOutstanding.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOutstanding.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOutstanding.ForeColor = System.Drawing.Color.White
        Me.cmdOutstanding.Location = New System.Drawing.Point(3, 513)
        Me.cmdOutstanding.Name = "cmdOutstanding"
        Me.cmdOutstanding.Size = New System.Drawing.Size(186, 28)
        Me.cmdOutstanding.TabIndex = 16
        Me.cmdOutstanding.Text = "Ctrl + Y - Outstanding"
        Me.cmdOutstanding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOutstanding.UseVisualStyleBackColor = False
        '
        'cmdCalculator
        '
        Me.cmdCalculator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCalculator.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdCalculator.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdCalculator.FlatAppearance.BorderSize = 0
        Me.cmdCalculator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCalculator.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalculator.ForeColor = System.Drawing.Color.White
        Me.cmdCalculator.Location = New System.Drawing.Point(3, 547)
        Me.cmdCalculator.Name = "cmdCalculator"
        Me.cmdCalculator.Size = New System.Drawing.Size(185, 28)
        Me.cmdCalculator.TabIndex = 17
        Me.cmdCalculator.Text = "F11 - Calculator"
        Me.cmdCalculator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCalculator.UseVisualStyleBackColor = False
        '
        'cmdTestSummary
        '
        Me.cmdTestSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTestSummary.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdTestSummary.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.cmdTestSummary.FlatAppearance.BorderSize = 0
        Me.cmdTestSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTestSummary.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestSummary.ForeColor = System.Drawing.Color.White
        Me.cmdTestSummary.Location = New System.Drawing.Point(3, 581)
        Me.cmdTestSummary.Name = "cmdTestSummary"
        Me.cmdTestSummary.Size = New System.Drawing.Size(185, 28)
        Me.cmdTestSummary.TabIndex = 18
        Me.cmdTestSummary.Text = "Ctrl  + H - Test Summary"
        Me.cmdTestSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTestSummary.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblLoginUserName)
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 615)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(186, 80)
        Me.Panel1.TabIndex = 19
        '
        'lblLoginUserName
        '
        Me.lblLoginUserName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginUserName.ForeColor = System.Drawing.Color.White
        Me.lblLoginUserName.Location = New System.Drawing.Point(0, 29)
        Me.lblLoginUserName.Name = "lblLoginUserName"
        Me.lblLoginUserName.Size = New System.Drawing.Size(169, 18)
        Me.lblLoginUserName.TabIndex = 1
        Me.lblLoginUserName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTime
        '
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTime.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(0, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(184, 18)
        Me.lblTime.TabIndex = 0
        Me.lblTime.Text = "Time : 03:49:00 PM"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Font = New System.Drawing.Font("Calibri Light", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 26)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1067, 20)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 13
        Me.TabControl1.TabStop = False
        Me.TabControl1.Visible = False
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1256, 721)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.fraShortcutKeys)
        Me.Controls.Add(Me.lblVideos)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.fraShortcutKeys.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents mnuAdministration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccountGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpeningBalanceEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTestGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickPayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickReceipt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompanyInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuTest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVideos As System.Windows.Forms.Label
    Friend WithEvents mnuVoucherNumbering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProductKey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAMCInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveNull As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fraShortcutKeys As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdDashboard As System.Windows.Forms.Button
    Friend WithEvents cmdPatientEntry As System.Windows.Forms.Button
    Friend WithEvents cmdTestReport As System.Windows.Forms.Button
    Friend WithEvents cmdPending As System.Windows.Forms.Button
    Friend WithEvents cmdComplete As System.Windows.Forms.Button
    Friend WithEvents cmdEntryRegister As System.Windows.Forms.Button
    Friend WithEvents cmdDoctorSummary As System.Windows.Forms.Button
    Friend WithEvents cmdDoctorSharing As System.Windows.Forms.Button
    Friend WithEvents cmdTestMaster As System.Windows.Forms.Button
    Friend WithEvents cmdTestGroup As System.Windows.Forms.Button
    Friend WithEvents cmdTestFormula As System.Windows.Forms.Button
    Friend WithEvents cmdDoctor As System.Windows.Forms.Button
    Friend WithEvents cmdQuickPayment As System.Windows.Forms.Button
    Friend WithEvents cmdQuickReceipt As System.Windows.Forms.Button
    Friend WithEvents cmdLedger As System.Windows.Forms.Button
    Friend WithEvents cmdOutstanding As System.Windows.Forms.Button
    Friend WithEvents cmdCalculator As System.Windows.Forms.Button
    Friend WithEvents cmdTestSummary As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblLoginUserName As System.Windows.Forms.Label
    Friend WithEvents mnuCalculator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBankEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSMSTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportBuliderTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSimpleSale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCrystalLink As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJournal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTimeline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents mnuYoutubeVideoCorner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdditional As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPartyRateSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDoctor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBillSundry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompanyRateSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSubGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTestList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPatientEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPackage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSampleTestMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCBCEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTestReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTestFormula As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBusinessPromotion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransactionRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfitSharingReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPendingReportsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDailyCollectionReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPatientWiseBalance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTestWiseComparison As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDoctorWiseComparison As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDateWiseComparison As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDayBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLedger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCashBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAccountBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCashBookSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAmountReceivable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAmountPayable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickPaymentRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickReceiptRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBankEntryRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJournalBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBulkTestRateEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHospitalReport As System.Windows.Forms.ToolStripMenuItem
End Class
