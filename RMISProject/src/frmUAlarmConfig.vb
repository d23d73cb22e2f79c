' Declares the dialog's controls in WithEvents fields, so that any Handles clauses attach when a
' control is assigned to its field, plus private string arrays and state fields. On construction
' the field initializers run first and create button and obj. InitializeComponent then builds and
' assigns the controls, and Dispose later releases the components container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUAlarmConfig
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents T35 As CommonControls.Textbox
    Friend WithEvents T34 As CommonControls.Textbox
    Friend WithEvents T33 As CommonControls.Textbox
    Friend WithEvents T32 As CommonControls.Textbox
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents T30 As CommonControls.Textbox
    Friend WithEvents T29 As CommonControls.Textbox
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents l1 As CommonControls.Label
    Friend WithEvents l8 As CommonControls.Label
    Friend WithEvents l15 As CommonControls.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents l22 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents T28 As CommonControls.Textbox
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents T25 As CommonControls.Textbox
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents l29 As CommonControls.Label
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch the controls
    ''' without marshaling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents Label72 As CommonControls.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label73 As CommonControls.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label74 As CommonControls.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label76 As CommonControls.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, with disposing True, releases the container, because
        ' during finalization those managed objects may already be gone; components stays Nothing
        ' when nothing was added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in either case so the form's window handle and child controls are
        ' still freed.
        MyBase.Dispose(disposing)
    End Sub
#End Region

    ''' <summary>
    ''' A bound of 200 gives 201 slots, indexes 0 through 200, and the next three arrays use the
    ''' same size.
    ''' </summary>
    Private para_val(200) As String
    Private msd_val(200) As String
    Private signal_name(200) As String
    Private unit_str(200) As String
    ''' <summary>
    ''' The _55 arrays and bool_val repeat the same 201-slot layout.
    ''' </summary>
    Private para_val_55(200) As String
    Private msd_val_55(200) As String
    Private bool_val(200) As String
    Private signal_name_55(200) As String
    Private unit_str_55(200) As String
    ''' <summary>
    ''' A bound of 50 gives 51 entries, indexes 0 to 50, here and in logicaloff.
    ''' </summary>
    Private logicalon(50) As String
    Private logicaloff(50) As String
    Private G_Response As String
    ''' <summary>
    ''' Field initializers such as this one and obj run before the constructor body, so both objects
    ''' exist before InitializeComponent.
    ''' </summary>
    Private button As New CommonControls.Button()
    Private button_container As String
    Private button_num As Integer
    Private total_para As Integer
    Private obj As New BSAP()
    ''' <summary>
    ''' Every new form starts with TimeOut False.
    ''' </summary>
    Private TimeOut As Boolean = False

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent assigns them, so no code
    ''' that touches a control may run before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
