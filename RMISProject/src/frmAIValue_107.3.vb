' Runs a live view and a calibration sequence for one analog input point of type 107. It does this
' by exchanging ROC opcode 180 reads and opcode 181 writes through frmmain.R_ReqResp, then reading
' results from calib_val and para_val. Timer1 polls the mode flag and the live value until a
' freeze or calibration begins; Freeze writes the mode flag to manual, which enables the two
' calibration entry buttons. btnDPCalib_Click starts a Timer2 loop and a stepwise zero, span and
' three-midpoint sequence driven by btnCalib, while btnDPZero_Click starts a Timer5 loop for a
' single offset entry. Both loops end on to_stop (Timer2 also on IsDone), then write the mode flag
' back to normal and restore the panels, with the step flags and DPMin to DPMax targets shared as
' form-level state.
Imports CommonLib

Partial Public Class frmAIValue_107
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer is stopped while the blocking exchange runs so that ticks cannot overlap.
            ' It restarts only while neither calibrating nor frozen, so polling ends once either
            ' begins; a failed exchange does not end it.
            Timer1.Stop()
            GetData()


            If (Not IsCalib And Not IsFreeze) Then Timer1.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer1_Tick", Now)
            If (Not IsCalib And Not IsFreeze) Then Timer1.Start()
        End Try
    End Sub
    'Purpose: To collect calibration and parameters configuration of AI Point of type 107[Level_Measurement]
    Private Sub GetData()
        Dim ArrayOfParams As New ArrayList
        Try
            ArrayOfParams.Add(15)
            ArrayOfParams.Add(17)

            ' Parameter 15 holds the mode flag in its first character and 17 holds the raw input
            ' reading, so one exchange gives LoadCalib both the mode and the value.
            Dim strrequest As String = obj.ROCOpCode180(AIPt, AILogicNum, ArrayOfParams, Nothing)
            frmmain.All_Recd = True
            frmmain.full_response = ""
            frmmain.Second_Req = False
            frmmain.R_ReqResp(strrequest)

            ' LoadCalib is called only after R_ReqResp returns, so it reads calib_val after this
            ' exchange.
            LoadCalib()

            Application.DoEvents()
        Catch ex As Exception
            ' Rethrown so Timer1_Tick logs the failure and decides whether polling restarts.
            Throw
        End Try
    End Sub
    Private Sub LoadCalib()
        Try


            Dim data As String = calib_val(15)

            ' A first character of 0 means normal mode, where only Freeze is offered; any other
            ' character shows manual mode, disables Freeze and enables both calibration buttons,
            ' so calibration can only start once the flag has left 0.
            If Mid(data, 1, 1) = 0 Then
                btnFreeze.Enabled = True
                btnDPCalib.Enabled = False
                btnDPZero.Enabled = False
                L3.Text = "Normal Mode"
            Else
                btnFreeze.Enabled = False
                btnDPCalib.Enabled = True
                btnDPZero.Enabled = True
                L3.Text = "Manual Mode"
            End If
            ' The raw reading from parameter 17 is scaled to engineering units before display.
            L8.Text = RawAI_to_Real(calib_val(17))
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnFreeze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeze.Click
        Try
            Application.DoEvents()
            ' IsFreeze is set only if Freeze returns without an exception; from then on
            ' Timer1_Tick no longer restarts polling.
            Freeze()
            IsFreeze = True
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnFreeze_Click", Now)
        End Try
    End Sub
    Private Sub Freeze()
        Try
            Dim param_code(10) As String
            Dim data_code(36) As String


            param_code(0) = 15

            Dim data As String = ""
            data = para_val(15)
            R1571.Checked = True
            ' Only the first character is replaced with 1 and the rest of the stored value is
            ' kept, e.g. "0101" becomes "1101".
            data = "1" & Mid(data, 2)
            data_code(15) = data

            ' The count of 1 covers only param_code(0), parameter 15, whose value sits in
            ' data_code(15).
            Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
            frmmain.R_ReqResp(request)
            request = ""
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False


            Dim ArrayOfParams As New ArrayList
            ArrayOfParams.Add(15)
            ArrayOfParams.Add(14)
            ' Parameter 15 is read back so LoadCalib shows whether the point now reports manual
            ' mode.
            request = obj.ROCOpCode180(AIPt, AILogicNum, ArrayOfParams, Nothing)
            frmmain.R_ReqResp(request)

            LoadCalib()


        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Maps a raw count linearly to engineering units, with para_val(4) and (5) as raw low and high
    ''' and para_val(6) and (7) as engineering low and high. Example: raw 800 to 4000, engineering 0
    ''' to 100, input 2400 gives offset 1600, ratio 0.5, result 50.
    ''' </summary>
    Private Function RawAI_to_Real(ByVal AIRowInput As Integer) As Double
        Dim DblInput As Double
        ' Change the integer input value to double data type
        Dim rawRange As Integer = para_val(5) - para_val(4)
        Dim rawOffset As Integer = AIRowInput - para_val(4)
        Dim engRange As Double = para_val(7) - para_val(6)
        ' Both operands are Integer, but VB's / returns Double, so the fraction is kept; a raw
        ' range of zero yields Infinity or NaN instead of an exception.
        Dim scaled As Double = rawOffset / rawRange
        scaled = scaled * engRange
        scaled = scaled + para_val(6)
        ' Rounds to four decimals by formatting to text and converting back to Double.
        DblInput = scaled.ToString("f4")
        RawAI_to_Real = DblInput
    End Function

    Private Sub btnDPCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDPCalib.Click
        Try
            ' Starting a full calibration clears the zero-only flag and every step flag, so
            ' btnCalib_Click begins again at the zero step.
            IsDp = True
            IsSp = False
            IsTemp = False

            IsDPZero = False
            IsSPZero = False
            IsTempZero = False

            to_stop = False
            IsZero = False
            IsMax = False
            IsMid1 = False
            IsMid2 = False
            IsMid3 = False
            Dim ArrayList As New ArrayList

            ArrayList.Add(25)
            ArrayList.Add(26)
            ArrayList.Add(27)
            ArrayList.Add(28)
            ArrayList.Add(29)
            ' Parameters 25 to 29 are the five targets, lowest first, which T31 shows in turn as
            ' the expected value.
            Dim request As String = obj.ROCOpCode180(AIPt, AILogicNum, ArrayList, Nothing)


            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(request)


            DPMin = calib_val(25)
            DPMid1 = calib_val(26)
            DPMid2 = calib_val(27)
            DPMid3 = calib_val(28)
            DPMax = calib_val(29)


            ' Mode 1 sends a count of 2, writing both parameters 34 and 35 before any step is
            ' taken.
            CalibCmd(1, 0)

            Label32.Visible = True : T31.Visible = True : btnCancel.Visible = True
            Panel3.Visible = True : TabControlEX1.Enabled = False : Panel2.Visible = False

            IsDone = False
            btnCalib.Text = "Set Zero" ' Changed according to SRS
            DataGridView1.Rows.Clear()
            Panel1.Enabled = True
            T31.Text = DPMin
            ' Timer2 refreshes the live value and deviation until to_stop or IsDone is set.
            Timer2.Start()
            btnDone.Visible = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDpCalib_lick", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Used by both calibration loops: reads parameter 17, shows it scaled in L31, and shows its
    ''' deviation from the T31 target as a percentage of DPMax. Example: live 50.2, target 50, DPMax
    ''' 100 gives 0.2000.
    ''' </summary>
    Private Sub DpCalib()
        Dim ArrayList As New ArrayList
        Try
            ArrayList.Add(17)

            Dim Request As String = obj.ROCOpCode180(AIPt, AILogicNum, ArrayList, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(Request)
            L31.Text = RawAI_to_Real(calib_val(17))
            L31_1.Text = Format((((Val(L31.Text) - Val(T31.Text)) / DPMax) * 100), "#0.0000")

            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Stop()

            DpCalib()

            ' Polling continues while neither flag is set; either flag falls through to the shared
            ' shutdown below.
            If (Not to_stop And Not IsDone) Then
                Timer2.Start()
                Exit Sub
            ElseIf to_stop Then
                ' On cancel, mode 4 is sent and the message shown only while IsCalib is false.
                If Not IsCalib Then
                    CalibCmd(4, 0)
                    MsgBox("Calibration Cancelled by user and previous values restored", MsgBoxStyle.Information)
                End If
            ElseIf IsDone Then
            End If


            btnFreeze.Enabled = True
            btnDPZero.Enabled = False
            btnDPCalib.Enabled = False

            Dim param_code(36) As String
            Dim data_code(36) As String


            param_code(0) = 15

            Dim data As String = ""
            data = para_val(15)
            R1571.Checked = True
            ' The first character goes back to 0, returning the point to normal mode while keeping
            ' the rest of para_val(15).
            data = "0" & Mid(data, 2)
            data_code(15) = data

            Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
            frmmain.R_ReqResp(request)
            request = ""
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            TabControlEX1.Enabled = True
            Panel3.Visible = False
            Panel2.Visible = True
            Panel1.Enabled = True


        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer2_Tick", Now)
            ' An exception restarts Timer2; with to_stop or IsDone still set, the next tick
            ' repeats the whole shutdown, including the write and any message.
            Timer2.Start()
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Only sets the flag; Timer2 or Timer5 acts on it at its next tick, after the current
            ' read.
            to_stop = True
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnCancel_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' CmdMode goes to parameter 34 and CmdType to 35. Modes 1 and 4 send a count of 2, covering
    ''' both; any other mode sends a count of 1, covering only param_code(0), parameter 35.
    ''' </summary>
    Private Sub CalibCmd(ByVal CmdMode As Object, ByVal CmdType As Object)
        Try
            Dim param_code(36) As String
            Dim data_code(36) As String


            param_code(0) = 35
            data_code(35) = CmdType

            param_code(1) = 34
            data_code(34) = CmdMode

            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            Dim request As String
            If CmdMode = 1 Or CmdMode = 4 Then 'To set lvl cal command
                request = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 2, data_code)
                frmmain.R_ReqResp(request)
            Else
                request = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)
            End If


        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The button text and step flags pick the step: an offset entry when the text is "Set Offset",
    ''' otherwise zero, span, Mid1, Mid2 and Mid3 in order. Each step writes T31 to parameter 31,
    ''' then its step number as the command type.
    ''' </summary>
    Private Sub btnCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalib.Click
        Try

            Dim param_code(10) As String
            Dim data_code(100) As String
            If btnCalib.Text = "Set Offset" Then
                action = "Set Offset"


                param_code(0) = 31
                ' In offset mode the live reading, not the target, is written to parameter 31.
                data_code(31) = Val(L31.Text)

                Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)
                If IsDPZero Then
                    CalibCmd(0, 6)
                End If
                fillgrid()
                Exit Sub
            End If

            If Not IsZero Then


                CalibCmd(1, 0)

                action = "Set Zero"


                param_code(0) = 31
                data_code(31) = Val(T31.Text)

                frmmain.All_Recd = True
                frmmain.Second_Req = False
                frmmain.full_response = ""

                Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)


                ' The flag is set before fillgrid, so if fillgrid throws, the next click goes on
                ' to the span step even though T31 and the button text were not advanced.
                IsZero = True
                CalibCmd(2, 1)
                fillgrid()


                T31.Text = DPMax
                btnCalib.Text = "Set Span" ' Changed according to SRS
                Exit Sub
            ElseIf Not IsMax Then

                action = "Set Span"


                param_code(0) = 31
                data_code(31) = Val(T31.Text)

                frmmain.All_Recd = True
                frmmain.Second_Req = False
                frmmain.full_response = ""

                Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)

                IsMax = True
                CalibCmd(2, 2)
                fillgrid()

                T31.Text = DPMid1
                btnCalib.Text = "Set Mid1"
                ' Done becomes available once zero and span are written, making the midpoints
                ' optional.
                btnDone.Visible = True ' Changed according to SRS
                Exit Sub
            ElseIf Not IsMid1 Then
                action = "Set Mid1"
                param_code(0) = 31
                data_code(31) = Val(T31.Text)

                frmmain.All_Recd = True
                frmmain.Second_Req = False
                frmmain.full_response = ""
                Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)
                CalibCmd(2, 3)
                fillgrid()


                T31.Text = DPMid2
                ' For midpoints the flag is set after fillgrid, so a failure earlier leaves the
                ' same step to repeat on the next click.
                IsMid1 = True
                btnCalib.Text = "Set Mid2"
                Exit Sub
            ElseIf Not IsMid2 Then
                action = "Set Mid2"
                param_code(0) = 31
                data_code(31) = Val(T31.Text)

                frmmain.All_Recd = True
                frmmain.Second_Req = False
                frmmain.full_response = ""
                Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)
                CalibCmd(2, 4)
                fillgrid()


                T31.Text = DPMid3
                IsMid2 = True
                btnCalib.Text = "Set Mid3"
                Exit Sub
            ElseIf Not IsMid3 Then
                action = "Set Mid3"
                param_code(0) = 31
                data_code(31) = Val(T31.Text)

                frmmain.All_Recd = True
                frmmain.Second_Req = False
                frmmain.full_response = ""
                Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
                frmmain.R_ReqResp(request)
                CalibCmd(2, 5)
                fillgrid()


                ' After Mid3 every flag is true and no branch matches, so further clicks do
                ' nothing until a calibration is started again.
                T31.Text = DPMid3
                IsMid3 = True
            End If


        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnCalib_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one grid row: step name, live value, target, their difference and the percentage from
    ''' DpCalib.
    ''' </summary>
    Private Sub fillgrid()
        Dim x As New DataGridViewRow
        Dim cell As DataGridViewCell
        Try
            ' Filling the row...

            cell = New DataGridViewTextBoxCell
            cell.Value = action
            x.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell
            cell.Value = L31.Text
            x.Cells.Add(cell)
            cell = New DataGridViewTextBoxCell

            cell.Value = T31.Text
            x.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell

            ' CDbl throws on non-numeric text such as an empty T31, where Val in DpCalib would
            ' give 0; the exception is logged by btnCalib_Click.
            cell.Value = Format(CDbl(L31.Text) - CDbl(T31.Text), "#0.0000")
            x.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell
            cell.Value = L31_1.Text
            x.Cells.Add(cell)

            DataGridView1.Rows.Add(x)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Try
            Dim param_code(10) As String
            Dim data_code(36) As String

            ' In offset mode Done only sets to_stop, and Timer5 performs the shutdown without a
            ' mode 4 command.
            If btnCalib.Text = "Set Offset" Then
                to_stop = True
                Exit Sub
            End If

            ' In full calibration, mode 4 is sent here and IsDone lets Timer2 run the shutdown at
            ' its next tick.
            CalibCmd(4, 0)

            Panel3.Visible = False
            Panel2.Visible = True
            Panel1.Enabled = True

            IsDone = True

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDone_Click", Now)
        End Try
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

    End Sub


    Private Sub btnDPZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDPZero.Click
        Try
            IsDPZero = True
            IsSPZero = False
            IsTempZero = False

            IsDp = False
            IsSp = False
            IsTemp = False
            to_stop = False
            Dim ArrayList As New ArrayList

            ArrayList.Add(25)
            ArrayList.Add(26)
            ArrayList.Add(27)
            ArrayList.Add(28)
            ArrayList.Add(29)
            Dim request As String = obj.ROCOpCode180(AIPt, AILogicNum, ArrayList, Nothing)


            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(request)

            DPMin = calib_val(25)
            DPMid1 = calib_val(26)
            DPMid2 = calib_val(27)
            DPMid3 = calib_val(28)
            DPMax = calib_val(29)

            ' Cancel is hidden here, leaving Done as the only way to end the Timer5 loop.
            Label32.Visible = True : T31.Visible = True : btnCancel.Visible = False
            Panel3.Visible = True : TabControlEX1.Enabled = False
            btnCalib.Text = "Set Offset" : btnDone.Visible = True ' Changed according to SRS
            ' T31 starts at 0.0, so DpCalib shows the live reading's deviation from zero.
            DataGridView1.Rows.Clear() : Panel2.Visible = False : Panel1.Enabled = True : T31.Text = "0.0"


            ' Unlike the full calibration, no mode 1 command is sent before polling starts.
            Timer5.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDpZero_lick", Now)
        End Try
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Try

            Timer5.Stop()

            DpCalib()
            ' Only to_stop ends this loop; IsDone is not checked here.
            If (Not to_stop) Then
                Timer5.Start()
                Exit Sub
            End If


            btnFreeze.Enabled = True
            btnDPZero.Enabled = False
            btnDPCalib.Enabled = False

            Dim param_code(36) As String
            Dim data_code(36) As String


            param_code(0) = 15

            Dim data As String = ""
            data = para_val(15)
            R1571.Checked = True
            data = "0" & Mid(data, 2)
            data_code(15) = data

            Dim request As String = obj.ROCOpcode181(AIPt, AILogicNum, AIDs, param_code, 1, data_code)
            frmmain.R_ReqResp(request)
            request = ""
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            TabControlEX1.Enabled = True
            Panel3.Visible = False
            Panel2.Visible = True
            Panel1.Enabled = True

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer5_Tick", Now)
            ' As with Timer2, an exception restarts polling, and a set to_stop repeats the
            ' shutdown on the next tick.
            Timer5.Start()
        End Try
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick

    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick

    End Sub


End Class
