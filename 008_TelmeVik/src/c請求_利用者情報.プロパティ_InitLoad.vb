' Loads one service user's billing data for a single month and lets callers clone it and build
' print sort keys. InitLoad must run once on a fresh instance. It first fills the user's cached
' details, then loadDB reads the weekly care-plan text, the plan and actual monthly data, the
' schedules and the unit records, as selected by the load option. After that it builds the per-day
' start/end, bathing and training records, each held in arrays indexed by day of month 0 to 31.
' The start/end records must be built first, because bathing and training records are kept only on
' days that have them. The two f_Set月間スケジュール functions later write those daily records back into a
' monthly schedule list.
Option Strict Off
Option Explicit On


Imports JigyoSyo = TelmeVik.cCashJigyosyo
Imports Riyosya = TelmeVik.cCashRiyosya
Imports Hokeninfo = TelmeVik.cCashHokenInfo
Imports ConvList = System.Collections.Generic.List(Of Short)

Imports TelmeVik.fc

Partial Public Class c請求_利用者情報

    Public Isサービス提供証明書印刷中 As Boolean
    ''' <summary>
    ''' Set at the end of loadDB from the database server's clock (GetDate()), so the value comes
    ''' from the same clock as the stored rows rather than the local machine's.
    ''' </summary>
    Public DB読み込み更新チェック用時間 As Date
    Public 利用者請求書_お支払い方法 As String
    Public Is利用者請求書_金額が０円 As Boolean
    Public 制度改正直前の短期入所利用_日数 As Integer
    Public Is中山間地域に居住 As Boolean
    Public 住所 As String
    Public ケアマネージャ_氏名 As String
    Public ケアマネージャ_専門員番号 As String
    Public 提供票実績報告用_担当者名 As String
    Public 給付管理_作成区分 As String
    Public Is保険証期限切れ As Boolean
    ''' <summary>
    ''' The first day of the billing month; loadDB and the daily record loaders derive their
    ''' year-month filter from this value, so it must be set before InitLoad reads anything.
    ''' </summary>
    Public 請求年月_月初 As Date
    Public 請求年月_月末 As Date
    Public 試算時の指定_要介護度 As String
    Public サービス開始年月日 As Date
    Public サービス終了年月日 As Date
    Public 実績報告送信票印刷用_計画単位数 As Integer
    Public 実績報告送信票印刷用_実績単位数 As Integer
    Public 予定_月間スケジュールリスト As List(Of c請求_基本)
    Public 実績_月間スケジュールリスト As List(Of c請求_基本)
    Public 予定_提供票リスト As List(Of c請求_基本)
    Public 実績_提供票リスト As List(Of c請求_基本)
    Public 予定_別表リスト As List(Of c請求_基本)
    Public 実績_別表リスト As List(Of c請求_基本)
    Public 表示印刷用_提供票リスト As List(Of 提供票_予定と実績_マージ後の１行)

    ''' <summary>
    ''' Shared cache of the fields that Clone copies, filled lazily from mClassPool on the first
    ''' Clone call and reused by every later call.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}

    Public Event Notify合計行作成完了 As Notify合計行作成完了EventHandler

    ''' <summary>
    ''' Declared with Shadows rather than Overrides, so this text appears only when the call is made
    ''' through a c請求_利用者情報 reference; a call through Object still uses the base ToString.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim result As String = ""
        result = result & fc.d日付関係.和暦YM(Me.請求年月_月初, False) & " " & Me.氏名 & " 支払=" & Me.利用者請求書_お支払い方法
        Return result
    End Function

    ''' <summary>
    ''' Builds a text key for ordering print output. With name order the key is the adjusted
    ''' furigana followed by "#insurer_insured", for example "K#123456_0000000001". With number
    ''' order it is "123456_0000000001#K". Both center-first orders prefix the month-end support
    ''' center office number and "$".
    ''' </summary>
    Public Function Get利用提供票印刷時ソートキー(ByVal iソート順 As en.印刷_ソート順) As String
        Dim result As String = ""

        If iソート順 = en.印刷_ソート順.氏名順 OrElse iソート順 = en.印刷_ソート順.包括支援センター優先_氏名順 Then
            result = cCashComparer(Of Riyosya).f_Adjustソート用_姓名(Me.氏名_フリガナ)
            If Me.保険証情報 IsNot Nothing Then
                result = result & "#" & Me.保険証情報.保険者番号 & "_" & Me.保険証情報.被保険者番号
            End If
        Else
            ' Without insurance-card information the number-order key stays empty, because both
            ' the number part and the name part are skipped; all such users therefore sort
            ' together.
            If Me.保険証情報 IsNot Nothing Then result = Me.保険証情報.保険者番号 & "_" & Me.保険証情報.被保険者番号
            If Me.保険証情報 IsNot Nothing Then result = result & "#" & cCashComparer(Of Riyosya).f_Adjustソート用_姓名(Me.氏名_フリガナ)
        End If

        If iソート順 = en.印刷_ソート順.包括支援センター優先_氏名順 OrElse iソート順 = en.印刷_ソート順.包括支援センター優先_被保険者番号順 Then
            ' The center prefix is added only when insurance-card information exists; otherwise
            ' the key keeps its plain form and is compared against prefixed keys as is.
            If Me.保険証情報 IsNot Nothing Then result = Me.保険証情報.月末の包括支援センター_事業所番号 & "$" & result
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns the actual list while the active tab is 実績管理 or 請求, and the plan list on any other
    ''' tab, so callers get the right side without checking Run.MajorNo themselves.
    ''' </summary>
    Public ReadOnly Property _p予定または実績_月間DBデータ_リスト() As List(Of c月間DB_データ)
        Get
            If Run.MajorNo = en.タブボタン_番号.実績管理 OrElse Run.MajorNo = en.タブボタン_番号.請求 Then
                Return Me.DB月間実績_リスト
            Else
                Return Me.DB月間プラン_リスト
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same tab rule as the list property above, applied to the monthly unit information object.
    ''' </summary>
    Public ReadOnly Property _p予定または実績_月単位情報DBデータ() As c請求_月単位情報
        Get
            If Run.MajorNo = en.タブボタン_番号.実績管理 OrElse Run.MajorNo = en.タブボタン_番号.請求 Then
                Return Me.DB月単位情報_実績
            Else
                Return Me.DB月単位情報_プラン
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates a new instance with the same calculation mode and copies every cached field value
    ''' through reflection. Reference-type fields such as the lists end up shared between the
    ''' original and the clone, because only the references are copied.
    ''' </summary>
    Public Shared Function Clone(ByRef orgInstance As c請求_利用者情報) As c請求_利用者情報

        Dim result As New c請求_利用者情報(orgInstance._p請求計算方式)
        Dim objType As Type

        ' An empty field array (UBound of -1) means the cache has not been filled yet.
        If UBound(mPublicFieldList) < 0 Then
            objType = result.GetType
            mPublicFieldList = mClassPool.GetClassPool(objType)
        End If

        For Each orgObject As Reflection.FieldInfo In mPublicFieldList 'オブジェクトのフィールドについてループ
            With orgObject
                .SetValue(result, .GetValue(orgInstance))
            End With
        Next

        Return result

    End Function


    ''' <summary>
    ''' Loads everything for one user and month. The asserts require an instance whose user key is
    ''' still empty on entry and that the key has been set once the cached user information is
    ''' loaded. The initialization option decides which database tables loadDB reads.
    ''' </summary>
    Public Sub InitLoad(ByVal iKey_利用者 As String, ByVal i対象年月日 As Date _
                              , ByVal i初期化オプション As en.請求_初期DB読込み_オプション _
                             , Optional ByVal is保険証なしメッセージ表示 As Boolean = True)

        _Assert(FK_利用者 = "", "請求_初期化処理：データが未初期化")


        Me.Set利用者情報_Cash(iKey_利用者, i対象年月日, is保険証なしメッセージ表示)

        _Assert(FK_利用者 <> "", "請求_初期化処理：利用者データ読込み不可 - " & iKey_利用者)

        Select Case i初期化オプション
            ' With this option no plan or actual data is read, but the per-day record lists below
            ' are still built.
            Case en.請求_初期DB読込み_オプション.何も読み込まない
            Case Else
                Me.loadDB(i初期化オプション, 保険証情報.Is自社の利用者)
        End Select

        Dim adoObj As cAdo = fc.AdoObj_Seq
        ' The connection switches from AdoObj_Seq to AdoObj_Upd while cAdo.Isロック中 is set; loadDB
        ' makes the same choice for its own queries.
        If cAdo.Isロック中 Then adoObj = fc.AdoObj_Upd

        ' Must come first: the bathing and training loaders read DBサービス開始終了_記録ListOfリスト to decide
        ' which days keep records.
        Me.s_Makeサービス開始終了記録(adoObj)
        Me.s_Make入浴介助記録(adoObj)
        Me.s_Make機能訓練記録(adoObj)


    End Sub

    ''' <summary>
    ''' Fills the weekly plan, monthly plan and actual lists and the unit lists from the database.
    ''' The option picks both the blocks that run and whether rows marked '試算' are the only ones
    ''' read or are excluded.
    ''' </summary>
    Private Sub loadDB(ByVal i初期化オプション As en.請求_初期DB読込み_オプション, ByVal is自社の利用者 As Boolean)

        Dim cash利用者 As Riyosya = mCashManager.Get利用者情報(Me.FK_利用者)

        '-------------------------------------------------------------------------
        '実績".試算"データ無視
        '-------------------------------------------------------------------------
        Dim 実績_状態 As String = " <> '試算'"
        ' Both trial options read only '試算' rows; every other option reads all rows except those.
        If i初期化オプション = en.請求_初期DB読込み_オプション.試算の全てのデータ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.試算のプランのみ Then
            実績_状態 = " = '試算'"
        End If
        Dim i対象年月 As Integer = fc.d日付関係.西暦YM_Int(Me.請求年月_月初)

        Dim adoObj As cAdo = fc.AdoObj_Seq
        If cAdo.Isロック中 Then adoObj = fc.AdoObj_Upd

        ' The care-plan text block runs for these four options, including プランの初期化直後, which does
        ' not load the plan schedules below.
        If i初期化オプション = en.請求_初期DB読込み_オプション.計画書のみ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.試算の全てのデータ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.プランの初期化直後 _
            Then

            '-------------------------------------------------
            'Block-Start
            '週間計画表01-基本のゴミをトル---Start
            '-------------------------------------------------
            Me.DB週間計画書_活動状況リスト = New String(47) {}    ' 0-47密接なる関連

            Dim sTbl名_計画書基本 As String = "T_サービス計画_居宅_計画書1"
            Dim s計画キー As String = "FK_計画_基準"

            Dim sTbl名_週間計画表01_基本 As String = "T_サービス計画_居宅_週間計画表_01基本"
            Dim sTbl名_週間計画表02_スケジュール As String = "T_サービス計画_居宅_週間計画表_02スケジュール"
            ' Preventive-care users read a different set of tables, and their base table is keyed
            ' by PK_計画_基準 instead of FK_計画_基準.
            If Me.保険証情報.Is予防 Then
                '予防--------------------------------------------------
                sTbl名_計画書基本 = "T_サービス計画_予防_基本情報1"
                s計画キー = "PK_計画_基準"

                sTbl名_週間計画表01_基本 = "T_サービス計画_予防_週間計画表01_基本"
                sTbl名_週間計画表02_スケジュール = "T_サービス計画_予防_週間計画表02_スケジュール"
                '----------------------------------------------------
            End If
            '----------------------------------------------------
            '計画書基本

            Dim Select計画書基本 As String _
                = "Select MAX([{3}]) As [MAX_NO] From [{0}] {1} [FK_利用者] = '{2}'"
            Dim sSql As String
            ' Picks the highest plan key for this user; quotes in the user key are doubled so the
            ' literal stays intact.
            sSql = String.Format(Select計画書基本 _
                                    , sTbl名_計画書基本, mAdo.AdoMakeSqlWhere("", False) _
                                    , Replace(Me.FK_利用者, "'", "''"), s計画キー)
            adoObj.GetRs(sSql)

            If adoObj.EOF = False Then
                Dim I計画基準_PK As Integer = adoObj.GetInt("MAX_NO")

                ' The left join returns one row per live schedule row, or a single row with empty
                ' schedule columns when there are none, so the base row repeats for each schedule.
                Dim Select週間計画表 As String _
                    = "Select * From [{0}] K3 " _
                        & "Left Outer Join [{1}] W On W.[レコード削除情報] Is Null And W.[FK_計画_基準] = K3.[FK_計画_基準] " _
                        & "{2} K3.[FK_計画_基準] = '{3}'"

                sSql = String.Format(Select週間計画表 _
                                    , sTbl名_週間計画表01_基本 _
                                    , sTbl名_週間計画表02_スケジュール _
                                    , mAdo.AdoMakeSqlWhere("K3", False) _
                                    , I計画基準_PK)
                adoObj.GetRs(sSql)
                If adoObj.EOF = False Then
                    Dim f計画書生成済み As Boolean = False
                    Do Until adoObj.EOF
                        Dim DBデータ As New c週間DB_計画書
                        DBデータ.LoadData_Ado(adoObj)
                        Me.DB週間計画書_リスト.Add(DBデータ)

                        ' The activity text is the same on every joined row, so it is split and
                        ' stored only from the first row.
                        If f計画書生成済み = False Then
                            Dim s計画書stringするため直置き As String
                            Dim vSelect() As String '改行文字で分割された値

                            s計画書stringするため直置き = adoObj.GetDecodeString("主な日常生活上の活動")
                            vSelect = Split(s計画書stringするため直置き, vbCr)
                            ' Resized to upper bound 47 so the loop can read indices 0 to 47 even
                            ' when the text has fewer lines.
                            vSelect = fc.s文字関係.RedimPreserve(vSelect, 47)
                            For i As Integer = 0 To 47
                                If i < 40 Then
                                    DB週間計画書_活動状況リスト(i + 8) = vSelect(i)
                                Else
                                    DB週間計画書_活動状況リスト(i - 40) = vSelect(i)
                                End If
                            Next
                            f計画書生成済み = True

                        End If

                        adoObj.MoveNext()
                    Loop

                End If

            End If '計画書基本の'データ有無判断
        End If

        '-------------------------------------------------
        'Blcok-End
        '週間計画表01-基本のゴミをトル---End
        '-------------------------------------------------

        Call m認証.Get新認証番号(Me.認証サービス種類)

        '-------------------------------------------------
        'Blcok-Start
        '月間プラン／実績を読み込む ------------------------ Start
        '-------------------------------------------------
        Dim 月単位情報_PK_XXメイン As String = ""


        '-------------------------------------------------
        '予定・M_月単位情報 読み込む ------------------------ Start
        '-------------------------------------------------

        If i初期化オプション = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.試算の全てのデータ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.暫定または確定のプランのみ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.試算のプランのみ _
            Then
            Dim SelectMonthly As String

            SelectMonthly = "[FK_利用者] = '" & Replace(Me.FK_利用者, "'", "''") & "'" _
                                    & " And [ケアプラン_対象年月] = '" & i対象年月 & "'" _
                                    & " And [ケアプラン_状態] " & 実績_状態 _
                                    & ""
            ' Plan monthly information for this user, month and state filter. Its PK is stored
            ' below, and the weekly, monthly and unit plan loads run only when a row was found.
            adoObj.GetRs_SelectAll("T_予定管理_月単位情報", SelectMonthly, "")
            If adoObj.EOF = False Then
                Me.DB月単位情報_プラン.LoadData_Ado(adoObj, en.プランまたは実績.プラン)
                月単位情報_PK_XXメイン = Me.DB月単位情報_プラン.PK_XXメイン

                ' The care manager is taken from the plan only when a staff code is present and
                ' the specialist number parses to a positive integer; otherwise the existing
                ' values are kept.
                If "" <> Me.DB月単位情報_プラン.ケアプラン_担当者コード _
                    AndAlso 0 < fc.ToInt(Me.DB月単位情報_プラン.ケアプラン_専門員番号, False) Then

                    Me.ケアマネージャ_専門員番号 = Me.DB月単位情報_プラン.ケアプラン_専門員番号
                    Me.ケアマネージャ_氏名 = Me.DB月単位情報_プラン.ケアプラン_担当者名
                End If

            End If

        End If

        If "" <> 月単位情報_PK_XXメイン Then

            Dim sSelect週間スケジューﾙ As String
            sSelect週間スケジューﾙ = c週間DB_データ.MakeSQL_週間スケジュール(Me.FK_利用者, i対象年月, 実績_状態)
            adoObj.GetRs(sSelect週間スケジューﾙ)

            Do Until adoObj.EOF

                Dim DBデータ As New c週間DB_データ
                DBデータ.LoadData_Ado(adoObj)
                DBデータ._対象年月 = i対象年月
                ' Rows missing any of the service type, provider, user or plan key are dropped
                ' before their service code is recalculated.
                If "" <> DBデータ.対象_サービス種類 _
                    AndAlso "" <> DBデータ.FK_サービス事業所 _
                    AndAlso "" <> DBデータ.FK_利用者 _
                    AndAlso "" <> DBデータ.FK_プラン_メイン Then

                    DBデータ.Setサービスコード再計算(Me.DB月単位情報_プラン, cash利用者, False)

                    ' In the debug display mode or in 居宅支援 mode every row is kept. Otherwise a row
                    ' is kept only if the provider is one of the own providers for that service
                    ' type and the type is marked true in 認証サービス種類.
                    If PropIni.IsDebug提供モード_他社スケジュール表示 OrElse fc.Is居宅支援モード Then
                        'テスト用
                        Me.DB週間プラン_リスト.Add(DBデータ)
                    Else
                        '本番
                        If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(DBデータ.対象_サービス種類, False), DBデータ.FK_サービス事業所) Then
                            If Me.認証サービス種類(fc.ToInt(DBデータ.対象_サービス種類, False)) = True Then
                                Me.DB週間プラン_リスト.Add(DBデータ)
                            End If

                        End If
                    End If
                End If
                adoObj.MoveNext()
            Loop

            ' Runs on the finished list, because the unification applies across all rows of the
            ' month and not to one row at a time.
            c週間DB_データ.Set中山間XX加算_月内統一(Me.DB週間プラン_リスト)

            Dim strVal As String
            Dim SortVal As Integer
            sSelect週間スケジューﾙ = c月間DB_データ.MakeSQL_月間スケジュール("T_予定管理_居宅月間" _
                                           , Me.FK_利用者 _
                                           , i対象年月, 実績_状態)

            strVal = fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
            strVal = Mid(strVal, 9, 2) & Mid(strVal, 12, 2) _
                        & Mid(strVal, 15, 2) & Mid(strVal, 18, 2)

            SortVal = fc.ToInt(strVal, False)
            '戻り時間処理のため↑

            adoObj.GetRs(sSelect週間スケジューﾙ)
            Do Until adoObj.EOF
                SortVal = SortVal + 1

                Dim DBデータ As New c月間DB_データ
                DBデータ.LoadData_Ado(adoObj, en.プランまたは実績.プラン)
                If "" <> DBデータ.対象_サービス種類 _
                    AndAlso "" <> DBデータ.FK_サービス事業所 _
                    AndAlso "" <> DBデータ.FK_利用者 _
                    AndAlso "" <> DBデータ.FK_XXメイン Then

                    DBデータ.Setサービスコード再計算(Me.DB月単位情報_プラン, cash利用者)

                    If PropIni.IsDebug提供モード_他社スケジュール表示 OrElse fc.Is居宅支援モード Then
                        'テスト用
                        Me.DB月間プラン_リスト.Add(DBデータ)
                    Else
                        '本番
                        If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(DBデータ.対象_サービス種類, False), DBデータ.FK_サービス事業所) Then
                            If Me.認証サービス種類(fc.ToInt(DBデータ.対象_サービス種類, False)) = True Then
                                Me.DB月間プラン_リスト.Add(DBデータ)
                            End If

                        End If
                    End If
                End If
                adoObj.MoveNext()
            Loop

            c月間DB_データ.Set中山間XX加算_月内統一(Me.DB月間プラン_リスト)

            ' Daily-split information is built from the filtered plan list, so rows dropped above
            ' do not take part in it.
            Me.Make初期_日割情報(Me.DB月間プラン_リスト, Me.DB月単位情報_プラン)

            Me.DB月単位情報_プラン.s_Set旧バージョンの医療訪問看護減算の日割情報()


            '単位数管理------------------------------------------------------

            sSelect週間スケジューﾙ = c単位数管理DB_データ.MakeSQL_単位数管理データ("T_予定管理_単位数管理" _
                                 , Me.FK_利用者, i対象年月, 実績_状態)

            adoObj.GetRs(sSelect週間スケジューﾙ)

            Do Until adoObj.EOF
                ' Created with empty arguments and then filled from the current record; the same
                ' own-provider and certification filter as for the schedules decides whether it is
                ' kept.
                Dim DBデータ As New c単位数管理DB_データ("", "", Date.MinValue, "", "")
                DBデータ.LoadData_Ado(adoObj, Me.DB月単位情報_プラン, is自社の利用者)

                If PropIni.IsDebug提供モード_他社スケジュール表示 OrElse fc.Is居宅支援モード Then
                    'テスト用
                    Me.DB単位数管理プラン_リスト.Add(DBデータ)
                Else
                    '本番
                    If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(DBデータ.サービス種類コード, False), DBデータ.FK_サービス提供事業所番号) Then
                        If Me.認証サービス種類(fc.ToInt(DBデータ.サービス種類コード, False)) = True Then
                            Me.DB単位数管理プラン_リスト.Add(DBデータ)
                        End If

                    End If
                End If
                adoObj.MoveNext()
            Loop

        End If

        Dim 月単位情報_PK_XXメイン実績 As String = ""

        ' Actual data is read only for the two non-trial options that include actuals; trial
        ' options never load actuals.
        If i初期化オプション = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ _
            OrElse i初期化オプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ _
            Then

            Dim SelectMonthly As String

            SelectMonthly = "[FK_利用者] = '" & Replace(Me.FK_利用者, "'", "''") & "'" _
                                    & " And [実績_対象年月] = '" & i対象年月 & "'" _
                                    & " And [実績_状態] " & 実績_状態 _
                                    & ""
            adoObj.GetRs_SelectAll("T_実績管理_月単位情報", SelectMonthly, "")
            If adoObj.EOF = False Then
                Me.DB月単位情報_実績.LoadData_Ado(adoObj, en.プランまたは実績.実績)
                月単位情報_PK_XXメイン実績 = Me.DB月単位情報_実績.PK_XXメイン

                ' The actual care manager overrides the one taken from the plan only when loading
                ' actuals alone or while the 実績管理 tab is active, because this runs after the plan
                ' block.
                If i初期化オプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ _
                    OrElse Run.MajorNo = en.タブボタン_番号.実績管理 Then

                    If "" <> Me.DB月単位情報_実績.ケアプラン_担当者コード _
                        AndAlso 0 < fc.ToInt(Me.DB月単位情報_実績.ケアプラン_専門員番号, False) Then
                        Me.ケアマネージャ_専門員番号 = Me.DB月単位情報_実績.ケアプラン_専門員番号
                        Me.ケアマネージャ_氏名 = Me.DB月単位情報_実績.ケアプラン_担当者名
                    End If
                End If
            End If
        End If

        If "" <> 月単位情報_PK_XXメイン実績 Then

            Dim sSelect月間スケジュール As String

            sSelect月間スケジュール = c月間DB_データ.MakeSQL_月間スケジュール("T_実績管理_居宅_月間" _
                                                  , Me.FK_利用者 _
                                                  , i対象年月 _
                                                  , 実績_状態)
            adoObj.GetRs(sSelect月間スケジュール)
            Do Until adoObj.EOF
                Dim DBデータ As New c月間DB_データ
                DBデータ.LoadData_Ado(adoObj, en.プランまたは実績.実績)
                ' Unlike the plan side, actual rows are not filtered by own provider or certified
                ' service type; only rows missing a key are dropped.
                If "" <> DBデータ.対象_サービス種類 _
                    AndAlso "" <> DBデータ.FK_サービス事業所 _
                    AndAlso "" <> DBデータ.FK_利用者 _
                    AndAlso "" <> DBデータ.FK_XXメイン Then

                    DBデータ.Setサービスコード再計算(Me.DB月単位情報_実績, cash利用者)

                    Me.DB月間実績_リスト.Add(DBデータ)
                End If
                adoObj.MoveNext()
            Loop

            c月間DB_データ.Set中山間XX加算_月内統一(Me.DB月間実績_リスト)

            Me.Make初期_日割情報(Me.DB月間実績_リスト, Me.DB月単位情報_実績)

            Me.DB月単位情報_実績.s_Set旧バージョンの医療訪問看護減算の日割情報()

            sSelect月間スケジュール = c単位数管理DB_データ.MakeSQL_単位数管理データ("T_実績管理_単位数管理" _
                                             , Me.FK_利用者 _
                                             , i対象年月, 実績_状態)
            adoObj.GetRs(sSelect月間スケジュール)

            Do Until adoObj.EOF
                Dim DBデータ As New c単位数管理DB_データ("", "", Date.MinValue, "", "")
                DBデータ.LoadData_Ado(adoObj, Me.DB月単位情報_実績, is自社の利用者)
                Me.DB単位数管理実績_リスト.Add(DBデータ)
                adoObj.MoveNext()
            Loop

        End If

        Me.s_移行V5_0_180_退院時共同指導加算情報()

        ' Right after plan initialization, the plan lists are taken from the staged 初期化直後 lists.
        ' The staged lists are then replaced with empty ones so a later load cannot reuse them.
        If i初期化オプション = en.請求_初期DB読込み_オプション.プランの初期化直後 Then
            Me.DB週間プラン_リスト = Me.初期化直後_週間プラン_リスト
            Me.DB月間プラン_リスト = Me.初期化直後_月間プラン_リスト

            Me.初期化直後_週間プラン_リスト = New List(Of c週間DB_データ)
            Me.初期化直後_月間プラン_リスト = New List(Of c月間DB_データ)

        End If

        adoObj.GetRs("Select GetDate() as SysDateTime")
        Me.DB読み込み更新チェック用時間 = adoObj.GetDate("SysDateTime")

        'もともと、プランだけで作る内容
        Dim 月間スケジュールリスト一覧() As List(Of c月間DB_データ) = New List(Of c月間DB_データ)() {Me.DB月間プラン_リスト, Me.DB月間実績_リスト}

        For Each 指定月間スケジュールリスト As List(Of c月間DB_データ) In 月間スケジュールリスト一覧

            Dim is中山間地域_該当 As Boolean = False

            If 指定月間スケジュールリスト IsNot Nothing Then
                For Each DB月間データ As c月間DB_データ In 指定月間スケジュールリスト
                Next

                For Each DB月間データ As c月間DB_データ In 指定月間スケジュールリスト
                Next
            End If

            If is中山間地域_該当 = True Then
                Exit For
            End If
        Next

    End Sub


    ''' <summary>
    ''' Gives each day slot 0 to 31 its own empty list. It then loads the user's bathing records for
    ''' the billing month and keeps a record only when the same day has start/end records, which
    ''' depends on s_Makeサービス開始終了記録 having run and pruned its lists.
    ''' </summary>
    Public Sub s_Make入浴介助記録(ByVal adoObj As cAdo)

        Dim i日 As Integer = 0
        Do Until 31 < i日
            Me.DB入浴介助_記録ListOfリスト(i日) = New List(Of cデータ_入浴記録)

            i日 += 1
        Loop

        For Each adoObjA As cAdo In New SelectAll("T_日常業務_入浴記録" _
                             , "[FK_利用者] = '" & Replace(FK_利用者, "'", "''") & "'" _
                                 & " And " & mV4_Ado.SQL_検索_日時を年月YYYYMMで絞込み("対象年月日", fc.d日付関係.西暦YM_Int(Me.請求年月_月初)) _
                             , "", adoObj)

            Dim DBデータ As New cデータ_入浴記録
            DBデータ.LoadData_Ado(adoObjA)

            Dim 対象年月日_D As Integer = fc.d日付関係.日付D_Int(DBデータ.対象年月日)
            If 0 < Me.DBサービス開始終了_記録ListOfリスト(対象年月日_D).Count Then
                Me.DB入浴介助_記録ListOfリスト(fc.d日付関係.日付D_Int(DBデータ.対象年月日)).Add(DBデータ)
            End If

        Next

    End Sub
    ''' <summary>
    ''' Returns the first bathing record of the date's day, or Nothing when there is none; it
    ''' depends on s_Make入浴介助記録 having created the list for every day.
    ''' </summary>
    Public Function f_Find入浴介助記録(ByVal i対象年月日 As Date) As cデータ_入浴記録

        If 0 < Me.DB入浴介助_記録ListOfリスト(fc.d日付関係.日付D_Int(i対象年月日)).Count Then
            Return Me.DB入浴介助_記録ListOfリスト(fc.d日付関係.日付D_Int(i対象年月日))(0)
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Updates the bathing flag of day-service rows that belong to the own provider for their
    ''' service type and have a bathing record that day. Only service types 15, 16, 72 and 74 get
    ''' past the type check.
    ''' </summary>
    Public Function f_Set月間スケジュール_リストBy入浴介助記録データ(ByVal i月間スケジュールリスト As List(Of c月間DB_データ) _
                                       , Optional ByVal isメッセージを表示する As Boolean = True) As Boolean
        Dim result As Boolean = False
        For Each DB月間データ As c月間DB_データ In i月間スケジュールリスト
            With DB月間データ

                If .Is通所系スケジュール = False Then Continue For
                If mCashManager.認証適用後のサービス種類別自社FK_事業所List(.Intサービス種類) _
                            <> .FK_サービス事業所 Then Continue For

                Dim 入浴記録 As cデータ_入浴記録 = Me.f_Find入浴介助記録(.サービス開始日時)
                If 入浴記録 Is Nothing Then Continue For
                If .Intサービス種類 = 15 OrElse .Intサービス種類 = 16 Then

                ElseIf .Intサービス種類 = 72 Then

                ElseIf .Intサービス種類 = 74 Then
                Else
                    Continue For
                End If

                Dim moto通所系事業所 As JigyoSyo = _
                     mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

                ' The provider's bathing-assistance setting for this service type; only the value
                ' 2 causes the flag to be overwritten.
                Dim 事象優先_事業所体制_通所系_入浴介助体制 As Integer = _
                    fc.ToInt(moto通所系事業所.f_Get事象優先_事業所体制_通所系_入浴介助体制(.Intサービス種類, 0, False) _
                             , False)
                If 事象優先_事業所体制_通所系_入浴介助体制 = 2 Then
                    ' The flag becomes "2.あり" when the record's 入浴実施 is "実施" and "1.なし" for any
                    ' other value.
                    .対象_通所_入浴 = IIf(入浴記録.入浴実施 = "実施", "2.あり", "1.なし")
                Else
                End If

                ' Set for every row that got past the checks, even when the setting was not 2 and
                ' nothing changed.
                result = True ' 入浴記録を基に月間スケジュールを再設定した
            End With
        Next

        Return result

    End Function

    ''' <summary>
    ''' For each day slot 0 to 31 that has start/end records, builds the user's training records for
    ''' that date; days without them keep an empty list. s_Makeサービス開始終了記録 must therefore run first.
    ''' </summary>
    Public Sub s_Make機能訓練記録(ByVal adoObj As cAdo)

        Dim i日 As Integer = 0
        Do While i日 <= 31
            Me.DB機能訓練_記録ListOfリスト(i日) = New List(Of cデータ_機能訓練記録01_基本)

            If 0 < Me.DBサービス開始終了_記録ListOfリスト(i日).Count Then
                Me.DB機能訓練_記録ListOfリスト(i日) = _
                        cデータ_機能訓練記録01_基本.f_Make利用者_機能訓練記録_基本と詳細リスト( _
                                                    Me.FK_利用者 _
                                                 , fc.d日付関係.西暦YMD_Date日指定(Me.請求年月_月初, i日))

            End If
            i日 += 1
        Loop

    End Sub

    ''' <summary>
    ''' Returns the first training record of the date's day, or Nothing when the day has none.
    ''' </summary>
    Public Function f_Find機能訓練記録(ByVal i対象年月日 As Date) As cデータ_機能訓練記録01_基本

        If 0 < Me.DB機能訓練_記録ListOfリスト(fc.d日付関係.日付D_Int(i対象年月日)).Count Then
            Return Me.DB機能訓練_記録ListOfリスト(fc.d日付関係.日付D_Int(i対象年月日))(0)
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Same flow as the bathing version, but for service types 15, 72 and 74; it copies the
    ''' record's 機能訓練加算を算定 into the row when the provider's training setting is 2 or higher.
    ''' </summary>
    Public Function f_Set月間スケジュール_リストBy機能訓練記録データ(ByVal i月間スケジュールリスト As List(Of c月間DB_データ) _
                                        , Optional ByVal isメッセージを表示する As Boolean = True) As Boolean

        Dim result As Boolean = False
        For Each DB月間データ As c月間DB_データ In i月間スケジュールリスト
            With DB月間データ
                If .Is通所系スケジュール = False Then Continue For

                If mCashManager.認証適用後のサービス種類別自社FK_事業所List(.Intサービス種類) _
                            <> .FK_サービス事業所 Then Continue For


                Dim 機能訓練記録 As cデータ_機能訓練記録01_基本 = Me.f_Find機能訓練記録(.サービス開始日時)
                If 機能訓練記録 Is Nothing Then Continue For

                If .Intサービス種類 = 15 OrElse .Intサービス種類 = 72 Then

                ElseIf .Intサービス種類 = 74 Then
                Else
                    Continue For
                End If

                Dim moto通所系事業所 As JigyoSyo = _
                     mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

                Dim 事象優先_事業所体制_通所介護_個別機能訓練体制 As Integer = fc.ToInt( _
                        moto通所系事業所.f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(.Intサービス種類, 0, False) _
                        , False)

                If 2 <= 事象優先_事業所体制_通所介護_個別機能訓練体制 Then
                    .対象_15_機能訓練 = 機能訓練記録.機能訓練加算を算定
                Else
                End If

                ' Also set when the setting was below 2 and the row was left unchanged.
                result = True ' 機能訓練記録を基に月間スケジュールを再設定した
            End With
        Next

        Return result

    End Function


    ''' <summary>
    ''' Loads the user's start/end records for the billing month into per-day lists, newest first.
    ''' It then keeps a day's records only when the day has a record of kind 〆, and moves that
    ''' record to the front of the list.
    ''' </summary>
    Public Sub s_Makeサービス開始終了記録(ByVal adoObj As cAdo)

        Dim i日 As Integer = 0
        Do While i日 <= 31

            Me.DBサービス開始終了_記録ListOfリスト(i日) = New List(Of cデータ_サービス開始終了記録)

            i日 += 1
        Loop

        For Each adoObjA As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名 _
                             , "[FK_利用者] = '" & Replace(FK_利用者, "'", "''") & "'" _
                                 & " And " & mV4_Ado.SQL_検索_日時を年月YYYYMMで絞込み("対象年月日", fc.d日付関係.西暦YM_Int(Me.請求年月_月初)) _
                             , "記録日時 desc", adoObj)

            Dim DBデータ As New cデータ_サービス開始終了記録
            DBデータ.LoadData_Ado(adoObjA)

            Me.DBサービス開始終了_記録ListOfリスト(fc.d日付関係.日付D_Int(DBデータ.対象年月日)).Add(DBデータ)

        Next

        ' Starts at 1 because day numbers run from 1 to 31, so slot 0 is never checked.
        Dim i日2 As Integer = 1
        Do While i日2 <= 31

            If 0 < Me.DBサービス開始終了_記録ListOfリスト(i日2).Count Then
                Dim 記録〆 As cデータ_サービス開始終了記録 = Nothing
                For Each 〆記録 As cデータ_サービス開始終了記録 In Me.DBサービス開始終了_記録ListOfリスト(i日2)
                    If 〆記録._p記録区分 = en.サービス開始終了記録.〆 Then
                        記録〆 = 〆記録
                        Exit For
                    End If
                Next

                If 記録〆 Is Nothing Then

                    ' A day without a 〆 record loses all its records, so later loaders treat it as
                    ' a day with no service.
                    Me.DBサービス開始終了_記録ListOfリスト(i日2).Clear()

                Else

                    ' When the 〆 record is not first, it is moved to index 0 and the other records
                    ' keep their order. For example, [record at 17:10, 〆 at 17:05, record at 9:00]
                    ' becomes [〆 at 17:05, record at 17:10, record at 9:00].
                    If 記録〆.Equals(Me.DBサービス開始終了_記録ListOfリスト(i日2)(0)) Then

                    Else
                        Me.DBサービス開始終了_記録ListOfリスト(i日2).Remove(記録〆)
                        Me.DBサービス開始終了_記録ListOfリスト(i日2).Insert(0, 記録〆)
                    End If
                End If

            End If

            i日2 += 1
        Loop

    End Sub


End Class
