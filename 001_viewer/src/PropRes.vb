''' <summary>
''' Holds program-wide state as public module fields that any form or module can read and write:
''' font face names and linkage URL parts, the logged-in user and permission flags, the current
''' selections, the launch parameters for billing printing, and many Dlg-prefixed values. Elsewhere
''' in this code, PropIni.印刷倍率 chooses its ini file by IsFC起動, PropIni.IsJigyosyoRenkei reads
''' IsTokuyo and IsSeikatuKaigo, PropLog.PutLog stamps LoginUser on each log row, and PropMsg.Show
''' captions its boxes with AppTitle. Fields without an initializer start at their type defaults:
''' False, 0, the Date default or Nothing.
''' </summary>
Public Module PropRes
    '他で使用する関数として使用する
    Public Const FONT_GOTHIC As String = "ＭＳ ゴシック"
    Public Const FONT_pGOTHIC As String = "ＭＳ Ｐゴシック"
    Public Const FONT_MINCYO As String = "ＭＳ 明朝"
    Public Const FONT_pMINCYO As String = "ＭＳ Ｐ明朝"
    Public Const FONT_TIMES_NEW As String = "Times New Roman"

    ''' <summary>
    ''' Ends with "?", so query parameters can be appended without adding a separator.
    ''' </summary>
    Public Const RENKEI_URL_LOGIN As String = "fc_inq_userid.php?"
    Public Const RENKEI_URL_HOME As String = "http://vendor-home.example/"
    Public Const RENKEI_LINK_FOLDER As String = "link"
    Public Const RENKEI_TEMP_FOLDER As String = "temp"

    ''' <summary>
    ''' A String field without an initializer is Nothing, not ""; VB's = treats the two alike, but
    ''' calling a String method on Nothing fails.
    ''' </summary>
    Public LoginUserId As String
    Public LoginUserName As String
    Public IsFC_Center_Login As Boolean
    Public IsUserAdmin As Boolean
    ''' <summary>
    ''' IsUserRun43 and IsUserRunNot43 are two of the four flags that Is権限_保存または新規_可否確認 accepts.
    ''' </summary>
    Public IsUserRun43 As Boolean
    Public IsUserRunNot43 As Boolean
    Public IsUserTabRiyosya As Boolean
    Public IsUserTabKoza As Boolean
    Public IsUserTabToroku As Boolean
    Public IsUserTabSeikyu As Boolean
    ''' <summary>
    ''' New Boolean(99) gives 100 elements, indices 0 to 99, all False at start.
    ''' </summary>
    Private mIsUserService() As Boolean = New Boolean(99) {}

    '実績（True)タブか、請求（False)タブか
    Public isJisseki As Boolean

    Public IsServiceJigyosyoMode As Boolean             '=False,True=提供票事業所別印刷時

    Public IsTeikyohyoTab As Boolean                    'True請求提供票タブ　False請求処理タブ

    '請求時True   countryFrom="0" True=FC起動,False＝Viewer起動
    Public IsSeikyu As Boolean           'PJI  True請求時　False通常
    Public IsSeikyuRiyosya As Boolean                   'True請求時の利用者検索からの遷移

    '処遇改善手当のパラメータ  countryFrom="0" True=FC起動,False＝Viewer起動
    Public IsSisetu_32_33_51 As Boolean
    ''' <summary>
    ''' Either IsTokuyo or IsSeikatuKaigo being True makes PropIni.IsJigyosyoRenkei return False.
    ''' </summary>
    Public IsTokuyo As Boolean
    Public IsSeikatuKaigo As Boolean
    Public IsTankiNyusyo As Boolean

    Public FormLeft As Long
    Public FormTop As Long

    Public IsTOPメニュー_事業者連携モード As Boolean
    Public 事業者連携_Is実績データ自動作成 As Boolean
    ''' <summary>
    ''' Declared without New, so it is Nothing until some code assigns a Collection; code must check
    ''' for Nothing before adding or reading items.
    ''' </summary>
    Public 事業者連携_停止UserList As Collection

    ''' <summary>
    ''' SelectedYomi starts at 0; the String selections below start as Nothing and the Date ones at
    ''' the Date default.
    ''' </summary>
    Public SelectedYomi As Integer
    Public Selected利用者 As String
    Public Selected利用者_対象年月 As Date
    Public Selected利用者_プラン状態 As String
    Public Selected利用者_請求_対象年月 As Date
    Public SelectedSyokuin As String
    Public SelectedJigyosya As String

    Public Is認証失敗mode As Boolean

#Region " 月間計画関連 "
    '月間計画　プラン保険者、被保険者、公費分、制度の変更で利用
    Private mSelectedHokensya As String
    Private mSelectedHiho As String
    Private mSelectedKohi As String
    Private mSelectedSeido As String

    'PJI 月間計画　プランviewはデフォルト計画書全体トグルを使う。青ビン
    Public SelectedPlanMain As String
    Private mSelectedWeek As String
    Private mSelectedMonth As String

    'プランオプションのトグル紐付け
    Public SelectedKeikakusyo As Long
    '以下フラグは日課計画表のトグルを廃止して人別のみとする

    'プランモデルのトグル紐付け
    Private mSelectedJissekiRiyosyaToggle As Boolean
    ''' <summary>
    ''' Like the other Collection fields in this module, it stays Nothing until a Collection is
    ''' assigned.
    ''' </summary>
    Private mSelectedTeikyohyo As Collection

    Public RelayPlanMain As String                  '=IDで受け渡し、＝nameを代入するとMainFormが判定
    Public SelectedTaiseiJigyosyo As String        '4様式用Plan本体の基準事業所ID

    Public SelectedKeikakuKijun As Long

#End Region

    '日課、プラン条件
    Private mRiyosyaFaceColor As Long
    Private mRiyosyaBrightShadowColor As Long       'プロパティ　viewer.ini利用
    Private mRiyosyaDarkShadowColor As Long
    Private mKeikakuFaceColor As Long
    Private mKeikakuBrightShadowColor As Long
    Private mKeikakuDarkShadowColor As Long
    Private mCarePlanFaceColor As Long              'ケアプランタブ
    Private mCarePlanBrightShadowColor As Long
    Private mCarePlanDarkShadowColor As Long
    Private mJissekiFaceColor As Long
    Private mJissekiBrightShadowColor As Long
    Private mJissekiDarkShadowColor As Long
    Private mSeikyuFaceColor As Long
    Private mSeikyuBrightShadowColor As Long
    Private mSeikyuDarkShadowColor As Long
    Private mTorokuFaceColor As Long
    Private mTorokuBrightShadowColor As Long
    Private mTorokuDarkShadowColor As Long
    Private mIjiFaceColor As Long              'PJI
    Private mIjiBrightShadowColor As Long
    Private mIjiDarkShadowColor As Long

    Private mMidasiTextColor As Long                'リストビューの見出し文字色
    Private mMidasiFaceColor As Long                 'リストビューの見出し背景色
    Private mMidasiBrightShadowColor As Long            '2004/05/25 見出し列の枠も色指定に。
    Private mMidasiDarkShadowColor As Long              '2004/05/25 見出し列の枠も色指定に。

    '来所のボタン色
    Private mYoboRiyosyaColor As Long               'boyoタブ、ラベル、リストビュー文字色
    Private mYoboRiyosyaGrayColor As Long               'boyoタブ、ラベル、リストビュー文字色Gray
    Private mYoboRiyosyaSelColor As Long               'boyoタブ、ラベル、リストビュー文字色Sel

    'IniDispCash用デスクトップ日付
    Private mCurrentYear As Integer                 '=0 1=default
    Private mCurrentMonth As Integer
    Private mCurrentDay As Integer

    ''' <summary>
    ''' PutLog writes this after "@" in the caller column, with quotes doubled; while it is still
    ''' "", rows carry only the function name and "@".
    ''' </summary>
    Public LoginUser As String = ""
    Public LoginAccess As String = ""        'ログインユーザのオプション（kaninsya( ))

    Public ServerName As String = ""

    ''' <summary>
    ''' These connection strings are initialised to "" rather than left as Nothing, so string
    ''' operations on them work before any value is set.
    ''' </summary>
    Public SQL_ServerName As String = ""
    Public SQL_Instance As String = ""
    Public SQL_DbName As String = ""
    Public SQL_Version As String = ""               'iniへのセットは不要　実行プログラムのバージョンをDBに記録
    Public SQL_WorkStationName As String = ""       'Workは、自分のSQL_Serverの名前を入れておく

    Public DbVersionNo As Integer = 0
    Public DbSqlTimeStamp As String = ""
    Public DbTimeOutSeconds As Integer = 0

    'Use_DB002 Use_DB003用
    Public Const LOGIN_KANRISYA = "管理者"
    Public Const LOGIN_NORMAL = "通常"
    Public Const LOGIN_JISSEKI = "実績管理のみ"

    Public Is連携版_請求処理 As Boolean
    Public Is連携版_計画_送信 As Boolean
    Public Is連携版_提供_送信 As Boolean

    Public 連携版_StopUserList As String = ""

    Private 連携版_Cash_計画プラン_List As Collection
    Private 連携版_Cash_計画実績_List As Collection
    Private 連携版_Cash_提供プラン_List As Collection
    Private 連携版_Cash_提供実績_List As Collection


    '請求起動パラメータ 10項目
    Public Selected倍率 As Integer = 0             '⑧○倍印刷　倍率
    ''' <summary>
    ''' When True, PropIni.印刷倍率 reads and writes the print scale under 印刷オプション in the main ini; when
    ''' False, it uses VIEWER in viewer.ini.
    ''' </summary>
    Public IsFC起動 As Boolean = False             '①FC起動か
    Public IsFC体験版 As Boolean = False           '①FC体験版か
    Public Is起動時_様式印刷 As Boolean               '②様式印刷
    Public Is起動時_一覧印刷 As Boolean               '②一覧印刷
    Public Is様式第一を印刷しない As Boolean          '②様式第一印刷をチェックなし
    Public Is様式二_証明書 As Boolean = False         '③証明書印刷
    Public Is様式七_証明書 As Boolean = False         '④証明書印刷
    Public Is様式三_証明書 As Boolean = False         ' 様式七　22.12.02　国保連新様式 
    Public Is様式四_証明書 As Boolean = False         ' 様式六　2022.11.24　国保連新様式 
    Public Is様式六_証明書 As Boolean = False         '2022.08.22 配置様式延長
    Public Is様式八_証明書 As Boolean = False         '2022.12.02 国保連新様式 
    Public Is様式九_証明書 As Boolean = False         '2022.12.02 国保連新様式 
    Public Is体験版 As Boolean = False                '体験版　viewer用
    ''' <summary>
    ''' Is国保連請求 and Is包括請求 are two separate flags, both False at start.
    ''' </summary>
    Public Is国保連請求 As Boolean = False            'PJI 国保連請求ならTrue 包括請求ならFalse
    Public Is包括請求 As Boolean = False              'PJI 国保連請求ならTrue 包括請求ならFalse
    Public Is地域包括支援版から起動 As Boolean = False                '2019/04/02
    Public Is小規模請求 As Boolean = False                '小規模請求　viewer用

    Public 日付ダイアログ_選択した日付 As Date

    Public DlgFileCaption As String                 'FileDialogで使用するキャプションを指定する
    Public DlgFileFullPath As String                'FileDialogで使用するファイル名が初期表示されるフルパスを指定する
    Public DlgFileExt As String                     'FileDialogで使用する拡張子を指定する
    Public DlgFileIsNeedExist As Boolean            'FileDialogで使用する上書き禁止 True なら禁止
    Public DlgFileSelectedFolder As String          'FileDialogで選択されたフォルダを得る
    Public DlgFileSelectedFile As String            'FileDialogで選択されたファイル名を得る

    'Excelファイル作成ダイアログで使用される変数
    '会計ソフト・CSVで使用中
    Public RestoreFileName As String                '復元ファイルフルパス名
    Public CsvFileName As String                    'CSVファイルフルパス名

    Public PageServiceSyurui As Integer             '計画書アンドプランモデル



    'CSVファイル作成ログインで使われる変数
    '会計ソフト・CSVで使用中

    ''抽出条件　実績（実績収集＞事業者連携に記録するＣＳＶファイル指定＞CSVデータ作成）
    ''選択したサービス種類 請求（提供票＞請求処理＞CSV作成） 中でレコード
    Public DlgCsvService As String
    Public DlgCsvKyotakuType As Integer
    Public DlgCsvSiteiKikan As Boolean
    Public DlgCsvSiteiNengetu As Boolean
    Public DlgCsvSiteiKijitu As Boolean

    '実績の場合は備考で利用
    Public DlgCsvNengetu As Date
    Public DlgCsvKikanSu As Integer
    Public DlgCsvKaisiBi As Date
    Public DlgCsvSyuryoBi As Date

    Public DlgCsvSiteiYuko As Boolean
    Public DlgCsvYuko As String
    Public DlgCsvSiteiYokaigodo As Boolean
    Public DlgCsvYokaigodo As String
    Public DlgCsvSiteiHokensya As Boolean
    Public DlgCsvHokensya As String
    Public DlgCsvSiteiRiyosya As Boolean
    Public DlgCsvRiyosya As String
    Public DlgCsvSiteiSeibetu As Boolean
    Public DlgCsvSeibetu As String
    Public DlgCsvSiteiJigyosyo As Boolean     'ﾁｪｯｸボックス
    Public DlgCsvJigyosyo As String           'セレクトボックス
    Public DlgCsvSort1 As String
    Public DlgCsvSort1Order As Boolean
    Public DlgCsvSort2 As String
    Public DlgCsvSort2Order As Boolean
    Public DlgCsvSort3 As String
    Public DlgCsvSort3Order As Boolean

    ''抽出条件　実績（実績収集＞事業者連携に記録するＣＳＶファイル指定＞CSVデータ作成＞Btフル指定）　フルパスファイル名
    Public DlgCsvFullPathName As String

    'ログイン　利用者選択のために渡す情報
    Public DlgLoginSuccess As Boolean
    Public DlgLoginUser As String

    Public DlgSelectedId As String
    Public DlgSelectedName As String
    Public DlgSelectedAllOrKyotakuOrYobo As Integer    '0=all 1=Only Kyotaku 2=only yobo
    Public DlgSelectedTajigyosyoOnly As Boolean        '=False(default) True＝他事業所を含まない

    Public DlgSelectedYYYYMMDD As Date            'PJI　⑤データ作成区分選択>基準日対象

    Public DlgPrintTitle As String
    '２００２／０９／１９　フェースリスト用
    Public DlgPrintYear As Integer
    Public DlgPrintMonth As Integer
    Public DlgPrintDay As Integer

    Public DlgPrintRiyosyaId As String
    Public DlgPrintSortOrder As Integer

    Public DlgOK As Boolean
    Public DlgOK_Extra As Boolean

    Public DlgPrintLeft As Integer
    Public DlgPrintTop As Integer
    Public DlgPrintDeviceName As String
    Public DlgPrintDirection As Boolean
    Public DlgPrintPaper As Boolean
    ''' <summary>
    ''' One of the few Dlg fields with an explicit initializer, so it starts as "" rather than
    ''' Nothing.
    ''' </summary>
    Public DlgPrintケアマネ_氏名 As String = ""
    Public DlgPrint利用提供票_福祉用具で商品名を印刷 As Boolean
    Public DlgPrint利用提供票別表_印刷部数 As Integer
    Public DlgPrint月間予定表 As Boolean
    Public Is小多機能サービス種別表示 As Boolean
    Public Is提供サービス計画書_介護予防印刷 As Boolean

    Public DlgPrintMode As Boolean             'PJI FALSE=フェースシート画面　True＝一覧印刷画面

    '提供票、請求書の対象年月時
    Public DlgPrintTaisyoNengetu As Date   'PJI　 計画書一覧種類:Long　　　計画書一覧年月を　Date
    Public DlgPrintTaisyoPlanJotai As String

    '請求書　日付の代入
    Public DlgPrintDate As Date
    '          2020/03/31 回次対応  生活保護受給者加算（６３号）追加
    Public DlgSeikyuDate As Date

    'PJI　viewer 通常時はブランク　様式：1,2,3,4,6,11,12,13,15,17(使わない)
    '履歴　FC＝１から１２の択一　便り=15　ＤＶＤ＝１９　包括＝２１
    Public DlgYosikiSel As String

    Public DlgWakugaiInsatuBi As Date
    Public DlgPrintRiyohyo As Integer
    Public DlgPrintTeikyohyo As Integer
    Public DlgPrintRiyoBepyo As Integer
    Public DlgPrintTeikyoBepyo As Integer
    Public DlgPrintCalendar As Integer
    Public DlgPrintBusu As Integer

    Public DlgPrintByJigyosyo As Integer
    Public DlgPrintBy1CopyByJigyosyo As Boolean
    Public DlgPrintOrderJigyosyo As Boolean

    'PJI　タブ不要　メニュー選択
    Public DlgPrintStampBox As Integer

    Public DlgPrintKohi As Integer
    Public DlgPrintTantosyaName As String           '担当者印刷
    Public DlgPrintSelTantosya As String           '4様式引継ぎ時
    Public DlgPrintAmikake As Integer

    Public DlgPrintSyurui99 As Integer
    Public DlgPrintJissekiItiran17 As Integer
    Public DlgPrintRiyosyaYobo As Integer           '福祉II版　利用者、家族氏名
    Public DlgPrintRiyosyaKyotaku As Integer        '福祉II版　利用者、家族氏名
    Public DlgPrintSenmonin As Integer

    '実績設定　テンキーによる改廃月ダイアログ用

    'テンキーによる改廃月ダイアログ用
    Public DlgTenkaiNengetu As Date                     '全削除　先の年月の設定時

    '全削除ダイアログ用 単期Only
    Public DlgIsTankiAllDel As Boolean
    Public DlgDelAll_1X As Boolean                   '2023/02/06 分離 追加
    Public DlgDelAll_17 As Boolean                      'False時、単期削除
    Public DlgDelAll_2X As Boolean

    'PJI　プラン（viewer）プラン一覧の計画書オプションから通常、改定、追加、終了時に使用
    Public DlgKeikakusyoPK_key As Long
    Public DlgKeikakusyoRiyosyaId As String
    Public DlgKeikakusyoNengetu As String
    Public DlgKeikakusyoPlanMainKey As String
    Public DlgKeikakusyoCopy As Boolean

    Public DlgKeikakusyoPrtName As String
    Public DlgKeikakusyoPrtPK_Key As String
    Public DlgKeikakusyoPrtSyomei As Boolean
    Public DlgKeikakusyoPrtSofu As Integer           '2015/09/04　送付先印刷 0=しない　1=青　2=黒
    Public DlgKeikakusyoPrt1 As Integer
    Public DlgKeikakusyoPrt2 As Integer
    Public DlgKeikakusyoPrt3 As Integer
    Public DlgKeikakusyoPrt4 As Integer
    Public DlgKeikakusyoPrt5 As Integer
    Public DlgKeikakusyoPrt6 As Integer
    Public DlgKeikakusyoPrt7 As Integer
    Public DlgKeikakusyoPrt8 As Integer
    Public DlgKeikakusyoPrtNoSitei As Integer
    Public DlgKeikakusyoPrtKijun As String           '基準日
    Public DlgKeikakusyoKeikakusyoNo As Integer
    Public DlgKeikakusyoPrt1_Jigyosyo As Integer

    Public DlgKeikakusyoPrtSyomeiKofu As Integer

    Public DlgKeikakusyoYobo As Boolean
    Public DlgKeikakusyoYoboA4Yoko As Integer
    Public DlgKeikakusyoYoboBig As Integer
    Public DlgKeiakusyoDefaultKirokusya As Boolean
    Public DlgKeikakusyoIsCopyKijun As Boolean
    Public DlgKeikakusyoPrtSign4 As Integer

    Public DlgJissekiRenzokuPrt As Boolean

    Public IsDlgProgressCancel As Boolean
    Public DlgDrive As String

    '{ダイアログ用の作成年月
    Public IsDlgPlanNew_Created As Boolean                     'New 作成中止ならTrue
    Public DlgSimeiSyokuinOrRiyosya As Boolean          'True=職員名 False = 利用者名
    Public DlgCreatePlanNengetu As Date

    '#支援経過記録作成日時 ｄｌｇからの返却値
    Public DlgTenkaiDelete As Boolean
    Public DlgTenkaiFromDay As Integer
    Public DlgTenkaiToDay As Integer

    ''' <summary>
    ''' Returns the assembly's Title through My.Application.Info; PropMsg.Show uses it as the
    ''' caption of each of its message boxes.
    ''' </summary>
    Public ReadOnly Property AppTitle() As String
        Get
            Return My.Application.Info.Title
        End Get

    End Property

    ''' <summary>
    ''' Declared with upper bound 99, so it holds 100 Integers, indices 0 to 99, all 0 at start.
    ''' </summary>
    Private mDlgSelectedServiceSyurui(99) As Integer

    ' 008 (TelmeVik): login state and the login user's permissions, set by its login path.
    Public IsSQL_Server_ログイン成功 As Boolean
    Public IsLogin_開発モード As Boolean
    Public IsUserSyokuin As Boolean
    Public IsUser居住モード As Boolean
    Public IsUserTab居住者 As Boolean
    Public IsUserTab利用管理 As Boolean
    Public IsUserTab入居状況管理 As Boolean
    Public IsUserTab健康管理 As Boolean
    Public IsUser権限_加減算設定 As Boolean
    Public IsUser権限_請求_給付管理あり As Boolean
    Public IsUser権限_請求_サービス提供あり As Boolean
    Public IsUser権限_月間個人実績更新機能 As Boolean
    Public IsUser推移グラフ_利用者別 As Boolean
    Public IsUser推移グラフ_事業者別 As Boolean
    Public IsUser推移グラフ_自社実績推移 As Boolean
    Public IsUser統計情報_利用者 As Boolean
    Public IsUser統計情報_アセスメント As Boolean
    Public IsUser統計情報_スケジュール実績 As Boolean
    Public IsUser統計情報_登録情報 As Boolean
    Public IsUser設定現況_サービス計画 As Boolean
    Public IsUser設定現況_スケジュール実績 As Boolean
    Public IsUser設定現況_月間スケジュール As Boolean

    ' 008: print settings chosen in its print dialogs, kept for the next print.
    Public 印刷設定_居宅サービス計画_枠外作成年月日 As Date
    Public 印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 As Boolean
    Public Dlg計画書_利用者同意欄の文章 As String
    ''' <summary>The print-type number (tpPrintType) of the prevention support plan.</summary>
    Public Dlg予防計画書_支援計画表_印刷形式 As Integer
    ''' <summary>The privacy mode (008's en.印刷_セキュリティ考慮) taken from the ini.</summary>
    Public IsDlgPrintSecretType As Integer
    Public Selected利用者請求書_個別 As Boolean
    ''' <summary>
    ''' Declared without New, so the list is Nothing until assigned; one must be created before
    ''' anything is added to it.
    ''' </summary>
    Public Selected利用者請求書_個別_利用者選択リスト As List(Of String)
    Public Selected利用者請求書_印刷対象_請求書 As Boolean
    Public Selected利用者請求書_印刷対象_請求書_控え As Boolean
    Public Selected利用者請求書_印刷対象_領収書 As Boolean
    Public Selected利用者請求書_印刷対象_領収書_控え As Boolean
    Public Selected利用者請求書_印刷対象_口座引き落とし日 As Boolean
    ''' <summary>
    ''' 008: whether the login user may save, add or delete on a screen. Administrators may; other users
    ''' need a permission for at least one of the program's modes (居宅介護支援, サービス提供, 居住).
    ''' </summary>
    Public Function Is権限_保存または新規_可否確認() As Boolean
        ' OrElse stops at the first True flag. With all four at their default False the result is
        ' False, and any single one, such as IsUser居住モード alone, makes it True.
        Return IsUserAdmin OrElse IsUserRun43 OrElse IsUserRunNot43 OrElse IsUser居住モード
    End Function
End Module
