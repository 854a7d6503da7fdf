''' <summary>
''' Declares the date-wise comparison form class, with no members of its own.
''' </summary>
Public Class frmDateWiseComparison

End Class
