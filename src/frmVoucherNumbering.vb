''' <summary>
''' Declares the class and contributes no members or handlers here.
''' </summary>
Public Class frmVoucherNumbering

End Class
