' This partial class prints the current voucher, deletes it, moves between saved vouchers, and
' fills the test and package grids. For printing, cmdPrint_Click first writes the report settings
' into the Path table. It then calls GetPrintRecord to rebuild the Printing2 table and launches
' Print.exe. The four navigation buttons each find a VoucherID, store it in LyEdit and call
' EditModifyVoucher to load it. The select-all checkbox copies Test records into GridTest for the
' rows of Grid1. The package dialog adds Package and SubGroup rows to Grid and then recalculates
' totals with TotAmt.
Imports System.IO
Imports System.Data.OleDb
Imports System.Management
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Math
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Web
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json


Partial Public Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds Printing2 from the form with one record per Grid row, so a voucher with three tests
    ''' gives three records. Each record repeats the same patient, payment and company header
    ''' fields. The function returns Nothing, and callers use only its side effect on the table.
    ''' </summary>
    Public Function GetPrintRecord()
        ' The table is emptied first so the report sees only this voucher's rows and nothing from
        ' an earlier print.
        cnDAOPrinting.Execute("Delete * From Printing2")
        Dim RsPrint As DAO.Recordset, RsCompany As DAO.Recordset, RsPA As DAO.Recordset
        RsPrint = cnDAOPrinting.OpenRecordset("Select * From Printing2")
        ' Only the current record of Company is read, because the recordset is never moved, so
        ' every printed row gets the same company details.
        RsCompany = cnDao.OpenRecordset("Select * From Company")
        Dim i As Integer, J As Integer
        For i = 0 To Grid.Rows.Count - 1

            RsPrint.AddNew()

            RsPrint.Fields("T1").Value = cboTitle.Text
            RsPrint.Fields("T2").Value = txtPatientName.Text
            RsPrint.Fields("T3").Value = txtMobileNo.Text
            RsPrint.Fields("T4").Value = txtAge.Text
            RsPrint.Fields("T5").Value = cboAgeType.Text
            RsPrint.Fields("T6").Value = cboGender.Text
            RsPrint.Fields("T7").Value = cboDoctorName.Text

            RsPrint.Fields("T9").Value = txtVchNo.Text
            RsPrint.Fields("T10").Value = Format(dtpDate.Value, "dd-MM-yyyy")
            RsPrint.Fields("T11").Value = cboAccountName.Text
            RsPrint.Fields("T12").Value = txtAddress.Text
            RsPrint.Fields("T13").Value = txtCity.Text
            RsPrint.Fields("T14").Value = txtEmail.Text

            ' N1 is a 1-based line number: Grid row 0 is stored as 1.
            RsPrint.Fields("N1").Value = Val(i) + 1
            RsPrint.Fields("N2").Value = Val(txtCount.Text)
            RsPrint.Fields("N3").Value = Val(txtBasicAmt.Text)
            RsPrint.Fields("N4").Value = Val(txtExtra.Text)
            RsPrint.Fields("N5").Value = Val(txtDiscountPercentage.Text)
            RsPrint.Fields("N6").Value = Val(txtDiscountAmt.Text)
            RsPrint.Fields("N7").Value = Val(txtNetAmount.Text)
            RsPrint.Fields("N8").Value = Val(txtReceiptAmt.Text)
            RsPrint.Fields("N9").Value = Val(txtBalanceAmt.Text)
            RsPrint.Fields("N10").Value = Val(txtCashAmt.Text)
            RsPrint.Fields("N11").Value = Val(txtCardAmt.Text)

            RsPrint.Fields("T15").Value = Grid.Rows(i).Cells(1).Value
            ' The amount in cell 2 is stored twice, once as text in T16 and once as a number in
            ' N16, and Val turns a blank cell into 0.
            RsPrint.Fields("T16").Value = Val(Grid.Rows(i).Cells(2).Value)
            RsPrint.Fields("N16").Value = Val(Grid.Rows(i).Cells(2).Value)

            RsPrint.Fields("T17").Value = Format(dtpSampleDate.Value, "dd-MM-yyyy")
            RsPrint.Fields("T18").Value = dtpSampleTime.Value.ToString("HH:mm:ss tt")
            RsPrint.Fields("T19").Value = Format(dtpReportingDate.Value, "dd-MM-yyyy")
            RsPrint.Fields("T20").Value = dtpReportingTime.Value.ToString("HH:mm:ss tt")
            RsPrint.Fields("T21").Value = cboCategory.Text
            RsPrint.Fields("T22").Value = txtRefNo.Text
            RsPrint.Fields("T23").Value = txtWeight.Text
            RsPrint.Fields("T24").Value = cboDepartment.Text
            ' M2 starts as the narration, and the test loop below prepends test names to it.
            RsPrint.Fields("M2").Value = txtNarration.Text

            RsPrint.Fields("C1").Value = RsCompany.Fields("CompanyName").Value
            RsPrint.Fields("C2").Value = RsCompany.Fields("address").Value
            RsPrint.Fields("C4").Value = RsCompany.Fields("city").Value
            RsPrint.Fields("C5").Value = RsCompany.Fields("phone").Value

            ' The amount in words is filled only for a positive net amount, so zero or blank
            ' leaves M7 unset.
            If Val(txtNetAmount.Text) > 0 Then
                RsPrint.Fields("M7").Value = NumberToWordsConverter.ConvertToWords(Val(txtNetAmount.Text))
            End If
            For J = 0 To GridTest.Rows.Count - 1
                ' A GridTest row belongs to this Grid row when its SubGroupID (cell 5) equals the
                ' Grid row's ID in cell 0.
                If Val(Grid.Rows(i).Cells(0).Value) = Val(GridTest.Rows(J).Cells(5).Value) Then
                    RsPrint.Fields("M1").Value = GridTest.Rows(J).Cells(1).Value & "," & RsPrint.Fields("M1").Value
                    ' Each match is prepended, so the names end up in reverse order. For example,
                    ' if tests A then B match and the narration is N, M2 becomes "B", CR, "A", CR,
                    ' "N", and M1 gets B before A in the same way.
                    RsPrint.Fields("M2").Value = GridTest.Rows(J).Cells(1).Value & Chr(13) & RsPrint.Fields("M2").Value
                End If
            Next

            RsPrint.Update()
        Next

        RsPrint.Close()
        RsCompany.Close()

        Return Nothing
    End Function

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub txtPatientName_TextChanged(sender As Object, e As EventArgs) Handles txtPatientName.TextChanged

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        On Error GoTo L0
1:
        ' Stores the report file, the mobile number (with quotes doubled for the SQL literal) and
        ' the source table name in the Path table. This happens before Print.exe starts, so the
        ' external program finds the settings in place.
        cnDAOPrinting.Execute("Update Path Set OT7='\Receipt.rpt',OT11='" & Replace(txtMobileNo.Text, "'", "''") & "',OT13='Printing2'")

        GetPrintRecord()
        ' The half-second pause comes between filling Printing2 and starting Print.exe.
        System.Threading.Thread.Sleep(500)
        Process.Start(Application.StartupPath & "\Print.exe")

        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Sub


    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        On Error GoTo L0
        Dim InputPassword As String
        Dim wsDao As DAO.Workspace
        Dim blnTrans As Boolean
        InputPassword = InputBox("Enter Delete Password")
        ' Nothing happens unless the typed text equals the DeletePassword setting, and Cancel in
        ' the InputBox returns an empty string that is compared like any other input.
        If InputPassword = My.Settings.DeletePassword Then
1:
            If MsgBox("Date: " & Format(dtpDate.Value, "dd-MM-yyyy") & vbCr & "Type: Patient Entry" & vbCr & "Are you sure you want to Delete this Voucher?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then
2:
                ' The five deletes run in one transaction. If one fails, On Error jumps to L0,
                ' where the deletes already run are rolled back.
                wsDao = New DAO.DBEngine().Workspaces(0)
                wsDao.BeginTrans()
                blnTrans = True
                ' Every delete is keyed by Val of the voucher ID box, so a blank or non-numeric
                ' box gives VoucherID=0.
                cnDao.Execute("delete * From BillMaster Where VoucherID=" & Val(txtVoucherID.Text) & "")
3:
                cnDao.Execute("delete * From Voucher Where VoucherID=" & Val(txtVoucherID.Text) & "")
4:
                cnDao.Execute("delete * From Transaction Where VoucherID=" & Val(txtVoucherID.Text) & "")
5:
                cnDao.Execute("delete * From Transaction1 Where VoucherID=" & Val(txtVoucherID.Text) & "")
6:
                cnDao.Execute("delete * From Ledger Where VoucherID=" & Val(txtVoucherID.Text) & "")
                wsDao.CommitTrans()
                ' The flag is cleared right after the commit, so an error raised later in this
                ' method does not lead the handler into a rollback.
                blnTrans = False
7:
                MsgBox("Voucher Deleted", MsgBoxStyle.Information)
8:
                ' The form is cleared only after a successful commit, so a failed delete leaves
                ' the voucher on screen.
                CleanBox()
            End If
        End If
        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        If blnTrans Then
            blnTrans = False
            ' The flag is reset before the rollback, so the handler never tries to roll back the
            ' same transaction twice.
            wsDao.Rollback()
        End If
    End Sub

    Private Sub cmdLast_Click(sender As Object, e As EventArgs) Handles cmdLast.Click
        ' An unsaved form (ID 0) is first given a generated ID.
        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()
        Dim Rs As DAO.Recordset
        ' Sorting by VoucherID descending makes the first record the newest voucher of this
        ' transaction type. If no voucher exists, the form is left as it is.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Desc")
        If Rs.EOF = False Then
            LyEdit = Rs.Fields("VoucherID").Value
            EditModifyVoucher()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdFirst_Click(sender As Object, e As EventArgs) Handles cmdFirst.Click
        If Val(txtVoucherID.Text) = 0 Then txtVoucherID.Text = GetGenerateVoucherID()
        Dim Rs As DAO.Recordset
        ' Ascending order makes the first record the oldest voucher of the same transaction type.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' Order By VoucherID Asc")
        If Rs.EOF = False Then
            LyEdit = Rs.Fields("VoucherID").Value
            EditModifyVoucher()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        If Val(txtVchNo.Text) = 0 Then GetVchNo()
        Dim Rs As DAO.Recordset
        ' Navigation uses VchNo rather than VoucherID. If the current VchNo is 5, the first record
        ' here is the smallest VchNo above 5, for example 6.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo > " & Val(txtVchNo.Text) & " Order By VchNo")
        If Rs.EOF = False Then
            LyEdit = Rs.Fields("VoucherID").Value
            EditModifyVoucher()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdPrev_Click(sender As Object, e As EventArgs) Handles cmdPrev.Click
        If Val(txtVchNo.Text) = 0 Then GetVchNo()
        Dim Rs As DAO.Recordset
        ' The mirror of Next: with VchNo 5, descending order picks the largest VchNo below 5. At
        ' the first voucher nothing is found and the form stays put.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='" & Replace(txtTransactionType.Text, "'", "''") & "' And VchNo < " & Val(txtVchNo.Text) & "  Order By VchNo Desc")
        If Rs.EOF = False Then
            LyEdit = Rs.Fields("VoucherID").Value
            EditModifyVoucher()
        End If
        Rs.Close()
    End Sub
    'selectAll/UnSelectAll
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        Dim RsTest As DAO.Recordset, ND As String, i As Integer, j As Integer, a As Integer
        If chkSelectAll.Checked = True Then
            For Each r As DataGridViewRow In Grid1.Rows
                r.Cells(0).Value = True
                ' Cell 1 of Grid1 holds the TestID used to fetch that test's records in ON1 order.
                RsTest = cnDao.OpenRecordset("Select * From Test Where TestID=" & Val(r.Cells(1).Value) & " Order By ON1")
                Do While RsTest.EOF = False

                    ' Rows.Add returns the new row index, which is held in the String ND and
                    ' converted back when it is used to index Rows.
                    ND = GridTest.Rows.Add(RsTest.Fields("TestID").Value)
                    GridTest.Rows(ND).Cells(1).Value = RsTest.Fields("TestName").Value
                    GridTest.Rows(ND).Cells(2).Value = RsTest.Fields("SubGroupName").Value
                    ' The normal range depends on gender. Male uses NormalRange, FCH uses
                    ' FCHNormalRange and MCH uses MCHNormalRange. Any other value uses
                    ' FNormalRange, or NormalRange if FNormalRange is empty.
                    If cboGender.Text = "Male" Then
                        ' Appending "" turns a Null field into an empty string before it goes into
                        ' the cell.
                        GridTest.Rows(ND).Cells(3).Value = RsTest.Fields("NormalRange").Value & ""
                    ElseIf cboGender.Text = "FCH" Then
                        GridTest.Rows(ND).Cells(3).Value = RsTest.Fields("FCHNormalRange").Value & ""
                    ElseIf cboGender.Text = "MCH" Then
                        GridTest.Rows(ND).Cells(3).Value = RsTest.Fields("MCHNormalRange").Value & ""
                    Else
                        If RsTest.Fields("FNormalRange").Value & "" = "" Then
                            GridTest.Rows(ND).Cells(3).Value = RsTest.Fields("NormalRange").Value & ""
                        Else
                            GridTest.Rows(ND).Cells(3).Value = RsTest.Fields("FNormalRange").Value & ""
                        End If

                    End If

                    GridTest.Rows(ND).Cells(4).Value = RsTest.Fields("Units").Value & ""
                    GridTest.Rows(ND).Cells(5).Value = RsTest.Fields("SubGroupID").Value & ""
                    GridTest.Rows(ND).Cells(6).Value = RsTest.Fields("TestGroupID").Value & ""
                    GridTest.Rows(ND).Cells(7).Value = RsTest.Fields("TestGroupName").Value & ""
                    GridTest.Rows(ND).Cells(8).Value = RsTest.Fields("OM2").Value & ""

                    RsTest.MoveNext()
                Loop
                RsTest.Close()
            Next
        Else
            For Each r As DataGridViewRow In Grid1.Rows
                r.Cells(0).Value = False
                ' The loop runs backwards because removing a row shifts the indexes of the rows
                ' after it. A forward loop would skip the row that moves into the removed slot.
                For a = GridTest.Rows.Count - 1 To 0 Step -1
                    ' Rows are matched by TestID, which is cell 0 in GridTest and cell 1 in Grid1.
                    If GridTest.Rows(a).Cells(0).Value = r.Cells(1).Value Then
                        GridTest.Rows.Remove(GridTest.Rows(a))
                    End If
                Next
            Next
        End If
        ' The label counts every row in GridTest after the additions or removals.
        lblTestCount.Text = "Test Count : " & Val(GridTest.Rows.Count)
    End Sub

    Private Sub txtMobileNo_TextChanged(sender As Object, e As EventArgs) Handles txtMobileNo.TextChanged

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        fraPayment.Visible = False
        ' Closing the payment panel moves focus to Save, the next step after payment details are
        ' entered.
        cmdSave.Focus()

    End Sub

    Private Sub cboTitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTitle.SelectedIndexChanged

    End Sub

    Private Sub cmdBankAdd_Click(sender As Object, e As EventArgs) Handles cmdBankAdd.Click
        frmAccounts.MdiParent = MDIParent1
        frmAccounts.Show()
        ' The marker string is written after Show, so the accounts form can tell that it was
        ' opened from patient entry for a card account.
        frmAccounts.txtEntryFocus.Text = "PatientEntry_Card"
        frmAccounts.Activate()

    End Sub

    Private Sub cmdDoctorAdd_Click(sender As Object, e As EventArgs) Handles cmdDoctorAdd.Click
        frmDoctor.MdiParent = MDIParent1
        frmDoctor.Show()
        ' The marker is set after Show and before Activate, so the doctor form has it when it gets
        ' focus.
        frmDoctor.txtEntryFocus.Text = "PatientEntry"
        frmDoctor.Activate()
    End Sub

    Private Sub txtDiscountPercentage_TextChanged(sender As Object, e As EventArgs) Handles txtDiscountPercentage.TextChanged

    End Sub

    Private Sub lblSelectPackage_Click(sender As Object, e As EventArgs) Handles lblSelectPackage.Click
        fraPackage.Visible = True
        cboPackageName.Focus()
    End Sub

    Private Sub cboPackageName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPackageName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the package box moves focus to the OK button instead of adding the package
            ' immediately.
            cmdOK2.Focus()
        End If
    End Sub

    Private Sub cmdOK2_Click(sender As Object, e As EventArgs) Handles cmdOK2.Click
        ' The package rows are added before the panel is hidden.
        GetAddAllPackageTest()
        fraPackage.Visible = False
    End Sub

    ''' <summary>
    ''' Adds the chosen package to Grid in two stages. First come its Package rows, marked "Main"
    ''' and carrying prices. Then come its subgroup rows, marked "Under" with zero price. After
    ''' that, TotAmt recalculates totals.
    ''' </summary>
    Public Function GetAddAllPackageTest()
        On Error GoTo L0
        Dim RsOther As DAO.Recordset, ND As String, Rs As DAO.Recordset, RsSub As DAO.Recordset
        Dim RsFCH As DAO.Recordset, RsMCH As DAO.Recordset, RsF As DAO.Recordset

        ' Like with no wildcard added acts as a name match. If no SubGroup matches, txtSubGroupID
        ' keeps its earlier value and the queries below use that value.
        Rs = cnDao.OpenRecordset("Select * From [SubGroup] Where SubGroupName Like '" & Replace(cboPackageName.Text, "'", "''") & "'")
        If Rs.EOF = False Then
            txtSubGroupID.Text = IIf(Rs.Fields("SubGroupID").Value Is NULL, 0, Rs.Fields("SubGroupID").Value)
        End If
        Rs.Close()

        Rs = cnDao.OpenRecordset("select  * From Package Where SubGroupID =" & Val(txtSubGroupID.Text) & "")

        Do While Rs.EOF = False

            ND = Grid.Rows.Add(Rs.Fields("SubGroupID").Value & "")
            Grid.Rows(ND).Cells(1).Value = Rs.Fields("SubGroupName").Value & ""
            ' A Null ON1 price is shown as 0.00. A price of 150 is formatted as "150.00".
            Grid.Rows(ND).Cells(2).Value = (Format(IIf(Rs.Fields("ON1").Value Is NULL, 0, Rs.Fields("ON1").Value), "0.00"))
            Grid.Rows(ND).Cells(3).Value = "Main"

            Rs.MoveNext()
        Loop
        Rs.Close()
        'Grid
        RsSub = cnDao.OpenRecordset("select  * From SubGroup Where SubGroupID =" & Val(txtSubGroupID.Text) & "  Order By ON1")

        Do While RsSub.EOF = False
            ' Each child subgroup becomes its own Grid row, keyed by UnderSubGroupID, and appears
            ' in ON1 order.
            ND = Grid.Rows.Add(RsSub.Fields("UnderSubGroupID").Value & "")
            Grid.Rows(ND).Cells(1).Value = RsSub.Fields("UnderSubGroupName").Value & ""
            Grid.Rows(ND).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Regular)

            ' Under rows carry 0.00, so they add nothing when TotAmt sums the grid.
            Grid.Rows(ND).Cells(2).Value = "0.00"
            Grid.Rows(ND).Cells(3).Value = "Under"
            RsSub.MoveNext()
        Loop
        RsSub.Close()
        TotAmt()
        Exit Function
L0:
        ' Any error stops the remaining inserts, so rows already added stay in Grid and TotAmt is
        ' not called.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function

End Class
