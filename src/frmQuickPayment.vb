Public Class frmQuickPayment

    ' One form serves Quick Payment and Quick Receipt. The caller sets the mode after Show:
    ' txtTransactionType.Text is "Quick Payment" or "Quick Receipt", and lblHeader shows it.

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Function datepickaa()
        On Error Resume Next
        Dim Rs1 As DAO.Recordset
        Rs1 = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        ' Every financial year row is applied, so the last row read sets the final date range.
        Do While Rs1.EOF = False
            dtpDate.MinDate = Rs1.Fields("StartDate").Value
            dtpDate.MaxDate = Rs1.Fields("EndDate").Value
            Rs1.MoveNext()
        Loop
        Rs1.Close()
    End Function

    ''' <summary>
    ''' Picks the default entry date for the current txtTransactionType. Called by the menus
    ''' after the mode is set.
    ''' </summary>
    Function GetDatePicker()
    End Function

    ''' <summary>
    ''' Loads the voucher list of the current txtTransactionType.
    ''' </summary>
    Function Lv1Load()
    End Function

    ''' <summary>
    ''' Applies the logged-in user's modify right. Called last when a voucher is opened for edit.
    ''' </summary>
    Function GetUserPositionModify()
    End Function

End Class
