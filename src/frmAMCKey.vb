''' <summary>
''' A form class that declares no members of its own.
''' </summary>
Public Class frmAMCKey

End Class
