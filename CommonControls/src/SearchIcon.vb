' Shows a fixed 16 by 16 pixel image loaded from this class's embedded resources. It writes its
' StatText into the StatBar panel when it gains focus and blanks that panel when focus leaves.
' Both properties only store values, and the panel is read only in the focus handlers, so they can
' be set at any time before focus changes.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design
Public Class SearchIcon
    Inherits System.Windows.Forms.PictureBox

    Private components As IContainer
    Private s As StatusBarPanel
    Private str_statustext As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


    'Overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False, so the base PictureBox cleanup happens on both
        ' the Dispose path and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'Do not use the code editor to modify it.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SearchIcon))
        MyBase.Image = CType(resources.GetObject("$this.Image"), System.Drawing.Bitmap)
        MyBase.Size = New System.Drawing.Size(16, 16)
    End Sub


    Property StatText() As String
        Get
            StatText = str_statustext
        End Get

        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property

    Property StatBar() As StatusBarPanel
        Get
            StatBar = s
        End Get
        Set(ByVal Value As StatusBarPanel)
            s = Value
        End Set
    End Property
    Private Sub RadioButton_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
                             Handles MyBase.GotFocus

        Try
            ' With no panel assigned, a focus change does nothing.
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As System.Exception
            Throw
        End Try

    End Sub
    Private Sub RadioButton_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
                              Handles MyBase.LostFocus
        Try
            If Not IsNothing(StatBar) Then
                ' Blanks the panel rather than restoring earlier text, so the hint does not stay
                ' after focus moves away.
                StatBar.Text = ""
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Sub

End Class
