Partial Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.fraLv = New System.Windows.Forms.Panel()
        Me.LvPatient = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.fraPackage = New System.Windows.Forms.Panel()
        Me.cmdOK2 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboPackageName = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdDoctorAdd = New System.Windows.Forms.Button()
        Me.fraNarration = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRefNo = New System.Windows.Forms.TextBox()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.lblDepartment = New System.Windows.Forms.Label()
        Me.lblWeightName = New System.Windows.Forms.Label()
        Me.lblCategoryName = New System.Windows.Forms.Label()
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
        Me.fraPayment = New System.Windows.Forms.Panel()
        Me.cmdBankAdd = New System.Windows.Forms.Button()
        Me.lblClose1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtCardAmt = New System.Windows.Forms.TextBox()
        Me.txtCashAmt = New System.Windows.Forms.TextBox()
        Me.cboBankName = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblTestCount = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GridTest = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDoctorID = New System.Windows.Forms.TextBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtVoucherID = New System.Windows.Forms.TextBox()
        Me.txtTransactionType = New System.Windows.Forms.TextBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtSubGroupID = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdPayment = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtNetAmount = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCount = New System.Windows.Forms.TextBox()
        Me.txtBasicAmt = New System.Windows.Forms.TextBox()
        Me.txtBalanceAmt = New System.Windows.Forms.TextBox()
        Me.txtReceiptAmt = New System.Windows.Forms.TextBox()
        Me.txtDiscountPercentage = New System.Windows.Forms.TextBox()
        Me.txtDiscountAmt = New System.Windows.Forms.TextBox()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.lblSelectPackage = New System.Windows.Forms.Label()
        Me.fra2 = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.fra1 = New System.Windows.Forms.Panel()
        Me.fraSubGroup = New System.Windows.Forms.Panel()
        Me.LvSubGroup = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.txtSubGroupName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboDoctorName = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTitle = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboAgeType = New System.Windows.Forms.ComboBox()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.txtAge = New System.Windows.Forms.TextBox()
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
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2.SuspendLayout()
        Me.fraLv.SuspendLayout()
        Me.fraPackage.SuspendLayout()
        Me.fraNarration.SuspendLayout()
        Me.fraPayment.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.GridTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.fra2.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.fra1.SuspendLayout()
        Me.fraSubGroup.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel2.Controls.Add(Me.fraLv)
        Me.Panel2.Controls.Add(Me.fraPackage)
        Me.Panel2.Controls.Add(Me.cmdDoctorAdd)
        Me.Panel2.Controls.Add(Me.fraNarration)
        Me.Panel2.Controls.Add(Me.fraPayment)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.lblSelectPackage)
        Me.Panel2.Controls.Add(Me.fra2)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.cmdPrint)
        Me.Panel2.Controls.Add(Me.fra1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cboDoctorName)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cboTitle)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cboAgeType)
        Me.Panel2.Controls.Add(Me.cboGender)
        Me.Panel2.Controls.Add(Me.txtAge)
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
        Me.Panel2.Size = New System.Drawing.Size(1148, 610)
        Me.Panel2.TabIndex = 214
        Me.Panel2.TabStop = True
        '
        'fraLv
        '
        Me.fraLv.Controls.Add(Me.LvPatient)
        Me.fraLv.Location = New System.Drawing.Point(569, 53)
        Me.fraLv.Name = "fraLv"
        Me.fraLv.Size = New System.Drawing.Size(568, 309)
        Me.fraLv.TabIndex = 229
        Me.fraLv.Visible = False
        '
        'LvPatient
        '
        Me.LvPatient.BackColor = System.Drawing.Color.LemonChiffon
        Me.LvPatient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9})
        Me.LvPatient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvPatient.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvPatient.ForeColor = System.Drawing.Color.Black
        Me.LvPatient.FullRowSelect = True
        Me.LvPatient.GridLines = True
        Me.LvPatient.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvPatient.Location = New System.Drawing.Point(0, 0)
        Me.LvPatient.Name = "LvPatient"
        Me.LvPatient.Size = New System.Drawing.Size(568, 309)
        Me.LvPatient.TabIndex = 40
        Me.LvPatient.UseCompatibleStateImageBehavior = False
        Me.LvPatient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Name"
        Me.ColumnHeader3.Width = 370
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Mobile"
        Me.ColumnHeader4.Width = 170
        '
        'fraPackage
        '
        Me.fraPackage.BackColor = System.Drawing.Color.Honeydew
        Me.fraPackage.Controls.Add(Me.cmdOK2)
        Me.fraPackage.Controls.Add(Me.Label32)
        Me.fraPackage.Controls.Add(Me.cboPackageName)
        Me.fraPackage.Controls.Add(Me.Label12)
        Me.fraPackage.Location = New System.Drawing.Point(364, 109)
        Me.fraPackage.Name = "fraPackage"
        Me.fraPackage.Size = New System.Drawing.Size(370, 79)
        Me.fraPackage.TabIndex = 228
        Me.fraPackage.Visible = False
        '
        'cmdOK2
        '
        Me.cmdOK2.BackColor = System.Drawing.Color.Crimson
        Me.cmdOK2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdOK2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK2.ForeColor = System.Drawing.Color.Transparent
        Me.cmdOK2.Location = New System.Drawing.Point(313, 44)
        Me.cmdOK2.Name = "cmdOK2"
        Me.cmdOK2.Size = New System.Drawing.Size(43, 26)
        Me.cmdOK2.TabIndex = 228
        Me.cmdOK2.Text = "OK"
        Me.cmdOK2.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(18, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 13)
        Me.Label32.TabIndex = 209
        Me.Label32.Text = "Pacakge Name"
        '
        'cboPackageName
        '
        Me.cboPackageName.AllowDrop = True
        Me.cboPackageName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboPackageName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboPackageName.BackColor = System.Drawing.Color.White
        Me.cboPackageName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackageName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPackageName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPackageName.FormattingEnabled = True
        Me.cboPackageName.Location = New System.Drawing.Point(4, 44)
        Me.cboPackageName.MaxDropDownItems = 5
        Me.cboPackageName.Name = "cboPackageName"
        Me.cboPackageName.Size = New System.Drawing.Size(303, 26)
        Me.cboPackageName.TabIndex = 208
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(370, 23)
        Me.Label12.TabIndex = 207
        Me.Label12.Text = "Select Package"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdDoctorAdd
        '
        Me.cmdDoctorAdd.BackColor = System.Drawing.Color.White
        Me.cmdDoctorAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDoctorAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDoctorAdd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoctorAdd.Image = My.Resources.Resources.plus
        Me.cmdDoctorAdd.Location = New System.Drawing.Point(950, 69)
        Me.cmdDoctorAdd.Name = "cmdDoctorAdd"
        Me.cmdDoctorAdd.Size = New System.Drawing.Size(28, 26)
        Me.cmdDoctorAdd.TabIndex = 227
        Me.cmdDoctorAdd.UseVisualStyleBackColor = False
        '
        'fraNarration
        '
        Me.fraNarration.BackColor = System.Drawing.Color.MintCream
        Me.fraNarration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraNarration.Controls.Add(Me.Label11)
        Me.fraNarration.Controls.Add(Me.Label10)
        Me.fraNarration.Controls.Add(Me.txtRefNo)
        Me.fraNarration.Controls.Add(Me.lblClose)
        Me.fraNarration.Controls.Add(Me.lblRemarks)
        Me.fraNarration.Controls.Add(Me.lblDepartment)
        Me.fraNarration.Controls.Add(Me.lblWeightName)
        Me.fraNarration.Controls.Add(Me.lblCategoryName)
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
        Me.fraNarration.Location = New System.Drawing.Point(378, 145)
        Me.fraNarration.Name = "fraNarration"
        Me.fraNarration.Size = New System.Drawing.Size(564, 391)
        Me.fraNarration.TabIndex = 187
        Me.fraNarration.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Crimson
        Me.Label11.Location = New System.Drawing.Point(19, 369)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(158, 15)
        Me.Label11.TabIndex = 236
        Me.Label11.Text = "*Press Esc - Close Information"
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
        Me.lblClose.BackColor = System.Drawing.Color.SeaGreen
        Me.lblClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Location = New System.Drawing.Point(541, 1)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(18, 19)
        Me.lblClose.TabIndex = 233
        Me.lblClose.Text = "X"
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Location = New System.Drawing.Point(18, 318)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(58, 13)
        Me.lblRemarks.TabIndex = 232
        Me.lblRemarks.Text = "Remarks"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepartment.ForeColor = System.Drawing.Color.Black
        Me.lblDepartment.Location = New System.Drawing.Point(312, 283)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(76, 13)
        Me.lblDepartment.TabIndex = 231
        Me.lblDepartment.Text = "Department"
        '
        'lblWeightName
        '
        Me.lblWeightName.AutoSize = True
        Me.lblWeightName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeightName.ForeColor = System.Drawing.Color.Black
        Me.lblWeightName.Location = New System.Drawing.Point(18, 284)
        Me.lblWeightName.Name = "lblWeightName"
        Me.lblWeightName.Size = New System.Drawing.Size(74, 13)
        Me.lblWeightName.TabIndex = 230
        Me.lblWeightName.Text = "Weight (Kg)"
        '
        'lblCategoryName
        '
        Me.lblCategoryName.AutoSize = True
        Me.lblCategoryName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoryName.ForeColor = System.Drawing.Color.Black
        Me.lblCategoryName.Location = New System.Drawing.Point(18, 250)
        Me.lblCategoryName.Name = "lblCategoryName"
        Me.lblCategoryName.Size = New System.Drawing.Size(59, 13)
        Me.lblCategoryName.TabIndex = 229
        Me.lblCategoryName.Text = "Category"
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
        Me.Label21.BackColor = System.Drawing.Color.SeaGreen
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
        'fraPayment
        '
        Me.fraPayment.BackColor = System.Drawing.Color.MintCream
        Me.fraPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraPayment.Controls.Add(Me.cmdBankAdd)
        Me.fraPayment.Controls.Add(Me.lblClose1)
        Me.fraPayment.Controls.Add(Me.cmdOK)
        Me.fraPayment.Controls.Add(Me.Label36)
        Me.fraPayment.Controls.Add(Me.Label46)
        Me.fraPayment.Controls.Add(Me.Label47)
        Me.fraPayment.Controls.Add(Me.txtCardAmt)
        Me.fraPayment.Controls.Add(Me.txtCashAmt)
        Me.fraPayment.Controls.Add(Me.cboBankName)
        Me.fraPayment.Controls.Add(Me.Label49)
        Me.fraPayment.Location = New System.Drawing.Point(383, 400)
        Me.fraPayment.Name = "fraPayment"
        Me.fraPayment.Size = New System.Drawing.Size(581, 150)
        Me.fraPayment.TabIndex = 188
        Me.fraPayment.Visible = False
        '
        'cmdBankAdd
        '
        Me.cmdBankAdd.BackColor = System.Drawing.Color.White
        Me.cmdBankAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdBankAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBankAdd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBankAdd.Image = My.Resources.Resources.plus
        Me.cmdBankAdd.Location = New System.Drawing.Point(539, 66)
        Me.cmdBankAdd.Name = "cmdBankAdd"
        Me.cmdBankAdd.Size = New System.Drawing.Size(28, 26)
        Me.cmdBankAdd.TabIndex = 226
        Me.cmdBankAdd.UseVisualStyleBackColor = False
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
        Me.txtCardAmt.Location = New System.Drawing.Point(128, 67)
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
        Me.txtCashAmt.Location = New System.Drawing.Point(128, 35)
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
        Me.cboBankName.Location = New System.Drawing.Point(251, 67)
        Me.cboBankName.MaxDropDownItems = 5
        Me.cboBankName.Name = "cboBankName"
        Me.cboBankName.Size = New System.Drawing.Size(284, 26)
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
        Me.Label49.Size = New System.Drawing.Size(579, 23)
        Me.Label49.TabIndex = 205
        Me.Label49.Text = "Payment Options"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel6.Controls.Add(Me.lblTestCount)
        Me.Panel6.Controls.Add(Me.Label38)
        Me.Panel6.Controls.Add(Me.GridTest)
        Me.Panel6.Location = New System.Drawing.Point(364, 344)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(772, 212)
        Me.Panel6.TabIndex = 186
        '
        'lblTestCount
        '
        Me.lblTestCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTestCount.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblTestCount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestCount.ForeColor = System.Drawing.Color.Transparent
        Me.lblTestCount.Location = New System.Drawing.Point(584, 5)
        Me.lblTestCount.Name = "lblTestCount"
        Me.lblTestCount.Size = New System.Drawing.Size(185, 13)
        Me.lblTestCount.TabIndex = 208
        Me.lblTestCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label38.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(772, 23)
        Me.Label38.TabIndex = 207
        Me.Label38.Text = "Final List of Tests to be Perfomed"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GridTest
        '
        Me.GridTest.AllowUserToAddRows = False
        Me.GridTest.AllowUserToDeleteRows = False
        Me.GridTest.AllowUserToResizeColumns = False
        Me.GridTest.AllowUserToResizeRows = False
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridTest.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.GridTest.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTest.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridTest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTest.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridTest.Location = New System.Drawing.Point(2, 26)
        Me.GridTest.Name = "GridTest"
        Me.GridTest.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTest.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridTest.RowHeadersWidth = 30
        Me.GridTest.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTest.Size = New System.Drawing.Size(767, 182)
        Me.GridTest.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gray
        Me.GroupBox1.Controls.Add(Me.txtDoctorID)
        Me.GroupBox1.Controls.Add(Me.txtAccountID)
        Me.GroupBox1.Controls.Add(Me.txtVoucherID)
        Me.GroupBox1.Controls.Add(Me.txtTransactionType)
        Me.GroupBox1.Controls.Add(Me.txtCost)
        Me.GroupBox1.Controls.Add(Me.txtSubGroupID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 194)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(81, 85)
        Me.GroupBox1.TabIndex = 173
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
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
        Me.txtTransactionType.Text = "Patient Entry"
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
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.cmdPayment)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.txtNetAmount)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.txtCount)
        Me.Panel4.Controls.Add(Me.txtBasicAmt)
        Me.Panel4.Controls.Add(Me.txtBalanceAmt)
        Me.Panel4.Controls.Add(Me.txtReceiptAmt)
        Me.Panel4.Controls.Add(Me.txtDiscountPercentage)
        Me.Panel4.Controls.Add(Me.txtDiscountAmt)
        Me.Panel4.Controls.Add(Me.txtExtra)
        Me.Panel4.Location = New System.Drawing.Point(5, 556)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(809, 51)
        Me.Panel4.TabIndex = 185
        '
        'cmdPayment
        '
        Me.cmdPayment.BackColor = System.Drawing.Color.White
        Me.cmdPayment.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPayment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPayment.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPayment.Image = My.Resources.Resources.plus
        Me.cmdPayment.Location = New System.Drawing.Point(643, 19)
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
        Me.Label20.Location = New System.Drawing.Point(541, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 187
        Me.Label20.Text = "Receipt Amt"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNetAmount
        '
        Me.txtNetAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNetAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNetAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetAmount.ForeColor = System.Drawing.Color.Brown
        Me.txtNetAmount.Location = New System.Drawing.Point(397, 19)
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.ReadOnly = True
        Me.txtNetAmount.Size = New System.Drawing.Size(121, 27)
        Me.txtNetAmount.TabIndex = 186
        Me.txtNetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(327, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 13)
        Me.Label18.TabIndex = 185
        Me.Label18.Text = "Dis. Amt"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(19, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 13)
        Me.Label17.TabIndex = 184
        Me.Label17.Text = "#"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(71, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 179
        Me.Label7.Text = "Basic Amt"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(164, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 180
        Me.Label13.Text = "Extra Cost"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(248, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 181
        Me.Label14.Text = "Dis (%)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(419, 3)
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
        Me.Label16.Location = New System.Drawing.Point(701, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 183
        Me.Label16.Text = "Balance Amt"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCount
        '
        Me.txtCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCount.ForeColor = System.Drawing.Color.Brown
        Me.txtCount.Location = New System.Drawing.Point(3, 19)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.ReadOnly = True
        Me.txtCount.Size = New System.Drawing.Size(49, 27)
        Me.txtCount.TabIndex = 179
        Me.txtCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBasicAmt
        '
        Me.txtBasicAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBasicAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBasicAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBasicAmt.ForeColor = System.Drawing.Color.Brown
        Me.txtBasicAmt.Location = New System.Drawing.Point(52, 19)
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
        Me.txtBalanceAmt.Location = New System.Drawing.Point(676, 19)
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
        Me.txtReceiptAmt.Location = New System.Drawing.Point(518, 19)
        Me.txtReceiptAmt.Name = "txtReceiptAmt"
        Me.txtReceiptAmt.Size = New System.Drawing.Size(121, 27)
        Me.txtReceiptAmt.TabIndex = 177
        Me.txtReceiptAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiscountPercentage
        '
        Me.txtDiscountPercentage.BackColor = System.Drawing.Color.White
        Me.txtDiscountPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscountPercentage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountPercentage.ForeColor = System.Drawing.Color.Brown
        Me.txtDiscountPercentage.Location = New System.Drawing.Point(239, 19)
        Me.txtDiscountPercentage.Name = "txtDiscountPercentage"
        Me.txtDiscountPercentage.Size = New System.Drawing.Size(68, 27)
        Me.txtDiscountPercentage.TabIndex = 175
        Me.txtDiscountPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiscountAmt
        '
        Me.txtDiscountAmt.BackColor = System.Drawing.Color.White
        Me.txtDiscountAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscountAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountAmt.ForeColor = System.Drawing.Color.Brown
        Me.txtDiscountAmt.Location = New System.Drawing.Point(307, 19)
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
        Me.txtExtra.Location = New System.Drawing.Point(152, 19)
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(87, 27)
        Me.txtExtra.TabIndex = 174
        Me.txtExtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSelectPackage
        '
        Me.lblSelectPackage.AutoSize = True
        Me.lblSelectPackage.BackColor = System.Drawing.Color.LightCyan
        Me.lblSelectPackage.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectPackage.ForeColor = System.Drawing.Color.Black
        Me.lblSelectPackage.Location = New System.Drawing.Point(261, 119)
        Me.lblSelectPackage.Name = "lblSelectPackage"
        Me.lblSelectPackage.Size = New System.Drawing.Size(93, 13)
        Me.lblSelectPackage.TabIndex = 184
        Me.lblSelectPackage.Text = "Select Package"
        '
        'fra2
        '
        Me.fra2.BackColor = System.Drawing.Color.GhostWhite
        Me.fra2.Controls.Add(Me.chkSelectAll)
        Me.fra2.Controls.Add(Me.Label37)
        Me.fra2.Controls.Add(Me.Grid1)
        Me.fra2.Location = New System.Drawing.Point(364, 109)
        Me.fra2.Name = "fra2"
        Me.fra2.Size = New System.Drawing.Size(773, 237)
        Me.fra2.TabIndex = 176
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.ForeColor = System.Drawing.Color.White
        Me.chkSelectAll.Location = New System.Drawing.Point(8, 3)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(78, 17)
        Me.chkSelectAll.TabIndex = 207
        Me.chkSelectAll.Text = "Select &All"
        Me.chkSelectAll.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(773, 23)
        Me.Label37.TabIndex = 206
        Me.Label37.Text = "Choose Test"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Grid1.Location = New System.Drawing.Point(1, 28)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RowHeadersWidth = 30
        Me.Grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid1.Size = New System.Drawing.Size(769, 201)
        Me.Grid1.TabIndex = 0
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
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.White
        Me.cmdSave.Location = New System.Drawing.Point(848, 572)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(71, 32)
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
        Me.cmdDelete.Location = New System.Drawing.Point(1002, 572)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(71, 32)
        Me.cmdDelete.TabIndex = 95
        Me.cmdDelete.Text = "De&lete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(1079, 572)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(60, 32)
        Me.cmdClose.TabIndex = 93
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(925, 572)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(71, 32)
        Me.cmdPrint.TabIndex = 94
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'fra1
        '
        Me.fra1.BackColor = System.Drawing.Color.LightCyan
        Me.fra1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fra1.Controls.Add(Me.fraSubGroup)
        Me.fra1.Controls.Add(Me.Grid)
        Me.fra1.Controls.Add(Me.txtSubGroupName)
        Me.fra1.Controls.Add(Me.Label9)
        Me.fra1.Location = New System.Drawing.Point(1, 109)
        Me.fra1.Name = "fra1"
        Me.fra1.Size = New System.Drawing.Size(357, 398)
        Me.fra1.TabIndex = 174
        '
        'fraSubGroup
        '
        Me.fraSubGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraSubGroup.Controls.Add(Me.LvSubGroup)
        Me.fraSubGroup.Location = New System.Drawing.Point(3, 56)
        Me.fraSubGroup.Name = "fraSubGroup"
        Me.fraSubGroup.Size = New System.Drawing.Size(315, 320)
        Me.fraSubGroup.TabIndex = 172
        Me.fraSubGroup.Visible = False
        '
        'LvSubGroup
        '
        Me.LvSubGroup.BackColor = System.Drawing.Color.Azure
        Me.LvSubGroup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader1})
        Me.LvSubGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvSubGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvSubGroup.ForeColor = System.Drawing.Color.Black
        Me.LvSubGroup.FullRowSelect = True
        Me.LvSubGroup.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvSubGroup.Location = New System.Drawing.Point(0, 0)
        Me.LvSubGroup.Name = "LvSubGroup"
        Me.LvSubGroup.Size = New System.Drawing.Size(315, 320)
        Me.LvSubGroup.TabIndex = 40
        Me.LvSubGroup.UseCompatibleStateImageBehavior = False
        Me.LvSubGroup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "SubGroupID"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Sub Group Name"
        Me.ColumnHeader8.Width = 200
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Cost"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 90
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle8
        Me.Grid.Location = New System.Drawing.Point(3, 60)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidth = 25
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid.Size = New System.Drawing.Size(349, 334)
        Me.Grid.TabIndex = 149
        '
        'txtSubGroupName
        '
        Me.txtSubGroupName.BackColor = System.Drawing.Color.White
        Me.txtSubGroupName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubGroupName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGroupName.Location = New System.Drawing.Point(3, 27)
        Me.txtSubGroupName.Name = "txtSubGroupName"
        Me.txtSubGroupName.Size = New System.Drawing.Size(349, 27)
        Me.txtSubGroupName.TabIndex = 150
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(14, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 13)
        Me.Label9.TabIndex = 151
        Me.Label9.Text = "Search Test Name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(714, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "Doctor Name"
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
        Me.cboDoctorName.Location = New System.Drawing.Point(569, 69)
        Me.cboDoctorName.MaxDropDownItems = 5
        Me.cboDoctorName.Name = "cboDoctorName"
        Me.cboDoctorName.Size = New System.Drawing.Size(373, 26)
        Me.cboDoctorName.TabIndex = 102
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(493, 7)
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
        Me.cboTitle.Location = New System.Drawing.Point(458, 23)
        Me.cboTitle.MaxDropDownItems = 5
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(103, 26)
        Me.cboTitle.TabIndex = 100
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(485, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Gender"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(369, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "Age Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(266, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Age"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1011, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Mobile No."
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
        Me.cboAgeType.Location = New System.Drawing.Point(356, 69)
        Me.cboAgeType.MaxDropDownItems = 5
        Me.cboAgeType.Name = "cboAgeType"
        Me.cboAgeType.Size = New System.Drawing.Size(94, 26)
        Me.cboAgeType.TabIndex = 95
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
        Me.cboGender.Location = New System.Drawing.Point(458, 69)
        Me.cboGender.MaxDropDownItems = 5
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(103, 26)
        Me.cboGender.TabIndex = 94
        '
        'txtAge
        '
        Me.txtAge.BackColor = System.Drawing.Color.White
        Me.txtAge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAge.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.Location = New System.Drawing.Point(220, 69)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(128, 26)
        Me.txtAge.TabIndex = 93
        Me.txtAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(950, 23)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(187, 26)
        Me.txtMobileNo.TabIndex = 92
        '
        'txtPatientName
        '
        Me.txtPatientName.BackColor = System.Drawing.Color.White
        Me.txtPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPatientName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatientName.Location = New System.Drawing.Point(569, 23)
        Me.txtPatientName.Name = "txtPatientName"
        Me.txtPatientName.Size = New System.Drawing.Size(373, 26)
        Me.txtPatientName.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(714, 7)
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
        Me.Label19.Location = New System.Drawing.Point(380, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "Lab No."
        '
        'txtVchNo
        '
        Me.txtVchNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVchNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVchNo.Location = New System.Drawing.Point(356, 23)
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
        Me.Label29.Location = New System.Drawing.Point(267, 7)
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
        Me.dtpDate.Location = New System.Drawing.Point(220, 23)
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
        Me.lblHeader.Size = New System.Drawing.Size(181, 30)
        Me.lblHeader.TabIndex = 6
        Me.lblHeader.Text = "PATIENT ENTRY"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1148, 610)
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
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Title"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Age"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "AgeType"
        Me.ColumnHeader9.Width = 0
        '
        'frmPatientEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1150, 645)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmPatientEntry"
        Me.Text = "PATIENT ENTRY"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraLv.ResumeLayout(False)
        Me.fraPackage.ResumeLayout(False)
        Me.fraPackage.PerformLayout()
        Me.fraNarration.ResumeLayout(False)
        Me.fraNarration.PerformLayout()
        Me.fraPayment.ResumeLayout(False)
        Me.fraPayment.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.GridTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.fra2.ResumeLayout(False)
        Me.fra2.PerformLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.fra1.ResumeLayout(False)
        Me.fra1.PerformLayout()
        Me.fraSubGroup.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
