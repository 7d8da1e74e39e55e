' Stand-in for Microsoft SQL Server: T-SQL translated to SQLite.
''' <summary>Translates the T-SQL the programs send into SQLite, statement by statement.</summary>
Module TSql
    ''' <summary>
    ''' SQL Server type → SQLite declared type. The names carry SQLite's affinity (TEXT for the
    ''' character types, NUMERIC for the rest) but none that Mono.Data.Sqlite converts, so values are
    ''' read as stored; the result column type comes from the name.
    ''' </summary>
    Private ReadOnly Types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"varchar", "ms_varchar"}, {"nvarchar", "ms_nvarchar"}, {"char", "ms_char"}, {"nchar", "ms_nchar"}, {"text", "ms_text"}, {"ntext", "ms_ntext"},
        {"int", "ms_i4"}, {"bigint", "ms_i8"}, {"smallint", "ms_i2"}, {"tinyint", "ms_i1"}, {"bit", "ms_bit"},
        {"float", "ms_f8"}, {"real", "ms_f4"}, {"decimal", "ms_decimal"}, {"numeric", "ms_numeric"}, {"money", "ms_money"},
        {"datetime", "ms_datetime"}, {"smalldatetime", "ms_smalldatetime"}, {"date", "ms_date"}, {"uniqueidentifier", "ms_uniqueidentifier"}}

    ''' <summary>A server error with its SQL Server number.</summary>
    Class ServerException
        Inherits Exception
        Public ReadOnly Number As Integer
        Public Sub New(number As Integer, message As String)
            MyBase.New(message)
            Me.Number = number
        End Sub
    End Class

    ''' <summary>SQL Server type name and length of a declared type written by Translate, ("", 0) for others.</summary>
    Function SqlType(decl As String) As Tuple(Of String, Integer)
        Dim m = Regex.Match(If(decl, ""), "^(ms_\w+)\s*(?:\(\s*(-?\d+))?")
        Dim name = Types.FirstOrDefault(Function(kv) kv.Value.Equals(m.Groups(1).Value, StringComparison.OrdinalIgnoreCase)).Key
        Return Tuple.Create(If(name, ""), If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0))
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c >= ChrW(128) OrElse "_@#$".IndexOf(c) >= 0
    End Function

    ''' <summary>Tokens without blanks and comments: strings, [names], "names", words, numbers, operators.</summary>
    Function Lex(sql As String) As List(Of String)
        Dim t As New List(Of String)
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim j = i + 1
            If Char.IsWhiteSpace(c) Then
                i = j
                Continue While
            ElseIf c = "-"c AndAlso j < sql.Length AndAlso sql(j) = "-"c Then
                j = sql.IndexOf(ChrW(10), i)
                i = If(j < 0, sql.Length, j)
                Continue While
            ElseIf c = "/"c AndAlso j < sql.Length AndAlso sql(j) = "*"c Then
                j = sql.IndexOf("*/", i + 2)
                i = If(j < 0, sql.Length, j + 2)
                Continue While
            ElseIf (c = "N"c OrElse c = "n"c) AndAlso j < sql.Length AndAlso sql(j) = "'"c Then
                ' The N prefix is dropped, so N'...' and '...' are the same string here; in SQL
                ' Server only N'...' is Unicode.
                i = j                                       ' N'...' is a plain string here
                Continue While
            ElseIf c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, c)
                Do
                    j = sql.IndexOf(close, j)
                    If j < 0 Then j = sql.Length : Exit Do
                    j += 1
                    If j < sql.Length AndAlso sql(j) = close Then j += 1 Else Exit Do
                Loop
            ElseIf IsWordChar(c) Then
                While j < sql.Length AndAlso (IsWordChar(sql(j)) OrElse (Char.IsDigit(c) AndAlso sql(j) = "."c))
                    j += 1
                End While
            ElseIf j < sql.Length AndAlso {"<>", ">=", "<=", "!=", "||", "!<", "!>"}.Contains(sql.Substring(i, 2)) Then
                j += 1
            End If
            t.Add(sql.Substring(i, j - i))
            i = j
        End While
        Return t
    End Function

    ''' <summary>The statements of a batch, split at ";".</summary>
    Function Split(sql As String) As List(Of List(Of String))
        Dim result As New List(Of List(Of String)) From {New List(Of String)}
        For Each tok In Lex(sql)
            ' Statements are separated only by ";"; T-SQL allows statements without it, and such
            ' statements stay a single statement here.
            If tok = ";" Then result.Add(New List(Of String)) Else result.Last().Add(tok)
        Next
        result.RemoveAll(Function(s) s.Count = 0)
        Return result
    End Function

    Private Function Up(tok As String) As String
        Return tok.ToUpperInvariant()
    End Function

    ''' <summary>The first words of a statement in capitals, ending with a blank (e.g. "CREATE TABLE [T] ").</summary>
    Function Head(st As List(Of String)) As String
        Return String.Join(" ", st.Take(3).Select(AddressOf Up)) & " "
    End Function

    Function Unquote(tok As String) As String
        If tok.StartsWith("[") Then Return tok.Substring(1, tok.Length - 2).Replace("]]", "]")
        If tok.StartsWith("""") Then Return tok.Substring(1, tok.Length - 2).Replace("""""", """")
        Return tok
    End Function

    Private Function Quote(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Private Function IsName(tok As String) As Boolean
        Return tok.StartsWith("[") OrElse tok.StartsWith("""") OrElse (IsWordChar(tok(0)) AndAlso Not Char.IsDigit(tok(0)))
    End Function

    Private Function Matching(t As List(Of String), open As Integer) As Integer
        Dim depth = 0
        For k = open To t.Count - 1
            If t(k) = "(" Then depth += 1
            If t(k) = ")" Then depth -= 1
            If depth = 0 Then Return k
        Next
        Return t.Count - 1
    End Function

    ''' <summary>
    ''' SQLite statements for one T-SQL statement (none for ALTER COLUMN, which SQLite's loose typing
    ''' does not need; two for ADD with a DEFAULT, whose value is then filled into the existing rows).
    ''' </summary>
    Function Translate(st As List(Of String), db As String) As List(Of String)
        Dim t As New List(Of String)
        For i = 0 To st.Count - 1                   ' drop dbo., ON [PRIMARY], COLLATE x
            Dim u = Up(Unquote(st(i)))
            If (u = "DBO" AndAlso i + 1 < st.Count AndAlso st(i + 1) = ".") OrElse (st(i) = "." AndAlso i > 0 AndAlso Up(Unquote(st(i - 1))) = "DBO") Then Continue For
            If (u = "ON" OrElse u = "TEXTIMAGE_ON") AndAlso i + 1 < st.Count AndAlso Up(st(i + 1)) = "[PRIMARY]" Then i += 1 : Continue For
            If u = "COLLATE" Then                   ' x LIKE 'p' COLLATE ..._CS_... compares exactly
                Dim n = t.Count
                ' Every other COLLATE clause is dropped, so comparisons use the column's collation
                ' rather than the one named in the query.
                If i + 1 < st.Count AndAlso Up(st(i + 1)).Contains("_CS") AndAlso n >= 3 AndAlso t(n - 1).StartsWith("'") AndAlso Up(t(n - 2)) = "LIKE" AndAlso (n = 3 OrElse t(n - 4) <> ".") Then
                    Dim pattern = t(n - 1), subject = t(n - 3)
                    t.RemoveRange(n - 3, 3)
                    t.AddRange({"tsql_like_cs", "(", pattern, ",", subject, ")"})
                End If
                i += 1
                Continue For
            End If
            t.Add(st(i))
        Next
        Dim result As New List(Of String)
        Dim head = TSql.Head(t)
        If head.StartsWith("TRUNCATE TABLE ") Then t.RemoveRange(0, 2) : t.InsertRange(0, {"DELETE", "FROM"})
        If t.Count > 1 AndAlso Up(t(0)) = "DELETE" AndAlso Up(t(1)) <> "FROM" Then t.Insert(1, "FROM")
        If t.Count > 1 AndAlso Up(t(0)) = "INSERT" AndAlso Up(t(1)) <> "INTO" Then t.Insert(1, "INTO")
        For k = t.Count - 4 To 2 Step -1            ' UPDATE T SET T.col = ...: SQLite takes the bare column
            If Up(t(0)) = "UPDATE" AndAlso (Up(t(k - 1)) = "SET" OrElse t(k - 1) = ",") AndAlso t(k + 1) = "." AndAlso t(k + 3) = "=" AndAlso Up(Unquote(t(k))) = Up(Unquote(t(1))) Then t.RemoveRange(k, 2)
        Next
        If head.StartsWith("ALTER TABLE ") AndAlso t.Count > 4 Then
            If Up(t(3)) = "ALTER" Then Return result
            Dim k = t.FindIndex(Function(x) Up(x) = "DEFAULT")
            If Up(t(3)) = "ADD" AndAlso k > 0 Then
                Dim e = If(t(k + 1) = "(", Matching(t, k + 1), k + 1)
                Dim column = If(Up(t(4)) = "COLUMN", t(5), t(4))
                result.Add(String.Format("UPDATE {0} SET {1} = {2}", t(2), column, String.Join(" ", t.GetRange(k + 1, e - k))))
                t.RemoveRange(k, e - k + 1)
                Dim n = t.FindIndex(Function(x) Up(x) = "NOT")
                If n > 0 AndAlso n + 1 < t.Count AndAlso Up(t(n + 1)) = "NULL" Then t.RemoveAt(n)
            End If
        End If
        result.Insert(0, Rewrite(t, db, head.StartsWith("CREATE TABLE ") OrElse head.StartsWith("ALTER TABLE ")))
        Return result
    End Function

    Private Function Rewrite(t As List(Of String), db As String, ddl As Boolean) As String
        Dim o As New List(Of String)
        Dim limits As New Stack(Of Tuple(Of Integer, String))     ' TOP n waiting for the end of its query: (depth, n)
        Dim depth = 0
        Dim i = 0
        While i < t.Count
            Dim tok = t(i), u = Up(tok)
            Dim nx = If(i + 1 < t.Count, t(i + 1), "")
            If tok = "(" Then
                depth += 1
            ElseIf tok = ")" Then
                If limits.Count > 0 AndAlso limits.Peek().Item1 = depth Then o.Add("LIMIT " & limits.Pop().Item2)
                depth -= 1
            ElseIf u = "SELECT" Then
                o.Add(tok)
                If {"DISTINCT", "ALL"}.Contains(Up(nx)) Then o.Add(nx) : i += 1
                If i + 2 < t.Count AndAlso Up(t(i + 1)) = "TOP" Then
                    Dim paren = t(i + 2) = "("
                    limits.Push(Tuple.Create(depth, t(i + If(paren, 3, 2))))
                    i += If(paren, 5, 3)
                    Continue While
                End If
                i += 1
                Continue While
            ElseIf u = "ISNULL" AndAlso nx = "(" Then
                tok = "IFNULL"
            ElseIf u = "@@VERSION" Then
                tok = "('Microsoft SQL Server 2012 (stand-in on SQLite ' || sqlite_version() || ')')"
            ElseIf u = "CONVERT" AndAlso nx = "(" AndAlso i + 2 < t.Count Then
                o.Add("tsql_convert ( " & Quote(Unquote(t(i + 2))))
                depth += 1
                i += 3
                While i < t.Count AndAlso t(i) <> "," AndAlso t(i) <> ")"      ' the type's length, e.g. varchar(10)
                    i = If(t(i) = "(", Matching(t, i), i) + 1
                End While
                Continue While
            ElseIf tok = "+" AndAlso (nx.StartsWith("'") OrElse (o.Count > 0 AndAlso o.Last().StartsWith("'"))) Then
                tok = "||"
            ElseIf ddl AndAlso Types.ContainsKey(Unquote(tok)) AndAlso o.Count > 0 AndAlso IsName(o.Last()) AndAlso Not {"TABLE", "ADD", "COLUMN"}.Contains(Up(o.Last())) Then
                Dim name = Unquote(tok).ToLowerInvariant()
                tok = Types(name)
                If nx = "(" Then                                              ' (n), (max), (p, s)
                    Dim e = Matching(t, i + 1)
                    tok &= "(" & String.Join("", t.GetRange(i + 2, e - i - 2)).ToUpperInvariant().Replace("MAX", "-1") & ")"
                    i = e
                End If
                If name.Contains("char") OrElse name.EndsWith("text") Then tok &= " COLLATE JCI"
                If name.Contains("date") Then tok &= " COLLATE JDATE"
                If name = "uniqueidentifier" Then tok &= " COLLATE NOCASE"
            Else
                Dim used = 0
                Dim v = Virtual(t, i, db, used)
                If v IsNot Nothing Then
                    i += used
                    Dim after = If(i < t.Count, Up(t(i)), ")")
                    o.Add(v)
                    If {")", ",", "WHERE", "ORDER", "GROUP", "JOIN", "INNER", "LEFT", "RIGHT", "CROSS", "FULL", "ON", "UNION", "HAVING"}.Contains(after) Then o.Add("AS " & Unquote(t(i - 1)))
                    Continue While
                End If
            End If
            o.Add(tok)
            i += 1
        End While
        While limits.Count > 0
            o.Add("LIMIT " & limits.Pop().Item2)
        End While
        Return String.Join(" ", o)
    End Function

    ''' <summary>The system views the programs read, as subqueries over sqlite_master and the database files.</summary>
    Private Function Virtual(t As List(Of String), i As Integer, db As String, ByRef used As Integer) As String
        Dim name = Up(Unquote(t(i)))
        Dim nx = If(i + 1 < t.Count, t(i + 1), "")
        If name = "MASTER" AndAlso nx = "." Then
            used = i + 2
            While used < t.Count AndAlso t(used) = "."
                used += 1
            End While
            If used >= t.Count OrElse Up(Unquote(t(used))) <> "SYSDATABASES" Then Return Nothing
            used = used - i + 1
            ' master.dbo.sysdatabases has only the name column here, one row per name from
            ' DatabaseNames.
            Return "(" & String.Join(" UNION ALL ", DatabaseNames().Select(Function(n) "SELECT " & Quote(n) & " AS name")) & ")"
        End If
        Const tables = "FROM sqlite_master WHERE type IN ('table', 'view') AND substr(name, 1, 7) <> 'sqlite_'"
        Const columns = "FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table'"
        used = 1
        If name = "INFORMATION_SCHEMA" AndAlso nx = "." AndAlso i + 2 < t.Count Then
            used = 3
            Select Case Up(Unquote(t(i + 2)))
                Case "TABLES"
                    Return String.Format("(SELECT {0} AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name COLLATE NOCASE AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE {1})", Quote(db), tables)
                Case "COLUMNS"
                    Return String.Format("(SELECT {0} AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name COLLATE NOCASE AS TABLE_NAME, p.name COLLATE NOCASE AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " &
                        "CASE p.""notnull"" WHEN 0 THEN 'YES' ELSE 'NO' END AS IS_NULLABLE, tsql_type(p.type, 'name') AS DATA_TYPE, tsql_type(p.type, 'chars') AS CHARACTER_MAXIMUM_LENGTH {1})", Quote(db), columns)
            End Select
        ElseIf nx <> "." AndAlso name = "SYSOBJECTS" Then
            ' Only tables and views appear, with xtype U or V; SQL Server's sysobjects also lists
            ' system tables, procedures, constraints and other objects.
            Return "(SELECT rowid AS id, name COLLATE NOCASE AS name, CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS xtype, CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS type " & tables & ")"
        ElseIf nx <> "." AndAlso name = "SYSCOLUMNS" Then
            Return "(SELECT m.rowid AS id, p.name COLLATE NOCASE AS name, p.cid + 1 AS colid, tsql_type(p.type, 'xtype') AS xtype, tsql_type(p.type, 'length') AS length, CASE p.""notnull"" WHEN 0 THEN 1 ELSE 0 END AS isnullable " & columns & ")"
        ElseIf nx <> "." AndAlso name = "SYSTYPES" Then
            Return TypeFunction.SysTypes()
        ElseIf nx <> "." AndAlso name = "SYSINDEXKEYS" Then
            ' SQL Server's sysindexkeys lists the key columns of every index; here it is always
            ' empty, whatever indexes the SQLite file holds.
            Return "(SELECT 0 AS id, 0 AS colid, 0 AS indid, 0 AS keyno WHERE 0)" ' the programs' tables have no index
        End If
        Return Nothing
    End Function

    ''' <summary>The SQL Server number and message for an error of SQLite or of the stand-in.</summary>
    Function ServerError(ex As Exception, st As List(Of String), ByRef number As Integer) As String
        Dim se = TryCast(ex, ServerException)
        If se IsNot Nothing Then number = se.Number : Return se.Message
        Dim msg = ex.Message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last()
        Dim rules = {
            Tuple.Create("^no such table: (?:main\.)?(.+)$", If(st IsNot Nothing AndAlso Head(st).StartsWith("DROP "), 3701, 208), If(st IsNot Nothing AndAlso Head(st).StartsWith("DROP "), "'{0}' はシステム カタログに存在しないので、削除 できません。", "オブジェクト名 '{0}' が無効です。")),
            Tuple.Create("^duplicate column name: (.+)$", 2705, "各テーブルの列名は一意でなければなりません。テーブル '{1}' の列名 '{0}' が複数回指定されています。"),
            Tuple.Create("^table (.+) already exists$", 2714, "データベースに '{0}' という名前のオブジェクトが既に存在します。"),
            Tuple.Create("^no such column: (.+)$", 207, "列名 '{0}' が無効です。"),
            Tuple.Create("^near ""(.+)"": syntax error$", 102, "'{0}' 付近に不適切な構文があります。")}
        For Each r In rules
            Dim m = Regex.Match(msg, r.Item1)
            If m.Success Then
                number = r.Item2
                Return String.Format(r.Item3, Unquote(m.Groups(1).Value), If(st IsNot Nothing AndAlso st.Count > 2, Unquote(st(2)), ""))
            End If
        Next
        ' A SQLite error that no rule matches keeps SQLite's last message line under number 50000
        ' instead of the number SQL Server would give.
        number = 50000
        Return msg
    End Function
End Module
