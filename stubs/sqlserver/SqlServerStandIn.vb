' SQL Server stand-in for Archive Manager (stubs/sqlserver). This is not SQL Server: it is a small
' TDS 7.4 server for this machine, so that the parts' System.Data.SqlClient code (.\SQLEXPRESS,
' database AMDB1) can run here. It answers SSRP on UDP 1434 for the instance SQLEXPRESS with its
' TCP port, accepts every login (SQL login, or integrated security as SPNEGO/NTLM: sign-in is not
' checked) and hands storage and SQL to SQLite: one SQLite file per attached database, and its own
' records (attached databases, logins, users, role members) in master.db in the state folder.
' Usage: mono sqlserver.exe <state folder> [TCP port, default 1433]
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.Data.Sqlite

Module SqlServerStandIn
    Const Instance As String = "SQLEXPRESS"
    Dim StateFolder As String
    Dim TcpPort As Integer = 1433
    ' Latin1_General_CI_AS: the server collation, sent with every character column.
    ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly MasterLock As New Object
    ReadOnly ChallengeRandom As New Random
    ' SET statements of the session (SqlClient sends FMTONLY and NO_BROWSETABLE around KeyInfo and
    ' SchemaOnly commands); they may follow a statement without a semicolon.
    ReadOnly SessionSet As New Regex("\GSET\s+(?:(?:\w+\s*,\s*)*\w+\s+(?:ON|OFF)|(?:TEXTSIZE|LANGUAGE|DATEFORMAT|DATEFIRST|LOCK_TIMEOUT|DEADLOCK_PRIORITY)\s+[\w-]+|TRANSACTION\s+ISOLATION\s+LEVEL\s+(?:READ\s+\w+|REPEATABLE\s+READ|SNAPSHOT|SERIALIZABLE))\b", RegexOptions.IgnoreCase)
    ' The schema dbo: each attached database is one SQLite file, so dbo.x is x.
    ReadOnly DboPrefix As New Regex("\G(?:\[dbo\]|dbo)\s*\.\s*", RegexOptions.IgnoreCase)
    Const Identifier As String = "(\[[^\]]+\]|[\w@#$]+)"

    Sub Main(ByVal args() As String)
        StateFolder = Path.GetFullPath(If(args.Length > 0, args(0), "sqlserver-state"))
        If args.Length > 1 Then TcpPort = CInt(args(1))
        Directory.CreateDirectory(StateFolder)
        MasterQuery("CREATE TABLE IF NOT EXISTS databases (name nvarchar(128) COLLATE NOCASE PRIMARY KEY, filename nvarchar(260));" &
                    "CREATE TABLE IF NOT EXISTS logins (name nvarchar(128) COLLATE NOCASE PRIMARY KEY, default_database nvarchar(128));" &
                    "CREATE TABLE IF NOT EXISTS users (db nvarchar(128) COLLATE NOCASE, name nvarchar(128) COLLATE NOCASE, login nvarchar(128), PRIMARY KEY (db, name));" &
                    "CREATE TABLE IF NOT EXISTS role_members (db nvarchar(128) COLLATE NOCASE, role nvarchar(128) COLLATE NOCASE, member nvarchar(128) COLLATE NOCASE, PRIMARY KEY (db, role, member))")
        Dim listener As New TcpListener(IPAddress.Loopback, TcpPort)
        listener.Start()
        Dim ssrp As New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        Dim browser As New Thread(Sub() AnswerSsrp(ssrp))
        browser.IsBackground = True
        browser.Start()
        Console.WriteLine("SQL Server stand-in: instance {0} on 127.0.0.1:{1}, state in {2}", Instance, TcpPort, StateFolder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New Session(client).Run())
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    ' SSRP: a client asks UDP 1434 for the TCP port of an instance (CLNT_UCAST_INST, or all
    ' instances with CLNT_BCAST_EX / CLNT_UCAST_EX) and gets SVR_RESP.
    Sub AnswerSsrp(ByVal udp As UdpClient)
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim request() As Byte = udp.Receive(from)
            If request.Length = 0 Then Continue Do
            Dim asked As String = Encoding.ASCII.GetString(request, 1, request.Length - 1).TrimEnd(Chr(0))
            If request(0) = 2 OrElse request(0) = 3 OrElse (request(0) = 4 AndAlso asked.Equals(Instance, StringComparison.OrdinalIgnoreCase)) Then
                ' The reply always gives the fixed version 10.50.1600.1 and IsClustered No, where
                ' SQL Browser reports the installed instance's own values.
                Dim data() As Byte = Encoding.ASCII.GetBytes("ServerName;" & Environment.MachineName & ";InstanceName;" & Instance & ";IsClustered;No;Version;10.50.1600.1;tcp;" & TcpPort & ";;")
                Dim reply As New List(Of Byte) From {5, CByte(data.Length And 255), CByte(data.Length >> 8)}
                reply.AddRange(data)
                udp.Send(reply.ToArray(), reply.Count, from)
            End If
        Loop
    End Sub

    ' The server's own records, in master.db; values are parameters @p0, @p1...
    Function MasterQuery(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        SyncLock MasterLock
            Using db As New SqliteConnection("Data Source=" & Path.Combine(StateFolder, "master.db"))
                db.Open()
                Using cmd As New SqliteCommand(sql, db)
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.Add(New SqliteParameter("@p" & i, values(i)))
                    Next
                    Return cmd.ExecuteScalar()
                End Using
            End Using
        End SyncLock
    End Function

    ' An error sent to the client as an ERROR token (SqlClient raises SqlException).
    Class ServerError
        Inherits Exception
        Public Number As Integer
        Public Severity As Byte
        Sub New(ByVal number As Integer, ByVal severity As Byte, ByVal message As String)
            MyBase.New(message)
            Me.Number = number
            Me.Severity = severity
        End Sub
    End Class

    ' --- token writing -------------------------------------------------------------------------

    Sub BVarchar(ByVal w As BinaryWriter, ByVal s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub UsVarchar(ByVal w As BinaryWriter, ByVal s As String)
        w.Write(CUShort(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token whose body follows a 2-byte length.
    Sub Token(ByVal w As BinaryWriter, ByVal type As Byte, ByVal fill As Action(Of BinaryWriter))
        Dim body As New MemoryStream
        fill(New BinaryWriter(body))
        w.Write(type)
        w.Write(CUShort(body.Length))
        w.Write(body.ToArray())
    End Sub

    ' DONE (&HFD), DONEPROC (&HFE) or DONEINPROC (&HFF). Status: 1 more, 2 error, &H10 count, &H20 attention.
    Sub Done(ByVal w As BinaryWriter, ByVal type As Byte, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        w.Write(type)
        w.Write(CUShort(status))
        w.Write(CUShort(curCmd))
        w.Write(count)
    End Sub

    Sub ErrorToken(ByVal w As BinaryWriter, ByVal e As ServerError)
        Token(w, &HAA, Sub(b)
                           b.Write(e.Number)
                           b.Write(CByte(1))
                           b.Write(e.Severity)
                           UsVarchar(b, e.Message)
                           BVarchar(b, Environment.MachineName & "\" & Instance)
                           BVarchar(b, "")
                           b.Write(1)
                       End Sub)
    End Sub

    Sub EnvChange(ByVal w As BinaryWriter, ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        Token(w, &HE3, Sub(b)
                           b.Write(type)
                           BVarchar(b, newValue)
                           BVarchar(b, oldValue)
                       End Sub)
    End Sub

    ' DER element (tag, length, content) for the SPNEGO reply.
    Function Der(ByVal tag As Byte, ByVal ParamArray parts()() As Byte) As Byte()
        Dim content As New List(Of Byte)
        For Each part As Byte() In parts
            content.AddRange(part)
        Next
        Dim element As New List(Of Byte) From {tag}
        If content.Count < 128 Then
            element.Add(CByte(content.Count))
        Else
            element.AddRange({CByte(&H82), CByte(content.Count >> 8), CByte(content.Count And 255)})
        End If
        element.AddRange(content)
        Return element.ToArray()
    End Function

    ' The server's answer to the client's SPNEGO NegTokenInit (NTLM NEGOTIATE): a NegTokenResp
    ' (accept-incomplete, mechanism NTLMSSP) carrying an NTLM CHALLENGE.
    Function NegotiateReply(ByVal clientToken() As Byte) As Byte()
        Dim clientFlags As UInteger = &HE2088235UI
        For i As Integer = 0 To clientToken.Length - 16
            If Encoding.ASCII.GetString(clientToken, i, 8) = "NTLMSSP" & Chr(0) Then
                clientFlags = BitConverter.ToUInt32(clientToken, i + 12)
                Exit For
            End If
        Next
        ' The client's flags that this server keeps (unicode, NTLM, signing and sealing, extended
        ' session security, version, 128/56-bit, key exchange), plus target type server and target info.
        Dim flags As UInteger = (clientFlags And &HE2088235UI) Or &H820001UI
        Dim targetName() As Byte = Encoding.Unicode.GetBytes(Environment.MachineName.ToUpperInvariant())
        Dim info As New MemoryStream, iw As New BinaryWriter(info)
        For Each id As Short In {2, 1, 4, 3}   ' NetBIOS domain and computer, DNS domain and computer
            iw.Write(id)
            iw.Write(CShort(targetName.Length))
            iw.Write(targetName)
        Next
        iw.Write(0)   ' end of the list
        Dim challenge As New MemoryStream, cw As New BinaryWriter(challenge)
        cw.Write(Encoding.ASCII.GetBytes("NTLMSSP" & Chr(0)))
        cw.Write(2)
        cw.Write(CShort(targetName.Length))
        cw.Write(CShort(targetName.Length))
        cw.Write(56)
        cw.Write(flags)
        Dim serverChallenge(7) As Byte
        ChallengeRandom.NextBytes(serverChallenge)
        cw.Write(serverChallenge)
        cw.Write(0L)
        cw.Write(CShort(info.Length))
        cw.Write(CShort(info.Length))
        cw.Write(56 + targetName.Length)
        cw.Write(New Byte() {6, 1, &HB1, &H1D, 0, 0, 0, 15})
        cw.Write(targetName)
        cw.Write(info.ToArray())
        Dim ntlmOid() As Byte = {&H2B, 6, 1, 4, 1, &H82, &H37, 2, 2, &HA}
        Return Der(&HA1, Der(&H30, Der(&HA0, Der(&HA, New Byte() {1})), Der(&HA1, Der(6, ntlmOid)), Der(&HA2, Der(4, challenge.ToArray()))))
    End Function

    ' --- SQL text ------------------------------------------------------------------------------

    ' Splits a batch into statements at semicolons and session SET statements, and puts T-SQL
    ' into SQLite's form: N'x' is 'x', dbo.x is x. Quoted text is kept as it is; comments go.
    Function SplitBatch(ByVal text As String) As List(Of String)
        Dim statements As New List(Of String), current As New StringBuilder
        Dim cut As Action = Sub()
                                If current.ToString().Trim() <> "" Then statements.Add(current.ToString().Trim())
                                current.Clear()
                            End Sub
        Dim i As Integer = 0
        While i < text.Length
            Dim c As Char = text(i)
            Dim nextChar As Char = If(i + 1 < text.Length, text(i + 1), Chr(0))
            Dim wordStart As Boolean = i = 0 OrElse Not (Char.IsLetterOrDigit(text(i - 1)) OrElse "_@#$".IndexOf(text(i - 1)) >= 0)
            Dim dbo As Match = DboPrefix.Match(text, i)
            Dim sessionStatement As Match = SessionSet.Match(text, i)
            If wordStart AndAlso dbo.Success Then
                i += dbo.Length
            ElseIf c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim closing As Char = If(c = "["c, "]"c, c)
                Dim j As Integer = i + 1
                While j < text.Length AndAlso Not (text(j) = closing AndAlso Not (j + 1 < text.Length AndAlso text(j + 1) = closing))
                    j += If(text(j) = closing, 2, 1)
                End While
                j = Math.Min(j + 1, text.Length)
                current.Append(text, i, j - i)
                i = j
            ElseIf c = "-"c AndAlso nextChar = "-"c Then
                While i < text.Length AndAlso text(i) <> vbLf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso nextChar = "*"c Then
                Dim j As Integer = text.IndexOf("*/", i + 2)
                i = If(j < 0, text.Length, j + 2)
                current.Append(" "c)
            ElseIf c = ";"c Then
                cut()
                i += 1
            ElseIf wordStart AndAlso (c = "N"c OrElse c = "n"c) AndAlso nextChar = "'"c Then
                i += 1
            ElseIf wordStart AndAlso sessionStatement.Success Then
                cut()
                current.Append(sessionStatement.Value)
                cut()
                i += sessionStatement.Length
            Else
                current.Append(c)
                i += 1
            End If
        End While
        cut()
        Return statements
    End Function

    Function Unquote(ByVal identifier As String) As String
        If identifier.StartsWith("[") Then Return identifier.Substring(1, identifier.Length - 2).Replace("]]", "]")
        Return identifier
    End Function

    ' The arguments of EXEC proc a, b or EXEC proc @x = a, @y = b: string and number literals, or
    ' @parameters of the call.
    Function ExecArguments(ByVal text As String, ByVal params As Dictionary(Of String, Object)) As List(Of KeyValuePair(Of String, Object))
        Dim args As New List(Of KeyValuePair(Of String, Object))
        For Each m As Match In Regex.Matches(text, "\s*(?:(@\w+)\s*=\s*)?('(?:[^']|'')*'|@\w+|[^,]+?)\s*(?:,|$)")
            If m.Length = 0 Then Continue For
            Dim value As String = m.Groups(2).Value
            Dim v As Object
            If value.StartsWith("'") Then
                v = value.Substring(1, value.Length - 2).Replace("''", "'")
            ElseIf value.StartsWith("@") Then
                If Not params.ContainsKey(value) Then Throw New ServerError(137, 15, "Must declare the scalar variable """ & value & """.")
                v = params(value)
            Else
                v = value
            End If
            args.Add(New KeyValuePair(Of String, Object)(m.Groups(1).Value, v))
        Next
        Return args
    End Function

    ' An argument by its name, or else by its place.
    Function Argument(ByVal args As List(Of KeyValuePair(Of String, Object)), ByVal name As String, ByVal index As Integer) As String
        For Each a As KeyValuePair(Of String, Object) In args
            If a.Key.Equals(name, StringComparison.OrdinalIgnoreCase) Then Return Convert.ToString(a.Value, Invariant)
        Next
        If index < args.Count AndAlso args(index).Key = "" Then Return Convert.ToString(args(index).Value, Invariant)
        Throw New ServerError(201, 16, "Procedure expects parameter '" & name & "', which was not supplied.")
    End Function

    ' --- values --------------------------------------------------------------------------------

    ReadOnly Epoch As New DateTime(1900, 1, 1)

    ' Datetime values are stored as text in one form, so that comparisons match.
    Function CanonicalDate(ByVal d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Invariant)
    End Function

    ' A parameter value (TYPE_INFO and data) from an RPC call.
    Function ReadValue(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F   ' INTN, BITN, FLTN, DATETIMN
                r.ReadByte()
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Select Case type
                    Case &H26
                        Select Case n
                            Case 1 : Return CLng(r.ReadByte())
                            Case 2 : Return CLng(r.ReadInt16())
                            Case 4 : Return CLng(r.ReadInt32())
                            Case Else : Return r.ReadInt64()
                        End Select
                    Case &H68
                        Return If(r.ReadByte() = 0, 0L, 1L)
                    Case &H6D
                        Return If(n = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                    Case Else
                        If n = 4 Then Return CanonicalDate(Epoch.AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16()))
                        Return CanonicalDate(Epoch.AddDays(r.ReadInt32()).AddMilliseconds(Math.Round(r.ReadUInt32() * 10 / 3)))
                End Select
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD   ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim maxLength As Integer = r.ReadUInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)
                Dim data() As Byte
                If maxLength = &HFFFF Then   ' (max): partially length-prefixed chunks
                    If r.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
                    Dim chunks As New MemoryStream
                    Do
                        Dim chunk As Integer = r.ReadInt32()
                        If chunk = 0 Then Exit Do
                        chunks.Write(r.ReadBytes(chunk), 0, chunk)
                    Loop
                    data = chunks.ToArray()
                Else
                    Dim n As Integer = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    data = r.ReadBytes(n)
                End If
                If type = &HE7 OrElse type = &HEF Then Return Encoding.Unicode.GetString(data)
                If type = &HA7 OrElse type = &HAF Then Return Encoding.GetEncoding(28591).GetString(data)
                Return data
            ' Only the parameter types listed above are read. Others, such as decimal, money,
            ' uniqueidentifier or date, give error 8016 here, while SQL Server accepts them.
            Case Else
                Throw New ServerError(8016, 16, "The parameter type 0x" & Hex(type) & " is not supported by this server.")
        End Select
    End Function

    ' Column types sent for results: the declared type of the column, or else the kind of value.
    Enum Kind
        Text
        Bit
        Int
        Float
        DateTime
        Binary
    End Enum

    Function KindOf(ByVal declared As String, ByVal sample As Object, ByRef size As Integer) As Kind
        declared = declared.ToLowerInvariant()
        If declared = "" Then
            If TypeOf sample Is Boolean Then declared = "bit"
            If TypeOf sample Is Long OrElse TypeOf sample Is Integer Then declared = "bigint"
            If TypeOf sample Is Double Then declared = "float"
            If TypeOf sample Is DateTime Then declared = "datetime"
            If TypeOf sample Is Byte() Then declared = "varbinary"
        End If
        If declared.Contains("char") OrElse declared.Contains("text") OrElse declared = "" Then Return Kind.Text
        If declared.Contains("bin") OrElse declared.Contains("image") OrElse declared.Contains("blob") Then Return Kind.Binary
        If declared = "bit" Then Return Kind.Bit
        If declared.Contains("date") Then Return Kind.DateTime
        If declared.Contains("int") Then
            size = If(declared.StartsWith("big"), 8, If(declared.StartsWith("small"), 2, If(declared.StartsWith("tiny"), 1, 4)))
            Return Kind.Int
        End If
        ' Decimal, numeric and money columns are sent as FLTN doubles, so SqlClient returns Double
        ' for them. From SQL Server, SqlClient would get decimal or money types and return
        ' Decimal.
        If declared.Contains("float") OrElse declared.Contains("real") OrElse declared.Contains("double") OrElse declared.Contains("dec") OrElse declared.Contains("num") OrElse declared.Contains("money") Then Return Kind.Float
        Return Kind.Text
    End Function

    Function IsNull(ByVal v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Function AsText(ByVal v As Object) As String
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is DateTime Then Return CanonicalDate(CDate(v))
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Invariant)
        If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Invariant)
    End Function

    ' Partially length-prefixed value (nvarchar(max), varbinary(max)): total length, one chunk, end.
    Sub WritePlp(ByVal w As BinaryWriter, ByVal data() As Byte)
        w.Write(CULng(data.Length))
        If data.Length > 0 Then
            w.Write(data.Length)
            w.Write(data)
        End If
        w.Write(0)
    End Sub

    Sub WriteValue(ByVal w As BinaryWriter, ByVal k As Kind, ByVal size As Integer, ByVal v As Object)
        Dim null As Boolean = IsNull(v)
        Select Case k
            Case Kind.Text, Kind.Binary
                Dim data() As Byte = Nothing
                If Not null Then data = If(k = Kind.Binary AndAlso TypeOf v Is Byte(), CType(v, Byte()), Encoding.Unicode.GetBytes(AsText(v)))
                If size = 0 Then
                    If null Then w.Write(ULong.MaxValue) Else WritePlp(w, data)
                ElseIf null Then
                    w.Write(CUShort(&HFFFF))
                Else
                    w.Write(CUShort(data.Length))
                    w.Write(data)
                End If
            Case Else
                If null Then
                    w.Write(CByte(0))
                    Return
                End If
                Select Case k
                    Case Kind.Bit
                        Dim s As String = AsText(v).Trim()
                        w.Write(CByte(1))
                        w.Write(CByte(If(s = "0" OrElse s = "" OrElse s.Equals("false", StringComparison.OrdinalIgnoreCase), 0, 1)))
                    Case Kind.Int
                        Dim n As Long = Convert.ToInt64(v, Invariant)
                        w.Write(CByte(size))
                        Select Case size
                            Case 1 : w.Write(CByte(n))
                            Case 2 : w.Write(CShort(n))
                            Case 4 : w.Write(CInt(n))
                            Case Else : w.Write(n)
                        End Select
                    Case Kind.Float
                        w.Write(CByte(8))
                        w.Write(Convert.ToDouble(v, Invariant))
                    Case Kind.DateTime
                        Dim d As DateTime = If(TypeOf v Is DateTime, CDate(v), DateTime.Parse(AsText(v), Invariant))
                        w.Write(CByte(8))
                        w.Write(CInt((d.Date - Epoch).TotalDays))
                        w.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 3 / 10)))
                End Select
        End Select
    End Sub

    ' --- one client connection -----------------------------------------------------------------

    Class Session
        Dim Client As TcpClient
        Dim Stream As NetworkStream
        Dim PacketSize As Integer = 4096
        Dim Database As String
        Dim Db As SqliteConnection
        Dim Browse As Boolean    ' SET NO_BROWSETABLE ON: results carry table names and key columns
        Dim FmtOnly As Boolean   ' SET FMTONLY ON: results carry column information only

        Sub New(ByVal client As TcpClient)
            Me.Client = client
            Stream = client.GetStream()
        End Sub

        Sub Run()
            Try
                Do
                    Dim type As Byte
                    Dim message() As Byte = ReadMessage(type)
                    If message Is Nothing Then Exit Do
                    Dim reply As New MemoryStream, w As New BinaryWriter(reply)
                    Select Case type
                        Case &H12 : Prelogin(w)
                        Case &H10 : Login(message, w)
                        Case &H1 : Batch(message, w)
                        Case &H3 : Rpc(message, w)
                        Case &H6 : Done(w, &HFD, &H20, 0, 0)
                        Case Else
                            ErrorToken(w, New ServerError(4002, 16, "The incoming tabular data stream (TDS) protocol stream is incorrect (packet type " & type & ")."))
                            Done(w, &HFD, 2, 0, 0)
                    End Select
                    Send(&H4, reply.ToArray())
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            Finally
                If Db IsNot Nothing Then Db.Close()
                Client.Close()
            End Try
        End Sub

        ' A message: the packets up to the one marked end of message.
        Function ReadMessage(ByRef type As Byte) As Byte()
            Dim message As New MemoryStream
            Do
                Dim header() As Byte = ReadBytes(8)
                If header Is Nothing Then Return Nothing
                type = header(0)
                Dim body() As Byte = ReadBytes(header(2) * 256 + header(3) - 8)
                If body Is Nothing Then Return Nothing
                message.Write(body, 0, body.Length)
                If (header(1) And 1) = 1 Then Return message.ToArray()
            Loop
        End Function

        Function ReadBytes(ByVal count As Integer) As Byte()
            Dim buffer(count - 1) As Byte
            Dim got As Integer = 0
            While got < count
                Dim n As Integer = Stream.Read(buffer, got, count - got)
                If n = 0 Then Return Nothing
                got += n
            End While
            Return buffer
        End Function

        Sub Send(ByVal type As Byte, ByVal data() As Byte)
            Dim offset As Integer = 0, packetId As Integer = 1
            Do
                Dim n As Integer = Math.Min(PacketSize - 8, data.Length - offset)
                Dim last As Boolean = offset + n >= data.Length
                Dim header() As Byte = {type, If(last, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, packetId And 255, 0}
                Stream.Write(header, 0, 8)
                Stream.Write(data, offset, n)
                offset += n
                packetId += 1
                If last Then Exit Do
            Loop
        End Sub

        ' PRELOGIN reply: version, no encryption, instance accepted, no thread id, no MARS.
        Sub Prelogin(ByVal w As BinaryWriter)
            Dim data()() As Byte = {New Byte() {10, 50, 6, 64, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
            Dim offset As Integer = data.Length * 5 + 1
            For i As Integer = 0 To data.Length - 1
                w.Write({CByte(i), CByte(offset >> 8), CByte(offset And 255), CByte(0), CByte(data(i).Length)})
                offset += data(i).Length
            Next
            w.Write(CByte(&HFF))
            For Each d As Byte() In data
                w.Write(d)
            Next
        End Sub

        Function LoginText(ByVal m() As Byte, ByVal at As Integer) As String
            Return Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, at), BitConverter.ToUInt16(m, at + 2) * 2)
        End Function

        ' LOGIN7: any login is accepted. With integrated security the client's SPNEGO token is
        ' answered with a challenge and its next token (the NTLM AUTHENTICATE) is taken as it is.
        Sub Login(ByVal m() As Byte, ByVal w As BinaryWriter)
            Dim requestedSize As Integer = BitConverter.ToInt32(m, 8)
            If requestedSize >= 512 AndAlso requestedSize <= 32767 Then PacketSize = requestedSize
            Dim name As String = LoginText(m, 68)
            ' An empty database name opens master. The default_database stored by CREATE LOGIN is
            ' never used here, unlike SQL Server, which opens the login's default database.
            If name = "" Then name = "master"
            If (m(25) And &H80) <> 0 Then
                Dim sspi(BitConverter.ToUInt16(m, 80) - 1) As Byte
                Array.Copy(m, BitConverter.ToUInt16(m, 78), sspi, 0, sspi.Length)
                Dim challenge As New MemoryStream
                Token(New BinaryWriter(challenge), &HED, Sub(b) b.Write(NegotiateReply(sspi)))
                Send(&H4, challenge.ToArray())
                Dim type As Byte
                If ReadMessage(type) Is Nothing Then Throw New IOException("connection closed during sign-in")
            End If
            Try
                Open(name)
            Catch ex As ServerError
                ErrorToken(w, ex)
                Done(w, &HFD, 2, 0, 0)
                Return
            End Try
            EnvChange(w, 1, Database, "master")
            Token(w, &HE3, Sub(b)
                               b.Write(CByte(7))
                               b.Write(CByte(Collation.Length))
                               b.Write(Collation)
                               b.Write(CByte(0))
                           End Sub)
            EnvChange(w, 4, PacketSize.ToString(), PacketSize.ToString())
            Token(w, &HAD, Sub(b)
                               b.Write(CByte(1))
                               b.Write(New Byte() {&H74, 0, 0, 4})
                               BVarchar(b, "SQL Server stand-in")
                               b.Write(New Byte() {10, 50, 6, 64})
                           End Sub)
            Done(w, &HFD, 0, 0, 0)
        End Sub

        ' Connects the session to a database: master (the server's records) or an attached one.
        Sub Open(ByVal name As String)
            Dim file As Object
            If name.Equals("master", StringComparison.OrdinalIgnoreCase) Then
                file = Path.Combine(StateFolder, "master.db")
                name = "master"
            Else
                file = MasterQuery("SELECT filename FROM databases WHERE name = @p0", name)
                If file IsNot Nothing Then name = CStr(MasterQuery("SELECT name FROM databases WHERE name = @p0", name))
            End If
            If file Is Nothing OrElse Not System.IO.File.Exists(CStr(file)) Then
                Throw New ServerError(4060, 11, "Cannot open database """ & name & """ requested by the login. The login failed.")
            End If
            If Db IsNot Nothing Then Db.Close()
            Db = New SqliteConnection("Data Source=" & CStr(file) & ";FailIfMissing=True")
            Db.Open()
            Database = name
        End Sub

        ' SQL batch: ALL_HEADERS, then the text.
        Sub Batch(ByVal m() As Byte, ByVal w As BinaryWriter)
            Dim start As Integer = BitConverter.ToInt32(m, 0)
            Dim ok As Boolean = Execute(Encoding.Unicode.GetString(m, start, m.Length - start), New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), w, &HFD)
            Done(w, &HFD, If(ok, 0, 2), 0, 0)
        End Sub

        ' RPC: sp_executesql with its statement, its parameter list and the parameters.
        Sub Rpc(ByVal m() As Byte, ByVal w As BinaryWriter)
            Dim r As New BinaryReader(New MemoryStream(m))
            r.ReadBytes(r.ReadInt32() - 4)
            Dim nameLength As Integer = r.ReadUInt16()
            Dim proc As String
            If nameLength = &HFFFF Then
                Dim id As Integer = r.ReadUInt16()
                proc = If(id = 10, "sp_executesql", "procedure id " & id)
            Else
                proc = Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2))
            End If
            r.ReadUInt16()
            Dim names As New List(Of String), values As New List(Of Object)
            Dim ok As Boolean = True
            Try
                While r.BaseStream.Position < m.Length
                    names.Add(Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2)))
                    ' Each parameter's status byte is skipped and no RETURNVALUE token is sent, so
                    ' output parameters never get values back, unlike in SQL Server.
                    r.ReadByte()
                    values.Add(ReadValue(r))
                End While
                ' Only sp_executesql runs. Any other procedure called by RPC gives error 2812,
                ' even one that SQL Server provides.
                If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
                    Throw New ServerError(2812, 16, "Could not find stored procedure '" & proc & "'.")
                End If
            Catch ex As ServerError
                ErrorToken(w, ex)
                ok = False
            End Try
            If ok Then
                Dim params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For i As Integer = 2 To names.Count - 1
                    params(names(i)) = values(i)
                Next
                ok = Execute(CStr(values(0)), params, w, &HFF)
            End If
            If ok Then
                w.Write(CByte(&H79))
                w.Write(0)
            End If
            Done(w, &HFE, If(ok, 0, 2), 0, 0)
        End Sub

        ' Runs the statements of a batch, each followed by its DONE; stops at the first error.
        Function Execute(ByVal text As String, ByVal params As Dictionary(Of String, Object), ByVal w As BinaryWriter, ByVal doneType As Byte) As Boolean
            ' Here any statement's error ends the batch. In SQL Server, many statement errors,
            ' such as a constraint violation, let the batch go on with the next statement.
            For Each statement As String In SplitBatch(text)
                Try
                    Run(statement, params, w, doneType)
                Catch ex As ServerError
                    ErrorToken(w, ex)
                    Return False
                Catch ex As SqliteException
                    ErrorToken(w, New ServerError(50000, 16, ex.Message.Replace(vbCrLf, ": ").Replace(vbLf, ": ")))
                    Return False
                End Try
            Next
            Return True
        End Function

        Sub Run(ByVal statement As String, ByVal params As Dictionary(Of String, Object), ByVal w As BinaryWriter, ByVal doneType As Byte)
            Dim m As Match = Regex.Match(statement, "^SET\s+(FMTONLY|NO_BROWSETABLE)\s+(ON|OFF)$", RegexOptions.IgnoreCase)
            If m.Success Then
                If m.Groups(1).Value.ToUpperInvariant() = "FMTONLY" Then FmtOnly = m.Groups(2).Value.ToUpperInvariant() = "ON" Else Browse = m.Groups(2).Value.ToUpperInvariant() = "ON"
                Return
            End If
            ' Every other session SET option is accepted and ignored, so isolation level,
            ' LOCK_TIMEOUT, DATEFORMAT and the like have no effect here, unlike in SQL Server.
            If SessionSet.Match(statement).Success Then Return
            Dim verb As String = Regex.Match(statement, "^\w+").Value.ToUpperInvariant()
            If FmtOnly AndAlso verb <> "SELECT" Then Return

            m = Regex.Match(statement, "^EXEC(?:UTE)?\s+(?:[\w\[\]]+\.)*" & Identifier & "\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim args As List(Of KeyValuePair(Of String, Object)) = ExecArguments(m.Groups(2).Value, params)
                ' Only sp_attach_db and sp_addrolemember are known. The attached file is later
                ' opened by SQLite, so it must be a SQLite database rather than the data file SQL
                ' Server attaches.
                Select Case Unquote(m.Groups(1).Value).ToLowerInvariant()
                    Case "sp_attach_db"
                        Dim dbname As String = Argument(args, "@dbname", 0)
                        Dim file As String = Argument(args, "@filename1", 1).Replace("\", "/")
                        SyncLock MasterLock
                            If MasterQuery("SELECT name FROM databases WHERE name = @p0", dbname) IsNot Nothing Then
                                Throw New ServerError(1801, 16, "Database '" & dbname & "' already exists. Choose a different database name.")
                            End If
                            If Not System.IO.File.Exists(file) Then
                                Throw New ServerError(5120, 16, "Unable to open the physical file """ & file & """. Operating system error 2: ""2(The system cannot find the file specified.)"".")
                            End If
                            MasterQuery("INSERT INTO databases (name, filename) VALUES (@p0, @p1)", dbname, Path.GetFullPath(file))
                        End SyncLock
                    Case "sp_addrolemember"
                        ' Neither the role nor the member is checked, and the row is never read
                        ' again, so membership grants nothing here. SQL Server rejects an unknown
                        ' member and enforces the role's permissions.
                        MasterQuery("INSERT OR IGNORE INTO role_members (db, role, member) VALUES (@p0, @p1, @p2)", Database, Argument(args, "@rolename", 0), Argument(args, "@membername", 1))
                    Case Else
                        Throw New ServerError(2812, 16, "Could not find stored procedure '" & Unquote(m.Groups(1).Value) & "'.")
                End Select
                Done(w, doneType, 1, 0, 0)
                Return
            End If

            ' Anything after the name other than DEFAULT_DATABASE, such as a password, is ignored
            ' and not required. SQL Server requires a password or a source such as FROM WINDOWS.
            m = Regex.Match(statement, "^CREATE\s+LOGIN\s+" & Identifier & "(?:.*DEFAULT_DATABASE\s*=\s*" & Identifier & ")?", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                SyncLock MasterLock
                    If MasterQuery("SELECT name FROM logins WHERE name = @p0", Unquote(m.Groups(1).Value)) IsNot Nothing Then
                        Throw New ServerError(15025, 16, "The server principal '" & Unquote(m.Groups(1).Value) & "' already exists.")
                    End If
                    MasterQuery("INSERT INTO logins (name, default_database) VALUES (@p0, @p1)", Unquote(m.Groups(1).Value), If(m.Groups(2).Success, Unquote(m.Groups(2).Value), "master"))
                End SyncLock
                Done(w, doneType, 1, 0, 0)
                Return
            End If

            ' The login named after FOR or FROM LOGIN is not checked to exist, unlike SQL Server,
            ' which gives an error for an unknown login.
            m = Regex.Match(statement, "^CREATE\s+USER\s+" & Identifier & "(?:\s+(?:FOR|FROM)\s+LOGIN\s+" & Identifier & ")?", RegexOptions.IgnoreCase)
            If m.Success Then
                SyncLock MasterLock
                    If MasterQuery("SELECT name FROM users WHERE db = @p0 AND name = @p1", Database, Unquote(m.Groups(1).Value)) IsNot Nothing Then
                        Throw New ServerError(15023, 16, "User, group, or role '" & Unquote(m.Groups(1).Value) & "' already exists in the current database.")
                    End If
                    MasterQuery("INSERT INTO users (db, name, login) VALUES (@p0, @p1, @p2)", Database, Unquote(m.Groups(1).Value), Unquote(If(m.Groups(2).Success, m.Groups(2).Value, m.Groups(1).Value)))
                End SyncLock
                Done(w, doneType, 1, 0, 0)
                Return
            End If

            ' Everything else is SQLite's.
            Using cmd As New SqliteCommand(statement, Db)
                For Each p As KeyValuePair(Of String, Object) In params
                    cmd.Parameters.Add(New SqliteParameter(p.Key, p.Value))
                Next
                ' SQLite runs the statement as it stands. T-SQL that SQLite lacks, such as TOP,
                ' gives error 50000 where SQL Server would run it. An = comparison of text is
                ' case-sensitive by default, although the collation sent to the client is
                ' case-insensitive.
                Using r As SqliteDataReader = cmd.ExecuteReader(If(Browse, CommandBehavior.KeyInfo, CommandBehavior.Default))
                    If r.FieldCount > 0 Then
                        Done(w, doneType, &H11, &HC1, Results(r, w))
                    ElseIf verb = "INSERT" OrElse verb = "UPDATE" OrElse verb = "DELETE" Then
                        Done(w, doneType, &H11, If(verb = "INSERT", &HC3, If(verb = "DELETE", &HC4, &HC5)), r.RecordsAffected)
                    Else
                        Done(w, doneType, 1, 0, 0)
                    End If
                End Using
            End Using
        End Sub

        ' COLMETADATA (and in browse mode TABNAME and COLINFO), then the rows; returns their count.
        Function Results(ByVal r As SqliteDataReader, ByVal w As BinaryWriter) As Long
            Dim schema As DataTable = r.GetSchemaTable()
            Dim n As Integer = r.VisibleFieldCount
            Dim rows As New List(Of Object())
            While Not FmtOnly AndAlso r.Read()
                Dim row(n - 1) As Object
                For i As Integer = 0 To n - 1
                    row(i) = r.GetValue(i)
                Next
                rows.Add(row)
            End While
            Dim kinds(n - 1) As Kind, sizes(n - 1) As Integer
            w.Write(CByte(&H81))
            w.Write(CUShort(n))
            For i As Integer = 0 To n - 1
                Dim sample As Object = Nothing
                For Each row As Object() In rows
                    If Not IsNull(row(i)) Then
                        sample = row(i)
                        Exit For
                    End If
                Next
                kinds(i) = KindOf(Convert.ToString(schema.Rows(i)("DataTypeName")), sample, sizes(i))
                Dim columnSize As Integer = If(IsNull(schema.Rows(i)("ColumnSize")), 0, CInt(schema.Rows(i)("ColumnSize")))
                w.Write(0)
                w.Write(CUShort(&H8 Or If(Object.Equals(schema.Rows(i)("AllowDBNull"), False), 0, 1)))
                Select Case kinds(i)
                    Case Kind.Text
                        sizes(i) = If(columnSize > 0 AndAlso columnSize <= 4000 AndAlso Not Convert.ToString(schema.Rows(i)("DataTypeName")).ToLowerInvariant().Contains("text"), columnSize, 0)
                        w.Write(CByte(&HE7))
                        w.Write(CUShort(If(sizes(i) = 0, &HFFFF, sizes(i) * 2)))
                        w.Write(Collation)
                    Case Kind.Binary
                        sizes(i) = 0
                        w.Write(CByte(&HA5))
                        w.Write(CUShort(&HFFFF))
                    Case Kind.Bit
                        w.Write(New Byte() {&H68, 1})
                    Case Kind.Int
                        w.Write(New Byte() {&H26, CByte(sizes(i))})
                    Case Kind.Float
                        w.Write(New Byte() {&H6D, 8})
                    Case Kind.DateTime
                        w.Write(New Byte() {&H6F, 8})
                End Select
                BVarchar(w, r.GetName(i))
            Next
            If Browse Then
                Dim tables As New List(Of String)
                For i As Integer = 0 To n - 1
                    Dim table As String = Convert.ToString(schema.Rows(i)("BaseTableName"))
                    If table <> "" AndAlso Not tables.Contains(table) Then tables.Add(table)
                Next
                Token(w, &HA4, Sub(b)
                                   For Each table As String In tables
                                       b.Write(CByte(1))
                                       UsVarchar(b, table)
                                   Next
                               End Sub)
                Token(w, &HA5, Sub(b)
                                   For i As Integer = 0 To n - 1
                                       Dim tableNumber As Integer = tables.IndexOf(Convert.ToString(schema.Rows(i)("BaseTableName"))) + 1
                                       Dim baseColumn As String = Convert.ToString(schema.Rows(i)("BaseColumnName"))
                                       Dim status As Integer = If(tableNumber = 0, &H4, 0) Or If(Object.Equals(schema.Rows(i)("IsKey"), True), &H8, 0)
                                       If baseColumn <> "" AndAlso baseColumn <> r.GetName(i) Then status = status Or &H20
                                       b.Write(New Byte() {CByte(i + 1), CByte(tableNumber), CByte(status)})
                                       If (status And &H20) <> 0 Then BVarchar(b, baseColumn)
                                   Next
                               End Sub)
            End If
            For Each row As Object() In rows
                w.Write(CByte(&HD1))
                For i As Integer = 0 To n - 1
                    WriteValue(w, kinds(i), sizes(i), row(i))
                Next
            Next
            Return rows.Count
        End Function
    End Class
End Module
