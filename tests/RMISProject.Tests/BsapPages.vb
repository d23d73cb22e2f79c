Imports System.IO

''' <summary>
''' What the BSAP page tests (BsapPageTests, UsPagesTests) share: a session window opened as a
''' connect leaves it, its tree pages picked, the RTU's points read by address from the BSAP
''' stand-in, and the pages' Apply and on/off buttons.
''' </summary>
Public Module BsapPages

    ''' <summary>A stand-in data file as a MicroFlow unit answers it (replies start at DLE, no leading byte).</summary>
    Public Function AsMicroflow(ByVal name As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "microflow-" & name)
        IO.File.WriteAllText(file, IO.File.ReadAllText(StubFile("BsapDevice", name)).Replace("microflow|no", "microflow|yes"))
        Return file
    End Function

    ''' <summary>
    ''' The session window as Search Node (node 999999) or the node directory leaves it once the RTU
    ''' answered (collectNodeInfo, GetRTUVar): port open, product, streams and their AGA STRn rows.
    ''' </summary>
    Public Function OpenSession(ByVal microflow As Boolean, ByVal us As Boolean, ByVal product As Integer, ByVal node As Integer, ByVal ParamArray agas() As String) As Form
        RMISMain.objComm.CommPort = 1
        RMISMain.objComm.Settings = "9600,N,8,1"
        If Not RMISMain.objComm.PortOpen Then RMISMain.objComm.PortOpen = True
        common.connected = True
        common.NodeId = node
        common.NodeName = "RTU-1"
        common.G_IsAdmin = True
        common.wait_time = 100
        common.Precision = 4
        BSAPCommon.slaveaddress = "1"
        BSAPCommon.MICROFLOW = microflow
        BSAPCommon.IsUs = us
        BSAPCommon.IsSMS = Not us
        BSAPCommon.BristolType = product
        BSAPCommon.no_of_stream = agas.Length
        common.DTSpecial = New DataTable
        For Each col As String In {"Address", "SignalName", "Value", "MSD", "Unit", "DataType", "OnText", "OffText", "DefSignal", "Desc"}
            common.DTSpecial.Columns.Add(col)
        Next
        common.DTSpecial.Rows.Add(0)
        For i As Integer = 0 To agas.Length - 1
            BSAPCommon.Aga_stream(i) = agas(i)
            common.DTSpecial.Rows.Add(i + 1, "", agas(i), 0, "", "", "", "", "", If(us, "US ", "") & "AGA STR" & (i + 1))
        Next
        Forms.RMISMain.Show()
        Dim session As Form = If(us, CType(Forms.frmusBSAPMain, Form), Forms.frmBSAPMain)
        session.MdiParent = Forms.RMISMain
        session.Show()
        Return session
    End Function

    ''' <summary>Selects the tree node at a path ("Stream-1(AGA-3)>Meter>Setup") as a click does; returns the page shown.</summary>
    Public Function Pick(ByVal session As Form, ByVal path As String) As Form
        Dim tree As TreeView = CType(Field(session, "trvNode"), TreeView)
        Dim nodes As TreeNodeCollection = tree.Nodes(0).Nodes
        Dim node As TreeNode = Nothing
        For Each text As String In path.Split(">"c)
            node = nodes.Cast(Of TreeNode).First(Function(n) n.Text = text)
            nodes = node.Nodes
        Next
        tree.SelectedNode = node
        Pump(200)
        Return Field(session, "PnlLoad").Controls.OfType(Of Form).Single()
    End Function

    ''' <summary>Closes the session; a Search Node session then asks whether to save the node: no.</summary>
    Public Sub CloseSession(ByVal session As Form)
        TestSupport.Answer = DialogResult.No
        session.Close()
        TestSupport.Answer = DialogResult.Yes
    End Sub

    ''' <summary>An RTU signal's value, read by address as the pages read a point back.</summary>
    Public Function Rtu(ByVal signal As String) As String
        Dim msd As Integer = (From f In {"bristol.txt", "bristol-us.txt"} From l In IO.File.ReadAllLines(StubFile("BsapDevice", f))
                              Where l.StartsWith("signal|" & signal & "|") Select CInt(l.Split("|"c)(2))).First()
        Dim reply As String = RMISMain.objComm.Input
        RMISMain.objComm.Output = New BSAP().get_by_address(1, msd)
        reply = ""
        PumpUntil(Function()
                      reply &= RMISMain.objComm.Input
                      Return Len(reply) > 18
                  End Function, 5000)
        Pump(100)
        Return Forms.frmBSAPMain.MagnifyAddressResponse(Replace(reply & RMISMain.objComm.Input, Chr(BSAPCommon.DLE) & Chr(BSAPCommon.DLE), Chr(BSAPCommon.DLE)))
    End Function

    ''' <summary>The page shows the RTU's value in a field; a new value applied reaches the RTU and the page reads it back.</summary>
    Public Sub ShowsAndApplies(ByVal page As Form, ByVal name As String, ByVal signal As String, Optional ByVal value As String = Nothing)
        Dim box As Control = Field(page, name)
        Assert.Equal(Rtu(signal), box.Text)
        If value Is Nothing Then Return
        box.Text = value
        TestSupport.Messages.Clear()
        Click(page, "btnApply")
        Assert.Equal({"Do you want to apply change?", "Changed"}, TestSupport.Messages)
        Assert.Equal(value, Rtu(signal))
        Assert.Equal(value, box.Text)
    End Sub

    ''' <summary>An on/off button offers the other state; Ok writes it to the point and shows the state read back.</summary>
    Public Sub Toggles(ByVal page As Form, ByVal name As String, ByVal signal As String)
        Dim button As Button = CType(Field(page, name), Button)
        Dim was As String = Rtu(signal)
        button.PerformClick()
        Dim choice As ComboBox = CType(Field(page, "cmbValue"), ComboBox)
        choice.SelectedIndex = If(was = "1", 1, 0)
        Dim expected As String = CStr(choice.SelectedItem)
        Click(page, "btnOk")
        Assert.Equal(If(was = "1", "0", "1"), Rtu(signal))
        Assert.Equal(expected, button.Text)
    End Sub
End Module
