''' <summary>
''' Adds and edits doctors, which are kept as rows of the Account table with AccountsGroupID 50.
''' Saving checks that the name is filled in and not taken (already), then runs inside a DAO
''' transaction: a new doctor gets the next AccountID from ida, while an edited doctor has the new
''' name copied onto its Voucher and Transaction rows and its Account row deleted; either way a
''' fresh row is then added under that ID. Delete is refused by recordentry while any Transaction
''' row still points at the doctor. After a successful save the name is kept in GetPickName, and on
''' close it is pushed into the entry form named by txtEntryFocus. Enter moves through the fields in
''' order to the Save button, and the focused box is tinted green until it loses focus.
''' </summary>
Public Class frmDoctor


    Dim GetSaveText As String = "&Save"
    ''' <summary>
    ''' Stays empty until a save commits, then holds the saved name; CleanBox does not reset it, so
    ''' FormClosed hands back the last doctor saved during this visit.
    ''' </summary>
    Dim GetPickName As String


    ''' <summary>
    ''' When the form was opened from patient, CBC or sample entry, the doctor list there is reloaded and the last
    ''' saved name is selected. Errors are ignored so closing always completes.
    ''' </summary>
    Private Sub frmDoctor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        If txtEntryFocus.Text = "PatientEntry" Then
            If GetPickName <> "" Then
                frmPatientEntry.LoadAllDoctor()
                frmPatientEntry.cboDoctorName.Text = GetPickName
            End If
        End If
        ' CBC Entry's F3 tags this form "SampelEntry" as Sample Entry's does; each of them that is open gets the name.
        If txtEntryFocus.Text = "SampelEntry" Then
            ' The OpenForms check comes before the default instance is touched, so a form that
            ' isn't open is not created just to receive the name.
            If GetPickName <> "" And Not My.Application.OpenForms("frmCBCEntry") Is Nothing Then
                frmCBCEntry.LoadAllDoctor()
                frmCBCEntry.cboDoctorName.Text = GetPickName
            End If
            If GetPickName <> "" And Not My.Application.OpenForms("frmSampleEntry") Is Nothing Then
                frmSampleEntry.LoadAllDoctor()
                frmSampleEntry.cboDoctorName.Text = GetPickName
            End If
        End If
        Err.Clear()

    End Sub

    Private Sub frmDoctor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub frmDoctor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Marks [, ] and ' as handled where this handler gets the key; square brackets and the
        ' single quote delimit names and strings in the SQL text built below.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub frmDoctor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txtDoctorName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDoctorName.GotFocus
        ' Every entry box uses this same light green on GotFocus, and its LostFocus handler sets
        ' it back to white.
        txtDoctorName.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtDegree_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDegree.GotFocus
        txtDegree.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtAddress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress.GotFocus
        txtAddress.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtAddress2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress2.GotFocus
        txtAddress2.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtCity_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.GotFocus
        txtCity.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        txtEmail.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtContactNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactNo.GotFocus
        txtContactNo.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtCommissionRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCommissionRate.GotFocus
        txtCommissionRate.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtDoctorName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDoctorName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A name typed all in capitals is kept as it is; any other casing goes to proper case,
            ' so "ram SHARMA" becomes "Ram Sharma" while "RK SHARMA" stays unchanged.
            If txtDoctorName.Text = UCase(txtDoctorName.Text) Then
            Else
                txtDoctorName.Text = StrConv(txtDoctorName.Text, VbStrConv.ProperCase)
            End If
            ' When the name already exists, already() has moved focus back to the name box, so
            ' focus does not move on to the degree box.
            If already() = False Then Exit Sub
            txtDegree.Focus()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' recordentry shows its own message, so an early exit here needs none.
        If recordentry() = False Then
            Exit Sub
        End If
        If MsgBox("Doctor Name : " & txtDoctorName.Text & vbCr & "Are you sure you want to Delete this TestCompany?", vbQuestion + vbYesNo, "") = vbYes Then
            ' The row is removed by ID alone; CleanBox then clears the form, including the ID, so
            ' the next save is taken as a new doctor.
            cnDao.Execute("delete * From Account Where AccountID=" & Val(txtDoctorID.Text) & "")
            MsgBox("Doctor Delete", vbInformation, "")
            CleanBox()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when no Transaction row has this DoctorID; otherwise it warns, refocuses
    ''' the name box and returns the default False.
    ''' </summary>
    Function recordentry() As Boolean
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("select *  from [Transaction]  where DoctorID  = " & Val(txtDoctorID.Text) & "")
        If rs.EOF = False Then
            If MsgBox("This Master has been use in Transaction Can't be Deleted", vbCritical, "Can't be Delete") = vbOK Then
                txtDoctorName.Focus()
            End If
        Else
            recordentry = True
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Looks for the trimmed name among group 50 accounts, doubling any single quote for the SQL
    ''' literal. The match fails the check only while txtDoctorID is blank or 0, which is a new
    ''' entry; with a non-zero ID the function returns True.
    ''' </summary>
    Function already() As Boolean
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("select * from Account Where AccountName like '" & Replace(Trim(txtDoctorName.Text), "'", "''") & "' And AccountsGroupID=50")
        If rs.EOF = False Then
            If Val(txtDoctorID.Text) = 0 Then
                If MsgBox("Doctor Already Exits", vbInformation, "") = vbOK Then
                    txtDoctorName.Focus()
                End If
                rs.Close()
                Exit Function
            End If
        End If
        rs.Close()
        already = True
    End Function

    ''' <summary>
    ''' Writes the next free AccountID into txtDoctorID, taken over all accounts and not just
    ''' doctors. A highest ID of 127 gives 128, and a Null gives 0 + 1 = 1. On an empty table the
    ''' box is left as it was, so Val then reads it as 0. The function returns no value.
    ''' </summary>
    Function ida()
        Dim rs As DAO.Recordset
        Dim ab As DBNull = DBNull.Value
        rs = cnDao.OpenRecordset("select Top 1 AccountID From [Account] Order By AccountID Desc")
        If rs.EOF = False Then
            txtDoctorID.Text = IIf(rs.Fields(0).Value Is ab, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()
    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Any error from here on jumps to m, which reports it, rolls back an open transaction and
        ' closes the recordsets.
        On Error GoTo m : Dim rp As DAO.Recordset, rp1 As DAO.Recordset
        Dim wsDao As DAO.Workspace, blnTrans As Boolean
        If Trim(txtDoctorName.Text) = "" Then
            MsgBox("Fill Up Doctor Name", vbInformation)
            txtDoctorName.Focus()
            Exit Sub
        Else
            If already() = False Then Exit Sub
            ' The writes run in one transaction. If the row can't be added again, m rolls back
            ' the renames and the delete, so an edited doctor keeps the stored account.
            wsDao = New DAO.DBEngine().Workspaces(0)
            wsDao.BeginTrans()
            blnTrans = True
            ' An ID of 0 marks a new doctor, which draws a fresh ID; otherwise the existing ID is
            ' reused, so rows keyed by DoctorID stay linked to the re-added account.
            If Val(txtDoctorID.Text) = 0 Then
                ida()
            Else
                ' The new name is written onto linked Voucher and Transaction rows before the old
                ' Account row is removed, so the stored DoctorName matches the account row added
                ' below.
                cnDao.Execute("Update Voucher Set DoctorName='" & Replace(txtDoctorName.Text, "'", "''") & "' Where DoctorID=" & Val(txtDoctorID.Text) & "")
                cnDao.Execute("Update [Transaction] Set DoctorName='" & Replace(txtDoctorName.Text, "'", "''") & "' Where DoctorID=" & Val(txtDoctorID.Text) & "")
                cnDao.Execute("delete From Account Where AccountID=" & Val(txtDoctorID.Text) & "")
            End If
            ' The recordset is opened only to call AddNew; its sort order has no effect on the new
            ' row.
            rp = cnDao.OpenRecordset("Select * From Account  Order By AccountID")
            rp.AddNew()
            rp.Fields("AccountID").Value = Val(txtDoctorID.Text)
            rp.Fields("AccountName").Value = txtDoctorName.Text
            rp.Fields("phone").Value = txtContactNo.Text
            rp.Fields("ON1").Value = Val(txtCommissionRate.Text)
            ' Concatenating with "" stores an empty string rather than Nothing when a box is
            ' blank. The email goes into the address column, and OT1 to OT4 hold the degree, the
            ' two address lines and the city.
            rp.Fields("address").Value = "" & txtEmail.Text & ""
            rp.Fields("OT1").Value = "" & txtDegree.Text & ""
            rp.Fields("OT2").Value = "" & txtAddress.Text & ""
            rp.Fields("OT3").Value = "" & txtAddress2.Text & ""
            rp.Fields("OT4").Value = "" & txtCity.Text & ""
            rp.Fields("DC").Value = "D"
            rp.Fields("Tag").Value = "Y"
            ' Group ID and name are copied from AccountsGroup row 50; if that row is missing, both
            ' fields are left unset on the new account.
            rp1 = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=50")
            If rp1.EOF = False Then
                rp.Fields("AccountsGroupID").Value = rp1.Fields("AccountsGroupID").Value
                rp.Fields("AccountsGroupName").Value = rp1.Fields("AccountsGroupName").Value
            End If
            rp1.Close()
            rp.Update()
            rp.Close()
            wsDao.CommitTrans()
            blnTrans = False
            MsgBox("Doctor has been Added", vbInformation)
            ' Set only after the commit, so a failed save never hands a name back to the entry
            ' forms.
            GetPickName = Me.txtDoctorName.Text
            Call CleanBox()
        End If
        Exit Sub
    ' blnTrans is True only between BeginTrans and CommitTrans, so the rollback runs only for
    ' errors raised inside the transaction.
    m:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        If blnTrans Then
            blnTrans = False
            wsDao.Rollback()
        End If
        ' Resuming at n closes the recordsets with errors ignored, because either one may never
        ' have been opened when the error came.
        Resume n
    n:
        On Error Resume Next
        rp1.Close()
        rp.Close()
    End Sub

    Function CleanBox()
        ' Clears every box, including the hidden ID, so the next save is taken as a new doctor,
        ' and puts the Save caption back to "&Save".
        txtDoctorName.Text = "" : txtAddress.Text = "" : txtDegree.Text = "" : txtAddress2.Text = "" : txtCity.Text = "" : txtEmail.Text = "" : txtContactNo.Text = "" : txtCommissionRate.Text = "" : txtDoctorID.Text = "" : Me.cmdSave.Text = "&Save"
        txtDoctorName.Focus()
    End Function

    Private Sub txtDoctorName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDoctorName.LostFocus
        txtDoctorName.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtDegree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDegree.KeyDown
        ' Enter moves focus down the form in a fixed chain: name, degree, address, second address,
        ' city, email, contact number, commission rate and then the Save button.
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        End If
    End Sub

    Private Sub txtDegree_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDegree.LostFocus
        txtDegree.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress2.Focus()
        End If
    End Sub

    Private Sub txtAddress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress.LostFocus
        txtAddress.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtAddress2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Focus()
        End If
    End Sub

    Private Sub txtAddress2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress2.LostFocus
        txtAddress2.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtCity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.LostFocus
        txtCity.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtContactNo.Focus()
        End If
    End Sub

    Private Sub txtEmail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus
        txtEmail.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtContactNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContactNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCommissionRate.Focus()
        End If
    End Sub

    Private Sub txtContactNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactNo.LostFocus
        txtContactNo.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtCommissionRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCommissionRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With focus on the button, the next Enter presses Save, so a doctor can be entered
            ' from the keyboard alone.
            cmdSave.Focus()
        End If
    End Sub

    Private Sub txtCommissionRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCommissionRate.LostFocus
        txtCommissionRate.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtDoctorName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoctorName.TextChanged

    End Sub

    Private Sub txtDegree_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDegree.TextChanged

    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged

    End Sub

    Private Sub txtAddress2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress2.TextChanged

    End Sub

    Private Sub txtCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCity.TextChanged

    End Sub

    Private Sub txtEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged

    End Sub

    Private Sub txtContactNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContactNo.TextChanged

    End Sub

End Class
