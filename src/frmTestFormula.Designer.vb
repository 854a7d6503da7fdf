<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTestFormula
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtFormulaID = New System.Windows.Forms.TextBox()
        Me.txtTestID = New System.Windows.Forms.TextBox()
        Me.txtSubGroupID = New System.Windows.Forms.TextBox()
        Me.cmdPercent = New System.Windows.Forms.Button()
        Me.cmdPower = New System.Windows.Forms.Button()
        Me.cmdRightBracket = New System.Windows.Forms.Button()
        Me.cmdLeftBracket = New System.Windows.Forms.Button()
        Me.cmdDivide = New System.Windows.Forms.Button()
        Me.cmdMultiply = New System.Windows.Forms.Button()
        Me.cmdMinus = New System.Windows.Forms.Button()
        Me.cmdPlus = New System.Windows.Forms.Button()
        Me.cmdGo = New System.Windows.Forms.Button()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFormulaName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LvTest = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboTestName = New System.Windows.Forms.ComboBox()
        Me.cboSubGroupName = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Lv2 = New System.Windows.Forms.ListView()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 627)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 18)
        Me.Panel1.TabIndex = 184
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.lblHeader)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1150, 50)
        Me.Panel2.TabIndex = 185
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.White
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(966, 9)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(80, 29)
        Me.cmdDelete.TabIndex = 5
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.White
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(880, 9)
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
        Me.cmdClose.Location = New System.Drawing.Point(1052, 9)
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
        Me.lblHeader.Size = New System.Drawing.Size(168, 29)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "TEST FORMULA"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.cmdPercent)
        Me.Panel3.Controls.Add(Me.cmdPower)
        Me.Panel3.Controls.Add(Me.cmdRightBracket)
        Me.Panel3.Controls.Add(Me.cmdLeftBracket)
        Me.Panel3.Controls.Add(Me.cmdDivide)
        Me.Panel3.Controls.Add(Me.cmdMultiply)
        Me.Panel3.Controls.Add(Me.cmdMinus)
        Me.Panel3.Controls.Add(Me.cmdPlus)
        Me.Panel3.Controls.Add(Me.cmdGo)
        Me.Panel3.Controls.Add(Me.txtValue)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.txtFormulaName)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.LvTest)
        Me.Panel3.Controls.Add(Me.cboTestName)
        Me.Panel3.Controls.Add(Me.cboSubGroupName)
        Me.Panel3.Location = New System.Drawing.Point(12, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1120, 390)
        Me.Panel3.TabIndex = 0
        Me.Panel3.TabStop = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtFormulaID)
        Me.GroupBox1.Controls.Add(Me.txtTestID)
        Me.GroupBox1.Controls.Add(Me.txtSubGroupID)
        Me.GroupBox1.Location = New System.Drawing.Point(661, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(167, 122)
        Me.GroupBox1.TabIndex = 188
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtFormulaID
        '
        Me.txtFormulaID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFormulaID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFormulaID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormulaID.Location = New System.Drawing.Point(86, 48)
        Me.txtFormulaID.Name = "txtFormulaID"
        Me.txtFormulaID.Size = New System.Drawing.Size(60, 27)
        Me.txtFormulaID.TabIndex = 181
        Me.txtFormulaID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTestID
        '
        Me.txtTestID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestID.Location = New System.Drawing.Point(10, 81)
        Me.txtTestID.Name = "txtTestID"
        Me.txtTestID.Size = New System.Drawing.Size(60, 27)
        Me.txtTestID.TabIndex = 180
        Me.txtTestID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSubGroupID
        '
        Me.txtSubGroupID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubGroupID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubGroupID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGroupID.Location = New System.Drawing.Point(10, 48)
        Me.txtSubGroupID.Name = "txtSubGroupID"
        Me.txtSubGroupID.Size = New System.Drawing.Size(60, 27)
        Me.txtSubGroupID.TabIndex = 179
        Me.txtSubGroupID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPercent
        '
        Me.cmdPercent.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdPercent.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPercent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPercent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPercent.ForeColor = System.Drawing.Color.White
        Me.cmdPercent.Location = New System.Drawing.Point(728, 357)
        Me.cmdPercent.Name = "cmdPercent"
        Me.cmdPercent.Size = New System.Drawing.Size(35, 29)
        Me.cmdPercent.TabIndex = 187
        Me.cmdPercent.Text = "%"
        Me.cmdPercent.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPercent.UseVisualStyleBackColor = False
        '
        'cmdPower
        '
        Me.cmdPower.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdPower.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPower.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPower.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPower.ForeColor = System.Drawing.Color.White
        Me.cmdPower.Location = New System.Drawing.Point(649, 357)
        Me.cmdPower.Name = "cmdPower"
        Me.cmdPower.Size = New System.Drawing.Size(71, 29)
        Me.cmdPower.TabIndex = 186
        Me.cmdPower.Text = "Power"
        Me.cmdPower.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPower.UseVisualStyleBackColor = False
        '
        'cmdRightBracket
        '
        Me.cmdRightBracket.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdRightBracket.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdRightBracket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRightBracket.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRightBracket.ForeColor = System.Drawing.Color.White
        Me.cmdRightBracket.Location = New System.Drawing.Point(606, 357)
        Me.cmdRightBracket.Name = "cmdRightBracket"
        Me.cmdRightBracket.Size = New System.Drawing.Size(35, 29)
        Me.cmdRightBracket.TabIndex = 185
        Me.cmdRightBracket.Text = ")"
        Me.cmdRightBracket.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRightBracket.UseVisualStyleBackColor = False
        '
        'cmdLeftBracket
        '
        Me.cmdLeftBracket.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdLeftBracket.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdLeftBracket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLeftBracket.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeftBracket.ForeColor = System.Drawing.Color.White
        Me.cmdLeftBracket.Location = New System.Drawing.Point(563, 357)
        Me.cmdLeftBracket.Name = "cmdLeftBracket"
        Me.cmdLeftBracket.Size = New System.Drawing.Size(35, 29)
        Me.cmdLeftBracket.TabIndex = 184
        Me.cmdLeftBracket.Text = "("
        Me.cmdLeftBracket.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdLeftBracket.UseVisualStyleBackColor = False
        '
        'cmdDivide
        '
        Me.cmdDivide.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdDivide.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDivide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDivide.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDivide.ForeColor = System.Drawing.Color.White
        Me.cmdDivide.Location = New System.Drawing.Point(520, 357)
        Me.cmdDivide.Name = "cmdDivide"
        Me.cmdDivide.Size = New System.Drawing.Size(35, 29)
        Me.cmdDivide.TabIndex = 183
        Me.cmdDivide.Text = "/"
        Me.cmdDivide.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDivide.UseVisualStyleBackColor = False
        '
        'cmdMultiply
        '
        Me.cmdMultiply.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdMultiply.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdMultiply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMultiply.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMultiply.ForeColor = System.Drawing.Color.White
        Me.cmdMultiply.Location = New System.Drawing.Point(477, 357)
        Me.cmdMultiply.Name = "cmdMultiply"
        Me.cmdMultiply.Size = New System.Drawing.Size(35, 29)
        Me.cmdMultiply.TabIndex = 182
        Me.cmdMultiply.Text = "X"
        Me.cmdMultiply.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdMultiply.UseVisualStyleBackColor = False
        '
        'cmdMinus
        '
        Me.cmdMinus.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdMinus.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMinus.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinus.ForeColor = System.Drawing.Color.White
        Me.cmdMinus.Location = New System.Drawing.Point(434, 357)
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.Size = New System.Drawing.Size(35, 29)
        Me.cmdMinus.TabIndex = 181
        Me.cmdMinus.Text = "-"
        Me.cmdMinus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdMinus.UseVisualStyleBackColor = False
        '
        'cmdPlus
        '
        Me.cmdPlus.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdPlus.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPlus.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlus.ForeColor = System.Drawing.Color.White
        Me.cmdPlus.Location = New System.Drawing.Point(391, 357)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(35, 29)
        Me.cmdPlus.TabIndex = 180
        Me.cmdPlus.Text = "+"
        Me.cmdPlus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPlus.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdGo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.ForeColor = System.Drawing.Color.White
        Me.cmdGo.Location = New System.Drawing.Point(159, 357)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(137, 29)
        Me.cmdGo.TabIndex = 179
        Me.cmdGo.Text = "Include this Value"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'txtValue
        '
        Me.txtValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValue.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.Location = New System.Drawing.Point(6, 356)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(147, 27)
        Me.txtValue.TabIndex = 178
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(23, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 13)
        Me.Label4.TabIndex = 177
        Me.Label4.Text = "Formula Expression"
        '
        'txtFormulaName
        '
        Me.txtFormulaName.BackColor = System.Drawing.Color.White
        Me.txtFormulaName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFormulaName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormulaName.Location = New System.Drawing.Point(6, 135)
        Me.txtFormulaName.Multiline = True
        Me.txtFormulaName.Name = "txtFormulaName"
        Me.txtFormulaName.Size = New System.Drawing.Size(758, 211)
        Me.txtFormulaName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(809, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(263, 13)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "Double Click a Test to include in formula expr."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 13)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "Select Test to make formula"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "Select Group"
        '
        'LvTest
        '
        Me.LvTest.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LvTest.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvTest.ForeColor = System.Drawing.Color.DarkBlue
        Me.LvTest.FullRowSelect = True
        Me.LvTest.GridLines = True
        Me.LvTest.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvTest.Location = New System.Drawing.Point(779, 29)
        Me.LvTest.Name = "LvTest"
        Me.LvTest.Size = New System.Drawing.Size(322, 357)
        Me.LvTest.TabIndex = 2
        Me.LvTest.UseCompatibleStateImageBehavior = False
        Me.LvTest.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Test Name"
        Me.ColumnHeader1.Width = 300
        '
        'cboTestName
        '
        Me.cboTestName.AllowDrop = True
        Me.cboTestName.BackColor = System.Drawing.Color.White
        Me.cboTestName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTestName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTestName.FormattingEnabled = True
        Me.cboTestName.Items.AddRange(New Object() {"Fat", "Ltr"})
        Me.cboTestName.Location = New System.Drawing.Point(6, 84)
        Me.cboTestName.MaxDropDownItems = 5
        Me.cboTestName.Name = "cboTestName"
        Me.cboTestName.Size = New System.Drawing.Size(758, 27)
        Me.cboTestName.Sorted = True
        Me.cboTestName.TabIndex = 1
        '
        'cboSubGroupName
        '
        Me.cboSubGroupName.AllowDrop = True
        Me.cboSubGroupName.BackColor = System.Drawing.Color.White
        Me.cboSubGroupName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSubGroupName.FormattingEnabled = True
        Me.cboSubGroupName.Items.AddRange(New Object() {"Fat", "Ltr"})
        Me.cboSubGroupName.Location = New System.Drawing.Point(6, 29)
        Me.cboSubGroupName.MaxDropDownItems = 5
        Me.cboSubGroupName.Name = "cboSubGroupName"
        Me.cboSubGroupName.Size = New System.Drawing.Size(758, 27)
        Me.cboSubGroupName.Sorted = True
        Me.cboSubGroupName.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Lv2)
        Me.Panel4.Location = New System.Drawing.Point(12, 445)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1120, 176)
        Me.Panel4.TabIndex = 187
        '
        'Lv2
        '
        Me.Lv2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lv2.FullRowSelect = True
        Me.Lv2.GridLines = True
        Me.Lv2.Location = New System.Drawing.Point(6, 7)
        Me.Lv2.Name = "Lv2"
        Me.Lv2.Size = New System.Drawing.Size(1095, 162)
        Me.Lv2.TabIndex = 74
        Me.Lv2.UseCompatibleStateImageBehavior = False
        Me.Lv2.View = System.Windows.Forms.View.Details
        '
        'frmTestFormula
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1150, 645)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmTestFormula"
        Me.Text = "TEST FORMULA"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cmdClose As Button
    Friend WithEvents lblHeader As Label
    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdSave As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cboTestName As ComboBox
    Friend WithEvents cboSubGroupName As ComboBox
    Friend WithEvents LvTest As ListView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtFormulaName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtValue As TextBox
    Friend WithEvents cmdGo As Button
    Friend WithEvents cmdPlus As Button
    Friend WithEvents cmdPercent As Button
    Friend WithEvents cmdPower As Button
    Friend WithEvents cmdRightBracket As Button
    Friend WithEvents cmdLeftBracket As Button
    Friend WithEvents cmdDivide As Button
    Friend WithEvents cmdMultiply As Button
    Friend WithEvents cmdMinus As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Lv2 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtSubGroupID As TextBox
    Friend WithEvents txtTestID As TextBox
    Friend WithEvents txtFormulaID As TextBox
End Class
