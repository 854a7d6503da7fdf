Imports DAO

Partial Public Class frmPatientEntry
    ''' <summary>
    ''' Fills cboAccountName with the Account rows outside group 50, sorted by name.
    ''' frmPatientEntry_Load calls it together with the three other list loaders.
    ''' </summary>
    Public Function LoadAllAccounts()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID<>50  Order By AccountName")
        cboAccountName.Items.Clear()
        Do While rsLoadAll.EOF = False
            ' Appending "" turns a Null AccountName into an empty string, so such a row still adds
            ' an item.
            cboAccountName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            ' Setting index 0 on each pass keeps the first name selected. With no rows the loop
            ' never runs, so the list stays empty and no selection is made.
            cboAccountName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
' Any failure shows the error number and text. The combo keeps whatever was added before the
' failure.
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    ' Public: frmDoctor reloads the list after saving a doctor, then selects the new name.
    Public Function LoadAllDoctor()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        ' This filter is the opposite of LoadAllAccounts' filter, so an account with a group value
        ' appears in at most one of the two combos.
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID=50  Order By AccountName")
        cboDoctorName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboDoctorName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            cboDoctorName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    Public Function LoadAllBanks()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        ' Group 12 accounts fill the bank combo. The same selection and error rules as
        ' LoadAllAccounts apply.
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID=12  Order By AccountName")
        cboBankName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboBankName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            cboBankName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    ' A package is a SubGroup of type 'P' with one row per member group; GetAddAllPackageTest looks the name up.
    Public Function LoadAllPackages()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        ' Group By on ID and name collapses the several rows a package has into one entry per
        ' package.
        rsLoadAll = cnDao.OpenRecordset("Select SubGroupID,SubGroupName From SubGroup Where SubGroupType='P' Group By SubGroupID,SubGroupName Order By SubGroupName")
        cboPackageName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboPackageName.Items.Add(rsLoadAll.Fields("SubGroupName").Value & "")
            cboPackageName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    ''' <summary>
    ''' Puts the latest voucher EntryDate of any transaction type into dtpDate. datepicker calls it
    ''' for the "Show Max Date" option.
    ''' </summary>
    Function maxdaterecord()
        ' Any failing line is skipped, such as a date outside the MinDate..MaxDate range that
        ' datepickaa sets.
        On Error Resume Next
        Dim Rs6 As DAO.Recordset
        Rs6 = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        ' An aggregate query returns one row even when Voucher is empty, so the Null check below
        ' decides that case.
        If Rs6.EOF = True Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(Rs6.Fields("a").Value Is NULL, Now, Rs6.Fields("a").Value)
        End If
        Rs6.Close()
    End Function

    ''' <summary>
    ''' Works like maxdaterecord but counts only vouchers of this screen's TransactionType.
    ''' datepicker calls it for "Show Last Voucher Date".
    ''' </summary>
    Function maxtypedaterecord()
        On Error Resume Next
        Dim QdMax As DAO.QueryDef
        Dim Rs6 As DAO.Recordset
        ' The type goes in as a query parameter rather than being joined into the SQL, so quotes
        ' in it need no escaping.
        QdMax = cnDao.CreateQueryDef("", "PARAMETERS pType Text; Select Max(EntryDate)as a From [Voucher] Where TransactionType = pType")
        QdMax.Parameters("pType").Value = txtTransactionType.Text
        Rs6 = QdMax.OpenRecordset()
        If Rs6.EOF = True Then
            dtpDate.Value = Today
        Else
            dtpDate.Value = IIf(Rs6.Fields("a").Value Is NULL, Now, Rs6.Fields("a").Value)
        End If
        Rs6.Close()
    End Function

    ' Runs on every Activated, so options saved meanwhile in frmOptions apply; the date and the input stay.
    Function GetOptions()
        ' If Options cannot be opened, cdo stays Nothing and the loop is skipped.
        On Error Resume Next
        Dim cdo As DAO.Recordset
        cdo = cnDao.OpenRecordset("Select * From [Options]")
        ' With several Options rows, the last row read sets the values.
        While Not cdo Is Nothing AndAlso cdo.EOF = False
            GetMobile = cdo.Fields("ClosingStockValuation").Value & ""
            GetAskSlipPrint = cdo.Fields("AskForSlipPrinting").Value & ""
            GetAskTestReportEntry = cdo.Fields("OT4").Value & ""
            ' A label changes only when its option is non-empty, so a blank option keeps the
            ' current caption.
            If IIf(cdo.Fields("OT6").Value Is NULL, "", cdo.Fields("OT6").Value) <> "" Then lblCategoryName.Text = cdo.Fields("OT6").Value & ""
            If IIf(cdo.Fields("OT7").Value Is NULL, "", cdo.Fields("OT7").Value) <> "" Then lblWeightName.Text = cdo.Fields("OT7").Value & ""
            If IIf(cdo.Fields("OT8").Value Is NULL, "", cdo.Fields("OT8").Value) <> "" Then lblDepartment.Text = cdo.Fields("OT8").Value & ""
            If IIf(cdo.Fields("OT9").Value Is NULL, "", cdo.Fields("OT9").Value) <> "" Then lblRemarks.Text = cdo.Fields("OT9").Value & ""
            cdo.MoveNext()
        End While
        cdo.Close()
    End Function

    ' Basic is the sum of the group costs (Grid column 2); net = basic + extra - discount, balance = net - receipt.
    Public Function TotAmt()
        ' Rebuilds the totals from the grid on every call, so callers only need to call it after
        ' adding or removing rows.
        Dim J As Integer
        txtBasicAmt.Text = 0
        For J = 0 To Grid.Rows.Count - 1
            ' Val reads the leading number of each cost, so a blank or non-numeric cell adds 0.
            ' For example, "150.00" and "200" give "350.00".
            txtBasicAmt.Text = Format(Val(txtBasicAmt.Text) + Val(Grid.Rows(J).Cells(2).Value), "0.00")
        Next
        ' The count is the number of grid rows, including package member lines at 0.00.
        txtCount.Text = Grid.Rows.Count
        ' For example, basic 350, extra 50 and discount 20 give a net of "380.00". A receipt of
        ' 300 then leaves a balance of "80.00".
        txtNetAmount.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    ' Typing a test group's name lists the groups starting with it; Down moves into the list, Enter takes the first.
    Private Sub txtSubGroupName_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSubGroupName.KeyUp
        ' Navigation keys are left to KeyDown. Any other key reruns the search and shows the panel
        ' even when nothing matched.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then Exit Sub
        LvSubGroupLoad()
        fraSubGroup.Visible = True
    End Sub

    Private Sub txtSubGroupName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSubGroupName.KeyDown
        ' Down moves focus into the list only when it has an item to select.
        If e.KeyCode = Keys.Down And LvSubGroup.Items.Count > 0 Then
            LvSubGroup.Focus()
            LvSubGroup.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter And fraSubGroup.Visible = True And LvSubGroup.Items.Count > 0 Then
            LvSubGroup.Items(0).Selected = True
            GetAddSubGroup()
        End If
    End Sub

    Private Sub LvSubGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles LvSubGroup.KeyDown
        If e.KeyCode = Keys.Up Then
            ' Up leaves the list only from the first item. Elsewhere the ListView moves the
            ' selection itself.
            If LvSubGroup.Items.Count > 0 AndAlso LvSubGroup.FocusedItem IsNot Nothing AndAlso LvSubGroup.FocusedItem.Index = 0 Then txtSubGroupName.Focus()
        ElseIf e.KeyCode = Keys.Return Then
            ' Return adds the selected item. GetAddSubGroup exits when nothing is selected.
            GetAddSubGroup()
        End If
    End Sub

    Private Sub LvSubGroup_DoubleClick(sender As Object, e As EventArgs) Handles LvSubGroup.DoubleClick
        GetAddSubGroup()
    End Sub

    Public Function LvSubGroupLoad()
        On Error GoTo ErrHand
        Dim QdSubGroup As DAO.QueryDef
        Dim Rs As DAO.Recordset
        Dim ListItem As ListViewItem
        ' Lists only groups whose SubGroupType is blank or Null, which leaves out packages of type
        ' 'P'.
        QdSubGroup = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select * From [SubGroup] Where SubGroupName Like pName And (SubGroupType='' Or SubGroupType Is Null) Order By SubGroupName")
        ' The trailing * is Jet's wildcard, making this a prefix match. An empty box lists every
        ' such group.
        QdSubGroup.Parameters("pName").Value = txtSubGroupName.Text & "*"
        Rs = QdSubGroup.OpenRecordset()
        LvSubGroup.Items.Clear()
        Do While Rs.EOF = False
            ' The order here (ID, name, cost) is the order GetAddSubGroup reads by index.
            ListItem = LvSubGroup.Items.Add(Rs.Fields("SubGroupID").Value & "")
            ListItem.SubItems.Add(Rs.Fields("SubGroupName").Value & "")
            ' A Null cost shows as 0.00, so TotAmt adds nothing for it.
            ListItem.SubItems.Add(Format(IIf(Rs.Fields("Cost").Value Is NULL, 0, Rs.Fields("Cost").Value), "0.00"))
            Rs.MoveNext()
        Loop
        Rs.Close()
        Exit Function
ErrHand:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    ' The chosen group goes into Grid with its cost, and its tests are listed in Grid1 to be ticked.
    Public Function GetAddSubGroup()
        ' Without a selection nothing is added, so Enter on an empty list does nothing.
        If LvSubGroup.SelectedItems.Count = 0 Then Exit Function
        Dim ND As Integer
        ' Column 0 holds the group ID that Grid_CellContentClick later matches against GridTest
        ' column 5.
        ND = Grid.Rows.Add(LvSubGroup.SelectedItems(0).Text)
        Grid.Rows(ND).Cells(1).Value = LvSubGroup.SelectedItems(0).SubItems(1).Text
        Grid.Rows(ND).Cells(2).Value = LvSubGroup.SelectedItems(0).SubItems(2).Text
        ' A blank type marks a single group, unlike the "Main" and "Under" rows that packages add.
        Grid.Rows(ND).Cells(3).Value = ""
        txtSubGroupID.Text = LvSubGroup.SelectedItems(0).Text
        ' The loaders run after the row is filled, so the new cost is included in the total.
        LaodGrid1()
        TotAmt()
        fraSubGroup.Visible = False
        txtSubGroupName.Text = ""
        txtSubGroupName.Focus()
    End Function

    ' Column 4 removes a group with the tests ticked from it.
    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        Dim J As Integer
        ' Row index -1 is the header. Column 4 is the Delete button column added in Load.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 4 Then
            ' Walks backwards so that removing a row does not shift the rows still to be checked.
            For J = GridTest.Rows.Count - 1 To 0 Step -1
                ' Val on both sides compares the IDs as numbers, so text and numeric cells compare
                ' alike.
                If Val(GridTest.Rows(J).Cells(5).Value) = Val(Grid.Rows(e.RowIndex).Cells(0).Value) Then
                    GridTest.Rows.Remove(GridTest.Rows(J))
                End If
            Next
            ' The group row is removed last because its ID is read in the loop above.
            Grid.Rows.RemoveAt(e.RowIndex)
            TotAmt()
            lblTestCount.Text = "Test Count : " & Val(GridTest.Rows.Count)
        End If
    End Sub

    ' Typing a patient's name or mobile lists earlier patients; Down moves into the list, where Enter fills the fields.
    Private Sub txtPatientName_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPatientName.KeyUp
        ' Uses the same key filtering as the sub-group box, but the panel is shown only when
        ' patients were found.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then Exit Sub
        LvPatientLoad()
        fraLv.Visible = LvPatient.Items.Count > 0
    End Sub

    Private Sub txtPatientName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPatientName.KeyDown
        ' Selects and focuses the first patient so that LvPatient_KeyDown's Up and Return work
        ' straight away.
        If e.KeyCode = Keys.Down And fraLv.Visible = True And LvPatient.Items.Count > 0 Then
            LvPatient.Focus()
            LvPatient.Items(0).Selected = True
            LvPatient.Items(0).Focused = True
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter skips the list and moves on to the mobile number.
            txtMobileNo.Focus()
        End If
    End Sub
End Class
