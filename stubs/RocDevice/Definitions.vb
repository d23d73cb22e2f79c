' Part of the ROC RTU stand-in (a device, not rebuilt): reads the parameter definitions (length and
' datatype) from the program's own SQLite database, so the stand-in and the program size values alike.
' Table and column names are those the program's code reads (tROCParameters: pointtype, parameter,
' length, datatype; q_op_paralengh: parameter_no, length, datatype); adjust them here only.

Public Class Definition
    Public Parameter As Integer
    Public Length As Integer
    Public DataType As String
End Class

Public Class Definitions
    Private ReadOnly con As SqliteConnection
    Private rocTypeColumn As String
    Private rocTypeId As Object
    Private opTable As String
    Private opCodeColumn As String
    Private opTypeColumn As String

    Public Sub New(ByVal dbPath As String, ByVal product As String)
        con = New SqliteConnection("Data Source=" & dbPath & ";Read Only=True")
        con.Open()
        ' When tROCParameters holds one set of rows per ROC type, use the set of this product (tRocTypes).
        For Each c As String In Columns("tROCParameters")
            If c.ToLowerInvariant().Contains("roctype") Then rocTypeColumn = c
        Next
        If rocTypeColumn IsNot Nothing Then
            rocTypeId = Scalar("SELECT ROCtypeId FROM tRocTypes WHERE ROCDescription = @p0", product)
        End If
        ' The op-parameter table is the one with parameter_no, length and datatype columns.
        For Each t As String In Tables()
            Dim cols As List(Of String) = Columns(t).ConvertAll(Function(x) x.ToLowerInvariant())
            If cols.Contains("parameter_no") And cols.Contains("length") And cols.Contains("datatype") Then
                opTable = t
                For Each c As String In Columns(t)
                    If c.ToLowerInvariant() = "opcode" Or c.ToLowerInvariant() = "fk_opcode" Then opCodeColumn = c
                    If c.ToLowerInvariant().Contains("roctype") Then opTypeColumn = c
                Next
            End If
        Next
    End Sub

    ' Length and datatype of one parameter of a point type, or Nothing when the database has no row.
    Public Function Parameter(ByVal pointType As Integer, ByVal param As Integer) As Definition
        Dim sql As String = "SELECT parameter, length, datatype FROM tROCParameters WHERE pointtype = @p0 AND parameter = @p1"
        Dim args As New List(Of Object) From {pointType, param}
        If rocTypeColumn IsNot Nothing And rocTypeId IsNot Nothing Then
            sql &= " AND " & rocTypeColumn & " = @p2"
            args.Add(rocTypeId)
        End If
        Dim rows As List(Of Definition) = Read(sql, args.ToArray())
        If rows.Count = 0 Then Return Nothing
        Return rows(0)
    End Function

    ' The fields of an opcode reply (6, 120, 165) in parameter order.
    Public Function OpFields(ByVal opcode As Integer) As List(Of Definition)
        If opTable Is Nothing Then Return New List(Of Definition)
        Dim sql As String = "SELECT parameter_no, length, datatype FROM " & opTable
        Dim args As New List(Of Object)
        If opCodeColumn IsNot Nothing Then
            sql &= " WHERE " & opCodeColumn & " = @p0"
            args.Add(opcode)
            ' One set of fields per ROC type: this product's.
            If opTypeColumn IsNot Nothing And rocTypeId IsNot Nothing Then
                sql &= " AND " & opTypeColumn & " = @p1"
                args.Add(rocTypeId)
            End If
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

    Private Function Tables() As List(Of String)
        Dim o As New List(Of String)
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", con)
            Using r As SqliteDataReader = cmd.ExecuteReader()
                Do While r.Read() : o.Add(r.GetString(0)) : Loop
            End Using
        End Using
        Return o
    End Function

    Private Function Columns(ByVal table As String) As List(Of String)
        Dim o As New List(Of String)
        Using cmd As New SqliteCommand("PRAGMA table_info(" & table & ")", con)
            Using r As SqliteDataReader = cmd.ExecuteReader()
                Do While r.Read() : o.Add(Convert.ToString(r("name"))) : Loop
            End Using
        End Using
        Return o
    End Function
End Class
