Public Class frmAccounts

    ' txtEntryFocus names the screen that opened this form ("PatientEntry_Card", "SampleEntry",
    ' "SampleEntry_Party"); LvEditAccount fills the fields of an account opened for edit.

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the logged-in user's modify right. Called last when an account is opened for edit.
    ''' </summary>
    Function GetUserPositionModify()
    End Function

End Class
