' A date-time picker that darkens its text to dark blue while it has the focus and sets it back to
' black when the focus leaves. While focused, it also copies its StatText string into an optional
' StatusBarPanel given through StatBar, and clears that panel's text on LostFocus. Both values
' must be assigned before the control gets the focus, because the focus handlers read them at that
' moment.
Option Explicit On 
Option Strict On

Imports System
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class DataTimePicker

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub DataTimePicker_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            Me.ForeColor = System.Drawing.Color.DarkBlue
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub DataTimePicker_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Try
            Me.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private statusPanel As StatusBarPanel
    Private str_statustext As String
    Public Property StatText() As String
        Get
            StatText = str_statustext
        End Get
        Set(ByVal Value As String)
            str_statustext = Value
        End Set
    End Property
    Public Property StatBar() As StatusBarPanel
        Get
            StatBar = statusPanel
        End Get
        Set(ByVal Value As StatusBarPanel)
            statusPanel = Value
        End Set
    End Property

    Private Sub DataTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Try
            Me.ForeColor = System.Drawing.Color.DarkBlue
            ' StatBar is optional. When no panel is assigned, only the colour changes.
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub DataTimePicker_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Try
            If Not IsNothing(StatBar) Then
                ' The panel is emptied, not restored, so any text it showed before the focus
                ' arrived is lost.
                StatBar.Text = ""
            End If
            Me.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
