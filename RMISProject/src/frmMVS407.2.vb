' Displays one point's parameters from the shared para_val array and runs sensor calibration for
' DP, SP and temperature through requests built by obj and sent with frmmain.R_ReqResp, reading
' replies back from the shared calib_val array. Each calibrate or zero button sets the mode flags,
' opens Panel3, locks Panel1 and starts one of five timers that keep polling a reading into L31
' until to_stop or IsDone is set. btnCalib_Click then either repeats one offset write or steps
' through Zero, Span, Mid1, Mid2 and Mid3, each step writing parameter 30 and logging a grid row
' through fillgrid. The Load handler fills the display once, through LoadPara.
Imports CommonLib.GetRMConfiguration
Imports System.Data.Odbc

Partial Public Class frmMVS407
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' obj builds every request string this form sends: ROCOpcode181 gets MVSPt, MVSLogicNum and
    ''' MVSDs, while ROCOpCode180 gets the first two plus a list of parameter numbers.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' These fields are Shared, so all instances of this form and any outside code see one copy;
    ''' MVSPt and MVSLogicNum go into every request built here.
    ''' </summary>
    Public Shared MVSDs As DataSet
    Public Shared MVSPt As Integer
    Public Shared MVSLogicNum As Integer
    Public Shared MVSTotPara As Integer
    Public Shared MVSStart As Integer
    ''' <summary>
    ''' para_val(101) holds 102 entries, indexes 0 to 101; LoadPara reads it by parameter number,
    ''' and status words in it are read one character at a time with Mid, position 1 first.
    ''' </summary>
    Public Shared para_val(101) As String
    Dim IsCalib, IsFreeze As Boolean
    Dim LastTag As String
    ''' <summary>
    ''' Five targets per sensor, loaded from calib_val in the order Min, Mid1, Mid2, Mid3, Max: DP
    ''' from 13–17, SP from 18–22 and temperature from 23–27.
    ''' </summary>
    Dim DPMax As Double, DPMin As Double, DPMid1 As Double, DPMid2 As Double, DPMid3 As Double
    Dim SPMax As Double, SPMin As Double, SPMid1 As Double, SPMid2 As Double, SPMid3 As Double
    Dim TempMax As Double, TempMin As Double, TempMid1 As Double, TempMid2 As Double, TempMid3 As Double
    ''' <summary>
    ''' to_stop ends the polling loops; btnDone sets it in offset mode, and the running timer then
    ''' hides Panel3 and re-enables Panel1 on its next tick.
    ''' </summary>
    Dim to_stop As Boolean
    ''' <summary>
    ''' Step flags for btnCalib_Click; once a step's flag is True, the next click falls through to
    ''' the following ElseIf.
    ''' </summary>
    Dim IsZero, IsMax, IsMid1, IsMid2, IsMid3, IsDone As Boolean
    ''' <summary>
    ''' action is the step name fillgrid writes into the first column; each of the six mode buttons
    ''' sets exactly one of IsDp, IsSp, IsTemp, IsDPZero, IsSPZero and IsTempZero to True and the
    ''' rest to False.
    ''' </summary>
    Dim action As String, IsDp, IsSp, IsTemp, IsDPZero, IsSPZero, IsTempZero As Boolean
    ''' <summary>
    ''' This code reads calib_val right after R_ReqResp returns, at the same numbers it requested,
    ''' so it relies on the reply already being stored there by then.
    ''' </summary>
    Public Shared calib_val(101) As String

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer

    Private Sub btnCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalib.Click
        Dim send_param(), send_data(), Tx As String
        ReDim send_param(10)
        ReDim send_data(100)

        Try
            ' Offset mode, set by the three zero buttons: the live reading in L31 is written as
            ' parameter 30, then CalibCmd gets 4 for DP, 8 for SP or 5 for temperature with step
            ' 1. The button text stays "Set Offset", so every click repeats the offset write.
            If btnCalib.Text = "Set Offset" Then
                action = "Set Offset"
                ' Parameter number 30 and a count of 1 are passed, with the value placed in
                ' send_data(30), matching the parameter number.
                send_param(0) = 30
                ' Val gives 0 for text that does not begin with a number, so unreadable text
                ' writes 0 instead of raising an error.
                send_data(30) = Val(L31.Text)
                Tx = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, send_param, 1, send_data)
                frmmain.R_ReqResp(Tx)
                If IsDPZero Then
                    CalibCmd(4, 1)
                ElseIf IsSPZero Then
                    CalibCmd(8, 1)
                ElseIf IsTempZero Then
                    CalibCmd(5, 1)
                End If
                fillgrid()
            Else
                ' The sequence is keyed by the flags, not the button text: a click runs the first
                ' step whose flag is still False, writes the T31 target as parameter 30, calls
                ' CalibCmd with the sensor (1 DP, 2 SP, 3 temperature) and step 1–5, logs a row,
                ' then loads the next target. After Mid3 no branch matches, so clicks do nothing
                ' until btnSPCalibrate or btnTemp clears the flags.
                If Not IsZero Then
                    action = "Set Zero"
                    send_param(0) = 30
                    send_data(30) = Val(T31.Text)
                    ' Every request in this form clears frmmain's reply state with these three
                    ' assignments before sending.
                    frmmain.All_Recd = True
                    frmmain.Second_Req = False
                    frmmain.full_response = ""
                    Tx = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, send_param, 1, send_data)
                    frmmain.R_ReqResp(Tx)
                    ' IsZero is set before CalibCmd runs, so if CalibCmd throws, the error is
                    ' logged and the next click moves on to Span instead of repeating Zero.
                    IsZero = True
                    If IsDp Then
                        CalibCmd(1, 1)
                        ' fillgrid runs before T31 is overwritten, so the row records the target
                        ' just sent. For example, with SPMin 0 and SPMax 200, the Zero row shows 0
                        ' and T31 then becomes 200 for Span.
                        fillgrid()
                        T31.Text = DPMax
                    ElseIf IsSp Then
                        CalibCmd(2, 1)
                        fillgrid()
                        T31.Text = SPMax
                    ElseIf IsTemp Then
                        CalibCmd(3, 1)
                        fillgrid()
                        T31.Text = TempMax
                    End If
                    btnCalib.Text = "Set Span"
                ElseIf Not IsMax Then
                    action = "Set Span"
                    send_param(0) = 30

                    send_data(30) = Val(T31.Text)
                    frmmain.All_Recd = True
                    frmmain.Second_Req = False
                    frmmain.full_response = ""
                    Tx = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, send_param, 1, send_data)
                    frmmain.R_ReqResp(Tx)
                    IsMax = True
                    If IsDp Then
                        CalibCmd(1, 2)
                        fillgrid()
                        T31.Text = DPMid1
                    ElseIf IsSp Then
                        CalibCmd(2, 2)
                        fillgrid()
                        T31.Text = SPMid1
                    ElseIf IsTemp Then
                        CalibCmd(3, 2)
                        fillgrid()
                        T31.Text = TempMid1
                    End If
                    btnCalib.Text = "Set Mid1"
                    ' Done appears only after both zero and span have been written; in this mode
                    ' it sends CalibCmd(6, 1).
                    btnDone.Visible = True
                ElseIf Not IsMid1 Then
                    action = "Set Mid1"
                    send_param(0) = 30
                    send_data(30) = Val(T31.Text)
                    frmmain.All_Recd = True
                    frmmain.Second_Req = False
                    frmmain.full_response = ""
                    Tx = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, send_param, 1, send_data)
                    frmmain.R_ReqResp(Tx)
                    If IsDp Then
                        CalibCmd(1, 3)
                        fillgrid()
                        T31.Text = DPMid2
                    ElseIf IsSp Then
                        CalibCmd(2, 3)
                        fillgrid()
                        T31.Text = SPMid2
                    ElseIf IsTemp Then
                        CalibCmd(3, 3)
                        fillgrid()
                        T31.Text = TempMid2
                    End If
                    ' Unlike IsZero and IsMax, IsMid1 and the later flags are set only after
                    ' CalibCmd and fillgrid succeed, so a failure in either makes the next click
                    ' repeat the same point.
                    IsMid1 = True
                    btnCalib.Text = "Set Mid2"
                ElseIf Not IsMid2 Then
                    action = "Set Mid2"
                    send_param(0) = 30

                    send_data(30) = Val(T31.Text)
                    frmmain.All_Recd = True
                    frmmain.Second_Req = False
                    frmmain.full_response = ""
                    Tx = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, send_param, 1, send_data)
                    frmmain.R_ReqResp(Tx)
                    If IsDp Then
                        CalibCmd(1, 4)
                        fillgrid()
                        T31.Text = DPMid3
                    ElseIf IsSp Then
                        CalibCmd(2, 4)
                        fillgrid()
                        T31.Text = SPMid3
                    ElseIf IsTemp Then
                        CalibCmd(3, 4)
                        fillgrid()
                        T31.Text = TempMid3
                    End If
                    IsMid2 = True
                    btnCalib.Text = "Set Mid3"
                ElseIf Not IsMid3 Then
                    action = "Set Mid3"
                    send_param(0) = 30

                    send_data(30) = Val(T31.Text)
                    frmmain.All_Recd = True
                    frmmain.Second_Req = False
                    frmmain.full_response = ""
                    Tx = obj.ROCOpcode181(MVSPt, MVSLogicNum, MVSDs, send_param, 1, send_data)
                    frmmain.R_ReqResp(Tx)
                    ' Mid3 is the last point, so T31 is set to the Mid3 target again and the
                    ' button text is left unchanged.
                    If IsDp Then
                        CalibCmd(1, 5)
                        fillgrid()
                        T31.Text = DPMid3
                    ElseIf IsSp Then
                        CalibCmd(2, 5)
                        fillgrid()
                        T31.Text = SPMid3
                    ElseIf IsTemp Then
                        CalibCmd(3, 5)
                        fillgrid()
                        T31.Text = TempMid3
                    End If
                    IsMid3 = True
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a text-to-number conversion in fillgrid, is logged with the
            ' form name and time, and the flags stay as far as the step got.
            SystemErrorLog(ex, Me.Name, "btnCalib_Click", Now)
        End Try

    End Sub
    ''' <summary>
    ''' Appends one row: step name, reading L31, target T31, their difference, then the value from
    ''' L31_1. Cells are added by position, so DataGridView1 needs at least five columns in this
    ''' order.
    ''' </summary>
    Private Sub fillgrid()
        Dim cell As DataGridViewCell
        Dim row As New DataGridViewRow
        Try
            cell = New DataGridViewTextBoxCell
            cell.Value = action
            row.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell
            cell.Value = L31.Text
            row.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell
            cell.Value = T31.Text
            row.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell
            ' Subtracting the two Text values relies on Visual Basic's implicit string-to-Double
            ' conversion: "100.25" minus "100" gives 0.25, shown as "0.2500". Non-numeric text
            ' throws InvalidCastException.
            cell.Value = Format(L31.Text - T31.Text, "#0.0000")
            row.Cells.Add(cell)

            cell = New DataGridViewTextBoxCell
            cell.Value = L31_1.Text
            row.Cells.Add(cell)

            DataGridView1.Rows.Add(row)
        Catch ex As Exception
            ' The exception is rethrown so the calling handler logs it under its own name.
            Throw
        End Try

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Try
            ' In offset mode Done only sets to_stop and the running timer closes Panel3 on its
            ' next tick. In the step sequence it sends CalibCmd(6, 1), closes the panel at once
            ' and sets IsDone so Timer3 or Timer4 stops.
            If btnCalib.Text = "Set Offset" Then
                to_stop = True
            Else
                CalibCmd(6, 1)
                Panel3.Visible = False
                Panel1.Enabled = True
                IsDone = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDone_Click", Now)
        End Try
    End Sub

    Private Sub btnSPCalibrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSPCalibrate.Click
        Dim Tx As String
        Try
            IsDp = False
            IsSp = True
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

            ' All five SP targets are read in one request; assigning the calib_val strings to
            ' Double uses implicit conversion.
            Dim param_val As New ArrayList()
            param_val.Add(18)
            param_val.Add(19)
            param_val.Add(20)
            param_val.Add(21)
            param_val.Add(22)
            Tx = obj.ROCOpCode180(MVSPt, MVSLogicNum, param_val, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(Tx)
            SPMin = calib_val(18)
            SPMid1 = calib_val(19)
            SPMid2 = calib_val(20)
            SPMid3 = calib_val(21)
            SPMax = calib_val(22)

            ' CalibCmd gets step 6 when a full sequence begins and step 7 when it is cancelled,
            ' for both SP (2) and temperature (3).
            CalibCmd(2, 6)

            Label32.Visible = True
            T31.Visible = True
            btnCancel.Visible = True
            Panel3.Visible = True
            IsDone = False
            btnCalib.Text = "Set Zero"
            DataGridView1.Rows.Clear()
            ' Panel1 stays disabled while Panel3 is open; every path that hides Panel3 also
            ' re-enables it.
            Panel1.Enabled = False
            ' The first target shown is Min, which the Zero step writes.
            T31.Text = SPMin
            Timer3.Start()
            btnDone.Visible = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSPCalibrate_Click", Now)
        End Try
    End Sub

    Private Sub btnTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemp.Click
        Dim Tx As String
        Try
            IsDp = False
            IsSp = False
            IsTemp = True
            IsDPZero = False
            IsSPZero = False
            IsTempZero = False
            to_stop = False
            IsZero = False
            IsMax = False
            IsMid1 = False
            IsMid2 = False
            IsMid3 = False
            ' Temperature uses the same layout with parameters 23–27.
            Dim param_val As New ArrayList()
            param_val.Add(23)
            param_val.Add(24)
            param_val.Add(25)
            param_val.Add(26)
            param_val.Add(27)
            Tx = obj.ROCOpCode180(MVSPt, MVSLogicNum, param_val, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(Tx)

            TempMin = calib_val(23)
            TempMid1 = calib_val(24)
            TempMid2 = calib_val(25)
            TempMid3 = calib_val(26)
            TempMax = calib_val(27)

            CalibCmd(3, 6)

            Label32.Visible = True
            T31.Visible = True
            btnCancel.Visible = True
            Panel3.Visible = True
            IsDone = False
            btnCalib.Text = "Set Zero"
            DataGridView1.Rows.Clear()
            Panel1.Enabled = False
            T31.Text = TempMin
            Timer4.Start()
            btnDone.Visible = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTemp_Click", Now)
        End Try

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            ' The timer is stopped before polling so a slow read, and the DoEvents inside SpCalib,
            ' cannot start another tick on top of this one; it restarts only while the run
            ' continues.
            Timer3.Stop()
            SpCalib()
            If Not to_stop And Not IsDone Then
                Timer3.Start()
            Else
                ' Cancel path: with to_stop set and IsCalib False, CalibCmd(2, 7) is sent and the
                ' user is told the previous values were restored. Finishing through Done (IsDone)
                ' only closes the panel.
                If to_stop Then
                    If Not IsCalib Then
                        CalibCmd(2, 7)
                        MsgBox("Calibration Cancelled by user and previous values restored", MsgBoxStyle.Information)
                    End If
                End If
                Panel3.Visible = False
                Panel1.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer3_Tick", Now)
            ' The timer restarts after an error, so a failed read is retried on the next interval
            ' instead of ending the loop.
            Timer3.Start()
        End Try

    End Sub

    Private Sub SpCalib()
        Try
            Dim Tx As String

            Dim param_val As New ArrayList()

            ' Parameter 32 is polled into L31 on every SP tick, from Timer3 and Timer6 alike.
            param_val.Add(32)
            Tx = obj.ROCOpCode180(MVSPt, MVSLogicNum, param_val, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(Tx)
            L31.Text = calib_val(32)
            If IsSp Then
                ' In full SP calibration L31_1 shows the error as a percentage of SPMax: L31 101,
                ' T31 100 and SPMax 200 give (101 − 100) / 200 × 100 = "0.5000". Otherwise, as in
                ' SP offset, it shows T31 minus L31: T31 0.0 and L31 0.25 give "-0.2500".
                L31_1.Text = Format((Val((L31.Text)) - Val((T31.Text))) / SPMax * 100, "#0.0000")
            Else
                L31_1.Text = Format(Val((T31.Text)) - Val((L31.Text)), "#0.0000")
            End If
            ' DoEvents lets the form repaint and handle clicks such as Done between polls, since
            ' the timers tick on the UI thread.
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Try
            Timer4.Stop()
            TempCalib()

            ' This is the same loop as Timer3, for temperature, cancelling with CalibCmd(3, 7).
            If Not to_stop And Not IsDone Then
                Timer4.Start()
            Else
                If to_stop Then
                    If Not IsCalib Then
                        CalibCmd(3, 7)
                        MsgBox("Calibration cancelled by user and previous values restored", MsgBoxStyle.Information)
                    End If
                End If
                Panel3.Visible = False
                Panel1.Enabled = True
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer4_Tick", Now)
            Timer4.Start()
        End Try

    End Sub
    Private Sub TempCalib()
        Try
            Dim Tx As String

            Dim param_val As New ArrayList()

            ' Parameter 33 is polled into L31 on every temperature tick, from Timer4 and Timer7.
            param_val.Add(33)
            Tx = obj.ROCOpCode180(MVSPt, MVSLogicNum, param_val, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(Tx)
            L31.Text = calib_val(33)
            If IsTemp Then
                ' This matches SpCalib but uses TempMax: L31 50.5, T31 50 and TempMax 100 give
                ' "0.5000". From Timer7, where IsTemp is False, it shows T31 minus L31.
                L31_1.Text = Format((Val((L31.Text)) - Val((T31.Text))) / TempMax * 100, "#0.0000")
            Else
                L31_1.Text = Format(Val((T31.Text)) - Val((L31.Text)), "#0.0000")
            End If
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnDPZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDPZero.Click
        Dim Tx As String
        Try
            ' DP offset mode loads the DP targets 13–17 but hides the T31 entry and btnCancel,
            ' then polls through Timer5 and DpCalib.
            IsDPZero = True
            IsSPZero = False
            IsTempZero = False
            IsDp = False
            IsSp = False
            IsTemp = False
            to_stop = False
            Dim param_val As New ArrayList()
            param_val.Add(13)
            param_val.Add(14)
            param_val.Add(15)
            param_val.Add(16)
            param_val.Add(17)
            Tx = obj.ROCOpCode180(MVSPt, MVSLogicNum, param_val, Nothing)
            frmmain.full_response = ""
            frmmain.All_Recd = True
            frmmain.Second_Req = False
            frmmain.R_ReqResp(Tx)
            DPMin = calib_val(13)
            DPMid1 = calib_val(14)
            DPMid2 = calib_val(15)
            DPMid3 = calib_val(16)
            DPMax = calib_val(17)

            Label32.Visible = False
            T31.Visible = False
            btnCancel.Visible = False
            Panel3.Visible = True
            btnCalib.Text = "Set Offset"
            btnDone.Visible = True
            DataGridView1.Rows.Clear()

            Panel1.Enabled = False
            T31.Text = "0.0"
            Timer5.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnDpZero_lick", Now)
        End Try
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Try
            Timer5.Stop()
            DpCalib()
            ' Timer5, Timer6 and Timer7 stop only on to_stop; unlike Timer3 and Timer4, they do
            ' not check IsDone.
            If Not to_stop Then
                Timer5.Start()
            Else
                Panel3.Visible = False
                Panel1.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer5_Tick", Now)
            Timer5.Start()
        End Try

    End Sub

    ''' <summary>
    ''' SP offset mode loads no targets, unlike btnSPCalibrate, and leaves IsSp False, so SpCalib
    ''' shows T31 minus L31 instead of a percentage.
    ''' </summary>
    Private Sub btnSPZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSPZero.Click
        Try
            IsDPZero = False
            IsSPZero = True
            IsTempZero = False
            IsDp = False
            IsSp = False
            IsTemp = False
            to_stop = False
            btnCancel.Visible = False
            Label32.Visible = True
            T31.Visible = True
            Panel3.Visible = True
            btnDone.Visible = True
            btnCalib.Text = "Set Offset"
            DataGridView1.Rows.Clear()

            Panel1.Enabled = False
            T31.Text = "0.0"
            Timer6.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSpZero_lick", Now)
        End Try
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Try
            Timer6.Stop()
            SpCalib()
            If Not to_stop Then
                Timer6.Start()
            Else
                Panel3.Visible = False
                Panel1.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer6_Tick", Now)
            Timer6.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Temperature offset mode follows the same pattern as SP offset, polling through Timer7 and
    ''' TempCalib.
    ''' </summary>
    Private Sub btnTempZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempZero.Click
        Try
            IsDPZero = False
            IsSPZero = False
            IsTempZero = True
            IsDp = False
            IsSp = False
            IsTemp = False
            to_stop = False
            btnCancel.Visible = False
            Label32.Visible = True
            T31.Visible = True
            Panel3.Visible = True
            btnCalib.Text = "Set Offset"
            DataGridView1.Rows.Clear()
            Panel1.Enabled = False
            T31.Text = "0.0"
            btnDone.Visible = True
            Timer7.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTempZero_lick", Now)
        End Try
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        Try
            Timer7.Stop()
            TempCalib()
            If Not to_stop Then
                Timer7.Start()
            Else
                Panel3.Visible = False
                Panel1.Enabled = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "Timer7_Tick", Now)
            Timer7.Start()
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' frmmain is re-enabled before closing; FormClosing then restores the main window title.
        frmmain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmMVS407_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System"
        ' ischild is set True in Load and reset to False here.
        ischild = False
    End Sub

    Private Sub frmMVS407_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RMISMain.Text = "Remote Management Information System " + Node.Text
            ischild = True
            ' LoadPara fills the controls before set_right runs and the first tab is selected; if
            ' LoadPara throws, the error is logged and both later calls are skipped.
            LoadPara()
            set_right()
            TabControlEX1.SelectTab(0)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmMVS407_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' The alarm text of a status word. The order sets priority: Point Fail (position 2) hides High
    ''' Alarm (6), which hides Low Alarm (8), so "01000101" shows only Point Fail.
    ''' </summary>
    Private Function AlarmText(ByVal word As String) As String
        If Mid(word, 2, 1) = 1 Then Return "Point Fail"
        If Mid(word, 6, 1) = 1 Then Return "High Alarm"
        If Mid(word, 8, 1) = 1 Then Return "Low Alarm"
        Return ""
    End Function

    ''' <summary>
    ''' Copies para_val into the controls: textboxes in six group boxes by the number in their
    ''' names, then radio buttons and status text taken from single characters of status words.
    ''' </summary>
    Sub LoadPara()
        Try
            Dim ct As Control
            Dim index As Integer
            For Each box As Control In New Control() {GroupBox1, GroupBox2, GroupBox5, GroupBox9, GroupBox10, GroupBox11}
                For Each ct In box.Controls
                    If TypeOf ct Is CommonControls.Textbox Then
                        ' Everything after the first character of the name is the parameter
                        ' number, so "T12" gets para_val(12). A name whose remainder is not a
                        ' number throws, and the error is rethrown to the Load handler.
                        index = Mid(ct.Name, 2)
                        ct.Text = para_val(index)
                    End If
                Next
            Next
            ' T0 and T4 sit outside the looped group boxes, so they are filled here.
            T0.Text = para_val(0)
            T4.Text = para_val(4)
            Dim word As String
            ' A character position p feeds the controls with suffix 8 − p: position 8 drives
            ' R34_0_x and position 4 drives R34_4_x. The _1 button is checked when the character
            ' is 1, otherwise the _0 button.
            word = para_val(34)
            If Mid(word, 8, 1) = 1 Then
                R34_0_1.Checked = 1
            Else
                R34_0_0.Checked = 1
            End If

            If Mid(word, 4, 1) = 1 Then
                R34_4_1.Checked = 1
            Else
                R34_4_0.Checked = 1
            End If
            ' Positions 2 and 3 together pick one of four buttons; for example, "01100000" has 1
            ' in both, so R34_5_3 is checked.
            If Mid(word, 2, 1) = 0 And Mid(word, 3, 1) = 0 Then
                R34_5.Checked = 1
            ElseIf Mid(word, 2, 1) = 0 And Mid(word, 3, 1) = 1 Then
                R34_5_2.Checked = 1
            ElseIf Mid(word, 2, 1) = 1 And Mid(word, 3, 1) = 0 Then
                R34_5_1.Checked = 1
            ElseIf Mid(word, 2, 1) = 1 And Mid(word, 3, 1) = 1 Then
                R34_5_3.Checked = 1
            End If

            ' The same mapping applies here: positions 4, 5, 6 and 7 drive R2_4, R2_3, R2_2 and
            ' R2_1.
            word = para_val(2)
            If Mid(word, 4, 1) = 1 Then
                R2_4_1.Checked = 1
            Else
                R2_4_0.Checked = 1
            End If
            If Mid(word, 5, 1) = 1 Then
                R2_3_1.Checked = 1
            Else
                R2_3_0.Checked = 1
            End If
            If Mid(word, 6, 1) = 1 Then
                R2_2_1.Checked = 1
            Else
                R2_2_0.Checked = 1
            End If
            If Mid(word, 7, 1) = 1 Then
                R2_1_1.Checked = 1
            Else
                R2_1_0.Checked = 1
            End If
            word = para_val(40)
            If Mid(word, 4, 1) = 1 Then
                R40_4_1.Checked = 1
            Else
                R40_4_0.Checked = 1
            End If

            word = para_val(46)
            If Mid(word, 4, 1) = 1 Then
                R46_4_1.Checked = 1
            Else
                R46_4_0.Checked = 1
            End If

            ' Alarm words 35, 41 and 47 go through AlarmText, which gives blank text when none of
            ' its flags is set.
            T35.Text = AlarmText(para_val(35))
            T41.Text = AlarmText(para_val(41))
            T47.Text = AlarmText(para_val(47))

            ' Only 1 and 0 change the display; any other value leaves R30, R31 and T3 unchanged.
            If para_val(3) = 1 Then
                R31.Checked = 1
                T3.Text = "Normal Poll"
            ElseIf para_val(3) = 0 Then
                R30.Checked = 1
                T3.Text = "Off Scan"
            End If
            word = para_val(5)
            ' The first position holding 1 wins, so "00110000" shows "Sensor Comm Fail". If no
            ' position holds 1, T5 keeps its previous text.
            If Mid(word, 1, 1) = 1 Then
                T5.Text = "On Scan"
            ElseIf Mid(word, 2, 1) = 1 Then
                T5.Text = "485 Comm Fail"
            ElseIf Mid(word, 3, 1) = 1 Then
                T5.Text = "Sensor Comm Fail"
            ElseIf Mid(word, 4, 1) = 1 Then
                T5.Text = "Input Frozen"
            ElseIf Mid(word, 5, 1) = 1 Then
                T5.Text = "Not Used"
            ElseIf Mid(word, 6, 1) = 1 Then
                T5.Text = "PT Fail"
            ElseIf Mid(word, 7, 1) = 1 Then
                T5.Text = "AP Fail"
            ElseIf Mid(word, 8, 1) = 1 Then
                T5.Text = "DP Fail"
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
