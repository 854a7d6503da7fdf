Namespace My
    ' The start: the databases are opened and the session set up before the main window opens.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FensaTia.MDIParent1
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Dates go to and from text as "dd-MM-yyyy", so the culture reads the day first.
            ChangeCulture("en-GB")
            OpenDatabases(System.Windows.Forms.Application.StartupPath)
            DatabseUpdate()

            Dim rs As DAO.Recordset
            GetLoginUserName = Environment.UserName
            rs = cnDao.OpenRecordset("Select Top 1 LoginNo From [Login] Order By LoginNo Desc")
            If rs.EOF = False Then GetUserLoginNo = Val(rs.Fields("LoginNo").Value & "")
            rs.Close()
            GetUserLoginNo = GetUserLoginNo + 1
            rs = cnDao.OpenRecordset("Select * From [Login]")
            rs.AddNew()
            rs.Fields("LoginNo").Value = GetUserLoginNo
            rs.Fields("UserName").Value = GetLoginUserName
            rs.Fields("LogIn").Value = Now
            rs.Update()
            rs.Close()

            rs = cnDao.OpenRecordset("Select ON10 From Options")
            If rs.EOF = False Then GetAlwaysFitScreen = Val(rs.Fields("ON10").Value & "")
            rs.Close()
            GetCountryCode = "91"
            GetLaguageName = "English"
            rs = cnDaoLanguage.OpenRecordset("Select * From LastChoice")
            If rs.EOF = False AndAlso Val(rs.Fields("LastChoiceID").Value & "") > 0 Then
                Dim rsLanguage As DAO.Recordset = cnDaoLanguage.OpenRecordset("Select * From LanguageMaster Order By LanguageName")
                For i As Integer = 2 To Val(rs.Fields("LastChoiceID").Value & "")
                    If rsLanguage.EOF = False Then rsLanguage.MoveNext()
                Next
                If rsLanguage.EOF = False Then GetLaguageName = rsLanguage.Fields("LanguageName").Value & ""
                rsLanguage.Close()
            End If
            rs.Close()

            GetShowMenuBar()
            frmHome.MdiParent = MDIParent1
            frmHome.Show()
        End Sub
    End Class
End Namespace
