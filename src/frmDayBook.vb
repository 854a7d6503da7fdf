''' <summary>
''' Declares the day book form class, which has an empty body here.
''' </summary>
Public Class frmDayBook

End Class
