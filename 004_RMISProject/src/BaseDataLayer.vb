Public Class BaseDataLayer
    Public Function getConnectionString() As String
        Dim cn As String = "Data Source= " & Application.StartupPath & "\Database\RMIS.mdb;Provider=Microsoft.Jet.OLEDB.4.0"
        Return cn
    End Function
End Class
