' Moves care-record data between a SQL Server database and per-row text files, and checks the
' database for newer builds of a resident program. The constructor reads the server, instance and
' database names from an ini file beside the executable, optionally checks that the server is
' reachable, and picks the progress-record table. The lazily opened Cn connection is then shared
' by every query, and Dispose closes it. Export methods select rows changed after a caller's
' timestamp string, write each row to its own quoted, comma-joined file under the Temp folder, and
' collect each row's update key plus a table-specific extension. Import methods take parsed rows
' with a DataTable schema, insert or update them, and return an error count. Because Cn is one
' connection with no multiple-active-result-sets option in its connection string, each data reader
' must be closed before another command runs on it.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

''' <summary>
''' Implements IDisposable because it owns the single SqlConnection held in mCn, so callers should
''' dispose it once their reads and writes are done to get that connection closed.
''' </summary>
Public Class SQLServerAccess
    Implements IDisposable

    '各テーブル名 定義
    Public TBL_KANRI As String = "K_管理情報"
    Public TBL_TEISU As String = "M_初期値情報"
    Public TBL_RIYOSYA As String = "M_利用者_個人"
    Public TBL_SYOKUIN As String = "M_登録情報_職員"
    Public TBL_BINARY As String = "T_バイナリ"
    ''' <summary>
    ''' TBL_KEIKA's initial value is replaced in the constructor according to fc.Is施設系, so the
    ''' progress-record export reads whichever table the constructor picked. All these names are
    ''' public fields that queries concatenate into their SQL at call time.
    ''' </summary>
    Public TBL_KEIKA As String = "T_サービス計画_介護支援経過"
    Public TBL_UPLOAD As String = "K_アップロード_常駐ソフト"
    Public TBL_HISTORY As String = "M_履歴"
    Public TBL_SELECTION As String = "M_記録設定_選択項目"
    ''' <summary>
    ''' Pairs of old and new item labels. Exports turn new labels into old ones with
    ''' convertNewName2Old, and imports turn them back with convertOldName2New, so files carry the
    ''' old labels while M_記録設定_選択項目 rows carry the new ones.
    ''' </summary>
    Private Const NAME_BUNRUI_OLD As String = "支援経過（分類）"
    Private Const NAME_BASYO_OLD As String = "支援経過（場所）"
    Private Const NAME_BUNRUI_NEW As String = "経過記録_分類"
    Private Const NAME_BASYO_NEW As String = "経過記録_場所"


    ''' <summary>
    ''' File name only; ReadINIFile and isNetwork接続OK both resolve it against the application
    ''' directory, not the current directory.
    ''' </summary>
    Private Const INIfile As String = "FirstCare.ini"

    'アップデートファイル・リストを格納する領域
    Private Const UPDATE_EXPANTION As String = "Web_Download"

    '賢しげな拡張子
    Public Const EXT_BINARY As String = ".bif"
    ''' <summary>
    ''' Each export appends one of these to every update key it collects, and the importers test
    ''' 無効更新キーリスト with key plus extension. Equal keys from different tables therefore stay distinct:
    ''' for example, key "A1" becomes "A1.bif" for binaries and "A1.kif" for progress records.
    ''' </summary>
    Public Const EXT_KEIKA As String = ".kif"
    Public Const EXT_SYOKUIN As String = ".sif"
    Public Const EXT_RIYOSYA As String = ".cif"
    Public Const EXT_HISTORY As String = ".hif" ' 2011.12 履歴対応に伴う拡張子の追加

    'FirstCareVer4 データベース接続情報
    Private SQLServer_ServerName As String = "(local)"
    ''' <summary>
    ''' The server, instance and database defaults are overwritten by ReadINIFile, which the
    ''' constructor always calls first. The user id and password are never read from the ini and
    ''' stay as set here.
    ''' </summary>
    Private SQLServer_Instance As String = "FIRSTCAREV3"
    Private SQLServer_DatabaseName As String = "TELMEVIK"
    Private SQLServer_UserID As String = "sa"
    Private SQLServer_Password As String = "YOUR_DB_PASSWORD"

    ''' <summary>
    ''' Created and opened on the first read of Cn and then reused by every method. It stays Nothing
    ''' until then, so constructing the object does not by itself open a connection.
    ''' </summary>
    Private mCn As SqlConnection = Nothing


    '--------------------------------------------------------------------'
    '   機能：コンストラクタ
    '
    '   引数：
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Sub New(Optional ByVal サーバ稼働チェック As Boolean = True, Optional ByVal Isエディション判定 As Boolean = False)
        Dim エディション名 As String

        Try
            ' Must run before isNetwork接続OK, which reads SQLServer_ServerName and
            ' SQLServer_Instance to decide between the local and remote checks.
            ReadINIFile()
            If サーバ稼働チェック = True Then
                ' A failed reachability check sets isDB接続エラー and throws. The Catch below sets the
                ' flag again and rethrows, so any failure during construction leaves the flag set
                ' and gives the caller no instance.
                If isNetwork接続OK() = False Then
                    isDB接続エラー = True
                    Throw New Exception("SQL Serverが稼働していません。")
                End If
            End If

            Dim 認証番号 As String = PropDB.FC_認証番号
            エディション名 = m認証.Getエディション名(認証番号, Nothing)
            ' Chooses the progress-record table that GetAndMakeFiles_KeikaKiroku concatenates into
            ' its SELECT and its join; the choice holds for the life of this instance.
            If Not fc.Is施設系 Then
                TBL_KEIKA = "T_サービス計画_介護支援経過"
            Else
                TBL_KEIKA = "T_経過記録"
            End If

        Catch ex As Exception
            isDB接続エラー = True
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Opens the connection once; later reads return the same object without checking its State.
    ''' </summary>
    Public ReadOnly Property Cn() As SqlConnection
        Get
            Try

                If mCn Is Nothing Then
                    mCn = New SqlConnection
                    Dim strCnDB As String = Getdb接続文字列()
                    ' ClearAllPools empties every connection pool in the process, so this first
                    ' Open makes a fresh physical connection with the ini settings instead of
                    ' reusing a pooled one.
                    SqlConnection.ClearAllPools()
                    mCn.ConnectionString = strCnDB
                    mCn.Open()
                End If

                Return mCn

            Catch ex As Exception
                ' Sets the shared error flag before rethrowing, so callers that check isDB接続エラー
                ' see the failed open.
                isDB接続エラー = True
                Throw ex
            End Try

        End Get
    End Property

    '--------------------------------------------------------------------'
    '   機能：ini情報読込み
    '
    '   引数：
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function ReadINIFile() As Boolean
        ' Only the server, instance and database come from the ini's MSEE section, and the Boolean
        ' result is always True.
        Dim インストールパス As String
        Dim iniFilePath As String
        '   MEMO    今後使用する可能性があるため、戻り値は今のままにしている。
        Dim ret As Boolean = True
        Dim SV As String    'SERVER NAME
        Dim DB As String    'DB NAME

        インストールパス = My.Application.Info.DirectoryPath

        ' DirectoryPath may lack a trailing backslash, and the ini name is appended directly, so
        ' one is added when missing.
        If Not インストールパス.EndsWith("\") Then
            インストールパス &= "\"
        End If

        iniFilePath = インストールパス & INIfile

        Dim temp As New StringBuilder
        temp.Capacity = 256
        ' An ini entry that is present but blank comes back as "", which the next test turns back
        ' into "(local)", so the server name is never empty after this step.
        SV = GetIni("MSEE", "ds", "(local)", iniFilePath)
        If SV = "" Then
            SV = "(local)"
        End If
        SQLServer_ServerName = SV

        ' Instance and database default to empty strings. Getdb接続文字列 always joins server and
        ' instance with a backslash, so the data source is written as server\instance even when
        ' the instance is empty.
        SQLServer_Instance = GetIni("MSEE", "instance", "", iniFilePath)

        DB = GetIni("MSEE", "db", "", iniFilePath)
        SQLServer_DatabaseName = DB

        Return ret
    End Function

    ''' <summary>
    ''' Reads 事業所番号 from the first row the server returns for K_管理情報. The scalar query runs twice,
    ''' once to test for DBNull and once to take its text, and a DBNull value yields "".
    ''' </summary>
    Public Function GetJigyoshoNum() As String

        Dim cmd As SqlCommand
        Dim retStr As String = ""

        cmd = Cn.CreateCommand
        cmd.CommandText = "SELECT 事業所番号 FROM " & TBL_KANRI

        If (IsDBNull(cmd.ExecuteScalar)) Then
            retStr = ""
        Else
            retStr = cmd.ExecuteScalar.ToString
        End If
        cmd.Dispose()

        Return retStr
    End Function


    ''' <summary>
    ''' Uses the same two-pass scalar read as GetJigyoshoNum, applied to クラウドID.
    ''' </summary>
    Public Function GetCloudId() As String

        Dim cmd As SqlCommand
        Dim retStr As String = ""

        cmd = Cn.CreateCommand
        cmd.CommandText = "SELECT クラウドID FROM " & TBL_KANRI

        If (IsDBNull(cmd.ExecuteScalar)) Then
            retStr = ""
        Else
            retStr = cmd.ExecuteScalar.ToString
        End If
        cmd.Dispose()

        Return retStr
    End Function

    '--------------------------------------------------------------------'
    '   機能：最終更新キー取得
    '
    '   引数：[I]           
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function Get管理情報更新キー() As String

        ' Uses the same two-pass read for 更新キー. The query has no filter or order, so the result
        ' comes from whichever row ExecuteScalar sees first.
        Dim cmd As SqlCommand
        Dim retStr As String = ""

        cmd = Cn.CreateCommand
        cmd.CommandText = "SELECT 更新キー FROM " & TBL_KANRI

        If (IsDBNull(cmd.ExecuteScalar)) Then
            retStr = ""
        Else
            retStr = cmd.ExecuteScalar.ToString
        End If
        cmd.Dispose()

        Return retStr
    End Function

    '--------------------------------------------------------------------'
    '   機能：
    '
    '   引数：[I]           
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function SetServiceFlags(ByVal flg_userinfoservice As String, _
                                    ByVal flg_processservice As String, ByVal flg_autobkup As String) As Boolean


        ' Each flag must be exactly "1" or "0". Any other value, including Nothing (which VB
        ' compares as ""), returns False before the database is touched.
        If ("1" <> flg_userinfoservice) And ("0" <> flg_userinfoservice) Then
            Return False
        End If

        If ("1" <> flg_processservice) And ("0" <> flg_processservice) Then
            Return False
        End If

        If ("1" <> flg_autobkup) And ("0" <> flg_autobkup) Then
            Return False
        End If

        Dim cmd As SqlClient.SqlCommand

        cmd = New SqlClient.SqlCommand
        cmd.Connection = Cn
        ' The UPDATE has no WHERE clause, so it writes every row of M_初期値情報. Now() is turned into
        ' text with the current culture's date format when it is concatenated into the SQL.
        cmd.CommandText = "UPDATE " & TBL_TEISU & _
                        " set [レコード更新情報] = '" & Now() & _
                        "', 利用者状況提供サービスフラグ = '" & flg_userinfoservice & "'" & _
                        ", 経過記録提供サービスフラグ = '" & flg_processservice & "'" & _
                        ", 自動WEBバックアップサービスフラグ = '" & flg_autobkup & "'" & _
                        ", 更新ユーザー情報 = 'Web FCWebAccess' "

        ' The affected-row count is not inspected, so once the flags pass validation the method
        ' returns True.
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        Return True
    End Function

    '--------------------------------------------------------------------'
    '   機能：
    '
    '   引数：[I]           
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function GetServiceFlags(ByRef flg_userinfoservice As String, _
                                    ByRef flg_processservice As String, ByRef flg_autobkup As String) As Boolean

        ' The ByRef flags are normalised: a stored "1" gives "1", and DBNull or anything else
        ' gives "0". With several rows the last row read wins; with none, the arguments keep
        ' whatever the caller passed. The return value is always True.
        Dim retFlg As Boolean = True
        Dim i As Integer = 0
        Dim dr As SqlDataReader
        Dim cmd As SqlCommand

        cmd = Cn.CreateCommand
        cmd.CommandText = "SELECT 利用者状況提供サービスフラグ, 経過記録提供サービスフラグ,自動WEBバックアップサービスフラグ " & _
                          "FROM " & TBL_TEISU

        dr = cmd.ExecuteReader
        ' Disposing the command does not close the reader, which stays readable until dr.Close
        ' below. That Close is what frees the shared connection for the next command.
        cmd.Dispose()

        While dr.Read

            If (IsDBNull(dr.Item("利用者状況提供サービスフラグ"))) Then
                flg_userinfoservice = "0"
            ElseIf "1" = dr.Item("利用者状況提供サービスフラグ").ToString Then
                flg_userinfoservice = "1"
            Else
                flg_userinfoservice = "0"
            End If

            If (IsDBNull(dr.Item("経過記録提供サービスフラグ"))) Then
                flg_processservice = "0"
            ElseIf "1" = dr.Item("経過記録提供サービスフラグ").ToString Then
                flg_processservice = "1"
            Else
                flg_processservice = "0"
            End If

            If (IsDBNull(dr.Item("自動WEBバックアップサービスフラグ"))) Then
                flg_autobkup = "0"
            ElseIf "1" = dr.Item("自動WEBバックアップサービスフラグ").ToString Then
                flg_autobkup = "1"
            Else
                flg_autobkup = "0"
            End If
        End While
        dr.Close()
        Return retFlg
    End Function

    '--------------------------------------------------------------------'
    '   機能：
    '         
    '   引数：[I]           
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function Getdb接続文字列(Optional ByVal isLog As Boolean = True) As String


        Dim Cn As String = ""
        ' Builds a SQL Server authentication string from the five fields. The data source is
        ' always server\instance: for example, "PC1" and "INST" give "data source=PC1\INST".
        Dim strTemp As String = "data source={0}\{1};Initial Catalog={2};user id={3};password={4};"
        Cn = String.Format(strTemp, _
         SQLServer_ServerName _
        , SQLServer_Instance _
        , SQLServer_DatabaseName _
        , SQLServer_UserID _
        , SQLServer_Password _
        )

        If isLog Then
        End If

        Return Cn
    End Function

    '--------------------------------------------------------------------'
    '   機能：
    '
    '   引数：[I]  sending          1  :利用者作成   2:評価短期作成 3:職員作成     
    '              [I]  luDate  
    '   戻値：True: テーブル更新内容あり   False:TEISU更新されているだけ
    '
    '   機能：
    '        更新日時がluDateより新しければ、そのレコードをファイル出力する。
    '   備考：
    '--------------------------------------------------------------------'
    Public Function GetAndMakeFiles_BinaryData(ByVal sending As Integer, ByVal luDate As String, _
                                     Optional ByRef 更新キーリスト As List(Of String) = Nothing) As Boolean
        ' The list parameter is ByRef and optional. When the caller passes a variable holding
        ' Nothing, a new list is created and handed back through it. Keys are only appended, never
        ' cleared, so one list can gather keys across several export calls.
        If 更新キーリスト Is Nothing Then
            更新キーリスト = New List(Of String)
        End If

        Dim constr As String
        Dim i As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim writedata As String = String.Empty
        Dim fname As String = String.Empty

        i = 0
        constr = Getdb接続文字列()

        cmd = Cn.CreateCommand


        ''T_バイナリ
        '-->追加 2014/02/26
        Dim レコード削除Where文 = ""
        ' The first character of luDate selects the filter. A value beginning with "1" drops rows
        ' whose レコード削除情報 is set. Any other value keeps deleted rows but drops rows whose 更新ユーザー情報
        ' starts with "FCC-". Like treats Nothing as "", so Nothing takes the second branch.
        If luDate Like "1*" Then
            レコード削除Where文 = " AND [レコード削除情報] Is Null"
        Else
            レコード削除Where文 = " AND (NOT [更新ユーザー情報] LIKE 'FCC-%' )"
        End If
        '<--追加 2014/02/26
        Select Case sending
            ' Only sending values 1, 2 and 3 set CommandText. The [_] in each LIKE is a bracketed
            ' underscore, so it matches a literal "_" after the prefix rather than any single
            ' character. Any other sending leaves the text empty, and ExecuteReader then throws.
            Case 1
                cmd.CommandText = "SELECT * FROM " & TBL_BINARY & " Where キー LIKE '利用者[_]%'" & _
                                                                    レコード削除Where文 & _
                                                                  " And [レコード更新情報] > @luDate"
            Case 2
                cmd.CommandText = "SELECT * FROM " & TBL_BINARY & " Where キー LIKE '支援経過[_]%'" & _
                                                                    レコード削除Where文 & _
                                                                  " And [レコード更新情報] > @luDate"
            Case 3
                cmd.CommandText = "SELECT * FROM " & TBL_BINARY & " Where キー LIKE '職員[_]%'" & _
                                                                    レコード削除Where文 & _
                                                                  " And [レコード更新情報] > @luDate"
        End Select
        ' luDate goes in as a string parameter, and SQL Server converts it for the comparison with
        ' [レコード更新情報]. If(luDate, "") turns Nothing into an empty string so the parameter always
        ' has a value.
        cmd.Parameters.AddWithValue("@luDate", If(luDate, ""))

        dr = cmd.ExecuteReader
        cmd.Dispose()

        ' Every selected row becomes a separate file, in the order the server returns rows. Its
        ' 更新キー plus ".bif" is added to the key list in the form the importers later compare
        ' against 無効更新キーリスト.
        While dr.Read

            Dim uq As String
            i += 1

            '更新キーの取得
            更新キーリスト.Add(dr("更新キー").ToString & EXT_BINARY)

            uq = String.Empty

            ' Fields are written in this fixed order, each between double quotes and separated by
            ' commas, with no trailing comma. SELECT * returns the table's own column order, so
            ' these lines alone define the file layout. Each value is written as its ToString
            ' text, so DBNull becomes "".
            writedata = writedata & """" & dr("レコード削除情報").ToString & ""","
            writedata = writedata & """" & dr("レコード更新情報").ToString & ""","
            writedata = writedata & """" & dr("更新キー").ToString & ""","
            writedata = writedata & """" & dr("ファイル名").ToString & ""","
            writedata = writedata & """" & dr("更新ユーザー情報").ToString & ""","
            writedata = writedata & """" & dr("レコード作成情報").ToString & ""","
            writedata = writedata & """" & dr("キー").ToString & ""","
            writedata = writedata & """" & dr("データ").ToString & """"

            Select Case sending
                Case 1
                    ' The file name is a letter for the key group plus the 1-based row number
                    ' padded to six digits: for example, the third row with sending 2 gives
                    ' "k000003.bif". D6 is a minimum width, so row 1000000 gives seven digits.
                    fname = "u" & i.ToString("D6") & EXT_BINARY
                Case 2
                    fname = "k" & i.ToString("D6") & EXT_BINARY
                Case 3
                    fname = "s" & i.ToString("D6") & EXT_BINARY
            End Select

            ' FileSave overwrites any file with the same name, so a later export replaces earlier
            ' files that share its numbering.
            FileSave(fname, writedata)

            writedata = String.Empty
            fname = String.Empty

        End While

        dr.Close()
        Return retFlg

    End Function
    ''' <summary>
    ''' Exports the M_記録設定_選択項目 rows whose 項目名 is one of the two new labels as ".hif" files, one row
    ''' per file like the other exports.
    ''' </summary>
    Public Function GetAndMakeFiles_history(ByVal luDate As String, _
                                     Optional ByRef 更新キーリスト As List(Of String) = Nothing) As Boolean
        If 更新キーリスト Is Nothing Then
            更新キーリスト = New List(Of String)
        End If

        Dim constr As String
        Dim i As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim writedata As String = String.Empty
        Dim fname As String = String.Empty



        i = 0
        constr = Getdb接続文字列()

        cmd = Cn.CreateCommand


        ''T_バイナリ
        '-->追加 2014/02/26
        Dim where文 = ""
        ' Unlike the binary and progress exports, a luDate not starting with "1" adds no filter
        ' here. Deleted rows and rows with any 更新ユーザー情報 are then included.
        If luDate Like "1*" Then
            where文 = " AND [レコード削除情報] Is Null"
        End If
        cmd.CommandText = "SELECT * FROM " & TBL_SELECTION & " WHERE 項目名 IN ('経過記録_分類','経過記録_場所') " & _
                            where文 & _
                            " And [レコード更新情報] > @luDate"
        cmd.Parameters.AddWithValue("@luDate", If(luDate, ""))

        dr = cmd.ExecuteReader
        cmd.Dispose()


        While dr.Read

            i += 1

            Dim uq As String

            '更新キーの取得
            更新キーリスト.Add(dr("更新キー").ToString & EXT_HISTORY)

            uq = String.Empty

            writedata = writedata & """" & dr("レコード削除情報").ToString & ""","
            writedata = writedata & """" & dr("レコード更新情報").ToString & ""","
            writedata = writedata & """" & dr("更新キー").ToString & ""","
            ' The label is written back in its old form: for example, 経過記録_分類 is exported as
            ' 支援経過（分類）.
            writedata = writedata & """" & convertNewName2Old(dr("項目名").ToString) & ""","
            writedata = writedata & """" & dr("登録Seq番号").ToString & ""","
            writedata = writedata & """" & dr("値").ToString & ""","
            writedata = writedata & """" & dr("更新ユーザー情報").ToString & ""","
            writedata = writedata & """" & dr("レコード作成情報").ToString & """"

            ' History files carry no letter prefix, so the first row becomes "000001.hif".
            fname = (i).ToString("D6") & EXT_HISTORY 'D6は文字列長さ(6ばん号)

            FileSave(fname, writedata)

            writedata = String.Empty
            fname = String.Empty
        End While
        dr.Close()
        Return retFlg

    End Function
    ''' <summary>
    ''' Matches whole strings only. Any other label, including a longer one that contains a new
    ''' label, is returned unchanged.
    ''' </summary>
    Private Function convertNewName2Old(ByVal NewName As String) As String
        If NewName = NAME_BUNRUI_NEW Then
            Return NAME_BUNRUI_OLD
        ElseIf NewName = NAME_BASYO_NEW Then
            Return NAME_BASYO_OLD
        Else
            Return NewName
        End If
    End Function

    ''' <summary>
    ''' Exports progress records from TBL_KEIKA joined to the staff table on 報告者 = 職員コード. When
    ''' isFull is False, only rows with 情報公開 = '1' are kept.
    ''' </summary>
    Public Function GetAndMakeFiles_KeikaKiroku(ByVal isFull As Boolean, ByVal luDate As String, _
                                     Optional ByRef 更新キーリスト As List(Of String) = Nothing) As Boolean
        If 更新キーリスト Is Nothing Then
            更新キーリスト = New List(Of String)
        End If

        Dim i As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim writedata As String = String.Empty
        Dim fname As String = String.Empty

        i = 0
        cmd = Cn.CreateCommand

        ''T_サービス計画_介護支援経過
        '-->追加 2014/02/26
        Dim レコード削除Where文 = ""
        ' These columns are qualified with TBL_KEIKA because the joined staff table also has
        ' レコード削除情報 and レコード更新情報, and an unqualified name would be ambiguous.
        If luDate Like "1*" Then
            レコード削除Where文 = " AND " & TBL_KEIKA & ".[レコード削除情報] Is Null"
        Else
            レコード削除Where文 = " AND (NOT " & TBL_KEIKA & ".[更新ユーザー情報] LIKE 'FCC-%' )"
        End If
        '<--追加 2014/02/26

        Dim uq As String
        ' The LEFT JOIN keeps records whose 報告者 matches no staff code; their staff name columns
        ' come back as DBNull.
        If isFull Then
            cmd.CommandText = "SELECT * FROM " & TBL_KEIKA & _
                                " LEFT JOIN " & TBL_SYOKUIN & " On " & TBL_KEIKA & ".[報告者] = " & TBL_SYOKUIN & ".[職員コード]" & _
                              " Where " & TBL_KEIKA & ".[レコード更新情報] > @luDate" & レコード削除Where文
        Else
            cmd.CommandText = "SELECT * FROM " & TBL_KEIKA & _
                                " LEFT JOIN " & TBL_SYOKUIN & " On " & TBL_KEIKA & ".[報告者] = " & TBL_SYOKUIN & ".[職員コード]" & _
                              " Where " & TBL_KEIKA & ".[レコード更新情報] > @luDate" & レコード削除Where文 & _
                                      " AND " & TBL_KEIKA & ".[情報公開] = '1'"                                '情報公開=1のもの
        End If
        cmd.Parameters.AddWithValue("@luDate", If(luDate, ""))
        dr = cmd.ExecuteReader
        cmd.Dispose()

        While dr.Read

            i += 1

            uq = String.Empty


            '更新キーの取得
            更新キーリスト.Add(dr("更新キー").ToString & EXT_KEIKA)

            ' Where both tables share a column name such as 更新キー, dr(name) resolves to the first
            ' column with that name. That is the progress-record column, because TBL_KEIKA's
            ' columns come first in SELECT *.
            writedata = writedata & """" & dr("レコード削除情報").ToString & ""","
            writedata = writedata & """" & dr("更新ユーザー情報").ToString & ""","
            writedata = writedata & """" & dr("更新キー").ToString & ""","
            writedata = writedata & """" & dr("設定画面ID").ToString & ""","
            writedata = writedata & """" & dr("サービス名称").ToString & ""","
            writedata = writedata & """" & dr("Seq番号").ToString & ""","
            writedata = writedata & """" & dr("姓名").ToString & ""","
            writedata = writedata & """" & dr("FK_利用者").ToString & ""","
            writedata = writedata & """" & dr("年月日").ToString & ""","
            writedata = writedata & """" & dr("時刻").ToString & ""","
            writedata = writedata & """" & dr("強調印字オプション").ToString & ""","
            writedata = writedata & """" & dr("印刷オプション").ToString & ""","
            writedata = writedata & """" & dr("場所").ToString & ""","
            writedata = writedata & """" & dr("分類").ToString & ""","
            writedata = writedata & """" & dr("報告者").ToString & ""","
            ' Surname and given name are joined with one space, so a record with no matching staff
            ' writes a lone space between the quotes.
            writedata = writedata & """" & dr("職員名称_姓").ToString & " " & dr("職員名称_名").ToString & ""","
            writedata = writedata & """" & dr("職員名称_姓F").ToString & " " & dr("職員名称_名F").ToString & ""","
            writedata = writedata & """" & dr("支援経過内容").ToString & ""","
            writedata = writedata & """" & dr("Is入所").ToString & ""","
            writedata = writedata & """" & dr("Is短期").ToString & ""","
            writedata = writedata & """" & dr("Is通所").ToString & ""","
            writedata = writedata & """" & dr("写真あり").ToString & ""","
            writedata = writedata & """" & dr("写真バイナリキー").ToString & ""","
            writedata = writedata & """" & dr("情報公開").ToString & ""","
            writedata = writedata & """" & dr("ソート用作成時刻").ToString & ""","
            writedata = writedata & """" & dr("レコード更新情報").ToString & ""","
            writedata = writedata & """" & dr("レコード作成情報").ToString & """"

            ' Numbered like the history files: the first row gives "000001.kif".
            fname = (i).ToString("D6") & EXT_KEIKA 'D6は文字列長さ(6ばん号)

            FileSave(fname, writedata)

            writedata = String.Empty
            fname = String.Empty

        End While

        dr.Close()

        Return retFlg

    End Function

    ''' <summary>
    ''' Exports TBL_RIYOSYA rows changed after luDate as ".cif" files. Unlike the binary, history
    ''' and progress exports, it collects no update keys.
    ''' </summary>
    Public Function GetAndMakeFiles_UserInfo( _
        ByVal luDate As String _
        ) As Boolean

        Dim SchemeCol As System.Collections.ArrayList
        Dim i, cnt As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim writedata As String = String.Empty
        Dim uq As String
        Dim writedata1 As String = String.Empty
        Dim fname As String = String.Empty

        cnt = 0

        ' SchemeCol is both the SELECT column list and the field order of each file. Adding,
        ' removing or moving an entry changes the file layout, and every entry must name an
        ' existing column or the query fails.
        SchemeCol = New System.Collections.ArrayList

        SchemeCol.Add("レコード削除情報")
        SchemeCol.Add("PK_利用者")
        SchemeCol.Add("姓_ﾌﾘｶﾞﾅ")
        SchemeCol.Add("名_ﾌﾘｶﾞﾅ")
        SchemeCol.Add("姓")
        SchemeCol.Add("名")
        SchemeCol.Add("姓_16進文字列")
        SchemeCol.Add("名_16進文字列")
        SchemeCol.Add("担当者コード_利用者")
        SchemeCol.Add("旧措置入所者")
        SchemeCol.Add("生年月日")
        SchemeCol.Add("性別")
        SchemeCol.Add("独居高齢者")
        SchemeCol.Add("住所_郵便番号")
        SchemeCol.Add("電話番号")
        SchemeCol.Add("携帯番号")
        SchemeCol.Add("FAX番号")
        SchemeCol.Add("世帯類型")
        SchemeCol.Add("中山間地域に居住")
        SchemeCol.Add("住所_都道府県")
        SchemeCol.Add("住所_市区町村")
        SchemeCol.Add("住所_その他")
        SchemeCol.Add("住所_その他2")
        SchemeCol.Add("高齢者住宅版_入居の利用者")
        SchemeCol.Add("Email")
        SchemeCol.Add("サービス開始日")
        SchemeCol.Add("サービス終了日")
        SchemeCol.Add("サービス終了理由")
        SchemeCol.Add("施設入所_年月日")
        SchemeCol.Add("施設退所_年月日")
        SchemeCol.Add("退所後の状況")
        SchemeCol.Add("写真データKey")
        SchemeCol.Add("備考")
        SchemeCol.Add("有効フラグ")
        SchemeCol.Add("レコード更新情報")
        SchemeCol.Add("更新キー")
        SchemeCol.Add("ベンダーID")
        SchemeCol.Add("ベンダーKEY")
        SchemeCol.Add("無効理由")

        '2014/08/04 ↓↓↓ iVer2_0の利用者データを移送できるようにする
        SchemeCol.Add("認知症")
        SchemeCol.Add("計画書作成フラグ")
        SchemeCol.Add("支払方法")
        SchemeCol.Add("支払方法_その他")
        SchemeCol.Add("口座振替区分")
        SchemeCol.Add("口座振替_開始日")
        SchemeCol.Add("口座振替_終了日")
        SchemeCol.Add("引落とし銀行番号")
        SchemeCol.Add("引落とし銀行名")
        SchemeCol.Add("引落とし銀行名_カナ")
        SchemeCol.Add("引落とし銀行支店番号")
        SchemeCol.Add("引落とし銀行支店名")
        SchemeCol.Add("引落とし銀行支店名_カナ")
        SchemeCol.Add("預金科目")
        SchemeCol.Add("口座番号")
        SchemeCol.Add("預金者名")
        SchemeCol.Add("預金者名_カナ")
        SchemeCol.Add("新規コード")
        SchemeCol.Add("顧客番号")
        '2014/08/04 ↑↑↑

        'i5
        SchemeCol.Add("種類00_自社提供なし")
        SchemeCol.Add("種類11_訪問介護")
        SchemeCol.Add("種類12_訪問入浴")
        SchemeCol.Add("種類13_訪問看護")
        SchemeCol.Add("種類14_訪問リハ")
        SchemeCol.Add("種類15_通所介護")
        SchemeCol.Add("種類16_通所リハ")
        SchemeCol.Add("種類17_用具貸与")
        SchemeCol.Add("種類21_短期生活")
        SchemeCol.Add("種類22_短期老健")
        SchemeCol.Add("種類23_短期医療")
        SchemeCol.Add("種類31_療養指導")
        SchemeCol.Add("種類32_痴呆共同")
        SchemeCol.Add("種類33_特定施設")
        SchemeCol.Add("種類43_サービス計画")
        SchemeCol.Add("種類51_老人福祉施設")
        SchemeCol.Add("種類52_老人保健施設")
        SchemeCol.Add("種類53_療養医療施設")
        SchemeCol.Add("種類71_地域密着夜間対応訪問介護")
        SchemeCol.Add("種類72_地域密着通所介護")
        SchemeCol.Add("詳細_老人福祉施設_居住の種類")

        SchemeCol.Add("連絡先1_関係")
        SchemeCol.Add("連絡先2_関係")
        SchemeCol.Add("連絡先1_氏名")
        SchemeCol.Add("連絡先2_氏名")

        SchemeCol.Add("連絡先1_郵便番号")     'add start '2009/05/25
        SchemeCol.Add("連絡先2_郵便番号")
        SchemeCol.Add("連絡先1_都道府県")
        SchemeCol.Add("連絡先2_都道府県")
        SchemeCol.Add("連絡先1_市区町村")
        SchemeCol.Add("連絡先2_市区町村")
        SchemeCol.Add("連絡先1_住所")
        SchemeCol.Add("連絡先1_住所2")
        SchemeCol.Add("連絡先2_住所")
        SchemeCol.Add("連絡先2_住所2")
        SchemeCol.Add("連絡先1_TEL")
        SchemeCol.Add("連絡先2_TEL")
        SchemeCol.Add("連絡先1_FAX")
        SchemeCol.Add("連絡先2_FAX")
        SchemeCol.Add("連絡先1_携帯")
        SchemeCol.Add("連絡先2_携帯")
        SchemeCol.Add("連絡先1_EMail")
        SchemeCol.Add("連絡先2_EMail")
        'add end

        SchemeCol.Add("連絡先3_関係")         'add '2009/06/15
        SchemeCol.Add("連絡先3_氏名")
        SchemeCol.Add("連絡先3_郵便番号")
        SchemeCol.Add("連絡先3_都道府県")
        SchemeCol.Add("連絡先3_市区町村")
        SchemeCol.Add("連絡先3_住所")
        SchemeCol.Add("連絡先3_住所2")
        SchemeCol.Add("連絡先3_TEL")
        SchemeCol.Add("連絡先3_FAX")
        SchemeCol.Add("連絡先3_携帯")
        SchemeCol.Add("連絡先3_EMail")

        SchemeCol.Add("主治医_病院名")
        SchemeCol.Add("主治医_科名")
        SchemeCol.Add("主治医_郵便番号")
        SchemeCol.Add("主治医_都道府県")
        SchemeCol.Add("主治医_市区町村")
        SchemeCol.Add("主治医_住所")
        SchemeCol.Add("主治医_住所2")
        SchemeCol.Add("主治医_TEL")
        SchemeCol.Add("主治医_FAX")
        SchemeCol.Add("主治医_携帯")
        SchemeCol.Add("主治医_EMail")
        SchemeCol.Add("主治医_HP")
        SchemeCol.Add("主治医_氏名")

        SchemeCol.Add("歯科医_病院名")
        SchemeCol.Add("歯科医_科名")
        SchemeCol.Add("歯科医_郵便番号")
        SchemeCol.Add("歯科医_都道府県")
        SchemeCol.Add("歯科医_市区町村")
        SchemeCol.Add("歯科医_住所")
        SchemeCol.Add("歯科医_TEL")
        SchemeCol.Add("歯科医_FAX")
        SchemeCol.Add("歯科医_氏名")

        SchemeCol.Add("薬局_担当者名")
        SchemeCol.Add("薬局_薬局名")
        SchemeCol.Add("薬局_郵便番号")
        SchemeCol.Add("薬局_都道府県")
        SchemeCol.Add("薬局_市区町村")
        SchemeCol.Add("薬局_住所")
        SchemeCol.Add("薬局_TEL")
        SchemeCol.Add("薬局_FAX")


        SchemeCol.Add("医療情報3_病院名")      'add '2009/05/22
        SchemeCol.Add("医療情報3_科名")
        SchemeCol.Add("医療情報3_郵便番号")
        SchemeCol.Add("医療情報3_都道府県")
        SchemeCol.Add("医療情報3_市区町村")
        SchemeCol.Add("医療情報3_住所")
        SchemeCol.Add("医療情報3_住所2")
        SchemeCol.Add("医療情報3_TEL")
        SchemeCol.Add("医療情報3_FAX")
        SchemeCol.Add("医療情報3_氏名")

        SchemeCol.Add("住居の状況")
        SchemeCol.Add("住居周辺の状況")
        SchemeCol.Add("生活保護者")
        SchemeCol.Add("被爆者健康手帳所持者")
        SchemeCol.Add("利用者コード")
        SchemeCol.Add("個人コード")
        SchemeCol.Add("主傷病")
        SchemeCol.Add("傷病１")
        SchemeCol.Add("傷病２")
        SchemeCol.Add("入所前の状況")


        SchemeCol.Add("認定調査_前回申請日")
        SchemeCol.Add("認定調査_申請有効日")
        SchemeCol.Add("サービス_初回実施日")
        SchemeCol.Add("サービス_前回実施日")
        SchemeCol.Add("サービス_次回実施予定日")
        SchemeCol.Add("サービス_終了実施日")
        SchemeCol.Add("空き待ち_申請日")
        SchemeCol.Add("実績14_退院日")   '2010/02/03
        SchemeCol.Add("実績16_退院日")     '2010/02/03
        SchemeCol.Add("制度改正直前の短期入所利用_日数")
        SchemeCol.Add("最新_保険者証_番号")
        SchemeCol.Add("最新_公費_番号")
        SchemeCol.Add("最新_利用者負担額_番号")
        SchemeCol.Add("最新_プラン_メイン_番号")

        SchemeCol.Add("保険者番号")
        SchemeCol.Add("被保険者番号")
        SchemeCol.Add("要介護状態区分等")
        SchemeCol.Add("変更前要介護状態区分等")
        SchemeCol.Add("認定の有効期間_開始")
        SchemeCol.Add("認定の有効期間_終了")
        SchemeCol.Add("申請区分")
        SchemeCol.Add("認定年月日")
        SchemeCol.Add("居宅介護支援事業者_番号")
        SchemeCol.Add("公費_有効期間_開始")
        SchemeCol.Add("公費_有効期間_終了")
        SchemeCol.Add("利用者負担額_有効期間_開始")
        SchemeCol.Add("利用者負担額_有効期間_終了")

        SchemeCol.Add("認定調査_最新作成番号")
        SchemeCol.Add("認定調査_最新作成日")
        SchemeCol.Add("簡易アセスメント_最新作成番号")
        SchemeCol.Add("簡易アセスメント_最新作成日")
        SchemeCol.Add("ガイドライン_最新作成番号")
        SchemeCol.Add("ガイドライン_最新作成日")
        SchemeCol.Add("ガイドライン_認定調査作成番号")
        SchemeCol.Add("ガイドライン_認定調査実施日")
        SchemeCol.Add("基本調査票_最新作成番号")
        SchemeCol.Add("基本調査票_最終更新日")             '2009/07/16
        SchemeCol.Add("サービス計画書_最新作成番号")
        SchemeCol.Add("サービス計画書_最新作成日")
        SchemeCol.Add("会議要点_回数")         '2009/07/07
        SchemeCol.Add("会議要点_最新作成日")
        SchemeCol.Add("照会内容_回数")           '2009/07/07
        SchemeCol.Add("照会内容_最新作成日")
        SchemeCol.Add("サービス計画書_モニタリング_回数")
        SchemeCol.Add("サービス計画書_モニタリング_最終更新日")
        SchemeCol.Add("サービス計画書_予防_作成番号")
        SchemeCol.Add("サービス計画書_予防_作成日")
        SchemeCol.Add("利用申し込み_回数")
        SchemeCol.Add("利用申し込み_最新作成日")
        SchemeCol.Add("サービス計画書_支援経過_回数")
        SchemeCol.Add("サービス計画書_支援経過_最終更新日")
        SchemeCol.Add("注意事項_回数")          '2009/07/07
        SchemeCol.Add("注意事項_最新作成日")
        SchemeCol.Add("報告連絡_回数")          '2009/07/07
        SchemeCol.Add("報告連絡_最新作成日")
        SchemeCol.Add("サービス計画書_評価_最終更新日")
        SchemeCol.Add("サービス計画書_予防_1_最終更新日")
        SchemeCol.Add("サービス計画書_予防_6_最終更新日")
        SchemeCol.Add("サービス計画書_予防_7_最終更新日")
        SchemeCol.Add("サービス計画書_1_2_最終更新日")
        SchemeCol.Add("サービス計画書_4_最終更新日")
        SchemeCol.Add("サービス計画書_5_最終更新日")
        SchemeCol.Add("サービス計画書_5_詳細_最終更新日")
        SchemeCol.Add("アセスメント_最終更新日")
        SchemeCol.Add("訪問介護計画書_最新作成番号")
        SchemeCol.Add("訪問介護計画書_最終更新日")                  '2010/02/03
        SchemeCol.Add("訪問看護計画書_最新作成番号")
        SchemeCol.Add("訪問看護計画書_最終更新日")                  '2010/02/03
        SchemeCol.Add("訪問看護報告書_最終更新日")
        SchemeCol.Add("通所介護計画書_最新作成番号")
        SchemeCol.Add("通所介護計画書_最終更新日")                  '2010/02/03
        SchemeCol.Add("提供介護経過記録_最終更新日")               '2010/02/03
        SchemeCol.Add("提供_支援経過_回数")                         '2010/02/03
        SchemeCol.Add("提供_支援経過_最終更新日")                   '2010/02/03
        SchemeCol.Add("居住_経過記録_回数")                         '2010/02/03
        SchemeCol.Add("居住_経過記録_最新作成日")                   '2010/02/03
        SchemeCol.Add("包括的自立支援プログラム_最新作成番号")      '2010/02/03
        SchemeCol.Add("包括的自立支援プログラム_最終更新日")        '2010/02/03
        SchemeCol.Add("リハビリ計画_最新作成番号")                  '2009/08/19
        SchemeCol.Add("リハビリ計画_最終更新日")                    '2009/08/19
        SchemeCol.Add("栄養ケア計画_最新作成番号")                  '2009/07/09
        SchemeCol.Add("栄養ケア計画_最終更新日")                    '2009/07/09
        SchemeCol.Add("栄養ケアモニタリング_最新作成番号")          '2009/07/09
        SchemeCol.Add("栄養ケアモニタリング_最終更新日")            '2009/07/09
        SchemeCol.Add("主治医意見書_最新作成番号")
        SchemeCol.Add("主治医意見書_最新作成日")
        '2010/02/03 以下。
        SchemeCol.Add("ケアプラン_対象年月")
        SchemeCol.Add("ケアプラン_状態")
        SchemeCol.Add("ケアプラン_確定_最終更新日")
        SchemeCol.Add("週間プラン_サービス種類数")
        SchemeCol.Add("週間プラン_最終更新日")
        SchemeCol.Add("月間プラン_サービス種類数")
        SchemeCol.Add("月間プラン_最終更新日")
        SchemeCol.Add("実績_対象年月")
        SchemeCol.Add("実績_状態")
        SchemeCol.Add("実績_確定_最終更新日")
        SchemeCol.Add("月間実績_サービス種類数")
        SchemeCol.Add("月間実績_最終更新日")
        SchemeCol.Add("請求書住所区分")

        '2013/05/15 家族図追加 ここから
        SchemeCol.Add("家族図")
        '2013/05/15 家族図追加 ここまで

        '2013/08/27 食事箋対応 ここから
        SchemeCol.Add("食事箋_最終更新日")
        SchemeCol.Add("食事摂取_最終更新日")
        '2013/08/27 食事箋対応 ここまで
        SchemeCol.Add("バイタル_最終更新日")
        SchemeCol.Add("排泄記録_最終更新日")


        SchemeCol.Add("HA_担当者名_利用者")
        SchemeCol.Add("HA_担当ヘルパーＩＤ")
        SchemeCol.Add("HA_サービス除外ヘルパーＩＤ")
        SchemeCol.Add("HA_グループ")
        SchemeCol.Add("HA_地域")
        SchemeCol.Add("HA_サービス")

        SchemeCol.Add("更新ユーザー情報")
        SchemeCol.Add("レコード作成情報")

        cmd = Cn.CreateCommand

        i = 0
        ' Builds "SELECT a, b, ..." by joining the names with ", ". Here i only marks the first
        ' item, and it is reused the same way in the row loop.
        cmd.CommandText = "SELECT "
        For Each rn As Object In SchemeCol
            If i > 0 Then
                cmd.CommandText &= ", "
            End If
            cmd.CommandText &= rn
            i += 1
        Next

        uq = ""
        ' Only a luDate starting with "1" adds the deleted-row filter. The "FCC-" user filter of
        ' the binary and progress exports is not applied here.
        If luDate Like "1*" Then
            uq = "AND [レコード削除情報] Is Null"
        End If

        cmd.CommandText &= " FROM " & TBL_RIYOSYA & " Where " & _
                                      "[レコード更新情報] > @luDate " & _
                                       uq
        cmd.Parameters.AddWithValue("@luDate", If(luDate, ""))
        dr = cmd.ExecuteReader
        cmd.Dispose()

        While dr.Read

            '2014/04/17 利用者数の足し込みを変更

            '行データを編集してwritedataに格納する

            cnt += 1
            ' Reset for each row so no separator is written before the first field. Each field is
            ' quoted, giving "a","b",... in SchemeCol order.
            i = 0

            For Each rn As Object In SchemeCol

                If i > 0 Then
                    writedata &= ","
                End If

                writedata &= """" & dr.Item(rn).ToString & """"

                i += 1

            Next

            ' cnt counts rows from 1, so the first row is written to "000001.cif".
            fname = cnt.ToString("D6") & EXT_RIYOSYA
            FileSave(fname, writedata)

            writedata = String.Empty
            fname = String.Empty

        End While
        dr.Close()
        Return retFlg

    End Function

    ''' <summary>
    ''' Exports TBL_SYOKUIN rows as ".sif" files the same way as the user export, with CSVfieldData
    ''' fixing both the SELECT list and the field order. No update keys are collected.
    ''' </summary>
    Public Function GetAndMakeFiles_StaffInfo( _
        ByVal luDate As String _
        ) As Boolean

        Dim i, cnt As Integer
        Dim CSVfieldData As System.Collections.ArrayList
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim writedata As String = String.Empty
        Dim fname As String = String.Empty
        Dim uq As String
        Dim constr As String

        cnt = 0

        CSVfieldData = New System.Collections.ArrayList

        ' Entries must be column names of TBL_SYOKUIN, and their order here is the order of fields
        ' in every staff file.
        CSVfieldData.Add("レコード削除情報")
        CSVfieldData.Add("レコード更新情報")
        CSVfieldData.Add("更新キー")
        CSVfieldData.Add("職員コード")
        CSVfieldData.Add("職員名称_姓")
        CSVfieldData.Add("職員名称_名")
        CSVfieldData.Add("職員名称_姓F")
        CSVfieldData.Add("職員名称_名F")
        CSVfieldData.Add("有効フラグ")
        CSVfieldData.Add("性別")
        CSVfieldData.Add("生年月日")
        CSVfieldData.Add("郵便番号")
        CSVfieldData.Add("都道府県")
        CSVfieldData.Add("市区町村")
        CSVfieldData.Add("住所")
        CSVfieldData.Add("住所その他2")
        CSVfieldData.Add("自宅電話番号")
        CSVfieldData.Add("携帯電話番号")
        CSVfieldData.Add("FAX番号")
        CSVfieldData.Add("eメール")
        CSVfieldData.Add("携帯メール")
        CSVfieldData.Add("採用年月日")
        CSVfieldData.Add("写真データKey")
        '2009/11/22 ↓
        CSVfieldData.Add("種類11_訪問介護")
        CSVfieldData.Add("種類12_訪問入浴")
        CSVfieldData.Add("種類13_訪問看護")
        CSVfieldData.Add("種類14_訪問リハ")
        CSVfieldData.Add("種類15_通所介護")
        CSVfieldData.Add("種類16_通所リハ")
        CSVfieldData.Add("種類17_用具貸与")
        CSVfieldData.Add("種類21_短期生活")
        CSVfieldData.Add("種類22_短期老健")
        CSVfieldData.Add("種類23_短期医療")
        CSVfieldData.Add("種類31_療養指導")
        CSVfieldData.Add("種類32_痴呆共同")
        CSVfieldData.Add("種類33_特定施設")
        CSVfieldData.Add("種類43_サービス計画")
        CSVfieldData.Add("種類51_老人福祉施設")
        CSVfieldData.Add("種類52_老人保健施設")
        CSVfieldData.Add("種類53_療養医療施設")
        CSVfieldData.Add("種類46_介護予防支援")
        CSVfieldData.Add("種類61_介護予防訪問介護")
        CSVfieldData.Add("種類62_介護予防訪問入浴")
        CSVfieldData.Add("種類63_介護予防訪問看護")
        CSVfieldData.Add("種類64_介護予防訪問リハ")
        CSVfieldData.Add("種類65_介護予防通所介護")
        CSVfieldData.Add("種類66_介護予防通所リハ")
        CSVfieldData.Add("種類67_介護予防用具貸与")
        CSVfieldData.Add("種類24_介護予防短期生活")
        CSVfieldData.Add("種類25_介護予防短期老健")
        CSVfieldData.Add("種類26_介護予防短期医療")
        CSVfieldData.Add("種類34_介護予防療養指導")
        CSVfieldData.Add("種類71_夜間対応型訪問介護")
        CSVfieldData.Add("種類72_地域密着通所介護")
        CSVfieldData.Add("種類73_小規模多機能")
        CSVfieldData.Add("種類74_介護予防地域密着通所介護")
        CSVfieldData.Add("種類75_介護予防小規模多機能")
        '2009/11/22 ↑

        constr = Getdb接続文字列()

        cmd = Cn.CreateCommand


        i = 0
        cmd.CommandText = "SELECT "
        For Each rn As Object In CSVfieldData
            If i > 0 Then
                cmd.CommandText &= ", "
            End If
            cmd.CommandText &= rn
            i += 1
        Next

        uq = ""
        ' Same rule as the user export: only a luDate starting with "1" drops rows whose レコード削除情報
        ' is set.
        If luDate Like "1*" Then
            uq = "AND [レコード削除情報] Is Null"
        End If

        cmd.CommandText &= " FROM " & TBL_SYOKUIN & " Where [レコード更新情報] > @luDate " & uq
        cmd.Parameters.AddWithValue("@luDate", If(luDate, ""))

        dr = cmd.ExecuteReader

        cmd.Dispose()

        While dr.Read

            cnt += 1
            i = 0

            For Each rn As Object In CSVfieldData
                If i > 0 Then
                    writedata &= ","
                End If

                writedata &= """" & dr.Item(rn).ToString & """"
                i = i + 1

            Next

            ' For example, the second staff row becomes "000002.sif".
            fname = cnt.ToString("D6") & EXT_SYOKUIN
            FileSave(fname, writedata)

            writedata = String.Empty
            fname = String.Empty

        End While
        dr.Close()
        Return retFlg
    End Function

    '--------------------------------------------------------------------'
    '   機能:CSV作成
    '
    '   引数：
    '
    '   戻值：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Sub FileSave(ByVal strFileName As String, _
                        ByVal strData As String)

        ' Writes strData to a file named strFileName in the Temp folder under the application
        ' directory.
        Dim strFullPath As String

        Dim インストールパス As String

        インストールパス = My.Application.Info.DirectoryPath

        If Not インストールパス.EndsWith("\") Then
            インストールパス &= "\"
        End If

        ' The Temp folder is not created here, and StreamWriter throws when it does not exist, so
        ' the folder must be in place before any export runs.
        strFullPath = インストールパス & "Temp\" & strFileName

        ' Append False truncates an existing file. GetEncoding("utf-8") is the UTF-8 encoding that
        ' writes a byte-order mark at the start of the file.
        Dim sw As New StreamWriter(strFullPath, False, System.Text.Encoding.GetEncoding("utf-8"))

        sw.Write(strData)

        sw.Close()
    End Sub


    '--------------------------------------------------------------------'
    '   機能：SQLServerを検索してどんな更新があるか調べる
    '
    '   引数：[I]  LU DATE   最終更新日付
    '  
    '
    '   戻値：有り:True   無し:False
    '
    '   機能：
    '
    '   備考：
    '-------------------------------------------------------------------- ''
    Public Function GetIsUpdateBySQLServer(ByVal lastUpdateDate As DateTime) As Boolean

        ' Returns True only when the first row of K_管理情報 has a non-empty 常駐ソフト_最新プログラムアップロード日付
        ' later than lastUpdateDate. An empty table, DBNull or "" gives False.
        Dim constr As String
        Dim i As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim AdoTempDate As String

        i = 0
        constr = Getdb接続文字列()

        cmd = Cn.CreateCommand
        cmd.CommandText = "SELECT * FROM " & TBL_KANRI
        dr = cmd.ExecuteReader
        cmd.Dispose()
        '----KANRI

        If Not dr.Read Then
            retFlg = False
        Else

            If (IsDBNull(dr.Item("常駐ソフト_最新プログラムアップロード日付"))) Then
                retFlg = False
            Else
                ' The column value is converted to String implicitly and then parsed by CType
                ' using the current culture's date rules.
                AdoTempDate = dr.Item("常駐ソフト_最新プログラムアップロード日付")

                If ("" = AdoTempDate) Then
                    retFlg = False
                Else
                    Dim tmpDate As DateTime = CType(AdoTempDate, DateTime)

                    ' Equal timestamps count as no update: a stored time one second after
                    ' lastUpdateDate gives True, while the same time gives False.
                    If (tmpDate <= lastUpdateDate) Then
                        retFlg = False
                    Else
                        retFlg = True
                    End If
                End If
            End If

        End If
        dr.Close()

        Return retFlg


    End Function


    '--------------------------------------------------------------------'
    '   機能：SQLSerVer内のアップデートファイルを取り出し、自動アップデートしテキスト化する
    '
    '   引数：[O]        
    '  
    '
    '   戻値：取り込み成功：True   失敗：False
    '
    '   機能：
    '
    '   備考：
    '-------------------------------------------------------------------- ''
    Public Function ExtractUpdateFromSQLServer() As Boolean
        ' Rebuilds an update package from K_アップロード_常駐ソフト and expands it. Each row's データ情報 holds
        ' hex text, and the rows are decoded in Seq番号 order and appended into one file. The
        ' Web_Download folder is then emptied, an external program is started with that folder as
        ' its target, and the package file is deleted.
        Dim constr As String
        Dim UpdatefileCnt As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = True
        Dim cmd As SqlCommand
        Dim TmpUpdateFileHand As FileStream
        Dim UpdateFileLength As Integer
        Dim wUpdatefileCnt As Integer

        Dim SaveFile As String
        Dim YZ2 As String

        Dim dirDblist As IO.DirectoryInfo   'add '2009/08/11
        Dim vDir As String 'add '2009/08/10

        UpdatefileCnt = 0
        UpdateFileLength = 0

        ' The package is written to the current working directory, while the extraction folder
        ' below is built from the application directory; the two are the same folder only when the
        ' program runs from its own directory.
        SaveFile = String.Format("{0}\{1}.yz2a6", CurDir(), UPDATE_EXPANTION)

        constr = Getdb接続文字列()

        cmd = Cn.CreateCommand
        cmd.CommandText = String.Format("Select count(*) As Cnt From " & TBL_UPLOAD & "")
        dr = cmd.ExecuteReader
        cmd.Dispose()

        If Not dr.Read Then
            retFlg = False
        Else
            ' The row count times 2048 is used only as a zero test. For example, 3 rows give 6144
            ' and processing continues, while 0 rows return at once with True and leave all files
            ' untouched.
            Dim UpdatefileDataSize As Integer = Integer.Parse(dr.Item("Cnt"))
            UpdateFileLength = UpdatefileDataSize * 2048
        End If
        dr.Close()

        If UpdateFileLength = 0 Then
            Return retFlg
        End If

        cmd = Cn.CreateCommand
        cmd.CommandText = String.Format("Select * From " & TBL_UPLOAD & " order by Seq番号")
        dr = cmd.ExecuteReader
        cmd.Dispose()

        wUpdatefileCnt = 0

        ' FileMode.Create truncates an existing package, so each run writes the file from the
        ' start.
        TmpUpdateFileHand = File.Open(SaveFile, FileMode.Create, FileAccess.Write)

        ' The BinaryWriter's ASCII encoding affects only character and string writes;
        ' Write(Byte()) copies the bytes unchanged.
        Using bw As BinaryWriter = New BinaryWriter(TmpUpdateFileHand, System.Text.Encoding.ASCII)

            While dr.Read
                Dim UpfileData() As Byte
                Dim UpdateFileHex As String


                UpfileData = New Byte(2048 - 1) {}    'ファイルを格納する配列

                Dim k As Integer = -1
                Dim si As Integer

                UpdateFileHex = dr.Item("データ情報")
                ' Replaces the 2048-byte buffer with one sized to half the hex length, and each
                ' two-character pair becomes one byte: for example, "0A1B" gives bytes 10 and 27.
                ' Mid is 1-based, hence si + 1.
                UpfileData = New Byte((Fix((UpdateFileHex.Length) / 2)) - 1) {}
                For si = 0 To UpdateFileHex.Length - 1 Step 2
                    k = k + 1
                    UpfileData(k) = Convert.ToByte(Mid(UpdateFileHex, si + 1, 2), 16)
                Next

                ' Rows are written back to back, so their Seq番号 order in the table is the byte
                ' order of the package.
                bw.Write(UpfileData)   'ファイル書き込み

            End While

        End Using

        ' Closed after the Using has closed the package file, which also frees the shared
        ' connection for later commands.
        dr.Close()

        vDir = String.Format("{0}\{1}", My.Application.Info.DirectoryPath, UPDATE_EXPANTION)    'add start ' 2009/08/10
        ' CreateDirectory does nothing when the folder already exists. The loop then deletes every
        ' file directly in it and leaves any subfolders untouched.
        System.IO.Directory.CreateDirectory(vDir)

        dirDblist = New System.IO.DirectoryInfo(vDir)
        Dim foundFile As System.IO.FileInfo

        For Each foundFile In dirDblist.GetFiles("*")
            foundFile.Delete()
        Next
        'add end ' 2009/08/10

        YZ2 = String.Format("""{0}\yz2.exe"" -d ""{0}\{1}""", 実行時のEXEパス, UPDATE_EXPANTION)  'add '2009/08/10

        ' The helper is called with waiting on and a hidden window, so the package below is
        ' removed only after the external program has finished.
        If (プログラムの起動(YZ2, True, AppWinStyle.Hide) = False) Then
            Call logger.WriteTraceLog("プログラムの起動に失敗しました。", Nothing, "", False)
            Return (False)
        End If

        If (Isファイルが存在(SaveFile)) Then
            ファイルを削除(SaveFile)
        End If

        Return retFlg

    End Function

    ''' <summary>
    ''' End stops the whole process at once. The file helpers below call this from their Catch
    ''' blocks, so their failures end the program instead of returning False.
    ''' </summary>
    Private Sub 強制終了()
        End
    End Sub
    Private Function 実行時のEXEパス() As String
        Return My.Application.Info.DirectoryPath
    End Function

    ''' <summary>
    ''' Starts a command line. The waiting path delegates to fc.aシステム関係.プログラムの起動, and the other uses
    ''' VB Shell with Wait False. Whenever it returns, it returns True, because an exception ends
    ''' the process through 強制終了.
    ''' </summary>
    Private Function プログラムの起動(ByVal プログラム名_フルパス As String _
                              , Optional ByVal is終了するまで待つ As Boolean = True _
                             , Optional ByVal 起動後のウィンドウスタイル As AppWinStyle = AppWinStyle.NormalFocus) As Boolean

        Try
            If (is終了するまで待つ) Then
                ' kernel32's process wait is not on Mono: the project's own starter waits while the screen keeps responding.
                fc.aシステム関係.プログラムの起動(プログラム名_フルパス, True, 起動後のウィンドウスタイル)
            Else
                Shell(プログラム名_フルパス, 起動後のウィンドウスタイル, False)
            End If

        Catch ex As Exception
            Call logger.WriteTraceLog("プログラムの起動:" & ex.Message, Nothing, "", False)
            Call 強制終了()
        End Try
        Return (True)

    End Function

    ''' <summary>
    ''' Checks whether a path exists. When the file-name part contains * or ?, it instead asks
    ''' ファイル名の全取得 for matches in the folder part.
    ''' </summary>
    Private Function Isファイルが存在(ByVal ファイルフルパス As String) As Boolean

        Try
            Dim ファイル名 As String = ""

            If (InStrRev(ファイルフルパス, "\") > 0) Then
                Dim フォルダパス As String = ""
                フォルダパス = Mid(ファイルフルパス, 1, InStrRev(ファイルフルパス, "\") - 1)
                ファイル名 = Mid(ファイルフルパス, InStrRev(ファイルフルパス, "\") + 1)
                If (InStr(ファイル名, "*") > 0 OrElse InStr(ファイル名, "?") > 0) Then
                    Dim sa As String() = ファイル名の全取得(フォルダパス, ファイル名)
                    ' ファイル名の全取得 puts a blank entry at index 0, so a UBound above 0 means at least
                    ' one match. For example, two matches give UBound 2 and True, while none gives
                    ' {""} with UBound 0 and False.
                    If (UBound(sa) > 0) Then
                        Return (True)
                    End If
                    Return (False)
                End If

                Return (File.Exists(ファイルフルパス))
            End If

            ' A path without any backslash is tested as is, relative to the current directory, and
            ' its wildcards are not expanded.
            Return (File.Exists(ファイルフルパス))


        Catch ex As Exception
            Call logger.WriteTraceLog("Isファイルが存在:" & ex.Message, Nothing, "", False)
            Call 強制終了()
        End Try

        Return (False)
    End Function

    '------------------------------------------------------
    ' ファイルを削除します.
    '------------------------------------------------------
    Private Function ファイルを削除(ByVal ファイルフルパス As String) As Boolean
        ' File.Delete does not throw for a file that does not exist. Only errors such as a locked
        ' file or a bad path reach the Catch, which ends the process.
        Try
            File.Delete(ファイルフルパス)
            Return (True)
        Catch ex As Exception
            Call logger.WriteTraceLog("ファイルを削除:" & ex.Message, Nothing, "", False)
            Call 強制終了()
        End Try
        Return (False)
    End Function

    ''' <summary>
    ''' Returns the files matching the pattern, with a placeholder "" at index 0 and the paths from
    ''' index 1 on. An empty folder gives just {""}.
    ''' </summary>
    Private Function ファイル名の全取得(ByVal フォルダフルパス As String, Optional ByVal ワイルドカード As String = "*.*") As String()

        Dim saFiles() As String = {""}

        Try

            Dim saぺつの状態 As String() = System.IO.Directory.GetFiles(フォルダフルパス, ワイルドカード)
            If (UBound(saぺつの状態) < 0) Then
                Return (saFiles)
            End If

            ' ReDim takes an upper bound, so n matches (UBound n-1) produce n+1 elements: for
            ' example, 2 matches give indices 0 to 2.
            ReDim saFiles(UBound(saぺつの状態) + 1)
            saFiles(0) = ""
            Dim k As Integer
            For k = 0 To UBound(saぺつの状態)
                saFiles(k + 1) = saぺつの状態(k)
            Next
        Catch ex As Exception
            Call logger.WriteTraceLog("ファイル名の全取得:" & ex.Message, Nothing, "", False)
            Call 強制終了()
        End Try

        Return (saFiles)

    End Function

    '--------------------------------------------------------------------'
    '   機能：SQLServerを検索してどんな更新があるか調べる（戻り値RUのため）
    '
    '   引数：[I]  LU DATE   最終更新日付
    '         [O]  RU        次の最終更新日付を格納
    '
    '   戻値：有り:True   無り:False
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function GetIsUpdateBySQLServer_Ver(ByVal lastUpdateVar As String, _
                                          ByRef nextUpdateVar As String) As Boolean

        ' Compares the caller's dotted version with 常駐ソフト_最新バージョン番号 in K_管理情報, part by part as
        ' integers, over the parts of the stored version. The first differing part decides the
        ' result.
        Dim i As Integer
        Dim dr As SqlDataReader
        Dim retFlg As Boolean = False
        Dim cmd As SqlCommand
        Dim AdoTempVar As String

        i = 0

        cmd = Cn.CreateCommand
        cmd.CommandText = "SELECT * FROM " & TBL_KANRI
        dr = cmd.ExecuteReader
        cmd.Dispose()
        '----KANRI

        If Not dr.Read Then
            retFlg = False
        Else

            If (IsDBNull(dr.Item("常駐ソフト_最新バージョン番号"))) Then
                retFlg = False
            Else

                AdoTempVar = dr.Item("常駐ソフト_最新バージョン番号")

                If ("" = AdoTempVar) Then
                    retFlg = False
                Else
                    ' Each part must parse as an integer, and the caller's version needs at least
                    ' as many parts as the stored one. For example, with "1.2.3" against a stored
                    ' "1.3.0", part 0 is equal and part 1 has 2 < 3, so nextUpdateVar becomes
                    ' "1.3.0" and True is returned.
                    Dim lastUpdateVarParts As String() = Split(lastUpdateVar, ".")
                    Dim AdoTempVarParts As String() = Split(AdoTempVar, ".")

                    Dim index As Integer
                    For index = 0 To AdoTempVarParts.Length - 1 Step 1

                        If (CInt(lastUpdateVarParts(index)) = CInt(AdoTempVarParts(index))) Then
                            Continue For
                        End If

                        If (CInt(lastUpdateVarParts(index)) < CInt(AdoTempVarParts(index))) Then
                            nextUpdateVar = AdoTempVar
                            retFlg = True
                            Exit For
                        End If

                        ' A caller part greater than the stored part ends the loop with False.
                        ' When all parts are equal the loop finishes with False and leaves
                        ' nextUpdateVar as passed.
                        Exit For
                    Next
                End If
            End If

        End If
        dr.Close()

        Return retFlg


    End Function

    '--------------------------------------------------------------------'
    '   機能：SQL Server 及び、Browser の状態をチェックし、可能な場合はサービスを開始する
    '         
    '   引数：        
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function isNetwork接続OK() As Boolean
        ' Only the text up to and including "$" is used, and the configured instance is appended
        ' to form the service name: for example, instance "ABC" gives "MSSQL$ABC".
        Const MSSQL_SERVICE_NAME As String = "MSSQL$FIRSTCAREV3"

        Dim isFirstChecking As Boolean = False

        Try
            Dim isPinged As Boolean = False

            ' The server name is replaced and upper-cased here, and this is the field Getdb接続文字列
            ' reads. After this check, the connection string therefore names the value from
            ' fc.nネットワーク関係.コンピュータ名() instead of "(local)".
            If SQLServer_ServerName = "" OrElse SQLServer_ServerName.ToUpper = "(LOCAL)" Then
                SQLServer_ServerName = fc.nネットワーク関係.コンピュータ名()
            End If

            SQLServer_ServerName = UCase(SQLServer_ServerName)
            ' When the names differ, the remote branch needs only a connected network. The ping
            ' result is ignored, so an unanswered ping still leads to True.
            If UCase(fc.nネットワーク関係.コンピュータ名()) <> SQLServer_ServerName Then
                If Not fc.nネットワーク関係.Isネットワークに接続済み() Then
                    logger.WriteTraceLog("別のコンピュータ( " & SQLServer_ServerName & " )に接続しようとしていますが、ネットワークが使用できません。" & vbCr & _
                                 "FirstCare Ver4 をご使用前に LAN の構築を行う必要があります。", Nothing, "", False)
                    Return False
                End If

                ' isPinged is always False here, so the ping always runs. isFirstChecking is set
                ' around it so that an exception thrown there gets the "not found" message in the
                ' Catch.
                If Not isPinged Then
                    ' （Browserサービスが確認済みなら有り得ない）Pingの確認は初回のみ行う
                    isFirstChecking = True
                    If Not fc.nネットワーク関係.IsPing成功(SQLServer_ServerName) Then
                        ' 念のため（ＩｐＡｄｒｅｓへの名前解決ができているか否か）Hosts の設定を見に行く為、ここではPing失敗でもエラーとはしない
                    End If
                    isFirstChecking = False
                End If
            Else
                ' Loalｈostの場合　→　MSEEのパスを確認する
                Dim インストールディレクトリ As String = PropDB.MSEE_インストールフォルダ
                ' The local branch requires PropDB.MSEE_インストールフォルダ to be non-empty. Unless the ini
                ' switch below skips the check, it then requires both the instance's service and
                ' SQLBrowser to be running.
                If インストールディレクトリ = "" Then
                    logger.WriteTraceLog("このPCには、ファーストケアVer4のデータベースがインストールされていません。", Nothing, "", False)
                    Return False
                End If

                ' SQLサーバーサービスの開始を確認
                ' The ini's SQLServer起動確認なし=1 skips the Windows-service check, as it does for TelmeVik.
                If "1" = GetIni("MSEE", "SQLServer起動確認なし", "", My.Application.Info.DirectoryPath & "\" & INIfile) Then Return True
                ' InStr is 1-based, so Mid from 1 with length npos keeps the "$".
                Dim npos As Integer = InStr(MSSQL_SERVICE_NAME, "$")
                Dim SqlServerサービス名 As String = Mid(MSSQL_SERVICE_NAME, 1, npos)
                SqlServerサービス名 = SqlServerサービス名 & SQLServer_Instance
                If Not mSQLServerサービス開始確認.IsSQL_Serverサービス中(SqlServerサービス名, True) Then
                    logger.WriteTraceLog("SQL Serverサービス停止中", Nothing, "", False)
                    Return False
                End If

                ' SQL Server Browser サービス(SQLBrowser)開始確認
                If Not mSQLServerサービス開始確認.IsSQL_Serverサービス中("SQLBrowser", True) Then
                    logger.WriteTraceLog("SQL Server Browser サービス停止中", Nothing, "", False)
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            ' Any exception returns False; the logged message depends on whether it came from the
            ' ping step.
            If isFirstChecking Then
                logger.WriteTraceLog("サーバー( " & SQLServer_Instance & " )が見つかりませんでした。" & vbCr & _
                             " LAN内に上記のコンピュータが接続されているか確認してください。", Nothing, "", False)
            Else
                logger.WriteTraceLog("サーバー( " & SQLServer_Instance & "に接続できません。" & vbCr & _
                             " LAN内に上記のコンピュータが接続されているか確認してください。", Nothing, "", False)
            End If
            Return False
        End Try

    End Function

    '--------------------------------------------------------------------'
    '   機能：
    '
    '   引数：[I]          csvList
    '             ほか                  
    '
    '   戻値：
    '
    '   機能：
    '
    '   備考：
    '--------------------------------------------------------------------'
    Public Function CSVリストToDB書き込み(ByVal csvList As List(Of String()), ByVal TableSchema As DataTable, ByVal 無効更新キーリスト As List(Of String), ByRef 更新済み更新キーリスト As List(Of String), ByVal 拡張子 As String) As Integer
        ' Upserts each CSV row into TableSchema.TableName by 更新キー. A row whose key plus 拡張子 is in
        ' 無効更新キーリスト is skipped. Otherwise an INSERT or UPDATE is chosen by counting rows with that
        ' key. Each failure is logged and counted and the loop moves on; the return value is the
        ' number of failed rows.
        Dim Cmd As SqlCommand = Cn.CreateCommand
        Dim ErrCnt As Integer = 0

        For Each CSVData As String() In csvList

            Dim 更新キー As String = ""
            Dim cols As String = ""
            Dim values As String = ""
            Dim set_strs As String = ""
            Dim ins_strs As String = ""
            Dim upd_strs As String = ""
            Dim sql_wheres As String = ""

            Cmd.CommandText = ""

            Try

                With TableSchema
                    更新キー = SQLValue(CSVData(.Columns.IndexOf("更新キー")), GetType(String)).Replace("'", "")

                    '更新キーが重複する物を除外（既にインポート、挿入済み）
                    If 無効更新キーリスト.Contains(更新キー & 拡張子) Then
                        更新済み更新キーリスト.Add(更新キー & 拡張子)
                        Call logger.WriteTraceLog(String.Format("【重複更新のため無効】更新キー：{0}　Data：{1}", 更新キー, String.Join(",", CSVData)), Nothing, "", False)
                        ' Skipped keys are still added to 更新済み更新キーリスト, so the caller treats them
                        ' like written rows. That list must already exist, since keys are added to
                        ' it.
                        Continue For
                    End If

                    ' Field i of the CSV row must belong to schema column i, and each field must
                    ' still carry its surrounding quotes. SQLValue drops the first and last
                    ' character before formatting the value by the column's DataType.
                    For index As Integer = 0 To TableSchema.Columns.Count - 1
                        Dim col As DataColumn = .Columns(index)
                        Dim value As String = SQLValue(CSVData(index), col.DataType)

                        'VALUES / SET
                        If index <> 0 Then
                            cols &= ","
                            values &= ","
                            set_strs &= ","
                        End If
                        cols &= "[" & col.ColumnName & "]"
                        values &= value
                        set_strs &= col.ColumnName & "=" & value
                    Next

                    '作成されたSTRING 
                    '                  Insert.                                    Update.                                         Update対象選択.
                    ins_strs = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", .TableName, cols, values)
                    ' The UPDATE assigns every schema column, 更新キー included. The key in both WHERE
                    ' clauses has had its quotes removed: for example, the field "K1" in double
                    ' quotes gives [更新キー]='K1'.
                    upd_strs = String.Format("UPDATE {0} SET {1} WHERE [更新キー]='{2}'", .TableName, set_strs, 更新キー)
                    sql_wheres = String.Format("SELECT COUNT(*) FROM {0} WHERE [更新キー]='{1}'", .TableName, 更新キー)

                    Cmd.CommandText = sql_wheres
                    ' COUNT(*) never returns DBNull, so cnt is 0 or more. A count of 0 picks the
                    ' INSERT; any other count picks the UPDATE, which changes every row sharing
                    ' the key.
                    Dim cnt As Integer = DBGetInt(Cmd.ExecuteScalar)

                    If cnt = 0 Then
                        Cmd.CommandText = ins_strs
                    Else
                        Cmd.CommandText = upd_strs
                    End If

                    'ログ書き込み
                    logger.WriteTraceLog(vbNewLine & Cmd.CommandText, Nothing, .TableName, True)

                    '更新成功（もしくは、重複のためインポートせず） → 更新済みリストへ追加
                    If (0 < Cmd.ExecuteNonQuery()) Then
                        更新済み更新キーリスト.Add(更新キー & 拡張子)
                    Else
                        ' Zero affected rows becomes an exception, so it is logged and counted
                        ' like any other failure and the key is not marked done.
                        Throw New Exception
                    End If

                End With

            Catch ex As Exception

                ' ErrCnt counts rows, so three rows of which one fails give 1. The shared Cmd
                ' still holds the last SQL, so the log shows the statement that failed.
                ErrCnt += 1
                Call logger.WriteTraceLog(String.Format("書き込み処理に失敗しました。更新キー:{0}  SQL文:{1}", 更新キー, Cmd.CommandText), ex, "", False)

            End Try

        Next

        Return (ErrCnt)

    End Function

    ''' <summary>
    ''' 【Web（サーバー）】介護支援経過履歴のインポート
    ''' </summary>
    ''' <param name="csvList"></param>
    ''' <param name="TableSchema"></param>
    ''' <param name="無効更新キーリスト"></param>
    ''' <param name="更新済み更新キーリスト"></param>
    ''' <param name="拡張子"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 履歴CSVリストToDB書き込み(ByVal csvList As List(Of String()), ByVal TableSchema As DataTable, ByVal 無効更新キーリスト As List(Of String), ByRef 更新済み更新キーリスト As List(Of String), ByVal 拡張子 As String) As Integer
        ' Imports selection-history rows into TBL_SELECTION, using TableSchema only for the column
        ' layout. Matching is by 項目名 and 値, not by 更新キー, and labels are converted from old to new
        ' before they are stored.
        Dim Cmd As SqlCommand = Cn.CreateCommand
        Dim ErrCnt As Integer = 0

        For Each CSVData As String() In csvList

            Dim 更新キー As String = ""
            Dim 項目名 As String = ""
            Dim 値 As String = ""

            Dim cols As String = ""
            Dim values As String = ""
            Dim set_strs As String = ""
            Dim ins_strs As String = ""
            Dim upd_strs As String = ""
            Dim sql_wheres As String = ""

            Cmd.CommandText = ""

            Try

                With TableSchema
                    更新キー = SQLValue(CSVData(.Columns.IndexOf("更新キー")), GetType(String)).Replace("'", "")
                    項目名 = convertOldName2New(SQLValue(CSVData(.Columns.IndexOf("項目名")), GetType(String)).Replace("'", ""))
                    値 = SQLValue(CSVData(.Columns.IndexOf("値")), GetType(String)).Replace("'", "")


                    '更新キーが重複する物を除外（既にインポート、挿入済み）
                    If 無効更新キーリスト.Contains(更新キー & 拡張子) Then
                        更新済み更新キーリスト.Add(更新キー & 拡張子)
                        Call logger.WriteTraceLog(String.Format("【重複更新のため無効】更新キー：{0}　Data：{1}", 更新キー, String.Join(",", CSVData)), Nothing, "", False)
                        Continue For
                    End If

                    '値がすでに履歴にあるかチェック
                    Dim 既存データCount As Integer
                    Dim 最大SeqNo As Integer
                    ' Counts rows with the same item and value whose 履歴情報 is 0. COLLATE
                    ' Japanese_CS_AS_KS_WS makes the match case-, accent-, kana- and
                    ' width-sensitive.
                    sql_wheres = String.Format("SELECT COUNT(*) AS [Count] FROM {0} WHERE [項目名] = '{1}' AND [値] LIKE '{2}' COLLATE Japanese_CS_AS_KS_WS AND 履歴情報 = 0 ", TBL_SELECTION, 項目名, 値)
                    Cmd.CommandText = sql_wheres
                    既存データCount = DBGetInt(Cmd.ExecuteScalar)
                    '同じ項目名の最大Seqキーを新しいキーとする
                    sql_wheres = String.Format("SELECT ISNULL(MAX([登録Seq番号]),0) AS [MaxKey] FROM {0} WHERE [項目名] = '{1}'", TBL_SELECTION, 項目名)
                    ' MAX runs over every row of the item, deleted or not, and ISNULL turns "no
                    ' rows" into 0. The first entry for a label therefore gets 1, and a label
                    ' whose highest number is 7 gets 8.
                    Cmd.CommandText = sql_wheres
                    最大SeqNo = DBGetInt(Cmd.ExecuteScalar) + 1
                    ' The new sequence number and timestamp are written into the caller's array in
                    ' quoted form, so SQLValue strips their quotes like any other field. Arrays
                    ' are references, so csvList itself is changed.
                    CSVData(.Columns.IndexOf("登録Seq番号")) = """" & 最大SeqNo.ToString & """"
                    CSVData(.Columns.IndexOf("レコード更新情報")) = """" & fc.d日付関係.西暦YMDHMS(Now()) & """"


                    For index As Integer = 0 To TableSchema.Columns.Count - 1
                        Dim col As DataColumn = .Columns(index)
                        Dim コラム名 As String = SQLValue(CSVData(index), col.DataType)


                        'VALUES / SET
                        If index <> 0 Then
                            cols &= ","
                            values &= ","
                            set_strs &= ","
                        End If

                        Dim コラム値 As String = ""
                        ' The item label is converted again for each column because the CSV field
                        ' still holds the old label.
                        If col.ColumnName = "項目名" Then
                            コラム値 = convertOldName2New(コラム名)
                        Else
                            コラム値 = コラム名
                        End If


                        cols &= "[" & col.ColumnName & "]"
                        values &= コラム値
                        set_strs &= col.ColumnName & "=" & コラム値
                    Next

                    '前回の状態に関わらずインポートするので履歴情報はいったん有効としてフラグをいれる。
                    Dim 履歴情報フラグ As String = "1"
                    ' The INSERT always stores 履歴情報 = 1. The UPDATE stores 0 when a row with the
                    ' same item and value and 履歴情報 = 0 already existed, and 1 otherwise.
                    If 既存データCount > 0 Then
                        履歴情報フラグ = "0"
                    End If
                    cols &= ",[履歴情報]"
                    values &= ",1"
                    set_strs &= ",履歴情報 = " & 履歴情報フラグ

                    'CSV-Value値から同じデータが存在すればいれない

                    '作成されたSTRING 
                    '                  Insert.                                    Update.                                         Update対象選択.
                    ins_strs = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", TBL_SELECTION, cols, values)
                    upd_strs = String.Format("UPDATE {0} SET {1} WHERE ([値] LIKE '{2}' COLLATE Japanese_CS_AS_KS_WS AND [項目名] = '{3}' ) And レコード削除情報 Is Null", _
                                               TBL_SELECTION _
                                                               , set_strs _
                                                                    , fc.s文字関係.Replace_Like文_WildCard(値) _
                                                                                  , 項目名 _
                                             )
                    ' The existence test and the UPDATE both match 値 with LIKE after
                    ' fc.s文字関係.Replace_Like文_WildCard and skip deleted rows, so one UPDATE can
                    ' change several rows with equal values.
                    sql_wheres = String.Format("SELECT COUNT(*) FROM {0} WHERE ([値] LIKE '{1}' COLLATE Japanese_CS_AS_KS_WS AND [項目名] = '{2}' )  And レコード削除情報 Is Null", _
                                                                TBL_SELECTION _
                                                                            , fc.s文字関係.Replace_Like文_WildCard(値) _
                                                                                           , 項目名 _
                                               )

                    Cmd.CommandText = sql_wheres
                    Dim Haveしているか As Integer = DBGetInt(Cmd.ExecuteScalar)


                    If Haveしているか = 0 Then
                        Cmd.CommandText = ins_strs
                    Else
                        Cmd.CommandText = upd_strs
                    End If


                    Call logger.WriteTraceLog(Cmd.CommandText, Nothing, "", False)
                    'ログ書き込み
                    logger.WriteTraceLog(vbNewLine & Cmd.CommandText, Nothing, .TableName, True)

                    '更新成功（もしくは、重複のためインポートせず） → 更新済みリストへ追加
                    If (0 < Cmd.ExecuteNonQuery()) Then
                        更新済み更新キーリスト.Add(更新キー & 拡張子)
                    Else
                        ' Same rule as the plain importer: zero affected rows count as an error.
                        Throw New Exception
                    End If

                End With


            Catch ex As Exception

                ErrCnt += 1
                Call logger.WriteTraceLog(String.Format("書き込み処理に失敗しました。更新キー:{0}  SQL文:{1}", 更新キー, Cmd.CommandText), ex, "", False)

            End Try

        Next

        Return (ErrCnt)

    End Function

    ''' <summary>
    ''' Uses substring Replace, so an old label embedded in a longer name is also rewritten, unlike
    ''' the exact match in convertNewName2Old.
    ''' </summary>
    Private Function convertOldName2New(ByVal oldName As String) As String
        Dim sql_str As String = oldName
        sql_str = sql_str.Replace(NAME_BUNRUI_OLD, NAME_BUNRUI_NEW).Replace(NAME_BASYO_OLD, NAME_BASYO_NEW)
        Return sql_str
    End Function

    ''' <summary>
    ''' Refreshes the per-user count and latest-date fields in TBL_RIYOSYA once per service name and
    ''' user found in the imported rows, then stamps 利用者_基本_更新日 in K_管理情報.
    ''' </summary>
    Public Sub M_利用者_個人_更新処理(ByVal csvList As List(Of String()), ByVal TableSchema As DataTable)
        Dim UpdDate_colName As String = "更新ユーザー情報"
        Dim Rate_colName As String = "FK_利用者"
        Dim LU_colName As String = "レコード更新情報"
        Dim 種類_colname As String = "サービス名称"
        Dim 更新情報リスト As New Dictionary(Of String, String())

        With TableSchema
            'サービス区分、IDごとに最新の更新情報を抽出
            For Each csvLine As String() In csvList
                ' Rows are grouped by "サービス名称_FK_利用者", for example "43_U1", and for each group
                ' only the row with the greatest レコード更新情報 is kept.
                Dim id As String = SQLValue(csvLine(.Columns.IndexOf(Rate_colName)), GetType(String)).Replace("'", "")
                Dim shubetsu As String = SQLValue(csvLine(.Columns.IndexOf(種類_colname)), GetType(String)).Replace("'", "")
                Dim Key As String = shubetsu & "_" & id
                If 更新情報リスト.ContainsKey(Key) Then
                    Dim lu1 As String = SQLValue(csvLine(.Columns.IndexOf(LU_colName)), GetType(Date)).Replace("'", "")
                    Dim lu2 As String = SQLValue(更新情報リスト(Key)(.Columns.IndexOf(LU_colName)), GetType(Date)).Replace("'", "")
                    ' The timestamps are compared as text, so the ordering is right only for a
                    ' fixed-width, most-significant-first format. A tie keeps the first row seen.
                    If lu1 > lu2 Then
                        更新情報リスト(Key) = csvLine
                    End If
                Else
                    更新情報リスト(Key) = csvLine
                End If
            Next
        End With
        For Each konkai As KeyValuePair(Of String, String()) In 更新情報リスト
            Dim About_NoField As String = ""
            Dim About_DateField As String = ""
            Dim sql_where As String = ""
            ' The names are crossed here: shubetu receives FK_利用者, the user key passed on below,
            ' and id receives サービス名称, which is tested against "居住" and "提供".
            Dim shubetu As String = SQLValue(konkai.Value(TableSchema.Columns.IndexOf(Rate_colName)), GetType(String)).Replace("'", "")
            Dim id As String = SQLValue(konkai.Value(TableSchema.Columns.IndexOf(種類_colname)), GetType(String)).Replace("'", "")
            '居宅とそれ以外でサービス名称が異なる
            Dim 更新ユーザー As String = SQLValue(konkai.Value(TableSchema.Columns.IndexOf(UpdDate_colName)), GetType(String)).Replace("'", "")

            ' With fc.Is施設系, no service filter is applied and the 支援経過 fields are used. Otherwise
            ' "居住" and "提供" get their own field pairs, and any other service name counts rows
            ' whose サービス名称 is '43' or empty.
            If fc.Is施設系 Then
                sql_where = ""
                About_DateField = "サービス計画書_支援経過_最終更新日"
                About_NoField = "サービス計画書_支援経過_回数"
            Else
                If id = "居住" Then
                    sql_where = "[サービス名称] = '居住'"
                    About_DateField = "居住_経過記録_最新作成日"
                    About_NoField = "居住_経過記録_回数"
                ElseIf id = "提供" Then
                    sql_where = "[サービス名称] = '提供'"
                    About_DateField = "提供_支援経過_最終更新日"
                    About_NoField = "提供_支援経過_回数"
                Else
                    sql_where = "([サービス名称] = '43' Or [サービス名称] = '')"
                    About_DateField = "サービス計画書_支援経過_最終更新日"
                    About_NoField = "サービス計画書_支援経過_回数"
                End If
            End If
            ' Passes the imported table's name and "年月日" as the date column. FindNo is "" because
            ' i回数 True counts rows instead of taking a maximum number.
            Call 利用者個人_計画書作成日_update(TableSchema.TableName, "", About_NoField, "年月日", About_DateField, shubetu, 更新ユーザー, True, sql_where)

        Next

        If 更新情報リスト.Count > 0 Then
            Dim Cmd As SqlCommand = Cn.CreateCommand
            ' Runs only when at least one group was processed, and stores a time one second before
            ' now, formatted by fc.d日付関係.西暦YMDHMS. A failed update is logged, not thrown.
            Dim sql_str As String = String.Format("UPDATE {0} SET [利用者_基本_更新日] = '{1}'", TBL_KANRI, fc.d日付関係.西暦YMDHMS(Now.AddSeconds(-1)))
            Cmd.CommandText = sql_str

            logger.WriteTraceLog(vbNewLine & Cmd.CommandText, Nothing, TBL_KANRI, True)

            If (0 < Cmd.ExecuteNonQuery()) Then
            Else
                Call logger.WriteTraceLog(String.Format("K_管理情報への書き込み処理に失敗しました。SQL文:{0}", Cmd.CommandText), Nothing, "", False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Recomputes one user's latest date and record count (or highest number) from TBLName. It
    ''' writes them, with the update time and user, to SetDateField and SetNoField in TBL_RIYOSYA.
    ''' </summary>
    Public Sub 利用者個人_計画書作成日_update(ByVal TBLName As String, ByVal FindNo As String, ByVal SetNoField As String, _
                                                                            ByVal FindDate As String, ByVal SetDateField As String, _
                                                                               ByVal 利用者Key As String, ByVal 更新ユーザー As String, _
                                                                                                        Optional ByVal i回数 As Boolean = False, _
                                                                                                        Optional ByVal i条件 As String = "")

        Dim 計画書Date As DateTime
        Dim i計画書回数 As Integer
        Dim cmd As SqlCommand = Cn.CreateCommand


        ' A non-empty extra condition is prefixed with "And " so it can follow the FK_利用者 test.
        If (i条件 <> "") Then
            i条件 = "And " & i条件
        End If

        Try
            ' AdoMakeSqlWhere(, False) yields " Where [レコード削除情報] Is Null And ". With i条件 "[サービス名称]
            ' = '提供'" the query reads "... Where [レコード削除情報] Is Null And  [FK_利用者] = 'U1' And
            ' [サービス名称] = '提供'". MAX over no rows is DBNull, which DBGetDate turns into
            ' Date.MinValue.
            Cmd.CommandText = String.Format("Select Max([{0}]) As [最新計画書基準日] From [{1}] {2} [FK_利用者] = '{3}' {4}" _
                                        , FindDate, TBLName, AdoMakeSqlWhere(, False), 利用者Key, i条件)

            計画書Date = DBGetDate(Cmd.ExecuteScalar)

            If i回数 = True Then
                'i計画作成番号
                Cmd.CommandText = String.Format("Select Count(*) As [最大番号]  From [{0}] {1} [FK_利用者] = '{2}' {3}" _
                                       , TBLName, AdoMakeSqlWhere(, False), 利用者Key, i条件)
            Else
                'i計画作成番号
                Cmd.CommandText = String.Format("Select Max([{0}]) As [最大番号]  From [{1}] {2} [FK_利用者] = '{3}' {4}" _
                                       , FindNo, TBLName, AdoMakeSqlWhere(, False), 利用者Key, i条件)
            End If

            ' COUNT gives 0 when no rows match, and MAX of nothing gives DBNull, which DBGetInt
            ' maps to Integer.MinValue. Neither is above 0, so in both cases the two fields are
            ' set to NULL below.
            i計画書回数 = DBGetInt(Cmd.ExecuteScalar)

            Dim 更新_str As String = String.Format("{0} = {1} , {2} = '{3}' , [レコード更新情報] = '{4}' ,[更新ユーザー情報] ='{5}'", _
                                       SetNoField, i計画書回数, SetDateField, fc.d日付関係.西暦YMDHMS(計画書Date), fc.d日付関係.西暦YMDHMS(Now), 更新ユーザー)


            'add start '2009/07/22
            If i計画書回数 > 0 Then
                更新_str = String.Format("{0} = {1} , {2} = '{3}' , [レコード更新情報] = '{4}' ,[更新ユーザー情報] ='{5}'", _
                           SetNoField, i計画書回数, SetDateField, fc.d日付関係.西暦YMDHMS(計画書Date), fc.d日付関係.西暦YMDHMS(Now), 更新ユーザー)
            Else
                更新_str = String.Format("{0} = NULL , {2} = NULL , [レコード更新情報] = '{4}' ,[更新ユーザー情報] ='{5}'", _
                           SetNoField, "", SetDateField, "", fc.d日付関係.西暦YMDHMS(Now), 更新ユーザー)
            End If
            'add end 
            Cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE [PK_利用者]='{2}'", TBL_RIYOSYA, 更新_str, 利用者Key)
            logger.WriteTraceLog(vbNewLine & Cmd.CommandText, Nothing, TBL_RIYOSYA, True)

            ' An unknown PK_利用者 updates no row, which is thrown here and logged in the Catch. The
            ' Catch does not rethrow, so the caller goes on with the next user.
            If (0 >= Cmd.ExecuteNonQuery()) Then
                Throw New Exception
            End If

        Catch ex As Exception
            Call logger.WriteTraceLog(String.Format("書き込み処理に失敗しました。FK_利用者:{0}  SQL文:{1}", 利用者Key, Cmd.CommandText), ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the deleted-row filter. Prefix "T" with isSingle False gives " Where T.[レコード削除情報] Is
    ''' Null And ", ready for another condition, while isSingle True leaves off the trailing "And ".
    ''' </summary>
    Public Function AdoMakeSqlWhere(Optional ByVal prefix As String = "", Optional ByVal isSingle As Boolean = False) As String
        Dim sand As String = ""
        If isSingle = False Then
            sand = "And "
        End If

        If prefix <> "" Then
            prefix &= "."
        End If

        Dim W As String = String.Format(" Where {0}[レコード削除情報] Is Null {1}", prefix, sand)
        Return W
    End Function
    ''' <summary>
    ''' Turns one quoted CSV field into a SQL literal for the given column type.
    ''' </summary>
    Private Function SQLValue(ByVal value As String, ByVal DataType As Type) As String
        ' Drops the first and last characters, which the files wrap around every field; a field
        ' shorter than two characters makes Remove throw.
        value = value.Remove(value.Length - 1, 1).Remove(0, 1)

        ' For example, "" becomes null, "0000-00-00 00:00:00" for DateTime becomes null, and "12"
        ' for Int32 stays 12. Non-numeric text for a number column is quoted, and it's becomes
        ' 'it''s'.
        If (value = "") Then
            Return "null"
        ElseIf DataType Is GetType(DateTime) Then
            ' GetType(Date) in the callers is the same type as DateTime, so their values get this
            ' null mapping too.
            If value = "0000-00-00 00:00:00" Then
                Return "null"
            Else
                Return "'" & value.Replace("'", "''") & "'"
            End If
        ElseIf DataType Is GetType(Int32) OrElse DataType Is GetType(Double) Then
            If IsNumeric(value) Then
                Return value
            End If
            Return "'" & value.Replace("'", "''") & "'"
        Else
            '改行コード
            Return "'" & value.Replace(vbCrLf, vbVerticalTab).Replace("'", "''") & "'"
        End If
    End Function

    ''' <summary>
    ''' DBNull maps to Integer.MinValue, which callers treat as not above zero. Nothing, which
    ''' ExecuteScalar returns for an empty result, goes through CInt and becomes 0.
    ''' </summary>
    Public Function DBGetInt(ByVal obj As Object) As Integer
        If IsDBNull(obj) Then
            Return Integer.MinValue
        Else
            Return CInt(obj)
        End If
    End Function

    ''' <summary>
    ''' DBNull maps to Date.MinValue; any other value goes through CDate.
    ''' </summary>
    Public Function DBGetDate(ByVal obj As Object) As Date
        If IsDBNull(obj) Then
            Return Date.MinValue
        Else
            Return CDate(obj)
        End If
    End Function

    ''' <summary>
    ''' Closes an open connection before disposing it; mCn stays assigned afterwards.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        If mCn IsNot Nothing Then
            If mCn.State = ConnectionState.Open Then mCn.Close()
            mCn.Dispose()
        End If
    End Sub

End Class
