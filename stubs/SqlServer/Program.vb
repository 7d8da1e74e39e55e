' Stand-in for Microsoft SQL Server: speaks the TDS of System.Data.SqlClient on this machine's addresses, answers the SQL Browser, keeps each database in a SQLite file.
''' <summary>
''' usage: SqlServer.exe PORT DATA_FOLDER [BROWSER_PORT]
''' Listens for TDS on PORT of this machine's addresses (127.0.0.1 and the computer name, which the program
''' connects by when its ini names no server); answers SQL Browser requests on UDP BROWSER_PORT (default 1434,
''' 0 = none) with PORT for any instance name, so "127.0.0.1\INSTANCE" resolves. Database X is the
''' file DATA_FOLDER/x.sqlite; master is an empty in-memory database. T-SQL is translated (TSql.vb)
''' and run by SQLite.
''' </summary>
Module Program
    Public DataDir As String
    Public TcpPort As Integer

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer.exe PORT DATA_FOLDER [BROWSER_PORT]")
            Return 2
        End If
        TcpPort = CInt(args(0))
        DataDir = Path.GetFullPath(args(1))
        Directory.CreateDirectory(DataDir)
        Functions.Register()
        ' As SQL Server's setup does, the data folder of the instance is registered: 008 looks it up before it offers to create its database.
        Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft SQL Server\FirstCareV3\Setup", "SQLPath", DataDir)
        Dim listener As New TcpListener(IPAddress.Any, TcpPort)
        listener.Start()
        Dim browserPort = If(args.Length > 2, CInt(args(2)), 1434)
        If browserPort > 0 Then StartBrowser(browserPort)
        Console.WriteLine("SQL Server stand-in on port {0}, databases in {1}", TcpPort, DataDir)
        Do
            Dim session As New Session(listener.AcceptTcpClient())
            Dim t As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>SQL Server Resolution Protocol: CLNT_UCAST_INST (4, instance name) gets SVR_RESP (5, length, "...;tcp;PORT;;"); CLNT_BCAST_EX/CLNT_UCAST_EX (2, 3) get the instance registered above.</summary>
    Private Sub StartBrowser(udpPort As Integer)
        Dim udp As UdpClient
        Try
            udp = New UdpClient(New IPEndPoint(IPAddress.Any, udpPort))
        Catch ex As SocketException
            Console.Error.WriteLine("SQL Browser port {0} not available ({1}); connect by 127.0.0.1,{2}", udpPort, ex.Message, TcpPort)
            Return
        End Try
        Dim t As New Threading.Thread(
            Sub()
                Do
                    Try
                        Dim from As IPEndPoint = Nothing
                        Dim req = udp.Receive(from)
                        If req.Length = 0 OrElse req(0) < 2 OrElse req(0) > 4 Then Continue Do
                        ' Any instance name in CLNT_UCAST_INST gets an answer here, and broadcast
                        ' requests get only the one instance, always with the same fixed version;
                        ' the real SQL Browser replies only for instances that exist and lists
                        ' every one of them.
                        Dim instance = If(req(0) = 4, Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)), "FirstCareV3")
                        Dim body = Encoding.ASCII.GetBytes(String.Format("ServerName;{0};InstanceName;{1};IsClustered;No;Version;11.0.2100.60;tcp;{2};;", Environment.MachineName, instance, TcpPort))
                        Dim resp(body.Length + 2) As Byte
                        resp(0) = 5
                        resp(1) = CByte(body.Length And 255)
                        resp(2) = CByte(body.Length >> 8)
                        body.CopyTo(resp, 3)
                        udp.Send(resp, resp.Length, from)
                    Catch ex As SocketException
                    End Try
                Loop
            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Function DbPath(name As String) As String
        Return Path.Combine(DataDir, name.ToLowerInvariant() & ".sqlite")
    End Function

    ''' <summary>Names master.dbo.sysdatabases lists: the system databases and one per SQLite file.</summary>
    Public Function DatabaseNames() As List(Of String)
        Dim names As New List(Of String) From {"master", "tempdb", "model", "msdb"}
        For Each f In Directory.GetFiles(DataDir, "*.sqlite")
            names.Add(Path.GetFileNameWithoutExtension(f))
        Next
        Return names
    End Function
End Module

''' <summary>One client connection: reads TDS messages, answers each with one response.</summary>
Class Session
    Private ReadOnly _client As TcpClient
    Private _net As NetworkStream
    Private _packetSize As Integer = 4096
    Private _conn As SqliteConnection
    Private _db As String = "master"
    Private _tran As Long                   ' descriptor of the open transaction, 0 when none
    Private Shared _lastTran As Long

    Public Sub New(client As TcpClient)
        _client = client
    End Sub

    Public Sub Run()
        Try
            _net = _client.GetStream()
            Do
                Dim type, status As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                Dim w As New TdsWriter()
                Try
                    ' A reset only rolls back an open transaction here; SQL Server's reset also
                    ' restores the login's database and the session's settings and temporary
                    ' objects.
                    If (status And &H18) <> 0 Then          ' reset connection (pooled connection reused)
                        If _tran <> 0 Then Exec("ROLLBACK") : _tran = 0
                        w.EnvChange(18, New Byte() {}, New Byte() {})
                    End If
                    Respond(type, msg, w)
                Catch ex As Exception When Not TypeOf ex Is IOException
                    w = New TdsWriter()
                    w.ServerError(50000, ex.Message)
                    w.Done(&HFD, 2, 0, 0)
                End Try
                Send(w.ToArray())
            Loop
        Catch ex As IOException
        Finally
            If _conn IsNot Nothing Then _conn.Dispose()
            _client.Close()
        End Try
    End Sub

    Private Sub Respond(type As Byte, msg As Byte(), w As TdsWriter)
        Select Case type
            Case &H12 : PreLogin(w)
            Case &H10 : Login(msg, w)
            Case 1
                Dim p = HeadersEnd(msg)
                RunBatch(Encoding.Unicode.GetString(msg, p, msg.Length - p), Nothing, w, &HFD)
            Case 3 : Rpc(msg, w)
            Case 14 : TransactionManager(msg, w)
            Case 6 : w.Done(&HFD, &H20, 0, 0)      ' attention: every request has been answered already
            Case Else
                w.ServerError(50000, "unsupported TDS message type " & type)
                w.Done(&HFD, 2, 0, 0)
        End Select
    End Sub

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim h(7) As Byte
        status = 0
        Do
            If Not ReadFull(h) Then Return Nothing
            type = h(0)
            status = status Or h(1)
            Dim b(h(2) * 256 + h(3) - 9) As Byte
            If Not ReadFull(b) Then Return Nothing
            body.Write(b, 0, b.Length)
            If (h(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function ReadFull(b As Byte()) As Boolean
        Dim n = 0
        While n < b.Length
            Dim r = _net.Read(b, n, b.Length - n)
            If r <= 0 Then Return False
            n += r
        End While
        Return True
    End Function

    Private Sub Send(data As Byte())
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(_packetSize - 8, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4
            p(1) = CByte(If(last, 1, 0))
            p(2) = CByte((n + 8) >> 8)
            p(3) = CByte((n + 8) And 255)
            p(5) = 51
            p(6) = CByte(id And 255)
            Buffer.BlockCopy(data, pos, p, 8, n)
            _net.Write(p, 0, p.Length)
            pos += n
            id += 1
            If last Then Exit Do
        Loop
    End Sub

    ''' <summary>Offset after ALL_HEADERS (batch, RPC and transaction-manager requests start with them).</summary>
    Private Shared Function HeadersEnd(m As Byte()) As Integer
        Return BitConverter.ToInt32(m, 0)
    End Function

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION 11.0.2100, ENCRYPTION = not supported, INSTOPT = matches, THREADID, MARS = off
        Dim opts = {New Byte() {11, 0, 8, 52, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim offset = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.Bytes({CByte(i), CByte(offset >> 8), CByte(offset And 255), 0, CByte(opts(i).Length)})
            offset += opts(i).Length
        Next
        w.Bytes({&HFF})
        For Each o In opts
            w.Bytes(o)
        Next
    End Sub

    Private Sub Login(m As Byte(), w As TdsWriter)
        ' Only the database name is read from LOGIN7; user name and password are neither read nor
        ' checked, whereas SQL Server fails an unknown login with error 18456.
        Dim db = Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, 68), BitConverter.ToUInt16(m, 70) * 2)
        If db = "" Then db = "master"
        Dim err = Use(db)
        If err IsNot Nothing Then
            w.ServerError(4060, err, 11)
            w.Done(&HFD, 2, 0, 0)
            Return
        End If
        w.EnvChange(1, db, "master")
        w.EnvChange(7, New Byte() {&H11, &H4, &HD0, 0, 0}, New Byte() {})    ' Japanese_CI_AS (LCID 0x411, code page 932)
        w.LoginAck()
        _packetSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(m, 8)))
        w.EnvChange(4, _packetSize.ToString(), _packetSize.ToString())
        w.Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>Switches to database name; returns the server's message when it does not exist.</summary>
    Private Function Use(name As String) As String
        Dim isMaster = {"master", "tempdb", "model", "msdb"}.Contains(name.ToLowerInvariant())
        If Not isMaster AndAlso Not File.Exists(DbPath(name)) Then
            Return String.Format("ログインで要求されたデータベース ""{0}"" を開けません。ログインに失敗しました。", name)
        End If
        ' master, tempdb, model and msdb each open a new empty in-memory database, so anything
        ' created in them is gone after the next USE or disconnect, unlike SQL Server, where they
        ' persist.
        Dim conn As New SqliteConnection("Data Source=" & If(isMaster, ":memory:", DbPath(name) & ";Journal Mode=Wal"))
        conn.Open()
        If _conn IsNot Nothing Then _conn.Dispose()
        _conn = conn
        _db = name
        Exec("PRAGMA busy_timeout=10000")
        If Not isMaster Then Exec("PRAGMA journal_mode=WAL")
        Return Nothing
    End Function

    Private Sub Exec(sql As String)
        Using cmd As New SqliteCommand(sql, _conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub TransactionManager(m As Byte(), w As TdsWriter)
        Dim req = BitConverter.ToUInt16(m, HeadersEnd(m))
        Dim verb = If(req = 5, "BEGIN", If(req = 7, "COMMIT", If(req = 8, "ROLLBACK", "")))
        Try
            If verb = "" Then Throw New TSql.ServerException(50000, "unsupported transaction manager request")
            Transaction(verb, w)
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            Dim number As Integer
            Dim message = TSql.ServerError(ex, Nothing, number)
            w.ServerError(number, message)
            w.Done(&HFD, 2, 0, 0)
        End Try
    End Sub

    ''' <summary>BEGIN / COMMIT / ROLLBACK on SQLite, reported to the client as ENVCHANGE with the transaction descriptor.</summary>
    Private Sub Transaction(verb As String, w As TdsWriter)
        Exec(verb)
        If verb = "BEGIN" Then
            _tran = Threading.Interlocked.Increment(_lastTran)
            w.EnvChange(8, BitConverter.GetBytes(_tran), New Byte() {})
        Else
            w.EnvChange(If(verb = "COMMIT", 9, 10), New Byte() {}, BitConverter.GetBytes(_tran))
            _tran = 0
        End If
    End Sub

    ''' <summary>RPC: only sp_executesql (@stmt, @params, then the parameters) is a procedure here.</summary>
    Private Sub Rpc(m As Byte(), w As TdsWriter)
        Dim p = HeadersEnd(m)
        Dim nameLen As Integer = BitConverter.ToUInt16(m, p)
        Dim proc As String
        If nameLen = &HFFFF Then
            proc = If(BitConverter.ToUInt16(m, p + 2) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(m, p + 2))
            p += 4
        Else
            proc = Encoding.Unicode.GetString(m, p + 2, nameLen * 2)
            p += 2 + nameLen * 2
        End If
        p += 2
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While p < m.Length
            Dim name = Encoding.Unicode.GetString(m, p + 1, m(p) * 2)
            p += 1 + m(p) * 2
            values.Add(New KeyValuePair(Of String, Object)(name, TdsReader.Value(m, p)))
        End While
        If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            w.ServerError(2812, String.Format("ストアド プロシージャ '{0}' が見つかりませんでした。", proc))
            w.Done(&HFE, 2, 0, 0)
            Return
        End If
        Dim pars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each kv In values.Skip(2)
            pars(kv.Key) = kv.Value
        Next
        RunBatch(CStr(values(0).Value), pars, w, &HFF)
        w.ReturnStatus(0)
        w.Done(&HFE, 0, 0, 0)
    End Sub

    ''' <summary>Runs the statements of a batch in order; the first error ends the batch.</summary>
    Private Sub RunBatch(sql As String, pars As Dictionary(Of String, Object), w As TdsWriter, doneToken As Byte)
        Dim statements = TSql.Split(sql)
        If statements.Count = 0 Then w.Done(doneToken, 0, 0, 0)
        For Each st In statements
            Try
                RunStatement(st, pars, w, doneToken)
            Catch ex As Exception
                Dim number As Integer
                Dim message = TSql.ServerError(ex, st, number)
                w.ServerError(number, message)
                w.Done(doneToken, 2, 0, 0)
                Exit For
            End Try
        Next
    End Sub

    Private Sub RunStatement(st As List(Of String), pars As Dictionary(Of String, Object), w As TdsWriter, doneToken As Byte)
        Dim head = TSql.Head(st)
        If head.StartsWith("USE ") Then
            Dim old = _db
            Dim err = Use(TSql.Unquote(st(1)))
            If err IsNot Nothing Then Throw New TSql.ServerException(911, String.Format("データベース '{0}' は存在しません。名前が正しいかどうかを確認してください。", TSql.Unquote(st(1))))
            w.EnvChange(1, _db, old)
        ElseIf head.StartsWith("CREATE DATABASE ") Then
            ' Only the database name is used; the file, size and collation options of CREATE
            ' DATABASE are ignored.
            Dim name = TSql.Unquote(st(2))
            If DatabaseNames().Contains(name, StringComparer.OrdinalIgnoreCase) Then Throw New TSql.ServerException(1801, String.Format("データベース '{0}' は既に存在します。別のデータベース名を選択してください。", name))
            Using c As New SqliteConnection("Data Source=" & DbPath(name))
                c.Open()
                Using cmd As New SqliteCommand("PRAGMA journal_mode=WAL", c)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        ElseIf head.StartsWith("BEGIN TRAN") OrElse head.StartsWith("COMMIT") OrElse head.StartsWith("ROLLBACK") Then
            Transaction(head.Split(" "c)(0), w)
        ElseIf head.StartsWith("BACKUP ") OrElse head.StartsWith("RESTORE ") Then
            BackupRestore.Run(st, pars, w)
        ElseIf Not head.StartsWith("SET ") Then
            Dim count As Long = -1
            For Each sqlite In TSql.Translate(st, _db)
                Using cmd As New SqliteCommand(sqlite, _conn)
                    If pars IsNot Nothing Then
                        For Each kv In pars
                            If sqlite.IndexOf(kv.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.AddWithValue(kv.Key, Functions.ToSqlite(kv.Value))
                        Next
                    End If
                    Using r = cmd.ExecuteReader()
                        If r.FieldCount > 0 Then
                            count = w.ResultSet(r)
                        Else
                            count = r.RecordsAffected
                        End If
                    End Using
                End Using
            Next
            Dim curCmd = Array.IndexOf({"SELECT", "", "INSERT", "DELETE", "UPDATE"}, head.Split(" "c)(0))
            If curCmd >= 0 AndAlso count >= 0 Then
                w.Done(doneToken, &H10, &HC1 + curCmd, count)
                Return
            End If
        End If
        w.Done(doneToken, 0, 0, 0)
    End Sub
End Class
