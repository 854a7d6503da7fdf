' Runs keyboard navigation and test and account lookup for a sample entry form. Enter in the test
' or account name box opens a list panel when the box is blank, and otherwise takes the first
' record whose name starts with the typed text. Picking a test then reads the party rate keyed on
' the account, party and test IDs, so those boxes should already hold values for a rate to be
' found. Escape closes open panels one at a time before offering to cancel. Picking an account by
' name also works out its running balance, which is stored in shared variables and shown in a
' label. Every read goes through a DAO recordset on cnDao that is closed once its fields are
' copied.
Partial Public Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F4 shows the multi-test panel and selects its first row so the arrow keys work at once;
    ''' selection is skipped on an empty list, because Items(0) would throw.
    ''' </summary>
    Private Sub frmSampleEntry_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then GetCloseForm()
        If e.KeyCode = Keys.F4 Then
            fraMultiTest.Visible = True
            If Val(LvTest1.Items.Count) > 0 Then
                LvTest1.Focus()
                LvTest1.Items(0).Selected = True
                LvTest1.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides only one panel per call, checking fraTest, then fraLv, then fraMultiTest. For example,
    ''' with fraTest and fraLv both open, the first Escape hides fraTest, the second hides fraLv and
    ''' the third asks whether to close the form.
    ''' </summary>
    Public Function GetCloseForm()
        If fraTest.Visible = True Then
            fraTest.Visible = False
        ElseIf fraLv.Visible = True Then
            fraLv.Visible = False
        ElseIf fraMultiTest.Visible = True Then
            fraMultiTest.Visible = False
        Else
            If MsgBox("Do You Want to Cancel Transaction?", vbQuestion + vbYesNo, "") = vbYes Then
                Me.Close()
            End If
        End If
    End Function

    ''' <summary>
    ''' Discards brackets and apostrophes and lets every other key through; the lookups below splice
    ''' typed text into Access SQL, where these characters act as delimiters.
    ''' </summary>
    Private Sub frmSampleEntry_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If (e.KeyChar = "[") Or (e.KeyChar = "]") Or (e.KeyChar = "'") Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub frmSampleEntry_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        LoadAllBillSundry()
        LoadAllDoctor()
        LoadAllTestCompany()
        datepickaa()
        datepicker()
        lblColour()
        LvLoadTest1()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Sub

    Private Sub txtTestName_GotFocus(sender As Object, e As System.EventArgs) Handles txtTestName.GotFocus
        txtTestName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    ''' <summary>
    ''' Uses Like with the Access "*" wildcard and doubles apostrophes so the literal stays intact,
    ''' then takes the alphabetically first match and overwrites the box with its full name. It
    ''' returns True only when nothing matched; otherwise it ends without Return and yields False,
    ''' the Boolean default.
    ''' </summary>
    Public Function GetItemPickName() As Boolean
        Dim rsL As DAO.Recordset = cnDao.OpenRecordset("Select  Top 1 * From [Test] Where (TestName Like '" & Replace(Me.txtTestName.Text, "'", "''") & "*') Order By TestName")
        If Not rsL.EOF Then
            ' A Null TestID is written as 0.
            txtTestID.Text = IIf(rsL.Fields("TestID").Value Is NULL, 0, rsL.Fields("TestID").Value)
            txtTestName.Text = rsL.Fields("TestName").Value
            rsL.Close()

            GetTestRate()

            fraTest.Visible = False
            fraRates.Visible = True
            txtRefNo.Focus()
        Else
            rsL.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' Works like the name pick but matches the ID exactly; Val turns blank or non-numeric text
    ''' into 0, so an empty box queries TestID=0.
    ''' </summary>
    Public Function GetItemPickItemID() As Boolean
        Dim rsL As DAO.Recordset = cnDao.OpenRecordset("Select * From [Test] Where TestID=" & Val(Me.txtTestID.Text) & "")
        If Not rsL.EOF Then
            txtTestID.Text = IIf(rsL.Fields("TestID").Value Is NULL, 0, rsL.Fields("TestID").Value)
            txtTestName.Text = rsL.Fields("TestName").Value
            rsL.Close()

            GetTestRate()

            fraTest.Visible = False
            fraRates.Visible = True
            txtRefNo.Focus()
        Else
            rsL.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' When no rate row exists for the account, party and test, both price boxes are blanked so the
    ''' previous test's prices do not remain; Null prices become 0.
    ''' </summary>
    Public Function GetTestRate()

        Dim rsL As DAO.Recordset = cnDao.OpenRecordset("Select * From PartyRates Where AccountID=" & Val(Me.txtAccountID.Text) & " And  PartyID=" & Val(Me.txtPartyID.Text) & " And TestID =  " & Val(Me.txtTestID.Text) & "")

        If rsL.EOF = False Then

            txtNetCostPrice.Text = IIf(rsL.Fields("PurchasePrice").Value Is NULL, 0, rsL.Fields("PurchasePrice").Value)
            txtPSalePrice.Text = IIf(rsL.Fields("SplRate").Value Is NULL, 0, rsL.Fields("SplRate").Value)

        Else

            txtPSalePrice.Text = "" : txtNetCostPrice.Text = ""

        End If
        rsL.Close()

    End Function
    ''' <summary>
    ''' Enter either opens the full test list or picks the first name match.
    ''' </summary>
    Private Sub txtTestName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTestName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Trim(Me.txtTestName.Text) = "" Then
                fraTest.Visible = True
                LvLoadTest()
            Else
                GetItemPickName()
            End If
        End If
        If e.KeyCode = Keys.F4 Then
            fraMultiTest.Visible = True
            If LvTest1.Items.Count > 0 Then
                LvTest1.Focus()
                LvTest1.Items(0).Selected = True
                LvTest1.Focus()
            End If
        End If
        ' Down is handled twice. This block moves into Lv1 when it has rows, and the later block
        ' moves into LvTest when the test panel is open; if both apply, LvTest ends with focus
        ' because it runs second.
        If e.KeyCode = Keys.Down Then
            If Lv1.Items.Count > 0 Then
                Lv1.Items(0).Selected = True
                Lv1.Focus()
            End If
        End If
        ' Opens the test master as an MDI child; the marker text records which form opened it.
        If e.KeyCode = Keys.F3 Then
            frmTest1.MdiParent = MDIParent1
            frmTest1.Show()
            frmTest1.txtEntryFocus.Text = "SampelEntry"
        End If
        If e.KeyCode = Keys.F2 Then
            cboBillSundryName.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            If fraTest.Visible = True Then
                If LvTest.Items.Count > 0 Then
                    LvTest.Focus()
                    LvTest.Items(0).Selected = True
                    LvTest.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub txtAccountName_GotFocus(sender As Object, e As System.EventArgs) Handles txtAccountName.GotFocus
        txtAccountName.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    ''' <summary>
    ''' Starts from the account's opening balance and adds the ledger sum, then stores the total in
    ''' two shared variables and formats it by sign. For example, an opening balance of 500 plus a
    ''' sum of -200 shows "(Bal. = 300.00 Dr.)", and -150 shows "(Bal. = 150.00 Cr.)".
    ''' </summary>
    Public Function GetAccountBalance()
        Dim AccountBal As Double
        Dim rsL As DAO.Recordset
        rsL = cnDao.OpenRecordset("Select OpBal1 From Account Where AccountID=" & Val(txtAccountID.Text) & "")
        If rsL.EOF = False Then AccountBal = IIf(rsL.Fields("OpBal1").Value Is NULL, 0, rsL.Fields("OpBal1").Value)
        rsL.Close()

        ' Only ledger rows dated on or before the entry date and with a lower VoucherID are
        ' summed, so this voucher and any later ones stay out of the balance shown. A new
        ' voucher takes the next VoucherID, as browsing does, so every earlier one counts.
        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()
        ' The date is written as yyyy-MM-dd inside # delimiters, the form Access reads as a date
        ' literal.
        rsL = cnDao.OpenRecordset("Select  Sum(Amount1) as a From Ledger Where EntryDate <=#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# And  AccountID=" & Val(txtAccountID.Text) & " And VoucherID <" & Val(txtVoucherID.Text) & "")
        If rsL.EOF = False Then AccountBal = Val(AccountBal) + IIf(rsL.Fields("a").Value Is NULL, 0, rsL.Fields("a").Value)
        rsL.Close()

        GetPartyOpBal = Val(AccountBal)
        GetTempAccountBal = Val(AccountBal)

        ' Only a positive balance counts as Dr., so a zero balance is shown as "0.00 Cr.".
        If Val(AccountBal) > 0 Then
            lblOpBal.Text = "(Bal. = " & Format(Val(AccountBal), "0.00") & " Dr.)"
        Else
            lblOpBal.Text = "(Bal. = " & Format(-Val(AccountBal), "0.00") & " Cr.)"
        End If
    End Function
    ''' <summary>
    ''' Takes the alphabetically first account that starts with the typed text. Phone is joined with
    ''' "" so a Null becomes an empty string. On a match it computes the balance and moves to the
    ''' party combo; otherwise focus stays in the name box. The recordset is closed on both paths.
    ''' </summary>
    Private Function GetPickAccountName()
        Dim rsL As DAO.Recordset = cnDao.OpenRecordset("select  AccountID,AccountName,Phone From [Account] Where (AccountName Like '" & Replace(Me.txtAccountName.Text, "'", "''") & "*') Order By AccountName")
        If Not rsL.EOF Then
            txtAccountID.Text = rsL.Fields("AccountID").Value
            txtAccountName.Text = rsL.Fields("AccountName").Value
            GetPartyMobileNo = rsL.Fields("Phone").Value & ""
            GetAccountBalance()
            cboPartyName.Focus()
            fraLv.Visible = False
        Else
            txtAccountName.Focus()
        End If
        rsL.Close()
    End Function
    ''' <summary>
    ''' Unlike the name pick, this ID lookup fills the name and phone but does not recompute the
    ''' balance.
    ''' </summary>
    Private Function GetPickAccountIDWise()
        Dim rsL As DAO.Recordset = cnDao.OpenRecordset("Select AccountID,AccountName,Phone From Account Where AccountID =" & Val(Me.txtAccountID.Text) & "")
        If Not rsL.EOF Then
            txtAccountID.Text = rsL.Fields("AccountID").Value
            txtAccountName.Text = rsL.Fields("AccountName").Value
            GetPartyMobileNo = rsL.Fields("Phone").Value & ""
            fraLv.Visible = False
            cboPartyName.Focus()
        Else
            txtAccountName.Focus()
        End If
        rsL.Close()
    End Function
    Private Sub txtAccountName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Trim(Me.txtAccountName.Text) = "" Then
                fraLv.Visible = True
                LvAccountLoad()
            Else
                GetPickAccountName()
            End If
        End If
        ' Opens the account master and presets its group name to that of AccountsGroupID 99, when
        ' such a row exists.
        If e.KeyCode = Keys.F3 Then
            frmAccounts.MdiParent = MDIParent1
            frmAccounts.Show()
            Dim rsL As DAO.Recordset = cnDao.OpenRecordset("Select AccountsGroupName From AccountsGroup Where AccountsGroupID=99")
            If Not rsL.EOF Then
                frmAccounts.cboAccountsGroupName.Text = rsL.Fields("AccountsGroupName").Value
            End If
            rsL.Close()
            frmAccounts.txtEntryFocus.Text = "SampleEntry"
        End If
        ' Moves into the account list only while its panel is open and it has rows.
        If e.KeyCode = Keys.Down Then
            If fraLv.Visible = True Then
                If LvAccount.Items.Count > 0 Then
                    LvAccount.Focus()
                    LvAccount.Items(0).Selected = True
                    LvAccount.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub txtTestName_Leave(sender As Object, e As System.EventArgs) Handles txtTestName.Leave
        txtTestName.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Reloads the account list on every key release; the panel is shown when the box has text but
    ''' is not hidden here when the box is cleared.
    ''' </summary>
    Private Sub txtAccountName_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAccountName.KeyUp
        If txtAccountName.Text <> "" Then fraLv.Visible = True
        LvAccountLoad()
    End Sub

    Private Sub txtAccountName_Leave(sender As Object, e As System.EventArgs) Handles txtAccountName.Leave
        txtAccountName.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Fills the party combo with the accounts in group 17, ordered by name. Setting SelectedIndex
    ''' to 0 inside the loop keeps the first item selected; with no rows the combo is left empty
    ''' with no selection. Any error shows its number and description in a message box.
    ''' </summary>
    Public Function LoadAllTestCompany()
        On Error GoTo err
        Dim rsL As DAO.Recordset = cnDao.OpenRecordset("select  * From [Account] Where AccountsGroupID=17 Order By AccountName")
        cboPartyName.Items.Clear()
        With rsL
            Do While Not .EOF
                cboPartyName.Items.Add(.Fields("AccountName").Value & "")
                cboPartyName.SelectedIndex = 0
                .MoveNext()
            Loop
        End With
        rsL.Close()
        Exit Function
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
End Class
