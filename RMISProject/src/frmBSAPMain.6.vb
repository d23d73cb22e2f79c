' Talks to a Bristol BSAP RTU through the serial object objComm and decodes the raw byte strings
' it returns. Check_NeedPoll and UP_ACK_Routing send follow-up commands built by obj. Their
' replies go to the log, and Check_NeedPoll also stores its reply in G_Response. CollectCoilList
' reads parameter rows and the matching list number from the database, sets the shared address
' range fields (start_no, end_no, Next_Add_*) and then calls ReqResp. MonitorData runs the
' periodic cycle: it calls CollectData for several lists and then raises showDis. The parsers
' share form fields such as un_len, unit_desc and MSD, so un_len must be set before a logical
' value is decoded.
Imports RMISProject.BSAPCommon
Imports CommonLib.CommonSubroutine
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports CommonControls
Imports System.IO
Imports System.Threading
Imports CommonInstrument
Imports CommonInstrument.CommInstrument
Imports CommonInstrument.CommInstrument.Connection_Type
Imports System.Management

Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared event raised by MonitorData after its collection steps. During the handlers all_aga
    ''' is True, and it is set back to False afterwards.
    ''' </summary>
    Public Shared Event showDis As showDisEventHandler

    'Use for Bristol Type
    Public Function Logical_Data(ByVal strn As String) As Boolean
        Dim Log_Str As Boolean
        Dim Nature As String
        Try
            ' The first byte is a type code: 0 means a plain logical and 4 a logical alarm. Nature
            ' is only built locally and is not returned.
            If Asc(Mid(strn, 1, 1)) = 0 Then
                Nature = "Logical(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 4 Then
                Nature = "Logical Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            ' Any nonzero state byte becomes True when it is converted to Boolean.
            Log_Str = Val(Asc(Mid(strn, 2, 1)))
            ' The unit text runs for the shared length un_len, starting at byte 3. It is written
            ' to the shared unit_desc field.
            unit_desc = Mid(strn, 3, un_len)
            ' MSD is a little-endian word stored right after the unit text. For example, bytes
            ' &H10 then &H02 give 16 + 2*256 = 528.
            MSD = Asc(Mid(strn, 3 + un_len, 1)) + (Asc(Mid(strn, 4 + un_len, 1)) * 256)
            Logical_Data = Log_Str
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Dim Command As String
        Dim Str_char5 As String
        Try
            Str_char5 = Mid(Response, 5, 1) 'Ckeck Status Byte
            ' The empty check comes first because Asc throws on an empty string when the response
            ' is shorter than five bytes.
            If Str_char5 <> "" AndAlso Asc(Str_char5) = &H86 Then           ' Need Poll Bit

                Command = obj.POLL_RTU_New(CInt(slaveaddress))
                LogGen(Command, "Check need Pol Req")            'Poll Command
                objComm.Output = Command           'Poll Command
                Response = ""
                ' Waits through up to six read attempts (i = 0 to 5), pausing wait_time before
                ' each one, and stops as soon as any input arrives.
                Dim i As Integer = 0
                Do While Len(Response) <= 0 And i <= 5
                    Application.DoEvents()
                    wait_for_milli_seconds(wait_time)
                    Response = objComm.Input
                    Application.DoEvents()
                    i = i + 1
                Loop
                ' Appends whatever has arrived since the loop ended, so a reply split across reads
                ' is kept whole.
                Response = Response & objComm.Input
                LogGen(Response, "Check need Pol Response")
                ' Response is passed ByVal, so the caller gets the poll reply only through
                ' G_Response.
                G_Response = Response
                Check_NeedPoll = True
            Else
                Check_NeedPoll = False
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Sub UP_ACK_Routing()
        Dim Response As String
        Dim command As String
        Try
            command = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(command, "Up Ack Request")
            objComm.Output = command			'Up Ack Command
            Response = ""
            ' Spins until wait_for_milli_seconds returns a value other than False. Then it reads
            ' the input once, and that input is only logged.
            Do While wait_for_milli_seconds(wait_time) = False
            Loop
            Response = objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub CollectCoilList(ByVal refno As Integer, Optional ByVal subtag As Integer = 0)
        Dim ds As DataSet
        Dim itemp As Integer
        Dim stream As Integer
        Try
            '*** Get the list no of Coil for Stream 1 ***
            All_Data = False
            ' These flags and the new table are set before the connection check, so they change
            ' even when nothing is requested.
            CoilLst = True
            ParaDt55 = New DataTable
            If connected = False Then Exit Sub

            If refno = 2 Then
                ' With more than one stream, the DI/DO slot nodes always use stream 1 and its AGA
                ' type. Every other node takes the stream number from its grandparent's tag.
                If no_of_stream > 1 And (common.Node.Tag.ToString = "DI/DO Slot-1" Or common.Node.Tag.ToString = "DI/DO Slot-2") Then
                    stream = 1
                    AgaType = Aga_stream(0)
                Else
                    stream = common.Node.Parent.Parent.Tag.ToString
                End If
                ' The order-by column is address, so row 0 holds the lowest address and the last
                ' row holds the highest.
                ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=" & CStr(CInt(AgaType)) & " and RefNo=" & refno & " and subtag = " & subtag & " and fk_bristoltypeid=" & BristolType & " ", "address")

                For itemp = 0 To ds.Tables(0).Columns.Count - 1
                    ParaDt55.Columns.Add(ds.Tables(0).Columns(itemp).ColumnName.ToString)
                Next
                ParaDt55.Columns.Add("MSD")
                ParaDt55 = ds.Tables(0)
                ParaDr = ParaDt55.Select
                ' Rows are ordered by address, so the first and last rows give the lowest and
                ' highest address. A query with no rows reads no list.
                If ParaDt55.Rows.Count > 0 Then
                    start_no = ParaDt55.Rows(0)("address")
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address")
                End If
                ' Aga_stream is zero-based while stream numbers start at 1, hence stream - 1.
                LstDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & stream & " and aga = " & Aga_stream(stream - 1) & "", "")
                ' A request is sent only when both the stream row and at least one parameter row
                ' exist. Otherwise only the shared fields above have changed.
                If LstDs.Tables(0).Rows.Count > 0 And ParaDt55.Rows.Count > 0 Then
                    Lst2 = LstDs.Tables(0).Rows(0)("List2")
                    LstNo = Lst2
                    want_signal_name = True
                    want_units = True
                    start_no = ParaDt55.Rows(0)("address")
                    Rec_Para_count = start_no
                    ' Splits the start address by 256. For example, start_no = 300 gives
                    ' Next_Add_Lo = 1 and Next_Add_Hi = 44.
                    Next_Add_Lo = start_no \ 256
                    Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                    start_count = start_no
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address")
                    end_count = end_no
                    ReqResp(LstNo)
                End If
            ElseIf refno = 4 Then 'diff transmitter
                ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=3 and RefNo=" & refno & " and subtag = " & subtag & " and fk_bristoltypeid=" & BristolType & " ", "address")

                For itemp = 0 To ds.Tables(0).Columns.Count - 1
                    ParaDt55.Columns.Add(ds.Tables(0).Columns(itemp).ColumnName.ToString)
                Next
                ParaDt55.Columns.Add("MSD")
                ParaDt55 = ds.Tables(0)
                ParaDr = ParaDt55.Select
                If ParaDt55.Rows.Count > 0 Then
                    start_no = ParaDt55.Rows(0)("address")
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address")
                End If
                stream = 1
                LstDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & stream & " and aga = " & Aga_stream(stream - 1) & "", "")
                If LstDs.Tables(0).Rows.Count > 0 And ParaDt55.Rows.Count > 0 Then
                    Lst4 = LstDs.Tables(0).Rows(0)("List4")
                    LstNo = Lst4
                    want_signal_name = True
                    want_units = True
                    start_no = ParaDt55.Rows(0)("address")
                    Rec_Para_count = start_no
                    Next_Add_Lo = start_no \ 256
                    Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                    start_count = start_no
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address")
                    end_count = end_no

                    ' A List4 value of 0 falls back to list 125 before the request is sent.
                    If LstNo = 0 Then LstNo = 125
                    ReqResp(LstNo)
                End If
            ElseIf refno = 6 Then  'Temperature
                ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=3 and RefNo=" & refno & " and subtag = " & subtag & " and fk_bristoltypeid=" & BristolType & " ", "address")

                For itemp = 0 To ds.Tables(0).Columns.Count - 1
                    ParaDt55.Columns.Add(ds.Tables(0).Columns(itemp).ColumnName.ToString)
                Next
                ParaDt55.Columns.Add("MSD")
                ParaDt55 = ds.Tables(0)
                ParaDr = ParaDt55.Select
                If ParaDt55.Rows.Count > 0 Then
                    start_no = ParaDt55.Rows(0)("address")
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address")
                End If
                stream = 1
                LstDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & stream & " and aga = " & Aga_stream(stream - 1) & "", "")
                If LstDs.Tables(0).Rows.Count > 0 And ParaDt55.Rows.Count > 0 Then
                    Lst6 = LstDs.Tables(0).Rows(0)("List6")
                    LstNo = Lst6
                    want_signal_name = True
                    want_units = True
                    start_no = ParaDt55.Rows(0)("address")
                    Rec_Para_count = start_no
                    Next_Add_Lo = start_no \ 256
                    Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                    start_count = start_no
                    end_no = ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address")
                    end_count = end_no
                    ReqResp(LstNo)
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Releases the shared arrays filled during collection so that they can be rebuilt on the next
    ''' read.
    ''' </summary>
    Public Sub disposeVar()
        para_val = Nothing
        msd_val = Nothing
        signal_name = Nothing
        unit_str = Nothing
    End Sub
    ''' <summary>
    ''' Decodes one value from an address-read reply and returns it as text. The reply's type bits
    ''' choose between logical, analog and enumerated decoding.
    ''' </summary>
    Public Function MagnifyAddressResponse(ByVal response As String) As String
        Dim response_len As Integer
        Dim temp_value As String
        Dim msd_word As Long
        Dim idx As Integer
        Dim idx2 As Integer
        Dim idx3 As Integer
        Dim uom_len As Integer = 6
        Dim Temp_Res As String
        Dim byte_Str As String
        Dim tempstr2 As String
        Dim tempstr3 As String
        Dim unit_text As String
        Dim bin_val As Integer

        Try
            Temp_Res = response
            ' The tenth byte decides whether the value data starts at byte 13 or at byte 12.
            If Hex(Asc(Mid(Temp_Res, 10, 1))) = &H50 Then
                idx = 13
            Else
                idx = 12
            End If
            response_len = Len(response) - 4 'Remove Check sum and Enter

            ' The first two characters of the reversed 8-bit string form the type code. 0 is
            ' logical, 1 is analog and 3 is enumerated. For any other code temp_value stays
            ' unassigned and Nothing is returned.
            tempstr3 = obj.bin_8_bit(Asc(Mid(Temp_Res, idx, 1)))
            tempstr3 = StrReverse(tempstr3)
            bin_val = obj.bin_to_int(Mid(tempstr3, 1, 2))

            If bin_val = 0 Then
                byte_Str = Mid(Temp_Res, idx, 10)
                ' Logical_Data also overwrites unit_desc and MSD as a side effect. Its Boolean
                ' result is normalised here to "1" or "0".
                temp_value = Logical_Data(byte_Str)
                If CBool(temp_value) = True Then
                    temp_value = 1
                Else
                    temp_value = 0
                End If
                idx = idx + 3 + uom_len
            ElseIf bin_val = 1 Then        'alnlog
                byte_Str = Mid(Temp_Res, idx, 13)
                temp_value = Analog_Data(byte_Str)
                idx = idx + 6 + uom_len
            ElseIf bin_val = 3 Then 'enumtype
                'Find 0x00
                '7 00 20 00 0D A0 1F 61 43 50 49 0D
                idx2 = InStr(idx, Temp_Res, Chr(0), CompareMethod.Binary)
                ' If no zero byte is found, InStr returns 0, the length passed to Mid is negative,
                ' and Mid throws. The Catch block rethrows that error.
                temp_value = Mid(Temp_Res, idx + 1, idx2 - (idx + 1))
                tempstr2 = ""
                msd_word = Asc(Mid(Temp_Res, idx2 + 1, 1)) + Asc(Mid(Temp_Res, idx2 + 2, 1)) * 256
                idx3 = InStr(idx2 + 3, Temp_Res, Chr(0), CompareMethod.Binary)
                unit_text = Mid(Temp_Res, idx2 + 3, idx3 - (idx2 + 3))
            End If

            If idx < Len(Temp_Res) Then
                idx2 = InStr(idx + 3, Temp_Res, Chr(0), CompareMethod.Binary)
            End If

            MagnifyAddressResponse = temp_value
            Exit Function
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Runs one monitoring pass. It steps the progress bar and picks the meter diagram for the AGA
    ''' type. When IsMonitor is set, it collects lists and then restarts Timer1 for the next pass.
    ''' </summary>
    Public Sub MonitorData()
        Try
            prg.Visible = True
            ' The tree stays disabled during the pass so that the selected node, whose tags supply
            ' AgaType, cannot change mid-collection.
            trvNode.Enabled = False
            Application.DoEvents()

            prg.Value = 0
            ' Each step adds 5 to the bar, and the bar restarts from zero once it reaches Maximum.
            prg.Value = prg.Value + 5
            If IsMonitor Then
                ' In monitor mode the AGA type comes from the first child node's tag. The checks
                ' below compare it as the text "7", "9" or "3".
                AgaType = common.Node.Nodes(0).Tag.ToString
            End If
            If prg.Value = prg.Maximum Then prg.Value = 0
            prg.Value = prg.Value + 5

            If AgaType = "7" Or AgaType = "9" Then
                PictureBox1.Image = My.Resources.Linear_MR
                Application.DoEvents()
            ElseIf AgaType = "3" Then
                PictureBox1.Image = My.Resources.Diff_MR
                Application.DoEvents()
            End If

            all_aga = False
            ' all_aga is False while MeterVal and the collection calls run, and it becomes True
            ' only around the event.
            ParaDt = MeterVal()
            refno = 1
            Application.DoEvents()
            If prg.Value = prg.Maximum Then prg.Value = 0
            prg.Value = prg.Value + 5
            If IsMonitor Then
                ' List 1 is collected four times, with tag_no and then with the fixed tags 18, 25
                ' and 5.
                CollectData(refno, tag_no)   ' collecting list1
            End If
            If prg.Value = prg.Maximum Then prg.Value = 0
            prg.Value = prg.Value + 5
            If IsMonitor Then
                CollectData(refno, 18)   ' collecting list1
            End If


            If prg.Value = prg.Maximum Then prg.Value = 0
            prg.Value = prg.Value + 5
            If IsMonitor Then
                CollectData(refno, 25)   ' collecting list1
            End If


            If prg.Value = prg.Maximum Then prg.Value = 0
            prg.Value = prg.Value + 5
            If IsMonitor Then
                CollectData(refno, 5)  'collecting List
            End If


            all_aga = True

            If prg.Value = prg.Maximum Then prg.Value = 0
            prg.Value = prg.Value + 5

            ' The event is raised whether or not IsMonitor was set, so handlers may display data
            ' from an earlier pass.
            RaiseEvent showDis()

            Application.DoEvents()
            prg.Value = prg.Maximum
            prg.Visible = False
            If IsMonitor Then
                Timer1.Enabled = True
                Timer1.Start()
            End If
            all_aga = False
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
