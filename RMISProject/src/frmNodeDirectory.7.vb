' Dials a remote station through a modem on the shared serial port, brings it on line, reads its
' configuration reply, and writes IO logic-number rows for the selected node. MakeCommunication
' sends Hayes AT commands and redials up to three times. It is driven by the connected,
' to_be_disconn and TimeOut flags, which btnDisconnect_Click and Timer1_Tick set from other
' events. btnOk_Click stores the entered credentials, calls ROCOnline, and then either updates the
' main status bar or hangs up. R_getFBConfig repeats its request until the length byte in the
' reply matches the payload, then passes that payload to MagnifyResponse. Every exit path other
' than success re-enables the node buttons and disables Disconnect.
Imports System.Windows.Forms
Imports MSCommLib
Imports System
Imports System.Data
Imports System.Threading
Imports RMISConstant.Constants

Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the configuration request up to four times. A reply is accepted only when its payload
    ''' length equals the length byte it carries. On success it sets connected, clears this node's
    ''' stored operating parameters, hands the payload to MagnifyResponse and empties both port
    ''' buffers. If every attempt fails, it leaves through Outofwhile or Errhndl, depending on
    ''' whether connected was set.
    ''' </summary>
    Function R_getFBConfig() As Boolean

        Try
            '25-12-2009
            'store validyty bit if set to valid for current  fb consider it and store to dayay3 table


            'one record set from Query would be retuned in Data3 of rocCommon  class 
            Dim sLen As Integer
            ' nDummy starts at -1 so that a first reply too short to parse can never match the
            ' length byte at ChkLen.
            Dim nDummy As Integer = -1
            Dim nDummy2 As Integer

            Dim nValueLen As Integer
            Dim bFirst As Boolean = True
            Dim tmp_sRes As String
            Dim tmp As String
            Dim Loopcnt As Integer
            Dim tmpRes As String
            Dim sretohamp As String

            'check the Validity bit value of resend string i.e 0th bit, if need to continue evaluation with current response or need to resend request string to get the valid data

            Dim cnt As Integer = 0
            While (True)
                ' Loopcnt counts failed passes from 0, so passes 0 to 3 send a request and the
                ' fifth pass gives up. If the link was marked connected, it is marked disconnected
                ' before leaving.
                If Loopcnt > 3 Then
                    Application.DoEvents()
                    If (connected) Then
                        connected = False
                        GoTo outofwhile
                    End If
                    GoTo ErrHndl
                End If
                ' Reading Input removes whatever is already buffered, so stale bytes are discarded
                ' before the new request goes out.
                sretohamp = RMISMain.objComm.Input

                'calling function to contruct request string
                Tmp = obj.ROCConfiguration()
                tmp_sRes = ""
                LogGen(Tmp, "Request")
                RMISMain.objComm.Output = Tmp
                sretohamp = ""

                ' The reply is logged next. tmpRes keeps a working copy that is trimmed below,
                ' while sretohamp keeps the raw reply for the exception checks.
                sretohamp = wait_function()
                tmp_sRes = ""
                LogGen(sretohamp, "Response")
                tmpRes = sretohamp

                ' An empty reply, a reply shorter than 5 characters, or one whose 5th character is
                ' 255 skips straight to Jump and counts as a failed attempt.
                If Len(sretohamp) = 0 Then GoTo Jump
                'error handeling

                'response of frame does not exist
                'by checking exceppton flag
                If (Len(sretohamp) < 5) OrElse (Asc(Mid$(sretohamp, 5, 1)) = 255) Then GoTo Jump
                ' From the second usable reply on, leading characters are dropped. If the earlier
                ' shortfall cnt is between 1 and 15, that many are dropped; otherwise 16 are.
                ' Example: length byte 20 with 12 payload characters gives cnt 8, so the next
                ' reply loses its first 8 characters.
                If (bFirst = False) Then
                    If (cnt < 16 And cnt > 0) Then
                        tmpRes = Mid$(tmpRes, cnt + 1)
                    Else
                        tmpRes = Mid$(tmpRes, 17)
                    End If
                End If
                'check atleast 6 character are present in string
                'for the oppcode and length
                If (Len(tmpRes) < 6) Then GoTo ChkLen
                'failure response due to other timeout reason 
                'since no if u specify an abs block otherwise discard 
                bFirst = False
                ' Character 6 carries the expected payload length and character 5 the opcode. The
                ' opcode is kept in the shared ROCOpCode.
                nDummy2 = Asc(Mid(tmpRes, 6, 1))
                ROCOpCode = Asc(Mid(tmpRes, 5, 1))

                '6 for resp for this command OpCode and block no and length of total record
                nValueLen = 6 + 1
                ' The last two characters are excluded, plus one more when LastDiscard is set. The
                ' payload is then taken from character 7. Example: a 30-character reply without
                ' LastDiscard gives sLen 28 and a payload of 22 characters, characters 7 to 28.
                ' Math.Max stops the length going negative on short replies.
                If (LastDiscard) Then
                    sLen = Len(tmpRes) - 2 - 1
                Else
                    sLen = Len(tmpRes) - 2
                End If
                'len-4 is 1 to accomodate checksum as 2 byte +1 LF,CR
                tmpRes = Mid$(tmpRes, 7, Math.Max(sLen - nValueLen + 1, 0))

                'since current block is it self the FB 11
                nDummy = Len(tmpRes)
' A mismatch records the shortfall in cnt for the trim at the next pass and retries. A match ends
' the loop with tmpRes holding the payload.
ChkLen:
                If (nDummy <> nDummy2) Then
                    cnt = nDummy2 - Len(tmpRes)
                    GoTo Jump
                Else

                    Exit While
                End If
' Every failed or mismatched pass arrives here, so Loopcnt is the number of attempts used.
Jump:
                'for stuffing false to be regulated using flowcontrol
                Loopcnt = Loopcnt + 1
            End While
            ' The node's old rows in the operating-parameter table are deleted before the new
            ' payload is passed to MagnifyResponse.
            connected = True

            'Deleting history data
            DAL.MakeDeleteQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & "")
            MagnifyResponse(tmpRes)
            ' Both port buffers are emptied so that leftover bytes do not prefix the next
            ' exchange.
            RMISMain.objComm.InBufferCount = 0
            RMISMain.objComm.OutBufferCount = 0
' Reached when attempts ran out while connected was True; connected has already been reset to
' False.
Outofwhile:
            Exit Function
' Reached when attempts ran out while not connected. Control falls out of the Try block with no
' further action.
Errhndl:

        Catch ex As Exception
            ' Any exception is rethrown unchanged for the caller to handle.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs only when Phone_No is non-empty. It checks that the modem answers "OK", turns off echo,
    ''' then dials repeatedly until a CONNECT result arrives. After the third NO CARRIER, NO ANSWER
    ''' or ERROR it stops, and it stops at once on a user disconnect or a timeout.
    ''' </summary>
    Private Sub MakeCommunication()
        Try

            'making communication 
            Dim cmd As String
            Dim rec_cmd As String
            Dim conn_flag As Boolean
            ' modem_flag is never changed here, so the dial branch depends only on Phone_No.
            Dim modem_flag As Boolean = True
            Dim flow As Boolean
            Dim loop_cnt As Integer


            'making connection
            If (Len(Phone_No) > 0 And modem_flag) Then
                modem = True
                'setting the modem parameters
                Con_Modem = True

                'applying at command
                RMISMain.objComm.Output = "at" & vbCr
                ' The input is polled before and after each one-second wait until "OK" appears or
                ' the wait call returns True. Text accumulates in rec_cmd, so a split "OK" is
                ' still found.
                flow = False

                'checking whether the OK is coming back fro modem
                Do Until InStr(1, rec_cmd, "OK") > 0 Or flow
                    rec_cmd = rec_cmd & RMISMain.objComm.Input
                    flow = Timer.wait_for_milli_seconds(1000)
                    rec_cmd = rec_cmd & RMISMain.objComm.Input

                Loop

                ' ATE0 is the Hayes command that stops the modem echoing commands, so later
                ' replies contain only result codes.
                If InStr(1, rec_cmd, "OK") > 0 Then

                    'not echoing the what bit sent to modem
                    RMISMain.objComm.Output = "ate0" & vbCr
                    Timer.wait_for_milli_seconds(1000)
                    rec_cmd = rec_cmd & RMISMain.objComm.Input
                    connected = False

                    'for redialing
                    Do While connected = False And modem_flag

                        ' Failure paths below close the port after hanging up, so each redial
                        ' reopens it first.
                        If Not RMISMain.objComm.PortOpen Then
                            RMISMain.objComm.PortOpen = True
                        End If
                        ' Shows the attempts made so far, starting at 0 on the first dial.
                        lblmsg.Text = "Redial Count:" & loop_cnt
                        RMISMain.objComm.OutBufferCount = 0
                        RMISMain.objComm.InBufferCount = 0
                        rec_cmd = ""

                        Do Until Timer.wait_for_milli_seconds(1000) = True
                        Loop

                        lblmsg.Text = "Dialing " & Phone_No
                        Application.DoEvents()
                        RMISMain.objComm.InBufferCount = 0

                        ' The dial command is "at", then Modem_string, then the number, then a
                        ' carriage return.
                        cmd = "at" & Modem_string & Phone_No & vbCr
                        RMISMain.objComm.Output = cmd
                        ' Timer1_Tick sets TimeOut, which ends the result-code wait below when the
                        ' modem sends none of the expected codes.
                        TimeOut = False
                        Timer1.Enabled = True

                        Do Until InStr(1, rec_cmd, "NO CARRIER") > 0 Or InStr(1, rec_cmd, "NO ANSWER") > 0 Or _
                        InStr(1, rec_cmd, "ERROR") > 0 Or InStr(1, rec_cmd, "CONNECT") > 0 Or _
                        to_be_disconn Or TimeOut

                            Application.DoEvents()
                            rec_cmd = rec_cmd & RMISMain.objComm.Input
                        Loop

                        ' The timer is stopped so that a late tick cannot mark the next dial
                        ' attempt as timed out.
                        TimeOut = False
                        Timer1.Enabled = False

                        Do Until Timer.wait_for_milli_seconds(1000) = True
                        Loop
                        lblmsg.Text = "Response From Modem:" & rec_cmd
                        Application.DoEvents()
                        Do Until Timer.wait_for_milli_seconds(1000) = True
                        Loop

                      
                        loop_cnt = loop_cnt + 1

                        ' Each failure code gets the same handling: the "+++" escape with a 1.5 s
                        ' guard pause, the "ath" hang-up, and closing the port. Failures are
                        ' checked before CONNECT, so a buffer holding both counts as a failure.
                        ' Only after three attempts does the routine give up and restore the
                        ' buttons.
                        If InStr(1, rec_cmd, "NO CARRIER") > 0 And (Not to_be_disconn) Then
                            RMISMain.objComm.Output = "+++"
                            Do Until Timer.wait_for_milli_seconds(1500) = True
                            Loop
                            RMISMain.objComm.Output = "ath" & vbCr
                            RMISMain.objComm.PortOpen = False
                            Do Until Timer.wait_for_milli_seconds(1000) = True
                            Loop

                            Application.DoEvents()


                            If loop_cnt >= 3 Then
                                MsgBox("No Dialtone/Line Engaged/Remote Modem not Responding")
                                lblmsg.Visible = False
                                btnModify.Enabled = True
                                btnDelete.Enabled = True
                                btnClose.Enabled = True
                                btnConnect.Enabled = True
                                btnHistory.Enabled = True
                                btnDisconnect.Enabled = False
                                lblmsg.Visible = False
                                connected = False
                                If RMISMain.objComm.PortOpen Then
                                    RMISMain.objComm.PortOpen = False
                                End If
                                Exit Sub
                            End If

                        ElseIf InStr(1, rec_cmd, "NO ANSWER") > 0 And (Not to_be_disconn) Then
                            RMISMain.objComm.Output = "+++"
                            Do Until Timer.wait_for_milli_seconds(1500) = True
                            Loop
                            RMISMain.objComm.Output = "ath" & vbCr
                            RMISMain.objComm.PortOpen = False
                            connected = False
                            Application.DoEvents()

                            ' A NO ANSWER on the third attempt reports the remote station as
                            ' unreachable and resets the form controls.
                            If loop_cnt >= 3 Then
                                MsgBox("Remote Station not Responding")
                                lblmsg.Visible = False
                                btnModify.Enabled = True
                                btnDelete.Enabled = True
                                btnClose.Enabled = True
                                btnConnect.Enabled = True
                                btnHistory.Enabled = True
                                btnDisconnect.Enabled = False
                                lblmsg.Visible = False
                                connected = False
                                If RMISMain.objComm.PortOpen Then
                                    RMISMain.objComm.Output = "+++"
                                    Do Until Timer.wait_for_milli_seconds(1500) = True
                                    Loop
                                    RMISMain.objComm.Output = "ath" & vbCr
                                    RMISMain.objComm.PortOpen = False
                                End If
                                lblmsg.Visible = False
                                btnModify.Enabled = True
                                btnDelete.Enabled = True
                                btnClose.Enabled = True
                                btnConnect.Enabled = True
                                btnHistory.Enabled = True
                                btnDisconnect.Enabled = False
                                Exit Sub
                            End If

                        ElseIf InStr(1, rec_cmd, "ERROR") > 0 And (Not to_be_disconn) Then
                            RMISMain.objComm.Output = "+++"
                            Do Until Timer.wait_for_milli_seconds(1500) = True
                            Loop
                            RMISMain.objComm.Output = "ath" & vbCr
                            RMISMain.objComm.PortOpen = False
                            Do Until Timer.wait_for_milli_seconds(1000) = True
                            Loop
                            Application.DoEvents()
                            ' An ERROR result on the third attempt is reported as a modem
                            ' configuration problem.
                            If loop_cnt >= 3 Then
                                MsgBox("Modem not Configured")
                                lblmsg.Visible = False
                                btnModify.Enabled = True
                                btnDelete.Enabled = True
                                btnClose.Enabled = True
                                btnConnect.Enabled = True
                                btnHistory.Enabled = True
                                btnDisconnect.Enabled = False
                                lblmsg.Visible = False
                                connected = False
                                If RMISMain.objComm.PortOpen Then
                                    RMISMain.objComm.Output = "+++"
                                    Do Until Timer.wait_for_milli_seconds(1500) = True
                                    Loop
                                    RMISMain.objComm.Output = "ath" & vbCr
                                    RMISMain.objComm.PortOpen = False
                                End If
                                Exit Sub

                            End If
                        ElseIf Not to_be_disconn And InStr(1, rec_cmd, "CONNECT") > 0 Then
                            connected = True
                            conn_flag = True
                            lblmsg.Text = "connected to Location "
                            Application.DoEvents()
                         
                        Else
                            If RMISMain.objComm.PortOpen Then
                                RMISMain.objComm.Output = "+++"
                                Do Until Timer.wait_for_milli_seconds(1500) = True
                                Loop
                                RMISMain.objComm.Output = "ath" & vbCr
                                RMISMain.objComm.PortOpen = False
                            End If

                            'if disconnect button is chk. during connect b4 connection is established, or no result string came back
                            lblmsg.Visible = False
                            btnModify.Enabled = True
                            btnDelete.Enabled = True
                            btnClose.Enabled = True
                            btnConnect.Enabled = True
                            btnHistory.Enabled = True
                            btnDisconnect.Enabled = False
                            Exit Sub
                        End If

                        Application.DoEvents()
                        'loop if boudrate is not fixed for automatic boudrate detection
                        Do Until Timer.wait_for_milli_seconds(1000) = True
                        Loop
                    Loop

                Else
                    ' The modem never answered "OK". For a direct COM port the escape and hang-up
                    ' are skipped, since no modem is on the line, and the port is closed either
                    ' way.
                    connected = False
                    lblmsg.Visible = False

                    If RMISMain.objComm.PortOpen Then
                        If (Not (CommType = "Direct Comport")) Then
                            RMISMain.objComm.Output = "+++"
                            Do Until Timer.wait_for_milli_seconds(1500) = True
                            Loop
                            RMISMain.objComm.Output = "ath" & vbCr
                        End If
                        RMISMain.objComm.PortOpen = False
                    End If
                    MsgBox("Check if Modem is plugged-in and power is on")
                    lblmsg.Visible = False
                    btnModify.Enabled = True
                    btnDelete.Enabled = True
                    btnClose.Enabled = True
                    btnConnect.Enabled = True
                    btnHistory.Enabled = True
                    btnDisconnect.Enabled = False
                Exit Sub

                End If


            End If


        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The dial loop and btnOk_Click poll to_be_disconn. DoEvents lets a running dial loop see the
    ''' flag promptly.
    ''' </summary>
    Private Sub btnDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisconnect.Click
        'clicking on disconnect button
        to_be_disconn = True
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Only disables buttons. Administrators keep all three. Other users lose Modify, Connect or
    ''' Delete when Check_Right fails for the matching pattern "0100", "0010" or "0001" against
    ''' G_NodeStatus.
    ''' </summary>
    Private Sub set_right()

        'Check the rights for Modify button
        If (Not G_IsAdmin) And (Check_Right(G_NodeStatus, "0100") = False) Then
            btnModify.Enabled = False
        End If
        'Check the rights for Connect button
        If (Not G_IsAdmin) And (Check_Right(G_NodeStatus, "0010") = False) Then
            btnConnect.Enabled = False

        End If
        'Check the rights for Delete button
        If (Not G_IsAdmin) And (Check_Right(G_NodeStatus, "0001") = False) Then
            btnDelete.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The credentials are stored in ROCUname and ROCPwd before ROCOnline is called. A Disconnect
    ''' press during ROCOnline overrides either outcome and hangs up.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        
        Panel2.Visible = False
        Panel3.Enabled = True

        ROCUname = txtUName.Text
        ROCPwd = txtPwd.Text

        If ROCOnline() Then

            ' Success followed by a disconnect request still resets the form and hangs up, without
            ' touching the status bar.
            If to_be_disconn Then
                connected = False
                lblmsg.Visible = False
                btnModify.Enabled = True
                btnDelete.Enabled = True
                btnClose.Enabled = True
                btnConnect.Enabled = True
                btnHistory.Enabled = True
                btnDisconnect.Enabled = False

                Application.DoEvents()
                If CommType <> "Direct Comport" Then
                    RMISMain.objComm.Output = "+++"
                    Do Until Timer.wait_for_milli_seconds(1500) = True
                    Loop
                    RMISMain.objComm.Output = "ath" & vbCr
                End If
                If RMISMain.objComm.PortOpen Then
                    RMISMain.objComm.PortOpen = False
                End If
                Exit Sub

            End If

            ' Only on a clean success does the status bar show the port, baud rate and connect
            ' time. The buttons are left in their connected state.
            RMISMain.ToolStripStatusLabel2.Visible = True
            RMISMain.ToolStripStatusLabel2.Text = "Connected COM:-" & ComportNo & " At Baudrate:-" & baudrate
            RMISMain.ToolStripStatusLabel1.Text = "Connected Since " & Now
            RMISMain.ToolStripStatusLabel3.Text = "ON-LINE"
            RMISMain.ToolStripStatusLabel3.BackColor = Drawing.Color.GreenYellow
            connected = True
            Exit Sub

        Else

            If to_be_disconn Then
                connected = False
                lblmsg.Visible = False
                btnModify.Enabled = True
                btnDelete.Enabled = True
                btnClose.Enabled = True
                btnConnect.Enabled = True
                btnHistory.Enabled = True
                btnDisconnect.Enabled = False

                Application.DoEvents()
                If CommType <> "Direct Comport" Then
                    RMISMain.objComm.Output = "+++"
                    Do Until Timer.wait_for_milli_seconds(1500) = True
                    Loop
                    RMISMain.objComm.Output = "ath" & vbCr

                End If
                If RMISMain.objComm.PortOpen Then
                    RMISMain.objComm.PortOpen = False
                End If
                Exit Sub

            End If

            ' Failure without a disconnect request reports the station and then falls through to
            ' the common reset and hang-up below.
            MsgBox("RTU Dead")

        End If

        connected = False
        lblmsg.Visible = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
        btnClose.Enabled = True
        btnConnect.Enabled = True
        btnHistory.Enabled = True
        btnDisconnect.Enabled = False

        Application.DoEvents()
        If CommType <> "Direct Comport" Then
            RMISMain.objComm.Output = "+++"
            Do Until Timer.wait_for_milli_seconds(1500) = True
            Loop
            RMISMain.objComm.Output = "ath" & vbCr
        End If

        If RMISMain.objComm.PortOpen Then
            RMISMain.objComm.PortOpen = False
        End If

    End Sub

    ''' <summary>
    ''' Needs a selected row. NodeId comes from the second column of the first selected item. The
    ''' main window's connection tools are disabled before this form closes and the history view
    ''' opens in off-line mode.
    ''' </summary>
    Private Sub btnHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHistory.Click
        'permision flag related code in view permision part
        If NodeGrid.SelectedItems.Count = 0 Or NodeGrid.Items.Count = 0 Then
            MsgBox("Please Select At least One Record", MsgBoxStyle.Information)
        Else
            'disable toolbar and menu connection
            RMISMain.NewToolStripButton.Enabled = False
            RMISMain.NewToolStripMenuItem.Enabled = False
            RMISMain.OpenToolStripButton.Enabled = False
            RMISMain.OpenToolStripMenuItem.Enabled = False
            RMISMain.DirectConnectToolStripMenuItem.Enabled = False
            RMISMain.ToolStripButton1.Enabled = False
            RMISMain.DiscToolStrip.Enabled = False

            NodeId = NodeGrid.Items(NodeGrid.SelectedIndices.Item(0)).SubItems(1).Text
            Me.Close()
            frmViewHistory.On_Off_View = False
            frmViewHistory.Show()
        End If
    End Sub

    ''' <summary>
    ''' Brings the form back to the idle state: the credential panel is hidden and every button
    ''' except Disconnect is enabled.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click

        Panel3.Enabled = True
        Panel2.Visible = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
        btnClose.Enabled = True
        btnConnect.Enabled = True
        btnHistory.Enabled = True
        btnDisconnect.Enabled = False
        lblmsg.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Stopping the timer makes it fire once per Enable. TimeOut is set only after a further
    ''' wait_time wait, so the full timeout is Timer1's interval plus wait_time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        'implementing time out incase of busy channel
        Timer1.Stop()
        Do Until Timer.wait_for_milli_seconds(wait_time) = True
            'wait_time is time out

        Loop
        TimeOut = True

    End Sub

    ''' <summary>
    ''' Builds one table of IO rows for NodeId and RocType and inserts it into the existing-IO
    ''' logic-number table with DAL.InsertQuery. The rows are the logic-number entries whose slotno
    ''' is -1, plus meter and PID entries counted from the node's stored operating parameters.
    ''' </summary>
    Public Sub InsertIO500()
        Dim ht As New ArrayList
        Dim dt As New DataTable
        Dim rowcnt As Integer
        Dim totalcnt As Integer
        Dim dsIO500 As DataSet
        Dim objtROCExistIOLogicNum As Object
        Dim dsErrorRegNumAI As DataSet
        Dim dsErrorRegNumDI As DataSet
        Dim dr1 As DataRow
        Dim dr2 As DataRow
        Dim dr3 As DataRow

        Try
            ' Columns are filled by position (0 to 6) below, so this order must not change.
            dt.Columns.Add("fk_node_id")
            dt.Columns.Add("pointtype")
            dt.Columns.Add("type")
            dt.Columns.Add("logicnumber")
            dt.Columns.Add("slotno")
            dt.Columns.Add("ROCTypeID")
            dt.Columns.Add("IOname")

            ' Only entries for this RocType with slotno -1 are copied, with their description
            ' stored as type.
            dsIO500 = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "Roctypeid=" & RocType & " and slotno=-1", "")
            For rowcnt = 0 To dsIO500.Tables(0).Rows.Count - 1
                dr1 = dt.NewRow
                dr1(0) = NodeId
                dr1(1) = dsIO500.Tables(0).Rows(rowcnt).Item("pointtype")
                dr1(2) = dsIO500.Tables(0).Rows(rowcnt).Item("description")
                dr1(3) = dsIO500.Tables(0).Rows(rowcnt).Item("logicnumber")
                dr1(4) = dsIO500.Tables(0).Rows(rowcnt).Item("slotno")
                dr1(5) = dsIO500.Tables(0).Rows(rowcnt).Item("Roctypeid")
                dr1(6) = dsIO500.Tables(0).Rows(rowcnt).Item("name").ToString
                dt.Rows.Add(dr1)
            Next
            ' The last_val of the opcode 6, srno 4 row gives the meter count. With 3, rows get
            ' logic numbers 0 to 2 and names "Meter #1" to "Meter #3", in slot 0. With no matching
            ' row, no meter rows are added.
            dsErrorRegNumAI = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=4", "")
            If dsErrorRegNumAI.Tables(0).Rows.Count > 0 Then
                R_MR = dsErrorRegNumAI.Tables(0).Rows(0)("last_val")
                For rowcnt = 0 To R_MR - 1
                    dr2 = dt.NewRow()
                    dr2(0) = NodeId
                    dr2(1) = PtMRV
                    dr2(2) = "MR"
                    dr2(3) = rowcnt
                    dr2(4) = 0
                    dr2(5) = RocType
                    dr2(6) = "Meter #" & rowcnt + 1
                    dt.Rows.Add(dr2)
                Next
            End If

            ' Same scheme for PID entries, counted by the opcode 6, srno 6 row and named "PID #n".
            dsErrorRegNumDI = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=6", "")
            If dsErrorRegNumDI.Tables(0).Rows.Count > 0 Then
                R_PID = dsErrorRegNumDI.Tables(0).Rows(0)("last_val")
                For rowcnt = 0 To R_PID - 1
                    dr3 = dt.NewRow()
                    dr3(0) = NodeId
                    dr3(1) = PtPID
                    dr3(2) = "PID"
                    dr3(3) = rowcnt
                    dr3(4) = 0
                    dr3(5) = RocType
                    dr3(6) = "PID #" & rowcnt + 1
                    dt.Rows.Add(dr3)
                Next
            End If

            ' A zeroed record supplies the field names and value layout that DAL.InsertQuery uses
            ' to map the table's rows.
            objtROCExistIOLogicNum = New tROCExistIOLogicNum
            objtROCExistIOLogicNum.pk_IO = 0
            objtROCExistIOLogicNum.fk_node_id = 0
            objtROCExistIOLogicNum.type = ""
            objtROCExistIOLogicNum.logicnumber = 0
            objtROCExistIOLogicNum.slotno = 0
            objtROCExistIOLogicNum.Roctypeid = 0
            objtROCExistIOLogicNum.Ioname = ""
            totalcnt = DAL.InsertQuery(dt, objtROCExistIOLogicNum.fieldname, objtROCExistIOLogicNum.toarray, TBLROCEXISTIOLOGICNUM)

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
