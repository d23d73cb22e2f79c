' Designer-side partial class of a Windows form that declares its custom controls and timer as
' WithEvents fields, alongside form-level state: fixed-size string arrays, response and button
' bookkeeping fields, a DataTable, a BSAP instance and a timeout flag. The constructor builds the
' form through InitializeComponent, and Dispose releases the designer's component container before
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUCompressebiliy
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents T30 As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T29 As CommonControls.Textbox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents C1 As CommonControls.ComboBox
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' A bound of 200 gives 201 slots, indices 0 through 200.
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
    ''' A bound of 50 gives 51 slots, indices 0 through 50.
    ''' </summary>
    Dim logicalon(50) As String
    Dim logicaloff(50) As String

    Dim G_Response As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim button_num As Integer
    Dim total_para As Integer

    Dim dtMethod As DataTable

    Dim obj As New BSAP

    ''' <summary>
    ''' Starts False for each new form instance.
    ''' </summary>
    Dim TimeOut As Boolean = False

    ''' <summary>
    ''' Field initializers above run before InitializeComponent is called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only managed disposal touches the container, and only when one was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub

End Class
