' Holds the designer-managed part of a Windows form: its child controls, the working fields that
' the form's other logic shares, construction and disposal. The controls are declared WithEvents
' so handlers elsewhere can attach with Handles clauses. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before handing off to
' the base form.
Option Strict Off
Option Explicit On


Imports System.Threading
Imports System.IO.Ports


Imports RMISProject.RMISProtocol
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUIO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents B2 As CommonControls.Button
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents l1 As CommonControls.Label
    Friend WithEvents L7 As CommonControls.Label
    Friend WithEvents l13 As CommonControls.Label
    Friend WithEvents l19 As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents L9 As CommonControls.Label
    Friend WithEvents L15 As CommonControls.Label
    Friend WithEvents L20 As CommonControls.Label
    Friend WithEvents l28 As CommonControls.Label
    Friend WithEvents L29 As CommonControls.Label
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents l31 As CommonControls.Label

    ''' <summary>
    ''' All four names are typed DataTable by the single As clause, and none is created here, so
    ''' each starts as Nothing.
    ''' </summary>
    Dim dtDpSpTemp, dt4, dt2, dtHV As DataTable
    ''' <summary>
    ''' A bound of 200 gives 201 slots, indices 0 to 200, and every array on this line and the next
    ''' is String.
    ''' </summary>
    Dim para_val(200), msd_val(200), signal_name(200), unit_str(200) As String
    Dim para_val_55(200), msd_val_55(200), bool_val(200), signal_name_55(200), unit_str_55(200) As String


    ''' <summary>
    ''' Bound 50 gives 51 entries, indices 0 to 50.
    ''' </summary>
    Dim logicalon(50) As String
    Dim logicaloff(50) As String
    Dim G_Response As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim button_num As Integer
    Dim total_para As Integer

    ''' <summary>
    ''' Each form instance creates its own BSAP object when the form is constructed.
    ''' </summary>
    Dim obj As New BSAP
    Dim TimeOut As Boolean = False
    Dim UnitDs As DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The guard skips cleanup when disposing is False or no component container was ever
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed whether or not the branch above ran.
        MyBase.Dispose(disposing)
    End Sub

End Class
