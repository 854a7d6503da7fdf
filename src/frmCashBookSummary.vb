''' <summary>
''' Declares the cash book summary form class, which has no members here.
''' </summary>
Public Class frmCashBookSummary

End Class
