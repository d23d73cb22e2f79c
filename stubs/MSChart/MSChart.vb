' SKELETON (to be implemented): replacement for the MSChart ActiveX control.
Namespace MSChart20Lib
    Public Enum VtChChartType
        VtChChartType2dBar = 1
        VtChChartType2dLine = 3
    End Enum
    Public Enum VtChAxisId
        VtChAxisIdX = 0
        VtChAxisIdY = 1
    End Enum
    Public Enum VtChPartType
        VtChPartTypeChart = 0
    End Enum
End Namespace
Namespace AxMSChart20Lib
    Public Class _DMSChartEvents_MouseMoveEvent
        Public button As Short, shift As Short, x As Integer, y As Integer
    End Class
    Public Delegate Sub _DMSChartEvents_MouseMoveEventHandler(ByVal sender As Object, ByVal e As _DMSChartEvents_MouseMoveEvent)
    Public Class _DMSChartEvents_PointSelectedEvent
        Public series As Short, dataPoint As Short, mouseFlags As Short, cancel As Short
    End Class
    Public Delegate Sub _DMSChartEvents_PointSelectedEventHandler(ByVal sender As Object, ByVal e As _DMSChartEvents_PointSelectedEvent)
    Public Class AxMSChart
        Inherits System.Windows.Forms.Control
        Public Event MouseMoveEvent As _DMSChartEvents_MouseMoveEventHandler
        Public Event PointSelected As _DMSChartEvents_PointSelectedEventHandler
        Public Property OcxState As Object
        Public Property DataSource As Object
        Public Property ChartData As Object
        Public Property chartType As MSChart20Lib.VtChChartType
        Public Property Plot As Object
        Public Sub EditCopy()
        End Sub
    End Class
End Namespace
