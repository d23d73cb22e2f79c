''' <summary>
''' Builds the SQLite connection string for RMIS.db in the Database folder under the application's
''' base directory.
''' </summary>
Public Class BaseDataLayer
    Public Function getConnectionString() As String
        Dim cn As String = "Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "RMIS.db") & ";Version=3;FailIfMissing=True"
        Return cn
    End Function
End Class
