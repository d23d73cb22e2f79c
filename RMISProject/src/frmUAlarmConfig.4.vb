' Writes a one-bit alarm setting to a remote unit over the shared serial port and reads it back,
' and also handles the alarm form's button clicks, numeric key filtering, access rights and alarm
' band colouring. A button click stores the pressed button, its group label and the number parsed
' from its name in form fields. pending_request later uses that number to pick the address from
' msd_val_55 and the on/off captions. Each exchange drains RMISMain.objComm's input, sends a
' request, and waits until bytes arrive or Timer1_Tick sets TimeOut. Short replies go through
' Check_NeedPoll and UP_ACK_Routing, which hand the polled reply back through G_Response rather
' than a return value.
Imports CommonLib.common
Imports MSCommLib
Imports CommonLib.Timer
Imports RMISConstant.BSAPCommon

Partial Public Class frmUAlarmConfig
    Inherits System.Windows.Forms.Form

#Region "BSAP Request"

    ''' <summary>
    ''' Sends the write, then makes up to four read-back attempts and shows the state read on the
    ''' pressed button. When no attempt yields a reply longer than 18 characters, count ends at 4,
    ''' the connection is marked off-line and the port is closed.
    ''' </summary>
    Public Sub pending_request()
        Try
            Dim str, Response, Error_Check As String
            Dim flg As Boolean
            Dim cnt As Integer
            Dim val As String
            Dim count As Integer = 0
            Me.UseWaitCursor = True
            ' Index 0 writes 1 and index 1 writes 0; any other index leaves whatever txtValue
            ' already holds.
            If cmbValue.SelectedIndex = 0 Then
                txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                txtValue.Text = "0"
            End If
            str = obj.Write_value(slaveaddress, txtValue.Text, msd_val_55(button_num), 1)
            LogGen(str, "Write Value" & txtValue.Text)
            Response = ""
            ' Reading Input before sending drains leftover bytes, so the wait below only sees the
            ' reply to this request.
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = str
            Response = ""

            ' TimeOut must be cleared before Timer1 starts, since only Timer1_Tick sets it. The
            ' loop ends on the first bytes or on that tick, and DoEvents lets the tick run on this
            ' thread.
            TimeOut = False
            Timer1.Start()
            While (Len(Response) <= 0) And (Not TimeOut)
                Application.DoEvents()
                Response = RMISMain.objComm.Input
            End While

            ' After the first bytes appear, a further pause lets the rest of the frame arrive, and
            ' that rest is appended to what was already read.
            Do Until (wait_for_milli_seconds(250))
            Loop

            Response = Response & RMISMain.objComm.Input

            TimeOut = False
            Timer1.Stop()
            LogGen(Response, "Write Value Reply")
            ' Runs while count is 0 to 3, so four reads at most. Exit While on a usable reply
            ' keeps count at 3 or less, which the check after the loop relies on.
            While (count <= 3)
                str = obj.get_by_address(slaveaddress, msd_val_55(button_num))
                LogGen(str, "Read Data")
                Response = ""
                Response = RMISMain.objComm.Input
                RMISMain.objComm.Output = str
                Response = ""

                TimeOut = False
                Timer1.Start()
                While (Len(Response) <= 0) And (Not TimeOut)
                    Application.DoEvents()
                    Response = RMISMain.objComm.Input
                End While

                Do Until (wait_for_milli_seconds(250))
                Loop

                Response = Response & RMISMain.objComm.Input

                TimeOut = False
                Timer1.Stop()
                LogGen(Response, "Reply Data")
                ' Each doubled Chr(16) is collapsed to one before the length tests, so lengths are
                ' measured on the collapsed text.
                Error_Check = Chr(16) & Chr(16)
                Response = Replace(Response, Error_Check, Chr(16))
                ' A reply of 11 to 25 characters triggers a poll. Up to three rounds of
                ' UP_ACK_Routing and re-polling follow, each taking the latest poll reply from
                ' G_Response.
                flg = Check_NeedPoll(Response)
                cnt = 0
                While (flg = True) And (cnt < 3)
                    Response = G_Response
                    ' The up-acknowledge answer is not inspected; the next Check_NeedPoll tests
                    ' the poll reply taken before it.
                    UP_ACK_Routing()
                    flg = Check_NeedPoll(Response)
                    cnt = cnt + 1
                End While
                Error_Check = Chr(16) & Chr(16)
                ' Only replies over 18 characters are parsed. When polling replaced the reply (cnt
                ' > 0), doubled Chr(16) are collapsed again because the polled text had not been
                ' collapsed yet.
                If Len(Response) > 18 Then
                    If cnt > 0 Then Response = Replace(Response, Error_Check, Chr(16))
                    val = frmusBSAPMain.MagnifyAddressResponse(Response)
                    ' A result of 1 shows the on caption for button_num; anything else shows the
                    ' off caption.
                    If val = 1 Then
                        button.Text = Trim(logicalon(button_num))
                    Else
                        button.Text = Trim(logicaloff(button_num))
                    End If
                    Exit While
                End If
                count += 1
            End While
            ' Reached only after all four attempts fail. A modem link is hung up by sending the
            ' escape sequence, pausing, then sending the hang-up command before closing; a direct
            ' link is just closed.
            If count > 3 Then
                MsgBox("Error occured in communication", MsgBoxStyle.OkOnly)
                connected = False
                Panel1.Enabled = True
                Panel8.Visible = False
                Me.UseWaitCursor = False
                My.Forms.RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                My.Forms.RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                If modem Then
                    If RMISMain.objComm.PortOpen Then
                        RMISMain.objComm.Output = "+++"
                        Do Until (wait_for_milli_seconds(1500))
                        Loop
                        RMISMain.objComm.Output = "ath" & vbCr
                        RMISMain.objComm.PortOpen = False
                    End If
                ElseIf RMISMain.objComm.PortOpen Then
                    RMISMain.objComm.PortOpen = False
                End If
                Exit Sub
            End If
            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False
        Catch exp As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Event Haldling Block"

    Private Sub B2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B2.Click
        Try
            If connected Then
                ' Non-admin users without the 01 right on G_AlarmStatus are stopped. Check_Right
                ' runs either way because And does not short-circuit.
                If Not G_IsAdmin And Check_Right(G_AlarmStatus, "01") = False Then Exit Sub
                ' The digits after the leading letter become the index, e.g. B2 gives 2, which
                ' pending_request uses for msd_val_55, logicalon and logicaloff.
                Dim num As Integer = Mid(B2.Name, 2)
                button = B2
                button_container = "SP Alarm"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as B2_Click with its own group label; B3 gives index 3.
    ''' </summary>
    Private Sub B3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B3.Click
        Try
            If connected Then
                If Not G_IsAdmin And Check_Right(G_AlarmStatus, "01") = False Then Exit Sub
                Dim num As Integer = Mid(B3.Name, 2)
                button = B3
                button_container = "TEMP Alarm"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub

    Private Sub B4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B4.Click
        Try
            If connected Then
                If Not G_IsAdmin And Check_Right(G_AlarmStatus, "01") = False Then Exit Sub
                Dim num As Integer = Mid(B4.Name, 2)
                button = B4
                button_container = "Flow Rate Alarm"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub

    Private Sub B5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B5.Click
        Try
            If connected Then
                If Not G_IsAdmin And Check_Right(G_AlarmStatus, "01") = False Then Exit Sub
                Dim num As Integer = Mid(B5.Name, 2)
                button = B5
                button_container = "Frequency Alarm"
                button_num = num
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

#End Region

#Region "Need Polling Check"

    ''' <summary>
    ''' Lengths 11 to 25 count as short replies needing a poll; anything shorter or longer returns
    ''' False without sending. Response is passed by value, so the poll reply reaches the caller
    ''' only through G_Response. True means a poll was sent, not that data came back.
    ''' </summary>
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If (Len(Response) > 10) And (Len(Response) < 26) Then
                Dim str As String = obj.POLL_RTU_New(slaveaddress)
                LogGen(str, "Check need Pol Req")
                RMISMain.objComm.Output = str
                Response = ""
                ' Unlike pending_request, this waits a fixed wait_time and reads once, without
                ' Timer1.
                Do Until (wait_for_milli_seconds(wait_time))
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
#End Region

#Region "UP_ACK Routing"

    ''' <summary>
    ''' Sends an up-acknowledge to slaveaddress and only logs the answer; nothing is returned to the
    ''' caller.
    ''' </summary>
    Sub UP_ACK_Routing()
        Try
            Dim str, Response As String
            str = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(str, "Up Ack Request")
            RMISMain.objComm.Output = str
            Response = ""
            Do Until (wait_for_milli_seconds(wait_time))
            Loop
            Response = RMISMain.objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch exp As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Validation"

    ''' <summary>
    ''' Filters keys in all 35 value boxes T1 to T35. It counts the '.' and '-' already in the box,
    ''' then checks the typed key against those counts.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T9.KeyPress, T8.KeyPress, T21.KeyPress, T20.KeyPress, T19.KeyPress, T18.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T35.KeyPress, T34.KeyPress, T33.KeyPress, T32.KeyPress, T31.KeyPress, T30.KeyPress, T29.KeyPress, T28.KeyPress, T27.KeyPress, T26.KeyPress, T25.KeyPress, T24.KeyPress, T23.KeyPress, T22.KeyPress
        Try
            Dim chtxt() As Char
            chtxt = sender.text()
            Dim textlen, i, decCnt, hyphCnt As Integer
            textlen = sender.text.length
            decCnt = 0
            hyphCnt = 0
            For i = 0 To textlen - 1
                If chtxt(i) = "." Then
                    decCnt = decCnt + 1
                End If
            Next
            For i = 0 To textlen - 1
                If chtxt(i) = "-" Then
                    hyphCnt = hyphCnt + 1
                End If
            Next
            ' Digits and backspace (code 8) pass untouched. A '.' or '-' passes only when the box
            ' holds none yet, and every other key has its character overwritten.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or (Asc(e.KeyChar.ToString()) = 8) Then
                Exit Sub
            Else
                If e.KeyChar = "." Then
                    If (decCnt >= 1) Then
                        e.KeyChar = ""
                        Exit Sub
                    End If
                ElseIf e.KeyChar = "-" Then
                    If hyphCnt >= 1 Then
                        e.KeyChar = ""
                        Exit Sub
                    End If
                Else
                    e.KeyChar = ""
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

#End Region

#Region "Access of Modifing"
    ''' <summary>
    ''' Only disables Apply; nothing here re-enables it.
    ''' </summary>
    Private Sub set_right()
        If Not G_IsAdmin And Check_Right(G_AlarmStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Stops itself so each Start gives a single tick, which ends the current wait loop in
    ''' pending_request.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Colours the first box of each group of seven (T1, T8, T15, T22, T29) against the group's
    ''' 2nd, 3rd, 6th and 7th boxes; the first test that matches wins. Example with 2nd=100, 3rd=80,
    ''' 6th=20 and 7th=10: 120 gives HotPink, 90 Pink, 5 LightGoldenrodYellow, 15 PaleGreen and 50
    ''' White.
    ''' </summary>
    Private Sub FindAlarm()
        Try

            If Val(Trim(T1.Text)) >= Val(Trim(T2.Text)) Then
                T1.BackColor = Color.HotPink
            ElseIf Val(Trim(T1.Text)) >= Val(Trim(T3.Text)) And Val(Trim(T1.Text)) <= Val(Trim(T2.Text)) Then
                T1.BackColor = Color.Pink
            ElseIf Val(Trim(T1.Text)) <= Val(Trim(T7.Text)) Then
                T1.BackColor = Color.LightGoldenrodYellow
            ElseIf Val(Trim(T1.Text)) <= Val(Trim(T6.Text)) And Val(Trim(T1.Text)) >= Val(Trim(T7.Text)) Then
                T1.BackColor = Color.PaleGreen
            Else
                T1.BackColor = Color.White
            End If
            ' Same tests for the second group: T8 against T9, T10, T13 and T14.
            If Val(Trim(T8.Text)) >= Val(Trim(T9.Text)) Then
                T8.BackColor = Color.HotPink
            ElseIf Val(Trim(T8.Text)) >= Val(Trim(T10.Text)) And Val(Trim(T8.Text)) <= Val(Trim(T9.Text)) Then
                T8.BackColor = Color.Pink
            ElseIf Val(Trim(T8.Text)) <= Val(Trim(T14.Text)) Then
                T8.BackColor = Color.LightGoldenrodYellow
            ElseIf Val(Trim(T8.Text)) <= Val(Trim(T13.Text)) And Val(Trim(T8.Text)) >= Val(Trim(T14.Text)) Then
                T8.BackColor = Color.PaleGreen
            Else
                T8.BackColor = Color.White
            End If
            If Val(Trim(T15.Text)) >= Val(Trim(T16.Text)) Then
                T15.BackColor = Color.HotPink
            ElseIf Val(Trim(T15.Text)) >= Val(Trim(T17.Text)) And Val(Trim(T15.Text)) <= Val(Trim(T16.Text)) Then
                T15.BackColor = Color.Pink
            ElseIf Val(Trim(T15.Text)) <= Val(Trim(T21.Text)) Then
                T15.BackColor = Color.LightGoldenrodYellow
            ElseIf Val(Trim(T15.Text)) <= Val(Trim(T20.Text)) And Val(Trim(T15.Text)) >= Val(Trim(T21.Text)) Then
                T15.BackColor = Color.PaleGreen
            Else
                T15.BackColor = Color.White
            End If
            If Val(Trim(T22.Text)) >= Val(Trim(T23.Text)) Then
                T22.BackColor = Color.HotPink
            ElseIf Val(Trim(T22.Text)) >= Val(Trim(T24.Text)) And Val(Trim(T22.Text)) <= Val(Trim(T23.Text)) Then
                T22.BackColor = Color.Pink
            ElseIf Val(Trim(T22.Text)) <= Val(Trim(T28.Text)) Then
                T22.BackColor = Color.LightGoldenrodYellow
            ElseIf Val(Trim(T22.Text)) <= Val(Trim(T27.Text)) And Val(Trim(T22.Text)) >= Val(Trim(T28.Text)) Then
                T22.BackColor = Color.PaleGreen
            Else
                T22.BackColor = Color.White
            End If
            If Val(Trim(T29.Text)) >= Val(Trim(T30.Text)) Then
                T29.BackColor = Color.HotPink
            ElseIf Val(Trim(T29.Text)) >= Val(Trim(T31.Text)) And Val(Trim(T29.Text)) <= Val(Trim(T30.Text)) Then
                T29.BackColor = Color.Pink
            ElseIf Val(Trim(T29.Text)) <= Val(Trim(T35.Text)) Then
                T29.BackColor = Color.LightGoldenrodYellow
            ElseIf Val(Trim(T29.Text)) <= Val(Trim(T34.Text)) And Val(Trim(T29.Text)) >= Val(Trim(T35.Text)) Then
                T29.BackColor = Color.PaleGreen
            Else
                T29.BackColor = Color.White
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
