<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBillSundryGST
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtBillSundryName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPrintName = New System.Windows.Forms.TextBox()
        Me.fraType = New System.Windows.Forms.GroupBox()
        Me.optAdditive = New System.Windows.Forms.RadioButton()
        Me.optSubtractive = New System.Windows.Forms.RadioButton()
        Me.fraCalculation = New System.Windows.Forms.GroupBox()
        Me.optAbsoluteAmount = New System.Windows.Forms.RadioButton()
        Me.optPercentage = New System.Windows.Forms.RadioButton()
        Me.optOnWeight = New System.Windows.Forms.RadioButton()
        Me.optOnNug = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPercentage = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboApplyOn = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboAccountName = New System.Windows.Forms.ComboBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtEntryFocus = New System.Windows.Forms.TextBox()
        Me.txtBillSundryID = New System.Windows.Forms.TextBox()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.fraType.SuspendLayout()
        Me.fraCalculation.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(812, 51)
        Me.Panel1.TabIndex = 1
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(13, 11)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(137, 26)
        Me.lblHeader.TabIndex = 1
        Me.lblHeader.Text = "BILL SUNDRY"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblName)
        Me.Panel2.Controls.Add(Me.txtBillSundryName)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtPrintName)
        Me.Panel2.Controls.Add(Me.fraType)
        Me.Panel2.Controls.Add(Me.fraCalculation)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtPercentage)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cboApplyOn)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cboAccountName)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Location = New System.Drawing.Point(12, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(457, 386)
        Me.Panel2.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(10, 14)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(30, 13)
        Me.lblName.TabIndex = 103
        Me.lblName.Text = "Name"
        '
        'txtBillSundryName
        '
        Me.txtBillSundryName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillSundryName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillSundryName.Location = New System.Drawing.Point(96, 8)
        Me.txtBillSundryName.Name = "txtBillSundryName"
        Me.txtBillSundryName.Size = New System.Drawing.Size(358, 27)
        Me.txtBillSundryName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "Print Name"
        '
        'txtPrintName
        '
        Me.txtPrintName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrintName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrintName.Location = New System.Drawing.Point(96, 49)
        Me.txtPrintName.Name = "txtPrintName"
        Me.txtPrintName.Size = New System.Drawing.Size(358, 27)
        Me.txtPrintName.TabIndex = 1
        '
        'fraType
        '
        Me.fraType.Controls.Add(Me.optAdditive)
        Me.fraType.Controls.Add(Me.optSubtractive)
        Me.fraType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraType.Location = New System.Drawing.Point(96, 84)
        Me.fraType.Name = "fraType"
        Me.fraType.Size = New System.Drawing.Size(358, 50)
        Me.fraType.TabIndex = 2
        Me.fraType.TabStop = False
        Me.fraType.Text = "Type"
        '
        'optAdditive
        '
        Me.optAdditive.AutoSize = True
        Me.optAdditive.Checked = True
        Me.optAdditive.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAdditive.Location = New System.Drawing.Point(10, 20)
        Me.optAdditive.Name = "optAdditive"
        Me.optAdditive.Size = New System.Drawing.Size(145, 22)
        Me.optAdditive.TabIndex = 0
        Me.optAdditive.TabStop = True
        Me.optAdditive.Text = "Additive (+)"
        Me.optAdditive.UseVisualStyleBackColor = True
        '
        'optSubtractive
        '
        Me.optSubtractive.AutoSize = True
        Me.optSubtractive.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSubtractive.Location = New System.Drawing.Point(200, 20)
        Me.optSubtractive.Name = "optSubtractive"
        Me.optSubtractive.Size = New System.Drawing.Size(175, 22)
        Me.optSubtractive.TabIndex = 1
        Me.optSubtractive.Text = "Subtractive (-)"
        Me.optSubtractive.UseVisualStyleBackColor = True
        '
        'fraCalculation
        '
        Me.fraCalculation.Controls.Add(Me.optAbsoluteAmount)
        Me.fraCalculation.Controls.Add(Me.optPercentage)
        Me.fraCalculation.Controls.Add(Me.optOnWeight)
        Me.fraCalculation.Controls.Add(Me.optOnNug)
        Me.fraCalculation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCalculation.Location = New System.Drawing.Point(96, 140)
        Me.fraCalculation.Name = "fraCalculation"
        Me.fraCalculation.Size = New System.Drawing.Size(358, 76)
        Me.fraCalculation.TabIndex = 3
        Me.fraCalculation.TabStop = False
        Me.fraCalculation.Text = "Amount As"
        '
        'optAbsoluteAmount
        '
        Me.optAbsoluteAmount.AutoSize = True
        Me.optAbsoluteAmount.Checked = True
        Me.optAbsoluteAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAbsoluteAmount.Location = New System.Drawing.Point(10, 20)
        Me.optAbsoluteAmount.Name = "optAbsoluteAmount"
        Me.optAbsoluteAmount.Size = New System.Drawing.Size(175, 22)
        Me.optAbsoluteAmount.TabIndex = 0
        Me.optAbsoluteAmount.TabStop = True
        Me.optAbsoluteAmount.Text = "Absolute Amount"
        Me.optAbsoluteAmount.UseVisualStyleBackColor = True
        '
        'optPercentage
        '
        Me.optPercentage.AutoSize = True
        Me.optPercentage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPercentage.Location = New System.Drawing.Point(200, 20)
        Me.optPercentage.Name = "optPercentage"
        Me.optPercentage.Size = New System.Drawing.Size(125, 22)
        Me.optPercentage.TabIndex = 1
        Me.optPercentage.Text = "Percentage"
        Me.optPercentage.UseVisualStyleBackColor = True
        '
        'optOnWeight
        '
        Me.optOnWeight.AutoSize = True
        Me.optOnWeight.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOnWeight.Location = New System.Drawing.Point(10, 46)
        Me.optOnWeight.Name = "optOnWeight"
        Me.optOnWeight.Size = New System.Drawing.Size(125, 22)
        Me.optOnWeight.TabIndex = 2
        Me.optOnWeight.Text = "Per Weight"
        Me.optOnWeight.UseVisualStyleBackColor = True
        '
        'optOnNug
        '
        Me.optOnNug.AutoSize = True
        Me.optOnNug.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOnNug.Location = New System.Drawing.Point(200, 46)
        Me.optOnNug.Name = "optOnNug"
        Me.optOnNug.Size = New System.Drawing.Size(95, 22)
        Me.optOnNug.TabIndex = 3
        Me.optOnNug.Text = "Per Nug"
        Me.optOnNug.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "Percentage"
        '
        'txtPercentage
        '
        Me.txtPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPercentage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercentage.Location = New System.Drawing.Point(96, 224)
        Me.txtPercentage.Name = "txtPercentage"
        Me.txtPercentage.Size = New System.Drawing.Size(120, 27)
        Me.txtPercentage.TabIndex = 4
        Me.txtPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 271)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Apply On"
        '
        'cboApplyOn
        '
        Me.cboApplyOn.BackColor = System.Drawing.Color.White
        Me.cboApplyOn.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboApplyOn.FormattingEnabled = True
        Me.cboApplyOn.Location = New System.Drawing.Point(96, 265)
        Me.cboApplyOn.Name = "cboApplyOn"
        Me.cboApplyOn.Size = New System.Drawing.Size(358, 27)
        Me.cboApplyOn.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 312)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Account"
        '
        'cboAccountName
        '
        Me.cboAccountName.BackColor = System.Drawing.Color.White
        Me.cboAccountName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccountName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.FormattingEnabled = True
        Me.cboAccountName.Location = New System.Drawing.Point(96, 306)
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(358, 27)
        Me.cboAccountName.TabIndex = 6
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.White
        Me.cmdSave.Location = New System.Drawing.Point(96, 350)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(100, 29)
        Me.cmdSave.TabIndex = 7
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.Red
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.White
        Me.cmdDelete.Location = New System.Drawing.Point(204, 350)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(100, 29)
        Me.cmdDelete.TabIndex = 8
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(312, 350)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 29)
        Me.cmdClose.TabIndex = 9
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.txtEntryFocus)
        Me.GroupBox1.Controls.Add(Me.txtBillSundryID)
        Me.GroupBox1.Location = New System.Drawing.Point(140, 181)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(21, 16)
        Me.GroupBox1.TabIndex = 92
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtEntryFocus
        '
        Me.txtEntryFocus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEntryFocus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntryFocus.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntryFocus.Location = New System.Drawing.Point(6, 37)
        Me.txtEntryFocus.Name = "txtEntryFocus"
        Me.txtEntryFocus.Size = New System.Drawing.Size(0, 27)
        Me.txtEntryFocus.TabIndex = 1
        '
        'txtBillSundryID
        '
        Me.txtBillSundryID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBillSundryID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillSundryID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillSundryID.Location = New System.Drawing.Point(6, 70)
        Me.txtBillSundryID.Name = "txtBillSundryID"
        Me.txtBillSundryID.Size = New System.Drawing.Size(0, 27)
        Me.txtBillSundryID.TabIndex = 2
        '
        'Lv1
        '
        Me.Lv1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv1.ForeColor = System.Drawing.Color.Black
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.Location = New System.Drawing.Point(475, 57)
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(325, 386)
        Me.Lv1.TabIndex = 10
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'frmBillSundryGST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(811, 447)
        Me.Controls.Add(Me.Lv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBillSundryGST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bill Sundry"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraType.ResumeLayout(False)
        Me.fraType.PerformLayout()
        Me.fraCalculation.ResumeLayout(False)
        Me.fraCalculation.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblHeader As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblName As Label
    Friend WithEvents txtBillSundryName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPrintName As TextBox
    Friend WithEvents fraType As GroupBox
    Friend WithEvents optAdditive As RadioButton
    Friend WithEvents optSubtractive As RadioButton
    Friend WithEvents fraCalculation As GroupBox
    Friend WithEvents optAbsoluteAmount As RadioButton
    Friend WithEvents optPercentage As RadioButton
    Friend WithEvents optOnWeight As RadioButton
    Friend WithEvents optOnNug As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPercentage As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cboApplyOn As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cboAccountName As ComboBox
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdClose As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtEntryFocus As TextBox
    Friend WithEvents txtBillSundryID As TextBox
    Friend WithEvents Lv1 As ListView
End Class
