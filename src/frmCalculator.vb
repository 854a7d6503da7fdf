''' <summary>
''' Declares the calculator form class; it defines no members of its own.
''' </summary>
Public Class frmCalculator

End Class
