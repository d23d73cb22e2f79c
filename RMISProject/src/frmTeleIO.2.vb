' Shows the values of a remote node's signals and lets the user write one digital value to it over
' the serial link held by RMISMain.objComm. On load, frmBSAPMain.refno picks the layout. A refno
' of 1 fills the text boxes of TableLayoutPanel1 to 3 from para_val, and 2 labels the buttons of
' TableLayoutPanel4 and 5 with their on or off text. Each box or button finds its array slot from
' its own name. The OK handler writes the value and then reads it back up to four times, ending
' each wait on input or on TimeOut while Timer1 runs, and takes the link off-line if no usable
' reply arrives.
Partial Public Class frmTeleIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared on both the success exit and the off-line exit of btnOk_Click; any new early return
    ''' there must clear it too, or OK stays ignored for good.
    ''' </summary>
    Private request_in_progress As Boolean

#Region "Form Closing Event"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The main form is re-enabled before this one closes so the user can work in it again.
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmIOSlot_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title that Load extended with this node's caption.
        RMISMain.Text = "Remote Management Information System "
        ischild = False

    End Sub
#End Region

#Region "Form Load Event"

    Private Sub frmIOSlot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ischild = True
            Panel1.Enabled = True
            Panel2.Visible = False
            Me.UseWaitCursor = False
            ' The caption comes from Node.Tag and is also appended to RMISMain's title, which
            ' FormClosing undoes.
            Text = Node.Tag.ToString
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Me.UseWaitCursor = False
            Prg1.Visible = False
            ' A refno of 1 shows the analog boxes with Apply, 2 shows only the button panels, and
            ' any other value leaves the designer layout as it is.
            If frmBSAPMain.refno = 1 Then
                btnApply.Visible = True
                TableLayoutPanel1.Visible = True
                TableLayoutPanel2.Visible = True
                TableLayoutPanel3.Visible = True
                TableLayoutPanel4.Visible = False
                TableLayoutPanel5.Visible = False

            ElseIf frmBSAPMain.refno = 2 Then
                btnApply.Visible = False
                TableLayoutPanel1.Visible = False
                TableLayoutPanel2.Visible = False
                TableLayoutPanel3.Visible = False
                TableLayoutPanel4.Visible = True
                TableLayoutPanel5.Visible = True
            End If
            set_right()
            LoadAIAO()
            ' btnOk_Click starts and stops Timer1 around each reply wait; CInt throws if wait_time
            ' can't convert, and the Catch below only logs.
            Timer1.Interval = CInt(wait_time)
        Catch ex As Exception
            ' Exceptions from LoadAIAO, which rethrows, are logged here as well.
            SystemErrorLog(ex, Name, "frmIOSlot_Load", Now)
        End Try
    End Sub
#End Region


    Public Sub LoadAIAO()
        Try
            Dim ctl As Control
            Dim j As Integer
            Dim start_no As Integer
            Dim end_no As Integer
            start_no = frmBSAPMain.start_count
            end_no = frmBSAPMain.end_count
            If frmBSAPMain.refno = 1 Then 'for AI AO Screen
                ' Copies the main form's arrays into this form's variables.
                para_val = frmBSAPMain.para_val
                msd_val = frmBSAPMain.msd_val
                unit_str = frmBSAPMain.unit_str
                signal_name = frmBSAPMain.signal_name

                For Each ctl In TableLayoutPanel1.Controls
                    If TypeOf (ctl) Is CommonControls.Textbox Then
                        ' Example: a box named T12 shows para_val(12); a name whose tail isn't
                        ' numeric throws, and the rethrow reaches Load's logger.
                        j = Mid(ctl.Name, 2) 'get index no by escaping 1st charactor of control name
                        ctl.Text = para_val(j) 'assing value of that index to that particular control 
                    End If
                Next
                For Each ctl In TableLayoutPanel2.Controls
                    If TypeOf (ctl) Is CommonControls.Textbox Then
                        j = Mid(ctl.Name, 2) 'get index no by escaping 1st charactor of control name
                        ctl.Text = para_val(j) 'assing value of that index to that particular control 
                    End If
                Next
                For Each ctl In TableLayoutPanel3.Controls
                    If TypeOf (ctl) Is CommonControls.Textbox Then
                        j = Mid(ctl.Name, 2) 'get index no by escaping 1st charactor of control name
                        ctl.Text = para_val(j) 'assing value of that index to that particular control 
                    End If
                Next


            ElseIf frmBSAPMain.refno = 2 Then
                ' btnOk_Click later reads msd_val_55, logical_on and logical_off from these
                ' copies, not from frmBSAPMain.
                para_val_55 = frmBSAPMain.para_val_55
                msd_val_55 = frmBSAPMain.msd_val_55
                unit_str_55 = frmBSAPMain.unit_str_55
                signal_name_55 = frmBSAPMain.signal_name_55
                logical_on = frmBSAPMain.logicalOn
                logical_off = frmBSAPMain.logicalOff
                logical_arr = frmBSAPMain.logicalArr
                bool_val = frmBSAPMain.bool_val
                For Each ctl In TableLayoutPanel4.Controls
                    If TypeOf (ctl) Is CommonControls.Button Then
                        j = Mid(ctl.Name, 2) 'get index no by escaping 1st charactor of control name
                        ' Only a stored 1 shows the on text; any other value shows the off text.
                        If bool_val(j) = 1 Then
                            ctl.Text = Trim(logical_on(j))
                        Else
                            ctl.Text = Trim(logical_off(j))
                        End If
                    End If
                Next
                For Each ctl In TableLayoutPanel5.Controls
                    If TypeOf (ctl) Is CommonControls.Button Then
                        j = Mid(ctl.Name, 2) 'get index no by escaping 1st charactor of control name
                        If bool_val(j) = 1 Then
                            ctl.Text = Trim(logical_on(j))
                        Else
                            ctl.Text = Trim(logical_off(j))
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#Region "Control Interface (set text box,combo box i.e color font changed after onclick event)   "

    ''' <summary>
    ''' Leaves the same panel state that btnOk_Click sets on both of its exits.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel2.Visible = False
        Panel1.Enabled = True
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' DoEvents in the wait loops can deliver another OK click, so a click made while a request
        ' is still running is ignored.
        If request_in_progress Then Exit Sub
        request_in_progress = True
        Me.UseWaitCursor = True
        CoilLst = False

        ' Combo index 0 writes 1 and index 1 writes 0; with no selection, the text already in
        ' txtValue is sent unchanged.
        If cmbValue.SelectedIndex = 0 Then
            txtValue.Text = "1"
        ElseIf cmbValue.SelectedIndex = 1 Then
            txtValue.Text = "0"
        End If
        Dim strcmd As String
        strcmd = obj.Write_value(slaveaddress, txtValue.Text, CLng(msd_val_55(button_num)), 1)
        LogGen(strcmd, "Write Value" & txtValue.Text)
        Dim Out_buffer As String = ""
        ' Pending input is read and discarded first, so stale bytes aren't taken as the reply.
        Out_buffer = RMISMain.objComm.Input
        RMISMain.objComm.Output = strcmd
        Out_buffer = ""
        TimeOut = False
        Timer1.Start()
        ' Waits for the first bytes or for TimeOut; DoEvents keeps the form and Timer1 running
        ' meanwhile.
        Do While Len(Out_buffer) <= 0 And TimeOut = False
            Application.DoEvents()
            Out_buffer = RMISMain.objComm.Input
        Loop
        ' A fixed 250 ms pause lets the rest of the frame arrive before it is appended.
        Do
        Loop Until Timer.wait_for_milli_seconds(250)
        Out_buffer = Out_buffer & RMISMain.objComm.Input
        TimeOut = False
        Timer1.Stop()
        ' The write reply is only logged; success is judged by reading the value back below.
        LogGen(Out_buffer, "Write Value Reply")
        Dim Cmd_send As String

        Cmd_send = obj.get_by_address(slaveaddress, CLng(msd_val_55(button_num)))
        Dim value As String
        Dim index As Integer
        ' A good reply leaves through Exit For with index between 0 and 3, while four failed
        ' attempts leave index at 4.
        For index = 0 To 3
            LogGen(Cmd_send, "Read Data")
            Out_buffer = ""
            Out_buffer = RMISMain.objComm.Input
            RMISMain.objComm.Output = Cmd_send
            Out_buffer = ""
            TimeOut = False
            Timer1.Start()
            Do While Len(Out_buffer) <= 0 And TimeOut = False
                Application.DoEvents()
                Out_buffer = RMISMain.objComm.Input
            Loop
            Do
            Loop Until Timer.wait_for_milli_seconds(250)
            Out_buffer = Out_buffer & RMISMain.objComm.Input
            TimeOut = False
            Timer1.Stop()
            LogGen(Out_buffer, "Reply Data")
            Dim idx As String = Chr(16) & Chr(16)
            ' Collapses each doubled Chr(16) into a single one before the reply is checked.
            Out_buffer = Replace(Out_buffer, idx, Chr(16))
            Dim NeedPoll As Boolean
            Dim PollCntr As Integer
            NeedPoll = frmBSAPMain.Check_NeedPoll(Out_buffer)

            ' Each poll round swaps in G_Response, calls UP_ACK_Routing and checks again. PollCntr
            ' ends as the number of rounds run, e.g. 0 if no poll was needed, 1 if the first
            ' swapped-in reply cleared NeedPoll, 3 after three rounds.
            For PollCntr = 0 To 2
                If NeedPoll = True Then
                    Out_buffer = G_Response
                    UP_ACK_Routing()
                    NeedPoll = frmBSAPMain.Check_NeedPoll(Out_buffer)
                Else
                    Exit For
                End If
            Next
            idx = Chr(16) & Chr(16)
            ' A shorter buffer counts as a failed attempt, and the loop sends the read again.
            If Len(Out_buffer) > 18 Then 'here actual response of 4003 command is 18 chars so we can set 18 cond (search actual cmd reply first) 

                ' A swapped-in G_Response hasn't had its doubled Chr(16) bytes collapsed yet, so
                ' that is done here only when PollCntr shows a swap happened.
                If PollCntr > 0 Then Out_buffer = Replace(Out_buffer, idx, Chr(16))
                value = frmBSAPMain.MagnifyAddressResponse(Out_buffer)
                ' value is a string; a reading equal to 1 gives the button its on text, and
                ' anything else gives its off text.
                If value = 1 Then
                    button.Text = Trim(logical_on(button_num))
                Else
                    button.Text = Trim(logical_off(button_num))
                End If
                Exit For
            End If
        Next

        ' All four attempts failed, so the link is marked off-line and the port is closed.
        If index > 3 Then
            MsgBox("Error occured in communication")
            connected = False
            Panel1.Enabled = True
            Panel2.Visible = False
            Me.UseWaitCursor = False
            RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
            RMISMain.ToolStripStatusLabel3.BackColor = Color.GreenYellow
            If modem Then
                If RMISMain.objComm.PortOpen Then
                    ' On a modem link, +++ enters command mode, then after 1.5 s ath hangs up
                    ' before the port is closed.
                    RMISMain.objComm.Output = "+++"
                    Do
                    Loop Until Timer.wait_for_milli_seconds(1500)
                    RMISMain.objComm.Output = "ath" & vbCr
                    RMISMain.objComm.PortOpen = False
                End If
            ElseIf RMISMain.objComm.PortOpen Then
                RMISMain.objComm.PortOpen = False
            End If
            request_in_progress = False
            Exit Sub
        End If

        ' The success path restores the panels and cursor and frees the guard for the next click.
        Panel1.Enabled = True
        Panel2.Visible = False
        Me.UseWaitCursor = False
        request_in_progress = False
    End Sub
#End Region

End Class
