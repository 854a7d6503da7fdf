' Saves a patient entry as one voucher spread over several tables: a BillMaster header, a Patient
' row when the name and mobile pair is new, one Transaction1 row per Grid row, one Transaction row
' per GridTest row filled in from the Test table, one Voucher row with totals and patient details,
' and a set of Ledger postings. Every row carries the voucher ID in txtVoucherID. A new entry gets
' a generated ID, while an edit reuses the old ID after deleting the rows already stored under it.
' The caption of cmdSave chooses between those two paths. GetAccountID and GetDoctorID run before
' any row is written and before txtAccountID and txtDoctorID are read.
Partial Public Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a return type and has no Return statement, so it yields Nothing and is
    ''' called only for what it writes to the database.
    ''' </summary>
    Public Function GetSaveRecord()
        ' The "&Save" caption marks a new entry, which gets a fresh voucher ID. A voucher number
        ' is fetched only when txtVchNo gives 0 through Val, which happens for blank or
        ' non-numeric text such as "abc". Any other caption is treated as editing an existing
        ' voucher.
        If cmdSave.Text = "&Save" Then
            txtVoucherID.Text = GetGenerateVoucherID()
            If Val(txtVchNo.Text) = 0 Then GetVchNo()
        Else
            ' Editing keeps the current voucher ID, so every row stored under it in these five
            ' tables is removed first and the inserts below replace those rows instead of adding
            ' to them. Val of an empty box is 0, so the deletes then target voucher ID 0. Patient
            ' rows are never deleted here.
            cnDao.Execute("delete * From BillMaster Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("delete * From Voucher Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("delete * From Transaction Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("delete * From Transaction1 Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("delete * From Ledger Where VoucherID=" & Val(txtVoucherID.Text) & "")
        End If
        ' Resets the caption so the next save from this form follows the new-entry path.
        cmdSave.Text = "&Save"

        Dim Rs As DAO.Recordset
        Dim RsT As DAO.Recordset
        Dim RsLedger As DAO.Recordset

        ' Must run before the first read of txtAccountID and txtDoctorID below.
        GetAccountID()
        GetDoctorID()

        '*************************************** BILLMASTER ****************************
        Rs = cnDao.OpenRecordset("Select * From [BillMaster] Order BY VoucherID")
        ' The ORDER BY has no effect on an insert. AddNew opens a blank row that exists only once
        ' Update is called.
        Rs.AddNew()
        Rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        Rs.Fields("TransactionType").Value = txtTransactionType.Text
        Rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' Dates are written as text with a two-digit day, a three-letter month abbreviation and a
        ' two-digit year. All the EntryDate fields below use this same format.
        Rs.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
        ' In DAO, Update(1, False) commits the pending AddNew as a regular update and does not
        ' force it over other users' changes.
        Rs.Update(1, False)
        Rs.Close()

        ' Looks up the patient by the trimmed name and mobile number. Each single quote is doubled
        ' so that a name containing an apostrophe still forms a valid SQL literal.
        Rs = cnDao.OpenRecordset("Select * From [Patient] Where PatientName=" & "'" & Replace(Trim(txtPatientName.Text), "'", "''") & "'" & " And Mobile='" & Replace(Trim(txtMobileNo.Text), "'", "''") & "'")
        ' A row is inserted only when no patient matches. For a patient who already exists, the
        ' stored title, age and gender stay as they are even if the form now shows different
        ' values.
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("Title").Value = cboTitle.Text
            Rs.Fields("PatientName").Value = Trim(txtPatientName.Text)
            Rs.Fields("Age").Value = txtAge.Text
            Rs.Fields("AgeType").Value = cboAgeType.Text
            Rs.Fields("Gender").Value = cboGender.Text
            Rs.Fields("Mobile").Value = Trim(txtMobileNo.Text)
            Rs.Update(1, False)
        End If
        Rs.Close()

        '*********************************************** TRANSACTION1 *************************
        RsT = cnDao.OpenRecordset("Select * From Transaction1 Order By VoucherID")
        ' Both t and X are Integer and serve as loop indexes for the two grids.
        Dim t, X As Integer
        ' Writes one row per Grid row. An empty grid writes no Transaction1 rows at all.
        For X = 0 To Grid.Rows.Count - 1
            RsT.AddNew()
            RsT.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
            RsT.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            RsT.Fields("TransactionType").Value = "Patient Entry"
            RsT.Fields("VchNo").Value = Val(txtVchNo.Text)
            RsT.Fields("AccountID").Value = Val(txtAccountID.Text)
            RsT.Fields("AccountName").Value = cboAccountName.Text
            RsT.Fields("DoctorID").Value = Val(txtDoctorID.Text)
            RsT.Fields("DoctorName").Value = cboDoctorName.Text
            RsT.Fields("PatientName").Value = txtPatientName.Text
            RsT.Fields("Address").Value = txtAddress.Text
            RsT.Fields("City").Value = txtCity.Text
            RsT.Fields("ContactNo").Value = txtMobileNo.Text
            RsT.Fields("Age").Value = txtAge.Text
            RsT.Fields("Sex").Value = cboGender.Text
            ' Grid columns in use: 0 is the subgroup ID, 1 its name, 2 the cost, and 3 is copied
            ' unchanged into OT1.
            RsT.Fields("SubGroupID").Value = Val(Grid.Rows(X).Cells(0).Value)
            RsT.Fields("SubGroupName").Value = Grid.Rows(X).Cells(1).Value
            RsT.Fields("Cost").Value = Val(Grid.Rows(X).Cells(2).Value)
            RsT.Fields("OT1").Value = Grid.Rows(X).Cells(3).Value
            ' TransactionID is the zero-based row index, so a three-row grid gives 0, 1 and 2.
            ' These values repeat across vouchers and are unique only together with VoucherID.
            RsT.Fields("TransactionID").Value = Val(X)
            RsT.Update(1, False)
        Next
        RsT.Close()

        '*********************************************** TRANSACTION **************************
        RsT = cnDao.OpenRecordset("Select * From Transaction Order By VoucherID")
        Dim RsTest As DAO.Recordset
        ' Writes one Transaction row per GridTest row, following the same voucher and patient
        ' pattern and adding Tag "Y" and AgeType.
        For t = 0 To GridTest.Rows.Count - 1
            RsT.AddNew()
            RsT.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
            RsT.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            RsT.Fields("TransactionType").Value = "Patient Entry"
            RsT.Fields("Tag").Value = "Y"
            RsT.Fields("VchNo").Value = Val(txtVchNo.Text)
            RsT.Fields("AccountID").Value = Val(txtAccountID.Text)
            RsT.Fields("AccountName").Value = cboAccountName.Text
            RsT.Fields("DoctorID").Value = Val(txtDoctorID.Text)
            RsT.Fields("DoctorName").Value = cboDoctorName.Text
            RsT.Fields("PatientName").Value = txtPatientName.Text
            RsT.Fields("Address").Value = txtAddress.Text
            RsT.Fields("City").Value = txtCity.Text
            RsT.Fields("ContactNo").Value = txtMobileNo.Text
            RsT.Fields("Age").Value = txtAge.Text
            RsT.Fields("AgeType").Value = cboAgeType.Text
            RsT.Fields("Sex").Value = cboGender.Text
            ' GridTest columns in use: 0 is the test ID, 1 the test name, 2 the subgroup name, 5
            ' the subgroup ID and 8 the result.
            RsT.Fields("SubGroupID").Value = Val(GridTest.Rows(t).Cells(5).Value)
            RsT.Fields("SubGroupName").Value = GridTest.Rows(t).Cells(2).Value
            RsT.Fields("TestID").Value = Val(GridTest.Rows(t).Cells(0).Value)
            RsT.Fields("TestName").Value = GridTest.Rows(t).Cells(1).Value
            ' Appending "" turns a Nothing cell into an empty string, so Result is always written
            ' as text.
            RsT.Fields("Result").Value = GridTest.Rows(t).Cells(8).Value & ""
            RsT.Fields("TransactionID").Value = Val(t)
            ' A separate lookup is opened and closed for each test row to copy that test's
            ' reference data into the transaction row.
            RsTest = cnDao.OpenRecordset("Select * From Test Where TestID=" & Val(GridTest.Rows(t).Cells(0).Value) & "")
            ' When the test ID is not in Test, every field in this block keeps its default and the
            ' row is still saved.
            If Not RsTest.EOF Then
                RsT.Fields("NormalRange").Value = RsTest.Fields("NormalRange").Value & ""
                RsT.Fields("Notes").Value = RsTest.Fields("Notes").Value & ""
                RsT.Fields("TestMethod").Value = RsTest.Fields("TestMethod").Value & ""
                RsT.Fields("units").Value = RsTest.Fields("Units").Value & ""
                ' Null numeric values become 0. ON2, ON1, ON3 and ON6 are copied into Pcs, Weight,
                ' Stone and LabourRate, and TestGroupID is handled the same way.
                RsT.Fields("Pcs").Value = IIf(RsTest.Fields("ON2").Value Is NULL, 0, RsTest.Fields("ON2").Value)
                RsT.Fields("Weight").Value = IIf(RsTest.Fields("ON1").Value Is NULL, 0, RsTest.Fields("ON1").Value)
                RsT.Fields("Stone").Value = IIf(RsTest.Fields("ON3").Value Is NULL, 0, RsTest.Fields("ON3").Value)
                RsT.Fields("TestGroupID").Value = IIf(RsTest.Fields("TestGroupID").Value Is NULL, 0, RsTest.Fields("TestGroupID").Value)
                RsT.Fields("TestGroupName").Value = RsTest.Fields("TestGroupName").Value & ""
                RsT.Fields("SubGroupMethod").Value = RsTest.Fields("SubGroupMethod").Value & ""
                RsT.Fields("SubGroupNotes").Value = RsTest.Fields("SubGroupNotes").Value & ""
                RsT.Fields("LabourRate").Value = IIf(RsTest.Fields("ON6").Value Is NULL, 0, RsTest.Fields("ON6").Value)
            End If
            RsTest.Close()
            RsT.Update(1, False)
        Next
        RsT.Close()

        '*********************************************** VOUCHER *************************
        RsT = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
        ' Exactly one Voucher row is written per save and holds the bill totals along with the
        ' patient and payment details.
        RsT.AddNew()
        RsT.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        RsT.Fields("TransactionType").Value = "Patient Entry"
        RsT.Fields("VchNo").Value = Val(txtVchNo.Text)
        RsT.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
        RsT.Fields("LongNarration").Value = txtNarration.Text
        ' The amounts go into columns named differently from the boxes: basic goes to TotalWeight,
        ' extra to Polish, discount to NetWeight, discount percentage to PolishPercentage, net to
        ' TotalAmount, balance to NetAmount and receipt to Tounch. Anything that reads these
        ' columns must use this same mapping.
        RsT.Fields("TotalWeight").Value = Val(txtBasicAmt.Text)
        RsT.Fields("Polish").Value = Val(txtExtra.Text)
        RsT.Fields("NetWeight").Value = Val(txtDiscountAmt.Text)
        RsT.Fields("PolishPercentage").Value = Val(txtDiscountPercentage.Text)
        RsT.Fields("TotalAmount").Value = Val(txtNetAmount.Text)
        RsT.Fields("NetAmount").Value = Val(txtBalanceAmt.Text)
        RsT.Fields("Tounch").Value = Val(txtReceiptAmt.Text)
        RsT.Fields("AccountID").Value = Val(txtAccountID.Text)
        RsT.Fields("AccountName").Value = cboAccountName.Text
        RsT.Fields("DoctorID").Value = Val(txtDoctorID.Text)
        RsT.Fields("DoctorName").Value = cboDoctorName.Text
        RsT.Fields("PatientName").Value = txtPatientName.Text
        RsT.Fields("address").Value = txtAddress.Text
        RsT.Fields("city").Value = txtCity.Text
        RsT.Fields("ContactNo").Value = txtMobileNo.Text
        RsT.Fields("Age").Value = txtAge.Text
        RsT.Fields("AgeType").Value = cboAgeType.Text
        RsT.Fields("Sex").Value = cboGender.Text
        ' OT1 to OT8, skipping OT6, store category, reference number, email, department, title,
        ' weight and the voucher number as text.
        RsT.Fields("OT1").Value = cboCategory.Text
        RsT.Fields("OT2").Value = txtRefNo.Text
        RsT.Fields("OT3").Value = txtEmail.Text
        RsT.Fields("OT4").Value = cboDepartment.Text
        RsT.Fields("OT5").Value = cboTitle.Text
        RsT.Fields("OT7").Value = txtWeight.Text
        RsT.Fields("OT8").Value = txtVchNo.Text
        ' Dates are stored as formatted text, while both times are stored as full date-time
        ' values.
        RsT.Fields("ReportingDate").Value = Format(CDate(dtpReportingDate.Value), "dd-MMM-yy")
        RsT.Fields("ReportingTime").Value = CDate(dtpReportingTime.Value)
        RsT.Fields("OD1").Value = Format(CDate(dtpSampleDate.Value), "dd-MMM-yy")
        RsT.Fields("OD2").Value = CDate(dtpSampleTime.Value)
        RsT.Fields("CashAmt").Value = Val(txtCashAmt.Text)
        RsT.Fields("CardAmt").Value = Val(txtCardAmt.Text)

        ' ON10 gets the bank's account ID only when a bank name is chosen and a matching account
        ' exists. Otherwise ON10 keeps its default.
        If cboBankName.Text = "" Then
        Else
            ' The pattern contains no wildcards, so Like acts as an exact name match unless the
            ' bank name itself contains wildcard characters.
            RsTest = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like" & " '" & Replace(cboBankName.Text, "'", "''") & "'")
            If Not RsTest.EOF Then
                RsT.Fields("ON10").Value = IIf(RsTest.Fields("AccountID").Value Is NULL, 0, RsTest.Fields("AccountID").Value)
            End If
            RsTest.Close()
        End If
        RsT.Update(1, False)
        RsT.Close()


        '*********************************************** LEDGER *************************
        RsLedger = cnDao.OpenRecordset("Select * From Ledger Order by VoucherID")
        ' The first Ledger posting is always written as the credit side of the voucher.
        RsLedger.AddNew()
        RsLedger.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        RsLedger.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
        RsLedger.Fields("TranType").Value = "Test Report"
        ' The credit goes to the fixed account with ID 33. If that account is missing, the row is
        ' saved without account fields.
        RsTest = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName From Account Where AccountID = 33")
        If Not RsTest.EOF Then
            RsLedger.Fields("AccountID").Value = RsTest.Fields("AccountID").Value
            RsLedger.Fields("AccountName").Value = RsTest.Fields("AccountName").Value
            RsLedger.Fields("AccountsGroupID").Value = RsTest.Fields("AccountsGroupID").Value
            RsLedger.Fields("AccountsGroupName").Value = RsTest.Fields("AccountsGroupName").Value
            RsLedger.Fields("UnderGroupID").Value = RsTest.Fields("UnderGroupID").Value
            RsLedger.Fields("UnderGroupName").Value = RsTest.Fields("UnderGroupName").Value
        End If
        RsTest.Close()
        ' Amount stays positive while Amount1 is negated only on this credit row. For example,
        ' basic 500 plus extra 50 gives Amount 550, Amount1 -550 and DC "C". The debit rows below
        ' keep both values positive.
        RsLedger.Fields("Amount").Value = Val(txtBasicAmt.Text) + Val(txtExtra.Text)
        RsLedger.Fields("Amount1").Value = -(Val(txtBasicAmt.Text) + Val(txtExtra.Text))
        RsLedger.Fields("DC").Value = "C"
        RsLedger.Update(1, False)

        ' Each debit is posted only when its amount is above zero, so a blank or zero discount,
        ' cash, card or balance adds no row. For example, with discount 50, cash 300, card 0 and
        ' balance 200, three debit rows of 50, 300 and 200 are added.
        If Val(txtDiscountAmt.Text) > 0 Then
            RsLedger.AddNew()
            RsLedger.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            RsLedger.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
            RsLedger.Fields("TranType").Value = "Test Report"
            ' Discount debits go to the fixed account with ID 1000.
            RsTest = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName From Account Where AccountID = 1000")
            If Not RsTest.EOF Then
                RsLedger.Fields("AccountID").Value = RsTest.Fields("AccountID").Value
                RsLedger.Fields("AccountName").Value = RsTest.Fields("AccountName").Value
                RsLedger.Fields("AccountsGroupID").Value = RsTest.Fields("AccountsGroupID").Value
                RsLedger.Fields("AccountsGroupName").Value = RsTest.Fields("AccountsGroupName").Value
                RsLedger.Fields("UnderGroupID").Value = RsTest.Fields("UnderGroupID").Value
                RsLedger.Fields("UnderGroupName").Value = RsTest.Fields("UnderGroupName").Value
            End If
            RsTest.Close()
            RsLedger.Fields("Amount").Value = Val(txtDiscountAmt.Text)
            RsLedger.Fields("Amount1").Value = Val(txtDiscountAmt.Text)
            RsLedger.Fields("DC").Value = "D"
            RsLedger.Update(1, False)
        End If


        If Val(txtCashAmt.Text) > 0 Then
            RsLedger.AddNew()
            RsLedger.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            RsLedger.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
            RsLedger.Fields("TranType").Value = "Test Report"
            ' Cash debits go to the fixed account with ID 1.
            RsTest = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName From Account Where AccountID = 1")
            If Not RsTest.EOF Then
                RsLedger.Fields("AccountID").Value = RsTest.Fields("AccountID").Value
                RsLedger.Fields("AccountName").Value = RsTest.Fields("AccountName").Value
                RsLedger.Fields("AccountsGroupID").Value = RsTest.Fields("AccountsGroupID").Value
                RsLedger.Fields("AccountsGroupName").Value = RsTest.Fields("AccountsGroupName").Value
                RsLedger.Fields("UnderGroupID").Value = RsTest.Fields("UnderGroupID").Value
                RsLedger.Fields("UnderGroupName").Value = RsTest.Fields("UnderGroupName").Value
            End If
            RsTest.Close()
            RsLedger.Fields("Amount").Value = Val(txtCashAmt.Text)
            RsLedger.Fields("Amount1").Value = Val(txtCashAmt.Text)
            RsLedger.Fields("DC").Value = "D"
            RsLedger.Update(1, False)
        End If

        If Val(txtCardAmt.Text) > 0 Then
            RsLedger.AddNew()
            RsLedger.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            RsLedger.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
            RsLedger.Fields("TranType").Value = "Test Report"
            ' Card debits go to the account whose name matches the selected bank. If nothing
            ' matches, for instance with an empty bank name, the row is still written without
            ' account fields.
            RsTest = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName From Account Where AccountName Like" & " '" & Replace(cboBankName.Text, "'", "''") & "'")
            If Not RsTest.EOF Then
                RsLedger.Fields("AccountID").Value = RsTest.Fields("AccountID").Value
                RsLedger.Fields("AccountName").Value = RsTest.Fields("AccountName").Value
                RsLedger.Fields("AccountsGroupID").Value = RsTest.Fields("AccountsGroupID").Value
                RsLedger.Fields("AccountsGroupName").Value = RsTest.Fields("AccountsGroupName").Value
                RsLedger.Fields("UnderGroupID").Value = RsTest.Fields("UnderGroupID").Value
                RsLedger.Fields("UnderGroupName").Value = RsTest.Fields("UnderGroupName").Value
            End If
            RsTest.Close()
            RsLedger.Fields("Amount").Value = Val(txtCardAmt.Text)
            RsLedger.Fields("Amount1").Value = Val(txtCardAmt.Text)
            RsLedger.Fields("DC").Value = "D"
            RsLedger.Update(1, False)
        End If

        ' The unpaid balance is debited to the account named in cboAccountName, found by name
        ' rather than through txtAccountID.
        If Val(txtBalanceAmt.Text) > 0 Then
            RsLedger.AddNew()
            RsLedger.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            RsLedger.Fields("EntryDate").Value = Format(CDate(dtpDate.Value), "dd-MMM-yy")
            RsLedger.Fields("TranType").Value = "Test Report"
            RsTest = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName From Account Where AccountName Like" & " '" & Replace(cboAccountName.Text, "'", "''") & "'")
            If Not RsTest.EOF Then
                RsLedger.Fields("AccountID").Value = RsTest.Fields("AccountID").Value
                RsLedger.Fields("AccountName").Value = RsTest.Fields("AccountName").Value
                RsLedger.Fields("AccountsGroupID").Value = RsTest.Fields("AccountsGroupID").Value
                RsLedger.Fields("AccountsGroupName").Value = RsTest.Fields("AccountsGroupName").Value
                RsLedger.Fields("UnderGroupID").Value = RsTest.Fields("UnderGroupID").Value
                RsLedger.Fields("UnderGroupName").Value = RsTest.Fields("UnderGroupName").Value
            End If
            RsTest.Close()
            RsLedger.Fields("Amount").Value = Val(txtBalanceAmt.Text)
            RsLedger.Fields("Amount1").Value = Val(txtBalanceAmt.Text)
            RsLedger.Fields("DC").Value = "D"
            RsLedger.Update(1, False)
        End If
        ' A single recordset serves all the postings above through repeated AddNew and Update
        ' calls and is closed only here.
        RsLedger.Close()

    End Function

End Class
