' Declares one part of a Windows form: labels, text boxes and a timer exposed with events, and
' per-form state such as parallel string arrays, a BSAP object, a button and a timeout flag. The
' constructor builds the controls, and Dispose releases the component container and then the base
' form.
Imports CommonLib.GlobalItems
Imports Microsoft.VisualBasic
Imports System.Management
Imports System.DateTime
Imports System.Data.OleDb
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTelePID
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and Friend gives
    ''' other code in the same assembly access to them.
    ''' </summary>
    Friend WithEvents L13 As CommonControls.Label
    Friend WithEvents L14 As CommonControls.Label
    Friend WithEvents L15 As CommonControls.Label
    Friend WithEvents L16 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents L17 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents L23 As CommonControls.Label
    Friend WithEvents L24 As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' A VB array bound is the top index, so each of these arrays holds 201 elements, indexed 0 to
    ''' 200, and each starts as Nothing.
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
    Dim obj As New BSAP
    ''' <summary>
    ''' These two arrays hold 51 elements each, indexed 0 to 50.
    ''' </summary>
    Dim logical_on(50) As String
    Dim logical_off(50) As String
    Private button As New CommonControls.Button
    Dim button_container As String
    Dim G_Response As String
    Dim button_num As Integer
    Dim TimeOut As Boolean = False

    ''' <summary>
    ''' Field initializers such as obj and button run before InitializeComponent is called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only on an explicit Dispose call, not during
        ' finalization, and only if it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose always runs, whichever branch was taken.
        MyBase.Dispose(disposing)
    End Sub
End Class
