''' <summary>
''' Declares the class; nothing beyond the empty declaration is added here.
''' </summary>
Public Class frmWhatsapp

End Class
