' A partial Windows form that declares its grid columns, panel, group box, buttons and labels,
' along with per-instance flags and range values and shared fields. The constructor builds the
' controls, and Dispose releases the component container before disposing the base form.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAIValue_107
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents GroupBox14 As CommonControls.GroupBox
    Friend WithEvents btnDPZero As CommonControls.Button
    Friend WithEvents L8 As CommonControls.Label
    Friend WithEvents btnDPCalib As CommonControls.Button
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents Label37 As CommonControls.Label

    ''' <summary>
    ''' Each form instance creates its own ROC object as a field initializer, before the constructor
    ''' body calls InitializeComponent.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' These are Shared, so every open instance of this form reads and writes one DataSet and one
    ''' set of these integers.
    ''' </summary>
    Public Shared AIDs As DataSet
    Public Shared AIPt, AILogicNum, AITotPara, AIStart As Integer
    Private tab As Integer

    ''' <summary>
    ''' Until other code assigns them, these Booleans start False, the Doubles 0 and the strings
    ''' Nothing.
    ''' </summary>
    Dim IsCalib, IsFreeze As Boolean
    Dim LastTag As String
    Dim DPMax, DPMin, DPMid1, DPMid2, DPMid3 As Double
    Dim SPMax, SPMin, SPMid1, SPMid2, SPMid3 As Double
    Dim TempMax, TempMin, TempMid1, TempMid2, TempMid3 As Double

    Dim to_stop, IsZero, IsMax, IsMid1, IsMid2, IsMid3, IsDone As Boolean
    Dim action As String
    Dim IsDp, IsSp, IsTemp As Boolean
    Dim IsDPZero, IsSPZero, IsTempZero As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True and components was assigned, while
        ' the base form is disposed on every call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
