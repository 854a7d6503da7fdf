Imports DAO

Partial Public Class frmPatientEntry
    Public Function LoadAllAccounts()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
        rsLoadAll = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID<>50  Order By AccountName")
        cboAccountName.Items.Clear()
        Do While rsLoadAll.EOF = False
            cboAccountName.Items.Add(rsLoadAll.Fields("AccountName").Value & "")
            cboAccountName.SelectedIndex = 0
            rsLoadAll.MoveNext()
        Loop
        rsLoadAll.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    ' Public: frmDoctor reloads the list after saving a doctor, then selects the new name.
    Public Function LoadAllDoctor()
        On Error GoTo ErrHandler
        Dim rsLoadAll As DAO.Recordset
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

    Function maxdaterecord()
        On Error Resume Next
        Dim Rs6 As DAO.Recordset
        Rs6 = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        If Rs6.EOF = True Then
            dtpDate.Value = Format(Now, "dd-MM-yyyy")
        Else
            dtpDate.Value = IIf(Rs6.Fields("a").Value Is NULL, Now, Rs6.Fields("a").Value)
        End If
        Rs6.Close()
    End Function

    Function maxtypedaterecord()
        On Error Resume Next
        Dim QdMax As DAO.QueryDef
        Dim Rs6 As DAO.Recordset
        QdMax = cnDao.CreateQueryDef("", "PARAMETERS pType Text; Select Max(EntryDate)as a From [Voucher] Where TransactionType = pType")
        QdMax.Parameters("pType").Value = txtTransactionType.Text
        Rs6 = QdMax.OpenRecordset()
        If Rs6.EOF = True Then
            dtpDate.Value = Format(Now, "dd-MM-yyyy")
        Else
            dtpDate.Value = IIf(Rs6.Fields("a").Value Is NULL, Now, Rs6.Fields("a").Value)
        End If
        Rs6.Close()
    End Function

    ' Runs on every Activated, so options saved meanwhile in frmOptions apply; the date and the input stay.
    Function GetOptions()
        On Error Resume Next
        Dim cdo As DAO.Recordset
        cdo = cnDao.OpenRecordset("Select * From [Options]")
        While cdo.EOF = False
            GetMobile = cdo.Fields("ClosingStockValuation").Value & ""
            GetAskSlipPrint = cdo.Fields("AskForSlipPrinting").Value & ""
            GetAskTestReportEntry = cdo.Fields("OT4").Value & ""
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
        Dim J As Integer
        txtBasicAmt.Text = 0
        For J = 0 To Grid.Rows.Count - 1
            txtBasicAmt.Text = Format(Val(txtBasicAmt.Text) + Val(Grid.Rows(J).Cells(2).Value), "0.00")
        Next
        txtCount.Text = Grid.Rows.Count
        txtNetAmount.Text = Format(Val(Val(txtBasicAmt.Text) + Val(txtExtra.Text)) - Val(txtDiscountAmt.Text), "0.00")
        txtBalanceAmt.Text = Format(Val(txtNetAmount.Text) - Val(txtReceiptAmt.Text), "0.00")
    End Function
End Class
