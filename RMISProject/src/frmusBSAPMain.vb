' Holds the state and the control declarations for a Windows Forms window, as the
' designer-generated half of a partial class. The fields are per-instance buffers, flags and data
' tables, plus a few Shared members whose values and handlers are common to every instance. The
' constructor runs InitializeComponent. Dispose releases the components container before handing
' off to the base form.
Imports System.Data.SqlClient
Imports System.Management
Imports CommonLib.EQPLib
Imports CRS
Imports System.Threading
Imports Microsoft.Office.Interop
Imports RMIS.RMCommon
Imports RMIS.RMConstant
Imports CommonLib.clsProjectDeclaration

Imports CommonLib.CommonLibrary
Imports CommonLib.clsMain

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

#Region "Global Declaration"

    '-------------------------------------------------------------------
#Region "Form Global Declaration Variables Decleration"


    Dim un_len As Integer = 6
    ''' <summary>
    ''' Field initializers such as this one run before the constructor body, so a new BSAP exists
    ''' for each form instance before InitializeComponent is called.
    ''' </summary>
    Dim obj As New BSAP
    Dim log_str As String
    Dim sig_name_len As Integer
    Dim count As Integer
    Dim desc_cnt As Integer
    Dim s_cnt As Integer
    Dim start_no As Integer
    Dim end_no As Integer
    Dim LstNo As Integer
    Dim Lst1 As Integer
    Dim Lst2 As Integer
    Dim Lst3 As Integer
    Dim unit_desc As String
    Dim signal_desc As String
    Dim MSD As Int64
    Dim Float_Data As String

    ''' <summary>
    ''' Because this field is Shared, every open instance of the form reads and writes this same
    ''' single response string.
    ''' </summary>
    Public Shared G_Response As String
    Public All_Data As Boolean
    ''' <summary>
    ''' A VB array declared with upper bound 200 has 201 slots, indices 0 through 200. This holds
    ''' for every (200) buffer here, so loops over them may use index 200 inclusively.
    ''' </summary>
    Public msd_val(200) As String
    Public signal_name(200) As String
    Public unit_str(200) As String
    Private LstDs As DataSet
    Public refno As Integer
    Public tag_no As Integer
    ''' <summary>
    ''' ParaDt is created with the form, but ParaDt55, ParaDr and ParaDr55 stay Nothing until
    ''' something assigns them, so code touching them must assign first.
    ''' </summary>
    Public ParaDt As New DataTable
    Public ParaDt55 As DataTable
    Public ParaDr() As DataRow
    Public ParaDr55 As DataRow
    ''' <summary>
    ''' The _55 arrays form a second parallel set with the same 201-slot bounds as msd_val,
    ''' signal_name and unit_str.
    ''' </summary>
    Public para_val_55(200) As String
    Public bool_val(200) As String
    Public msd_val_55(200) As String
    Public signal_name_55(200) As String
    Public unit_str_55(200) As String
    Public all_aga As Boolean = False

    'used logical on and logical off for checking the condition in logical flag stated on datbase
    Public logicalOn(50) As String
    ''' <summary>
    ''' logicalOn and logicalOff each have 51 slots, indices 0 to 50.
    ''' </summary>
    Public logicalOff(50) As String
    ''' <summary>
    ''' Two-dimensional bounds (50, 3) give 51 rows by 4 columns, which is 204 cells, indexed as
    ''' logicalArr(row, col).
    ''' </summary>
    Public logicalArr(50, 3) As String

    ''' <summary>
    ''' These counters are Shared, so every instance of the form sees and changes the same start and
    ''' end values.
    ''' </summary>
    Public Shared start_count As Integer
    Public Shared end_count As Integer
#End Region
    '-------------------------------------------------------------------

#Region "Form Event Declaration"


    ''' <summary>
    ''' Shared events keep their subscribers in a type-level delegate, so a handler added here stays
    ''' attached across form instances and keeps its target alive until it is removed with
    ''' RemoveHandler.
    ''' </summary>
    Public Shared Event Mon As MonEventHandler
    Public Shared Event showDis As showDisEventHandler
    Dim TimeOut As Boolean = False
    Private IsMonitor As Boolean ' flag to check if monitor or not
    Private collectMonitorData As Boolean = False ' flag to check if pause status is On or Off
    ''' <summary>
    ''' Starts True and is not reset by anything shown here.
    ''' </summary>
    Private first As Boolean = True
    ''' <summary>
    ''' Shared across instances, so assigning it from one form replaces the value every other
    ''' instance sees.
    ''' </summary>
    Private Shared objFrm As Object
    Private UnitDs As DataSet
#End Region
    '-------------------------------------------------------------------------------------

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when called through Dispose(), not from finalization. Managed
        ' components are released only in that case, and the null check covers a form with no
        ' designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, whatever the branch above did, so the form's own resources
        ' are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind automatically. Assigning a new object to
    ''' one of these fields moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents trvNode As CommonControls.Treeview
    Friend WithEvents pWait As System.Windows.Forms.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDP As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    ''' <summary>
    ''' A Windows.Forms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents L4 As CommonControls.Label
    Friend WithEvents T2 As TextBox
    Friend WithEvents T3 As TextBox
    Friend WithEvents T4 As TextBox
    Friend WithEvents T5 As TextBox
    Friend WithEvents T6 As TextBox
    Friend WithEvents T7 As TextBox
    Friend WithEvents L5 As CommonControls.Label
    Friend WithEvents L6 As CommonControls.Label
    Friend WithEvents L7 As CommonControls.Label
    Friend WithEvents L2 As CommonControls.Label
    Friend WithEvents T14 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents L9 As CommonControls.Label
    Friend WithEvents L10 As CommonControls.Label
    Friend WithEvents L11 As CommonControls.Label
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents L8 As CommonControls.Label
    Friend WithEvents T15 As System.Windows.Forms.TextBox
    Friend WithEvents L12 As CommonControls.Label
    Friend WithEvents L14 As CommonControls.Label
    Friend WithEvents L15 As CommonControls.Label
    Friend WithEvents T22 As System.Windows.Forms.TextBox
    Friend WithEvents T21 As System.Windows.Forms.TextBox
    Friend WithEvents L16 As CommonControls.Label
    Friend WithEvents L17 As CommonControls.Label
    Friend WithEvents PnlLoad As System.Windows.Forms.Panel
    ''' <summary>
    ''' Like Timer1, this timer ticks on the UI thread, so a long-running Tick handler blocks
    ''' painting and input.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents T19 As System.Windows.Forms.TextBox
    Friend WithEvents T20 As System.Windows.Forms.TextBox
    Friend WithEvents L24 As CommonControls.Label
    Friend WithEvents T23 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents prgOvr As System.Windows.Forms.ProgressBar

End Class
