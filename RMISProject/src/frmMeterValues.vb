' Holds the controls, a ROC object and shared meter-reading values for the meter values form, and
' handles its construction and disposal; the Shared MR fields live at class level, so every
' instance of the form shares one copy.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeterValues
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents T36 As CommonControls.Textbox
    Friend WithEvents T37 As CommonControls.Textbox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDp As System.Windows.Forms.Label
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents T69 As CommonControls.Textbox
    Friend WithEvents T70 As CommonControls.Textbox
    Friend WithEvents lbl2 As CommonControls.Label
    Friend WithEvents lbl1 As CommonControls.Label

#Region "Variables"
    ''' <summary>
    ''' Each form instance creates its own ROC object, unlike the Shared fields below.
    ''' </summary>
    Dim obj As New ROC

    Public Shared MRDs As DataSet
    Public Shared MRPt As Integer
    Public Shared MRLogicNum As Integer
    Public Shared MRTotPara As Integer
    Public Shared MRStart As Integer


    Dim Aga3 As Boolean
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call (disposing True), and skipped
        ' when it is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base form cleanup runs in every case, after the container is released.
        MyBase.Dispose(disposing)
    End Sub

End Class
