' These methods of the node directory form keep the database tables that mirror one ROC node
' (common.NodeId) in step with the device. MagnifyResponse takes a raw reply string and branches
' on ROCCommon.ROCOpCode: opcode 6 inserts the node's operational parameters, opcodes 167 and 180
' update stored point parameters, and opcodes 17 and 255 only set flags. InsertIO103 reads values
' that such replies stored, namely a system flag bit string and the opcode 6 counts at srno 4, 39
' and 6, and builds the node's list of I/O points with their logic numbers in a single insert.
' With no system flag row it inserts nothing, and each missing count row skips its group.
' DeleteNodePara clears the node's rows from the three tables these methods write.
Option Strict Off
Option Explicit On
Imports CommonLib.clsCommon
Imports RMISConstant.Constants


Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds one row per I/O point of the node (point type, description, logic number, slot, ROC
    ''' type and name) in memory, then inserts them all into TBLROCEXISTIOLOGICNUM with one
    ''' InsertQuery call.
    ''' </summary>
    Public Sub InsertIO103()
        Dim pointvalarray As New ArrayList
        Dim getparametervalues() As DataRow
        Try

            Dim bitconfiguration As String
            Dim DS As DataSet
            ' The stored value of system flag parameter 26 decides which of two point names each
            ' configurable channel gets.
            DS = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "fk_node_id = " & common.NodeId & " and pointtype=" & RMISConstant.Constants.PtSysFlag & " and srno=" & 26, "")

            ' Everything below, including the insert, sits inside this check, so a node with no
            ' stored flag value gets no I/O rows at all.
            If DS.Tables(0).Rows.Count > 0 Then
                bitconfiguration = CStr(DS.Tables(0).Rows(0)("last_val"))

                ' Only characters 3, 4, 6, 7 and 8 of the returned string are read (Mid is
                ' 1-based). A character other than "0" or "1" adds no point for that channel.
                bitconfiguration = obj.bin_8_bit(CInt(bitconfiguration))

                ' Worked case: if the string is "00110100", characters 3, 4 and 6 are "1" and 7
                ' and 8 are "0", so the list becomes DI4, DI3, DO1, AI2, AI1, and DO2 is then
                ' appended.
                If Mid(bitconfiguration, 3, 1) = "0" Then
                    pointvalarray.Add("PI2")
                ElseIf Mid(bitconfiguration, 3, 1) = "1" Then
                    pointvalarray.Add("DI4")
                End If
                If Mid(bitconfiguration, 4, 1) = "0" Then
                    pointvalarray.Add("PI1")
                ElseIf Mid(bitconfiguration, 4, 1) = "1" Then
                    pointvalarray.Add("DI3")
                End If
                If Mid(bitconfiguration, 6, 1) = "0" Then
                    pointvalarray.Add("AO1")
                ElseIf Mid(bitconfiguration, 6, 1) = "1" Then
                    pointvalarray.Add("DO1")
                End If
                If Mid(bitconfiguration, 7, 1) = "0" Then
                    pointvalarray.Add("AI2")
                ElseIf Mid(bitconfiguration, 7, 1) = "1" Then
                    pointvalarray.Add("DI2")
                End If
                If Mid(bitconfiguration, 8, 1) = "0" Then
                    pointvalarray.Add("AI1")
                ElseIf Mid(bitconfiguration, 8, 1) = "1" Then
                    pointvalarray.Add("DI1")
                End If
                ' DO2 is added whatever the bits say.
                pointvalarray.Add("DO2")
                Dim dslogicnumber As DataSet
                ' The slot 0 rows of the logic number table for this ROC type are the lookup
                ' source for the names chosen above.
                dslogicnumber = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCLOGICNUMBER, "ROCtypeid=" & ROCCommon.RocType & " and slotno=0", "")
                Dim dtIOLogicNum As New DataTable
                dtIOLogicNum.Columns.Add("fk_node_id")
                dtIOLogicNum.Columns.Add("pointtype")
                dtIOLogicNum.Columns.Add("type")
                dtIOLogicNum.Columns.Add("logicnumber")
                dtIOLogicNum.Columns.Add("slotno")
                dtIOLogicNum.Columns.Add("ROCTypeID")
                dtIOLogicNum.Columns.Add("IOname")
                For i As Integer = 0 To pointvalarray.Count - 1
                    Dim rowIOLogicNum As DataRow
                    rowIOLogicNum = dtIOLogicNum.NewRow
                    Dim pointarray As String
                    Dim logicnumberarray As String
                    ' Each name is split into a two-character description and a one-character
                    ' number; "DI4" gives description "DI" and srno 4, which the filter below
                    ' matches.
                    pointarray = Mid(pointvalarray(i), 1, 2)

                    logicnumberarray = Mid(pointvalarray(i), 3, 1)

                    ' Only the first matching row is used, and its columns fill the new row in the
                    ' column order declared above.
                    getparametervalues = dslogicnumber.Tables(0).Select("description = '" & pointarray & "' and srno=" & logicnumberarray & "")
                    rowIOLogicNum(0) = common.NodeId
                    rowIOLogicNum(1) = getparametervalues(0)("pointtype")
                    rowIOLogicNum(2) = getparametervalues(0)("description")
                    rowIOLogicNum(3) = getparametervalues(0)("logicnumber")
                    rowIOLogicNum(4) = getparametervalues(0)("slotno")
                    rowIOLogicNum(5) = getparametervalues(0)("ROCtypeid")
                    rowIOLogicNum(6) = getparametervalues(0)("name")
                    dtIOLogicNum.Rows.Add(rowIOLogicNum)

                Next i

                Dim dslogicnumberval As DataSet
                ' Every slot -1 row for this ROC type is added as is, with no dependence on the
                ' flag bits.
                dslogicnumberval = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")
                For i As Integer = 0 To dslogicnumberval.Tables(0).Rows.Count - 1
                    Dim rowIOLogicNum As DataRow
                    rowIOLogicNum = dtIOLogicNum.NewRow
                    rowIOLogicNum(0) = common.NodeId
                    rowIOLogicNum(1) = dslogicnumberval.Tables(0).Rows(i)("pointtype")
                    rowIOLogicNum(2) = dslogicnumberval.Tables(0).Rows(i)("description")
                    rowIOLogicNum(3) = dslogicnumberval.Tables(0).Rows(i)("logicnumber")
                    rowIOLogicNum(4) = dslogicnumberval.Tables(0).Rows(i)("slotno")
                    rowIOLogicNum(5) = dslogicnumberval.Tables(0).Rows(i)("Roctypeid")
                    rowIOLogicNum(6) = dslogicnumberval.Tables(0).Rows(i)("name").ToString

                    dtIOLogicNum.Rows.Add(rowIOLogicNum)
                Next



                Dim ds0d1a0d27 As DataSet
                ' Opcode 6 parameter 4 holds the number of meter runs. Besides driving the loop,
                ' the value is written into the shared ROCCommon.R_MR.
                ds0d1a0d27 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
                If ds0d1a0d27.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MR = ds0d1a0d27.Tables(0).Rows(0)("last_val")
                    ' Logic numbers are zero-based and names one-based: a count of 2 yields logic
                    ' numbers 0 and 1 named "Meter #1" and "Meter #2". A count of 0 adds no rows.
                    For i As Integer = 0 To ROCCommon.R_MR - 1
                        Dim rowIOLogicNum As DataRow
                        rowIOLogicNum = dtIOLogicNum.NewRow
                        rowIOLogicNum(0) = common.NodeId
                        rowIOLogicNum(1) = RMISConstant.Constants.PtMRV
                        rowIOLogicNum(2) = "MR"
                        rowIOLogicNum(3) = i
                        rowIOLogicNum(4) = 0
                        rowIOLogicNum(5) = ROCCommon.RocType
                        rowIOLogicNum(6) = "Meter #" & i + 1
                        dtIOLogicNum.Rows.Add(rowIOLogicNum)



                    Next i

                End If
                Dim ds0d1a0d40 As DataSet
                ' Same pattern for opcode 6 parameter 39. It sets ROCCommon.R_MVS and adds MVS
                ' rows with logic numbers 0 to count - 1.
                ds0d1a0d40 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
                If ds0d1a0d40.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MVS = ds0d1a0d40.Tables(0).Rows(0)("last_val")
                    For i As Integer = 0 To ROCCommon.R_MVS - 1
                        Dim rowIOLogicNum As DataRow
                        rowIOLogicNum = dtIOLogicNum.NewRow
                        rowIOLogicNum(0) = common.NodeId
                        rowIOLogicNum(1) = RMISConstant.Constants.PtMVS
                        rowIOLogicNum(2) = "MVS"
                        rowIOLogicNum(3) = i
                        rowIOLogicNum(4) = 0
                        rowIOLogicNum(5) = ROCCommon.RocType
                        rowIOLogicNum(6) = "MVS " & i + 1
                        dtIOLogicNum.Rows.Add(rowIOLogicNum)



                    Next i

                End If
                Dim ds0d1a0d6 As DataSet
                ' Same pattern for opcode 6 parameter 6. It sets ROCCommon.R_PID and adds PID
                ' rows.
                ds0d1a0d6 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")
                If ds0d1a0d6.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_PID = ds0d1a0d6.Tables(0).Rows(0)("last_val")
                    For i As Integer = 0 To ROCCommon.R_PID - 1
                        Dim rowIOLogicNum As DataRow
                        rowIOLogicNum = dtIOLogicNum.NewRow
                        rowIOLogicNum(0) = common.NodeId
                        rowIOLogicNum(1) = RMISConstant.Constants.PtPID
                        rowIOLogicNum(2) = "PID"
                        rowIOLogicNum(3) = i
                        rowIOLogicNum(4) = 0
                        rowIOLogicNum(5) = ROCCommon.RocType
                        rowIOLogicNum(6) = "PID #" & i + 1
                        dtIOLogicNum.Rows.Add(rowIOLogicNum)



                    Next i

                End If

                ' The values set here are placeholders; InsertQuery takes only fieldname and
                ' toarray from this object. Those members are resolved at run time because the
                ' variable is typed Object under Option Strict Off.
                Dim tIOLogicNum As Object = New tROCExistIOLogicNum
                With tIOLogicNum
                    .pk_IO = 0
                    .fk_node_id = 0
                    .type = ""
                    .logicnumber = 0
                    .slotno = 0
                    .Roctypeid = 0
                    .Ioname = ""
                End With
                Dim returnvalue As Integer
                returnvalue = DAL.InsertQuery(dtIOLogicNum, tIOLogicNum.fieldname, tIOLogicNum.toarray, RMISConstant.Constants.TBLROCEXISTIOLOGICNUM)
            End If

        Catch ex As Exception
            ' The exception is rethrown unchanged, so the caller deals with any failure, including
            ' one partway through building the table.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Res is the reply body for the request whose opcode is in ROCCommon.ROCOpCode. That shared
    ''' value must be set before the call, since it alone picks the parsing branch.
    ''' </summary>
    Public Sub MagnifyResponse(ByVal Res As String)

        Dim response As String 'variable for output from ROC
        Dim magresponse(100) As String 'magnified response stored in this array
        Dim i As Integer
        Dim dsparameter As DataSet 'To get the parameter information.
        Dim getparametervalues() As DataRow 'to fetch the parameter related values for the database
        Dim rowNodeOpPara As DataRow 'datarow object for the nodeoppara
        Dim rowNodePointPara As Object 'object for the nodepoint para

        Dim dtNpp As DataTable
        Dim dsSeqNum As DataSet 'DataSet to fetch sequence number
        Dim updatecount As Integer
        Dim point(100) As Integer
        Dim srno(100) As Integer
        Dim x As Integer
        Dim arrayparameterid(100) As Integer
        Dim pointtype(100) As Integer
        Dim startpoint As Integer
        Dim length1 As Integer
        Dim logicnumber1 As Integer
        Dim pointvalarray As New ArrayList
        Dim parameterLength As Integer
        Try
            response = Res
            ' Reset on every call so a flag from an earlier reply does not persist; only the
            ' opcode 255 branch sets it back to True.
            ROCCommon.NoResponse = False
            If ROCCommon.ROCOpCode = 6 Then
                pointvalarray = New ArrayList
                pointvalarray.Add("@ROCType")
                pointvalarray.Add(ROCCommon.RocType)
                pointvalarray.Add("@opcode")
                pointvalarray.Add(ROCCommon.ROCOpCode)
                ' One row per opcode 6 parameter for this ROC type. The same row order drives both
                ' the split into point6 and the insert loop, so point6(i) belongs to row i.
                dsSeqNum = DAL.MakeQuery(RMISConstant.Constants.QOPPARALENGTH, pointvalarray)
                Dim point6(500) As String
                If dsSeqNum.Tables(0).Rows.Count > 0 Then
                    ROCCommon.ROCTotPara = dsSeqNum.Tables(0).Rows.Count
                    point6 = obj.MagnifyOpCode6(response, dsSeqNum)
                End If
                dtNpp = New DataTable
                dtNpp.Columns.Add("fk_node_id")
                dtNpp.Columns.Add("opcode")
                dtNpp.Columns.Add("srno")
                dtNpp.Columns.Add("fk_opPara_id")
                dtNpp.Columns.Add("last_val")
                dtNpp.Columns.Add("lastupdate")
                ' When the query returns no rows, this loop adds nothing and no insert is made.
                For i = 0 To dsSeqNum.Tables(0).Rows.Count - 1
                    rowNodeOpPara = dtNpp.NewRow
                    rowNodeOpPara.Item(0) = common.NodeId
                    rowNodeOpPara.Item(1) = 6
                    rowNodeOpPara.Item(2) = CInt(dsSeqNum.Tables(0).Rows(i)("parameter_no"))
                    rowNodeOpPara.Item(3) = CInt(dsSeqNum.Tables(0).Rows(i)("Pk_opPara_id").ToString)
                    rowNodeOpPara.Item(4) = point6(i)
                    rowNodeOpPara.Item(5) = Now
                    dtNpp.Rows.Add(rowNodeOpPara)
                Next i
                ' After the loop, i equals the row count, so i - 1 is the last row. This object
                ' supplies only the field names and value layout for InsertQuery.
                If dsSeqNum.Tables(0).Rows.Count > 0 Then
                    Dim tNodeOpPara As Object = New tROCNodeOpPara
                    With tNodeOpPara
                        .pk_nodeOpPara_id = 0
                        .fk_node_id = common.NodeId
                        .opcode = 6
                        .srno = CInt(dsSeqNum.Tables(0).Rows(i - 1)("parameter_no").ToString)
                        .fk_opPara_id = CInt(dsSeqNum.Tables(0).Rows(i - 1)("pk_opPara_id").ToString)
                        .last_val = point6(i - 1)
                        .lastupdate = Now
                    End With
                    Dim updateId2 As Integer
                    ' All opcode 6 rows are inserted in one call. This method does not remove
                    ' earlier rows for the node first.
                    updateId2 = DAL.InsertQuery(dtNpp, tNodeOpPara.FieldName, tNodeOpPara.ToArray, RMISConstant.Constants.TBLROCNODEOPPARA)
                End If
            ElseIf ROCCommon.ROCOpCode = 167 Then
                ' The first four characters are a header read as character codes: point type,
                ' logic number, parameter count and first parameter number. Codes 3, 0, 10, 0 mean
                ' point type 3, logic 0, ten parameters from parameter 0. The values then start at
                ' character 5.
                x = Asc(Mid(response, 1, 1))
                logicnumber1 = Asc(Mid(response, 2, 1))
                length1 = Asc(Mid(response, 3, 1))
                startpoint = Asc(Mid(response, 4, 1))
                Dim j As Integer
                response = Mid(response, 5)
                pointvalarray = New ArrayList
                pointvalarray.Add("@roctypeid")
                pointvalarray.Add(ROCCommon.RocType)
                pointvalarray.Add("@pointtype")
                pointvalarray.Add(x)
                dsparameter = DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETER, pointvalarray)
                magresponse = obj.MagnifyResponseOpcode167(response, dsparameter, length1, startpoint)
                ' Capping at the returned array's length keeps magresponse(j) inside the array
                ' even if the header count is larger.
                For j = startpoint To Math.Min(length1, magresponse.Length) - 1
                    getparametervalues = dsparameter.Tables(0).Select("parameter=" & j & "")
                    rowNodePointPara = New tROCNodePointPara
                    With rowNodePointPara
                        .pk_nodePointPara_id = 0
                        .fk_node_id = common.NodeId
                        .PointType = x
                        .logicNumber = logicnumber1
                        .srno = j
                        .fk_Para_id = getparametervalues(0)("parameterid")
                        .last_val = magresponse(j)
                        .lastupdate = Now
                    End With
                    ' Only an update is issued, keyed by node, point type, logic number and
                    ' parameter number. If no row matches, this code adds nothing.
                    updatecount = DAL.MakeUpdateQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, rowNodePointPara.FieldName, rowNodePointPara.ToArray, "fk_node_id=" & common.NodeId & " and pointtype=" & rowNodePointPara.PointType & " and logicnumber=" & rowNodePointPara.logicNumber & " and srno=" & rowNodePointPara.srno & "")
                Next j
            ElseIf ROCCommon.ROCOpCode = 17 Then 'Login response
                ' Marks the login as successful for code that checks LoginSucceed.
                LoginSucceed = True
            ElseIf ROCCommon.ROCOpCode = 180 Then
                Dim totpoint As Integer
                ' The first character's code is the number of entries. It is capped at 101, the
                ' element count of the fixed arrays declared above, so indexes stay within 0 to
                ' 100.
                totpoint = Asc(Mid(response, 1, 1))
                If totpoint > arrayparameterid.Length Then
                    totpoint = arrayparameterid.Length
                End If
                response = Mid(response, 2)
                For i = 0 To totpoint - 1
                    ' Each entry starts with three characters: point type (kept in
                    ' arrayparameterid), logic number (kept in point) and parameter number (kept
                    ' in srno).
                    arrayparameterid(i) = Asc(Mid(response, 1, 1))
                    point(i) = Asc(Mid(response, 2, 1))
                    srno(i) = Asc(Mid(response, 3, 1))
                    pointvalarray = New ArrayList
                    pointvalarray.Add("@roctypeid")
                    pointvalarray.Add(ROCCommon.RocType)
                    pointvalarray.Add("@pointtype")
                    pointvalarray.Add(arrayparameterid(i))
                    pointvalarray.Add("@srno")
                    pointvalarray.Add(srno(i))
                    ' The query gives the parameter's id and byte length. The length is what
                    ' locates the next entry in the reply.
                    dsparameter = DAL.MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, pointvalarray)
                    If dsparameter.Tables(0).Rows.Count > 0 Then
                        pointtype(i) = CInt(dsparameter.Tables(0).Rows(0)("parameterid"))
                        parameterLength = CInt(dsparameter.Tables(0).Rows(0)("length"))
                        ' The three header characters are skipped, so the value is read from the
                        ' start of the remaining string.
                        response = Mid(response, 4)
                        magresponse(i) = obj.MagnifyResponseOpcode180(response, dsparameter)
                    Else
                        ' Without a length the next entry cannot be located, so parsing stops.
                        ' Setting totpoint to i keeps only the entries already parsed for the
                        ' update loop.
                        totpoint = i
                        Exit For
                    End If
                    ' Skips the value bytes. With a length of 4, the next entry begins 3 + 4 = 7
                    ' characters after the start of the current one.
                    response = Mid(response, parameterLength + 1)
                Next
                For i = 0 To totpoint - 1
                    rowNodePointPara = New tROCNodePointPara
                    With rowNodePointPara
                        .pk_nodePointPara_id = 0
                        .fk_node_id = common.NodeId
                        .PointType = arrayparameterid(i)
                        .srno = srno(i)
                        .logicNumber = point(i)
                        .fk_Para_id = pointtype(i)
                        .last_val = magresponse(i)
                        .lastupdate = Now
                    End With
                    ' Each parsed entry updates its stored row, matched on the same four-column
                    ' key as the opcode 167 branch.
                    updatecount = DAL.MakeUpdateQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, rowNodePointPara.FieldName, rowNodePointPara.ToArray, "fk_node_id=" & common.NodeId & " and pointtype=" & rowNodePointPara.PointType & " and logicnumber=" & rowNodePointPara.logicNumber & " and srno=" & rowNodePointPara.srno & "")
                Next i
            ElseIf ROCCommon.ROCOpCode = 255 Then ''No ping response
                ' Tells callers the device did not answer; any opcode not listed leaves the flag
                ' False and stores nothing.
                ROCCommon.NoResponse = True
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    'For Deletion of the All the node para and point para and rocexist table of the given node
    Public Sub DeleteNodePara(ByVal nodeid As Integer)
        Try
            ' The three deletes are separate calls with no transaction in this method. If a later
            ' one throws, the earlier ones have already been issued.
            DAL.MakeDeleteQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & nodeid & "")
            DAL.MakeDeleteQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & nodeid & "")
            DAL.MakeDeleteQuery(RMISConstant.Constants.TBLROCEXISTIOLOGICNUM, "fk_node_id=" & nodeid & "")
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
