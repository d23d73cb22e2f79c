' Lets the user change two-state meter settings over the serial link, and keeps the screen in step
' with those exchanges. A settings button click checks the user's rights, stores the chosen button
' and its index in shared fields, and opens the choice panel through changeBoolVal.
' pending_request writes the chosen value and then reads it back; when a reply is short,
' Check_NeedPoll and UP_ACK_Routing send extra poll and acknowledgement requests. Timer1_Tick only
' raises the shared TimeOut flag that ends each reply-wait loop, and the keypress handlers control
' what can be typed into the text boxes.
Partial Public Class frmUMeter
    Inherits System.Windows.Forms.Form

    Public Sub pending_request()
        Try
            Dim request As String
            Dim actual_reply As String
            Dim TempActualResult As String
            Dim ReplyData As String

            ' The panels and the wait cursor are restored on both exits from the retry loop: after
            ' the read-back succeeds, or after the communication error.
            Me.UseWaitCursor = True

            ' changeBoolVal adds the logicalon text first and the logicaloff text second, so index
            ' 0 sends "1" and index 1 sends "0". Any other index keeps whatever txtValue already
            ' holds.
            If cmbValue.SelectedIndex = 0 Then
                txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                txtValue.Text = "0"
            End If

            request = obj.Write_value(slaveaddress, txtValue.Text, msd_val_55(button_num), 1)
            LogGen(request, "Write Value" & txtValue.Text)
            actual_reply = ""

            ' Reads and discards whatever Input already holds before the request goes out, so
            ' leftover bytes are not taken as the reply.
            actual_reply = RMISMain.objComm.Input

            RMISMain.objComm.Output = request

            actual_reply = ""
            TimeOut = False
            Timer1.Start()


            ' Waits until at least one chunk arrives or Timer1_Tick sets TimeOut. DoEvents keeps
            ' the form responsive and lets the timer tick fire.
            Do While (Len(actual_reply) <= 0 And TimeOut = False)
                Application.DoEvents()
                actual_reply = RMISMain.objComm.Input
            Loop

            ' After the first bytes arrive, spins until the wait call returns true and then
            ' appends any further input, so a reply that arrives in pieces is joined together.
            Do Until Timer.wait_for_milli_seconds(250)
            Loop
            actual_reply = actual_reply & RMISMain.objComm.Input

            TimeOut = False
            Timer1.Stop()

            LogGen(actual_reply, "Write Value Reply")

            ' The write is sent only once; only the read-back below is retried. Attampt climbs
            ' from 0 to 4 across four failed reads, and the fifth pass takes the error branch.
            Dim Attampt As Integer = 0

            Do While True
                'Resend Number of times if Response Not recieved 
                If Attampt > 3 Then
                    MsgBox("Error occured in communication")
                    connected = False

                    Panel1.Enabled = True
                    Panel8.Visible = False

                    Me.UseWaitCursor = False

                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red

                    ' In modem mode the link is dropped with the standard "+++" escape, a pause,
                    ' and then an "ath" hang-up before the port closes. In direct mode the port is
                    ' simply closed.
                    If modem = True Then
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.Output = "+++"

                            Do Until Timer.wait_for_milli_seconds(1500)
                            Loop
                            RMISMain.objComm.Output = "ath" & Chr(13)
                            RMISMain.objComm.PortOpen = False
                        End If
                    Else
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.PortOpen = False
                        End If
                    End If

                    Exit Sub
                End If

                request = obj.get_by_address(slaveaddress, msd_val_55(button_num))
                LogGen(request, "Read Data")
                actual_reply = ""

                actual_reply = RMISMain.objComm.Input

                RMISMain.objComm.Output = request

                actual_reply = ""
                TimeOut = False
                Timer1.Start()


                Do While (Len(actual_reply) <= 0 And TimeOut = False)
                    Application.DoEvents()
                    actual_reply = RMISMain.objComm.Input
                Loop

                Do Until Timer.wait_for_milli_seconds(250)
                Loop
                actual_reply = actual_reply & RMISMain.objComm.Input

                TimeOut = False
                Timer1.Stop()

                LogGen(actual_reply, "Reply Data")

                TempActualResult = Chr(16) & Chr(16)

                ' Collapses each doubled Chr(16) pair into a single Chr(16) before the reply's
                ' length is tested.
                actual_reply = Replace(actual_reply, TempActualResult, Chr(16))

                ' A reply of 11 to 25 characters counts as incomplete. Check_NeedPoll sends a poll
                ' and stores the answer in G_Response, because the ByVal parameter cannot pass it
                ' back. The loop below then sends up to three more acknowledgement and poll
                ' rounds.
                Dim pollneed As Boolean = Check_NeedPoll(actual_reply)

                Dim j As Integer = 0
                Do While pollneed And j < 3
                    actual_reply = G_Response
                    Call UP_ACK_Routing()
                    pollneed = Check_NeedPoll(actual_reply)
                    j = j + 1
                Loop

                TempActualResult = Chr(16) & Chr(16)
                ' Only a reply longer than 18 characters counts as a valid read-back. For example,
                ' a 30-character reply skips polling and is accepted, while a 15-character reply
                ' that is still short after polling counts as a failed attempt.
                If Len(actual_reply) > 18 Then
                    ' Replies taken from G_Response have not been through the earlier Chr(16)
                    ' collapse, so it is applied here only when polling happened.
                    If j > 0 Then actual_reply = Replace(actual_reply, TempActualResult, Chr(16))

                    ReplyData = frmusBSAPMain.MagnifyAddressResponse(actual_reply)

                    ' A decoded result equal to 1 shows the button's logicalon text; anything else
                    ' shows its logicaloff text.
                    If ReplyData = 1 Then
                        button.Text = Trim(logicalon(button_num))
                    Else
                        button.Text = Trim(logicaloff(button_num))
                    End If
                    Exit Do
                Else
                    Attampt = Attampt + 1
                End If

            Loop


            Panel1.Enabled = True
            Panel8.Visible = False

            Me.UseWaitCursor = False

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            ' The bounds are exclusive: lengths 11 through 25 trigger a poll, while 10 or 26 do
            ' not.
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim req As String = obj.POLL_RTU_New(slaveaddress)
                LogGen(req, "Check need Pol Req")
                RMISMain.objComm.Output = req
                Response = ""

                ' Unlike pending_request, this waits a fixed wait_time and reads Input once, with
                ' no TimeOut loop.
                Do Until Timer.wait_for_milli_seconds(wait_time)
                Loop
                Response = RMISMain.objComm.Input

                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Sub UP_ACK_Routing()
        Try
            ' The acknowledgement reply is only logged. Its effect on the next Check_NeedPoll
            ' comes only from the data the device sends in response.
            Dim req As String = obj.POLL_RTU_UpAck(slaveaddress)

            LogGen(req, "Up Ack Request")
            RMISMain.objComm.Output = req

            Dim Response As String = ""

            Do Until Timer.wait_for_milli_seconds(wait_time)
            Loop
            Response = RMISMain.objComm.Input

            LogGen(Response, "Up Ack Response")

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub B4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B4.Click
        Try
            If connected Then
                ' Users who are not admins need the "01" right for G_MeterStatus; without it the
                ' click does nothing.
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                ' The index comes from the control name after its first character, so "B4" gives
                ' 4. button_num then selects the matching logicalon and logicaloff labels.
                Dim ind As Integer = CInt(Mid(B4.Name, 2))
                button = B4
                button_container = "Orifice Material"
                button_num = ind
                ' button, button_container and button_num are shared fields that changeBoolVal and
                ' pending_request read later, so they must be set before this call.
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub

    Private Sub changeBoolVal()
        Try
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logicalon(button_num)))
            cmbValue.Items.Add(Trim(logicaloff(button_num)))
            ' Preselects the entry whose text matches the button's current label.
            cmbValue.Text = button.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Closes the choice panel without sending anything, leaving the button label unchanged.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Panel8.Visible = False
    End Sub

    Private Sub B5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B5.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                Dim ind As Integer = CInt(Mid(B5.Name, 2))
                button = B5
                button_container = "Pipe Material"
                button_num = ind
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

    Private Sub B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B2.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                Dim ind As Integer = CInt(Mid(B2.Name, 2))
                button = B2
                button_container = "Tap Location"
                button_num = ind
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try
    End Sub

    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                Dim ind As Integer = CInt(Mid(B1.Name, 2))
                button = B1
                button_container = "Flow Cutoff"
                button_num = ind
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub

    Private Sub B3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                Dim ind As Integer = CInt(Mid(B3.Name, 2))
                button = B3
                button_container = "Calculation Standards"
                button_num = ind
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub

    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T2.KeyPress, T3.KeyPress, T5.KeyPress, T16.KeyPress, T9.KeyPress, T7.KeyPress, T10.KeyPress, T35.KeyPress, T11.KeyPress, T12.KeyPress, T14.KeyPress, T36.KeyPress
        Try
            ' Counts the dots and minus signs already in the box. Position is not checked, so a
            ' minus may be typed after digits.
            Dim KeyValue As Char() = sender.text
            Dim len As Integer = sender.text.length
            Dim i As Integer = 0
            Dim count_dot As Integer = 0
            Dim count_minus As Integer = 0
            For i = 0 To len - 1
                If KeyValue(i) = "." Then
                    count_dot = count_dot + 1
                End If
            Next
            For i = 0 To len - 1
                If KeyValue(i) = "-" Then
                    count_minus = count_minus + 1
                End If
            Next

            ' Digits and backspace (code 8) always pass.
            If ((e.KeyChar.ToString >= "0") And (e.KeyChar.ToString <= "9")) Or (Asc(e.KeyChar.ToString) = 8) Then
                Exit Sub
            Else
                ' A second dot or minus is blocked; for example, typing "." into "1.5" is
                ' suppressed. Setting KeyChar to Chr(0) cancels the key, and any other character
                ' is rejected the same way.
                If e.KeyChar = "." Then
                    If count_dot >= 1 Then
                        e.KeyChar = Chr(0)
                    End If
                ElseIf e.KeyChar = "-" Then
                    If count_minus >= 1 Then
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
        ' Only disables btnApply; the B-button handlers repeat this same check themselves.
        If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping here makes one tick end one wait, and setting TimeOut releases the
        ' pending_request loop that is waiting for a reply.
        TimeOut = True
        Timer1.Stop()
    End Sub

    Private Sub T17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress, T33.KeyPress, T34.KeyPress
        ' Suppresses every key, so these boxes cannot be edited by typing.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub B3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles B3.TextChanged
        ' "1985" shows c1 and hides B2, and "1992" does the reverse. Any other text leaves both
        ' controls as they are.
        If B3.Text = "1985" Then
            c1.Visible = True
            B2.Visible = False
        ElseIf B3.Text = "1992" Then
            c1.Visible = False
            B2.Visible = True
        End If
    End Sub
End Class
