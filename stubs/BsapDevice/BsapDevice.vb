' Stand-in for a Bristol BSAP RTU (a device, not rebuilt): listens on 127.0.0.1 and answers the frames
' the program's BSAP code sends, from the values of a data file. Usage: BsapDevice <port> <datafile>
'
' Data file: one record a line, fields split by "|", blank lines and lines starting with # skipped.
'   microflow|yes|no              yes: replies start at DLE; no: one leading byte first (the code drops it)
'   address|1                     slave address (the poll reply carries it as NSB)
'   version|hi|lo                 the two version bytes of the GetVersion reply
'   logictexts|always|asked       always (default): a logical record's name is followed by its ON and
'                                 OFF texts; asked: only in list replies whose request asks for them
'                                 (F1/F9), as a US unit answers (frmusBSAPMain reads them otherwise
'                                 from its database)
'   signal|name|msd|type|value|units|on text|off text
'                                 type: logical, alarm (logical alarm), analog, analogalarm, system,
'                                 string, or the type code; units at most 6 characters, on/off text at
'                                 most 6 (logical only). A US unit holds "US AGA STRn" signals and no
'                                 value for the non-US AGA stream signals: that is what makes it US.
'   timesync|name|value           writing this value to this signal sets the RTU's clock: each
'                                 ..._CLOCK_7..12 signal takes the value of its ..._CLOCK_1..6
'   list|number|msd,msd,...       list contents in list order (addresses 1, 2, ...)
'   listat|number|address|msd,... entries from that address on, added to the list (0, no signal, fills
'                                 any gap), so that one list can gather the entries of several pages
'   archive|number|file name|field,field,...
'   arecord|archive number|yyyy-MM-dd HH:mm:ss|local id|global id|value,value,...
'   audit|flags|name|yyyy-MM-dd HH:mm:ss|new value|old value|units|local id|global id
' Writes change the values held in memory only.

Public Class Signal
    Public Name As String
    Public Msd As Integer
    Public Type As Integer
    Public Value As String
    Public Units As String = ""
    Public OnText As String = ""
    Public OffText As String = ""
    Public SyncValue As String
End Class

Public Class ArchiveFile
    Public Number As Integer
    Public FileName As String
    Public Fields As New List(Of String)
    Public Records As New List(Of ArchiveRecord)
End Class

Public Class ArchiveRecord
    Public Stamp As Date
    Public LocalId As Integer
    Public GlobalId As Integer
    Public Values As New List(Of Single)
End Class

Public Class AuditRecord
    Public Flags As Integer
    Public Name As String
    Public Stamp As Date
    Public NewValue As Single
    Public OldValue As Single
    Public Units As String
    Public LocalId As Integer
    Public GlobalId As Integer
End Class

Public Class Store
    Public Microflow As Boolean = True
    Public Address As Integer = 1
    Public VersionHi As Integer = 1
    Public VersionLo As Integer = 0
    Public TextsAsked As Boolean = False
    Public Signals As New List(Of Signal)
    Public Lists As New Dictionary(Of Integer, List(Of Integer))
    Public Archives As New Dictionary(Of Integer, ArchiveFile)
    Public Audit As New List(Of AuditRecord)

    Public Shared ReadOnly Base As New Date(1976, 12, 31)

    Public Shared Function Load(ByVal path As String) As Store
        Dim s As New Store
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        For Each raw As String In File.ReadAllLines(path, Encoding.GetEncoding(28591))
            Dim line As String = raw.Trim()
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim f() As String = line.Split("|"c)
            Select Case f(0).ToLowerInvariant()
                Case "microflow"
                    s.Microflow = (f(1).ToLowerInvariant() = "yes")
                Case "address"
                    s.Address = CInt(f(1))
                Case "logictexts"
                    s.TextsAsked = (f(1).ToLowerInvariant() = "asked")
                Case "version"
                    s.VersionHi = CInt(f(1))
                    s.VersionLo = CInt(f(2))
                Case "signal"
                    Dim g As New Signal
                    g.Name = f(1)
                    g.Msd = CInt(f(2))
                    g.Type = TypeCode(f(3))
                    g.Value = f(4)
                    If f.Length > 5 Then g.Units = f(5)
                    If f.Length > 6 Then g.OnText = f(6)
                    If f.Length > 7 Then g.OffText = f(7)
                    s.Signals.Add(g)
                Case "timesync"
                    s.ByName(f(1)).SyncValue = f(2)
                Case "list"
                    Dim l As New List(Of Integer)
                    For Each m As String In f(2).Split(","c)
                        If m.Trim() <> "" Then l.Add(CInt(m))
                    Next
                    s.Lists(CInt(f(1))) = l
                Case "listat"
                    Dim l As List(Of Integer) = Nothing
                    If Not s.Lists.TryGetValue(CInt(f(1)), l) Then l = New List(Of Integer) : s.Lists(CInt(f(1))) = l
                    Dim at As Integer = CInt(f(2))
                    For Each m As String In f(3).Split(","c)
                        Do While l.Count < at : l.Add(0) : Loop
                        l(at - 1) = CInt(m)
                        at += 1
                    Next
                Case "archive"
                    Dim a As New ArchiveFile
                    a.Number = CInt(f(1))
                    a.FileName = f(2)
                    a.Fields.AddRange(f(3).Split(","c))
                    s.Archives(a.Number) = a
                Case "arecord"
                    Dim r As New ArchiveRecord
                    r.Stamp = Date.ParseExact(f(2), "yyyy-MM-dd HH:mm:ss", inv)
                    r.LocalId = CInt(f(3))
                    r.GlobalId = CInt(f(4))
                    For Each v As String In f(5).Split(","c)
                        r.Values.Add(Single.Parse(v, inv))
                    Next
                    s.Archives(CInt(f(1))).Records.Add(r)
                Case "audit"
                    Dim r As New AuditRecord
                    r.Flags = CInt(f(1))
                    r.Name = f(2)
                    r.Stamp = Date.ParseExact(f(3), "yyyy-MM-dd HH:mm:ss", inv)
                    r.NewValue = Single.Parse(f(4), inv)
                    r.OldValue = Single.Parse(f(5), inv)
                    r.Units = f(6)
                    r.LocalId = CInt(f(7))
                    r.GlobalId = CInt(f(8))
                    s.Audit.Add(r)
                Case Else
                    Throw New InvalidDataException("Unknown record: " & line)
            End Select
        Next
        Return s
    End Function

    Private Shared Function TypeCode(ByVal t As String) As Integer
        Select Case t.ToLowerInvariant()
            Case "logical" : Return 0
            Case "alarm" : Return 4
            Case "analog" : Return 2
            Case "analogalarm" : Return 6
            Case "system" : Return 50
            Case "string" : Return 3
            Case Else : Return CInt(t)
        End Select
    End Function

    Public Function ByName(ByVal name As String) As Signal
        For Each g As Signal In Signals
            If String.Equals(g.Name, name, StringComparison.OrdinalIgnoreCase) Then Return g
        Next
        Return Nothing
    End Function

    Public Function ByMsd(ByVal msd As Integer) As Signal
        For Each g As Signal In Signals
            If g.Msd = msd Then Return g
        Next
        Return Nothing
    End Function

    ' The time-sync write: each clock's RTU fields (_CLOCK_7 to 12) take its set fields (_CLOCK_1 to 6).
    Public Sub SetClocks()
        For Each g As Signal In Signals
            Dim p As Integer = g.Name.LastIndexOf("_CLOCK_")
            If p < 0 Then Continue For
            Dim n As Integer = CInt(Val(g.Name.Substring(p + 7)))
            Dim rtu As Signal = ByName(g.Name.Substring(0, p + 7) & (n + 6))
            If n <= 6 AndAlso rtu IsNot Nothing Then rtu.Value = g.Value
        Next
    End Sub
End Class

Public Class Device
    Private ReadOnly st As Store
    Private lastReply() As Byte
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Sub New(ByVal s As Store)
        st = s
    End Sub

    ' ---- framing ----
    ' CRC of a frame body (unstuffed, from the address on) and the ETX (03) that ends the frame.
    Public Shared Function Crc(ByVal body As List(Of Byte)) As Integer
        Dim c As Integer = &HFFFF
        For k As Integer = 0 To body.Count
            Dim ch As Integer = If(k < body.Count, body(k), 3)
            For i As Integer = 1 To 8
                If ((c Xor ch) And 1) = 1 Then
                    c = (c >> 1) Xor &H8408
                Else
                    c = c >> 1
                End If
                ch = ch >> 1
            Next
        Next
        Return c
    End Function

    ' Frame: [lead] DLE STX dst ser dfun body... DLE ETX crcL crcH; body starts at position 6.
    ' lead: one 00 byte first on non-MICROFLOW units, for the replies whose first byte the code drops
    ' there (poll, version, lists, archive counts and definitions, audit).
    Private Function Frame(ByVal ser As Integer, ByVal dfun As Integer, ByVal body As List(Of Byte), ByVal lead As Boolean, ByVal minBody As Integer) As Byte()
        Dim payload As New List(Of Byte)
        payload.Add(0)
        payload.Add(CByte(ser And 255))
        payload.Add(CByte(dfun))
        payload.AddRange(body)
        PadTo(payload, minBody + 3)
        Dim o As New List(Of Byte)
        If lead AndAlso Not st.Microflow Then o.Add(0)
        o.Add(&H10) : o.Add(&H2)
        For Each b As Byte In payload
            o.Add(b)
            If b = &H10 Then o.Add(&H10)
        Next
        o.Add(&H10) : o.Add(&H3)
        AddWord(o, Crc(payload))
        Return o.ToArray()
    End Function

    ' A 16-bit value, low byte first.
    Private Shared Sub AddWord(ByVal b As List(Of Byte), ByVal v As Integer)
        b.Add(CByte(v And 255)) : b.Add(CByte((v >> 8) And 255))
    End Sub

    ' The 16-bit value (low byte first) at position i of a request.
    Private Shared Function Word(ByVal req As List(Of Byte), ByVal i As Integer) As Integer
        Return req(i) + req(i + 1) * 256
    End Function

    ' Zero bytes up to n bytes in all.
    Private Shared Sub PadTo(ByVal b As List(Of Byte), ByVal n As Integer)
        Do While b.Count < n : b.Add(0) : Loop
    End Sub

    ' The 00-ended text at position i of a request; i moves past its 00.
    Private Shared Function TextAt(ByVal req As List(Of Byte), ByRef i As Integer) As String
        Dim t As New StringBuilder
        Do While i < req.Count AndAlso req(i) <> 0
            t.Append(Chr(req(i)))
            i += 1
        Loop
        i += 1
        Return t.ToString()
    End Function

    ' A time stamp: day since Store.Base (2), then the time of day in 4 s steps (2).
    Private Shared Sub AddDayTime(ByVal b As List(Of Byte), ByVal stamp As Date)
        AddWord(b, (stamp.Date - Store.Base).Days)
        AddWord(b, CInt(Math.Floor(stamp.TimeOfDay.TotalSeconds)) \ 4)
    End Sub

    ' Data replies keep 26 bytes or more, so no form takes them for a need-poll reply.
    Private Const DataMin As Integer = 17

    Private Function Header(ByVal req As List(Of Byte), ByVal rer As Integer, ByVal nme As Integer) As List(Of Byte)
        Dim b As New List(Of Byte)
        b.Add(CByte(st.Address))
        b.Add(req(3)) : b.Add(req(4))
        b.Add(req(7))
        b.Add(CByte(rer)) : b.Add(CByte(nme))
        Return b
    End Function

    ' ---- request handling: req is the unstuffed body (address, serial, ...) without DLE STX/ETX/CRC ----
    Public Function Handle(ByVal req As List(Of Byte), ByVal kind As String) As Byte()
        Dim ser As Integer = req(1)
        Dim reply() As Byte = Nothing
        If req(0) <> st.Address Then Return Nothing
        Select Case kind
            Case "poll"
                Return PollReply(ser)
            Case "pollnew"
                If lastReply IsNot Nothing Then Return lastReply
                Return PollReply(ser)
            Case "upack"
                lastReply = Nothing
                Return PollReply(ser)
        End Select
        If req.Count < 8 OrElse req(2) <> &HA0 Then Return Nothing
        Select Case req(7)
            Case &H70
                If req(8) = 5 Then
                    reply = Frame(ser, &HA0, Header(req, 0, 0), True, DataMin)
                ElseIf req(8) = 7 Then
                    reply = ArchiveReply(req, ser)
                ElseIf req(8) = 3 Then
                    reply = AuditReply(req, ser)
                End If
            Case &H4
                If req(8) = 2 Then
                    Dim b As List(Of Byte) = Header(req, 0, 1)
                    b.Add(0) : b.Add(CByte(st.VersionHi)) : b.Add(CByte(st.VersionLo))
                    reply = Frame(ser, &HA0, b, True, DataMin)
                Else
                    reply = SingleReply(req, ser, st.ByName(TextAt(req, 13)))
                End If
            Case &H0
                reply = SingleReply(req, ser, st.ByMsd(Word(req, 15)))
            Case &HD
                reply = ListReply(req, ser)
            Case &H80
                ' Write_value / Write_Mul_value send Chr("&H" & &H50), that is function 80.
                reply = WriteReply(req, ser)
        End Select
        If reply IsNot Nothing Then lastReply = reply
        Return reply
    End Function

    Private Function PollReply(ByVal ser As Integer) As Byte()
        Dim b As New List(Of Byte)
        b.Add(CByte(st.Address))
        Return Frame(ser, &H87, b, True, 0)
    End Function

    Private Shared Function Fixed(ByVal s As String, ByVal n As Integer, ByVal pad As Byte) As Byte()
        Dim o(n - 1) As Byte
        For i As Integer = 0 To n - 1
            If i < s.Length Then o(i) = CByte(AscW(s(i)) And 255) Else o(i) = pad
        Next
        Return o
    End Function

    Private Shared Function Num(ByVal s As String) As Single
        Dim v As Single
        If Single.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, v) Then Return v
        Return 0
    End Function

    ' One record as the code decodes it: logical = type, state, the state's 6-char ON or OFF text
    ' (the value's text), MSD (low first); analog = type, float (low byte first), 6 unit chars, MSD;
    ' string = type, text, 00, MSD.
    Private Shared Function Record(ByVal g As Signal) As List(Of Byte)
        Dim b As New List(Of Byte)
        Dim kind As Integer = g.Type And 3
        b.Add(CByte(g.Type))
        If kind = 0 Then
            b.Add(CByte(If(Num(g.Value) <> 0, 1, 0)))
            b.AddRange(Fixed(If(Num(g.Value) <> 0, g.OnText, g.OffText), 6, &H20))
        ElseIf kind = 3 Then
            b.AddRange(Latin1.GetBytes(g.Value))
            b.Add(0)
        Else
            b.AddRange(BitConverter.GetBytes(Num(g.Value)))
            b.AddRange(Fixed(g.Units, 6, &H20))
        End If
        AddWord(b, g.Msd)
        Return b
    End Function

    ' The name (00-ended) that follows a record, then for logical signals the 6-char ON and OFF texts.
    Private Shared Function NameTail(ByVal g As Signal, Optional ByVal texts As Boolean = True) As List(Of Byte)
        Dim b As New List(Of Byte)
        b.AddRange(Latin1.GetBytes(g.Name))
        b.Add(0)
        If (g.Type And 3) = 0 And texts Then
            b.AddRange(Fixed(g.OnText, 6, 0))
            b.AddRange(Fixed(g.OffText, 6, 0))
        End If
        Return b
    End Function

    ' get_by_single_name and get_by_address: count at 11, the record at 12, then the name.
    Private Function SingleReply(ByVal req As List(Of Byte), ByVal ser As Integer, ByVal g As Signal) As Byte()
        Dim b As List(Of Byte) = Header(req, 0, 1)
        If g Is Nothing Then
            b.Add(4)
        Else
            b.AddRange(Record(g))
            b.AddRange(NameTail(g))
        End If
        Return Frame(ser, &HA0, b, False, DataMin)
    End Function

    ' get_LIST: byte 10 = 80/81 (names asked: a 00 byte before each record, 04 for a missing one),
    ' 11 record count, 12 list number, 13-14 next address (0 at the end), records from 15.
    Private Const PageSize As Integer = 6

    Private Function ListReply(ByVal req As List(Of Byte), ByVal ser As Integer) As Byte()
        Dim names As Boolean = (req(8) = 5)
        Dim logic As Boolean = (req(9) = &HF9 Or req(9) = &HF1)
        Dim p As Integer = If(names, 14, 13)
        Dim listNo As Integer = req(p)
        Dim start As Integer = Word(req, p + 1)
        If start < 1 Then start = 1
        Dim items As List(Of Integer) = Nothing
        If Not st.Lists.TryGetValue(listNo, items) Then items = New List(Of Integer)
        Dim texts As Boolean = logic Or Not st.TextsAsked
        Dim recs As New List(Of Byte)
        Dim n As Integer = 0
        Dim idx As Integer = start
        Do While idx <= items.Count AndAlso n < PageSize
            Dim g As Signal = st.ByMsd(items(idx - 1))
            If names Then
                If g Is Nothing Then
                    recs.Add(4)
                Else
                    recs.Add(0)
                    recs.AddRange(Record(g))
                    recs.AddRange(NameTail(g, texts))
                End If
                n += 1
            ElseIf g IsNot Nothing Then
                recs.AddRange(Record(g))
                If (g.Type And 3) = 0 Then recs.AddRange(NameTail(g, texts))
                n += 1
            End If
            idx += 1
        Loop
        Dim nextAddr As Integer = If(idx <= items.Count, idx, 0)
        Dim b As List(Of Byte) = Header(req, If(names, If(logic, &H81, &H80), 0), n)
        b.Add(CByte(listNo))
        AddWord(b, nextAddr)
        b.AddRange(recs)
        Return Frame(ser, &HA0, b, True, DataMin)
    End Function

    ' Write_value / Write_Mul_value (function 80): count, then per item MSD (low first) and 09 on, 0A off,
    ' 0B float (low byte first) or 0D text 00. The reply holds one status byte per item (0 = written).
    Private Function WriteReply(ByVal req As List(Of Byte), ByVal ser As Integer) As Byte()
        Dim n As Integer = req(11)
        Dim i As Integer = 12
        Dim status As New List(Of Byte)
        For k As Integer = 1 To n
            If i + 2 >= req.Count Then Exit For
            Dim msd As Integer = Word(req, i)
            Dim code As Integer = req(i + 2)
            i += 3
            Dim value As String = Nothing
            Select Case code
                Case 9 : value = "1"
                Case &HA : value = "0"
                Case &HB
                    value = BitConverter.ToSingle(req.ToArray(), i).ToString("R", CultureInfo.InvariantCulture)
                    i += 4
                Case &HD
                    value = TextAt(req, i)
            End Select
            Dim g As Signal = st.ByMsd(msd)
            If g Is Nothing Or value Is Nothing Then
                status.Add(1)
            Else
                g.Value = value
                If String.Equals(value, g.SyncValue) Then st.SetClocks()
                status.Add(0)
                Console.WriteLine("write MSD " & msd & " (" & g.Name & ") = " & value)
            End If
        Next
        Dim b As List(Of Byte) = Header(req, 0, status.Count)
        b.AddRange(status)
        Return Frame(ser, &HA0, b, False, DataMin)
    End Function

    ' Archive requests 70 07 04 (counts), 02 (definition), 07 (data by record), 06 (data by date).
    Private Function ArchiveReply(ByVal req As List(Of Byte), ByVal ser As Integer) As Byte()
        Dim op As Integer = req(9)
        Dim a As ArchiveFile = Nothing
        If Not st.Archives.TryGetValue(req(10), a) Then
            Dim bad As List(Of Byte) = Header(req, 135, 129)
            Return Frame(ser, &HA0, bad, op <> 7 And op <> 6, 0)
        End If
        Dim b As List(Of Byte) = Header(req, 0, 0)
        Select Case op
            Case 4
                ' ASEQ, OSEQ, RSEQ at 21, 23, 25: records are numbered OSEQ (0) to ASEQ - 1.
                PadTo(b, 15)
                Dim n As Integer = a.Records.Count
                AddWord(b, n)
                AddWord(b, 0)
                AddWord(b, n)
                Return Frame(ser, &HA0, b, True, DataMin)
            Case 2
                ' Total fields at 19-20, fields in this reply at 21, file name at 22, names from 43
                ' every 27 (17 characters each); at most the count asked for (last request byte).
                Dim first As Integer = req(12)
                Dim most As Integer = If(req.Count > 14, req(14), 3)
                If most < 1 Then most = 3
                Dim n As Integer = Math.Max(0, Math.Min(most, a.Fields.Count - first))
                PadTo(b, 13)
                AddWord(b, a.Fields.Count)
                b.Add(CByte(n))
                b.AddRange(Fixed(a.FileName, 9, &H20))
                PadTo(b, 37)
                For k As Integer = first To first + n - 1
                    b.AddRange(Fixed(a.Fields(k), 17, &H20))
                    b.AddRange(Fixed("", 10, 0))
                Next
                Return Frame(ser, &HA0, b, True, DataMin)
            Case 7, 6
                Dim first As Integer
                Dim most As Integer
                If op = 7 Then
                    first = Word(req, 12)
                    most = If(req.Count > 14, req(14), 4)
                Else
                    Dim day As Integer = Word(req, 12)
                    first = a.Records.Count
                    For k As Integer = 0 To a.Records.Count - 1
                        If (a.Records(k).Stamp.Date - Store.Base).Days >= day Then first = k : Exit For
                    Next
                    most = 4
                End If
                Dim n As Integer = Math.Max(0, Math.Min(most, a.Records.Count - first))
                ' Count at 18, records from 21 (read in place on every unit): day (2), time in 4 s
                ' steps (2), local id (2), global id (2), then one float per field.
                PadTo(b, 12)
                b.Add(CByte(n))
                AddWord(b, first)
                For k As Integer = first To first + n - 1
                    Dim r As ArchiveRecord = a.Records(k)
                    AddDayTime(b, r.Stamp)
                    AddWord(b, r.LocalId)
                    AddWord(b, r.GlobalId)
                    For f As Integer = 0 To a.Fields.Count - 1
                        Dim v As Single = If(f < r.Values.Count, r.Values(f), 0)
                        b.AddRange(BitConverter.GetBytes(v))
                    Next
                Next
                Return Frame(ser, &HA0, b, False, DataMin)
        End Select
        Return Nothing
    End Function

    ' Audit request 70 03 05: relative record, start file, 00, count, first record (low first, from 1).
    ' Reply: records after this page at 17-18, the two echoed bytes at 19-20, count at 21, records from
    ' 22: flags, name, 00, day (2), time in 4 s steps (2), 20 ms steps (1), new and old value (floats),
    ' 12 unit chars, local id (2), global id (2), 2 spare.
    Private Function AuditReply(ByVal req As List(Of Byte), ByVal ser As Integer) As Byte()
        Dim most As Integer = req(13)
        Dim first As Integer = Word(req, 14)
        If first < 1 Then first = 1
        Dim total As Integer = st.Audit.Count
        Dim n As Integer = Math.Max(0, Math.Min(most, total - first + 1))
        Dim after As Integer = Math.Max(0, total - (first - 1) - n)
        Dim b As List(Of Byte) = Header(req, 0, 0)
        PadTo(b, 11)
        AddWord(b, after)
        b.Add(req(10)) : b.Add(req(11))
        b.Add(CByte(n))
        For k As Integer = first To first + n - 1
            Dim r As AuditRecord = st.Audit(k - 1)
            b.Add(CByte(r.Flags))
            b.AddRange(Latin1.GetBytes(r.Name))
            b.Add(0)
            AddDayTime(b, r.Stamp)
            b.Add(CByte(((CInt(r.Stamp.TimeOfDay.TotalSeconds) Mod 4) * 1000 + r.Stamp.Millisecond) \ 20 And 255))
            b.AddRange(BitConverter.GetBytes(r.NewValue))
            b.AddRange(BitConverter.GetBytes(r.OldValue))
            b.AddRange(Fixed(r.Units, 12, &H20))
            AddWord(b, r.LocalId)
            AddWord(b, r.GlobalId)
            b.Add(0) : b.Add(0)
        Next
        Return Frame(ser, &HA0, b, True, DataMin)
    End Function
End Class

Public Module Program
    ' Splits the received bytes into BSAP frames. Returns the frame body (unstuffed, after DLE STX)
    ' and its kind, or Nothing when no whole frame is there yet; skips bytes that start no frame.
    Public Function NextFrame(ByVal buf As List(Of Byte), ByRef kind As String) As List(Of Byte)
        Do
            Dim s As Integer = -1
            For i As Integer = 0 To buf.Count - 2
                If buf(i) = &H10 And buf(i + 1) = &H2 Then s = i : Exit For
            Next
            If s < 0 Then
                If buf.Count > 1 Then buf.RemoveRange(0, buf.Count - 1)
                Return Nothing
            End If
            If s > 0 Then buf.RemoveRange(0, s)
            Dim body As New List(Of Byte)
            Dim j As Integer = 2
            Dim broken As Boolean = False
            Do While j < buf.Count
                Dim c As Byte = buf(j)
                If c = &H10 Then
                    If j + 1 >= buf.Count Then Return Nothing
                    If buf(j + 1) = &H10 Then
                        body.Add(&H10) : j += 2
                    ElseIf buf(j + 1) = &H3 Then
                        If j + 3 >= buf.Count Then Return Nothing
                        Dim crc As Integer = Device.Crc(body)
                        Dim ok As Boolean = (buf(j + 2) = (crc And 255) And buf(j + 3) = (crc >> 8))
                        buf.RemoveRange(0, j + 4)
                        If Not ok Or body.Count < 3 Then broken = True : Exit Do
                        If body(2) = &H85 Then kind = "pollnew" Else If body(2) = &H8B Then kind = "upack" Else kind = "data"
                        Return body
                    Else
                        buf.RemoveRange(0, j)
                        broken = True : Exit Do
                    End If
                Else
                    body.Add(c) : j += 1
                End If
                ' POLL_RTU carries no DLE ETX: address, serial, 85, then the two CRC bytes.
                If body.Count = 3 AndAlso body(2) = &H85 AndAlso j < buf.Count AndAlso Not (buf(j) = &H10 And j + 1 < buf.Count AndAlso buf(j + 1) = &H10) Then
                    If j + 1 >= buf.Count Then Return Nothing
                    buf.RemoveRange(0, j + 2)
                    kind = "poll"
                    Return body
                End If
            Loop
            If Not broken Or buf.Count = 0 Then Return Nothing
        Loop
    End Function

    Public Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: BsapDevice <port> <datafile>")
            Environment.Exit(2)
        End If
        Dim st As Store = Store.Load(args(1))
        Dim dev As New Device(st)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("BSAP stand-in on 127.0.0.1:" & args(0) & " (" & st.Signals.Count & " signals, MICROFLOW " & st.Microflow & ")")
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Serve(client, dev)
            End Using
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient, ByVal dev As Device)
        Dim ns As NetworkStream = client.GetStream()
        Dim buf As New List(Of Byte)
        Dim chunk(4095) As Byte
        Dim idle As Integer = 0
        Try
            Do
                If ns.DataAvailable Then
                    Dim n As Integer = ns.Read(chunk, 0, chunk.Length)
                    If n <= 0 Then Exit Do
                    For i As Integer = 0 To n - 1 : buf.Add(chunk(i)) : Next
                    idle = 0
                    Dim kind As String = ""
                    Dim body As List(Of Byte) = NextFrame(buf, kind)
                    Do While body IsNot Nothing
                        Dim reply() As Byte = Nothing
                        Try
                            reply = dev.Handle(body, kind)
                        Catch ex As Exception When Not TypeOf ex Is IOException
                            Console.WriteLine("request not answered: " & ex.Message)
                        End Try
                        If reply IsNot Nothing Then ns.Write(reply, 0, reply.Length)
                        body = NextFrame(buf, kind)
                    Loop
                Else
                    If client.Client.Poll(20000, SelectMode.SelectRead) AndAlso client.Client.Available = 0 Then Exit Do
                    idle += 1
                    ' A part frame left alone for 200 ms is dropped (bytes meant for another protocol).
                    If idle > 10 And buf.Count > 0 Then buf.Clear()
                End If
            Loop
        Catch ex As IOException
        End Try
    End Sub
End Module
