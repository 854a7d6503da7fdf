' Resets the test-report entry form and turns names typed in combo boxes into account IDs by
' querying the Account table through cnDao. CleanBox blanks the entry fields and both grids, hides
' the print frame and puts focus on the date picker. GetAccountID and GetDoctorID each write the
' matched AccountID into a text box.
Imports DAO
Partial Public Class frmTestReport
    Inherits System.Windows.Forms.Form

    Public Function CleanBox()
        txtVoucherID.Text = ""
        txtVchNo.Text = ""
        txtCashAmt.Text = ""
        txtCardAmt.Text = ""
        txtCashAmt1.Text = ""
        txtCardAmt1.Text = ""
        cboTitle.Text = ""
        txtPatientName.Text = ""
        txtAge.Text = ""
        txtRefNo.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        txtMobileNo.Text = ""
        txtExtra.Text = ""
        txtNetBal.Text = ""
        ' The email is read before its box is cleared, so GetCustomerEmailID keeps the previous
        ' customer's address after the reset.
        GetCustomerEmailID = txtEmail.Text
        txtEmail.Text = ""
        cboCategory.Text = ""
        txtWeight.Text = ""
        cboDepartment.Text = ""
        txtNarration.Text = ""
        txtBasicAmt.Text = ""
        txtReceiptAmt.Text = ""
        txtDiscountAmt.Text = ""
        txtAdvance.Text = ""
        Grid.Rows.Clear()
        GridSubGroup.Rows.Clear()
        fraPrint.Visible = False
        dtpDate.Focus()
    End Function
    Public Function GetAccountID()
        Dim rs As Recordset

        ' Quotes are doubled so a name like O'Neil stays inside the SQL literal; only the first
        ' matching row is used.
        rs = cnDao.OpenRecordset("select * From Account Where  AccountName like '" & Replace(cboAccountName.Text, "'", "''") & "'")

        ' With no match, txtAccountID keeps whatever value it already held.
        If Not (rs.EOF) Then
            txtAccountID.Text = rs.Fields("AccountID").Value & ""
        End If

        rs.Close()

    End Function


    Public Function GetDoctorID()
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(cboDoctorName.Text, "'", "''") & "'")
        If Not (rs.EOF) Then
            txtDoctorID.Text = rs.Fields("AccountID").Value & ""
        Else
            txtDoctorID.Text = "0"
        End If

        rs.Close()

    End Function

End Class
