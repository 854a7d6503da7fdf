Imports VB = Microsoft.VisualBasic
''' <summary>
''' Shifts each character's code by Key, forward to encode and back to decode, so DecryptDate with
''' the same Key undoes EncryptDate.
''' </summary>
Module modEncrypt
    Private Map1(0 To 63) As Byte
    Private Map2(0 To 127) As Byte
    Private InitDone As Boolean

    ''' <summary>
    ''' Each character code is raised by Key: with Key 3, "A" (65) becomes "D" (68), and "AB"
    ''' becomes "DE".
    ''' </summary>
    Public Function EncryptDate(Name As String, Key As Long) As String
        Dim Index As String
        Dim Cnt As Long
        Dim Temp As String
        For Cnt = 1 To Len(Name)
            Temp = Asc(VB.Mid$(Name, Cnt, 1))
            Temp = Chr(Temp + Key)
            Index = Index & Temp
        Next
        EncryptDate = Index
    End Function
    Public Function DecryptDate(Name As String, Key As Long) As String
        Dim Index As String
        Dim Cnt As Long
        Dim Temp As String
        For Cnt = 1 To Len(Name)
            Temp = Asc(VB.Mid$(Name, Cnt, 1))
            Temp = Chr(Temp - Key)
            Index = Index & Temp
        Next
        DecryptDate = Index
    End Function
End Module
