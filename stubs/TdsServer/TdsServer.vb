' Stands in for the accounting program's company file (reached over ODBC, through FreeTDS's driver registered
' under the driver names the program builds) and for the update SQL Server (reached through SqlClient).
' It listens for TDS 7.x on 127.0.0.1:<port> and hands each statement to SQLite (Mono.Data.Sqlite), rewriting
' only what SQLite can't parse: WITH (NOLOCK), TOP n and DATALENGTH(x).
' Usage: mono TdsServer.exe [port (11433)] [SQLite file (tds.db)] [file.sql ...] [--blob Table.Column:KeyColumn=Value:path]
' Given .sql files, the SQLite file is made afresh and they are run in order; each --blob then puts the bytes of
' a file into the matching rows. One line per statement is printed.
Module TdsServer
    Private Db As SqliteConnection

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 11433)
        Dim dbFile As String = If(args.Length > 1, args(1), "tds.db")
        Dim scripts As List(Of String) = args.Skip(2).Where(Function(a) a.EndsWith(".sql", StringComparison.OrdinalIgnoreCase)).ToList()
        If scripts.Count > 0 AndAlso File.Exists(dbFile) Then File.Delete(dbFile)
        Db = New SqliteConnection("Data Source=" & dbFile)
        Db.Open()
        For Each script As String In scripts
            Using cmd As New SqliteCommand(File.ReadAllText(script), Db)
                cmd.ExecuteNonQuery()
            End Using
            Console.WriteLine("loaded " & script)
        Next
        For i As Integer = 2 To args.Length - 2
            If args(i) <> "--blob" Then Continue For
            Dim parts As String() = args(i + 1).Split(New Char() {":"c}, 3)
            Dim target As String() = parts(0).Split("."c)
            Dim key As String() = parts(1).Split(New Char() {"="c}, 2)
            Using cmd As New SqliteCommand("UPDATE " & target(0) & " SET " & target(1) & " = @Bytes WHERE " & key(0) & " = @Key", Db)
                cmd.Parameters.AddWithValue("@Bytes", File.ReadAllBytes(parts(2)))
                cmd.Parameters.AddWithValue("@Key", key(1))
                Console.WriteLine("blob " & args(i + 1) & ": " & cmd.ExecuteNonQuery() & " row(s)")
            End Using
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient(), Db)
            Dim worker As New Thread(AddressOf session.Run)
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub
End Module

''' <summary>
''' One client connection: reads TDS messages, answers PRELOGIN and LOGIN7, runs SQL batches and the RPC
''' call FreeTDS uses for parameters (sp_executesql).
''' </summary>
Friend Class TdsSession
    ' Latin1_General_CI_AS, used for the login's collation and for every nvarchar column.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private ReadOnly Db As SqliteConnection
    Private ReadOnly Reply As New MemoryStream
    ' The TDS version as LOGINACK sends it (major byte first); taken from the client's LOGIN7.
    Private Version As Byte() = {&H74, 0, 0, 4}
    ' MARS (asked for in PRELOGIN, as FreeTDS does with MARS_Connection=Yes): after the login every TDS packet
    ' travels in an SMP DATA packet of a session, and each reply goes to the session of its request.
    Private MarsAsked, Mars As Boolean
    Private Sid As Integer
    Private ReadOnly SendSeq As New Dictionary(Of Integer, Integer), RecvSeq As New Dictionary(Of Integer, Integer)

    Public Sub New(ByVal client As TcpClient, ByVal db As SqliteConnection)
        Me.Client = client
        Me.Net = client.GetStream()
        Me.Db = db
    End Sub

    ' TDS 7.2 and later carry ALL_HEADERS in requests and 8-byte row counts and 4-byte user types in replies.
    Private ReadOnly Property Tds72 As Boolean
        Get
            Return Version(0) >= &H72
        End Get
    End Property

    Public Sub Run()
        Try
            Dim kind As Byte
            Dim data As Byte() = ReadMessage(kind)
            Do While data IsNot Nothing
                Try
                    Select Case kind
                        Case &H12 : PreLogin(data)
                        Case &H10 : Login(data)
                        Case &H1 : Batch(data)
                        Case &H3 : Rpc(data)
                        Case &H6 : Done(&HFD, &H20, 0)
                        Case Else : Done(&HFD, 0, 0)
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    Reply.SetLength(0)
                    Console.WriteLine("  error: " & ex.Message)
                    ErrorToken(50000, ex.Message)
                    Done(&HFD, 2, 0)
                End Try
                Send()
                If kind = &H10 Then Mars = MarsAsked
                data = ReadMessage(kind)
            Loop
        Catch ex As IOException
        End Try
        Client.Close()
    End Sub

#Region " Packets and tokens"

    Private Function ReadMessage(ByRef kind As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Mars AndAlso Not ReadSmpData() Then Return Nothing
            If Not ReadFull(header) Then Return Nothing
            kind = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFull(body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    ' Reads SMP headers up to the next DATA one, whose TDS packet follows. SYN opens a session, FIN is answered
    ' with FIN, ACK only moves the client's window, which this server does not wait for.
    Private Function ReadSmpData() As Boolean
        Dim smp(15) As Byte
        Do
            If Not ReadFull(smp) Then Return False
            Dim id As Integer = smp(2) + smp(3) * 256
            If smp(1) = 1 Then SendSeq(id) = 0
            RecvSeq(id) = BitConverter.ToInt32(smp, 8)
            If smp(1) = 4 Then Net.Write(SmpHeader(4, id, 16), 0, 16)
            If smp(1) = 8 Then Sid = id : Return True
        Loop
    End Function

    ' SMP header: SMID, flags (4 FIN, 8 DATA), session, size, sequence number and the window granted to the client.
    Private Function SmpHeader(ByVal flags As Byte, ByVal id As Integer, ByVal size As Integer) As Byte()
        If flags = 8 Then SendSeq(id) += 1
        Dim header As New List(Of Byte) From {&H53, flags, CByte(id And 255), CByte(id >> 8)}
        header.AddRange(BitConverter.GetBytes(size))
        header.AddRange(BitConverter.GetBytes(SendSeq(id)))
        header.AddRange(BitConverter.GetBytes(RecvSeq(id) + 64))
        Return header.ToArray()
    End Function

    Private Function ReadFull(ByVal buffer As Byte()) As Boolean
        Dim got As Integer = 0
        While got < buffer.Length
            Dim count As Integer = Net.Read(buffer, got, buffer.Length - got)
            If count = 0 Then Return False
            got += count
        End While
        Return True
    End Function

    ' Sends the reply as tabular-result packets of at most 4096 bytes, the packet size the login sets.
    Private Sub Send()
        Dim data As Byte() = Reply.ToArray()
        Reply.SetLength(0)
        Dim offset As Integer = 0
        Dim packet As Integer = 1
        Do
            Dim size As Integer = Math.Min(4088, data.Length - offset)
            Dim header As Byte() = {4, CByte(If(offset + size >= data.Length, 1, 0)), CByte((size + 8) >> 8), CByte((size + 8) And 255), 0, 0, CByte(packet And 255), 0}
            If Mars Then Net.Write(SmpHeader(8, Sid, size + 24), 0, 16)
            Net.Write(header, 0, 8)
            Net.Write(data, offset, size)
            offset += size
            packet += 1
        Loop While offset < data.Length
    End Sub

    Private Sub Put(ByVal ParamArray bytes As Byte())
        Reply.Write(bytes, 0, bytes.Length)
    End Sub

    ' Little-endian integer of the given size in bytes.
    Private Sub PutInt(ByVal value As Long, ByVal size As Integer)
        For i As Integer = 0 To size - 1
            Reply.WriteByte(CByte((value >> (8 * i)) And 255))
        Next
    End Sub

    ' UCS-2 text after its length in characters (B_VARCHAR: 1 byte, US_VARCHAR: 2 bytes).
    Private Sub PutText(ByVal text As String, ByVal lengthSize As Integer)
        PutInt(text.Length, lengthSize)
        Put(Encoding.Unicode.GetBytes(text))
    End Sub

    ' A token whose body follows a 2-byte length.
    Private Sub Token(ByVal type As Byte, ByVal body As Action)
        Reply.WriteByte(type)
        Dim at As Long = Reply.Position
        PutInt(0, 2)
        body()
        Dim size As Long = Reply.Position - at - 2
        Reply.Position = at
        PutInt(size, 2)
        Reply.Position = Reply.Length
    End Sub

    ' DONE (FD), DONEPROC (FE) or DONEINPROC (FF); status 1 = more, 2 = error, &H10 = count valid, &H20 = attention.
    Private Sub Done(ByVal type As Byte, ByVal status As Integer, ByVal count As Long)
        Reply.WriteByte(type)
        PutInt(status, 2)
        PutInt(0, 2)
        PutInt(count, If(Tds72, 8, 4))
    End Sub

    Private Sub ErrorToken(ByVal number As Integer, ByVal message As String)
        Token(&HAA, Sub()
                        PutInt(number, 4)
                        Put(1, 16)
                        PutText(message, 2)
                        PutText("TdsServer", 1)
                        PutText("", 1)
                        PutInt(1, If(Tds72, 4, 2))
                    End Sub)
    End Sub

#End Region

#Region " Login"

    ' Options VERSION, ENCRYPTION (2 = not supported, so nothing is encrypted), INSTOPT and MARS (on when asked).
    Private Sub PreLogin(ByVal data As Byte())
        MarsAsked = False
        For i As Integer = 0 To data.Length - 5 Step 5
            If data(i) = &HFF Then Exit For
            If data(i) = 4 Then MarsAsked = data(data(i + 1) * 256 + data(i + 2)) = 1
        Next
        Put(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 11, 0, 0, 0, 0, 0, 2, 0, CByte(If(MarsAsked, 1, 0)))
    End Sub

    Private Sub Login(ByVal data As Byte())
        Version = New Byte() {data(7), data(6), data(5), data(4)}
        Console.WriteLine("login, TDS " & BitConverter.ToString(Version))
        For Each change As String() In {New String() {"1", "company", "master"}, New String() {"4", "4096", "4096"}}
            Token(&HE3, Sub()
                            Put(CByte(change(0)))
                            PutText(change(1), 1)
                            PutText(change(2), 1)
                        End Sub)
        Next
        Token(&HE3, Sub()
                        Put(7, 5)
                        Put(Collation)
                        Put(0)
                    End Sub)
        Token(&HAD, Sub()
                        Put(1)
                        Put(Version)
                        PutText("TdsServer", 1)
                        Put(11, 0, 0, 0)
                    End Sub)
        Done(&HFD, 0, 0)
    End Sub

#End Region

#Region " Requests"

    Private Sub Batch(ByVal data As Byte())
        Dim start As Integer = If(Tds72, BitConverter.ToInt32(data, 0), 0)
        Execute(Encoding.Unicode.GetString(data, start, data.Length - start), New Dictionary(Of String, Object), &HFD)
    End Sub

    ' One RPC call: sp_executesql, by id or name, then its parameters.
    Private Sub Rpc(ByVal data As Byte())
        Dim pos As Integer = If(Tds72, BitConverter.ToInt32(data, 0), 0)
        Dim nameLength As Integer = BitConverter.ToUInt16(data, pos)
        Dim proc As String
        If nameLength = &HFFFF Then
            proc = If(BitConverter.ToUInt16(data, pos + 2) = 10, "sp_executesql", "")
            pos += 4
        Else
            proc = Encoding.Unicode.GetString(data, pos + 2, nameLength * 2).ToLowerInvariant()
            pos += 2 + nameLength * 2
        End If
        pos += 2
        Dim names As New List(Of String)
        Dim values As New List(Of Object)
        While pos < data.Length AndAlso data(pos) < &H80
            names.Add(Encoding.Unicode.GetString(data, pos + 1, data(pos) * 2))
            pos += data(pos) * 2 + 2
            values.Add(ReadValue(data, pos))
        End While
        If proc <> "sp_executesql" Then Throw New NotSupportedException("procedure " & proc)
        Execute(CStr(values(0)), Bind(names, values, 2), &HFF)
        Reply.WriteByte(&H79)
        PutInt(0, 4)
        Done(&HFE, 0, 0)
    End Sub

    ' The parameters from index first on, by name; an unnamed one is @P1, @P2, ... as FreeTDS writes them.
    Private Function Bind(ByVal names As List(Of String), ByVal values As List(Of Object), ByVal first As Integer) As Dictionary(Of String, Object)
        Dim params As New Dictionary(Of String, Object)
        For i As Integer = first To values.Count - 1
            params(If(names(i) = "", "@P" & (i - first + 1), names(i))) = values(i)
        Next
        Return params
    End Function

    ' A parameter's TYPE_INFO and value, as a value SQLite can bind: the nvarchar and ntext types FreeTDS sends.
    Private Function ReadValue(ByVal data As Byte(), ByRef pos As Integer) As Object
        Dim type As Byte = data(pos)
        Dim length As Integer
        pos += 1
        Select Case type
            Case &HE7
                pos += 7
                length = BitConverter.ToUInt16(data, pos)
                If length = &HFFFF Then length = -1
                pos += 2
            Case &H63
                pos += 9
                length = BitConverter.ToInt32(data, pos)
                pos += 4
            Case Else
                Throw New NotSupportedException("parameter type 0x" & Hex(type))
        End Select
        If length < 0 Then Return DBNull.Value
        pos += length
        Return Encoding.Unicode.GetString(data, pos - length, length)
    End Function

#End Region

#Region " Statements"

    ' Runs one statement text (one or more SQLite statements) and writes its result sets, its row count or
    ' its error. Statements SQLite has no use for (SET, USE, transaction control...) are acknowledged.
    ' Inside an RPC every DONEINPROC says more follows (the RETURNSTATUS and DONEPROC).
    Private Sub Execute(ByVal sql As String, ByVal params As Dictionary(Of String, Object), ByVal doneType As Byte)
        Dim more As Integer = If(doneType = &HFD, 0, 1)
        Console.WriteLine(Regex.Replace(sql, "\s+", " ").Trim() & String.Concat(params.Select(Function(p) " [" & p.Key & "=" & Convert.ToString(p.Value, CultureInfo.InvariantCulture) & "]")))
        If Regex.IsMatch(sql, "^\s*(SET|USE|IF|BEGIN\s+TRAN|COMMIT|ROLLBACK|DBCC|PRINT)\b", RegexOptions.IgnoreCase) Then
            Done(doneType, more, 0)
            Return
        End If
        sql = Regex.Replace(sql, "WITH\s*\(\s*NOLOCK\s*\)", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bDATALENGTH\s*\(", "length(", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s*\(?\s*(\d+)\s*\)?(.*?)[\s;]*$", "$1$3 LIMIT $2", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        sql = Regex.Replace(sql, "@@(\w+)", Function(m) If(m.Groups(1).Value.ToUpperInvariant() = "IDENTITY", "last_insert_rowid()", If(m.Groups(1).Value.ToUpperInvariant() = "ROWCOUNT", "changes()", "0")))
        Dim lastDone As Long = -1
        Try
            SyncLock Db
                Using cmd As New SqliteCommand(sql, Db)
                    For Each p As KeyValuePair(Of String, Object) In params
                        If sql.IndexOf(p.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.AddWithValue(p.Key, p.Value)
                    Next
                    Using reader As SqliteDataReader = cmd.ExecuteReader()
                        Do
                            If reader.FieldCount > 0 Then lastDone = WriteResult(reader, doneType)
                        Loop While reader.NextResult()
                        If lastDone < 0 Then Done(doneType, more Or If(reader.RecordsAffected >= 0, &H10, 0), Math.Max(0, reader.RecordsAffected))
                    End Using
                End Using
            End SyncLock
        Catch ex As SqliteException
            Console.WriteLine("  error: " & ex.Message)
            ErrorToken(CInt(ex.ErrorCode), ex.Message)
            Done(doneType, more Or 2, 0)
            Return
        End Try
        ' The last result set of a batch ends it.
        If lastDone >= 0 AndAlso doneType = &HFD Then
            Reply.Position = lastDone + 1
            PutInt(&H10, 2)
            Reply.Position = Reply.Length
        End If
    End Sub

    ' COLMETADATA, the rows and a DONE with the row count; returns where that DONE starts. Each column's type
    ' comes from its values (or, when all are NULL, from the declared type): i int, l bigint, f float, b bit,
    ' d datetime, s nvarchar(4000), m nvarchar(max), x varbinary(max); the max types are sent as PLP.
    Private Function WriteResult(ByVal reader As SqliteDataReader, ByVal doneType As Byte) As Long
        Dim count As Integer = reader.FieldCount
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim row(count - 1) As Object
            reader.GetValues(row)
            rows.Add(row)
        End While
        Dim kinds(count - 1) As Char
        Reply.WriteByte(&H81)
        PutInt(count, 2)
        For c As Integer = 0 To count - 1
            Dim column As Integer = c
            kinds(c) = KindOf(reader.GetDataTypeName(c), rows.Select(Function(r) r(column)).Where(Function(v) Not IsDBNull(v)).ToList())
            PutInt(0, If(Tds72, 4, 2))
            PutInt(1, 2)
            Select Case kinds(c)
                Case "i"c : Put(&H26, 4)
                Case "l"c : Put(&H26, 8)
                Case "f"c : Put(&H6D, 8)
                Case "b"c : Put(&H68, 1)
                Case "d"c : Put(&H6F, 8)
                Case "x"c : Put(&HA5, &HFF, &HFF)
                Case "s"c : Put(&HE7, &H40, &H1F) : Put(Collation)
                Case Else : Put(&HE7, &HFF, &HFF) : Put(Collation)
            End Select
            PutText(reader.GetName(c), 1)
        Next
        For Each row As Object() In rows
            Reply.WriteByte(&HD1)
            For c As Integer = 0 To count - 1
                PutValue(kinds(c), row(c))
            Next
        Next
        Dim at As Long = Reply.Position
        Done(doneType, &H11, rows.Count)
        Return at
    End Function

    Private Function KindOf(ByVal declared As String, ByVal values As List(Of Object)) As Char
        If values.Count = 0 Then
            declared = If(declared, "").ToUpperInvariant()
            For Each pair As String In {"INT:i", "BIT:b", "BOOL:b", "REAL:f", "FLOA:f", "DOUB:f", "DEC:f", "NUM:f", "MONEY:f", "DATE:d", "TIME:d", "BLOB:x", "BINARY:x", "IMAGE:x", "CHAR:s", "TEXT:s"}
                If declared.Contains(pair.Split(":"c)(0)) Then Return pair(pair.Length - 1)
            Next
            ' An untyped NULL (NULL AS x) is an int, as on SQL Server.
            Return If(declared = "", "i"c, "s"c)
        End If
        Dim codes As List(Of TypeCode) = values.Select(Function(v) Type.GetTypeCode(v.GetType())).ToList()
        If codes.All(Function(t) t = TypeCode.Boolean) Then Return "b"c
        If codes.All(Function(t) t >= TypeCode.SByte AndAlso t <= TypeCode.UInt64) Then
            Return If(values.All(Function(v) Convert.ToInt64(v) >= Integer.MinValue AndAlso Convert.ToInt64(v) <= Integer.MaxValue), "i"c, "l"c)
        End If
        If codes.All(Function(t) t >= TypeCode.SByte AndAlso t <= TypeCode.Decimal) Then Return "f"c
        If codes.All(Function(t) t = TypeCode.DateTime) Then Return "d"c
        If values.All(Function(v) TypeOf v Is Byte()) Then Return "x"c
        Return If(values.Any(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture).Length > 4000), "m"c, "s"c)
    End Function

    Private Sub PutValue(ByVal kind As Char, ByVal value As Object)
        If IsDBNull(value) Then
            Select Case kind
                Case "s"c : PutInt(&HFFFF, 2)
                Case "m"c, "x"c : PutInt(-1, 8)
                Case Else : Put(0)
            End Select
            Return
        End If
        Select Case kind
            Case "i"c : Put(4) : PutInt(Convert.ToInt32(value), 4)
            Case "l"c : Put(8) : PutInt(Convert.ToInt64(value), 8)
            Case "f"c : Put(8) : PutInt(BitConverter.DoubleToInt64Bits(Convert.ToDouble(value)), 8)
            Case "b"c : Put(1, CByte(If(Convert.ToBoolean(value), 1, 0)))
            Case "d"c
                Dim stamp As DateTime = Convert.ToDateTime(value)
                Put(8)
                PutInt((stamp.Date - New DateTime(1900, 1, 1)).Days, 4)
                PutInt(CLng(stamp.TimeOfDay.TotalMilliseconds * 0.3), 4)
            Case "s"c
                Dim text As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(value, CultureInfo.InvariantCulture))
                PutInt(text.Length, 2)
                Put(text)
            Case Else
                ' PLP: the total length, one chunk, then the zero-length terminator.
                Dim bytes As Byte() = If(TypeOf value Is Byte(), DirectCast(value, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(value, CultureInfo.InvariantCulture)))
                PutInt(bytes.Length, 8)
                If bytes.Length > 0 Then PutInt(bytes.Length, 4) : Put(bytes)
                PutInt(0, 4)
        End Select
    End Sub

#End Region

End Class
