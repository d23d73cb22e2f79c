' Signs on to a remote ROC controller over RMISMain.objComm, reads its system variables to learn
' the model, seeds tROCNodePointPara rows for the node and reads the model-specific I/O layout
' before opening the main menu. ROCOnline drives the sequence. Each request string built by a ROC
' object goes through R_ReqResp, which sends it, resends on bad replies and hands the accepted
' data to MagnifyResponse. InsertSystemVariable and InsertModuleInfo write rows with last_val "0"
' for the node before the matching request is sent. Form fields such as NodeId, RocType, product,
' connected and to_be_disconn carry state between these calls.
Option Strict Off
Option Explicit On

Imports CommonLib
Imports CommonControls
Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the node signs on, its product is recognised and the main menu is
    ''' shown. Every False path except the Catch closes the port first.
    ''' </summary>
    Private Function ROCOnline() As Boolean
        Dim trynode As New ROC
        Dim response, cmd As String
        Dim loc_ds, ds_mix_list, dsSysVariable As DataSet
        Dim ModelNo As Integer
        Dim arylopcode180 As ArrayList
        Try
            response = trynode.ROCLogin(ROCUname, ROCPwd)
            ROCCommon.IsLogin = True
            RaiseEvent EvnCurrentStatus("FCD-Sign on request")
            R_ReqResp(response)
            System.Windows.Forms.Application.DoEvents()

            ' When the first sign-on reply carries opcode 255, R_ReqResp leaves that value in
            ' ROCCommon.ROCOpCode, and the login is repeated with the extra argument 5.
            If ROCCommon.ROCOpCode = 255 Then
                response = trynode.ROCLogin(ROCUname, ROCPwd, 5)
                ROCCommon.IsLogin = True
                RaiseEvent EvnCurrentStatus("FCD-Sign on request-With Access level")
                R_ReqResp(response)
                System.Windows.Forms.Application.DoEvents()
            End If
            ' LoginSucceed and to_be_disconn are fields changed outside this method. When either
            ' check fails, the link is dropped and the port is closed.
            If LoginSucceed And Not to_be_disconn Then
                ' Old rows for the node are deleted, and one row per system-variable parameter is
                ' inserted before the read, so the query below finds those rows.
                DeleteNodePara(NodeId)
                InsertSystemVariable()
                response = trynode.ROCSystemVariable(25)
                Me.lblmsg.Text = "Reading System Variable"
                System.Windows.Forms.Application.DoEvents()
                ' RocType starts at 10 and is replaced only when a product lookup below finds a
                ' ROCtypeId.
                RocType = 10
                R_ReqResp(response)
                ' Rows are ordered by srno, so rows 0, 1 and 2 are srno 0, 1 and 24, read as
                ' address, group and model number. This needs srno 0, 1 and 24 to all be present.
                loc_ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & NodeId & " and Pointtype=" & RMISConstant.Constants.PtSystemVar & " and (srno= 0 or srno=1 or srno=24 or srno = 25)", "srno")
                If loc_ds.Tables(0).Rows.Count > 0 Then
                    ROCDAddress = loc_ds.Tables(0).Rows(0)("last_val")
                    ROCDGroup = loc_ds.Tables(0).Rows(1)("last_val")
                    ModelNo = loc_ds.Tables(0).Rows(2)("last_val")

                    ' For every model except 407, parameter 25 is requested again with opcode 180
                    ' before it is read back below.
                    If ModelNo <> 407 Then
                        arylopcode180 = New ArrayList
                        arylopcode180.Add("25")
                        cmd = trynode.ROCOpCode180(RMISConstant.Constants.PtSystemVar, 0, arylopcode180, Nothing)
                        R_ReqResp(cmd)
                    End If

                    ds_mix_list = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & NodeId & " and Pointtype=" & RMISConstant.Constants.PtSystemVar & " and (srno=25)", "")
                    ' A last_val of 0 for srno 25 sets RocUsUnit; any other value clears it.
                    If ds_mix_list.Tables(0).Rows(0)("last_val") = 0 Then
                        RocUsUnit = True
                    Else : RocUsUnit = False
                    End If

                    ' Model 107 maps to "FB107", 101 and 103 both map to "FB103", 500 maps
                    ' provisionally to "FB503" and 407 maps to "FB407". Each one looks up its
                    ' ROCtypeId by description.
                    If ModelNo = 107 Then
                        product = "FB107"
                        dsSysVariable = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTYPES, "ROCDescription='" & product & "'", "")
                        If dsSysVariable.Tables(0).Rows.Count > 0 Then RocType = dsSysVariable.Tables(0).Rows(0)("ROCtypeId")

                    ElseIf ModelNo = 101 Or ModelNo = 103 Then
                        product = "FB103"
                        dsSysVariable = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTYPES, "ROCDescription='" & product & "'", "")
                        If dsSysVariable.Tables(0).Rows.Count > 0 Then RocType = dsSysVariable.Tables(0).Rows(0)("ROCtypeId")

                    ElseIf ModelNo = 500 Then
                        product = "FB503"
                        dsSysVariable = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTYPES, "ROCDescription='" & product & "'", "")
                        If dsSysVariable.Tables(0).Rows.Count > 0 Then RocType = dsSysVariable.Tables(0).Rows(0)("ROCtypeId")
                    ElseIf ModelNo = 407 Then
                        product = "FB407"
                        dsSysVariable = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTYPES, "ROCDescription='" & product & "'", "")
                        If dsSysVariable.Tables(0).Rows.Count > 0 Then RocType = dsSysVariable.Tables(0).Rows(0)("ROCtypeId")
                    End If
                    ' connected becomes True only when system-variable rows were found.
                    connected = True
                End If

                Me.lblmsg.Text = "Reading Configuration Data"
                ' NodeName is first taken from the third column of the selected grid row, but it
                ' is overwritten with product further down.
                NodeName = NodeGrid.Items(NodeGrid.SelectedIndices(0)).SubItems(2).Text
                If Not to_be_disconn Then R_getFBConfig()
                If ModelNo = 500 Then
                    ' For model 500, the configuration read by R_getFBConfig decides the product:
                    ' opcode 6, srno 18 equal to 4 keeps "FB503", and any other value gives
                    ' "FB504".
                    ds_mix_list = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id = " & NodeId & " and OpCode = 6 and srno = 18", "")
                    If ds_mix_list.Tables(0).Rows.Count > 0 Then
                        If ds_mix_list.Tables(0).Rows(0)("last_val") = 4 Then ''"4" for FB503 product,  refer FBmodule table
                            product = "FB503"
                            dsSysVariable = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTYPES, "ROCDescription='" & product & "'", "")
                            If dsSysVariable.Tables(0).Rows.Count > 0 Then RocType = dsSysVariable.Tables(0).Rows(0)("ROCtypeId")
                            NodeName = product
                        Else '"8" for FB504 product,  refer FBmodule table
                            product = "FB504"
                            dsSysVariable = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTYPES, "ROCDescription='" & product & "'", "")
                            If dsSysVariable.Tables(0).Rows.Count > 0 Then RocType = dsSysVariable.Tables(0).Rows(0)("ROCtypeId")
                        End If
                    End If
                End If
                NodeName = product
                ' Every product branch also requires that no disconnect was requested. When
                ' to_be_disconn is set here, control lands in the final Else, which hangs up and
                ' returns False.
                If product = "FB107" And Not to_be_disconn Then
                    ' Twelve rows each are created for module parameters 0 and 11 before the two
                    ' matching module-information requests are sent.
                    Call InsertModuleInfo(0, 12)       'for FB107
                    Call InsertModuleInfo(11, 12)      'For FB107
                    response = trynode.ROCModuleInformation(0, 12)   'for FB107
                    Me.lblmsg.Text = "Reading I/O Position"
                    System.Windows.Forms.Application.DoEvents()
                    R_ReqResp(response)   'Module Information for 107
                    response = trynode.ROCModuleInformation(11, 12)   'for FB107
                    R_ReqResp(response)   'Module Information for 107
                    InsertIoLogicNum()   ''(for FB107 only) Inserts IO logic address in tRocNodePointPara against each module in table
                ElseIf product = "FB103" And Not to_be_disconn Then
                    ' The ArrayList is reused to pass the @roctypeid and pointtype query
                    ' parameters. The number of system-flag parameters returned is passed as the
                    ' count argument to ROCOpCode167.
                    arylopcode180 = New ArrayList
                    arylopcode180.Add("@roctypeid")
                    arylopcode180.Add(RocType)
                    arylopcode180.Add("pointtype")
                    arylopcode180.Add(RMISConstant.Constants.PtSysFlag)
                    loc_ds = DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETER, arylopcode180)
                    InsertSystemFlag()    '(for FB103 only)'Inserts System flag data in tROCNodePointPara
                    If Not loc_ds.Tables(0).Rows.Count = 0 Then   'some fixed value for FB103
                        response = trynode.ROCOpCode167(RMISConstant.Constants.PtSysFlag, 0, loc_ds.Tables(0).Rows.Count, 0) 'read system flag
                        Me.lblmsg.Text = "Reading I/O Position"
                        System.Windows.Forms.Application.DoEvents()
                        R_ReqResp(response)   'System flag
                        InsertIO103()          '(for FB103 only) Inserts logic address in tRocNodePointPara against each IO module
                    End If
                ElseIf (product = "FB503" Or product = "FB504") And Not to_be_disconn Then
                    InsertIO500()
                ElseIf product = "FB407" And Not to_be_disconn Then
                    InsertIO407()       '(for FB407 only)
                Else
                    ' Unknown product: on a non-direct link, "+++" is sent,
                    ' Timer.wait_for_milli_seconds(1500) is polled until it returns True, and then
                    ' the "ath" hang-up command is sent before the port is closed.
                    If CommType <> "Direct Comport" Then
                        RMISMain.objComm.Output = "+++"
                        Do
                        Loop Until Timer.wait_for_milli_seconds(1500)
                        RMISMain.objComm.Output = "ath" & vbCr
                    End If
                    RMISMain.objComm.PortOpen = False
                    Return False
                End If
                System.Windows.Forms.Application.DoEvents()
                ' This jump is taken only if to_be_disconn became set during the product-specific
                ' reads or the DoEvents call above. It skips opening the main menu.
                If to_be_disconn Then GoTo DisConnect

                'Display main menu
                ' Close ends ShowDialog as Hide does on Windows; under Mono, Hide leaves the main
                ' window disabled.
                Me.Close()
                ' frmmain is shown as an MDI child of RMISMain.
                frmmain.MdiParent = RMISMain
                frmmain.Show()
                Return True
            Else
                If CommType <> "Direct Comport" Then
                    RMISMain.objComm.Output = "+++"
                    Do
                    Loop Until Timer.wait_for_milli_seconds(1500)
                    RMISMain.objComm.Output = "ath" & vbCr
                End If
                RMISMain.objComm.PortOpen = False
                Return False

            End If
        Catch ex As Exception
            ' An exception returns False without hanging up or closing the port.
            Return False
        End Try

' Only the GoTo reaches this label, since every other path returns earlier. The buttons are reset
' for a new connection, and the function ends returning the default False.
DisConnect:
        connected = False
        Me.lblmsg.Visible = False
        Me.btnModify.Enabled = True
        Me.btnDelete.Enabled = True
        Me.btnClose.Enabled = True
        Me.btnConnect.Enabled = True
        Me.btnHistory.Enabled = True
        Me.btnDisconnect.Enabled = False
        System.Windows.Forms.Application.DoEvents()
        If CommType <> "Direct Comport" Then
            RMISMain.objComm.Output = "+++"
            Do
            Loop Until Timer.wait_for_milli_seconds(1500)
            RMISMain.objComm.Output = "ath" & vbCr
        End If
        If RMISMain.objComm.PortOpen Then
            RMISMain.objComm.PortOpen = False
        End If

    End Function
    ''' <summary>
    ''' Seeds one tROCNodePointPara row per system-variable parameter for NodeId, each with logic
    ''' number 0, last_val "0" and the current time. Nothing is written when the parameter query
    ''' returns no rows.
    ''' </summary>
    Sub InsertSystemVariable()
        Dim loc_ds As DataSet
        Dim i, t_pointtype, t_srno, t_para_id As Integer
        Dim field_ary As New ArrayList
        Dim tblROCNodePointPara As New tROCNodePointPara
        Dim ary As ArrayList
        Dim loc_dt As DataTable
        Dim dr As DataRow
        Try
            field_ary = New ArrayList
            field_ary.Add("@pointtype")
            field_ary.Add(RMISConstant.Constants.PtSystemVar)
            loc_ds = DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETERSYSTEM, field_ary)
            ary = New ArrayList
            loc_dt = New DataTable
            If loc_ds.Tables(0).Rows.Count > 0 Then
                loc_dt.Columns.Add("fk_node_id")
                loc_dt.Columns.Add("pointtype")
                loc_dt.Columns.Add("logicnumber")
                loc_dt.Columns.Add("srno")
                loc_dt.Columns.Add("fk_para_id")
                loc_dt.Columns.Add("last_val")
                loc_dt.Columns.Add("lastupdate")
                For i = 0 To loc_ds.Tables(0).Rows.Count - 1
                    ' Columns 0, 1 and 2 of the parameter query hold the parameter id, point type
                    ' and srno.
                    t_pointtype = loc_ds.Tables(0).Rows(i)(1)
                    t_para_id = loc_ds.Tables(0).Rows(i)(0)
                    t_srno = loc_ds.Tables(0).Rows(i)(2)
                    dr = loc_dt.NewRow
                    dr.Item(0) = NodeId
                    dr.Item(1) = t_pointtype
                    dr.Item(2) = 0
                    dr.Item(3) = t_srno
                    dr.Item(4) = t_para_id
                    dr.Item(5) = "0"
                    dr.Item(6) = Now
                    loc_dt.Rows.Add(dr)
                Next
                ' The template object is filled from the last row only. It supplies FieldName and
                ' ToArray to DAL.InsertQuery, which receives the whole DataTable in one call.
                tblROCNodePointPara.fk_node_id = NodeId
                tblROCNodePointPara.PointType = t_pointtype
                tblROCNodePointPara.srno = t_srno
                tblROCNodePointPara.logicNumber = 0
                tblROCNodePointPara.fk_Para_id = t_para_id
                tblROCNodePointPara.last_val = "0"
                tblROCNodePointPara.lastupdate = Now
                i = DAL.InsertQuery(loc_dt, tblROCNodePointPara.FieldName, tblROCNodePointPara.ToArray, RMISConstant.Constants.TBLROCNODEPOINTPARA)

            End If
        Catch ex As Exception
            ' Errors are rethrown to ROCOnline, whose Catch turns them into a False result.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Sends Msg at most four times, until the length byte of a reply matches the data actually
    ''' received. It then passes that data to MagnifyResponse and clears both comm buffers. Each
    ''' failed pass raises j exactly once.
    ''' </summary>
    Function R_ReqResp(ByVal Msg As String)
        Try
            Dim Msg_resp As String
            Dim j As Integer = 0
            Dim tmp_sk, checksum As Integer
            Dim verify_ok As Boolean
            Dim count As Integer = 0
            verify_ok = True

            Dim i As Integer
            Dim ROCRes As String
            While True
                ' j grows on a short reply, an opcode 255 reply or a length mismatch, so at most
                ' four such replies are tolerated.
                If j > 3 Then
                    ' After the fourth failed pass, the function gives up without calling
                    ' MagnifyResponse or clearing the buffers, and connected is cleared.
                    System.Windows.Forms.Application.DoEvents()
                    If connected = True Then
                        connected = False
                        Exit Function
                    End If
                    Exit Function
                End If
                Call LogGen(Msg, "Request ")
                ' The whole request is sent again on every pass; wait_function supplies the reply
                ' string.
                RMISMain.objComm.Output = Msg
                ROCRes = wait_function()

                Call LogGen(ROCRes, "Response")
                If Len(ROCRes) < 5 Then
                    j = j + 1
                Else
                    ' Replies shorter than 5 characters count as a failed pass. Opcode 255 counts
                    ' as a failed pass but the reply is still
                    ' parsed.
                    If Asc(Mid(ROCRes, 5, 1)) = 255 Then
                        j = j + 1
                    End If
                    Msg_resp = ROCRes
                    ' After a parsed reply fails, count holds its declared length minus its data
                    ' length. That many leading characters, or 16 when count is outside 1 to 15,
                    ' are cut from the new reply before parsing.
                    If Not verify_ok Then
                        If count < 16 And count > 0 Then
                            Msg_resp = Mid(Msg_resp, count + 1)
                        Else
                            Msg_resp = Mid(Msg_resp, 16 + 1)
                        End If
                    End If
                    If Len(Msg_resp) >= 6 Then
                        verify_ok = False
                        ' Character 5 is the opcode and character 6 the declared data length; the
                        ' data begins at character 7.
                        tmp_sk = Asc(Mid(Msg_resp, 6, 1))
                        ROCCommon.ROCOpCode = Asc(Mid(Msg_resp, 5, 1))
                        i = 7
                        ' While the login flag is set, a reply of exactly 9 characters sets
                        ' LastDiscard, and the flag is then cleared.
                        If IsLogin = True Then
                            If Len(ROCRes) = 9 Then
                                LastDiscard = True
                            End If
                            IsLogin = False
                        End If
                        ' Once ROCCommon.LastDiscard is True, three trailing characters are
                        ' dropped instead of two; this method never sets it back to False.
                        If ROCCommon.LastDiscard = True Then
                            count = Len(Msg_resp) - 3 'DISCARD last checksum
                        Else
                            count = Len(Msg_resp) - 2 'DISCARD only checksum
                        End If
                        ' Example: a 12-character reply whose sixth character has code 4 gives
                        ' count 10 and data characters 7 to 10. That is 4 long, which matches and
                        ' ends the loop. With LastDiscard set, count is 9, the data is 3 long, and
                        ' the pass fails with count 1.
                        Msg_resp = Mid(Msg_resp, 7, Math.Max(count - i + 1, 0))
                        checksum = Len(Msg_resp)
                    Else
                        ' -1 marks a reply too short to parse, so the comparison below treats it
                        ' as a mismatch.
                        checksum = -1
                    End If

                    If checksum = tmp_sk Then
                        Exit While
                    Else
                        count = tmp_sk - Len(Msg_resp)
                        ' Opcode 255 replies were already counted above, so they are not counted
                        ' twice.
                        If Asc(Mid(ROCRes, 5, 1)) <> 255 Then j = j + 1
                    End If
                End If
            End While
            ' Only the data bytes between the length byte and the trailing checksum reach
            ' MagnifyResponse.
            MagnifyResponse(Msg_resp)
            RMISMain.objComm.InBufferCount = 0
            RMISMain.objComm.OutBufferCount = 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Seeds no_of_modules rows for one module parameter of point type 20 under the current
    ''' RocType, with logic numbers 0 to no_of_modules - 1. For example, (11, 12) writes 12 rows
    ''' with logic numbers 0 to 11 for parameter 11.
    ''' </summary>
    Sub InsertModuleInfo(ByVal para_no As Integer, ByVal no_of_modules As Integer)
        Dim loc_ds As DataSet
        Dim i As Integer
        Dim t_pointtype, t_srno, t_para_id As Integer
        Dim field_ary As New ArrayList
        Dim tblROCNodePointPara As New tROCNodePointPara
        Dim ary As ArrayList
        Dim loc_dt As DataTable
        Dim dr As DataRow
        Try
            field_ary = New ArrayList
            field_ary.Add("@roctypeid")
            field_ary.Add(RocType)
            field_ary.Add("@pointtype")
            field_ary.Add(20)

            loc_ds = DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETER, field_ary)
            ' The first row whose parameter equals para_no supplies the id, point type and srno.
            ' If none matches, indexing aFromRows(0) throws, and the error is rethrown to the
            ' caller.
            Dim aFromRows() As DataRow = loc_ds.Tables(0).Select("parameter = " & para_no & "")
            t_para_id = aFromRows(0)(0)
            t_pointtype = aFromRows(0)(1)
            t_srno = aFromRows(0)(2)
            ary = New ArrayList
            loc_dt = New DataTable

            loc_dt.Columns.Add("fk_node_id")
            loc_dt.Columns.Add("pointtype")
            loc_dt.Columns.Add("logicnumber")
            loc_dt.Columns.Add("srno")
            loc_dt.Columns.Add("fk_para_id")
            loc_dt.Columns.Add("last_val")
            loc_dt.Columns.Add("lastupdate")

            For i = 0 To no_of_modules - 1
                dr = loc_dt.NewRow
                dr.Item(0) = NodeId
                dr.Item(1) = t_pointtype
                dr.Item(2) = i
                dr.Item(3) = t_srno
                dr.Item(4) = t_para_id
                dr.Item(5) = "0"
                dr.Item(6) = Now
                loc_dt.Rows.Add(dr)
            Next
            ' As in InsertSystemVariable, this object only supplies FieldName and ToArray to
            ' DAL.InsertQuery, while the DataTable carries every row.
            tblROCNodePointPara.fk_node_id = NodeId
            tblROCNodePointPara.PointType = t_pointtype
            tblROCNodePointPara.srno = t_srno
            tblROCNodePointPara.logicNumber = 0
            tblROCNodePointPara.fk_Para_id = t_para_id
            tblROCNodePointPara.last_val = "0"
            tblROCNodePointPara.lastupdate = Now
            i = DAL.InsertQuery(loc_dt, tblROCNodePointPara.FieldName, tblROCNodePointPara.ToArray, RMISConstant.Constants.TBLROCNODEPOINTPARA)


        Catch ex As Exception
            Throw
        End Try
    End Sub


End Class
