' Displays and edits the parameters of one analog input point, using the shared para_val array as
' the working copy of the device values indexed by parameter number. LoadPara spreads para_val
' into text boxes named by a letter plus that index. It also decodes the bit string at index 15
' into radio buttons and the one at 16 into a status text, and copies calibration entries into
' calib_val. btnApply reverses this: it rebuilds a full value array, sends only the changed
' indexes with ROCOpcode181, reads the point back with ROCOpCode167 and reloads. Leaving the
' Calibration tab sends a one-parameter write of its own.
Partial Public Class frmAIValue_107
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indexed by the number after the first character of each text box name, so T19 reads and
    ''' writes para_val(19). Index 15 holds an eight-character 0/1 string of alarm and mode flags.
    ''' </summary>
    Public Shared para_val(101) As String
    ''' <summary>
    ''' Filled by LoadPara with indexes 14 to 29, 34 and 35 of para_val; no other entries are set in
    ''' this form.
    ''' </summary>
    Public Shared calib_val(101) As String

    ''' <summary>
    ''' Does the same cleanup as FormClosing, so either path leaves the main title without a node
    ''' name and ischild False.
    ''' </summary>
    Private Sub frmAIValue_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlRemoved
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmAIValue_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmAIValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' While this form is open, the main title shows the selected node and ischild is True,
            ' until FormClosing or ControlRemoved resets both.
            RMISMain.Text = "Remote Management Information System " & Node.Text
            TabControlEX1.SelectTab(0)
            ischild = True
            set_right()
            ' Shown only for FB407, matching LoadPara and btnApply, which read and write position
            ' 6 of the flag string from R1520 only for that product.
            If Product = "FB407" Then
                GroupBox8.Visible = True
            Else
                GroupBox8.Visible = False
            End If

            LoadPara()

            Timer2.Stop()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmAIValue_Load", Now)
        End Try
    End Sub

    Private Sub R1500_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1500.CheckedChanged
        Try
            ' LoadPara checks R1500 when position 8 of para_val(15) is 0, so loading that flag
            ' also locks T19.
            If R1500.Checked = True Then
                T19.Enabled = False
            Else
                T19.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "R1500_CheckedChanged", Now)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' Re-enables the main form before closing so it is usable again once this one is gone.
            frmmain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Builds temp_val as the full set of wanted parameter values and compares it with para_val. If
    ''' anything differs and the link is up, it writes the differences and reads the point back.
    ''' temp_change lists the changed indexes in ascending order and changelist counts them. Both
    ''' are passed to ROCOpcode181 together with temp_val.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim i As Integer
        Dim obj_cont As Control
        Dim tempstr As String
        Dim changelist As Integer
        Dim temp_change(101) As String
        Dim iCount As Integer
        Dim temp_val(101) As String
        Dim alarm_status As String
        Try
            changelist = 0
            alarm_status = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' The bar advances by 20 per stage. Before each further step it wraps to 0 if adding
            ' 20 would reach Maximum; with Maximum 100, a value of 80 wraps to 0 and then becomes
            ' 20.
            Prg1.Value = Prg1.Value + 20
            For Each obj_cont In TableLayoutPanel1.Controls
                If TypeOf obj_cont Is CommonControls.Textbox Then
                    ' Mid drops the first letter and the rest converts implicitly to the index, so
                    ' T19 fills temp_val(19); a name whose rest is not a number throws and is
                    ' logged by the Catch.
                    i = Mid(obj_cont.Name, 2)
                    temp_val(i) = obj_cont.Text
                End If

            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            For Each obj_cont In TableLayoutPanel2.Controls
                If TypeOf obj_cont Is CommonControls.Textbox Then
                    i = Mid(obj_cont.Name, 2)
                    temp_val(i) = obj_cont.Text
                End If

            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            For Each obj_cont In TableLayoutPanel3.Controls
                If TypeOf obj_cont Is CommonControls.Textbox Then
                    i = Mid(obj_cont.Name, 2)
                    temp_val(i) = obj_cont.Text
                End If

            Next
            ' Builds the flag string for parameter 15 in the order LoadPara reads it. The
            ' positions are: 1 R1570, 2-3 the four-way group, 4 R1541, 5 R1530, 6 R1520 (FB407
            ' only, otherwise always 0), 7 R1511 and 8 R1500. In each pair, the named button gives
            ' 0. Example: R1571, R156, R1541, R1531, not FB407, R1510 and R1500 give 11001010.
            alarm_status = ""
            If R1570.Checked = True Then
                alarm_status = "0"
            Else
                alarm_status = "1"
            End If

            If R1565.Checked = True Then
                alarm_status = alarm_status & "00"
            ElseIf R155.Checked = True Then
                alarm_status = alarm_status & "01"
            ElseIf R156.Checked = True Then
                alarm_status = alarm_status & "10"
            ElseIf R1556.Checked = True Then
                alarm_status = alarm_status & "11"
            End If

            If R1541.Checked = True Then
                alarm_status = alarm_status & "0"
            Else
                alarm_status = alarm_status & "1"
            End If

            If R1530.Checked = True Then
                alarm_status = alarm_status & "0"
            ElseIf R1531.Checked = True Then
                alarm_status = alarm_status & "1"
            End If

            If Product = "FB407" Then
                If R1520.Checked = True Then
                    alarm_status = alarm_status & "0"
                Else
                    alarm_status = alarm_status & "1"
                End If

            Else
                alarm_status = alarm_status & "0"
            End If

            If R1511.Checked = True Then
                alarm_status = alarm_status & "0"
            Else
                alarm_status = alarm_status & "1"
            End If

            If R1500.Checked = True Then
                alarm_status = alarm_status & "0"
            Else
                alarm_status = alarm_status & "1"
            End If
            temp_val(15) = alarm_status


            ' Val turns a non-numeric T19 into 0; an empty box keeps the stored value below.
            If T19.Text <> "" Then temp_val(19) = Val(T19.Text)
            ' LoadPara shows T2 and T18 divided by 20, so the typed value is scaled back up: 2.5
            ' in T2 is stored as 50.
            If T2.Text <> "" Then temp_val(2) = Val(T2.Text) * 20
            If T18.Text <> "" Then temp_val(18) = Val(T18.Text) * 20
            ' Indexes with no text box, and boxes left empty (an empty string equals Nothing in
            ' VB), take the stored para_val value, so only edited fields can differ.
            For i = 0 To para_val.Length - 1
                If temp_val(i) = Nothing Then
                    temp_val(i) = para_val(i)
                End If
            Next


            ' Each differing index is appended to temp_change; iCount starts at 0 and stays equal
            ' to changelist.
            For i = 0 To para_val.Length - 1
                If temp_val(i) <> Trim(para_val(i)) Then
                    changelist = changelist + 1
                    temp_change(iCount) = i
                    iCount = iCount + 1
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' Nothing is sent when no value changed or when not connected; the cursor, bar and
            ' node tree are still reset after the Try.
            If Not changelist = 0 Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        ' The node tree is locked during the exchange, and DoEvents lets the UI
                        ' repaint before the requests run; it is re-enabled after the Try even if
                        ' an error was logged.
                        frmmain.trvNode.Enabled = False
                        System.Windows.Forms.Application.DoEvents()

                        ' frmmain's response fields are cleared before each request, here and
                        ' again before the read-back.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20

                        tempstr = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, temp_change, changelist, temp_val)
                        LogGen(tempstr, "Change AI value Request")

                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(tempstr)

                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' Reads the point's parameters back after the write. The connected check
                        ' below limits the success message and reload to the case where the link
                        ' is still up after both requests.
                        tempstr = obj.ROCOpCode167(AIPt, AILogicNum, AITotPara, AIStart)
                        LogGen(tempstr, "Get AI value Request")
                        frmmain.R_ReqResp(tempstr)
                        If connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            MsgBox("Changed")
                            LoadPara()
                        End If
                    Else
                        ' Declining discards the edits by redrawing the form from para_val.
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        LoadPara()
                    End If

                End If
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after success and after a logged error alike, since the Catch does not rethrow.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Redraws every field from para_val and refreshes calib_val. Errors are rethrown, so the
    ''' calling handler's SystemErrorLog records them under its own name.
    ''' </summary>
    Public Sub LoadPara()
        Dim obj_cont As Control
        Dim temp As Integer
        Dim temp_val As String
        Try
            For Each obj_cont In TableLayoutPanel1.Controls
                If TypeOf obj_cont Is CommonControls.Textbox Then
                    temp = Mid(obj_cont.Name, 2)
                    obj_cont.Text = para_val(temp)
                End If

            Next
            For Each obj_cont In TableLayoutPanel2.Controls
                If TypeOf obj_cont Is CommonControls.Textbox Then
                    temp = Mid(obj_cont.Name, 2)
                    obj_cont.Text = para_val(temp)
                End If

            Next

            For Each obj_cont In TableLayoutPanel3.Controls
                If TypeOf obj_cont Is CommonControls.Textbox Then
                    temp = Mid(obj_cont.Name, 2)
                    obj_cont.Text = para_val(temp)
                End If

            Next
            temp_val = para_val(15)
            ' Positions are read in the order btnApply writes them. Each one-character digit is
            ' compared to a number by implicit conversion, so 0 selects the first radio of the
            ' pair and anything else selects the second.
            If Mid(temp_val, 1, 1) = 0 Then
                R1570.Checked = True
            Else
                R1571.Checked = True
            End If
            temp_val = para_val(15)
            If Mid(temp_val, 4, 1) = 0 Then
                R1541.Checked = True
            Else
                R1540.Checked = True
            End If
            temp_val = para_val(15)
            If Mid(temp_val, 7, 1) = 0 Then
                R1511.Checked = True
            Else
                R1510.Checked = True
            End If
            ' Position 6 is read only for FB407; otherwise R1520 and R1521 keep their state, and
            ' btnApply writes 0 there.
            If Product = "FB407" Then
                If Mid(temp_val, 6, 1) = 0 Then
                    R1520.Checked = True
                Else
                    R1521.Checked = True
                End If

            End If

            temp_val = para_val(15)
            If Mid(temp_val, 5, 1) = 0 Then
                R1530.Checked = True
            Else
                R1531.Checked = True
            End If
            temp_val = para_val(15)
            If Mid(temp_val, 8, 1) = 0 Then
                R1500.Checked = True
            Else
                R1501.Checked = True
            End If
            temp_val = para_val(15)
            ' Positions 2 and 3 together pick one of four radios: 00 R1565, 01 R155, 10 R156, 11
            ' R1556; any other pair leaves the group unchanged.
            If Mid(temp_val, 2, 1) = 0 And Mid(temp_val, 3, 1) = 0 Then
                R1565.Checked = True
            ElseIf Mid(temp_val, 2, 1) = 0 And Mid(temp_val, 3, 1) = 1 Then
                R155.Checked = True
            ElseIf Mid(temp_val, 2, 1) = 1 And Mid(temp_val, 3, 1) = 0 Then
                R156.Checked = True
            ElseIf Mid(temp_val, 2, 1) = 1 And Mid(temp_val, 3, 1) = 1 Then
                R1556.Checked = True
            End If
            ' para_val(16) is a status bit string, and the first 1 from the left decides the text,
            ' so 01001000 shows Point Fail even though position 5 is also set.
            temp_val = para_val(16)
            If Mid(temp_val, 1, 1) = 1 Then
                T16.Text = "Manual Mode"
            ElseIf Mid(temp_val, 2, 1) = 1 Then
                T16.Text = "Point Fail"
            ElseIf Mid(temp_val, 3, 1) = 1 Then
                T16.Text = ""
            ElseIf Mid(temp_val, 4, 1) = 1 Then
                T16.Text = "Rate Alarm"
            ElseIf Mid(temp_val, 5, 1) = 1 Then
                T16.Text = "High High Alarm"
            ElseIf Mid(temp_val, 6, 1) = 1 Then
                T16.Text = "High Alarm"
            ElseIf Mid(temp_val, 7, 1) = 1 Then
                T16.Text = "Low Low Alarm"
            ElseIf Mid(temp_val, 8, 1) = 1 Then
                T16.Text = "Low Alarm"
            Else
                T16.Text = ""
            End If
            ' Set again after the panel loops, so T19 shows para_val(19) wherever that box sits.
            T19.Text = para_val(19)
            calib_val(14) = para_val(14)
            calib_val(15) = para_val(15)
            calib_val(16) = para_val(16)
            calib_val(17) = para_val(17)
            calib_val(18) = para_val(18)
            calib_val(19) = para_val(19)
            calib_val(20) = para_val(20)
            calib_val(21) = para_val(21)
            calib_val(22) = para_val(22)
            calib_val(23) = para_val(23)
            calib_val(24) = para_val(24)
            calib_val(25) = para_val(25)
            calib_val(26) = para_val(26)
            calib_val(27) = para_val(27)
            calib_val(28) = para_val(28)
            calib_val(29) = para_val(29)
            calib_val(34) = para_val(34)
            calib_val(35) = para_val(35)
            ' temp_val still holds para_val(16) here, so T161 shows that flag string passed
            ' through bin_to_dec with 128.
            T161.Text = obj.bin_to_dec(temp_val, 128)
            ' Reverses the scaling by 20 that btnApply applies, so a stored 50 shows as 2.5.
            T18.Text = Val(T18.Text) / 20
            T2.Text = Val(T2.Text) / 20
            ' Called last so LoadCalib sees the calib_val entries just copied.
            LoadCalib()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Does nothing when not connected. Otherwise it calls frmmain.openMenu and redraws from
        ' para_val, using the same progress bar and locking pattern as btnApply.
        If connected Then
            Try
                Me.UseWaitCursor = True
                frmmain.trvNode.Enabled = False
                System.Windows.Forms.Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmmain.openMenu()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadPara()
            Catch ex As Exception
                SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
            End Try
            Prg1.Value = Prg1.Maximum
            Prg1.Visible = False
            Me.UseWaitCursor = False
            frmmain.trvNode.Enabled = True
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Restricts the listed boxes to digits, backspace (code 8), one decimal point and one minus
    ''' sign. Counts come from the whole current text, so the minus may land anywhere, and a dot
    ''' inside selected text still blocks a new one.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T14.KeyPress, T6.KeyPress, T7.KeyPress, T2.KeyPress
        Try
            Dim txt_array() As Char = sender.text
            Dim str_length As Integer = sender.text.length
            Dim counter As Integer
            Dim dot_count As Integer
            Dim minus_count As Integer
            dot_count = 0
            minus_count = 0

            For counter = 0 To str_length - 1
                If txt_array(counter) = "." Then
                    dot_count = dot_count + 1
                End If
            Next
            For counter = 0 To str_length - 1
                If txt_array(counter) = "-" Then
                    minus_count = minus_count + 1
                End If
            Next

            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
            ElseIf e.KeyChar = "." Then
                If dot_count >= 1 Then
                    e.KeyChar = ""
                End If
            ElseIf e.KeyChar = "-" Then
                If minus_count >= 1 Then
                    e.KeyChar = ""
                End If
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try

    End Sub
    Private Sub set_right()
        ' Apply stays enabled for admins or for users whose G_IOStatus passes Check_Right with 01.
        If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub


    Private Sub TabControlEX1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlEX1.SelectedIndexChanged
        Dim paramlist_cnt(10) As String
        Dim paramlist_id(10) As String
        Dim str As String
        Try
            ' LastTag holds the previous tab's text, so this block runs when leaving Calibration.
            ' It sends one parameter change through ROCOpcode181 in the argument layout btnApply
            ' uses: a change list holding index 3, a count of 1, and value 1 for parameter 3.
            If LastTag = "Calibration" Then
                IsFreeze = False
                paramlist_cnt(0) = 3

                paramlist_id(3) = 1
                str = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, paramlist_cnt, 1, paramlist_id)
                frmmain.R_ReqResp(str)
            End If
            ' Entering Calibration clears IsCalib and starts Timer1; any other tab sets IsCalib.
            If TabControlEX1.SelectedTab.Text = "Calibration" Then
                IsCalib = False
                Timer1.Start()
            Else
                IsCalib = True
            End If
            ' Recorded after the checks above, so the next switch can tell which tab was left.
            LastTag = TabControlEX1.SelectedTab.Text
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "TabControlEX1_SelectedIndexChanged", Now)
        End Try
    End Sub

End Class
