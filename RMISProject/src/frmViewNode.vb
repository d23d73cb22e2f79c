' Lists the configured nodes, shows the selected node's settings, and from the menu entries either
' opens the node for editing or opens the serial port and brings the node online. displayNodeInfo
' copies the chosen node's row into shared values on common, ROCCommon and BSAPCommon, and
' ConnectToolStripMenuItem_Click then uses them to set up RMISMain.objComm and to choose ROCOnline
' or BSAPOnline by make. The ROC path clears and re-seeds placeholder parameter rows, exchanges
' request and reply frames through R_ReqResp and R_getFBConfig, and lets MagnifyResponse store
' each reply body according to the opcode held in ROCOpCode. Once the configuration and module
' data are stored, the Insert methods build the node's I/O list from those values, and the form
' hides while the main ROC form opens. The BSAP path polls the RTU up to three times with
' check_BSAP_LIVE and, on success, opens the BSAP main form.
Imports CommonLib
Imports System.Windows.Forms
Imports CommonControls
Imports System.Data.SqlClient
Imports RMISConstant
Imports RMISConstant.Constants
''' <summary>
''' Every handler below shares the fields of one instance, so a retry count or helper object set in
''' one method is what the next method sees.
''' </summary>
Public Class frmViewNode
    Dim RMISObj As New RMISMain
    ''' <summary>
    ''' This single ROC helper builds each request string (login, system variable, configuration,
    ''' module information, opcode 167) and decodes reply bodies, so every ROC exchange on this form
    ''' goes through it.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' Builds the poll, sign-on and version messages that check_BSAP_LIVE writes to the port.
    ''' </summary>
    Dim objBSAP As New BSAP
    ''' <summary>
    ''' Counts check_BSAP_LIVE attempts; BSAPOnline sets it to 0 before its loop, so each connect
    ''' gets a fresh budget of three polls.
    ''' </summary>
    Dim retry_cnt As Integer
    ''' <summary>
    ''' Failed attempts within the most recent R_ReqResp call. R_ReqResp resets it to 0 on entry and
    ''' leaves it at 4 when it gives up, so ROCOnline can test TRY_CNT &gt; 3 right after a call to
    ''' learn whether that one exchange failed.
    ''' </summary>
    Dim TRY_CNT As Integer
    ''' <summary>
    ''' Result of the latest poll; BSAPOnline's loop ends as soon as it turns True.
    ''' </summary>
    Dim BSAP_LIVE As Boolean
    ''' <summary>
    ''' Scratch buffer for the hex dumps check_BSAP_LIVE writes to the log; it is emptied before and
    ''' after each dump so two dumps never run together.
    ''' </summary>
    Dim log_str As String
    Dim phoneno As String

    ''' <summary>
    ''' fill_node_grid runs first because lsvNode is empty until then. With no node rows, Items(0)
    ''' throws, the Catch only logs it, and no node is displayed.
    ''' </summary>
    Private Sub frmViewNode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fill_node_grid()
            displayNodeInfo(lsvNode.Items(0).SubItems(1).Text)
        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "frmViewNode_Load", Now())
        End Try
    End Sub
    Sub fill_node_grid()
        Try
            Dim dsGet As DataSet
            Dim i As Integer
            ' Empty filter and order strings select every node row, in whatever order the query
            ' returns them.
            dsGet = DAL.MakeSelectQuery(TBLNODE, "", "")
            For i = 0 To dsGet.Tables(0).Rows.Count - 1
                Dim li As New CommonControls.ListViewItem()
                ' Sub-items are added in the order key, 1-based row number, node name; SubItems(1)
                ' is what the handlers pass on as the node key. The third row (i = 2) shows the
                ' number 3.
                li.SubItems.Add(CInt(dsGet.Tables(0).Rows(i)("pk_node_id")))
                li.SubItems.Add(i + 1)
                li.SubItems.Add(dsGet.Tables(0).Rows(i)("node_name"))
                ' Items are appended to whatever lsvNode already holds; nothing here clears it
                ' first.
                lsvNode.Items.Add(li)
            Next
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub lsvNode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvNode.Click
        Try
            ' Both counts are checked so that SelectedIndices(0) is read only when a row is
            ' selected; a click on empty space leaves the shown details unchanged.
            If lsvNode.SelectedItems.Count = 0 Or lsvNode.Items.Count = 0 Then Exit Sub
            ' When several rows are selected, only the first selected one is displayed.
            displayNodeInfo(lsvNode.Items(lsvNode.SelectedIndices(0)).SubItems(1).Text)
        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "frmViewNode_Load", Now())
        End Try
    End Sub
    Private Sub lsvNode_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvNode.MouseUp
        Try
            ' Only the right button opens NodeMenu, whose Modify and Connect entries act on the
            ' row that is selected here.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' The menu appears only when the selected row carries a non-empty key text.
                If lsvNode.Items(lsvNode.SelectedIndices(0)).SubItems(1).Text <> "" Then
                    ' Show(point) takes screen coordinates, so the lsvNode-relative mouse
                    ' position is converted first.
                    NodeMenu.Show(lsvNode.PointToScreen(e.Location))
                End If
            End If
        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "frmViewNode_Load", Now())
        End Try

    End Sub
    ''' <summary>
    ''' Loads one node by key through QGETNODEINFO and fills both the detail boxes and the shared
    ''' values the connect path reads: NodeId, CommNo, CommSettings, Product_make and wait_time on
    ''' common, slaveaddress and BristolType on BSAPCommon. ConnectToolStripMenuItem_Click relies on
    ''' these, so a node has to be displayed before Connect runs. Exceptions are rethrown for the
    ''' caller to log.
    ''' </summary>
    Sub displayNodeInfo(ByVal pk As Integer)
        Try
            Dim al As New ArrayList
            ' Query parameters are passed as alternating name and value entries; here one pair.
            al.Add("@node_id")
            al.Add(pk)
            Dim dsGet As DataSet = DAL.MakeQuery(QGETNODEINFO, al)
            ' With no matching row nothing is assigned, so the boxes and shared values keep the
            ' previously shown node's data.
            If dsGet.Tables(0).Rows.Count > 0 Then
                common.NodeId = dsGet.Tables(0).Rows(0)("pk_node_id")
                common.NodeName = dsGet.Tables(0).Rows(0)("node_name")
                common.Protocol = dsGet.Tables(0).Rows(0)("protocol")
                common.CommSettings = dsGet.Tables(0).Rows(0)("commsettings")
                txtNode.Text = dsGet.Tables(0).Rows(0)("node_name")
                txtProtocol.Text = dsGet.Tables(0).Rows(0)("protocol")
                txtCommSetting.Text = dsGet.Tables(0).Rows(0)("commsettings")
                txtMake.Text = dsGet.Tables(0).Rows(0)("make")
                common.Product_make = dsGet.Tables(0).Rows(0)("make")
                Dim ds As DataSet
                ' The make column decides which address fields apply: the first branch shows the
                ' single slaveaddress box and hides grp1, the second shows grp1 with the source
                ' and device address and group. For any other make neither branch runs and the
                ' product box keeps its old text.
                If dsGet.Tables(0).Rows(0).Item("make") = "Bristol" Then
                    lblLA.Visible = True
                    txtLA.Visible = True
                    grp1.Visible = False
                    txtLA.Text = dsGet.Tables(0).Rows(0)("slaveaddress")
                    BSAPCommon.slaveaddress = dsGet.Tables(0).Rows(0)("slaveaddress")
                    ' The product lookup table is named by the node's product_table column, and
                    ' the filter sets that make's key column equal to the node's fk_product_id.
                    ds = DAL.MakeSelectQuery(dsGet.Tables(0).Rows(0)("product_table"), "BristolTypeId=" & dsGet.Tables(0).Rows(0)("fk_product_id") & "", "")
                    ' When no product row matches, common.Product and txtProduct keep their
                    ' previous values.
                    If ds.Tables(0).Rows.Count > 0 Then
                        common.Product = ds.Tables(0).Rows(0)("description")
                        txtProduct.Text = common.Product
                    End If
                    BSAPCommon.BristolType = ds.Tables(0).Rows(0)("BristolTypeId")
                ElseIf dsGet.Tables(0).Rows(0).Item("make") = "FCD" Then
                    lblLA.Visible = False
                    txtLA.Visible = False
                    grp1.Visible = True
                    txtSA.Text = dsGet.Tables(0).Rows(0)("sourceaddress")
                    txtSG.Text = dsGet.Tables(0).Rows(0)("sourcegroup")
                    txtDA.Text = dsGet.Tables(0).Rows(0)("deviceaddress")
                    txtDG.Text = dsGet.Tables(0).Rows(0)("devicegroup")
                    ' Same lookup pattern as the other make, but keyed on ROCTypeID and reading
                    ' ROCdescription.
                    ds = DAL.MakeSelectQuery(dsGet.Tables(0).Rows(0)("product_table"), "ROCTypeID=" & dsGet.Tables(0).Rows(0)("fk_product_id") & "", "")
                    If ds.Tables(0).Rows.Count > 0 Then
                        common.Product = ds.Tables(0).Rows(0)("ROCdescription")
                        txtProduct.Text = common.Product
                    End If
                End If
                ' These run for every make. CommNo is parsed for the port number at connect time,
                ' and cmd_delay is stored as common.wait_time; the exchanges below pass wait_time
                ' to wait_for_milli_seconds between writing a request and reading its reply.
                txtComport.Text = dsGet.Tables(0).Rows(0)("commno")
                common.CommNo = dsGet.Tables(0).Rows(0)("commno")
                common.wait_time = dsGet.Tables(0).Rows(0)("cmd_delay")
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

   ''' <summary>
   ''' Opens frmNode in edit mode for the selected row. iOpMode and pk_node_id are set before Show
   ''' so they are in place when frmNode opens; this form is disabled meanwhile, and nothing here
   ''' enables it again.
   ''' </summary>
   Private Sub ModifyNodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyNodeToolStripMenuItem.Click
        Try
            frmNode.iOpMode = OPMODE.EDIT
            frmNode.pk_node_id = lsvNode.Items(lsvNode.SelectedIndices(0)).SubItems(1).Text
            Me.Enabled = False
            frmNode.Show()
        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "ModifyNodeToolStripMenuItem_Click", Now())
        End Try
    End Sub
    ''' <summary>
    ''' Sets up the shared port from the values displayNodeInfo stored, opens it, then hands off by
    ''' make. Any exception, for example a port that cannot be opened, is logged instead of being
    ''' shown.
    ''' </summary>
    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        Try
            With RMISMain.objComm
                ' The port is closed first because the buffer sizes and port number are set below,
                ' and MSComm rejects a port number change while the port is open.
                If .PortOpen Then
                    .PortOpen = False
                End If
                .InBufferSize = 2048
                .OutBufferSize = 512
                .RTSEnable = True
                .DTREnable = True
                .EOFEnable = False
                ' Everything from the fourth character of CommNo is used. "COM3" gives 3, and a
                ' two-digit name such as "COM12" gives 12.
                .CommPort = CInt(Mid(common.CommNo, 4))
                .Settings = common.CommSettings
                ' Opening comes last, so every setting above applies to this session.
                .PortOpen = True
            End With
            ' Only the two makes that displayNodeInfo handles go online; for any other make the
            ' port is left open and nothing more happens.
            If common.Product_make = "FCD" Then
                ROCOnline()
            ElseIf common.Product_make = "Bristol" Then
                BSAPOnline()
            End If
        Catch ex As Exception
            Call common.SystemErrorLog(ex, Me.Name, "ConnectToolStripMenuItem_Click", Now())
        End Try
    End Sub
#Region "ROC Online - getting data from ROC"
    ''' <summary>
    ''' Brings a ROC-protocol node online in a fixed order: clear old point rows, seed
    ''' system-variable rows, log in, read system variables, choose the product from the returned
    ''' model code, read the configuration, then seed and request the module or system-flag data and
    ''' build the I/O list. Each seeding step comes before its request because MagnifyResponse
    ''' stores opcode 167 and 180 replies as updates to existing rows and never inserts them. On
    ''' success the form hides and frmmain opens as an MDI child of RMISMain.
    ''' </summary>
    Private Function ROCOnline()
        Try
            Dim ds As DataSet
            Dim al As System.Collections.ArrayList
            Dim Msg As String = ""
            ' Removes every stored point parameter for this node so the placeholders inserted next
            ' do not sit beside an earlier session's rows.
            DAL.MakeDeleteQuery(TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & "")
            ' Seeds one placeholder row per system-variable parameter; the reply to
            ' ROCSystemVariable then fills those rows in place.
            Call InsertSystemVariable()
            Msg = obj.ROCLogin(ROCCommon.ROCUname, ROCCommon.ROCPwd)
            R_ReqResp(Msg)
            Msg = obj.ROCSystemVariable(26)
            R_ReqResp(Msg)
            ' R_ReqResp resets TRY_CNT on entry, so this test reflects the system-variable
            ' exchange just made.
            If TRY_CNT > 3 Then
                MsgBox("Error occured in communication")
                RMISMain.objComm.PortOpen = False
                Exit Function
            End If
            common.connected = True
            If common.connected Then
                Dim dsGet As DataSet
                Dim modelcode As Integer
                ' srno 24 of the system-variable point type is read as the model code, written
                ' there by the reply above. 107 selects the first product string, 101 or 103 the
                ' second, and any other code leaves common.Product as displayNodeInfo set it.
                dsGet = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and Pointtype=" & PtSystemVar & " and srno= 24", "")
                If dsGet.Tables(0).Rows.Count > 0 Then
                    modelcode = dsGet.Tables(0).Rows(0)("last_val")
                    If modelcode = 107 Then
                        common.Product = "FB107"
                        ' The chosen product string is looked up in TBLROCTYPES to set
                        ' ROCCommon.RocType, which the 103 branch passes as @roctypeid; if no row
                        ' matches, RocType keeps its earlier value.
                        ds = DAL.MakeSelectQuery(TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                        If ds.Tables(0).Rows.Count > 0 Then
                            ROCCommon.RocType = ds.Tables(0).Rows(0)("ROCtypeId")
                        End If
                    ElseIf modelcode = 101 Or modelcode = 103 Then
                        common.Product = "FB103"
                        ds = DAL.MakeSelectQuery(TBLROCTYPES, "ROCDescription='" & common.Product & "'", "")
                        If ds.Tables(0).Rows.Count > 0 Then
                            ROCCommon.RocType = ds.Tables(0).Rows(0)("ROCtypeId")
                        End If
                    End If
                End If
                ' The opcode 6 rows that InsertIoLogicNum and InsertIO103 later read from
                ' TBLROCNODEOPPARA are stored only by MagnifyResponse, which this call runs on the
                ' configuration reply, so it has to come before them.
                Call R_getFBConfig()
                ' After four unanswered attempts R_getFBConfig clears common.connected and closes
                ' the port, so the remaining steps are skipped.
                If Not common.connected Then
                    Exit Function
                End If
                If common.Product = "FB107" Then
                    ' Seeds placeholders for parameters 0 and 11 of the point type 20 list across
                    ' logic numbers 0 to 11 before the two module-information requests update
                    ' them.
                    Call InsertModuleInfo(0, 12)
                    Call InsertModuleInfo(11, 12)
                    Msg = obj.ROCModuleInformation(0, 12)
                    R_ReqResp(Msg)
                    Msg = obj.ROCModuleInformation(11, 12)
                    R_ReqResp(Msg)
                    ' InsertIoLogicNum reads exactly the pointtype 20 rows with srno 0 and 11 that
                    ' the two replies above just filled.
                    Call InsertIoLogicNum()
                ElseIf common.Product = "FB103" Then
                    ' The row count of this system-flag parameter list is passed to ROCOpCode167;
                    ' with an empty list no request is sent.
                    al = New System.Collections.ArrayList
                    al.Add("@roctypeid")
                    al.Add(ROCCommon.RocType)
                    al.Add("pointtype")
                    al.Add(PtSysFlag)
                    ds = DAL.MakeQuery(QGETPARAMETER, al)
                    ' InsertSystemFlag must run before the request so the 167 reply's updates have
                    ' rows to land on.
                    Call InsertSystemFlag()
                    If ds.Tables(0).Rows.Count > 0 Then
                        Msg = obj.ROCOpCode167(PtSysFlag, 0, ds.Tables(0).Rows.Count, 0)
                        R_ReqResp(Msg)
                        ' InsertIO103 decodes srno 26 of the system-flag rows just updated, so it
                        ' depends on this reply.
                        Call InsertIO103()
                    End If
                End If
                ' Reached on both product branches, and also when neither product string was set,
                ' in which case no module, flag or I/O rows are built.
                Me.Hide()
                frmmain.MdiParent = RMISMain
                frmmain.Show()
            Else
                MsgBox("RTU Dead")
                Exit Function
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Sends the configuration request until a complete reply arrives, then sets common.connected,
    ''' empties TBLROCNODEOPPARA for the node and hands the body to MagnifyResponse. After four
    ''' failed attempts it clears common.connected, closes the port and shows a message, which
    ''' ROCOnline detects through common.connected. Unlike R_ReqResp it drains pending input before
    ''' each send and counts attempts in the local tries, leaving TRY_CNT alone.
    ''' </summary>
    Public Function R_getFBConfig() As Boolean
        Try
            Dim Res As String
            Dim msg_length As Integer
            Dim k As Integer
            Dim First As Boolean = True
            Dim str As String
            Dim str1 As String
            Dim msglengh As Integer
            Dim fn_req_fw As Integer
            Dim j As Integer
            Dim InBuff As String
            Dim i As Integer
            Dim Msg As String
            Dim tries As Integer

            j = 0
            First = True
            Do
                If tries > 3 Then
                    common.connected = False
                    RMISMain.objComm.PortOpen = False
                    MsgBox("Error occured in communication")
                    Exit Function
                End If
                tries += 1
                ' Reading Input first takes whatever is already buffered, so leftovers from an
                ' earlier exchange are not read as this reply.
                InBuff = RMISMain.objComm.Input
                Msg = obj.ROCConfiguration
                str = ""

                For k = 1 To Len(Msg)
                    str = str & Hex(Asc(Mid(Msg, k, 1))) & " "
                Next k

                RMISMain.objComm.Output = Msg

                ' The reply is read once after the wait; whatever has arrived by then is the whole
                ' attempt.
                wait_for_milli_seconds(wait_time)
                Res = ""
                Res = RMISMain.objComm.Input
                str = ""

                For k = 1 To Len(Res)
                    str = str & Hex(Asc(Mid(Res, k, 1))) & " "
                Next k
                str1 = Res

                ' A reply shorter than six characters cannot hold the header; it and a reply with
                ' 255 in character 5 leave First, j and the length values untouched, so the next
                ' pass simply sends again.
                If Len(Res) >= 6 Then

                    If Asc(Mid(Res, 5, 1)) <> 255 Then

                        ' After a partial reply the next one is trimmed before parsing: j is how
                        ' many characters the previous body was short, and when it lies between 1
                        ' and 15 that many leading characters are dropped, otherwise 16. A body
                        ' expected at 12 that arrived with 10 gives j = 2, so the next reply is
                        ' parsed from its third character.
                        If Not First Then

                            If j < 16 And j > 0 Then
                                str1 = Mid(str1, j + 1)
                            Else
                                str1 = Mid(str1, 17)
                            End If

                        End If


                        If Len(str1) >= 6 Then
                            First = False
                            ' Character 6 is the expected body length and character 5 goes into
                            ' the shared ROCOpCode that MagnifyResponse dispatches on. The body is
                            ' characters 7 through Len - 2, so the last two are dropped: a
                            ' 20-character reply gives msg_length 18 and a 12-character body,
                            ' which ends the loop when character 6 is 12.
                            fn_req_fw = Asc(Mid(str1, 6, 1))
                            ROCOpCode = Asc(Mid(str1, 5, 1))
                            i = 7
                            msg_length = Len(str1) - 2
                            str1 = Mid(str1, 7, msg_length - i + 1)
                            msglengh = Len(str1)
                        End If

                        ' The loop ends only when the stripped body length equals the length byte.
                        ' An empty reply, or one with 255 in byte 5, sends the request again, up
                        ' to four attempts in all.
                        If msglengh = fn_req_fw Then Exit Do

                        ' Negative when the body is longer than declared, in which case the trim
                        ' above falls back to 16.
                        j = fn_req_fw - Len(str1)

                    End If

                End If

            Loop
            ' common.connected is set only after a complete reply, and the node's opcode values
            ' are deleted just before MagnifyResponse stores the new ones.
            common.connected = True
            DAL.MakeDeleteQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & "")
            MagnifyResponse(str1)
            ' Clearing both MSComm buffers keeps trailing bytes out of the next exchange.
            RMISMain.objComm.InBufferCount = 0
            RMISMain.objComm.OutBufferCount = 0
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Sends one ROC request, repeating it until a complete reply arrives, then passes the body to
    ''' MagnifyResponse for storage. Failed attempts are counted in the TRY_CNT field so the caller
    ''' can check the outcome afterwards. On reaching the fifth pass, a connected session is marked
    ''' disconnected, the port closed and a message shown; if common.connected was already False the
    ''' function returns without a message and leaves the port as it was.
    ''' </summary>
    Public Function R_ReqResp(ByVal Msg As String)
        Try
            Dim Res As String
            Dim msg_length As Integer
            Dim k As Integer
            Dim First As Boolean = True
            Dim str As String
            Dim str1 As String
            Dim msglengh As Integer
            Dim fn_req_fw As Integer
            Dim j As Integer
            Dim i As Integer

            j = 0
            First = True
            TRY_CNT = 0
            Do
                If TRY_CNT > 3 Then
                    If common.connected Then
                        common.connected = False
                        GoTo pl_relogin
                    Else
                        GoTo dialup_error
                    End If
                End If

                str = ""

                For k = 1 To Len(Msg)
                    str = str & Hex(Asc(Mid(Msg, k, 1))) & " "
                Next k
                RMISMain.objComm.Output = Msg

                wait_for_milli_seconds(wait_time)
                Res = RMISMain.objComm.Input
                str = ""

                For k = 1 To Len(Res)
                    str = str & Hex(Asc(Mid(Res, k, 1))) & " "
                Next k

                ' An empty or short reply, opcode 255, or a partial reply counts as a failed
                ' attempt.
                If Len(Res) = 0 Then
                    TRY_CNT += 1
                ElseIf Len(Res) < 6 OrElse Asc(Mid(Res, 5, 1)) = 255 Then
                    TRY_CNT += 1
                Else
                    str1 = Res

                    ' Same partial-reply trim as R_getFBConfig: after a body came up j characters
                    ' short, that many are skipped from the front of the next reply, or 16 when j
                    ' is not between 1 and 15.
                    If Not First Then

                        If j < 16 And j > 0 Then
                            str1 = Mid(str1, j + 1)
                        Else
                            str1 = Mid(str1, 17)
                        End If

                    End If

                    If Len(str1) >= 6 Then
                        First = False
                        fn_req_fw = Asc(Mid(str1, 6, 1))
                        ROCOpCode = Asc(Mid(str1, 5, 1))
                        i = 7
                        msg_length = Len(str1) - 2
                        str1 = Mid(str1, 7, msg_length - i + 1)
                        msglengh = Len(str1)
                    End If

                    If msglengh = fn_req_fw Then Exit Do

                    ' A mismatch records the shortfall in j and counts as another failed attempt,
                    ' so a reply that stays incomplete also ends in the give-up path.
                    j = fn_req_fw - Len(str1)
                    TRY_CNT += 1
                End If
            Loop
            ' Reached only after a complete reply, with ROCOpCode already taken from its character
            ' 5.
            MagnifyResponse(str1)

            RMISMain.objComm.InBufferCount = 0
            RMISMain.objComm.OutBufferCount = 0
            ' Jumps past the error labels; p1 just leaves the function.
            GoTo p1

pl_relogin:

            RMISMain.objComm.PortOpen = False

            MsgBox("Error occured in communication")
            Exit Function

p1:

            Exit Function

dialup_error:

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Stores a reply body according to the shared ROCOpCode set by the last parse. Opcode 6
    ''' replaces the node's rows in TBLROCNODEOPPARA and clears its I/O list; opcodes 167 and 180
    ''' update existing TBLROCNODEPOINTPARA rows matched on node, point type, logic number and srno,
    ''' so those rows must have been seeded first. Any other opcode stores nothing.
    ''' </summary>
    Public Sub MagnifyResponse(ByVal Res As String)
        Try
            Dim hh As Integer
            Dim ss As Integer
            Dim dd As Integer
            Dim MN As Integer
            Dim AM_PM As Integer
            Dim i As Integer
            Dim nlog As Integer
            Dim nunit As Integer
            ' The per-entry arrays start with 101 slots; the opcode 180 branch enlarges them when
            ' a reply lists more entries.
            Dim pointtype(100) As Integer
            Dim logicnumber(100) As Integer
            Dim srno(100) As Integer
            Dim fk_Para_id(100) As Integer

            Dim last_val(100) As String
            Dim ds As DataSet
            Dim sysvars(500) As String
            Dim j As Integer
            Dim str As String
            Dim strresponse As String
            Dim b As Integer
            Dim tmpstr As String
            strresponse = Res
            If ROCOpCode = 6 Then
                Dim drstable As DataTable
                Dim drsrec As DataRow
                Dim nRecAffected As Integer
                Dim al As System.Collections.ArrayList

                al = New System.Collections.ArrayList
                al.Add("@ROCType")
                al.Add(ROCtype)
                al.Add("@opcode")
                al.Add(ROCOpcode)

                ' The parameter list for this ROC type and opcode fixes how the body is split:
                ' MagnifyOpCode6 yields one value per list row, and row i's value is stored under
                ' that row's parameter_no.
                ds = DAL.MakeQuery(QOPPARALENGTH, al)
                ' Deleting the I/O list here means it has to be rebuilt after every configuration
                ' reply, which ROCOnline does with InsertIoLogicNum or InsertIO103.
                Call DeleteNodePara(NodeId)
                If ds.Tables(0).Rows.Count > 0 Then
                    ROCTotPara = ds.Tables(0).Rows.Count
                    ' ROCTotPara records the parameter count; with an empty list sysvars stays as
                    ' declared, no rows are built and nothing is inserted.
                    sysvars = obj.MagnifyOpCode6(strresponse, ds)
                End If
                drstable = New DataTable
                drstable.Columns.Add("fk_node_id")
                drstable.Columns.Add("opcode")
                drstable.Columns.Add("srno")
                drstable.Columns.Add("fk_opPara_id")
                drstable.Columns.Add("last_val")
                drstable.Columns.Add("lastupdate")
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    drsrec = drstable.NewRow()
                    drsrec(0) = NodeId
                    drsrec(1) = 6
                    drsrec(2) = CInt(ds.Tables(0).Rows(i)("parameter_no"))
                    drsrec(3) = CInt(ds.Tables(0).Rows(i)("Pk_opPara_id").ToString)
                    drsrec(4) = sysvars(i)
                    drsrec(5) = Now
                    drstable.Rows.Add(drsrec)
                Next
                ' InsertQuery receives drstable together with the field names and values of a
                ' tROCNodeOpPara filled from the last row.
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim tablebds As Object
                    tablebds = New tROCNodeOpPara
                    tablebds.pk_nodeOpPara_id = 0
                    tablebds.fk_node_id = common.NodeId
                    tablebds.opcode = 6
                    ' After the loop, i equals the row count, so i - 1 is the last row.
                    tablebds.srno = CInt(ds.Tables(0).Rows(i - 1)("parameter_no").ToString())
                    tablebds.fk_opPara_id = CInt(ds.Tables(0).Rows(i - 1)("pk_opPara_id").ToString())
                    tablebds.last_val = sysvars(i - 1)
                    tablebds.lastupdate = Now
                    nRecAffected = DAL.InsertQuery(drstable, tablebds.FieldName, tablebds.ToArray, TBLROCNODEOPPARA)
                End If
            ElseIf ROCOpCode = 167 Then
                Dim tblBds As Object
                Dim nRecAfft As Integer
                Dim al As System.Collections.ArrayList
                Dim tot_ptlg As Integer
                Dim st_para As Integer

                Dim ptname As Integer
                ' The 167 body opens with four one-character fields (point type, logic number,
                ' parameter count, starting parameter); the values follow from character 5.
                ptname = Asc(Mid(strresponse, 1, 1))
                nlog = Asc(Mid(strresponse, 2, 1))
                tot_ptlg = Asc(Mid(strresponse, 3, 1))
                st_para = Asc(Mid(strresponse, 4, 1))
                strresponse = Mid(strresponse, 5)
                al = New System.Collections.ArrayList
                al.Add("@roctypeid")
                al.Add(ROCtype)
                al.Add("@pointtype")
                al.Add(ptname)

                ds = DAL.MakeQuery(QGETPARAMETER, al)
                Dim drsTable() As DataRow

                ' last_val comes back indexed by parameter number, which the loop below uses as
                ' srno.
                last_val = obj.MagnifyResponseOpcode167(strresponse, ds, tot_ptlg, st_para)

                ' Updates parameters st_para through tot_ptlg - 1; with a start of 0 and a count
                ' of 3, parameters 0, 1 and 2 are written. Each i needs a row in the parameter
                ' list whose parameter equals i.
                For i = st_para To tot_ptlg - 1
                    drsTable = ds.Tables(0).Select("parameter=" & i & "")
                    tblBds = New tROCNodePointPara
                    tblBds.pk_nodePointPara_id = 0
                    tblBds.fk_node_id = common.NodeId
                    tblBds.PointType = ptname
                    tblBds.logicNumber = nlog
                    tblBds.srno = i
                    tblBds.fk_Para_id = drsTable(0)("parameterid")
                    tblBds.last_val = last_val(i)
                    tblBds.lastupdate = Now()
                    ' An update, not an insert: for a parameter with no seeded row for this node,
                    ' point type and logic number, nothing is stored.
                    nRecAfft = DAL.MakeUpdateQuery(TBLROCNODEPOINTPARA, tblBds.FieldName, tblBds.ToArray, "fk_node_id=" & common.NodeId & " and pointtype=" & tblBds.PointType & " and logicnumber=" & tblBds.logicNumber & " and srno=" & _
                       tblBds.srno & "")
                Next

            ElseIf ROCOpCode = 180 Then
                Dim length As Integer
                Dim tblBds As Object
                Dim nAffectedRecord As Integer
                Dim al As System.Collections.ArrayList
                Dim msg_length As Integer

                ' The 180 body opens with an entry count; each entry is three characters (point
                ' type, logic number, parameter) followed by a value whose length comes from
                ' QPOINTPARALENGTH.
                msg_length = Asc(Mid(strresponse, 1, 1))
                strresponse = Mid(strresponse, 2)
                ' ReDim without Preserve is enough because the arrays are still empty; a count of
                ' 150 gives arrays of 150 elements.
                If msg_length > pointtype.Length Then
                    ReDim pointtype(msg_length - 1)
                    ReDim logicnumber(msg_length - 1)
                    ReDim srno(msg_length - 1)
                    ReDim fk_Para_id(msg_length - 1)
                    ReDim last_val(msg_length - 1)
                End If
                For j = 0 To msg_length - 1
                    pointtype(j) = Asc(Mid(strresponse, 1, 1))
                    logicnumber(j) = Asc(Mid(strresponse, 2, 1))
                    srno(j) = Asc(Mid(strresponse, 3, 1))
                    al = New System.Collections.ArrayList
                    al.Add("@roctypeid")
                    al.Add(ROCtype)
                    al.Add("@pointtype")
                    al.Add(pointtype(j))
                    al.Add("@srno")
                    al.Add(srno(j))
                    ' Without a matching parameter row the value length is unknown, so parsing
                    ' stops: msg_length becomes j and only the entries decoded so far are stored.
                    ds = DAL.MakeQuery(QPOINTPARALENGTH, al)
                    If ds.Tables(0).Rows.Count > 0 Then
                        fk_Para_id(j) = CInt(ds.Tables(0).Rows(0)("parameterid"))
                        length = CInt(ds.Tables(0).Rows(0)("length"))
                        ' The three header characters are dropped so the decoder sees the value
                        ' first; the Mid after the If then skips length characters to the next
                        ' entry. With length 4, each entry advances the body by 3 + 4 = 7
                        ' characters.
                        strresponse = Mid(strresponse, 4)
                        last_val(j) = obj.MagnifyResponseOpcode180(strresponse, ds)
                    Else
                        msg_length = j
                        Exit For
                    End If
                    strresponse = Mid(strresponse, length + 1)
                Next
                ' Each decoded entry is written as an update keyed on its own point type, logic
                ' number and srno, so one reply can touch several points.
                For j = 0 To msg_length - 1
                    tblBds = New tROCNodePointPara
                    tblBds.pk_nodePointPara_id = 0
                    tblBds.fk_node_id = common.NodeId
                    tblBds.PointType = pointtype(j)
                    tblBds.srno = srno(j)
                    tblBds.logicNumber = logicnumber(j)
                    tblBds.fk_Para_id = fk_Para_id(j)
                    tblBds.last_val = last_val(j)
                    tblBds.lastupdate = Now()
                    nAffectedRecord = DAL.MakeUpdateQuery(TBLROCNODEPOINTPARA, tblBds.FieldName, tblBds.ToArray, "fk_node_id=" & common.NodeId & " and pointtype=" & tblBds.PointType & " and logicnumber=" & tblBds.logicNumber & " and srno=" & _
                        tblBds.srno & "")
                Next
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Clears both the stored opcode values and the I/O list for one node, so the two tables are
    ''' reset together whenever an opcode 6 reply is stored.
    ''' </summary>
    Public Sub DeleteNodePara(ByVal nodeid As Integer)
        Try
            DAL.MakeDeleteQuery(TBLROCNODEOPPARA, "fk_node_id=" & nodeid & "")
            DAL.MakeDeleteQuery(TBLROCEXISTIOLOGICNUM, "fk_node_id=" & nodeid & "")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Seeds placeholder rows, each with last_val "0", for one parameter of the point type 20 list
    ''' across no_of_modules logic numbers. ROCOnline calls it for parameters 0 and 11 with 12
    ''' modules, giving 24 rows that the module-information replies then update.
    ''' </summary>
    Public Sub InsertModuleInfo(ByVal para_no As Integer, ByVal no_of_modules As Integer)

        Dim resp_msg() As String
        Dim tblBds As New tROCNodePointPara
        Dim ds As DataSet
        Dim al As New System.Collections.ArrayList
        Dim alValues As New System.Collections.ArrayList
        Dim drs As DataTable = New DataTable
        Dim nAffectedRecord, i, log_no, fk_Para_id, srno As Integer
        Try
            al = New System.Collections.ArrayList
            al.Add("@roctypeid")
            al.Add(ROCtype)
            al.Add("@pointtype")
            al.Add(20)
            ds = DAL.MakeQuery(QGETPARAMETER, al)

            ' A list row whose parameter equals para_no must exist; otherwise drsTable(0) throws
            ' and the exception propagates to ROCOnline's caller.
            Dim drsTable() As DataRow = ds.Tables(0).Select("parameter = " & para_no & "")

            ' Columns are taken by position: 0 is the parameter id, 1 is the value stored in the
            ' pointtype column, 2 is the srno.
            fk_Para_id = CInt(drsTable(0)(0))
            log_no = CInt(drsTable(0)(1))
            srno = CInt(drsTable(0)(2))

            drs.Columns.Add("fk_node_id")
            drs.Columns.Add("pointtype")
            drs.Columns.Add("logicnumber")
            drs.Columns.Add("srno")
            drs.Columns.Add("fk_para_id")
            drs.Columns.Add("last_val")
            drs.Columns.Add("lastupdate")
            Dim Dr As DataRow
            ' Logic numbers run from 0 to no_of_modules - 1; with 12 that is 0 to 11.
            For i = 0 To no_of_modules - 1
                Dr = drs.NewRow()
                Dr(0) = common.NodeId
                Dr(1) = log_no
                Dr(2) = i
                Dr(3) = srno
                Dr(4) = fk_Para_id
                Dr(5) = "0"
                Dr(6) = Now
                drs.Rows.Add(Dr)
            Next i

            tblBds.fk_node_id = common.NodeId
            tblBds.PointType = log_no
            tblBds.srno = srno
            tblBds.logicNumber = 0
            tblBds.fk_Para_id = fk_Para_id
            tblBds.last_val = "0"
            tblBds.lastupdate = Now()
            nAffectedRecord = DAL.InsertQuery(drs, tblBds.FieldName, tblBds.ToArray, TBLROCNODEPOINTPARA)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Seeds one row per system-variable parameter, each at logic number 0 with last_val "0", so
    ''' the reply to ROCSystemVariable can update them. The query is filtered on point type only,
    ''' and columns are read by position as in InsertModuleInfo. An empty list inserts nothing.
    ''' </summary>
    Public Sub InsertSystemVariable()
        Dim resp_msg() As String
        Dim tblBds As New tROCNodePointPara
        Dim al As New System.Collections.ArrayList
        Dim al1 As New ArrayList
        Dim ds As DataSet
        Dim drs As DataTable = New DataTable
        Dim nAffectedRecord, i, log_no, fk_Para_id, srno As Integer
        Try
            al = New System.Collections.ArrayList
            al.Add("@pointtype")
            al.Add(PtSystemVar)
            ds = DAL.MakeQuery(QGETPARAMETERSYSTEM, al)

            If ds.Tables(0).Rows.Count > 0 Then
                drs.Columns.Add("fk_node_id")
                drs.Columns.Add("pointtype")
                drs.Columns.Add("logicnumber")
                drs.Columns.Add("srno")
                drs.Columns.Add("fk_para_id")
                drs.Columns.Add("last_val")
                drs.Columns.Add("lastupdate")
                Dim fk_Para_id1, log_no1, srno1 As Integer
                Dim Dr As DataRow
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    log_no1 = CInt(ds.Tables(0).Rows(i)(1))
                    fk_Para_id1 = CInt(ds.Tables(0).Rows(i)(0))
                    srno1 = CInt(ds.Tables(0).Rows(i)(2))
                    Dr = drs.NewRow()
                    Dr(0) = common.NodeId
                    Dr(1) = log_no1
                    Dr(2) = 0
                    Dr(3) = srno1
                    Dr(4) = fk_Para_id1
                    Dr(5) = "0"
                    Dr(6) = Now
                    drs.Rows.Add(Dr)
                Next i
                tblBds.fk_node_id = common.NodeId
                tblBds.PointType = log_no1
                tblBds.srno = srno1
                tblBds.logicNumber = 0
                tblBds.fk_Para_id = fk_Para_id1
                tblBds.last_val = "0"
                tblBds.lastupdate = Now()
                nAffectedRecord = DAL.InsertQuery(drs, tblBds.FieldName, tblBds.ToArray, TBLROCNODEPOINTPARA)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Builds point-parameter placeholder rows for the I/O found on each module row. For every
    ''' point type 20 row with srno 0 and last_val '23' or '25', the srno 11 value at the same logic
    ''' number is decoded with MagnifyIO, reversed and mapped to I/O names by findSlotWiseIO. Each
    ''' name is looked up in TBLROCLOGICNUMBER by type, index and slot, and one row per PtMR
    ''' parameter is added under that I/O's point type and logic number. Rows for ROC type 10 with
    ''' slotno -1 are appended, and everything goes in one insert.
    ''' </summary>
    Public Sub InsertIo()
        Dim drsTable As DataTable
        Dim drsRec As DataRow
        Dim drsRec1 As DataRow
        Dim str As String
        Dim x As Integer
        Dim resp_msg() As String
        Dim log_no As Integer
        Dim slot_no As Integer
        Dim pt_name As Integer
        Dim state_desc As String
        Dim no_of_el As Integer
        Dim j As Integer
        Dim ds As DataSet
        Dim al As System.Collections.ArrayList
        Dim ds1 As DataSet
        Dim nAffectedRecord As Integer
        Dim ds_IO As DataSet
        Try
            ds = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id= " & common.NodeId & " and pointtype=20 and srno=0 and (last_val = '23' or last_val = '25')", "logicnumber")
            ds1 = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id= " & common.NodeId & " and pointtype=20 and srno=11", "logicnumber")
            drsTable = New DataTable
            drsTable.Columns.Add("fk_node_id")
            drsTable.Columns.Add("pointtype")
            drsTable.Columns.Add("logicnumber")
            drsTable.Columns.Add("srno")
            drsTable.Columns.Add("fk_para_id")
            drsTable.Columns.Add("last_val")
            drsTable.Columns.Add("lastupdate")
            Dim Log_Num As Integer
            Dim drsTable1() As DataRow
            Dim index As Integer
            Dim state As String
            Dim slot As Integer
            Dim ptname As Integer
            Dim ds2 As DataSet
            Dim slotIO(10) As String
            Dim object_Bds = New Object
            Dim fkNodeId As Integer
            Dim nRecAfft As Integer
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                fkNodeId = common.NodeId
                log_no = CInt(ds.Tables(0).Rows(i)("logicNumber").ToString())
                ' Each selected module row needs a srno 11 row with the same logic number.
                drsTable1 = ds1.Tables(0).Select("logicnumber=" & log_no & "")
                state = obj.MagnifyIO(drsTable1(0)("last_val"))
                state = StrReverse(state)
                slotIO = findSlotWiseIO(state)
                ' The slot number is the logic number minus 4, so logic number 5 is slot 1.
                slot = CInt(ds.Tables(0).Rows(i)("logicnumber")) - 4
                ' Walks only as many slots as the decoded string has characters, capped at the 11
                ' entries of slotIO; names that findSlotWiseIO left empty are skipped.
                For j = 0 To Math.Min(Len(state), slotIO.Length) - 1
                    If String.IsNullOrEmpty(slotIO(j)) Then Continue For
                    ' A name such as "AI2" splits into the type "AI" and the index 2, which
                    ' together with the slot select its TBLROCLOGICNUMBER row.
                    str = Mid(slotIO(j), 1, 2)
                    index = Mid(slotIO(j), 3, 1)
                    ds_IO = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "description='" & str & "' and srno=" & index & " and slotno=" & slot & "", "")
                    ' A type outside these five leaves ptname at its previous value.
                    If str = "AI" Then
                        ptname = PtAI
                    ElseIf str = "AO" Then
                        ptname = PtAO
                    ElseIf str = "DI" Then
                        ptname = PtDI
                    ElseIf str = "DO" Then
                        ptname = PtDO
                    ElseIf str = "PI" Then
                        ptname = PtPI
                    End If
                    Log_Num = ds_IO.Tables(0).Rows(0)("logicNumber").ToString()
                    al = New System.Collections.ArrayList
                    al.Add("@roctypeid")
                    al.Add(ROCtype)
                    al.Add("@pointtype")
                    al.Add(PtMR)
                    ds2 = DAL.MakeQuery(QGETPARAMETER, al)
                    For a As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                        drsRec = drsTable.NewRow()
                        drsRec(0) = fkNodeId
                        drsRec(1) = ptname
                        drsRec(2) = Log_Num
                        ' The format gives two integer digits and one decimal, so parameter 3
                        ' becomes "03.0".
                        drsRec(3) = Format(ds2.Tables(0).Rows(a)("parameter"), "00.0")
                        drsRec(4) = ds2.Tables(0).Rows(a)("ParameterId")
                        drsRec(5) = ""
                        drsRec(6) = Now
                        drsTable.Rows.Add(drsRec)
                    Next
                Next
            Next
            ' In these slotno -1 rows the description fills the pointtype column, the slot number
            ' the srno column, and 10 the parameter id.
            ds1 = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "Roctypeid=10 and slotno=-1", "")
            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                drsRec1 = drsTable.NewRow()
                drsRec1(0) = fkNodeId
                drsRec1(1) = ds1.Tables(0).Rows(i)("description")
                drsRec1(2) = ds1.Tables(0).Rows(i)("logicnumber")
                drsRec1(3) = ds1.Tables(0).Rows(i)("slotno")
                drsRec1(4) = 10
                drsTable.Rows.Add(drsRec1)
            Next i
            object_Bds = New tROCNodePointPara
            object_Bds.pk_nodePointPara_id = 0
            object_Bds.fk_node_id = 0
            object_Bds.pointtype = 0
            object_Bds.logicnumber = 0
            object_Bds.srno = 0
            object_Bds.fk_para_id = 0
            object_Bds.last_val = ""
            object_Bds.lastupdate = Now()
            nRecAfft = DAL.InsertQuery(drsTable, object_Bds.fieldname, object_Bds.toarray, TBLROCNODEPOINTPARA)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Maps the first six characters of bit_val to I/O names: each position picks one of two names
    ''' for '0' or '1', except position 4, which gives DO2 only for '0'. For "010110" the result is
    ''' AI1, DI2, AO1, nothing, DI3, PI2. Entries 6 to 10 of the 11-slot array are always empty.
    ''' Characters are compared as numbers, so bit_val needs six numeric characters.
    ''' </summary>
    Public Function findSlotWiseIO(ByVal bit_val As String) As String()
        Dim slotIo(10) As String
        Try
            If Mid(bit_val, 1, 1) = 0 Then
                slotIo(0) = "AI1"
            ElseIf Mid(bit_val, 1, 1) = 1 Then
                slotIo(0) = "DI1"
            End If
            If Mid(bit_val, 2, 1) = 0 Then
                slotIo(1) = "AI2"
            ElseIf Mid(bit_val, 2, 1) = 1 Then
                slotIo(1) = "DI2"
            End If
            If Mid(bit_val, 3, 1) = 0 Then
                slotIo(2) = "AO1"
            ElseIf Mid(bit_val, 3, 1) = 1 Then
                slotIo(2) = "DO1"
            End If
            If Mid(bit_val, 4, 1) = 0 Then
                slotIo(3) = "DO2"
            End If
            If Mid(bit_val, 5, 1) = 0 Then
                slotIo(4) = "PI1"
            ElseIf Mid(bit_val, 5, 1) = 1 Then
                slotIo(4) = "DI3"
            End If
            If Mid(bit_val, 6, 1) = 0 Then
                slotIo(5) = "PI2"
            ElseIf Mid(bit_val, 6, 1) = 1 Then
                slotIo(5) = "DI4"
            End If
            findSlotWiseIO = slotIo
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Seeds PtMR point-parameter rows with empty last_val: R_MR, read from the stored opcode 6
    ''' value at srno 4, times the PtMR parameter list. An R_MR of 2 with a 10-parameter list gives
    ''' 20 rows at logic numbers 0 and 1. Nothing is inserted when that opcode row is missing or
    ''' R_MR is 0 or less.
    ''' </summary>
    Public Sub InsertMeterRun()
        Dim ds As DataSet
        Dim drsTable As DataTable = New DataTable
        Dim r As Integer
        Dim j As Integer
        Dim i As Integer
        Dim al As ArrayList
        Dim no_of_run As Integer
        Dim ds1 As DataSet
        Dim tblBds As Object
        Dim drs As DataRow
        Dim pt_name As Integer
        Dim nAffectedRecord As Integer
        Try
            ds = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
            If ds.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MR = CInt(ds.Tables(0).Rows(0)("last_val"))
                If R_MR > 0 Then
                    al = New System.Collections.ArrayList
                    al.Add("@roctypeid")
                    al.Add(ROCtype)
                    al.Add("@pointtype")
                    al.Add(PtMR)
                    ds1 = DAL.MakeQuery(QGETPARAMETER, al)
                    drsTable.Columns.Add("fk_node_id")
                    drsTable.Columns.Add("pointtype")
                    drsTable.Columns.Add("logicnumber")
                    drsTable.Columns.Add("srno")
                    drsTable.Columns.Add("fk_para_id")
                    drsTable.Columns.Add("last_val")
                    drsTable.Columns.Add("lastupdate")
                    For r = 0 To R_MR - 1
                        For j = 0 To ds1.Tables(0).Rows.Count - 1
                            drs = drsTable.NewRow()
                            drs(0) = common.NodeId
                            drs(1) = PtMR
                            drs(2) = r
                            ' CDbl before Format makes a parameter stored as text format as a
                            ' number, so "3" becomes "03.0".
                            drs(3) = Format(CDbl(ds1.Tables(0).Rows(j)("parameter")), "00.0")
                            drs(4) = ds1.Tables(0).Rows(j)("parameterid")
                            drs(5) = ""
                            drs(6) = Now
                            drsTable.Rows.Add(drs)
                        Next
                    Next
                    tblBds = New tROCNodePointPara
                    tblBds.pk_nodePointPara_id = 0
                    tblBds.fk_node_id = common.NodeId
                    tblBds.PointType = PtMR
                    tblBds.logicNumber = 0
                    tblBds.srno = 0
                    tblBds.fk_Para_id = 0
                    tblBds.last_val = ""
                    tblBds.lastupdate = Now()
                    nAffectedRecord = DAL.InsertQuery(drsTable, tblBds.fieldname, tblBds.toarray, TBLROCNODEPOINTPARA)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds this node's I/O list in TBLROCEXISTIOLOGICNUM, which the opcode 6 branch of
    ''' MagnifyResponse cleared. It adds one row per I/O found from the module rows (decoded as in
    ''' InsertIo), the ROC type's slotno -1 rows, and numbered entries for the R_MR, R_MVS and R_PID
    ''' counts read from opcode 6 srno 4, 39 and 6. ROCOnline runs it after the module-information
    ''' replies have filled the srno 0 and 11 rows it reads.
    ''' </summary>
    Public Sub InsertIoLogicNum()
        Dim drsTable As DataTable
        Dim drsRec As DataRow
        Dim drsRec1 As DataRow
        Dim str As String
        Dim x As Integer
        Dim resp_msg() As String
        Dim log_no As Integer
        Dim slot_no As Integer
        Dim pt_name As Integer
        Dim state_desc As String
        Dim no_of_el As Integer
        Dim j As Integer
        Dim ds As DataSet
        Dim al As System.Collections.ArrayList
        Dim ds1 As DataSet
        Dim nAffectedRecord As Integer
        Dim ds_IO As DataSet
        Try
            ds = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id= " & common.NodeId & " and pointtype=20 and srno=0 and (last_val = '23' or last_val = '25')", "logicnumber")
            ds1 = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id= " & common.NodeId & " and pointtype=20 and srno=11", "logicnumber")
            drsTable = New DataTable
            drsTable.Columns.Add("fk_node_id")
            drsTable.Columns.Add("pointtype")
            drsTable.Columns.Add("type")
            drsTable.Columns.Add("logicnumber")
            drsTable.Columns.Add("slotno")
            drsTable.Columns.Add("ROCTypeID")
            drsTable.Columns.Add("IOname")

            Dim Log_Num As Integer
            Dim drsTable1() As DataRow
            Dim index As Integer
            Dim state As String
            Dim slot As Integer
            Dim ptname As Integer
            Dim ds2 As DataSet
            Dim slotIO(10) As String
            Dim object_Bds = New Object
            Dim fkNodeId As Integer
            Dim nRecAfft As Integer
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                fkNodeId = common.NodeId
                log_no = CInt(ds.Tables(0).Rows(i)("logicNumber").ToString())
                drsTable1 = ds1.Tables(0).Select("logicnumber=" & log_no & "")
                state = obj.MagnifyIO(drsTable1(0)("last_val"))
                state = StrReverse(state)
                slotIO = findSlotWiseIO(state)
                slot = CInt(ds.Tables(0).Rows(i)("logicnumber")) - 4
                For j = 0 To Math.Min(Len(state), slotIO.Length) - 1
                    If String.IsNullOrEmpty(slotIO(j)) Then Continue For
                    str = Mid(slotIO(j), 1, 2)
                    index = Mid(slotIO(j), 3, 1)
                    ' Unlike InsertIo, the lookup also filters on ROCtype, and its first match
                    ' supplies both the stored logic number and the I/O name.
                    ds_IO = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "description='" & str & "' and srno=" & index & " and slotno=" & slot & " and ROCtypeid=" & ROCtype & "", "")
                    If str = "AI" Then
                        ptname = PtAI
                    ElseIf str = "AO" Then
                        ptname = PtAO
                    ElseIf str = "DI" Then
                        ptname = PtDI
                    ElseIf str = "DO" Then
                        ptname = PtDO
                    ElseIf str = "PI" Then
                        ptname = PtPI
                    End If
                    Log_Num = ds_IO.Tables(0).Rows(0)("logicNumber").ToString()
                    drsRec = drsTable.NewRow()
                    drsRec(0) = fkNodeId
                    drsRec(1) = ptname
                    drsRec(2) = str
                    drsRec(3) = Log_Num
                    drsRec(4) = slot
                    drsRec(5) = ROCtype
                    drsRec(6) = ds_IO.Tables(0).Rows(0)("name").ToString()
                    drsTable.Rows.Add(drsRec)
                Next
            Next
            ' The slotno -1 rows of the current ROC type are copied column for column, with their
            ' own point type and name.
            ds1 = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "Roctypeid=" & ROCtype & " and slotno=-1", "")
            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                drsRec1 = drsTable.NewRow()
                drsRec1(0) = fkNodeId
                drsRec1(1) = ds1.Tables(0).Rows(i)("pointtype")
                drsRec1(2) = ds1.Tables(0).Rows(i)("description")
                drsRec1(3) = ds1.Tables(0).Rows(i)("logicnumber")
                drsRec1(4) = ds1.Tables(0).Rows(i)("slotno")
                drsRec1(5) = ROCtype
                drsRec1(6) = ds1.Tables(0).Rows(i)("name").ToString()
                drsTable.Rows.Add(drsRec1)
            Next

            ds2 = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
            If ds2.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MR = CInt(ds2.Tables(0).Rows(0)("last_val"))

                ' Each count becomes rows with logic numbers 0 to count - 1, slot 0 and 1-based
                ' names, so R_MR 2 gives "Meter #1" and "Meter #2" at logic numbers 0 and 1; with
                ' no opcode row, no rows are added and the count is left unchanged.
                For j = 0 To R_MR - 1
                    drsRec = drsTable.NewRow()
                    drsRec(0) = fkNodeId
                    drsRec(1) = PtMRV
                    drsRec(2) = "MR"
                    drsRec(3) = j
                    drsRec(4) = 0
                    drsRec(5) = ROCtype
                    drsRec(6) = "Meter #" & j + 1
                    drsTable.Rows.Add(drsRec)
                Next
            End If
            Dim tblBds2 As DataSet

            tblBds2 = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
            If tblBds2.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MVS = CInt(tblBds2.Tables(0).Rows(0)("last_val"))

                For j = 0 To R_MVS - 1
                    drsRec = drsTable.NewRow()
                    drsRec(0) = fkNodeId
                    drsRec(1) = PtMVS
                    drsRec(2) = "MVS"
                    drsRec(3) = j
                    drsRec(4) = 0
                    drsRec(5) = ROCtype
                    drsRec(6) = "MVS " & j + 1
                    drsTable.Rows.Add(drsRec)
                Next
            End If

            Dim tblBds3 As DataSet

            ' srno 6 gives the PID count, numbered the same way.
            tblBds3 = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")
            If tblBds3.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_PID = CInt(tblBds3.Tables(0).Rows(0)("last_val"))

                For j = 0 To R_PID - 1
                    drsRec1 = drsTable.NewRow()
                    drsRec1(0) = fkNodeId
                    drsRec1(1) = PtPID
                    drsRec1(2) = "PID"
                    drsRec1(3) = j
                    drsRec1(4) = 0
                    drsRec1(5) = ROCtype
                    drsRec1(6) = "PID #" & j + 1
                    drsTable.Rows.Add(drsRec1)
                Next
            End If

            ' The zeroed tROCExistIOLogicNum is passed for its field names and values; the rows
            ' themselves come from drsTable.
            object_Bds = New tROCExistIOLogicNum
            object_Bds.pk_IO = 0
            object_Bds.fk_node_id = 0
            object_Bds.type = ""
            object_Bds.logicnumber = 0
            object_Bds.slotno = 0
            object_Bds.Roctypeid = 0
            object_Bds.Ioname = ""
            nRecAfft = DAL.InsertQuery(drsTable, object_Bds.fieldname, object_Bds.toarray, TBLROCEXISTIOLOGICNUM)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Seeds PtMVS point-parameter rows, R_MVS times the PtMVS parameter list, only when some point
    ''' type 20 row with srno 0 has last_val '26' and opcode 6 srno 39 gives a count above 0.
    ''' </summary>
    Public Sub InsertMVS()
        Dim ds As DataSet, ds1 As DataSet
        Dim drsTable As DataTable = New DataTable
        Dim r As Integer
        Dim j As Integer
        Dim ds6 As DataSet
        Dim al As ArrayList
        Dim no_of_run As Integer
        Dim tblBds As Object
        Dim drs As DataRow
        Dim pt_name As Integer
        Dim nAffectedRecord As Integer
        Try
            ds1 = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and pointtype= 20 and srno=0 and last_val='26'", "")
            If ds1.Tables(0).Rows.Count > 0 Then
                ds = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id =" & common.NodeId & " and opcode=6 and srno=39", "")
                If ds.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MVS = CInt(ds.Tables(0).Rows(0)("last_val"))
                    If R_MVS > 0 Then
                        al = New System.Collections.ArrayList
                        al.Add("@roctypeid")
                        al.Add(ROCtype)
                        al.Add("@pointtype")
                        al.Add(PtMVS)
                        ds6 = DAL.MakeQuery(QGETPARAMETER, al)
                        drsTable.Columns.Add("fk_node_id")
                        drsTable.Columns.Add("pointtype")
                        drsTable.Columns.Add("logicnumber")
                        drsTable.Columns.Add("srno")
                        drsTable.Columns.Add("fk_para_id")
                        drsTable.Columns.Add("last_val")
                        drsTable.Columns.Add("lastupdate")
                        ' Rows repeat the whole parameter list for each logic number 0 to R_MVS -
                        ' 1, with srno formatted as "00.0".
                        For r = 0 To R_MVS - 1
                            For j = 0 To ds6.Tables(0).Rows.Count - 1
                                drs = drsTable.NewRow()
                                drs(0) = common.NodeId
                                drs(1) = PtMVS
                                drs(2) = r
                                drs(3) = Format(CDbl(ds6.Tables(0).Rows(j)("parameter")), "00.0")
                                drs(4) = ds6.Tables(0).Rows(j)("parameterid")
                                drs(5) = ""
                                drs(6) = Now
                                drsTable.Rows.Add(drs)
                            Next
                        Next
                        tblBds = New tROCNodePointPara
                        tblBds.pk_nodePointPara_id = 0
                        tblBds.fk_node_id = common.NodeId
                        tblBds.PointType = PtMVS
                        tblBds.logicNumber = 0
                        tblBds.srno = 0
                        tblBds.fk_Para_id = 0
                        tblBds.last_val = ""
                        tblBds.lastupdate = Now()
                        nAffectedRecord = DAL.InsertQuery(drsTable, tblBds.fieldname, tblBds.toarray, TBLROCNODEPOINTPARA)
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same seeding as InsertSystemVariable, but for the PtSysFlag list of the current ROC type;
    ''' ROCOnline runs it before the opcode 167 request so that reply's updates find their rows.
    ''' </summary>
    Public Sub InsertSystemFlag()
        Dim resp_msg() As String
        Dim tblBds As New tROCNodePointPara
        Dim al As New System.Collections.ArrayList
        Dim al1 As New ArrayList
        Dim ds As DataSet
        Dim drs As DataTable = New DataTable
        Dim nAffectedRecord, i, log_no, fk_Para_id, srno As Integer
        Try
            al = New System.Collections.ArrayList
            al.Add("@roctypeid")
            al.Add(ROCtype)
            al.Add("@pointtype")
            al.Add(PtSysFlag)
            ds = DAL.MakeQuery(QGETPARAMETER, al)

            If ds.Tables(0).Rows.Count > 0 Then
                drs.Columns.Add("fk_node_id")
                drs.Columns.Add("pointtype")
                drs.Columns.Add("logicnumber")
                drs.Columns.Add("srno")
                drs.Columns.Add("fk_para_id")
                drs.Columns.Add("last_val")
                drs.Columns.Add("lastupdate")
                Dim fk_Para_id1, log_no1, srno1 As Integer
                Dim Dr As DataRow
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    log_no1 = CInt(ds.Tables(0).Rows(i)(1))
                    fk_Para_id1 = CInt(ds.Tables(0).Rows(i)(0))
                    srno1 = CInt(ds.Tables(0).Rows(i)(2))
                    Dr = drs.NewRow()
                    Dr(0) = common.NodeId
                    Dr(1) = log_no1
                    Dr(2) = 0
                    Dr(3) = srno1
                    Dr(4) = fk_Para_id1
                    Dr(5) = "0"
                    Dr(6) = Now
                    drs.Rows.Add(Dr)
                Next i
                tblBds.fk_node_id = common.NodeId
                tblBds.PointType = log_no1
                tblBds.srno = srno1
                tblBds.logicNumber = 0
                tblBds.fk_Para_id = fk_Para_id1
                tblBds.last_val = "0"
                tblBds.lastupdate = Now()
                nAffectedRecord = DAL.InsertQuery(drs, tblBds.FieldName, tblBds.ToArray, TBLROCNODEPOINTPARA)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Builds the I/O list for the 103 product from one stored flag: srno 26 of the system-flag
    ''' rows goes through bin_8_bit, selected characters choose between two I/O names, DO2 is always
    ''' added, and each name is matched in slot 0 of TBLROCLOGICNUMBER. The slotno -1 rows and the
    ''' counted R_MR, R_MVS and R_PID entries are then added as in InsertIoLogicNum, and all rows
    ''' are inserted at once. Without a srno 26 row nothing is built.
    ''' </summary>
    Public Sub InsertIO103()
        Dim al As New ArrayList
        Dim strLastVal As String
        Dim drsTable() As DataRow
        Dim ds As DataSet
        Dim dt As DataTable = New DataTable
        Dim newNumofIn As Integer
        Dim ds1 As DataSet
        Dim x As Integer
        Dim object_Bds As Object
        Dim nAffectedRecord As Integer
        Dim ds2, ds4, ds5 As DataSet
        Dim str As String
        Dim strLogNo As String
        Dim ds3 As DataSet
        Dim stat_desc As String
        Dim drs, drs1, drTb, drTb1, drTb2 As DataRow
        Try
            ds = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id = " & common.NodeId & " and pointtype=" & PtSysFlag & " and srno=26", "")
            If ds.Tables(0).Rows.Count > 0 Then
                strLastVal = ds.Tables(0).Rows(0)("last_val")
                strLastVal = obj.bin_8_bit(strLastVal)
                Dim strbin As String
                strbin = strLastVal
                ' Characters 3, 4, 6, 7 and 8 are read; 1, 2 and 5 are not. For "00000101" the
                ' list becomes PI2, PI1, DO1, AI2, DI1, then DO2.
                If Mid(strbin, 3, 1) = "0" Then
                    al.Add("PI2")
                ElseIf Mid(strbin, 3, 1) = "1" Then
                    al.Add("DI4")
                End If
                If Mid(strbin, 4, 1) = "0" Then
                    al.Add("PI1")
                ElseIf Mid(strbin, 4, 1) = "1" Then
                    al.Add("DI3")
                End If

                If Mid(strbin, 6, 1) = "0" Then
                    al.Add("AO1")
                ElseIf Mid(strbin, 6, 1) = "1" Then
                    al.Add("DO1")
                End If

                If Mid(strbin, 7, 1) = "0" Then
                    al.Add("AI2")
                ElseIf Mid(strbin, 7, 1) = "1" Then
                    al.Add("DI2")
                End If
                If Mid(strbin, 8, 1) = "0" Then
                    al.Add("AI1")
                ElseIf Mid(strbin, 8, 1) = "1" Then
                    al.Add("DI1")
                End If

                al.Add("DO2")

                ds2 = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "ROCtypeid=" & ROCtype & " and slotno=0", "")
                dt.Columns.Add("fk_node_id")
                dt.Columns.Add("pointtype")
                dt.Columns.Add("type")
                dt.Columns.Add("logicnumber")
                dt.Columns.Add("slotno")
                dt.Columns.Add("ROCTypeID")
                dt.Columns.Add("IOname")

                For x = 0 To al.Count - 1
                    drs = dt.NewRow()
                    ' The third character is used as text in the srno filter, so "AI2" matches
                    ' srno=2.
                    str = Mid(al(x), 1, 2)
                    strLogNo = Mid(al(x), 3, 1)

                    ' Each name needs a slot 0 row with matching description and srno; the first
                    ' match supplies every stored column.
                    drsTable = ds2.Tables(0).Select("description = '" & str & "' and srno=" & strLogNo & "")

                    drs(0) = common.NodeId
                    drs(1) = drsTable(0)("pointtype")
                    drs(2) = drsTable(0)("description")
                    drs(3) = drsTable(0)("logicnumber")
                    drs(4) = drsTable(0)("slotno")
                    drs(5) = drsTable(0)("ROCtypeid")
                    drs(6) = drsTable(0)("name")
                    dt.Rows.Add(drs)
                Next

                ds3 = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "Roctypeid=" & ROCtype & " and slotno=-1", "")
                For x = 0 To ds3.Tables(0).Rows.Count - 1
                    drs1 = dt.NewRow()
                    drs1(0) = common.NodeId
                    drs1(1) = ds3.Tables(0).Rows(x)("pointtype")
                    drs1(2) = ds3.Tables(0).Rows(x)("description")
                    drs1(3) = ds3.Tables(0).Rows(x)("logicnumber")
                    drs1(4) = ds3.Tables(0).Rows(x)("slotno")
                    drs1(5) = ds3.Tables(0).Rows(x)("Roctypeid")
                    drs1(6) = ds3.Tables(0).Rows(x)("name").ToString()
                    dt.Rows.Add(drs1)
                Next


                ds4 = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
                If ds4.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MR = CInt(ds4.Tables(0).Rows(0)("last_val"))
                    For j As Integer = 0 To R_MR - 1
                        drTb = dt.NewRow()
                        drTb(0) = common.NodeId
                        drTb(1) = PtMRV
                        drTb(2) = "MR"
                        drTb(3) = j
                        drTb(4) = 0
                        drTb(5) = ROCtype
                        drTb(6) = "Meter #" & j + 1
                        dt.Rows.Add(drTb)
                    Next
                End If

                ds5 = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
                If ds5.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_MVS = CInt(ds5.Tables(0).Rows(0)("last_val"))
                    For j As Integer = 0 To R_MVS - 1
                        drTb1 = dt.NewRow()
                        drTb1(0) = common.NodeId
                        drTb1(1) = PtMVS
                        drTb1(2) = "MVS"
                        drTb1(3) = j
                        drTb1(4) = 0
                        drTb1(5) = ROCtype
                        drTb1(6) = "MVS " & j + 1
                        dt.Rows.Add(drTb1)
                    Next
                End If

                Dim ds_PID As DataSet
                ds_PID = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")
                If ds_PID.Tables(0).Rows.Count > 0 Then
                    ROCCommon.R_PID = CInt(ds_PID.Tables(0).Rows(0)("last_val"))
                    For j As Integer = 0 To R_PID - 1
                        drTb2 = dt.NewRow()
                        drTb2(0) = common.NodeId
                        drTb2(1) = PtPID
                        drTb2(2) = "PID"
                        drTb2(3) = j
                        drTb2(4) = 0
                        drTb2(5) = ROCtype
                        drTb2(6) = "PID #" & j + 1
                        dt.Rows.Add(drTb2)
                    Next
                End If

                object_Bds = New tROCExistIOLogicNum
                object_Bds.pk_IO = 0
                object_Bds.fk_node_id = 0
                object_Bds.type = ""
                object_Bds.logicnumber = 0
                object_Bds.slotno = 0
                object_Bds.Roctypeid = 0
                object_Bds.Ioname = ""
                nAffectedRecord = DAL.InsertQuery(dt, object_Bds.fieldname, object_Bds.toarray, TBLROCEXISTIOLOGICNUM)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region "Power Online"
    ''' <summary>
    ''' Polls the RTU up to three times through check_BSAP_LIVE, stopping at the first live answer.
    ''' On failure it shows a message and returns with the port still open; on success it marks the
    ''' session connected, sets both Aga_stream entries, hides this form and opens frmBSAPMain as an
    ''' MDI child of RMISMain.
    ''' </summary>
    Public Sub BSAPOnline()
        BSAP_LIVE = False
        retry_cnt = 0
        Do While retry_cnt < 3 And BSAP_LIVE = False
            ' With logging on, each attempt starts with a date line in the log.
            If Log_Create = True Then
                Write_Log(vbCrLf & Now.Date & vbCrLf)
            End If
            BSAP_LIVE = check_BSAP_LIVE(slaveaddress)
            retry_cnt = retry_cnt + 1
        Loop

        If BSAP_LIVE = False Then
            MsgBox("RTU Dead")
            Exit Sub
        End If

        connected = True
        BSAPCommon.Aga_stream(0) = "3"
        BSAPCommon.Aga_stream(1) = "3"
        If connected Then
            Me.Hide()
            frmBSAPMain.MdiParent = RMISMain
            frmBSAPMain.Show()

        End If
    End Sub
    ''' <summary>
    ''' Decides whether the RTU at slave_address answers, in three exchanges on the shared port: a
    ''' poll whose reply supplies NSB, a sign-on, and a version request. It returns True only when
    ''' NSB is at most 1 and the version reply carries a nonzero version byte. Messages and replies
    ''' are hex-dumped to the log when Log_Create is set, and every reply position is one lower when
    ''' MICROFLOW is set.
    ''' </summary>
    Private Function check_BSAP_LIVE(ByVal slave_address As Integer) As Boolean
        Dim msg As String
        Dim res As String
        Dim wt As Integer
        Dim chktime As Integer
        Dim k As Integer
        Dim sa As String
        msg = objBSAP.POLL_RTU(slave_address)
        ' Reading Input before the write takes any bytes already waiting, so they are not mixed
        ' into the reply read after the wait.
        res = RMISMain.objComm.Input
        If res <> "" Then
        End If

        If Log_Create = True Then
            log_str = ""
            Write_Log("Polling RTU Msg")
            log_str = ""

            ' Each character becomes its hex code followed by a space, so "AB" is logged as "41 42
            ' ".
            For k = 1 To Len(msg)
                log_str = log_str & Hex(Asc(Mid(msg, k, 1))) & " "
            Next k
            Write_Log(log_str)
            log_str = ""
        End If

        RMISMain.objComm.Output = msg
        res = ""

Loop_x:
        ' The wait is repeated until wait_for_milli_seconds returns True, so the reply is read
        ' only after a completed wait.
        If Not wait_for_milli_seconds(wait_time) Then
            GoTo Loop_x
        End If

        res = RMISMain.objComm.Input
        If res <> "" Then
        End If
        If Log_Create = True Then
            log_str = ""
            Write_Log("Polling Reply from RTU")


            For k = 1 To Len(res)
                log_str = log_str & Hex(Asc(Mid(res, k, 1))) & " "
            Next k
            Write_Log(log_str)
            log_str = ""
        End If

        ' A poll reply needs at least seven characters before it is parsed; character 7 (6 with
        ' MICROFLOW) becomes NSB, and character 6 (5) becomes sa, held as the text of its numeric
        ' code.
        If Len(res) > 6 Then
            pws = ""

            If MICROFLOW Then
                NSB = Asc(Mid(res, 6, 1))
            Else
                NSB = Asc(Mid(res, 7, 1))
            End If
            If MICROFLOW Then
                sa = Asc(Mid(res, 5, 1))
            Else
                sa = Asc(Mid(res, 6, 1))
            End If
        Else
            ' -1000 marks a poll reply shorter than seven characters.
            NSB = -1000
        End If

        If MICROFLOW = False Then
            If phoneno <> "" Then
                If Len(sa) > 0 And NSB <> -1000 Then
                    sa = slaveaddress
                End If
            End If
        End If


        If Len(sa) > 0 And NSB <> -1000 Then
            sa = slaveaddress
        End If


        ' Sign-on and the version check run only when NSB is at most 1 and sa equals slaveaddress;
        ' any other outcome returns False with no message.
        If NSB <= 1 And slaveaddress = sa Then
            ' The sign-on reply is only read and logged; its content does not affect the result.
            msg = objBSAP.SignOn_RTU(slave_address, pws)
            res = RMISMain.objComm.Input
            If res <> "" Then
            End If
            RMISMain.objComm.Output = msg
            If Log_Create = True Then
                log_str = ""
                Write_Log("Sign On Message")


                For k = 1 To Len(msg)
                    log_str = log_str & Hex(Asc(Mid(msg, k, 1))) & " "
                Next k

                Write_Log(log_str)
                log_str = ""
            End If

            res = ""

Loop_l:

            If Not wait_for_milli_seconds(wait_time) Then
                GoTo Loop_l
            End If

            res = RMISMain.objComm.Input
            If res <> "" Then
            End If
            If Log_Create = True Then
                log_str = ""
                Write_Log("Sign On Reply")

                For k = 1 To Len(res)
                    log_str = log_str & Hex(Asc(Mid(res, k, 1))) & " "
                Next k

                Write_Log(log_str)
                log_str = ""
            End If

            ' chktime is set to 1 just before the test, so the version request is always sent once
            ' sign-on is reached.
            chktime = 1
            If chktime > 0 Then
                msg = objBSAP.GetVersion_RTU(slave_address)
                If Log_Create = True Then
                    log_str = ""
                    Write_Log("GetVersion Message")

                    For k = 1 To Len(msg)
                        log_str = log_str & Hex(Asc(Mid(msg, k, 1))) & " "
                    Next k

                    Write_Log(log_str)
                    log_str = ""
                End If

                RMISMain.objComm.Output = msg
                res = ""

Loop_v:
                If Not wait_for_milli_seconds(wait_time) Then
                    GoTo Loop_v
                End If

                res = RMISMain.objComm.Input
                If res <> "" Then
                End If
                If Log_Create = True Then
                    log_str = ""
                    Write_Log("Vesrion response")

                    For k = 1 To Len(res)
                        log_str = log_str & Hex(Asc(Mid(res, k, 1))) & " "
                    Next k

                    Write_Log(log_str)
                    log_str = ""
                End If

                ' Both version bytes start at 0, so a reply too short to hold them counts as no
                ' version: 14 characters are needed with MICROFLOW, 15 without.
                version_hi = 0
                version_lo = 0
                If MICROFLOW = True Then
                    If Len(res) >= 14 Then
                        version_hi = Asc(Mid(res, 13, 1))
                        version_lo = Asc(Mid(res, 14, 1))
                    End If
                Else
                    If Len(res) >= 15 Then
                        version_hi = Asc(Mid(res, 14, 1))
                        version_lo = Asc(Mid(res, 15, 1))
                    End If
                End If

                ' Live needs a nonzero version byte and the poll's NSB at most 1; version bytes 2
                ' and 0 with NSB 1 give True.
                If version_hi > 0 Or version_lo > 0 Then
                    If NSB <= 1 Then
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
        Else
            check_BSAP_LIVE = False
        End If
    End Function
#End Region
End Class
