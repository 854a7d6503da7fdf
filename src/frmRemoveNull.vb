''' <summary>
''' Runs maintenance on the database through cnDao: it replaces Nulls with empty strings in text
''' columns of SubGroup and Test, deletes entry rows within a date range, or clears entry tables
''' together with the Test, TestGroup, SubGroup and Formula masters. On load the form moves to the
''' top-left corner and limits both date pickers to the FinancialYear bounds. It then sets both
''' pickers to the latest Voucher EntryDate, or to today if there is none. Each delete path asks for
''' a Yes and then a password equal to My.Settings.DeleteAllPassword. F2 opens a hidden panel that
''' shows the motherboard serial and its encoded form.
''' </summary>
Public Class frmRemoveNull
    Private Sub frmRemoveNull_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Dim s As String
            Dim strRemoteID As String
            s = InputBox("Enter Password", "")
            ' An InputBox returns an empty string on Cancel, so Cancel, a blank entry and "0" all
            ' do nothing, like any other wrong entry.
            If s = "0" Then
            ElseIf s = "" Then
            ElseIf s = "licinfo" Then
                GroupBox1.Visible = True

                txtMontherBoardSrialNo.Text = SystemMotherBoardSerialNumber()
                strRemoteID = txtMontherBoardSrialNo.Text
                ' The encoded box holds Encryption.MakePassword applied to the serial just read,
                ' with the fixed second argument 659.
                txtMontherBoardSrialNoEncrt.Text = Encryption.MakePassword(strRemoteID, 659)
            End If
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MsgBox("Are you sure to delete all Entries, Test Masters, Test Groups, Doctors" & Chr(13) & "and Formulas", vbQuestion + vbYesNo, "") = vbYes Then
            Dim s As String
            s = InputBox("Enter Password to Delete All entries", "", "")
            If s = "0" Then
            ElseIf s = "" Then
            ElseIf s = My.Settings.DeleteAllPassword Then
                ' These tables are emptied in full, with no Where and no transaction. There is no
                ' error handler here, so a failed Execute raises out of the handler, and the
                ' tables already cleared stay empty.
                cnDao.Execute("Delete * From [Transaction]")
                cnDao.Execute("Delete * From [Transaction1]")
                cnDao.Execute("Delete * From [BillMaster]")
                cnDao.Execute("Delete * From [Voucher]")
                cnDao.Execute("Delete * From [Ledger]")
                cnDao.Execute("Delete * From [Test]")
                cnDao.Execute("Delete * From [TestGroup]")
                cnDao.Execute("Delete * From [SubGroup]")
                cnDao.Execute("Delete * From [Formula]")
                ' This message appears only after every Execute above has returned.
                MsgBox("Delete All Record", vbInformation, "")
            End If
        End If
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure to delete all Entries", vbQuestion + vbYesNo, "") = vbYes Then
            Dim s As String
            s = InputBox("Enter Password to Delete All entries", "")
            If s = "0" Then
            ElseIf s = "" Then
            ElseIf s = My.Settings.DeleteAllPassword Then
                ' Both dates are sent as yyyy-MM-dd inside # literals, and Between includes both
                ' end days. Entry tables are cleared one at a time, so a failure partway leaves
                ' the earlier tables already cleared for the range.
                cnDao.Execute("Delete * From [BillMaster] Where EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
                cnDao.Execute("Delete * From [Transaction] Where EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
                cnDao.Execute("Delete * From [Transaction1] Where EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
                cnDao.Execute("Delete * From [Voucher] Where EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
                cnDao.Execute("Delete * From [Ledger] Where EntryDate Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
                ' This is reached only if all five range deletes succeed.
                MsgBox("Delete All Record", vbInformation, "")
            End If
        End If
    End Sub
    Private Sub frmRemoveNull_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        ' Order matters. The pickers must get their financial-year bounds before a value is
        ' assigned. Assigning a Value outside MinDate..MaxDate throws, and under On Error Resume
        ' Next that assignment is skipped silently.
        datepickaa()
        maxdaterecord()
    End Sub
    Public Function datepickaa()
        ' Any error moves on to the next statement. The Nothing check below ends the method when
        ' the query could not be opened.
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select StartDate,EndDate From [FinancialYear]")
        If rs Is Nothing Then Exit Function
        ' With several financial-year rows the last one's bounds win. MaxDate is lifted first, so
        ' a MinDate above the current MaxDate is still applied.
        While rs.EOF = False
            dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value
            dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        End While
        rs.Close()
    End Function
    Public Function maxdaterecord()
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Max(EntryDate)as a From [Voucher]")
        ' Max over an empty Voucher table still returns one row holding Null. IsDBNull catches
        ' that case, and EOF catches a result with no rows.
        If rs.EOF = True OrElse IsDBNull(rs.Fields("a").Value) Then
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
        Else
            ' Both pickers show the same latest day. A range delete started without changing them
            ' affects only that day, since Between includes both ends.
            dtpFromDate.Value = rs.Fields("a").Value
            dtpToDate.Value = rs.Fields("a").Value
        End If
        rs.Close()
    End Function
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' This panel holds the date pickers and cmdDelete for the range delete.
        fraDelete.Visible = True
        dtpFromDate.Focus()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Only rows that are Null in the named column change. Running this again changes nothing,
        ' and a failed statement raises before the later updates run.
        cnDao.Execute("Update SubGroup Set Method='' Where Method is Null")
        cnDao.Execute("Update SubGroup Set Notes='' Where Notes is Null")
        cnDao.Execute("Update Test Set SubGroupMethod='' Where SubGroupMethod is Null")
        cnDao.Execute("Update Test Set SubGroupNotes='' Where SubGroupNotes is Null")
        cnDao.Execute("Update Test Set Units='' Where Units is Null")
        cnDao.Execute("Update Test Set TestMethod='' Where TestMethod is Null")
        cnDao.Execute("Update Test Set NormalRange='' Where NormalRange is Null")
        MsgBox("Ok", vbInformation, "")
    End Sub
End Class
