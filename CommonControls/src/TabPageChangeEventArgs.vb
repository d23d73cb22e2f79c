Imports System.ComponentModel
''' <summary>
''' Arguments of TabControlEX.SelectedIndexChanging: the page that is shown, the page that is asked
''' for, and Cancel to keep the current one.
''' </summary>
Public Class TabPageChangeEventArgs
    Inherits CancelEventArgs

    Private ReadOnly _currentTab As TabPage
    Private ReadOnly _nextTab As TabPage

    Public Sub New(ByVal currentTab As TabPage, ByVal nextTab As TabPage)
        _currentTab = currentTab
        _nextTab = nextTab
    End Sub

    Public ReadOnly Property CurrentTab() As TabPage
        Get
            Return _currentTab
        End Get
    End Property

    Public ReadOnly Property NextTab() As TabPage
        Get
            Return _nextTab
        End Get
    End Property
End Class
