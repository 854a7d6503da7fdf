' Builds the printable copies of the current patient test entry and sends them either straight to
' a Crystal Reports printer job or to an external Print.exe. GetPrintRecord fills the Printing
' table with one row per grid row marked "Test", enriched from the Test, SubGroup and Company
' tables; GetPrintRecord2 fills Printing2 with one row per sub-group row for the receipt. Each
' fill first empties its table, so the tables only ever hold the latest entry. The format combo
' box maps a Design row to GetPrintRPTName, which cmdPrint1 uses as the report file. The LvPrint
' check boxes then prune Printing by sub-group before printing.
Imports System.IO
Imports System.ComponentModel
Imports Newtonsoft.Json


Partial Public Class frmTestReport
    Inherits System.Windows.Forms.Form

#Region "Print"
    ''' <summary>
    ''' Writes one Printing2 row per GridSubGroup row, repeating the patient, bill and company
    ''' header on every row so the receipt report can read it from any record.
    ''' </summary>
    Function GetPrintRecord2() As Object
        Dim R As DAO.Recordset, lR As DAO.Recordset, X As Integer, Y As Integer

        ' Clears the previous receipt so the report sees only this entry's rows.
        cnDAOPrinting.Execute("Delete * From Printing2")
        R = cnDAOPrinting.OpenRecordset("Select * From Printing2")
        ' Only the current (first) Company record is read, and the same company details go onto
        ' every row.
        lR = cnDao.OpenRecordset("Select * From Company")
        For X = 0 To GridSubGroup.Rows.Count - 1
            R.AddNew()
            R.Fields("T1").Value = cboTitle.Text
            R.Fields("T2").Value = txtPatientName.Text
            R.Fields("T3").Value = txtMobileNo.Text
            R.Fields("T4").Value = txtAge.Text
            R.Fields("T5").Value = cboAgeType.Text
            R.Fields("T6").Value = cboGender.Text
            R.Fields("T7").Value = cboDoctorName.Text
            R.Fields("T9").Value = txtVchNo.Text
            R.Fields("T10").Value = Format(dtpDate.Value, "dd-MM-yyyy")
            R.Fields("T11").Value = cboAccountName.Text
            R.Fields("T12").Value = txtAddress.Text
            R.Fields("T13").Value = txtCity.Text
            R.Fields("T14").Value = txtEmail.Text
            ' Serial number is the 1-based position of the sub-group row: X = 0 gives 1, X = 1
            ' gives 2.
            R.Fields("N1").Value = Val(X) + 1
            R.Fields("N3").Value = Val(txtBasicAmt.Text)
            R.Fields("N4").Value = Val(txtExtra.Text)
            R.Fields("N6").Value = Val(txtDiscountAmt.Text)
            R.Fields("N7").Value = Val(txtNetBal.Text)
            R.Fields("N8").Value = Val(txtAdvance.Text)
            R.Fields("N9").Value = Val(txtBalanceAmt.Text)
            R.Fields("N10").Value = Val(txtCashAmt.Text)
            R.Fields("N11").Value = Val(txtCardAmt.Text)
            R.Fields("T15").Value = GridSubGroup.Rows(X).Cells(1).Value
            ' The same amount is stored as text in T16 and as a number in N16; Val turns a blank
            ' or non-numeric cell into 0.
            R.Fields("T16").Value = Val(GridSubGroup.Rows(X).Cells(2).Value)
            R.Fields("N16").Value = Val(GridSubGroup.Rows(X).Cells(2).Value)
            R.Fields("T17").Value = Format(dtpSampleDate.Value, "dd-MM-yyyy")
            R.Fields("T18").Value = dtpSampleTime.Value
            R.Fields("T19").Value = Format(dtpReportingDate.Value, "dd-MM-yyyy")
            R.Fields("T20").Value = dtpReportingTime.Value
            R.Fields("T21").Value = cboCategory.Text
            R.Fields("T22").Value = txtRefNo.Text
            R.Fields("T23").Value = txtWeight.Text
            R.Fields("T24").Value = cboDepartment.Text
            R.Fields("M2").Value = txtNarration.Text
            R.Fields("C1").Value = lR.Fields("CompanyName").Value
            R.Fields("C2").Value = lR.Fields("address").Value
            R.Fields("C4").Value = lR.Fields("city").Value
            R.Fields("C5").Value = lR.Fields("phone").Value

            ' The amount in words is written only for a positive net balance; a zero or negative
            ' balance leaves M7 unset.
            If Val(txtNetBal.Text) > 0 Then R.Fields("M7").Value = NumberToWordsConverter.ConvertToWords(Val(txtNetBal.Text))


            ' Collects the names of every "Test" grid row whose sub-group id (column 10) equals
            ' this sub-group row's id (column 0).
            For Y = 0 To Grid.Rows.Count - 1
                If Grid.Rows(Y).Cells(12).Value = "Test" Then
                    If Val(GridSubGroup.Rows(X).Cells(0).Value) = Val(Grid.Rows(Y).Cells(10).Value) Then
                        ' Each match is put ahead of the existing text, so the last matching grid
                        ' row ends up first in M1 and at the top of M2, above the narration
                        ' written earlier.
                        R.Fields("M1").Value = Grid.Rows(Y).Cells(2).Value & "," & R.Fields("M1").Value
                        R.Fields("M2").Value = Grid.Rows(Y).Cells(2).Value & vbCr & R.Fields("M2").Value
                    End If
                End If
            Next Y
            ' A row is saved even when no test matched, in which case M1 and M2 keep only their
            ' earlier values.
            R.Update()
        Next X
        R.Close()
        lR.Close()
    End Function
    ''' <summary>
    ''' Fills LvPrint with the distinct sub-groups saved for this voucher, sorted by name and all
    ''' checked, so by default nothing is removed from the print.
    ''' </summary>
    Function GetPrintLoadTestGroup() As Object
        Dim R As DAO.Recordset, LVI As ListViewItem
        R = cnDao.OpenRecordset("Select SubGroupID,SubGroupName From  Transaction Where VoucherID =" & Val(txtVoucherID.Text) & " Group By SubGroupID,SubGroupName  Order By SubGroupName")
        LvPrint.Items.Clear()
        Do While R.EOF = False
            LVI = LvPrint.Items.Add(R.Fields("SubGroupName").Value & "")
            ' Sub-item 1 holds the SubGroupID that GetPrintToTestSelection reads back; & "" turns
            ' a Null into an empty string.
            LVI.SubItems.Add(R.Fields("SubGroupID").Value & "")
            LVI.Checked = True
            R.MoveNext()
        Loop
        R.Close()
    End Function
    Private Sub cmdClose7_Click(sender As Object, e As EventArgs)
        fraPrint.Visible = False
    End Sub
    ''' <summary>
    ''' For each unchecked sub-group, deletes the Printing rows whose N14 matches its id; N14 is the
    ''' Test's SubGroupID written by GetPrintRecord. An empty id becomes 0 through Val and so
    ''' matches rows whose SubGroupID was Null.
    ''' </summary>
    Function GetPrintToTestSelection() As Object
        Dim i As Integer
        For i = 0 To LvPrint.Items.Count - 1
            If Not (LvPrint.Items(i).Checked) Then cnDAOPrinting.Execute("Delete * From Printing Where N14=" & Val(LvPrint.Items(i).SubItems(1).Text) & "")
        Next i
    End Function
    ''' <summary>
    ''' With chkPrint ticked, prints directly through Crystal Reports; otherwise it records the
    ''' report path in the Path table and launches Print.exe. Neither branch refills Printing; both
    ''' read it as it stands after unchecked sub-groups are removed.
    ''' </summary>
    Private Sub cmdPrint1_Click(sender As Object, e As EventArgs) Handles cmdPrint1.Click
        Dim R9 As DAO.Recordset
        If chkPrint.Checked = True Then
            GetPrintToTestSelection()
            R9 = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")
            Crystal = New CRAXDRT.Application
            ' GetPrintRPTName starts with a backslash (set in GetFormatLocation), so appending it
            ' to the startup path gives a full file path.
            Report = Crystal.OpenReport(Application.StartupPath & GetPrintRPTName)
            Report.Database.SetDataSource(R9)
            ' Drops any data saved inside the .rpt so the report shows the recordset just
            ' supplied.
            Report.DiscardSavedData()
            ' Prints one copy without showing a printer dialog.
            Report.PrintOut(False, 1)

        Else
            GetPrintEntryType = "Test Report"
            ' Doubling single quotes keeps a path containing an apostrophe inside the SQL string
            ' literal; OT13 is emptied here, while the receipt path sets it to Printing2.
            cnDAOPrinting.Execute("Update Path Set OT7='" & Replace(GetPrintRPTName, "'", "''") & "',OT13=''")
            GetCustomerMobileNo = txtMobileNo.Text
            GetPrintToTestSelection()
            System.Threading.Thread.Sleep(1000)
            System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")
        End If
    End Sub
    ''' <summary>
    ''' Writes one Printing row per grid row marked "Test", combining grid values, header fields,
    ''' Test and SubGroup lookups and company details.
    ''' </summary>
    Function GetPrintRecord() As Object
        Dim R As DAO.Recordset
        Dim lR As DAO.Recordset, I As Integer
        Dim R_Test As DAO.Recordset
        cnDAOPrinting.Execute("Delete * From Printing")
        'Select Printing Table
        R = cnDAOPrinting.OpenRecordset("Select * From Printing")
        lR = cnDao.OpenRecordset("Select * From Company")
        For I = 0 To Grid.Rows.Count - 1

            ' Rows of other kinds are skipped, but N1 still uses the grid index, so numbering can
            ' have gaps: tests at rows 0 and 2 get 1 and 3.
            If Grid.Rows(I).Cells(12).Value = "Test" Then
                R.AddNew()
                R.Fields("FromDate").Value = Format(dtpDate.Value, "dd-MM-yyyy")
                R.Fields("T1").Value = Grid.Rows(I).Cells(9).Value
                R.Fields("T2").Value = Grid.Rows(I).Cells(2).Value
                R.Fields("T3").Value = Grid.Rows(I).Cells(3).Value
                ' Numeric copy of the result text; a non-numeric result such as "Positive" gives
                ' 0.
                R.Fields("N18").Value = Val(Grid.Rows(I).Cells(3).Value)
                R.Fields("T4").Value = Grid.Rows(I).Cells(4).Value
                R.Fields("M5").Value = Grid.Rows(I).Cells(5).Value
                R.Fields("M1").Value = Grid.Rows(I).Cells(6).Value
                R.Fields("T10").Value = cboTitle.Text
                R.Fields("T11").Value = cboDepartment.Text
                R.Fields("T12").Value = Format(dtpSampleDate.Value, "dd-MM-yyyy")
                R.Fields("T13").Value = dtpSampleTime.Value.ToString("HH:mm:ss tt")
                R.Fields("T14").Value = Format(dtpReportingDate.Value, "dd-MM-yyyy")
                R.Fields("T15").Value = dtpReportingTime.Value.ToString("HH:mm:ss tt")
                R.Fields("T16").Value = Format(dtpDate.Value, "dd-MM-yyyy")
                R.Fields("T17").Value = txtVchNo.Text
                R.Fields("T20").Value = cboCategory.Text
                R.Fields("T21").Value = txtPatientName.Text
                R.Fields("T22").Value = txtAge.Text
                R.Fields("T23").Value = cboGender.Text
                R.Fields("T24").Value = cboDoctorName.Text
                R.Fields("T25").Value = txtAddress.Text
                R.Fields("T26").Value = txtCity.Text
                R.Fields("T27").Value = txtEmail.Text
                R.Fields("T28").Value = txtRefNo.Text
                R.Fields("T29").Value = txtMobileNo.Text
                R.Fields("T31").Value = Val(txtDiscountAmt.Text)
                R.Fields("T33").Value = Val(txtAdvance.Text)
                R.Fields("T32").Value = Val(txtNetBal.Text)
                R.Fields("T36").Value = Val(txtReceiptAmt.Text)
                ' T34 adds the extra charge to the balance, e.g. balance 200 and extra 50 give
                ' 250, while T35 keeps the balance alone.
                R.Fields("T34").Value = Val(txtBalanceAmt.Text) + Val(txtExtra.Text)
                R.Fields("T35").Value = Val(txtBalanceAmt.Text)
                R.Fields("T36").Value = UCase(txtPatientName.Text)
                R.Fields("T37").Value = cboAgeType.Text
                R.Fields("N1").Value = Val(I) + 1
                R.Fields("N2").Value = Val(Grid.Rows(I).Cells(1).Value)
                R.Fields("M4").Value = Grid.Rows(I).Cells(15).Value & ""
                ' Looks up the Test by the id in grid column 0; if none is found, the Test-based
                ' fields stay unset for that row.
                R_Test = cnDao.OpenRecordset("Select * From Test Where TestID=" & Val(Grid.Rows(I).Cells(0).Value) & "")
                If R_Test.EOF = False Then
                    ' Null database values become 0 so the numeric fields always get a number; N14
                    ' is the key used later to drop unchecked sub-groups.
                    R.Fields("N14").Value = IIf(R_Test.Fields("SubGroupID").Value Is NULL, 0, R_Test.Fields("SubGroupID").Value)
                    R.Fields("N4").Value = IIf(R_Test.Fields("ON3").Value Is NULL, 0, R_Test.Fields("ON3").Value)
                    R.Fields("T7").Value = R_Test.Fields("SubGroupName").Value & ""
                    R.Fields("T9").Value = R_Test.Fields("TestCode").Value & ""
                    R.Fields("M2").Value = R_Test.Fields("TestMethod").Value & ""
                    R.Fields("M3").Value = R_Test.Fields("SubGroupMethod").Value & ""
                    R.Fields("N8").Value = IIf(R_Test.Fields("ON4").Value Is NULL, 0, R_Test.Fields("ON4").Value)
                    R.Fields("N9").Value = IIf(R_Test.Fields("ON5").Value Is NULL, 0, R_Test.Fields("ON5").Value)
                    R.Fields("N10").Value = IIf(R_Test.Fields("TestGroupID").Value Is NULL, 0, R_Test.Fields("TestGroupID").Value)
                    R.Fields("N13").Value = IIf(R_Test.Fields("ON6").Value Is NULL, 0, R_Test.Fields("ON6").Value)
                End If
                R_Test.Close()
                ' The SubGroup is found from grid column 10, not from the Test record's
                ' SubGroupID, and its PrintSrNo goes into both N15 and N3.
                R_Test = cnDao.OpenRecordset("Select * From SubGroup Where SubGroupID=" & Val(Grid.Rows(I).Cells(10).Value) & "")
                If R_Test.EOF = False Then
                    R.Fields("N15").Value = IIf(R_Test.Fields("PrintSrNo").Value Is NULL, 0, R_Test.Fields("PrintSrNo").Value)
                    R.Fields("N3").Value = IIf(R_Test.Fields("PrintSrNo").Value Is NULL, 0, R_Test.Fields("PrintSrNo").Value)
                End If
                R_Test.Close()
                R.Fields("N11").Value = Val(Grid.Rows(I).Cells(13).Value)
                R.Fields("N12").Value = Val(Grid.Rows(I).Cells(14).Value)
                R.Fields("M6").Value = txtNarration.Text
                ' A red background on the result cell is carried to the report as N6 = 1 and N7 =
                ' 2; any other colour gives 0 and 0.
                If Grid.Rows(I).Cells(3).Style.BackColor = Color.Red Then
                    R.Fields("N6").Value = "1"
                    R.Fields("N7").Value = "2"
                Else
                    R.Fields("N6").Value = "0"
                    R.Fields("N7").Value = "0"
                End If
                'Print Company Details
                R.Fields("C1").Value = lR.Fields("CompanyName").Value
                R.Fields("C2").Value = lR.Fields("Address").Value
                R.Fields("C4").Value = lR.Fields("City").Value
                R.Fields("C5").Value = lR.Fields("Phone").Value
                ' Header, footer and signature images are copied from Company into every row for
                ' the report to show.
                R.Fields("P3").Value = lR.Fields("HeaderImage").Value
                R.Fields("P4").Value = lR.Fields("FooterImage").Value
                R.Fields("P5").Value = lR.Fields("SignatureImage").Value
                R.Update()
            End If
        Next I

        R.Close()
        lR.Close()
    End Function
    Private Sub lblClose6_Click(sender As Object, e As EventArgs) Handles lblClose6.Click
        fraPrint.Visible = False
    End Sub
    ''' <summary>
    ''' Loads the "Test Report" designs into cboFormat in name order; any error is shown in a
    ''' message box and the function returns.
    ''' </summary>
    Function LoadAllFormats() As Object
        On Error GoTo L0
        Dim R6 As DAO.Recordset
        R6 = cnDAOPrinting.OpenRecordset("select  * From Design Where TransactionType='Test Report'  Order By DesignName")
        cboFormat.Items.Clear()
        Do While R6.EOF = False
            cboFormat.Items.Add(R6.Fields("DesignName").Value & "")
            ' Selecting index 0 raises SelectedIndexChanged (and, on Windows, TextChanged), which
            ' loads the design path. If there are no designs, the box stays empty and the path is
            ' not set.
            cboFormat.SelectedIndex = 0
            R6.MoveNext()
        Loop
        R6.Close()
        Exit Function
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
    ''' <summary>
    ''' Looks up the Design named by the combo text and sets both the shown path and
    ''' GetPrintRPTName. With no matching row, both keep their previous values.
    ''' </summary>
    Function GetFormatLocation() As Object
        Dim R6 As DAO.Recordset
        ' Like without wildcard characters behaves as an exact name match; quotes are doubled so
        ' names containing apostrophes still form valid SQL.
        R6 = cnDAOPrinting.OpenRecordset("select * from Design Where DesignName Like '" & Replace(cboFormat.Text, "'", "''") & "'")
        If R6.EOF = False Then
            lblRPTPath.Text = "RPT File :" & Application.StartupPath & "\" & R6.Fields("Path").Value & ""
            GetPrintRPTName = "\" & R6.Fields("Path").Value & ""
        End If
        R6.Close()
    End Function
    ''' <summary>
    ''' The following handlers all re-run the lookup so the report path follows the combo box
    ''' however its text changes.
    ''' </summary>
    Private Sub cboFormat_DragOver(sender As Object, e As DragEventArgs) Handles cboFormat.DragOver
        GetFormatLocation()
    End Sub

    Private Sub cboFormat_DropDown(sender As Object, e As EventArgs) Handles cboFormat.DropDown
        GetFormatLocation()
    End Sub

    Private Sub cboFormat_GotFocus(sender As Object, e As EventArgs) Handles cboFormat.GotFocus
        ' Opens the list as soon as the box gets focus.
        cboFormat.DroppedDown = True
        GetFormatLocation()
    End Sub

    Private Sub cboFormat_KeyUp(sender As Object, e As KeyEventArgs) Handles cboFormat.KeyUp
        GetFormatLocation()
    End Sub

    Private Sub cboFormat_LostFocus(sender As Object, e As EventArgs) Handles cboFormat.LostFocus
        GetFormatLocation()
    End Sub

    Private Sub cboFormat_TextChanged(sender As Object, e As EventArgs) Handles cboFormat.TextChanged, cboFormat.SelectedIndexChanged
        GetFormatLocation()
    End Sub

    ''' <summary>
    ''' Opens the design editor inside the MDI parent so new formats can be added.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        frmDesign.MdiParent = MDIParent1
        frmDesign.Show()
        frmDesign.Activate()
    End Sub
    ''' <summary>
    ''' Prints the receipt from Printing2 using the fixed Receipt.rpt, either directly or through
    ''' Print.exe.
    ''' </summary>
    Private Sub cmdPrintReceipt_Click(sender As Object, e As EventArgs) Handles cmdPrintReceipt.Click
        On Error GoTo L0
        Dim R9 As DAO.Recordset
        If chkPrint.Checked = True Then
            GetPrintRecord2()
            R9 = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing2")
            Crystal = New CRAXDRT.Application
            Report = Crystal.OpenReport(Application.StartupPath & "\Receipt.rpt")
            Report.Database.SetDataSource(R9)
            Report.DiscardSavedData()
            Report.PrintOut(False, 1)
        Else
            ' In the Print.exe path, the Path row is updated first, naming the report, the mobile
            ' number and the Printing2 table, and only then is Printing2 filled.
            cnDAOPrinting.Execute("Update Path Set OT7='\Receipt.rpt',OT11='" & Replace(txtMobileNo.Text, "'", "''") & "',OT13='Printing2'")
            GetPrintRecord2()
            System.Threading.Thread.Sleep(500)
            System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")
        End If

        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Editing the amount column (index 2) recalculates the totals via TotAmt.
    ''' </summary>
    Private Sub GridSubGroup_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridSubGroup.CellEndEdit
        Select Case e.ColumnIndex
            Case 2
                TotAmt()
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Saves the result text (column 3) of each "Test" row into Transaction for this voucher and
    ''' test, then reopens the entry through LvEditPatientEntry and closes this form. A failing
    ''' update stops the loop, and the error is shown.
    ''' </summary>
    Private Sub cmdAddMoreTest_Click(sender As Object, e As EventArgs) Handles cmdAddMoreTest.Click
        On Error GoTo L0
        Dim X As Integer
        For X = 0 To Grid.Rows.Count - 1
            If Grid.Rows(X).Cells(12).Value = "Test" Then
                cnDao.Execute("Update Transaction Set Result='" & Replace(Grid.Rows(X).Cells(3).Value & "", "'", "''") & "' Where VoucherID=" & Val(txtVoucherID.Text) & " And TestID =" & Val(Grid.Rows(X).Cells(0).Value) & "")
            End If
        Next X
        LyEdit = Val(txtVoucherID.Text)
        LvEditPatientEntry()
        Me.Close()
        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Pressing Enter on the last grid row moves focus to the Save button.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Grid.CurrentCell.RowIndex = Grid.Rows.Count - 1 Then
                cmdSave.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' editTextBox is set only while column 3 is being edited, so its GotFocus handler runs
    ''' GetCalculateResult just for result cells; for other columns it is set to Nothing and that
    ''' handler does not run.
    ''' </summary>
    Private Sub Grid_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grid.EditingControlShowing
        If TypeOf e.Control Is TextBox AndAlso Grid.CurrentCell.ColumnIndex = 3 Then
            editTextBox = e.Control
        Else
            editTextBox = Nothing
        End If
    End Sub
    Private Sub editTextBox_GotFocus(sender As Object, e As System.EventArgs) Handles editTextBox.GotFocus
        GetCalculateResult()
    End Sub
End Class
