' Turns a CREATE TABLE definition script into an in-memory schema list and uses that list to
' recreate database tables, write a backup copy of the script and answer column lookups.
' MakeSchemaList parses the script into SchemaAllTables, from an embedded resource or, when
' recovering data, from a file in the Backup folder. Parsed tables start at index 1, and each
' column array keeps an empty slot 0. A normal parse is cached through isInitFlag, while a
' recovery parse clears the flag so the next normal call reloads the resource.
' CreateFirstCareTables, CopySQL定義体ToBackupFolder and Schema_GetColInf call MakeSchemaList
' themselves; Schema_MakeCreateTableSQL only reads what is already loaded.
Imports System.IO
Imports System.Text
Public Module mSchema
    ''' <summary>
    ''' A script line holding this marker followed by a table name gives the current table a copy of
    ''' that earlier table's columns.
    ''' </summary>
    Private Const const以降同様 As String = "以降同様 "
    ''' <summary>
    ''' Lines whose first six characters equal this text carry the definition version.
    ''' </summary>
    Private Const const定義体_1行目 As String = "$ Ver "
    Public DbVersion As String
    Public DbVerStatement As String

    Structure SCHEMA_COLS
        Dim colName As String        'カラム名
        Dim colType As String        'カラムタイプ（varchar, int, datetime)
        Dim colLen As Integer        '文字列のバイト数（varchar用)
    End Structure
    Structure SCHEMA_TBLS
        Dim isOnlyExistOldVersion As Boolean
        Dim isOnlyExistNewVersion As Boolean
        Dim TableName As String
        Dim cols() As SCHEMA_COLS
    End Structure

    Dim isInitFlag As Boolean = False
    ''' <summary>
    ''' Parsing never fills index 0; MakeSchemaList appends tables from index 1 on.
    ''' </summary>
    Public SchemaAllTables(0) As SCHEMA_TBLS
    Const constCreateTable文 As String = "CREATE TABLE [dbo].["
    Const constVarchar補足文 As String = " COLLATE Japanese_CI_AS NULL"
    ''' <summary>
    ''' Varchar columns are written nullable with the Japanese_CI_AS collation, and uniqueidentifier
    ''' columns get a NEWID default and NOT NULL.
    ''' </summary>
    Const const更新キー補足文 As String = "  Default(NewID()) NOT NULL"

    ''' <summary>
    ''' Recreates every table in the schema list. A current table of the same name is dropped first,
    ''' so its data is lost, and is then created empty from the parsed columns. Returns False when
    ''' the schema cannot be built or when the connection is closed or broken after a table's
    ''' statement.
    ''' </summary>
    Public Function CreateFirstCareTables() As Boolean
        'スキーマ情報を作成
        If MakeSchemaList() = False Then Return False

        '（ａ）まず、今のデータベースに存在している現在のテーブル一覧を取得。
        _AdoObj_ReNew(True)
        Dim cAdoObj As cAdo = AdoObj_Upd
        Dim strTblList() As String = AdoObj_Upd.GetTableList()

        '（ｂ）旧テーブル一覧の中に、以下がある場合は更新処理を行います。
        Dim strFields As String = ""
        Dim strTable1st As String = constCreateTable文
        Dim sb As New StringBuilder
        Dim loopCole As Boolean
        For Each tbl As SCHEMA_TBLS In SchemaAllTables
            ' Entries with an empty name, such as the unfilled index-0 slot, are skipped.
            If "" = tbl.TableName Then Continue For
            '－　新アプリのすべてのテーブル単位で、一致するテーブルが現存していたら・・
            If Array.IndexOf(strTblList, tbl.TableName) > 0 Then
                ' ・旧テーブルを削除します・
                cAdoObj.ExecCmd("Drop Table [" & tbl.TableName & "]", False)
            End If
            'ー　Create Table を行います
            sb = New StringBuilder
            sb.Append(strTable1st & tbl.TableName & "] (")
            loopCole = True
            For Each cole As SCHEMA_COLS In tbl.cols
                If "" = cole.colName Then Continue For
                Dim strField As String = cole.colName
                ' loopCole is True only for the first column, so " , " goes before every other
                ' column.
                If loopCole = False Then sb.Append(" , ")
                sb.Append(" [" & strField & "] " _
                    & "[" & cole.colType & "] ")
                ' Example: Name varchar 50 gives " [Name] [varchar]  (50) COLLATE Japanese_CI_AS
                ' NULL"; a colLen of -1 gives "(max)" instead.
                If cole.colType = "varchar" Then
                    If -1 = cole.colLen Then
                        sb.Append(" (max)")
                    Else
                        sb.Append(" (" & cole.colLen & ")")
                    End If
                    sb.Append(constVarchar補足文)
                ElseIf cole.colType = "int" Then
                    sb.Append(" NULL")
                ElseIf cole.colType = "datetime" Then
                    sb.Append(" NULL")
                ElseIf cole.colType = "uniqueidentifier" Then
                    sb.Append(const更新キー補足文)
                End If
                loopCole = False
            Next
            sb.Append(")")
            cAdoObj.ExecCmd(sb.ToString(), False)

            ' Checked after each table, so a lost connection stops the loop with False before
            ' further statements are sent.
            If cAdoObj.con.State = ConnectionState.Closed _
            OrElse cAdoObj.con.State = ConnectionState.Broken Then
                Return False
            End If
        Next
        Return True
    End Function


    '
    ' バックアップフォルダへのデータ出力用データを作成
    '
    Public Function CopySQL定義体ToBackupFolder(backupFullPathAndFileName As String) As Boolean
        ' Writes the schema out in the same line layout MakeSchemaList reads in recovery: the
        ' version line first, then per table a header, one tab-indented line per column and a
        ' closing ") ON [PRIMARY]" line. Any exception is shown to the user and returns False.
        Try
            Dim lstDefTbl As New List(Of String)

            If MakeSchemaList() = False Then Return False
            lstDefTbl.Add(DbVerStatement)
            For Each tbl As SCHEMA_TBLS In SchemaAllTables
                If "" = tbl.TableName Then Continue For
                Dim lstTableCreateSQL As New List(Of String) '各テーブルデータを一度退避
                ' The header ends in "] (" because MakeSchemaList takes the table name by dropping
                ' a header line's last three characters.
                lstDefTbl.Add(constCreateTable文 & tbl.TableName & "] (")
                Dim strFields As String = ""
                Dim loopCole As Boolean = True
                For Each cole As SCHEMA_COLS In tbl.cols
                    If "" = cole.colName Then Continue For
                    Dim strField As String = cole.colName
                    strFields = vbTab & " [" & strField & "] " _
                        & "[" & cole.colType & "] "
                    If cole.colType = "varchar" Then
                        If -1 = cole.colLen Then
                            strFields += " (max)"
                        Else
                            strFields += " (" & cole.colLen & ")"
                        End If
                        strFields += constVarchar補足文
                    ElseIf cole.colType = "int" Then
                        strFields += " NULL"
                    ElseIf cole.colType = "datetime" Then
                        strFields += " NULL"
                    ElseIf cole.colType = "uniqueidentifier" Then
                        strFields += const更新キー補足文
                    End If
                    ' The separator is added to the end of the previous column's line, so each
                    ' column stays on its own line and the first gets none.
                    If loopCole = False Then
                        lstTableCreateSQL(lstTableCreateSQL.Count - 1) = lstTableCreateSQL(lstTableCreateSQL.Count - 1) & " , "
                    End If
                    loopCole = False
                    lstTableCreateSQL.Add(strFields)
                    strFields = ""
                Next
                lstTableCreateSQL.Add(") ON [PRIMARY]")
                For Each ln In lstTableCreateSQL
                    lstDefTbl.Add(ln)
                Next
            Next

            Dim strList(lstDefTbl.Count - 1) As String
            For i As Integer = 0 To lstDefTbl.Count - 1
                strList(i) = lstDefTbl.Item(i)
            Next
            cCsvFile.WriteAll(strList, backupFullPathAndFileName)
        Catch ex As Exception
            MsgBox("バックアップフォルダに、データを作成できませんでした。- " & ex.Message)
            Return False
        End Try
        Return True
    End Function

    ' スキーマ定義リストを作成
    '
    ' 構造体SCHEMA_TBL を作成し、この中に以下を収める
    '   発行するCREATE TABLE 文
    '   発行するINDEX作成文
    ' 内部的に SchemaTable(id) : 上記型 を作成する
    '
    Public Function MakeSchemaList(Optional isDataRecovery As Boolean = False) As Boolean
        If isDataRecovery = False And isInitFlag = True Then Return True
        Dim sr() As String
        Dim str As String
        Dim i As Integer
        Dim cntTbl As Integer
        Dim Lines() As String
        'ResourceからSQL定義を取得
        'SQL.CreateTable.List.txt
        sr = Split(My.Resources.CreateTable_SQL_V5_居宅版, vbCrLf)
        If isDataRecovery = True Then 'ファイルパスによる違い
            Dim strFilepath As String = s文字関係.AppendYenChar(aシステム関係.実行時のEXEパス)
            ' Recovery uses the V5 file in the Backup folder beside the executable, else V4. If
            ' neither exists, a V3 or V2 file marks an older backup, which is refused with False.
            ' With none of the four present, strChk ends at the V2 path and the read below fails
            ' with the not-found message.
            Dim strChk As String = strFilepath & "Backup\CreateTable.SQL.V5_居宅版"
            If isDataRecovery = True Then 'ファイルパスによる違い
                If fファイル関係.Isファイルが存在(strChk) = False Then
                    strChk = s文字関係.AppendYenChar(aシステム関係.実行時のEXEパス) & "Backup\CreateTable.SQL.V4_居宅版"
                End If
                If fファイル関係.Isファイルが存在(strChk) = False Then
                    Dim is3以前 As Boolean = False
                    strChk = s文字関係.AppendYenChar(aシステム関係.実行時のEXEパス) & "Backup\CreateTable.SQL.V3"
                    If Not fファイル関係.Isファイルが存在(strChk) Then
                        strChk = s文字関係.AppendYenChar(aシステム関係.実行時のEXEパス) & "Backup\CreateTable.SQL.V2"
                        If fファイル関係.Isファイルが存在(strChk) Then
                            is3以前 = True
                        End If
                    Else
                        is3以前 = True
                    End If
                    If is3以前 = True Then
                        MsgBox("バージョン3以前のバックアップは復旧できません。処理を中断します。 - " & strChk, MsgBoxStyle.Critical)
                        Return False
                    End If
                End If
            End If

            Try
                ' Read with Encoding.Default; an unreadable or missing file is reported and
                ' returns False.
                Lines = System.IO.File.ReadAllLines(strChk, System.Text.Encoding.Default)
            Catch ex As Exception
                MsgBox("データ定義体が見つかりません。処理を中断します。 - " & strChk, MsgBoxStyle.Critical)
                Return False
            End Try
        Else
            Lines = sr
        End If
        ' Cuts the list back to one slot so a reparse replaces earlier tables; Preserve keeps
        ' whatever slot 0 held.
        ReDim Preserve SchemaAllTables(0)
        For Each ln As String In Lines
            If const定義体_1行目 = Mid(ln, 1, 6) Then
                ' Example: "$ Ver 5.12.3" splits into "$ Ver 5", "12" and "3", so DbVersion is
                ' "12" if Is数値 accepts it. ReDim pads to four elements; a line without a dot
                ' leaves s0(1) Nothing, which VB treats as equal to "", so nothing is stored.
                Dim s0() As String = Split(ln, ".")
                ReDim Preserve s0(3)
                If "" <> s0(1) And s文字関係. _
                    Is数値(s0(1), True, True) Then
                    DbVersion = s0(1)
                    DbVerStatement = ln
                End If
                Continue For 'Ver行はスキップ
            End If

            ' Both the prefix and the line are upper-cased, so the match ignores case.
            str = UCase(constCreateTable文)
            If Mid(UCase(ln), 1, Len(str)) = str Then
                'NOTE: CreateTableの場合
                '      ln の constCreateTable文 の直後から
                '      テーブル名を取り出す

                '開始
                cntTbl = UBound(SchemaAllTables) + 1
                ReDim Preserve SchemaAllTables(cntTbl)

                i = 0
                ' Slot 0 of each column array stays empty; i tracks the last used column index
                ' from 1 up.
                ReDim SchemaAllTables(cntTbl).cols(i)
                ' Drops the prefix and the last three characters: "CREATE TABLE [dbo].[Foo] (" has
                ' 26 characters, and Mid(ln, 21, 26 - 4 - 20 + 1 = 3) gives "Foo".
                SchemaAllTables(cntTbl).TableName = Mid(ln, Len(str) + 1, Len(ln) - 4 - Len(str) + 1)
                SchemaAllTables(cntTbl).isOnlyExistOldVersion = False ' 旧アプリにのみ存在するテーブル
                For Each ln2 As String In sr
                    If Mid(UCase(ln2), 1, Len(str)) = str Then
                        If 0 < InStr(UCase(ln2) _
                            , UCase(SchemaAllTables(cntTbl).TableName)) Then
                            SchemaAllTables(cntTbl).isOnlyExistOldVersion = False
                            Exit For
                        End If
                    End If
                Next
            End If

            ' Example: "以降同様 Foo" finds Foo by a case-insensitive name match and copies its whole
            ' column array, empty slot 0 included, into the table most recently started. If Foo is
            ' not found, a message is shown and aシステム関係.強制終了 is called.
            If 0 < InStr(ln, const以降同様) Then
                ' 【以降同様】の処理
                '
                'まだ省略があれば、引きつづいて
                Dim isExist As Boolean = False
                For Each t As SCHEMA_TBLS In SchemaAllTables
                    If UCase(t.TableName) = UCase(Mid(ln, InStr(ln, const以降同様) + Len(const以降同様))) Then
                        ReDim Preserve SchemaAllTables(cntTbl).cols(t.cols.Length - 1)
                        Array.Copy(t.cols, SchemaAllTables(cntTbl).cols, t.cols.Length)  ' ルールなので、配列をコピー
                        isExist = True
                        Exit For
                    End If
                Next
                If isExist = False Then
                    MsgBox("複写元の " _
                        & "テーブル[" & Mid(ln, InStr(ln, const以降同様) + Len(const以降同様)) & "] が見つかりません。")
                    aシステム関係.強制終了()
                End If

            ElseIf InStr(LCase(ln), "uniqueidentifier") > 0 _
                Or InStr(LCase(ln), "varchar") > 0 _
                Or InStr(LCase(ln), "int") > 0 _
                Or InStr(LCase(ln), "datetime") > 0 Then
                ' Any line holding one of the four type words counts as a column line; a slot is
                ' added first and removed again if the name repeats.
                i = i + 1
                ReDim Preserve SchemaAllTables(cntTbl).cols(i)
                If 0 < InStr(ln, "[") And 0 < InStr(ln, "]") Then
                    ' The name lies between the first "[" and the first "]", e.g. " [Name]
                    ' [varchar] (50)" gives "Name".
                    Dim strColName As String = Mid(ln, InStr(ln, "[") + 1 _
                        , InStr(ln, "]") - InStr(ln, "[") - 1)
                    Dim isExistSameNameTable As Boolean = False
                    For Each cl As SCHEMA_COLS In SchemaAllTables(cntTbl).cols
                        If cl.colName = strColName Then
                            ' 同名フィールドはスキップ
                            Debug.Print("★★★★ SQL定義体のフィールド名が重複のためスキップ！ " _
                                        & SchemaAllTables(cntTbl).TableName & "." & strColName)
                            isExistSameNameTable = True
                            Exit For
                        End If
                    Next
                    ' A repeated column name within one table is dropped, and shrinking the array
                    ' back keeps i on the last kept column.
                    If isExistSameNameTable Then
                        i = i - 1
                        ReDim Preserve SchemaAllTables(cntTbl).cols(i)
                        Continue For
                    Else
                        SchemaAllTables(cntTbl).cols(i).colName = strColName
                    End If
                    ' The type is searched only after the name's closing bracket, so a type word
                    ' inside a column name does not set the type.
                    Dim wkType As String = LCase(Mid(ln, InStr(ln, "]") + 1))

                    If 0 < InStr(wkType, "varchar") Then
                        SchemaAllTables(cntTbl).cols(i).colType = "varchar"
                        If 0 < InStr(ln, "(") And 0 < InStr(ln, ")") Then
                            ' "(max)" in any case gives -1; otherwise the text after "(", e.g.
                            ' "50) COLLATE ...", goes to ToInt. A varchar line with no parentheses
                            ' keeps colLen 0.
                            If LCase("max") = LCase(Mid(ln, InStr(ln, "(") + 1, 3)) Then
                                SchemaAllTables(cntTbl).cols(i).colLen = -1
                            Else
                                SchemaAllTables(cntTbl).cols(i).colLen = ToInt(Mid(ln, InStr(ln, "(") + 1), False)
                            End If
                        End If
                    ElseIf 0 < InStr(wkType, "int") Then
                        SchemaAllTables(cntTbl).cols(i).colType = "int"
                    ElseIf 0 < InStr(wkType, "datetime") Then
                        SchemaAllTables(cntTbl).cols(i).colType = "datetime"
                    ElseIf 0 < InStr(wkType, "uniqueidentifier") Then
                        SchemaAllTables(cntTbl).cols(i).colType = "uniqueidentifier"
                    End If
                End If
            End If
        Next
        ' A recovery parse is left uncached so the next normal call reloads the embedded script.
        If isDataRecovery = True Then
            isInitFlag = False
        Else
            isInitFlag = True
        End If
        Return True
    End Function

    '
    ' 関数名： Schema_GetColInf
    '
    ' 機能 ： テーブル名およびカラム名を指定して、そのカラムの属性値を返す
    '
    Public Sub Schema_GetColInf(ByVal tblName As String, ByRef colName As String, ByRef colType As String, ByRef colLen As Integer)

        ' Parses only when nothing is cached. The outputs are reset, so an unknown table or column
        ' yields "" and 0.
        MakeSchemaList()  ' スキーマ情報を取得

        colType = ""
        colLen = 0
        Dim i As Integer, j As Integer
        For j = 0 To UBound(SchemaAllTables)
            If SchemaAllTables(j).TableName = tblName Then
                ' Columns are searched from index 1. On a match the table is copied into slot 0,
                ' so SchemaAllTables(0) then holds the last table looked up.
                For i = 1 To UBound(SchemaAllTables(j).cols)
                    If SchemaAllTables(j).cols(i).colName = colName Then
                        colType = SchemaAllTables(j).cols(i).colType
                        colLen = SchemaAllTables(j).cols(i).colLen
                        SchemaAllTables(0) = SchemaAllTables(j)
                        Return
                    End If
                Next
            End If
        Next
    End Sub
    '
    ' テーブル名を指定して、そのテーブル作成SQL文を取得
    '
    Public Function Schema_MakeCreateTableSQL(tblName As String) As String
        ' Does not call MakeSchemaList; searches from index 1 and returns "" when no table
        ' matches, since a completed For leaves j at UBound + 1.
        Dim i As Integer, j As Integer
        For j = 1 To UBound(SchemaAllTables)
            If SchemaAllTables(j).TableName = tblName Then
                Exit For
            End If
        Next
        If j > UBound(SchemaAllTables) Then Return ""

        Dim sql As String
        ' Lines are joined with CR alone.
        sql = constCreateTable文 & tblName & "] (" & vbCr

        For i = 1 To UBound(SchemaAllTables(j).cols)
            If i > 1 Then
                sql = sql & "," & vbCr
            End If
            ' Example: ID uniqueidentifier then Name varchar -1 give " [ID] [uniqueidentifier]
            ' DEFAULT(NEWID()) NOT NULL", a comma and CR, then " [Name] [varchar] (max) COLLATE
            ' Japanese_CI_AS NULL".
            If LCase(SchemaAllTables(j).cols(i).colType) = "varchar" Then
                sql = sql & " [" & SchemaAllTables(j).cols(i).colName _
                & "] [varchar] (" & CStr(IIf(SchemaAllTables(j).cols(i).colLen < 0, "max", SchemaAllTables(j).cols(i).colLen)) & ")" _
                & constVarchar補足文
            ElseIf LCase(SchemaAllTables(j).cols(i).colType) = "int" Then
                sql = sql & " [" & SchemaAllTables(j).cols(i).colName _
                & "] [int] NULL"
            ElseIf LCase(SchemaAllTables(j).cols(i).colType) = "datetime" Then
                sql = sql & " [" & SchemaAllTables(j).cols(i).colName _
                & "] [datetime] NULL"
            ElseIf LCase(SchemaAllTables(j).cols(i).colType) = "uniqueidentifier" Then
                sql = sql & " [" & SchemaAllTables(j).cols(i).colName _
                & "] [uniqueidentifier] DEFAULT(NEWID()) NOT NULL"
            End If
        Next

        sql = sql & Chr(13) & ") ON [PRIMARY]"

        Return sql
    End Function

End Module
