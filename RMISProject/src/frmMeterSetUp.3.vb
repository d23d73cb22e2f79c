' Applies the edits on the meter setup form to a connected device. btnApply_Click gathers each
' parameter value from the text boxes and radio groups into an array indexed by parameter number,
' compares that array with para_val, and sends only the differing indices in one change request
' through obj.ROCOpcode181 and frmmain.R_ReqResp. Parameters 2, 3, 4 and 86 are eight-character
' bit strings built from radio buttons, with untouched positions copied from the current para_val
' value. System values 10 and 2 are checked against sys_val and, when they differ, written
' separately as system-variable points. After writing, the method reads the meter parameters back
' in blocks of 50 and calls LoadPara, then resets the progress bar, the cursor and the frmmain
' tree view whether or not an exception was logged.
Partial Public Class frmMeterSetUp
    Inherits System.Windows.Forms.Form


    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim ret As Integer
        ' all_value holds one string per parameter number (0 to 101), so para_val must have at
        ' most 102 entries for the later loops to stay in range.
        Dim all_value(101), all_tf(101), opcode As String
        ' Newvalues collects the parameter numbers that differ from para_val. FailTags(0) and
        ' MeterSysValue carry the single system-variable write that is sent when value 10 or value
        ' 2 changes.
        Dim Newvalues(101), NewTags(101), FailTags(101), MeterSysValue(101), tempStr As String
        Dim nofo As Integer, counter As Integer, i, p As Integer, newvalcnt, req_len As Integer
        Dim actrl As Control, ds As DataSet, Changeset As Boolean, msid_changed As Boolean

        Try
            Me.UseWaitCursor = True
            Prg1.Visible = True

            Prg1.Value = 0
            ' The progress bar only shows activity. Each step adds 20, and a bar that would reach
            ' Maximum is first reset to 0; with a Maximum of 100, a Value of 80 becomes 0 and then
            ' 20.
            Prg1.Value += 20
            '---------------------------------------
            counter = 0 : nofo = 0 : tempStr = ""
            For Each actrl In TableLayoutPanel1.Controls
                If TypeOf actrl Is CommonControls.Textbox Then
                    ' The parameter number is taken from the control name after its first
                    ' character, so a text box named T15 fills all_value(15). A suffix that is not
                    ' numeric makes CInt throw, which ends the method in the Catch block.
                    i = CInt(Mid(actrl.Name, 2))
                    all_value(i) = actrl.Text
                End If
            Next
            For Each actrl In TableLayoutPanel2.Controls
                If TypeOf actrl Is CommonControls.Textbox Then
                    i = CInt(Mid(actrl.Name, 2))
                    all_value(i) = actrl.Text
                End If
            Next
            For Each actrl In TableLayoutPanel3.Controls
                If TypeOf actrl Is CommonControls.Textbox Then
                    i = CInt(Mid(actrl.Name, 2))
                    all_value(i) = actrl.Text
                End If
            Next
            For Each actrl In GroupBox6.Controls
                If TypeOf actrl Is CommonControls.Textbox Then
                    i = CInt(Mid(actrl.Name, 2))
                    all_value(i) = actrl.Text
                End If
            Next
            For Each actrl In GroupBox7.Controls
                If TypeOf actrl Is CommonControls.Textbox Then
                    i = CInt(Mid(actrl.Name, 2))
                    all_value(i) = actrl.Text
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            ' These text boxes are read by name, so their values apply even if the panel loops
            ' above did not reach them.
            all_value(1) = T1.Text
            all_value(6) = T6.Text
            all_value(44) = T44.Text
            all_value(45) = T45.Text
            all_value(47) = T47.Text
            all_value(59) = T59.Text
            all_value(60) = T60.Text
            all_value(15) = T15.Text : all_value(22) = T22.Text : all_value(13) = T13.Text : all_value(14) = T14.Text
            all_value(20) = T20.Text : all_value(21) = T21.Text : all_value(11) = T11.Text : all_value(8) = T8.Text
            all_value(17) = T17.Text : all_value(16) = T16.Text : all_value(18) = T18.Text : all_value(19) = T19.Text
            all_value(55) = T55.Text : all_value(56) = T56.Text : all_value(90) = T90.Text

            ' If no button in a radio group is checked, the slot stays Nothing and is later filled
            ' from para_val, so that parameter is not treated as changed.
            If R12_0.Checked = True Then
                all_value(12) = 0
            ElseIf R12_1.Checked = True Then
                all_value(12) = 1
            ElseIf R12_2.Checked = True Then
                all_value(12) = 2
            End If

            If R9_0.Checked = True Then
                all_value(9) = 0
            ElseIf R9_1.Checked = True Then
                all_value(9) = 1
            ElseIf R9_2.Checked = True Then
                all_value(9) = 2
            End If

            If R57_1.Checked = True Then
                all_value(57) = 1
            ElseIf R57_3.Checked = True Then
                all_value(57) = 3
            End If
            If R46_0.Checked Then
                all_value(46) = 0
            ElseIf R46_1.Checked Then
                all_value(46) = 1
            End If
            If R58_1.Checked Then
                all_value(58) = 1
            ElseIf R58_0.Checked Then
                all_value(58) = 0
            End If

            ' Parameter 86 has six fixed zero positions, one position chosen by R86_1_0 (checked
            ' gives "0"), and a last position that is always "0".
            tempStr = "000000"

            If R86_1_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            tempStr &= "0"
            all_value(86) = tempStr

            '3
            tempStr = ""
            ' Parameter 3 is built position by position. When R3_4_1 is checked, the fifth
            ' character is copied from the current value. When R3_0_0 is checked, the seventh
            ' character is copied and the eighth is set to "0". A group with nothing checked adds
            ' no characters and shortens the string.
            If R3_7_0.Checked Then tempStr = "0" Else tempStr = "1"
            tempStr &= "0"
            If R3_5_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R3_4_1.Checked Then
                tempStr &= "1"
                tempStr &= Mid(para_val(3), 5, 1)
            ElseIf R3_3_0.Checked Then
                tempStr &= "00"
            ElseIf R3_3_1.Checked Then
                tempStr &= "01"
            End If
            If R3_2_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R3_0_0.Checked Then
                tempStr &= Mid(para_val(3), 7, 1)
                tempStr &= "0"
            ElseIf R3_1_0.Checked Then
                tempStr &= "01"
            ElseIf R3_1_1.Checked Then
                tempStr &= "11"
            End If
            all_value(3) = tempStr

            '4 
            tempStr = ""
            ' Parameter 4 takes seven positions from radio buttons (a checked R4_6_1 writes "0")
            ' and keeps the eighth character of the current value.
            If R4_7_0.Checked Then tempStr = "0" Else tempStr = "1"
            If R4_6_1.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R4_5_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R4_4_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R4_3_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R4_2_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R4_1_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            tempStr &= Mid(para_val(4), 8, 1)
            all_value(4) = tempStr

            '2
            tempStr = ""
            ' Parameter 2 keeps characters 1, 5 and 8 of the current value. Characters 2 and 3
            ' come from the R2_6 group, and characters 4, 6 and 7 come from single buttons. The
            ' string is finished further down, after the system values are read.
            tempStr = Mid(para_val(2), 1, 1)
            If R2_6.Checked Then
                tempStr &= "00"
            ElseIf R2_6_2.Checked Then
                tempStr &= "01"
            ElseIf R2_6_1.Checked Then
                tempStr &= "10"
            ElseIf R2_6_3.Checked Then
                tempStr &= "11"
            End If
            If R2_4_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            tempStr &= Mid(para_val(2), 5, 1)
            If R2_2_0.Checked Then tempStr &= "0" Else tempStr &= "1"
            If R2_1_0.Checked Then tempStr &= "0" Else tempStr &= "1"

            'IIT(Meter Id display Enable)
            MeterSysValue(10) = T10_15.Text
            ' A change to system value 10 is held apart from all_value and sent later as its own
            ' request. newvalcnt = 1 marks that at least one system write is pending.
            If MeterSysValue(10) <> sys_val(10) Then Changeset = True : newvalcnt = 1 : FailTags(0) = 10
            msid_changed = False

            'MSID System val
            MeterSysValue(2) = T2_15.Text
            ' A change to system value 2 (the meter id) sets newvalcnt in the same way, so either
            ' change alone triggers the apply prompt.
            If MeterSysValue(2) <> sys_val(2) Then msid_changed = True : newvalcnt = 1 : FailTags(0) = 2

            ' Appending character 8 of the current value completes the eight-character string for
            ' parameter 2.
            tempStr &= Mid(para_val(2), 8, 1)

            all_value(2) = tempStr

            '43,44
            If T43_1.Text <> para_val(43) Then
                all_value(43) = T43_1.Text
            End If
            If T43.Text <> para_val(43) Then
                all_value(43) = T43.Text
            End If
            If T44_1.Text <> para_val(44) Then
                all_value(44) = T44_1.Text
            End If
            If T44.Text <> para_val(44) Then
                all_value(44) = T44.Text
            End If

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            For i = 0 To para_val.Length - 1
                ' In Visual Basic, an empty string compares equal to Nothing, so a cleared text
                ' box also falls back to the current para_val value and is not sent.
                If all_value(i) = Nothing Then
                    all_value(i) = para_val(i)
                End If
            Next

            'check for different_values
            For i = 0 To para_val.Length - 1
                ' counter and nofo rise together, so Newvalues(0 to counter-1) lists exactly the
                ' changed parameter numbers. For example, if only parameters 3 and 44 differ,
                ' Newvalues holds "3" and "44" and counter is 2.
                If all_value(i) <> para_val(i) Then
                    counter += 1
                    Newvalues(nofo) = i
                    nofo += 1
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            'формат для изменения пар-ров
            If (counter <> 0 Or newvalcnt <> 0) AndAlso connected = True Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    frmmain.trvNode.Enabled = False
                    Application.DoEvents()

                    req_len = MRTotPara
                    frmmain.full_response = ""
                    frmmain.All_Recd = True : frmmain.Second_Req = False

                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value += 20
                    '2.req
                    opcode = obj.ROCOpcode181(MRPt, MRLogicNum, MRDs, Newvalues, counter, all_value)
                    LogGen(opcode, "Change Meter value Request")

                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value += 20

                    frmmain.R_ReqResp(opcode)

                    frmmain.full_response = "" : frmmain.All_Recd = False : frmmain.Second_Req = False
                    p = 0
                    'do till request len
                    While req_len >= 50

                        ret = 50

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        opcode = obj.ROCOpCode167(MRPt, MRLogicNum, ret, p)
                        LogGen(opcode, "Get Meter value Request")

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        frmmain.R_ReqResp(opcode)
                        ' Second_Req is set True only after the first block has been requested.
                        frmmain.Second_Req = True
                        req_len = req_len - ret : p = p + ret
                        counter += 1
                    End While
                    If req_len <= 50 And req_len <> 0 Then
                        frmmain.All_Recd = True
                        counter += 1

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        opcode = obj.ROCOpCode167(MRPt, MRLogicNum, req_len, p)
                        LogGen(opcode, "Get Meter value Request")

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        frmmain.R_ReqResp(opcode)
                    ElseIf req_len = 0 Then
                        frmmain.All_Recd = True
                    End If
                    If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0

                    '-----10
                    If newvalcnt <> 0 Then
                        ' The two system-variable writes share FailTags(0) and a count of 1, so
                        ' FailTags(0) is set to the right parameter number before each send. When
                        ' both values changed, two separate requests go out.
                        If Changeset = True Then

                            FailTags(0) = 10

                            'Meter Id Display Enable
                            frmmain.full_response = ""
                            frmmain.All_Recd = True : frmmain.Second_Req = False
                            Dim cmd As ArrayList = New ArrayList
                            cmd.Add("@roctypeid") : cmd.Add(ROCCommon.RocType)
                            cmd.Add("@pointtype") : cmd.Add(RMISConstant.Constants.PtSystemVar)
                            cmd.Add("@srno") : cmd.Add(FailTags(0))
                            'Get point parameter length and byte and parameter value  from the database
                            ds = DAL.MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, cmd)

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20

                            opcode = obj.ROCOpcode181(RMISConstant.Constants.PtSystemVar, 0, ds, FailTags, newvalcnt, MeterSysValue)
                            LogGen(opcode, "Change contract hour value Request")

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20

                            frmmain.R_ReqResp(opcode)
                        End If

                        '2
                        If msid_changed = True Then
                            FailTags(0) = 2
                            'Meter Id 
                            frmmain.full_response = ""
                            frmmain.All_Recd = True : frmmain.Second_Req = False

                            Dim cmd As ArrayList = New ArrayList
                            cmd.Add("@roctypeid") : cmd.Add(ROCCommon.RocType)
                            cmd.Add("@pointtype") : cmd.Add(RMISConstant.Constants.PtSystemVar)
                            cmd.Add("@srno") : cmd.Add(FailTags(0))
                            'Get point parameter length and byte and parameter value  from the database
                            ds = DAL.MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, cmd)

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20

                            opcode = obj.ROCOpcode181(RMISConstant.Constants.PtSystemVar, 0, ds, FailTags, newvalcnt, MeterSysValue)
                            LogGen(opcode, "Change MeterId value Request")

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20

                            frmmain.R_ReqResp(opcode)
                        End If
                    End If

                    ' connected is checked again after the exchange, so the form is reloaded and
                    ' "Changed" is shown only while the link is still up.
                    If connected = True Then

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        LoadPara()
                        MsgBox("Changed")
                    End If
                Else
                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value += 20

                    ' If the user declines, LoadPara is called instead of sending anything.
                    LoadPara()
                End If
            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown, so execution always continues to the cleanup
            ' below.
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now())
        End Try

        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        ' The tree view disabled before the requests is re-enabled here on every path, including
        ' after an exception or a declined prompt.
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub


End Class
