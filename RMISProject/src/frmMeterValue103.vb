' Declares the controls of a Windows Forms window that inherits Form. They are mostly
' CommonControls text boxes, labels, radio buttons, group boxes and buttons, plus framework tab
' pages, a panel and a progress bar, each held as a Friend WithEvents field. Alongside them sit
' one ROC instance per window and five Public Shared fields: a DataSet and four integers. Every
' instance of the class, and any other code, can read and overwrite those shared fields. The
' Imports let members of the CommonLib namespaces be named without qualifying them.
Imports CommonLib.BR
Imports CommonLib.Enums
Imports CommonLib.Enums.Common
Imports CommonLib.Common
Imports CommonLib.File_Manager
Imports CommonLib.Channel
Imports CommonLib.Functions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeterValue103
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls and change them directly, not
    ''' only this form. WithEvents lets Handles clauses bind their events, and those handlers follow
    ''' whatever control is later assigned to the field.
    ''' </summary>
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    ''' <summary>
    ''' The trailing digits are part of the name only. Which radio buttons exclude each other
    ''' depends on their parent container, not on matching prefixes.
    ''' </summary>
    Friend WithEvents R2_1_1 As CommonControls.RadioButton
    Friend WithEvents R2_1_0 As CommonControls.RadioButton
    Friend WithEvents T0 As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents lblFlowCutoff As CommonControls.Label
    Friend WithEvents T43 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents GroupBox33 As CommonControls.GroupBox
    Friend WithEvents Label93 As CommonControls.Label
    Friend WithEvents Label94 As CommonControls.Label
    Friend WithEvents T43_1 As CommonControls.Textbox
    Friend WithEvents T6_1 As CommonControls.Textbox
    Friend WithEvents Label95 As CommonControls.Label
    Friend WithEvents Label96 As CommonControls.Label
    ''' <summary>
    ''' This is the framework TabPage, so it shows only once it is in some TabControl's TabPages
    ''' collection. Its child controls are hidden whenever another page is selected.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As CommonControls.GroupBox
    Friend WithEvents R57_3 As CommonControls.RadioButton
    Friend WithEvents R57_1 As CommonControls.RadioButton
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    ''' <summary>
    ''' Because the button is declared WithEvents, a Click handler written with Handles
    ''' btnTLP3.Click is attached automatically. If nothing handles it, pressing the button does
    ''' nothing.
    ''' </summary>
    Friend WithEvents btnTLP3 As CommonControls.Button
    Friend WithEvents T44 As CommonControls.Textbox
    Friend WithEvents T45 As CommonControls.Textbox
    Friend WithEvents T47 As CommonControls.Textbox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents GroupBox10 As CommonControls.GroupBox
    Friend WithEvents R46_1 As CommonControls.RadioButton
    Friend WithEvents R46_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents lblUnit As CommonControls.Label
    ''' <summary>
    ''' btnTLP, btnTLP1 and btnTLP2 are three separate fields. Each button needs its own Handles
    ''' entry, unless one handler lists several of them.
    ''' </summary>
    Friend WithEvents btnTLP2 As CommonControls.Button
    Friend WithEvents btnTLP1 As CommonControls.Button
    Friend WithEvents btnTLP As CommonControls.Button
    Friend WithEvents T53 As CommonControls.Textbox
    Friend WithEvents T52 As CommonControls.Textbox
    Friend WithEvents T51 As CommonControls.Textbox
    Friend WithEvents T50 As CommonControls.Textbox
    Friend WithEvents T49 As CommonControls.Textbox
    Friend WithEvents T48 As CommonControls.Textbox
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents lblDP As CommonControls.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox21 As CommonControls.GroupBox
    Friend WithEvents R3_5_1 As CommonControls.RadioButton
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
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblCp As CommonControls.Label
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents lblHeat As CommonControls.Label
    Friend WithEvents lblViscosity As CommonControls.Label
    Friend WithEvents Label58 As CommonControls.Label
    Friend WithEvents Label60 As CommonControls.Label
    Friend WithEvents Label61 As CommonControls.Label
    Friend WithEvents Label62 As CommonControls.Label
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label63 As CommonControls.Label
    Friend WithEvents Label64 As CommonControls.Label
    Friend WithEvents Label65 As CommonControls.Label
    Friend WithEvents Label66 As CommonControls.Label
    Friend WithEvents GroupBox16 As CommonControls.GroupBox
    ''' <summary>
    ''' Panel3 is a framework Panel, while the surrounding containers are CommonControls group
    ''' boxes. Any radio buttons placed inside it form their own exclusive set, separate from those
    ''' outside it.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents R4_2_0 As CommonControls.RadioButton
    Friend WithEvents R4_2_1 As CommonControls.RadioButton
    Friend WithEvents R4_3_1 As CommonControls.RadioButton
    Friend WithEvents R4_3_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox15 As CommonControls.GroupBox
    Friend WithEvents R2_2_0 As CommonControls.RadioButton
    Friend WithEvents R2_2_1 As CommonControls.RadioButton
    Friend WithEvents GroupBox14 As CommonControls.GroupBox
    Friend WithEvents R58_0 As CommonControls.RadioButton
    Friend WithEvents R58_1 As CommonControls.RadioButton
    Friend WithEvents GroupBox23 As CommonControls.GroupBox
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents R9_2 As CommonControls.RadioButton
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents R9_1 As CommonControls.RadioButton
    Friend WithEvents R9_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox24 As CommonControls.GroupBox
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents R12_2 As CommonControls.RadioButton
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents R12_1 As CommonControls.RadioButton
    Friend WithEvents R12_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox25 As CommonControls.GroupBox
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents R4_5_1 As CommonControls.RadioButton
    Friend WithEvents R4_5_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox26 As CommonControls.GroupBox
    Friend WithEvents Label37 As CommonControls.Label
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents R3_2_1 As CommonControls.RadioButton
    Friend WithEvents R3_2_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox17 As CommonControls.GroupBox
    Friend WithEvents R3_1_0 As CommonControls.RadioButton
    Friend WithEvents R3_1_1 As CommonControls.RadioButton
    Friend WithEvents R3_0_0 As CommonControls.RadioButton
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As CommonControls.GroupBox
    Friend WithEvents Label77 As CommonControls.Label
    Friend WithEvents GroupBox31 As CommonControls.GroupBox
    Friend WithEvents R2_6_3 As CommonControls.RadioButton
    Friend WithEvents R2_6_1 As CommonControls.RadioButton
    Friend WithEvents R2_6_2 As CommonControls.RadioButton
    Friend WithEvents R2_6 As CommonControls.RadioButton
    Friend WithEvents Label76 As CommonControls.Label
    Friend WithEvents Label73 As CommonControls.Label
    Friend WithEvents T55 As CommonControls.Textbox
    Friend WithEvents Label74 As CommonControls.Label
    Friend WithEvents T56 As CommonControls.Textbox
    ''' <summary>
    ''' Setting Value on a System.Windows.Forms.ProgressBar outside its Minimum to Maximum range
    ''' throws ArgumentOutOfRangeException. For example, with the default range of 0 to 100, a
    ''' computed value of 101 must be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar

#Region "Variable Declare"
    ''' <summary>
    ''' This field is per window, unlike the Shared fields below.
    ''' </summary>
    Private obj As New ROC
    ''' <summary>
    ''' Shared means one DataSet is used by every open frmMeterValue103 window at the same time. It
    ''' stays Nothing until some code assigns it, so any read before that must handle Nothing.
    ''' </summary>
    Public Shared MRDs As DataSet
    ''' <summary>
    ''' A Shared Integer starts at 0 before any assignment. If two windows are open and one of them
    ''' changes this value, the other sees the new value on its next read.
    ''' </summary>
    Public Shared MRPt As Integer
    ''' <summary>
    ''' Nothing here links this value to MRDs or checks it against the other shared integers. Any
    ''' relation between them holds only if callers keep it.
    ''' </summary>
    Public Shared MRLogicNum As Integer
    ''' <summary>
    ''' Because this is Public Shared, code outside the form can change it between two reads. A
    ''' caller that needs a steady value should copy it into a local variable first.
    ''' </summary>
    Public Shared MRTotPara As Integer
    ''' <summary>
    ''' Like the other shared integers, this one outlives every window. Closing a frmMeterValue103
    ''' does not reset it, and a newly opened window starts with whatever value was last written.
    ''' </summary>
    Public Shared MRStart As Integer


#End Region


End Class
