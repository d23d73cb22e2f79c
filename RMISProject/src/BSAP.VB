Option Strict Off
Option Explicit On
Public Class BSAP
    '***********************************initialize boolean data*****************************
    Private bool_val(200) As String
    Private signal_name_55(200) As String
    Public Outunit_desc As String
    Public OutMSD As Long
    Public OutSignal_desc As String
    Public OutFloat_data As String
    Public OutDataType As String

    Private un_len As Integer = 6
    Private byte1 As Long
    Private byte2 As Long
    Private byte3 As Long
    Private byte4 As Long

    Private lFunCode As Integer
    Public Property FunCode() As Integer
        Get
            FunCode = lFunCode
        End Get
        Set(ByVal value As Integer)
            lFunCode = value
        End Set
    End Property
    Public Function POLL_RTU(ByVal slave_address As Integer) As String
        ser = 0
        seq_16_hi = 0
        seq_16_lo = 0

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lRTN_MSG As String
        If ser = 16 Then
            If slave_address = 16 Then
                lRTN_MSG = Chr(&H10) & Chr(&H2) & Chr(slave_address) & Chr(slave_address) & Chr(ser) & Chr(ser) & Chr(&H85) & ""
            Else
                lRTN_MSG = Chr(&H10) & Chr(&H2) & Chr(slave_address) & Chr(ser) & Chr(ser) & Chr(&H85) & ""
            End If
        Else
            If slave_address = 16 Then
                lRTN_MSG = Chr(&H10) & Chr(&H2) & Chr(slave_address) & Chr(slave_address) & Chr(ser) & Chr(&H85) & ""
            Else
                lRTN_MSG = Chr(&H10) & Chr(&H2) & Chr(slave_address) & Chr(ser) & Chr(&H85) & ""
            End If
        End If

        calculate_crc((lRTN_MSG))
        lRTN_MSG = lRTN_MSG & Chr(crc_lo) & Chr(crc_hi)
        POLL_RTU = lRTN_MSG

    End Function

    Private Sub calculate_crc(ByVal Msg As String)
        state = 1
        Dim cnt As Long
        cnt = Len(Msg)
        Dim crc_res As Long
        crc_res = 0
        crc_res = BLKCRC(Msg, cnt)
        crc_hi = crc_res \ 256
        crc_lo = crc_res - crc_hi * 256
    End Sub
    Private Function BLKCRC(ByVal Msg As String, ByVal count As Integer) As Long
        Dim i As Integer
        Dim ch As Integer
        For i = 1 To count
            If (Mid(Msg, i, 1) <> "") And (Mid(Msg, i, 1) <> "13") Then
                ch = Asc(Mid(Msg, i, 1))
                Select Case state
                    Case 1
                        crcres = &HFFFF
                        If ch = &H10 Then
                            state = 2
                        End If
                    Case 2
                        If ch = 2 Or ch = 1 Then
                            state = 4
                        ElseIf ch <> &H10 Then
                            state = 1
                        End If
                    Case 4
                        If ch = &H10 Then
                            state = 5
                        Else
                            Call bytecrc(CInt(ch))
                        End If
                    Case 5
                        If ch = &H10 Then
                            Call bytecrc(CInt(ch))
                            state = 4
                        ElseIf ch = &H3 Then
                            Call bytecrc(CInt(ch))
                            state = 6
                        ElseIf ch <> &H10 Then
                            state = 1
                        End If
                    Case 6
                        state = 1
                        If ch = &H10 Then
                            state = 2
                            crcres = &HFFFF
                        End If
                End Select
            End If
        Next i
        BLKCRC = crcres
    End Function
    Private Function bytecrc(ByVal ch As Integer)
        Dim i As Integer
        Dim k As Integer
        For i = 1 To 8
            k = (crcres And 1) Xor (ch And 1)
            If (k) = 1 Then
                crcres = crcres \ 2
                crcres = crcres Xor &H8408
            Else
                crcres = crcres \ 2
            End If
            ch = ch \ 2
        Next i
    End Function

    Public Function SignOn_RTU(ByVal slave_address As Integer, ByVal psw As String) As String
        '*************************************************************************************
        'message frame: DLE STX ADF SEQF DLE D1F HTOS bsap data [DLE hex(05) hex(01)]+psw+[DLE hex(00)] DLE ETX CRC CRC" <DLE>
        '*************************************************************************************
        On Error Resume Next

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim r_msg As String
        r_msg = Chr(slave_address) & Chr(ser)
        r_msg = r_msg & Chr(&HA0)
        SeqNo_16bit()
        r_msg = r_msg & Chr(seq_16_hi)
        r_msg = r_msg & Chr(seq_16_lo)
        '**********************************************************************************************************
        ''Pa pb pc ta td te change rt to rp code
        '**********************************************************************************************************
        r_msg = r_msg & Chr(&HB)
        r_msg = r_msg & Chr("&H" & 0)
        r_msg = r_msg & Chr(&H70)
        r_msg = r_msg & Chr("&H" & 5)
        r_msg = r_msg & Chr("&H" & 1)
        r_msg = r_msg & psw
        r_msg = r_msg & Chr("&H" & 0)
        'sets the FCS
        Dim crc_lhc As String

        crc_lhc = Chr(&H10) & Chr(&H10)
        r_msg = Replace(r_msg, Chr(&H10), crc_lhc)
        r_msg = Chr(&H10) & Chr(&H2) & r_msg & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((r_msg))
        r_msg = r_msg & Chr(crc_lo) & Chr(crc_hi)

        SignOn_RTU = r_msg

    End Function

    Private Sub SeqNo_16bit()
        '*************************************************************************************
        'Calculate Sequence no. of the Message
        '*************************************************************************************

        Dim t_seq_no As Long

        t_seq_no = (seq_16_hi * 256) + seq_16_lo
        If t_seq_no >= 65534 Then
            t_seq_no = 0
        End If
        t_seq_no = t_seq_no + 2

        seq_16_hi = t_seq_no \ 256
        seq_16_lo = t_seq_no - (seq_16_hi * 256)


    End Sub


    Public Function GetVersion_RTU(ByVal slave_address As Integer) As String
        '*************************************************************************************
        'message frame: DLE STX ADF SEQF DLE D1F HTOS Pa Pb Pc Tag Descr. DLE ETX CRCLO CRCHI
        '::::E1 Version (2 bytes), F1 Version (2 bytes)
        '*************************************************************************************
        Dim r_msg As String
        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        r_msg = Chr(slave_address) & Chr(ser)

        ''******************************************************************************
        ''Transmit Frame :: Get Version
        ''Tag Field :: Paa Abcd=A0 Cd=0000      Signal Code :: 0xB0
        ''******************************************************************************
        r_msg = r_msg & Chr("&HA0")
        SeqNo_16bit()
        r_msg = r_msg & Chr(seq_16_hi)
        r_msg = r_msg & Chr(seq_16_lo)
        r_msg = r_msg & Chr("&HB") & Chr("&H" & 0)

        r_msg = r_msg & Chr("&H" & 4) 'Paa Abcd=0100 Cd=00 = 10
        r_msg = r_msg & Chr("&H" & 2) 'Table::0 Entry::0 = 00
        r_msg = r_msg & Chr("&H" & 1) 'Pb =0001     Layer Id = 0000
        r_msg = r_msg & Chr("&HFF")
        r_msg = r_msg & Chr("&H" & 11)
        r_msg = r_msg & Chr("&H" & 23) 'Version code (23phys)
        r_msg = r_msg & Chr("&H4F") '2 character version(ASCII O)
        r_msg = r_msg & Chr("&H4E") '2 character version(ASCII N)
        r_msg = r_msg & Chr("&H2E")
        r_msg = r_msg & Chr("&H2E") 'two spares
        r_msg = r_msg & Chr("&H" & 0)

        ''sets the FCS

        Dim crc_lhc As String

        crc_lhc = Chr(&H10) & Chr(&H10)
        r_msg = Replace(r_msg, Chr(&H10), crc_lhc)
        r_msg = Chr(&H10) & Chr(&H2) & r_msg & Chr(&H10) & Chr(&H3)

        ''sets the CRC code

        calculate_crc((r_msg))
        r_msg = r_msg & Chr(crc_lo) & Chr(crc_hi)
        GetVersion_RTU = r_msg


    End Function

    Public Function get_LIST(ByVal slave_address As Integer, ByVal listno As Integer, ByVal Next_ADD_hi As Short, ByVal Next_ADD_lo As Short) As String
        ''******************************************************************************
        ''Transmit Frame :: Get Version
        ''Tag Field :: Paa Abcd=B0 Cd=0000      Signal Code :: 0x0d
        ''******************************************************************************
        'Level::N Table::50 Entry::2 LayerId = 10 111 for N
        'Level::F-E Table::3 Entry::1 LayerId = 10 100 for F


        lFunCode = 13
        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim r_msg As String
        r_msg = Chr(slave_address) & Chr(ser)

        ''******************************************************************************
        ''Transmit Frame :: Get Version
        ''Tag Field :: Paa Abcd=B0 Cd=0000      Signal Code :: 0xB0
        ''******************************************************************************
        r_msg = r_msg & Chr("&HA0")
        SeqNo_16bit()
        r_msg = r_msg & Chr(seq_16_hi)
        r_msg = r_msg & Chr(seq_16_lo)
        '**********************************************************************************************************
        ''Pa pb pc ta td te change rt to rp code
        '**********************************************************************************************************
        r_msg = r_msg & Chr("&HB") & Chr("&H" & 0)
        If Next_ADD_hi = 0 And Next_ADD_lo = 0 Then
            r_msg = r_msg & Chr("&HD")
        Else
            r_msg = r_msg & Chr("&HD")
        End If


        If want_signal_name = False Then
            r_msg = r_msg & Chr("&H" & 1)
            If want_units = False Then
                r_msg = r_msg & Chr("&HD0")
            Else
                If want_logic = True Then
                    r_msg = r_msg & Chr("&HF1")
                Else
                    r_msg = r_msg & Chr("&HF0")
                End If
            End If
        Else
            r_msg = r_msg & ChrW("&H" & 5)
            If want_logic = True Then
                r_msg = r_msg & Chr("&HF9")
            Else
                r_msg = r_msg & Chr("&HF8")
            End If
            r_msg = r_msg & Chr("&H" & 1)
        End If

        r_msg = r_msg & Chr(version_hi)
        r_msg = r_msg & Chr(version_lo)
        r_msg = r_msg & Chr("&HFF")
        r_msg = r_msg & Chr(listno)
        r_msg = r_msg & Chr(Next_ADD_hi)
        r_msg = r_msg & Chr(Next_ADD_lo)

        Dim crc_lhc As String

        crc_lhc = Chr(&H10) & Chr(&H10)
        r_msg = Replace(r_msg, Chr(&H10), crc_lhc)
        r_msg = Chr(&H10) & Chr(&H2) & r_msg & Chr(&H10) & Chr(&H3)

        ''sets the CRC code
        calculate_crc((r_msg))
        r_msg = r_msg & Chr(crc_lo) & Chr(crc_hi)
        get_LIST = r_msg

    End Function

    Public Function get_signal_search(ByVal slave_address As Integer, ByVal sig_name As String, ByVal bool As Integer, ByVal msd_hi As Integer, ByVal msd_lo As Integer) As String
        '*************************************************************************************************
        '::by string function code 8hex
        If ser = 255 Then
            ser = 0
        End If
        lFunCode = 8
        ser = ser + 1
        Dim r_msg As String
        r_msg = Chr(slave_address) & Chr(ser)
        r_msg = r_msg & Chr("&HA0")
        SeqNo_16bit()
        ''******************************************************************************
        ''Transmit Frame :: Get Version
        ''Tag Field :: Paa Abcd=A0 Cd=0000      Signal Code :: 0200
        ''******************************************************************************
        ''********************************************************************************************************************************************
        ''Pa pb pc ta td te change rt to rp code
        ''********************************************************************************************************************************************
        r_msg = r_msg & Chr(seq_16_hi) & Chr(seq_16_lo)
        r_msg = r_msg & Chr("&HB") & Chr("&H" & 0)
        r_msg = r_msg & Chr("&H8")
        r_msg = r_msg & Chr("&H" & 5)
        r_msg = r_msg & Chr("&HF9")
        r_msg = r_msg & Chr("&H" & 1)
        r_msg = r_msg & Chr("&HFF")
        r_msg = r_msg & Chr(msd_hi)
        r_msg = r_msg & Chr(msd_lo)
        r_msg = r_msg & Chr(&H0)
        r_msg = r_msg & Chr(&H0)
        'msg sub code for ander and end condition
        If bool = True Then r_msg = r_msg & Chr("&H" & 82) Else r_msg = r_msg & Chr("&H" & 20)
        r_msg = r_msg & sig_name & Chr(0)


        'sets the FCS
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        r_msg = Replace(r_msg, Chr(&H10), crc_lhc)
        r_msg = Chr(&H10) & Chr(&H2) & r_msg & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((r_msg))
        r_msg = r_msg & Chr(crc_lo) & Chr(crc_hi)
        get_signal_search = r_msg


    End Function
    Public Function get_by_single_name(ByVal node_no As Integer, ByVal sig_name As String) As String
        lFunCode = 4
        ''******************************************************************************
        ''Transmit Frame :: Read a specific value request
        ''Tag Field :: Paa Abcd=A0 Cd=0000      Signal Code :: 0x0404
        ''******************************************************************************
        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim r_msg As String
        r_msg = Chr(node_no) & Chr(ser)
        r_msg = r_msg & Chr("&HA0")
        SeqNo_16bit()
        r_msg = r_msg & Chr(seq_16_hi) & Chr(seq_16_lo)
        r_msg = r_msg & Chr("&HB") & Chr("&H" & 0)
        r_msg = r_msg & Chr("&H4")
        r_msg = r_msg & Chr("&H" & 5)
        r_msg = r_msg & Chr("&HF9")
        r_msg = r_msg & Chr("&H" & 1)
        r_msg = r_msg & Chr("&HFF")
        r_msg = r_msg & Chr("&H" & 1)
        r_msg = r_msg & sig_name & Chr(0)


        'sets the FCS

        Dim crc_lhc As String

        crc_lhc = Chr(&H10) & Chr(&H10)
        r_msg = Replace(r_msg, Chr(&H10), crc_lhc)
        r_msg = Chr(&H10) & Chr(&H2) & r_msg & Chr(&H10) & Chr(&H3)

        ''sets the CRC code

        calculate_crc((r_msg))
        r_msg = r_msg & Chr(crc_lo) & Chr(crc_hi)
        get_by_single_name = r_msg


    End Function

    Public Function bin_8_bit(ByVal data_int As Integer) As String
        Dim r_msg As String
        Dim cnt As Integer
        r_msg = ""
        For cnt = 1 To 8
            r_msg = r_msg & CStr(data_int Mod 2)
            data_int = Int(data_int / 2)
        Next
        bin_8_bit = StrReverse(r_msg)
    End Function
    Public Function IEEE_32(ByVal data_Str As String) As Double
        On Error Resume Next
        Dim lExponent As Integer
        Dim lnEXPONENT As Double
        Dim exp_dec_val As Double
        Dim ret_data_val As Double

        If InStr(1, data_Str, "1") > 0 Then
            lExponent = CDbl(bin_to_dec(Mid(data_Str, 2, 8), 128))
            If lExponent <> 0 Then
                lnEXPONENT = lExponent - 127
            Else
                lnEXPONENT = 0
            End If


            exp_dec_val = conv_dec(CLng(lnEXPONENT))
            Dim mantissa_dec_val As Double

            mantissa_dec_val = bin_to_dec(Mid(data_Str, 10, 32), 1 / 2)
            mantissa_dec_val = mantissa_dec_val + 1
            Dim sign_val As Double
            sign_val = CDbl(Mid(data_Str, 1, 1))

            If sign_val = 1 Then
                If (lnEXPONENT > 0) Then
                    ret_data_val = (mantissa_dec_val * exp_dec_val) * -1
                Else
                    ret_data_val = (mantissa_dec_val / exp_dec_val) * -1
                End If
            Else
                If lnEXPONENT > 0 Then
                    ret_data_val = mantissa_dec_val * exp_dec_val
                Else
                    ret_data_val = mantissa_dec_val / exp_dec_val
                End If
            End If
            If exp_dec_val = 1 And ret_data_val = 0 Then ret_data_val = 1

            IEEE_32 = ret_data_val
        Else
            IEEE_32 = 0
        End If

    End Function
    Public Function bin_to_dec(ByVal str As String, ByVal multiplier As Double) As Double
        Dim data_val As Integer
        Dim conv_val As Double
        For data_val = 1 To Len(str)
            conv_val = conv_val + (Val(Mid(str, data_val, 1)) * multiplier)
            multiplier = multiplier / 2
        Next
        bin_to_dec = conv_val
    End Function
    Public Function conv_dec(ByVal X As Long) As Double
        Dim cnt As Integer
        Dim ret_val As Double
        If X > 0 Then
            ret_val = 1
            For cnt = 1 To X
                ret_val = 2 * ret_val
            Next
            conv_dec = ret_val
        ElseIf X < 0 Then
            ret_val = 1
            For cnt = 1 To Math.Abs(X)
                ret_val = 2 * ret_val
            Next
            conv_dec = ret_val
        Else
            conv_dec = 1
        End If
    End Function

    '=========================================================================================
    ' POLL_RTU()
    ' For Secondary commands i.e. with out preceding message sent from NCM
    '=========================================================================================
    Public Function POLL_RTU_UpAck(ByVal slave_address As Integer) As String
        If ser = 255 Then
            ser = 0
        End If
        Dim lRTN_MSG As String
        lRTN_MSG = Chr(slave_address) & Chr(ser) & Chr(&H8B) & Chr(ser)
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lRTN_MSG = Replace(lRTN_MSG, Chr(&H10), crc_lhc)
        lRTN_MSG = Chr(&H10) & Chr(&H2) & lRTN_MSG & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((lRTN_MSG))
        lRTN_MSG = lRTN_MSG & Chr(crc_lo) & Chr(crc_hi)
        POLL_RTU_UpAck = lRTN_MSG
    End Function
    Public Function POLL_RTU_New(ByVal slave_address As Integer) As String
        If ser = 255 Then
            ser = 0
        End If
        Dim lRTN_MSG As String
        lRTN_MSG = Chr(slave_address) & Chr(ser) & Chr(&H85) & Chr(&H10)
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lRTN_MSG = Replace(lRTN_MSG, Chr(&H10), crc_lhc)
        lRTN_MSG = Chr(&H10) & Chr(&H2) & lRTN_MSG & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((lRTN_MSG))
        lRTN_MSG = lRTN_MSG & Chr(crc_lo) & Chr(crc_hi)
        POLL_RTU_New = lRTN_MSG
    End Function

    Public Function Write_Mul_value(ByVal slave_address As Integer, ByRef data_Value() As String, ByRef MSD() As String, ByVal bool As Integer, ByVal start_cnt As Integer, ByVal end_cnt As Integer, ByVal NME As Integer) As String

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lRTN_MSG As String
        lRTN_MSG = Chr(slave_address) & Chr(ser)
        lRTN_MSG = lRTN_MSG & Chr("&HA0")
        SeqNo_16bit()
        lRTN_MSG = lRTN_MSG & Chr(seq_16_lo) & Chr(seq_16_hi)
        lRTN_MSG = lRTN_MSG & Chr("&HB") & Chr("&H" & 0)
        lRTN_MSG = lRTN_MSG & Chr("&H" & &H50) & Chr(version_hi) & Chr(version_lo) & Chr("&HFF") & Chr(NME)

        Dim count As Integer
        For count = start_cnt To start_cnt + NME - 1
            Dim cint_val As Single
            Dim dint_val As Single
            dint_val = CLng(MSD(count)) \ CLng(256)
            cint_val = MSD(count) - dint_val * 256
            lRTN_MSG = lRTN_MSG & Chr(cint_val)
            lRTN_MSG = lRTN_MSG & Chr(dint_val)
            If bool = 1 Then
                If data_Value(count) > 0 Then
                    lRTN_MSG = lRTN_MSG & Chr(&H9)
                Else
                    lRTN_MSG = lRTN_MSG & Chr(&HA)
                End If
            ElseIf bool = 0 Then
                byte1 = 0
                byte2 = 0
                byte3 = 0
                byte4 = 0
                Call Double_TO_IEEE(data_Value(count))
                lRTN_MSG = lRTN_MSG & Chr(&HB)
                lRTN_MSG = lRTN_MSG & Chr(byte1)
                lRTN_MSG = lRTN_MSG & Chr(byte2)
                lRTN_MSG = lRTN_MSG & Chr(byte3)
                lRTN_MSG = lRTN_MSG & Chr(byte4)
            ElseIf bool = 2 Then
                lRTN_MSG = lRTN_MSG & Chr(&HD)
                lRTN_MSG = lRTN_MSG & data_Value(count)
                lRTN_MSG = lRTN_MSG & Chr(0)
            End If

        Next

        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lRTN_MSG = Replace(lRTN_MSG, Chr(&H10), crc_lhc)
        lRTN_MSG = Chr(&H10) & Chr(&H2) & lRTN_MSG & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((lRTN_MSG))
        lRTN_MSG = lRTN_MSG & Chr(crc_lo) & Chr(crc_hi)
        Write_Mul_value = lRTN_MSG
    End Function

    Public Function Write_value(ByVal slave_address As Integer, ByVal data_Value As String, ByVal MSD As Long, ByVal bool As Integer) As String

        Dim byte_lo As Single
        Dim byte_hi As Single

        byte_hi = MSD \ CLng(256)
        byte_lo = MSD - byte_hi * 256

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lRTN_MSG As String

        lRTN_MSG = Chr(slave_address) & Chr(ser)
        lRTN_MSG = lRTN_MSG & Chr("&HA0")
        SeqNo_16bit()
        lRTN_MSG = lRTN_MSG & Chr(seq_16_lo) & Chr(seq_16_hi)

        lRTN_MSG = lRTN_MSG & Chr("&HB") & Chr("&H" & 0)

        lRTN_MSG = lRTN_MSG & Chr("&H" & &H50) & Chr(version_hi) & Chr(version_lo) & Chr("&HFF")

        lRTN_MSG = lRTN_MSG & Chr(&H1)
        lRTN_MSG = lRTN_MSG & Chr(byte_lo)
        lRTN_MSG = lRTN_MSG & Chr(byte_hi)

        If bool = 1 Then
            If CInt(data_Value) > 0 Then
                lRTN_MSG = lRTN_MSG & Chr(&H9)
            Else
                lRTN_MSG = lRTN_MSG & Chr(&HA)
            End If
        ElseIf bool = 0 Then
            byte1 = 0
            byte2 = 0
            byte3 = 0
            byte4 = 0
            Call Double_TO_IEEE(data_Value)
            lRTN_MSG = lRTN_MSG & Chr(&HB)
            lRTN_MSG = lRTN_MSG & Chr(byte1)
            lRTN_MSG = lRTN_MSG & Chr(byte2)
            lRTN_MSG = lRTN_MSG & Chr(byte3)
            lRTN_MSG = lRTN_MSG & Chr(byte4)
        ElseIf bool = 2 Then
            lRTN_MSG = lRTN_MSG & Chr(&HD)
            lRTN_MSG = lRTN_MSG & data_Value
            lRTN_MSG = lRTN_MSG & Chr(0)
        End If

        'sets the FCS

        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lRTN_MSG = Replace(lRTN_MSG, Chr(&H10), crc_lhc)
        lRTN_MSG = Chr(&H10) & Chr(&H2) & lRTN_MSG & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((lRTN_MSG))
        lRTN_MSG = lRTN_MSG & Chr(crc_lo) & Chr(crc_hi)
        Write_value = lRTN_MSG
    End Function
    Public Function get_by_address(ByVal slave_address As Integer, ByVal MSD As Long) As String
        '*************************************************************************************************
        lFunCode = 0

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim r_msg As String
        r_msg = Chr(slave_address) & Chr(ser)
        r_msg = r_msg & Chr("&HA0")
        SeqNo_16bit()
        r_msg = r_msg & Chr(seq_16_hi) & Chr(seq_16_lo)
        r_msg = r_msg & Chr("&HB") & Chr("&H" & 0)

        r_msg = r_msg & Chr("&H0")
        r_msg = r_msg & Chr("&H" & 5)
        r_msg = r_msg & Chr("&HF9")
        r_msg = r_msg & Chr("&H" & 1)

        r_msg = r_msg & Chr(version_hi)
        r_msg = r_msg & Chr(version_lo)
        r_msg = r_msg & Chr("&HFF")


        r_msg = r_msg & Chr(&H1)
        Dim dint_val As Integer
        Dim cint_val As Integer

        dint_val = MSD \ 256
        cint_val = MSD - dint_val * 256
        r_msg = r_msg & Chr(cint_val) & Chr(dint_val)

        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        r_msg = Replace(r_msg, Chr(&H10), crc_lhc)
        r_msg = Chr(&H10) & Chr(&H2) & r_msg & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((r_msg))
        r_msg = r_msg & Chr(crc_lo) & Chr(crc_hi)
        get_by_address = r_msg

    End Function
    Private Sub Double_TO_IEEE(ByVal X As Double)
        Dim exp_val As Single
        exp_val = 1


        Dim Exponent As String
        Dim cnt As Integer
        Dim mantissa As String
        Dim str_bin_val As String
        Dim x1 As Double
        x1 = Math.Abs(X)

        If x1 > 0 Then
            If x1 > 1 Then
                Do While x1 >= 2
                    x1 = x1 / 2
                    exp_val = exp_val + 1
                Loop
            Else
                Do While x1 < 1
                    x1 = x1 * 2
                    exp_val = exp_val - 1
                Loop
            End If

            If x1 >= 1 Then
                x1 = x1 - 1
            End If

            Exponent = bin_8_bit(exp_val + 127 - 1)


            mantissa = ""
            For cnt = 1 To 23
                x1 = x1 * 2
                mantissa = mantissa & Int(x1)
                x1 = x1 - Int(x1)
            Next cnt

            str_bin_val = Exponent & mantissa

            If X > 0 Then
                str_bin_val = "0" & str_bin_val
            Else
                str_bin_val = "1" & str_bin_val
            End If
        Else
            str_bin_val = "00000000000000000000000000000000"
        End If
        byte4 = bin_to_dec(Mid(str_bin_val, 1, 8), 128)
        byte3 = bin_to_dec(Mid(str_bin_val, 9, 8), 128)
        byte2 = bin_to_dec(Mid(str_bin_val, 17, 8), 128)
        byte1 = bin_to_dec(Mid(str_bin_val, 25, 8), 128)



    End Sub


    Public Function MagnifyRes(ByVal Response As String, ByVal DTindex As Integer, ByRef DT_RTU As DataTable) As Integer
        Dim datIndex As Integer
        Dim ind As Integer
        Dim i As Integer
        Dim Res_str As String
        Dim dth_len As Integer
        Dim check_flag As Boolean
        Dim unit_leng As Integer
        Dim str_edl As String
        Dim edl As Integer, nme As Integer
        Dim hex_command_no As Integer
        Try


            If lFunCode = 4 Or lFunCode = 0 Or lFunCode = 2 Or lFunCode = 4 Then
                hex_command_no = 12
            ElseIf lFunCode = 13 Or lFunCode = 12 Then
                hex_command_no = 6 + 6 + 3
            End If
            dth_len = Len(Response) - 4
            nme = 0
            datIndex = 0
            Res_str = Response
            For ind = hex_command_no To dth_len
                If nme < Asc(Mid(Res_str, 11, 1)) Then
                    str_edl = bin_8_bit(Asc(Mid(Res_str, ind, 1)))
                    str_edl = StrReverse(str_edl)
                    edl = bin_to_int(Mid(str_edl, 1, 2))
                    If Hex(Asc(Mid(Res_str, ind, 1))) = "4" Then
                        OutSignal_desc = "Signal Not Found"
                        OutFloat_data = "???"
                        Outunit_desc = "???"
                        OutMSD = 0
                        OutDataType = "???"
                    ElseIf edl = 0 Then
                        ' logical value
                        Dim temp_val As String
                        temp_val = Mid(Res_str, ind, 10)
                        OutFloat_data = Logical_Data(temp_val)
                        If OutFloat_data Then
                            OutFloat_data = 1
                        Else
                            OutFloat_data = 0
                        End If
                        bool_val(DTindex) = OutFloat_data
                        OutFloat_data = Mid(Res_str, ind + 2, 6)
                        ind = ind + un_len + 3
                        check_flag = True
                        OutDataType = "Boolean"
                    ElseIf edl = 1 Then
                        'Analog value
                        Dim temp_val As String
                        temp_val = Mid(Res_str, ind, 13)
                        OutFloat_data = Analog_Data(temp_val)
                        ind = ind + 6 + un_len
                        check_flag = False
                        OutDataType = "Real"
                    ElseIf edl = 3 Then
                        'string 
                        unit_leng = InStr(ind, Res_str, Chr(0))
                        OutFloat_data = Mid(Res_str, ind + 1, unit_leng - (ind + 1))
                        Outunit_desc = ""
                        OutMSD = Asc(Mid(Res_str, unit_leng + 1, 1)) + (Asc(Mid(Res_str, unit_leng + 2, 1)) * 256)
                        check_flag = False
                        ind = unit_leng + 2
                        OutDataType = "String"
                    End If

                    If (ind >= Len(Res_str)) Then
                        Exit For
                    End If

                    If (Asc(Mid(Res_str, ind + 1, 1)) = 64) Then
                        edl = InStr(ind + 2, Res_str, Chr(0))
                    Else
                        edl = 0
                    End If


                    '64 for signal
                    If (Asc(Mid(Res_str, ind + 1, 1)) = 64) Then
                        If (edl = 0) Then
                            edl = dth_len - 1
                            OutSignal_desc = Mid(Res_str, ind + 1, edl - ind)
                        Else
                            OutSignal_desc = Mid(Res_str, ind + 1, edl - ind + 1)
                        End If
                        ind = edl
                    End If
                    DT_RTU.Rows(DTindex).Item(1) = OutSignal_desc
                    DT_RTU.Rows(DTindex).Item(2) = OutFloat_data
                    DT_RTU.Rows(DTindex).Item(3) = OutMSD
                    DT_RTU.Rows(DTindex).Item(4) = Outunit_desc
                    DT_RTU.Rows(DTindex).Item(5) = OutDataType
                    If (check_flag = True) Then
                        'unit desc
                        Dim unit_len As Integer
                        DT_RTU.Rows(DTindex).Item(6) = Mid(Res_str, edl + 1, 6)
                        unit_len = InStr(1, DT_RTU.Rows(DTindex).Item(6), Chr(0))
                        If (unit_len <> 0) Then
                            DT_RTU.Rows(DTindex).Item(6) = Mid(DT_RTU.Rows(DTindex).Item(6), 1, unit_len - 1)
                        End If

                        'Array data type 
                        Dim ind_array As Integer
                        DT_RTU.Rows(DTindex).Item(7) = Mid(Res_str, edl + 1 + 6, 6)
                        ind_array = InStr(1, DT_RTU.Rows(DTindex).Item(7), Chr(0))
                        If (ind_array <> 0) Then
                            DT_RTU.Rows(DTindex).Item(7) = Mid(DT_RTU.Rows(DTindex).Item(7), 1, ind_array - 1)
                        End If

                        ind = ind + 6 + 6
                    End If
                    If (check_flag = False) Then
                        DT_RTU.Rows(DTindex).Item(6) = ""
                        DT_RTU.Rows(DTindex).Item(7) = ""
                    End If

                End If
                nme = nme + 1
                DTindex = DTindex + 1
            Next
            MagnifyRes = 1

        Catch Ex As Exception
            MagnifyRes = 2
            Throw
        End Try
    End Function
    Public Function Logical_Data(ByVal strn As String) As Boolean
        '----------------------------------------------------------------------------
        ' Purpose: Function to get Logical Data
        ' Inputs : string (30 bytes)
        ' Outputs: Boolean Value
        '----------------------------------------------------------------------------
        Dim sig_value As String
        Dim Ret_Val As Boolean
        Dim strSignalType As String
        Try
            'Function to get Logical Data
            If Asc(Mid(strn, 1, 1)) = &H0 Then
                'LOGICAL(0)
                strSignalType = "Logical(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = &H4 Then
                'Logical Alarm(4)
                strSignalType = "Logical Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            'Logic Pin Status Tag (Tag C*/D* Descriptor char 4th;) :: C5/R00
            '0 Boolean Value
            sig_value = Val(Asc(Mid(strn, 2, 1)))
            'Detects whether value is zero or zero than value return is 1
            If sig_value = 0 Then
                Ret_Val = False
            Else
                Ret_Val = True
            End If
            'Unit Disc. characters
            Outunit_desc = Mid(strn, 3, un_len)
            'state variables
            OutMSD = Asc(Mid(strn, (3 + un_len), 1)) + (Asc(Mid(strn, (4 + un_len), 1)) * 256)
            'state variable tag(c5/r1)
            Return Ret_Val
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function Analog_Data(ByVal strn As String) As Double
        '----------------------------------------------------------------------------
        ' Purpose: Function to get Analog Data
        ' Inputs : string (30 bytes)
        ' Outputs: String Value
        '----------------------------------------------------------------------------
        Dim sig_value As String
        Dim hex_mant As String
        Dim strSignalType As String
        Try
            If Asc(Mid(strn, 1, 1)) = &H6 Then
                'ANALOG ALARM (6)
                strSignalType = "Analog Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = &H2 Then
                'ANALOG VALUE (2)
                strSignalType = "Analog(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = &H32 Then
                'SYSTEM SIGNAL (50)
                strSignalType = "System Signal(" & Asc(Mid(strn, 1, 1)) & ")"
            Else
                'UNKNOWN
                strSignalType = "Unknown(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            'IEEE fromat
            'Analog value
            sig_value = ""

            hex_mant = bin_8_bit(Asc(Mid(strn, 5, 1)))
            sig_value = sig_value & hex_mant
            hex_mant = bin_8_bit(Asc(Mid(strn, 4, 1)))
            sig_value = sig_value & hex_mant
            hex_mant = bin_8_bit(Asc(Mid(strn, 3, 1)))
            sig_value = sig_value & hex_mant
            hex_mant = bin_8_bit(Asc(Mid(strn, 2, 1)))
            sig_value = sig_value & hex_mant

            'Unit desc. char 8 (or sign code)
            Outunit_desc = Mid(strn, 6, un_len)
            'state Variable tag c5/r1
            OutMSD = Asc(Mid(strn, (6 + un_len), 1)) + (Asc(Mid(strn, (7 + un_len), 1)) * 256)
            Return Math.Round(IEEE_32(sig_value), common.Precision)

        Catch ex As Exception
            Throw
        End Try
    End Function
    '=========================================================================================
    ' Function: Get_Archive_no_of_rec
    ' Purpose : to get no of records from archive
    ' Input :1 Signal type,    3 Archive no
    ' returns  message for archive data ***function code =12***
    '=========================================================================================

    Public Function Get_Archive_no_of_rec(ByVal slave_address As Integer, ByVal arc_no As Integer) As String


        ''Current PIP adr    ::::      DLE STX ADF SEQF DLE D1F HTOS HR EOR MPLX PRA DLE ETX CRCLO CRCHI
        ''PIP STATUS :: Hex(0C3)  E3- Disabled bit Hex(40)                                              
        ''Table ::0xF1                                                                                  
        ''Ent :: 0xB5

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lrc_msg As String
        lrc_msg = Chr(slave_address) & Chr(ser)
        lrc_msg = lrc_msg & Chr("&HA0")
        SeqNo_16bit()
        lrc_msg = lrc_msg & Chr(seq_16_lo) & Chr(seq_16_hi)
        lrc_msg = lrc_msg & Chr(&HB)
        lrc_msg = lrc_msg & Chr("&H" & 0)
        lrc_msg = lrc_msg & ChrW("&H" & 70)
        lrc_msg = lrc_msg & ChrW("&H" & 7)
        lrc_msg = lrc_msg & ChrW("&H" & 4)
        lrc_msg = lrc_msg & Chr(arc_no)
        lrc_msg = lrc_msg & ChrW("&H" & 0)

        'sets the FCS
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lrc_msg = Replace(lrc_msg, Chr(&H10), crc_lhc)
        lrc_msg = Chr(&H10) & Chr(&H2) & lrc_msg
        lrc_msg = lrc_msg & Chr(&H10) & Chr(&H3)
        '********************************************
        'Sets CRC_CCITT code
        calculate_crc_CCITT((lrc_msg))
        lrc_msg = lrc_msg & Chr(crc_lo) & Chr(crc_hi)
        Get_Archive_no_of_rec = lrc_msg

    End Function

    Private Sub calculate_crc_CCITT(ByVal Msg As String)
        state = 1
        Dim cnt As Long
        cnt = Len(Msg)
        Dim crc_res As Long
        crc_res = 0
        crc_res = BLKCRC(Msg, cnt)
        crc_hi = crc_res \ 256
        crc_lo = crc_res - crc_hi * 256
    End Sub

    Public Function Get_Archive_Defination(ByVal node_no As Integer, ByVal arc_no As Integer, ByVal star As Integer) As String
        ''RTU pa pb pc Ta Te Td
        ''Current PIP adr    ::::      DLE STX ADF SEQF DLE D1F HTOS HR EOR MPLX PRA DLE ETX CRCLO CRCHI


        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lrc_msg As String
        lrc_msg = Chr(node_no) & Chr(ser)
        lrc_msg = lrc_msg & Chr("&HA0")
        SeqNo_16bit()
        lrc_msg = lrc_msg & Chr(seq_16_lo) & Chr(seq_16_hi)
        lrc_msg = lrc_msg & Chr(&HB)
        lrc_msg = lrc_msg & Chr("&H" & 0)
        lrc_msg = lrc_msg & Chr("&H" & 70)
        lrc_msg = lrc_msg & Chr(&H7)
        lrc_msg = lrc_msg & Chr(&H2)
        lrc_msg = lrc_msg & Chr(arc_no)
        lrc_msg = lrc_msg & Chr(0)
        lrc_msg = lrc_msg & Chr(star)
        lrc_msg = lrc_msg & Chr(0)
        lrc_msg = lrc_msg & Chr(&H3)
        'sets the FCS
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lrc_msg = Replace(lrc_msg, Chr(&H10), crc_lhc)
        lrc_msg = Chr(&H10) & Chr(&H2) & lrc_msg
        lrc_msg = lrc_msg & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc_CCITT((lrc_msg))
        lrc_msg = lrc_msg & Chr(crc_lo) & Chr(crc_hi)
        Get_Archive_Defination = lrc_msg

    End Function
    Public Function Get_Archive_Data(ByVal slave_address As Integer, ByVal arc_no As Integer, ByVal star As Integer) As String
        ''Current PIP adr    ::::      DLE STX ADF SEQF DLE D1F HTOS HR EOR MPLX PRA DLE ETX CRCLO CRCHI

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lrc_msg As String
        lrc_msg = Chr(slave_address) & Chr(ser)
        lrc_msg = lrc_msg & Chr("&HA0")
        SeqNo_16bit()
        lrc_msg = lrc_msg & Chr(seq_16_lo) & Chr(seq_16_hi)
        lrc_msg = lrc_msg & Chr(&HB) & Chr(0)
        lrc_msg = lrc_msg & Chr("&H" & 70)
        lrc_msg = lrc_msg & Chr(&H7)
        lrc_msg = lrc_msg & Chr(&H7)
        lrc_msg = lrc_msg & Chr(arc_no)
        Dim x1, X2 As Integer
        x1 = CInt(star \ 256)
        X2 = CInt(star - (256 * x1))
        lrc_msg = lrc_msg & Chr(0)
        lrc_msg = lrc_msg & Chr(X2)
        lrc_msg = lrc_msg & Chr(x1)

        lrc_msg = lrc_msg & Chr(NME)

        'sets the FCS
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lrc_msg = Replace(lrc_msg, Chr(&H10), crc_lhc)
        lrc_msg = Chr(&H10) & Chr(&H2) & lrc_msg
        lrc_msg = lrc_msg & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc_CCITT((lrc_msg))
        lrc_msg = lrc_msg & Chr(crc_lo) & Chr(crc_hi)
        Get_Archive_Data = lrc_msg

    End Function
    Public Function Analog_arc(ByVal strn As String) As Double
        Try
            Dim sig_value As String
            Dim hex_mant As String
            'Analog value
            sig_value = ""
            hex_mant = bin_8_bit(Asc(Mid(strn, 4, 1)))
            sig_value = sig_value & hex_mant
            hex_mant = bin_8_bit(Asc(Mid(strn, 3, 1)))
            sig_value = sig_value & hex_mant
            hex_mant = bin_8_bit(Asc(Mid(strn, 2, 1)))
            sig_value = sig_value & hex_mant
            hex_mant = bin_8_bit(Asc(Mid(strn, 1, 1)))
            sig_value = sig_value & hex_mant
            Return IEEE_32(sig_value)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function Get_audit(ByVal node_no As Integer, ByVal sec_hi As Integer, ByVal sec_lo As Integer, ByVal start_hi As Integer, ByVal start_lo As Integer) As String
        ''RTU pa pb pc Ta Te Td
        ''Current PIP adr    ::::      DLE STX ADF SEQF DLE D1F HTOS HR EOR MPLX PRA DLE ETX CRCLO CRCHI
        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1

        Dim lrc_msg As String
        lrc_msg = lrc_msg & Chr(node_no) & Chr(ser) & Chr("&HA0")
        SeqNo_16bit()
        lrc_msg = lrc_msg & Chr(seq_16_lo) & Chr(seq_16_hi)
        lrc_msg = lrc_msg & Chr(&HB) & Chr("&H" & 0)
        lrc_msg = lrc_msg & Chr("&H" & 70)
        lrc_msg = lrc_msg & Chr(&H3)

        lrc_msg = lrc_msg & Chr(&H5)
        lrc_msg = lrc_msg & ChrW(sec_lo)
        lrc_msg = lrc_msg & ChrW(sec_hi)
        lrc_msg = lrc_msg & ChrW(0)
        lrc_msg = lrc_msg & ChrW(NME)

        lrc_msg = lrc_msg & ChrW(start_lo)
        lrc_msg = lrc_msg & ChrW(start_hi)

        'sets the FCS

        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lrc_msg = Replace(lrc_msg, Chr(&H10), crc_lhc)
        lrc_msg = Chr(&H10) & Chr(&H2) & lrc_msg
        lrc_msg = lrc_msg & Chr(&H10) & Chr(&H3)
        calculate_crc_CCITT((lrc_msg))
        lrc_msg = lrc_msg & Chr(crc_lo) & Chr(crc_hi)
        Get_audit = lrc_msg


    End Function

    Public Function Write_value_str(ByVal slave_address As Integer, ByVal data_Value As String, ByVal MSD As Long, ByVal bool As Integer) As String

        Dim byte_lo As Single
        Dim byte_hi As Single

        byte_hi = MSD \ CLng(256)
        byte_lo = MSD - byte_hi * 256

        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        Dim lRTN_MSG As String

        lRTN_MSG = Chr(slave_address) & Chr(ser)
        lRTN_MSG = lRTN_MSG & Chr("&HA0")
        SeqNo_16bit()
        lRTN_MSG = lRTN_MSG & Chr(seq_16_lo) & Chr(seq_16_hi)

        lRTN_MSG = lRTN_MSG & Chr("&HB") & Chr("&H" & 0)

        lRTN_MSG = lRTN_MSG & Chr("&H" & &H50) & Chr(version_hi) & Chr(version_lo) & Chr("&HFF")


        lRTN_MSG = lRTN_MSG & Chr(&H1)
        lRTN_MSG = lRTN_MSG & Chr(byte_lo)
        lRTN_MSG = lRTN_MSG & Chr(byte_hi)

        lRTN_MSG = lRTN_MSG & Chr(&HD)
        lRTN_MSG = lRTN_MSG & data_Value
        lRTN_MSG = lRTN_MSG & Chr(0)
        'sets the FCS

        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        System.Windows.Forms.Application.DoEvents()
        lRTN_MSG = Replace(lRTN_MSG, Chr(&H10), crc_lhc)
        lRTN_MSG = Chr(&H10) & Chr(&H2) & lRTN_MSG & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc((lRTN_MSG))
        lRTN_MSG = lRTN_MSG & Chr(crc_lo) & Chr(crc_hi)
        Write_value_str = lRTN_MSG

    End Function
    Public Function bin_to_int(ByVal data As String) As Double
        Dim int_data As Double
        Dim cnt As Integer
        Dim i As Integer
        int_data = 0
        Dim rev_data As String
        rev_data = StrReverse(data)
        For cnt = 0 To Len(rev_data) - 1
            int_data = int_data + (Mid(rev_data, cnt + 1, 1) * (2 ^ cnt))
        Next
        bin_to_int = int_data
    End Function
    Public Function Get_Archive_DataByDate(ByVal node_no As Integer, ByVal Arc_No As Integer, ByVal star As Integer, ByVal dt As Date) As String
        Dim dHigh As Integer
        Dim dLow As Integer
        Dim Days As Integer
        Dim lWriteMsg As String

        Dim st_dt As Date
        st_dt = New Date(1976, 12, 31)

        Dim X, num1, num2 As Integer
        If ser = 255 Then
            ser = 0
        End If
        ser = ser + 1
        lWriteMsg = Chr(node_no) & Chr(ser)
        lWriteMsg = lWriteMsg & Chr("&HA0")
        SeqNo_16bit()
        lWriteMsg = lWriteMsg & Chr(seq_16_lo) & Chr(seq_16_hi)
        lWriteMsg = lWriteMsg & Chr(&HB) & Chr(0)
        lWriteMsg = lWriteMsg & Chr("&H" & 70)
        lWriteMsg = lWriteMsg & Chr(&H7)
        lWriteMsg = lWriteMsg & Chr(&H6)
        lWriteMsg = lWriteMsg & Chr(Arc_No)
        dLow = CInt(star \ 256)
        dHigh = CInt(star - (256 * dLow))
        lWriteMsg = lWriteMsg & Chr(0)
        Days = DateDiff(DateInterval.Day, st_dt, dt)

        X = (Days \ 256)

        num1 = Days - (256 * X)
        num2 = 0
        lWriteMsg = lWriteMsg & Chr(num1) & Chr(X) & Chr(num2) & Chr(num2)

        'sets the FCS
        Dim crc_lhc As String
        crc_lhc = Chr(&H10) & Chr(&H10)
        lWriteMsg = Replace(lWriteMsg, Chr(&H10), crc_lhc)
        lWriteMsg = Chr(&H10) & Chr(&H2) & lWriteMsg
        lWriteMsg = lWriteMsg & Chr(&H10) & Chr(&H3)
        'sets the CRC code
        calculate_crc_CCITT((lWriteMsg))
        lWriteMsg = lWriteMsg & Chr(crc_lo) & Chr(crc_hi)
        Get_Archive_DataByDate = lWriteMsg
    End Function
End Class
