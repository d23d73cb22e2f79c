''' <summary>
''' Holds shared numeric codes and name strings in four groups: operation IDs, point type numbers,
''' table names and query names. Callers read the fields through the class itself, since every
''' member is Shared and no instance is needed. The fields are Shared variables rather than Const,
''' so any assignment to one changes the value every later reader sees. The numeric groups overlap:
''' 17 is both OpLogin and PtSFT, 6 is both OpConfiguration and PtPID407, and 8 is both OpWriteClock
''' and PtHistory, so a number only has meaning together with the group it came from.
''' </summary>
Public Class Constants

    'Operation ID
    Public Shared OpLogin As Integer = 17
    ''' <summary>
    ''' No two operation fields share a number. The multi-item pair sits side by side, with read at
    ''' 180 and write at 181, while the single-item pair uses 167 for read and 165 for config.
    ''' </summary>
    Public Shared OpConfiguration As Integer = 6
    Public Shared OpMultiRead As Integer = 180
    Public Shared OpSingleRead As Integer = 167
    Public Shared OpSingleConfig As Integer = 165
    Public Shared OpMultiWrite As Integer = 181
    Public Shared OpWriteClock As Integer = 8
    Public Shared OpHistoryPointer As Integer = 120
    ''' <summary>
    ''' The history operations run from 105 to 130 but not in field order: minutely is 126, tag is
    ''' 107, hourly/daily is 130 and min/max is 105.
    ''' </summary>
    Public Shared OpMinutelyHistory As Integer = 126
    Public Shared OpHistoryTag As Integer = 107
    Public Shared OpHourlyDailyHistory As Integer = 130
    Public Shared OpMinMaxHistory As Integer = 105
    Public Shared OpEvents As Integer = 122
    Public Shared OpAlarms As Integer = 121

    'object type pointid
    Public Shared Version As String = "-v11.0"
    ''' <summary>
    ''' No two point type fields share a number. Each 407-suffixed field differs from its unsuffixed
    ''' partner: PtMR is 46 but PTMR407 is 41, and PtPID is 48 but PtPID407 is 6. Picking the wrong
    ''' field of a pair therefore yields a different type number.
    ''' </summary>
    Public Shared PtDiagnostic As Integer = 20
    Public Shared PtSystemVar As Integer = 15
    Public Shared PtAI As Integer = 3
    Public Shared PtAO As Integer = 4
    Public Shared PtDI As Integer = 1
    Public Shared PtDO As Integer = 2
    Public Shared PtPI As Integer = 5
    Public Shared PtMR As Integer = 46
    Public Shared PtMRV As Integer = 47
    Public Shared PTMR407 As Integer = 41
    Public Shared PtMRV407 As Integer = 7
    Public Shared PtMV1 As Integer = 10
    Public Shared PtMV2 As Integer = 42
    Public Shared PtMVS As Integer = 40
    Public Shared PtSFT As Integer = 17
    Public Shared PtPID As Integer = 48
    Public Shared PtPID407 As Integer = 6
    Public Shared PtClock As Integer = 12
    Public Shared PtSysFlag As Integer = 13
    Public Shared PtHistory As Integer = 8
    ''' <summary>
    ''' PtExtendedHistory at 86 is its own number and is not derived from PtHistory at 8.
    ''' </summary>
    Public Shared PtExtendedHistory As Integer = 86
    'Table Name
    Public Shared TBLMAKE As String = "tMake"
    ''' <summary>
    ''' The table strings keep their own casing and prefixes, which do not follow the field names.
    ''' Most start with a lowercase t, but TBLSTUD holds "stud" and TBLLOGGEN uses an underscore.
    ''' </summary>
    Public Shared TBLPROTOCOL As String = "tProtocol"
    Public Shared TBLROCNODEOPPARA As String = "tRocNodeOpPara"
    Public Shared TBLROCNODEPOINTPARA As String = "tROCNodePointPara"
    Public Shared TBLROCPARAMETERS As String = "tROCParameters"
    Public Shared TBLROCLOGICNUMBER As String = "tROCLogicNumber"
    Public Shared TBLAGAPARAMETER As String = "tAGAParameter"
    Public Shared TBLAGA As String = "tAga"
    Public Shared TBLCOMMUNICATION As String = "tCommunication"
    Public Shared TBLMODEM As String = "tModem"
    Public Shared TBLBAUDRATE As String = "tBaudrate"
    Public Shared TBLNODE As String = "tNode"
    Public Shared TBLSTUD As String = "stud"
    Public Shared TBLROCEXISTIOLOGICNUM As String = "tROCExistIOLogicNum"
    Public Shared TBLROCTYPES As String = "tRocTypes"
    Public Shared TBLSYSTEMERRORLOG As String = "tSystemErrorLog"
    Public Shared TBLSTREAM As String = "tStream"
    Public Shared TBLBRISTOLPARAMETER As String = "tBristolParameter"
    Public Shared TBLBRISTOLPRODUCT As String = "tBristolProduct"
    Public Shared TBLROCEVENTPOINTTYPES As String = "tROCEventPointTypes"
    Public Shared TBLROCNIBBLE As String = "tROCNibble"
    Public Shared TBLRIGHTS As String = "tRights"
    Public Shared TBLUSER As String = "tUser"
    Public Shared TBLUSERRIGHT As String = "tUserRight"
    Public Shared TBLROCNODEPOINTUPDATE As String = "tRocNodePointUpdate"
    Public Shared TBLROCNODEPOINTINSERT As String = "tRocNodePointInsert"
    Public Shared TBLROCCOLUMNHEADER As String = "tROCColumnHeader"
    Public Shared TBLROCTIMESTAMP As String = "tROCTimeStamp"
    Public Shared TBLROCDATA As String = "tROCData"
    Public Shared TBLLOGGEN As String = "tlog_gen"
    Public Shared TBLBSAPUNITS As String = "tBsapUnits"
    Public Shared TBLLICSTRORE As String = "tLicenseStore"
    Public Shared TBLSPECIALPARAMETER As String = "tSpecialParameter"
    Public Shared TBLSPECIALLIST As String = "tSpecialList"
    Public Shared TBLMAXSPECIALLIst As String = "tmaxSpecialList"
    Public Shared TBLSPECIALLISTPARAMETER As String = "tSpecialListParameter"

    'Query

    Public Shared QEVENTFORMAT As String = "q_EventFormat"
    ''' <summary>
    ''' Query strings mix two prefixes, q_ and a plain q, and the field name does not show which one
    ''' applies. A value therefore cannot be built from its field name; QCOLUMNHEADER1, for one,
    ''' holds qColumnHeader without the 1.
    ''' </summary>
    Public Shared QEVENTPARAMETER As String = "q_EventParameter"
    Public Shared QPOINTPARALENGTH As String = "q_point_para_length"
    Public Shared QOPPARALENGTH As String = "q_op_paralengh"
    Public Shared QPHYSICALIO As String = "qPhysicalIO"
    Public Shared QIOPARALENGTH As String = "qIOParaLength"
    Public Shared QBRISTOLPRODUCT As String = "qBristolProduct"
    Public Shared QROCPRODUCT As String = "qRocProduct"
    Public Shared QGETPARAMETER As String = "q_getParameter"
    Public Shared QGETNODEINFO As String = "q_getNodeInfo"
    Public Shared QGETIO As String = "q_getIO"
    Public Shared QTLP As String = "q_TLP"
    Public Shared QPOINTTYPE As String = "q_PointType"
    Public Shared QGETPARAMETERSYSTEM As String = "q_getParameter_System"
    Public Shared QAGA3 As String = "qAGA3"
    Public Shared QAGA7 As String = "qAGA7"
    Public Shared QAGA9 As String = "qAGA9"
    Public Shared QAGA11 As String = "qAGA11"
    Public Shared QNODE As String = "qNode"
    Public Shared QGETHISTORYPOINTS As String = "qGetHistoryPoints"
    Public Shared QALARMS As String = "qAlarm"
    Public Shared QBOOLEANONOFF As String = "q_BooleanOnOff"
    Public Shared QARCHIVEPOINTDEFINITION As String = "qArchivePointDefinition"
    Public Shared QUSERRIGHT As String = "qUserRight"
    Public Shared QCOLUMNHEADER1 As String = "qColumnHeader"
    Public Shared QHISTORICALDATA As String = "qHistoricalData"
    Public Shared QGRAPHDATA As String = "qGraphData"
    Public Shared QGRAPHMAXDATA As String = "qGraphMaxData"
    Public Shared QDELETEHISTORYDATA As String = "qDeleteHisoryData"
    Public Shared QUNASSIGNPARAMETER As String = "qUnassignParameter"
    Public Shared QASSIGNPARAMETER As String = "qAssignParameter"


    ''' <summary>
    ''' These last three query names all use the plain q prefix with no underscore.
    ''' </summary>
    Public Shared QSPECIALLISTPARANAME As String = "qSpecialListParaName"
    Public Shared QMAXTIME As String = "qMaxTime"
    Public Shared QGETBRISTOLPRODNAME As String = "qGetBristolProdName"
End Class
