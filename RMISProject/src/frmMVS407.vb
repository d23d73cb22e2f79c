' Edits and calibrates one MVS point's parameters through the connection that frmmain handles.
' btnApply_Click gathers text boxes and radio-button bit strings into an array indexed by
' parameter number. It fills the gaps from the last-read para_val, lists the indices that differ,
' writes them with opcode 181, reads back with opcode 167 and reloads through LoadPara. While the
' Calibration tab is shown, Timer1 polls parameters 3, 8, 9 and 10 with opcode 180, and Freeze
' writes 2 to parameter 3. DP calibration sends a command through parameters 28 and 29, and Timer2
' polls parameter 31 until the shared flags to_stop or IsDone stop it.
Partial Public Class frmMVS407
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only indices that differ from the last-read values are sent, so a parameter the user did not
    ''' touch is never rewritten.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' para_i and chanpara have slots 0 to 101, so a parameter number above 101 throws and ends
        ' up in the Catch.
        Dim para_i(101) As String, change As Integer, d As Control
        Dim enum_j As Integer, i1 As Integer, com_out As String, chanpara(101) As String
        Try
            change = 0 : i1 = 0 : com_out = ""

            Me.UseWaitCursor = True
            'set the progress indicator
            Prg1.Visible = True : Prg1.Value = 0
            ''increment the progress indicator
            Prg1.Value = Prg1.Value + 20

            ' The part of each text box name after its first character is the parameter number, so
            ' a box named T12 fills para_i(12); a non-numeric tail fails the implicit Integer
            ' conversion and throws.
            For Each d In GroupBox1.Controls
                If TypeOf d Is CommonControls.Textbox Then
                    enum_j = Mid(d.Name, 2)
                    para_i(enum_j) = d.Text
                End If
            Next
            For Each d In GroupBox2.Controls
                If TypeOf d Is CommonControls.Textbox Then
                    enum_j = Mid(d.Name, 2)
                    para_i(enum_j) = d.Text
                End If
            Next
            For Each d In GroupBox5.Controls
                If TypeOf d Is CommonControls.Textbox Then
                    enum_j = Mid(d.Name, 2)
                    para_i(enum_j) = d.Text
                End If
            Next
            para_i(0) = T0.Text
            para_i(4) = T4.Text
            For Each d In GroupBox9.Controls
                If TypeOf d Is CommonControls.Textbox Then
                    enum_j = Mid(d.Name, 2)
                    para_i(enum_j) = d.Text
                End If
            Next
            For Each d In GroupBox10.Controls
                If TypeOf d Is CommonControls.Textbox Then
                    enum_j = Mid(d.Name, 2)
                    para_i(enum_j) = d.Text
                End If
            Next
            For Each d In GroupBox11.Controls
                If TypeOf d Is CommonControls.Textbox Then
                    enum_j = Mid(d.Name, 2)
                    para_i(enum_j) = d.Text
                End If
            Next

            ' The bar wraps to zero when the next step would reach Maximum, so repeated steps
            ' never overflow it; with a Maximum of 100 and a value of 80, 80+20 reaches 100, so
            ' the value resets to 0 and then becomes 20.
            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
            ''increment the progress indicator
            Prg1.Value = Prg1.Value + 20

            ' Builds the eight-character bit string for parameter 34: "0", two bits from the R34_5
            ' group, the R34_4_1 bit, "000", then "0" when R34_0_0 is checked and "1" when it is
            ' not; R34_5_1 and R34_4_1 checked with R34_0_0 clear gives "01010001". If no R34_5
            ' button is checked, the string is only six characters.
            com_out = "" : com_out = "0"
            If R34_5.Checked Then
                com_out = com_out & "00"
            ElseIf R34_5_2.Checked Then
                com_out = com_out & "01"
            ElseIf R34_5_1.Checked Then
                com_out = com_out & "10"
            ElseIf R34_5_3.Checked Then
                com_out = com_out & "11"
            End If
            If R34_4_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If

            com_out = com_out & "000"

            If R34_0_0.Checked Then
                com_out = com_out & "0"
            Else
                com_out = com_out & "1"
            End If
            para_i(34) = com_out
            para_i(4) = T4.Text
            Dim para_val2 As String
            para_val2 = para_val(2)
            com_out = ""

            If R2_4_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If

            ' Characters 1 to 3 and 8 come from the last-read value, character 4 from R2_4_1 and
            ' characters 5 to 7 from the three check boxes.
            com_out = Mid(para_val(2), 1, 3) & com_out
            If R2_3_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If
            If R2_2_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If
            If R2_1_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If
            ' The eighth character is carried over unchanged; if para_val(2) is shorter than eight
            ' characters, Mid returns "" and the result is shorter.
            com_out = com_out & Mid(para_val(2), 8, 1)
            para_i(2) = com_out
            ' If neither R30 nor R31 is checked, para_i(3) stays Nothing and is later filled from
            ' para_val(3), so it does not count as a change.
            If R30.Checked Then
                para_i(3) = 0
            ElseIf R31.Checked Then
                para_i(3) = 1
            End If
            ' Parameter 40 keeps the first three characters and everything from the fifth
            ' character on, and only the fourth character follows R40_4_1; for example "10100110"
            ' becomes "10110110" when the box is checked.
            com_out = Mid(para_val(40), 1, 3)
            If R40_4_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If
            com_out = com_out & Mid(para_val(40), 5)
            para_i(40) = com_out
            com_out = Mid(para_val(46), 1, 3)
            If R46_4_1.Checked Then
                com_out = com_out & "1"
            Else
                com_out = com_out & "0"
            End If
            com_out = com_out & Mid(para_val(46), 5)
            para_i(46) = com_out
            ' Copying the new text back into para_val(47) makes the comparison below match slot 47
            ' against itself.
            para_val(47) = para_i(47)

            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
            ''increment the progress indicator
            Prg1.Value = Prg1.Value + 20
            ' In VB a String equals Nothing when it is empty too, so cleared text boxes also take
            ' their last-read value instead of being sent empty.
            For enum_j = 0 To para_val.Length - 1
                If para_i(enum_j) = Nothing Then
                    para_i(enum_j) = para_val(enum_j)
                End If
            Next
            ' Each differing index is appended to chanpara in ascending order and counted in
            ' change; if only 34 and 40 differ, chanpara holds "34" and "40" and change is 2.
            For enum_j = 0 To para_val.Length - 1
                If para_i(enum_j) = Trim(para_val(enum_j)) Then
                Else
                    change = change + 1
                    chanpara(i1) = enum_j
                    i1 = i1 + 1
                End If
            Next
            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
            ''increment the progress indicator
            Prg1.Value = Prg1.Value + 20

            ' Nothing is sent and no message is shown when nothing differs or when there is no
            ' connection.
            If change = 0 Then ''nothing
            Else
                If common.connected Then
                    ' Answering No skips the write and calls LoadPara, which replaces the user's
                    ' edits with the stored values.
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmmain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' frmmain's response state (full_response, All_Recd, Second_Req) is reset
                        ' before each request so that a new reply is not merged with the previous
                        ' one.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        ''increment the progress indicator
                        Prg1.Value = Prg1.Value + 20
                        ' Opcode 181 takes the list of changed indices, their count and the full
                        ' value array, and it reads each value from para_i at the listed index.
                        com_out = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, chanpara, change, para_i)
                        LogGen(com_out, "Change MVS value Request")
                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        ''increment the progress indicator
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(com_out)
                        frmmain.full_response = ""
                        frmmain.All_Recd = True : frmmain.Second_Req = False
                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        ''increment the progress indicator
                        Prg1.Value = Prg1.Value + 20
                        ' The read-back covers MVSTotPara parameters from MVSStart; the refreshed
                        ' values are loaded and "Changed" is shown only if the connection still
                        ' holds afterwards.
                        com_out = obj.ROCOpCode167(MVSPt, MVSLogicNum, MVSTotPara, MVSStart)
                        LogGen(com_out, "Get MVS value Request")

                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        ''increment the progress indicator
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(com_out)
                        If common.connected Then
                            If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                            ''increment the progress indicator
                            Prg1.Value = Prg1.Value + 20
                            LoadPara()

                            MsgBox("Changed")
                        End If
                    Else
                        If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                        ''increment the progress indicator
                        Prg1.Value = Prg1.Value + 20
                        LoadPara()
                    End If
                End If
            End If

        Catch ex As Exception
            ' Errors are only logged; the cleanup below still restores the bar, the cursor and the
            ' treeview.
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Re-reads the point from the device only while connected; the cursor and the treeview are
    ''' restored after the Try, so they also recover after an error.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            If common.connected Then
                Me.UseWaitCursor = True
                'disable the treeview so that the user cannot select a point while this code is running
                frmmain.trvNode.Enabled = False
                Application.DoEvents()
                'set the progress indicator
                Prg1.Visible = True : Prg1.Value = 0
                ' increment the progress indicator
                Prg1.Value = Prg1.Value + 20
                frmmain.openMenu()
                If (Prg1.Value + 20 >= Prg1.Maximum) Then Prg1.Value = 0
                'increment the progress indicator
                Prg1.Value = Prg1.Value + 20
                LoadPara()

                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try
        Me.UseWaitCursor = False
        'eneable treeview when finished
        frmmain.trvNode.Enabled = True
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Filters KeyPress on the numeric boxes: digits and backspace (code 8) pass, a single "." and
    ''' a single "-" are allowed anywhere in the text, and any other key is swallowed by setting
    ''' KeyChar to Chr(0). And binds tighter than Or, so the test means "a digit, or backspace".
    ''' With "12.5" already typed, numdot is 1 and another "." is dropped.
    ''' </summary>
    Private Sub textbox_validation(sender As Object, e As KeyPressEventArgs) Handles T45.KeyPress, T44.KeyPress, T43.KeyPress, T42.KeyPress, T39.KeyPress, T38.KeyPress, T37.KeyPress, T36.KeyPress, T31.KeyPress
        Dim n As Integer, i As Integer, numdot As Integer, numminus As Integer, textz() As Char
        Try
            textz = sender.text
            n = sender.text.length
            numdot = 0 : numminus = 0

            For i = 0 To n - 1
                If textz(i) = "." Then
                    numdot = numdot + 1
                End If
            Next
            For i = 0 To n - 1
                If textz(i) = "-" Then
                    numminus = numminus + 1
                End If
            Next

            If e.KeyChar.ToString() >= "0" And e.KeyChar.ToString() <= "9" Or (Asc(e.KeyChar.ToString()) = 8) Then
            ElseIf e.KeyChar = "." Then
                If numdot >= 1 Then e.KeyChar = Chr(0)
            ElseIf e.KeyChar = "-" Then
                If numminus >= 1 Then e.KeyChar = Chr(0)
            Else
                e.KeyChar = Chr(0)
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()

    End Sub
    ''' <summary>
    ''' Leaving the Calibration tab writes 1 ("Normal Poll") to parameter 3 and clears IsFreeze.
    ''' Entering it sets IsCalib to False and starts Timer1, so IsCalib = False means the
    ''' Calibration tab is active. Tabs are matched by their Text, and LastTag remembers the
    ''' previous one.
    ''' </summary>
    Private Sub TabControlEX1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlEX1.SelectedIndexChanged
        Dim a(10) As String, b(10) As String, com_out As String
        Try
            If LastTag = "Calibration" Then
                IsFreeze = False
                ' The single-entry change list has the parameter number in a(0) and the value
                ' stored at b(3), the same layout that btnApply_Click uses.
                a(0) = 3 : b(3) = 1
                com_out = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, a, 1, b)
                frmmain.R_ReqResp(com_out)
            End If

            If CType(TabControlEX1.SelectedTab, Control).Text = "Calibration" Then
                IsCalib = False
                Timer1.Start()
            Else : IsCalib = True
            End If
            LastTag = CType(TabControlEX1.SelectedTab, Control).Text

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "TabControlEX1_SelectedIndexChanged", Now)
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' The timer is stopped while the request runs so ticks cannot overlap. It restarts,
            ' after an error too, only while on the Calibration tab and not frozen.
            Timer1.Stop()
            ' GetData rethrows its errors, so they reach the Catch below, which also decides
            ' whether polling restarts.
            GetData()
            If (IsCalib = False And IsFreeze = False) Then
                Timer1.Start()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer1_Tick", Now)
            If (IsCalib = False And IsFreeze = False) Then Timer1.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Reads status, mode and the three readings (parameters 3, 8, 9 and 10) with opcode 180, then
    ''' shows them through LoadCalib.
    ''' </summary>
    Private Sub GetData()
        Dim paralist As New ArrayList, com_op As String

        Try
            paralist.Add(3)
            paralist.Add(8)
            paralist.Add(9)
            paralist.Add(10)
            com_op = obj.ROCOpCode180(MVSPt, MVSLogicNum, paralist, Nothing)
            frmmain.All_Recd = True : frmmain.full_response = "" : frmmain.Second_Req = False
            frmmain.R_ReqResp(com_op)
            LoadCalib()
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mode 2 in calib_val(3) enables the calibration and zero buttons and disables Freeze; every
    ''' other mode does the opposite. Values outside 0 to 6 leave L3 unchanged.
    ''' </summary>
    Private Sub LoadCalib()
        Try

            If calib_val(3) = 2 Then
                btnFreeze.Enabled = False
                btnDPCalib.Enabled = True
                btnSPCalibrate.Enabled = True
                btnTemp.Enabled = True
                btnDPZero.Enabled = True
                btnSPZero.Enabled = True
                btnTempZero.Enabled = True
            Else
                btnFreeze.Enabled = True
                btnDPCalib.Enabled = False
                btnSPCalibrate.Enabled = False
                btnTemp.Enabled = False
                btnDPZero.Enabled = False
                btnSPZero.Enabled = False
                btnTempZero.Enabled = False
            End If

            If calib_val(3) = 0 Then
                L3.Text = "Off Scan"
            ElseIf calib_val(3) = 1 Then
                L3.Text = "Normal Poll"
            ElseIf calib_val(3) = 2 Then
                L3.Text = "Input Freeze"
            ElseIf calib_val(3) = 3 Then
                L3.Text = ""
            ElseIf calib_val(3) = 4 Then
                L3.Text = "Poll for Configuration"
            ElseIf calib_val(3) = 5 Then
                L3.Text = "Set Text and Address"
            ElseIf calib_val(3) = 6 Then
                L3.Text = "Calibrate"
            End If
            L8.Text = calib_val(8) : L9.Text = calib_val(9) : L10.Text = calib_val(10)
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' IsFreeze is set only after Freeze returns, so Timer1 stops restarting at its next tick; if
    ''' Freeze throws, IsFreeze stays False.
    ''' </summary>
    Private Sub btnFreeze_Click(sender As Object, e As EventArgs) Handles btnFreeze.Click
        Try
            Application.DoEvents()
            Freeze()
            IsFreeze = True
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnFreeze_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Writes mode 2 to parameter 3, then reads parameters 3, 8, 9 and 10 again, so the buttons
    ''' follow the mode the device reports rather than the mode requested.
    ''' </summary>
    Private Sub Freeze()
        Dim data As New ArrayList, com_out As String, a(10) As String, b(10) As String

        Try
            a(0) = 3 : b(3) = 2
            com_out = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, a, 1, b)
            frmmain.R_ReqResp(com_out)

            com_out = ""
            frmmain.full_response = "" : frmmain.All_Recd = True : frmmain.Second_Req = False

            data.Add(3)
            data.Add(8)
            data.Add(9)
            data.Add(10)
            com_out = obj.ROCOpCode180(MVSPt, MVSLogicNum, data, Nothing)
            frmmain.R_ReqResp(com_out)
            LoadCalib()
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Clears the flags for every calibration step, loads the five DP points (parameters 13 to 17)
    ''' into DPMin to DPMax and sends command 1 with mode 6. It then opens the entry panel with T31
    ''' set to DPMin and starts Timer2 polling.
    ''' </summary>
    Private Sub btnDPCalib_Click(sender As Object, e As EventArgs) Handles btnDPCalib.Click
        Try
            IsDp = True : IsSp = False : IsTemp = False : IsDPZero = False : IsSPZero = False
            IsTempZero = False : to_stop = False : IsZero = False : IsMax = False
            IsMid1 = False : IsMid2 = False : IsMid3 = False
            Dim paralist As New ArrayList, com_op As String
            paralist.Add(13)
            paralist.Add(14)
            paralist.Add(15)
            paralist.Add(16)
            paralist.Add(17)
            com_op = obj.ROCOpCode180(MVSPt, MVSLogicNum, paralist, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True : frmmain.Second_Req = False
            frmmain.R_ReqResp(com_op)
            DPMin = calib_val(13) : DPMid1 = calib_val(14) : DPMid2 = calib_val(15) : DPMid3 = calib_val(16) : DPMax = calib_val(17)
            CalibCmd(1, 6)

            Label32.Visible = True : T31.Visible = True : btnCancel.Visible = True : Panel3.Visible = True
            IsDone = False
            btnCalib.Text = "Set Zero"
            DataGridView1.Rows.Clear()
            Panel1.Enabled = False
            T31.Text = DPMin
            Timer2.Start()
            btnDone.Visible = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDpCalib_lick", Now)
        End Try
    End Sub

    ''' <summary>
    ''' L31_1 shows how far the live reading is from the entered value, as a percent of DPMax; a
    ''' live 50.2, an entered 50 and a DPMax of 100 give "0.2000".
    ''' </summary>
    Private Sub DpCalib()
        Dim paralist As New ArrayList, com_op As String
        Try
            paralist.Add(31)
            com_op = obj.ROCOpCode180(MVSPt, MVSLogicNum, paralist, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True : frmmain.Second_Req = False
            frmmain.R_ReqResp(com_op)
            L31.Text = calib_val(31)
            L31_1.Text = Format((Val(L31.Text) - Val(T31.Text)) / DPMax * 100, "#0.0000")
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Polls until to_stop or IsDone is set. On a cancel while still on the Calibration tab, it
    ''' sends command 1 with mode 7 before closing the panel. Unlike Timer1, it restarts after every
    ''' error, whatever the flags.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Timer2.Stop()
            DpCalib()
            If to_stop = False And IsDone = False Then
                Timer2.Start()
            Else
                If to_stop = True Then
                    If IsCalib = False Then
                        CalibCmd(1, 7)

                        MsgBox("Calibration Cancelled by user and previous values restored", vbInformation)
                    End If
                End If

                Panel3.Visible = False
                Panel1.Enabled = True

            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer2_Tick", Now)
            Timer2.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Only raises to_stop; Timer2 acts on it at its next tick, after one more poll.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            to_stop = True
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnCancel_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' ParaValues1 lists the two parameter numbers, 28 and 29, and ParaNames1 holds their values at
    ''' those same indices, which is the index-plus-value layout that opcode 181 reads. Errors go
    ''' back to the caller.
    ''' </summary>
    Private Sub CalibCmd(CmdType, CmdMode)
        Dim com_op As String
        Dim ParaValues1(30) As String, ParaNames1(30) As String
        Try
            ParaValues1(0) = 28
            ParaNames1(28) = CmdType
            ParaValues1(1) = 29
            ParaNames1(29) = CmdMode
            frmmain.full_response = ""
            frmmain.All_Recd = True : frmmain.Second_Req = False
            com_op = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, ParaValues1, 2, ParaNames1)
            frmmain.R_ReqResp(com_op)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
