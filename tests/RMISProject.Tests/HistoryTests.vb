' The ROC alarms, events and archive pages against the stand-in, the saved history
' in frmViewHistory and its graph.
Public Class HistoryTests

    ''' <summary>Opens a page of the session tree and waits for its collection to end.</summary>
    Private Shared Function OpenPage(ByVal text As String) As Form
        TestSupport.Messages.Clear()
        Forms.frmmain.trvNode.SelectedNode = RocSessionTests.TreeNode("History", text)
        Assert.True(TestSupport.PumpUntil(Function() TestSupport.Messages.Contains("Collected"), 60000), String.Join("|", TestSupport.Messages))
        Return CType(Forms.frmmain.PnlLoad.Controls(0), Form)
    End Function

    Private Shared Function Cells(ByVal list As ListView) As List(Of String)
        Dim o As New List(Of String)
        For Each item As ListViewItem In list.Items
            o.Add(String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(2).Select(Function(s) s.Text.Trim)))
        Next
        Return o
    End Function

    ''' <summary>Runs the action once, from the message loop, when a visible form of type T is ready.</summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal ready As Func(Of T, Boolean), ByVal action As Action(Of T))
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If TypeOf frm Is T AndAlso frm.Visible AndAlso ready(CType(frm, T)) Then
                                         tmr.Stop()
                                         action(CType(frm, T))
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>In the archive type dialog, reads one kind of archive: once its page says "Collected", hands the page to read and closes it.</summary>
    Private Shared Sub CollectArchive(ByVal f As frmROCArchiveType, ByVal kind As RadioButton, ByVal read As Action(Of frmROCArchive))
        kind.Checked = True
        f.btnSelect.PerformClick()
        TestSupport.Messages.Clear()
        WhenShown(Of frmROCArchive)(Function(a) TestSupport.Messages.Contains("Collected"),
            Sub(a)
                read(a)
                a.Close()
            End Sub)
        f.btnOk.PerformClick()
    End Sub

    ''' <summary>A saved FloBoss node on COM2.</summary>
    Private Shared Sub SaveNode()
        Dim node As New tNode With {.node_name = "Station A", .protocol = "ROC", .fk_make_id = 2, .fk_product_id = 10,
            .comm_no = "COM2", .commsettings = "9600,N,8,1", .comm_type = "Direct Comport", .baudrate = "9600",
            .parity = "N", .databits = "8", .stopbits = "1", .phone_no = "", .initstring = "", .hangupstring1 = "",
            .hangupstring2 = "", .no_of_stream = 0, .stream1 = "0", .stream2 = "0", .stream3 = "0", .stream4 = "0", .delaytime = 500, .no_of_retries = 3}
        DAL.MakeInsertQuery(RMISConstant.Constants.TBLNODE, node.ToArray, node.FieldName)
    End Sub

    ''' <summary>The node directory (RMISMain's Open, a modal dialog) with its first node selected.</summary>
    Private Shared Sub OnNodeDirectory(ByVal action As Action(Of frmNodeDirectory))
        common.G_IsAdmin = True
        Forms.RMISMain.Show()
        WhenShown(Of frmNodeDirectory)(Function(d) d.NodeGrid.Items.Count > 0,
            Sub(d)
                d.NodeGrid.Items(0).Selected = True
                action(d)
            End Sub)
        Forms.RMISMain.OpenToolStripButton.PerformClick()
    End Sub

    ''' <summary>The saved node connected from the node directory (user LOI, password 1000).</summary>
    Private Shared Function ConnectSavedNode() As Integer
        SaveNode()
        OnNodeDirectory(Sub(d)
                            d.btnConnect.PerformClick()
                            d.txtUName.Text = "LOI"
                            d.txtPwd.Text = "1000"
                            d.btnOk.PerformClick()
                        End Sub)
        Assert.True(Forms.frmmain.Visible)
        Assert.True(Forms.RMISMain.Enabled)
        Return common.NodeId
    End Function

    ''' <summary>The node directory's History for its first node (one is saved when there is none).</summary>
    Private Shared Function OpenHistory() As frmViewHistory
        If RocSessionTests.Rows("tNode", "") = 0 Then SaveNode()
        OnNodeDirectory(Sub(d) d.btnHistory.PerformClick())
        Return Forms.frmViewHistory
    End Function

    ''' <summary>
    ''' The logged points of the shipped history points (AI 0 and 1 parameter 14, PI 0 parameter 17)
    ''' are the point pages' definitions; they are added here where the database lacks them.
    ''' </summary>
    Private Shared Sub DefineLoggedPoints()
        TestSupport.Scalar("INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name) " &
                "SELECT p.pt, p.par, 10, 4, 'FL', 'Value' FROM (SELECT 3 AS pt, 14 AS par UNION SELECT 5, 17) p " &
                "WHERE NOT EXISTS (SELECT 1 FROM tROCParameters WHERE pointtype = p.pt AND parameter = p.par AND roctypeid = 10)")
    End Sub

    <Fact>
    Public Sub AlarmsAndEventsPagesListTheUnitsRecordsWithTheirTexts()
        TestSupport.Reset()
        Using TestSupport.StartRoc(TestSupport.StubFile("RocDevice", "fb107.txt"))
            RocSessionTests.SearchNode()
            Dim page As frmROCAlarms = CType(OpenPage("Alarms"), frmROCAlarms)
            Dim alarms As List(Of String) = Cells(page.lsvAlarms)
            Assert.Equal(4, alarms.Count)
            Assert.Equal(CDate("2024-05-02 11:00:00").ToString & "|AI2 SP|Clear|350|Rate Alarm", alarms(0))
            Assert.Equal(CDate("2024-05-01 08:15:00").ToString & "|AI1 DP|Set|101.5|Lo Lo Alarm", alarms(3))

            ' A database error during collection (the nibble table gone) is logged, not "Collected".
            TestSupport.Scalar("ALTER TABLE tROCNibble RENAME TO tROCNibbleGone")
            TestSupport.Messages.Clear()
            page.btnCollect.PerformClick()
            Assert.True(TestSupport.PumpUntil(Function() TestSupport.Messages.Count > 0, 60000))
            Assert.DoesNotContain("Collected", TestSupport.Messages)
            Assert.Equal(1, RocSessionTests.Rows("tSystemErrorLog", "form_name = 'frmROCAlarms' AND fun_name = 'loadAlarms'"))
            TestSupport.Scalar("ALTER TABLE tROCNibbleGone RENAME TO tROCNibble")

            Dim events As List(Of String) = Cells(CType(OpenPage("Events"), frmROCEvents).lsvEvents)
            Assert.Equal(5, events.Count)
            Assert.Contains(CDate("2024-05-03 09:00:00").ToString & "|SYS 1|LOI|9|7|Contract Hour", events)
            Assert.Contains(CDate("2024-05-03 09:10:00").ToString & "|CLK 1|LOI|9|10|Hour", events)
            RocSessionTests.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub LogsLongerThanABlockOfTenAreListedWholeAndOnce()
        TestSupport.Reset()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "rocmain-long-logs.txt")
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(TestSupport.StubFile("RocDevice", "fb107.txt")).Concat(
            Enumerable.Range(1, 9).SelectMany(Function(i) {"alarm|2024-06-0" & i & " 10:00:00|1|2|AI1 DP|" & i,
                                                           "event|2024-06-0" & i & " 10:00:00|15|10|" & i & "|" & i + 1})).Concat(
            {"alarm|2024-06-10 10:00:00|2|2|AI1 DP|10"}))
        Using TestSupport.StartRoc(file)
            RocSessionTests.SearchNode()
            ' The newest alarm's low nibble (2) has no Set/Clear text: it is listed without one, and
            ' the rest of its block after it.
            Dim alarms As List(Of String) = Cells(CType(OpenPage("Alarms"), frmROCAlarms).lsvAlarms)
            Assert.Equal(14, alarms.Distinct.Count)
            Assert.Equal(CDate("2024-06-10 10:00:00").ToString & "|AI1 DP||10|High Alarm", alarms(0))
            Assert.Equal(14, Cells(CType(OpenPage("Events"), frmROCEvents).lsvEvents).Distinct.Count)
            RocSessionTests.Disconnect()
        End Using

        ' A FloBoss 103's 240-record alarm log is read from its pointer (10): the block below it,
        ' then the rest from the top down, so all 20 records are listed. Stop lists what was read.
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(TestSupport.StubFile("RocDevice", "fb103.txt")).Concat({"op|120|0|10", "op|120|11|240"}).Concat(
            Enumerable.Range(1, 20).Select(Function(i) "alarm|2024-06-" & i.ToString("00") & " 10:00:00|1|2|AI1 DP|" & i)))
        Using TestSupport.StartRoc(file)
            RocSessionTests.SearchNode()
            Dim page As frmROCAlarms = CType(OpenPage("Alarms"), frmROCAlarms)
            Assert.Equal(20, Cells(page.lsvAlarms).Distinct.Count)
            TestSupport.Messages.Clear()
            Dim stopper As New System.Windows.Forms.Timer With {.Interval = 10}
            AddHandler stopper.Tick, Sub()
                                         If page.btnStop.Enabled Then stopper.Stop() : page.btnStop.PerformClick()
                                     End Sub
            stopper.Start()
            page.btnCollect.PerformClick()
            Assert.True(TestSupport.PumpUntil(Function() TestSupport.Messages.Contains("Stopped"), 60000), String.Join("|", TestSupport.Messages))
            Assert.Equal(10, Cells(page.lsvAlarms).Distinct.Count)
            RocSessionTests.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub HourlyAndDailyArchivesAreReadAndSavedToTheNodesHistory()
        TestSupport.Reset()
        DefineLoggedPoints()
        Using TestSupport.StartRoc(TestSupport.StubFile("RocDevice", "fb107.txt"))
            Dim nodeId As Integer = ConnectSavedNode()
            Dim columns As New List(Of String)
            ' The archive type dialog is modal: pick all points, read the hourly and then the daily
            ' archive (each page is closed when collected), then close the dialog.
            WhenShown(Of frmROCArchiveType)(Function(f) ROCCommon.IsArchive,
                Sub(f)
                    For Each kind As RadioButton In {f.RHourly, f.RDaily}
                        CollectArchive(f, kind, Sub(a) columns.AddRange(a.lsvArchive.Columns.Cast(Of ColumnHeader).Skip(3).Select(Function(c) c.Text)))
                    Next
                    f.Close()
                End Sub)
            Forms.frmmain.trvNode.SelectedNode = RocSessionTests.TreeNode("History", "Archive")
            Assert.Equal({"AI1 DP    AIN Avg", "AI2 SP    AIN Avg", "Flow Rate PIN ACCUM/Hour"}, columns.Take(3))
            Assert.Equal(6, RocSessionTests.Rows("tROCTimeStamp", "NodeID=" & nodeId & " and HistoryTypeID=1"))
            Assert.Equal(5, RocSessionTests.Rows("tROCTimeStamp", "NodeID=" & nodeId & " and HistoryTypeID=2"))
            Assert.Equal(33, RocSessionTests.Rows("tROCData", ""))
            Assert.Equal(1, RocSessionTests.Rows("tROCData", "HistoryTypeID=1 and Value1=1275.8"))
            RocSessionTests.Disconnect()
            Assert.Equal("OFF-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
        End Using

        ' The node directory's History: the saved hourly rows of 1 and 2 May, then their graph.
        Dim view As frmViewHistory = OpenHistory()
        view.RHourly.Checked = True
        view.dtpDate.Value = #5/1/2024# : view.dtpSTime.Value = #5/1/2024#
        view.dtpEDate.Value = #5/2/2024# : view.dtpeTime.Value = #5/2/2024 11:59:59 PM#
        view.btnCollect.PerformClick()
        Assert.Equal(7, view.Grid.Rows)
        Assert.Equal("AI1 DP    AIN Avg", view.Grid.get_TextMatrix(0, 1))
        Assert.Equal(CDate("2024-05-02 11:00:00").ToString, view.Grid.get_TextMatrix(5, 0))
        Assert.Equal("1275.8", view.Grid.get_TextMatrix(5, 3))
        view.btnGraph.PerformClick()
        Dim data(,) As String = CType(Forms.frmGraph.AxMSChart1.ChartData, String(,))
        Assert.Equal(6, data.GetLength(0))
        Assert.Equal("46.3", data(1, 1))
        ' Scaling sets the chart's value axis.
        WhenShown(Of frmGraphScaling)(Function(f) True,
            Sub(f)
                f.chkYAuto.Checked = False
                f.txtmin.Text = "40" : f.txtmax.Text = "50"
                f.btnOk.PerformClick()
            End Sub)
        Forms.frmGraph.ToolStripButton2.PerformClick()
        Assert.Equal(50.0, Forms.frmGraph.AxMSChart1.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Maximum)
        Forms.frmGraph.Close()
        ' The bar graph opens on this year: the daily rows, moved to this year, show in its May tab.
        TestSupport.Scalar("UPDATE tROCTimeStamp SET Time1 = strftime('%Y', 'now') || substr(Time1, 5)")
        Forms.frmBarGraph.Show()
        Forms.frmBarGraph.TabControlEX1.SelectedIndex = 4
        Assert.Equal("45.4", CType(Forms.frmBarGraph.AxMSChart1.ChartData, String(,))?(0, 1))
        Forms.frmBarGraph.Close()
        view.Close()
        Forms.RMISMain.Hide()

        ' An extended history point is listed with its own archive type. With the daily pointer at
        ' 3 the daily archive is read in two passes, each row with one value per point. A point
        ' whose logged parameter (3,0,99) has no definition keeps its own column, with no name.
        ' All 1020 extended records (the pointer read as two bytes, as a unit sends it) are listed.
        ' Stop, pressed as a minutely or min/max collection begins, stops it.
        TestSupport.Reset()
        DefineLoggedPoints()
        TestSupport.Scalar("UPDATE tROCOpcodePara SET length = 2, datatype = 'INT16' WHERE opcode = 120 AND parameter_no = 3")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "rocmain-daily-pointer.txt")
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(TestSupport.StubFile("RocDevice", "fb107.txt")).Concat(
            {"op|120|6|3", "param|15|0|7|1", "param|86|0|2|Ext Flow", "param|86|0|3|5,0,17", "param|86|0|4|129", "param|86|0|5|12",
             "param|8|0|1|3,0,99", "op|120|3|1020"}))
        Using TestSupport.StartRoc(file)
            RocSessionTests.SearchNode()
            Dim labels As New List(Of String), cells As New List(Of Integer), ends As New List(Of String)
            Dim daily As New List(Of String), extended As Integer
            WhenShown(Of frmROCArchiveType)(Function(f) ROCCommon.IsArchive,
                Sub(f)
                    labels.AddRange(f.chkLst1.Items.Cast(Of Object).Select(Function(o) o.ToString))
                    CollectArchive(f, f.RDaily,
                        Sub(a)
                            cells.AddRange(a.lsvArchive.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems.Count))
                            daily.Add(a.lsvArchive.Columns(3).Text)
                            daily.AddRange(HistoryTests.Cells(a.lsvArchive))
                        End Sub)
                    CollectArchive(f, f.RExtended, Sub(a) extended = a.lsvArchive.Items.Count)
                    For Each kind As RadioButton In {f.RMinute, f.RMinMax}
                        kind.Checked = True
                        TestSupport.Messages.Clear()
                        WhenShown(Of frmROCArchive)(Function(a) a.btnStop.Enabled AndAlso a.lblTime.Text <> "", Sub(a) a.btnStop.PerformClick())
                        WhenShown(Of frmROCArchive)(Function(a) TestSupport.Messages.Count > 0,
                            Sub(a)
                                ends.AddRange(TestSupport.Messages)
                                a.Close()
                            End Sub)
                        f.btnOk.PerformClick()
                    Next
                    f.Close()
                End Sub)
            Forms.frmmain.trvNode.SelectedNode = RocSessionTests.TreeNode("History", "Archive")
            Assert.Equal({"Point #1,5,0,17,ACCUM/Hour"}, labels)
            Assert.Equal(35, cells.Count)
            Assert.Equal({6}, cells.Distinct)
            Assert.Equal("AI1 DP     Avg", daily(0))
            Assert.Contains(CStr(#5/1/2024#) & "|45.4|351.3|29050", daily)
            Assert.Equal(1020, extended)
            Assert.Equal({"Stopped", "Stopped"}, ends)
            RocSessionTests.Disconnect()
        End Using

        ' With no daily records counted, 35 are read once.
        TestSupport.Reset()
        DefineLoggedPoints()
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(TestSupport.StubFile("RocDevice", "fb107.txt")).Concat({"op|120|6|0"}))
        Using TestSupport.StartRoc(file)
            RocSessionTests.SearchNode()
            Dim rows As Integer
            WhenShown(Of frmROCArchiveType)(Function(f) ROCCommon.IsArchive,
                Sub(f)
                    CollectArchive(f, f.RDaily, Sub(a) rows = a.lsvArchive.Items.Count)
                    f.Close()
                End Sub)
            Forms.frmmain.trvNode.SelectedNode = RocSessionTests.TreeNode("History", "Archive")
            Assert.Equal(35, rows)
            RocSessionTests.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub HistoryOfANodeWithNoneSavedSaysSo()
        TestSupport.Reset()
        Dim view As frmViewHistory = OpenHistory()
        view.btnCollect.PerformClick()
        Assert.Equal({"No history is saved for this node"}, TestSupport.Messages)
        view.Close()
        Forms.RMISMain.Hide()
    End Sub
End Class
