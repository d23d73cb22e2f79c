' SKELETON (to be implemented): replacement for the MSComm serial ActiveX control.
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
        Public Property CommPort As Short
        Public Property Settings As String
        Public Property PortOpen As Boolean
        Public Property Input As Object
        Public Property Output As Object
        Public Property InBufferCount As Short
        Public Property OutBufferCount As Short
        Public Property InBufferSize As Short
        Public Property OutBufferSize As Short
        Public Property RTSEnable As Boolean
        Public Property DTREnable As Boolean
        Public Property EOFEnable As Boolean
        Public Property NullDiscard As Boolean
        Public Property InputMode As InputModeConstants
        Public Property Handshaking As HandshakeConstants
    End Class
End Namespace
