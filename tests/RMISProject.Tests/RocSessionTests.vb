' Search Node against the ROC stand-in opens frmmain,
' whose R_ReqResp routes the replies; Disc closes the session.
Public Class RocSessionTests

    Friend Shared Function Rows(ByVal table As String, ByVal filter As String) As Integer
        Return DAL.MakeSelectQuery(table, filter, "").Tables(0).Rows.Count
    End Function

    ''' <summary>Search Node on COM2 (the stand-in): the dialog starts its scan a second after it opens.</summary>
    Friend Shared Sub SearchNode()
        Forms.RMISMain.Show()
        Dim dil As DilConnection = Forms.DilConnection
        dil.MdiParent = Forms.RMISMain
        dil.Show()
        dil.cmbCOM.SelectedItem = "COM2"
        TestSupport.PumpUntil(Function() dil.IsDisposed, 60000)
    End Sub

    ''' <summary>The tree node under the root with the given group and text.</summary>
    Friend Shared Function TreeNode(ByVal group As String, ByVal text As String) As TreeNode
        For Each grp As TreeNode In Forms.frmmain.trvNode.Nodes(0).Nodes
            For Each pt As TreeNode In grp.Nodes
                If grp.Text = group And pt.Text = text Then Return pt
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>Disc answered No to saving the node.</summary>
    Friend Shared Sub Disconnect()
        TestSupport.Answer = DialogResult.No
        Forms.RMISMain.DiscToolStrip.PerformClick()
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SearchNodeOpensTheSessionWithTheUnitsPointsAndDiscClosesIt()
        TestSupport.Reset()
        Using TestSupport.StartRoc(TestSupport.StubFile("RocDevice", "fb107.txt"))
            SearchNode()
            Assert.True(Forms.frmmain.Visible)
            Assert.Equal("FB107", common.Product)
            Assert.Equal(1, Rows("tROCNodePointPara", "fk_node_id=999999 and pointtype=15 and srno=24 and last_val='107'"))
            Assert.Equal("FB107 Station 1", Trim(DAL.MakeSelectQuery("tROCNodePointPara", "fk_node_id=999999 and pointtype=15 and srno=2", "").Tables(0).Rows(0).Item("last_val")))
            Assert.Equal(1, Rows("tRocNodeOpPara", "fk_node_id=999999 and opcode=6 and srno=4 and last_val='2'"))
            Assert.Equal(2, Rows("tROCExistIOLogicNum", "fk_node_id=999999 and type='MR'"))
            Assert.NotNull(TreeNode("MR", "Meter #2"))
            Assert.NotNull(TreeNode("SOFT", "Soft Point 2"))
            Assert.False(Forms.RMISMain.OpenToolStripButton.Enabled)

            ' Selecting the clock reads point type 12 with 167 into the clock page it opens.
            Forms.frmmain.trvNode.SelectedNode = TreeNode("CLK", "Clock")
            Assert.IsType(Of frmClock)(Forms.frmmain.PnlLoad.Controls(0))
            Assert.Equal(CStr(Now.Year Mod 100), frmClock.para_val(5))
            Assert.Equal(CStr(Now.Year \ 100), frmClock.para_val(9))

            ' A request the unit refuses (no such point type) comes back as 255.
            Forms.frmmain.R_ReqResp(New ROC().ROCOpCode167(99, 0, 1, 0))
            Assert.True(ROCCommon.NoResponse)

            Disconnect()
            Assert.False(Forms.frmmain.Visible)
            Assert.False(common.connected)
            Assert.True(Forms.RMISMain.OpenToolStripButton.Enabled)
            Assert.Equal("OFF-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
        End Using

        ' Replies whose length byte never matches their data (noise at a wrong baud rate) count as
        ' failed tries: Search Node sends the request four times, then takes the unit as off-line.
        Dim noise As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        noise.Start()
        Dim requests As Integer
        Dim unit As New Threading.Thread(Sub()
                                             Using link As Net.Sockets.TcpClient = noise.AcceptTcpClient()
                                                 Dim reply(29) As Byte
                                                 reply(0) = 1 : reply(1) = 1 : reply(2) = &HF0 : reply(3) = &HF0 : reply(4) = &H11 : reply(5) = 40
                                                 Dim buffer(255) As Byte
                                                 Do While requests < 8 AndAlso link.GetStream().Read(buffer, 0, buffer.Length) > 0
                                                     requests += 1
                                                     link.GetStream().Write(reply, 0, reply.Length)
                                                 Loop
                                             End Using
                                         End Sub) With {.IsBackground = True}
        unit.Start()
        SetPort(2, "127.0.0.1:" & CType(noise.LocalEndpoint, Net.IPEndPoint).Port)
        RMISMain.objComm.CommPort = 2
        RMISMain.objComm.PortOpen = True
        common.connected = True
        Using dil As New DilConnection
            dil.Timer1.Stop()
            dil.R_ReqResp(New ROC().ROCLogin(ROCCommon.ROCUname, ROCCommon.ROCPwd))
        End Using
        RMISMain.objComm.PortOpen = False
        noise.Stop()
        Assert.Equal(4, requests)
        Assert.False(common.connected)
    End Sub
End Class
