''' <summary>
''' Declares the calendar form class, which holds no code here at all.
''' </summary>
Public Class frmCalender

End Class
