' Lets the user set a value on a remote unit from the meter form over the shared serial link, then
' reads it back to label the clicked button. Each B button handler checks the connection and
' rights, stores the button, its group's text and the number taken from its name in shared fields,
' then calls changeBoolVal. OK either only marks the request as pending, when collect_continue is
' True, or runs pending_request at once. pending_request writes txtValue to the address in
' msd_val_55 for that button number, then reads it back, running poll and up-ack rounds through
' Check_NeedPoll and UP_ACK_Routing. After four failed read-backs the form goes off-line and the
' port is closed.
Partial Public Class frmTeleMeter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set at the start of pending_request and cleared in its Finally block, so a thrown exception
    ''' does not leave later OK clicks blocked.
    ''' </summary>
    Private request_in_progress As Boolean = False

    Private Sub B1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B1.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                ' VB's And evaluates both sides, so Check_Right is called even for an admin; only
                ' a non-admin without right "01" is turned away.
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                ' Mid from the second character strips the leading B, so "B1" gives 1 and "B10"
                ' gives 10. The string converts implicitly to Integer, which then indexes
                ' msd_val_55, logical_on and logical_off.
                btn_num = Mid(B1.Name, 2)

                ' These shared fields are what pending_request later reads to choose the address
                ' and which button's text to update.
                button = B1
                button_container = G1.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        Try
            ' While collect_continue is True, nothing is sent; the request is only marked pending.
            If collect_continue = True Then
                pending = True
            Else
                pending_request()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
            ' pending_request rethrows its errors, so they are logged here, and the wait cursor it
            ' turned on is reset here.
            Me.UseWaitCursor = False
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click

        ' Cancel restores the panels the same way a finished request does, but sends nothing to
        ' the unit.
        Panel1.Enabled = True
        Panel8.Visible = False
    End Sub

    Sub pending_request()
        ' DoEvents in the wait loops can deliver another OK click, so a call made while a
        ' request is still running is ignored.
        If request_in_progress = True Then Exit Sub
        request_in_progress = True
        Try
            Dim request_code As String
            Dim Response, tempstr As String
            Dim counter As Integer
            Dim flag_need_poll As Boolean
            Dim i As Integer
            Dim returnValue As String

            counter = 0

            Me.UseWaitCursor = True

            ' Combo index 0 writes 1 and index 1 writes 0. Any other selection leaves the typed
            ' text in txtValue as the value.
            If cmbValue.SelectedIndex = 0 Then
                txtValue.Text = 1
            ElseIf cmbValue.SelectedIndex = 1 Then
                txtValue.Text = 0
            End If
            ' button_num picks the target address from msd_val_55, so the button handlers must
            ' have set it before OK is pressed.
            request_code = obj.Write_value(slaveaddress, txtValue.Text, msd_val_55(button_num), 1)
            LogGen(request_code, "Write Value" & txtValue.Text)

            Response = ""
            ' Reading Input before sending drains any stale bytes, so they do not mix into this
            ' reply.
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = request_code
            Response = ""
            TimeOut = False
            Timer1.Start()
            ' Only waits for the first bytes of the reply, or for TimeOut to become True; DoEvents
            ' keeps the form responsive and can re-enter the OK handler.
            Do While Len(Response) <= 0 And TimeOut = False
                Application.DoEvents()
                Response = RMISMain.objComm.Input
            Loop

            ' Waits another 250 ms so the rest of the reply can arrive; it is appended on the next
            ' line.
            Do
            Loop Until wait_for_milli_seconds(250)

            Response = Response & RMISMain.objComm.Input
            TimeOut = False
            Timer1.Stop()
            LogGen(Response, "Write Value Reply")

            ' Read-back loop: attempts run with counter 0, 1, 2 and 3. When counter reaches 4, the
            ' failure branch runs instead of a fifth read.
            Do
                If counter > 3 Then
                    MsgBox("Error occured in communication")
                    ' Clearing connected makes every B button handler do nothing until a new
                    ' connection is made.
                    connected = False
                    Panel1.Enabled = True
                    Panel8.Visible = False
                    pending = False

                    Me.UseWaitCursor = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red

                    ' For a modem it sends the "+++" escape, pauses 1500 ms, then "ath" to hang up
                    ' before closing the port. A direct port is simply closed.
                    If modem = True Then
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.Output = "+++"
                            Do
                            Loop Until wait_for_milli_seconds(1500)
                            RMISMain.objComm.Output = "ath" & vbCr
                            RMISMain.objComm.PortOpen = False
                        End If
                    Else
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.PortOpen = False
                        End If
                    End If
                    ' Leaves without the normal cleanup below, which this branch has already done;
                    ' Finally still clears request_in_progress.
                    Exit Sub
                End If

                request_code = obj.get_by_address(slaveaddress, msd_val_55(button_num))

                LogGen(request_code, "Read Data")

                Response = ""
                ' As with the write, stale input is drained before the read request goes out.
                Response = RMISMain.objComm.Input
                RMISMain.objComm.Output = request_code
                TimeOut = False
                Timer1.Start()
                Do While Len(Response) <= 0 And TimeOut = False
                    Application.DoEvents()
                    Response = RMISMain.objComm.Input
                Loop
                Do
                Loop Until wait_for_milli_seconds(250)

                Response = Response & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Stop()
                LogGen(Response, "Reply Data")
                ' Each doubled Chr(16) (DLE) pair is collapsed to one, undoing byte stuffing in
                ' the direct reply.
                tempstr = Chr(16) & Chr(16)
                Response = Replace(Response, tempstr, Chr(16))

                ' At most three poll rounds. Each round replaces Response with the latest poll
                ' reply held in G_Response, sends an up-ack, then checks that reply, which may
                ' send another poll.
                flag_need_poll = Check_NeedPoll(Response)
                i = 0
                Do While ((flag_need_poll = True) And (i < 3))
                    Response = G_Response
                    UP_ACK_Routing()
                    flag_need_poll = Check_NeedPoll(Response)
                    i = i + 1
                Loop
                tempstr = Chr(16) & Chr(16)

                ' Only a reply longer than 18 characters counts as data; anything shorter is
                ' retried.
                If Len(Response) > 18 Then
                    ' Only a reply taken from a poll round is still stuffed; the direct reply was
                    ' collapsed above.
                    If i > 0 Then Response = Replace(Response, tempstr, Chr(16))
                    ' MagnifyAddressResponse returns a string, compared with 1 below by implicit
                    ' conversion.
                    returnValue = frmBSAPMain.MagnifyAddressResponse(Response)

                    ' A decoded value of 1 shows the button's logical_on text; any other value
                    ' shows logical_off.
                    If returnValue = 1 Then
                        button.Text = Trim(logical_on(button_num))
                    Else
                        button.Text = Trim(logical_off(button_num))
                    End If
                    Exit Do
                End If
                ' A reply of 18 characters or fewer costs one attempt, and the read request is
                ' sent again.
                counter = counter + 1
            Loop

            Panel1.Enabled = True
            Panel8.Visible = False
            pending = False

            Me.UseWaitCursor = False
        Catch ex As Exception
            Throw
        Finally
            request_in_progress = False
        End Try
    End Sub

    ''' <summary>
    ''' Only a reply of 11 to 25 characters triggers a poll; an 18-character reply polls, a
    ''' 30-character one does not. Response is passed ByVal, so the poll reply reaches the caller
    ''' through G_Response, not the argument. When no poll is needed, nothing is sent and False is
    ''' returned.
    ''' </summary>
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        Dim request_code As String
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                request_code = obj.POLL_RTU_New(slaveaddress)
                LogGen(request_code, "Check need Pol Req")
                RMISMain.objComm.Output = request_code
                Response = ""
                ' Waits a fixed wait_time rather than for the first byte, so whatever has arrived
                ' by then is the whole poll reply.
                Do
                Loop Until wait_for_milli_seconds(wait_time)
                Response = RMISMain.objComm.Input
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the up-ack request and waits wait_time. The reply is read and logged only, and is not
    ''' returned.
    ''' </summary>
    Sub UP_ACK_Routing()
        Try
            Dim request_code, Response As String

            request_code = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(request_code, "Up Ack Request")

            RMISMain.objComm.Output = request_code
            Response = ""
            Do
            Loop Until wait_for_milli_seconds(wait_time)
            Response = RMISMain.objComm.Input
            LogGen(Response, "Up Ack Response")

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same as B1_Click, using B2 and its group G2.
    ''' </summary>
    Private Sub B2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B2.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B2.Name, 2)

                button = B2
                button_container = G2.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try
    End Sub

    Private Sub B3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B3.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B3.Name, 2)

                button = B3
                button_container = G3.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub

    Private Sub B4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B4.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B4.Name, 2)

                button = B4
                button_container = G4.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub

    Private Sub B5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B5.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B5.Name, 2)

                button = B5
                button_container = G5.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

    Private Sub B6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B6.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B6.Name, 2)

                button = B6
                button_container = G6.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B6_Click", Now)
        End Try
    End Sub

    Private Sub B7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B7.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B7.Name, 2)

                button = B7
                button_container = G7.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B7_Click", Now)
        End Try
    End Sub

    Private Sub B8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B8.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B8.Name, 2)

                button = B8
                button_container = G8.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B8_Click", Now)
        End Try
    End Sub

    Private Sub B9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B9.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B9.Name, 2)

                button = B9
                button_container = G9.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B9_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Mid on "B10" returns "10", so two-digit button names map to index 10.
    ''' </summary>
    Private Sub B10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B10.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B10.Name, 2)

                button = B10
                button_container = G10.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B10_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' The last handler, for B11 and G11, with the same connection and rights checks as the others.
    ''' </summary>
    Private Sub B11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B11.Click
        Try
            Dim btn_num As Integer

            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then Exit Sub
                btn_num = Mid(B11.Name, 2)

                button = B11
                button_container = G11.Text
                button_num = btn_num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B11_Click", Now)
        End Try
    End Sub

End Class
