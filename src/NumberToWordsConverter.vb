' The amount in words printed on receipts and slips (print field M7), in the Indian numbering of lakhs and crores.
Public Class NumberToWordsConverter
    Private Shared ReadOnly Ones As String() = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
        "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Private Shared ReadOnly Tens As String() = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

    ''' <summary>
    ''' Splits the amount into whole rupees and paise and words each part; for 0.50 the result is
    ''' "Zero Rupees and Fifty Paise Only".
    ''' </summary>
    Public Shared Function ConvertToWords(ByVal Amount As Decimal) As String
        Dim Rupees As Long = Math.Truncate(Amount)
        ' The fraction is scaled to paise and rounded, so 12.50 gives 50 paise, and paise of zero
        ' adds no "and … Paise" part.
        Dim Paise As Long = Math.Round((Amount - Rupees) * 100)
        Dim Words As String = IIf(Rupees = 0, "Zero", GetWords(Rupees)) & " Rupees"
        If Paise > 0 Then Words = Words & " and " & GetWords(Paise) & " Paise"
        Return Words & " Only"
    End Function

    Private Shared Function GetWords(ByVal n As Long) As String
        ' Recurses from the largest Indian unit down; 12345678 gives "One Crore Twenty Three Lakh
        ' Forty Five Thousand Six Hundred Seventy Eight". Trim removes the trailing space left
        ' when the remainder adds no word, as with 200 giving "Two Hundred".
        If n >= 10000000 Then Return (GetWords(n \ 10000000) & " Crore " & GetWords(n Mod 10000000)).Trim()
        If n >= 100000 Then Return (GetWords(n \ 100000) & " Lakh " & GetWords(n Mod 100000)).Trim()
        If n >= 1000 Then Return (GetWords(n \ 1000) & " Thousand " & GetWords(n Mod 1000)).Trim()
        If n >= 100 Then Return (Ones(n \ 100) & " Hundred " & GetWords(n Mod 100)).Trim()
        ' Numbers from 20 to 99 take a tens word plus a ones word, so 45 gives "Forty Five".
        If n >= 20 Then Return (Tens(n \ 10) & " " & Ones(n Mod 10)).Trim()
        Return Ones(n)
    End Function
End Class
