''' <summary>
''' Shows a hint in a status-bar panel while focus is inside the box: entering the box or any
''' control in it writes StatText to the panel set through StatBar, and leaving blanks it. Both
''' handlers do nothing while no panel is assigned.
''' </summary>
Public Class GroupBox
    Dim s As System.Windows.Forms.StatusBarPanel
    Dim str_statustext As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Property StatText() As String
        Get
            Return str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property
    Property StatBar() As System.Windows.Forms.StatusBarPanel
        Get
            StatBar = s
        End Get
        Set(ByVal Value As System.Windows.Forms.StatusBarPanel)
            s = Value
        End Set
    End Property

    ''' <summary>
    ''' Enter and Leave track focus into and out of the whole box, so moving between its child
    ''' controls keeps the hint showing.
    ''' </summary>
    Private Sub GroupBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub GroupBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = ""
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
