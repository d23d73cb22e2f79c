' Edits the parameters of one PID loop and writes the changed ones back to the device. The Apply
' handler copies each numbered textbox and combo box into a parameter slot chosen by the digits of
' the control's name. It then packs option buttons into a bit string for parameter 1, fills
' untouched slots from para_val and collects the indexes that differ. If anything changed, the
' link is up and the user confirms, it sends a write request through frmmain, then a read request,
' and reloads the form. A shared KeyPress filter limits numeric boxes, and set_right locks Apply.
Partial Public Class frmPID407
    Inherits System.Windows.Forms.Form

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' para is indexed by parameter number (0 to 101) and holds each new value as text;
        ' change_index records, as strings, the numbers of the slots that differ from para_val.
        Dim para(101) As String
        Dim cmbo As CommonControls.ComboBox
        Dim i As Integer
        Dim ctl As Control
        Dim ctl_index As Integer
        Dim change_cnt As Integer
        Dim change_index(101) As String
        Dim j As Integer = 0
        Try

            Dim OpCode181 As String
            change_cnt = 0

            Dim update_para As String
            update_para = ""


            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0

            Prg1.Value = Prg1.Value + 20
            para(0) = T0.Text ' Description
            para(2) = T2.Text ' Description
            ' Setpoints are scaled by 20 before sending, so 2.5 becomes 50; the text is converted
            ' implicitly, so an empty or non-numeric box throws and the handler ends in the Catch
            ' without sending.
            para(3) = T3.Text * 20 ' CSP1
            para(25) = T25.Text * 20 ' CSP2

            For Each ctl In Me.TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ' Mid drops the first character of the name, so T16 writes slot 16; a name
                    ' whose remainder is not a number throws and lands in the Catch.
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next
            ' T16 is rescaled after the container loop copied its raw text; Val reads the leading
            ' number, so 1.5 is stored as 30, while an empty box keeps the raw copy.
            If T16.Text <> "" Then para(16) = Val(T16.Text) * 20 'Proportion band
            For Each ctl In Me.GroupBox7.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next

            For Each ctl In Me.Panel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next
            For Each ctl In Me.GroupBox6.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next

            For Each ctl In Me.GroupBox6.Controls
                If TypeOf ctl Is CommonControls.ComboBox Then
                    cmbo = ctl
                    ctl_index = Mid(cmbo.Name, 2)
                    ' The first list item maps to L and any other choice to G.
                    If cmbo.Text = cmbo.Items(0) Then
                        para(ctl_index) = "L"
                    Else
                        para(ctl_index) = "G"
                    End If
                End If
            Next

            For Each ctl In Me.GroupBox5.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next

            For Each ctl In Me.Panel3.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next

            For Each ctl In Me.Panel4.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next


            For Each ctl In Me.Panel4.Controls
                If TypeOf ctl Is CommonControls.ComboBox Then
                    cmbo = ctl
                    ctl_index = Mid(cmbo.Name, 2)
                    If cmbo.Text = cmbo.Items(0) Then
                        para(ctl_index) = "L"
                    Else
                        para(ctl_index) = "G"
                    End If
                End If
            Next

            'Create Binary Word for Parameter 1 for PID
            If R170.Checked = True Then 'If Control variable and CSP selector is enabled or not.
                ' Parameter 1 is an eight-character string of 0s and 1s: a checked radio writes 0
                ' and an unchecked one writes 1, while positions 3 and 5 are copied from the
                ' previous value. Example: para_val(1) = 00100000 with R170, R160, R1_2_0 and R100
                ' checked gives 00110010.
                update_para = "0"
            Else
                update_para = "1"
            End If
            If R160.Checked = True Then ' (122803 )If PV time base changed, changes only issue in BHI
                update_para = update_para & "0"
            Else
                update_para = update_para & "1"
            End If
            update_para = update_para & Mid(para_val(1), 3, 1) ' bit 3 Used in PID Loop Checking 
            If R140.Checked = True Then ' 2)PID Auto Integrate only allowed in 3051S - 0: Disbled 1: Enabled
                update_para = update_para & "0"
            Else
                update_para = update_para & "1"
            End If

            update_para = update_para & Mid(para_val(1), 5, 1) ' Bit 5 used in PID Loop Checking
            If R1_2_0.Checked = True Then
                update_para = update_para & "0"
            Else
                update_para = update_para & "1"
            End If
            If R110.Checked = True Then
                update_para = update_para & "0"
            Else
                update_para = update_para & "1"
            End If
            If R100.Checked = True Then
                update_para = update_para & "0"
            Else
                update_para = update_para & "1"
            End If

            para(1) = update_para

            For Each ctl In Panel5.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ctl_index = Mid(ctl.Name, 2)
                    para(ctl_index) = ctl.Text
                End If
            Next
            ' T28 is scaled like T16, after Panel5 copied its raw text.
            If T28.Text <> "" Then para(28) = Val(T28.Text) * 20 ' 3 - 15 PV Filter

            For i = 0 To para_val.Length - 1
                ' Slots no control filled keep their previous value; VB's string = treats Nothing
                ' and an empty string as equal, so a cleared box also falls back to the old value.
                If para(i) = Nothing Then para(i) = para_val(i)
            Next

            For i = 0 To para_val.Length - 1
                ' Only the stored value is trimmed, so a box value with surrounding spaces counts
                ' as a change; numbers enter change_index in ascending order and change_cnt ends
                ' equal to j.
                If para(i) <> Trim(para_val(i)) Then
                    change_cnt = change_cnt + 1
                    change_index(j) = i
                    j = j + 1
                End If
            Next


            ' Before each step of 20 the bar is reset to 0 if the step would reach Maximum, so
            ' Value never goes past the bar's range.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            If change_cnt <> 0 Then
                ' When disconnected, nothing is sent and control falls through to hiding the
                ' progress bar.
                If connected = True Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The tree is disabled while requests run and DoEvents repaints it first;
                        ' full_response, All_Recd and Second_Req are reset before each request
                        ' sent through R_ReqResp.
                        frmmain.trvNode.Enabled = False
                        Application.DoEvents()
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        ' Create Request Opcode for changed value.
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' The write request carries only the changed slots: change_index lists
                        ' their numbers, change_cnt how many, and the values come from para.
                        OpCode181 = obj.ROCOpcode181(PIDPt, PIDLogicNum, PIDDs, change_index, change_cnt, para)
                        LogGen(OpCode181, "Change PID value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(OpCode181)

                        'Response will be recieved by R_ReqResp()

                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' After the write, the point's full parameter set is requested again with
                        ' opcode 167, before LoadPara refreshes the form.
                        OpCode181 = obj.ROCOpCode167(PIDPt, PIDLogicNum, PIDTotPara, PIDStart)

                        LogGen(OpCode181, "Get PID value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        frmmain.R_ReqResp(OpCode181)
                        ' connected is read again after both exchanges; the reload and the Changed
                        ' message happen only while it is still true.
                        If connected = True Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            LoadPara()
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        ' Declining the prompt sends nothing and calls LoadPara.
                        LoadPara()
                    End If
                End If
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If


        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' These lines run on every path, including errors and the no-change case, re-enabling the
        ' tree and hiding the bar.
        Me.UseWaitCursor = False
        Frmmain.trvNode.Enabled = True
        Application.DoEvents()

        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
    End Sub

    Private Sub set_right()
        ' Apply stays enabled for administrators or when Check_Right grants code 01 on
        ' G_PIDStatus; otherwise it is disabled.
        If G_IsAdmin = False And Check_Right(G_PIDStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' sender is used late-bound, so the same handler reads the text of whichever listed box raised
    ''' the event.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    T36.KeyPress, T35.KeyPress, T34.KeyPress, T3.KeyPress, T33.KeyPress, T32.KeyPress, _
    T31.KeyPress, T30.KeyPress, T2.KeyPress, T29.KeyPress, T28.KeyPress, T27.KeyPress, _
    T26.KeyPress, T25.KeyPress, T24.KeyPress, T22.KeyPress, T21.KeyPress, T20.KeyPress, _
    T19.KeyPress, T18.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress

        Try
            Dim char_array() As Char
            Dim len As Integer
            char_array = sender.text
            len = sender.text.length
            Dim cntplus As Integer = 0
            Dim cntminus As Integer = 0
            ' Counts the points and minus signs already in the box; the pressed key is judged
            ' against these counts.
            For i As Integer = 0 To len - 1
                If char_array(i) = "." Then cntplus = cntplus + 1
            Next

            For i As Integer = 0 To len - 1
                If char_array(i) = "-" Then cntminus = cntminus + 1
            Next

            ' And binds tighter than Or, so digits 0 to 9 or backspace (code 8) pass unchanged.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
                Exit Sub
            Else
                If e.KeyChar = "." Then
                    If cntplus >= 1 Then
                        ' Assigning an empty string sets KeyChar to the null character to drop the
                        ' key; a second point is rejected this way.
                        e.KeyChar = ""
                    End If
                ElseIf e.KeyChar = "-" Then
                    ' A minus sign is accepted once, in any position.
                    If cntminus >= 1 Then
                        e.KeyChar = ""
                    End If
                Else
                    ' Any other character, letters included, is dropped.
                    e.KeyChar = ""
                End If
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try


    End Sub
End Class
