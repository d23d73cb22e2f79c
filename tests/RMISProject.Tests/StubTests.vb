' The replacements under stubs/, as the program's own code calls them: the serial port, the log
' file, the machine id and the form resources (the help documents and the About picture are
' checked in MainWindowTests).
Public Class StubTests

    <Fact>
    Public Sub SerialPortMovesEveryByteBothWaysAndFailsAsTheCodeExpects()
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim comm As MSCommLib.MSComm = RMISMain.objComm
        Try
            TestSupport.SetPort(3, "127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
            comm.CommPort = 3
            comm.PortOpen = True
            Using peer As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                Dim all As String = ""
                Dim bytes(255) As Byte
                For i As Integer = 0 To 255
                    all &= Chr(i)
                    bytes(i) = CByte(i)
                Next
                ' Out: each character goes as the one byte Asc gives.
                comm.Output = all
                Dim got(255) As Byte
                Dim n As Integer = 0
                Do While n < 256
                    n += peer.GetStream.Read(got, n, 256 - n)
                Loop
                Assert.Equal(bytes, got)
                ' In: each byte comes back as the character Chr gives.
                peer.GetStream.Write(bytes, 0, 256)
                Assert.True(TestSupport.PumpUntil(Function() comm.InBufferCount = 256, 5000))
                Assert.Equal(all, comm.Input)
                Assert.Equal(0, comm.InBufferCount)
            End Using
            ' A second open is "Port already open" (8005): frmNodeDirectory tells it by this text.
            Dim twice As Runtime.InteropServices.COMException = Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() comm.PortOpen = True)
            Assert.Equal("Exception from HRESULT: 0x800A1F45", twice.Message)
            comm.PortOpen = False
            ' Nothing listening: the open throws, as the callers' Catch paths expect.
            listener.Stop()
            Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() comm.PortOpen = True)
            Assert.False(comm.PortOpen)
        Finally
            listener.Stop()
            If comm.PortOpen Then comm.PortOpen = False
        End Try
    End Sub

    <Fact>
    Public Sub WriteLogAppendsEachLineThroughTheFileSystemObject()
        If IO.File.Exists(common.LOG_FILENAME) Then IO.File.Delete(common.LOG_FILENAME)
        common.Write_Log("first")
        common.Write_Log("second")
        ' The line carries its own Chr(13) before WriteLine's end of line.
        Assert.Equal("first" & vbCr & vbCrLf & "second" & vbCr & vbCrLf, IO.File.ReadAllText(common.LOG_FILENAME))
    End Sub

    <Fact>
    Public Sub MachineIdGivesThisMachinesOwnStableValues()
        Dim disk As String = MachineId.getid()
        Dim cpu As String = MachineId.GetProcessId()
        Assert.NotEqual("", disk)
        Assert.Matches("^[0-9A-F]{16}$", cpu)
        Assert.Equal(Environment.MachineName, MachineId.GetComp())
        Assert.Equal(disk, MachineId.getid())
        Assert.Equal(cpu, MachineId.GetProcessId())
    End Sub

    <Fact>
    Public Sub EveryFormWithDesignerResourcesIsBuilt()
        ' InitializeComponent reads each form's keys from its embedded .resx; a missing key throws.
        Dim program As Reflection.Assembly = GetType(RMISMain).Assembly
        Dim names As New List(Of String)(program.GetManifestResourceNames())
        Dim built As Integer = 0
        For Each t As Type In program.GetTypes()
            If t.IsSubclassOf(GetType(Form)) AndAlso names.Contains(t.FullName & ".resources") Then
                Using frm As Form = CType(Activator.CreateInstance(t), Form)
                    built += 1
                End Using
            End If
        Next
        Assert.True(built >= 30, built & " forms")
    End Sub
End Class
