' The ROC session pages, opened from frmmain's tree against the ROC stand-in. Each page
' shows the unit's values (read with 167), writes a change with 181 (and 180 for calibration), and
' the change reads back from the unit when the page is opened again.
Public Class RocPageTests

    ''' <summary>
    ''' A fresh database, the stand-in with the data file, a login as Admin (the pages' Apply needs
    ''' the right), Search Node on COM2 (the stand-in) opening frmmain; the session is closed after.
    ''' </summary>
    Private Shared Sub Session(ByVal dataFile As String, ByVal body As Action)
        TestSupport.Reset()
        Using StartRoc(StubFile("RocDevice", dataFile))
            Try
                Connect()
                body()
            Finally
                Answer = DialogResult.No
                Forms.frmmain.Close()
                Forms.RMISMain.Hide()
            End Try
        End Using
    End Sub

    Private Shared Sub Connect()
        LogInAsAdmin()
        Dim dil As DilConnection = Forms.DilConnection
        dil.MdiParent = Forms.RMISMain
        dil.Show()
        dil.cmbCOM.SelectedItem = "COM2"
        PumpUntil(Function() dil.IsDisposed, 60000)
        Assert.True(Forms.frmmain.Visible)
    End Sub

    ''' <summary>Selects group / text in frmmain's tree (from the root, so a page opens afresh).</summary>
    Private Shared Function Open(Of T As Form)(ByVal group As String, ByVal text As String) As T
        Dim tree As TreeView = Forms.frmmain.trvNode
        tree.SelectedNode = tree.Nodes(0)
        tree.SelectedNode = RocSessionTests.TreeNode(group, text)
        Return CType(Forms.frmmain.PnlLoad.Controls(0), T)
    End Function

    ''' <summary>
    ''' Opens a page, checks a field shows the unit's value, types a new one, applies it (Yes to the
    ''' question) and checks the page opened again reads the new value from the unit.
    ''' </summary>
    Private Shared Sub ApplyReadsBack(Of T As Form)(ByVal group As String, ByVal text As String, ByVal box As Func(Of T, Control),
                                                   ByVal shown As String, ByVal typed As String)
        Dim page As T = Open(Of T)(group, text)
        Assert.Equal(shown, box(page).Text)
        box(page).Text = typed
        Messages.Clear()
        Click(page, "btnApply")
        Assert.Equal({"Do you want to apply change?", "Changed"}, Messages)
        Assert.Equal(typed, box(Open(Of T)(group, text)).Text)
    End Sub

    ''' <summary>The link to the unit drops for a few polls (each exchange fails) and comes back.</summary>
    Private Shared Sub LinkDrops()
        RMISMain.objComm.PortOpen = False
        Pump(2500)
        RMISMain.objComm.PortOpen = True
    End Sub

    <Fact>
    Public Sub FB107PagesShowTheUnitsValuesAndWriteChangesToIt()
        Session("fb107.txt",
            Sub()
                ApplyReadsBack(Of frmAIValue_107)("AI", "AI 0-1", Function(p) p.T7, "250", "300")
                ApplyReadsBack(Of frmPIValue)("PI", "PI 0-1", Function(p) p.T6, "1.5", "2.5")
                ApplyReadsBack(Of frmMeterSetUp)("MR", "Meter #1", Function(p) p.T8, "2.067", "3.068")
                ' The meter page also writes the unit's meter ID (system variable 2).
                ApplyReadsBack(Of frmMeterSetUp)("MR", "Meter #1", Function(p) p.T2_15, "FB107 Station 1", "Station East")
                ApplyReadsBack(Of frmMVS)("MVS", "MVS 1", Function(p) p.T36, "0", "12.5")
                ApplyReadsBack(Of frmPID)("PID", "PID #1", Function(p) p.T6, "50", "60")
                ApplyReadsBack(Of frmsoftpoint)("SOFT", "Soft Point 1", Function(p) p.T2, "10.5", "11.5")

                ' No to the question puts the unit's value back; nothing changed sends nothing.
                Dim pi As frmPIValue = Open(Of frmPIValue)("PI", "PI 0-1")
                pi.T6.Text = "9"
                Answer = DialogResult.No
                pi.btnApply.PerformClick()
                Assert.Equal("2.5", pi.T6.Text)
                Messages.Clear()
                pi.btnApply.PerformClick()
                Assert.Empty(Messages)
                Answer = DialogResult.Yes

                ' A meter input point is picked in frmTLP (point type, logic number, parameter).
                Dim meter As frmMeterSetUp = Open(Of frmMeterSetUp)("MR", "Meter #1")
                meter.TabControlEX1.SelectedTab = meter.TabPage2
                meter.btnTLP1.PerformClick()
                Dim tlp As frmTLP = Forms.frmTLP
                tlp.lstLogicNumber.SelectedIndex = 0
                tlp.lstParameter.SelectedIndex = 7
                tlp.btnOk.PerformClick()
                Assert.Equal("3,0,7", meter.T49.Text)
                ' Opened again, frmTLP selects the box's point, so Ok keeps it.
                meter.btnTLP1.PerformClick()
                Forms.frmTLP.btnOk.PerformClick()
                Assert.Equal("3,0,7", meter.T49.Text)
                meter.btnApply.PerformClick()
                Assert.Equal("3,0,7", Open(Of frmMeterSetUp)("MR", "Meter #1").T49.Text)

                ' The calibration report lists every MVS parameter by name with the unit's value.
                Dim report As frmCalibReport = Open(Of frmCalibReport)("MVS", "Calibration Report")
                report.btnCollect.PerformClick()
                Assert.Equal(52, report.ListViewGrid1.Items.Count)
                Assert.Equal({"8", "Differential Pressure", "45.2"}, {1, 2, 3}.Select(Function(i) report.ListViewGrid1.Items(8).SubItems(i).Text))
                ' Saved again to the same file, the report replaces it: the header and one row a parameter.
                Dim file As String = IO.Path.GetTempFileName()
                For Each pass As Integer In {1, 2}
                    AnswerFileDialog(report.SaveFileDialog1, file)
                    report.btnSave.PerformClick()
                Next
                Dim lines() As String = IO.File.ReadAllLines(file)
                Assert.Equal(53, lines.Length)
                Assert.Equal("8" & vbTab & "Differential Pressure" & vbTab & "45.2" & vbTab, lines(9))
                IO.File.Delete(file)

                ' The AI page refuses letters, a second point and a second minus.
                Dim ai As frmAIValue_107 = Open(Of frmAIValue_107)("AI", "AI 0-1")
                ai.T8.Text = "-1.5"
                Assert.Equal({ChrW(0), ChrW(0), ChrW(0), "7"c}, {Typed(ai.T8, "x"c), Typed(ai.T8, "."c), Typed(ai.T8, "-"c), Typed(ai.T8, "7"c)})
            End Sub)
    End Sub

    <Fact>
    Public Sub FB407AndFB103PagesShowTheUnitsValuesAndWriteChangesToIt()
        Session("fb407.txt",
            Sub()
                ApplyReadsBack(Of frmMeter407)("MR", "Meter #1", Function(p) p.T9, "2.067", "3.068")
                ApplyReadsBack(Of frmMVS407)("MVS", "MVS 1", Function(p) p.T36, "0", "12.5")
                ' Failed polls end neither the calibration tab's polling nor a calibration: Cancel
                ' still restores the sensor (28 = 1, 29 = 7) and gives the page back.
                Dim mvs As frmMVS407 = Open(Of frmMVS407)("MVS", "MVS 1")
                mvs.TabControlEX1.SelectedTab = mvs.TabPage4
                Assert.True(PumpUntil(Function() mvs.L3.Text = "Normal Poll", 5000))
                LinkDrops()
                mvs.L8.Text = ""
                Assert.True(PumpUntil(Function() mvs.L8.Text = "45.2", 5000))
                mvs.btnFreeze.PerformClick()
                mvs.btnDPCalib.PerformClick()
                LinkDrops()
                mvs.btnCancel.PerformClick()
                Assert.True(PumpUntil(Function() mvs.Panel1.Enabled, 5000))
                Assert.Equal("Calibration Cancelled by user and previous values restored", Messages.Last)
                Forms.frmmain.R_ReqResp(New ROC().ROCOpCode180(40, 0, New ArrayList From {28, 29}))
                Assert.Equal({"1", "7"}, {frmMVS407.calib_val(28), frmMVS407.calib_val(29)})
                ' The set point is shown /20 and written *20.
                ApplyReadsBack(Of frmPID407)("PID", "PID #1", Function(p) p.T3, "5", "6")
                ' 2000 goes as 40000, above the signed 16-bit range.
                ApplyReadsBack(Of frmPID407)("PID", "PID #1", Function(p) p.T3, "6", "2000")
                ApplyReadsBack(Of frmsoftpoint407)("SOFT", "Soft Point 1", Function(p) p.T2, "7.5", "8.5")
                Dim values As frmMeterVal407 = Open(Of frmMeterVal407)("Meter Values", "Meter #1")
                Assert.Equal({"FLW 1", "Station 407 run", "45.2"}, {values.TT0.Text, values.TT13.Text, values.TT51.Text})
            End Sub)
        Session("fb103.txt",
            Sub()
                ApplyReadsBack(Of frmMeterValue103)("MR", "Meter #1", Function(p) p.T6, "1.25", "1.5")
            End Sub)
    End Sub

    <Fact>
    Public Sub AICalibrationFreezesTheInputAndWritesTheZeroStep()
        Session("fb107.txt",
            Sub()
                Dim ai As frmAIValue_107 = Open(Of frmAIValue_107)("AI", "AI 0-1")
                ' On the calibration tab the mode and live value are polled with 180 (parameters 15, 17).
                ai.TabControlEX1.SelectedTab = ai.TabPage3
                Assert.True(PumpUntil(Function() ai.L3.Text = "Normal Mode", 5000))
                Assert.Equal("45.2344", ai.L8.Text)
                ' Failed polls do not end the polling: the live value is read again once the link is back.
                LinkDrops()
                ai.L8.Text = ""
                Assert.True(PumpUntil(Function() ai.L8.Text = "45.2344", 5000))
                ai.btnFreeze.PerformClick()
                Assert.Equal("Manual Mode", ai.L3.Text)
                ' Calibrate reads the zero/mid/span values (180, 25-29); Set Zero writes the set value (31)
                ' and the step (35 = 1) with 181; the mode stays at 1 (calibrating).
                ai.btnDPCalib.PerformClick()
                Assert.Equal("0", ai.T31.Text)
                ai.T31.Text = "1.5"
                ai.btnCalib.PerformClick()
                Assert.Equal("Set Span", ai.btnCalib.Text)
                Assert.Equal("250", ai.T31.Text)
                Forms.frmmain.R_ReqResp(New ROC().ROCOpCode180(3, 0, New ArrayList From {31, 34, 35}))
                Assert.Equal({"1.5", "1", "1"}, {frmAIValue_107.calib_val(31), frmAIValue_107.calib_val(34), frmAIValue_107.calib_val(35)})
                ' Cancel, after failed polls too, ends calibration (34 = 4) and puts the input back in normal mode.
                LinkDrops()
                ai.btnCancel.PerformClick()
                Assert.True(PumpUntil(Function() ai.TabControlEX1.Enabled, 5000))
                Assert.Equal("Calibration Cancelled by user and previous values restored", Messages.Last)
                Assert.Equal("Normal Mode", Open(Of frmAIValue_107)("AI", "AI 0-1").L3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClockSetsTheUnitsDateAndTime()
        Session("fb107.txt",
            Sub()
                Dim clock As frmClock = Open(Of frmClock)("CLK", "Clock")
                clock.MC1.SetDate(New Date(2025, 3, 5))
                clock.Time1.Value = New Date(2025, 3, 5, 10, 20, 30)
                clock.btnApply.PerformClick()
                Assert.Equal("Changed", Messages.Last)
                clock = Open(Of frmClock)("CLK", "Clock")
                Assert.Equal("Wednesday,March 5,2025", clock.lblDate.Text)
                Assert.StartsWith("10:20:", clock.lblTime.Text)
            End Sub)
        ' A unit holding 30 February: Update logs the bad date and gives the tree back.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "fb107-feb30.txt")
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(StubFile("RocDevice", "fb107.txt")).Concat({"param|12|0|3|30", "param|12|0|4|2"}))
        Session(file,
            Sub()
                Open(Of frmClock)("CLK", "Clock").btnUpdate.PerformClick()
                Assert.True(Forms.frmmain.trvNode.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub LiveMeterValuesReReadTheUnitOnTheTimer()
        Session("fb107.txt",
            Sub()
                Dim values As frmMeterValues = Open(Of frmMeterValues)("Meter Values", "Meter #1")
                Assert.Equal({"Meter #1", "1250.75", "45.25"}, {values.TT0.Text, values.T0.Text, values.TT51.Text})
                ' The unit's flow changes; the next tick shows it.
                values.Timer1.Stop()
                Dim vals(101) As String
                vals(0) = "1300.5"
                Forms.frmmain.R_ReqResp(New ROC().ROCOpcode181(47, 0, frmMeterValues.MRDs, {"0"}, 1, vals))
                values.Timer1.Interval = 200
                values.Timer1.Start()
                Assert.True(PumpUntil(Function() values.T0.Text = "1300.5", 10000))
            End Sub)
    End Sub
End Class
