' Declares the fields and lifetime plumbing of a designer-built Windows form: two labels, a timer,
' a heading label and a block of text boxes, plus a stop flag. The constructor builds the
' controls, and Dispose releases the shared component container before handing off to the base
' form.
Imports RMIS.RMISConstant
Imports CommonLib.Utilities
Imports CommonLib.CommonFunction
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeterVal407
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents Label28 As CommonControls.Label
    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to this timer's Tick event through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As CommonControls.Label
    ''' <summary>
    ''' These text boxes are also WithEvents, so their events can be handled by name; the names
    ''' stand as given.
    ''' </summary>
    Friend WithEvents TT21 As CommonControls.Textbox
    Friend WithEvents TT13 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents TTT26 As CommonControls.Textbox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents TTT23 As CommonControls.Textbox
    Friend WithEvents TTT22 As CommonControls.Textbox
    Friend WithEvents TTT16 As CommonControls.Textbox
    Friend WithEvents TTT10 As CommonControls.Textbox
    Friend WithEvents TTT6 As CommonControls.Textbox
    Friend WithEvents TTT7 As CommonControls.Textbox
    Friend WithEvents TTT8 As CommonControls.Textbox
    Friend WithEvents TTT9 As CommonControls.Textbox
    Friend WithEvents TTT15 As CommonControls.Textbox
    Friend WithEvents TTT11 As CommonControls.Textbox
    Friend WithEvents TTT12 As CommonControls.Textbox
    Friend WithEvents TTT13 As CommonControls.Textbox
    Friend WithEvents TTT14 As CommonControls.Textbox
    Friend WithEvents TTT20 As CommonControls.Textbox
    Friend WithEvents TTT17 As CommonControls.Textbox
    Friend WithEvents TTT18 As CommonControls.Textbox
    Friend WithEvents TTT19 As CommonControls.Textbox
    Friend WithEvents TTT5 As CommonControls.Textbox
    Friend WithEvents TTT1 As CommonControls.Textbox
    Friend WithEvents TTT2 As CommonControls.Textbox
    Friend WithEvents TTT3 As CommonControls.Textbox
    Friend WithEvents TTT4 As CommonControls.Textbox

    ''' <summary>
    ''' Dim at class level makes this flag private to the form; it starts False for every new
    ''' instance.
    ''' </summary>
    Dim IsStop As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the container, and it may be
        ' Nothing when no component registered with it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form still frees its own resources even when the
        ' container was skipped.
        MyBase.Dispose(disposing)
    End Sub
End Class
