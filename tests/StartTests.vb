Imports System.IO
Imports Microsoft.VisualBasic.ApplicationServices
Imports FensaTia

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The program's own start, run in the test's thread: the databases are made beside the program.
Public Class StartTests
    Inherits TestBase

    ''' <summary>
    ''' Subclassing the program's application class gives the test a way to call its protected
    ''' OnStartup directly, so the startup code runs on the test's thread without the application
    ''' framework's message loop.
    ''' </summary>
    Private Class Start
        Inherits FensaTia.My.MyApplication
        Public Sub Run()
            ' An empty argument list stands for a start with nothing on the command line.
            OnStartup(New StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String))))
        End Sub
    End Class

    <Fact>
    Public Sub StartMakesTheDatabasesAndShowsTheCompanyOnTheHomeScreen()
        ' Every .mdb beside the program is deleted first, so the two file checks pass only if
        ' startup makes the databases anew rather than finding leftovers.
        For Each sFile As String In Directory.GetFiles(Application.StartupPath, "*.mdb")
            File.Delete(sFile)
        Next
        Dim App As New Start
        App.Run()
        FensaTia.My.MyProject.Forms.MDIParent1.Show()
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Data.mdb")))
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Printing.mdb")))
        Dim Home As frmHome = FensaTia.My.MyProject.Forms.frmHome
        Assert.Same(FensaTia.My.MyProject.Forms.MDIParent1, Home.MdiParent)
        Assert.Equal("Sample Pathology Laboratory", Home.lblFirmName.Text)
        Assert.Contains(Environment.UserName, FensaTia.My.MyProject.Forms.MDIParent1.lblLoginUserName.Text)
        ' Exactly one Login row must carry the number the startup assigned to the signed-in user.
        Assert.Equal(1, cnDao.OpenRecordset("Select * From [Login] Where LoginNo=" & GetUserLoginNo).RecordCount)
    End Sub

    <Fact>
    Public Sub LeavingBacksUpTheDatabasesAndStampsTheBackupDate()
        ' The databases beside the program are opened in place of the test's own folder, because
        ' the backup is taken from there.
        OpenDatabases(Application.StartupPath)
        ' GetBackup returns the folder it wrote to, and that folder must hold a copy of Data.mdb.
        Dim sFolder As String = FensaTia.My.MyProject.Forms.frmAutoBackup.GetBackup()
        Assert.True(File.Exists(Path.Combine(sFolder, "Data.mdb")))
        Dim rs As DAO.Recordset = cnDAOPrinting.OpenRecordset("Select OD1 From Path")
        ' The OD1 column of the printing database's Path table holds the backup date, which must
        ' now be today's.
        Assert.Equal(Today, CDate(rs!OD1.Value))
    End Sub
End Class
