' Wraps one ADO.NET connection behind a recordset-style cursor, built from a provider factory
' chosen in settings, so the same calls run against SQL Server or SQL Server CE. Each instance is
' fixed at construction to read mode, where GetRs streams rows through a DataReader, or update
' mode, where GetRs fills a DataSet that the Set methods edit and Update turns into literal
' UPDATE, DELETE and INSERT text. Field getters, MoveNext and EOF read whichever source the last
' fetch produced, so any later GetRs replaces the caller's current rows, including the ones run
' inside setDataBaseDate and GetColInf. BeginTransaction sets the shared Isロック中 flag, and while it
' is set update-mode commands reuse one transaction-bound command until commit or rollback.
Imports Common = System.Data.Common
Imports System.Text.RegularExpressions

Public Class cAdo
    Implements IDisposable

    ''' <summary>
    ''' Shared by every instance and used for every connection, command and adapter made here; it is
    ''' set by the shared constructor and replaced whenever InitializeFactory runs again.
    ''' </summary>
    Private Shared mFactory As Common.DbProviderFactory

    ''' <summary>
    ''' True when the configured provider invariant name starts with System.Data.SqlServerCe,
    ''' compared case-insensitively; GetRs, GetTableList and GetColumnList branch on it.
    ''' </summary>
    Public Shared Property IsCe As Boolean

    ''' <summary>
    ''' Runs once before any member of cAdo is first used, so mFactory and IsCe are ready before the
    ''' first connection string is built.
    ''' </summary>
    Shared Sub New()
        InitializeFactory()
    End Sub

    ''' <summary>
    ''' Friend so it can be rerun after My.Settings.DbProvider changes; connections created before
    ''' the rerun keep the provider they were made with, while later ones use the new factory.
    ''' </summary>
    Friend Shared Sub InitializeFactory()
        Dim dbProvider As String = My.Settings.DbProvider
        mFactory = Common.DbProviderFactories.GetFactory(dbProvider)
        IsCe = dbProvider.StartsWith("System.Data.SqlServerCe", StringComparison.OrdinalIgnoreCase)
    End Sub
    ''' <summary>
    ''' Read only by the CE branch of makeConnectionString, which builds the whole connection string
    ''' from this path alone, so it has to be set before the first OpenAdo when IsCe is True.
    ''' </summary>
    Friend Shared Property CeSdfPath As String

    ''' <summary>
    ''' Returns an unopened connection from the shared factory; opening and closing stay with the
    ''' caller.
    ''' </summary>
    Private Shared Function SqlConnection(connectionString As String) As Common.DbConnection
        Dim connection = mFactory.CreateConnection()
        connection.ConnectionString = connectionString
        Return connection
    End Function

    ''' <summary>
    ''' Used by OpenAdo and GetDataBaseList; the command only gets text and connection, with no
    ''' timeout or parameters.
    ''' </summary>
    Private Shared Function SqlCommand(commandText As String, connection As Common.DbConnection) As Common.DbCommand
        Dim command = mFactory.CreateCommand()
        command.Connection = connection
        command.CommandText = commandText
        Return command
    End Function

    Public IsGetRs禁止中 As Boolean           'コードチェック用
    Public Is更新モード As Boolean          'new時に更新モードか設定
    ''' <summary>
    ''' Shared across instances: BeginTransaction on any instance sets it and CommitTransaction,
    ''' RollbackTransaction or ErrResetTransaction clears it, so one instance's transaction makes
    ''' read-mode instances fail check排他エラー and makes update-mode calls look for their own
    ''' cmdWithTransaction.
    ''' </summary>
    Public Shared Isロック中 As Boolean = False
    ''' <summary>
    ''' Shared as well, so while one instance is in CloseAll a disconnect of any other instance is
    ''' also not logged.
    ''' </summary>
    Public Shared IsCloseLogなし As Boolean                '接続のCloseを行っている最中(接続断のログ書き込み抑止)

    '-------------------------------------------------------
    'ADOの実体
    Public con As Common.DbConnection
    Public adapter As Common.DbDataAdapter
    ''' <summary>
    ''' Set to 1 by a successful openCon and back to 0 by conStateChange when the connection reports
    ''' Closed or Broken.
    ''' </summary>
    Private conStatusOpened As Integer
    Public ClientPCName As String = "設定未"
    Public ServerPCName As String = "設定未"
    Public ServerPCInstance As String = "設定未"
    Public DBName As String = "設定未"
    ''' <summary>
    ''' Getters, MoveNext and ExecCmd overwrite it too, so it holds the last operation, e.g.
    ''' "GetInt:Cnt" after GetRs_SelectCount reads its result.
    ''' </summary>
    Public PreviousSqlText As String = ""           'GetRsする前に、文字列の確認をしたい時に設定
    ''' <summary>
    ''' Filled at OpenAdo and refreshed by setDataBaseDate; EditUpdateInf formats this value, so row
    ''' stamps carry the server time of the last refresh, not of the moment Update runs.
    ''' </summary>
    Private mObjDate As DateTime      'サーバー側の日付
    Private mTimeOut As Integer = 0
    Private mEOF As Boolean = False
    ''' <summary>
    ''' Chooses the source for every getter and MoveNext: True after a read-mode GetRs (rows come
    ''' from dr), False after an update-mode fetch (rows come from dset at mCurRecord).
    ''' </summary>
    Private mIsDataReader As Boolean = False
    '(整理対象)SEQリード(SELECT、INSERT)
    Public dr As Common.DbDataReader
    '更新リード(SELECT、INSERT、UPDATE、DELETE)
    Public dset As DataSet
    '参照と更新
    Public sqlTransaction As Common.DbTransaction
    ''' <summary>
    ''' Created by BeginTransaction with the transaction attached; while Isロック中 is set GetRs,
    ''' ExecCmd and UpdateDs reuse it and overwrite its text, connection and parameters on each
    ''' call.
    ''' </summary>
    Public cmdWithTransaction As Common.DbCommand
    ''' <summary>
    ''' Set through UpdateStart when SetString writes, and reset to False by each update-mode fetch
    ''' or by UpdateEnd.
    ''' </summary>
    Public isUpdating As Boolean = False
    '共通
    Public GuidKey As String = ""                               '読込データの更新キー、作成データの更新キーが格納される
    ''' <summary>
    ''' Rows affected by the last ExecuteNonQuery; stays 0 when the command failed and was
    ''' continued, and after Update it reflects whichever of its statements ran last.
    ''' </summary>
    Public ExecCmd後の処理件数 As Integer = 0
    ''' <summary>
    ''' mRecordCount is the row count of dset and mCurRecord the row index that getters and setters
    ''' use; the index is valid from 0 to mRecordCount - 1 and equals mRecordCount once MoveNext has
    ''' reached EOF.
    ''' </summary>
    Private mRecordCount As Integer = 0
    Private mCurRecord As Integer = 0
    ''' <summary>
    ''' Collected case-insensitively by appendFieldName from every Set call and from the stamps
    ''' Update adds; Update uses this one list as the column list for each modified or added row, so
    ''' a field set on any row is written for all of them.
    ''' </summary>
    Private mUpdateFieldList As List(Of String)                 'GetRs_Updateでセットする、List
    '単一キー主キーのみ対応
    Private mUniqueKeyName As String
    '
    Private mTableName As String
    ''' <summary>
    ''' Appears in error messages and in the table name of the SQL built by Update and
    ''' PhysicalDelete; the GetRs_* and ExeCmd_* methods overwrite it with their table argument.
    ''' </summary>
    Public Property TableName() As String
        Get
            Return mTableName
        End Get
        Set(ByVal Value As String)
            mTableName = Value
        End Set
    End Property

    ''' <summary>
    ''' DELETE statements queued by PhysicalDelete and run by the next Update; GetRs, UpdateDs and
    ''' Update itself start a new builder, so queued deletes are dropped if another query runs
    ''' before Update.
    ''' </summary>
    Dim deleteSqlText As System.Text.StringBuilder
    ''' <summary>
    ''' Column cache for one table at a time, filled by GetColInf; slot 0 of cols is left empty and
    ''' columns are stored from index 1.
    ''' </summary>
    Private mColListTableInf As mSchema.SCHEMA_TBLS
    '==============================================================================
    'ファイル管理
    '------------------------------------------------------------------------------
    Public Shared Function utilAttachDataBase(mdfFullPath As String) As Boolean
        PropRes.SQL_DbName = ""

        '一旦、DBインスタンスにアタッチ⇒デタッチします。
        Using connection As Common.DbConnection = mFactory.CreateConnection()
            ' SQL_DbName was just cleared, so makeConnectionString takes server and database from
            ' the MSEE ini section, and the third argument selects the Server/DataBase keyword
            ' form.
            connection.ConnectionString = makeConnectionString("", "", True)
            connection.ConnectionString += String.Format("AttachDbFilename={0};", mdfFullPath)
            connection.Open()
            connection.Close()
        End Using

        PropRes.SQL_DbName = ""
        Return True
    End Function

    ''' <summary>
    ''' Opens con through openCon, reads the server time into mObjDate and returns con; on failure
    ''' it returns Nothing, and for error number 5 it also shows a message and may force an exit.
    ''' </summary>
    Public Function OpenAdo(Optional ds As String = "", Optional db As String = "") As Common.DbConnection 'sqlConnection
        On Error GoTo L0
        '管理情報
        PropDB.IsConnectionError = False

        If openCon(ds, db) = False Then
            'エラー
        Else
            ' The first query on a new connection stores the server clock, which EditUpdateInf
            ' later uses for row stamps.
            Dim cmd As Common.DbCommand = SqlCommand("Select GetDate() as DateStr", con)
            Dim dr As Common.DbDataReader = cmd.ExecuteReader
            dr.Read()
            mObjDate = CDate(dr("DateStr"))
            dr.Close()
            dr = Nothing
            ' A successful open also resets IsIgnoreConnectionError, so the ignore request covers
            ' a single open attempt.
            PropDB.IsIgnoreConnectionError = False
            Return con
        End If
' Reached either by falling through when openCon returns False or by an error in the date query;
' only error number 5 shows the message and sets IsConnectionError, every other case just returns
' Nothing.
L0:     '------------------
        If Err().Number = 5 Then
            MsgBox("サーバーに接続できなかったか、データベースが存在しません。" &
                   "- (サーバー名：" & ds & " データベース名：" & db & ")" & vbCr & vbCr &
                   "エラー要因：" & Err().Description)
            Err().Clear()
            PropDB.IsConnectionError = True
            ' With IsIgnoreConnectionError False the failure goes to fc.aシステム関係.強制終了; either way
            ' the flag is reset afterwards.
            If PropDB.IsIgnoreConnectionError = False Then fc.aシステム関係.強制終了()
            PropDB.IsIgnoreConnectionError = False
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the connection string for the configured provider; CE uses only CeSdfPath, while the
    ''' server form is assembled from the arguments or the MSEE ini keys plus an optional timeout.
    ''' </summary>
    Private Shared Function makeConnectionString(ds As String, db As String, Optional isConnectionForAttachDB As Boolean = False) As String
        If My.Settings.DbProvider.StartsWith("System.Data.SqlServerCe") Then
            Dim sc As Common.DbConnectionStringBuilder = mFactory.CreateConnectionStringBuilder()
            sc("DataSource") = CeSdfPath
            Return sc.ToString()
        Else
            '共通データベースの設定
            If PropRes.SQL_DbName = "" Or "" = ds Or "" = db Then
                ' iniファイルから、接続するサーバー情報を取得
                ds = fc.IniFc.GetString("MSEE", "ds")
                If ds = "" Then
                    ds = My.Computer.Name.ToUpper '大文字にして渡さないとADOがコネクト出来ない
                End If
                ds = String.Format("{0}\{1}", ds, fc.IniFc.GetString("MSEE", "instance"))
                db = fc.IniFc.GetString("MSEE", "db")
            End If

            Dim connectionString As String = ""
            ' The timeout key, when configured, is placed before the server and database keys.
            If "" <> fc.IniFc.GetString("MSEE", "タイムアウト秒数") Then
                connectionString = connectionString & "Connection Timeout=" & fc.IniFc.GetString("MSEE", "タイムアウト秒数") & ";"
            End If
            ' The attach path asks for the Server/DataBase keywords, a normal open asks for Data
            ' Source/Initial Catalog; in both the names are upper-cased.
            If isConnectionForAttachDB Then
                connectionString = connectionString & String.Format("Server={0};DataBase={1};user id=sa;password={2};", UCase(ds), UCase(db), "YOUR_SA_PASSWORD")
            Else
                connectionString = connectionString & String.Format("Data Source={0};Initial Catalog={1};user id=sa;password={2};", UCase(ds), UCase(db), "YOUR_SA_PASSWORD")
            End If
            Return connectionString
        End If
    End Function

    ''' <summary>
    ''' Opens con and records client, server and instance names; it returns True on success and
    ''' False after at most two attempts.
    ''' </summary>
    Private Function openCon(ds As String, db As String) As Boolean
        '管理情報
        ClientPCName = ""
        ServerPCName = ""
        ServerPCInstance = ""
        'エラートラップ
        On Error Resume Next
        Dim errWait As Boolean
        Do
            Dim connectionString As String = cAdo.makeConnectionString(ds, db)

            ' Only when connection errors are being ignored is a login timeout from PropIni
            ' appended after the one makeConnectionString may already have added.
            If PropDB.IsIgnoreConnectionError Then
                ' iniファイルから、接続するログイン タイムアウト秒数を取得
                Dim nLoginTimeOut As Integer = PropIni.IniLoginTimeOut
                If nLoginTimeOut <> 0 Then
                    connectionString = connectionString & "Connection Timeout=" & nLoginTimeOut & ";"
                Else
                    PropIni.IniLoginTimeOut = 0
                End If
            End If

            '接続
            con = cAdo.SqlConnection(connectionString)
            ' Each attempt creates a new connection and subscribes conStateChange before opening,
            ' so any later close or break of it is logged.
            AddHandler con.StateChange, AddressOf conStateChange
            con.Open()
            If 0 = Err().Number Then
                ClientPCName = My.Computer.Name.ToUpper
                ServerPCName = UCase(con.DataSource)
                ' Splits the data source at the backslash, e.g. PC1\SQLEXPRESS gives ServerPCName
                ' PC1 and ServerPCInstance SQLEXPRESS; without a backslash the instance stays
                ' empty.
                If InStr(ServerPCName, "\") > 0 Then
                    ServerPCInstance = Mid(ServerPCName, InStr(ServerPCName, "\") + 1)
                    ServerPCName = Mid(ServerPCName, 1, InStr(ServerPCName, "\") - 1)
                End If

                DBName = con.Database
                conStatusOpened = 1
                Return True
            ElseIf 0 <> Err().Number Then
                Debug.Print(Err().Description)
            End If

            ' Only error 5 whose description contains 時間切れ is retried, and only once because
            ' errWait is set; every other failure, or a second timeout, returns False.
            If (5 = Err().Number) And (0 < InStr(Err().Description, "時間切れ")) And (False = errWait) Then
                errWait = True : Err().Clear() '２回目のみ待ってもう一度
            Else
                Return False
            End If
        Loop
    End Function

    ''' <summary>
    ''' Handles StateChange of con; on Closed or Broken it writes a log line labelled by which of
    ''' the fc instances this object is and marks conStatusOpened as 0.
    ''' </summary>
    Private Sub conStateChange(sender As Object, e As StateChangeEventArgs)
        Dim opt As String
        Debug.Print("ConStateChange: New=" & e.CurrentState.ToString & " Old=" & e.OriginalState.ToString)
        If System.Data.ConnectionState.Closed = e.CurrentState OrElse System.Data.ConnectionState.Broken = e.CurrentState Then
            '外部から勝手にコネクションをクローズされた場合ログ書き込み
            opt = "(?)"
            If Me.Equals(fc.AdoObj_Seq) Then
                opt = "[読込]"
            ElseIf Me.Equals(fc.__キャッシュ読込み専用_AdoObj) Then
                opt = "[c読込]"
            ElseIf Me.Equals(fc.AdoObj_Upd) Then
                opt = "(更新)"
            End If
            ' CloseAll sets IsCloseLogなし around its own close, so only closes it did not start
            ' reach the log.
            If Not cAdo.IsCloseLogなし Then PropLog.WriteTextLog("*Info* " & opt & "cAdo:SQL Server のコネクションが切断されました")
            conStatusOpened = 0
        End If
    End Sub

    ''' <summary>
    ''' Closes only the reader; the connection stays open for the next GetRs or ExecCmd, and
    ''' CloseAll is the method that releases it.
    ''' </summary>
    Public Sub Close()
        If dr IsNot Nothing Then
            If dr.IsClosed = False Then dr.Close()
            dr = Nothing
        End If
        If con IsNot Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' Releases every resource in turn: reader first through Close, then dataset, transaction,
    ''' transaction command and adapter, and finally the connection itself.
    ''' </summary>
    Public Sub CloseAll()
        Me.Close()
        If dset IsNot Nothing Then dset.Dispose() : dset = Nothing
        '参照
        If sqlTransaction IsNot Nothing Then sqlTransaction.Dispose() : sqlTransaction = Nothing
        If cmdWithTransaction IsNot Nothing Then cmdWithTransaction.Dispose() : cmdWithTransaction = Nothing
        '更新
        If adapter IsNot Nothing Then adapter.Dispose() : adapter = Nothing
        '管理情報
        If con IsNot Nothing Then
            ' Suppresses the disconnect log that conStateChange would write for this intended
            ' close, and is reset once con is gone.
            IsCloseLogなし = True
            con.Close()
            Dim c As System.Data.SqlClient.SqlConnection = TryCast(con, System.Data.SqlClient.SqlConnection)
            ' For SqlClient connections ClearPool also discards the pooled physical connections,
            ' so the server session ends instead of returning to the pool.
            If c IsNot Nothing Then System.Data.SqlClient.SqlConnection.ClearPool(c)
            con.Dispose()
            con = Nothing
            IsCloseLogなし = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the cached server time; forcing a refresh runs a query through GetRs, which replaces
    ''' the current result set.
    ''' </summary>
    Public Function GetObjDate(Optional is強制で日付をサーバーから取得する As Boolean = False) As DateTime
        If is強制で日付をサーバーから取得する Then setDataBaseDate()
        Return mObjDate
    End Function

    '==============================================================================
    '更新モード、ロックモード
    Public Function GetRs_SelectCount(iテーブル名 As String, Optional i検索条件 As String = "", Optional iソート条件 As String = "",
                                      Optional is削除済みも対象 As Boolean = False) As Integer

        ' Counts rows of the table that match the condition, using the same WHERE prefix as the
        ' other selects, and returns 0 when the query yields no row.
        Dim SQL As String

        check排他エラー()

        mTableName = iテーブル名
        ' With no condition the filter becomes [更新キー] Is Not Null, so the text always follows the
        ' WHERE prefix.
        If "" = i検索条件 Then i検索条件 = " [更新キー] Is Not Null"
        If "" <> iソート条件 Then
            If LCase("order") <> LCase(Mid(Trim(iソート条件), 1, 5)) Then
                iソート条件 = "Order By " & iソート条件
            End If
        End If

        ' The prefix comes from mAdo.AdoMakeSqlWhere unless is削除済みも対象 is True, in which case it is
        ' a bare " Where " and the condition alone filters.
        Dim sql削除無し As String = mAdo.AdoMakeSqlWhere("", False) : If is削除済みも対象 = True Then sql削除無し = " Where "
        SQL = String.Format("Select Count(*) As Cnt From [{0}] {1} {2}", iテーブル名, sql削除無し, i検索条件, iソート条件)

        Me.GetRs(SQL)
        If Me.EOF Then
            Return 0
        Else
            Return GetInt("Cnt")
        End If

    End Function

    ''' <summary>
    ''' With a table name it selects every column through the WHERE prefix; with an empty table name
    ''' the condition argument is run as the complete SQL text.
    ''' </summary>
    Public Sub GetRs_SelectAll(iテーブル名 As String, Optional i検索条件 As String = "", Optional iソート条件 As String = "")
        Dim SQL As String

        check排他エラー()

        mTableName = iテーブル名
        If "" = iテーブル名 Then
            GetRs(i検索条件)
        Else
            If "" = i検索条件 Then i検索条件 = " [更新キー] Is Not Null"
            ' Sort text not starting with "order" (case-insensitive) gets the keyword added, e.g.
            ' "名前 desc" becomes "Order By 名前 desc".
            If "" <> iソート条件 Then
                If LCase("order") <> LCase(Mid(Trim(iソート条件), 1, 5)) Then
                    iソート条件 = "Order By " & iソート条件
                End If
            End If
            SQL = String.Format("Select * From [{0}] {1} {2} {3}", iテーブル名, mAdo.AdoMakeSqlWhere("", False), i検索条件, iソート条件)
            GetRs(SQL)
        End If
    End Sub

    ''' <summary>
    ''' Deletes through ExecCmd, so the update-mode rule and error handling of ExecCmd apply; the
    ''' condition is appended as given after the WHERE prefix.
    ''' </summary>
    Public Sub ExeCmd_Delete(iテーブル名 As String, i検索条件 As String)
        mTableName = iテーブル名
        Dim SQL As String = String.Format("Delete [{0}] {1} {2}", iテーブル名, mAdo.AdoMakeSqlWhere("", False), i検索条件)
        ExecCmd(SQL)
    End Sub


    '----------------------------------------------------------
    Public Sub ExeCmd_Truncate(iテーブル名 As String)
        mTableName = iテーブル名
        Dim SQL As String = String.Format("Truncate Table [{0}]", mTableName)
        Me.ExecCmd(SQL)
    End Sub


    ''' <summary>
    ''' Shorthand that selects all columns for editing.
    ''' </summary>
    Public Sub GetRs_Update(pテーブル名 As String, Optional p検索条件 As String = "")
        Dim pフィールドリスト As New List(Of String)
        pフィールドリスト.Add("*")
        GetRs_Update(pフィールドリスト, pテーブル名, p検索条件)
    End Sub

    ''' <summary>
    ''' Update-mode fetch for editing: it refreshes the server time, resets the field list and key
    ''' name, and loads the rows through GetRs into dset.
    ''' </summary>
    Public Sub GetRs_Update(pフィールドリスト As List(Of String), pテーブル名 As String, p検索条件 As String)
        Const レコード更新情報 As String = "レコード更新情報"
        Const 更新キー As String = "更新キー"
        ' Runs its own GetRs to refresh mObjDate before the edit rows are loaded, so the stamps
        ' Update writes use a fresh server time; its result set is replaced a few lines later.
        setDataBaseDate()
        '管理情報
        mUpdateFieldList = New List(Of String)
        '単一キー主キーのみ対応
        mUniqueKeyName = 更新キー
        mTableName = pテーブル名
        Dim SqlText As String = ""
        '必要フィールドの追加 start
        Dim SqlTextField As New cSqlString
        Dim fsレコード作成情報 As Boolean = False
        Dim fs更新キー As Boolean = False
        Dim i As Integer
        For i = 0 To pフィールドリスト.Count - 1
            '全てのフィールド取得
            If pフィールドリスト(i) = "*" Then
                SqlTextField.Add(pフィールドリスト(i), "", ",", "")
            Else
                SqlTextField.Add(pフィールドリスト(i), "[", ",", "")
            End If
            '更新キーの存在可否
            If pフィールドリスト(i).ToUpper = 更新キー.ToUpper Then fs更新キー = True
            'レコード更新情報の存在可否
            If pフィールドリスト(i).ToString = レコード更新情報 Then fsレコード作成情報 = True
        Next
        '必要フィールドの追加
        If (1 < pフィールドリスト.Count OrElse pフィールドリスト(0) <> "*") Then
            If fsレコード作成情報 = False Then SqlTextField.Add(レコード更新情報, "[", ",", "")
            If fs更新キー = False Then SqlTextField.Add(更新キー, "[", ",", "")
        End If
        '必要フィールドの追加 end
        '検索有り無し
        Dim 又は以降 As Boolean = False
        ' An empty condition is signalled to mAdo.AdoMakeSqlWhere through the second argument.
        If p検索条件 = "" Then 又は以降 = True
        SqlText = String.Format("Select {0} From [{1}] {2} {3}", SqlTextField.Text("", True, False), pテーブル名, mAdo.AdoMakeSqlWhere("", 又は以降), p検索条件)
        GetRs(SqlText)
    End Sub

    '==============================================================================
    '排他チェック

    Private Function check排他エラー() As Boolean
        ' 結果 is 0 exactly when this instance is in read mode while the shared lock flag is set,
        ' and it is passed as the condition to fc._Assert with the message.
        Dim 結果 As Integer
        If False = Is更新モード AndAlso cAdo.Isロック中 Then
            結果 = 0
        Else
            結果 = 1
        End If
        fc._Assert(結果 <> 0, "データベースをロック中に、リードしようとしています。")
        Return False
    End Function

    '==============================================================================
    'SELECT処理

    Private mパラメータ As Object()     '次のGetRsが渡す名前と値

    ''' <summary>
    ''' Takes name/value pairs ("@名前", 値, "@名前", 値 …) that the next GetRs of this object sends as
    ''' parameters of its statement, also when GetRs is reached through GetRs_SelectAll, SelectAll or a
    ''' helper handed this object. Returns this object, so the call can go on from it.
    ''' </summary>
    Public Function パラメータ(ParamArray 名前と値() As Object) As cAdo
        ' Stores the pairs until the next GetRs, which clears them when it finishes, so they apply
        ' to one statement only; a second call before GetRs replaces the first set.
        mパラメータ = 名前と値
        Return Me
    End Function

    ''' <summary>
    ''' Same as the string overload.
    ''' </summary>
    Public Function GetRs(sqlText As Text.StringBuilder) As Common.DbDataReader
        Return GetRs(sqlText.ToString())
    End Function

    ''' <summary>
    ''' Runs a query: read mode leaves the first row loaded in dr, update mode fills dset and puts
    ''' the cursor on row 0; transport and timeout errors are retried once each before the error is
    ''' reported.
    ''' </summary>
    Public Function GetRs(sqlText As String) As Common.DbDataReader
        check排他エラー()

        'パラメータ取得
        Dim EOFチェック As Boolean
        Dim strMsg As String
        Dim wIsPrevErrorTransport As Boolean
        Dim wIsPrevErrorTimeOut As Boolean
        Dim ini_TimeOut秒数 As String = fc.IniFc.GetString("MSEE", "タイムアウト秒数")

        GuidKey = ""
        mEOF = False
        deleteSqlText = New Text.StringBuilder  '2013/07/30 DataSetを使ったInsert更新をこのInsert処理よりも先に行った後でこの処理が呼ばれたときに、処理を漏らしてしまうので削除しておく
        PreviousSqlText = sqlText
        strMsg = ""
        wIsPrevErrorTransport = False
        wIsPrevErrorTimeOut = False
L0:     '----------------------------------------------------
        EOFチェック = False

        ' A missing or closed connection is reopened before each attempt, including retries.
        If con Is Nothing OrElse con.State = ConnectionState.Closed Then
            OpenAdo()
        End If
        ' The previous reader is closed first because a connection without MARS allows only one
        ' open reader at a time.
        If dr IsNot Nothing Then
            If IsGetRs禁止中 = True Then
                Debug.Print("++++++++++++++++++++++++++++++++++++++++++++++++++++++GetRs()中に、再度GetRs()が呼ばれました")
                IsGetRs禁止中 = False
            End If
            dr.Close()
        End If

        ' Only char or varchar preceded by an opening parenthesis or whitespace are rewritten,
        ' e.g. "Convert(char(10), d)" becomes "Convert(nchar(10), d)" and " varchar(5)" becomes "
        ' nvarchar(5)"; names already starting with n are not matched.
        If IsCe Then
            '#### nchar nvarchar を使いたいので、char,varcharを入れ替える
            sqlText = Regex.Replace(sqlText, "([\(\s])char", "$1nchar")
            sqlText = Regex.Replace(sqlText, "([\(\s])varchar", "$1nvarchar")
        End If

        Try
            Dim cmd As Common.DbCommand
            If Is更新モード Then
                mIsDataReader = False
                '更新モード
                If cAdo.Isロック中 AndAlso cmdWithTransaction IsNot Nothing Then
                    cmd = cmdWithTransaction
                Else
                    cmd = mFactory.CreateCommand()
                End If

                cmd.CommandText = sqlText
                cmd.Connection = con
                cmd.CommandType = CommandType.Text
                パラメータを渡す(cmd)
                If "" <> ini_TimeOut秒数 Then
                    cmd.CommandTimeout = fc.ToInt(ini_TimeOut秒数, False)
                End If

                '参照と更新
                adapter = mFactory.CreateDataAdapter()
                adapter.SelectCommand = cmd
                dset = New DataSet
                ' Fill reads every row into memory, so RecordCount, MoveLast and the setters work
                ' on the whole result.
                adapter.Fill(dset)

                ' EOF is True when the first table is empty, and the cursor restarts at row 0 for
                ' each fetch.
                EOF = (dset.Tables(0).Rows.Count = 0)
                mRecordCount = dset.Tables(0).Rows.Count
                mCurRecord = 0
                isUpdating = False
            Else
                mIsDataReader = True
                cmd = mFactory.CreateCommand()
                cmd.Connection = con
                cmd.CommandText = sqlText
                パラメータを渡す(cmd)
                If "" <> ini_TimeOut秒数 Then
                    cmd.CommandTimeout = fc.ToInt(ini_TimeOut秒数, False)
                End If
                dr = cmd.ExecuteReader()
                If dr.IsClosed Then
                Else
                End If
                ' The first row is read at once, so getters work straight after GetRs; with two
                ' rows one MoveNext reaches the second and the next one sets EOF.
                If IsCe Then
                    mEOF = Not dr.Read
                Else
                    If dr.HasRows Then
                        Dim bl As Boolean = dr.Read
                        mEOF = False
                    Else
                        mEOF = True
                    End If
                End If
            End If

        Catch ex As System.Exception
            ' A message containing トランスポート is retried once; a second such failure keeps the
            ' message for the error report.
            If 0 < InStr(ex.Message, "トランスポート") Then
                If False = wIsPrevErrorTransport Then
                    wIsPrevErrorTransport = True
                    EOFチェック = True
                    Debug.Print("cAdo: トランスポートエラー発生 リトライ！")
                Else
                    strMsg = ex.Message
                End If
            ElseIf 0 < InStr(ex.Message, "タイムアウト") Then
                If False = wIsPrevErrorTimeOut Then
                    ' The retry timeout grows: a configured value of 0 or empty becomes 90
                    ' seconds, otherwise it triples, e.g. 30 becomes 90.
                    If 0 = fc.ToInt(ini_TimeOut秒数, False) Then
                        ini_TimeOut秒数 = "90"
                    Else
                        ini_TimeOut秒数 = CStr(fc.ToInt(ini_TimeOut秒数, False) * 3)
                    End If
                    wIsPrevErrorTimeOut = True
                    EOFチェック = True
                    Debug.Print("cAdo: タイムアウトエラー発生 リトライ！ 次は、" & ini_TimeOut秒数 & " 秒待ち")
                Else
                    strMsg = ex.Message
                End If
            Else
                strMsg = ex.Message
            End If
        End Try

        ' Jumps back to redo the whole fetch; since each error kind is retried once, a statement
        ' runs at most three times (first try, one transport retry, one timeout retry).
        If EOFチェック Then
            GoTo L0
        End If
        ' Parameters are cleared before any error is reported, so a failed statement does not pass
        ' its values to the next GetRs.
        mパラメータ = Nothing

        If "" <> strMsg Then
            fc._Exception(strMsg)
        End If
        PropLog.SqlLogPut("GetRS_Seq OK>" & sqlText, False)
        Return dr
    End Function

    'トランザクション中の共有コマンドに前の値を残さない
    Private Sub パラメータを渡す(cmd As Common.DbCommand)
        cmd.Parameters.Clear()
        If mパラメータ Is Nothing Then Return
        ' The loop stops at UBound - 1, so pairs are read from even indexes; with an odd count
        ' like 3 items only the first pair is sent and the trailing name is ignored.
        For i As Integer = 0 To UBound(mパラメータ) - 1 Step 2
            Dim p As Common.DbParameter = cmd.CreateParameter()
            p.ParameterName = CStr(mパラメータ(i))
            p.Value = If(mパラメータ(i + 1), DBNull.Value)
            cmd.Parameters.Add(p)
        Next
    End Sub

    '------------

    Public Property EOF As Boolean
        Get
            Return mEOF
        End Get
        Set(value As Boolean)
            mEOF = value
        End Set
    End Property

    '------------
    Public Sub MoveNext()
        ' Advances the cursor: the reader path reads the next row, the dataset path moves the
        ' index and sets EOF once it passes the last row.
        PreviousSqlText = "MoveNext"
        '1.共通

        '2.更新モード(NULL)

        '3.実体
        If mIsDataReader Then
            ' A closed reader marks EOF instead of letting Read throw.
            If dr IsNot Nothing Then
                If dr.IsClosed Then
                    mEOF = True
                    Exit Sub
                End If
            End If
            mEOF = Not dr.Read
        Else
            If mEOF Then
                Exit Sub
            End If
            ' With 3 rows the index goes 0, 1, 2 and the call from row 2 sets it to 3, which
            ' equals mRecordCount and sets EOF; calls after EOF do nothing.
            mCurRecord = mCurRecord + 1
            If mCurRecord >= mRecordCount Then
                mEOF = True
            End If
        End If

    End Sub

    '------------
    Public Sub MoveFirst()
        '1.共通
        If 0 = mRecordCount Then
            Exit Sub
        End If

        '2.更新モード(NULL)
        '3.実体
        mCurRecord = 0
        ' Only the dataset path can restart; a reader is forward-only, so in read mode EOF is left
        ' as it is and mRecordCount holds whatever the last dataset fetch set.
        If Not mIsDataReader Then mEOF = False
    End Sub

    '------------
    Public Sub MoveLast()
        '1.共通
        If 0 = mRecordCount Then
            ' On an empty set nothing changes; otherwise the cursor goes to the last row but EOF
            ' is left unchanged, so it stays True if MoveNext had already reached the end.
            Exit Sub
        End If
        '2.更新モード(NULL)
        '3.実体
        mCurRecord = mRecordCount - 1
    End Sub

    '------------
    Public Function GetString(fieldName As String) As String

        ' A bracketed name loses its first and last characters, e.g. "[Name]" becomes "Name",
        ' matching how GetRs_Update quotes columns.
        If "[" = Mid(fieldName, 1, 1) Then
            fieldName = Mid(fieldName, 2, Len(fieldName) - 2)
        End If

        '1.共通
        PreviousSqlText = "GetString:" & fieldName
        ' DBNull reads as an empty string, and any error (such as an unknown column) shows a
        ' message unless unit testing and also returns an empty string.
        Try
            '2.更新モード(NULL)
            '3.実体
            If mIsDataReader Then
                '３．実体(読込)
                If IsDBNull(dr(fieldName)) Then
                    Return ""
                Else
                    Return dr(fieldName).ToString
                End If
            Else
                '3.実体(更新)
                If IsDBNull(dset.Tables(0).Rows(mCurRecord).Item(fieldName)) Then
                    Return ""
                Else
                    Return dset.Tables(0).Rows(mCurRecord).Item(fieldName).ToString
                End If
            End If

        Catch ex As Exception
            If Not fc.IsUnitTesting Then
                MsgBox("データベース関連のエラーです(" & mTableName & " [" & fieldName & "] フィールド読込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
                If fc._IsDebug Then
                    Stop
                End If
            End If
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reads like GetString but passes the value through fc.s文字関係.DecodeChar, and does not strip
    ''' brackets from the field name.
    ''' </summary>
    Public Function GetDecodeString(fieldName As String) As String
        'DBの文字を変換して返す
        '1.共通
        PreviousSqlText = "GetString:" & fieldName
        Try
            '2.更新モード(NULL)
            '3.実体
            If mIsDataReader Then
                '３．実体(読込)
                If IsDBNull(dr(fieldName)) Then
                    Return ""
                Else
                    Return fc.s文字関係.DecodeChar(dr(fieldName).ToString, True)
                End If
            Else
                '3.実体(更新)
                If IsDBNull(dset.Tables(0).Rows(mCurRecord).Item(fieldName)) Then
                    Return ""
                Else
                    Return fc.s文字関係.DecodeChar(dset.Tables(0).Rows(mCurRecord).Item(fieldName).ToString, True)
                End If
            End If
        Catch ex As Exception
            If Not fc.IsUnitTesting Then
                MsgBox("データベース関連のエラーです(" & mTableName & " [" & fieldName & "] フィールド読込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
                If fc._IsDebug Then
                    Stop
                End If
            End If
            Return ""
        End Try
    End Function


    '------------
    Public Function GetInt(fieldName As String) As Integer

        If "[" = Mid(fieldName, 1, 1) Then
            fieldName = Mid(fieldName, 2, Len(fieldName) - 2)
        End If

        '1.共通
        PreviousSqlText = "GetInt:" & fieldName
        ' Both null and failed reads return Integer.MinValue, so callers cannot tell an empty
        ' column from an error by the result; the reader path detects null through the empty
        ' ToString of DBNull.
        Try
            '2.更新モード(NULL)
            '3.実体
            If mIsDataReader Then
                '３．実体(読込)
                If "" = dr(fieldName).ToString Then
                    Return Integer.MinValue
                End If
                Return fc.ToInt(dr(fieldName).ToString, True)
            Else
                '3.実体(更新)
                If IsDBNull(dset.Tables(0).Rows(mCurRecord).Item(fieldName)) Then
                    Return Integer.MinValue
                End If
                Return fc.ToInt(dset.Tables(0).Rows(mCurRecord).Item(fieldName).ToString, True)
            End If
        Catch ex As Exception
            If Not fc.IsUnitTesting Then
                MsgBox("データベース関連のエラーです(" & mTableName & " [" & fieldName & "] フィールド読込み) - " & ex.Message & vbCr & vbCr &
                     fc.aシステム関係.Editスタックトレース(ex.StackTrace))
                If fc._IsDebug Then
                    Stop
                End If
            End If
            Return Integer.MinValue
        End Try
    End Function

    '------------
    Public Function GetLong(fieldName As String) As Integer
        ' Long型対応
        Return GetInt(fieldName)
    End Function

    '------------
    Public Function GetBoolean(fieldName As String) As Boolean

        If "[" = Mid(fieldName, 1, 1) Then
            fieldName = Mid(fieldName, 2, Len(fieldName) - 2)
        End If

        '1.共通
        PreviousSqlText = "GetBoolean:" & fieldName
        ' A value is True for 2.あり, 2.該当, 1, or any text whose first character is Y or y, e.g.
        ' "yes" is True and "0" or DBNull is False.
        Try
            '3.実体

            If mIsDataReader Then
                '３．実体(読込)
                If IsDBNull(dr(fieldName)) Then
                    Return False
                End If
                Dim tmp的中 As String = dr(fieldName).ToString
                If "2.あり" = tmp的中 OrElse "2.該当" = tmp的中 OrElse "1" = tmp的中 OrElse Mid(tmp的中.ToUpper, 1, 1) = "Y" Then
                    Return True
                End If
                Return False
            Else
                '3.実体(更新)
                If IsDBNull(dset.Tables(0).Rows(mCurRecord).Item(fieldName)) Then
                    Return False
                End If
                Dim tmp = dset.Tables(0).Rows(mCurRecord).Item(fieldName).ToString
                If "2.あり" = tmp OrElse "2.該当" = tmp OrElse "1" = tmp OrElse Mid(tmp.ToUpper, 1, 1) = "Y" Then
                    Return True
                End If
                Return False
            End If
        Catch ex As Exception
            If Not fc.IsUnitTesting Then
                ' Unlike the other getters, an error here goes to fc._Exception and then Stop
                ' outside unit tests.
                fc._Exception("データベース関連のエラーです(" & mTableName & " [" & fieldName & "] フィールド読込み) - " & ex.Message)
                Stop
            End If
            Return False
        End Try
    End Function

    '------------
    Public Function GetDate(fieldName As String) As Date

        If "[" = Mid(fieldName, 1, 1) Then
            fieldName = Mid(fieldName, 2, Len(fieldName) - 2)
        End If

        '1.共通
        PreviousSqlText = "GetDate:" & fieldName
        ' Null returns Nothing, which is DateTime.MinValue; values are parsed from their string
        ' form with CDate, so parsing follows the current culture.
        Try
            '2.更新モード(NULL)
            '3.実体
            If mIsDataReader Then
                '３．実体(読込)
                If "" = dr(fieldName).ToString Then
                    Return Nothing
                End If
                Return CDate(dr(fieldName).ToString)
            Else
                '3.実体(更新)
                If IsDBNull(dset.Tables(0).Rows(mCurRecord).Item(fieldName)) Then
                    Return Nothing
                End If
                Return CDate(dset.Tables(0).Rows(mCurRecord).Item(fieldName).ToString)
            End If
        Catch ex As Exception
            If Not fc.IsUnitTesting Then
                MsgBox("データベース関連のエラーです(" & mTableName & " [" & fieldName & "] フィールド読込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
                Stop
            End If
            Return Nothing
        End Try
    End Function

    '------------
    Public Function Load_1レコード(obj As Object, Optional fields() As System.Reflection.FieldInfo = Nothing) As Boolean
        ' Copies the current row into the public fields of obj by field name, then for cデータ_基本
        ' objects also loads the key and last-update stamp and calls LoadData_直後の処理; it returns
        ' True.
        Dim aField As System.Reflection.FieldInfo
        '
        If fields Is Nothing Then fields = obj.GetType.GetFields()
        For Each aField In fields
            setValuePublicFieldAndDBField(aField.Name, obj, aField)
        Next
        ' The key and stamp are read from fixed column names, so the current row has to include
        ' 更新キー and レコード更新情報.
        If TypeOf obj Is cデータ_基本 Then
            CType(obj, cデータ_基本).更新キー = GetString("更新キー")
            CType(obj, cデータ_基本).最終更新日 = GetDate("レコード更新情報")
            CType(obj, cデータ_基本).LoadData_直後の処理()
        End If
        Return True
    End Function

    '------------
    Public Function Load_1レコードForLeftJoinSQL(obj As Object, tableName As String) As Boolean
        ' Same as Load_1レコード for joined results whose columns are aliased as table_field, e.g.
        ' table A and field Name read column A_Name.
        Dim aField As System.Reflection.FieldInfo
        '
        Dim fields As System.Reflection.FieldInfo() = obj.GetType.GetFields()
        For Each aField In fields
            setValuePublicFieldAndDBField(String.Format("{0}_{1}", tableName, aField.Name), obj, aField)
        Next
        If TypeOf obj Is cデータ_基本 Then
            CType(obj, cデータ_基本).更新キー = GetString(String.Format("{0}_更新キー", tableName))
            CType(obj, cデータ_基本).最終更新日 = GetDate(String.Format("{0}_レコード更新情報", tableName))
            CType(obj, cデータ_基本).LoadData_直後の処理()
        End If
        Return True
    End Function

    '------------
    Private Sub setValuePublicFieldAndDBField(fieldName As String, obj As Object, fi As System.Reflection.FieldInfo)
        ' Dispatches on the field type name; fields of any type other than String, Int32, DateTime
        ' or Boolean are left untouched.
        Dim field As System.Reflection.FieldInfo = fi

        If field.FieldType.Name = "String" Then
            field.SetValue(obj, GetString(fieldName))
        ElseIf field.FieldType.Name = "Int32" Then
            field.SetValue(obj, GetInt(fieldName))
        ElseIf field.FieldType.Name = "DateTime" Then
            field.SetValue(obj, GetDate(fieldName))
        ElseIf field.FieldType.Name = "Boolean" Then
            field.SetValue(obj, GetBoolean(fieldName))
        End If
        field = Nothing
    End Sub

    '------------
    Public Function Save_1レコード(obj As Object, Optional fields() As System.Reflection.FieldInfo = Nothing) As Boolean
        ' Writes the public fields of obj into the current dset row and then calls Update, which
        ' flushes every pending change in dset, not only this row.
        Dim aField As System.Reflection.FieldInfo
        Dim keymei As String
        '
        If TypeOf obj Is cデータ_基本 Then
            ' The hook runs before the fields are read, so it can adjust values that are then
            ' saved.
            CType(obj, cデータ_基本).SaveData_直前の処理()
        End If
        If fields Is Nothing Then fields = obj.GetType.GetFields()
        For Each aField In fields
            With aField
                keymei = .Name
                If .FieldType.Name = "String" Then
                    SetString(keymei, CStr(.GetValue(obj)))
                ElseIf .FieldType.Name = "Int32" Then
                    SetInt(keymei, CInt(.GetValue(obj)))
                ElseIf .FieldType.Name = "DateTime" Then
                    SetDate(keymei, CDate(.GetValue(obj)))
                ElseIf .FieldType.Name = "Boolean" Then
                    SetBoolean(keymei, CBool(.GetValue(obj)))
                End If
            End With
        Next
        If TypeOf obj Is cデータ_基本 Then
            ' 更新キー is set after the field loop so the object's key is in mUpdateFieldList and is
            ' used by Update for an added row.
            SetString("更新キー", CType(obj, cデータ_基本).更新キー)
        End If
        Update()
        Return True
    End Function

    '------------
    Public Function Insert_1レコード(obj As Object) As Boolean
        ' Appends a row, gives a cデータ_基本 object a new GUID key when it has none, and saves it; the
        ' row is Added, so Update issues an INSERT for it.
        Append()
        If TypeOf obj Is cデータ_基本 Then
            If CType(obj, cデータ_基本).更新キー = "" Then
                CType(obj, cデータ_基本).更新キー = System.Guid.NewGuid.ToString
            End If
        End If
        Save_1レコード(obj, obj.GetType.GetFields())
        Return True
    End Function

    '------------
    Public Sub ExecCmd(sqlText As Text.StringBuilder, Optional IsContinue As Boolean = False)
        ExecCmd(sqlText.ToString(), IsContinue)
    End Sub

    ''' <summary>
    ''' Runs a non-query in update mode; the update-mode check only stops execution when fc._IsDebug
    ''' is set, and in every other case the command still runs.
    ''' </summary>
    Public Sub ExecCmd(sqlText As String, Optional IsContinue As Boolean = False)
        On Error GoTo L0
        Dim errMsg As String

        '処理件数デフォルト
        ExecCmd後の処理件数 = 0
        GuidKey = ""
        '1.共通
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("更新モードでないため、無効") : Stop : Exit Sub
        End If
        '2.更新モード
        If dr IsNot Nothing Then dr.Close()
        '3.実体
        Dim cmd As Common.DbCommand
        ' The transaction command is reused while locked so the statement joins the open
        ' transaction.
        If cAdo.Isロック中 AndAlso cmdWithTransaction IsNot Nothing Then
            cmd = cmdWithTransaction
        Else
            cmd = mFactory.CreateCommand()
        End If

        cmd.Connection = con
        cmd.CommandText = sqlText
        cmd.CommandType = CommandType.Text
        Dim ini_TimeOut秒数 As String = fc.IniFc.GetString("MSEE", "タイムアウト秒数")
        ' The configured timeout applies when set; otherwise commands get 120 seconds, unlike
        ' GetRs which keeps the provider default.
        If "" <> ini_TimeOut秒数 Then
            cmd.CommandTimeout = fc.ToInt(ini_TimeOut秒数, False)
        Else
            cmd.CommandTimeout = 120
        End If
        PreviousSqlText = sqlText

        ExecCmd後の処理件数 = cmd.ExecuteNonQuery()
        PropLog.SqlLogPut("ExecCmd OK>" & sqlText.ToString, False)
        ' The shared transaction command is not disposed because later calls reuse it until commit
        ' or rollback.
        If Not cAdo.Isロック中 Then
            cmd.Dispose()
        End If
        Exit Sub
L0:     '------------------
        ' With IsContinue two server messages (object not in the catalog, duplicate column name)
        ' are treated as success and the call just returns.
        If IsContinue Then
            If 0 < InStr(Err().Description, "システム カタログに存在しないので、削除 できません") Then
                Exit Sub
            ElseIf 0 < InStr(Err().Description, "各テーブルの列名は一意でなければなりません") Then
                Exit Sub
            End If
        End If
        errMsg = "ExecCmd(): Err=" & Err().Number & " :" & Err().Description & vbCr & sqlText.ToString
        ' A description starting with 警告: resumes at the statement after the failing one, e.g. a
        ' failing ExecuteNonQuery continues with the log line and ExecCmd後の処理件数 stays 0.
        If Mid(Err().Description, 1, 4) = "警告: " Then
            Resume Next
        End If
        PropLog.SqlLogPut(errMsg, True)
        ' Any other error is logged and passed to ErrorStop, which ends by calling
        ' fc.aシステム関係.強制終了.
        ErrorStop(errMsg, "")
    End Sub

    '==============================================================================
    'UPDATE処理
    '     更新モードSelectは、キーページなしなので、全データをリードする


    Private Sub UpdateDs(pテーブル名 As String, p検索条件 As String)
        Dim pフィールドリスト As New List(Of String)
        pフィールドリスト.Add("*")
        UpdateDs(pフィールドリスト, pテーブル名, p検索条件)
    End Sub

    ''' <summary>
    ''' Same select as GetRs_Update, but it fills dset directly without parameters, configured
    ''' timeout or retries, and logs as UpdateRS.
    ''' </summary>
    Private Sub UpdateDs(pフィールドリスト As List(Of String), pテーブル名 As String, p検索条件 As String)
        Const レコード更新情報 As String = "レコード更新情報"
        Const 更新キー As String = "更新キー"
        Dim SqlText As String = ""
        '管理情報
        deleteSqlText = New Text.StringBuilder
        If con Is Nothing Then OpenAdo()
        If dr IsNot Nothing Then dr.Close()
        mIsDataReader = False

        mUpdateFieldList = New List(Of String)
        '単一キー主キーのみ対応
        mUniqueKeyName = 更新キー
        mTableName = pテーブル名
        '必要フィールドの追加 start
        Dim SqlTextField As New cSqlString
        Dim cmd As Common.DbCommand

        Dim fsレコード作成情報 As Boolean = False
        Dim fs更新キー As Boolean = False
        Dim i As Integer
        For i = 0 To pフィールドリスト.Count - 1
            If pフィールドリスト(i) = "*" Then
                SqlTextField.Add(pフィールドリスト(i), "", ",", "")
            Else
                SqlTextField.Add(pフィールドリスト(i), "[", ",", "")
            End If
            '更新キーの存在可否
            If pフィールドリスト(i).ToUpper = 更新キー.ToUpper Then fs更新キー = True
            'レコード更新情報の存在可否
            If pフィールドリスト(i).ToString = _
              レコード更新情報 Then fsレコード作成情報 = True
        Next
        '必要フィールドの追加
        If (1 < pフィールドリスト.Count OrElse pフィールドリスト(0) <> "*") Then
            If fsレコード作成情報 = False Then SqlTextField.Add(レコード更新情報, "[", ",", "")
            If fs更新キー = False Then SqlTextField.Add(更新キー, "[", ",", "")
        End If
        '必要フィールドの追加 end
        '検索有り無し
        Dim 又は以降 As Boolean = False
        If p検索条件 = "" Then 又は以降 = True
        SqlText = String.Format("Select {0} From [{1}] {2} {3}", SqlTextField.Text("", True, False), pテーブル名, mAdo.AdoMakeSqlWhere("", 又は以降), p検索条件)

        If cAdo.Isロック中 AndAlso cmdWithTransaction IsNot Nothing Then
            cmd = cmdWithTransaction
        Else
            cmd = mFactory.CreateCommand()
        End If

        cmd.CommandText = SqlText
        cmd.Connection = con
        cmd.CommandType = CommandType.Text

        adapter = mFactory.CreateDataAdapter()
        adapter.SelectCommand = cmd
        dset = New DataSet
        adapter.Fill(dset)

        EOF = (dset.Tables(0).Rows.Count = 0)
        mRecordCount = dset.Tables(0).Rows.Count
        mCurRecord = 0
        isUpdating = False

        PropLog.SqlLogPut("UpdateRS OK>" & SqlText, False)

    End Sub

    '------------
    Public ReadOnly Property RecordCount() As Integer
        Get
            '1.共通
            '2.参照モード
            If False = Is更新モード Then
                ' Only update-mode fetches set the count, so read mode returns -1 after the debug
                ' stop; with fc._IsDebug off it returns mRecordCount.
                If fc._IsDebug Then MsgBox("Seq読込みモードでは、RecordCountは参照不可") : Stop : Return -1
            End If

            '3.更新モード
            Return mRecordCount
        End Get
    End Property

    Public Sub UpdateStart()
        isUpdating = True
    End Sub

    Public Sub UpdateEnd()
        isUpdating = False
    End Sub

    ''' <summary>
    ''' Undoes edits of the current row; an Added row is removed by RejectChanges, so the count is
    ''' recomputed and EOF is set if the cursor now points past the end.
    ''' </summary>
    Public Sub UpdateCancel()
        dset.Tables(0).Rows(mCurRecord).RejectChanges()
        mRecordCount = dset.Tables(0).Rows.Count
        If mCurRecord >= mRecordCount Then mEOF = True
    End Sub

    ''' <summary>
    ''' Empty strings are stored as DBNull, and values containing a line break or an apostrophe go
    ''' through fc.s文字関係.EncodeChar before they are stored.
    ''' </summary>
    Public Sub SetString(fieldName As String, value As String)
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、SetString()不可") : Stop : Exit Sub
        End If
        '3.実体
        Try

            If Not isUpdating Then UpdateStart()
            If "" = value Then
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = System.DBNull.Value
            Else
                If InStr(value, vbCrLf) > 0 OrElse InStr(value, "'") > 0 Then value = fc.s文字関係.EncodeChar(value, True)
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = value
            End If
            appendFieldName(fieldName)
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(" & mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
            Stop
        End Try
    End Sub

    '------------
    Public Sub SetInt(fieldName As String, value As Integer)
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、SetInt()不可") : Stop : Exit Sub
        End If

        '3.実体
        Try
            ' The value is stored as text or, when mAdo.isNullInt says so, as DBNull; the field is
            ' recorded for Update either way.
            If mAdo.isNullInt(value) Then
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = System.DBNull.Value
            Else
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = CStr(value)
            End If
            appendFieldName(fieldName)
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(" & mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
            Stop
        End Try
    End Sub

    '------------
    Public Sub SetLong(fieldName As String, value As Integer)
        ' Long型対応
        SetInt(fieldName, value)
    End Sub

    '------------
    Public Sub SetBoolean(fieldName As String, value As Boolean)
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、SetBoolean()不可") : Stop : Exit Sub
        End If
        '3.実体
        Try
            ' False is stored as DBNull, not 0, and True as "1", which GetBoolean reads back as
            ' True.
            If value = True Then
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = "1"
            Else
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = System.DBNull.Value
            End If
            appendFieldName(fieldName)
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(" & mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
            Stop
        End Try

    End Sub

    '------------
    Public Sub SetDate(fieldName As String, value As DateTime)
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、SetDate()不可") : Stop : Exit Sub
        End If

        '3.実体
        Try
            ' Dates are stored as the text from fc.d日付関係.西暦YMDHMS, or as DBNull when
            ' mAdo.isNullDate says so.
            If mAdo.isNullDate(value) Then
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = System.DBNull.Value
            Else
                dset.Tables(0).Rows(mCurRecord).Item(fieldName) = fc.d日付関係.西暦YMDHMS(value)
            End If
            appendFieldName(fieldName)
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(" & mTableName & " フィールド書込み) - " & ex.Message & vbCr & vbCr &
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
            Stop
        End Try
    End Sub

    '------------
    Public Sub Update()
        ' Turns the row states of dset into SQL: Modified rows become UPDATE and Added rows
        ' INSERT, both stamped with EditUpdateInf and the user, while queued deletes run in
        ' between; AcceptChanges marks everything saved.
        Const レコード更新情報 As String = "レコード更新情報"
        Const レコード作成情報 As String = "レコード作成情報"
        Const 更新ユーザー情報 As String = "更新ユーザー情報"
        Const 更新キー As String = "更新キー"
        Dim tempKey As String
        '1.共通
        '管理情報（処理件数）
        GuidKey = ""
        '管理情報
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、Update()不可") : Stop : Exit Sub
        End If
        '3.実体
        If mRecordCount = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        Dim j As Integer
        Dim tempValue As String
        Dim fieldNames As String
        Dim sqlUpdateText As New Text.StringBuilder
        Dim sqlInsertText As New Text.StringBuilder

        'データセットから、SQLを生成
        For i = 0 To mRecordCount - 1
            ' Every Modified row gets レコード更新情報 and 更新ユーザー情報 added to the field list, so they are
            ' written even if no Set call named them.
            If dset.Tables(0).Rows(i).RowState = DataRowState.Modified Then
                'レコード更新情報
                fieldNames = レコード更新情報
                appendFieldName(fieldNames)
                dset.Tables(0).Rows(i).Item(fieldNames) = Me.EditUpdateInf
                '更新ユーザー情報
                Dim UpdateUserName As String
                If "" = PropRes.LoginUserId Then
                    UpdateUserName = ClientPCName & "\" & "Public User"
                Else
                    UpdateUserName = ClientPCName & "\" & PropRes.LoginUserId
                End If
                fieldNames = 更新ユーザー情報
                appendFieldName(fieldNames)
                dset.Tables(0).Rows(i).Item(fieldNames) = UpdateUserName

                'SQL
                'Update ファイル名 Set 項目1 = 値1, 項目2=値2 ············
                sqlUpdateText.Append(String.Format("Update [{0}] Set ", mTableName))
                ' Each listed field is written as a quoted, encoded literal or NULL, and the row
                ' is matched on mUniqueKeyName, e.g. Update [T] Set [a] = 'x',[b] = NULL Where
                ' [更新キー] = 'k';.
                For j = 0 To mUpdateFieldList.Count - 1
                    If j > 0 Then
                        sqlUpdateText.Append(",")
                    End If
                    If IsDBNull(dset.Tables(0).Rows(i).Item(mUpdateFieldList(j))) Then
                        tempValue = "NULL"
                    Else
                        tempValue = String.Format("'{0}'", fc.s文字関係.EncodeChar(dset.Tables(0).Rows(i).Item(mUpdateFieldList(j)).ToString, True))
                    End If
                    '
                    sqlUpdateText.Append(String.Format("[{0}] = {1}", mUpdateFieldList(j), tempValue))
                Next
                '
                sqlUpdateText.Append(String.Format(" Where [{0}] = '{1}'", mUniqueKeyName, dset.Tables(0).Rows(i).Item(mUniqueKeyName).ToString))
                sqlUpdateText.Append(";")
            ElseIf dset.Tables(0).Rows(i).RowState = DataRowState.Deleted Then
                '無視
            ElseIf dset.Tables(0).Rows(i).RowState = DataRowState.Added Then
                'レコード作成情報
                fieldNames = レコード作成情報
                appendFieldName(fieldNames)
                dset.Tables(0).Rows(i).Item(fieldNames) = Me.EditUpdateInf
                'レコード更新情報
                fieldNames = レコード更新情報
                appendFieldName(fieldNames)
                dset.Tables(0).Rows(i).Item(fieldNames) = Me.EditUpdateInf

                '更新ユーザー情報
                Dim 更新ユーザー情報Value As String
                If "" = PropRes.LoginUser Then
                    更新ユーザー情報Value = ClientPCName & "\" & "Public User"
                Else
                    更新ユーザー情報Value = ClientPCName & "\" & PropRes.LoginUser
                End If
                fieldNames = 更新ユーザー情報
                appendFieldName(fieldNames)
                dset.Tables(0).Rows(i).Item(fieldNames) = 更新ユーザー情報Value

                fieldNames = 更新キー
                ' A new GUID is generated when 更新キー was not yet in the field list or the row has
                ' no key, so a key set through SetString is kept.
                If appendFieldName(fieldNames) OrElse IsDBNull(dset.Tables(0).Rows(i).Item(fieldNames)) Then
                    GuidKey = System.Guid.NewGuid.ToString
                    dset.Tables(0).Rows(i).Item(fieldNames) = GuidKey
                End If

                'SQL
                'Insert Into ファイル名 (項目1, 項目2, ·············) Values ('値1', '値2', ··············)
                sqlInsertText.Append(String.Format("Insert Into [{0}] (", mTableName))
                For j = 0 To mUpdateFieldList.Count - 1
                    If j > 0 Then
                        sqlInsertText.Append(",")
                    End If
                    sqlInsertText.Append(String.Format("[{0}]", mUpdateFieldList(j)))
                Next
                sqlInsertText.Append(") Values (")
                For j = 0 To mUpdateFieldList.Count - 1
                    If j > 0 Then
                        sqlInsertText.Append(",")
                    End If
                    If IsDBNull(dset.Tables(0).Rows(i).Item(mUpdateFieldList(j))) Then
                        tempValue = "NULL"
                    Else
                        tempValue = String.Format("'{0}'", fc.s文字関係.EncodeChar(dset.Tables(0).Rows(i).Item(mUpdateFieldList(j)).ToString, True))
                    End If
                    sqlInsertText.Append(tempValue)
                Next
                sqlInsertText.Append(");")
            End If
        Next
        ' Statements run in the order updates, deletes, inserts, each batch in one ExecCmd; a
        ' failure goes to ExecCmd's handler before later batches run.
        Dim b As Boolean = False
        If 0 < sqlUpdateText.Length Then
            ExecCmd(sqlUpdateText.ToString)
            b = True
        End If
        If 0 < deleteSqlText.Length Then
            ExecCmd(deleteSqlText.ToString)
            b = True
        End If
        If 0 < sqlInsertText.Length Then
            ' ExecCmd clears GuidKey, so it is saved and restored around the insert batch to keep
            ' the generated key available to the caller.
            tempKey = GuidKey
            ExecCmd(sqlInsertText.ToString)
            GuidKey = tempKey
            b = True
        End If
        ' AcceptChanges runs only when something was executed, so rows stay Modified or Added if
        ' no SQL was built.
        If b Then dset.AcceptChanges()
        deleteSqlText = New Text.StringBuilder
    End Sub

    '------------
    Private Function appendFieldName(fieldName As String) As Boolean
        ' Returns True only when the name was newly added; Update uses this to decide whether 更新キー
        ' needs a generated value.
        For Each txt As String In mUpdateFieldList
            If txt.ToUpper = fieldName.ToUpper Then
                Return False
            End If
        Next
        mUpdateFieldList.Add(fieldName)
        Return True
    End Function

    '------------
    Public Sub Append()
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、Append()不可") : Stop : Exit Sub
        End If

        '3.実体
        Dim dRows As DataRow
        ' Needs a dset from a prior update-mode fetch; a select that matched no rows still gives
        ' the table schema, so Append works on it and moves the cursor to the new row.
        dRows = dset.Tables(0).NewRow
        dset.Tables(0).Rows.Add(dRows)
        mRecordCount = mRecordCount + 1
        mCurRecord = mRecordCount - 1
    End Sub

    '------------
    Public Sub Delete()
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            ' Delete is a soft delete: it writes the current date to レコード削除情報 through SetString,
            ' so the row becomes Modified and the next Update issues an UPDATE, not a DELETE.
            If fc._IsDebug Then MsgBox("参照モードでは、Delete()不可") : Stop : Exit Sub
        End If
        '3.実体
        SetString("レコード削除情報", fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日))
    End Sub

    '------------
    Public Sub PhysicalDelete()
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、PhysicalDelete()不可") : Stop : Exit Sub
        End If
        '3.実体
        deleteSqlText.Append(String.Format("Delete From [{0}] Where [{1}] = '{2}'", mTableName, mUniqueKeyName, dset.Tables(0).Rows(mCurRecord).Item(mUniqueKeyName).ToString))
        ' The key value is quoted into the statement and queued until the next Update, where it
        ' runs after the UPDATE batch.
        deleteSqlText.Append(";")
        ' Marking the row Deleted keeps Update from building SQL for it, since its statement is
        ' already queued.
        dset.Tables(0).Rows(mCurRecord).Delete()
    End Sub

    '------------
    Public Function ReflectDeleteToDB(tableName As String, where As String) As Boolean
        ' Loads the matching rows in update mode and soft-deletes them one by one, calling Update
        ' after each so every pass writes the current row only; it returns True.
        Me.GetRs_Update(tableName, where)
        If Me.EOF Then
            Return True
        End If
        While Not Me.EOF
            Me.Delete()
            Me.Update()
            Me.MoveNext()
            Debug.Print(String.Format("★cAdo.ReflectDeleteToDB★{0}：{1}", tableName, where))
        End While
        Return True
    End Function

    '------------
    Public Sub BeginTransaction()
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            ' Starts a transaction on con and stores the command bound to it; nothing happens when
            ' con is Nothing.
            If fc._IsDebug Then MsgBox("参照モードでは、BeginTransaction()不可") : Stop : Exit Sub
        End If
        '3.実体
        If con Is Nothing Then Exit Sub
        ' The open reader is closed first because the transaction and later commands need the
        ' connection free.
        If dr IsNot Nothing Then dr.Close()
        sqlTransaction = con.BeginTransaction
        cmdWithTransaction = mFactory.CreateCommand()
        cmdWithTransaction.CommandType = CommandType.Text
        cmdWithTransaction.Transaction = sqlTransaction
        ' The lock flag and transaction command are set before setDataBaseDate, so the time query
        ' already runs inside the transaction.
        Isロック中 = True
        setDataBaseDate()
    End Sub

    '------------
    Public Sub CommitTransaction()
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、CommitTransaction()不可") : Stop : Exit Sub
        End If
        '3.実体
        If sqlTransaction Is Nothing Then Exit Sub
        sqlTransaction.Commit()
        ' After commit the references and shared flag are released through ErrResetTransaction.
        ErrResetTransaction()
    End Sub

    '------------
    Public Sub ErrResetTransaction()
        ' Only forgets the transaction: it neither rolls back nor disposes, and does nothing when
        ' no transaction is held.
        If sqlTransaction IsNot Nothing Then
            sqlTransaction = Nothing
            cmdWithTransaction = Nothing
            Isロック中 = False
        End If
    End Sub

    '------------
    Public Sub RollbackTransaction()
        '1.共通
        '2.参照モード
        If False = Is更新モード Then
            If fc._IsDebug Then MsgBox("参照モードでは、RollbackTransaction()不可") : Stop : Exit Sub
        End If
        '3.実体
        If sqlTransaction Is Nothing Then Exit Sub
        ' After rollback the same references and the shared lock flag are cleared as on commit.
        sqlTransaction.Rollback()
        sqlTransaction = Nothing
        cmdWithTransaction = Nothing
        Isロック中 = False
    End Sub

    ''' <summary>
    ''' Formats the cached server time with fc.d日付関係.西暦YMDHMS, so all rows stamped in one Update get
    ''' the same value.
    ''' </summary>
    Public Function EditUpdateInf() As String
        Return fc.d日付関係.西暦YMDHMS(mObjDate)
    End Function


    ''' <summary>
    ''' Uses GetRs, so in either mode it replaces the current rows and cursor with the single time
    ''' row.
    ''' </summary>
    Private Sub setDataBaseDate()
        GetRs("Select GetDate() as DateStr")
        mObjDate = GetDate("DateStr")
    End Sub


    '------------
    Public Shared Function GetDataBaseList(ByRef databaseList As List(Of String), Optional iサーバーPC名 As String = "", Optional iインスタンス名 As String = "", Optional iタイムアウト秒数 As Integer = 0) As Boolean
        ' Lists database names on a server using SqlClient directly, with server, instance and
        ' timeout from the arguments or the MSEE ini keys; databaseList is replaced with a new
        ' list and True is returned when no exception occurs.
        Dim cmd As Common.DbCommand
        Dim result As Boolean = False

        databaseList = New List(Of String)
        Dim ini_sqlserver As String = iサーバーPC名
        If "" = iサーバーPC名 Then
            ' iniファイルから、接続するサーバー情報を取得
            ini_sqlserver = fc.IniFc.GetString("MSEE", "ds")
        End If
        If ini_sqlserver = "" Then
            ini_sqlserver = My.Computer.Name
        End If
        Dim ini_sqlinstance As String = iインスタンス名
        If "" = iインスタンス名 Then
            ini_sqlinstance = fc.IniFc.GetString("MSEE", "Instance")
        End If
        Dim connectionString As String = String.Format("data source={0}\{1};user id=sa;password={2};", ini_sqlserver, ini_sqlinstance, "YOUR_SA_PASSWORD")

        Dim ini_TimeOut秒数 As String = CStr(iタイムアウト秒数)
        If 0 = iタイムアウト秒数 Then
            ini_TimeOut秒数 = fc.IniFc.GetString("MSEE", "タイムアウト秒数")
        End If
        If "" <> ini_TimeOut秒数 Then
            connectionString = "Connection Timeout=" & ini_TimeOut秒数 & ";" & connectionString
        End If

        Dim cn As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(connectionString)
        Debug.Print(CStr(cn.ConnectionTimeout))
        cn.Open()

        Dim sqlText As String = "Name"
        cmd = SqlCommand("Select " & sqlText & " From master.dbo.sysdatabases", cn)
        Dim dr As Common.DbDataReader = cmd.ExecuteReader

        If dr.HasRows Then
            Do While dr.Read()
                Dim databaseName As String = LCase(dr(sqlText).ToString)
                ' Names are lower-cased, and master, model, tempdb and msdb are skipped.
                If LCase("master") = databaseName OrElse LCase("model") = databaseName OrElse LCase("tempdb") = databaseName OrElse LCase("msdb") = databaseName Then
                    Continue Do
                End If
                databaseList.Add(databaseName)
            Loop
            dr.Close()
        End If

        cn.Close()
        result = True
        Return result
    End Function

    ''' <summary>
    ''' Returns the base table names in upper case, skipping SYSDIAGRAMS; CE goes through
    ''' GetTableList_Ce専用 on this object's connection instead.
    ''' </summary>
    Public Function GetTableList() As String()
        Dim strList() As String = {}

        Dim ini_sqlserver As String = fc.IniFc.GetString("MSEE", "ds")
        If ini_sqlserver = "" Then
            ini_sqlserver = My.Computer.Name
        End If
        Dim connectionString As String _
            = String.Format("data source={0}\{1};initial catalog={2};user id=sa;password={3};", ini_sqlserver, fc.IniFc.GetString("MSEE", "Instance"), fc.IniFc.GetString("MSEE", "db"), "YOUR_SA_PASSWORD")
        If IsCe Then
            Return GetTableList_Ce専用()
        Else
            Dim cn As New System.Data.SqlClient.SqlConnection(connectionString)

            cn.Open()
            Dim dt As New System.Data.DataTable
            Call New System.Data.SqlClient.SqlDataAdapter("SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_NAME", cn).Fill(dt)
            cn.Close()
            ' Names are stored from index 1 and index 0 is never assigned, e.g. 3 rows with one
            ' SYSDIAGRAMS give index 2 and an array of length 3.
            ReDim strList(dt.Rows.Count)
            Dim lstListno As New List(Of String)
            Dim index As Integer = 0
            Dim row As System.Data.DataRow
            For Each row In dt.Rows
                If "SYSDIAGRAMS" = row(2).ToString.ToUpper Then Continue For
                index = index + 1
                strList(index) = row(2).ToString.ToUpper
                If fc._IsDebug Then
                    If False = lstListno.Contains(strList(index)) Then
                        lstListno.Add(strList(index))
                    End If
                End If
            Next
            ReDim Preserve strList(index)
            Return strList
        End If
    End Function

    ''' <summary>
    ''' Lists CE table names through GetRs, so it replaces the current result set of this object.
    ''' </summary>
    Public Function GetTableList_Ce専用() As String()
        Dim lstTable As New List(Of String)

        GetRs("SELECT * FROM INFORMATION_SCHEMA.TABLES " &
              " WHERE TABLE_TYPE = 'TABLE' ORDER BY TABLE_TYPE, TABLE_NAME")
        If False = EOF Then
            Do While Not EOF
                lstTable.Add(GetString("TABLE_NAME"))
                MoveNext()
            Loop
        End If
        Return lstTable.ToArray()
    End Function

    ''' <summary>
    ''' Lists the column names of one CE table through GetRs; the table name is quoted into the
    ''' query text.
    ''' </summary>
    Public Function GetColInf_Ce専用(tableName As String) As String()
        Dim lstColumn As New List(Of String)

        Dim sql As String _
            = String.Format("SELECT COLUMN_NAME AS FIELD_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '{0}' ", tableName)

        GetRs(sql)
        Do While Not EOF
            lstColumn.Add(GetString("FIELD_NAME"))
            MoveNext()
        Loop
        Return lstColumn.ToArray()
    End Function
    ''' <summary>
    ''' Returns every cached column name of the table, using GetColInf to fill the cache; it returns
    ''' Nothing when the table has no column 1.
    ''' </summary>
    Public Function GetColumnList(tblName As String) As String()
        If IsCe Then
            Return GetColInf_Ce専用(tblName)
        End If
        Dim colIndex As Integer
        Dim colName, colType As String
        colName = "" : colType = "" : colIndex = 0
        GetColInf(tblName, 1, colName, colType, colIndex)
        If colName = "" Then Return Nothing
        Dim columnList(mColListTableInf.cols.Length - 1) As String
        For colIndex = 0 To mColListTableInf.cols.Length - 1
            With mColListTableInf.cols(colIndex)
                columnList(colIndex) = .colName
            End With
        Next
        Return columnList
    End Function

    ''' <summary>
    ''' Returns type and length of a column, chosen by position when colIndex is positive or by
    ''' colName otherwise; the column list of the table is fetched once and cached until a different
    ''' table is asked for.
    ''' </summary>
    Public Sub GetColInf(tableName As String, colIndex As Integer, ByRef colName As String, ByRef colType As String, ByRef colLen As Integer)
        Dim col As mSchema.SCHEMA_COLS
        '
        If colIndex > 0 Then colName = ""
        colType = "" : colLen = 0
        If mColListTableInf.TableName Is Nothing OrElse _
           mColListTableInf.TableName <> tableName Then
            '------------------------------------
            '情報なしか、テーブルが変わった時
            mColListTableInf.TableName = tableName
            ReDim mColListTableInf.cols(0)
            ' These queries go through GetRs, so calling this with a new table name while
            ' iterating another result set replaces that result set.
            GetRs(String.Format("Select * From sysobjects Where xtype = 'U' And name = '{0}'", tableName))
            If Not EOF Then
                Dim id As String : id = GetString("id")
                GetRs(String.Format("Select * From syscolumns Where id = '{0}'", id))
                Do While Not EOF
                    ReDim Preserve mColListTableInf.cols(UBound(mColListTableInf.cols) + 1)
                    mColListTableInf.cols(UBound(mColListTableInf.cols)).colName = GetString("name")
                    ' Only the four xtype codes shown are mapped to type names; any other code
                    ' shows a message and leaves the type empty.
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
                    End If
                    MoveNext()
                Loop
            End If
        End If

        ' Positions run from 1 to UBound because slot 0 is empty; otherwise the name is matched
        ' case-insensitively and the empty slot is skipped.
        If (0 < colIndex) And (colIndex <= UBound(mColListTableInf.cols)) Then
            colName = mColListTableInf.cols(colIndex).colName
            colType = mColListTableInf.cols(colIndex).colType
            colLen = mColListTableInf.cols(colIndex).colLen
        Else
            For Each col In mColListTableInf.cols
                If col.colName Is Nothing Then Continue For
                If col.colName.ToUpper = colName.ToUpper Then
                    colType = col.colType
                    colLen = col.colLen
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Logs the statement, shows it and finishes with fc.aシステム関係.強制終了; in debug extraInfo is shown
    ''' from the position of the EXE name, e.g. from character 40 if the name starts there.
    ''' </summary>
    Public Sub ErrorStop(stmt As String, Optional extraInfo As String = "")
        Dim text As String
        Dim index As Integer

        text = "予期せぬエラーが発生しました。終了します。" & vbCr
        PropLog.SqlLogPut(text & stmt & extraInfo, True)
        If fc._IsDebug Then
            index = 1
            If InStr(extraInfo, fc.aシステム関係.実行時のEXE名) > 0 Then
                index = InStr(extraInfo, fc.aシステム関係.実行時のEXE名)
            End If
            MsgBox(text & stmt & vbCr & vbCr & Mid(extraInfo, index))
            Stop
        Else
            MsgBox(text & stmt)
        End If
        fc.aシステム関係.強制終了()
    End Sub

    Public Delegate Function updateProc(adoObj As cAdo) As Boolean
    ''' <summary>
    ''' Runs the delegate against the cAdo object returned by mLock.LockDB; a True result unlocks,
    ''' while False or an exception cancels the lock and logs.
    ''' </summary>
    Public Function LockありのDB更新(Lock中のDB更新処理 As updateProc) As Boolean
        If False = Is更新モード Then Return False
        Dim adoObj As cAdo
        Dim result As Boolean = False
        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            result = Lock中のDB更新処理.Invoke(adoObj)
        Catch ex As Exception
            PropLog.ErrCatchMsg = "エラーにより、DBの更新に失敗しました - " & ex.Message & vbCr & ex.StackTrace
        Finally
            ' An exception leaves result False, so it is handled like a failed update and the
            ' message is stored in PropLog.ErrCatchMsg instead of being thrown.
            If True = result Then
                mLock.UnLockDB(adoObj, "", DateTime.MinValue)
            Else
                mLock.CancelLockDB(adoObj)
                PropLog.ExceptionLog("Lockありの更新処理：")
            End If
        End Try
        Return result
    End Function

    '==============================================================================
    'Dispose,Finalize
    'https://msdn.microsoft.com/ja-jp/library/fs2xkftw.aspx
    Public Sub New(Is更新モード As Boolean)
        ' The mode chosen here decides for the whole lifetime whether GetRs uses a DataReader or a
        ' DataSet and whether the Set, Update and transaction methods are allowed.
        Me.Is更新モード = Is更新モード
    End Sub

    'https://msdn.microsoft.com/ja-jp/library/b1yfkh5e(v=VS.110).aspx

    Dim disposedValue As Boolean = False        ' 重複する呼び出しを検出するには。

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Closes reader and connection once; unlike CloseAll it does not clear the pool or dispose
        ' the dataset, adapter or transaction.
        If Not Me.disposedValue Then
            If disposing Then
            End If
            If dr IsNot Nothing Then dr.Close()
            If con IsNot Nothing Then con.Close()
        End If
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
