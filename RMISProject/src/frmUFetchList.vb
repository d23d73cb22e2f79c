' Reads a numbered list of signals from a remote unit over the serial port, shows them in a grid,
' lets the user change one value, and exports the grid as tab-separated text. Collect runs
' collect_list and then getData. getData asks for the list page by page through the obj request
' builder, waits for each reply with Timer1 and TimeOut, and decodes the records with Analog_Data,
' Logical_Data or inline string parsing. Those helpers return extra results through the shared
' fields unit_desc and MSD. An edited value is queued through pending and sent by
' pending_request_mc, either at once or between pages, so a write and a page request never use the
' port at the same time.
Imports RMIS_Constants.RMISConstants.BSAPCommon
Imports System.IO
Imports RMIS_Constants
Imports Microsoft.Office.Interop
Imports Microsoft.Office


Public Class frmUFetchList

#Region "Declaration"

    ''' <summary>
    ''' Set by the Stop button and read by getData's loop; the page in progress is still parsed
    ''' before the loop ends.
    ''' </summary>
    Dim to_be_stop As Boolean
    Dim obj As New BSAP
    ''' <summary>
    ''' Becomes True when a reply gives next address 0/0, meaning the last page has been read;
    ''' btnOk_Click also reads it to decide whether a write may go out at once.
    ''' </summary>
    Dim All_Data As Boolean
    Dim First_msg As Boolean
    ''' <summary>
    ''' True from the OK click until pending_request_mc has written and read back the value. While
    ''' it is set, double-clicks open no editor, and getData sends the write before its next page
    ''' request.
    ''' </summary>
    Dim pending As Boolean
    Dim poll_bool As Boolean
    Dim is_logical As Boolean
    ''' <summary>
    ''' Carries the poll reply out of Check_NeedPoll, whose Response parameter is ByVal and so
    ''' cannot hand it back.
    ''' </summary>
    Dim G_Response As String
    Dim sig_name_len, count, desc_cnt As Integer
    Dim s_cnt As Integer
    Dim poll_cnt As Integer
    Dim start_no, end_no As Integer
    Dim LstNo, Lst1, Lst2, Lst3 As Integer
    ''' <summary>
    ''' Side output of Analog_Data, Logical_Data and the string-record parsing; each parse
    ''' overwrites it, so it must be read before the next record is parsed.
    ''' </summary>
    Dim unit_desc As String
    Dim signal_desc As String
    ''' <summary>
    ''' Two-byte signal address built low byte first; it is kept in grid column 0 and becomes the
    ''' target of writes through writeMSD.
    ''' </summary>
    Dim MSD As Long
    Dim Float_Data As String
    ''' <summary>
    ''' Width in bytes of the fixed units field in analog and logical records; the record offsets in
    ''' getData and pending_request_mc are derived from it.
    ''' </summary>
    Dim un_len As Integer = 6
    Dim writeMSD As Long
    Dim grid_row As Integer
    Dim isLogical As Boolean
    ''' <summary>
    ''' One row per signal of the current fetch, indexed by Sr. No. minus 1. Column 0 holds
    ''' CInt(isLogical) as text ("-1" for logical, "0" otherwise), and columns 1 and 2 hold the ON
    ''' and OFF texts. Indices run from 0 to 1500.
    ''' </summary>
    Dim logicalArr(1500, 5) As String
    Dim logicalON As String
    Dim logicalOFF As String
    Dim write_val As Double
    Dim write_val_str As String
    Dim float_bool As Integer
    Private flex As New MSFlexGridLib.MSFlexGrid
    ''' <summary>
    ''' Set by Timer1_Tick; the reply-wait loops in getData and pending_request_mc poll until data
    ''' arrives or this turns True.
    ''' </summary>
    Private TimeOut As Boolean = False
#End Region

#Region "Clearing "
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtList.KeyPress
        Try
            ' Only digits and backspace (character code 8) pass. Any other key is replaced by
            ' character 0, so nothing printable is typed and the list number stays numeric for Val
            ' in collect_list.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or (Asc(e.KeyChar.ToString)) = 8 Then
            Else
                e.KeyChar = Chr(0)
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "textbox_validation", Now())
        End Try
    End Sub

#End Region

#Region "Collect"
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try
            ' When not connected, the click does nothing and shows no message.
            If connected Then
                If txtList.Text <> "" Then
                    collect_list()
                Else
                    MsgBox("Enter List number")
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now())
        End Try
    End Sub

    Private Sub collect_list()
        Try
            ' Resetting to one row and column and then applying FormatString leaves only the
            ' header row. The leading | gives an untitled column 0, which getData fills with each
            ' signal's address, followed by Sr. No., name, value and units.
            lsvGrid.Rows = 1
            lsvGrid.Cols = 1
            lsvGrid.FormatString = "|Sr. No.     | Signal Name                                 | Value                           | Units              "
            getData(Val(txtList.Text))
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Stop"
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        to_be_stop = True
    End Sub

#End Region

#Region "To get analog value"

    ''' <summary>
    ''' Decodes a 13-byte analog record: byte 1 is the type, bytes 2 to 5 the value, bytes 6 to 11
    ''' the units, and bytes 12 and 13 the address. The value bytes are turned into bits from byte 5
    ''' down to byte 2, and obj.IEEE_32 reads that 32-bit string. The result is rounded to Precision
    ''' digits, and unit_desc and MSD are set as side outputs.
    ''' </summary>
    Function Analog_Data(ByVal strn As String) As Double
        Try
            Dim Analog_Type As String
            If Asc(Mid(strn, 1, 1)) = 6 Then
                Analog_Type = "Analog Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
                Analog_Type = "Analog(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
                Analog_Type = "System Signal(" & Asc(Mid(strn, 1, 1)) & ")"
            Else
                Analog_Type = "Unknown(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            Dim Str As String = ""
            Str = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
            Str = Str + obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
            Str = Str + obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
            Str = Str + obj.bin_8_bit(Asc(Mid(strn, 2, 1)))
            unit_desc = Mid(strn, 6, un_len)
            ' Address is low byte first: bytes 52 and 1 give 52 + 1 * 256 = 308.
            MSD = Asc(Mid(strn, 6 + un_len, 1)) + Asc(Mid(strn, 7 + un_len, 1)) * 256
            Analog_Data = Math.Round(obj.IEEE_32(Str), Precision)
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "To get logical value"

    ''' <summary>
    ''' Decodes a 10-byte logical record: byte 1 is the type, byte 2 the state, bytes 3 to 8 the
    ''' units, and bytes 9 and 10 the low-first address, written to unit_desc and MSD.
    ''' </summary>
    Function Logical_Data(ByVal strn As String) As Boolean
        Try
            Dim Logical_Type As String
            If Asc(Mid(strn, 1, 1)) = 0 Then
                Logical_Type = "Logical(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 4 Then
                Logical_Type = "Logical Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            ' Any nonzero state byte reads as True; only zero gives False.
            Logical_Data = Val(Asc(Mid(strn, 2, 1))) <> 0

            unit_desc = Mid(strn, 3, un_len)
            MSD = Asc(Mid(strn, 3 + un_len, 1)) + Asc(Mid(strn, 4 + un_len, 1)) * 256
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "Check Poll"

    ''' <summary>
    ''' A reply longer than 10 and shorter than 26 characters is taken as needing a poll. A poll
    ''' request is sent, and after wait_time whatever has arrived is kept in G_Response. Any other
    ''' length returns False and sends nothing.
    ''' </summary>
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim RMISReq As String = obj.POLL_RTU_New(slaveaddress)
                LogGen(RMISReq, "Check need Pol Req")
                RMISMain.objComm.Output = RMISReq
                Response = ""
                ' Spins until the timing helper reports that wait_time has elapsed, giving the
                ' unit time to answer; the reply is then read in one go.
                Do Until Timer.wait_for_milli_seconds(wait_time)
                Loop
                Response = RMISMain.objComm.Input
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Check_NeedPoll = True
            Else
                Check_NeedPoll = False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the up-acknowledge request after a poll reply has been taken; its reply is only
    ''' logged.
    ''' </summary>
    Sub UP_ACK_Routing()
        Try

            Dim RMISReq As String = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(RMISReq, "Up Ack Request")
            RMISMain.objComm.Output = RMISReq
            Dim Response As String = ""
            Do Until Timer.wait_for_milli_seconds(wait_time)
            Loop
            Response = RMISMain.objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Get List Data"

    ''' <summary>
    ''' Fetches list Lst page by page. Each pass sends get_LIST with the next address, starting at
    ''' 1/0, gathers the reply and handles up to three polls. It then parses the signal records into
    ''' grid rows and takes the next address from the reply. The loop ends on address 0/0, on Stop,
    ''' on disconnect, or through the failure branches, and each of these exits restores the
    ''' controls.
    ''' </summary>
    Private Sub getData(ByVal Lst As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim sig_cnt As Integer
        Dim count_it As Integer
        Dim begin_no As Integer
        Dim start_no As Integer
        Dim Str As String
        Dim strn As Integer
        Dim sig_len As Integer
        Dim buf As String
        Dim rsp As String
        Dim req As String
        Try
            ' Set before the first request; want_logic is cleared again on closing when IsUs is
            ' set.
            want_signal_name = True
            want_logic = True
            want_units = True
            Next_Add_Hi = 1
            Next_Add_Lo = 0
            pbUpdate.Visible = True
            All_Data = False
            to_be_stop = False
            count = 1
            ' Controls stay locked for the whole fetch, so a second collect, an export or a close
            ' cannot start while the loop runs; Stop is the user's way out.
            btnCollect.Enabled = False
            btnStop.Enabled = True
            btnClose.Enabled = False
            txtList.Enabled = False
            btnExcel.Enabled = False
            ' connected is rechecked each pass, so the error branch that sets it False also ends
            ' the loop.
            While All_Data = False And to_be_stop = False And connected = True
                ' A queued write goes out before the next page request, so the two exchanges never
                ' overlap on the port.
                If pending Then
                    pending_request_mc()
                End If
                Do Until Timer.wait_for_milli_seconds(wait_time)
                Loop
                req = obj.get_LIST(slaveaddress, Lst, Next_Add_Hi, Next_Add_Lo)
                LogGen(req, "Fetch List " & Lst & "")
                ' Reading Input before sending empties what was waiting, so stale bytes are not
                ' taken as part of this reply.
                rsp = RMISMain.objComm.Input
                RMISMain.objComm.Output = req
                rsp = ""
                Application.DoEvents()
                TimeOut = False
                ' Timer1 runs for wait_time, as set in Load. DoEvents keeps the form responsive
                ' and lets Timer1_Tick and the Stop button run while waiting.
                Timer1.Start()
                While Len(rsp) <= 0 And TimeOut = False
                    Application.DoEvents()
                    rsp = RMISMain.objComm.Input
                End While
                ' After the first bytes arrive, a further 250 ms is allowed and the rest appended,
                ' so a reply split across reads is kept whole.
                Do Until Timer.wait_for_milli_seconds(250)
                Loop
                rsp = rsp & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Stop()
                LogGen(rsp, "Reply")
                'Need POll Check
                poll_bool = Check_NeedPoll(rsp)
                ' At most three poll rounds. Each round takes the poll reply as the current reply,
                ' sends an up-acknowledge, and checks whether that reply is again short enough to
                ' need another poll.
                poll_cnt = 0
                While poll_bool And poll_cnt < 3
                    rsp = G_Response
                    UP_ACK_Routing()
                    poll_bool = Check_NeedPoll(rsp)
                    poll_cnt = poll_cnt + 1
                End While
                'End Need POll Check

                Dim Ch As String
                Ch = ""
                ' Every pair of character 16 in the reply is collapsed into one, undoing the
                ' doubling of that byte in the data stream.
                Ch = Chr(16) + Chr(16)
                Application.DoEvents()
                rsp = Replace(rsp, Ch, Chr(16))
                Application.DoEvents()
                ' Unless MICROFLOW is set, the first character is dropped so that the header
                ' offsets below line up.
                If MICROFLOW = True Then
                Else
                    rsp = Mid(rsp, 2)
                End If
                buf = rsp
                Application.DoEvents()
                ' A reply of more than 18 characters is a data page. Byte 10 selects the layout,
                ' byte 11 gives the number of records, bytes 13 and 14 give the next address
                ' (high, then low), and records start at byte 15. Shorter replies go to the retry
                ' branch.
                If Len(rsp) > 18 Then
                    Next_Add_Hi = Asc(Mid(rsp, 13, 1))
                    Next_Add_Lo = Asc(Mid(rsp, 14, 1))
                    First_msg = False
                    Application.DoEvents()
                    ' Next address 0/0 marks the last page; its records are still parsed before
                    ' the loop ends.
                    If Next_Add_Hi = 0 And Next_Add_Lo = 0 Then
                        All_Data = True
                    End If
                    'for counter part
                    begin_no = 15
                    Application.DoEvents()
                    ' The last four characters are left out of the record scan.
                    sig_len = Len(rsp) - 4
                    Dim jj As Integer = 0
                    ' i is moved forward inside the loop to the last byte of each record, so the
                    ' For's own step lands on the first byte of the next one.
                    For i = begin_no To sig_len
                        ' jj counts records parsed in this page and stops the scan once it reaches
                        ' the count in byte 11, even if bytes remain.
                        If jj < Asc(Mid(buf, 11, 1)) Then
                            ' With layout 80 or 81, a record starting with byte 4 means the
                            ' address has no signal. Any other first byte is skipped, so i points
                            ' at the descriptor.
                            If (Hex(Asc(Mid(rsp, 10, 1))) = "81" Or Hex(Asc(Mid(rsp, 10, 1))) = "80") Then
                                start_no = i
                                If Asc(Mid(buf, i, 1)) <> 4 Then
                                    i = i + 1
                                End If
                                Str = obj.bin_8_bit(Asc(Mid(buf, i, 1)))
                                Str = StrReverse(Str)
                                ' The descriptor byte's bit string is reversed and its first two
                                ' characters converted: 0 selects a logical record, 1 an analog
                                ' record and 3 a string record.
                                strn = CInt(obj.bin_to_int(Mid$(Str, 1, 2)))
                                If Hex(Asc(Mid(buf, i, 1))) = "4" Then
                                ElseIf strn = 0 Then
                                    Dim strng As String = Mid(buf, i, 10)
                                    ' Logical_Data's Boolean is stored in a String as True or
                                    ' False and converted back for the test, so the grid shows 1
                                    ' or 0.
                                    Float_Data = Logical_Data(strng)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    ' Moves i to the last address byte of the 10-byte record: for
                                    ' a record at 16, i becomes 25 and the name starts at 26.
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf strn = 1 Then
                                    Dim strng As String = Mid(buf, i, 13)
                                    Float_Data = Analog_Data(strng)
                                    ' Moves i to the last byte of the 13-byte analog record.
                                    i = i + 6 + un_len
                                    isLogical = False
                                ElseIf strn = 3 Then
                                    ' A string record holds its value up to a character 0, then a
                                    ' two-byte low-first address, then a description ending in
                                    ' another character 0; it carries no units.
                                    s_cnt = InStr(i, buf, Chr(0))
                                    Float_Data = Mid(buf, i + 1, s_cnt - (i + 1))
                                    unit_desc = ""
                                    MSD = Asc(Mid(buf, s_cnt + 1, 1)) + Asc(Mid(buf, s_cnt + 2, 1)) * 256
                                    desc_cnt = InStr(s_cnt + 3, buf, Chr(0))
                                    signal_desc = Mid(buf, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    isLogical = False
                                End If
                                If i >= Len(buf) Then Exit For
                                ' The name runs from i + 1 to the next character 0, searched from
                                ' i + 3; if none is found, it runs up to the fifth-last character
                                ' of the reply.
                                sig_name_len = InStr(i + 3, buf, Chr(0))
                                If Hex(Asc(Mid(buf, i, 1))) = "4" Then
                                    signal_desc = "Signal Not Found"
                                    Float_Data = ""
                                    unit_desc = ""
                                ElseIf strn <> 3 Then
                                    If sig_name_len = 0 Then
                                        sig_name_len = sig_len - 1
                                        signal_desc = Mid(buf, i + 1, sig_name_len - i)
                                    Else
                                        signal_desc = Mid(buf, i + 1, sig_name_len - i - 1)
                                    End If
                                End If
                                ' Row fields are tab-separated as address, Sr. No., name, value
                                ' and units, matching the FormatString columns.
                                lsvGrid.AddItem(MSD & Chr(9) & count & Chr(9) & signal_desc & Chr(9) & Float_Data & Chr(9) & unit_desc)
                                If Hex(Asc(Mid(buf, start_no, 1))) = "4" Then      'Redirect if signal not found
                                    i = i
                                ElseIf Asc(Mid(buf, i, 1)) = 67 Then 'Extra C for counter part
                                    If strn = 3 Then
                                        i = desc_cnt
                                    End If
                                ElseIf isLogical = False Then
                                    i = sig_name_len
                                Else
                                    ' A logical record is followed, after its name, by two 6-byte
                                    ' fields: the ON and OFF texts, each cut at its first
                                    ' character 0. With the name's terminator at 33, ON is 34 to
                                    ' 39, OFF is 40 to 45, and i becomes 45.
                                    logicalON = Mid(buf, sig_name_len + 1, 6)
                                    Dim logicalON_cnt As Integer = InStr(1, logicalON, Chr(0))
                                    If logicalON_cnt <> 0 Then
                                        logicalON = Mid(logicalON, 1, logicalON_cnt - 1)
                                    End If
                                    logicalOFF = Mid(buf, sig_name_len + 1 + 6, 6)
                                    Dim logicalOFF_cnt As Integer = InStr(1, logicalOFF, Chr(0))
                                    If logicalOFF_cnt <> 0 Then
                                        logicalOFF = Mid(logicalOFF, 1, logicalOFF_cnt - 1)
                                    End If
                                    i = sig_name_len + 12
                                End If

                            Else
                                ' Other layouts have no not-found marker and no skipped byte. The
                                ' descriptor is read at i itself; otherwise parsing matches the
                                ' branch above.
                                Str = obj.bin_8_bit(Asc(Mid(buf, i, 1)))
                                Str = StrReverse(Str)
                                strn = CInt(obj.bin_to_int(Mid$(Str, 1, 2)))
                                If strn = 0 Then
                                    Dim strng As String = Mid(buf, i, 10)
                                    Float_Data = Logical_Data(strng)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf strn = 1 Then
                                    Dim strng As String = Mid(buf, i, 13)
                                    Float_Data = Analog_Data(strng)
                                    i = i + 6 + un_len
                                    isLogical = False
                                ElseIf strn = 3 Then
                                    s_cnt = InStr(i, buf, Chr(0))
                                    Float_Data = Mid(buf, i + 1, s_cnt - (i + 1))
                                    unit_desc = ""
                                    MSD = Asc(Mid(buf, s_cnt + 1, 1)) + Asc(Mid(buf, s_cnt + 2, 1)) * 256
                                    desc_cnt = InStr(s_cnt + 3, buf, Chr(0))
                                    signal_desc = Mid(buf, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    isLogical = False
                                End If
                                If i >= Len(buf) Then Exit For
                                sig_name_len = InStr(i + 3, buf, Chr(0))
                                If strn <> 3 Then
                                    If sig_name_len = 0 Then
                                        sig_name_len = sig_len - 1
                                        signal_desc = Mid(buf, i + 1, sig_name_len - i)
                                    Else
                                        signal_desc = Mid(buf, i + 1, sig_name_len - i - 1)
                                    End If
                                End If

                                lsvGrid.AddItem(MSD & Chr(9) & count & Chr(9) & signal_desc & Chr(9) & Float_Data & Chr(9) & unit_desc)
                                If strn <> 3 Then
                                    If isLogical = False Then
                                        i = sig_name_len
                                    Else
                                        logicalON = Mid(buf, sig_name_len + 1, 6)
                                        Dim logicalON_cnt As Integer = InStr(1, logicalON, Chr(0))
                                        If logicalON_cnt <> 0 Then
                                            logicalON = Mid(logicalON, 1, logicalON_cnt - 1)
                                        End If
                                        logicalOFF = Mid(buf, sig_name_len + 1 + 6, 6)
                                        Dim logicalOFF_cnt As Integer = InStr(1, logicalOFF, Chr(0))
                                        If logicalOFF_cnt <> 0 Then
                                            logicalOFF = Mid(logicalOFF, 1, logicalOFF_cnt - 1)
                                        End If
                                        i = sig_name_len + 12
                                    End If
                                Else
                                    i = desc_cnt
                                End If
                            End If
                            ' count_it starts at 0 and count at 1 on each call, so the row with
                            ' Sr. No. n sits at logicalArr index n - 1, the index lsvGrid_DblClick
                            ' uses.
                            logicalArr(count_it, 0) = CInt(isLogical)
                            If isLogical = True Then
                                logicalArr(count_it, 1) = logicalON
                                logicalArr(count_it, 2) = logicalOFF
                            Else
                                logicalArr(count_it, 1) = ""
                                logicalArr(count_it, 2) = ""
                            End If
                            sig_cnt = sig_cnt + 1
                            count = count + 1
                            count_it = count_it + 1
                            ' The progress bar wraps to 0 at its maximum, so it shows activity
                            ' rather than a fraction of the list.
                            If pbUpdate.Value = pbUpdate.Maximum Then
                                pbUpdate.Value = 0
                            End If
                            pbUpdate.Value = pbUpdate.Value + 1
                            jj = jj + 1
                        End If
                    Next
                    ' j is 1 after a good page, so a later run of short replies ends with the
                    ' communication error on the fourth. List Not Found is given when a second
                    ' short reply comes while the address is still 1/0.
                    j = 1
                    If All_Data = True Or to_be_stop = True Then
                        If pending Then
                            pending_request_mc()
                        End If
                        MsgBox("List Fetched")
                        GoTo [finally]
                    End If
                    ' Skips the DoEvents at the loop end and goes straight to the next page
                    ' request.
                    GoTo Nextrecord
                Else
                    If j = 1 And Next_Add_Hi = 1 And Next_Add_Lo = 0 Then
                        MsgBox("List Not Found")
                        Application.DoEvents()
                        GoTo [finally]
                    Else
                        ' On this path the link is shown off-line and the port is closed;
                        ' connected = False also blocks further collects.
                        If j > 3 Then
                            MsgBox("Error Occured in Communication")
                            Application.DoEvents()
                            connected = False
                            RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                            RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                            If modem Then
                                If Not RMISMain.objComm.PortOpen Then
                                    GoTo modem1
                                End If
                                ' For a modem link, the Hayes escape sequence, a 1.5 s guard time
                                ' and the ath hang-up command are sent before closing. If the port
                                ' is already closed, this is skipped.
                                RMISMain.objComm.Output = "+++"
                                Do Until Timer.wait_for_milli_seconds(1500)
                                Loop
                                RMISMain.objComm.Output = "ath" & Chr(13)
                                RMISMain.objComm.PortOpen = False
                                GoTo [finally]
                            Else
                                If RMISMain.objComm.PortOpen Then
                                    RMISMain.objComm.PortOpen = False
                                End If
modem1:
                            End If
                            GoTo [finally]
                        Else
                            j = j + 1
                        End If
                    End If
                End If

                Application.DoEvents()
Nextrecord:
            End While
            GoTo [finally]
        Catch ex As Exception
            ' A reply that throws gives the controls back too.
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnClose.Enabled = True
            txtList.Enabled = True
            btnExcel.Enabled = True
            pbUpdate.Visible = False
            pbUpdate.Value = 0
            Throw
        End Try
        Exit Sub

' Common exit for completed, stopped, not-found and failed fetches; it restores the controls
' locked at the start and hides the progress bar.
[finally]:
        btnCollect.Enabled = True
        btnStop.Enabled = False
        btnClose.Enabled = True
        txtList.Enabled = True
        btnExcel.Enabled = True
        pbUpdate.Visible = False
        pbUpdate.Value = 0
    End Sub

#End Region

#Region "Export To Excel"
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            If lsvGrid.Rows > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                ' Reset has cleared FileName, so a cancelled dialog leaves it empty and nothing is
                ' written.
                SaveFileDialog1.ShowDialog()
                Dim fn As String = SaveFileDialog1.FileName
                If fn <> "" Then
                    save_to_File(fn)
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnExcel_Click", Now())
        End Try
    End Sub

    ''' <summary>
    ''' Writes each grid row, header included, as tab-separated text. Column 0 with the addresses is
    ''' left out, and the file is plain text despite the .xls filter.
    ''' </summary>
    Private Sub save_to_File(ByVal file_path As String)
        ' FileMode.Create replaces the contents of an existing file.
        Dim fs As New FileStream(file_path, FileMode.Create, FileAccess.Write, FileShare.Read)
        Dim r, c As Integer
        Dim sw As New StreamWriter(fs)
        Dim str As String
        Try
            sw.BaseStream.Seek(0, SeekOrigin.End)
            For r = 0 To lsvGrid.Rows - 1
                str = ""
                For c = 1 To lsvGrid.Cols - 1
                    str = str & lsvGrid.get_TextMatrix(r, c) & Chr(9)
                Next c
                sw.WriteLine(str)
            Next r
            sw.Close()
            MsgBox("New file is created")
        Catch ex As Exception
            Throw
        Finally
            sw.Close()
        End Try
    End Sub

#End Region

#Region "DblClick list"
    ''' <summary>
    ''' Opens the edit panel for the clicked row. Non-admin users need right 1 in G_ListStatus.
    ''' Nothing opens while a write is pending, on a header-only grid, or on a not-found row.
    ''' </summary>
    Private Sub lsvGrid_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvGrid.DblClick
        Try
            If (G_IsAdmin = False) And (Check_Right(G_ListStatus, "1") = False) Then
                Exit Sub
            End If
            If pending = False Then
                If lsvGrid.Rows > 1 And lsvGrid.get_TextMatrix(lsvGrid.Row, 2) <> "Signal Not Found" Then

                    ' The row's address and index are kept for pending_request_mc, which sends the
                    ' write and updates this row after the panel closes.
                    writeMSD = lsvGrid.get_TextMatrix(lsvGrid.Row, 0)
                    grid_row = lsvGrid.Row
                    Panel8.Visible = True
                    Panel1.Enabled = False
                    lblParameter.Text = lsvGrid.get_TextMatrix(lsvGrid.Row, 2)
                    cmbValue.Items.Clear()
                    ' "-1" is CInt(True) stored as text and marks a logical signal, so the combo
                    ' offers only its ON and OFF texts.
                    If logicalArr(Val(lsvGrid.get_TextMatrix(lsvGrid.Row, 1)) - 1, 0) = -1 Then
                        txtValue.Visible = False
                        cmbValue.Visible = True
                        cmbValue.Focus()
                        is_logical = True
                        cmbValue.Items.Add(logicalArr(Val(lsvGrid.get_TextMatrix(lsvGrid.Row, 1)) - 1, 1))
                        cmbValue.Items.Add(logicalArr(Val(lsvGrid.get_TextMatrix(lsvGrid.Row, 1)) - 1, 2))
                        cmbValue.Text = lsvGrid.get_TextMatrix(lsvGrid.Row, 4)
                    Else
                        cmbValue.Visible = False
                        txtValue.Visible = True
                        txtValue.Focus()
                        is_logical = False
                        txtValue.Text = lsvGrid.get_TextMatrix(lsvGrid.Row, 3)
                    End If
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "lsvGrid_DblClick", Now())
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Panel8.Visible = False
            Panel1.Enabled = True
            ' The write is only queued here. It is sent at once when collection has finished, ended or
            ' been stopped; otherwise the getData loop sends it at its next page.
            pending = True
            lblWrite.Visible = True
            ' And binds tighter than Or, so connected is tested only together with to_be_stop; an
            ' enabled Collect button means no fetch is running.
            If All_Data = True Or to_be_stop = True And connected = True Or btnCollect.Enabled Then
                pending_request_mc()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now())
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited value to the address in writeMSD, then reads that one signal back by
    ''' address and puts the returned value and units into the edited grid row. float_bool selects
    ''' the write form: 0 for numeric, 1 for logical, 2 for text. Clearing pending at the end stops
    ''' getData and btnOk_Click from calling it again.
    ''' </summary>
    Sub pending_request_mc()
        Try
            Dim rsp As String
            Dim req As String
            Dim start_no As Integer
            Dim s_cnt As Integer
            Dim desc_cnt As Integer
            Dim Float_Data As String
            Dim Str As String
            Dim strn As Integer


            lblWrite.Visible = True
            Application.DoEvents()


            Dim i As Integer = 1
            Dim kk As Integer
            Dim sig_len As Integer
            Dim buf As String
            If is_logical = False Then
                If IsNumeric(txtValue.Text) Then
                    write_val = txtValue.Text
                    float_bool = 0
                Else
                    write_val_str = txtValue.Text
                    float_bool = 2
                End If
            Else
                ' A logical write is 1 when the chosen text equals the row's trimmed ON text,
                ' otherwise 0.
                If cmbValue.Text = Trim(logicalArr(lsvGrid.get_TextMatrix(grid_row, 1) - 1, 1)) Then
                    write_val = 1
                Else
                    write_val = 0
                End If
                float_bool = 1
            End If
            If connected = True Then
                If is_logical = False And float_bool = 2 Then
                    req = obj.Write_value_str(slaveaddress, write_val_str, writeMSD, float_bool)
                    LogGen(req, "Write string Value")
                Else
                    req = obj.Write_value(slaveaddress, write_val, writeMSD, float_bool)
                    LogGen(req, "Write Value")
                End If
                ' Leftover input is read away before sending; the write's reply is awaited but its
                ' content is not checked.
                rsp = RMISMain.objComm.Input
                RMISMain.objComm.Output = req
                ''''''''''''Timeout Code'''''''''''
                TimeOut = False
                Timer1.Enabled = True
                While Len(rsp) <= 0 And TimeOut = False
                    Application.DoEvents()
                    rsp = RMISMain.objComm.Input
                End While
                Do Until Timer.wait_for_milli_seconds(250)
                Loop
                rsp = rsp & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Enabled = False
                ''''''''''''Timeout Code End '''''''''''

                req = obj.get_by_address(slaveaddress, writeMSD)
                LogGen(req, "Get through address")
                ' rsp is emptied so that only the read-back reply is parsed.
                rsp = RMISMain.objComm.Input
                RMISMain.objComm.Output = req
                rsp = ""
                ''''''''''''Timeout Code '''''''''''
                TimeOut = False
                Timer1.Enabled = True
                While Len(rsp) <= 0 And TimeOut = False
                    Application.DoEvents()
                    rsp = RMISMain.objComm.Input
                End While
                Do Until Timer.wait_for_milli_seconds(250)
                Loop
                rsp = rsp & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Enabled = False

                ''''''''''''Timeout Code End '''''''''''
                LogGen(rsp, "Reply")

                Dim Ch As String
                Ch = ""
                Ch = Chr(16) + Chr(16)
                rsp = Replace(rsp, Ch, Chr(16))
                buf = rsp
                ' The first character is kept here, unlike in getData without MICROFLOW, so the
                ' single record starts at 13 when byte 10 is 80 and at 12 otherwise.
                If Hex(Asc(Mid(buf, 10, 1))) = "80" Then
                    kk = 13
                Else
                    kk = 12
                End If
                start_no = kk
                sig_len = Len(rsp) - 4
                Str = obj.bin_8_bit(Asc(Mid(buf, start_no, 1)))  'Store First Function Code Of Group
                Str = StrReverse(Str)
                strn = CInt(obj.bin_to_int(Mid$(Str, 1, 2)))
                If strn = 0 Then
                    Dim strng As String = Mid(buf, start_no, 10)
                    Float_Data = Logical_Data(strng)
                    If Float_Data Then
                        Float_Data = 1
                    Else
                        Float_Data = 0
                    End If
                    start_no = start_no + 3 + un_len
                ElseIf strn = 1 Then
                    Dim strng As String = Mid(buf, start_no, 13)
                    Float_Data = Analog_Data(strng)
                    start_no = start_no + 6 + un_len
                ElseIf strn = 3 Then
                    s_cnt = InStr(start_no, buf, Chr(0))
                    Float_Data = Mid(buf, start_no + 1, s_cnt - (start_no + 1))
                    unit_desc = ""
                    MSD = Asc(Mid(buf, s_cnt + 1, 1)) + Asc(Mid(buf, s_cnt + 2, 1)) * 256
                    desc_cnt = InStr(s_cnt + 3, buf, Chr(0))
                    signal_desc = Mid(buf, s_cnt + 3, desc_cnt - (s_cnt + 3))
                End If
                If start_no < Len(buf) Then
                    sig_name_len = InStr(start_no + 3, buf, Chr(0))
                End If
                If strn <> 3 Then
                    If sig_name_len = 0 Then
                        sig_name_len = sig_len - 1
                        signal_desc = Mid(buf, start_no + 1, sig_name_len - start_no)
                    Else
                        signal_desc = Mid(buf, start_no + 1, sig_name_len - start_no - 1)
                    End If
                End If
                ' signal_desc and sig_name_len are updated as shared fields, but only the value
                ' and units go into the grid.
                lsvGrid.set_TextMatrix(grid_row, 3, Float_Data)
                lsvGrid.set_TextMatrix(grid_row, 4, unit_desc)
            End If
            pending = False
            lblWrite.Visible = False
            Application.DoEvents()
            ' Setting InBufferCount to 0 empties the port's receive buffer, dropping leftover
            ' bytes before the next exchange.
            RMISMain.objComm.InBufferCount = 0
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Closes the editor without queuing anything; pending keeps whatever value it had.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel8.Visible = False
        Panel1.Enabled = True
    End Sub

    Private Sub frmUFetchList_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IsUs Then
            want_logic = False
        End If
    End Sub

#End Region

#Region "Form Load"

    Private Sub frmUFetchList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Timer1 becomes the reply timeout for both getData and pending_request_mc, equal to
            ' the pre-request wait.
            Timer1.Interval = wait_time
            Me.txtList.Focus()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmUFetchList_Load", Now())
        End Try
    End Sub
    ''' <summary>
    ''' One-shot: it flags the timeout and stops itself, and each waiting loop starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

#End Region

    Private Sub txtValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.GotFocus
        ' Home, then Shift+End, selects the whole text, so typing replaces the current value.
        SendKeys.Send("{Home}+{End}")
    End Sub

End Class
