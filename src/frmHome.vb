' Fills a home dashboard inside the MDI window MDIParent1, and its handlers open child forms,
' switch the language and report video views. On load it fills date labels, firm and product
' details, the latest backup and voucher entry, customer and PC identifiers, a scrolling notice,
' the language list and logos. The data comes from several DAO connections and a Package.mdb file
' in the startup folder. The fields GetLastBackupDate and GetLastEntry pass values from
' GetBackupDetails and GetMaxDateRecord to the load handler, so those helpers must run before the
' info strip is built.
Imports System.IO
Imports Newtonsoft.Json.Linq
Public Class frmHome
    ''' <summary>
    ''' Set by GetBackupDetails from the Path table's OD1 field; if that table has no rows it stays
    ''' Nothing and concatenates as an empty string.
    ''' </summary>
    Dim GetLastBackupDate As String
    ''' <summary>
    ''' Whole days between today and the last backup, taken from TimeSpan.Days and stored as text.
    ''' </summary>
    Dim GetBackupDays As String
    ''' <summary>
    ''' Holds "Entry Upto: " plus the newest voucher date as dd-MM-yyyy, set by GetMaxDateRecord.
    ''' </summary>
    Dim GetLastEntry As String
    Dim GetVideoLink As String
    Private Sub frmHome_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If fraLanguage.Visible = True Then
                fraLanguage.Visible = False
            End If
        End If
    End Sub
    Private Sub frmHome_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Swallows square brackets and the apostrophe, which delimit names and strings in Jet SQL
        ' text; every other character passes through.
        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub frmHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Pins the form to the top-left corner of the MDI client area.
        Me.Left = 0
        Me.Top = 0
        With MDIParent1
            .lblLoginUserName.Text = "Login User : " & GetLoginUserName & ""
        End With
        ' lblDate gets the two-digit day of the month, lblDay the full weekday name, and lblMonth
        ' the full month name, a hyphen and the four-digit year.
        lblDate.Text = Format(Now, "dd")
        lblDay.Text = Format(Now, "dddd")
        lblMonth.Text = DateTime.Today.ToString("MMMM") & "-" & Year(Now())

        ' GetMaxDateRecord and GetBackupDetails must finish before the strip below reads the
        ' fields they fill.
        Call GetShowFirmDetails()
        Call GetMaxDateRecord()
        GetBackupDetails()

        ' Builds the info strip; GetShowCustomerID, called next, appends to this text, so it must
        ' run after this assignment.
        lblKeyNoDetails.Text = Space(5) & "|" & Space(5) & "Last Bkp:" & GetLastBackupDate & Space(5) & "|" & Space(5) & GetLastEntry

        GetShowCustomerID()
        Call GetLoadAllLanguage()
        GetShowLogo()
    End Sub
    ''' <summary>
    ''' Puts "English" at index 0, then the LanguageMaster names in alphabetical order. The
    ''' LastChoiceID stored by cmdApply_Click is then used directly as the combo index; for example,
    ''' 2 selects the second alphabetical language. Any exception is swallowed and the function
    ''' returns "Catch", which the load handler ignores.
    ''' </summary>
    Function GetLoadAllLanguage()
        Try
            Dim rs As DAO.Recordset
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguageMaster Order By LanguageName")
            cboLanguage.Items.Clear()
            cboLanguage.Items.Add("English")
            While Not rs.EOF
                cboLanguage.Items.Add(rs.Fields("LanguageName").Value)
                ' Set inside the loop, so English is preselected only when at least one language
                ' row exists.
                cboLanguage.SelectedIndex = 0
                rs.MoveNext()
            End While
            rs.Close()
            rs = cnDaoLanguage.OpenRecordset("Select * From LastChoice")
            While Not rs.EOF
                ' Zero keeps English; if LastChoice has several rows, the last one read wins.
                If Val(rs.Fields("LastChoiceID").Value) = 0 Then
                Else
                    cboLanguage.SelectedIndex = rs.Fields("LastChoiceID").Value
                End If
                rs.MoveNext()
            End While
        Catch ex As Exception
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function
    ''' <summary>
    ''' Reads the last backup date (OD1) from the printing database's Path table and stores the day
    ''' gap and the raw date text in the form fields.
    ''' </summary>
    Public Function GetBackupDetails()
        Dim CurrDate As Date
        Dim rsPrintPath As DAO.Recordset
        Dim LastBackupDate As Date
        ' Formatting to text and converting back to Date drops the time of day, so the subtraction
        ' below counts whole days; for example, a backup ten days ago gives 10. The conversion
        ' follows the current culture's date parsing.
        CurrDate = Format(Now, "dd-MMM-yy")

        rsPrintPath = cnDAOPrinting.OpenRecordset("Select * From Path")

        If Not rsPrintPath.EOF Then
            LastBackupDate = Format(rsPrintPath.Fields("OD1").Value, "dd-MM-yyyy")

            Dim difference As TimeSpan
            difference = CurrDate - LastBackupDate
            GetBackupDays = difference.Days
            GetLastBackupDate = rsPrintPath.Fields("OD1").Value & ""
        End If
        rsPrintPath.Close()
    End Function
    ''' <summary>
    ''' The descending sort puts the newest EntryDate first; an empty Voucher table leaves
    ''' GetLastEntry unchanged.
    ''' </summary>
    Public Function GetMaxDateRecord()
        Dim rsData As DAO.Recordset
        rsData = cnDao.OpenRecordset("Select EntryDate From [Voucher]  Order By EntryDate Desc")
        If Not rsData.EOF Then
            GetLastEntry = "Entry Upto: " & Format(rsData.Fields("EntryDate").Value, "dd-MM-yyyy")
        End If
        rsData.Close()
    End Function
    ''' <summary>
    ''' Appends a customer ID decrypted from OT6 and a PC ID decrypted from OT7, falling back to
    ''' Company.ON1 when OT7 is empty. It then shows the M1 message as a crimson scrolling banner,
    ''' or hides the banner and stops Timer1 when M1 is empty.
    ''' </summary>
    Public Function GetShowCustomerID()
        Dim rs As DAO.Recordset
        Dim rs1 As DAO.Recordset
        rs = cnDAODbInfo.OpenRecordset("Select * From Function")
        If Not rs.EOF Then
            ' A DBNull value's ToString is empty, so both a null and an empty OT6 skip the
            ' customer ID.
            If rs.Fields("OT6").Value.ToString = "" Then
            Else
                lblKeyNoDetails.Text = lblKeyNoDetails.Text & Space(5) & "|" & Space(5) & "Customer ID : " & Decrypt(rs.Fields("OT6").Value)
            End If
            If rs.Fields("OT7").Value.ToString = "" Then
                rs1 = cnDao.OpenRecordset("Select * From Company")
                If Not rs1.EOF Then
                    lblKeyNoDetails.Text = lblKeyNoDetails.Text & " - PC ID : " & rs1.Fields("ON1").Value & Space(5) & "|"
                End If
                rs1.Close()
            Else
                lblKeyNoDetails.Text = lblKeyNoDetails.Text & " - PC ID : " & Decrypt(rs.Fields("OT7").Value) & Space(5) & "|"
            End If
        End If
        rs.Close()
        rs = cnDAODbInfo.OpenRecordset("Select M1 From Function")
        If Not rs.EOF Then
            If IIf(rs.Fields("M1").Value Is NULL, "", rs.Fields("M1").Value) <> "" Then
                ' The banner text is padded with five spaces on each side so it has gaps when it
                ' scrolls and wraps.
                lblLicNoMessage.Text = Space(5) & rs.Fields("M1").Value & "" & Space(5)
                lblLicNoMessage.BackColor = Color.Crimson
            Else
                lblLicNoMessage.Visible = False
                Timer1.Enabled = False
            End If
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Each row overwrites the same labels, so with several Company or Develop rows the last row
    ''' read is what stays on screen.
    ''' </summary>
    Public Function GetShowFirmDetails()

        Dim rsCompany As DAO.Recordset
        rsCompany = cnDao.OpenRecordset("Select * From Company")
        Do While Not rsCompany.EOF
            lblFirmName.Text = rsCompany.Fields("CompanyName").Value & ""
            lblFirmAddress.Text = "Address : " & rsCompany.Fields("Address").Value & " , " & rsCompany.Fields("Address2").Value
            lblFirmCity.Text = "City : " & rsCompany.Fields("City").Value & ""
            lblFirmMobile.Text = "Mobile : " & rsCompany.Fields("Mobile").Value & ""
            rsCompany.MoveNext()
        Loop
        rsCompany.Close()

        Dim rsProductDetails As DAO.Recordset
        rsProductDetails = cnDAOPackage.OpenRecordset("Select * From [Develop]")
        Do While Not rsProductDetails.EOF
            lblProductName.Text = rsProductDetails.Fields("Product").Value & ""
            lblProductName1.Text = rsProductDetails.Fields("OT1").Value & ""
            lblProductVersion.Text = rsProductDetails.Fields("OT2").Value & ""

            lblDevelopByFirmName.Text = rsProductDetails.Fields("Company").Value & ""
            lblDevelopByMobile.Text = "Support No : " & rsProductDetails.Fields("Mobile").Value & ""
            lblDevelopByEmail.Text = "Email : " & rsProductDetails.Fields("Email").Value & ""
            lblDevelopByWebsite.Text = "Website : " & rsProductDetails.Fields("Website").Value & ""

            ' ON12 equal to 1 hides the mobile app image; a null counts as 0.
            If IIf(rsProductDetails.Fields("ON12").Value Is NULL, 0, rsProductDetails.Fields("ON12").Value) = 1 Then
                ImgMobileApp.Visible = False
            End If
            ' Hidden for every Develop row, whatever its field values.
            ImgYoutube.Visible = False
            MDIParent1.lblVideos.Visible = False
            rsProductDetails.MoveNext()
        Loop
        rsProductDetails.Close()

        ' Only the first MainVideos row fills the video panel; an empty table hides the panel.
        rsProductDetails = cnDAOPackage.OpenRecordset("Select * From [MainVideos]")
        If Not rsProductDetails.EOF Then
            fraVideos.Visible = True
            ' Null VideoID becomes 0; lblSeeVideo_Click later reads this label through Val.
            lblVideoID.Text = IIf(rsProductDetails.Fields("VideoID").Value Is NULL, 0, rsProductDetails.Fields("VideoID").Value)
            lblVideoTitle.Text = rsProductDetails.Fields("title").Value & ""
            lblVideoDescriptions.Text = rsProductDetails.Fields("Description").Value & ""
            lblVideoLink.Text = rsProductDetails.Fields("VideoLink").Value & ""
            If IIf(rsProductDetails.Fields("VideoLink").Value Is NULL, "", rsProductDetails.Fields("VideoLink").Value) = "" Then
                lblSeeVideo.Visible = False
            End If
        Else
            fraVideos.Visible = False
        End If
        rsProductDetails.Close()

        ' From here on, errors are ignored, so a missing or unreadable a.jpg leaves the centre
        ' logo unchanged without stopping the load.
        On Error Resume Next
        If File.Exists(Application.StartupPath & "\" & "a.jpg") Then
            ImgCenterLogo.Visible = True
            ImgCenterLogo.Image = Image.FromFile(Path.Combine(Application.StartupPath, "a.jpg"))
        End If
        Err.Clear()
    End Function
    ''' <summary>
    ''' ExecuteScalar returns the first column of the first Develop row, which is turned into an
    ''' image for the centre logo; errors leave the logo unchanged.
    ''' </summary>
    Private Sub ShowDetails()
        On Error Resume Next
        Dim bytes As Byte()
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Package.mdb")
        Dim cmd As New OleDb.OleDbCommand("SELECT LogoPicture From Develop", cn)
        cn.Open()
        bytes = DirectCast(cmd.ExecuteScalar(), Byte())
        cn.Close()

        Dim img As Image = Nothing
        Using ms As New MemoryStream(bytes)
            img = Image.FromStream(ms)
        End Using

        ImgCenterLogo.Image = img
        Err.Clear()
    End Sub
    Private Sub ImgMainPicture_Click(sender As Object, e As EventArgs) Handles ImgMainPicture.Click

    End Sub
    ''' <summary>
    ''' Moves the banner 10 pixels left per tick; once it is fully past the left edge (for example
    ''' Left -301 with Width 300), it restarts at the form's right edge.
    ''' </summary>
    Private Sub timer1_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblLicNoMessage.Left = lblLicNoMessage.Left - 10
        If (lblLicNoMessage.Left < (0 - lblLicNoMessage.Width)) Then
            lblLicNoMessage.Left = Me.Width
        End If
    End Sub
    Private Sub ImgCalculator_Click(sender As Object, e As EventArgs) Handles ImgCalculator.Click
        With frmCalculator
            .MdiParent = MDIParent1
            .Show()
            .Activate()
        End With
    End Sub
    Private Sub ImgCalender_Click(sender As Object, e As EventArgs) Handles ImgCalender.Click
        With frmCalender
            .MdiParent = MDIParent1
            .Show()
            .Activate()
        End With
    End Sub
    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        ' The UPDATE has no WHERE clause, so every LastChoice row gets the selected index, which
        ' GetLoadAllLanguage reads back on the next load.
        cnDaoLanguage.Execute("Update [LastChoice] Set LastChoiceID=" & Val(cboLanguage.SelectedIndex) & "")
        GetLaguageName = cboLanguage.Text
        fraLanguage.Visible = False
    End Sub
    Private Sub cboLanguage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLanguage.GotFocus
        ' Opens the drop-down list as soon as the combo gets focus.
        cboLanguage.DroppedDown = True
    End Sub
    Private Sub cboLanguage_KeyDown(ByVal sender As Object,
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLanguage.KeyDown
        ' Enter only moves focus to Apply; the choice is saved when Apply is clicked.
        If e.KeyCode = Keys.Enter Then
            cmdApply.Focus()
        End If
    End Sub
    Private Sub ImgLanguages_Click(sender As Object, e As EventArgs) Handles ImgLanguages.Click
        fraLanguage.Visible = True
        cboLanguage.Focus()
    End Sub
    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        fraLanguage.Visible = False
    End Sub
    Private Sub ImgWhatsapp_Click(sender As Object, e As EventArgs) Handles ImgWhatsapp.Click
        With frmWhatsapp
            .MdiParent = MDIParent1
            .Show()
            .Activate()
        End With

    End Sub
    Private Sub ImgYoutube_Click(sender As Object, e As EventArgs) Handles ImgYoutube.Click
        With frmYoutubeCorner
            .MdiParent = MDIParent1
            .Dock = DockStyle.Fill
            .Show()
            .Activate()
        End With
    End Sub
    ''' <summary>
    ''' Reads LogoPicture and ON15 from the first Develop row and sets ImgLogo's background only
    ''' when ON15 is 1. On Error Resume Next skips failures such as no rows or a null picture, and
    ''' the connection is still closed.
    ''' </summary>
    Private Sub GetShowLogo()
        On Error Resume Next

        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=false;Data Source=" & Application.StartupPath & "\Package.mdb"
        cn.Open()

        Dim SQLStr As String = "SELECT LogoPicture,ON15 From Develop"

        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand()
        With cmd
            .Connection = cn
            .CommandText = SQLStr
            .Parameters.Clear()
        End With
        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        da.SelectCommand = cmd
        da.Fill(dt)
        Dim LogoBytes As Byte() = DirectCast(dt.Rows(0)("LogoPicture"), Byte())
        Dim ShowMyLogo As Integer = CInt(dt.Rows(0)("ON15"))
        If Val(ShowMyLogo) = 1 Then
            Dim ms As MemoryStream
            ms = New MemoryStream(LogoBytes)
            ImgLogo.BackgroundImage = Image.FromStream(ms)
        End If
        cn.Close()
        Err.Clear()
    End Sub
    Private Sub lblClose3_Click(sender As Object, e As EventArgs) Handles lblClose3.Click
        fraVideos.Visible = False
    End Sub
    ''' <summary>
    ''' Opens the video link with the system's default handler. It then sends a query string built
    ''' from the stored customer ID and key number, the company details and lblVideoID to postdata,
    ''' and discards the returned text.
    ''' </summary>
    Private Sub lblSeeVideo_Click(sender As Object, e As EventArgs) Handles lblSeeVideo.Click
        Process.Start(lblVideoLink.Text)
        Dim rs As DAO.Recordset
        Dim rsInfo As DAO.Recordset
        rs = cnDAODbInfo.OpenRecordset("Select OT6,OT7 From [Function]")
        Dim CompanyName As String
        Dim Address As String
        Dim City As String
        Dim Email As String
        Dim Phone As String
        Dim Mobile As String
        Dim CustomerID As Integer
        Dim Keyno As String
        Dim URL As String
        Dim htmlcodes As String
        If Not rs.EOF Then
            If rs.Fields("OT7").Value.ToString = "" Then
            Else
                ' The decrypted text is converted implicitly to Integer.
                CustomerID = Decrypt(rs.Fields("OT7").Value)
            End If

            If rs.Fields("OT6").Value.ToString = "" Then
            Else
                Keyno = (Decrypt(rs.Fields("OT6").Value))
            End If
        End If
        rs.Close()

        rsInfo = cnDao.OpenRecordset("Select * From Company")
        If Not rsInfo.EOF Then
            ' Concatenating with empty strings turns a null field into empty text.
            CompanyName = "" & rsInfo.Fields("CompanyName").Value & ""
            City = "" & rsInfo.Fields("City").Value & ""
            Email = "" & rsInfo.Fields("email").Value & ""
            Phone = "" & rsInfo.Fields("phone").Value & ""
            Mobile = "" & rsInfo.Fields("mobile").Value & ""
        End If
        rsInfo.Close()
        ' Text values are percent-encoded with Uri.EscapeDataString. Numeric ones go through Val,
        ' so an empty value becomes 0 and "123AB" becomes 123.
        URL = "http://labsoft.example/test/json.php?type=getwatchvideo&companyid=" & Val(CustomerID) & "&keyno=" & Val(Keyno) & "&coname=" & Uri.EscapeDataString(CompanyName & "") & "&mobile=" & Uri.EscapeDataString(Mobile & "") & "&phone=" & Uri.EscapeDataString(Phone & "") & "&cocity=" & Uri.EscapeDataString(City & "") & "&coemail=" & Uri.EscapeDataString(Email & "") & "&software=smartlab2&videoid=" & Val(lblVideoID.Text) & ""
        htmlcodes = ""
        htmlcodes = postdata(URL, htmlcodes)
    End Sub
    Private Sub frmHome_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centres the video panel in the client area; for example, a client width of 1000 and a
        ' panel width of 400 give x = 300.
        fraVideos.Location = New Point(Convert.ToInt32((ClientSize.Width / 2) - (fraVideos.Width / 2)), Convert.ToInt32((ClientSize.Height / 2) - (fraVideos.Height / 2)))
    End Sub
    ''' <summary>
    ''' Img_0 to Img_3 share one pattern: make the form an MDI child, show it, dock it to fill the
    ''' MDI client only when GetAlwaysFitScreen is 1, then activate it.
    ''' </summary>
    Private Sub Img_0_Click(sender As Object, e As EventArgs) Handles Img_0.Click
        With frmPatientEntry
            .MdiParent = MDIParent1
            .Show()
            If Val(GetAlwaysFitScreen) = 1 Then
                .Dock = DockStyle.Fill
            End If
            .Activate()
        End With
    End Sub
    Private Sub Img_1_Click(sender As Object, e As EventArgs) Handles Img_1.Click
        With frmPendingReport
            .MdiParent = MDIParent1
            .Show()
            If Val(GetAlwaysFitScreen) = 1 Then
                .Dock = DockStyle.Fill
            End If
            .Activate()
        End With
    End Sub
    Private Sub Img_2_Click(sender As Object, e As EventArgs) Handles Img_2.Click
        With frmDoctorList
            .MdiParent = MDIParent1
            .Show()
            If Val(GetAlwaysFitScreen) = 1 Then
                .Dock = DockStyle.Fill
            End If
            .Activate()
        End With
    End Sub
    Private Sub Img_3_Click(sender As Object, e As EventArgs) Handles Img_3.Click
        With frmTestList
            .MdiParent = MDIParent1
            .Show()
            If Val(GetAlwaysFitScreen) = 1 Then
                .Dock = DockStyle.Fill
            End If
            .Activate()
        End With
    End Sub
End Class
