' Stand-in for the Crystal Reports engine (CrystalDecisions.*): a plain set of the types and members
' that CommonLib's CRTOPS.vb names, so that it compiles. It holds report tables and their logon
' settings; it connects to nothing and draws no report.

Namespace CrystalDecisions.Shared
    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Enum ReportObjectKind
        FieldObject
        TextObject
        SubreportObject
    End Enum

    Public Class ReportObject
        Public Property Kind As ReportObjectKind
    End Class

    Public Class SubreportObject
        Inherits ReportObject
        Public Property SubreportName As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New List(Of ReportObject)
    End Class

    Public Class Table
        Public Property Location As String = ""
        Public Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal info As CrystalDecisions.Shared.TableLogOnInfo)
            LogOnInfo = info
        End Sub

        ' No database is reached: a table tests as connected when it has a server to go to.
        Public Function TestConnectivity() As Boolean
            Return Not String.IsNullOrEmpty(LogOnInfo.ConnectionInfo.ServerName)
        End Function
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class ReportDocument
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property Database As New Database
        Private ReadOnly subreports As New Dictionary(Of String, ReportDocument)

        Public Function OpenSubreport(ByVal name As String) As ReportDocument
            If Not subreports.ContainsKey(name) Then subreports(name) = New ReportDocument
            Return subreports(name)
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowZoomButton As Boolean = True
        Public Property ShowTextSearchButton As Boolean = True
        Public Property ShowPrintButton As Boolean = True
    End Class
End Namespace
