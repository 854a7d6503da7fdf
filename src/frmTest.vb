' Designer half of a Windows Forms class. Its constructor builds the controls through
' InitializeComponent, and its Dispose override frees the component container before passing
' control to the base form. It declares, with events, the form's labels, buttons and text boxes,
' including max, min and normal range boxes for M, MCH, F and FCH, and test group and subgroup ID
' boxes.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTest
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is freed only on an explicit Dispose call, not from a finalizer, and
            ' is skipped when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label18 As Label
    Friend WithEvents txtMMaxRange As TextBox
    Friend WithEvents txtMMinRange As TextBox
    Friend WithEvents txtMNormalRange As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtMCHMaxRange As TextBox
    Friend WithEvents txtMCHMinRange As TextBox
    Friend WithEvents txtMCHNormalRange As TextBox
    Friend WithEvents txtFMaxRange As TextBox
    Friend WithEvents txtFMinRange As TextBox
    Friend WithEvents txtFNormalRange As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtFCHMaxRange As TextBox
    Friend WithEvents txtFCHMinRange As TextBox
    Friend WithEvents txtFCHNormalRange As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents cmdDelete As Button
    Friend WithEvents txtSubGroupID As TextBox
    Friend WithEvents txtTestGroupID As TextBox
    Friend WithEvents cmd1_1 As Button
    Friend WithEvents cmd1_0 As Button
    Friend WithEvents cmd1_2 As Button

    ''' <summary>
    ''' Dim at class level makes this a Private Integer field, which stays 0 until code assigns it.
    ''' </summary>
    Dim GetSelectRowIndex As Integer
End Class
