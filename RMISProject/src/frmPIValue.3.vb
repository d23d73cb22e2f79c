' Lets the user edit a PI point's parameters and write them to a connected device. The Apply
' handler gathers text box and radio button values into an array indexed by parameter number and
' fills the gaps from para_val. It then sends only the indices that differ with ROCOpcode181,
' reads the point back with ROCOpCode167 and refreshes the form through LoadPara. The Update
' handler re-reads without writing, a shared KeyPress handler limits what the numeric boxes
' accept, and set_right gates the Apply button. Both button handlers disable frmmain.trvNode while
' they work and re-enable it afterwards.
Imports System.Data
Imports RMIS.Constants
Imports RMIS.CommonLib

Partial Public Class frmPIValue
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each stage moves the progress bar on by 20, and the bar wraps to 0 when another step would
    ''' reach Maximum.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' PI_Val holds one string per parameter index, ln holds the indices that differ from
            ' the device, and t and n both count them.
            Dim PI_Val(101), ln(101) As String, i, t, n As Integer, PIcode, strResp As String
            Dim ctl As Control
            t = 0

            PIcode = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value += 20

            For Each ctl In Me.TableLayoutPanel1.Controls()
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    ' The parameter index is the control name after its first character, so "T7"
                    ' fills PI_Val(7). A name whose tail is not numeric throws, and the Catch
                    ' handles it.
                    i = CInt(Mid(ctl.Name, 2))
                    PI_Val(i) = ctl.Text
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20
            For Each ctl In Me.TableLayoutPanel3.Controls()
                If TypeOf (ctl) Is CommonControls.Textbox Then
                    i = CInt(Mid(ctl.Name, 2))
                    PI_Val(i) = ctl.Text
                End If
            Next

            ' Parameter 14 is packed as a bit string: one bit, a two-bit choice, two more bits and
            ' three zero bits. For example, with R1471, R142 and R1431 checked it becomes
            ' "1"+"01"+"0"+"1"+"000" = "10101000".
            PIcode = ""
            If R1471.Checked Then
                PIcode = "1"
            Else
                PIcode = "0"
            End If
            If R14.Checked Then
                PIcode = PIcode & "00"
            ElseIf R142.Checked Then
                PIcode = PIcode & "01"
            ElseIf R141.Checked Then
                PIcode = PIcode & "10"
            ElseIf R143.Checked Then
                PIcode = PIcode & "11"
            End If
            If R1441.Checked Then
                PIcode = PIcode & "1"
            Else
                PIcode = PIcode & "0"
            End If
            If R1431.Checked Then
                PIcode = PIcode & "1"
            Else
                PIcode = PIcode & "0"
            End If
            PIcode = PIcode & "000"
            PI_Val(14) = PIcode

            ' PI_Val(2) and PI_Val(3) take 0, 1 or 2 from their radio buttons; if none is checked
            ' the slot stays empty and is filled from para_val below.
            If R20.Checked Then
                PI_Val(2) = 0
            ElseIf R21.Checked Then
                PI_Val(2) = 1
            ElseIf R22.Checked Then
                PI_Val(2) = 2
            End If

            If R30.Checked Then
                PI_Val(3) = 0
            ElseIf R31.Checked Then
                PI_Val(3) = 1
            ElseIf R32.Checked Then
                PI_Val(3) = 2
            End If

            ' For these products the C4 choice maps to a number scaled by 255/5.61, so ".100"
            ' gives 0.11*255/5.61 = 5 and "1.000" gives 0.99*255/5.61 = 45. PIcode is a String, so
            ' the number is held as text and CDbl converts it back.
            If common.Product = "FB107" Or common.Product = "FB103" Or common.Product = "FB104" Then
                If C4.Text = "None" Then
                    PIcode = 0
                ElseIf C4.Text = ".025" Then
                    PIcode = 0.022
                ElseIf C4.Text = ".050" Then
                    PIcode = 0.044
                ElseIf C4.Text = ".075" Then
                    PIcode = 0.066
                ElseIf C4.Text = ".100" Then
                    PIcode = 0.11
                ElseIf C4.Text = ".150" Then
                    PIcode = 0.154
                ElseIf C4.Text = ".200" Then
                    PIcode = 0.198
                ElseIf C4.Text = ".300" Then
                    PIcode = 0.33
                ElseIf C4.Text = ".500" Then
                    PIcode = 0.506
                ElseIf C4.Text = "1.000" Then
                    PIcode = 0.99
                ElseIf C4.Text = "1.500" Then
                    PIcode = 1.496
                ElseIf C4.Text = "2.000" Then
                    PIcode = 2.002
                ElseIf C4.Text = "2.500" Then
                    PIcode = 2.508
                ElseIf C4.Text = "3.000" Then
                    PIcode = 2.992
                ElseIf C4.Text = "3.500" Then
                    PIcode = 3.498
                ElseIf C4.Text = "4.000" Then
                    PIcode = 4.004
                ElseIf C4.Text = "4.500" Then
                    PIcode = 4.51
                ElseIf C4.Text = "5.000" Then
                    PIcode = 4.994
                End If

                PI_Val(4) = CDbl(PIcode) * 255 / 5.61
            End If


            ' The entry is sent times 20, so 2.5 becomes 50; an empty box keeps the device value.
            If T5.Text <> "" Then PI_Val(5) = Val(T5.Text) * 20
            PI_Val(12) = T121.Text
            PI_Val(6) = T6.Text
            ' For FB407, parameter 20 takes "0" to "3" from R200 to R203.
            If common.Product = "FB407" Then
                If R200.Checked Then
                    PIcode = "0"
                ElseIf R201.Checked Then
                    PIcode = "1"
                ElseIf R202.Checked Then
                    PIcode = "2"
                ElseIf R203.Checked Then
                    PIcode = "3"
                End If
                PI_Val(20) = PIcode
            End If

            For i = 0 To para_val.Length - 1
                ' VB string comparison treats Nothing as equal to an empty string, so both unset
                ' slots and cleared boxes take the device value from para_val.
                If PI_Val(i) = Nothing Then
                    PI_Val(i) = para_val(i)
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20
            For i = 0 To para_val.Length - 1
                ' Only indices whose value differs from para_val are listed in ln, so an unchanged
                ' form has t = 0 and sends nothing.
                If PI_Val(i) <> para_val(i) Then
                    t = t + 1
                    ln(n) = i
                    n = n + 1
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20
            ' Nothing is written when no value changed or the device is not connected.
            If t <> 0 Then
                If common.connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = vbYes Then
                        frmmain.trvNode.Enabled = False
                        Application.DoEvents()

                        ' The frmmain response state is reset before each request, so that
                        ' R_ReqResp handles each reply from a fresh start.
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                        ' This writes the t changed parameters listed in ln. ROCOpCode167 then
                        ' reads the point back, so LoadPara shows what the device now holds rather
                        ' than what was typed.
                        strResp = obj.ROCOpcode181(PIPt, PILogicNum, PIDs, ln, t, PI_Val)
                        LogGen(strResp, "Change PI value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                        frmmain.R_ReqResp(strResp)
                        frmmain.full_response = ""
                        frmmain.All_Recd = True
                        frmmain.Second_Req = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                        strResp = obj.ROCOpCode167(PIPt, PILogicNum, PITotPara, PIStart)
                        LogGen(strResp, "Get PI value Request")
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        frmmain.R_ReqResp(strResp)
                        If common.connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20
                            LoadPara()
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                        ' Declining the change reloads the device values, which discards the edits
                        ' in the form.
                        LoadPara()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' This runs after success, refusal or a caught exception, so the progress bar, cursor and
        ' tree are restored in each case.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Re-reads the parameters from a connected device without writing anything; openMenu runs
    ''' before LoadPara fills the form.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            If common.connected Then
                Me.UseWaitCursor = True
                frmmain.trvNode.Enabled = False
                Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value += 20
                frmmain.openMenu()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20

                LoadPara()
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try
        ' This sits outside both the If and the Try, so the tree comes back even when not
        ' connected or after an error.
        frmmain.trvNode.Enabled = True
        Application.DoEvents()

        Me.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Serves the numeric boxes. Digits and backspace (code 8) pass, one "." and one "-" are
    ''' allowed across the whole text, and every other key is cancelled by replacing it with
    ''' ChrW(0).
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T121.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T21.KeyPress
        Dim val() As Char
        Dim i, dot, dash, len As Integer

        Try
            val = CType(sender.text, Char())
            len = sender.text.length
            dot = 0
            dash = 0
            ' Counts the dots and dashes already in the box, so a second "." or "-" is refused
            ' wherever the caret is.
            For i = 0 To len - 1
                If CStr(val(i)) = "." Then
                    dot = dot + 1
                End If
            Next

            For i = 0 To len - 1
                If CStr(val(i)) = "-" Then
                    dash = dash + 1
                End If
            Next

            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then

            ElseIf e.KeyChar = "." Then
                If dot >= 1 Then
                    e.KeyChar = ChrW(0)
                End If
            ElseIf e.KeyChar = "-" Then
                If dash >= 1 Then
                    e.KeyChar = ChrW(0)
                End If
            Else
                e.KeyChar = ChrW(0)
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' Apply is disabled unless the user is an admin or Check_Right returns True for G_IOStatus
        ' with "01"; nothing here enables it again.
        If Not G_IsAdmin And Check_Right(G_IOStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub
End Class
