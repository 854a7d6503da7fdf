''' <summary>
''' Declares an empty form class that defines no handlers, fields or methods.
''' </summary>
Public Class frmResetFinancialYear

End Class
