''' <summary>
''' Shows one meter's parameters for viewing and editing, and writes changed values back to the
''' device over the main form's serial link. The values, their addresses and their unit strings come
''' from arrays that frmusBSAPMain fills when it reads data. loadPara copies them into text boxes
''' and labels, using the digits after the first character of each control name as the array index.
''' The Apply button compares the boxes with those arrays and sends the changed values in batches of
''' five. It then waits for each reply and reads the device again. The exchanging flag keeps a
''' second Apply from starting while a write is still running.
''' </summary>
Public Class frmUMeterAga7

    ''' <summary>
    ''' Arrays of 201 slots (0 to 200), indexed by the number in a control's name; loadPara points
    ''' para_val, msd_val and unit_str at frmusBSAPMain's arrays.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim total_para As Integer
    Private obj As New BSAP
    Dim UnitDs As DataSet
    ''' <summary>
    ''' Set by Timer1_Tick so that the reply-polling loop in btnApply_Click can stop when no answer
    ''' arrives.
    ''' </summary>
    Dim TimeOut As Boolean
    ''' <summary>
    ''' Guards against re-entry, because the Application.DoEvents calls inside btnApply_Click can
    ''' deliver another Apply click.
    ''' </summary>
    Dim exchanging As Boolean = False
    Private Sub frmUMeterAga7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title and clears ischild, undoing what Load set.
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmUMeterAga7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            Call set_right()
            ischild = True
            UnitDs = MakeSelectQuery(RMISConstant.Constants.TBLBSAPUNITS, "", "")
            Call loadPara()
            ' Timer1's interval sets how long btnApply_Click waits for the first reply character.
            Timer1.Interval = wait_time

        Catch ex As Exception
            ' loadPara rethrows its errors, so a bad stored value is logged here and the form
            ' still opens.
            SystemErrorLog(ex, Name, "frmUMeterAga7_Load", Now)
        End Try
    End Sub

    Private Sub loadPara()
        Try
            ' These are reference assignments, so this form reads the arrays that
            ' frmusBSAPMain.SelectData last filled, not copies of them.
            para_val = frmusBSAPMain.para_val
            msd_val = frmusBSAPMain.msd_val
            unit_str = frmusBSAPMain.unit_str

            Dim i As Integer
            Dim drr() As DataRow
            For Each ctrl As Control In Panel2.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    ' A box named T7 gives index 7 through Mid, which returns the text from the
                    ' second character on and is converted implicitly to an Integer.
                    i = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(i)
                End If
            Next
            For Each ctrl As Control In Panel3.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(i)
                End If
            Next
            For Each ctrl As Control In Panel4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(i)
                End If
            Next
            For Each ctrl As Control In Panel5.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(i)
                End If
            Next

            For Each ctrl As Control In Panel2.Controls

                If TypeOf ctrl Is CommonControls.Label Then
                    ' Only short names such as L5 or L12 are indexed, so labels with longer names
                    ' keep their designer text.
                    If Len(ctrl.Name) <= 3 Then
                        i = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next
            For Each ctrl As Control In Panel5.Controls
                If TypeOf ctrl Is CommonControls.Label Then
                    If Len(ctrl.Name) <= 3 Then
                        i = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(i)
                    End If
                End If
            Next
            ' para_val(12) holds a unit code that is matched against srno among the rows whose
            ' Abbrev is 'Pressure'; CInt throws on non-numeric text, and loadPara passes that
            ' error up to its caller.
            drr = UnitDs.Tables(0).Select("Abbrev = 'Pressure' and srno=" & CInt(para_val(12)) & "")
            If drr.Length > 0 Then
                L12.Text = drr(0)("Name")
            End If
            drr = UnitDs.Tables(0).Select("Abbrev = 'Temp' and srno=" & CInt(para_val(14)) & "")
            If drr.Length > 0 Then
                L14.Text = drr(0)("Name")
            End If
            drr = UnitDs.Tables(0).Select("Abbrev = 'Pressure' and srno=" & CInt(para_val(10)) & "")
            If drr.Length > 0 Then
                L10.Text = drr(0)("Name")
            End If
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Rereads the device through frmusBSAPMain.SelectData and refreshes the boxes; it does nothing
    ''' while disconnected.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then

                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmusBSAPMain.SelectData()
                ' Progress steps of 20 wrap around: with Maximum 100 and Value 80, 80+20 reaches
                ' 100, so Value resets to 0 and then becomes 20.
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                Call loadPara()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20

                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try

            Dim i, j As Integer
            j = 0
            Dim new_val(200) As String
            Dim U As String = ""


            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Collects every box's text into new_val at its named index; slots that no box fills
            ' stay Nothing.
            For Each ctrl As Control In Panel2.Controls

                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    new_val(i) = ctrl.Text
                End If
            Next
            For Each ctrl As Control In Panel3.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    new_val(i) = ctrl.Text
                End If
            Next
            For Each ctrl As Control In Panel4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    new_val(i) = ctrl.Text
                End If
            Next
            For Each ctrl As Control In Panel5.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    i = Mid(ctrl.Name, 2)
                    new_val(i) = ctrl.Text
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            Dim para_change_count As Integer = 0
            Dim temp_para(200) As String
            Dim change_val(200) As String
            Dim change_msd(200) As String

            ' With start_count 1 and end_count 20, total_para is 19 and the loops below check
            ' indices 1 to 20.
            total_para = frmusBSAPMain.end_count - frmusBSAPMain.start_count
            For i = 1 To total_para + 1
                ' VB string equality treats Nothing and "" as equal, so both unfilled slots and
                ' empty boxes take the stored value and are not counted as changes.
                If new_val(i) = Nothing Then new_val(i) = para_val(i)
            Next
            For i = 1 To total_para + 1
                If new_val(i) <> Trim$(para_val(i)) Then
                    para_change_count += 1
                    ' Each change is packed at position j, so change_val and change_msd hold only
                    ' the changed values, in index order, starting at 0.
                    temp_para(j) = i
                    change_val(j) = new_val(i)
                    change_msd(j) = msd_val(i)
                    j += 1
                End If
            Next
            Dim no_para As Integer
            no_para = 5

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            If para_change_count <> 0 Then
                If Connected = True Then

                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmusBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        Dim i1, count_para, send_para As Integer
                        ' Batches of no_para: for 12 changes, i1 takes 0, 5 and 10, count_para is
                        ' 5, 10 and 15, and the last batch has send_para = 12 - 10 = 2.
                        For i1 = 0 To para_change_count - 1 Step no_para
                            j = i1
                            count_para = i1 + no_para
                            send_para = no_para
                            If count_para > para_change_count Then send_para = para_change_count - j
ts45:
                            ' Repeats until Timer.wait_for_milli_seconds(wait_time) returns True,
                            ' which spaces out the frames sent to the device.
                            If Not Timer.wait_for_milli_seconds(wait_time) Then GoTo ts45

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            ' Builds the write frame for the batch from position j, with
                            ' count_para as its end and send_para as the number of values; the
                            ' frame is logged and sent as it stands.
                            U = obj.Write_Mul_value(slaveaddress, change_val, change_msd, 0, j, count_para, send_para)
                            LogGen(U, "Change meter Value Request")
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20

                            Dim y As String
                            ' Reads and discards anything already waiting on the port, so the
                            ' reply that follows belongs to this frame.
                            y = CStr(RMISMain.objComm.Input)
                            RMISMain.objComm.Output = U
                            y = ""

                            TimeOut = False
                            Timer1.Start()
                            ' Polls until the first characters arrive or Timer1 fires; DoEvents is
                            ' what lets the Tick handler run inside this loop.
                            While Len(y) <= 0 And TimeOut = False
                                Application.DoEvents()
                                y = CStr(RMISMain.objComm.Input)
                            End While
ts46:
                            ' After the first data, waits 250 ms and then appends whatever else
                            ' came in, since a reply can arrive in several pieces.
                            If Not Timer.wait_for_milli_seconds(250) Then GoTo ts46
                            y = y & RMISMain.objComm.Input
                            ' Cleared again so that the next batch starts its wait without a stale
                            ' timeout.
                            TimeOut = False
                            Timer1.Stop()
                            LogGen(y, "Reply")
                        Next

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' After all batches, the device is read again so that the boxes show the
                        ' values it actually holds.
                        frmusBSAPMain.SelectData()
                        If connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            loadPara()
                            MsgBox("Changed")
                        End If


                    Else

                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' When the user declines, the stored values are reloaded, which throws
                        ' away the edits.
                        Call loadPara()

                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Name, "btnApply_Click", Now)
        End Try

        ' Runs after every path, errors included, so the node tree is enabled again and exchanging
        ' is released.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        exchanging = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Screens key presses: digits and backspace (code 8) pass, one '.' and one '-' are let
    ''' through, and any other key has its character overwritten.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T8.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T13.KeyPress, T11.KeyPress, T9.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress
        Try
            Dim s() As Char
            Dim num, i, dotcount, minuscount As Integer

            ' The current text is scanned before the new key is added, so the counts show how many
            ' dots and minus signs the box already holds.
            s = sender.text
            num = sender.text.length
            dotcount = 0
            minuscount = 0
            For i = 0 To num - 1
                If s(i) = "." Then
                    dotcount += 1
                End If
            Next
            For i = 0 To num - 1
                If s(i) = "-" Then
                    minuscount += 1
                End If
            Next
            If e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9" Or Asc(e.KeyChar.ToString) = 8 Then Exit Sub
            If e.KeyChar = "." Then
                If dotcount >= 1 Then e.KeyChar = ""
            ElseIf (e.KeyChar = "-") Then

                If minuscount >= 1 Then e.KeyChar = ""
            Else
                e.KeyChar = ""
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Name, "textbox_validation", Now)
        End Try
    End Sub
    Private Sub set_right()
        ' Apply is disabled only when the user is not an admin and Check_Right returns False for
        ' G_MeterStatus with "01".
        If G_IsAdmin = False And Check_Right(G_MeterStatus, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stops after one tick, so each Start in btnApply_Click allows one timeout period.
        TimeOut = True
        Timer1.Stop()
    End Sub
End Class
