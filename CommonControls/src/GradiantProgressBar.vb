Imports System.Drawing.Drawing2D
''' <summary>
''' User control that paints a horizontal gradient bar from StartColor to EndColor on a cleared
''' background.
''' </summary>
Public Class GradiantProgressBar

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private xMinValue, xMaxValue, xValue As Integer
    Private xStartColor, xEndColor As Color

    ''' <summary>
    ''' Raised by the Minimum, Maximum and Value setters on every assignment, before the repaint,
    ''' even when the number is unchanged.
    ''' </summary>
    Public Event ValueChanged()
    '
    'Public properties for setting and getting the minimum,maximum,and value.
    '
    Public Property Minimum() As Integer
        Get
            Return xMinValue
        End Get
        Set(ByVal Value As Integer)
            xMinValue = Value
            RaiseEvent ValueChanged()
            UpdateGraphics()
        End Set
    End Property
    Public Property Maximum() As Integer
        Get
            Return xMaxValue
        End Get
        Set(ByVal Value As Integer)
            xMaxValue = Value
            RaiseEvent ValueChanged()
            UpdateGraphics()
        End Set
    End Property
    Public Property Value() As Integer
        Get
            Return xValue
        End Get
        Set(ByVal Value As Integer)
            xValue = Value
            RaiseEvent ValueChanged()
            UpdateGraphics()
        End Set
    End Property

    ''' <summary>
    ''' Setting a colour does not repaint. The new colour shows at the next paint, resize or range
    ''' change.
    ''' </summary>
    Public Property StartColor() As Color
        Get
            Return xStartColor
        End Get
        Set(ByVal Value As Color)
            xStartColor = Value
        End Set
    End Property
    Public Property EndColor() As Color
        Get
            Return xEndColor
        End Get
        Set(ByVal Value As Color)
            xEndColor = Value
        End Set
    End Property
    ''' <summary>
    ''' Draws on a fresh Graphics from CreateGraphics, so it can run from the setters and from
    ''' Resize outside a paint cycle.
    ''' </summary>
    Private Sub UpdateGraphics()
        Dim PaintBrush As LinearGradientBrush
        Dim PaintSurface As Graphics
        Dim FillArea As Rectangle
        Dim BarWidth, BarHeight As Integer
        PaintSurface = Me.CreateGraphics                                         ' // Create graphics on the object
        Try
            PaintSurface.Clear(Me.BackColor)                                         ' // Clear the surface of the object
            ' A Value at or below Minimum, or an empty range, leaves only the cleared background.
            If Me.Value > Me.Minimum AndAlso Me.Maximum <> Me.Minimum Then          ' // If bar value > minimum fill graphics
                ' "/" is floating-point division and Convert.ToInt32 rounds half to even. For example,
                ' width 280 with value 50 and range 0-100 gives 140 pixels.
                BarWidth = Convert.ToInt32((Me.Size.Width * ((Me.Value - Me.Minimum) / _
                        (Me.Maximum - Me.Minimum))))                                ' // Calculate width of bar as % of total width
                BarHeight = Me.Size.Height                                          ' // Determine height of bar
                ' // Create a rectangle to use for the bar
                FillArea = New Rectangle(0, 0, BarWidth, BarHeight)
                If BarWidth > 0 Then
                    ' // Create gradient brush that will fill the rectangle area
                    PaintBrush = New LinearGradientBrush(FillArea, _
                        Me.StartColor, Me.EndColor, 0.0F)
                    Try
                        PaintSurface.FillRectangle(PaintBrush, FillArea)                    ' // Paint a gradient filled rectangle on graphics surface
                    Finally
                        PaintBrush.Dispose()                                                ' // Remove brush from memory
                    End Try
                End If
            End If
        Finally
            PaintSurface.Dispose()                                                 ' // Remove graphics from memory
        End Try
    End Sub

    Private Sub UserControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        UpdateGraphics()
    End Sub

    ''' <summary>
    ''' Replaces any Minimum, Maximum and Value set before the control is created. Each assignment
    ''' repaints and raises ValueChanged.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        Me.Maximum = 100
        Me.Minimum = 0
        Me.Value = 0
        Me.EndColor = Color.Red
        Me.StartColor = Color.Blue
        MyBase.OnCreateControl()
    End Sub

    ''' <summary>
    ''' Base OnPaint is not called, so Paint handlers attached to this control do not run.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        UpdateGraphics()
    End Sub
End Class
