<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemoveNull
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtMontherBoardSrialNoEncrt = New System.Windows.Forms.TextBox()
        Me.txtMontherBoardSrialNo = New System.Windows.Forms.TextBox()
        Me.txtEncryptHardwareID = New System.Windows.Forms.TextBox()
        Me.txtHardwareID = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.fraDelete = New System.Windows.Forms.Panel()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1.SuspendLayout()
        Me.fraDelete.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMontherBoardSrialNoEncrt)
        Me.GroupBox1.Controls.Add(Me.txtMontherBoardSrialNo)
        Me.GroupBox1.Controls.Add(Me.txtEncryptHardwareID)
        Me.GroupBox1.Controls.Add(Me.txtHardwareID)
        Me.GroupBox1.Location = New System.Drawing.Point(278, 79)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(91, 59)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtMontherBoardSrialNoEncrt
        '
        Me.txtMontherBoardSrialNoEncrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMontherBoardSrialNoEncrt.Location = New System.Drawing.Point(23, 147)
        Me.txtMontherBoardSrialNoEncrt.Name = "txtMontherBoardSrialNoEncrt"
        Me.txtMontherBoardSrialNoEncrt.ReadOnly = True
        Me.txtMontherBoardSrialNoEncrt.Size = New System.Drawing.Size(227, 22)
        Me.txtMontherBoardSrialNoEncrt.TabIndex = 9
        '
        'txtMontherBoardSrialNo
        '
        Me.txtMontherBoardSrialNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMontherBoardSrialNo.Location = New System.Drawing.Point(23, 119)
        Me.txtMontherBoardSrialNo.Name = "txtMontherBoardSrialNo"
        Me.txtMontherBoardSrialNo.ReadOnly = True
        Me.txtMontherBoardSrialNo.Size = New System.Drawing.Size(227, 22)
        Me.txtMontherBoardSrialNo.TabIndex = 8
        '
        'txtEncryptHardwareID
        '
        Me.txtEncryptHardwareID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEncryptHardwareID.Location = New System.Drawing.Point(23, 87)
        Me.txtEncryptHardwareID.Name = "txtEncryptHardwareID"
        Me.txtEncryptHardwareID.ReadOnly = True
        Me.txtEncryptHardwareID.Size = New System.Drawing.Size(227, 22)
        Me.txtEncryptHardwareID.TabIndex = 7
        '
        'txtHardwareID
        '
        Me.txtHardwareID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHardwareID.Location = New System.Drawing.Point(23, 59)
        Me.txtHardwareID.Name = "txtHardwareID"
        Me.txtHardwareID.ReadOnly = True
        Me.txtHardwareID.Size = New System.Drawing.Size(227, 22)
        Me.txtHardwareID.TabIndex = 6
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(12, 21)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(145, 35)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "Remove Null"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 35)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Delete all Tests && Test Groups"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 103)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 35)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Delete All Entries"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'fraDelete
        '
        Me.fraDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraDelete.Controls.Add(Me.cmdDelete)
        Me.fraDelete.Controls.Add(Me.Label1)
        Me.fraDelete.Controls.Add(Me.Label29)
        Me.fraDelete.Controls.Add(Me.dtpToDate)
        Me.fraDelete.Controls.Add(Me.dtpFromDate)
        Me.fraDelete.Location = New System.Drawing.Point(163, 166)
        Me.fraDelete.Name = "fraDelete"
        Me.fraDelete.Size = New System.Drawing.Size(304, 101)
        Me.fraDelete.TabIndex = 13
        Me.fraDelete.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.Crimson
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.White
        Me.cmdDelete.Location = New System.Drawing.Point(20, 60)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(262, 26)
        Me.cmdDelete.TabIndex = 212
        Me.cmdDelete.Text = "De&lete Entries"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(193, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "To Date"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(51, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 68
        Me.Label29.Text = "From Date"
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpToDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(154, 28)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(128, 26)
        Me.dtpToDate.TabIndex = 2
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpFromDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(20, 28)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(128, 26)
        Me.dtpFromDate.TabIndex = 1
        '
        'frmRemoveNull
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 415)
        Me.Controls.Add(Me.fraDelete)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.GroupBox1)
        Me.KeyPreview = True
        Me.Name = "frmRemoveNull"
        Me.Text = "REMOVE NULL"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.fraDelete.ResumeLayout(False)
        Me.fraDelete.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEncryptHardwareID As System.Windows.Forms.TextBox
    Friend WithEvents txtHardwareID As System.Windows.Forms.TextBox
    Friend WithEvents txtMontherBoardSrialNo As System.Windows.Forms.TextBox
    Friend WithEvents txtMontherBoardSrialNoEncrt As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents fraDelete As System.Windows.Forms.Panel
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
End Class
