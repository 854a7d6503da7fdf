Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Partial Public Class frmTestReport
    ''' <summary>
    ''' Created once with the form, so every use of this field shares one CheckBox instance.
    ''' </summary>
    Dim checkboxheader As New CheckBox
    Dim GetMobile, GetVchNumbering, GetAskSlipPrint, GetAskTestReportEntry, GetWidalInfo As String
    ''' <summary>
    ''' Declared without New, so these two fields start as Nothing and must be assigned before any
    ''' of their members are called.
    ''' </summary>
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report
    Dim GetVoucherSerialNo As Integer
    Dim GetTempGroupCost, GetSMSTemp, GetSMSDoctorTemp, GetMessageTemplate, GetDoctorMsgTemplates As String
    Dim sResult As String
    Dim GetDoctorContactNo As String
    Dim GetBankUPIID, GetUPIPayeeName As String

    ''' <summary>
    ''' Both integer fields start at zero until the form's code assigns them.
    ''' </summary>
    Dim GetTempRow As Integer
    Dim GetTempCol As Integer
    Dim GetPrintRPTName As String
    Dim GetRemarksSelectionType As String

    ''' <summary>
    ''' InitializeComponent must run first, so the designer's controls exist before anything touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
