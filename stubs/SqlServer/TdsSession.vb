' Stand-in for SQL Server LocalDB for Synora on Linux: one client connection. It answers PRELOGIN,
' LOGIN7 (the database is the file in AttachDbFilename), SQL batches, sp_executesql RPCs and
' transaction requests, running the statements on the SQLite file.
Imports System.IO
Imports System.Net.Sockets
Imports Mono.Data.Sqlite

''' <summary>
''' Reads one client message at a time, hands it by type to a handler that appends tokens to a fresh
''' TdsWriter, and sends that writer's bytes as the reply. A failing handler yields an ERROR token
''' and a DONE rather than a dropped connection. The SQLite connection opened by LOGIN7, the SET
''' flags and the transaction state are fields shared by all later messages, so login must come
''' first.
''' </summary>
Friend Class TdsSession
    Private ReadOnly client As TcpClient, net As NetworkStream
    Private packetSize As Integer = 4096
    Private db As SqliteConnection
    Private ReadOnly textColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private fmtOnly, browse, inTx, resetRequested As Boolean
    Private txId As Long
    ''' <summary>SQLSTUB_TRACE=1 in the environment prints each message and statement.</summary>
    Private Shared ReadOnly trace As Boolean = Environment.GetEnvironmentVariable("SQLSTUB_TRACE") = "1"

    Sub New(client As TcpClient)
        Me.client = client
        net = client.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim type As Integer
                Dim msg = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                If trace Then Console.WriteLine("<- message type 0x" & type.ToString("X2") & ", " & msg.Length & " bytes")
                Dim w As New TdsWriter
                Try
                    If resetRequested Then ResetSession(w)
                    Select Case type
                        Case &H12 : Prelogin(w)
                        Case &H10 : Login(New TdsReader(msg), w)
                        Case &H1 : Batch(msg, w)
                        Case &H3 : Rpc(msg, w)
                        Case &HE : TransactionRequest(msg, w)
                        Case &H6 : w.Done(&HFD, &H20, 0, 0) ' attention: acknowledged (requests run to their end)
                        Case Else : Throw New TdsError(50000, 16, "SQL Server stand-in: message type " & type & " is not supported.")
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    WriteError(w, ex)
                    w.Done(&HFD, 2, 0, 0)
                End Try
                Send(w.Finish())
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("connection failed: " & ex.ToString())
        Finally
            If db IsNot Nothing Then
                If inTx Then Try : Exec("ROLLBACK") : Catch : End Try
                db.Dispose()
            End If
            client.Close()
        End Try
    End Sub

    ''' <summary>One message: its packets up to the one marked end-of-message; Nothing when the client left.</summary>
    Private Function ReadMessage(ByRef type As Integer) As Byte()
        Dim ms As New MemoryStream, header(7) As Byte
        Do
            If Not ReadFull(header) Then Return Nothing
            type = header(0)
            ' The mask also catches the reset variant that asks to keep the open transaction; SQL
            ' Server then leaves it running, while ResetSession here always rolls it back.
            If (header(1) And &H18) <> 0 Then resetRequested = True ' RESETCONNECTION (pooled connection reused)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFull(body) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadFull(buf As Byte()) As Boolean
        Dim off = 0
        While off < buf.Length
            Dim n = net.Read(buf, off, buf.Length - off)
            If n <= 0 Then Return False
            off += n
        End While
        Return True
    End Function

    ''' <summary>Sends a reply as packets of type 4 (tabular result) no larger than the negotiated size.</summary>
    Private Sub Send(data As Byte())
        Dim off = 0, id = 1
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - off)
            Dim p(n + 7) As Byte
            p(0) = 4
            p(1) = CByte(If(off + n >= data.Length, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            p(5) = 51 ' server process id
            p(6) = CByte(id And 255)
            Array.Copy(data, off, p, 8, n)
            net.Write(p, 0, p.Length)
            off += n : id += 1
        Loop While off < data.Length
    End Sub

    ''' <summary>PRELOGIN reply: version 15.0.2000, encryption not supported (so no TLS), no instance check, no MARS.</summary>
    Private Sub Prelogin(w As TdsWriter)
        Dim opts As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim off = opts.Length * 5 + 1
        For k = 0 To opts.Length - 1
            w.B(k) : w.B(off >> 8) : w.B(off) : w.B(0) : w.B(opts(k).Length)
            off += opts(k).Length
        Next
        w.B(&HFF)
        For Each o In opts : w.Bytes(o) : Next
    End Sub

    ''' <summary>LOGIN7: user and password are not checked; the database is the AttachDbFilename file.</summary>
    Private Sub Login(r As TdsReader, w As TdsWriter)
        Dim field = Function(offset As Integer) As String
                        r.Pos = offset
                        Dim start = r.U16(), chars = r.U16()
                        r.Pos = start
                        Return r.Str(chars)
                    End Function
        r.Pos = 8
        packetSize = Math.Max(512, Math.Min(32767, r.I32()))
        Dim file = field(82), database = field(68)
        If trace Then Console.WriteLine("   login: TDS 0x" & BitConverter.ToInt32(r.Data, 4).ToString("X8") & ", user " & field(40) &
                                        ", app " & field(48) & ", database '" & database & "', AttachDbFilename '" & file & "'")
        If file = "" Then Throw New TdsError(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed. (This stand-in needs AttachDbFilename.)")
        If Not IO.File.Exists(file) AndAlso IO.File.Exists(file.Replace("\"c, "/"c)) Then file = file.Replace("\"c, "/"c)
        If Not IO.File.Exists(file) Then
            Throw New TdsError(15350, 14, "An attempt to attach an auto-named database for file " & file &
                               " failed. A database with the same name exists, or specified file cannot be opened, or it is located on UNC share.")
        End If
        Try
            db = OpenDatabase(file)
            ReadTextColumns()
        Catch ex As SqliteException
            If db IsNot Nothing Then db.Dispose()
            db = Nothing
            Throw New TdsError(948, 16, "The database '" & file & "' cannot be opened: it is not a database file of this stand-in (SQLite). " &
                               ex.Message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last())
        End Try
        Dim name = Path.GetFullPath(file).ToUpperInvariant()
        If name.Length > 128 Then name = name.Substring(name.Length - 128)
        w.EnvChange(1, name, "master")
        w.EnvChange(7, Column.Collation, New Byte() {})
        w.Token(&HAD, Sub(t)
                          ' The TDS version and server version in this acknowledgement are fixed
                          ' whatever the client asked for in LOGIN7, whereas SQL Server answers
                          ' with the TDS version both sides agree on.
                          t.B(1) : t.Bytes({&H74, 0, 0, 4}) : t.BVar("Microsoft SQL Server") : t.Bytes({15, 0, 7, &HD0})
                      End Sub)
        w.EnvChange(4, packetSize.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>Text columns of all tables: a + next to one of them joins strings.</summary>
    Private Sub ReadTextColumns()
        textColumns.Clear()
        Using cmd = db.CreateCommand()
            cmd.CommandText = "SELECT p.name, p.type FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table'"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim t = rd.GetString(1).ToUpperInvariant()
                    If t.Contains("CHAR") OrElse t.Contains("TEXT") Then textColumns.Add(rd.GetString(0))
                End While
            End Using
        End Using
    End Sub

    Private Sub RequireLogin()
        If db Is Nothing Then Throw New TdsError(50000, 16, "SQL Server stand-in: no database is open on this connection.")
    End Sub

    ''' <summary>A pooled connection that is used again: session options back to their defaults, an open transaction rolled back.</summary>
    Private Sub ResetSession(w As TdsWriter)
        resetRequested = False
        fmtOnly = False : browse = False
        If inTx Then
            inTx = False
            Try : Exec("ROLLBACK") : Catch : End Try
        End If
        w.EnvChange(18, New Byte() {}, New Byte() {})
    End Sub

    Private Sub Batch(msg As Byte(), w As TdsWriter)
        RequireLogin()
        Dim r As New TdsReader(msg)
        r.Pos = r.I32() ' past ALL_HEADERS
        Execute(r.Str((msg.Length - r.Pos) \ 2), New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), w, &HFD)
    End Sub

    ''' <summary>RPC: only sp_executesql (statement, parameter declarations, then the parameters).</summary>
    Private Sub Rpc(msg As Byte(), w As TdsWriter)
        RequireLogin()
        Dim r As New TdsReader(msg)
        r.Pos = r.I32() ' past ALL_HEADERS
        Dim n = r.U16()
        Dim proc = If(n = &HFFFF, If(r.U16() = 10, "sp_executesql", "#proc"), r.Str(n))
        r.U16() ' option flags
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While r.Pos < msg.Length AndAlso msg(r.Pos) <> &H80 AndAlso msg(r.Pos) <> &HFF
            Dim name = r.Str(r.U8())
            r.U8() ' status (output parameters are not supported)
            values.Add(New KeyValuePair(Of String, Object)(name, r.Value()))
        End While
        If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            Throw New TdsError(2812, 16, "Could not find stored procedure '" & proc & "'.")
        End If
        Dim params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each kv In values.Skip(2)
            params(If(kv.Key.StartsWith("@"), kv.Key, "@" & kv.Key)) = kv.Value
        Next
        ' SET options inside sp_executesql end with it, as in SQL Server (the client sends FMTONLY that way).
        Dim saved = {fmtOnly, browse}
        Dim failed = Execute(CStr(values(0).Value), params, w, &HFF)
        fmtOnly = saved(0) : browse = saved(1)
        w.B(&H79) : w.I32(If(failed, 1, 0)) ' RETURNSTATUS
        w.Done(&HFE, 0, &HE0, 0)
    End Sub

    Private Sub TransactionRequest(msg As Byte(), w As TdsWriter)
        RequireLogin()
        Dim r As New TdsReader(msg)
        r.Pos = r.I32() ' past ALL_HEADERS
        Select Case r.U16()
            Case 5 : BeginTransaction(w)
            Case 7 : EndTransaction(w, True)
            Case 8 : EndTransaction(w, False)
            Case Else : Throw New TdsError(50000, 16, "SQL Server stand-in: this transaction request is not supported.")
        End Select
        w.Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub BeginTransaction(w As TdsWriter)
        ' SQL Server accepts a nested BEGIN TRANSACTION and only raises @@TRANCOUNT; here it is an
        ' error.
        If inTx Then Throw New TdsError(50000, 16, "SQL Server stand-in: nested transactions are not supported.")
        Exec("BEGIN IMMEDIATE") ' takes the write lock now: two writers wait for each other instead of failing
        inTx = True
        txId += 1
        ' The descriptor is a counter kept per connection and starting at 1, so two connections
        ' can report the same descriptor, unlike SQL Server.
        w.EnvChange(8, BitConverter.GetBytes(txId), New Byte() {})
    End Sub

    Private Sub EndTransaction(w As TdsWriter, commit As Boolean)
        If Not inTx Then
            Throw New TdsError(If(commit, 3902, 3903), 16, "The " & If(commit, "COMMIT", "ROLLBACK") &
                               " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        End If
        Try
            Exec(If(commit, "COMMIT", "ROLLBACK"))
        Catch ex As SqliteException When Not commit
        End Try
        inTx = False
        w.EnvChange(If(commit, 9, 10), New Byte() {}, BitConverter.GetBytes(txId))
    End Sub

    Private Sub Exec(sql As String)
        Using cmd = db.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs a batch statement by statement, each closed by a DONE (in an RPC: DONEINPROC).
    ''' The first error ends the batch; it returns whether there was one.</summary>
    Private Function Execute(sql As String, params As Dictionary(Of String, Object), w As TdsWriter, doneToken As Integer) As Boolean
        If trace Then Console.WriteLine("   " & sql & String.Concat(params.Select(Function(p) " | " & p.Key & "=" & Left(Convert.ToString(p.Value), 40))))
        For Each stmt In SqlText.SplitStatements(sql)
            Dim part As New TdsWriter, curCmd = 0
            Try
                Dim count = Statement(stmt, params, part, curCmd)
                w.Bytes(part.Buf.ToArray())
                w.Done(doneToken, If(count >= 0, &H10, 0), curCmd, Math.Max(count, 0))
            Catch ex As Exception When Not TypeOf ex Is IOException
                WriteError(w, ex)
                w.Done(doneToken, 2, curCmd, 0)
                Return True
            End Try
        Next
        Return False
    End Function

    ''' <summary>One statement; writes its result set and returns its row count (-1: none to report).</summary>
    Private Function Statement(stmt As List(Of Tok), params As Dictionary(Of String, Object), w As TdsWriter, ByRef curCmd As Integer) As Long
        Dim words = SqlText.Words(stmt)
        Dim second = If(words.Count > 1, words(1), "")
        Select Case words(0)
            Case "SET" ' FMTONLY: metadata only; NO_BROWSETABLE: key and base-table info. Other options have no effect.
                Dim isOn = words.Count > 2 AndAlso words(2) = "ON"
                If second = "FMTONLY" Then fmtOnly = isOn
                If second = "NO_BROWSETABLE" Then browse = isOn
                Return -1
            Case "BEGIN"
                If second.StartsWith("TRAN") Then BeginTransaction(w) : Return -1
            Case "COMMIT", "ROLLBACK"
                EndTransaction(w, words(0) = "COMMIT") : Return -1
        End Select
        Select Case words(0) ' the statement kind in DONE: the client adds up the counts of all but SELECT
            Case "SELECT" : curCmd = &HC1
            Case "INSERT" : curCmd = &HC3
            Case "DELETE" : curCmd = &HC4
            Case "UPDATE" : curCmd = &HC5
        End Select
        If fmtOnly AndAlso words(0) <> "SELECT" Then Return -1
        Using cmd = db.CreateCommand()
            cmd.CommandText = SqlText.ToSqlite(stmt, params, textColumns)
            For Each kv In params
                Dim v = kv.Value
                If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
                ' Decimal values reach SQLite as doubles, so digits that a SQL Server decimal
                ' keeps exactly can be lost.
                If TypeOf v Is Decimal Then v = CDbl(v)
                cmd.Parameters.Add(New SqliteParameter(kv.Key, v))
            Next
            Using rd = cmd.ExecuteReader(If(fmtOnly, CommandBehavior.SchemaOnly, CommandBehavior.Default))
                If rd.FieldCount = 0 Then Return rd.RecordsAffected
                Return WriteResult(rd, w)
            End Using
        End Using
    End Function

    ''' <summary>COLMETADATA, in browse mode TABNAME and COLINFO (base tables, key columns), then the rows.</summary>
    Private Function WriteResult(rd As SqliteDataReader, w As TdsWriter) As Long
        Dim n = rd.FieldCount
        Dim schema As DataTable = Nothing
        If browse Then schema = rd.GetSchemaTable()
        Dim rows As New List(Of Object())
        While Not fmtOnly AndAlso rd.Read()
            Dim v(n - 1) As Object
            rd.GetValues(v)
            rows.Add(v)
        End While
        Dim cols(n - 1) As Column
        For i = 0 To n - 1
            Dim k = i
            cols(i) = New Column(rd.GetName(i), rd.GetDataTypeName(i), rows.Select(Function(x) x(k)).ToList())
            If schema IsNot Nothing Then
                Dim s = schema.Rows(i)
                cols(i).BaseTable = If(TryCast(s("BaseTableName"), String), "")
                cols(i).BaseName = If(TryCast(s("BaseColumnName"), String), "")
                cols(i).IsExpression = cols(i).BaseTable = ""
                cols(i).IsKey = s("IsKey").Equals(True)
                cols(i).Nullable = Not s("AllowDBNull").Equals(False)
            End If
        Next
        w.B(&H81) : w.U16(n)
        For Each c In cols : c.WriteMetadata(w) : Next
        Dim tables = cols.Where(Function(c) Not c.IsExpression).Select(Function(c) c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        If schema IsNot Nothing AndAlso tables.Count > 0 Then
            w.Token(&HA4, Sub(t)
                              For Each name In tables : t.B(2) : t.UsVar("dbo") : t.UsVar(name) : Next
                          End Sub)
            w.Token(&HA5, Sub(t)
                              For i = 0 To n - 1
                                  Dim c = cols(i), differs = Not c.IsExpression AndAlso c.BaseName <> c.Name
                                  t.B(i + 1)
                                  t.B(If(c.IsExpression, 0, tables.FindIndex(Function(x) x.Equals(c.BaseTable, StringComparison.OrdinalIgnoreCase)) + 1))
                                  t.B(If(c.IsKey, 8, 0) Or If(c.IsExpression, 4, 0) Or If(differs, &H20, 0))
                                  If differs Then t.BVar(c.BaseName)
                              Next
                          End Sub)
        End If
        For Each row In rows
            w.B(&HD1)
            For i = 0 To n - 1 : cols(i).WriteValue(w, row(i)) : Next
        Next
        Return If(fmtOnly, -1, rows.Count)
    End Function

    ''' <summary>An exception as an ERROR token; SQLite's errors get the number SQL Server gives the same fault.</summary>
    Private Shared Sub WriteError(w As TdsWriter, ex As Exception)
        Dim number = 50000, severity = 16, message = ex.Message
        If TypeOf ex Is TdsError Then
            number = DirectCast(ex, TdsError).Number
            severity = DirectCast(ex, TdsError).Severity
        ElseIf TypeOf ex Is SqliteException Then
            Dim detail = message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last()
            ' Every UNIQUE failure, including one on a plain unique index, is reported as the
            ' primary-key error 2627, and every CHECK failure as the truncation error 8152, where
            ' SQL Server would give 2601 or 547 for those cases.
            Dim map = {({"UNIQUE constraint failed", "2627", "14", "Violation of PRIMARY KEY constraint. Cannot insert duplicate key"}),
                       ({"NOT NULL constraint failed", "515", "16", "Cannot insert the value NULL into a column that does not allow nulls"}),
                       ({"CHECK constraint failed", "8152", "16", "String or binary data would be truncated"}),
                       ({"no such table", "208", "16", "Invalid object name"}),
                       ({"no such column", "207", "16", "Invalid column name"}),
                       ({"syntax error", "102", "16", "Incorrect syntax"})}
            Dim hit = map.FirstOrDefault(Function(e) detail.Contains(e(0)))
            If hit IsNot Nothing Then
                number = CInt(hit(1)) : severity = CInt(hit(2)) : message = hit(3) & " (" & detail & ")."
            Else
                message = detail
            End If
        End If
        Console.Error.WriteLine("error " & number & ": " & message)
        w.ErrorToken(number, severity, message)
    End Sub
End Class
