' Stand-in for a ROC (FloBoss) RTU (a device, not rebuilt): listens on 127.0.0.1 and answers the frames
' the program's ROC code sends, from the values of a data file, sizing every value by the parameter
' definitions in the program's database. Usage: RocDevice <port> <datafile> <RMIS.db>
'
' Data file: one record a line, fields split by "|", blank lines and lines starting with # skipped.
'   address|address|group        this unit's ROC address (frames to it or to 240/240 are answered)
'   product|FB107                tRocTypes description (picks the definitions when they differ by type)
'   login|user|password          an operator ID the login (opcode 17) accepts
'   clock|yyyy-MM-dd HH:mm:ss    the unit's clock (it runs on from there); "now" for the host's clock
'   param|point type|logic number|parameter|value
'                                e.g. param|15|0|24|107 (model code), param|15|0|25|1 (0 = US units)
'   op|opcode|parameter|value    values of the opcode 6, 120 and 165 replies (fields from the database)
'   alarm|yyyy-MM-dd HH:mm:ss|type|code|tag|value   type: high nibble alarm type, low nibble 1 set, 0 clear
'   event|yyyy-MM-dd HH:mm:ss|point type|parameter|old value|new value
'   hourly|yyyy-MM-dd HH:mm|value,value,...   one value per history point (opcode 130, 105)
'   daily|yyyy-MM-dd HH:mm|value,value,...
'   minute|history point|value,value,...      the last 60 minute values of a point (opcode 126)
'   htag|history point|tag|code               history point tag and its 16-bit code (opcode 107)
' Unset values read as 0 (text as blanks). Writes (opcodes 8, 181) change the values in memory only.
' Hourly and daily time stamps go out as seconds since 1970 (4 bytes, the unit's own clock);
' min/max times as second, minute, hour, day, month.

Public Class Entry
    Public Stamp As Date
    Public Values As New List(Of Single)
End Class

Public Class AlarmRec
    Public Stamp As Date
    Public Type As Integer
    Public Code As Integer
    Public Tag As String
    Public Value As Single
End Class

Public Class EventRec
    Public Stamp As Date
    Public PointType As Integer
    Public Parameter As Integer
    Public OldValue As Single
    Public NewValue As Single
End Class

Public Class Store
    Public Address As Integer = 1
    Public Group As Integer = 2
    Public Product As String = ""
    Public Logins As New Dictionary(Of String, Integer)
    Public ClockOffset As TimeSpan = TimeSpan.Zero
    Public Params As New Dictionary(Of String, String)
    Public Ops As New Dictionary(Of String, String)
    Public Alarms As New List(Of AlarmRec)
    Public Events As New List(Of EventRec)
    Public Hourly As New List(Of Entry)
    Public Daily As New List(Of Entry)
    Public Minutes As New Dictionary(Of Integer, List(Of Single))
    Public Tags As New Dictionary(Of Integer, KeyValuePair(Of String, Integer))

    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Shared Function Key(ByVal pt As Integer, ByVal ln As Integer, ByVal p As Integer) As String
        Return pt & "." & ln & "." & p
    End Function

    Public ReadOnly Property Clock As Date
        Get
            Return Date.Now + ClockOffset
        End Get
    End Property

    Private Shared Function Floats(ByVal s As String) As List(Of Single)
        Dim o As New List(Of Single)
        For Each v As String In s.Split(","c)
            If v.Trim() <> "" Then o.Add(Single.Parse(v, Inv))
        Next
        Return o
    End Function

    Public Shared Function Load(ByVal path As String) As Store
        Dim s As New Store
        For Each raw As String In File.ReadAllLines(path, Encoding.GetEncoding(28591))
            Dim line As String = raw.Trim()
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim f() As String = line.Split("|"c)
            Select Case f(0).ToLowerInvariant()
                Case "address"
                    s.Address = CInt(f(1)) : s.Group = CInt(f(2))
                Case "product"
                    s.Product = f(1)
                Case "login"
                    s.Logins(f(1)) = CInt(f(2))
                Case "clock"
                    If f(1).ToLowerInvariant() <> "now" Then
                        s.ClockOffset = Date.ParseExact(f(1), "yyyy-MM-dd HH:mm:ss", Inv) - Date.Now
                    End If
                Case "param"
                    s.Params(Key(CInt(f(1)), CInt(f(2)), CInt(f(3)))) = f(4)
                Case "op"
                    s.Ops(f(1) & "." & f(2)) = f(3)
                Case "alarm"
                    Dim a As New AlarmRec
                    a.Stamp = Date.ParseExact(f(1), "yyyy-MM-dd HH:mm:ss", Inv)
                    a.Type = CInt(f(2)) : a.Code = CInt(f(3)) : a.Tag = f(4)
                    a.Value = Single.Parse(f(5), Inv)
                    s.Alarms.Add(a)
                Case "event"
                    Dim e As New EventRec
                    e.Stamp = Date.ParseExact(f(1), "yyyy-MM-dd HH:mm:ss", Inv)
                    e.PointType = CInt(f(2)) : e.Parameter = CInt(f(3))
                    e.OldValue = Single.Parse(f(4), Inv) : e.NewValue = Single.Parse(f(5), Inv)
                    s.Events.Add(e)
                Case "hourly", "daily"
                    Dim e As New Entry
                    e.Stamp = Date.ParseExact(f(1), "yyyy-MM-dd HH:mm", Inv)
                    e.Values = Floats(f(2))
                    If f(0).ToLowerInvariant() = "hourly" Then s.Hourly.Add(e) Else s.Daily.Add(e)
                Case "minute"
                    s.Minutes(CInt(f(1))) = Floats(f(2))
                Case "htag"
                    s.Tags(CInt(f(1))) = New KeyValuePair(Of String, Integer)(f(2), CInt(f(3)))
                Case Else
                    Throw New InvalidDataException("Unknown record: " & line)
            End Select
        Next
        If s.Logins.Count = 0 Then s.Logins("LOI") = 1000
        Return s
    End Function

    ' A value as held: the clock point (12) reads the running clock for its date and time fields.
    Public Function Value(ByVal pt As Integer, ByVal ln As Integer, ByVal p As Integer) As String
        Dim v As String = Nothing
        If Params.TryGetValue(Key(pt, ln, p), v) Then Return v
        If pt = 12 And p <= 9 Then
            Dim c As Date = Clock
            Select Case p
                Case 0 : Return CStr(c.Second)
                Case 1 : Return CStr(c.Minute)
                Case 2 : Return CStr(c.Hour)
                Case 3 : Return CStr(c.Day)
                Case 4 : Return CStr(c.Month)
                Case 5 : Return CStr(c.Year Mod 100)
                Case 6 : Return CStr((c.Year Mod 100) Mod 4)
                Case 7 : Return CStr(CInt(c.DayOfWeek) + 1) ' 1 = Sunday, as frmClock reads it
                Case 8, 9 : Return CStr(c.Year \ 100)
            End Select
        End If
        Return Nothing
    End Function

    Public Sub SetValue(ByVal pt As Integer, ByVal ln As Integer, ByVal p As Integer, ByVal v As String)
        If pt = 12 And p <= 5 Then
            Dim c As Date = Clock
            Dim n As Integer = CInt(Val(v))
            Try
                Select Case p
                    Case 0 : c = New Date(c.Year, c.Month, c.Day, c.Hour, c.Minute, n)
                    Case 1 : c = New Date(c.Year, c.Month, c.Day, c.Hour, n, c.Second)
                    Case 2 : c = New Date(c.Year, c.Month, c.Day, n, c.Minute, c.Second)
                    Case 3 : c = New Date(c.Year, c.Month, n, c.Hour, c.Minute, c.Second)
                    Case 4 : c = New Date(c.Year, n, c.Day, c.Hour, c.Minute, c.Second)
                    Case 5 : c = New Date((c.Year \ 100) * 100 + n, c.Month, c.Day, c.Hour, c.Minute, c.Second)
                End Select
                ClockOffset = c - Date.Now
            Catch ex As ArgumentException
            End Try
            Return
        End If
        Params(Key(pt, ln, p)) = v
    End Sub
End Class

Public Class Device
    Private ReadOnly st As Store
    Private ReadOnly defs As Definitions
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ' Entry pointer of the first daily record (hourly records come before it).
    Private Const DailyBase As Integer = 840

    Public Sub New(ByVal s As Store, ByVal d As Definitions)
        st = s
        defs = d
    End Sub

    ' CRC-16, reflected polynomial A001, initial 0, sent low byte first.
    Public Shared Function Crc(ByVal data As IList(Of Byte), ByVal count As Integer) As Integer
        Dim c As Integer = 0
        For j As Integer = 0 To count - 1
            c = c Xor data(j)
            For i As Integer = 1 To 8
                If (c And 1) = 1 Then c = (c >> 1) Xor &HA001 Else c = c >> 1
            Next
        Next
        Return c And &HFFFF
    End Function

    Public Function IsMine(ByVal addr As Integer, ByVal grp As Integer) As Boolean
        Return (addr = st.Address And grp = st.Group) Or (addr = 240 And grp = 240)
    End Function

    Private Function Reply(ByVal req() As Byte, ByVal opcode As Integer, ByVal data As List(Of Byte)) As Byte()
        Dim o As New List(Of Byte)
        o.Add(req(2)) : o.Add(req(3)) : o.Add(CByte(st.Address)) : o.Add(CByte(st.Group))
        o.Add(CByte(opcode)) : o.Add(CByte(data.Count))
        o.AddRange(data)
        Dim c As Integer = Crc(o, o.Count)
        o.Add(CByte(c And 255)) : o.Add(CByte(c >> 8))
        Return o.ToArray()
    End Function

    Private Function Fail(ByVal req() As Byte, ByVal code As Integer) As Byte()
        Console.WriteLine("opcode " & req(4) & ": error " & code)
        Return Reply(req, 255, New List(Of Byte) From {CByte(code), req(4)})
    End Function

    ' A value in the bytes its definition gives (UINT8/INT8, BIN, (U)INT16, (U)INT32, FL, AC, TLP, DT6).
    Public Shared Function Encode(ByVal d As Definition, ByVal v As String) As Byte()
        Dim o(d.Length - 1) As Byte
        If v Is Nothing Then v = ""
        Dim n As Double = 0
        Double.TryParse(v, NumberStyles.Float, Inv, n)
        Select Case d.DataType
            Case "UINT8", "INT8"
                o(0) = CByte(CLng(n) And 255)
            Case "BIN"
                If v.Length = 8 And v.Trim("01".ToCharArray()) = "" Then o(0) = Convert.ToByte(v, 2) Else o(0) = CByte(CLng(n) And 255)
            Case "UINT16", "INT16", "UINT32", "INT32"
                Dim x As Long = CLng(n)
                For i As Integer = 0 To d.Length - 1
                    o(i) = CByte(x And 255) : x >>= 8
                Next
            Case "FL"
                Array.Copy(BitConverter.GetBytes(CSng(n)), o, Math.Min(4, d.Length))
            Case "AC"
                For i As Integer = 0 To d.Length - 1
                    o(i) = If(i < v.Length, CByte(AscW(v(i)) And 255), CByte(32))
                Next
            Case "TLP"
                Dim p() As String = v.Split(","c)
                For i As Integer = 0 To Math.Min(2, p.Length - 1)
                    If d.Length - 3 + i >= 0 Then o(d.Length - 3 + i) = CByte(CInt(Val(p(i))) And 255)
                Next
            Case "DT6"
                For i As Integer = 0 To d.Length - 1
                    If i < v.Length Then o(i) = CByte(CInt(Val(v(i))))
                Next
        End Select
        Return o
    End Function

    Public Shared Function Decode(ByVal d As Definition, ByVal b() As Byte, ByVal at As Integer) As String
        Select Case d.DataType
            Case "UINT8", "INT8", "BIN"
                Return CStr(b(at))
            Case "UINT16", "UINT32"
                Dim x As Long = 0
                For i As Integer = d.Length - 1 To 0 Step -1 : x = x * 256 + b(at + i) : Next
                Return CStr(x)
            Case "INT16"
                Return CStr(BitConverter.ToInt16(b, at))
            Case "INT32"
                Return CStr(BitConverter.ToInt32(b, at))
            Case "FL"
                Return BitConverter.ToSingle(b, at).ToString("R", Inv)
            Case "AC"
                Return Latin1.GetString(b, at, d.Length).TrimEnd(Chr(0), " "c)
            Case "TLP"
                Return b(at + d.Length - 3) & "," & b(at + d.Length - 2) & "," & b(at + d.Length - 1)
            Case "DT6"
                Dim s As New StringBuilder
                For i As Integer = 0 To d.Length - 1 : s.Append(b(at + i)) : Next
                Return s.ToString()
        End Select
        Return ""
    End Function

    ' Second, minute, hour, day, month.
    Private Shared Sub AddTime5(ByVal o As List(Of Byte), ByVal t As Date)
        o.Add(CByte(t.Second)) : o.Add(CByte(t.Minute)) : o.Add(CByte(t.Hour))
        o.Add(CByte(t.Day)) : o.Add(CByte(t.Month))
    End Sub

    Private Shared Sub AddSeconds(ByVal o As List(Of Byte), ByVal t As Date)
        o.AddRange(BitConverter.GetBytes(CUInt((t - New Date(1970, 1, 1)).TotalSeconds)))
    End Sub

    ' Second, minute, hour, day, month, year (2 digits).
    Private Shared Sub AddTime6(ByVal o As List(Of Byte), ByVal t As Date)
        AddTime5(o, t) : o.Add(CByte(t.Year Mod 100))
    End Sub

    ' A text in n bytes, blank-filled (as an AC value).
    Private Shared Function TextField(ByVal s As String, ByVal n As Integer) As Byte()
        Return Encode(New Definition With {.Length = n, .DataType = "AC"}, s)
    End Function

    Private Function OpData(ByVal opcode As Integer) As List(Of Byte)
        Dim o As New List(Of Byte)
        For Each d As Definition In defs.OpFields(opcode)
            Dim v As String = Nothing
            st.Ops.TryGetValue(opcode & "." & d.Parameter, v)
            o.AddRange(Encode(d, v))
        Next
        Return o
    End Function

    ' req: the whole frame (header, data, CRC already checked).
    Public Function Handle(ByVal req() As Byte) As Byte()
        Dim op As Integer = req(4)
        Dim n As Integer = req(5)
        Dim data(n - 1) As Byte
        Array.Copy(req, 6, data, 0, n)
        Dim o As New List(Of Byte)
        Select Case op
            Case 17
                Dim user As String = Latin1.GetString(data, 0, Math.Min(3, n))
                Dim pwd As Integer = If(n >= 5, data(3) + data(4) * 256, -1)
                Dim want As Integer
                If st.Logins.TryGetValue(user, want) AndAlso want = pwd Then Return Reply(req, 17, o)
                Return Fail(req, 21)
            Case 6, 120
                o = OpData(op)
            Case 165
                o.Add(0) : o.Add(If(n > 1, data(1), CByte(0))) : o.Add(0)
                o.AddRange(OpData(165))
            Case 8
                ' sec, min, hour, day, month, year (2 digits) [, leap, weekday, century]
                Try
                    Dim century As Integer = If(n > 8, data(8), st.Clock.Year \ 100)
                    Dim t As New Date(century * 100 + data(5), data(4), data(3), data(2), data(1), data(0))
                    st.ClockOffset = t - Date.Now
                    Console.WriteLine("clock set to " & t.ToString("yyyy-MM-dd HH:mm:ss", Inv))
                Catch ex As Exception
                    Return Fail(req, 3)
                End Try
            Case 167
                Dim pt As Integer = data(0), ln As Integer = data(1), cnt As Integer = data(2), first As Integer = data(3)
                o.Add(CByte(pt)) : o.Add(CByte(ln)) : o.Add(CByte(cnt)) : o.Add(CByte(first))
                For p As Integer = first To first + cnt - 1
                    Dim d As Definition = defs.Parameter(pt, p)
                    If d Is Nothing Then Return Fail(req, 20)
                    o.AddRange(Encode(d, st.Value(pt, ln, p)))
                Next
            Case 180
                Dim cnt As Integer = data(0)
                o.Add(CByte(cnt))
                For k As Integer = 0 To cnt - 1
                    Dim pt As Integer = data(1 + 3 * k), ln As Integer = data(2 + 3 * k), p As Integer = data(3 + 3 * k)
                    Dim d As Definition = defs.Parameter(pt, p)
                    If d Is Nothing Then Return Fail(req, 20)
                    o.Add(CByte(pt)) : o.Add(CByte(ln)) : o.Add(CByte(p))
                    o.AddRange(Encode(d, st.Value(pt, ln, p)))
                Next
            Case 181
                Dim cnt As Integer = data(0)
                Dim at As Integer = 1
                For k As Integer = 0 To cnt - 1
                    Dim pt As Integer = data(at), ln As Integer = data(at + 1), p As Integer = data(at + 2)
                    Dim d As Definition = defs.Parameter(pt, p)
                    If d Is Nothing OrElse at + 3 + d.Length > n Then Return Fail(req, 20)
                    Dim v As String = Decode(d, data, at + 3)
                    st.SetValue(pt, ln, p, v)
                    Console.WriteLine("write " & Store.Key(pt, ln, p) & " = " & v)
                    at += 3 + d.Length
                Next
            Case 121, 122
                ' count, first index (2), current log pointer = records logged (2), then the records
                ' first + count - 1 down to first, newest first; slots not yet logged are empty (0).
                Dim cnt As Integer = data(0), first As Integer = data(1) + data(2) * 256
                Dim total As Integer = If(op = 121, st.Alarms.Count, st.Events.Count)
                o.Add(CByte(cnt)) : o.Add(CByte(first And 255)) : o.Add(CByte(first >> 8))
                o.Add(CByte(total And 255)) : o.Add(CByte(total >> 8))
                For k As Integer = first + cnt - 1 To first Step -1
                    If k >= total Then o.AddRange(New Byte(21) {}) : Continue For
                    If op = 121 Then
                        ' alarm type (high nibble type, low nibble 1 set / 0 clear), alarm code,
                        ' time (6), tag (10), value
                        Dim a As AlarmRec = st.Alarms(k)
                        o.Add(CByte(a.Type)) : o.Add(CByte(a.Code))
                        AddTime6(o, a.Stamp)
                        o.AddRange(TextField(a.Tag, 10))
                        o.AddRange(BitConverter.GetBytes(a.Value))
                    Else
                        ' point type, parameter, time (6), logic number, operator ID (3), old and
                        ' new value (4 each, as the parameter is defined), 2 spare
                        Dim e As EventRec = st.Events(k)
                        Dim d As Definition = defs.Parameter(e.PointType, e.Parameter)
                        If d Is Nothing OrElse d.Length > 4 Then d = New Definition With {.Length = 4, .DataType = "FL"}
                        o.Add(CByte(e.PointType)) : o.Add(CByte(e.Parameter))
                        AddTime6(o, e.Stamp)
                        o.Add(0)
                        o.AddRange(TextField(st.Logins.Keys.First(), 3))
                        For Each v As Single In {e.OldValue, e.NewValue}
                            Dim b(3) As Byte
                            Array.Copy(Encode(d, v.ToString("R", Inv)), b, d.Length)
                            o.AddRange(b)
                        Next
                        o.AddRange(New Byte(1) {})
                    End If
                Next
            Case 126
                ' history point, current minute, 60 values
                Dim pnt As Integer = data(0)
                Dim vals As List(Of Single) = Nothing
                If Not st.Minutes.TryGetValue(pnt, vals) Then vals = New List(Of Single)
                o.Add(CByte(pnt)) : o.Add(CByte(st.Clock.Minute))
                For k As Integer = 0 To 59
                    o.AddRange(BitConverter.GetBytes(If(k < vals.Count, vals(k), 0.0F)))
                Next
            Case 130
                ' request: extended flag, point (254 = time stamps), count, entry pointer (2)
                ' reply: extended flag, point, count, then per entry its time stamp (seconds since
                ' 1970, 4 bytes) or one float
                Dim pnt As Integer = data(1), cnt As Integer = data(2), entry As Integer = data(3) + data(4) * 256
                Dim log As List(Of Entry) = If(entry >= DailyBase, st.Daily, st.Hourly)
                Dim first As Integer = If(entry >= DailyBase, entry - DailyBase, entry)
                o.Add(data(0)) : o.Add(CByte(pnt)) : o.Add(CByte(cnt))
                For k As Integer = first To first + cnt - 1
                    Dim e As Entry = If(k < log.Count, log(k), Nothing)
                    If pnt = 254 Then
                        If e Is Nothing Then o.AddRange(New Byte(3) {}) Else AddSeconds(o, e.Stamp)
                    Else
                        Dim v As Single = If(e IsNot Nothing AndAlso pnt < e.Values.Count, e.Values(pnt), 0.0F)
                        o.AddRange(BitConverter.GetBytes(v))
                    End If
                Next
            Case 105
                ' history point, its archive type, the logged point (type, logic number, parameter),
                ' current value, today's min and max (since midnight) and their times (second,
                ' minute, hour, day, month), yesterday's likewise, the last hour's value (from the
                ' hourly records)
                Dim pnt As Integer = data(n - 1)
                Dim tlp() As String = If(st.Value(8, pnt, 1), "0,0,0").Split(","c)
                o.Add(CByte(pnt)) : o.Add(CByte(CInt(Val(st.Value(8, pnt, 2))) And 255))
                For Each f As String In tlp : o.Add(CByte(CInt(Val(f)) And 255)) : Next
                Dim last As Date = If(st.Hourly.Count > 0, st.Hourly(st.Hourly.Count - 1).Stamp.Date, st.Clock.Date)
                Dim cur As Single = 0
                If st.Hourly.Count > 0 AndAlso pnt < st.Hourly(st.Hourly.Count - 1).Values.Count Then cur = st.Hourly(st.Hourly.Count - 1).Values(pnt)
                o.AddRange(BitConverter.GetBytes(cur))
                For Each day As Date In {last, last.AddDays(-1)}
                    Dim mn As Entry = Nothing, mx As Entry = Nothing
                    For Each e As Entry In st.Hourly
                        If e.Stamp.Date = day AndAlso pnt < e.Values.Count Then
                            If mn Is Nothing OrElse e.Values(pnt) < mn.Values(pnt) Then mn = e
                            If mx Is Nothing OrElse e.Values(pnt) > mx.Values(pnt) Then mx = e
                        End If
                    Next
                    o.AddRange(BitConverter.GetBytes(If(mn Is Nothing, 0.0F, mn.Values(pnt))))
                    o.AddRange(BitConverter.GetBytes(If(mx Is Nothing, 0.0F, mx.Values(pnt))))
                    For Each e As Entry In {mn, mx}
                        If e Is Nothing Then o.AddRange(New Byte(4) {}) Else AddTime5(o, e.Stamp)
                    Next
                Next
                o.AddRange(BitConverter.GetBytes(cur))
            Case 107
                ' 0, count, the point numbers, then per point its tag (10) and 16-bit code
                Dim cnt As Integer = data(1)
                o.Add(0) : o.Add(CByte(cnt))
                For k As Integer = 0 To cnt - 1 : o.Add(data(2 + k)) : Next
                For k As Integer = 0 To cnt - 1
                    Dim t As KeyValuePair(Of String, Integer) = Nothing
                    st.Tags.TryGetValue(data(2 + k), t)
                    o.AddRange(TextField(t.Key, 10))
                    o.Add(CByte(t.Value And 255)) : o.Add(CByte((t.Value >> 8) And 255))
                Next
            Case Else
                Return Fail(req, 2)
        End Select
        If o.Count > 255 Then Return Fail(req, 4)
        Return Reply(req, op, o)
    End Function
End Class

Public Module Program
    Public Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: RocDevice <port> <datafile> <RMIS.db>")
            Environment.Exit(2)
        End If
        Dim st As Store = Store.Load(args(1))
        Dim dev As New Device(st, New Definitions(args(2), st.Product))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("ROC stand-in on 127.0.0.1:" & args(0) & " (" & st.Product & ", " & st.Params.Count & " values)")
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Serve(client, dev)
            End Using
        Loop
    End Sub

    ' Takes whole frames (6 header bytes + length + CRC) with a good CRC and addressed to this unit;
    ' a part frame left alone for 200 ms, or bytes of another protocol, are dropped.
    Private Sub Serve(ByVal client As TcpClient, ByVal dev As Device)
        Dim ns As NetworkStream = client.GetStream()
        Dim buf As New List(Of Byte)
        Dim chunk(4095) As Byte
        Dim idle As Integer = 0
        Try
            Do
                If ns.DataAvailable Then
                    Dim got As Integer = ns.Read(chunk, 0, chunk.Length)
                    If got <= 0 Then Exit Do
                    For i As Integer = 0 To got - 1 : buf.Add(chunk(i)) : Next
                    idle = 0
                    Do While buf.Count >= 8
                        Dim total As Integer = 8 + buf(5)
                        If buf.Count < total Then Exit Do
                        Dim c As Integer = Device.Crc(buf, total - 2)
                        If buf(total - 2) = (c And 255) And buf(total - 1) = (c >> 8) Then
                            Dim frame() As Byte = buf.GetRange(0, total).ToArray()
                            buf.RemoveRange(0, total)
                            If dev.IsMine(frame(0), frame(1)) Then
                                Dim reply() As Byte = Nothing
                                Try
                                    reply = dev.Handle(frame)
                                Catch ex As Exception When Not TypeOf ex Is IOException
                                    Console.WriteLine("opcode " & frame(4) & " not answered: " & ex.Message)
                                End Try
                                If reply IsNot Nothing Then ns.Write(reply, 0, reply.Length)
                            End If
                        Else
                            buf.RemoveAt(0)
                        End If
                    Loop
                Else
                    If client.Client.Poll(20000, SelectMode.SelectRead) AndAlso client.Client.Available = 0 Then Exit Do
                    idle += 1
                    If idle > 10 And buf.Count > 0 Then buf.Clear()
                End If
            Loop
        Catch ex As IOException
        End Try
    End Sub
End Module
