''' <summary>
''' Loads one stored record into its data-entry form so it can be changed or deleted, choosing the
''' record by the ID held in the shared LyEdit value. Each LvEdit routine opens a DAO recordset on
''' cnDao (the design editor uses cnDAOPrinting) with Val(LyEdit) in its WHERE clause. It copies the
''' columns into the form's boxes, grids or list views, closes the recordset, switches Save to
''' "&amp;Update", enables Delete (except in the design editor) and sets focus. Null columns become
''' an empty string through &amp; "" or 0 through an IIf test against DBNull.Value.
''' EditModifyVoucher reads a Voucher's TransactionType and calls the matching voucher editor after
''' resetting LyEdit, which every editor reads. Each LvEdit routine traps its own errors at PsError,
''' shows them in a message box and returns.
''' </summary>
Module modVoucherUpdate
    ''' <summary>
    ''' Fills frmTest1 from the Test row whose TestID equals Val(LyEdit). If no row matches, the
    ''' loop body never runs, the boxes keep whatever they held, and the buttons still switch to
    ''' update mode. If several rows matched, the last row's values would remain.
    ''' </summary>
    Public Function LvEditTest1()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        ' Setting MdiParent before Show opens the form inside MDIParent1 rather than as a separate
        ' top-level window.
        frmTest1.MdiParent = MDIParent1
        frmTest1.Show()
        ' Val reads the leading number of LyEdit and gives 0 when there is none, so "15" queries
        ' TestID = 15 and an empty or non-numeric LyEdit queries TestID = 0.
        rsTemp = cnDao.OpenRecordset("select * From Test Where TestID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmTest1.txtTestID.Text = rsTemp.Fields("TestID").Value
            ' Appending "" lets a null name load as an empty box, because a DBNull cannot be
            ' converted to the String that Text expects.
            frmTest1.txtTestName.Text = rsTemp.Fields("TestName").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmTest1.txtTestName.Focus()
        ' The ampersand makes U the button's keyboard access key.
        frmTest1.cmdSave.Text = "&Update"
        frmTest1.cmdDelete.Enabled = True
        Exit Function
PsError:
        ' The message shows "Error", the number, a line break and the description. Statements
        ' after the failing one are skipped, so later boxes and the button changes may not be
        ' applied.
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads one SubGroup row into frmTest's header boxes, then every Test row of that sub group
    ''' into frmTest.Grid. Both queries filter on Val(LyEdit), which here is a SubGroupID.
    ''' </summary>
    Public Function LvEditTest()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset, DUP As String
        ' DBNull.Value is one shared instance, so "field.Value Is MyData" is true exactly when the
        ' column is null. The IIf calls below use this to show 0 for null numbers.
        MyData = System.DBNull.Value
        frmTest.MdiParent = MDIParent1
        frmTest.Show()
        rsTemp = cnDao.OpenRecordset("select * From SubGroup Where SubGroupID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmTest.txtSubGroupID.Text = rsTemp.Fields("SubGroupID").Value
            frmTest.txtSubGroupName.Text = rsTemp.Fields("SubGroupName").Value & ""
            ' The test group's ID and name are read from columns of the SubGroup row itself, not
            ' looked up in TestGroup.
            frmTest.txtTestGroupID.Text = rsTemp.Fields("TestGroupID").Value & ""
            frmTest.cboTestGroupName.Text = rsTemp.Fields("TestGroupName").Value & ""
            frmTest.txtCost.Text = rsTemp.Fields("Cost").Value & ""
            frmTest.txtShortName.Text = rsTemp.Fields("ShortName").Value & ""
            frmTest.txtMethod.Text = rsTemp.Fields("Method").Value & ""
            frmTest.txtNotes.Text = rsTemp.Fields("Notes").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        ' The same Val(LyEdit) now filters Test rows by their SubGroupID, and the rows come back
        ' in ON1 order.
        rsTemp = cnDao.OpenRecordset("select * From Test Where SubGroupID =" & Val(LyEdit) & " Order By ON1")
        ' Clearing first keeps rows from a previously loaded sub group from mixing with this one's
        ' tests.
        frmTest.Grid.Rows.Clear()
        Do While rsTemp.EOF = False
            ' Rows.Add with one value puts TestID in cell 0 and returns the new row's index. DUP
            ' holds that index to address the other cells: the third test added gets index 2.
            DUP = frmTest.Grid.Rows.Add(rsTemp.Fields("TestID").Value)
            frmTest.Grid.Rows(DUP).Cells(1).Value = rsTemp.Fields("TestName").Value & ""
            frmTest.Grid.Rows(DUP).Cells(2).Value = rsTemp.Fields("Units").Value & ""
            frmTest.Grid.Rows(DUP).Cells(3).Value = rsTemp.Fields("OM2").Value & ""

            frmTest.Grid.Rows(DUP).Cells(4).Value = rsTemp.Fields("NormalRange").Value & ""
            ' A null bound shows as 0 and a stored bound such as 4.5 shows as 4.5. The IIf is
            ' needed because a DBNull cell value would be kept as DBNull.
            frmTest.Grid.Rows(DUP).Cells(5).Value = IIf(rsTemp.Fields("LowerRange1").Value Is MyData, 0, rsTemp.Fields("LowerRange1").Value)

            frmTest.Grid.Rows(DUP).Cells(6).Value = IIf(rsTemp.Fields("UpperRange1").Value Is MyData, 0, rsTemp.Fields("UpperRange1").Value)

            frmTest.Grid.Rows(DUP).Cells(7).Value = rsTemp.Fields("TestMethod").Value & ""
            frmTest.Grid.Rows(DUP).Cells(8).Value = rsTemp.Fields("Notes").Value & ""

            ' Cells 9 to 20 hold four more sets of normal-range text, lower bound and upper bound,
            ' in the order M, F, MCH, FCH. LvEditTestReport picks among the F, MCH and FCH sets by
            ' the Sex stored on each transaction.
            frmTest.Grid.Rows(DUP).Cells(9).Value = rsTemp.Fields("MNormalRange").Value & ""
            frmTest.Grid.Rows(DUP).Cells(10).Value = IIf(rsTemp.Fields("MLowerRange").Value Is MyData, 0, rsTemp.Fields("MLowerRange").Value)

            frmTest.Grid.Rows(DUP).Cells(11).Value = IIf(rsTemp.Fields("MUpperRange").Value Is MyData, 0, rsTemp.Fields("MUpperRange").Value)

            frmTest.Grid.Rows(DUP).Cells(12).Value = rsTemp.Fields("FNormalRange").Value & ""
            frmTest.Grid.Rows(DUP).Cells(13).Value = IIf(rsTemp.Fields("FLowerRange").Value Is MyData, 0, rsTemp.Fields("FLowerRange").Value)

            frmTest.Grid.Rows(DUP).Cells(14).Value = IIf(rsTemp.Fields("FUpperRange").Value Is MyData, 0, rsTemp.Fields("FUpperRange").Value)

            frmTest.Grid.Rows(DUP).Cells(15).Value = rsTemp.Fields("MCHNormalRange").Value & ""
            frmTest.Grid.Rows(DUP).Cells(16).Value = IIf(rsTemp.Fields("MCHLowerRange").Value Is MyData, 0, rsTemp.Fields("MCHLowerRange").Value)

            frmTest.Grid.Rows(DUP).Cells(17).Value = IIf(rsTemp.Fields("MCHUpperRange").Value Is MyData, 0, rsTemp.Fields("MCHUpperRange").Value)

            frmTest.Grid.Rows(DUP).Cells(18).Value = rsTemp.Fields("FCHNormalRange").Value & ""
            frmTest.Grid.Rows(DUP).Cells(19).Value = IIf(rsTemp.Fields("FCHLowerRange").Value Is MyData, 0, rsTemp.Fields("FCHLowerRange").Value)

            frmTest.Grid.Rows(DUP).Cells(20).Value = IIf(rsTemp.Fields("FCHUpperRange").Value Is MyData, 0, rsTemp.Fields("FCHUpperRange").Value)

            frmTest.Grid.Rows(DUP).Cells(21).Value = rsTemp.Fields("OM4").Value & ""
            ' ON6 and ON7 are numeric columns loaded like the bounds, with null shown as 0.
            frmTest.Grid.Rows(DUP).Cells(22).Value = IIf(rsTemp.Fields("ON6").Value Is MyData, 0, rsTemp.Fields("ON6").Value)
            frmTest.Grid.Rows(DUP).Cells(23).Value = IIf(rsTemp.Fields("ON7").Value Is MyData, 0, rsTemp.Fields("ON7").Value)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmTest.cboTestGroupName.Focus()
        frmTest.cmdSave.Text = "&Update"
        frmTest.cmdDelete.Enabled = True
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Fills frmTestGroup from the TestGroup row with TestGroupID = Val(LyEdit). It does not call
    ''' Show, so it only fills the form and leaves showing it to the caller.
    ''' </summary>
    Public Function LvEditTestGroup()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        rsTemp = cnDao.OpenRecordset("select * From TestGroup Where TestGroupID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmTestGroup.txtTestGroupID.Text = rsTemp.Fields("TestGroupID").Value
            frmTestGroup.txtTestGroupName.Text = rsTemp.Fields("TestGroupName").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmTestGroup.txtTestGroupName.Focus()
        frmTestGroup.cmdSave.Text = "&Update"
        frmTestGroup.cmdDelete.Enabled = True
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Reads the TestGroup table by TestGroupID, whatever the routine and form names suggest, and
    ''' fills frmSubGroup's name, short name, cost, print name, method and notes boxes. Like
    ''' LvEditTestGroup, it does not show the form.
    ''' </summary>
    Public Function LvEditSubGroup()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        rsTemp = cnDao.OpenRecordset("select * From TestGroup Where TestGroupID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmSubGroup.txtTestGroupID.Text = rsTemp.Fields("TestGroupID").Value
            frmSubGroup.txtTestGroupName.Text = rsTemp.Fields("TestGroupName").Value & ""
            frmSubGroup.txtShortName.Text = rsTemp.Fields("ShortName").Value & ""
            frmSubGroup.txtCost.Text = rsTemp.Fields("Cost").Value & ""
            frmSubGroup.txtPrintName.Text = rsTemp.Fields("PrintName").Value & ""
            frmSubGroup.txtMethod.Text = rsTemp.Fields("Method").Value & ""
            frmSubGroup.txtNotes.Text = rsTemp.Fields("Notes").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmSubGroup.txtTestGroupName.Focus()
        frmSubGroup.cmdSave.Text = "&Update"
        frmSubGroup.cmdDelete.Enabled = True
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Doctors are read from the Account table: this loads the Account row with AccountID =
    ''' Val(LyEdit) into frmDoctor after showing it as an MDI child.
    ''' </summary>
    Public Function LvEditDoctor()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        frmDoctor.MdiParent = MDIParent1
        frmDoctor.Show()
        rsTemp = cnDao.OpenRecordset("select * From Account Where AccountID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmDoctor.txtDoctorID.Text = rsTemp.Fields("AccountID").Value
            frmDoctor.txtDoctorName.Text = rsTemp.Fields("AccountName").Value & ""
            ' Boxes are not paired with columns by name. The email box takes the address column,
            ' the commission box takes ON1, and degree, the two address boxes and city take OT1 to
            ' OT4.
            frmDoctor.txtContactNo.Text = rsTemp.Fields("phone").Value & ""
            frmDoctor.txtCommissionRate.Text = rsTemp.Fields("ON1").Value & ""
            frmDoctor.txtEmail.Text = rsTemp.Fields("address").Value & ""
            frmDoctor.txtDegree.Text = rsTemp.Fields("OT1").Value & ""
            frmDoctor.txtAddress.Text = rsTemp.Fields("OT2").Value & ""
            frmDoctor.txtAddress2.Text = rsTemp.Fields("OT3").Value & ""
            frmDoctor.txtCity.Text = rsTemp.Fields("OT4").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmDoctor.txtDoctorName.Focus()
        frmDoctor.cmdSave.Text = "&Update"
        frmDoctor.cmdDelete.Enabled = True
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads the Account row with AccountID = Val(LyEdit) into frmAccounts without showing the
    ''' form.
    ''' </summary>
    Public Function LvEditAccount()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        rsTemp = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmAccounts.txtAccountID.Text = rsTemp.Fields("AccountID").Value
            frmAccounts.txtAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            frmAccounts.txtAddress.Text = rsTemp.Fields("Address").Value & ""
            frmAccounts.txtAddress2.Text = rsTemp.Fields("Address2").Value & ""
            frmAccounts.txtCity.Text = rsTemp.Fields("City").Value & ""
            frmAccounts.txtState.Text = rsTemp.Fields("State").Value & ""
            frmAccounts.txtPrintName.Text = rsTemp.Fields("PrintName").Value & ""
            frmAccounts.txtMobile1.Text = rsTemp.Fields("Phone").Value & ""
            frmAccounts.txtMobile2.Text = rsTemp.Fields("Mobile").Value & ""
            frmAccounts.txtTag.Text = rsTemp.Fields("Tag").Value & ""

            frmAccounts.txtAccountsGroupID.Text = rsTemp.Fields("AccountsGroupID").Value & ""
            frmAccounts.cboAccountsGroupName.Text = rsTemp.Fields("AccountsGroupName").Value & ""

            frmAccounts.txtEmail.Text = rsTemp.Fields("Email").Value & ""
            frmAccounts.txtContactPerson.Text = rsTemp.Fields("OT2").Value & ""
            ' DC shows as "Dr." only when it is exactly "D"; any other stored value, such as "C",
            ' shows as "Cr.".
            If rsTemp.Fields("DC").Value = "D" Then
                frmAccounts.cboDC.Text = "Dr."
            Else
                frmAccounts.cboDC.Text = "Cr."
            End If
            frmAccounts.txtOPBal.Text = rsTemp.Fields("OpBal").Value & ""
            frmAccounts.txtAmount1.Text = rsTemp.Fields("Amount1").Value & ""

            frmAccounts.txtUnderGroupID.Text = rsTemp.Fields("UnderGroupID").Value & ""
            frmAccounts.txtUnderGroupName.Text = rsTemp.Fields("UnderGroupName").Value & ""

            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmAccounts.cmdSave.Text = "&Update"
        frmAccounts.cmdDelete.Enabled = True
        frmAccounts.txtAccountName.Focus()
        frmAccounts.GetUserPositionModify()
        Exit Function

PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a BillSundry row into frmBillSundryGST, turning stored one-character codes back into
    ''' option-button choices.
    ''' </summary>
    Public Function LvEditBillSundry()
        On Error GoTo PsError
        Dim rsTemp As DAO.Recordset
        rsTemp = cnDao.OpenRecordset("Select * From BillSundry Where BillSundryID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmBillSundryGST.txtBillSundryID.Text = rsTemp.Fields("BillSundryID").Value
            frmBillSundryGST.txtBillSundryName.Text = rsTemp.Fields("BillSundryName").Value
            ' BillSundryType "+" selects Additive; every other value selects Subtractive.
            If rsTemp.Fields("BillSundryType").Value = "+" Then
                frmBillSundryGST.optAdditive.Checked = True
            Else
                frmBillSundryGST.optSubtractive.Checked = True
            End If
            ' Symbol picks one calculation option: "0" absolute amount, "%" percentage, "1" on
            ' weight, "2" on nug. Any other value checks none of them, so the option that was
            ' already checked stays checked.
            If rsTemp.Fields("Symbol").Value = "0" Then
                frmBillSundryGST.optAbsoluteAmount.Checked = True
            Else
                If rsTemp.Fields("Symbol").Value = "%" Then
                    frmBillSundryGST.optPercentage.Checked = True
                Else
                    If rsTemp.Fields("Symbol").Value = "1" Then
                        frmBillSundryGST.optOnWeight.Checked = True
                    Else
                        If rsTemp.Fields("Symbol").Value = "2" Then
                            frmBillSundryGST.optOnNug.Checked = True
                        End If
                    End If
                End If
            End If
            ' An empty ApplyOn leaves the combo's current text unchanged instead of blanking it.
            If rsTemp.Fields("ApplyOn").Value = "" Then

            Else
                frmBillSundryGST.cboApplyOn.Text = rsTemp.Fields("ApplyOn").Value & ""
            End If

            frmBillSundryGST.cboAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            ' The print name box is filled from the OT5 column.
            frmBillSundryGST.txtPrintName.Text = rsTemp.Fields("OT5").Value & ""
            frmBillSundryGST.txtPercentage.Text = rsTemp.Fields("Percentage").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmBillSundryGST.cmdSave.Text = "&Update"
        frmBillSundryGST.cmdDelete.Enabled = True
        frmBillSundryGST.txtBillSundryName.Focus()
        Exit Function

PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information + vbOKOnly, Nothing)
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a Voucher row into frmQuickPayment after showing it as an MDI child. EditModifyVoucher
    ''' sends both "Quick Payment" and "Quick Receipt" vouchers here.
    ''' </summary>
    Public Function LvEditQuickPayment()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        frmQuickPayment.MdiParent = MDIParent1
        frmQuickPayment.Show()
        ' Activate brings the form to the front when it was already open behind other children.
        frmQuickPayment.Activate()
        rsTemp = cnDao.OpenRecordset("Select * From Voucher Where VoucherID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmQuickPayment.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            frmQuickPayment.txtTransactionType.Text = rsTemp.Fields("TransactionType").Value
            ' The header label shows the transaction type in capitals, so "Quick Receipt" appears
            ' as "QUICK RECEIPT".
            frmQuickPayment.lblHeader.Text = UCase(rsTemp.Fields("TransactionType").Value)
            ' Only the date part of the stored value is assigned, so the time of day is dropped.
            frmQuickPayment.dtpDate.Value = CDate(rsTemp.Fields("EntryDate").Value).Date
            frmQuickPayment.txtVchNo.Text = rsTemp.Fields("VchNo").Value
            ' txtAccountID1 and cboAccountName1 are filled from ON5 and OT5, while txtAccountID
            ' and txtAccountName below come from the AccountID and AccountName columns.
            frmQuickPayment.txtAccountID1.Text = rsTemp.Fields("ON5").Value
            frmQuickPayment.cboAccountName1.Text = rsTemp.Fields("OT5").Value & ""
            frmQuickPayment.txtAccountID.Text = rsTemp.Fields("AccountID").Value
            frmQuickPayment.txtAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            ' ON8, ON9 and ON10 feed the amount, discount and payment boxes, each showing 0 when
            ' null.
            frmQuickPayment.txtAmount.Text = IIf(rsTemp.Fields("ON8").Value Is MyData, 0, rsTemp.Fields("ON8").Value)
            frmQuickPayment.txtDiscountAmt.Text = IIf(rsTemp.Fields("ON9").Value Is MyData, 0, rsTemp.Fields("ON9").Value)
            frmQuickPayment.txtPaymentAmount.Text = IIf(rsTemp.Fields("ON10").Value Is MyData, 0, rsTemp.Fields("ON10").Value)
            frmQuickPayment.cboLongNarration.Text = rsTemp.Fields("LongNarration").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmQuickPayment.cmdSave.Text = "&Update"
        frmQuickPayment.cmdDelete.Enabled = True
        frmQuickPayment.dtpDate.Focus()
        frmQuickPayment.GetUserPositionModify()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a Voucher row into frmBankEntry and translates its short TransactionType code into the
    ''' wording used by the entry-type combo.
    ''' </summary>
    Public Function LvEditBankEntry()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        frmBankEntry.MdiParent = MDIParent1
        frmBankEntry.Show()
        frmBankEntry.Activate()
        rsTemp = cnDao.OpenRecordset("Select * From Voucher Where VoucherID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmBankEntry.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            frmBankEntry.txtTranType.Text = rsTemp.Fields("TransactionType").Value
            frmBankEntry.dtpDate.Value = CDate(rsTemp.Fields("EntryDate").Value).Date
            ' Seven codes are mapped; "Online Trf", for example, shows as "Online Transfer". A
            ' code outside the list leaves the combo text as it was. The same seven codes route
            ' vouchers here in EditModifyVoucher, so a new bank code must be added in both places.
            If rsTemp.Fields("TransactionType").Value = "Chq Issd" Then
                frmBankEntry.cboEntryType.Text = "Cheque Issued"
            Else
                If rsTemp.Fields("TransactionType").Value = "Chq Recd" Then
                    frmBankEntry.cboEntryType.Text = "Cheque / Draft / RTGS Received"
                Else
                    If rsTemp.Fields("TransactionType").Value = "Deposit" Then
                        frmBankEntry.cboEntryType.Text = "Deposit Cash Into Bank"
                    Else
                        If rsTemp.Fields("TransactionType").Value = "Withdrawl" Then
                            frmBankEntry.cboEntryType.Text = "Withdraw Cash From Bank"
                        Else
                            If rsTemp.Fields("TransactionType").Value = "Bank Exp." Then
                                frmBankEntry.cboEntryType.Text = "Bank Expenses"
                            Else
                                If rsTemp.Fields("TransactionType").Value = "Online Trf" Then
                                    frmBankEntry.cboEntryType.Text = "Online Transfer"
                                Else
                                    If rsTemp.Fields("TransactionType").Value = "DD Issd" Then
                                        frmBankEntry.cboEntryType.Text = "Draft Issued"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            frmBankEntry.txtVchNo.Text = rsTemp.Fields("VchNo").Value
            ' txtAccountID1 comes from ON3, and the cheque date, cboAccountName1 and cheque number
            ' come from OT2, OT3 and OT4.
            frmBankEntry.txtAccountID1.Text = rsTemp.Fields("ON3").Value
            frmBankEntry.txtChequeDt.Text = rsTemp.Fields("OT2").Value & ""
            frmBankEntry.cboAccountName1.Text = rsTemp.Fields("OT3").Value & ""
            frmBankEntry.txtChequeNo.Text = rsTemp.Fields("OT4").Value & ""
            frmBankEntry.cboLongNarration.Text = rsTemp.Fields("LongNarration").Value & ""
            frmBankEntry.txtAccountID.Text = rsTemp.Fields("AccountID").Value
            frmBankEntry.txtAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            ' TotalAmount and BillSundryAmount feed the amount and discount boxes, with null shown
            ' as 0.
            frmBankEntry.txtAmount.Text = IIf(rsTemp.Fields("TotalAmount").Value Is MyData, 0, rsTemp.Fields("TotalAmount").Value)
            frmBankEntry.txtDiscountAmt.Text = IIf(rsTemp.Fields("BillSundryAmount").Value Is MyData, 0, rsTemp.Fields("BillSundryAmount").Value)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmBankEntry.cmdSave.Text = "&Update"
        frmBankEntry.cmdDelete.Enabled = True
        frmBankEntry.dtpDate.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Routes a voucher to its editor: reads the Voucher row for Val(LyEdit) and calls the LvEdit
    ''' routine matching its TransactionType. Types not listed open nothing. Without an error
    ''' handler of its own, an error in its query reaches the caller, while each called editor traps
    ''' its own errors.
    ''' </summary>
    Public Function EditModifyVoucher()

        Dim rsTemp As DAO.Recordset
        rsTemp = cnDao.OpenRecordset("Select * From Voucher Where VoucherID=" & Val(LyEdit) & "")
        While rsTemp.EOF = False
            If rsTemp.Fields("TransactionType").Value = "Quick Payment" Or rsTemp.Fields("TransactionType").Value = "Quick Receipt" Then
                ' LyEdit is reset to the row's VoucherID before each call because the called
                ' editor builds all its queries from LyEdit. This recordset stays open while the
                ' editor runs its own queries.
                LyEdit = rsTemp.Fields("VoucherID").Value : LvEditQuickPayment()
            ElseIf rsTemp.Fields("TransactionType").Value = "Chq Issd" Or rsTemp.Fields("TransactionType").Value = "Chq Recd" Or rsTemp.Fields("TransactionType").Value = "Deposit" Or rsTemp.Fields("TransactionType").Value = "Withdrawl" Or rsTemp.Fields("TransactionType").Value = "Bank Exp." Or rsTemp.Fields("TransactionType").Value = "Online Trf" Or rsTemp.Fields("TransactionType").Value = "DD Issd" Then
                ' All seven bank codes go to the one bank editor, which maps each to its combo
                ' wording.
                LyEdit = rsTemp.Fields("VoucherID").Value : LvEditBankEntry()
            ElseIf rsTemp.Fields("TransactionType").Value = "Journal" Then
                LyEdit = IIf(rsTemp.Fields("VoucherID").Value Is NULL, 0, rsTemp.Fields("VoucherID").Value) : LvEditJournalVoucher()
            ElseIf rsTemp.Fields("TransactionType").Value = "Sample Entry" Then
                LyEdit = IIf(rsTemp.Fields("VoucherID").Value Is NULL, 0, rsTemp.Fields("VoucherID").Value) : LvEditSampleEntry()
            ElseIf rsTemp.Fields("TransactionType").Value = "Patient Entry" Then
                LyEdit = IIf(rsTemp.Fields("VoucherID").Value Is NULL, 0, rsTemp.Fields("VoucherID").Value) : LvEditPatientEntry()
            ElseIf rsTemp.Fields("TransactionType").Value = "Test Report" Then
                ' Test Report vouchers are read from the same Voucher, Transaction and
                ' Transaction1 rows as Patient Entry vouchers but open the result-entry editor.
                LyEdit = IIf(rsTemp.Fields("VoucherID").Value Is NULL, 0, rsTemp.Fields("VoucherID").Value) : LvEditTestReport()
            End If
            rsTemp.MoveNext()
        End While
        rsTemp.Close()
    End Function
    ''' <summary>
    ''' Loads a journal voucher. The Voucher row fills frmJournal's header boxes, then each Ledger
    ''' row with the same VoucherID becomes one line of the Lv1 list view.
    ''' </summary>
    Public Function LvEditJournalVoucher()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        Dim AddNewRow As String
        MyData = System.DBNull.Value
        frmJournal.MdiParent = MDIParent1
        frmJournal.Show()
        frmJournal.Activate()
        rsTemp = cnDao.OpenRecordset("Select * From Voucher Where VoucherID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmJournal.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            frmJournal.txtTranType.Text = rsTemp.Fields("TransactionType").Value
            frmJournal.txtVchNo.Text = rsTemp.Fields("VchNo").Value
            frmJournal.txtLongNarration.Text = rsTemp.Fields("LongNarration").Value & ""
            frmJournal.dtpDate.Value = CDate(rsTemp.Fields("EntryDate").Value).Date
            frmJournal.txtOT1.Text = rsTemp.Fields("OT1").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        ' Ledger lines are taken in the order the database returns them, since no Order By is
        ' given.
        rsTemp = cnDao.OpenRecordset("Select * From Ledger Where VoucherID=" & Val(LyEdit) & "")
        frmJournal.Lv1.Items.Clear()
        Do While rsTemp.EOF = False
            ' Each item starts with its 1-based line number as text, "3" for the third line.
            AddNewRow = frmJournal.Lv1.Items.Count + 1
            Dim itmX As New ListViewItem(AddNewRow)
            ' Five blank sub-items make indexes 0 to 5 usable, because SubItems(0) is the item's
            ' own text and the lines below write up to index 5.
            For I = 1 To 5
                itmX.SubItems.Add("")
            Next
            frmJournal.Lv1.Items.Add(itmX)
            itmX.Font = New Font(itmX.Font, FontStyle.Regular)
            ' Writing SubItems(0) replaces the line number with the AccountID, shown as 0 when
            ' null.
            itmX.SubItems(0).Text = IIf(rsTemp.Fields("AccountID").Value Is MyData, 0, rsTemp.Fields("AccountID").Value)
            itmX.SubItems(1).Text = rsTemp.Fields("DC").Value & ""
            itmX.SubItems(2).Text = rsTemp.Fields("AccountName").Value & ""
            ' The amount goes in the debit column (3) when DC is "D" and in the credit column (4)
            ' otherwise, leaving the other blank. Format gives two decimals, so 1250 shows as
            ' "1250.00" and a null amount as "0.00".
            If rsTemp.Fields("DC").Value = "D" Then
                itmX.SubItems(3).Text = Format(IIf(rsTemp.Fields("Amount").Value Is MyData, 0, rsTemp.Fields("Amount").Value), "0.00")
            Else
                itmX.SubItems(4).Text = Format(IIf(rsTemp.Fields("Amount").Value Is MyData, 0, rsTemp.Fields("Amount").Value), "0.00")
            End If
            itmX.SubItems(5).Text = rsTemp.Fields("ShortNarration").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmJournal.TotAmt()
        frmJournal.cmdSave.Text = "&Update"
        frmJournal.cmdPrint.Enabled = True
        frmJournal.cmdDelete.Enabled = True
        frmJournal.dtpDate.Focus()
        SetAlternateColor(frmJournal.Lv1, Color.White, Color.FromArgb(234, 237, 247))
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a sample-entry voucher in three passes: its Transaction lines into Lv1 in
    ''' TransactionID order, the Voucher header into the boxes, and its BillSundryTransaction
    ''' charges into Lv2. TotAmt and GetTotCharges then run on the filled lists.
    ''' </summary>
    Public Function LvEditSampleEntry()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset, rsTemp1 As DAO.Recordset
        Dim AddNewRow As String
        MyData = System.DBNull.Value
        frmSampleEntry.MdiParent = MDIParent1
        frmSampleEntry.Show()
        frmSampleEntry.Activate()

        rsTemp = cnDao.OpenRecordset("Select * From Transaction Where VoucherID=" & Val(LyEdit) & " Order By TransactionID")
        frmSampleEntry.Lv1.Items.Clear()
        Do While rsTemp.EOF = False
            AddNewRow = frmSampleEntry.Lv1.Items.Count + 1
            Dim itmX As New ListViewItem(AddNewRow)
            ' Nineteen blank sub-items make indexes 0 to 19 valid, as a line edit writes up to 18,
            ' and setting SubItems(0) overwrites the row number.
            For I = 1 To 19
                itmX.SubItems.Add("")
            Next
            frmSampleEntry.Lv1.Items.Add(itmX)
            itmX.Font = New Font(itmX.Font, FontStyle.Regular)
            ' Cell 0 takes PartyID in place of the row number. Null IDs and the null price, cost
            ' and profit values below show as 0.
            itmX.SubItems(0).Text = IIf(rsTemp.Fields("PartyID").Value Is MyData, 0, rsTemp.Fields("PartyID").Value) & ""
            itmX.SubItems(1).Text = rsTemp.Fields("TransactionID").Value & ""
            itmX.SubItems(2).Text = rsTemp.Fields("PartyName").Value & ""
            itmX.SubItems(3).Text = rsTemp.Fields("PatientName").Value & ""
            itmX.SubItems(4).Text = IIf(rsTemp.Fields("DoctorID").Value Is MyData, 0, rsTemp.Fields("DoctorID").Value)
            itmX.SubItems(5).Text = rsTemp.Fields("DoctorName").Value & ""
            itmX.SubItems(6).Text = IIf(rsTemp.Fields("TestID").Value Is MyData, 0, rsTemp.Fields("TestID").Value)

            itmX.SubItems(7).Text = rsTemp.Fields("TestName").Value & ""
            ' PurchasePrice, Cost and Profit are loaded as stored, not recalculated here.
            itmX.SubItems(8).Text = IIf(rsTemp.Fields("PurchasePrice").Value Is MyData, 0, rsTemp.Fields("PurchasePrice").Value)

            itmX.SubItems(9).Text = IIf(rsTemp.Fields("Cost").Value Is MyData, 0, rsTemp.Fields("Cost").Value)

            itmX.SubItems(10).Text = IIf(rsTemp.Fields("Profit").Value Is MyData, 0, rsTemp.Fields("Profit").Value)
            itmX.SubItems(11).Text = rsTemp.Fields("OT1").Value & ""

            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        rsTemp = cnDao.OpenRecordset("Select * From Voucher Where VoucherID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmSampleEntry.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            frmSampleEntry.txtTransactionType.Text = rsTemp.Fields("TransactionType").Value
            frmSampleEntry.txtVchNo.Text = rsTemp.Fields("VchNo").Value
            frmSampleEntry.dtpDate.Value = CDate(rsTemp.Fields("EntryDate").Value).Date
            frmSampleEntry.txtAccountID.Text = rsTemp.Fields("AccountID").Value & ""
            frmSampleEntry.txtAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        ' Charge lines are filtered by the same Val(LyEdit), read as their VoucherID.
        rsTemp = cnDao.OpenRecordset("Select * From BillSundryTransaction Where VoucherID=" & Val(LyEdit) & "")
        frmSampleEntry.Lv2.Items.Clear()
        Do While rsTemp.EOF = False
            AddNewRow = frmSampleEntry.Lv2.Items.Count + 1
            Dim itmX As New ListViewItem(AddNewRow)
            ' Eight blank sub-items make indexes 0 to 8 valid for the charge columns set below.
            For I = 1 To 8
                itmX.SubItems.Add("")
            Next
            frmSampleEntry.Lv2.Items.Add(itmX)
            itmX.SubItems(0).Text = rsTemp.Fields("BillSundryID").Value
            itmX.SubItems(1).Text = rsTemp.Fields("BillSundryName").Value & ""
            itmX.SubItems(2).Text = rsTemp.Fields("OnValue").Value & ""
            itmX.SubItems(3).Text = rsTemp.Fields("Percentage").Value & ""
            ' The charge's Symbol, AccountID and AccountName come from the BillSundry master, not
            ' from the transaction row. If no master row matches, columns 4, 7 and 8 stay blank.
            ' This inner recordset is opened and closed once per charge line.
            rsTemp1 = cnDao.OpenRecordset("Select * From BillSundry Where BillSundryID=" & rsTemp.Fields("BillSundryID").Value & "")
            If rsTemp1.EOF = False Then
                itmX.SubItems(4).Text = rsTemp1.Fields("Symbol").Value & ""
                itmX.SubItems(7).Text = rsTemp1.Fields("AccountID").Value & ""
                itmX.SubItems(8).Text = rsTemp1.Fields("AccountName").Value & ""
            End If
            rsTemp1.Close()
            itmX.SubItems(5).Text = rsTemp.Fields("BillSundryType").Value & ""
            ' Appending "" turns a null amount into an empty string.
            itmX.SubItems(6).Text = rsTemp.Fields("Amount").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmSampleEntry.TotAmt()
        frmSampleEntry.GetTotCharges()
        frmSampleEntry.cmdSave.Text = "&Update"
        frmSampleEntry.cmdPrint.Enabled = True
        frmSampleEntry.cmdDelete.Enabled = True
        frmSampleEntry.dtpDate.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a Design row from the cnDAOPrinting connection, not cnDao, into frmDesign. Its columns
    ''' are assigned without null handling, so a null column raises a conversion error that PsError
    ''' reports. Delete is not enabled here.
    ''' </summary>
    Public Function LvEditDesign()
        On Error GoTo PsError
        Dim rsTemp As DAO.Recordset
        rsTemp = cnDAOPrinting.OpenRecordset("Select * From Design Where DesignID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmDesign.txtDesignID.Text = rsTemp.Fields("DesignID").Value
            frmDesign.txtDesignName.Text = rsTemp.Fields("DesignName").Value
            frmDesign.cboTransactionType.Text = rsTemp.Fields("TransactionType").Value
            frmDesign.txtPath.Text = rsTemp.Fields("Path").Value
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmDesign.cmdSave.Text = "&Update"
        frmDesign.txtDesignName.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, Nothing)
        Exit Function
    End Function
    ''' <summary>
    ''' Loads an AccountsGroup row into frmAccountsGroup without showing the form.
    ''' </summary>
    Public Function LvEditAccountGroup()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        rsTemp = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmAccountsGroup.txtAccountsGroupID.Text = rsTemp.Fields("AccountsGroupID").Value
            frmAccountsGroup.txtAccountsGroupName.Text = rsTemp.Fields("AccountsGroupName").Value & ""
            ' A null or zero UnderGroupID marks the group as primary and leaves the under-group
            ' combo untouched. Any other ID, 7 for example, clears the primary box and shows the
            ' stored UnderGroup name.
            If IIf(rsTemp.Fields("UnderGroupID").Value Is MyData, 0, rsTemp.Fields("UnderGroupID").Value) = 0 Then
                frmAccountsGroup.chkPrimaryGroup.Checked = True
            Else
                frmAccountsGroup.chkPrimaryGroup.Checked = False
                frmAccountsGroup.cboUnderGroup.Text = rsTemp.Fields("UnderGroup").Value & ""
            End If
            frmAccountsGroup.txtTag.Text = rsTemp.Fields("Tag").Value
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmAccountsGroup.cmdSave.Text = "&Update"
        frmAccountsGroup.cmdDelete.Enabled = True
        frmAccountsGroup.txtAccountsGroupName.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a CBC entry. The CBCDetails row with this VoucherID fills the twenty count boxes, then
    ''' the CBCVoucher row fills the number, date, patient, doctor, remarks and amount boxes.
    ''' </summary>
    Public Function LvEditCBCEntry()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        frmCBCEntry.MdiParent = MDIParent1
        frmCBCEntry.Show()
        frmCBCEntry.Activate()
        rsTemp = cnDao.OpenRecordset("Select * From CBCDetails Where VoucherID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmCBCEntry.txtWBC.Text = rsTemp.Fields("WBC").Value & ""
            frmCBCEntry.txtLYM.Text = rsTemp.Fields("LYM").Value & ""
            frmCBCEntry.txtMXD.Text = rsTemp.Fields("MXD").Value & ""
            frmCBCEntry.txtNEUT.Text = rsTemp.Fields("NEUT").Value & ""
            frmCBCEntry.txtLYM1.Text = rsTemp.Fields("LYM1").Value & ""
            frmCBCEntry.txtMXD1.Text = rsTemp.Fields("MXD1").Value & ""
            frmCBCEntry.txtNEUT1.Text = rsTemp.Fields("NEUT1").Value & ""
            frmCBCEntry.txtRBC.Text = rsTemp.Fields("RBC").Value & ""
            frmCBCEntry.txtHGB.Text = rsTemp.Fields("HGB").Value & ""
            frmCBCEntry.txtHCT.Text = rsTemp.Fields("HCT").Value & ""
            frmCBCEntry.txtMCV.Text = rsTemp.Fields("MCV").Value & ""
            frmCBCEntry.txtMCH.Text = rsTemp.Fields("MCH").Value & ""
            frmCBCEntry.txtMCHC.Text = rsTemp.Fields("MCHC").Value & ""
            frmCBCEntry.txtRDWSD.Text = rsTemp.Fields("RDWSD").Value & ""
            frmCBCEntry.txtRDWCV.Text = rsTemp.Fields("RDWCV").Value & ""
            frmCBCEntry.txtPLT.Text = rsTemp.Fields("PLT").Value & ""
            frmCBCEntry.txtMPV.Text = rsTemp.Fields("MPV").Value & ""
            frmCBCEntry.txtPDW.Text = rsTemp.Fields("PDW").Value & ""
            frmCBCEntry.txtPCT.Text = rsTemp.Fields("PCT").Value & ""
            frmCBCEntry.txtPLCR.Text = rsTemp.Fields("PLCR").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        rsTemp = cnDao.OpenRecordset("Select * From CBCVoucher Where VoucherID=" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmCBCEntry.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            frmCBCEntry.txtVchNo.Text = rsTemp.Fields("VchNo").Value & ""
            ' EntryDate is formatted as day, abbreviated month and two-digit year text, then
            ' converted back to a date on assignment. Only the day survives, and the conversion
            ' relies on the current culture reading that pattern.
            frmCBCEntry.dtpDate.Value = Format(rsTemp.Fields("EntryDate").Value, "dd-MMM-yy")
            frmCBCEntry.cboTitle.Text = rsTemp.Fields("Title").Value & ""
            frmCBCEntry.txtPatientName.Text = rsTemp.Fields("PatientName").Value & ""
            frmCBCEntry.txtMobileNo.Text = rsTemp.Fields("MobileNo").Value & ""
            frmCBCEntry.txtAge.Text = rsTemp.Fields("Age").Value & ""
            frmCBCEntry.cboAgeType.Text = rsTemp.Fields("AgeType").Value & ""
            frmCBCEntry.cboGender.Text = rsTemp.Fields("Gender").Value & ""
            frmCBCEntry.txtDoctorID.Text = rsTemp.Fields("DoctorID").Value & ""
            frmCBCEntry.cboDoctorName.Text = rsTemp.Fields("DoctorName").Value & ""
            frmCBCEntry.txtRemarks.Text = rsTemp.Fields("LongNarration").Value & ""
            ' The total, receipt and balance boxes show 0 when their columns are null.
            frmCBCEntry.txtTotalAmount.Text = IIf(rsTemp.Fields("TotalAmount").Value Is MyData, 0, rsTemp.Fields("TotalAmount").Value)
            frmCBCEntry.txtReceiptAmt.Text = IIf(rsTemp.Fields("ReceiptAmt").Value Is MyData, 0, rsTemp.Fields("ReceiptAmt").Value)
            frmCBCEntry.txtBalanceAmt.Text = IIf(rsTemp.Fields("BalanceAmt").Value Is MyData, 0, rsTemp.Fields("BalanceAmt").Value)

            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        frmCBCEntry.cmdSave.Text = "&Update"
        frmCBCEntry.cmdDelete.Enabled = True
        frmCBCEntry.cmdPrint.Enabled = True
        frmCBCEntry.dtpDate.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a patient-entry voucher. The Voucher row fills the patient, doctor, payment and date
    ''' boxes, its Transaction rows fill GridTest, and its Transaction1 rows fill Grid. TotAmt then
    ''' runs on the loaded values.
    ''' </summary>
    Public Function LvEditPatientEntry()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset, rsTemp1 As DAO.Recordset
        Dim DUP As String
        MyData = System.DBNull.Value
        frmPatientEntry.MdiParent = MDIParent1
        frmPatientEntry.Show()
        frmPatientEntry.Activate()
        rsTemp = cnDao.OpenRecordset("select * From Voucher Where VoucherID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmPatientEntry.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            ' A null VchNo shows as 0.
            frmPatientEntry.txtVchNo.Text = IIf(rsTemp.Fields("VchNo").Value Is MyData, 0, rsTemp.Fields("VchNo").Value)
            frmPatientEntry.dtpDate.Value = CDate(rsTemp.Fields("EntryDate").Value).Date

            frmPatientEntry.txtNarration.Text = rsTemp.Fields("LongNarration").Value & ""


            ' The basic, extra, discount, net and receipt boxes read TotalWeight, Polish,
            ' NetWeight, TotalAmount and Tounch. LvEditTestReport reads several of the same
            ' columns, so a change to this mapping may need matching there.
            frmPatientEntry.txtBasicAmt.Text = IIf(rsTemp.Fields("TotalWeight").Value Is MyData, 0, rsTemp.Fields("TotalWeight").Value)
            frmPatientEntry.txtExtra.Text = IIf(rsTemp.Fields("Polish").Value Is MyData, 0, rsTemp.Fields("Polish").Value)
            frmPatientEntry.txtDiscountAmt.Text = IIf(rsTemp.Fields("NetWeight").Value Is MyData, 0, rsTemp.Fields("NetWeight").Value)
            frmPatientEntry.txtNetAmount.Text = IIf(rsTemp.Fields("TotalAmount").Value Is MyData, 0, rsTemp.Fields("TotalAmount").Value)
            frmPatientEntry.txtReceiptAmt.Text = IIf(rsTemp.Fields("Tounch").Value Is MyData, 0, rsTemp.Fields("Tounch").Value)

            frmPatientEntry.txtAccountID.Text = IIf(rsTemp.Fields("AccountID").Value Is MyData, 0, rsTemp.Fields("AccountID").Value)
            frmPatientEntry.cboAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            frmPatientEntry.txtDoctorID.Text = IIf(rsTemp.Fields("DoctorID").Value Is MyData, 0, rsTemp.Fields("DoctorID").Value)
            frmPatientEntry.cboDoctorName.Text = rsTemp.Fields("DoctorName").Value & ""
            frmPatientEntry.txtPatientName.Text = rsTemp.Fields("PatientName").Value & ""
            frmPatientEntry.txtAddress.Text = rsTemp.Fields("Address").Value & ""
            frmPatientEntry.txtCity.Text = rsTemp.Fields("City").Value & ""
            frmPatientEntry.txtMobileNo.Text = rsTemp.Fields("ContactNo").Value & ""
            frmPatientEntry.txtAge.Text = rsTemp.Fields("Age").Value & ""
            frmPatientEntry.cboAgeType.Text = rsTemp.Fields("AgeType").Value & ""
            frmPatientEntry.cboGender.Text = rsTemp.Fields("Sex").Value & ""
            frmPatientEntry.cboCategory.Text = rsTemp.Fields("OT1").Value & ""
            frmPatientEntry.txtRefNo.Text = rsTemp.Fields("OT2").Value & ""
            frmPatientEntry.txtEmail.Text = rsTemp.Fields("OT3").Value & ""
            frmPatientEntry.cboDepartment.Text = rsTemp.Fields("OT4").Value & ""
            frmPatientEntry.cboTitle.Text = rsTemp.Fields("OT5").Value & ""
            frmPatientEntry.txtWeight.Text = rsTemp.Fields("OT7").Value & ""
            ' CDate of a null raises an error that jumps to PsError, leaving the remaining boxes
            ' and both grids unfilled. The reporting and sample times are assigned to their
            ' pickers without conversion.
            frmPatientEntry.dtpReportingDate.Value = CDate(rsTemp.Fields("ReportingDate").Value).Date
            frmPatientEntry.dtpReportingTime.Value = rsTemp.Fields("ReportingTime").Value
            frmPatientEntry.dtpSampleDate.Value = CDate(rsTemp.Fields("OD1").Value).Date
            frmPatientEntry.dtpSampleTime.Value = rsTemp.Fields("OD2").Value
            frmPatientEntry.txtCashAmt.Text = IIf(rsTemp.Fields("CashAmt").Value Is MyData, 0, rsTemp.Fields("CashAmt").Value)
            frmPatientEntry.txtCardAmt.Text = IIf(rsTemp.Fields("CardAmt").Value Is MyData, 0, rsTemp.Fields("CardAmt").Value)
            frmPatientEntry.txtDiscountPercentage.Text = IIf(rsTemp.Fields("PolishPercentage").Value Is MyData, 0, rsTemp.Fields("PolishPercentage").Value)
            ' A nonzero ON10 is looked up in Account and that account's name is shown as the bank.
            ' A null or 0 value skips the lookup and leaves the bank combo as it was.
            If IIf(rsTemp.Fields("ON10").Value Is MyData, 0, rsTemp.Fields("ON10").Value) <> 0 Then
                rsTemp1 = cnDao.OpenRecordset("Select * From Account where AccountID=" & IIf(rsTemp.Fields("ON10").Value Is MyData, 0, rsTemp.Fields("ON10").Value) & "")
                If rsTemp1.EOF = False Then
                    frmPatientEntry.cboBankName.Text = rsTemp1.Fields("AccountName").Value & ""
                End If
                rsTemp1.Close()
            End If
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        ' Test lines are sorted by SubGroupName, then Weight, so each sub group's tests sit
        ' together in weight order.
        rsTemp = cnDao.OpenRecordset("select * From Transaction Where VoucherID =" & Val(LyEdit) & " Order By SubGroupName,Weight")
        frmPatientEntry.GridTest.Rows.Clear()
        Do While rsTemp.EOF = False
            ' Cell 0 gets the TestID, and DUP holds the new row's index for the cells below.
            DUP = frmPatientEntry.GridTest.Rows.Add(rsTemp.Fields("TestID").Value)
            frmPatientEntry.GridTest.Rows(DUP).Cells(1).Value = rsTemp.Fields("TestName").Value & ""
            frmPatientEntry.GridTest.Rows(DUP).Cells(2).Value = rsTemp.Fields("SubGroupName").Value & ""

            frmPatientEntry.GridTest.Rows(DUP).Cells(3).Value = rsTemp.Fields("NormalRange").Value & ""
            frmPatientEntry.GridTest.Rows(DUP).Cells(4).Value = rsTemp.Fields("Units").Value & ""
            frmPatientEntry.GridTest.Rows(DUP).Cells(5).Value = IIf(rsTemp.Fields("SubGroupID").Value Is MyData, 0, rsTemp.Fields("SubGroupID").Value)
            frmPatientEntry.GridTest.Rows(DUP).Cells(6).Value = IIf(rsTemp.Fields("TestGroupID").Value Is MyData, 0, rsTemp.Fields("TestGroupID").Value)
            frmPatientEntry.GridTest.Rows(DUP).Cells(7).Value = rsTemp.Fields("TestGroupName").Value & ""
            frmPatientEntry.GridTest.Rows(DUP).Cells(8).Value = rsTemp.Fields("Result").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()

        ' Transaction1 rows, one per charged sub group with its cost, fill Grid in TransactionID
        ' order.
        rsTemp = cnDao.OpenRecordset("select * From Transaction1 Where VoucherID =" & Val(LyEdit) & " Order By TransactionID")
        frmPatientEntry.Grid.Rows.Clear()
        Do While rsTemp.EOF = False
            DUP = frmPatientEntry.Grid.Rows.Add(rsTemp.Fields("SubGroupID").Value)
            frmPatientEntry.Grid.Rows(DUP).Cells(1).Value = rsTemp.Fields("SubGroupName").Value & ""
            frmPatientEntry.Grid.Rows(DUP).Cells(2).Value = IIf(rsTemp.Fields("Cost").Value Is MyData, 0, rsTemp.Fields("Cost").Value)
            frmPatientEntry.Grid.Rows(DUP).Cells(3).Value = rsTemp.Fields("OT1").Value & ""
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmPatientEntry.TotAmt()
        frmPatientEntry.cmdSave.Text = "&Update"
        frmPatientEntry.cmdPrint.Enabled = True
        frmPatientEntry.cmdDelete.Enabled = True
        frmPatientEntry.dtpDate.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a test-report voucher. The Voucher row fills the header and payment boxes, and the
    ''' Transaction rows build a grouped result grid: one header row per sub group, each followed by
    ''' its tests with their normal ranges. The Transaction1 rows fill GridSubGroup, and focus ends
    ''' on the first test's result cell.
    ''' </summary>
    Public Function LvEditTestReport()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset, rsTemp1 As DAO.Recordset
        Dim DUP As String
        MyData = System.DBNull.Value
        frmTestReport.MdiParent = MDIParent1
        frmTestReport.Show()
        frmTestReport.Activate()
        rsTemp = cnDao.OpenRecordset("select * From Voucher Where VoucherID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            frmTestReport.txtVoucherID.Text = rsTemp.Fields("VoucherID").Value
            frmTestReport.txtVchNo.Text = IIf(rsTemp.Fields("VchNo").Value Is MyData, 0, rsTemp.Fields("VchNo").Value)
            frmTestReport.dtpDate.Value = CDate(rsTemp.Fields("EntryDate").Value).Date

            frmTestReport.txtNarration.Text = rsTemp.Fields("LongNarration").Value & ""

            ' These amount boxes read columns named unlike the boxes, shared with
            ' LvEditPatientEntry: TotalWeight, NetWeight, Polish, Tounch, ReceivedWeight,
            ' NetAmount and TotalAmount.
            frmTestReport.txtBasicAmt.Text = IIf(rsTemp.Fields("TotalWeight").Value Is MyData, 0, rsTemp.Fields("TotalWeight").Value)
            frmTestReport.txtDiscountAmt.Text = IIf(rsTemp.Fields("NetWeight").Value Is MyData, 0, rsTemp.Fields("NetWeight").Value)
            frmTestReport.txtExtra.Text = IIf(rsTemp.Fields("Polish").Value Is MyData, 0, rsTemp.Fields("Polish").Value)

            frmTestReport.txtAdvance.Text = IIf(rsTemp.Fields("Tounch").Value Is MyData, 0, rsTemp.Fields("Tounch").Value)
            frmTestReport.txtReceiptAmt.Text = IIf(rsTemp.Fields("ReceivedWeight").Value Is MyData, 0, rsTemp.Fields("ReceivedWeight").Value)
            frmTestReport.txtNetBal.Text = IIf(rsTemp.Fields("NetAmount").Value Is MyData, 0, rsTemp.Fields("NetAmount").Value)

            frmTestReport.txtReceiptAmt.Text = IIf(rsTemp.Fields("ReceivedWeight").Value Is MyData, 0, rsTemp.Fields("ReceivedWeight").Value)
            frmTestReport.txtBalanceAmt.Text = IIf(rsTemp.Fields("TotalAmount").Value Is MyData, 0, rsTemp.Fields("TotalAmount").Value)

            frmTestReport.txtAccountID.Text = IIf(rsTemp.Fields("AccountID").Value Is MyData, 0, rsTemp.Fields("AccountID").Value)
            frmTestReport.cboAccountName.Text = rsTemp.Fields("AccountName").Value & ""
            frmTestReport.txtDoctorID.Text = IIf(rsTemp.Fields("DoctorID").Value Is MyData, 0, rsTemp.Fields("DoctorID").Value)
            frmTestReport.cboDoctorName.Text = rsTemp.Fields("DoctorName").Value & ""
            frmTestReport.txtPatientName.Text = rsTemp.Fields("PatientName").Value & ""
            frmTestReport.txtAddress.Text = rsTemp.Fields("Address").Value & ""
            frmTestReport.txtCity.Text = rsTemp.Fields("City").Value & ""
            frmTestReport.txtMobileNo.Text = rsTemp.Fields("ContactNo").Value & ""
            frmTestReport.txtAge.Text = rsTemp.Fields("Age").Value & ""
            frmTestReport.cboAgeType.Text = rsTemp.Fields("AgeType").Value & ""
            frmTestReport.cboGender.Text = rsTemp.Fields("Sex").Value & ""
            frmTestReport.cboCategory.Text = rsTemp.Fields("OT1").Value & ""
            frmTestReport.txtRefNo.Text = rsTemp.Fields("OT2").Value & ""
            frmTestReport.txtEmail.Text = rsTemp.Fields("OT3").Value & ""
            frmTestReport.cboDepartment.Text = rsTemp.Fields("OT4").Value & ""
            frmTestReport.cboTitle.Text = rsTemp.Fields("OT5").Value & ""
            frmTestReport.txtWeight.Text = rsTemp.Fields("OT7").Value & ""
            frmTestReport.dtpReportingDate.Value = CDate(rsTemp.Fields("ReportingDate").Value).Date
            frmTestReport.dtpReportingTime.Value = rsTemp.Fields("ReportingTime").Value
            frmTestReport.dtpSampleDate.Value = CDate(rsTemp.Fields("OD1").Value).Date
            frmTestReport.dtpSampleTime.Value = rsTemp.Fields("OD2").Value

            ' CashAmt and CardAmt feed the boxes ending in 1, while CashAmt1 and CardAmt1 below
            ' feed the unsuffixed boxes. ON10 goes to the card account ID box.
            frmTestReport.txtCashAmt1.Text = IIf(rsTemp.Fields("CashAmt").Value Is MyData, 0, rsTemp.Fields("CashAmt").Value)
            frmTestReport.txtCardAmt1.Text = IIf(rsTemp.Fields("CardAmt").Value Is MyData, 0, rsTemp.Fields("CardAmt").Value)
            frmTestReport.txtCardAccountID.Text = IIf(rsTemp.Fields("ON10").Value Is MyData, 0, rsTemp.Fields("ON10").Value)

            frmTestReport.txtCashAmt.Text = IIf(rsTemp.Fields("CashAmt1").Value Is MyData, 0, rsTemp.Fields("CashAmt1").Value)
            frmTestReport.txtCardAmt.Text = IIf(rsTemp.Fields("CardAmt1").Value Is MyData, 0, rsTemp.Fields("CardAmt1").Value)
            ' ON9, not ON10 as in LvEditPatientEntry, selects the account whose name fills the
            ' bank combo. A null or 0 value skips the lookup.
            If IIf(rsTemp.Fields("ON9").Value Is MyData, 0, rsTemp.Fields("ON9").Value) <> 0 Then
                rsTemp1 = cnDao.OpenRecordset("Select * From Account where AccountID=" & IIf(rsTemp.Fields("ON9").Value Is MyData, 0, rsTemp.Fields("ON9").Value) & "")
                If rsTemp1.EOF = False Then
                    frmTestReport.cboBankName.Text = rsTemp1.Fields("AccountName").Value & ""
                End If
                rsTemp1.Close()
            End If
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        Dim rsSub As DAO.Recordset, rsTId As DAO.Recordset, SubI As Integer = 1, TId As Integer = 1
        ' One row per distinct sub group in this voucher, sorted by name. Each becomes a header
        ' row followed by that group's tests.
        rsTemp = cnDao.OpenRecordset("Select SubGroupID,SubGroupName From Transaction Where VoucherID =" & Val(LyEdit) & " Group By SubGroupID,SubGroupName Order By SubGroupName")
        frmTestReport.Grid.Rows.Clear()
        Do While rsTemp.EOF = False
            ' The header row is added with no values. Cell 12 labels it "Group", where test rows
            ' get "Test", and cell 10 keeps its SubGroupID.
            DUP = frmTestReport.Grid.Rows.Add
            frmTestReport.Grid.Rows(DUP).Cells(1).Value = ""
            frmTestReport.Grid.Rows(DUP).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            frmTestReport.Grid.Rows(DUP).Cells(2).Value = rsTemp.Fields("SubGroupName").Value & ""
            ' The result column (3) is read-only on header rows and made editable again on each
            ' test row.
            frmTestReport.Grid.Rows(DUP).Cells(3).ReadOnly = True

            frmTestReport.Grid.Rows(DUP).Cells(12).Value = "Group"
            frmTestReport.Grid.Rows(DUP).Cells(10).Value = rsTemp.Fields("SubGroupID").Value & ""
            frmTestReport.Grid.Rows(DUP).DefaultCellStyle.BackColor = Color.LightCyan
            frmTestReport.Grid.Rows(DUP).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)

            ' The first Transaction row of the group supplies the notes and method shown on the
            ' header row.
            rsSub = cnDao.OpenRecordset("Select * From Transaction Where VoucherID = " & Val(LyEdit) & " And   SubGroupID =" & IIf(rsTemp.Fields("SubGroupID").Value Is MyData, 0, rsTemp.Fields("SubGroupID").Value) & "")
            If rsSub.EOF = False Then
                frmTestReport.Grid.Rows(DUP).Cells(6).Value = rsSub.Fields("SubGroupNotes").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(7).Value = rsSub.Fields("SubGroupMethod").Value & ""
            End If
            rsSub.Close()
            ' The group's tests, in Weight order, each become one row under the header.
            rsTId = cnDao.OpenRecordset("Select * From Transaction Where VoucherID = " & Val(LyEdit) & " And   SubGroupID =" & IIf(rsTemp.Fields("SubGroupID").Value Is MyData, 0, rsTemp.Fields("SubGroupID").Value) & " Order By Weight")
            Do While rsTId.EOF = False
                ' Cell 0 holds the TestID as text, and DUP is reused for the new row's index.
                DUP = frmTestReport.Grid.Rows.Add(rsTId.Fields("TestID").Value & "")
                ' A LabourRate of 1 draws the test row like a header, in light cyan and bold 12
                ' pt. Any other value, null included, uses regular 11 pt.
                If IIf(rsTId.Fields("LabourRate").Value Is MyData, 0, rsTId.Fields("LabourRate").Value) = 1 Then
                    frmTestReport.Grid.Rows(DUP).DefaultCellStyle.BackColor = Color.LightCyan
                    frmTestReport.Grid.Rows(DUP).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)
                Else
                    frmTestReport.Grid.Rows(DUP).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Regular)
                End If
                frmTestReport.Grid.Rows(DUP).Cells(3).ReadOnly = False
                ' TId numbers test rows across the whole report and is not reset per group. Two
                ' tests in the first group get 1 and 2, and the next group's first test gets 3;
                ' header rows get no number.
                frmTestReport.Grid.Rows(DUP).Cells(1).Value = Val(TId) & ""
                frmTestReport.Grid.Rows(DUP).Cells(2).Value = rsTId.Fields("TestName").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(3).Value = rsTId.Fields("Result").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(4).Value = rsTId.Fields("Units").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(6).Value = rsTId.Fields("Notes").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(7).Value = rsTId.Fields("TestMethod").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(8).Value = IIf(rsTId.Fields("TestGroupID").Value Is MyData, 0, rsTId.Fields("TestGroupID").Value)
                frmTestReport.Grid.Rows(DUP).Cells(9).Value = rsTId.Fields("TestGroupName").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(10).Value = IIf(rsTId.Fields("SubGroupID").Value Is MyData, 0, rsTId.Fields("SubGroupID").Value)
                frmTestReport.Grid.Rows(DUP).Cells(11).Value = rsTId.Fields("SubGroupName").Value & ""
                frmTestReport.Grid.Rows(DUP).Cells(12).Value = "Test"
                frmTestReport.Grid.Rows(DUP).Cells(15).Value = rsTId.Fields("SubGroupNotes").Value & ""
                ' FineGold is copied to cell 16, and a value of 1 paints the result cell red.
                frmTestReport.Grid.Rows(DUP).Cells(16).Value = IIf(rsTId.Fields("FineGold").Value Is MyData, 0, rsTId.Fields("FineGold").Value)
                If IIf(rsTId.Fields("FineGold").Value Is MyData, 0, rsTId.Fields("FineGold").Value) = 1 Then
                    frmTestReport.Grid.Rows(DUP).Cells(3).Style.BackColor = Color.Red
                End If

                ' The Test master supplies the lower bound (cell 13), the upper bound (cell 14)
                ' and the normal-range text (cell 5), chosen by the Sex stored on the transaction
                ' row. If no Test row matches, those cells stay empty.
                rsSub = cnDao.OpenRecordset("Select * From Test Where TestID=" & IIf(rsTId.Fields("TestID").Value Is MyData, 0, rsTId.Fields("TestID").Value) & "")
                If rsSub.EOF = False Then
                    ' "Male" uses the LowerRange1, UpperRange1 and NormalRange set; "MCH" and
                    ' "FCH" use their own sets.
                    If rsTId.Fields("Sex").Value = "Male" Then
                        frmTestReport.Grid.Rows(DUP).Cells(13).Value = IIf(rsSub.Fields("LowerRange1").Value Is MyData, 0, rsSub.Fields("LowerRange1").Value)
                        frmTestReport.Grid.Rows(DUP).Cells(14).Value = IIf(rsSub.Fields("UpperRange1").Value Is MyData, 0, rsSub.Fields("UpperRange1").Value)
                        frmTestReport.Grid.Rows(DUP).Cells(5).Value = rsSub.Fields("NormalRange").Value & ""
                    Else
                        If rsTId.Fields("Sex").Value = "MCH" Then
                            frmTestReport.Grid.Rows(DUP).Cells(13).Value = IIf(rsSub.Fields("MCHLowerRange").Value Is MyData, 0, rsSub.Fields("MCHLowerRange").Value)
                            frmTestReport.Grid.Rows(DUP).Cells(14).Value = IIf(rsSub.Fields("MCHUpperRange").Value Is MyData, 0, rsSub.Fields("MCHUpperRange").Value)
                            frmTestReport.Grid.Rows(DUP).Cells(5).Value = rsSub.Fields("MCHNormalRange").Value & ""
                        Else
                            If rsTId.Fields("Sex").Value = "FCH" Then
                                frmTestReport.Grid.Rows(DUP).Cells(13).Value = IIf(rsSub.Fields("FCHLowerRange").Value Is MyData, 0, rsSub.Fields("FCHLowerRange").Value)
                                frmTestReport.Grid.Rows(DUP).Cells(14).Value = IIf(rsSub.Fields("FCHUpperRange").Value Is MyData, 0, rsSub.Fields("FCHUpperRange").Value)
                                frmTestReport.Grid.Rows(DUP).Cells(5).Value = rsSub.Fields("FCHNormalRange").Value & ""
                            Else
                                ' Any other Sex value uses the F set, falling back to the general
                                ' value field by field. FLowerRange 0 or null with LowerRange1 12
                                ' puts 12 in cell 13, while an FLowerRange of 11.5 puts 11.5. An
                                ' empty or null FNormalRange falls back to NormalRange.
                                If IIf(rsSub.Fields("FLowerRange").Value Is MyData, 0, rsSub.Fields("FLowerRange").Value) = 0 Then
                                    frmTestReport.Grid.Rows(DUP).Cells(13).Value = IIf(rsSub.Fields("LowerRange1").Value Is MyData, 0, rsSub.Fields("LowerRange1").Value)
                                Else
                                    frmTestReport.Grid.Rows(DUP).Cells(13).Value = IIf(rsSub.Fields("FLowerRange").Value Is MyData, 0, rsSub.Fields("FLowerRange").Value)
                                End If
                                If IIf(rsSub.Fields("FUpperRange").Value Is MyData, 0, rsSub.Fields("FUpperRange").Value) = 0 Then
                                    frmTestReport.Grid.Rows(DUP).Cells(14).Value = IIf(rsSub.Fields("UpperRange1").Value Is MyData, 0, rsSub.Fields("UpperRange1").Value)
                                Else
                                    frmTestReport.Grid.Rows(DUP).Cells(14).Value = IIf(rsSub.Fields("FUpperRange").Value Is MyData, 0, rsSub.Fields("FUpperRange").Value)
                                End If
                                If IIf(rsSub.Fields("FNormalRange").Value Is MyData, "", rsSub.Fields("FNormalRange").Value) = "" Then
                                    frmTestReport.Grid.Rows(DUP).Cells(5).Value = rsSub.Fields("NormalRange").Value & ""
                                Else
                                    frmTestReport.Grid.Rows(DUP).Cells(5).Value = rsSub.Fields("FNormalRange").Value & ""
                                End If
                            End If
                        End If
                    End If
                End If
                rsSub.Close()
                TId = Val(TId) + 1
                rsTId.MoveNext()
            Loop
            rsTId.Close()
            SubI = Val(SubI) + 1
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        ' Transaction1 rows list the charged sub groups and their costs in GridSubGroup.
        rsTemp = cnDao.OpenRecordset("select * From Transaction1 Where VoucherID =" & Val(LyEdit) & "")
        frmTestReport.GridSubGroup.Rows.Clear()
        Do While rsTemp.EOF = False
            DUP = frmTestReport.GridSubGroup.Rows.Add(rsTemp.Fields("SubGroupID").Value)
            frmTestReport.GridSubGroup.Rows(DUP).Cells(1).Value = rsTemp.Fields("SubGroupName").Value & ""
            frmTestReport.GridSubGroup.Rows(DUP).Cells(2).Value = IIf(rsTemp.Fields("Cost").Value Is MyData, 0, rsTemp.Fields("Cost").Value)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmTestReport.TotAmt()
        DUP = frmTestReport.Grid.Rows.Add
        frmTestReport.cmdSave.Text = "&Update"
        frmTestReport.cmdPrint.Enabled = True
        frmTestReport.cmdDelete.Enabled = True
        frmTestReport.Grid.Focus()
        ' Row 0 is the first group's header, so row 1 is its first test, and the cursor lands on
        ' that test's result cell.
        frmTestReport.Grid.CurrentCell = frmTestReport.Grid.Rows(1).Cells(3)
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Loads a Formula row into frmTestFormula after showing it as an MDI child. Here Val(LyEdit)
    ''' is a TestID, not a formula ID.
    ''' </summary>
    Public Function LvEditTestFormula()
        On Error GoTo PsError
        Dim MyData As DBNull, rsTemp As DAO.Recordset
        MyData = System.DBNull.Value
        frmTestFormula.MdiParent = MDIParent1
        frmTestFormula.Show()
        rsTemp = cnDao.OpenRecordset("select * From Formula Where TestID =" & Val(LyEdit) & "")
        Do While rsTemp.EOF = False
            ' The sub group name is set after LoadAllSubGroups, which selects the first group, and
            ' before LoadAllTests, which lists that group's tests; the test name is set after them.
            frmTestFormula.LoadAllSubGroups()
            frmTestFormula.cboSubGroupName.Text = rsTemp.Fields("SubGroupName").Value
            frmTestFormula.LoadAllTests()
            frmTestFormula.cboTestName.Text = rsTemp.Fields("TestName").Value & ""
            frmTestFormula.txtFormulaName.Text = rsTemp.Fields("FormulaName").Value & ""
            ' The test and sub group IDs show 0 when null.
            frmTestFormula.txtTestID.Text = IIf(rsTemp.Fields("TestID").Value Is MyData, 0, rsTemp.Fields("TestID").Value)
            frmTestFormula.txtSubGroupID.Text = IIf(rsTemp.Fields("SubGroupID").Value Is MyData, 0, rsTemp.Fields("SubGroupID").Value)
            rsTemp.MoveNext()
        Loop
        rsTemp.Close()
        frmTestFormula.cmdSave.Text = "&Update"
        frmTestFormula.cmdDelete.Enabled = True
        frmTestFormula.cboSubGroupName.Focus()
        Exit Function
PsError:
        MsgBox("Error " & Err().Number & vbCr & " " & Err().Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function
End Module
