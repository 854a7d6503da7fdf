Public Class frmJournalBook

End Class
