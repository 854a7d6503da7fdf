' Stand-in for Print.exe, which the program starts to print a report: it reads the Path row of
' Printing.mdb beside it (OT7 the report file, OT11 the mobile number, OT13 'Printing2' for the receipt
' table, else Printing) and prints that table's rows through the report stand-in, which writes them
' to Printed.txt.
Module Program
    ' The program starts it as "<folder>\Print.exe"; on Linux that backslash is part of a file name,
    ' so the folder is worked out here and the libraries beside it are loaded from there.
    Private ReadOnly Folder As String = IO.Path.GetDirectoryName(GetType(Program).Assembly.Location.Replace("\"c, "/"c))

    Sub Main()
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, Function(s, e) Reflection.Assembly.LoadFrom(IO.Path.Combine(Folder, New Reflection.AssemblyName(e.Name).Name & ".dll"))
        PrintReport()
    End Sub

    Sub PrintReport()
        Dim db As DAO.Database = New DAO.DBEngine().OpenDatabase(IO.Path.Combine(Folder, "Printing.mdb"))
        Dim rsPath As DAO.Recordset = db.OpenRecordset("Select * From Path")
        Dim sTable As String = IIf(rsPath.Fields("OT13").Value & "" = "Printing2", "Printing2", "Printing")
        Dim Report As CRAXDRT.Report = New CRAXDRT.Application().OpenReport(rsPath.Fields("OT7").Value & " (mobile " & rsPath.Fields("OT11").Value & ")")
        Report.Database.SetDataSource(db.OpenRecordset("Select * From " & sTable))
        Report.PrintOut(False, 1)
    End Sub
End Module
