' Fills the account and test lookup lists from DAO recordsets, filtering on the text typed so far,
' and resolves party and doctor names to account IDs. The list key handlers feed typed letters
' back into the search box, reload and refocus the list, and on Enter copy the selected ID out and
' hide the lookup panel. GetAddItem validates the entry fields and then appends a row to Lv1 or
' overwrites the selected one. It then clears the line inputs, recomputes the footer through
' TotAmt and recolours the rows. Date helpers set dtpDate from the Options, FinancialYear and
' Voucher tables.
Partial Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads at most 100 accounts from group 16 or a group directly under 16, ordered by name.
    ''' Doubling apostrophes keeps a name like O'Neil inside the quoted literal, and the trailing *
    ''' makes the filter a prefix match, so empty text matches every account in those groups.
    ''' </summary>
    Function LvAccountLoad()
        Dim i As Long
        Dim Rs As DAO.Recordset
        Dim ListItem As ListViewItem

        Rs = cnDao.OpenRecordset("select Top 100 AccountID,AccountName,City From [Account] Where  (AccountsGroupID In (16) OR AccountsGroupID IN " & "(Select AccountsGroupID From AccountsGroup Where UnderGroupID IN(16))) And (AccountName Like '" & Replace(txtAccountName.Text, "'", "''") & "*') Order By AccountName")
        LvAccount.Items.Clear()
        Do While Rs.EOF = False
            ' Column 0 holds AccountID, which LvAccount_KeyDown reads back on Enter.
            ListItem = LvAccount.Items.Add(Rs.Fields("AccountID").Value)
            ListItem.SubItems.Add(Rs.Fields("AccountName").Value)
            ' Appending "" turns a Null city into an empty string before it reaches the list.
            ListItem.SubItems.Add(Rs.Fields("City").Value & "")

            Rs.MoveNext()
        Loop
        Rs.Close()
    End Function
    ''' <summary>
    ''' Same prefix search on txtTestName into LvTest, with the ID in column 0 and the name in
    ''' column 1. Any error shows its number and description and leaves the list as filled so far.
    ''' </summary>
    Function LvLoadTest()
        Dim i As Long
        Dim Rs As DAO.Recordset
        Dim ListItem As ListViewItem

        On Error GoTo Message

        Rs = cnDao.OpenRecordset("Select TestID,TestName from Test Where TestName Like '" & Replace(txtTestName.Text, "'", "''") & "*'  Order By TestName")
        LvTest.Items.Clear()
        Do While Rs.EOF = False
            ListItem = LvTest.Items.Add(Rs.Fields("TestID").Value)
            ListItem.SubItems.Add(Rs.Fields("TestName").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()


        Exit Function
Message:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        Exit Function
    End Function
    ''' <summary>
    ''' Same search driven by txtSearch into LvTest1, but with the name as the item text and the ID
    ''' in column 1, so the ID is read from SubItems(1) here.
    ''' </summary>
    Function LvLoadTest1()
        Dim Rs As DAO.Recordset
        Dim ListItem As ListViewItem
        On Error GoTo ErrHand

        Rs = cnDao.OpenRecordset("Select TestID,TestName from Test Where TestName Like '" & Replace(txtSearch.Text, "'", "''") & "*'  Order By TestName")
        LvTest1.Items.Clear()
        Do While Rs.EOF = False
            ListItem = LvTest1.Items.Add(Rs.Fields("TestName").Value)
            ListItem.SubItems.Add(IIf(Rs.Fields("TestId").Value Is NULL, 0, Rs.Fields("TestId").Value))
            Rs.MoveNext()
        Loop
        Rs.Close()
        Exit Function
ErrHand:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        Exit Function

    End Function


    ''' <summary>
    ''' Val yields 0 for non-numeric text, so the query always compares against a number. On a
    ''' match, the ID and name boxes are rewritten and the phone goes to GetPartyMobileNo; with no
    ''' match all three stay unchanged.
    ''' </summary>
    Function GetAccountID()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select AccountID,AccountName,Phone From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Rs.EOF = False Then
            txtAccountID.Text = Rs.Fields("AccountID").Value & ""
            txtAccountName.Text = Rs.Fields("AccountName").Value & ""
            GetPartyMobileNo = Rs.Fields("Phone").Value & ""
        End If
        Rs.Close()
    End Function
    Function GetPartyID()
        Dim Rs As DAO.Recordset
        ' With no wildcard, Like compares the whole name. If nothing matches, txtPartyID is reset
        ' to "0", as GetDoctorID does.
        Rs = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(cboPartyName.Text, "'", "''") & "'")
        If Rs.EOF = False Then txtPartyID.Text = Rs.Fields("AccountID").Value & "" Else txtPartyID.Text = "0"
        Rs.Close()
    End Function
    ''' <summary>
    ''' Exact-name lookup like GetPartyID; if several accounts share the name, the first row
    ''' returned supplies the ID.
    ''' </summary>
    Function GetDoctorID()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(cboDoctorName.Text, "'", "''") & "'")
        If Rs.EOF = False Then
            txtDoctorID.Text = Rs.Fields("AccountID").Value & ""
        Else
            txtDoctorID.Text = "0"
        End If
        Rs.Close()
    End Function

    ''' <summary>
    ''' Enter takes the test ID from column 0 of the selected row, passes control to
    ''' GetItemPickItemID and hides fraTest.
    ''' </summary>
    Private Sub LvTest_KeyDown(sender As Object, e As KeyEventArgs) Handles LvTest.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(LvTest.SelectedItems.Count) > 0 Then
                txtTestID.Text = Val(LvTest.SelectedItems(0).SubItems(0).Text)

                GetItemPickItemID()

                fraTest.Visible = False
            End If
        End If
        ' KeyData 65 to 90 are Keys.A to Keys.Z with no modifier, since any Shift, Ctrl or Alt
        ' flag pushes KeyData far above 90. These letters, Space and Backspace are consumed here
        ' so the list does not act on them.
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Back Or (e.KeyData > 64 And e.KeyData < 91) Then
            e.Handled = True
            If e.KeyCode = Keys.Back Then
                ' Backspace empties the whole search text rather than one character, and the list
                ' is not reloaded.
                txtTestName.Text = ""
            Else
                ' Chr of the key code gives the capital letter or a space; after the reload the
                ' first match is selected and focus returns to the list so typing can continue.
                txtTestName.Text = txtTestName.Text & Chr(e.KeyCode)
                LvLoadTest()
                ' In this single-line If, both statements after Then run only when the list has
                ' rows.
                If Val(LvTest.Items.Count) > 0 Then LvTest.Items(0).Selected = True : LvTest.Focus()
            End If
        Else
            e.Handled = False
        End If
    End Sub
    Function lblColour() As Object
        lblOpBal.BackColor = Color.GhostWhite
    End Function
    ''' <summary>
    ''' Enter copies the selected AccountID into txtAccountID, fills the rest through
    ''' GetPickAccountIDWise and hides fraLv.
    ''' </summary>
    Private Sub LvAccount_KeyDown(sender As Object, e As KeyEventArgs) Handles LvAccount.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Val(LvAccount.SelectedItems.Count) > 0 Then
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetPickAccountIDWise()
                fraLv.Visible = False
            End If
        End If
        ' Up on the first row sends focus back to txtAccountName; the nested single-line Ifs
        ' require every condition, and the FocusedItem check avoids reading Index when nothing has
        ' focus.
        If e.KeyCode = Keys.Up Then If Val(LvAccount.Items.Count) > 0 Then If LvAccount.FocusedItem IsNot Nothing AndAlso Val(LvAccount.FocusedItem.Index) = 0 Then txtAccountName.Focus()
    End Sub


    ''' <summary>
    ''' Next number is the highest VchNo for the current transaction type plus one, so a highest of
    ''' 41 gives 42. With no bill of that type it starts at "1".
    ''' </summary>
    Function GetVchNo() As Object
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("select Top 1 VchNo from BillMaster Where TransactionType='" & Replace(Me.txtTransactionType.Text, "'", "''") & "' Order by VchNo Desc")
        If Rs.EOF = False Then
            txtVchNo.Text = IIf(Rs.Fields(0).Value Is NULL, 0, Rs.Fields(0).Value) + 1
        Else
            txtVchNo.Text = "1"
        End If


        Rs.Close()

    End Function

    ''' <summary>
    ''' Resets the form for a new voucher: both grids and the totals are emptied, Save gets back its
    ''' caption, and Delete is disabled.
    ''' </summary>
    Function CleanBox()

        Lv1.Items.Clear()

        Lv2.Items.Clear()


        txtVchNo.Text = ""
        txtVoucherID.Text = ""
        txtCharges.Text = ""
        txtTotalBasicAmt.Text = ""
        txtCount.Text = ""
        txtTotalAmount.Text = ""
        txtVoucherID.Text = ""

        txtPSalePrice.Text = ""

        cmdSave.Text = "&Save"


        cmdDelete.Enabled = False

        dtpDate.Focus()

    End Function
    Function datepickaa()
        ' Any error, such as a missing table or an out-of-range date, just leaves the picker as it
        ' was.
        On Error Resume Next
        Dim Rs1 As DAO.Recordset
        Rs1 = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        If Rs1 Is Nothing Then Exit Function
        Do While Rs1.EOF = False
            ' MaxDate is first widened so that setting MinDate to a StartDate beyond the old
            ' MaxDate does not throw; with several rows the last row's range is the one left in
            ' effect.
            dtpDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpDate.MinDate = Rs1.Fields("StartDate").Value
            dtpDate.MaxDate = Rs1.Fields("EndDate").Value
            Rs1.MoveNext()
        Loop
        Rs1.Close()
    End Function

    ''' <summary>
    ''' Each Options row applies its OT2 rule for the starting date and copies ON6 into
    ''' GetInputBarcodeNo. An unrecognised OT2 leaves dtpDate untouched, and with several rows the
    ''' last one wins.
    ''' </summary>
    Function datepicker()

        On Error Resume Next

        Dim Rs As DAO.Recordset

        Rs = cnDao.OpenRecordset("Select * From [Options]")

        ' Under Resume Next a failed OpenRecordset leaves Rs unset, so it is tested before EOF is
        ' read.
        Do While Not Rs Is Nothing AndAlso Rs.EOF = False
            If Rs.Fields("OT2").Value = "Show Max Date" Then
                maxdaterecord()
            Else
                If Rs.Fields("OT2").Value = "Show Last Voucher Date" Then
                    maxtypedaterecord()
                Else
                    If Rs.Fields("OT2").Value = "Show Current Date" Then
                        dtpDate.Value = Today
                    End If
                End If
            End If

            GetInputBarcodeNo = IIf(Rs.Fields("ON6").Value Is NULL, 0, Rs.Fields("ON6").Value)
            Rs.MoveNext()
        Loop

        Rs.Close()
    End Function

    ''' <summary>
    ''' Sets dtpDate to the latest EntryDate across all vouchers; errors are ignored and leave the
    ''' date as it was.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim Rs6 As DAO.Recordset

        Rs6 = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        If Rs6.EOF = True Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(Rs6.Fields("a").Value Is NULL, 0, Rs6.Fields("a").Value)
        End If
        Rs6.Close()
    End Function
    ''' <summary>
    ''' Same as maxdaterecord but limited to txtTransactionType, so that box must be filled before
    ''' datepicker runs.
    ''' </summary>
    Function maxtypedaterecord()
        On Error Resume Next
        Dim Rs6 As DAO.Recordset

        Rs6 = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher] Where TransactionType = '" & Replace(txtTransactionType.Text, "'", "''") & "'")
        If Rs6.EOF = True Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(Rs6.Fields("a").Value Is NULL, 0, Rs6.Fields("a").Value)
        End If
        Rs6.Close()
    End Function

    ''' <summary>
    ''' Clears only the per-line inputs, keeping party and doctor so further tests can be added for
    ''' them. Restoring "&amp;Add" takes GetAddItem out of edit mode.
    ''' </summary>
    Function CleanItemRecord()
        txtPatientName.Text = ""
        txtTestName.Text = ""
        txtNetCostPrice.Text = ""
        txtBarcodeNo.Text = ""
        txtPSalePrice.Text = ""
        txtRefNo.Text = ""
        txtBillNo.Text = ""
        txtMRP.Text = ""
        txtCDiscount.Text = ""
        txtNetCostPrice.Text = ""
        txtPDiscount.Text = ""
        txtPSalePrice.Text = ""
        cmdAdd.Text = "&Add"
    End Function

    ''' <summary>
    ''' Sums column 9 (sale) into both basic and total amount and column 8 (cost) into purchase;
    ''' profit is their difference. For example, sales 500 and 300 against costs 350 and 200 give
    ''' 800, 550 and 250. GetTotCharges then runs on these totals.
    ''' </summary>
    Function TotAmt()
        Dim K, I As Integer
        On Error GoTo ErrHand
        txtCount.Text = 0
        txtTotalAmount.Text = 0
        txtRoundOff.Text = 0
        txtTotalBasicAmt.Text = 0
        txtTotalPurchaseAmt.Text = 0
        txtCount.Text = Val(Lv1.Items.Count)
        K = 0
        For I = 0 To Lv1.Items.Count - 1
            ' Each running sum is reparsed with Val and reformatted to two decimals on every pass.
            txtTotalBasicAmt.Text = Format(Val(txtTotalBasicAmt.Text) + Val(Lv1.Items(I).SubItems(9).Text), "0.00")
            txtTotalAmount.Text = Format(Val(txtTotalAmount.Text) + Val(Lv1.Items(I).SubItems(9).Text), "0.00")
            txtTotalPurchaseAmt.Text = Format(Val(txtTotalPurchaseAmt.Text) + Val(Lv1.Items(I).SubItems(8).Text), "0.00")
        Next
        txtProfitLoss.Text = Val(txtTotalBasicAmt.Text) - Val(txtTotalPurchaseAmt.Text)
        GetTotCharges()

        Exit Function

ErrHand:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbOKOnly)
        Exit Function
    End Function


    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click

        GetAddItem()

    End Sub
    ''' <summary>
    ''' Party and doctor IDs are refreshed first so the row carries current IDs. Fields are checked
    ''' in the order patient, party, doctor, test, stopping at the first empty one. Any caption
    ''' other than "&amp;Add" edits the selected row, so a row in Lv1 must be selected.
    ''' </summary>
    Function GetAddItem() As Object
        Dim ListItem As New ListViewItem
        Dim i, k, j As Integer
        Dim Strt As String

        GetPartyID()
        GetDoctorID()

        If Trim(txtPatientName.Text) = "" Then
            MsgBox("Enter Patient Name", vbInformation, "")
            txtPatientName.Focus()
            Exit Function
        End If
        If Trim(cboPartyName.Text) = "" Then
            MsgBox("Enter Party Name", vbInformation, "")
            cboPartyName.Focus()
            Exit Function
        End If
        If Trim(cboDoctorName.Text) = "" Then
            MsgBox("Enter Doctor Name", vbInformation, "")
            cboDoctorName.Focus()
            Exit Function
        End If
        If Trim(txtTestName.Text) = "" Then
            MsgBox("Enter Test Name", vbInformation, "")
            txtTestName.Focus()
            Exit Function
        End If

        If cmdAdd.Text = "&Add" Then
            Strt = Lv1.Items.Count + 1
            ListItem.Text = Val(Strt)
            Lv1.Items.Add(ListItem)

            ' Adding 19 blanks gives SubItems indices up to 19, so the assignments below can index
            ' them directly.
            For i = 1 To 19
                ListItem.SubItems.Add("")
            Next
            ListItem.Font = New Font(ListItem.Font, FontStyle.Regular)

            ' SubItems(0) is the item's own text, so this replaces the serial set above with the
            ' party ID; the serial stays in column 1.
            ListItem.SubItems(0).Text = Val(txtPartyID.Text)
            ListItem.SubItems(1).Text = Val(Strt)
            ListItem.SubItems(2).Text = cboPartyName.Text
            ListItem.SubItems(3).Text = txtPatientName.Text
            ListItem.SubItems(4).Text = Val(txtDoctorID.Text)
            ListItem.SubItems(5).Text = cboDoctorName.Text
            ListItem.SubItems(6).Text = Val(txtTestID.Text)
            ListItem.SubItems(7).Text = txtTestName.Text
            ListItem.SubItems(8).Text = Val(txtNetCostPrice.Text)
            ListItem.SubItems(9).Text = Val(txtPSalePrice.Text)
            ' Column 10 is sale minus cost, e.g. 500 and 350 give 150; columns 16 and 18 repeat
            ' cost and sale.
            ListItem.SubItems(10).Text = Val(txtPSalePrice.Text) - Val(txtNetCostPrice.Text)
            ListItem.SubItems(11).Text = txtBarcodeNo.Text
            ListItem.SubItems(12).Text = txtRefNo.Text
            ListItem.SubItems(13).Text = txtBillNo.Text
            ListItem.SubItems(14).Text = Val(txtMRP.Text)
            ListItem.SubItems(15).Text = Val(txtCDiscount.Text)
            ListItem.SubItems(16).Text = Val(txtNetCostPrice.Text)
            ListItem.SubItems(17).Text = Val(txtPDiscount.Text)
            ListItem.SubItems(18).Text = Val(txtPSalePrice.Text)
            Strt = Strt + 1

            CleanItemRecord()
            TotAmt()

            cboPartyName.Focus()
        Else
            cmdAdd.Text = "&Add"
            ' Editing leaves column 1, the serial, unchanged.
            Lv1.SelectedItems(0).SubItems(0).text = Val(txtPartyID.Text)
            Lv1.SelectedItems(0).SubItems(2).text = cboPartyName.Text
            Lv1.SelectedItems(0).SubItems(3).text = txtPatientName.Text
            Lv1.SelectedItems(0).SubItems(4).text = Val(txtDoctorID.Text)
            Lv1.SelectedItems(0).SubItems(5).text = cboDoctorName.Text
            Lv1.SelectedItems(0).SubItems(6).text = Val(txtTestID.Text)
            Lv1.SelectedItems(0).SubItems(7).text = txtTestName.Text
            Lv1.SelectedItems(0).SubItems(8).text = Val(txtNetCostPrice.Text)
            Lv1.SelectedItems(0).SubItems(9).text = Val(txtPSalePrice.Text)
            Lv1.SelectedItems(0).SubItems(10).text = Val(txtPSalePrice.Text) - Val(txtNetCostPrice.Text)
            Lv1.SelectedItems(0).SubItems(11).text = txtBarcodeNo.Text
            Lv1.SelectedItems(0).SubItems(12).text = txtRefNo.Text
            Lv1.SelectedItems(0).SubItems(13).text = txtBillNo.Text
            Lv1.SelectedItems(0).SubItems(14).text = Val(txtMRP.Text)
            Lv1.SelectedItems(0).SubItems(15).text = Val(txtCDiscount.Text)
            Lv1.SelectedItems(0).SubItems(16).text = Val(txtNetCostPrice.Text)
            Lv1.SelectedItems(0).SubItems(17).text = Val(txtPDiscount.Text)
            Lv1.SelectedItems(0).SubItems(18).text = Val(txtPSalePrice.Text)

            CleanItemRecord()
            TotAmt()

            cboPartyName.Focus()
        End If

        ' Every row is recoloured, white where isEven returns True and AliceBlue otherwise.
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) = True Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next
    End Function

End Class
