''' <summary>
''' Shows a device's date and time and lets the user write a new date and time back to it. LoadTime
''' copies the parameter arrays from frmBSAPMain and fills the labels, the calendar MC1 and the time
''' picker Time1. The apply, auto and sync handlers talk to the device through RMISMain.objComm,
''' call frmBSAPMain.SelectData to re-read its values, and then call LoadTime again so the display
''' matches. Load and FormClosing set and clear the shared ischild flag and the main window's title.
''' Slots 21 to 26 of para_val hold the date and time that get written, and slots 27 to 32 hold the
''' other date and time shown.
''' </summary>
Public Class frmTime

    ''' <summary>
    ''' LoadTime fills these from frmBSAPMain. The index is the parameter number, so para_val(n) and
    ''' msd_val(n) describe the same parameter.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String

    ''' <summary>
    ''' Of the _55 arrays, only msd_val_55 is read, in btnTimeSync_Click, which takes its target msd
    ''' from msd_val_55(11).
    ''' </summary>
    Dim para_val_55(200) As String
    Dim msd_val_55(200) As String
    Dim signal_name_55(200) As String
    Dim unit_str_55(200) As String

    ''' <summary>
    ''' btnApply_Click sets this to end_count minus start_count from frmBSAPMain; the parameters
    ''' compared there run from 21 to 21 plus this value.
    ''' </summary>
    Dim total_para As Integer

    ''' <summary>
    ''' Builds the request strings that are written to RMISMain.objComm.
    ''' </summary>
    Dim obj As New BSAP

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Lets frmBSAPMain accept input again before this form closes.
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmTime_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main title and clears ischild, undoing what frmTime_Load set, however the
        ' form is closed.
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Node.Parent.Text
            ' Errors from LoadTime, such as non-numeric date text, are rethrown there and logged
            ' here, so the form still opens.
            LoadTime()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmTime_Load", Now)
        End Try
    End Sub

    Public Sub LoadTime()
        Dim dd As New Date
        Dim hr, min, sec As String
        Dim dat, mth, yr As Integer
        Try

            ' After these assignments the fields refer to whatever arrays frmBSAPMain currently
            ' exposes, so LoadTime must run again after SelectData to show new values.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55

            ' Parameters 30, 31 and 32 are shown as hour, minute and second, and a single digit
            ' gets a leading zero, so 9, 5 and 30 become 09:05:30. An empty value stays empty.
            If Len(para_val(32)) = 1 Then
                sec = sec & "0" & para_val(32)
            Else
                sec = para_val(32)
            End If

            If Len(para_val(31)) = 1 Then
                min = min & "0" & para_val(31)
            Else
                min = para_val(31)
            End If

            If Len(para_val(30)) = 1 Then
                hr = hr & "0" & para_val(30)
            Else
                hr = para_val(30)
            End If


            ' The written date shows in the order 23/22/21 and its time is shown unpadded, as
            ' read.
            lblRDate.Text = para_val(23) & "/" & para_val(22) & "/" & para_val(21)
            lblRTime.Text = para_val(24) & ":" & para_val(25) & ":" & para_val(26)

            lblDate.Text = para_val(29) & "/" & para_val(28) & "/" & para_val(27)

            yr = CInt(para_val(29))
            mth = CInt(para_val(28))
            dat = CInt(para_val(27))

            ' If any part is zero, the calendar keeps its old date and only a warning appears.
            ' CInt on non-numeric text, or an out-of-range part in the Date constructor, throws,
            ' and the exception goes to the caller.
            If dat <> 0 And mth <> 0 And yr <> 0 Then
                dd = New Date(dat, mth, yr)
                MC1.SetDate(dd)
            Else
                MsgBox("Invalid date")
            End If

            lblTime.Text = hr & ":" & min & ":" & sec


            ' Time1 receives the padded text, so btnApply_Click reads the device time back through
            ' Time1.Value unless the user edits it.
            Time1.Text = lblTime.Text

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim data_val(200) As String
        Dim total_data As Integer

        Dim data_c() As DataRow
        Dim cnt As Integer

        Dim output_str As String
        Dim start_add As Integer
        Dim temp_output As Integer
        Dim inp_str As String
        Dim slot As Integer
        Dim diff As Integer
        Dim loop_val As Integer
        Dim temp_start_add(200) As String
        Dim data_val1() As String = New String(200) {}
        Dim msd1() As String = New String(200) {}
        Dim temp_data_val() As String = New String(200) {}
        Try

            ' Progress advances in steps of 20 and wraps to 0 when the next step would reach the
            ' maximum, so the value never passes Prg1.Maximum.
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            ' Slots 21 to 26 receive year, month, day, hour, minute and second from the first
            ' selected day and the time picker.
            data_val(21) = CStr(MC1.SelectionRange.Start.Year)
            data_val(22) = CStr(MC1.SelectionRange.Start.Month)
            data_val(23) = CStr(MC1.SelectionRange.Start.Day)
            data_val(24) = CStr(Time1.Value.Hour)
            data_val(25) = CStr(Time1.Value.Minute)
            data_val(26) = CStr(Time1.Value.Second)

            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count

            ' Every other slot in range takes the device value, so only the date and time fields
            ' can differ in the comparison below. A Nothing or empty entry counts as unset.
            For cnt = 21 To total_para + 21
                If data_val(cnt) = Nothing Then
                    data_val(cnt) = para_val(cnt)
                End If
            Next

            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            For cnt = 21 To total_para + 21
                ' Both sides are trimmed, so a device value with surrounding spaces that was
                ' taken over unchanged does not count as changed.
                If Trim(data_val(cnt)) <> Trim(para_val(cnt)) Then
                    ' Changed entries are packed from slot 0 upward with their value and msd. If
                    ' only minute and second changed, slot 0 holds parameter 25, slot 1 holds
                    ' parameter 26, and total_data is 2.
                    total_data = total_data + 1
                    temp_start_add(slot) = CStr(cnt)
                    temp_data_val(slot) = data_val(cnt)
                    msd1(slot) = msd_val(cnt)
                    slot = slot + 1
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            diff = 5
            If total_data <> 0 AndAlso connected = True Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    frmBSAPMain.trvNode.Enabled = False
                    ' Writes in batches of five: start_add is the first packed slot, slot is the
                    ' end bound and temp_output is the count. With 6 changes, the first pass sends
                    ' slots 0 to 4 with a count of 5. The second starts at 5, and since slot 10
                    ' exceeds 6, the count becomes 6 - 5 = 1.
                    For loop_val = 0 To total_data - 1 Step diff
                        start_add = loop_val
                        slot = start_add + diff
                        temp_output = diff
                        If slot > total_data Then
                            temp_output = total_data - start_add
                        End If
                        ' Waits before each send. The reply is read only after a second wait, and
                        ' the earlier read of Input is overwritten, so only the later read is
                        ' logged.
                        Do until wait_for_milli_seconds(wait_time)
                        loop
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        output_str = obj.Write_Mul_value(slaveaddress, temp_data_val, msd1, 0, start_add, slot, temp_output)
                        LogGen(output_str, "Change Time Value Request")
                        inp_str = RMISMain.objComm.Input
                        RMISMain.objComm.Output = output_str
                        Do until wait_for_milli_seconds(wait_time)
                        loop
                        inp_str = ""
                        inp_str = RMISMain.objComm.Input

                        LogGen(inp_str, "Change Time Value Reply")

                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                    Next

                    ' After the values are written, the row whose Desc is TIME in DTSpecial
                    ' supplies the msd that receives 1, logged as setting the time sync flag.
                    ' Without such a row this step is skipped.
                    data_c = DTSpecial.Select("Desc='TIME'")
                    If data_c.Length > 0 Then
                        output_str = obj.Write_value(slaveaddress, "1", CLng(data_c(0).Item("msd")), 1)
                        LogGen(output_str, "Set TimeSync Boolean")
                        inp_str = RMISMain.objComm.Input
                        Do until wait_for_milli_seconds(wait_time)
                        loop
                        RMISMain.objComm.Output = output_str
                        Do until wait_for_milli_seconds(wait_time)
                        loop
                        inp_str = ""
                        inp_str = RMISMain.objComm.Input
                        LogGen(inp_str, "Reply")
                    End If

                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20

                    ' Re-reads the device and redisplays; the success message appears only if the
                    ' link is still marked connected.
                    frmBSAPMain.SelectData()
                    If connected = True Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        LoadTime()
                        MsgBox("Changed")
                    End If
                Else
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20
                    ' Declining the write discards the edits by reloading the device values.
                    LoadTime()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Reached after success, refusal or a logged error, so the progress bar, cursor and tree
        ' are restored on every path.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes 1 to the msd held in msd_val_55(11) without a confirmation prompt; the local msd_val
    ''' hides the field of the same name.
    ''' </summary>
    Private Sub btnTimeSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim timeval(200) As String
        Dim output_str As String
        Dim inp_str As String
        Dim temp_output As String
        Dim bit As Integer
        Dim msd_val As Integer
        Dim i As Integer

        timeval(11) = "1"

        bit = 1
        msd_val = CInt(msd_val_55(11))

        temp_output = obj.Write_value(slaveaddress, CStr(bit), msd_val, 0)
        ' When logging is on, each character of the request is written as its hex code followed by
        ' a space, so "AB" becomes "41 42 ".
        If Log_Create = True Then
            output_str = ""
            Write_Log("Time sync message")
            output_str = ""
            For i = 1 To Len(temp_output)
                output_str = output_str & Hex(Asc(Mid(temp_output, i, 1))) & " "
            Next i
            Write_Log(output_str)
            output_str = ""
        End If

        ' Input is read once before sending and overwritten after the wait, so the logged reply is
        ' the text received after the wait.
        inp_str = RMISMain.objComm.Input
        RMISMain.objComm.Output = temp_output
        Do until wait_for_milli_seconds(wait_time)
        loop
        inp_str = ""
        inp_str = RMISMain.objComm.Input

        If Log_Create = True Then
            output_str = ""
            Write_Log("Time sync message")
            output_str = ""
            For i = 1 To Len(inp_str)
                output_str = output_str & Hex(Asc(Mid(inp_str, i, 1))) & " "
            Next i
            Write_Log(output_str)
            output_str = ""
        End If

        ' Refreshes from the device and redisplays, as btnApply_Click does.
        frmBSAPMain.SelectData()
        LoadTime()

    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            ' Nothing happens unless connected. SelectData re-reads current values from the device
            ' and LoadTime shows them.
            If connected = True Then
                Me.UseWaitCursor = True
                frmBSAPMain.trvNode.Enabled = False
                ' Lets the window repaint with the wait cursor before the blocking refresh.
                System.Windows.Forms.Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadTime()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
        ' Runs on every path, including after an error, so the tree view is never left disabled.
        frmBSAPMain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()
    End Sub

End Class
