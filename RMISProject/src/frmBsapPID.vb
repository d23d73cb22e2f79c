' Shows and edits the PID parameters of a BSAP slave over the main window's serial link. LoadPID
' and LoadBoolean fill numeric text boxes, unit labels and on/off buttons from arrays held by
' frmBSAPMain. Each control's array index comes from its name after the first character. btnApply
' writes changed numbers in batches of five and then reloads them from the device. The B12/B13
' buttons open Panel8, where btnOk writes one boolean and reads it back. Every exchange sends on
' RMISMain.objComm and polls its Input until a reply arrives or Timer1 sets TimeOut; the
' exchanging flag blocks overlapping exchanges.
Imports MSCommLib
Imports RMISProject.common
Public Class frmBsapPID
    ''' <summary>
    ''' After LoadPID these refer to frmBSAPMain's arrays, because array assignment copies the
    ''' reference, so a refresh on the main form shows up here.
    ''' </summary>
    Dim para_val(200) As String 'string to store original parameter data
    Dim msd_val(200) As String 'string to store starting msd address
    Dim signal_name(200) As String 'string to store parameter name
    Dim unit_str(200) As String 'string to for unit used to show
    Dim para_val_55(200) As String 'string to store original parameter data
    ''' <summary>
    ''' Filled by LoadBoolean; msd_val_55 supplies the address that btnOk writes to and reads back.
    ''' </summary>
    Dim msd_val_55(200) As String 'string to store starting msd address
    ''' <summary>
    ''' Per-button state text; a value that converts to 1 means the button shows logical_on,
    ''' anything else shows logical_off.
    ''' </summary>
    Dim bool_val(200) As String
    Dim signal_name_55(200) As String 'string to store parameter name
    Dim unit_str_55(200) As String 'string to for unit used to show
    Dim total_para As Integer
    Dim obj As New BSAP
    Dim logical_on(50) As String
    Dim logical_off(50) As String
    ''' <summary>
    ''' The boolean button picked on B12/B13 click; btnOk rewrites its caption from the read-back
    ''' value.
    ''' </summary>
    Dim button As New CommonControls.Button
    Dim button_container As String
    ''' <summary>
    ''' Reply that Check_NeedPoll stores after sending a poll, for btnOk's poll loop to pick up.
    ''' </summary>
    Dim G_Response As String
    Dim button_num As Integer
    ''' <summary>
    ''' Set by Timer1_Tick to end the reply-wait loops; cleared before each wait and again after it.
    ''' </summary>
    Dim TimeOut As Boolean = False
    ''' <summary>
    ''' Guards btnApply, btnOk and btnAuto, whose wait loops call DoEvents and could otherwise start
    ''' a second exchange on the same port.
    ''' </summary>
    Dim exchanging As Boolean = False
    Private Sub frmBsapPID_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title that the Load handler extended with this form's caption.
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub
    Private Sub frmBsapPID_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False
            ' Rights are applied before loading data, so a user without the right sees the values
            ' with Apply disabled.
            set_right()
            LoadPID()
            LoadBoolean()
            ' Sets how long each reply wait may last before Timer1 raises TimeOut.
            Timer1.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBsapPID_Load", Now())
        End Try

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Try
            ' Re-enables the main BSAP form, which is expected to have been disabled while this
            ' form is open.
            frmBSAPMain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now())
        End Try

    End Sub
    Public Sub LoadPID()
        Try
            ' frmBSAPMain must already have read the parameters; these arrays are only referenced,
            ' not re-read.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            For Each c As Control In TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    Dim index As Integer
                    ' Mid(name, 2) drops the first letter, so text box T7 shows para_val(7); a
                    ' name whose rest is not numeric makes CInt throw, and the error is re-thrown
                    ' to the caller.
                    index = CInt(Mid(c.Name, 2))
                    c.Text = para_val(index)
                End If
            Next
            For Each c As Control In TableLayoutPanel2.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(c.Name, 2))
                    c.Text = para_val(index)
                End If
            Next
            For Each c As Control In TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Label Then
                    ' Only labels with names of at most three characters, such as L5 or L12, are
                    ' unit labels; longer names are left as captions.
                    If Len(c.Name) <= 3 Then
                        Dim index As Integer
                        index = CInt(Mid(c.Name, 2))
                        c.Text = unit_str(index)
                    End If

                End If
            Next
            For Each c As Control In TableLayoutPanel2.Controls
                If TypeOf c Is CommonControls.Label Then
                    If Len(c.Name) <= 3 Then
                        Dim index As Integer
                        index = CInt(Mid(c.Name, 2))
                        c.Text = unit_str(index)
                    End If
                End If
            Next

        Catch ex As Exception
            Throw

        End Try
    End Sub
    ''' <summary>
    ''' Sets each boolean button's caption to its on or off text from bool_val, using the same
    ''' index-from-name rule as LoadPID.
    ''' </summary>
    Public Sub LoadBoolean()
        Dim c As New Control
        Try
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55
            bool_val = frmBSAPMain.bool_val
            logical_on = frmBSAPMain.logicalOn
            logical_off = frmBSAPMain.logicalOff
            For Each c In GroupBox1.Controls
                If TypeOf c Is CommonControls.Button Then
                    Dim index As Integer
                    index = CInt(Mid(c.Name, 2))
                    ' CDbl throws on an empty or non-numeric bool_val entry; the exception is
                    ' re-thrown to the caller.
                    If CDbl(bool_val(index)) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
            For Each c In GroupBox2.Controls
                If TypeOf c Is CommonControls.Button Then
                    Dim index As Integer
                    index = CInt(Mid(c.Name, 2))
                    If CDbl(bool_val(index)) = 1 Then
                        c.Text = Trim(logical_on(index))
                    Else
                        c.Text = Trim(logical_off(index))
                    End If
                End If
            Next
        Catch ex As Exception
            Throw

        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim change As Integer
        Dim new_val(200) As String
        Dim original_val(200) As String
        Dim new_value(200) As String
        Dim original_msd(200) As String
        Dim total_rec As Integer
        ' Stops a second Apply while DoEvents inside the send loop is still running.
        If exchanging Then Exit Sub
        exchanging = True
        Try
            change = 0
            Dim message As String = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' The progress bar moves in steps of 20 and wraps: with Maximum 100 and Value 80,
            ' 80+20 reaches 100, so it is reset to 0 and then shows 20.
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' Gathers the current text of every numeric box into new_val at the index taken from
            ' its name.
            For Each c As Control In TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(c.Name, 2))
                    new_val(index) = c.Text
                End If
            Next
            For Each c As Control In TableLayoutPanel2.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(c.Name, 2))
                    new_val(index) = c.Text
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            ' Builds compact lists of only the edited entries; index 0 is skipped. If T3 and T9
            ' changed, entries 0 and 1 hold index, new text and address for 3 and 9, and change
            ' ends as 2.
            For index As Integer = 1 To para_val.Length - 1
                ' The stored value is trimmed before comparing, so padding in the device text does
                ' not count as an edit, while any change in the box text does.
                If new_val(index) <> Trim(para_val(index)) Then
                    change = change + 1
                    ' total_rec starts at 0 by default and counts up with change, so both point
                    ' one past the last filled slot.
                    original_val(total_rec) = index
                    new_value(total_rec) = new_val(index)
                    original_msd(total_rec) = msd_val(index)
                    total_rec = total_rec + 1
                End If
            Next
            Dim multi As Integer
            multi = 5
            ' A non-zero integer is True here, so nothing is sent when no box was edited.
            If change Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The main form's tree is locked while writing so another node cannot be
                        ' selected mid-exchange; it is unlocked after the Try block.
                        frmBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        Dim start As Integer
                        ' Sends in batches of multi: with 7 changes the first pass has a=0, c=5
                        ' and count=5, and the second has a=5, c=10 and count 7-5=2.
                        For start = 0 To change - 1 Step multi
                            Dim a, c As Integer
                            a = start
                            c = start + multi
                            Dim count As Integer
                            count = multi
                            If c > change Then
                                count = change - start
                            End If
                            ' Pauses for wait_time between batches before building the next write.
                            Do
                            Loop Until wait_for_milli_seconds(wait_time)

                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            Dim response_str As String = obj.Write_Mul_value(slaveaddress, new_value, original_msd, 0, a, c, count)
                            LogGen(response_str, "Change Value from Msd address" & a & " TO " & c)
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            ' Reading Input before Output empties any bytes already waiting, so
                            ' they are not taken as the reply.
                            Dim response As String = RMISMain.objComm.Input
                            RMISMain.objComm.Output = response_str
                            response = ""
                            TimeOut = False
                            Timer1.Start()
                            ' Polls the port until some bytes arrive or Timer1 sets TimeOut;
                            ' DoEvents keeps the form responsive and lets the tick be handled.
                            Do While Len(response) <= 0 And Not TimeOut
                                Windows.Forms.Application.DoEvents()
                                response = RMISMain.objComm.Input
                            Loop
                            ' The extra 250 ms pause then second read collect the rest of a reply
                            ' that arrived in parts.
                            Do
                            Loop Until wait_for_milli_seconds(250)
                            response = response & RMISMain.objComm.Input
                            TimeOut = False
                            Timer1.Stop()
                            LogGen(response, "Reply")
                        Next start
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20

                        ' Re-reads the parameters on the main form; because the arrays are shared,
                        ' the LoadPID that follows shows the device values.
                        frmBSAPMain.SelectData()
                        If connected Then
                            'Refresh the data
                            If connected Then
                                If Prg1.Value + 20 >= Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 20
                                LoadPID()
                                MsgBox("Changed")
                            End If
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' When the user declines, the boxes are reset to the last values read,
                        ' discarding the edits.
                        LoadPID()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now())
        End Try
        ' Runs after success or a logged error, so the wait cursor, progress bar, tree lock and
        ' exchanging flag are always reset.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        exchanging = False
        Application.DoEvents()
    End Sub

    Private Sub B12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B12.Click
        Try
            ' Users who are not administrators need the "01" right in G_PIDStatus to change a
            ' boolean.
            If Not G_IsAdmin And Check_Right(G_PIDStatus, "01") = False Then
                Exit Sub
            End If
            If connected Then
                Dim index As Integer
                ' Index comes from the name (B12 gives 12) and picks the on/off texts and address
                ' for this button.
                index = CInt(Mid(B12.Name, 2))
                button = B12
                button_container = "PID Control"
                button_num = index
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B12_Click", Now())
        End Try
    End Sub
    ''' <summary>
    ''' Opens the value-selection panel for the stored button, listing its on text first and off
    ''' text second so the combo index maps to the value btnOk writes.
    ''' </summary>
    Private Sub changeBoolVal()
        Try
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logical_on(button_num)))
            cmbValue.Items.Add(Trim(logical_off(button_num)))
            cmbValue.Text = button.Text

        Catch ex As Exception
            Throw

        End Try
    End Sub

    Private Sub B13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B13.Click
        Try
            If Not G_IsAdmin And Check_Right(G_PIDStatus, "01") = False Then
                Exit Sub
            End If
            If connected Then
                Dim index As Integer
                index = CInt(Mid(B13.Name, 2))
                button = B13
                button_container = "PID Output"
                button_num = index
                changeBoolVal()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B13_Click", Now())
        End Try
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Me.UseWaitCursor = True
            CoilLst = False
            Dim Response_str As String
            Dim Check_poll As Boolean
            Dim Retry_Count As Integer = 0
            Dim Response As String
            Dim poll_str As String
            ' Index 0 is the on text and writes 1, index 1 is the off text and writes 0; with no
            ' selection txtValue keeps its previous text.
            If cmbValue.SelectedIndex = 0 Then
                txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                txtValue.Text = "0"
            End If
            ' Writes the value to the button's address; the reply is only logged, and the value is
            ' checked by the read-back below.
            Response_str = obj.Write_value(slaveaddress, txtValue.Text, msd_val_55(button_num), 1)
            LogGen(Response_str, "Write Value" & txtValue.Text)
            Response = ""
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = Response_str
            Response = ""
            TimeOut = False
            Timer1.Start()
            Do While Len(Response) <= 0 And Not TimeOut
                Windows.Forms.Application.DoEvents()
                Response = RMISMain.objComm.Input
            Loop
            Do
            Loop Until wait_for_milli_seconds(250)
            Response = Response & RMISMain.objComm.Input
            TimeOut = False
            Timer1.Stop()
            LogGen(Response, "Write Value Reply")

            ' The read request is built once and resent on every retry.
            Response_str = obj.get_by_address(slaveaddress, msd_val_55(button_num))
            Do
                ' Retry_Count is checked before each attempt, so up to four reads (counts 0 to 3)
                ' are tried before the link is declared lost.
                If Retry_Count > 3 Then
                    MsgBox("Error occured in communication")
                    connected = False
                    Panel1.Enabled = True
                    Panel8.Visible = False
                    Me.UseWaitCursor = False

                    'initialize the tool strip status bar to offline make status bar RED
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                    'if inernal modem is selected then escape to command mode
                    If modem Then
                        If RMISMain.objComm.PortOpen Then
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
                    ' Leaving here still runs Finally, which clears exchanging; the panel and
                    ' cursor were already reset above.
                    Exit Sub
                Else
                    LogGen(Response_str, "Read Data")
                    Response = ""
                    Response = RMISMain.objComm.Input
                    RMISMain.objComm.Output = Response_str
                    Response = ""
                    TimeOut = False
                    Timer1.Start()
                    Do While Len(Response) <= 0 And Not TimeOut
                        Windows.Forms.Application.DoEvents()
                        Response = RMISMain.objComm.Input
                    Loop
                    Do
                    Loop Until wait_for_milli_seconds(250)
                    Response = Response & RMISMain.objComm.Input
                    TimeOut = False
                    Timer1.Stop()
                    LogGen(Response, "Reply Data")
                    ' Every doubled Chr(16) in the reply is collapsed to a single one before its
                    ' length is judged.
                    poll_str = Chr(16) & Chr(16)
                    Response = Replace(Response, poll_str, Chr(16))
                    Check_poll = Check_NeedPoll(Response)
                    Dim count As Integer = 0
                    ' Each pass takes the reply gathered by Check_NeedPoll, acknowledges it and
                    ' checks again, at most three times.
                    Do While Check_poll And count < 3
                        Response = G_Response
                        UP_ACK_Routing()
                        Check_poll = Check_NeedPoll(Response)
                        count = count + 1
                    Loop
                    poll_str = Chr(16) & Chr(16)
                    ' Only replies longer than 18 characters are taken as holding data; shorter
                    ' ones count as a failed attempt and are retried.
                    If Len(Response) > 18 Then
                        ' The doubled Chr(16) collapse is only repeated when the reply came from
                        ' the poll loop, since the first reply was already collapsed.
                        If count > 0 Then Response = Replace(Response, poll_str, Chr(16))
                        Dim res As String
                        res = frmBSAPMain.MagnifyAddressResponse(Response)
                        ' The decoded value must convert to a number; 1 shows the on text and any
                        ' other number shows the off text.
                        If CDbl(res) = 1 Then
                            button.Text = Trim(logical_on(button_num))
                        Else
                            button.Text = Trim(logical_off(button_num))
                        End If
                        Exit Do
                    End If
                    Retry_Count = Retry_Count + 1
                End If
            Loop
            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now())
        Finally
            exchanging = False
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closes the selection panel without writing anything.
        Panel1.Enabled = True
        Panel8.Visible = False

    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click

        If exchanging Then Exit Sub
        exchanging = True
        Try
            If connected Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                ' Re-reads everything from the device through the main form, then refreshes both
                ' the numeric boxes and the boolean buttons.
                frmBSAPMain.SelectData()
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
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now())
            Prg1.Visible = False
            Me.UseWaitCursor = False
        Finally
            exchanging = False
        End Try
    End Sub
    ''' <summary>
    ''' Filters keys in the numeric boxes T1 to T13 while typing; pasted text is not checked here.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, _
       ByVal e As System.Windows.Forms.KeyPressEventArgs) _
       Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress
        Try
            'allow only numbers, one "." and one "-"
            'All non numeric entries are ignored with the exception of
            'the backspace and the decimal point.
            Dim testChar As Char() = sender.text
            ' sender is late bound, so this relies on the sender being a control with a Text
            ' property.
            Dim t_length As Integer = sender.text.length
            Dim position As Integer
            Dim point_count As Integer = 0
            Dim minus_count As Integer = 0
            ' Counts the points and minus signs already in the box; each may appear once, and the
            ' minus sign's position is not checked.
            For position = 0 To t_length - 1
                If testChar(position) = "." Then
                    point_count = point_count + 1
                End If
            Next position
            For position = 0 To t_length - 1
                If testChar(position) = "-" Then
                    minus_count = minus_count + 1
                End If
            Next position

            ' Digits and backspace (code 8) pass unchanged; a second point or minus sign and every
            ' other key have their KeyChar overwritten.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" _
            Or Asc(e.KeyChar.ToString) = 8 Then
            ElseIf CStr(e.KeyChar) = "." Then
                If point_count >= 1 Then
                    e.KeyChar = ""
                End If
            ElseIf CStr(e.KeyChar) = "-" Then
                If minus_count >= 1 Then
                    e.KeyChar = ""
                End If
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now())
        End Try
    End Sub
    ''' <summary>
    ''' Treats a reply of 11 to 25 characters as needing a poll: it sends a poll, waits wait_time,
    ''' keeps the answer in G_Response for btnOk and returns True; for any other length it returns
    ''' False and sends nothing.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Dim Poll_str As String
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Poll_str = obj.POLL_RTU_New(slaveaddress)
                LogGen(Poll_str, "Check need Pol Req")
                RMISMain.objComm.Output = Poll_str
                ' Clearing the parameter does not affect btnOk's Response variable; the new reply
                ' is passed back only through G_Response.
                Response = ""
                Do
                Loop Until wait_for_milli_seconds(wait_time)
                Response = RMISMain.objComm.Input
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Check_NeedPoll = True
                'if response need poll then send poll up ack find response and call the same function again to check for the response 
            Else
                Check_NeedPoll = False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sends the up-acknowledge poll after a polled reply; the answer is read once after wait_time
    ''' and only logged.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Dim Poll_str As String
        Try
            Poll_str = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(Poll_str, "Up Ack Request")
            RMISMain.objComm.Output = Poll_str
            Dim Ack_Response As String = ""
            Do
            Loop Until wait_for_milli_seconds(wait_time)
            Ack_Response = RMISMain.objComm.Input
            LogGen(Ack_Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub set_right()
        ' Same right check as the boolean buttons; without it the numeric edits cannot be sent.
        If Not G_IsAdmin And Check_Right(G_PIDStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fires once after wait_time; stopping the timer keeps it from ticking again until the next
    ''' wait starts it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub
End Class
