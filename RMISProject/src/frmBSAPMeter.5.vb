' Lets the user edit device parameters on this form and write only the edited ones back.
' MakeChange reads the text boxes of the chosen tab into change_para, fills untouched slots from
' para_val and compares the two to build the parallel lists para_no, write_para and write_msd.
' ApplyChange then sends those lists in batches through obj and objComm, waits for each reply,
' rereads the parameters through frmBSAPMain.CollectData and redraws the tab. On/off parameters
' are edited instead through the Panel8 popup: a B button records button, button_num and
' button_container, and btnOk either runs pending_request or sets pending.
Imports CommonControls
Imports System.Data.OleDb
Imports MSFlexGridLib.MSFlexGrid
Imports CommonLib.common
Imports CommonLib.clsCrystalReport
Imports MSDataSrc
Imports System.Threading

Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set while btnOk_Click runs, so a second click that arrives during the exchange returns at
    ''' once instead of starting another request.
    ''' </summary>
    Private exchanging As Boolean = False

    ''' <summary>
    ''' str names the edited tab group ("AGA", "GC" or "Alarms") and chooses which containers are
    ''' scanned; any other value scans nothing, so only blanks are filled and nothing counts as
    ''' changed.
    ''' </summary>
    Sub MakeChange(ByVal str As String)
        Dim temp As New Control, i As Integer
        Dim c As Integer, index As Integer
        ' ReDim clears change_para to 201 empty slots (0 to 200) on every call, so values from an
        ' earlier call never linger; a text box whose name suffix is above 200 makes the
        ' assignment throw.
        ReDim change_para(200)
        Try
            ' c is a local that starts at 0, so each call fills para_no, write_para and write_msd
            ' from slot 0, and change_count ends equal to c.
            change_count = 0
            If str = "AGA" Then
                For Each temp In Me.GroupBox1.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        ' A text box's parameter index is its name after the first character, e.g.
                        ' a box named "T37" gives 37; a suffix that is not numeric makes CInt
                        ' throw and aborts the whole call.
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.GroupBox10.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.Panel2.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.Panel3.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.Panel5.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.GroupBox7.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                ' The extra group scanned depends on AgaType: GroupBox18 only when it is "7", G5
                ' only when it is "3".
                If AgaType = "7" Then
                    For Each temp In Me.GroupBox18.Controls
                        If TypeOf temp Is CommonControls.Textbox Then
                            index = CInt(Mid(temp.Name, 2))
                            change_para(index) = temp.Text
                        End If
                    Next
                End If
                If AgaType = "3" Then
                    For Each temp In Me.G5.Controls
                        If TypeOf temp Is CommonControls.Textbox Then
                            index = CInt(Mid(temp.Name, 2))
                            change_para(index) = temp.Text
                        End If
                    Next
                End If

            ElseIf str = "GC" Then
                For Each temp In Me.TableLayoutPanel1.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.TableLayoutPanel2.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
            ElseIf str = "Alarms" Then
                For Each temp In Me.GroupBox2.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.GroupBox3.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.GroupBox4.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.GroupBox5.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
                For Each temp In Me.GroupBox9.Controls
                    If TypeOf temp Is CommonControls.Textbox Then
                        index = CInt(Mid(temp.Name, 2))
                        change_para(index) = temp.Text
                    End If
                Next
            End If


            ' Progress step used throughout: if adding 20 would reach Maximum, the bar restarts at
            ' 0 first. With Maximum 100 and Value 80, 80+20 >= 100 resets to 0, then Value becomes
            ' 20, so these steps never reach Maximum themselves.
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            ' Slots that no text box filled take the trimmed value last read, so those parameters
            ' compare equal below and are not written; para_val must not have more than 201
            ' entries or change_para(i) goes out of range.
            For i = 0 To para_val.Length - 1
                If change_para(i) = "" Then
                    change_para(i) = Trim(para_val(i))
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            ' Each parameter whose text differs from its trimmed stored value is queued: its index
            ' in para_no, the new text in write_para and its msd_val entry in write_msd, all at
            ' the same position c.
            For i = 0 To para_val.Length - 1
                If change_para(i) <> Trim(para_val(i)) Then
                    change_count = change_count + 1
                    para_no(c) = i
                    write_para(c) = change_para(i)
                    write_msd(c) = msd_val(i)
                    c = c + 1
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' ApplyChange reads the change_count and write arrays set above rather than taking
            ' parameters.
            ApplyChange()
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Asks for confirmation, writes the queued changes in groups of write_cnt, then rereads the
    ''' edited tab's parameters from the device. With no changes it does nothing apart from the
    ''' Finally resets.
    ''' </summary>
    Private Sub ApplyChange()
        Dim j As Integer, read As String
        Dim k As Integer, log As String
        Dim write_cnt1 As Integer
        Try
            ' Up to five parameters go out in each write request.
            write_cnt = 5
            If change_count <> 0 Then
                Dim myresult As MsgBoxResult = MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo)
                If myresult = MsgBoxResult.Yes Then
                    ' The tree is disabled so no other node can be chosen mid-exchange; DoEvents
                    ' lets the form repaint before the long loop starts.
                    frmBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    Me.UseWaitCursor = True
                    Prg1.Value = 0
                    Prg1.Visible = True
                    ' Batch bounds, e.g. change_count 12: k is 0, 5, 10 giving st_cnt..end_cnt of
                    ' 0..5, 5..10, 10..15; on the last pass end_cnt 15 > 12, so write_cnt1 becomes
                    ' 12 - 10 = 2.
                    For k = 0 To change_count - 1 Step write_cnt
                        st_cnt = k
                        end_cnt = st_cnt + write_cnt
                        write_cnt1 = write_cnt
                        If end_cnt > change_count Then
                            write_cnt1 = change_count - st_cnt
                        End If
                        ' Spins until common.wait_time has passed, so consecutive requests are
                        ' spaced apart.
                        While wait_for_milli_seconds(common.wait_time) = False
                        End While
                        ' Write_Mul_value returns the request text; it is logged first and then
                        ' sent through objComm.Output.
                        log = obj.Write_Mul_value(slaveaddress, write_para, write_msd, 0, st_cnt, end_cnt, write_cnt1)
                        common.LogGen(log, "Change Value from Msd address" & st_cnt & " TO " & end_cnt)
                        ' Whatever is already in the input buffer is read here, and read is
                        ' cleared below before polling, so those bytes are not treated as the
                        ' reply.
                        read = objComm.Input
                        objComm.Output = log
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        read = ""
                        ' TimeOut is cleared and Timer1 started before polling; the loop ends only
                        ' when some input arrives or TimeOut turns true, and DoEvents keeps other
                        ' events running meanwhile.
                        TimeOut = False
                        Timer1.Start()
                        While Len(read) <= 0 And Not TimeOut
                            Application.DoEvents()
                            read = objComm.Input
                        End While
                        ' A reply can come in several pieces, so after the first bytes the code
                        ' waits 250 ms more and appends the rest before logging it.
                        While wait_for_milli_seconds(250) = False
                        End While
                        read &= objComm.Input
                        TimeOut = False
                        Timer1.Stop()
                        LogGen(read, "Reply")

                    Next
                    ' After all batches, the edited tab's parameters are reread from the device so
                    ' the screen shows the values it now holds, not the typed text.
                    If selectTab = "General" Or selectTab = "Inputs" Or selectTab = "Advanced" Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' The second CollectData argument depends on AgaType (3, 7 or 9); for any
                        ' other AgaType this first read is skipped, but the copy loop below still
                        ' runs.
                        If AgaType = "3" Then
                            frmBSAPMain.CollectData(1, 14)
                        ElseIf AgaType = "7" Then
                            frmBSAPMain.CollectData(1, 15)
                        ElseIf AgaType = "9" Then
                            frmBSAPMain.CollectData(1, 16)
                        End If

                        ' Only the range frmBSAPMain.start_count to end_count, set by the last
                        ' CollectData call, is copied into this form's para_val.
                        For j = frmBSAPMain.start_count To frmBSAPMain.end_count
                            para_val(j) = frmBSAPMain.para_val(j)
                        Next

                        ' A second collection with 22 updates another range of para_val before
                        ' LoadAgaPara redraws the tab.
                        frmBSAPMain.CollectData(1, 22)
                        For j = frmBSAPMain.start_count To frmBSAPMain.end_count
                            para_val(j) = frmBSAPMain.para_val(j)
                        Next
                        LoadAgaPara()
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        MsgBox("Changed")
                    ElseIf selectTab = "GC Properties" Then
                        ' refno is set to 1 before CollectData, which receives it as its first
                        ' argument.
                        frmBSAPMain.refno = 1
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        frmBSAPMain.CollectData(frmBSAPMain.refno, 13)
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        For j = frmBSAPMain.start_count To frmBSAPMain.end_count
                            para_val(j) = frmBSAPMain.para_val(j)
                        Next
                        LoadGCPara()
                        ' gc_bool is set only after a successful reread of the GC values.
                        gc_bool = True
                        MsgBox("Changed")
                    ElseIf selectTab = "Alarms" Then
                        frmBSAPMain.refno = 1
                        ' Both frmBSAPMain flags are set before the alarm collection call.
                        frmBSAPMain.All_Data = False
                        frmBSAPMain.all_aga = True
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        frmBSAPMain.CollectData(frmBSAPMain.refno, 7)

                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        For j = frmBSAPMain.start_count To frmBSAPMain.end_count
                            para_val(j) = frmBSAPMain.para_val(j)
                        Next
                        ' LoadAlarmPara runs once with alarm_bool unchanged and again after it is
                        ' set true.
                        LoadAlarmPara()
                        alarm_bool = True
                        LoadAlarmPara()
                        MsgBox("Changed")
                    End If
                Else
                    ' When the user answers No, the tab is redrawn through its Load routine
                    ' instead of writing anything.
                    If selectTab = "General" Or selectTab = "Inputs" Or selectTab = "Advanced" Then
                        LoadAgaPara()
                    ElseIf selectTab = "GC Properties" Then
                        LoadGCPara()
                    ElseIf selectTab = "Alarms" Then
                        LoadAlarmPara()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are rethrown, so callers such as the button handlers decide how to log them;
            ' the Finally block still runs first.
            Throw
        Finally
            ' These resets run whether or not an exception was rethrown above.
            Prg1.Value = Prg1.Maximum
            Prg1.Visible = False
            Me.UseWaitCursor = False
            ' The tree is re-enabled here even on paths that never disabled it, such as when
            ' change_count is 0.
            frmBSAPMain.trvNode.Enabled = True
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the on/off popup for the parameter chosen by the last B button click: Panel1 is
    ''' locked, and Panel8 shows button_container as its title.
    ''' </summary>
    Private Sub changeBoolVal()
        Try
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            ' The combo offers just the two states defined for this parameter, from logicalon and
            ' logicaloff at index button_num.
            cmbValue.Items.Add(Trim(logicalon(button_num)))
            cmbValue.Items.Add(Trim(logicaloff(button_num)))
            ' The button's current caption is preselected, so pressing OK without a choice keeps
            ' the current state.
            cmbValue.Text = button.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Closes the popup and sends the request. If a data collection is still running
    ''' (collect_continue), only pending is set, so the request can be sent later.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Panel1.Enabled = True
            Panel8.Visible = False
            If collect_continue Then
                pending = True
            Else
                pending_request()
            End If
        Catch ex As Exception
            ' Errors are logged here and not rethrown, so a failed request does not close the
            ' form.
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        Finally
            exchanging = False
        End Try
    End Sub

    ''' <summary>
    ''' Closes the popup and unlocks Panel1 without sending anything; the button keeps its old
    ''' caption.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Panel8.Visible = False
    End Sub

    ''' <summary>
    ''' Each B button handler follows this pattern: it works only while connected, checks rights,
    ''' and records which button, parameter index and title the popup should use.
    ''' </summary>
    Private Sub B6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B6.Click
        Try
            If connected Then
                ' Non-admin users need right "01" in G_MeterStatus; otherwise the click is ignored
                ' without a message.
                If G_IsAdmin = False And (Check_Right(G_MeterStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                ' The parameter index comes from the button's name, e.g. "B6" gives 6, and is
                ' later used to index logicalon and logicaloff.
                idx = CInt(Mid(B6.Name, 2))
                button = B6
                button_container = "Calculation Standard"
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B6_Click", Now)
        End Try
    End Sub

    Private Sub B5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B5.Click
        Try
            If connected Then
                If G_IsAdmin = False And (Check_Right(G_MeterStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B5.Name, 2))
                button = B5
                ' Unlike B6, the popup title comes from the caption of the G5 group.
                button_container = G5.Text
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B5_Click", Now)
        End Try
    End Sub

    Private Sub B3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B3.Click
        Try
            If connected Then
                If G_IsAdmin = False And (Check_Right(G_MeterStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B3.Name, 2))
                button = B3
                button_container = G3.Text
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub

    Private Sub B4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B4.Click
        Try
            If connected Then
                If G_IsAdmin = False And (Check_Right(G_MeterStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B4.Name, 2))
                button = B4
                button_container = G4.Text
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B4_Click", Now)
        End Try
    End Sub

    Private Sub B2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B2.Click
        Try
            If connected Then
                If G_IsAdmin = False And (Check_Right(G_MeterStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B2.Name, 2))
                button = B2
                button_container = G2.Text
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B2_Click", Now)
        End Try
    End Sub

    Private Sub B9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B9.Click
        Try
            If connected Then
                If G_IsAdmin = False And (Check_Right(G_MeterStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B9.Name, 2))
                button = B9
                button_container = G9.Text
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B9_Click", Now)
        End Try
    End Sub

    Private Sub B7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B7.Click
        Try
            If connected Then
                ' The AGA8 buttons check G_GCStatus instead of G_MeterStatus.
                If G_IsAdmin = False And (Check_Right(G_GCStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B7.Name, 2))
                button = B7
                button_container = "AGA8 Method"
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B7_Click", Now)
        End Try
    End Sub

    Private Sub B8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B8.Click
        Try
            If connected Then
                If G_IsAdmin = False And (Check_Right(G_GCStatus, "01") = False) Then
                    Exit Sub
                End If
                Dim idx As Integer
                idx = CInt(Mid(B8.Name, 2))
                button = B8
                ' A fixed popup title, like B6 and B7.
                button_container = "AGA8 Gross Method"
                button_num = idx

                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B8_Click", Now)
        End Try
    End Sub

End Class
