' Captures one complete blood count entry: patient details, referring doctor, and analyser
' readings that arrive over a serial port. On load, GetOptions reads the price and port settings
' from Options and creates MyPort, LoadAllDoctor fills the doctor list, and then the port is
' opened. Bytes from the port come in on a background thread and are appended to txtMachineData
' through ReceivedText. cmdGetData_Click waits for the reply, and GetPickDataFromMachine then
' splits that text on '#' into the result boxes. Saving checks the patient name and doctor, calls
' GetSaveRecord and GetPrintRecord, clears the form through CleanBox and can then open
' frmPrintBill. Every query runs through the shared DAO connection cnDao.
Imports System.IO.Ports
Imports DAO

Partial Public Class frmCBCEntry
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Set by GetOptions from Options field ON7, the same value that GetOptions places in the total
    ''' and balance boxes.
    ''' </summary>
    Private GetCBCPrice As String

    Friend WithEvents txtVchNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPatientName As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents cboAgeType As System.Windows.Forms.ComboBox
    Friend WithEvents cboGender As System.Windows.Forms.ComboBox
    Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
    Friend WithEvents cboDoctorName As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    ''' <summary>
    ''' Filled by GetIDa with one more than the largest VoucherID in CBCVoucher.
    ''' </summary>
    Friend WithEvents txtVoucherID As System.Windows.Forms.TextBox
    Friend WithEvents txtWBC As System.Windows.Forms.TextBox
    Friend WithEvents txtNEUT1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMXD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLYM1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNEUT As System.Windows.Forms.TextBox
    Friend WithEvents txtMXD As System.Windows.Forms.TextBox
    Friend WithEvents txtLYM As System.Windows.Forms.TextBox
    Friend WithEvents txtRDWSD As System.Windows.Forms.TextBox
    Friend WithEvents txtMCHC As System.Windows.Forms.TextBox
    Friend WithEvents txtMCH As System.Windows.Forms.TextBox
    Friend WithEvents txtMCV As System.Windows.Forms.TextBox
    Friend WithEvents txtHCT As System.Windows.Forms.TextBox
    Friend WithEvents txtHGB As System.Windows.Forms.TextBox
    Friend WithEvents txtRBC As System.Windows.Forms.TextBox
    Friend WithEvents txtRDWCV As System.Windows.Forms.TextBox
    Friend WithEvents txtPLCR As System.Windows.Forms.TextBox
    Friend WithEvents txtPCT As System.Windows.Forms.TextBox
    Friend WithEvents txtPDW As System.Windows.Forms.TextBox
    Friend WithEvents txtMPV As System.Windows.Forms.TextBox
    Friend WithEvents txtPLT As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its text filters GetVchNo, so voucher numbers are counted separately for each transaction
    ''' type.
    ''' </summary>
    Friend WithEvents txtTransactionType As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receive buffer for analyser text. ReceivedText appends to it on the UI thread, and
    ''' GetPickDataFromMachine parses it and empties it only after a successful parse.
    ''' </summary>
    Friend WithEvents txtMachineData As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Set by GetDoctorID to the AccountID of the chosen doctor, or "0" when no account has that
    ''' name.
    ''' </summary>
    Friend WithEvents txtDoctorID As System.Windows.Forms.TextBox
    Friend WithEvents txtBalanceAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdGetData As System.Windows.Forms.Button
    Friend WithEvents fra2 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Assigned only in GetOptions. Because it is declared WithEvents, SerialPort_DataReceived is
    ''' attached as soon as a port object is assigned.
    ''' </summary>
    Private WithEvents MyPort As SerialPort
    Private Sub frmCBCEntry_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' MyPort is Nothing when Options names no port (GetOptions).
        If MyPort Is Nothing Then Exit Sub
        Try
            If MyPort.IsOpen() Then
                MyPort.Close()
            End If
        Finally
            ' Dispose runs even if Close throws.
            MyPort.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation before closing. A Yes answer goes through frmCBCEntry_FormClosing,
    ''' which closes the port. The function always returns Nothing.
    ''' </summary>
    Function GetCloseForm()

        If MsgBox("Do You Want to Cancel Transaction?", MsgBoxStyle.Question + vbYesNo) = vbYes Then


            Me.Close()

        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Routes Escape to the same confirmation that GetCloseForm shows.
    ''' </summary>
    Private Sub frmCBCEntry_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then GetCloseForm()
    End Sub

    ''' <summary>
    ''' Marks the keystrokes [, ] and ' as handled, so they are never typed. At form level this
    ''' reaches keys typed into child controls only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub frmCBCEntry_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = "[" Or e.KeyChar = "]" Or e.KeyChar = "'" Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: GetOptions creates MyPort, and the open attempt further down depends on
    ''' it.
    ''' </summary>
    Private Sub frmCBCEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)


        ' Each combo goes to its first item. This throws if a combo has no items at this point.
        Me.cboAgeType.SelectedIndex = 0
        Me.cboGender.SelectedIndex = 0
        Me.cboTitle.SelectedIndex = 0


        GetOptions()


        Me.LoadAllDoctor()

        ' When no port was configured, MyPort is Nothing and the IsOpen call throws. That
        ' exception lands in the same empty Catch.
        Try
            ' Any failure to open the port is swallowed. The form still loads, and only machine
            ' data capture is unavailable. DataReceived is attached once, by SerialPort_DataReceived's Handles.
            If Not MyPort.IsOpen() Then MyPort.Open()
        Catch ex As Exception
        End Try

    End Sub

    Function GetOptions()
        ' Any DAO error, such as a missing Options table, jumps to the message at label 30. The
        ' form then carries on loading with MyPort possibly still Nothing.
        On Error GoTo 30
        Dim rsCT As Recordset

        rsCT = cnDao.OpenRecordset("Select * From [Options]")

        ' Every row is visited and each one overwrites the values, so with several rows the last
        ' row wins. With no rows, the boxes keep their designer text and no port is created.
        Do While Not rsCT.EOF
            ' A null ON7 becomes 0. For example, ON7 = 250 gives GetCBCPrice "250", and both
            ' amount boxes also show 250.
            GetCBCPrice = IIf(rsCT.Fields("ON7").Value Is NULL, 0, rsCT.Fields("ON7").Value)

            Me.txtTotalAmount.Text = IIf(rsCT.Fields("ON7").Value Is NULL, 0, rsCT.Fields("ON7").Value)

            Me.txtBalanceAmt.Text = IIf(rsCT.Fields("ON7").Value Is NULL, 0, rsCT.Fields("ON7").Value)

            ' The analyser's port: ON8 is the COM port number and ON9 the baud rate (frmOptions). With
            ' no port saved MyPort stays Nothing.
            If Val(rsCT.Fields("ON8").Value & "") > 0 Then MyPort = New SerialPort("COM" & rsCT.Fields("ON8").Value, Val(rsCT.Fields("ON9").Value & ""))

            rsCT.MoveNext()
        Loop

        rsCT.Close()

        Return Nothing
30:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        Return Nothing

    End Function

    ''' <summary>
    ''' Lists the names of accounts in group 50, sorted by name, after a fixed "N.A." entry. On a
    ''' DAO error the list may be left partly filled.
    ''' </summary>
    Public Function LoadAllDoctor()

        On Error GoTo 30
        Dim RsCt As Recordset
        RsCt = cnDao.OpenRecordset("select  * From Account Where AccountsGroupID=50  Order By AccountName")

        Me.cboDoctorName.Items.Clear()

        ' "N.A." is always index 0, so the list is never empty. GetDoctorID returns "0" for it
        ' unless some account actually has that name.
        Me.cboDoctorName.Items.Add("N.A.")

        Do While Not RsCt.EOF
            Me.cboDoctorName.Items.Add(RsCt.Fields("AccountName").Value & "")

            Me.cboDoctorName.SelectedIndex = 0

            RsCt.MoveNext()
        Loop

        RsCt.Close()
        ' Leaves "N.A." selected even when no doctors were found.
        Me.cboDoctorName.Text = "N.A."
        Exit Function
30:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        Exit Function
    End Function

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves the focus along the chain date, voucher number, title, name, mobile, age, age
    ''' type, gender, doctor. Each KeyDown handler below passes it one step on.
    ''' </summary>
    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown

        If e.KeyCode = Keys.Enter Then
            Me.txtVchNo.Focus()
        End If
    End Sub

    Private Sub txtVchNo_GotFocus(sender As Object, e As EventArgs) Handles txtVchNo.GotFocus
        ' Focused inputs turn light green (192, 255, 192), and each LostFocus handler sets them
        ' back to white.
        Me.txtVchNo.BackColor = Color.FromArgb(192, 255, 192)

        ' A new number is fetched only while the save button reads "&Save". In any other mode the
        ' voucher number already shown is kept.
        If Me.cmdSave.Text = "&Save" Then
            GetVchNo()
        End If
    End Sub

    Private Sub txtVchNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboTitle.Focus()
        End If
    End Sub

    Private Sub cboTitle_GotFocus(sender As Object, e As EventArgs) Handles cboTitle.GotFocus
        cboTitle.BackColor = Color.FromArgb(192, 255, 192)
        ' Opens the drop-down list on entry, so the item can be picked with the keyboard before
        ' Enter moves on.
        cboTitle.DroppedDown = True
    End Sub

    Private Sub cboTitle_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTitle.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPatientName.Focus()
        End If
    End Sub

    Private Sub txtPatientName_GotFocus(sender As Object, e As EventArgs) Handles txtPatientName.GotFocus
        Me.txtPatientName.BackColor = Color.FromArgb(192, 255, 192)

    End Sub

    Private Sub txtPatientName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPatientName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtMobileNo.Focus()
        End If
    End Sub

    Private Sub txtPatientName_LostFocus(sender As Object, e As EventArgs) Handles txtPatientName.LostFocus
        Me.txtPatientName.BackColor = Color.White
    End Sub

    Private Sub txtMobileNo_GotFocus(sender As Object, e As EventArgs) Handles txtMobileNo.GotFocus
        Me.txtMobileNo.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub txtMobileNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMobileNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtAge.Focus()
        End If
    End Sub

    Private Sub txtMobileNo_LostFocus(sender As Object, e As EventArgs) Handles txtMobileNo.LostFocus
        Me.txtMobileNo.BackColor = Color.White
    End Sub

    Private Sub txtAge_GotFocus(sender As Object, e As EventArgs) Handles txtAge.GotFocus
        Me.txtAge.BackColor = Color.FromArgb(192, 255, 192)

    End Sub

    Private Sub txtAge_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAge.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboAgeType.Focus()
        End If
    End Sub

    Private Sub txtAge_LostFocus(sender As Object, e As EventArgs) Handles txtAge.LostFocus
        Me.txtAge.BackColor = Color.White
    End Sub

    Private Sub txtAge_TextChanged(sender As Object, e As EventArgs) Handles txtAge.TextChanged

    End Sub

    Private Sub cboAgeType_GotFocus(sender As Object, e As EventArgs) Handles cboAgeType.GotFocus
        Me.cboAgeType.BackColor = Color.FromArgb(192, 255, 192)
        cboAgeType.DroppedDown = True

    End Sub

    Private Sub cboAgeType_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAgeType.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboGender.Focus()
        End If
    End Sub

    Private Sub cboGender_GotFocus(sender As Object, e As EventArgs) Handles cboGender.GotFocus
        Me.cboGender.BackColor = Color.FromArgb(192, 255, 192)
        cboGender.DroppedDown = True
    End Sub

    Private Sub cboGender_KeyDown(sender As Object, e As KeyEventArgs) Handles cboGender.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboDoctorName.Focus()
        End If
    End Sub

    Private Sub cboTitle_LostFocus(sender As Object, e As EventArgs) Handles cboTitle.LostFocus
        Me.cboTitle.BackColor = Color.White
    End Sub

    Private Sub cboAgeType_LostFocus(sender As Object, e As EventArgs) Handles cboAgeType.LostFocus
        Me.cboAgeType.BackColor = Color.White
    End Sub

    Private Sub cboGender_LostFocus(sender As Object, e As EventArgs) Handles cboGender.LostFocus
        Me.cboGender.BackColor = Color.White
    End Sub

    Private Sub cboDoctorName_GotFocus(sender As Object, e As EventArgs) Handles cboDoctorName.GotFocus
        Me.cboDoctorName.BackColor = Color.FromArgb(192, 255, 192)
        cboDoctorName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' F3 opens frmDoctor as a child of MDIParent1. The "SampelEntry" marker is written after Show,
    ''' so anything frmDoctor does while loading still sees the earlier value of txtEntryFocus.
    ''' </summary>
    Private Sub cboDoctorName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDoctorName.KeyDown
        If e.KeyCode = Keys.F3 Then
            With frmDoctor
                .MdiParent = MDIParent1
                .Show()
                .txtEntryFocus.Text = "SampelEntry"
            End With
        End If
    End Sub

    Private Sub cboDoctorName_LostFocus(sender As Object, e As EventArgs) Handles cboDoctorName.LostFocus
        Me.cboDoctorName.BackColor = Color.White
    End Sub

    Private Sub txtVchNo_LostFocus(sender As Object, e As EventArgs) Handles txtVchNo.LostFocus
        Me.txtVchNo.BackColor = Color.White
    End Sub


    '*********************** Get VchNo
    Public Function GetVchNo()
        ' Takes the highest VchNo for the current transaction type and adds one, doubling any
        ' quotes in the type. For example, a top value of 41 gives "42", and a null value or no
        ' rows gives "1".
        Dim RSCt As Recordset

        RSCt = cnDao.OpenRecordset("select Top 1 VchNo from CBCVoucher Where TransactionType='" & Replace(Me.txtTransactionType.Text, "'", "''") & "' Order by VchNo Desc")

        If RSCt.EOF = False Then
            Me.txtVchNo.Text = IIf(RSCt.Fields(0).Value Is NULL, 0, RSCt.Fields(0).Value) + 1
        Else
            Me.txtVchNo.Text = "1"
        End If

        RSCt.Close()

        Return Nothing
    End Function

    ''' <summary>
    ''' Parses the analyser text in txtMachineData. The patient name ends just before the gender
    ''' word. Every field after the gender word is separated by '#' and read by position.
    ''' </summary>
    Function GetPickDataFromMachine()
        Try

            Dim GetData As String
            Dim Gender As String
            Dim GenderText As String

            If Trim(Me.txtMachineData.Text) = "" Then Exit Function
            GetData = Me.txtMachineData.Text

            Dim i As Integer
            ' "female" is looked for first because "male" is contained in "female". Searching for
            ' "male" first would match inside "female".
            i = InStr(Me.txtMachineData.Text, "female")

            If Val(i) = 0 Then
                Gender = "male"
                GenderText = "Male"
            Else
                Gender = "female"
                GenderText = "Female"
            End If

            Dim j As Integer
            j = InStr(GetData, Gender)
            ' j is the 1-based position of the gender word, so j - 2 characters keep everything up
            ' to, but not including, the single character before the word. If the word is missing
            ' (j = 0) or at the very start, the length is negative and Substring throws into the
            ' Catch.
            Dim ADetail = GetData.Substring(0, j - 2)

            ' Starts at the first character after the gender word, because its 0-based start is j
            ' - 1.
            Dim BDetail = GetData.Substring(j + Gender.Length - 1)
            Dim ReverseText = StrReverse(ADetail)


            ' Reversing, splitting and taking the first piece yields the text after the last '#'.
            ' For example, "X#RAM KUMAR male#35#..." gives ADetail "X#RAM KUMAR" and the name "RAM
            ' KUMAR". BDetail "#35#..." then puts "35" at index 1.
            Dim t As String = ReverseText
            Dim n() As String = t.Split("#")
            Me.txtPatientName.Text = StrReverse(n(0))

            Dim j1 As String = BDetail
            Dim i1() As String = j1.Split("#")
            ' Fields from index 1 to 30 must exist, or indexing throws. Any exception is caught
            ' below and its message is shown.
            Me.txtAge.Text = i1(1)
            ' The gender comes from the word found earlier, not from a '#' field.
            Me.cboGender.Text = GenderText

            ' Dots are removed before scaling. For example, "7.5" becomes 75 and then 7500, while
            ' "12" becomes 1200.
            Me.txtWBC.Text = CDbl((i1(11).Replace(".", ""))) * 100.0
            Me.txtLYM.Text = i1(12)
            Me.txtMXD.Text = i1(13)
            Me.txtNEUT.Text = i1(14)
            Me.txtLYM1.Text = i1(15)
            Me.txtMXD1.Text = i1(16)
            Me.txtNEUT1.Text = i1(17)

            Me.txtRBC.Text = i1(18)

            ' A decimal point is inserted. A three-character value gets it after two digits ("135"
            ' becomes "13.5"). Any other length gets it after the first digit ("95" becomes "9.5",
            ' "1350" becomes "1.350").
            If i1(19).Length = 3 Then
                Dim helphgb = Mid(i1(19), 1, 2)
                Me.txtHGB.Text = helphgb & "." & Mid(i1(19), 3, 55)
            Else
                Dim helphgb = Mid(i1(19), 1, 1)
                Me.txtHGB.Text = helphgb & "." & Mid(i1(19), 2, 55)
            End If

            Me.txtHCT.Text = i1(20)
            Me.txtMCV.Text = i1(21)
            Me.txtMCH.Text = i1(22)
            ' Uses the same point rule as HGB. For example, "334" becomes "33.4".
            If i1(23).Length = 3 Then
                Dim helphgb = Mid(i1(23), 1, 2)
                Me.txtMCHC.Text = helphgb & "." & Mid(i1(23), 3, 55)
            Else
                Dim helphgb = Mid(i1(23), 1, 1)
                Me.txtMCHC.Text = helphgb & "." & Mid(i1(23), 2, 55)
            End If
            Me.txtRDWSD.Text = i1(24)
            Me.txtRDWCV.Text = i1(25)

            Me.txtPLT.Text = i1(26)
            Me.txtMPV.Text = i1(27)
            Me.txtPDW.Text = i1(28)
            Me.txtPCT.Text = i1(29)
            Me.txtPLCR.Text = i1(30)

            ' The buffer is cleared only on success, so a failed parse leaves the text for another
            ' try, together with anything that arrives later.
            Me.txtMachineData.Text = ""

            Exit Function

        Catch ex As Exception

            ' Any parse error ends the method here, and the result boxes filled before the error
            ' keep their new values.
            MsgBox(ex.Message)

        End Try

        Return Nothing
    End Function

    Private Sub cmdGetData_Click(sender As Object, e As EventArgs) Handles cmdGetData.Click
        ' Whatever txtMachineData currently holds is sent, ending with a carriage return. The
        ' form then waits one second, still processing messages, before parsing.
        MyPort.Write(Me.txtMachineData.Text + vbCr)
        ' MyPort must exist and be open for the Write above. During the DoEvents loop, queued
        ' ReceivedText calls run, so data that arrives within the second is already in
        ' txtMachineData when parsing starts. Anything later waits for the next parse.
        Dim waitTimer As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do While waitTimer.ElapsedMilliseconds < 1000
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        GetPickDataFromMachine()
    End Sub


    ''' <summary>
    ''' SerialPort raises this event on a background thread. ReadExisting returns only what is
    ''' buffered at that moment, so one reply can arrive over several calls, and each piece is
    ''' appended in turn.
    ''' </summary>
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles MyPort.DataReceived
        ReceivedText(MyPort.ReadExisting())
    End Sub

    ''' <summary>
    ''' Matches ReceivedText's signature so that the method can be queued onto the UI thread.
    ''' </summary>
    Private Delegate Sub SetTextCallback(ByVal [text] As String)

    Private Sub ReceivedText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the 
        ' calling thread to the thread ID of the creating thread. 
        ' If these threads are different, it returns true. 
        If Me.txtMachineData.InvokeRequired Then
            ' The delegate points back to this same method. When it runs on the UI thread,
            ' InvokeRequired is false and the Else branch does the append.
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            ' BeginInvoke queues this method to run on the UI thread and returns at once, so the
            ' serial thread never waits on the UI thread.
            Me.BeginInvoke(x, New Object() {(text)})
        Else
            Me.txtMachineData.Text &= [text]
        End If
    End Sub

    '************ Get Doctor Name
    Function GetDoctorID()
        ' Looks up the AccountID for the doctor name, doubling any quotes. With no wildcard
        ' characters in the name, Like acts as an equality test, and with duplicate names the
        ' first row returned wins.
        Dim RSCt As Recordset

        RSCt = cnDao.OpenRecordset("Select AccountID From Account Where AccountName Like '" & Replace(Me.cboDoctorName.Text, "'", "''") & "'")

        If RSCt.EOF = False Then

            Me.txtDoctorID.Text = RSCt.Fields("AccountID").Value & ""
        Else
            Me.txtDoctorID.Text = "0"
        End If
        RSCt.Close()

        Return Nothing
    End Function

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub txtVchNo_TextChanged(sender As Object, e As EventArgs) Handles txtVchNo.TextChanged

    End Sub

    Private Sub cboTitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTitle.SelectedIndexChanged

    End Sub

    Private Sub txtPatientName_TextChanged(sender As Object, e As EventArgs) Handles txtPatientName.TextChanged

    End Sub

    Private Sub txtMobileNo_TextChanged(sender As Object, e As EventArgs) Handles txtMobileNo.TextChanged

    End Sub

    Private Sub cboAgeType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAgeType.SelectedIndexChanged

    End Sub

    Private Sub cboGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGender.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Checks the inputs, then saves and prints through GetSaveRecord and GetPrintRecord. An error
    ''' raised in either one that they do not handle themselves also reaches label 30 here.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click


        On Error GoTo 30

        ' The name is trimmed, so a name of only spaces is refused. The doctor text below is not
        ' trimmed.
        If Trim(Me.txtPatientName.Text) = "" Then

            MsgBox("Enter Patient Name", MsgBoxStyle.Information)

            Exit Sub
        End If

        ' LoadAllDoctor leaves "N.A." selected, so this is empty only if the user cleared the box.
        If Me.cboDoctorName.Text = "" Then
            MsgBox("Select Doctor Name", MsgBoxStyle.Information)
            Me.cboDoctorName.Focus()
            Exit Sub
        End If


        GetSaveRecord()
        GetPrintRecord()

        ' Set before frmPrintBill can be shown, whichever answer is given below.
        GetPrintEntryType = "CBC Entry"
        MsgBox("CBC Entry Saved", MsgBoxStyle.Information)

        If MsgBox("Do You Want to Print Bil.....?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then


            ' CleanBox runs on both branches, and here it runs before frmPrintBill opens.
            Call CleanBox()

            With frmPrintBill

                .MdiParent = MDIParent1
                .Show()
                .Activate()
                .LoadAllFormats()
                .cboFormat.Focus()

            End With

        Else
            Call CleanBox()
        End If

        Exit Sub

30:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description)
        Exit Sub
    End Sub


    ''' <summary>
    ''' Takes the highest VoucherID across all transaction types and adds one, unlike GetVchNo,
    ''' which counts per type. For example, a top value of 120 gives "121", and an empty table gives
    ''' "1". A null value counts as 0 because DBNull.Value is a single shared instance.
    ''' </summary>
    Function GetIDa() As Object

        Dim rst As Recordset
        Dim DataEmpty As DBNull = DBNull.Value

        rst = cnDao.OpenRecordset("SELECT Top 1 VoucherID from CBCVoucher Order by VoucherID Desc")
        If rst.EOF = False Then
            Me.txtVoucherID.Text = IIf(rst.Fields(0).Value Is DataEmpty, 0, rst.Fields(0).Value) + 1
        Else
            Me.txtVoucherID.Text = "1"
        End If

        rst.Close()

        Return Nothing
    End Function


End Class
