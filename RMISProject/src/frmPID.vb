' Designer-generated half of a Windows form that declares its tab pages, group boxes, labels,
' textboxes, radio buttons, buttons and a progress bar as WithEvents fields. It also holds one ROC
' object per form instance, plus a DataSet and four integers that are Shared, so every frmPID
' instance reads and writes the same values. The constructor builds the controls first, and
' Dispose releases the designer's component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPID
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a different control to
    ''' a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents R1_7_0 As CommonControls.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As CommonControls.GroupBox
    Friend WithEvents T29 As CommonControls.Textbox
    Friend WithEvents T28 As CommonControls.Textbox
    Friend WithEvents lbl3 As CommonControls.Label
    Friend WithEvents lbl2 As CommonControls.Label
    Friend WithEvents T34 As CommonControls.Textbox
    Friend WithEvents btnTLP2 As CommonControls.Button
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents T33 As CommonControls.Textbox
    Friend WithEvents btnTLP1 As CommonControls.Button
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents GroupBox8 As CommonControls.GroupBox
    Friend WithEvents T32 As CommonControls.Textbox
    Friend WithEvents btnTLP As CommonControls.Button
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents lbl4 As CommonControls.Label
    Friend WithEvents GroupBox13 As CommonControls.GroupBox
    Friend WithEvents R1_6_0 As CommonControls.RadioButton
    Friend WithEvents R1_6_1 As CommonControls.RadioButton
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents GroupBox12 As CommonControls.GroupBox
    Friend WithEvents R1_4_1 As CommonControls.RadioButton
    Friend WithEvents R1_4_0 As CommonControls.RadioButton
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnTLP3 As CommonControls.Button
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label

    ''' <summary>
    ''' A new ROC is created for each form instance during construction, before the constructor body
    ''' runs.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' A single DataSet is shared by all instances and stays Nothing until something assigns it.
    ''' </summary>
    Public Shared PIDDs As DataSet
    ''' <summary>
    ''' All four names take the one Integer type, start at 0, and are shared across every instance.
    ''' </summary>
    Public Shared PIDPt, PIDLogicNum, PIDTotPara, PIDStart As Integer

    ''' <summary>
    ''' InitializeComponent must run first, so the control fields are set before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed objects are left
        ' alone; components is Nothing if the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases and disposes the form's own controls and handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
