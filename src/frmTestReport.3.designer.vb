Partial Class frmTestReport
    Inherits System.Windows.Forms.Form

End Class
