''' <summary>
''' A list-row record: each instance holds the values one row of a list screen shows, covering
''' care-plan document dates, billing amounts, weekly ancillary services, facility reservations,
''' meal management, meal intake, vitals, residence use and receivables, and it also keeps
''' references to cached user, insurance-card and office objects. Sorting goes through CompareTo,
''' which reads the Shared 一覧_ソート_mode, so one assignment picks the sort key for every row; that
''' value must be set before a sort runs. ToString and the two read-only properties derive their
''' results from the cached objects and the residence-use fields.
''' </summary>
Public Class c一覧表示_データクラス
    Implements IComparable

    Public 行Index As Integer


    ''' <summary>
    ''' Read by ToString, by the 利用者_住所 sort and by 居宅支援_Is設定不可; the 住所 sort dereferences it on both
    ''' rows, so that mode requires it to be set on every row being sorted.
    ''' </summary>
    Public 利用者キャッシュデータ As cCashRiyosya  '表示対象データ
    ''' <summary>
    ''' When this is Nothing, 居宅支援_Is設定不可 returns True whatever the user data says.
    ''' </summary>
    Public 被保険者証データ As cCashHokensyo
    Public 事業所キャッシュデータ As cCashJigyosyo

    Public Is請求履歴 As Boolean

    ''' <summary>
    ''' The string fields from here on start as "", so display code and the 申請区分 sort never meet
    ''' Nothing in them unless it is assigned later.
    ''' </summary>
    Public よみ As String = ""
    Public 担当者 As String = ""
    Public 基準年月 As String = ""
    Public 事業所 As String = ""
    Public Is他事業所 As Boolean = False
    Public 要介護度 As String = ""
    Public 申請区分 As String = ""
    Public 請求先 As String = ""
    Public Chk有効 As Boolean = False
    Public Chk予防 As Boolean = False
    Public Dis利用者名 As String = ""
    Public Dis被保険者番号 As String = ""
    ''' <summary>
    ''' Compared as text by the 利用者_申請区分 sort; an empty value orders before any non-empty one.
    ''' </summary>
    Public Dis申請区分 As String = ""
    Public Dis要介護度 As String = ""
    ''' <summary>
    ''' Kept as text; the expiry-date sort parses it with IsDate/CDate, and text that does not parse
    ''' counts as no date, which sorts as 1900/1/1.
    ''' </summary>
    Public Dis被保険者証有効期限 As String = ""
    Public Dis担当者名 As String = ""
    Public 利用者_独居高齢者 As String = ""
    Public 利用者_認知症度 As String = ""
    Public 利用者_中山間地域居住 As String = ""

    ''' <summary>
    ''' Each document has a No/Date pair; the Date half starts as Nothing and is what CompareTo
    ''' reads in the matching date sort mode.
    ''' </summary>
    Public Dis基本調査票No As Integer = 0
    Public Dis基本調査票Date As Date = Nothing

    Public Dis担当者会議No As Integer = 0
    Public Dis担当者会議Date As Date = Nothing

    Public Dis居宅サービス計画No As Integer = 0
    Public Dis居宅サービス計画Date As Date = Nothing

    Public Dis予防サービス計画No As Integer = 0
    Public Dis予防サービス計画Date As Date = Nothing

    Public DisモニタリングNo As Integer = 0
    Public DisモニタリングDate As Date = Nothing

    Public Dis経過記録No As Integer = 0
    Public Dis経過記録Date As Date = Nothing

    Public Dis簡易アセスメントNo As Integer = 0
    Public Dis簡易アセスメントDate As Date = Nothing
    Public DisガイドラインNo As Integer = 0
    Public DisガイドラインDate As Date = Nothing
    Public Dis包括的自立支援No As Integer = 0
    Public Dis包括的自立支援Date As Date = Nothing

    Public Dis提供サービス計画No As Integer = 0
    Public Dis提供サービス計画Date As Date = Nothing
    Public Dis提供サービス報告Date As Date = Nothing
    Public Dis提供サービス計画_訪問看護指示書_開始Date As Date = Nothing
    Public Dis提供サービス計画_訪問看護指示書_終了Date As Date = Nothing
    Public Dis提供サービス計画_訪問看護情報提供書Date As Date = Nothing
    Public Dis提供_経過記録No As Integer = 0
    Public Dis提供_経過記録Date As Date = Nothing

    Public Is医療 As Boolean = False
    Public Is実績あり_医療 As Boolean = False
    Public Is実績あり_介護 As Boolean = False
    ''' <summary>
    ''' Starts at 未定義 until the loading code classifies the user as care, medical or both.
    ''' </summary>
    Public en介護と医療_利用者ステータス As en.介護と医療 = en.介護と医療.未定義

    Public 医療用_保険負担額 As Integer = 0 '実績入力時の保険項目がある場合の、介護用保険者情報を別途持っておく
    Public 医療用_利用者負担額 As Integer = 0
    Public 医療用_公費負担額 As Integer = 0


    '**********************************************************************************
    '
    '       ソート用
    '**********************************************************************************
    Public Shared 一覧_ソート_mode As en.一覧_ソート_Mode

    Public ソート用_キー_補助情報 As String

    Public 表示用_利用者_入居中 As Boolean
    Public 表示用_利用者_入居者不在 As Boolean
    Public 表示用_申請区分 As String

    Public 表示用_FK_支援事業所 As String
    Public 一覧表示用_担当者ID As String

    Public 表示用_プラン状態 As String
    Public 表示用_週月スケジュール_最新更新日 As Date
    Public 表示用_確定日時 As Date
    Public 表示用_利用単位数 As Integer
    Public 表示用_計画単位数 As Integer
    Public 表示用_給付単位数 As Integer
    Public 表示用_制限給付単位数 As Integer
    Public 表示用_自費単位数 As Integer
    Public 表示用_備考 As String
    Public 表示用_Is試算データあり As Boolean
    Public 表示用_更新日時 As Date
    Public 表示用_初回加算 As String
    Public 表示用_運営減算 As String


    Public 表示用_保険負担額 As Integer
    Public 表示用_公費負担額 As Integer
    Public 表示用_利用者負担額 As Integer

    Public 表示用_実施チェック As Boolean

    Public 表示用_事業所番号 As String
    Public 表示用_事業所名 As String
    Public 表示用_サービス種類 As String
    Public 表示用_自費優先 As Integer
    Public 表示用_請求対象外 As Boolean

    Public 内部キー_FK_利用者 As String  '      in .FK_利用者
    Public 内部キー_FK_事業者 As String  '      in .FK_事業者
    Public 内部キー_実績単位数TBL_更新キー As String
    Public 内部キー_請求履歴TBL_更新キー As String

    Public 表示用_請求計算完了日時 As Date
    Public 表示用_請求対象年月 As Date
    Public 表示用_請求先 As String
    Public 表示用_請求事業所番号 As String

    Public 表示用_請求該当者数 As Integer
    Public 表示用_請求内容 As String
    Public 表示用_請求出力先 As String
    Public 表示用_請求メモ As String
    '****************************************************************************************
    '
    '
    '   付帯サービス用　週間
    '
    '****************************************************************************************
    Public 表示用_サービス日 As Date
    Public 表示用_サービス開始_終了時間 As String
    Public 表示用_サービス名称 As String
    Public 表示用_サービス種類数 As Integer     '発生したサービス数の合計。週間の最下段で集計し表示
    Public 表示用_利用者件数 As Integer
    Public 表示用_利用回数 As Integer
    Public 表示用_付帯サービス限定_被保険者番号 As String
    Public 表示用_付帯サービス_行ごとの合計件数 As Integer
    Public 表示用_付帯サービス_行ごとの合計金額 As Integer

    Public 付帯_サービス_保険外コード() As String     '最終行＿を含んだ行数として
    Public 付帯_サービス_保険外件数() As Integer     '最終行＿を含んだ行数として

    '***************************************
    '      Update SQL用
    '**********************************
    Public 内部キー_更新キー As String ' == 請求履歴テーブル　更新キー
    Public 月間スケジュール As c月間DB_データ
    Public Dic一行分の月間スケジュール As Dictionary(Of String, c月間DB_データ)   '9/18追加（カレンダー用）

    Public 月単位情報 As c請求_月単位情報

    Public Is更新あり As Boolean
    Public Is月単位情報_更新あり As Boolean

    Public 入浴記録データ As cデータ_入浴記録
    Public 訓練記録データ As cデータ_機能訓練記録01_基本

    Public 居宅支援_対象年月01日 As Date
    Public 居宅支援_契約日 As Date
    Public 居宅支援_Is変更あり As Boolean
    Public 居宅支援_Is未利用 As Boolean

    Public 居宅支援_実績状態 As String
    Public 居宅支援_前月_実績状態 As String
    Public 居宅支援_前前月_実績状態 As String

    Public 居宅支援_合計_利用単位数 As Integer

    Public 居宅支援_Is初回加算_要確認 As Boolean   '要確認であることを表示する＝塗りつぶしor点滅など

    Public 居宅支援_居宅介護支援費 As String
    Public 居宅支援_初回加算 As String
    Public 居宅支援_退院_退所加算 As String
    Public 居宅支援_認知症加算 As String
    Public 居宅支援_中山間地域加算 As String
    Public 居宅支援_入院時連携加算 As String
    Public 居宅支援_独居高齢者加算 As String
    Public 居宅支援_運営基準減算 As String
    Public 居宅支援_小規模多機能連携加算 As String
    Public 居宅支援_緊急時カンファレンス加算 As String
    Public 居宅支援_複合型サービス連携加算 As String

    '********************************************************************************************************
    '****************************************************************************************
    '
    '
    '   一覧（予約）用　
    '
    '****************************************************************************************
    Public 施設利用_FK_利用者 As String
    Public 施設利用_申込み番号 As Integer
    Public 施設利用_通所系サービス As Boolean '通所系サービス
    Public 施設利用_短期系サービス As Boolean   ' 短期入所(短期系統に全体）
    Public 施設利用_施設系サービス As Boolean '短期入所の申し込み
    Public 施設利用_受付日付 As Date
    Public 施設利用_受付時間 As Date
    Public 施設利用_受付担当 As String
    Public 施設利用_利用者名 As String
    Public 施設利用_申込者名 As String
    Public 施設利用_本人との関係 As String
    Public 施設利用_申込み状態 As String
    Public 施設利用_申込み状態_その他 As String

    Public 施設利用_予定日 As Date

    Public 施設利用_利用希望時期_区分 As String '区分　その他 期日
    Public 施設利用_利用希望時期_期日 As String
    Public 施設利用_利用希望時期_その他 As String
    Public 施設利用_要介護度 As String
    Public 施設利用_申込み区分 As String
    Public 施設利用_面談日付 As Date
    Public 施設利用_面談時間 As Date
    Public 施設利用_面談場所 As String
    Public 施設利用_面談担当者 As String
    Public 施設利用_判定会予定日 As Date
    Public 施設利用_性別 As String
    Public 施設利用_希望する部屋 As String
    Public 施設利用_認知症度 As String
    Public 施設利用_入所予定日 As Date
    '****************************************************************************************
    '
    '
    '   食事管理情報　（介護食事設定一覧にて参照）
    '
    '****************************************************************************************
    Public 食事管理情報_登録状況一覧用_データ As cデータ_食事管理情報
    Public 食事管理情報_Is施設に在所していない As Boolean
    Public 食事管理情報_対象年月日 As Date
    Public 食事管理情報_基準年月_初日 As Date


    '***************************************
    '      Update SQL用
    '**********************************
    Public 食事管理情報_利用サービス As String
    Public 食事管理情報_区分_朝 As String
    Public 食事管理情報_区分_理由_朝 As String
    Public 食事管理情報_区分_昼 As String
    Public 食事管理情報_区分_理由_昼 As String
    Public 食事管理情報_区分_夕 As String
    Public 食事管理情報_区分_理由_夕 As String


    Public 食事管理情報_食種区分_朝 As String
    Public 食事管理情報_食種区分_昼 As String
    Public 食事管理情報_食種区分_夕 As String


    '**************************
    '
    '療養食区分
    '****************************
    Public 食事管理情報_食種区分_療養食_朝 As String
    Public 食事管理情報_食種区分_療養食_昼 As String
    Public 食事管理情報_食種区分_療養食_夕 As String


    '**********************
    '
    '主食区分
    ' *********************
    Public 食事管理情報_主食区分_朝 As String
    Public 食事管理情報_主食区分_昼 As String
    Public 食事管理情報_主食区分_夕 As String

    '****************************************************************
    '
    '副食形態
    '*******************************************************************
    Public 食事管理情報_副食形態_朝 As String
    Public 食事管理情報_副食形態_昼 As String
    Public 食事管理情報_副食形態_夕 As String

    Public 食事管理情報_施設入所区分 As String
    Public 食事管理情報_建物区分 As String

    Public 食事管理情報_食数_普通食_朝 As Integer
    Public 食事管理情報_食数_流動食_朝 As Integer
    Public 食事管理情報_食数_療養食_朝 As Integer
    Public 食事管理情報_食数_その他_朝 As Integer
    Public 食事管理情報_食数_食止め_朝 As Integer


    Public 食事管理情報_食数_普通食_amおやつ As Integer
    Public 食事管理情報_食数_その他_amおやつ As Integer
    Public 食事管理情報_食数_食止め_amおやつ As Integer

    Public 食事管理情報_食数_普通食_昼 As Integer
    Public 食事管理情報_食数_流動食_昼 As Integer
    Public 食事管理情報_食数_療養食_昼 As Integer
    Public 食事管理情報_食数_その他_昼 As Integer
    Public 食事管理情報_食数_食止め_昼 As Integer


    Public 食事管理情報_食数_普通食_pmおやつ As Integer
    Public 食事管理情報_食数_その他_pmおやつ As Integer
    Public 食事管理情報_食数_食止め_pmおやつ As Integer

    Public 食事管理情報_食数_普通食_夕 As Integer
    Public 食事管理情報_食数_流動食_夕 As Integer
    Public 食事管理情報_食数_療養食_夕 As Integer
    Public 食事管理情報_食数_その他_夕 As Integer
    Public 食事管理情報_食数_食止め_夕 As Integer

    Public 食事管理情報_開始年月日 As Date


    '****************************************************************************************
    '
    '
    '   日常業務　食事摂取
    '
    '****************************************************************************************
    Public 日常業務_食事摂取_Is食止め As Boolean
    Public 日常業務_食事摂取_Is食事箋または連絡票の退所による食止め As Boolean
    Public 日常業務_食事摂取_食止め_理由 As String
    Public 日常業務_食事摂取_対象年月日 As Date
    Public 日常業務_食事摂取_食事またはおやつ As String   '朝、昼、夕   あさ　ひる　ゆう
    Public 日常業務_食事摂取_主食 As String
    Public 日常業務_食事摂取_副食 As String
    Public 日常業務_食事摂取_汁物 As String
    Public 日常業務_食事摂取_お茶類 As String
    Public 日常業務_食事摂取_おやつ As String
    Public 日常業務_食事摂取_飲み物 As String
    Public 日常業務_食事摂取_その他水分摂取 As String
    Public 日常業務_食事摂取_メモ As String
    Public 日常業務_食事摂取_備考 As String
    Public 日常業務_食事摂取_Is全て入力済み As Boolean
    Public 日常業務_食事摂取_更新キー As String

    '****************************************************************************************
    '
    '
    '   日常業務　バイタル　
    '
    '****************************************************************************************
    Public バイタル管理情報_施設入所区分 As String
    Public バイタル管理情報_建物区分 As String
    Public バイタル管理情報_Is施設に在所していない As Boolean
    '****************************************************************************************
    '
    '
    '   日常業務　今日の記録　（バイタル）　
    '
    '****************************************************************************************
    Public 日常業務_バイタル_記録日時 As Date
    Public 日常業務_バイタル_脈拍 As String
    Public 日常業務_バイタル_呼吸 As String
    Public 日常業務_バイタル_血圧_高 As String
    Public 日常業務_バイタル_血圧_低 As String
    Public 日常業務_バイタル_体温 As String
    Public 日常業務_バイタル_酸素 As String
    Public 日常業務_バイタル_コメント As String

    Public 日常業務_バイタル_前回_記録日時 As Date
    Public 日常業務_バイタル_前回_脈拍 As String
    Public 日常業務_バイタル_前回_呼吸 As String
    Public 日常業務_バイタル_前回_血圧_高 As String
    Public 日常業務_バイタル_前回_血圧_低 As String
    Public 日常業務_バイタル_前回_体温 As String
    Public 日常業務_バイタル_前回_酸素 As String
    Public 日常業務_バイタル_前回_コメント As String
    '****************************************************************************************
    '
    '
    '   日常業務　居住利用
    '
    '****************************************************************************************
    Public 居住利用_対象年月日 As Date
    Public 居住利用_利用者氏名 As String
    Public 居住利用_居室情報 As String
    Public 居住利用_表示用通番 As Integer '不要


    Public 居住利用_家賃 As Integer
    Public 居住利用_外出_外泊状況 As String

    ''' <summary>
    ''' 単位数の集計時などにたいしょうとなった日数
    ''' </summary>
    Public 居住利用_対象外の合計値 As Integer
    ''' <summary>
    ''' Summed by cデータ_居住利用.Calc合計金額 and added to 居住利用_対象外の合計値 in 居住利用_行全体の合計金額.
    ''' </summary>
    Public 居住利用_有料サービス_リスト As List(Of cデータ_居住利用)
    ''' <summary>
    ''' A VB array declared with bound 100 has 101 slots, indexes 0 through 100.
    ''' </summary>
    Public 居住利用_提供したサービス種類List(100) As String
    Public 居住利用_通所日付別専用の保険外単独サービス_略称 As String

    '**************************************************************
    '（通所×モニター用）7月新規作成　保険外情報1(IDE3001)_売掛入金　20090729
    '**************************************************************
    Public 売掛入金管理_データ As cV4_データ_売掛入金


    ''' <summary>
    ''' Shadows, not Overrides: this version runs only through a reference typed as this class, and
    ''' a call through Object runs Object.ToString instead. It returns the cached user's simei, or
    ''' "" when no user cache is attached.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim 表示文字列 As String = ""
        If 利用者キャッシュデータ IsNot Nothing Then
            表示文字列 &= 利用者キャッシュデータ.simei
        End If
        Return 表示文字列
    End Function

    ''' <summary>
    ''' Works in two passes: the first Select copies the pair of dates for date-based modes, and the
    ''' second returns the result, with fixed cases for なし, 申請区分 and 住所 and a shared date comparison
    ''' for everything else. Any argument that is not this type, Nothing included, because TypeOf
    ''' Nothing Is evaluates to False, throws ArgumentException.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If Not TypeOf o Is c一覧表示_データクラス Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If

        Dim 自分の日付 As Date = Nothing
        Dim 相手の日付 As Date = Nothing
        Dim 相手 As c一覧表示_データクラス = CType(o, c一覧表示_データクラス)

        Select Case 一覧_ソート_mode
            Case en.一覧_ソート_Mode.利用者_被保険者証_有効期限
                ' The expiry is stored as text, so both sides are parsed here; for example
                ' "2024/3/31" becomes a date, while "" or "未定" stays Nothing.
                If Not IsDate(Dis被保険者証有効期限) Then
                    自分の日付 = Nothing
                Else
                    自分の日付 = CDate(Dis被保険者証有効期限)
                End If
                If Not IsDate(相手.Dis被保険者証有効期限) Then
                    相手の日付 = Nothing
                Else
                    相手の日付 = CDate(相手.Dis被保険者証有効期限)
                End If
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_居宅計画書
                自分の日付 = Dis居宅サービス計画Date
                相手の日付 = 相手.Dis居宅サービス計画Date
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_予防計画書
                自分の日付 = Dis予防サービス計画Date
                相手の日付 = 相手.Dis予防サービス計画Date
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_経過記録
                自分の日付 = Dis経過記録Date
                相手の日付 = 相手.Dis経過記録Date
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_モニタリング
                自分の日付 = DisモニタリングDate
                相手の日付 = 相手.DisモニタリングDate
            Case en.一覧_ソート_Mode.アセスメント_日付_簡易
                自分の日付 = Dis簡易アセスメントDate
                相手の日付 = 相手.Dis簡易アセスメントDate
            Case en.一覧_ソート_Mode.アセスメント_日付_ガイドライン
                自分の日付 = DisガイドラインDate
                相手の日付 = 相手.DisガイドラインDate
            Case en.一覧_ソート_Mode.アセスメント_日付_包括的自立支援
                自分の日付 = Dis包括的自立支援Date
                相手の日付 = 相手.Dis包括的自立支援Date
            Case en.一覧_ソート_Mode.アセスメント_日付_基本調査票
                自分の日付 = Dis担当者会議Date
                相手の日付 = 相手.Dis担当者会議Date
            Case en.一覧_ソート_Mode.提供サービス計画_日付
                自分の日付 = Dis提供サービス計画Date
                相手の日付 = 相手.Dis提供サービス計画Date
            Case en.一覧_ソート_Mode.提供サービス報告_日付
                自分の日付 = Dis提供サービス報告Date
                相手の日付 = 相手.Dis提供サービス報告Date
            Case en.一覧_ソート_Mode.提供サービス計画_訪問看護指示書_開始日付
                自分の日付 = Dis提供サービス計画_訪問看護指示書_開始Date
                相手の日付 = 相手.Dis提供サービス計画_訪問看護指示書_開始Date
            Case en.一覧_ソート_Mode.提供サービス計画_訪問看護指示書_終了日付
                自分の日付 = Dis提供サービス計画_訪問看護指示書_終了Date
                相手の日付 = 相手.Dis提供サービス計画_訪問看護指示書_終了Date
            Case en.一覧_ソート_Mode.提供サービス計画_訪問看護情報提供書_日付
                自分の日付 = Dis提供サービス計画_訪問看護情報提供書Date
                相手の日付 = 相手.Dis提供サービス計画_訪問看護情報提供書Date
            Case en.一覧_ソート_Mode.提供_経過記録_日付
                自分の日付 = Dis提供_経過記録Date
                相手の日付 = 相手.Dis提供_経過記録Date
        End Select

        ' Hold the values actually compared; they stay unset in the non-date branches.
        Dim 自分の比較日時, 相手の比較日時 As Date

        Select Case 一覧_ソート_mode
            ' Every pair compares equal, so this mode imposes no order on the rows.
            Case en.一覧_ソート_Mode.なし
                Return 0
            Case en.一覧_ソート_Mode.利用者_申請区分
                ' Plain string ordering, ascending; for example "要介護1" against "要支援1" returns -1
                ' or 1 by character code, and equal text returns 0.
                If Dis申請区分 < 相手.Dis申請区分 Then
                    Return -1
                ElseIf Dis申請区分 > 相手.Dis申請区分 Then
                    Return 1
                Else
                    Return 0
                End If
            Case en.一覧_ソート_Mode.利用者_住所
                ' Same ascending text ordering, on the address held in the cached user record.
                If 利用者キャッシュデータ.jusyo < 相手.利用者キャッシュデータ.jusyo Then
                    Return -1
                ElseIf 利用者キャッシュデータ.jusyo > 相手.利用者キャッシュデータ.jusyo Then
                    Return 1
                Else
                    Return 0
                End If
            ' Covers every date mode matched in the first Select and any mode matched in neither;
            ' in the latter case both dates are still Nothing, so both sides take the same branch
            ' and compare equal.
            Case Else
                ' A missing date is replaced with 1900/1/1, so in ascending order a row without
                ' the document comes before rows with one; for example no plan date against a 2021
                ' plan date gives -1.
                If isNullDate(自分の日付) Then
                    自分の比較日時 = CDate("1900/1/1")
                Else
                    自分の比較日時 = CDate(fc.d日付関係.西暦YMD(自分の日付) & " " & fc.d日付関係.時間HM(自分の日付, False))
                End If
                If isNullDate(相手の日付) Then
                    相手の比較日時 = CDate("1900/1/1")
                Else
                    相手の比較日時 = CDate(fc.d日付関係.西暦YMD(相手の日付) & " " & fc.d日付関係.時間HM(相手の日付, False))
                End If

                ' Date.Compare's sign is mapped to exactly -1, 0 or 1.
                If Date.Compare(自分の比較日時, 相手の比較日時) < 0 Then
                    Return -1
                ElseIf Date.Compare(自分の比較日時, 相手の比較日時) > 0 Then
                    Return 1
                Else
                    Return 0
                End If
        End Select
    End Function

    ''' <summary>
    ''' True when any one of these holds: the cached user exists but IsYuko is False, the insurance
    ''' card is missing, its HihoNo is "", or its SinseiKubun contains "その他" (InStr is 1-based, so
    ''' any match gives &gt;0). A missing user cache does not make it True by itself. For example, a
    ''' valid user whose card has HihoNo "" gives True.
    ''' </summary>
    Public ReadOnly Property 居宅支援_Is設定不可() As Boolean
        Get
            If (利用者キャッシュデータ IsNot Nothing AndAlso Not 利用者キャッシュデータ.IsYuko) _
                OrElse 被保険者証データ Is Nothing _
                OrElse (被保険者証データ IsNot Nothing AndAlso 被保険者証データ.HihoNo = "") _
                OrElse (被保険者証データ IsNot Nothing AndAlso InStr(被保険者証データ.SinseiKubun, "その他") > 0) Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Recomputed on each read: 居住利用_対象外の合計値 plus the total that Calc合計金額 takes from
    ''' 居住利用_有料サービス_リスト, for example 3000 + 12000 = 15000.
    ''' </summary>
    Public ReadOnly Property 居住利用_行全体の合計金額() As Integer
        Get
            Dim 合計金額 As Integer = 居住利用_対象外の合計値 + cデータ_居住利用.Calc合計金額(居住利用_有料サービス_リスト)
            Return 合計金額
        End Get
    End Property

End Class
