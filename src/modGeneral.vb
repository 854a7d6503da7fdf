Imports System.Net

Module modGeneral
    ' The next VoucherID: one running number across the voucher types, which all start with BillMaster.
    ' Nothing is written, so browsing may call it without saving.
    Function GetGenerateVoucherID()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Top 1 VoucherID From BillMaster Order By VoucherID Desc")
        If rs.EOF = False Then
            GetGenerateVoucherID = Val(rs.Fields("VoucherID").Value & "") + 1
        Else
            GetGenerateVoucherID = 1
        End If
        rs.Close()
    End Function

    ' Colours the rows already in the list: even rows c1, odd rows c2.
    Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            lv.Items(i).BackColor = IIf(isEven(i), c1, c2)
        Next
    End Sub

    Function isEven(ByVal n As Integer) As Boolean
        Return n Mod 2 = 0
    End Function

    Sub SelectAlltext(ByVal tb As TextBox)
        tb.SelectAll()
    End Sub

    ' Type-ahead: the first item starting with what has been typed fills the box, the untyped rest selected.
    Sub ComboAutofill(ByVal cbo As ComboBox, ByVal e As KeyPressEventArgs)
        Dim sTyped As String
        If e.KeyChar = ControlChars.Back Then
            If cbo.SelectionStart <= 1 Then Exit Sub
            sTyped = cbo.Text.Substring(0, cbo.SelectionStart - 1)
        ElseIf Char.IsControl(e.KeyChar) Then
            Exit Sub
        Else
            sTyped = cbo.Text.Substring(0, cbo.SelectionStart) & e.KeyChar
        End If
        Dim i As Integer = cbo.FindString(sTyped)
        If i < 0 Then Exit Sub
        cbo.Text = cbo.GetItemText(cbo.Items(i))
        cbo.SelectionStart = sTyped.Length
        cbo.SelectionLength = cbo.Text.Length - sTyped.Length
        e.Handled = True
    End Sub

    ' The side menu bar shows unless Options.OT5 ("Disable Side Menu Bar") is "Y".
    Function GetShowMenuBar()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select OT5 From Options")
        If rs.EOF = False Then
            MDIParent1.fraShortcutKeys.Visible = (rs.Fields("OT5").Value & "" <> "Y")
        End If
        rs.Close()
    End Function

    ' Posts data to url and gives back the reply, or "" when the server can't be reached.
    Function postdata(ByVal url As String, ByVal data As String) As String
        Try
            Using client As New WebClient
                Return client.UploadString(url, data)
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
