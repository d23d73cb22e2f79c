' Builds a navigation tree of a device's streams and utilities, and on each node selection closes
' the hosted page, shows or hides the live-monitor panel, clears the shared parameter arrays and
' hands off to a page loader. Load attaches this form's handlers to the Shared Mon and showDis
' events, and Disposed detaches them. MICROFLOW picks both the tree builder and the loader, so a
' tree is always read by the matching loader. trvNode_AfterSelect takes streamNo from the tags
' that LoadTreeView puts on stream nodes, so the two must keep the same tag layout. setDataTable
' fills DTLstStrm1R with one row per address returned by the AGA3 query.
Imports System.Drawing.Printing
Imports CommonLib.CommonClass
Imports RMISConstant
Imports System.Data
Imports System.Data.SqlClient
Imports RtnValue = System.Data.DataSet
Imports System.Management

Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every instance of the form reads the same 201 slots (indices 0 to 200);
    ''' trvNode_AfterSelect reallocates it on every selection, which drops the previous page's
    ''' values.
    ''' </summary>
    Public Shared para_val(200) As String
    ''' <summary>
    ''' Raised only by trvNode_AfterSelect, when a level-1 node other than Utilities is selected;
    ''' Load attaches MonitorData to it.
    ''' </summary>
    Public Shared Event Mon As MonEventHandler

    Private Sub frmBSAPMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The events are Shared, so the handlers Load added are taken off again here; a later
            ' session would otherwise call this disposed form too.
            RemoveHandler Mon, AddressOf MonitorData
            RemoveHandler showDis, AddressOf showForms
            common.EndSession()
        Catch ex As Exception
            ' Errors are logged and not rethrown, so disposal carries on even if ending the
            ' session fails.
            SystemErrorLog(ex, Me.Name, "frmBSAPMain_Disposed", Now)
        End Try
    End Sub

    Private Sub frmBSAPMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This is the same flag trvNode_AfterSelect sets while the monitor panel is shown; it is
        ' cleared before the node is saved and the page is closed.
        IsMonitor = False
        save_node()
        ' Closing the hosted page takes it out of PnlLoad.
        Do Until PnlLoad.Controls.Count = 0
            ' objFrm is the page hosted in PnlLoad; it is set to Nothing after closing, so a later
            ' selection cannot reuse the closed instance.
            objFrm.close()
            objFrm = Nothing
        Loop
    End Sub

    Private Sub frmBSAPMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The events are Shared, so each new form adds its own handler here, and Disposed must
            ' remove it.
            AddHandler Mon, AddressOf MonitorData
            AddHandler showDis, AddressOf showForms
            ' Processes pending window messages before the main window's toolbar state is changed.
            Application.DoEvents()
            ' Disposed turns these main-window items back on.
            RMISMain.NewToolStripButton.Enabled = False
            RMISMain.NewToolStripMenuItem.Enabled = False
            RMISMain.OpenToolStripButton.Enabled = False
            RMISMain.OpenToolStripMenuItem.Enabled = False
            RMISMain.DirectConnectToolStripMenuItem.Enabled = False
            RMISMain.ToolStripButton1.Enabled = False
            ' The disconnect strip is switched on while the items above are switched off, since a
            ' session is open while this form exists.
            RMISMain.DiscToolStrip.Enabled = True
            ' The tree must match the loader trvNode_AfterSelect picks by MICROFLOW.
            If MICROFLOW Then
                LoadTreeView()
            Else
                LoadTreeView_Tele()
            End If
            ' ExpandAll runs after the tree is built, so every branch is shown from the start;
            ' Timer2 takes its interval in milliseconds from wait_time.
            want_logic = False
            trvNode.ExpandAll()
            common.ischild = False
            Timer2.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBSAPMain_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the root node (text NodeName, tag NodeId) and, for each stream from 1 to
    ''' no_of_stream, a stream branch, then a Utilities branch. Each rights-gated page is skipped
    ''' only when the user is not an admin and Check_Right returns False for every code tested;
    ''' otherwise it is added. Exceptions are rethrown to the caller, whose catch logs them.
    ''' </summary>
    Public Sub LoadTreeView()
        Dim dr() As DataRow
        Dim i As Integer
        Try
            Dim nodTopNode As TreeNode
            nodTopNode = trvNode.Nodes.Add(NodeName.ToString)
            nodTopNode.ForeColor = Color.Indigo
            nodTopNode.NodeFont = New Font("Verdana", 9, FontStyle.Bold)
            nodTopNode.Tag = NodeId

            For i = 1 To no_of_stream
                If DTSpecial.Rows.Count <> 0 Then
                    ' For example, i = 2 gives the filter desc = 'AGA STR2'. A stream is shown
                    ' only when its row exists and its value is not "???".
                    dr = DTSpecial.Select("desc = '" & "AGA STR" & i & "'")
                    If dr.Length > 0 AndAlso dr(0).Item("value") <> "???" Then
                        ' streamNo is preset only when stream 1 is shown; if stream 1 is skipped,
                        ' it keeps its earlier value.
                        If i = 1 Then
                            streamNo = i
                        End If
                        ' Aga_stream is zero-based while i starts at 1; for example, i = 2 with
                        ' Aga_stream(1) = 7 gives the text "Stream-2(AGA-7)".
                        Dim nodStream As TreeNode = nodTopNode.Nodes.Add("Stream-" & i & "(AGA-" & Aga_stream(i - 1) & ")")
                        ' The stream number stored here is what trvNode_AfterSelect reads at level
                        ' 1 and, through Parent, at levels 2 and 3.
                        nodStream.Tag = i
                        '--------------------------Meter Details --------------------------------------------------
                        Dim nodMeter As TreeNode = nodStream.Nodes.Add("Meter")
                        ' Tagged with the AGA type rather than the stream number, and the same
                        ' holds for the I/O, Control, Clock and Historical Data branches.
                        nodMeter.Tag = Aga_stream(i - 1)

                        If G_IsAdmin = False And Check_Right(G_MeterStatus, "11") = False And Check_Right(G_MeterStatus, "01") = False And Check_Right(G_MeterStatus, "10") = False Then
                        Else
                            Dim nodSetup As TreeNode = nodMeter.Nodes.Add("Setup")
                            nodSetup.Tag = "AGA"
                            nodSetup = Nothing
                        End If

                        '------------------------Aga3 and Aga7------------------------------------------------------

                        If Aga_stream(i - 1) = 3 Then
                            If G_IsAdmin = False And Check_Right(G_Constant, "11") = False And Check_Right(G_Constant, "01") = False And Check_Right(G_Constant, "10") = False Then
                            Else
                                Dim nodConstant As TreeNode = nodMeter.Nodes.Add("Constants")
                                nodConstant.Tag = "Constants"
                                nodConstant = Nothing
                            End If
                        ElseIf Aga_stream(i - 1) = 7 Then

                            If G_IsAdmin = False And Check_Right(G_Curve, "11") = False And Check_Right(G_Curve, "01") = False And Check_Right(G_Curve, "10") = False Then
                            Else
                                Dim nodCurve As TreeNode = nodMeter.Nodes.Add("Error Curve")
                                nodCurve.Tag = "Curve"
                                nodCurve = Nothing
                            End If
                            '-------------------------AGA 10--------------------------------------------------------
                        ElseIf Aga_stream(i - 1) = 9 Then

                            If G_IsAdmin = False And Check_Right(G_Aga10, "11") = False And Check_Right(G_Aga10, "01") = False And Check_Right(G_Aga10, "10") = False Then
                            Else
                                Dim nodSOS As TreeNode = nodMeter.Nodes.Add("Aga10")
                                nodSOS.Tag = "SOS"
                                nodSOS = Nothing
                            End If
                        End If
                        '---------------------------------------------------------------------------------
                        If G_IsAdmin = False And Check_Right(G_Keypad, "11") = False And Check_Right(G_Keypad, "01") = False And Check_Right(G_Keypad, "10") = False Then
                        Else
                            Dim nodKeypad As TreeNode = nodMeter.Nodes.Add("Keypad")
                            nodKeypad.Tag = "Keypad"
                            nodKeypad = Nothing
                        End If

                        ' Totalizer is added with no rights check, so every shown stream's Meter
                        ' node has at least this child.
                        Dim nodTotalizer As TreeNode = nodMeter.Nodes.Add("Totalizer")
                        nodTotalizer.Tag = "Totalizer"
                        nodTotalizer = Nothing
                        nodMeter = Nothing


                        ' With a single stream, the I/O pages go under the stream; with more than
                        ' one, they go under Utilities > Collection instead.
                        If no_of_stream = 1 Then
                            '------------------------------Minbus-------------------------------------------------------------------
                            If G_IsAdmin = False And Check_Right(G_IOStatus, "11") = False And Check_Right(G_IOStatus, "01") = False And Check_Right(G_IOStatus, "10") = False Then
                            Else
                                Dim nodIO As TreeNode = nodStream.Nodes.Add("I/O")
                                nodIO.Tag = Aga_stream(i - 1)

                                Dim nodAIAO1 As TreeNode = nodIO.Nodes.Add("AI/AO Slot-1")
                                nodAIAO1.Tag = "AI/AO Slot-1"
                                nodAIAO1 = Nothing
                                Dim nodAIAO2 As TreeNode = nodIO.Nodes.Add("AI/AO Slot-2")
                                nodAIAO2.Tag = "AI/AO Slot-2"
                                nodAIAO2 = Nothing
                                Dim nodDIDO1 As TreeNode = nodIO.Nodes.Add("DI/DO Slot-1")
                                nodDIDO1.Tag = "DI/DO Slot-1"
                                nodDIDO1 = Nothing
                                Dim nodDIDO2 As TreeNode = nodIO.Nodes.Add("DI/DO Slot-2")
                                nodDIDO2.Tag = "DI/DO Slot-2"
                                nodDIDO2 = Nothing
                                nodIO = Nothing
                            End If
                        End If

                        '------------------------------PID-------------------------------------------------------------------
                        Dim nodControl As TreeNode = nodStream.Nodes.Add("Control")
                        nodControl.Tag = Aga_stream(i - 1)
                        '------------------------------PID------------------------------------------------------------------
                        If G_IsAdmin = False And Check_Right(G_PIDStatus, "11") = False And Check_Right(G_PIDStatus, "01") = False And Check_Right(G_PIDStatus, "10") = False Then
                        Else
                            Dim nodPID As TreeNode = nodControl.Nodes.Add("PID")
                            nodPID.Tag = "PID"
                            nodPID = Nothing
                        End If
                        nodControl = Nothing

                        '-----------------------------CLOCK--------------------------------------------------------
                        Dim nodClock As TreeNode = nodStream.Nodes.Add("Clock")
                        nodClock.Tag = Aga_stream(i - 1)
                        Dim nodclock_View As TreeNode = nodClock.Nodes.Add("View")
                        nodclock_View.Tag = "Clock"
                        nodclock_View = Nothing
                        nodClock = Nothing

                        '----------------------------------------------------------------------------------
                        If G_IsAdmin = False And Check_Right(G_ArchiveStatus, "1") = False And Check_Right(G_AuditStatus, "1") = False Then
                        Else
                            Dim nodhistdata As TreeNode = nodStream.Nodes.Add("Historical Data")
                            nodhistdata.Tag = Aga_stream(i - 1)
                            If G_IsAdmin = False And Check_Right(G_ArchiveStatus, "1") = False Then
                            Else
                                Dim nodDaily As TreeNode = nodhistdata.Nodes.Add("Daily Archive")
                                nodDaily.Tag = "Daily"
                                nodDaily = Nothing

                                Dim nodHrly As TreeNode = nodhistdata.Nodes.Add("Hourly Archive")
                                nodHrly.Tag = "Hourly"
                                nodHrly = Nothing

                                Dim nodMin As TreeNode = nodhistdata.Nodes.Add("Minutely Archive")
                                nodMin.Tag = "Minutely"
                                nodMin = Nothing
                            End If
                            nodhistdata = Nothing
                        End If
                        nodStream = Nothing
                    End If
                End If
            Next

            Dim nodUti As TreeNode = nodTopNode.Nodes.Add("Utilities")
            ' trvNode_AfterSelect compares level 1 tags against CheckNode.Util to keep the monitor
            ' panel hidden for this branch, and reads the tag of a page's grandparent as a stream
            ' number; CheckNode.Util is the Integer -1 (as in LoadTreeView_Tele).
            nodUti.Tag = CheckNode.Util
            Dim nodCol As TreeNode = nodUti.Nodes.Add("Collection")
            nodCol.Tag = CheckNode.Util
            If G_IsAdmin = False And Check_Right(G_AuditStatus, "1") = False Then
            Else
                Dim nodAudit As TreeNode = nodCol.Nodes.Add("Audit")
                nodAudit.Tag = "Audit"
                nodAudit = Nothing
            End If
            Dim nodFetchList As TreeNode = nodCol.Nodes.Add("Fetch List")
            nodFetchList.Tag = "FetchList"
            nodFetchList = Nothing

            Dim nodSignalSearch As TreeNode = nodCol.Nodes.Add("Signal Search")
            nodSignalSearch.Tag = "SignalSearch"
            nodSignalSearch = Nothing

            If no_of_stream > 1 Then

                If G_IsAdmin = False And Check_Right(G_IOStatus, "11") = False And Check_Right(G_IOStatus, "01") = False And Check_Right(G_IOStatus, "10") = False Then
                Else
                    Dim nodIOSelection As TreeNode = nodCol.Nodes.Add("I/O Selection")
                    nodIOSelection.Tag = "I/O Selection"
                    nodIOSelection = Nothing

                    Dim nodLiveIOValues As TreeNode = nodCol.Nodes.Add("Live I/O Values")
                    nodLiveIOValues.Tag = "Live I/O Values"
                    nodLiveIOValues = Nothing

                    Dim nodIOSummary As TreeNode = nodCol.Nodes.Add("I/O Summary")
                    nodIOSummary.Tag = "I/O Summary"
                    nodIOSummary = Nothing
                End If

                If G_IsAdmin = False And Check_Right(CStr(G_StreamSelection), "11") = False And Check_Right(CStr(G_StreamSelection), "01") = False And Check_Right(CStr(G_StreamSelection), "10") = False Then
                Else
                    Dim nodStreamselection As TreeNode = nodCol.Nodes.Add("Stream Selection")
                    nodStreamselection.Tag = "Stream Selection"
                    nodStreamselection = Nothing
                End If
            End If

            ' The query runs whatever IsSpecLSt holds; the Special List node needs at least one
            ' enabled list and IsSpecLSt set.
            Dim dsTreeSplecial As DataSet = MakeSelectQuery(Constants.TBLSPECIALLIST, "isenable=true", "")

            If dsTreeSplecial.Tables(0).Rows.Count > 0 And IsSpecLSt Then

                Dim nodSpecial As TreeNode = nodCol.Nodes.Add("Special List")
                nodSpecial.Tag = "SpecialList"

                For i = 0 To dsTreeSplecial.Tables(0).Rows.Count - 1
                    ' Child numbers start at 1 while rows start at 0, so row 0 named A shows as
                    ' "Special List-1 (A)". The child's tag is the list's pk_List key.
                    nodSpecial.Nodes.Add("Special List-" & i + 1 & " (" & dsTreeSplecial.Tables(0).Rows(i).Item("ListName") & ")").Tag = dsTreeSplecial.Tables(0).Rows(i).Item("pk_List")
                Next
                nodSpecial = Nothing
            End If

            nodCol = Nothing
            ' The Graph branch is left out when NodeId equals 999999.
            If NodeId <> 999999 Then
                Dim nodgraph As TreeNode = nodUti.Nodes.Add("Graph")
                nodgraph.Tag = CheckNode.Analysis
                Dim nodviewgraph As TreeNode = nodgraph.Nodes.Add("View History")
                nodviewgraph.Tag = "View History"
                nodviewgraph = Nothing


                Dim nodPlotgraph As TreeNode = nodgraph.Nodes.Add("Plot")
                nodPlotgraph.Tag = "Plot Graph"
                nodPlotgraph = Nothing


                nodgraph = Nothing
            End If
            If IsSMS Then
                ' SMS is checked only against the code "11", unlike the three-code checks used for
                ' the other pages.
                If G_IsAdmin = False And Check_Right(G_SMSStatus, "11") = False Then
                Else
                    Dim nodsms As TreeNode = nodUti.Nodes.Add("SMS")
                    nodsms.Tag = CheckNode.SMS
                    Dim nodconfig As TreeNode = nodsms.Nodes.Add("Configuration")
                    nodconfig.Tag = "SMS config"
                    nodconfig = Nothing

                    nodsms = Nothing
                End If
            End If
            nodUti = Nothing
            nodTopNode = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Makes a new DTLstStrm1R on each call, with nine text columns. Only Address and Index are
    ''' copied from the query (address and viewIndex); the other columns hold empty strings.
    ''' </summary>
    Public Sub setDataTable()
        Dim dr As DataRow
        Dim i As Integer
        Dim dsStrm1R As RtnValue



        Dim args As New ArrayList

        dsStrm1R = MakeQuery(Constants.QAGA3, args)
        DTLstStrm1R = New DataTable
        DTLstStrm1R.Columns.Add("Address")
        DTLstStrm1R.Columns.Add("SignalName")
        DTLstStrm1R.Columns.Add("Value")
        DTLstStrm1R.Columns.Add("MSD")
        DTLstStrm1R.Columns.Add("Unit")
        DTLstStrm1R.Columns.Add("DataType")
        DTLstStrm1R.Columns.Add("OnText")
        DTLstStrm1R.Columns.Add("OffText")
        DTLstStrm1R.Columns.Add("Index")
        dr = DTLstStrm1R.NewRow
        ' If the query returns no table, DTLstStrm1R keeps its columns and has no rows.
        If dsStrm1R.Tables.Count > 0 Then
            For i = 0 To dsStrm1R.Tables(0).Rows.Count - 1
                dr = DTLstStrm1R.NewRow
                dr.Item("Address") = dsStrm1R.Tables(0).Rows(i).Item("address")
                ' DataTable column lookup ignores case when names are unique, so "Signalname" and
                ' "unit" match the columns declared above.
                dr.Item("Signalname") = ""
                dr.Item("Value") = ""
                dr.Item("Msd") = ""
                dr.Item("unit") = ""
                dr.Item("Datatype") = ""
                dr.Item("OnText") = ""
                dr.Item("OffText") = ""
                dr.Item("Index") = dsStrm1R.Tables(0).Rows(i).Item("viewIndex")
                DTLstStrm1R.Rows.Add(dr)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Selecting a node sets the shared Node and Nodelevel, works out streamNo, closes any hosted
    ''' page, switches the monitor panel on or off, clears the shared arrays and runs the loader.
    ''' Tree layout: root is level 0, Stream and Utilities are level 1, their groups are level 2,
    ''' and pages are level 3.
    ''' </summary>
    Private Sub trvNode_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvNode.AfterSelect
        Try
            Node = e.Node
            Nodelevel = e.Node.Level

            ' At the root, streamNo comes from the first child: the lowest shown stream number, or
            ' CheckNode.Util when no stream is shown. A level-4 node such as a Special List entry
            ' matches no branch, so streamNo keeps its earlier value.
            If e.Node.Level = 0 Then
                streamNo = e.Node.Nodes(0).Tag.ToString
            ElseIf e.Node.Level = 1 Then
                streamNo = e.Node.Tag.ToString
            ElseIf e.Node.Level = 2 Then
                streamNo = e.Node.Parent.Tag.ToString
            ElseIf e.Node.Level = 3 Then
                streamNo = e.Node.Parent.Parent.Tag.ToString
            End If

            ' Empties PnlLoad before the next page is loaded, and hides it until a loader shows a
            ' page again.
            While PnlLoad.Controls.Count <> 0
                objFrm.close()
                PnlLoad.Visible = False
                objFrm = Nothing
            End While
            ' Only a level-1 node other than Utilities, which is a stream node tagged with its
            ' number, turns on the monitor panel and raises Mon. Every other selection hides the
            ' panel and stops Timer1.
            If Nodelevel = 1 Then
                If Node.Tag <> CheckNode.Util Then
                    Panel2.Visible = True
                    Panel2.BringToFront()
                    IsMonitor = True
                    RaiseEvent Mon()
                Else
                    Panel2.Visible = False
                    Panel2.SendToBack()
                    IsMonitor = False
                    Timer1.Stop()
                End If

            Else
                Panel2.Visible = False
                Panel2.SendToBack()
                IsMonitor = False
                Timer1.Stop()
            End If
            ' ReDim without Preserve gives fresh arrays of 201 empty entries, so the next page
            ' starts with no values left from the last one.
            ReDim para_val(200)
            ReDim para_val_55(200)
            ReDim msd_val(200)
            ReDim signal_name(200)
            ReDim unit_str(200)

            ' Tests the same flag that Load used to pick the tree builder.
            If MICROFLOW Then
                SelectData()
            Else
                SelectData_Tele()
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "trvNode_AfterSelect", Now)
        End Try

        ' Runs after the Try block, so the progress bar is filled and the wait panel hidden even
        ' when the selection failed and was logged.
        Prg1.Value = Prg1.Maximum

        pWait.Visible = False
    End Sub

End Class
