' Holds the state and setup of a Windows Forms window. Its control fields are buttons, labels, two
' table layout panels, an apply button and a timer, and it also keeps string arrays, counters and
' response text as form state. Dispose releases the component container and then hands off to the
' base form, and the constructor only calls InitializeComponent.
Imports CommonLib.CommonLibrary
Imports System.Management
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Threading
Imports Microsoft.Office.Interop
Imports CommonControls
Imports System.io.File

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIOSlot
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when called from a finalizer, where managed objects must not
        ' be touched, and the null check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, after the components, so the form's own handle and
        ' child controls are released as well.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents B23 As CommonControls.Button
    Friend WithEvents B22 As CommonControls.Button
    Friend WithEvents B21 As CommonControls.Button
    Friend WithEvents B20 As CommonControls.Button
    Friend WithEvents B19 As CommonControls.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B28 As CommonControls.Button
    Friend WithEvents B27 As CommonControls.Button
    Friend WithEvents B26 As CommonControls.Button
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents B25 As CommonControls.Button
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents C26 As CommonControls.Button
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents C25 As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' New String(200) {} gives 201 elements, indexes 0 through 200, each Nothing until assigned;
    ''' the _55 arrays below have the same size.
    ''' </summary>
    Private para_val() As String = New String(200) {}
    Private msd_val() As String = New String(200) {}
    Private signal_name() As String = New String(200) {}
    Private unit_str() As String = New String(200) {}
    Private para_val_55() As String = New String(200) {}
    Private msd_val_55() As String = New String(200) {}
    Private signal_name_55() As String = New String(200) {}
    Private unit_str_55() As String = New String(200) {}
    Private obj As New BSAP
    Private msd As Integer
    Private log_str As String
    Private data_string As String
    ''' <summary>
    ''' A bound of 50 gives 51 slots, 0 to 50, so logical_arr is 51 by 4.
    ''' </summary>
    Private bool_val(50) As String
    Private logical_on(50) As String
    Private logical_off(50) As String
    Private logical_arr(50, 3) As String
    Private cnt As Integer
    Private button As New CommonControls.Button()
    Private button_container As String
    Private G_Response As String
    Dim button_num As Integer
    Dim total_para As Integer
    ''' <summary>
    ''' This is the only flag given an explicit start value; the other scalar fields begin at 0 or
    ''' Nothing.
    ''' </summary>
    Private TimeOut As Boolean = False

    ''' <summary>
    ''' Field initializers, including the array allocations above, run before this body.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
