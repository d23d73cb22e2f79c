Imports System.Drawing.Drawing2D
Imports System
Imports System.Drawing
#Region "Structs"

#Region "CornerCurveMode"

''' <summary>
''' CornerCurveMode defines the corners drawing
''' </summary>
''' <remarks>Defines the corners drawing</remarks>
<Flags()> _
Public Enum CornerCurveMode
    ''' <summary>
    ''' No corners ('uses border radius value as zero)
    ''' </summary>
    ''' <remarks>No corners ('uses border radius value as zero)</remarks>
    None = 0

    ''' <summary>
    ''' The top/left corner is a curve
    ''' </summary>
    ''' <remarks>The top/left corner is a curve</remarks>
    TopLeft = 1

    ''' <summary>
    ''' The top/right corner is a curve
    ''' </summary>
    ''' <remarks>The top/right corner is a curve</remarks>
    TopRight = 2

    ''' <summary>
    ''' Both top corners are curves
    ''' </summary>
    ''' <remarks>Both top corners are curves</remarks>
    TopLeft_TopRight = 3

    ''' <summary>
    ''' The bottom/left corner is a curve
    ''' </summary>
    ''' <remarks>The bottom/left corner is a curve</remarks>
    BottomLeft = 4

    ''' <summary>
    ''' Both left corners are curved
    ''' </summary>
    ''' <remarks>Both left corners are curved</remarks>
    TopLeft_BottomLeft = 5

    ''' <summary>
    ''' Only top/right and bottom/left corners are curved
    ''' </summary>
    ''' <remarks>Only top/right and bottom/left corners are curved</remarks>
    TopRight_BottomLeft = 6

    ''' <summary>
    ''' Only bottom/right corner is not curved
    ''' </summary>
    ''' <remarks>Only bottom/right corner is not curved</remarks>
    TopLeft_TopRight_BottomLeft = 7

    ''' <summary>
    ''' The bottom/right corner is a curve
    ''' </summary>
    ''' <remarks>The bottom/right corner is a curve</remarks>
    BottomRight = 8

    ''' <summary>
    ''' Only top/right corner is not curved
    ''' </summary>
    ''' <remarks>Only top/right corner is not curved</remarks>
    BottomRight_TopLeft = 9

    ''' <summary>
    ''' Only top/left is not curved
    ''' </summary>
    ''' <remarks>Only top/left is not curved</remarks>
    BottomRight_TopRight = 10

    ''' <summary>
    ''' Only right curves are curved
    ''' </summary>
    ''' <remarks>Only right curves are curved</remarks>
    BottomRight_TopLeft_TopRight = 11

    ''' <summary>
    ''' Only left curves are not curved
    ''' </summary>
    ''' <remarks>Only left curves are not curved</remarks>
    BottomRight_BottomLeft = 12

    ''' <summary>
    ''' Only top/right is not curved
    ''' </summary>
    ''' <remarks>Only top/right is not curved</remarks>
    BottomRight_TopLeft_BottomLeft = 13

    ''' <summary>
    ''' Only top/left is not curved
    ''' </summary>
    ''' <remarks>Only top/left is not curved</remarks>
    BottomRight_TopRight_BottomLeft = 14

    ''' <summary>
    ''' All corners are curved
    ''' </summary>
    ''' <remarks>All corners are curved</remarks>
    All = 15
End Enum

#End Region

#End Region



#Region "Enums"

#Region "LinearGradientMode"

''' <summary>
''' Specifies the direction of a linear gradient.
''' </summary>
Public Enum LinearGradientMode
    ''' <summary>
    ''' Specifies a gradient from left to right.
    ''' </summary>
    Horizontal = 0

    ''' <summary>
    ''' Specifies a gradient from top to bottom.
    ''' </summary>
    Vertical = 1

    ''' <summary>
    ''' Specifies a gradient from upper left to lower right.
    ''' </summary>
    ForwardDiagonal = 2

    ''' <summary>
    ''' Specifies a gradient from upper right to lower left.
    ''' </summary>
    BackwardDiagonal = 3

    ''' <summary>
    ''' Values 0 to 3 match System.Drawing.Drawing2D.LinearGradientMode, so casting them keeps their
    ''' meaning, while None has no counterpart. Inside CommonControls the bare name refers to this
    ''' enum, not the imported one.
    ''' </summary>
    None = 4
End Enum

#End Region


#End Region
