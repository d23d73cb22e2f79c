' Shows and edits a device's alarm parameters and on/off states held by frmusBSAPMain. Each
' editable control is tied to an array slot by the number in its name after the first character.
' loadAlarm and loadBoolean copy the main form's arrays into module fields and fill the text
' boxes, unit labels and buttons; btnAuto calls frmusBSAPMain.SelectData first and then runs both.
' btnApply collects the edited text, compares it with para_val, and sends the changed entries in
' batches through obj.Write_Mul_value and objComm before reloading. The exchanging flag keeps
' Apply and OK from overlapping while the form pumps messages during a reply wait.
Partial Public Class frmUAlarmConfig
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set while btnApply or btnOk is running, and both return at once when it is True. This
    ''' matters because Application.DoEvents inside an exchange lets a second click arrive before
    ''' the first one finishes.
    ''' </summary>
    Private exchanging As Boolean = False

    ''' <summary>
    ''' Copies the main form's parameter, msd and unit arrays into this form's fields. It then fills
    ''' every text box on the five alarm tab pages with para_val at the index parsed from the box's
    ''' name, fills the short-named unit labels from unit_str, and ends by calling FindAlarm.
    ''' Exceptions are rethrown so the calling handler logs them.
    ''' </summary>
    Private Function loadAlarm()
        Try
            para_val = frmusBSAPMain.para_val 'for telemetering
            msd_val = frmusBSAPMain.msd_val
            unit_str = frmusBSAPMain.unit_str

            Dim i As Integer
            ' The index is the name from its second character on, so a control named with one
            ' letter followed by 12 reads para_val(12). A name whose tail is not numeric makes
            ' CInt throw, which aborts the whole load.
            For Each ctrl As Control In Me.TabPage1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage3.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage6.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ctrl.Text = para_val(i)
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage1.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    ' The length test updates only names of at most three characters, such as one
                    ' letter plus a two-digit index. Longer-named labels keep their designer text,
                    ' and CInt is never tried on them.
                    If Len(ctrl.Name) <= 3 Then
                        i = CInt(Mid(ctrl.Name, 2))
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage2.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    If Len(ctrl.Name) <= 3 Then
                        i = CInt(Mid(ctrl.Name, 2))
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage3.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    If Len(ctrl.Name) <= 3 Then
                        i = CInt(Mid(ctrl.Name, 2))
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage4.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    If Len(ctrl.Name) <= 3 Then
                        i = CInt(Mid(ctrl.Name, 2))
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage6.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    ' On this page the test is exact. Only names of exactly three characters get a
                    ' unit, and a two-character name keeps its text.
                    If Len(ctrl.Name) = 3 Then
                        i = CInt(Mid(ctrl.Name, 2))
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next ctrl

            FindAlarm()
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Copies the _55 arrays and the boolean states, with their on and off captions, from the main
    ''' form. It then captions each button in the five group boxes according to bool_val at the
    ''' button's name index. Exceptions are rethrown.
    ''' </summary>
    Private Function loadBoolean()
        Try

            para_val_55 = frmusBSAPMain.para_val_55
            msd_val_55 = frmusBSAPMain.msd_val_55
            unit_str_55 = frmusBSAPMain.unit_str_55

            bool_val = frmusBSAPMain.bool_val
            logicalon = frmusBSAPMain.logicalOn
            logicaloff = frmusBSAPMain.logicalOff

            Dim i As Integer
            For Each ctrl As Control In Me.GroupBox1.Controls
                If TypeOf ctrl Is CommonControls.Button Then
                    i = CInt(Mid(ctrl.Name, 2))
                    ' Only a value of exactly 1 shows the on caption; 0 and any other value show
                    ' the off caption. Captions are trimmed before display.
                    If bool_val(i) = 1 Then
                        ctrl.Text = Trim(logicalon(i))
                    Else
                        ctrl.Text = Trim(logicaloff(i))
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox2.Controls
                If TypeOf ctrl Is CommonControls.Button Then
                    i = CInt(Mid(ctrl.Name, 2))
                    If bool_val(i) = 1 Then
                        ctrl.Text = Trim(logicalon(i))
                    Else
                        ctrl.Text = Trim(logicaloff(i))
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox3.Controls
                If TypeOf ctrl Is CommonControls.Button Then
                    i = CInt(Mid(ctrl.Name, 2))
                    If bool_val(i) = 1 Then
                        ctrl.Text = Trim(logicalon(i))
                    Else
                        ctrl.Text = Trim(logicaloff(i))
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox4.Controls
                If TypeOf ctrl Is CommonControls.Button Then
                    i = CInt(Mid(ctrl.Name, 2))
                    If bool_val(i) = 1 Then
                        ctrl.Text = Trim(logicalon(i))
                    Else
                        ctrl.Text = Trim(logicaloff(i))
                    End If
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox5.Controls
                If TypeOf ctrl Is CommonControls.Button Then
                    i = CInt(Mid(ctrl.Name, 2))
                    If bool_val(i) = 1 Then
                        ctrl.Text = Trim(logicalon(i))
                    Else
                        ctrl.Text = Trim(logicaloff(i))
                    End If
                End If
            Next ctrl
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Acts only while connected. It refreshes the main form's data through SelectData and then
    ''' repaints both the alarm view and the boolean view. On failure the error is logged, and the
    ''' progress bar and wait cursor are cleared so the form is not left looking busy.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected = True Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0

                Prg1.Value += 20
                frmusBSAPMain.SelectData()
                ' Each step adds 20 to the bar, first wrapping to 0 when another step would reach
                ' the maximum, so Value never passes Maximum. With a maximum of 100, a value of 80
                ' wraps to 0 and then becomes 20.
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20
                loadAlarm()
                loadBoolean()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 20
                Prg1.Value = Prg1.Maximum

                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Reads every text box on the tab pages and group boxes into para by name index and fills
    ''' untouched slots from para_val. Entries that differ from the stored value are packed into
    ''' startAddr, Para_val_send and paraMeterSend_msd. After the user confirms, they are sent in
    ''' batches of read_cnt, each request and reply is logged, and the main form's data is reloaded.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            ' These arrays have bounds 0 to 200. A control whose name index is above 200 throws
            ' IndexOutOfRange, the catch logs it, and nothing is sent.
            Dim para(200), msd(200), startAddr(200) As String
            Dim flagpara, cntr As Integer
            Dim request, tempInput As String
            Dim paraMeterSend As Integer

            flagpara = 0
            Dim returnResult As Integer
            Dim returnData As String

            returnData = ""
            Dim index As Integer
            Dim cnt As Integer
            Dim paraCount As Integer
            Dim paraMeterSend_msd(200), Para_val_send(200) As String

            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value += 20


            For Each ctrl As Control In Me.TabPage1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage3.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.TabPage6.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            ' Group-box text boxes go into the same para array after the tab pages. When two
            ' controls share an index, the one read later wins.
            For Each ctrl As Control In Me.GroupBox1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox3.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            For Each ctrl As Control In Me.GroupBox5.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    cntr = CInt(Mid(ctrl.Name, 2))
                    para(cntr) = ctrl.Text
                End If
            Next ctrl

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20

            ' For example, start_count 1 and end_count 35 give indices 1 to 35. Controls with
            ' indices outside that range are read but never compared.
            total_para = frmusBSAPMain.end_count - frmusBSAPMain.start_count + 1
            For cntr = 1 To total_para
                ' A slot with no control stays Nothing and takes the stored value, so the
                ' comparison below does not count it as changed. VB treats an empty string as
                ' equal to Nothing, so a box cleared to empty is also replaced by the stored
                ' value.
                If para(cntr) = Nothing Then
                    para(cntr) = para_val(cntr)
                End If
            Next cntr

            For cntr = 1 To total_para
                ' The edited text is compared with the trimmed stored value. Changed entries are
                ' packed from position 0 in ascending index order. For example, if only indices 3
                ' and 9 differ, startAddr holds "3" and "9" at positions 0 and 1, and flagpara and
                ' paraMeterSend both end at 2.
                If para(cntr) <> Trim(para_val(cntr)) Then
                    flagpara = flagpara + 1
                    startAddr(paraMeterSend) = CStr(cntr)
                    Para_val_send(paraMeterSend) = para(cntr)
                    paraMeterSend_msd(paraMeterSend) = msd_val(cntr)
                    paraMeterSend += 1
                End If
            Next cntr

            Dim read_cnt As Integer
            read_cnt = 5
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 20
            If flagpara <> 0 Then
                If connected = True Then

                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = vbYes Then
                        ' The main form's node tree stays disabled during the exchange. It is
                        ' enabled again after End Try on every path.
                        frmusBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' With 12 changes, the passes start at 0, 5 and 10. On the last pass cnt
                        ' is 15, which is above 12, so paraCount becomes 12 - 10 = 2. index, cnt
                        ' and paraCount are passed together to Write_Mul_value to mark the current
                        ' batch.
                        For cntr = 0 To flagpara - 1 Step read_cnt
                            index = cntr
                            cnt = index + read_cnt
                            paraCount = read_cnt
                            If cnt > flagpara Then
                                paraCount = flagpara - index
                            End If

                            ' Each batch first waits wait_time before its request goes out.
                            Do Until wait_for_milli_seconds(wait_time)
                            Loop

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20
                            request = obj.Write_Mul_value(slaveaddress, Para_val_send, paraMeterSend_msd, 0,
                                                          index, cnt, paraCount)
                            LogGen(request, "Change meter Value Request")
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20
                            ' Reading Input once before writing takes whatever was already waiting
                            ' on the port. The reply loop below therefore sees only data that
                            ' arrives after this request.
                            returnData = CStr(objComm.Input)
                            objComm.Output = request

                            returnData = ""
                            TimeOut = False
                            Timer1.Start()

                            ' Polls until some reply text arrives or TimeOut becomes True.
                            ' DoEvents lets timer and UI messages run meanwhile.
                            Do Until (Len(returnData) > 0) Or (TimeOut = True)
                                Application.DoEvents()
                                returnData = CStr(objComm.Input)
                            Loop
                            ' After the first bytes arrive, a further 250 ms pause lets the rest
                            ' of the reply come in; that remainder is then appended to returnData
                            ' and logged.
                            Do Until wait_for_milli_seconds(250)
                            Loop

                            returnData = CStr(returnData & objComm.Input)
                            TimeOut = False
                            Timer1.Stop()
                            LogGen(returnData, "Reply")

                        Next

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20

                        ' Only the alarm view is refreshed after sending, and only if the
                        ' connection is still up once SelectData returns.
                        frmusBSAPMain.SelectData()
                        If connected = True Then

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value += 20
                            loadAlarm()
                            MsgBox("Changed")
                        End If
                    Else
                        ' Declining the prompt reloads the stored values into the boxes, which
                        ' discards the user's edits.
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value += 20
                        loadAlarm()
                    End If
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)

        End Try
        ' This cleanup sits after End Try, so it runs both on success and after a logged
        ' exception. In either case it releases the exchanging flag.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        exchanging = False
    End Sub
    ''' <summary>
    ''' Does nothing for non-admins unless Check_Right accepts "01" against G_AlarmStatus. It
    ''' records the button, its group caption and its name index in shared fields, which
    ''' changeBoolVal then reads.
    ''' </summary>
    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Try
            If connected = True Then
                If G_IsAdmin = False And Check_Right(G_AlarmStatus, "01") = False Then Exit Sub
                Dim numIdx As Integer = CInt(Mid(B1.Name, 2))
                button = B1
                button_container = "DP Alarm"
                button_num = numIdx
                changeBoolVal()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the value picker. It disables Panel1 so the rest of the form cannot be used, shows
    ''' Panel8, and offers only the trimmed on and off captions for button_num, preselecting the
    ''' button's current caption.
    ''' </summary>
    Private Sub changeBoolVal()
        Try
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logicalon(button_num)))
            cmbValue.Items.Add(Trim(logicaloff(button_num)))
            cmbValue.Text = button.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Closes the picker without sending anything and makes Panel1 usable again.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Panel8.Visible = False
    End Sub

    ''' <summary>
    ''' Passes control to pending_request under the same exchanging guard that Apply uses. Finally
    ''' clears the flag even when pending_request throws, and the exception goes to SystemErrorLog.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            pending_request()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        Finally
            exchanging = False
        End Try
    End Sub
End Class
