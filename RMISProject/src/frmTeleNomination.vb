' A Windows Forms dialog whose fields hold its designer-created controls: labels, buttons B1 to B7
' inside group boxes, a parameter label with combo-box and text-box value inputs, OK and Cancel
' buttons, a timer and a progress bar. It also holds string arrays, a BSAP instance and response
' and timeout state. Construction builds the controls, and Dispose releases the designer's
' component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTeleNomination
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents L20 As CommonControls.Label
    Friend WithEvents L21 As CommonControls.Label
    Friend WithEvents L22 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents B6 As CommonControls.Button
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents GroupBox8 As CommonControls.GroupBox
    Friend WithEvents B7 As CommonControls.Button
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents B2 As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents L11 As CommonControls.Label
    Friend WithEvents T11 As CommonControls.Textbox

    ''' <summary>
    ''' An upper bound of 200 gives each of these arrays 201 elements, indexed 0 to 200.
    ''' </summary>
    Private para_val(200) As String
    Private msd_val(200) As String
    Private signal_name(200) As String
    Private unit_str(200) As String
    ''' <summary>
    ''' The _55 arrays and bool_val use the same 0 to 200 bounds as the arrays above.
    ''' </summary>
    Private para_val_55(200) As String
    Private msd_val_55(200) As String
    Private bool_val(200) As String
    Private signal_name_55(200) As String
    Private unit_str_55(200) As String
    Private total_para As Integer
    Private obj As New BSAP
    ''' <summary>
    ''' An upper bound of 50 gives 51 entries each.
    ''' </summary>
    Private logical_on(50) As String
    Private logical_off(50) As String
    ''' <summary>
    ''' Created when the form is created, as a separate instance from the designer's buttons.
    ''' </summary>
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim G_Response As String
    Dim button_num As Integer
    ''' <summary>
    ''' Starts False on each new form.
    ''' </summary>
    Dim TimeOut As Boolean = False

    ''' <summary>
    ''' Field initializers such as obj and button run before InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call passes disposing as True, and components stays Nothing
        ' when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not components existed, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
