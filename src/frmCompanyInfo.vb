''' <summary>
''' Declares the company info form class; no code is written in it.
''' </summary>
Public Class frmCompanyInfo

End Class
