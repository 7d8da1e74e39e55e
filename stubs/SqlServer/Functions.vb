' Stand-in for Microsoft SQL Server: the T-SQL functions, LIKE and collations, run in SQLite.
''' <summary>The T-SQL functions, LIKE and collations that SQLite lacks, and the date handling they share.</summary>
Module Functions
    Private ReadOnly DateFormats As String() = {"yyyy/M/d", "yyyy-M-d", "yyyyMMdd", "yyyy/M/d H:m", "yyyy/M/d H:m:s", "yyyy/M/d H:m:s.FFFFFFF",
        "yyyy-M-d H:m", "yyyy-M-d H:m:s", "yyyy-M-d H:m:s.FFFFFFF", "yyyy-M-dTH:m:s", "yyyy-M-dTH:m:s.FFFFFFF"}
    Private ReadOnly LikeCache As New Concurrent.ConcurrentDictionary(Of String, Regex)

    Sub Register()
        For Each t In {GetType(GetDateFunction), GetType(NewIdFunction), GetType(LenFunction), GetType(LikeFunction), GetType(LikeEscapeFunction), GetType(LikeExactFunction),
                       GetType(ConvertFunction), GetType(TypeFunction), GetType(JapaneseCollation), GetType(DateCollation)}
            SqliteFunction.RegisterFunction(t)
        Next
    End Sub

    ''' <summary>A date from a DateTime or from text such as 2010/1/1, 2010-01-01 12:00:00.000 or 20100101.</summary>
    Function TryDate(v As Object, ByRef d As Date) As Boolean
        If TypeOf v Is Date Then d = CDate(v) : Return True
        Dim s = TryCast(v, String)
        Return s IsNot Nothing AndAlso Date.TryParseExact(s.Trim(), DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d)
    End Function

    ''' <summary>How dates are written into SQLite (GETDATE(), parameters, CONVERT).</summary>
    Function Canonical(d As Date) As String
        ' Milliseconds are kept exactly as they come. SQL Server's datetime rounds them to steps
        ' of .000, .003 or .007 seconds, so 12:00:00.005 stays .005 here but would be .007 there.
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Function IsCanonicalDate(s As String) As Boolean
        Return Regex.IsMatch(s, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")
    End Function

    ''' <summary>A parameter value as SQLite stores it.</summary>
    Function ToSqlite(v As Object) As Object
        If TypeOf v Is Date Then Return Canonical(CDate(v))
        If TypeOf v Is Guid Then Return v.ToString()
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        Return v
    End Function

    ''' <summary>Japanese_CI_AS equality for LIKE: width, kana type and case folded away.</summary>
    Private Function Fold(s As String) As String
        Dim c = s.Normalize(NormalizationForm.FormKC).ToCharArray()
        For i = 0 To c.Length - 1
            If c(i) >= ChrW(&H3041) AndAlso c(i) <= ChrW(&H3096) Then c(i) = ChrW(AscW(c(i)) + &H60)
        Next
        Return New String(c).ToUpperInvariant()
    End Function

    ''' <summary>T-SQL LIKE: % _ [abc] [a-z] [^a] and an optional escape character; exact = a case-, kana- and width-sensitive collation.</summary>
    Function LikeMatch(pattern As Object, value As Object, escape As Object, Optional exact As Boolean = False) As Object
        If pattern Is DBNull.Value OrElse value Is DBNull.Value Then Return DBNull.Value
        Dim esc = If(escape Is Nothing OrElse escape Is DBNull.Value, "", CStr(escape))
        Dim fold As Func(Of String, String) = If(exact, Function(x) x, AddressOf Functions.Fold)
        Dim re = LikeCache.GetOrAdd(If(exact, "=", "~") & esc & ChrW(0) & CStr(pattern), Function(k) New Regex(LikeRegex(fold(CStr(pattern)), esc), RegexOptions.Singleline))
        Return If(re.IsMatch(fold(Convert.ToString(value, CultureInfo.InvariantCulture))), 1L, 0L)
    End Function

    Private Function LikeRegex(p As String, esc As String) As String
        Dim sb As New StringBuilder("^")
        Dim i = 0
        While i < p.Length
            Dim c = p(i)
            Dim close = If(c = "["c, p.IndexOf("]"c, i + 2), -1)
            If esc <> "" AndAlso c = esc(0) AndAlso i + 1 < p.Length Then
                i += 1
                sb.Append(Regex.Escape(p(i)))
            ElseIf c = "%"c Then
                sb.Append(".*")
            ElseIf c = "_"c Then
                sb.Append(".")
            ElseIf close > 0 Then
                Dim body = p.Substring(i + 1, close - i - 1)
                Dim negate = body.StartsWith("^")
                sb.Append(If(negate, "[^", "[")).Append(Regex.Replace(If(negate, body.Substring(1), body), "[\\\[\]^]", "\$0")).Append("]")
                i = close
            Else
                sb.Append(Regex.Escape(c))
            End If
            i += 1
        End While
        Return sb.Append("$").ToString()
    End Function
End Module

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Class GetDateFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return Canonical(Date.Now)
    End Function
End Class

<SqliteFunction(Name:="NEWID", Arguments:=0, FuncType:=FunctionType.Scalar)>
Class NewIdFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        ' Guid.ToString gives lowercase hex, while SQL Server writes a uniqueidentifier turned
        ' into text in uppercase.
        Return Guid.NewGuid().ToString()
    End Function
End Class

''' <summary>LEN: characters without the trailing blanks.</summary>
<SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class LenFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        If args(0) Is DBNull.Value Then Return DBNull.Value
        Return CLng(Convert.ToString(args(0), CultureInfo.InvariantCulture).TrimEnd(" "c).Length)
    End Function
End Class

''' <summary>x LIKE y calls like(y, x); this replaces SQLite's own.</summary>
<SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
Class LikeFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return LikeMatch(args(0), args(1), Nothing)
    End Function
End Class

<SqliteFunction(Name:="like", Arguments:=3, FuncType:=FunctionType.Scalar)>
Class LikeEscapeFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return LikeMatch(args(0), args(1), args(2))
    End Function
End Class

<SqliteFunction(Name:="tsql_like_cs", Arguments:=2, FuncType:=FunctionType.Scalar)>
Class LikeExactFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return LikeMatch(args(0), args(1), Nothing, True)
    End Function
End Class

''' <summary>CONVERT(type, value[, style]), written by TSql as tsql_convert('type', value[, style]).</summary>
<SqliteFunction(Name:="tsql_convert", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Class ConvertFunction
    Inherits SqliteFunction
    Private Shared ReadOnly Styles As New Dictionary(Of Integer, String) From {
        {112, "yyyyMMdd"}, {111, "yyyy/MM/dd"}, {120, "yyyy-MM-dd HH:mm:ss"}, {121, "yyyy-MM-dd HH:mm:ss.fff"}, {23, "yyyy-MM-dd"}, {108, "HH:mm:ss"}, {102, "yyyy.MM.dd"}, {101, "MM/dd/yyyy"}}

    Public Overrides Function Invoke(args As Object()) As Object
        Dim type = CStr(args(0)).ToLowerInvariant()
        Dim v = args(1)
        Dim d As Date
        If v Is DBNull.Value Then Return v
        If type.Contains("char") OrElse type.EndsWith("text") Then
            ' The length in the type is ignored, so CONVERT(varchar(7), d, 111) gives 2010/01/01
            ' here, where SQL Server cuts it to 2010/01. A date under an unlisted style comes back
            ' as the value's own text, not as SQL Server's default mon dd yyyy hh:miAM.
            Dim style = If(args.Length > 2, Convert.ToInt32(args(2)), 0)
            If Styles.ContainsKey(style) AndAlso TryDate(v, d) Then Return d.ToString(Styles(style), CultureInfo.InvariantCulture)
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        ElseIf type.Contains("date") Then
            ' Text that reads as no date gives NULL here, while SQL Server's CONVERT raises a
            ' conversion error.
            Return If(TryDate(v, d), Canonical(d), DBNull.Value)
        ElseIf type.Contains("int") OrElse type = "bit" Then
            ' CONVERT(bit, 5) gives 5 here, while SQL Server gives 1 for any nonzero value.
            Return CLng(Math.Truncate(Convert.ToDouble(v, CultureInfo.InvariantCulture)))
        ElseIf {"float", "real", "decimal", "numeric", "money"}.Contains(type) Then
            ' Plain decimal keeps its fraction as a double, so CONVERT(decimal, 1.5) gives 1.5
            ' here, where SQL Server's default scale of 0 gives 2.
            Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
        End If
        Return v
    End Function
End Class

''' <summary>tsql_type(declared type, 'name' | 'xtype' | 'length' | 'chars'): what syscolumns and INFORMATION_SCHEMA.COLUMNS show.</summary>
<SqliteFunction(Name:="tsql_type", Arguments:=2, FuncType:=FunctionType.Scalar)>
Class TypeFunction
    Inherits SqliteFunction
    Private Shared ReadOnly Info As New Dictionary(Of String, Integer()) From {   ' xtype, bytes per character or length
        {"varchar", {167, 1}}, {"nvarchar", {231, 2}}, {"char", {175, 1}}, {"nchar", {239, 2}}, {"text", {35, 16}}, {"ntext", {99, 16}},
        {"int", {56, 4}}, {"bigint", {127, 8}}, {"smallint", {52, 2}}, {"tinyint", {48, 1}}, {"bit", {104, 1}}, {"float", {62, 8}}, {"real", {59, 4}},
        {"decimal", {106, 17}}, {"numeric", {108, 17}}, {"money", {60, 8}}, {"datetime", {61, 8}}, {"smalldatetime", {58, 4}}, {"date", {40, 3}}, {"uniqueidentifier", {36, 16}}}

    ''' <summary>systypes: each type's name and xtype.</summary>
    Shared Function SysTypes() As String
        ' Only the types in Info are listed, with only name and xtype, a narrower systypes than
        ' SQL Server's.
        Return "(" & String.Join(" UNION ALL ", Info.Select(Function(kv) String.Format("SELECT '{0}' AS name, {1} AS xtype", kv.Key, kv.Value(0)))) & ")"
    End Function

    Public Overrides Function Invoke(args As Object()) As Object
        Dim t = TSql.SqlType(Convert.ToString(args(0)))
        If t.Item1 = "" Then Return DBNull.Value
        Dim isChars = t.Item1.EndsWith("char")
        Select Case CStr(args(1))
            Case "name" : Return t.Item1
            Case "xtype" : Return CLng(Info(t.Item1)(0))
            Case "chars" : Return If(isChars, CObj(CLng(t.Item2)), DBNull.Value)
            Case Else : Return CLng(If(isChars, If(t.Item2 < 0, -1, t.Item2 * Info(t.Item1)(1)), Info(t.Item1)(1)))
        End Select
    End Function
End Class

''' <summary>Japanese_CI_AS: case, kana type and width ignored, trailing blanks ignored.</summary>
<SqliteFunction(Name:="JCI", FuncType:=FunctionType.Collation)>
Class JapaneseCollation
    Inherits SqliteFunction
    Private Shared ReadOnly Ja As CompareInfo = CultureInfo.GetCultureInfo("ja-JP").CompareInfo
    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        Return Ja.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth)
    End Function
End Class

''' <summary>datetime columns: text that reads as a date compares as that date (2010/1/1 = 2010-01-01 00:00:00.000).</summary>
<SqliteFunction(Name:="JDATE", FuncType:=FunctionType.Collation)>
Class DateCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        Dim d1, d2 As Date
        If TryDate(param1, d1) AndAlso TryDate(param2, d2) Then Return d1.CompareTo(d2)
        Return String.CompareOrdinal(param1, param2)
    End Function
End Class
