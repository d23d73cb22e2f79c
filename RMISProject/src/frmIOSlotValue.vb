' Shows live I/O values in text boxes and keeps them refreshed while the form is open. Text boxes
' named "T" plus a number, inside five group boxes, are filled from frmBSAPMain's para_val array
' at that index. On load the boxes are filled once, then Timer2 starts a polling loop. Each tick
' stops the timer, and if connected it asks frmBSAPMain.SelectData for data and refills the boxes.
' The to_stop flag, set when the form closes, decides whether Timer2 restarts.
Option Strict Off
Option Explicit On
Public Class frmIOSlotValue

    Dim para_val(200), msd_val(200), signal_name(200), unit_str(200) As String
    Dim para_val_55(200), msd_val_55(200), bool_val(200), signal_name_55(200), unit_str_55(200) As String
    Dim total_para As Integer
    Dim obj As New BSAP
    Dim logical_on(50), logical_off(50) As String
    Dim button As New CommonControls.Button
    Dim button_container As String
    Dim G_Response As String
    Dim button_num As Integer
    Dim TimeOut As Boolean = False
    Dim TempText5, TempText6, TempText7 As String
    ''' <summary>
    ''' Set False on load and True on closing, so the polling loop ends after the tick in progress.
    ''' </summary>
    Dim to_stop As Boolean

    ''' <summary>
    ''' Restores the main window title, ends polling and clears ischild, undoing what Load set.
    ''' </summary>
    Private Sub frmIOSlotValue_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        to_stop = True
        ischild = False
    End Sub

    ''' <summary>
    ''' Fills the boxes once from data already held, so values show before the first Timer2 refresh.
    ''' </summary>
    Private Sub frmIOSlotValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Panel1.Enabled = True
            to_stop = False
            Me.UseWaitCursor = False
            set_Right()
            LoadLiveIO()
            Timer1.Interval = CInt(wait_time)
            Timer2.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmIOSlotValue_Load", Now)
        End Try
    End Sub
    ''' <summary>
    ''' One-shot timer: it flags TimeOut and stops itself instead of repeating.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The index comes from the name: "T17" gives incr 17 and shows para_val(17). With Option
    ''' Strict Off the remainder is converted implicitly, so a name like "Tx" raises a conversion
    ''' error.
    ''' </summary>
    Private Sub LoadLiveIO()
        Dim tmp_cont As System.Windows.Forms.Control
        Dim incr As Integer

        Try
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            For Each tmp_cont In GroupBox2.Controls
                If TypeOf tmp_cont Is CommonControls.Textbox And Mid(tmp_cont.Name, 1, 1) = "T" Then
                    incr = Mid(tmp_cont.Name, 2)
                    tmp_cont.Text = para_val(incr)
                End If
            Next
            For Each tmp_cont In GroupBox9.Controls
                If TypeOf tmp_cont Is CommonControls.Textbox And Mid(tmp_cont.Name, 1, 1) = "T" Then
                    incr = Mid(tmp_cont.Name, 2)
                    tmp_cont.Text = para_val(incr)
                End If
            Next
            For Each tmp_cont In GroupBox4.Controls
                If TypeOf tmp_cont Is CommonControls.Textbox And Mid(tmp_cont.Name, 1, 1) = "T" Then
                    incr = Mid(tmp_cont.Name, 2)
                    tmp_cont.Text = para_val(incr)
                End If
            Next
            For Each tmp_cont In GroupBox5.Controls
                If TypeOf tmp_cont Is CommonControls.Textbox And Mid(tmp_cont.Name, 1, 1) = "T" Then
                    incr = Mid(tmp_cont.Name, 2)
                    tmp_cont.Text = para_val(incr)
                End If
            Next
            For Each tmp_cont In GroupBox6.Controls
                If TypeOf tmp_cont Is CommonControls.Textbox And Mid(tmp_cont.Name, 1, 1) = "T" Then
                    incr = Mid(tmp_cont.Name, 2)
                    tmp_cont.Text = para_val(incr)
                End If
            Next
        Catch ex As Exception
            ' Rethrows unchanged, so the caller's handler (Load or Timer2_Tick) logs it.
            Throw
        End Try
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Stopped first so no tick fires while SelectData and the refill run; it is started
            ' again at the end.
            Timer2.Stop()
            If connected Then
                Me.UseWaitCursor = True
                frmBSAPMain.trvNode.Enabled = False
                prg1.Visible = True
                prg1.Value = 0
                ' Each step adds 20 and wraps to 0 if the next step would reach Maximum; with a
                ' Maximum of 100 the bar goes 20, 40, 60, 80, then is set to Maximum.
                If prg1.Value + 20 >= prg1.Maximum Then
                    prg1.Value = 0
                End If
                prg1.Value = prg1.Value + 20
                ' The tree is disabled around this call and the boxes are refilled from
                ' frmBSAPMain right after it.
                frmBSAPMain.SelectData()
                If prg1.Value + 20 >= prg1.Maximum Then
                    prg1.Value = 0
                End If
                prg1.Value = prg1.Value + 20
                LoadLiveIO()
                If prg1.Value + 20 >= prg1.Maximum Then
                    prg1.Value = 0
                End If
                prg1.Value = prg1.Value + 20
                If prg1.Value + 20 >= prg1.Maximum Then
                    prg1.Value = 0
                End If
                prg1.Value = prg1.Value + 20
                prg1.Value = prg1.Maximum
                prg1.Visible = False
                frmBSAPMain.trvNode.Enabled = True
                Me.UseWaitCursor = False
            End If
            ' Polling continues only while the form is open; when not connected the tick does
            ' nothing but restart.
            If to_stop = False Then
                Timer2.Start()
            End If
        Catch ex As Exception
            ' On error the busy UI is undone and polling resumes, so one failed refresh doesn't
            ' end the loop.
            SystemErrorLog(ex, Me.Name, "Timer2_Tick", Now)
            prg1.Visible = False
            frmBSAPMain.trvNode.Enabled = True
            Me.UseWaitCursor = False
            If to_stop = False Then
                Timer2.Start()
            End If
        End Try
    End Sub
End Class
