Imports System.IO

Public Class frmAutoBackup
    ' Leaving the program: the databases are backed up, then the program ends.
    Private Sub frmAutoBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetBackup()
        End
    End Sub

    ' Copies the database files into Backup\<date and time> beside the program and stamps Path.OD1,
    ' which frmHome shows as the last backup. Gives the backup folder.
    Function GetBackup() As String
        Dim sFolder As String = Path.Combine(Application.StartupPath, "Backup", Format(Now, "yyyy-MM-dd HH-mm-ss"))
        Directory.CreateDirectory(sFolder)
        For Each sFile As String In Directory.GetFiles(Application.StartupPath, "*.mdb")
            File.Copy(sFile, Path.Combine(sFolder, Path.GetFileName(sFile)), True)
        Next
        Dim QdPath As DAO.QueryDef
        QdPath = cnDAOPrinting.CreateQueryDef("", "PARAMETERS pDate DateTime; Update Path Set OD1=pDate")
        QdPath.Parameters("pDate").Value = Today
        QdPath.Execute()
        Return sFolder
    End Function
End Class
