' Partial Windows form class that declares label and textbox controls, a BSAP object and many
' per-parameter string arrays and flags, calls InitializeComponent in its constructor, and
' disposes its component container when closed.
Imports CommonLib.Logging
Imports RMIS_Constant


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTeleMeter
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents L87 As CommonControls.Label
    Friend WithEvents Label80 As CommonControls.Label
    Friend WithEvents T88 As CommonControls.Textbox
    Friend WithEvents T87 As CommonControls.Textbox
    Friend WithEvents Label79 As CommonControls.Label

    ''' <summary>
    ''' Each bound of 200 is the upper index, so these arrays hold 201 slots (0 to 200), all
    ''' starting as Nothing.
    ''' </summary>
    Dim change_para(200) As String
    Dim para_val(200) As String
    Dim temp_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String

    Dim gc_bool As Boolean = False
    Dim alarm_bool As Boolean = True

    Dim para_val_55(200) As String
    Dim msd_val_55(200) As String
    Dim bool_val(200) As String
    Dim signal_name_55(200) As String
    Dim unit_str_55(200) As String
    ''' <summary>
    ''' These two arrays hold only 51 slots (0 to 50).
    ''' </summary>
    Dim logical_on(50) As String
    Dim logical_off(50) As String
    ''' <summary>
    ''' A new BSAP is created with every form instance, before the constructor body runs.
    ''' </summary>
    Dim obj As New BSAP

    Dim total_para As Integer
    Dim selectTab As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim button_num As Integer
    Dim para_no(200) As String
    Dim write_para(200) As String
    Dim write_msd(200) As String
    Dim real_bool As Boolean
    Dim coil_bool As Boolean
    Dim timer_cnt As Integer
    Dim pending As Boolean
    Dim pending_real As Boolean
    Dim collect_continue As Boolean
    Dim G_Response As String
    Dim TimeOut As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit Dispose with a container present; the base
        ' Dispose always runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
