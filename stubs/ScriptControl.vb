' Stand-in for MSScriptControl.ScriptControl, a COM control that can't be had here. Eval works out
' arithmetic only: numbers, + - * / ^, unary minus and plus, and parentheses. ^ binds tighter than
' unary minus and * /, and groups from the left as in VBScript ((2^3)^2). Division by zero or anything else
' (a name, %, a stray character) throws, as the script engine raises an error.
Imports System.Globalization

Namespace MSScriptControl

    Public Class ScriptControl
        ''' <summary>
        ''' Stored but never read: Eval does arithmetic whatever this holds, even when empty. The
        ''' script control raises an error when Eval is called before Language is set, and once it
        ''' is set it runs whole VBScript or JScript.
        ''' </summary>
        Public Property Language As String = ""

        Private Text As String
        Private Pos As Integer

        ' The value as a Double.
        Public Function Eval(ByVal Expression As String) As Object
            Text = If(Expression, "")
            Pos = 0
            Dim v As Double = ParseSum()
            SkipSpaces()
            If Pos < Text.Length Then Throw New InvalidOperationException("Syntax error at '" & Text.Substring(Pos) & "'")
            If Double.IsNaN(v) OrElse Double.IsInfinity(v) Then Throw New OverflowException("Overflow")
            ' Whole results such as 2+3 come back as a Double here, where VBScript gives an
            ' integer subtype.
            Return v
        End Function

        ' sum := product (('+' | '-') product)*
        Private Function ParseSum() As Double
            Dim v As Double = ParseProduct()
            Do
                If Accept("+"c) Then
                    v += ParseProduct()
                ElseIf Accept("-"c) Then
                    v -= ParseProduct()
                Else
                    Return v
                End If
            Loop
        End Function

        ' product := unary (('*' | '/') unary)*
        Private Function ParseProduct() As Double
            Dim v As Double = ParseUnary()
            Do
                If Accept("*"c) Then
                    v *= ParseUnary()
                ElseIf Accept("/"c) Then
                    Dim d As Double = ParseUnary()
                    If d = 0 Then Throw New DivideByZeroException("Division by zero")
                    v /= d
                Else
                    Return v
                End If
            Loop
        End Function

        ' unary := ('-' | '+') unary | power
        Private Function ParseUnary() As Double
            If Accept("-"c) Then Return -ParseUnary()
            If Accept("+"c) Then Return ParseUnary()
            Return ParsePower()
        End Function

        ' power := primary ('^' ('-' | '+')* primary)*
        Private Function ParsePower() As Double
            Dim v As Double = ParsePrimary()
            While Accept("^"c)
                Dim nSign As Double = 1
                Do
                    If Accept("-"c) Then
                        nSign = -nSign
                    ElseIf Not Accept("+"c) Then
                        Exit Do
                    End If
                Loop
                Dim e As Double = nSign * ParsePrimary()
                If v = 0 AndAlso e < 0 Then Throw New DivideByZeroException("Division by zero")
                v = Math.Pow(v, e)
            End While
            Return v
        End Function

        ' primary := number | '(' sum ')'
        Private Function ParsePrimary() As Double
            If Accept("("c) Then
                Dim vInner As Double = ParseSum()
                If Not Accept(")"c) Then Throw New InvalidOperationException("Expected ')'")
                Return vInner
            End If
            SkipSpaces()
            Dim nStart As Integer = Pos
            While Pos < Text.Length AndAlso (Char.IsDigit(Text(Pos)) OrElse Text(Pos) = "."c)
                Pos += 1
            End While
            ' An exponent part: 1E+20, as Val and Str write large numbers.
            If Pos > nStart AndAlso Pos < Text.Length AndAlso Char.ToUpperInvariant(Text(Pos)) = "E"c Then
                Dim nMark As Integer = Pos
                Pos += 1
                If Pos < Text.Length AndAlso (Text(Pos) = "+"c OrElse Text(Pos) = "-"c) Then Pos += 1
                If Pos < Text.Length AndAlso Char.IsDigit(Text(Pos)) Then
                    While Pos < Text.Length AndAlso Char.IsDigit(Text(Pos))
                        Pos += 1
                    End While
                Else
                    Pos = nMark
                End If
            End If
            Dim v As Double
            If Pos = nStart OrElse Not Double.TryParse(Text.Substring(nStart, Pos - nStart), NumberStyles.Float, CultureInfo.InvariantCulture, v) Then
                Throw New InvalidOperationException("Syntax error at '" & Text.Substring(nStart) & "'")
            End If
            Return v
        End Function

        Private Function Accept(ByVal c As Char) As Boolean
            SkipSpaces()
            If Pos < Text.Length AndAlso Text(Pos) = c Then
                Pos += 1
                Return True
            End If
            Return False
        End Function

        Private Sub SkipSpaces()
            While Pos < Text.Length AndAlso Char.IsWhiteSpace(Text(Pos))
                Pos += 1
            End While
        End Sub
    End Class

End Namespace
