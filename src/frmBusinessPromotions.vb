''' <summary>
''' Declares the business promotions form class, with no members written here.
''' </summary>
Public Class frmBusinessPromotions

End Class
