Imports DAO
''' <summary>
''' The bill sundry master: the charges and deductions a Sample Entry bill adds (F2). When
''' txtEntryFocus holds "RetailChallan" (Sample Entry's old name), the last saved name is handed
''' back to frmSampleEntry as the form closes.
''' </summary>
Public Class frmBillSundryGST
    ''' <summary>
    ''' Holds the trimmed name from the most recent successful save. It stays empty until a save
    ''' happens, so closing without saving hands nothing back, and CleanBox does not clear it.
    ''' </summary>
    Dim GetPickName As String

    ''' <summary>
    ''' The name is handed back only when the form was opened from Sample Entry and at least one
    ''' save happened, and a later save overwrites an earlier one.
    ''' </summary>
    Private Sub frmBillSundryGST_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' An error while updating frmSampleEntry is skipped so the close still goes ahead, and
        ' Err.Clear then drops the error state.
        On Error Resume Next
        If txtEntryFocus.Text = "RetailChallan" Then
            If GetPickName <> "" Then
                ' The combo list is reloaded first so that a newly added name is among its items
                ' when its text is set.
                frmSampleEntry.LoadAllBillSundry()
                frmSampleEntry.cboBillSundryName.Text = GetPickName
            End If
        End If
        Err.Clear()
    End Sub

    Private Sub frmBillSundryGST_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmBillSundryGST_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' The two square brackets and the single quote are swallowed here; every other key passes
        ' through unchanged.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmBillSundryGST_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Lv1.Columns
            ' A zero width hides the ID while it stays each row's item text, which Lv1_DoubleClick
            ' reads back.
            .Add("BillSundryID", 0)
            .Add("Bill Sundry", 170)
            .Add("Type", 50, HorizontalAlignment.Center)
            .Add("As", 40, HorizontalAlignment.Center)
            .Add("Per", 60, HorizontalAlignment.Right)
        End With
        LoadAllAccounts()
        Lv1Load()
    End Sub

    Function LoadAllAccounts()
        On Error GoTo ErrHandler
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select AccountName From Account Order By AccountName")
        cboAccountName.Items.Clear()
        Do While rs.EOF = False
            ' Appending "" turns a Null account name into an empty string.
            cboAccountName.Items.Add(rs.Fields("AccountName").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    Function Lv1Load()
        On Error GoTo ErrHandler
        Dim rs As DAO.Recordset
        Dim ListItem As ListViewItem
        ' Rows come back sorted by name, and the four subitems follow the column order set in
        ' Load.
        rs = cnDao.OpenRecordset("Select * From BillSundry Order By BillSundryName")
        Lv1.Items.Clear()
        Do While rs.EOF = False
            ListItem = Lv1.Items.Add(rs.Fields("BillSundryID").Value & "")
            ListItem.SubItems.Add(rs.Fields("BillSundryName").Value & "")
            ListItem.SubItems.Add(rs.Fields("BillSundryType").Value & "")
            ListItem.SubItems.Add(rs.Fields("Symbol").Value & "")
            ListItem.SubItems.Add(rs.Fields("Percentage").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        ' Colouring runs after every refill so the newly added rows get the alternating colours.
        SetAlternateColor(Lv1, Color.White, Color.FromArgb(234, 237, 247))
        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            ' The hidden ID is passed through LyEdit before LvEditBillSundry is called to load
            ' that entry.
            LyEdit = Val(Lv1.SelectedItems(0).Text)
            Call LvEditBillSundry()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when no other bill sundry has this name.
    ''' </summary>
    Function already() As Boolean
        ' Leaving out the entry's own ID lets an edit keep its name: editing ID 5 named Freight
        ' matches only row 5, which is excluded, so the result is True. In new mode the ID box is
        ' still blank here, and Val turns that into 0. On a match, Exit Function leaves the
        ' Boolean at its default of False after the message is shown.
        Dim QdName As DAO.QueryDef
        Dim rs As DAO.Recordset
        QdName = cnDao.CreateQueryDef("", "PARAMETERS pName Text, pID Double; Select * From BillSundry Where BillSundryName = pName And BillSundryID <> pID")
        QdName.Parameters("pName").Value = Trim(txtBillSundryName.Text)
        QdName.Parameters("pID").Value = Val(txtBillSundryID.Text)
        rs = QdName.OpenRecordset()
        If rs.EOF = False Then
            rs.Close()
            MsgBox("Master Already Exits", MsgBoxStyle.Information, "")
            txtBillSundryName.Focus()
            Exit Function
        End If
        rs.Close()
        Return True
    End Function

    Function ida()
        Dim rs As DAO.Recordset
        ' The next ID is the highest stored ID plus one. With a highest ID of 7 the box gets 8,
        ' and an empty table gives 1.
        rs = cnDao.OpenRecordset("Select Top 1 BillSundryID From BillSundry Order By BillSundryID Desc")
        If rs.EOF = False Then
            txtBillSundryID.Text = Val(rs.Fields(0).Value & "") + 1
        Else
            txtBillSundryID.Text = "1"
        End If
        rs.Close()
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo SaveErr
        ' The checks run in the order name, account, then duplicate name, and nothing is written
        ' until all of them pass.
        If Trim(txtBillSundryName.Text) = "" Then
            MsgBox("Fill Up Bill Sundry Name", MsgBoxStyle.Information)
            txtBillSundryName.Focus()
            Exit Sub
        End If
        If cboAccountName.Text = "" Then
            MsgBox("Select Account", MsgBoxStyle.Information)
            cboAccountName.Focus()
            Exit Sub
        End If
        If already() = False Then Exit Sub
        Dim QdDel As DAO.QueryDef
        ' The caption alone picks the mode. "&Save" takes a new ID from ida, while any other
        ' caption deletes the row under the current ID so the insert below replaces it.
        If cmdSave.Text = "&Save" Then
            Call ida()
        Else
            ' An edit rewrites the row under the same ID.
            QdDel = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Delete * From BillSundry Where BillSundryID = pID")
            QdDel.Parameters("pID").Value = Val(txtBillSundryID.Text)
            QdDel.Execute()
        End If
        Dim QdAcc As DAO.QueryDef
        Dim rsAcc As DAO.Recordset
        ' The account is matched by exact name. With no match, the row is still saved with
        ' AccountName set and AccountID left unset.
        QdAcc = cnDao.CreateQueryDef("", "PARAMETERS pName Text; Select AccountID From Account Where AccountName = pName")
        QdAcc.Parameters("pName").Value = cboAccountName.Text
        rsAcc = QdAcc.OpenRecordset()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From BillSundry Order By BillSundryID")
        rs.AddNew()
        rs.Fields("BillSundryID").Value = Val(txtBillSundryID.Text)
        rs.Fields("BillSundryName").Value = Trim(txtBillSundryName.Text)
        ' The type is "+" when the additive option is checked and "-" otherwise.
        rs.Fields("BillSundryType").Value = IIf(optAdditive.Checked, "+", "-")
        ' The first checked option wins, in the order percentage, on weight, on nug. With none of
        ' these checked, the symbol is "0".
        If optPercentage.Checked Then
            rs.Fields("Symbol").Value = "%"
        ElseIf optOnWeight.Checked Then
            rs.Fields("Symbol").Value = "1"
        ElseIf optOnNug.Checked Then
            rs.Fields("Symbol").Value = "2"
        Else
            rs.Fields("Symbol").Value = "0"
        End If
        ' Val stores a blank or non-numeric percentage as 0.
        rs.Fields("Percentage").Value = Val(txtPercentage.Text)
        rs.Fields("ApplyOn").Value = cboApplyOn.Text
        If rsAcc.EOF = False Then rs.Fields("AccountID").Value = rsAcc.Fields("AccountID").Value
        rs.Fields("AccountName").Value = cboAccountName.Text
        rs.Fields("OT5").Value = txtPrintName.Text
        rs.Update()
        rs.Close()
        rsAcc.Close()
        MsgBox("Bill Sundry Saved", MsgBoxStyle.Information)
        ' The name is captured before CleanBox empties the text box.
        GetPickName = Trim(txtBillSundryName.Text)
        ' CleanBox refills the list so the saved row shows, and it returns the form to new-entry
        ' mode.
        Call CleanBox()
        Exit Sub
SaveErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim QdDel As DAO.QueryDef
        Dim rs As DAO.Recordset
        ' A bill sundry used on a voucher stays: the voucher's reload reads its symbol and account.
        QdDel = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Select * From BillSundryTransaction Where BillSundryID = pID")
        ' A blank ID box gives 0 to this check and to the delete below.
        QdDel.Parameters("pID").Value = Val(txtBillSundryID.Text)
        rs = QdDel.OpenRecordset()
        If rs.EOF = False Then
            rs.Close()
            MsgBox("This Master has been use in Transaction Can't be Deleted", MsgBoxStyle.Critical, "Can't be Delete")
            Exit Sub
        End If
        rs.Close()
        ' Answering No leaves the entry on screen unchanged.
        If MsgBox("Bill Sundry Name : " & txtBillSundryName.Text & vbCr & "Are you sure you want to Delete this Bill Sundry?", vbYesNo + vbQuestion, "") = vbYes Then
            QdDel = cnDao.CreateQueryDef("", "PARAMETERS pID Double; Delete * From BillSundry Where BillSundryID = pID")
            QdDel.Parameters("pID").Value = Val(txtBillSundryID.Text)
            ' Only the BillSundry row with this ID is removed.
            QdDel.Execute()
            MsgBox("Bill Sundry Deleted", MsgBoxStyle.Information, "")
            Call CleanBox()
        End If
    End Sub

    ''' <summary>
    ''' Refills the list and resets the form to new-entry mode: the additive and absolute amount
    ''' options are checked, the caption goes back to "&amp;Save" and delete is disabled. The
    ''' account choice is left as it was.
    ''' </summary>
    Function CleanBox()
        Lv1Load()
        txtBillSundryID.Text = ""
        txtBillSundryName.Text = ""
        txtPrintName.Text = ""
        txtPercentage.Text = ""
        cboApplyOn.Text = ""
        optAdditive.Checked = True
        optAbsoluteAmount.Checked = True
        cmdSave.Text = "&Save"
        cmdDelete.Enabled = False
        txtBillSundryName.Focus()
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
