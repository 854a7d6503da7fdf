Imports System.Reflection
Imports FensaTia

' Sample Entry: a collection centre's voucher of samples sent to test companies, its
' charges, its register and the bill sundry master. The accounts it needs are added directly.
Public Class SampleEntryTests
    Inherits TestBase

    ''' <summary>
    ''' One customer (101), two test companies (201, 202) and an account for charges (301) are
    ''' added. The rates give CBC from 201 a cost of 150 and a sale price of 250.25, and Lipid
    ''' Profile from 202 a cost of 300 and a sale price of 400.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
        AddAccount(101, "Ram Clinic", 99)
        AddAccount(201, "Alpha Labs", 17)
        AddAccount(202, "Beta Labs", 17)
        AddAccount(301, "Collection Charges", 25)
        ' Tests are added through a recordset, which leaves the other columns of Test at their
        ' defaults.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Test")
        For Each t In {New With {.ID = 1, .Name = "CBC"}, New With {.ID = 2, .Name = "Lipid Profile"}}
            rs.AddNew() : rs!TestID = t.ID : rs!TestName = t.Name : rs.Update()
        Next
        rs.Close()
        AddRate(201, 1, 150, 250.25)
        AddRate(202, 2, 300, 400)
    End Sub

    ''' <summary>
    ''' Copies the group's name and parent into the account. GroupID must match an AccountsGroup
    ''' row, since that row's fields are read without an EOF check.
    ''' </summary>
    Private Sub AddAccount(ByVal ID As Integer, ByVal Name As String, ByVal GroupID As Integer)
        Dim rsGroup As DAO.Recordset = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=" & GroupID)
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Account")
        rs.AddNew()
        rs!AccountID = ID : rs!AccountName = Name : rs!PrintName = Name : rs!OpBal1 = 0
        rs!AccountsGroupID = GroupID : rs!AccountsGroupName = rsGroup!AccountsGroupName.Value
        rs!UnderGroupID = rsGroup!UnderGroupID.Value : rs!UnderGroupName = rsGroup!UnderGroup.Value
        rs.Update()
        rs.Close()
    End Sub

    ''' <summary>
    ''' Every rate is for customer 101. PartyID names the test company, PurchasePrice is what the
    ''' company is credited and SplRate is what the line is sold at.
    ''' </summary>
    Private Sub AddRate(ByVal PartyID As Integer, ByVal TestID As Integer, ByVal Purchase As Double, ByVal Sale As Double)
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From PartyRates")
        rs.AddNew()
        rs!AccountID = 101 : rs!PartyID = PartyID : rs!TestID = TestID : rs!PurchasePrice = Purchase : rs!SplRate = Sale
        rs.Update()
        rs.Close()
    End Sub

    ''' <summary>
    ''' All charges post to account 301. A Symbol of "%" makes AddCharge enter a percentage and any
    ''' other symbol an amount, while a Type of "+" or "-" adds or subtracts the charge.
    ''' </summary>
    Private Sub AddBillSundry(ByVal ID As Integer, ByVal Name As String, ByVal Type As String, ByVal Symbol As String, ByVal Per As Double)
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From BillSundry")
        rs.AddNew()
        rs!BillSundryID = ID : rs!BillSundryName = Name : rs!BillSundryType = Type : rs!Symbol = Symbol
        rs!Percentage = Per : rs!AccountID = 301 : rs!AccountName = "Collection Charges"
        rs.Update()
        rs.Close()
    End Sub

    ' A key pressed in a control, as the user presses it: its KeyDown handlers run.
    Private Sub Press(ByVal c As Control, ByVal k As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    Private Sub Raise(ByVal c As Control, ByVal sOn As String, ByVal e As EventArgs)
        ' Uses the control's own runtime type to find the protected method, then DoEvents, so
        ' window messages queued by the handlers are processed before the next step.
        c.GetType().GetMethod(sOn, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only the listed columns are copied, and any the query lacks is skipped by the empty Catch,
    ''' so each dictionary holds just the fields present. Case-insensitive keys let r!PartyID find
    ''' them.
    ''' </summary>
    Private Function Rows(ByVal sql As String) As List(Of Dictionary(Of String, Object))
        Dim Result As New List(Of Dictionary(Of String, Object))
        Dim rs As DAO.Recordset = cnDao.OpenRecordset(sql)
        While Not rs.EOF
            Dim r As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each n In {"AccountID", "DC", "Amount", "Amount1", "PartyID", "PurchasePrice", "Cost", "Profit", "TransactionID"}
                Try
                    r(n) = rs.Fields(n).Value
                Catch
                End Try
            Next
            Result.Add(r)
            rs.MoveNext()
        End While
        rs.Close()
        Return Result
    End Function

    ' Customer, then one line per (party, test), as typed: the rates come from PartyRates.
    Private Function EnterLines(ByVal ParamArray Lines As String()) As frmSampleEntry
        Dim f As frmSampleEntry = ShowChild(FensaTia.My.MyProject.Forms.frmSampleEntry)
        f.dtpDate.Value = #12/10/2026#
        f.txtAccountName.Text = "Ram"
        ' "Ram" is only the start of the name; Enter resolves it to account 101, the customer the
        ' rates belong to.
        Press(f.txtAccountName, Keys.Enter)
        ' Lines come in pairs of company then test, so an odd count reads past the array's end.
        For i As Integer = 0 To Lines.Length - 1 Step 2
            f.cboPartyName.Text = Lines(i)
            Press(f.cboPartyName, Keys.Enter)
            f.txtPatientName.Text = "Sita"
            ' The doctor box is found by name among all nested controls.
            f.Controls.Find("cboDoctorName", True)(0).Text = "Dr Rao"
            f.txtTestName.Text = Lines(i + 1)
            Press(f.txtTestName, Keys.Enter)
            ' Each Add appends one line priced from PartyRates for that company and test.
            f.cmdAdd.PerformClick()
        Next
        Return f
    End Function

    Private Sub AddCharge(ByVal f As frmSampleEntry, ByVal Name As String, ByVal Value As String)
        f.cboBillSundryName.Text = Name
        Press(f.cboBillSundryName, Keys.Enter)
        ' For a percentage charge, Enter in the percentage box computes the amount; an amount
        ' charge takes the value as typed. Enter in the amount box then adds the charge to the
        ' list.
        If f.txtSymbol.Text = "%" Then
            f.txtPercentage.Text = Value
            Press(f.txtPercentage, Keys.Enter)
        Else
            f.txtAmount.Text = Value
        End If
        Press(f.txtAmount, Keys.Enter)
    End Sub

    <Fact>
    Public Sub SavingASampleVoucherWritesItsLinesVoucherLedgerChargesAndRoundOff()
        AddBillSundry(1, "Collection", "+", "0", 0)
        ' The sale lines come to 250.25 + 400 = 650.25, and adding the 50 charge makes 700.25,
        ' shown rounded to 700.00.
        Dim f As frmSampleEntry = EnterLines("Alpha Labs", "CBC", "Beta Labs", "Lipid")
        AddCharge(f, "Collection", "50")
        Assert.Equal("700.00", f.txtTotalAmount.Text)
        Answer("OK", "No")
        f.cmdSave.PerformClick()
        ' Shown(0) is the first message of this test, which is the one the save shows.
        Assert.Contains("Sale Transaction Saved", Shown(0))

        Dim Lines = Rows("Select * From [Transaction] Where TransactionType='Sample Entry' Order By TransactionID")
        ' The lines keep their company, purchase price and sale price from the rates, in entry
        ' order.
        Assert.Equal({201.0, 202.0}, Lines.Select(Function(r) CDbl(r!PartyID)))
        Assert.Equal({150.0, 300.0}, Lines.Select(Function(r) CDbl(r!PurchasePrice)))
        Assert.Equal({250.25, 400.0}, Lines.Select(Function(r) CDbl(r!Cost)))
        Dim rsV As DAO.Recordset = cnDao.OpenRecordset("Select * From Voucher Where TransactionType='Sample Entry'")
        Assert.Equal(101.0, CDbl(rsV!AccountID.Value))
        ' Two lines, purchase 150 + 300 = 450, sale 650.25, charges 50, and a margin of 650.25 −
        ' 450 = 200.25.
        Assert.Equal({700.0, 2, 450, 650.25, 50, 200.25}, {rsV!TotalAmount.Value, rsV!ON1.Value, rsV!ON2.Value, rsV!ON3.Value, rsV!ON4.Value, rsV!ON5.Value}.Select(Function(v) CDbl(v)))

        Dim Ledger = Rows("Select * From Ledger Order By AccountID")
        ' Debits of 700 + 450 + 0.25 = 1150.25 equal credits of 650.25 + 150 + 300 + 50, so
        ' Amount1 sums to zero.
        Assert.Equal(0, Math.Round(Ledger.Sum(Function(r) CDbl(r!Amount1)), 2))
        Dim Posted = Ledger.ToDictionary(Function(r) CInt(r!AccountID), Function(r) r!DC & " " & CDbl(r!Amount))
        Assert.Equal("D 700", Posted(101))
        Assert.Equal("C 650.25", Posted(4))
        Assert.Equal("D 450", Posted(5))
        Assert.Equal("C 150", Posted(201))
        Assert.Equal("C 300", Posted(202))
        ' The 0.25 dropped to bring 700.25 down to 700 is debited to account 32.
        Assert.Equal("D 0.25", Posted(32))
        Assert.Equal("C 50", Posted(301))
        Dim Charges = Rows("Select * From BillSundryTransaction")
        Assert.Equal(50.0, CDbl(Charges.Single()!Amount))
    End Sub

    <Fact>
    Public Sub ChargesInPercentAndInAmountAddOrSubtractAndArePostedToTheirAccount()
        ' A 5% charge that adds and a fixed-amount charge that subtracts.
        AddBillSundry(1, "Lab Tax", "+", "%", 5)
        AddBillSundry(2, "Discount", "-", "0", 0)
        Dim f As frmSampleEntry = EnterLines("Alpha Labs", "CBC", "Beta Labs", "Lipid")
        ' F2 from the test name goes to the charges, which are on the screen.
        Press(f.txtTestName, Keys.F2)
        Assert.True(f.cboBillSundryName.Visible And f.cboBillSundryName.Focused)
        AddCharge(f, "Lab Tax", "5")
        AddCharge(f, "Discount", "20")
        ' A charge taken back for editing (double-click) and added again keeps its sign.
        f.Lv2.Items(0).Selected = True
        ' Double-clicking takes Lab Tax, the first charge, back into the entry boxes; Enter
        ' re-adds it after Discount, so it becomes the second row.
        Raise(f.Lv2, "OnDoubleClick", EventArgs.Empty)
        Press(f.txtAmount, Keys.Enter)
        ' Base 650.25, 5, %, additive, and 5% of 650.25 = 32.5125, shown as 32.51.
        Assert.Equal({"Lab Tax", "650.25", "5", "%", "+", "32.51"}, f.Lv2.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Take(6).Select(Function(i) i.Text))
        ' The 32.51 added less the 20 subtracted gives 12.51; 650.25 + 12.51 = 662.76, rounded up
        ' to 663.00 with 0.24 of round-off.
        Assert.Equal("12.51", f.txtCharges.Text)
        Assert.Equal("663.00", f.txtTotalAmount.Text)
        Assert.Equal("0.24", f.txtRoundOff.Text)
        Answer("OK", "No")
        f.cmdSave.PerformClick()

        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select DC, Amount From Ledger Where AccountID=301 Order By DC")
        ' Ordered by DC, the added tax is credited first and the subtracted discount is debited
        ' after it.
        Assert.Equal("C 32.51", rs!DC.Value & " " & rs!Amount.Value)
        rs.MoveNext()
        Assert.Equal("D 20", rs!DC.Value & " " & rs!Amount.Value)
        rs = cnDao.OpenRecordset("Select DC, Amount From Ledger Where AccountID=32")
        ' The upward round-off of 0.24 is credited to account 32, the opposite side to the 0.25
        ' dropped in the previous test.
        Assert.Equal("C 0.24", rs!DC.Value & " " & rs!Amount.Value)
        Assert.Equal(0, Math.Round(Rows("Select * From Ledger").Sum(Function(r) CDbl(r!Amount1)), 2))
    End Sub

    <Fact>
    Public Sub RegisterTotalsTheLinesOfLiveVouchersAndOpensOne()
        ' Three vouchers are made: both companies, then CBC alone, then Lipid alone, and the last
        ' is deleted.
        Dim f As frmSampleEntry = EnterLines("Alpha Labs", "CBC", "Beta Labs", "Lipid")
        Answer("OK", "No")
        f.cmdSave.PerformClick()
        ' The same default form instance is reused, so f keeps pointing at the form EnterLines
        ' fills.
        EnterLines("Alpha Labs", "CBC")
        ' The customer's balance counts the first voucher.
        Assert.Equal("(Bal. = 650.00 Dr.)", f.lblOpBal.Text)
        Answer("OK", "No")
        f.cmdSave.PerformClick()
        EnterLines("Beta Labs", "Lipid")
        Answer("OK", "No")
        f.cmdSave.PerformClick()
        ' The third voucher is deleted with its password: its lines leave the register too.
        f.cmdLast.PerformClick()
        ' "1" answers the password prompt, then the delete is confirmed and its message is closed.
        Answer("1", "Yes", "OK")
        f.cmdDelete.PerformClick()
        Assert.Contains("Voucher Deleted", Shown.Last())

        Dim r As frmSampleRegister = ShowChild(FensaTia.My.MyProject.Forms.frmSampleRegister)
        r.cmdOK.PerformClick()
        ' Three lines remain from the two live vouchers: purchase 150 + 300 + 150 = 600, sale
        ' 250.25 + 400 + 250.25 = 900.50, and margin 900.50 − 600 = 300.50.
        Assert.Equal({"3", "600.00", "900.50", "300.50"}, {r.txtTotal2.Text, r.txtTotal3.Text, r.txtTotal4.Text, r.txtTotal5.Text})
        r.Lv1.Items(2).Selected = True
        ' The third row is the second voucher's only line, and Enter reopens that voucher for
        ' update, with its 250.25 shown rounded to 250.00.
        Press(r.Lv1, Keys.Enter)
        Assert.Equal({"2", "&Update", "1"}, {f.txtVchNo.Text, f.cmdSave.Text, f.Lv1.Items.Count.ToString()})
        Assert.Equal("250.00", f.txtTotalAmount.Text)
    End Sub

    <Fact>
    Public Sub AnAccountMadeWithF3IsTheVouchersAccountAndADoctorMadeWithF3IsListed()
        Dim f As frmSampleEntry = EnterLines("Alpha Labs", "CBC")
        ' F3 in the doctor box opens the doctor master; once saved, the new doctor is both the
        ' box's only item and its text.
        Press(f.cboDoctorName, Keys.F3)
        Dim Doctor As frmDoctor = FensaTia.My.MyProject.Forms.frmDoctor
        Doctor.txtDoctorName.Text = "Asha Verma"
        Answer("OK")
        Doctor.cmdSave.PerformClick()
        Doctor.Close()
        Assert.Equal({"Asha Verma"}, f.cboDoctorName.Items.Cast(Of String))
        Assert.Equal("Asha Verma", f.cboDoctorName.Text)
        ' F3 in the account box opens the account master, and the account saved there replaces 101
        ' as the voucher's customer.
        Press(f.txtAccountName, Keys.F3)
        Dim a As frmAccounts = FensaTia.My.MyProject.Forms.frmAccounts
        a.txtAccountName.Text = "Sunrise Nursing Home"
        a.txtMobile1.Text = "9822222222"
        Answer("OK")
        a.cmdSave.PerformClick()
        a.Close()
        Answer("OK", "No")
        f.cmdSave.PerformClick()
        Dim nID As Double = cnDao.OpenRecordset("Select AccountID From Account Where AccountName='Sunrise Nursing Home'")!AccountID.Value
        ' The voucher and its ledger debit both carry the new account's ID, not only its name.
        Assert.Equal(1, Count("Select * From Voucher Where AccountName='Sunrise Nursing Home' And AccountID=" & nID))
        Assert.Equal(1, Count("Select * From Ledger Where DC='D' And AccountID=" & nID))
        ' The new account's mobile number is written to the printing database's Path table.
        Assert.Equal("9822222222", cnDAOPrinting.OpenRecordset("Select OT11 From Path")!OT11.Value)
    End Sub

    <Fact>
    Public Sub BillSundryMasterSavesEditsAndHandsTheNameBackToSampleEntry()
        Dim f As frmSampleEntry = ShowChild(FensaTia.My.MyProject.Forms.frmSampleEntry)
        ' F3 in the charge box opens the bill sundry master.
        Press(f.cboBillSundryName, Keys.F3)
        Dim b As frmBillSundryGST = FensaTia.My.MyProject.Forms.frmBillSundryGST
        b.txtBillSundryName.Text = "Home Visit"
        b.optPercentage.Checked = True
        b.txtPercentage.Text = "10"
        b.cboAccountName.Text = "Collection Charges"
        Answer("OK")
        b.cmdSave.PerformClick()
        b.Lv1.Items(0).Selected = True
        ' Double-clicking the saved row loads it for editing and turns the save button into
        ' Update.
        Raise(b.Lv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("&Update", b.cmdSave.Text)
        b.optSubtractive.Checked = True
        b.txtPercentage.Text = "12"
        Answer("OK")
        b.cmdSave.PerformClick()

        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From BillSundry")
        ' The edit changed the type to "-" and the percentage to 12 while keeping the symbol and
        ' the account; a record count of 1 shows the row was updated in place, not added.
        Assert.Equal("Home Visit - % 12 301", rs!BillSundryName.Value & " " & rs!BillSundryType.Value & " " & rs!Symbol.Value & " " & rs!Percentage.Value & " " & rs!AccountID.Value)
        Assert.Equal(1, rs.RecordCount)
        b.Close()
        ' Closing the master hands the charge's name back to Sample Entry's box.
        Assert.Equal("Home Visit", f.cboBillSundryName.Text)
    End Sub

    <Fact>
    Public Sub LinesTickedWithF4SaveAndALineEditedOnTheLoadedVoucherKeepsItsNumber()
        Dim f As frmSampleEntry = EnterLines("Beta Labs", "Lipid")
        f.cboPartyName.Text = "Alpha Labs"
        f.txtPatientName.Text = "Ravi"
        ' With the second company set, F4 lists tests to tick; the first is ticked, and Continue
        ' adds it as a line for the new patient.
        Press(f.txtTestName, Keys.F4)
        f.LvTest1.Items(0).Checked = True
        f.cmdContinue.PerformClick()
        Answer("OK", "No")
        f.cmdSave.PerformClick()

        ' The saved voucher is reloaded, its second line is taken for editing with Enter, and it
        ' is added back under a new patient name.
        f.cmdLast.PerformClick()
        f.Lv1.Items(1).Selected = True
        Press(f.Lv1, Keys.Enter)
        f.txtPatientName.Text = "Ravi Kumar"
        f.cmdAdd.PerformClick()
        Answer("OK", "No")
        f.cmdSave.PerformClick()
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From [Transaction] Order By TransactionID")
        Assert.Equal("1 Sita Lipid Profile", rs!TransactionID.Value & " " & rs!PatientName.Value & " " & rs!TestName.Value)
        rs.MoveNext()
        ' The edited line keeps TransactionID 2 and its 250.25 price, and no third line appears.
        Assert.Equal("2 Ravi Kumar CBC 250.25", rs!TransactionID.Value & " " & rs!PatientName.Value & " " & rs!TestName.Value & " " & rs!Cost.Value)
        Assert.Equal(2, rs.RecordCount)

        ' A re-save that can't be written leaves the voucher as it was.
        f.cmdLast.PerformClick()
        LimitText("Voucher", "AccountName")
        ' A 256-character account name is one the save can't store; the save throws, and the
        ' counts show the voucher, its two lines and BillMaster unchanged.
        f.txtAccountName.Text = New String("A"c, 256)
        Assert.ThrowsAny(Of Exception)(Sub() f.cmdSave.PerformClick())
        Assert.Equal(2, Count("Select * From [Transaction]"))
        Assert.Equal(1, Count("Select * From Voucher"))
        Assert.Equal(1, Count("Select * From BillMaster"))
    End Sub
End Class
