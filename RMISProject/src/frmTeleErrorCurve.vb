' Displays and edits a telemetry error curve whose values are held in arrays on frmBSAPMain, with
' one text box per parameter. LoadCurve fills the boxes from those arrays, and btnApply_Click
' compares the boxes against them to find the changes. The changes are written to the device over
' RMISMain.objComm in batches of five, each followed by a wait for a reply. Timer1 and the TimeOut
' flag bound each wait. After a successful write, the data is read back with SelectData_Tele and
' the form is reloaded.
Imports MSCommLib
Imports System.Management
Public Class frmTeleErrorCurve
    ''' <summary>
    ''' Parameter values indexed by the number in each control's name, so index 5 belongs to box T5.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim total_para As Integer
    ''' <summary>
    ''' Builds the outgoing write messages sent in btnApply_Click.
    ''' </summary>
    Dim obj As New BSAP
    ''' <summary>
    ''' Set by Timer1_Tick to end the reply wait loop in btnApply_Click.
    ''' </summary>
    Dim TimeOut As Boolean
    ''' <summary>
    ''' Blocks re-entry, because Application.DoEvents inside btnApply_Click lets a second click run
    ''' while a write is still in progress.
    ''' </summary>
    Dim applying As Boolean

    Private Sub frmErrorCurve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main form title that the Load handler had extended with this form's
        ' caption.
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmErrorCurve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            'set title of main form
            RMISMain.Text = "Remote Management Information System " & Me.Text
            set_right()
            LoadCurve()
            ' Timer1 bounds each reply wait in btnApply_Click, so its tick length is the reply
            ' timeout.
            Timer1.Interval = CInt(wait_time)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmErrorCurve_Load", Now)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' The main form must be re-enabled before this form closes, or it stays unusable.
            frmBSAPMain.Enabled = True
            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are rethrown, so each caller does its own logging: Load and btnAuto_Click log them,
    ''' and btnApply_Click logs any that escape it.
    ''' </summary>
    Public Sub LoadCurve()
        Dim ctrl As Control
        Dim ctrl_name As Integer
        Try

            ' These assignments copy array references, so this form reads the same arrays that
            ' SelectData_Tele refills on the main form.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ' Drops the first letter of the name and converts the rest to an index; for
                    ' example, "T12" gives 12.
                    ctrl_name = Mid(ctrl.Name.ToString, 2)
                    ctrl.Text = para_val(ctrl_name)
                End If
                ' Only labels with names of three characters or fewer, such as "L12", hold units;
                ' longer-named labels are left untouched.
                If TypeOf (ctrl) Is CommonControls.Label AndAlso ctrl.Name.Length <= 3 Then
                    ctrl_name = Mid(ctrl.Name.ToString, 2)
                    ctrl.Text = unit_str(ctrl_name)
                End If
            Next

            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ctrl_name = Mid(ctrl.Name.ToString, 2)
                    ctrl.Text = para_val(ctrl_name)
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim ctrl As Control
        Dim ctrl_name As Integer
        Dim response As Integer
        Dim chg_count As Integer 'stores no. of changes
        Dim msg As String
        Dim rcvd_str As String
        Dim chng_para_val(200) As String
        Dim tmp_msd_val(200) As String 'msd for changed val
        Dim chng_para(200) As String
        Dim cnt As Integer
        Dim edit_count As Integer
        Dim req As String
        Dim start_cnt As Integer
        Dim end_cnt As Integer
        Dim read_count As Integer
        Dim edit As Integer
        Dim chng_msd(200) As String
        Dim tmp_val(200) As String
        Dim i As Integer
        Dim msg_lenth As Integer
        Dim str_recv As String

        ' Setting the flag before Try and clearing it after End Try means it is reset on every
        ' path, including Exit Try and exceptions.
        If applying Then Exit Sub
        applying = True
        Try
            chg_count = 0
            rcvd_str = ""

            UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ctrl_name = Mid(ctrl.Name.ToString, 2)
                    tmp_val(ctrl_name) = ctrl.Text
                End If
            Next
            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ctrl_name = Mid(ctrl.Name.ToString, 2)
                    tmp_val(ctrl_name) = ctrl.Text
                End If
            Next


            ' Wraps the progress bar to zero instead of letting it pass Maximum; with a Maximum of
            ' 100, a value of 80 becomes 0 and then 20.
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            ' With start_count 0 and end_count 19, total_para is 19 and the loop checks indexes 1
            ' to 20, matching T1 to T20.
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            For i = 1 To total_para + 1
                ' The stored value is trimmed but the box text is not, so a box holding padding
                ' around the same number still counts as a change.
                If Not tmp_val(i) = Trim(para_val(i)) Then
                    chg_count = chg_count + 1
                    ' Changed entries are packed from index 0 upward, so batch positions refer to
                    ' this packed list rather than to parameter numbers.
                    chng_para(cnt) = CStr(i)
                    chng_para_val(cnt) = tmp_val(i)
                    tmp_msd_val(cnt) = msd_val(i)
                    cnt = cnt + 1
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20

            edit_count = 5
            If Not chg_count = 0 Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        frmBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()

                        ' Sends the changes in groups of five. With 12 changes, the batches start
                        ' at 0, 5 and 10 with read counts 5, 5 and 2, and end_cnt is 5, 10 and 15.
                        For edit = 0 To chg_count - 1 Step edit_count
                            start_cnt = edit
                            end_cnt = start_cnt + edit_count
                            read_count = edit_count
                            If (start_cnt + edit_count) > chg_count Then
                                read_count = chg_count - start_cnt
                            End If

                            ' Waits the configured gap before each request so that successive
                            ' writes are spaced apart.
                            Do Until Timer.wait_for_milli_seconds(wait_time)
                            Loop
                            msg = obj.Write_Mul_value(slaveaddress, chng_para_val, tmp_msd_val, 0, start_cnt, end_cnt, read_count)
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            common.LogGen(msg, "Change Error Curve Request")
                            ' Reading Input before sending drains anything already buffered, so it
                            ' is not taken as the reply to this request.
                            str_recv = RMISMain.objComm.Input

                            RMISMain.objComm.Output = msg

                            str_recv = ""
                            TimeOut = False
                            Timer1.Start()
                            ' Spins until the first bytes arrive or Timer1 fires, and DoEvents
                            ' keeps the form and the timer running during the wait.
                            While (Len(str_recv) <= 0) And TimeOut = False 'wait until reply is not completely received
                                Application.DoEvents()
                                str_recv = RMISMain.objComm.Input
                            End While
                            ' The extra 250 ms pause lets the rest of a reply that arrived in
                            ' pieces reach the buffer before it is appended.
                            Do Until Timer.wait_for_milli_seconds(250)
                            Loop
                            str_recv = str_recv & RMISMain.objComm.Input
                            TimeOut = False
                            Timer1.Stop()

                            common.LogGen(str_recv, "Reply")
                            If Len(str_recv) <= 0 Then
                                MsgBox("No reply from device")
                                ' Exit Try abandons any remaining batches, but the cleanup after
                                ' End Try still runs and re-enables the tree.
                                Exit Try
                            End If
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20

                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' Rereads the device so the arrays and boxes reflect what was actually
                        ' stored; the "Changed" message appears only if the connection survived
                        ' this read.
                        frmBSAPMain.SelectData_Tele()
                        If connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            LoadCurve()
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' When the user declines, reloading discards the edits and restores the
                        ' stored values.
                        LoadCurve()
                    End If
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
        If Prg1.Value + 20 >= Prg1.Maximum Then
            Prg1.Value = 0
        End If
        Prg1.Value = Prg1.Value + 20
        ' Whatever the wrapped value was, the bar is forced full before it is hidden.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        UseWaitCursor = False
        ' Runs on every path, including when the tree was never disabled.
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        applying = False
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected Then
                UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' Refreshes the curve from the device without writing anything; when not
                ' connected, nothing happens.
                frmBSAPMain.SelectData_Tele()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadCurve()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                UseWaitCursor = False
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            UseWaitCursor = False
        End Try
    End Sub

    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress

        Dim len As Integer
        Dim j As Integer
        Dim chararr() As Char
        Dim p_count As Integer
        Dim n_count As Integer

        Try
            ' Counts the dots and minus signs already in the box so each can be typed at most
            ' once.
            chararr = sender.text
            len = sender.text.length
            p_count = 0
            n_count = 0
            For j = 0 To len - 1
                If chararr(j) = "." Then
                    p_count = p_count + 1
                End If
            Next
            For j = 0 To len - 1
                If chararr(j) = "-" Then
                    n_count = n_count + 1
                End If
            Next
            ' Digits and backspace (code 8) always pass, and every other key except a first "." or
            ' "-" is blanked out. A "-" is accepted at any caret position, not only at the start.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
            Else
                If e.KeyChar = "." Then
                    If p_count >= 1 Then
                        e.KeyChar = ""
                    End If
                ElseIf e.KeyChar = "-" Then
                    If n_count >= 1 Then
                        e.KeyChar = ""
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
        ' Apply stays enabled for administrators, or when Check_Right returns true for the "01"
        ' right on G_Curve.
        If Not G_IsAdmin And Check_Right(G_Curve, "01") = False Then btnApply.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer here makes each timeout fire once; btnApply_Click restarts it for
        ' every batch.
        TimeOut = True
        Timer1.Stop()
    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click

    End Sub
End Class
