' Declares the controls of a Windows form (text boxes, labels, a progress bar and a group of radio
' buttons), plus shared fields holding a DataSet and integer values. The constructor builds the
' controls, and Dispose releases the designer's container before the base form cleans up.
Imports CommonLib.GenericFunctions
Imports System.Windows.Forms
Imports RMISConstant
Imports System.io.File

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPIValue
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox8 As CommonControls.GroupBox
    Friend WithEvents R200 As CommonControls.RadioButton
    Friend WithEvents R203 As CommonControls.RadioButton
    Friend WithEvents R202 As CommonControls.RadioButton
    Friend WithEvents R201 As CommonControls.RadioButton

    Private obj As New ROC
    ''' <summary>
    ''' Shared fields belong to the class, not to any one form, so their values stay the same across
    ''' every instance and outlast any one of them.
    ''' </summary>
    Public Shared PIDs As DataSet
    Public Shared PIPt As Integer
    Public Shared PILogicNum As Integer
    Public Shared PITotPara As Integer
    Public Shared PIStart As Integer

    ''' <summary>
    ''' The WithEvents controls exist only after InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer owns no container components; cleanup runs
        ' only on explicit disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form still releases its controls and handle when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
