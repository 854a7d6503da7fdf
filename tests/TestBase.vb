Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports FensaTia

' Each test opens the six databases fresh, made from the shipped schemas in a folder of its own.
Public MustInherit Class TestBase
    Implements IDisposable
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "fensatia-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Directory.CreateDirectory(Folder)
        OpenDatabases(Folder)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
