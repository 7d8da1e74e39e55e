' SQL Server stand-in (stubs/SqlServer) through System.Data.SqlClient, with the T-SQL forms 001, 003 and 008 send.
''' <summary>Starts the stand-in on a free port with its databases in a temporary folder (the browser answers on UDP 1434).</summary>
Public Class SqlServerFixture
    Implements IDisposable
    Public ReadOnly DataDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "tsql_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As Integer
    ''' <summary>
    ''' The connection test expects this database back in lowercase, as "telmevik", from the
    ''' instance's database listing.
    ''' </summary>
    Public Const Db As String = "TELMEVIK"
    Private ReadOnly _proc As Process

    Public Sub New()
        Dim p As Integer
        ' Start picks the port itself and reports it through p, which is then copied into the
        ' ReadOnly Port.
        _proc = StandIns.Start("SqlServer.exe", p, DataDir)
        Port = p
        ' An empty catalog connects with no database selected, so the fixture's database can be
        ' created before any test opens a connection on Db.
        Using c = Open("")
            Run(c, "CREATE DATABASE [" & Db & "]")
        End Using
    End Sub

    ''' <summary>A connection as cAdo makes it: Data Source=host,port or host\instance; Initial Catalog=db.</summary>
    Public Function Open(catalog As String, Optional dataSource As String = Nothing) As SqlClient.SqlConnection
        Dim c As New SqlClient.SqlConnection(String.Format("Data Source={0};Initial Catalog={1};user id=sa;password=x;Connection Timeout=10", If(dataSource, "127.0.0.1," & Port), catalog))
        ' The caller owns and disposes the returned connection. Opening a catalog that does not
        ' exist throws here, which the NOSUCHDB check depends on.
        c.Open()
        Return c
    End Function

    Public Shared Function Run(c As SqlClient.SqlConnection, sql As String, Optional tr As SqlClient.SqlTransaction = Nothing) As Integer
        ' Returns the affected-row count. While c has a pending local transaction, SqlClient runs
        ' a command only if tr is that transaction.
        Return New SqlClient.SqlCommand(sql, c, tr).ExecuteNonQuery()
    End Function

    Public Shared Function Rows(c As SqlClient.SqlConnection, sql As String, Optional tr As SqlClient.SqlTransaction = Nothing) As DataTable
        Dim t As New DataTable
        Using a As New SqlClient.SqlDataAdapter(New SqlClient.SqlCommand(sql, c, tr))
            ' Fill types the columns from the result's metadata, so a query with no rows still
            ' yields a typed, empty table.
            a.Fill(t)
        End Using
        Return t
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections stay open after tests dispose theirs; clearing the pools first means
        ' none of them outlives the server process.
        SqlClient.SqlConnection.ClearAllPools()
        StandIns.Stop(_proc, DataDir)
    End Sub
End Class

Public Class SqlServerTests
    Implements Xunit.IClassFixture(Of SqlServerFixture)

    Private ReadOnly _fx As SqlServerFixture
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own table name and
    ''' tests sharing the fixture's database don't collide.
    ''' </summary>
    Private ReadOnly _t As String = "T_" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New(fx As SqlServerFixture)
        _fx = fx
    End Sub

    ' mMaintenance.updateSqlSchema's CREATE TABLE, then rows as cAdo.Update writes them (dates and integers as strings).
    Private Function NewTable() As SqlClient.SqlConnection
        Dim c = _fx.Open(SqlServerFixture.Db)
        ' 更新キー defaults to NewID(), so inserts that omit it still get a non-null key.
        SqlServerFixture.Run(c, String.Format("CREATE TABLE [dbo].[{0}] ( [氏名] [varchar] (20) COLLATE Japanese_CI_AS NULL , [回数] [int] NULL , [日付] [datetime] NULL , [備考] [varchar] (max) COLLATE Japanese_CI_AS NULL , [更新キー] [uniqueidentifier] Default(NewID()) NOT NULL ) ON [PRIMARY]", _t))
        ' The three rows go as one batch with values quoted as strings, leaving the server to
        ' convert '3' and '12' to int and both date forms to datetime. The second row has no 回数
        ' and the third has no 日付.
        SqlServerFixture.Run(c, String.Format("Insert Into [{0}] ([氏名],[回数],[日付]) Values ('やまだ_1','3','2010/1/2');Insert Into [{0}] ([氏名],[回数],[日付]) Values ('ＡＢＣ',NULL,'2011/03/04 10:20:30');Insert Into [{0}] ([氏名],[回数]) Values ('ヤマダ','12')", _t))
        Return c
    End Function

    <Xunit.Fact>
    Public Sub InstanceNameResolvesAndDatabasesAreListed()
        Using c = _fx.Open("", "127.0.0.1\FIRSTCAREV3")
            Dim names = SqlServerFixture.Rows(c, "Select Name From master.dbo.sysdatabases").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
            Xunit.Assert.Contains("telmevik", names)
            Xunit.Assert.Contains("master", names)
        End Using
        ' Open fails for the unknown catalog, so Dispose runs only if the open unexpectedly
        ' succeeds.
        Dim ex = Xunit.Assert.Throws(Of SqlClient.SqlException)(Sub() _fx.Open("NOSUCHDB").Dispose())
        Xunit.Assert.Contains("NOSUCHDB", ex.Message)
    End Sub

    <Xunit.Fact>
    Public Sub SelectsWithTopIsNullLikeAndJapaneseCollation()
        Using c = NewTable()
            ' Descending order puts 12 (ヤマダ) before 3 (やまだ_1) and the NULL row last, so Top 2
            ' drops it. ISNULL with -1 keeps N an int.
            Dim top = SqlServerFixture.Rows(c, String.Format("Select Top 2 [氏名], ISNULL([回数], -1) As N, [日付], [更新キー] From [{0}] Order By [回数] Desc", _t))
            Xunit.Assert.Equal(2, top.Rows.Count)
            Xunit.Assert.Equal({"ヤマダ", "やまだ_1"}, top.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
            Xunit.Assert.Equal(GetType(Integer), top.Columns("N").DataType)
            Xunit.Assert.True(TypeOf top.Rows(0)("更新キー") Is Guid)
            ' Row 1 is やまだ_1, whose '2010/1/2' reads back as a Date.
            Xunit.Assert.Equal(New Date(2010, 1, 2), top.Rows(1)("日付"))
            ' [_] is a literal underscore; Japanese_CI_AS ignores case, width and kana type
            Xunit.Assert.Equal(1, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [氏名] LIKE '%[_]1'", _t)).Rows.Count)
            ' Plain = treats _ as literal: half-width ﾔﾏﾀﾞ_1 matches やまだ_1 and abc matches ＡＢＣ,
            ' giving 2.
            Xunit.Assert.Equal(2, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [氏名] = 'ﾔﾏﾀﾞ_1' Or [氏名] = 'abc'", _t)).Rows.Count)
            ' Kana-insensitive matching lets ヤマダ% match both ヤマダ and やまだ_1.
            Xunit.Assert.Equal(2, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [氏名] LIKE 'ヤマダ%'", _t)).Rows.Count)
            ' 003 matches selection values exactly with COLLATE Japanese_CS_AS_KS_WS
            Xunit.Assert.Equal(0, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [氏名] LIKE 'ﾔﾏﾀﾞ_1' COLLATE Japanese_CS_AS_KS_WS", _t)).Rows.Count)
            ' Under the strict collation only the exact hiragana matches, with the underscore
            ' escaped; the half-width form above matched nothing.
            Xunit.Assert.Equal(1, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [氏名] LIKE 'やまだ[_]1' COLLATE Japanese_CS_AS_KS_WS", _t)).Rows.Count)
            ' dates compare as dates whatever form they were written in
            Xunit.Assert.Equal(1, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [日付] = '2010-01-02' And [日付] < '2011/3/4'", _t)).Rows.Count)
            ' 回数 = '3' selects やまだ_1. Style 112 renders its date as yyyymmdd, giving 20100102, and
            ' LEN counts 5 characters.
            Dim calc = SqlServerFixture.Rows(c, String.Format("Select [氏名] + ' ' + [氏名] As W, CONVERT(varchar,[日付],112) As D, LEN([氏名]) As L, GetDate() As G From [{0}] Where [回数] = '3'", _t)).Rows(0)
            Xunit.Assert.Equal({"やまだ_1 やまだ_1", "20100102", "5"}, {calc("W"), calc("D"), calc("L").ToString()})
            Xunit.Assert.True(TypeOf calc("G") Is Date)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub RolledBackTransactionLeavesNoTrace()
        Using c = NewTable()
            Using tr = c.BeginTransaction()
                ' All three rows have a name, so Delete reports 3. A select inside the same
                ' transaction then sees none.
                Xunit.Assert.Equal(3, SqlServerFixture.Run(c, String.Format("Delete [{0}] Where [氏名] Is Not Null", _t), tr))
                Xunit.Assert.Equal(0, SqlServerFixture.Rows(c, String.Format("Select * From [{0}]", _t), tr).Rows.Count)
                tr.Rollback()
            End Using
            Using tr = c.BeginTransaction()
                ' A second transaction truncates the table and commits.
                SqlServerFixture.Run(c, String.Format("Truncate Table [{0}]", _t), tr)
                tr.Commit()
            End Using
            ' Read outside any transaction, after the commit.
            Xunit.Assert.Equal(0, CInt(SqlServerFixture.Rows(c, String.Format("Select Count(*) As Cnt From [{0}]", _t)).Rows(0)("Cnt")))
        End Using
    End Sub

    ' 001's cAdo.Update sends its values as parameters (sp_executesql); long text goes as nvarchar(max).
    <Xunit.Fact>
    Public Sub ParameterisedUpdateCountsRows()
        Using c = NewTable()
            Dim cmd As New SqlClient.SqlCommand(String.Format("Update [{0}] Set [備考] = @p0, [日付] = @p1 Where [回数] = @p2", _t), c)
            cmd.Parameters.AddWithValue("@p0", New String("あ"c, 5000))
            cmd.Parameters.AddWithValue("@p1", New Date(2012, 5, 6, 7, 8, 9))
            ' Only the ヤマダ row has 回数 12, so exactly one row is updated.
            cmd.Parameters.AddWithValue("@p2", 12)
            Xunit.Assert.Equal(1, cmd.ExecuteNonQuery())
            Dim row = SqlServerFixture.Rows(c, String.Format("Select [備考], [日付] From [{0}] Where [氏名] = 'ヤマダ'", _t)).Rows(0)
            ' All 5000 characters survive in the varchar(max) column.
            Xunit.Assert.Equal(5000, CStr(row(0)).Length)
            Xunit.Assert.Equal(New Date(2012, 5, 6, 7, 8, 9), row(1))
        End Using
    End Sub

    ' What cAdo.GetTableList and GetColInf read, and the schema changes DoMaintenance makes.
    <Xunit.Fact>
    Public Sub SchemaViewsAndAlterTable()
        Using c = NewTable()
            Dim tables = SqlServerFixture.Rows(c, "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_NAME")
            ' Column 2 of INFORMATION_SCHEMA.TABLES is TABLE_NAME.
            Xunit.Assert.Contains(_t, tables.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))))
            ' A NOT NULL column with a default, added to a table that already has rows, fills
            ' those rows from the default, as the Is Null check below confirms.
            SqlServerFixture.Run(c, String.Format("Alter Table [{0}] Add [キー2] [uniqueidentifier] Default(NewID()) NOT NULL ", _t))
            SqlServerFixture.Run(c, String.Format("Alter Table [{0}] Alter Column [氏名] [varchar] (40) COLLATE Japanese_CI_AS NULL ", _t))
            ' xtype 'U' limits the lookup to user tables; the id returned links the table to its
            ' syscolumns rows.
            Dim id = SqlServerFixture.Rows(c, String.Format("Select * From sysobjects Where xtype = 'U' And name = '{0}'", _t.ToUpper())).Rows(0)("id")
            Dim cols = SqlServerFixture.Rows(c, String.Format("Select * From syscolumns Where id = '{0}'", id)).Rows.Cast(Of DataRow).
                Select(Function(r) String.Format("{0}:{1}:{2}", r("name"), r("xtype"), r("length"))).ToArray()
            ' Columns appear in creation order with キー2 last, and varchar(max) 備考 reports length
            ' -1.
            Xunit.Assert.Equal({"氏名:167:20", "回数:56:4", "日付:61:8", "備考:167:-1", "更新キー:36:16", "キー2:36:16"}, cols)
            Xunit.Assert.Equal(0, SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where [キー2] Is Null", _t)).Rows.Count)
            ' an empty result still describes its columns (cAdo fills a DataSet before Append)
            Dim empty = SqlServerFixture.Rows(c, String.Format("Select * From [{0}] Where 1 = 0", _t))
            Xunit.Assert.Equal(GetType(Date), empty.Columns("日付").DataType)
        End Using
    End Sub

    ' 008's ExecCmd(…, IsContinue:=True) goes on after exactly these two messages; other errors reach the caller.
    <Xunit.Fact>
    Public Sub ErrorsCarryTheServerMessages()
        Using c = NewTable()
            ' Error messages arrive in Japanese, so only a fixed fragment of each is matched.
            Dim drop = Xunit.Assert.Throws(Of SqlClient.SqlException)(Sub() SqlServerFixture.Run(c, "Drop Table [dbo].[T_NOSUCH]"))
            Xunit.Assert.Contains("システム カタログに存在しないので、削除 できません", drop.Message)
            Dim dup = Xunit.Assert.Throws(Of SqlClient.SqlException)(Sub() SqlServerFixture.Run(c, String.Format("Alter Table [{0}] Add [回数] [int] NULL ", _t)))
            Xunit.Assert.Contains("各テーブルの列名は一意でなければなりません", dup.Message)
            Dim missing = Xunit.Assert.Throws(Of SqlClient.SqlException)(Sub() SqlServerFixture.Rows(c, "Select * From [T_NOSUCH]"))
            ' The missing-table error is checked by its Number, 208, rather than by its text.
            Xunit.Assert.Equal(208, missing.Number)
            ' After the three failed statements the connection still works and the table keeps its
            ' three rows.
            Xunit.Assert.Equal(3, SqlServerFixture.Rows(c, String.Format("Select * From [{0}]", _t)).Rows.Count)
        End Using
    End Sub
End Class

''' <summary>Starts a stand-in (stubs/) from the test folder on a free loopback port, with its data folder and further arguments, and waits until it accepts connections.</summary>
Public Module StandIns
    Public Function Start(exe As String, ByRef port As Integer, ParamArray args As String()) As Process
        ' Port 0 makes the OS choose a free port. The listener is stopped straight away so the
        ' child process can bind that port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        ' The executable is looked up beside the test assembly.
        Dim path = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(StandIns).Assembly.Location), exe)
        ' Runs under mono with the quoted path, the port, then each extra argument quoted, e.g.
        ' "…/SqlServer.exe" 51000 "/tmp/tsql_…".
        Dim p = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2}", path, port, String.Join(" ", args.Select(Function(a) """" & a & """")))) With {.UseShellExecute = False})
        WaitFor(port)
        Return Track(p)
    End Function

    ''' <summary>Ends a started stand-in when the test run ends, also where the fixture that started it failed and is never disposed.</summary>
    Public Function Track(p As Process) As Process
        ' Skips processes that have already exited, so a server ended by Stop is left alone.
        Dim kill As EventHandler = Sub(s, e) If Not p.HasExited Then p.Kill()
        ' Hooked to both events so that whichever fires at the end of the run ends the process.
        AddHandler AppDomain.CurrentDomain.DomainUnload, kill
        AddHandler AppDomain.CurrentDomain.ProcessExit, kill
        Return p
    End Function

    ''' <summary>Waits (up to 10 s) until a stand-in accepts connections on the loopback port.</summary>
    Public Sub WaitFor(port As Integer)
        ' Up to 100 attempts 100 ms apart, about 10 s in all. If no attempt connects, the loop
        ' simply ends and returns.
        For i = 1 To 100
            Try
                ' A successful connect proves the server is listening; the client is closed at
                ' once.
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Exit For
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub [Stop](p As Process, dataDir As String)
        If Not p.HasExited Then p.Kill()
        ' Waiting for exit lets the process release its files before the folder is deleted
        ' recursively.
        p.WaitForExit()
        IO.Directory.Delete(dataDir, True)
    End Sub
End Module
