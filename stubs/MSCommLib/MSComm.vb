' Replacement for the MSComm serial ActiveX control (MSCommLib). Port n is the appSettings key "COMn"
' of the program's config: host:port (raw serial over TCP) or a serial device path.
Namespace MSCommLib
    Public Enum InputModeConstants
        comInputModeText = 0
        comInputModeBinary = 1
    End Enum
    Public Enum HandshakeConstants
        comNone = 0
        comXOnXoff = 1
        comRTS = 2
        comRTSXOnXOff = 3
    End Enum
    Public Class MSComm
        Private mCommPort As Short = 1
        Private mSettings As String = "9600,N,8,1"
        Private tcp As TcpClient
        Private serial As SerialPort

        ''' <summary>
        ''' InBufferSize and OutBufferSize are only stored and never given to the TCP or serial
        ''' link, unlike the control, where they size the receive and transmit buffers.
        ''' </summary>
        Public Property InBufferSize As Short = 1024
        Public Property OutBufferSize As Short = 512
        Public Property RTSEnable As Boolean
        Public Property DTREnable As Boolean
        ''' <summary>
        ''' EOFEnable is only stored, so received end-of-file characters pass through, while the
        ''' control stops input at one when it is set.
        ''' </summary>
        Public Property EOFEnable As Boolean
        Public Property NullDiscard As Boolean
        ''' <summary>
        ''' InputMode is only stored: Input always returns a string, whereas in binary mode the
        ''' control's Input returns a byte array.
        ''' </summary>
        Public Property InputMode As InputModeConstants
        Public Property Handshaking As HandshakeConstants

        ''' <summary>The COMn names the config sets, in its order.</summary>
        Public Shared Function GetPortNames() As String()
            Dim names As New List(Of String)
            For Each key As String In PortSettings.AllKeys
                If key Like "COM#*" AndAlso IsNumeric(Mid(key, 4)) Then names.Add(key)
            Next
            Return names.ToArray
        End Function

        Public Property CommPort As Short
            Get
                Return mCommPort
            End Get
            Set(ByVal value As Short)
                If PortOpen Then Fail(8000)
                mCommPort = value
            End Set
        End Property

        ''' <summary>Baud, parity, data bits, stop bits ("9600,N,8,1"); a TCP link carries none of them.</summary>
        Public Property Settings As String
            Get
                Return mSettings
            End Get
            Set(ByVal value As String)
                mSettings = value
                If serial IsNot Nothing Then ApplySettings()
            End Set
        End Property

        Public Property PortOpen As Boolean
            Get
                Return tcp IsNot Nothing OrElse serial IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If Not value Then
                    If tcp IsNot Nothing Then tcp.Close()
                    If serial IsNot Nothing Then serial.Close()
                    tcp = Nothing
                    serial = Nothing
                    Exit Property
                End If
                If PortOpen Then Fail(8005)
                Dim setting As KeyValueConfigurationElement = PortSettings()("COM" & mCommPort)
                If setting Is Nothing OrElse setting.Value = "" Then Fail(8002)
                Dim target As String = setting.Value
                Dim colon As Integer = target.LastIndexOf(":"c)
                Dim tcpPort As Integer
                Try
                    If colon > 0 AndAlso Integer.TryParse(target.Substring(colon + 1), tcpPort) Then
                        tcp = New TcpClient(target.Substring(0, colon), tcpPort)
                        tcp.NoDelay = True
                    Else
                        serial = New SerialPort(target)
                        ApplySettings()
                        serial.Open()
                    End If
                Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                    serial = Nothing
                    Fail(If(TypeOf ex Is UnauthorizedAccessException, 8005, 8002))
                End Try
            End Set
        End Property

        ''' <summary>Closes the port (Form2 calls it).</summary>
        Public Sub Close()
            PortOpen = False
        End Sub

        ''' <summary>Sends each character as the one byte that Asc gives for it.</summary>
        Public WriteOnly Property Output As String
            Set(ByVal value As String)
                Dim text As String = If(value, "")
                Dim bytes(text.Length - 1) As Byte
                For i As Integer = 0 To text.Length - 1
                    bytes(i) = CByte(Asc(text(i)))
                Next
                Link.Write(bytes, 0, bytes.Length)
            End Set
        End Property

        ''' <summary>Everything received so far, each byte as the character Chr gives for it; does not wait.</summary>
        Public ReadOnly Property Input As String
            Get
                Dim text As New StringBuilder
                Dim buffer(4095) As Byte
                Do While InBufferCount > 0
                    Dim count As Integer = Link.Read(buffer, 0, Math.Min(buffer.Length, InBufferCount))
                    For i As Integer = 0 To count - 1
                        If buffer(i) <> 0 OrElse Not NullDiscard Then text.Append(Chr(buffer(i)))
                    Next
                Loop
                Return text.ToString
            End Get
        End Property

        ''' <summary>Bytes waiting to be read; setting it to 0 discards them.</summary>
        Public Property InBufferCount As Short
            Get
                If tcp IsNot Nothing Then Return Math.Min(tcp.Available, Short.MaxValue)
                If serial IsNot Nothing Then Return Math.Min(serial.BytesToRead, Short.MaxValue)
                Fail(8018)
            End Get
            Set(ByVal value As Short)
                If value = 0 Then
                    Dim discarded As String = Input
                End If
            End Set
        End Property

        ''' <summary>Output is written straight through, so nothing is ever waiting to go.</summary>
        Public Property OutBufferCount As Short
            Get
                Return 0
            End Get
            Set(ByVal value As Short)
            End Set
        End Property

        Private ReadOnly Property Link As Stream
            Get
                If tcp IsNot Nothing Then Return tcp.GetStream
                If serial IsNot Nothing Then Return serial.BaseStream
                Fail(8018)
                Return Nothing
            End Get
        End Property

        ''' <summary>The appSettings of the program's config file, read anew each time so a changed port is seen.</summary>
        Private Shared Function PortSettings() As KeyValueConfigurationCollection
            Dim map As New ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
            Return ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None).AppSettings.Settings
        End Function

        Private Sub ApplySettings()
            Dim parts() As String = Split(mSettings, ",")
            serial.BaudRate = CInt(parts(0))
            serial.Parity = CType(InStr("NOEMS", UCase(parts(1))) - 1, Parity)
            serial.DataBits = CInt(parts(2))
            serial.StopBits = If(parts(3) = "1.5", StopBits.OnePointFive, CType(CInt(parts(3)), StopBits))
            serial.Handshake = CType(Handshaking, Handshake)
            serial.DtrEnable = DTREnable
            If Handshaking = HandshakeConstants.comNone OrElse Handshaking = HandshakeConstants.comXOnXoff Then serial.RtsEnable = RTSEnable
        End Sub

        ''' <summary>Raises MSComm error number code the way the control's errors reach .NET code.</summary>
        Private Shared Sub Fail(ByVal code As Integer)
            Dim hresult As Integer = &H800A0000 Or code
            Throw New COMException("Exception from HRESULT: 0x" & Hex(hresult), hresult)
        End Sub
    End Class
End Namespace
