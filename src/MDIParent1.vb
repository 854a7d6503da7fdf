''' <summary>
''' Serves as the application's MDI main window. Menu items and toolbar buttons each attach a
''' default-instance child form to this window, show it and bring it forward, docking it to fill the
''' client area when GetAlwaysFitScreen reads as 1. Because the forms are default instances,
''' repeated clicks reuse the open form instead of stacking copies, and the one quick payment form
''' is switched in place between receipt and payment modes. Each newly activated child gets a tab in
''' TabControl1, and the form and tab hold each other in Tag, so selecting a tab brings its form
''' forward and closing the form disposes its tab. A close of this window is cancelled, and the home
''' and backup forms are shown instead, unless a form named frmCompanyMaster is open.
''' </summary>
Public Class MDIParent1
    ''' <summary>
    ''' Starts at 1 and goes up by one for each child form that gets a tab in MdiChildActivate; it
    ''' is not lowered when a tab is disposed.
    ''' </summary>
    Private tabcounter As Integer = 1

    ''' <summary>
    ''' Builds the designer controls such as MenuStrip, TabControl1 and Timer1, which the handlers
    ''' below use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Win32 SendMessage, used by the tab handler below to switch this window's painting off and
    ''' back on; the Boolean wParam carries the on/off flag.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Boolean, lParam As Integer) As Integer
    End Function
    ''' <summary>
    ''' Windows message that turns redrawing off when wParam is False and back on when it is True;
    ''' turning it back on does not repaint by itself, which is why Refresh follows.
    ''' </summary>
    Const WM_SETREDRAW As Integer = 11

    ''' <summary>
    ''' Runs whenever the main window is asked to close. The loop sets e.Cancel to True and stops as
    ''' soon as the company master form is found among the open forms.
    ''' </summary>
    Private Sub MDIParent1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any runtime error below is skipped rather than raised, so a failure while showing a form
        ' still lets the close decision finish; Err.Clear at the end leaves no error state behind.
        On Error Resume Next
        ' Only the last value written matters. Each non-matching form resets e.Cancel to False, so
        ' after the loop it is True exactly when some open form is named frmCompanyMaster. For
        ' example, with this window and frmHome open it ends False; with frmCompanyMaster anywhere
        ' in the list it ends True.
        For Each ff As Form In My.Application.OpenForms
            If ff.Name = "frmCompanyMaster" Then
                e.Cancel = True
                Exit For
            Else
                e.Cancel = False
            End If
        Next

        ' At this point False means no company master form is open. The close is then turned back:
        ' home and backup forms are shown inside this window and e.Cancel is set so the window
        ' stays open.
        If e.Cancel = False Then
            frmHome.Show()
            frmHome.MdiParent = Me
            frmAutoBackup.MdiParent = Me
            frmAutoBackup.Show()
            e.Cancel = True
        Else
            ' With the company master form open, the close is allowed to go ahead.
            e.Cancel = False
        End If
        Err.Clear()
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        ' Writes the database's current time into LogOut on the Login row whose number
        ' GetUserLoginNo returns.
        cnDao.Execute("Update [Login] Set LogOut=Now  Where LoginNo = " & GetUserLoginNo & "")
        ' The window is not closed here; the backup form is shown and the menu hidden, so menu
        ' items cannot open forms until MenuStrip is made visible again.
        frmAutoBackup.Show()
        MenuStrip.Visible = False
    End Sub

    Private Sub mnuAccountGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccountGroup.Click
        ' frmAccountsGroup is the default instance, so a second click re-shows the same form. Once
        ' it is closed and disposed, the next reference creates a fresh instance whose empty Tag
        ' earns it a new tab.
        frmAccountsGroup.MdiParent = Me
        frmAccountsGroup.Show()
    End Sub

    Private Sub mnuTestGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestGroup.Click
        frmTestGroup.MdiParent = Me
        frmTestGroup.Show()
        ' Activate is what brings an already visible form to the front on a repeat click.
        frmTestGroup.Activate()
    End Sub

    Private Sub mnuAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccount.Click
        frmAccounts.MdiParent = Me
        frmAccounts.Show()
        frmAccounts.Activate()
    End Sub

    Private Sub mnuTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTest.Click
        frmTest.MdiParent = Me
        frmTest.Show()
        frmTest.Activate()
        ' Val reads leading digits: "1" gives 1 and the form fills the client area, while "0" or
        ' non-numeric text gives 0. Nothing here resets Dock, so a form docked earlier stays
        ' docked after the setting changes.
        If Val(GetAlwaysFitScreen) = 1 Then
            frmTest.Dock = DockStyle.Fill
        End If
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        frmOptions.MdiParent = Me
        frmOptions.Show()
        frmOptions.Activate()
    End Sub

    ''' <summary>
    ''' Puts the shared quick payment form into receipt mode. Title, header, header colour and
    ''' transaction type are written before datepickaa, GetDatePicker and Lv1Load run, so those
    ''' calls see the form already marked "Quick Receipt". Choosing this while a payment is open
    ''' switches that same form over.
    ''' </summary>
    Private Sub mnuQuickReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuickReceipt.Click
        frmQuickPayment.MdiParent = Me
        frmQuickPayment.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmQuickPayment.Dock = DockStyle.Fill
        End If
        frmQuickPayment.Text = "QUICK RECEIPT"
        frmQuickPayment.lblHeader.Text = "QUICK RECEIPT"
        ' The nested conversions reduce to Color.FromArgb(0, 0, 192), a dark blue, set against the
        ' sea green used for payments.
        frmQuickPayment.lblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        frmQuickPayment.txtTransactionType.Text = "Quick Receipt"
        frmQuickPayment.datepickaa()
        frmQuickPayment.GetDatePicker()
        frmQuickPayment.Lv1Load()
    End Sub

    ''' <summary>
    ''' Mirrors the receipt handler with payment title, sea-green header and "Quick Payment" type.
    ''' The two share one form instance, so a step added to one mode usually belongs in the other.
    ''' </summary>
    Private Sub mnuQuickPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuickPayment.Click
        frmQuickPayment.MdiParent = Me
        frmQuickPayment.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmQuickPayment.Dock = DockStyle.Fill
        End If
        frmQuickPayment.Text = "QUICK PAYMENT"
        frmQuickPayment.lblHeader.Text = "QUICK PAYMENT"
        frmQuickPayment.lblHeader.ForeColor = Color.SeaGreen
        frmQuickPayment.txtTransactionType.Text = "Quick Payment"
        frmQuickPayment.datepickaa()
        frmQuickPayment.GetDatePicker()
        frmQuickPayment.Lv1Load()
    End Sub

    Private Sub mnuResetFinancialYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetFinancialYear.Click
        frmResetFinancialYear.MdiParent = Me
        frmResetFinancialYear.Show()
        frmResetFinancialYear.Activate()
    End Sub

    Private Sub mnuOpeningBalanceEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpeningBalanceEditor.Click
        frmOpeningBalances.MdiParent = Me
        frmOpeningBalances.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmOpeningBalances.Dock = DockStyle.Fill
        End If
        frmOpeningBalances.Activate()
    End Sub

    Private Sub mnuVoucherNumbering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVoucherNumbering.Click
        frmVoucherNumbering.MdiParent = Me
        frmVoucherNumbering.Show()
        frmVoucherNumbering.Activate()
    End Sub

    Private Sub mnuProductKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductKey.Click
        frmProductKey.MdiParent = Me
        frmProductKey.Show()
        frmProductKey.Activate()
    End Sub

    Private Sub cmdDashboard_Click(sender As Object, e As EventArgs) Handles cmdDashboard.Click
        ' Unlike most forms here, the dashboard is always docked to fill, whatever
        ' GetAlwaysFitScreen says.
        frmDashboard.MdiParent = Me
        frmDashboard.Show()
        frmDashboard.Dock = DockStyle.Fill

        frmDashboard.Activate()
    End Sub

    ''' <summary>
    ''' Wired through Handles to cmdDoctorSharing. It sets only the header text and transaction type
    ''' and calls datepickaa, so the window title and header colour keep whatever the last setup
    ''' left, and GetDatePicker and Lv1Load are not run.
    ''' </summary>
    Private Sub cmdQuickPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDoctorSharing.Click
        frmQuickPayment.MdiParent = Me
        frmQuickPayment.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmQuickPayment.Dock = DockStyle.Fill
        End If
        frmQuickPayment.lblHeader.Text = "QUICK PAYMENT"
        frmQuickPayment.txtTransactionType.Text = "Quick Payment"
        frmQuickPayment.datepickaa()
    End Sub

    ''' <summary>
    ''' Button counterpart of mnuTest, docking before Activate.
    ''' </summary>
    Private Sub cmdTestMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestMaster.Click
        frmTest.MdiParent = Me
        frmTest.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmTest.Dock = DockStyle.Fill
        End If

        frmTest.Activate()
    End Sub

    Private Sub cmdTestFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFormula.Click
        frmTestFormula.MdiParent = Me
        frmTestFormula.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmTestFormula.Dock = DockStyle.Fill
        End If

        frmTestFormula.Activate()
    End Sub

    ''' <summary>
    ''' Wired to cmdQuickPayment. Activate comes before the header change here, so the form is
    ''' brought forward first and then set to payment mode; title and colour are left as they were.
    ''' </summary>
    Private Sub cmdOutstanding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuickPayment.Click
        frmQuickPayment.MdiParent = Me
        frmQuickPayment.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmQuickPayment.Dock = DockStyle.Fill
        End If

        frmQuickPayment.Activate()
        frmQuickPayment.lblHeader.Text = "QUICK PAYMENT"
        frmQuickPayment.txtTransactionType.Text = "Quick Payment"
        frmQuickPayment.datepickaa()
    End Sub

    Private Sub mnuCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalculator.Click
        frmCalculator.MdiParent = Me
        frmCalculator.Show()
        frmCalculator.Activate()
    End Sub

    ''' <summary>
    ''' Wired to cmdOutstanding; it opens the receivables form without the fit-screen check that
    ''' mnuAmountReceivable applies.
    ''' </summary>
    Private Sub cmdCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOutstanding.Click
        frmOutstandingRecievable.MdiParent = Me
        frmOutstandingRecievable.Show()
        frmOutstandingRecievable.Activate()
    End Sub

    Private Sub mnuBankEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBankEntry.Click
        frmBankEntry.MdiParent = Me
        frmBankEntry.Show()
        frmBankEntry.Activate()
    End Sub

    Private Sub mnuCompanyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyInfo.Click
        frmCompanyInfo.MdiParent = Me
        frmCompanyInfo.Show()
        frmCompanyInfo.Activate()
    End Sub

    Private Sub mnuUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUser.Click
        frmUserProfile.MdiParent = Me
        frmUserProfile.Show()
        frmUserProfile.Activate()
    End Sub

    Private Sub mnuSMSTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSTemplates.Click
        frmSMSTemplate.MdiParent = Me
        frmSMSTemplate.Show()
        frmSMSTemplate.Activate()
    End Sub

    Private Sub mnuRemoveNull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveNull.Click
        frmRemoveNull.MdiParent = Me
        frmRemoveNull.Show()
        frmRemoveNull.Activate()
    End Sub

    Private Sub mnuReportBuliderTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportBuliderTool.Click
        frmDesign.MdiParent = Me
        frmDesign.Show()
        frmDesign.Activate()
    End Sub

    Private Sub mnuAMCInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAMCInfo.Click
        frmAMCKey.MdiParent = Me
        frmAMCKey.Show()
        frmAMCKey.Activate()
    End Sub

    ''' <summary>
    ''' Passes a fixed web address to Process.Start so the system's default handler opens it; no
    ''' child form is involved.
    ''' </summary>
    Private Sub mnuCrystalLink_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrystalLink.Click
        Dim sUrl As String

        sUrl = "https://downloads.example/crystal-report-9"
        Process.Start(sUrl)
    End Sub

    ''' <summary>
    ''' Button counterpart of mnuTestGroup, doing the same three steps.
    ''' </summary>
    Private Sub cmdTestGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestGroup.Click
        frmTestGroup.MdiParent = Me
        frmTestGroup.Show()
        frmTestGroup.Activate()
    End Sub

    Private Sub mnuJournal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJournal.Click
        frmJournal.MdiParent = Me
        frmJournal.Show()
        frmJournal.Activate()
    End Sub

    Private Sub cmdTestSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestSummary.Click
        frmTestWiseComparison.MdiParent = Me
        frmTestWiseComparison.Show()
        frmTestWiseComparison.Activate()
    End Sub

    Private Sub mnuTimeline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTimeline.Click
        frmTimeline.MdiParent = Me
        frmTimeline.Show()
        frmTimeline.Activate()
    End Sub

    ''' <summary>
    ''' Runs whenever the active child changes, including to none, and keeps TabControl1 in step
    ''' with the open children.
    ''' </summary>
    Private Sub MDIParent1_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        ' No active child, for example after the last one closes, so the tab strip is hidden
        ' rather than left empty.
        If Me.ActiveMdiChild Is Nothing Then
            TabControl1.Visible = False
        Else
            ' Tag doubles as the "already has a tab" marker; without this check every
            ' re-activation of a form would add another tab.
            If Me.ActiveMdiChild.Tag Is Nothing Then
                ' The caption is copied once, when the tab is made; later changes to the form's
                ' Text are not copied here.
                Dim tp As TabPage = New TabPage(Me.ActiveMdiChild.Text)
                tabcounter += 1
                tp.Tag = Me.ActiveMdiChild
                ' Setting Parent adds the page to TabControl1's TabPages.
                tp.Parent = TabControl1
                Me.ActiveMdiChild.Tag = tp
                ' The close handler is attached once per form instance, together with its tab, so
                ' each close disposes exactly one tab.
                AddHandler Me.ActiveMdiChild.FormClosed, AddressOf ActiveMdiChild_FormClosed
            End If
            If Not TabControl1.Visible Then
                TabControl1.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the tab through the Tag set in MdiChildActivate and disposes it, which also removes it
    ''' from TabControl1. A form given a tab must also get this handler, or its tab would outlive
    ''' it.
    ''' </summary>
    Private Sub ActiveMdiChild_FormClosed(sender As Object, e As FormClosedEventArgs)
        Dim childform As Form = TryCast(sender, Form)
        Dim tp As TabPage = TryCast(childform.Tag, TabPage)
        tp.Dispose()
    End Sub
    ''' <summary>
    ''' Brings the form behind the newly selected tab forward. Selecting the child raises
    ''' MdiChildActivate, which finds its Tag already set and adds no tab.
    ''' </summary>
    Private Sub tabcontrol1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tabs with no Tag have no form to select, so they are ignored.
        If Not (TabControl1.SelectedTab Is Nothing OrElse TabControl1.SelectedTab.Tag Is Nothing) Then
            ' Painting of the whole window is paused around Select, so the switch between children
            ' shows as one repaint instead of flicker.
            SendMessage(Me.Handle, WM_SETREDRAW, False, 0)
            Dim childform As Form = TryCast(TabControl1.SelectedTab.Tag, Form)
            childform.Select()
            SendMessage(Me.Handle, WM_SETREDRAW, True, 0)
            ' Needed because re-enabling redraw does not repaint the window by itself.
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Dock is set before Show and always to fill, so this form opens full size whatever
    ''' GetAlwaysFitScreen says; the menu item below does the same.
    ''' </summary>
    Private Sub lblVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVideos.Click
        frmYoutubeCorner.MdiParent = Me
        frmYoutubeCorner.Dock = DockStyle.Fill
        frmYoutubeCorner.Show()
        frmYoutubeCorner.Activate()
    End Sub

    Private Sub mnuYoutubeVideoCorner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYoutubeVideoCorner.Click
        frmYoutubeCorner.MdiParent = Me
        frmYoutubeCorner.Dock = DockStyle.Fill
        frmYoutubeCorner.Show()
        frmYoutubeCorner.Activate()
    End Sub

    Private Sub mnuAdditional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdditional.Click
        frmAdditional.MdiParent = Me
        frmAdditional.Show()
        frmAdditional.Activate()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' "hh" is the 12-hour clock and "tt" the current culture's AM/PM marker, so 14:05:09 shows
        ' as "Time : 02:05:09 PM". The label updates only as often as Timer1 ticks.
        lblTime.Text = "Time : " & Date.Now.ToString("hh:mm:ss tt")
    End Sub

    Private Sub mnuPartyRateSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPartyRateSettings.Click
        frmPartyRateSetting.MdiParent = Me
        frmPartyRateSetting.Show()
        frmPartyRateSetting.Activate()
    End Sub

    Private Sub mnuDoctor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDoctor.Click
        frmDoctorList.MdiParent = Me
        frmDoctorList.Show()
        frmDoctorList.Activate()
    End Sub

    Private Sub mnuBillSundry_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillSundry.Click
        frmBillSundryGST.MdiParent = Me
        frmBillSundryGST.Show()
        frmBillSundryGST.Activate()
    End Sub

    Private Sub mnuSimpleSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSimpleSale.Click
        frmSampleEntry.MdiParent = Me
        frmSampleEntry.Show()
        frmSampleEntry.Activate()
    End Sub

    Private Sub mnuCompanyRateSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCompanyRateSettings.Click
        frmCompanyRateSettings.MdiParent = Me
        frmCompanyRateSettings.Show()
        frmCompanyRateSettings.Activate()
    End Sub

    Private Sub mnuSubGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSubGroup.Click
        frmSubGroup.MdiParent = Me
        frmSubGroup.Show()
        frmSubGroup.Activate()
    End Sub

    Private Sub mnuTestList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTestList.Click
        frmTestList.MdiParent = Me
        frmTestList.Show()
        frmTestList.Activate()
    End Sub

    Private Sub mnuPatientEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPatientEntry.Click
        frmPatientEntry.MdiParent = Me
        frmPatientEntry.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPatientEntry.Dock = DockStyle.Fill
        End If

        frmPatientEntry.Activate()
    End Sub

    Private Sub mnuPackage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPackage.Click
        frmPackage.MdiParent = Me
        frmPackage.Show()
        frmPackage.Activate()
    End Sub

    Private Sub mnuSampleTestMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSampleTestMaster.Click
        ' Opens frmTest1, a different default instance from frmTest, so it does not share the test
        ' master's open form.
        frmTest1.MdiParent = Me
        frmTest1.Show()
        frmTest1.Activate()
    End Sub

    Private Sub mnuCBCEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCBCEntry.Click
        frmCBCEntry.MdiParent = Me
        frmCBCEntry.Show()
        frmCBCEntry.Activate()
    End Sub

    Private Sub mnuTestReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestReport.Click
        frmPendingReport.MdiParent = Me
        frmPendingReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPendingReport.Dock = DockStyle.Fill
        End If
        frmPendingReport.Activate()
    End Sub

    Private Sub mnuTestFormula_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTestFormula.Click
        frmTestFormula.MdiParent = Me
        frmTestFormula.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmTestFormula.Dock = DockStyle.Fill
        End If
        frmTestFormula.Activate()
    End Sub

    Private Sub mnuBusinessPromotion_Click(sender As Object, e As EventArgs) Handles mnuBusinessPromotion.Click
        frmBusinessPromotions.MdiParent = Me
        frmBusinessPromotions.Show()
        frmBusinessPromotions.Activate()
    End Sub

    ''' <summary>
    ''' Button counterpart of mnuPatientEntry, with the same optional fill.
    ''' </summary>
    Private Sub cmdPatientEntry_Click(sender As Object, e As EventArgs) Handles cmdPatientEntry.Click
        frmPatientEntry.MdiParent = Me
        frmPatientEntry.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPatientEntry.Dock = DockStyle.Fill
        End If
        frmPatientEntry.Activate()
    End Sub

    Private Sub cmdTestReport_Click(sender As Object, e As EventArgs) Handles cmdTestReport.Click
        frmPendingReport.MdiParent = Me
        frmPendingReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPendingReport.Dock = DockStyle.Fill
        End If
        frmPendingReport.Activate()
    End Sub

    ''' <summary>
    ''' The menu report item, cmdTestReport, this button and cmdComplete all open the same pending
    ''' report instance.
    ''' </summary>
    Private Sub cmdPending_Click(sender As Object, e As EventArgs) Handles cmdPending.Click
        frmPendingReport.MdiParent = Me
        frmPendingReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPendingReport.Dock = DockStyle.Fill
        End If
        frmPendingReport.Activate()
    End Sub

    Private Sub cmdComplete_Click(sender As Object, e As EventArgs) Handles cmdComplete.Click
        frmPendingReport.MdiParent = Me
        frmPendingReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPendingReport.Dock = DockStyle.Fill
        End If
        frmPendingReport.Activate()
        ' The only difference from cmdPending. It is set after the form is shown and activated, so
        ' on an already open pending list it changes that same form's option.
        frmPendingReport.optComplete.Checked = True
    End Sub

    Private Sub cmdDoctor_Click(sender As Object, e As EventArgs) Handles cmdDoctor.Click
        frmDoctor.MdiParent = Me
        frmDoctor.Show()
        frmDoctor.Activate()
    End Sub

    ''' <summary>
    ''' Button version of quick receipt. It sets only the header text, transaction type and
    ''' datepickaa; the fit-screen docking, title, header colour, GetDatePicker and Lv1Load used by
    ''' mnuQuickReceipt are not applied.
    ''' </summary>
    Private Sub cmdQuickReceipt_Click(sender As Object, e As EventArgs) Handles cmdQuickReceipt.Click
        frmQuickPayment.MdiParent = Me
        frmQuickPayment.Show()
        frmQuickPayment.Activate()
        frmQuickPayment.lblHeader.Text = "QUICK RECEIPT"
        frmQuickPayment.txtTransactionType.Text = "Quick Receipt"
        frmQuickPayment.datepickaa()
    End Sub

    Private Sub cmdLedger_Click(sender As Object, e As EventArgs) Handles cmdLedger.Click
        frmLedger.MdiParent = Me
        frmLedger.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmLedger.Dock = DockStyle.Fill
        End If
        frmLedger.Activate()
    End Sub

    ''' <summary>
    ''' Handles cmdCalculator; the similarly named cmdCalculator_Click above handles cmdOutstanding
    ''' instead.
    ''' </summary>
    Private Sub cmdCalculator_Click_1(sender As Object, e As EventArgs) Handles cmdCalculator.Click
        frmCalculator.MdiParent = Me
        frmCalculator.Show()
        frmCalculator.Activate()
    End Sub

    Private Sub mnuDayBook_Click(sender As Object, e As EventArgs) Handles mnuDayBook.Click
        frmDayBook.MdiParent = Me
        frmDayBook.Show()
        frmDayBook.Activate()
        ' Dock is applied after Activate here; the form still ends up filling the client area when
        ' the setting is 1.
        If Val(GetAlwaysFitScreen) = 1 Then
            frmDayBook.Dock = DockStyle.Fill
        End If
    End Sub

    Private Sub mnuLedger_Click(sender As Object, e As EventArgs) Handles mnuLedger.Click
        frmLedger.MdiParent = Me
        frmLedger.Show()
        frmLedger.Activate()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmLedger.Dock = DockStyle.Fill
        End If
    End Sub

    Private Sub mnuCashBook_Click(sender As Object, e As EventArgs) Handles mnuCashBook.Click
        frmCashBook.MdiParent = Me
        frmCashBook.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmCashBook.Dock = DockStyle.Fill
        End If
        frmCashBook.Activate()
    End Sub

    Private Sub mnuCashBookSummary_Click(sender As Object, e As EventArgs) Handles mnuCashBookSummary.Click
        frmCashBookSummary.MdiParent = Me
        frmCashBookSummary.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmCashBookSummary.Dock = DockStyle.Fill
        End If
        frmCashBookSummary.Activate()
    End Sub

    Private Sub mnuAmountReceivable_Click(sender As Object, e As EventArgs) Handles mnuAmountReceivable.Click
        frmOutstandingRecievable.MdiParent = Me
        frmOutstandingRecievable.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmOutstandingRecievable.Dock = DockStyle.Fill
        End If
        frmOutstandingRecievable.Activate()
    End Sub

    Private Sub mnuAmountPayable_Click(sender As Object, e As EventArgs) Handles mnuAmountPayable.Click
        frmOutstandingPayable.MdiParent = Me
        frmOutstandingPayable.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmOutstandingPayable.Dock = DockStyle.Fill
        End If
        frmOutstandingPayable.Activate()
    End Sub

    Private Sub mnuQuickPaymentRegister_Click(sender As Object, e As EventArgs) Handles mnuQuickPaymentRegister.Click
        ' Payment and receipt registers share frmQuickPaymentRegister. In this code only the
        ' header text written after Activate tells them apart, so choosing one while the other is
        ' open relabels the same form.
        frmQuickPaymentRegister.MdiParent = Me
        frmQuickPaymentRegister.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmQuickPaymentRegister.Dock = DockStyle.Fill
        End If
        frmQuickPaymentRegister.Activate()
        frmQuickPaymentRegister.lblHeader.Text = "QUICK PAYMENT REGISTER"
    End Sub

    Private Sub mnuQuickReceiptRegister_Click(sender As Object, e As EventArgs) Handles mnuQuickReceiptRegister.Click
        frmQuickPaymentRegister.MdiParent = Me
        frmQuickPaymentRegister.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmQuickPaymentRegister.Dock = DockStyle.Fill
        End If
        frmQuickPaymentRegister.Activate()
        frmQuickPaymentRegister.lblHeader.Text = "QUICK RECEIPT REGISTER"
    End Sub

    Private Sub mnuBankEntryRegister_Click(sender As Object, e As EventArgs) Handles mnuBankEntryRegister.Click
        frmBankEntryRegister.MdiParent = Me
        frmBankEntryRegister.Show()
        frmBankEntryRegister.Activate()
    End Sub

    Private Sub mnuJournalBook_Click(sender As Object, e As EventArgs) Handles mnuJournalBook.Click
        frmJournalBook.MdiParent = Me
        frmJournalBook.Show()
        frmJournalBook.Activate()
    End Sub

    Private Sub mnuProfitSharingReport_Click(sender As Object, e As EventArgs) Handles mnuProfitSharingReport.Click
        ' The profit sharing menu item opens frmCommissionReport.
        frmCommissionReport.MdiParent = Me
        frmCommissionReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmCommissionReport.Dock = DockStyle.Fill
        End If

        frmCommissionReport.Activate()
    End Sub

    Private Sub mnuPendingReportsList_Click(sender As Object, e As EventArgs) Handles mnuPendingReportsList.Click
        ' Same steps as the other pending report entry points, so all of them reach one shared
        ' instance.
        frmPendingReport.MdiParent = Me
        frmPendingReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmPendingReport.Dock = DockStyle.Fill
        End If
        frmPendingReport.Activate()
    End Sub

    Private Sub mnuDailyCollectionReport_Click(sender As Object, e As EventArgs) Handles mnuDailyCollectionReport.Click
        frmDailyCollectionRegister.MdiParent = Me
        frmDailyCollectionRegister.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmDailyCollectionRegister.Dock = DockStyle.Fill
        End If
        frmDailyCollectionRegister.Activate()
    End Sub

    Private Sub mnuTestWiseComparison_Click(sender As Object, e As EventArgs) Handles mnuTestWiseComparison.Click
        frmTestWiseComparison.MdiParent = Me
        frmTestWiseComparison.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmTestWiseComparison.Dock = DockStyle.Fill
        End If
        frmTestWiseComparison.Activate()
    End Sub

    Private Sub mnuDoctorWiseComparison_Click(sender As Object, e As EventArgs) Handles mnuDoctorWiseComparison.Click
        frmDoctorWiseComparison.MdiParent = Me
        frmDoctorWiseComparison.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmDoctorWiseComparison.Dock = DockStyle.Fill
        End If
        frmDoctorWiseComparison.Activate()
    End Sub

    Private Sub mnuDateWiseComparison_Click(sender As Object, e As EventArgs) Handles mnuDateWiseComparison.Click
        frmDateWiseComparison.MdiParent = Me
        frmDateWiseComparison.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmDateWiseComparison.Dock = DockStyle.Fill
        End If
        frmDateWiseComparison.Activate()
    End Sub

    Private Sub mnuPatientWiseBalance_Click(sender As Object, e As EventArgs) Handles mnuPatientWiseBalance.Click
        ' The patient-wise balance item opens frmBalanceList.
        frmBalanceList.MdiParent = Me
        frmBalanceList.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmBalanceList.Dock = DockStyle.Fill
        End If
        frmBalanceList.Activate()
    End Sub

    Private Sub mnuTransactionRegister_Click(sender As Object, e As EventArgs) Handles mnuTransactionRegister.Click
        frmTransactionRegister.MdiParent = Me
        frmTransactionRegister.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmTransactionRegister.Dock = DockStyle.Fill
        End If
        frmTransactionRegister.Activate()
    End Sub

    Private Sub mnuBulkTestRateEditor_Click(sender As Object, e As EventArgs) Handles mnuBulkTestRateEditor.Click
        ' The bulk test rate item opens frmBulkTestCostEditor, following the usual show, optional
        ' fill and Activate order.
        frmBulkTestCostEditor.MdiParent = Me
        frmBulkTestCostEditor.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmBulkTestCostEditor.Dock = DockStyle.Fill
        End If
        frmBulkTestCostEditor.Activate()
    End Sub

    Private Sub mnuHospitalReport_Click(sender As Object, e As EventArgs) Handles mnuHospitalReport.Click
        ' Follows the same MdiParent, Show, optional fill, Activate order as the other report
        ' items.
        frmHospitalReport.MdiParent = Me
        frmHospitalReport.Show()
        If Val(GetAlwaysFitScreen) = 1 Then
            frmHospitalReport.Dock = DockStyle.Fill
        End If
        frmHospitalReport.Activate()

    End Sub
End Class
