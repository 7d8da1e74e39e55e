''' <summary>
''' Parses the CREATE TABLE script kept beside the executable into an in-memory list of tables and
''' columns, and answers questions from that list. MakeSchemaList fills SchemaAllTables and caches
''' it; Schema_GetColInf loads on demand and looks up one column, while Schema_MakeCreateTableSQL
''' reads the list as it stands and rebuilds a CREATE TABLE statement. The parser leaves index 0 of
''' SchemaAllTables and of each cols array empty, so real entries start at 1. Only varchar, int,
''' datetime and uniqueidentifier columns are recognised.
''' </summary>
Module mSchema

    Public SchemaAllTables(0) As SCHEMA_TBLS
    ''' <summary>
    ''' Text between the first and second dot of the "$ Ver " line; it is not reset, so a file
    ''' without that line keeps the earlier value.
    ''' </summary>
    Public DbVersion As String
    Public DbVerStatement As String
    ''' <summary>
    ''' True only after a normal, non-recovery load, which lets later normal calls skip re-reading
    ''' the file.
    ''' </summary>
    Private isInitFlag As Boolean = False

    Public Function MakeSchemaList(Optional ByVal isDataRecovery As Boolean = False) As Boolean
        If (isDataRecovery = False) And (isInitFlag = True) Then
            Return True
        End If

        Dim iCreSQL As String = s文字関係.AppendYenChar(aシステム関係.実行時のEXEパス()) & "Data\CreateTable.SQL.V3"
        If isDataRecovery = True Then iCreSQL = s文字関係.AppendYenChar(aシステム関係.実行時のEXEパス()) & "Backup\CreateTable.SQL.V3"

        Dim CreateSql As String() = {}
        Try
            ' Read with the system's default ANSI code page; if the file cannot be read the user
            ' is told and End stops the whole program.
            CreateSql = System.IO.File.ReadAllLines(iCreSQL, System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("データ定義体が見つかりません。終了します。 - " & iCreSQL, MsgBoxStyle.Critical)
            End
        End Try

        Dim ix As Integer
        Dim rec As String
        Dim Verary() As String
        Dim jx As Integer
        Dim Cols As Integer
        Dim wk1 As String
        ReDim SchemaAllTables(0)
        For ix = 0 To CreateSql.Length - 1
            rec = CreateSql(ix)

            If Mid(rec, 1, 6) = "$ Ver " Then
                Verary = Split(rec, ".")
                ' Pads or cuts the pieces to four, so Verary(1) exists even when the line has no
                ' dot; it is accepted only if it is non-empty and numeric.
                ReDim Preserve Verary(3)
                If (Verary(1) <> "") And IsNumeric(Verary(1)) Then
                    DbVersion = Verary(1)
                    DbVerStatement = rec
                End If
                Continue For
            End If

            wk1 = UCase("CREATE TABLE [dbo].[")
            If Mid(UCase(rec), 1, Len(wk1)) = wk1 Then
                '新規テーブル定義
                jx = UBound(SchemaAllTables) + 1
                ' Each table header adds one entry and starts a new column list whose slot 0 stays
                ' empty.
                ReDim Preserve SchemaAllTables(jx)
                Cols = 0
                ReDim SchemaAllTables(jx).cols(Cols)
                ' Takes the text after the 20-character prefix and drops the last three
                ' characters, so the line must end with "] ("; e.g. "CREATE TABLE [dbo].[S_操作ログ]
                ' (" has 29 characters and yields the 6 of S_操作ログ.
                SchemaAllTables(jx).TableName = Mid(rec, Len(wk1) + 1, Len(rec) - 4 - Len(wk1) + 1)
            End If
            ' Any line containing one of the four type words, as a plain substring, counts as a
            ' column of the current table jx.
            If InStr(LCase(rec), "uniqueidentifier") > 0 Or
               InStr(LCase(rec), "varchar") > 0 Or
               InStr(LCase(rec), "int") > 0 Or
               InStr(LCase(rec), "datetime") > 0 Then
                Cols = Cols + 1
                ReDim Preserve SchemaAllTables(jx).cols(Cols)
                If (InStr(rec, "[") > 0) And (InStr(rec, "]") > 0) Then
                    ' The name comes from inside the first brackets and the type is sought only
                    ' after the first "]", so ",[分類] [varchar] (30) …" gives 分類 and varchar.
                    SchemaAllTables(jx).cols(Cols).colName = Mid(rec, InStr(rec, "[") + 1, InStr(rec, "]") - InStr(rec, "[") - 1)
                    Dim wkType As String = LCase(Mid(rec, InStr(rec, "]") + 1))

                    If InStr(wkType, "varchar") > 0 Then
                        SchemaAllTables(jx).cols(Cols).colType = "varchar"
                        If (InStr(rec, "(") > 0) And (InStr(rec, ")") > 0) Then
                            ' Val reads the leading digits after the first "(", so "30) COLLATE …"
                            ' gives 30; other types keep length 0.
                            SchemaAllTables(jx).cols(Cols).colLen = Val(Mid(rec, InStr(rec, "(") + 1))
                        End If

                    ElseIf InStr(wkType, "int") > 0 Then
                        SchemaAllTables(jx).cols(Cols).colType = "int"

                    ElseIf InStr(wkType, "datetime") > 0 Then
                        SchemaAllTables(jx).cols(Cols).colType = "datetime"

                    ElseIf InStr(wkType, "uniqueidentifier") > 0 Then
                        SchemaAllTables(jx).cols(Cols).colType = "uniqueidentifier"

                    End If
                End If
            End If
        Next

        ' A recovery load leaves the flag off, so the next normal call reloads from the Data
        ' folder.
        If isDataRecovery = True Then
            isInitFlag = False
        Else
            isInitFlag = True
        End If
        Return True
    End Function
    '
    Public Sub Schema_GetColInf(ByVal tblName As String, ByRef colName As String, ByRef colType As String, ByRef colLen As Integer)
        MakeSchemaList(False)

        ' These defaults are what the caller gets back when the table or column is not found.
        colType = ""
        colLen = 0
        Dim ix As Integer
        Dim jx As Integer
        For jx = 0 To UBound(SchemaAllTables)
            If SchemaAllTables(jx).TableName = tblName Then
                For ix = 1 To UBound(SchemaAllTables(jx).cols)
                    If SchemaAllTables(jx).cols(ix).colName = colName Then
                        colType = SchemaAllTables(jx).cols(ix).colType
                        colLen = SchemaAllTables(jx).cols(ix).colLen
                        ' On a hit the table's entry is also copied into slot 0, which the search
                        ' visits first on later calls.
                        SchemaAllTables(0) = SchemaAllTables(jx)
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub
    '
    Public Function Schema_MakeCreateTableSQL(ByVal tblName As String) As String
        Dim ix As Integer
        Dim jx As Integer
        ' Definitions are not loaded here, and the search starts at 1, past slot 0.
        For jx = 1 To UBound(SchemaAllTables)
            If SchemaAllTables(jx).TableName = tblName Then Exit For
        Next
        ' With no match the For loop leaves jx one past the last index, so an empty string is
        ' returned.
        If jx > UBound(SchemaAllTables) Then Return ""
        'CREATE TABLE [dbo].[S_操作ログ] (
        ' [ID] [uniqueidentifier] DEFAULT(NEWID()) NOT NULL
        ',[日付] [datetime] NULL
        ',[分類] [varchar] (30) COLLATE Japanese_CI_AS NULL
        ',[内容] [varchar] (255) COLLATE Japanese_CI_AS NULL
        ') ON [PRIMARY]

        Schema_MakeCreateTableSQL = "CREATE TABLE [dbo].[" & tblName & "] (" & vbCr
        '
        For ix = 1 To UBound(SchemaAllTables(jx).cols)
            ' Lines are joined with vbCr, and every column after the first starts with a comma, as
            ' in the layout shown above.
            If ix > 1 Then Schema_MakeCreateTableSQL = Schema_MakeCreateTableSQL & "," & vbCr
            If LCase(SchemaAllTables(jx).cols(ix).colType) = "varchar" Then
                Schema_MakeCreateTableSQL = Schema_MakeCreateTableSQL &
                                            " [" & SchemaAllTables(jx).cols(ix).colName & "] [varchar] (" & SchemaAllTables(jx).cols(ix).colLen & ") COLLATE Japanese_CI_AS NULL"
            ElseIf LCase(SchemaAllTables(jx).cols(ix).colType) = "int" Then
                Schema_MakeCreateTableSQL = Schema_MakeCreateTableSQL &
                                            " [" & SchemaAllTables(jx).cols(ix).colName & "] [int] NULL"
            ElseIf LCase(SchemaAllTables(jx).cols(ix).colType) = "datetime" Then
                Schema_MakeCreateTableSQL = Schema_MakeCreateTableSQL &
                                            " [" & SchemaAllTables(jx).cols(ix).colName & "] [datetime] NULL"
            ElseIf LCase(SchemaAllTables(jx).cols(ix).colType) = "uniqueidentifier" Then
                Schema_MakeCreateTableSQL = Schema_MakeCreateTableSQL &
                                            " [" & SchemaAllTables(jx).cols(ix).colName & "] [uniqueidentifier] DEFAULT(NEWID()) NOT NULL"
            End If
        Next

        Schema_MakeCreateTableSQL = Schema_MakeCreateTableSQL & vbCr & ") ON [PRIMARY]"

        Return Schema_MakeCreateTableSQL
    End Function
    '

    Public Structure SCHEMA_TBLS
        Dim TableName As String
        ''' <summary>
        ''' The parser leaves cols(0) empty; columns start at 1.
        ''' </summary>
        Dim cols() As SCHEMA_COLS
    End Structure
    '
    Public Structure SCHEMA_COLS
        Dim colName As String
        Dim colType As String
        ''' <summary>
        ''' Set only for varchar columns; 0 for the other types.
        ''' </summary>
        Dim colLen As Integer
    End Structure

End Module
