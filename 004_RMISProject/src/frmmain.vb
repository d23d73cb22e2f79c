''' <summary>
''' ROC (FloBoss) session window: a tree of the node's points and pages, a panel that hosts the
''' page chosen in the tree, and the request/response exchange every ROC page sends through.
''' </summary>
Public Class frmmain
    Dim obj As New ROC
    ''' <summary>
    ''' Replies of a request sent in blocks gather here; later blocks lose their 4-byte 167 header.
    ''' </summary>
    Public full_response As String
    Public Second_Req As Boolean
    Public All_Recd As Boolean
    Public total_para As Integer
    Public count As Integer
    Private Shared objFrm As Object

    Public Sub R_ReqResp(ByVal Msg As String)
    End Sub

    Public Sub openMenu()
    End Sub

    Public Sub openMenu407()
    End Sub

    Public Sub MeterValue()
    End Sub

    Public Sub MeterValue407()
    End Sub
End Class
