Public Class BaseDataLayer
    Public Function getConnectionString() As String
        Dim cn As String = "Data Source=" & IO.Path.Combine(Application.StartupPath, "Database", "RMIS.db") & ";Version=3;FailIfMissing=True"
        Return cn
    End Function
End Class
