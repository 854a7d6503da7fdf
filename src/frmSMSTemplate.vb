''' <summary>
''' Declares an empty form class with no handlers, fields or methods.
''' </summary>
Public Class frmSMSTemplate

End Class
