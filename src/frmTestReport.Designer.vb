<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTestReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txtVchNo As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents dtpDate As DateTimePicker
    Friend WithEvents lblHeader As Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtPatientName As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txtMobileNo As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cboTitle As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdPrint As Button
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdClose As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtSubGroupID As TextBox
    Friend WithEvents txtCost As TextBox
    Friend WithEvents txtBasicAmt As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtBalanceAmt As TextBox
    Friend WithEvents txtReceiptAmt As TextBox
    Friend WithEvents txtDiscountAmt As TextBox
    Friend WithEvents txtExtra As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents cmdLast As Button
    Friend WithEvents cmdNext As Button
    Friend WithEvents cmdPrev As Button
    Friend WithEvents cmdFirst As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtAdvance As TextBox
    Friend WithEvents Grid As DataGridView
    Friend WithEvents fraNarration As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents cboAccountName As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents dtpSampleTime As DateTimePicker
    Friend WithEvents dtpSampleDate As DateTimePicker
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents txtState As TextBox
    Friend WithEvents txtCity As TextBox
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents txtNarration As TextBox
    Friend WithEvents cboDepartment As ComboBox
    Friend WithEvents txtWeight As TextBox
    Friend WithEvents cboCategory As ComboBox
    Friend WithEvents dtpReportingTime As DateTimePicker
    Friend WithEvents dtpReportingDate As DateTimePicker
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents cmdPayment As Button
    Friend WithEvents fraPayment As Panel
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents txtCardAmt As TextBox
    Friend WithEvents txtCashAmt As TextBox
    Friend WithEvents cboBankName As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents cmdOK As Button
    Friend WithEvents lblClose1 As Label
    Friend WithEvents lblClose As Label
    Friend WithEvents txtTransactionType As TextBox
    Friend WithEvents txtVoucherID As TextBox
    Friend WithEvents txtDoctorID As TextBox
    Friend WithEvents txtAccountID As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtRefNo As TextBox
    Friend WithEvents cmdEdit_0 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cboDoctorName As ComboBox
    Friend WithEvents cboAgeType As ComboBox
    Friend WithEvents cboGender As ComboBox
    Friend WithEvents txtAge As TextBox
    Friend WithEvents txtNetBal As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents cmdTest As Button
    Friend WithEvents cmdResult As Button
    Friend WithEvents txtCardAmt1 As TextBox
    Friend WithEvents txtCashAmt1 As TextBox
    Friend WithEvents txtCardAccountID As TextBox
    Friend WithEvents GridSubGroup As DataGridView
    Friend WithEvents fraNote As Panel
    Friend WithEvents lblTestName As Label
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents cmdOK1 As Button
    Friend WithEvents cmdClose2 As Button
    Friend WithEvents cmdClear As Button
    Friend WithEvents fraWidal As Panel
    Friend WithEvents cmdClose5 As Button
    Friend WithEvents cmdOK5 As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents GridWidal As DataGridView
    Friend WithEvents txtTestID As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtWidalRemarks As TextBox
    Friend WithEvents cmdOK6 As Button
    Friend WithEvents fraPrint As Panel
    Friend WithEvents cmdPrint1 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents LvPrint As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents cmdPrintReceipt As Button
    Friend WithEvents cmdPWhastapp As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents cmdEdit As Button
    Friend WithEvents cmdAdd As Button
    Friend WithEvents cboFormat As ComboBox
    Friend WithEvents lblFromDate As Label
    Friend WithEvents lblClose6 As Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblQRCode As Label
    Friend WithEvents cmdDoctorWhastapp As Button
    Friend WithEvents lblRPTPath As Label
    Friend WithEvents cmdAddMoreTest As Button
    Friend WithEvents txtDoctorMobile As TextBox
    Friend WithEvents imgQRCode As PictureBox
    Friend WithEvents chkPrint As CheckBox
End Class
