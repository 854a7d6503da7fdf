''' <summary>
''' Declares an empty form class: it defines no handlers, fields or methods.
''' </summary>
Public Class frmProductKey

End Class
