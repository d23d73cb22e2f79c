Imports System.Windows.Forms
Imports System.Drawing

''' <summary>
''' ToolBar subclass that fills its background with ChangeBackColor.
''' </summary>
Public Class Toolbar

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' MyClass makes this class's own parameterless constructor run before the control
        ' registers with the container.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public m_clr_BackColor As Color
    Public Property ChangeBackColor() As Color
        Get
            Return m_clr_BackColor
        End Get
        Set(ByVal Value As Color)
            m_clr_BackColor = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Using bshbackcolour As Brush = New SolidBrush(m_clr_BackColor)
            Dim rctbackcolour As Rectangle = New Rectangle(e.ClipRectangle.X, e.ClipRectangle.Y, e.ClipRectangle.Width, e.ClipRectangle.Height)

            ' Only the clip rectangle is filled. MyBase.OnPaint is not called, so Paint handlers are
            ' not raised.
            e.Graphics.FillRectangle(bshbackcolour, rctbackcolour)
        End Using
    End Sub

End Class
