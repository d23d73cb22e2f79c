' Shows a block of device constants held by frmBSAPMain, lets the user edit them, and writes
' changed values back over the serial link. LoadConstant fills textboxes named T<n> and
' short-named unit labels from frmBSAPMain's arrays, using the number in each control's name as
' the index. btnApply_Click reads the same textboxes back, finds values that differ, and sends
' them in batches of five through BSAP.Write_Mul_value on RMISMain.objComm. It then has
' frmBSAPMain reread the data and reloads the form. Timer1 and the TimeOut flag bound each wait
' for a reply, and the applying flag blocks re-entry while DoEvents runs.
Imports MSCommLib
Public Class frmConstants
    ''' <summary>
    ''' Indexed by the number in a control's name, so T7 reads and writes slot 7. LoadConstant
    ''' replaces para_val, msd_val and unit_str with frmBSAPMain's arrays.
    ''' </summary>
    Dim para_val(200), msd_val(200), signal_name(200), unit_str(200) As String
    Dim total_para As Integer
    Dim obj As New BSAP
    ''' <summary>
    ''' Set by Timer1_Tick, and cleared before and after each reply wait in btnApply_Click.
    ''' </summary>
    Dim TimeOut As Boolean
    ''' <summary>
    ''' Set for the whole of btnApply_Click. DoEvents in its reply loop can deliver a second Apply
    ''' click, which returns at once while this is True.
    ''' </summary>
    Dim applying As Boolean

    Private Sub frmConstants_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title and clears ischild, undoing what frmConstants_Load set.
        RMISProject.RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmConstants_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISProject.RMISMain.Text = "Remote Management Information System " & Me.Text
            ischild = True
            set_right()
            LoadConstant()
            ' Timer1 bounds the reply wait in btnApply_Click, using the same wait_time that is
            ' also paused before each send.
            Timer1.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmConstants_Load", Now)
        End Try
    End Sub

    Sub LoadConstant()
        Try

            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            Dim ctrl As Control
            Dim index As Integer

            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    ' Mid from position 2 drops the one-letter prefix, so a textbox named T12
                    ' gives "12", converted implicitly to index 12. A name whose remainder isn't a
                    ' number raises an exception here.
                    index = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    ' Only labels of at most three characters, such as L5 or L12, are treated as
                    ' unit labels. Longer-named labels keep their design-time text.
                    If Len(ctrl.Name) <= 3 Then
                        index = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(index)
                    End If
                End If
            Next


            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    If Len(ctrl.Name) <= 3 Then
                        index = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(index)
                    End If

                End If
            Next


        Catch ex As Exception
            ' Rethrown so the calling handler's catch logs it under that handler's name.
            Throw
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        RMISProject.frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If applying Then Exit Sub
        applying = True
        Try

            Dim ctrl As Control
            Dim index, cnt, k As Integer
            Dim tmp_para_val(200), tmp_msd_val(200) As String
            Dim msdstr As Integer
            Dim j_signal_No(200), signal_val(200), signal_msd(200) As String
            cnt = 0
            Dim ReplyMsg As String = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' Each step adds 20, first wrapping to 0 when that would reach Maximum, so the bar
            ' cycles instead of overflowing.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    tmp_para_val(index) = ctrl.Text
                End If
            Next

            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = Mid(ctrl.Name, 2)
                    tmp_para_val(index) = ctrl.Text
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Compares slots 1 through end_count - start_count + 1. For example, start_count 10
            ' and end_count 22 give total_para 12, so slots 1 to 13 are checked.
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            For idx As Integer = 1 To total_para + 1
                ' Each changed value is packed at the front of signal_val and signal_msd in slot
                ' order, with k and cnt both counting them. The batches below therefore address
                ' positions 0 to cnt - 1, not the original slot numbers.
                If tmp_para_val(idx) <> Trim(para_val(idx)) Then
                    cnt = cnt + 1
                    j_signal_No(k) = idx
                    signal_val(k) = tmp_para_val(idx)
                    signal_msd(k) = msd_val(idx)
                    k = k + 1
                End If
            Next
            Dim sndcount As Integer = 5
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' With no changes or no connection, nothing is sent and the edited text stays in the
            ' textboxes.
            If cnt <> 0 Then
                If common.connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Sends in batches of five. With cnt 12 the batches start at 0, 5 and 10;
                        ' the last has max_count 15 > 12, so msdstr becomes 12 - 10 = 2.
                        For i As Integer = 0 To cnt - 1 Step sndcount
                            index = i
                            Dim max_count As Integer = i + sndcount
                            msdstr = sndcount
                            If max_count > cnt Then msdstr = cnt - index

                            ' Spaces each batch at least wait_time after the previous one.
                            Do Until wait_for_milli_seconds(wait_time)
                            Loop
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            Dim val_str As String = obj.Write_Mul_value(slaveaddress, signal_val, signal_msd, 0, index, max_count, msdstr)
                            LogGen(val_str, "Change constants Value Request")
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            ' Reading Input empties whatever is already buffered, so stale bytes
                            ' are not taken as this batch's reply.
                            ReplyMsg = RMISMain.objComm.Input
                            RMISMain.objComm.Output = val_str

                            ReplyMsg = ""
                            TimeOut = False
                            Timer1.Start()
                            ' DoEvents lets Timer1 tick while waiting. The loop ends on the first
                            ' received data or after wait_time with no reply. A timeout is not
                            ' retried; the empty reply is logged and reported.
                            Do While Len(ReplyMsg) <= 0 And Not TimeOut
                                System.Windows.Forms.Application.DoEvents()
                                ReplyMsg = RMISMain.objComm.Input
                            Loop
                            ' After the first data arrives, a further 250 ms lets the rest of the
                            ' reply come in before it is appended.
                            Do Until wait_for_milli_seconds(250)
                            Loop
                            ReplyMsg = ReplyMsg & RMISMain.objComm.Input
                            TimeOut = False
                            Timer1.Stop()

                            LogGen(ReplyMsg, "Reply")
                            If Len(ReplyMsg) <= 0 Then
                                MsgBox("No reply from device")
                                ' Exit Try abandons the remaining batches and skips the reread.
                                ' Batches sent before this one have already been written to the
                                ' device.
                                Exit Try
                            End If
                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' Rereads from the device so LoadConstant shows what it now holds. The
                        ' connection is checked again before reloading.
                        frmBSAPMain.SelectData()
                        If common.connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            LoadConstant()
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' On No, reloading puts the stored values back over the user's edits.
                        LoadConstant()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs on every path, including errors and Exit Try, to hide the bar, restore the cursor
        ' and clear the applying guard.
        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
        Prg1.Value = Prg1.Value + 20
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        applying = False
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            ' Rereads from frmBSAPMain and reloads the fields. Does nothing when not connected.
            If connected Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadConstant()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try

    End Sub

    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress, T9.KeyPress, T8.KeyPress
        Try
            ' The dot and minus counts come from the text before this key, so a second '.' or '-'
            ' is refused wherever it would go. Where the '-' sits is not checked.
            Dim s_arr() As Char = sender.text
            Dim length, i, cnt, pcnt As Integer
            length = sender.text.length
            pcnt = 0
            cnt = 0
            For i = 0 To length - 1
                If s_arr(i) = "." Then pcnt = pcnt + 1
            Next
            For i = 0 To length - 1
                If s_arr(i) = "-" Then cnt = cnt + 1
            Next

            ' And binds tighter than Or, so this accepts a digit or backspace (code 8). Setting
            ' KeyChar to Chr(0) discards any other key that isn't an allowed first '.' or '-'.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
                '' can write anything
            Else
                If e.KeyChar = "." Then
                    If pcnt >= 1 Then
                        e.KeyChar = Chr(0)
                    End If
                ElseIf e.KeyChar = "-" Then
                    If cnt >= 1 Then
                        e.KeyChar = Chr(0)
                    End If
                Else
                    e.KeyChar = Chr(0)
                End If
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
    Private Sub set_right()

        ' Apply stays enabled only for admins or when Check_Right grants G_Constant with "01".
        ' Close and Auto are not affected.
        If Not G_IsAdmin And Check_Right(G_Constant, "01") = False Then
            btnApply.Enabled = False
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 acts as a one-shot: its first tick ends the reply wait in btnApply_Click.
        TimeOut = True
        Timer1.Stop()
    End Sub
End Class
