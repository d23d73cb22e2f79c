' The device stand-ins answer the frames the program's own BSAP and ROC code builds, through the
' serial port replacement, and the program's own parsing reads the answers.
Public Class DeviceTests

    <Fact>
    Public Sub RocLoginWithAWrongPasswordGetsTheErrorReply()
        TestSupport.Reset()
        Using unit As TestSupport.StandIn = TestSupport.StartRoc(TestSupport.StubFile("RocDevice", "fb107.txt"))
            RMISMain.objComm.CommPort = 2
            RMISMain.objComm.PortOpen = True
            ' The dialog starts its scan by itself a second after it is made; disposing it stops that.
            Using search As New DilConnection
                Dim frames As New ROC
                ROCCommon.LastDiscard = False
                ' A wrong password gets the error reply (opcode 255); the right one is Search Node's
                ' login (RocSessionTests).
                ROCCommon.IsLogin = True
                search.R_ReqResp(frames.ROCLogin(ROCCommon.ROCUname, ROCCommon.ROCPwd + 1))
                Assert.Equal(255, ROCCommon.ROCOpCode)
                Assert.True(ROCCommon.NoResponse)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BsapListComesPageByPageAndAWriteIsReadBack()
        TestSupport.Reset()
        ' A MicroFlow unit (replies without the leading byte, as Fetch List reads them) whose list 5
        ' holds eight signals (text as type 43 hex, as Fetch List reads it): a page of six, then the
        ' rest from the next address.
        Dim data As String = IO.Path.Combine(IO.Path.GetTempPath(), "stubtests-microflow.txt")
        IO.File.WriteAllLines(data, {"microflow|yes", "address|1", "list|5|11,12,13,14,15,16,17,18",
            "signal|M.DP|11|analog|45.25|INH2O", "signal|M.SP|12|analog|352.5|PSIG", "signal|M.TEMP|13|analog|60.2|DEGF",
            "signal|M.FLOW|14|analog|1250.75|MCF/D", "signal|M.ORIFICE|15|analog|2.5|IN", "signal|M.PIPE|16|analog|4.026|IN",
            "signal|M.HIGH|17|logical|1||ALARM|NORMAL", "signal|M.ID|18|67|METER-01"})
        Using unit As TestSupport.StandIn = TestSupport.StartBsap(data)
            RMISMain.objComm.CommPort = 1
            RMISMain.objComm.PortOpen = True
            common.getConfig()
            common.connected = True
            BSAPCommon.MICROFLOW = True
            BSAPCommon.slaveaddress = 1
            Using fetch As New frmFetchList
                fetch.Show()
                fetch.txtlist.Text = "5"
                fetch.btnCollect.PerformClick()
                Assert.Equal({"List Fetched"}, TestSupport.Messages)
                Assert.Equal(9, fetch.lsvGrid.Rows)
                Assert.Equal({"15", "5", "M.ORIFICE", "2.5"}, {fetch.lsvGrid.get_TextMatrix(5, 0), fetch.lsvGrid.get_TextMatrix(5, 1), fetch.lsvGrid.get_TextMatrix(5, 2), fetch.lsvGrid.get_TextMatrix(5, 3)})
                Assert.Equal({"M.HIGH", "1"}, {fetch.lsvGrid.get_TextMatrix(7, 2), fetch.lsvGrid.get_TextMatrix(7, 3)})
                Assert.Equal("METER-01", fetch.lsvGrid.get_TextMatrix(8, 3))
                ' A double click on a row opens its edit panel; Ok writes the value (MSD 15) and reads
                ' it back by address into the grid.
                fetch.lsvGrid.Row = 5
                TestSupport.DoubleClick(fetch.lsvGrid.Controls(0))
                Assert.Equal("2.5", fetch.txtValue.Text)
                fetch.txtValue.Text = "2.75"
                fetch.btnOk.PerformClick()
                Assert.Equal("2.75", fetch.lsvGrid.get_TextMatrix(5, 3))
            End Using
        End Using
    End Sub
End Class
