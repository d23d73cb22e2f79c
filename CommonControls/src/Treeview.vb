''' <summary>
''' TreeView subclass that carries one PkID and one LevelID for the whole control, not per node.
''' Both are only stored here.
''' </summary>
Public Class Treeview
    Private lng_PkID As Long
    Private sht_LevelID As Short

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Properties"
    Public Property PkID() As Long
        Get
            PkID = lng_PkID
        End Get
        Set(ByVal Value As Long)
            lng_PkID = Value
        End Set
    End Property
    Public Property LevelID() As Short
        Get
            LevelID = sht_LevelID
        End Get
        Set(ByVal Value As Short)
            sht_LevelID = Value
        End Set
    End Property
#End Region

End Class
