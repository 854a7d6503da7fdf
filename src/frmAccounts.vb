Public Class frmAccounts

    ' txtEntryFocus names the screen that opened this form ("PatientEntry_Card", "SampleEntry",
    ' "SampleEntry_Party"); LvEditAccount fills the fields of an account opened for edit.

    ' Name and ID of the last account saved; the name is empty when nothing was saved.
    Dim GetPickName As String
    Dim GetPickID As Double

    ''' <summary>
    ''' After a save, the name is handed back to the screen that opened this form (as frmDoctor and
    ''' frmTestGroup do): a bank to patient entry, an account (with its ID, balance and mobile) or a
    ''' party to sample entry. Errors are ignored so closing always completes.
    ''' </summary>
    Private Sub frmAccounts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        If GetPickName <> "" Then
            If txtEntryFocus.Text = "PatientEntry_Card" Then
                frmPatientEntry.LoadAllBanks()
                frmPatientEntry.cboBankName.Text = GetPickName
            ElseIf txtEntryFocus.Text = "SampleEntry" Then
                frmSampleEntry.txtAccountID.Text = GetPickID
                frmSampleEntry.GetAccountID()
                frmSampleEntry.GetAccountBalance()
            ElseIf txtEntryFocus.Text = "SampleEntry_Party" Then
                frmSampleEntry.LoadAllTestCompany()
                frmSampleEntry.cboPartyName.Text = GetPickName
            End If
        End If
        Err.Clear()
    End Sub

    Private Sub frmAccounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadAllGroups()
        cboDC.SelectedIndex = 0
        Lv1Load()
    End Sub

    Private Sub frmAccounts_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the logged-in user's modify right. Called last when an account is opened for edit.
    ''' No user rights are kept anywhere in the data, so every user holds it: Update and Delete stay
    ''' usable.
    ''' </summary>
    Function GetUserPositionModify()
        cmdSave.Enabled = True
        cmdDelete.Enabled = True
    End Function

    Function LoadAllGroups()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select AccountsGroupName From AccountsGroup Order By AccountsGroupName")
        cboAccountsGroupName.Items.Clear()
        Do While rs.EOF = False
            cboAccountsGroupName.Items.Add(rs.Fields("AccountsGroupName").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ' The chosen group gives the account its group ID and the group it stands under.
    Private Sub cboAccountsGroupName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAccountsGroupName.SelectedIndexChanged
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountsGroupID,UnderGroupID,UnderGroup From AccountsGroup Where AccountsGroupName = pName")
        Qd.Parameters("pName").Value = cboAccountsGroupName.Text
        rs = Qd.OpenRecordset()
        If rs.EOF = False Then
            txtAccountsGroupID.Text = rs.Fields("AccountsGroupID").Value
            txtUnderGroupID.Text = rs.Fields("UnderGroupID").Value & ""
            txtUnderGroupName.Text = rs.Fields("UnderGroup").Value & ""
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Lists the accounts whose name starts with the search text. Doctors (group 50) have their own
    ''' master, frmDoctor, which keeps fields this form doesn't.
    ''' </summary>
    Function Lv1Load()
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountID,AccountName,AccountsGroupName From Account Where AccountsGroupID<>50 And AccountName Like pName Order By AccountName")
        Qd.Parameters("pName").Value = txtSearch.Text & "*"
        rs = Qd.OpenRecordset()
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ' Column 0 (width 0) holds the AccountID that LvEditAccount reads from LyEdit.
            Dim itmX As New ListViewItem(CStr(rs.Fields("AccountID").Value))
            itmX.SubItems.Add(rs.Fields("AccountName").Value & "")
            itmX.SubItems.Add(rs.Fields("AccountsGroupName").Value & "")
            Lv1.Items.Add(itmX)
            rs.MoveNext()
        Loop
        rs.Close()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Function

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Lv1Load()
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditAccount()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when saving may go ahead: a taken name blocks only a new account (ID 0).
    ''' </summary>
    Function already() As Boolean
        If GetAccountIDByName(txtAccountName.Text) <> 0 And Val(txtAccountID.Text) = 0 Then
            MsgBox("Account Already Exits", MsgBoxStyle.Information, "")
            txtAccountName.Focus()
        Else
            already = True
        End If
    End Function

    Function ida()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Top 1 AccountID From Account Order By AccountID Desc")
        If rs.EOF = False Then
            txtAccountID.Text = Val(rs.Fields(0).Value & "") + 1
        Else
            txtAccountID.Text = "1"
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' An edit replaces the row under the same AccountID; the new name is copied first into the
    ''' vouchers and ledger rows of this account. OpBal1 is the opening balance signed by its side:
    ''' positive for Dr., negative for Cr.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        If Trim(txtAccountName.Text) = "" Then
            MsgBox("Fill Up Account Name", MsgBoxStyle.Information)
            txtAccountName.Focus()
            Exit Sub
        ElseIf Val(txtAccountsGroupID.Text) = 0 Then
            MsgBox("Select Group", MsgBoxStyle.Information)
            cboAccountsGroupName.Focus()
            Exit Sub
        End If
        If already() = False Then Exit Sub
        If Val(txtAccountID.Text) = 0 Then
            ida()
        Else
            For Each sSql As String In {"Update Voucher Set AccountName = pName Where AccountID = pID", "Update Ledger Set AccountName = pName Where AccountID = pID", "Delete * From Account Where AccountID = pID"}
                Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text, pID Double; " & sSql)
                Qd.Parameters("pName").Value = Trim(txtAccountName.Text)
                Qd.Parameters("pID").Value = Val(txtAccountID.Text)
                Qd.Execute()
            Next
        End If
        rs = cnDao.OpenRecordset("Select * From Account Order By AccountID")
        rs.AddNew()
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = Trim(txtAccountName.Text)
        rs.Fields("PrintName").Value = txtPrintName.Text
        rs.Fields("AccountsGroupID").Value = Val(txtAccountsGroupID.Text)
        rs.Fields("AccountsGroupName").Value = cboAccountsGroupName.Text
        rs.Fields("UnderGroupID").Value = Val(txtUnderGroupID.Text)
        rs.Fields("UnderGroupName").Value = txtUnderGroupName.Text
        rs.Fields("Address").Value = txtAddress.Text
        rs.Fields("Address2").Value = txtAddress2.Text
        rs.Fields("City").Value = txtCity.Text
        rs.Fields("State").Value = txtState.Text
        rs.Fields("Phone").Value = txtMobile1.Text
        rs.Fields("Mobile").Value = txtMobile2.Text
        rs.Fields("Email").Value = txtEmail.Text
        rs.Fields("OT2").Value = txtContactPerson.Text
        rs.Fields("OpBal").Value = Val(txtOPBal.Text)
        rs.Fields("DC").Value = IIf(cboDC.Text = "Cr.", "C", "D")
        rs.Fields("OpBal1").Value = IIf(cboDC.Text = "Cr.", -Val(txtOPBal.Text), Val(txtOPBal.Text))
        rs.Fields("Amount1").Value = Val(txtAmount1.Text)
        rs.Fields("Tag").Value = IIf(txtTag.Text = "", "N", txtTag.Text)
        rs.Update()
        rs.Close()
        MsgBox("Account Saved", MsgBoxStyle.Information)
        ' Remembered for FormClosed, which hands it back to the screen that opened this form.
        GetPickName = Trim(txtAccountName.Text)
        GetPickID = Val(txtAccountID.Text)
        CleanBox()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' An account with vouchers or ledger rows can't be deleted.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Select AccountID From Ledger Where AccountID = pID Union All Select AccountID From Voucher Where AccountID = pID")
        Qd.Parameters("pID").Value = Val(txtAccountID.Text)
        rs = Qd.OpenRecordset()
        If rs.EOF = False Then
            rs.Close()
            MsgBox("This Master has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete")
            Exit Sub
        End If
        rs.Close()
        If MsgBox("Account Name : " & txtAccountName.Text & vbCr & "Are you sure you want to Delete this Account?", vbYesNo + vbQuestion, "") = vbYes Then
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Delete * From Account Where AccountID = pID")
            Qd.Parameters("pID").Value = Val(txtAccountID.Text)
            Qd.Execute()
            MsgBox("Account Delete", MsgBoxStyle.Information, "")
            CleanBox()
        End If
    End Sub

    Function CleanBox()
        ' An empty ID makes the next save a new account; the group stays as chosen.
        txtAccountID.Text = "" : txtAccountName.Text = "" : txtPrintName.Text = "" : txtAddress.Text = "" : txtAddress2.Text = "" : txtCity.Text = "" : txtState.Text = ""
        txtMobile1.Text = "" : txtMobile2.Text = "" : txtEmail.Text = "" : txtContactPerson.Text = "" : txtOPBal.Text = "" : txtAmount1.Text = "" : txtTag.Text = "" : cboDC.SelectedIndex = 0
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        Lv1Load()
        txtAccountName.Focus()
    End Function

End Class
