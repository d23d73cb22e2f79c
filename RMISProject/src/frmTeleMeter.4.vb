' Pushes edited telemeter parameters to the connected device and refreshes the form from the
' device again. btnApply_Click reads every textbox in the listed containers into change_para and
' compares each entry against para_val. It packs the changed ones into para_no, write_para and
' write_msd, then sends them in batches of five through obj.Write_Mul_value and objComm, polling
' for a reply after each batch. After sending, btnApply_Click and btnAuto_Click both reload
' through frmBSAPMain.SelectData_Tele, LoadMeter and LoadBoolean. The B12 to B15 handlers set the
' shared fields button, button_container and button_num, and these must be in place before
' changeBoolVal runs.
Partial Public Class frmTeleMeter
    Inherits System.Windows.Forms.Form

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim count As Integer = 0
        Dim obcontrol As Windows.Forms.Control
        Dim txtid As String
        Dim i As Integer
        Dim d_val(200) As String, startMsd As Integer, endMsd As Integer
        Dim changes As String
        Dim reply As String
        Dim noOfPkt As Integer
        Try
            Dim p As Integer = 0
            Dim msent As Integer
            Dim noReply As Boolean = False
            changes = ""

            UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' Each step adds 20 to the progress bar. Before a step, the bar wraps to 0 if the step
            ' would reach Maximum, so Value never goes past Maximum. With a Maximum of 100 and a
            ' Value of 80, for example, the bar resets to 0 and then shows 20.
            Prg1.Value = Prg1.Value + 20


            ' The parameter index comes from the textbox name after its first character, so a
            ' textbox named "T17" writes change_para(17). A name without a number makes CInt
            ' throw, and the Catch below then skips the whole apply. If two containers hold the
            ' same index, the container read later wins.
            For Each obcontrol In GroupBox1.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox2.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox3.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox4.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox5.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next


            For Each obcontrol In GroupBox7.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox9.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox10.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In GroupBox18.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In Panel2.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In Panel3.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In Panel5.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next


            For Each obcontrol In TableLayoutPanel1.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            For Each obcontrol In TableLayoutPanel2.Controls
                If TypeOf (obcontrol) Is CommonControls.Textbox Then
                    i = CInt(Mid(obcontrol.Name, 2))
                    change_para(i) = obcontrol.Text
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            ' A VB string compared with Nothing is also equal to "", so an emptied textbox takes
            ' the stored value and counts as unchanged.
            For i = 0 To para_val.Length - 1
                If change_para(i) = Nothing Then change_para(i) = para_val(i)
            Next

            ' Index 0 is never compared or sent. Both the stored value and the typed text are
            ' trimmed before comparing.
            For i = 1 To para_val.Length - 1
                If Not Trim(change_para(i)) = Trim(para_val(i)) Then
                    count = count + 1
                    para_no(p) = i
                    write_para(p) = change_para(i)
                    ' Each changed value is sent together with the msd_val entry for the same
                    ' parameter index.
                    write_msd(p) = msd_val(i)
                    p = p + 1

                End If
            Next

            ' Changes are sent in packets of at most this many parameters.
            noOfPkt = 5
            If Not count = 0 Then
                If common.connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmBSAPMain.trvNode.Enabled = False
                        ' The form and the node tree stay disabled while the DoEvents loops run,
                        ' so the user cannot start another click until the finishing lines after
                        ' the Try re-enable them.
                        Enabled = False
                        Application.DoEvents()

                        ' With 12 changes the loop runs for i = 0, 5 and 10. In the last pass
                        ' endMsd is 15, which is past count, so msent drops to 12 - 10 = 2.
                        For i = 0 To count - 1 Step noOfPkt
                            startMsd = i
                            endMsd = startMsd + noOfPkt
                            msent = noOfPkt
                            If endMsd > count Then
                                msent = count - startMsd
                            End If
                            ' Spins until Timer.wait_for_milli_seconds returns True for
                            ' common.wait_time, which spaces the packets apart.
                            Do
                            Loop Until Timer.wait_for_milli_seconds(common.wait_time)
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            ' Write_Mul_value builds the packet text from the packed arrays and
                            ' the startMsd/endMsd/msent range. That same text is logged and then
                            ' written to the port.
                            txtid = obj.Write_Mul_value(slaveaddress, write_para, write_msd, 0, startMsd, endMsd, msent)
                            LogGen(txtid, "Change Value from Msd address" & startMsd & " TO " & endMsd)
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            ' The value read here is overwritten before use, so this read only
                            ' takes whatever was already waiting on the port before the packet
                            ' goes out.
                            reply = CStr(objComm.Input)
                            objComm.Output = txtid
                            reply = ""
                            TimeOut = False
                            Timer1.Start()
                            ' Polls until some input arrives or TimeOut becomes True. DoEvents
                            ' lets Timer1 and other events run while the loop waits. If no reply
                            ' ever comes, only the TimeOut flag ends the loop.
                            Do While Len(reply) <= 0 And Not TimeOut
                                Application.DoEvents()
                                reply = CStr(objComm.Input)
                            Loop
                            ' Extra delay for the telemeter board reply

                            Do
                            Loop Until Timer.wait_for_milli_seconds(250)

                            ' Bytes that arrive during the extra delay are added to the first part
                            ' of the reply.
                            reply = reply & objComm.Input
                            TimeOut = False
                            Timer1.Stop()
                            LogGen(reply, "Reply")
                            ' Once any batch gets no reply, noReply stays True. Later batches are
                            ' still sent.
                            If Len(reply) <= 0 Then noReply = True
                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' When all batches are sent, the data is read back from the device before
                        ' the form reloads, so the displayed values show what the device now
                        ' holds.
                        frmBSAPMain.SelectData_Tele()
                        If common.connected Then
                            If common.connected Then
                                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                                Prg1.Value = Prg1.Value + 20
                                LoadMeter()
                                LoadBoolean()
                                If noReply Then MsgBox("No reply from device") Else MsgBox("Changed")
                            End If
                        End If
                    Else
                        ' Answering No sends nothing and only reloads the displayed values.
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        LoadMeter()
                        LoadBoolean()
                    End If
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "btnApply_Click", Now)
        End Try
        ' These lines run after the Try whether or not an exception was logged, so the progress
        ' bar, cursor, tree and form always return to their idle state.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reloads the values without sending anything. The progress steps wrap the same way as in
    ''' btnApply_Click.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If common.connected Then
                UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20

                frmBSAPMain.SelectData_Tele()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadMeter()

                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadBoolean()

                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20

                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                UseWaitCursor = False
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "btnAuto_Click", Now)
        Finally
            Prg1.Visible = False
            UseWaitCursor = False
        End Try
    End Sub
    Private Sub B12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B12.Click
        Try
            If common.connected Then
                ' The empty Then branch ignores the click for a user who is not an admin and lacks
                ' right "01" on G_MeterStatus. Because the check uses And rather than AndAlso,
                ' Check_Right is still called for admins.
                If Not common.G_IsAdmin And common.Check_Right(common.G_MeterStatus, "01") = False Then
                Else
                    ' The number in the button's name (12 for "B12") becomes button_num. The
                    ' caption of the enclosing group box is stored with it, so changeBoolVal can
                    ' tell which flag was clicked.
                    Dim button_no As Integer = CInt(Mid(CType(B12, Control).Name, 2))
                    button = B12
                    button_container = GroupBox13.Text
                    button_num = button_no
                    ' changeBoolVal reads button, button_container and button_num, so these must
                    ' be assigned before this call.
                    changeBoolVal()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "B12_Click", Now)
        End Try

    End Sub

    Private Sub B14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B14.Click
        Try
            If common.connected Then
                If Not common.G_IsAdmin And common.Check_Right(common.G_MeterStatus, "01") = False Then
                Else
                    Dim button_no As Integer = CInt(Mid(CType(B14, Control).Name, 2))
                    button = B14
                    ' This button takes its container text from GroupBox8, where B12 uses
                    ' GroupBox13. This pairing is the only difference between these handlers.
                    button_container = GroupBox8.Text
                    button_num = button_no
                    changeBoolVal()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "B14_Click", Now)
        End Try

    End Sub

    Private Sub B15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B15.Click
        Try
            If common.connected Then
                If Not common.G_IsAdmin And common.Check_Right(common.G_MeterStatus, "01") = False Then
                Else
                    Dim button_no As Integer = CInt(Mid(CType(B15, Control).Name, 2))
                    button = B15
                    button_container = GroupBox11.Text
                    button_num = button_no
                    changeBoolVal()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "B15_Click", Now)
        End Try

    End Sub

    Private Sub B13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B13.Click
        Try
            If common.connected Then
                If Not common.G_IsAdmin And common.Check_Right(common.G_MeterStatus, "01") = False Then
                Else
                    Dim button_no As Integer = CInt(Mid(CType(B13, Control).Name, 2))
                    button = B13
                    button_container = GroupBox12.Text
                    button_num = button_no
                    changeBoolVal()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "B13_Click", Now)
        End Try

    End Sub
End Class
