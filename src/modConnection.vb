Imports System.IO

Module modConnection
    ' The six databases the program works on, opened at the start.
    Public cnDao As DAO.Database
    Public cnDAOPrinting As DAO.Database
    Public cnDAODbInfo As DAO.Database
    Public cnDAOPackage As DAO.Database
    Public cnDaoLanguage As DAO.Database
    Public cnDaoWhatsappDB As DAO.Database

    Public NULL As DBNull = DBNull.Value
    ' Key of the record an LvEdit... routine opens (modVoucherUpdate).
    Public LyEdit As String
    Public GetAlwaysFitScreen As String
    Public GetLoginUserName As String
    Public GetUserLoginNo As Long
    Public GetLaguageName As String
    Public GetCountryCode As String
    Public GetCustomerMobileNo As String
    Public GetCustomerEmailID As String
    Public GetPrintEntryType As String

    ''' <summary>
    ''' Opens or creates the six databases in the order below. If one fails, for example because its
    ''' .sql script is missing, the exception stops the rest and leaves the later variables unset.
    ''' </summary>
    Function OpenDatabases(ByVal sFolder As String)
        cnDao = GetOpenDatabase(sFolder, "Data")
        cnDAOPrinting = GetOpenDatabase(sFolder, "Printing")
        cnDAODbInfo = GetOpenDatabase(sFolder, "DbInfo")
        cnDAOPackage = GetOpenDatabase(sFolder, "Package")
        cnDaoLanguage = GetOpenDatabase(sFolder, "Language")
        cnDaoWhatsappDB = GetOpenDatabase(sFolder, "Whatsapp")
    End Function

    ' Opens sName.mdb in sFolder; a missing one is made from Database\sName.sql beside the program.
    Function GetOpenDatabase(ByVal sFolder As String, ByVal sName As String) As DAO.Database
        Dim DBE As New DAO.DBEngine
        Dim sFile As String = Path.Combine(sFolder, sName & ".mdb")
        If File.Exists(sFile) Then Return DBE.OpenDatabase(sFile)
        Dim db As DAO.Database = DBE.CreateDatabase(sFile, ";LANGID=0x0409;CP=1252;COUNTRY=0")
        Dim sStatement As String = ""
        ' Lines are joined, each followed by CRLF, until one whose trimmed end is ";", and are
        ' then run as one statement, so a statement may span lines. Whole-line "--" comments are
        ' skipped, and text after the last ";" never runs. For example, "CREATE TABLE T ("
        ' followed by "ID INT);" make a single Execute.
        For Each sLine As String In File.ReadAllLines(Path.Combine(Application.StartupPath, "Database", sName & ".sql"))
            If sLine.Trim().StartsWith("--") Then Continue For
            sStatement = sStatement & sLine & vbCrLf
            If sLine.TrimEnd().EndsWith(";") Then
                db.Execute(sStatement)
                sStatement = ""
            End If
        Next
        ' The new database is returned already holding what the script created.
        Return db
    End Function
End Module
