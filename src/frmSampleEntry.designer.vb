Partial Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPartyID = New System.Windows.Forms.TextBox()
        Me.txtTestCompanyID = New System.Windows.Forms.TextBox()
        Me.txtDoctorID = New System.Windows.Forms.TextBox()
        Me.fraBillSundry = New System.Windows.Forms.Panel()
        Me.txtBillSundryType = New System.Windows.Forms.ComboBox()
        Me.Lv2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtPercentage = New System.Windows.Forms.TextBox()
        Me.txtOnValue = New System.Windows.Forms.TextBox()
        Me.cboBillSundryName = New System.Windows.Forms.ComboBox()
        Me.txtTransactionID = New System.Windows.Forms.TextBox()
        Me.txtSymbol = New System.Windows.Forms.TextBox()
        Me.txtBillSundryID = New System.Windows.Forms.TextBox()
        Me.txtRoundOff = New System.Windows.Forms.TextBox()
        Me.txtTransactionType = New System.Windows.Forms.TextBox()
        Me.txtVoucherID = New System.Windows.Forms.TextBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtTestID = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.fraLv = New System.Windows.Forms.Panel()
        Me.LvAccount = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.fraTest = New System.Windows.Forms.Panel()
        Me.LvTest = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboPartyName = New System.Windows.Forms.ComboBox()
        Me.txtPatientName = New System.Windows.Forms.TextBox()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.TestCompanyID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTestName = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotalPurchaseAmt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtProfitLoss = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtTotalBasicAmt = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCharges = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCount = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTotalAmount = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.fraRates = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtNetCostPrice = New System.Windows.Forms.TextBox()
        Me.txtCDiscount = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtPSalePrice = New System.Windows.Forms.TextBox()
        Me.txtPDiscount = New System.Windows.Forms.TextBox()
        Me.txtRefNo = New System.Windows.Forms.TextBox()
        Me.txtMRP = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBillNo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBarcodeNo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboDoctorName = New System.Windows.Forms.ComboBox()
        Me.txtAccountName = New System.Windows.Forms.TextBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtVchNo = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblOpBal = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.fraMultiTest = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LvTest2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdContinue = New System.Windows.Forms.Button()
        Me.lblSelectCount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.LvTest1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.fraBillSundry.SuspendLayout()
        Me.fraLv.SuspendLayout()
        Me.fraTest.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.fraRates.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.fraMultiTest.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gray
        Me.GroupBox1.Controls.Add(Me.txtPartyID)
        Me.GroupBox1.Controls.Add(Me.txtTestCompanyID)
        Me.GroupBox1.Controls.Add(Me.txtDoctorID)
        Me.GroupBox1.Controls.Add(Me.txtTransactionID)
        Me.GroupBox1.Controls.Add(Me.txtSymbol)
        Me.GroupBox1.Controls.Add(Me.txtBillSundryID)
        Me.GroupBox1.Controls.Add(Me.txtRoundOff)
        Me.GroupBox1.Controls.Add(Me.txtTransactionType)
        Me.GroupBox1.Controls.Add(Me.txtVoucherID)
        Me.GroupBox1.Controls.Add(Me.txtAccountID)
        Me.GroupBox1.Controls.Add(Me.txtTestID)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(106, 102)
        Me.GroupBox1.TabIndex = 181
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtPartyID
        '
        Me.txtPartyID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartyID.Location = New System.Drawing.Point(128, 19)
        Me.txtPartyID.Name = "txtPartyID"
        Me.txtPartyID.Size = New System.Drawing.Size(58, 27)
        Me.txtPartyID.TabIndex = 205
        '
        'txtTestCompanyID
        '
        Me.txtTestCompanyID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestCompanyID.Location = New System.Drawing.Point(66, 79)
        Me.txtTestCompanyID.Name = "txtTestCompanyID"
        Me.txtTestCompanyID.Size = New System.Drawing.Size(58, 27)
        Me.txtTestCompanyID.TabIndex = 203
        '
        'txtDoctorID
        '
        Me.txtDoctorID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoctorID.Location = New System.Drawing.Point(8, 85)
        Me.txtDoctorID.Name = "txtDoctorID"
        Me.txtDoctorID.Size = New System.Drawing.Size(56, 27)
        Me.txtDoctorID.TabIndex = 202
        '
        'fraBillSundry
        '
        Me.fraBillSundry.BackColor = System.Drawing.Color.GhostWhite
        Me.fraBillSundry.Controls.Add(Me.txtBillSundryType)
        Me.fraBillSundry.Controls.Add(Me.Lv2)
        Me.fraBillSundry.Controls.Add(Me.Label27)
        Me.fraBillSundry.Controls.Add(Me.Label26)
        Me.fraBillSundry.Controls.Add(Me.Label23)
        Me.fraBillSundry.Controls.Add(Me.Label25)
        Me.fraBillSundry.Controls.Add(Me.Label28)
        Me.fraBillSundry.Controls.Add(Me.txtAmount)
        Me.fraBillSundry.Controls.Add(Me.txtPercentage)
        Me.fraBillSundry.Controls.Add(Me.txtOnValue)
        Me.fraBillSundry.Controls.Add(Me.cboBillSundryName)
        Me.fraBillSundry.Location = New System.Drawing.Point(0, 355)
        Me.fraBillSundry.Name = "fraBillSundry"
        Me.fraBillSundry.Size = New System.Drawing.Size(1146, 146)
        Me.fraBillSundry.TabIndex = 210
        '
        'txtBillSundryType
        '
        Me.txtBillSundryType.AllowDrop = True
        Me.txtBillSundryType.BackColor = System.Drawing.Color.White
        Me.txtBillSundryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtBillSundryType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.txtBillSundryType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillSundryType.FormattingEnabled = True
        Me.txtBillSundryType.Items.AddRange(New Object() {"-", "+"})
        Me.txtBillSundryType.Location = New System.Drawing.Point(855, 21)
        Me.txtBillSundryType.MaxDropDownItems = 5
        Me.txtBillSundryType.Name = "txtBillSundryType"
        Me.txtBillSundryType.Size = New System.Drawing.Size(93, 27)
        Me.txtBillSundryType.Sorted = True
        Me.txtBillSundryType.TabIndex = 54
        '
        'Lv2
        '
        Me.Lv2.AllowColumnReorder = True
        Me.Lv2.AllowDrop = True
        Me.Lv2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.Lv2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv2.ForeColor = System.Drawing.Color.Black
        Me.Lv2.FullRowSelect = True
        Me.Lv2.GridLines = True
        Me.Lv2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Lv2.Location = New System.Drawing.Point(8, 61)
        Me.Lv2.Name = "Lv2"
        Me.Lv2.Size = New System.Drawing.Size(1130, 81)
        Me.Lv2.TabIndex = 53
        Me.Lv2.UseCompatibleStateImageBehavior = False
        Me.Lv2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ID"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Tag = ""
        Me.ColumnHeader11.Text = "Charges Name"
        Me.ColumnHeader11.Width = 580
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "On Value"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 156
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Tag = ""
        Me.ColumnHeader13.Text = "Percentage"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 94
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Tag = ""
        Me.ColumnHeader14.Text = "Symbol"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Type"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Amount"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 150
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "AccountID"
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "AccountName"
        Me.ColumnHeader18.Width = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(18, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 13)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "Other Charges"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(639, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 13)
        Me.Label26.TabIndex = 51
        Me.Label26.Text = "On Value"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(787, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 13)
        Me.Label23.TabIndex = 50
        Me.Label23.Text = "@"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(885, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "+/-"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(1013, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(52, 13)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "Amount"
        '
        'txtAmount
        '
        Me.txtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(954, 21)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(184, 27)
        Me.txtAmount.TabIndex = 44
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPercentage
        '
        Me.txtPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPercentage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercentage.Location = New System.Drawing.Point(750, 21)
        Me.txtPercentage.Name = "txtPercentage"
        Me.txtPercentage.Size = New System.Drawing.Size(102, 27)
        Me.txtPercentage.TabIndex = 42
        Me.txtPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOnValue
        '
        Me.txtOnValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOnValue.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOnValue.Location = New System.Drawing.Point(594, 21)
        Me.txtOnValue.Name = "txtOnValue"
        Me.txtOnValue.Size = New System.Drawing.Size(156, 27)
        Me.txtOnValue.TabIndex = 41
        Me.txtOnValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboBillSundryName
        '
        Me.cboBillSundryName.AllowDrop = True
        Me.cboBillSundryName.BackColor = System.Drawing.Color.White
        Me.cboBillSundryName.DropDownHeight = 110
        Me.cboBillSundryName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBillSundryName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBillSundryName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBillSundryName.FormattingEnabled = True
        Me.cboBillSundryName.IntegralHeight = False
        Me.cboBillSundryName.Location = New System.Drawing.Point(8, 21)
        Me.cboBillSundryName.MaxDropDownItems = 5
        Me.cboBillSundryName.Name = "cboBillSundryName"
        Me.cboBillSundryName.Size = New System.Drawing.Size(580, 27)
        Me.cboBillSundryName.Sorted = True
        Me.cboBillSundryName.TabIndex = 39
        '
        'txtTransactionID
        '
        Me.txtTransactionID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransactionID.Location = New System.Drawing.Point(8, 52)
        Me.txtTransactionID.Name = "txtTransactionID"
        Me.txtTransactionID.Size = New System.Drawing.Size(56, 27)
        Me.txtTransactionID.TabIndex = 201
        '
        'txtSymbol
        '
        Me.txtSymbol.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymbol.Location = New System.Drawing.Point(66, 249)
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Size = New System.Drawing.Size(56, 27)
        Me.txtSymbol.TabIndex = 197
        '
        'txtBillSundryID
        '
        Me.txtBillSundryID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillSundryID.Location = New System.Drawing.Point(68, 216)
        Me.txtBillSundryID.Name = "txtBillSundryID"
        Me.txtBillSundryID.Size = New System.Drawing.Size(56, 27)
        Me.txtBillSundryID.TabIndex = 196
        '
        'txtRoundOff
        '
        Me.txtRoundOff.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoundOff.Location = New System.Drawing.Point(66, 183)
        Me.txtRoundOff.Name = "txtRoundOff"
        Me.txtRoundOff.Size = New System.Drawing.Size(56, 27)
        Me.txtRoundOff.TabIndex = 195
        '
        'txtTransactionType
        '
        Me.txtTransactionType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransactionType.Location = New System.Drawing.Point(4, 283)
        Me.txtTransactionType.Name = "txtTransactionType"
        Me.txtTransactionType.Size = New System.Drawing.Size(56, 27)
        Me.txtTransactionType.TabIndex = 191
        Me.txtTransactionType.Text = "Sample Entry"
        '
        'txtVoucherID
        '
        Me.txtVoucherID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoucherID.Location = New System.Drawing.Point(66, 19)
        Me.txtVoucherID.Name = "txtVoucherID"
        Me.txtVoucherID.Size = New System.Drawing.Size(56, 27)
        Me.txtVoucherID.TabIndex = 24
        '
        'txtAccountID
        '
        Me.txtAccountID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountID.Location = New System.Drawing.Point(66, 46)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Size = New System.Drawing.Size(56, 27)
        Me.txtAccountID.TabIndex = 23
        '
        'txtTestID
        '
        Me.txtTestID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestID.Location = New System.Drawing.Point(10, 19)
        Me.txtTestID.Name = "txtTestID"
        Me.txtTestID.Size = New System.Drawing.Size(56, 27)
        Me.txtTestID.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(283, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 209
        Me.Label14.Text = "Patient Name"
        '
        'fraLv
        '
        Me.fraLv.Controls.Add(Me.LvAccount)
        Me.fraLv.Location = New System.Drawing.Point(444, 73)
        Me.fraLv.Name = "fraLv"
        Me.fraLv.Size = New System.Drawing.Size(571, 309)
        Me.fraLv.TabIndex = 169
        Me.fraLv.Visible = False
        '
        'LvAccount
        '
        Me.LvAccount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LvAccount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LvAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvAccount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvAccount.ForeColor = System.Drawing.Color.DarkBlue
        Me.LvAccount.FullRowSelect = True
        Me.LvAccount.GridLines = True
        Me.LvAccount.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvAccount.Location = New System.Drawing.Point(0, 0)
        Me.LvAccount.Name = "LvAccount"
        Me.LvAccount.Size = New System.Drawing.Size(571, 309)
        Me.LvAccount.TabIndex = 40
        Me.LvAccount.UseCompatibleStateImageBehavior = False
        Me.LvAccount.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Account Name"
        Me.ColumnHeader2.Width = 350
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "City"
        Me.ColumnHeader3.Width = 180
        '
        'fraTest
        '
        Me.fraTest.Controls.Add(Me.LvTest)
        Me.fraTest.Location = New System.Drawing.Point(653, 123)
        Me.fraTest.Name = "fraTest"
        Me.fraTest.Size = New System.Drawing.Size(392, 216)
        Me.fraTest.TabIndex = 171
        Me.fraTest.Visible = False
        '
        'LvTest
        '
        Me.LvTest.BackColor = System.Drawing.Color.LightCyan
        Me.LvTest.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LvTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvTest.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvTest.ForeColor = System.Drawing.Color.DarkBlue
        Me.LvTest.FullRowSelect = True
        Me.LvTest.GridLines = True
        Me.LvTest.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvTest.Location = New System.Drawing.Point(0, 0)
        Me.LvTest.Name = "LvTest"
        Me.LvTest.Size = New System.Drawing.Size(392, 216)
        Me.LvTest.TabIndex = 40
        Me.LvTest.UseCompatibleStateImageBehavior = False
        Me.LvTest.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ItemID"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Item Name"
        Me.ColumnHeader8.Width = 330
        '
        'cboPartyName
        '
        Me.cboPartyName.AllowDrop = True
        Me.cboPartyName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboPartyName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboPartyName.BackColor = System.Drawing.Color.White
        Me.cboPartyName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartyName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPartyName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cboPartyName.FormattingEnabled = True
        Me.cboPartyName.Location = New System.Drawing.Point(8, 90)
        Me.cboPartyName.MaxDropDownItems = 5
        Me.cboPartyName.Name = "cboPartyName"
        Me.cboPartyName.Size = New System.Drawing.Size(193, 27)
        Me.cboPartyName.TabIndex = 3
        '
        'txtPatientName
        '
        Me.txtPatientName.BackColor = System.Drawing.Color.White
        Me.txtPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPatientName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatientName.Location = New System.Drawing.Point(207, 90)
        Me.txtPatientName.Name = "txtPatientName"
        Me.txtPatientName.Size = New System.Drawing.Size(235, 27)
        Me.txtPatientName.TabIndex = 4
        Me.txtPatientName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lv1
        '
        Me.Lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TestCompanyID, Me.ColumnHeader41, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.Lv1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv1.ForeColor = System.Drawing.Color.Black
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.Location = New System.Drawing.Point(8, 123)
        Me.Lv1.MultiSelect = False
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(1130, 230)
        Me.Lv1.TabIndex = 137
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'TestCompanyID
        '
        Me.TestCompanyID.Width = 0
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "S.N"
        Me.ColumnHeader41.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Test Company"
        Me.ColumnHeader4.Width = 193
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Patient Name"
        Me.ColumnHeader5.Width = 235
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "DoctorID"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Doctor Name"
        Me.ColumnHeader19.Width = 205
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "TestID"
        Me.ColumnHeader20.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Test Name"
        Me.ColumnHeader21.Width = 234
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Cost"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Rate"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 100
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Profit"
        Me.ColumnHeader24.Width = 0
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "BarcodeNo"
        Me.ColumnHeader28.Width = 0
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "RefNo"
        Me.ColumnHeader29.Width = 0
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "BillNo"
        Me.ColumnHeader30.Width = 0
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "CMRP"
        Me.ColumnHeader31.Width = 0
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "CDiscount"
        Me.ColumnHeader32.Width = 0
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "CCostPrice"
        Me.ColumnHeader33.Width = 0
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "PDiscount"
        Me.ColumnHeader34.Width = 0
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "PSalePrice"
        Me.ColumnHeader35.Width = 0
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAdd.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.White
        Me.cmdAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAdd.Location = New System.Drawing.Point(1095, 87)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(43, 30)
        Me.cmdAdd.TabIndex = 8
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(55, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "Test Company"
        '
        'txtTestName
        '
        Me.txtTestName.BackColor = System.Drawing.Color.White
        Me.txtTestName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestName.Location = New System.Drawing.Point(653, 90)
        Me.txtTestName.Name = "txtTestName"
        Me.txtTestName.Size = New System.Drawing.Size(436, 27)
        Me.txtTestName.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.txtTotalPurchaseAmt)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtProfitLoss)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.txtTotalBasicAmt)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.txtCharges)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.txtCount)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtTotalAmount)
        Me.Panel4.Location = New System.Drawing.Point(1, 574)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1149, 53)
        Me.Panel4.TabIndex = 208
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(538, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Purchase Amt"
        '
        'txtTotalPurchaseAmt
        '
        Me.txtTotalPurchaseAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalPurchaseAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalPurchaseAmt.Location = New System.Drawing.Point(514, 21)
        Me.txtTotalPurchaseAmt.Name = "txtTotalPurchaseAmt"
        Me.txtTotalPurchaseAmt.ReadOnly = True
        Me.txtTotalPurchaseAmt.Size = New System.Drawing.Size(134, 27)
        Me.txtTotalPurchaseAmt.TabIndex = 69
        Me.txtTotalPurchaseAmt.TabStop = False
        Me.txtTotalPurchaseAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(247, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Profit && Loss"
        '
        'txtProfitLoss
        '
        Me.txtProfitLoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfitLoss.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtProfitLoss.Location = New System.Drawing.Point(219, 20)
        Me.txtProfitLoss.Name = "txtProfitLoss"
        Me.txtProfitLoss.ReadOnly = True
        Me.txtProfitLoss.Size = New System.Drawing.Size(134, 27)
        Me.txtProfitLoss.TabIndex = 67
        Me.txtProfitLoss.TabStop = False
        Me.txtProfitLoss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(788, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 13)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "Basic Amt"
        '
        'txtTotalBasicAmt
        '
        Me.txtTotalBasicAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalBasicAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalBasicAmt.Location = New System.Drawing.Point(752, 21)
        Me.txtTotalBasicAmt.Name = "txtTotalBasicAmt"
        Me.txtTotalBasicAmt.ReadOnly = True
        Me.txtTotalBasicAmt.Size = New System.Drawing.Size(134, 27)
        Me.txtTotalBasicAmt.TabIndex = 65
        Me.txtTotalBasicAmt.TabStop = False
        Me.txtTotalBasicAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(923, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 62
        Me.Label16.Text = "Charges"
        '
        'txtCharges
        '
        Me.txtCharges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCharges.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCharges.Location = New System.Drawing.Point(886, 21)
        Me.txtCharges.Name = "txtCharges"
        Me.txtCharges.ReadOnly = True
        Me.txtCharges.Size = New System.Drawing.Size(126, 27)
        Me.txtCharges.TabIndex = 61
        Me.txtCharges.TabStop = False
        Me.txtCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cmdLast)
        Me.Panel5.Controls.Add(Me.cmdNext)
        Me.Panel5.Controls.Add(Me.cmdPrev)
        Me.Panel5.Controls.Add(Me.cmdFirst)
        Me.Panel5.Location = New System.Drawing.Point(7, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(193, 40)
        Me.Panel5.TabIndex = 60
        '
        'cmdLast
        '
        Me.cmdLast.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdLast.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdLast.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdLast.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdLast.ForeColor = System.Drawing.Color.White
        Me.cmdLast.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdLast.Location = New System.Drawing.Point(146, 4)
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
        Me.cmdNext.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNext.ForeColor = System.Drawing.Color.White
        Me.cmdNext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdNext.Location = New System.Drawing.Point(99, 4)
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
        Me.cmdPrev.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdPrev.ForeColor = System.Drawing.Color.White
        Me.cmdPrev.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPrev.Location = New System.Drawing.Point(50, 4)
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
        Me.cmdFirst.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFirst.ForeColor = System.Drawing.Color.White
        Me.cmdFirst.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFirst.Location = New System.Drawing.Point(3, 4)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(41, 32)
        Me.cmdFirst.TabIndex = 30
        Me.cmdFirst.Text = "|<<"
        Me.cmdFirst.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(680, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Count"
        '
        'txtCount
        '
        Me.txtCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCount.Location = New System.Drawing.Point(648, 21)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.ReadOnly = True
        Me.txtCount.Size = New System.Drawing.Size(104, 27)
        Me.txtCount.TabIndex = 50
        Me.txtCount.TabStop = False
        Me.txtCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(1042, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "Net Bill Amt"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalAmount.Location = New System.Drawing.Point(1012, 21)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.ReadOnly = True
        Me.txtTotalAmount.Size = New System.Drawing.Size(132, 27)
        Me.txtTotalAmount.TabIndex = 37
        Me.txtTotalAmount.TabStop = False
        Me.txtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 627)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1150, 18)
        Me.Panel3.TabIndex = 209
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 18)
        Me.Panel1.TabIndex = 211
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel2.Controls.Add(Me.fraRates)
        Me.Panel2.Controls.Add(Me.fraTest)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtRemarks)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cboDoctorName)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtTestName)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.txtPatientName)
        Me.Panel2.Controls.Add(Me.cboPartyName)
        Me.Panel2.Controls.Add(Me.txtAccountName)
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.cmdPrint)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtVchNo)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.lblOpBal)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.dtpDate)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.lblHeader)
        Me.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.Panel2.Controls.Add(Me.Lv1)
        Me.Panel2.Controls.Add(Me.fraBillSundry)
        Me.Panel2.Location = New System.Drawing.Point(0, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1148, 556)
        Me.Panel2.TabIndex = 0
        Me.Panel2.TabStop = True
        '
        'fraRates
        '
        Me.fraRates.BackColor = System.Drawing.Color.MintCream
        Me.fraRates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraRates.Controls.Add(Me.Label15)
        Me.fraRates.Controls.Add(Me.Label32)
        Me.fraRates.Controls.Add(Me.Label31)
        Me.fraRates.Controls.Add(Me.Panel9)
        Me.fraRates.Controls.Add(Me.Panel8)
        Me.fraRates.Controls.Add(Me.txtRefNo)
        Me.fraRates.Controls.Add(Me.txtMRP)
        Me.fraRates.Controls.Add(Me.Label9)
        Me.fraRates.Controls.Add(Me.txtBillNo)
        Me.fraRates.Controls.Add(Me.Label10)
        Me.fraRates.Controls.Add(Me.txtBarcodeNo)
        Me.fraRates.Controls.Add(Me.Label12)
        Me.fraRates.Location = New System.Drawing.Point(747, 126)
        Me.fraRates.Name = "fraRates"
        Me.fraRates.Size = New System.Drawing.Size(342, 263)
        Me.fraRates.TabIndex = 230
        Me.fraRates.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(216, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 13)
        Me.Label15.TabIndex = 230
        Me.Label15.Text = "Test M.R.P"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(215, 120)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 13)
        Me.Label32.TabIndex = 229
        Me.Label32.Text = "Party Rate's"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(41, 120)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 13)
        Me.Label31.TabIndex = 228
        Me.Label31.Text = "Company Rate's"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.MintCream
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.txtNetCostPrice)
        Me.Panel9.Controls.Add(Me.txtCDiscount)
        Me.Panel9.Location = New System.Drawing.Point(17, 136)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(147, 118)
        Me.Panel9.TabIndex = 227
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(42, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 13)
        Me.Label21.TabIndex = 228
        Me.Label21.Text = "Cost Price"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(45, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 227
        Me.Label18.Text = "Discount"
        '
        'txtNetCostPrice
        '
        Me.txtNetCostPrice.AllowDrop = True
        Me.txtNetCostPrice.BackColor = System.Drawing.Color.White
        Me.txtNetCostPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNetCostPrice.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetCostPrice.Location = New System.Drawing.Point(12, 74)
        Me.txtNetCostPrice.Name = "txtNetCostPrice"
        Me.txtNetCostPrice.Size = New System.Drawing.Size(123, 27)
        Me.txtNetCostPrice.TabIndex = 216
        Me.txtNetCostPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCDiscount
        '
        Me.txtCDiscount.AllowDrop = True
        Me.txtCDiscount.BackColor = System.Drawing.Color.White
        Me.txtCDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCDiscount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDiscount.Location = New System.Drawing.Point(11, 24)
        Me.txtCDiscount.Name = "txtCDiscount"
        Me.txtCDiscount.Size = New System.Drawing.Size(123, 27)
        Me.txtCDiscount.TabIndex = 215
        Me.txtCDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.MintCream
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.txtPSalePrice)
        Me.Panel8.Controls.Add(Me.txtPDiscount)
        Me.Panel8.Location = New System.Drawing.Point(180, 136)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(147, 118)
        Me.Panel8.TabIndex = 226
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(42, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 231
        Me.Label22.Text = "Sale Price"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(45, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 13)
        Me.Label30.TabIndex = 230
        Me.Label30.Text = "Discount"
        '
        'txtPSalePrice
        '
        Me.txtPSalePrice.AllowDrop = True
        Me.txtPSalePrice.BackColor = System.Drawing.Color.White
        Me.txtPSalePrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSalePrice.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSalePrice.Location = New System.Drawing.Point(14, 74)
        Me.txtPSalePrice.Name = "txtPSalePrice"
        Me.txtPSalePrice.Size = New System.Drawing.Size(118, 27)
        Me.txtPSalePrice.TabIndex = 219
        Me.txtPSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPDiscount
        '
        Me.txtPDiscount.AllowDrop = True
        Me.txtPDiscount.BackColor = System.Drawing.Color.White
        Me.txtPDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPDiscount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDiscount.Location = New System.Drawing.Point(14, 24)
        Me.txtPDiscount.Name = "txtPDiscount"
        Me.txtPDiscount.Size = New System.Drawing.Size(118, 27)
        Me.txtPDiscount.TabIndex = 218
        Me.txtPDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRefNo
        '
        Me.txtRefNo.AllowDrop = True
        Me.txtRefNo.BackColor = System.Drawing.Color.White
        Me.txtRefNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRefNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefNo.Location = New System.Drawing.Point(17, 31)
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Size = New System.Drawing.Size(155, 27)
        Me.txtRefNo.TabIndex = 211
        Me.txtRefNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMRP
        '
        Me.txtMRP.AllowDrop = True
        Me.txtMRP.BackColor = System.Drawing.Color.White
        Me.txtMRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMRP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMRP.Location = New System.Drawing.Point(172, 85)
        Me.txtMRP.Name = "txtMRP"
        Me.txtMRP.Size = New System.Drawing.Size(155, 27)
        Me.txtMRP.TabIndex = 214
        Me.txtMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(71, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 215
        Me.Label9.Text = "Ref No."
        '
        'txtBillNo
        '
        Me.txtBillNo.AllowDrop = True
        Me.txtBillNo.BackColor = System.Drawing.Color.White
        Me.txtBillNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNo.Location = New System.Drawing.Point(172, 31)
        Me.txtBillNo.Name = "txtBillNo"
        Me.txtBillNo.Size = New System.Drawing.Size(155, 27)
        Me.txtBillNo.TabIndex = 212
        Me.txtBillNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(228, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 225
        Me.Label10.Text = "Bill No."
        '
        'txtBarcodeNo
        '
        Me.txtBarcodeNo.BackColor = System.Drawing.Color.White
        Me.txtBarcodeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBarcodeNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcodeNo.Location = New System.Drawing.Point(17, 85)
        Me.txtBarcodeNo.Name = "txtBarcodeNo"
        Me.txtBarcodeNo.Size = New System.Drawing.Size(155, 27)
        Me.txtBarcodeNo.TabIndex = 213
        Me.txtBarcodeNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(58, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 218
        Me.Label12.Text = "Barcode No."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(35, 502)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 217
        Me.Label11.Text = "Remarks"
        '
        'txtRemarks
        '
        Me.txtRemarks.AllowDrop = True
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemarks.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(8, 518)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(1130, 27)
        Me.txtRemarks.TabIndex = 213
        Me.txtRemarks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(737, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 13)
        Me.Label20.TabIndex = 165
        Me.Label20.Text = "Test Name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(506, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 160
        Me.Label6.Text = "Doctor Name"
        '
        'cboDoctorName
        '
        Me.cboDoctorName.AllowDrop = True
        Me.cboDoctorName.BackColor = System.Drawing.Color.White
        Me.cboDoctorName.DropDownHeight = 110
        Me.cboDoctorName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDoctorName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cboDoctorName.FormattingEnabled = True
        Me.cboDoctorName.IntegralHeight = False
        Me.cboDoctorName.Location = New System.Drawing.Point(444, 90)
        Me.cboDoctorName.MaxDropDownItems = 5
        Me.cboDoctorName.Name = "cboDoctorName"
        Me.cboDoctorName.Size = New System.Drawing.Size(205, 27)
        Me.cboDoctorName.TabIndex = 5
        '
        'txtAccountName
        '
        Me.txtAccountName.BackColor = System.Drawing.Color.White
        Me.txtAccountName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAccountName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountName.Location = New System.Drawing.Point(444, 23)
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.Size = New System.Drawing.Size(369, 27)
        Me.txtAccountName.TabIndex = 2
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.White
        Me.cmdDelete.Location = New System.Drawing.Point(991, 17)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(71, 32)
        Me.cmdDelete.TabIndex = 91
        Me.cmdDelete.Text = "De&lete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(915, 17)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(71, 32)
        Me.cmdPrint.TabIndex = 90
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(446, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "Party Name"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(375, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "Vch No"
        '
        'txtVchNo
        '
        Me.txtVchNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVchNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVchNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVchNo.Location = New System.Drawing.Point(349, 23)
        Me.txtVchNo.Name = "txtVchNo"
        Me.txtVchNo.Size = New System.Drawing.Size(93, 27)
        Me.txtVchNo.TabIndex = 1
        Me.txtVchNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.White
        Me.cmdSave.Location = New System.Drawing.Point(838, 17)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(71, 32)
        Me.cmdSave.TabIndex = 7
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'lblOpBal
        '
        Me.lblOpBal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpBal.AutoSize = True
        Me.lblOpBal.BackColor = System.Drawing.Color.Gold
        Me.lblOpBal.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpBal.ForeColor = System.Drawing.Color.Black
        Me.lblOpBal.Location = New System.Drawing.Point(690, 6)
        Me.lblOpBal.Name = "lblOpBal"
        Me.lblOpBal.Size = New System.Drawing.Size(121, 15)
        Me.lblOpBal.TabIndex = 76
        Me.lblOpBal.Text = "                                      "
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(269, 7)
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
        Me.dtpDate.Location = New System.Drawing.Point(213, 23)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(135, 26)
        Me.dtpDate.TabIndex = 0
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(1067, 17)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(71, 32)
        Me.cmdClose.TabIndex = 42
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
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
        Me.lblHeader.Size = New System.Drawing.Size(183, 30)
        Me.lblHeader.TabIndex = 6
        Me.lblHeader.Text = "SAMPLE ENTRY"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1148, 556)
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
        'fraMultiTest
        '
        Me.fraMultiTest.BackColor = System.Drawing.Color.GhostWhite
        Me.fraMultiTest.Controls.Add(Me.Label7)
        Me.fraMultiTest.Controls.Add(Me.LvTest2)
        Me.fraMultiTest.Controls.Add(Me.cmdContinue)
        Me.fraMultiTest.Controls.Add(Me.lblSelectCount)
        Me.fraMultiTest.Controls.Add(Me.Label4)
        Me.fraMultiTest.Controls.Add(Me.txtSearch)
        Me.fraMultiTest.Controls.Add(Me.LvTest1)
        Me.fraMultiTest.Controls.Add(Me.Panel6)
        Me.fraMultiTest.Location = New System.Drawing.Point(416, 74)
        Me.fraMultiTest.Name = "fraMultiTest"
        Me.fraMultiTest.Size = New System.Drawing.Size(441, 459)
        Me.fraMultiTest.TabIndex = 212
        Me.fraMultiTest.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(166, 257)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 13)
        Me.Label7.TabIndex = 219
        Me.Label7.Text = "Selected Test List"
        '
        'LvTest2
        '
        Me.LvTest2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LvTest2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader27})
        Me.LvTest2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvTest2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LvTest2.FullRowSelect = True
        Me.LvTest2.GridLines = True
        Me.LvTest2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvTest2.Location = New System.Drawing.Point(7, 273)
        Me.LvTest2.Name = "LvTest2"
        Me.LvTest2.Size = New System.Drawing.Size(427, 142)
        Me.LvTest2.TabIndex = 218
        Me.LvTest2.UseCompatibleStateImageBehavior = False
        Me.LvTest2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "TestName"
        Me.ColumnHeader26.Width = 400
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "ItemID"
        Me.ColumnHeader27.Width = 0
        '
        'cmdContinue
        '
        Me.cmdContinue.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdContinue.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdContinue.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdContinue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinue.ForeColor = System.Drawing.Color.White
        Me.cmdContinue.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdContinue.Location = New System.Drawing.Point(344, 421)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(90, 30)
        Me.cmdContinue.TabIndex = 217
        Me.cmdContinue.Text = "&Continue"
        Me.cmdContinue.UseVisualStyleBackColor = False
        '
        'lblSelectCount
        '
        Me.lblSelectCount.AutoSize = True
        Me.lblSelectCount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectCount.ForeColor = System.Drawing.Color.Black
        Me.lblSelectCount.Location = New System.Drawing.Point(10, 421)
        Me.lblSelectCount.Name = "lblSelectCount"
        Me.lblSelectCount.Size = New System.Drawing.Size(0, 13)
        Me.lblSelectCount.TabIndex = 216
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 215
        Me.Label4.Text = "Search Test Name"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(7, 43)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(427, 27)
        Me.txtSearch.TabIndex = 214
        Me.txtSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LvTest1
        '
        Me.LvTest1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LvTest1.CheckBoxes = True
        Me.LvTest1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader9})
        Me.LvTest1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvTest1.ForeColor = System.Drawing.Color.DarkBlue
        Me.LvTest1.FullRowSelect = True
        Me.LvTest1.GridLines = True
        Me.LvTest1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvTest1.Location = New System.Drawing.Point(7, 74)
        Me.LvTest1.Name = "LvTest1"
        Me.LvTest1.Size = New System.Drawing.Size(427, 171)
        Me.LvTest1.TabIndex = 213
        Me.LvTest1.UseCompatibleStateImageBehavior = False
        Me.LvTest1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "TestName"
        Me.ColumnHeader25.Width = 400
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ItemID"
        Me.ColumnHeader9.Width = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(441, 18)
        Me.Panel6.TabIndex = 212
        '
        'frmSampleEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 645)
        Me.Controls.Add(Me.fraMultiTest)
        Me.Controls.Add(Me.fraLv)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmSampleEntry"
        Me.Text = "SAMPLE ENTRY"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.fraBillSundry.ResumeLayout(False)
        Me.fraBillSundry.PerformLayout()
        Me.fraLv.ResumeLayout(False)
        Me.fraTest.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraRates.ResumeLayout(False)
        Me.fraRates.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.fraMultiTest.ResumeLayout(False)
        Me.fraMultiTest.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
