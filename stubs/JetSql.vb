' Part of the DAO stand-in: turns the program's Jet SQL into SQLite statements, and converts values
' between what the program writes and reads (Jet types) and how SQLite stores them.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace DAO

    Friend Class JetSql
        Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
        Public ReadOnly Statements As New List(Of String)
        Public ReadOnly ParameterNames As New List(Of String)
        Public ReadOnly LikeParameters As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Public Table As String
        Public IsDdl As Boolean

        Private Shared ReadOnly DateFormats As String() = {"dd-MMM-yy", "d-MMM-yy", "dd-MMM-yyyy", "d-MMM-yyyy", "yyyy-MM-dd", "yyyy-M-d", DateFormat, "dd-MM-yyyy", "M/d/yyyy", "M/d/yy"}

        Public Shared Function Translate(ByVal Jet As String) As JetSql
            Dim o As New JetSql
            Dim s As String = Jet.Trim().TrimEnd(";"c).Trim()
            Dim m As Match = Regex.Match(s, "^PARAMETERS\s+([^;]*);\s*", RegexOptions.IgnoreCase)
            If m.Success Then
                For Each p As String In m.Groups(1).Value.Split(","c)
                    o.ParameterNames.Add(p.Trim().Split(" "c)(0).Trim("["c, "]"c))
                Next
                s = s.Substring(m.Length)
            End If
            m = Regex.Match(s, "^CREATE\s+TABLE\s+(\[[^\]]+\]|\w+)\s*\((.*)\)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                o.IsDdl = True
                o.Statements.Add("CREATE TABLE " & Bracket(m.Groups(1).Value) & " (" & String.Join(", ", SplitColumns(m.Groups(2).Value).Select(AddressOf ColumnDef)) & ")")
                Return o
            End If
            m = Regex.Match(s, "^ALTER\s+TABLE\s+(\[[^\]]+\]|\w+)\s+ADD\s+(COLUMN\s+)?(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                o.IsDdl = True
                For Each c As String In SplitColumns(m.Groups(3).Value)
                    o.Statements.Add("ALTER TABLE " & Bracket(m.Groups(1).Value) & " ADD COLUMN " & ColumnDef(c))
                Next
                Return o
            End If
            o.IsDdl = Regex.IsMatch(s, "^(DROP|CREATE|ALTER)\s", RegexOptions.IgnoreCase)
            o.Statements.Add(o.Body(s))
            Return o
        End Function

        ' Walks the statement, leaving 'strings' and [names] alone outside the rules that need them.
        Private Function Body(ByVal s As String) As String
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            Dim lastWord As String = ""
            While i < s.Length
                Dim c As Char = s(i)
                If c = "'"c Then
                    Dim j As Integer = i + 1
                    While j < s.Length
                        If s(j) = "'"c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then j += 1 Else Exit While
                        End If
                        j += 1
                    End While
                    Dim lit As String = s.Substring(i, Math.Min(j + 1, s.Length) - i)
                    If lastWord.Equals("LIKE", StringComparison.OrdinalIgnoreCase) Then
                        lit = "'" & LikePattern(lit.Substring(1, lit.Length - 2).Replace("''", "'")).Replace("'", "''") & "' ESCAPE '\'"
                    End If
                    sb.Append(lit)
                    lastWord = ""
                    i = j + 1
                ElseIf c = "["c Then
                    Dim j As Integer = s.IndexOf("]"c, i)
                    If j < 0 Then j = s.Length - 1
                    sb.Append(s, i, j - i + 1)
                    If Table Is Nothing AndAlso lastWord.Equals("FROM", StringComparison.OrdinalIgnoreCase) Then Table = s.Substring(i + 1, j - i - 1)
                    lastWord = ""
                    i = j + 1
                ElseIf c = "#"c Then
                    Dim j As Integer = s.IndexOf("#"c, i + 1)
                    sb.Append(" '" & ParseDate(s.Substring(i + 1, j - i - 1)).ToString(DateFormat, CultureInfo.InvariantCulture) & "' ")
                    lastWord = ""
                    i = j + 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim j As Integer = i
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c)
                        j += 1
                    End While
                    Dim w As String = s.Substring(i, j - i)
                    Dim u As String = w.ToUpperInvariant()
                    Dim nextChar As String = s.Substring(j).TrimStart()
                    If u = "DELETE" AndAlso nextChar.StartsWith("*") Then
                        sb.Append("DELETE")
                        j = s.IndexOf("*"c, j) + 1
                    ElseIf u = "TOP" AndAlso lastWord.Equals("SELECT", StringComparison.OrdinalIgnoreCase) Then
                        Dim t As Match = Regex.Match(s.Substring(j), "^\s*(\d+)")
                        j += t.Length
                        s = s & " LIMIT " & t.Groups(1).Value
                        sb.Length = sb.ToString().TrimEnd().Length
                    ElseIf u = "NOW" AndAlso Not lastWord.Equals("AS", StringComparison.OrdinalIgnoreCase) Then
                        sb.Append("'" & Date.Now.ToString(DateFormat, CultureInfo.InvariantCulture) & "'")
                        Dim t As Match = Regex.Match(s.Substring(j), "^\s*\(\s*\)")
                        j += t.Length
                    ElseIf u = "TRANSACTION" Then
                        sb.Append("[Transaction]")
                    ElseIf ParameterNames.Contains(w, StringComparer.OrdinalIgnoreCase) Then
                        sb.Append("@" & w)
                        If lastWord.Equals("LIKE", StringComparison.OrdinalIgnoreCase) Then
                            LikeParameters.Add(w)
                            sb.Append(" ESCAPE '\'")
                        End If
                    Else
                        sb.Append(w)
                    End If
                    If Table Is Nothing AndAlso lastWord.Equals("FROM", StringComparison.OrdinalIgnoreCase) Then Table = w
                    If u = "INTO" OrElse u = "UPDATE" Then lastWord = "FROM" Else lastWord = w
                    i = j
                Else
                    sb.Append(c)
                    If Not Char.IsWhiteSpace(c) Then lastWord = ""
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        ' Jet wildcards * and ? become SQLite's % and _; the program's own % _ \ stay literal.
        Public Shared Function LikePattern(ByVal p As String) As String
            ' Jet's LIKE also treats # as one digit and [ ] as a character list, but both pass
            ' through here unchanged, so SQLite matches them as literal characters.
            Return p.Replace("\", "\\").Replace("%", "\%").Replace("_", "\_").Replace("*", "%").Replace("?", "_")
        End Function

        Private Shared Function Bracket(ByVal name As String) As String
            Return "[" & name.Trim("["c, "]"c) & "]"
        End Function

        Private Shared Function SplitColumns(ByVal list As String) As List(Of String)
            Dim result As New List(Of String)
            Dim depth As Integer = 0, start As Integer = 0
            For i As Integer = 0 To list.Length - 1
                If list(i) = "("c Then depth += 1
                If list(i) = ")"c Then depth -= 1
                If list(i) = ","c AndAlso depth = 0 Then
                    result.Add(list.Substring(start, i - start).Trim())
                    start = i + 1
                End If
            Next
            result.Add(list.Substring(start).Trim())
            Return result
        End Function

        Private Shared Function ColumnDef(ByVal c As String) As String
            Dim m As Match = Regex.Match(c, "^(\[[^\]]+\]|\w+)\s+(\w+)", RegexOptions.IgnoreCase)
            Dim sType As String
            Select Case m.Groups(2).Value.ToUpperInvariant()
                Case "TEXT", "CHAR", "VARCHAR", "STRING", "MEMO", "LONGTEXT"
                    sType = "TEXT COLLATE NOCASE"
                Case "DATETIME", "DATE", "TIME"
                    sType = "DATETIME"
                Case "LONGBINARY", "OLEOBJECT", "BINARY", "IMAGE"
                    sType = "BLOB"
                ' A COUNTER column is made the table's primary key here, whereas Jet makes an
                ' AutoNumber field without making it a key unless the statement asks for one.
                Case "AUTOINCREMENT", "COUNTER"
                    sType = "INTEGER PRIMARY KEY AUTOINCREMENT"
                Case Else
                    sType = "NUMBER"
            End Select
            Return Bracket(m.Groups(1).Value) & " " & sType
        End Function

        Public Shared Function ParseDate(ByVal s As String) As Date
            Dim d As Date
            s = s.Trim()
            If Date.TryParseExact(s, DateFormats, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            If Date.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Return Date.Parse(s, CultureInfo.CurrentCulture)
        End Function

        ' What the program writes, as SQLite keeps it in a column of the given declared type.
        Public Shared Function ToStored(ByVal v As Object, ByVal sType As String, ByVal sName As String) As Object
            If sType.Contains("DATE") OrElse sType.Contains("TIME") Then
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
                Dim d As Date = If(TypeOf v Is Date, CDate(v), If(TypeOf v Is String, ParseDate(CStr(v)), CDate(v)))
                Return d.ToString(DateFormat, CultureInfo.InvariantCulture)
            ElseIf sType = "NUMBER" Then
                If TypeOf v Is String Then
                    Dim s As String = CStr(v).Trim()
                    If s = "" Then Return DBNull.Value
                    Dim d As Double
                    If Double.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                    Throw New InvalidOperationException("Data type mismatch in criteria expression. (" & sName & ")")
                End If
                If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
                If TypeOf v Is Date Then Return CDate(v).ToOADate()
                Return Convert.ToDouble(v)
            ElseIf sType.StartsWith("TEXT") Then
                If TypeOf v Is Byte() Then Return v
                Return CStr(v)
            End If
            Return v
        End Function

        ' What SQLite hands back, as Jet would: numbers as Double, stored dates as Date.
        Public Shared Function FromStored(ByVal v As Object) As Object
            ' Every integer coming back becomes a Double here, whereas DAO returns a Long Integer
            ' or Integer field's value as an integer type.
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
            If TypeOf v Is String AndAlso CStr(v).Length = DateFormat.Length AndAlso Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$") Then
                Return Date.ParseExact(CStr(v), DateFormat, CultureInfo.InvariantCulture)
            End If
            Return v
        End Function
    End Class

End Namespace
