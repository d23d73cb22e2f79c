' Turns a label into a focusable control that shows StatText in the status-bar panel set through
' StatBar while it has focus. A mouse press selects it, GotFocus writes the text and LostFocus
' clears it; with no panel assigned both handlers do nothing.
Imports System.Windows.Forms

Public Class Label

    Dim str_statustext As String
    Dim s As System.Windows.Forms.StatusBarPanel

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Labels are not selectable by default; this lets the Select call in the mouse handler
        ' give it focus.
        Me.SetStyle(ControlStyles.Selectable, True)

    End Sub

    Property StatText() As String
        Get
            StatText = str_statustext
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

    Private Sub Label_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Label_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        Me.Select()
    End Sub

    ''' <summary>
    ''' Blanking on focus loss keeps a stale hint off the panel.
    ''' </summary>
    Private Sub Checkbox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = ""
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
