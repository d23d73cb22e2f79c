Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design

Public Class NumberKeyUpDown
    Inherits NumericUpDown

    Private components As IContainer
    Private s As StatusBarPanel
    Private str_statustext As String
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        'Required for Windows.Forms Class Composition Designer support
        Me.New()
        Container.Add(Me)

    End Sub
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


    'Overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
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

    Private Sub NumberKeyUpDown_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = ""
            End If

            If CInt(Val(Me.Text)) > 100 Then
                Me.Text = "100"
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Sub

    Private Sub NumberKeyUpDown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Try
            If Not IsNothing(StatBar) Then
                StatBar.Text = str_statustext
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Sub
End Class
