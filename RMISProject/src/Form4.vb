' Button1_Click opens COM1 and checks that an RTU answers, using check_BSAP_LIVE (poll, sign-on,
' version request) for up to three tries. It then pages through a signal list by sending get_LIST
' requests and parsing each reply's records into the form's value, unit and description fields.
' Each exchange follows the same order: drain objCom.Input, write the request built by the BSAP
' object, spin on Timer.wait_for_milli_seconds, then read Input. Replies of middling length
' trigger Check_NeedPoll and UP_ACK_Routing, which talk through RMISMain.objComm and return the
' fresh reply in G_Response. Analog_Data and Logical_Data decode one record and, as a side effect,
' set unit_desc and MSD, which the parser relies on.
Imports CommonControls
Imports System.Threading
Imports System.Math
Imports Microsoft.Office.Interop
Public Class Form4
    Dim objCom As New MSCommLib.MSComm
    Dim obj As New BSAP
    Dim retry_cnt As Integer
    ''' <summary>
    ''' Set by check_BSAP_LIVE inside the retry loop and tested afterwards to choose between the
    ''' list fetch and the "RTU Dead" message.
    ''' </summary>
    Dim BSAP_LIVE As Boolean
    ''' <summary>
    ''' Count of unit-text characters that Analog_Data, Logical_Data and the cursor steps in
    ''' Button1_Click add to their fixed offsets.
    ''' </summary>
    Dim un_len As Integer
    ''' <summary>
    ''' Holds a character position (the zero that ends a signal name), not a length, and the parser
    ''' moves its cursor to it.
    ''' </summary>
    Dim sig_name_len As Integer
    Dim count As Integer
    Dim desc_cnt As Integer
    Dim s_cnt As Integer
    Dim unit_desc As String
    Dim signal_desc As String
    ''' <summary>
    ''' Two-byte value read low byte first: bytes 52 and 18 give 52 + 18 * 256 = 4660.
    ''' </summary>
    Dim MSD As Long
    Dim Float_Data As String
    ''' <summary>
    ''' Written by Check_NeedPoll with the reply to its extra poll, because its Response parameter
    ''' is ByVal and cannot carry the new reply back.
    ''' </summary>
    Dim G_Response As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The port is closed first because its settings are reassigned below before it is
        ' reopened.
        If objCom.PortOpen Then
            objCom.PortOpen = False
        End If

        objCom.InBufferSize = 2048
        objCom.OutBufferSize = 512
        objCom.RTSEnable = True
        objCom.DTREnable = True
        objCom.EOFEnable = False

        objCom.CommPort = "1"
        objCom.Settings = "115200,N,8,1"
        objCom.PortOpen = True
        BSAP_LIVE = False
        retry_cnt = 0

        Dim Alarm_ As Boolean
        Dim k As Boolean
        Dim i As Short
        Dim response As String
        Dim ch As Short
        Dim j As Short
        Dim input As String
        Dim Output As String
        Dim str As String
        Dim last_ch As Short
        Dim hex_pos As Short
        Dim count As Short
        Dim K1 As Short = 1
        Dim K2 As Short = 0
        ' Stops after three failed checks or at the first successful one.
        While retry_cnt < 3 And BSAP_LIVE = False
            BSAP_LIVE = check_BSAP_LIVE(1)
            retry_cnt = retry_cnt + 1
        End While
        If BSAP_LIVE = True Then
            MsgBox("RTU LIVE")
            ' Both flags are set before get_by_single_name builds its request, which may read
            ' them.
            BSAPCommon.want_signal_name = True
            BSAPCommon.want_units = True
            Output = obj.get_by_single_name(1, "@GV.ESV2_TRAVELTIME")

            str = ""
            For hex_pos = 1 To Len(Output)
                str = str & Hex(Asc(Mid(Output, hex_pos, 1))) & " "
            Next
            ' Reading Input empties the receive buffer, so the read after the wait holds only the
            ' reply to this request.
            input = objCom.Input

            objCom.Output = Output
            input = ""

            ' Busy-waits until wait_for_milli_seconds returns True, giving the RTU time to answer
            ' before Input is read.
            Do While (Timer.wait_for_milli_seconds(700) = False)

            Loop
            input = objCom.Input
            str = ""
            For hex_pos = 1 To Len(input)
                str = str & Hex(Asc(Mid(input, hex_pos, 1))) & " "
            Next


            ' k turns True when a reply's continuation bytes are both zero, which ends the paging
            ' loop.
            k = False
            While k = False
                While (Timer.wait_for_milli_seconds(500) = False)

                End While
                ' K1 and K2 start at 1 and 0, and after each reply they take that reply's bytes 13
                ' and 14 for the next request.
                Output = obj.get_LIST(1, 41, K1, K2)
                str = ""
                For hex_pos = 1 To Len(Output)
                    str = str & Hex(Asc(Mid(Output, hex_pos, 1))) & " "
                Next


                input = objCom.Input
                objCom.Output = Output
                input = ""

                Do While (Timer.wait_for_milli_seconds(700) = False)

                Loop
                input = objCom.Input

                Dim nP As Boolean

                ' A reply of 11 to 25 characters makes Check_NeedPoll send a fresh poll and return
                ' True. Up to three rounds then take its reply from G_Response, send an up-ack and
                ' check again.
                nP = Check_NeedPoll(input)
                Dim ik As Short = 0

                While nP = True And ik < 3
                    input = G_Response
                    UP_ACK_Routing()
                    nP = Check_NeedPoll(input)
                    ik = ik + 1
                End While


                ' Each doubled character 16 is collapsed to one, so the fixed offsets used below
                ' line up with the record bytes.
                Dim find As String = CStr(ChrW(16) & ChrW(16))
                Dim rep As String = CStr(ChrW(16))
                input = Replace(input, find, rep)

                str = ""
                For hex_pos = 1 To Len(input)
                    str = str & Hex(Asc(Mid(input, hex_pos, 1))) & " "
                Next

                response = input
                Dim req As String
                ' Replies of 18 characters or fewer are not parsed, and the loop repeats with the
                ' same K1 and K2.
                If Len(input) > 18 Then
                    K1 = Asc(Mid(input, 13, 1))
                    K2 = Asc(Mid(input, 14, 1))
                    If K1 = 0 And K2 = 0 Then
                        k = True
                    End If


                    ' Records start at position 15, and the last four characters are left out of
                    ' the scan.
                    i = 15
                    last_ch = Len(input) - 4
                    ' Character 11 of the reply caps how many records are decoded. Count goes up
                    ' once per pass, whatever the record type.
                    count = 0
                    For ch = i To last_ch
                        If count < (Asc(Mid(response, 11, 1))) Then
                            ' Hex returns text such as "81", which VB converts to a number for the
                            ' comparison, so this matches character codes 0x81 and 0x80.
                            If Hex(Asc(Mid(input, 10, 1))) = 81 Or Hex(Asc(Mid(input, 10, 1))) = 80 Then
                                ' j keeps the record's start position, so the "Signal Not Found"
                                ' test below looks at the original byte even after ch moves.
                                j = ch
                                ' In this reply form, a byte other than 4 at the record start is
                                ' stepped over before the type byte is read. A 4 stays in place
                                ' and marks a missing signal.
                                If Asc(Mid(response, ch, 1)) <> 4 Then
                                    ch = ch + 1
                                End If
                                If Hex(Asc(Mid(response, ch, 1))) = 4 Then

                                ElseIf Asc(Mid(response, ch, 1)) = 0 Or Asc(Mid(response, ch, 1)) = 68 Then


                                    ' Type 0 or 68 is a logical record. Ten characters go to
                                    ' Logical_Data, and the Boolean is stored as the text 1 or 0.
                                    req = Mid(response, ch, 10)
                                    Float_Data = Logical_Data(req)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If

                                    ' Alarm_ = True makes the cursor later jump 12 characters past
                                    ' the name terminator instead of stopping on it.
                                    ch = ch + 3 + un_len
                                    Alarm_ = True
                                ElseIf Asc(Mid(response, ch, 1)) = 4 Then
                                    req = Mid(response, ch, 10)
                                    Float_Data = Logical_Data(req)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    ch = ch + 3 + un_len
                                    Alarm_ = True
                                ElseIf Asc(Mid(response, ch, 1)) = 67 Then

                                    ' Type 67 holds zero-terminated value text, then two MSD
                                    ' bytes, then a zero-terminated description. The cursor is
                                    ' later moved to that description's terminator.
                                    s_cnt = InStr(ch, response, Chr(0))
                                    Float_Data = Mid(response, ch + 1, s_cnt - (ch + 1))
                                    unit_desc = ""
                                    MSD = Asc(Mid(response, s_cnt + 1, 1)) + Asc(Mid(response, s_cnt + 2, 1)) * 256
                                    desc_cnt = InStr(s_cnt + 3, response, Chr(0))
                                    signal_desc = Mid(response, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    Alarm_ = False
                                Else
                                    ' Any other type byte is treated as analog. Thirteen
                                    ' characters go to Analog_Data, and the cursor steps 6 +
                                    ' un_len.
                                    req = Mid(response, ch, 13)
                                    Float_Data = Analog_Data(req)
                                    ch = ch + 6 + un_len
                                    Alarm_ = False
                                End If
                                ' Ends the scan when the cursor has run past the reply, so no name
                                ' is read beyond it.
                                If ch >= Len(response) Then
                                    Exit For
                                End If
                                ' The name starts just after ch. With ch = 20 and the next zero at
                                ' 30, signal_desc = Mid(response, 21, 9), positions 21 to 29.
                                sig_name_len = InStr(ch + 3, response, Chr(0))
                                If Hex(Asc(Mid(response, j, 1))) = 4 Then
                                    signal_desc = "Signal Not Found"
                                    Float_Data = ""
                                    unit_desc = ""


                                ElseIf Asc(Mid(response, ch, 1)) <> 67 Then
                                    ' Without a terminating zero, the name runs to last_ch - 1
                                    ' inclusive.
                                    If sig_name_len = 0 Then
                                        sig_name_len = last_ch - 1
                                        signal_desc = Mid(response, ch + 1, sig_name_len - ch)
                                    Else
                                        signal_desc = Mid(response, ch + 1, sig_name_len - ch - 1)
                                    End If
                                End If

                                If Hex(Asc(Mid(response, j, 1))) = 4 Then
                                    ch = ch
                                ElseIf Asc(Mid(response, ch, 1)) <> 67 Then
                                    ' Setting ch to the terminator lets the For loop's own step
                                    ' place the next record one character after it.
                                    If Alarm_ = False Then
                                        ch = sig_name_len
                                    Else
                                        ch = sig_name_len + 12
                                    End If
                                ElseIf Asc(Mid(response, ch, 1)) = 67 Then
                                    ch = desc_cnt
                                End If


                            Else
                                ' Replies without 0x80 or 0x81 in character 10 are parsed the same
                                ' way, but with no skipped lead byte and no "Signal Not Found"
                                ' case. Here a type byte of 4 is decoded as a logical record.
                                If Asc(Mid(response, ch, 1)) = 0 Or Asc(Mid(response, ch, 1)) = 68 Then


                                    req = Mid(response, ch, 10)
                                    Float_Data = Logical_Data(req)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If

                                    ch = ch + 3 + un_len
                                    Alarm_ = True
                                ElseIf Asc(Mid(response, ch, 1)) = 4 Then
                                    req = Mid(response, ch, 10)
                                    Float_Data = Logical_Data(req)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    ch = ch + 3 + un_len
                                    Alarm_ = True
                                ElseIf Asc(Mid(response, ch, 1)) = 67 Then

                                    s_cnt = InStr(ch, response, Chr(0))
                                    Float_Data = Mid(response, ch + 1, s_cnt - (ch + 1))
                                    unit_desc = ""
                                    MSD = Asc(Mid(response, s_cnt + 1, 1)) + Asc(Mid(response, s_cnt + 2, 1)) * 256
                                    desc_cnt = InStr(s_cnt + 3, response, Chr(0))
                                    signal_desc = Mid(response, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    Alarm_ = False
                                Else
                                    req = Mid(response, ch, 13)
                                    Float_Data = Analog_Data(req)
                                    ch = ch + 6 + un_len
                                    Alarm_ = False
                                End If
                                If ch >= Len(response) Then
                                    Exit For
                                End If
                                sig_name_len = InStr(ch + 3, response, Chr(0))
                                If Asc(Mid(response, ch, 1)) <> 67 Then
                                    If sig_name_len = 0 Then
                                        sig_name_len = last_ch - 1
                                        signal_desc = Mid(response, ch + 1, sig_name_len - ch)
                                    Else
                                        signal_desc = Mid(response, ch + 1, sig_name_len - ch - 1)
                                    End If

                                End If
                                ' The cursor rules match the branch above: terminator for plain
                                ' records, terminator + 12 for logical ones, description end for
                                ' type 67.
                                If Asc(Mid(response, ch, 1)) <> 67 Then
                                    If Alarm_ = False Then
                                        ch = sig_name_len
                                    Else
                                        ch = sig_name_len + 12
                                    End If
                                Else

                                    ch = desc_cnt
                                End If
                            End If
                        End If
                        count = count + 1

                    Next

                    If k Then
                        MsgBox("List Fetched")
                    Else
                        ' Carries this page's continuation bytes into the next get_LIST request.
                        K1 = Asc(Mid(input, 13, 1))
                        K2 = Asc(Mid(input, 14, 1))
                    End If
                End If
            End While
        Else
            MsgBox("RTU Dead")
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the poll reply has NSB of 1 or less and an address byte equal to
    ''' BSAPCommon.slaveaddress, and the version reply holds a nonzero version byte.
    ''' </summary>
    Private Function check_BSAP_LIVE(ByVal slave_address As Integer) As Boolean
        Dim ch As Integer
        Dim response As String
        Dim str As String
        Dim version As Integer
        ' The poll request is built for the slave_address argument, but the reply's address byte
        ' is compared with BSAPCommon.slaveaddress.
        response = obj.POLL_RTU(slave_address)

        Dim input As String
        input = objCom.Input

        If input <> "" Then

        End If
        str = ""
        For ch = 1 To Len(response)
            str = str & Hex(Asc(Mid(response, ch, 1))) & " "
        Next
        objCom.Output = response
        input = ""
        Do While (Timer.wait_for_milli_seconds(500) = False)
        Loop
        input = objCom.Input
        str = ""
        For ch = 1 To Len(input)
            str = str & Hex(Asc(Mid(input, ch, 1))) & " "
        Next
        If input <> "" Then

        End If

        If Len(input) >= 6 Then
            ' pws is cleared before SignOn_RTU uses it below.
            BSAPCommon.pws = ""
            BSAPCommon.NSB = (Asc(Mid(input, 6, 1)))
        Else
            ' -1000 is stored for a reply of fewer than six characters, so the NSB check below fails.
            BSAPCommon.NSB = -1000
        End If

        Dim addr As String
        If Len(input) >= 5 Then
            ' The address byte is turned into decimal text before the comparison with
            ' slaveaddress.
            addr = CStr(Asc(Mid(input, 5, 1)))
        Else
            addr = ""
        End If

        If BSAPCommon.NSB <= 1 Then
            If BSAPCommon.slaveaddress = addr Then
            Else
                check_BSAP_LIVE = False
                Exit Function
            End If

        Else
            check_BSAP_LIVE = False
            Exit Function

        End If

        ' The sign-on reply is read after the wait, but only the version reply below decides the
        ' result.
        response = obj.SignOn_RTU(slave_address, BSAPCommon.pws)


        input = objCom.Input


        If input <> "" Then

        End If
        str = ""
        For ch = 1 To Len(response)
            str = str & Hex(Asc(Mid(response, ch, 1))) & " "
        Next
        objCom.Output = response
        input = ""
        Do While (Timer.wait_for_milli_seconds(500) = False)
        Loop
        input = objCom.Input
        str = ""
        For ch = 1 To Len(input)
            str = str & Hex(Asc(Mid(input, ch, 1))) & " "
        Next
        If input <> "" Then

        End If
        ' With version fixed at 1, the version request always runs.
        version = 1

        If version > 0 Then


            response = obj.GetVersion_RTU(slave_address)


            str = ""
            For ch = 1 To Len(response)
                str = str & Hex(Asc(Mid(response, ch, 1))) & " "
            Next
            objCom.Output = response
            input = ""
            Do While (Timer.wait_for_milli_seconds(500) = False)
            Loop
            input = objCom.Input
            str = ""
            For ch = 1 To Len(input)
                str = str & Hex(Asc(Mid(input, ch, 1))) & " "
            Next
            If input <> "" Then

            End If

            ' A version reply shorter than 14 characters gives version 0, so the check below fails.
            If Len(input) >= 14 Then
                BSAPCommon.version_hi = Asc(Mid(input, 13, 1))
                BSAPCommon.version_lo = Asc(Mid(input, 14, 1))
            Else
                BSAPCommon.version_hi = 0
                BSAPCommon.version_lo = 0
            End If

            ' NSB is checked again so that both the poll state and the version reply must pass.
            If BSAPCommon.version_hi > 0 Or BSAPCommon.version_lo > 0 Then
                If BSAPCommon.NSB <= 1 Then

                    check_BSAP_LIVE = True
                Else
                    check_BSAP_LIVE = False
                End If
            Else
                check_BSAP_LIVE = False

            End If


        Else

            check_BSAP_LIVE = False
        End If

    End Function
    ''' <summary>
    ''' Returns the analog value rounded to six decimals. It also sets unit_desc and MSD from the
    ''' unit text and the two bytes after it.
    ''' </summary>
    Private Function Analog_Data(ByVal strn As String) As Double


        ' A record too short for these offsets makes Asc fail. Execution then continues with the
        ' next statement instead of stopping the parse.
        On Error Resume Next
        Dim Data_unit As String
        If Asc(Mid(strn, 1, 1)) = 6 Then
            Data_unit = "Analog Alarm(" & CStr(Asc(Mid(strn, 1, 1))) & ")"
        ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
            Data_unit = "Analog(" & CStr(Asc(Mid(strn, 1, 1))) & ")"
        ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
            Data_unit = "System Signal(" & CStr(Asc(Mid(strn, 1, 1))) & ")"
        Else
            Data_unit = "Unknown" & "(" & CStr(Asc(Mid(strn, 1, 1))) & ")"
        End If

        Dim Resolution As String
        Resolution = ""
        ' Bytes 5, 4, 3 and 2 are joined in that order, reversing their order in the record,
        ' before IEEE_32 converts the result.
        Resolution = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
        Resolution = Resolution + obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
        Resolution = Resolution + obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
        Resolution = Resolution + obj.bin_8_bit(Asc(Mid(strn, 2, 1)))

        unit_desc = Mid(strn, 6, un_len)

        ' MSD comes from the two bytes after the unit text, low byte first.
        MSD = Asc(Mid(strn, 6 + un_len, 1)) + Asc(Mid(strn, 7 + un_len, 1)) * 256

        Analog_Data = Round(obj.IEEE_32(Resolution), 6)


    End Function
    ''' <summary>
    ''' Returns True when byte 2 is nonzero. Unit text starts at byte 3, and MSD follows it, low
    ''' byte first.
    ''' </summary>
    Private Function Logical_Data(ByVal strn As String) As Boolean
        On Error Resume Next
        Dim Data_unit As String
        If Asc(Mid(strn, 1, 1)) = 0 Then
            Data_unit = "Logical" & "(" & CStr(Asc(Mid(strn, 1, 1))) & ")"
        ElseIf Asc(Mid(strn, 1, 1)) = &H4 Then
            Data_unit = "Logical Alarm" & "(" & CStr(Asc(Mid(strn, 1, 1))) & ")"
        End If

        Dim logical As Boolean
        logical = Val(Asc(Mid(strn, 2, 1))) <> 0
        unit_desc = Mid(strn, 3, un_len)

        MSD = Asc(Mid(strn, 3 + un_len, 1)) + Asc(Mid(strn, 4 + un_len, 1)) * 256
        Logical_Data = logical

    End Function

    ''' <summary>
    ''' Only replies of 11 to 25 characters cause a poll. A reply of 18 characters returns True
    ''' after one exchange, and one of 30 returns False with nothing sent.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim input As String

                ' This exchange goes through RMISMain.objComm and waits common.wait_time, not
                ' through this form's objCom.
                input = obj.POLL_RTU_New(BSAPCommon.slaveaddress)
                common.LogGen(input, "Check need Pol Req")
                RMISMain.objComm.Output = input
                Response = ""
                Do While (Timer.wait_for_milli_seconds(common.wait_time) = False)
                Loop
                Response = RMISMain.objComm.Input
                common.LogGen(Response, "Check need Pol Response")

                ' The caller reads the new reply from here, because Response is a local copy.
                G_Response = Response

                Check_NeedPoll = True
                Exit Function
            Else
                Check_NeedPoll = False
                Exit Function
            End If


        Catch ex As Exception
            ' Exceptions are rethrown unchanged to the calling loop.
            Throw

        End Try
    End Function
    ''' <summary>
    ''' Sends one up-ack for BSAPCommon.slaveaddress through RMISMain.objComm. The reply is only
    ''' logged, not returned.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try

            Dim input As String
            input = obj.POLL_RTU_UpAck(BSAPCommon.slaveaddress)
            common.LogGen(input, "Up Ack Request")
            RMISMain.objComm.Output = input
            input = ""
            Do While (Timer.wait_for_milli_seconds(common.wait_time) = False)
            Loop
            ' Reading after the wait empties the receive buffer, so it does not mix into the
            ' caller's next read.
            input = RMISMain.objComm.Input
            common.LogGen(input, "Up Ack Response")

        Catch ex As Exception
            Throw

        End Try
    End Sub
End Class
