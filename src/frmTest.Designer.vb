Partial Class frmTest
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTest))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.fraOtherRanges = New System.Windows.Forms.Panel()
        Me.cmd1_2 = New System.Windows.Forms.Button()
        Me.cmd1_1 = New System.Windows.Forms.Button()
        Me.cmd1_0 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFCHMaxRange = New System.Windows.Forms.TextBox()
        Me.txtFCHMinRange = New System.Windows.Forms.TextBox()
        Me.txtFCHNormalRange = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtMCHMaxRange = New System.Windows.Forms.TextBox()
        Me.txtMCHMinRange = New System.Windows.Forms.TextBox()
        Me.txtMCHNormalRange = New System.Windows.Forms.TextBox()
        Me.txtFMaxRange = New System.Windows.Forms.TextBox()
        Me.txtFMinRange = New System.Windows.Forms.TextBox()
        Me.txtFNormalRange = New System.Windows.Forms.TextBox()
        Me.txtMMaxRange = New System.Windows.Forms.TextBox()
        Me.txtMMinRange = New System.Windows.Forms.TextBox()
        Me.txtMNormalRange = New System.Windows.Forms.TextBox()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSubGroupID = New System.Windows.Forms.TextBox()
        Me.txtTestGroupID = New System.Windows.Forms.TextBox()
        Me.txtTestID = New System.Windows.Forms.TextBox()
        Me.chkUnderLine = New System.Windows.Forms.CheckBox()
        Me.chkBold = New System.Windows.Forms.CheckBox()
        Me.chkWidalTest = New System.Windows.Forms.CheckBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.lblTestDown = New System.Windows.Forms.Label()
        Me.lblTestUp = New System.Windows.Forms.Label()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.txtMethod = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTestNotes = New System.Windows.Forms.TextBox()
        Me.txtTestMethod = New System.Windows.Forms.TextBox()
        Me.cmdAdd1 = New System.Windows.Forms.Button()
        Me.txtUpperRange = New System.Windows.Forms.TextBox()
        Me.txtLowerRange = New System.Windows.Forms.TextBox()
        Me.txtNormalRange = New System.Windows.Forms.TextBox()
        Me.txtDefaultValue = New System.Windows.Forms.TextBox()
        Me.txtUnits = New System.Windows.Forms.TextBox()
        Me.txtTestName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtShortName = New System.Windows.Forms.TextBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtSubGroupName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTestGroupName = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.fraOtherRanges.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.Controls.Add(Me.cmdDelete)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(988, 50)
        Me.Panel1.TabIndex = 4
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.White
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(811, 9)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(80, 29)
        Me.cmdDelete.TabIndex = 5
        Me.cmdDelete.Text = "De&lete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.White
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(725, 9)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(80, 29)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.White
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(896, 9)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 29)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(13, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(131, 29)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "TEST ENTRY"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LavenderBlush
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtShortName)
        Me.Panel2.Controls.Add(Me.txtCost)
        Me.Panel2.Controls.Add(Me.txtSubGroupName)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cboTestGroupName)
        Me.Panel2.Location = New System.Drawing.Point(12, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(964, 585)
        Me.Panel2.TabIndex = 0
        Me.Panel2.TabStop = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.fraOtherRanges)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.chkUnderLine)
        Me.Panel3.Controls.Add(Me.chkBold)
        Me.Panel3.Controls.Add(Me.chkWidalTest)
        Me.Panel3.Controls.Add(Me.Grid)
        Me.Panel3.Controls.Add(Me.lblTestDown)
        Me.Panel3.Controls.Add(Me.lblTestUp)
        Me.Panel3.Controls.Add(Me.cmdAdd)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.txtNotes)
        Me.Panel3.Controls.Add(Me.txtMethod)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtTestNotes)
        Me.Panel3.Controls.Add(Me.txtTestMethod)
        Me.Panel3.Controls.Add(Me.cmdAdd1)
        Me.Panel3.Controls.Add(Me.txtUpperRange)
        Me.Panel3.Controls.Add(Me.txtLowerRange)
        Me.Panel3.Controls.Add(Me.txtNormalRange)
        Me.Panel3.Controls.Add(Me.txtDefaultValue)
        Me.Panel3.Controls.Add(Me.txtUnits)
        Me.Panel3.Controls.Add(Me.txtTestName)
        Me.Panel3.Location = New System.Drawing.Point(-1, 61)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(964, 523)
        Me.Panel3.TabIndex = 129
        '
        'fraOtherRanges
        '
        Me.fraOtherRanges.BackColor = System.Drawing.Color.PaleTurquoise
        Me.fraOtherRanges.Controls.Add(Me.cmd1_2)
        Me.fraOtherRanges.Controls.Add(Me.cmd1_1)
        Me.fraOtherRanges.Controls.Add(Me.cmd1_0)
        Me.fraOtherRanges.Controls.Add(Me.Label28)
        Me.fraOtherRanges.Controls.Add(Me.Label27)
        Me.fraOtherRanges.Controls.Add(Me.Label26)
        Me.fraOtherRanges.Controls.Add(Me.Label25)
        Me.fraOtherRanges.Controls.Add(Me.Label24)
        Me.fraOtherRanges.Controls.Add(Me.Label23)
        Me.fraOtherRanges.Controls.Add(Me.Label22)
        Me.fraOtherRanges.Controls.Add(Me.Label21)
        Me.fraOtherRanges.Controls.Add(Me.Label20)
        Me.fraOtherRanges.Controls.Add(Me.txtFCHMaxRange)
        Me.fraOtherRanges.Controls.Add(Me.txtFCHMinRange)
        Me.fraOtherRanges.Controls.Add(Me.txtFCHNormalRange)
        Me.fraOtherRanges.Controls.Add(Me.Label19)
        Me.fraOtherRanges.Controls.Add(Me.Label17)
        Me.fraOtherRanges.Controls.Add(Me.Label16)
        Me.fraOtherRanges.Controls.Add(Me.txtMCHMaxRange)
        Me.fraOtherRanges.Controls.Add(Me.txtMCHMinRange)
        Me.fraOtherRanges.Controls.Add(Me.txtMCHNormalRange)
        Me.fraOtherRanges.Controls.Add(Me.txtFMaxRange)
        Me.fraOtherRanges.Controls.Add(Me.txtFMinRange)
        Me.fraOtherRanges.Controls.Add(Me.txtFNormalRange)
        Me.fraOtherRanges.Controls.Add(Me.txtMMaxRange)
        Me.fraOtherRanges.Controls.Add(Me.txtMMinRange)
        Me.fraOtherRanges.Controls.Add(Me.txtMNormalRange)
        Me.fraOtherRanges.Controls.Add(Me.lblClose)
        Me.fraOtherRanges.Controls.Add(Me.Label18)
        Me.fraOtherRanges.Location = New System.Drawing.Point(207, 117)
        Me.fraOtherRanges.Name = "fraOtherRanges"
        Me.fraOtherRanges.Size = New System.Drawing.Size(586, 239)
        Me.fraOtherRanges.TabIndex = 179
        Me.fraOtherRanges.Visible = False
        '
        'cmd1_2
        '
        Me.cmd1_2.BackColor = System.Drawing.Color.White
        Me.cmd1_2.BackgroundImage = CType(resources.GetObject("cmd1_2.BackgroundImage"), System.Drawing.Image)
        Me.cmd1_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1_2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmd1_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd1_2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1_2.Location = New System.Drawing.Point(534, 147)
        Me.cmd1_2.Name = "cmd1_2"
        Me.cmd1_2.Size = New System.Drawing.Size(28, 26)
        Me.cmd1_2.TabIndex = 233
        Me.cmd1_2.UseVisualStyleBackColor = False
        '
        'cmd1_1
        '
        Me.cmd1_1.BackColor = System.Drawing.Color.White
        Me.cmd1_1.BackgroundImage = CType(resources.GetObject("cmd1_1.BackgroundImage"), System.Drawing.Image)
        Me.cmd1_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1_1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmd1_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd1_1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1_1.Location = New System.Drawing.Point(534, 98)
        Me.cmd1_1.Name = "cmd1_1"
        Me.cmd1_1.Size = New System.Drawing.Size(28, 26)
        Me.cmd1_1.TabIndex = 232
        Me.cmd1_1.UseVisualStyleBackColor = False
        '
        'cmd1_0
        '
        Me.cmd1_0.BackColor = System.Drawing.Color.White
        Me.cmd1_0.BackgroundImage = CType(resources.GetObject("cmd1_0.BackgroundImage"), System.Drawing.Image)
        Me.cmd1_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmd1_0.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmd1_0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd1_0.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1_0.Location = New System.Drawing.Point(534, 49)
        Me.cmd1_0.Name = "cmd1_0"
        Me.cmd1_0.Size = New System.Drawing.Size(28, 26)
        Me.cmd1_0.TabIndex = 231
        Me.cmd1_0.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(439, 180)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 13)
        Me.Label28.TabIndex = 230
        Me.Label28.Text = "Max Range"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(438, 131)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 13)
        Me.Label27.TabIndex = 229
        Me.Label27.Text = "Max Range"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(438, 82)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 13)
        Me.Label26.TabIndex = 228
        Me.Label26.Text = "Max Range"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(438, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 227
        Me.Label25.Text = "Max Range"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(331, 180)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 226
        Me.Label24.Text = "Min Range"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(330, 131)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 225
        Me.Label23.Text = "Min Range"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(330, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 224
        Me.Label22.Text = "Min Range"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(330, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 223
        Me.Label21.Text = "Min Range"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(13, 180)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 13)
        Me.Label20.TabIndex = 222
        Me.Label20.Text = "Female Child Normal Range"
        '
        'txtFCHMaxRange
        '
        Me.txtFCHMaxRange.BackColor = System.Drawing.Color.White
        Me.txtFCHMaxRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFCHMaxRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFCHMaxRange.Location = New System.Drawing.Point(419, 196)
        Me.txtFCHMaxRange.Name = "txtFCHMaxRange"
        Me.txtFCHMaxRange.Size = New System.Drawing.Size(110, 26)
        Me.txtFCHMaxRange.TabIndex = 221
        '
        'txtFCHMinRange
        '
        Me.txtFCHMinRange.BackColor = System.Drawing.Color.White
        Me.txtFCHMinRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFCHMinRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFCHMinRange.Location = New System.Drawing.Point(309, 196)
        Me.txtFCHMinRange.Name = "txtFCHMinRange"
        Me.txtFCHMinRange.Size = New System.Drawing.Size(110, 26)
        Me.txtFCHMinRange.TabIndex = 220
        '
        'txtFCHNormalRange
        '
        Me.txtFCHNormalRange.BackColor = System.Drawing.Color.White
        Me.txtFCHNormalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFCHNormalRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFCHNormalRange.Location = New System.Drawing.Point(8, 196)
        Me.txtFCHNormalRange.Name = "txtFCHNormalRange"
        Me.txtFCHNormalRange.Size = New System.Drawing.Size(301, 26)
        Me.txtFCHNormalRange.TabIndex = 219
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(13, 131)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 13)
        Me.Label19.TabIndex = 218
        Me.Label19.Text = "Male Child Normal Range"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(13, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 13)
        Me.Label17.TabIndex = 217
        Me.Label17.Text = "Female Normal Range"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(13, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 13)
        Me.Label16.TabIndex = 216
        Me.Label16.Text = "Male Normal Range"
        '
        'txtMCHMaxRange
        '
        Me.txtMCHMaxRange.BackColor = System.Drawing.Color.White
        Me.txtMCHMaxRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMCHMaxRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCHMaxRange.Location = New System.Drawing.Point(418, 147)
        Me.txtMCHMaxRange.Name = "txtMCHMaxRange"
        Me.txtMCHMaxRange.Size = New System.Drawing.Size(110, 26)
        Me.txtMCHMaxRange.TabIndex = 215
        '
        'txtMCHMinRange
        '
        Me.txtMCHMinRange.BackColor = System.Drawing.Color.White
        Me.txtMCHMinRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMCHMinRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCHMinRange.Location = New System.Drawing.Point(308, 147)
        Me.txtMCHMinRange.Name = "txtMCHMinRange"
        Me.txtMCHMinRange.Size = New System.Drawing.Size(110, 26)
        Me.txtMCHMinRange.TabIndex = 214
        '
        'txtMCHNormalRange
        '
        Me.txtMCHNormalRange.BackColor = System.Drawing.Color.White
        Me.txtMCHNormalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMCHNormalRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCHNormalRange.Location = New System.Drawing.Point(7, 147)
        Me.txtMCHNormalRange.Name = "txtMCHNormalRange"
        Me.txtMCHNormalRange.Size = New System.Drawing.Size(301, 26)
        Me.txtMCHNormalRange.TabIndex = 213
        '
        'txtFMaxRange
        '
        Me.txtFMaxRange.BackColor = System.Drawing.Color.White
        Me.txtFMaxRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFMaxRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFMaxRange.Location = New System.Drawing.Point(418, 98)
        Me.txtFMaxRange.Name = "txtFMaxRange"
        Me.txtFMaxRange.Size = New System.Drawing.Size(110, 26)
        Me.txtFMaxRange.TabIndex = 212
        '
        'txtFMinRange
        '
        Me.txtFMinRange.BackColor = System.Drawing.Color.White
        Me.txtFMinRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFMinRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFMinRange.Location = New System.Drawing.Point(308, 98)
        Me.txtFMinRange.Name = "txtFMinRange"
        Me.txtFMinRange.Size = New System.Drawing.Size(110, 26)
        Me.txtFMinRange.TabIndex = 211
        '
        'txtFNormalRange
        '
        Me.txtFNormalRange.BackColor = System.Drawing.Color.White
        Me.txtFNormalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFNormalRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFNormalRange.Location = New System.Drawing.Point(7, 98)
        Me.txtFNormalRange.Name = "txtFNormalRange"
        Me.txtFNormalRange.Size = New System.Drawing.Size(301, 26)
        Me.txtFNormalRange.TabIndex = 210
        '
        'txtMMaxRange
        '
        Me.txtMMaxRange.BackColor = System.Drawing.Color.White
        Me.txtMMaxRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMMaxRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMMaxRange.Location = New System.Drawing.Point(418, 49)
        Me.txtMMaxRange.Name = "txtMMaxRange"
        Me.txtMMaxRange.Size = New System.Drawing.Size(110, 26)
        Me.txtMMaxRange.TabIndex = 209
        '
        'txtMMinRange
        '
        Me.txtMMinRange.BackColor = System.Drawing.Color.White
        Me.txtMMinRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMMinRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMMinRange.Location = New System.Drawing.Point(308, 49)
        Me.txtMMinRange.Name = "txtMMinRange"
        Me.txtMMinRange.Size = New System.Drawing.Size(110, 26)
        Me.txtMMinRange.TabIndex = 208
        '
        'txtMNormalRange
        '
        Me.txtMNormalRange.BackColor = System.Drawing.Color.White
        Me.txtMNormalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMNormalRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMNormalRange.Location = New System.Drawing.Point(7, 49)
        Me.txtMNormalRange.Name = "txtMNormalRange"
        Me.txtMNormalRange.Size = New System.Drawing.Size(301, 26)
        Me.txtMNormalRange.TabIndex = 207
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.Indigo
        Me.lblClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Location = New System.Drawing.Point(562, 1)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(18, 19)
        Me.lblClose.TabIndex = 206
        Me.lblClose.Text = "X"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Indigo
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(586, 23)
        Me.Label18.TabIndex = 205
        Me.Label18.Text = "ENTER NORMAL RANGE'S"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gray
        Me.GroupBox1.Controls.Add(Me.txtSubGroupID)
        Me.GroupBox1.Controls.Add(Me.txtTestGroupID)
        Me.GroupBox1.Controls.Add(Me.txtTestID)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 181)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 163)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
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
        'txtTestGroupID
        '
        Me.txtTestGroupID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestGroupID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestGroupID.Location = New System.Drawing.Point(6, 58)
        Me.txtTestGroupID.Name = "txtTestGroupID"
        Me.txtTestGroupID.Size = New System.Drawing.Size(35, 27)
        Me.txtTestGroupID.TabIndex = 17
        '
        'txtTestID
        '
        Me.txtTestID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestID.Location = New System.Drawing.Point(6, 23)
        Me.txtTestID.Name = "txtTestID"
        Me.txtTestID.Size = New System.Drawing.Size(35, 27)
        Me.txtTestID.TabIndex = 16
        '
        'chkUnderLine
        '
        Me.chkUnderLine.AutoSize = True
        Me.chkUnderLine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUnderLine.Location = New System.Drawing.Point(751, 153)
        Me.chkUnderLine.Name = "chkUnderLine"
        Me.chkUnderLine.Size = New System.Drawing.Size(71, 17)
        Me.chkUnderLine.TabIndex = 15
        Me.chkUnderLine.Text = "Underline"
        Me.chkUnderLine.UseVisualStyleBackColor = True
        '
        'chkBold
        '
        Me.chkBold.AutoSize = True
        Me.chkBold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBold.Location = New System.Drawing.Point(751, 134)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(69, 17)
        Me.chkBold.TabIndex = 14
        Me.chkBold.Text = "Title Bold"
        Me.chkBold.UseVisualStyleBackColor = True
        '
        'chkWidalTest
        '
        Me.chkWidalTest.AutoSize = True
        Me.chkWidalTest.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkWidalTest.FlatAppearance.BorderSize = 3
        Me.chkWidalTest.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.chkWidalTest.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Lime
        Me.chkWidalTest.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.chkWidalTest.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWidalTest.Location = New System.Drawing.Point(751, 115)
        Me.chkWidalTest.Name = "chkWidalTest"
        Me.chkWidalTest.Size = New System.Drawing.Size(76, 17)
        Me.chkWidalTest.TabIndex = 13
        Me.chkWidalTest.Text = "Widal Test"
        Me.chkWidalTest.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle3
        Me.Grid.Location = New System.Drawing.Point(10, 170)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersWidth = 25
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(940, 238)
        Me.Grid.TabIndex = 148
        '
        'lblTestDown
        '
        Me.lblTestDown.AutoSize = True
        Me.lblTestDown.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestDown.ForeColor = System.Drawing.Color.Black
        Me.lblTestDown.Location = New System.Drawing.Point(866, 411)
        Me.lblTestDown.Name = "lblTestDown"
        Me.lblTestDown.Size = New System.Drawing.Size(66, 13)
        Me.lblTestDown.TabIndex = 147
        Me.lblTestDown.Text = "Down Test"
        '
        'lblTestUp
        '
        Me.lblTestUp.AutoSize = True
        Me.lblTestUp.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestUp.ForeColor = System.Drawing.Color.Black
        Me.lblTestUp.Location = New System.Drawing.Point(810, 411)
        Me.lblTestUp.Name = "lblTestUp"
        Me.lblTestUp.Size = New System.Drawing.Size(50, 13)
        Me.lblTestUp.TabIndex = 146
        Me.lblTestUp.Text = "Up Test"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.White
        Me.cmdAdd.Location = New System.Drawing.Point(869, 133)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(79, 31)
        Me.cmdAdd.TabIndex = 16
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(546, 422)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 13)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "Comments / Notes"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(104, 422)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 142
        Me.Label6.Text = "Method"
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(255, 438)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(695, 74)
        Me.txtNotes.TabIndex = 141
        '
        'txtMethod
        '
        Me.txtMethod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMethod.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMethod.Location = New System.Drawing.Point(10, 438)
        Me.txtMethod.Multiline = True
        Me.txtMethod.Name = "txtMethod"
        Me.txtMethod.Size = New System.Drawing.Size(239, 74)
        Me.txtMethod.TabIndex = 140
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(411, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 13)
        Me.Label14.TabIndex = 138
        Me.Label14.Text = "Test Notes / Comments"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(749, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 137
        Me.Label13.Text = "Test Method"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(561, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 136
        Me.Label12.Text = "Max Range"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(411, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Min Range"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(10, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Normal Range"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(748, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Default Value"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(411, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Unit"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Test Name"
        '
        'txtTestNotes
        '
        Me.txtTestNotes.BackColor = System.Drawing.Color.White
        Me.txtTestNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestNotes.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestNotes.Location = New System.Drawing.Point(411, 137)
        Me.txtTestNotes.Multiline = True
        Me.txtTestNotes.Name = "txtTestNotes"
        Me.txtTestNotes.Size = New System.Drawing.Size(336, 27)
        Me.txtTestNotes.TabIndex = 12
        '
        'txtTestMethod
        '
        Me.txtTestMethod.BackColor = System.Drawing.Color.White
        Me.txtTestMethod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestMethod.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestMethod.Location = New System.Drawing.Point(748, 85)
        Me.txtTestMethod.Name = "txtTestMethod"
        Me.txtTestMethod.Size = New System.Drawing.Size(200, 26)
        Me.txtTestMethod.TabIndex = 11
        '
        'cmdAdd1
        '
        Me.cmdAdd1.BackColor = System.Drawing.Color.White
        Me.cmdAdd1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdAdd1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAdd1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd1.Image = My.Resources.Resources.plus
        Me.cmdAdd1.Location = New System.Drawing.Point(716, 85)
        Me.cmdAdd1.Name = "cmdAdd1"
        Me.cmdAdd1.Size = New System.Drawing.Size(28, 26)
        Me.cmdAdd1.TabIndex = 128
        Me.cmdAdd1.UseVisualStyleBackColor = False
        '
        'txtUpperRange
        '
        Me.txtUpperRange.BackColor = System.Drawing.Color.White
        Me.txtUpperRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUpperRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpperRange.Location = New System.Drawing.Point(561, 85)
        Me.txtUpperRange.Name = "txtUpperRange"
        Me.txtUpperRange.Size = New System.Drawing.Size(150, 26)
        Me.txtUpperRange.TabIndex = 10
        '
        'txtLowerRange
        '
        Me.txtLowerRange.BackColor = System.Drawing.Color.White
        Me.txtLowerRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLowerRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLowerRange.Location = New System.Drawing.Point(411, 85)
        Me.txtLowerRange.Name = "txtLowerRange"
        Me.txtLowerRange.Size = New System.Drawing.Size(150, 26)
        Me.txtLowerRange.TabIndex = 9
        '
        'txtNormalRange
        '
        Me.txtNormalRange.BackColor = System.Drawing.Color.White
        Me.txtNormalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNormalRange.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNormalRange.Location = New System.Drawing.Point(10, 85)
        Me.txtNormalRange.Multiline = True
        Me.txtNormalRange.Name = "txtNormalRange"
        Me.txtNormalRange.Size = New System.Drawing.Size(397, 79)
        Me.txtNormalRange.TabIndex = 8
        '
        'txtDefaultValue
        '
        Me.txtDefaultValue.BackColor = System.Drawing.Color.White
        Me.txtDefaultValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDefaultValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultValue.Location = New System.Drawing.Point(747, 28)
        Me.txtDefaultValue.Name = "txtDefaultValue"
        Me.txtDefaultValue.Size = New System.Drawing.Size(201, 26)
        Me.txtDefaultValue.TabIndex = 7
        '
        'txtUnits
        '
        Me.txtUnits.BackColor = System.Drawing.Color.White
        Me.txtUnits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnits.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnits.Location = New System.Drawing.Point(411, 28)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Size = New System.Drawing.Size(336, 26)
        Me.txtUnits.TabIndex = 6
        '
        'txtTestName
        '
        Me.txtTestName.BackColor = System.Drawing.Color.White
        Me.txtTestName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestName.Location = New System.Drawing.Point(10, 28)
        Me.txtTestName.Name = "txtTestName"
        Me.txtTestName.Size = New System.Drawing.Size(397, 26)
        Me.txtTestName.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(749, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "Short Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(562, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Cost"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(232, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Main Test Name"
        '
        'txtShortName
        '
        Me.txtShortName.BackColor = System.Drawing.Color.White
        Me.txtShortName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShortName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShortName.Location = New System.Drawing.Point(748, 29)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(200, 26)
        Me.txtShortName.TabIndex = 4
        '
        'txtCost
        '
        Me.txtCost.BackColor = System.Drawing.Color.White
        Me.txtCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCost.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCost.Location = New System.Drawing.Point(562, 29)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(186, 26)
        Me.txtCost.TabIndex = 3
        '
        'txtSubGroupName
        '
        Me.txtSubGroupName.BackColor = System.Drawing.Color.White
        Me.txtSubGroupName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubGroupName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGroupName.Location = New System.Drawing.Point(232, 29)
        Me.txtSubGroupName.Name = "txtSubGroupName"
        Me.txtSubGroupName.Size = New System.Drawing.Size(330, 26)
        Me.txtSubGroupName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "Test Group Name"
        '
        'cboTestGroupName
        '
        Me.cboTestGroupName.AllowDrop = True
        Me.cboTestGroupName.BackColor = System.Drawing.Color.White
        Me.cboTestGroupName.DropDownHeight = 100
        Me.cboTestGroupName.DropDownWidth = 400
        Me.cboTestGroupName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTestGroupName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTestGroupName.FormattingEnabled = True
        Me.cboTestGroupName.IntegralHeight = False
        Me.cboTestGroupName.Location = New System.Drawing.Point(10, 29)
        Me.cboTestGroupName.MaxDropDownItems = 5
        Me.cboTestGroupName.Name = "cboTestGroupName"
        Me.cboTestGroupName.Size = New System.Drawing.Size(216, 26)
        Me.cboTestGroupName.TabIndex = 0
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(988, 645)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTest"
        Me.Text = "TEST ENTRY"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.fraOtherRanges.ResumeLayout(False)
        Me.fraOtherRanges.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
