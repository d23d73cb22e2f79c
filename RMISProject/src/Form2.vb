Imports RMISConstant
Public Class Form2
    ''' <summary>
    ''' The single serial-port control shared by every request routine. Button1_Click opens it
    ''' before R_getAI and closes it afterwards. The R_get routines write to it and read from it
    ''' without opening it themselves.
    ''' </summary>
    Dim objComm As New MSCommLib.MSComm
    ''' <summary>
    ''' The port is closed first if it is already open, so the buffer size, port number and settings
    ''' below are applied before it is reopened. R_getAI runs inside Try/Finally, so the port is
    ''' closed again even if the request or the database updates throw.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If objComm.PortOpen = True Then
            objComm.Close()
        End If
        objComm.InBufferSize = 1028
        objComm.CommPort = 1
        ' The settings string is baud rate, parity, data bits and stop bits: 19200 baud, no
        ' parity, 8 data bits, 1 stop bit on port 1.
        objComm.Settings = "19200,N,8,1"
        objComm.PortOpen = True

        Try
            R_getAI()
        Finally
            objComm.PortOpen = False
        End Try
    End Sub

    ''' <summary>
    ''' Sends the request built by ROCConfiguration and reassembles the reply. MagnifyResponse then
    ''' stores the decoded values. The loop leaves early only when the data length agrees with the
    ''' count the reply announces. Otherwise it gives up silently after the fourth send, and then
    ''' nothing is stored and the port buffers are not cleared.
    ''' </summary>
    Public Sub R_getFBConfig()
        Dim RecString As String
        Dim Header As Integer
        Dim Trailer As Integer
        Dim IEnd As Integer
        Dim ResString As String
        Dim strsendString As String
        Dim Length As Integer

        Dim Myroc As Object = New ROC
        Dim MyHeaderErrors As Integer
        Dim retval As String
        Dim HCount As Integer, tries As Integer
        Dim i As Integer
        HCount = 0
        Dim first As Boolean
        first = True

        While (1)
            ' Four requests at most, whatever comes back (nothing, an error reply, a short reply).
            If tries > 3 Then Exit Sub
            ' tries starts at 0, so the check passes for tries = 0, 1, 2 and 3 and stops before a
            ' fifth send.
            tries += 1

            ' The request is rebuilt on every try, so each retry sends a fresh copy of the same
            ' request.
            strsendString = Myroc.ROCConfiguration()
            ResString = ""
            For i = 1 To Len(strsendString)

                ' Builds a space-separated hex dump. Hex adds no leading zero, so bytes 1 and 255
                ' give "1 FF ".
                ResString = ResString + Hex(Asc(Mid(strsendString, i, 1))) + " "

            Next

            objComm.Output = strsendString
            wait_for_milli_seconds(500)
            ' The buffer is read once, after the fixed pause. Any bytes that arrive later stay in
            ' the receive buffer and become the start of the next try's Input. The HCount trimming
            ' below relies on this.
            RecString = objComm.Input

            ResString = ""
            For i = 1 To Len(RecString)

                ResString = ResString + Hex(Asc(Mid(RecString, i, 1))) + " "

            Next

            retval = RecString
            ' An empty reply, a reply shorter than 6 bytes, or one whose fifth byte is &HFF does
            ' nothing here. The loop simply sends again, and the rejected bytes are not kept.
            If Len(RecString) = 0 Then


            ElseIf Len(RecString) < 6 OrElse Asc(Mid(RecString, 5, 1)) = &HFF Then


            Else
                ' From the second accepted reply on, the first HCount bytes are dropped, capped at
                ' 16. These are the bytes still missing from the previous attempt.
                If first = False Then
                    If HCount < 16 Then
                        retval = Mid(retval, HCount + 1)
                    Else
                        retval = Mid(retval, 17)
                    End If

                End If
                ' When trimming leaves fewer than 6 bytes, Length and MyHeaderErrors keep their
                ' values from the previous accepted reply. The comparison below then uses those
                ' older values.
                If Len(retval) >= 6 Then
                    first = False
                    MyHeaderErrors = Asc(Mid(retval, 6, 1))
                    ' ROCOpCode is shared state. MagnifyResponse chooses its decoding branch from
                    ' whatever value was stored here last.
                    ROCOpCode = Asc(Mid(retval, 5, 1))
                    IEnd = 6 + 1
                    Trailer = Len(retval) - 1 - 1 - 0
                    ' This keeps bytes 7 through Len-2, dropping the 6-byte header and the last
                    ' two bytes. For a 20-byte reply, Trailer = 18 and Mid takes 18 - 7 + 1 = 12
                    ' bytes. If byte 6 is 12, Length equals MyHeaderErrors and the loop ends.
                    retval = Mid(retval, 6 + 1, Trailer - IEnd + 1)
                    Length = Len(retval)
                End If
                If Length = MyHeaderErrors Then
                    Exit While

                End If
                ' The shortfall between the announced count and the bytes received. For example,
                ' announced 12 and received 9 gives HCount = 3, which is trimmed from the front of
                ' the next reply.
                HCount = MyHeaderErrors - Len(retval)
            End If


        End While
        ' retval now holds only the data bytes, without the header or the last two bytes.
        MagnifyResponse(retval)

        ' Emptying both buffers discards leftover bytes, so the next request does not read stale
        ' data.
        objComm.InBufferCount = 0
        objComm.OutBufferCount = 0

    End Sub
    ''' <summary>
    ''' Same send, retry and reassembly loop as R_getFBConfig, but the request comes from
    ''' ROCOpCode167 with the analog-input point type and the arguments 8, 36 and 0. The result is
    ''' returned through Obj.
    ''' </summary>
    Function R_getAI() As Object
        Dim RecString As String
        Dim Header As Integer
        Dim Trailer As Integer
        Dim IEnd As Integer
        Dim ResString As String
        Dim strsendString As String
        Dim Length As Integer
        Dim Myroc As Object = New ROC
        Dim MyHeaderErrors As Integer
        Dim retval As String
        Dim Obj As Object
        Dim HCount As Integer, tries As Integer
        Dim i As Integer
        HCount = 0
        Dim first As Boolean
        first = True

        While (1)
            ' Four requests at most, whatever comes back (nothing, an error reply, a short reply).
            If tries > 3 Then Exit Function
            tries += 1


            strsendString = Myroc.ROCOpCode167(RMISConstant.Constants.PtAI, 8, 36, 0)
            ResString = ""
            For i = 1 To Len(strsendString)

                ResString = ResString + Hex(Asc(Mid(strsendString, i, 1))) + " "

            Next

            objComm.Output = strsendString
            wait_for_milli_seconds(500)
            RecString = objComm.Input

            ResString = ""
            For i = 1 To Len(RecString)

                ResString = ResString + Hex(Asc(Mid(RecString, i, 1))) + " "

            Next

            retval = RecString
            If Len(RecString) = 0 Then


            ElseIf Len(RecString) < 6 OrElse Asc(Mid(RecString, 5, 1)) = &HFF Then


            Else
                If first = False Then
                    If HCount < 16 Then
                        retval = Mid(retval, HCount + 1)
                    Else
                        retval = Mid(retval, 17)
                    End If

                End If
                If Len(retval) >= 6 Then
                    first = False
                    MyHeaderErrors = Asc(Mid(retval, 6, 1))
                    ROCOpCode = Asc(Mid(retval, 5, 1))
                    IEnd = 6 + 1
                    Trailer = Len(retval) - 1 - 1 - 0
                    retval = Mid(retval, 6 + 1, Trailer - IEnd + 1)
                    Length = Len(retval)
                End If
                ' A hex dump of the trimmed data portion, built the same way as the dumps of the
                ' raw request and reply.
                ResString = ""
                For i = 1 To Len(retval)

                    ResString = ResString + Hex(Asc(Mid(retval, i, 1))) + " "

                Next
                If Length = MyHeaderErrors Then
                    Exit While

                End If
                HCount = MyHeaderErrors - Len(retval)
            End If


        End While
        MagnifyResponse(retval)

        objComm.InBufferCount = 0
        objComm.OutBufferCount = 0
        R_getAI = Obj

    End Function
    ''' <summary>
    ''' Same loop as R_getAI, but the request is ROCModuleInformation(11, 12). retval is assigned
    ''' only when a reply passes the length and &amp;HFF checks. A rejected reply therefore leaves
    ''' retval as it was after the last accepted one.
    ''' </summary>
    Function R_getModuleInfo() As Object
        Dim RecString As String
        Dim Header As Integer
        Dim Trailer As Integer
        Dim IEnd As Integer
        Dim ResString As String
        Dim strsendString As String
        Dim Length As Integer
        Dim Myroc As Object = New ROC
        Dim MyHeaderErrors As Integer
        Dim retval As String
        Dim Obj As Object
        Dim HCount As Integer, tries As Integer
        Dim i As Integer
        HCount = 0
        Dim first As Boolean
        first = True

        While (1)
            ' Four requests at most, whatever comes back (nothing, an error reply, a short reply).
            If tries > 3 Then Exit Function
            tries += 1


            strsendString = Myroc.ROCModuleInformation(11, 12)
            ResString = ""
            For i = 1 To Len(strsendString)

                ResString = ResString + Hex(Asc(Mid(strsendString, i, 1))) + " "

            Next

            objComm.Output = strsendString
            wait_for_milli_seconds(500)
            RecString = objComm.Input

            ResString = ""
            For i = 1 To Len(RecString)

                ResString = ResString + Hex(Asc(Mid(RecString, i, 1))) + " "

            Next

            If Len(RecString) = 0 Then


            ElseIf Len(RecString) < 6 OrElse Asc(Mid(RecString, 5, 1)) = &HFF Then


            Else
                retval = RecString
                If first = False Then
                    If HCount < 16 Then
                        retval = Mid(retval, HCount + 1)
                    Else
                        retval = Mid(retval, 17)
                    End If

                End If
                If Len(retval) >= 6 Then
                    first = False
                    MyHeaderErrors = Asc(Mid(retval, 6, 1))
                    ROCOpCode = Asc(Mid(retval, 5, 1))
                    IEnd = 6 + 1
                    Trailer = Len(retval) - 1 - 1 - 0
                    retval = Mid(retval, 6 + 1, Trailer - IEnd + 1)
                    Length = Len(retval)

                End If

                If Length = MyHeaderErrors Then
                    Exit While
                End If
                HCount = MyHeaderErrors - Len(retval)
            End If


        End While
        MagnifyResponse(retval)

        objComm.InBufferCount = 0
        objComm.OutBufferCount = 0

        R_getModuleInfo = Obj
    End Function


    ''' <summary>
    ''' Creates one tROCNodeOpPara row for the current node for each parameter listed for
    ''' OpConfiguration in tROCOpcodePara, taken in parameter_no order. Each row starts with
    ''' last_val 0. Columns are read by position: 0 is the parameter id, 1 is the opcode and 2 is
    ''' srno.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim FieldName As ArrayList, Where As String
        Dim Values As ArrayList, DSet As DataSet, Ret As Integer, i As Integer
        Dim ROCNODEOPPARA As tROCNodeOpPara
        Dim OpPara As Integer
        Dim srno As Integer
        Dim Opcode As Integer
        Dim parameters As Integer
        FieldName = New ArrayList

        Values = New ArrayList
        DSet = MakeSelectQuery("tROCOpcodePara", "opcode=" & RMISConstant.Constants.OpConfiguration & "", "parameter_no")
        For i = 0 To DSet.Tables(0).Rows.Count - 1
            ROCNODEOPPARA = New tROCNodeOpPara
            OpPara = DSet.Tables(0).Rows(i).Item(0)
            Opcode = DSet.Tables(0).Rows(i).Item(1)
            srno = DSet.Tables(0).Rows(i).Item(2)


            ROCNODEOPPARA.fk_node_id = common.NodeId
            ROCNODEOPPARA.opcode = Opcode
            ROCNODEOPPARA.srno = srno
            ROCNODEOPPARA.fk_opPara_id = OpPara
            ROCNODEOPPARA.last_val = 0
            ROCNODEOPPARA.lastupdate = Now()
            Ret = MakeInsertQuery(ROCNODEOPPARA.TableName, ROCNODEOPPARA.ToArray, ROCNODEOPPARA.FieldName)


        Next

    End Sub
#Region "Function to Magnify ROC Response"
    ''' <summary>
    ''' Decodes the data portion of a reply and updates the stored values for the current node. The
    ''' branch is chosen by the shared ROCOpCode value (6, 167 or 180); any other opcode changes
    ''' nothing. Res must already have its header and last two bytes removed by the R_get loops.
    ''' </summary>
    Sub MagnifyResponse(ByVal Res As String)
        Dim i As Integer, ResStr As String, F1Start As Integer, F1End As Integer
        Dim k As Integer, dr() As DataRow
        Dim PointNumber As Integer, PointType As Integer, logicnumber As Integer
        Dim P As Single, PStr As String, strArray(100) As String
        Dim intArray(100) As Integer, Pointarray(100) As Integer

        Dim LogicArray(100) As Integer, temptotal As Integer, PtypeArray(100) As Integer
        Dim srno As Integer, ParameterArray(100) As Integer
        Dim ParameterLength As Integer
        Dim DSet, DSet1 As DataSet
        Dim Length As Integer
        Dim fieldnames As ArrayList
        Dim ROCNodePointPara As Object
        Dim ROCNodeOpPara As Object
        Dim Ret As Integer
        Dim Myroc As Object
        Dim count As Integer
        Dim SRNO1 As Integer
        Dim PTYPE1 As Integer
        Dim X1 As Integer, X2 As Integer, K1 As Integer


        Dim ROCString() As String
        Dim myString As String

        ' The ReDims replace the working arrays with fresh ones. strArray gets 501 slots, and the
        ' other arrays get 101 each.
        ReDim ROCString(100)
        ReDim intArray(100)
        ReDim LogicArray(100)
        ReDim Pointarray(100)
        ReDim PtypeArray(100)
        ReDim ParameterArray(100)
        ReDim strArray(500)

        ResStr = Res
        ' For opcode 6, the parameter-length rows for this node and opcode drive MagnifyOpCode6.
        ' That call splits the data into one string per row. Each string is then written back to
        ' the tROCNodeOpPara row with the matching srno.
        If ROCOpCode = 6 Then

            Myroc = New ROC

            fieldnames = New ArrayList
            fieldnames.Add("@Node_id")
            fieldnames.Add(common.NodeId)
            fieldnames.Add("@opcode")
            fieldnames.Add(ROCOpCode)
            DSet = MakeQuery(RMISConstant.Constants.QOPPARALENGTH, fieldnames)
            If DSet.Tables(0).Rows.Count > 0 Then
                ' ROCTotPara is set only when rows exist. If there are no rows, it keeps its
                ' previous value.
                ROCTotPara = DSet.Tables(0).Rows.Count
                strArray = Myroc.MagnifyOpCode6(ResStr, DSet)
            End If
            ' Math.Min bounds the loop by the rows actually returned. For example, a stale
            ' ROCTotPara of 5 with 0 rows gives the range 0 to -1, so nothing is updated.
            For i = 0 To Math.Min(ROCTotPara, DSet.Tables(0).Rows.Count) - 1
                ROCNodeOpPara = New tROCNodeOpPara

                ROCNodeOpPara.pk_nodeOpPara_id = 0
                ROCNodeOpPara.fk_node_id = common.NodeId
                ROCNodeOpPara.opcode = 6
                ROCNodeOpPara.srno = CInt(DSet.Tables(0).Rows(i).Item("srno").ToString)
                ROCNodeOpPara.fk_opPara_id = CInt(DSet.Tables(0).Rows(i).Item("fk_opPara_id").ToString)
                ROCNodeOpPara.last_val = strArray(i)
                ROCNodeOpPara.lastupdate = Now()

                ' The update targets the row with the same node, opcode 6 and srno. It changes
                ' existing rows only; it inserts none.
                Ret = MakeUpdateQuery(RMISConstant.Constants.TBLROCNODEOPPARA, ROCNodeOpPara.FieldName, ROCNodeOpPara.ToArray, "fk_node_id=" & common.NodeId & _
                                       " and opcode=6" & " and srno=" & ROCNodeOpPara.srno & _
                                       "")


            Next

        ElseIf ROCOpCode = 167 Then
            Myroc = New ROC



            ' The data for opcode 167 opens with four single-byte fields. Byte 3 (PointNumber)
            ' becomes the upper loop bound, and byte 4 (temptotal) becomes the first srno. Only
            ' the bytes after these four are passed to MagnifyResponseOpcode167.
            PointType = Asc(Mid(ResStr, 1, 1))
            logicnumber = Asc(Mid(ResStr, 2, 1))
            PointNumber = Asc(Mid(ResStr, 3, 1))
            temptotal = Asc(Mid(ResStr, 4, 1))
            ResStr = Mid(ResStr, 5)

            fieldnames = New ArrayList
            fieldnames.Add("@Node_id")
            fieldnames.Add(common.NodeId)
            fieldnames.Add("@pointtype")
            fieldnames.Add(PointType)
            fieldnames.Add("@logicnum")
            fieldnames.Add(logicnumber)
            DSet = MakeQuery(RMISConstant.Constants.QIOPARALENGTH, fieldnames)
            ROCString = Myroc.MagnifyResponseOpcode167(ResStr, DSet, PointNumber, temptotal)
            ' For example, with byte 3 = 36, byte 4 = 0 and 40 decoded strings, srno runs from 0
            ' to 35. If only 20 strings come back, it stops at 19.
            For i = temptotal To Math.Min(PointNumber, ROCString.Length) - 1
                ROCNodePointPara = New tROCNodePointPara
                ' Every srno in the loop range must have a row in the lookup result, because dr(0)
                ' is read without a count check.
                dr = DSet.Tables(0).Select("srno = " & i & "")
                ROCNodePointPara.pk_nodePointPara_id = 0
                ROCNodePointPara.fk_node_id = common.NodeId
                ROCNodePointPara.PointType = PointType
                ROCNodePointPara.logicNumber = logicnumber
                ROCNodePointPara.srno = i
                ROCNodePointPara.fk_Para_id = dr(0).Item("fk_para_id")
                ROCNodePointPara.last_val = ROCString(i)
                ROCNodePointPara.lastupdate = Now()
                ' Updates the existing point-parameter row matching node, point type, logic number
                ' and srno.
                Ret = MakeUpdateQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, ROCNodePointPara.FieldName, ROCNodePointPara.ToArray, "fk_node_id=" & common.NodeId & _
                                     " and pointtype=" & ROCNodePointPara.PointType & " and logicnumber=" & ROCNodePointPara.logicNumber & " and srno=" & ROCNodePointPara.srno & _
                                    "")

            Next

        ElseIf ROCOpCode = 180 Then
            ' For opcode 180, byte 1 is the entry count. Each entry starts with three bytes: point
            ' type, logic number and parameter number. These are followed by a value whose length
            ' comes from the database row for that triple. The arrays get count + 1 slots.
            Myroc = New ROC
            count = Asc(Mid(ResStr, 1, 1))
            ResStr = Mid(ResStr, 2)
            ReDim PtypeArray(count)
            ReDim LogicArray(count)
            ReDim Pointarray(count)
            ReDim ParameterArray(count)
            ReDim ROCString(count)
            For i = 0 To count - 1

                ' Asc reads only the first character, so these three lines take bytes 1, 2 and 3
                ' of what remains.
                PtypeArray(i) = Asc(Mid(ResStr, 1))
                LogicArray(i) = Asc(Mid(ResStr, 2))
                Pointarray(i) = Asc(Mid(ResStr, 3))
                fieldnames = New ArrayList
                fieldnames.Add("@Node_id")
                fieldnames.Add(common.NodeId)
                fieldnames.Add("@pointtype")
                fieldnames.Add(PtypeArray(i))
                fieldnames.Add("@logicnumber")
                fieldnames.Add(LogicArray(i))
                fieldnames.Add("@srno")
                fieldnames.Add(Pointarray(i))
                DSet = MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, fieldnames)
                If DSet.Tables(0).Rows.Count > 0 Then
                    ParameterArray(i) = DSet.Tables(0).Rows(0)("fk_para_id")

                    ParameterLength = DSet.Tables(0).Rows(0)("length")
                    ' The 3-byte entry header is dropped only when a matching row was found.
                    ' MagnifyResponseOpcode180 then receives the value bytes.
                    ResStr = Mid(ResStr, 4)

                    ROCString(i) = Myroc.MagnifyResponseOpcode180(ResStr, DSet)
                End If
                ' Skips past this entry's value bytes. For example, a value of length 4 moves the
                ' next entry 7 bytes further on. When no row matched, the previous ParameterLength
                ' is used, and the 3 header bytes are not skipped.
                ResStr = Mid(ResStr, ParameterLength + 1)
            Next

            ' A second pass writes all decoded values. Entries with no matching row still update,
            ' with a parameter id of 0 and an empty value.
            For i = 0 To count - 1

                ROCNodePointPara = New tROCNodePointPara

                ROCNodePointPara.pk_nodePointPara_id = 0
                ROCNodePointPara.fk_node_id = common.NodeId
                ROCNodePointPara.PointType = PtypeArray(i)
                ROCNodePointPara.srno = Pointarray(i)
                ROCNodePointPara.logicNumber = LogicArray(i)
                ROCNodePointPara.fk_Para_id = ParameterArray(i)
                ROCNodePointPara.last_val = ROCString(i)

                ROCNodePointPara.lastupdate = Now()

                Ret = MakeUpdateQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, ROCNodePointPara.FieldName, ROCNodePointPara.ToArray, "fk_node_id=" & common.NodeId & _
                                     " and pointtype=" & ROCNodePointPara.PointType & " and logicnumber=" & ROCNodePointPara.logicNumber & " and srno=" & ROCNodePointPara.srno & _
                                    "")

            Next
        End If


    End Sub
#End Region

    ''' <summary>
    ''' Overwrites the make text of row 23 in tmake with a fixed string.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim tmp As New tMake
        tmp.pk_make_id = 23
        tmp.make = "Bristol Babcock"
        Dim i As Integer
        i = MakeUpdateQuery("tmake", tmp.FieldName, tmp.ToArray, "pk_make_id=" & tmp.pk_make_id & "")
    End Sub

    ''' <summary>
    ''' Reads the first tROCParameters row for point type 20, parameter 11. It then inserts one
    ''' point-parameter row for each logic number from 0 to 11, each starting with last_val "0". At
    ''' least one matching row must exist.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim FieldName As ArrayList, Where As String
        Dim Values As ArrayList, DSet As DataSet, Ret As Integer, i As Integer
        Dim ROCNODEOPPARA As tROCNodePointPara
        Dim OpPara As Integer
        Dim srno As Integer
        Dim Opcode As Integer
        Dim parameters As Integer
        FieldName = New ArrayList

        Values = New ArrayList

        DSet = MakeSelectQuery("tROCParameters", "pointtype=20 and parameter=11", "")
        OpPara = DSet.Tables(0).Rows(0).Item(0)
        Dim PointType As Integer = DSet.Tables(0).Rows(0).Item(1)
        srno = DSet.Tables(0).Rows(0).Item(2)
        For i = 0 To 11

            ROCNODEOPPARA = New tROCNodePointPara
            ROCNODEOPPARA.fk_node_id = common.NodeId
            ROCNODEOPPARA.PointType = PointType
            ROCNODEOPPARA.srno = srno
            ROCNODEOPPARA.logicNumber = i
            ROCNODEOPPARA.fk_Para_id = OpPara
            ROCNODEOPPARA.last_val = "0"
            ROCNODEOPPARA.lastupdate = Now()
            Ret = MakeInsertQuery(ROCNODEOPPARA.TableName, ROCNODEOPPARA.ToArray, ROCNODEOPPARA.FieldName)

        Next
    End Sub
    ''' <summary>
    ''' Sends the same ROCModuleInformation(11, 12) request as R_getModuleInfo. Here retval is
    ''' assigned before the reply checks, so a rejected reply replaces it. The result then goes
    ''' through MagnifyResponse.
    ''' </summary>
    Public Function R_getIo() As Object

        'getIO Function

        Dim RecString As String
        Dim Header As Integer
        Dim Trailer As Integer
        Dim IEnd As Integer
        Dim ResString As String
        Dim strsendString As String
        Dim Length As Integer
        Dim Myroc As Object = New ROC
        Dim MyHeaderErrors As Integer
        Dim retval As String
        Dim Obj As Object
        Dim HCount As Integer, tries As Integer
        Dim i As Integer
        HCount = 0
        Dim first As Boolean
        first = True
        Myroc = New ROC

        While (1)
            ' Four requests at most, whatever comes back (nothing, an error reply, a short reply).
            If tries > 3 Then Exit Function
            tries += 1


            strsendString = Myroc.ROCModuleInformation(11, 12)
            ResString = ""
            For i = 1 To Len(strsendString)

                ResString = ResString + Hex(Asc(Mid(strsendString, i, 1))) + " "

            Next

            objComm.Output = strsendString
            wait_for_milli_seconds(500)
            RecString = objComm.Input

            ResString = ""
            For i = 1 To Len(RecString)

                ResString = ResString + Hex(Asc(Mid(RecString, i, 1))) + " "

            Next

            retval = RecString
            If Len(RecString) = 0 Then


            ElseIf Len(RecString) < 6 OrElse Asc(Mid(RecString, 5, 1)) = &HFF Then


            Else

                If first = False Then
                    If HCount < 16 Then
                        retval = Mid(retval, HCount + 1)
                    Else
                        retval = Mid(retval, 17)
                    End If

                End If
                If Len(retval) >= 6 Then
                    first = False
                    MyHeaderErrors = Asc(Mid(retval, 6, 1))
                    ROCOpCode = Asc(Mid(retval, 5, 1))
                    IEnd = 6 + 1
                    Trailer = Len(retval) - 1 - 1 - 0
                    retval = Mid(retval, 6 + 1, Trailer - IEnd + 1)
                    Length = Len(retval)

                End If

                ResString = ""
                For i = 1 To Len(retval)

                    ResString = ResString + Hex(Asc(Mid(retval, i, 1))) + " "

                Next
                If Length = MyHeaderErrors Then
                    Exit While
                End If
                HCount = MyHeaderErrors - Len(retval)
            End If


        End While
        MagnifyResponse(retval)

        objComm.InBufferCount = 0
        objComm.OutBufferCount = 0

        R_getIo = Obj
    End Function


    Function R_countIO() As Object
        Dim obj As Object

    End Function

    ''' <summary>
    ''' Creates point-parameter rows for each I/O channel found on the modules. It selects
    ''' point-type-20 rows with srno 0 whose value is 23 or 25. For each one it decodes the srno-11
    ''' value with the same logic number into channel names. It then inserts one row per parameter
    ''' of each channel's point type.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim io_val As String
        Dim dr() As DataRow, dr1 As DataRow, DSet As DataSet, i As Integer, Ret As Integer, slotNo As Integer
        Dim findSlot() As String
        Dim ai_ctr As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m1 As DataSet = MakeSelectQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "pointtype=20 and srno=0 and (last_val = '23' or last_val = '25')", "logicnumber")
        Dim temproc As String
        Dim DSet1 As DataSet
        Dim myNodePointPara As New Object
        Dim myroc As New ROC
        Dim MyRocFunCode As New Object
        Dim DSet3 As DataSet
        Dim PrParameterId As Integer
        Dim findSlotio(10) As String
        Dim DSet4 As DataSet
        Dim fCode As Integer

        DSet1 = MakeSelectQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "pointtype=20 and srno=11", "logicnumber")


        For i = 0 To m1.Tables(0).Rows.Count - 1
            ' One object is created per module and reused for every insert in the inner loops.
            ' Every field written to the table is reset before each insert.
            myNodePointPara = New tROCNodePointPara
            myNodePointPara.pk_nodePointPara_id = 0
            myNodePointPara.fk_node_id = common.NodeId


            fCode = m1.Tables(0).Rows(i).Item("logicNumber").ToString

            'now i get io val, findSlot recieves array.this function breaks io val based on slot NO. so pass the io val to function.
            dr = DSet1.Tables(0).Select("logicnumber=" & fCode & "")
            ' dr(0) requires a srno-11 row for every logic number that m1 returns.
            io_val = myroc.MagnifyIO(dr(0).Item("last_val"))
            ' The decoded string is reversed, so its last character becomes position 1 for
            ' findSlotWiseIO. For example, "110010" becomes "010011".
            io_val = StrReverse(io_val)
            findSlot = findSlotWiseIO(io_val)


            ' The slot number is the logic number minus 4, so logic number 6 maps to slot 2.
            slotNo = CInt(m1.Tables(0).Rows(i).Item("logicnumber")) - 4
            For j = 0 To Math.Min(Len(io_val), 6) - 1
                If String.IsNullOrEmpty(findSlot(j)) Then Continue For

                ' Splits a channel name such as "AI2" into the prefix "AI" and the index 2.
                ' Together with the slot, these select the logic number in tROCLogicNumber, and
                ' the first matching row is used.
                temproc = Mid(findSlot(j), 1, 2)
                ai_ctr = Mid(findSlot(j), 3, 1)
                DSet3 = MakeSelectQuery(RMISConstant.Constants.TBLROCLOGICNUMBER, "description='" & temproc & "' and srno=" & ai_ctr & " and slotno=" & slotNo & "", "")

                ' Every name that findSlotWiseIO produces starts with one of these five prefixes,
                ' so PointType is always set here.
                If temproc = "AI" Then
                    myNodePointPara.PointType = RMISConstant.Constants.PtAI
                ElseIf temproc = "AO" Then
                    myNodePointPara.PointType = RMISConstant.Constants.PtAO
                ElseIf temproc = "DI" Then
                    myNodePointPara.PointType = RMISConstant.Constants.PtDI
                ElseIf temproc = "DO" Then
                    myNodePointPara.PointType = RMISConstant.Constants.PtDO
                ElseIf temproc = "PI" Then
                    myNodePointPara.PointType = RMISConstant.Constants.PtPI
                End If

                myNodePointPara.logicNumber = DSet3.Tables(0).Rows(0)("logicNumber").ToString

                DSet = MakeSelectQuery(RMISConstant.Constants.TBLROCPARAMETERS, "pointtype=" & myNodePointPara.PointType & "" & "", "parameter")


                For k = 0 To DSet.Tables(0).Rows.Count - 1

                    ' Format pads the parameter number. For example, 3 becomes "03.0".
                    myNodePointPara.srno = Format(DSet.Tables(0).Rows(k).Item("parameter"), "00.0")
                    myNodePointPara.fk_Para_id = DSet.Tables(0).Rows(k).Item("ParameterId")
                    myNodePointPara.last_val = ""
                    myNodePointPara.lastupdate = Now()

                    Ret = MakeInsertQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, myNodePointPara.ToArray, myNodePointPara.FieldName)


                Next

            Next



        Next


    End Sub
    ''' <summary>
    ''' Maps the first six characters of the bit string to channel names, with 0 and 1 compared
    ''' numerically. For example, "010011" gives AI1, DI2, AO1, DO2, DI3, DI4. Position 4 produces a
    ''' name only for 0. Any other value leaves its slot Nothing, as are slots 6 to 10, and
    ''' Button5_Click skips those slots.
    ''' </summary>
    Function findSlotWiseIO(ByVal bit_val As String) As String()
        Dim str() As String, final As String, i As Integer
        ReDim str(10)

        If Mid(bit_val, 1, 1) = 0 Then

            str(0) = "AI1"
        ElseIf Mid(bit_val, 1, 1) = 1 Then
            str(0) = "DI1"
        End If
        If Mid(bit_val, 2, 1) = 0 Then

            str(1) = "AI2"
        ElseIf Mid(bit_val, 2, 1) = 1 Then
            str(1) = "DI2"

        End If
        If Mid(bit_val, 3, 1) = 0 Then

            str(2) = "AO1"

        ElseIf Mid(bit_val, 3, 1) = 1 Then
            str(2) = "DO1"
        End If
        If Mid(bit_val, 4, 1) = 0 Then

            str(3) = "DO2"
        End If

        If Mid(bit_val, 5, 1) = 0 Then
            str(4) = "PI1"

        ElseIf Mid(bit_val, 5, 1) = 1 Then
            str(4) = "DI3"
        End If
        If Mid(bit_val, 6, 1) = 0 Then
            str(5) = "PI2"

        ElseIf Mid(bit_val, 6, 1) = 1 Then
            str(5) = "DI4"
        End If




        findSlotWiseIO = str
    End Function

    ''' <summary>
    ''' Reads the stored opcode-6, srno-4 value for this node into R_MR; MagnifyResponse writes this
    ''' value when it handles an opcode-6 reply. For each index from 0 to R_MR-1, it inserts one row
    ''' per meter-run parameter. For example, R_MR = 2 with 5 parameters gives 10 inserts, with
    ''' logic numbers 0 and 1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim DST As DataSet
        DST = MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
        Dim DSet As DataSet
        Dim myNodePointPara As Object
        Dim Ret As Integer, i As Integer, j As Integer
        If DST.Tables(0).Rows.Count > 0 Then
            R_MR = DST.Tables(0).Rows(0).Item("last_val")
            If R_MR > 0 Then
                DSet = MakeSelectQuery(RMISConstant.Constants.TBLROCPARAMETERS, "pointtype=" & RMISConstant.Constants.PtMR & "", "")
                For j = 0 To R_MR - 1
                    For i = 0 To DSet.Tables(0).Rows.Count - 1
                        myNodePointPara = New tROCNodePointPara

                        myNodePointPara.pk_nodePointPara_id = 0
                        myNodePointPara.fk_node_id = common.NodeId
                        myNodePointPara.PointType = RMISConstant.Constants.PtMR
                        myNodePointPara.logicNumber = j
                        ' CDbl turns the parameter into a number first, so Format pads it; for
                        ' example, 12 becomes "12.0".
                        myNodePointPara.srno = Format(CDbl(DSet.Tables(0).Rows(i).Item("parameter")), "00.0")
                        myNodePointPara.fk_Para_id = DSet.Tables(0).Rows(i).Item("parameterid")
                        myNodePointPara.last_val = ""
                        myNodePointPara.lastupdate = Now()
                        Ret = MakeInsertQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, myNodePointPara.ToArray, myNodePointPara.FieldName)

                    Next
                Next
            End If
        End If


    End Sub
End Class
