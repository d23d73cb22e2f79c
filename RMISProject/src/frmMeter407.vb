' A Windows Forms form whose instances each hold a ROC object, while DataSet and integer values
' kept in Shared fields are common to all instances and reachable through the class name. The
' constructor runs InitializeComponent, and Dispose releases the components container before the
' base form's disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeter407
    Inherits System.Windows.Forms.Form

#Region "Class Name Declaration"
    ''' <summary>
    ''' A new ROC is created for each form instance, since field initializers run before the
    ''' constructor body.
    ''' </summary>
    Dim obj As ROC = New ROC()
#End Region

#Region "Variable Declaration"

    ''' <summary>
    ''' Being Shared, these values outlive any single form and are overwritten by whichever code
    ''' sets them last.
    ''' </summary>
    Public Shared MRDs As DataSet
    Public Shared MRDs_m As DataSet
    Public Shared MRPt As Integer
    Public Shared MRPt_m As Integer
    Public Shared MRLogicNum As Integer
    Public Shared MRLogicNum_m As Integer
    Public Shared MRTotPara As Integer
    Public Shared MRTotalPara_m As Integer
    Public Shared MRStart As Integer
    Public Shared MRStart_m As Integer
    Dim isUsUnit As Boolean

#End Region

    ''' <summary>
    ''' Field initializers such as obj have already run when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips disposal when the components container was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents GroupBox31 As CommonControls.GroupBox
    Friend WithEvents R3_6_3 As CommonControls.RadioButton
    Friend WithEvents R3_6_1 As CommonControls.RadioButton
    Friend WithEvents R3_6_2 As CommonControls.RadioButton
    Friend WithEvents R3_6 As CommonControls.RadioButton
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents R331 As CommonControls.RadioButton
    Friend WithEvents R330 As CommonControls.RadioButton
    Friend WithEvents T21_1 As CommonControls.Textbox
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents T10_15 As CommonControls.Textbox
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents T2_15 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label

End Class
