Public Class frmJournal

    ' Lv1 columns: 0 AccountID, 1 DC, 2 AccountName, 3 Debit, 4 Credit, 5 ShortNarration.
    ' LvEditJournalVoucher fills them from the voucher's Ledger rows.

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Totals the debit and credit columns of Lv1. Called after the rows are loaded.
    ''' </summary>
    Function TotAmt()
    End Function

End Class
