' Brings a remote unit on line over the shared serial control RMISMain.objComm, checks that it
' answers a BSAP poll, sign-on and version request, and then reads its special signals before
' opening the BSAP main form. connect sets up and opens the port, dials through MakeCommunication
' unless the link is a direct port, and for Bristol units calls BSAPOnline, which retries
' check_BSAP_LIVE and then runs GetRTUVar. Each exchange writes a request to objComm.Output and
' takes the reply from wait_function. Check_NeedPoll and UP_ACK_Routing deal with replies that ask
' for an extra poll, passing the latest reply through BSAPCommon.G_Response. The shared flags
' connected and to_be_disconn are checked between steps, so a disconnect request can abandon the
' sequence, hang up any modem and restore the buttons.
Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form

    Private Sub connect(ByVal comportno As String)
        Try
            ' The port is closed before the port number and settings are changed, and reopened
            ' further down once they are applied.
            If RMISMain.objComm.PortOpen = True Then
                RMISMain.objComm.PortOpen = False
            End If
            RMISMain.objComm.CommPort = comportno
            RMISMain.objComm.Settings = CommSettings
            ' The input buffer is 2048 bytes and the output buffer 512 bytes.
            RMISMain.objComm.InBufferSize = 2 * 1024
            RMISMain.objComm.OutBufferSize = 512
            RMISMain.objComm.RTSEnable = True
            RMISMain.objComm.DTREnable = True
            RMISMain.objComm.EOFEnable = False
            RMISMain.objComm.NullDiscard = False
            RMISMain.objComm.Handshaking = MSCommLib.HandshakeConstants.comNone
            ' Text mode makes Input return a String, which the parsing below slices by character
            ' position with Mid and Asc.
            RMISMain.objComm.InputMode = MSCommLib.InputModeConstants.comInputModeText
            lblmsg.Text = ""

            ' Every button except Disconnect is locked while the link comes up, and DoEvents
            ' repaints them so that a Disconnect click can set to_be_disconn during the slow steps
            ' that follow.
            btnModify.Enabled = False
            btnDelete.Enabled = False
            btnClose.Enabled = False
            btnConnect.Enabled = False
            btnHistory.Enabled = False
            btnDisconnect.Enabled = True
            lblmsg.Visible = True
            Application.DoEvents()

            If RMISMain.objComm.PortOpen = False Then
                RMISMain.objComm.PortOpen = True
            End If

            ' Any CommType other than a direct port goes through MakeCommunication, which is left
            ' to set connected; a direct port counts as connected at once.
            If CommType <> "Direct Comport" Then
                MakeCommunication()
            Else
                connected = True
            End If
            ' A pending disconnect request skips the unit checks entirely.
            If connected = True And to_be_disconn = False Then
                If Product_make = "Bristol" Then
                    ' By the time BSAPOnline returns True it has already closed this form and
                    ' shown the main form, yet a disconnect flagged meanwhile still jumps to the
                    ' offline cleanup.
                    If BSAPOnline() Then
                        If to_be_disconn Then
                            GoTo bristol_rtu_offline
                        End If
                        RMISMain.ToolStripStatusLabel2.Visible = True
                        RMISMain.ToolStripStatusLabel2.Text = "Connected COM:-" & comportno & " At Baudrate:-" & baudrate
                        RMISMain.ToolStripStatusLabel1.Text = "Connected Since " & Now()
                        RMISMain.ToolStripStatusLabel3.Text = "ON-LINE"
                        RMISMain.ToolStripStatusLabel3.BackColor = Color.GreenYellow
                    Else
                        ' The dead-unit message is shown only when the failure was not caused by a
                        ' disconnect request.
                        If to_be_disconn Then
                            GoTo bristol_rtu_offline
                        End If
                        MsgBox("RTU Dead", MsgBoxStyle.OkOnly)
                        GoTo bristol_rtu_offline
                    End If
                ElseIf Product_make = "FCD" Then
                    ' FCD units get no BSAP checks: Panel3 is locked, Panel2 is shown and the port
                    ' stays open.
                    Panel3.Enabled = False
                    Panel2.Visible = True
                End If
            End If
        Catch ex As Exception
            ' Errors reach the caller unchanged.
            Throw
        End Try
        Exit Sub
' Offline cleanup, reached only by GoTo, clears connected and gives the buttons back. On a dialled
' link it sends the modem escape "+++" and then "ath" with a carriage return to hang up, before
' closing the port.
bristol_rtu_offline:
        connected = False
        lblmsg.Visible = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
        btnClose.Enabled = True
        btnConnect.Enabled = True
        btnHistory.Enabled = True
        btnDisconnect.Enabled = False
        If CommType <> "Direct Comport" Then
            RMISMain.objComm.Output = "+++"
            ' wait_for_milli_seconds(1500) is polled until it returns True, which puts a pause
            ' between the escape sequence and the hang-up command.
            Do While wait_for_milli_seconds(1500) = False
            Loop
            RMISMain.objComm.Output = "ath" & Chr(13)
        End If
        Application.DoEvents()
        If RMISMain.objComm.PortOpen = True Then
            RMISMain.objComm.PortOpen = False
        End If
    End Sub

    ''' <summary>
    ''' Calls check_BSAP_LIVE up to retry times, stopping at the first success; with retry = 3 and
    ''' three failures the link is hung up and False returned. On success it reads the unit's
    ''' variables, saves the configuration, closes this form and shows the US or standard main form,
    ''' chosen by IsUs.
    ''' </summary>
    Private Function BSAPOnline() As Boolean
        Dim f_connstat As Boolean = False
        Dim k As Integer = 0
        Try
            ' If retry is zero or negative the loop never runs, f_connstat stays False and the
            ' unit is treated as dead.
            While k < retry And f_connstat = False
                Application.DoEvents()
                If Log_Create Then
                    ' When logging is on, the date is written to the log before each attempt.
                    Write_Log(vbCrLf & Now.Date & vbCrLf)
                End If
                f_connstat = check_BSAP_LIVE(slaveaddress)
                k = k + 1
            End While
            If f_connstat = False Then
                BSAPOnline = False
                ' On a failed poll a dialled link is hung up the same way as in the cleanup, but
                ' the buttons are left for connect to restore.
                If CommType <> "Direct Comport" Then
                    RMISMain.objComm.Output = "+++"
                    Do While wait_for_milli_seconds(1500) = False
                    Loop
                    RMISMain.objComm.Output = "ath" & Chr(13)
                End If
                RMISMain.objComm.PortOpen = False
                BSAPOnline = False
                connected = False
                Exit Function
            Else
                connected = True
            End If
            Application.DoEvents()
            ' The disconnect flag is checked between the liveness check and the signal read, so a
            ' request made during polling stops the sequence.
            If to_be_disconn Then GoTo bristol_rtu_offline
            Application.DoEvents()

            ' If the signal read fails, the port is closed and False is returned without saving or
            ' opening the main form.
            If GetRTUVar() Then
                BSAPOnline = True
                Application.DoEvents()
                If to_be_disconn Then GoTo bristol_rtu_offline
                ' The configuration is saved before this form closes.
                SaveNewConfig()
                ' Close ends ShowDialog as Hide does on Windows; under Mono, Hide leaves the main
                ' window disabled.
                Me.Close()
                ' IsUs selects which BSAP main form opens under RMISMain.
                If IsUs Then
                    frmusBSAPMain.MdiParent = RMISMain
                    frmusBSAPMain.Show()
                Else
                    frmBSAPMain.MdiParent = RMISMain
                    frmBSAPMain.Show()
                End If
            Else
                RMISMain.objComm.PortOpen = False
                BSAPOnline = False
                Exit Function
            End If
        Catch ex As Exception
            BSAPOnline = False
            Throw

        End Try
        Exit Function
bristol_rtu_offline:
        connected = False
        lblmsg.Visible = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
        btnClose.Enabled = True
        btnConnect.Enabled = True
        btnHistory.Enabled = True
        btnDisconnect.Enabled = False
        If CommType <> "Direct Comport" Then
            RMISMain.objComm.Output = "+++"
            Do While wait_for_milli_seconds(1500) = False
            Loop
            RMISMain.objComm.Output = "ath" & Chr(13)
        End If
        Application.DoEvents()
        If RMISMain.objComm.PortOpen = True Then
            RMISMain.objComm.PortOpen = False
        End If
    End Function


    ''' <summary>
    ''' Runs three exchanges in order: a poll, a sign-on and a version request, each reply having
    ''' doubled Chr(16) pairs collapsed first. It returns True and sets connected only when NSB
    ''' taken from the poll reply is at most 1 and at least one version byte is nonzero. In
    ''' MICROFLOW mode every field is read one position earlier.
    ''' </summary>
    Private Function check_BSAP_LIVE(ByVal slave_address As Integer) As Boolean
        Try
            Dim newStr As String
            Dim Request As String = objbsap.POLL_RTU(slave_address)
            Dim sno As Integer
            Dim Response As String = ""
            Dim pws As String

            ' Reading Input before sending discards stale bytes, so wait_function sees only this
            ' reply.
            Response = RMISMain.objComm.Input
            lblmsg.Text = "Polling RTU"
            Application.DoEvents()
            LogGen(Request, "Polling RTU Msg")
            Application.DoEvents()
            RMISMain.objComm.Output = Request
            Response = ""
            Response = wait_function()
            LogGen(Response, "Polling Reply from RTU")
            ' Each doubled Chr(16) becomes one, so the character positions used below count the
            ' collapsed frame; a pair at positions 3 and 4 moves every later byte back one place.
            newStr = Chr(16) & Chr(16)
            Response = Replace(Response, newStr, Chr(16))


            ' A reply of 7 characters or fewer sets NSB to -1000 and leaves pws empty.
            If Len(Response) > 7 Then
                BSAPCommon.pws = ""
                If MICROFLOW Then
                    NSB = Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(Response, 6, 1))
                Else
                    NSB = Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(Response, 7, 1))
                End If
                If MICROFLOW Then
                    ' pws takes the character code as text; a byte of code 12 gives "12".
                    pws = Asc(Microsoft.VisualBasic.Mid(Response, 5, 1))
                Else
                    pws = Asc(Microsoft.VisualBasic.Mid(Response, 6, 1))
                End If
            Else
                NSB = -1000
                pws = ""
            End If
            If Len(pws) > 0 And NSB <> -1000 Then
                pws = slaveaddress
            End If

            ' An NSB above 1 fails the check before any sign-on is sent.
            If NSB > 1 Or slaveaddress <> pws Then
                check_BSAP_LIVE = False
                connected = False
                Exit Function
            End If
            Application.DoEvents()

            Request = objbsap.SignOn_RTU(slave_address, BSAPCommon.pws)

            ' Stale input is drained again before the sign-on request.
            Response = RMISMain.objComm.Input
            lblmsg.Text = "Sign On RTU"
            Application.DoEvents()
            RMISMain.objComm.Output = Request
            LogGen(Request, "Sign On Message")
            Response = ""
            Response = wait_function()
            newStr = Chr(16) & Chr(16)
            Response = Replace(Response, newStr, Chr(16))
            LogGen(Response, "Sign On Reply")
            BSAPCommon.G_Response = Response
            Dim f_need_poll As Boolean
            ' When the reply asks for a poll, Check_NeedPoll sends it and stores the answer in
            ' G_Response. The loop does not re-test f_need_poll, so it then sends exactly two
            ' up-acks; otherwise it sends none.
            f_need_poll = Check_NeedPoll(Response)
            sno = 0
            While f_need_poll = True And sno < 2
                Response = BSAPCommon.G_Response
                UP_ACK_Routing()
                sno = sno + 1
            End While
            ' Whatever reply came last, sign-on or poll answer, is what G_Response now holds.
            Response = BSAPCommon.G_Response
            Dim x As Integer = 1

            x = 1
            If x > 0 Then
                Application.DoEvents()

                Request = objbsap.GetVersion_RTU(slave_address)

                lblmsg.Text = "GetVersion of RTU"
                Application.DoEvents()
                LogGen(Request, "GetVersion Message")
                RMISMain.objComm.Output = Request
                Response = ""

                Response = wait_function()
                ' The version reply is stored first, so it stays the response if Check_NeedPoll
                ' finds no poll needed.
                BSAPCommon.G_Response = Response
                LogGen(Response, "Vesrion response")

                f_need_poll = Check_NeedPoll(Response)
                sno = 0
                While f_need_poll = True And sno < 2
                    Response = BSAPCommon.G_Response
                    UP_ACK_Routing()
                    sno = sno + 1
                End While
                Response = BSAPCommon.G_Response

                newStr = Chr(16) & Chr(16)
                Response = Replace(Response, newStr, Chr(16))
                ' A collapsed version reply shorter than 14 characters fails; otherwise the
                ' version bytes sit at positions 13 and 14 (MICROFLOW) or 14 and 15.
                If Len(Response) < 14 Then
                    check_BSAP_LIVE = False
                    connected = False
                    Exit Function
                End If
                If MICROFLOW Then
                    version_hi = Asc(Microsoft.VisualBasic.Mid(Response, 13, 1))
                    version_lo = Asc(Microsoft.VisualBasic.Mid(Response, 14, 1))
                Else
                    version_hi = Asc(Microsoft.VisualBasic.Mid(Response, 14, 1))
                    version_lo = Asc(Microsoft.VisualBasic.Mid(Response, 15, 1))
                End If
                ' A nonzero value in either version byte counts as a live unit, provided the NSB
                ' from the poll is still at most 1.
                If version_hi > 0 Or version_lo > 0 Then
                    If NSB <= 1 Then
                        check_BSAP_LIVE = True
                        connected = True
                    Else
                        check_BSAP_LIVE = False
                        connected = False
                    End If
                Else
                    check_BSAP_LIVE = False
                    connected = False
                End If
            Else
                check_BSAP_LIVE = False
                connected = False
                Exit Function
            End If

        Catch ex As Exception
            check_BSAP_LIVE = False
            connected = False
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds DTSpecial from tBristolSignal and reads the stream and time signals from the unit.
    ''' Row 0 is a dummy, and each table row x goes to index x + 1 with Address x + 1, so an Address
    ''' can be used directly as a DTSpecial row index. Returns False when common.connected is off or
    ''' no AGA stream is found.
    ''' </summary>
    Private Function GetRTUVar() As Boolean
        Dim Arr_Counter As New ArrayList
        Dim Row As DataRow
        Dim findrow, dr, dTStream4 As DataRow()
        Dim f As Integer
        Try
            Dim ds As DataSet
            Dim x As Integer
            ds = MakeSelectQuery("tBristolSignal", "", "Special_id")
            ''Setting Common Variable to default configuration i.e. with one Dummy signal 
            DTSpecial = New DataTable
            DTSpecial.Columns.Add("Address").DefaultValue = 0
            DTSpecial.Columns.Add("SignalName").DefaultValue = "???"
            DTSpecial.Columns.Add("Value").DefaultValue = "???"
            DTSpecial.Columns.Add("MSD").DefaultValue = 0
            DTSpecial.Columns.Add("Unit").DefaultValue = "???"
            DTSpecial.Columns.Add("DataType").DefaultValue = "???"
            DTSpecial.Columns.Add("OnText").DefaultValue = "???"
            DTSpecial.Columns.Add("OffText").DefaultValue = "???"
            DTSpecial.Columns.Add("DefSignal").DefaultValue = ""
            DTSpecial.Columns.Add("Desc").DefaultValue = ""
            ' The dummy row at index 0 keeps Address equal to row index: the first table row lands
            ' at index 1 with Address 1.
            Row = DTSpecial.NewRow()
            Row.Item("Address") = 0
            DTSpecial.Rows.Add(Row)
            If ds.Tables.Count > 0 Then
                For x = 0 To ds.Tables(0).Rows.Count - 1
                    Row = DTSpecial.NewRow
                    Row.Item("Address") = x + 1
                    Row.Item("DefSignal") = ds.Tables(0).Rows(x).Item("signal_name")
                    Row.Item("Desc") = ds.Tables(0).Rows(x).Item("signal_desc")
                    DTSpecial.Rows.Add(Row)
                Next
            End If

            ' This flag is set before any signal is requested by name.
            BSAPCommon.want_signal_name = True
            ' If common.connected is False, nothing is read and the function returns its default,
            ' False.
            If common.connected = True Then
                If BSAPCommon.MICROFLOW = False Then
                    ' Without MICROFLOW, the Aga_stream values already held are written into the
                    ' AGA STRn rows, with a "US " prefix when IsUs, and only TeleTime is read from
                    ' the unit.
                    For x = 1 To no_of_stream
                        dTStream4 = DTSpecial.Select("desc = '" & If(IsUs, "US ", "") & "AGA STR" & x & "' ")
                        If dTStream4.Length > 0 Then
                            dTStream4(0).Item("value") = Aga_stream(x - 1)
                        End If
                    Next

                    'Get Time
                    dr = DTSpecial.Select("Desc='TeleTime'")
                    If dr.Length > 0 Then
                        x = dr(0).Item("Address")
                        SignalSearch(DTSpecial.Rows(x).Item("DefSignal"), DTSpecial.Rows(x).Item("Address"))
                    End If
                Else
                    If BSAPCommon.IsUs = False Then
                        BSAPCommon.no_of_stream = 0
                        ' The first stream whose value is "???", empty or "0" ends the count; a
                        ' row missing from DTSpecial is skipped without counting. Example: STR1 =
                        ' "3" brings no_of_stream to 1, then STR2 = "0" sets it to 2 - 1 = 1 and
                        ' stops.
                        For x = 1 To 4
                            findrow = DTSpecial.Select("desc = 'AGA STR" & x & "' ")
                            If findrow.Length > 0 Then
                                f = findrow(0).Item("Address")
                                SignalSearch(findrow(0).Item("DefSignal"), findrow(0).Item("Address"))
                                ' SignalSearch decodes the value into row f, because f equals the
                                ' row's Address.
                                Aga_stream(x - 1) = DTSpecial.Rows(f).Item("value")
                                If Aga_stream(x - 1) = "???" Or Aga_stream(x - 1) = "" Or Aga_stream(x - 1) = "0" Then
                                    Aga_stream(x - 1) = 0
                                    BSAPCommon.no_of_stream = x - 1
                                    Exit For
                                Else
                                    no_of_stream = no_of_stream + 1
                                End If
                            End If
                        Next
                        ' No stream found: the user is told and False is returned before the time
                        ' and SMS signals are read.
                        If no_of_stream = 0 Then
                            GetRTUVar = False
                            MsgBox("AGA type is not found")
                            Exit Function
                        End If
                        'Get Time
                        dr = DTSpecial.Select("Desc='TIME'")
                        If dr.Length > 0 Then
                            x = dr(0).Item("Address")
                            SignalSearch(DTSpecial.Rows(x).Item("DefSignal"), DTSpecial.Rows(x).Item("Address"))
                        End If
                        'SMS 
                        dr = DTSpecial.Select("Desc='SMS Alert'")
                        If dr.Length > 0 Then
                            x = dr(0).Item("Address")
                            ' IsSMS becomes True only when SignalSearch decoded a value that is
                            ' neither empty nor "???".
                            IsSMS = SignalSearch(DTSpecial.Rows(x).Item("DefSignal"), DTSpecial.Rows(x).Item("Address"))
                        End If
                    Else
                        'Us
                        Dim gf As Integer = 6
                        Dim dTStream() As DataRow
                        ' Counted afresh like the branch above, over US AGA STR1 to STR4.
                        BSAPCommon.no_of_stream = 0
                        For x = 1 To 4
                            dTStream = DTSpecial.Select("desc = 'US AGA STR" & x & "' ")
                            If dTStream.Length > 0 Then
                                gf = dTStream(0).Item("Address")
                                SignalSearch(dTStream(0).Item("DefSignal"), dTStream(0).Item("Address"))
                                Aga_stream(x - 1) = DTSpecial.Rows(gf).Item("value")
                                ' A US unit gives its AGA type as 1 (AGA-3) or 2 (AGA-7).
                                If Aga_stream(x - 1) = "1" Then Aga_stream(x - 1) = 3
                                If Aga_stream(x - 1) = "2" Then Aga_stream(x - 1) = 7
                                ' Codes other than 1 or 2 stay as read; "0", "" or "???" end the
                                ' count as in the non-US branch.
                                If Aga_stream(x - 1) = "???" Or Aga_stream(x - 1) = "" Or Aga_stream(x - 1) = "0" Then
                                    Aga_stream(x - 1) = 0
                                    BSAPCommon.no_of_stream = x - 1
                                    Exit For
                                Else
                                    no_of_stream = no_of_stream + 1
                                End If
                            End If
                        Next
                    End If

                    ' The US branch's count is checked here; the non-US branch has already
                    ' returned at an equivalent check.
                    If no_of_stream = 0 Then
                        GetRTUVar = False
                        MsgBox("AGA type is not found")
                        Exit Function
                    End If
                End If
                ' Reached for non-MICROFLOW units without any stream check.
                GetRTUVar = True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Collapses doubled Chr(16) pairs in a local copy, then looks at the fifth character. If its
    ''' code is 134, it sends POLL_RTU_New, stores that reply in G_Response and returns True;
    ''' otherwise G_Response is untouched and False is returned. AndAlso keeps Asc from running on
    ''' an empty reply.
    ''' </summary>
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            Dim poll_req As String
            Dim newStr As String
            newStr = Chr(16) & Chr(16)
            Response = Replace(Response, newStr, Chr(16))
            Dim Func_code As String
            Func_code = Mid(Response, 5, 1)
            If Func_code <> "" AndAlso Asc(Func_code) = 134 Then
                poll_req = objbsap.POLL_RTU_New(slaveaddress)
                LogGen(poll_req, "Check need Pol Req")
                RMISMain.objComm.Output = poll_req
                Response = ""
                Response = wait_function()
                LogGen(Response, "Check need Pol Response")
                BSAPCommon.G_Response = Response
                Check_NeedPoll = True
                Exit Function
            End If
            Check_NeedPoll = False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the up-ack poll for slaveaddress and only logs the reply; G_Response is not updated,
    ''' so callers go on using the reply Check_NeedPoll stored.
    ''' </summary>
    Sub UP_ACK_Routing()
        Try
            Dim Request As String
            Dim Response As String
            Request = objbsap.POLL_RTU_UpAck(slaveaddress)
            LogGen(Request, "Up Ack Request")
            RMISMain.objComm.Output = Request
            Response = ""
            Response = wait_function()
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Requests one signal by name from slaveaddress, not from a parameter, and lets MagnifyRes
    ''' decode the reply into DTSpecial row SigNo. Returns True only when MagnifyRes returns 1 and
    ''' OutFloat_data is neither empty nor "???".
    ''' </summary>
    Private Function SignalSearch(ByVal SignalName As String, ByVal SigNo As Integer) As Boolean
        Dim i As Integer
        Try
            Dim newStr, Request, Response As String
            newStr = Chr(16) & Chr(16)
            Request = objbsap.get_by_single_name(slaveaddress, SignalName)
            LogGen(Request, "SignalSearch-" & SignalName)
            ' Reading Input before sending clears stale bytes.
            Response = RMISMain.objComm.Input
            RMISMain.objComm.Output = Request
            Response = ""
            Response = wait_function()
            BSAPCommon.G_Response = Response

            LogGen(Response, "Reply")
            Dim f_need_poll As Boolean
            ' Same follow-up handling as in check_BSAP_LIVE: a needed poll is followed by exactly
            ' two up-acks, and the last stored reply is decoded.
            f_need_poll = Check_NeedPoll(Response)
            i = 0
            While f_need_poll = True And i < 2
                Response = BSAPCommon.G_Response
                UP_ACK_Routing()
                i = i + 1
            End While
            Response = BSAPCommon.G_Response
            Response = Replace(Response, newStr, Chr(16))
            ' A collapsed reply of 12 characters or fewer returns False without being decoded.
            If Len(Response) > 12 Then
                If objbsap.MagnifyRes(Response, SigNo, DTSpecial) = 1 Then
                    If objbsap.OutFloat_data <> "" And objbsap.OutFloat_data <> "???" Then
                        SignalSearch = True
                        Exit Function
                    End If
                End If
            Else
                SignalSearch = False
                Exit Function
            End If
            SignalSearch = False

        Catch ex As Exception
            SignalSearch = False
            Throw
        End Try

    End Function
End Class
