''' <summary>
''' Declares the cash book form class, with an empty class body here.
''' </summary>
Public Class frmCashBook

End Class
