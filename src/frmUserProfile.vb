''' <summary>
''' Declares the class, adding no members, fields or event handlers here.
''' </summary>
Public Class frmUserProfile

End Class
