''' <summary>
''' An empty class with no fields, methods or event handlers.
''' </summary>
Public Class frmLedger

End Class
