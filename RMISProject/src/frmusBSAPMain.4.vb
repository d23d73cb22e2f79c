' Reads parameter tables for the selected meter type, fetches list data from an RTU over the
' serial port, and then opens the matching screen. The table getters query the AGA parameter table
' by aga (3 or 7), a SubTag for each screen and the Bristol type. CollectData picks the parameter
' rows for a tag. getListNo takes the stream's list number and the start and end addresses from
' those rows. ReqResp then requests the list from the next address again and again, polling and
' acknowledging when a short reply arrives, until the address passes the end, and finally calls
' showForms. The progress bar, the addresses, refno, All_Data and connected are form state shared
' across these calls.
Imports RMISConstant
Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the SubTag 13 parameter rows for the current AGA type and Bristol type, with
    ''' "address" passed as the third query argument. AgaType must be "3" or "7": otherwise ds is
    ''' never assigned, reading ds.Tables throws, and the Catch rethrows to the caller.
    ''' </summary>
    Public Function CompressibilitySetup() As DataTable
        Try
            Dim ds As DataSet
            Dim dt As New DataTable
            Dim a As Integer
            Dim Headerlist As New ArrayList
            If AgaType = "3" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=13 and fk_bristolTypeId=" & BristolType & "", "address")
            ElseIf AgaType = "7" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 7 and SubTag=13 and fk_bristolTypeId=" & BristolType & "", "address")
            End If
            For a = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(a).ColumnName.ToString)
            Next
            dt.Columns.Add("MSD")
            dt = ds.Tables(0)
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as CompressibilitySetup, but selects SubTag 34; the same rule on AgaType
    ''' applies.
    ''' </summary>
    Public Function CommunicationSettings() As DataTable
        Try
            Dim ds As DataSet
            Dim dt As New DataTable
            Dim a As Integer
            Dim Headerlist As New ArrayList
            If AgaType = "3" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=34 and fk_bristolTypeId=" & BristolType & "", "address")
            ElseIf AgaType = "7" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 7 and SubTag=34 and fk_bristolTypeId=" & BristolType & "", "address")
            End If
            For a = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(a).ColumnName.ToString)
            Next
            dt.Columns.Add("MSD")
            dt = ds.Tables(0)
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as CompressibilitySetup, selecting SubTag 35.
    ''' </summary>
    Public Function GCRange() As DataTable
        Try
            Dim ds As DataSet
            Dim dt As New DataTable
            Dim a As Integer
            Dim Headerlist As New ArrayList
            If AgaType = "3" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=35 and fk_bristolTypeId=" & BristolType & "", "address")
            ElseIf AgaType = "7" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 7 and SubTag=35 and fk_bristolTypeId=" & BristolType & "", "address")
            End If
            For a = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(a).ColumnName.ToString)
            Next
            dt.Columns.Add("MSD")
            dt = ds.Tables(0)
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Selects SubTag 37. Unlike the other getters, each branch returns on its own, so an AgaType
    ''' other than "3" or "7" makes the function return Nothing instead of throwing.
    ''' </summary>
    Public Function SummaryVal() As DataTable

        Try
            Dim ds As DataSet
            Dim dt As New DataTable
            Dim a As Integer
            If AgaType = "3" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=37 and fk_bristolTypeId=" & BristolType & "", "address")

                For a = 0 To ds.Tables(0).Columns.Count - 1
                    dt.Columns.Add(ds.Tables(0).Columns(a).ColumnName.ToString)
                Next
                dt.Columns.Add("MSD")
                dt = ds.Tables(0)
                Return dt
            ElseIf AgaType = "7" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga =7 and SubTag=37 and fk_bristolTypeId=" & BristolType & "", "address")

                For a = 0 To ds.Tables(0).Columns.Count - 1
                    dt.Columns.Add(ds.Tables(0).Columns(a).ColumnName.ToString)
                Next
                dt.Columns.Add("MSD")
                dt = ds.Tables(0)
                Return dt
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Does nothing unless connected is True. The ref and TagNo arguments only choose rows from
    ''' ParaDt; the list request itself is driven by getListNo and ReqResp.
    ''' </summary>
    Public Sub CollectData(ByVal ref As Integer, ByVal TagNo As Integer)
        Try
            If connected Then
                All_Data = False
                ' Wraps the bar back to zero once it is full, so it keeps cycling through a long
                ' exchange; getListNo and ReqResp step it the same way.
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                ' Builds an in-memory DataTable filter, e.g. TagNo 13 and ref 2 give "(SubTag=13)
                ' and Refno=2". The matched rows stay in ParaDr, where getListNo reads the address
                ' range.
                ParaDr = ParaDt.Select("(SubTag=" & TagNo & ") and Refno=" & ref & "")
                If ParaDr.Length > 0 Then
                    ' refno is set to 1 whatever ref was, and getListNo only does work when passed
                    ' 1, so any matching row starts a fetch.
                    refno = 1
                    getListNo(refno)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CompressibilitySetup, selecting SubTag 33.
    ''' </summary>
    Public Function GasComponents() As DataTable
        Try
            Dim ds As DataSet
            Dim dt As New DataTable
            Dim a As Integer
            Dim Headerlist As New ArrayList
            If AgaType = "3" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=33 and fk_bristolTypeId=" & BristolType & "", "address")
            ElseIf AgaType = "7" Then
                ds = DAL.MakeSelectQuery(Constants.TBLAGAPARAMETER, "aga = 7 and SubTag=33 and fk_bristolTypeId=" & BristolType & "", "address")
            End If
            For a = 0 To ds.Tables(0).Columns.Count - 1
                dt.Columns.Add(ds.Tables(0).Columns(a).ColumnName.ToString)
            Next
            dt.Columns.Add("MSD")
            dt = ds.Tables(0)
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sets up the shared address state from ParaDr and the stream table, then hands over to
    ''' ReqResp. ParaDr must already hold at least one row, because ParaDr(0) is read without a
    ''' check.
    ''' </summary>
    Function getListNo(ByVal ref As Integer)
        Try
            Dim a As String
            a = "Min(viewindex)"
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5

            ' Aga_stream is indexed from zero while streamNo counts from 1, so stream 1 reads
            ' Aga_stream(0).
            LstDs = DAL.MakeSelectQuery(Constants.TBLSTREAM, "fk_bristolTypeId = " & BristolType & " and stream_no = " & streamNo & " and aga = " & Aga_stream(streamNo - 1) & "", "")
            If ref = 1 Then
                If LstDs.Tables(0).Rows.Count > 0 Then
                    ' Only the first stream row is used, and its List1 value becomes the list
                    ' number sent in every request.
                    Lst1 = CInt(LstDs.Tables(0).Rows(0).Item("List1"))
                    LstNo = Lst1
                    want_signal_name = False
                    want_units = True
                    start_no = CInt(ParaDr(0).Item("address"))
                    count = start_no
                    ' Splits the start address into two bytes: Next_Add_Lo takes the quotient and
                    ' Next_Add_Hi the remainder. For example, start_no 1030 gives Lo = 4 and Hi =
                    ' 6. ReqResp reads a reply address in the same order, with character 13 as the
                    ' remainder and 14 as the quotient.
                    Next_Add_Lo = start_no \ 256
                    Next_Add_Hi = start_no - Next_Add_Lo * 256
                    start_count = CInt(ParaDr(0).Item("viewindex"))
                    ' The last matched row gives the end address and the first gives the start, so
                    ' the row order of ParaDt decides the range.
                    end_no = CInt(ParaDr(ParaDr.Length - 1).Item("address"))
                    end_count = CInt(ParaDr(ParaDr.Length - 1).Item("viewindex"))
                    ReqResp(LstNo)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loops until a reply points to an address of zero or past end_no. A link failure returns
    ''' early and skips showForms.
    ''' </summary>
    Sub ReqResp(ByVal LstNo As Integer)
        Try
            Dim Response, G_req As String
            All_Data = False
            Dim messagee, val As String
            Dim needpoll As Boolean
            Dim X As Integer
            Dim i = 0
            Do Until All_Data = True

                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                G_req = obj.get_LIST(slaveaddress, LstNo, Next_Add_Hi, Next_Add_Lo)
                common.Write_Log("Get List " & LstNo & " Message")
                ' Reads any input already waiting and then clears val, so the wait below starts
                ' from an empty string.
                val = RMISMain.objComm.Input
                RMISMain.objComm.Output = G_req
                val = ""
                TimeOut = False
                Timer2.Start()
                ' Waits until any input arrives or TimeOut becomes True; DoEvents keeps the form
                ' processing messages during the wait.
                Do While Len(val) <= 0 And TimeOut = False
                    Application.DoEvents()
                    val = RMISMain.objComm.Input
                Loop
                ' Busy-waits 250 ms after the first bytes so the rest of the reply can arrive
                ' before it is appended.
                While Not Timer.wait_for_milli_seconds(250) ' this is min answer time
                End While
                val = val & RMISMain.objComm.Input
                TimeOut = False
                Timer2.Stop()
                needpoll = Check_NeedPoll(val)
                X = 0
                ' Allows at most three acknowledge rounds per request. Each round takes the poll
                ' reply stored in G_Response as the new reply and sends an up-ack; Check_NeedPoll
                ' then judges that reply and may poll again.
                While needpoll = True And X < 3
                    val = G_Response
                    UP_ACK_Routing()
                    needpoll = Check_NeedPoll(val)
                    X = X + 1
                End While
                common.LogGen(G_req, "Request")
                ' Collapses every doubled Chr(16) into a single one before the fixed offsets below
                ' are read.
                messagee = Chr(16) + Chr(16)
                val = Replace(val, messagee, Chr(16), 1)
                ' Without MICROFLOW the reply carries one leading byte, dropped as frmUFetchList
                ' does, so that the offsets below line up.
                If Not BSAPCommon.MICROFLOW Then
                    val = Mid(val, 2)
                End If
                Response = val
                ' Replies of 18 characters or fewer, or that give back the requested address as the
                ' next one, count as failures. After a good reply i is 1, so the fourth failure in a
                ' row drops the link. From the start it takes the fifth.
                If Len(val) > 18 AndAlso (Next_Add_Hi <> Asc(Mid(val, 13, 1)) Or Next_Add_Lo <> Asc(Mid(val, 14, 1))) Then
                    ' The new next address replaces the requested one, so the following request
                    ' continues where this reply left off.
                    Next_Add_Hi = Asc(Mid(val, 13, 1))
                    Next_Add_Lo = Asc(Mid(val, 14, 1))
                    If refno = 1 Then
                        ' The range ends on a next address of zero or beyond end_no. For example,
                        ' with end_no 1040, characters 20 and 4 give 20 + 4*256 = 1044, which sets
                        ' All_Data.
                        If Asc(Mid(val, 13, 1)) + Asc(Mid(val, 14, 1)) * 256 = 0 Or Asc(Mid(val, 13, 1)) + Asc(Mid(val, 14, 1)) * 256 > end_no Then
                            All_Data = True
                        End If
                    ElseIf refno = 2 Then
                        If Asc(Mid(val, 13, 1)) + Asc(Mid(val, 14, 1)) * 256 = 0 Or Asc(Mid(val, 13, 1)) + Asc(Mid(val, 14, 1)) * 256 > end_no Then
                            All_Data = True
                        End If
                    End If
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    common.LogGen(val, "Reply")
                    ' Response holds the reply after destuffing and the leading-byte trim, the
                    ' same string that was checked above.
                    MagnifyResponse(Response)
                    i = 1
                Else
                    If i > 3 Then
                        MsgBox("Error Occured in Communication")
                        connected = False

                        RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                        RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                        ' Over a modem, sends "+++", waits 1.5 s, sends "ath" and then closes the
                        ' port; a direct line just closes the port if it is open.
                        If modem Then
                            If RMISMain.objComm.PortOpen Then
                                RMISMain.objComm.Output = "+++"
                                While Not Timer.wait_for_milli_seconds(1500) ' this is min answer time
                                End While
                                RMISMain.objComm.Output = "ath" & vbCr
                                RMISMain.objComm.PortOpen = False
                            End If
                        Else
                            If RMISMain.objComm.PortOpen = True Then
                                RMISMain.objComm.PortOpen = False
                            End If
                        End If
                        ' Leaves with All_Data still False, so no screen is opened for this fetch.
                        Exit Sub
                    Else
                        i = i + 1
                    End If
                End If
            Loop
            ' Reached only after the end address is passed, with All_Data True.
            Call showForms()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Treats any reply of 11 to 25 characters as one that needs a poll. It sends the poll, waits
    ''' wait_time, and returns True with the poll reply in G_Response.
    ''' </summary>
    Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim PollMsg As String
                PollMsg = obj.POLL_RTU_New(slaveaddress)
                common.LogGen(PollMsg, "Check need Pol Req")
                RMISMain.objComm.Output = PollMsg
                Response = ""
                While Not Timer.wait_for_milli_seconds(wait_time)
                End While
                Response = RMISMain.objComm.Input
                common.LogGen(Response, "Check need Pol Response")
                ' The reply goes out through G_Response because Response is a ByVal copy; ReqResp
                ' reads it from there.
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
    ''' Sends an up-ack to the RTU at slaveaddress, waits wait_time, and logs whatever came back;
    ''' the reply is not returned to the caller.
    ''' </summary>
    Sub UP_ACK_Routing()
        Try
            Dim Message As String
            Message = obj.POLL_RTU_UpAck(slaveaddress)
            common.LogGen(Message, "Up Ack Request")
            RMISMain.objComm.Output = Message
            Dim Response As String
            Response = ""
            While Not Timer.wait_for_milli_seconds(wait_time)
            End While
            Response = RMISMain.objComm.Input
            common.LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens a screen only when not monitoring and the whole range has been read. In monitor mode
    ''' it shows the panel whenever all_aga is True, whatever All_Data is.
    ''' </summary>
    Public Sub showForms()
        Try
            If IsMonitor = False Then
                If All_Data Then
                    ' The screen is chosen by the exact Node.Tag text. Every branch also needs
                    ' all_aga to be True and ischild to be False, and a tag matching no branch
                    ' opens nothing.
                    If Node.Tag.ToString = "Flow Calculation" And all_aga = True And ischild = False Then
                        If AgaType = "3" Then
                            ' Skips opening when a copy of that screen is already visible, which
                            ' avoids a second copy.
                            If Not IsFormTypeOpen(GetType(frmUMeter)) Then
                                objFrm = New frmUMeter()
                                FormShow(objFrm)
                            End If
                        ElseIf AgaType = "7" Then
                            If Not IsFormTypeOpen(GetType(frmUMeterAga7)) Then
                                objFrm = New frmUMeterAga7()
                                FormShow(objFrm)
                            End If
                        End If
                    ElseIf Node.Tag.ToString = "I/O Configuration" And all_aga = True And ischild = False Then
                        If Not IsFormTypeOpen(GetType(frmUIO)) Then
                            objFrm = New frmUIO()
                            FormShow(objFrm)
                        End If
                    ElseIf Node.Tag.ToString = "Alarm Configuration" And all_aga = True And ischild = False Then
                        If Not IsFormTypeOpen(GetType(frmUAlarmConfig)) Then
                            objFrm = New frmUAlarmConfig()
                            FormShow(objFrm)
                        End If
                    ElseIf Node.Tag.ToString = "Compressibility Setup" And all_aga = True And ischild = False Then
                        If Not IsFormTypeOpen(GetType(frmUCompressebiliy)) Then
                            objFrm = New frmUCompressebiliy()
                            FormShow(objFrm)
                        End If
                    ElseIf Node.Tag.ToString = "Gas Components" And all_aga = True And ischild = False Then
                        If Not IsFormTypeOpen(GetType(frmUGasComponents)) Then
                            objFrm = New frmUGasComponents()
                            FormShow(objFrm)
                        End If
                    ElseIf Node.Tag.ToString = "CommunicationSettings" And all_aga = True And ischild = False Then
                        If Not IsFormTypeOpen(GetType(frmUCommSettings)) Then
                            objFrm = New frmUCommSettings()
                            FormShow(objFrm)
                        End If
                    ElseIf Node.Tag.ToString = "GC Range Setup" And all_aga = True And ischild = False Then
                        If Not IsFormTypeOpen(GetType(frmUChromatographSetup)) Then
                            objFrm = New frmUChromatographSetup()
                            FormShow(objFrm)
                        End If
                    End If

                End If
            Else
                ' The monitor path ignores Node.Tag and ischild.
                If all_aga = True Then
                    PanelShow()
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether any open form is of exactly type t and visible. A hidden instance does not
    ''' count, so showForms would still create a new one.
    ''' </summary>
    Private Function IsFormTypeOpen(ByVal t As Type) As Boolean
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
            ' Is compares the exact runtime type, so a form derived from t does not match.
            If f.GetType() Is t AndAlso f.Visible Then
                Return True
            End If
        Next
        Return False
    End Function
End Class
