' SKELETON (to be implemented): replacement for the MSFlexGrid ActiveX control.
Namespace AxMSFlexGridLib
    Public Class FlexGridBase
        Inherits System.Windows.Forms.Control
        Public Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Return ""
            End Get
            Set(ByVal value As String)
            End Set
        End Property
    End Class
    Public Class AxMSFlexGrid
        Inherits FlexGridBase
        Public Event DblClick As System.EventHandler
        Public Property OcxState As Object
        Public Property Rows As Integer
        Public Property Cols As Integer
        Public Property Row As Integer
        Public Property Col As Integer
        Public Property FormatString As String
        Public Sub AddItem(ByVal item As String)
        End Sub
        Public Sub Clear()
        End Sub
        Public Function get_TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Return ""
        End Function
        Public Sub set_TextMatrix(ByVal row As Integer, ByVal col As Integer, ByVal value As String)
        End Sub
    End Class
End Namespace
Namespace MSFlexGridLib
    Public Class MSFlexGrid
        Inherits AxMSFlexGridLib.AxMSFlexGrid
    End Class
End Namespace
