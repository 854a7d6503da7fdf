''' <summary>
''' Declares the frmAdditional form; this code adds no members or event handlers to it.
''' </summary>
Public Class frmAdditional

End Class
