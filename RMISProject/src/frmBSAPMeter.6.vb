' Handles the meter form's toggle buttons and its Apply button, sending parameter changes to the
' remote unit over the shared RMISMain.objComm port. Each toggle handler checks the connection and
' the user's rights. It then stores the clicked button, a group label and the number parsed from
' the button's name in form-level fields, and calls changeBoolVal. pending_request writes one
' value to the address picked by button_num, reads it back with retries and sets the button
' caption from the reply, or drops the link after repeated failures. pending_real_request compares
' the current tab's textboxes with the stored para_val values, lists only the differing parameters
' and hands them to ApplyChange.
Imports System.Threading.Thread

Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

#Region "Button Click Events"
    ''' <summary>
    ''' Both operands of And are evaluated, so Check_Right runs even for an admin; the handler
    ''' leaves only when the user is neither admin nor holds right "01" in G_GCStatus.
    ''' </summary>
    Private Sub B10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B10.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                ' The parameter number comes from the control name after its first character, e.g.
                ' Mid("B10", 2) gives "10", so button_num becomes 10.
                num = CInt(Mid(B10.Name, 2))
                button = Me.B10
                button_container = "Specific Gravity"
                button_num = num
                ' The three fields set just above are the only hand-off to changeBoolVal, so they
                ' must be assigned before this call.
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed here, so a failing click leaves the form open with
            ' whatever field values were already set.
            common.SystemErrorLog(ex, Me.Name, "B10_Click", Now)
        End Try
    End Sub

    Private Sub B14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B14.Click
        Try
            If connected = True Then
                ' The alarm buttons B14 to B18 check the G_AlarmStatus right, while B10, B29 and
                ' B30 check G_GCStatus and B1 checks G_MeterStatus.
                If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B14.Name, 2))
                button = Me.B14
                button_container = "Diff Pressure Alarms"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B14_Click", Now)
        End Try
    End Sub

    Private Sub B15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B15.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B15.Name, 2))
                button = Me.B15
                button_container = "Pressure Alarms"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B15_Click", Now)
        End Try
    End Sub

    Private Sub B18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B18.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B18.Name, 2))
                button = Me.B18
                button_container = "Battery Alarms"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B18_Click", Now)
        End Try
    End Sub

    Private Sub B16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B16.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B16.Name, 2))
                button = Me.B16
                button_container = "Temperature Alarms"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B16_Click", Now)
        End Try
    End Sub

    Private Sub B17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B17.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B17.Name, 2))
                button = Me.B17
                button_container = "Flow Alarms"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B17_Click", Now)
        End Try
    End Sub

    Private Sub B1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B1.Name, 2))
                button = Me.B1
                ' Unlike the other handlers, the group label is taken from the G1 caption at click
                ' time rather than a fixed string.
                button_container = Me.G1.Text
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B1_Click_1", Now)
        End Try
    End Sub

    Private Sub B29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B29.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B29.Name, 2))
                button = Me.B29
                button_container = "Calorific Value"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B29_Click", Now)
        End Try
    End Sub

    Private Sub B30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B30.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then
                    Exit Sub
                End If
                Dim num As Integer
                num = CInt(Mid(B30.Name, 2))
                button = Me.B30
                button_container = "CV Gross/Net"
                button_num = num
                Call Me.changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B30_Click", Now)
        End Try
    End Sub

#End Region


    Private Sub btnApply_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' While a collection cycle is running, the apply is only flagged through pending_real;
            ' otherwise it is carried out at once.
            If collect_continue = True Then
                pending_real = True
            Else
                pending_real_request()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnApply_Click_1", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Called with button and button_num already set by a toggle handler; exceptions are rethrown
    ''' to the caller rather than logged here.
    ''' </summary>
    Public Sub pending_request()
        Try
            Dim result As String
            Dim found As Boolean
            Dim num As Integer
            Dim trailor_stuff As String
            Dim param_val As String
            Dim response As String
            Dim temp As Integer
            Dim count As Integer = 0
            Me.UseWaitCursor = True
            ' The combo maps index 0 to "1" and index 1 to "0"; any other selection sends txtValue
            ' exactly as typed.
            If Me.cmbValue.SelectedIndex = 0 Then
                Me.txtValue.Text = "1"
            ElseIf Me.cmbValue.SelectedIndex = 1 Then
                Me.txtValue.Text = "0"
            End If
            result = obj.Write_value(slaveaddress, Me.txtValue.Text, msd_val_55(button_num), 1)
            Call LogGen(result, "Write Value" & Me.txtValue.Text)
            response = ""
            ' Reading Input before sending drains bytes left over from earlier traffic, and the
            ' reset below discards them, so only the reply to this write is collected.
            response = RMISMain.objComm.Input
            RMISMain.objComm.Output = result
            response = ""
            TimeOut = False
            temp = 0
            ' Polls at most six times (temp 0 to 5), sleeping wait_time each time, and DoEvents
            ' keeps the window responsive while waiting; the line after the loop appends anything
            ' that arrived late.
            Do While Len(response) <= 0 And temp <= 5
                Application.DoEvents()
                Sleep(wait_time)
                response = RMISMain.objComm.Input
                Application.DoEvents()
                temp = temp + 1
            Loop
            response = response & RMISMain.objComm.Input

            Call LogGen(response, "Write Value Reply")
            ' The read-back loop tests count at the top, so reads are tried for count 0 to 3, four
            ' in all, and the fifth pass takes the offline path.
            Do
                If count > 3 Then
                    MsgBox("Error occured in communication")
                    connected = False
                    Me.Panel1.Enabled = True
                    Me.Panel8.Visible = False
                    pending = False
                    Me.UseWaitCursor = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Red
                    ' For a modem link, "+++" is sent, the empty loop spins until
                    ' Wait_For_Milli_Seconds(1500) returns True, then "ath" with a carriage return
                    ' is sent before the port is closed.
                    If modem = True Then
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.Output = "+++"
                            Do
                            Loop Until Wait_For_Milli_Seconds(1500)
                            RMISMain.objComm.Output = "ath" & Chr(13)
                            RMISMain.objComm.PortOpen = False
                        End If
                    Else
                        If RMISMain.objComm.PortOpen = True Then RMISMain.objComm.PortOpen = False
                    End If

                    ' Leaving here skips FindAlarm; pending and the wait cursor were already reset
                    ' above.
                    Exit Sub
                End If
                result = obj.get_by_address(slaveaddress, msd_val_55(button_num))
                Call LogGen(result, "Read Data")
                response = ""
                response = RMISMain.objComm.Input
                RMISMain.objComm.Output = result
                temp = 0
                Do While Len(response) <= 0 And temp <= 5
                    Application.DoEvents()
                    Sleep(wait_time)
                    response = RMISMain.objComm.Input
                    Application.DoEvents()
                    temp = temp + 1
                Loop
                response = response & RMISMain.objComm.Input
                ' The reply is kept in G_Response so the shared poll and acknowledge routines can
                ' work on it.
                G_Response = response
                Call LogGen(response, "Reply")
                found = Check_NeedPoll(response)

                num = 0
                ' With num < 1 as the bound, UP_ACK_Routing runs at most once per read, and only
                ' when Check_NeedPoll reported True.
                While (found = True And num < 1)
                    response = G_Response
                    Call UP_ACK_Routing()
                    num = num + 1
                End While
                ' The reply is read back from G_Response, so any change UP_ACK_Routing made to it
                ' is what gets decoded.
                response = G_Response
                trailor_stuff = Chr(16) & Chr(16)
                ' Each doubled DLE byte (ASCII 16) is collapsed to one before the length check and
                ' decoding.
                response = Replace(response, trailor_stuff, Chr(16))
                ' A reply of 18 characters or fewer counts as a failed attempt: the loop falls
                ' through to increment count and reads again.
                If Len(response) > 18 Then
                    param_val = frmBSAPMain.MagnifyAddressResponse(response)
                    ' A decoded value of 1 shows the logicalon text for this button, and any other
                    ' value shows the logicaloff text.
                    If param_val = 1 Then
                        Me.button.Text = Trim(logicalon(button_num))
                    Else
                        Me.button.Text = Trim(logicaloff(button_num))
                    End If
                    Exit Do
                End If

                count = count + 1
            Loop
            Call FindAlarm()
            pending = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub pending_real_request()
        ' temp is not given a value, so it starts at 0 and serves as the next free index into
        ' para_no, write_para and write_msd.
        Dim temp As Integer
        ' ReDim gives slots 0 to 200, all empty, so every textbox on the scanned tab must have a
        ' name whose number after the first character lies in that range, e.g. T45 fills slot 45.
        ReDim change_para(200)
        Try
            Dim num As Integer
            change_count = 0
            ' The tab is picked by its caption text, so only textboxes on the visible tab are
            ' gathered; slots from other tabs stay empty.
            If TabControl1.SelectedTab.Text = "General" Then
                For Each ctr As Control In Me.GroupBox1.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
            ElseIf TabControl1.SelectedTab.Text = "Inputs" Then
                For Each ctr As Control In Me.GroupBox10.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                ' Extra AGA-specific panels are scanned only when AgaType matches, so their
                ' textboxes count as edited only for that calculation type.
                If AgaType = "3" Then
                    For Each ctr As Control In Me.Panel7.Controls
                        If TypeOf ctr Is CommonControls.Textbox Then
                            num = CInt(Mid(ctr.Name, 2))
                            change_para(num) = ctr.Text
                        End If
                    Next
                    For Each ctr As Control In Me.G5.Controls
                        If TypeOf ctr Is CommonControls.Textbox Then
                            num = CInt(Mid(ctr.Name, 2))
                            change_para(num) = ctr.Text
                        End If
                    Next
                End If

                For Each ctr As Control In Me.GroupBox10.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next

                If AgaType = "7" Then
                    For Each ctr As Control In Me.GroupBox18.Controls
                        If TypeOf ctr Is CommonControls.Textbox Then
                            num = CInt(Mid(ctr.Name, 2))
                            change_para(num) = ctr.Text
                        End If
                    Next
                End If
            ElseIf TabControl1.SelectedTab.Text = "Advanced" Then
                For Each ctr As Control In Me.Panel2.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.Panel3.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.Panel5.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.GroupBox7.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                If AgaType = "9" Then
                    ' For AgaType "9", slot 15 is taken from T15_9 and overrides anything scanned
                    ' into that slot before.
                    change_para(15) = T15_9.Text
                End If
            ElseIf TabControl1.SelectedTab.Text = "GC Properties" Then
                For Each ctr As Control In Me.TableLayoutPanel1.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next

                For Each ctr As Control In Me.TableLayoutPanel2.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
            ElseIf TabControl1.SelectedTab.Text = "Alarms" Then
                For Each ctr As Control In Me.GroupBox2.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.GroupBox3.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.GroupBox4.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.GroupBox5.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
                For Each ctr As Control In Me.GroupBox9.Controls
                    If TypeOf ctr Is CommonControls.Textbox Then
                        num = CInt(Mid(ctr.Name, 2))
                        change_para(num) = ctr.Text
                    End If
                Next
            End If
            ' Empty slots take the trimmed stored value, so parameters not on the current tab
            ' compare equal below and are not written; e.g. para_val(7) = " 12 " with no T7 gives
            ' change_para(7) = "12".
            For num = 0 To para_val.Length - 1
                If change_para(num) = Nothing Then
                    change_para(num) = Trim(para_val(num))
                End If
            Next
            ' Slot 0 is never compared, so it is never written. For example, para_val(12) = "5"
            ' with T12 holding "7" gives change_count 1, para_no(0) = 12, write_para(0) = "7" and
            ' write_msd(0) = msd_val(12).
            For num = 1 To para_val.Length - 1
                If change_para(num) <> Trim(para_val(num)) Then
                    change_count = change_count + 1
                    para_no(temp) = num
                    write_para(temp) = change_para(num)
                    write_msd(temp) = msd_val(num)
                    temp = temp + 1
                End If
            Next

            ' pending_real is cleared only after ApplyChange returns; an exception is rethrown
            ' before that and leaves the flag set.
            Call ApplyChange()
            pending_real = False
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
