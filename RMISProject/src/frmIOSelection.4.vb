' Lets the user change I/O values of the device at slaveaddress through the link held in
' RMISMain.objComm. Each B-numbered button handler checks rights and the connection, stores the
' clicked button and its number in the shared fields button, button_num and button_container, and
' calls changeBoolVal. btnOk_Click then writes a 1 or 0 to the address msd_val_55(button_num),
' reads it back and sets the button caption from logical_on or logical_off. In btnOk_Click each
' exchange follows one order: drain RMISMain.objComm.Input, write the request to Output, and
' collect the reply with wait_function. Check_NeedPoll then runs and, if it sent a poll, one
' UP_ACK_Routing follows, with G_Response carrying the latest reply between these steps.
' btnApply_Click compares the numbered textboxes with para_val, sends the changed ones in batches
' of five and then refreshes the page.
Partial Public Class frmIOSelection
    Inherits System.Windows.Forms.Form

    '****************** Variable Declaration ***************
    '***************************************************************************************************************
    'PROCEDURE NAME : btnOk_Click
    'DESCRIPTION    : handles the on click event of btnOk control of frmIOSelection
    'PARAMETERS     : sender, e
    '***************************************************************************************************************
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Writes the chosen value for the button last picked by a B-click handler, then reads it
        ' back. button_num must already be set, because it indexes msd_val_55, logical_on and
        ' logical_off here.
        Try
            Me.UseWaitCursor = True
            Panel33.Visible = False
            CoilLst = False
            Dim read As String
            Dim need_poll As Boolean
            Dim Number_of_Retries As Integer
            Dim Magnify As String
            Dim stat_out As String
            Dim repeat As Integer = 0
            Dim decoded As String
            '*********************************************** WritingN_Direction value ********************************
            If cmbValue.SelectedIndex = 0 Then
                ' Index 0 of cmbValue writes "1" and index 1 writes "0". With no selection,
                ' txtValue keeps whatever text it already holds and that text is sent.
                Me.txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                Me.txtValue.Text = "0"
            End If
            ' The target address is msd_val_55 at button_num; after a click on B7, for example, it
            ' is msd_val_55(7).
            read = obj.Write_value(slaveaddress, txtValue.Text, msd_val_55(button_num), 1)
            LogGen(read, "Write Value" & txtValue.Text)
            stat_out = ""
            ' Reading Input before sending discards bytes left over from an earlier exchange, so
            ' the reply gathered by wait_function belongs to this request; the value read here is
            ' thrown away.
            stat_out = RMISMain.objComm.Input
            RMISMain.objComm.Output = read
            stat_out = ""
            stat_out = wait_function()
            LogGen(stat_out, "Write Value Reply")
            G_Response = stat_out
            LogGen(stat_out, "Reply")
            ' Check_NeedPoll may send a poll and overwrite G_Response with that poll's reply,
            ' which is why stat_out is reloaded from G_Response after this step instead of being
            ' kept.
            need_poll = Check_NeedPoll(stat_out)
            Number_of_Retries = 0
            ' The bound of one means at most a single up-ack is sent, and only when Check_NeedPoll
            ' reported that a poll was needed.
            Do While need_poll And Number_of_Retries < 1
                stat_out = G_Response
                UP_ACK_Routing()
                Number_of_Retries = Number_of_Retries + 1
            Loop
            stat_out = G_Response
            ' The read request is built once and resent unchanged on every attempt of the loop
            ' below.
            read = obj.get_by_address(slaveaddress, msd_val_55(button_num))
            Do 'for 4 times Loop
                ' repeat counts failed attempts from 0, so after four short replies this branch
                ' runs: the link is marked off-line, the status label turns red and the port is
                ' closed.
                If repeat > 3 Then
                    MsgBox("Error occured in communication")
                    connected = False
                    Panel1.Enabled = True
                    Panel33.Visible = False
                    Me.UseWaitCursor = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                    If modem Then
                        If RMISMain.objComm.PortOpen = True Then
                            ' "+++" and "ath" with a carriage return are the Hayes escape and
                            ' hang-up commands. The 1500 ms pause between them gives the modem the
                            ' guard time it needs to switch to command mode.
                            RMISMain.objComm.Output = "+++"
                            Do
                            Loop Until wait_for_milli_seconds(1500)
                            RMISMain.objComm.Output = "ath" & Chr(13)
                            RMISMain.objComm.PortOpen = False
                        End If
                    Else
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.PortOpen = False
                        End If
                    End If
                    ' The method returns here without any further exchange; Panel1 and the wait
                    ' cursor were already reset above.
                    Exit Sub
                End If
                LogGen(read, "Read Data")
                stat_out = ""
                stat_out = RMISMain.objComm.Input
                RMISMain.objComm.Output = read
                stat_out = ""
                stat_out = wait_function()

                G_Response = stat_out
                LogGen(stat_out, "Reply")
                need_poll = Check_NeedPoll(stat_out)
                Number_of_Retries = 0

                Do While need_poll And Number_of_Retries < 1
                    stat_out = G_Response
                    UP_ACK_Routing()
                    Number_of_Retries = Number_of_Retries + 1
                Loop
                stat_out = G_Response
                ' Each pair of Chr(16) characters is reduced to one before the length test, so the
                ' 18-character threshold is applied to the reduced reply.
                decoded = Chr(16) & Chr(16)
                stat_out = Replace(stat_out, decoded, Chr(16))
                ' A reply of 18 characters or fewer is treated as carrying no value and counts as
                ' a failed attempt. For example, a 15-character reply increments repeat and the
                ' read is sent again.
                If Len(stat_out) <= 18 Then
                Else
                    ' MagnifyAddressResponse on frmBSAPMain yields the value as a string. Exactly
                    ' 1 selects the logical_on caption and any other number selects logical_off. A
                    ' non-numeric result makes CDbl throw into the Catch below.
                    Magnify = frmBSAPMain.MagnifyAddressResponse(stat_out)
                    If CDbl(Magnify) = 1 Then
                        button.Text = Trim(logical_on(button_num))
                    Else
                        button.Text = Trim(logical_off(button_num))
                    End If
                    Exit Do
                End If
                repeat = repeat + 1
            Loop
            ' Reached only through Exit Do, after a reply longer than 18 characters.
            Panel1.Enabled = True
            Me.UseWaitCursor = False
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try
    End Sub
    '***************************************************************************************************************
    'PROCEDURE NAME : Check_NeedPoll
    'DESCRIPTION    : This function returns a boolean value based on the response
    'PARAMETERS     : Response
    '***************************************************************************************************************
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        ' Returns True only when the fifth character of the reply has code 134. In that case it
        ' has already sent the request built by POLL_RTU_New and stored that poll's reply in
        ' G_Response, a side effect btnOk_Click relies on.
        Try
            Dim Resp_Control As String
            Dim CheckCNTL As String
            ' The Chr(16) pairs are collapsed first so that the fifth-character position is
            ' counted on the reduced reply. For example, a reply whose third and fourth characters
            ' are both Chr(16) becomes one character shorter.
            Response = Replace(Response, Chr(16) & Chr(16), Chr(16))
            ' Mid is 1-based. For a reply shorter than five characters it returns an empty string,
            ' and no poll is asked for.
            CheckCNTL = Mid(Response, 5, 1)
            If CheckCNTL <> "" AndAlso Asc(CheckCNTL) = 134 Then
                Resp_Control = obj.POLL_RTU_New(slaveaddress)
                LogGen(Resp_Control, "Check need Pol Req")
                RMISMain.objComm.Output = Resp_Control
                Response = ""
                Response = wait_function()
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Exceptions are rethrown so that the calling handler's Catch logs them under its own
            ' name.
            Throw
        End Try
    End Function
    '***************************************************************************************************************
    'PROCEDURE NAME : UP_ACK_Routing
    'DESCRIPTION    : This is used for up-ack request and response
    '***************************************************************************************************************
    Sub UP_ACK_Routing()
        ' Sends the up-ack built by POLL_RTU_UpAck and waits for its reply. The reply is only
        ' logged and never stored, so G_Response still holds the poll reply afterwards.
        Try
            Dim Resp As String
            Resp = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(Resp, "Up Ack Request")
            RMISMain.objComm.Output = Resp
            Dim Response As String = ""
            Response = wait_function()
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B2_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B2 button value of Stream-1 MVT is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B2.Click
        ' Stores this button in the shared fields that btnOk_Click later reads, then hands control
        ' to changeBoolVal. Nothing happens while the device is disconnected.
        Try
            ' Admins pass, and other users need Check_Right to accept G_IOStatus with "01". VB's
            ' And does not short-circuit, so Check_Right is called for admins too.
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The digits after the leading letter of the control name become button_num: "B2"
                ' gives 2.
                X = CInt(Mid(B2.Name, 2))
                button = B2
                button_container = "Strem-1 MVT"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try

    End Sub
    '******************************************************************************************
    'Procedure Name	: B3_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B3 button value of Stream-2 MVT is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' Same flow as B2_Click; the name "B3" gives button_num 3.
                X = CInt(Mid(B3.Name, 2))
                button = B3
                button_container = "Strem-2 MVT"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B4_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B4 button value of Stream-3 MVT is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B4.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B4" gives button_num 4, the index used for msd_val_55 and the
                ' captions.
                X = CInt(Mid(B4.Name, 2))
                button = B4
                button_container = "Strem-3 MVT"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B5_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B5 button value of Stream-4 MVT is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B5.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B5" gives button_num 5.
                X = CInt(Mid(B5.Name, 2))
                button = B5
                button_container = "Strem-4 MVT"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B9_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B9 button value of USM Method Select Stream-1 is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B9.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B9" gives button_num 9; buttons are not numbered in the order their
                ' handlers appear.
                X = CInt(Mid(B9.Name, 2))
                button = B9
                button_container = "USM Method Select Stream-1"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B9_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B8_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B8 button value of AO Action is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B8.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B8" gives button_num 8.
                X = CInt(Mid(B8.Name, 2))
                button = B8
                button_container = "AO Action"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B8_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B7_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B7 button value of Mixed I/O is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B7.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B7" gives button_num 7.
                X = CInt(Mid(B7.Name, 2))
                button = B7
                button_container = "Mixed I/O"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B7_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B6_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B6 button value of 3808 External Transmitter is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B6.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B6" gives button_num 6.
                X = CInt(Mid(B6.Name, 2))
                button = B6
                button_container = "3808 External Transmitter"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B6_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B10_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B10 button value of USM Method Select Stream-2 is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B10.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' Mid takes everything after the first character, so two-digit names also work:
                ' "B10" gives "10" and button_num 10.
                X = CInt(Mid(B10.Name, 2))
                button = B10
                button_container = "USM Method Select Stream-2"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B10_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B11_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B11 button value of USM Method Select Stream-3 is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B11.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B11" gives button_num 11.
                X = CInt(Mid(B11.Name, 2))
                button = B11
                button_container = "USM Method Select Stream-3"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B11_Click", Now)
        End Try
    End Sub
    '******************************************************************************************
    'Procedure Name	: B12_Click
    'Paremeters	    : sender,e
    'Description	: On clicking B12 button value of USM Method Select Stream-4 is fetched & changeBoolval() function is called.
    '*******************************************************************************************
    Private Sub B12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B12.Click
        Try
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then Exit Sub
            If connected = True Then
                Dim X As Integer
                ' The name "B12" gives button_num 12.
                X = CInt(Mid(B12.Name, 2))
                button = B12
                button_container = "USM Method Select Stream-4"
                button_num = X
                changeBoolVal()
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B12_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Reads up to six times, sleeping wait_time ms before each read, until something arrives; one
    ''' more read catches trailing bytes (as on frmFetchSpecialList).
    ''' </summary>
    Private Function wait_function() As String
        Dim wait_string As String = ""
        Dim iter_for_wait_string As Integer
        ' iter_for_wait_string starts at 0, so the loop makes at most six reads (iterations 0 to
        ' 5) and stops at the first non-empty one. With a wait_time of 200 that is at most about
        ' 1.2 s of sleep.
        While Len(wait_string) <= 0 And iter_for_wait_string <= 5
            ' DoEvents around the sleep keeps the form repainting, and it also lets other queued
            ' UI events, including clicks, run during the wait.
            Application.DoEvents()
            System.Threading.Thread.Sleep(wait_time)
            wait_string = RMISMain.objComm.Input
            Application.DoEvents()
            iter_for_wait_string = iter_for_wait_string + 1
        End While
        ' The extra read appends bytes that arrived after the first non-empty read. If nothing
        ' came in all six tries, the result may be empty, which btnOk_Click treats as a short
        ' reply.
        wait_function = wait_string & RMISMain.objComm.Input
    End Function

    ''' <summary>
    ''' Sends the changed values in batches of five (Write_Mul_value), then reads the page again.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' The arrays hold 201 entries (0 to 200). A 202nd changed box raises an index error, which
        ' the Catch below logs, and nothing is sent.
        Dim new_val(200) As String
        Dim msd_addr(200) As String
        Dim change As Integer
        Dim index As Integer
        Try
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value += 20
            ' Only textboxes named T followed by a number are compared, in the panel order listed.
            ' For example, "T37" is compared with para_val(37) trimmed; if they differ, its text
            ' and msd_val(37) are stored at slot change.
            For Each container As Control In New Control() {Panel13, Panel12, Panel11, Panel15, Panel14, Panel10, Panel6, Panel7, Panel8, Panel9, Panel25, Panel26, Panel21, Panel20, Panel19, Panel18, Panel17, Panel16, Panel22, Panel23, Panel27, Panel28}
                For Each ctl As Control In container.Controls
                    If TypeOf ctl Is CommonControls.Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                        index = CInt(Mid(ctl.Name, 2))
                        If ctl.Text <> Trim(para_val(index)) Then
                            new_val(change) = ctl.Text
                            msd_addr(change) = msd_val(index)
                            change = change + 1
                        End If
                    End If
                Next
            Next
            ' Nothing is sent when no box changed or when the link is down.
            If change <> 0 And connected Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    frmBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    Dim msg, reply As String
                    ' A batch starts at every fifth entry. With 12 changes, batches start at 0, 5
                    ' and 10 and carry 5, 5 and 2 values; the last count comes from Math.Min(5, 12
                    ' - 10).
                    For index = 0 To change - 1 Step 5
                        ' Busy-waits for wait_time before building each batch, spacing the
                        ' messages on the link.
                        Do Until wait_for_milli_seconds(wait_time)
                        Loop
                        msg = obj.Write_Mul_value(slaveaddress, new_val, msd_addr, 0, index, index + 5, Math.Min(5, change - index))
                        LogGen(msg, "Change Value from Msd address" & index & " TO " & index + 5)
                        ' Draining Input before the write keeps stale bytes out of this batch's
                        ' reply.
                        reply = RMISMain.objComm.Input
                        RMISMain.objComm.Output = msg
                        reply = wait_function()
                        LogGen(reply, "Reply")
                        ' The bar wraps to 0 instead of exceeding Maximum. If Maximum is 100,
                        ' successive batches take it from 20 to 40, 60, 80, and then to 0 plus 20.
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                    Next
                    ' SelectData always runs after the batches. LoadIO and the confirmation follow
                    ' only if the link is still connected afterwards.
                    frmBSAPMain.SelectData()
                    If connected Then
                        LoadIO()
                        MsgBox("Changed")
                    End If
                Else
                    ' Declining calls LoadIO, as the apply path does, instead of sending anything.
                    LoadIO()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' These lines sit outside the Try, so the progress bar, cursor and tree view are restored
        ' even after an error has been logged.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Hides the value panel that btnOk_Click also hides and re-enables Panel1 without writing
    ''' anything to the device.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel33.Visible = False
        Panel1.Enabled = True
    End Sub

    ''' <summary>
    ''' Re-enables frmBSAPMain before closing, so the main form takes input again once this one is
    ''' gone.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub
End Class
