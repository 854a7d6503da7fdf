' Stand-in for the Crystal Reports runtime (CRAXDRT) and its design-time library (CRAXDDRT), COM
' libraries that can't be had here. No report is laid out: what a report would print or export, the
' rows of the recordset given as its data source (every field's name and value), goes to a text file
' so a run can be read. PrintOut appends it to Printed.txt in the program's folder (where this library is); Export writes it
' to ExportOptions.DiskFileName. Only the members the program calls are here.
Option Strict Off
Imports System.IO
Imports System.Text

Namespace CRAXDDRT

    ' The code declares its variable from this library and creates it from CRAXDRT, so the runtime's
    ' Application derives from this one.
    Public Class Application
        ' The .rpt file is only named in the output: it is not read, nor required to exist.
        Public Function OpenReport(ByVal FilePathName As String, Optional ByVal OpenMethod As Object = Nothing) As CRAXDRT.Report
            Return New CRAXDRT.Report(FilePathName)
        End Function
    End Class

End Namespace

Namespace CRAXDRT

    Public Class Application
        Inherits CRAXDDRT.Application
    End Class

    Public Enum CRExportFormatType
        crEFTPortableDocFormat = 31
    End Enum

    Public Enum CRExportDestinationType
        crEDTDiskFile = 1
    End Enum

    Public Class ExportOptions
        Public Property FormatType As CRExportFormatType
        Public Property DestinationType As CRExportDestinationType
        Public Property DiskFileName As String = ""
    End Class

    Public Class Database
        ' The source's rows, read when it is set: each a list of field name and value.
        Friend ReadOnly Rows As New List(Of List(Of KeyValuePair(Of String, Object)))

        Public Sub SetDataSource(ByVal data As Object, Optional ByVal dataTag As Object = Nothing, Optional ByVal tableNumber As Object = Nothing)
            Dim rs As DAO.Recordset = DirectCast(data, DAO.Recordset)
            Dim oNames As List(Of String) = rs.FieldNames
            Rows.Clear()
            While Not rs.EOF
                Dim oRow As New List(Of KeyValuePair(Of String, Object))
                For i As Integer = 0 To oNames.Count - 1
                    oRow.Add(New KeyValuePair(Of String, Object)(oNames(i), rs.Fields(i).Value))
                Next
                Rows.Add(oRow)
                rs.MoveNext()
            End While
        End Sub
    End Class

    Public Class Report
        Private ReadOnly FileName As String
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property ExportOptions As New ExportOptions

        Friend Sub New(ByVal sFileName As String)
            FileName = sFileName
        End Sub

        ' Data saved inside the .rpt: the stand-in keeps none.
        Public Sub DiscardSavedData()
        End Sub

        Public Sub PrintOut(Optional ByVal promptUser As Object = Nothing, Optional ByVal numberOfCopy As Object = Nothing)
            Dim nCopies As Integer = If(numberOfCopy Is Nothing, 1, CInt(numberOfCopy))
            Dim sFile As String = Path.Combine(Path.GetDirectoryName(GetType(Report).Assembly.Location), "Printed.txt")
            File.AppendAllText(sFile, "==== " & FileName & " printed " & Now.ToString("yyyy-MM-dd HH:mm:ss") & ", " & nCopies & " copy(ies) ====" & vbLf & RowsText() & vbLf, Encoding.UTF8)
        End Sub

        ' Writes the text under the name the caller gave (a .pdf name stays as it is).
        Public Sub Export(Optional ByVal promptUser As Object = Nothing)
            If ExportOptions.DiskFileName = "" Then Throw New InvalidOperationException("No export file name.")
            Dim sFile As String = ExportOptions.DiskFileName
            If Path.DirectorySeparatorChar = "/"c Then sFile = sFile.Replace("\"c, "/"c)
            Dim sDir As String = Path.GetDirectoryName(Path.GetFullPath(sFile))
            Directory.CreateDirectory(sDir)
            File.WriteAllText(sFile, "==== " & FileName & " exported " & Now.ToString("yyyy-MM-dd HH:mm:ss") & " ====" & vbLf & RowsText(), Encoding.UTF8)
        End Sub

        ' One line per row: "Row n: Name=value | Name=value ...", line breaks in a value shown as \n.
        Private Function RowsText() As String
            Dim sb As New StringBuilder
            For n As Integer = 0 To Database.Rows.Count - 1
                sb.Append("Row ").Append(n + 1).Append(": ")
                sb.Append(String.Join(" | ", Database.Rows(n).Select(Function(kv) kv.Key & "=" & Convert.ToString(kv.Value).Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n"))))
                sb.Append(vbLf)
            Next
            If Database.Rows.Count = 0 Then sb.Append("(no rows)").Append(vbLf)
            Return sb.ToString()
        End Function
    End Class

End Namespace
