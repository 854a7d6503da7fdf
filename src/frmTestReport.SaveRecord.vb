' Saves a test report voucher through DAO recordsets on cnDao and opens its print panel.
' GetSaveRecord first deletes every row with the form's VoucherID from BillMaster, Voucher,
' Transaction, Transaction1 and Ledger. It then rebuilds them from the form: one bill header, one
' Transaction1 row per sub-group grid row, one Transaction row per grid line marked as a test, one
' Voucher row of totals and patient details, and a credit with matching debit rows in Ledger.
' Because deleting comes before inserting, saving the same voucher again replaces its rows instead
' of adding duplicates. cmdPrint_Click runs two print helpers and then shows the print panel.
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Headers
Partial Public Class frmTestReport
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works only by side effects on cnDao and returns no value. Val turns blank or non-numeric
    ''' text into 0, so an empty txtVoucherID deletes and writes rows under VoucherID 0.
    ''' </summary>
    Function GetSaveRecord()
        ' Clearing all five tables first lets every insert below start from an empty slate for
        ' this VoucherID, whether the voucher is new or being re-saved.
        cnDao.Execute("delete * From BillMaster Where VoucherID=" & Val(txtVoucherID.Text) & "")
        cnDao.Execute("delete * From Voucher Where VoucherID=" & Val(txtVoucherID.Text) & "")
        cnDao.Execute("delete * From Transaction Where VoucherID=" & Val(txtVoucherID.Text) & "")
        cnDao.Execute("delete * From Transaction1 Where VoucherID=" & Val(txtVoucherID.Text) & "")
        cnDao.Execute("delete * From Ledger Where VoucherID=" & Val(txtVoucherID.Text) & "")
        ' Called after the deletes and before any insert; the rows below read txtAccountID and
        ' txtDoctorID through Val.
        GetAccountID()
        GetDoctorID()
        ' Fs1 is reopened on each target table in turn and receives the new rows, while Fs2 serves
        ' short lookups and is closed right after each one.
        Dim Fs1, Fs2 As DAO.Recordset
        ' The whole table is opened just to append with AddNew; the ordering has no effect on
        ' where the new row goes.
        Fs1 = cnDao.OpenRecordset("Select * From [BillMaster] Order BY VoucherID")
        Fs1.AddNew()
        Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        Fs1.Fields("TransactionType").Value = txtTransactionType.Text
        Fs1.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' Dates are written as text in dd-MMM-yy form, with a two-digit year and the month
        ' abbreviation of the current culture.
        Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        Fs1.Update()
        Fs1.Close()

        ' Writes one Transaction1 row per GridSubGroup row, each repeating the voucher, account,
        ' doctor and patient details. Cells 0, 1 and 2 give the sub-group ID, name and cost, and
        ' an empty grid writes no rows here.
        Fs1 = cnDao.OpenRecordset("Select * From Transaction1 Order By VoucherID")
        For i As Integer = 0 To GridSubGroup.Rows.Count - 1
            Fs1.AddNew()
            Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            Fs1.Fields("TransactionType").Value = txtTransactionType.Text
            Fs1.Fields("VchNo").Value = Val(txtVchNo.Text)
            Fs1.Fields("AccountID").Value = Val(txtAccountID.Text)
            Fs1.Fields("AccountName").Value = cboAccountName.Text
            Fs1.Fields("DoctorID").Value = Val(txtDoctorID.Text)
            Fs1.Fields("DoctorName").Value = cboDoctorName.Text
            Fs1.Fields("PatientName").Value = txtPatientName.Text
            Fs1.Fields("Address").Value = txtAddress.Text
            Fs1.Fields("City").Value = txtCity.Text
            Fs1.Fields("ContactNo").Value = txtMobileNo.Text
            Fs1.Fields("Age").Value = txtAge.Text
            Fs1.Fields("Sex").Value = cboGender.Text
            Fs1.Fields("SubGroupID").Value = Val(GridSubGroup.Rows(i).Cells(0).Value)
            Fs1.Fields("SubGroupName").Value = GridSubGroup.Rows(i).Cells(1).Value

            ' A blank or non-numeric cost cell is stored as 0 by Val.
            Fs1.Fields("Cost").Value = Val(GridSubGroup.Rows(i).Cells(2).Value)
            Fs1.Update()
        Next
        Fs1.Close()

        ' Transaction receives only grid lines whose cell 12 equals "Test"; a blank cell 12 does
        ' not match, and lines that fail the test are skipped entirely.
        Fs1 = cnDao.OpenRecordset("Select * From Transaction Order By VoucherID")
        For Vch As Integer = 0 To Grid.Rows.Count - 1
            If Grid.Rows(Vch).Cells(12).Value = "Test" Then
                Fs1.AddNew()
                Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
                Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                Fs1.Fields("TransactionType").Value = txtTransactionType.Text
                Fs1.Fields("Tag").Value = "Y"
                Fs1.Fields("VchNo").Value = Val(txtVchNo.Text)
                Fs1.Fields("AccountID").Value = Val(txtAccountID.Text)
                Fs1.Fields("AccountName").Value = cboAccountName.Text
                Fs1.Fields("DoctorID").Value = Val(txtDoctorID.Text)
                Fs1.Fields("DoctorName").Value = cboDoctorName.Text
                Fs1.Fields("PatientName").Value = txtPatientName.Text
                Fs1.Fields("Address").Value = txtAddress.Text
                Fs1.Fields("City").Value = txtCity.Text
                Fs1.Fields("ContactNo").Value = txtMobileNo.Text
                Fs1.Fields("Age").Value = txtAge.Text
                Fs1.Fields("AgeType").Value = cboAgeType.Text
                Fs1.Fields("Sex").Value = cboGender.Text
                Fs1.Fields("TestID").Value = Val(Grid.Rows(Vch).Cells(0).Value)
                Fs1.Fields("TestName").Value = Grid.Rows(Vch).Cells(2).Value

                ' Test master data is looked up by the line's TestID. When no Test row matches,
                ' the fields filled inside this block stay unset and the row is still written.
                Fs2 = cnDao.OpenRecordset("Select * From Test Where TestID=" & Val(Grid.Rows(Vch).Cells(0).Value) & "")
                If Not Fs2.EOF Then
                    Fs1.Fields("units").Value = Fs2.Fields("Units").Value & ""
                    ' Null numeric fields in Test are replaced by 0 here, while the text fields
                    ' below have "" appended so they are stored as strings.
                    Fs1.Fields("Pcs").Value = IIf(Fs2.Fields("ON2").Value Is NULL, 0, Fs2.Fields("ON2").Value)
                    Fs1.Fields("Weight").Value = IIf(Fs2.Fields("ON1").Value Is NULL, 0, Fs2.Fields("ON1").Value)
                    Fs1.Fields("Stone").Value = IIf(Fs2.Fields("ON3").Value Is NULL, 0, Fs2.Fields("ON3").Value)
                    Fs1.Fields("TestGroupID").Value = IIf(Fs2.Fields("TestGroupID").Value Is NULL, 0, Fs2.Fields("TestGroupID").Value)
                    Fs1.Fields("TestGroupName").Value = Fs2.Fields("TestGroupName").Value & ""
                    Fs1.Fields("SubGroupID").Value = IIf(Fs2.Fields("SubGroupID").Value Is NULL, 0, Fs2.Fields("SubGroupID").Value)
                    Fs1.Fields("SubGroupName").Value = Fs2.Fields("SubGroupName").Value & ""
                    Fs1.Fields("SubGroupMethod").Value = Fs2.Fields("SubGroupMethod").Value & ""
                    Fs1.Fields("TestMethod").Value = Fs2.Fields("TestMethod").Value & ""
                    Fs1.Fields("LabourRate").Value = IIf(Fs2.Fields("ON6").Value Is NULL, 0, Fs2.Fields("ON6").Value)
                End If
                Fs2.Close()

                ' The grid values are set after the lookup, so cell 4 replaces the units copied
                ' from Test just above; DAO matches field names without regard to case.
                Fs1.Fields("Result").Value = Grid.Rows(Vch).Cells(3).Value & ""
                Fs1.Fields("NormalRange").Value = Grid.Rows(Vch).Cells(5).Value & ""
                Fs1.Fields("Units").Value = Grid.Rows(Vch).Cells(4).Value & ""
                Fs1.Fields("Notes").Value = Grid.Rows(Vch).Cells(6).Value & ""
                Fs1.Fields("SubGroupNotes").Value = Grid.Rows(Vch).Cells(15).Value & ""
                ' FineGold takes cell 16 through Val, so a blank cell stores 0.
                Fs1.Fields("FineGold").Value = Val(Grid.Rows(Vch).Cells(16).Value)

                Fs1.Update()
            End If
        Next
        Fs1.Close()

        ' One Voucher row carries the bill totals, patient details, reporting and sample times,
        ' and the payment split.
        Fs1 = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
        Fs1.AddNew()
        Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        Fs1.Fields("TransactionType").Value = txtTransactionType.Text
        Fs1.Fields("VchNo").Value = Val(txtVchNo.Text)
        Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        Fs1.Fields("LongNarration").Value = txtNarration.Text

        ' Amount boxes go into fields named for other quantities: basic into TotalWeight, extra
        ' into Polish, discount into NetWeight, net balance into TotalAmount and balance into
        ' NetAmount.
        Fs1.Fields("TotalWeight").Value = Val(txtBasicAmt.Text)
        Fs1.Fields("Polish").Value = Val(txtExtra.Text)
        ' For the percentage set next: basic 1000, extra 50 and discount 100 give Round(100 * 100
        ' / 1050, 2) = 9.52. When basic plus extra is 0, the field is left unset.
        Fs1.Fields("NetWeight").Value = Val(txtDiscountAmt.Text)
        ' This form has no percentage box: the discount's share of basic plus extra.
        If Val(txtBasicAmt.Text) + Val(txtExtra.Text) <> 0 Then Fs1.Fields("PolishPercentage").Value = Math.Round(Val(txtDiscountAmt.Text) * 100 / (Val(txtBasicAmt.Text) + Val(txtExtra.Text)), 2)
        Fs1.Fields("TotalAmount").Value = Val(txtNetBal.Text)
        Fs1.Fields("NetAmount").Value = Val(txtBalanceAmt.Text)

        Fs1.Fields("ReceivedWeight").Value = Val(txtReceiptAmt.Text)
        Fs1.Fields("Tounch").Value = Val(txtAdvance.Text)

        Fs1.Fields("AccountID").Value = Val(txtAccountID.Text)
        Fs1.Fields("AccountName").Value = cboAccountName.Text
        Fs1.Fields("DoctorID").Value = Val(txtDoctorID.Text)
        Fs1.Fields("DoctorName").Value = cboDoctorName.Text
        Fs1.Fields("PatientName").Value = txtPatientName.Text
        Fs1.Fields("address").Value = txtAddress.Text
        Fs1.Fields("City").Value = txtCity.Text
        Fs1.Fields("ContactNo").Value = txtMobileNo.Text
        Fs1.Fields("Age").Value = txtAge.Text
        Fs1.Fields("AgeType").Value = cboAgeType.Text
        Fs1.Fields("Sex").Value = cboGender.Text
        ' The generic OT fields hold category, reference number, e-mail, department, title and
        ' weight as text. OT8 repeats the voucher number as the raw box text, while VchNo above
        ' holds it through Val.
        Fs1.Fields("OT1").Value = cboCategory.Text
        Fs1.Fields("OT2").Value = txtRefNo.Text
        Fs1.Fields("OT3").Value = txtEmail.Text
        Fs1.Fields("OT4").Value = cboDepartment.Text
        Fs1.Fields("OT5").Value = cboTitle.Text
        Fs1.Fields("OT7").Value = txtWeight.Text
        Fs1.Fields("OT8").Value = txtVchNo.Text
        ' The dates are stored as formatted text, but the time fields receive the pickers' full
        ' date-time values.
        Fs1.Fields("ReportingDate").Value = Format(dtpReportingDate.Value, "dd-MMM-yy")
        Fs1.Fields("ReportingTime").Value = dtpReportingTime.Value
        Fs1.Fields("OD1").Value = Format(dtpSampleDate.Value, "dd-MMM-yy")
        Fs1.Fields("OD2").Value = dtpSampleTime.Value

        ' The boxes cross over: txtCashAmt1 and txtCardAmt1 go into CashAmt and CardAmt, while
        ' txtCashAmt and txtCardAmt go into the fields ending in 1.
        Fs1.Fields("CashAmt").Value = Val(txtCashAmt1.Text)
        Fs1.Fields("CardAmt").Value = Val(txtCardAmt1.Text)
        Fs1.Fields("CashAmt1").Value = Val(txtCashAmt.Text)
        Fs1.Fields("CardAmt1").Value = Val(txtCardAmt.Text)
        ' With no bank chosen, ON10 is left unset. Otherwise it gets the AccountID of the first
        ' account whose name matches the bank box, with a null ID stored as 0.
        If cboBankName.Text = "" Then

        Else
            ' Like with no wildcard characters works as a plain name match. Doubling single quotes
            ' keeps a name that contains an apostrophe inside the SQL string literal.
            Fs2 = cnDao.OpenRecordset("Select AccountID From Account" & _
                                        " Where AccountName Like '" & Replace(cboBankName.Text, "'", "''") & "'")
            If Not Fs2.EOF Then Fs1.Fields("ON10").Value = IIf(Fs2.Fields("AccountID").Value Is NULL, 0, Fs2.Fields("AccountID").Value)
            Fs2.Close()
        End If
        Fs1.Update()
        Fs1.Close()

        ' Ledger receives one credit row, then up to five debit rows, all on the same open
        ' recordset, which is closed only after the last one.
        Fs1 = cnDao.OpenRecordset("Select * From Ledger Order by VoucherID")
        Fs1.AddNew()
        Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        ' The credit row takes the form's transaction type, while every debit row below is
        ' labelled "Test Report".
        Fs1.Fields("TranType").Value = txtTransactionType.Text

        ' The credit goes to account 33, with its group fields copied. If that account is missing,
        ' the row is still written without them.
        Fs2 = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName" & _
                                  " From Account Where AccountID = 33")
        If Not Fs2.EOF Then
            Fs1.Fields("AccountID").Value = Fs2.Fields("AccountID").Value
            Fs1.Fields("AccountName").Value = Fs2.Fields("AccountName").Value
            Fs1.Fields("AccountsGroupID").Value = Fs2.Fields("AccountsGroupID").Value
            Fs1.Fields("AccountsGroupName").Value = Fs2.Fields("AccountsGroupName").Value
            Fs1.Fields("UnderGroupID").Value = Fs2.Fields("UnderGroupID").Value
            Fs1.Fields("UnderGroupName").Value = Fs2.Fields("UnderGroupName").Value
        End If
        Fs2.Close()
        ' The credit to account 33 is basic plus extra, as in Patient Entry. Example: basic 1000,
        ' extra 50, discount 100, cash 500, balance 450 gives debits of 100 + 500 + 450 = 1050.
        ' Debits match the credit only when the form's amounts agree; nothing here checks them.
        Fs1.Fields("Amount").Value = Val(txtBasicAmt.Text) + Val(txtExtra.Text)
        ' Amount holds the size and Amount1 the signed value: negative for this credit and
        ' positive for the debits below. Summing Amount1 over a voucher therefore gives debits
        ' minus credits, which is 0 when the form's figures agree.
        Fs1.Fields("Amount1").Value = -(Val(txtBasicAmt.Text) + Val(txtExtra.Text))
        Fs1.Fields("DC").Value = "C"
        Fs1.Update()


        ' Each debit below is added only when its amount is above 0, so zero or negative amounts
        ' produce no row. The discount debit goes to account 1000.
        If Val(txtDiscountAmt.Text) > 0 Then
            Fs1.AddNew()
            Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            Fs1.Fields("TranType").Value = "Test Report"
            Fs2 = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName" & _
                                      " From Account Where AccountID = 1000")
            If Not Fs2.EOF Then
                Fs1.Fields("AccountID").Value = Fs2.Fields("AccountID").Value
                Fs1.Fields("AccountName").Value = Fs2.Fields("AccountName").Value
                Fs1.Fields("AccountsGroupID").Value = Fs2.Fields("AccountsGroupID").Value
                Fs1.Fields("AccountsGroupName").Value = Fs2.Fields("AccountsGroupName").Value
                Fs1.Fields("UnderGroupID").Value = Fs2.Fields("UnderGroupID").Value
                Fs1.Fields("UnderGroupName").Value = Fs2.Fields("UnderGroupName").Value
            End If
            Fs2.Close()
            Fs1.Fields("Amount").Value = Val(txtDiscountAmt.Text)
            Fs1.Fields("Amount1").Value = Val(txtDiscountAmt.Text)
            Fs1.Fields("DC").Value = "D"
            Fs1.Update()
        End If

        ' Both cash boxes merge into one debit to account 1. For example, 300 in one box and 200
        ' in the other give a single row of 500.
        If Val(Val(txtCashAmt1.Text) + Val(txtCashAmt.Text)) > 0 Then
            Fs1.AddNew()
            Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            Fs1.Fields("TranType").Value = "Test Report"
            Fs2 = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName" & _
                                      " From Account Where AccountID = 1")
            If Not Fs2.EOF Then
                Fs1.Fields("AccountID").Value = Fs2.Fields("AccountID").Value
                Fs1.Fields("AccountName").Value = Fs2.Fields("AccountName").Value
                Fs1.Fields("AccountsGroupID").Value = Fs2.Fields("AccountsGroupID").Value
                Fs1.Fields("AccountsGroupName").Value = Fs2.Fields("AccountsGroupName").Value
                Fs1.Fields("UnderGroupID").Value = Fs2.Fields("UnderGroupID").Value
                Fs1.Fields("UnderGroupName").Value = Fs2.Fields("UnderGroupName").Value
            End If
            Fs2.Close()
            Fs1.Fields("Amount").Value = Val(Val(txtCashAmt1.Text) + Val(txtCashAmt.Text))
            Fs1.Fields("Amount1").Value = Val(Val(txtCashAmt1.Text) + Val(txtCashAmt.Text))
            Fs1.Fields("DC").Value = "D"
            Fs1.Update()
        End If
        ' txtCardAmt1 debits the account whose ID is in txtCardAccountID. A blank ID becomes 0
        ' through Val, and if no account has that ID, the row lacks account fields.
        If Val(txtCardAmt1.Text) > 0 Then
            Fs1.AddNew()
            Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            Fs1.Fields("TranType").Value = "Test Report"
            Fs2 = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName" & _
                                      " From Account Where AccountID =" & Val(txtCardAccountID.Text) & "")
            If Not Fs2.EOF Then
                Fs1.Fields("AccountID").Value = Fs2.Fields("AccountID").Value
                Fs1.Fields("AccountName").Value = Fs2.Fields("AccountName").Value
                Fs1.Fields("AccountsGroupID").Value = Fs2.Fields("AccountsGroupID").Value
                Fs1.Fields("AccountsGroupName").Value = Fs2.Fields("AccountsGroupName").Value
                Fs1.Fields("UnderGroupID").Value = Fs2.Fields("UnderGroupID").Value
                Fs1.Fields("UnderGroupName").Value = Fs2.Fields("UnderGroupName").Value
            End If
            Fs2.Close()
            Fs1.Fields("Amount").Value = Val(txtCardAmt1.Text)
            Fs1.Fields("Amount1").Value = Val(txtCardAmt1.Text)
            Fs1.Fields("DC").Value = "D"
            Fs1.Update()
        End If

        ' txtCardAmt debits the account found by the bank name, the same match used for ON10
        ' above. If the bank box is empty, the pattern '' matches only an empty account name.
        If Val(txtCardAmt.Text) > 0 Then
            Fs1.AddNew()
            Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            Fs1.Fields("TranType").Value = "Test Report"
            Fs2 = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName" & _
                                      " From Account Where AccountName Like '" & Replace(cboBankName.Text, "'", "''") & "'")
            If Not Fs2.EOF Then
                Fs1.Fields("AccountID").Value = Fs2.Fields("AccountID").Value
                Fs1.Fields("AccountName").Value = Fs2.Fields("AccountName").Value
                Fs1.Fields("AccountsGroupID").Value = Fs2.Fields("AccountsGroupID").Value
                Fs1.Fields("AccountsGroupName").Value = Fs2.Fields("AccountsGroupName").Value
                Fs1.Fields("UnderGroupID").Value = Fs2.Fields("UnderGroupID").Value
                Fs1.Fields("UnderGroupName").Value = Fs2.Fields("UnderGroupName").Value
            End If
            Fs2.Close()
            Fs1.Fields("Amount").Value = Val(txtCardAmt.Text)
            Fs1.Fields("Amount1").Value = Val(txtCardAmt.Text)
            Fs1.Fields("DC").Value = "D"
            Fs1.Update()
        End If

        ' The unpaid balance debits the patient's account, found by the name in cboAccountName
        ' rather than by txtAccountID.
        If Val(txtBalanceAmt.Text) > 0 Then
            Fs1.AddNew()
            Fs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            Fs1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            Fs1.Fields("TranType").Value = "Test Report"
            Fs2 = cnDao.OpenRecordset("Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName" & _
                                      " From Account Where AccountName Like '" & Replace(cboAccountName.Text, "'", "''") & "'")
            If Not Fs2.EOF Then
                Fs1.Fields("AccountID").Value = Fs2.Fields("AccountID").Value
                Fs1.Fields("AccountName").Value = Fs2.Fields("AccountName").Value
                Fs1.Fields("AccountsGroupID").Value = Fs2.Fields("AccountsGroupID").Value
                Fs1.Fields("AccountsGroupName").Value = Fs2.Fields("AccountsGroupName").Value
                Fs1.Fields("UnderGroupID").Value = Fs2.Fields("UnderGroupID").Value
                Fs1.Fields("UnderGroupName").Value = Fs2.Fields("UnderGroupName").Value
            End If
            Fs2.Close()
            Fs1.Fields("Amount").Value = Val(txtBalanceAmt.Text)
            Fs1.Fields("Amount1").Value = Val(txtBalanceAmt.Text)
            Fs1.Fields("DC").Value = "D"
            Fs1.Update()
        End If

        Fs1.Close()
    End Function

    ''' <summary>
    ''' Any error raised by the helpers or the list handling jumps to L0. There it is shown with its
    ''' number and description, and the handler ends; an error before fraPrint is made visible
    ''' leaves the panel hidden.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        On Error GoTo L0
        ' Called before the print panel is shown, first GetPrintRecord and then
        ' GetPrintLoadTestGroup.
        GetPrintRecord()
        GetPrintLoadTestGroup()
        fraPrint.Visible = True
        ' The first entry is selected only when the list has items, so an empty list opens the
        ' panel with nothing selected and without moving focus.
        If LvPrint.Items.Count > 0 Then
            LvPrint.Focus()
            LvPrint.Items(0).Selected = True
            LvPrint.Focus()
        End If
        Exit Sub
L0:     MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Sub
End Class
