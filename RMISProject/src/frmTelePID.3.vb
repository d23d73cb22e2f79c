' Writes a two-state value to a slave address over the shared port RMISMain.objComm, reads it
' back, and shows the matching on or off label on the button chosen earlier. The B4 to B6 handlers
' store that button, its number and a label in shared fields, then call changeBoolVal; btnOk_Click
' reads those same fields. Each exchange empties Input, writes Output, and starts Timer1, whose
' Tick sets TimeOut. It then spins with DoEvents until bytes arrive or the timer fires, waits
' another 250 ms and appends what came in. Check_NeedPoll and UP_ACK_Routing poll the station when
' a reply has a middling length. btnAuto_Click reloads the form's data, and textbox_validation
' filters keys in the numeric boxes.
Imports CommonControls
Partial Public Class frmTelePID
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set while btnOk_Click runs and cleared in its Finally, so it is reset even when the handler
    ''' leaves through the retry-limit Exit Sub or an exception.
    ''' </summary>
    Private request_in_progress As Boolean

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' DoEvents in the wait loops can deliver another OK click, so a click made while a request
        ' is still running is ignored.
        If request_in_progress Then Exit Sub
        request_in_progress = True
        Try
            Me.UseWaitCursor = True
            CoilLst = False
            Dim Response As String
            Dim Flag_Poll As Boolean
            Dim i As Integer
            Dim Response_value As String
            Dim new_value As String
            Dim count As Integer
            count = 0
            ' Index 0 forces the text to "1" and index 1 to "0"; any other selection writes
            ' whatever is typed in txtValue.
            If cmbValue.SelectedIndex = 0 Then
                txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                txtValue.Text = "0"
            End If
            ' The address comes from msd_val_55 at button_num, so one of the B4 to B6 handlers
            ' must have set button_num before OK is pressed.
            Response = obj.Write_value(CInt(slaveaddress), txtValue.Text, msd_val_55(button_num), 1)
            LogGen(Response, "Write Value" & txtValue.Text)
            Response_value = ""
            ' Reading Input before sending discards bytes left over from an earlier exchange, so
            ' they are not taken as part of this reply.
            Response_value = RMISMain.objComm.Input
            RMISMain.objComm.Output = Response
            Response_value = ""
            TimeOut = False
            ' TimeOut is reset before the timer starts, so a true value left from an earlier
            ' request cannot end this wait at once.
            Timer1.Start()
            Do While Len(Response_value) <= 0 And Not TimeOut
                Application.DoEvents()
                Response_value = RMISMain.objComm.Input
            Loop
            ' A reply can arrive in several pieces, so after the first bytes the code waits 250 ms
            ' more and appends the rest; without this only the first piece would be seen.
            Do Until wait_for_milli_seconds(250)
            Loop
            Response_value = Response_value & RMISMain.objComm.Input
            TimeOut = False
            Timer1.Stop()
            LogGen(Response_value, "Write Value Reply")

            ' The read request is built once and resent on each pass of the retry loop.
            Response = obj.get_by_address(CInt(slaveaddress), msd_val_55(button_num))

            'write for reply and pool
            While (True)
                ' count rises only on a reply of 18 characters or fewer, so counts 0 to 3 still
                ' try again; the fifth short reply reports the error, marks the link off-line and
                ' closes the port.
                If count > 3 Then
                    MsgBox("Error occured in communication")
                    connected = False
                    Panel1.Enabled = True
                    Panel8.Visible = False

                    Me.UseWaitCursor = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                    ' In modem mode the Hayes escape "+++" is sent, followed by a 1.5 s pause and
                    ' the "ath" hang-up command, before the port is closed; a direct link just
                    ' closes the port.
                    If modem = True Then
                        If RMISMain.objComm.PortOpen Then
                            RMISMain.objComm.Output = "+++"
                            Do Until wait_for_milli_seconds(1500)
                            Loop
                            RMISMain.objComm.Output = "ath" & vbCr
                            RMISMain.objComm.PortOpen = False
                        End If
                    Else
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.PortOpen = False
                        End If
                    End If
                    Exit Sub
                End If
                LogGen(Response, "Read Data")
                Response_value = ""
                Response_value = RMISMain.objComm.Input
                RMISMain.objComm.Output = Response
                Response_value = ""
                TimeOut = False
                Timer1.Start()
                While Len(Response_value) <= 0 And Not TimeOut
                    Application.DoEvents()
                    Response_value = RMISMain.objComm.Input
                End While
                Do Until wait_for_milli_seconds(250)
                Loop
                Response_value = Response_value & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Stop()
                LogGen(Response_value, "Reply Data")

                Dim searchstring As String
                ' Each doubled Chr(16) in the reply is collapsed to one before the length checks.
                searchstring = Chr(16) & Chr(16)
                Response_value = Replace(Response_value, searchstring, Chr(16))
                ' Check_NeedPoll has already sent a poll when it returns true. The loop takes that
                ' answer from G_Response, sends an up-ack and checks again, for at most three
                ' rounds. Example: a 15-character reply triggers a poll; if the poll answer is 30
                ' characters, the loop ends with i = 1.
                Flag_Poll = Check_NeedPoll(Response_value)
                i = 0
                While (Flag_Poll = True And i < 3)
                    Response_value = G_Response
                    'poll routing 

                    UP_ACK_Routing() 'call up ack
                    'end poll request

                    Flag_Poll = Check_NeedPoll(Response_value)
                    i = i + 1
                End While
                searchstring = Chr(16) & Chr(16)
                ' Example: a reply of 19 or more characters is decoded and ends the loop, while
                ' one of exactly 18 counts as a failed attempt.
                If Len(Response_value) > 18 Then
                    ' Only a reply taken from a poll round is still stuffed; the direct reply
                    ' was collapsed above.
                    If i > 0 Then Response_value = Replace(Response_value, searchstring, Chr(16))
                    ' A decoded value of 1 shows logical_on(button_num) on the stored button; any
                    ' other value shows logical_off(button_num).
                    new_value = frmBSAPMain.MagnifyAddressResponse(Response_value)
                    If new_value = 1 Then
                        button.Text = Trim(logical_on(button_num))
                    Else
                        button.Text = Trim(logical_off(button_num))
                    End If
                    Exit While
                Else
                    count = count + 1
                End If
            End While
            ' Reached only after a decoded reply; the give-up branch resets these controls itself
            ' before it exits.
            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
            Me.UseWaitCursor = False
        Finally
            request_in_progress = False
        End Try
    End Sub

    ''' <summary>
    ''' Restores the panels without sending anything to the port.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Panel8.Visible = False
    End Sub
    ''' <summary>
    ''' Runs only while connected, and loads the tele data, then the PID values, then the Boolean
    ''' values, stepping the bar by 20 after each stage. A step is preceded by a reset to 0 if it
    ''' would reach Maximum. Example: with Maximum 100 the bar shows 20, 40, 60 and 80, then is set
    ''' to Maximum and hidden.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If common.connected = True Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData_Tele()

                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadPID()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadBoolean()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False

                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Digits and backspace (code 8) always pass. A "." or "-" is refused once the text already
    ''' holds one, and any other key is refused; refusing means setting KeyChar to an empty value.
    ''' The position of "-" is not checked.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T17.KeyPress, T23.KeyPress, T24.KeyPress
        'To validate the text box
        Try
            ' sender is used late-bound as Object, so this one handler serves every text box
            ' listed in Handles.
            Dim KeyString As Char() = sender.text
            Dim len_1, i, cnt_blank, cnt_ninus As Integer
            len_1 = sender.text.length
            cnt_blank = 0
            cnt_ninus = 0
            For i = 0 To len_1 - 1
                If KeyString(i) = "." Then
                    cnt_blank = cnt_blank + 1
                End If
            Next
            For i = 0 To len_1 - 1
                If KeyString(i) = "-" Then
                    cnt_ninus = cnt_ninus + 1
                End If
            Next
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then

            Else
                If e.KeyChar = "." Then
                    If cnt_blank >= 1 Then
                        e.KeyChar = ""
                    End If
                ElseIf e.KeyChar = "-" Then
                    If cnt_ninus >= 1 Then
                        e.KeyChar = ""
                    End If
                Else
                    e.KeyChar = ""
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Only a reply of 11 to 25 characters leads to a poll. It sends POLL_RTU_New, waits
    ''' common.wait_time, stores what arrived in G_Response and returns true. Lengths of 10 or less,
    ''' or 26 or more, return false without any port I/O.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        '16-10-2005
        'this function is call after getdata function and check response if it has required length then need not to pull the 
        'station response and proseed with response and reply last query 

        Dim poll As String

        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                'send pool request here 
                poll = obj.POLL_RTU_New(CInt(slaveaddress))
                common.LogGen(poll, "Check need Pol Req")
                RMISMain.objComm.Output = poll
                Response = ""
                ' This waits a fixed interval with no TimeOut check, so the answer is whatever
                ' arrived within wait_time.
                Do Until (wait_for_milli_seconds(common.wait_time))
                Loop
                Response = RMISMain.objComm.Input
                common.LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Rethrowing hands the error to btnOk_Click's Catch, which logs it.
            Throw
        End Try
    End Function

    Public Sub UP_ACK_Routing()
        '16-10-2005
        'this function poll the requested query 

        Dim poll As String
        Dim Response As String

        Try
            ' The up-ack reply is only logged; it is neither returned nor stored in G_Response.
            poll = obj.POLL_RTU_UpAck(CInt(slaveaddress))
            common.LogGen(poll, "Up Ack Request")
            RMISMain.objComm.Output = poll
            Response = ""
            Do Until (wait_for_milli_seconds(common.wait_time))
            Loop
            Response = RMISMain.objComm.Input
            common.LogGen(Response, "Up Ack Response")

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub set_right()
        ' Admins keep btnApply enabled, and so do users whose G_PIDStatus holds right "01".
        If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stopping the timer here makes it fire once per Start, which ends the wait loop in
    ''' btnOk_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Users without admin rights or right "01" are ignored. When connected, the number after the
    ''' first character of the name (B4 gives 4) is stored with the button and a label for
    ''' changeBoolVal and a later btnOk_Click.
    ''' </summary>
    Private Sub B4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B4.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then
                Exit Sub
            End If
            If common.connected Then
                Dim num As Integer
                ' Mid returns the text "4", which is converted implicitly to the Integer num.
                num = Mid(B4.Name, 2)
                button = B4
                button_container = "Sampler Function"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as B4_Click, giving button number 5 and the "Uncorr. Sampler" label.
    ''' </summary>
    Private Sub B5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B5.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then
                Exit Sub
            End If
            If common.connected Then
                Dim num As Integer
                num = Mid(B5.Name, 2)
                button = B5
                button_container = "Uncorr. Sampler"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as B4_Click, giving button number 6 and the "Tap Location" label.
    ''' </summary>
    Private Sub B6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B6.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then
                Exit Sub
            End If
            If common.connected Then
                Dim num As Integer
                num = Mid(B6.Name, 2)
                button = B6
                button_container = "Tap Location"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B6_Click", Now)
        End Try
    End Sub

End Class
