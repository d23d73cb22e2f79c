Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports System.Drawing.Design
Public Class PictureBox
    Inherits System.Windows.Forms.PictureBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


    'Overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        MyBase.BackColor = Color.White
    End Sub
    Private s As StatusBarPanel
    Private str_statustext As String
    Private components As System.ComponentModel.IContainer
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

End Class
