' Replacement for the MSChart ActiveX control (AxMSChart20Lib, MSChart20Lib): the members the program
' calls, drawing the chart data with ZedGraph.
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

    ''' <summary>The plot area: its axes and its series.</summary>
    Public Class Plot
        Private ReadOnly axes As New Dictionary(Of Integer, Axis)
        Friend ReadOnly Owner As AxMSChart20Lib.AxMSChart
        Public ReadOnly Property SeriesCollection As SeriesCollection

        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart)
            Me.Owner = owner
            SeriesCollection = New SeriesCollection(owner)
        End Sub

        Public ReadOnly Property Axis(ByVal axisId As VtChAxisId) As Axis
            Get
                If Not axes.ContainsKey(axisId) Then axes(axisId) = New Axis(Owner, axisId)
                Return axes(axisId)
            End Get
        End Property
    End Class

    Public Class Axis
        Public ReadOnly Property AxisTitle As AxisTitle
        Public ReadOnly Property AxisScale As AxisScale
        Public ReadOnly Property ValueScale As ValueScale

        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal id As VtChAxisId)
            AxisTitle = New AxisTitle(owner)
            AxisScale = New AxisScale(owner)
            ValueScale = New ValueScale(owner, id)
        End Sub
    End Class

    Public Class AxisTitle
        Private ReadOnly owner As AxMSChart20Lib.AxMSChart
        Private titleText As String = ""
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart)
            Me.owner = owner
        End Sub
        Public Property Text As String
            Get
                Return titleText
            End Get
            Set(ByVal value As String)
                titleText = value
                owner.Draw()
            End Set
        End Property
    End Class

    Public Class AxisScale
        Private ReadOnly owner As AxMSChart20Lib.AxMSChart
        Private hidden As Boolean
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart)
            Me.owner = owner
        End Sub
        Public Property Hide As Boolean
            Get
                Return hidden
            End Get
            Set(ByVal value As Boolean)
                hidden = value
                owner.Draw()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Scale of a value axis. While Auto is set the getters give the scale the chart chose; setting
    ''' Minimum or Maximum turns Auto off, as in the control. Divisions are counts: MajorDivision
    ''' parts between Minimum and Maximum, MinorDivision parts in each major one. The X axis of a
    ''' 2D chart shows categories, so its value scale is kept but not drawn.
    ''' </summary>
    Public Class ValueScale
        Private ReadOnly owner As AxMSChart20Lib.AxMSChart
        Private ReadOnly id As VtChAxisId
        Private isAuto As Boolean = True
        Private min As Double = 0, max As Double = 100
        Private major As Short = 10, minor As Short = 2

        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal id As VtChAxisId)
            Me.owner = owner
            Me.id = id
        End Sub

        Private ReadOnly Property Drawn As ZedGraph.Scale
            Get
                If isAuto AndAlso id = VtChAxisId.VtChAxisIdY Then Return owner.Pane.YAxis.Scale
                Return Nothing
            End Get
        End Property

        Public Property Auto As Boolean
            Get
                Return isAuto
            End Get
            Set(ByVal value As Boolean)
                isAuto = value
                owner.Draw()
            End Set
        End Property
        Public Property Minimum As Double
            Get
                If Drawn IsNot Nothing Then Return Drawn.Min
                Return min
            End Get
            Set(ByVal value As Double)
                min = value
                isAuto = False
                owner.Draw()
            End Set
        End Property
        Public Property Maximum As Double
            Get
                If Drawn IsNot Nothing Then Return Drawn.Max
                Return max
            End Get
            Set(ByVal value As Double)
                max = value
                isAuto = False
                owner.Draw()
            End Set
        End Property
        Public Property MajorDivision As Short
            Get
                If Drawn IsNot Nothing AndAlso Drawn.MajorStep > 0 Then Return CShort(Math.Round((Drawn.Max - Drawn.Min) / Drawn.MajorStep))
                Return major
            End Get
            Set(ByVal value As Short)
                major = value
                owner.Draw()
            End Set
        End Property
        Public Property MinorDivision As Short
            Get
                If Drawn IsNot Nothing AndAlso Drawn.MinorStep > 0 Then Return CShort(Math.Round(Drawn.MajorStep / Drawn.MinorStep))
                Return minor
            End Get
            Set(ByVal value As Short)
                minor = value
                owner.Draw()
            End Set
        End Property

        Friend Sub Apply(ByVal scale As ZedGraph.Scale)
            scale.MinAuto = isAuto : scale.MaxAuto = isAuto
            scale.MajorStepAuto = isAuto : scale.MinorStepAuto = isAuto
            If isAuto Then Exit Sub
            scale.Min = min
            scale.Max = max
            If major > 0 Then scale.MajorStep = (max - min) / major
            If minor > 0 Then scale.MinorStep = scale.MajorStep / minor
        End Sub
    End Class

    Public Class SeriesCollection
        Private ReadOnly owner As AxMSChart20Lib.AxMSChart
        Private ReadOnly list As New Dictionary(Of Integer, Series)
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart)
            Me.owner = owner
        End Sub
        ''' <summary>Series are numbered from 1.</summary>
        Public ReadOnly Property Item(ByVal index As Integer) As Series
            Get
                If Not list.ContainsKey(index) Then list(index) = New Series(owner, index)
                Return list(index)
            End Get
        End Property
    End Class

    Public Class Series
        Public ReadOnly Property DataPoints As DataPoints
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal index As Integer)
            DataPoints = New DataPoints(owner, index)
        End Sub
    End Class

    Public Class DataPoints
        Private ReadOnly all As DataPoint
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal series As Integer)
            all = New DataPoint(owner, series)
        End Sub
        ''' <summary>Index -1 addresses every point of the series (the only index the program uses).</summary>
        Public ReadOnly Property Item(ByVal index As Integer) As DataPoint
            Get
                ' Any index returns the same whole-series point, so styling one point recolours
                ' the entire series; the control addresses a single data point by its number and
                ' every point only through -1.
                Return all
            End Get
        End Property
    End Class

    Public Class DataPoint
        Public ReadOnly Property Brush As Brush
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal series As Integer)
            Brush = New Brush(owner, series)
        End Sub
    End Class

    Public Class Brush
        Public ReadOnly Property FillColor As VtColor
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal series As Integer)
            FillColor = New VtColor(owner, series)
        End Sub
    End Class

    ''' <summary>Fill colour of a series; the default comes from the chart's palette.</summary>
    Public Class VtColor
        Private ReadOnly owner As AxMSChart20Lib.AxMSChart
        Private r, g, b As Short
        Friend Sub New(ByVal owner As AxMSChart20Lib.AxMSChart, ByVal series As Integer)
            Me.owner = owner
            Dim c As Color = AxMSChart20Lib.AxMSChart.DefaultColor(series)
            r = c.R : g = c.G : b = c.B
        End Sub
        Friend ReadOnly Property Value As Color
            Get
                Return Color.FromArgb(r, g, b)
            End Get
        End Property
        Public Property Red As Short
            Get
                Return r
            End Get
            Set(ByVal value As Short)
                r = value
                owner.Draw()
            End Set
        End Property
        Public Property Green As Short
            Get
                Return g
            End Get
            Set(ByVal value As Short)
                g = value
                owner.Draw()
            End Set
        End Property
        Public Property Blue As Short
            Get
                Return b
            End Get
            Set(ByVal value As Short)
                b = value
                owner.Draw()
            End Set
        End Property
    End Class
End Namespace

Namespace AxMSChart20Lib
    Public Class _DMSChartEvents_MouseMoveEvent
        Public button As Short, shift As Short, x As Integer, y As Integer
        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class
    Public Delegate Sub _DMSChartEvents_MouseMoveEventHandler(ByVal sender As Object, ByVal e As _DMSChartEvents_MouseMoveEvent)
    Public Class _DMSChartEvents_PointSelectedEvent
        Public series As Short, dataPoint As Short, mouseFlags As Short, cancel As Short
        Public Sub New(ByVal series As Short, ByVal dataPoint As Short, ByVal mouseFlags As Short, ByVal cancel As Short)
            Me.series = series : Me.dataPoint = dataPoint : Me.mouseFlags = mouseFlags : Me.cancel = cancel
        End Sub
    End Class
    Public Delegate Sub _DMSChartEvents_PointSelectedEventHandler(ByVal sender As Object, ByVal e As _DMSChartEvents_PointSelectedEvent)

    ''' <summary>
    ''' The chart control. ChartData takes a two-dimensional array as the control does: column 0
    ''' holds the row (category) labels, each further column is a series; a row 0 whose value
    ''' cells are not numbers holds the series titles. Empty or non-numeric values are gaps.
    ''' </summary>
    Public Class AxMSChart
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly graph As New ZedGraph.ZedGraphControl
        Private data As Array
        Private kind As MSChart20Lib.VtChChartType = MSChart20Lib.VtChChartType.VtChChartType2dBar

        Public Event MouseMoveEvent As _DMSChartEvents_MouseMoveEventHandler
        Public Event PointSelected As _DMSChartEvents_PointSelectedEventHandler
        ''' <summary>
        ''' Only stored: the saved designer state is never applied, whereas AxHost restores the
        ''' control's persisted properties from it.
        ''' </summary>
        Public Property OcxState As System.Windows.Forms.AxHost.State
        ''' <summary>
        ''' Only stored and never read by Draw, so assigning a source leaves the chart unchanged;
        ''' the control draws from a bound data source.
        ''' </summary>
        Public Property DataSource As Object
        Public ReadOnly Property Plot As MSChart20Lib.Plot

        Public Sub New()
            Plot = New MSChart20Lib.Plot(Me)
            graph.Dock = DockStyle.Fill
            graph.IsShowContextMenu = False
            graph.IsEnableZoom = False
            graph.IsEnableHPan = False
            graph.IsEnableVPan = False
            graph.GraphPane.Title.IsVisible = False
            graph.GraphPane.Legend.IsVisible = False
            graph.GraphPane.XAxis.Title.Text = ""
            graph.GraphPane.YAxis.Title.Text = ""
            Controls.Add(graph)
            AddHandler graph.MouseMove, AddressOf Graph_MouseMove
            AddHandler graph.MouseClick, AddressOf Graph_MouseClick
        End Sub

        Friend ReadOnly Property Pane As ZedGraph.GraphPane
            Get
                Return graph.GraphPane
            End Get
        End Property

        Friend Shared Function DefaultColor(ByVal series As Integer) As Color
            Dim palette() As Color = {Color.RoyalBlue, Color.Firebrick, Color.ForestGreen, Color.Goldenrod, Color.MediumPurple}
            Return palette((Math.Max(series, 1) - 1) Mod palette.Length)
        End Function

        Public Property ChartData As Object
            Get
                Return data
            End Get
            Set(ByVal value As Object)
                data = CType(value, Array)
                Draw()
            End Set
        End Property

        Public Property chartType As MSChart20Lib.VtChChartType
            Get
                Return kind
            End Get
            Set(ByVal value As MSChart20Lib.VtChChartType)
                kind = value
                Draw()
            End Set
        End Property

        ''' <summary>Copies the chart's picture to the clipboard.</summary>
        Public Sub EditCopy()
            Dim picture As Image = graph.GraphPane.GetImage(Math.Max(Width, 1), Math.Max(Height, 1), 96)
            ' Puts a 96-dpi bitmap of the pane on the clipboard, whereas the control copies a
            ' Windows metafile of the chart together with its data.
            Clipboard.SetDataObject(New DataObject(DataFormats.Bitmap, picture), True)
        End Sub

        Private Shared Function Cell(ByVal values As Array, ByVal row As Integer, ByVal col As Integer) As String
            Dim v As Object = values.GetValue(row + values.GetLowerBound(0), col + values.GetLowerBound(1))
            If v Is Nothing Then Return ""
            Return CStr(v)
        End Function

        ''' <summary>Redraws the chart from the data, chart type and plot settings.</summary>
        Friend Sub Draw()
            Dim p As ZedGraph.GraphPane = graph.GraphPane
            p.CurveList.Clear()
            p.XAxis.Title.Text = Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text
            p.YAxis.Title.Text = Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisTitle.Text
            p.XAxis.Scale.IsVisible = Not Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisScale.Hide
            p.YAxis.Scale.IsVisible = Not Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisScale.Hide
            p.XAxis.Type = ZedGraph.AxisType.Text
            Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Apply(p.YAxis.Scale)

            If data IsNot Nothing AndAlso data.Rank = 2 Then
                Dim rows As Integer = data.GetLength(0), cols As Integer = data.GetLength(1)
                ' Column 0 is taken as row labels whenever there are two or more columns, even if
                ' it holds numbers; the control uses the first column as labels only when it holds
                ' strings.
                Dim labelCol As Integer = If(cols > 1, 1, 0)
                Dim firstRow As Integer = 0
                If rows > 0 AndAlso cols > 1 AndAlso Cell(data, 0, 1) <> "" AndAlso Not IsNumeric(Cell(data, 0, 1)) Then firstRow = 1
                Dim labels(rows - firstRow - 1) As String
                For r As Integer = firstRow To rows - 1
                    labels(r - firstRow) = If(labelCol = 1, Cell(data, r, 0), CStr(r - firstRow + 1))
                Next
                p.XAxis.Scale.TextLabels = labels
                For c As Integer = labelCol To cols - 1
                    Dim values(rows - firstRow - 1) As Double
                    For r As Integer = firstRow To rows - 1
                        Dim text As String = Cell(data, r, c)
                        values(r - firstRow) = If(IsNumeric(text), CDbl(text), ZedGraph.PointPair.Missing)
                    Next
                    Dim s As Integer = c - labelCol + 1
                    Dim title As String = If(firstRow = 1, Cell(data, 0, c), "")
                    Dim colour As Color = Plot.SeriesCollection.Item(s).DataPoints.Item(-1).Brush.FillColor.Value
                    If kind = MSChart20Lib.VtChChartType.VtChChartType2dLine Then
                        p.AddCurve(title, Nothing, values, colour, ZedGraph.SymbolType.None)
                    Else
                        p.AddBar(title, Nothing, values, colour).Bar.Fill = New ZedGraph.Fill(colour)
                    End If
                Next
            End If
            graph.AxisChange()
            graph.Invalidate()
        End Sub

        Private Sub Graph_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent MouseMoveEvent(Me, New _DMSChartEvents_MouseMoveEvent(CShort(ButtonOf(e.Button)), CShort(Control.ModifierKeys \ Keys.Shift), e.X, e.Y))
        End Sub

        Private Sub Graph_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim curve As ZedGraph.CurveItem = Nothing
            Dim index As Integer
            If graph.GraphPane.FindNearestPoint(e.Location, curve, index) Then
                ' mouseFlags is always passed as 0, so handlers never see which keys were held,
                ' unlike the control, which reports them there; a cancel value set by a handler is
                ' not read back.
                RaiseEvent PointSelected(Me, New _DMSChartEvents_PointSelectedEvent(CShort(graph.GraphPane.CurveList.IndexOf(curve) + 1), CShort(index + 1), 0, 0))
            End If
        End Sub

        Private Shared Function ButtonOf(ByVal b As MouseButtons) As Integer
            Return If((b And MouseButtons.Left) <> 0, 1, 0) Or If((b And MouseButtons.Right) <> 0, 2, 0) Or If((b And MouseButtons.Middle) <> 0, 4, 0)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
