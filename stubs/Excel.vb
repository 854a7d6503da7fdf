' Stand-in for Microsoft.Office.Interop.Excel, the COM host program that can't be had here. Cells
' are kept in memory; Workbooks.Open reads a real .xlsx through MiniExcel. Having no window, a
' workbook the program made (Workbooks.Add) is saved with MiniExcel as Excel\Book<n>.xlsx in the
' program's folder when the Application is made Visible, and again at Quit, so what Excel would
' show can be read. Cell formatting is kept in memory only. Only the members the program calls
' are here. Mono's CreateObject makes the class of the program whose ProgId fits, so
' CreateObject("Excel.Application") gives this Application.
Imports System.IO
Imports MiniExcelLibs

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Private _Visible As Boolean
        Public ReadOnly Property Workbooks As Workbooks
        Public Property UserControl As Boolean

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                If value Then SaveShown()
            End Set
        End Property

        Public Sub Quit()
            If _Visible Then SaveShown()
        End Sub

        Private Sub SaveShown()
            For Each oBook As Workbook In Workbooks.Items
                If oBook.Made Then oBook.SaveShown()
            Next
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application
        Friend ReadOnly Items As New List(Of Workbook)

        Friend Sub New(ByVal oApp As Application)
            App = oApp
        End Sub

        ' A new book with one empty sheet, Sheet1; in a visible Application it is shown (saved) at once.
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Dim oBook As New Workbook(True) With {.Owner = Me}
            oBook.Sheets.Items.Add(New Worksheet("Sheet1"))
            Items.Add(oBook)
            If App.Visible Then oBook.SaveShown()
            Return oBook
        End Function

        ' Reads every sheet of the file, under the names it has there.
        Public Function Open(ByVal Filename As String) As Workbook
            Dim sFile As String = Filename
            If Path.DirectorySeparatorChar = "/"c Then sFile = sFile.Replace("\"c, "/"c)
            If Not File.Exists(sFile) Then Throw New FileNotFoundException("'" & Filename & "' could not be found.", Filename)
            Dim oBook As New Workbook(False) With {.Owner = Me}
            For Each sName As String In MiniExcel.GetSheetNames(sFile)
                Dim oSheet As New Worksheet(sName)
                Dim r As Integer = 0
                For Each oRow As IDictionary(Of String, Object) In MiniExcel.Query(sFile, False, sName)
                    r += 1
                    For Each kv As KeyValuePair(Of String, Object) In oRow
                        If kv.Value IsNot Nothing Then oSheet.Cells(r, ColumnNumber(kv.Key)).Value = kv.Value
                    Next
                Next
                oBook.Sheets.Items.Add(oSheet)
            Next
            Items.Add(oBook)
            Return oBook
        End Function

        ' "A" -> 1, "AD" -> 30.
        Friend Shared Function ColumnNumber(ByVal Letters As String) As Integer
            Dim n As Integer = 0
            For Each ch As Char In Letters.ToUpperInvariant()
                n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        Friend Shared Function ColumnLetters(ByVal Number As Integer) As String
            Dim s As String = ""
            While Number > 0
                Dim m As Integer = (Number - 1) Mod 26
                s = ChrW(AscW("A"c) + m) & s
                Number = (Number - 1) \ 26
            End While
            Return s
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Made As Boolean
        Friend Owner As Workbooks
        Private SavedAs As String
        Public ReadOnly Property Sheets As New Sheets

        Friend Sub New(ByVal bMade As Boolean)
            Made = bMade
        End Sub

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return Sheets.Items(0)
            End Get
        End Property

        ' Closes the book without saving: it leaves the application's open books.
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            Owner.Items.Remove(Me)
        End Sub

        ' The first save picks the first free Excel\Book<n>.xlsx; later saves rewrite that file.
        Friend Sub SaveShown()
            If SavedAs Is Nothing Then
                Dim sDir As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Excel")
                Directory.CreateDirectory(sDir)
                Dim n As Integer = 1
                While File.Exists(Path.Combine(sDir, "Book" & n & ".xlsx"))
                    n += 1
                End While
                SavedAs = Path.Combine(sDir, "Book" & n & ".xlsx")
            End If
            Dim oSheets As New Dictionary(Of String, Object)
            For Each oSheet As Worksheet In Sheets.Items
                oSheets(oSheet.Name) = oSheet.RowsForSave()
            Next
            MiniExcel.SaveAs(SavedAs, oSheets, False, overwriteFile:=True)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet)

        ' By 1-based number, or by name whatever its case ("SHEET1" finds Sheet1), as Excel does.
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then
                    Dim oSheet As Worksheet = Items.Find(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If oSheet Is Nothing Then Throw New IndexOutOfRangeException("Subscript out of range")
                    Return oSheet
                End If
                Dim n As Integer = CInt(Index)
                If n < 1 OrElse n > Items.Count Then Throw New IndexOutOfRangeException("Subscript out of range")
                Return Items(n - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        Private ReadOnly CellMap As New Dictionary(Of Long, Range)

        Friend Sub New(ByVal sName As String)
            Name = sName
        End Sub

        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                If RowIndex < 1 OrElse ColumnIndex < 1 Then Throw New ArgumentException("Cells(" & RowIndex & ", " & ColumnIndex & ") is outside the sheet.")
                Dim nKey As Long = CLng(RowIndex) * 100000 + ColumnIndex
                Dim oCell As Range = Nothing
                If Not CellMap.TryGetValue(nKey, oCell) Then
                    oCell = New Range(RowIndex, ColumnIndex)
                    CellMap(nKey) = oCell
                End If
                Return oCell
            End Get
        End Property

        ' Rows 1 to the last row with a value, each with columns A to the last column with a value.
        Friend Function RowsForSave() As List(Of Dictionary(Of String, Object))
            Dim oFilled As List(Of Range) = CellMap.Values.Where(Function(c) c.Value IsNot Nothing AndAlso Not TypeOf c.Value Is DBNull).ToList()
            Dim nRows As Integer = If(oFilled.Count = 0, 0, oFilled.Max(Function(c) c.Row))
            Dim nCols As Integer = If(oFilled.Count = 0, 1, oFilled.Max(Function(c) c.Column))
            Dim oRows As New List(Of Dictionary(Of String, Object))
            For r As Integer = 1 To nRows
                Dim oRow As New Dictionary(Of String, Object)
                For c As Integer = 1 To nCols
                    oRow(Workbooks.ColumnLetters(c)) = Nothing
                Next
                oRows.Add(oRow)
            Next
            For Each oCell As Range In oFilled
                oRows(oCell.Row - 1)(Workbooks.ColumnLetters(oCell.Column)) = oCell.Value
            Next
            Return oRows
        End Function
    End Class

    ' One cell.
    Public Class Range
        Friend ReadOnly Row As Integer
        Friend ReadOnly Column As Integer
        Public Property Value As Object
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior
        Public ReadOnly Property Borders As New Borders

        Friend Sub New(ByVal nRow As Integer, ByVal nColumn As Integer)
            Row = nRow
            Column = nColumn
        End Sub
    End Class

    Public Class Font
        Public Property Color As Object
        Public Property Bold As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class Borders
        Public Property LineStyle As Object
    End Class

End Namespace
