<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSampleEntry
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When called from a finalizer, disposing is False and the component container is left
            ' alone; components also stays Nothing when the designer added no component that needs
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form is disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents txtBillNo As TextBox
    Friend WithEvents fraRates As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents txtNetCostPrice As TextBox
    Friend WithEvents txtCDiscount As TextBox
    Friend WithEvents txtMRP As TextBox
    Friend WithEvents Panel8 As Panel
    Friend WithEvents txtPSalePrice As TextBox
    Friend WithEvents txtPDiscount As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader32 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents Label15 As Label

    ''' <summary>
    ''' Declared with Dim at class level, these fields are Private; until assigned they hold
    ''' defaults: the minimum Date, 0 for each Double and Nothing for each String.
    ''' </summary>
    Dim GetTempDate As Date
    Dim GetPartyOpBal As Double
    Dim GetPartyMobileNo As String
    Dim GetTempAccountBal As Double
    Dim GetPartyCrLimit As Double
    Dim GetInputBarcodeNo As String

End Class
