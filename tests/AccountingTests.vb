Imports FensaTia

' The account masters, quick payment and receipt with its register, bank entry and journal.
Public Class AccountingTests
    Inherits TestBase

    ''' <summary>
    ''' The program's My.Forms: each property hands back the default instance that the program's own
    ''' menus open, so a form the test reads is the one the program filled.
    ''' </summary>
    Private ReadOnly Forms As FensaTia.My.MyProject.MyForms = FensaTia.My.MyProject.Forms

    ' The rows of a query, each as its selected columns joined by "|".
    Private Function Rows(ByVal sSql As String) As List(Of String)
        Dim Result As New List(Of String)
        ' The column names between "Select " (7 characters) and " From" only give the count of
        ' fields to read. For "Select AccountID,DC From Ledger" that is Substring(7, 12), two
        ' names. A "Select *" query yields one name, so only the first field is read, and such
        ' results are only counted.
        Dim Names As String() = sSql.Substring(7, sSql.IndexOf(" From") - 7).Split(","c)
        Dim rs As DAO.Recordset = cnDao.OpenRecordset(sSql)
        While Not rs.EOF
            ' Fields are read by position; appending "" turns a Null field into an empty string,
            ' so a row of 1 and Null reads "1|".
            Result.Add(String.Join("|", Names.Select(Function(n, i) rs.Fields(i).Value & "")))
            rs.MoveNext()
        End While
        rs.Close()
        Return Result
    End Function

    ''' <summary>
    ''' Opens frmQuickPayment through the given menu item, so the same form acts as receipt or
    ''' payment, then fills the party, amount and discount and saves.
    ''' </summary>
    Private Function QuickVoucher(ByVal sMenu As ToolStripMenuItem, ByVal sAccount As String, ByVal sAmount As String, ByVal sDiscount As String) As frmQuickPayment
        Forms.MDIParent1.Show()
        sMenu.PerformClick()
        Dim f As frmQuickPayment = Forms.frmQuickPayment
        f.txtAccountName.Text = sAccount
        f.txtAmount.Text = sAmount
        f.txtDiscountAmt.Text = sDiscount
        ' The reply is set before the click, since the save's message box comes up inside
        ' PerformClick.
        Answer("OK")
        f.cmdSave.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub AccountGroupSavesUnderItsParentAndAnEditCarriesTheNewNameToItsAccounts()
        Dim f As frmAccountsGroup = ShowChild(Forms.frmAccountsGroup)
        f.txtAccountsGroupName.Text = "Lab Suppliers"
        f.cboUnderGroup.Text = "Sundry Creditors"
        Answer("OK")
        f.cmdSave.PerformClick()
        ' The first group added gets ID 100; its parent, Sundry Creditors, gives UnderGroupID 17
        ' and DC C, and PrimaryGroup and Tag are N.
        Assert.Equal({"100|Lab Suppliers|17|Sundry Creditors|N|N|C"}, Rows("Select AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroup,PrimaryGroup,Tag,DC From AccountsGroup Where AccountsGroupID=100"))

        cnDao.Execute("Insert Into Account(AccountID,AccountName,AccountsGroupID,AccountsGroupName) Values (2000,'Reagent House',100,'Lab Suppliers')")
        ' LyEdit names the record to load; LvEditAccountGroup fills the open form with it, and the
        ' button caption shows it is now in update mode.
        LyEdit = 100
        LvEditAccountGroup()
        Assert.Equal("&Update", f.cmdSave.Text)
        Assert.Equal("Sundry Creditors", f.cboUnderGroup.Text)
        f.txtAccountsGroupName.Text = "Reagent Suppliers"
        Answer("OK")
        f.cmdSave.PerformClick()
        Assert.Equal({"100|Reagent Suppliers|17"}, Rows("Select AccountsGroupID,AccountsGroupName,UnderGroupID From AccountsGroup Where AccountsGroupID=100"))
        ' The rename reaches the account inserted above because that account is filed under group
        ' ID 100.
        Assert.Equal({"Reagent Suppliers"}, Rows("Select AccountsGroupName From Account Where AccountID=2000"))
        ' A group that holds an account can't be deleted.
        LyEdit = 100
        LvEditAccountGroup()
        ' OK answers the refusal; Assert.Single then shows the group row is still there.
        Answer("OK")
        f.cmdDelete.PerformClick()
        Assert.Single(Rows("Select * From AccountsGroup Where AccountsGroupID=100"))
    End Sub

    <Fact>
    Public Sub AccountSavesASignedOpeningBalanceAndAnEditRewritesTheSameAccount()
        Dim f As frmAccounts = ShowChild(Forms.frmAccounts)
        f.txtAccountName.Text = "State Bank"
        f.cboAccountsGroupName.Text = "Bank Accounts"
        f.txtOPBal.Text = "2500"
        f.cboDC.Text = "Cr."
        Answer("OK")
        f.cmdSave.PerformClick()
        ' A credit opening balance is kept as 2500 with DC C in OpBal and as -2500 in OpBal1. The
        ' first account added gets ID 1001, and its group's parent, Current Assets with ID 1, is
        ' copied in.
        Assert.Equal({"1001|State Bank|12|Bank Accounts|1|Current Assets|2500|C|-2500|N"}, Rows("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName,OpBal,DC,OpBal1,Tag From Account Where AccountName='State Bank'"))

        LyEdit = 1001
        LvEditAccount()
        Assert.Equal("Cr.", f.cboDC.Text)
        Assert.True(f.cmdDelete.Enabled)
        f.txtMobile2.Text = "9800000000"
        f.cboDC.Text = "Dr."
        Answer("OK")
        f.cmdSave.PerformClick()
        ' Switching to Dr. makes OpBal1 +2500. The single row under group 12 shows the update
        ' rewrote account 1001 rather than adding a second one.
        Assert.Equal({"1001|State Bank|9800000000|2500|D"}, Rows("Select AccountID,AccountName,Mobile,OpBal1,DC From Account Where AccountsGroupID=12"))
    End Sub

    ' As frmPatientEntry's "+" and frmSampleEntry's F3 open it: the saved name goes back to the caller on close.
    <Fact>
    Public Sub AnAccountMadeFromPatientOrSampleEntryIsHandedBackToIt()
        DatabseUpdate()
        ShowChild(Forms.frmPatientEntry)
        ShowChild(Forms.frmSampleEntry)
        ' Each case gives the caller in txtEntryFocus, then the new account's name and its group.
        ' Both callers are opened first so they are there to receive the name.
        For Each sCase As String() In {New String() {"PatientEntry_Card", "Card Bank", "Bank Accounts"}, New String() {"SampleEntry", "Ward Seven", "Patients"}, New String() {"SampleEntry_Party", "Metro Labs", "Sundry Creditors"}}
            Dim f As frmAccounts = ShowChild(Forms.frmAccounts)
            f.cboAccountsGroupName.Text = sCase(2)
            f.txtEntryFocus.Text = sCase(0)
            f.txtAccountName.Text = sCase(1)
            Answer("OK")
            f.cmdSave.PerformClick()
            f.Close()
        Next
        Assert.Equal("Card Bank", Forms.frmPatientEntry.cboBankName.Text)
        Assert.Equal("Ward Seven", Forms.frmSampleEntry.txtAccountName.Text)
        Assert.Equal("Metro Labs", Forms.frmSampleEntry.cboPartyName.Text)
    End Sub

    <Fact>
    Public Sub QuickReceiptWritesItsVoucherAndBalancedLedgerAndReopensForUpdate()
        Dim f As frmQuickPayment = QuickVoucher(Forms.MDIParent1.mnuQuickReceipt, "Sales", "1000", "50")
        Assert.Contains("Quick Receipt Saved", Shown.Single())
        ' One header row and one Voucher row: 1000 received, 50 discount and 950 net in ON8, ON9
        ' and ON10, with cash (account 1) in ON5 and OT5.
        Assert.Equal({"1|Quick Receipt|1"}, Rows("Select VoucherID,TransactionType,VchNo From BillMaster"))
        Assert.Equal({"1|Quick Receipt|4|Sales|1|Cash|1000|50|950"}, Rows("Select VoucherID,TransactionType,AccountID,AccountName,ON5,OT5,ON8,ON9,ON10 From Voucher"))
        ' Cash is debited with the payment, the discount goes to account 1000, the party is credited with both.
        Assert.Equal({"1|D|950|950", "4|C|1000|-1000", "1000|D|50|50"}, Rows("Select AccountID,DC,Amount,Amount1 From Ledger Order By AccountID"))
        ' The form's list shows the one saved voucher; its ID in the first column is what reopens
        ' it.
        Assert.Equal(1, f.Lv1.Items.Count)

        LyEdit = f.Lv1.Items(0).SubItems(0).Text
        EditModifyVoucher()
        Assert.Equal("QUICK RECEIPT", f.lblHeader.Text)
        Assert.Equal("Sales", f.txtAccountName.Text)
        ' The reopened form shows the net 950, not the 1000 typed.
        Assert.Equal("950", f.txtPaymentAmount.Text)
        Assert.Equal("&Update", f.cmdSave.Text)
        f.txtDiscountAmt.Text = "0"
        Answer("OK")
        f.cmdSave.PerformClick()
        ' Still VoucherID 1, so the update rewrote the voucher; with no discount the net equals
        ' the amount, 1000.
        Assert.Equal({"1|1000|0|1000"}, Rows("Select VoucherID,ON8,ON9,ON10 From Voucher"))
        ' With discount 0 the account-1000 line is gone, leaving a cash debit and a party credit
        ' of 1000 each.
        Assert.Equal({"1|D|1000", "4|C|1000"}, Rows("Select AccountID,DC,Amount From Ledger Where VoucherID=1 Order By AccountID"))
    End Sub

    <Fact>
    Public Sub TheRegisterListsReceiptsOrPaymentsAsItsHeaderSays()
        QuickVoucher(Forms.MDIParent1.mnuQuickReceipt, "Sales", "700", "")
        Dim f As frmQuickPayment = QuickVoucher(Forms.MDIParent1.mnuQuickPayment, "Purchase", "300", "")
        ' Cash (account 1) is left out: the receipt credits Sales (4) with 700, and the payment
        ' debits Purchase (5) with 300.
        Assert.Equal({"4|C|700", "5|D|300"}, Rows("Select AccountID,DC,Amount From Ledger Where AccountID<>1 Order By AccountID"))
        Forms.MDIParent1.mnuQuickReceiptRegister.PerformClick()
        Dim r As frmQuickPaymentRegister = Forms.frmQuickPaymentRegister
        ' Column 3 holds the account and column 7 the amount to two decimals; the receipt register
        ' lists only the receipt.
        Assert.Equal({"Sales|700.00"}, r.Lv1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text & "|" & i.SubItems(7).Text))
        Forms.MDIParent1.mnuQuickPaymentRegister.PerformClick()
        ' The second menu click reuses the same register form and refills it, so now only the
        ' payment is listed.
        Assert.Equal({"Purchase|300.00"}, r.Lv1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text & "|" & i.SubItems(7).Text))
    End Sub

    <Fact>
    Public Sub BankDepositIsStoredByItsCodeDebitsTheBankAndReopensFromTheRegister()
        ' The bank account is put in directly. The form is given only the cash side, yet the saved
        ' voucher names 1001 in ON3 and OT3.
        cnDao.Execute("Insert Into Account(AccountID,AccountName,AccountsGroupID,AccountsGroupName) Values (1001,'State Bank',12,'Bank Accounts')")
        Dim f As frmBankEntry = ShowChild(Forms.frmBankEntry)
        f.cboEntryType.Text = "Deposit Cash Into Bank"
        f.txtAccountName.Text = "Cash"
        f.txtAmount.Text = "5000"
        Answer("OK")
        f.cmdSave.PerformClick()
        ' The entry type "Deposit Cash Into Bank" is stored as the code "Deposit"; AccountID 1 is
        ' cash.
        Assert.Equal({"1|Deposit|1|1001|State Bank|1|5000"}, Rows("Select VoucherID,TransactionType,VchNo,ON3,OT3,AccountID,TotalAmount From Voucher"))
        ' Cash is credited (Amount1 -5000) and the bank debited (+5000), so the signed amounts sum
        ' to zero.
        Assert.Equal({"1|C|5000|-5000", "1001|D|5000|5000"}, Rows("Select AccountID,DC,Amount,Amount1 From Ledger Order By AccountID"))

        Dim r As frmBankEntryRegister = ShowChild(Forms.frmBankEntryRegister)
        Assert.Equal(1, r.Lv1.Items.Count)
        LyEdit = r.Lv1.Items(0).SubItems(0).Text
        EditModifyVoucher()
        ' Reopening maps the stored code back to the combo's wording.
        Assert.Equal("Deposit Cash Into Bank", f.cboEntryType.Text)
        Assert.Equal("Deposit", f.txtTranType.Text)
        Assert.Equal("1", f.txtVchNo.Text)
        Assert.Equal("&Update", f.cmdSave.Text)
    End Sub

    <Fact>
    Public Sub JournalSavesOnlyBalancedLinesAndReopensWithPrint()
        Dim f As frmJournal = ShowChild(Forms.frmJournal)
        ' Lines go in one by one, with a save tried after each. After the first there is only 120
        ' Dr, and after the second 120 Dr against 100 Cr. Only the third, 120 against 100+20,
        ' balances.
        For Each sLine As String() In {New String() {"Dr", "Round Off", "120"}, New String() {"Cr", "Cash", "100"}, New String() {"Cr", "Discount", "20"}}
            f.cboDC.Text = sLine(0)
            f.cboAccountName.Text = sLine(1)
            f.txtAmount.Text = sLine(2)
            f.cmdAdd.PerformClick()
            ' Debit and credit must agree before the journal is saved.
            Answer("OK")
            f.cmdSave.PerformClick()
        Next
        ' One message per save attempt: two refusals, then the save notice.
        Assert.Equal(3, Shown.Count)
        ' Only one voucher despite three save clicks, since the unbalanced attempts wrote no
        ' Voucher row.
        Assert.Equal({"1|Journal|1"}, Rows("Select VoucherID,TransactionType,VchNo From Voucher"))
        ' Account IDs are Cash 1, Round Off 32 and Discount 1000; credits are negative in Amount1.
        Assert.Equal({"1|C|100|-100|Journal", "32|D|120|120|Journal", "1000|C|20|-20|Journal"}, Rows("Select AccountID,DC,Amount,Amount1,TranType From Ledger Order By AccountID"))

        Dim r As frmJournalBook = ShowChild(Forms.frmJournalBook)
        ' The journal book lists one row per ledger line, each starting with the voucher ID.
        Assert.Equal(3, r.Lv1.Items.Count)
        LyEdit = r.Lv1.Items(0).SubItems(0).Text
        EditModifyVoucher()
        Assert.Equal(3, f.Lv1.Items.Count)
        ' Reopening reloads all three lines and the debit total, 120.00, and enables Print.
        Assert.Equal("120.00", f.txtTotalDr.Text)
        Assert.True(f.cmdPrint.Enabled)
        Assert.Equal("&Update", f.cmdSave.Text)
    End Sub

    <Fact>
    Public Sub DeletingACommissionJournalUnpostsItsBills()
        ' Voucher 1 is a Patient Entry with Copper 2; voucher 2 is a Commission journal with one
        ' ledger line.
        cnDao.Execute("Insert Into Voucher(VoucherID,TransactionType,Copper) Values (1,'Patient Entry',2)")
        cnDao.Execute("Insert Into Voucher(VoucherID,EntryDate,TransactionType,VchNo,OT1) Values (2,#01-Dec-26#,'Journal',1,'Commission')")
        cnDao.Execute("Insert Into Ledger(VoucherID,AccountID,AccountName,DC,Amount) Values (2,14,'Commission on Sales','D',50)")
        Dim f As frmJournal = ShowChild(Forms.frmJournal)
        LyEdit = 2
        EditModifyVoucher()
        Assert.Equal("Commission", f.txtOT1.Text)
        ' Yes confirms the delete, and OK answers the notice that follows.
        Answer("Yes", "OK")
        f.cmdDelete.PerformClick()
        ' Deleting the journal sets Copper on voucher 1 back to 0 and removes the journal's ledger
        ' line.
        Assert.Equal({"1|0"}, Rows("Select VoucherID,Copper From Voucher"))
        Assert.Empty(Rows("Select * From Ledger"))
    End Sub
End Class
