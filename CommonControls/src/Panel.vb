Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design


Public Class Panel
    Inherits System.Windows.Forms.Panel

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
        MyBase.Dispose(disposing)
    End Sub


    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        MyBase.AutoScroll = True
        MyBase.BackColor = Color.Transparent
        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MyBase.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MyBase.ForeColor = Color.Navy
    End Sub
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
            StatBar = s
        End Get
        Set(ByVal Value As StatusBarPanel)
            s = Value
        End Set
    End Property
    Private Sub RadioButton_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Enter

        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As System.Exception
            Throw
        End Try

    End Sub
    Private Sub RadioButton_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Leave
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = ""
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Sub
End Class
