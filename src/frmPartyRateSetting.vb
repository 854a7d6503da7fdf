' Lets the user pick an account from account group 16 (or a group directly under 16) and a test
' company from group 17, then set a special rate per test, stored in the PartyRates table. Typing
' a name filters the LvAccount picker, and Enter picks the account and drops down cboPartyName.
' Enter on the combo resolves the party ID and fills Grid with every test, its cost from TestRates
' and any stored special rate. Saving writes one PartyRates row for each grid row with a positive
' rate, and Update mode first deletes the pair's old rows. Mode and identity live in the cmdSave
' caption and in txtAccountID, txtPartyID and txtCopyRecord, which every query reads through
' cnDAO.
Imports DAO

Public Class frmPartyRateSetting
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
 
    ''' <summary>
    ''' The first Escape only hides the account picker panel when it is showing, and a second Escape
    ''' closes the form.
    ''' </summary>
    Private Sub frmPartyRateSetting_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If fraLv.Visible = True Then
                fraLv.Visible = False
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub frmPartyRateSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        ' Column 0 holds the hidden TestID, 1 the read-only name, 2 the cost and 3 the editable
        ' special rate. cmdSave, cmdApply and txtSearch1 read cells by these indices, so
        ' reordering columns changes what they read.
        With Grid
            .ColumnCount = 4
            .Columns(0).HeaderText = "ID"
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Test Name"
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).Width = 300
            .Columns(1).ReadOnly = True
            .Columns(2).HeaderText = "Cost"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).Width = 120
            .Columns(3).HeaderText = "Spl. Rate"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).Width = 120
        End With
        ' The zero-width columns hide the IDs. Lv1_DoubleClick reads AccountID from subitem 0 and
        ' PartyID from subitem 2.
        With Lv1.Columns
            .Add("AccountID", 0)
            .Add("Name", 250)
            .Add("TestCompanyID", 0)
            .Add("Test Company", 200)
        End With
        LaodAllTestCompany()
        Lv1Load()
    End Sub
    ''' <summary>
    ''' Builds one row per Test ordered by name and runs two lookups for each test. When a lookup
    ''' finds nothing, cell 2 or 3 stays empty, which Val in cmdSave reads as 0, so that test is not
    ''' saved.
    ''' </summary>
    Function GridLoad()
        On Error GoTo err
        ' Rows.Add returns the new row's index. It is held here as text and converted back to a
        ' number each time it is used as a row index.
        Dim intI As String
        ' This must run first because both queries below read txtPartyID. If the combo text
        ' matches no account, txtPartyID keeps its earlier value.
        Call GetTestCompanyID()
        Dim RsTestRates As DAO.Recordset
        Dim rsSrv As DAO.Recordset = cnDAO.OpenRecordset("Select * From Test  Order By TestName")
        Grid.Rows.Clear()
        Do While Not rsSrv.EOF
            intI = Grid.Rows.Add(rsSrv.Fields("TestID").Value)
            Grid.Rows(intI).Cells(1).Value = rsSrv.Fields("TestName").Value
            ' The cost is keyed only by party and test, so it is the same whichever account is
            ' chosen. A stored price of 150 shows as "150.00".
            RsTestRates = cnDAO.OpenRecordset("Select PurchasePrice From TestRates Where PartyID=" & Val(txtPartyID.Text) & " And TestID=" & IIf(rsSrv.Fields("TestId").Value Is NULL, 0, rsSrv.Fields("TestID").Value) & "")
            If Not RsTestRates.EOF Then
                Grid.Rows(intI).Cells(2).Value = Format(IIf(RsTestRates.Fields("PurchasePrice").Value Is NULL, 0, RsTestRates.Fields("PurchasePrice").Value), "0.00")
            End If
            RsTestRates.Close()
            ' The special rate is keyed by the account, party and test triple, which is the same
            ' triple cmdSave writes.
            RsTestRates = cnDAO.OpenRecordset("Select SplRate From PartyRates Where AccountID=" & Val(txtAccountID.Text) & " And PartyID=" & Val(txtPartyID.Text) & " And TestID=" & IIf(rsSrv.Fields("TestId").Value Is NULL, 0, rsSrv.Fields("TestID").Value) & "")
            If Not RsTestRates.EOF Then
                Grid.Rows(intI).Cells(3).Value = Format(IIf(RsTestRates.Fields("SplRate").Value Is NULL, 0, RsTestRates.Fields("SplRate").Value), "0.00")
            End If
            RsTestRates.Close()
            rsSrv.MoveNext()
        Loop
        rsSrv.Close()
        Exit Function
' An error stops the loop, and rows already added stay in the grid.
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function

    ''' <summary>
    ''' Every keystroke re-runs the account query. The panel is shown for non-empty text but is not
    ''' hidden when the text is cleared.
    ''' </summary>
    Private Sub txtAccountName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAccountName.TextChanged
        If txtAccountName.Text <> "" Then
            fraLv.Visible = True
        End If
        Call LvAccountLoad()
    End Sub

    ''' <summary>
    ''' Lists at most 200 accounts in group 16 or a group directly under it whose names start with
    ''' the typed text (the Jet "*" wildcard). Doubling quotes keeps a name with an apostrophe a
    ''' literal.
    ''' </summary>
    Function LvAccountLoad()
        Dim Lvsel As ListViewItem
        Dim rsSet As DAO.Recordset
        rsSet = cnDAO.OpenRecordset("select Top 200 AccountID,AccountName,City,AccountsGroupName From [Account] Where (AccountsGroupID In (16) OR AccountsGroupID IN (Select AccountsGroupID From AccountsGroup Where UnderGroupID IN(16))) And (AccountName Like '" & Replace(txtAccountName.Text, "'", "''") & "*') Order By AccountName")
        LvAccount.Items.Clear()
        Do While Not rsSet.EOF
            Lvsel = LvAccount.Items.Add(rsSet.Fields("AccountID").Value)
            Lvsel.SubItems.Add(rsSet.Fields("AccountName").Value)
            Lvsel.SubItems.Add(rsSet.Fields("City").Value & "")
            Lvsel.SubItems.Add(rsSet.Fields("AccountsGroupName").Value & "")
            rsSet.MoveNext()
        Loop
        rsSet.Close()
    End Function

    Private Sub txtAccountName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountName.Leave
        txtAccountName.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Takes the first account whose name starts with the typed text. The query has no Order By, so
    ''' which match comes first is not fixed. It writes the full name back and re-checks by ID
    ''' before moving focus to the combo.
    ''' </summary>
    Private Function GetPickAccountName()
        Dim RstSales As DAO.Recordset
        RstSales = cnDAO.OpenRecordset("Select AccountID,AccountName From Account Where (AccountName Like '" & Replace(txtAccountName.Text, "'", "''") & "*') And (AccountsGroupID In (16) OR AccountsGroupID IN (Select AccountsGroupID From AccountsGroup Where UnderGroupID IN(16)))")
        If Not RstSales.EOF Then
            txtAccountID.Text = RstSales.Fields("AccountID").Value & ""
            txtAccountName.Text = RstSales.Fields("AccountName").Value & ""
            GetPickAccountIDWise()
            ' Writing txtAccountName.Text above fires TextChanged, which shows the panel again, so
            ' it is hidden once more here.
            fraLv.Visible = False
            cboPartyName.DroppedDown = True
            cboPartyName.Focus()
        Else
            txtAccountName.Focus()
        End If
        RstSales.Close()
    End Function
    ''' <summary>
    ''' Re-reads the account by ID under the same group filter. On no match, focus returns to the
    ''' name box and the ID text is left unchanged.
    ''' </summary>
    Private Function GetPickAccountIDWise()
        Dim RstSales As DAO.Recordset
        RstSales = cnDAO.OpenRecordset("Select AccountID,AccountName From Account Where AccountID =" & Val(txtAccountID.Text) & " And (AccountsGroupID In (16) OR AccountsGroupID IN (Select AccountsGroupID From AccountsGroup Where UnderGroupID IN(16)))")
        If Not RstSales.EOF Then
            txtAccountID.Text = RstSales.Fields("AccountID").Value
            txtAccountName.Text = RstSales.Fields("AccountName").Value
            fraLv.Visible = False
            cboPartyName.DroppedDown = True
            cboPartyName.Focus()
        Else
            txtAccountName.Focus()
        End If
        RstSales.Close()
    End Function
    ''' <summary>
    ''' The LIKE has no wildcard, so this is a whole-name match. When nothing matches, txtAccountID
    ''' keeps whatever it held before.
    ''' </summary>
    Private Function GetAccountID()
        Dim RstSales As DAO.Recordset
        RstSales = cnDAO.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(txtAccountName.Text, "'", "''") & "' And (AccountsGroupID In (16) OR AccountsGroupID IN (Select AccountsGroupID From AccountsGroup Where UnderGroupID IN(16)))")
        If Not RstSales.EOF Then
            txtAccountID.Text = RstSales.Fields("AccountID").Value & ""
        End If
        RstSales.Close()
    End Function
    
    ''' <summary>
    ''' Unlike the combo's fill query, this match is not limited to group 17, so any account with
    ''' that exact name sets txtPartyID.
    ''' </summary>
    Private Function GetTestCompanyID()
        Dim RstSales As DAO.Recordset
        RstSales = cnDAO.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(cboPartyName.Text, "'", "''") & "'")
        If Not RstSales.EOF Then
            txtPartyID.Text = RstSales.Fields("AccountID").Value & ""
        End If
        RstSales.Close()
    End Function

    ''' <summary>
    ''' Enter copies the selected ID and name into the text boxes. Up on the first item sends focus
    ''' back to the name box so the user can keep typing.
    ''' </summary>
    Private Sub LvAccount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(LvAccount.SelectedItems.Count) > 0 Then
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                txtAccountName.Text = LvAccount.SelectedItems(0).SubItems(1).Text
                GetPickAccountIDWise()
                fraLv.Visible = False
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If Val(LvAccount.Items.Count) > 0 Then
                If LvAccount.FocusedItem IsNot Nothing AndAlso Val(LvAccount.FocusedItem.Index) = 0 Then
                    txtAccountName.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter on blank text lists accounts, and otherwise picks the first prefix match. Down moves
    ''' into the list and selects its first item.
    ''' </summary>
    Private Sub txtAccountName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Trim(txtAccountName.Text) = "" Then
                fraLv.Visible = True
                Call LvAccountLoad()
            Else
                GetPickAccountName()
            End If
        End If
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
    ''' <summary>
    ''' Reselecting index 0 on each pass leaves the first name selected. With no group 17 accounts
    ''' the combo stays empty, and cmdSave refuses to save.
    ''' </summary>
    Function LaodAllTestCompany()
        On Error GoTo err
        Dim rsAcc As DAO.Recordset
        rsAcc = cnDAO.OpenRecordset("select  * From [Account] Where AccountsGroupID=17 Order By AccountName")
        cboPartyName.Items.Clear()
        With rsAcc
            Do While Not .EOF
                cboPartyName.Items.Add(.Fields("AccountName").Value & "")
                cboPartyName.SelectedIndex = 0
                .MoveNext()
            Loop
        End With
        rsAcc.Close()
        Exit Function
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function


    ''' <summary>
    ''' Removes every PartyRates row for the IDs currently in the hidden boxes, which are the pair
    ''' last loaded or resolved.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrHandel
        If MsgBox("Are you sure you want to Delete this Setting?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            cnDAO.Execute("Delete * From [PartyRates] Where AccountID = " & Val(txtAccountID.Text) & " And PartyID = " & Val(txtPartyID.Text) & "")
            MsgBox("Party Rates Setting Deleted", MsgBoxStyle.Information, "")
            Call Clean()
        End If
        Exit Sub
ErrHandel:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbOKOnly)
    End Sub
    ''' <summary>
    ''' In Save mode the grid is reloaded from the database. In Copy mode the edited grid is kept,
    ''' so its rates go to the newly chosen pair. In Update mode the grid is left as loaded.
    ''' </summary>
    Private Sub cboPartyName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPartyName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetTestCompanyID()
            If cmdSave.Text = "&Save" Then
                If txtCopyRecord.Text = "Copy" Then
                Else
                    Call GridLoad()
                End If
            End If
            Grid.Focus()
            If Grid.Rows.Count > 0 Then
                ' Puts the cursor on the Spl. Rate cell of the first row so typing starts there.
                Grid.CurrentCell = Grid.Item(3, 0)
                Grid.Rows(0).Selected = True
            End If
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo ErrHandel
        Dim rsSet As DAO.Recordset
        If Trim(txtAccountName.Text) = "" Then
            MsgBox("Enter Account", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If cboPartyName.Text = "" Then
            MsgBox("Enter Test Company", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The IDs are re-resolved from the names shown, so a name edited after loading decides
        ' which pair is written.
        Call GetAccountID()
        Call GetTestCompanyID()
        ' Deleting first lets a rate cleared to 0 disappear on update. In Save mode nothing is
        ' deleted, so new rows are added beside any already stored for the pair.
        If cmdSave.Text = "&Update" Then
            cnDAO.Execute("Delete * From [PartyRates] Where AccountID = " & Val(txtAccountID.Text) & " And PartyID = " & Val(txtPartyID.Text) & "")
        End If
        ' The recordset is opened only for AddNew, and its ordering has no effect on the inserted
        ' rows.
        rsSet = cnDAO.OpenRecordset("Select * From [PartyRates] Order By AccountID")
        For intSrNo As Integer = 0 To Grid.Rows.Count - 1
            ' Val reads non-numeric text as 0, so such rows and zero rates are skipped.
            If Val(Grid.Rows(intSrNo).Cells(3).Value) > 0 Then
                rsSet.AddNew()
                rsSet.Fields("AccountID").Value = Val(txtAccountID.Text)
                rsSet.Fields("AccountName").Value = txtAccountName.Text
                rsSet.Fields("PartyID").Value = Val(txtPartyID.Text)
                rsSet.Fields("PartyName").Value = cboPartyName.Text
                rsSet.Fields("TestID").Value = Val(Grid.Rows(intSrNo).Cells(0).Value)
                rsSet.Fields("TestName").Value = Grid.Rows(intSrNo).Cells(1).Value
                rsSet.Fields("PurchasePrice").Value = Val(Grid.Rows(intSrNo).Cells(2).Value)
                rsSet.Fields("SplRate").Value = Val(Grid.Rows(intSrNo).Cells(3).Value)
                rsSet.Update()
            End If
        Next
        rsSet.Close()
        MsgBox("Party Wise Rate Saved Sucessfully", MsgBoxStyle.Information, "")
        Call Clean()
        Exit Sub
' Rows written before an error stay in the table, and in Update mode the delete above has already
' run.
ErrHandel:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub
    
    ''' <summary>
    ''' Returns the form to Save mode but leaves txtAccountID, txtPartyID and the combo as they
    ''' were. Clearing the name fires TextChanged, which reloads the account picker.
    ''' </summary>
    Function Clean()
        Grid.Rows.Clear()
        txtAccountName.Text = ""
        cmdSave.Text = "&Save"
        txtCopyRecord.Text = ""
        cmdDelete.Enabled = False
        cmdCopy.Enabled = False
        txtAccountName.Focus()
        Call Lv1Load()
    End Function

    ''' <summary>
    ''' Sets each special rate to the cost plus the given percentage, rounded to a whole number. For
    ''' a cost of 200 at 10, that is 200 + 20 = 220. Math.Round rounds halves to even, so 12.5
    ''' becomes 12. A negative percentage lowers the rate, and rows with no positive cost are left
    ''' alone.
    ''' </summary>
    Private Sub cmdApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdApply.Click
        Dim intSrNo As Integer
        Dim dblDiscountAmount As Double
        If MsgBox("Are You Sure To Discount Apply", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            For intSrNo = 0 To Grid.Rows.Count - 1
                If Val(Grid.Rows(intSrNo).Cells(2).Value) > 0 Then
                    dblDiscountAmount = Val(Grid.Rows(intSrNo).Cells(2).Value) * Val(txtDiscountPercentage.Text) / 100
                    Grid.Rows(intSrNo).Cells(3).Value = Math.Round(Val(Grid.Rows(intSrNo).Cells(2).Value) + Val(dblDiscountAmount))
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Group By turns the per-test rows into one entry per account and party pair, filtered by the
    ''' account-name prefix typed in txtSearch.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo err
        Dim rsSet As DAO.Recordset
        Dim lvd As ListViewItem
        rsSet = cnDAO.OpenRecordset("Select AccountID,AccountName,PartyID,PartyName From PartyRates Where AccountName Like '" & Replace(txtSearch.Text, "'", "''") & "*' " & " Group By AccountID,AccountName,PartyID,PartyName Order By AccountName,PartyName")
        Lv1.Items.Clear()
        Do While Not rsSet.EOF
            lvd = Lv1.Items.Add(rsSet.Fields("AccountID").Value)
            lvd.Font = New Font(lvd.Font, FontStyle.Regular)
            lvd.SubItems.Add(rsSet.Fields("AccountName").Value)
            lvd.SubItems.Add(rsSet.Fields("PartyID").Value & "")
            lvd.SubItems.Add(rsSet.Fields("PartyName").Value & "")
            rsSet.MoveNext()
        Loop
        rsSet.Close()
        Exit Function
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Call Lv1Load()
    End Sub

    ''' <summary>
    ''' Passes the AccountID from subitem 0 and the PartyID from subitem 2 of the selected saved
    ''' pair.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditPartyRates(Val(Lv1.SelectedItems(0).SubItems(0).Text), Val(Lv1.SelectedItems(0).SubItems(2).Text))
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the first stored row and switches to Update mode before GridLoad.
    ''' GridLoad then resolves the party ID again from the PartyName now in the combo. Delete and
    ''' Copy are enabled even when no row was found.
    ''' </summary>
    Function LvEditPartyRates(ByVal vAccountID As String, ByVal vPartyID As String)
        On Error GoTo err
        Dim RstSales As DAO.Recordset
        Dim ca As System.DBNull = System.DBNull.Value
        RstSales = cnDAO.OpenRecordset("Select * From PartyRates Where AccountID=" & Val(vAccountID) & " And PartyID=" & Val(vPartyID) & "")
        If Not RstSales.EOF Then
            txtAccountID.Text = RstSales.Fields("AccountID").Value
            txtAccountName.Text = RstSales.Fields("AccountName").Value
            txtPartyID.Text = RstSales.Fields("PartyID").Value
            cboPartyName.Text = RstSales.Fields("PartyName").Value
            cmdSave.Text = "&Update"
            Call GridLoad()
        End If
        RstSales.Close()
        cmdDelete.Enabled = True
        cmdCopy.Enabled = True
        txtAccountName.Focus()
        fraLv.Visible = False
        Exit Function
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
    ''' <summary>
    ''' Keeps the loaded grid but switches to Save mode with the copy flag set. The user then picks
    ''' another account or party, Enter on the combo does not reload the grid, and Save inserts the
    ''' rates under the new IDs. Clean clears the flag.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        cmdSave.Text = "&Save"
        txtCopyRecord.Text = "Copy"
        cmdDelete.Enabled = False
        cmdCopy.Enabled = False
        MsgBox("Record Copy", MsgBoxStyle.Information, "")
    End Sub
    Private Sub Lv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub cboPartyName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboPartyName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Selects the first row whose whole test name equals the typed text, ignoring case and outer
    ''' spaces. Partial text matches no row.
    ''' </summary>
    Private Sub txtSearch1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSearch1.TextChanged
        Dim intI As Integer
        For intI = 0 To Grid.Rows.Count - 1
            If UCase(Grid.Item(1, intI).Value.ToString) = UCase(Trim(txtSearch1.Text)) Then
                Grid.Rows(intI).Selected = True
                Grid.CurrentCell = Grid.Item(1, intI)
                Exit For
            End If
        Next intI
    End Sub
    Private Sub Grid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub
End Class
