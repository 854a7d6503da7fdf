<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.fraCalender = New System.Windows.Forms.Panel()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.PicCalender = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblKeyNoDetails = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ImgLogo = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.fraFirmDetails = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblFirmMobile = New System.Windows.Forms.Label()
        Me.lblFirmCity = New System.Windows.Forms.Label()
        Me.lblFirmAddress = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblFirmName = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.fraPartnerDetails = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDevelopByWebsite = New System.Windows.Forms.Label()
        Me.lblDevelopByEmail = New System.Windows.Forms.Label()
        Me.lblDevelopByMobile = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDevelopByFirmName = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblProductName1 = New System.Windows.Forms.Label()
        Me.lblProductVersion = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblLicNoMessage = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ImgYoutube = New System.Windows.Forms.PictureBox()
        Me.ImgCalender = New System.Windows.Forms.PictureBox()
        Me.ImgCalculator = New System.Windows.Forms.PictureBox()
        Me.ImgLanguages = New System.Windows.Forms.PictureBox()
        Me.ImgWhatsapp = New System.Windows.Forms.PictureBox()
        Me.ImgMobileApp = New System.Windows.Forms.PictureBox()
        Me.fraLanguage = New System.Windows.Forms.Panel()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ImgCenterLogo = New System.Windows.Forms.PictureBox()
        Me.ImgMainPicture = New System.Windows.Forms.PictureBox()
        Me.fraVideos = New System.Windows.Forms.Panel()
        Me.lblVideoID = New System.Windows.Forms.Label()
        Me.lblSeeVideo = New System.Windows.Forms.Label()
        Me.lblVideoLink = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblVideoTitle = New System.Windows.Forms.Label()
        Me.lblClose3 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblVideoDescriptions = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Img_0 = New System.Windows.Forms.PictureBox()
        Me.Img_1 = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Img_3 = New System.Windows.Forms.PictureBox()
        Me.Img_2 = New System.Windows.Forms.PictureBox()
        Me.fraCalender.SuspendLayout()
        CType(Me.PicCalender, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.ImgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.fraFirmDetails.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.fraPartnerDetails.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.ImgYoutube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgCalender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgCalculator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgLanguages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgWhatsapp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMobileApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraLanguage.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ImgCenterLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMainPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraVideos.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.Img_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.Img_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraCalender
        '
        Me.fraCalender.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraCalender.BackColor = System.Drawing.Color.GhostWhite
        Me.fraCalender.Controls.Add(Me.lblDay)
        Me.fraCalender.Controls.Add(Me.lblMonth)
        Me.fraCalender.Controls.Add(Me.lblDate)
        Me.fraCalender.Controls.Add(Me.PicCalender)
        Me.fraCalender.Location = New System.Drawing.Point(879, 7)
        Me.fraCalender.Name = "fraCalender"
        Me.fraCalender.Size = New System.Drawing.Size(160, 155)
        Me.fraCalender.TabIndex = 0
        '
        'lblDay
        '
        Me.lblDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblDay.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.White
        Me.lblDay.Location = New System.Drawing.Point(18, 119)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(119, 15)
        Me.lblDay.TabIndex = 3
        Me.lblDay.Text = "September-2017"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth
        '
        Me.lblMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.lblMonth.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.White
        Me.lblMonth.Location = New System.Drawing.Point(18, 32)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(119, 15)
        Me.lblMonth.TabIndex = 2
        Me.lblMonth.Text = "September-2017"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblDate.Font = New System.Drawing.Font("Calibri", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.White
        Me.lblDate.Location = New System.Drawing.Point(43, 57)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(73, 59)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "29"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PicCalender
        '
        Me.PicCalender.BackColor = System.Drawing.Color.GhostWhite
        Me.PicCalender.BackgroundImage = Global.FensaTia.My.Resources.Resources.calender12
        Me.PicCalender.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicCalender.Location = New System.Drawing.Point(3, 3)
        Me.PicCalender.Name = "PicCalender"
        Me.PicCalender.Size = New System.Drawing.Size(154, 149)
        Me.PicCalender.TabIndex = 0
        Me.PicCalender.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblKeyNoDetails)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 627)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1044, 18)
        Me.Panel1.TabIndex = 183
        '
        'lblKeyNoDetails
        '
        Me.lblKeyNoDetails.AutoSize = True
        Me.lblKeyNoDetails.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyNoDetails.ForeColor = System.Drawing.Color.White
        Me.lblKeyNoDetails.Location = New System.Drawing.Point(5, -1)
        Me.lblKeyNoDetails.Name = "lblKeyNoDetails"
        Me.lblKeyNoDetails.Size = New System.Drawing.Size(0, 18)
        Me.lblKeyNoDetails.TabIndex = 7
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.GhostWhite
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 510)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1044, 117)
        Me.TableLayoutPanel1.TabIndex = 184
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ImgLogo)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(438, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(167, 109)
        Me.Panel5.TabIndex = 18
        '
        'ImgLogo
        '
        Me.ImgLogo.BackgroundImage = CType(resources.GetObject("ImgLogo.BackgroundImage"), System.Drawing.Image)
        Me.ImgLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImgLogo.Location = New System.Drawing.Point(0, 0)
        Me.ImgLogo.Name = "ImgLogo"
        Me.ImgLogo.Padding = New System.Windows.Forms.Padding(5)
        Me.ImgLogo.Size = New System.Drawing.Size(167, 109)
        Me.ImgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ImgLogo.TabIndex = 0
        Me.ImgLogo.TabStop = False
        Me.ImgLogo.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.fraFirmDetails)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(427, 109)
        Me.Panel6.TabIndex = 16
        '
        'fraFirmDetails
        '
        Me.fraFirmDetails.Controls.Add(Me.Label8)
        Me.fraFirmDetails.Controls.Add(Me.lblFirmMobile)
        Me.fraFirmDetails.Controls.Add(Me.lblFirmCity)
        Me.fraFirmDetails.Controls.Add(Me.lblFirmAddress)
        Me.fraFirmDetails.Controls.Add(Me.Label12)
        Me.fraFirmDetails.Controls.Add(Me.Label13)
        Me.fraFirmDetails.Controls.Add(Me.lblFirmName)
        Me.fraFirmDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraFirmDetails.Location = New System.Drawing.Point(0, 0)
        Me.fraFirmDetails.Name = "fraFirmDetails"
        Me.fraFirmDetails.Size = New System.Drawing.Size(427, 109)
        Me.fraFirmDetails.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Login Firm Details :"
        '
        'lblFirmMobile
        '
        Me.lblFirmMobile.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmMobile.Location = New System.Drawing.Point(1, 85)
        Me.lblFirmMobile.Name = "lblFirmMobile"
        Me.lblFirmMobile.Size = New System.Drawing.Size(367, 18)
        Me.lblFirmMobile.TabIndex = 5
        Me.lblFirmMobile.Text = "Website : www.labsoft.example"
        '
        'lblFirmCity
        '
        Me.lblFirmCity.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmCity.Location = New System.Drawing.Point(1, 67)
        Me.lblFirmCity.Name = "lblFirmCity"
        Me.lblFirmCity.Size = New System.Drawing.Size(367, 18)
        Me.lblFirmCity.TabIndex = 4
        Me.lblFirmCity.Text = "Email : support@labsoft.example"
        '
        'lblFirmAddress
        '
        Me.lblFirmAddress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmAddress.Location = New System.Drawing.Point(1, 49)
        Me.lblFirmAddress.Name = "lblFirmAddress"
        Me.lblFirmAddress.Size = New System.Drawing.Size(367, 18)
        Me.lblFirmAddress.TabIndex = 3
        Me.lblFirmAddress.Text = "Support No : +91 00000-00000 , +91 00000-00001"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 18)
        Me.Label12.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(0, 18)
        Me.Label13.TabIndex = 1
        '
        'lblFirmName
        '
        Me.lblFirmName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmName.ForeColor = System.Drawing.Color.Crimson
        Me.lblFirmName.Location = New System.Drawing.Point(1, 28)
        Me.lblFirmName.Name = "lblFirmName"
        Me.lblFirmName.Size = New System.Drawing.Size(367, 22)
        Me.lblFirmName.TabIndex = 0
        Me.lblFirmName.Text = "LABSOFT SYSTEMS"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.fraPartnerDetails)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(612, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(428, 109)
        Me.Panel7.TabIndex = 17
        '
        'fraPartnerDetails
        '
        Me.fraPartnerDetails.Controls.Add(Me.Label7)
        Me.fraPartnerDetails.Controls.Add(Me.lblDevelopByWebsite)
        Me.fraPartnerDetails.Controls.Add(Me.lblDevelopByEmail)
        Me.fraPartnerDetails.Controls.Add(Me.lblDevelopByMobile)
        Me.fraPartnerDetails.Controls.Add(Me.Label1)
        Me.fraPartnerDetails.Controls.Add(Me.Label2)
        Me.fraPartnerDetails.Controls.Add(Me.lblDevelopByFirmName)
        Me.fraPartnerDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraPartnerDetails.Location = New System.Drawing.Point(0, 0)
        Me.fraPartnerDetails.Name = "fraPartnerDetails"
        Me.fraPartnerDetails.Size = New System.Drawing.Size(428, 109)
        Me.fraPartnerDetails.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(284, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Software Develop By :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDevelopByWebsite
        '
        Me.lblDevelopByWebsite.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevelopByWebsite.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevelopByWebsite.Location = New System.Drawing.Point(10, 85)
        Me.lblDevelopByWebsite.Name = "lblDevelopByWebsite"
        Me.lblDevelopByWebsite.Size = New System.Drawing.Size(415, 18)
        Me.lblDevelopByWebsite.TabIndex = 5
        Me.lblDevelopByWebsite.Text = "Website : www.labsoft.example"
        Me.lblDevelopByWebsite.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDevelopByEmail
        '
        Me.lblDevelopByEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevelopByEmail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevelopByEmail.Location = New System.Drawing.Point(3, 67)
        Me.lblDevelopByEmail.Name = "lblDevelopByEmail"
        Me.lblDevelopByEmail.Size = New System.Drawing.Size(422, 18)
        Me.lblDevelopByEmail.TabIndex = 4
        Me.lblDevelopByEmail.Text = "Email : support@labsoft.example"
        Me.lblDevelopByEmail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDevelopByMobile
        '
        Me.lblDevelopByMobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevelopByMobile.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevelopByMobile.Location = New System.Drawing.Point(7, 49)
        Me.lblDevelopByMobile.Name = "lblDevelopByMobile"
        Me.lblDevelopByMobile.Size = New System.Drawing.Size(418, 18)
        Me.lblDevelopByMobile.TabIndex = 3
        Me.lblDevelopByMobile.Text = "Support No : +91 00000-00000 , +91 00000-00001"
        Me.lblDevelopByMobile.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 18)
        Me.Label1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 18)
        Me.Label2.TabIndex = 1
        '
        'lblDevelopByFirmName
        '
        Me.lblDevelopByFirmName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevelopByFirmName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevelopByFirmName.ForeColor = System.Drawing.Color.Crimson
        Me.lblDevelopByFirmName.Location = New System.Drawing.Point(10, 28)
        Me.lblDevelopByFirmName.Name = "lblDevelopByFirmName"
        Me.lblDevelopByFirmName.Size = New System.Drawing.Size(415, 22)
        Me.lblDevelopByFirmName.TabIndex = 0
        Me.lblDevelopByFirmName.Text = "LABSOFT SYSTEMS"
        Me.lblDevelopByFirmName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProductName.Font = New System.Drawing.Font("Myanmar Text", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.lblProductName.Location = New System.Drawing.Point(3, 3)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(227, 114)
        Me.lblProductName.TabIndex = 185
        Me.lblProductName.Text = "Smart"
        '
        'lblProductName1
        '
        Me.lblProductName1.AutoSize = True
        Me.lblProductName1.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProductName1.Font = New System.Drawing.Font("Myanmar Text", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName1.ForeColor = System.Drawing.Color.Black
        Me.lblProductName1.Location = New System.Drawing.Point(212, 3)
        Me.lblProductName1.Name = "lblProductName1"
        Me.lblProductName1.Size = New System.Drawing.Size(155, 114)
        Me.lblProductName1.TabIndex = 186
        Me.lblProductName1.Text = "Lab"
        '
        'lblProductVersion
        '
        Me.lblProductVersion.AutoSize = True
        Me.lblProductVersion.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProductVersion.Font = New System.Drawing.Font("Myanmar Text", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductVersion.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblProductVersion.Location = New System.Drawing.Point(357, 47)
        Me.lblProductVersion.Name = "lblProductVersion"
        Me.lblProductVersion.Size = New System.Drawing.Size(64, 51)
        Me.lblProductVersion.TabIndex = 187
        Me.lblProductVersion.Text = "2.0"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'lblLicNoMessage
        '
        Me.lblLicNoMessage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblLicNoMessage.AutoSize = True
        Me.lblLicNoMessage.BackColor = System.Drawing.Color.Crimson
        Me.lblLicNoMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLicNoMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicNoMessage.ForeColor = System.Drawing.Color.White
        Me.lblLicNoMessage.Location = New System.Drawing.Point(61, 13)
        Me.lblLicNoMessage.Name = "lblLicNoMessage"
        Me.lblLicNoMessage.Size = New System.Drawing.Size(192, 21)
        Me.lblLicNoMessage.TabIndex = 189
        Me.lblLicNoMessage.Text = "Dont Pay In Saving Accunt"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel3.Controls.Add(Me.lblLicNoMessage)
        Me.Panel3.Controls.Add(Me.ImgYoutube)
        Me.Panel3.Controls.Add(Me.ImgCalender)
        Me.Panel3.Controls.Add(Me.ImgCalculator)
        Me.Panel3.Controls.Add(Me.ImgLanguages)
        Me.Panel3.Controls.Add(Me.ImgWhatsapp)
        Me.Panel3.Controls.Add(Me.ImgMobileApp)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 464)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1044, 46)
        Me.Panel3.TabIndex = 188
        '
        'ImgYoutube
        '
        Me.ImgYoutube.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImgYoutube.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgYoutube.BackgroundImage = Global.FensaTia.My.Resources.Resources.youtube1
        Me.ImgYoutube.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgYoutube.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgYoutube.Location = New System.Drawing.Point(816, 4)
        Me.ImgYoutube.Name = "ImgYoutube"
        Me.ImgYoutube.Size = New System.Drawing.Size(41, 39)
        Me.ImgYoutube.TabIndex = 7
        Me.ImgYoutube.TabStop = False
        '
        'ImgCalender
        '
        Me.ImgCalender.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImgCalender.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgCalender.BackgroundImage = CType(resources.GetObject("ImgCalender.BackgroundImage"), System.Drawing.Image)
        Me.ImgCalender.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgCalender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgCalender.Location = New System.Drawing.Point(863, 4)
        Me.ImgCalender.Name = "ImgCalender"
        Me.ImgCalender.Size = New System.Drawing.Size(41, 39)
        Me.ImgCalender.TabIndex = 6
        Me.ImgCalender.TabStop = False
        '
        'ImgCalculator
        '
        Me.ImgCalculator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImgCalculator.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgCalculator.BackgroundImage = CType(resources.GetObject("ImgCalculator.BackgroundImage"), System.Drawing.Image)
        Me.ImgCalculator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgCalculator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgCalculator.Location = New System.Drawing.Point(909, 4)
        Me.ImgCalculator.Name = "ImgCalculator"
        Me.ImgCalculator.Size = New System.Drawing.Size(41, 39)
        Me.ImgCalculator.TabIndex = 5
        Me.ImgCalculator.TabStop = False
        '
        'ImgLanguages
        '
        Me.ImgLanguages.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImgLanguages.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgLanguages.BackgroundImage = CType(resources.GetObject("ImgLanguages.BackgroundImage"), System.Drawing.Image)
        Me.ImgLanguages.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgLanguages.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgLanguages.Location = New System.Drawing.Point(955, 4)
        Me.ImgLanguages.Name = "ImgLanguages"
        Me.ImgLanguages.Size = New System.Drawing.Size(41, 39)
        Me.ImgLanguages.TabIndex = 4
        Me.ImgLanguages.TabStop = False
        '
        'ImgWhatsapp
        '
        Me.ImgWhatsapp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImgWhatsapp.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgWhatsapp.BackgroundImage = CType(resources.GetObject("ImgWhatsapp.BackgroundImage"), System.Drawing.Image)
        Me.ImgWhatsapp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgWhatsapp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgWhatsapp.Location = New System.Drawing.Point(1001, 4)
        Me.ImgWhatsapp.Name = "ImgWhatsapp"
        Me.ImgWhatsapp.Size = New System.Drawing.Size(41, 39)
        Me.ImgWhatsapp.TabIndex = 3
        Me.ImgWhatsapp.TabStop = False
        '
        'ImgMobileApp
        '
        Me.ImgMobileApp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImgMobileApp.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgMobileApp.BackgroundImage = CType(resources.GetObject("ImgMobileApp.BackgroundImage"), System.Drawing.Image)
        Me.ImgMobileApp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgMobileApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgMobileApp.Location = New System.Drawing.Point(638, 5)
        Me.ImgMobileApp.Name = "ImgMobileApp"
        Me.ImgMobileApp.Size = New System.Drawing.Size(41, 39)
        Me.ImgMobileApp.TabIndex = 2
        Me.ImgMobileApp.TabStop = False
        Me.ImgMobileApp.Visible = False
        '
        'fraLanguage
        '
        Me.fraLanguage.BackColor = System.Drawing.Color.MintCream
        Me.fraLanguage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraLanguage.Controls.Add(Me.cmdApply)
        Me.fraLanguage.Controls.Add(Me.Label15)
        Me.fraLanguage.Controls.Add(Me.cboLanguage)
        Me.fraLanguage.Controls.Add(Me.Panel2)
        Me.fraLanguage.Location = New System.Drawing.Point(554, 335)
        Me.fraLanguage.Name = "fraLanguage"
        Me.fraLanguage.Size = New System.Drawing.Size(483, 100)
        Me.fraLanguage.TabIndex = 190
        Me.fraLanguage.Visible = False
        '
        'cmdApply
        '
        Me.cmdApply.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdApply.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdApply.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdApply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdApply.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.ForeColor = System.Drawing.Color.White
        Me.cmdApply.Location = New System.Drawing.Point(385, 49)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(80, 32)
        Me.cmdApply.TabIndex = 211
        Me.cmdApply.Text = "&Apply"
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(31, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 13)
        Me.Label15.TabIndex = 210
        Me.Label15.Text = "Default Language"
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold)
        Me.cboLanguage.ForeColor = System.Drawing.Color.Black
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Location = New System.Drawing.Point(15, 56)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(356, 26)
        Me.cboLanguage.TabIndex = 209
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblClose)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(481, 26)
        Me.Panel2.TabIndex = 28
        '
        'lblClose
        '
        Me.lblClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClose.AutoSize = True
        Me.lblClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Location = New System.Drawing.Point(462, 3)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(18, 19)
        Me.lblClose.TabIndex = 27
        Me.lblClose.Text = "X"
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(177, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 19)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Change Languages"
        '
        'ImgCenterLogo
        '
        Me.ImgCenterLogo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ImgCenterLogo.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgCenterLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgCenterLogo.Location = New System.Drawing.Point(322, 96)
        Me.ImgCenterLogo.Name = "ImgCenterLogo"
        Me.ImgCenterLogo.Size = New System.Drawing.Size(463, 367)
        Me.ImgCenterLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgCenterLogo.TabIndex = 191
        Me.ImgCenterLogo.TabStop = False
        Me.ImgCenterLogo.Visible = False
        '
        'ImgMainPicture
        '
        Me.ImgMainPicture.BackColor = System.Drawing.Color.GhostWhite
        Me.ImgMainPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImgMainPicture.Location = New System.Drawing.Point(0, 0)
        Me.ImgMainPicture.Name = "ImgMainPicture"
        Me.ImgMainPicture.Size = New System.Drawing.Size(1044, 645)
        Me.ImgMainPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgMainPicture.TabIndex = 1
        Me.ImgMainPicture.TabStop = False
        '
        'fraVideos
        '
        Me.fraVideos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraVideos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraVideos.Controls.Add(Me.lblVideoID)
        Me.fraVideos.Controls.Add(Me.lblSeeVideo)
        Me.fraVideos.Controls.Add(Me.lblVideoLink)
        Me.fraVideos.Controls.Add(Me.Panel4)
        Me.fraVideos.Controls.Add(Me.ShapeContainer1)
        Me.fraVideos.Controls.Add(Me.lblVideoDescriptions)
        Me.fraVideos.Location = New System.Drawing.Point(284, 154)
        Me.fraVideos.Name = "fraVideos"
        Me.fraVideos.Size = New System.Drawing.Size(553, 309)
        Me.fraVideos.TabIndex = 192
        Me.fraVideos.Visible = False
        '
        'lblVideoID
        '
        Me.lblVideoID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoID.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblVideoID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoID.ForeColor = System.Drawing.Color.White
        Me.lblVideoID.Location = New System.Drawing.Point(29, 283)
        Me.lblVideoID.Name = "lblVideoID"
        Me.lblVideoID.Size = New System.Drawing.Size(10, 19)
        Me.lblVideoID.TabIndex = 193
        Me.lblVideoID.Visible = False
        '
        'lblSeeVideo
        '
        Me.lblSeeVideo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSeeVideo.AutoSize = True
        Me.lblSeeVideo.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeeVideo.ForeColor = System.Drawing.Color.Navy
        Me.lblSeeVideo.Location = New System.Drawing.Point(224, 283)
        Me.lblSeeVideo.Name = "lblSeeVideo"
        Me.lblSeeVideo.Size = New System.Drawing.Size(96, 19)
        Me.lblSeeVideo.TabIndex = 32
        Me.lblSeeVideo.Text = "Watch Video"
        '
        'lblVideoLink
        '
        Me.lblVideoLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoLink.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblVideoLink.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoLink.ForeColor = System.Drawing.Color.White
        Me.lblVideoLink.Location = New System.Drawing.Point(13, 283)
        Me.lblVideoLink.Name = "lblVideoLink"
        Me.lblVideoLink.Size = New System.Drawing.Size(10, 19)
        Me.lblVideoLink.TabIndex = 31
        Me.lblVideoLink.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblVideoTitle)
        Me.Panel4.Controls.Add(Me.lblClose3)
        Me.Panel4.Controls.Add(Me.lblTitle)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(551, 26)
        Me.Panel4.TabIndex = 29
        '
        'lblVideoTitle
        '
        Me.lblVideoTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoTitle.AutoSize = True
        Me.lblVideoTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoTitle.ForeColor = System.Drawing.Color.White
        Me.lblVideoTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblVideoTitle.Name = "lblVideoTitle"
        Me.lblVideoTitle.Size = New System.Drawing.Size(0, 19)
        Me.lblVideoTitle.TabIndex = 28
        '
        'lblClose3
        '
        Me.lblClose3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClose3.AutoSize = True
        Me.lblClose3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose3.ForeColor = System.Drawing.Color.White
        Me.lblClose3.Location = New System.Drawing.Point(526, 3)
        Me.lblClose3.Name = "lblClose3"
        Me.lblClose3.Size = New System.Drawing.Size(18, 19)
        Me.lblClose3.TabIndex = 27
        Me.lblClose3.Text = "X"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(12, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(0, 19)
        Me.lblTitle.TabIndex = 26
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(551, 307)
        Me.ShapeContainer1.TabIndex = 33
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.CornerRadius = 15
        Me.RectangleShape1.Location = New System.Drawing.Point(0, 1)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(550, 305)
        '
        'lblVideoDescriptions
        '
        Me.lblVideoDescriptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoDescriptions.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoDescriptions.ForeColor = System.Drawing.Color.Black
        Me.lblVideoDescriptions.Location = New System.Drawing.Point(5, 29)
        Me.lblVideoDescriptions.Name = "lblVideoDescriptions"
        Me.lblVideoDescriptions.Size = New System.Drawing.Size(537, 245)
        Me.lblVideoDescriptions.TabIndex = 30
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.GhostWhite
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel12, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel9, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel8, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel11, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(22, 184)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.99999!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(198, 252)
        Me.TableLayoutPanel3.TabIndex = 211
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Img_0)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(4, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(91, 118)
        Me.Panel8.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 16)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Patient Entry"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Img_1)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(4, 129)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(91, 119)
        Me.Panel9.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(0, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 18)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Test Report"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Img_0
        '
        Me.Img_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Img_0.Image = CType(resources.GetObject("Img_0.Image"), System.Drawing.Image)
        Me.Img_0.Location = New System.Drawing.Point(0, 0)
        Me.Img_0.Name = "Img_0"
        Me.Img_0.Size = New System.Drawing.Size(91, 102)
        Me.Img_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Img_0.TabIndex = 35
        Me.Img_0.TabStop = False
        '
        'Img_1
        '
        Me.Img_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Img_1.Image = CType(resources.GetObject("Img_1.Image"), System.Drawing.Image)
        Me.Img_1.Location = New System.Drawing.Point(0, 0)
        Me.Img_1.Name = "Img_1"
        Me.Img_1.Size = New System.Drawing.Size(91, 101)
        Me.Img_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Img_1.TabIndex = 36
        Me.Img_1.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Img_2)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(102, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(92, 118)
        Me.Panel11.TabIndex = 3
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Img_3)
        Me.Panel12.Controls.Add(Me.Label9)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(102, 129)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(92, 119)
        Me.Panel12.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(0, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 16)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Doctor's List"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(0, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "List of Test"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Img_3
        '
        Me.Img_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Img_3.Image = CType(resources.GetObject("Img_3.Image"), System.Drawing.Image)
        Me.Img_3.Location = New System.Drawing.Point(0, 0)
        Me.Img_3.Name = "Img_3"
        Me.Img_3.Size = New System.Drawing.Size(92, 103)
        Me.Img_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Img_3.TabIndex = 39
        Me.Img_3.TabStop = False
        '
        'Img_2
        '
        Me.Img_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Img_2.Image = CType(resources.GetObject("Img_2.Image"), System.Drawing.Image)
        Me.Img_2.Location = New System.Drawing.Point(0, 0)
        Me.Img_2.Name = "Img_2"
        Me.Img_2.Size = New System.Drawing.Size(92, 102)
        Me.Img_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Img_2.TabIndex = 38
        Me.Img_2.TabStop = False
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 645)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.fraVideos)
        Me.Controls.Add(Me.fraLanguage)
        Me.Controls.Add(Me.ImgCenterLogo)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lblProductVersion)
        Me.Controls.Add(Me.lblProductName1)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fraCalender)
        Me.Controls.Add(Me.ImgMainPicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmHome"
        Me.Text = "DASHBOARD"
        Me.fraCalender.ResumeLayout(False)
        Me.fraCalender.PerformLayout()
        CType(Me.PicCalender, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.ImgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.fraFirmDetails.ResumeLayout(False)
        Me.fraFirmDetails.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.fraPartnerDetails.ResumeLayout(False)
        Me.fraPartnerDetails.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.ImgYoutube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgCalender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgCalculator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgLanguages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgWhatsapp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMobileApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraLanguage.ResumeLayout(False)
        Me.fraLanguage.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ImgCenterLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMainPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraVideos.ResumeLayout(False)
        Me.fraVideos.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.Img_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.Img_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraCalender As Panel
    Friend WithEvents PicCalender As PictureBox
    Friend WithEvents lblDate As Label
    Friend WithEvents lblMonth As Label
    Friend WithEvents lblDay As Label
    Friend WithEvents ImgMainPicture As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblProductName As Label
    Friend WithEvents lblProductName1 As Label
    Friend WithEvents lblProductVersion As Label
    Friend WithEvents lblKeyNoDetails As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Panel6 As Panel
    Friend WithEvents fraFirmDetails As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents lblFirmMobile As Label
    Friend WithEvents lblFirmCity As Label
    Friend WithEvents lblFirmAddress As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lblFirmName As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ImgLogo As PictureBox
    Friend WithEvents fraPartnerDetails As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents lblDevelopByWebsite As Label
    Friend WithEvents lblDevelopByEmail As Label
    Friend WithEvents lblDevelopByMobile As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblDevelopByFirmName As Label
    Friend WithEvents lblLicNoMessage As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ImgMobileApp As PictureBox
    Friend WithEvents ImgWhatsapp As PictureBox
    Friend WithEvents ImgLanguages As PictureBox
    Friend WithEvents ImgCalculator As PictureBox
    Friend WithEvents ImgCalender As PictureBox
    Friend WithEvents fraLanguage As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents lblClose As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents cboLanguage As ComboBox
    Friend WithEvents cmdApply As Button
    Friend WithEvents ImgYoutube As PictureBox
    Friend WithEvents ImgCenterLogo As PictureBox
    Friend WithEvents fraVideos As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lblClose3 As Label
    Friend WithEvents lblTitle As Label
    Friend WithEvents lblVideoDescriptions As Label
    Friend WithEvents lblVideoTitle As Label
    Friend WithEvents lblVideoLink As Label
    Friend WithEvents lblSeeVideo As Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblVideoID As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Img_0 As PictureBox
    Friend WithEvents Img_1 As PictureBox
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Img_3 As PictureBox
    Friend WithEvents Img_2 As PictureBox
End Class
