Option Explicit On

''' <summary>
''' Form that shows device parameter values in textboxes named T1 to T33 and writes any edited
''' values back to the device in groups of five. The values come from frmusBSAPMain.
''' </summary>
Public Class frmUChromatographSetup

    ''' <summary>
    ''' Parameter values indexed by the number in each textbox name. loadPara replaces this array
    ''' with frmusBSAPMain.para_val, and btnApply compares the textbox text against it to find
    ''' edits.
    ''' </summary>
    Dim para_val(200) As String
    ''' <summary>
    ''' Per-parameter values taken from frmusBSAPMain, passed with each changed value to
    ''' Write_Mul_value.
    ''' </summary>
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String

    Dim total_para As Integer
    Dim obj As New BSAP
    ''' <summary>
    ''' Set by Timer1_Tick and polled by the reply-wait loop in btnApply_Click, so that loop ends
    ''' even if no reply arrives.
    ''' </summary>
    Dim TimeOut As Boolean
    ''' <summary>
    ''' Guards btnApply_Click against re-entry, since its Application.DoEvents calls let further
    ''' clicks run while a write is in progress.
    ''' </summary>
    Dim exchanging As Boolean = False

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Undoes what Load set: the node name in the main window title and the ischild flag.
    ''' </summary>
    Private Sub frmUChromatographSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmUChromatographSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            RMISMain.Text = "Remote Management Information System " & Node.Text
            set_right()
            loadPara()
            ischild = True
            ' Timer1 fires after wait_time, which bounds how long btnApply waits for the first
            ' reply bytes of each batch.
            Timer1.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmUChromatographSetup_Load", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the textboxes from frmusBSAPMain's arrays. Each textbox name is a letter followed by
    ''' an index, so Mid$(Name, 2) turns "T12" into 12, and T12 shows para_val(12).
    ''' </summary>
    Private Sub loadPara()
        Try

            Dim c As Control
            Dim val As Integer
            para_val = frmusBSAPMain.para_val
            msd_val = frmusBSAPMain.msd_val
            unit_str = frmusBSAPMain.unit_str

            ' Only the textboxes inside TableLayoutPanel1 and GroupBox1 are filled, and
            ' btnApply_Click reads back the same two containers.
            For Each c In TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    val = Mid$(c.Name, 2)
                    c.Text = para_val(val)
                End If
            Next

            For Each c In GroupBox1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    val = Mid$(c.Name, 2)
                    c.Text = para_val(val)
                End If
            Next

        Catch ex As Exception
            ' Rethrown so the caller's handler logs the error under its own method name.
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Rereads the parameters only while connected. SelectData refreshes frmusBSAPMain's arrays,
    ''' then loadPara copies them into the textboxes.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmusBSAPMain.SelectData()
                ' Wraps the progress bar before a step that would reach Maximum. With Maximum 100
                ' and Value 80, 80+20 >= 100, so Value resets to 0 and then becomes 20.
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                loadPara()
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
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim response As String
        Dim a As Integer = 0
        Dim s As String = ""

        ' A click that arrives during a running exchange is ignored.
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Dim d As Integer
            Dim c As Integer
            Dim rrr As Integer
            Dim j As String


            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            Dim para_val1(200) As String
            Dim list1(200) As String
            Dim msd_val1(200) As String
            Dim ctl As Control
            Dim val As Integer
            Dim value_array(200) As String
            ' Gathers the text of every textbox into value_array, at the index taken from its
            ' name.
            For Each ctl In TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then

                    val = Mid$(ctl.Name, 2)
                    value_array(val) = ctl.Text


                End If
            Next
            For Each ctl In GroupBox1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then

                    val = Mid$(ctl.Name, 2)
                    value_array(val) = ctl.Text


                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' Number of parameters to compare. For example, start_count 1 and end_count 33 give
            ' 33.
            total_para = frmusBSAPMain.end_count - frmusBSAPMain.start_count + 1

            ' Indexes with no textbox, and empty textboxes (an empty string equals Nothing in VB),
            ' take the stored value so they do not count as changes.
            For c = 1 To total_para
                If value_array(c) = Nothing Then
                    value_array(c) = para_val(c)
                End If
            Next
            ' Packs the changed entries into positions 0 to a-1 of para_val1 and msd_val1, with
            ' list1 keeping each entry's original index. Only the stored value is trimmed before
            ' comparing.
            For c = 1 To total_para
                If value_array(c) <> Trim(para_val(c)) Then
                    a = a + 1
                    list1(rrr) = c
                    para_val1(rrr) = value_array(c)
                    msd_val1(rrr) = msd_val(c)


                    rrr += 1
                End If
            Next
            ' Batch size: at most five changed values go out per request.
            d = 5

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            If a <> 0 Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmusBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' With a = 12 changes, the batches are startno 0, 5, 10, end_no 5, 10, 15
                        ' and count 5, 5, 2. The last count is cut to the remaining entries.
                        For l = 0 To (a - 1) Step d
                            Dim startno As Integer
                            startno = l


                            Dim end_no As Integer
                            end_no = startno + d



                            Dim count As Integer = d
                            If end_no > a Then
                                count = a - startno
                            End If


                            ' Spins until wait_for_milli_seconds(wait_time) returns True, which
                            ' spaces the batches apart.
                            Do Until Timer.wait_for_milli_seconds(wait_time)
                            Loop

                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20

                            ' Builds the request for the packed entries from startno to end_no.
                            ' The response is logged and then sent over RMISMain.objComm.
                            response = obj.Write_Mul_value(slaveaddress, para_val1, msd_val1, 0, startno, end_no, count)

                            LogGen(response, "Change meter Value Request")
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            ' Reads any pending input before sending, so the reply read below
                            ' starts fresh.
                            j = RMISMain.objComm.Input
                            RMISMain.objComm.Output = response
                            j = ""
                            TimeOut = False
                            Timer1.Start()
                            ' Polls until the first reply bytes arrive or Timer1_Tick sets
                            ' TimeOut. DoEvents keeps the form responsive and lets the timer tick.
                            Do While Len(j) <= 0 And TimeOut = False
                                Application.DoEvents()
                                j = RMISMain.objComm.Input()
                            Loop
                            ' After the first bytes arrive, waits 250 ms and appends whatever has
                            ' come since, so the rest of the reply is captured.
                            Do Until Timer.wait_for_milli_seconds(250)
                            Loop

                            j = j & RMISMain.objComm.Input()
                            TimeOut = False
                            Timer1.Stop()
                            LogGen(j, "Reply")


                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' After all batches are written, rereads the device values so the
                        ' textboxes show what the device now holds.
                        frmusBSAPMain.SelectData()

                        If connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            loadPara()
                            MsgBox("Changed")
                        End If
                    Else
                        ' The user declined, so the textboxes are reloaded from the stored values
                        ' and the edits are discarded.
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        loadPara()
                    End If
                End If

            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after both success and a logged error. It hides the progress bar, re-enables the
        ' node tree and clears exchanging.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        exchanging = False

    End Sub

    ''' <summary>
    ''' KeyPress filter for the parameter textboxes. It lets digits and backspace (code 8) through.
    ''' A '.' or '-' is accepted only if the current text has none yet, and any other key is
    ''' replaced by assigning an empty string to KeyChar.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T5.KeyPress, T8.KeyPress, T7.KeyPress, T6.KeyPress, T33.KeyPress, T32.KeyPress, T31.KeyPress, T30.KeyPress, T4.KeyPress, T3.KeyPress, T29.KeyPress, T28.KeyPress, T27.KeyPress, T26.KeyPress, T25.KeyPress, T24.KeyPress, T23.KeyPress, T22.KeyPress, T21.KeyPress, T20.KeyPress, T2.KeyPress, T19.KeyPress, T18.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T1.KeyPress, T9.KeyPress
        Try
            ' The dot and hyphen counts come from the text before the pressed key is applied.
            Dim textstring() As Char = sender.text
            Dim i As Integer

            Dim strlen As Integer = sender.text.length
            Dim dot As Integer = 0
            Dim hifen As Integer = 0
            For i = 0 To strlen - 1
                If textstring(i) = "." Then
                    dot = dot + 1
                End If
            Next i

            For i = 0 To strlen - 1
                If textstring(i) = "-" Then
                    hifen = hifen + 1
                End If
            Next i


            If ((e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or (Asc(e.KeyChar.ToString) = 8)) Then

            ElseIf e.KeyChar = "." Then
                If dot >= 1 Then
                    e.KeyChar = ""
                End If
            ElseIf e.KeyChar = "-" Then
                If hifen >= 1 Then
                    e.KeyChar = ""
                End If
            Else
                e.KeyChar = ""
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Disables Apply unless the user is an admin or Check_Right grants right "01" in G_GCStatus.
    ''' </summary>
    Private Sub set_right()
        If Not G_IsAdmin And Check_Right(G_GCStatus, "01") = False Then
            btnApply.Enabled = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Ends the reply wait in btnApply_Click by flagging a timeout, and stops so the timer fires
    ''' only once per wait.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub
End Class
