' Lets the user edit tele-nomination parameters and on/off switches of a remote device over an
' MSComm serial link, then reads the values back. btnApply_Click compares the numbered text boxes
' with the last values read (para_val). It writes only the changed values, five per frame, through
' obj.Write_Mul_value and then reloads the form. The B1–B7 handlers store the clicked button in
' the shared globals button, button_container and button_num, and changeBoolVal opens the Panel8
' chooser. btnOk_Click writes 1 or 0 to that button's address, reads it back, and answers poll
' requests through Check_NeedPoll and UP_ACK_Routing. Every reply wait ends on data or on TimeOut,
' which Timer1_Tick sets.
Imports MSCommLib
Imports System.Threading.Thread
Partial Public Class frmTeleNomination
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reentry guards. The wait loops call Application.DoEvents, so a second click on Apply or OK
    ''' can arrive while a request is still pending; these flags make that second call return at
    ''' once.
    ''' </summary>
    Private applying, request_in_progress As Boolean

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If applying Then Exit Sub
        applying = True
        Try
            Dim ind As Integer = 0
            Dim Response As String = ""

            ' Indexed by the number in each text box name: Mid(name, 2) drops the first character,
            ' so a box named T12 fills NewData(12); a number above 200 throws and is logged by the
            ' Catch.
            Dim NewData(200) As String
            Dim ExistData(200) As String
            Dim index As Integer
            Dim ctrl As Control
            Dim i, j, ind1, k As Integer
            Dim DataPos(200), NewDataPos(200), Write_Val(200) As String
            Dim Response1 As String
            Dim a As Integer
            Dim Old_Val(50), Old_Val1(200), New_Val(50) As String

            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = CInt(Mid(ctrl.Name, 2))
                    NewData(index) = ctrl.Text
                End If
            Next
            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    index = CInt(Mid(ctrl.Name, 2))
                    NewData(index) = ctrl.Text
                End If
            Next

            If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            ' Index 0 is skipped. Changed parameters are packed densely at position j: changes at
            ' 3 and 7 give Write_Val(0) = NewData(3), Write_Val(1) = NewData(7) and ind = 2.
            ' Old_Val1 carries the matching msd_val entries into Write_Mul_value.
            For i = 1 To para_val.Length - 1
                If Not NewData(i) = Trim(para_val(i)) Then
                    ind = ind + 1
                    DataPos(j) = CStr(i)

                    Write_Val(j) = NewData(i)
                    Old_Val1(j) = msd_val(i)
                    j = j + 1
                End If
            Next

            ' Batch size: at most five changed values go into one write frame.
            a = 5

            ' ind is used as a Boolean here, so any nonzero count of changes counts as True; with
            ' no changes or no link, nothing is sent and nothing is reloaded.
            If ind AndAlso connected = True Then
                If MsgBox("Do you want to apply change?", vbYesNo) = vbYes Then

                    ' The node tree stays disabled while frames are exchanged; it is re-enabled
                    ' after End Try on every path.
                    frmBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    ''''''''''''''''''''''''''''''''''''''''
                    For i = 0 To ind - 1 Step a
                        ind1 = i
                        k = a
                        If (ind1 + a > ind) Then
                            k = ind - ind1
                        End If
                        Do Until wait_for_milli_seconds(wait_time)
                        Loop
                        If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        Dim cmd As String = obj.Write_Mul_value(CInt(slaveaddress), Write_Val, Old_Val1, CInt(0), ind1, ind1 + a, k)
                        LogGen(cmd, "Change Value from Msd address" & ind1 & " TO " & ind1 + a)

                        If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' Reading Input before writing drains stale bytes from the receive buffer,
                        ' so the loop below sees only the answer to this frame.
                        Response1 = RMISMain.objComm.Input
                        RMISMain.objComm.Output = cmd
                        Response1 = ""
                        TimeOut = False
                        ' Waits for the first bytes or for Timer1 to set TimeOut, then waits 250
                        ' ms more and appends whatever else arrived, so a frame that comes in
                        ' pieces is collected whole.
                        Timer1.Start()
                        Do While Len(Response1) <= 0 And TimeOut = False
                            Application.DoEvents()
                            Response1 = RMISMain.objComm.Input
                        Loop
                        Do Until wait_for_milli_seconds(250)
                        Loop
                        Response1 = Response1 & RMISMain.objComm.Input
                        TimeOut = False
                        Timer1.Stop()
                        LogGen(Response1, "Reply")
                        ' An empty reply abandons the remaining batches through Exit Try; the UI
                        ' reset after End Try still runs, but the form is not reloaded.
                        If Len(Response1) <= 0 Then
                            MsgBox("No reply from device")
                            Exit Try
                        End If
                    Next
                    '''''''''''''''''''''''''''''''''''''''
                    If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 20
                    ' Re-reads the device after all batches so the fields show what the device now
                    ' holds, not what was typed.
                    frmBSAPMain.SelectData_Tele()
                    If connected = True Then
                        If connected = True Then
                            If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            ' Redraws the fields and reports success only while the link is still
                            ' marked connected after the re-read.
                            LoadNomination()
                            MsgBox("Changed")
                        End If
                    End If


                Else
                    ' The user declined, so the edits are discarded by reloading the values last
                    ' read.
                    If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 20
                    LoadNomination()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after success, a declined prompt, a no-reply exit or a caught exception, and
        ' restores the progress bar, the cursor, the tree and the applying flag.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        applying = False
    End Sub

    Private Sub B1_Click(sender As Object, e As EventArgs) Handles B1.Click
        Try
            ' Users who are neither admin nor holders of right "01" get no response, and neither
            ' does anyone while offline.
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' The numeric suffix of the button name (1 for B1) indexes logical_on, logical_off and
            ' msd_val_55.
            Dim Bname As Integer = CInt(Mid(B1.Name, 2))

            ' These globals carry the choice from the click into changeBoolVal and later into
            ' btnOk_Click.
            button = B1
            button_container = "Nomination Function"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try

    End Sub
    ''' <summary>
    ''' Locks Panel1 and shows the Panel8 chooser. Item 0 is the "on" label and item 1 the "off"
    ''' label, which btnOk_Click maps to "1" and "0". The current caption is preselected, and errors
    ''' are rethrown so the caller logs them under its own name.
    ''' </summary>
    Private Sub changeBoolVal()
        Try

            Panel1.Enabled = False
            Me.Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()

            cmbValue.Items.Add(Trim(logical_on(button_num)))
            cmbValue.Items.Add(Trim(logical_off(button_num)))

            cmbValue.Text = Trim(button.Text)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub B3_Click(sender As Object, e As EventArgs) Handles B3.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' Same flow as B1, with the dialog header "Unit Selection".
            Dim Bname As Integer = CInt(Mid(B3.Name, 2))

            button = B3
            button_container = "Unit Selection"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try

    End Sub
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If request_in_progress Then Exit Sub
        request_in_progress = True
        Try
            Me.UseWaitCursor = True
            CoilLst = False
            Dim cmd As String
            Dim bln As Boolean
            Dim i As Integer
            Dim Response As String
            Dim Response_val As String
            Dim response_1 As String
            Dim count As Integer = 0
            ' If neither item is selected (index -1), txtValue keeps the text it already holds and
            ' that text is written.
            If Me.cmbValue.SelectedIndex = 0 Then
                txtValue.Text = "1"
            ElseIf Me.cmbValue.SelectedIndex = 1 Then
                txtValue.Text = "0"
            End If

            ' Writes one value to msd_val_55(button_num). The address is then read back below, so
            ' the caption reflects the device's actual state rather than the user's pick.
            cmd = obj.Write_value(CInt(slaveaddress), txtValue.Text, CLng(msd_val_55(button_num)), 1)
            LogGen(cmd, "Write Value" & txtValue.Text)
            Response = ""
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = cmd
            Response = ""

            TimeOut = False
            Timer1.Start()
            Do While Len(Response) <= 0 And TimeOut = False
                Application.DoEvents()
                Response = RMISMain.objComm.Input

            Loop
            Do Until wait_for_milli_seconds(250)
            Loop
            Response = Response & RMISMain.objComm.Input
            TimeOut = False
            Timer1.Stop()
            LogGen(Response, "Write Value Reply")


            cmd = obj.get_by_address(CInt(slaveaddress), CLng(msd_val_55(button_num)))
            ' Each pass sends a read. A reply of 18 characters or fewer counts as a failed
            ' attempt, so four reads are tried (count 0 to 3), and the fifth entry takes the
            ' failure branch.
            While (1)
                If count > 3 Then
                    ' Gives up: marks the link offline with a red status label and closes the
                    ' port. On a modem it first sends the "+++" escape, waits 1.5 s of guard time
                    ' and sends "ath" to hang up. Exit Sub still runs Finally.
                    MsgBox("Error occured in communication")
                    connected = False
                    Panel1.Enabled = True
                    Me.Panel8.Visible = False
                    Me.UseWaitCursor = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                    If modem = True Then


                        If RMISMain.objComm.PortOpen Then
                            RMISMain.objComm.Output = "+++"
                            Do Until wait_for_milli_seconds(1500)
                            Loop
                            RMISMain.objComm.Output = ("ath" & vbCr)
                            RMISMain.objComm.PortOpen = False
                            Exit Sub
                        End If
                    Else
                        If RMISMain.objComm.PortOpen Then
                            RMISMain.objComm.PortOpen = False
                            Exit Sub
                        End If
                    End If
                    Exit Sub
                End If
                LogGen(cmd, "Read Data")
                Response_val = ""
                Response_val = RMISMain.objComm.Input
                RMISMain.objComm.Output = cmd
                Response_val = ""
                TimeOut = False
                Timer1.Start()

                Do While Len(Response_val) <= 0 And TimeOut = False
                    Application.DoEvents()
                    Response_val = RMISMain.objComm.Input

                Loop
                Do Until wait_for_milli_seconds(250)
                Loop
                Response_val = Response_val & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Stop()
                LogGen(Response_val, "Reply Data")
                Dim rep As String
                ' Chr(16) is the ASCII DLE character; a doubled DLE in the direct reply is reduced
                ' to one before the length checks.
                rep = Chr(16) & Chr(16)
                Response_val = Replace(Response_val, rep, Chr(16))
                ' Up to three rounds: while the reply falls in the poll window, take the poll
                ' answer stored in G_Response, send an up-ack and test that answer again.
                bln = Check_NeedPoll(Response_val)
                Dim polled As Boolean = False
                For i = 1 To 3

                    If bln = True Then
                        Response_val = G_Response
                        polled = True

                        UP_ACK_Routing()
                        bln = Check_NeedPoll(Response_val)
                    End If
                Next
                rep = Chr(16) & Chr(16)
                ' Only a reply longer than 18 characters is decoded; anything shorter increments
                ' count and repeats the read.
                If Len(Response_val) > 18 Then
                    ' G_Response from the poll rounds has not been de-stuffed yet, so it is
                    ' collapsed here; the direct reply was collapsed above.
                    If polled Then Response_val = Replace(Response_val, rep, Chr(16))
                    response_1 = frmBSAPMain.MagnifyAddressResponse(Response_val)
                    ' A decoded value of 1 shows the "on" label; any other value shows the "off"
                    ' label.
                    If response_1 = 1 Then
                        button.Text = Trim(logical_on(button_num))


                    Else
                        button.Text = Trim(logical_off(button_num))

                    End If
                    Exit While
                End If
                count = count + 1
            End While

            Panel1.Enabled = True
            Me.Panel8.Visible = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
            Me.UseWaitCursor = False
        Finally
            request_in_progress = False
        End Try

    End Sub

    ''' <summary>
    ''' Closes the chooser without writing anything to the device.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Me.Panel8.Visible = False
    End Sub

    ''' <summary>
    ''' Refreshes from the device: re-reads the data, reloads the nomination fields and the boolean
    ''' captions, and does nothing while offline.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected = False Then Exit Sub
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0

            Prg1.Value = Prg1.Value + 20
            frmBSAPMain.SelectData_Tele()
            ' Wraps the bar to zero before it would pass Maximum, since a ProgressBar Value above
            ' Maximum throws ArgumentOutOfRangeException.
            If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            LoadNomination()

            If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            LoadBoolean()

            If ((Prg1.Value + 20) >= Prg1.Maximum) Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            Prg1.Value = Prg1.Maximum
            Prg1.Visible = False

            Me.UseWaitCursor = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try

    End Sub
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
T1.KeyPress, _
T2.KeyPress, _
T3.KeyPress, _
T4.KeyPress, _
T5.KeyPress, _
T6.KeyPress, _
T7.KeyPress, _
T8.KeyPress, _
T9.KeyPress, _
T10.KeyPress, _
T11.KeyPress, _
T12.KeyPress, _
T13.KeyPress, _
T15.KeyPress, _
T16.KeyPress, _
T17.KeyPress, _
T18.KeyPress, _
T19.KeyPress, _
T20.KeyPress, _
T21.KeyPress, _
T22.KeyPress

        ' KeyPress filter: digits and backspace (code 8) pass. One "." and one "-" are allowed,
        ' counted in the current text, at any position. Any other key has its KeyChar cleared.
        Try

            Dim mystring() As Char = sender.text
            Dim strlength As Integer = sender.text.length
            Dim i As Integer
            Dim fullstop As Integer = 0
            Dim minus As Integer = 0
            For i = 0 To strlength - 1
                If mystring(i) = "." Then
                    fullstop = fullstop + 1
                End If
            Next
            For i = 0 To strlength - 1
                If mystring(i) = "-" Then
                    minus = minus + 1
                End If
            Next
            If (e.KeyChar.ToString() >= "0" And e.KeyChar.ToString() <= "9") Or Asc(e.KeyChar.ToString()) = 8 Then       'key 0 - 9
                ''check decimal e.keychar asci no (.)46
            ElseIf e.KeyChar = "." Then
                If fullstop >= 1 Then
                    e.KeyChar = ""
                    Exit Sub
                End If
            ElseIf e.KeyChar = "-" Then
                If minus >= 1 Then
                    e.KeyChar = ""
                    Exit Sub
                End If
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try

    End Sub
    ''' <summary>
    ''' A reply of 11 to 25 characters is taken as a signal that the device must be polled. It sends
    ''' POLL_RTU_New, waits the fixed wait_time without the timer, stores whatever arrived in
    ''' G_Response and returns True. Any other length returns False with no I/O.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim pollreq As String = obj.POLL_RTU_New(CInt(slaveaddress))
                LogGen(pollreq, "Check need Pol Req")

                RMISMain.objComm.Output = pollreq
                Response = ""
                Do Until wait_for_milli_seconds(wait_time)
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


    ''' <summary>
    ''' Sends the up-ack frame, waits the fixed wait_time and reads and logs the answer; the answer
    ''' is not returned to the caller.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim res_up As String = obj.POLL_RTU_UpAck(CInt(slaveaddress))
            LogGen(res_up, "Up Ack Request")
            RMISMain.objComm.Output = res_up
            Dim Response_Up As String = ""
            Do Until wait_for_milli_seconds(wait_time)

            Loop
            Response_Up = RMISMain.objComm.Input
            LogGen(Response_Up, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Disables Apply for users who are neither admin nor holders of right "01".
    ''' </summary>
    Private Sub set_right()
        If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then

            btnApply.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Ends the reply wait loops by setting TimeOut; stopping here makes each Start a single
    ''' timeout.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    Private Sub B4_Click(sender As Object, e As EventArgs) Handles B4.Click

        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' Same flow as B1, with the dialog header "Daily Nomination".
            Dim Bname As Integer = CInt(Mid(B4.Name, 2))

            button = B4
            button_container = "Daily Nomination"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try

    End Sub

    Private Sub B5_Click(sender As Object, e As EventArgs) Handles B5.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' Same flow as B1, with the dialog header "Mode Selection".
            Dim Bname As Integer = CInt(Mid(B5.Name, 2))

            button = B5
            button_container = "Mode Selection"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

    Private Sub B6_Click(sender As Object, e As EventArgs) Handles B6.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' Same flow as B1, with the dialog header "Status".
            Dim Bname As Integer = CInt(Mid(B6.Name, 2))

            button = B6
            button_container = "Status"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B6_Click", Now)
        End Try
    End Sub

    Private Sub B2_Click(sender As Object, e As EventArgs) Handles B2.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' Same flow as B1, with the dialog header "Stop Mode".
            Dim Bname As Integer = CInt(Mid(B2.Name, 2))

            button = B2
            button_container = "Stop Mode"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try
    End Sub

    Private Sub B7_Click(sender As Object, e As EventArgs) Handles B7.Click
        Try
            If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected = False Then
                Exit Sub
            End If
            ' Same flow as B1, with the dialog header "Alarm".
            Dim Bname As Integer = CInt(Mid(B7.Name, 2))

            button = B7
            button_container = "Alarm"
            button_num = Bname

            changeBoolVal()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B7_Click", Now)
        End Try
    End Sub

End Class
