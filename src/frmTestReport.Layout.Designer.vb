Partial Class frmTestReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdAddMoreTest = New System.Windows.Forms.Button()
        Me.fraPrint = New System.Windows.Forms.Panel()
        Me.imgQRCode = New System.Windows.Forms.PictureBox()
        Me.lblRPTPath = New System.Windows.Forms.Label()
        Me.cmdDoctorWhastapp = New System.Windows.Forms.Button()
        Me.lblQRCode = New System.Windows.Forms.Label()
        Me.lblClose6 = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cboFormat = New System.Windows.Forms.ComboBox()
        Me.cmdPWhastapp = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cmdPrintReceipt = New System.Windows.Forms.Button()
        Me.LvPrint = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint1 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.fraNarration = New System.Windows.Forms.Panel()
        Me.cmdOK6 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRefNo = New System.Windows.Forms.TextBox()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtNarration = New System.Windows.Forms.TextBox()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.dtpReportingTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpReportingDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpSampleTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpSampleDate = New System.Windows.Forms.DateTimePicker()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboAccountName = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.fraWidal = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtWidalRemarks = New System.Windows.Forms.TextBox()
        Me.GridWidal = New System.Windows.Forms.DataGridView()
        Me.cmdClose5 = New System.Windows.Forms.Button()
        Me.cmdOK5 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.fraPayment = New System.Windows.Forms.Panel()
        Me.lblClose1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtCardAmt = New System.Windows.Forms.TextBox()
        Me.txtCashAmt = New System.Windows.Forms.TextBox()
        Me.cboBankName = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.fraNote = New System.Windows.Forms.Panel()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdClose2 = New System.Windows.Forms.Button()
        Me.cmdOK1 = New System.Windows.Forms.Button()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblTestName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDoctorMobile = New System.Windows.Forms.TextBox()
        Me.txtTestID = New System.Windows.Forms.TextBox()
        Me.txtCardAccountID = New System.Windows.Forms.TextBox()
        Me.txtCardAmt1 = New System.Windows.Forms.TextBox()
        Me.txtCashAmt1 = New System.Windows.Forms.TextBox()
        Me.txtDoctorID = New System.Windows.Forms.TextBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtVoucherID = New System.Windows.Forms.TextBox()
        Me.txtTransactionType = New System.Windows.Forms.TextBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtSubGroupID = New System.Windows.Forms.TextBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.GridSubGroup = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.cboDoctorName = New System.Windows.Forms.ComboBox()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.cboAgeType = New System.Windows.Forms.ComboBox()
        Me.cmdResult = New System.Windows.Forms.Button()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmdEdit_0 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTitle = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMobileNo = New System.Windows.Forms.TextBox()
        Me.txtPatientName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtVchNo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNetBal = New System.Windows.Forms.TextBox()
        Me.cmdPayment = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtAdvance = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBasicAmt = New System.Windows.Forms.TextBox()
        Me.txtBalanceAmt = New System.Windows.Forms.TextBox()
        Me.txtReceiptAmt = New System.Windows.Forms.TextBox()
        Me.txtDiscountAmt = New System.Windows.Forms.TextBox()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.chkPrint = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.fraPrint.SuspendLayout()
        CType(Me.imgQRCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNarration.SuspendLayout()
        Me.fraWidal.SuspendLayout()
        CType(Me.GridWidal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPayment.SuspendLayout()
        Me.fraNote.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSubGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 18)
        Me.Panel1.TabIndex = 212
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 627)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1150, 18)
        Me.Panel3.TabIndex = 213
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel2.Controls.Add(Me.cmdAddMoreTest)
        Me.Panel2.Controls.Add(Me.fraPrint)
        Me.Panel2.Controls.Add(Me.fraNarration)
        Me.Panel2.Controls.Add(Me.fraWidal)
        Me.Panel2.Controls.Add(Me.fraPayment)
        Me.Panel2.Controls.Add(Me.fraNote)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Controls.Add(Me.GridSubGroup)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtAge)
        Me.Panel2.Controls.Add(Me.cboDoctorName)
        Me.Panel2.Controls.Add(Me.cboGender)
        Me.Panel2.Controls.Add(Me.cboAgeType)
        Me.Panel2.Controls.Add(Me.cmdResult)
        Me.Panel2.Controls.Add(Me.cmdTest)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.cmdEdit_0)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cboTitle)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtMobileNo)
        Me.Panel2.Controls.Add(Me.txtPatientName)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtVchNo)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.dtpDate)
        Me.Panel2.Controls.Add(Me.lblHeader)
        Me.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.Panel2.Location = New System.Drawing.Point(1, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1148, 559)
        Me.Panel2.TabIndex = 214
        Me.Panel2.TabStop = True
        '
        'cmdAddMoreTest
        '
        Me.cmdAddMoreTest.BackColor = System.Drawing.Color.White
        Me.cmdAddMoreTest.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdAddMoreTest.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAddMoreTest.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddMoreTest.Location = New System.Drawing.Point(938, 68)
        Me.cmdAddMoreTest.Name = "cmdAddMoreTest"
        Me.cmdAddMoreTest.Size = New System.Drawing.Size(165, 27)
        Me.cmdAddMoreTest.TabIndex = 198
        Me.cmdAddMoreTest.Text = "Add More Test"
        Me.cmdAddMoreTest.UseVisualStyleBackColor = False
        '
        'fraPrint
        '
        Me.fraPrint.BackColor = System.Drawing.Color.Yellow
        Me.fraPrint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraPrint.Controls.Add(Me.chkPrint)
        Me.fraPrint.Controls.Add(Me.imgQRCode)
        Me.fraPrint.Controls.Add(Me.lblRPTPath)
        Me.fraPrint.Controls.Add(Me.cmdDoctorWhastapp)
        Me.fraPrint.Controls.Add(Me.lblQRCode)
        Me.fraPrint.Controls.Add(Me.lblClose6)
        Me.fraPrint.Controls.Add(Me.lblFromDate)
        Me.fraPrint.Controls.Add(Me.cmdEdit)
        Me.fraPrint.Controls.Add(Me.cmdAdd)
        Me.fraPrint.Controls.Add(Me.cboFormat)
        Me.fraPrint.Controls.Add(Me.cmdPWhastapp)
        Me.fraPrint.Controls.Add(Me.Button5)
        Me.fraPrint.Controls.Add(Me.cmdPrintReceipt)
        Me.fraPrint.Controls.Add(Me.LvPrint)
        Me.fraPrint.Controls.Add(Me.cmdPrint1)
        Me.fraPrint.Controls.Add(Me.Label38)
        Me.fraPrint.Controls.Add(Me.ShapeContainer2)
        Me.fraPrint.Location = New System.Drawing.Point(281, 234)
        Me.fraPrint.Name = "fraPrint"
        Me.fraPrint.Size = New System.Drawing.Size(659, 310)
        Me.fraPrint.TabIndex = 197
        Me.fraPrint.Visible = False
        '
        'imgQRCode
        '
        Me.imgQRCode.Location = New System.Drawing.Point(438, 36)
        Me.imgQRCode.Name = "imgQRCode"
        Me.imgQRCode.Size = New System.Drawing.Size(201, 186)
        Me.imgQRCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgQRCode.TabIndex = 258
        Me.imgQRCode.TabStop = False
        '
        'lblRPTPath
        '
        Me.lblRPTPath.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRPTPath.Location = New System.Drawing.Point(77, 199)
        Me.lblRPTPath.Name = "lblRPTPath"
        Me.lblRPTPath.Size = New System.Drawing.Size(344, 13)
        Me.lblRPTPath.TabIndex = 257
        '
        'cmdDoctorWhastapp
        '
        Me.cmdDoctorWhastapp.BackColor = System.Drawing.Color.White
        Me.cmdDoctorWhastapp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDoctorWhastapp.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoctorWhastapp.Location = New System.Drawing.Point(484, 269)
        Me.cmdDoctorWhastapp.Name = "cmdDoctorWhastapp"
        Me.cmdDoctorWhastapp.Size = New System.Drawing.Size(158, 30)
        Me.cmdDoctorWhastapp.TabIndex = 256
        Me.cmdDoctorWhastapp.Text = "&Whatsapp to Doctor"
        Me.cmdDoctorWhastapp.UseVisualStyleBackColor = False
        '
        'lblQRCode
        '
        Me.lblQRCode.BackColor = System.Drawing.Color.Crimson
        Me.lblQRCode.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQRCode.ForeColor = System.Drawing.Color.White
        Me.lblQRCode.Location = New System.Drawing.Point(435, 225)
        Me.lblQRCode.Name = "lblQRCode"
        Me.lblQRCode.Size = New System.Drawing.Size(207, 16)
        Me.lblQRCode.TabIndex = 254
        Me.lblQRCode.Text = "Generate QR Code"
        Me.lblQRCode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblClose6
        '
        Me.lblClose6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClose6.AutoSize = True
        Me.lblClose6.BackColor = System.Drawing.Color.Crimson
        Me.lblClose6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose6.ForeColor = System.Drawing.Color.White
        Me.lblClose6.Location = New System.Drawing.Point(638, 2)
        Me.lblClose6.Name = "lblClose6"
        Me.lblClose6.Size = New System.Drawing.Size(18, 19)
        Me.lblClose6.TabIndex = 254
        Me.lblClose6.Text = "X"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(16, 199)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(54, 13)
        Me.lblFromDate.TabIndex = 253
        Me.lblFromDate.Text = "Formats"
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.Color.MintCream
        Me.cmdEdit.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdEdit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Image = My.Resources.Resources.pencil_tool
        Me.cmdEdit.Location = New System.Drawing.Point(393, 215)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(28, 26)
        Me.cmdEdit.TabIndex = 252
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.MintCream
        Me.cmdAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAdd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Image = My.Resources.Resources.plus
        Me.cmdAdd.Location = New System.Drawing.Point(363, 215)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(28, 26)
        Me.cmdAdd.TabIndex = 251
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cboFormat
        '
        Me.cboFormat.BackColor = System.Drawing.Color.MintCream
        Me.cboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormat.FormattingEnabled = True
        Me.cboFormat.Location = New System.Drawing.Point(10, 215)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(347, 26)
        Me.cboFormat.TabIndex = 250
        '
        'cmdPWhastapp
        '
        Me.cmdPWhastapp.BackColor = System.Drawing.Color.White
        Me.cmdPWhastapp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPWhastapp.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPWhastapp.Location = New System.Drawing.Point(327, 269)
        Me.cmdPWhastapp.Name = "cmdPWhastapp"
        Me.cmdPWhastapp.Size = New System.Drawing.Size(152, 30)
        Me.cmdPWhastapp.TabIndex = 249
        Me.cmdPWhastapp.Text = "&Whatsapp to Patient"
        Me.cmdPWhastapp.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(234, 269)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(88, 30)
        Me.Button5.TabIndex = 248
        Me.Button5.Text = "&Email"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'cmdPrintReceipt
        '
        Me.cmdPrintReceipt.BackColor = System.Drawing.Color.White
        Me.cmdPrintReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrintReceipt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintReceipt.Location = New System.Drawing.Point(128, 269)
        Me.cmdPrintReceipt.Name = "cmdPrintReceipt"
        Me.cmdPrintReceipt.Size = New System.Drawing.Size(101, 30)
        Me.cmdPrintReceipt.TabIndex = 247
        Me.cmdPrintReceipt.Text = "&Print Receipt"
        Me.cmdPrintReceipt.UseVisualStyleBackColor = False
        '
        'LvPrint
        '
        Me.LvPrint.CheckBoxes = True
        Me.LvPrint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LvPrint.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvPrint.ForeColor = System.Drawing.Color.Black
        Me.LvPrint.FullRowSelect = True
        Me.LvPrint.GridLines = True
        Me.LvPrint.Location = New System.Drawing.Point(10, 31)
        Me.LvPrint.Name = "LvPrint"
        Me.LvPrint.Size = New System.Drawing.Size(411, 162)
        Me.LvPrint.TabIndex = 237
        Me.LvPrint.UseCompatibleStateImageBehavior = False
        Me.LvPrint.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Test Group"
        Me.ColumnHeader1.Width = 390
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "TestGroupID"
        Me.ColumnHeader2.Width = 0
        '
        'cmdPrint1
        '
        Me.cmdPrint1.BackColor = System.Drawing.Color.White
        Me.cmdPrint1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint1.Location = New System.Drawing.Point(10, 269)
        Me.cmdPrint1.Name = "cmdPrint1"
        Me.cmdPrint1.Size = New System.Drawing.Size(113, 30)
        Me.cmdPrint1.TabIndex = 235
        Me.cmdPrint1.Text = "&Print Report"
        Me.cmdPrint1.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Crimson
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label38.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(657, 23)
        Me.Label38.TabIndex = 205
        Me.Label38.Text = "PRINT OPTION'S"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(657, 308)
        Me.ShapeContainer2.TabIndex = 255
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(435, 33)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(206, 208)
        '
        'fraNarration
        '
        Me.fraNarration.BackColor = System.Drawing.Color.PaleTurquoise
        Me.fraNarration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraNarration.Controls.Add(Me.cmdOK6)
        Me.fraNarration.Controls.Add(Me.Label10)
        Me.fraNarration.Controls.Add(Me.txtRefNo)
        Me.fraNarration.Controls.Add(Me.lblClose)
        Me.fraNarration.Controls.Add(Me.Label35)
        Me.fraNarration.Controls.Add(Me.Label34)
        Me.fraNarration.Controls.Add(Me.Label33)
        Me.fraNarration.Controls.Add(Me.Label32)
        Me.fraNarration.Controls.Add(Me.Label31)
        Me.fraNarration.Controls.Add(Me.Label30)
        Me.fraNarration.Controls.Add(Me.Label28)
        Me.fraNarration.Controls.Add(Me.Label27)
        Me.fraNarration.Controls.Add(Me.Label26)
        Me.fraNarration.Controls.Add(Me.Label25)
        Me.fraNarration.Controls.Add(Me.Label24)
        Me.fraNarration.Controls.Add(Me.Label23)
        Me.fraNarration.Controls.Add(Me.txtNarration)
        Me.fraNarration.Controls.Add(Me.cboDepartment)
        Me.fraNarration.Controls.Add(Me.txtWeight)
        Me.fraNarration.Controls.Add(Me.cboCategory)
        Me.fraNarration.Controls.Add(Me.dtpReportingTime)
        Me.fraNarration.Controls.Add(Me.dtpReportingDate)
        Me.fraNarration.Controls.Add(Me.dtpSampleTime)
        Me.fraNarration.Controls.Add(Me.dtpSampleDate)
        Me.fraNarration.Controls.Add(Me.txtEmail)
        Me.fraNarration.Controls.Add(Me.txtState)
        Me.fraNarration.Controls.Add(Me.txtCity)
        Me.fraNarration.Controls.Add(Me.txtAddress)
        Me.fraNarration.Controls.Add(Me.Label22)
        Me.fraNarration.Controls.Add(Me.cboAccountName)
        Me.fraNarration.Controls.Add(Me.Label21)
        Me.fraNarration.Location = New System.Drawing.Point(573, 103)
        Me.fraNarration.Name = "fraNarration"
        Me.fraNarration.Size = New System.Drawing.Size(564, 393)
        Me.fraNarration.TabIndex = 187
        Me.fraNarration.Visible = False
        '
        'cmdOK6
        '
        Me.cmdOK6.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdOK6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK6.ForeColor = System.Drawing.Color.White
        Me.cmdOK6.Location = New System.Drawing.Point(155, 349)
        Me.cmdOK6.Name = "cmdOK6"
        Me.cmdOK6.Size = New System.Drawing.Size(386, 30)
        Me.cmdOK6.TabIndex = 238
        Me.cmdOK6.Text = "&Continue"
        Me.cmdOK6.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(320, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 235
        Me.Label10.Text = "Ref No."
        '
        'txtRefNo
        '
        Me.txtRefNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRefNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefNo.Location = New System.Drawing.Point(394, 243)
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Size = New System.Drawing.Size(147, 26)
        Me.txtRefNo.TabIndex = 234
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Location = New System.Drawing.Point(541, 1)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(18, 19)
        Me.lblClose.TabIndex = 233
        Me.lblClose.Text = "X"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(18, 318)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 13)
        Me.Label35.TabIndex = 232
        Me.Label35.Text = "Remarks"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(312, 283)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 13)
        Me.Label34.TabIndex = 231
        Me.Label34.Text = "Department"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(18, 284)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(74, 13)
        Me.Label33.TabIndex = 230
        Me.Label33.Text = "Weight (Kg)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(18, 250)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(59, 13)
        Me.Label32.TabIndex = 229
        Me.Label32.Text = "Category"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(320, 215)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 228
        Me.Label31.Text = "Time"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(320, 182)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 227
        Me.Label30.Text = "Time"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(18, 216)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 13)
        Me.Label28.TabIndex = 226
        Me.Label28.Text = "Reporting Date"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(18, 182)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 13)
        Me.Label27.TabIndex = 225
        Me.Label27.Text = "Sample Date"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(18, 148)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 13)
        Me.Label26.TabIndex = 224
        Me.Label26.Text = "Email ID of Patient"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(336, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 223
        Me.Label25.Text = "State"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(18, 114)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 13)
        Me.Label24.TabIndex = 222
        Me.Label24.Text = "City / Village"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(18, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(111, 13)
        Me.Label23.TabIndex = 221
        Me.Label23.Text = "Address of Patient"
        '
        'txtNarration
        '
        Me.txtNarration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNarration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNarration.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNarration.Location = New System.Drawing.Point(155, 311)
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Size = New System.Drawing.Size(386, 26)
        Me.txtNarration.TabIndex = 220
        '
        'cboDepartment
        '
        Me.cboDepartment.AllowDrop = True
        Me.cboDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboDepartment.BackColor = System.Drawing.Color.White
        Me.cboDepartment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDepartment.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(394, 276)
        Me.cboDepartment.MaxDropDownItems = 5
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(147, 26)
        Me.cboDepartment.TabIndex = 219
        '
        'txtWeight
        '
        Me.txtWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWeight.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeight.Location = New System.Drawing.Point(155, 277)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(149, 26)
        Me.txtWeight.TabIndex = 218
        '
        'cboCategory
        '
        Me.cboCategory.AllowDrop = True
        Me.cboCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCategory.BackColor = System.Drawing.Color.White
        Me.cboCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboCategory.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(155, 243)
        Me.cboCategory.MaxDropDownItems = 5
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(149, 26)
        Me.cboCategory.TabIndex = 217
        '
        'dtpReportingTime
        '
        Me.dtpReportingTime.CustomFormat = "dd-MM-yyyy"
        Me.dtpReportingTime.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpReportingTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpReportingTime.Location = New System.Drawing.Point(394, 208)
        Me.dtpReportingTime.Name = "dtpReportingTime"
        Me.dtpReportingTime.Size = New System.Drawing.Size(147, 26)
        Me.dtpReportingTime.TabIndex = 216
        '
        'dtpReportingDate
        '
        Me.dtpReportingDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpReportingDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpReportingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReportingDate.Location = New System.Drawing.Point(155, 209)
        Me.dtpReportingDate.Name = "dtpReportingDate"
        Me.dtpReportingDate.Size = New System.Drawing.Size(147, 26)
        Me.dtpReportingDate.TabIndex = 215
        '
        'dtpSampleTime
        '
        Me.dtpSampleTime.CustomFormat = "dd-MM-yyyy"
        Me.dtpSampleTime.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSampleTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpSampleTime.Location = New System.Drawing.Point(394, 175)
        Me.dtpSampleTime.Name = "dtpSampleTime"
        Me.dtpSampleTime.Size = New System.Drawing.Size(147, 26)
        Me.dtpSampleTime.TabIndex = 214
        '
        'dtpSampleDate
        '
        Me.dtpSampleDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpSampleDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSampleDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSampleDate.Location = New System.Drawing.Point(155, 175)
        Me.dtpSampleDate.Name = "dtpSampleDate"
        Me.dtpSampleDate.Size = New System.Drawing.Size(147, 26)
        Me.dtpSampleDate.TabIndex = 213
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(155, 141)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(386, 26)
        Me.txtEmail.TabIndex = 212
        '
        'txtState
        '
        Me.txtState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtState.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(392, 107)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(149, 26)
        Me.txtState.TabIndex = 211
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(155, 107)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(149, 26)
        Me.txtCity.TabIndex = 210
        '
        'txtAddress
        '
        Me.txtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(155, 73)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(386, 26)
        Me.txtAddress.TabIndex = 209
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(18, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 13)
        Me.Label22.TabIndex = 208
        Me.Label22.Text = "Account"
        '
        'cboAccountName
        '
        Me.cboAccountName.AllowDrop = True
        Me.cboAccountName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboAccountName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAccountName.BackColor = System.Drawing.Color.White
        Me.cboAccountName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccountName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAccountName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.FormattingEnabled = True
        Me.cboAccountName.Location = New System.Drawing.Point(155, 39)
        Me.cboAccountName.MaxDropDownItems = 5
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(386, 26)
        Me.cboAccountName.TabIndex = 207
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(562, 23)
        Me.Label21.TabIndex = 205
        Me.Label21.Text = "MORE INFORMATION"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraWidal
        '
        Me.fraWidal.BackColor = System.Drawing.Color.Yellow
        Me.fraWidal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraWidal.Controls.Add(Me.Label17)
        Me.fraWidal.Controls.Add(Me.txtWidalRemarks)
        Me.fraWidal.Controls.Add(Me.GridWidal)
        Me.fraWidal.Controls.Add(Me.cmdClose5)
        Me.fraWidal.Controls.Add(Me.cmdOK5)
        Me.fraWidal.Controls.Add(Me.Label14)
        Me.fraWidal.Location = New System.Drawing.Point(279, 183)
        Me.fraWidal.Name = "fraWidal"
        Me.fraWidal.Size = New System.Drawing.Size(660, 213)
        Me.fraWidal.TabIndex = 196
        Me.fraWidal.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 13)
        Me.Label17.TabIndex = 239
        Me.Label17.Text = "Widal Remarks"
        '
        'txtWidalRemarks
        '
        Me.txtWidalRemarks.BackColor = System.Drawing.Color.White
        Me.txtWidalRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWidalRemarks.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWidalRemarks.Location = New System.Drawing.Point(106, 177)
        Me.txtWidalRemarks.Name = "txtWidalRemarks"
        Me.txtWidalRemarks.Size = New System.Drawing.Size(388, 26)
        Me.txtWidalRemarks.TabIndex = 238
        '
        'GridWidal
        '
        Me.GridWidal.AllowUserToAddRows = False
        Me.GridWidal.AllowUserToDeleteRows = False
        Me.GridWidal.AllowUserToResizeColumns = False
        Me.GridWidal.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridWidal.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridWidal.BackgroundColor = System.Drawing.Color.White
        Me.GridWidal.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridWidal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridWidal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridWidal.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridWidal.Location = New System.Drawing.Point(11, 29)
        Me.GridWidal.MultiSelect = False
        Me.GridWidal.Name = "GridWidal"
        Me.GridWidal.RowHeadersWidth = 25
        Me.GridWidal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridWidal.Size = New System.Drawing.Size(636, 138)
        Me.GridWidal.TabIndex = 237
        '
        'cmdClose5
        '
        Me.cmdClose5.BackColor = System.Drawing.Color.White
        Me.cmdClose5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose5.Location = New System.Drawing.Point(575, 173)
        Me.cmdClose5.Name = "cmdClose5"
        Me.cmdClose5.Size = New System.Drawing.Size(72, 30)
        Me.cmdClose5.TabIndex = 236
        Me.cmdClose5.Text = "&Close"
        Me.cmdClose5.UseVisualStyleBackColor = False
        '
        'cmdOK5
        '
        Me.cmdOK5.BackColor = System.Drawing.Color.White
        Me.cmdOK5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK5.Location = New System.Drawing.Point(500, 173)
        Me.cmdOK5.Name = "cmdOK5"
        Me.cmdOK5.Size = New System.Drawing.Size(72, 30)
        Me.cmdOK5.TabIndex = 235
        Me.cmdOK5.Text = "&OK"
        Me.cmdOK5.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Crimson
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(658, 23)
        Me.Label14.TabIndex = 205
        Me.Label14.Text = "<<Press Spacebar to change values and move ahead>>"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraPayment
        '
        Me.fraPayment.BackColor = System.Drawing.Color.MintCream
        Me.fraPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraPayment.Controls.Add(Me.lblClose1)
        Me.fraPayment.Controls.Add(Me.cmdOK)
        Me.fraPayment.Controls.Add(Me.Label36)
        Me.fraPayment.Controls.Add(Me.Label46)
        Me.fraPayment.Controls.Add(Me.Label47)
        Me.fraPayment.Controls.Add(Me.txtCardAmt)
        Me.fraPayment.Controls.Add(Me.txtCashAmt)
        Me.fraPayment.Controls.Add(Me.cboBankName)
        Me.fraPayment.Controls.Add(Me.Label49)
        Me.fraPayment.Location = New System.Drawing.Point(414, 408)
        Me.fraPayment.Name = "fraPayment"
        Me.fraPayment.Size = New System.Drawing.Size(564, 150)
        Me.fraPayment.TabIndex = 188
        Me.fraPayment.Visible = False
        '
        'lblClose1
        '
        Me.lblClose1.AutoSize = True
        Me.lblClose1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblClose1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose1.ForeColor = System.Drawing.Color.White
        Me.lblClose1.Location = New System.Drawing.Point(539, 1)
        Me.lblClose1.Name = "lblClose1"
        Me.lblClose1.Size = New System.Drawing.Size(18, 19)
        Me.lblClose1.TabIndex = 225
        Me.lblClose1.Text = "X"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdOK.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(245, 103)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(71, 32)
        Me.cmdOK.TabIndex = 224
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(14, 74)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(108, 13)
        Me.Label36.TabIndex = 223
        Me.Label36.Text = "Card/UPI/eWallet"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(14, 42)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 13)
        Me.Label46.TabIndex = 222
        Me.Label46.Text = "Cash Amt"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(357, 51)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 13)
        Me.Label47.TabIndex = 221
        Me.Label47.Text = "Bank Name"
        '
        'txtCardAmt
        '
        Me.txtCardAmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCardAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCardAmt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardAmt.Location = New System.Drawing.Point(124, 67)
        Me.txtCardAmt.Name = "txtCardAmt"
        Me.txtCardAmt.Size = New System.Drawing.Size(117, 26)
        Me.txtCardAmt.TabIndex = 211
        Me.txtCardAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCashAmt
        '
        Me.txtCashAmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCashAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCashAmt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCashAmt.Location = New System.Drawing.Point(124, 35)
        Me.txtCashAmt.Name = "txtCashAmt"
        Me.txtCashAmt.Size = New System.Drawing.Size(117, 26)
        Me.txtCashAmt.TabIndex = 210
        Me.txtCashAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboBankName
        '
        Me.cboBankName.AllowDrop = True
        Me.cboBankName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboBankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBankName.BackColor = System.Drawing.Color.White
        Me.cboBankName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBankName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBankName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBankName.FormattingEnabled = True
        Me.cboBankName.Location = New System.Drawing.Point(245, 67)
        Me.cboBankName.MaxDropDownItems = 5
        Me.cboBankName.Name = "cboBankName"
        Me.cboBankName.Size = New System.Drawing.Size(294, 26)
        Me.cboBankName.TabIndex = 207
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label49.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(0, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(562, 23)
        Me.Label49.TabIndex = 205
        Me.Label49.Text = "Payment Options"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraNote
        '
        Me.fraNote.BackColor = System.Drawing.Color.PaleTurquoise
        Me.fraNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraNote.Controls.Add(Me.cmdClear)
        Me.fraNote.Controls.Add(Me.cmdClose2)
        Me.fraNote.Controls.Add(Me.cmdOK1)
        Me.fraNote.Controls.Add(Me.txtNotes)
        Me.fraNote.Controls.Add(Me.lblTestName)
        Me.fraNote.Location = New System.Drawing.Point(198, 103)
        Me.fraNote.Name = "fraNote"
        Me.fraNote.Size = New System.Drawing.Size(798, 391)
        Me.fraNote.TabIndex = 195
        Me.fraNote.Visible = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.Color.White
        Me.cmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(4, 348)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(72, 30)
        Me.cmdClear.TabIndex = 237
        Me.cmdClear.Text = "C&lear"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdClose2
        '
        Me.cmdClose2.BackColor = System.Drawing.Color.White
        Me.cmdClose2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose2.Location = New System.Drawing.Point(712, 348)
        Me.cmdClose2.Name = "cmdClose2"
        Me.cmdClose2.Size = New System.Drawing.Size(72, 30)
        Me.cmdClose2.TabIndex = 236
        Me.cmdClose2.Text = "&Close"
        Me.cmdClose2.UseVisualStyleBackColor = False
        '
        'cmdOK1
        '
        Me.cmdOK1.BackColor = System.Drawing.Color.White
        Me.cmdOK1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK1.Location = New System.Drawing.Point(635, 348)
        Me.cmdOK1.Name = "cmdOK1"
        Me.cmdOK1.Size = New System.Drawing.Size(72, 30)
        Me.cmdOK1.TabIndex = 235
        Me.cmdOK1.Text = "&OK"
        Me.cmdOK1.UseVisualStyleBackColor = False
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.White
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(4, 32)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(780, 310)
        Me.txtNotes.TabIndex = 234
        '
        'lblTestName
        '
        Me.lblTestName.BackColor = System.Drawing.Color.Crimson
        Me.lblTestName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTestName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestName.ForeColor = System.Drawing.Color.White
        Me.lblTestName.Location = New System.Drawing.Point(0, 0)
        Me.lblTestName.Name = "lblTestName"
        Me.lblTestName.Size = New System.Drawing.Size(796, 23)
        Me.lblTestName.TabIndex = 205
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gray
        Me.GroupBox1.Controls.Add(Me.txtDoctorMobile)
        Me.GroupBox1.Controls.Add(Me.txtTestID)
        Me.GroupBox1.Controls.Add(Me.txtCardAccountID)
        Me.GroupBox1.Controls.Add(Me.txtCardAmt1)
        Me.GroupBox1.Controls.Add(Me.txtCashAmt1)
        Me.GroupBox1.Controls.Add(Me.txtDoctorID)
        Me.GroupBox1.Controls.Add(Me.txtAccountID)
        Me.GroupBox1.Controls.Add(Me.txtVoucherID)
        Me.GroupBox1.Controls.Add(Me.txtTransactionType)
        Me.GroupBox1.Controls.Add(Me.txtCost)
        Me.GroupBox1.Controls.Add(Me.txtSubGroupID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 194)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(90, 63)
        Me.GroupBox1.TabIndex = 173
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtDoctorMobile
        '
        Me.txtDoctorMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDoctorMobile.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoctorMobile.Location = New System.Drawing.Point(36, 26)
        Me.txtDoctorMobile.Name = "txtDoctorMobile"
        Me.txtDoctorMobile.Size = New System.Drawing.Size(35, 27)
        Me.txtDoctorMobile.TabIndex = 167
        '
        'txtTestID
        '
        Me.txtTestID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestID.Location = New System.Drawing.Point(28, 18)
        Me.txtTestID.Name = "txtTestID"
        Me.txtTestID.Size = New System.Drawing.Size(35, 27)
        Me.txtTestID.TabIndex = 166
        '
        'txtCardAccountID
        '
        Me.txtCardAccountID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCardAccountID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardAccountID.Location = New System.Drawing.Point(108, 58)
        Me.txtCardAccountID.Name = "txtCardAccountID"
        Me.txtCardAccountID.Size = New System.Drawing.Size(35, 27)
        Me.txtCardAccountID.TabIndex = 165
        '
        'txtCardAmt1
        '
        Me.txtCardAmt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCardAmt1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCardAmt1.Location = New System.Drawing.Point(67, 154)
        Me.txtCardAmt1.Name = "txtCardAmt1"
        Me.txtCardAmt1.Size = New System.Drawing.Size(35, 27)
        Me.txtCardAmt1.TabIndex = 164
        '
        'txtCashAmt1
        '
        Me.txtCashAmt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCashAmt1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCashAmt1.Location = New System.Drawing.Point(67, 121)
        Me.txtCashAmt1.Name = "txtCashAmt1"
        Me.txtCashAmt1.Size = New System.Drawing.Size(35, 27)
        Me.txtCashAmt1.TabIndex = 163
        '
        'txtDoctorID
        '
        Me.txtDoctorID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDoctorID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoctorID.Location = New System.Drawing.Point(67, 88)
        Me.txtDoctorID.Name = "txtDoctorID"
        Me.txtDoctorID.Size = New System.Drawing.Size(35, 27)
        Me.txtDoctorID.TabIndex = 162
        '
        'txtAccountID
        '
        Me.txtAccountID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAccountID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountID.Location = New System.Drawing.Point(67, 58)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Size = New System.Drawing.Size(35, 27)
        Me.txtAccountID.TabIndex = 161
        '
        'txtVoucherID
        '
        Me.txtVoucherID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVoucherID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoucherID.Location = New System.Drawing.Point(5, 166)
        Me.txtVoucherID.Name = "txtVoucherID"
        Me.txtVoucherID.Size = New System.Drawing.Size(35, 27)
        Me.txtVoucherID.TabIndex = 160
        '
        'txtTransactionType
        '
        Me.txtTransactionType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransactionType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransactionType.Location = New System.Drawing.Point(5, 125)
        Me.txtTransactionType.Name = "txtTransactionType"
        Me.txtTransactionType.Size = New System.Drawing.Size(35, 27)
        Me.txtTransactionType.TabIndex = 159
        Me.txtTransactionType.Text = "Test Report"
        '
        'txtCost
        '
        Me.txtCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCost.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCost.Location = New System.Drawing.Point(6, 55)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(35, 27)
        Me.txtCost.TabIndex = 19
        '
        'txtSubGroupID
        '
        Me.txtSubGroupID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubGroupID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGroupID.Location = New System.Drawing.Point(6, 88)
        Me.txtSubGroupID.Name = "txtSubGroupID"
        Me.txtSubGroupID.Size = New System.Drawing.Size(35, 27)
        Me.txtSubGroupID.TabIndex = 18
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle5
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Grid.Location = New System.Drawing.Point(10, 100)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidth = 30
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1127, 409)
        Me.Grid.TabIndex = 0
        '
        'GridSubGroup
        '
        Me.GridSubGroup.AllowUserToAddRows = False
        Me.GridSubGroup.AllowUserToDeleteRows = False
        Me.GridSubGroup.AllowUserToResizeColumns = False
        Me.GridSubGroup.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridSubGroup.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.GridSubGroup.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridSubGroup.BackgroundColor = System.Drawing.Color.White
        Me.GridSubGroup.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSubGroup.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridSubGroup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSubGroup.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridSubGroup.Location = New System.Drawing.Point(10, 100)
        Me.GridSubGroup.MultiSelect = False
        Me.GridSubGroup.Name = "GridSubGroup"
        Me.GridSubGroup.RowHeadersWidth = 25
        Me.GridSubGroup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridSubGroup.Size = New System.Drawing.Size(1127, 409)
        Me.GridSubGroup.TabIndex = 194
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(330, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 167
        Me.Label2.Text = "Age"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(431, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 168
        Me.Label3.Text = "Age Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(730, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 170
        Me.Label6.Text = "Doctor Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(531, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "Gender"
        '
        'txtAge
        '
        Me.txtAge.BackColor = System.Drawing.Color.White
        Me.txtAge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAge.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.Location = New System.Drawing.Point(280, 68)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(128, 26)
        Me.txtAge.TabIndex = 163
        '
        'cboDoctorName
        '
        Me.cboDoctorName.AllowDrop = True
        Me.cboDoctorName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboDoctorName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboDoctorName.BackColor = System.Drawing.Color.White
        Me.cboDoctorName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDoctorName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDoctorName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDoctorName.FormattingEnabled = True
        Me.cboDoctorName.Location = New System.Drawing.Point(609, 68)
        Me.cboDoctorName.MaxDropDownItems = 5
        Me.cboDoctorName.Name = "cboDoctorName"
        Me.cboDoctorName.Size = New System.Drawing.Size(323, 26)
        Me.cboDoctorName.TabIndex = 166
        '
        'cboGender
        '
        Me.cboGender.AllowDrop = True
        Me.cboGender.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboGender.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboGender.BackColor = System.Drawing.Color.White
        Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboGender.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGender.FormattingEnabled = True
        Me.cboGender.Items.AddRange(New Object() {"Male", "Female", "MCH", "FCH"})
        Me.cboGender.Location = New System.Drawing.Point(513, 68)
        Me.cboGender.MaxDropDownItems = 5
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(90, 26)
        Me.cboGender.TabIndex = 164
        '
        'cboAgeType
        '
        Me.cboAgeType.AllowDrop = True
        Me.cboAgeType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboAgeType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAgeType.BackColor = System.Drawing.Color.White
        Me.cboAgeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAgeType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAgeType.FormattingEnabled = True
        Me.cboAgeType.Items.AddRange(New Object() {"Year", "Month", "Days"})
        Me.cboAgeType.Location = New System.Drawing.Point(414, 68)
        Me.cboAgeType.MaxDropDownItems = 5
        Me.cboAgeType.Name = "cboAgeType"
        Me.cboAgeType.Size = New System.Drawing.Size(94, 26)
        Me.cboAgeType.TabIndex = 165
        '
        'cmdResult
        '
        Me.cmdResult.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdResult.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdResult.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdResult.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResult.ForeColor = System.Drawing.Color.White
        Me.cmdResult.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdResult.Location = New System.Drawing.Point(137, 66)
        Me.cmdResult.Name = "cmdResult"
        Me.cmdResult.Size = New System.Drawing.Size(124, 28)
        Me.cmdResult.TabIndex = 193
        Me.cmdResult.Text = "Results"
        Me.cmdResult.UseVisualStyleBackColor = False
        '
        'cmdTest
        '
        Me.cmdTest.BackColor = System.Drawing.Color.White
        Me.cmdTest.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdTest.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTest.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdTest.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdTest.Location = New System.Drawing.Point(10, 66)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(124, 28)
        Me.cmdTest.TabIndex = 192
        Me.cmdTest.Text = "Tests"
        Me.cmdTest.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(195, 536)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(184, 13)
        Me.Label12.TabIndex = 191
        Me.Label12.Text = "*To exit from details Press [F4]"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(195, 513)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(205, 13)
        Me.Label11.TabIndex = 190
        Me.Label11.Text = "*To input Detailed Notes Press [F4]"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label11.Visible = False
        '
        'cmdEdit_0
        '
        Me.cmdEdit_0.BackColor = System.Drawing.Color.White
        Me.cmdEdit_0.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdEdit_0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdEdit_0.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit_0.Image = My.Resources.Resources.pencil_tool
        Me.cmdEdit_0.Location = New System.Drawing.Point(1109, 22)
        Me.cmdEdit_0.Name = "cmdEdit_0"
        Me.cmdEdit_0.Size = New System.Drawing.Size(28, 27)
        Me.cmdEdit_0.TabIndex = 189
        Me.cmdEdit_0.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cmdLast)
        Me.Panel5.Controls.Add(Me.cmdNext)
        Me.Panel5.Controls.Add(Me.cmdPrev)
        Me.Panel5.Controls.Add(Me.cmdFirst)
        Me.Panel5.Location = New System.Drawing.Point(8, 513)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(170, 40)
        Me.Panel5.TabIndex = 175
        '
        'cmdLast
        '
        Me.cmdLast.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdLast.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdLast.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLast.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.ForeColor = System.Drawing.Color.White
        Me.cmdLast.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdLast.Location = New System.Drawing.Point(126, 4)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(41, 32)
        Me.cmdLast.TabIndex = 33
        Me.cmdLast.Text = ">>|"
        Me.cmdLast.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdNext.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNext.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.Color.White
        Me.cmdNext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdNext.Location = New System.Drawing.Point(85, 4)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(41, 32)
        Me.cmdNext.TabIndex = 32
        Me.cmdNext.Text = ">>"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdPrev
        '
        Me.cmdPrev.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdPrev.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrev.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.ForeColor = System.Drawing.Color.White
        Me.cmdPrev.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPrev.Location = New System.Drawing.Point(44, 4)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(41, 32)
        Me.cmdPrev.TabIndex = 31
        Me.cmdPrev.Text = "<<"
        Me.cmdPrev.UseVisualStyleBackColor = False
        '
        'cmdFirst
        '
        Me.cmdFirst.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdFirst.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdFirst.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdFirst.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.ForeColor = System.Drawing.Color.White
        Me.cmdFirst.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFirst.Location = New System.Drawing.Point(3, 4)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(41, 32)
        Me.cmdFirst.TabIndex = 30
        Me.cmdFirst.Text = "|<<"
        Me.cmdFirst.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(542, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "Title"
        '
        'cboTitle
        '
        Me.cboTitle.AllowDrop = True
        Me.cboTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTitle.BackColor = System.Drawing.Color.White
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTitle.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTitle.FormattingEnabled = True
        Me.cboTitle.Items.AddRange(New Object() {"Mr.", "Ms.", "Mrs.", "Baby", "Master"})
        Me.cboTitle.Location = New System.Drawing.Point(513, 23)
        Me.cboTitle.MaxDropDownItems = 5
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(90, 26)
        Me.cboTitle.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(988, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Mobile No."
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(938, 23)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(165, 26)
        Me.txtMobileNo.TabIndex = 92
        '
        'txtPatientName
        '
        Me.txtPatientName.BackColor = System.Drawing.Color.White
        Me.txtPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPatientName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatientName.Location = New System.Drawing.Point(609, 23)
        Me.txtPatientName.Name = "txtPatientName"
        Me.txtPatientName.Size = New System.Drawing.Size(323, 26)
        Me.txtPatientName.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(721, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "Patient Name"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(438, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "Lab No."
        '
        'txtVchNo
        '
        Me.txtVchNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVchNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVchNo.Location = New System.Drawing.Point(414, 23)
        Me.txtVchNo.Name = "txtVchNo"
        Me.txtVchNo.Size = New System.Drawing.Size(94, 26)
        Me.txtVchNo.TabIndex = 1
        Me.txtVchNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(327, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 67
        Me.Label29.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(280, 23)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(128, 26)
        Me.dtpDate.TabIndex = 0
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.GhostWhite
        Me.lblHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHeader.Font = New System.Drawing.Font("Franklin Gothic Heavy", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblHeader.Location = New System.Drawing.Point(12, 16)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(161, 30)
        Me.lblHeader.TabIndex = 6
        Me.lblHeader.Text = "TEST REPORT"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1148, 559)
        Me.ShapeContainer1.TabIndex = 7
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 11
        Me.LineShape3.X2 = 130
        Me.LineShape3.Y1 = 55
        Me.LineShape3.Y2 = 55
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 10
        Me.LineShape1.X2 = 160
        Me.LineShape1.Y1 = 13
        Me.LineShape1.Y2 = 13
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 12
        Me.LineShape2.X2 = 160
        Me.LineShape2.Y1 = 48
        Me.LineShape2.Y2 = 48
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtNetBal)
        Me.Panel4.Controls.Add(Me.cmdPayment)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.txtAdvance)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.cmdSave)
        Me.Panel4.Controls.Add(Me.cmdDelete)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.cmdClose)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.cmdPrint)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.txtBasicAmt)
        Me.Panel4.Controls.Add(Me.txtBalanceAmt)
        Me.Panel4.Controls.Add(Me.txtReceiptAmt)
        Me.Panel4.Controls.Add(Me.txtDiscountAmt)
        Me.Panel4.Controls.Add(Me.txtExtra)
        Me.Panel4.Location = New System.Drawing.Point(0, 575)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1150, 51)
        Me.Panel4.TabIndex = 185
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(303, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 190
        Me.Label9.Text = "Advance"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNetBal
        '
        Me.txtNetBal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNetBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNetBal.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetBal.ForeColor = System.Drawing.Color.Brown
        Me.txtNetBal.Location = New System.Drawing.Point(383, 19)
        Me.txtNetBal.Name = "txtNetBal"
        Me.txtNetBal.ReadOnly = True
        Me.txtNetBal.Size = New System.Drawing.Size(121, 27)
        Me.txtNetBal.TabIndex = 189
        Me.txtNetBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPayment
        '
        Me.cmdPayment.BackColor = System.Drawing.Color.White
        Me.cmdPayment.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPayment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPayment.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPayment.Image = My.Resources.Resources.plus
        Me.cmdPayment.Location = New System.Drawing.Point(629, 19)
        Me.cmdPayment.Name = "cmdPayment"
        Me.cmdPayment.Size = New System.Drawing.Size(28, 26)
        Me.cmdPayment.TabIndex = 188
        Me.cmdPayment.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(526, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 187
        Me.Label20.Text = "Receipt Amt"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAdvance
        '
        Me.txtAdvance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAdvance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAdvance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdvance.ForeColor = System.Drawing.Color.Brown
        Me.txtAdvance.Location = New System.Drawing.Point(280, 19)
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.ReadOnly = True
        Me.txtAdvance.Size = New System.Drawing.Size(103, 27)
        Me.txtAdvance.TabIndex = 186
        Me.txtAdvance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(208, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 13)
        Me.Label18.TabIndex = 185
        Me.Label18.Text = "Dis. Amt"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.White
        Me.cmdSave.Location = New System.Drawing.Point(835, 13)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(72, 32)
        Me.cmdSave.TabIndex = 92
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.White
        Me.cmdDelete.Location = New System.Drawing.Point(989, 13)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(72, 32)
        Me.cmdDelete.TabIndex = 95
        Me.cmdDelete.Text = "De&lete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(22, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 179
        Me.Label7.Text = "Basic Amt"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(1066, 13)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(72, 32)
        Me.cmdClose.TabIndex = 93
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(114, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 180
        Me.Label13.Text = "Extra Cost"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(912, 13)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(72, 32)
        Me.cmdPrint.TabIndex = 94
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(407, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 182
        Me.Label15.Text = "Net Balance"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(686, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 183
        Me.Label16.Text = "Balance Amt"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBasicAmt
        '
        Me.txtBasicAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBasicAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBasicAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBasicAmt.ForeColor = System.Drawing.Color.Brown
        Me.txtBasicAmt.Location = New System.Drawing.Point(3, 19)
        Me.txtBasicAmt.Name = "txtBasicAmt"
        Me.txtBasicAmt.ReadOnly = True
        Me.txtBasicAmt.Size = New System.Drawing.Size(100, 27)
        Me.txtBasicAmt.TabIndex = 173
        Me.txtBasicAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBalanceAmt
        '
        Me.txtBalanceAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBalanceAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBalanceAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalanceAmt.ForeColor = System.Drawing.Color.Brown
        Me.txtBalanceAmt.Location = New System.Drawing.Point(661, 19)
        Me.txtBalanceAmt.Name = "txtBalanceAmt"
        Me.txtBalanceAmt.ReadOnly = True
        Me.txtBalanceAmt.Size = New System.Drawing.Size(129, 27)
        Me.txtBalanceAmt.TabIndex = 178
        Me.txtBalanceAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtReceiptAmt
        '
        Me.txtReceiptAmt.BackColor = System.Drawing.Color.White
        Me.txtReceiptAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReceiptAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceiptAmt.ForeColor = System.Drawing.Color.Brown
        Me.txtReceiptAmt.Location = New System.Drawing.Point(504, 19)
        Me.txtReceiptAmt.Name = "txtReceiptAmt"
        Me.txtReceiptAmt.Size = New System.Drawing.Size(121, 27)
        Me.txtReceiptAmt.TabIndex = 177
        Me.txtReceiptAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiscountAmt
        '
        Me.txtDiscountAmt.BackColor = System.Drawing.Color.White
        Me.txtDiscountAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscountAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountAmt.ForeColor = System.Drawing.Color.Brown
        Me.txtDiscountAmt.Location = New System.Drawing.Point(190, 19)
        Me.txtDiscountAmt.Name = "txtDiscountAmt"
        Me.txtDiscountAmt.Size = New System.Drawing.Size(90, 27)
        Me.txtDiscountAmt.TabIndex = 176
        Me.txtDiscountAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExtra
        '
        Me.txtExtra.BackColor = System.Drawing.Color.White
        Me.txtExtra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExtra.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra.ForeColor = System.Drawing.Color.Brown
        Me.txtExtra.Location = New System.Drawing.Point(103, 19)
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(87, 27)
        Me.txtExtra.TabIndex = 174
        Me.txtExtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPrint
        '
        Me.chkPrint.AutoSize = True
        Me.chkPrint.BackColor = System.Drawing.Color.Yellow
        Me.chkPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrint.ForeColor = System.Drawing.Color.Black
        Me.chkPrint.Location = New System.Drawing.Point(10, 248)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(100, 17)
        Me.chkPrint.TabIndex = 259
        Me.chkPrint.Text = "&Print Directly"
        Me.chkPrint.UseVisualStyleBackColor = False
        '
        'frmTestReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1150, 645)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmTestReport"
        Me.Text = "TEST REPORT"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraPrint.ResumeLayout(False)
        Me.fraPrint.PerformLayout()
        CType(Me.imgQRCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraNarration.ResumeLayout(False)
        Me.fraNarration.PerformLayout()
        Me.fraWidal.ResumeLayout(False)
        Me.fraWidal.PerformLayout()
        CType(Me.GridWidal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPayment.ResumeLayout(False)
        Me.fraPayment.PerformLayout()
        Me.fraNote.ResumeLayout(False)
        Me.fraNote.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSubGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
