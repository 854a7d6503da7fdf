' Steps the voucher forms share (frmQuickPayment, frmBankEntry, frmJournal): an account found by
' its name, the next number of a voucher type, a voucher's rows removed, one Ledger row written.
Module modLedger
    ' The AccountID of the account of this name, or 0 when there is none.
    Function GetAccountIDByName(ByVal sName As String) As Double
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountID From Account Where AccountName = pName")
        Qd.Parameters("pName").Value = Trim(sName)
        rs = Qd.OpenRecordset()
        If rs.EOF = False Then GetAccountIDByName = Val(rs.Fields("AccountID").Value & "")
        rs.Close()
    End Function

    ' Completes a typed name with the first account (by name) that starts with it, as frmSampleEntry's
    ' GetPickAccountName does. False when none does.
    Function GetPickAccountName(ByVal txtName As TextBox, ByVal txtID As TextBox) As Boolean
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountID,AccountName From Account Where AccountName Like pName Order By AccountName")
        Qd.Parameters("pName").Value = Trim(txtName.Text) & "*"
        rs = Qd.OpenRecordset()
        If rs.EOF = False Then
            txtID.Text = rs.Fields("AccountID").Value
            txtName.Text = rs.Fields("AccountName").Value & ""
            GetPickAccountName = True
        End If
        rs.Close()
    End Function

    ' Each voucher type numbers its own vouchers: the highest VchNo of the type in BillMaster plus one.
    Function GetTypeVchNo(ByVal sType As String) As Double
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pType Text; Select Top 1 VchNo From BillMaster Where TransactionType = pType Order By VchNo Desc")
        Qd.Parameters("pType").Value = sType
        rs = Qd.OpenRecordset()
        If rs.EOF = False Then
            GetTypeVchNo = Val(rs.Fields("VchNo").Value & "") + 1
        Else
            GetTypeVchNo = 1
        End If
        rs.Close()
    End Function

    ' An edited voucher is rewritten, as in the other entry forms: its rows go, then are added again.
    Function GetDeleteVoucher(ByVal VoucherID As Double)
        Dim Qd As DAO.QueryDef
        For Each sTable As String In {"BillMaster", "Voucher", "Ledger"}
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Delete * From " & sTable & " Where VoucherID = pID")
            Qd.Parameters("pID").Value = VoucherID
            Qd.Execute()
        Next
    End Function

    ' One Ledger row: Amount is the size, Amount1 the signed value (debit +, credit -), and the
    ' account's group is copied from Account as the other entry forms do.
    Function GetLedgerAdd(ByVal RsLedger As DAO.Recordset, ByVal VoucherID As Double, ByVal EntryDate As Date, ByVal TranType As String, ByVal VchNo As Double, ByVal AccountID As Double, ByVal DC As String, ByVal Amount As Double, ByVal Narration As String)
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        RsLedger.AddNew()
        RsLedger.Fields("VoucherID").Value = VoucherID
        RsLedger.Fields("EntryDate").Value = Format(EntryDate, "dd-MMM-yy")
        RsLedger.Fields("TranType").Value = TranType
        RsLedger.Fields("ON1").Value = VchNo
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Select AccountID,AccountName,AccountsGroupID,AccountsGroupName,UnderGroupID,UnderGroupName From Account Where AccountID = pID")
        Qd.Parameters("pID").Value = AccountID
        rs = Qd.OpenRecordset()
        If Not rs.EOF Then
            RsLedger.Fields("AccountID").Value = rs.Fields("AccountID").Value
            RsLedger.Fields("AccountName").Value = rs.Fields("AccountName").Value
            RsLedger.Fields("AccountsGroupID").Value = rs.Fields("AccountsGroupID").Value
            RsLedger.Fields("AccountsGroupName").Value = rs.Fields("AccountsGroupName").Value
            RsLedger.Fields("UnderGroupID").Value = rs.Fields("UnderGroupID").Value
            RsLedger.Fields("UnderGroupName").Value = rs.Fields("UnderGroupName").Value
        End If
        rs.Close()
        RsLedger.Fields("Amount").Value = Amount
        RsLedger.Fields("Amount1").Value = IIf(DC = "D", Amount, -Amount)
        RsLedger.Fields("DC").Value = DC
        RsLedger.Fields("ShortNarration").Value = Narration
        RsLedger.Update()
    End Function
End Module
