' Declares the controls and working state of a Windows Form: WithEvents text boxes, labels, table
' panels, two timers and a progress bar, plus counters, flags, DataTables and fixed-size string
' and integer arrays that the form's other members fill and read. The constructor builds the
' controls through InitializeComponent, and Dispose releases the designer's component container
' before the base form cleans up.
Imports RMIS.DBCommonClass
Imports RMIS.CommonClass

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so event handlers in the partial class can attach to these controls with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents A4 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents B3 As CommonControls.Label
    Friend WithEvents B4 As CommonControls.Label
    Friend WithEvents A3 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PnlLoad As System.Windows.Forms.Panel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L175 As CommonControls.Label
    Friend WithEvents L174 As CommonControls.Label
    Friend WithEvents T174 As System.Windows.Forms.TextBox
    Friend WithEvents T175 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Time As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents prg As System.Windows.Forms.ProgressBar

    Dim un_len As Integer = 6
    Dim obj As New BSAP
    Dim log_str As String
    Dim sig_name_len As Integer
    Dim Rec_Para_count As Integer
    Dim desc_cnt, s_cnt, start_no, end_no As Integer
    Dim LstNo, Lst1, Lst2, Lst3, Lst4, Lst5, Lst6 As Integer
    Dim unit_desc As String
    Dim signal_desc As String
    Dim MSD As Long
    Dim Float_Data As String
    Public All_Data As Boolean
    ''' <summary>
    ''' VB array bounds are inclusive, so each array declared with (200) has 201 slots, indices 0
    ''' through 200.
    ''' </summary>
    Public msd_val(200) As String
    Public signal_name(200) As String
    Public unit_str(200) As String
    Dim LstDs As DataSet
    Public refno As Integer
    Public tag_no As Integer
    ''' <summary>
    ''' ParaDt is created empty along with the form, while ParaDt55 stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Public ParaDt As DataTable = New DataTable     ' Parameter Data Table 
    Public ParaDt55 As DataTable     ' Parameter Data Table for 32 parameter unit 
    Public ParaDr() As DataRow
    Public ParaDr55 As DataRow
    Public para_val_55(200) As String
    Public bool_val(200) As String                    ' Bool Type Value 
    Public msd_val_55(200) As String
    Public signal_name_55(200) As String
    Public unit_str_55(200) As String
    Public all_aga As Boolean = False
    Public logicalOn(50) As String
    Public logicalOff(50) As String
    ''' <summary>
    ''' Two-dimensional: 51 rows (0 to 50) by 4 columns (0 to 3).
    ''' </summary>
    Public logicalArr(50, 3) As String
    ''' <summary>
    ''' Shared, so one value is seen by every instance of this form rather than one per form.
    ''' </summary>
    Public Shared start_count As Integer
    Public Shared end_count As Integer
    Dim IsMonitor As Boolean
    Dim collectMonitorData As Boolean = False
    Dim first As Boolean = True
    Dim TimeOut As Boolean = False
    Private Shared objFrm As Object
    Private NumOfAddress As Integer
    Private No_Of_Req As Integer
    ''' <summary>
    ''' Holds 201 rows (0 to 200) by 4 columns (0 to 3) of integers.
    ''' </summary>
    Private start_add_reg(200, 3) As Integer
    ''' <summary>
    ''' Each of these three arrays has 501 slots, indices 0 to 500.
    ''' </summary>
    Dim SortArray(500) As Integer
    Dim NodeArray(500) As Integer
    Dim IndexArray(500) As Integer
    Dim CTag As Integer

    ''' <summary>
    ''' InitializeComponent runs before anything else so the declared controls exist before other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True; the Nothing check covers a form
        ' whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base Form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
