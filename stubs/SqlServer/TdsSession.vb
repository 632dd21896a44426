' One client connection of the SQL Server stand-in: reads TDS messages, answers PRELOGIN and
' LOGIN7, and runs SQL batches and RPC calls on its own PostgreSQL connection.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql
Imports SqlServerStandIn.TokenWriter

Public Class TdsSession
    ' TDS message types.
    Private Const SqlBatch As Byte = 1, RpcRequest As Byte = 3
    Private Const Login7 As Byte = &H10, PreLogin As Byte = &H12
    ' RPC procedure id of sp_executesql, which SqlClient uses for CommandType.Text with parameters.
    Private Const ProcIdExecuteSql As Integer = 10

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly settings As Settings
    Private ReadOnly sessionId As Integer
    Private pg As NpgsqlConnection

    Public Sub New(client As TcpClient, settings As Settings, sessionId As Integer)
        Me.client = client
        Me.stream = client.GetStream()
        Me.settings = settings
        Me.sessionId = sessionId
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message = ReadMessage(type)
                Select Case type
                    Case PreLogin : Send(PreLoginReply())
                    Case Login7 : If Not Login(message) Then Exit Do
                    Case SqlBatch : Send(RunBatch(message))
                    Case RpcRequest : Send(RunRpc(message))
                    Case Else ' a request this stand-in does not take
                        Dim w As New TokenWriter
                        w.ErrorMessage($"The SQL Server stand-in does not take TDS message type {type}.")
                        w.Done(DoneToken, DoneError, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As IOException
            ' The client went away (end of stream).
        Catch ex As Exception
            Console.Error.WriteLine($"session {sessionId}: {ex}")
        Finally
            pg?.Dispose()
            client.Close()
        End Try
    End Sub

    ' Reads the packets of one message (an 8-byte header each, the last with status bit 1).
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream, header(7) As Byte
        Do
            stream.ReadExactly(header)
            type = header(0)
            Dim data((CInt(header(2)) << 8 Or header(3)) - 9) As Byte
            stream.ReadExactly(data)
            body.Write(data)
            If (header(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    ' Sends a reply (message type 4, tabular result) in packets of at most 4096 bytes.
    Private Sub Send(w As TokenWriter)
        Dim data = w.ToArray()
        Dim offset = 0, packetId = 1
        Do
            Dim size = Math.Min(4096 - 8, data.Length - offset)
            Dim last = offset + size >= data.Length
            Dim packet(size + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((size + 8) >> 8) : packet(3) = CByte((size + 8) And &HFF)
            packet(4) = CByte(sessionId >> 8) : packet(5) = CByte(sessionId And &HFF)
            packet(6) = CByte(packetId And &HFF)
            Array.Copy(data, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size : packetId += 1
            If last Then Exit Do
        Loop
    End Sub

    ' Options VERSION 16.0.2000, ENCRYPTION not supported, INSTOPT none, THREADID empty, MARS off.
    Private Shared Function PreLoginReply() As TokenWriter
        Dim w As New TokenWriter
        w.Bytes(0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF)
        w.Bytes(16, 0, 7, 208, 0, 0, 2, 0, 0)
        Return w
    End Function

    ' Checks the user, password and database of the LOGIN7 record and opens the PostgreSQL
    ' connection. False (after the error reply) ends the session.
    Private Function Login(m As Byte()) As Boolean
        Dim field = Function(index As Integer) As Byte()
                        Dim offset = BitConverter.ToUInt16(m, 36 + index * 4)
                        Dim length = BitConverter.ToUInt16(m, 38 + index * 4) * 2
                        Return m.AsSpan(offset, length).ToArray()
                    End Function
        Dim user = Encoding.Unicode.GetString(field(1))
        ' The password is sent with each byte's nibbles swapped and XORed with A5.
        Dim password = Encoding.Unicode.GetString(field(2).Select(Function(b) CByte((((b Xor &HA5) << 4) Or ((b Xor &HA5) >> 4)) And &HFF)).ToArray())
        Dim database = Encoding.Unicode.GetString(field(8))
        Dim w As New TokenWriter
        If user <> settings.User OrElse password <> settings.Password Then
            Return LoginFailed(w, 18456, 14, $"Login failed for user '{user}'.")
        End If
        If database <> "" AndAlso Not database.Equals(settings.Database, StringComparison.OrdinalIgnoreCase) Then
            Return LoginFailed(w, 4060, 11, $"Cannot open database ""{database}"" requested by the login. The login failed.")
        End If
        Try
            pg = New NpgsqlConnection(settings.Postgres)
            pg.Open()
        Catch ex As Exception
            Return LoginFailed(w, 4060, 11, "Cannot open the database on PostgreSQL: " & ex.Message)
        End Try
        w.LoginReply(settings.Database)
        Send(w)
        Return True
    End Function

    Private Function LoginFailed(w As TokenWriter, number As Integer, severity As Byte, text As String) As Boolean
        Console.Error.WriteLine($"session {sessionId}: {text}")
        w.ErrorMessage(text, number, severity)
        w.Done(DoneToken, DoneError, 0, 0)
        Send(w)
        Return False
    End Function

    Private Function RunBatch(m As Byte()) As TokenWriter
        Dim w As New TokenWriter
        Dim start = BitConverter.ToInt32(m, 0) ' skips ALL_HEADERS, whose first DWORD is its length
        Dim sql = Encoding.Unicode.GetString(m, start, m.Length - start)
        Try
            Dim changed = RunPostgres(w, TsqlToPostgres.Translate(sql, New List(Of String)), New List(Of Object), DoneToken)
            w.Done(DoneToken, If(changed >= 0, DoneCount, 0), CommandOther, Math.Max(changed, 0))
        Catch ex As Exception
            w.ErrorMessage(Describe(ex, sql))
            w.Done(DoneToken, DoneError, 0, 0)
        End Try
        Return w
    End Function

    Private Function RunRpc(m As Byte()) As TokenWriter
        Dim w As New TokenWriter
        Dim r As New TdsReader(m, BitConverter.ToInt32(m, 0)) ' after ALL_HEADERS
        Dim name As String = Nothing, procId = 0
        Dim nameLength = CInt(r.Number(2))
        If nameLength = &HFFFF Then procId = CInt(r.Number(2)) Else name = r.UnicodeString(nameLength)
        r.Number(2) ' option flags
        Dim names As New List(Of String), values As New List(Of Object)
        Try
            While r.Position < m.Length AndAlso m(r.Position) < &H80
                names.Add(r.UnicodeString(r.Byte()))
                r.Byte() ' status flags (output parameters are taken as input)
                values.Add(r.ParameterValue())
            End While
            If name Is Nothing AndAlso procId = ProcIdExecuteSql Then
                ' sp_executesql: statement, parameter declarations, then the parameters themselves.
                Dim sql = CStr(values(0))
                Dim changed = RunPostgres(w, TsqlToPostgres.Translate(sql, names.Skip(2).ToList()), values.Skip(2).ToList(), DoneInProcToken)
                If changed >= 0 Then w.Done(DoneInProcToken, DoneCount Or DoneMore, CommandOther, changed)
            ElseIf name Is Nothing Then
                Throw New NotSupportedException($"The SQL Server stand-in does not take system procedure {procId}.")
            Else
                CallFunction(w, name, names, values)
            End If
            w.ReturnStatus(0)
            w.Done(DoneProcToken, 0, CommandOther, 0)
        Catch ex As Exception
            w.ErrorMessage(Describe(ex, If(name, "sp_executesql")))
            w.Done(DoneProcToken, DoneError, 0, 0)
        End Try
        Return w
    End Function

    ' A stored procedure is the PostgreSQL function of that name, called with named arguments.
    ' A set-returning function sends its rows; one returning an integer gives the procedure's
    ' row count (the rows it changed); a void function sends nothing.
    Private Sub CallFunction(w As TokenWriter, name As String, names As List(Of String), values As List(Of Object))
        Dim func = TsqlToPostgres.FunctionName(name)
        Dim args = String.Join(", ", names.Select(Function(n, i) $"""{n.TrimStart("@"c).ToLowerInvariant()}"" => ${i + 1}"))
        Dim returnsSet = True, returnType = ""
        Using look = Command("SELECT proretset, prorettype::regtype::text FROM pg_proc WHERE proname = $1 AND pg_function_is_visible(oid)", {func}),
              found = look.ExecuteReader()
            If found.Read() Then returnsSet = found.GetBoolean(0) : returnType = found.GetString(1)
        End Using
        If returnsSet OrElse Not {"void", "integer"}.Contains(returnType) Then
            RunPostgres(w, $"SELECT * FROM ""{func}""({args})", values, DoneInProcToken)
            Return
        End If
        Using cmd = Command($"SELECT ""{func}""({args})", values)
            Dim result = cmd.ExecuteScalar()
            If returnType <> "void" AndAlso Not IsDBNull(result) Then w.Done(DoneInProcToken, DoneCount Or DoneMore, CommandOther, Convert.ToInt64(result))
        End Using
    End Sub

    ' Runs one PostgreSQL command, writing each result set followed by its done token. Returns the
    ' rows changed by a statement that is not a query, or -1.
    Private Function RunPostgres(w As TokenWriter, sql As String, values As List(Of Object), doneToken As Byte) As Integer
        Dim anyResult = False
        Using cmd = Command(sql, values), reader = cmd.ExecuteReader()
            Do
                If reader.FieldCount > 0 Then
                    w.Done(doneToken, DoneCount Or DoneMore, CommandSelect, w.ResultSet(reader))
                    anyResult = True
                End If
            Loop While reader.NextResult()
            Return If(anyResult, -1, reader.RecordsAffected)
        End Using
    End Function

    ' A PostgreSQL command with the values as its parameters $1, $2 ...; logs it, and first reopens
    ' a broken connection.
    Private Function Command(sql As String, values As IEnumerable(Of Object)) As NpgsqlCommand
        If pg.State <> Data.ConnectionState.Open Then pg.Close() : pg.Open()
        Dim cmd As New NpgsqlCommand(sql, pg)
        For Each v In values : cmd.Parameters.Add(TsqlToPostgres.Parameter(v)) : Next
        Dim shown = cmd.Parameters.Select(Function(p) If(IsDBNull(p.Value), "NULL", Left(p.Value.ToString(), 50)))
        Console.WriteLine($"session {sessionId}: {sql.ReplaceLineEndings(" ")} -- {String.Join(", ", shown)}")
        Return cmd
    End Function

    ' PostgreSQL's own message for its errors, the exception's message for the rest.
    Private Function Describe(ex As Exception, what As String) As String
        Dim text = If(TryCast(ex, PostgresException)?.MessageText, ex.Message)
        Console.Error.WriteLine($"session {sessionId}: {what}: {text}")
        Return text
    End Function

End Class
