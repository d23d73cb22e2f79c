' Declares a Windows Forms window made of labels, text boxes, radio buttons, group boxes, update,
' apply and close buttons, a progress bar and panels, along with an ROC instance and Shared
' fields. The Shared fields PIDDs, PIDPt, PIDLogicNum, PIDTotPara and PIDStart belong to the
' class, not to any one form, so every instance and any other code reads and writes the same
' values. The constructor builds the controls before anything uses them, and Dispose frees the
' component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPID407
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to each control's events, and Friend lets
    ''' other code in the same assembly reach the controls.
    ''' </summary>
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents T25 As CommonControls.Textbox
    Friend WithEvents GroupBox10 As CommonControls.GroupBox
    Friend WithEvents R141 As CommonControls.RadioButton
    Friend WithEvents R140 As CommonControls.RadioButton
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents R160 As CommonControls.RadioButton
    Friend WithEvents R161 As CommonControls.RadioButton
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents T28 As CommonControls.Textbox
    Friend WithEvents T29 As CommonControls.Textbox
    Friend WithEvents T30 As CommonControls.Textbox
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents T32 As CommonControls.Textbox
    Friend WithEvents T33 As CommonControls.Textbox
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents GroupBox14 As CommonControls.GroupBox
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Each form instance creates its own ROC when the form is constructed, unlike the Shared
    ''' fields below.
    ''' </summary>
    Private obj As New ROC
    ''' <summary>
    ''' PIDDs stays Nothing and the integers stay zero until some code assigns them, and the values
    ''' outlive any single form instance.
    ''' </summary>
    Public Shared PIDDs As DataSet
    Public Shared PIDPt As Integer
    Public Shared PIDLogicNum As Integer
    Public Shared PIDTotPara As Integer
    Public Shared PIDStart As Integer

    ''' <summary>
    ''' InitializeComponent must run first so that the WithEvents fields hold live controls before
    ''' any handler or caller touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, never during finalization, and only
        ' when a container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the Form still releases its own resources when components
        ' is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
