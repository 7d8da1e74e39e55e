' Stand-in for Microsoft SQL Server: the TDS tokens it answers with.
''' <summary>Builds one TDS response (tokens); Session.Send cuts it into packets.</summary>
Class TdsWriter
    Private ReadOnly _b As New MemoryStream()
    Private _lastDone As Integer = -1

    ''' <summary>Column types a result set is sent with.</summary>
    Enum Col
        Int
        BigInt
        Float
        Bit
        DateTime
        Guid
        NVarChar
    End Enum

    Public Function ToArray() As Byte()
        Return _b.ToArray()
    End Function

    Public Sub Bytes(b As Byte())
        _b.Write(b, 0, b.Length)
    End Sub

    Private Sub U8(v As Integer)
        _b.WriteByte(CByte(v And 255))
    End Sub

    Private Sub U16(v As Integer)
        U8(v)
        U8(v >> 8)
    End Sub

    Private Sub U32(v As Long)
        Bytes(BitConverter.GetBytes(CUInt(v And &HFFFFFFFFL)))
    End Sub

    Private Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Private Sub BVarChar(s As String)
        U8(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>DONE / DONEPROC / DONEINPROC; the previous one gets DONE_MORE set.</summary>
    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        If _lastDone >= 0 Then _b.GetBuffer()(_lastDone) = CByte(_b.GetBuffer()(_lastDone) Or 1)
        U8(token)
        _lastDone = CInt(_b.Position)
        U16(status)
        U16(curCmd)
        I64(count)
    End Sub

    ''' <summary>ENVCHANGE; new and old values are String (B_VARCHAR) or Byte() (B_VARBYTE).</summary>
    Public Sub EnvChange(type As Integer, newValue As Object, oldValue As Object)
        Dim body As New List(Of Byte) From {CByte(type)}
        For Each v In {newValue, oldValue}
            Dim s = TryCast(v, String)
            Dim b = If(s Is Nothing, CType(v, Byte()), Encoding.Unicode.GetBytes(s))
            body.Add(CByte(If(s Is Nothing, b.Length, s.Length)))
            body.AddRange(b)
        Next
        U8(&HE3)
        U16(body.Count)
        Bytes(body.ToArray())
    End Sub

    ''' <summary>
    ''' State and line number are always 1 and the procedure name is empty in this stub; SQL Server
    ''' sends the error's own state, line and procedure.
    ''' </summary>
    Public Sub ServerError(number As Integer, message As String, Optional severity As Integer = 16)
        Const server = "SQLSTANDIN"
        U8(&HAA)
        U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        U32(number)
        U8(1)
        U8(severity)
        U16(message.Length)
        Bytes(Encoding.Unicode.GetBytes(message))
        BVarChar(server)
        BVarChar("")
        U32(1)
    End Sub

    Public Sub LoginAck()
        Const prog = "Microsoft SQL Server"
        U8(&HAD)
        U16(1 + 4 + 1 + prog.Length * 2 + 4)
        U8(1)
        ' The TDS version and server build are fixed here, whatever the client asked for; SQL
        ' Server acknowledges the version it negotiated and its own build.
        Bytes({&H74, 0, 0, 4})          ' TDS 7.4
        BVarChar(prog)
        Bytes({11, 0, 8, 52})           ' 11.0.2100
    End Sub

    Public Sub ReturnStatus(value As Integer)
        U8(&H79)
        U32(value)
    End Sub

    ''' <summary>Sends all rows of r (COLMETADATA, ROW...) and returns the row count.</summary>
    Public Function ResultSet(r As SqliteDataReader) As Long
        Dim n = r.FieldCount
        Dim rows As New List(Of Object())
        While r.Read()
            Dim values(n - 1) As Object
            r.GetValues(values)
            rows.Add(values)
        End While
        Dim types(n - 1) As Col
        U8(&H81)
        U16(n)
        For i = 0 To n - 1
            types(i) = ColumnType(r.GetDataTypeName(i), rows, i)
            U32(0)
            U16(1)                          ' nullable
            Select Case types(i)
                Case Col.Int : Bytes({&H26, 4})
                Case Col.BigInt : Bytes({&H26, 8})
                Case Col.Float : Bytes({&H6D, 8})
                Case Col.Bit : Bytes({&H68, 1})
                Case Col.DateTime : Bytes({&H6F, 8})
                Case Col.Guid : Bytes({&H24, 16})
                ' Every text column gets this one collation here; SQL Server sends each column's
                ' own collation.
                Case Else : Bytes({&HE7, &HFF, &HFF, &H11, &H4, &HD0, 0, 0})     ' nvarchar(max), Japanese_CI_AS
            End Select
            BVarChar(Left(r.GetName(i), 128))
        Next
        For Each row In rows
            U8(&HD1)
            For i = 0 To n - 1
                Value(types(i), row(i))
            Next
        Next
        Return rows.Count
    End Function

    ''' <summary>Type of a result column: from the declared SQL Server type of a table column, else from the values.</summary>
    Private Shared Function ColumnType(decl As String, rows As List(Of Object()), i As Integer) As Col
        Select Case TSql.SqlType(decl).Item1
            Case "int", "smallint", "tinyint" : Return Col.Int
            Case "bigint" : Return Col.BigInt
            ' Decimal, numeric and money columns go out as float here; SQL Server sends them in
            ' their own exact types.
            Case "float", "real", "decimal", "numeric", "money" : Return Col.Float
            Case "bit" : Return Col.Bit
            ' Date columns also go out as datetime here, unlike SQL Server, which sends its own
            ' date type.
            Case "datetime", "smalldatetime", "date" : Return Col.DateTime
            Case "uniqueidentifier" : Return Col.Guid
            Case "" : Exit Select
            Case Else : Return Col.NVarChar
        End Select
        ' A column with no declared type has its type guessed from its values here; SQL Server
        ' takes the type from the query.
        Dim values = rows.Select(Function(row) row(i)).Where(Function(v) v IsNot DBNull.Value).ToList()
        If values.Count = 0 Then Return Col.NVarChar
        If values.All(Function(v) TypeOf v Is Long) Then
            Return If(values.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), Col.Int, Col.BigInt)
        End If
        If values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then Return Col.Float
        If values.All(Function(v) TypeOf v Is String AndAlso Functions.IsCanonicalDate(CStr(v))) Then Return Col.DateTime
        Return Col.NVarChar
    End Function

    Private Sub Value(t As Col, v As Object)
        If v Is DBNull.Value OrElse v Is Nothing Then
            If t = Col.NVarChar Then I64(-1) Else U8(0)
            Return
        End If
        Dim l As Long, d As Double, dt As Date, g As Guid
        Select Case t
            Case Col.Int, Col.BigInt
                If Not Long.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), l) AndAlso Double.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then l = CLng(Math.Truncate(d))
                If t = Col.Int AndAlso l >= Integer.MinValue AndAlso l <= Integer.MaxValue Then
                    U8(4)
                    U32(l)
                ElseIf t = Col.BigInt Then
                    U8(8)
                    I64(l)
                Else
                    ' An integer that does not fit an int column goes out as NULL here; SQL Server
                    ' raises an overflow error.
                    U8(0)
                End If
            Case Col.Float
                If Double.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                    U8(8)
                    Bytes(BitConverter.GetBytes(d))
                Else
                    U8(0)
                End If
            Case Col.Bit
                U8(1)
                U8(If({"0", "", "false"}.Contains(Convert.ToString(v, CultureInfo.InvariantCulture).ToLowerInvariant()), 0, 1))
            Case Col.DateTime
                If Functions.TryDate(v, dt) Then
                    Dim ticks = CLng(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3))
                    U8(8)
                    U32((dt.Date - #1/1/1900#).Days + ticks \ 25920000)
                    U32(ticks Mod 25920000)
                Else
                    U8(0)
                End If
            Case Col.Guid
                If Guid.TryParse(Convert.ToString(v), g) Then
                    U8(16)
                    Bytes(g.ToByteArray())
                Else
                    U8(0)
                End If
            Case Else
                Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))
                I64(b.Length)                   ' PLP: total length, one chunk, terminator
                If b.Length > 0 Then
                    U32(b.Length)
                    Bytes(b)
                End If
                U32(0)
        End Select
    End Sub
End Class

''' <summary>Reads the typed parameter values of an RPC request.</summary>
Module TdsReader
    ''' <summary>Reads status flags, TYPE_INFO and the value at p; moves p past them.</summary>
    Function Value(m As Byte(), ByRef p As Integer) As Object
        Dim type = m(p + 1)
        p += 2
        Select Case type
            Case &H26, &H68, &H6D, &H6F, &H24              ' INTN, BITN, FLTN, DATETIMN, GUID: max length, length, bytes
                Dim len = m(p + 1)
                p += 2 + len
                If len = 0 Then Return DBNull.Value
                Dim at = p - len
                Select Case type
                    Case &H26 : Return If(len = 1, CLng(m(at)), If(len = 2, CLng(BitConverter.ToInt16(m, at)), If(len = 4, CLng(BitConverter.ToInt32(m, at)), BitConverter.ToInt64(m, at))))
                    Case &H68 : Return m(at) <> 0
                    Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(m, at)), BitConverter.ToDouble(m, at))
                    Case &H6F
                        If len = 4 Then Return #1/1/1900#.AddDays(BitConverter.ToUInt16(m, at)).AddMinutes(BitConverter.ToUInt16(m, at + 2))
                        Return #1/1/1900#.AddDays(BitConverter.ToInt32(m, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, at + 4) / 0.3))
                    Case Else
                        Dim g(15) As Byte
                        Array.Copy(m, at, g, 0, 16)
                        Return New Guid(g)
                End Select
            Case &H6A, &H6C                                 ' DECIMALN, NUMERICN: max length, precision, scale, length, sign, magnitude
                Dim scale = m(p + 2), len = m(p + 3)
                p += 4 + len
                If len = 0 Then Return DBNull.Value
                Dim mag As Decimal = 0
                For i = p - 1 To p - len + 1 Step -1
                    mag = mag * 256 + m(i)
                Next
                ' Decimal and numeric parameters become Double here and lose the digits past its
                ' precision; SQL Server keeps them exact.
                Return CDbl(If(m(p - len) = 1, mag, -mag) / CDec(Math.Pow(10, scale)))
            Case &HE7, &HEF, &HA7, &HAF                     ' NVARCHAR, NCHAR, VARCHAR, CHAR (max length 0xFFFF = PLP)
                Dim unicode = type = &HE7 OrElse type = &HEF
                Dim maxLen = BitConverter.ToUInt16(m, p)
                p += 7
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    Dim total = BitConverter.ToInt64(m, p)
                    p += 8
                    If total = -1 Then Return DBNull.Value
                    Dim buf As New MemoryStream()
                    Do
                        Dim chunk = BitConverter.ToInt32(m, p)
                        p += 4
                        If chunk = 0 Then Exit Do
                        buf.Write(m, p, chunk)
                        p += chunk
                    Loop
                    data = buf.ToArray()
                Else
                    Dim len = BitConverter.ToUInt16(m, p)
                    p += 2
                    If len = &HFFFF Then Return DBNull.Value
                    data = New Byte(len - 1) {}
                    Array.Copy(m, p, data, 0, len)
                    p += len
                End If
                ' Non-Unicode text is decoded as code page 932 here, whatever the parameter's
                ' collation; SQL Server uses the code page of that collation.
                Return If(unicode, Encoding.Unicode, Encoding.GetEncoding(932)).GetString(data)
            Case &H63, &H23                                 ' NTEXT, TEXT: max length, collation, length, bytes
                Dim len = BitConverter.ToInt32(m, p + 9)
                p += 13
                If len < 0 Then Return DBNull.Value
                p += len
                Return If(type = &H63, Encoding.Unicode, Encoding.GetEncoding(932)).GetString(m, p - len, len)
            Case Else
                Throw New ApplicationException("parameter type 0x" & type.ToString("X2") & " is not supported by the stand-in")
        End Select
    End Function
End Module
