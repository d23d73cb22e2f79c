Imports System.Drawing.Color
Imports System.Windows.Forms

''' <summary>
''' DateTimePicker in time format. While it has focus, it shows StatText in StatBar and draws its
''' text in dark blue.
''' </summary>
Public Class TimePicker

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private s As System.Windows.Forms.StatusBarPanel

    Private str_statustext As String

    Private req As Boolean

#Region "Properties"

    ' The status bar text as variable
    Public Property StatText() As String
        Get
            StatText = str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property


    ' status bar panel object
    Public Property StatBar() As System.Windows.Forms.StatusBarPanel
        Get
            StatBar = s
        End Get
        Set(ByVal Value As System.Windows.Forms.StatusBarPanel)
            s = Value
        End Set
    End Property

#End Region

    Private Sub TimePicker_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try

            'turn forecolor to Dark Blue
            Me.ForeColor = System.Drawing.Color.DarkBlue
            'if a status bar is required then set him

            If IsNothing(StatBar) = False Then
                ' StatBar is optional. Without it, focus only changes the colour.
                StatBar.Text = str_statustext
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub TimePicker_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try

            If IsNothing(StatBar) = False Then
                ' The panel is cleared on leaving so the hint does not outlive the focus. The
                ' colour goes back to black either way.
                StatBar.Text = ""
            End If
            'turn forecolor to black
            Me.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
