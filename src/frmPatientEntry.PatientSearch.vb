' Looks up patients by name or mobile prefix and lets the keyboard copy one into the entry fields.
' LvPatientLoad rebuilds LvPatient from the text of txtPatientName, and pressing Return in the
' list fills the form from the chosen row and hides fraLv.
Imports DAO
Imports System.Data.OleDb
Partial Public Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    Private Sub LvPatient_KeyDown(sender As Object, e As KeyEventArgs) Handles LvPatient.KeyDown
        If e.KeyCode = Keys.Up Then
            If Val(LvPatient.Items.Count) > 0 Then
                ' Up on the first row hands focus back to the name box so typing can continue.
                If LvPatient.FocusedItem IsNot Nothing AndAlso Val(LvPatient.FocusedItem.Index) = 0 Then
                    txtPatientName.Focus()
                End If
            End If
        ElseIf e.KeyCode = Keys.Return Then
            If Val(LvPatient.SelectedItems.Count) > 0 Then
                ' Subitem indexes 1 to 5 follow the order in which LvPatientLoad adds the columns.
                txtPatientName.Text = LvPatient.SelectedItems(0).SubItems(1).Text & ""
                txtMobileNo.Text = LvPatient.SelectedItems(0).SubItems(2).Text & ""
                cboTitle.Text = LvPatient.SelectedItems(0).SubItems(3).Text & ""
                txtAge.Text = LvPatient.SelectedItems(0).SubItems(4).Text & ""
                cboAgeType.Text = LvPatient.SelectedItems(0).SubItems(5).Text & ""
                txtAge.Focus()
                fraLv.Visible = False
            End If
            Exit Sub
        End If
    End Sub
    Public Function LvPatientLoad()
        Dim tCondition As String = ""
        ' Doubling quotes stops a name like O'Neil from ending the SQL literal early.
        Dim tSearch As String = Replace(txtPatientName.Text, "'", "''")
        ' The trailing asterisk makes the text a prefix match on either field.
        tCondition = "(PatientName Like '" & tSearch & "*' Or Mobile Like '" & tSearch & "*')"
        Dim RsPatient As Recordset
        Dim UdtLvPatientList As ListViewItem
        RsPatient = cnDao.OpenRecordset("select Top 50 * From [Patient] Where  " & tCondition & " Order By PatientName")
        LvPatient.Items.Clear()
        Do While Not RsPatient.EOF

            UdtLvPatientList = LvPatient.Items.Add(RsPatient!PatientID)
            UdtLvPatientList.SubItems.Add(RsPatient!PatientName)
            ' Appending an empty string turns a Null field into empty text.
            UdtLvPatientList.SubItems.Add(RsPatient!Mobile & "")
            UdtLvPatientList.SubItems.Add(RsPatient!Title & "")
            UdtLvPatientList.SubItems.Add(RsPatient!Age & "")
            UdtLvPatientList.SubItems.Add(RsPatient!AgeType & "")
            RsPatient.MoveNext()
        Loop
        RsPatient.Close()

    End Function

    Private Sub LvPatient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvPatient.SelectedIndexChanged

    End Sub
End Class
