' Shows a remote station's clock and lets the user change it over the serial link. LoadTime fills
' the labels, month calendar and time picker from the arrays it takes from frmBSAPMain.
' btnApply_Click compares the edited date and time with those values and writes the differences as
' BSAP requests on RMISMain.objComm. It then clears a TeleTime flag, has frmBSAPMain reread the
' data and calls LoadTime again. btnAuto_Click only does the reread and reload, and both handlers
' lock frmBSAPMain.trvNode while talking to the device and unlock it at the end, even after an
' error.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports Microsoft.VisualBasic
Imports RMISProject.CommonLib.Common

Imports System.Math
Imports MSCommLib

#End Region

Public Class frmTeleclock

    ''' <summary>
    ''' These arrays are sized here but replaced in LoadTime by frmBSAPMain's arrays, so index n
    ''' names the same parameter in both forms; msd_val holds the msd value sent with each para_val
    ''' entry.
    ''' </summary>
    Dim para_val(200), msd_val(200), signal_name(200), unit_str(200) As String
    Dim para_val_55(200), msd_val_55(200), signal_name_55(200), unit_str_55(200) As String
    Dim total_para As Integer
    ''' <summary>
    ''' Builds the request strings that are written to the port.
    ''' </summary>
    Dim obj As New BSAP

#Region " Private Methods "

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Undoes what frmTime_Load set: the window title and the ischild flag.
    ''' </summary>
    Private Sub frmTime_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        common.ischild = False
    End Sub

    Private Sub frmTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            common.ischild = True
            RMISMain.Text = "Remote Management Information System " & common.Node.Parent.Text
            LoadTime()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmTime_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Indices 10 to 12 are the current hour, minute and second, and 4 to 6 the set hour, minute
    ''' and second. A single-character value gets a leading zero, so "7" becomes "07". Indices 1 to
    ''' 3 (year, month, day) drive the calendar, and 7 to 9 appear in lblDate in the order 9/8/7.
    ''' Any exception, such as CInt on a non-numeric entry, is rethrown to the caller.
    ''' </summary>
    Public Sub LoadTime()
        Dim iDay As Integer
        Dim dtDate As Date
        Dim setHour As String = Nothing, sysHour As String = Nothing
        Dim iMonth As Integer
        Dim setMin As String = Nothing, sysMin As String = Nothing, setSec As String = Nothing, sysSec As String = Nothing
        Dim iYear As Integer
        Try
            ' Array assignment copies the reference, so later rereads by frmBSAPMain that fill
            ' these same arrays show up here without another copy.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55
            If Len(para_val(12)) = 1 Then
                sysSec = sysSec & "0" & para_val(12)
            Else
                sysSec = para_val(12)
            End If
            If Len(para_val(11)) = 1 Then
                sysMin = sysMin & "0" & para_val(11)
            Else
                sysMin = para_val(11)
            End If
            If Len(para_val(10)) = 1 Then
                sysHour = sysHour & "0" & para_val(10)
            Else
                sysHour = para_val(10)
            End If
            lblDate.Text = para_val(9) & "/" & para_val(8) & "/" & para_val(7)
            iDay = CInt(para_val(3))
            iMonth = CInt(para_val(2))
            iYear = CInt(para_val(1))
            ' A zero in any part leaves the calendar unchanged and warns instead; other
            ' out-of-range parts make New Date throw.
            If Not (iYear = 0) And Not (iMonth = 0) And Not (iDay = 0) Then
                dtDate = New Date(iYear, iMonth, iDay)
                MC1.SetDate(dtDate)
            Else
                MsgBox("Invalid date", MsgBoxStyle.OkOnly)
            End If
            lblTime.Text = sysHour & ":" & sysMin & ":" & sysSec
            If Len(para_val(6)) = 1 Then
                setSec = setSec & "0" & para_val(6)
            Else
                setSec = para_val(6)
            End If
            If Len(para_val(5)) = 1 Then
                setMin = setMin & "0" & para_val(5)
            Else
                setMin = para_val(5)
            End If
            If Len(para_val(4)) = 1 Then
                setHour = setHour & "0" & para_val(4)
            Else
                setHour = para_val(4)
            End If
            Time1.Text = setHour & ":" & setMin & ":" & setSec
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim changeCount As Integer
        Dim newVal(200) As String
        Dim rows() As DataRow
        Dim endIdx, idx, cnt As Integer
        Dim sendStr As String
        Dim blockLen As Integer
        Dim changedIdx(200) As String
        Dim reply As String
        Dim startIdx, blockSize As Integer
        Dim changedVal(200), changedMsd(200), spareVal(200) As String
        Try
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' Each progress step adds 20 but wraps to 0 first if it would reach Maximum; with
            ' Maximum 100 the bar goes 20, 40, 60, 80, then 0 and 20.
            Prg1.Value = Prg1.Value + 20
            ' Only indices 1 to 6 take edited values; the loop below copies every other index from
            ' para_val, so those indices can never count as changed.
            newVal(1) = CStr(MC1.SelectionRange.Start.Year)
            newVal(2) = CStr(MC1.SelectionRange.Start.Month)
            newVal(3) = CStr(MC1.SelectionRange.Start.Day)
            newVal(4) = CStr(Time1.Value.Hour)
            newVal(5) = CStr(Time1.Value.Minute)
            newVal(6) = CStr(Time1.Value.Second)
            For idx = 0 To para_val.Length - 1
                If newVal(idx) = Nothing Then
                    newVal(idx) = para_val(idx)
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' Changed entries are packed into positions 0 to cnt-1 of the changed arrays, keeping
            ' their parameter value and msd, so changeCount always equals cnt.
            For idx = 0 To para_val.Length - 1
                If Trim(newVal(idx)) <> Trim(para_val(idx)) Then
                    changeCount = changeCount + 1
                    changedIdx(cnt) = CStr(idx)
                    changedVal(cnt) = newVal(idx)
                    changedMsd(cnt) = msd_val(idx)
                    cnt = cnt + 1
                End If
            Next
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            blockSize = 5
            ' With no changes or no connection, nothing is sent and only the progress bar moves.
            If changeCount <> 0 AndAlso common.connected Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    frmBSAPMain.trvNode.Enabled = False
                    ' Sends the changes in blocks of five. For 7 changes, the first block is start
                    ' 0, end 5, length 5 and the second is start 5, end 10, length 2; endIdx is
                    ' not clamped, so blockLen carries the real count.
                    For idx = 0 To changeCount - 1 Step blockSize
                        startIdx = idx
                        endIdx = startIdx + blockSize
                        blockLen = blockSize
                        If endIdx > changeCount Then
                            blockLen = changeCount - startIdx
                        End If
                        ' Repeats the call until it returns True, pausing before each request.
                        Do
                        Loop Until Timer.wait_for_milli_seconds(common.wait_time)
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        sendStr = obj.Write_Mul_value(CInt(BSAPCommon.slaveaddress), changedVal, changedMsd, 0, startIdx, endIdx, blockLen)
                        common.LogGen(sendStr, "Change Time Value Request")
                        ' Reads Input before writing so bytes already waiting are not taken as
                        ' this request's reply.
                        reply = CStr(RMISMain.objComm.Input)
                        RMISMain.objComm.Output = sendStr
                        Do
                        Loop Until Timer.wait_for_milli_seconds(common.wait_time)
                        reply = ""
                        reply = CStr(RMISMain.objComm.Input)
                        common.LogGen(reply, "Change Time Value Reply")
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                    Next
                    ' After the values are written, the point listed as TeleTime in DTSpecial gets
                    ' "0"; if no such row exists, this step is skipped.
                    rows = common.DTSpecial.Select("Desc='TeleTime'")
                    If rows.Length > 0 Then
                        sendStr = obj.Write_value(CInt(BSAPCommon.slaveaddress), "0", CLng(rows(0)("msd")), 1)
                        common.LogGen(sendStr, "Set TimeSync Boolean")
                        reply = CStr(RMISMain.objComm.Input)
                        Do
                        Loop Until Timer.wait_for_milli_seconds(common.wait_time)
                        RMISMain.objComm.Output = sendStr
                        Do
                        Loop Until Timer.wait_for_milli_seconds(common.wait_time)
                        reply = ""
                        reply = CStr(RMISMain.objComm.Input)
                        common.LogGen(reply, "Reply")
                    End If
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20
                    ' Rereads the device so LoadTime shows what the station now holds rather than
                    ' what was typed.
                    frmBSAPMain.SelectData_Tele()
                    If common.connected Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        LoadTime()
                        MsgBox("Changed", MsgBoxStyle.OkOnly)
                    End If
                Else
                    ' On No, LoadTime puts the stored values back into the calendar and time
                    ' picker, dropping the edits.
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20
                    LoadTime()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after the Try block whether or not an error was logged, so the bar, cursor and tree
        ' are always reset.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes 1 to the point whose msd is msd_val_55(11), logs request and reply, then rereads the
    ''' data with SelectData and reloads the display. No Handles clause ties it to a control here.
    ''' </summary>
    Private Sub btnTimeSync_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim syncVals(200) As String
        syncVals(11) = CStr(1)
        Dim logStr As String
        Dim msd As Integer
        Dim sendStr, reply As String
        Dim onValue As Integer = 1
        msd = CInt(msd_val_55(11))
        sendStr = obj.Write_value(CInt(BSAPCommon.slaveaddress), CStr(onValue), msd, 0)
        Dim pos As Integer
        If common.Log_Create Then
            logStr = ""
            common.Write_Log("Time sync message")
            logStr = ""
            ' Each character is logged as its hex code and a space, so character code 16 becomes
            ' "10 ".
            For pos = 1 To Len(sendStr)
                logStr = logStr & Hex(Asc(Mid(sendStr, pos, 1))) & " "
            Next
            common.Write_Log(logStr)
            logStr = ""
        End If
        ' Clears pending input before sending, then waits once and reads the reply.
        reply = CStr(RMISMain.objComm.Input)
        RMISMain.objComm.Output = sendStr
        Do
        Loop Until Timer.wait_for_milli_seconds(common.wait_time)
        reply = ""
        reply = CStr(RMISMain.objComm.Input)
        If common.Log_Create Then
            logStr = ""
            common.Write_Log("Time sync message")
            logStr = ""
            For pos = 1 To Len(reply)
                logStr = logStr & Hex(Asc(Mid(reply, pos, 1))) & " "
            Next
            common.Write_Log(logStr)
            logStr = ""
        End If
        frmBSAPMain.SelectData()
        LoadTime()
    End Sub

    ''' <summary>
    ''' Refreshes the display from the device without writing anything; when not connected, only the
    ''' cleanup after the Try block runs.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If common.connected Then
                Me.UseWaitCursor = True
                frmBSAPMain.trvNode.Enabled = False
                ' Lets the disabled tree and wait cursor paint before the blocking reread starts.
                Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData_Tele()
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
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
        End Try
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        ' Processes pending messages so the re-enabled tree responds at once.
        Application.DoEvents()
    End Sub

#End Region

End Class
