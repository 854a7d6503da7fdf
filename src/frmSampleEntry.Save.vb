' Saves a sample-entry voucher from the form into a DAO database. The header goes to BillMaster
' and Voucher, each Lv1 row becomes a Transaction row, and each Lv2 row becomes a
' BillSundryTransaction row, with Ledger rows posted as debits and credits. cmdSave_Click refuses
' an empty list, runs GetSaveRecord inside a workspace transaction, then writes print settings and
' can launch Print.exe. When editing, GetSaveRecord first deletes every row under the current
' voucher ID and then inserts them all again. GetEditItemRecord copies the selected Lv1 row back
' into the entry controls for changing.
Imports DAO

Partial Public Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the whole voucher in a fixed order. The Transaction rows go in before the per-party
    ''' purchase ledger query runs, because that query reads them back by VoucherID. In Ledger rows,
    ''' Amount1 is positive when DC is "D" and negative when DC is "C", and Amount usually holds the
    ''' unsigned figure.
    ''' </summary>
    Public Function GetSaveRecord() As Object
        Dim strNarration As String
        Dim rsTrans As Recordset, rsBill As Recordset
        Dim rsLed As Recordset
        Dim rs As Recordset, rs1 As Recordset, rsLed1 As Recordset
        Dim i As Integer, k As Integer, j As Integer

        ' The button caption decides the mode: "&Save" means a new voucher, and any other caption
        ' means an edit of the voucher already in txtVoucherID.
        If cmdSave.Text = "&Save" Then
            txtVoucherID.Text = GetGenerateVoucherID()
            ' Val of an empty or non-numeric box is 0, so GetVchNo runs only when no voucher
            ' number has been typed or loaded.
            If Val(txtVchNo.Text) = 0 Then Call GetVchNo()
        Else
            ' Editing reuses the same VoucherID, so removing its rows from all five tables lets
            ' the inserts below replace the old voucher instead of duplicating it.
            cnDAO.Execute("delete * From [BillMaster] Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDAO.Execute("delete * From [Voucher] Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDAO.Execute("delete * From [BillSundryTransaction] Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDAO.Execute("delete * From [Ledger] Where VoucherID=" & Val(txtVoucherID.Text) & "")
            cnDAO.Execute("delete * From [Transaction] Where VoucherID=" & Val(txtVoucherID.Text) & "")
        End If

        'Inserting Into [BillMaster] tbl
        rsTrans = cnDAO.OpenRecordset("Select * From [BillMaster] Order BY VoucherID")
        ' The query only provides a recordset that AddNew can append to, so its ordering has no
        ' effect on the new row.
        rsTrans.AddNew()
        rsTrans.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rsTrans.Fields("TransactionType").Value = txtTransactionType.Text
        rsTrans.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' Every table in this method stores the date as text in the dd-MMM-yy pattern, so all rows
        ' of one voucher carry the same string.
        rsTrans.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rsTrans.Update()
        rsTrans.Close()

        'Transaction Table
        rsTrans = cnDAO.OpenRecordset("Select * From [Transaction] Order By VoucherID")
        ' Lv1 columns are, in order: party ID, transaction ID, party name, patient, doctor ID,
        ' doctor name, test ID, test name, purchase price, cost, profit, and an extra text kept in
        ' OT1. Val turns any non-numeric cell into 0.
        For k = 0 To Lv1.Items.Count - 1
            rsTrans.AddNew()
            rsTrans.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rsTrans.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            rsTrans.Fields("TransactionType").Value = txtTransactionType.Text
            rsTrans.Fields("VchNo").Value = Val(txtVchNo.Text)
            rsTrans.Fields("AccountID").Value = Val(txtAccountID.Text)
            rsTrans.Fields("AccountName").Value = txtAccountName.Text
            rsTrans.Fields("PartyID").Value = Val(Lv1.Items(k).SubItems(0).Text)
            rsTrans.Fields("TransactionID").Value = Val(Lv1.Items(k).SubItems(1).Text)
            ' Appending "" forces a string value into the field.
            rsTrans.Fields("PartyName").Value = Lv1.Items(k).SubItems(2).Text & ""
            rsTrans.Fields("PatientName").Value = Lv1.Items(k).SubItems(3).Text & ""
            rsTrans.Fields("DoctorID").Value = Val(Lv1.Items(k).SubItems(4).Text)
            rsTrans.Fields("DoctorName").Value = Lv1.Items(k).SubItems(5).Text
            rsTrans.Fields("TestID").Value = Val(Lv1.Items(k).SubItems(6).Text)
            rsTrans.Fields("TestName").Value = Lv1.Items(k).SubItems(7).Text
            rsTrans.Fields("PurchasePrice").Value = Val(Lv1.Items(k).SubItems(8).Text)
            rsTrans.Fields("Cost").Value = Val(Lv1.Items(k).SubItems(9).Text)
            rsTrans.Fields("Profit").Value = Val(Lv1.Items(k).SubItems(10).Text)
            rsTrans.Fields("OT1").Value = Lv1.Items(k).SubItems(11).Text & ""
            rsTrans.Update()
        Next
        rsTrans.Close()

        'Inserting Into Voucher tbl
        rsTrans = cnDAO.OpenRecordset("Select * From [Voucher] Order By VoucherID")
        rsTrans.AddNew()
        rsTrans.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rsTrans.Fields("TransactionType").Value = txtTransactionType.Text
        rsTrans.Fields("VchNo").Value = Val(txtVchNo.Text)
        rsTrans.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rsTrans.Fields("AccountID").Value = Val(txtAccountID.Text)
        rsTrans.Fields("AccountName").Value = txtAccountName.Text
        rsTrans.Fields("TotalAmount").Value = Val(txtTotalAmount.Text)
        ' The generic ON1 to ON5 fields hold the item count, total purchase, total basic amount,
        ' charges and profit or loss.
        rsTrans.Fields("ON1").Value = Val(txtCount.Text)
        rsTrans.Fields("ON2").Value = Val(txtTotalPurchaseAmt.Text)
        rsTrans.Fields("ON3").Value = Val(txtTotalBasicAmt.Text)
        rsTrans.Fields("ON4").Value = Val(txtCharges.Text)
        rsTrans.Fields("ON5").Value = Val(txtProfitLoss.Text)
        rsTrans.Update()
        rsTrans.Close()

        '@Ledger Entry : Party Account (Debit)
        rsLed = cnDAO.OpenRecordset("Select * From Ledger Order By VoucherID")
        ' This debit row posts the full total amount against the voucher's party account, so
        ' Amount and Amount1 are both positive.
        rsLed.AddNew()
        rsLed.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rsLed.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rsLed.Fields("TranType").Value = txtTransactionType.Text
        rsLed.Fields("Amount").Value = Val(txtTotalAmount.Text)
        rsLed.Fields("DC").Value = "D"
        rsLed.Fields("Amount1").Value = Val(txtTotalAmount.Text)
        ' The account, group and under-group details are copied from Account. If no account
        ' matches, those fields are left unset and the row is still saved.
        rs = cnDAO.OpenRecordset("Select * From Account Where AccountID = " & Val(txtAccountID.Text) & "")
        If Not rs.EOF Then
            rsLed.Fields("AccountID").Value = rs.Fields("AccountID").Value
            rsLed.Fields("AccountName").Value = rs.Fields("AccountName").Value
            rsLed.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
            rsLed.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
            rsLed.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
            rsLed.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
        End If
        rs.Close()

        For i = 0 To Lv1.Items.Count - 1
            strNarration = Lv1.Items(i).SubItems(2).Text & "," & Lv1.Items(i).SubItems(3).Text & "," & Lv1.Items(i).SubItems(5).Text & "," & Lv1.Items(i).SubItems(7).Text & " = " & Lv1.Items(i).SubItems(9).Text & vbCr & strNarration
        Next

        ' ShortNarration and OM6 get the same "Count  : n" text. For example, three tests give
        ' "Count  : 3".
        rsLed.Fields("ShortNarration").Value = "Count  : " & Val(txtCount.Text)
        rsLed.Fields("OM6").Value = "Count  : " & Val(txtCount.Text)
        rsLed.Fields("OT5").Value = "Sales"
        rsLed.Fields("ON1").Value = Val(txtVchNo.Text)
        rsLed.Update()
        rsLed.Close()

        'insert into Ledger : Sales Account (Credit)
        rsLed = cnDAO.OpenRecordset("Select * From [Ledger] Order By VoucherID")
        rsLed.AddNew()
        rsLed.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rsLed.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rsLed.Fields("TranType").Value = txtTransactionType.Text
        rsLed.Fields("Amount").Value = Val(txtTotalBasicAmt.Text)
        rsLed.Fields("DC").Value = "C"
        ' A credit is stored as a negative Amount1. A basic total of 900 gives Amount 900, DC "C"
        ' and Amount1 -900.
        rsLed.Fields("Amount1").Value = -Val(txtTotalBasicAmt.Text)
        rsLed.Fields("OT5").Value = "Sales"
        rsLed.Fields("ON1").Value = Val(txtVchNo.Text)
        ' The account details for this row come from the fixed AccountId 4, not from anything on
        ' the form.
        rs = cnDAO.OpenRecordset("Select * From Account Where AccountId = 4")
        If Not rs.EOF Then
            rsLed.Fields("AccountID").Value = rs.Fields("AccountID").Value
            rsLed.Fields("AccountName").Value = rs.Fields("AccountName").Value
            rsLed.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
            rsLed.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
            rsLed.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
            rsLed.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
        End If
        rs.Close()
        rsLed.Update()
        rsLed.Close()

        'insert into Ledger : Purchase Account (Debit)
        rsLed = cnDAO.OpenRecordset("Select * From Ledger Order By VoucherID")
        rsLed.AddNew()
        rsLed.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rsLed.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rsLed.Fields("TranType").Value = txtTransactionType.Text
        rsLed.Fields("Amount").Value = Val(txtTotalPurchaseAmt.Text)
        rsLed.Fields("DC").Value = "D"
        rsLed.Fields("Amount1").Value = Val(txtTotalPurchaseAmt.Text)
        rsLed.Fields("OT5").Value = "Purchase"
        rsLed.Fields("ON1").Value = Val(txtVchNo.Text)
        ' This purchase debit uses the fixed AccountId 5 and posts the total purchase amount as a
        ' positive Amount1.
        rs = cnDAO.OpenRecordset("Select * From Account Where AccountId = 5")
        If Not rs.EOF Then
            rsLed.Fields("AccountID").Value = rs.Fields("AccountID").Value
            rsLed.Fields("AccountName").Value = rs.Fields("AccountName").Value
            rsLed.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
            rsLed.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
            rsLed.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
            rsLed.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
        End If
        rs.Close()
        rsLed.Update()
        rsLed.Close()

        '@ INSERTING INTO Ledger tbl : FOR Purchase Entry
        rs1 = cnDAO.OpenRecordset("Select PartyID,Sum(PurchasePrice)as a From Transaction Where VoucherID=" & Val(txtVoucherID.Text) & " Group By PartyID")
        Do While Not rs1.EOF
            ' A fresh Ledger recordset is opened and closed for each party before rs1 moves on.
            rsLed = cnDAO.OpenRecordset("Select * From Ledger Order By VoucherID")
            rsLed.AddNew()
            rsLed.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            rsLed.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rsLed.Fields("TranType").Value = txtTransactionType.Text
            rsLed.Fields("Amount").Value = IIf(rs1.Fields("a").Value Is NULL, 0, rs1.Fields("a").Value)
            rsLed.Fields("DC").Value = "C"
            rsLed.Fields("Amount1").Value = -IIf(rs1.Fields("a").Value Is NULL, 0, rs1.Fields("a").Value)
            ' The party ID from the grouped row selects the Account record whose details fill this
            ' ledger row.
            rs = cnDAO.OpenRecordset("Select * From Account Where AccountID = " & IIf(rs1.Fields("PartyID").Value Is NULL, 0, rs1.Fields("PartyID").Value) & "")
            If Not rs.EOF Then
                rsLed.Fields("AccountID").Value = rs.Fields("AccountID").Value
                rsLed.Fields("AccountName").Value = rs.Fields("AccountName").Value
                rsLed.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
                rsLed.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
                rsLed.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
                rsLed.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
            End If
            rs.Close()
            ' The narration names the voucher number and the voucher's own account, so each
            ' party's credit can be traced back to this sale.
            rsLed.Fields("ShortNarration").Value = "Vch No : " & Val(txtVchNo.Text) & ", Name : " & txtAccountName.Text
            rsLed.Fields("OM6").Value = "Vch No : " & Val(txtVchNo.Text) & ", Name : " & txtAccountName.Text
            rsLed.Fields("OT5").Value = "Purchase"
            rsLed.Fields("ON1").Value = Val(txtVchNo.Text)
            rsLed.Update()
            rsLed.Close()
            rs1.MoveNext()
        Loop
        rs1.Close()

        '@  inserting Ledger : Round Off Amount
        If Not Val(txtRoundOff.Text) = 0 Then
            rsLed = cnDAO.OpenRecordset("Select * From [Ledger] Order By VoucherID")
            rsLed.AddNew()
            rsLed.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            rsLed.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rsLed.Fields("TranType").Value = txtTransactionType.Text
            rsLed.Fields("OT5").Value = "Sales"
            rsLed.Fields("ON1").Value = Val(txtVchNo.Text)
            rs = cnDAO.OpenRecordset("Select * From Account Where AccountId = 32")
            If Not rs.EOF Then
                rsLed.Fields("AccountID").Value = rs.Fields("AccountID").Value
                rsLed.Fields("AccountName").Value = rs.Fields("AccountName").Value
                rsLed.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
                rsLed.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
                rsLed.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
                rsLed.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
            End If
            rs.Close()
            ' The sign of the round-off picks the side. For 0.30 the row is Amount 0.30, DC "C",
            ' Amount1 -0.30. For -0.40 it is Amount 0.40, DC "D", Amount1 0.40.
            If Val(txtRoundOff.Text) > 0 Then
                rsLed.Fields("Amount").Value = Val(txtRoundOff.Text)
                rsLed.Fields("DC").Value = "C"
                rsLed.Fields("Amount1").Value = -Val(txtRoundOff.Text)
            Else
                rsLed.Fields("Amount").Value = -Val(txtRoundOff.Text)
                rsLed.Fields("DC").Value = "D"
                rsLed.Fields("Amount1").Value = -Val(txtRoundOff.Text)
            End If
            rsLed.Update()
            rsLed.Close()
        End If

        'BillSundry Amount Entry into [BillSundryTransaction]
        rsBill = cnDAO.OpenRecordset("Select * From BillSundryTransaction Order By VoucherID")
        ' Lv2 columns used here are 0 ID, 1 name, 2 on-value, 3 percentage, 5 type and 6 amount.
        ' Column 4 is not saved. Each sundry also gets its own ledger row below.
        For j = 0 To Lv2.Items.Count - 1
            rsBill.AddNew()
            rsBill.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            rsBill.Fields("BillSundryID").Value = Val(Lv2.Items(j).SubItems(0).Text)
            rsBill.Fields("BillSundryName").Value = Lv2.Items(j).SubItems(1).Text
            rsBill.Fields("OnValue").Value = Lv2.Items(j).SubItems(2).Text
            rsBill.Fields("Percentage").Value = Lv2.Items(j).SubItems(3).Text
            rsBill.Fields("BillSundryType").Value = Lv2.Items(j).SubItems(5).Text
            rsBill.Fields("Amount").Value = Val(Lv2.Items(j).SubItems(6).Text)
            rsBill.Fields("TransactionType").Value = txtTransactionType.Text
            rsBill.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rsBill.Update()

            'Ledger Entry
            rsLed1 = cnDAO.OpenRecordset("Select * From [Ledger] Order By VoucherID")
            rsLed1.AddNew()
            rsLed1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            rsLed1.Fields("EntryDate").Value = Format(dtpDate.Value, "dd-MMM-yy")
            rsLed1.Fields("TranType").Value = txtTransactionType.Text
            rsLed1.Fields("Amount").Value = Val(Lv2.Items(j).SubItems(6).Text)
            ' The ledger account is looked up through the BillSundry table's AccountID for this
            ' sundry ID. The first matching Account row supplies the details.
            rs = cnDAO.OpenRecordset("Select * From Account Where AccountID In (Select AccountID From BillSundry Where BillSundryID=" & Val(Lv2.Items(j).SubItems(0).Text) & ")")
            If Not rs.EOF Then
                rsLed1.Fields("AccountID").Value = IIf(rs.Fields("AccountID").Value Is NULL, 0, rs.Fields("AccountID").Value)
                rsLed1.Fields("AccountName").Value = rs.Fields("AccountName").Value
                rsLed1.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
                rsLed1.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
                rsLed1.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
                rsLed1.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
            End If
            rs.Close()
            ' Only a type of exactly "-" posts a debit with a positive Amount1. Any other type
            ' posts a credit. A "-" sundry of 20 gives D and 20, while a "+" sundry of 20 gives C
            ' and -20.
            If Lv2.Items(j).SubItems(5).Text = "-" Then
                rsLed1.Fields("DC").Value = "D"
                rsLed1.Fields("Amount1").Value = Val(Lv2.Items(j).SubItems(6).Text)
            Else
                rsLed1.Fields("DC").Value = "C"
                rsLed1.Fields("Amount1").Value = -Val(Lv2.Items(j).SubItems(6).Text)
            End If
            rsLed1.Fields("ON1").Value = Val(txtVchNo.Text)
            ' Here OT5 holds the voucher's account name, where the other ledger rows store "Sales"
            ' or "Purchase".
            rsLed1.Fields("OT5").Value = txtAccountName.Text
            rsLed1.Update()
            rsLed1.Close()
        Next
        rsBill.Close()
    End Function


    ''' <summary>
    ''' Save only proceeds when Lv1 has at least one item. Afterwards it always clears the form,
    ''' whether or not the user prints.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Val(Lv1.Items.Count) = 0 Then
            MsgBox("No Item to Save", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' An edit rewrites the voucher in one transaction: if a write fails, the deletes and
        ' writes already run are rolled back, so the old voucher stays, and the error goes on as
        ' before.
        Dim wsDao As Workspace = New DBEngine().Workspaces(0)
        wsDao.BeginTrans()
        Try
            GetSaveRecord()
            wsDao.CommitTrans()
        Catch
            wsDao.Rollback()
            ' Rethrowing after the rollback means the success message, the print settings and the
            ' printing below never run for a failed save.
            Throw
        End Try
        MsgBox("Sale Transaction Saved", MsgBoxStyle.Information)
        ' Runs after the commit and on the separate printing connection. It sets the report file
        ' and the party mobile number, doubling single quotes so the SQL string literal stays
        ' intact.
        cnDAOPrinting.Execute("Update Path Set OT7='\SampleSlip.rpt',OT11='" & Replace(GetPartyMobileNo & "", "'", "''") & "',OT13=''")

        ' Printing fills the print data through GetPrintRecord, waits 500 ms, and then starts
        ' Print.exe from the application's startup folder.
        If MsgBox("Do You Want to Print Bil.....?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            GetPrintRecord()
            Threading.Thread.Sleep(500)
            Process.Start(Application.StartupPath & "\" & "Print.exe")
            Call CleanBox()
        Else
            Call CleanBox()
        End If


    End Sub

    ''' <summary>
    ''' Double-clicking a line item loads it back into the entry fields for editing.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        GetEditItemRecord()
    End Sub

    ''' <summary>
    ''' Copies the first selected Lv1 row into the entry controls, using the same column positions
    ''' GetSaveRecord reads. The transaction ID, profit and OT1 columns are not copied back.
    ''' </summary>
    Public Function GetEditItemRecord() As Object

        If Val(Lv1.Items.Count) > 0 Then
            txtPartyID.Text = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            cboPartyName.Text = Lv1.SelectedItems(0).SubItems(2).Text
            txtPatientName.Text = Lv1.SelectedItems(0).SubItems(3).Text
            txtDoctorID.Text = Val(Lv1.SelectedItems(0).SubItems(4).Text)
            cboDoctorName.Text = Lv1.SelectedItems(0).SubItems(5).Text
            txtTestID.Text = Val(Lv1.SelectedItems(0).SubItems(6).Text)
            txtTestName.Text = Lv1.SelectedItems(0).SubItems(7).Text
            txtNetCostPrice.Text = Val(Lv1.SelectedItems(0).SubItems(8).Text)
            txtPSalePrice.Text = Val(Lv1.SelectedItems(0).SubItems(9).Text)
            ' Changing the caption to "&Update" marks that the add button is now working on an
            ' existing line, and focus moves to the party name to start editing.
            cmdAdd.Text = "&Update"
            cboPartyName.Focus()
        End If
    End Function
End Class
