' Form class that builds its controls on construction, releases its designer components on
' disposal, and holds fixed-size string arrays and flags shared across the partial class.
Imports CommonLib.CommonClass
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer added no components, and disposing is False on
        ' finalization, where managed objects should be left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Dim change_para(200) As String
    ''' <summary>
    ''' A bound of 200 gives 201 elements, indexed 0 through 200, each Nothing until assigned.
    ''' </summary>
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
    ''' A bound of 50 gives 51 elements, indexed 0 through 50.
    ''' </summary>
    Dim logicalon(50) As String
    Dim logicaloff(50) As String

    ''' <summary>
    ''' Field initializers run before the constructor body, so each form instance gets its own BSAP
    ''' object and button.
    ''' </summary>
    Dim obj As New BSAP
    Dim button As New CommonControls.Button

#End Region

    Dim para_no(200) As String
    Dim write_para(200) As String
    Dim write_msd(200) As String
    Dim TimeOut As Boolean = False

End Class
