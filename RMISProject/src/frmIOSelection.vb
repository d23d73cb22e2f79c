' Declares a Windows Forms dialog: its controls, the string arrays and state fields its logic
' works with, and a constructor that builds the controls. The Dispose override releases the
' designer's component container before the base form cleans up.
Imports System.Data.OleDb
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIOSelection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not finalization, so managed
        ' components are released only then; components stays Nothing when no container was
        ' created, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents T18 As CommonControls.NumericTextBox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents T20 As CommonControls.NumericTextBox
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents T19 As CommonControls.NumericTextBox
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents T17 As CommonControls.NumericTextBox
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents B8 As CommonControls.Button
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents B10 As CommonControls.Button
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents B9 As CommonControls.Button
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents B7 As CommonControls.Button
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents GroupBox8 As CommonControls.GroupBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents T27 As CommonControls.NumericTextBox
    Friend WithEvents T26 As CommonControls.NumericTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents B12 As CommonControls.Button
    Friend WithEvents B11 As CommonControls.Button
    Friend WithEvents Panel33 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox

    ''' <summary>
    ''' A VB array declared with (200) has 201 slots, indexes 0 through 200, so a loop that runs to
    ''' 200 inclusive stays in range.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim para_val_55(200) As String
    Dim msd_val_55(200) As String
    Dim bool_val(200) As String
    Dim signal_name_55(200) As String
    Dim unit_str_55(200) As String
    Dim total_para As Integer
    ''' <summary>
    ''' This initializer runs before the constructor body, so each form instance has its own BSAP
    ''' object before any control exists.
    ''' </summary>
    Dim obj As New BSAP

    ''' <summary>
    ''' Each of these arrays has 51 slots, indexes 0 through 50.
    ''' </summary>
    Dim logical_on(50) As String
    Dim logical_off(50) As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim G_Response As String
    Dim button_num As Integer
    ''' <summary>
    ''' Each new form instance starts with TimeOut set to False.
    ''' </summary>
    Dim TimeOut As Boolean = False
    Private TempText5 As String
    Private TempText6 As String
    Private TempText7 As String

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above stays Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
End Class
