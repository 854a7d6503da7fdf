' Declares the Windows Form's constructor, its disposal and its fields. The constructor calls
' InitializeComponent to build the controls. Dispose releases the designer's components container
' and then always runs base disposal. The fields are the form's controls (panels, text boxes,
' combo boxes, a date picker, a data grid, list views, buttons and line shapes) plus private state
' that starts empty: strings, an integer and report object references.
Imports System.Data.SqlClient
Imports QRCoder
Imports System.Web
Imports System.Security.Cryptography
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Newtonsoft.Json
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Management
Imports CRAXDRT

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPatientEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, because every WithEvents
    ''' control field is Nothing until it creates and assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when disposing the components container
        ' throws, so the base form still releases its own resources.
        Try
            ' The container is only touched when disposing is True. A False value means the call
            ' came from finalization, where other managed objects may already be gone. The IsNot
            ' Nothing test covers a form whose designer created no components needing the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base Form disposal releases the window handle and disposes the child controls in the
            ' form's Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new object to a field
    ''' moves those handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtVchNo As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic PowerPacks line shapes are drawn inside a ShapeContainer, so the three
    ''' LineShape fields need this container as their parent to appear.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents cboAgeType As System.Windows.Forms.ComboBox
    Friend WithEvents cboGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboDoctorName As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' DataGridView holds tabular rows; its cells hold Object values, so code reading them must
    ''' convert and handle DBNull or Nothing.
    ''' </summary>
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents txtSubGroupName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents fraSubGroup As System.Windows.Forms.Panel
    ''' <summary>
    ''' ListView columns come from the ColumnHeader fields declared with it, and each item's
    ''' SubItems follow that column order.
    ''' </summary>
    Friend WithEvents LvSubGroup As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSubGroupID As System.Windows.Forms.TextBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents fra1 As System.Windows.Forms.Panel
    Friend WithEvents txtBasicAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBalanceAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtReceiptAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscountAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscountPercentage As System.Windows.Forms.TextBox
    Friend WithEvents cboBankName As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblClose1 As System.Windows.Forms.Label
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents txtTransactionType As System.Windows.Forms.TextBox
    Friend WithEvents txtVoucherID As System.Windows.Forms.TextBox
    Friend WithEvents txtDoctorID As System.Windows.Forms.TextBox
    Friend WithEvents txtAccountID As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRefNo As System.Windows.Forms.TextBox
    Friend WithEvents cmdBankAdd As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdDoctorAdd As System.Windows.Forms.Button
    Friend WithEvents lblTestCount As System.Windows.Forms.Label
    Friend WithEvents fraPackage As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboPackageName As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmdOK2 As System.Windows.Forms.Button
    Friend WithEvents fraLv As System.Windows.Forms.Panel
    Friend WithEvents LvPatient As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Field initializers run before the constructor body, so this CheckBox exists before
    ''' InitializeComponent runs. It appears on screen only after something adds it to a Controls
    ''' collection.
    ''' </summary>
    Dim checkboxheader As New CheckBox
    ''' <summary>
    ''' A class-level Dim is Private. These String fields start as Nothing rather than an empty
    ''' string, so code that concatenates them or calls their methods must allow for Nothing.
    ''' </summary>
    Dim GetMobile As String
    Dim GetVchNumbering As String
    Dim GetAskSlipPrint As String
    Dim GetAskTestReportEntry As String
    ''' <summary>
    ''' Both report references stay Nothing until assigned, so any member call on them before
    ''' assignment raises NullReferenceException.
    ''' </summary>
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report
    ''' <summary>
    ''' An Integer field starts at 0 until something assigns it.
    ''' </summary>
    Dim GetVoucherSerialNo As Integer
    Dim GetTempGroupCost As String
    Dim GetSMSTemp As String
    Dim GetSMSDoctorTemp As String
    Dim GetMessageTemplate As String
    Dim GetDoctorMsgTemplates As String
    ''' <summary>
    ''' Like the other String fields it starts as Nothing, so a comparison with "" is True in Visual
    ''' Basic but String.IsNullOrEmpty would also be needed for .NET calls.
    ''' </summary>
    Dim sResult As String
    Dim GetDoctorContactNo As String
    Dim GetBankUPIID As String
    Dim GetUPIPayeeName As String
End Class
