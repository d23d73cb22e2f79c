' Builds the session's tree view and loads stream data for the node picked in it. Load hooks the
' shared Mon and showDis events, disables the main window's connect and open commands, and fills
' the tree from the stream table and the user's rights. Selecting a tree node sets the stream
' number from the tree level, closes any form hosted in PnlLoad, and shows the monitoring panel
' for stream nodes. For level-3 leaves, SelectData matches the node's Tag string against fixed
' names. It then loads a parameter table and collects device data, or it opens a child form. The
' Tag strings set in LoadTreeView must stay identical to those SelectData compares.
Imports CommonLib.DataAccess
Imports MSCommLib

Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

    Private Sub frmusBSAPMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The handlers Load added to the shared events are taken off, so a later session does
            ' not call this disposed form.
            RemoveHandler Mon, AddressOf MonitorData
            RemoveHandler showDis, AddressOf showForms
            ' The session is ended only after both handlers are detached. Any failure here is
            ' logged, not rethrown, so disposal never raises.
            common.EndSession()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmBSAPMain_Disposed", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Monitoring is switched off before the node is saved, and then any form hosted in PnlLoad is
    ''' closed. The loop ends only when PnlLoad holds no controls.
    ''' </summary>
    Private Sub frmusBSAPMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        IsMonitor = False
        common.save_node()
        Do Until PnlLoad.Controls.Count = 0
            objFrm.close()
            objFrm = Nothing
        Loop
    End Sub

    Private Sub frmusBSAPMain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    Private Sub frmusBSAPMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Handlers are added on every Load and removed again in Disposed.
            AddHandler Mon, AddressOf MonitorData
            AddHandler showDis, AddressOf showForms
            ' Lets pending window messages run before the main window's toolbar and menu items are
            ' changed.
            Application.DoEvents()
            ' While this form is open, the new, open, direct-connect and ToolStripButton1 commands
            ' on the main window are disabled and DiscToolStrip is enabled.
            RMISMain.NewToolStripButton.Enabled = False
            RMISMain.NewToolStripMenuItem.Enabled = False
            RMISMain.OpenToolStripButton.Enabled = False
            RMISMain.OpenToolStripMenuItem.Enabled = False
            RMISMain.DirectConnectToolStripMenuItem.Enabled = False
            RMISMain.ToolStripButton1.Enabled = False
            RMISMain.DiscToolStrip.Enabled = True
            ' The tree is filled before ExpandAll so that every added branch opens.
            LoadTreeView()
            BSAPCommon.want_logic = False
            trvNode.ExpandAll()
            common.ischild = False
            setDt()
            ' Timer2's period comes from common.wait_time, which is read once per Load.
            Timer2.Interval = common.wait_time
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmusBSAPMain_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Tree levels matter to AfterSelect: root is level 0 and is tagged with the node id. Stream
    ''' nodes are level 1 and tagged with the stream number. Meter and Historical Data are level 2
    ''' and tagged with the stream's AGA type. The leaves are level 3 and tagged with the strings
    ''' SelectData matches. Errors are rethrown to Load, which logs them.
    ''' </summary>
    Public Sub LoadTreeView()
        Try
            Dim myNode = trvNode.Nodes.Add(common.NodeName.ToString)
            myNode.ForeColor = Color.Indigo
            myNode.NodeFont = New System.Drawing.Font("Verdana", 9, System.Drawing.FontStyle.Bold)
            myNode.Tag = common.NodeId
            Dim i As Integer
            ' One pass per configured stream; with no_of_stream at 0 only the Utilities branch is
            ' built.
            For i = 1 To BSAPCommon.no_of_stream
                If common.DTSpecial.Rows.Count <> 0 Then
                    ' For i = 2 the filter is desc = 'US AGA STR2'. Only the first matching row is
                    ' examined.
                    Dim aga As DataRow() = common.DTSpecial.Select("desc = 'US AGA STR" & CStr(i) & "'")
                    ' AndAlso stops before indexing aga(0) when no row matched. A stream is shown
                    ' only if its value is neither "???" nor 0.
                    If aga.Length > 0 AndAlso aga(0)("value") <> "???" AndAlso aga(0)("value") <> 0 Then
                        ' streamNo is preset to 1 only when stream 1 qualifies; otherwise it keeps
                        ' its earlier value.
                        If i = 1 Then BSAPCommon.streamNo = i
                        ' Aga_stream is zero-based, hence i - 1. For i = 1 with Aga_stream(0) = 3
                        ' the label reads "Stream-1(AGA-3)".
                        Dim myNode1 = myNode.Nodes.Add("Stream-" & CStr(i) & "(AGA-" & BSAPCommon.Aga_stream(i - 1) & ")")
                        myNode1.Tag = i
                        Dim myNode3 = myNode1.Nodes.Add("Meter")
                        ' SelectData reads this tag back as AgaType when a leaf under Meter is
                        ' selected.
                        myNode3.Tag = BSAPCommon.Aga_stream(i - 1)
                        'Add both I/O Status And Meter Status bit 10 and 01
                        Dim NodeDS As TreeNode
                        'check with all right radio button
                        If Not common.G_IsAdmin And (common.Check_Right(common.G_IOStatus, "11") = False And common.Check_Right(common.G_IOStatus, "01") = False And common.Check_Right(common.G_IOStatus, "10") = False) Then
                        Else
                            ' Each rights check has an empty Then branch, so the node is added in
                            ' the Else: for an admin, or when G_IOStatus passes Check_Right for
                            ' "11", "01" or "10". With And rather than AndAlso, all three checks
                            ' are always evaluated.
                            NodeDS = myNode3.Nodes.Add("I/O Configuration")
                            NodeDS.Tag = "I/O Configuration"
                            NodeDS = Nothing
                        End If

                        'check with all right radio button
                        If Not common.G_IsAdmin And (common.Check_Right(common.G_IOStatus, "11") = False And common.Check_Right(common.G_IOStatus, "01") = False And common.Check_Right(common.G_IOStatus, "10") = False) Then
                        Else
                            ' Alarm Configuration uses the same I/O status right as I/O
                            ' Configuration.
                            NodeDS = myNode3.Nodes.Add("Alarm Configuration")
                            NodeDS.Tag = "Alarm Configuration"
                            NodeDS = Nothing
                        End If

                        'check with all right radio button
                        If Not common.G_IsAdmin And (common.Check_Right(common.G_MeterStatus, "11") = False And common.Check_Right(common.G_MeterStatus, "01") = False And common.Check_Right(common.G_MeterStatus, "10") = False) Then
                        Else
                            ' Flow Calculation is gated on G_MeterStatus with the same three
                            ' codes.
                            NodeDS = myNode3.Nodes.Add("Flow Calculation")
                            NodeDS.Tag = "Flow Calculation"
                            NodeDS = Nothing
                        End If

                        'check with all right radio button
                        If Not common.G_IsAdmin And (common.Check_Right(common.G_GCStatus, "11") = False And common.Check_Right(common.G_GCStatus, "01") = False And common.Check_Right(common.G_GCStatus, "10") = False) Then
                        Else
                            ' The three gas nodes are added together or not at all, gated on
                            ' G_GCStatus.
                            NodeDS = myNode3.Nodes.Add("Compressibility Setup")
                            NodeDS.Tag = "Compressibility Setup"
                            NodeDS = Nothing

                            NodeDS = myNode3.Nodes.Add("Gas Components")
                            NodeDS.Tag = "Gas Components"
                            NodeDS = Nothing


                            'Add Gc Range 
                            NodeDS = myNode3.Nodes.Add("GC Range Setup")
                            NodeDS.Tag = "GC Range Setup"
                            NodeDS = Nothing
                        End If


                        ' Communication Settings is added for every user. Its tag has no space,
                        ' and SelectData compares against that exact string.
                        NodeDS = myNode3.Nodes.Add("Communication Settings")
                        NodeDS.Tag = "CommunicationSettings"
                        NodeDS = Nothing

                        myNode3 = Nothing
                        'Add Archive & Audit Node In Sector
                        If Not common.G_IsAdmin And common.Check_Right(common.G_ArchiveStatus, "1") = False And common.Check_Right(common.G_AuditStatus, "1") = False Then
                        Else
                            ' Historical Data appears for an admin or when either the archive or
                            ' the audit right passes "1". With only the audit right it is added
                            ' without children.
                            Dim ArchiveNode = myNode1.Nodes.Add("Historical Data")
                            ' Tagged with the AGA type, so a selected archive leaf gets AgaType
                            ' from here just as Meter leaves do.
                            ArchiveNode.Tag = BSAPCommon.Aga_stream(i - 1)
                            If Not common.G_IsAdmin And common.Check_Right(common.G_ArchiveStatus, "1") = False Then
                            Else
                                NodeDS = ArchiveNode.Nodes.Add("Daily Archive")
                                NodeDS.Tag = "Daily"
                                NodeDS = Nothing

                                NodeDS = ArchiveNode.Nodes.Add("Hourly Archive")
                                NodeDS.Tag = "Hourly"
                                NodeDS = Nothing

                                NodeDS = ArchiveNode.Nodes.Add("Periodically Archive")
                                ' The "Periodically Archive" node carries the tag "Minutely",
                                ' which SelectData maps to the minutely archive flag.
                                NodeDS.Tag = "Minutely"
                                NodeDS = Nothing
                            End If

                            ArchiveNode = Nothing
                        End If

                        myNode1 = Nothing
                    End If

                End If
            Next

            ' Tag -1 marks Utilities as a non-stream level-1 node. AfterSelect hides the
            ' monitoring panel for it, and its level-3 leaves yield streamNo -1.
            Dim UtilNode = myNode.Nodes.Add("Utilities")
            UtilNode.Tag = -1

            Dim CollNode = UtilNode.Nodes.Add("Collection")
            CollNode.Tag = -1

            'node for Audit and fetch list***start
            Dim AuditNode1 As TreeNode
            ' The Audit leaf needs admin or the audit right; Fetch List and Signal Search are
            ' always added.
            If Not common.G_IsAdmin And common.Check_Right(common.G_AuditStatus, "1") = False Then
            Else
                AuditNode1 = CollNode.Nodes.Add("Audit")
                AuditNode1.Tag = "Audit"
                AuditNode1 = Nothing
            End If

            Dim NodeFList = CollNode.Nodes.Add("Fetch List")
            NodeFList.Tag = "FetchList"
            NodeFList = Nothing

            'node for signal list
            Dim NodeSList = CollNode.Nodes.Add("Signal Search")
            NodeSList.Tag = "SignalSearch"
            NodeSList = Nothing
            'node for Audit and fetch list***End
            CollNode = Nothing

            ' The Graph branch is left out when common.NodeId equals 999999.
            If common.NodeId <> 999999 Then
                Dim GraphNode = UtilNode.Nodes.Add("Graph")
                ' The Graph node gets tag -2, so for its leaves SelectData sets AgaType to "-2".
                GraphNode.Tag = -2

                Dim ViewHistory = GraphNode.Nodes.Add("View History")
                ViewHistory.Tag = "View History"
                ViewHistory = Nothing

                Dim PlotData = GraphNode.Nodes.Add("Plot")
                PlotData.Tag = "Plot Graph"
                PlotData = Nothing

                GraphNode = Nothing
            End If

            UtilNode = Nothing

            myNode = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Replaces common.DTLstStrm1R on each Load with a new table of nine untyped string columns.
    ''' Rows from any earlier table are dropped.
    ''' </summary>
    Private Sub setDt()
        Try
            common.DTLstStrm1R = New DataTable
            common.DTLstStrm1R.Columns.Add("Address")
            common.DTLstStrm1R.Columns.Add("SignalName")
            common.DTLstStrm1R.Columns.Add("Value")
            common.DTLstStrm1R.Columns.Add("MSD")
            common.DTLstStrm1R.Columns.Add("Unit")
            common.DTLstStrm1R.Columns.Add("DataType")
            common.DTLstStrm1R.Columns.Add("OnText")
            common.DTLstStrm1R.Columns.Add("OffText")
            common.DTLstStrm1R.Columns.Add("Index")

            Dim dt As DataRow
            dt = common.DTLstStrm1R.NewRow
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub trvNode_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvNode.AfterSelect
        Try
            common.Node = e.Node
            common.NodeLevel = e.Node.Level
            ' streamNo is taken from the level-1 node above the selection. Selecting "Daily
            ' Archive" under Stream-2 (level 3) reads Parent.Parent's tag 2. At level 0 the first
            ' child's tag is used, which is a stream number or Utilities' -1.
            If e.Node.Level = 0 Then
                BSAPCommon.streamNo = CInt(e.Node.Nodes(0).Tag.ToString)
            ElseIf e.Node.Level = 1 Then
                BSAPCommon.streamNo = CInt(e.Node.Tag.ToString)
            ElseIf e.Node.Level = 2 Then
                BSAPCommon.streamNo = CInt(e.Node.Parent.Tag.ToString)
            ElseIf e.Node.Level = 3 Then
                BSAPCommon.streamNo = CInt(e.Node.Parent.Parent.Tag.ToString)
            End If
            ' Any form shown in PnlLoad is closed before new content is loaded for the selection.
            Do Until PnlLoad.Controls.Count = 0
                objFrm.close()
                PnlLoad.Visible = False
                objFrm = Nothing
            Loop

            If common.NodeLevel = 1 Then
                ' Tag is an Object, so this comparison is late-bound. A stream node turns on
                ' monitoring, reloads the units table into UnitDs, and raises Mon, which reaches
                ' MonitorData through the handler added in Load.
                If common.Node.Tag <> -1 Then
                    Panel2.Visible = True
                    Panel2.BringToFront()
                    IsMonitor = True
                    UnitDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLBSAPUNITS, "", "")
                    RaiseEvent Mon()
                Else
                    Panel2.Visible = False
                    Panel2.SendToBack()
                    IsMonitor = False
                    ' For any other node, monitoring stops and Timer1 is halted.
                    Timer1.Stop()
                End If
            Else
                Panel2.Visible = False
                Panel2.SendToBack()
                IsMonitor = False
                Timer1.Stop()
            End If

            ' Each ReDim gives a fresh array of 201 elements (indexes 0 to 200), discarding values
            ' from the previous selection.
            ReDim para_val(200)
            ReDim msd_val(200)
            ReDim signal_name(200)
            ReDim unit_str(200)

            SelectData()
        Catch ex As Exception
            ' On failure the progress bar is filled and the wait panel hidden, so the screen is
            ' not left looking busy.
            common.SystemErrorLog(ex, Me.Name, "trvNode_AfterSelect", Now)
            Prg1.Value = Prg1.Maximum
            pWait.Visible = False
        End Try
        ' Outside the Try, this runs on success and failure alike, re-enabling the tree that
        ' SelectData disables while loading.
        trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only level-3 nodes are handled; selections at other levels leave this method without effect.
    ''' It relies on common.Node and common.NodeLevel having been set by AfterSelect first.
    ''' </summary>
    Public Sub SelectData()
        Dim refnoarr As New ArrayList
        Try
            If (common.NodeLevel = 3) Then
                ' For leaves under Meter or Historical Data, the parent's tag is the AGA type,
                ' such as "3" or "7".
                If (common.NodeLevel = 3) Then BSAPCommon.AgaType = (common.Node.Parent.Tag.ToString())
                If (common.NodeLevel = 0) Then BSAPCommon.AgaType = (common.Node.Tag.ToString())
                pWait.Visible = True
                Prg1.Value = 0
                trvNode.Enabled = False
                ' The wait panel and progress bar are repainted before the data calls, which run
                ' on this thread.
                Application.DoEvents()
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                Application.DoEvents()
                all_aga = False
                If (common.Node.Tag.ToString() = "Flow Calculation") Then
                    ' MeterVal sets tag_no as a side effect (14 for AGA 3, 15 for AGA 7), and that
                    ' value is passed to CollectData and CollectCoilList. For any other AGA type,
                    ' nothing is collected.
                    ParaDt = MeterVal()
                    refno = 1
                    If (BSAPCommon.AgaType = "3") Then

                        CollectData(refno, tag_no)
                        all_aga = True

                        BSAPCommon.CoilLst = False
                        CollectCoilList(tag_no)

                    ElseIf (BSAPCommon.AgaType = "7") Then
                        all_aga = True
                        CollectData(refno, tag_no)

                    End If

                ElseIf common.Node.Tag.ToString = "I/O Configuration" Then
                    ' The number passed to CollectData and CollectCoilList equals the SubTag used
                    ' by the loader. For example, 2 here matches SubTag=2 in IOConfiguration, and
                    ' 7 below matches AlarmVal.
                    ParaDt = IOConfiguration()
                    refno = 1
                    All_Data = False
                    CollectData(refno, 2)
                    all_aga = True


                    BSAPCommon.CoilLst = False
                    ' refno is set to 2 only on this path before the coil list is read; the other
                    ' branches leave it at 1.
                    refno = 2
                    CollectCoilList(2)

                ElseIf (common.Node.Tag.ToString() = "Alarm Configuration") Then
                    ParaDt = AlarmVal()
                    refno = 1
                    All_Data = False
                    CollectData(refno, 7)
                    all_aga = True

                    BSAPCommon.CoilLst = False
                    CollectCoilList(7)

                ElseIf (common.Node.Tag.ToString() = "Compressibility Setup") Then
                    ParaDt = CompressibilitySetup()
                    refno = 1
                    All_Data = False
                    CollectData(refno, 13)
                    all_aga = True

                    ' Unlike the three branches above, this branch and the next two do not reset
                    ' BSAPCommon.CoilLst before collecting the coil list.
                    CollectCoilList(13)

                ElseIf (common.Node.Tag.ToString() = "Gas Components") Then
                    ParaDt = GasComponents()
                    refno = 1
                    All_Data = False
                    CollectData(refno, 33)
                    all_aga = True

                    CollectCoilList(33)

                ElseIf (common.Node.Tag.ToString() = "CommunicationSettings") Then
                    ParaDt = CommunicationSettings()
                    refno = 1
                    All_Data = False
                    CollectData(refno, 34)
                    all_aga = True

                    CollectCoilList(34)

                ElseIf (common.Node.Tag.ToString() = "GC Range Setup") Then
                    ' GC Range collects register data only; no coil list is read.
                    ParaDt = GCRange()
                    refno = 1
                    All_Data = False
                    all_aga = True
                    CollectData(refno, 35)

                ElseIf (common.Node.Tag.ToString() = "Daily") Then
                    ' The archive form reads these shared flags, so they are set before the
                    ' instance is created, with exactly one of them True.
                    frmusbsapArchive.isDaily = True
                    frmusbsapArchive.isHourly = False
                    frmusbsapArchive.isMinutely = False
                    objFrm = New frmusbsapArchive
                    ' FormShow hosts the new form, and objFrm keeps a reference so AfterSelect and
                    ' FormClosing can close it.
                    FormShow(objFrm)

                ElseIf (common.Node.Tag.ToString() = "Hourly") Then
                    frmusbsapArchive.isDaily = False
                    frmusbsapArchive.isHourly = True
                    frmusbsapArchive.isMinutely = False
                    objFrm = New frmusbsapArchive
                    FormShow(objFrm)

                ElseIf (common.Node.Tag.ToString() = "Minutely") Then
                    frmusbsapArchive.isDaily = False
                    frmusbsapArchive.isHourly = False
                    frmusbsapArchive.isMinutely = True
                    objFrm = New frmusbsapArchive
                    FormShow(objFrm)

                ElseIf (common.Node.Tag.ToString() = "Audit") Then
                    objFrm = New frmUSBsapAudit
                    FormShow(objFrm)

                ElseIf (common.Node.Tag.ToString() = "FetchList") Then
                    objFrm = New frmUFetchList
                    FormShow(objFrm)

                ElseIf (common.Node.Tag.ToString() = "SignalSearch") Then
                    objFrm = New frmSignalSearch
                    FormShow(objFrm)

                ElseIf (common.Node.Tag.ToString() = "View History") Then
                    ' View History and Plot are opened through their default instances with Show,
                    ' not FormShow, so objFrm does not reference them.
                    frmViewHistory.On_Off_View = True
                    frmViewHistory.Show()

                ElseIf (common.Node.Tag.ToString() = "Plot Graph") Then
                    frmBarGraph.Show()

                End If
                ' Reached after any branch, including unmatched tags, to clear the wait display.
                Prg1.Value = Prg1.Maximum
                pWait.Visible = False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Public Function MeterVal() As DataTable
        Dim DS As DataSet
        Dim DT As New DataTable
        Dim i As Integer
        Dim addSignal As New ArrayList
        Try
            If BSAPCommon.AgaType = "3" Then
                addSignal.Add("@bristolType")
                addSignal.Add(BSAPCommon.BristolType)
                DS = DAL.MakeQuery(RMISConstant.Constants.QAGA3, addSignal)
                For i = 0 To DS.Tables(0).Columns.Count - 1
                    DT.Columns.Add(DS.Tables(0).Columns(i).ColumnName.ToString)
                Next
                DT.Columns.Add("MSD")
                DT.Columns.Add("Value")
                DT.Columns.Add("SignalName")
                DT = DS.Tables(0)
                ' tag_no 14 is what the Flow Calculation branch passes to CollectData for AGA 3.
                tag_no = 14
                Return DT
            ElseIf BSAPCommon.AgaType = "7" Then
                addSignal.Add("@bristolType")
                addSignal.Add(BSAPCommon.BristolType)

                DS = DAL.MakeQuery(RMISConstant.Constants.QAGA7, addSignal)

                For i = 0 To DS.Tables(0).Columns.Count - 1
                    DT.Columns.Add(DS.Tables(0).Columns(i).ColumnName.ToString)
                Next
                DT.Columns.Add("MSD")

                DT = DS.Tables(0)
                ' tag_no 15 is used for AGA 7.
                tag_no = 15
                Return DT
            End If

        Catch ex As Exception
            Throw
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Selects the AGA parameter rows with SubTag 2 for the current AGA type and Bristol type,
    ''' ordered by address. When AgaType is neither "3" nor "7", DS stays Nothing, and the exception
    ''' from reading its tables is rethrown.
    ''' </summary>
    Public Function IOConfiguration() As DataTable
        Dim DS As DataSet = Nothing
        Dim DT As New DataTable
        Dim i As Integer
        Dim addSignal As New ArrayList
        Try
            If BSAPCommon.AgaType = "3" Then
                DS = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=2 and fk_bristolTypeId=" & BSAPCommon.BristolType & "", "address")
            ElseIf BSAPCommon.AgaType = "7" Then
                DS = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = 7 and SubTag=2 and fk_bristolTypeId=" & BSAPCommon.BristolType & "", "address")
            End If
            For i = 0 To DS.Tables(0).Columns.Count - 1
                DT.Columns.Add(DS.Tables(0).Columns(i).ColumnName.ToString)
            Next
            DT.Columns.Add("MSD")
            DT = DS.Tables(0)
            Return DT
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same as IOConfiguration, but with SubTag 7. That matches the 7 passed to CollectData and
    ''' CollectCoilList in the Alarm Configuration branch.
    ''' </summary>
    Public Function AlarmVal() As DataTable
        Dim DS As DataSet = Nothing
        Dim DT As New DataTable
        Dim i As Integer
        Dim addSignal As New ArrayList
        Try
            If BSAPCommon.AgaType = "3" Then
                DS = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = 3 and SubTag=7 and fk_bristolTypeId=" & BSAPCommon.BristolType & "", "address")
            ElseIf BSAPCommon.AgaType = "7" Then
                DS = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = 7 and SubTag=7 and fk_bristolTypeId=" & BSAPCommon.BristolType & "", "address")
            End If
            For i = 0 To DS.Tables(0).Columns.Count - 1
                DT.Columns.Add(DS.Tables(0).Columns(i).ColumnName.ToString)
            Next
            DT.Columns.Add("MSD")
            DT = DS.Tables(0)
            Return (DT)
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
