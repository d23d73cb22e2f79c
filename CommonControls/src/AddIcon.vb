''' <summary>
''' Shows a hint in a status bar panel while the control has focus. A caller sets the hint through
''' StatText and the target panel through StatBar. GotFocus then writes the hint into that panel and
''' LostFocus blanks it, and neither handler does anything while no panel is assigned.
''' </summary>
Public Class AddIcon

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Status Bar Text"
    Dim str_statustext As String
    Dim s As System.Windows.Forms.StatusBarPanel


#Region "Properties"
    Public Property StatText() As String
        Get
            Return str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property


    Public Property StatBar() As StatusBarPanel
        Get
            Return s
        End Get
        Set(ByVal Value As StatusBarPanel)
            s = Value
        End Set
    End Property
#End Region

#Region "GotFocus"
    Private Sub AddIcon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus

        Try
            If Not IsNothing(StatBar) Then StatBar.Text = str_statustext
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "LostFocus"
    Private Sub AddIcon_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try
            ' Writes an empty string rather than restoring whatever the panel showed before focus
            ' arrived, so any earlier panel text is lost.
            If Not IsNothing(StatBar) Then StatBar.Text = ""
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#End Region
End Class
