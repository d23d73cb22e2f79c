' Partial form class that declares the form's controls as WithEvents fields, plus fixed-size
' string tables and a few state fields shared by the form's code. The constructor calls
' InitializeComponent to create the controls. Dispose frees the components container only during
' an explicit dispose, then always defers to the base form.
Imports System.ComponentModel
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUMeter
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach automatically whenever one of these
    ''' fields is assigned a control.
    ''' </summary>
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents T30 As CommonControls.Textbox
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents T32 As CommonControls.Textbox
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents T25 As CommonControls.Textbox
    Friend WithEvents T33 As CommonControls.Textbox
    Friend WithEvents T34 As CommonControls.Textbox
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents B2 As CommonControls.Button
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents G6 As CommonControls.GroupBox
    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents l16 As CommonControls.Label
    Friend WithEvents l9 As CommonControls.Label
    Friend WithEvents l11 As CommonControls.Label
    Friend WithEvents l10 As CommonControls.Label
    Friend WithEvents l4 As CommonControls.Label
    Friend WithEvents L6 As CommonControls.Label
    Friend WithEvents l8 As CommonControls.Label
    Friend WithEvents l13 As CommonControls.Label
    Friend WithEvents l15 As CommonControls.Label
    Friend WithEvents l37 As CommonControls.Label
    Friend WithEvents l38 As CommonControls.Label
    Friend WithEvents c1 As CommonControls.ComboBox

    ''' <summary>
    ''' A VB bound of 200 gives 201 elements, indices 0 through 200, and each array in this group
    ''' has that same size.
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
    ''' <summary>
    ''' These two arrays have a bound of 50, so they hold 51 entries, indices 0 through 50, fewer
    ''' than the tables above.
    ''' </summary>
    Dim logicalon(50) As String
    Dim logicaloff(50) As String
    Dim G_Response As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim button_num As Integer
    Dim total_para As Integer
    ''' <summary>
    ''' Field initializers like this one run before the constructor body, so each form gets its own
    ''' new BSAP instance.
    ''' </summary>
    Dim obj As New BSAP
    ''' <summary>
    ''' Every new form starts with TimeOut set to False.
    ''' </summary>
    Dim TimeOut As Boolean = False
    Private UnitDs As System.Data.DataSet

    ''' <summary>
    ''' InitializeComponent must run before the controls are used, since it assigns the WithEvents
    ''' fields and so attaches their handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True and the container exists; a Nothing
        ' container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, including finalization, so the form's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
