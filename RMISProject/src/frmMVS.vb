' Partial Windows Forms form that declares the controls it holds, some Shared fields, a
' constructor and a Dispose override. The constructor only runs InitializeComponent. Dispose
' releases the component container before handing off to the base Form.
Imports CommonLib.gmod
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMVS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents R40_4_1 As CommonControls.RadioButton
    Friend WithEvents T45 As CommonControls.Textbox
    Friend WithEvents T44 As CommonControls.Textbox
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents T43 As CommonControls.Textbox
    Friend WithEvents T42 As CommonControls.Textbox
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents R34_4_0 As CommonControls.RadioButton
    Friend WithEvents R34_4_1 As CommonControls.RadioButton
    Friend WithEvents T39 As CommonControls.Textbox
    Friend WithEvents T38 As CommonControls.Textbox
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents T37 As CommonControls.Textbox
    Friend WithEvents T36 As CommonControls.Textbox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents R30 As CommonControls.RadioButton
    Friend WithEvents R31 As CommonControls.RadioButton
    Friend WithEvents T5 As CommonControls.Textbox

    ''' <summary>
    ''' An instance field initializer, so each form instance creates its own ROC object.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' Shared, so one value is held for the whole class and a change made through any instance is
    ''' seen by all.
    ''' </summary>
    Public Shared MVSDs As DataSet
    Public Shared MVSPt As Integer
    Public Shared MVSLogicNum As Integer
    Public Shared MVSTotPara As Integer
    Public Shared MVSStart As Integer
    Dim tab As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on an explicit Dispose call, where disposing is True, and
        ' is skipped while it is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form call runs last, so its own cleanup follows the container's.
        MyBase.Dispose(disposing)
    End Sub
End Class
