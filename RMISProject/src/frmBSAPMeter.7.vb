' Refreshes one meter's settings from the RTU in stages chosen by the selected tab and
' BSAPCommon.AgaType, then shows them on the form. Each stage asks frmBSAPMain to read a numbered
' block and copies the shared frmBSAPMain.para_val slice from start_count to end_count into this
' form's para_val. The Load routines then fill the controls from it. Alongside this the form sends
' poll and up-ack requests through objComm, limits numeric keys in the parameter text boxes, sets
' btnApply from the user's rights, and colours live values against four alarm limits.
Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            read_all()
        Catch ex As Exception
            ' read_all restores the progress bar, wait cursor and node tree only when it finishes,
            ' so after an exception the same UI state is restored here instead. Otherwise the tree
            ' would stay disabled.
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
            frmBSAPMain.trvNode.Enabled = True
        End Try
    End Sub

    Private Sub read_all()
        ' Disabling the node tree keeps the user from picking another node while blocks are read
        ' through the shared frmBSAPMain state.
        Me.UseWaitCursor = True
        Prg1.Visible = True
        Prg1.Value = 0
        frmBSAPMain.trvNode.Enabled = False

        ' Lets the form repaint the cursor and progress bar before the blocking reads start.
        Application.DoEvents()

        Dim i As Integer
        If (Me.TabControl1.SelectedTab.Text) = ("General") Or (Me.TabControl1.SelectedTab.Text) = ("Inputs") Or (Me.TabControl1.SelectedTab.Text) = ("Advanced") Or (Me.TabControl1.SelectedTab.Text) = ("Alarms") Then
            ' Progress moves in steps of 20 and wraps back to 0 when the next step would reach
            ' Maximum. For example, with Maximum 100 and Value 80, 80+20>=100, so Value becomes 0
            ' and then 20.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            ' The first block depends on AgaType: 14 for "3", 15 for "7", 16 for "9". Any other
            ' type skips straight to block 22.
            If BSAPCommon.AgaType = "3" Then
                frmBSAPMain.refno = 1
                ' CollectData must run before the copy because it sets start_count, end_count and
                ' the values in frmBSAPMain.para_val. Every block follows the same pattern: refno
                ' 1 with CollectData, copy, then refno 2 with CollectCoilList for the same block
                ' number.
                frmBSAPMain.CollectData(1, 14)
                For i = frmBSAPMain.start_count To frmBSAPMain.end_count
                    para_val(i) = frmBSAPMain.para_val(i)
                Next
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20

                frmBSAPMain.refno = 2
                frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 14)
            ElseIf BSAPCommon.AgaType = "7" Then
                frmBSAPMain.refno = 1
                frmBSAPMain.CollectData(1, 15)
                For i = frmBSAPMain.start_count To frmBSAPMain.end_count
                    para_val(i) = frmBSAPMain.para_val(i)
                Next
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20

                frmBSAPMain.refno = 2
                frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 15)
            ElseIf BSAPCommon.AgaType = "9" Then
                frmBSAPMain.refno = 1
                frmBSAPMain.CollectData(1, 16)
                For i = frmBSAPMain.start_count To frmBSAPMain.end_count
                    para_val(i) = frmBSAPMain.para_val(i)
                Next
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20

                frmBSAPMain.refno = 2
                frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 16)
            End If

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            frmBSAPMain.refno = 1
            frmBSAPMain.CollectData(1, 22)
            For i = frmBSAPMain.start_count To frmBSAPMain.end_count
                para_val(i) = frmBSAPMain.para_val(i)
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            frmBSAPMain.refno = 2
            frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 22)

            ' Runs after the AGA block and block 22 have been copied into para_val, so both are in
            ' place when the AGA parameters are shown.
            LoadAgaPara()

            frmBSAPMain.refno = 1
            frmBSAPMain.CollectData(1, 7)
            For i = frmBSAPMain.start_count To frmBSAPMain.end_count
                para_val(i) = frmBSAPMain.para_val(i)
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            frmBSAPMain.refno = 2
            frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 7)

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            ' Alarm parameters are shown only after block 7 and its coil list have been read.
            LoadAlarmPara()

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            ' Runs last in this branch, after every coil list has been collected.
            LoadBoolean()
        ElseIf (Me.TabControl1.SelectedTab.Text) = ("GC Properties") Then
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            frmBSAPMain.refno = 1
            frmBSAPMain.CollectData(1, 13)
            For i = frmBSAPMain.start_count To frmBSAPMain.end_count
                para_val(i) = frmBSAPMain.para_val(i)
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            LoadGCPara()
            ' On this tab a coil list is read only for AgaType "3" or "7". Other types show the GC
            ' data with no coil list.
            If BSAPCommon.AgaType = "3" Then
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20

                frmBSAPMain.refno = 2
                frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 14)
            ElseIf BSAPCommon.AgaType = "7" Then
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20

                frmBSAPMain.refno = 2
                frmBSAPMain.CollectCoilList(frmBSAPMain.refno, 15)
            End If
            LoadBoolean()
        End If

        ' Runs for every tab, including ones that match no branch. It fills the bar and then hides
        ' it.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False

        Application.DoEvents()
        ' The tree is enabled only after pending messages are handled, so clicks queued during the
        ' read are handled while the tree is still disabled.
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Public Function Check_NeedPoll(Response As String) As Boolean
        Try
            ' Only a response of 11 to 25 characters triggers a follow-up poll. Shorter or longer
            ' responses return False and nothing is sent.
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim SndStr As String = obj.POLL_RTU_New(slaveaddress)
                LogGen(SndStr, "Check need Pol Req")
                objComm.Output = SndStr
                Response = ""

                ' Busy-waits until wait_for_milli_seconds reports that wait_time has passed, then
                ' reads whatever objComm has received.
                Do
                Loop Until (wait_for_milli_seconds(wait_time) = True)

                Response = objComm.Input
                LogGen(Response, "Check need Pol Response")

                ' Response is passed ByVal, so the caller's string is not changed. The poll reply
                ' reaches the caller only through G_Response.
                G_Response = Response

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Rethrows the exception unchanged, so the caller's handler does the logging.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the up-ack request and waits the same fixed wait_time before reading. The reply is
    ''' only logged and not returned.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim SndStr As String = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(SndStr, "Up Ack Request")
            objComm.Output = SndStr
            Dim Response As String = ""

            Do
            Loop Until (wait_for_milli_seconds(wait_time) = True)

            Response = objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T9.KeyPress, T27.KeyPress, T25.KeyPress, T26.KeyPress, A3.KeyPress, A4.KeyPress, T12.KeyPress, T17.KeyPress, T20.KeyPress, T11.KeyPress, T10.KeyPress, T18.KeyPress, T2.KeyPress, T1.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T13.KeyPress, T4.KeyPress, T6.KeyPress, T8.KeyPress, T3.KeyPress, T5.KeyPress, T7.KeyPress, T72.KeyPress, T73.KeyPress, T74.KeyPress, T75.KeyPress, T76.KeyPress, T77.KeyPress, T78.KeyPress, T79.KeyPress, T80.KeyPress, T81.KeyPress, T82.KeyPress, T83.KeyPress, T84.KeyPress, T85.KeyPress, T86.KeyPress, T65.KeyPress, T66.KeyPress, T67.KeyPress, T68.KeyPress, T69.KeyPress, T70.KeyPress, T71.KeyPress, T58.KeyPress, T59.KeyPress, T61.KeyPress, T60.KeyPress, T62.KeyPress, T63.KeyPress, T34.KeyPress, T35.KeyPress, T36.KeyPress, T37.KeyPress, T38.KeyPress, T39.KeyPress, T40.KeyPress, T41.KeyPress, T42.KeyPress, T43.KeyPress, T44.KeyPress, T45.KeyPress, T47.KeyPress, T46.KeyPress, T48.KeyPress, T49.KeyPress, T50.KeyPress, T51.KeyPress, T52.KeyPress, T53.KeyPress, T54.KeyPress, T55.KeyPress, T56.KeyPress, T57.KeyPress
        Try
            ' Dots and minus signs are counted in the text already in the box, before the new key
            ' is added.
            Dim s1() As Char = sender.text
            Dim len As Integer = sender.text.length
            Dim i As Integer
            Dim dotcount As Integer = 0
            Dim subcount As Integer = 0

            For i = 0 To len - 1
                If s1(i) = "." Then
                    dotcount = dotcount + 1
                End If
            Next

            For i = 0 To len - 1
                If s1(i) = "-" Then
                    subcount = subcount + 1
                End If
            Next

            ' And binds tighter than Or, so this accepts digits 0 to 9 or backspace (code 8).
            ' Accepted keys pass through unchanged.
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then
            ElseIf e.KeyChar = "." Then
                If dotcount >= 1 Then
                    ' A second dot is blocked by overwriting the typed character. The same applies
                    ' to a second minus and to any other key.
                    e.KeyChar = ""
                End If
            ElseIf e.KeyChar = "-" Then
                If subcount >= 1 Then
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
        ' When the user is not an admin and Check_Right finds none of "11", "01" or "10" in
        ' G_GCStatus, the tab at index 3 is removed.
        If G_IsAdmin = False And Check_Right(G_GCStatus, "11") = False And Check_Right(G_GCStatus, "01") = False And Check_Right(G_GCStatus, "10") = False Then
            Me.TabControl1.TabPages.RemoveAt(3)
        End If

        ' On each tab, btnApply needs admin rights or the "01" right in the status matching that
        ' tab: G_GCStatus, G_AlarmStatus, or G_MeterStatus for the three meter tabs.
        If Me.TabControl1.SelectedTab.Text = "GC Properties" Then
            If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then
                btnApply.Enabled = False
            Else
                btnApply.Enabled = True
            End If
        ElseIf Me.TabControl1.SelectedTab.Text = "Alarms" Then
            If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                btnApply.Enabled = False
            Else
                btnApply.Enabled = True
            End If
        ElseIf (Me.TabControl1.SelectedTab.Text = "General") Or (Me.TabControl1.SelectedTab.Text = "Inputs") Or (Me.TabControl1.SelectedTab.Text = "Advanced") Then
            If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then
                btnApply.Enabled = False
            Else
                btnApply.Enabled = True
            End If
        End If
    End Sub

    Private Sub change_right()
        ' selectTab is the tab being left. Without the "01" right, that tab's parameters are
        ' reloaded through its Load routine instead of calling changeTab.
        If selectTab = "GC Properties" Then
            If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then
                LoadGCPara()
            Else
                changeTab()
            End If
        ElseIf selectTab = "Alarms" Then
            If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then
                LoadAlarmPara()
            Else
                changeTab()
            End If
        ElseIf ((selectTab = "General") Or (selectTab = "Inputs") Or (selectTab = "Advanced")) And _
               ((Me.TabControl1.SelectedTab.Text = "GC Properties") Or (Me.TabControl1.SelectedTab.Text = "Alarms")) Then
            If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then
                LoadAgaPara()
            Else
                changeTab()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One-shot timer: it raises the TimeOut flag once, and polling code must restart it for
        ' the next wait.
        TimeOut = True
        Timer1.Stop()
    End Sub

    Private Sub FindAlarm()
        Try
            ' Each value is tested against four limit boxes in order: at or above the first is
            ' HotPink, at or above the second Pink, at or below the third LightGoldenrodYellow, at
            ' or below the fourth PaleGreen, otherwise White. For example, with limits 100, 80, 10
            ' and 20, a value of 90 is Pink, 15 is PaleGreen and 5 is LightGoldenrodYellow. Val
            ' turns blank or non-numeric text into 0.
            If BSAPCommon.AgaType = "3" Then
                ' If the matching status box contains "Dis", the value stays White whatever its
                ' limits. For AgaType other than "3" or "7", T4's colour is not changed.
                If InStr(B14.Text, "Dis") > 0 Then
                    T4.BackColor = Color.White
                ElseIf Val(Trim(T4.Text)) >= Val(Trim(T34.Text)) Then
                    T4.BackColor = Color.HotPink

                ElseIf Val(Trim(T4.Text)) >= Val(Trim(T35.Text)) Then
                    T4.BackColor = Color.Pink

                ElseIf Val(Trim(T4.Text)) <= Val(Trim(T36.Text)) Then
                    T4.BackColor = Color.LightGoldenrodYellow

                ElseIf Val(Trim(T4.Text)) <= Val(Trim(T37.Text)) Then
                    T4.BackColor = Color.PaleGreen
                Else
                    T4.BackColor = Color.White
                End If
            ElseIf BSAPCommon.AgaType = "7" Then
                If InStr(B14.Text, "Dis") > 0 Then
                    T4.BackColor = Color.White
                ElseIf Val(Trim(T4.Text)) >= Val(Trim(T34.Text)) Then
                    T4.BackColor = Color.HotPink

                ElseIf Val(Trim(T4.Text)) >= Val(Trim(T35.Text)) Then
                    T4.BackColor = Color.Pink

                ElseIf Val(Trim(T4.Text)) <= Val(Trim(T36.Text)) Then
                    T4.BackColor = Color.LightGoldenrodYellow

                ElseIf Val(Trim(T4.Text)) <= Val(Trim(T37.Text)) Then
                    T4.BackColor = Color.PaleGreen
                Else
                    T4.BackColor = Color.White
                End If
            End If
            ' T1 uses limits T52 to T55 and status B17, with the same order and colours as T4.
            If InStr(B17.Text, "Dis") > 0 Then
                T1.BackColor = Color.White
            ElseIf Val(Trim(T1.Text)) >= Val(Trim(T52.Text)) Then
                T1.BackColor = Color.HotPink

            ElseIf Val(Trim(T1.Text)) >= Val(Trim(T53.Text)) Then
                T1.BackColor = Color.Pink

            ElseIf Val(Trim(T1.Text)) <= Val(Trim(T54.Text)) Then
                T1.BackColor = Color.LightGoldenrodYellow

            ElseIf Val(Trim(T1.Text)) <= Val(Trim(T55.Text)) Then
                T1.BackColor = Color.PaleGreen

            Else
                T1.BackColor = Color.White
            End If

            ' T8 uses limits T46 to T49 and status B16.
            If InStr(B16.Text, "Dis") > 0 Then
                T8.BackColor = Color.White
            ElseIf Val(Trim(T8.Text)) >= Val(Trim(T46.Text)) Then
                T8.BackColor = Color.HotPink

            ElseIf Val(Trim(T8.Text)) >= Val(Trim(T47.Text)) Then
                T8.BackColor = Color.Pink

            ElseIf Val(Trim(T8.Text)) <= Val(Trim(T48.Text)) Then
                T8.BackColor = Color.LightGoldenrodYellow

            ElseIf Val(Trim(T8.Text)) <= Val(Trim(T49.Text)) Then
                T8.BackColor = Color.PaleGreen
            Else
                T8.BackColor = Color.White
            End If

            ' T6 uses limits T40 to T43 and status B15.
            If InStr(B15.Text, "Dis") > 0 Then
                T6.BackColor = Color.White
            ElseIf Val(Trim(T6.Text)) >= Val(Trim(T40.Text)) Then
                T6.BackColor = Color.HotPink

            ElseIf Val(Trim(T6.Text)) >= Val(Trim(T41.Text)) Then
                T6.BackColor = Color.Pink

            ElseIf Val(Trim(T6.Text)) <= Val(Trim(T42.Text)) Then
                T6.BackColor = Color.LightGoldenrodYellow

            ElseIf Val(Trim(T6.Text)) <= Val(Trim(T43.Text)) Then
                T6.BackColor = Color.PaleGreen

            Else
                T6.BackColor = Color.White
            End If
        Catch ex As Exception
            ' Errors go to the caller unchanged. Nothing is logged here.
            Throw
        End Try
    End Sub
End Class
