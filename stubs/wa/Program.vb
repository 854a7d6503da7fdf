' Stand-in for wa\wa.exe, which the program starts to send its queued WhatsApp messages: it reads the
' wa table of Whatsapp.mdb in the program's folder (the number, the message, the attached file) and,
' sending nothing, appends what it would send to WhatsappSent.txt there.
Module Program
    ' It lives in the wa folder under the program's; the program starts it as "<folder>\wa\wa.exe".
    Private ReadOnly Folder As String = IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(GetType(Program).Assembly.Location.Replace("\"c, "/"c)))

    Sub Main()
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, Function(s, e) Reflection.Assembly.LoadFrom(IO.Path.Combine(Folder, New Reflection.AssemblyName(e.Name).Name & ".dll"))
        SendAll()
    End Sub

    Sub SendAll()
        Dim db As DAO.Database = New DAO.DBEngine().OpenDatabase(IO.Path.Combine(Folder, "Whatsapp.mdb"))
        Dim rs As DAO.Recordset = db.OpenRecordset("Select * From wa")
        Dim sText As String = ""
        While Not rs.EOF
            sText = sText & Now.ToString("yyyy-MM-dd HH:mm:ss") & " to " & rs.Fields("wanumber").Value & ": " & rs.Fields("msg").Value & " [" & rs.Fields("t1").Value & "] file " & rs.Fields("m1").Value & vbLf
            rs.MoveNext()
        End While
        IO.File.AppendAllText(IO.Path.Combine(Folder, "WhatsappSent.txt"), sText)
    End Sub
End Module
