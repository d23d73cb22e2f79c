' Builds request frames for a device protocol and decodes the response payloads it gets back.
' Every builder concatenates the four address bytes ROCDAddress, ROCDGroup, ROCSAddress and
' ROCSGroup, an opcode from Constants, a length byte and the data bytes into a String in which
' each Char carries one byte. It then calls calculate_crc and appends crc_lo and crc_hi. The
' Magnify decoders walk a response String field by field, take each field's length and datatype
' from DataSet or DataTable rows, cut the consumed bytes off the front and return the decoded
' values as text, most of them in a 501-slot array. Multi-byte integers travel low byte first. FL
' values pass through bin_8_bit into a 32-character bit string and through IEEE_32 into a Double,
' while the write path uses Double_TO_IEEE, which hands its four bytes back through the byte1 to
' byte4 fields. Most methods catch and discard exceptions, so a failure shows up as Nothing or as
' a partly filled array.
Option Explicit On 

Imports RMISProject.DAL
Imports RMISConstant

Public Class ROC
    ''' <summary>
    ''' Scratch outputs of Double_TO_IEEE: byte4 holds the sign and the top exponent bits, and byte1
    ''' holds the lowest mantissa bits. ROCOpcode181 zeroes them, calls Double_TO_IEEE and appends
    ''' byte1 through byte4 in that order, so a float goes out low byte first.
    ''' </summary>
    Dim byte1 As Long, byte2 As Long, byte3 As Long, byte4 As Long
    ''' <summary>
    ''' Exponent offset for single-precision floats: Double_TO_IEEE adds it when encoding and
    ''' IEEE_32 subtracts it when decoding, so 1.0 carries the stored exponent 127.
    ''' </summary>
    Dim bias As Integer = 127

#Region "ROC_Functions"
    ''' <summary>
    ''' Builds a login frame with data length 5: the uname characters followed by pwd as two bytes,
    ''' low byte first. The fixed length matches the data only when uname is three characters long.
    ''' If any step throws, the result is Nothing.
    ''' </summary>
    Public Function ROCLogin(ByVal uname As String, ByVal pwd As Integer) As String
        Dim temp As String
        Dim tempop As Integer, i As Integer
        Dim var1 As Integer, var2 As Integer
        tempop = 5
        Try
            ' Four address bytes open every frame, followed by the opcode and the length byte; the
            ' length counts only the data bytes that come before the CRC.
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            'Write opcode and length of data in hex
            temp = temp + Chr(Constants.OpLogin) + Chr(tempop)
            temp += uname
            ' Splits pwd into two bytes: 1234 gives var1 = 4 and var2 = 1234 - 1024 = 210, which
            ' are sent as 210, 4.
            var1 = pwd \ 256
            var2 = pwd - (var1 * 256)
            temp = temp + Chr(var2) + Chr(var1)
            ' calculate_crc leaves its result in crc_lo and crc_hi, which must be read right after
            ' this call; the CRC covers everything from the address bytes through the password.
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCLogin = temp
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Same frame as the two-argument ROCLogin with accesslevel appended as one more byte, which is
    ''' why the data length is 6.
    ''' </summary>
    Public Function ROCLogin(ByVal uname As String, ByVal pwd As Integer, ByVal accesslevel As Integer) As String
        Dim temp As String
        Dim tempop As Integer, i As Integer
        Dim var1 As Integer, var2 As Integer
        tempop = 6
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            'Write opcode and length of data in hex
            temp = temp + Chr(Constants.OpLogin) + Chr(tempop)
            temp += uname
            var1 = pwd \ 256
            var2 = pwd - (var1 * 256)
            temp = temp + Chr(var2) + Chr(var1)
            temp += Chr(accesslevel)
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCLogin = temp
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Computes a 16-bit CRC over every character of msgb, each taken as a byte by Asc, and returns
    ''' it only through crc_hi and crc_lo. Each byte is XORed into the low bits and the value is
    ''' then shifted right eight times; whenever the bit shifted out is 1, the constant 40961 is
    ''' XORed in after the shift.
    ''' </summary>
    Private Sub calculate_crc(ByVal msgb As String)
        Dim i, j As Integer
        Dim crc16 As Long, crc_high_byte1 As Long, crc_low_byte1 As Long
        crc16 = 0
        For j = 1 To Len(msgb)
            crc16 = crc16 Xor Asc(Mid$(msgb, j, 1))
            For i = 1 To 8
                ' crc16 And 1 is nonzero exactly when the lowest bit is set, and that decides
                ' whether the XOR follows the shift; the integer division \ 2 is the right shift.
                If (crc16 And 1) Then
                    crc16 = crc16 \ 2
                    crc16 = crc16 Xor 40961
                Else
                    crc16 = crc16 \ 2
                End If
            Next i
        Next j
        ' Splits the 16-bit value into two bytes: 4660 yields crc_hi 18 and crc_lo 52, and the
        ' builders append crc_lo first.
        crc16 = (crc16 And 65535)
        crc_high_byte1 = (crc16 \ 256)
        crc_low_byte1 = crc16 - (crc_high_byte1 * 256)
        crc_hi = CInt(crc_high_byte1)
        crc_lo = CInt(crc_low_byte1)
    End Sub

    ''' <summary>
    ''' Request with opcode Constants.OpConfiguration and no data, so the length byte is 0 and the
    ''' frame is six header bytes plus the CRC.
    ''' </summary>
    Public Function ROCConfiguration() As String
        Dim temp As String
        Dim tempop As Integer
        Dim i As Integer
        tempop = 0
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpConfiguration) + Chr(tempop)
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCConfiguration = temp
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Multi-read request for parameter para_no of the diagnostic point type, asked once per module
    ''' with logic numbers 0 to no_of_module - 1. Each entry is three bytes, and the length byte
    ''' counts the entries plus the count byte that follows it: 3 modules give length 10 and count
    ''' 3.
    ''' </summary>
    Public Function ROCModuleInformation(ByVal para_no As Integer, ByVal no_of_module As Integer) As String
        Dim var1 As Integer, i As Integer
        Dim temp As String
        Dim totpara As Integer
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp += Chr(Constants.OpMultiRead)
            Dim tempm As String
            tempm = ""
            For i = 0 To no_of_module - 1
                tempm = tempm + Chr(Constants.PtDiagnostic)
                tempm = tempm + Chr(i)
                tempm = tempm + Chr(para_no)
                ' totpara starts at 0 and ends equal to no_of_module; it is sent as the count
                ' byte.
                totpara = totpara + 1
            Next
            var1 = (no_of_module * 3) + 1

            temp = temp + Chr(var1) + Chr(totpara) + tempm

            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCModuleInformation = temp
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Single-read request for the system-variable point type with logic number 0, no_of_para as
    ''' the parameter count and 0 as the starting parameter; these are the same four data bytes that
    ''' ROCOpCode167 sends. no_of_para is untyped and is converted by Chr.
    ''' </summary>
    Public Function ROCSystemVariable(ByVal no_of_para) As String
        Dim temp As String
        Dim tempop As Integer
        tempop = 4
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)

            temp = temp + Chr(Constants.OpSingleRead) + Chr(tempop)
            temp = temp + Chr(Constants.PtSystemVar) + Chr(0) + Chr(no_of_para) + Chr(0)

            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCSystemVariable = temp
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Decodes Data as consecutive fields described in order by the rows of ds.Tables(0), each row
    ''' giving a byte length and a datatype. Field i goes to slot i: INT8 takes the first byte's
    ''' code, AC keeps len characters as text, and NA stores 0. Any other datatype leaves its slot
    ''' Nothing but still skips its bytes. Results is assigned only after the loop, so any
    ''' exception, such as a 502nd row, makes the whole result Nothing.
    ''' </summary>
    Public Function MagnifyOpCode6(ByVal Data As String, ByVal ds As DataSet) As String()
        Dim len As Integer, datatype As String
        Dim i, j As Integer
        Dim result(500) As String, Results() As String
        Dim temp_data, tstring As String
        Try
            temp_data = Data
            For i = 0 To ds.Tables(0).Rows.Count - 1
                tstring = ""
                len = ds.Tables(0).Rows(i)("length").ToString
                datatype = ds.Tables(0).Rows(i)("datatype").ToString
                If datatype = "INT8" Then
                    result(i) = Asc(Mid(temp_data, 1, len))
                ElseIf datatype = "AC" Then
                    For j = 1 To len
                        tstring = tstring + Mid(temp_data, j, 1)
                    Next j
                    result(i) = tstring
                ElseIf datatype = "NA" Then
                    result(i) = 0
                End If
                ' Drops the field just read so that the next row starts at position 1; the cut
                ' uses the row's length even when the datatype was not recognized.
                temp_data = Mid(temp_data, len + 1)
            Next
            Results = result
        Catch ex As Exception
        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Decodes a single value from the start of Data using only the first row of ds.Tables(0);
    ''' nothing after that field is read. Multi-byte integers are low byte first, and numeric
    ''' results become text through the assignment to tstring. On an exception the function returns
    ''' Nothing.
    ''' </summary>
    Public Function MagnifyResponseOpcode180(ByVal Data As String, ByVal ds As DataSet) As String
        Dim dataype, tdatatype As String
        Dim len As Integer
        Dim k As Integer
        Dim tstring, tresult, temp_data As String
        Try
            tresult = ""
            tstring = ""
            temp_data = Data

            tdatatype = ds.Tables(0).Rows(0).Item("datatype")
            len = ds.Tables(0).Rows(0).Item("length")
            If tdatatype = "UINT8" Then
                tstring = Asc(Mid(temp_data, 1, len))
            ElseIf tdatatype = "BIN" Then
                ' BIN turns the byte at position len into an eight-character bit string, most
                ' significant bit first, so 5 becomes 00000101.
                tstring = bin_8_bit(CInt(Asc(Mid(temp_data, len, 1))))
            ElseIf tdatatype = "UINT16" Then
                ' The byte at position len is the high byte and the first byte is the low one, so
                ' for len 2 the bytes 52, 18 give 18 * 256 + 52 = 4660.
                tstring = Asc(Mid(temp_data, len, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
            ElseIf tdatatype = "INT16" Then
                tstring = Asc(Mid(temp_data, len, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                ' Applies 16-bit two's complement: a raw 65535 becomes -1 and 32768 becomes
                ' -32768.
                If CDbl(tstring) > 32767 Then
                    tstring = CDbl(tstring) - 65536
                End If
            ElseIf tdatatype = "FL" Then
                ' Builds the 32-bit pattern most significant byte first by walking from byte len
                ' back to byte len - 3, because the float arrives low byte first; the decoded
                ' value is rounded to Precision decimal places.
                tstring = bin_8_bit(CInt(Asc(Mid(temp_data, len, 1))))
                tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 1, 1))))
                tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 2, 1))))
                tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 3, 1))))
                tstring = Math.Round(IEEE_32(tstring), Precision)
            ElseIf tdatatype = "UINT32" Then
                ' Uses the same byte order for 32 bits; the top two terms are cast to Long so that
                ' a high byte such as 255 times 256 cubed does not overflow Integer.
                tstring = CLng(Asc(Mid(temp_data, len, 1))) * 256 * 256 * 256 + CLng(Asc(Mid(temp_data, len - 1, 1))) * 256 * 256 + Asc(Mid(temp_data, len - 2, 1)) * 256 + Asc(Mid(temp_data, len - 3, 1))
            ElseIf tdatatype = "AC" Then
                For k = 1 To len
                    tstring = tstring + Mid(temp_data, k, 1)
                Next k
                ' Trim removes leading and trailing spaces from the text field.
                tstring = Trim(tstring)
            ElseIf tdatatype = "TLP" Then
                ' TLP is shown as the decimal codes of the last three bytes of the field, joined
                ' by commas as in "1,2,3"; ROCOpcode181 parses this same form back into bytes.
                tstring = Asc(Mid(temp_data, len - 2, 1)) & ","
                tstring = tstring & Asc(Mid(temp_data, len - 1, 1)) & ","
                tstring = tstring & Asc(Mid(temp_data, len, 1))
            End If
            tresult = tstring
            Return tresult
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Decodes paranum consecutive parameters starting at parameter number start, finding each
    ''' one's length and datatype by a Select on the parameter column rather than by row order.
    ''' Values are stored at Result(parameter number), so slots below start stay Nothing and
    ''' parameter numbers above 101 fall outside the 102-slot array. An exception shows its message
    ''' in a message box, and the slots filled so far are still returned.
    ''' </summary>
    Public Function MagnifyResponseOpcode167(ByVal Data As String, ByVal ds As DataSet, ByVal paranum As Integer, ByVal start As Integer) As String()
        Dim dataype, tdatatype As String, temp_data, tstring As String
        Dim len As Integer
        Dim i, j, k As Integer
        Dim brow() As DataRow
        Dim Result(101) As String
        j = 0
        temp_data = Data
        Try
            For i = start To start + paranum - 1
                tstring = ""
                ' Select must find a row whose parameter column equals i; if it finds none,
                ' brow(0) throws and decoding stops.
                brow = ds.Tables(0).Select("parameter=" & i & "")
                len = brow(0).Item("length")
                tdatatype = brow(0).Item("datatype")
                If tdatatype = "UINT8" Then
                    tstring = Asc(Mid(temp_data, 1, len))
                ElseIf tdatatype = "BIN" Then
                    tstring = bin_8_bit(CInt(Asc(Mid(temp_data, len, 1))))
                ElseIf tdatatype = "UINT16" Then
                    tstring = Asc(Mid(temp_data, len, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                ElseIf tdatatype = "INT16" Then
                    tstring = Asc(Mid(temp_data, len, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                    If CDbl(tstring) > 32767 Then
                        tstring = CDbl(tstring) - 65536
                    End If
                ElseIf tdatatype = "FL" Then
                    tstring = bin_8_bit(CInt(Asc(Mid(temp_data, len, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 1, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 2, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 3, 1))))
                    tstring = Math.Round(IEEE_32(tstring), Precision)
                ElseIf tdatatype = "UINT32" Then
                    tstring = CLng(Asc(Mid(temp_data, len, 1))) * 256 * 256 * 256 + CLng(Asc(Mid(temp_data, len - 1, 1))) * 256 * 256 + Asc(Mid(temp_data, len - 2, 1)) * 256 + Asc(Mid(temp_data, len - 3, 1))
                ElseIf tdatatype = "AC" Then
                    For k = 1 To len
                        tstring = tstring + Mid(temp_data, k, 1)
                    Next k
                    tstring = Trim(tstring)
                ElseIf tdatatype = "TLP" Then
                    tstring = Asc(Mid(temp_data, len - 2, 1)) & ","
                    tstring = tstring & Asc(Mid(temp_data, len - 1, 1)) & ","
                    tstring = tstring & Asc(Mid(temp_data, len, 1))
                ElseIf tdatatype = "DT6" Then
                    For k = 1 To len
                        tstring = tstring & Asc(Mid(temp_data, k, 1))
                    Next k
                End If
                temp_data = Mid(temp_data, len + 1)
                Result(i) = tstring
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        MagnifyResponseOpcode167 = Result
        Return MagnifyResponseOpcode167
    End Function

    ''' <summary>
    ''' Same sequential decoding as MagnifyOpCode6 with INT16 and FL added, following the same
    ''' low-byte-first and float rules as MagnifyResponseOpcode180; the results are numbers rendered
    ''' as text.
    ''' </summary>
    Public Function MagnifyArchiveResponse(ByVal Data As String, ByVal ds As DataSet) As String()
        Dim len As Integer, datatype As String
        Dim i, j As Integer
        Dim result(500) As String, Results() As String
        Dim temp_data, tstring As String
        Try
            temp_data = Data
            For i = 0 To ds.Tables(0).Rows.Count - 1
                tstring = ""
                len = ds.Tables(0).Rows(i)("length").ToString
                datatype = ds.Tables(0).Rows(i)("datatype").ToString
                If datatype = "INT8" Then
                    result(i) = Asc(Mid(temp_data, 1, len))
                ElseIf datatype = "INT16" Then
                    result(i) = Asc(Mid(temp_data, len, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                    If CDbl(result(i)) > 32767 Then
                        result(i) = CDbl(result(i)) - 65536
                    End If
                ElseIf datatype = "AC" Then
                    For j = 1 To len
                        tstring = tstring + Mid(temp_data, j, 1)
                    Next j
                    result(i) = tstring
                ElseIf datatype = "FL" Then
                    tstring = bin_8_bit(CInt(Asc(Mid(temp_data, len, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 1, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 2, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 3, 1))))
                    tstring = Math.Round(IEEE_32(tstring), Precision)
                    result(i) = tstring
                ElseIf datatype = "NA" Then
                    result(i) = 0
                End If
                temp_data = Mid(temp_data, len + 1)
            Next
            Results = result
        Catch ex As Exception
        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Same decoding as MagnifyArchiveResponse, but driven by a DataTable passed in directly; the
    ''' return value is assigned only at the end of the Try block, so an exception yields Nothing.
    ''' </summary>
    Public Function MagnifyArchiveResponse130Daily(ByVal data As String, ByVal dt As DataTable) As String()
        Dim tlen As Integer, datatype As String
        Dim i, j As Integer
        Dim Results(500) As String
        Dim temp_data, temp_string As String
        Try
            temp_data = data
            For i = 0 To dt.Rows.Count - 1
                temp_string = ""
                tlen = dt.Rows(i).Item("length").ToString
                datatype = dt.Rows(i).Item("datatype").ToString
                If datatype = "INT8" Then
                    Results(i) = Asc(Mid(temp_data, 1, tlen))
                ElseIf datatype = "INT16" Then
                    Results(i) = Asc(Mid(temp_data, tlen, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                    If CDbl(Results(i)) > 32767 Then
                        Results(i) = CDbl(Results(i)) - 65536
                    End If
                ElseIf datatype = "AC" Then
                    For j = 1 To tlen
                        temp_string = temp_string + Mid(temp_data, j, 1)
                    Next j
                    Results(i) = temp_string
                ElseIf datatype = "FL" Then
                    temp_string = bin_8_bit(CInt(Asc(Mid(temp_data, tlen, 1))))
                    temp_string = temp_string + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 1, 1))))
                    temp_string = temp_string + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 2, 1))))
                    temp_string = temp_string + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 3, 1))))
                    temp_string = Math.Round(IEEE_32(temp_string), Precision)
                    Results(i) = temp_string
                ElseIf datatype = "NA" Then
                    Results(i) = 0
                End If
                temp_data = Mid(temp_data, tlen + 1)
            Next
            MagnifyArchiveResponse130Daily = Results
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same field decoding as MagnifyArchiveResponse, reading the layout from the first table of
    ''' ds.
    ''' </summary>
    Public Function MagnifyOpcode105(ByVal Data As String, ByVal ds As DataSet) As String()
        Dim tlen As Integer, datatype As String
        Dim i, j As Integer
        Dim Results(500) As String
        Dim temp_data, tresult As String
        Try
            temp_data = Data
            For i = 0 To ds.Tables(0).Rows.Count - 1
                tresult = ""
                tlen = ds.Tables(0).Rows(i).Item("length").ToString
                datatype = ds.Tables(0).Rows(i).Item("datatype").ToString
                If datatype = "INT8" Then
                    Results(i) = Asc(Mid(temp_data, 1, tlen))
                ElseIf datatype = "INT16" Then
                    Results(i) = Asc(Mid(temp_data, tlen, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                    If CDbl(Results(i)) > 32767 Then
                        Results(i) = CDbl(Results(i)) - 65536
                    End If
                ElseIf datatype = "AC" Then
                    For j = 1 To tlen
                        tresult = tresult + Mid(temp_data, j, 1)
                    Next j
                    Results(i) = tresult
                ElseIf datatype = "FL" Then
                    tresult = bin_8_bit(CInt(Asc(Mid(temp_data, tlen, 1))))
                    tresult = tresult + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 1, 1))))
                    tresult = tresult + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 2, 1))))
                    tresult = tresult + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 3, 1))))
                    tresult = Math.Round(IEEE_32(tresult), Precision)
                    Results(i) = tresult
                ElseIf datatype = "NA" Then
                    Results(i) = 0
                End If
                temp_data = Mid(temp_data, tlen + 1)
            Next
            MagnifyOpcode105 = Results
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns the low eight bits of val as a bit string: bin_32_bit yields 32 characters, most
    ''' significant first, and Mid from position 25 keeps the last eight, so 261 gives 00000101.
    ''' </summary>
    Public Function MagnifyIO(ByVal val As Integer) As String
        Dim tdata As String
        tdata = bin_32_bit(val)
        tdata = Mid(tdata, 25)
        Return tdata
    End Function


    ''' <summary>
    ''' Same decoding as MagnifyArchiveResponse, with the layout given as a DataTable.
    ''' </summary>
    Public Function MagnifyOpcode122(ByVal Data As String, ByVal dt As DataTable) As String()
        Dim len As Integer, datatype As String
        Dim i, j As Integer
        Dim result(500) As String, Results() As String
        Dim temp_data, tstring As String
        Try
            temp_data = Data
            For i = 0 To dt.Rows.Count - 1
                tstring = ""
                len = dt.Rows(i)("length").ToString
                datatype = dt.Rows(i)("datatype").ToString
                If datatype = "INT8" Then
                    result(i) = Asc(Mid(temp_data, 1, len))
                ElseIf datatype = "INT16" Then
                    result(i) = Asc(Mid(temp_data, len, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                    If CDbl(result(i)) > 32767 Then
                        result(i) = CDbl(result(i)) - 65536
                    End If
                ElseIf datatype = "AC" Then
                    For j = 1 To len
                        tstring = tstring + Mid(temp_data, j, 1)
                    Next j
                    result(i) = tstring
                ElseIf datatype = "FL" Then
                    tstring = bin_8_bit(CInt(Asc(Mid(temp_data, len, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 1, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 2, 1))))
                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, len - 3, 1))))
                    tstring = Math.Round(IEEE_32(tstring), Precision)
                    result(i) = tstring
                ElseIf datatype = "NA" Then
                    result(i) = 0
                End If
                temp_data = Mid(temp_data, len + 1)
            Next
            Results = result
        Catch ex As Exception
        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Decodes a response made of a header followed by records of varying layout. The header fills
    ''' slots 0 to 2 with one byte and two 16-bit low-byte-first values. Each record starts with a
    ''' point-type byte stored in its own slot. The rows of dsFormat whose pointtype matches that
    ''' byte give the lengths (datalen) and datatypes of the fields that follow, which fill the next
    ''' slots. Decoding continues until Data is used up.
    ''' </summary>
    Public Function MagnifyOpcode122Data(ByVal Data As String, ByVal dsFormat As DataSet) As String()
        Dim plen As Integer, datatype As String
        Dim i, j As Integer, result(500) As String
        Dim tempcol As Boolean = False
        Dim Results() As String
        Dim temp_data, tstring As String
        Dim brow() As DataRow, para As Integer
        Dim k As Integer
        Dim ds As DataSet, tlen As Integer, tdatatype As String, tempara As String
        Dim tempbrow() As DataRow
        Dim ArlTemp As ArrayList
        Try
            Dim temp As Integer
            temp_data = Data
            result(0) = Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 2)
            ' Each header step reads from position 1 and then cuts off the consumed bytes; the
            ' bytes 44, 1 give 300.
            result(1) = Asc(Mid(temp_data, 2, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 3)
            result(2) = Asc(Mid(temp_data, 2, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 3)
            i = 3
            Do While Len(temp_data) > 0
                result(i) = Asc(Mid(temp_data, 1, 1))
                para = CInt(result(i))
                temp_data = Mid(temp_data, 2)
                ' Fields are decoded in the order Select returns the rows, and that order must
                ' match the order of the fields in Data.
                brow = dsFormat.Tables(0).Select("pointtype=" & para & "")
                For j = 1 To brow.Length
                    plen = brow(j - 1).Item("datalen").ToString
                    datatype = brow(j - 1).Item("datatype").ToString
                    tstring = ""
                    If datatype = "INT8" Then
                        result(i + j) = Asc(Mid(temp_data, 1, plen))
                    ElseIf datatype = "INT16" Then
                        result(i + j) = Asc(Mid(temp_data, plen, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                        If CDbl(result(i + j)) > 32767 Then
                            result(i + j) = CDbl(result(i + j)) - 65536
                        End If
                    ElseIf datatype = "AC" Then
                        For k = 1 To plen
                            tstring = tstring + Mid(temp_data, k, 1)
                        Next k
                        result(i + j) = tstring
                    ElseIf datatype = "FL" Then
                        ' When the first matching row has format 2, the float slot is
                        ' reinterpreted. MakeQuery fetches the parameter table for RocType and
                        ' this point type, running one query for every such field. The row whose
                        ' parameter equals the record's first decoded field, result(i + 1),
                        ' supplies the real length and datatype. Bytes are still skipped by plen,
                        ' not by that row's length.
                        If brow(0).Item("format") = 2 Then
                            ArlTemp = New ArrayList
                            ArlTemp.Add("roctypeid")
                            ArlTemp.Add(RocType)
                            ArlTemp.Add("pointtype")
                            ArlTemp.Add(para)
                            ds = MakeQuery(Constants.QGETPARAMETER, ArlTemp)
                            tempbrow = ds.Tables(0).Select("parameter = " & result(i + 1) & "")
                            If tempbrow.Length > 0 Then
                                tlen = tempbrow(0).Item("length").ToString
                                tdatatype = tempbrow(0).Item("datatype").ToString
                                If tdatatype = "INT8" Or tdatatype = "UINT8" Or tdatatype = "BIN" Then
                                    result(i + j) = Asc(Mid(temp_data, 1, tlen))
                                ElseIf tdatatype = "INT16" Or tdatatype = "UINT16" Then
                                    result(i + j) = Asc(Mid(temp_data, tlen, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                                ElseIf tdatatype = "UINT32" Or tdatatype = "INT32" Then
                                    result(i + j) = CLng(Asc(Mid(temp_data, tlen, 1))) * 256 * 256 * 256 + CLng(Asc(Mid(temp_data, tlen - 1, 1))) * 256 * 256 + Asc(Mid(temp_data, tlen - 2, 1)) * 256 + Asc(Mid(temp_data, tlen - 3, 1))
                                    ' INT32 uses two's complement over 32 bits, so 4294967295
                                    ' becomes -1.
                                    If tdatatype = "INT32" And CDbl(result(i + j)) > 2147483647 Then
                                        result(i + j) = CDbl(result(i + j)) - 4294967296
                                    End If
                                ElseIf tdatatype = "AC" Then
                                    If tempcol = False Then
                                        tempcol = False
                                    Else
                                        For k = 1 To plen
                                            tstring = tstring + Mid(temp_data, k, 1)
                                        Next k
                                        result(i + j) = tstring
                                    End If
                                ElseIf tdatatype = "TLP" Then
                                    tstring = Asc(Mid(temp_data, tlen - 2, 1)) & ","
                                    tstring = tstring & Asc(Mid(temp_data, tlen - 1, 1)) & ","
                                    tstring = tstring & Asc(Mid(temp_data, tlen, 1))
                                    result(i + j) = tstring
                                ElseIf tdatatype = "FL" Then
                                    tstring = bin_8_bit(CInt(Asc(Mid(temp_data, tlen, 1))))
                                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 1, 1))))
                                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 2, 1))))
                                    tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 3, 1))))
                                    tstring = Math.Round(IEEE_32(tstring), Precision)
                                    result(i + j) = tstring
                                End If
                            End If
                        Else
                            tstring = bin_8_bit(CInt(Asc(Mid(temp_data, plen, 1))))
                            tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, plen - 1, 1))))
                            tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, plen - 2, 1))))
                            tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, plen - 3, 1))))
                            tstring = Math.Round(IEEE_32(tstring), Precision)
                            result(i + j) = tstring
                        End If
                    ElseIf datatype = "NA" Then
                        result(i + j) = 0
                    End If
                    temp_data = Mid(temp_data, plen + 1)
                Next
                ' After the For loop j equals brow.Length + 1, so i moves past the point-type slot
                ' and all of its fields. At i = 3 with four rows, the fields fill slots 4 to 7 and
                ' the next record starts at 8. With no matching rows, only the type byte is
                ' consumed.
                i = j + i
            Loop
            Results = result
        Catch ex As Exception
        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Decodes a header like the one in MagnifyOpcode122Data, then fixed-layout records until Data
    ''' is used up. dt rows 0 to 2 are skipped, matching the three header values that are read
    ''' directly, and rows 3 onward describe one record. Every record is decoded with that same
    ''' list, and its fields fill the slots right after the previous record's.
    ''' </summary>
    Public Function MagnifyOpcode121Data(ByVal Data As String, ByVal dt As DataTable) As String()
        Dim tlen As Integer, datatype As String, k As Integer, i, j As Integer
        Dim result(500) As String, Results() As String
        Dim temp_data, tstring As String, count As Integer
        Try
            temp_data = Data
            ' count is later reused as the character counter for AC fields, so this initial value
            ' is not kept.
            count = Len(temp_data)
            result(0) = Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 2)
            result(1) = Asc(Mid(temp_data, 2, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 3)
            result(2) = Asc(Mid(temp_data, 2, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 3)
            i = 3
            Do While Len(temp_data) > 0
                j = 0
                For k = 3 To dt.Rows.Count - 1
                    tlen = dt.Rows(k).Item("length")
                    datatype = dt.Rows(k).Item("datatype")
                    tstring = ""
                    If datatype = "INT8" Then
                        result(i + j) = Asc(Mid(temp_data, 1, tlen))
                    ElseIf datatype = "INT16" Then
                        result(i + j) = Asc(Mid(temp_data, tlen, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                        If CDbl(result(i + j)) > 32767 Then
                            result(i + j) = CDbl(result(i + j)) - 65536
                        End If
                    ElseIf datatype = "AC" Then
                        For count = 1 To tlen
                            tstring = tstring + Mid(temp_data, count, 1)
                        Next count
                        result(i + j) = tstring
                    ElseIf datatype = "FL" Then
                        tstring = bin_8_bit(CInt(Asc(Mid(temp_data, tlen, 1))))
                        tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 1, 1))))
                        tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 2, 1))))
                        tstring = tstring + bin_8_bit(CInt(Asc(Mid(temp_data, tlen - 3, 1))))
                        tstring = Math.Round(IEEE_32(tstring), Precision)
                        result(i + j) = tstring
                    ElseIf datatype = "BIN" Then
                        result(i + j) = bin_8_bit(CInt(Asc(Mid(temp_data, tlen, 1))))
                    ElseIf datatype = "NA" Then
                        result(i + j) = 0
                    End If
                    temp_data = Mid(temp_data, tlen + 1)
                    j = j + 1
                Next
                ' j counts the fields of one record, Rows.Count - 3, so i now points at the first
                ' slot of the next record.
                i = i + j
            Loop
            Results = result
        Catch ex As Exception
        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Decodes a response whose second byte gives a count tot. Slots 0 and 1 hold the first two
    ''' bytes. Then tot INT8 values are read with dt rows 2 to tot + 1 into slots 2 to tot + 1,
    ''' followed by 2 * tot INT16 or AC values read with rows tot + 2 to 3 * tot + 1 into the
    ''' following slots. The return type is Object holding the String array, and an exception yields
    ''' Nothing.
    ''' </summary>
    Public Function MagnifyOpcode107(ByVal Data As String, ByVal dt As DataTable)
        Dim tlen As Integer, tdatatype As String
        Dim i, j, k, l As Integer
        Dim Results(500) As String
        Dim temp_data, temp_string As String
        Dim tempcount As Integer = 0, tot As Integer
        Try
            temp_data = Data
            Results(0) = Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 2)
            tempcount += 1
            Results(1) = Asc(Mid(temp_data, 1, 1))
            temp_data = Mid(temp_data, 2)
            tempcount += 1
            tot = Results(1)
            j = 2
            For i = 0 To tot - 1
                tlen = dt.Rows(j + i).Item("length").ToString
                tdatatype = dt.Rows(j + i).Item("datatype").ToString
                temp_string = ""
                If tdatatype = "INT8" Then
                    Results(j + i) = Asc(Mid(temp_data, 1, tlen))
                End If
                temp_data = Mid(temp_data, tlen + 1)
                tempcount += 1
            Next
            ' With tot = 2, tempcount reaches 4 after the INT8 loop and 5 here, so k runs from 5
            ' to 8 and reads rows 4 to 7 into slots 4 to 7, right after the INT8 values.
            j = j + tot
            tempcount += 1
            i = 0
            For k = tempcount To tempcount + (tot * 2) - 1
                tlen = dt.Rows(k - 1).Item("length").ToString
                tdatatype = dt.Rows(k - 1).Item("datatype").ToString
                temp_string = ""
                If tdatatype = "INT16" Then
                    Results(j + i) = Asc(Mid(temp_data, tlen, 1)) * 256 + Asc(Mid(temp_data, 1, 1))
                    If CDbl(Results(j + i)) > 32767 Then
                        Results(j + i) = CDbl(Results(j + i)) - 65536
                    End If
                ElseIf tdatatype = "AC" Then
                    For l = 1 To tlen
                        temp_string = temp_string + Mid(temp_data, l, 1)
                    Next l
                    Results(j + i) = temp_string
                End If
                temp_data = Mid(temp_data, tlen + 1)
                i = i + 1
            Next
            MagnifyOpcode107 = Results
        Catch ex As Exception
        End Try
        Return MagnifyOpcode107
    End Function

    ''' <summary>
    ''' Decodes everything after the first three characters of data field by field, using the rows
    ''' of ds.Tables(0) in order and storing field i in slot i. The loop bound is fixed once from
    ''' the remaining length, so the loop ends after that many rows or at the first exception, such
    ''' as running out of rows; the slots filled until then are returned. ROCTotPara, which is
    ''' shared outside this method, ends at one more than the number of fields decoded.
    ''' </summary>
    Public Function MagnifyOpcode165(ByVal data As String, ByVal ds As DataSet) As String()
        Dim dataype, tdatatype As String
        Dim tlen As Integer
        Dim i, j As Integer
        Dim result(500) As String
        Dim tstring, MagnifyResponseOpcode165(), temp_data As String
        Try
            temp_data = Mid(data, 4)
            ROCTotPara = 1
            For i = 0 To Len(temp_data) - 1
                tstring = ""
                tlen = ds.Tables(0).Rows(i).Item("length").ToString
                tdatatype = ds.Tables(0).Rows(i).Item("datatype").ToString
                ' The lower-case Int8 spelling is accepted as well.
                If tdatatype = "INT8" Or tdatatype = "Int8" Then
                    result(i) = Asc(Mid(temp_data, 1, tlen))
                ElseIf tdatatype = "TLP" Then
                    result(i) = Asc(Mid(temp_data, tlen - 2, 1)) & ","
                    result(i) = result(i) & Asc(Mid(temp_data, tlen - 1, 1)) & ","
                    result(i) = result(i) & Asc(Mid(temp_data, tlen, 1))
                ElseIf tdatatype = "AC" Then
                    For j = 1 To tlen
                        tstring = tstring + Mid(temp_data, j, 1)
                    Next j
                    result(i) = tstring
                ElseIf tdatatype = "NA" Then
                    result(i) = 0
                End If
                temp_data = Mid(temp_data, tlen + 1)
                ROCTotPara = ROCTotPara + 1
            Next
        Catch ex As Exception
        End Try
        MagnifyOpcode165 = result
        Return MagnifyOpcode165
    End Function

    ''' <summary>
    ''' Returns the low eight bits of data_int as an eight-character string, most significant bit
    ''' first: the digits are gathered least significant first with Mod 2 and halving, then
    ''' reversed. 5 gives 00000101, and any bits above the eighth are dropped.
    ''' </summary>
    Public Function bin_8_bit(ByVal data_int As Integer) As String
        Dim bin_string As String = ""
        Dim i As Integer
        For i = 1 To 8
            bin_string = bin_string + CStr(data_int Mod 2)
            data_int = Int((data_int / 2))
        Next i
        bin_8_bit = StrReverse(bin_string)
        Return bin_8_bit
    End Function

    ''' <summary>
    ''' Single-read request for ParaCnt parameters of point type PointType and logic number
    ''' LogicNumber, starting at parameter Start; the data is always these four bytes, so the length
    ''' byte is 4.
    ''' </summary>
    Public Function ROCOpCode167(ByVal PointType As Integer, ByVal LogicNumber As Integer, ByVal ParaCnt As Integer, ByVal Start As Integer) As String
        Dim tempstring As String
        Dim tempop As Integer
        tempop = 4
        Try
            tempstring = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)

            tempstring = tempstring + Chr(Constants.OpSingleRead) + Chr(tempop)
            tempstring = tempstring + Chr(PointType) + Chr(LogicNumber) + Chr(ParaCnt) + Chr(Start)

            calculate_crc(tempstring)
            tempstring = tempstring + Chr(crc_lo) + Chr(crc_hi)
            ROCOpCode167 = tempstring
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Multi-read request for the parameters listed in lArl, all on the same point type and logic
    ''' number. Each entry adds three bytes, and the length byte counts them plus the count byte, so
    ''' two parameters give length 7 and count 2. The return type is Object, holding the frame
    ''' string, or Nothing after an exception.
    ''' </summary>
    Public Function ROCOpCode180(ByVal PointType As Integer, ByVal LogicNumber As Integer, ByVal lArl As ArrayList, Optional ByVal LogiclArl As ArrayList = Nothing)
        Dim i, len As Integer
        Dim temp As String
        Dim tempstring As String ' variables
        Try
            tempstring = ""
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpMultiRead)
            For i = 0 To lArl.Count - 1
                tempstring = tempstring + Chr(PointType) + Chr(LogicNumber) + Chr(CInt(lArl.Item(i)))
                len = len + 3
            Next
            temp = temp + Chr(len + 1) + Chr(lArl.Count) + tempstring
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpCode180 = temp
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Multi-write request for count parameters. For each entry of para_no it writes the point
    ''' type, logic number and parameter number, then the new value encoded by the datatype found in
    ''' ds for that parameter. Values are read from change_para_val at the index equal to the
    ''' parameter number, not at j. The length byte adds up three plus the row's Length for each
    ''' parameter found.
    ''' </summary>
    Public Function ROCOpcode181(ByVal PointType As Integer, ByVal LogicNumber As Integer, ByVal ds As DataSet, ByVal para_no() As String, ByVal count As Integer, ByVal change_para_val() As String)
        Dim tlen As Integer, datatype As String, outbyte_h, outbyte_l, icount, tempvar3 As Integer
        Dim temp As Integer, tempval As String
        Dim tempstring As String, tempstring2 As String, tempstring3 As String, tempchar As Integer
        Dim result As String, brow() As DataRow, i, j, k, S1, S2, S3, l As Integer
        Try
            tempstring2 = ""
            tempstring = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            tempstring = tempstring + Chr(Constants.OpMultiWrite)
            For j = 0 To count - 1
                i = 0
                k = 0
                tempstring2 = tempstring2 + Chr(PointType) + Chr(LogicNumber) + Chr(CInt(para_no(j)))
                brow = ds.Tables(0).Select("parameter=" & para_no(j) & "")
                If brow.Length > 0 Then
                    tlen = brow(0).Item("Length")
                    datatype = brow(0).Item("DataType")
                    If datatype = "UINT8" Then
                        tempstring2 = tempstring2 + Chr(CInt(change_para_val(CInt(para_no(j)))))
                        tempchar = tlen
                    ElseIf datatype = "BIN" Then
                        tempstring2 = tempstring2 + Chr(bin_to_dec(change_para_val(CInt(para_no(j))), 128))
                        tempchar = tlen
                    ElseIf datatype = "UINT16" Then
                        ' The value goes low byte first, so 1000 is sent as 232, 3.
                        ' Convert.ToInt32 throws for text that is not a whole number, which makes
                        ' the whole frame Nothing.
                        tempvar3 = Int(Convert.ToInt32(change_para_val(CInt(para_no(j)))) / 256)
                        outbyte_l = Convert.ToInt32(change_para_val(CInt(para_no(j)))) - (tempvar3 * 256)
                        tempstring2 = tempstring2 + Chr(outbyte_l) + Chr(tempvar3)
                        tempchar = tlen
                    ElseIf datatype = "INT16" Then
                        ' INT16 uses the same byte split as UINT16: 300 gives high byte 1 and low
                        ' byte 44.
                        tempvar3 = Int(Convert.ToInt16(change_para_val(CInt(para_no(j)))) / 256)
                        outbyte_l = Convert.ToInt16(change_para_val(CInt(para_no(j)))) - (tempvar3 * 256)
                        tempstring2 = tempstring2 + Chr(outbyte_l) + Chr(tempvar3)
                        tempchar = tlen
                    ElseIf datatype = "FL" Then
                        byte1 = 0
                        byte2 = 0
                        byte3 = 0
                        byte4 = 0
                        ' Double_TO_IEEE fills byte1 to byte4; 6.0 yields byte4 64, byte3 192 and
                        ' zeros below them, so the frame carries 0, 0, 192, 64.
                        Double_TO_IEEE(Convert.ToDouble(change_para_val(CInt(para_no(j)))))
                        tempstring2 = tempstring2 + Chr(byte1)
                        tempstring2 = tempstring2 + Chr(byte2)
                        tempstring2 = tempstring2 + Chr(byte3)
                        tempstring2 = tempstring2 + Chr(byte4)
                        tempchar = tlen
                    ElseIf datatype = "UINT32" Then

                        tempval = change_para_val(CInt(para_no(j)))
                        ' Peels bytes off from the top: 4660 gives S1 0, S2 0, S3 18 and a
                        ' remainder of 52, which are sent as 52, 18, 0, 0.
                        S1 = Int(Convert.ToUInt32(tempval) / 16777216)
                        tempval = CDbl(tempval) - (S1 * 16777216)
                        S2 = Int(tempval / 65536)
                        S3 = Int((tempval - S2 * 65536) / 256)
                        tempval = CDbl(tempval) - (S3 * 256)
                        tempvar3 = CInt(tempval)
                        tempstring2 = tempstring2 + Chr(tempvar3) + Chr(S3) + Chr(S2) + Chr(S1)
                        tempchar = tlen
                    ElseIf datatype = "AC" Then
                        ' AC text shorter than the row's Length is padded with Chr(0) bytes, and
                        ' longer text is cut to Length characters.
                        If Len(change_para_val(CInt(para_no(j)))) < tlen Then
                            icount = tlen - Len(change_para_val(CInt(para_no(j))))
                            tempstring2 = tempstring2 + change_para_val(CInt(para_no(j)))
                            For i = 0 To icount - 1
                                tempstring2 = tempstring2 + Chr(0)
                            Next i
                        ElseIf Len(change_para_val(CInt(para_no(j)))) >= tlen Then
                            For i = 1 To tlen
                                tempstring2 = tempstring2 + Mid(change_para_val(CInt(para_no(j))), i, 1)
                            Next i
                        End If
                        tempchar = tlen
                    ElseIf datatype = "TLP" Then
                        l = 0
                        tempval = change_para_val(CInt(para_no(j)))

                        ' Parses the "a,b,c" form produced by the decoders into three bytes; text
                        ' without two commas throws, and the frame becomes Nothing.
                        S1 = InStr(change_para_val(CInt(para_no(j))), ",")
                        tempstring3 = Chr(CInt(Mid(tempval, 1, S1 - 1)))
                        tempval = Mid(tempval, S1 + 1)
                        S2 = InStr(tempval, ",")
                        tempstring3 = tempstring3 + Chr(CInt(Mid(tempval, 1, S2 - 1)))
                        tempval = Mid(tempval, S2 + 1)
                        tempstring3 = tempstring3 + Chr(CInt(tempval))
                        tempstring2 = tempstring2 + tempstring3
                        tempchar = tlen
                    ElseIf datatype = "DT6" Then
                        ' Each of the first tlen characters must be a digit, and its value, 0 to
                        ' 9, is sent as one byte.
                        For i = 1 To tlen
                            tempstring2 = tempstring2 + Chr(CInt(Mid(change_para_val(CInt(para_no(j))), i, 1)))
                        Next i
                        tempchar = tlen
                    End If
                    temp = temp + 3 + tempchar
                End If
            Next
            ' The extra 1 counts the count byte that comes before the entries.
            temp = temp + 1
            tempstring = tempstring + Chr(temp) + Chr(count) + tempstring2
            calculate_crc(tempstring)
            tempstring = tempstring + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode181 = tempstring
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' History-pointer request with no data, so the length byte is 0.
    ''' </summary>
    Public Function ROCOpcode120() As String
        Dim tempop As Integer, temp As String

        tempop = 0
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpHistoryPointer) + Chr(tempop)
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode120 = temp

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Request with one data byte, the history point number.
    ''' </summary>
    Public Function ROCOpcode126(ByVal HistoryPointNumber As Integer) As String
        Dim tempop As Integer, varl1 As Integer, varl2 As Integer, temp As String

        tempop = 1
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpMinutelyHistory) + Chr(tempop) + Chr(HistoryPointNumber)

            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode126 = temp

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Requests tags for TotHistoryNum history points. The data is 0, the count, then the point
    ''' indexes 0 to TotHistoryNum - 1, so the length is 2 + TotHistoryNum; 3 points send 0, 3, 0,
    ''' 1, 2 with length 5.
    ''' </summary>
    Public Function ROCOpcode107(ByVal TotHistoryNum As Integer) As String
        Dim tempop As Integer, i As Integer, temp As String

        tempop = 2 + TotHistoryNum
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpHistoryTag) + Chr(tempop) + Chr(0) + Chr(TotHistoryNum)

            For i = 0 To TotHistoryNum - 1
                temp = temp + Chr(i)
            Next
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode107 = temp

        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Sends five data bytes: 0 or 1 from isextend, then HistoryPointNumber or the fixed value 254
    ''' when IsTime is True, then NoOfLog, then EntryPoint low byte and high byte, so 300 is sent as
    ''' 44, 1.
    ''' </summary>
    Public Function ROCOpcode130(ByVal IsTime As Boolean, ByVal HistoryPointNumber As Integer, ByVal NoOfLog As Integer, ByVal EntryPoint As Integer, ByVal isextend As Boolean) As String
        Dim tempop As Integer, varl1 As Integer, varl2 As Integer, temp As String

        tempop = 5
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpHourlyDailyHistory) + Chr(tempop)
            If isextend = False Then
                temp = temp + Chr(0)
            Else
                temp = temp + Chr(1)
            End If
            If IsTime = True Then
                temp = temp + Chr(254)
            Else
                temp = temp + Chr(HistoryPointNumber)
            End If
            temp = temp + Chr(NoOfLog)

            varl1 = EntryPoint \ 256
            varl2 = EntryPoint - (varl1 * 256)
            temp = temp + Chr(varl2) + Chr(varl1)

            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode130 = temp

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sends the history point number alone with length 1, or preceded by a 0 byte with length 2
    ''' when common.Product equals the product string checked here. The return type is Object.
    ''' </summary>
    Public Function ROCOpcode105(ByVal HistoryPointNumber As Integer)
        Dim tempop As Integer, varl1 As Integer, varl2 As Integer, temp As String
        Dim temp_str As String


        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            If common.Product = "FB407" Then        '' FOR FB 107 COMPATIBALITY @@ 7Oct 09 @40432 
                tempop = 2
                temp = temp + Chr(Constants.OpMinMaxHistory) + Chr(tempop) + Chr(0) + Chr(HistoryPointNumber)
            Else
                tempop = 1
                temp = temp + Chr(Constants.OpMinMaxHistory) + Chr(tempop) + Chr(HistoryPointNumber)
            End If
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode105 = temp

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Request carrying the number of events and a 16-bit starting point sent low byte first, three
    ''' data bytes in all.
    ''' </summary>
    Public Function ROCOpcode122(ByVal NumOfEvents As Integer, ByVal StartPoint As Integer)
        Dim tempop As Integer, varl1 As Integer, varl2 As Integer, temp As String

        tempop = 3
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpEvents) + Chr(tempop)
            temp = temp + Chr(NumOfEvents)

            varl1 = StartPoint \ 256
            varl2 = StartPoint - (varl1 * 256)
            temp = temp + Chr(varl2) + Chr(varl1)

            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode122 = temp

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Same layout as ROCOpcode122, using the alarms opcode.
    ''' </summary>
    Public Function ROCOpcode121(ByVal NumOfEvents As Integer, ByVal StartPoint As Integer)
        Dim tempop As Integer, varl1 As Integer, varl2 As Integer, temp As String

        tempop = 3
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpAlarms) + Chr(tempop)
            temp = temp + Chr(NumOfEvents)

            varl1 = StartPoint \ 256
            varl2 = StartPoint - (varl1 * 256)
            temp = temp + Chr(varl2) + Chr(varl1)

            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpcode121 = temp

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The data is 0, RamArea, 0, 0, and the length byte written is the literal 4.
    ''' </summary>
    Public Function ROCOpCode165(ByVal RamArea As Integer)
        Dim tempop As Integer, temp As String
        tempop = 5
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpSingleConfig) + Chr(4)
            temp = temp + Chr(0) + Chr(RamArea) + Chr(0) + Chr(0)
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpCode165 = temp
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Encodes X as a 32-bit single-precision bit pattern into byte1 to byte4. The magnitude of X
    ''' is halved or doubled into the range 1 to 2 while exp_val counts the steps, the leading 1 is
    ''' dropped, and 23 fraction bits are taken by repeated doubling, truncating rather than
    ''' rounding. For 6, two halvings give 1.5 and exp_val 3, the stored exponent is 3 + 127 - 1 =
    ''' 129, and the fraction .5 gives the bits 1000..., so byte4 is 64 and byte3 is 192. Zero
    ''' yields four zero bytes.
    ''' </summary>
    Private Sub Double_TO_IEEE(ByVal X As Double)
        Dim exp_val As Single = 1
        Dim ieee_str As String
        Dim mantissa_str As String = ""
        Dim z As Integer
        Dim tempstring As String
        Dim modX As Double = Math.Abs(X)

        If modX > 0 Then
            If modX > 1 Then
                Do While modX >= 2
                    modX = modX / 2
                    exp_val = exp_val + 1
                Loop
            Else
                Do While modX < 1
                    modX = modX * 2
                    exp_val = exp_val - 1
                Loop
            End If

            If modX >= 1 Then
                modX = modX - 1
            End If

            Dim exp_bin_str As String
            ' exp_val starts at 1 rather than 0, so bias - 1 is added; for X = 1, exp_val stays 1
            ' and the stored exponent is 127.
            exp_bin_str = bin_8_bit(CInt(exp_val + bias - 1))


            For z = 1 To 23
                modX = modX * 2
                mantissa_str = mantissa_str + CStr(Int(modX))
                modX = modX - Int(modX)
            Next z

            ieee_str = exp_bin_str + mantissa_str
            If X > 0 Then
                tempstring = "0" + ieee_str
            Else
                tempstring = "1" + ieee_str
            End If
        Else
            tempstring = "00000000000000000000000000000000"
        End If

        ' Splits the 32-character pattern into bytes, with byte4 taken from the sign end.
        byte4 = bin_to_dec(Mid(tempstring, 1, 8), 128)
        byte3 = bin_to_dec(Mid(tempstring, 9, 8), 128)
        byte2 = bin_to_dec(Mid(tempstring, 17, 8), 128)
        byte1 = bin_to_dec(Mid(tempstring, 25, 8), 128)
    End Sub

    ''' <summary>
    ''' Weights the digits of str from the left, starting at multiplier and halving it at each step.
    ''' With 128, an eight-digit string reads as a byte, so 01000000 gives 64; with 0.5 it reads as
    ''' a binary fraction, so 1000 gives 0.5.
    ''' </summary>
    Public Function bin_to_dec(ByVal str As String, ByVal multiplier As Double) As Double
        Dim temp_dec As Double
        Dim i As Integer
        For i = 1 To Len(str)
            temp_dec = temp_dec + (Val(Mid(str, i, 1)) * multiplier)
            multiplier = multiplier / 2
        Next i
        bin_to_dec = temp_dec
    End Function

    ''' <summary>
    ''' Decodes a 32-character bit string, sign bit first, as a single-precision float. A string
    ''' with no 1 gives 0. Exponent bits 2 to 9 minus bias give exp_val, with an exponent field of 0
    ''' treated as exp_val 0. The remaining bits form a fraction that is added to 1 and then
    ''' multiplied by 2 to the exp_val when it is positive, or divided by 2 to the -exp_val
    ''' otherwise. For 01000000110..., the exponent 129 gives 2 and the result is 1.5 * 4 = 6. On
    ''' Error Resume Next lets a failing step continue with the values computed so far.
    ''' </summary>
    Public Function IEEE_32(ByVal data_Str As String) As Double
        On Error Resume Next
        Dim exponent As Integer
        Dim exp_val, mant_val As Double
        If InStr(1, data_Str, "1") > 0 Then
            Dim exp_str As String = Mid(data_Str, 2, 8)
            Dim mant_str As String
            Dim integerbit As Double
            exponent = bin_to_dec(exp_str, 128)
            If exponent <> 0 Then
                exp_val = exponent - bias
            Else
                exp_val = 0
            End If
            mant_val = conv_dec(exp_val)
            mant_str = Mid(data_Str, 10, 32)
            integerbit = bin_to_dec(mant_str, 0.5)
            integerbit = integerbit + 1
            If Mid(data_Str, 1, 1) = 1 Then
                If exp_val > 0 Then
                    IEEE_32 = integerbit * mant_val * -1
                Else
                    IEEE_32 = integerbit / mant_val * -1
                End If
            Else
                If exp_val > 0 Then
                    IEEE_32 = integerbit * mant_val
                Else
                    IEEE_32 = integerbit / mant_val
                End If
            End If
            If mant_val = 1 And IEEE_32 = 0 Then
                IEEE_32 = 1
            End If
            Return IEEE_32
        Else
            IEEE_32 = 0
            Return IEEE_32
        End If
    End Function

    ''' <summary>
    ''' Returns 2 to the power of the magnitude of X, or 1 for 0; a negative X gives the same
    ''' positive power, which IEEE_32 divides by instead of multiplying.
    ''' </summary>
    Public Function conv_dec(ByVal X As Long) As Double
        Dim i As Integer, temp As Double
        If X > 0 Then
            temp = 1
            For i = 1 To X
                temp = 2 * temp
            Next i
            conv_dec = temp
        ElseIf X < 0 Then
            temp = 1
            For i = 1 To Math.Abs(X)
                temp = 2 * temp
            Next i
            conv_dec = temp
        Else
            conv_dec = 1
        End If
        Return conv_dec
    End Function

    ''' <summary>
    ''' Works like bin_8_bit over 32 bits, giving the 32 low bits most significant first.
    ''' </summary>
    Public Function bin_32_bit(ByVal data_int As Integer) As String
        Dim bin_string As String = ""
        Dim i As Integer
        For i = 1 To 32
            bin_string = bin_string + CStr(data_int Mod 2)
            data_int = Int((data_int / 2))
        Next i
        bin_32_bit = StrReverse(bin_string)
        Return bin_32_bit
    End Function

    ''' <summary>
    ''' Reads a bit string with the rightmost digit as 2^0, so 101 gives 5.
    ''' </summary>
    Public Function bin_to_int(ByVal data As String) As Double
        Dim i As Integer
        Dim tot_val As Double
        Dim tempstring As String
        tempstring = StrReverse(data)
        For i = 0 To Len(tempstring) - 1
            tot_val = tot_val + (CDbl(Mid(tempstring, i + 1, 1)) * 2 ^ i)
        Next i
        bin_to_int = tot_val
    End Function

    ''' <summary>
    ''' Writes count bytes from para, each converted with CInt, with count as the length byte; para
    ''' must hold at least count entries, or the frame becomes Nothing.
    ''' </summary>
    Public Function ROCOpCode8(ByVal para() As String, ByVal count As Integer)
        Dim temp As String
        Dim tempop As Integer, i As Integer
        tempop = count
        Try
            temp = Chr(ROCDAddress) + Chr(ROCDGroup) + Chr(ROCSAddress) + Chr(ROCSGroup)
            temp = temp + Chr(Constants.OpWriteClock) + Chr(tempop)
            For i = 0 To count - 1
                temp = temp + Chr(CInt(para(i)))
            Next i
            calculate_crc(temp)
            temp = temp + Chr(crc_lo) + Chr(crc_hi)
            ROCOpCode8 = temp
        Catch ex As Exception
        End Try
    End Function

#End Region


End Class
