''' <summary>
''' Declares the class and adds no members or handlers here.
''' </summary>
Public Class frmTestWiseComparison

End Class
