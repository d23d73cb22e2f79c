Imports System.Reflection

' Node configuration (with its communication settings) and the node directory.
Public Class NodeTests

    ' Runs act on the named form once it is shown: the program opens these dialogs with ShowDialog,
    ' so the test acts from inside their message loop, once the form's Load has run (a Load that
    ' pumps events, as frmNodeConfiguration's port list does, would otherwise meet the test half-filled).
    Private Shared Sub OnShown(ByVal name As String, ByVal act As Action(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms(name)
                               If f Is Nothing OrElse Not f.Visible Then Exit Sub
                               If New StackTrace().GetFrames().Any(Function(fr) fr.GetMethod().Name.EndsWith("_Load")) Then Exit Sub
                               t.Stop()
                               act(f)
                           End Sub
        t.Start()
    End Sub

    ' A node row as frmNodeConfiguration saves it (Direct Comport, 9600,N,8,1, one retry).
    Private Shared Sub AddNode(ByVal id As Integer, ByVal name As String, ByVal make As Integer, ByVal product As Integer, ByVal port As String, ByVal slave As Integer)
        Scalar("INSERT INTO tNode VALUES(" & id & ",'" & name & "','" & If(make = 1, "BSAP", "ROC") & "'," & make & "," & product & ",'" & port &
               "','9600,N,8,1','Direct Comport'," & slave & ",0,0,1,1,'9600','None','8','1','','x3dt','+++','ATH','2','3','7','0','0',500,1,60,0,NULL); SELECT 0")
    End Sub

    ' The directory as RMISMain opens it, with the main window up (the sessions are its MDI children).
    Private Shared Function Directory() As frmNodeDirectory
        common.G_IsAdmin = True
        Forms.RMISMain.Show()
        Forms.frmNodeDirectory.Show()
        Return Forms.frmNodeDirectory
    End Function

    Private Shared Sub SelectNode(ByVal dir As frmNodeDirectory, ByVal name As String)
        For Each item As System.Windows.Forms.ListViewItem In dir.NodeGrid.Items
            item.Selected = item.SubItems(2).Text = name
        Next
    End Sub

    <Fact>
    Public Sub NodeIsCreatedWithItsSettingsListedModifiedAndDeletedWithItsRows()
        TestSupport.Reset()
        Dim cfg As frmNodeConfiguration = Forms.frmNodeConfiguration
        cfg.iOpMode = RMISConstant.OPMODE.NEW_MODE
        cfg.Show()
        cfg.txtNodeName.Text = "North Gate"
        cfg.cmbVersion.SelectedIndex = 0
        cfg.cmbComm.SelectedItem = "COM1"
        cfg.cmbCommType.SelectedItem = "Direct Comport"
        cfg.cmbStream.SelectedItem = "2"
        cfg.cmbAga2.SelectedValue = 7
        OnShown("frmCommSetting", Sub(f)
                                      Dim dlg As frmCommSetting = CType(f, frmCommSetting)
                                      dlg.cmbBaudRate.SelectedItem = "19200"
                                      dlg.cmbParity.SelectedItem = "Even"
                                      dlg.btnOk.PerformClick()
                                  End Sub)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cfg.lblCommSettings, {New LinkLabelLinkClickedEventArgs(cfg.lblCommSettings.Links(0))})
        Assert.Equal("19200,E,8,1", cfg.txtCommSett.Text)
        cfg.btnSave.PerformClick()
        Assert.Equal({"Node created"}, TestSupport.Messages)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tNode WHERE node_name = 'North Gate' AND protocol = 'BSAP' AND comm_no = 'COM1' AND commsettings = '19200,E,8,1' AND baudrate = '19200' AND parity = 'Even' AND no_of_stream = '2' AND stream1 = '3' AND stream2 = '7' AND fk_product_id = 2"))

        Dim dir As frmNodeDirectory = Directory()
        AddNode(7, "Other", 2, 10, "COM2", 0)
        dir.LoadNode()
        Assert.Equal({"North Gate", "Other"}, dir.NodeGrid.Items.Cast(Of System.Windows.Forms.ListViewItem).Select(Function(i) i.SubItems(2).Text))
        SelectNode(dir, "North Gate")
        ' Modify opens the stored node (MODIFY_ENTRY is the edit mode) and saves it under its own id.
        Dim loaded As String = ""
        OnShown("frmNodeConfiguration", Sub(f)
                                            Dim edit As frmNodeConfiguration = CType(f, frmNodeConfiguration)
                                            loaded = edit.cmbProduct.Text & "," & edit.cmbAga2.Text & "," & edit.txtCommSett.Text
                                            edit.txtNodeName.Text = "North Gate 2"
                                            edit.btnSave.PerformClick()
                                        End Sub)
        dir.btnModify.PerformClick()
        Assert.Equal("TeleCorrector,AGA-7,19200,E,8,1", loaded)
        Assert.Equal("Node updated", TestSupport.Messages.Last)
        Assert.Equal("North Gate 2", dir.NodeGrid.Items(0).SubItems(2).Text)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM tNode"))

        ' History opens the history view of the selected node.
        SelectNode(dir, "North Gate 2")
        dir.btnHistory.PerformClick()
        Assert.True(Forms.frmViewHistory.Visible)
        Assert.Equal(1, common.NodeId)
        Forms.frmViewHistory.Close()

        ' Delete takes the node's rows from every table keyed by it, and no other node's.
        For Each id As Integer In {1, 7}
            Scalar("INSERT INTO tRocNodeOpPara (fk_node_id) VALUES (" & id & "); INSERT INTO tROCNodePointPara (fk_node_id) VALUES (" & id & ");" &
                   "INSERT INTO tROCExistIOLogicNum (fk_node_id) VALUES (" & id & "); INSERT INTO tROCTimeStamp (NodeID) VALUES (" & id & ");" &
                   "INSERT INTO tROCColumnHeader (NodeID) VALUES (" & id & "); INSERT INTO tROCData (TimeStampID) SELECT MAX(TimeStampID) FROM tROCTimeStamp; SELECT 0")
        Next
        dir = Directory()
        SelectNode(dir, "North Gate 2")
        dir.btnDelete.PerformClick()
        Assert.Equal("Are you sure you want to delete this node?", TestSupport.Messages.Last)
        Assert.Equal({"Other"}, dir.NodeGrid.Items.Cast(Of System.Windows.Forms.ListViewItem).Select(Function(i) i.SubItems(2).Text))
        Assert.Equal(6L, Scalar("SELECT (SELECT COUNT(*) FROM tNode) + (SELECT COUNT(*) FROM tRocNodeOpPara) + (SELECT COUNT(*) FROM tROCNodePointPara) + (SELECT COUNT(*) FROM tROCExistIOLogicNum) + (SELECT COUNT(*) FROM tROCTimeStamp) + (SELECT COUNT(*) FROM tROCColumnHeader)"))
        Assert.Equal(7L, Scalar("SELECT SUM(fk_node_id) FROM tRocNodeOpPara"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tROCData"))

        ' An FCD node keeps its product (a tRocTypes id) when it is modified.
        AddNode(8, "FloBoss 407", 2, 15, "COM2", 0)
        dir.node_id = 8
        Dim fcd As New frmNodeConfiguration With {.iOpMode = RMISConstant.OPMODE.MODIFY_ENTRY}
        fcd.Show()
        fcd.btnSave.PerformClick()
        Assert.Equal(15L, Scalar("SELECT fk_product_id FROM tNode WHERE pk_node_id = 8"))
        dir.Close()
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SaveRefusesAnEmptyFieldMissingSettingsAndATakenName()
        TestSupport.Reset()
        AddNode(1, "Taken", 2, 10, "COM2", 0)
        Dim cfg As frmNodeConfiguration = Forms.frmNodeConfiguration
        cfg.iOpMode = RMISConstant.OPMODE.NEW_MODE
        cfg.Show()
        cfg.cmbVersion.SelectedIndex = 0
        cfg.cmbComm.SelectedItem = "COM1"
        cfg.cmbCommType.SelectedItem = "Direct Comport"
        cfg.cmbStream.SelectedItem = "1"
        cfg.btnSave.PerformClick()
        Assert.Equal(" Field Is Required", cfg.erp.GetError(cfg.txtNodeName))
        cfg.txtNodeName.Text = "Taken"
        cfg.btnSave.PerformClick()
        Assert.Equal("", cfg.erp.GetError(cfg.txtNodeName))
        Assert.Equal({"Set communication settings"}, TestSupport.Messages)
        cfg.txtCommSett.Text = "9600,N,8,1"
        cfg.btnSave.PerformClick()
        Assert.Equal("Node name already exists", TestSupport.Messages.Last)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tNode"))
        cfg.Close()
    End Sub

    <Fact>
    Public Sub NodeRightsEnableModifyConnectAndDeleteOneByOne()
        TestSupport.Reset()
        Dim wasAdmin As Boolean = common.G_IsAdmin
        common.G_IsAdmin = False
        Try
            For Each rights As String In {"0100", "0010", "0001"}
                common.G_NodeStatus = rights
                Forms.frmNodeDirectory.Show()
                Dim dir As frmNodeDirectory = Forms.frmNodeDirectory
                Assert.Equal({rights = "0100", rights = "0010", rights = "0001"}, {dir.btnModify.Enabled, dir.btnConnect.Enabled, dir.btnDelete.Enabled})
                dir.Close()
            Next
        Finally
            common.G_IsAdmin = wasAdmin
        End Try
    End Sub

    ' Opens the directory as File > Node Directory does (ShowDialog) and runs act inside it; a
    ' directory still open afterwards is closed so the test goes on.
    Private Shared Sub InDirectory(ByVal act As Action(Of frmNodeDirectory))
        common.G_IsAdmin = True
        Forms.RMISMain.Show()
        OnShown("frmNodeDirectory", Sub(f)
                                        act(CType(f, frmNodeDirectory))
                                        If f.Visible Then f.Close()
                                    End Sub)
        Forms.RMISMain.OpenToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ConnectOnABristolNodeOpensTheBsapSessionOrReportsADeadRtu()
        TestSupport.Reset()
        Using dev As StandIn = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            AddNode(1, "Wrong Address", 1, 2, "COM1", 5)
            AddNode(2, "Bristol", 1, 2, "COM1", 1)
            Dim afterDead As Boolean
            InDirectory(Sub(dir)
                            SelectNode(dir, "Wrong Address")
                            dir.btnConnect.PerformClick()
                            afterDead = dir.btnConnect.Enabled AndAlso Not dir.btnDisconnect.Enabled AndAlso Not RMISMain.objComm.PortOpen
                            SelectNode(dir, "Bristol")
                            dir.btnConnect.PerformClick()
                        End Sub)
            Assert.Equal({"RTU Dead"}, TestSupport.Messages)
            Assert.True(afterDead)
            Assert.True(Forms.frmBSAPMain.Visible)
            Assert.True(Forms.RMISMain.Enabled)
            Assert.Equal("Connected COM:-1 At Baudrate:-9600", Forms.RMISMain.ToolStripStatusLabel2.Text)
            Assert.Equal("ON-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
            Forms.frmBSAPMain.Close()
            Forms.RMISMain.Hide()
        End Using
        ' A US MicroFlow unit's streams are counted afresh (US AGA STR1 and STR2 set, STR3 0), not
        ' added to the count its node row holds, and its AGA types 1 and 2 are AGA-3 and AGA-7.
        Using dev As StandIn = StartBsap(AsMicroflow("bristol-us.txt"))
            AddNode(3, "US MicroFlow", 1, 9, "COM1", 1)
            Scalar("UPDATE tNode SET IsUs = 1 WHERE pk_node_id = 3; SELECT 0")
            InDirectory(Sub(dir)
                            SelectNode(dir, "US MicroFlow")
                            dir.btnConnect.PerformClick()
                        End Sub)
            Assert.Equal(2, BSAPCommon.no_of_stream)
            Assert.Equal({"3", "7"}, BSAPCommon.Aga_stream.Take(2))
            Assert.True(Forms.frmusBSAPMain.Visible)
            Forms.frmusBSAPMain.Close()
            Forms.RMISMain.Hide()
        End Using
        ' Form2's AI read gives up on a unit that never answers (a port that takes the frames and
        ' sends nothing back). It runs on its own thread so that a read that never ends fails here.
        Dim dead As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        dead.Start()
        SetPort(1, "127.0.0.1:" & CType(dead.LocalEndpoint, Net.IPEndPoint).Port)
        Dim page As New Form2
        Dim failure As Exception = Nothing
        Dim read As New Threading.Thread(Sub()
                                             Try
                                                 GetType(Form2).GetMethod("Button1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page, {page.Button1, EventArgs.Empty})
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub) With {.IsBackground = True}
        read.Start()
        Assert.True(read.Join(20000))
        Assert.Null(failure)
        dead.Stop()
    End Sub

    <Fact>
    Public Sub ConnectOnAnFcdNodeAsksForTheLoginThenOpensTheRocSession()
        TestSupport.Reset()
        Using dev As StandIn = StartRoc(StubFile("RocDevice", "fb107.txt"))
            AddNode(1, "FloBoss", 2, 10, "COM2", 0)
            Dim loginShown As Boolean
            InDirectory(Sub(dir)
                            SelectNode(dir, "FloBoss")
                            dir.btnConnect.PerformClick()
                            loginShown = dir.Panel2.Visible AndAlso RMISMain.objComm.PortOpen
                            dir.btnOk.PerformClick()
                        End Sub)
            Assert.True(loginShown)
            Assert.True(Forms.frmmain.Visible)
            Assert.True(Forms.RMISMain.Enabled)
            Assert.Equal("ON-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
            Forms.frmmain.Close()
            Forms.RMISMain.Hide()
        End Using
        ' A CPU module whose I/O bitmap leaves slot 0's fourth position without a channel (bit 3),
        ' and a unit with no I/O module at all, connect too, their I/O rows under the node's id.
        For Each change As String() In {New String() {"param|20|4|11|0", "param|20|4|11|8"}, New String() {"param|20|4|0|23", "param|20|4|0|0"}}
            Dim data As String = IO.Path.Combine(IO.Path.GetTempPath(), "nodetests-fb107.txt")
            IO.File.WriteAllLines(data, IO.File.ReadAllLines(StubFile("RocDevice", "fb107.txt")).Select(Function(l) If(l = change(0), change(1), l)))
            Using dev As StandIn = StartRoc(data)
                InDirectory(Sub(dir)
                                SelectNode(dir, "FloBoss")
                                dir.btnConnect.PerformClick()
                                dir.btnOk.PerformClick()
                            End Sub)
                Assert.True(Forms.frmmain.Visible)
                Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM tROCExistIOLogicNum WHERE fk_node_id <> 1"))
                Forms.frmmain.Close()
                Forms.RMISMain.Hide()
            End Using
        Next
    End Sub
End Class
