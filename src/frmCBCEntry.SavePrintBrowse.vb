' Saves, prints, browses and deletes a CBC lab entry, keyed by the VoucherID held in txtVoucherID.
' GetSaveRecord writes a CBCVoucher header row and a CBCDetails row with the test values. When a
' receipt is entered it also writes a pair of Ledger rows. The caption of cmdSave picks insert or
' edit mode, and CleanBox resets that caption to "&Save". The First, Last, Next and Prev buttons
' each find one VoucherID of the current transaction type, put it in LyEdit and call
' LvEditCBCEntry to load it, while printing first fills the Printing table on the separate
' cnDAOPrinting connection.
Partial Public Class frmCBCEntry
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each key press here recomputes txtBalanceAmt, and its value decides whether GetSaveRecord
    ''' writes Ledger rows.
    ''' </summary>
    Friend WithEvents txtReceiptAmt As System.Windows.Forms.TextBox



    ''' <summary>
    ''' Insert or edit is chosen only by the cmdSave caption. Either way the rows are then written
    ''' from the current control values, so the save reflects exactly what is on screen.
    ''' </summary>
    Public Function GetSaveRecord()
        ' DoctorID below is the chosen doctor's account.
        GetDoctorID()
        ' The comparison is exact, ampersand included, so any other caption is treated as an edit
        ' of the voucher in txtVoucherID.
        If cmdSave.Text = "&Save" Then
            Call GetIDa()
            ' Val gives 0 for empty or non-numeric text, so GetVchNo runs only when no usable
            ' voucher number was typed; a typed number is kept as is.
            If Val(txtVchNo.Text) = 0 Then
                Call GetVchNo()
            End If
        Else
            ' Editing works as delete-then-reinsert under the same VoucherID, so both tables
            ' always hold one row for that ID rather than an updated copy, and the Ledger rows
            ' for that ID are rewritten from the new receipt.
            cnDao.Execute("delete * From [CBCVoucher] Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("delete * From [CBCDetails] Where VoucherID=" & Val(txtVoucherID.Text) & "")
            ' Ledger rows are removed only for this VoucherID and this transaction type;
            ' apostrophes are doubled so the text stays a valid SQL literal.
            cnDao.Execute("delete * From [Ledger] Where VoucherID=" & Val(txtVoucherID.Text) & " And TranType='" & Replace(txtTransactionType.Text, "'", "''") & "'")
        End If
        Dim rs As DAO.Recordset
        ' The ordering has no effect on saving, since the recordset is used only for AddNew and
        ' its rows are never read.
        rs = cnDao.OpenRecordset("Select * From CBCVoucher Order By VoucherID")
        rs.AddNew()
        rs("VoucherID").Value = Val(txtVoucherID.Text)
        rs("TransactionType").Value = txtTransactionType.Text
        rs("VchNo").Value = Val(txtVchNo.Text)
        ' The date is stored as text with a two-digit day, a three-letter month name from the
        ' current culture, and a two-digit year.
        rs("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs("Title").Value = cboTitle.Text
        rs("PatientName").Value = txtPatientName.Text
        rs("MobileNo").Value = txtMobileNo.Text
        rs("Age").Value = txtAge.Text
        rs("AgeType").Value = cboAgeType.Text
        rs("Gender").Value = cboGender.Text
        rs("DoctorID").Value = Val(txtDoctorID.Text)
        rs("DoctorName").Value = cboDoctorName.Text
        rs("LongNarration").Value = txtRemarks.Text
        ' BasicAmount and TotalAmount both take the total, so no discount is recorded.
        rs("BasicAmount").Value = Val(txtTotalAmount.Text)
        rs("TotalAmount").Value = Val(txtTotalAmount.Text)
        rs("ReceiptAmt").Value = Val(txtReceiptAmt.Text)
        ' The balance is saved as shown, not recomputed here; it comes from the KeyUp handlers or
        ' from CleanBox.
        rs("BalanceAmt").Value = Val(txtBalanceAmt.Text)
        rs("SubType").Value = "CBC"
        rs.Update()
        rs.Close()
        rs = cnDao.OpenRecordset("Select * From CBCDetails Order By VoucherID")
        rs.AddNew()
        rs("VoucherID").Value = Val(txtVoucherID.Text)
        rs("TransactionType").Value = txtTransactionType.Text
        rs("VchNo").Value = Val(txtVchNo.Text)
        rs("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs("Title").Value = cboTitle.Text
        rs("PatientName").Value = txtPatientName.Text
        rs("MobileNo").Value = txtMobileNo.Text
        rs("Age").Value = txtAge.Text
        rs("AgeType").Value = cboAgeType.Text
        rs("Gender").Value = cboGender.Text
        rs("DoctorID").Value = Val(txtDoctorID.Text)
        rs("DoctorName").Value = cboDoctorName.Text
        ' Every test value passes through Val, so a blank box stores 0 and "12.5x" stores 12.5;
        ' Val always reads a period as the decimal separator, whatever the culture.
        rs("WBC").Value = Val(txtWBC.Text)
        rs("LYM").Value = Val(txtLYM.Text)
        rs("MXD").Value = Val(txtMXD.Text)
        rs("NEUT").Value = Val(txtNEUT.Text)
        rs("LYM1").Value = Val(txtLYM1.Text)
        rs("MXD1").Value = Val(txtMXD1.Text)
        rs("NEUT1").Value = Val(txtNEUT1.Text)
        rs("RBC").Value = Val(txtRBC.Text)
        rs("HGB").Value = Val(txtHGB.Text)
        rs("HCT").Value = Val(txtHCT.Text)
        rs("MCV").Value = Val(txtMCV.Text)
        rs("MCH").Value = Val(txtMCH.Text)
        rs("MCHC").Value = Val(txtMCHC.Text)
        rs("RDWSD").Value = Val(txtRDWSD.Text)
        rs("RDWCV").Value = Val(txtRDWCV.Text)
        rs("PLT").Value = Val(txtPLT.Text)
        rs("MPV").Value = Val(txtMPV.Text)
        rs("PDW").Value = Val(txtPDW.Text)
        rs("PCT").Value = Val(txtPCT.Text)
        rs("PLCR").Value = Val(txtPLCR.Text)
        rs("SubType").Value = "CBC"
        rs.Update()
        rs.Close()
        ' A receipt of zero or less writes no Ledger rows; in edit mode the old rows are already
        ' gone, so clearing the receipt removes them.
        If Val(txtReceiptAmt.Text) > 0 Then
            rs = cnDao.OpenRecordset("Select * From [Ledger] Order By VoucherID")
            rs.AddNew()
            rs("VoucherID").Value = Val(txtVoucherID.Text)
            rs("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rs("TranType").Value = txtTransactionType.Text
            rs("Amount").Value = Val(txtReceiptAmt.Text)
            ' This credit row keeps Amount positive but signs Amount1 negative, while the debit
            ' row below signs it positive, so the pair nets to zero: a receipt of 250 gives -250
            ' here and +250 there.
            rs("DC").Value = "C"
            rs("Amount1").Value = -Val(txtReceiptAmt.Text)
            rs("OT5").Value = "CBC"
            rs("ON1").Value = Val(txtVchNo.Text)
            Dim rsAcc As DAO.Recordset
            ' The credit side always uses account 4; if that account row is missing, the Ledger
            ' row is saved without any account fields.
            rsAcc = cnDao.OpenRecordset("Select * From Account Where AccountId = 4")
            If Not rsAcc.EOF Then
                rs("AccountID").Value = rsAcc("AccountID").Value
                rs("AccountName").Value = rsAcc("AccountName").Value
                rs("AccountsGroupID").Value = rsAcc("AccountsGroupID").Value
                rs("AccountsGroupName").Value = rsAcc("AccountsGroupName").Value
                rs("UnderGroupID").Value = rsAcc("UnderGroupID").Value
                rs("UnderGroupName").Value = rsAcc("UnderGroupName").Value
            End If
            rsAcc.Close()
            rs.Update()
            rs.Close()

            rs = cnDao.OpenRecordset("Select * From Ledger Order By VoucherID")
            rs.AddNew()
            rs("VoucherID").Value = Val(txtVoucherID.Text)
            rs("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rs("TranType").Value = txtTransactionType.Text
            rs("Amount").Value = Val(txtReceiptAmt.Text)
            ' The debit row differs from the credit row only in its DC flag, the sign of Amount1,
            ' the OT5 text and the account it uses.
            rs("DC").Value = "D"
            rs("Amount1").Value = Val(txtReceiptAmt.Text)
            rs("OT5").Value = "Purchase"
            rs("ON1").Value = Val(txtVchNo.Text)
            ' The debit side always uses account 1, with the same missing-row behaviour as above.
            rsAcc = cnDao.OpenRecordset("Select * From Account Where AccountId = 1")
            If Not rsAcc.EOF Then
                rs("AccountID").Value = rsAcc("AccountID").Value
                rs("AccountName").Value = rsAcc("AccountName").Value
                rs("AccountsGroupID").Value = rsAcc("AccountsGroupID").Value
                rs("AccountsGroupName").Value = rsAcc("AccountsGroupName").Value
                rs("UnderGroupID").Value = rsAcc("UnderGroupID").Value
                rs("UnderGroupName").Value = rsAcc("UnderGroupName").Value
            End If
            rsAcc.Close()
            rs.Update()
            rs.Close()
        End If
    End Function
    ''' <summary>
    ''' Only the entry fields are cleared. Title, mobile number, age type, gender, doctor, voucher
    ''' ID and date keep their values and carry into the next entry.
    ''' </summary>
    Public Function CleanBox()
        txtVchNo.Text = ""
        txtPatientName.Text = ""
        txtAge.Text = ""
        txtWBC.Text = ""
        txtLYM.Text = ""
        txtMXD.Text = ""
        txtNEUT.Text = ""
        txtLYM1.Text = ""
        txtMXD1.Text = ""
        txtNEUT1.Text = ""
        txtRBC.Text = ""
        txtHGB.Text = ""
        txtHCT.Text = ""
        txtMCV.Text = ""
        txtMCH.Text = ""
        txtMCHC.Text = ""
        txtRDWSD.Text = ""
        txtRDWCV.Text = ""
        txtPLT.Text = ""
        txtMPV.Text = ""
        txtPDW.Text = ""
        txtPCT.Text = ""
        txtPLCR.Text = ""
        txtRemarks.Text = ""
        txtBalanceAmt.Text = ""
        txtReceiptAmt.Text = ""
        txtTotalAmount.Text = ""
        ' Total and balance both restart at the price from GetCBCPrice, since nothing has been
        ' received yet; Val turns a non-numeric price into 0.
        txtTotalAmount.Text = Val(GetCBCPrice)
        txtBalanceAmt.Text = Val(GetCBCPrice)
        ' Print and delete stay off until another step enables them, so a blank form cannot be
        ' printed or deleted.
        cmdPrint.Enabled = False
        cmdDelete.Enabled = False
        ' Resetting the caption puts GetSaveRecord back into insert mode.
        cmdSave.Text = "&Save"
        dtpDate.Focus()
    End Function
    Private Sub txtReceiptAmt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtReceiptAmt.KeyUp
        ' Balance is total minus receipt to two decimals: total 300 and receipt 120.5 give
        ' "179.50", and a receipt above the total gives a negative balance. KeyUp fires only on
        ' keyboard input, so a value set by code does not update the balance.
        txtBalanceAmt.Text = Format(Val(txtTotalAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub
    Private Sub txtTotalAmount_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTotalAmount.KeyUp
        ' This uses the same formula as the receipt handler, so editing either box keeps the
        ' balance in step.
        txtBalanceAmt.Text = Format(Val(txtTotalAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Sub

    ''' <summary>
    ''' The Printing table is emptied first, so it holds just this one row for the print form to
    ''' read. Company details come from the first Company row, and appending "" turns a Null field
    ''' into an empty string.
    ''' </summary>
    Public Function GetPrintRecord()
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rsP As DAO.Recordset
        rsP = cnDAOPrinting.OpenRecordset("Select * From Printing")
        Dim rsC As DAO.Recordset
        rsC = cnDao.OpenRecordset("Select * From Company")
        rsP.AddNew()
        rsP("T1").Value = txtPatientName.Text
        rsP("T2").Value = cboTitle.Text
        rsP("T3").Value = txtMobileNo.Text
        rsP("T4").Value = txtAge.Text
        rsP("T5").Value = cboAgeType.Text
        rsP("T6").Value = cboGender.Text
        rsP("T7").Value = cboDoctorName.Text
        ' The printed date uses a numeric day-month-year form, unlike the text stored by
        ' GetSaveRecord.
        rsP("T10").Value = Format(dtpDate.Value, "dd-MM-yyyy")
        rsP("T11").Value = Val(txtVchNo.Text)
        ' Test values are copied as typed, not through Val, so the printout can differ from the
        ' numbers saved.
        rsP("T31").Value = txtWBC.Text
        rsP("T32").Value = txtLYM.Text
        rsP("T33").Value = txtMXD.Text
        rsP("T34").Value = txtNEUT.Text
        rsP("T35").Value = txtLYM1.Text
        rsP("T36").Value = txtMXD1.Text
        rsP("T37").Value = txtNEUT1.Text
        rsP("T38").Value = txtRBC.Text
        rsP("T39").Value = txtHGB.Text
        rsP("T40").Value = txtHCT.Text
        rsP("T41").Value = txtMCV.Text
        rsP("T42").Value = txtMCH.Text
        rsP("T43").Value = txtMCHC.Text
        rsP("T44").Value = txtRDWSD.Text
        rsP("T45").Value = txtRDWCV.Text
        rsP("T46").Value = txtPLT.Text
        rsP("T47").Value = txtMPV.Text
        rsP("T48").Value = txtPDW.Text
        rsP("T49").Value = txtPCT.Text
        rsP("T50").Value = txtPLCR.Text
        rsP("C1").Value = rsC("CompanyName").Value & ""
        rsP("C2").Value = rsC("Address").Value & ""
        rsP("C3").Value = rsC("Address2").Value & ""
        rsP("C4").Value = rsC("City").Value & ""
        rsP("C5").Value = rsC("Phone").Value & ""
        rsP("C6").Value = rsC("Mobile").Value & ""
        rsP.Update()
        rsC.Close()
        rsP.Close()
    End Function

    ''' <summary>
    ''' The Printing row must exist before LoadAllFormats runs, and GetPrintEntryType tells the
    ''' print form which entry type it is showing. If GetPrintRecord raises an error, the print form
    ''' is not opened and the error is shown in a message box.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        On Error GoTo ErrHandler
        Call GetPrintRecord()
        GetPrintEntryType = "CBC Entry"
        My.Forms.frmPrintBill.MdiParent = My.Forms.MDIParent1
        My.Forms.frmPrintBill.Show()
        My.Forms.frmPrintBill.Activate()
        My.Forms.frmPrintBill.LoadAllFormats()
        My.Forms.frmPrintBill.cboFormat.Focus()
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub
    ''' <summary>
    ''' The highest VoucherID of the current transaction type is loaded; if none exists, the form is
    ''' left unchanged.
    ''' </summary>
    Private Sub cmdLast_Click(sender As Object, e As EventArgs) Handles cmdLast.Click
        If Val(txtVoucherID.Text) = 0 Then
            Call GetIDa()
        End If
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From CBCVoucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Desc")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            Call LvEditCBCEntry()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' This is the same as cmdLast, but takes the lowest VoucherID of the type.
    ''' </summary>
    Private Sub cmdFirst_Click(sender As Object, e As EventArgs) Handles cmdFirst.Click
        If Val(txtVoucherID.Text) = 0 Then
            Call GetIDa()
        End If
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From CBCVoucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Asc")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            Call LvEditCBCEntry()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Next and Prev step by VchNo, not VoucherID, within the current type. For example, from
    ''' voucher number 7 this loads the smallest number above 7, and at the end nothing changes.
    ''' </summary>
    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        If Val(txtVchNo.Text) = 0 Then
            Call GetVchNo()
        End If
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From CBCVoucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo > " & Val(txtVchNo.Text) & " Order By VchNo")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            Call LvEditCBCEntry()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' This loads the largest voucher number below the current one, so at the first voucher nothing
    ''' happens.
    ''' </summary>
    Private Sub cmdPrev_Click(sender As Object, e As EventArgs) Handles cmdPrev.Click
        If Val(txtVchNo.Text) = 0 Then
            Call GetVchNo()
        End If
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From CBCVoucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo < " & Val(txtVchNo.Text) & "  Order By VchNo Desc")
        If Not rs.EOF Then
            LyEdit = rs("VoucherID").Value
            Call LvEditCBCEntry()
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Deletion needs the typed password to equal My.Settings.DeletePassword, then a Yes on a
    ''' prompt that shows the voucher date. After deleting, CleanBox returns the form to insert
    ''' mode.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrHandler
        Dim RetVal As String
        RetVal = InputBox("Enter Delete Password")
        If RetVal = My.Settings.DeletePassword Then
            If MsgBox("Date: " & Format(dtpDate.Value, "dd-MM-yyyy") & vbCr & "Type: CBC Entry" & vbCr & "Are you sure you want to Delete this Voucher?", vbYesNo + vbQuestion, "") = vbYes Then
                ' Only the voucher, detail and ledger rows for this VoucherID are deleted.
                cnDao.Execute("delete * From CBCVoucher Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From CBCDetails Where VoucherID=" & Val(txtVoucherID.Text) & "")
                ' Ledger rows are matched on both VoucherID and TranType, as in the edit path of
                ' GetSaveRecord.
                cnDao.Execute("delete * From [Ledger] Where VoucherID=" & Val(txtVoucherID.Text) & " And TranType='" & Replace(txtTransactionType.Text, "'", "''") & "'")
                MsgBox("Voucher Deleted", vbInformation, "")
                Call CleanBox()
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub

End Class
