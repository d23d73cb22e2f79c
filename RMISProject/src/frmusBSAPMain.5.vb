' Decodes device reply strings entry by entry into form-level arrays, and prepares the state that
' this decoding reads. CollectCoilList loads the on/off parameter rows into ParaDt55, sets refno
' to 2, count and the address range, then calls ReqResp. MonitorData loads ParaDt, sets refno to 1
' and calls CollectData. MagnifyResponse uses count, end_no and refno, which must already be set,
' to pick the lookup table and target arrays for each entry. Analog_Data and Logical_Data each
' decode one entry and leave its unit text and MSD in the shared unit_desc and MSD fields, which
' the caller reads right after the call.
Imports CommonLib

Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans the reply from character 15 up to four characters before its end and writes each entry
    ''' into the arrays for the current refno: refno 1 uses the summary arrays indexed by ParaDt's
    ''' viewindex, and refno 2 uses the _55 arrays indexed by ParaDt55's viewindex. count is the
    ''' address of the entry being read and is not reset here, so it carries over between calls. k
    ''' is changed inside the loop and Next adds one more, so setting k to a terminator makes the
    ''' next entry start just after it.
    ''' </summary>
    Public Sub MagnifyResponse(Response As String)
        Try
            Dim act_count As Integer
            Dim st As Integer
            Dim n As Integer
            Dim Logicaldr() As DataRow
            Dim vi As Integer
            Dim chk As Boolean
            Dim time As Integer
            Dim temp_val_count, j, k, m As Integer
            Dim n2 As Integer
            Dim data_field, len_bin As String
            Dim response_flg As String
            st = 15
            n = Len(Response) - 4
            temp_val_count = 0
            m = 0

            data_field = Response
            For k = st To n
                ' A view index comes only from a row whose address equals count; with no such row
                ' the index is -1, and the entry is parsed but not stored.
                If count <= end_no And refno = 2 Then


                    Logicaldr = ParaDt55.Select("address=" & count & "")
                    If Logicaldr.Length > 0 Then
                        vi = CInt(Logicaldr(0).Item("viewindex"))
                    Else
                        vi = -1
                    End If

                End If
                If count <= end_no And refno = 1 Then


                    Logicaldr = ParaDt.Select("address=" & count & "")
                    If Logicaldr.Length > 0 Then
                        act_count = CInt(Logicaldr(0).Item("viewindex"))
                    Else
                        act_count = -1
                    End If
                End If
                ' Entries past end_no are ignored even when the reply holds more.
                If count > end_no Then
                    Exit For
                End If
                ' Character 11 holds the number of entries in this reply. Once temp_val_count
                ' reaches it, the remaining iterations do nothing.
                If temp_val_count < Asc(Mid(data_field, 11, 1)) Then
                    ' Hex returns text, which is compared here as a number. For 80 or 81 at
                    ' character 10, each entry starts with a byte that is skipped, unless that
                    ' byte is 4, which marks an address with no signal.
                    If Hex(Asc(Mid(Response, 10, 1))) = 81 Or Hex(Asc(Mid(Response, 10, 1))) = 80 Then
                        ' j keeps the entry's first position so the 4 marker can be checked again
                        ' after k has moved.
                        j = k
                        If Asc(Mid(data_field, k, 1)) <> &H4 Then
                            k = k + 1
                        End If
                        ' The type code comes from the first two characters of the reversed bit
                        ' string of the type byte: 0 goes to Logical_Data, 1 goes to Analog_Data,
                        ' and 3 is read as NUL-terminated text. Any other code leaves Float_Data
                        ' as the previous entry set it.
                        len_bin = obj.bin_8_bit(Asc(Mid(data_field, k, 1)))
                        len_bin = StrReverse(len_bin)
                        time = CInt(obj.bin_to_int(Mid(len_bin, 1, 2)))
                        ' A 4 here means there is no signal, so nothing is decoded, and the name
                        ' and value are blanked below.
                        If Hex(Asc(Mid(data_field, k, 1))) = 4 Then

                        ElseIf time = 0 Then
                            response_flg = Mid(data_field, k, 10)
                            Float_Data = Logical_Data(response_flg)
                            If Float_Data Then Float_Data = 1 Else Float_Data = 0
                            If count <= end_no And vi <> -1 Then

                                bool_val(vi) = Float_Data
                            End If
                            ' After bool_val receives 1 or 0, Float_Data is replaced by the six
                            ' characters starting where Logical_Data reads the unit text.
                            Float_Data = Mid(data_field, k + 2, 6)
                            ' This skips the type byte, the state byte and the unit text. For
                            ' example, with un_len 6, an entry at k = 20 leaves k at 29.
                            k = k + 3 + un_len
                            chk = True
                        ElseIf time = 1 Then
                            response_flg = Mid(data_field, k, 13)

                            Float_Data = Analog_Data(response_flg)

                            ' With un_len 6, an analog entry at k = 20 moves k to 32, and the name
                            ' is then read from 33.
                            k = k + 6 + un_len
                            chk = False
                        ElseIf time = 3 Then
                            ' A text value runs from k+1 to the next NUL. The two bytes after that
                            ' NUL form MSD, low byte first, so 16 and 2 give 16 + 2*256 = 528. The
                            ' description follows as another NUL-terminated string.
                            s_cnt = InStr(k, data_field, Chr(0))

                            Float_Data = Mid(data_field, k + 1, s_cnt - (k + 1))
                            unit_desc = ""
                            MSD = Asc(Mid(data_field, s_cnt + 1, 1)) + (Asc(Mid(data_field, s_cnt + 2, 1)) * 256)
                            desc_cnt = InStr(s_cnt + 3, data_field, Chr(0))
                            signal_desc = Mid(data_field, s_cnt + 3, desc_cnt - (s_cnt + 3))
                            chk = False
                        End If

                        ' Stops the scan once the pointer passes the end, so a truncated last
                        ' entry is not stored.
                        If k >= Len(data_field) Then
                            Exit For
                        End If

                        ' For logical and analog entries, the name is the NUL-terminated text
                        ' after the data. InStr returns 0 when no NUL remains, and the name then
                        ' runs to n - 1.
                        sig_name_len = InStr(k + 3, data_field, Chr(0))
                        If Hex(Asc(Mid(data_field, j, 1))) = 4 Then
                            signal_desc = "Signal Not Found"
                            Float_Data = ""
                            unit_desc = ""
                        Else
                            If time <> 3 Then
                                If sig_name_len = 0 Then
                                    sig_name_len = n - 1
                                    signal_desc = Mid(data_field, k + 1, sig_name_len - k)

                                Else
                                    signal_desc = Mid(data_field, k + 1, sig_name_len - k - 1)

                                End If

                            End If
                        End If
                        ' Both branches take the stored name from the parameter row found for
                        ' count, not from the decoded signal_desc.
                        If refno = 1 Then
                            If count <= end_no And act_count <> -1 Then
                                para_val(act_count) = Float_Data
                                msd_val(act_count) = MSD
                                unit_str(act_count) = unit_desc
                                signal_name(act_count) = Logicaldr(0).Item("parameter")
                            End If

                        ElseIf refno = 2 Then
                            If count <= end_no And vi <> -1 Then
                                para_val_55(vi) = Float_Data
                                msd_val_55(vi) = MSD
                                unit_str_55(vi) = unit_desc
                                ' The name comes from the row found for this address.
                                signal_name_55(vi) = Logicaldr(0).Item("parameter")

                            End If

                        End If

                        ' k is moved to the end of the entry. A missing-signal entry keeps k, an
                        ' analog entry jumps to its name terminator, and a text entry jumps to its
                        ' description terminator.
                        If Hex(Asc(Mid(data_field, j, 1))) = 4 Then
                            k = k
                        ElseIf time <> 3 Then
                            If Not chk Then
                                k = sig_name_len
                            Else
                                If count <= end_no Then
                                    If chk And vi <> -1 Then

                                        'Logical refs
                                        If want_logic = True Then
                                            ' With want_logic, two 6-character fields follow the
                                            ' name, on text then off text, and each is cut at its
                                            ' first NUL. Without it, the texts come from the row's
                                            ' on_text and off_text columns.
                                            logicalOn(vi) = Mid(data_field, sig_name_len + 1, 6)
                                            Dim pos As Integer = InStr(1, logicalOn(vi), Chr(0))
                                            If pos <> 0 Then logicalOn(vi) = Mid(logicalOn(vi), 1, (pos - 1))
                                            logicalOff(vi) = Mid(data_field, sig_name_len + 1 + 6, 6)
                                            Dim pos2 As Integer = InStr(1, logicalOff(vi), Chr(0))
                                            If pos2 <> 0 Then logicalOff(vi) = Mid(logicalOff(vi), 1, (pos2 - 1))
                                            k = 12
                                        Else
                                            logicalOn(vi) = Logicaldr(0).Item("on_text")
                                            logicalOff(vi) = Logicaldr(0).Item("off_text")
                                        End If
                                    End If

                                    'Storing Logical values into two dimensional array
                                    If vi <> -1 Then logicalArr(vi, 0) = CInt(chk)               'Storing bool/analog 
                                    ' In this branch chk is True, so column 0 above received
                                    ' CInt(True), which is -1 in Visual Basic.
                                    If chk = True And vi <> -1 Then
                                        logicalArr(vi, 1) = logicalOn(vi)   'Storing logical On
                                        logicalArr(vi, 2) = logicalOff(vi)   'Storing logical Off
                                    Else
                                        logicalArr(act_count, 1) = ""
                                        logicalArr(act_count, 2) = ""
                                    End If
                                    ' k points at the name terminator. The next step adds 12 when
                                    ' want_logic is set, to pass the on and off texts.
                                    k = sig_name_len

                                End If

                                If want_logic = True Then k = sig_name_len + 12


                            End If
                        ElseIf time = 3 Then
                            k = desc_cnt
                        End If

                    Else
                        ' In this layout there is no prefix byte, so the type byte is read at k
                        ' and no missing-signal marker is checked.
                        len_bin = obj.bin_8_bit(Asc(Mid(data_field, k, 1)))

                        len_bin = StrReverse(len_bin)
                        time = obj.bin_to_int(Mid(len_bin, 1, 2))
                        If time = 0 Then
                            response_flg = Mid(data_field, k, 10)
                            Float_Data = Logical_Data(response_flg)
                            If Float_Data Then Float_Data = 1 Else Float_Data = 0
                            If count <= end_no And vi <> -1 Then

                                bool_val(vi) = Float_Data
                            End If
                            Float_Data = Mid(data_field, k + 2, 6)
                            k = k + 3 + un_len
                            chk = True
                        ElseIf time = 1 Then
                            response_flg = Mid(data_field, k, 13)

                            Float_Data = Analog_Data(response_flg)

                            k = k + 6 + un_len
                            chk = False
                        ElseIf time = 3 Then
                            s_cnt = InStr(k, data_field, Chr(0))
                            Float_Data = Mid(data_field, k + 1, s_cnt - (k + 1))
                            unit_desc = ""
                            MSD = Asc(Mid(data_field, s_cnt + 1, 1)) + (Asc(Mid(data_field, s_cnt + 2, 1)) * 256)
                            ' Without want_signal_name, desc_cnt points at the second MSD byte, so
                            ' the next entry starts right after it.
                            If want_signal_name = True Then
                                desc_cnt = InStr(s_cnt + 3, data_field, Chr(0))
                                signal_desc = Mid(data_field, s_cnt + 3, desc_cnt - (s_cnt + 3))
                            Else
                                desc_cnt = s_cnt + 2
                            End If

                            chk = False

                        End If

                        If k >= Len(data_field) Then
                            Exit For
                        End If

                        ' Only logical entries search for a terminated name here. For analog
                        ' entries sig_name_len is k, so k is not moved past any name.
                        If chk = True Then
                            sig_name_len = InStr(k + 3, data_field, Chr(0))
                        Else
                            sig_name_len = k
                        End If
                        If chk = True And time <> 3 Then
                            If sig_name_len = 0 Then
                                sig_name_len = n - 1
                                signal_desc = Mid(data_field, k + 1, sig_name_len - k)

                            Else
                                signal_desc = Mid(data_field, k + 1, sig_name_len - k - 1)

                            End If

                        End If
                        If refno = 1 Then
                            If count <= end_no And act_count <> -1 Then
                                para_val(act_count) = Float_Data
                                msd_val(act_count) = MSD
                                unit_str(act_count) = unit_desc
                                signal_name(act_count) = Logicaldr(0).Item("parameter")
                            End If

                        ElseIf refno = 2 Then
                            If count <= end_no And vi <> -1 Then
                                para_val_55(vi) = Float_Data
                                msd_val_55(vi) = MSD
                                unit_str_55(vi) = unit_desc
                                signal_name_55(vi) = Logicaldr(0).Item("parameter")
                            End If


                        End If
                        ' Logical entries end at their name terminator here: the k = 12 set below
                        ' is overwritten, and no 12 is added for the on and off texts.
                        If time <> 3 Then
                            If Not chk Then
                                k = sig_name_len
                            Else

                                If count <= end_no Then
                                    If chk And vi <> -1 Then

                                        'Logical refs
                                        If want_logic = True Then
                                            logicalOn(vi) = Mid(data_field, sig_name_len + 1, 6)
                                            Dim pos As Integer = InStr(1, logicalOn(vi), Chr(0))
                                            If pos <> 0 Then logicalOn(vi) = Mid(logicalOn(vi), 1, (pos - 1))
                                            logicalOff(vi) = Mid(data_field, sig_name_len + 1 + 6, 6)
                                            Dim pos2 As Integer = InStr(1, logicalOff(vi), Chr(0))
                                            If pos2 <> 0 Then logicalOff(vi) = Mid(logicalOff(vi), 1, (pos2 - 1))
                                            k = 12
                                        Else
                                            logicalOn(vi) = Logicaldr(0).Item("on_text")
                                            logicalOff(vi) = Logicaldr(0).Item("off_text")
                                        End If

                                    End If
                                    'Storing Logical values into two dimensional array
                                    If vi <> -1 Then logicalArr(vi, 0) = CInt(chk)               'Storing bool/analog 
                                    If chk = True And vi <> -1 Then
                                        logicalArr(vi, 1) = logicalOn(vi)   'Storing logical On
                                        logicalArr(vi, 2) = logicalOff(vi)   'Storing logical Off
                                    Else
                                        logicalArr(act_count, 1) = ""
                                        logicalArr(act_count, 2) = ""
                                    End If
                                    k = sig_name_len

                                End If

                            End If
                        Else
                            k = desc_cnt
                        End If
                    End If
                    ' One entry is done. count moves to the next address, and temp_val_count moves
                    ' toward the total in character 11.
                    n2 = n2 + 1
                    count = count + 1

                    temp_val_count = temp_val_count + 1
                End If
            Next

        Catch ex As Exception
            ' Throw without an argument passes on the same exception with its stack trace.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Byte 1 only selects a Desc label (6, 2, 50 or other). Bytes 2 to 5 hold a 32-bit float, low
    ''' byte first, followed by un_len characters of unit text and a two-byte MSD, low byte first.
    ''' Returns the value rounded to Precision digits and leaves the unit text and MSD in the form
    ''' fields.
    ''' </summary>
    Public Function Analog_Data(strn As String) As Double
        Try
            Dim float_range As Double

            Dim Desc, ValStr As String
            'Analog Type
            If Asc(Mid(strn, 1, 1)) = 6 Then
                Desc = "Analog Alarm(" + CStr(Asc(Mid(strn, 1, 1))) + ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
                Desc = "Analog(" + CStr(Asc(Mid(strn, 1, 1))) + ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
                Desc = "System Signal(" + CStr(Asc(Mid(strn, 1, 1))) + ")"
            Else
                Desc = "Unknown(" + CStr(Asc(Mid(strn, 1, 1))) + ")"
            End If
            'Analog data

            ValStr = ""
            ' Bytes are joined from 5 down to 2, so the most significant byte comes first in the
            ' bit string passed to IEEE_32.
            ValStr = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
            ValStr = ValStr & obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
            ValStr = ValStr & obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
            ValStr = ValStr & obj.bin_8_bit(Asc(Mid(strn, 2, 1)))
            unit_desc = Mid(strn, 6, un_len)
            ' With un_len 6, the MSD bytes are read from characters 12 and 13.
            MSD = Asc(Mid(strn, 6 + un_len, 1)) + Asc(Mid(strn, 7 + un_len, 1)) * 256
            float_range = Math.Round(obj.IEEE_32(ValStr), Precision)
            Return (float_range)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Byte 2 is the state, and any nonzero code gives True. Unit text starts at 3, with the MSD
    ''' bytes right after it, both left in the shared fields as in Analog_Data. Byte 1 only picks a
    ''' Desc label for codes 0 and 4.
    ''' </summary>
    Public Function Logical_Data(strn As String) As Boolean
        Dim bool_range As Boolean
        Dim Desc As String
        Try
            'Logical Alarm type
            If Asc(Mid(strn, 1, 1)) = 0 Then
                Desc = "Logical(" + CStr(Asc(Mid(strn, 1, 1))) + ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 4 Then
                Desc = "Logical Alarm(" + CStr(Asc(Mid(strn, 1, 1))) + ")"
            End If

            ' Asc gives the code, Val turns it into a number, and the Boolean conversion makes 0
            ' False and anything else True.
            bool_range = Val(Asc(Mid(strn, 2, 1)))
            unit_desc = Mid(strn, 3, un_len)
            MSD = Asc(Mid(strn, 3 + un_len, 1)) + Asc(Mid(strn, 4 + un_len, 1)) * 256
            Return (bool_range)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads the on/off parameter rows for the current AgaType, BristolType and subtag into
    ''' ParaDt55, and takes the address range from the first and last rows. It then reads the
    ''' stream's List2 number and passes it to ReqResp.
    ''' </summary>
    Public Sub CollectCoilList(Optional subtag As Integer = 0)
        Dim CoilDs As DataSet
        Dim x As Integer
        Dim pl As ArrayList
        Try
            All_Data = False
            CoilLst = True
            refno = 2
            ParaDt55 = New DataTable
            ' Only types 3 and 7 build a query. For any other AgaType, CoilDs stays Nothing, the
            ' column loop throws, and the Catch rethrows.
            If BSAPCommon.AgaType = "3" Then
                pl = New ArrayList
                pl.Add("@aga")
                pl.Add(3)
                pl.Add("@bristoltype")
                pl.Add(BristolType)
                pl.Add("subtag")
                pl.Add(subtag)
                CoilDs = DAL.MakeQuery(RMISConstant.Constants.QBOOLEANONOFF, pl)

            ElseIf BSAPCommon.AgaType = "7" Then
                pl = New ArrayList
                pl.Add("@aga")
                pl.Add(7)
                pl.Add("@bristoltype")
                pl.Add(BristolType)
                pl.Add("subtag")
                pl.Add(subtag)
                CoilDs = DAL.MakeQuery(RMISConstant.Constants.QBOOLEANONOFF, pl)

            End If

            For x = 0 To CoilDs.Tables(0).Columns.Count - 1
                ParaDt55.Columns.Add(CoilDs.Tables(0).Columns(x).ColumnName.ToString())
            Next

            ParaDt55.Columns.Add("MSD")

            ' From here ParaDt55 refers to the query's own table, which does not have the columns
            ' added just above, MSD included.
            ParaDt55 = CoilDs.Tables(0)
            ParaDr = ParaDt55.Select()
            ' An empty result makes Rows(0) throw. The range follows the row order as returned.
            start_no = ParaDt55.Rows(0).Item("address")
            end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1).Item("address")
            Dim streamno As Integer


            ' The stream number is the Tag of the grandparent node. Aga_stream is indexed from 0,
            ' so stream numbers start at 1.
            streamno = common.Node.Parent.Parent.Tag.ToString()
            LstDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & streamno & " and aga = " & Aga_stream(streamno - 1) & "", "")
upt2:       If refno = 2 Then
                If LstDs.Tables(0).Rows.Count > 0 And ParaDt55.Rows.Count > 0 Then
                    Lst2 = LstDs.Tables(0).Rows(0).Item("List2")
                    LstNo = Lst2
                    want_signal_name = True
                    want_units = True

                    start_no = ParaDt55.Rows(0).Item("address")
                    ' MagnifyResponse uses count to match each reply entry to a row, so count must
                    ' start at the first address.
                    count = start_no
                    ' The address is split into bytes: Next_Add_Lo gets the quotient by 256 and
                    ' Next_Add_Hi the remainder. For example, 300 gives 1 and 44.
                    Next_Add_Lo = start_no \ 256
                    Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1).Item("address")
                    ReqResp(LstNo)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Decodes only the first entry and returns its value as text: 1 or 0 for logical, the rounded
    ''' number for analog, or the raw text for a text entry. A type code of 2 leaves Float_Data
    ''' unset, so Nothing is returned.
    ''' </summary>
    Public Function MagnifyAddressResponse(response As String) As String
        'Used to check the response details
        Dim k As Integer
        Dim t As String
        Dim padr As String
        Try
            Dim j As Integer
            Dim sig_name_len As Integer
            Dim desc_cnt As Integer

            Dim Float_Data As String
            ' These locals apply only inside this function. Analog_Data and Logical_Data still
            ' write the form's unit_desc and MSD fields.
            Dim unit_desc, signal_desc As String
            Dim MSD As Long
            Dim TotalSignal As Integer
            Dim st_add As Integer = 6
            Dim response_flg, len_bin As String
            Dim time As Integer
            t = response
            ' The entry begins at 13 when character 10 is hex 80, and at 12 otherwise.
            If Hex(Asc(Mid(t, 10, 1))) = 80 Then
                k = 13
            Else
                k = 12
            End If

            TotalSignal = Len(response) - 4
            len_bin = obj.bin_8_bit(Asc(Mid(t, k, 1)))
            len_bin = StrReverse(len_bin)
            time = obj.bin_to_int(Mid(len_bin, 1, 2))
            If time = 0 Then
                response_flg = Mid(t, k, 10)
                Float_Data = Logical_Data(response_flg)

                ' The Boolean from Logical_Data was stored as True or False text, which the If
                ' converts back before it is replaced by 1 or 0.
                If Float_Data Then Float_Data = 1 Else Float_Data = 0

                ' A fixed width of 6 takes the place of un_len in this function.
                k = k + 3 + st_add

            ElseIf time = 1 Then
                response_flg = Mid(t, k, 13)
                Float_Data = Analog_Data(response_flg)
                k = k + 6 + st_add

            ElseIf time = 3 Then

                sig_name_len = InStr(k, t, Chr(0))

                Float_Data = Mid(t, k + 1, sig_name_len - (k + 1))

                unit_desc = ""
                MSD = Asc(Mid(t, sig_name_len + 1, 1)) + Asc(Mid(t, sig_name_len + 2, 1)) * 256

                desc_cnt = InStr(sig_name_len + 3, t, Chr(0))
                signal_desc = Mid(t, sig_name_len + 3, desc_cnt - (sig_name_len + 3))
            End If
            If k < Len(t) Then
                j = InStr(k + 3, t, Chr(0))
            End If

            padr = Float_Data
        Catch ex As Exception
            Throw
        End Try
        Return padr
    End Function

    ''' <summary>
    ''' When monitoring, AgaType is set from the first child node's Tag and the matching image is
    ''' shown. ParaDt is loaded from SummaryVal with refno 1, data is collected, and showDis is
    ''' raised with all_aga True. Timer1 is then started when monitoring. The progress bar rises by
    ''' 5 per step and wraps to 0 at its maximum.
    ''' </summary>
    Public Sub MonitorData()

        prgOvr.Visible = True
        prgOvr.Value = 0
        prgOvr.Value = prgOvr.Value + 5
        Try
            If IsMonitor = True Then
                BSAPCommon.AgaType = common.Node.Nodes(0).Tag.ToString
            End If

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If

            prgOvr.Value = prgOvr.Value + 5
            If BSAPCommon.AgaType = "7" Then
                PictureBox1.Image = My.Resources.Linear_MR
                ' DoEvents lets the form repaint the image and progress bar before the longer
                ' steps run on the same thread.
                Application.DoEvents()
            ElseIf BSAPCommon.AgaType = "3" Then
                PictureBox1.Image = My.Resources.Diff_MR
                Application.DoEvents()

            End If

            all_aga = False
            ParaDt = SummaryVal()
            refno = 1
            Application.DoEvents()

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If
            prgOvr.Value = prgOvr.Value + 5

            If IsMonitor = True Then

                ' refno is 1 at this point, so reply decoding uses ParaDt and the summary arrays.
                CollectData(refno, 37)

            End If


            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If

            prgOvr.Value = prgOvr.Value + 5

            ' all_aga is True only while the showDis handlers run, and it is set back to False at
            ' the end.
            all_aga = True

            RaiseEvent showDis()

            If prgOvr.Value = prgOvr.Maximum Then
                prgOvr.Value = 0
            End If

            prgOvr.Value = prgOvr.Value + 5
            prgOvr.Value = prgOvr.Maximum
            prgOvr.Visible = False
            Application.DoEvents()

            If IsMonitor = True Then
                ' Timer1 runs only in monitor mode. The other path shows one snapshot.
                Timer1.Enabled = True
                Timer1.Start()

            End If
            all_aga = False


        Catch ex As Exception
            Throw
        End Try

    End Sub
End Class
