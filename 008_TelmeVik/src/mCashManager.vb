' Keeps in-memory caches of the master tables: users, service offices, insurers, staff,
' out-of-insurance services, rental equipment, rooms, holidays, own-company data, initial values,
' monthly events and banks. Each cache is held as an array for ordered scans and as a dictionary
' for keyed lookups. ReloadCashData reads the update stamps in K_管理情報, compares each one with the
' cached date through isUpdate, and calls the matching Load routine in full or incrementally.
' Incremental passes match rows by key, drop deleted entries, replace changed ones and append new
' ones, then re-sort and rebuild the dictionary. The Update管理情報_ routines write a fresh stamp and
' set the cached date one second behind it, so the next reload picks the change up. The
' IsCash更新あり_ flags tell 自動キャッシュ更新 which list screens to renew.
Option Explicit On

Public Module mCashManager
    ''' <summary>
    ''' Keyed by PK_Key. Load利用者情報 rebuilds it from mRiyosya after each sort and patches single
    ''' entries in place during an incremental pass. Get利用者情報 reads it first and scans mRiyosya only
    ''' while the dictionary is empty.
    ''' </summary>
    Public mDicRiyosya As New Dictionary(Of String, cCashRiyosya)
    ''' <summary>
    ''' Returned by Get利用者情報 when its lookup throws, and by Get利用者情報_利用者基本_顧客番号 when no customer
    ''' number matches.
    ''' </summary>
    Public EmptyCashRiyosya As cCashRiyosya
    ''' <summary>
    ''' Returned by Get_サービス事業所情報_PK_Key when its lookup throws.
    ''' </summary>
    Public EmptyCashJigyosyo As cCashJigyosyo
    ''' <summary>
    ''' Keyed by PK_サービス事業者. It is rebuilt from mJigyosyoJoho_V2 after a sort, or patched per entry
    ''' when an incremental office pass replaces a record.
    ''' </summary>
    Public mDicJigyosyo As New Dictionary(Of String, cCashJigyosyo)
    Public mDicHokensya As New Dictionary(Of String, cデータ_保険者)
    Public mDicSyokuin As New Dictionary(Of String, cデータ_ログイン)
    Public mDicHokengaiService As New Dictionary(Of String, cデータ_登録_保険外サービス)
    Public mDic用具貸与 As New Dictionary(Of String, cデータ_登録_用具貸与)
    ''' <summary>
    ''' Indexed by service-kind number, 0 to 99. Set認証適用後の自社のFK_サービス提供事業所List fills slots 11 to 99
    ''' with the own office key for each kind and blanks the kinds the authorization list does not
    ''' grant. Slot 9 holds the key of the office matching the authorization office number.
    ''' Get自社情報_JigyosyoNo treats an empty slot as "no own office for this kind".
    ''' </summary>
    Public 認証適用後のサービス種類別自社FK_事業所List(99) As String
    ''' <summary>The facility office key an office lookup by number leaves for the rental results print.</summary>
    Public GetShisetPrimaryKey As String = ""
    ''' <summary>
    ''' Keyed by the room コード. Rebuilt by Load部屋情報 after adds or deletes, patched in place when a
    ''' room is replaced.
    ''' </summary>
    Public mDicRoom As New Dictionary(Of String, cデータ_NewType_登録_部屋情報)

    ''' <summary>
    ''' One change flag per cached table. ReloadCashData clears all of them except the room flag at
    ''' the start of each pass. A loader sets 更新_レコード増減あり when entries are added or removed, or when
    ''' their validity or kana reading changes, since that can move them in a sorted list. It sets
    ''' 更新あり when only other fields change.
    ''' </summary>
    Public IsCash更新あり_部屋情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_自社情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_初期値情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_事業所情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_保険者情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_職員情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_利用者情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_祝祭日 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_課金情報 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし
    Public IsCash更新あり_用具貸与 As en.キャッシュ更新状態 = en.キャッシュ更新状態.更新なし

    ''' <summary>
    ''' Newest update time each cache has reached. InitCashData puts these at an old fixed date,
    ''' loaders raise them as they read rows, and the Update管理情報_ routines set them one second
    ''' before a newly written stamp. isUpdate compares them with the K_管理情報 stamps, and incremental
    ''' loads read from them onward.
    ''' </summary>
    Public mJisyaJohoDate As DateTime
    Public mJigyosyoJohoDate As DateTime            'M_登録情報_サービス事業者
    Public mHokensyaJohoDate As DateTime            'M_登録情報_保険者
    Public mSyokuinJohoDate As DateTime             'M_登録情報_職員
    Private mRiyosyaDate As DateTime         'M_利用者_個人
    Public mHolidayDate As DateTime              'M_祝祭日
    Public mSyokitiDate As DateTime
    Public mKakinJohoDate As DateTime
    Public m用具貸与Date As DateTime
    Private mKakinJoho_99Date As DateTime
    Private mJissekiJisyoDate As DateTime

    ''' <summary>
    ''' Replaced wholesale by Load自社情報. Get自社情報_JigyosyoNo, Make自社事業所番号リスト and the authorization
    ''' routine all ask it for the office that serves a given service kind.
    ''' </summary>
    Public mJisyaJoho As cデータ_登録_自社情報
    Public mTokuyoJoho As cデータ_事業者_特養
    Public m初期値情報 As cデータ_登録_初期値情報

    Private mKaigoMasterDate As DateTime
    ''' <summary>
    ''' Monthly add/subtract event rows, reloaded in full by Load実績事象 and scanned linearly by the
    ''' GetJissekiJisyo_ routines. It is zero-based, trimmed to the rows read, and empty when the
    ''' table has none.
    ''' </summary>
    Public mJissekiJisyo() As cデータ_実績事象

    Private mBankMasterDate As DateTime
    Private mSitenMasterDate As DateTime
    Private mRiyosyaJohoDate As DateTime
    ''' <summary>
    ''' Each loader sets its flag on its first call, which forces that first call to a full reload
    ''' whatever its argument. InitCashData does not clear these flags. Later full reloads therefore
    ''' depend on the isComplete argument, which ReloadCashData passes as mIsRefresh.
    ''' </summary>
    Private isCompleteLoadRiyosya As Boolean
    ''' <summary>
    ''' Full loads store the first user at index 1 and leave slot 0 unfilled before sorting; the
    ''' index-based scans in this module start at 1. Users deleted incrementally become Nothing
    ''' slots until the next full load.
    ''' </summary>
    Public mRiyosya() As cCashRiyosya
    Private isCompleteLoadJigyosyo As Boolean
    ''' <summary>
    ''' Zero-based office array. Offices deleted incrementally are set to Nothing rather than
    ''' removed, so every reader in this module skips Nothing slots.
    ''' </summary>
    Public mJigyosyoJoho_V2() As cCashJigyosyo
    Private isCompleteLoadHokensya As Boolean
    Public mHokensyaJoho() As cデータ_保険者
    Private isCompleteLoadSyokuin As Boolean
    Public mSyokuinJoho() As cデータ_ログイン
    Private isCompleteLoadHokengaiService As Boolean
    Public mHokengaiService() As cデータ_登録_保険外サービス
    Private isCompleteLoad用具貸与 As Boolean
    ''' <summary>
    ''' Rental equipment master, zero-based. Reload福祉用具マスター専用 treats Nothing here as "never loaded".
    ''' </summary>
    Public m用具貸与List() As cデータ_登録_用具貸与
    Public Holiday As cデータ_祝祭日
    Public mHoliday() As cデータ_登録_祝祭日
    ''' <summary>
    ''' Filled by Load銀行情報 and emptied by InitCashData. The bank and branch lookups below scan it
    ''' linearly.
    ''' </summary>
    Public BankJoho() As cCashBank
    Public SitenJoho() As cCashSiten
    ''' <summary>
    ''' Each entry reads office number, a space, the name, a tab and the office key. Make自社事業所番号リスト
    ''' keeps one entry per distinct office number.
    ''' </summary>
    Public 自社事業所番号リスト() As String
    ''' <summary>
    ''' True for the duration of a ReloadCashData pass called with isRefresh. isUpdate reads it to
    ''' treat every table as changed, and it is cleared at the end of the pass.
    ''' </summary>
    Private mIsRefresh As Boolean
    Public mRoomDate As DateTime
    Private isCompleteLoadRoom As Boolean
    ''' <summary>
    ''' Zero-based room array with Nothing holes left by incremental deletions.
    ''' </summary>
    Public mRoom() As cデータ_NewType_登録_部屋情報

    ''' <summary>
    ''' Chooses which event field getJissekiJisyo_Inf_Sub returns and which default it falls back
    ''' to.
    ''' </summary>
    Private Enum en事象_タイプ
        職員欠員情報
        サービス提供体制強化情報
        中山間事業所情報
    End Enum

    Public Structure SORT_DATA
        Public sortKey As String
        Public recNo As Integer
    End Structure

    ''' <summary>
    ''' Empties the user, office, insurer, staff, out-of-insurance, event and bank caches and resets
    ''' their dates to an old fixed date, so the next isUpdate call for each of those tables reports
    ''' a change. It replaces own-company data and initial values with fresh empty objects, reloads
    ''' holidays at once, and resets the room cache through initCashData_V4. The rental equipment
    ''' master and its date are left as they are. ReloadCashData calls this at the start of a
    ''' refresh, before its loaders run.
    ''' </summary>
    Public Sub InitCashData()
        mFirstCare_共通情報.Clear()
        ' The fixed date is not a null date, so isUpdate compares it normally and any later stamp
        ' in K_管理情報 counts as new.
        mJisyaJohoDate = New DateTime(2000, 12, 31)
        mJigyosyoJohoDate = New DateTime(2000, 12, 31)
        mHokensyaJohoDate = New DateTime(2000, 12, 31)
        mSyokuinJohoDate = New DateTime(2000, 12, 31)
        mRiyosyaDate = New DateTime(2000, 12, 31)
        mHolidayDate = New DateTime(2000, 12, 31)
        mSyokitiDate = New DateTime(2000, 12, 31)
        mKakinJohoDate = New DateTime(2000, 12, 31)
        mKakinJoho_99Date = New DateTime(2000, 12, 31)
        mJissekiJisyoDate = New DateTime(2000, 12, 31)


        ' ReDim to -1 gives zero-length arrays, so the Length- and UBound-based loops below run no
        ' iterations until a loader fills them.
        ReDim mRiyosya(-1)
        mDicRiyosya = New Dictionary(Of String, cCashRiyosya)

        ReDim mJigyosyoJoho_V2(-1)
        mDicJigyosyo = New Dictionary(Of String, cCashJigyosyo)

        ReDim mHokensyaJoho(-1)
        mDicHokensya = New Dictionary(Of String, cデータ_保険者)

        ReDim mSyokuinJoho(-1)
        mDicSyokuin = New Dictionary(Of String, cデータ_ログイン)

        ReDim mHokengaiService(-1)
        mDicHokengaiService = New Dictionary(Of String, cデータ_登録_保険外サービス)

        ReDim mJissekiJisyo(-1)
        ReDim BankJoho(-1)

        mJisyaJoho = New cデータ_登録_自社情報
        m初期値情報 = New cデータ_登録_初期値情報

        Holiday = New cデータ_祝祭日              '祝祭日情報に変更可能なとき
        Load祝祭日情報()

        ' Room state lives apart from the other caches but is reset in the same call.
        initCashData_V4()
    End Sub

    ''' <summary>
    ''' Resets the room cache the way InitCashData resets the others, so the next room check sees an
    ''' old date.
    ''' </summary>
    Private Sub initCashData_V4()
        mRoomDate = New DateTime(2000, 12, 31)
        ReDim mRoom(-1)
        mDicRoom = New Dictionary(Of String, cデータ_NewType_登録_部屋情報)
    End Sub

    ''' <summary>
    ''' Checks the room stamp in K_管理情報 and reloads rooms when it is newer. isUpdate and Load部屋情報
    ''' read the module-level mIsRefresh, so this must run before ReloadCashData clears that field.
    ''' </summary>
    Private Sub reloadCashData_V4(ByVal adoObj As cAdo, ByVal isRefresh As Boolean)
        adoObj.GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))
        Dim d部屋情報_更新日 As DateTime
        d部屋情報_更新日 = New DateTime
        d部屋情報_更新日 = adoObj.GetDate("部屋情報_更新日")
        ' A null stamp falls back to the cached date, which isUpdate sees as not newer. Rooms are
        ' then left alone unless a refresh is under way.
        If mAdo.isNullDate(d部屋情報_更新日) Then
            d部屋情報_更新日 = mRoomDate
        End If
        ' isUpdate writes the stamp into this copy; mRoomDate itself moves only inside Load部屋情報.
        Dim compareDate As DateTime = mRoomDate
        ' The incremental room query starts from mRoomDate, the newest room update time seen so
        ' far.
        If isUpdate(d部屋情報_更新日, compareDate) Then
            Load部屋情報(mIsRefresh, mRoomDate)
        End If


    End Sub

    ''' <summary>
    ''' Timer-driven background refresh. It runs ReloadCashData without refresh, then asks each list
    ''' screen whose change flag the reload set to renew itself. Nothing happens while a maintenance
    ''' screen other than user login is open.
    ''' </summary>
    Public Sub 自動キャッシュ更新()

        '確認ダイアログなどがすでに立ち上がっているときは中断
        If Run.MajorNo = en.タブボタン_番号.維持管理 AndAlso Run.MinorNo <> en.タブシート_番号.維持管理_ユーザログイン Then
        Else
            ' Once ReloadCashData has found no K_管理情報 record, every later tick stops here.
            If fc.__Is管理情報レコードなし Then Exit Sub
            ' A held lock or a database wait already in progress skips this tick; the next tick
            ' tries again.
            If cAdo.Isロック中 Then Exit Sub
            If fc.__IsWait_Ado Then Exit Sub
            ' Marks the shared database wait so overlapping ticks exit early. The Finally block
            ' clears it even when a reload throws.
            fc.__IsWait_Ado = True

            ' User, office, staff, insurer, out-of-insurance and rental lists are renewed in that
            ' order, each only when its flag was set during the reload just above.
            Try
                ReloadCashData(False)
                If IsCash更新あり_利用者情報 Then
                    System.Diagnostics.Debug.Print("自動キャッシュ更新 Start ..." & Now)
                    m利用者リスト.キャッシュ自動更新(False)
                    System.Diagnostics.Debug.Print("自動キャッシュ更新 End   ..." & Now)
                End If
                If IsCash更新あり_事業所情報 Then m事業所リスト.キャッシュ自動更新(False)
                If IsCash更新あり_職員情報 Then m職員リスト.キャッシュ自動更新(False)
                If IsCash更新あり_保険者情報 Then m保険者リスト.キャッシュ自動更新(False)
                If IsCash更新あり_課金情報 Then m保険外サービスリスト.キャッシュ自動更新(False)
                If IsCash更新あり_用具貸与 Then m用具貸与リスト.キャッシュ自動更新(False)
            Catch ex As Exception
                ' Errors are shown only in debug mode and always logged. They are not rethrown, so
                ' the timer keeps running.
                If fc._IsDebug() Then MsgBox("キャッシュ自動更新時に、エラーが発生 - " & ex.Message & vbCr & ex.StackTrace)
                PropLog.SqlLogPut("キャッシュ自動更新時に、エラーが発生 - " & ex.Message & vbCr & ex.StackTrace, True)
            Finally
                fc.__IsWait_Ado = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets the mail-arrival mode from the count of unread simple mails. Ordinary users count only
    ''' mails addressed to them. Admin counts all mails, but because the positive branch excludes
    ''' admin, admin always ends with メールなし. An empty login ID leaves the mode untouched.
    ''' </summary>
    Public Sub メール着信_設定()
        If "" = PropRes.LoginUserId Then Exit Sub

        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        Dim recCnt As Integer
        Dim wSql As String
        With adoObj
            wSql = "[既読日時] Is Null"
            If "" <> PropRes.LoginUserId AndAlso LCase("admin") <> LCase(PropRes.LoginUserId) Then
                ' Quotes in the user ID are doubled before it is placed in the SQL literal.
                wSql &= " And [受信者ID] = '" & Replace(PropRes.LoginUserId, "'", "''") & "'"
            End If
            ' Counts rows with no read time, narrowed to the receiver when the filter above was
            ' extended.
            recCnt = .GetRs_SelectCount("T_日常業務_簡易メール情報", wSql, "", False)
            If 0 < recCnt AndAlso LCase("admin") <> LCase(PropRes.LoginUserId) Then
                ' On the daily-work or front tabs the mode becomes the after-daily-work state.
                ' Elsewhere it is raised to just-arrived only from メールなし, so a mode already set is
                ' kept.
                If Run.MajorNo = en.タブボタン_番号.日常業務 OrElse Run.MajorNo = en.タブボタン_番号.フロント業務 Then
                    fc._メール着信モード = en.メール着信モード.メールあり_日常業務後
                ElseIf fc._メール着信モード = en.メール着信モード.メールなし Then
                    fc._メール着信モード = en.メール着信モード.メールあり_着信直後
                End If
            Else
                ' No unread mail, or an admin login, clears the mode.
                fc._メール着信モード = en.メール着信モード.メールなし
            End If
        End With
    End Sub

    ''' <summary>
    ''' Decides whether a table needs loading. It returns True when a refresh is running, when the
    ''' cached date is null, or when the stamp is later than the cached date at whole-second
    ''' precision; both values are formatted down to seconds and parsed back. Example: cached
    ''' 10:00:00.4 and stamp 10:00:00.9 both compare as 10:00:00, giving False, while a stamp of
    ''' 10:00:01 gives True.
    ''' </summary>
    Private Function isUpdate(ByVal dbDate As DateTime, ByRef compareDate As DateTime) As Boolean
        If mIsRefresh Or mAdo.isNullDate(compareDate) Or CDate(fc.d日付関係.西暦YMDHMS(compareDate)) < CDate(fc.d日付関係.西暦YMDHMS(dbDate)) Then
            ' In the cases above the stamp is written back through compareDate, yet a null stamp
            ' still returns False, so a missing stamp never triggers a load.
            compareDate = dbDate
            If mAdo.isNullDate(dbDate) = False Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Central reload pass. It checks mail, reads the K_管理情報 stamps, calls the loader of each cache
    ''' whose stamp is newer, and on a refresh renews every list screen. Order matters: the office
    ''' load runs before initial values, which are rebuilt from office data, and the room reload
    ''' runs before mIsRefresh is cleared.
    ''' </summary>
    Public Sub ReloadCashData(Optional ByVal isRefresh As Boolean = False)
        Dim adoObj As cAdo

        'メール着信チェック
        メール着信_設定()


        adoObj = fc.__キャッシュ読込み専用_AdoObj
        ' The K_管理情報 row carries one update stamp per cached table. Its columns are read below
        ' before any loader replaces the record set.
        adoObj.GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))


        ' A lost connection ends the pass with every cache, date and flag untouched.
        If PropDB.IsConnectionError Then Exit Sub

        ' With no K_管理情報 record the flag set here makes 自動キャッシュ更新 skip every later tick.
        If adoObj.EOF Then
            fc.__Is管理情報レコードなし = True
            MsgBox("管理情報レコードなし")
        Else
            '更新前の最終情報
            Dim updDateJigyosyoJoho As DateTime             'サービス事業所情報_更新日
            Dim updDateHokensyaJoho As DateTime             '保険者情報_更新日
            Dim updDateSyokuinJoho As DateTime              '職員情報_更新日
            Dim updDateRiyosyaList As DateTime              '利用者_基本_更新日
            Dim updDateHokengaiService As DateTime          '有料サービス情報_更新日
            Dim updDateJisyaJoho As DateTime                '自社情報_更新日
            Dim updDateSyokiti As DateTime                  '初期値情報_更新日
            Dim updDate祝祭日 As DateTime
            Dim updDate課金情報 As DateTime
            Dim updDate用具貸与 As DateTime
            Dim updDate実績事象 As DateTime
            ' Used when a stamp and its cached date are both null. isUpdate then sees a null
            ' cached date and returns True, so that table is loaded.
            Dim 日付0 As DateTime = CType("1999/12/31", DateTime)     '初期値用の昔の日付
            updDateJisyaJoho = New DateTime
            updDateJigyosyoJoho = New DateTime
            updDateHokensyaJoho = New DateTime
            updDateSyokuinJoho = New DateTime
            updDateRiyosyaList = New DateTime
            updDate祝祭日 = New DateTime
            updDate課金情報 = New DateTime
            updDate実績事象 = New DateTime
            updDateHokengaiService = New DateTime
            updDateSyokiti = New DateTime
            updDate用具貸与 = New DateTime
            If adoObj.EOF Then
            Else
                ' The own-company stamp has no fallback. A null value makes isUpdate return False,
                ' so that table is skipped on this pass.
                updDateJisyaJoho = adoObj.GetDate("自社情報_更新日")

                ' Each remaining stamp falls back to its cached date when null, which isUpdate
                ' treats as unchanged, and to 日付0 when the cached date is null as well.
                updDateJigyosyoJoho = adoObj.GetDate("サービス事業所情報_更新日")
                If mAdo.isNullDate(updDateJigyosyoJoho) Then
                    updDateJigyosyoJoho = mJigyosyoJohoDate
                    If mAdo.isNullDate(updDateJigyosyoJoho) Then updDateJigyosyoJoho = 日付0
                End If

                updDateHokensyaJoho = adoObj.GetDate("保険者情報_更新日")
                If mAdo.isNullDate(updDateHokensyaJoho) Then
                    updDateHokensyaJoho = mHokensyaJohoDate
                    If mAdo.isNullDate(updDateHokensyaJoho) Then updDateHokensyaJoho = 日付0
                End If

                updDateSyokuinJoho = adoObj.GetDate("職員情報_更新日")
                If mAdo.isNullDate(updDateSyokuinJoho) Then
                    updDateSyokuinJoho = mSyokuinJohoDate
                    If mAdo.isNullDate(updDateSyokuinJoho) Then updDateSyokuinJoho = 日付0
                End If

                updDateRiyosyaList = adoObj.GetDate("利用者_基本_更新日")
                If mAdo.isNullDate(updDateRiyosyaList) Then
                    updDateRiyosyaList = mRiyosyaDate
                    If mAdo.isNullDate(updDateRiyosyaList) Then updDateRiyosyaList = 日付0
                End If

                updDate祝祭日 = adoObj.GetDate("祝祭日_更新日")
                If mAdo.isNullDate(updDate祝祭日) Then
                    updDate祝祭日 = mHolidayDate
                    If mAdo.isNullDate(updDate祝祭日) Then updDate祝祭日 = 日付0
                End If

                updDate課金情報 = adoObj.GetDate("課金情報_更新日")
                If mAdo.isNullDate(updDate課金情報) Then
                    updDate課金情報 = mKakinJohoDate
                    If mAdo.isNullDate(updDate課金情報) Then updDate課金情報 = 日付0
                End If

                updDate用具貸与 = adoObj.GetDate("用具貸与_更新日")
                If mAdo.isNullDate(updDate用具貸与) Then
                    updDate用具貸与 = m用具貸与Date
                    If mAdo.isNullDate(updDate用具貸与) Then updDate用具貸与 = 日付0
                End If

                updDateSyokiti = adoObj.GetDate("初期値情報_更新日")
                If mAdo.isNullDate(updDateSyokiti) Then
                    updDateSyokiti = mSyokitiDate
                    If mAdo.isNullDate(updDateSyokiti) Then updDateSyokiti = 日付0
                End If

                updDate実績事象 = adoObj.GetDate("実績事象_更新日")
                If mAdo.isNullDate(updDate実績事象) Then
                    updDate実績事象 = mJissekiJisyoDate
                    If mAdo.isNullDate(updDate実績事象) Then updDate実績事象 = 日付0
                End If

            End If


            '結果フラグ初期化
            IsCash更新あり_自社情報 = en.キャッシュ更新状態.更新なし
            ' Every flag except the room flag is cleared before any loader runs, so after this
            ' pass a flag reflects only the changes found in this pass.
            IsCash更新あり_初期値情報 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_祝祭日 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新なし
            IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新なし

            ' With isRefresh, InitCashData empties the caches and isUpdate returns True for every
            ' table. Each loader below is then called with isComplete = True and rebuilds from
            ' scratch.
            mIsRefresh = isRefresh
            If mIsRefresh Then
                InitCashData()                                      '事業所より..->isUpdate()->mIsRefresh化しているため、これで大丈夫のはず
            End If

            ' Set only when the office cache was reloaded outside 特養. It forces initial values to
            ' be rebuilt further down from the new office data.
            Dim is事業所初期データ更新 As Boolean = False          '帳票用に842の初期データを入れたので、この対策プログラム。次弾で842を普通にしたときは外す
            Dim compareDate As DateTime = mJigyosyoJohoDate
            ' Under 特養 a change in the office stamp reloads own-company data instead of the office
            ' cache.
            If isUpdate(updDateJigyosyoJoho, compareDate) Then                 '事業所情報は特養
                If PropRes.IsTokuyo Then
                    Load自社情報()
                    IsCash更新あり_自社情報 = en.キャッシュ更新状態.更新あり
                Else
                    ' Only this branch raises the cached date to the stamp before loading. The
                    ' incremental office query still starts at the newest record already loaded,
                    ' as for the other tables.
                    Dim from事業所Date As DateTime = mJigyosyoJohoDate
                    If mJigyosyoJohoDate < compareDate Then mJigyosyoJohoDate = compareDate
                    ' The office loader still raises mJigyosyoJohoDate itself as it reads newer
                    ' rows.
                    Loadサービス事業所情報(mIsRefresh, from事業所Date)         '削除、依頼された事業所の情報が残っていた場合
                    is事業所初期データ更新 = True
                End If
            End If

            ' compareDate is reassigned before each check because isUpdate overwrites it with the
            ' stamp.
            compareDate = mJisyaJohoDate
            If isUpdate(updDateJisyaJoho, compareDate) Then
                Load自社情報()
                IsCash更新あり_自社情報 = en.キャッシュ更新状態.更新あり
            End If

            compareDate = mHokensyaJohoDate
            If isUpdate(updDateHokensyaJoho, compareDate) Then
                ' Incremental loaders receive the cached date by value and read rows changed since
                ' the start of that day. Rows from earlier the same day are read again and simply
                ' replace their cached copies. Example: a cached time of 14:30 gives a query from
                ' 00:00 of that day.
                Load保険者情報(mIsRefresh, mHokensyaJohoDate)
            End If



            compareDate = mSyokuinJohoDate
            If isUpdate(updDateSyokuinJoho, compareDate) Then
                Load職員情報(mIsRefresh, mSyokuinJohoDate)
            End If

            ' Users are tracked by the module-private mRiyosyaDate, and their query text comes
            ' from cCashRiyosya.MakeSqlText.
            compareDate = mRiyosyaDate
            If isUpdate(updDateRiyosyaList, compareDate) Then
                Load利用者情報(mIsRefresh, mRiyosyaDate)         '削除、依頼された事業所の情報が残っていた場合
            End If

            compareDate = mHolidayDate
            If isUpdate(updDate祝祭日, compareDate) Then
                ' The holiday list is rebuilt as a whole, so its flag is set to the
                ' record-count-changed state.
                Load祝祭日情報()
                IsCash更新あり_祝祭日 = en.キャッシュ更新状態.更新_レコード増減あり
            End If

            compareDate = mKakinJohoDate
            If isUpdate(updDate課金情報, compareDate) Then
                ' Out-of-insurance services are tracked by mKakinJohoDate, paired with the 課金情報
                ' stamp.
                Load保険外サービス情報(mIsRefresh, mKakinJohoDate)
            End If

            ' Rental equipment goes through Reload福祉用具マスター専用 with the stamp already read. That
            ' routine also renews its list screen whenever it loads.
            Reload福祉用具マスター専用(False, updDate用具貸与)

            compareDate = mSyokitiDate
            ' Runs after the office loads so Set事業所情報から初期値情報の再設定 sees fresh office data.
            If isUpdate(updDateSyokiti, compareDate) OrElse is事業所初期データ更新 Then
                Load初期値情報()
                IsCash更新あり_初期値情報 = en.キャッシュ更新状態.更新あり
            End If

            compareDate = mJissekiJisyoDate
            If isUpdate(updDate実績事象, compareDate) Then
                ' Event rows are reloaded in full whenever their stamp moves.
                Load実績事象()
            End If


            ' On a refresh every list flag is forced to 更新_レコード増減あり and each list screen is
            ' renewed at once, since the caches were just emptied and rebuilt.
            If mIsRefresh Then
                '缶詰中なのか、中断できないこともある
                IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新_レコード増減あり
                ' Passing False to each Renew call; the meaning of that argument lies in the list
                ' modules.
                m利用者リスト.RenewCashAndRiyosyaList(False)

                IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新_レコード増減あり
                m事業所リスト.RenewCashAndJigyosyoList(False)

                IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新_レコード増減あり
                m職員リスト.RenewCashAndSyokuinList(False)

                IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新_レコード増減あり
                m保険者リスト.RenewCashAndHokensyaList(False)

                IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新_レコード増減あり
                m保険外サービスリスト.RenewCashAndHokengaiList(False)

                IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新_レコード増減あり
                m用具貸与リスト.RenewCashAnd用具貸与List(False)


            End If

            'V4--部屋更新の場合の情報
            reloadCashData_V4(adoObj, mIsRefresh)

            ' Cleared last, after the room reload has read it.
            mIsRefresh = False

        End If
    End Sub

    ''' <summary>
    ''' Reloads the rental equipment master when its stamp is newer than m用具貸与Date or the list has
    ''' never been loaded, then renews its list screen. ReloadCashData calls it with the stamp
    ''' already read. The equipment popup calls it without one, and the stamp is then read here.
    ''' </summary>
    Public Sub Reload福祉用具マスター専用(ByVal is福祉用具吹出しからの呼び出し As Boolean, Optional ByVal db用具貸与_更新日 As DateTime = Nothing)
        Dim updDate用具貸与 As DateTime

        '福祉用具マスタは更新情報が複数ありえるため、最終的に取込んだ日時を確保しておく必要がある。複数 for で回りそうだが、最後の最終が取れれば良い。
        If is福祉用具吹出しからの呼び出し Then
            Dim adoObj As cAdo
            For Each adoObj In New SelectAll("K_管理情報", "", "", fc.AdoObj_Seq)
                db用具貸与_更新日 = adoObj.GetDate("用具貸与_更新日")
            Next
        End If

        ' A copy of the cached date is passed so that isUpdate cannot move m用具貸与Date; only the
        ' loader moves it.
        updDate用具貸与 = m用具貸与Date
        If isUpdate(db用具貸与_更新日, updDate用具貸与) OrElse m用具貸与List Is Nothing Then
            ' mIsRefresh is False outside a refresh pass, so a popup call reloads incrementally
            ' unless this is the first load.
            Load福祉用具貸与マスター(mIsRefresh, m用具貸与Date)
            m用具貸与リスト.RenewCashAnd用具貸与List(False)
        End If

    End Sub

    '*********************************************************************************
    '機能：自社事業所番号リストの作成
    '引数：
    '戻値：
    '*********************************************************************************
    Public Sub Make自社事業所番号リスト()
        ' Asks own-company data for the office serving each service kind from 11 to 98 and looks
        ' that office up in the office cache. It adds one entry per distinct office number.
        ' Example: if kinds 11 and 15 are served by the same office number, only the entry built
        ' from kind 11 is kept.
        Dim tmpJigyosyoNo As String 'FC用事業所
        Dim tmp_自社INF As String
        Dim j As Integer
        Dim tmpJigyosyoJoho As cCashJigyosyo
        Dim is存在あり As Boolean
        Dim i As Integer

        ReDim 自社事業所番号リスト(-1)
        ' Kind 99 is outside this loop, unlike the authorization routine below, which runs to 99.
        For i = 11 To 98
            tmpJigyosyoNo = "" : tmp_自社INF = ""
            mJisyaJoho.Get_New_JikoJigyosyoNo(i, tmpJigyosyoNo, tmp_自社INF)
            tmpJigyosyoJoho = Get_サービス事業所情報_PK_Key(tmp_自社INF)
            ' An unknown key returns an empty cCashJigyosyo whose key is empty, so kinds without a
            ' known office are skipped.
            If "" <> tmpJigyosyoJoho.PK_サービス事業者 Then
                is存在あり = False
                ' Duplicates are detected on the first ten characters of each entry, which hold
                ' the office number.
                For j = 0 To 自社事業所番号リスト.Length - 1
                    If Mid(自社事業所番号リスト(j), 1, 10) = tmpJigyosyoJoho.事業所番号 Then
                        is存在あり = True
                        Exit For
                    End If
                Next
                If is存在あり = False Then
                    ' Grows the list by one element per new office.
                    ReDim Preserve 自社事業所番号リスト(自社事業所番号リスト.Length)
                    自社事業所番号リスト(自社事業所番号リスト.Length - 1) = tmpJigyosyoJoho.事業所番号 & " " & tmpJigyosyoJoho.名称 & vbTab & tmpJigyosyoJoho.PK_サービス事業者
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Rebuilds 認証適用後のサービス種類別自社FK_事業所List with the own office for each service kind from 11 to 99.
    ''' It then blanks the kinds the authorization list does not grant, and finally rebuilds the
    ''' user list's service-kind combo from the result. Slot 9 lies outside the range the
    ''' authorization pass clears.
    ''' </summary>
    Public Sub Set認証適用後の自社のFK_サービス提供事業所List(ByVal adoObj As cAdo)
        Dim oldNinsyoNo As String = PropDB.FC_認証番号        'E:物件コードを抱えたまま、つづく認証処理を行うCase があるので念のため
        Dim i As Integer
        Dim sJigyosyoNo As String
        Dim sPK_Jigyosyo As String
        '認証してないサービスは空にするため。
        認証適用後のサービス種類別自社FK_事業所List = New String(99) {}

        ' A Nothing argument falls back to the sequence connection.
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq

        ' Every slot was reset to Nothing just above, so kinds without an own office stay Nothing,
        ' while revoked kinds become empty strings further down.
        For i = 11 To 99
            sJigyosyoNo = ""
            sPK_Jigyosyo = ""
            mJisyaJoho.Get_New_JikoJigyosyoNo(i, sJigyosyoNo, sPK_Jigyosyo)
            If "" <> sPK_Jigyosyo Then
                認証適用後のサービス種類別自社FK_事業所List(i) = sPK_Jigyosyo
                ' Only the first kind that matches fills slot 9; later kinds see it already set.
                If "" = 認証適用後のサービス種類別自社FK_事業所List(9) Then
                    ' Slot 9 receives the office whose number equals the authorization office
                    ' number, or the first own office of all in trial mode.
                    If fc.Is体験版ボタン押下による体験版モード OrElse PropDB.FC_認証時の事業所番号(False) = sJigyosyoNo Then             'FC_認証時の事業所番号が9番に相当
                        '1件でも9番に登録できていれば、未設定のときは返戻対策のため自動的に入れた、と判断。
                        認証適用後のサービス種類別自社FK_事業所List(9) = sPK_Jigyosyo
                    End If
                End If
            End If
        Next


        Dim blnList As Boolean()
        Dim tantoService As cCashJigyosyo
        With adoObj
            .GetRs_SelectAll("K_管理情報", "", "")
            ' One flag per service kind, indices 0 to 99; only 11 to 99 are read below.
            blnList = New Boolean(99) {}            '要素は0始まり
            Call m認証.Get新認証番号(blnList, oldNinsyoNo)
            For i = 11 To 99
                If blnList(i) = False Then
                    認証適用後のサービス種類別自社FK_事業所List(i) = ""
                End If
            Next

            ' In the compound-service edition, asserts that the office held for kind 77 is marked
            ' as handling kind 77.
            If fc.Is複合型サービス版_認証済み Then
                If "" <> 認証適用後のサービス種類別自社FK_事業所List(77) Then
                    tantoService = Get_サービス事業所情報_PK_Key(認証適用後のサービス種類別自社FK_事業所List(77))
                    If "" <> tantoService.PK_サービス事業者 Then
                        fc._Assert(tantoService.GetTantoService(77), "複合型サービス版 で、サービス種類77がオフ？")
                    End If
                End If
            End If

            If PropIni.IsDebug_DB共有あり Then
                認証適用後のサービス種類別自社FK_事業所List(21) = "" 'テスト用
                認証適用後のサービス種類別自社FK_事業所List(24) = "" 'テスト用
                認証適用後のサービス種類別自社FK_事業所List(22) = "" 'テスト用
                認証適用後のサービス種類別自社FK_事業所List(25) = "" 'テスト用
                認証適用後のサービス種類別自社FK_事業所List(51) = "" 'テスト用
                認証適用後のサービス種類別自社FK_事業所List(52) = "" 'テスト用
                認証適用後のサービス種類別自社FK_事業所List(54) = "" 'テスト用
            End If
        End With
        ' Runs last so the combo is built from the filtered list.
        m利用者リスト.利用者リスト_remakeサービス種類コンボ()
    End Sub

    ''' <summary>
    ''' Replaces own-company data with a fresh load and takes its cached date from the record's
    ''' last-update value.
    ''' </summary>
    Public Sub Load自社情報()
        mJisyaJoho = New cデータ_登録_自社情報
        ' the viewer's client cache asks this program for the own offices (kinds 43 and 46)
        _請求viewer.m預り金Cash.自社情報_JigyosyoNo = Sub(i As Integer, ByRef pk As String, ByRef no As String, ByRef mei As String) Get自社情報_JigyosyoNo(i, pk, no, mei)
        mJisyaJoho.LoadData("", "", "")
        mJisyaJohoDate = mJisyaJoho.最終更新日
    End Sub

    ''' <summary>
    ''' Loads own-company data on first use and returns the cached instance afterwards.
    ''' </summary>
    Public Function Get自社情報() As cデータ_登録_自社情報
        If mJisyaJoho Is Nothing Then
            Call Load自社情報()
        End If
        Return mJisyaJoho
    End Function

    ''' <summary>
    ''' For kinds 1 to 98 it returns the own office for that kind, but only when the authorization
    ''' pass left that kind's slot non-empty; otherwise the outputs stay empty. Any other kind, such
    ''' as 0, 99 or a negative number, returns the company's own office number, key and name. The
    ''' name output is filled only in that last case.
    ''' </summary>
    Public Sub Get自社情報_JigyosyoNo(ByVal iSyurui As Integer, ByRef oPK_Jigyosyo As String, ByRef oJigyosyoNo As String, ByRef oMeisyo As String _
                                      , Optional ByVal isNotMeisyoThenSetJisya As Boolean = False, Optional ByVal isFukusuSisetuKubun As Boolean = False, Optional ByRef oPK_Jigyosyo2 As String = "", Optional ByRef oMeisyo2 As String = "")
        oPK_Jigyosyo = "" : oJigyosyoNo = "" : oMeisyo = ""
        ' Before own-company data has been loaded, every output stays empty.
        If mJisyaJoho Is Nothing Then Exit Sub
        If 0 < iSyurui And iSyurui < 99 Then
            If "" <> 認証適用後のサービス種類別自社FK_事業所List(iSyurui) Then
                ' Get_New_JikoJigyosyoNo takes the office number before the key, the reverse of
                ' this method's parameter order.
                mJisyaJoho.Get_New_JikoJigyosyoNo(iSyurui, oJigyosyoNo, oPK_Jigyosyo)
            End If
        Else            '自社情報が欲しい
            oJigyosyoNo = mJisyaJoho.事業所番号
            oPK_Jigyosyo = mJisyaJoho.FK_事業所番号
            oMeisyo = mJisyaJoho.事業所名称
        End If
    End Sub

    ''' <summary>
    ''' Loads the service-office cache. A full load reads every valid office and rebuilds the array.
    ''' An incremental load reads only the offices updated or deleted since the start of
    ''' fromKosinBi's day and patches the array. Afterwards the array is sorted and the dictionary
    ''' rebuilt if anything was loaded, added, removed or modified; otherwise both are left as they
    ''' are.
    ''' </summary>
    Public Sub Loadサービス事業所情報(Optional ByVal isComplete As Boolean = False, Optional ByVal fromKosinBi As DateTime = Nothing)
        Dim adoObj As cAdo, jj As Integer
        Dim i As Integer
        Dim updDateTime As DateTime
        Dim flgIsUpdCash As Boolean
        Dim updateDate As DateTime
        Dim sqlWhere As String, updTime事業所 As DateTime
        Dim blnInitWarn As Boolean
        Dim SortMei As String
        Dim sql As String
        Dim recCnt As Integer

        adoObj = fc.__キャッシュ読込み専用_AdoObj

        If isCompleteLoadJigyosyo = False Then
            isComplete = True
            isCompleteLoadJigyosyo = True
        End If

        ' A full load first makes sure the fixed self-made office row exists. It creates that row,
        ' with default settings for kinds 43 and 46, when the update query finds none.
        If isComplete Then
            Dim adoObj2 As cAdo
            adoObj2 = fc.AdoObj_Upd
            adoObj2.GetRs_Update("M_登録情報_サービス事業者", "[事業所番号] = '9999999999'")
            If adoObj2.EOF Then
                adoObj2.Append()
                adoObj2.SetString("更新キー", System.Guid.NewGuid.ToString)
                adoObj2.SetString("有効フラグ", "1")
                adoObj2.SetString("PK_サービス事業者", "9999999999_0")
                adoObj2.SetString("事業所番号", "9999999999")
                adoObj2.SetString("名称", "自己作成")
                adoObj2.SetString("名称_ﾌﾘｶﾞﾅ", "9999999999")
                adoObj2.SetString("地域区分", "5.その他")
                adoObj2.SetString("事業区分", "1.指定")
                adoObj2.SetString("種類43_サービス計画", "1")
                adoObj2.SetString("詳細_ｻｰﾋﾞｽ計画_特別地域", "1.なし")
                adoObj2.SetString("詳細_ｻｰﾋﾞｽ計画_特定事業所加算", "1.なし")
                adoObj2.SetString("詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域", "1.なし")
                adoObj2.SetString("詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模", "1.なし")
                adoObj2.SetString("種類46_介護予防支援", "1")
                adoObj2.Update()
            End If
        End If

        System.Diagnostics.Debug.Print("事業所情報キャッシュ start " & Now)

        ' A full load ignores the date, while the incremental date is cut to the start of its day.
        If isComplete Then
            updateDate = CDate("1901/1/1")
        Else
            updateDate = CDate(fc.d日付関係.西暦YMD(fromKosinBi))
        End If
        If isComplete Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", False) & " [PK_サービス事業者] Is Not Null"
        Else
            ' Both updated rows and rows deleted on or after the start date come back. Deleted
            ' ones are told apart later by a non-empty レコード削除情報.
            sqlWhere = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] >= '{1}')", fc.d日付関係.西暦YMDHMS(updateDate), fc.d日付関係.西暦YMDHMS(updateDate))
        End If

        adoObj.GetRs(String.Format("Select * From [{0}] {1}", "M_登録情報_サービス事業者", sqlWhere))

        Dim modfiy As Boolean = False

        If isComplete Then
            Dim 日付が未来 As Boolean = False

            ' Starts at -1 and increments before storing, so the array is zero-based. It grows 100
            ' slots whenever the last index is reached, and is trimmed to the last filled index at
            ' the end; an empty array results when nothing was read.
            i = -1
            ReDim mJigyosyoJoho_V2(0)
            Do While Not adoObj.EOF

                If i = UBound(mJigyosyoJoho_V2) Then ReDim Preserve mJigyosyoJoho_V2(i + NO_REALLOC_REC_CNT)

                i += 1
                updTime事業所 = adoObj.GetDate("レコード更新情報")
                If mJigyosyoJohoDate < updTime事業所 Then
                    If fc.d日付関係.当日 < updTime事業所 Then
                        ' A future update time is reported only once per load, through 日付が未来.
                        If 日付が未来 = False Then
                            fc._Assert(False, "[事業所情報]当日より未来の更新データが見つかりました。 - " & updTime事業所)
                            日付が未来 = True
                        End If
                    End If
                    mJigyosyoJohoDate = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    mJigyosyoJohoDate = updTime事業所
                End If
                mJigyosyoJoho_V2(i) = New cCashJigyosyo
                mJigyosyoJoho_V2(i).LoadData_Ado(adoObj)       '毎日毎回全件更新がかかっている。この処理最適化が必要--１時間ごとにタイマ処理から復活させる??

                adoObj.MoveNext()

                If i Mod 50 = 1 Then
                    System.Diagnostics.Debug.Print("☆★事業所情報読み込み=" & i)
                End If

            Loop
            IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新_レコード増減あり
            recCnt = i
            ReDim Preserve mJigyosyoJoho_V2(recCnt)
        Else
            ' Incremental path: each returned row either deletes, replaces or appends one cached
            ' office.
            Do While Not adoObj.EOF
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mJigyosyoJohoDate < updDateTime Then
                    mJigyosyoJohoDate = updDateTime
                End If
                Dim updKey As String = adoObj.GetString("更新キー")
                ' Linear search by 更新キー; Nothing slots are skipped.
                For i = 0 To UBound(mJigyosyoJoho_V2)
                    If mJigyosyoJoho_V2(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = mJigyosyoJoho_V2(i).更新キー Then
                        ' A deleted row clears its slot to Nothing rather than shrinking the
                        ' array.
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            mJigyosyoJoho_V2(i) = Nothing
                            IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            Dim temp事業所情報 As cCashJigyosyo = New cCashJigyosyo

                            temp事業所情報.LoadData_Ado(adoObj)

                            ' A change in validity or kana reading can alter list membership or
                            ' order, so it is flagged 更新_レコード増減あり; other changes are flagged 更新あり.
                            If temp事業所情報.有効フラグ <> mJigyosyoJoho_V2(i).有効フラグ _
                                OrElse temp事業所情報.名称_フリガナ <> mJigyosyoJoho_V2(i).名称_フリガナ Then IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新_レコード増減あり Else IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新あり

                            modfiy = True
                            mJigyosyoJoho_V2(i) = temp事業所情報
                            mDicJigyosyo.Item(temp事業所情報.PK_サービス事業者) = temp事業所情報
                        End If
                        Exit For
                    End If
                Next
                ' A For loop that ends without Exit For leaves i at UBound + 1, which is how an
                ' unknown key is detected. The row is appended at exactly that index unless it is
                ' a deletion, and an unknown deleted row is ignored.
                If i > UBound(mJigyosyoJoho_V2) Then           '追加データ処理
                    If adoObj.GetString("レコード削除情報") = "" Then
                        ReDim Preserve mJigyosyoJoho_V2(i)
                        mJigyosyoJoho_V2(i) = New cCashJigyosyo
                        mJigyosyoJoho_V2(i).LoadData_Ado(adoObj)
                        IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新_レコード増減あり
                    End If
                End If
                adoObj.MoveNext()
            Loop
        End If
        ' Full loads always re-sort. Incremental passes re-sort only after an add, delete or
        ' replace; otherwise the jump skips the sort and the dictionary rebuild.
        If isComplete Then flgIsUpdCash = True Else If IsCash更新あり_事業所情報 = en.キャッシュ更新状態.更新_レコード増減あり Then flgIsUpdCash = True Else If modfiy Then flgIsUpdCash = True Else GoTo End_Of_line

        ' Order comes from cCashComparer in ascending mode; readers that take the first match,
        ' such as f_Find訪問看護_定期巡回連携あり, depend on it.
        Array.Sort(mJigyosyoJoho_V2, New cCashComparer(Of cCashJigyosyo)(en.ソート順.昇順))

        ' The dictionary is rebuilt from the sorted array, skipping Nothing slots. A duplicate key
        ' is reported and the first entry kept.
        mDicJigyosyo = New Dictionary(Of String, cCashJigyosyo)
        blnInitWarn = False
        For j As Integer = 0 To mJigyosyoJoho_V2.Length - 1
            If mJigyosyoJoho_V2(j) Is Nothing Then
            Else
                SortMei = mJigyosyoJoho_V2(j).PK_サービス事業者
                Try
                    mDicJigyosyo.Add(SortMei, mJigyosyoJoho_V2(j))
                Catch ex As Exception
                    fc._Assert(False, "事業所情報キャッシュ登録エラー(二重登録？) - " & mJigyosyoJoho_V2(j).PK_サービス事業者 & " " & mJigyosyoJoho_V2(j).名称 & vbCr & ex.Message)
                End Try
            End If
        Next

End_Of_line:
        Debug.Print("事業所情報キャッシュ End " & Now & " " & recCnt & "件")
    End Sub

    ''' <summary>
    ''' Looks an office up by key. An empty or unknown key returns a fresh empty office with an
    ''' empty key. The special key 000000000000_0 instead yields a built-in entry flagged for
    ''' service kind 99. If anything throws, the result is EmptyCashJigyosyo.
    ''' </summary>
    Public Function Get_サービス事業所情報_PK_Key(ByVal iPK_Key As String) As cCashJigyosyo
        Try
            Dim sTmpJigyosyoJoho As cCashJigyosyo : Dim flg事業所が見つかった As Boolean
            sTmpJigyosyoJoho = Nothing
            If "" = iPK_Key OrElse mDicJigyosyo.TryGetValue(iPK_Key, sTmpJigyosyoJoho) = False Then
                sTmpJigyosyoJoho = New cCashJigyosyo
                If 0 < mDicJigyosyo.Count AndAlso "" <> iPK_Key Then
                End If
                If "000000000000_0" = iPK_Key Then
                    With sTmpJigyosyoJoho
                        .PK_サービス事業者 = "000000000000_0"
                        .事業所番号 = Mid("000000000000_0", 1, 10)
                        .TantoService(99) = True                        '特別な保険外サービス事業所
                        .KobetuMeisyo(99) = "(特別な保険外サービス事業所)"
                    End With
                End If
            End If

            ' A returned office whose key differs from the request is shown and logged, but still
            ' returned.
            If "" <> sTmpJigyosyoJoho.PK_サービス事業者 Then
                If iPK_Key <> sTmpJigyosyoJoho.PK_サービス事業者 Then
                    Dim msg As String
                    msg = "事業所情報の取得に失敗しました - in(" & iPK_Key & ") データ(" & sTmpJigyosyoJoho.PK_サービス事業者 & ")"
                    MsgBox(msg)
                    PropLog.SqlLogPut(msg, True)
                End If
            End If

            Return sTmpJigyosyoJoho
        Catch ex As Exception
            ' The exception path passes fc._Assert a condition on whether the key's first ten
            ' characters are numeric.
            fc._Assert(Not fc.s文字関係.Is数値(Mid(iPK_Key, 1, 10), True, True), "事業所が見つかりません。 - " & iPK_Key)
        End Try
        Return EmptyCashJigyosyo
    End Function

    ''' <summary>
    ''' Returns the first active office in sorted order whose 定期巡回随時訪問介護看護事業所と連携 flag is True, or
    ''' Nothing when none is.
    ''' </summary>
    Public Function f_Find訪問看護_定期巡回連携あり() As cCashJigyosyo
        Dim j As cCashJigyosyo

        For Each j In mJigyosyoJoho_V2
            If j Is Nothing Then Continue For
            ' An empty 有効フラグ counts as inactive.
            If "" = j.有効フラグ Then Continue For
            If j.詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 = True Then
                Return j
            End If
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Output-parameter form of the keyed lookup, with the same results.
    ''' </summary>
    Public Sub Get_サービス事業所情報_PK_Key(ByVal iPK_Key As String, ByRef oJigyosyoJoho_V2 As cCashJigyosyo)
        oJigyosyoJoho_V2 = Get_サービス事業所情報_PK_Key(iPK_Key)
    End Sub

    ''' <summary>
    ''' Finds the office with a given office number that handles a given service kind, and returns
    ''' its key and display name: the kind-specific name when set, else 名称. Kind 1 is treated as 11,
    ''' and kind 0 or an empty number returns nothing. With isSecondSearch the scan continues past
    ''' the first match and reports the next office with the same number and kind in the outputs
    ''' ending in 2. Example: two offices share a number and both handle kind 13; the first in
    ''' sorted order fills oPK_Jigyosyo and the second fills oPK_Jigyosyo2.
    ''' </summary>
    Public Sub Get_サービス事業所情報_JigyosyoNo(ByVal iSyurui As Integer, ByVal iJigyosyoNo As String, ByRef oPK_Jigyosyo As String, ByRef oMeisyo As String, Optional ByVal isSecondSearch As Boolean = False, Optional ByRef oPK_Jigyosyo2 As String = "", Optional ByRef oMeisyo2 As String = "")
        Dim i As Integer
        Dim flgTanto As Boolean
        Dim isList同一Found As Boolean = False
        oPK_Jigyosyo = "" : oMeisyo = ""

        If isSecondSearch Then
            oPK_Jigyosyo2 = "" : oMeisyo2 = ""
        End If

        '-2017.07.10 居宅療養管理指導による特殊な対応-------
        If iSyurui = 1 Then iSyurui = 11
        '-------------------------------

        If iSyurui = 0 Or iJigyosyoNo = "" Then Exit Sub

        For i = 0 To UBound(mJigyosyoJoho_V2)

            If mJigyosyoJoho_V2(i) Is Nothing Then
            Else
                ' The key check skips the record already found, so the second search cannot report
                ' the same office twice.
                If mJigyosyoJoho_V2(i).事業所番号 = iJigyosyoNo And mJigyosyoJoho_V2(i).PK_サービス事業者 <> oPK_Jigyosyo Then
                    flgTanto = True
                    ' Negative kinds skip the service check. Kind 15 is rejected for offices that
                    ' also handle 72, and kind 65 for offices that also handle 74.
                    If 0 < iSyurui Then         '担当サービスの確認
                        If mJigyosyoJoho_V2(i).GetTantoService(iSyurui) = False Then flgTanto = False
                        If iSyurui = 15 And mJigyosyoJoho_V2(i).GetTantoService(72) = True Then flgTanto = False
                        If iSyurui = 65 And mJigyosyoJoho_V2(i).GetTantoService(74) = True Then flgTanto = False
                    End If
                    If flgTanto Then
                        'こちらは２回目の検索のときのみ
                        If isList同一Found Then
                            oPK_Jigyosyo2 = mJigyosyoJoho_V2(i).PK_サービス事業者
                            If mJigyosyoJoho_V2(i).GetKobetuMeisyo(iSyurui) <> "" Then
                                oMeisyo2 = mJigyosyoJoho_V2(i).GetKobetuMeisyo(iSyurui)
                            Else
                                oMeisyo2 = mJigyosyoJoho_V2(i).名称
                            End If
                        Else
                            oPK_Jigyosyo = mJigyosyoJoho_V2(i).PK_サービス事業者
                            If mJigyosyoJoho_V2(i).GetKobetuMeisyo(iSyurui) <> "" Then
                                oMeisyo = mJigyosyoJoho_V2(i).GetKobetuMeisyo(iSyurui)
                            Else
                                oMeisyo = mJigyosyoJoho_V2(i).名称
                            End If
                        End If
                        ' Without isSecondSearch the first qualifying office ends the scan.
                        If isSecondSearch = False Then
                            Exit For
                        Else
                            If isList同一Found Then
                                Exit For                '同一事業所が2回目で見つかった
                            Else
                                isList同一Found = True  '同一事業所が1回目で見つかった
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Growth step for the cache arrays during full loads: each time the fill index reaches the
    ''' upper bound, the array gains this many slots.
    ''' </summary>
    Private Const NO_REALLOC_REC_CNT As Integer = 100
    ''' <summary>
    ''' Same full/incremental pattern as the office loader, keyed by 保険者番号. A full load first
    ''' ensures the provisional insurer row from d被保険者証新規作成 exists and reads insurers in number
    ''' order. An empty kana reading is filled from m保険者_初期データ when that source has one.
    ''' </summary>
    Public Sub Load保険者情報(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)
        Dim i As Integer
        Dim cntRec As Integer
        Dim adoObj As cAdo
        Dim sql As String
        Dim sqlWhere As String
        Dim flgIsUpdCash As Boolean
        Dim modfiy As Boolean

        Dim updDateTime As DateTime
        Dim updKey As String
        Dim temp保険者情報 As cデータ_保険者

        flgIsUpdCash = False
        modfiy = False

        i = 0
        cntRec = 0
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        If isCompleteLoadHokensya = False Then
            isComplete = True
            isCompleteLoadHokensya = True
        End If


        If isComplete Then

            Dim adoObj2 As cAdo
            adoObj2 = fc.AdoObj_Upd
            ' The provisional insurer row is looked up by the provisional number and created only
            ' when absent, so repeated full loads add it once.
            adoObj2.GetRs_Update("M_登録情報_保険者", "[保険者番号] = '" & d被保険者証新規作成.Prefix仮保険者番号 & "'")
            If adoObj2.EOF Then
                adoObj2.Append()
                adoObj2.SetString("更新キー", System.Guid.NewGuid.ToString)
                adoObj2.SetString("有効フラグ", "1")
                adoObj2.SetString("保険者番号", d被保険者証新規作成.Prefix仮保険者番号)
                adoObj2.SetString("保険者名", d被保険者証新規作成.Prefix仮保険者名)
                adoObj2.SetString("保険者名_フリガナ", d被保険者証新規作成.Prefix仮保険者番号)
                adoObj2.Update()
            End If

        End If


        If isComplete Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", False) & " [保険者番号] Is Not Null Order By [保険者番号]"
        Else
            updDate = CDate(fc.d日付関係.西暦YMD(updDate))
            ' Updated rows match from the start time inclusive; deleted rows must be strictly
            ' after it.
            sqlWhere = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
        End If

        sql = String.Format("Select * From [{0}] {1}", "M_登録情報_保険者", sqlWhere)
        adoObj.GetRs(sql)

        If isComplete Then
            modfiy = True

            Dim 日付が未来 As Boolean = False

            ' Stores at i before incrementing, so the array is zero-based. Trimming to i - 1
            ' leaves an empty array when nothing was read.
            i = 0
            ReDim mHokensyaJoho(0)
            Do While Not adoObj.EOF

                If i = UBound(mHokensyaJoho) Then ReDim Preserve mHokensyaJoho(i + NO_REALLOC_REC_CNT)

                updDateTime = adoObj.GetDate("レコード更新情報")
                If mHokensyaJohoDate < updDateTime Then
                    If fc.d日付関係.当日 < updDateTime Then
                        If 日付が未来 = False Then
                            fc._Assert(False, "[保険者情報]当日より未来の更新データが見つかりました。 - " & updDateTime)
                            日付が未来 = True
                        End If
                    End If
                    mHokensyaJohoDate = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    mHokensyaJohoDate = updDateTime
                End If

                mHokensyaJoho(i) = New cデータ_保険者
                mHokensyaJoho(i).LoadData_Ado(adoObj)
                ' An insurer with no kana reading takes it from the built-in initial data when
                ' that data has one for the same number.
                If "" = mHokensyaJoho(i).保険者名かな Then
                    Dim item As m保険者_初期データ.保険者_初期データ
                    item = m保険者_初期データ.Find保険者_初期データ(mHokensyaJoho(i).保険者番号)
                    If "" <> item.保険者カナ Then
                        mHokensyaJoho(i).保険者名かな = item.保険者カナ
                    End If
                End If
                i += 1
                adoObj.MoveNext()
            Loop
            ReDim Preserve mHokensyaJoho(i - 1)
            IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新_レコード増減あり
            cntRec = i
        Else
            Dim isReconfirmDialog As Boolean = False
            Dim mx As Integer
            Dim prg As cProgress = New cProgress
            While Not adoObj.EOF
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mHokensyaJohoDate < updDateTime Then
                    mHokensyaJohoDate = updDateTime
                End If
                updKey = adoObj.GetString("更新キー")
                For i = 0 To UBound(mHokensyaJoho)
                    If mHokensyaJoho(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = mHokensyaJoho(i).更新キー Then
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            modfiy = True
                            Debug.Print("保険者Cash: " & mHokensyaJoho(i).保険者名 & " を削除")
                            mHokensyaJoho(i) = Nothing
                            IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            Debug.Print("保険者Cash: " & mHokensyaJoho(i).保険者名 & " を変更")
                            temp保険者情報 = New cデータ_保険者

                            temp保険者情報.LoadData_Ado(adoObj)

                            ' A change in validity or kana reading is flagged as a record-count
                            ' change, since either can move the insurer in sorted lists.
                            If temp保険者情報.IsYuko <> mHokensyaJoho(i).IsYuko _
                                OrElse temp保険者情報.保険者名かな <> mHokensyaJoho(i).保険者名かな Then IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新_レコード増減あり Else IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新あり
                            modfiy = True
                            mHokensyaJoho(i) = temp保険者情報
                            ' Replaced insurers get the same kana fill-in as full loads.
                            If "" = mHokensyaJoho(i).保険者名かな Then
                                Dim item As m保険者_初期データ.保険者_初期データ
                                item = m保険者_初期データ.Find保険者_初期データ(mHokensyaJoho(i).保険者番号)
                                If "" <> item.保険者カナ Then
                                    mHokensyaJoho(i).保険者名かな = item.保険者カナ
                                End If
                            End If
                            mDicHokensya.Item(temp保険者情報.保険者番号) = temp保険者情報
                        End If
                        Exit For
                    End If
                Next
                ' An unknown 更新キー leaves i at UBound + 1 after the For loop; a non-deleted row is
                ' appended there.
                If i > UBound(mHokensyaJoho) Then           '追加データの処理

                    If adoObj.GetString("レコード削除情報") = "" Then
                        modfiy = True
                        ReDim Preserve mHokensyaJoho(i)
                        mHokensyaJoho(i) = New cデータ_保険者
                        mHokensyaJoho(i).LoadData_Ado(adoObj)
                        Debug.Print("保険者Cash: " & mHokensyaJoho(i).保険者名 & " を追加")
                        IsCash更新あり_保険者情報 = en.キャッシュ更新状態.更新_レコード増減あり

                    End If
                End If
                adoObj.MoveNext()
                cntRec += 1
                ' After 50 rows a progress dialog opens and is updated on each row; shorter passes
                ' run without it.
                If 50 < cntRec AndAlso Not isReconfirmDialog Then
                    isReconfirmDialog = True
                    mx = UBound(mHokensyaJoho)
                    prg = New cProgress
                    prg.SetMax(mx)
                    prg.Show("準備中です...", True)
                End If
                If isReconfirmDialog Then
                    prg.SetMessage(cntRec, "保険者情報を更新中...(" & cntRec & "/" & mx & ")")
                End If
            End While
        End If
        ' modfiy is set for a full load and for any add, delete or replace. The sort and
        ' dictionary rebuild are skipped only when no row matched or was added.
        If modfiy Then

            Array.Sort(mHokensyaJoho, New cCashComparer(Of cデータ_保険者)(en.ソート順.昇順))

            mDicHokensya = New Dictionary(Of String, cデータ_保険者)


            Dim blnInitWarn As Boolean
            blnInitWarn = False
            For j As Integer = 0 To mHokensyaJoho.Length - 1
                If mHokensyaJoho(j) Is Nothing Then
                Else
                    Try
                        mDicHokensya.Add(mHokensyaJoho(j).保険者番号, mHokensyaJoho(j))
                    Catch ex As Exception
                        fc._Assert(False, "保険者情報キャッシュ登録エラー(二重登録？) - " & mHokensyaJoho(j).保険者番号 & " " & mHokensyaJoho(j).保険者名 & vbCr & ex.Message)
                    End Try
                End If
            Next
        End If
        Debug.Print(Date.Now & ": 保険者情報キャッシュ End****** " & cntRec & "件")
    End Sub

    ''' <summary>
    ''' An empty or unknown number yields a new empty insurer rather than Nothing, and so does an
    ''' exception.
    ''' </summary>
    Public Function Get保険者情報(ByVal PK_保険者 As String) As cデータ_保険者
        Dim ret保険者 As cデータ_保険者
        Try
            ret保険者 = Nothing
            If "" = PK_保険者 OrElse mDicHokensya.TryGetValue(PK_保険者, ret保険者) = False Then
                ret保険者 = New cデータ_保険者
                If 0 < mDicHokensya.Count AndAlso "" <> PK_保険者 Then
                End If
            End If

            Return ret保険者
        Catch ex As Exception
            Debug.Print("Cash 保険者が存在しない - " & PK_保険者)
        End Try
        Return New cデータ_保険者
    End Function

    ''' <summary>
    ''' Linear scan for the insurer with the given update key. Returns its number, or an empty
    ''' string for an empty key or no match.
    ''' </summary>
    Public Function Get保険者コード_From更新キー(ByVal 更新キー As String) As String
        Dim cc As cデータ_保険者
        Try
            If 更新キー = "" Then Return ""
            For Each cc In mHokensyaJoho
                If cc Is Nothing Then Continue For
                If cc.更新キー = 更新キー Then
                    Return cc.保険者番号
                End If
            Next
        Catch ex As Exception
            Debug.Print("Cash 保険者が存在しない - " & 更新キー)
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' An empty or unknown code yields an empty staff record. The code admin, in any case, yields a
    ''' synthetic administrator with a new random update key on each call.
    ''' </summary>
    Public Function Get職員情報(ByVal PK_Key As String) As cデータ_ログイン
        Dim retSyokuin As cデータ_ログイン
        Try
            retSyokuin = Nothing
            If "" = PK_Key OrElse mDicSyokuin.TryGetValue(PK_Key, retSyokuin) = False Then
                retSyokuin = New cデータ_ログイン
                If LCase("admin") = LCase(PK_Key) Then
                    With retSyokuin
                        .Is権限_Admin = True
                        .IsYuko = True
                        .SyokuinCode = "admin"
                        .Sei = .SyokuinCode
                        .Password = .SyokuinCode
                        .更新キー = System.Guid.NewGuid.ToString
                    End With
                End If
            End If
            Return retSyokuin
        Catch ex As Exception
            Debug.Print("Cash 職員が存在しない - " & PK_Key)
        End Try
        Return New cデータ_ログイン
    End Function

    'キャッシュから有効な職員の一覧を返す。コンボボックス用
    Public Function Get職員_氏名リスト(ByVal isコードなし As Boolean, Optional ByVal isケアマネージャのみ As Boolean = False, Optional ByVal is無効も含む As Boolean = False) As cComboData()
        ' Builds combo items in cache order. The label is the optional code, then surname and
        ' given name; the value is the staff code.
        Dim retList(-1) As cComboData

        For i As Integer = 0 To UBound(mSyokuinJoho)
            If mSyokuinJoho(i) Is Nothing Then Continue For
            ' Keeps staff whose 居宅介護支援 service flag is the string "1".
            If isケアマネージャのみ Then
                '支援関連、ケアマネ一覧というより担当可能なケアマネージャの一覧なので、標準サービスに準拠
                If "1" <> mSyokuinJoho(i).GetTantoService(en.サービス種類.居宅介護支援) Then Continue For
            End If
            ' Inactive staff are dropped unless is無効も含む is set.
            If is無効も含む = False AndAlso mSyokuinJoho(i).IsYuko = False Then Continue For
            Dim crtSortKey As String = ""
            If isコードなし = False Then
                crtSortKey = crtSortKey & mSyokuinJoho(i).SyokuinCode & " "
            End If
            crtSortKey = crtSortKey & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei

            Dim crtData As cComboData
            crtData = New cComboData(crtSortKey, mSyokuinJoho(i).SyokuinCode)
            ' Grows the result by one element per accepted staff member.
            ReDim Preserve retList(UBound(retList) + 1)
            retList(UBound(retList)) = crtData
        Next
        Return retList
    End Function

    ''' <summary>
    ''' Same full/incremental pattern as the insurer loader, keyed by 職員コード. A change in validity or
    ''' SeiFurigana counts as a record-count change.
    ''' </summary>
    Public Sub Load職員情報(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)
        Dim i As Integer
        Dim cntRec As Integer
        Dim adoObj As cAdo
        Dim sql As String
        Dim sqlWhere As String
        Dim flgIsUpdCash As Boolean
        Dim modfiy As Boolean

        Dim updDateTime As DateTime
        Dim updKey As String
        Dim temp職員情報 As cデータ_ログイン

        flgIsUpdCash = False
        modfiy = False

        i = 0
        cntRec = 0
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        If isCompleteLoadSyokuin = False Then
            isComplete = True
            isCompleteLoadSyokuin = True
        End If

        If isComplete Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", False) & " [職員コード] Is Not Null"
        Else
            updDate = CDate(fc.d日付関係.西暦YMD(updDate))
            sqlWhere = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
        End If

        If PropIni.IsDebugVer4アピックスさま職員削除 Then
            Dim afDel As cAdo
            For Each afDel In New SelectUpdate("M_登録情報_職員", "[更新キー] = '00d52c47-d4f7-46cf-8443-39ca3b7e6984'", fc.AdoObj_Upd)
                afDel.Delete()
                afDel.Update()
                MsgBox("職員を削除完了")
            Next
        End If

        sql = String.Format("Select * From [{0}] {1}", "M_登録情報_職員", sqlWhere)
        adoObj.GetRs(sql)

        modfiy = False
        ' A full load stores at i before incrementing, so the array is zero-based, and trimming to
        ' i - 1 leaves it empty when no rows came back.
        If isComplete Then
            modfiy = True
            Dim 日付が未来 As Boolean = False
            i = 0
            ReDim mSyokuinJoho(i)
            Do While Not adoObj.EOF

                If i = UBound(mSyokuinJoho) Then ReDim Preserve mSyokuinJoho(i + NO_REALLOC_REC_CNT)

                updDateTime = adoObj.GetDate("レコード更新情報")
                If mSyokuinJohoDate < updDateTime Then
                    If fc.d日付関係.当日 < updDateTime Then
                        If 日付が未来 = False Then
                            fc._Assert(False, "[職員情報]当日より未来の更新データが見つかりました。 - " & updDateTime)
                            日付が未来 = True
                        End If
                    End If
                    mSyokuinJohoDate = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    mSyokuinJohoDate = updDateTime
                End If

                mSyokuinJoho(i) = New cデータ_ログイン
                mSyokuinJoho(i).LoadData_Ado(adoObj)
                i += 1
                adoObj.MoveNext()
            Loop
            ReDim Preserve mSyokuinJoho(i - 1)
            IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新_レコード増減あり
            cntRec = i
        Else
            Dim isReconfirmDialog As Boolean = False
            Dim mx As Integer
            Dim prg As cProgress = New cProgress
            While Not adoObj.EOF
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mSyokuinJohoDate < updDateTime Then
                    mSyokuinJohoDate = updDateTime
                End If
                updKey = adoObj.GetString("更新キー")
                For i = 0 To UBound(mSyokuinJoho)
                    If mSyokuinJoho(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = mSyokuinJoho(i).更新キー Then
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            modfiy = True
                            Debug.Print("職員Cash: " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & " を削除")
                            mSyokuinJoho(i) = Nothing
                            IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            Debug.Print("職員Cash: " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & " を変更")
                            temp職員情報 = New cデータ_ログイン

                            temp職員情報.LoadData_Ado(adoObj)

                            ' Validity or surname kana changes can reorder or hide staff in lists,
                            ' hence the stronger flag.
                            If temp職員情報.IsYuko <> mSyokuinJoho(i).IsYuko _
                                OrElse temp職員情報.SeiFurigana <> mSyokuinJoho(i).SeiFurigana Then IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新_レコード増減あり Else IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新あり
                            modfiy = True
                            mSyokuinJoho(i) = temp職員情報
                            mDicSyokuin.Item(temp職員情報.SyokuinCode) = temp職員情報
                        End If
                        Exit For
                    End If
                Next
                If i > UBound(mSyokuinJoho) Then            '追加データ処理
                    If adoObj.GetString("レコード削除情報") = "" Then
                        modfiy = True
                        ReDim Preserve mSyokuinJoho(i)
                        mSyokuinJoho(i) = New cデータ_ログイン
                        mSyokuinJoho(i).LoadData_Ado(adoObj)
                        Debug.Print("職員Cash: " & mSyokuinJoho(i).Sei & " " & mSyokuinJoho(i).Mei & " を追加")
                        IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新_レコード増減あり

                    End If
                End If
                adoObj.MoveNext()
                cntRec += 1
                If 50 < cntRec AndAlso Not isReconfirmDialog Then
                    isReconfirmDialog = True
                    mx = UBound(mSyokuinJoho)
                    prg = New cProgress
                    prg.SetMax(mx)
                    prg.Show("準備中です...", True)
                End If
                If isReconfirmDialog Then
                    prg.SetMessage(cntRec, "職員情報を更新中...(" & cntRec & "/" & mx & ")")
                End If
            End While
        End If

        ' The sort and dictionary rebuild run after any add, delete or replace, or after a full
        ' load.
        If modfiy Then


            Array.Sort(mSyokuinJoho, New cCashComparer(Of cデータ_ログイン)(en.ソート順.昇順))

            mDicSyokuin = New Dictionary(Of String, cデータ_ログイン)


            Dim blnInitWarn As Boolean
            blnInitWarn = False
            For j As Integer = 0 To mSyokuinJoho.Length - 1
                If mSyokuinJoho(j) Is Nothing Then
                Else
                    Try
                        mDicSyokuin.Add(mSyokuinJoho(j).SyokuinCode, mSyokuinJoho(j))
                    Catch ex As Exception
                        fc._Assert(False, "職員情報キャッシュ登録エラー(二重登録？) - " & mSyokuinJoho(j).SyokuinCode & " " & mSyokuinJoho(j).Sei & " " & mSyokuinJoho(j).Mei & vbCr & ex.Message)
                    End Try
                End If
            Next
        End If

        Debug.Print(Date.Now & ": 職員情報キャッシュ End****** " & cntRec & "件")
    End Sub

    ''' <summary>
    ''' Loads the user cache from the query built by cCashRiyosya.MakeSqlText. Full loads rebuild
    ''' mRiyosya and, after sorting, fill each user's related data through the
    ''' cCashRiyosya.LoadData_ routines. Incremental passes patch users by PK_利用者 and collect the
    ''' indices of changed or added users in riyosyaSqlInf. Only those users get their related data
    ''' reloaded.
    ''' </summary>
    Private Sub Load利用者情報(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)
        Dim i As Integer
        Dim ii利用者数 As Integer, is利用者あり As Boolean

        Dim sql As String
        Dim j_index As Integer
        Dim flgを読み直す As Boolean
        Dim KanriInfRiyosya As Integer

        Dim flgIsUpdCash As Boolean

        Dim adoObj As cAdo
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        If isCompleteLoadRiyosya = False Then
            isComplete = True
            isCompleteLoadRiyosya = True
        End If

        System.Diagnostics.Debug.Print(Date.Now & ": 利用者情報キャッシュ Start ******")

        Dim tempRiyosya As New cCashRiyosya
        Dim riyosyaSqlInf() As Integer

        Dim ret更新レコード数indexYousei As Integer
        sql = tempRiyosya.MakeSqlText(isComplete, updDate)
        adoObj.GetRs(sql)

        flgIsUpdCash = False
        Dim kanriNo As Integer = 0
        Dim rec As Integer

        ' Slot 0 is a placeholder, so UBound(riyosyaSqlInf) equals the number of users queued for
        ' related-data reloads.
        ReDim riyosyaSqlInf(0)

        If isComplete Then
            flgIsUpdCash = True
            Dim 日付が未来 As Boolean = False
            ' i is incremented before storing, so the first user goes to index 1 and slot 0 stays
            ' empty.
            i = 0
            ReDim mRiyosya(0)
            System.Diagnostics.Debug.Print("利用者Cashをクリア*************************")
            Do While Not adoObj.EOF
                If i = UBound(mRiyosya) Then ReDim Preserve mRiyosya(i + NO_REALLOC_REC_CNT)
                i = i + 1
                Dim updDateTime As DateTime
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mRiyosyaDate < updDateTime Then
                    If fc.d日付関係.当日 < updDateTime Then
                        If 日付が未来 = False Then
                            fc._Assert(False, "[利用者情報]当日より未来の更新データが見つかりました。 - " & updDateTime)
                            日付が未来 = True
                        End If
                    End If
                    mRiyosyaDate = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    mRiyosyaDate = updDateTime
                End If

                mRiyosya(i) = New cCashRiyosya
                mRiyosya(i).LoadData_Ado(adoObj)       '毎日毎回全件更新がかかっている。この処理最適化が必要--１時間ごとにタイマ処理から復活させる??
                If Mid(mRiyosya(i).PK_Key, 1, 2) = "KY" Then
                    kanriNo = fc.ToInt(Mid(mRiyosya(i).PK_Key, 3), False)
                    If ret更新レコード数indexYousei < kanriNo Then ret更新レコード数indexYousei = kanriNo
                End If
                adoObj.MoveNext()
                If i Mod 50 = 1 Then
                    System.Diagnostics.Debug.Print("☆★利用者情報読み込み=" & i)
                End If
            Loop
            ' Trims to the last filled index; with no rows a single empty slot 0 remains.
            ReDim Preserve mRiyosya(i)
            IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新_レコード増減あり
            ii利用者数 = i

        Else
            Dim isReconfirmDialog As Boolean = False
            Dim mx As Integer
            Dim prg As cProgress = New cProgress
            System.Diagnostics.Debug.Print("利用者Cash:指定時間=" & fc.d日付関係.西暦YMDHMS(updDate))
            ' Counts rows read, for the progress dialog and the closing debug line.
            ii利用者数 = 0
            Do While Not adoObj.EOF
                Dim updDateTime As DateTime
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mRiyosyaDate < updDateTime Then
                    System.Diagnostics.Debug.Print("前回の時間を更新:" & mRiyosyaDate & " → " & updDateTime)
                    mRiyosyaDate = updDateTime
                End If
                Dim updKey As String
                updKey = adoObj.GetString("PK_利用者")
                ' Starts at 1 to match the one-based layout.
                For i = 1 To UBound(mRiyosya)
                    If mRiyosya(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = mRiyosya(i).PK_Key Then
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            flgIsUpdCash = True
                            System.Diagnostics.Debug.Print("利用者Cash: " & mRiyosya(i).simei & " を削除 レコード削除情報=" & adoObj.GetString("レコード削除情報"))
                            mRiyosya(i) = Nothing
                            IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            System.Diagnostics.Debug.Print("利用者Cash: " & mRiyosya(i).simei & " を変更 レコード更新情報=" & updDateTime)
                            Dim temp利用者基本 As cCashRiyosya
                            temp利用者基本 = New cCashRiyosya

                            temp利用者基本.LoadData_Ado(adoObj)

                            ' Only a validity or kana change forces the re-sort. Other changes
                            ' leave flgIsUpdCash alone and rely on the in-place array and
                            ' dictionary update.
                            If temp利用者基本.IsYuko <> mRiyosya(i).IsYuko _
                                OrElse temp利用者基本.KanaSei <> mRiyosya(i).KanaSei Then
                                flgIsUpdCash = True
                                IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新_レコード増減あり
                            Else
                                IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新あり
                            End If

                            mRiyosya(i) = temp利用者基本
                            mDicRiyosya.Item(temp利用者基本.PK_Key) = temp利用者基本


                            ' Replaced users are queued by their current array position.
                            ReDim Preserve riyosyaSqlInf(UBound(riyosyaSqlInf) + 1)
                            riyosyaSqlInf(UBound(riyosyaSqlInf)) = i

                        End If
                        Exit For
                    End If
                Next
                ' An unknown key leaves i at UBound + 1; a non-deleted row is appended there and
                ' queued.
                If i > UBound(mRiyosya) Then          '追加データ処理
                    If adoObj.GetString("レコード削除情報") = "" Then
                        flgIsUpdCash = True
                        ReDim Preserve mRiyosya(i)
                        mRiyosya(i) = New cCashRiyosya
                        mRiyosya(i).LoadData_Ado(adoObj)
                        ReDim Preserve riyosyaSqlInf(UBound(riyosyaSqlInf) + 1)
                        riyosyaSqlInf(UBound(riyosyaSqlInf)) = i
                        System.Diagnostics.Debug.Print("利用者Cash: " & mRiyosya(i).simei & " を追加")
                        IsCash更新あり_利用者情報 = en.キャッシュ更新状態.更新_レコード増減あり
                    End If
                End If
                adoObj.MoveNext()
                ii利用者数 += 1
                If 50 < ii利用者数 AndAlso Not isReconfirmDialog Then
                    isReconfirmDialog = True
                    mx = UBound(mRiyosya)
                    prg = New cProgress
                    prg.SetMax(mx)
                    prg.Show("準備中です...", True)
                End If
                If isReconfirmDialog Then
                    prg.SetMessage(ii利用者数, "利用者情報を更新中...(" & ii利用者数 & "/" & mx & ")")
                End If
            Loop
            If isReconfirmDialog Then prg = Nothing
            System.Diagnostics.Debug.Print("mCash:LoadRiyosya():読み込み直す利用者数=" & UBound(riyosyaSqlInf))
            ' These loaders run before the re-sort below because riyosyaSqlInf holds positions in
            ' the unsorted array.
            If 0 < UBound(riyosyaSqlInf) Then

                ' Public expense and burden data are loaded once without a month and, when a list
                ' screen shows a reference month, again for that month.
                Dim today表示中月 As DateTime = f_Get表示中XXリスト_基準年月()

                cCashRiyosya.LoadData_Hiho(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_Kohi(adoObj, riyosyaSqlInf, mRiyosya, DateTime.MinValue)
                If Not mAdo.isNullDate(today表示中月) Then cCashRiyosya.LoadData_Kohi(adoObj, riyosyaSqlInf, mRiyosya, today表示中月)
                cCashRiyosya.LoadData_Futan(adoObj, riyosyaSqlInf, mRiyosya, DateTime.MinValue)
                If Not mAdo.isNullDate(today表示中月) Then cCashRiyosya.LoadData_Futan(adoObj, riyosyaSqlInf, mRiyosya, today表示中月)

                cCashRiyosya.LoadData_プランと実績状態(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_付帯サービスと担当者情報(adoObj, riyosyaSqlInf, mRiyosya)

                cCashRiyosya.LoadData_居宅療養管理指導計画書(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_提供書類(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_Hiho_Iryo(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_Kohi_Iryo(adoObj, riyosyaSqlInf, mRiyosya, DateTime.MinValue)
            End If
        End If

        ' The sort and dictionary rebuild happen for full loads and for incremental passes that
        ' added, removed or reordered users.
        If flgIsUpdCash Then

            Array.Sort(mRiyosya, New cCashComparer(Of cCashRiyosya)(en.ソート順.昇順))

            mDicRiyosya = New Dictionary(Of String, cCashRiyosya)

            For j As Integer = 0 To mRiyosya.Length - 1
                If mRiyosya(j) Is Nothing Then
                Else
                    Try
                        mDicRiyosya.Add(mRiyosya(j).PK_Key, mRiyosya(j))
                    Catch ex As Exception
                        fc._Assert(False, "利用者情報キャッシュ登録エラー(二重登録？) - " & mRiyosya(j).PK_Key & " " & mRiyosya(j).Sei & mRiyosya(j).Mei & vbCr & ex.Message)
                    End Try
                End If
            Next

            ' For a full load the related data is read after the sort, with riyosyaSqlInf still
            ' holding only its placeholder slot.
            If isComplete Then
                rec = cCashRiyosya.LoadData_Hiho(adoObj, riyosyaSqlInf, mRiyosya)
                If 0 < rec Then
                    KanriInfRiyosya = rec
                End If
                rec = cCashRiyosya.LoadData_Kohi(adoObj, riyosyaSqlInf, mRiyosya, DateTime.MinValue)
                rec = cCashRiyosya.LoadData_Futan(adoObj, riyosyaSqlInf, mRiyosya, DateTime.MinValue)
                rec = cCashRiyosya.LoadData_プランと実績状態(adoObj, riyosyaSqlInf, mRiyosya)        '非常に時間がかかっている。
                cCashRiyosya.LoadData_付帯サービスと担当者情報(adoObj, riyosyaSqlInf, mRiyosya)

                cCashRiyosya.LoadData_居宅療養管理指導計画書(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_提供書類(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_Hiho_Iryo(adoObj, riyosyaSqlInf, mRiyosya)
                cCashRiyosya.LoadData_Kohi_Iryo(adoObj, riyosyaSqlInf, mRiyosya, DateTime.MinValue)
            End If
        End If
        Debug.Print(Date.Now & ": 利用者情報キャッシュ End****** " & ii利用者数 & "件")
    End Sub

    ''' <summary>
    ''' Filters the cached users into a new one-based array; slot 0 is unused and the length is the
    ''' match count plus one. A user passes only when all filters match: validity, care-plan office,
    ''' kana group, staff ID and service type. TantosyaId "無効" selects inactive users; otherwise
    ''' inactive users pass only with isAlsoMuko. An empty staff ID or "無効" matches every staff
    ''' member.
    ''' </summary>
    Public Function GetRiyosyaGroup(ByVal isAlsoMuko As Boolean, ByVal JigyosyoNo43 As String, ByVal yomi As Integer, ByVal TantosyaId As String, ByVal TaisyoNengetu As DateTime, ByVal serviceType As Integer) As cCashRiyosya()
        Dim tmpRiyosyaGroup() As cCashRiyosya
        ' Sized to the whole cache first, then trimmed to the match count at the end.
        ReDim tmpRiyosyaGroup(UBound(mRiyosya))
        Dim ret As Integer
        Dim flg96日数限度 As Boolean, flgOnasi As Boolean, i As Integer
        Dim 要支援Txt As String, 事業所No43 As String

        ' ※TantosyaId = "" の場合、サービス提供期間のみで対象者を抽出
        ' TantosyaId = "無効" の場合、無効チェック=trueのものを抽出

        Dim yomiTxt As String
        yomiTxt = "ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝ"
        ' Groups 2 to 11 slice the kana string into rows of five characters, with group 9 taking
        ' three and group 11 the remainder. A yomi of 1 or less disables the filter. Example: yomi
        ' 3 keeps characters 6 to 10.
        If yomi = 2 Then yomiTxt = Mid(yomiTxt, 1, 5) Else If yomi = 3 Then yomiTxt = Mid(yomiTxt, 6, 5) Else If yomi = 4 Then yomiTxt = Mid(yomiTxt, 11, 5) Else If yomi = 5 Then yomiTxt = Mid(yomiTxt, 16, 5) Else If yomi = 6 Then yomiTxt = Mid(yomiTxt, 21, 5) Else If yomi = 7 Then yomiTxt = Mid(yomiTxt, 26, 5) Else If yomi = 8 Then yomiTxt = Mid(yomiTxt, 31, 5) Else If yomi = 9 Then yomiTxt = Mid(yomiTxt, 36, 3) Else If yomi = 10 Then yomiTxt = Mid(yomiTxt, 39, 5) Else If yomi = 11 Then yomiTxt = Mid(yomiTxt, 44)

        ret = 0

        Dim t As cCashHokensyo
        For i = 1 To UBound(mRiyosya)
            If mRiyosya(i) Is Nothing Then Continue For
            flgOnasi = False
            If mAdo.isNullDate(TaisyoNengetu) Then flgOnasi = True
            '日数限度の処理-------------------------------------------------
            要支援Txt = "" : 事業所No43 = ""
            ' The card valid at TaisyoNengetu is preferred; when there is none, the card valid at
            ' a far-future fixed date is used.
            t = mRiyosya(i).GetHokensyoInf(TaisyoNengetu, False, "")
            If t Is Nothing Then
                t = mRiyosya(i).GetHokensyoInf(New DateTime(2099, 12, 31), False, "")         '有効な保険がない場合の処理
            End If
            If Not t Is Nothing Then
                flgOnasi = True
                要支援Txt = t.Yokaigodo
                事業所No43 = t.SiteiJigyosyoNo43_Jno
            End If
            '------------------------------------------------------
            flg96日数限度 = False
            ' serviceType 1 keeps users who are not 要支援１ or 要支援２, 2 keeps only those users, and 0
            ' keeps everyone.
            If 要支援Txt = "要支援１" Or 要支援Txt = "要支援２" Then flg96日数限度 = True


            If (TantosyaId = "無効" And mRiyosya(i).IsYuko = False) Or (TantosyaId <> "無効" And (isAlsoMuko = True Or mRiyosya(i).IsYuko = True)) Then
                ' An empty JigyosyoNo43 matches every user; otherwise it must equal the care-plan
                ' office number on the chosen card.
                If JigyosyoNo43 = "" Or JigyosyoNo43 = 事業所No43 Then
                    ' The first character of the kana surname is converted to katakana and then to
                    ' half-width, so it can be found in the half-width group string.
                    If yomi <= 1 Or InStr(yomiTxt, Mid(StrConv(StrConv(Mid(mRiyosya(i).KanaSei, 1, 1), VbStrConv.Katakana), VbStrConv.Narrow), 1, 1)) > 0 Then
                        If TantosyaId = "" Or TantosyaId = "無効" Or TantosyaId = mRiyosya(i).TantosyaId Then
                            If serviceType = 0 _
                                Or (serviceType = 1 And flg96日数限度 = False) _
                                Or (serviceType = 2 And flg96日数限度 = True) Then
                                ret += 1
                                tmpRiyosyaGroup(ret) = mRiyosya(i)
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ReDim Preserve tmpRiyosyaGroup(ret)

        Return tmpRiyosyaGroup

    End Function

    ''' <summary>
    ''' Looks a user up by key; an empty or unknown key yields a fresh empty user. While the
    ''' dictionary is still empty the array is scanned instead. If anything throws, EmptyCashRiyosya
    ''' is returned.
    ''' </summary>
    Public Function Get利用者情報(ByVal FK_Riyosya As String) As cCashRiyosya
        Dim retRiyosya As cCashRiyosya
        Try
            retRiyosya = Nothing
            If "" = FK_Riyosya OrElse mDicRiyosya.TryGetValue(FK_Riyosya, retRiyosya) = False Then
                retRiyosya = New cCashRiyosya
                If "" <> FK_Riyosya AndAlso 0 = mDicRiyosya.Count Then
                    Dim r As cCashRiyosya
                    For Each r In mRiyosya
                        If r Is Nothing Then Continue For
                        If r.PK_Key = FK_Riyosya Then
                            retRiyosya = r
                            Exit For
                        End If
                    Next
                End If
            End If

            Return retRiyosya
        Catch ex As Exception
            Debug.Print("Cash 利用者が存在しない - " & FK_Riyosya)
        End Try
        Return EmptyCashRiyosya
    End Function

    ''' <summary>
    ''' Matches customer numbers ignoring case and surrounding spaces. The first active match is
    ''' returned at once; otherwise the last inactive match seen is returned, or EmptyCashRiyosya
    ''' when none matches.
    ''' </summary>
    Public Function Get利用者情報_利用者基本_顧客番号(ByVal i顧客番号 As String) As cCashRiyosya
        Dim ret利用者 As cCashRiyosya = EmptyCashRiyosya


        Dim cache As cCashRiyosya
        For Each kvp As KeyValuePair(Of String, cCashRiyosya) In mDicRiyosya
            cache = kvp.Value
            If Trim(UCase(cache.顧客番号)) = Trim(UCase(i顧客番号)) Then
                If cache.IsYuko = True Then
                    Return cache        '有効の場合は即採用
                Else
                    ret利用者 = cache            '無効の場合はかりに採用。ただし有効がみつかればそれに変わる
                End If
            End If
        Next
        Return ret利用者
    End Function

    ''' <summary>
    ''' Returns the key of the first user whose insurance card has the given insurer and insured
    ''' numbers. The card used is the one valid at siteiBi, or the far-future card when none is. An
    ''' empty result means no user matched.
    ''' </summary>
    Public Function GetRiyosyaKeyByHihoNo(ByVal HokensyaNo As String, ByVal HihoNo As String, Optional ByVal siteiBi As DateTime = Nothing) As String
        ' A null siteiBi is replaced by the same far-future date used as the fallback below.
        If mAdo.isNullDate(siteiBi) Then
            siteiBi = New DateTime(2099, 12, 31)
        Else

        End If
        Dim i As Integer
        Dim t As cCashHokensyo
        For i = 1 To UBound(mRiyosya)
            If mRiyosya(i) Is Nothing Then Continue For
            t = mRiyosya(i).GetHokensyoInf(siteiBi, False, "")
            If t Is Nothing Then
                t = mRiyosya(i).GetHokensyoInf(New DateTime(2099, 12, 31), False, "")         '有効な保険がない場合の処理
            End If
            If Not t Is Nothing Then
                If t.HokensyaNo = HokensyaNo And t.HihoNo = HihoNo Then
                    Return mRiyosya(i).PK_Key
                End If
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Reloads the holiday data and the holiday list ordered by date, then raises mHolidayDate to
    ''' the newest 最終更新日 in the list. The date is never lowered here.
    ''' </summary>
    Public Sub Load祝祭日情報()

        Holiday = New cデータ_祝祭日

        Holiday.LoadData(0, fc.__キャッシュ読込み専用_AdoObj)
        mHoliday = cデータ_基本.MakeList(Of cデータ_登録_祝祭日)("M_登録情報_祝祭日", "[更新キー] Is Not Null", "[年月日]", "")
        ' Skips the date scan when the list came back Nothing or empty.
        If mHoliday Is Nothing = False AndAlso 0 <= UBound(mHoliday) Then
            For Each t As cデータ_登録_祝祭日 In mHoliday
                If mHolidayDate < t.最終更新日 Then
                    mHolidayDate = t.最終更新日
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' An empty or unknown code yields an empty record. A miss while the cache holds entries is
    ''' passed to fc._Assert with a condition on whether the code is numeric.
    ''' </summary>
    Public Function Get保険外サービス情報(ByVal PK_Key As String) As cデータ_登録_保険外サービス
        Dim ret保険外サービス As cデータ_登録_保険外サービス
        Try
            ret保険外サービス = Nothing
            If "" = PK_Key OrElse mDicHokengaiService.TryGetValue(PK_Key, ret保険外サービス) = False Then
                ret保険外サービス = New cデータ_登録_保険外サービス
                If mDicHokengaiService.Count > 0 AndAlso "" <> PK_Key Then
                    fc._Assert(fc.s文字関係.Is数値(PK_Key, True, True), "保険外サービスが見つかりません。 - " & PK_Key)
                End If
            End If

            Return ret保険外サービス
        Catch ex As Exception
            Debug.Print("Cash 保険外サービスが存在しない - " & PK_Key)
        End Try
        Return New cデータ_登録_保険外サービス
    End Function

    ''' <summary>
    ''' Linear scan returning the charge code of the service with the given update key, or an empty
    ''' string.
    ''' </summary>
    Public Function Get保険外サービスコード_From更新キー(ByVal 更新キー As String) As String
        Dim cc As cデータ_登録_保険外サービス
        Try
            If 更新キー = "" Then Return ""
            For Each cc In mHokengaiService
                If cc Is Nothing Then Continue For
                If cc.更新キー = 更新キー Then
                    Return cc.課金コード
                End If
            Next
        Catch ex As Exception
            Debug.Print("Cash 保険外サービスが存在しない - " & 更新キー)
        End Try
        Return ""
    End Function

    '保険外サービス
    Public Sub Load保険外サービス情報(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)

        ' Same full/incremental pattern as the insurer loader, keyed by 課金コード and tracked by
        ' mKakinJohoDate. A change in validity or 名称カナ counts as a record-count change.
        Dim i As Integer
        Dim cntRec As Integer
        Dim adoObj As cAdo
        Dim sql As String
        Dim sqlWhere As String
        Dim flgIsUpdCash As Boolean
        Dim modfiy As Boolean

        Dim updDateTime As DateTime
        Dim updKey As String
        Dim temp保険外サービス As cデータ_登録_保険外サービス
        flgIsUpdCash = False
        modfiy = False

        i = 0
        cntRec = 0
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        ' First call is forced to a full load, as in the other loaders.
        If isCompleteLoadHokengaiService = False Then
            isComplete = True
            isCompleteLoadHokengaiService = True
        End If


        If isComplete Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", False) & " [課金コード] Is Not Null"
        Else
            updDate = CDate(fc.d日付関係.西暦YMD(updDate))
            sqlWhere = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
        End If

        sql = String.Format("Select * From [{0}] {1}", "M_登録情報_保険外サービス", sqlWhere)
        adoObj.GetRs(sql)

        modfiy = False
        If isComplete Then
            modfiy = True

            Dim 日付が未来 As Boolean = False

            i = 0
            ReDim mHokengaiService(0)
            Do While Not adoObj.EOF

                If i = UBound(mHokengaiService) Then ReDim Preserve mHokengaiService(i + NO_REALLOC_REC_CNT)

                updDateTime = adoObj.GetDate("レコード更新情報")
                If mKakinJohoDate < updDateTime Then
                    If fc.d日付関係.当日 < updDateTime Then
                        If 日付が未来 = False Then
                            fc._Assert(False, "[保険外サービス]当日より未来の更新データが見つかりました。 - " & updDateTime)
                            日付が未来 = True
                        End If
                    End If
                    mKakinJohoDate = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    mKakinJohoDate = updDateTime
                End If

                mHokengaiService(i) = New cデータ_登録_保険外サービス
                mHokengaiService(i).LoadData_Ado(adoObj)
                i += 1
                adoObj.MoveNext()
            Loop
            ReDim Preserve mHokengaiService(i - 1)
            IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新_レコード増減あり
            cntRec = i
        Else
            Dim isReconfirmDialog As Boolean = False
            Dim mx As Integer
            Dim prg As cProgress = New cProgress
            While Not adoObj.EOF
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mKakinJohoDate < updDateTime Then
                    mKakinJohoDate = updDateTime
                End If
                updKey = adoObj.GetString("更新キー")
                For i = 0 To UBound(mHokengaiService)
                    If mHokengaiService(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = mHokengaiService(i).更新キー Then
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            modfiy = True
                            Debug.Print("保険外サービスCash: " & mHokengaiService(i).課金名称 & " を削除")
                            mHokengaiService(i) = Nothing
                            IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            Debug.Print("保険外サービスCash: " & mHokengaiService(i).課金名称 & " を変更")
                            temp保険外サービス = New cデータ_登録_保険外サービス


                            temp保険外サービス.LoadData_Ado(adoObj)

                            ' Validity or kana changes can move the service in lists, hence the
                            ' stronger flag.
                            If temp保険外サービス.有効フラグ <> mHokengaiService(i).有効フラグ _
                                OrElse temp保険外サービス.名称カナ <> mHokengaiService(i).名称カナ Then IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新_レコード増減あり Else IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新あり
                            modfiy = True
                            mHokengaiService(i) = temp保険外サービス
                            mDicHokengaiService.Item(temp保険外サービス.課金コード) = temp保険外サービス

                        End If
                        Exit For
                    End If
                Next
                If i > UBound(mHokengaiService) Then            '追加データ処理
                    If adoObj.GetString("レコード削除情報") = "" Then
                        modfiy = True
                        ReDim Preserve mHokengaiService(i)
                        mHokengaiService(i) = New cデータ_登録_保険外サービス
                        mHokengaiService(i).LoadData_Ado(adoObj)
                        Debug.Print("保険外サービスCash: " & mHokengaiService(i).課金名称 & " を追加")
                        IsCash更新あり_課金情報 = en.キャッシュ更新状態.更新_レコード増減あり

                    End If
                End If
                adoObj.MoveNext()
                cntRec += 1
                If 50 < cntRec AndAlso Not isReconfirmDialog Then
                    isReconfirmDialog = True
                    mx = UBound(mHokengaiService)

                    prg = New cProgress
                    prg.SetMax(mx)
                    prg.Show("準備中です...", True)
                End If
                If isReconfirmDialog Then
                    prg.SetMessage(cntRec, "保険外サービスを更新中...(" & cntRec & "/" & mx & ")")
                End If
            End While
        End If

        If modfiy Then


            Array.Sort(mHokengaiService, New cCashComparer(Of cデータ_登録_保険外サービス)(en.ソート順.昇順))

            mDicHokengaiService = New Dictionary(Of String, cデータ_登録_保険外サービス)


            Dim blnInitWarn As Boolean
            blnInitWarn = False
            For j As Integer = 0 To mHokengaiService.Length - 1
                If mHokengaiService(j) Is Nothing Then
                Else
                    Try
                        mDicHokengaiService.Add(mHokengaiService(j).課金コード, mHokengaiService(j))
                    Catch ex As Exception
                        fc._Assert(False, "保険外サービスキャッシュ登録エラー(二重登録？) - " & mHokengaiService(j).課金コード & " " & mHokengaiService(j).課金名称 & vbCr & ex.Message)
                    End Try
                End If
            Next
        End If


        Debug.Print(Date.Now & ": 保険外サービスキャッシュ End****** " & cntRec & "件")
    End Sub

    ''' <summary>
    ''' Keyed by 登録コード. An empty or unknown code yields a new empty record, as does an exception.
    ''' </summary>
    Public Function Get用具貸与情報(ByVal PK_Key As String) As cデータ_登録_用具貸与
        Dim ret初期データ As cデータ_登録_用具貸与
        Try
            ret初期データ = Nothing
            If "" = PK_Key OrElse mDic用具貸与.TryGetValue(PK_Key, ret初期データ) = False Then
                ret初期データ = New cデータ_登録_用具貸与
                If mDic用具貸与.Count > 0 AndAlso "" <> PK_Key Then
                End If
            End If

            Return ret初期データ
        Catch ex As Exception
            Debug.Print("Cash 福祉用具データが存在しない - " & PK_Key)
        End Try
        Return New cデータ_登録_用具貸与
    End Function


    ''' <summary>
    ''' Same full/incremental pattern, keyed by 登録コード from M_登録情報_福祉用具. A replacement that keeps
    ''' validity and 商品名_カナ does not set modfiy here. In that case the array keeps its order and
    ''' only the dictionary entry is swapped.
    ''' </summary>
    Public Sub Load福祉用具貸与マスター(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)
        Dim i As Integer
        Dim cntRec As Integer
        Dim adoObj As cAdo
        Dim sql As String
        Dim sqlWhere As String
        Dim flgIsUpdCash As Boolean
        Dim modfiy As Boolean

        Dim updDateTime As DateTime
        Dim updKey As String
        Dim temp用具貸与 As cデータ_登録_用具貸与

        flgIsUpdCash = False
        modfiy = False

        i = 0
        cntRec = 0
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        If isCompleteLoad用具貸与 = False Then
            isComplete = True
            isCompleteLoad用具貸与 = True
        End If


        If isComplete Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", False) & " [登録コード] Is Not Null"
        Else
            updDate = CDate(fc.d日付関係.西暦YMD(updDate))
            sqlWhere = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
        End If

        sql = String.Format("Select * From [{0}] {1}", "M_登録情報_福祉用具", sqlWhere)
        adoObj.GetRs(sql)

        If isComplete Then
            modfiy = True
            Dim 日付が未来 As Boolean = False
            i = 0
            ReDim m用具貸与List(0)
            Do While Not adoObj.EOF
                If i = UBound(m用具貸与List) Then ReDim Preserve m用具貸与List(i + NO_REALLOC_REC_CNT)

                updDateTime = adoObj.GetDate("レコード更新情報")
                If m用具貸与Date < updDateTime Then
                    If fc.d日付関係.当日 < updDateTime Then
                        If 日付が未来 = False Then
                            fc._Assert(False, "[福祉用具]当日より未来の更新データが見つかりました。 - " & updDateTime)
                            日付が未来 = True
                        End If
                    End If
                    m用具貸与Date = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    m用具貸与Date = updDateTime
                End If

                m用具貸与List(i) = New cデータ_登録_用具貸与

                m用具貸与List(i).LoadData_Ado(adoObj)
                i += 1
                adoObj.MoveNext()
            Loop
            ReDim Preserve m用具貸与List(i - 1)
            IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新_レコード増減あり
            cntRec = i
        Else
            Dim isReconfirmDialog As Boolean = False
            Dim mx As Integer
            Dim prg As cProgress = New cProgress
            While Not adoObj.EOF
                updDateTime = adoObj.GetDate("レコード更新情報")
                If m用具貸与Date < updDateTime Then
                    m用具貸与Date = updDateTime
                End If
                updKey = adoObj.GetString("更新キー")
                For i = 0 To UBound(m用具貸与List)
                    If m用具貸与List(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = m用具貸与List(i).更新キー Then
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            modfiy = True
                            Debug.Print("用具貸与ListCash: " & m用具貸与List(i).商品名 & " を削除")
                            m用具貸与List(i) = Nothing
                            IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            Debug.Print("用具貸与ListCash: " & m用具貸与List(i).商品名 & " を変更")
                            temp用具貸与 = New cデータ_登録_用具貸与

                            temp用具貸与.LoadData_Ado(adoObj)

                            ' Only a validity or kana change triggers the re-sort below.
                            If temp用具貸与.有効フラグ <> m用具貸与List(i).有効フラグ _
                                OrElse temp用具貸与.商品名_カナ <> m用具貸与List(i).商品名_カナ Then
                                modfiy = True
                                IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新_レコード増減あり
                            Else
                                IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新あり
                            End If
                            m用具貸与List(i) = temp用具貸与
                            mDic用具貸与.Item(temp用具貸与.登録コード) = temp用具貸与
                        End If
                        Exit For
                    End If
                Next
                If i > UBound(m用具貸与List) Then           '追加データ処理
                    If adoObj.GetString("レコード削除情報") = "" Then
                        modfiy = True

                        ReDim Preserve m用具貸与List(i)
                        m用具貸与List(i) = New cデータ_登録_用具貸与
                        m用具貸与List(i).LoadData_Ado(adoObj)
                        Debug.Print("福祉用具貸与マスターCash: " & m用具貸与List(i).商品名 & " を追加")
                        IsCash更新あり_用具貸与 = en.キャッシュ更新状態.更新_レコード増減あり

                    End If
                End If
                adoObj.MoveNext()
                cntRec += 1
                If 50 < cntRec AndAlso Not isReconfirmDialog Then
                    isReconfirmDialog = True
                    mx = UBound(m用具貸与List)
                    prg = New cProgress
                    prg.SetMax(mx)
                    prg.Show("準備中です...", True)
                End If
                If isReconfirmDialog Then
                    prg.SetMessage(cntRec, "用具貸与Listを更新中...(" & cntRec & "/" & mx & ")")
                End If
            End While
        End If
        If modfiy Then

            Array.Sort(m用具貸与List, New cCashComparer(Of cデータ_登録_用具貸与)(en.ソート順.昇順))

            mDic用具貸与 = New Dictionary(Of String, cデータ_登録_用具貸与)


            Dim blnInitWarn As Boolean
            blnInitWarn = False
            For j As Integer = 0 To m用具貸与List.Length - 1
                If m用具貸与List(j) Is Nothing Then
                Else
                    Try
                        mDic用具貸与.Add(m用具貸与List(j).登録コード, m用具貸与List(j))
                    Catch ex As Exception
                        fc._Assert(False, "福祉用具貸与マスターキャッシュ登録エラー(二重登録？) - " & m用具貸与List(j).登録コード & " " & m用具貸与List(j).商品名 & vbCr & ex.Message)
                    End Try
                End If
            Next
        End If
        Debug.Print(Date.Now & ": 福祉用具貸与マスターキャッシュ End****** " & cntRec & "件")
    End Sub

    ''' <summary>
    ''' Reloads initial values, fills defaults for empty settings, reapplies the office-derived
    ''' values, and takes mSyokitiDate from the record.
    ''' </summary>
    Public Sub Load初期値情報()
        m初期値情報 = New cデータ_登録_初期値情報

        With m初期値情報
            .LoadDataキャッシュ専用()

            ' A read count of zero, or one that Null2Int turns into zero, becomes 30.
            If 0 = mAdo.Null2Int(.介護経過記録読込み件数) Then
                .介護経過記録読込み件数 = 30
            End If

            If "" = .食事_おやつ Then .食事_おやつ = "午後のみ"
            ' Each vital sign gets both bounds only when its lower bound is empty; an empty upper
            ' bound with a lower bound present is kept as it is.
            If "" = .バイタル_初期値_血圧_適正下限値 Then .バイタル_初期値_血圧_適正下限値 = "100" : .バイタル_初期値_血圧_適正上限値 = "150"
            If "" = .バイタル_初期値_呼吸_適正下限値 Then .バイタル_初期値_呼吸_適正下限値 = "20" : .バイタル_初期値_呼吸_適正上限値 = "40"
            If "" = .バイタル_初期値_酸素_適正下限値 Then .バイタル_初期値_酸素_適正下限値 = "96" : .バイタル_初期値_酸素_適正上限値 = "99"
            If "" = .バイタル_初期値_体温_適正下限値 Then .バイタル_初期値_体温_適正下限値 = "36.0" : .バイタル_初期値_体温_適正上限値 = "37.0"
            If "" = .バイタル_初期値_脈拍_適正下限値 Then .バイタル_初期値_脈拍_適正下限値 = "60" : .バイタル_初期値_脈拍_適正上限値 = "80"
            If "" = .バイタル_初期値_血圧低_適正下限値 Then .バイタル_初期値_血圧低_適正下限値 = "50" : .バイタル_初期値_血圧低_適正上限値 = "100"

            ' Runs after the defaults, so office settings can override them.
            .Set事業所情報から初期値情報の再設定()
            mSyokitiDate = .最終更新日
        End With
    End Sub

    ''' <summary>
    ''' Reads every monthly add/subtract event row in full, growing the array 1000 slots at a time
    ''' and trimming it to the rows read. No rows gives an empty array. mJissekiJisyoDate is only
    ''' ever raised here.
    ''' </summary>
    Public Sub Load実績事象()

        Dim cInf As New cデータ_実績事象
        Dim i As Integer, isAom As cAdo
        isAom = fc.__キャッシュ読込み専用_AdoObj
        isAom.GetRs_SelectAll("T_実績管理_月単位_加減算情報", "", "")

        ReDim mJissekiJisyo(-1)
        Dim recIndex As Integer = -1

        If isAom.EOF Then
        Else
            ' Starting at 1000 slots means most tables are read without further growth.
            ReDim mJissekiJisyo(1000)
            Do While Not isAom.EOF
                recIndex += 1
                If recIndex > UBound(mJissekiJisyo) Then ReDim Preserve mJissekiJisyo(recIndex + 1000)
                Dim updDateTime As DateTime
                updDateTime = isAom.GetDate("レコード更新情報")
                If mJissekiJisyoDate < updDateTime Then
                    mJissekiJisyoDate = updDateTime
                End If

                mJissekiJisyo(recIndex) = New cデータ_実績事象
                mJissekiJisyo(recIndex).LoadData_Ado(isAom)

                isAom.MoveNext()
            Loop

            ReDim Preserve mJissekiJisyo(recIndex)

        End If
    End Sub

    '*********************************************************************************
    '機能：    請求管理取得
    '引数：
    '戻値：なし
    '*********************************************************************************
    Public Sub GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(ByVal iYmd As DateTime, ByVal iSyurui As Integer, ByRef oService As String)
        ' Returns, for the first event whose Japanese-era year-month equals iYmd's and whose entry
        ' for iSyurui is non-empty, that entry; otherwise an empty string.
        oService = ""
        Dim i As Integer
        For i = 0 To mJissekiJisyo.Length - 1
            If mJissekiJisyo(i) Is Nothing Then Continue For
            If fc.d日付関係.和暦YM(mJissekiJisyo(i).TaisyoBi, False) = fc.d日付関係.和暦YM(iYmd, False) Then
                If mJissekiJisyo(i).GetTaisyoService(iSyurui) <> "" Then
                    oService = mJissekiJisyo(i).GetTaisyoService(iSyurui)
                    Exit For
                End If
            End If
        Next

    End Sub


    '*********************************************************************************
    '機能：    特定加算取得
    '*********************************************************************************
    Public Function GetJissekiJisyo_Inf_11_特定事業所加算(ByVal iYmd As DateTime) As String
        ' Defaults to "0.不明". It takes the event text of the first event in iYmd's month that
        ' names kind 11 and has non-empty text.
        Dim ret特定加算 As String = "0.不明"
        Dim i As Integer
        For i = 0 To mJissekiJisyo.Length - 1
            If mJissekiJisyo(i) Is Nothing Then Continue For
            If fc.d日付関係.和暦YM(mJissekiJisyo(i).TaisyoBi, False) = fc.d日付関係.和暦YM(iYmd, False) Then
                If mJissekiJisyo(i).GetTaisyoService(11) <> "" AndAlso "" <> mJissekiJisyo(i).Jisyo Then
                    ret特定加算 = mJissekiJisyo(i).Jisyo
                    Exit For
                End If
            End If
        Next

        Return ret特定加算
    End Function


    ''' <summary>
    ''' Finds the event covering iYmd for a service kind and returns the field chosen by reqType.
    ''' Events are matched after converting a preventive kind to its home-care kind, while per-kind
    ''' fields are read with the original kind. An event covers its TaisyoBi month, or, when 対象終了日
    ''' is set, from the start of that end date's month through 23:59:59 on it. Example: an event
    ''' dated the 10th with no end date covers the 1st through 23:59:59 on the month's last day.
    ''' </summary>
    Private Function getJissekiJisyo_Inf_Sub(ByVal reqType As en事象_タイプ, ByVal iSyurui As Integer, ByVal is年月指定 As Boolean, ByVal iYmd As DateTime) As String
        Dim zSyurui As Integer
        zSyurui = c請求_基本.Get予防To居宅_サービス種類(iSyurui)
        Dim ret既定ValueForCase_ない As String = "1.なし"

        '-------------------------------
        Dim i As Integer
        Dim tuStart As DateTime       '対象期間の開始
        Dim tuEnd As DateTime         '期間の終了

        For i = 0 To mJissekiJisyo.Length - 1
            If mJissekiJisyo(i) Is Nothing Then Continue For

            If "" = mJissekiJisyo(i).TaisyoService(zSyurui) Then Continue For

            tuStart = fc.d日付関係.月初(mJissekiJisyo(i).TaisyoBi)
            tuEnd = fc.d日付関係.月末_最終時間(tuStart)
            ' With is年月指定 only events that carry an end date are considered.
            If is年月指定 AndAlso mAdo.isNullDate(mJissekiJisyo(i).対象終了日) Then Continue For
            If mAdo.isNullDate(mJissekiJisyo(i).対象終了日) = False Then
                tuStart = fc.d日付関係.月初(mJissekiJisyo(i).対象終了日)
                tuEnd = mJissekiJisyo(i).対象終了日
            End If
            ' The end is pushed to the last second of its day, so a time of day on iYmd still
            ' falls inside.
            tuEnd = CType(fc.d日付関係.西暦YMD(tuEnd) & " 23:59:59", DateTime)

            ' The first covering event in array order decides the result.
            If tuStart <= iYmd AndAlso iYmd <= tuEnd Then
                If reqType = en事象_タイプ.職員欠員情報 Then
                    Return mJissekiJisyo(i).Jisyo
                Else
                    ' An empty strengthening entry for the kind gives "1.なし", an empty
                    ' mountain-area entry gives "1.非該当", and staff vacancy returns the event text
                    ' as stored.
                    If reqType = en事象_タイプ.サービス提供体制強化情報 Then
                        If "" = mJissekiJisyo(i).サービス提供体制強化(iSyurui) Then
                            Return "1.なし"
                        Else
                            Return mJissekiJisyo(i).サービス提供体制強化(iSyurui)
                        End If
                    Else
                        If reqType = en事象_タイプ.中山間事業所情報 Then
                            If "" = mJissekiJisyo(i).中山間事業所(iSyurui) Then
                                Return "1.非該当"
                            Else
                                Return mJissekiJisyo(i).中山間事業所(iSyurui)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' With no covering event each type returns its own "0." default, distinct from the "1."
        ' value returned when an event covers the date but its field is empty.
        If reqType = en事象_タイプ.サービス提供体制強化情報 Then
            Return "0.不明"
        Else
            If reqType = en事象_タイプ.中山間事業所情報 Then
                Return "0.非該当"
            Else
                If reqType = en事象_タイプ.職員欠員情報 Then
                    Return "0.未設定"
                Else
                    Return ret既定ValueForCase_ない
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Each of the three public wrappers fixes reqType for getJissekiJisyo_Inf_Sub and passes the
    ''' rest through.
    ''' </summary>
    Public Function GetJissekiJisyo_Inf_職員欠員(ByVal iSyurui As Integer, ByVal is年月指定 As Boolean, ByVal iYmd As DateTime) As String
        Return getJissekiJisyo_Inf_Sub(en事象_タイプ.職員欠員情報, iSyurui, is年月指定, iYmd)
    End Function

    Public Function GetJissekiJisyo_Inf_サービス提供体制強化(ByVal iSyurui As Integer, ByVal is年月指定 As Boolean, ByVal iYmd As DateTime) As String
        Return getJissekiJisyo_Inf_Sub(en事象_タイプ.サービス提供体制強化情報, iSyurui, is年月指定, iYmd)
    End Function

    Public Function GetJissekiJisyo_Inf_中山間事業所(ByVal iSyurui As Integer, ByVal is年月指定 As Boolean, ByVal iYmd As DateTime) As String
        Return getJissekiJisyo_Inf_Sub(en事象_タイプ.中山間事業所情報, iSyurui, is年月指定, iYmd)
    End Function


    '*********************************************************************************
    '機能：銀行・支店情報の読み込み
    '引数：
    '戻値：
    '*********************************************************************************
    Public Sub Load銀行情報()
        ' Branches are read only when at least one bank exists; otherwise SitenJoho is emptied
        ' too. Both arrays grow 100 slots at a time and are trimmed to the rows
        ' read.
        Dim adoObj As cAdo
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        adoObj.GetRs(String.Format(mAdo.AdoMakeSqlSelectAll("銀行マスタTBL", "", True), New Object() {}))
        If adoObj.EOF Then
            ReDim BankJoho(-1)
            ReDim SitenJoho(-1)
        Else
            ReDim BankJoho(100)
            Dim i As Integer
            If adoObj.EOF Then
            Else
                Do While Not adoObj.EOF
                    BankJoho(i) = New cCashBank
                    With BankJoho(i)
                        .FK_銀行コード = adoObj.GetString("PK_銀行コード")
                        .銀行コード = adoObj.GetString("銀行コード")
                        .銀行名 = adoObj.GetString("銀行名")
                    End With
                    i = CInt(i) + 1
                    If i > UBound(BankJoho) Then ReDim Preserve BankJoho(i + 100)
                    adoObj.MoveNext()
                Loop
                ReDim Preserve BankJoho(i - 1)
            End If

            adoObj.GetRs(String.Format(mAdo.AdoMakeSqlSelectAll("支店マスタTBL", "", True), New Object() {}))
            If adoObj.EOF Then
                ReDim SitenJoho(-1)
            Else
                ReDim SitenJoho(100)
                i = 0
                If adoObj.EOF Then
                Else
                    Do While Not adoObj.EOF
                        SitenJoho(i) = New cCashSiten
                        With SitenJoho(i)
                            .PK_支店コード = adoObj.GetString("PK_支店コード")
                            .支店コード = adoObj.GetString("支店コード")
                            .支店名 = adoObj.GetString("支店名")
                            .BankInf = New cCashBank
                            .BankInf.FK_銀行コード = adoObj.GetString("FK_銀行コード")

                            ' Each branch gets its bank code and name copied from BankJoho by
                            ' matching FK_銀行コード; with no match those fields are left unset.
                            Dim k As cCashBank
                            For Each k In BankJoho
                                If k.FK_銀行コード = .BankInf.FK_銀行コード Then
                                    .BankInf.銀行コード = k.銀行コード
                                    .BankInf.銀行名 = k.銀行名
                                    Exit For
                                End If
                            Next
                        End With
                        i = CInt(i) + 1
                        If i > UBound(SitenJoho) Then ReDim Preserve SitenJoho(i + 100)
                        adoObj.MoveNext()
                    Loop
                    ReDim Preserve SitenJoho(i - 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The code "0000" stands for cash and returns that name without a lookup. An empty or unknown
    ''' code leaves both outputs empty.
    ''' </summary>
    Public Sub GetBank_Mei(ByVal iFK_BankCode As String, ByRef oBankCode As String, ByRef oBankMei As String)
        oBankCode = "" : oBankMei = ""
        If iFK_BankCode = "" Then Exit Sub
        If iFK_BankCode = "0000" Then
            oBankCode = "0000" : oBankMei = "現金"
        Else
            Dim b As cCashBank
            For Each b In BankJoho
                If b.FK_銀行コード = iFK_BankCode Then
                    oBankCode = b.銀行コード : oBankMei = b.銀行名
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same as GetBank_Mei, but matched on the bank code rather than the bank key.
    ''' </summary>
    Public Sub GetBank_Mei_ByBankCode(ByVal iBankCode As String, ByRef oBankMei As String)
        oBankMei = ""
        If iBankCode = "" Then Exit Sub
        If iBankCode = "0000" Then
            oBankMei = "現金"
        Else
            Dim b As cCashBank
            For Each b In BankJoho
                If b.銀行コード = iBankCode Then
                    oBankMei = b.銀行名
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Cash gives branch code "000". With no branch key only the bank name is looked up; with one,
    ''' the bank name, branch name and branch code come from the matching SitenJoho entry.
    ''' </summary>
    Public Sub GetBankSiten_Mei(ByVal iFK_BankCode As String, ByVal iPK_SitenCode As String, ByRef oBankMei As String, ByRef oSitenMei As String, ByRef oSitenCode As String)
        oBankMei = "" : oSitenMei = "" : oSitenCode = ""

        If iFK_BankCode = "0000" Then
            oBankMei = "現金" : oSitenCode = "000"
        Else

            If iPK_SitenCode = "" Then
                Dim iBankCode As String = ""
                GetBank_Mei(iFK_BankCode, iBankCode, oBankMei)
            Else
                Dim s As cCashSiten
                For Each s In SitenJoho
                    If s.PK_支店コード = iPK_SitenCode Then
                        oBankMei = s.BankInf.銀行名 : oSitenMei = s.支店名 : oSitenCode = s.支店コード
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matches on branch code alone, and iFK_BankCode only selects the cash case, so the first
    ''' branch with that code in any bank wins. An empty branch code returns nothing, even for cash.
    ''' </summary>
    Public Sub GetBankSiten_MeiBySitenCode(ByVal iFK_BankCode As String, ByVal iSitenCode As String, ByRef oBankCode As String, ByRef oBankMei As String, ByRef oSitenMei As String)
        oBankCode = "" : oBankMei = "" : oSitenMei = ""
        If iSitenCode = "" Then Exit Sub
        If iFK_BankCode = "0000" Then
            oBankCode = "0000" : oBankMei = "現金"
        Else
            Dim s As cCashSiten
            For Each s In SitenJoho
                If s.支店コード = iSitenCode Then
                    oBankCode = s.BankInf.銀行コード : oBankMei = s.BankInf.銀行名 : oSitenMei = s.支店名
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes a new user stamp to K_管理情報 and sets mRiyosyaDate one second before it, so the next
    ''' reload treats users as changed. It then copies the user's far-future insurance numbers and
    ''' care-plan office number into M_利用者_個人, and restarts the main form's timer unless told not
    ''' to. Example: a stamp of 10:00:05 sets the cache to 10:00:04, which isUpdate sees as older.
    ''' </summary>
    Public Sub Update管理情報_利用者基本(ByVal adoObj As cAdo, ByVal PK_Key As String, Optional ByVal isタイマー起動しない As Boolean = False)
        Dim riyo As cCashRiyosya, hihoInf As cCashHokensyo
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("利用者_基本_更新日", updTime)
        adoObj.Update()
        mRiyosyaDate = DateAdd(DateInterval.Second, -1, updTime)

        ' Reads the cached user before any reload, so the copied card data is what the cache holds
        ' at this moment.
        riyo = Get利用者情報(PK_Key)
        hihoInf = riyo.GetHokensyoInf(New DateTime(2099, 12, 31), False, "")

        ' Quotes in the key are doubled before it is placed in the SQL literal; no user row means
        ' nothing is copied.
        adoObj.GetRs_Update("M_利用者_個人", "[PK_利用者] = '" & Replace(PK_Key, "'", "''") & "'")
        If Not adoObj.EOF Then
            adoObj.SetString("保険者番号", hihoInf.HokensyaNo)
            adoObj.SetString("被保険者番号", hihoInf.HihoNo)
            adoObj.SetString("居宅介護支援事業者_番号", hihoInf.SiteiJigyosyoNo43_Jno)
            adoObj.Update()
        End If

        ' The timer restart lets the refresh run soon rather than at the next regular tick.
        If Not isタイマー起動しない Then
            Call Run.メインフレームForm.RefreshTimer()
        End If

    End Sub

    ''' <summary>
    ''' Same stamp pattern for staff. The Update管理情報_ routines that follow differ only in the column
    ''' written and the cached date moved.
    ''' </summary>
    Public Sub Update管理情報_職員情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("職員情報_更新日", updTime)
        adoObj.Update()
        mSyokuinJohoDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_事業所情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("サービス事業所情報_更新日", updTime)
        adoObj.Update()
        mJigyosyoJohoDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_保険者情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("保険者情報_更新日", updTime)
        adoObj.Update()
        mHokensyaJohoDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_自社情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("自社情報_更新日", updTime)
        adoObj.Update()
        mJisyaJohoDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_実績事象(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("実績事象_更新日", updTime)
        adoObj.Update()
        mJissekiJisyoDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_祝祭日情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("祝祭日_更新日", updTime)
        adoObj.Update()
        mHolidayDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_初期値情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("初期値情報_更新日", updTime)
        adoObj.Update()
        mSyokitiDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_課金情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("課金情報_更新日", updTime)
        adoObj.Update()
        mKakinJohoDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    ''' <summary>
    ''' Writes the 有料サービス情報 stamp without moving any cached date.
    ''' </summary>
    Public Sub Update管理情報_有料サービス情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("有料サービス情報_更新日", updTime)
        adoObj.Update()
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    Public Sub Update管理情報_用具貸与情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("用具貸与_更新日", updTime)
        adoObj.Update()
        m用具貸与Date = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    ''' <summary>
    ''' Same full/incremental pattern, keyed by コード from M_登録情報_部屋. Replacing a room always counts
    ''' as 更新あり and does not set modfiy, so only adds, deletes and full loads re-sort.
    ''' </summary>
    Public Sub Load部屋情報(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)
        Dim i As Integer
        Dim cntRec As Integer
        Dim adoObj As cAdo
        Dim sql As String
        Dim sqlWhere As String
        Dim flgIsUpdCash As Boolean
        Dim modfiy As Boolean

        Dim updDateTime As DateTime
        Dim updKey As String
        Dim temp部屋情報 As cデータ_NewType_登録_部屋情報

        flgIsUpdCash = False
        modfiy = False

        i = 0
        cntRec = 0
        adoObj = fc.__キャッシュ読込み専用_AdoObj

        If isCompleteLoadRoom = False Then
            isComplete = True
            isCompleteLoadRoom = True
        End If


        If isComplete Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", False) & " [更新キー] Is Not Null"
        Else
            updDate = CDate(fc.d日付関係.西暦YMD(updDate))
            sqlWhere = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
        End If

        sql = String.Format("Select * From [{0}] {1}", "M_登録情報_部屋", sqlWhere)
        adoObj.GetRs(sql)

        If isComplete Then
            modfiy = True
            Dim 日付が未来 As Boolean = False
            i = 0
            ReDim mRoom(0)
            Do While Not adoObj.EOF
                If i = UBound(mRoom) Then ReDim Preserve mRoom(i + NO_REALLOC_REC_CNT)

                updDateTime = adoObj.GetDate("レコード更新情報")
                If mRoomDate < updDateTime Then
                    If fc.d日付関係.当日 < updDateTime Then
                        If 日付が未来 = False Then
                            fc._Assert(False, "[部屋情報]当日より未来の更新データが見つかりました。 - " & updDateTime)
                            日付が未来 = True
                        End If
                    End If
                    mRoomDate = fc.d日付関係.当日        '未来の場合、今日を設定
                Else
                    mRoomDate = updDateTime
                End If

                mRoom(i) = New cデータ_NewType_登録_部屋情報

                mRoom(i).LoadData_Ado(adoObj)
                i += 1
                adoObj.MoveNext()
            Loop
            ReDim Preserve mRoom(i - 1)
            IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新_レコード増減あり
            cntRec = i
        Else
            Dim isReconfirmDialog As Boolean = False
            Dim mx As Integer
            Dim prg As cProgress = New cProgress
            While Not adoObj.EOF
                updDateTime = adoObj.GetDate("レコード更新情報")
                If mRoomDate < updDateTime Then
                    mRoomDate = updDateTime
                End If
                updKey = adoObj.GetString("更新キー")
                For i = 0 To UBound(mRoom)
                    If mRoom(i) Is Nothing Then
                        Continue For
                    End If
                    If updKey = mRoom(i).更新キー Then
                        If adoObj.GetString("レコード削除情報") <> "" Then
                            modfiy = True
                            Debug.Print("部屋情報Cash: " & mRoom(i).部屋名称 & " を削除")
                            mRoom(i) = Nothing
                            IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新_レコード増減あり
                        Else
                            Debug.Print("部屋情報Cash: " & mRoom(i).部屋名称 & " を変更")
                            temp部屋情報 = New cデータ_NewType_登録_部屋情報

                            temp部屋情報.LoadData_Ado(adoObj)


                            IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新あり
                            mRoom(i) = temp部屋情報
                            mDicRoom.Item(temp部屋情報.コード) = temp部屋情報
                        End If
                        Exit For
                    End If
                Next
                If i > UBound(mRoom) Then           '追加データ処理
                    If adoObj.GetString("レコード削除情報") = "" Then
                        modfiy = True
                        ReDim Preserve mRoom(i)
                        mRoom(i) = New cデータ_NewType_登録_部屋情報
                        mRoom(i).LoadData_Ado(adoObj)
                        Debug.Print("部屋情報Cash: " & mRoom(i).部屋名称 & " を追加")
                        IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新_レコード増減あり

                    End If
                End If
                adoObj.MoveNext()
                cntRec += 1
                If 50 < cntRec AndAlso Not isReconfirmDialog Then
                    isReconfirmDialog = True
                    mx = UBound(mRoom)
                    prg = New cProgress
                    prg.SetMax(mx)
                    prg.Show("準備中です...", True)
                End If
                If isReconfirmDialog Then
                    prg.SetMessage(cntRec, "部屋情報を更新中...(" & cntRec & "/" & mx & ")")
                End If
            End While
        End If

        If modfiy Then


            Array.Sort(mRoom, New cCashComparer(Of cデータ_NewType_登録_部屋情報)(en.ソート順.昇順))

            mDicRoom = New Dictionary(Of String, cデータ_NewType_登録_部屋情報)


            Dim blnInitWarn As Boolean
            blnInitWarn = False
            For j As Integer = 0 To mRoom.Length - 1
                If mRoom(j) Is Nothing Then
                Else
                    Try
                        mDicRoom.Add(mRoom(j).コード, mRoom(j))
                    Catch ex As Exception
                        fc._Assert(False, "部屋情報キャッシュ登録エラー(二重登録？) - " & mRoom(j).コード & " " & mRoom(j).部屋名称 & vbCr & ex.Message)
                    End Try
                End If
            Next
        End If


        Debug.Print(Date.Now & ": 部屋情報キャッシュ End****** " & cntRec & "件")
    End Sub


    ''' <summary>
    ''' Linear scan returning the room code for the given update key, or an empty string.
    ''' </summary>
    Public Function Get部屋情報コード_From更新キー(ByVal 更新キー As String) As String
        Dim cc As cデータ_NewType_登録_部屋情報
        Try
            If 更新キー = "" Then Return ""
            For Each cc In mRoom
                If cc Is Nothing Then Continue For
                If cc.更新キー = 更新キー Then
                    Return cc.コード
                End If
            Next
        Catch ex As Exception
            Debug.Print("Cash 部屋情報が存在しない - " & 更新キー)
        End Try
        Return ""
    End Function


    ''' <summary>
    ''' Looks a room up by the part of PK_Key before ".", cut with fc.s文字関係.Mid_指定文字直前まで. An empty
    ''' or unknown key yields an empty room, reported through fc._Assert when the cache is not
    ''' empty. The found room's default member is then indexed with the full key, and an empty
    ''' result from it also yields an empty room.
    ''' </summary>
    Public Function Get部屋情報(ByVal PK_Key As String) As cデータ_NewType_登録_部屋情報
        Try
            Dim retSyokuin As cデータ_NewType_登録_部屋情報
            Dim key As String
            Dim db As cAdo
            retSyokuin = Nothing
            key = fc.s文字関係.Mid_指定文字直前まで(PK_Key, ".")
            If False Then
                If 0 < InStr(PK_Key, ".") Then
                    retSyokuin = New cデータ_NewType_登録_部屋情報
                    Dim val As String
                    For Each db In New SelectAll("M_登録情報_部屋", "[コード] = '" & fc.s文字関係.Mid_指定文字直前まで(PK_Key, ".") & "'", "", Nothing)
                        val = db.GetString("ベッド区分" & Mid(PK_Key, InStr(PK_Key, ".") + 1))
                        If "" <> val Then
                            With retSyokuin
                                .コード = db.GetString("コード")
                                .部屋名称 = db.GetString("部屋名称")
                                .ベッド区分1 = db.GetString("ベッド区分1")
                                .ベッド区分2 = db.GetString("ベッド区分2")
                                .ベッド区分3 = db.GetString("ベッド区分3")
                                .ベッド区分4 = db.GetString("ベッド区分4")
                                .備考 = db.GetString("備考")
                            End With
                        End If
                        Exit For
                    Next
                    Return retSyokuin
                End If
            Else
                '"" = PK_Key がとおる場合がある
            End If

            If "" = key OrElse mDicRoom.TryGetValue(key, retSyokuin) = False Then
                retSyokuin = New cデータ_NewType_登録_部屋情報
                If 0 < mDicRoom.Count AndAlso "" <> key Then
                    fc._Assert(fc.s文字関係.Is数値(key, True, True), "部屋情報が見つかりません。 - " & PK_Key)
                End If
            End If
            If "" = retSyokuin(PK_Key) Then retSyokuin = New cデータ_NewType_登録_部屋情報

            Return retSyokuin
        Catch ex As Exception
            Debug.Print("Cash 部屋情報が存在しない - " & PK_Key)
        End Try
        Return New cデータ_NewType_登録_部屋情報
    End Function

    ''' <summary>
    ''' Same stamp pattern for rooms; reloadCashData_V4 picks the change up on the next pass.
    ''' </summary>
    Public Sub Update管理情報_部屋情報(ByVal adoObj As cAdo)
        Dim updTime As DateTime
        updTime = adoObj.GetObjDate(True)

        adoObj.GetRs_Update("K_管理情報", "")
        adoObj.SetDate("部屋情報_更新日", updTime)
        adoObj.Update()
        mRoomDate = DateAdd(DateInterval.Second, -1, updTime)
        Call Run.メインフレームForm.RefreshTimer()
    End Sub

    ''' <summary>
    ''' Returns the reference month shown on the first open list form whose month combo is visible,
    ''' checking the user, staff and insurer forms in that order. The insurer form yields the
    ''' out-of-insurance list's month. Otherwise the default DateTime is returned, which Load利用者情報
    ''' checks with mAdo.isNullDate before its month-specific loads.
    ''' </summary>
    Public Function f_Get表示中XXリスト_基準年月() As DateTime
        Dim ret As DateTime

        ret = Nothing
        If Not Run.利用者リストForm Is Nothing AndAlso Run.利用者リストForm.cmb基準年月.Visible Then
            ret = m利用者リスト.RiyosyaListOptionNengetu
        ElseIf Not Run.職員リストForm Is Nothing AndAlso Run.職員リストForm.cmb基準年月.Visible Then
            ret = m職員リスト.SyokuinListOptionNengetu
        ElseIf Not Run.保険者リストForm Is Nothing AndAlso Run.保険者リストForm.cmb基準年月.Visible Then
            ret = m保険外サービスリスト.HokengaiListOptionNengetu
        End If

        Return ret

    End Function


End Module
