' Declares part of a designer-generated Windows Forms form: picture boxes, labels, panels and a
' text box held as control fields, plus form-level counters, flags and strings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method with a Handles clause on these controls bind to their
    ''' events, and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label73 As CommonControls.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label74 As CommonControls.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label76 As CommonControls.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents L15 As CommonControls.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As CommonControls.Panel
    Friend WithEvents Label77 As CommonControls.Label
    Friend WithEvents L15_9 As CommonControls.Label
    Friend WithEvents T15_9 As CommonControls.Textbox

    ''' <summary>
    ''' Dim at class level makes these Private per-instance fields, so each form starts with zero
    ''' counters, False flags and Nothing strings.
    ''' </summary>
    Dim total_para As Integer
    Dim selectTab As String
    Dim button_container As String
    Dim button_num As Integer
    Dim change_count As Integer
    Dim st_cnt As Integer
    Dim end_cnt As Integer
    Dim write_cnt As Integer
    Dim real_bool As Boolean
    Dim coil_bool As Boolean
    Dim timer_cnt As Integer
    Dim pending As Boolean
    Dim pending_real As Boolean
    Dim collect_continue As Boolean
    Dim G_Response As String

End Class
