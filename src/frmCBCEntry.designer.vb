Partial Class frmCBCEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBalanceAmt = New System.Windows.Forms.TextBox()
        Me.txtReceiptAmt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotalAmount = New System.Windows.Forms.TextBox()
        Me.lblRefNo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDoctorID = New System.Windows.Forms.TextBox()
        Me.txtMachineData = New System.Windows.Forms.TextBox()
        Me.txtTransactionType = New System.Windows.Forms.TextBox()
        Me.txtVoucherID = New System.Windows.Forms.TextBox()
        Me.cmdGetData = New System.Windows.Forms.Button()
        Me.fra2 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtPLCR = New System.Windows.Forms.TextBox()
        Me.txtPCT = New System.Windows.Forms.TextBox()
        Me.txtPDW = New System.Windows.Forms.TextBox()
        Me.txtMPV = New System.Windows.Forms.TextBox()
        Me.txtPLT = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtRDWCV = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtRDWSD = New System.Windows.Forms.TextBox()
        Me.txtMCHC = New System.Windows.Forms.TextBox()
        Me.txtMCH = New System.Windows.Forms.TextBox()
        Me.txtMCV = New System.Windows.Forms.TextBox()
        Me.txtHCT = New System.Windows.Forms.TextBox()
        Me.txtHGB = New System.Windows.Forms.TextBox()
        Me.txtRBC = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtNEUT1 = New System.Windows.Forms.TextBox()
        Me.txtMXD1 = New System.Windows.Forms.TextBox()
        Me.txtLYM1 = New System.Windows.Forms.TextBox()
        Me.txtNEUT = New System.Windows.Forms.TextBox()
        Me.txtMXD = New System.Windows.Forms.TextBox()
        Me.txtLYM = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtWBC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fra2.SuspendLayout()
        Me.Panel5.SuspendLayout()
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
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtBalanceAmt)
        Me.Panel2.Controls.Add(Me.txtReceiptAmt)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtTotalAmount)
        Me.Panel2.Controls.Add(Me.lblRefNo)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.cmdGetData)
        Me.Panel2.Controls.Add(Me.fra2)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.cmdPrint)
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(686, 562)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 184
        Me.Label12.Text = "Balance Amt"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(553, 562)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 183
        Me.Label11.Text = "Receipt Amt"
        '
        'txtBalanceAmt
        '
        Me.txtBalanceAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBalanceAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtBalanceAmt.Location = New System.Drawing.Point(658, 577)
        Me.txtBalanceAmt.Name = "txtBalanceAmt"
        Me.txtBalanceAmt.ReadOnly = True
        Me.txtBalanceAmt.Size = New System.Drawing.Size(134, 27)
        Me.txtBalanceAmt.TabIndex = 182
        Me.txtBalanceAmt.TabStop = False
        Me.txtBalanceAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtReceiptAmt
        '
        Me.txtReceiptAmt.BackColor = System.Drawing.Color.White
        Me.txtReceiptAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReceiptAmt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtReceiptAmt.Location = New System.Drawing.Point(524, 577)
        Me.txtReceiptAmt.Name = "txtReceiptAmt"
        Me.txtReceiptAmt.Size = New System.Drawing.Size(134, 27)
        Me.txtReceiptAmt.TabIndex = 181
        Me.txtReceiptAmt.TabStop = False
        Me.txtReceiptAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(414, 562)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 180
        Me.Label10.Text = "Total Amount"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.BackColor = System.Drawing.Color.White
        Me.txtTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalAmount.Location = New System.Drawing.Point(390, 577)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Size = New System.Drawing.Size(134, 27)
        Me.txtTotalAmount.TabIndex = 179
        Me.txtTotalAmount.TabStop = False
        Me.txtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.ForeColor = System.Drawing.Color.Black
        Me.lblRefNo.Location = New System.Drawing.Point(14, 82)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(0, 13)
        Me.lblRefNo.TabIndex = 178
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gray
        Me.GroupBox1.Controls.Add(Me.txtDoctorID)
        Me.GroupBox1.Controls.Add(Me.txtMachineData)
        Me.GroupBox1.Controls.Add(Me.txtTransactionType)
        Me.GroupBox1.Controls.Add(Me.txtVoucherID)
        Me.GroupBox1.Location = New System.Drawing.Point(440, 219)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(95, 54)
        Me.GroupBox1.TabIndex = 173
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtDoctorID
        '
        Me.txtDoctorID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDoctorID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoctorID.Location = New System.Drawing.Point(5, 88)
        Me.txtDoctorID.Name = "txtDoctorID"
        Me.txtDoctorID.Size = New System.Drawing.Size(35, 27)
        Me.txtDoctorID.TabIndex = 21
        '
        'txtMachineData
        '
        Me.txtMachineData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMachineData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMachineData.Location = New System.Drawing.Point(34, 17)
        Me.txtMachineData.Multiline = True
        Me.txtMachineData.Name = "txtMachineData"
        Me.txtMachineData.Size = New System.Drawing.Size(35, 20)
        Me.txtMachineData.TabIndex = 20
        '
        'txtTransactionType
        '
        Me.txtTransactionType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransactionType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransactionType.Location = New System.Drawing.Point(6, 58)
        Me.txtTransactionType.Name = "txtTransactionType"
        Me.txtTransactionType.Size = New System.Drawing.Size(35, 27)
        Me.txtTransactionType.TabIndex = 19
        Me.txtTransactionType.Text = "CBC Entry"
        '
        'txtVoucherID
        '
        Me.txtVoucherID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVoucherID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoucherID.Location = New System.Drawing.Point(6, 19)
        Me.txtVoucherID.Name = "txtVoucherID"
        Me.txtVoucherID.Size = New System.Drawing.Size(23, 27)
        Me.txtVoucherID.TabIndex = 18
        '
        'cmdGetData
        '
        Me.cmdGetData.BackColor = System.Drawing.Color.Crimson
        Me.cmdGetData.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdGetData.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdGetData.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetData.ForeColor = System.Drawing.Color.White
        Me.cmdGetData.Location = New System.Drawing.Point(200, 567)
        Me.cmdGetData.Name = "cmdGetData"
        Me.cmdGetData.Size = New System.Drawing.Size(177, 36)
        Me.cmdGetData.TabIndex = 177
        Me.cmdGetData.Text = "&Get Data From Machine"
        Me.cmdGetData.UseVisualStyleBackColor = False
        '
        'fra2
        '
        Me.fra2.BackColor = System.Drawing.Color.GhostWhite
        Me.fra2.Controls.Add(Me.Label78)
        Me.fra2.Controls.Add(Me.txtRemarks)
        Me.fra2.Controls.Add(Me.Label77)
        Me.fra2.Controls.Add(Me.Label76)
        Me.fra2.Controls.Add(Me.Label75)
        Me.fra2.Controls.Add(Me.Label73)
        Me.fra2.Controls.Add(Me.Label74)
        Me.fra2.Controls.Add(Me.Label72)
        Me.fra2.Controls.Add(Me.Label71)
        Me.fra2.Controls.Add(Me.Label70)
        Me.fra2.Controls.Add(Me.Label69)
        Me.fra2.Controls.Add(Me.Label68)
        Me.fra2.Controls.Add(Me.Label66)
        Me.fra2.Controls.Add(Me.Label65)
        Me.fra2.Controls.Add(Me.Label64)
        Me.fra2.Controls.Add(Me.Label63)
        Me.fra2.Controls.Add(Me.Label62)
        Me.fra2.Controls.Add(Me.txtPLCR)
        Me.fra2.Controls.Add(Me.txtPCT)
        Me.fra2.Controls.Add(Me.txtPDW)
        Me.fra2.Controls.Add(Me.txtMPV)
        Me.fra2.Controls.Add(Me.txtPLT)
        Me.fra2.Controls.Add(Me.Label61)
        Me.fra2.Controls.Add(Me.Label60)
        Me.fra2.Controls.Add(Me.Label59)
        Me.fra2.Controls.Add(Me.Label58)
        Me.fra2.Controls.Add(Me.Label57)
        Me.fra2.Controls.Add(Me.Label56)
        Me.fra2.Controls.Add(Me.Label55)
        Me.fra2.Controls.Add(Me.Label54)
        Me.fra2.Controls.Add(Me.Label53)
        Me.fra2.Controls.Add(Me.Label52)
        Me.fra2.Controls.Add(Me.txtRDWCV)
        Me.fra2.Controls.Add(Me.Label51)
        Me.fra2.Controls.Add(Me.Label50)
        Me.fra2.Controls.Add(Me.Label49)
        Me.fra2.Controls.Add(Me.Label48)
        Me.fra2.Controls.Add(Me.Label47)
        Me.fra2.Controls.Add(Me.Label46)
        Me.fra2.Controls.Add(Me.Label45)
        Me.fra2.Controls.Add(Me.Label44)
        Me.fra2.Controls.Add(Me.Label43)
        Me.fra2.Controls.Add(Me.Label42)
        Me.fra2.Controls.Add(Me.Label41)
        Me.fra2.Controls.Add(Me.Label40)
        Me.fra2.Controls.Add(Me.Label39)
        Me.fra2.Controls.Add(Me.Label38)
        Me.fra2.Controls.Add(Me.txtRDWSD)
        Me.fra2.Controls.Add(Me.txtMCHC)
        Me.fra2.Controls.Add(Me.txtMCH)
        Me.fra2.Controls.Add(Me.txtMCV)
        Me.fra2.Controls.Add(Me.txtHCT)
        Me.fra2.Controls.Add(Me.txtHGB)
        Me.fra2.Controls.Add(Me.txtRBC)
        Me.fra2.Controls.Add(Me.Label37)
        Me.fra2.Controls.Add(Me.Label36)
        Me.fra2.Controls.Add(Me.Label35)
        Me.fra2.Controls.Add(Me.Label24)
        Me.fra2.Controls.Add(Me.Label22)
        Me.fra2.Controls.Add(Me.Label17)
        Me.fra2.Controls.Add(Me.Label16)
        Me.fra2.Controls.Add(Me.Label34)
        Me.fra2.Controls.Add(Me.Label33)
        Me.fra2.Controls.Add(Me.Label32)
        Me.fra2.Controls.Add(Me.Label31)
        Me.fra2.Controls.Add(Me.Label30)
        Me.fra2.Controls.Add(Me.Label28)
        Me.fra2.Controls.Add(Me.Label27)
        Me.fra2.Controls.Add(Me.Label26)
        Me.fra2.Controls.Add(Me.Label7)
        Me.fra2.Controls.Add(Me.Label25)
        Me.fra2.Controls.Add(Me.txtNEUT1)
        Me.fra2.Controls.Add(Me.txtMXD1)
        Me.fra2.Controls.Add(Me.txtLYM1)
        Me.fra2.Controls.Add(Me.txtNEUT)
        Me.fra2.Controls.Add(Me.txtMXD)
        Me.fra2.Controls.Add(Me.txtLYM)
        Me.fra2.Controls.Add(Me.Label23)
        Me.fra2.Controls.Add(Me.Label21)
        Me.fra2.Controls.Add(Me.Label20)
        Me.fra2.Controls.Add(Me.Label18)
        Me.fra2.Controls.Add(Me.Label15)
        Me.fra2.Controls.Add(Me.Label14)
        Me.fra2.Controls.Add(Me.Label13)
        Me.fra2.Controls.Add(Me.txtWBC)
        Me.fra2.Controls.Add(Me.Label9)
        Me.fra2.Controls.Add(Me.ShapeContainer2)
        Me.fra2.Location = New System.Drawing.Point(4, 109)
        Me.fra2.Name = "fra2"
        Me.fra2.Size = New System.Drawing.Size(1133, 441)
        Me.fra2.TabIndex = 176
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(44, 367)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(58, 13)
        Me.Label78.TabIndex = 274
        Me.Label78.Text = "Remarks"
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemarks.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(8, 383)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(1113, 49)
        Me.txtRemarks.TabIndex = 273
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(1026, 202)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(78, 19)
        Me.Label77.TabIndex = 244
        Me.Label77.Text = "13.0 - 43.0"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(1026, 161)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(78, 19)
        Me.Label76.TabIndex = 243
        Me.Label76.Text = "0.10 - 0.28"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(1026, 121)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(78, 19)
        Me.Label75.TabIndex = 242
        Me.Label75.Text = "10.0 - 17.0"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(1026, 79)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 19)
        Me.Label73.TabIndex = 241
        Me.Label73.Text = "7.4 - 10.4"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(1026, 41)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 19)
        Me.Label74.TabIndex = 240
        Me.Label74.Text = "150 - 450"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(942, 202)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(20, 19)
        Me.Label72.TabIndex = 272
        Me.Label72.Text = "%"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(943, 164)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(20, 19)
        Me.Label71.TabIndex = 271
        Me.Label71.Text = "%"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(943, 120)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(20, 19)
        Me.Label70.TabIndex = 241
        Me.Label70.Text = "%"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(942, 82)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(21, 19)
        Me.Label69.TabIndex = 240
        Me.Label69.Text = "fL"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(942, 41)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(61, 19)
        Me.Label68.TabIndex = 239
        Me.Label68.Text = "x10*9/L"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(769, 206)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(47, 19)
        Me.Label66.TabIndex = 269
        Me.Label66.Text = "P-LCR"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(769, 164)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(34, 19)
        Me.Label65.TabIndex = 268
        Me.Label65.Text = "PCT"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(769, 121)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 19)
        Me.Label64.TabIndex = 267
        Me.Label64.Text = "PDW"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(769, 82)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(39, 19)
        Me.Label63.TabIndex = 266
        Me.Label63.Text = "MPV"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(769, 41)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 19)
        Me.Label62.TabIndex = 265
        Me.Label62.Text = "PLT"
        '
        'txtPLCR
        '
        Me.txtPLCR.BackColor = System.Drawing.Color.White
        Me.txtPLCR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPLCR.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPLCR.Location = New System.Drawing.Point(831, 201)
        Me.txtPLCR.Name = "txtPLCR"
        Me.txtPLCR.Size = New System.Drawing.Size(99, 26)
        Me.txtPLCR.TabIndex = 261
        Me.txtPLCR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPCT
        '
        Me.txtPCT.BackColor = System.Drawing.Color.White
        Me.txtPCT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPCT.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCT.Location = New System.Drawing.Point(831, 160)
        Me.txtPCT.Name = "txtPCT"
        Me.txtPCT.Size = New System.Drawing.Size(99, 26)
        Me.txtPCT.TabIndex = 260
        Me.txtPCT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPDW
        '
        Me.txtPDW.BackColor = System.Drawing.Color.White
        Me.txtPDW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPDW.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPDW.Location = New System.Drawing.Point(831, 119)
        Me.txtPDW.Name = "txtPDW"
        Me.txtPDW.Size = New System.Drawing.Size(99, 26)
        Me.txtPDW.TabIndex = 259
        Me.txtPDW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMPV
        '
        Me.txtMPV.BackColor = System.Drawing.Color.White
        Me.txtMPV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMPV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPV.Location = New System.Drawing.Point(831, 78)
        Me.txtMPV.Name = "txtMPV"
        Me.txtMPV.Size = New System.Drawing.Size(99, 26)
        Me.txtMPV.TabIndex = 258
        Me.txtMPV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPLT
        '
        Me.txtPLT.BackColor = System.Drawing.Color.White
        Me.txtPLT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPLT.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPLT.Location = New System.Drawing.Point(831, 37)
        Me.txtPLT.Name = "txtPLT"
        Me.txtPLT.Size = New System.Drawing.Size(99, 26)
        Me.txtPLT.TabIndex = 257
        Me.txtPLT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(651, 328)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(78, 19)
        Me.Label61.TabIndex = 255
        Me.Label61.Text = "11.5 - 14.5"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(651, 287)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(78, 19)
        Me.Label60.TabIndex = 254
        Me.Label60.Text = "37.0 - 54.0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(651, 246)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(78, 19)
        Me.Label59.TabIndex = 253
        Me.Label59.Text = "32.0 - 36.0"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(651, 205)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(78, 19)
        Me.Label58.TabIndex = 252
        Me.Label58.Text = "26.0 - 32.0"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(651, 164)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(78, 19)
        Me.Label57.TabIndex = 251
        Me.Label57.Text = "80.0 - 99.0"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(651, 123)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(78, 19)
        Me.Label56.TabIndex = 250
        Me.Label56.Text = "36.0 - 48.0"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(651, 82)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(78, 19)
        Me.Label55.TabIndex = 249
        Me.Label55.Text = "11.0 - 16.0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(651, 41)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 19)
        Me.Label54.TabIndex = 248
        Me.Label54.Text = "3.5 - 5.50"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(581, 328)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(20, 19)
        Me.Label53.TabIndex = 247
        Me.Label53.Text = "%"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(394, 328)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(64, 19)
        Me.Label52.TabIndex = 246
        Me.Label52.Text = "RDW-CV"
        '
        'txtRDWCV
        '
        Me.txtRDWCV.BackColor = System.Drawing.Color.White
        Me.txtRDWCV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRDWCV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRDWCV.Location = New System.Drawing.Point(471, 324)
        Me.txtRDWCV.Name = "txtRDWCV"
        Me.txtRDWCV.Size = New System.Drawing.Size(99, 26)
        Me.txtRDWCV.TabIndex = 245
        Me.txtRDWCV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(576, 287)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(21, 19)
        Me.Label51.TabIndex = 244
        Me.Label51.Text = "fL"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(576, 246)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 19)
        Me.Label50.TabIndex = 243
        Me.Label50.Text = "g/fL"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(576, 205)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(25, 19)
        Me.Label49.TabIndex = 242
        Me.Label49.Text = "pg"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(576, 164)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(21, 19)
        Me.Label48.TabIndex = 241
        Me.Label48.Text = "fL"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(576, 123)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(20, 19)
        Me.Label47.TabIndex = 240
        Me.Label47.Text = "%"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(576, 82)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(39, 19)
        Me.Label46.TabIndex = 239
        Me.Label46.Text = "g/dL"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(576, 41)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 19)
        Me.Label45.TabIndex = 238
        Me.Label45.Text = "x10*12/L"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(394, 287)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(63, 19)
        Me.Label44.TabIndex = 237
        Me.Label44.Text = "RDW-SD"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(394, 246)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(50, 19)
        Me.Label43.TabIndex = 236
        Me.Label43.Text = "MCHC"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(394, 205)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 19)
        Me.Label42.TabIndex = 235
        Me.Label42.Text = "MCH"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(394, 164)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 19)
        Me.Label41.TabIndex = 234
        Me.Label41.Text = "MCV"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(394, 123)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(36, 19)
        Me.Label40.TabIndex = 233
        Me.Label40.Text = "HCT"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(394, 82)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 19)
        Me.Label39.TabIndex = 232
        Me.Label39.Text = "HGB"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(394, 41)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(36, 19)
        Me.Label38.TabIndex = 231
        Me.Label38.Text = "RBC"
        '
        'txtRDWSD
        '
        Me.txtRDWSD.BackColor = System.Drawing.Color.White
        Me.txtRDWSD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRDWSD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRDWSD.Location = New System.Drawing.Point(471, 283)
        Me.txtRDWSD.Name = "txtRDWSD"
        Me.txtRDWSD.Size = New System.Drawing.Size(99, 26)
        Me.txtRDWSD.TabIndex = 230
        Me.txtRDWSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMCHC
        '
        Me.txtMCHC.BackColor = System.Drawing.Color.White
        Me.txtMCHC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMCHC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCHC.Location = New System.Drawing.Point(471, 242)
        Me.txtMCHC.Name = "txtMCHC"
        Me.txtMCHC.Size = New System.Drawing.Size(99, 26)
        Me.txtMCHC.TabIndex = 229
        Me.txtMCHC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMCH
        '
        Me.txtMCH.BackColor = System.Drawing.Color.White
        Me.txtMCH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMCH.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCH.Location = New System.Drawing.Point(471, 201)
        Me.txtMCH.Name = "txtMCH"
        Me.txtMCH.Size = New System.Drawing.Size(99, 26)
        Me.txtMCH.TabIndex = 228
        Me.txtMCH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMCV
        '
        Me.txtMCV.BackColor = System.Drawing.Color.White
        Me.txtMCV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMCV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCV.Location = New System.Drawing.Point(471, 160)
        Me.txtMCV.Name = "txtMCV"
        Me.txtMCV.Size = New System.Drawing.Size(99, 26)
        Me.txtMCV.TabIndex = 227
        Me.txtMCV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHCT
        '
        Me.txtHCT.BackColor = System.Drawing.Color.White
        Me.txtHCT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHCT.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHCT.Location = New System.Drawing.Point(471, 119)
        Me.txtHCT.Name = "txtHCT"
        Me.txtHCT.Size = New System.Drawing.Size(99, 26)
        Me.txtHCT.TabIndex = 226
        Me.txtHCT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHGB
        '
        Me.txtHGB.BackColor = System.Drawing.Color.White
        Me.txtHGB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHGB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHGB.Location = New System.Drawing.Point(471, 78)
        Me.txtHGB.Name = "txtHGB"
        Me.txtHGB.Size = New System.Drawing.Size(99, 26)
        Me.txtHGB.TabIndex = 225
        Me.txtHGB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRBC
        '
        Me.txtRBC.BackColor = System.Drawing.Color.White
        Me.txtRBC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRBC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRBC.Location = New System.Drawing.Point(471, 37)
        Me.txtRBC.Name = "txtRBC"
        Me.txtRBC.Size = New System.Drawing.Size(99, 26)
        Me.txtRBC.TabIndex = 224
        Me.txtRBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(282, 293)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 19)
        Me.Label37.TabIndex = 223
        Me.Label37.Text = "2.0 - 7.8"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(283, 254)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(62, 19)
        Me.Label36.TabIndex = 222
        Me.Label36.Text = "0.1 - 1.8"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(283, 206)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 19)
        Me.Label35.TabIndex = 221
        Me.Label35.Text = "0.6 - 4.1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(283, 164)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 19)
        Me.Label24.TabIndex = 220
        Me.Label24.Text = "50.0 - 70.0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(283, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 19)
        Me.Label22.TabIndex = 219
        Me.Label22.Text = "1.0 - 15.0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(283, 83)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 19)
        Me.Label17.TabIndex = 218
        Me.Label17.Text = "20.0 - 40.0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(267, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 19)
        Me.Label16.TabIndex = 217
        Me.Label16.Text = "4000 - 11000"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(196, 293)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 19)
        Me.Label34.TabIndex = 216
        Me.Label34.Text = "x10*9/L"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(196, 251)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 19)
        Me.Label33.TabIndex = 215
        Me.Label33.Text = "x10*9/L"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(196, 209)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 19)
        Me.Label32.TabIndex = 214
        Me.Label32.Text = "x10*9/L"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(196, 167)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 19)
        Me.Label31.TabIndex = 213
        Me.Label31.Text = "%"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(196, 125)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 19)
        Me.Label30.TabIndex = 212
        Me.Label30.Text = "%"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(196, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 19)
        Me.Label28.TabIndex = 211
        Me.Label28.Text = "%"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(196, 41)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 19)
        Me.Label27.TabIndex = 210
        Me.Label27.Text = "x10*9/L"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label26.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(756, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(365, 20)
        Me.Label26.TabIndex = 209
        Me.Label26.Text = "THROMBOCYTES"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(382, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(365, 20)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "ERYTHROCYTES"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label25.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(9, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(365, 20)
        Me.Label25.TabIndex = 206
        Me.Label25.Text = "LEUKOCYTES"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtNEUT1
        '
        Me.txtNEUT1.BackColor = System.Drawing.Color.White
        Me.txtNEUT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNEUT1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNEUT1.Location = New System.Drawing.Point(91, 289)
        Me.txtNEUT1.Name = "txtNEUT1"
        Me.txtNEUT1.Size = New System.Drawing.Size(99, 26)
        Me.txtNEUT1.TabIndex = 117
        Me.txtNEUT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMXD1
        '
        Me.txtMXD1.BackColor = System.Drawing.Color.White
        Me.txtMXD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMXD1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMXD1.Location = New System.Drawing.Point(91, 247)
        Me.txtMXD1.Name = "txtMXD1"
        Me.txtMXD1.Size = New System.Drawing.Size(99, 26)
        Me.txtMXD1.TabIndex = 116
        Me.txtMXD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLYM1
        '
        Me.txtLYM1.BackColor = System.Drawing.Color.White
        Me.txtLYM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLYM1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLYM1.Location = New System.Drawing.Point(91, 205)
        Me.txtLYM1.Name = "txtLYM1"
        Me.txtLYM1.Size = New System.Drawing.Size(99, 26)
        Me.txtLYM1.TabIndex = 115
        Me.txtLYM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNEUT
        '
        Me.txtNEUT.BackColor = System.Drawing.Color.White
        Me.txtNEUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNEUT.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNEUT.Location = New System.Drawing.Point(91, 163)
        Me.txtNEUT.Name = "txtNEUT"
        Me.txtNEUT.Size = New System.Drawing.Size(99, 26)
        Me.txtNEUT.TabIndex = 114
        Me.txtNEUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMXD
        '
        Me.txtMXD.BackColor = System.Drawing.Color.White
        Me.txtMXD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMXD.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMXD.Location = New System.Drawing.Point(91, 121)
        Me.txtMXD.Name = "txtMXD"
        Me.txtMXD.Size = New System.Drawing.Size(99, 26)
        Me.txtMXD.TabIndex = 113
        Me.txtMXD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLYM
        '
        Me.txtLYM.BackColor = System.Drawing.Color.White
        Me.txtLYM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLYM.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLYM.Location = New System.Drawing.Point(91, 79)
        Me.txtLYM.Name = "txtLYM"
        Me.txtLYM.Size = New System.Drawing.Size(99, 26)
        Me.txtLYM.TabIndex = 112
        Me.txtLYM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(16, 472)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 13)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "Leukocytes"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(16, 293)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 19)
        Me.Label21.TabIndex = 108
        Me.Label21.Text = "NEUT #"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(16, 251)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 19)
        Me.Label20.TabIndex = 107
        Me.Label20.Text = "MXD #"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(16, 209)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 19)
        Me.Label18.TabIndex = 106
        Me.Label18.Text = "LYM #"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(16, 167)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 19)
        Me.Label15.TabIndex = 103
        Me.Label15.Text = "NEUT %"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(16, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 19)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "MXD %"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(16, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 19)
        Me.Label13.TabIndex = 101
        Me.Label13.Text = "LYM %"
        '
        'txtWBC
        '
        Me.txtWBC.BackColor = System.Drawing.Color.White
        Me.txtWBC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWBC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWBC.Location = New System.Drawing.Point(91, 37)
        Me.txtWBC.Name = "txtWBC"
        Me.txtWBC.Size = New System.Drawing.Size(99, 26)
        Me.txtWBC.TabIndex = 100
        Me.txtWBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 19)
        Me.Label9.TabIndex = 99
        Me.Label9.Text = "WBC"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(1133, 441)
        Me.ShapeContainer2.TabIndex = 256
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(756, 7)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(364, 352)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(8, 7)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(364, 352)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(382, 7)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(364, 352)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cmdLast)
        Me.Panel5.Controls.Add(Me.cmdNext)
        Me.Panel5.Controls.Add(Me.cmdPrev)
        Me.Panel5.Controls.Add(Me.cmdFirst)
        Me.Panel5.Location = New System.Drawing.Point(1, 567)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(193, 40)
        Me.Panel5.TabIndex = 175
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(708, 53)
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
        Me.cboDoctorName.Location = New System.Drawing.Point(551, 69)
        Me.cboDoctorName.MaxDropDownItems = 5
        Me.cboDoctorName.Name = "cboDoctorName"
        Me.cboDoctorName.Size = New System.Drawing.Size(394, 26)
        Me.cboDoctorName.TabIndex = 102
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(477, 7)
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
        Me.cboTitle.Location = New System.Drawing.Point(442, 23)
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
        Me.Label4.Location = New System.Drawing.Point(469, 53)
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
        Me.Label3.Location = New System.Drawing.Point(353, 53)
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
        Me.Label2.Location = New System.Drawing.Point(250, 53)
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
        Me.Label1.Location = New System.Drawing.Point(1003, 7)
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
        Me.cboAgeType.Location = New System.Drawing.Point(340, 69)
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
        Me.cboGender.Location = New System.Drawing.Point(442, 69)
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
        Me.txtAge.Location = New System.Drawing.Point(204, 69)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(128, 26)
        Me.txtAge.TabIndex = 93
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(950, 23)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(175, 26)
        Me.txtMobileNo.TabIndex = 92
        '
        'txtPatientName
        '
        Me.txtPatientName.BackColor = System.Drawing.Color.White
        Me.txtPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPatientName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatientName.Location = New System.Drawing.Point(551, 23)
        Me.txtPatientName.Name = "txtPatientName"
        Me.txtPatientName.Size = New System.Drawing.Size(394, 26)
        Me.txtPatientName.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(707, 7)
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
        Me.Label19.Location = New System.Drawing.Point(364, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "Lab No."
        '
        'txtVchNo
        '
        Me.txtVchNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVchNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVchNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVchNo.Location = New System.Drawing.Point(340, 23)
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
        Me.Label29.Location = New System.Drawing.Point(251, 7)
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
        Me.dtpDate.Location = New System.Drawing.Point(204, 23)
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
        Me.lblHeader.Size = New System.Drawing.Size(136, 30)
        Me.lblHeader.TabIndex = 6
        Me.lblHeader.Text = "CBC ENTRY"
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
        'frmCBCEntry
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
        Me.Name = "frmCBCEntry"
        Me.Text = "CBC ENTRY"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.fra2.ResumeLayout(False)
        Me.fra2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
