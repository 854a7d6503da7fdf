''' <summary>
''' Declares the class, with no members or handlers added here.
''' </summary>
Public Class frmYoutubeCorner

End Class
