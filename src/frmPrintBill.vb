Public Class frmPrintBill

    ' Opened after a CBC entry is saved; GetPrintEntryType says which formats apply.

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills cboFormat with the print formats of GetPrintEntryType.
    ''' </summary>
    Function LoadAllFormats()
    End Function

End Class
