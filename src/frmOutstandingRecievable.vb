''' <summary>
''' An empty class body, with no members and no event handling.
''' </summary>
Public Class frmOutstandingRecievable

End Class
