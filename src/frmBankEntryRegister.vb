Public Class frmBankEntryRegister

End Class
