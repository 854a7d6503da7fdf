''' <summary>
''' Declares this class with nothing inside its body here.
''' </summary>
Public Class frmOutstandingPayable

End Class
