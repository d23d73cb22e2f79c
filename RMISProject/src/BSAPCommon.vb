''' <summary>
''' Protocol constants plus Shared session state. Shared fields hold one value for the whole
''' process, so they carry only one session's state at a time.
''' </summary>
Public Class BSAPCommon

#Region "BSAP Protocol"

    ''' <summary>
    ''' DLE, SOH, STX and ETX have the ASCII control-code values of the same names.
    ''' </summary>
    Public Const DLE As Integer = &H10

    Public Const SOH As Integer = 1

    Public Const STX As Integer = 2

    Public Const ETX As Integer = 3

    Public Const BOFF As Integer = 0

    Public Const BON As Integer = 1

    ''' <summary>
    ''' RDLE to PCRC are distinct values from 1 to 6. Keep them distinct if any is changed.
    ''' </summary>
    Public Const RDLE As Integer = 1

    Public Const RSTX As Integer = 2

    Public Const RSOH As Integer = 3

    Public Const RMSG As Integer = 4

    Public Const TDLE As Integer = 5

    Public Const PCRC As Integer = 6

    Public Const POLY As Integer = &H8408

    Public Const POLL As Integer = &H85

    Public Const UPACK As Integer = &H8B

    Public Const ACK As Integer = &H86

    Public Const ACK_NODATA As Integer = &H87

    Public Const NAK As Integer = &H95

    Public Const DIAL_ACK As Integer = &H81

    ''' <summary>
    ''' This is negative, so it cannot equal any byte value from 0 to 255.
    ''' </summary>
    Public Const ERR_CODE As Integer = -1000

    Public Const PRI As Integer = &H10

    Public Shared crcres As Long

    Public Shared ser, crc_hi, crc_lo, state As Integer

    Public Shared seq_16_hi, seq_16_lo As Integer

    Public Shared version_hi, version_lo As Integer

    Public Shared NSB As Integer

    Public Shared Next_Add_Hi, Next_Add_Lo, End_Add_hi, End_Add_Lo As Integer

    Public Shared want_signal_name As Boolean

    Public Shared want_units As Boolean

    Public Shared want_logic As Boolean

    Public Shared pws As String

    Public Shared slaveaddress As String

    Public Shared BristolType As Integer

    Public Shared AgaType As String

    Public Shared ProgName As String

    Public Shared streamNo As Integer
    ''' <summary>
    ''' These Double counters start at 0 when the class is first used.
    ''' </summary>
    Public Shared GSEQ As Double = 0
    Public Shared ASEQ As Double = 0
    Public Shared RSEQ As Double = 0
    Public Shared OSEQ As Double = 0
    Public Shared NME As Double = 0
    Public Shared MIRIREN As Boolean = True
#End Region
    Public Shared IsUs As Boolean
    Public Shared no_of_stream As Integer = 1
    Public Shared IsSMS As Boolean
    ''' <summary>
    ''' An upper bound of 4 gives five entries, at indices 0 to 4.
    ''' </summary>
    Public Shared Aga_stream(4) As String
    Public Shared G_Response As String
    Public Shared CoilLst As Boolean = False
    Public Shared CoilLstChange As Boolean = False
    ''' <summary>
    ''' False for TeleCorrector and TeleFlow, True for the other Bristol products; set from the
    ''' node's product when a session starts.
    ''' </summary>
    Public Shared MICROFLOW As Boolean
    ''' <summary>
    ''' esc and A_DLE are the names the session code gives DLE where it collapses a doubled DLE.
    ''' </summary>
    Public Const esc As Integer = DLE
    Public Const A_DLE As Integer = DLE
End Class

''' <summary>
''' Tags of the session trees' group nodes, apart from the stream numbers that tag stream nodes;
''' numbers, as trvNode_AfterSelect reads a level-3 node's stream number from its grandparent's tag.
''' </summary>
Public Class CheckNode
    Public Const Util As Integer = -1
    Public Const Analysis As Integer = -2
    Public Const SMS As Integer = -3
End Class
