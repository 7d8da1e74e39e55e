''' <summary>
''' Exposes the installation, licensing and maintenance state kept in the management table K_管理情報 as
''' module-wide properties, plus one install-folder lookup from the registry or local drives.
''' Getters for install and license values will not query until PropRes reports a successful SQL
''' Server login. They then read through AdoObj_Seq, switching to AdoObj_Upd while cAdo reports a
''' lock. Their setters open the row whose [更新キー] is not null through AdoObj_Upd and write only if
''' such a row exists. Several values are cached in private m-prefixed fields: getters fill them
''' lazily, setters refresh them after a write, and InitDBデータ clears them so the next read goes back
''' to the table. The long run of Patch properties pairs a private column-name string with a getter
''' that selects that column and a setter that overwrites it in every row, giving other code a
''' persistent per-step marker to test and record.
''' </summary>
Public Module PropDB

    ''' <summary>
    ''' Public text that FC_更新履歴内容 writes out; while it is Nothing that method does nothing, so
    ''' assigning it first is the precondition for the write.
    ''' </summary>
    Public 更新履歴内容 As String
    ''' <summary>
    ''' Cache fields for the FC_ properties below. A null date or an empty string means not loaded
    ''' yet, so the matching getter goes to the database; any other value is returned as is until
    ''' InitDBデータ resets it.
    ''' </summary>
    Private mFC_プログラムアップロード日付 As Date
    ''' <summary>
    ''' Filled only as a side effect of the FC_プログラムアップロード日付 getter, and only when the
    ''' edition-specific latest upload date is not null; InitDBデータ leaves it untouched, so it keeps
    ''' its last value across a reset.
    ''' </summary>
    Private mFC_プログラムバージョン As String
    Private mFC_初期インストール日時 As Date
    Private mFC_体験版用インストール日時 As Date
    Private mFC_ヘルパーアサイン認証番号 As String
    Private mFC_認証期限日付 As Date
    Private mFC_基準年月作成期限日付 As Date
    Private mFC_認証番号 As String
    Private mFC_認証時の事業所番号 As String
    Private mFC_認証時の事業所番号によるサービス事業所名称 As String

    Public IsConnectionError As Boolean = False
    Public IsIgnoreConnectionError As Boolean = False
    Public IsTrial As Boolean = False
    Public IsNinsyoRenkei As Boolean = False
    Public IsHelperTrial As Boolean = False

#Region "システム利用判定情報"
    ''' <summary>
    ''' Stores the pending update-history text in the management row. The text passes through
    ''' s文字関係.EncodeChar before saving, and the current short version number from aシステム関係 is saved
    ''' beside it in the same Update, so the two columns describe the same update.
    ''' </summary>
    Public Sub FC_更新履歴内容()
        ' Only Nothing skips the write; an empty string is not Nothing, so it is still encoded and
        ' saved.
        If 更新履歴内容 Is Nothing Then Exit Sub

        With AdoObj_Upd
            ' When no row with [更新キー] set exists, the method returns without writing anything and
            ' without reporting it to the caller.
            .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
            If Not .EOF Then
                .SetString("バージョンアップ更新履歴", s文字関係.EncodeChar(更新履歴内容, True))
                .SetString("更新直前バージョン番号", aシステム関係.バージョン番号_簡易())
                .Update()
            End If
        End With
    End Sub
    ''' <summary>
    ''' The getter is a constant True, so every check of this property takes its true branch
    ''' regardless of data or settings.
    ''' </summary>
    Public ReadOnly Property Isクルーさま() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region
#Region "システム利用判定情報"

    Public Property HelperInstallDate() As Date
        Get
            AdoObj_Upd.GetRs_Update("K_管理情報", "")
            ' With no row in K_管理情報 the getter returns the default Date value instead of raising.
            If AdoObj_Upd.EOF Then Return Nothing

            Return AdoObj_Upd.GetDate("")
        End Get
        Set(ByVal value As Date)

        End Set
    End Property
    ''' <summary>
    ''' Returns a folder path. It first tries the SQLPath value recorded in the registry for the
    ''' named SQL Server instance. Failing that, it tries the first fixed drive that carries the
    ''' data folder named below, and otherwise returns an empty string.
    ''' </summary>
    Public ReadOnly Property MSEE_インストールフォルダ() As String
        Get
            Dim ans As String

            ' Registry.GetValue returns the supplied default 不明 when the key exists but has no
            ' SQLPath value, and Nothing when the key itself is missing; CStr turns Nothing into
            ' an empty string, which is what the next line tests.
            ans = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft SQL Server\FirstCareV3\Setup", "SQLPath", "不明"))
            ' The Wow6432Node view is tried only when the first key was absent altogether (empty
            ' result), not when it existed without SQLPath (不明 result).
            If "" = ans Then ans = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Microsoft SQL Server\FIRSTCAREV3\Setup", "SQLPath", "不明"))

            ' Either marker sends control to the drive scan, so a path found in the registry
            ' always wins over a data folder found on disk.
            If "不明" = ans Or "" = ans Then
                Dim s As String
                ' Walks the letters A to Z in order, so the earliest fixed drive holding the
                ' folder wins; for i = 3, Mid picks C and the candidate root becomes C:.
                For i As Integer = 1 To 26
                    s = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", i, 1) & ":"
                    If aシステム関係.GetDriveType(s) = en.DriveType.Fixed Then
                        ' The drive root already ends with a colon, so the candidate is the root,
                        ' a backslash and the folder name; drives of any type other than Fixed are
                        ' skipped without probing.
                        Dim folder As String = s & "\FirstCareVer3Data"
                        If fc.fファイル関係.Isフォルダが存在(folder) Then
                            Return folder
                        End If
                    End If
                Next
                ' No registry path and no matching folder on any fixed drive gives an empty
                ' string, never 不明.
                Return ""
            End If
            Return ans
        End Get
    End Property

    ''' <summary>
    ''' Reads and writes the same [前回標準バックアップ日時] column as FC_データバックアップ_日時 further down; neither is
    ''' cached, so every get runs a query.
    ''' </summary>
    Public Property FC_前回標準バックアップ日時() As Date
        Get
            ' Before a SQL Server login succeeds, the getter raises the assertion and returns the
            ' default Date instead of querying. The same guard recurs in the login-dependent
            ' getters below, while the Patch getters and HelperInstallDate query without it.
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            ' Reads normally go through AdoObj_Seq, but while cAdo reports a lock they are routed
            ' through AdoObj_Upd instead; every guarded getter in this module makes the same
            ' choice.
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                ' AdoMakeSqlWhere supplies the text after the table name; only the first returned
                ' row is read.
                .GetRs(String.Format("Select [前回標準バックアップ日時] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                Return .GetDate("前回標準バックアップ日時")
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                ' Writes need the updatable recordset from GetRs_Update on AdoObj_Upd; if no row
                ' has [更新キー] set, the new value is dropped.
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("前回標準バックアップ日時", value)
                    .Update()
                End If
            End With
        End Set
    End Property
    ''' <summary>
    ''' Resets the cached values so that the next get of each cached FC_ property queries K_管理情報
    ''' again. Dates go back to Nothing and strings to an empty string, matching the tests their
    ''' getters use for not loaded. mFC_プログラムバージョン is not reset here.
    ''' </summary>
    Public Sub InitDBデータ()
        mFC_プログラムアップロード日付 = Nothing
        mFC_初期インストール日時 = Nothing
        mFC_体験版用インストール日時 = Nothing
        mFC_ヘルパーアサイン認証番号 = ""
        mFC_認証期限日付 = Nothing
        mFC_基準年月作成期限日付 = Nothing
        mFC_認証番号 = ""
        mFC_認証時の事業所番号 = ""
        mFC_認証時の事業所番号によるサービス事業所名称 = ""
    End Sub

    ''' <summary>
    ''' Returns the upload date for the running program edition. The base column is read first, and
    ''' the edition's own latest date replaces it when that date is set. For a facility build with a
    ''' non-null 施設系 latest date, both the cached date and mFC_プログラムバージョン take the 施設系 values;
    ''' otherwise the base date stands and the version is left as it was.
    ''' </summary>
    Public ReadOnly Property FC_プログラムアップロード日付() As Date
        Get
            ' Once a non-null date is cached, this returns it without checking login or touching
            ' the database, until InitDBデータ clears it.
            If Not isNullDate(mFC_プログラムアップロード日付) Then Return mFC_プログラムアップロード日付
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim W As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then W = AdoObj_Upd
            With W
                ' All five columns are fetched in one query, so the base date and both editions'
                ' latest dates and version numbers come from the same row.
                .GetRs(String.Format("Select [プログラムアップロード日付],[居宅版_最新バージョン番号],[居宅版_最新プログラムアップロード日付],[施設系_最新バージョン番号],[施設系_最新プログラムアップロード日付] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                mFC_プログラムアップロード日付 = .GetDate("プログラムアップロード日付")
                Dim vDate As Date = Nothing
                Dim vVersion As String = ""
                ' Is施設系 decides which pair of latest-date and version columns applies; the other
                ' edition's pair is read but ignored.
                If Is施設系 Then
                    vDate = .GetDate("施設系_最新プログラムアップロード日付")
                    vVersion = .GetString("施設系_最新バージョン番号")
                Else
                    vDate = .GetDate("居宅版_最新プログラムアップロード日付")
                    vVersion = .GetString("居宅版_最新バージョン番号")
                End If
                ' A null latest date means the edition-specific columns are unset, and the base
                ' date read above is kept as the result.
                If Not isNullDate(vDate) Then
                    mFC_プログラムバージョン = vVersion
                    mFC_プログラムアップロード日付 = vDate
                End If
                Return mFC_プログラムアップロード日付

            End With
        End Get
    End Property
    ''' <summary>
    ''' Converts the cached version text with ToInt. It reflects the table only after the
    ''' FC_プログラムアップロード日付 getter has loaded a non-null edition date, so read that property first.
    ''' </summary>
    Public ReadOnly Property FC_プログラムバージョン() As Integer
        Get
            Return ToInt(mFC_プログラムバージョン, False)
        End Get
    End Property
    ''' <summary>
    ''' Cached initial install date. The getter loads [初期インストール日時] once, and the setter writes the
    ''' column and then refreshes the cache.
    ''' </summary>
    Public Property FC_初期インストール日時() As Date
        Get
            If Not isNullDate(mFC_初期インストール日時) Then Return mFC_初期インストール日時
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [初期インストール日時] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                mFC_初期インストール日時 = .GetDate("初期インストール日時")
                Return mFC_初期インストール日時
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("初期インストール日時", value)
                    .Update()
                    ' The cache is assigned only after Update returns, so an exception from the
                    ' write leaves the cached value as it was.
                    mFC_初期インストール日時 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Backed by the column [インストール日時], not a column named after the property; both the getter and
    ''' the setter use that column name.
    ''' </summary>
    Public Property FC_体験版用インストール日時() As Date
        Get
            If Not isNullDate(mFC_体験版用インストール日時) Then Return mFC_体験版用インストール日時
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [インストール日時] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                mFC_体験版用インストール日時 = .GetDate("インストール日時")
                Return mFC_体験版用インストール日時
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("インストール日時", value)
                    .Update()
                    mFC_体験版用インストール日時 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Cached helper-assignment authentication number; an empty cache, not only a null one,
    ''' triggers the query.
    ''' </summary>
    Public Property FC_ヘルパーアサイン認証番号() As String
        Get
            If "" <> mFC_ヘルパーアサイン認証番号 Then Return mFC_ヘルパーアサイン認証番号
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [HA_認証番号] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                ' Underscores in the stored text are shown as hyphens, so a stored AB_12 is
                ' returned and cached as AB-12.
                mFC_ヘルパーアサイン認証番号 = Replace(.GetString("HA_認証番号"), "_", "-")
                Return mFC_ヘルパーアサイン認証番号
            End With
        End Get
        Set(ByVal value As String)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetString("HA_認証番号", value)
                    .Update()
                    ' The value is written and cached exactly as given, with no underscore or
                    ' hyphen conversion; the cache then returns the caller's form until a reset
                    ' reloads it from the column.
                    mFC_ヘルパーアサイン認証番号 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Cached authentication deadline, loaded once from [認証期限日付]; FC_基準年月作成期限日付 compares against
    ''' this property and may trigger its load.
    ''' </summary>
    Public Property FC_認証期限日付() As Date
        Get
            If Not isNullDate(mFC_認証期限日付) Then Return mFC_認証期限日付
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [認証期限日付] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                mFC_認証期限日付 = .GetDate("認証期限日付")
                Return mFC_認証期限日付
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("認証期限日付", value)
                    .Update()
                    mFC_認証期限日付 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Returns the base year-month creation deadline, raised to FC_認証期限日付 when that is later; a
    ''' null stored deadline is returned as loaded, without any comparison.
    ''' </summary>
    Public Property FC_基準年月作成期限日付() As Date
        Get
            ' On the cached path the clamp is reapplied on each read, since FC_認証期限日付 may have
            ' changed after caching. For example, a cached value ten days before the
            ' authentication deadline is replaced by the deadline, and the cache keeps the raised
            ' value.
            If Not isNullDate(mFC_基準年月作成期限日付) Then
                '基準年月作成期限日付より認証期限のほうが長い場合は、見た目上、基準年月作成期限日付を認証期限と同じにする
                If Date.Compare(mFC_基準年月作成期限日付, FC_認証期限日付) < 0 Then
                    ' Reading FC_認証期限日付 here may itself run a query if that property's cache is
                    ' still empty.
                    mFC_基準年月作成期限日付 = FC_認証期限日付
                End If
                Return mFC_基準年月作成期限日付
            End If
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [基準年月作成期限日付] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                mFC_基準年月作成期限日付 = .GetDate("基準年月作成期限日付")
                ' Same clamp as the cached path, applied right after loading so that the first
                ' read already returns the later of the two dates.
                If Not isNullDate(mFC_基準年月作成期限日付) Then
                    If Date.Compare(mFC_基準年月作成期限日付, FC_認証期限日付) < 0 Then
                        mFC_基準年月作成期限日付 = FC_認証期限日付
                    End If
                End If
                Return mFC_基準年月作成期限日付
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("基準年月作成期限日付", value)
                    .Update()
                    ' The setter caches the raw value, but the next get still clamps it against
                    ' FC_認証期限日付 before returning it.
                    mFC_基準年月作成期限日付 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Cached authentication number from [Ver5認証番号], handled like the helper-assignment number:
    ''' underscores become hyphens on load, and the setter stores and caches the text unchanged.
    ''' </summary>
    Public Property FC_認証番号() As String
        Get
            If "" <> mFC_認証番号 Then Return mFC_認証番号
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [Ver5認証番号] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                mFC_認証番号 = Replace(.GetString("Ver5認証番号"), "_", "-")
                Return mFC_認証番号
            End With
        End Get
        Set(ByVal value As String)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetString("Ver5認証番号", value)
                    .Update()
                    mFC_認証番号 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Return後ではないと値が反映されない。1回取得してしまうとそれ以降キャッシュされて以降 取得されません。
    ''' </summary>
    ''' <value>フォーム情報設定内に使用している利用開始日を取得するために作成しました。InitKeyFirstの初期化処理を行った後に必要なため、
    ''' 初期化処理内で取得すると必ず初期化処理を抜けてしまう状態になるため、初期化処理後にキャッシュの機能を一時的に遮断しています。
    ''' </value>
    Public Property FC_認証時の事業所番号(Optional ByVal is内部の値を直接参照する As Boolean = False) As String
        Get
            '======================== 更新　ここから ====================================
            If mFC_認証時の事業所番号 <> "" Then
                ' A cached non-empty number always wins, whatever the parameter says.
                Return mFC_認証時の事業所番号
            Else
                ' With the flag set and nothing cached, the empty cache is returned at once,
                ' skipping both the login check and the query.
                If is内部の値を直接参照する Then Return mFC_認証時の事業所番号
            End If
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '======================== 更新　ここまで ===================================
            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [事業所番号] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                ' Caches whatever the column holds, including an empty string; an empty value
                ' leaves the cache looking unloaded, so the next get queries again.
                mFC_認証時の事業所番号 = .GetString("事業所番号")
                Return mFC_認証時の事業所番号
            End With
        End Get
        Set(ByVal value As String)

            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetString("事業所番号", value)
                    .Update()
                    mFC_認証時の事業所番号 = value
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Looks up the 名称 of the service provider whose [事業所番号] equals the number stored in K_管理情報.
    ''' Only a found name is cached; every empty outcome returns an empty string and leaves the next
    ''' call to query again.
    ''' </summary>
    Public ReadOnly Property FC_認証時の事業所番号によるサービス事業所名称() As String
        Get
            If "" <> mFC_認証時の事業所番号によるサービス事業所名称 Then Return mFC_認証時の事業所番号によるサービス事業所名称
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                ' The office number is re-read from K_管理情報 instead of being taken from
                ' FC_認証時の事業所番号, so this property does not depend on that cache being loaded.
                .GetRs(String.Format("Select [事業所番号] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                Dim o番号 As String = .GetString("事業所番号")
                ' An unset office number ends the lookup before the second query.
                If "" = o番号 Then Return ""

                ' The second query reuses the same cAdo, replacing the first recordset. Single
                ' quotes in the number are doubled, so O'1 is sent as 'O''1'. AdoMakeSqlWhere with
                ' False supplies the text placed before the [事業所番号] condition.
                .GetRs(String.Format("Select [名称] From [{0}] {1} [事業所番号] = '{2}'", "M_登録情報_サービス事業者", AdoMakeSqlWhere("", False), Replace(o番号, "'", "''")))
                If .EOF Then Return ""
                mFC_認証時の事業所番号によるサービス事業所名称 = .GetString("名称")
                Return mFC_認証時の事業所番号によるサービス事業所名称
            End With
        End Get
    End Property
    ''' <summary>
    ''' Not cached: every get queries [解約コード] and every set writes it, so a change made elsewhere is
    ''' seen on the next read.
    ''' </summary>
    Public Property FC_解約コード() As String
        Get
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [解約コード] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                Return .GetString("解約コード")
            End With
        End Get
        Set(ByVal value As String)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetString("解約コード", value)
                    .Update()
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Uncached date backed by [解約用新規インストール日時]; it uses the same guard, connection choice and
    ''' update-row rule as the cached dates above.
    ''' </summary>
    Public Property FC_解約用インストール日時() As Date
        Get
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [解約用新規インストール日時] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                Return .GetDate("解約用新規インストール日時")
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("解約用新規インストール日時", value)
                    .Update()
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Backed by the column [前回取込日時], whose name differs from the property's; uncached, so each get
    ''' is a fresh query.
    ''' </summary>
    Public Property FC_データ復旧_日時() As Date
        Get
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [前回取込日時] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                Return .GetDate("前回取込日時")
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("前回取込日時", value)
                    .Update()
                End If
            End With
        End Set
    End Property
    ' "データのバックアップ"
    Public Property FC_データバックアップ_日時() As Date
        Get
            ' Duplicates FC_前回標準バックアップ日時: both properties map to [前回標準バックアップ日時], so writing either
            ' one changes what the other returns.
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return Nothing
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [前回標準バックアップ日時] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return Nothing
                Return .GetDate("前回標準バックアップ日時")
            End With
        End Get
        Set(ByVal value As Date)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetDate("前回標準バックアップ日時", value)
                    .Update()
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Uncached text column, read and written as is; a missing row yields an empty string, and a
    ''' set with no matching row does nothing.
    ''' </summary>
    Public Property FC_でんそう君_UserId() As String
        Get
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [でんそう君UserId] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                Return .GetString("でんそう君UserId")
            End With
        End Get
        Set(ByVal value As String)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetString("でんそう君UserId", value)
                    .Update()
                End If
            End With
        End Set
    End Property
    ''' <summary>
    ''' Returned as it is stored in its own column, with the same uncached read and conditional
    ''' write as the user ID above.
    ''' </summary>
    Public Property FC_でんそう君_Password() As String
        Get
            If Not PropRes.IsSQL_Server_ログイン成功 Then _Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照") : Return ""
            '↑Def起動時データ取得

            Dim w As cAdo = AdoObj_Seq
            If cAdo.Isロック中 Then w = AdoObj_Upd
            With w
                .GetRs(String.Format("Select [でんそう君Password] From [{0}] {1}", "K_管理情報", AdoMakeSqlWhere("", True)))
                If .EOF Then Return ""
                Return .GetString("でんそう君Password")
            End With
        End Get
        Set(ByVal value As String)
            With AdoObj_Upd
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If Not .EOF Then
                    .SetString("でんそう君Password", value)
                    .Update()
                End If
            End With
        End Set
    End Property
    ''' <summary>
    ''' Returns one more than the stored [登録番号] as the next key number: a stored 41 gives 42, and an
    ''' empty table gives 0. A Nothing connection falls back to AdoObj_Upd.
    ''' </summary>
    Public Function 利用者Key_最大Seq番号_取得(ByVal adoObj As cAdo) As Integer
        If adoObj Is Nothing Then adoObj = AdoObj_Upd

        ' No WHERE clause and no login guard; only the first row is read.
        adoObj.GetRs("Select [登録番号] from [K_管理情報]")
        If Not adoObj.EOF Then
            Return adoObj.GetInt("登録番号") + 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Writes the value into [登録番号] unchanged. Paired with the getter, storing 42 makes the next 取得
    ''' call return 43. A connection must be passed, since unlike the getter there is no fallback.
    ''' </summary>
    Public Function 利用者Key_最大Seq番号_設定(ByVal adoObj As cAdo, ByVal value As Integer) As Boolean
        With adoObj
            .GetRs_Update("K_管理情報", "")
            If Not .EOF Then
                .SetInt("登録番号", value)
                .Update()
            End If
        End With
        ' Returns True whether or not a row was found and written, so the result cannot signal a
        ' skipped update.
        Return True
    End Function
    'バージョンアップ確認メッセージ
    Private バージョンアップ確認メッセージ出力日付 As String = "前回バージョンアップ確認日時"

    ''' <summary>
    ''' Date of the last version-up confirmation message, held in the column named by the field
    ''' above; the getter reads the first row and the setter overwrites the column.
    ''' </summary>
    Public Property Isバージョンアップ確認メッセージ出力日付() As Date
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & バージョンアップ確認メッセージ出力日付 & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            ' No EOF test is made here; what GetDate yields on an empty table is decided by cAdo.
            Return adoSeq.GetDate(バージョンアップ確認メッセージ出力日付)
        End Get

        Set(ByVal value As Date)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            ' The date is inserted through String.Format, so its text follows the current
            ' culture's default Date format; the UPDATE has no WHERE clause and so sets every row.
            s = String.Format("update [{0}] Set [{1}] = '{2}'", "K_管理情報", バージョンアップ確認メッセージ出力日付, value)
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    '----------パッチ処理日付記録----------'
    Private patch_訪問看護帳票_復旧時利用者リスト更新_fldName As String = "データ更新情報_訪問看護帳票_復旧時利用者リスト更新"

    ''' <summary>
    ''' First of the patch-marker properties, and each later one repeats this shape with its own
    ''' column. The getter selects the marker column and returns the current row's text, with no
    ''' login guard. The setter overwrites that column in every row of K_管理情報.
    ''' </summary>
    Public Property Patch_訪問看護帳票_復旧時利用者リスト更新() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_訪問看護帳票_復旧時利用者リスト更新_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_訪問看護帳票_復旧時利用者リスト更新_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            ' Single quotes are doubled before embedding, so a value of a'b is sent as 'a''b'; the
            ' column name is concatenated unescaped and so must stay a code constant.
            s = "update [K_管理情報] Set [" & patch_訪問看護帳票_復旧時利用者リスト更新_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property


    Private patch_訪問看護計画報告_紐付け新仕様対応_fldName As String = "データ更新情報_訪問看護計画報告_紐付け新仕様対応"

    ''' <summary>
    ''' Like every marker property, the getter applies no trimming or conversion, so the text comes
    ''' back exactly as the setter stored it.
    ''' </summary>
    Public Property Patch_訪問看護計画報告_紐付け新仕様対応() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_訪問看護計画報告_紐付け新仕様対応_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_訪問看護計画報告_紐付け新仕様対応_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_訪問看護計画報告_紐付け新仕様対応_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property


    Private patch_訪問看護計画報告_新バージョン対応_fldName As String = "データ更新情報_訪問看護計画報告_新バージョン対応"

    ''' <summary>
    ''' Passing Nothing or an empty string stores empty text, since nothing lands between the two
    ''' quotes of the literal.
    ''' </summary>
    Public Property Patch_訪問看護計画報告_新バージョン対応() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_訪問看護計画報告_新バージョン対応_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_訪問看護計画報告_新バージョン対応_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_訪問看護計画報告_新バージョン対応_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property


    Private patch_訪問看護計画報告_対象年月セット_fldName As String = "データ更新情報_訪問看護計画報告_対象年月セット_更新日"

    ''' <summary>
    ''' The getter and setter use different connections, AdoObj_Seq to read and AdoObj_Upd to write,
    ''' and neither switches on cAdo's lock state as the guarded FC_ getters do.
    ''' </summary>
    Public Property Patch_訪問看護計画報告_対象年月セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_訪問看護計画報告_対象年月セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_訪問看護計画報告_対象年月セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_訪問看護計画報告_対象年月セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property


    Private patch_医療訪問看護_実績一覧金額再セット_fldName As String = "データ更新情報_医療訪問看護実績一覧金額_更新日"

    ''' <summary>
    ''' No cache sits in front of the marker properties, so a value written by the setter is visible
    ''' to the very next get.
    ''' </summary>
    Public Property Patch_医療訪問看護_実績一覧金額再セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_医療訪問看護_実績一覧金額再セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_医療訪問看護_実績一覧金額再セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_医療訪問看護_実績一覧金額再セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_医療訪問看護_レセプト訪問日記号デフォルトセット_fldName As String = "データ更新情報_医療訪問看護初期値情報_更新日"

    ''' <summary>
    ''' The column name in the field above is the only thing that sets this property apart from its
    ''' neighbours; it must match a column of K_管理情報 exactly.
    ''' </summary>
    Public Property Patch_医療訪問看護_レセプト訪問日記号デフォルトセット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_医療訪問看護_レセプト訪問日記号デフォルトセット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_医療訪問看護_レセプト訪問日記号デフォルトセット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_医療訪問看護_レセプト訪問日記号デフォルトセット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    '----------'

    '----------DB更新log----------'
    '----------パッチ処理日付記録----------'
    Private patch_fennezo_通所施設区分など_fldName As String = "データ更新情報_通所施設区分など_更新日"

    ''' <summary>
    ''' A second group of marker properties starts here, built the same way as the first.
    ''' </summary>
    Public Property Patch_fennezo_通所施設区分など() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_通所施設区分など_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_通所施設区分など_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_通所施設区分など_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_事業所情報Ver4移行_fldName As String = "データ更新情報_事業所情報Ver4移行_更新日"

    ''' <summary>
    ''' Because the UPDATE carries no WHERE clause, every row of K_管理情報 receives the same marker
    ''' text, so a table with several rows keeps them in step.
    ''' </summary>
    Public Property Patch_fennezo_事業所情報Ver4移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_事業所情報Ver4移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_事業所情報Ver4移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_事業所情報Ver4移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_単位数管理重複削除_fldName As String = "データ更新情報_単位数管理重複削除_更新日"

    ''' <summary>
    ''' Before any set, the getter returns whatever the column currently holds; how a database NULL
    ''' is rendered is decided by cAdo's GetString.
    ''' </summary>
    Public Property Patch_fennezo_単位数管理重複削除() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_単位数管理重複削除_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_単位数管理重複削除_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_単位数管理重複削除_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_保険外サービス関連_fldName As String = "データ更新情報_保険外サービス移行_更新日"

    ''' <summary>
    ''' The property name differs from its column field's name; the column actually read and written
    ''' is the one held by the field above.
    ''' </summary>
    Public Property Patch_fennezo_課金情報移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_保険外サービス関連_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_保険外サービス関連_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_保険外サービス関連_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_職員情報関連_fldName As String = "データ更新情報_職員情報移行_更新日"

    ''' <summary>
    ''' No login check is made, so calling this before PropRes reports a successful login goes
    ''' straight to the connection.
    ''' </summary>
    Public Property Patch_fennezo_職員情報移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_職員情報関連_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_職員情報関連_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_職員情報関連_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_PK実績キー値更新_fldName As String = "データ更新情報_PK実績キー値_更新日"

    ''' <summary>
    ''' Each get issues one query and each set one statement, so code that tests a marker and then
    ''' records it makes two round trips.
    ''' </summary>
    Public Property Patch_fennezo_PK実績キー値更新() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_PK実績キー値更新_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_PK実績キー値更新_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_PK実績キー値更新_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_ヘルパー休暇情報月末重複削除_fldName As String = "データ更新情報_ヘルパー休暇情報月末重複削除_更新日"

    ''' <summary>
    ''' The property name drops part of its field's name; the field's string alone decides the
    ''' column.
    ''' </summary>
    Public Property Patch_ヘルパー休暇情報月末重複削除() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_ヘルパー休暇情報月末重複削除_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_ヘルパー休暇情報月末重複削除_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_ヘルパー休暇情報月末重複削除_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo_利用者情報サービス種類セット_更新日_fldName As String = "データ更新情報_利用者情報サービス種類セット_更新日"

    Public Property Patch_利用者情報サービス種類セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo_利用者情報サービス種類セット_更新日_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo_利用者情報サービス種類セット_更新日_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo_利用者情報サービス種類セット_更新日_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private patch_fennezo__利用者基本_被保険者証情報再セット_更新日_fldName As String = "データ更新情報_利用者基本_被保険者証情報再セット_更新日"

    ''' <summary>
    ''' The field name contains a doubled underscore; it is only a Visual Basic identifier, and the
    ''' column used is the string it holds.
    ''' </summary>
    Public Property Patch_利用者基本_被保険者証情報再セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_fennezo__利用者基本_被保険者証情報再セット_更新日_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_fennezo__利用者基本_被保険者証情報再セット_更新日_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_fennezo__利用者基本_被保険者証情報再セット_更新日_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private Patch_島村_計画書_利用者Keyセット_fldName As String = "データ更新情報_計画書_利用者Keyセット_更新日"

    ''' <summary>
    ''' From here on several column fields start with a capital letter; the casing of the
    ''' identifiers has no effect on the columns used.
    ''' </summary>
    Public Property Patch_島村_計画書_利用者Keyセット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_計画書_利用者Keyセット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_計画書_利用者Keyセット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_計画書_利用者Keyセット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_島村_計画書2_移行_fldName As String = "データ更新情報_居宅計画書2移行_更新日"
    Public Property Patch_島村_計画書2_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_計画書2_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_計画書2_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_計画書2_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_島村_担当者会議_移行_fldName As String = "データ更新情報_居宅計画書担当者会議移行_更新日"
    Public Property Patch_島村_担当者会議_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_担当者会議_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_担当者会議_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_担当者会議_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_島村_照会内容_移行_fldName As String = "データ更新情報_居宅計画書照会内容移行_更新日"
    Public Property Patch_島村_照会内容_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_照会内容_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_照会内容_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_照会内容_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    'Ver077 Fc_利用者個人.最新作成日項目追加に伴う処理
    Private Patch_島村_計画書_最新作成日セット_fldName As String = "データ更新情報_Patch_島村_計画書_最新作成日セット_更新日"
    ''' <summary>
    ''' Like the other markers, this stores only text and makes no data change itself; the step it
    ''' marks runs elsewhere.
    ''' </summary>
    Public Property Patch_島村_計画書_最新作成日セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_計画書_最新作成日セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_計画書_最新作成日セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_計画書_最新作成日セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    'Ver077 Fc_利用者個人.最新作成日項目追加に伴う処理
    Private Patch_島村_予防計画書_最新作成日セット_fldName As String = "データ更新情報_島村_予防計画書_最新作成日セット_更新日"
    Public Property Patch_島村_予防計画書_最新作成日セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_予防計画書_最新作成日セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_予防計画書_最新作成日セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_予防計画書_最新作成日セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    'Ver077 計画書作成前基準の計画書1に結合
    Private Patch_島村_計画書基準And計画書1結合_fldName As String = "データ更新情報_島村_計画書基準And計画書1結合_更新日"
    Public Property Patch_島村_計画書基準And計画書1結合() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_計画書基準And計画書1結合_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_計画書基準And計画書1結合_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_計画書基準And計画書1結合_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private patch_島村_予防支援計画表_移行_fldName As String = "データ更新情報_島村_予防支援計画表_移行_更新日"
    ''' <summary>
    ''' The property and its column field differ only by the _fldName suffix, so inside the module
    ''' the bare name refers to this property.
    ''' </summary>
    Public Property patch_島村_予防支援計画表_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_島村_予防支援計画表_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_島村_予防支援計画表_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_島村_予防支援計画表_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private patch_島村_支援経過_移行_fldName As String = "データ更新情報_島村_支援経過_移行_更新日"
    Public Property patch_島村_支援経過_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_島村_支援経過_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_島村_支援経過_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_島村_支援経過_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private patch_島村_基本調査票_移行_fldName As String = "データ更新情報_島村_基本調査票_移行_更新日"
    Public Property patch_島村_基本調査票_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_島村_基本調査票_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_島村_基本調査票_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_島村_基本調査票_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private patch_島村_ガイドライン_移行_fldName As String = "データ更新情報_島村_ガイドライン_移行_更新日"
    Public Property patch_島村_ガイドライン_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_島村_ガイドライン_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_島村_ガイドライン_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_島村_ガイドライン_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    'Fc_利用者個人.計画作成日項目追加に伴う処理
    Private patch_島村_利用者個人_計画書作成日_移行_fldName As String = "データ更新情報_島村_利用者個人_計画書作成日_移行_更新日"
    Public Property patch_島村_利用者個人_計画書作成日_移行() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_島村_利用者個人_計画書作成日_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_島村_利用者個人_計画書作成日_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_島村_利用者個人_計画書作成日_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private patch_島村_日誌_基本フォーマットセット_fldName As String = "データ更新情報_島村_日誌_基本フォーマットセット_更新日"
    Public Property patch_島村_日誌_基本フォーマットセット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & patch_島村_日誌_基本フォーマットセット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(patch_島村_日誌_基本フォーマットセット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & patch_島村_日誌_基本フォーマットセット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_島村_ヒストリーコンボ項目セット_fldName As String = "データ更新情報_島村_ヒストリーコンボ項目セット_更新日"
    Public Property Patch_島村_ヒストリーコンボ項目セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_ヒストリーコンボ項目セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_ヒストリーコンボ項目セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_ヒストリーコンボ項目セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    '----------'
    Private Patch_島村_予防計画書_移行_fldName As String = "データ更新情報_予防計画書_移行_更新日"

    ''' <summary>
    ''' Exposed under a name ending in セット while its field's name does not; the column is the one in
    ''' the field above.
    ''' </summary>
    Public Property Patch_予防計画書_移行セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_予防計画書_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_予防計画書_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_予防計画書_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    '----------'
    Private Patch_島村_提供サービス計画書_移行_fldName As String = "データ更新情報_提供サービス計画書_移行_更新日"

    Public Property Patch_島村_提供サービス計画書_移行セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_提供サービス計画書_移行_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_提供サービス計画書_移行_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_提供サービス計画書_移行_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_島村_提供サービス計画書_利用者名再セット_fldName As String = "データ更新情報_提供サービス計画書_利用者名再セット_更新日"

    Public Property Patch_島村_提供サービス計画書_利用者名再セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_提供サービス計画書_利用者名再セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_提供サービス計画書_利用者名再セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_提供サービス計画書_利用者名再セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_島村_ver090経過記録復活_更新日_fldName As String = "データ更新情報_島村_ver090経過記録復活_更新日"
    ''' <summary>
    ''' Here the property name itself ends in 更新日 like its column; as elsewhere, the value is plain
    ''' text.
    ''' </summary>
    Public Property Patch_島村_ver090経過記録復活_更新日() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_ver090経過記録復活_更新日_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_ver090経過記録復活_更新日_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_ver090経過記録復活_更新日_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private Patch_島村_予防サービス計画書_FK_利用者キー再セット_fldName As String = "データ更新情報_予防サービス計画書_FK_利用者キー再セット_更新日"
    Public Property Patch_島村_予防サービス計画書_FK_利用者キー再セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_島村_予防サービス計画書_FK_利用者キー再セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_島村_予防サービス計画書_FK_利用者キー再セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_島村_予防サービス計画書_FK_利用者キー再セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

#End Region
#Region "Ver5.2.2"
    ''' <summary>
    ''' This column-name field is prefixed with m, unlike its neighbours, but it is used the same
    ''' way as the _fldName fields.
    ''' </summary>
    Private mPatch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索 As String = "データ更新情報_v5移行後_計画書関連_親テーブルが削除されているレコードを検索_更新日"

    Public Property Patch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & mPatch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索 & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(mPatch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & mPatch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索 & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
#End Region '"Ver5.2.2"

#Region "Ver5.2.5"
    Private Patch_単位数管理更新_fldName As String = "データ更新情報_単位数管理更新_更新日"
    Public Property Patch_単位数管理更新() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_単位数管理更新_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_単位数管理更新_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_単位数管理更新_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private Patch_無効居住サービスを削除_fldName As String = "データ更新情報_無効居住サービスを削除_更新日"
    Public Property Patch_無効居住サービスを削除() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_無効居住サービスを削除_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_無効居住サービスを削除_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_無効居住サービスを削除_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_売掛入金_未収金平成23年以前を削除_fldName As String = "データ更新情報_売掛入金_未収金平成23年以前を削除_更新日"
    Public Property Patch_売掛入金_未収金平成23年以前を削除() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_売掛入金_未収金平成23年以前を削除_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_売掛入金_未収金平成23年以前を削除_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_売掛入金_未収金平成23年以前を削除_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private Patch_食事時間_初期値登録_fldName As String = "データ更新情報_食事時間_初期値登録_更新日"
    Public Property Patch_食事時間_初期値登録() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_食事時間_初期値登録_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_食事時間_初期値登録_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_食事時間_初期値登録_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    ''' <summary>
    ''' Its column name ends in 登録日 rather than 更新日; only the field's string matters to the SQL.
    ''' </summary>
    Private Patch_排泄記録_排泄項目_初期値登録_fldName As String = "データ更新情報_排泄記録_排泄項目_初期値登録_登録日"
    Public Property Patch_排泄記録_排泄項目_初期値登録() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_排泄記録_排泄項目_初期値登録_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_排泄記録_排泄項目_初期値登録_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_排泄記録_排泄項目_初期値登録_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正_fldName As String = "データ更新情報_居宅サービス計画_モニタリング_リストに表示する更新日修正_更新日"
    Public Property Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

#End Region '"Ver5.2.5"
#Region "Ver5.2.6"
    ''' <summary>
    ''' The cloud settings route through GetPropDBString and SetPropDBString below, which run the
    ''' same select and quote-doubled update as the hand-written marker properties.
    ''' </summary>
    Private クラウドID_fldName As String = "クラウドID"
    Public Property FC_クラウドID() As String
        Get
            Return GetPropDBString(クラウドID_fldName)
        End Get
        Set(ByVal value As String)
            SetPropDBString(クラウドID_fldName, value)
        End Set
    End Property
    Private クラウドコード1_fldName As String = "クラウドコード1"
    Public Property FC_クラウドコード1() As String
        Get
            Return GetPropDBString(クラウドコード1_fldName)
        End Get
        Set(ByVal value As String)
            SetPropDBString(クラウドコード1_fldName, value)
        End Set
    End Property
    Private クラウドコード2_fldName As String = "クラウドコード2"
    Public Property FC_クラウドコード2() As String
        Get
            Return GetPropDBString(クラウドコード2_fldName)
        End Get
        Set(ByVal value As String)
            SetPropDBString(クラウドコード2_fldName, value)
        End Set
    End Property
    ''' <summary>
    ''' Returns the named column from the current row of the table, which is K_管理情報 unless another
    ''' table is given. The field and table names are placed inside brackets unescaped, so both must
    ''' be code constants.
    ''' </summary>
    Private Function GetPropDBString(ByVal Fld名 As String, Optional ByVal Tbl名 As String = "K_管理情報") As String
        Dim adoSeq As cAdo = AdoObj_Seq
        Dim s As String

        s = "Select [" & Fld名 & "] From [" & Tbl名 & "]"
        adoSeq.GetRs(s)
        Return adoSeq.GetString(Fld名)

    End Function
    ''' <summary>
    ''' Overwrites the column in every row of the table with the quote-doubled value; like the
    ''' getter, it makes no login check and no row test.
    ''' </summary>
    Private Sub SetPropDBString(ByVal Fld名 As String, ByVal value As String, Optional ByVal Tbl名 As String = "K_管理情報")
        Dim adoUpd As cAdo = AdoObj_Upd

        Dim s As String
        s = "update [" & Tbl名 & "] Set [" & Fld名 & "] = '" & Replace(value, "'", "''") & "'"
        adoUpd.ExecCmd(s, False)

    End Sub
    Private Patch_認証期限再計算_fldName As String = "データ更新情報_認証期限再計算_更新日"
    Public Property Patch_認証期限再計算() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_認証期限再計算_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_認証期限再計算_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_認証期限再計算_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

#End Region '"Ver5.2.6"


#Region "Ver5.2.9"
    ''' <summary>
    ''' The column name ends in 修正日, and the property reads and writes it like the other markers.
    ''' </summary>
    Private Patch_M_履歴_Seq番号修正_fldName As String = "データ更新情報_Patch_M_履歴_Seq番号修正_修正日"
    Public Property Patch_M_履歴_Seq番号修正() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_M_履歴_Seq番号修正_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_M_履歴_Seq番号修正_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_M_履歴_Seq番号修正_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property


#End Region

#Region "Ver5.2.10"
    ''' <summary>
    ''' The only column name declared Const; the other column-name fields are Private variables that
    ''' nothing in this module reassigns.
    ''' </summary>
    Private Const Patch_通所系計画書_プログラムに昼食セット_fldName As String = "データ更新情報_Patch_通所系計画書_プログラムに昼食セット_修正日"
    Public Property Patch_通所系計画書_プログラムに昼食セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_通所系計画書_プログラムに昼食セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_通所系計画書_プログラムに昼食セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_通所系計画書_プログラムに昼食セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_支払い方法の集金を現金集金へ変更_fldName As String = "データ更新情報_支払い方法の集金を現金集金へ変更_更新日"
    Public Property Patch_支払い方法の集金を現金集金へ変更() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_支払い方法の集金を現金集金へ変更_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_支払い方法の集金を現金集金へ変更_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_支払い方法の集金を現金集金へ変更_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
    Private Patch_ケア記録_初期値登録_fldName As String = "データ更新情報_ケア記録_初期値登録_更新日"
    Public Property Patch_ケア記録_初期値登録() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_ケア記録_初期値登録_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_ケア記録_初期値登録_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_ケア記録_初期値登録_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
#End Region

#Region "Ver5.2.11"
    Private Patch_高齢者住宅版の居住サービスのサービス種類を設定_fldName As String = "データ更新情報_高齢者住宅版の居住サービスのサービス種類を設定_更新日"
    Public Property Patch_高齢者住宅版の居住サービスのサービス種類を設定() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_高齢者住宅版の居住サービスのサービス種類を設定_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_高齢者住宅版の居住サービスのサービス種類を設定_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_高齢者住宅版の居住サービスのサービス種類を設定_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

#End Region

#Region "Ver5.3.0"
    Private Patch_平成26年度4月報酬改定_介護保険分_請求再計算_fldName As String = "データ更新情報_平成26年度4月報酬改定_介護保険分_請求再計算_更新日"
    Public Property Patch_平成26年度4月報酬改定_介護保険分_請求再計算() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_平成26年度4月報酬改定_介護保険分_請求再計算_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_平成26年度4月報酬改定_介護保険分_請求再計算_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_平成26年度4月報酬改定_介護保険分_請求再計算_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property

    Private Patch_居住サービスの単独提供サービス種類セット_fldName As String = "データ更新情報_居住サービスの単独提供サービス種類セット_更新日"
    Public Property Patch_居住サービスの単独提供サービス種類セット() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_居住サービスの単独提供サービス種類セット_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_居住サービスの単独提供サービス種類セット_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_居住サービスの単独提供サービス種類セット_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property


    ''' <summary>
    ''' Last marker; its column name carries no date suffix, which does not change how it is read or
    ''' written.
    ''' </summary>
    Private Patch_記録設定_選択項目_fldName As String = "データ更新情報_選択項目_データ移行"
    Public Property Patch_記録設定_選択項目() As String
        Get
            Dim adoSeq As cAdo = AdoObj_Seq
            Dim s As String

            s = "Select [" & Patch_記録設定_選択項目_fldName & "] From [K_管理情報]"
            adoSeq.GetRs(s)
            Return adoSeq.GetString(Patch_記録設定_選択項目_fldName)
        End Get

        Set(ByVal value As String)
            Dim adoUpd As cAdo = AdoObj_Upd

            Dim s As String
            s = "update [K_管理情報] Set [" & Patch_記録設定_選択項目_fldName & "] = '" & Replace(value, "'", "''") & "'"
            adoUpd.ExecCmd(s, False)
        End Set
    End Property
#End Region

End Module
