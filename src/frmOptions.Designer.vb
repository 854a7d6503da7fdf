<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkBarcode = New System.Windows.Forms.CheckBox()
        Me.cboSoftware = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCBCPrice = New System.Windows.Forms.TextBox()
        Me.cboComport = New System.Windows.Forms.ComboBox()
        Me.cboBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkMobile = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.chkDisableMenuBar = New System.Windows.Forms.CheckBox()
        Me.chkAskTestReport = New System.Windows.Forms.CheckBox()
        Me.chkDoctor = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOT6 = New System.Windows.Forms.TextBox()
        Me.txtOT7 = New System.Windows.Forms.TextBox()
        Me.txtOT8 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkBillNo = New System.Windows.Forms.CheckBox()
        Me.chkWidal = New System.Windows.Forms.CheckBox()
        Me.cboAskForPrinting = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkFitScreen = New System.Windows.Forms.CheckBox()
        Me.txtOT9 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Controls.Add(Me.cmdApply)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 48)
        Me.Panel1.TabIndex = 3
        Me.Panel1.TabStop = True
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(8, 11)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(102, 25)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "OPTIONS"
        '
        'cmdApply
        '
        Me.cmdApply.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdApply.BackColor = System.Drawing.Color.White
        Me.cmdApply.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdApply.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.ForeColor = System.Drawing.Color.SeaGreen
        Me.cmdApply.Location = New System.Drawing.Point(398, 11)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(86, 29)
        Me.cmdApply.TabIndex = 5
        Me.cmdApply.Text = "&Apply"
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 459)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(496, 18)
        Me.Panel3.TabIndex = 173
        '
        'chkBarcode
        '
        Me.chkBarcode.AutoSize = True
        Me.chkBarcode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBarcode.Location = New System.Drawing.Point(14, 74)
        Me.chkBarcode.Name = "chkBarcode"
        Me.chkBarcode.Size = New System.Drawing.Size(114, 17)
        Me.chkBarcode.TabIndex = 174
        Me.chkBarcode.Text = "Input Barcode No."
        Me.chkBarcode.UseVisualStyleBackColor = True
        '
        'cboSoftware
        '
        Me.cboSoftware.AllowDrop = True
        Me.cboSoftware.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboSoftware.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSoftware.BackColor = System.Drawing.Color.White
        Me.cboSoftware.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSoftware.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSoftware.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSoftware.FormattingEnabled = True
        Me.cboSoftware.Items.AddRange(New Object() {"Lab Management", "Collection Centre", "Both"})
        Me.cboSoftware.Location = New System.Drawing.Point(31, 80)
        Me.cboSoftware.MaxDropDownItems = 5
        Me.cboSoftware.Name = "cboSoftware"
        Me.cboSoftware.Size = New System.Drawing.Size(122, 26)
        Me.cboSoftware.TabIndex = 175
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(37, 275)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 13)
        Me.Label19.TabIndex = 180
        Me.Label19.Text = "CBC Test Rate"
        '
        'txtCBCPrice
        '
        Me.txtCBCPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCBCPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCBCPrice.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCBCPrice.Location = New System.Drawing.Point(14, 291)
        Me.txtCBCPrice.Name = "txtCBCPrice"
        Me.txtCBCPrice.Size = New System.Drawing.Size(126, 26)
        Me.txtCBCPrice.TabIndex = 179
        Me.txtCBCPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboComport
        '
        Me.cboComport.AllowDrop = True
        Me.cboComport.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboComport.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboComport.BackColor = System.Drawing.Color.White
        Me.cboComport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboComport.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboComport.FormattingEnabled = True
        Me.cboComport.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboComport.Location = New System.Drawing.Point(31, 112)
        Me.cboComport.MaxDropDownItems = 5
        Me.cboComport.Name = "cboComport"
        Me.cboComport.Size = New System.Drawing.Size(122, 26)
        Me.cboComport.TabIndex = 181
        '
        'cboBaudRate
        '
        Me.cboBaudRate.AllowDrop = True
        Me.cboBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBaudRate.BackColor = System.Drawing.Color.White
        Me.cboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaudRate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBaudRate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaudRate.FormattingEnabled = True
        Me.cboBaudRate.Items.AddRange(New Object() {"9600", "38400", "57600", "115200"})
        Me.cboBaudRate.Location = New System.Drawing.Point(31, 144)
        Me.cboBaudRate.MaxDropDownItems = 5
        Me.cboBaudRate.Name = "cboBaudRate"
        Me.cboBaudRate.Size = New System.Drawing.Size(122, 26)
        Me.cboBaudRate.TabIndex = 182
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(42, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "Comport"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(42, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "Baud Rate"
        '
        'chkMobile
        '
        Me.chkMobile.AutoSize = True
        Me.chkMobile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMobile.Location = New System.Drawing.Point(12, 109)
        Me.chkMobile.Name = "chkMobile"
        Me.chkMobile.Size = New System.Drawing.Size(134, 17)
        Me.chkMobile.TabIndex = 185
        Me.chkMobile.Text = "Mobile no. Compulsory"
        Me.chkMobile.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAccountName)
        Me.GroupBox1.Controls.Add(Me.cboSoftware)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboComport)
        Me.GroupBox1.Controls.Add(Me.cboBaudRate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(430, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(54, 36)
        Me.GroupBox1.TabIndex = 186
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'lblAccountName
        '
        Me.lblAccountName.AutoSize = True
        Me.lblAccountName.BackColor = System.Drawing.Color.Transparent
        Me.lblAccountName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountName.ForeColor = System.Drawing.Color.Black
        Me.lblAccountName.Location = New System.Drawing.Point(71, 0)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(271, 13)
        Me.lblAccountName.TabIndex = 179
        Me.lblAccountName.Text = "Select Collection Centre / Simple Lab Magment"
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 14
        Me.LineShape2.X2 = 482
        Me.LineShape2.Y1 = 60
        Me.LineShape2.Y2 = 60
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(496, 477)
        Me.ShapeContainer1.TabIndex = 187
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 14
        Me.LineShape1.X2 = 482
        Me.LineShape1.Y1 = 348
        Me.LineShape1.Y2 = 348
        '
        'chkDisableMenuBar
        '
        Me.chkDisableMenuBar.AutoSize = True
        Me.chkDisableMenuBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisableMenuBar.Location = New System.Drawing.Point(13, 144)
        Me.chkDisableMenuBar.Name = "chkDisableMenuBar"
        Me.chkDisableMenuBar.Size = New System.Drawing.Size(131, 17)
        Me.chkDisableMenuBar.TabIndex = 188
        Me.chkDisableMenuBar.Text = "Disable Side Menu Bar"
        Me.chkDisableMenuBar.UseVisualStyleBackColor = True
        '
        'chkAskTestReport
        '
        Me.chkAskTestReport.AutoSize = True
        Me.chkAskTestReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAskTestReport.Location = New System.Drawing.Point(13, 179)
        Me.chkAskTestReport.Name = "chkAskTestReport"
        Me.chkAskTestReport.Size = New System.Drawing.Size(216, 17)
        Me.chkAskTestReport.TabIndex = 189
        Me.chkAskTestReport.Text = "Ask For Test Report After Patient Entry"
        Me.chkAskTestReport.UseVisualStyleBackColor = True
        '
        'chkDoctor
        '
        Me.chkDoctor.AutoSize = True
        Me.chkDoctor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDoctor.Location = New System.Drawing.Point(13, 214)
        Me.chkDoctor.Name = "chkDoctor"
        Me.chkDoctor.Size = New System.Drawing.Size(166, 17)
        Me.chkDoctor.TabIndex = 190
        Me.chkDoctor.Text = "Test Doctor Wise Commission"
        Me.chkDoctor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(195, 326)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 19)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Write as Field's"
        '
        'txtOT6
        '
        Me.txtOT6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOT6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOT6.Location = New System.Drawing.Point(14, 377)
        Me.txtOT6.Name = "txtOT6"
        Me.txtOT6.Size = New System.Drawing.Size(159, 26)
        Me.txtOT6.TabIndex = 192
        Me.txtOT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOT7
        '
        Me.txtOT7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOT7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOT7.Location = New System.Drawing.Point(173, 377)
        Me.txtOT7.Name = "txtOT7"
        Me.txtOT7.Size = New System.Drawing.Size(152, 26)
        Me.txtOT7.TabIndex = 193
        Me.txtOT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOT8
        '
        Me.txtOT8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOT8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOT8.Location = New System.Drawing.Point(325, 377)
        Me.txtOT8.Name = "txtOT8"
        Me.txtOT8.Size = New System.Drawing.Size(159, 26)
        Me.txtOT8.TabIndex = 194
        Me.txtOT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(64, 361)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 195
        Me.Label4.Text = "Category"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(226, 361)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 196
        Me.Label5.Text = "Weight"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(369, 361)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 197
        Me.Label6.Text = "Deparment"
        '
        'chkBillNo
        '
        Me.chkBillNo.AutoSize = True
        Me.chkBillNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBillNo.Location = New System.Drawing.Point(300, 74)
        Me.chkBillNo.Name = "chkBillNo"
        Me.chkBillNo.Size = New System.Drawing.Size(87, 17)
        Me.chkBillNo.TabIndex = 198
        Me.chkBillNo.Text = "Optimize Lan"
        Me.chkBillNo.UseVisualStyleBackColor = True
        '
        'chkWidal
        '
        Me.chkWidal.AutoSize = True
        Me.chkWidal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWidal.Location = New System.Drawing.Point(300, 109)
        Me.chkWidal.Name = "chkWidal"
        Me.chkWidal.Size = New System.Drawing.Size(145, 17)
        Me.chkWidal.TabIndex = 199
        Me.chkWidal.Text = "Change Widal Perameter"
        Me.chkWidal.UseVisualStyleBackColor = True
        '
        'cboAskForPrinting
        '
        Me.cboAskForPrinting.AllowDrop = True
        Me.cboAskForPrinting.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboAskForPrinting.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAskForPrinting.BackColor = System.Drawing.Color.White
        Me.cboAskForPrinting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAskForPrinting.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAskForPrinting.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAskForPrinting.FormattingEnabled = True
        Me.cboAskForPrinting.Items.AddRange(New Object() {"Dont Print", "Ask then Print", "Ask then Preview", "Use Multiple Format"})
        Me.cboAskForPrinting.Location = New System.Drawing.Point(151, 291)
        Me.cboAskForPrinting.MaxDropDownItems = 5
        Me.cboAskForPrinting.Name = "cboAskForPrinting"
        Me.cboAskForPrinting.Size = New System.Drawing.Size(332, 26)
        Me.cboAskForPrinting.TabIndex = 200
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(192, 275)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 13)
        Me.Label7.TabIndex = 201
        Me.Label7.Text = "Ask For Receipt Printing after Patient Entry"
        '
        'chkFitScreen
        '
        Me.chkFitScreen.AutoSize = True
        Me.chkFitScreen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFitScreen.Location = New System.Drawing.Point(300, 144)
        Me.chkFitScreen.Name = "chkFitScreen"
        Me.chkFitScreen.Size = New System.Drawing.Size(156, 17)
        Me.chkFitScreen.TabIndex = 202
        Me.chkFitScreen.Text = "Always Full Screen Size"
        Me.chkFitScreen.UseVisualStyleBackColor = True
        '
        'txtOT9
        '
        Me.txtOT9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOT9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOT9.Location = New System.Drawing.Point(14, 427)
        Me.txtOT9.Name = "txtOT9"
        Me.txtOT9.Size = New System.Drawing.Size(159, 26)
        Me.txtOT9.TabIndex = 203
        Me.txtOT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(64, 411)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 204
        Me.Label8.Text = "Remarks"
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 477)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtOT9)
        Me.Controls.Add(Me.chkFitScreen)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboAskForPrinting)
        Me.Controls.Add(Me.chkWidal)
        Me.Controls.Add(Me.chkBillNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtOT8)
        Me.Controls.Add(Me.txtOT7)
        Me.Controls.Add(Me.txtOT6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkDoctor)
        Me.Controls.Add(Me.chkAskTestReport)
        Me.Controls.Add(Me.chkDisableMenuBar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkMobile)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtCBCPrice)
        Me.Controls.Add(Me.chkBarcode)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.Text = "OPTIONS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblHeader As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cmdApply As Button
    Friend WithEvents chkBarcode As CheckBox
    Friend WithEvents cboSoftware As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtCBCPrice As TextBox
    Friend WithEvents cboComport As ComboBox
    Friend WithEvents cboBaudRate As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents chkMobile As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblAccountName As Label
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents chkDisableMenuBar As CheckBox
    Friend WithEvents chkAskTestReport As CheckBox
    Friend WithEvents chkDoctor As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtOT6 As TextBox
    Friend WithEvents txtOT7 As TextBox
    Friend WithEvents txtOT8 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents chkBillNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkWidal As CheckBox
    Friend WithEvents cboAskForPrinting As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents chkFitScreen As CheckBox
    Friend WithEvents txtOT9 As TextBox
    Friend WithEvents Label8 As Label
End Class
