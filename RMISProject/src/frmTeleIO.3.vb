Imports CommonControls
Imports CommonLib.DBConnection

Partial Public Class frmTeleIO
    Inherits System.Windows.Forms.Form

    Private applying As Boolean

    ''' <summary>
    ''' Builds an up-ack poll packet for slaveaddress, sends it, waits wait_time, then logs what
    ''' came back. btnOk_Click calls it once per extra poll round. Errors are rethrown to that
    ''' caller.
    ''' </summary>
    Sub UP_ACK_Routing()
        Try
            Dim return_packet As String
            return_packet = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(return_packet, "Up Ack Request")
            RMISMain.objComm.Output = return_packet
            Dim Response As String = ""
            Do
            Loop While Not Timer.wait_for_milli_seconds(wait_time)
            ' Input is read once, after the wait, so only what has arrived by then is logged.
            Response = RMISMain.objComm.Input
            ' Response is only logged. btnOk_Click takes its next buffer from G_Response, so this
            ' reply does not reach Check_NeedPoll directly.
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub set_right()
        ' And does not short-circuit, so Check_Right runs even for admins; only non-admins without
        ' right "01" lose Apply.
        If Not G_IsAdmin And common.Check_Right(G_IOStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        ' Stopping on the first tick makes each start a one-shot timeout.
        Timer1.Stop()

    End Sub


    ''' <summary>
    ''' One handler for the digital point buttons: the index comes from the button name ("B7" gives 7),
    ''' as on frmIOSlot, and the edit panel offers that point's on/off captions.
    ''' </summary>
    Private Sub B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click, B2.Click, B3.Click, B4.Click, B5.Click, B6.Click, B7.Click, B8.Click, B9.Click, B10.Click, B11.Click, B12.Click
        Try
            ' A click while offline does nothing, and the picker stays hidden.
            If Not connected Then
                Exit Sub
            End If
            ' This is the same rights test as set_right, so a user who cannot Apply cannot open
            ' the digital picker either.
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
                Exit Sub
            End If
            ' button and button_num stay in form fields for btnOk_Click, which writes to
            ' msd_val_55(button_num) and relabels this button. For example, B7 gives button_num 7
            ' and address msd_val_55(7).
            button = sender
            button_num = Mid(button.Name, 2)
            ' signal_name_55, logical_on and logical_off must already be filled by LoadAIAO with
            ' refno 2. Otherwise the lists show whatever those arrays hold.
            button_container = Trim(signal_name_55(button_num))
            ' OK and Cancel both reverse these two settings.
            Panel1.Enabled = False
            Panel2.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logical_on(button_num)))
            cmbValue.Items.Add(Trim(logical_off(button_num)))
            cmbValue.Text = button.Text
        Catch ex As Exception
            SystemErrorLog(ex, Name, "B_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the page: SelectData_Tele reloads the main form's arrays, and LoadAIAO copies them
    ''' into the controls. The progress bar only marks these two steps.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData_Tele()
                ' When another 20 would reach Maximum, the bar restarts at 0 first, so the step
                ' never pushes Value past Maximum.
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadAIAO()
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            ' The reset lines in the Try are skipped on error, so the bar and cursor are restored
            ' here.
            SystemErrorLog(ex, Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Sends the changed analog values in batches of five (Write_Mul_value), then reads the page again.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' These have 201 slots, indices 0 to 200. A textbox numbered above 200 throws, and the
        ' catch below logs it.
        Dim para_temp(200) As String
        Dim new_val(200) As String
        Dim msd_addr(200) As String
        Dim No_Change As Integer
        Dim ctrl As Control
        Dim num As Integer
        If applying Then Exit Sub
        applying = True
        Try
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Each text is stored at its name index, so para_temp(num) lines up with para_val(num)
            ' and msd_val(num).
            For Each tlp As TableLayoutPanel In New TableLayoutPanel() {TableLayoutPanel1, TableLayoutPanel2, TableLayoutPanel3}
                For Each ctrl In tlp.Controls
                    If TypeOf (ctrl) Is CommonControls.Textbox Then
                        num = Mid(ctrl.Name, 2)
                        para_temp(num) = ctrl.Text
                    End If
                Next
            Next
            ' Changed entries are packed densely from slot 0. For example, if only T3 and T9
            ' differ, new_val(0) comes from T3 with msd_addr(0) = msd_val(3), then slot 1 comes
            ' from T9, and No_Change ends at 2.
            For num = 1 To para_val.Length - 1
                If para_temp(num) <> Trim(para_val(num)) Then
                    new_val(No_Change) = para_temp(num)
                    msd_addr(No_Change) = msd_val(num)
                    No_Change = No_Change + 1
                End If
            Next
            ' With no changes or no connection nothing is sent or reloaded, so the edited texts
            ' stay as typed.
            If No_Change <> 0 And connected Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    frmBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    Dim x, end_addr, pack_size As Integer
                    Dim stx, str_response As String
                    ' Batches of five: with No_Change = 12, x takes 0, 5 and 10, end_addr takes 5,
                    ' 10 and 15, and pack_size takes 5, 5 and 2. end_addr itself is passed
                    ' unclamped.
                    For x = 0 To No_Change - 1 Step 5
                        end_addr = x + 5
                        pack_size = 5
                        If end_addr > No_Change Then
                            pack_size = No_Change - x
                        End If
                        ' A wait_time pause comes before every batch, the first one included.
                        Do Until Timer.wait_for_milli_seconds(wait_time)
                        Loop
                        stx = obj.Write_Mul_value(slaveaddress, new_val, msd_addr, 0, x, end_addr, pack_size)
                        LogGen(stx, "Change Value from Msd address" & x & " TO " & end_addr)
                        ' Same pattern as btnOk_Click: empty Input, send, wait for first bytes or
                        ' Timer1's timeout, wait 250 ms more, then append the rest.
                        str_response = RMISMain.objComm.Input
                        RMISMain.objComm.Output = stx
                        str_response = ""
                        TimeOut = False
                        Timer1.Start()
                        Do While Len(str_response) <= 0 And TimeOut = False
                            Application.DoEvents()
                            str_response = RMISMain.objComm.Input
                        Loop
                        Do
                        Loop Until Timer.wait_for_milli_seconds(250)
                        str_response = str_response & RMISMain.objComm.Input
                        TimeOut = False
                        Timer1.Stop()
                        LogGen(str_response, "Reply")
                        ' An empty reply stops the remaining batches. Exit Try also skips the
                        ' reread, so batches already sent stay written while the boxes keep the
                        ' user's edits.
                        If Len(str_response) <= 0 Then
                            MsgBox("No reply from device")
                            Exit Try
                        End If
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                    Next
                    frmBSAPMain.SelectData_Tele()
                    ' connected is checked again after SelectData_Tele before reloading the
                    ' controls.
                    If connected Then
                        LoadAIAO()
                        MsgBox("Changed")
                    End If
                Else
                    ' Answering No reloads from para_val and discards the edits.
                    LoadAIAO()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Name, "btnApply_Click", Now)
        End Try
        ' These lines run after the Try whether it finished, left by Exit Try, or caught an error.
        ' They restore the tree, cursor and applying flag.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        applying = False
    End Sub

    ''' <summary>
    ''' Digits and backspace pass; "." and "-" once each; any other key is blanked (as on frmIOSlot).
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T24.KeyPress, txtValue.KeyPress
        Try
            ' sender is Object, so .Text is late-bound. It holds the box contents before this key
            ' is applied.
            Dim text As String = sender.Text
            ' And binds tighter than Or, so this reads as (digit) Or backspace (code 8). The empty
            ' branch lets those keys through.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
            ElseIf e.KeyChar = "." Then
                If InStr(text, ".") > 0 Then e.KeyChar = ""
            ElseIf e.KeyChar = "-" Then
                ' Only a second "-" is blocked. A first "-" is accepted at any caret position, not
                ' only at the start.
                If InStr(text, "-") > 0 Then e.KeyChar = ""
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown, so a failure here only loses that one
            ' keystroke's check.
            SystemErrorLog(ex, Name, "textbox_validation", Now)
        End Try
    End Sub

End Class
