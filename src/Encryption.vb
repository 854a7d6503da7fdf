' The vendor's unlock code for a machine id is not made here: MakePassword gives no code.
Public Class Encryption
    Public Shared Function MakePassword(ByVal Value As String, ByVal Key As Integer) As String
        Return ""
    End Function
End Class
