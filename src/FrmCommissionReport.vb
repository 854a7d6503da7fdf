' Lists the Voucher rows of types 'Test Report' and 'Patient Entry' for one chosen account within
' a date range, works out a percentage share of each row's cost, and totals the checked rows for
' printing or posting. On load the form builds the list columns, sets the date picker ranges and
' fills the account list. Choosing an account fills in its ID, mobile number and rate, and OK runs
' Lv1Load, which fills the list and then calls TotAmt. Print copies the list rows into the
' Printing table and starts Print.exe. Post writes a journal voucher with two ledger lines and
' marks the checked vouchers with the new voucher ID, so they reload as already posted.
Imports Microsoft.Office.Interop.Access.Dao
Imports System.Data.OleDb
Imports System.IO

Public Class frmCommissionReport
    ''' <summary>
    ''' These hold the account ID and name as they were when Lv1Load last ran, and GetPostToLedger
    ''' reads them, so posting stays tied to the rows shown even if the combo box changes
    ''' afterwards. "0" means no account matched.
    ''' </summary>
    Private LoadedDoctorID As String = "0"
    Private LoadedDoctorName As String = ""
#Region "FormLoad"
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmCommissionReport_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub


    ''' <summary>
    ''' The characters [, ] and ' are swallowed here, because text typed on this form is pasted into
    ''' SQL strings, where these characters mark names and literals.
    ''' </summary>
    Private Sub frmCommissionReport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If CStr(e.KeyChar) = "[" Or CStr(e.KeyChar) = "]" Or CStr(e.KeyChar) = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub frmCommissionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Me.Lv1.Columns
            .Add("", 20)
            .Add("Date", 90)
            .Add("Vch No.", 80)
            .Add("Patient", 220)
            .Add("Group", 210)
            .Add("Test", 240)
            .Add("Cost", 120, HorizontalAlignment.Right)
            .Add("P.Share", 120, HorizontalAlignment.Right)
        End With
        Me.Lv1.Font = New Font(Me.Lv1.Font, FontStyle.Bold)
        ' The order matters: datepickaa sets the MinDate/MaxDate of both pickers before
        ' maxdaterecord assigns the To date, so that value is checked against the new range.
        ' LoadAllDoctor then fills the combo box that the later lookups read.
        Call datepickaa()
        Call maxdaterecord()
        Call LoadAllDoctor()
    End Sub

    ''' <summary>
    ''' Finds the account whose name matches the combo box text, using Like with quotes doubled and
    ''' no wildcards added. It writes that account's AccountID and Mobile into the text boxes, or
    ''' "0" and an empty mobile when nothing matches, and only the first matching row is used.
    ''' </summary>
    Function GetDoctorID()
10:     Dim cnrs As DAO.Recordset
20:     cnrs = cnDao.OpenRecordset("Select AccountID,Mobile From Account Where AccountName Like '" & Replace(Me.cboDoctorName.Text, "'", "''") & "'")
30:     If Not cnrs.EOF Then
40:         Me.txtDoctorID.Text = cnrs.Fields("AccountID").Value & ""
41:         Me.txtMobile.Text = cnrs.Fields("Mobile").Value & ""
50:     Else
60:         Me.txtDoctorID.Text = "0"
61:         Me.txtMobile.Text = ""
70:     End If
80:     cnrs.Close()
    End Function

    ''' <summary>
    ''' Fills the combo box with the names of accounts in group 50, sorted by name. SelectedIndex is
    ''' set inside the loop, so after loading the first name is selected, and with no rows the box
    ''' stays empty. On an error it shows a message and keeps whatever was added so far.
    ''' </summary>
    Function LoadAllDoctor()
        On Error GoTo LoadAllDoctor_Error
        Dim cnrs As DAO.Recordset
        cnrs = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID=50  Order By AccountName")
        Me.cboDoctorName.Items.Clear()
        While Not cnrs.EOF
            Me.cboDoctorName.Items.Add(cnrs.Fields("AccountName").Value & "")
            Me.cboDoctorName.SelectedIndex = 0
            cnrs.MoveNext()
        End While
        cnrs.Close()
        Exit Function
LoadAllDoctor_Error:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Function datepickaa()
        On Error Resume Next
        Dim cnrsdate As DAO.Recordset
        cnrsdate = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If cnrsdate Is Nothing Then Exit Function
        While Not cnrsdate.EOF
            ' MaxDate is widened first because the picker refuses a MinDate above its current
            ' MaxDate, so moving to a later year would otherwise fail. If there are several
            ' FinancialYear rows, the last one read sets the range, and errors are skipped by On
            ' Error Resume Next.
            Me.dtpFromDate.MaxDate = DateTimePicker.MaximumDateTime
            Me.dtpFromDate.MinDate = cnrsdate.Fields("StartDate").Value
            Me.dtpFromDate.MaxDate = cnrsdate.Fields("EndDate").Value
            Me.dtpFromDate.Value = cnrsdate.Fields("StartDate").Value
            Me.dtpToDate.MaxDate = DateTimePicker.MaximumDateTime
            Me.dtpToDate.MinDate = cnrsdate.Fields("StartDate").Value
            Me.dtpToDate.MaxDate = cnrsdate.Fields("EndDate").Value

            cnrsdate.MoveNext()
        End While
        cnrsdate.Close()
    End Function

    ''' <summary>
    ''' Sets the To date to the latest Voucher EntryDate. Max over an empty table still returns one
    ''' row holding null, which takes the IIf branch. Any value the picker refuses is skipped by On
    ''' Error Resume Next, leaving the earlier value in place.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim cnrs As DAO.Recordset
        Dim NULL As DBNull = DBNull.Value
        cnrs = cnDao.OpenRecordset("Select Max(EntryDate) From [Voucher]")
        If cnrs.EOF Then
            Me.dtpToDate.Value = Today
        Else
            Me.dtpToDate.Value = IIf(cnrs.Fields(0).Value Is NULL, 0, cnrs.Fields(0).Value)
        End If
        cnrs.Close()
    End Function

#End Region

#Region "miscroutine"

    ''' <summary>
    ''' Rebuilds the list for the current account, date range, basis option and rate. For each
    ''' voucher it adds one row and runs two queries on Transaction for the group and test names. It
    ''' then computes the cost and share and sets the check box from Copper, and finally TotAmt
    ''' refreshes the totals.
    ''' </summary>
    Function Lv1Load()
        Dim cnrs As DAO.Recordset
        Dim cnrs1 As Integer
        Dim NULL As DBNull = DBNull.Value
        Dim Lv As ListViewItem

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0

        Call GetDoctorID()
        ' The ID and name are copied here, before the query, so that a later post refers to
        ' exactly this load.
        LoadedDoctorID = Me.txtDoctorID.Text
        LoadedDoctorName = Me.cboDoctorName.Text
        ' Between includes both end dates. Dates are sent as yyyy-MM-dd inside # marks, so the
        ' query does not depend on the regional date format. When no account matched, Val turns
        ' "0" into 0.
        cnrs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Test Report','Patient Entry') and DoctorID = " & Val(Me.txtDoctorID.Text) & " And EntryDate Between #" & Format(Me.dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(Me.dtpToDate.Value, "yyyy-MM-dd") & "# Order By EntryDate,VchNo")
        Me.Lv1.Items.Clear()
        ' In DAO, RecordCount counts only the rows already visited, so moving to the last row and
        ' back makes it the full count used as the progress bar maximum.
        If Not cnrs.EOF Then cnrs.MoveLast() : cnrs.MoveFirst()
        ProgressBar1.Maximum = cnrs.RecordCount
        While Not cnrs.EOF
            Dim cnrs0 As DAO.Recordset
            ' The eight empty subitems create indexes 1 to 8. Index 0 is the item's own text, so
            ' the row number passed here is replaced below by the VoucherID, which GetPostToLedger
            ' reads back from that column.
            Lv = New ListViewItem(CStr(Me.Lv1.Items.Count + 1))
            For cnrs1 = 1 To 8 Step 1
                Lv.SubItems.Add("")
            Next cnrs1
            Me.Lv1.Items.Add(Lv)
            Lv.Font = New Font(Lv.Font, FontStyle.Regular)
            Lv.SubItems(0).Text = cnrs.Fields("VoucherID").Value & ""
            Lv.SubItems(1).Text = Format(cnrs.Fields("EntryDate").Value, "dd-MM-yyyy")
            Lv.SubItems(2).Text = cnrs.Fields("VchNo").Value
            Lv.SubItems(3).Text = cnrs.Fields("PatientName").Value & ""
            cnrs0 = cnDao.OpenRecordset("Select SubGroupName From Transaction Where VoucherID =" & cnrs.Fields("VoucherID").Value & " Group By SubGroupName Order by SubGroupName")
            While Not cnrs0.EOF
                ' Each name is put in front of the text built so far, so names sorted A then B
                ' come out as "B,A," with a trailing comma.
                Lv.SubItems(4).Text = cnrs0.Fields("SubGroupName").Value & "," & Lv.SubItems(4).Text
                cnrs0.MoveNext()
            End While
            cnrs0.Close()
            cnrs0 = cnDao.OpenRecordset("Select TestName From Transaction Where VoucherID =" & cnrs.Fields("VoucherID").Value & " Group By TestName Order by TestName")
            While Not cnrs0.EOF
                Lv.SubItems(5).Text = cnrs0.Fields("TestName").Value & "," & Lv.SubItems(5).Text
                cnrs0.MoveNext()
            End While
            cnrs0.Close()
            ' The share is cost × rate / 100. The cost comes from TotalWeight when optBasic is
            ' checked and from TotalAmount otherwise, with null counted as 0. For example, a cost
            ' of 1500 at rate 10 shows 1500.00 and 150.00.
            If Me.optBasic.Checked = True Then
                Lv.SubItems(6).Text = Format(Val(IIf(cnrs.Fields("TotalWeight").Value Is NULL, 0, cnrs.Fields("TotalWeight").Value)), "0.00")
                Lv.SubItems(7).Text = Format(((Val(IIf(cnrs.Fields("TotalWeight").Value Is NULL, 0, cnrs.Fields("TotalWeight").Value))) * Val(Me.txtCommissionRate.Text)) / 100, "0.00")
            Else
                Lv.SubItems(6).Text = Format(Val(IIf(cnrs.Fields("TotalAmount").Value Is NULL, 0, cnrs.Fields("TotalAmount").Value)), "0.00")
                Lv.SubItems(7).Text = Format(((Val(IIf(cnrs.Fields("TotalAmount").Value Is NULL, 0, cnrs.Fields("TotalAmount").Value))) * Val(Me.txtCommissionRate.Text)) / 100, "0.00")
            End If
            ' A Copper value of 0 or null means the voucher is not yet posted, so the row is white
            ' and checked. Any other value is the VoucherID of the journal that posted it, so the
            ' row is violet and unchecked and left out of the totals. Setting Checked fires
            ' ItemChecked, which reruns TotAmt for each row.
            If IIf(cnrs.Fields("Copper").Value Is NULL, 0, cnrs.Fields("Copper").Value) = 0 Then
                Lv.BackColor = Color.White
                Lv.Checked = True
            Else
                Lv.BackColor = Color.Violet
                Lv.Checked = False
            End If

            cnrs.MoveNext()
            ProgressBar1.Value = ProgressBar1.Value + 1
        End While
        cnrs.Close()
        ProgressBar1.Visible = False
        Call TotAmt()
    End Function


    ''' <summary>
    ''' Goes through the checked rows only, adding Cost into txtV1, the share into txtV2 and the row
    ''' count into txtV3. For example, checked rows of 500/50 and 1000/100 give 1500, 150 and 2.
    ''' GetPostToLedger posts these totals.
    ''' </summary>
    Function TotAmt()
        Me.txtV1.Text = 0
        Me.txtV2.Text = 0
        Me.txtV3.Text = 0
        For i = 0 To Me.Lv1.Items.Count - 1 Step 1
            If Me.Lv1.Items.Item(i).Checked = True Then
                Me.txtV1.Text = Val(Me.txtV1.Text) + Val(Me.Lv1.Items.Item(i).SubItems(6).Text)
                Me.txtV2.Text = Val(Me.txtV2.Text) + Val(Me.Lv1.Items.Item(i).SubItems(7).Text)
                Me.txtV3.Text = Val(Me.txtV3.Text) + 1

            End If
        Next i

    End Function

    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cmdOK.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub




    ''' <summary>
    ''' Empties the Printing table and writes one row for every list item, checked or not. Each row
    ''' holds the list columns, the period and account captions, the rate, the 0-based row index in
    ''' N1, and company details from the first Company row.
    ''' </summary>
    Function GetPrintRecord()
10:     Dim cnrs As DAO.Recordset
20:     Dim cnrs1 As DAO.Recordset
30:     Dim I As Integer
40:     cnDAOPrinting.Execute("Delete * From Printing")
50:     cnrs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
60:     cnrs1 = cnDao.OpenRecordset("Select * From [Company]")
70:     For I = 0 To Me.Lv1.Items.Count - 1 Step 1
80:         cnrs.AddNew()
90:         cnrs.Fields("T1").Value = Me.Lv1.Items(I).SubItems(1).Text
100:        cnrs.Fields("T2").Value = Me.Lv1.Items(I).SubItems(2).Text
110:        cnrs.Fields("M3").Value = Me.Lv1.Items(I).SubItems(3).Text
111:        cnrs.Fields("M4").Value = Me.Lv1.Items(I).SubItems(4).Text
112:        cnrs.Fields("M5").Value = Me.Lv1.Items(I).SubItems(5).Text
113:        cnrs.Fields("N2").Value = Val(Me.Lv1.Items(I).SubItems(6).Text)
114:        cnrs.Fields("N3").Value = Val(Me.Lv1.Items(I).SubItems(7).Text)
120:        cnrs.Fields("T17").Value = "From : " & Format(Me.dtpFromDate.Value, "dd-MM-yyyy") & " To : " & Format(Me.dtpToDate.Value, "dd-MM-yyyy")
130:        cnrs.Fields("T16").Value = "Account of " & Me.cboDoctorName.Text
160:        cnrs.Fields("N1").Value = Val(I)
170:        cnrs.Fields("N4").Value = Val(Me.txtCommissionRate.Text)
180:        cnrs.Fields("C1").Value = cnrs1.Fields("OT1").Value & ""
190:        cnrs.Fields("C2").Value = cnrs1.Fields("Address").Value & ""
200:        cnrs.Fields("C3").Value = cnrs1.Fields("Address2").Value & ""
210:        cnrs.Fields("C4").Value = cnrs1.Fields("City").Value & ""
220:        cnrs.Fields("C5").Value = cnrs1.Fields("Phone").Value & ""
230:        cnrs.Fields("C6").Value = cnrs1.Fields("Mobile").Value & ""
240:        cnrs.Update()
250:    Next I
        cnrs.Close()
        cnrs1.Close()
    End Function


    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        On Error GoTo PrintErr
        Dim varFilePath1 As Object
        ' The Path row gives the print program the report file and the mobile number. This update
        ' and the Printing rows are written before the one second pause and the start of
        ' Print.exe.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\ProfitShareReport.rpt',OT11='" & Replace(Me.txtMobile.Text, "'", "''") & "',OT13=''")
        Call GetPrintRecord()
        Threading.Thread.Sleep(1000)
        varFilePath1 = Process.Start(Application.StartupPath & "\Print.exe")
        Exit Sub
PrintErr:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing)
    End Sub



    ''' <summary>
    ''' Copies the matching account's ON1 value into the rate box, with null becoming 0. If no
    ''' account matches, the rate box keeps its previous value.
    ''' </summary>
    Function GetDoctorRate()
10:     Dim cnrs As DAO.Recordset
        cnrs = cnDao.OpenRecordset("Select * from Account  Where AccountName Like '" & Replace(Me.cboDoctorName.Text, "'", "''") & "'")
20:     If Not cnrs.EOF Then Me.txtCommissionRate.Text = IIf(cnrs.Fields("ON1").Value Is NULL, 0, cnrs.Fields("ON1").Value)
30:     cnrs.Close()

    End Function

    ''' <summary>
    ''' Enter, Leave and LostFocus each repeat the ID and rate lookup, so leaving the box runs it
    ''' more than once, with the same result each time.
    ''' </summary>
    Private Sub cboDoctorName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDoctorName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetDoctorID()
            Call GetDoctorRate()
            Me.txtCommissionRate.Focus()
        End If
    End Sub

    Private Sub cboDoctorName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDoctorName.Leave
        Call GetDoctorID()
        Call GetDoctorRate()
    End Sub

    Private Sub cboDoctorName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDoctorName.LostFocus
        Call GetDoctorID()
        Call GetDoctorRate()
    End Sub

    Private Sub txtCommissionRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCommissionRate.KeyDown
        If e.KeyCode = Keys.Enter Then Me.dtpFromDate.Focus()
    End Sub

    ''' <summary>
    ''' Every change to Checked fires Lv1_ItemChecked and TotAmt. The final call also covers an
    ''' empty list.
    ''' </summary>
    Private Sub chkSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.Click
        If Me.chkSelectAll.Checked = True Then
            For I = 0 To Me.Lv1.Items.Count - 1 Step 1
                Me.Lv1.Items.Item(I).Checked = True
            Next I
        End If
        If Me.chkSelectAll.Checked = False Then
            For I = 0 To Me.Lv1.Items.Count - 1 Step 1
                Me.Lv1.Items.Item(I).Checked = False
            Next I
        End If
        Call TotAmt()
    End Sub

    Private Sub Lv1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles Lv1.ItemChecked
        Call TotAmt()
    End Sub

    Private Sub cmdPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPost.Click
        Dim Ans As MsgBoxResult
        Ans = MsgBox("Are You Sure To Post Commission to this Account", vbQuestion + vbYesNo, "")
        If Ans = vbYes Then Call GetPostToLedger()
    End Sub

    ''' <summary>
    ''' The next journal number is the highest Journal VchNo in BillMaster plus 1, with null counted
    ''' as 0, or 1 when there is no journal yet. For example, 41 gives 42.
    ''' </summary>
    Function GetVchNo()
10:     Dim cnrs01 As DAO.Recordset
20:     Dim NULL As DBNull = DBNull.Value
30:     cnrs01 = cnDao.OpenRecordset("SELECT Top 1 VchNo from BillMaster Where TransactionType='Journal' Order by VchNo Desc")
40:     If Not cnrs01.EOF Then
50:         Me.txtVchNo.Text = IIf(cnrs01.Fields(0).Value Is NULL, 0, cnrs01.Fields(0).Value) + 1
60:     Else
70:         Me.txtVchNo.Text = 1
80:     End If
90:     cnrs01.Close()
    End Function
    ''' <summary>
    ''' Posts the current totals as one journal: a BillMaster row, a Voucher row marked "Commission"
    ''' and two Ledger rows, all sharing the same VoucherID, VchNo (in ON1) and To date stored as
    ''' dd-MMM-yy text. The debit row goes to account 14 with Amount1 set to plus the share total.
    ''' The credit row goes to the loaded account with Amount1 set to minus the share total, so the
    ''' two rows sum to zero, for example +150 and −150 when txtV2 is 150.
    ''' </summary>
    Function GetPostToLedger()

        Dim rs As DAO.Recordset
        Dim cnrs01 As DAO.Recordset
        Me.txtVoucherID.Text = GetGenerateVoucherID()
        Call GetVchNo()
        'Bill Master
        rs = cnDao.OpenRecordset("Select * From BillMaster Order BY VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(Me.txtVoucherID.Text)
        rs.Fields("TransactionType").Value = "Journal"
        rs.Fields("VchNo").Value = Val(Me.txtVchNo.Text)
        rs.Fields("EntryDate").Value = Format(Me.dtpToDate.Value, "dd-MMM-yy")
        rs.Update()
        rs.Close()
        'Voucher
        rs = cnDao.OpenRecordset("Select * From Voucher Order BY VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(Me.txtVoucherID.Text)
        rs.Fields("TransactionType").Value = "Journal"
        rs.Fields("LongNarration").Value = ""
        rs.Fields("VchNo").Value = Val(Me.txtVchNo.Text)
        rs.Fields("EntryDate").Value = Format(Me.dtpToDate.Value, "dd-MMM-yy")
        rs.Fields("OT1").Value = "Commission"
        rs.Update()
        rs.Close()
        'LedgerFee
        rs = cnDao.OpenRecordset("Select * From Ledger Order By VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(Me.txtVoucherID.Text)
        rs.Fields("EntryDate").Value = Format(Me.dtpToDate.Value, "dd-MMM-yy")
        rs.Fields("TranType").Value = "Journal"
        rs.Fields("ON1").Value = Val(Me.txtVchNo.Text)
        rs.Fields("DC").Value = "D"
        rs.Fields("Amount").Value = Val(Me.txtV2.Text)
        rs.Fields("Amount1").Value = Val(Me.txtV2.Text)
        rs.Fields("OT5").Value = LoadedDoctorName
        ' The narration holds the period, the number of checked rows and the cost total, for
        ' example ",# 2 ,Amt : 1500" for the totals in the TotAmt example.
        rs.Fields("ShortNarration").Value = "From : " & Format(Me.dtpFromDate.Value, "dd-MM-yyyy") & " To : " & Format(Me.dtpToDate.Value, "dd-MM-yyyy") & vbCr & " ,# " & Val(Me.txtV3.Text) & " ,Amt : " & Val(Me.txtV1.Text)
        rs.Fields("OM6").Value = "From : " & Format(Me.dtpFromDate.Value, "dd-MM-yyyy") & " To : " & Format(Me.dtpToDate.Value, "dd-MM-yyyy") & vbCr & " ,# " & Val(Me.txtV3.Text) & " ,Amt : " & Val(Me.txtV1.Text)

        ' If account 14 is not found, the debit row is saved without any account fields.
        cnrs01 = cnDao.OpenRecordset("Select * From Account Where AccountId = 14")
        If Not cnrs01.EOF Then
            rs.Fields("AccountID").Value = cnrs01.Fields("AccountID").Value
            rs.Fields("AccountName").Value = cnrs01.Fields("AccountName").Value
            rs.Fields("AccountsGroupID").Value = cnrs01.Fields("AccountsGroupID").Value
            rs.Fields("AccountsGroupName").Value = cnrs01.Fields("AccountsGroupName").Value
            rs.Fields("UnderGroupID").Value = cnrs01.Fields("UnderGroupID").Value
            rs.Fields("UnderGroupName").Value = cnrs01.Fields("UnderGroupName").Value
        End If
        cnrs01.Close()
        rs.Update()
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(Me.txtVoucherID.Text)
        rs.Fields("EntryDate").Value = Format(Me.dtpToDate.Value, "dd-MMM-yy")
        rs.Fields("TranType").Value = "Journal"
        rs.Fields("ON1").Value = Val(Me.txtVchNo.Text)
        rs.Fields("DC").Value = "C"
        rs.Fields("OT5").Value = "Commssion"
        rs.Fields("Amount").Value = Val(Me.txtV2.Text)
        rs.Fields("Amount1").Value = -Val(Me.txtV2.Text)
        rs.Fields("ShortNarration").Value = "From : " & Format(Me.dtpFromDate.Value, "dd-MM-yyyy") & " To : " & Format(Me.dtpToDate.Value, "dd-MM-yyyy") & vbCr & " ,# " & Val(Me.txtV3.Text) & " ,Amt : " & Val(Me.txtV1.Text)
        rs.Fields("OM6").Value = "From : " & Format(Me.dtpFromDate.Value, "dd-MM-yyyy") & " To : " & Format(Me.dtpToDate.Value, "dd-MM-yyyy") & vbCr & " ,# " & Val(Me.txtV3.Text) & " ,Amt : " & Val(Me.txtV1.Text)
        ' The credit side goes to the account of the doctor whose bills were loaded. With ID 0 the account
        ' fields stay empty.
        cnrs01 = cnDao.OpenRecordset("Select * From Account Where AccountId = " & Val(LoadedDoctorID) & "")
        If Not cnrs01.EOF Then
            rs.Fields("AccountID").Value = cnrs01.Fields("AccountID").Value
            rs.Fields("AccountName").Value = cnrs01.Fields("AccountName").Value
            rs.Fields("AccountsGroupID").Value = cnrs01.Fields("AccountsGroupID").Value
            rs.Fields("AccountsGroupName").Value = cnrs01.Fields("AccountsGroupName").Value
            rs.Fields("UnderGroupID").Value = cnrs01.Fields("UnderGroupID").Value
            rs.Fields("UnderGroupName").Value = cnrs01.Fields("UnderGroupName").Value
        End If
        cnrs01.Close()
        rs.Update()
        rs.Close()
        ' Each checked row's voucher gets the new journal's VoucherID in Copper. On the reload
        ' below those rows come back violet and unchecked, so they are not counted again.
        For I = 0 To Me.Lv1.Items.Count - 1 Step 1
            If Me.Lv1.Items(I).Checked = True Then
                cnDao.Execute("Update [Voucher] Set Copper=" & Val(Me.txtVoucherID.Text) & " Where VoucherID=" & Val(Me.Lv1.Items.Item(I).SubItems(0).Text) & "")
            End If
        Next I
        MsgBox("Commission Post Sucessfully", MsgBoxStyle.Information, "")
        Call Lv1Load()

    End Function
#End Region
End Class
