' SKELETON (to be implemented): replacement for the Word interop types the help handlers use.
Namespace Microsoft.Office.Interop.Word
    Public Class DocumentClass
    End Class
    Public Class Documents
        Public Function Open(ByVal path As Object) As DocumentClass
            Return New DocumentClass
        End Function
    End Class
    Public Class ApplicationClass
        Public ReadOnly Property Documents As New Documents
        Public Property Visible As Boolean
    End Class
End Namespace
