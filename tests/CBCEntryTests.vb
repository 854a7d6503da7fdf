Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports FensaTia

' CBC entry (frmCBCEntry), its register (frmCBCRegister) and the print-format chooser (frmPrintBill).
Public Class CBCEntryTests
    Inherits TestBase

    ''' <summary>
    ''' Every test here starts from the updated schema with ON7 set to 350, which the save test
    ''' reads back as the voucher's total. Account 2001 is added in group 50 so that the doctor name
    ''' typed in SaveEntry matches DoctorID 2001.
    ''' </summary>
    Public Sub New()
        DatabseUpdate()
        cnDao.Execute("Update Options Set ON7=350")
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Account")
        rs.AddNew()
        rs!AccountID = 2001
        rs!AccountName = "Dr. Anil Mehta"
        rs!AccountsGroupID = 50
        rs.Update()
        rs.Close()
    End Sub

    ' Types an entry by hand and saves it, answering the print question with sPrint.
    Private Function SaveEntry(sName As String, dReceipt As Double, sPrint As String) As frmCBCEntry
        Dim f As frmCBCEntry = ShowChild(FensaTia.My.MyProject.Forms.frmCBCEntry)
        f.dtpDate.Value = #6/15/2026#
        f.txtPatientName.Text = sName
        f.txtMobileNo.Text = "9876543210"
        f.txtAge.Text = "42"
        f.cboGender.Text = "Female"
        f.cboDoctorName.Text = "Dr. Anil Mehta"
        f.txtWBC.Text = "7200"
        f.txtHGB.Text = "12.6"
        f.txtPLT.Text = "245"
        f.txtReceiptAmt.Text = dReceipt
        ' The balance is worked out from the total the form already shows. With ON7=350 and a
        ' receipt of 200 that gives 150, the value the save test reads back.
        f.txtBalanceAmt.Text = Format(Val(f.txtTotalAmount.Text) - dReceipt, "0.00")
        ' Two replies are queued before the click: OK for the first prompt and sPrint for the
        ' print question, so a test that wants no printing passes No.
        Answer("OK", sPrint)
        f.cmdSave.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub AnalyserRecordIsParsedIntoNameAgeSexAndTheTwentyValues()
        Dim f As frmCBCEntry = ShowChild(FensaTia.My.MyProject.Forms.frmCBCEntry)
        ' The record is split on #. Name, sex and age are the fourth to sixth fields, and the
        ' twenty readings follow the three zeros. The expected values show WBC 7.8 scaled to 7800,
        ' HGB 142 and MCHC 329 given one decimal place, the sex capitalised, and the raw text
        ' cleared after parsing.
        f.txtMachineData.Text = "D1U#20261214#0007#Ramesh Kumar#male#35#Y#14/12/2026#10:32#0007#WB#OP1#0#0#0#7.8#32.5#8.1#59.4#2.5#0.6#4.7#4.85#142#43.1#88.9#29.3#329#42.1#13.2#265#9.8#12.4#0.26#22.7#"
        f.GetPickDataFromMachine()
        Assert.Equal({"Ramesh Kumar", "35", "Male", "7800", "32.5", "59.4", "4.7", "4.85", "14.2", "32.9", "13.2", "265", "22.7", ""},
                     {f.txtPatientName.Text, f.txtAge.Text, f.cboGender.Text, f.txtWBC.Text, f.txtLYM.Text, f.txtNEUT.Text, f.txtNEUT1.Text, f.txtRBC.Text, f.txtHGB.Text, f.txtMCHC.Text, f.txtRDWCV.Text, f.txtPLT.Text, f.txtPLCR.Text, f.txtMachineData.Text})

        ' "male" stands inside "female"; a two-digit HGB gets one digit before the point.
        f.txtMachineData.Text = "D1U#20261214#0008#Sunita Sharma#female#42#Y#14/12/2026#10:41#0008#WB#OP1#0#0#0#7.2#35.2#7.4#57.4#2.5#0.5#4.1#4.32#98#38.4#88.9#29.2#328#43.5#13.1#245#9.6#12.1#0.24#21.8#"
        f.GetPickDataFromMachine()
        ' Here HGB 98 becomes 9.8 and MCHC 328 becomes 32.8, and the sex must come out as Female,
        ' not Male.
        Assert.Equal({"Sunita Sharma", "42", "Female", "7200", "9.8", "32.8"}, {f.txtPatientName.Text, f.txtAge.Text, f.cboGender.Text, f.txtWBC.Text, f.txtHGB.Text, f.txtMCHC.Text})
    End Sub

    <Fact>
    Public Sub PortComesFromOptionsAndClosingWorksWithOrWithoutOne()
        ' MyPort is non-public, so it is read through reflection; with no ON8 set the form opens
        ' without a port.
        Dim oPort As PropertyInfo = GetType(frmCBCEntry).GetProperty("MyPort", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim f As frmCBCEntry = ShowChild(FensaTia.My.MyProject.Forms.frmCBCEntry)
        Assert.Null(oPort.GetValue(f))
        f.Close()

        ' ON8 supplies the port number, expected back as COM3, and ON9 supplies the baud rate.
        cnDao.Execute("Update Options Set ON8=3, ON9=9600")
        f = ShowChild(FensaTia.My.MyProject.Forms.frmCBCEntry)
        Dim MyPort As SerialPort = oPort.GetValue(f)
        Assert.Equal("COM3", MyPort.PortName)
        Assert.Equal(9600, MyPort.BaudRate)
        f.Close()
        ' After closing with a port open, the form must be disposed.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SaveWritesVoucherDetailsLedgerAndThePrintRow()
        SaveEntry("Sunita Sharma", 200, "No")
        ' Exactly the two queued replies were used, so the save showed no other message.
        Assert.Equal(2, Shown.Count)
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From CBCVoucher")
        ' The total of 350 comes from ON7 and the balance of 150 is 350 − 200. The doctor's ID is
        ' the account added in the constructor, and this first voucher gets both VoucherID and
        ' VchNo 1.
        Assert.Equal({"1", "1", "Sunita Sharma", "Female", "2001", "Dr. Anil Mehta", "350", "200", "150"},
                     {rs!VoucherID.Value & "", rs!VchNo.Value & "", rs!PatientName.Value, rs!Gender.Value, rs!DoctorID.Value & "", rs!DoctorName.Value, rs!TotalAmount.Value & "", rs!ReceiptAmt.Value & "", rs!BalanceAmt.Value & ""})
        Assert.Equal(#6/15/2026#, CDate(rs!EntryDate.Value))
        rs = cnDao.OpenRecordset("Select * From CBCDetails Where VoucherID=1")
        Assert.Equal({"7200", "12.6", "245", "2001"}, {rs!WBC.Value & "", rs!HGB.Value & "", rs!PLT.Value & "", rs!DoctorID.Value & ""})
        rs = cnDao.OpenRecordset("Select * From Ledger Where VoucherID=1 Order By DC")
        ' Ordered by DC, the credit row comes first: the receipt of 200 is posted as −200 against
        ' account 4 and +200 against account 1, so the pair sums to zero.
        Assert.Equal({"C", "4", "-200"}, {rs!DC.Value & "", rs!AccountID.Value & "", rs!Amount1.Value & ""})
        rs.MoveNext()
        Assert.Equal({"D", "1", "200"}, {rs!DC.Value & "", rs!AccountID.Value & "", rs!Amount1.Value & ""})
        rs = cnDAOPrinting.OpenRecordset("Select * From Printing")
        ' The print row carries the date as dd-MM-yyyy and WBC in T31, and C1 is expected to hold
        ' the laboratory name.
        Assert.Equal({"Sunita Sharma", "15-06-2026", "7200", "Sample Pathology Laboratory"}, {rs!T1.Value & "", rs!T10.Value & "", rs!T31.Value & "", rs!C1.Value & ""})

        ' Saving the reopened voucher again replaces its ledger pair; deleting it takes the pair away.
        LyEdit = 1
        ' LyEdit picks voucher 1 before LvEditCBCEntry loads it back into the form, so the save
        ' that follows updates that voucher instead of adding one.
        LvEditCBCEntry()
        Answer("OK", "No")
        FensaTia.My.MyProject.Forms.frmCBCEntry.cmdSave.PerformClick()
        Assert.Equal(2, Count("Select * From Ledger Where VoucherID=1"))
        LvEditCBCEntry()
        ' For the delete, 1 is given as the password, then Yes to confirm and OK to the closing
        ' message.
        Answer("1", "Yes", "OK")
        FensaTia.My.MyProject.Forms.frmCBCEntry.cmdDelete.PerformClick()
        Assert.Equal(0, Count("Select * From Ledger Where VoucherID=1"))
    End Sub

    <Fact>
    Public Sub PrintBillListsTheCBCFormatsAndPrintsTheChosenOne()
        ' Print.exe prints from the print database beside the program: a fresh one there.
        Dim sPrinted As String = Path.Combine(Application.StartupPath, "Printed.txt")
        ' Both the print database and any earlier Printed.txt are removed, so the polling below
        ' can only find output from this run.
        File.Delete(Path.Combine(Application.StartupPath, "Printing.mdb"))
        File.Delete(sPrinted)
        cnDAOPrinting = GetOpenDatabase(Application.StartupPath, "Printing")
        Dim rs As DAO.Recordset = cnDAOPrinting.OpenRecordset("Select * From Design")
        ' Two of the three designs belong to CBC Entry; the Test Report design must not appear in
        ' the chooser.
        For Each sRow As String() In {({"CBC Report A4", "CBC Entry", "Reports\CBC.rpt"}), ({"Test Report A4", "Test Report", "Reports\TestReport.rpt"}), ({"CBC Report Half Page", "CBC Entry", "Reports\CBCHalf.rpt"})}
            rs.AddNew()
            rs!DesignName = sRow(0)
            rs!TransactionType = sRow(1)
            rs!Path = sRow(2)
            rs.Update()
        Next
        ' Answering Yes to the print question is what opens frmPrintBill.
        SaveEntry("Sunita Sharma", 200, "Yes")
        Dim f As frmPrintBill = FensaTia.My.MyProject.Forms.frmPrintBill
        Assert.True(f.Visible)
        Assert.Equal({"CBC Report A4", "CBC Report Half Page"}, f.cboFormat.Items.Cast(Of String)())
        f.cboFormat.SelectedIndex = 1
        f.cmdPrint.PerformClick()
        rs = cnDAOPrinting.OpenRecordset("Select * From Path")
        ' The chosen design's path is stored with a leading backslash, and OT13 is left empty.
        Assert.Equal({"\Reports\CBCHalf.rpt", ""}, {rs!OT7.Value & "", rs!OT13.Value & ""})
        Assert.Equal(2, Shown.Count)
        ' Print.exe runs outside the test, so its output file is awaited for up to 100 × 200 ms,
        ' about 20 seconds.
        For i As Integer = 1 To 100
            If File.Exists(sPrinted) Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.Contains("\Reports\CBCHalf.rpt", File.ReadAllText(sPrinted))
        Assert.Contains("T1=Sunita Sharma", File.ReadAllText(sPrinted))
    End Sub

    <Fact>
    Public Sub RegisterListsTheDatesEntriesWithTotalsAndOpensOne()
        SaveEntry("Sunita Sharma", 200, "No")
        SaveEntry("Ramesh Kumar", 350, "No")
        Dim f As frmCBCRegister = ShowChild(FensaTia.My.MyProject.Forms.frmCBCRegister)
        f.dtpFromDate.Value = #6/15/2026#
        f.dtpToDate.Value = #6/15/2026#
        f.cmdOK.PerformClick()
        ' Two vouchers at 350 each give 700. Receipts of 200 + 350 give 550. The balance of 150
        ' comes only from the first voucher.
        Assert.Equal({"2", "700.00", "550.00", "150.00"}, {f.txtTotal2.Text, f.txtTotal3.Text, f.txtTotal4.Text, f.txtTotal5.Text})
        ' Four prompts means two per save and none from the register.
        Assert.Equal(4, Shown.Count)
        f.cboSearch.Text = "PatientName"
        ' Lower-case 'ram' finds Ramesh Kumar and not Sunita Sharma; SubItems(3) is the patient
        ' name column.
        f.txtSearch.Text = "ram"
        f.cmdOK.PerformClick()
        Assert.Equal("Ramesh Kumar", f.Lv1.Items.Cast(Of ListViewItem).Single().SubItems(3).Text)
        f.txtSearch.Text = ""
        ' Clearing the search and reloading brings back both rows, so the second row is Ramesh
        ' Kumar's.
        f.cmdOK.PerformClick()

        f.Lv1.Items(1).Selected = True
        ' Lv1_DoubleClick is private, so it is invoked through reflection as a double-click would
        ' run it.
        GetType(frmCBCRegister).GetMethod("Lv1_DoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.Lv1, EventArgs.Empty})
        Dim Entry As frmCBCEntry = FensaTia.My.MyProject.Forms.frmCBCEntry
        ' The entry opens voucher 2 in edit mode, which the &Update caption shows.
        Assert.Equal({"Ramesh Kumar", "2", "350", "&Update"}, {Entry.txtPatientName.Text, Entry.txtVchNo.Text, Entry.txtReceiptAmt.Text, Entry.cmdSave.Text})
    End Sub
End Class
