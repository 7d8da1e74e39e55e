' Wraps one SQL Server connection and one current result set behind a record-cursor interface with
' typed getters and setters. The constructor flag picks the mode: when Is更新モード is True, GetRs
' fills a DataSet and an index walks its first table, the setters edit those rows in memory, and
' Update turns modified, added and physically deleted rows into UPDATE, DELETE and INSERT
' statements. When it is False, GetRs opens a forward-only SqlDataReader already positioned on its
' first row. Every query goes through GetRs, so each call, including the server-time query in
' setDataBaseDate and the catalog queries in GetColInf, replaces the current rows, the queued
' deletes and GuidKey. BeginTransaction makes GetRs in update mode, UpdateDs and execSql share one
' command bound to the transaction until CommitTransaction or RollbackTransaction clears it.
Imports System.Text
Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Public Class cAdo
    Implements IDisposable
    ''' <summary>
    ''' Chooses the mode for the lifetime of the object: True loads rows into dset and allows edits,
    ''' False reads through dr. The setters, Update and the transaction methods check it, but they
    ''' only stop in debug runs; otherwise they carry on regardless.
    ''' </summary>
    Public Is更新モード As Boolean

    Public con As SqlConnection
    Public adapter As SqlDataAdapter

    ''' <summary>
    ''' These four keep their initial text until openCon runs; openCon blanks the first three before
    ''' it connects, so after a failed open they are empty rather than the initial text.
    ''' </summary>
    Public ClientPCName As String = "設定未"
    Public ServerPCName As String = "設定未"
    Public ServerPCInstance As String = "設定未"
    Public DBName As String = "設定未"

    ''' <summary>
    ''' Holds the last SQL text, or a marker such as "GetInt:name" set by the accessors and
    ''' MoveNext, so the message boxes and logs can show what was running.
    ''' </summary>
    Public PreviousSqlText As String = ""
    ''' <summary>
    ''' Server time, set when the connection opens and again by each setDataBaseDate call;
    ''' EditUpdateInf formats it, so every row stamped in one Update gets the same time.
    ''' </summary>
    Private mObjDate As Date    'データベースの日付と時刻

    Private mTimeOut As Integer = 0

    Private mTableName As String    '現在開発中のテーブル名（デバッグ用）
    ''' <summary>
    ''' Only the reader mode uses this; GetRs, execSql, UpdateDs and BeginTransaction close it
    ''' first, because an open reader blocks other commands on the same connection.
    ''' </summary>
    Public dr As SqlDataReader    '物理更新用
    Private mEOF As Boolean = False 'EOF
    Private mIsDataReader As Boolean = False  'Dataset
    ''' <summary>
    ''' Only tables(0) is used; mCurRecord indexes its rows and mRecordCount caches the count,
    ''' including rows marked Deleted until Update calls AcceptChanges.
    ''' </summary>
    Public dset As DataSet             '論理更新用
    Public sqlTransaction As SqlTransaction     'トランザクション中

    Public cmdWithTransaction As SqlCommand

    Public isUnderTransactionProcess As Boolean = False 'トランザクション中
    Public isUpdating As Boolean = False    '１レコードが更新中

    ''' <summary>
    ''' Cleared at the start of GetRs, execSql and Update; after an Update that inserted rows it
    ''' holds the 更新キー of the last new row, so read it before issuing another query.
    ''' </summary>
    Public GuidKey As String = ""

    Private mRecordCount As Integer = 0
    Private mCurRecord As Integer = 0

    ''' <summary>
    ''' Columns written by the setters plus the stamp columns Update adds; a single list serves all
    ''' rows, so a field set on any one row is written by the statement of every modified or added
    ''' row.
    ''' </summary>
    Private mUpdateFieldList As List(Of String) 'CSV文字でいいじゃない
    ''' <summary>
    ''' Column used in the WHERE of each generated UPDATE and DELETE; GetRs_Update and UpdateDs
    ''' always set it to 更新キー.
    ''' </summary>
    Private mUniqueKeyName As String    'ユニークなキーの名称
    ''' <summary>
    ''' Holds DELETE statements queued by PhysicalDelete; GetRs and UpdateDs replace it with an
    ''' empty builder, so any query between PhysicalDelete and Update drops the queued deletes.
    ''' </summary>
    Private deleteSqlText As StringBuilder     '物理削除用SQL文

    ''' <summary>
    ''' Column cache for one table at a time, filled by GetColInf; cols(0) is an empty placeholder
    ''' and real columns start at index 1.
    ''' </summary>
    Private mColListTableInf As mSchema.SCHEMA_TBLS 'カラム定義情報

    Public Property TableName() As String
        Get
            Return mTableName
        End Get
        Set(ByVal value As String)
            mTableName = value
        End Set
    End Property

    ''' <summary>
    ''' Opens con through openCon and then reads the server time into mObjDate. On success it
    ''' returns the open connection and resets IsIgnoreConnectionError; any failure returns Nothing.
    ''' </summary>
    Public Function OpenAdo(Optional ByVal ds As String = "", Optional ByVal db As String = "") As SqlConnection
        On Error GoTo L0
        IsConnectionError = False

        ' openCon reports failure only through False, so error 5 is raised here to reach the
        ' handler below, which shows the server and database names.
        If openCon(ds, db) = False Then Err.Raise(5, , Err.Description)

        'データベースの時刻
        Dim cmd As SqlCommand = New SqlCommand("Select GetDate() as DateStr", con)
        Dim dbr As SqlDataReader = cmd.ExecuteReader()
        dbr.Read()
        mObjDate = dbr("DateStr")
        dbr.Close()
        dbr = Nothing

        IsIgnoreConnectionError = False
        Return con

L0:
        ' Only error 5 gets the message, the IsConnectionError flag and the shutdown; any other
        ' error, such as a failure of the time query, just falls through to Return Nothing.
        If Err.Number = 5 Then
            Select Case MsgBox("サーバーに接続できなかったか、データベースが存在しません。- " & _
                               "(サーバー名：" & ds & " データベース名：" & db & ")" & _
                               vbCr & vbCr & _
                               "エラー要因：" & Err.Description _
                               )
                Case vbOK
            End Select
            Err.Clear()
            IsConnectionError = True
            ' Callers that set IsIgnoreConnectionError before calling survive a failed connection
            ' and test IsConnectionError instead; the flag is reset either way, so it covers a
            ' single attempt.
            If IsIgnoreConnectionError = False Then
                aシステム関係.強制終了()
            End If
            IsIgnoreConnectionError = False
        End If
        Return Nothing


    End Function

    ''' <summary>
    ''' Builds the connection string and opens con, retrying exactly once when the error text
    ''' contains 時間切れ; isTimedOutErr makes sure a second timeout returns False instead of looping.
    ''' </summary>
    Private Function openCon(ByVal ds As String, ByVal db As String) As Boolean

        ClientPCName = ""
        ServerPCName = ""
        ServerPCInstance = ""

        On Error Resume Next

        Dim isTimedOutErr As Boolean

        Do

            ' When SQL_DbName is empty, the ds and db arguments are ignored and rebuilt from the
            ' MSEE section of the ini file. Example: ds blank, machine PC01, instance SQLEXPRESS
            ' gives Data Source PC01\SQLEXPRESS.
            If SQL_DbName = "" Then
                ds = IniFc.GetString("MSEE", "ds")
                If ds = "" Then
                    ds = My.Computer.Name.ToUpper
                End If

                ds = String.Format("{0}\{1}", ds, IniFc.GetString("MSEE", "instance"))
                db = IniFc.GetString("MSEE", "db")
            End If
            Dim CnStr As String = String.Format("Data Source={0};user id=sa;password={1};Initial Catalog={2};", _
                                                    ds, "YOUR_DB_PASSWORD", db)
            ' An explicit Connection Timeout is added only for callers that tolerate connection
            ' failure and only when IniLoginTimeOut is nonzero; otherwise the provider default
            ' applies.
            If IsIgnoreConnectionError = True Then
                Dim iLoginTimeOut As Integer = IniLoginTimeOut
                If iLoginTimeOut = 0 Then
                    IniLoginTimeOut = 0
                Else
                    CnStr = CnStr & "Connection Timeout=" & iLoginTimeOut & ";"
                End If
            End If

            con = New SqlConnection(CnStr)

            con.Open()

            ' On Error Resume Next lets con.Open fail without throwing, so Err.Number is the only
            ' signal of whether the open worked.
            If Err.Number = 0 Then
                ClientPCName = My.Computer.Name.ToUpper
                ServerPCName = UCase(con.DataSource)
                ' DataSource is split at the first backslash. Example: PC01\SQLEXPRESS gives
                ' ServerPCName PC01 and ServerPCInstance SQLEXPRESS; with no backslash the
                ' instance stays empty.
                If InStr(ServerPCName, "\") > 0 Then
                    ServerPCInstance = Mid(ServerPCName, InStr(ServerPCName, "\") + 1)
                    ServerPCName = Mid(ServerPCName, 1, InStr(ServerPCName, "\") - 1)
                End If
                DBName = con.Database
                Return True
            ElseIf Err.Number = 5 And InStr(Err.Description, "時間切れ") > 0 And isTimedOutErr = False Then
                isTimedOutErr = True
                Err.Clear()
            Else
                Return False
            End If
        Loop
    End Function

    ''' <summary>
    ''' Closes only the reader; the connection stays open until Dispose.
    ''' </summary>
    Public Sub Close()

        If dr IsNot Nothing Then
            If dr.IsClosed = False Then
                dr.Close()
            End If
        End If
        If con IsNot Nothing Then
        End If
    End Sub

    Sub New(ByVal Is更新モード As Boolean)
        Me.Is更新モード = Is更新モード
    End Sub


    Public Function GetObjDate() As Date
        Return mObjDate
    End Function

    ''' <summary>
    ''' Loads every column of the table by passing a one-element list holding "*" to the overload
    ''' below.
    ''' </summary>
    Public Sub GetRs_Update(ByVal pテーブル名 As String, ByVal p検索条件 As String)
        'GetRs_Updateのオーバーロード
        Dim s As New List(Of String) 'フィールドリスト
        s.Add("*")
        GetRs_Update(s, pテーブル名, p検索条件)
    End Sub

    ''' <summary>
    ''' Builds the bracketed column list and the WHERE part, then runs GetRs. The list must hold at
    ''' least one entry because element 0 is read directly.
    ''' </summary>
    Public Sub GetRs_Update(ByVal pフィールドリスト As List(Of String), _
                            ByVal pテーブル名 As String, _
                            ByVal p検索条件 As String)
        ' setDataBaseDate runs its own GetRs, which replaces the current result, so it has to come
        ' before the real query rather than after it.
        Call setDataBaseDate()

        Me.mUpdateFieldList = New List(Of String)
        Me.mUniqueKeyName = "更新キー"
        Me.mTableName = pテーブル名

        Dim isRecordInfLost As Boolean
        Dim isConditionItemLost As Boolean
        Dim isGuidKeyExists As Boolean
        Dim sql1 As String = ""
        Dim st As New cSqlString

        isRecordInfLost = False
        isGuidKeyExists = False
        For i As Integer = 0 To pフィールドリスト.Count - 1
            If pフィールドリスト(i) = "*" Then
                st.Add(pフィールドリスト(i), "", ",")
            Else
                st.Add(pフィールドリスト(i), "[", ",")
            End If
            If pフィールドリスト(i).ToUpper = "更新キー".ToUpper Then
                isGuidKeyExists = True
            End If
            If pフィールドリスト(i).ToString = "レコード更新情報" Then
                isRecordInfLost = True
            End If
        Next

        ' For an explicit column list, レコード更新情報 and 更新キー are appended when missing, because Update
        ' writes the first and uses the second in its WHERE. A list of just "*" already includes
        ' both.
        If pフィールドリスト.Count > 1 OrElse pフィールドリスト(0) <> "*" Then
            If isRecordInfLost = False Then
                st.Add("レコード更新情報", "[", ",")
            End If
            If isGuidKeyExists = False Then
                st.Add("更新キー", "[", ",")
            End If
        End If

        isConditionItemLost = False
        ' An empty condition is passed to mAdo.AdoMakeSqlWhere as a flag, and the condition text
        ' itself is appended after whatever that call returns.
        If p検索条件 = "" Then
            isConditionItemLost = True
        End If

        sql1 = "Select {0} From [{1}] {2} {3}"
        sql1 = String.Format(sql1, _
                            st.Text(, True), _
                             pテーブル名, _
                           mAdo.AdoMakeSqlWhere(, isConditionItemLost), _
                           p検索条件)
        GetRs(sql1)

    End Sub
    ''' <summary>
    ''' ＳＥＱ方式の、リコードセットデータを読み込む
    ''' </summary>
    ''' <param name="sqlText"></param> 
    ''' <remarks></remarks>
    Public Function GetRs(ByVal sqlText As StringBuilder) As SqlDataReader
        Return (GetRs(sqlText.ToString))
    End Function
    ''' <summary>
    ''' Runs a query and makes it the current result, resetting GuidKey, EOF and the queued deletes.
    ''' Use it as: call, then While Not EOF read the fields and call MoveNext.
    ''' </summary>
    Public Function GetRs(ByVal sqlText As String) As SqlDataReader
        Me.GuidKey = ""

        mEOF = False
        deleteSqlText = New StringBuilder

        PreviousSqlText = sqlText

        ' Opens the connection on first use with the default settings from openCon.
        If Me.con Is Nothing Then
            OpenAdo()
        End If

        'reader
        If dr IsNot Nothing Then
            dr.Close()
        End If

        Dim cmd As SqlCommand

        ' In update mode the whole result is buffered in dset; inside a transaction the shared
        ' cmdWithTransaction is reused so the SELECT is part of the same transaction.
        If Me.Is更新モード = True Then
            mIsDataReader = False
            If isUnderTransactionProcess Then
                cmd = Me.cmdWithTransaction
            Else
                cmd = New SqlCommand
            End If
            cmd.CommandText = sqlText
            cmd.Connection = con
            cmd.CommandType = CommandType.Text
            adapter = New SqlDataAdapter()
            adapter.SelectCommand = cmd
            dset = New DataSet()
            adapter.Fill(dset)
            ' EOF is True right away for an empty result, and the cursor starts on row 0.
            EOF = dset.Tables(0).Rows.Count = 0
            mRecordCount = dset.Tables(0).Rows.Count
            mCurRecord = 0
            isUpdating = False
        Else
            'リコードセットを使用する　ＳＥＱ処理
            mIsDataReader = True
            ' Reader mode ignores any open transaction and always uses a new command on con.
            cmd = New SqlCommand(sqlText, con)
            dr = cmd.ExecuteReader

            If dr.IsClosed Then
                Select Case MsgBox("データベース上にデータがありません。" & _
                                   vbCr & vbCr & _
                                   PreviousSqlText _
                                   )
                    Case vbOK
                        EOF = True
                End Select
            Else
                'EOFの処理
            End If

            ' The first row is read here, so the reader is already on it when GetRs returns;
            ' MoveNext moves on to the second row.
            If dr.HasRows Then
                dr.Read()
                mEOF = False
            Else
                mEOF = True
            End If

        End If

        PropLog.SqlLogPut("GetRS_Seq OK>" & sqlText)

        Return dr

    End Function

    Public Property EOF() As Boolean
        Get
            Return mEOF
        End Get
        Set(ByVal value As Boolean)
            mEOF = value
        End Set
    End Property

    ''' <summary>
    ''' In reader mode it advances dr and sets EOF when Read returns False. In update mode it
    ''' increments the row index. Example: with 3 rows, moving from index 2 to 3 sets EOF, and
    ''' further calls do nothing.
    ''' </summary>
    Public Sub MoveNext()
        PreviousSqlText = "MoveNext"

        If Me.mIsDataReader Then
            If dr IsNot Nothing Then
                If dr.IsClosed Then
                    mEOF = True
                    Exit Sub
                End If

            End If

            mEOF = Not dr.Read

            Exit Sub

        End If

        If mEOF = True Then Exit Sub

        mCurRecord += 1

        If mCurRecord >= Me.mRecordCount Then
            mEOF = True
        End If

    End Sub

    ''' <summary>
    ''' Moves only the DataSet index and leaves EOF unchanged; it has no effect on the reader.
    ''' </summary>
    Public Sub MoveFirst()
        If mRecordCount = 0 Then
            Exit Sub
        End If
        mCurRecord = 0
    End Sub

    Public Sub MoveLast()
        If mRecordCount = 0 Then
            Exit Sub
        End If
        mCurRecord = mRecordCount - 1
    End Sub
    ''' <summary>
    ''' Returns the field as text, with DBNull as an empty string; the reader is checked first, then
    ''' the current dset row. Errors show a message and return an empty string.
    ''' </summary>
    Public Function GetString(ByVal fieldName As String) As String
        PreviousSqlText = "GetString:" & fieldName
        Try
            If mIsDataReader Then
                If IsDBNull(dr.Item(fieldName)) Then
                    Return ""
                Else
                    Return dr.Item(fieldName).ToString
                End If
            End If
            If IsDBNull(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName)) Then
                Return ""
            Else
                Return Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName).ToString
            End If
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド読込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Same as GetString except that the text passes through s文字関係.DecodeChar; Update runs every
    ''' value it writes through s文字関係.EncodeChar.
    ''' </summary>
    Public Function GetDecodeString(ByVal fieldName As String) As String
        PreviousSqlText = "GetString:" & fieldName
        Try
            If mIsDataReader Then
                If IsDBNull(dr.Item(fieldName)) Then
                    Return ""
                Else
                    Return s文字関係.DecodeChar(dr.Item(fieldName).ToString)

                End If
            End If
            If IsDBNull(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName)) Then
                Return ""
            Else
                Return s文字関係.DecodeChar(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName).ToString)
            End If
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド読込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
        End Try
        Return ""
    End Function


    ''' <summary>
    ''' Integer.MinValue stands for NULL, matching the isNullInt test in SetInt.
    ''' </summary>
    Public Function GetInt(ByVal fieldName As String) As Integer
        PreviousSqlText = "GetInt:" & fieldName
        Try
            If mIsDataReader Then
                ' DBNull.ToString is empty, so a NULL column in the reader ends up as MinValue
                ' here; non-numeric text makes CInt throw, and the handler also returns MinValue.
                If dr.Item(fieldName).ToString = "" Then
                    Return Integer.MinValue
                Else
                    Return CInt(dr.Item(fieldName).ToString)
                End If
            End If

            If IsDBNull(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName)) Then
                Return Integer.MinValue
            Else
                ' The DataSet branch goes through Val, so leading digits are kept and other text
                ' gives 0. Example: "12abc" gives 12 and "abc" gives 0.
                Return CInt(Val(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName).ToString))
            End If
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド読込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
            Return Integer.MinValue
        End Try
    End Function
    Public Function GetLong(ByVal fieldName As String) As Integer
        Return GetInt(fieldName)
    End Function
    ''' <summary>
    ''' True only for the text "1" or text starting with Y in any case. Example: "1", "y" and "Yes"
    ''' give True; "0", "N" and NULL give False.
    ''' </summary>
    Public Function GetBoolean(ByVal fieldName As String) As Boolean
        PreviousSqlText = "GetBoolean:" & fieldName
        Try
            If mIsDataReader Then
                If IsDBNull(dr.Item(fieldName)) Then
                    Return False
                Else
                    If dr.Item(fieldName).ToString = "1" Or _
                       Mid(dr.Item(fieldName).ToString.ToUpper, 1, 1) = "Y" Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
            If IsDBNull(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName)) Then
                Return False
            Else
                If Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName).ToString = "1" Or _
                   Mid(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName).ToString.ToUpper, 1, 1) = "Y" Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド読込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Date.MinValue stands for NULL, matching isNullDate in SetDate; the value is read as text and
    ''' converted with CDate.
    ''' </summary>
    Public Function GetDate(ByVal fieldName As String) As Date
        PreviousSqlText = "GetDate:" & fieldName
        Try
            If mIsDataReader Then
                If dr.Item(fieldName).ToString = "" Then
                    Return Date.MinValue
                Else
                    Return CDate(dr.Item(fieldName).ToString)
                End If
            End If
            If IsDBNull(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName)) Then
                Return Date.MinValue
            Else
                Return CDate(Me.dset.Tables(0).Rows(Me.mCurRecord).Item(fieldName).ToString)
            End If
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド読込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
            Return Date.MinValue
        End Try
    End Function
    Public Sub ExecCmd(ByVal sqlText As StringBuilder, Optional ByVal IsContinue As Boolean = False)
        Call ExecCmd(sqlText.ToString, IsContinue)
    End Sub
    ''' <summary>
    ''' Runs a statement with no parameters through execSql; IsContinue only affects the error
    ''' handling.
    ''' </summary>
    Public Sub ExecCmd(ByVal sqlText As String, Optional ByVal IsContinue As Boolean = False)
        Call execSql(sqlText, Nothing, IsContinue)
    End Sub

    ''' <summary>
    ''' Runs one non-query on con, inside the transaction when one is active. Any error that is not
    ''' tolerated is logged and ends in ErrorStop, which shuts the program down.
    ''' </summary>
    Private Sub execSql(ByVal sqlText As String, ByVal parameters As List(Of SqlParameter), ByVal IsContinue As Boolean)
        ' A leftover Err from an earlier Resume Next would otherwise look like a failure of this
        ' call.
        If Err.Number <> 0 Then
            Err.Clear()
        End If
        On Error GoTo L0

        GuidKey = ""

        ' Outside debug runs this check does nothing and the statement still executes; the setters
        ' and the transaction methods follow the same pattern.
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("更新モードでないため、無効")
                Stop
                Exit Sub
            End If
        End If

        If dr IsNot Nothing Then
            dr.Close()
        End If

        Dim cmd As SqlCommand

        If isUnderTransactionProcess Then
            cmd = Me.cmdWithTransaction
        Else
            cmd = New SqlCommand
        End If

        cmd.Connection = con
        cmd.CommandText = sqlText
        cmd.CommandType = System.Data.CommandType.Text
        ' The shared transaction command keeps the parameters of the previous statement; without
        ' this clear, the @p0, @p1 names from the last call would clash.
        cmd.Parameters.Clear()
        If parameters IsNot Nothing Then
            cmd.Parameters.AddRange(parameters.ToArray)
        End If

        PreviousSqlText = sqlText

        cmd.ExecuteNonQuery()

        'Log
        PropLog.SqlLogPut("ExecCmd OK>" & sqlText.ToString)
        Exit Sub
L0:
        ' With IsContinue set, the two server messages matched by substring below end the call
        ' quietly instead of stopping the program.
        If IsContinue Then
            If InStr(Err.Description, "システム カタログに存在しないので、削除 できません") > 0 Then
                Exit Sub
            ElseIf InStr(Err.Description, "各テーブルの列名は一意でなければなりません") > 0 Then
                Exit Sub
            End If
        End If
        Dim msg As String
        msg = "ExecCmd(): Err=" & Err.Number & " :" & Err.Description & vbCr & sqlText.ToString
        ' Messages starting with 警告 are treated as warnings, and execution resumes at the
        ' statement after the one that failed.
        If Mid(Err.Description, 1, 4) = "警告: " Then
            Resume Next
        End If

        PropLog.SqlLogPut(msg, True)
        ErrorStop(msg)


    End Sub

    ''' <summary>
    ''' Same loading as GetRs_Update, but it always fills the DataSet whatever the mode, and it logs
    ''' under UpdateRS.
    ''' </summary>
    Private Sub UpdateDs(ByVal pテーブル名 As String, ByVal p検索条件 As String)
        Dim s As New List(Of String) 'フィールドリスト
        '全取得
        s.Add("*")
        UpdateDs(s, pテーブル名, p検索条件)
    End Sub

    Private Sub UpdateDs(ByVal pフィールドリスト As List(Of String), _
                             ByVal pテーブル名 As String, _
                             ByVal p検索条件 As String)

        Me.deleteSqlText = New StringBuilder

        If Me.con Is Nothing Then
            Me.OpenAdo()
        End If

        'reader
        If dr IsNot Nothing Then
            dr.Close()
        End If

        mIsDataReader = False

        ' setDataBaseDate goes through GetRs and replaces dset, so it must run before the fill
        ' below.
        Call setDataBaseDate()

        Me.mUpdateFieldList = New List(Of String)
        Me.mUniqueKeyName = "更新キー"
        Me.mTableName = pテーブル名

        Dim isRecordInfLost As Boolean
        Dim isConditionItemLost As Boolean
        Dim isGuidKeyExists As Boolean
        Dim sql1 As String = ""
        Dim st As New cSqlString
        Dim cmd As SqlCommand


        isRecordInfLost = False
        isGuidKeyExists = False
        For i As Integer = 0 To pフィールドリスト.Count - 1
            If pフィールドリスト(i) = "*" Then
                st.Add(pフィールドリスト(i), "", ",")
            Else
                st.Add(pフィールドリスト(i), "[", ",")
            End If
            If pフィールドリスト(i).ToUpper = "更新キー".ToUpper Then
                isGuidKeyExists = True
            End If
            If pフィールドリスト(i).ToString = "レコード更新情報" Then
                isRecordInfLost = True
            End If
        Next


        If pフィールドリスト.Count > 1 OrElse pフィールドリスト(0) <> "*" Then
            If isRecordInfLost = False Then
                st.Add("レコード更新情報", "[", ",")
            End If
            If isGuidKeyExists = False Then
                st.Add("更新キー", "[", ",")
            End If
        End If


        isConditionItemLost = False
        If p検索条件 = "" Then
            isConditionItemLost = True
        End If

        sql1 = "Select {0} From [{1}] {2} {3}"
        sql1 = String.Format(sql1, _
                            st.Text(, True), _
                             pテーブル名, _
                             mAdo.AdoMakeSqlWhere(, isConditionItemLost), _
                             p検索条件)


        If isUnderTransactionProcess Then
            cmd = Me.cmdWithTransaction
        Else
            cmd = New SqlCommand
        End If

        cmd.CommandText = sql1
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        adapter = New SqlDataAdapter()
        adapter.SelectCommand = cmd
        dset = New DataSet()
        adapter.Fill(dset)

        EOF = dset.Tables(0).Rows.Count = 0
        mRecordCount = dset.Tables(0).Rows.Count
        mCurRecord = 0
        isUpdating = False
        PropLog.SqlLogPut("UpdateRS OK>" & sql1)
    End Sub

    ''' <summary>
    ''' Valid only in update mode; in reader mode a debug run returns -1 after the message, and
    ''' other runs return the count left from the last DataSet load.
    ''' </summary>
    Public ReadOnly Property RecordCount() As Integer
        Get
            If Me.Is更新モード = False Then
                If _IsDebug() Then
                    MsgBox("Seq読込みモードでは、RecordCountは参照不可")
                    Stop
                    Return -1
                End If
            End If
            Return mRecordCount
        End Get
    End Property

    ''' <summary>
    ''' These only set the isUpdating flag; SetString sets it itself when it is not already set.
    ''' </summary>
    Public Sub UpdateStart()
        isUpdating = True
    End Sub
    Public Sub UpdateEnd()
        isUpdating = False
    End Sub
    ''' <summary>
    ''' Calls CancelEdit on the current row; this does not remove the field from mUpdateFieldList.
    ''' </summary>
    Public Sub UpdateCancel()
        Me.dset.Tables(0).Rows(mCurRecord).CancelEdit()
    End Sub

    ''' <summary>
    ''' Writes to the current dset row in memory; nothing reaches the database until Update.
    ''' Recording the field in mUpdateFieldList is what makes Update include it.
    ''' </summary>
    Public Sub SetString(ByVal fieldName As String, ByVal value As String)
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、SetString()不可")
                Stop
                Exit Sub
            End If
        End If

        Try
            If isUpdating = False Then UpdateStart()

            ' An empty string is stored as DBNull, so GetString gives back an empty string and
            ' Update writes NULL.
            If value = "" Then
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = DBNull.Value
            Else
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = value
            End If

            appendFieldName(fieldName)
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
        End Try
    End Sub

    Public Sub SetInt(ByVal fieldName As String, ByVal value As Integer)
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、SetInt()不可")
                Stop
                Exit Sub
            End If
        End If

        Try

            ' The value is stored as text and DataTable converts it to the column type; a
            ' conversion failure is caught below and shows a message.
            If isNullInt(value) Then
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = DBNull.Value
            Else
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = CStr(value)
            End If

            appendFieldName(fieldName)
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
        End Try
    End Sub
    Public Sub SetLong(ByVal fieldName As String, ByVal value As Integer)
        Call SetInt(fieldName, value)
    End Sub
    Public Sub SetBoolean(ByVal fieldName As String, ByVal value As Boolean)
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、SetBoolean()不可")
                Stop
                Exit Sub
            End If
        End If

        Try

            ' True is stored as "1" and False as NULL, which GetBoolean reads back as True and
            ' False.
            If value = True Then
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = "1"
            Else
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = DBNull.Value
            End If

            appendFieldName(fieldName)
        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
        End Try
    End Sub
    Public Sub SetDate(ByVal fieldName As String, ByVal value As Date)
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、SetDate()不可")
                Stop
                Exit Sub
            End If
        End If

        Try
            ' A date that isNullDate accepts becomes NULL; any other date is stored as the text
            ' d日付関係.西暦YMDHMS produces.
            If isNullDate(value) Then
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = DBNull.Value
            Else
                Me.dset.Tables(0).Rows(Me.mCurRecord)(fieldName) = d日付関係.西暦YMDHMS(value)
            End If
            appendFieldName(fieldName)


        Catch ex As Exception
            Select Case MsgBox("データベース関連のエラーです(" & Me.mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
                Case vbOK
            End Select
            If _IsDebug() Then
                Stop
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes pending dset changes in three passes: UPDATEs for modified rows, then the queued
    ''' DELETEs, then INSERTs for added rows. It then accepts the changes and keeps the cursor on
    ''' the same row.
    ''' </summary>
    Public Sub Update()
        Me.GuidKey = ""

        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、Update()不可")
                Stop
                Exit Sub
            End If
        End If

        Dim fieldName As String
        Dim userName As String
        Dim sql1 As New StringBuilder
        Dim sql2 As New StringBuilder
        Dim vStr As String
        Dim iRec As Integer
        Dim iFld As Integer
        Dim isDataSetUpdate As Boolean
        Dim params As List(Of SqlParameter)
        Dim updates As New List(Of KeyValuePair(Of String, List(Of SqlParameter)))
        Dim inserts As New List(Of KeyValuePair(Of String, List(Of SqlParameter)))

        If mRecordCount = 0 Then
            Exit Sub
        End If

        ' Builds every statement first and runs them only afterwards, so the stamp values set here
        ' are part of the row values sent.
        For iRec = 0 To mRecordCount - 1
            If Me.dset.Tables(0).Rows(iRec).RowState = DataRowState.Modified Then
                fieldName = "レコード更新情報"
                appendFieldName(fieldName)
                dset.Tables(0).Rows(iRec).Item(fieldName) = EditUpdateInf()

                If LoginUser = "" Then
                    userName = String.Format("{0}\Public User", ClientPCName)
                Else
                    userName = String.Format("{0}\{1}", ClientPCName, LoginUser)
                End If
                fieldName = "更新ユーザー情報"
                appendFieldName(fieldName)
                dset.Tables(0).Rows(iRec).Item(fieldName) = userName

                sql1 = New StringBuilder
                params = New List(Of SqlParameter)
                sql1.Append(String.Format("Update [{0}] Set ", mTableName))
                For iFld = 0 To mUpdateFieldList.Count - 1
                    If iFld > 0 Then
                        sql1.Append(",")
                    End If
                    ' NULL is written literally and every other value becomes a parameter.
                    ' Example: fields A (NULL) and B give "[A] = NULL,[B] = @p0", and the key then
                    ' takes @p1.
                    If IsDBNull(dset.Tables(0).Rows(iRec).Item(mUpdateFieldList(iFld))) Then
                        vStr = "NULL"
                    Else
                        vStr = addParameter(params, s文字関係.EncodeChar(dset.Tables(0).Rows(iRec).Item(mUpdateFieldList(iFld)).ToString))
                    End If
                    sql1.Append(String.Format("[{0}] = {1}", mUpdateFieldList(iFld), vStr))
                Next
                ' The row is found by its 更新キー, so a row loaded without that column cannot be
                ' updated.
                sql1.Append(String.Format(" Where [{0}] = {1}", Me.mUniqueKeyName, addParameter(params, dset.Tables(0).Rows(iRec).Item(mUniqueKeyName).ToString)))
                sql1.Append(";")
                updates.Add(New KeyValuePair(Of String, List(Of SqlParameter))(sql1.ToString, params))
            ElseIf Me.dset.Tables(0).Rows(iRec).RowState = DataRowState.Deleted Then
                '削除だったときの処理は、下で実施される。
            ElseIf Me.dset.Tables(0).Rows(iRec).RowState = DataRowState.Added Then

                ' New rows get creation and update stamps, a user stamp and a fresh GUID as 更新キー;
                ' the same column list as the UPDATE branch gives the INSERT column order.
                fieldName = "レコード作成情報"
                appendFieldName(fieldName)
                dset.Tables(0).Rows(iRec).Item(fieldName) = EditUpdateInf()

                fieldName = "レコード更新情報"
                appendFieldName(fieldName)
                dset.Tables(0).Rows(iRec).Item(fieldName) = EditUpdateInf()
                If LoginUser = "" Then
                    userName = String.Format("{0}\Public User", ClientPCName)
                Else
                    userName = String.Format("{0}\{1}", ClientPCName, LoginUser)
                End If
                fieldName = "更新ユーザー情報"
                appendFieldName(fieldName)
                dset.Tables(0).Rows(iRec).Item(fieldName) = userName
                fieldName = "更新キー"
                appendFieldName(fieldName)
                ' Each added row overwrites GuidKey, so after the loop it holds the key of the
                ' last added row.
                GuidKey = System.Guid.NewGuid.ToString
                dset.Tables(0).Rows(iRec).Item(fieldName) = GuidKey

                sql2 = New StringBuilder
                params = New List(Of SqlParameter)
                sql2.Append(String.Format("Insert Into [{0}] (", mTableName))

                'フィールド部分の書きあらわし
                For iFld = 0 To mUpdateFieldList.Count - 1
                    If iFld > 0 Then
                        sql2.Append(",")
                    End If
                    sql2.Append(String.Format("[{0}]", mUpdateFieldList(iFld)))
                Next
                sql2.Append(") Values (")
                'データここから
                For iFld = 0 To mUpdateFieldList.Count - 1
                    If iFld > 0 Then
                        sql2.Append(",")
                    End If
                    If IsDBNull(dset.Tables(0).Rows(iRec).Item(mUpdateFieldList(iFld))) Then
                        vStr = "NULL"
                    Else
                        vStr = addParameter(params, s文字関係.EncodeChar(dset.Tables(0).Rows(iRec).Item(mUpdateFieldList(iFld)).ToString))
                    End If
                    sql2.Append(vStr)
                Next
                sql2.Append(");")
                inserts.Add(New KeyValuePair(Of String, List(Of SqlParameter))(sql2.ToString, params))
            End If
        Next


        ' Tracks whether any statement ran, so AcceptChanges and the cursor fix are skipped when
        ' nothing was sent.
        isDataSetUpdate = False

        'データベースをアップデートする
        If updates.Count > 0 Then
            For Each u As KeyValuePair(Of String, List(Of SqlParameter)) In updates
                Call execSql(u.Key, u.Value, False)
            Next
            isDataSetUpdate = True
        End If

        ' The DELETEs queued by PhysicalDelete run as one batch through ExecCmd.
        If Me.deleteSqlText.Length > 0 Then
            Call ExecCmd(Me.deleteSqlText.ToString)
            isDataSetUpdate = True
        End If

        If inserts.Count > 0 Then
            ' execSql clears GuidKey on every call, so the new key is saved before the INSERTs and
            ' restored afterwards for the caller.
            vStr = Me.GuidKey '安全のため
            For Each ins As KeyValuePair(Of String, List(Of SqlParameter)) In inserts
                Call execSql(ins.Key, ins.Value, False)
            Next
            Me.GuidKey = vStr
            isDataSetUpdate = True
        End If

        If isDataSetUpdate Then
            ' AcceptChanges removes Deleted rows, so the cursor is moved back once for each
            ' deleted row before it. Example: cursor 3 with rows 0 and 2 deleted gives cursor 1,
            ' the same row.
            For iRec = mCurRecord - 1 To 0 Step -1
                If dset.Tables(0).Rows(iRec).RowState = DataRowState.Deleted Then
                    mCurRecord -= 1
                End If
            Next
            dset.AcceptChanges()
            mRecordCount = dset.Tables(0).Rows.Count
            If mCurRecord >= mRecordCount Then
                mEOF = True
            End If
        End If

        Me.deleteSqlText = New StringBuilder


    End Sub
    ''' <summary>
    ''' Adds a field once, comparing names without regard to case; the list order becomes the order
    ''' of the SET and INSERT columns.
    ''' </summary>
    Private Sub appendFieldName(ByVal fieldName As String)
        For Each a As String In mUpdateFieldList
            If a.ToUpper = fieldName.ToUpper Then
                Exit Sub
            End If
        Next
        mUpdateFieldList.Add(fieldName)

    End Sub

    Private Function addParameter(ByVal params As List(Of SqlParameter), ByVal value As String) As String
        Dim name As String = "@p" & params.Count
        params.Add(New SqlParameter(name, value))
        Return name
    End Function


    ''' <summary>
    ''' Adds a blank row in state Added and moves the cursor onto it; EOF is not changed here.
    ''' </summary>
    Public Sub Append()
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、Append()不可")
                Stop
                Exit Sub
            End If
        End If
        Dim row As DataRow = Me.dset.Tables(0).NewRow
        Me.dset.Tables(0).Rows.Add(row)
        mRecordCount += 1
        mCurRecord = mRecordCount - 1
    End Sub


    ''' <summary>
    ''' Marks the row only by setting レコード削除情報 through SetString with the value d日付関係.西暦YMDHMS gives
    ''' for Nothing; the row stays in the table and is written by Update as a modification.
    ''' </summary>
    Public Sub Delete()
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、Delete()不可")
                Stop
                Exit Sub
            End If
        End If
        Me.SetString("レコード削除情報", d日付関係.西暦YMDHMS(Nothing))
    End Sub
    ''' <summary>
    ''' Queues a DELETE keyed by 更新キー and marks the row Deleted; Update sends the queue. Quotes are
    ''' doubled. Example: O'B becomes 'O''B'.
    ''' </summary>
    Public Sub PhysicalDelete()
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、PhysicalDelete()不可")
                Stop
                Exit Sub
            End If
        End If
        Me.deleteSqlText.Append(String.Format("Delete From [{0}] Where [{1}] = '{2}'", mTableName, mUniqueKeyName, Replace(dset.Tables(0).Rows(mCurRecord).Item(mUniqueKeyName).ToString, "'", "''")))
        Me.deleteSqlText.Append(";")
        Me.dset.Tables(0).Rows(Me.mCurRecord).Delete()
    End Sub

    ''' <summary>
    ''' Does nothing without an open connection. It creates the shared command that GetRs in update
    ''' mode, UpdateDs and execSql use while isUnderTransactionProcess is True.
    ''' </summary>
    Public Sub BeginTransaction()
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、BeginTransaction()不可")
                Stop
                Exit Sub
            End If
        End If
        If con IsNot Nothing Then
            If dr IsNot Nothing Then
                dr.Close()
            End If
            sqlTransaction = con.BeginTransaction
            cmdWithTransaction = New SqlCommand
            cmdWithTransaction.CommandType = CommandType.Text
            cmdWithTransaction.Transaction = sqlTransaction
            Me.isUnderTransactionProcess = True

            ' This runs a GetRs, which replaces any rows already loaded, so the rows to edit must
            ' be loaded after BeginTransaction.
            Call setDataBaseDate()
        End If
    End Sub
    ''' <summary>
    ''' Commits, then clears the transaction fields through ErrResetTransaction; a second call finds
    ''' sqlTransaction empty and returns.
    ''' </summary>
    Public Sub CommitTransaction()
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、CommitTransaction()不可")
                Stop
                Exit Sub
            End If
        End If

        If sqlTransaction IsNot Nothing Then
            sqlTransaction.Commit()
        Else
            '既にリセットされている場合は何もしない
            Exit Sub
        End If


        ErrResetTransaction()


    End Sub

    ''' <summary>
    ''' Drops the references without committing or rolling back, for use when error handling has
    ''' already ended the transaction.
    ''' </summary>
    Public Sub ErrResetTransaction()
        'エラー処理などで既に強制リセットされたトランザクションは
        '何もしない
        If sqlTransaction IsNot Nothing Then
            sqlTransaction = Nothing
            Me.cmdWithTransaction = Nothing
            Me.isUnderTransactionProcess = False
        End If
    End Sub

    ''' <summary>
    ''' Rolls back and clears the same three fields that ErrResetTransaction clears.
    ''' </summary>
    Public Sub RollbackTransaction()
        If Me.Is更新モード = False Then
            If _IsDebug() Then
                MsgBox("参照モードでは、RollbackTransaction()不可")
                Stop
                Exit Sub
            End If
        End If
        If sqlTransaction IsNot Nothing Then
            sqlTransaction.Rollback()
            sqlTransaction = Nothing
            Me.cmdWithTransaction = Nothing
            Me.isUnderTransactionProcess = False
        End If
    End Sub

    ''' <summary>
    ''' Formats mObjDate, the server time from the last setDataBaseDate, so stamps follow the
    ''' database clock rather than the client clock.
    ''' </summary>
    Public Function EditUpdateInf() As String
        Return d日付関係.西暦YMDHMS(mObjDate)

    End Function

    ''' <summary>
    ''' Reads GetDate() on the server through the normal GetRs path, inside the transaction when one
    ''' is active, and stores it in mObjDate.
    ''' </summary>
    Private Sub setDataBaseDate()
        Call GetRs("Select GetDate() as DateStr")
        mObjDate = GetDate("DateStr")
    End Sub

    ''' <summary>
    ''' Uses its own connection built from the ini settings, separate from con. Column 2 of
    ''' INFORMATION_SCHEMA.TABLES is TABLE_NAME, and names are upper-cased.
    ''' </summary>
    Public Function GetTableList() As String()
        ' s starts empty so that an empty table list still returns an array.
        Dim s(-1) As String
        Dim dt As DataTable
        Dim dr As DataRow

        Dim i As Integer

        Dim myDs As String = IniFc.GetString("MSEE", "ds")
        If myDs = "" Then
            myDs = My.Computer.Name
        End If
        Dim connectionString As String = String.Format("data source={0}\{1};initial catalog={2};user id=sa;password={3};", _
                                                        myDs, _
                                                        IniFc.GetString("MSEE", "Instance"), _
                                                        IniFc.GetString("MSEE", "db"), _
                                                        "YOUR_DB_PASSWORD")

        Dim cn As New SqlConnection(connectionString)
        cn.Open()
        dt = New DataTable
        Call New SqlDataAdapter("SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_NAME", cn).Fill(dt)

        'ADDでもいい気がするが
        'とにもかくにも配列を初期化
        cn.Close()
        ' The array gets Count + 1 slots and i is incremented before each store, so element 0
        ' stays Nothing and the names fill 1 to Count.
        ReDim s(dt.Rows.Count)
        i = 0
        For Each dr In dt.Rows
            i += 1
            s(i) = dr(2).ToString.ToUpper
        Next

        Return s

    End Function

    ''' <summary>
    ''' Returns the cached column names for the table, or Nothing when position 1 has no column.
    ''' Element 0 comes from the placeholder and is Nothing, so real names start at index 1.
    ''' </summary>
    Public Function GetColumnList(ByVal tblName As String) As String()

        Dim s() As String

        Dim colName As String = ""
        Dim colType As String = ""
        Dim i As Integer
        i = 0
        ' The call with position 1 fills mColListTableInf as a side effect; the column type and
        ' length it returns are not used.
        GetColInf(tblName, 1, colName, colType, i)
        If colName = "" Then
            Return Nothing  'ご指定の カラムはありません。
        End If
        ReDim s(mColListTableInf.cols.Length - 1)

        For i = 0 To mColListTableInf.cols.Length - 1
            s(i) = mColListTableInf.cols(i).colName
        Next

        GetColumnList = s

    End Function

    ''' <summary>
    ''' With colIndex greater than 0 it returns the column at that position; otherwise colName is
    ''' the input and the type and length of that name are returned. The lookups run GetRs,
    ''' replacing the current result.
    ''' </summary>
    Public Sub GetColInf(ByVal tableName As String, ByVal colIndex As Integer, ByRef colName As String, ByRef colType As String, ByRef colLen As Integer)

        If colIndex > 0 Then
            colName = ""
        End If
        colType = ""
        colLen = 0

        ' The cache holds one table, and the name comparison is case-sensitive, so switching
        ' tables or changing the case of the name reloads it.
        If mColListTableInf.TableName Is Nothing OrElse mColListTableInf.TableName <> tableName Then

            mColListTableInf.TableName = tableName
            mColListTableInf.cols = New mSchema.SCHEMA_COLS(0) {}
            'userテーブルを確認
            GetRs(String.Format("Select * From sysobjects Where xtype = 'U' And name = '{0}'", Replace(tableName, "'", "''")))
            If Not EOF Then
                Dim id As String = GetString("id")

                GetRs(String.Format("Select * From syscolumns Where id = '{0}'", id))
                While Not EOF
                    ' Grows the array by one for each column, so the first real column lands at
                    ' index 1, after the placeholder.
                    ReDim Preserve mColListTableInf.cols(UBound(mColListTableInf.cols) + 1)
                    mColListTableInf.cols(UBound(mColListTableInf.cols)).colName = GetString("name")
                    ' Only xtype values 167, 56, 61 and 36 get a type name, and only the 167 case
                    ' records a length; any other value shows a message and leaves the type empty.
                    If GetInt("xtype") = 167 Then
                        mColListTableInf.cols(UBound(mColListTableInf.cols)).colType = "varchar"

                        mColListTableInf.cols(UBound(mColListTableInf.cols)).colLen = GetInt("length")

                    ElseIf GetInt("xtype") = 56 Then
                        mColListTableInf.cols(UBound(mColListTableInf.cols)).colType = "int"
                    ElseIf GetInt("xtype") = 61 Then
                        mColListTableInf.cols(UBound(mColListTableInf.cols)).colType = "datetime"
                    ElseIf GetInt("xtype") = 36 Then
                        mColListTableInf.cols(UBound(mColListTableInf.cols)).colType = "uniqueidentifier"

                    Else
                        MsgBox("カラム定義が認識できません。 - " & GetInt("xtype"))
                    End If 'XTypeあたらしいものが出てきました

                    MoveNext()
                End While
            End If
        End If

        '既にキャッシュされていた
        If 0 < colIndex And colIndex <= UBound(mColListTableInf.cols) Then
            ' Index 0 is never matched because of the lower bound, so the placeholder is never
            ' returned by position.
            colName = mColListTableInf.cols(colIndex).colName
            colType = mColListTableInf.cols(colIndex).colType
            colLen = mColListTableInf.cols(colIndex).colLen

        Else
            For Each objCol As mSchema.SCHEMA_COLS In mColListTableInf.cols

                ' Skips the placeholder entry, whose name is Nothing, during the search by name.
                If objCol.colName Is Nothing Then Continue For

                If objCol.colName.ToUpper = colName.ToUpper Then
                    colType = objCol.colType
                    colLen = objCol.colLen
                    Exit Sub
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Logs the statement and the extra text, shows a message and then shuts the program down;
    ''' callers do not get control back.
    ''' </summary>
    Public Sub ErrorStop(ByVal stmt As String, Optional ByVal extraInfo As String = "")
        Dim msg As String

        msg = "予期せぬエラーが発生しました。終了します。" & vbCr
        'logファイル出力
        PropLog.SqlLogPut(msg & stmt & extraInfo, True)

        msg = msg & stmt
        If _IsDebug() Then
            Dim i As Integer = 1
            ' In debug runs the extra text is shown starting at the first occurrence of the
            ' executable name, or in full when that name is absent.
            If InStr(extraInfo, aシステム関係.実行時のEXE名()) > 0 Then
                i = InStr(extraInfo, aシステム関係.実行時のEXE名())
            End If
            MsgBox(msg & vbCr & vbCr & Mid(extraInfo, i))
            Stop
        Else
            MsgBox(msg)
        End If
        aシステム関係.強制終了()

    End Sub

#Region " IDisposable Support "
    ''' <summary>
    ''' Set after the first Dispose so that later calls skip closing the reader and connection.
    ''' </summary>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Closes the reader and the connection whether or not disposing is True, and only on the
        ' first call.
        If Not Me.disposedValue Then
            If disposing Then
            End If

            If dr IsNot Nothing Then
                dr.Close()
            End If
            If con IsNot Nothing Then
                con.Close()
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' No finalizer is declared in this class, so this call has nothing to suppress here.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
