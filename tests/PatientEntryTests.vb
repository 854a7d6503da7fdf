Imports FensaTia

' Patient Entry (frmPatientEntry): groups and tests, a package, the amounts, save, reopen, print.
Public Class PatientEntryTests
    Inherits TestBase
    ''' <summary>
    ''' One entry form is shared by every step of a test; the constructor opens it and fills in the
    ''' patient, doctor and payer fields.
    ''' </summary>
    Private ReadOnly PE As frmPatientEntry

    ''' <summary>
    ''' Seeds accounts 40, 41 and 60 in groups 12, 16 and 50. It also adds two test groups priced
    ''' 300 and 500 with their tests, and a package priced 700 made of groups 1 and 2.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
        AddAccount(40, "State Bank", 12)
        AddAccount(41, "Walk In", 16)
        AddAccount(60, "Dr Rao", 50)
        AddGroup(1, "Haemogram", 300, {101, "Haemoglobin", 102, "Platelets"})
        AddGroup(2, "Lipid Profile", 500, {201, "Cholesterol"})
        AddPackage(3, "Health Package", 700, {1, 2})
        PE = ShowChild(FensaTia.My.MyProject.Forms.frmPatientEntry)
        PE.txtPatientName.Text = "Asha Patil"
        PE.txtMobileNo.Text = "9800000001"
        PE.txtAge.Text = "34"
        PE.cboDoctorName.Text = "Dr Rao"
        PE.cboAccountName.Text = "Walk In"
    End Sub

    Private Sub Raise(ByVal sHandler As String, ByVal e As EventArgs)
        ' TestData.Raise runs the named private handler on the shared entry form.
        TestData.Raise(PE, sHandler, e)
    End Sub

    ' Types the start of a group's name, takes the first group listed, and ticks all its tests.
    Private Sub ChooseGroup(ByVal sTyped As String)
        ' KeyUp with any letter refreshes the matching groups, and Enter takes the first one into
        ' Grid1.
        PE.txtSubGroupName.Text = sTyped
        Raise("txtSubGroupName_KeyUp", New KeyEventArgs(Keys.A))
        Raise("txtSubGroupName_KeyDown", New KeyEventArgs(Keys.Enter))
        For r As Integer = 0 To PE.Grid1.Rows.Count - 1
            ' Setting a cell's Value from code does not raise CellContentClick, so the handler is
            ' called for each row after it is ticked.
            PE.Grid1.Rows(r).Cells(0).Value = True
            Raise("Grid1_CellContentClick", New DataGridViewCellEventArgs(0, r))
        Next
    End Sub

    <Fact>
    Public Sub SavingAnEntryWritesItsRowsAndSavingItAgainReplacesThem()
        ' The bank, doctor and package lists are loaded so that the names typed below can be
        ' matched.
        PE.LoadAllBanks()
        PE.LoadAllDoctor()
        PE.LoadAllPackages()
        PE.cboGender.Text = "Female"
        ChooseGroup("haem")
        Assert.Equal("1 - 10", PE.GridTest.Rows(0).Cells(3).Value)
        ChooseGroup("Lip")
        ' The package is chosen through the panel opened by lblSelectPackage and accepted with
        ' cmdOK2.
        Raise("lblSelectPackage_Click", EventArgs.Empty)
        PE.cboPackageName.Text = "Health Package"
        PE.cmdOK2.PerformClick()
        PE.txtExtra.Text = "100"
        PE.txtDiscountPercentage.Text = "10"
        Raise("txtDiscountPercentage_KeyUp", New KeyEventArgs(Keys.D0))
        PE.txtCashAmt.Text = "500"
        PE.txtCardAmt.Text = "400"
        ' Basic 1500 is 300 + 500 for the groups plus 700 for the package. Adding the extra 100
        ' gives 1600, the 10% discount is 160 and the net is 1440. Cash 500 and card 400 make 900
        ' received, which leaves 540.
        PE.CalculateAllAmt()
        PE.cboBankName.Text = "State Bank"
        Assert.Equal("1500.00", PE.txtBasicAmt.Text)
        Assert.Equal("1440.00", PE.txtNetAmount.Text)
        Assert.Equal("540.00", PE.txtBalanceAmt.Text)
        Answer("OK", "No")
        PE.cmdSave.PerformClick()

        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Voucher")
        Assert.Equal(1, rs.RecordCount)
        Dim nVoucher As Integer = rs!VoucherID.Value
        ' In the voucher, TotalWeight holds the basic amount, Polish the extra, NetWeight the
        ' discount, TotalAmount the net, NetAmount the balance, Tounch the receipt and ON10 the
        ' bank account 40.
        Assert.Equal({1500.0, 100.0, 160.0, 1440.0, 540.0, 900.0, 40.0}, {rs!TotalWeight.Value, rs!Polish.Value, rs!NetWeight.Value, rs!TotalAmount.Value, rs!NetAmount.Value, rs!Tounch.Value, rs!ON10.Value})
        Assert.Equal(60.0, rs!DoctorID.Value)
        Assert.Equal(1, Count("Select * From BillMaster Where TransactionType='Patient Entry'"))
        Assert.Equal(5, Count("Select * From Transaction1 Where VoucherID=" & nVoucher))
        Assert.Equal(3, Count("Select * From [Transaction] Where VoucherID=" & nVoucher))
        Assert.Equal(1, Count("Select * From Patient Where PatientName='Asha Patil' And Mobile='9800000001'"))
        rs = cnDao.OpenRecordset("Select Sum(Amount1) As a, Count(VoucherID) As n From Ledger Where VoucherID=" & nVoucher)
        ' The voucher's five ledger rows balance to zero.
        Assert.Equal({0.0, 5.0}, {rs!a.Value, rs!n.Value})

        LyEdit = nVoucher
        ' Reopening the voucher reloads its fields before the age is changed.
        LvEditPatientEntry()
        Assert.Equal("Asha Patil", PE.txtPatientName.Text)
        Assert.Equal("1440.00", Format(Val(PE.txtNetAmount.Text), "0.00"))
        PE.txtAge.Text = "35"
        Answer("OK", "No")
        ' Saving again must replace rows, not add them, so every count stays where the first save
        ' left it.
        PE.cmdSave.PerformClick()
        Assert.Equal(1, Count("Select * From Voucher Where Age='35'"))
        Assert.Equal(1, Count("Select * From BillMaster"))
        Assert.Equal(5, Count("Select * From Transaction1"))
        Assert.Equal(3, Count("Select * From [Transaction]"))
        Assert.Equal(5, Count("Select * From Ledger"))
        Assert.Equal(1, Count("Select * From Patient"))

        ' A re-save that can't be written leaves the voucher as it was.
        LimitText("Voucher", "PatientName")
        LvEditPatientEntry()
        PE.txtPatientName.Text = New String("A"c, 256)
        ' Here the failed save throws instead of showing a message, and every table keeps its
        ' earlier rows.
        Assert.ThrowsAny(Of Exception)(Sub() PE.cmdSave.PerformClick())
        Assert.Equal(1, Count("Select * From Voucher Where Age='35'"))
        Assert.Equal(5, Count("Select * From Transaction1"))
        Assert.Equal(5, Count("Select * From Ledger"))
        Assert.Equal(1, Count("Select * From Patient"))
    End Sub

    <Fact>
    Public Sub SavingFillsTheReceiptWithTheAmountInWords()
        ChooseGroup("Haem")
        ' Haemogram alone costs 300, so cash of 100 leaves 200.
        PE.txtCashAmt.Text = "100"
        PE.CalculateAllAmt()
        Answer("OK", "No")
        PE.cmdSave.PerformClick()
        Dim rs As DAO.Recordset = cnDAOPrinting.OpenRecordset("Select * From Path")
        ' The receipt layout path, the patient's mobile number and the Printing2 table name are
        ' written to Path.
        Assert.Equal({"\Receipt.rpt", "9800000001", "Printing2"}, {rs!OT7.Value, rs!OT11.Value, rs!OT13.Value})
        rs = cnDAOPrinting.OpenRecordset("Select * From Printing2")
        Assert.Equal(1, rs.RecordCount)
        ' The amount in words is for the net 300, not for the 100 paid.
        Assert.Equal("Three Hundred Rupees Only", rs!M7.Value)
        ' Test names are joined with a trailing comma, Platelets before Haemoglobin.
        Assert.Equal("Platelets,Haemoglobin,", rs!M1.Value)
        Assert.Equal({"Haemogram", "300", "Asha Patil"}, {rs!T15.Value, rs!T16.Value, rs!T2.Value})
        ' N7, N8 and N9 carry the net 300, the paid 100 and the balance 200.
        Assert.Equal({300.0, 100.0, 200.0}, {rs!N7.Value, rs!N8.Value, rs!N9.Value})
        Assert.Contains(Shown, Function(m) m.Contains("Patient Entry Saved"))
    End Sub

    <Fact>
    Public Sub AmountsFollowTheGroupsTheDiscountAndThePayment()
        ChooseGroup("Haem")
        ChooseGroup("Lip")
        Assert.Equal("800.00", PE.txtBasicAmt.Text)
        ' Column 4 of the first group row removes Haemogram: basic drops from 800 to 500 and only
        ' Cholesterol remains in GridTest.
        Raise("Grid_CellContentClick", New DataGridViewCellEventArgs(4, 0))
        Assert.Equal("500.00", PE.txtBasicAmt.Text)
        Assert.Equal(1, PE.GridTest.Rows.Count)
        PE.txtExtra.Text = "100"
        Raise("txtExtra_KeyUp", New KeyEventArgs(Keys.D0))
        PE.txtDiscountPercentage.Text = "10"
        Raise("txtDiscountPercentage_KeyUp", New KeyEventArgs(Keys.D0))
        ' 500 plus the extra 100 is 600; 10% of that is 60, leaving 540.
        Assert.Equal({"60.00", "540.00"}, {PE.txtDiscountAmt.Text, PE.txtNetAmount.Text})
        PE.txtDiscountAmt.Text = "40"
        Raise("txtDiscountAmt_KeyUp", New KeyEventArgs(Keys.D0))
        ' Typing a discount amount takes the place of the percentage: 600 − 40 = 560.
        Assert.Equal("560.00", PE.txtNetAmount.Text)
        PE.txtCashAmt.Text = "200"
        Raise("txtCashAmt_KeyUp", New KeyEventArgs(Keys.D0))
        PE.txtCardAmt.Text = "100"
        Raise("txtCardAmt_KeyUp", New KeyEventArgs(Keys.D0))
        ' Cash 200 plus card 100 gives 300 received, and 560 − 300 leaves a balance of 260; the
        ' cash box keeps its text as typed.
        Assert.Equal({"300.00", "200", "260.00"}, {PE.txtReceiptAmt.Text, PE.txtCashAmt.Text, PE.txtBalanceAmt.Text})
    End Sub

    <Fact>
    Public Sub TheAccountChosenInTheMoreInformationPanelTakesTheBalanceAfterExtra()
        ' Ram Clinic is another account in group 16, and LoadAllAccounts makes it selectable.
        AddAccount(42, "Ram Clinic", 16)
        PE.LoadAllAccounts()
        ChooseGroup("Haem")
        PE.txtDiscountPercentage.Text = "10"
        Raise("txtDiscountPercentage_KeyUp", New KeyEventArgs(Keys.D0))
        PE.txtCashAmt.Text = "100"
        PE.CalculateAllAmt()
        PE.txtExtra.Text = "100"
        ' The extra is added after the payment: 300 − 30 discount + 100 extra − 100 cash gives the
        ' 270 debited to the chosen account.
        Raise("txtExtra_KeyUp", New KeyEventArgs(Keys.D0))
        ' Enter on the doctor name opens the more-information panel that holds cboAccountName.
        Raise("cboDoctorName_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(PE.fraNarration.Visible)
        PE.cboAccountName.Text = "Ram Clinic"
        Answer("OK", "No")
        PE.cmdSave.PerformClick()
        Assert.Equal(1, Count("Select * From Ledger Where AccountName='Ram Clinic' And DC='D' And Amount=270"))
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select Sum(Amount1) As a From Ledger")
        ' Even with the account changed, the ledger rows still sum to zero.
        Assert.Equal(0.0, rs!a.Value)
    End Sub

    <Fact>
    Public Sub SaveIsRefusedWithoutTestsBankOrDoctor()
        Answer("OK")
        ' First refusal: no test has been chosen.
        PE.cmdSave.PerformClick()
        ChooseGroup("Haem")
        PE.txtCardAmt.Text = "100"
        ' With the bank list emptied, the card amount has no account to post to.
        PE.cboBankName.Items.Clear()
        Answer("OK")
        PE.cmdSave.PerformClick()
        PE.txtCardAmt.Text = ""
        ' The card amount is cleared so that only the missing doctor is reported.
        PE.cboDoctorName.Items.Clear()
        Answer("OK")
        PE.cmdSave.PerformClick()
        Assert.Equal(3, Shown.Count)
        Assert.Contains("Please Select any one Test", Shown(0))
        Assert.Contains("No Account has been Selected against Card Payment", Shown(1))
        Assert.Contains("Please Select Doctor Name", Shown(2))
        ' None of the three attempts wrote a bill.
        Assert.Equal(0, Count("Select * From BillMaster"))
    End Sub

    <Fact>
    Public Sub TypingANameListsEarlierPatientsAndEnterFillsThem()
        ChooseGroup("Haem")
        Answer("OK", "No")
        PE.cmdSave.PerformClick()
        PE.txtPatientName.Text = "ash"
        ' KeyUp after typing 'ash' shows the earlier-patients list; the one save above gives a
        ' single match.
        Raise("txtPatientName_KeyUp", New KeyEventArgs(Keys.H))
        Assert.True(PE.fraLv.Visible)
        Assert.Equal(1, PE.LvPatient.Items.Count)
        ' Down moves into the list, and Return copies the patient's name, mobile and age into the
        ' form and hides the list.
        Raise("txtPatientName_KeyDown", New KeyEventArgs(Keys.Down))
        Raise("LvPatient_KeyDown", New KeyEventArgs(Keys.Return))
        Assert.Equal({"Asha Patil", "9800000001", "34"}, {PE.txtPatientName.Text, PE.txtMobileNo.Text, PE.txtAge.Text})
        Assert.False(PE.fraLv.Visible)
    End Sub

    <Fact>
    Public Sub DeleteTakesThePasswordAndTheNextEntryIsANewVoucher()
        ChooseGroup("Haem")
        Answer("OK", "No")
        PE.cmdSave.PerformClick()
        LyEdit = cnDao.OpenRecordset("Select VoucherID From Voucher")!VoucherID.Value
        LvEditPatientEntry()
        ' '2' is refused as the delete password, so the voucher stays.
        Answer("2")
        PE.cmdDelete.PerformClick()
        Assert.Equal(1, Count("Select * From Voucher"))
        ' '1' is accepted, Yes confirms and OK closes; the voucher and its ledger rows are
        ' removed.
        Answer("1", "Yes", "OK")
        PE.cmdDelete.PerformClick()
        Assert.Equal(0, Count("Select * From Voucher"))
        Assert.Equal(0, Count("Select * From Ledger"))
        PE.txtPatientName.Text = "Ravi Kumar"
        ChooseGroup("Lip")
        Answer("OK", "No")
        ' The next save must create a new voucher, not one stored with VoucherID 0.
        PE.cmdSave.PerformClick()
        Assert.Equal(0, Count("Select * From Voucher Where VoucherID=0"))
        Assert.Equal(1, Count("Select * From Voucher Where PatientName='Ravi Kumar'"))
    End Sub
End Class
