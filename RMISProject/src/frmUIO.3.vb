' Lets the user flip boolean I/O points and edit configuration parameters on a remote unit over
' the serial link in RMISMain.objComm. A B-button click stores the button, its number and a
' caption in shared fields and opens the edit panel. OK then writes the chosen value, reads the
' point back (polling and up-acknowledging when the reply calls for it) and relabels the button
' from the reply. Apply gathers values from the tab pages and sends only the changed ones in
' batches of five, then reloads. Each exchange writes Output, waits on Input with DoEvents and
' TimeOut, and logs both directions.
Partial Public Class frmUIO
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set while OK or Apply is talking to the device. The wait loops call Application.DoEvents, so
    ''' a second click could otherwise start an overlapping exchange on the same port.
    ''' </summary>
    Private exchanging As Boolean = False

    ''' <summary>
    ''' Only works while connected. Non-admins also need right "01" in G_IOStatus. B4 is the one
    ''' button captioned "Source"; B1, B2, B3 and B5 use "Input Control".
    ''' </summary>
    Private Sub B4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B4.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_IOStatus, "01") = False Then Exit Sub
                ' The point number comes from the control name minus its first character, so "B4"
                ' gives 4. It indexes logicalon, logicaloff and msd_val_55.
                Dim num As Integer = Mid(B4.Name, 2)

                ' These shared fields are what pending_request later reads, so a button click must
                ' come before OK.
                button = B4
                button_container = "Source"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the panel into an on/off choice for the stored button and locks Panel1 until OK or
    ''' Cancel. Errors are rethrown to the calling click handler, which logs them.
    ''' </summary>
    Private Sub changeBoolVal()
        Try


            Me.Panel1.Enabled = False
            Me.Panel8.Visible = True
            Me.lblParameter.Text = button_container
            Me.cmbValue.Items.Clear()
            ' The on label must stay at index 0 and the off label at index 1, because
            ' pending_request maps index 0 to "1" and index 1 to "0".
            Me.cmbValue.Items.Add(Trim(logicalon(button_num)))
            Me.cmbValue.Items.Add(Trim(logicaloff(button_num)))
            ' Preselects the button's current caption, so pressing OK without changing anything
            ' writes the present state again.
            Me.cmbValue.Text = button.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Closes the edit panel without sending anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Panel1.Enabled = True
        Me.Panel8.Visible = False
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Ignores the click if an exchange is already running. The flag is cleared in Finally, so
        ' a failed exchange does not leave the button dead.
        If exchanging Then Exit Sub
        exchanging = True
        Try
            pending_request()

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        Finally
            exchanging = False
        End Try
    End Sub
    ''' <summary>
    ''' Writes one boolean point, then reads it back and shows the result. It tries up to four
    ''' reads; if none gives a usable reply, it marks the link off-line and closes the port, hanging
    ''' up first when on a modem.
    ''' </summary>
    Public Sub pending_request()
        Try

            Dim response As String
            Me.UseWaitCursor = True
            ' If neither entry is selected, txtValue keeps whatever it held before, and that text
            ' is what gets written.
            If cmbValue.SelectedIndex = 0 Then
                Me.txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                Me.txtValue.Text = "0"
            End If

            response = obj.Write_value(slaveaddress, Me.txtValue.Text, msd_val_55(button_num), 1)


            LogGen(response, "Write Value" & Me.txtValue.Text)

            Dim Response_temp As String = ""
            ' Reads Input first to drain stale bytes, so the reply loop below sees only data that
            ' arrives after this request.
            Response_temp = RMISMain.objComm.Input
            RMISMain.objComm.Output = response
            Response_temp = ""

            TimeOut = False
            Timer1.Start()
            ' Waits until some bytes arrive or TimeOut turns True. DoEvents keeps the UI and timer
            ' events running during the wait.
            Do Until (Len(Response_temp) > 0) Or TimeOut
                Application.DoEvents()
                Response_temp = RMISMain.objComm.Input
            Loop

            ' Spins until wait_for_milli_seconds reports True, giving the rest of a reply 250 ms
            ' to arrive before the final read is appended.
            Do
            Loop Until wait_for_milli_seconds(250)

            Response_temp = Response_temp & RMISMain.objComm.Input
            TimeOut = False
            Timer1.Stop()

            LogGen(Response_temp, "Write Value Reply")

            ' Counts failed read attempts. The check runs at the top of each pass, so passes with
            ' counter 0 to 3 make four reads, and the pass with counter 4 gives up.
            Dim counter As Integer = 0
            While (True)

                If counter > 3 Then
                    MsgBox("Error occured in communication")
                    connected = False
                    Me.Panel1.Enabled = True
                    Me.Panel8.Visible = False
                    Me.UseWaitCursor = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red

                    ' On a modem link it sends "+++", pauses 1500 ms so the modem returns to
                    ' command mode, then sends "ath" with a carriage return to hang up before
                    ' closing the port.
                    If modem = True Then
                        If RMISMain.objComm.PortOpen = True Then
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

                    Exit Sub
                End If
                ' Each retry sends a fresh read request for the same point address.
                response = obj.get_by_address(slaveaddress, msd_val_55(button_num))

                LogGen(response, "Read Data")
                Response_temp = ""
                Response_temp = RMISMain.objComm.Input
                RMISMain.objComm.Output = response
                Response_temp = ""

                TimeOut = False
                Timer1.Start()
                Do Until (Len(Response_temp) > 0) Or TimeOut
                    Application.DoEvents()
                    Response_temp = RMISMain.objComm.Input
                Loop

                Do
                Loop Until wait_for_milli_seconds(250)

                Response_temp = Response_temp & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Stop()

                LogGen(Response_temp, "Reply Data")

                ' Collapses each doubled Chr(16) into one, undoing byte stuffing before the reply
                ' length is checked.
                Dim tmp As String = Chr(16) & Chr(16)

                Response_temp = Replace(Response_temp, tmp, Chr(16), 1, -1, CompareMethod.Binary)

                ' A reply of 11 to 25 characters makes Check_NeedPoll send a poll. It leaves the
                ' poll reply in G_Response, and WasPolled records that this happened.
                Dim NeedPOLL As Boolean = Check_NeedPoll(Response_temp)
                Dim WasPolled As Boolean = NeedPOLL

                Dim loopcount As Integer

                ' Runs at most three poll rounds. Each round takes the latest poll reply, sends an
                ' up-acknowledge, and polls again only if that reply is also in the 11 to 25
                ' character range.
                For loopcount = 0 To 2
                    If NeedPOLL = True Then
                        Response_temp = G_Response

                        UP_ACK_Routing()
                        NeedPOLL = Check_NeedPoll(Response_temp)
                    End If

                Next


                tmp = Chr(16) & Chr(16)
                ' Only a reply longer than 18 characters is decoded. A shorter one costs one
                ' retry.
                If Len(Response_temp) > 18 Then
                    ' Unstuffed here only when the reply was taken from G_Response after polling,
                    ' as it has not been through the Replace above.
                    If WasPolled Then Response_temp = Replace(Response_temp, tmp, Chr(16), 1, -1, CompareMethod.Binary)

                    Dim Recdata As String = frmusBSAPMain.MagnifyAddressResponse(Response_temp)
                    ' A decoded 1 shows the on label. Any other value shows the off label.
                    If Recdata = 1 Then
                        button.Text = Trim(logicalon(button_num))
                    Else
                        button.Text = Trim(logicaloff(button_num))
                    End If

                    Exit While
                End If
                counter = counter + 1
            End While

            Me.Panel1.Enabled = True
            Me.Panel8.Visible = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns True and sends a poll only when Response is 11 to 25 characters long. The poll reply
    ''' goes into G_Response rather than back to the caller. It does no timeout loop: it reads once
    ''' after wait_time.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try

            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim Req As String = obj.POLL_RTU_New(slaveaddress)
                LogGen(Req, "Check need Pol Req")
                RMISMain.objComm.Output = Req
                Response = ""

                Do   'Wait for response
                Loop Until wait_for_milli_seconds(wait_time)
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
    ''' Sends the up-acknowledge request for slaveaddress and logs the reply. The reply is not
    ''' returned or examined.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim req As String

            req = obj.POLL_RTU_UpAck(slaveaddress)

            LogGen(req, "Up Ack Request")
            RMISMain.objComm.Output = req


            Dim res As String = ""

            Do   'Wait for response
            Loop Until wait_for_milli_seconds(wait_time)
            res = RMISMain.objComm.Input
            LogGen(res, "Up Ack Response")

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and flow as B4_Click, with the "Input Control" caption.
    ''' </summary>
    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_IOStatus, "01") = False Then Exit Sub

                Dim num As Integer = Mid(B1.Name, 2)

                button = B1
                button_container = "Input Control"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub

    Private Sub B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B2.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_IOStatus, "01") = False Then Exit Sub

                Dim num As Integer = Mid(B2.Name, 2)

                button = B2
                button_container = "Input Control"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try
    End Sub

    Private Sub B3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_IOStatus, "01") = False Then Exit Sub

                Dim num As Integer = Mid(B3.Name, 2)

                button = B3
                button_container = "Input Control"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub

    Private Sub B5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B5.Click
        Try
            If connected Then
                If G_IsAdmin = False And Check_Right(G_IOStatus, "01") = False Then Exit Sub

                Dim num As Integer = Mid(B5.Name, 2)

                button = B5
                button_container = "Input Control"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Collects parameter values from the edit tabs and writes only those that differ from
    ''' para_val, then reloads from the device. The cleanup after the Try runs on success, on a
    ''' logged error and on the no-change path alike.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try

            Dim changedNUM As Integer = 0
            ' Arrays run from 0 to 200. Values gathered from controls are indexed by parameter
            ' number, and the changed lists are packed from 0.
            Dim final_para(200) As String
            Dim i As Integer
            Dim response_value, response As String
            Dim New_Para_val As String
            Dim End_temp As Integer
            Dim index As Integer = 0
            Dim methodvalue(200) As String

            Dim Values(200) As String
            Dim ScaleValue(200) As String
            Dim methodValue_temp(200) As String
            Dim start_index, end_index, No_of_Rec As Integer
            response = ""

            Me.UseWaitCursor = True
            Me.Prg1.Visible = True
            Me.Prg1.Value = 0


            Me.Prg1.Value = Me.Prg1.Value + 20

            For Each ctrl As Control In TabPage1.Controls

                If TypeOf ctrl Is CommonControls.Textbox Or TypeOf ctrl Is CommonControls.ComboBox Then
                    ' Control names carry the parameter number after one leading character, so a
                    ' name like "T12" fills final_para(12).
                    Dim n As Integer = Mid(ctrl.Name, 2)

                    If TypeOf ctrl Is CommonControls.Textbox Then
                        final_para(n) = ctrl.Text
                    ElseIf TypeOf ctrl Is CommonControls.ComboBox Then
                        ' For combo boxes the bound SelectedValue is stored, not the displayed
                        ' text.
                        final_para(n) = CType(ctrl, CommonControls.ComboBox).SelectedValue

                    End If


                End If

            Next
            For Each ctrl As Control In TabPage2.Controls

                If TypeOf ctrl Is CommonControls.Textbox Or TypeOf ctrl Is CommonControls.ComboBox Then
                    Dim n As Integer = Mid(ctrl.Name, 2)

                    If TypeOf ctrl Is CommonControls.Textbox Then
                        final_para(n) = ctrl.Text
                    ElseIf TypeOf ctrl Is CommonControls.ComboBox Then
                        final_para(n) = CType(ctrl, CommonControls.ComboBox).SelectedValue

                    End If


                End If

            Next
            For Each ctrl As Control In TabPage3.Controls

                If TypeOf ctrl Is CommonControls.Textbox Or TypeOf ctrl Is CommonControls.ComboBox Then
                    Dim n As Integer = Mid(ctrl.Name, 2)

                    If TypeOf ctrl Is CommonControls.Textbox Then
                        final_para(n) = ctrl.Text
                    ElseIf TypeOf ctrl Is CommonControls.ComboBox Then
                        final_para(n) = CType(ctrl, CommonControls.ComboBox).SelectedValue

                    End If


                End If

            Next
            For Each ctrl As Control In TabPage4.Controls

                If TypeOf ctrl Is CommonControls.Textbox Or TypeOf ctrl Is CommonControls.ComboBox Then
                    Dim n As Integer = Mid(ctrl.Name, 2)

                    If TypeOf ctrl Is CommonControls.Textbox Then
                        final_para(n) = ctrl.Text
                    ElseIf TypeOf ctrl Is CommonControls.ComboBox Then
                        final_para(n) = CType(ctrl, CommonControls.ComboBox).SelectedValue

                    End If


                End If

            Next

            ' TabPage5 is not scanned, so any parameter with no control on pages 1 to 4 or 6 falls
            ' back to para_val below.
            For Each ctrl As Control In TabPage6.Controls

                If TypeOf ctrl Is CommonControls.Textbox Or TypeOf ctrl Is CommonControls.ComboBox Then
                    Dim n As Integer = Mid(ctrl.Name, 2)

                    If TypeOf ctrl Is CommonControls.Textbox Then
                        final_para(n) = ctrl.Text
                    ElseIf TypeOf ctrl Is CommonControls.ComboBox Then
                        final_para(n) = CType(ctrl, CommonControls.ComboBox).SelectedValue

                    End If


                End If

            Next
            ' Steps the bar by 20 but wraps to 0 first if that would reach Maximum. With Maximum
            ' 100 and Value 80, it goes to 0 and then 20, keeping Value in range.
            If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
            Me.Prg1.Value = Me.Prg1.Value + 20


            ' Parameters 1 through end_count minus start_count are compared. Any slot no control
            ' filled takes its current device value, so it does not count as changed.
            total_para = frmusBSAPMain.end_count - frmusBSAPMain.start_count
            For i = 1 To total_para
                If final_para(i) = Nothing Then final_para(i) = para_val(i)
            Next


            For i = 1 To total_para
                ' The current value is trimmed before comparing, so padding alone does not count
                ' as a change.
                If final_para(i) <> Trim(para_val(i)) Then
                    changedNUM = changedNUM + 1
                    Values(index) = i
                    ScaleValue(index) = final_para(i)
                    methodValue_temp(index) = msd_val(i)
                    index = index + 1
                End If
            Next
            No_of_Rec = 5
            If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
            Me.Prg1.Value = Me.Prg1.Value + 20

            ' With no changes, nothing is sent and no prompt appears.
            If changedNUM <> 0 Then
                If connected Then

                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The node tree stays disabled during the write so the selection cannot
                        ' change mid-exchange. It is re-enabled after the Try.
                        frmusBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()

                        ' Batches of five start at 0, 5, 10 and so on of the packed list. End_temp
                        ' stays 5 unless end_index exceeds changedNUM, in which case it becomes
                        ' changedNUM minus the batch start.
                        For i = 0 To changedNUM - 1 Step No_of_Rec
                            Dim currentValueReq As Integer = i
                            start_index = currentValueReq
                            end_index = start_index + No_of_Rec

                            End_temp = No_of_Rec
                            ' For example, with 12 changes the batches start at 0, 5 and 10. For
                            ' the last one end_index is 15, which exceeds 12, so End_temp is 2.
                            If end_index > changedNUM Then
                                End_temp = changedNUM - currentValueReq
                            End If

                            ' Pauses wait_time before each batch request.
                            Do
                            Loop Until wait_for_milli_seconds(wait_time)
                            If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                            Me.Prg1.Value = Me.Prg1.Value + 20
                            New_Para_val = obj.Write_Mul_value(slaveaddress, ScaleValue, methodValue_temp, 0, start_index, end_index, End_temp)

                            LogGen(New_Para_val, "Change constants Value Request")

                            If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                            Me.Prg1.Value = Me.Prg1.Value + 20

                            ' As in pending_request, Input is drained before sending, then the
                            ' loop collects the reply plus 250 ms of trailing bytes.
                            response_value = RMISMain.objComm.Input
                            RMISMain.objComm.Output = New_Para_val
                            response_value = ""

                            TimeOut = False
                            Timer1.Start()
                            Do Until (Len(response_value) > 0) Or TimeOut
                                Application.DoEvents()
                                response_value = RMISMain.objComm.Input
                            Loop

                            Do
                            Loop Until wait_for_milli_seconds(250)

                            response_value = response_value & RMISMain.objComm.Input
                            TimeOut = False
                            Timer1.Stop()

                            ' Each batch reply is only logged. A failed or empty reply does not
                            ' stop the remaining batches.
                            LogGen(response_value, "Reply")
                        Next

                        If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                        Me.Prg1.Value = Me.Prg1.Value + 20
                        ' Rereads device data after writing. loadIO runs only if the link is still
                        ' up, since SelectData may have dropped it.
                        Call frmusBSAPMain.SelectData()

                        If connected Then
                            If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                            Me.Prg1.Value = Me.Prg1.Value + 20
                            Call loadIO()
                            MsgBox("Changed")
                        End If
                    Else

                        If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                        Me.Prg1.Value = Me.Prg1.Value + 20
                        ' Declining reloads the screen, discarding the unsent edits.
                        Call loadIO()

                    End If

                End If
            End If


        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try

        ' Always runs after the Try, so the progress bar, wait cursor, node tree and exchanging
        ' flag are reset even after an error.
        Me.Prg1.Value = Me.Prg1.Maximum
        Me.Prg1.Visible = False
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        exchanging = False
    End Sub

    ''' <summary>
    ''' Builds a number/description lookup table with the values 1 to 4, each described by its own
    ''' digit.
    ''' </summary>
    Private Sub MakeDt4()
        Try

            dt4 = New DataTable
            dt4.Columns.Add("number")
            dt4.Columns.Add("desc")

            Dim dr As DataRow

            dr = dt4.NewRow
            dr(0) = 1
            dr(1) = "1"
            dt4.Rows.Add(dr)
            dr = dt4.NewRow
            dr(0) = 2
            dr(1) = "2"
            dt4.Rows.Add(dr)
            dr = dt4.NewRow
            dr(0) = 3
            dr(1) = "3"
            dt4.Rows.Add(dr)
            dr = dt4.NewRow
            dr(0) = 4
            dr(1) = "4"
            dt4.Rows.Add(dr)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as dt4, with the values 1 and 2 only.
    ''' </summary>
    Private Sub MakeDt2()
        Try

            dt2 = New DataTable
            dt2.Columns.Add("number")
            dt2.Columns.Add("desc")

            Dim dr As DataRow

            dr = dt2.NewRow
            dr(0) = 1
            dr(1) = "1"
            dt2.Rows.Add(dr)
            dr = dt2.NewRow
            dr(0) = 2
            dr(1) = "2"
            dt2.Rows.Add(dr)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Maps codes 0 to 3 to source names, from manual entry to analog input.
    ''' </summary>
    Private Sub MakeDtHV()
        Try

            dtHV = New DataTable
            dtHV.Columns.Add("number")
            dtHV.Columns.Add("desc")

            Dim dr As DataRow

            dr = dtHV.NewRow
            dr(0) = 0
            dr(1) = "Manual Entry"
            dtHV.Rows.Add(dr)
            dr = dtHV.NewRow
            dr(0) = 1
            dr(1) = "Chromatograph"
            dtHV.Rows.Add(dr)
            dr = dtHV.NewRow
            dr(0) = 2
            dr(1) = "AGA5"
            dtHV.Rows.Add(dr)
            dr = dtHV.NewRow
            dr(0) = 3
            dr(1) = "Analog Input"
            dtHV.Rows.Add(dr)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rereads device data, then refreshes the I/O values and the boolean buttons. It does nothing
    ''' when not connected. On error it hides the progress bar and clears the wait cursor, which the
    ''' success path also does.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                Me.UseWaitCursor = True
                Me.Prg1.Visible = True
                Me.Prg1.Value = 0
                Me.Prg1.Value = Me.Prg1.Value + 20
                Call frmusBSAPMain.SelectData()

                If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                Me.Prg1.Value = Me.Prg1.Value + 20

                Call loadIO()
                Call loadBoolean()
                If (Me.Prg1.Value + 20 >= Me.Prg1.Maximum) Then Me.Prg1.Value = 0
                Me.Prg1.Value = Me.Prg1.Value + 20

                Me.Prg1.Value = Me.Prg1.Maximum
                Me.Prg1.Visible = False
                Me.UseWaitCursor = False

            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Me.Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

End Class
