' Pushes edited MVS parameters from this form to the connected device and reads them back,
' refreshes them on request, and filters keystrokes in the numeric fields. btnApply_Click gathers
' each textbox value into an array indexed by the number in the control's name. It then rebuilds
' the bit-string parameters from radio buttons, keeping the untouched bits from para_val. Every
' index is compared against para_val, and only the differing ones are sent through
' frmmain.R_ReqResp before a read-back and LoadPara. Both buttons disable frmmain.trvNode and show
' Prg1 while they run.
Imports Utility
Imports System.Management
Partial Public Class frmMVS
    Inherits System.Windows.Forms.Form

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Slot j holds the value for parameter j, and there are 102 slots (0 to 101), so textbox
        ' suffixes must not exceed 101 and para_val must have at most 102 entries, or an index
        ' exception is caught and logged.
        Dim arrTextBoxValue(101) As String
        Dim ct As Integer
        Dim ctrl As Control
        Dim j, var_cnt As Integer
        Dim req As String
        Dim arr_var(101) As String
        Dim setByte, S_names As String
        Try
            ct = 0 : var_cnt = 0 : setByte = "" : Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For Each ctrl In GroupBox1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    ' Mid from position 2 drops the leading letter, so a textbox named T12 fills
                    ' slot 12, and a non-numeric suffix makes CInt throw and abort the apply.
                    j = CInt(Mid(ctrl.Name, 2))
                    arrTextBoxValue(j) = ctrl.Text
                End If
            Next
            For Each ctrl In GroupBox2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    j = CInt(Mid(ctrl.Name, 2))
                    arrTextBoxValue(j) = ctrl.Text
                End If
            Next
            For Each ctrl In GroupBox5.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    j = CInt(Mid(ctrl.Name, 2))
                    arrTextBoxValue(j) = ctrl.Text
                End If
            Next
            arrTextBoxValue(0) = T0.Text
            arrTextBoxValue(4) = T4.Text


            ''SINGLE , Extension AND ALARM CHARACTERISTICS
            For Each ctrl In GroupBox9.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    j = CInt(Mid(ctrl.Name, 2))
                    arrTextBoxValue(j) = ctrl.Text
                End If
            Next
            For Each ctrl In GroupBox10.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    j = CInt(Mid(ctrl.Name, 2))
                    arrTextBoxValue(j) = ctrl.Text
                End If
            Next
            For Each ctrl In GroupBox11.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    j = CInt(Mid(ctrl.Name, 2))
                    arrTextBoxValue(j) = ctrl.Text
                End If
            Next

            ' Each step advances the bar by 20, first wrapping to 0 if that would reach Maximum,
            ' so Value stays within range.
            If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Parameter 34 is built as an 8-character bit string: a leading 0, two bits from the
            ' R34_5 group, one from R34_4_1, three fixed zeros, and a final bit that is 1 unless
            ' R34_0_0 is checked. For example, R34_5_1 and R34_4_1 checked with R34_0_0 clear
            ' gives 0 10 1 000 1 = 01010001.
            setByte = "" : setByte = "0"
            If R34_5.Checked = True Then
                setByte = setByte & "00"
            ElseIf R34_5_2.Checked = True Then
                setByte = setByte & "01"
            ElseIf R34_5_1.Checked = True Then
                setByte = setByte & "10"
            ElseIf R34_5_3.Checked = True Then
                setByte = setByte & "11"
            End If
            If R34_4_1.Checked = True Then
                setByte = setByte & "1"
            Else
                setByte = setByte & "0"
            End If

            setByte = setByte & "000"

            If R34_0_0.Checked = True Then
                setByte = setByte & "0"
            Else
                setByte = setByte & "1"
            End If

            arrTextBoxValue(34) = setByte
            arrTextBoxValue(4) = T4.Text

            S_names = para_val(2)
            ' Parameter 2 keeps characters 1 to 4 and 8 of its current value and replaces
            ' characters 5 to 7 with R2_3_1, R2_2_1 and R2_1_1. For example, a current value of
            ' 10100110 with only R2_3_1 checked becomes 1010 100 0 = 10101000.
            setByte = "" : setByte = Mid(para_val(2), 1, 4)
            If R2_3_1.Checked = True Then
                setByte = setByte & "1"
            Else
                setByte = setByte & "0"
            End If

            If R2_2_1.Checked = True Then
                setByte = setByte & "1"
            Else
                setByte = setByte & "0"
            End If

            If R2_1_1.Checked = True Then
                setByte = setByte & "1"
            Else
                setByte = setByte & "0"
            End If

            setByte = setByte & Mid(para_val(2), 8, 1)

            arrTextBoxValue(2) = setByte

            '' ONLINE BATTERY TEMPERATURE QUESTION
            If R30.Checked = True Then
                ' If neither radio is checked the slot stays empty and is later filled from
                ' para_val, which leaves parameter 3 unchanged.
                arrTextBoxValue(3) = 0
            ElseIf R31.Checked = True Then
                arrTextBoxValue(3) = 1
            End If

            '' AUX COMM COLLECTING ENABLE QUESTION
            setByte = Mid(para_val(40), 1, 3)

            ' Only the fourth character of parameter 40 comes from R40_4_1; characters 1 to 3 and
            ' 5 onward are copied from the current value.
            If R40_4_1.Checked = True Then
                setByte = setByte & "1"
            Else
                setByte = setByte & "0"
            End If
            setByte = setByte & Mid(para_val(40), 5)
            arrTextBoxValue(40) = setByte

            '' MDT/IP COMM COLLECTING ENABLE QUESTION
            setByte = Mid(para_val(46), 1, 3)

            ' Parameter 46 is rebuilt the same way, with R46_4_1 supplying the fourth character.
            If R46_4_1.Checked = True Then
                setByte = setByte & "1"
            Else
                setByte = setByte & "0"
            End If
            setByte = setByte & Mid(para_val(46), 5)
            arrTextBoxValue(46) = setByte

            ' Copying the entered value into para_val makes index 47 compare equal below, so it is
            ' never sent as a change.
            para_val(47) = arrTextBoxValue(47)

            If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For j = 0 To (para_val.Length - 1)
                ' VB treats an empty string as equal to Nothing, so both unvisited slots and
                ' cleared textboxes take the trimmed current value and count as unchanged.
                If arrTextBoxValue(j) = Nothing Then arrTextBoxValue(j) = Trim(para_val(j))
            Next
            For j = 0 To (para_val.Length - 1)
                ' Each differing index is appended to arr_var and counted in ct, so var_cnt and ct
                ' stay equal.
                If arrTextBoxValue(j) <> Trim(para_val(j)) Then
                    ct = ct + 1
                    arr_var(var_cnt) = j
                    var_cnt = var_cnt + 1
                End If
            Next
            If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Nothing is sent and LoadPara is not called when no value differs or common.connected
            ' is false.
            If ct <> 0 Then
                If common.connected Then
                    If MsgBox("Do you want to apply change?", vbYesNo) = vbYes Then

                        frmmain.trvNode.Enabled = False : Application.DoEvents()
                        ' Resetting frmmain's response fields before each R_ReqResp call starts
                        ' every exchange from an empty response.
                        frmmain.full_response = "" : frmmain.All_Recd = True : frmmain.Second_Req = False

                        If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' The write request carries the ct changed indices from arr_var together
                        ' with the full value array.
                        req = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, arr_var, ct, arrTextBoxValue)
                        LogGen(req, "Change MVS value Request")

                        If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(req)
                        frmmain.full_response = "" : frmmain.All_Recd = True : frmmain.Second_Req = False
                        If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20

                        ' The follow-up read fetches MVSTotPara parameters from MVSStart, so
                        ' LoadPara reflects what the device returned after the write.
                        req = obj.ROCOpCode167(MVSPt, MVSLogicNum, MVSTotPara, MVSStart)
                        LogGen(req, "Get MVS value Request")
                        If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(req)

                        ' connected is checked again after both exchanges; LoadPara and the
                        ' confirmation run only if it is still true.
                        If connected = True Then
                            If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            Call LoadPara()
                            MsgBox("Changed")
                        End If
                    Else
                        If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' Declining calls LoadPara without sending any request.
                        Call LoadPara()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' These resets follow the Try block, and the Catch logs without rethrowing, so the bar,
        ' cursor and tree are restored even when a step fails.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True : Application.DoEvents()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' openMenu and LoadPara run only while connected; the line after the Try block
            ' restores the cursor and tree in every case.
            If (connected) Then
                Me.UseWaitCursor = True : frmmain.trvNode.Enabled = False : Application.DoEvents() : Prg1.Visible = True
                Prg1.Value = 0 : Prg1.Value = Prg1.Value + 20 : frmmain.openMenu()
                If (Prg1.Value + 20) >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20 : Call LoadPara()
                Prg1.Value = Prg1.Maximum : Prg1.Visible = False : Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try
        Me.UseWaitCursor = False : frmmain.trvNode.Enabled = True : Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Digits and backspace (code 8) pass straight through. A period or minus passes only if the
    ''' current text has none, at any position. Any other key is blanked by assigning an empty
    ''' string to KeyChar.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T4.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T36.KeyPress, T37.KeyPress, T38.KeyPress, T39.KeyPress, T42.KeyPress, T43.KeyPress, T44.KeyPress, T45.KeyPress, T48.KeyPress, T49.KeyPress, T50.KeyPress, T51.KeyPress
        Dim count_dp, C, cou, cc As Integer
        Dim arr As Char()
        Try
            ' sender is used late bound, so every handled control must expose a text property.
            arr = sender.text
            cou = sender.text.length
            cc = 0 : count_dp = 0
            For C = 0 To cou - 1
                If arr(C) = "." Then count_dp = count_dp + 1
            Next
            For C = 0 To cou - 1
                If arr(C) = "-" Then cc = cc + 1
            Next
            If (e.KeyChar.ToString() >= "0" And e.KeyChar.ToString() <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
                Exit Sub
            Else
                If e.KeyChar = "." Then
                    If count_dp >= 1 Then
                        e.KeyChar = ""
                        Exit Sub
                    End If
                ElseIf e.KeyChar = "-" Then
                    If cc >= 1 Then
                        e.KeyChar = ""
                        Exit Sub
                    End If
                Else
                    e.KeyChar = ""
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()

    End Sub

End Class
