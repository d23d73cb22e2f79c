''' <summary>
''' Stores a status-bar panel, hint text and a Required flag as plain properties; with no focus
''' handlers in the class, setting StatBar and StatText does not by itself change the panel.
''' </summary>
Public Class ListBox
    Dim s As System.Windows.Forms.StatusBarPanel
    Dim req As Boolean
    Dim str_statustext As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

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
    ''' <summary>
    ''' Only stored; nothing in this class acts on it.
    ''' </summary>
    Property Required() As Boolean
        Get
            Required = req
        End Get
        Set(ByVal Value As Boolean)
            req = Value
        End Set
    End Property
End Class
