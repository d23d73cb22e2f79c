' Pages of a BSAP session, picked in the session tree against the BSAP stand-in. The
' stand-in's lists ("bsappages data" of stubs/BsapDevice/bristol.txt, bristol-us.txt) give field n
' of SubTag s the value s.n (14.003) and switch on/off points on at odd fields.
Public Class BsapPageTests

    ''' <summary>The clock page sets the RTU's clock (year ... second) from its calendar and time picker.</summary>
    Friend Shared Sub SetsClock(ByVal page As Form)
        ' The time-sync flag's row as the connect reads it: TIME (frmTime) or TeleTime (frmTeleclock) of bristol.txt.
        common.DTSpecial.Rows.Add(9, "", "", If(TypeOf page Is frmTime, 111, 113), "", "", "", "", "", If(TypeOf page Is frmTime, "TIME", "TeleTime"))
        CType(Field(page, "MC1"), MonthCalendar).SetDate(New Date(2025, 3, 4))
        CType(Field(page, "Time1"), DateTimePicker).Value = New Date(2025, 3, 4, 11, 22, 33)
        Click(page, "btnApply")
        Assert.Equal({"2025", "3", "4", "11", "22", "33"}, Enumerable.Range(1, 6).Select(Function(i) Rtu("@GV.S1_CLOCK_" & i)))
        ' The unit takes the set time on the sync write: the page shows it as the RTU's.
        Assert.Equal("4/3/2025 11:22:33", Field(page, "lblDate").Text & " " & Field(page, "lblTime").Text)
    End Sub

    <Fact>
    Public Sub MicroflowPagesShowTheRtuAndWriteToIt()
        TestSupport.Reset()
        Using dev = StartBsap(AsMicroflow("bristol.txt"))
            Dim s As Form = OpenSession(True, False, 8, 1, "3", "7", "9")
            Dim meter As Form = Pick(s, "Stream-1(AGA-3)>Meter>Setup")
            ShowsAndApplies(meter, "T13", "@GV.M1_14_13", "1.5")
            Toggles(meter, "B6", "@GV.M1_14_B6")
            ShowsAndApplies(Pick(s, "Stream-1(AGA-3)>Meter>Constants"), "T3", "@GV.M1_17_3")
            Dim keypad As Form = Pick(s, "Stream-1(AGA-3)>Meter>Keypad")
            Assert.Equal(ChrW(0), Typed(Field(keypad, "T1"), "a"c))
            ' Twelve changes go out in writes of five, five and two.
            For i As Integer = 1 To 12
                Field(keypad, "T" & i).Text = i & ".5"
            Next
            Click(keypad, "btnApply")
            Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) i & ".5"), Enumerable.Range(1, 12).Select(Function(i) Rtu("@GV.M1_19_" & i)))
            ShowsAndApplies(Pick(s, "Stream-1(AGA-3)>Meter>Totalizer"), "T90", "@GV.M1_18_90")
            Dim pid As Form = Pick(s, "Stream-1(AGA-3)>Control>PID")
            ShowsAndApplies(pid, "T3", "@GV.M1_6_3", "2.5")
            Toggles(pid, "B12", "@GV.M1_6_B12")
            SetsClock(Pick(s, "Stream-1(AGA-3)>Clock>View"))
            ShowsAndApplies(Pick(s, "Stream-2(AGA-7)>Meter>Error Curve"), "T3", "@GV.M2_32_3", "3.5")
            ShowsAndApplies(Pick(s, "Stream-2(AGA-7)>Meter>Keypad"), "T3", "@GV.M2_19_3", "4.5")
            ShowsAndApplies(Pick(s, "Stream-3(AGA-9)>Meter>Setup"), "T15_9", "@GV.M3_16_15")
            ShowsAndApplies(Pick(s, "Stream-3(AGA-9)>Meter>Aga10"), "T11", "@GV.M3_39_11")
            Dim selection As Form = Pick(s, "Utilities>Collection>I/O Selection")
            ShowsAndApplies(selection, "T26", "@GV.M1_23_26", "5.5")
            Toggles(selection, "B1", "@GV.M1_23_B1")
            ShowsAndApplies(Pick(s, "Utilities>Collection>Live I/O Values"), "T35", "@GV.M1_42_35")
            Dim summary As Form = Pick(s, "Utilities>Collection>I/O Summary")
            Assert.True(PumpUntil(Function() CType(Field(summary, "lsvGrid"), ListView).Items.Count = 31))
            Assert.Equal(Rtu("@GV.M1_42_35"), CType(Field(summary, "lsvGrid"), ListView).Items(30).SubItems(4).Text)
            ' A new AGA type for stream 4 is written, and the session closes to be reconnected.
            Dim streams As Form = Pick(s, "Utilities>Collection>Stream Selection")
            Assert.Equal("AGA9", Field(streams, "C3").Text)
            CType(Field(streams, "C4"), ComboBox).SelectedValue = "11"
            Click(streams, "btnApply")
            Assert.False(s.Visible)
            ' A one-stream unit has the I/O slots.
            s = OpenSession(True, False, 8, 1, "3")
            Assert.Equal("11", Rtu("@GV.M1_41_4"))
            ShowsAndApplies(Pick(s, "Stream-1(AGA-3)>I/O>AI/AO Slot-2"), "T17", "@GV.M1_27_17", "6.5")
            Toggles(Pick(s, "Stream-1(AGA-3)>I/O>DI/DO Slot-2"), "B28", "@GV.M1_29_B28")
            s.Close()
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub TelePagesShowTheRtuAndWriteToIt()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            Dim s As Form = OpenSession(False, False, 5, 1, "3", "7")
            Dim meter As Form = Pick(s, "Stream-1(AGA-3)>Meter>Setup")
            ShowsAndApplies(meter, "T13", "@GV.T1_14_13", "1.5")
            Toggles(meter, "B1", "@GV.T1_14_B1")
            ' A page picked right after the stream's monitor showed its values opens; with Search
            ' Node's wait between polls its read outlasts the monitor's 1 s timer.
            Dim tree As TreeView = CType(Field(s, "trvNode"), TreeView)
            tree.SelectedNode = tree.Nodes(0).Nodes(0)
            Assert.True(PumpUntil(Function() Field(s, "T1").Text <> ""))
            common.wait_time = 500
            ShowsAndApplies(Pick(s, "Stream-1(AGA-3)>Meter>Constants"), "T13", "@GV.T1_17_13")
            common.wait_time = 100
            Dim io As Form = Pick(s, "Stream-1(AGA-3)>I/O>AI/AO")
            Assert.Equal(ChrW(0), Typed(Field(io, "T1"), "x"c))
            Assert.Equal("5"c, Typed(Field(io, "T1"), "5"c))
            ShowsAndApplies(io, "T24", "@GV.T1_26_24", "2.5")
            ' A DI/DO button writes its own point and no other.
            Dim dido As Form = Pick(s, "Stream-1(AGA-3)>I/O>DI/DO")
            Toggles(dido, "B11", "@GV.T1_29_B11")
            Assert.Equal("0", Rtu("@GV.T1_29_B12"))
            Assert.Equal("0", Rtu("@GV.T1_28_B10"))
            Dim pid As Form = Pick(s, "Stream-1(AGA-3)>Control>PID")
            ShowsAndApplies(pid, "T24", "@GV.T1_6_24", "3.5")
            Toggles(pid, "B3", "@GV.T1_6_B3")
            Dim nomination As Form = Pick(s, "Stream-1(AGA-3)>Control>Nomination")
            ShowsAndApplies(nomination, "T22", "@GV.T1_46_22", "4.5")
            Toggles(nomination, "B2", "@GV.T1_46_B2")
            SetsClock(Pick(s, "Stream-1(AGA-3)>Clock>View"))
            ShowsAndApplies(Pick(s, "Stream-2(AGA-7)>Meter>Error Curve"), "T20", "@GV.T2_32_20", "5.5")
            ShowsAndApplies(Pick(s, "Stream-2(AGA-7)>Meter>Keypad"), "T9", "@GV.T2_19_9", "6.5")
            ShowsAndApplies(Assert.IsType(Of frmTeleTotalizer)(Pick(s, "Stream-2(AGA-7)>Meter>Totalizer")), "T104", "@GV.T2_18_104")
            s.Close()
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub UsPagesShowTheRtuAndWriteToIt()
        TestSupport.Reset()
        Using dev = StartBsap(AsMicroflow("bristol-us.txt"))
            Dim s As Form = OpenSession(True, True, 6, 1, "3", "7")
            Dim meter As Form = Pick(s, "Stream-1(AGA-3)>Meter>Flow Calculation")
            ShowsAndApplies(meter, "T3", "@GV.U1_14_3", "1.5")
            Assert.Equal("psi", Field(meter, "l8").Text)
            Toggles(meter, "B3", "@GV.U1_14_B3")
            Dim io As Form = Pick(s, "Stream-1(AGA-3)>Meter>I/O Configuration")
            ShowsAndApplies(io, "T3", "@GV.U1_2_3", "2.5")
            Toggles(io, "B1", "@GV.U1_2_B1")
            ShowsAndApplies(Pick(s, "Stream-2(AGA-7)>Meter>Flow Calculation"), "T17", "@GV.U2_15_17", "3.5")
            ' An on/off point of the unit's list with no row of its own (address 8) is passed over; the page opens.
            Scalar("DELETE FROM tAGAParameter WHERE fk_bristolTypeId = 6 AND SubTag = 14 AND RefNo = 2 AND Address = 8; SELECT 0")
            Toggles(Pick(s, "Stream-1(AGA-3)>Meter>Flow Calculation"), "B1", "@GV.U1_14_B1")
            s.Close()
        End Using
        Forms.RMISMain.Hide()
    End Sub

    <Fact>
    Public Sub ApplyAnsweredNoWritesNothingAndShowsTheRtuAgain()
        TestSupport.Reset()
        Using dev = StartBsap(StubFile("BsapDevice", "bristol.txt"))
            Dim s As Form = OpenSession(False, False, 5, 1, "3", "7")
            Dim pid As Form = Pick(s, "Stream-1(AGA-3)>Control>PID")
            Field(pid, "T1").Text = "9.5"
            TestSupport.Answer = DialogResult.No
            Click(pid, "btnApply")
            Assert.Equal({"Do you want to apply change?"}, TestSupport.Messages)
            Assert.Equal("6.001", Rtu("@GV.T1_6_1"))
            Assert.Equal("6.001", Field(pid, "T1").Text)
            s.Close()
        End Using
        Forms.RMISMain.Hide()
    End Sub
End Class
