''' <summary>
''' ROC (FloBoss) session window: a tree of the node's points and pages, a panel that hosts the
''' page chosen in the tree, and the request/response exchange every ROC page sends through.
''' </summary>
Public Class frmmain
    ''' <summary>
    ''' Builds the request strings sent through R_ReqResp (ROCOpCode167, ROCOpCode165) and decodes
    ''' the replies that Route receives (the Magnify methods).
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' Replies of a request sent in blocks gather here; later blocks lose their 4-byte 167 header.
    ''' </summary>
    Public full_response As String
    ''' <summary>
    ''' False while the first block of a read is answered, so Route starts full_response afresh and
    ''' resets paranum. True for later blocks, whose replies are appended instead.
    ''' </summary>
    Public Second_Req As Boolean
    ''' <summary>
    ''' When set, Route decodes everything gathered in full_response and passes it to Put167.
    ''' ReadPoint raises it just before the last block and leaves it raised, so a single-block 167
    ''' exchange made outside ReadPoint is decoded at once.
    ''' </summary>
    Public All_Recd As Boolean
    ''' <summary>
    ''' Parameter count of the point type last read by ReadPoint, taken from the row count of
    ''' GetParameter.
    ''' </summary>
    Public total_para As Integer
    ''' <summary>
    ''' Number of 167 blocks the last ReadPoint sent. For example, 120 parameters give 3.
    ''' </summary>
    Public count As Integer
    ''' <summary>
    ''' Shared reference to the page hosted in PnlLoad. Put167 and Put180 test its type to decide
    ''' where decoded values go. It is Nothing between a tree selection and the moment SelectData
    ''' creates the new page.
    ''' </summary>
    Private Shared objFrm As Object
    ''' <summary>
    ''' Running total of parameters across the blocks of one read: byte 3 of each block's reply is
    ''' added to it, and the total goes to the decoder.
    ''' </summary>
    Dim paranum As Integer
    ''' <summary>
    ''' Point type and logic number of the selected point. SelectData sets them; openMenu reads
    ''' them, and MeterValue407 uses curLogic.
    ''' </summary>
    Dim curPt, curLogic As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmmain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The session ends when the window is disposed, not when it starts closing, so
            ' FormClosing can still save the node first.
            common.EndSession()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmmain_Disposed", Now)
        End Try
    End Sub

    Private Sub frmmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The node is saved before the hosted page is closed. Closing the page removes it from
        ' PnlLoad, which ends the loop.
        common.save_node()
        Do Until PnlLoad.Controls.Count = 0
            objFrm.close()
            objFrm = Nothing
        Loop
    End Sub

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' While a session window is open, the main window's connect and open controls stay off
            ' and Disconnect stays on. frmViewHistory's Disposed turns them back on only when no
            ' node is connected.
            RMISMain.NewToolStripButton.Enabled = False
            RMISMain.NewToolStripMenuItem.Enabled = False
            RMISMain.OpenToolStripButton.Enabled = False
            RMISMain.OpenToolStripMenuItem.Enabled = False
            RMISMain.DirectConnectToolStripMenuItem.Enabled = False
            RMISMain.ToolStripButton1.Enabled = False
            RMISMain.DiscToolStrip.Enabled = True
            LoadTreeView()
            trvNode.ExpandAll()
            ' Tree building and expansion come before common.ischild is cleared, and any exception
            ' is logged rather than raised.
            common.ischild = False
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmmain_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Level 0 is the node; level 1 a point type (Tag = point type, or a page name for the fixed
    ''' pages); level 2 a point (Tag = logic number) or a fixed page (Tag = its name).
    ''' </summary>
    Public Sub LoadTreeView()
        ' Rows come ordered by pointtype and then logicnumber, so the rows of one type are
        ' consecutive. A new level-1 group starts only when the type text differs from the current
        ' group's. For example, the types AI, AI, PID give two groups holding two leaves and one
        ' leaf.
        Dim ds As DataSet
        Dim i As Integer
        Dim grpNode, myNode, valNode As TreeNode
        ' Set when the stored points already include a clock group. Without one, a Clock group
        ' with a single leaf is added after the loop.
        Dim HasClock As Boolean = False
        trvNode.Nodes.Clear()
        Dim rootNode As TreeNode = trvNode.Nodes.Add(common.NodeName)
        rootNode.ForeColor = Color.Indigo
        rootNode.NodeFont = New System.Drawing.Font("Verdana", 9, System.Drawing.FontStyle.Bold)
        rootNode.Tag = common.NodeId
        ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCEXISTIOLOGICNUM, "fk_node_id=" & common.NodeId, "pointtype,logicnumber")
        grpNode = Nothing
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' grpNode is Nothing on the first row, so the first row always opens a group.
            If grpNode Is Nothing OrElse grpNode.Text <> ds.Tables(0).Rows(i)("type").ToString Then
                grpNode = rootNode.Nodes.Add(ds.Tables(0).Rows(i)("type").ToString)
                grpNode.Tag = ds.Tables(0).Rows(i)("pointtype")
                If CInt(grpNode.Tag) = RMISConstant.Constants.PtClock Then HasClock = True
            End If
            myNode = grpNode.Nodes.Add(ds.Tables(0).Rows(i)("IOname").ToString)
            myNode.Tag = ds.Tables(0).Rows(i)("logicnumber")
            ' Each MR point also gets a leaf under one "Meter Values" node, which takes the MR
            ' group's point type as its Tag. SelectData sends leaves under this parent to the
            ' meter values pages, not the meter set-up pages.
            If ds.Tables(0).Rows(i)("type").ToString = "MR" Then
                ' valNode starts as Nothing, so only the first MR row creates the Meter Values
                ' node. It is added to the root right after the MR group existing at that moment.
                If valNode Is Nothing Then
                    valNode = rootNode.Nodes.Add("Meter Values")
                    valNode.Tag = grpNode.Tag
                End If
                valNode.Nodes.Add(ds.Tables(0).Rows(i)("IOname").ToString).Tag = ds.Tables(0).Rows(i)("logicnumber")
            End If
            ' "Calibration Report" is added once, after the last MVS row: either that row is the
            ' table's last or the next row's type differs. For example, with MVS at rows 3 and 4
            ' and PID at row 5, it is added at i = 4. Its parent's Tag is the MVS point type.
            If ds.Tables(0).Rows(i)("type").ToString = "MVS" AndAlso (i = ds.Tables(0).Rows.Count - 1 OrElse ds.Tables(0).Rows(i + 1)("type").ToString <> "MVS") Then
                grpNode.Nodes.Add("Calibration Report").Tag = "CalibReport"
            End If
        Next
        ' The fallback clock leaf has logic number 0 as its Tag.
        If Not HasClock Then
            grpNode = rootNode.Nodes.Add("Clock")
            grpNode.Tag = RMISConstant.Constants.PtClock
            grpNode.Nodes.Add("Clock").Tag = 0
        End If
        ' Fixed pages carry their names as Tags, and SelectData matches them before it treats any
        ' Tag as a logic number.
        grpNode = rootNode.Nodes.Add("History")
        grpNode.Tag = "History"
        grpNode.Nodes.Add("Alarms").Tag = "Alarms"
        grpNode.Nodes.Add("Events").Tag = "Events"
        grpNode.Nodes.Add("Archive").Tag = "Archive"
        ' Node id 999999 gets no View History leaf.
        If common.NodeId <> 999999 Then
            grpNode.Nodes.Add("View History").Tag = "View History"
        End If
    End Sub

    Private Sub trvNode_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvNode.AfterSelect
        Try
            ' The selected node is kept in common because Put167 uses Node.Parent.Text and
            ' Node.Tag to route values while objFrm is still Nothing.
            common.Node = e.Node
            common.NodeLevel = e.Node.Level
            ' The hosted page is closed before anything else happens. Only level-2 nodes open a
            ' page, so choosing the root or a group just empties the panel.
            Do Until PnlLoad.Controls.Count = 0
                objFrm.close()
                PnlLoad.Visible = False
                objFrm = Nothing
            Loop
            ' Cleared on every selection so that Put167 routes values to a meter values page only
            ' when SelectData sets the flag again.
            ROCCommon.IsMeterVal = False
            If e.Node.Level = 2 Then SelectData()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "trvNode_AfterSelect", Now)
        End Try
        ' These run after the Try block, so the wait panel is hidden and the tree re-enabled even
        ' when SelectData throws.
        Prg1.Value = Prg1.Maximum
        pWait.Visible = False
        trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sets the page's Shared fields, reads its parameters and shows it in PnlLoad.
    ''' </summary>
    Public Sub SelectData()
        Dim grp As String = common.Node.Parent.Text
        Dim tag As String = common.Node.Tag.ToString
        Dim ds As DataSet
        ' The tree is disabled while the device is read so that no second selection starts during
        ' the serial exchange. DoEvents lets the wait panel paint first.
        pWait.Visible = True
        Prg1.Value = 0
        trvNode.Enabled = False
        Application.DoEvents()
        If tag = "Alarms" Then
            objFrm = New frmROCAlarms
            FormShow(objFrm)
        ElseIf tag = "Events" Then
            objFrm = New frmROCEvents
            FormShow(objFrm)
        ElseIf tag = "Archive" Then
            ' Archive runs its history set-up and then a modal dialog. objFrm stays Nothing, so
            ' PnlLoad stays empty.
            HistorySetup()
            frmROCArchiveType.ShowDialog()
        ElseIf tag = "View History" Then
            ' View History opens in its own window rather than in PnlLoad. On_Off_View True hides
            ' its Graph button.
            frmViewHistory.On_Off_View = True
            frmViewHistory.Show()
        ElseIf tag = "CalibReport" Then
            ' The calibration report reads its point type from the MVS group's Tag. It uses logic
            ' 0 and only the parameter list; no device read is made here.
            curPt = CInt(common.Node.Parent.Tag) : curLogic = 0
            frmCalibReport.MVSPt = curPt
            frmCalibReport.MVSDs = GetParameter(curPt)
            frmCalibReport.MVSTotPara = frmCalibReport.MVSDs.Tables(0).Rows.Count
            frmCalibReport.MVSStart = 0
            objFrm = New frmCalibReport
            FormShow(objFrm)
        Else
            ' By now the only tags left are logic numbers. Each branch below sets the target
            ' page's Shared fields and reads the device before New creates the page. During those
            ' reads objFrm is Nothing, so Put167 routes by the tree node instead.
            curPt = CInt(common.Node.Parent.Tag)
            curLogic = CInt(tag)
            ds = GetParameter(curPt)
            ' The group text is tested first, because Meter Values leaves carry the MR point type
            ' as their parent Tag.
            If grp = "Meter Values" Then
                ROCCommon.IsMeterVal = True
                If common.Product = "FB407" Then
                    MeterValue407()
                    objFrm = New frmMeterVal407
                Else
                    ' Outside FB407, meter values use the PtMRV parameter list. MeterValue reads
                    ' both PtMR and PtMRV for the chosen logic number.
                    frmMeterValues.MRPt = RMISConstant.Constants.PtMRV
                    frmMeterValues.MRDs = GetParameter(RMISConstant.Constants.PtMRV)
                    frmMeterValues.MRLogicNum = curLogic
                    frmMeterValues.MRTotPara = frmMeterValues.MRDs.Tables(0).Rows.Count
                    frmMeterValues.MRStart = 0
                    MeterValue()
                    objFrm = New frmMeterValues
                End If
            ElseIf grp = "MR" Then
                If common.Product = "FB407" Then
                    ' The FB407 meter page needs two parameter sets: the flow point (PtMRV407) in
                    ' the MR fields and the meter point itself (curPt) in the _m fields.
                    ' openMenu407 reads both and the system variables.
                    frmMeter407.MRPt = RMISConstant.Constants.PtMRV407
                    frmMeter407.MRDs = GetParameter(RMISConstant.Constants.PtMRV407)
                    frmMeter407.MRLogicNum = curLogic
                    frmMeter407.MRTotPara = frmMeter407.MRDs.Tables(0).Rows.Count
                    frmMeter407.MRStart = 0
                    frmMeter407.MRPt_m = curPt
                    frmMeter407.MRDs_m = ds
                    frmMeter407.MRLogicNum_m = curLogic
                    frmMeter407.MRTotalPara_m = ds.Tables(0).Rows.Count
                    frmMeter407.MRStart_m = 0
                    openMenu407()
                    objFrm = New frmMeter407
                ElseIf common.Product = "FB103" Or common.Product = "FB104" Then
                    ' For FB103/FB104 and for other products, curPt is replaced by PtMR whatever
                    ' the group's Tag holds, so openMenu reads that point type.
                    curPt = RMISConstant.Constants.PtMR
                    frmMeterValue103.MRPt = curPt
                    frmMeterValue103.MRDs = GetParameter(curPt)
                    frmMeterValue103.MRLogicNum = curLogic
                    frmMeterValue103.MRTotPara = frmMeterValue103.MRDs.Tables(0).Rows.Count
                    frmMeterValue103.MRStart = 0
                    openMenu()
                    objFrm = New frmMeterValue103
                Else
                    curPt = RMISConstant.Constants.PtMR
                    frmMeterSetUp.MRPt = curPt
                    frmMeterSetUp.MRDs = GetParameter(curPt)
                    frmMeterSetUp.MRLogicNum = curLogic
                    frmMeterSetUp.MRTotPara = frmMeterSetUp.MRDs.Tables(0).Rows.Count
                    frmMeterSetUp.MRStart = 0
                    openMenu()
                    objFrm = New frmMeterSetUp
                End If
            ElseIf curPt = RMISConstant.Constants.PtAI Then
                frmAIValue_107.AIDs = ds : frmAIValue_107.AIPt = curPt : frmAIValue_107.AILogicNum = curLogic
                frmAIValue_107.AITotPara = ds.Tables(0).Rows.Count : frmAIValue_107.AIStart = 0
                openMenu()
                objFrm = New frmAIValue_107
            ElseIf curPt = RMISConstant.Constants.PtPI Then
                frmPIValue.PIDs = ds : frmPIValue.PIPt = curPt : frmPIValue.PILogicNum = curLogic
                frmPIValue.PITotPara = ds.Tables(0).Rows.Count : frmPIValue.PIStart = 0
                openMenu()
                objFrm = New frmPIValue
            ElseIf grp = "MVS" And common.Product = "FB407" Then
                frmMVS407.MVSDs = ds : frmMVS407.MVSPt = curPt : frmMVS407.MVSLogicNum = curLogic
                frmMVS407.MVSTotPara = ds.Tables(0).Rows.Count : frmMVS407.MVSStart = 0
                openMenu()
                objFrm = New frmMVS407
            ElseIf grp = "MVS" Then
                frmMVS.MVSDs = ds : frmMVS.MVSPt = curPt : frmMVS.MVSLogicNum = curLogic
                frmMVS.MVSTotPara = ds.Tables(0).Rows.Count : frmMVS.MVSStart = 0
                openMenu()
                objFrm = New frmMVS
            ElseIf grp = "PID" And common.Product = "FB407" Then
                frmPID407.PIDDs = ds : frmPID407.PIDPt = curPt : frmPID407.PIDLogicNum = curLogic
                frmPID407.PIDTotPara = ds.Tables(0).Rows.Count : frmPID407.PIDStart = 0
                openMenu()
                objFrm = New frmPID407
            ElseIf grp = "PID" Then
                frmPID.PIDDs = ds : frmPID.PIDPt = curPt : frmPID.PIDLogicNum = curLogic
                frmPID.PIDTotPara = ds.Tables(0).Rows.Count : frmPID.PIDStart = 0
                openMenu()
                objFrm = New frmPID
            ElseIf grp = "SOFT" And common.Product = "FB407" Then
                frmsoftpoint407.AODs = ds : frmsoftpoint407.AOPt = curPt : frmsoftpoint407.AOLogicNum = curLogic
                frmsoftpoint407.AOTotPara = ds.Tables(0).Rows.Count : frmsoftpoint407.AOStart = 0
                openMenu()
                objFrm = New frmsoftpoint407
            ElseIf grp = "SOFT" Then
                frmsoftpoint.AODs = ds : frmsoftpoint.AOPt = curPt : frmsoftpoint.AOLogicNum = curLogic
                frmsoftpoint.AOTotPara = ds.Tables(0).Rows.Count : frmsoftpoint.AOStart = 0
                openMenu()
                objFrm = New frmsoftpoint
            ElseIf curPt = RMISConstant.Constants.PtClock Then
                frmClock.CLKDs = ds : frmClock.CLKPt = curPt : frmClock.CLKLogicNum = curLogic
                frmClock.CLKTotPara = ds.Tables(0).Rows.Count : frmClock.CLKStart = 0
                openMenu()
                objFrm = New frmClock
            End If
            ' objFrm is still Nothing when no branch matched, and then nothing is shown.
            If objFrm IsNot Nothing Then FormShow(objFrm)
        End If
    End Sub

    Private Sub FormShow(ByRef obj As Object)
        Try
            PnlLoad.Visible = True
            ' obj is late-bound, so these member calls are resolved at run time. A failure is
            ' rethrown to SelectData and logged by trvNode_AfterSelect.
            obj.toplevel = False
            PnlLoad.Controls.Add(obj)
            obj.Dock = DockStyle.Fill
            obj.BringToFront()
            obj.Show()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Function GetParameter(ByVal pointtype As Integer) As DataSet
        ' Returns one row per parameter of the point type for the current ROC type. Its row count
        ' is the parameter count used for ReadPoint's blocks and for the pages' TotPara fields.
        Dim para As New ArrayList
        para.Add("@roctypeid")
        para.Add(ROCCommon.RocType)
        para.Add("@pointtype")
        para.Add(pointtype)
        Return DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETER, para)
    End Function

    Private Function GetOpParaLength(ByVal opcode As Integer) As DataSet
        ' Returns the reply layout for an op code. The decoders use it, and SaveOpPara and
        ' PutArchive treat its row count as the value count.
        Dim para As New ArrayList
        para.Add("@ROCType")
        para.Add(ROCCommon.RocType)
        para.Add("@opcode")
        para.Add(opcode)
        Return DAL.MakeQuery(RMISConstant.Constants.QOPPARALENGTH, para)
    End Function

    ''' <summary>
    ''' Reads every parameter of one point with 167, in blocks of 50; the last block (1 to 50
    ''' parameters) goes out with All_Recd set, so the whole read is decoded once.
    ''' </summary>
    Private Sub ReadPoint(ByVal pointtype As Integer, ByVal logicnum As Integer)
        Dim tot_para, p, start As Integer
        ' Example: 120 parameters send 50 from start 0, then 50 from start 50, then the last 20
        ' from start 100 with All_Recd set, so count is 3. Exactly 100 sends 50 and then a final
        ' 50. Zero parameters send nothing.
        total_para = GetParameter(pointtype).Tables(0).Rows.Count
        tot_para = total_para
        start = 0
        count = 0
        All_Recd = False
        full_response = ""
        Second_Req = False
        ' The test is > 50, so the final block always carries 1 to 50 parameters. The loop also
        ' stops once R_ReqResp has marked the link off-line.
        While tot_para > 50 And common.connected
            p = 50
            R_ReqResp(obj.ROCOpCode167(pointtype, logicnum, p, start))
            ' Second_Req is set only after the first block's reply is handled, so that reply
            ' starts full_response and each later one is appended.
            Second_Req = True
            tot_para = tot_para - p
            start = start + p
            count = count + 1
        End While
        If tot_para <> 0 And common.connected Then
            All_Recd = True
            count = count + 1
            R_ReqResp(obj.ROCOpCode167(pointtype, logicnum, tot_para, start))
        End If
        ' The state is reset even when the read was cut short, so the next 167 exchange starts
        ' fresh.
        All_Recd = True
        full_response = ""
        Second_Req = False
    End Sub

    ''' <summary>
    ''' Re-reads the selected point's parameters into the open page's para_val (and the system
    ''' variables into sys_val for the meter set-up page).
    ''' </summary>
    Public Sub openMenu()
        Try
            If common.connected Then
                ReadPoint(curPt, curLogic)
                ' AndAlso binds tighter than OrElse. When called from SelectData, objFrm is
                ' Nothing, so any point under the MR group also has its system variables read, and
                ' Put167 puts those in frmMeterSetUp.sys_val.
                If TypeOf objFrm Is frmMeterSetUp OrElse objFrm Is Nothing AndAlso common.Node.Parent.Text = "MR" Then
                    ReadPoint(RMISConstant.Constants.PtSystemVar, 0)
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "openMenu", Now)
        End Try
    End Sub

    ''' <summary>
    ''' FB407 meter: flow parameters into para_val, the meter point into meter_para, system
    ''' variables into sys_val.
    ''' </summary>
    Public Sub openMenu407()
        Try
            If common.connected Then
                ' This depends on the frmMeter407 Shared fields that SelectData sets just before.
                ' Put167 sends the system variables to sys_val, the MRPt_m point to meter_para and
                ' the rest to para_val.
                ReadPoint(frmMeter407.MRPt, frmMeter407.MRLogicNum)
                ReadPoint(frmMeter407.MRPt_m, frmMeter407.MRLogicNum_m)
                ReadPoint(RMISConstant.Constants.PtSystemVar, 0)
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "openMenu407", Now)
        End Try
    End Sub

    ''' <summary>
    ''' One poll of the live meter values page: the meter run set-up point into meter_para and its
    ''' values into para_val.
    ''' </summary>
    Public Sub MeterValue()
        Try
            If common.connected Then
                ' The PtMR read goes to meter_para and the second to para_val, because IsMeterVal
                ' is set and Put167 tests the point type. MRLogicNum must be set before this runs.
                ReadPoint(RMISConstant.Constants.PtMR, frmMeterValues.MRLogicNum)
                ReadPoint(frmMeterValues.MRPt, frmMeterValues.MRLogicNum)
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "MeterValue", Now)
        End Try
    End Sub

    ''' <summary>
    ''' One poll of the FB407 live meter values page: point types 7, 10 and 42.
    ''' </summary>
    Public Sub MeterValue407()
        Try
            If common.connected Then
                ' The replies arrive with IsMeterVal set. Put167 sends PtMRV407 to para_val_7,
                ' PtMV1 to para_val_10 and anything else to para_val_42.
                ReadPoint(RMISConstant.Constants.PtMRV407, curLogic)
                ReadPoint(RMISConstant.Constants.PtMV1, curLogic)
                ReadPoint(RMISConstant.Constants.PtMV2, curLogic)
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "MeterValue407", Now)
        End Try
    End Sub

    ''' <summary>
    ''' History set-up for the archive pages: the standard and extended history point counts
    ''' (system variables 6 and 7), then the history points' parameters (point types 8 and 86) into
    ''' tROCNodePointPara, or for FB407 the history tables read with 165.
    ''' </summary>
    Private Sub HistorySetup()
        Dim ds As DataSet
        Dim i As Integer
        ' The counts come from stored system-variable rows srno 6 and 7, ordered so that row 0 is
        ' the standard count and row 1 the extended one. With fewer than two rows, the earlier
        ' ROCCommon values stay. Val gives 0 for non-numeric text.
        ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and pointtype=" & RMISConstant.Constants.PtSystemVar & " and (srno=6 or srno=7)", "srno")
        If ds.Tables(0).Rows.Count > 1 Then
            ROCCommon.STDHistory = Val(ds.Tables(0).Rows(0)("last_val").ToString)
            ROCCommon.EXTDHistory = Val(ds.Tables(0).Rows(1)("last_val").ToString)
        End If
        ' Off-line, only the stored counts are refreshed.
        If Not common.connected Then Exit Sub
        If common.Product = "FB407" Then
            ' The flags are set around each 165 request so that Route's single-config case stores
            ' the reply in DtHistory or DtExtHistory.
            ROCCommon.IsStd407 = True
            R_ReqResp(obj.ROCOpCode165(0))
            ROCCommon.IsStd407 = False
            ROCCommon.IsExt407 = True
            R_ReqResp(obj.ROCOpCode165(1))
            ROCCommon.IsExt407 = False
        Else
            ' Stored history-point rows are deleted first, so the rows Put167 inserts for each
            ' point below replace them instead of adding to them.
            DAL.MakeDeleteQuery(RMISConstant.Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and (pointtype=" & RMISConstant.Constants.PtHistory & " or pointtype=" & RMISConstant.Constants.PtExtendedHistory & ")")
            ' History points have logic numbers 0 to count - 1. A count of 0 reads none.
            For i = 0 To ROCCommon.STDHistory - 1
                ReadPoint(RMISConstant.Constants.PtHistory, i)
            Next
            For i = 0 To ROCCommon.EXTDHistory - 1
                ReadPoint(RMISConstant.Constants.PtExtendedHistory, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sends one request and reads the reply as DilConnection.R_ReqResp does (up to four empty,
    ''' error or mismatched-length replies, then off-line), then hands the data to Route.
    ''' </summary>
    Public Sub R_ReqResp(ByVal Msg As String)
        ' Every pass resends Msg. A reply shorter than 6 characters or with 255 at byte 5 adds one
        ' to j. After four failures the link is marked off-line and Route is never called.
        Dim Msg_resp As String = ""
        Dim ROCRes As String
        Dim j As Integer = 0
        Dim tmp_sk, checksum, cnt As Integer
        Dim verify_ok As Boolean = True
        While True
            If j > 3 Then
                Application.DoEvents()
                common.connected = False
                Exit Sub
            End If
            common.LogGen(Msg, "Request ")
            RMISMain.objComm.Output = Msg
            ROCRes = wait_function()
            common.LogGen(ROCRes, "Response")
            If Len(ROCRes) < 6 Then
                j = j + 1
            Else
                If Asc(Mid(ROCRes, 5, 1)) = 255 Then
                    j = j + 1
                End If
                Msg_resp = ROCRes
                ' After a length mismatch, the next reply is read from past its first cnt
                ' characters when cnt is between 1 and 15, otherwise from past 16.
                If Not verify_ok Then
                    If cnt < 16 And cnt > 0 Then
                        Msg_resp = Mid(Msg_resp, cnt + 1)
                    Else
                        Msg_resp = Mid(Msg_resp, 17)
                    End If
                End If
                ' Byte 6 gives the announced data length and byte 5 the op code. The data starts
                ' at character 7 and stops before the 2 trailing characters (3 when LastDiscard is
                ' set). Example: a 12-character reply gives cnt 10 and data characters 7 to 10, so
                ' checksum is 4, and the reply is accepted if byte 6 is 4.
                If Len(Msg_resp) >= 6 Then
                    verify_ok = False
                    tmp_sk = Asc(Mid(Msg_resp, 6, 1))
                    ROCCommon.ROCOpCode = Asc(Mid(Msg_resp, 5, 1))
                    If ROCCommon.LastDiscard Then
                        cnt = Len(Msg_resp) - 3
                    Else
                        cnt = Len(Msg_resp) - 2
                    End If
                    Msg_resp = Mid(Msg_resp, 7, Math.Max(cnt - 6, 0))
                    checksum = Len(Msg_resp)
                End If
                If checksum = tmp_sk Then
                    Exit While
                Else
                    ' cnt becomes the gap between the announced and received lengths, used to trim
                    ' the next reply.
                    cnt = tmp_sk - Len(Msg_resp)
                    ' A 255 reply was already counted above, so it is not counted twice.
                    If Asc(Mid(ROCRes, 5, 1)) <> 255 Then j = j + 1
                End If
            End If
        End While
        ' A 255 reply whose length checks out still reaches Route, which then sets NoResponse.
        Route(Msg_resp)
        ' The port's counts are zeroed only on this path, after the reply has been routed.
        RMISMain.objComm.InBufferCount = 0
        RMISMain.objComm.OutBufferCount = 0
    End Sub

    Private Function wait_function() As String
        Dim Response As String = ""
        Dim i As Integer
        ' Input is polled up to six times (i = 0 to 5), sleeping wait_time milliseconds before
        ' each poll. It stops at the first non-empty read.
        While Len(Response) <= 0 And i <= 5
            Application.DoEvents()
            Threading.Thread.Sleep(common.wait_time)
            Response = RMISMain.objComm.Input
            Application.DoEvents()
            i = i + 1
        End While
        ' One more read is appended to take in characters that came in after the last poll.
        Return Response & RMISMain.objComm.Input
    End Function

    ''' <summary>
    ''' Puts a checked reply where its opcode and the open page want it.
    ''' </summary>
    Private Sub Route(ByVal Res As String)
        Dim vals() As String
        Dim k As Integer
        Dim dsFormat, dsPara As DataSet
        ' Only an op code 255 reply sets NoResponse again.
        ROCCommon.NoResponse = False
        Select Case ROCCommon.ROCOpCode
            Case OpConfiguration, OpLogin
                DilConnection.MagnifyResponse(Res)
            Case OpSingleRead
                ' Bytes 1, 2 and 4 of the first block feed the decoder and Put167 as point type,
                ' logic number and the last argument. Later blocks lose their first 4 characters,
                ' and their byte 3 adds to paranum.
                If Not Second_Req Then
                    full_response = Res
                    paranum = Asc(Mid(Res, 3, 1))
                Else
                    full_response = full_response & Mid(Res, 5)
                    paranum = paranum + Asc(Mid(Res, 3, 1))
                End If
                If All_Recd Then
                    k = Asc(Mid(full_response, 1, 1))
                    dsPara = GetParameter(k)
                    vals = obj.MagnifyResponseOpcode167(Mid(full_response, 5), dsPara, paranum, Asc(Mid(full_response, 4, 1)))
                    Put167(k, Asc(Mid(full_response, 2, 1)), vals, dsPara)
                End If
            Case OpMultiRead
                Put180(Res)
            Case OpHistoryPointer
                vals = obj.MagnifyArchiveResponse(Res, GetOpParaLength(OpHistoryPointer))
                SaveOpPara(OpHistoryPointer, vals)
            Case OpAlarms
                ' IsRocEventsNumber chooses between decoding log numbers and decoding the records
                ' themselves.
                If ROCCommon.IsRocEventsNumber Then
                    frmROCAlarms.para_val = obj.MagnifyOpcode122(Res, ROCCommon.DT121LogNumber)
                Else
                    frmROCAlarms.para_val = obj.MagnifyOpcode121Data(Res, ROCCommon.DT121Data)
                End If
            Case OpEvents
                If ROCCommon.IsRocEventsNumber Then
                    frmROCEvents.para_val = obj.MagnifyOpcode122(Res, ROCCommon.DT122LogNumber)
                Else
                    dsFormat = DAL.MakeQuery(RMISConstant.Constants.QEVENTFORMAT, New ArrayList)
                    frmROCEvents.para_val = obj.MagnifyOpcode122Data(Res, dsFormat)
                End If
            Case OpHistoryTag
                frmROCArchiveType.para_val = obj.MagnifyOpcode107(Res, ROCCommon.DT107Data)
            Case OpHourlyDailyHistory
                ' With IsDailyTime set, the reply is decoded as time stamps for frmROCArchive.
                ' Otherwise it holds values stored through PutArchive.
                If ROCCommon.IsDailyTime Then
                    frmROCArchive.para_val = obj.MagnifyArchiveResponse130Daily(Res, ROCCommon.DT130Time)
                Else
                    vals = obj.MagnifyArchiveResponse130Daily(Res, ROCCommon.DT130Data)
                    PutArchive(vals, ROCCommon.DT130Data.Rows.Count)
                End If
            Case OpMinutelyHistory
                dsFormat = GetOpParaLength(OpMinutelyHistory)
                PutArchive(obj.MagnifyArchiveResponse(Res, dsFormat), dsFormat.Tables(0).Rows.Count)
            Case OpMinMaxHistory
                dsFormat = GetOpParaLength(OpMinMaxHistory)
                PutArchive(obj.MagnifyOpcode105(Res, dsFormat), dsFormat.Tables(0).Rows.Count)
            Case OpSingleConfig
                vals = obj.MagnifyOpcode165(Res, GetOpParaLength(OpSingleConfig))
                Dim dt As New DataTable
                dt.Columns.Add("last_val")
                ' ROCTotPara - 1 rows are stored. For example, ROCTotPara 5 keeps vals(0) to
                ' vals(3). ROCTotPara is the value PutArchive last set.
                For k = 0 To ROCCommon.ROCTotPara - 2
                    dt.Rows.Add(vals(k))
                Next
                If ROCCommon.IsExt407 Then
                    ROCCommon.DtExtHistory = dt
                Else
                    ROCCommon.DtHistory = dt
                End If
            Case 255
                ROCCommon.NoResponse = True
        End Select
    End Sub

    ''' <summary>
    ''' A whole 167 read goes to the alarm, event or archive page while one of them collects, else
    ''' to the open page's array for that point type; with no page open, to tROCNodePointPara.
    ''' ds holds the point type's parameters, as the reply was read with.
    ''' </summary>
    Private Sub Put167(ByVal pointtype As Integer, ByVal logicnum As Integer, ByVal vals() As String, ByVal ds As DataSet)
        Dim dt As DataTable
        Dim dr As DataRow
        Dim i As Integer
        Dim rowcolNodePointpara As tROCNodePointPara
        ' The first true test wins. Alarm, event and archive collection take every 167 read, and
        ' the history point types come before the page tests, so HistorySetup's reads always reach
        ' the table.
        If ROCCommon.IsAlarm Then
            frmROCAlarms.para_val = vals
        ElseIf ROCCommon.IsAudit Then
            frmROCEvents.para_val = vals
        ElseIf ROCCommon.IsArchive Then
            frmROCArchive.para_val = vals
        ElseIf ROCCommon.IsMeterVal And common.Product = "FB407" Then
            If pointtype = RMISConstant.Constants.PtMRV407 Then
                frmMeterVal407.para_val_7 = vals
            ElseIf pointtype = RMISConstant.Constants.PtMV1 Then
                frmMeterVal407.para_val_10 = vals
            Else
                frmMeterVal407.para_val_42 = vals
            End If
        ElseIf ROCCommon.IsMeterVal Then
            If pointtype = RMISConstant.Constants.PtMR Then
                frmMeterValues.meter_para = vals
            Else
                frmMeterValues.para_val = vals
            End If
        ElseIf pointtype = RMISConstant.Constants.PtHistory Or pointtype = RMISConstant.Constants.PtExtendedHistory Then
            ' History point parameters are kept as rows for frmROCArchiveType.
            dt = New DataTable
            dt.Columns.Add("fk_node_id")
            dt.Columns.Add("pointtype")
            dt.Columns.Add("logicnumber")
            dt.Columns.Add("srno")
            dt.Columns.Add("fk_para_id")
            dt.Columns.Add("last_val")
            dt.Columns.Add("lastupdate")
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dr = dt.NewRow
                dr(0) = common.NodeId
                dr(1) = pointtype
                dr(2) = logicnum
                dr(3) = ds.Tables(0).Rows(i)("parameter")
                dr(4) = ds.Tables(0).Rows(i)("parameterid")
                ' vals is indexed by the row's parameter number, not its position. A row whose
                ' parameter is 3 takes vals(3).
                dr(5) = vals(CInt(ds.Tables(0).Rows(i)("parameter")))
                dr(6) = Now
                dt.Rows.Add(dr)
            Next
            ' The object supplies FieldName and ToArray for the insert, with the node id and the
            ' current time filled in.
            rowcolNodePointpara = New tROCNodePointPara
            rowcolNodePointpara.fk_node_id = common.NodeId
            rowcolNodePointpara.last_val = ""
            rowcolNodePointpara.lastupdate = Now
            DAL.InsertQuery(dt, rowcolNodePointpara.FieldName, rowcolNodePointpara.ToArray, RMISConstant.Constants.TBLROCNODEPOINTPARA)
        ElseIf TypeOf objFrm Is frmMeter407 Or common.Product = "FB407" And common.Node.Parent.Text = "MR" Then
            If pointtype = RMISConstant.Constants.PtSystemVar Then
                frmMeter407.sys_val = vals
            ElseIf pointtype = frmMeter407.MRPt_m Then
                frmMeter407.meter_para = vals
            Else
                frmMeter407.para_val = vals
            End If
        ElseIf pointtype = RMISConstant.Constants.PtSystemVar And common.Node.Parent.Text = "MR" Then
            frmMeterSetUp.sys_val = vals
        ElseIf TypeOf objFrm Is frmCalibReport Or common.Node.Tag.ToString = "CalibReport" Then
            frmCalibReport.para_val = vals
        ElseIf common.Node.Parent.Text = "MR" And (common.Product = "FB103" Or common.Product = "FB104") Then
            frmMeterValue103.para_val = vals
        ElseIf common.Node.Parent.Text = "MR" Then
            frmMeterSetUp.para_val = vals
        ElseIf pointtype = RMISConstant.Constants.PtAI Then
            frmAIValue_107.para_val = vals
        ElseIf pointtype = RMISConstant.Constants.PtPI Then
            frmPIValue.para_val = vals
        ElseIf pointtype = RMISConstant.Constants.PtClock Then
            frmClock.para_val = vals
        ElseIf common.Node.Parent.Text = "MVS" And common.Product <> "FB407" Then
            frmMVS.para_val = vals
        ElseIf common.Node.Parent.Text = "MVS" Then
            frmMVS407.para_val = vals
        ElseIf common.Node.Parent.Text = "PID" And common.Product = "FB407" Then
            frmPID407.para_val = vals
        ElseIf common.Node.Parent.Text = "PID" Then
            frmPID.para_val = vals
        ElseIf common.Node.Parent.Text = "SOFT" And common.Product = "FB407" Then
            frmsoftpoint407.para_val = vals
        ElseIf common.Node.Parent.Text = "SOFT" Then
            frmsoftpoint.para_val = vals
        ElseIf objFrm IsNot Nothing Then
            objFrm.para_val = vals
        End If
    End Sub

    ''' <summary>
    ''' Each 180 entry (point type, logic number, parameter, value) goes to the open page's
    ''' calib_val at its parameter number.
    ''' </summary>
    Private Sub Put180(ByVal Res As String)
        Dim tot, F, para As Integer
        Dim arr As ArrayList
        Dim ds As DataSet
        Dim cal(101) As String
        ' Byte 1 is the entry count. Each entry then has three header characters, with byte 1 the
        ' point type and byte 3 the parameter number, followed by a value whose length
        ' QPOINTPARALENGTH gives. Example: a value of length 4 uses 3 + 4 = 7 characters.
        tot = Asc(Mid(Res, 1, 1))
        Res = Mid(Res, 2)
        For F = 0 To tot - 1
            para = Asc(Mid(Res, 3, 1))
            arr = New ArrayList
            arr.Add("@roctypeid")
            arr.Add(ROCCommon.RocType)
            arr.Add("@pointtype")
            arr.Add(Asc(Mid(Res, 1, 1)))
            arr.Add("@srno")
            arr.Add(para)
            ds = DAL.MakeQuery(RMISConstant.Constants.QPOINTPARALENGTH, arr)
            Res = Mid(Res, 4)
            ' cal holds parameter numbers 0 to 101. Byte 2 of each entry is not used.
            cal(para) = obj.MagnifyResponseOpcode180(Res, ds)
            Res = Mid(Res, CInt(ds.Tables(0).Rows(0)("length")) + 1)
        Next
        ' The MVS407 page gets the whole array. The AI page keeps its old values for parameters
        ' absent from this reply.
        If TypeOf objFrm Is frmMVS407 Then
            frmMVS407.calib_val = cal
        ElseIf TypeOf objFrm Is frmAIValue_107 Then
            For F = 0 To 101
                If cal(F) IsNot Nothing Then frmAIValue_107.calib_val(F) = cal(F)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Archive values of the point being collected (ROCCommon.HistoryNumber) go to
    ''' frmROCArchive.archive_val; ROCTotPara is their count.
    ''' </summary>
    Private Sub PutArchive(ByVal vals() As String, ByVal tot As Integer)
        Dim k As Integer
        ' Values go to row HistoryNumber, one column per value. Updating ROCTotPara here also
        ' changes how many rows a later single-config reply stores.
        For k = 0 To tot - 1
            frmROCArchive.archive_val(ROCCommon.HistoryNumber, k) = vals(k)
        Next
        ROCCommon.ROCTotPara = tot
    End Sub

    ''' <summary>
    ''' Keeps a decoded op-code reply (120 pointers) as tRocNodeOpPara rows, as DilConnection does
    ''' for opcode 6.
    ''' </summary>
    Private Sub SaveOpPara(ByVal opcode As Integer, ByVal vals() As String)
        Dim ds As DataSet = GetOpParaLength(opcode)
        Dim dt As New DataTable
        Dim drNew As DataRow
        Dim F As Integer
        Dim rowcolNodeOpPara As New tROCNodeOpPara
        dt.Columns.Add("fk_node_id")
        dt.Columns.Add("opcode")
        dt.Columns.Add("srno")
        dt.Columns.Add("fk_opPara_id")
        dt.Columns.Add("last_val")
        dt.Columns.Add("lastupdate")
        ' vals(F) pairs with layout row F in order, so vals must hold at least as many entries as
        ' the layout has rows.
        For F = 0 To ds.Tables(0).Rows.Count - 1
            drNew = dt.NewRow
            drNew(0) = common.NodeId
            drNew(1) = opcode
            drNew(2) = CInt(ds.Tables(0).Rows(F).Item("parameter_no"))
            drNew(3) = CInt(ds.Tables(0).Rows(F).Item("Pk_opPara_id"))
            drNew(4) = vals(F)
            drNew(5) = Now
            dt.Rows.Add(drNew)
        Next
        rowcolNodeOpPara.fk_node_id = common.NodeId
        rowcolNodeOpPara.opcode = opcode
        rowcolNodeOpPara.last_val = ""
        rowcolNodeOpPara.lastupdate = Now
        DAL.InsertQuery(dt, rowcolNodeOpPara.FieldName, rowcolNodeOpPara.ToArray, RMISConstant.Constants.TBLROCNODEOPPARA)
    End Sub
End Class
