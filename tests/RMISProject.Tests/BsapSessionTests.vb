' Search Node (DilConnection) finds a BSAP unit and opens its session window
' (frmBSAPMain, or frmusBSAPMain for a US unit); the tree, the stream monitor, signal search and
' Disc. The example units: bristol.txt (two streams, AGA-3 and AGA-7, project MRK_2STR_V1) and
' bristol-us.txt (US AGA streams, project RBI_RAS_US_V2).
Public Class BsapSessionTests

    ' Logs in as Admin (every page in the trees) and starts Search Node from the main window's
    ' menu; returns the session window once the scan has opened it.
    Private Shared Function SearchNode(Of T As Form)() As T
        TestSupport.Reset()
        LogInAsAdmin()
        Forms.RMISMain.DirectConnectToolStripMenuItem.PerformClick()
        Assert.True(PumpUntil(Function() Forms.RMISMain.MdiChildren.OfType(Of T).Any(), 60000), String.Join("|", Messages))
        Return Forms.RMISMain.MdiChildren.OfType(Of T).First()
    End Function

    Private Shared Sub Disconnect(ByVal session As Form)
        TestSupport.Answer = DialogResult.No
        Forms.RMISMain.DiscToolStrip.PerformClick()
        Assert.True(PumpUntil(Function() session.IsDisposed, 10000))
        Assert.Contains("Do you want to save this node?", Messages)
        Assert.False(RMISMain.objComm.PortOpen)
        Assert.Equal("OFF-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
        Assert.False(Forms.RMISMain.DiscToolStrip.Enabled)
        Assert.True(Forms.RMISMain.DirectConnectToolStripMenuItem.Enabled)
        Forms.RMISMain.Hide()
    End Sub

    Private Shared Function Find(ByVal nodes As TreeNodeCollection, ByVal text As String) As TreeNode
        For Each n As TreeNode In nodes
            If n.Text = text Then Return n
            Dim below As TreeNode = Find(n.Nodes, text)
            If below IsNot Nothing Then Return below
        Next
        Return Nothing
    End Function

    <Theory>
    <InlineData("bristol.txt", False)>
    <InlineData("bristol-us.txt", True)>
    Public Sub SearchNodeOpensTheSessionOfTheUnitFoundAndDiscClosesIt(ByVal file As String, ByVal us As Boolean)
        Using dev As StandIn = StartBsap(StubFile("BsapDevice", file))
            Dim session As Form = If(us, CType(SearchNode(Of frmusBSAPMain)(), Form), SearchNode(Of frmBSAPMain)())
            Assert.Same(Forms.RMISMain, session.MdiParent)
            Assert.Equal(us, BSAPCommon.IsUs)
            ' The poll's sign-on reply carries the unit's version (the data file's version line).
            Assert.Equal(If(us, {2, 1}, {1, 4}), {BSAPCommon.version_hi, BSAPCommon.version_lo})
            Assert.Equal("BSAP", common.Protocol)
            Assert.Equal(If(us, "RBI_RAS_US_V2", "MRK_2STR_V1"), common.NodeName)
            ' Product code and stream count pick the Bristol type: MRK with two streams, or RAS.
            Assert.Equal(If(us, 6, 5), BSAPCommon.BristolType)
            Assert.Equal(2, BSAPCommon.no_of_stream)
            Assert.Equal("ON-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
            Assert.True(Forms.RMISMain.DiscToolStrip.Enabled)
            Assert.False(Application.OpenForms.OfType(Of DilConnection).Any())
            Disconnect(session)
        End Using
    End Sub

    <Fact>
    Public Sub SessionTreeMonitorAndSignalSearchShowTheUnitsValues()
        Using dev As StandIn = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            Dim session As frmBSAPMain = SearchNode(Of frmBSAPMain)()
            Dim top As TreeNode = session.trvNode.Nodes(0)
            Assert.Equal({"Stream-1(AGA-3)", "Stream-2(AGA-7)", "Utilities"}, top.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.NotNull(Find(top.Nodes(0).Nodes, "Constants"))
            Assert.NotNull(Find(top.Nodes(1).Nodes, "Error Curve"))
            Assert.NotNull(Find(top.Nodes(0).Nodes, "Daily Archive"))

            ' A stream shows its monitor panel, filled from list 11 (stream 1) or 21 (stream 2): the
            ' meter (SubTag 14/15), totalizer (18) and clock (5) fields of the Tele pages. The clock
            ' is read last and its Tele fields are 1-12, so T3 shows the RTU's day.
            session.trvNode.SelectedNode = top.Nodes(0)
            Assert.True(session.Panel2.Visible)
            Assert.Equal("2", session.T3.Text)
            Assert.Equal("14.017", session.T17.Text)
            Assert.Equal("18.088", session.T88.Text)
            Assert.Equal("MCF", session.L88.Text.Trim())
            ' Stream 1's refresh may still be due: the panel shows stream 2 by the next refresh.
            session.trvNode.SelectedNode = top.Nodes(1)
            Assert.True(PumpUntil(Function() session.T17.Text = "15.017", 10000))
            Assert.Equal("Frequency", session.lblDP.Text)
            Assert.Equal("18.1", session.T100.Text)

            ' Signal Search opens in the session's panel and reads a signal by its name.
            session.trvNode.SelectedNode = Find(top.Nodes, "Signal Search")
            Assert.False(session.Panel2.Visible)
            Dim search As frmSignalSearch = session.PnlLoad.Controls.OfType(Of frmSignalSearch).Single()
            search.txtSignal.Text = "@GV.S2_PRESS"
            search.btnSearch.PerformClick()
            Assert.Equal("340.1", search.txtValue.Text)
            Assert.Equal("PSIG", search.txtUnit.Text.Trim())
            ' An on/off signal shows the text of its state.
            search.txtSignal.Text = "@GV.S2_ENABLE"
            search.btnSearch.PerformClick()
            Assert.Equal("ON", search.txtValue.Text.Trim())
            search.txtSignal.Text = "@GV.NO_SUCH"
            search.btnSearch.PerformClick()
            Assert.Equal("???", search.txtValue.Text)
            ' The Tele clock's sync write goes to the TeleTime signal that the connect read.
            BsapPageTests.SetsClock(Pick(session, "Stream-1(AGA-3)>Clock>View"))
            Disconnect(session)
        End Using
    End Sub

    <Fact>
    Public Sub MicroflowMonitorShowsTheUnitsValues()
        ' A MicroFlow unit as the node directory connects it: the first stream picked shows its meter.
        TestSupport.Reset()
        Using dev As StandIn = StartBsap(AsMicroflow("bristol.txt"))
            Dim session As frmBSAPMain = CType(OpenSession(True, False, 8, 1, "3", "7"), frmBSAPMain)
            session.trvNode.SelectedNode = session.trvNode.Nodes(0).Nodes(0)
            Assert.Equal("14.017", session.T17.Text)
            CloseSession(session)
            ' A MicroFlow unit of code version 3 (product 9) has no on/off parameters in SubTag 22:
            ' its meter setup still opens.
            session = CType(OpenSession(True, False, 9, 1, "3"), frmBSAPMain)
            Assert.IsType(Of frmBSAPMeter)(Pick(session, "Stream-1(AGA-3)>Meter>Setup"))
            CloseSession(session)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub UsMonitorReadsTheListsOfAUnitWithoutMicroflow()
        ' Search Node leaves MICROFLOW unset, so replies carry a leading byte the session drops.
        Using dev As StandIn = StartBsap(StubFile("BsapDevice", "bristol-us.txt"))
            Dim session As frmusBSAPMain = SearchNode(Of frmusBSAPMain)()
            Assert.False(BSAPCommon.MICROFLOW)
            session.trvNode.SelectedNode = session.trvNode.Nodes(0).Nodes(0)
            Assert.Equal("52.4", session.T3.Text)
            Assert.Equal("410", session.T2.Text)
            Assert.Equal("2100.2", session.T8.Text)
            ' The flow unit's name is split at "/" for the volume boxes.
            Assert.Equal("ft3/h", session.L8.Text)
            Assert.Equal("ft3", session.L9.Text)
            ' Saved at Disc (the InputBox answered) and connected from the directory, the unit shows
            ' the same streams and monitor.
            Dim answer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = "Node Name" OrElse o.Text = "Node Directory")
                                        If f Is Nothing OrElse Not f.Visible Then Return
                                        If TypeOf f Is frmNodeDirectory Then
                                            answer.Stop()
                                            CType(f, frmNodeDirectory).NodeGrid.Items(0).Selected = True
                                            CType(f, frmNodeDirectory).btnConnect.PerformClick()
                                        Else
                                            f.Controls.OfType(Of TextBox).First().Text = "US Unit"
                                            f.AcceptButton.PerformClick()
                                        End If
                                    End Sub
            answer.Start()
            Forms.RMISMain.DiscToolStrip.PerformClick()
            Assert.True(PumpUntil(Function() session.IsDisposed, 10000))
            Forms.RMISMain.OpenToolStripButton.PerformClick()
            session = Forms.frmusBSAPMain
            Assert.Equal({"Stream-1(AGA-3)", "Stream-2(AGA-7)", "Utilities"}, session.trvNode.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            session.trvNode.SelectedNode = session.trvNode.Nodes(0).Nodes(0)
            Assert.Equal("52.4", session.T3.Text)
            CloseSession(session)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SearchNodeSaysNoRtuFoundWhenNoPortAnswers()
        SetPort(1, "127.0.0.1:" & FreePort())
        SetPort(2, "127.0.0.1:" & FreePort())
        TestSupport.Reset()
        Forms.RMISMain.Show()
        Forms.RMISMain.DirectConnectToolStripMenuItem.PerformClick()
        Assert.True(PumpUntil(Function() Messages.Contains("No RTU found"), 30000))
        Assert.True(PumpUntil(Function() Not Application.OpenForms.OfType(Of DilConnection).Any(), 5000))
        Assert.Contains("Fail to open COM:1", CStr(common.DTconnlog.Rows(common.DTconnlog.Rows.Count - 1)(0)))
        Assert.Empty(Forms.RMISMain.MdiChildren.Where(Function(f) TypeOf f Is frmBSAPMain OrElse TypeOf f Is frmusBSAPMain OrElse TypeOf f Is frmmain))
        Assert.Equal("OFF-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
        Forms.RMISMain.Hide()
    End Sub
End Class
