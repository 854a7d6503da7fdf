' Builds rows for the sample slip print, moves tests picked in a searchable test list into the
' main entry grid with party-specific rates, and chains keyboard focus between entry fields.
' GetPrintRecord empties the Printing table and refills it from Lv1; cmdPrint_Click then records
' the report name and the party mobile in Path and launches Print.exe. Tests flow from LvTest1
' (filtered by txtSearch) to LvTest2 when checked, and cmdContinue_Click copies each LvTest2 row
' into Lv1 before clearing LvTest2. cmdContinue_Click borrows txtNetCostPrice and txtPSalePrice as
' scratch fields, so their typed values are overwritten there.
Option Explicit On
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Management
Imports System.Threading

Partial Public Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one Printing row per Lv1 row, reading Lv1 in the column layout cmdContinue_Click
    ''' gives it: index 1 serial, 2 party, 3 patient, 5 doctor, 7 test name, 9 sale rate. Each row
    ''' also repeats the voucher header, the account address, the totals and the company details, so
    ''' a grid of 3 rows gives 3 Printing rows numbered 1 to 3 in N1.
    ''' </summary>
    Function GetPrintRecord()
        ' The table is emptied first so the print holds only this voucher's rows and none left
        ' over from an earlier print.
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rsPrint As DAO.Recordset
        rsPrint = cnDAOPrinting.OpenRecordset("Select * From Printing")
        Dim rs As DAO.Recordset
        ' Only the current record of Company is read, and it is copied onto every printed row.
        rs = cnDao.OpenRecordset("Select * From Company")
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            rsPrint.AddNew()                                    'Insert A New Record
            rsPrint.Fields("T1").Value = txtAccountName.Text
            ' Stored as text with the day first and two digits each for day and month, not as a
            ' date value.
            rsPrint.Fields("T10").Value = Format(dtpDate.Value, "dd-MM-yyyy")
            rsPrint.Fields("T11").Value = Val(txtVchNo.Text)
            rsPrint.Fields("T15").Value = Lv1.Items(i).SubItems(1).Text
            rsPrint.Fields("T16").Value = Lv1.Items(i).SubItems(2).Text
            rsPrint.Fields("T17").Value = Lv1.Items(i).SubItems(3).Text
            rsPrint.Fields("T18").Value = Lv1.Items(i).SubItems(5).Text
            rsPrint.Fields("T19").Value = Lv1.Items(i).SubItems(7).Text
            rsPrint.Fields("N9").Value = Val(Lv1.Items(i).SubItems(9).Text)
            ' N1 is the 1-based line number; the loop index i starts at 0.
            rsPrint.Fields("N1").Value = Val(i) + 1
            Dim rsT As DAO.Recordset
            ' The same account lookup runs once per grid row because it sits inside the loop,
            ' though the account ID does not change between rows.
            rsT = cnDao.OpenRecordset("Select address,address2,city,phone From Account Where AccountID =" & Val(txtAccountID.Text) & "")
            If Not rsT.EOF Then
                ' Appending "" turns a Null address or phone into an empty string so the
                ' assignment does not fail.
                rsPrint.Fields("T2").Value = rsT.Fields("address").Value & ""
                rsPrint.Fields("T3").Value = rsT.Fields("address2").Value & ""
                rsPrint.Fields("T4").Value = rsT.Fields("city").Value & ""
                rsPrint.Fields("T5").Value = rsT.Fields("phone").Value & ""
            End If
            rsT.Close()
            rsPrint.Fields("T24").Value = Val(txtCount.Text)
            rsPrint.Fields("T28").Value = Val(txtTotalAmount.Text)
            ' The amount in words is only filled when the total is above zero; for zero or a
            ' non-numeric total M7 stays unset.
            If Val(txtTotalAmount.Text) > 0 Then
                rsPrint.Fields("M7").Value = NumberToWordsConverter.ConvertToWords(CDec(Val(txtTotalAmount.Text)))
            End If
            rsPrint.Fields("C1").Value = rs.Fields("OT1").Value & ""
            rsPrint.Fields("C2").Value = rs.Fields("Address").Value & ""
            rsPrint.Fields("C3").Value = rs.Fields("Address2").Value & ""
            rsPrint.Fields("C4").Value = rs.Fields("City").Value & ""
            rsPrint.Fields("C5").Value = rs.Fields("Phone").Value & ""
            rsPrint.Fields("C6").Value = rs.Fields("Mobile").Value & ""
            rsPrint.Update()
        Next
        rs.Close()
        rsPrint.Close()
    End Function

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Any failure in the steps below jumps to L0, shows the error number and description, and
        ' skips the remaining steps, so Print.exe is not started.
        On Error GoTo L0
        ' GetAccountID runs before GetPrintRecord, whose address and rate lookups read
        ' txtAccountID.
        Call GetAccountID()
        ' With no Where clause every Path row is updated; single quotes in the mobile number are
        ' doubled so they stay inside the SQL string literal.
        cnDAOPrinting.Execute("Update Path Set OT7='" & "\SampleSlip.rpt" & "',OT11='" & Replace(GetPartyMobileNo, "'", "''") & "',OT13=''")
        GetPrintRecord()
        ' The UI thread is paused for one second between writing the Printing rows and starting
        ' Print.exe.
        Threading.Thread.Sleep(1000)
        ' Print.exe is started from the application's own folder; the rows just written are left
        ' in Printing for it.
        Process.Start(Application.StartupPath & "\Print.exe")
        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Sub
    Private Sub cboPartyName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartyName.GotFocus
        cboPartyName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' F3 opens the accounts form with account group 17 preselected and sets its txtEntryFocus to
    ''' "SampleEntry_Party"; Enter resolves the party and moves on to the patient name.
    ''' </summary>
    Private Sub cboPartyName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPartyName.KeyDown
        If e.KeyCode = Keys.F3 Then
            frmAccounts.MdiParent = MDIParent1
            frmAccounts.Show()
            Dim rs1 As DAO.Recordset
            rs1 = cnDao.OpenRecordset("Select AccountsGroupName From AccountsGroup Where AccountsGroupID=17")
            If Not rs1.EOF Then
                frmAccounts.cboAccountsGroupName.Text = rs1.Fields("AccountsGroupName").Value
            End If
            rs1.Close()
            frmAccounts.txtEntryFocus.Text = "SampleEntry_Party"
        End If
        If e.KeyCode = Keys.Enter Then
            GetPartyID()
            txtPatientName.Focus()
        End If
    End Sub
    Private Sub txtPatientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPatientName.GotFocus
        txtPatientName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtPatientName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPatientName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A blank or spaces-only patient name keeps the focus here, so the doctor field cannot
            ' be reached by Enter without one.
            If Trim(txtPatientName.Text) = "" Then
                Exit Sub
            End If
            cboDoctorName.Focus()
        End If
    End Sub
    Private Sub txtPatientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPatientName.LostFocus
        txtPatientName.BackColor = Color.White
    End Sub
    Private Sub txtPatientName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPatientName.TextChanged

    End Sub
    Private Sub cboDoctorName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDoctorName.GotFocus
        cboDoctorName.DroppedDown = True
    End Sub
    Private Sub cboDoctorName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDoctorName.KeyDown
        ' F3 opens the doctor form and sets its txtEntryFocus to "SampelEntry"; Enter moves on to
        ' the test name.
        If e.KeyCode = Keys.F3 Then
            frmDoctor.MdiParent = MDIParent1
            frmDoctor.Show()
            frmDoctor.txtEntryFocus.Text = "SampelEntry"
        End If
        If e.KeyCode = Keys.Enter Then
            txtTestName.Focus()
        End If
    End Sub

    Private Sub txtTestRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtPSalePrice.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub txtTestRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cmdAdd.Focus()
        End If
    End Sub
    Private Sub txtTestRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtPSalePrice.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' GetPartyID also runs on leaving the box, so a party chosen with the mouse is resolved as
    ''' well as one confirmed with Enter.
    ''' </summary>
    Private Sub cboPartyName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartyName.LostFocus
        GetPartyID()
    End Sub

    Private Sub LvAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvAccount.SelectedIndexChanged

    End Sub
    Private Sub LvTest_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvTest.SelectedIndexChanged

    End Sub
    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub cboPartyName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPartyName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Appends to LvTest2 one row per checked LvTest1 item, with the test name in column 0 and the
    ''' numeric test ID in column 1. LvTest2 is not cleared first, so the label counts the rows
    ''' already there plus those appended.
    ''' </summary>
    Function GetCountSelectTest()
        Dim i As Integer
        For i = 0 To LvTest1.Items.Count - 1
            If LvTest1.Items(i).Checked Then
                Dim ListItmX As String
                ' The serial is only the initial text of column 0; the test name replaces it
                ' below.
                ListItmX = LvTest2.Items.Count + 1
                Dim objListitem As ListViewItem
                objListitem = New ListViewItem(ListItmX)
                Dim ij As Integer
                For ij = 1 To 3
                    objListitem.SubItems.Add("")
                Next
                LvTest2.Items.Add(objListitem)

                objListitem.SubItems(0).Text = LvTest1.Items(i).SubItems(0).Text
                ' Val turns a non-numeric ID into 0.
                objListitem.SubItems(1).Text = Val(LvTest1.Items(i).SubItems(1).Text)

            End If
        Next
        lblSelectCount.Text = "Selected Test Count : " & Val(LvTest2.Items.Count)
    End Function

    ''' <summary>
    ''' Each LvTest2 row becomes one Lv1 row carrying the current party, patient and doctor. Rates
    ''' come from PartyRates by account, party and test. For example, PurchasePrice 300 and SplRate
    ''' 450 give cost 300, rate 450 and margin 150 in indices 8 to 10; with no PartyRates row the
    ''' boxes are set to "" and all three become 0.
    ''' </summary>
    Private Sub cmdContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinue.Click
        ' Party and doctor IDs are refreshed before the loop because every new row copies
        ' txtPartyID and txtDoctorID.
        GetPartyID()
        GetDoctorID()
        Dim i As Integer
        For i = 0 To LvTest2.Items.Count - 1
            Dim ListItmX As String
            ListItmX = Lv1.Items.Count + 1

            Dim Itm As ListViewItem
            Itm = New ListViewItem(ListItmX)  'Create a ListView Item

            Dim ij As Integer
            ' Nineteen extra subitems give indices 0 to 19, as GetAddItem makes them; the save
            ' reads index 11. Index 0 starts as the serial, then is overwritten with the party ID,
            ' so the serial lives in index 1.
            For ij = 1 To 19        'Insert some sub items
                Itm.SubItems.Add("") 'empty sub items need to be added
            Next

            Lv1.Items.Add(Itm) 'Add item to list view
            Itm.Font = New Font(Itm.Font, FontStyle.Regular)

            Itm.SubItems(0).Text = Val(txtPartyID.Text)
            Itm.SubItems(1).Text = Val(ListItmX)
            Itm.SubItems(2).Text = cboPartyName.Text
            Itm.SubItems(3).Text = txtPatientName.Text
            Itm.SubItems(4).Text = Val(txtDoctorID.Text)
            Itm.SubItems(5).Text = cboDoctorName.Text
            Itm.SubItems(6).Text = Val(LvTest2.Items(i).SubItems(1).Text)
            Itm.SubItems(7).Text = LvTest2.Items(i).SubItems(0).Text

            Dim rs As DAO.Recordset
            rs = cnDao.OpenRecordset("Select * From PartyRates Where AccountID=" & Val(txtAccountID.Text) & " And  PartyID=" & Val(txtPartyID.Text) & " And TestID =  " & Val(LvTest2.Items(i).SubItems(1).Text) & "")
            If Not rs.EOF Then
                ' A Null price is stored as 0 in the text box so that Val below reads a number.
                txtNetCostPrice.Text = IIf(rs.Fields("PurchasePrice").Value Is NULL, 0, rs.Fields("PurchasePrice").Value)
                txtPSalePrice.Text = IIf(rs.Fields("SplRate").Value Is NULL, 0, rs.Fields("SplRate").Value)

            Else
                txtPSalePrice.Text = ""
                txtNetCostPrice.Text = ""
            End If
            rs.Close()

            Itm.SubItems(8).Text = Val(txtNetCostPrice.Text)
            Itm.SubItems(9).Text = Val(txtPSalePrice.Text)
            Itm.SubItems(10).Text = Val(txtPSalePrice.Text) - Val(txtNetCostPrice.Text)

            ListItmX = ListItmX + 1
        Next
        ' Totals are recalculated once, after all selected tests are in Lv1.
        Call TotAmt()

        fraMultiTest.Visible = False

        CleanItemRecord()
        ' LvTest2 is emptied so the next multi-test selection starts from no tests.
        LvTest2.Items.Clear()
        cboPartyName.Focus()
    End Sub
    ''' <summary>
    ''' ItemCheck fires before the check state changes, so e.NewValue is tested. Only checking adds
    ''' a row to LvTest2; unchecking leaves LvTest2 as it is.
    ''' </summary>
    Private Sub LvTest1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LvTest1.ItemCheck
        If Val(LvTest1.Items.Count) > 0 Then
            If e.NewValue = CheckState.Checked Then
                Dim ListItmX As String
                ListItmX = LvTest2.Items.Count + 1
                Dim objListitem As ListViewItem
                objListitem = New ListViewItem(ListItmX)
                Dim ij As Integer
                For ij = 1 To 3
                    objListitem.SubItems.Add("")
                Next
                LvTest2.Items.Add(objListitem)

                objListitem.SubItems(0).Text = LvTest1.Items(e.Index).SubItems(0).Text
                objListitem.SubItems(1).Text = Val(LvTest1.Items(e.Index).SubItems(1).Text)
                lblSelectCount.Text = "Selected Test Count : " & Val(LvTest2.Items.Count)
            End If
        End If

    End Sub

    Private Sub LvTest1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvTest1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdContinue.Focus()
        End If
        ' KeyData carries modifier bits, so a letter pressed with Shift, Ctrl or Alt falls outside
        ' this range and goes to the list as usual.
        If e.KeyCode = Keys.Back Or (e.KeyData > 64 And e.KeyData < 91) Then
            e.Handled = True
            If e.KeyCode = Keys.Back Then
                ' Backspace clears the whole search text rather than one character.
                txtSearch.Text = ""
            Else
                ' Setting txtSearch.Text already fires txtSearch_TextChanged, which reloads the
                ' list; the call below loads it once more.
                txtSearch.Text = txtSearch.Text + Chr(e.KeyCode)
                LvLoadTest1()
                ' When the filter matches something the first match is selected so typing can
                ' continue in the list; with no match focus goes back to the search box.
                If Val(LvTest1.Items.Count) > 0 Then
                    LvTest1.Items(0).Selected = True
                    LvTest1.Focus()
                Else
                    txtSearch.Focus()
                End If
            End If
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Down arrow moves from the search box into the list with its first test selected, and
        ' does nothing when the list is empty.
        If e.KeyCode = Keys.Down Then
            If LvTest1.Items.Count > 0 Then
                LvTest1.Focus()
                LvTest1.Items(0).Selected = True
                LvTest1.Focus()
            End If
        End If


    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        LvLoadTest1()
    End Sub

    Private Sub LvTest2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvTest2.KeyDown
        ' Delete removes the selected rows, and GetCountSelectTest runs after each removal to
        ' refresh the count label.
        If e.KeyCode = Keys.Delete Then
            If Val(LvTest2.Items.Count) > 0 Then
                For Each itm As ListViewItem In LvTest2.SelectedItems
                    LvTest2.Items.Remove(itm)
                    Call GetCountSelectTest()
                Next

            End If
        End If
        If e.KeyCode = Keys.Enter Then
            cmdContinue.Focus()
        End If
    End Sub

    Private Sub LvTest1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvTest1.SelectedIndexChanged

    End Sub

    Private Sub txtVchNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVchNo.TextChanged

    End Sub

    ''' <summary>
    ''' Enter walks the rate fields in a fixed order: ref no, bill no, barcode, MRP, customer
    ''' discount, net cost, party discount, then sale price, which hides fraRates and moves to Add.
    ''' </summary>
    Private Sub txtRefNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefNo.KeyDown
        If e.KeyCode = Keys.Return Then
            txtBillNo.Focus()
        End If
    End Sub
    Private Sub txtRefNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefNo.TextChanged
    End Sub
    Private Sub txtBillNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBillNo.KeyDown
        If e.KeyCode = Keys.Return Then
            txtBarcodeNo.Focus()
        End If
    End Sub
    Private Sub txtBillNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBillNo.TextChanged
    End Sub
    Private Sub txtBarcodeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcodeNo.KeyDown
        If e.KeyCode = Keys.Return Then
            txtMRP.Focus()
        End If
    End Sub
    Private Sub txtBarcodeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcodeNo.TextChanged
    End Sub
    Private Sub txtMRP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMRP.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCDiscount.Focus()
        End If
    End Sub
    Private Sub txtMRP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMRP.TextChanged

    End Sub
    Private Sub txtCDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCDiscount.KeyDown
        If e.KeyCode = Keys.Return Then
            txtNetCostPrice.Focus()
        End If
    End Sub
    Private Sub txtCDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCDiscount.KeyUp
        ' Net cost is recalculated on every key release as MRP minus the customer discount, for
        ' example 500 - 50 = 450; any non-numeric text counts as 0.
        txtNetCostPrice.Text = Val(txtMRP.Text) - Val(txtCDiscount.Text)
    End Sub
    Private Sub txtCDiscount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCDiscount.TextChanged

    End Sub
    Private Sub txtNetCostPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNetCostPrice.KeyDown
        If e.KeyCode = Keys.Return Then
            txtPDiscount.Focus()
        End If
    End Sub
    Private Sub txtNetCostPrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNetCostPrice.TextChanged

    End Sub
    Private Sub txtPDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPDiscount.KeyDown
        If e.KeyCode = Keys.Return Then
            txtPSalePrice.Focus()
        End If
    End Sub
    Private Sub txtPDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPDiscount.KeyUp
        ' Sale price is also taken from MRP and not from net cost, for example MRP 500 less party
        ' discount 20 gives 480.
        txtPSalePrice.Text = Val(txtMRP.Text) - Val(txtPDiscount.Text)
    End Sub
    Private Sub txtPDiscount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPDiscount.TextChanged
    End Sub
    Private Sub txtPMRP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            txtPDiscount.Focus()
        End If
    End Sub
    Private Sub txtPMRP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub txtPSalePrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPSalePrice.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Confirming the sale price closes the rates panel before focus moves to the Add
            ' button.
            fraRates.Visible = False
            cmdAdd.Focus()
        End If
    End Sub
    Private Sub txtPSalePrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPSalePrice.TextChanged

    End Sub

    Private Sub txtSalePrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            cmdAdd.Focus()
        End If
    End Sub
    Private Sub txtSalePrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub txtCostPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            cmdAdd.Focus()
        End If
    End Sub
End Class
