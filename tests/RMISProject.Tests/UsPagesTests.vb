Imports System.IO

' A BSAP session against the BSAP stand-in: the US pages and the SMS configuration,
' the archives (with their save to history) and the audit, the fetch list, the special list fetch
' and the system variables. The values are the "uspages data" of stubs/BsapDevice/bristol-us.txt
' and the example data of bristol.txt.
Public Class UsPagesTests

    <Fact>
    Public Sub UsPagesShowTheUnitAndWriteToIt()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol-us.txt"))
            Dim s As Form = OpenSession(False, True, 6, 999999, "3", "7")
            ' The last parameter of a page (T35, T33) and the base pressure (T3) are written too.
            Dim alarm As Form = Pick(s, "Stream-1(AGA-3)>Meter>Alarm Configuration")
            Assert.Equal(Rtu("@GV.U1_ALM_DP_RD"), Field(alarm, "T1").Text)
            Assert.Equal("INH2O", Trim(Field(alarm, "l1").Text))
            ShowsAndApplies(alarm, "T35", "@GV.U1_ALM_FREQ_LOLO", "7")
            Toggles(alarm, "B1", "@GV.U1_ALM_DP_EN")
            Click(alarm, "btnClose")
            Dim gc As Form = Pick(s, "Stream-1(AGA-3)>Meter>Compressibility Setup")
            Assert.Equal("AGA8 Detail", Field(gc, "C1").Text)
            ShowsAndApplies(gc, "T3", "@GV.U1_GC_BASE_P", "14.65")
            Toggles(gc, "B1", "@GV.U1_GC_GROSS_MODE")
            Click(gc, "btnClose")
            ' The gas components page runs the communication page's Apply and on/off code (BsapListPage): only its read is checked here.
            Dim gas As Form = Pick(s, "Stream-1(AGA-3)>Meter>Gas Components")
            ShowsAndApplies(gas, "T12", "@GV.U1_GAS_SG")
            Click(gas, "btnClose")
            Dim comm As Form = Pick(s, "Stream-1(AGA-3)>Meter>Communication Settings")
            ShowsAndApplies(comm, "T6", "@GV.U1_COM_DELAY", "60")
            Assert.Equal(ChrW(0), Typed(Field(comm, "T6"), "a"c))
            Toggles(comm, "B1", "@GV.U1_COM_P2_EN")
            Click(comm, "btnClose")
            ' A page picked right after the stream's monitor has shown its values opens.
            CType(s, frmusBSAPMain).trvNode.SelectedNode = CType(s, frmusBSAPMain).trvNode.Nodes(0).Nodes(1)
            Assert.Equal("180.2", Field(s, "T3").Text)
            ShowsAndApplies(Pick(s, "Stream-2(AGA-7)>Meter>GC Range Setup"), "T33", "@GV.U2_RNG_TOTAL_MIN", "98")
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SmsConfigurationShowsTheUnitAndWritesToIt()
        TestSupport.Reset()
        Using dev = StartBsap(AsMicroflow("bristol.txt"))
            Dim s As Form = OpenSession(True, False, 8, 999999, "3", "7")
            Dim sms As Form = Pick(s, "Utilities>SMS>Configuration")
            Assert.IsType(Of frmBSAPSMS)(sms)
            Assert.Equal("30", Field(sms, "T1").Text)
            ShowsAndApplies(sms, "T4", "@GV.SMS_REPORT_HR", "9")
            Toggles(sms, "B2", "@GV.SMS_REPORT")
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub AnOnOffPointWithoutReplyTakesTheLinkOffLine()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol-us.txt"))
            Dim s As Form = OpenSession(False, True, 6, 999999, "3", "7")
            Dim gas As Form = Pick(s, "Stream-1(AGA-3)>Meter>Gas Components")
            Click(gas, "B1")
            ' The stand-in answers slave 1 only, so the write and the four read-backs go unanswered.
            BSAPCommon.slaveaddress = "2"
            CType(Field(gas, "cmbValue"), ComboBox).SelectedIndex = 0
            Click(gas, "btnOk")
            Assert.Equal({"Error occured in communication"}, TestSupport.Messages)
            Assert.False(common.connected)
            Assert.False(RMISMain.objComm.PortOpen)
            Assert.Equal("OFF-LINE", Forms.RMISMain.ToolStripStatusLabel3.Text)
            Assert.True(Field(gas, "Panel1").Enabled)
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub GasComponentsAreReadOnlyWithoutTheGcRight()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol-us.txt"))
            Dim s As Form = OpenSession(False, True, 6, 999999, "3", "7")
            common.G_IsAdmin = False
            common.G_GCStatus = "10"
            Try
                Dim gas As Form = Pick(s, "Stream-1(AGA-3)>Meter>Gas Components")
                Assert.False(Field(gas, "btnApply").Enabled)
                Dim before As String = Rtu("@GV.U1_GAS_LIVE_GC")
                Click(gas, "B1")
                Assert.False(Field(gas, "Panel8").Visible)
                Assert.Equal(before, Rtu("@GV.U1_GAS_LIVE_GC"))
            Finally
                common.G_IsAdmin = True
                CloseSession(s)
            End Try
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub DailyArchiveIsSavedToHistoryOnlyFromADirectorySession()
        TestSupport.Reset()
        Scalar("INSERT INTO tNode (pk_node_id, node_name, protocol, fk_make_id, fk_product_id, comm_no, no_of_stream, stream1, stream2) VALUES (1, 'RTU-1', 'BSAP', 1, 5, 'COM1', '2', '3', '7'); SELECT 0")
        Using dev = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            ' Search Node (node 999999): read, not saved.
            Dim s As Form = OpenSession(False, False, 5, 999999, "3", "7")
            Dim archive As frmBsapArchive = CType(Pick(s, "Stream-1(AGA-3)>Historical Data>Daily Archive"), frmBsapArchive)
            archive.chkStartDate.Checked = False
            archive.btnCollect.PerformClick()
            Assert.Equal("Collected", TestSupport.Messages.Last)
            Assert.Equal(6, archive.lsvArchive.Items.Count)
            Assert.Equal("45.1", archive.lsvArchive.Items(0).SubItems(4).Text)
            Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM tROCData"))
            ' The export is a tab-separated file: the header and one line a record.
            Dim file As String = Path.GetTempFileName()
            IO.File.Delete(file)
            TestSupport.AnswerFileDialog(archive.SaveFileDialog1, file)
            archive.btnSave.PerformClick()
            Dim lines() As String = IO.File.ReadAllLines(file)
            Assert.Equal(7, lines.Length)
            Assert.Equal({"Globla ID", "Local ID", "DP", "SP", "TEMP", "FLOW"}, lines(0).Split(ChrW(9)).Skip(1).Take(6).Select(Function(t) Trim(t)))
            Assert.Equal("45.1", lines(1).Split(ChrW(9))(3))
            CloseSession(s)

            ' A node directory session (node 1) saves the daily records, which the history view shows.
            s = OpenSession(False, False, 5, 1, "3", "7")
            archive = CType(Pick(s, "Stream-1(AGA-3)>Historical Data>Daily Archive"), frmBsapArchive)
            archive.chkStartDate.Checked = False
            archive.btnCollect.PerformClick()
            Assert.Equal(6L, Scalar("SELECT COUNT(*) FROM tROCTimeStamp WHERE NodeID = 1 AND HistoryTypeID = 2 AND StreamNo = 1"))
            Assert.Equal(24L, Scalar("SELECT COUNT(*) FROM tROCData WHERE HistoryTypeID = 2"))
            CloseSession(s)
        End Using
        Dim history As frmViewHistory = Forms.frmViewHistory
        history.Show()
        history.RDaily.Checked = True
        history.dtpDate.Value = New Date(2024, 5, 1)
        history.dtpEDate.Value = New Date(2024, 5, 2)
        history.btnCollect.PerformClick()
        Assert.Equal(7, history.Grid.Rows)
        Assert.Equal("DP", Trim(history.Grid.get_TextMatrix(0, 1)))
        Assert.Equal("45.1", history.Grid.get_TextMatrix(1, 1))
        history.Close()
        Forms.RMISMain.Hide()
    End Sub

    ''' <summary>Collects an audit oldest first and gives the local ids listed; the walk must end by itself (a timer stops one that does not).</summary>
    Private Shared Function OldestFirst(ByVal audit As Form) As IEnumerable(Of String)
        Dim stopper As New System.Windows.Forms.Timer With {.Interval = 10000, .Enabled = True}
        AddHandler stopper.Tick, Sub()
                                     stopper.Stop()
                                     Click(audit, "btnStop")
                                 End Sub
        CType(Field(audit, "chkNew"), CheckBox).Checked = False
        Click(audit, "btnCollect")
        Assert.True(stopper.Enabled)
        stopper.Stop()
        Return CType(Field(audit, "lsvAudit"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text)
    End Function

    ''' <summary>Collects an audit with one request left unanswered (the unit answers slave 1 only): the one sent while the bar moves from quietAt to answerAt; the timer that does it must have run.</summary>
    Private Shared Sub CollectWithOnePageUnanswered(ByVal audit As Form, ByVal quietAt As Integer, ByVal answerAt As Integer)
        Dim bar As ProgressBar = CType(Field(audit, "Prg1"), ProgressBar)
        Dim quiet As New System.Windows.Forms.Timer With {.Interval = 1}
        AddHandler quiet.Tick, Sub()
                                   If bar.Value = quietAt Then
                                       BSAPCommon.slaveaddress = "2"
                                   ElseIf bar.Value = answerAt AndAlso BSAPCommon.slaveaddress = "2" Then
                                       quiet.Stop()
                                       BSAPCommon.slaveaddress = "1"
                                   End If
                               End Sub
        quiet.Start()
        Click(audit, "btnCollect")
        BSAPCommon.slaveaddress = "1"
        Assert.False(quiet.Enabled)
    End Sub

    <Fact>
    Public Sub UsArchiveAndAuditAreRead()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol-us.txt"))
            Dim s As Form = OpenSession(False, True, 6, 999999, "3", "7")
            Dim archive As frmusbsapArchive = CType(Pick(s, "Stream-1(AGA-3)>Historical Data>Daily Archive"), frmusbsapArchive)
            archive.chkStartDate.Checked = False
            archive.btnCollect.PerformClick()
            Assert.Equal("Collected", TestSupport.Messages.Last)
            Assert.Equal({"50400", "50120"}, archive.lsvArchive.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
            Dim audit As frmUSBsapAudit = CType(Pick(s, "Utilities>Collection>Audit"), frmUSBsapAudit)
            audit.btnCollect.PerformClick()
            Assert.Contains(audit.lsvAudit.Items.Cast(Of ListViewItem), Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(t) t.Text.Contains("@GV.M1_DP")))
            Assert.Equal({"2", "1"}, audit.lsvAudit.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
            ' Again, with the request for the page left unanswered once (the unit answers slave 1
            ' only): the retry still lists its records. The bar shows 15 once the header is read and
            ' 20 while the page is asked for.
            CollectWithOnePageUnanswered(audit, 15, 20)
            Assert.Equal({"2", "1"}, audit.lsvAudit.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
            Assert.Equal({"1", "2"}, OldestFirst(audit))
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub AuditIsListedAndExported()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            Dim s As Form = OpenSession(False, False, 5, 999999, "3", "7")
            Dim audit As frmBsapAudit = CType(Pick(s, "Utilities>Collection>Audit"), frmBsapAudit)
            audit.btnCollect.PerformClick()
            Assert.Equal("Collected", TestSupport.Messages.Last)
            Assert.Equal({"6", "5", "4", "3", "2", "1"}, audit.lsvAudit.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
            Dim file As String = Path.GetTempFileName()
            IO.File.Delete(file)
            TestSupport.AnswerFileDialog(audit.SaveFileDialog1, file)
            audit.btnSave.PerformClick()
            Dim lines() As String = IO.File.ReadAllLines(file)
            Assert.Equal(7, lines.Length)
            Assert.Contains(lines, Function(l) l.Contains("@GV.S2_KFACTOR") AndAlso l.Contains(ChrW(9)))
            Assert.Equal({"1", "2", "3", "4", "5", "6"}, OldestFirst(audit))
            ' Newest first again, with the request for the second page left unanswered once (the
            ' unit answers slave 1 only): the retry still lists the records of that page. The bar
            ' moves 5 before each request and 5 after its reply, from 5: with these records it
            ' shows 30 while the first page is read and 40 while the second is.
            audit.chkNew.Checked = True
            CollectWithOnePageUnanswered(audit, 30, 40)
            Assert.Equal({"6", "5", "4", "3", "2", "1"}, audit.lsvAudit.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub FetchListShowsTheListOfTheUnit()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            Dim s As Form = OpenSession(False, False, 5, 999999, "3", "7")
            Dim fetch As frmUFetchList = CType(Pick(s, "Utilities>Collection>Fetch List"), frmUFetchList)
            fetch.txtList.Text = "2"
            fetch.btnCollect.PerformClick()
            Assert.Equal("List Fetched", TestSupport.Messages.Last)
            Assert.Equal(6, fetch.lsvGrid.Rows)
            Assert.Equal({"@GV.S2_PRESS", "340.1", "PSIG"}, {2, 3, 4}.Select(Function(c) Trim(fetch.lsvGrid.get_TextMatrix(1, c))))
            ' A row edited and Ok writes to its own signal: OFF of an on/off point, a text at MSD 1009.
            fetch.lsvGrid.Row = 5
            DoubleClick(fetch.lsvGrid.Controls(0))
            fetch.cmbValue.SelectedIndex = 1
            fetch.btnOk.PerformClick()
            Assert.Equal("0", Rtu("@GV.S2_ENABLE"))
            fetch.txtList.Text = "1"
            fetch.btnCollect.PerformClick()
            fetch.lsvGrid.Row = 9
            DoubleClick(fetch.lsvGrid.Controls(0))
            fetch.txtValue.Text = "METER-02"
            fetch.btnOk.PerformClick()
            Assert.Equal("METER-02", Rtu("@GV.S1_METER_ID"))
            ' The export, saved twice to the same file, holds one line a grid row.
            Dim file As String = Path.GetTempFileName()
            For n As Integer = 1 To 2
                TestSupport.AnswerFileDialog(fetch.SaveFileDialog1, file)
                fetch.btnExcel.PerformClick()
            Next
            Assert.Equal(fetch.lsvGrid.Rows, IO.File.ReadAllLines(file).Length)
            ' A write the unit leaves unanswered (it answers slave 1 only) stays queued and goes first
            ' on the next Collect, where its read-back throws: the buttons come back.
            fetch.lsvGrid.Row = 9
            DoubleClick(fetch.lsvGrid.Controls(0))
            fetch.txtValue.Text = "METER-03"
            BSAPCommon.slaveaddress = "2"
            fetch.btnOk.PerformClick()
            fetch.btnCollect.PerformClick()
            BSAPCommon.slaveaddress = "1"
            Assert.True(fetch.btnCollect.Enabled)
            Assert.True(fetch.btnClose.Enabled)
            ' frmFetchList throws reading this unit's reply to list 1: its buttons come back too.
            Dim other As New frmFetchList With {.MdiParent = Forms.RMISMain}
            other.Show()
            other.txtlist.Text = "1"
            other.btnCollect.PerformClick()
            Assert.True(other.btnCollect.Enabled)
            Assert.True(other.btnClose.Enabled)
            For n As Integer = 1 To 2
                TestSupport.AnswerFileDialog(other.SaveFileDialog1, file)
                other.btnExcel.PerformClick()
            Next
            Assert.Equal(other.lsvGrid.Rows, IO.File.ReadAllLines(file).Length)
            other.Close()
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SpecialListFetchShowsTheListUnderItsParameterNames()
        TestSupport.Reset()
        Scalar("INSERT INTO tSpecialParameter (Para_Name, is_deleted) VALUES ('Stream 2 Pressure', 0), ('Stream 2 Temperature', 0);" &
               "INSERT INTO tSpecialList (ListNum, ListName, IsEnable) VALUES (2, 'Meter 2', 1);" &
               "INSERT INTO tSpecialListParameter (ParaNum, ListNum) VALUES (1, 1), (2, 1); UPDATE tlog_gen SET specLst = 1; SELECT 0")
        common.getConfig()
        Using dev = StartBsap(AsMicroflow("bristol.txt"))
            Dim s As Form = OpenSession(True, False, 8, 999999, "3", "7")
            ' The page starts reading by itself and goes on reading the list until Stop.
            Dim special As frmFetchSpecialList = Nothing
            Dim stopper As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler stopper.Tick, Sub()
                                         If special IsNot Nothing AndAlso special.lsvGrid.get_TextMatrix(1, 3) <> "" Then special.btnStop.PerformClick()
                                     End Sub
            stopper.Start()
            special = CType(Pick(s, "Utilities>Collection>Special List>Special List-1 (Meter 2)"), frmFetchSpecialList)
            Assert.True(PumpUntil(Function() special.btnCollect.Enabled AndAlso special.lsvGrid.get_TextMatrix(1, 3) <> ""))
            stopper.Stop()
            Assert.Equal("Meter 2", special.lblListName.Text)
            Assert.Equal({"Stream 2 Pressure", "340.1"}, {2, 3}.Select(Function(c) Trim(special.lsvGrid.get_TextMatrix(1, c))))
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub SystemVariableIsEditedOnTheConnectedUnit()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            Dim s As Form = OpenSession(False, False, 5, 999999, "3", "7")
            ' The TIME row as GetRTUVar reads it at connect time.
            common.DTSpecial.Rows.Add(3, "@GV.TIME", "43200", 111, "SEC", "Real", "", "", "@GV.TIME", "TIME")
            Forms.RMISMain.SystemVariableToolStripMenuItem.PerformClick()
            Dim sysvar As frmBBSysVar = Forms.frmBBSysVar
            Assert.Equal(3, sysvar.lsvSysVar.Items.Count)
            Dim row As ListViewItem = sysvar.lsvSysVar.Items(2)
            Assert.Equal({"TIME", "43200", "Real"}, {3, 4, 5}.Select(Function(c) row.SubItems(c).Text))
            row.Selected = True
            DoubleClick(sysvar.lsvSysVar)
            Assert.True(sysvar.Panel2.Visible)
            sysvar.txtValue.Text = "40000"
            sysvar.btnOk.PerformClick()
            Assert.Equal("40000", Rtu("@GV.TIME"))
            Assert.Equal("40000", row.SubItems(4).Text)
            sysvar.Close()
            CloseSession(s)
        End Using
        Forms.RMISMain.Hide()
    End Sub
End Class
