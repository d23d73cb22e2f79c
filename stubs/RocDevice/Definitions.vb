' Part of the ROC RTU stand-in (a device, not rebuilt): reads the parameter definitions (length and
' datatype) from the program's own SQLite database, so the stand-in and the program size values alike.
' Tables and columns as RMISProject/src/Database/RMIS.sql makes them: tROCParameters (pointtype,
' parameter, length, datatype, roctypeid), tROCOpcodePara (opcode, parameter_no, length, datatype,
' roctypeid) and tRocTypes (ROCTypeId, ROCDescription).

Public Class Definition
    Public Parameter As Integer
    Public Length As Integer
    Public DataType As String
End Class

Public Class Definitions
    Private ReadOnly con As SqliteConnection
    Private ReadOnly rocTypeId As Object

    Public Sub New(ByVal dbPath As String, ByVal product As String)
        con = New SqliteConnection("Data Source=" & dbPath & ";Read Only=True")
        con.Open()
        ' The definitions are held per ROC type: use the rows of this product's type (tRocTypes), or
        ' those of every type when the product is not there.
        rocTypeId = Scalar("SELECT ROCtypeId FROM tRocTypes WHERE ROCDescription = @p0", product)
    End Sub

    ' Length and datatype of one parameter of a point type, or Nothing when the database has no row.
    Public Function Parameter(ByVal pointType As Integer, ByVal param As Integer) As Definition
        Dim sql As String = "SELECT parameter, length, datatype FROM tROCParameters WHERE pointtype = @p0 AND parameter = @p1"
        Dim args As New List(Of Object) From {pointType, param}
        If rocTypeId IsNot Nothing Then
            sql &= " AND roctypeid = @p2"
            args.Add(rocTypeId)
        End If
        Dim rows As List(Of Definition) = Read(sql, args.ToArray())
        If rows.Count = 0 Then Return Nothing
        Return rows(0)
    End Function

    ' The fields of an opcode reply (6, 120, 165) in parameter order.
    Public Function OpFields(ByVal opcode As Integer) As List(Of Definition)
        Dim sql As String = "SELECT parameter_no, length, datatype FROM tROCOpcodePara WHERE opcode = @p0"
        Dim args As New List(Of Object) From {opcode}
        If rocTypeId IsNot Nothing Then
            sql &= " AND roctypeid = @p1"
            args.Add(rocTypeId)
        End If
        Return Read(sql & " ORDER BY parameter_no", args.ToArray())
    End Function

    Private Function Read(ByVal sql As String, ByVal args() As Object) As List(Of Definition)
        Dim o As New List(Of Definition)
        Using cmd As New SqliteCommand(sql, con)
            For i As Integer = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Using r As SqliteDataReader = cmd.ExecuteReader()
                Do While r.Read()
                    Dim d As New Definition
                    d.Parameter = CInt(r.GetValue(0))
                    d.Length = CInt(r.GetValue(1))
                    d.DataType = Convert.ToString(r.GetValue(2)).Trim().ToUpperInvariant()
                    o.Add(d)
                Loop
            End Using
        End Using
        Return o
    End Function

    Private Function Scalar(ByVal sql As String, ByVal arg As Object) As Object
        Using cmd As New SqliteCommand(sql, con)
            cmd.Parameters.AddWithValue("@p0", arg)
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Class
