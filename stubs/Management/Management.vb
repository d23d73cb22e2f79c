' SKELETON (to be implemented): replacement for the System.Management classes that MachineId uses.
Namespace System.Management
    Public Class ManagementObject
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class
    Public Class ManagementObjectCollection
        Inherits Global.System.Collections.Generic.List(Of ManagementObject)
    End Class
    Public Class ManagementObjectSearcher
        Public Sub New(ByVal query As String)
        End Sub
        Public Function [Get]() As ManagementObjectCollection
            Return New ManagementObjectCollection
        End Function
    End Class
End Namespace
