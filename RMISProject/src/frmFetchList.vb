''' <summary>
''' Reads a numbered signal list from the station at slaveaddress over objComm, shows one grid row
''' per signal, and lets the user write a new value to a chosen signal. getData requests the list
''' one message at a time and resumes at the two-byte next address that each reply carries. It
''' decodes each record with Analog_Data, Logical_Data or an inline text branch, and Check_NeedPoll
''' and UP_ACK_Routing deal with replies that ask for a poll. Double-clicking a row opens an edit
''' panel, and btnOk marks the write pending. pending_request_mc then sends the write and reads the
''' signal back by its MSD address, either at once or from getData's loop between requests. Shared
''' fields carry results between calls: the decoders fill MSD, unit_desc and signal_desc, logicalArr
''' keeps ON/OFF labels by serial number, and pending and to_be_stop link the buttons to the running
''' loop.
''' </summary>
Public Class frmFetchList

    ''' <summary>
    ''' Set by btnStop and cleared when a fetch starts. getData checks it only after a whole reply
    ''' is parsed, so a stop ends the fetch at a message boundary.
    ''' </summary>
    Dim to_be_stop As Boolean
    Dim obj As New RMISProject.BSAP
    Dim All_Data As Boolean
    Dim First_msg As Boolean
    ''' <summary>
    ''' True from btnOk until pending_request_mc finishes. While it is set, getData sends the write
    ''' before its next list request, and lsvGrid_DblClick ignores further edits.
    ''' </summary>
    Dim pending As Boolean
    Dim poll_bool As Boolean
    Dim is_logical As Boolean
    ''' <summary>
    ''' Holds the latest reply. It is set after each list request and replaced by Check_NeedPoll
    ''' when a poll answer arrives, so getData reads the final reply from here.
    ''' </summary>
    Dim G_Response As String
    Dim sig_name_len As Integer
    Dim count As Integer
    Dim desc_cnt As Integer
    Dim s_cnt As Integer
    Dim poll_cnt As Integer
    Dim start_no As Integer
    Dim end_no As Integer

    Dim LstNo As Integer
    Dim Lst1, Lst2, Lst3 As Integer

    Dim unit_desc, signal_desc As String
    ''' <summary>
    ''' Two-byte address of the record just decoded, taken low byte first. It ends up in grid column
    ''' 0, where a later write finds it.
    ''' </summary>
    Dim MSD As Long
    Dim Float_Data As String
    ''' <summary>
    ''' Width of the units field in analog and logical records. The record lengths (10 and 13) and
    ''' every index step past a record are derived from it.
    ''' </summary>
    Dim un_len As Integer = 6
    ''' <summary>
    ''' Address and grid row of the signal chosen for editing, kept until pending_request_mc sends
    ''' the write and refreshes that row.
    ''' </summary>
    Dim writeMSD As Long
    Dim grid_row As Integer

    Dim isLogical As Boolean
    ''' <summary>
    ''' One row per fetched signal, indexed by serial number minus one. Column 0 holds
    ''' CInt(isLogical) as text (-1 or 0), and columns 1 and 2 hold the ON and OFF labels.
    ''' ensure_logical_capacity grows it when a list is longer.
    ''' </summary>
    Dim logicalArr(1500, 5) As String
    Dim logicalON, logicalOFF As String

    Dim write_val As Double
    Dim write_val_str As String
    ''' <summary>
    ''' Write mode passed to obj: 0 for a numeric value, 1 for a logical and 2 for text that is not
    ''' numeric.
    ''' </summary>
    Dim float_bool As Integer

    Dim flex As New MSFlexGridLib.MSFlexGrid


    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlist.KeyPress
        Try
            ' Lets through only digits and backspace (code 8), so the list number stays numeric
            ' and can still be edited.
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or
            Asc(e.KeyChar.ToString) = 8 Then
            Else
                e.KeyChar = Chr(0) ' else part to handle illegal input characters
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try
            ' Val turns the digits into the list number, and an empty box is refused before any
            ' request is sent.
            If txtlist.Text <> "" Then
                collect_list()
            Else
                MsgBox("Enter List number")
            End If
            Exit Sub
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)
        End Try

    End Sub
    Private Sub collect_list()
        Try

            ' Dropping to one row and one column clears an earlier fetch. FormatString then
            ' rebuilds five columns, and the leading "|" leaves column 0 without a header; AddItem
            ' puts the MSD there.
            lsvGrid.Rows = 1
            lsvGrid.Cols = 1
            lsvGrid.FormatString = "|Sr. No.     | Signal Name                                 | Value                 | Units              "
            getData(Val(txtlist.Text))

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag. Clicks are handled during the fetch through the
        ' Application.DoEvents calls in getData and wait_function.
        to_be_stop = True
    End Sub

    ''' <summary>
    ''' Decodes a 13-character analog record: a type byte, four value bytes, six unit characters and
    ''' a two-byte MSD. The flag description it builds is not returned.
    ''' </summary>
    Public Function Analog_Data(ByVal strn As String) As Double
        Try
            Dim Analog_num As Double
            Dim Flag_UnFlag_desc As String

            If Asc(Mid(strn, 1, 1)) = 6 Then
                Flag_UnFlag_desc = "Analog Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
                Flag_UnFlag_desc = "Analog(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
                Flag_UnFlag_desc = "System Signal(" & Asc(Mid(strn, 1, 1)) & ")"
            Else
                Flag_UnFlag_desc = "Unknown(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            Dim anlg_32 As String = ""
            ' The value bytes are joined in reverse, from byte 5 down to byte 2, so the last byte
            ' becomes the most significant eight bits of the 32-bit pattern given to IEEE_32.
            anlg_32 = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
            anlg_32 = anlg_32 & obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
            anlg_32 = anlg_32 & obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
            anlg_32 = anlg_32 & obj.bin_8_bit(Asc(Mid(strn, 2, 1)))
            ' Sets the shared unit_desc and MSD as side effects, which getData reads after the
            ' call. For example, with bytes 12 and 13 equal to 52 and 1, MSD = 52 + 1*256 = 308.
            unit_desc = (Mid(strn, 6, un_len))
            MSD = (Asc(Mid(strn, 6 + un_len, 1)) + (Asc(Mid(strn, 7 + un_len, 1)) * 256))
            Analog_num = Math.Round(obj.IEEE_32(anlg_32), precision)
            Return Analog_num
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' Decodes a 10-character logical record: a type byte, a state byte, six unit characters and a
    ''' two-byte MSD. Any nonzero state byte counts as True.
    ''' </summary>
    Public Function Logical_Data(ByVal strn As String) As Boolean
        Try
            Dim boolvalue As Boolean
            Dim Flag_UnFlag_desc As String
            If Asc(Mid(strn, 1, 1)) = 0 Then
                Flag_UnFlag_desc = "Logical(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 4 Then
                Flag_UnFlag_desc = "Logical Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            boolvalue = Val(Asc(Mid(strn, 2, 1))) <> 0
            unit_desc = (Mid(strn, 3, un_len))
            ' MSD comes from bytes 9 and 10, low byte first, which is the same layout as the
            ' analog record moved three bytes earlier.
            MSD = (Asc(Mid(strn, 3 + un_len, 1)) + (Asc(Mid(strn, 4 + un_len, 1)) * 256))
            Return boolvalue
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns True when byte 5 of the reply is &amp;H86. In that case it sends a poll request,
    ''' waits for the answer and stores it in G_Response. Otherwise nothing is sent and G_Response
    ''' is left as it was.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            Dim i As Integer
            Dim str_mid As String
            Dim pollreq As String
            Dim str_rep As String

            ' Each doubled &H10 pair is collapsed to one before the fifth byte is read, so the
            ' byte position is counted the same way getData counts it.
            str_rep = Chr(&H10) & Chr(&H10)
            Response = Replace(Response, str_rep, Chr(&H10))

            str_mid = Mid(Response, 5, 1)

            If str_mid <> "" AndAlso Asc(str_mid) = &H86 Then
                pollreq = obj.POLL_RTU_New(slaveaddress)
                LogGen(pollreq, "Check need Pol Req")
                objComm.Output = pollreq
                Response = ""
                Response = wait_function()
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends an up-ack request and logs what arrives. The reply is not returned, and the caller
    ''' then re-checks the previous poll answer.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim Up_AckReq As String
            Dim m As String = ""
            Up_AckReq = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(Up_AckReq, "Up Ack Request")
            objComm.Output = Up_AckReq

            Dim Response As String = ""
            Response = wait_function()
            ' What is read from objComm.Input after the wait replaces the waited reply, and only
            ' that value is logged.
            Response = objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fetches list Lst message by message until the station reports a zero next address, Stop is
    ''' pressed, or too many short replies arrive. Each record becomes a grid row and a logicalArr
    ''' entry.
    ''' </summary>
    Private Sub getData(ByVal Lst As Integer)
        Dim arr_idx, sig_total, msg_cnt As Integer
        Dim start_no, end_no As Integer
        Try
            want_signal_name = True
            want_logic = True
            want_units = True

            ' The first request uses next address hi 1, lo 0. Each full reply then supplies the
            ' address for the following request.
            Next_Add_Hi = 1
            Next_Add_Lo = 0
            pbUpdate.Visible = True
            All_Data = False
            to_be_stop = False
            count = 1
            ' Input controls are locked while the loop runs, and the Finally block gives them
            ' back.
            btnCollect.Enabled = False
            btnStop.Enabled = True
            btnClose.Enabled = False
            txtlist.Enabled = False
            btnExcel.Enabled = False

            While All_Data = False And to_be_stop = False
                ' A write confirmed from the edit panel during the fetch is sent here, between
                ' list messages, so it never overlaps a list request on the port.
                If pending = True Then
                    pending_request_mc()
                End If

                Dim FileRequest As String
                FileRequest = obj.get_LIST(slaveaddress, Lst, Next_Add_Hi, Next_Add_Lo)
                LogGen(FileRequest, "Fetch List " & Lst & "")
                objComm.Output = FileRequest

                Dim Response As String
                Dim Temp As String
                Response = ""
                Application.DoEvents()
                Response = wait_function()
                G_Response = Response

                Application.DoEvents()
                Response = Response & objComm.Input
                LogGen(Response, "Reply")


                ' A reply that asks for a poll gets at most two up-ack and re-check rounds.
                ' G_Response then holds either the first reply or the last poll answer, and that
                ' is what gets parsed.
                poll_bool = Check_NeedPoll(Response)
                poll_cnt = 0
                While poll_bool = True And poll_cnt < 2
                    Response = G_Response
                    UP_ACK_Routing()
                    poll_bool = Check_NeedPoll(Response)
                    poll_cnt = poll_cnt + 1
                End While
                Response = G_Response

                Dim str_rep As String
                str_rep = Chr(&H10) & Chr(&H10)

                Application.DoEvents()
                Response = Replace(Response, str_rep, Chr(&H10))
                Application.DoEvents()
                Dim NewResponse As String
                NewResponse = Response

                Application.DoEvents()
                ' Only replies longer than 18 bytes are parsed. Bytes 13 and 14 give the next
                ' address, byte 11 gives the record count, and records run from byte 15 to four
                ' bytes before the end.
                If Len(Response) > 18 Then
                    Next_Add_Hi = Asc(Mid(Response, 13, 1))
                    Next_Add_Lo = Asc(Mid(Response, 14, 1))
                    First_msg = False
                    Application.DoEvents()
                    If (Next_Add_Hi = 0 And Next_Add_Lo = 0) Then ' all data here (last msg)
                        All_Data = True
                    End If

                    start_no = 15
                    Application.DoEvents()
                    end_no = Len(Response) - 4
                    Dim signal_no As Integer
                    signal_no = 0
                    ' i is moved inside the loop to the last byte of each record, so the For's own
                    ' step lands on the first byte of the next record. signal_no stops parsing
                    ' once byte 11's count is reached.
                    For i = start_no To end_no
                        If signal_no < Asc(Mid(NewResponse, 11, 1)) Then
                            ' When byte 10 is &H80 or &H81, each record has one leading byte.
                            ' place remembers that byte. Unless it is 4, i steps over it to the
                            ' type byte; if it is 4, the row is shown as "Signal Not Found".
                            If Hex(Asc(Mid(Response, 10, 1))) = 81 Or Hex(Asc(Mid(Response, 10, 1))) = 80 Then
                                Dim place As Integer = i
                                If Asc(Mid(NewResponse, i, 1)) <> 4 Then
                                    i = i + 1
                                End If

                                If Hex(Asc(Mid(NewResponse, i, 1))) = 4 Then

                                ElseIf Asc(Mid(NewResponse, i, 1)) = 0 Or Asc(Mid(NewResponse, i, 1)) = &H44 Then
                                    Dim resp_Data As String
                                    resp_Data = Mid(NewResponse, i, 10)
                                    Float_Data = Logical_Data(resp_Data)
                                    If Float_Data = True Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    ' i + 3 + un_len is the last MSD byte of the 10-character
                                    ' logical record. For example, i = 15 moves i to 24, and the
                                    ' name starts at 25.
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf Asc(Mid(NewResponse, i, 1)) = 4 Then
                                    Dim resp_Data As String
                                    resp_Data = Mid(NewResponse, i, 10)
                                    Float_Data = Logical_Data(resp_Data)
                                    If Float_Data = True Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf Asc(Mid(NewResponse, i, 1)) = &H43 Then

                                    ' Text value: the value runs from i+1 to the NUL at s_cnt, the
                                    ' MSD is the two bytes after it, and the description runs to
                                    ' the next NUL, at desc_cnt. Units stay empty.
                                    s_cnt = InStr(i, NewResponse, Chr(&H0))
                                    Float_Data = Mid(NewResponse, i + 1, s_cnt - (i + 1))
                                    unit_desc = ""
                                    MSD = Asc(Mid(NewResponse, s_cnt + 1, 1)) + Asc(Mid(NewResponse, s_cnt + 2, 1)) * 256
                                    desc_cnt = InStr(s_cnt + 3, NewResponse, Chr(&H0))
                                    signal_desc = Mid(NewResponse, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    isLogical = False
                                Else
                                    Dim resp_Data As String
                                    resp_Data = Mid(NewResponse, i, 13)
                                    Float_Data = Analog_Data(resp_Data)
                                    ' i + 6 + un_len is the last MSD byte of the 13-character
                                    ' analog record.
                                    i = i + 6 + un_len
                                    isLogical = False
                                End If
                                If i >= Len(NewResponse) Then
                                    Exit For
                                End If
                                ' The name ends at the first NUL from i+3 onward. For example, i =
                                ' 24 with a NUL at 30 gives Mid(25, 5), characters 25 to 29. With
                                ' no NUL, the name runs to end_no - 1.
                                sig_name_len = InStr(i + 3, NewResponse, Chr(&H0))
                                If Hex(Asc(Mid(NewResponse, place, 1))) = 4 Then
                                    signal_desc = "Signal Not Found"
                                    Float_Data = ""
                                    unit_desc = ""
                                Else
                                    If Asc(Mid(NewResponse, i, 1)) <> &H43 Then
                                        If sig_name_len = 0 Then
                                            sig_name_len = end_no - 1
                                            signal_desc = Mid(NewResponse, i + 1, sig_name_len - i)
                                        Else
                                            signal_desc = Mid(NewResponse, i + 1, sig_name_len - i - 1)
                                        End If
                                    End If

                                End If


                                ' Columns are MSD, serial number, name, value and units. Later
                                ' code reads columns 0 and 1 back as the write address and the
                                ' logicalArr index.
                                lsvGrid.AddItem(CStr(MSD) & vbTab & count & vbTab & signal_desc & vbTab & Float_Data & vbTab & unit_desc)

                                If Hex(Asc(Mid(NewResponse, place, 1))) = 4 Then
                                    i = i
                                ElseIf Asc(Mid(NewResponse, i, 1)) <> &H43 Then

                                    ' An analog record resumes after its name's NUL. A logical
                                    ' record also skips the two 6-byte ON/OFF labels, so i =
                                    ' sig_name_len + 12, and the next record starts 13 bytes past
                                    ' the NUL.
                                    If isLogical = False Then
                                        i = sig_name_len
                                    Else
                                        ' A logical signal's name is followed by two 6-byte
                                        ' fields, the ON and OFF labels, cut at their first NUL.
                                        logicalON = Mid(NewResponse, sig_name_len + 1, 6)
                                        Dim indx1, indx2 As Integer
                                        indx1 = InStr(1, logicalON, Chr(&H0))
                                        If indx1 <> 0 Then
                                            logicalON = Mid(logicalON, 1, indx1 - 1)
                                        End If

                                        logicalOFF = Mid(NewResponse, sig_name_len + 1 + 6, 6)
                                        indx2 = InStr(1, logicalOFF, Chr(&H0))
                                        If indx2 <> 0 Then
                                            logicalOFF = Mid(logicalOFF, 1, indx2 - 1)
                                        End If
                                        i = sig_name_len + 12
                                    End If
                                ElseIf Asc(Mid(NewResponse, i, 1)) = &H43 Then
                                    i = desc_cnt
                                End If
                            Else
                                ' Same decoding as the branch above, for replies whose records
                                ' have no leading byte.
                                If Asc(Mid(NewResponse, i, 1)) = 0 Or Asc(Mid(NewResponse, i, 1)) = &H44 Then
                                    Dim resp_Data As String
                                    resp_Data = Mid(NewResponse, i, 10)
                                    Float_Data = Logical_Data(resp_Data)
                                    If Float_Data = True Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf Asc(Mid(NewResponse, i, 1)) = 4 Then
                                    Dim resp_Data As String
                                    resp_Data = Mid(NewResponse, i, 10)
                                    Float_Data = Logical_Data(resp_Data)
                                    If Float_Data = True Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf Asc(Mid(NewResponse, i, 1)) = &H43 Then
                                    s_cnt = InStr(i, NewResponse, Chr(&H0))
                                    Float_Data = Mid(NewResponse, i + 1, s_cnt - (i + 1))
                                    unit_desc = ""
                                    MSD = (Asc(Mid(NewResponse, s_cnt + 1, 1)) + (Asc(Mid(NewResponse, s_cnt + 2, 1)) * 256))
                                    desc_cnt = InStr(s_cnt + 3, NewResponse, Chr(&H0))
                                    signal_desc = Mid(NewResponse, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    isLogical = False
                                Else
                                    Dim resp_Data As String
                                    resp_Data = Mid(NewResponse, i, 13)
                                    Float_Data = Analog_Data(resp_Data)
                                    i = i + 6 + un_len
                                    isLogical = False
                                End If
                                If i >= Len(NewResponse) Then
                                    Exit For
                                End If
                                sig_name_len = InStr(i + 3, NewResponse, Chr(&H0))
                                If Asc(Mid(NewResponse, i, 1)) <> &H43 Then
                                    If sig_name_len = 0 Then
                                        sig_name_len = end_no - 1
                                        signal_desc = Mid(NewResponse, i + 1, sig_name_len - i)
                                    Else
                                        signal_desc = Mid(NewResponse, i + 1, sig_name_len - i - 1)
                                    End If
                                End If
                                lsvGrid.AddItem(CStr(MSD) & vbTab & count & vbTab & signal_desc & vbTab & Float_Data & vbTab & unit_desc)

                                If Asc(Mid(NewResponse, i, 1)) <> &H43 Then

                                    If isLogical = False Then
                                        i = sig_name_len
                                    Else
                                        logicalON = Mid(NewResponse, sig_name_len + 1, 6)
                                        Dim indx1, indx2 As Integer
                                        indx1 = InStr(1, logicalON, Chr(&H0))
                                        If indx1 <> 0 Then
                                            logicalON = Mid(logicalON, 1, indx1 - 1)
                                        End If

                                        logicalOFF = Mid(NewResponse, sig_name_len + 1 + 6, 6)
                                        indx2 = InStr(1, logicalOFF, Chr(&H0))
                                        If indx2 <> 0 Then
                                            logicalOFF = Mid(logicalOFF, 1, indx2 - 1)
                                        End If

                                        i = sig_name_len + 12
                                    End If
                                Else
                                    i = desc_cnt
                                End If
                            End If

                            ' arr_idx starts at 0 on each fetch while count starts at 1, so serial
                            ' number n is stored at row n - 1.
                            ensure_logical_capacity(arr_idx)
                            logicalArr(arr_idx, 0) = CInt(isLogical)
                            If isLogical = True Then
                                logicalArr(arr_idx, 1) = logicalON
                                logicalArr(arr_idx, 2) = logicalOFF
                            Else
                                logicalArr(arr_idx, 1) = ""
                                logicalArr(arr_idx, 2) = ""
                            End If
                            sig_total = sig_total + 1
                            count = count + 1
                            arr_idx = arr_idx + 1
                            ' The bar wraps to 0 at Maximum so that it keeps moving for a list of
                            ' any length.
                            If pbUpdate.Value = pbUpdate.Maximum Then
                                pbUpdate.Value = 0
                            End If
                            pbUpdate.Value = pbUpdate.Value + 1
                            signal_no = signal_no + 1
                        End If


                    Next
                    ' A full message resets the short-reply counter to 1, so the next short reply
                    ' with a zero next address reports "List Not Found".
                    msg_cnt = 1

                    ' A write still pending when the list ends is sent before the message, so it
                    ' is not left waiting.
                    If All_Data = True Or to_be_stop = True Then
                        If pending = True Then
                            pending_request_mc()
                        End If
                        MsgBox("List Fetched")
                        Exit While
                    End If
                Else
                    ' A reply too short to hold them keeps the address, so the request is sent again.
                    If Len(Response) >= 14 Then
                        Next_Add_Hi = Asc(Mid(Response, 13, 1))
                        Next_Add_Lo = Asc(Mid(Response, 14, 1))
                    End If
                    ' msg_cnt starts at 0. The first short reply cannot report "List Not Found",
                    ' but a second one whose bytes 13 and 14 are zero can.
                    If msg_cnt = 1 And (Next_Add_Hi = 0 And Next_Add_Lo = 0) Then
                        MsgBox("List Not Found")
                        Application.DoEvents()
                        Exit While
                    End If

                    ' Counting up from 0, the fifth short reply in a row (the fourth after a full
                    ' message) ends the fetch with a communication error.
                    If msg_cnt > 3 Then
                        MsgBox("Error Occured in Communication")
                        Application.DoEvents()
                        Exit While
                    End If
                    msg_cnt = msg_cnt + 1
                    Application.DoEvents()
                End If

            End While

        Catch ex As Exception
            Throw
        Finally
            ' The controls come back also when a reply throws.
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnClose.Enabled = True
            txtlist.Enabled = True
            btnExcel.Enabled = True
            pbUpdate.Visible = False

            pbUpdate.Value = 0
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            Dim filepath As String

            ' Row 0 is the header, so the export runs even when no signals have been fetched.
            If lsvGrid.Rows > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()

                filepath = SaveFileDialog1.FileName

                ' An empty file name, as after the dialog is closed without choosing a file, skips
                ' the save.
                If filepath <> "" Then
                    save_to_File(filepath)
                End If

            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "btnExcel_Click", Now)
        End Try
    End Sub

    Private Sub save_to_File(ByVal file_path As String)
        Dim fs As System.IO.FileStream
        Dim sw As System.IO.StreamWriter
        Dim strn As String
        Dim i, j As Integer

        ' Create mode replaces the contents of an existing file.
        fs = New System.IO.FileStream(file_path, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.Read)

        sw = New System.IO.StreamWriter(fs)

        Try
            sw.BaseStream.Seek(0, System.IO.SeekOrigin.End)
            ' Every row, header included, is written as one line. Column 0 (MSD) is left out, and
            ' each cell is followed by a tab, so the .xls file holds tab-separated text.
            For i = 0 To lsvGrid.Rows - 1

                strn = ""
                For j = 1 To lsvGrid.Cols - 1
                    strn = strn & lsvGrid.get_TextMatrix(i, j) & vbTab
                Next

                sw.WriteLine(strn)
            Next

            sw.Close()
            MsgBox("New file is created", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            Throw
        Finally
            sw.Close()
        End Try

    End Sub

    Private Sub lsvGrid_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvGrid.DblClick

        Try

            ' No new edit opens while a write is pending, so writeMSD and grid_row cannot change
            ' under it.
            If Not pending Then

                If lsvGrid.Rows > 1 And (lsvGrid.get_TextMatrix(lsvGrid.Row, 2) <> "Signal Not Found") Then
                    ' Column 0 gives the address to write, and column 1 (serial number) minus one
                    ' finds the ON/OFF labels in logicalArr.
                    writeMSD = lsvGrid.get_TextMatrix(lsvGrid.Row, 0)
                    grid_row = lsvGrid.Row
                    Panel8.Visible = True
                    Panel1.Enabled = False
                    lblParameter.Text = lsvGrid.get_TextMatrix(lsvGrid.Row, 2)
                    cmbValue.Items.Clear()

                    ' Logical signals get a combo box holding their ON and OFF labels. Others get
                    ' a text box filled with the current value.
                    If logicalArr(Val(lsvGrid.get_TextMatrix(lsvGrid.Row, 1)) - 1, 0) = True Then
                        txtValue.Visible = False
                        cmbValue.Visible = True
                        cmbValue.Focus()
                        is_logical = True
                        cmbValue.Items.Add(logicalArr(Val(lsvGrid.get_TextMatrix(lsvGrid.Row, 1)) - 1, 1))
                        cmbValue.Items.Add(logicalArr(Val(lsvGrid.get_TextMatrix(lsvGrid.Row, 1)) - 1, 2))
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

        End Try

    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Try

            Panel8.Visible = False
            Panel1.Enabled = True
            pending = True
            lblwrite.Visible = True

            ' And binds tighter than Or, so this reads All_Data Or (to_be_stop And connected).
            ' A write confirmed after collection has ended (Collect enabled again) is sent too; otherwise
            ' the write waits for getData's loop.
            If All_Data = True Or to_be_stop = True And connected = True Or btnCollect.Enabled Then
                pending_request_mc()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the pending write for grid_row, reads the signal back by writeMSD, and updates the
    ''' name, value and units in that row. When not connected, it only clears the pending state.
    ''' </summary>
    Public Sub pending_request_mc()
        Try

            lblwrite.Visible = True
            ''''New Write Option
            Dim start As Integer
            Dim byte_cnt As Integer = 1
            Dim Response As String
            Dim E_cnt As Integer
            Dim uint8_0 As Double
            Dim value_string As String
            Dim Temp As String
            Dim channel As Integer = 1
            Dim n_channels As Integer = 1
            Dim i As Integer = 1

            ' Numeric text is written as a number (mode 0), other text as a string (mode 2), and a
            ' logical as 1 when the combo shows the ON label and 0 otherwise (mode 1).
            If Not is_logical Then
                If IsNumeric(txtValue.Text) Then
                    write_val = txtValue.Text
                    float_bool = 0
                Else
                    write_val_str = txtValue.Text
                    float_bool = 2
                End If
            Else
                If cmbValue.Text = logicalArr(lsvGrid.get_TextMatrix(grid_row, 1) - 1, 1) Then
                    write_val = 1
                Else
                    write_val = 0
                End If
                float_bool = 1
            End If

            If connected Then
                Dim fileData As String
                If is_logical = False And (float_bool = 2) Then
                    fileData = obj.Write_value_str(slaveaddress, write_val_str, writeMSD, float_bool)
                    LogGen(fileData, "Write string Value")
                Else
                    fileData = obj.Write_value(slaveaddress, write_val, writeMSD, float_bool)
                    LogGen(fileData, "Write Value")
                End If
                objComm.Output = fileData
                ' The write's own reply is waited for but not parsed. Only the read-back below
                ' updates the grid.
                Response = wait_function()

                'get value by address
                fileData = obj.get_by_address(slaveaddress, writeMSD)
                LogGen(fileData, "Get through address")
                objComm.Output = fileData
                Response = ""
                Response = wait_function()
                LogGen(Response, "Reply")

                'Fetching Signal Value From Int Buffer
                Dim NewResponse As String
                NewResponse = Response
                Dim start_no As Integer

                ' A read-back whose byte 10 is &H80 has its record one byte later, at 13 instead
                ' of 12.
                If Val(Hex(Asc(Mid(NewResponse, 10, 1)))) = 80 Then
                    start_no = 13
                Else
                    start_no = 12
                End If

                start = start_no
                end_no = Len(Response) - 4
                ' Decodes the single record with the same rules as getData's loop, and the shared
                ' MSD, unit_desc and signal_desc are refreshed along the way.
                If Asc(Mid(NewResponse, start, 1)) = 0 Or Asc(Mid(NewResponse, start, 1)) = &H44 Then
                    Dim resp_Data As String
                    resp_Data = Mid(NewResponse, start, 10)
                    Float_Data = Logical_Data(resp_Data)
                    If Float_Data = True Then
                        Float_Data = 1
                    Else
                        Float_Data = 0
                    End If
                    start = start + 3 + un_len
                ElseIf Asc(Mid(NewResponse, start, 1)) = 4 Then
                    Dim resp_Data As String
                    resp_Data = Mid(NewResponse, start, 10)
                    Float_Data = Logical_Data(resp_Data)
                    If Float_Data = True Then
                        Float_Data = 1
                    Else
                        Float_Data = 0
                    End If
                    start = start + 3 + un_len
                ElseIf Asc(Mid(NewResponse, start, 1)) = &H43 Then
                    s_cnt = InStr(start, NewResponse, Chr(&H0))
                    Float_Data = Mid(NewResponse, start + 1, s_cnt - (start + 1))
                    unit_desc = ""
                    MSD = Asc(Mid(NewResponse, s_cnt + 1, 1)) + (Asc(Mid(NewResponse, s_cnt + 2, 1)) * 256)
                    desc_cnt = InStr(s_cnt + 3, NewResponse, Chr(&H0))
                    signal_desc = Mid(NewResponse, s_cnt + 3, desc_cnt - (s_cnt + 3))
                Else
                    Dim resp_Data As String
                    resp_Data = Mid(NewResponse, start, 13)
                    Float_Data = Analog_Data(resp_Data)
                    start = start + 6 + un_len
                End If
                If start < Len(NewResponse) Then
                    sig_name_len = InStr(start + 3, NewResponse, Chr(&H0))
                End If
                If Asc(Mid(NewResponse, start, 1)) <> &H43 Then

                    If sig_name_len = 0 Then
                        sig_name_len = end_no - 1
                        signal_desc = Mid(NewResponse, start + 1, sig_name_len - start)
                    Else
                        signal_desc = Mid(NewResponse, start + 1, sig_name_len - start - 1) ' Added -1 because it included extra character 
                    End If


                End If

                lsvGrid.set_TextMatrix(grid_row, 2, signal_desc)
                lsvGrid.set_TextMatrix(grid_row, 3, Float_Data)
                lsvGrid.set_TextMatrix(grid_row, 4, unit_desc)

            End If

            ' pending is cleared even when not connected, so a write made offline is dropped
            ' rather than retried.
            pending = False
            lblwrite.Visible = False
            Application.DoEvents()
            ' Empties the input buffer, so leftover bytes do not start the next reply.
            objComm.InBufferCount = 0
            Application.DoEvents()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes the edit panel without setting pending, so nothing is written.
        Panel8.Visible = False
        Panel1.Enabled = True
    End Sub

    ''' <summary>
    ''' Makes sure row idx exists in logicalArr by at least doubling the rows and copying the old
    ''' ones. For example, upper bound 1500 with idx 1501 grows to upper bound 3002, and the six
    ''' columns are kept.
    ''' </summary>
    Private Sub ensure_logical_capacity(ByVal idx As Integer)
        If idx <= UBound(logicalArr, 1) Then Exit Sub
        Dim grown(Math.Max(idx, (UBound(logicalArr, 1) + 1) * 2), UBound(logicalArr, 2)) As String
        For r As Integer = 0 To UBound(logicalArr, 1)
            For c As Integer = 0 To UBound(logicalArr, 2)
                grown(r, c) = logicalArr(r, c)
            Next
        Next
        logicalArr = grown
    End Sub

    ''' <summary>
    ''' Polls objComm.Input up to six times, sleeping wait_time before each read, until something
    ''' arrives. It then appends one more read to pick up bytes that came late, and returns "" if
    ''' nothing arrived.
    ''' </summary>
    Private Function wait_function() As String
        Dim Response_New As String = ""
        Dim wait_cnt As Integer
        While Len(Response_New) <= 0 And wait_cnt <= 5
            Application.DoEvents()
            System.Threading.Thread.Sleep(wait_time)
            Response_New = objComm.Input
            Application.DoEvents()
            wait_cnt = wait_cnt + 1
        End While
        Response_New = Response_New & (objComm.Input)
        Return Response_New
    End Function

End Class
