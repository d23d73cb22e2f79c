' Declares a Windows form's controls as designer fields and keeps two kinds of state: an ROC
' object owned by each form instance, and class-wide Shared values for a data set and four
' integers. With Option Strict Off, code in this class may use late binding and implicit narrowing
' conversions, which compile but can fail at run time.
Option Strict Off
Option Explicit On
Imports CDTLib.clsDrawTrend
Imports RMIS.clsGeneral
Imports RMISReportsAT.ATReports
Imports CDTLib.Support
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeterSetUp
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
	
	''' <summary>
	''' WithEvents lets any method with a Handles clause on these fields receive the control's
	''' events, and re-hooks those handlers whenever the field is given a new control.
	''' </summary>
	Friend WithEvents Label38 As CommonControls.Label
	Friend WithEvents Label39 As CommonControls.Label
	Friend WithEvents Label40 As CommonControls.Label
	Friend WithEvents Label41 As CommonControls.Label
	Friend WithEvents Label42 As CommonControls.Label
	Friend WithEvents Label43 As CommonControls.Label
	Friend WithEvents Label44 As CommonControls.Label
	Friend WithEvents Label45 As CommonControls.Label
	Friend WithEvents Label46 As CommonControls.Label
	Friend WithEvents Label47 As CommonControls.Label
	Friend WithEvents T23 As CommonControls.Textbox
	Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox29 As CommonControls.GroupBox
	Friend WithEvents GroupBox31 As CommonControls.GroupBox
	Friend WithEvents R2_6_3 As CommonControls.RadioButton
	Friend WithEvents R2_6_1 As CommonControls.RadioButton
	Friend WithEvents R2_6_2 As CommonControls.RadioButton
	Friend WithEvents R2_6 As CommonControls.RadioButton
	Friend WithEvents Label71 As CommonControls.Label
	Friend WithEvents Label73 As CommonControls.Label
	Friend WithEvents Label74 As CommonControls.Label
	Friend WithEvents T90 As CommonControls.Textbox
	Friend WithEvents T56 As CommonControls.Textbox
	Friend WithEvents T55 As CommonControls.Textbox
	Friend WithEvents Label75 As CommonControls.Label
	Friend WithEvents Label76 As CommonControls.Label
	Friend WithEvents Label77 As CommonControls.Label
	Friend WithEvents GroupBox30 As CommonControls.GroupBox
	Friend WithEvents R86_1_1 As CommonControls.RadioButton
	Friend WithEvents R86_1_0 As CommonControls.RadioButton
	Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
	Friend WithEvents GroupBox25 As CommonControls.GroupBox
	Friend WithEvents Label5 As CommonControls.Label
	Friend WithEvents T2_15 As CommonControls.Textbox
	Friend WithEvents T10_15 As CommonControls.Textbox
	Friend WithEvents Label10 As CommonControls.Label
	Private components As System.ComponentModel.IContainer
#End Region
    ''' <summary>
    ''' This is per-instance state. Each new window gets its own copy, so nothing stored here
    ''' survives closing the window.
    ''' </summary>
    Private obj As New ROC
    ''' <summary>
    ''' Shared, unlike obj above: one copy serves every frmMeterSetUp instance and outlives a closed
    ''' window, so a value written by one window is read by the next; it is Nothing until some code
    ''' assigns it.
    ''' </summary>
    Public Shared MRDs As System.Data.DataSet
    ''' <summary>
    ''' These Integer fields start at 0 and, being Shared, keep whatever any instance last stored.
    ''' </summary>
    Public Shared MRPt As Integer
    Public Shared MRLogicNum As Integer
    Public Shared MRTotPara As Integer
    Public Shared MRStart As Integer

End Class
