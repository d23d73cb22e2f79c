' Loads parameter tables for a Bristol type from the database and polls a device over the shared
' serial link for one list of values. The DataTable functions each run one filtered query and
' return its first table. CollectData selects parameter rows from ParaDt by sub-tag and reference
' number into ParaDr. getListNo turns those rows into a list number plus start and end addresses,
' and ReqResp then requests that list block by block until the reply's next address passes the
' end, handing each reply to MagnifyResponse. These methods share form-level fields such as
' ParaDr, refno, Next_Add_Hi, Next_Add_Lo, end_no and All_Data, so they must run in that order.
Imports System.Data.OleDb
Imports RMISConstant
Imports System.Data
Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form


    Function MeterVal() As DataTable

        Dim dt As New DataTable
        Dim ds As DataSet
        Dim i As Integer
        Dim pp As New ArrayList
        Try
            If AgaType = "3" Then
                pp.Add("@bristolType")
                pp.Add(BristolType)

                ds = DAL.MakeQuery(QAGA3, pp)
                For i = 0 To ds.Tables(0).Columns.Count - 1
                    dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
                Next

                dt.Columns.Add("MSD")
                dt.Columns.Add("Value")
                dt.Columns.Add("SignalName")

                ' dt is replaced by the query's first table, so the caller gets that table's own
                ' columns and rows.
                dt = ds.Tables(0)
                ' tag_no is 14 here, 15 for AGA 7 and 16 for both 9 and 11, and it is written only
                ' after the query succeeds.
                tag_no = 14
                Return dt
            ElseIf AgaType = "7" Then
                pp.Add("@bristolType")
                pp.Add(BristolType)
                ds = DAL.MakeQuery(QAGA7, pp)
                For i = 0 To ds.Tables(0).Columns.Count - 1
                    dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
                Next

                dt.Columns.Add("MSD")

                dt = ds.Tables(0)
                tag_no = 15
                Return dt
            ElseIf AgaType = "9" Then
                pp.Add("@bristolType")
                pp.Add(BristolType)
                ds = DAL.MakeQuery(QAGA9, pp)
                For i = 0 To ds.Tables(0).Columns.Count - 1
                    dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
                Next

                dt.Columns.Add("MSD")

                dt = ds.Tables(0)
                tag_no = 16
                Return dt
            ElseIf AgaType = "11" Then
                pp.Add("@bristolType")
                pp.Add(BristolType)
                ds = DAL.MakeQuery(QAGA11, pp)
                For i = 0 To ds.Tables(0).Columns.Count - 1
                    dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
                Next

                dt.Columns.Add("MSD")

                dt = ds.Tables(0)
                tag_no = 16
                Return dt

            End If


        Catch ex As Exception

            ' A bare Throw keeps the original stack trace, so query failures reach the caller
            ' unchanged.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the TBLAGAPARAMETER rows for AGA 3, sub-tag 38 and the current BristolType, passing
    ''' Address as the last argument. The four functions below follow the same pattern with other
    ''' sub-tags.
    ''' </summary>
    Function SMSVal() As DataTable

        Dim dt As New DataTable
        Dim ds As DataSet
        Dim i As Integer
        Dim pp As New ArrayList
        Try

            ' BristolType is concatenated straight into the filter text, so it must hold a plain
            ' number for the condition to parse.
            ds = DAL.MakeSelectQuery(TBLAGAPARAMETER, "aga=3 and SubTag=38 and fk_bristolTypeId=" & BristolType & "", "Address")

            For i = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
            Next

            dt.Columns.Add("MSD")

            dt = ds.Tables(0)

            Return dt

        Catch ex As Exception

            Throw
        End Try
    End Function
    ''' <summary>
    ''' Same query as SMSVal, for sub-tag 23.
    ''' </summary>
    Function IOSelectionVal() As DataTable

        Dim dt As New DataTable
        Dim ds As DataSet
        Dim i As Integer
        Dim pp As New ArrayList
        Try

            ds = DAL.MakeSelectQuery(TBLAGAPARAMETER, "aga=3 and SubTag=23 and fk_bristolTypeId=" & BristolType & "", "Address")

            For i = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
            Next

            dt.Columns.Add("MSD")

            dt = ds.Tables(0)

            Return dt

        Catch ex As Exception

            Throw
        End Try
    End Function
    ''' <summary>
    ''' Same query as SMSVal, for sub-tag 42.
    ''' </summary>
    Function LiveIOVal() As DataTable

        Dim dt As New DataTable
        Dim ds As DataSet
        Dim i As Integer
        Dim pp As New ArrayList
        Try

            ds = DAL.MakeSelectQuery(TBLAGAPARAMETER, "aga=3 and SubTag=42 and fk_bristolTypeId=" & BristolType & "", "Address")

            For i = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
            Next

            dt.Columns.Add("MSD")

            dt = ds.Tables(0)

            Return dt

        Catch ex As Exception

            Throw
        End Try
    End Function


    ''' <summary>
    ''' Same query as SMSVal, for sub-tag 43.
    ''' </summary>
    Function IOSummary() As DataTable

        Dim dt As New DataTable
        Dim ds As DataSet
        Dim i As Integer
        Dim pp As New ArrayList
        Try

            ds = DAL.MakeSelectQuery(TBLAGAPARAMETER, "aga=3 and SubTag=43 and fk_bristolTypeId=" & BristolType & "", "Address")

            For i = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
            Next

            dt.Columns.Add("MSD")

            dt = ds.Tables(0)

            Return dt

        Catch ex As Exception

            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same query as SMSVal, for sub-tag 41.
    ''' </summary>
    Function StreamSelectionVal() As DataTable

        Dim dt As New DataTable
        Dim ds As DataSet
        Dim i As Integer
        Dim pp As New ArrayList
        Try

            ds = DAL.MakeSelectQuery(TBLAGAPARAMETER, "aga=3 and SubTag=41 and fk_bristolTypeId=" & BristolType & "", "Address")

            For i = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString)
            Next

            dt.Columns.Add("MSD")

            dt = ds.Tables(0)

            Return dt

        Catch ex As Exception

            Throw
        End Try
    End Function
    ''' <summary>
    ''' Does nothing while the link is off-line. Otherwise it loads ParaDr with the parameter rows
    ''' matching TagNo and ref and, when any match, passes ref on to getListNo.
    ''' </summary>
    Public Sub CollectData(ByVal ref As Integer, ByVal TagNo As Integer)


        Try

            If connected = True Then
                ' All_Data is cleared so that ReqResp starts a fresh multi-block read.
                All_Data = False
                ' Wraps the progress bar before it can go past Maximum, which would throw. With
                ' Maximum 100 and Value 95, 95 + 5 >= 100 resets it to 0, and it then shows 5.
                If Prg1.Value + 5 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 5

                ParaDr = ParaDt.Select("(SubTag=" & TagNo & ") and Refno=" & ref & "")

                If ParaDr.Length > 0 Then
                    ' refno is kept in a field because ReqResp reads it to decide when the read is
                    ' complete.
                    refno = ref
                    ' Without MICROFLOW, MagnifyResponse finds each record's row by CTag.
                    CTag = TagNo
                    getListNo(refno)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Handles only ref values 1, 3 and 5. Each reads a list number from TBLSTREAM, takes start and
    ''' end addresses and view indexes from the first and last ParaDr rows, and calls ReqResp. Any
    ''' other ref returns without polling.
    ''' </summary>
    Function getListNo(ByVal ref As Integer)
        Dim sql As String
        Try
            sql = "Min(viewindex)"

            If Prg1.Value + 5 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value += 5

            If ref = 1 Then
                ' With several streams and an AI/AO slot node selected, stream 1 and its AGA type
                ' are forced. Otherwise the current streamNo picks the AGA type from Aga_stream,
                ' which is zero-based.
                If no_of_stream > 1 And (Node.Tag.ToString = "AI/AO Slot-1" Or Node.Tag.ToString = "AI/AO Slot-2") Then
                    streamNo = 1
                    AgaType = Aga_stream(0)
                    LstDs = DAL.MakeSelectQuery(TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & streamNo & " and aga = " & AgaType & "", "")
                Else
                    LstDs = DAL.MakeSelectQuery(TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & streamNo & " and aga = " & Aga_stream(streamNo - 1) & "", "")
                End If
                ' Nothing compares as 0 for an Integer, so this exits when no stream row exists.
                If LstDs.Tables(0).Rows.Count <= Nothing Then
                    Exit Function
                End If
                Lst1 = LstDs.Tables(0).Rows(0).Item("List1")
                LstNo = Lst1
                want_signal_name = False
                want_units = True
                ' ParaDr must be non-empty here; CollectData calls this method only after checking
                ' its length.
                start_no = ParaDr(0).Item("address")
                Rec_Para_count = start_no
                ' The start address is split into two byte-sized parts. Address 300 gives
                ' Next_Add_Lo 1 and Next_Add_Hi 44, matching how ReqResp rebuilds a reply address
                ' as Hi + Lo * 256.
                Next_Add_Lo = start_no \ 256
                Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                start_count = ParaDr(0).Item("viewindex")
                ' end_no comes from the last selected row, so the order of ParaDr's rows decides
                ' where the read stops.
                end_no = ParaDr(ParaDr.Length - 1).Item("address")
                end_count = ParaDr(ParaDr.Length - 1).Item("viewindex")
                ReqResp(LstNo)

            ElseIf ref = 3 Then
                ' Reference 3 always uses stream 1 and AGA 3, whatever stream is selected.
                LstDs = DAL.MakeSelectQuery(TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = 1 and aga = 3", "")
                If LstDs.Tables(0).Rows.Count <= Nothing Then
                    Exit Function
                End If
                Lst3 = LstDs.Tables(0).Rows(0).Item("List3")
                LstNo = Lst3
                want_signal_name = False
                want_units = True
                start_no = ParaDr(0).Item("address")
                Rec_Para_count = start_no
                Next_Add_Lo = start_no \ 256
                Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                start_count = ParaDr(0).Item("viewindex")
                end_no = ParaDr(ParaDr.Length - 1).Item("address")
                end_count = ParaDr(ParaDr.Length - 1).Item("viewindex")

                ' A zero List3 value falls back to list 125.
                If LstNo = Nothing Then
                    LstNo = 125
                End If
                ReqResp(LstNo)


            ElseIf ref = 5 Then
                LstDs = DAL.MakeSelectQuery(TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = 1 and aga = 3", "")
                ' Unlike refs 1 and 3, an empty result here simply skips the read.
                If LstDs.Tables(0).Rows.Count > 0 Then

                    Lst5 = LstDs.Tables(0).Rows(0).Item("List5")
                    LstNo = Lst5
                    want_signal_name = False
                    want_units = True
                    start_no = ParaDr(0).Item("address")
                    Rec_Para_count = start_no
                    Next_Add_Lo = start_no \ 256
                    Next_Add_Hi = start_no - (Next_Add_Lo * 256)
                    start_count = ParaDr(0).Item("viewindex")
                    end_no = ParaDr(ParaDr.Length - 1).Item("address")
                    end_count = ParaDr(ParaDr.Length - 1).Item("viewindex")

                    ReqResp(LstNo)
                End If

            End If

        Catch ex As Exception
            Throw
        End Try


    End Function

    ''' <summary>
    ''' Requests list LstNo from slaveaddress, starting at the address in Next_Add_Hi/Next_Add_Lo.
    ''' It parses the next address from the reply and loops back to Next_Para_List until All_Data is
    ''' set. showForms runs only after a complete read; a run of bad replies takes the link off-line
    ''' instead.
    ''' </summary>
    Public Sub ReqResp(ByVal LstNo As Integer)
        Try
            All_Data = False
            Dim data As String
            Dim re_try As Boolean
            Dim i As Integer
            Dim old_add_hi, old_add_lo, j As Integer
            Dim find As String
            Dim Receive_String As String
            Dim Count As Integer
            j = 0

            If LstNo = 0 Then
                MsgBox("List is not configured")
                Exit Sub
            End If
Next_Para_List:
                If Prg1.Value + 5 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value += 5

                ' The requested address is saved so the reply can be checked for having moved past
                ' it.
                old_add_hi = Next_Add_Hi
                old_add_lo = Next_Add_Lo
                data = obj.get_LIST(CInt(slaveaddress), LstNo, CShort(Next_Add_Hi), CShort(Next_Add_Lo))
                Write_Log("Get List " & LstNo & " Message")

                ' Input is read once before the request is sent, and the result is thrown away
                ' below, so bytes already waiting are not parsed as the reply.
                Receive_String = RMISMain.objComm.Input
                RMISMain.objComm.Output = data
                LogGen(data, "Request")

                Receive_String = ""

            TimeOut = False
            Timer2.Enabled = True
            Timer2.Start()
                ' Polls at most six times, sleeping wait_time each time with DoEvents to keep the
                ' form responsive, and stops at the first non-empty read. One more read after the
                ' loop picks up bytes that arrived late.
                For Count = 0 To 5
                    If Len(Receive_String) > 0 Then
                        Exit For
                    Else
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(wait_time)
                        Receive_String = RMISMain.objComm.Input
                        Application.DoEvents()
                    End If
                Next Count

                Receive_String = Receive_String & RMISMain.objComm.Input

            Timer2.Stop()

            Timer2.Enabled = False

            find = Chr(A_DLE) & Chr(A_DLE)

                ' Doubled DLE characters are collapsed to one, undoing the byte stuffing of the
                ' link protocol.
                Receive_String = Replace(Receive_String, find, Chr(A_DLE))

                G_Response = Receive_String

                LogGen(Receive_String, "Reply")


                ' When Check_NeedPoll asks for it, UP_ACK_Routing is called and the check is
                ' repeated, at most twice. The text is reloaded from G_Response before each check
                ' and again after the loop.
                re_try = Check_NeedPoll(Receive_String)
                For i = 0 To 2 - 1
                    If re_try = True Then
                        Receive_String = G_Response
                        UP_ACK_Routing()

                        re_try = Check_NeedPoll(Receive_String)
                    Else
                        Exit For
                    End If
                Next i
                Receive_String = G_Response
                find = Chr(A_DLE) & Chr(A_DLE)

                Receive_String = Replace(Receive_String, find, Chr(A_DLE))
            Dim rec_str As String
            If MICROFLOW Then
            Else
                ' Without MICROFLOW the first character is dropped, so the byte positions used
                ' below count from the shortened text.
                Receive_String = Mid(Receive_String, 2)
            End If
            rec_str = Receive_String

                ' A reply counts as a failure when it has 18 bytes or fewer, when byte 12 does not
                ' echo the requested list number, or when its next address has not moved past the
                ' one just requested (a repeat of the same block).
                If Len(Receive_String) > 18 AndAlso LstNo = Asc(Mid(Receive_String, 11 + 1, 1)) AndAlso (old_add_hi <> Asc(Mid(Receive_String, 11 + 2, 1)) Or old_add_lo <> Asc(Mid(Receive_String, 11 + 3, 1))) Then
                    ' Bytes 13 and 14 of the reply become the next request address. With 44 and 1,
                    ' the next address is 44 + 1 * 256 = 300.
                    Next_Add_Hi = Asc(Mid(Receive_String, 11 + 2, 1))
                    Next_Add_Lo = Asc(Mid(Receive_String, 11 + 3, 1))

                    ' The read is complete when the next address is 0 or beyond end_no; with
                    ' end_no 290, a next address of 300 sets All_Data. For refno outside 1 to 6,
                    ' All_Data stays False here.
                    If refno = 1 Or refno = 3 Or refno = 5 Then
                        If (Asc(Mid(Receive_String, 11 + 2, 1)) + (Asc(Mid(Receive_String, 11 + 3, 1)) * 256) = 0) Or (Asc(Mid(Receive_String, 11 + 2, 1)) + (Asc(Mid(Receive_String, 11 + 3, 1)) * 256) > end_no) Then
                            All_Data = True
                        End If
                    ElseIf refno = 2 Or refno = 4 Or refno = 6 Then
                        If (Asc(Mid(Receive_String, 11 + 2, 1)) + (Asc(Mid(Receive_String, 11 + 3, 1)) * 256) = 0) Or (Asc(Mid(Receive_String, 11 + 2, 1)) + (Asc(Mid(Receive_String, 11 + 3, 1)) * 256) > end_no) Then
                            All_Data = True
                        End If
                    End If
                    If Prg1.Value + 5 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value += 5

                    ' rec_str is passed, so MagnifyResponse sees the reply after DLE collapsing
                    ' and the MICROFLOW trim.
                    MagnifyResponse(rec_str)
                    j = 1
                Else
                    ' j counts consecutive short or unusable replies from 0, so the fifth one in a
                    ' row takes the link off-line. After a processed reply j restarts at 1, so only
                    ' four more short replies are needed.
                    If j > 3 Then
                        MsgBox("Error Occured in Communication")
                        connected = False
                        RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                        RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                        pWait.Visible = False
                        trvNode.Enabled = True


                        ' On a modem link it sends the +++ escape, waits 1.5 seconds and sends ATH
                        ' to hang up before closing the port.
                        If modem = True Then

                            If RMISMain.objComm.PortOpen = True Then
                                RMISMain.objComm.Output = "+++"
                                Do
                                Loop Until wait_for_milli_seconds(1500)
                                RMISMain.objComm.Output = "ath" & Chr(13)
                                RMISMain.objComm.PortOpen = False
                            End If
                        Else
                            If RMISMain.objComm.PortOpen = True Then
                                RMISMain.objComm.PortOpen = False
                            End If
                        End If

                        ' Leaving here skips showForms, so nothing is displayed after a failed
                        ' read.
                        Exit Sub
                    Else
                        j = j + 1

                    End If
                End If

                ' Each pass sends a new request from the address the last reply gave.
                If All_Data = False Then
                    GoTo Next_Para_List
                End If
                showForms()
            Catch ex As Exception
            Throw

        End Try

    End Sub


End Class
