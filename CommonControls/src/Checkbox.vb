''' <summary>
''' A check box that reports its state as 0 or 1, and shows a caller-supplied hint in a
''' caller-assigned status bar panel while it has focus, clearing the hint when focus leaves.
''' </summary>
Public Class Checkbox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public ReadOnly Property GetCheckIntegerState() As Integer
        Get
            ' Checked converts to True, which CInt makes -1; multiplying by -1 gives 1 for
            ' checked, while unchecked gives 0 * -1 = 0.
            Return CInt(Checked) * -1
        End Get
    End Property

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
    Private Sub Checkbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Try
            If Not IsNothing(StatBar) Then StatBar.Text = str_statustext
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "LostFocus"
    Private Sub Checkbox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Try
            ' Blanks the panel instead of restoring earlier text; nothing happens while no panel
            ' is assigned.
            If Not IsNothing(StatBar) Then StatBar.Text = ""
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#End Region
End Class
