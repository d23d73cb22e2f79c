' Lets an operator view and edit the I/O values of a remote unit through the communication object
' objComm. Each digital button handler checks the connection and the user's right. It then fills
' the shared fields button, button_container and button_num, and changeBoolVal reads them to offer
' the on/off choices in Panel2. btnApply_Click gathers the numeric text boxes, compares them with
' para_val and sends only the changed values in packets of five via obj.Write_Mul_value. It then
' reloads through frmBSAPMain.SelectData followed by LoadAIAO, the same order btnAuto_Click uses
' for a plain refresh. Check_NeedPoll and UP_ACK_Routing each send one poll frame, wait wait_time,
' read a single reply and log it.
Partial Public Class frmIOSlot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters typing in txtValue so it accepts only digits, backspace (code 8) and at most one
    ''' decimal point; any other key is blanked so it is dropped.
    ''' </summary>
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Try
            Dim a, i As Integer
            Dim c() As Char
            Dim z As Integer
            a = txtValue.Text.Length
            c = (txtValue.Text.ToCharArray())

            z = 0
            For i = 0 To a - 1
                ' Counts the dots already present, e.g. "12.5" gives z = 1, so a second "." is
                ' refused below.
                If c(i) = "." Then z = z + 1
            Next

            ' And binds tighter than Or, so this reads (digit) Or backspace; other control
            ' characters, such as Ctrl shortcuts, fall to the Else branch and are blanked.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then           'add backspace
            ElseIf e.KeyChar = "." Then
                If z >= 1 Then e.KeyChar = ""
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "txtValue_KeyPress", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the form from the device, doing nothing when not connected; SelectData on the main
    ''' form runs before LoadAIAO.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            Me.UseWaitCursor = True
            Me.Prg1.Visible = True
            Me.Prg1.Value = 0
            Me.Prg1.Value = Me.Prg1.Value + 20
            frmBSAPMain.SelectData()
            ' Wraps the bar before stepping so Value never exceeds Maximum, which a ProgressBar
            ' rejects with an exception; with Maximum 100 and Value 80, 80+20 >= 100 resets to 0,
            ' then the step makes 20.
            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                Me.Prg1.Value = 0
            End If
            Me.Prg1.Value = Me.Prg1.Value + 20
            LoadAIAO()
            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                Me.Prg1.Value = 0
            End If
            Me.Prg1.Value = Me.Prg1.Value + 20
            ' Forces the bar full before hiding it, whatever the wrapping left.
            Me.Prg1.Value = Me.Prg1.Maximum
            Me.Prg1.Visible = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            ' Restores the cursor and hides the bar on failure so the form is not stuck in the
            ' wait state.
            Me.Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Opens the value editor for digital point 19 under "Digital Input-1".
    ''' </summary>
    Private Sub B19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B19.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            'Add check for 11.2
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
                Exit Sub
            Else
            End If


            ' Mid("B19", 2) gives "19", implicitly converted to 19; a name whose tail is not
            ' numeric throws and is logged by the Catch.
            Dim num As Integer = Mid(B19.Name, 2)
            ' These shared fields must be set before changeBoolVal, which reads all three.
            button = B19
            button_container = "Digital Input-1"
            button_num = num
            Call changeBoolVal()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B19_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as B19_Click for point 25, also labelled "Digital Input-1".
    ''' </summary>
    Private Sub C25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C25.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            'Add check for 11.2
            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
                Exit Sub
            Else
            End If

            Dim num As Integer = Mid(C25.Name, 2)
            button = C25
            button_container = "Digital Input-1"
            button_num = num
            Call changeBoolVal()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "C25_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Disables Panel1 and shows Panel2 as an editor, with the combo holding exactly two entries:
    ''' the trimmed on label, then the off label, both indexed by button_num.
    ''' </summary>
    Private Sub changeBoolVal()
        Try
            Panel1.Enabled = False
            Panel2.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()

            cmbValue.Items.Add((Trim(logical_on(button_num))))
            cmbValue.Items.Add((Trim(logical_off(button_num))))

            ' Preselects the button's current caption so the combo shows the present state when it
            ' matches one of the two labels.
            cmbValue.Text = button.Text
        Catch ex As Exception

            ' Rethrows so the calling click handler logs the error under its own name.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' The right check has an empty Then branch, so a user without the right falls through and
    ''' nothing happens; num 26 is labelled "Digital Input-2".
    ''' </summary>
    Private Sub C26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C26.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(C26.Name, 2)
                button = C26
                button_container = "Digital Input-2"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "C26_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 25 on the B row, labelled "Digital Input-1".
    ''' </summary>
    Private Sub B25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B25.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B25.Name, 2)
                button = B25
                button_container = "Digital Input-1"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B25_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 26 on the B row, labelled "Digital Input-2".
    ''' </summary>
    Private Sub B26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B26.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B26.Name, 2)
                button = B26
                button_container = "Digital Input-2"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B26_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 27, labelled "Digital Input-3".
    ''' </summary>
    Private Sub B27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B27.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B27.Name, 2)
                button = B27
                button_container = "Digital Input-3"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B27_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 28, labelled "Digital Output-1".
    ''' </summary>
    Private Sub B28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B28.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B28.Name, 2)
                button = B28
                button_container = "Digital Output-1"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B28_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 20, labelled "Digital Input-2".
    ''' </summary>
    Private Sub B20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B20.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B20.Name, 2)
                button = B20
                button_container = "Digital Input-2"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B20_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 21, labelled "Digital Input-3".
    ''' </summary>
    Private Sub B21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B21.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B21.Name, 2)
                button = B21
                button_container = "Digital Input-3"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B21_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 22, labelled "Digital Output-1".
    ''' </summary>
    Private Sub B22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B22.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B22.Name, 2)
                button = B22
                button_container = "Digital Output-1"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B22_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 23, labelled "Digital Output-2".
    ''' </summary>
    Private Sub B23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B23.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B23.Name, 2)
                button = B23
                button_container = "Digital Output-2"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B23_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Point 24, labelled "Digital Output-3".
    ''' </summary>
    Private Sub B24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B24.Click
        Try
            If Not connected Then
                Exit Sub
            End If

            If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            Else
                Dim num As Integer = Mid(B24.Name, 2)
                button = B24
                button_container = "Digital Output-3"
                button_num = num
                Call changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B24_Click", Now)
        End Try
    End Sub


    ''' <summary>
    ''' Sends edited values to the device; the arrays of size 200 hold indexes 0 to 200, so a text
    ''' box numbered above 200 throws.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim temp_val(200) As String
        Dim para_temp(200) As String
        Dim No_Change As Integer
        Dim ctrl As Control
        Dim change_index As Integer
        Dim new_val(200) As String
        Dim msd_addr(200) As String

        Try
            Me.UseWaitCursor = True
            Me.Prg1.Visible = True
            Me.Prg1.Value = 0
            Me.Prg1.Value = Me.Prg1.Value + 20

            No_Change = 0


            Dim num As Integer
            ' Keys each text box by the number after its first character, e.g. T5 fills
            ' para_temp(5).
            For Each ctrl In Me.TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    num = Mid(ctrl.Name, 2)
                    para_temp(num) = ctrl.Text
                End If
            Next
            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                Me.Prg1.Value = 0
            End If
            Me.Prg1.Value = Me.Prg1.Value + 20

            For Each ctrl In Me.TableLayoutPanel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    num = Mid(ctrl.Name, 2)
                    para_temp(num) = ctrl.Text
                End If
            Next
            ' Stores the span between the main form's start_count and end_count in the shared
            ' total_para.
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count

            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                Me.Prg1.Value = 0
            End If
            Me.Prg1.Value = Me.Prg1.Value + 20
            Dim p_no As Integer

            ' Compacts the changes into parallel arrays from index 0: if only points 3 and 7
            ' differ from trimmed para_val, index 0 holds 3 and index 1 holds 7, with their text
            ' and msd_val address, and No_Change ends at 2.
            For p_no = 1 To para_val.Length - 1
                If para_temp(p_no) <> Trim(para_val(p_no)) Then

                    No_Change = No_Change + 1
                    temp_val(change_index) = CStr(p_no)
                    new_val(change_index) = para_temp(p_no)
                    msd_addr(change_index) = msd_val(p_no)
                    change_index = change_index + 1

                End If
            Next

            Dim pack_size As Integer
            Dim Packet_Size As Integer
            Packet_Size = 5

            Dim i As Integer

            Dim int_response As Integer
            Dim end_addr As Integer
            Dim str_response As String

            ' Nothing is sent when no value changed or the link is down.
            If No_Change <> 0 Then


                If connected Then
                    Dim stx As String
                    Dim x As Integer
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Locks the main tree during the transfer; it is re-enabled after the Try
                        ' on every path, and DoEvents lets the UI repaint.
                        frmBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()

                        ' Splits the changes into packets of 5: with 12 changes, x = 0 and 5 send
                        ' 5 each, and x = 10 has end_addr 15 > 12, so pack_size becomes 2 while
                        ' end_addr stays 15.
                        For x = 0 To No_Change - 1 Step Packet_Size
                            int_response = x
                            end_addr = int_response + Packet_Size
                            pack_size = Packet_Size
                            If end_addr > No_Change Then
                                pack_size = No_Change - int_response
                            End If

                            ' Busy-waits until the helper returns True, spacing each request by
                            ' wait_time.
                            Do Until Timer.wait_for_milli_seconds(wait_time)

                            Loop

                            ' Builds one request frame from the full arrays, the starting index
                            ' int_response, end_addr and pack_size.
                            stx = obj.Write_Mul_value(slaveaddress, new_val, msd_addr, 0, int_response, end_addr, pack_size)
                            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                                Me.Prg1.Value = 0
                            End If
                            Me.Prg1.Value = Me.Prg1.Value + 20

                            If Log_Create Then
                                Dim log_unit As String
                                log_unit = ""
                                Write_Log("Change Value from Msd address" & int_response & " TO " & end_addr)
                                log_unit = ""
                                ' Logs each byte as unpadded hex plus a space, e.g. Chr(2) & "A"
                                ' gives "2 41 ".
                                For i = 1 To Len(stx)
                                    log_unit = log_unit & Hex(Asc(Mid(stx, i, 1))) & " "
                                Next
                                Write_Log(log_unit)
                                log_unit = ""
                            End If
                            ' Input is read before sending, and the value is discarded when
                            ' str_response is reset.
                            str_response = objComm.Input
                            objComm.Output = stx
                            str_response = ""
                            ' Clears TimeOut and starts Timer1; the loop below exits on the first
                            ' non-empty Input or once TimeOut is True, which this method never
                            ' sets itself.
                            TimeOut = False
                            Timer1.Start()

                            Do While Len(str_response) <= 0 And Not TimeOut
                                str_response = objComm.Input
                            Loop

                            ' After the first bytes arrive, waits 250 ms and appends whatever else
                            ' came, so a reply split across reads is collected.
                            Do Until Timer.wait_for_milli_seconds(250)

                            Loop
                            str_response = str_response & objComm.Input
                            TimeOut = False
                            Timer1.Stop()

                            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                                Me.Prg1.Value = 0
                            End If
                            Me.Prg1.Value = Me.Prg1.Value + 20

                            If Log_Create Then
                                Dim log_unit As String
                                log_unit = ""
                                Write_Log("Change Value reply from Msd address" & int_response & " TO " & end_addr)
                                log_unit = ""
                                For i = 1 To Len(str_response)
                                    log_unit = log_unit & Hex(Asc(Mid(str_response, i, 1))) & " "
                                Next
                                Write_Log(log_unit)
                                log_unit = ""
                            End If
                        Next
                        If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                            Me.Prg1.Value = 0
                        End If
                        Prg1.Value = Me.Prg1.Value + 20
                        ' After all packets, reloads from the device, and only reports "Changed"
                        ' when the link is still up.
                        frmBSAPMain.SelectData()
                        If connected Then
                            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                                Me.Prg1.Value = 0
                            End If
                            Me.Prg1.Value = Me.Prg1.Value + 20
                            LoadAIAO()
                            If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                                Me.Prg1.Value = 0
                            End If
                            Me.Prg1.Value = Me.Prg1.Value + 20
                            MsgBox("Changed")
                        End If
                    Else
                        If (Me.Prg1.Value + 20) >= Me.Prg1.Maximum Then
                            Me.Prg1.Value = 0
                        End If
                        Me.Prg1.Value = Me.Prg1.Value + 20
                        ' When the user declines, reloads the form through LoadAIAO without
                        ' sending anything.
                        LoadAIAO()

                    End If

                End If
            End If


        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try

        ' Runs whether or not an exception was logged, so the bar, cursor and tree are always
        ' restored.
        Me.Prg1.Value = Me.Prg1.Maximum
        Me.Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shared key filter for T1 to T17, allowing digits, backspace, one "." and one "-";
    ''' sender.text is late-bound.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress,
                                                                       T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress
        Try
            Dim a, i As Integer
            Dim c() As Char
            Dim z As Integer
            Dim f As Integer
            ' Converting the string with CType yields its characters for counting.
            c = CType(sender.text, Char())
            a = sender.text.length
            z = 0
            f = 0

            For i = 0 To a - 1
                If c(i) = "." Then z = z + 1
            Next

            For i = 0 To a - 1
                If c(i) = "-" Then f = f + 1
            Next

            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then           'add backspace
            ElseIf e.KeyChar = "." Then
                If z >= 1 Then e.KeyChar = ""
            ElseIf e.KeyChar = "-" Then
                ' Only the count of "-" is checked, not the caret position, so "12" followed by
                ' "-" yields "12-".
                If f >= 1 Then e.KeyChar = ""
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Treats a reply of 11 to 25 characters as needing a poll: it sends the POLL_RTU_New frame,
    ''' waits wait_time, reads once, stores the result in G_Response and returns True; any other
    ''' length returns False.
    ''' </summary>
    Shadows Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim smd As String
                smd = obj.POLL_RTU_New(slaveaddress)
                LogGen(smd, "Check need Pol Req")
                objComm.Output = smd
                ' Response is ByVal, so reassigning it does not reach the caller; the new reply is
                ' passed on only through G_Response.
                Response = ""
                Do Until Timer.wait_for_milli_seconds(wait_time)

                Loop

                Response = objComm.Input

                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Rethrows so the caller decides how to log the failure.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sends the POLL_RTU_UpAck frame, waits wait_time and reads one reply, which is only logged
    ''' and neither returned nor stored; errors are rethrown.
    ''' </summary>
    Sub UP_ACK_Routing()

        Try

            Dim smd As String
            smd = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(smd, "Up Ack Request")
            objComm.Output = smd
            Dim Response As String
            Response = ""
            Do Until Timer.wait_for_milli_seconds(wait_time)

            Loop

            Response = objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
