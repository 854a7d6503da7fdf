''' <summary>
''' Declares the class; no fields, methods or handlers are added here.
''' </summary>
Public Class frmTimeline

End Class
