''' <summary>
''' Maintains the account groups in the AccountsGroup table, each either primary or standing under a
''' parent group. The list and the under-group choices load from that table. Double-clicking a row
''' puts its ID in LyEdit for LvEditAccountGroup. Save uses txtAccountsGroupID to choose the path:
''' an ID of 0 means a new group, which gets the next ID from ida. Any other ID deletes the row,
''' carries the new name into Account and child groups, and adds the row again. Delete is refused
''' while accounts or child groups point at the group, and CleanBox resets the form afterwards.
''' </summary>
Public Class frmAccountsGroup

    ''' <summary>
    ''' The under-group choices are filled before the list, so they are ready when a row is opened
    ''' for edit.
    ''' </summary>
    Private Sub frmAccountsGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadAllGroups()
        Lv1Load()
    End Sub

    Private Sub frmAccountsGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ' A primary group stands under no other group.
    Private Sub chkPrimaryGroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrimaryGroup.CheckedChanged
        cboUnderGroup.Enabled = Not chkPrimaryGroup.Checked
    End Sub

    ''' <summary>
    ''' Every group name is offered as a parent, including the group that is open for edit.
    ''' </summary>
    Function LoadAllGroups()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select AccountsGroupName From AccountsGroup Order By AccountsGroupName")
        cboUnderGroup.Items.Clear()
        Do While rs.EOF = False
            cboUnderGroup.Items.Add(rs.Fields("AccountsGroupName").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Lists every group by name, with its parent in the third column, in rows striped by
    ''' SetAlternateColor.
    ''' </summary>
    Function Lv1Load()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From AccountsGroup Order By AccountsGroupName")
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ' Column 0 (width 0) holds the AccountsGroupID that LvEditAccountGroup reads from LyEdit.
            Dim itmX As New ListViewItem(CStr(rs.Fields("AccountsGroupID").Value))
            itmX.SubItems.Add(rs.Fields("AccountsGroupName").Value & "")
            itmX.SubItems.Add(rs.Fields("UnderGroup").Value & "")
            Lv1.Items.Add(itmX)
            rs.MoveNext()
        Loop
        rs.Close()
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
    End Function

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditAccountGroup()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when saving may go ahead: a taken name blocks only a new group (ID 0).
    ''' </summary>
    Function already() As Boolean
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        ' The trimmed name must match exactly. cmdSave stores the trimmed name too, so the two
        ' compare alike.
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountsGroupID From AccountsGroup Where AccountsGroupName = pName")
        Qd.Parameters("pName").Value = Trim(txtAccountsGroupName.Text)
        rs = Qd.OpenRecordset()
        If rs.EOF = False And Val(txtAccountsGroupID.Text) = 0 Then
            MsgBox("Master Already Exits", MsgBoxStyle.Information, "")
            txtAccountsGroupName.Focus()
        Else
            ' When the duplicate message is shown, this line is skipped and the function returns
            ' False by default.
            already = True
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' The next ID is the highest ID plus one, so a highest ID of 14 gives 15. An empty table, or a
    ''' null top value read through Val, gives 1.
    ''' </summary>
    Function ida()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Top 1 AccountsGroupID From AccountsGroup Order By AccountsGroupID Desc")
        If rs.EOF = False Then
            txtAccountsGroupID.Text = Val(rs.Fields(0).Value & "") + 1
        Else
            txtAccountsGroupID.Text = "1"
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' An edit replaces the row under the same ID, and the new name is carried to the accounts and
    ''' groups that hold it. A sub-group takes its parent's ID, name and Dr/Cr side.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        ' A new group starts on the "D" side, unless a parent below gives it another side.
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset, sDC As String = "D"
        If Trim(txtAccountsGroupName.Text) = "" Then
            MsgBox("Fill Up Group Name", MsgBoxStyle.Information)
            txtAccountsGroupName.Focus()
            Exit Sub
        ElseIf chkPrimaryGroup.Checked = False And cboUnderGroup.Text = "" Then
            MsgBox("Select Under Group", MsgBoxStyle.Information)
            cboUnderGroup.Focus()
            Exit Sub
        End If
        ' The duplicate check runs before ida, while the ID is still 0 for a new group.
        If already() = False Then Exit Sub
        If Val(txtAccountsGroupID.Text) = 0 Then
            ida()
        Else
            ' A primary group keeps its own Dr/Cr side.
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Select DC From AccountsGroup Where AccountsGroupID = pID")
            Qd.Parameters("pID").Value = Val(txtAccountsGroupID.Text)
            rs = Qd.OpenRecordset()
            ' A blank or null stored side falls back to "D".
            If rs.EOF = False Then sDC = IIf(rs.Fields("DC").Value & "" = "", "D", rs.Fields("DC").Value & "")
            rs.Close()
            ' The old row goes first and is added again below under the same ID. The other
            ' statements then write the new name into accounts of this group, accounts standing
            ' under it and groups whose parent it is.
            For Each sSql As String In {"Delete * From AccountsGroup Where AccountsGroupID = pID", "Update Account Set AccountsGroupName = pName Where AccountsGroupID = pID", "Update Account Set UnderGroupName = pName Where UnderGroupID = pID", "Update AccountsGroup Set UnderGroup = pName Where UnderGroupID = pID"}
                Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text, pID Double; " & sSql)
                Qd.Parameters("pName").Value = Trim(txtAccountsGroupName.Text)
                Qd.Parameters("pID").Value = Val(txtAccountsGroupID.Text)
                Qd.Execute()
            Next
        End If
        Dim rsG As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From AccountsGroup Order By AccountsGroupID")
        rs.AddNew()
        rs.Fields("AccountsGroupID").Value = Val(txtAccountsGroupID.Text)
        rs.Fields("AccountsGroupName").Value = Trim(txtAccountsGroupName.Text)
        rs.Fields("Tag").Value = IIf(txtTag.Text = "", "N", txtTag.Text)
        rs.Fields("PrimaryGroup").Value = IIf(chkPrimaryGroup.Checked, "Y", "N")
        ' These are the values for a primary group; a sub-group overwrites them below from its
        ' parent.
        rs.Fields("UnderGroupID").Value = 0
        rs.Fields("UnderGroup").Value = ""
        rs.Fields("DC").Value = sDC
        If chkPrimaryGroup.Checked = False Then
            ' The parent is found by the chosen name. For a parent with ID 5 and side "C", this
            ' row gets UnderGroupID 5, that parent's name and DC "C", replacing sDC. If no row
            ' matches, the primary values stay.
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountsGroupID,AccountsGroupName,DC From AccountsGroup Where AccountsGroupName = pName")
            Qd.Parameters("pName").Value = cboUnderGroup.Text
            rsG = Qd.OpenRecordset()
            If rsG.EOF = False Then
                rs.Fields("UnderGroupID").Value = rsG.Fields("AccountsGroupID").Value
                rs.Fields("UnderGroup").Value = rsG.Fields("AccountsGroupName").Value
                rs.Fields("DC").Value = rsG.Fields("DC").Value
            End If
            rsG.Close()
        End If
        rs.Update()
        rs.Close()
        MsgBox("Account Group Saved", MsgBoxStyle.Information)
        CleanBox()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' A group that holds accounts or other groups can't be deleted.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset
        ' Union All returns a row for each account in the group and each group under it, so any
        ' single row blocks the delete.
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Select AccountsGroupID From Account Where AccountsGroupID = pID Union All Select AccountsGroupID From AccountsGroup Where UnderGroupID = pID")
        Qd.Parameters("pID").Value = Val(txtAccountsGroupID.Text)
        rs = Qd.OpenRecordset()
        If rs.EOF = False Then
            rs.Close()
            MsgBox("This Master has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete")
            Exit Sub
        End If
        rs.Close()
        If MsgBox("Group Name : " & txtAccountsGroupName.Text & vbCr & "Are you sure you want to Delete this Group?", vbYesNo + vbQuestion, "") = vbYes Then
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Delete * From AccountsGroup Where AccountsGroupID = pID")
            Qd.Parameters("pID").Value = Val(txtAccountsGroupID.Text)
            Qd.Execute()
            MsgBox("Account Group Delete", MsgBoxStyle.Information, "")
            CleanBox()
        End If
    End Sub

    Function CleanBox()
        ' An empty ID makes the next save a new group.
        txtAccountsGroupID.Text = "" : txtAccountsGroupName.Text = "" : txtTag.Text = "" : chkPrimaryGroup.Checked = False : cboUnderGroup.SelectedIndex = -1
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        ' The group list changes with each save or delete, so the under-group choices are reloaded
        ' along with the list.
        LoadAllGroups()
        Lv1Load()
        txtAccountsGroupName.Focus()
    End Function

End Class
