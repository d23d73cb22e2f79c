' Declares the designer-managed part of a Windows form: a table layout of numbered buttons and
' labels, a panel with OK and Cancel buttons, a parameter label with a combo box and text box for
' entering a value, and a timer. It also holds fixed-size string arrays and working fields that
' the rest of the partial class shares. The constructor builds the form through
' InitializeComponent, and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTeleIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All control setup happens in InitializeComponent, so any code that uses the controls must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked first; when disposing is False the call
        ' comes from finalization and managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents B6 As CommonControls.Button
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents B2 As CommonControls.Button
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents B7 As CommonControls.Button
    Friend WithEvents B8 As CommonControls.Button
    Friend WithEvents B9 As CommonControls.Button
    Friend WithEvents B10 As CommonControls.Button
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B12 As CommonControls.Button
    Friend WithEvents Label38 As CommonControls.Label
    Friend WithEvents Label39 As CommonControls.Label
    Friend WithEvents B11 As CommonControls.Button
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' A VB bound of 200 gives 201 elements, indexes 0 through 200, in each of these parallel
    ''' arrays.
    ''' </summary>
    Private para_val(200) As String
    Private msd_val(200) As String
    Private signal_name(200) As String
    Private unit_str(200) As String

    ''' <summary>
    ''' A second parallel set with the same 201-element size.
    ''' </summary>
    Private para_val_55(200) As String
    Private msd_val_55(200) As String
    Private signal_name_55(200) As String
    Private unit_str_55(200) As String


    Dim obj As New BSAP
    Dim msd As Integer
    Dim log_str As String
    Dim data_string As String
    Dim bool_val(50) As String
    Dim logical_on(50) As String
    Dim logical_off(50) As String
    ''' <summary>
    ''' 51 rows by 4 columns, indexes 0 to 50 and 0 to 3.
    ''' </summary>
    Dim logical_arr(50, 3) As String
    Dim cnt As Integer

    ''' <summary>
    ''' A separate button instance created with the form, distinct from the designer fields B1 to
    ''' B12.
    ''' </summary>
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim button_num As Integer
    Dim total_para As Integer
    Dim TimeOut As Boolean = False
End Class
