' Builds the telemetry tree for a station and turns a click on one of its leaves into either a
' parameter read from the device or an opened child form. LoadTreeView_Tele adds one branch per
' qualifying stream, gated by user rights, and tags each node so that SelectData_Tele can dispatch
' on the leaf tag and read the AGA type from the leaf's parent tag. The read paths share
' form-level state: refno picks the first or second list, CTag and a subtag pick the parameter
' set, and FillDt or CollectCoilList_Tele load ParaDr ordered by address. getListNoTele and
' CollectCoilList_Tele then split the start address by 256 before calling ReqResp, so FillDt has
' to run before any step that reads ParaDr.
Imports CommonLib.DataAccess
Imports CommonLib.Utilities
Imports RMISConstant
Imports System.Windows.Forms
Imports CommonControls
Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form

    '=================================================

    Public Delegate Sub MonEventHandler()
    Public Delegate Sub showDisEventHandler()

    ''' <summary>
    ''' Adds a new root under the tree control on each call and clears nothing, so a second call
    ''' leaves two roots. The tags carry the meaning: the stream node holds the stream number, its
    ''' group nodes hold the AGA type, and the leaves hold the string keys that SelectData_Tele
    ''' compares.
    ''' </summary>
    Public Sub LoadTreeView_Tele()
        Try
            Dim nodXequip As TreeNode
            nodXequip = trvNode.Nodes.Add(common.NodeName.ToString) 'Root Node
            nodXequip.ForeColor = Color.Indigo
            nodXequip.NodeFont = New Font("Verdana", 9, FontStyle.Bold)
            nodXequip.Tag = common.NodeId
            Dim Xaga() As DataRow
            With New BSAPCommon
                ' Streams are numbered from 1 but Aga_stream is indexed from 0, hence intI - 1
                ' throughout; with no_of_stream of 2, indexes 0 and 1 are read.
                For intI As Integer = 1 To .no_of_stream
                    ' A stream is shown only when the special-values table has rows and holds a
                    ' row described as AGA STR plus the stream number, e.g. AGA STR2 for stream 2,
                    ' whose value is not ???; failing either test skips that stream's whole
                    ' branch.
                    If common.DTSpecial.Rows.Count <> 0 Then
                        Xaga = common.DTSpecial.Select("desc = 'AGA STR" & intI & "'")
                        If Xaga.Length > 0 AndAlso Xaga(0)("value") <> "???" Then
                            ' Only stream 1 updates the shared BSAPCommon.streamNo, and only if it
                            ' passed the test above; later streams leave it unchanged.
                            If intI = 1 Then
                        BSAPCommon.streamNo = intI
                            End If

                    ' This local shadows the form's trvNode tree control for the rest of the loop
                    ' body, so here trvNode means the stream node, whose tag is the stream number
                    ' that FillDt later reads through Parent.Parent.
                    Dim trvNode As TreeNode
                    trvNode = nodXequip.Nodes.Add("Stream-" & intI & "(AGA-" & .Aga_stream(intI - 1) & ")")
                    trvNode.Tag = intI


                    Dim trvChildNode_Meter As TreeNode
                    trvChildNode_Meter = trvNode.Nodes.Add("Meter")
                    ' The Meter node is tagged with the AGA type; SelectData_Tele copies a leaf's
                    ' parent tag into BSAPCommon.AgaType, so every group node under a stream
                    ' carries this same value.
                    trvChildNode_Meter.Tag = .Aga_stream(intI - 1)
                            ' Each right check adds the child when the user is an administrator or
                            ' holds any of the rights 11, 01 or 10 for that area; the empty Then
                            ' branch is the denied case. VB's And does not short-circuit, so every
                            ' Check_Right call runs even for administrators.
                            If Not (common.G_IsAdmin) And common.Check_Right(common.G_MeterStatus, "11") = False And common.Check_Right(common.G_MeterStatus, "01") = False And common.Check_Right(common.G_MeterStatus, "10") = False Then
                            Else
                                Dim trvChild_Meter_Setup As TreeNode
                                trvChild_Meter_Setup = trvChildNode_Meter.Nodes.Add("Setup")
                                trvChild_Meter_Setup.Tag = "AGA"
                                trvChild_Meter_Setup = Nothing
                            End If
                            ' The Meter node's extra child depends on the stream's AGA type: type
                            ' 3 gets Constants, type 7 gets Error Curve, and any other type gets
                            ' neither.
                            If .Aga_stream(intI - 1) = 3 Then 'aga3
                                If Not (common.G_IsAdmin) And common.Check_Right(common.G_Constant, "11") = False And common.Check_Right(common.G_Constant, "01") = False And common.Check_Right(common.G_Constant, "10") = False Then
                                Else
                                    Dim trvChild_Meter_Constants As TreeNode
                                    trvChild_Meter_Constants = trvChildNode_Meter.Nodes.Add("Constants")
                                    trvChild_Meter_Constants.Tag = "Constants"
                                    trvChild_Meter_Constants = Nothing
                                End If
                            ElseIf .Aga_stream(intI - 1) = 7 Then 'aga7
                                If Not (common.G_IsAdmin) And common.Check_Right(common.G_Curve, "11") = False And common.Check_Right(common.G_Curve, "01") = False And common.Check_Right(common.G_Curve, "10") = False Then
                                Else
                                    Dim trvChild_Meter_Curve As TreeNode
                                    trvChild_Meter_Curve = trvChildNode_Meter.Nodes.Add("Error Curve")
                                    trvChild_Meter_Curve.Tag = "Curve"
                                    trvChild_Meter_Curve = Nothing
                                End If
                            End If


                            If Not (common.G_IsAdmin) And common.Check_Right(common.G_Keypad, "11") = False And common.Check_Right(common.G_Keypad, "01") = False And common.Check_Right(common.G_Keypad, "10") = False Then
                            Else
                                Dim trvChild_Meter_KeyPad As TreeNode
                                trvChild_Meter_KeyPad = trvChildNode_Meter.Nodes.Add("Keypad")
                                trvChild_Meter_KeyPad.Tag = "Keypad"

                                trvChild_Meter_KeyPad = Nothing
                            End If

                            ' Totalizer is added for every shown stream with no right check.
                            Dim trvChild_Meter_Totalizer As TreeNode
                            trvChild_Meter_Totalizer = trvChildNode_Meter.Nodes.Add("Totalizer")
                            trvChild_Meter_Totalizer.Tag = "Totalizer"
                            trvChild_Meter_Totalizer = Nothing
                            trvChildNode_Meter = Nothing


                            ' The I/O group and both its children are added or left out together
                            ' under the I/O right.
                            If Not (common.G_IsAdmin) And common.Check_Right(common.G_IOStatus, "11") = False And common.Check_Right(common.G_IOStatus, "01") = False And common.Check_Right(common.G_IOStatus, "10") = False Then
                            Else

                                Dim trvChildI_O As TreeNode
                                trvChildI_O = trvNode.Nodes.Add("I/O")
                                trvChildI_O.Tag = .Aga_stream(intI - 1)

                                Dim trvChildI_O_AIAO As TreeNode
                                trvChildI_O_AIAO = trvChildI_O.Nodes.Add("AI/AO")
                                trvChildI_O_AIAO.Tag = "AI/AO"
                                trvChildI_O_AIAO = Nothing

                                Dim trvChildI_O_DIDO As TreeNode
                                trvChildI_O_DIDO = trvChildI_O.Nodes.Add("DI/DO")
                                trvChildI_O_DIDO.Tag = "DI/DO"
                                trvChildI_O_DIDO = Nothing
                                trvChildI_O = Nothing

                            End If

                            '16-DEC-2021 ref RCRMIS-252
                            Dim trvNodeControl As TreeNode
                            ' The Control group is always added, but its PID and Nomination leaves
                            ' need the PID right, so a user without it sees an empty Control node.
                            trvNodeControl = trvNode.Nodes.Add("Control")
                            trvNodeControl.Tag = .Aga_stream(intI - 1)

                            If Not (common.G_IsAdmin) And common.Check_Right(common.G_PIDStatus, "11") = False And common.Check_Right(common.G_PIDStatus, "01") = False And common.Check_Right(common.G_PIDStatus, "10") = False Then
                            Else
                                Dim trvChildControlPID As TreeNode
                                trvChildControlPID = trvNodeControl.Nodes.Add("PID")
                                trvChildControlPID.Tag = "PID"
                                trvChildControlPID = Nothing

                                Dim trvChildControlNomination As TreeNode
                                trvChildControlNomination = trvNodeControl.Nodes.Add("Nomination")
                                trvChildControlNomination.Tag = "Nomination"
                                trvChildControlNomination = Nothing
                            End If
                            trvNodeControl = Nothing

                            ' Clock and its View leaf have no right check; the leaf's tag Clock is
                            ' the dispatch key, not its label View.
                            Dim trvNodeClock As TreeNode
                            trvNodeClock = trvNode.Nodes.Add("Clock")
                            trvNodeClock.Tag = .Aga_stream(intI - 1)
                            Dim trvChildClockoView As TreeNode
                            trvChildClockoView = trvNodeClock.Nodes.Add("View")
                            trvChildClockoView.Tag = "Clock"
                            trvChildClockoView = Nothing
                            trvNodeClock = Nothing

                            ' Historical Data appears for administrators or users with either the
                            ' archive or the audit right, but its three archive leaves need the
                            ' archive right, so a user holding only the audit right sees it empty.
                            If Not (common.G_IsAdmin) And common.Check_Right(common.G_ArchiveStatus, "1") = False And common.Check_Right(common.G_AuditStatus, "1") = False Then
                            Else
                                Dim trvNodeHistoricalData As TreeNode
                                trvNodeHistoricalData = trvNode.Nodes.Add("Historical Data")
                                trvNodeHistoricalData.Tag = .Aga_stream(intI - 1)

                                If Not (common.G_IsAdmin) And common.Check_Right(common.G_ArchiveStatus, "1") = False Then
                                Else
                                    Dim trvChildHdateArchive As TreeNode
                                    trvChildHdateArchive = trvNodeHistoricalData.Nodes.Add("Daily Archive")
                                    trvChildHdateArchive.Tag = "Daily"
                                    trvChildHdateArchive = Nothing
                                    Dim trvChildHhourArchive As TreeNode
                                    trvChildHhourArchive = trvNodeHistoricalData.Nodes.Add("Hourly Archive")
                                    trvChildHhourArchive.Tag = "Hourly"
                                    trvChildHhourArchive = Nothing
                                    Dim trvChildHMinuArchive As TreeNode
                                    trvChildHMinuArchive = trvNodeHistoricalData.Nodes.Add("Minutely Archive")
                                    trvChildHMinuArchive.Tag = "Minutely"
                                    trvChildHMinuArchive = Nothing
                                End If
                                trvNodeHistoricalData = Nothing
                            End If
                            trvNode = Nothing
                        End If
                    End If
                Next
            End With
                ' Utilities is added once after the loop, even when no stream passed the filter;
                ' its -1 and the Graph node's -2 tags are what SelectData_Tele copies into AgaType
                ' when a leaf below them is clicked.
                Dim nodUtil As TreeNode
            nodUtil = nodXequip.Nodes.Add("Utilities")
                nodUtil.Tag = -1

                Dim trvCollection As TreeNode
                trvCollection = nodUtil.Nodes.Add("Collection")
                trvCollection.Tag = -1
                ' The Audit leaf needs the audit right or administrator status; Fetch List and
                ' Signal Search are added for every user.
                If Not (common.G_IsAdmin) And common.Check_Right(common.G_AuditStatus, "1") = False Then
                Else
                    Dim trvAudit As TreeNode
                    trvAudit = trvCollection.Nodes.Add("Audit")
                    trvAudit.Tag = "Audit"
                    trvAudit = Nothing
                End If

                ' Dispatch goes by tag, not variable name: this node shows Fetch List and carries
                ' FetchList, the next shows Signal Search and carries SignalSearch.
                Dim trvSignalSearch As TreeNode
                trvSignalSearch = trvCollection.Nodes.Add("Fetch List")
                trvSignalSearch.Tag = "FetchList"
                trvSignalSearch = Nothing

                Dim trvFetchList As TreeNode
                trvFetchList = trvCollection.Nodes.Add("Signal Search")
                trvFetchList.Tag = "SignalSearch"
                trvFetchList = Nothing
                trvCollection = Nothing
                ' The Graph branch with View History and Plot is left out only when the node id
                ' equals 999999.
                If common.NodeId <> 999999 Then
                    Dim nodGraph As TreeNode
                    nodGraph = nodUtil.Nodes.Add("Graph")
                    nodGraph.Tag = -2

                    Dim nodViewHistory As TreeNode
                    nodViewHistory = nodGraph.Nodes.Add("View History")
                    nodViewHistory.Tag = "View History"
                    nodViewHistory = Nothing

                    Dim nodPlotGraph As TreeNode
                    nodPlotGraph = nodGraph.Nodes.Add("Plot")
                    nodPlotGraph.Tag = "Plot Graph"
                    nodPlotGraph = Nothing

                    nodGraph = Nothing
                End If



                nodUtil = Nothing
                nodXequip = Nothing


        Catch ex As Exception
            ' Rethrows the same exception, leaving any nodes already added in the tree.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Acts only when connected and the selected node is at level 3 or 4; other selections, such as
    ''' a stream or group node, only pass through the Finally reset. Each read branch sets ParaDt,
    ''' refno, All_Data and CTag before calling Collect_StartAddress or CollectData, so those shared
    ''' fields are in place when the read runs.
    ''' </summary>
    Public Sub SelectData_Tele()
        Dim RegList As New ArrayList
        Try
            If common.connected Then
                If common.NodeLevel = 3 Then
                    ' AgaType comes from the leaf's parent tag, which LoadTreeView_Tele sets to
                    ' the stream's AGA type for every group node under a stream.
                    If common.NodeLevel = 3 Then BSAPCommon.AgaType = common.Node.Parent.Tag.ToString
                    If common.NodeLevel = 0 Then BSAPCommon.AgaType = common.Node.Tag.ToString
                    ' Shows the wait panel and disables the tree so no second selection starts
                    ' mid-read; DoEvents lets the form repaint before the blocking work.
                    pWait.Visible = True
                    trvNode.Enabled = False
                    Application.DoEvents()
                    ' Progress restarts at 0 and takes one step of 5 as a visible start; the
                    ' Finally block fills it to Maximum.
                    Prg1.Value = 0
                    If (Prg1.Value + 5) >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 5
                    Application.DoEvents()
                    all_aga = False

                    ' Setup reads two parameter sets, the setup set under tag_no and the
                    ' error-curve set under subtag 7, first with refno 1 and then with refno 2
                    ' after FillDt loads the matching ParaDr rows. all_aga is False for the
                    ' refno-2 setup read and True for the refno-2 error-curve read.
                    If common.Node.Tag.ToString = "AGA" Then
                        ParaDt = MeterVal()
                        refno = 1
                        CTag = tag_no

                        Collect_StartAddress(tag_no) 'MeterVal_setup

                        CTag = 7
                        Collect_StartAddress(7) 'MeterVal_error_curve

                        BSAPCommon.CoilLst = False

                        If BSAPCommon.CoilLst = False Then
                            'Fill data table on based on regNo 
                            refno = 2
                            CTag = tag_no
                            FillDt(tag_no) 'MeterVal_setup

                            Collect_StartAddress(tag_no) 'MeterVal_setup
                            all_aga = True
                            CTag = 7
                            FillDt(7) 'MeterVal_error_curve
                            Collect_StartAddress(7) 'MeterVal_error_curve

                           
                        Else
                            showForms()
                        End If
                    ElseIf common.Node.Tag.ToString = "Constants" Then
                        ' Constants goes through CollectData with refno 1 and subtag 17 instead of
                        ' Collect_StartAddress, and opens no form in this branch.
                        ParaDt = ConstantVal()

                        refno = 1

                        All_Data = False
                        all_aga = True
                        CTag = 17

                        CollectData(refno, 17)

                        'MeterVal_constant
                    ElseIf common.Node.Tag.ToString = "Keypad" Then
                        ' Keypad, Totalizer, Curve and Clock share one pattern: choose the
                        ' parameter table, use refno 1, clear All_Data, set CTag to the subtag
                        ' (19, 18, 32 or 5), collect, set all_aga, then show the form.
                        ParaDt = KeyPadVal()

                        refno = 1
                        All_Data = False
                        CTag = 19
                        Collect_StartAddress(19) 'MeterVal_keypad
                        all_aga = True
                        showForms()
                    ElseIf common.Node.Tag.ToString = "Totalizer" Then
                        ParaDt = TotalizerVal()

                        refno = 1
                        All_Data = False
                        CTag = 18
                        Collect_StartAddress(18) 'MeterVal_totalizer
                        all_aga = True
                        showForms()
                    ElseIf common.Node.Tag.ToString = "Curve" Then
                        ParaDt = CurveVal()

                        refno = 1
                        All_Data = False
                        CTag = 32
                        Collect_StartAddress(32) 'MeterVal_curve
                        all_aga = True
                        showForms()
                    ElseIf common.Node.Tag.ToString = "AI/AO" Then
                        ParaDt = AIAOSlot1Val()
                        refno = 1
                        All_Data = False
                        CTag = 26 'IOVal_DI_AGA7_Slot1
                        Collect_StartAddress(26)
                        all_aga = True
                        showForms()
                    ElseIf common.Node.Tag.ToString = "DI/DO" Then
                        ' DI/DO reads subtags 28 and 29, both with refno 2, and FillDt reloads
                        ' ParaDr before each Collect_StartAddress so each read sees its own rows.
                        ParaDt = AIAOSlot1Val()
                        refno = 2
                        All_Data = False
                        CTag = 28 'IOVal_AI_AO_slot2
                        FillDt(28) 'set paradr 

                        Collect_StartAddress(28)

                        CTag = 29
                        FillDt(29) 'IOVal_AI_AO_slot3
                        Collect_StartAddress(29)
                        all_aga = True
                        showForms()

                    ElseIf common.Node.Tag.ToString = "PID" Then
                        ' PID reads subtag 6 twice, with refno 1 and then with refno 2 after
                        ' FillDt; Nomination below does the same with subtag 46.
                        ParaDt = PIDVal()
                        refno = 1
                        All_Data = False
                        CTag = 6
                        Collect_StartAddress(6)

                        BSAPCommon.CoilLst = False

                        If BSAPCommon.CoilLst = False Then
                            'Fill data table on based on regNo 
                            refno = 2 'reading lists
                            CTag = 6
                            FillDt(CTag) 'MeterVal_setup
                            Collect_StartAddress(CTag) 'MeterVal_setup
                        End If
                        all_aga = True
                        showForms()
                    ElseIf common.Node.Tag.ToString = "Nomination" Then
                        ParaDt = NominationVal()
                        refno = 1
                        All_Data = False
                        CTag = 46
                        Collect_StartAddress(46)

                        BSAPCommon.CoilLst = False

                        CTag = 46
                        If BSAPCommon.CoilLst = False Then
                            'Fill data table on based on regNo 
                            refno = 2 'reading lists
                            FillDt(CTag) 'MeterVal_setup
                            Collect_StartAddress(CTag) 'MeterVal_setup
                        End If
                        all_aga = True
                        showForms()
                    ElseIf common.Node.Tag.ToString = "Clock" Then
                        ParaDt = ClockVal()

                        refno = 1
                        All_Data = False
                        CTag = 5
                        Collect_StartAddress(5) 'MeterVal_clock
                        all_aga = True
                        showForms()

                    ElseIf common.Node.Tag.ToString = "Daily" Then
                        ' Exactly one of the three shared frmBsapArchive flags is set before a new
                        ' instance is created and shown; Hourly and Minutely repeat this with
                        ' their own flag.
                        frmBsapArchive.isDaily = True
                        frmBsapArchive.isHourly = False
                        frmBsapArchive.isMinutely = False
                        objFrm = New frmBsapArchive
                       
                        FormShow(objFrm)


                    ElseIf common.Node.Tag.ToString = "Hourly" Then
                        frmBsapArchive.isDaily = False
                        frmBsapArchive.isHourly = True
                        frmBsapArchive.isMinutely = False
                        objFrm = New frmBsapArchive
                       
                        FormShow(objFrm)
                    ElseIf common.Node.Tag.ToString = "Minutely" Then
                        frmBsapArchive.isDaily = False
                        frmBsapArchive.isHourly = False
                        frmBsapArchive.isMinutely = True
                        objFrm = New frmBsapArchive
                       
                        FormShow(objFrm)

                    ElseIf common.Node.Tag.ToString = "Audit" Then
                        objFrm = New frmBsapAudit
                       
                        FormShow(objFrm)

                    ElseIf common.Node.Tag.ToString = "FetchList" Then

                        objFrm = New frmUFetchList
                        FormShow(objFrm)
                    ElseIf common.Node.Tag.ToString = "SignalSearch" Then

                        objFrm = New frmSignalSearch
                        FormShow(objFrm)

                    ElseIf common.Node.Tag.ToString = "View History" Then

                        ' View History and Plot call Show on the forms' default instances instead
                        ' of creating new ones through FormShow.
                        frmViewHistory.On_Off_View = True
                        frmViewHistory.Show()
                    ElseIf common.Node.Tag.ToString = "Plot Graph" Then

                        frmBarGraph.Show()
                    End If

                ElseIf common.NodeLevel = 4 Then
                    ' At level 4, only a node whose parent is tagged SpecialList opens a form.
                    If common.Node.Parent.Tag.ToString = "SpecialList" Then
                        objFrm = New frmFetchSpecialList
                      
                        FormShow(objFrm)
                    End If
                End If


            End If

        Catch ex As Exception
            Throw
        Finally
            ' Runs whether or not anything is thrown. It resets the wait panel, progress bar and tree
            ' lock set on entry, and it also runs when nothing was selected.
            Prg1.Value = Prg1.Maximum
            pWait.Visible = False
            trvNode.Enabled = True
            Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' For each of No_Of_Req requests, looks up the current stream's list number, sets the next
    ''' address and the view-index range, and sends one request through ReqResp. It relies on refno,
    ''' BSAPCommon.streamNo and ParaDr being set beforehand.
    ''' </summary>
    Public Sub getListNoTele()

        For i As Integer = 1 To No_Of_Req
            ' The lookup does not depend on i, so each pass runs the same query; if the stream has
            ' no row in the table, that pass sends nothing.
            LstDs = DAL.MakeSelectQuery(constants.TBLSTREAM, "fk_bristolTypeId = " & BSAPCommon.BristolType & " and stream_no = " & BSAPCommon.streamNo & " and aga = " & BSAPCommon.Aga_stream(BSAPCommon.streamNo - 1) & "", "")
            If LstDs.Tables(0).Rows.Count > 0 Then
                ' refno 1 uses the List1 column without signal names, refno 2 uses List2 with
                ' names; any other refno keeps the previous LstNo and still sends.
                If refno = 1 Then
                    Lst1 = LstDs.Tables(0).Rows(0)("List1")
                    LstNo = Lst1
                    BSAPCommon.want_signal_name = False
                ElseIf refno = 2 Then
                    Lst2 = LstDs.Tables(0).Rows(0)("List2")
                    LstNo = Lst2
                    BSAPCommon.want_signal_name = True


                End If

                BSAPCommon.want_units = True
                '//---------- calculation for setting next TX index and next address

                start_no = start_add_reg(i, 1)
                ' start_no was just taken from column 1 of start_add_reg for this request, indexed
                ' from 1; Rec_Para_count starts from it.
                Rec_Para_count = start_no

                ' The start address is split into the quotient and remainder of division by 256,
                ' stored as Next_Add_Lo and Next_Add_Hi; start 1000 gives Next_Add_Lo = 3 and
                ' Next_Add_Hi = 1000 - 768 = 232.
                BSAPCommon.Next_Add_Lo = start_no \ 256
                BSAPCommon.Next_Add_Hi = start_no - (BSAPCommon.Next_Add_Lo * 256)


                ' start_count and end_count come from the viewindex of the first and last ParaDr
                ' rows, so ParaDr must hold at least one row or the indexing throws.
                start_count = ParaDr(0)("viewindex") 'To get start count for FetchSpecial
                '//---------- calculation for next TX index and next address

                end_no = start_no + (start_add_reg(i, 2) - 1)
                ' end_no, set just above, is the start plus the column-2 count minus one, so start
                ' 1000 with count 20 ends at 1019.
                end_count = ParaDr(ParaDr.Length - 1)("viewindex") ''To get end count for FetchSpecial
                All_Data = False
                ReqResp(LstNo)

            End If
        Next
    End Sub


    ''' <summary>
    ''' Reloads ParaDt55 and ParaDr with the parameter rows for the current AgaType, refno and the
    ''' given subtag, ordered by address, so refno and AgaType must be set first. CInt throws unless
    ''' AgaType is numeric and the selected node's grandparent, the stream node, has a numeric tag.
    ''' </summary>
    Sub FillDt(ByVal subtag As Integer)
        Try
            Dim ParaDs As DataSet
            ParaDs = DAL.MakeSelectQuery(constants.TBLAGAPARAMETER, "aga=" & CInt(BSAPCommon.AgaType) & " and RefNo=" & refno & " and subtag = " & subtag & " and fk_bristoltypeid=" & BSAPCommon.BristolType & " ", "address")
            Dim streamNo As Integer
            streamNo = CInt(common.Node.Parent.Parent.Tag.ToString)
            ParaDt55 = New DataTable
            For i As Integer = 0 To ParaDs.Tables(0).Columns.Count - 1
                ParaDt55.Columns.Add(ParaDs.Tables(0).Columns(i).ColumnName.ToString)
            Next
            ParaDt55.Columns.Add("MSD")

            ParaDt55 = ParaDs.Tables(0)
            ' Select with no filter returns every row in table order, which is the address order
            ' of the query.
            ParaDr = ParaDt55.Select()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets CoilLst on entry; then, only when connected and refno is 2, loads the subtag's
    ''' parameter rows, looks up the stream's List2 and sends one request spanning the first to the
    ''' last parameter address. The refno parameter shadows the form field, so the passed value
    ''' drives the query.
    ''' </summary>
    Sub CollectCoilList_Tele(ByVal refno As Integer, Optional ByVal subtag As Integer = 0)
        Try
            All_Data = False
            Dim ParaDs As DataSet
            BSAPCommon.CoilLst = True
            ParaDt55 = New DataTable

            If common.connected Then
                If refno = 2 Then
                    Dim streamNo As Integer
                    ' With more than one stream, the DI/DO Slot-1 and Slot-2 nodes are served from
                    ' stream 1 and take its AGA type; every other node takes the stream number
                    ' from its grandparent's tag.
                    If BSAPCommon.no_of_stream > 1 And (common.Node.Tag.ToString = "DI/DO Slot-1" Or common.Node.Tag.ToString = "DI/DO Slot-2") Then
                        streamNo = 1
                        BSAPCommon.AgaType = BSAPCommon.Aga_stream(0)
                    Else
                        streamNo = CInt(common.Node.Parent.Parent.Tag.ToString)
                    End If


                    ParaDs = DAL.MakeSelectQuery(constants.TBLAGAPARAMETER, "aga=" & CInt(BSAPCommon.AgaType) & " and RefNo=" & refno & " and subtag = " & subtag & " and fk_bristoltypeid=" & BSAPCommon.BristolType & " ", "address")
                    For i As Integer = 0 To ParaDs.Tables(0).Columns.Count - 1
                        ParaDt55.Columns.Add(ParaDs.Tables(0).Columns(i).ColumnName.ToString)
                    Next
                    ParaDt55.Columns.Add("MSD")
                    ParaDt55 = ParaDs.Tables(0)
                    ParaDr = ParaDt55.Select()
                    ' On an empty result start_no and end_no keep their previous values, and the
                    ' send below is skipped.
                    If ParaDt55.Rows.Count > 0 Then
                        start_no = CInt(ParaDt55.Rows(0)("address"))
                        end_no = CInt(ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address"))
                    End If

                    LstDs = DAL.MakeSelectQuery(constants.TBLSTREAM, "fk_bristolTypeId = " & BSAPCommon.BristolType & " and stream_no = " & streamNo & " and aga = " & BSAPCommon.Aga_stream(streamNo - 1) & "", "")
                    ' A request is sent only when both the stream row and at least one parameter
                    ' row exist.
                    If LstDs.Tables(0).Rows.Count > 0 And ParaDt55.Rows.Count > 0 Then

                        Lst2 = LstDs.Tables(0).Rows(0)("List2")
                        LstNo = Lst2
                        BSAPCommon.want_signal_name = True
                        BSAPCommon.want_units = True

                        start_no = CInt(ParaDt55.Rows(0)("address"))

                        Rec_Para_count = start_no

                        ' Same split by 256 as getListNoTele: start 300 gives Next_Add_Lo = 1 and
                        ' Next_Add_Hi = 44.
                        BSAPCommon.Next_Add_Lo = start_no \ 256
                        BSAPCommon.Next_Add_Hi = start_no - (BSAPCommon.Next_Add_Lo * 256)
                        start_count = start_no

                        end_no = CInt(ParaDt55.Rows(ParaDt55.Rows.Count - 1)("address"))
                        ' Unlike getListNoTele, the count range here is the addresses themselves,
                        ' so parameters at 300 through 315 give start_count 300 and end_count 315.
                        end_count = end_no
                        ReqResp(LstNo)
                    End If

                End If

            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
