' Runs the charges grid and voucher browsing on the sample entry form. Enter keys move focus from
' field to field, and Enter in the amount box looks up a bill sundry, computes its amount and
' appends it as a row in Lv2. Delete or double-click removes rows, and every removal is followed
' by TotAmt and then GetTotCharges, which rebuilds txtCharges, txtTotalAmount and txtRoundOff from
' the sign and amount columns of Lv2. The First, Last, Next and Prev buttons query Voucher rows of
' the current txtTransactionType, put the found VoucherID in LyEdit and call LvEditSampleEntry to
' load it. A password-checked delete removes one voucher's rows from five tables.
Imports DAO

Partial Public Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter passes the current row to GetEditItemRecord. Delete removes each selected row, and
    ''' totals are recomputed after every single removal rather than once at the end.
    ''' </summary>
    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetEditItemRecord()
        End If
        If e.KeyCode = Keys.Delete Then
            If Val(Lv1.Items.Count) > 0 Then
                For Each eachitem As ListViewItem In Lv1.SelectedItems
                    Lv1.Items.Remove(eachitem)
                    Call TotAmt()
                    Call GetTotCharges()
                Next
            End If
        End If
    End Sub
    Private Sub txtTestName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTestName.TextChanged
        ' fraTest is shown once there is text but is not hidden again when the box is cleared.
        ' LvLoadTest runs on every change, empty text included.
        If txtTestName.Text <> "" Then fraTest.Visible = True
        Call LvLoadTest()
    End Sub


    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo Err_Renamed
        Dim A As String
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        A = InputBox("Enter Delete Password")
        ' Any input other than the configured DeletePassword, Cancel included, leaves without a
        ' message. A "No" at the confirmation also leaves nothing changed.
        If A = My.Settings.DeletePassword Then
            If MsgBox("Date: " & Format(dtpDate.Value, "dd-MM-yyyy") & vbCr & "Type: Retail Challan" & vbCr & "Are you sure you want to Delete this Voucher?", vbQuestion + vbYesNo, "") = vbYes Then
                ' All five deletes key on the same VoucherID and run in one transaction. An error
                ' jumps to the message, and the deletes already run are rolled back.
                wsDao = New DAO.DBEngine().Workspaces(0)
                wsDao.BeginTrans()
                blnTrans = True
                ' Val turns the box text into a number, so blank or non-numeric text becomes 0 in
                ' each WHERE clause.
                cnDao.Execute("delete * From BillMaster Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From Voucher Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From BillSundryTransaction Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDao.Execute("delete * From Ledger Where VoucherID=" & Val(txtVoucherID.Text) & "")
                cnDAO.Execute("delete * From [Transaction] Where VoucherID=" & Val(txtVoucherID.Text) & "")
                ' Commit runs only after all five deletes succeed. Clearing blnTrans straight
                ' after means an error in CleanBox shows the message but tries no rollback.
                wsDao.CommitTrans()
                blnTrans = False
                MsgBox("Voucher Deleted", MsgBoxStyle.Information, "")
                CleanBox()
            End If
        End If
        Exit Sub
' blnTrans is true only between BeginTrans and CommitTrans, so rollback is tried only for an error
' raised inside the transaction. Errors before it, such as at the prompt, only show the message.
Err_Renamed:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
    End Sub
    Private Sub dtpDate_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
        End If
    End Sub

    Private Sub txtVchNo_GiveFeedback(sender As System.Object, e As System.Windows.Forms.GiveFeedbackEventArgs) Handles txtVchNo.GiveFeedback

    End Sub

    Private Sub txtVchNo_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtVchNo.GotFocus
        ' A new voucher number is fetched only when txtVoucherID is blank or 0, so a loaded
        ' voucher keeps its number when focus returns here.
        If Val(txtVoucherID.Text) = 0 Then GetVchNo()
    End Sub
    Private Sub txtVchNo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAccountName.Focus()
        End If
    End Sub
    Private Sub txtAccountName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAccountName.TextChanged

    End Sub

    Private Sub cmdClose_Click1(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Call GetCloseForm()
    End Sub

    Function LoadAllDoctor()
        On Error GoTo Err_Renamed
        Dim Rs As Recordset
        Rs = cnDao.OpenRecordset("select  * From Doctor  Order By DoctorName")
        cboDoctorName.Items.Clear()
        Do While Not Rs.EOF
            cboDoctorName.Items.Add(Rs.Fields("DoctorName").Value & "")
            ' SelectedIndex is reset on each row, so after the loop the first doctor in name order
            ' is selected. An empty table leaves the list empty with no selection.
            cboDoctorName.SelectedIndex = 0
            Rs.MoveNext()
        Loop
        Rs.Close()
        Exit Function

Err_Renamed:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Function LoadAllBillSundry()
        On Error GoTo Err_Renamed
        Dim Rs As Recordset

        Rs = cnDao.OpenRecordset("select  * From BillSundry  Order By BillSundryName")
        cboBillSundryName.Items.Clear()
        Do While Not Rs.EOF
            cboBillSundryName.Items.Add(Rs.Fields("BillSundryName").Value & "")
            ' As with doctors, the first bill sundry by name ends up selected, and an empty table
            ' leaves no selection.
            cboBillSundryName.SelectedIndex = 0
            Rs.MoveNext()
        Loop
        Rs.Close()
        Exit Function

Err_Renamed:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Private Sub cboBillSundryName_GotFocus(sender As System.Object, e As System.EventArgs) Handles cboBillSundryName.GotFocus
        cboBillSundryName.DroppedDown = True
    End Sub

    Private Sub cboBillSundryName_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cboBillSundryName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' GetBillSundryID fills txtSymbol, txtPercentage and txtBillSundryType from the typed
            ' name. Symbol "0" marks a fixed charge: on-value and percentage are locked at 0 and
            ' focus skips to the amount. Symbol "%" unlocks both and preloads the base with
            ' txtTotalBasicAmt. Any other symbol changes nothing here, and focus stays on the
            ' combo.
            Call GetBillSundryID()
            If txtSymbol.Text = "0" Then
                txtOnValue.ReadOnly = True
                txtPercentage.ReadOnly = True
                txtOnValue.BackColor = Color.LightGray
                txtPercentage.BackColor = Color.LightGray
                txtBillSundryType.BackColor = Color.LightGray
                txtOnValue.Text = "0"
                txtPercentage.Text = "0"
                txtAmount.Focus()
            ElseIf txtSymbol.Text = "%" Then
                txtOnValue.ReadOnly = False
                txtPercentage.ReadOnly = False
                txtOnValue.BackColor = Color.White
                txtPercentage.BackColor = Color.White
                txtBillSundryType.BackColor = Color.White
                txtOnValue.Text = Val(txtTotalBasicAmt.Text)
                txtOnValue.Focus()
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            ' F3 opens the bill sundry form as an MDI child of MDIParent1 and sets its
            ' txtEntryFocus to "RetailChallan" before activating it.
            frmBillSundryGST.MdiParent = MDIParent1
            frmBillSundryGST.Show()
            frmBillSundryGST.txtEntryFocus.Text = "RetailChallan"
            frmBillSundryGST.Activate()
        End If
    End Sub

    Function GetAddCharges()
        On Error GoTo Err_Renamed
        Dim M As ListViewItem
        ' Checks run in order and stop at the first failure. A name typed without pressing Enter
        ' leaves txtBillSundryID empty, so the row is refused.
        If txtBillSundryID.Text = "" Then
            MsgBox("Pls Select Proper Charges Type", MsgBoxStyle.Critical)
            cboBillSundryName.Focus()
        ElseIf txtAmount.Text = "" Then
            MsgBox("Pls Enter Amount", MsgBoxStyle.Critical)
            txtAmount.Focus()
        ElseIf txtBillSundryType.Text = "" Then
            MsgBox("Pls Select Proper Charges Type", MsgBoxStyle.Critical)
            cboBillSundryName.Focus()
        Else
            ' Column order is fixed: 0 ID, 1 name, 2 on-value, 3 percentage, 4 symbol, 5 sign, 6
            ' amount, then AccountID and AccountName. GetTotCharges reads columns 5 and 6 and
            ' Lv2_DoubleClick reads 0 to 6 by position. If the ID has no BillSundry row, the two
            ' account columns are not added.
            M = Lv2.Items.Add(Val(txtBillSundryID.Text))
            M.SubItems.Add(cboBillSundryName.Text)
            M.SubItems.Add(Format(Val(txtOnValue.Text), "0.00"))
            M.SubItems.Add(Val(txtPercentage.Text))
            M.SubItems.Add(txtSymbol.Text)
            M.SubItems.Add(txtBillSundryType.Text)
            M.SubItems.Add(Format(Val(txtAmount.Text), "0.00"))
            Dim Rsb As Recordset
            Rsb = cnDao.OpenRecordset("Select * From BillSundry Where BillSundryID=" & Val(txtBillSundryID.Text) & "")
            If Not Rsb.EOF Then
                M.SubItems.Add(Rsb.Fields("AccountID").Value)
                M.SubItems.Add(Rsb.Fields("AccountName").Value)
            End If
            Rsb.Close()
            Call GetTotCharges()
            ' txtBillSundryID and txtSymbol are not cleared, so they carry over to the next entry
            ' until another lookup replaces them.
            txtAmount.Text = ""
            txtOnValue.Text = ""
            txtPercentage.Text = ""
            txtBillSundryType.Text = ""
            cboBillSundryName.Focus()
        End If
        Exit Function
Err_Renamed:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Function GetBillSundryID()
        On Error GoTo Err_Renamed
        Dim R As Recordset
        ' Single quotes are doubled, so a name holding an apostrophe still forms a valid query.
        ' Without wildcard characters, Like matches the whole name. With no match, the earlier ID,
        ' symbol and type stay in the boxes.
        R = cnDao.OpenRecordset("Select * From BillSundry Where BillSundryName like  '" & Replace(cboBillSundryName.Text, "'", "''") & "'")
        If Not R.EOF Then
            txtBillSundryID.Text = R.Fields("BillSundryID").Value
            txtSymbol.Text = R.Fields("SymBol").Value & ""
            txtPercentage.Text = R.Fields("Percentage").Value & ""
            txtBillSundryType.Text = R.Fields("BillSundryType").Value
        End If
        R.Close()
        Exit Function
Err_Renamed:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
    End Function
    Private Sub txtAmount_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetAddCharges()
        End If
    End Sub

    Private Sub txtOnValue_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtOnValue.GotFocus
        Call SelectAlltext(txtOnValue)
    End Sub
    Private Sub txtOnValue_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtOnValue.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPercentage.Focus()
        End If
    End Sub
    Private Sub txtPercentage_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtPercentage.GotFocus
        Call SelectAlltext(txtPercentage)
    End Sub
    Private Sub txtPercentage_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPercentage.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSymbol.Text = "%" Then
                If txtBillSundryType.Text = "+" Then
                    ' With symbol "%", amount = base × rate / 100, so 1500 at 18 gives 270.00.
                    ' Both signs use the same positive formula, and the sign is applied later in
                    ' GetTotCharges.
                    txtAmount.Text = Format((Val(txtOnValue.Text) * Val(txtPercentage.Text)) / 100, "0.00")
                ElseIf txtBillSundryType.Text = "-" Then
                    txtAmount.Text = Format((Val(txtOnValue.Text) * Val(txtPercentage.Text)) / 100, "0.00")
                End If
            ElseIf txtSymbol.Text = "2" Or txtSymbol.Text = "1" Then
                If txtBillSundryType.Text = "+" Then
                    ' Symbols "2" and "1" multiply base by rate directly, so 3 at 50 gives 150.00.
                    ' Any other symbol leaves txtAmount as it was.
                    txtAmount.Text = Format(Val(txtOnValue.Text) * Val(txtPercentage.Text), "0.00")
                ElseIf txtBillSundryType.Text = "-" Then
                    txtAmount.Text = Format(Val(txtOnValue.Text) * Val(txtPercentage.Text), "0.00")
                End If
            End If
            txtBillSundryType.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rows whose sign column is "+" add their amount, and every other row subtracts it. Example:
    ''' basic 1000 with charges +180 and -10.40 gives charges 169.60. The total of 1169.60 rounds to
    ''' 1170.00 and the round-off is 0.40.
    ''' </summary>
    Function GetTotCharges()
        Dim I As Integer
        txtCharges.Text = 0
        For I = 0 To Lv2.Items.Count - 1
            If Lv2.Items(I).SubItems(5).Text = "+" Then
                txtCharges.Text = Val(txtCharges.Text) + Val(Lv2.Items(I).SubItems(6).Text)
            Else
                txtCharges.Text = Val(txtCharges.Text) - Val(Lv2.Items(I).SubItems(6).Text)
            End If
        Next
        txtTotalAmount.Text = Format(Val(txtTotalBasicAmt.Text) + Val(txtCharges.Text), "0.00")
        ' Math.Round without a mode rounds .5 to the nearest even whole number, so 1168.50 becomes
        ' 1168.00 with round-off -0.50.
        txtTotalAmount.Text = Format(Math.Round(Val(txtTotalAmount.Text), 0), "0.00")
        Dim RoundOff As Double
        ' Round-off is the rounded total minus the unrounded sum, so it lies between -0.50 and
        ' 0.50 and can be negative.
        RoundOff = Format(Val(txtTotalAmount.Text) - Val(Val(txtTotalBasicAmt.Text) + Val(txtCharges.Text)), "0.00")
        txtRoundOff.Text = Format(Val(RoundOff), "0.00")
    End Function


    Private Sub txtBillSundryType_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtBillSundryType.GotFocus
        txtBillSundryType.DroppedDown = True
    End Sub
    Private Sub txtBillSundryType_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBillSundryType.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAmount.Focus()
        End If
    End Sub
    Private Sub Lv2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Lv2.DoubleClick
        ' The chosen row is copied back into the entry fields and removed from the grid. To change
        ' a charge, edit the fields and press Enter in the amount box, which adds it again as a
        ' new row at the end.
        If Val(Lv2.Items.Count) > 0 Then
            txtBillSundryID.Text = Lv2.SelectedItems(0).SubItems(0).Text
            cboBillSundryName.Text = Lv2.SelectedItems(0).SubItems(1).Text
            txtOnValue.Text = Lv2.SelectedItems(0).SubItems(2).Text
            txtPercentage.Text = Lv2.SelectedItems(0).SubItems(3).Text
            txtSymbol.Text = Lv2.SelectedItems(0).SubItems(4).Text
            txtBillSundryType.Text = Lv2.SelectedItems(0).SubItems(5).Text
            txtAmount.Text = Val(Lv2.SelectedItems(0).SubItems(6).Text)
            For Each eachitem As ListViewItem In Lv2.SelectedItems
                Lv2.Items.Remove(eachitem)
                Call TotAmt()
                Call GetTotCharges()
            Next
            cboBillSundryName.Focus()
        End If
    End Sub
    Private Sub Lv2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Lv2.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same removal path as Lv1: totals are recomputed after each selected row goes.
            If Val(Lv2.Items.Count) > 0 Then
                For Each eachitem As ListViewItem In Lv2.SelectedItems
                    Lv2.Items.Remove(eachitem)
                    Call TotAmt()
                    Call GetTotCharges()
                Next
            End If
        End If
    End Sub


    Private Sub cmdLast_Click(sender As System.Object, e As System.EventArgs) Handles cmdLast.Click
        Dim Rs As Recordset
        ' A voucher ID is generated first if the box is blank or 0. Then the highest VoucherID of
        ' this transaction type is loaded through LyEdit and LvEditSampleEntry. With no matching
        ' voucher the form is unchanged.
        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Desc")
        If Not Rs.EOF Then
            LyEdit = Rs.Fields("VoucherID").Value
            Call LvEditSampleEntry()
        End If
        Rs.Close()
    End Sub
    Private Sub cmdFirst_Click(sender As System.Object, e As System.EventArgs) Handles cmdFirst.Click
        Dim Rs As Recordset
        ' As with cmdLast, but ascending order loads the lowest VoucherID of the type.
        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Asc")
        If Not Rs.EOF Then
            LyEdit = Rs.Fields("VoucherID").Value
            Call LvEditSampleEntry()
        End If
        Rs.Close()
    End Sub
    Private Sub cmdNext_Click(sender As System.Object, e As System.EventArgs) Handles cmdNext.Click
        Dim Rs As Recordset
        If Val(txtVchNo.Text) = 0 Then Call GetVchNo()
        ' Next and Prev step by VchNo, not VoucherID. From number 12, with vouchers 10, 11 and 15,
        ' Next loads 15. At the last number nothing is found and the form stays as it is.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo > " & Val(txtVchNo.Text) & " Order By VchNo")
        If Not Rs.EOF Then
            LyEdit = Rs.Fields("VoucherID").Value
            Call LvEditSampleEntry()
        End If
        Rs.Close()
    End Sub
    Private Sub cmdPrev_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrev.Click
        Dim Rs As Recordset
        If Val(txtVchNo.Text) = 0 Then Call GetVchNo()
        ' Descending order picks the nearest lower VchNo, so 11 in the example above. At the first
        ' number nothing is loaded.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo < " & Val(txtVchNo.Text) & "  Order By VchNo Desc")
        If Not Rs.EOF Then
            LyEdit = Rs.Fields("VoucherID").Value
            Call LvEditSampleEntry()
        End If
        Rs.Close()
    End Sub
End Class
