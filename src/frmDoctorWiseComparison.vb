''' <summary>
''' Declares the doctor-wise comparison form class, with no members written here.
''' </summary>
Public Class frmDoctorWiseComparison

End Class
