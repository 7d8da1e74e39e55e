' Stand-in for Microsoft SQL Server: BACKUP DATABASE and RESTORE (VERIFYONLY, FILELISTONLY, DATABASE) on the SQLite files.
''' <summary>
''' A backup is a copy of the database's SQLite file with one more table, tsql_backupset, that holds
''' what RESTORE FILELISTONLY lists and the media password (SHA-256). RESTORE DATABASE copies every
''' table of the backup into the database in one transaction, so open connections stay valid.
''' </summary>
Module BackupRestore
    Private Const SetTable As String = "tsql_backupset"

    ''' <summary>BACKUP DATABASE [x] TO DISK = p [WITH INIT] [, PASSWORD = pw]; RESTORE VERIFYONLY | FILELISTONLY | DATABASE [x] FROM DISK = p [WITH ...].</summary>
    Sub Run(st As List(Of String), pars As Dictionary(Of String, Object), w As TdsWriter)
        Dim disk = Arg(st, pars, "DISK").Replace("\"c, Path.DirectorySeparatorChar)
        Dim hash = PasswordHash(Arg(st, pars, "PASSWORD"))
        Dim verb = st(1).ToUpperInvariant()
        If st(0).ToUpperInvariant() = "BACKUP" Then
            Dim name = TSql.Unquote(st(2))
            If Not File.Exists(DbPath(name)) Then Throw New TSql.ServerException(911, String.Format("データベース '{0}' は存在しません。名前が正しいかどうかを確認してください。", name))
            If File.Exists(disk) Then File.Delete(disk)
            Using c = Open(DbPath(name))
                Exec(c, "VACUUM INTO @disk", disk)
            End Using
            Using c = Open(disk)
                Exec(c, "CREATE TABLE " & SetTable & " (LogicalName TEXT, PhysicalName TEXT, Type TEXT, Password TEXT)")
                Exec(c, "INSERT INTO " & SetTable & " VALUES (@p0, @p1, 'D', @p2), (@p0 || '_log', @p1 || '-wal', 'L', @p2)", name, DbPath(name), hash)
            End Using
            Return
        End If
        If Not File.Exists(disk) Then Throw New TSql.ServerException(3201, String.Format("バックアップ デバイス '{0}' を開けません。", disk))
        Using c = Open(disk)
            Try
                Using cmd As New SqliteCommand("SELECT Password FROM " & SetTable, c)
                    If Not hash.Equals(cmd.ExecuteScalar()) Then Throw New TSql.ServerException(3279, "アクセスが拒否されました。バックアップ セットのパスワードが正しくありません。")
                End Using
            Catch ex As SqliteException
                Throw New TSql.ServerException(3241, String.Format("デバイス '{0}' のメディア ファミリが正しく形成されていません。", disk))
            End Try
            If verb = "VERIFYONLY" Then
                Using cmd As New SqliteCommand("PRAGMA integrity_check", c)
                    If CStr(cmd.ExecuteScalar()) <> "ok" Then Throw New TSql.ServerException(3189, "バックアップ セットが破損しています。")
                End Using
            ElseIf verb = "FILELISTONLY" Then
                Using cmd As New SqliteCommand("SELECT LogicalName, PhysicalName, Type FROM " & SetTable, c), r = cmd.ExecuteReader()
                    w.ResultSet(r)
                End Using
            End If
        End Using
        If verb = "DATABASE" Then Restore(TSql.Unquote(st(2)), disk)
    End Sub

    ''' <summary>Replaces every table, index and view of database name with those of the backup file.</summary>
    Private Sub Restore(name As String, disk As String)
        Using c = Open(DbPath(name))
            Exec(c, "ATTACH DATABASE @disk AS src", disk)
            Exec(c, "BEGIN IMMEDIATE")
            Try
                For Each kind In {"view", "table"}
                    For Each old In Names(c, "main", kind)
                        Exec(c, String.Format("DROP {0} ""{1}""", kind, old.Replace("""", """""")))
                    Next
                Next
                For Each table In Names(c, "src", "table").Where(Function(n) n <> SetTable)
                    Dim q = """" & table.Replace("""", """""") & """"
                    Exec(c, Schema(c, "table", table))
                    Exec(c, String.Format("INSERT INTO main.{0} SELECT * FROM src.{0}", q))
                Next
                For Each kind In {"index", "view"}
                    For Each other In Names(c, "src", kind)
                        Exec(c, Schema(c, kind, other))
                    Next
                Next
                Exec(c, "COMMIT")
            Catch
                Exec(c, "ROLLBACK")
                Throw
            End Try
            Exec(c, "DETACH DATABASE src")
        End Using
    End Sub

    ''' <summary>The databases stay in WAL mode, as the sessions open them (another mode would need them all closed).</summary>
    Private Function Open(file As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & file & ";Journal Mode=Wal")
        c.Open()
        Exec(c, "PRAGMA busy_timeout=10000")
        Return c
    End Function

    ''' <summary>Runs sql with values bound to @disk (one value) or @p0, @p1 ...</summary>
    Private Sub Exec(c As SqliteConnection, sql As String, ParamArray values As Object())
        Using cmd As New SqliteCommand(sql, c)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue(If(sql.Contains("@disk"), "@disk", "@p" & i), values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Names of the user objects of one kind (indexes SQLite made itself have no sql).</summary>
    Private Function Names(c As SqliteConnection, schema As String, kind As String) As List(Of String)
        Dim result As New List(Of String)
        Using cmd As New SqliteCommand(String.Format("SELECT name FROM {0}.sqlite_master WHERE type = @p0 AND sql IS NOT NULL AND name NOT LIKE 'sqlite[_]%' ESCAPE '['", schema), c)
            cmd.Parameters.AddWithValue("@p0", kind)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    result.Add(r.GetString(0))
                End While
            End Using
        End Using
        Return result
    End Function

    Private Function Schema(c As SqliteConnection, kind As String, name As String) As String
        Using cmd As New SqliteCommand("SELECT sql FROM src.sqlite_master WHERE type = @p0 AND name = @p1", c)
            cmd.Parameters.AddWithValue("@p0", kind)
            cmd.Parameters.AddWithValue("@p1", name)
            Return CStr(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>The value after "word =": a parameter's value or a string literal; "" when absent.</summary>
    Private Function Arg(st As List(Of String), pars As Dictionary(Of String, Object), word As String) As String
        Dim i = st.FindIndex(Function(t) t.Equals(word, StringComparison.OrdinalIgnoreCase))
        If i < 0 OrElse i + 2 >= st.Count Then Return ""
        Dim tok = st(i + 2)
        If tok.StartsWith("@") Then Return If(pars IsNot Nothing AndAlso pars.ContainsKey(tok), CStr(pars(tok)), "")
        Return If(tok.StartsWith("'"), tok.Substring(1, tok.Length - 2).Replace("''", "'"), tok)
    End Function

    Private Function PasswordHash(password As String) As String
        Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(password)))
        End Using
    End Function
End Module
