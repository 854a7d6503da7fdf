''' <summary>
''' A class that declares no members, handlers or state here.
''' </summary>
Public Class frmOpeningBalances

End Class
