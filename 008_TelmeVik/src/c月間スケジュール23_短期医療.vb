''' <summary>
''' Builds one billing schedule entry for a short-stay medical care service, either the care or the
''' preventive-care variant, as a base row plus a list of add-on rows. The constructor first copies
''' office data and inputs into fields, then validates them, either stopping at the first failure
''' with a message in ErrMsg or recording error codes and continuing. It then looks up the service
''' code and unit count, adds the base row's day list, and picks add-on codes by facility category
''' before adding each add-on row with its own day list. The add-on rows are read back one at a time
''' by index, and two overrides copy selected fields into weekly and monthly storage records.
''' </summary>
Public Class c月間スケジュール23_短期医療
    Inherits c請求_基本

    Public 要介護度 As String
    Public 有無_日帰りショート As String = ""
    Public 有無_30日超過 As String = ""
    Public 居住の種類 As String = ""

    Public 認知症行動心理症状緊急対応 As String = ""
    Public 栄養管理の評価 As String = ""
    Public 療養食 As String = ""
    Public 送迎 As String = ""
    Public 夜勤勤務条件基準外 As String = ""
    Public ユニットケア体制未整備 As String = ""


    Public 施設区分 As String = ""
    ''' <summary>
    ''' Copied from the constructor argument; only the first character is read, with "2" meaning the
    ''' emergency add-on row gets day entries.
    ''' </summary>
    Public 緊急短期入所受入加算 As String
    Public mMeisyo As String
    Public mServiceCode As String
    Public mMsg As String


    ''' <summary>
    ''' Add-on rows in the order the constructor creates them; each shares this entry's office,
    ''' service type and 30-day flag, and Getオプション行リスト returns them by zero-based index.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)



    '*************************************************************************************
    '
    ' 機能      : c月間スケジュールから呼ばれる。
    '             短期入所の明細行オブジェクト生成。起動時処理
    '             ※エラーが発生した場合、ErrMsgに内容が代入される
    '
    ' 返り値    : 無し
    '
    '*************************************************************************************
    Public Sub New(ByVal iサービス種類_番号 As Integer, _
                   ByVal isErrAssertなし As Boolean, _
                   ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByRef i公費リスト As List(Of c請求_公費情報), _
                                     ByVal i短期医療_施設区分 As String, _
                                     ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, _
                                     ByVal i対象日_要介護度 As String, ByVal i居住の種類 As String, _
                                     ByVal i認知症緊急対応 As String, _
                                     ByVal i有無_日帰りショート As String, _
                                     ByVal i療養食 As String, ByVal i送迎 As String, ByVal i30日超過 As String, ByVal i減算指定 As String, _
                                     ByVal i夜勤勤務条件基準外 As String, _
                                     ByVal iユニットケア体制未整備 As String, _
                                     ByVal iサービス提供体制強化加算 As String, _
                                     ByVal iIs若年性認知症受入加算 As Boolean, _
                                     ByVal i緊急短期入所受入加算 As String, _
                                     ByVal i処遇改善加算 As String)

        ' The base receives office identity, address, discounts and the requested add-on flags;
        ' the facility category passed here is separate from Me.施設区分, which is overwritten below
        ' from the office's own detail fields.
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分 _
                , iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号) _
                , iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2 _
                , iCash事業所情報.TEL, iCash事業所情報.FAX _
                , iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号) _
                , False, False _
                , iサービス提供体制強化加算, iIs若年性認知症受入加算 _
                , i処遇改善加算 _
                , False, False, i短期医療_施設区分, iサービス種類_番号)


        Dim isIs23 As Boolean
        Dim mSvName As String
        ' Not read later in the constructor.
        mSvName = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        ' True selects the care variant; anything else takes the preventive-care branches, which
        ' use different office fields, a different code lookup and skip the emergency admission
        ' checks.
        isIs23 = (en.介護保険サービス_種類.短期入所療養介護 = iサービス種類_番号)


        Me.要介護度 = i対象日_要介護度
        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時
        Me.居住の種類 = i居住の種類
        Me.認知症行動心理症状緊急対応 = i認知症緊急対応
        Me.有無_日帰りショート = i有無_日帰りショート

        Dim 医師配置 As String
        Dim 療養環境 As String

        療養環境 = ""
        医師配置 = ""
        ' Only the first character of the doctor-placement and environment details is kept, since
        ' the add-on choices below compare single characters.
        If isIs23 Then
            Me.施設区分 = iCash事業所情報.詳細_短期医療_施設区分
            医師配置 = Mid(iCash事業所情報.詳細_短期医療_医師の配置, 1, 1)
            療養環境 = Mid(iCash事業所情報.詳細_短期医療_療養環境, 1, 1)

        Else
            Me.施設区分 = iCash事業所情報.詳細_介護予防短期医療_施設区分
            医師配置 = Mid(iCash事業所情報.詳細_介護予防短期医療_医師の配置, 1, 1)
            療養環境 = Mid(iCash事業所情報.詳細_介護予防短期医療_療養環境, 1, 1)

        End If


        Me.療養食 = i療養食
        Me.送迎 = i送迎
        Me.有無_30日超過 = i30日超過
        ' First character "2" marks a schedule longer than 30 days; this later switches the key
        ' segment from 2 to 8 and is passed to every add-on row.
        Me.Is30日超スケジュール = ("2" = Mid(Me.有無_30日超過, 1, 1))

        Me.夜勤勤務条件基準外 = i夜勤勤務条件基準外
        Me.ユニットケア体制未整備 = iユニットケア体制未整備


        Me.緊急短期入所受入加算 = i緊急短期入所受入加算

        ' Cleared first so an empty ErrMsg after construction means no blocking error was found.
        Me.ErrMsg = ""


        '------------------------------------------
        Dim 要介護度_要支援2以上_エラー As Boolean

        Dim mサービス開始_日時_エラー As Boolean


        Dim mサービス終了_日時_エラー As Boolean

        Dim is必要申し送り As Boolean

        Dim b事業所指定なし As Boolean
        Dim is日帰りショートErr As Boolean
        Dim is居住の種類Err As Boolean


        Dim is緊急短期入所受入加算Err As Boolean
        Dim is認知症緊急対応err As Boolean
        Dim is療養食err As Boolean
        Dim is送迎err As Boolean

        要介護度_要支援2以上_エラー = Not (mAdo.isNullDate(iサービス開始_日時) OrElse i対象日_要介護度 = "要支援１") And Not (i対象日_要介護度 = "要支援２")


        ' For the care variant the allowed levels become 要介護１ through 要介護５. With a start date,
        ' "要介護３" makes the first term True and the third Not False, giving no error; with no start
        ' date the whole expression is False, so a missing date is reported only by the start-date
        ' check.
        If isIs23 Then
            要介護度_要支援2以上_エラー = Not (mAdo.isNullDate(iサービス開始_日時) OrElse i対象日_要介護度 = "要介護１") And Not (i対象日_要介護度 = "要介護２") _
                                        And Not (i対象日_要介護度 = "要介護３") And Not (i対象日_要介護度 = "要介護４") _
                                        And Not (i対象日_要介護度 = "要介護５")
        End If


        ' An empty office key means no office was chosen.
        b事業所指定なし = ("" = iCash事業所情報.PK_サービス事業者)

        mサービス開始_日時_エラー = mAdo.isNullDate(iサービス開始_日時)

        ' Error when the end date is null or not strictly after the start date; equal start and
        ' end counts as an error.
        mサービス終了_日時_エラー = Not (Not mAdo.isNullDate(iサービス終了_日時) AndAlso iサービス開始_日時 < iサービス終了_日時)


        is日帰りショートErr = ("2" = Mid(i有無_日帰りショート, 1, 1))

        ' Residence type must start with 1 to 4, but the check is waived when ToInt of the
        ' day-trip value is 4 or more.
        is居住の種類Err = (Not ("1" = Mid(i居住の種類, 1, 1)) And _
                           Not ("2" = Mid(i居住の種類, 1, 1)) And _
                           Not ("3" = Mid(i居住の種類, 1, 1)) And _
                           Not ("4" = Mid(i居住の種類, 1, 1))) AndAlso _
                          Not (4 <= ToInt(i有無_日帰りショート))

        is緊急短期入所受入加算Err = Not ("1" = Mid(i緊急短期入所受入加算, 1, 1)) And _
                                     Not ("2" = Mid(i緊急短期入所受入加算, 1, 1))

        is認知症緊急対応err = Not ("1" = Mid(i認知症緊急対応, 1, 1)) And _
                                              Not ("2" = Mid(i認知症緊急対応, 1, 1))
        ' Meal flag accepts an empty value as well as "1" or "2"; the transport flag below does
        ' not accept empty and must start with 1 to 4.
        is療養食err = Not ("" = Mid(i療養食, 1, 1)) And _
                                      Not ("2" = Mid(i療養食, 1, 1)) And _
                                      Not ("1" = Mid(i療養食, 1, 1))

        is送迎err = Not ("2" = Mid(i送迎, 1, 1)) And _
                                      Not ("3" = Mid(i送迎, 1, 1)) And _
                                      Not ("4" = Mid(i送迎, 1, 1)) And _
                                      Not ("1" = Mid(i送迎, 1, 1))


        ' With this flag set, checks run in a fixed order and the first failure writes ErrMsg and
        ' jumps to the end, so no rows are built. Otherwise each failure only records an error
        ' code and construction continues, so several codes can be set at once.
        If isErrAssertなし Then

            If 要介護度_要支援2以上_エラー Then
                ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                GoTo goto_Exit
            End If

            If b事業所指定なし Then
                ErrMsg = "事業所を指定してください"
                GoTo goto_Exit
            End If

            '----------------------------------
            If mサービス開始_日時_エラー Then
                ErrMsg = "開始日を指定してください"
                GoTo goto_Exit
            End If

            If mサービス終了_日時_エラー Then
                ErrMsg = "終了日を指定してください"
                GoTo goto_Exit
            End If

            If is日帰りショートErr Then
                ErrMsg = "3H以上4H未満、4H以上6H未満、6H以上8H未満 のいずれかを指定してください"
                GoTo goto_Exit
            End If

            If is居住の種類Err Then
                ErrMsg = "居住の種類を指定してください"
                GoTo goto_Exit
            End If

            If is送迎err Then
                ErrMsg = "送迎を指定してください"
                GoTo goto_Exit
            End If

        Else
            ' The office check and the day-trip check are not recorded in this branch, while the
            ' emergency, dementia, meal, reduction and 30-day checks appear only here.
            If 要介護度_要支援2以上_エラー Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)

            If mサービス開始_日時_エラー Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)

            If mサービス終了_日時_エラー Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)

            If is居住の種類Err Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_居住の種類)

            If isIs23 Then
                If is緊急短期入所受入加算Err Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_緊急短期入所受入加算)
            End If

            If is認知症緊急対応err Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_認知症緊急対応)

            If is療養食err Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_療養食)

            If is送迎err Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_送迎)

            ' A reduction value starting with a, b or c passes; any other non-empty value passes
            ' only if it contains なし, 超 or 欠.
            Select Case Mid(i減算指定, 1, 1)
                Case "a", "b", "c"
                Case Else

                    If Not (i減算指定 = "") And _
                            (0 = InStr(i減算指定, "なし") And 0 = InStr(i減算指定, "超") And 0 = InStr(i減算指定, "欠")) Then _
                            Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
            End Select


            ' The 30-day flag may be empty, "1" or "2"; any other first character records an
            ' error.
            If Mid(i30日超過, 1, 1) <> "2" And _
                Mid(i30日超過, 1, 1) <> "1" And _
                Mid(i30日超過, 1, 1) <> "" Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_30日超過)
        End If

        '-------------------------------------
        'サービスコード
        Dim mTanni As String = ""
        Dim mServiceCode As String = ""
        Dim sj As String = ""

        Dim mTanniSu As Integer = Nothing
        Dim kumiawase As String = ""


        ' Same threshold as the residence-type waiver; when True the dementia emergency add-on is
        ' not produced.
        is必要申し送り = (4 <= ToInt(Me.有無_日帰りショート))

        Dim c事業所情報 As cCashJigyosyo
        ' The office is fetched again by its key from the cache manager, and the code lookups
        ' below read facility, staffing, unit care, vacancy and night-shift details from this
        ' object.
        c事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)

        If isIs23 Then
            ' mTanni, mServiceCode and sj are read after the call as its results: a name, the
            ' service code and an error text. Only the care variant passes a flag for ToInt of the
            ' day-trip value being 2 or more, plus the raw day-trip value.
            Ver4対応_サービスコード.Get_23_ServiceCode(Me.サービス開始_日時, _
                                                       Me.居住の種類, _
                                                       Me.対象_XX_減算指定, _
                                                       Me.要介護度, _
                                                       2 <= ToInt(Me.有無_日帰りショート), _
                                                       Me.有無_日帰りショート, _
                                                       Me.夜勤勤務条件基準外, _
                                                       Me.ユニットケア体制未整備, _
                                                       mTanni, _
                                                       mServiceCode, _
                                                       sj, _
                                                       c事業所情報.詳細_短期医療_施設区分, _
                                                       c事業所情報.詳細_短期医療_人員区分, _
                                                       c事業所情報.詳細_短期医療_ユニットケア体制, _
                                                       c事業所情報.詳細_短期医療_職員欠員, _
                                                       c事業所情報.詳細_短期医療_夜間勤務条件)
        Else
            Ver4対応_サービスコード.Get_26_ServiceCode(Me.サービス開始_日時, _
                                                       Me.居住の種類, _
                                                       Me.対象_XX_減算指定, _
                                                       Me.要介護度, _
                                                       Me.夜勤勤務条件基準外, _
                                                       Me.ユニットケア体制未整備, _
                                                       mTanni, _
                                                       mServiceCode, _
                                                       sj, _
                                                       c事業所情報.詳細_介護予防短期医療_施設区分, _
                                                       c事業所情報.詳細_介護予防短期医療_人員区分, _
                                                       c事業所情報.詳細_介護予防短期医療_ユニットケア体制, _
                                                       c事業所情報.詳細_介護予防短期医療_職員欠員, _
                                                       c事業所情報.詳細_介護予防短期医療_夜間勤務条件)

        End If

        ' A non-empty sj stops construction only when the assert flag is set; in every other case
        ' a blank service code records an error code instead of stopping.
        If isErrAssertなし And (sj <> "") Then

            ErrMsg = sj
            GoTo goto_Exit
        Else
            If "" = mServiceCode Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If


        Me.サービスコード = mServiceCode
        ' The name is derived from the first lookup's mTanni before the master lookup below
        ' overwrites that variable, so these two steps must stay in this order.
        Me.サービス名称 = Me.Convertサービス名称(mTanni)

        '---------------------------------------
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始_日時, Me.サービス種類 & Me.サービスコード, mTanni, mTanniSu)

        If "" = mTanni Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = mTanniSu Then Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)

        Me.サービス単位数 = mTanniSu

        Dim i公費リスト_Adj As List(Of c請求_公費情報)
        ' The adjusted public-funding list is shared by the base row and every add-on row.
        i公費リスト_Adj = Adj公費リスト(iサービス種類_番号, i公費リスト)


        '#######################################################################################
        '明細行作成
        '---------------------------------------
        '基本行
        '---------------------------------------
        Me.Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)

        ' Remark segment for both keys: "2" normally, "8" for schedules over 30 days.
        Dim 備考 As String
        備考 = "2"
        If Me.Is30日超スケジュール Then
            備考 = "8"
        End If


        ' Aggregation key for the base row, for example office X, type T and code C with no 30-day
        ' excess gives "X.2.1.T.C"; add-on rows use the same layout with 5 instead of 1 and the
        ' add-on code in place of C.
        Me.利用提供票用集計キー = Me.事業所番号 & "." & 備考 & ".1." & Me.サービス種類 & "." & Me.サービスコード

        ' Display sort key starts with the remark segment and a fixed time segment, then the
        ' service type number, office key and service code.
        Me.画面表示用ソートキー = 備考 & ".23:59." & iサービス種類_番号 & "." & Me.FK_事業所 & "." & Me.サービスコード


        'オプション行コード
        Dim mOcode As String = "." & 備考 & ".5."
        ' Reused for every add-on row, so each block must assign it before building its row.
        Dim sOptionCode As String = ""
        'オプション行名
        Dim p送迎 As String = ""
        Dim p療養食 As String = ""
        Dim p緊急短期入所受入加算 As String = ""
        ' Defaults for the first facility group; the Select below overwrites them for the other
        ' groups and clears both dementia codes for the third group, which stops those two rows
        ' from being made.
        Dim 認知症行動心理症状緊急対応加算_オプションコード As String = "2706"
        Dim 若年性認知症受入加算_オプションコード As String = "2704"
        Dim 若年性認知症受入加算_併設_オプションコード As String = "2705"
        Dim 体制強化加算A_オプションコード As String = "2701"
        Dim 体制強化加算B_オプションコード As String = "2702"
        Dim 体制強化加算C_オプションコード As String = "2703"
        Dim 送迎加算1_オプションコード As String = "2711"
        Dim 送迎加算2_オプションコード As String = "2712"
        Dim 送迎加算3_オプションコード As String = "2713"

        ' Facility category is matched on its first character; for a value outside the three
        ' groups the transport, meal and emergency codes stay empty and no environment or doctor
        ' rows are added.
        Select Case Mid(Me.施設区分, 1, 1)
            Case "1", "6", "A", "C"
                If "2" = 療養環境 Then
                    sOptionCode = "2601"

                    ' Each add-on row is built from this entry and then given its days through the
                    ' last list index, so the Add must come before the indexed call.
                    Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
                End If

                If "3" = 療養環境 Then
                    sOptionCode = "2603"

                    Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
                End If

                If "2" = 医師配置 Then

                    sOptionCode = "2700"

                    Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
                End If

                p送迎 = "2920"
                p療養食 = "2775"
                p緊急短期入所受入加算 = "2777"

            Case "2", "7"
                If "2" = 療養環境 Then
                    ' Compares a date string with the start date; a start on or after that date
                    ' picks 3600, an earlier one 3601.
                    If DateTime.Compare("平成20年5月1日", Me.サービス開始_日時) <= 0 Then
                        sOptionCode = "3600"
                    Else
                        sOptionCode = "3601"
                    End If

                    Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
                End If

                If "3" = 療養環境 Then
                    sOptionCode = "3602"

                    Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
                End If

                p送迎 = "3920"
                p療養食 = "3775"
                p緊急短期入所受入加算 = "3751"
                認知症行動心理症状緊急対応加算_オプションコード = "3706"
                若年性認知症受入加算_オプションコード = "3704"
                若年性認知症受入加算_併設_オプションコード = "3705"
                体制強化加算A_オプションコード = "3701"
                体制強化加算B_オプションコード = "3702"
                体制強化加算C_オプションコード = "3703"
                送迎加算1_オプションコード = "3711"
                送迎加算2_オプションコード = "3712"
                送迎加算3_オプションコード = "3713"

            Case "3", "8", "B"

                p送迎 = "4920"
                p療養食 = "4775"
                p緊急短期入所受入加算 = "4751"
                認知症行動心理症状緊急対応加算_オプションコード = ""
                若年性認知症受入加算_オプションコード = ""
                若年性認知症受入加算_併設_オプションコード = ""
                体制強化加算A_オプションコード = "4701"
                体制強化加算B_オプションコード = "4702"
                体制強化加算C_オプションコード = "4703"
                送迎加算1_オプションコード = "4711"
                送迎加算2_オプションコード = "4712"
                送迎加算3_オプションコード = "4713"

        End Select


        '-------------------------

        '療養食
        If "2" = Mid(Me.療養食, 1, 1) Then

            ' Meal add-on covers every day of the stay when the meal flag starts with "2".
            sOptionCode = p療養食

            Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
        End If

        If isIs23 Then
            sOptionCode = p緊急短期入所受入加算
            If sOptionCode <> "" Then
                ' For the care variant the emergency row is added whenever its code is set, with a
                ' per-day unit, but it receives day entries only when the flag starts with "2";
                ' otherwise the row exists with no days.
                Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール, en.スケジュール_算定単位.一日につき))
                If "2" = Mid(Me.緊急短期入所受入加算, 1, 1) Then
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
                End If
            End If
        End If

        '送迎
        sOptionCode = p送迎
        ' The transport row is always added with a per-time unit and the raw transport value.
        ' First character "2" bills the start day only, "3" the end day only, "4" both, and "1"
        ' neither.
        Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき, Me.送迎))
        If "2" = Mid(Me.送迎, 1, 1) Or "4" = Mid(Me.送迎, 1, 1) Then
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス開始_日時, , i公費リスト_Adj)
        End If
        If "3" = Mid(Me.送迎, 1, 1) Or "4" = Mid(Me.送迎, 1, 1) Then
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス終了_日時, Me.サービス終了_日時, , i公費リスト_Adj)
        End If
        ' Because its day list may hold only the start or end day, the row's own dates are set to
        ' the full stay afterwards.
        Me.オプション行リスト(Me.オプション行リスト.Count - 1).サービス開始_日時 = Me.サービス開始_日時
        Me.オプション行リスト(Me.オプション行リスト.Count - 1).サービス終了_日時 = Me.サービス終了_日時

        '--------------------------

        '認知症行動・心理症状緊急対応加算
        If "" <> 認知症行動心理症状緊急対応加算_オプションコード Then

            ' Dementia emergency add-on needs a non-empty code for the facility group, a day-trip
            ' value below the threshold, and a flag starting with "2"; it uses the seven-per-month
            ' limit unit.
            If Not is必要申し送り Then

                If "2" = Mid(Me.認知症行動心理症状緊急対応, 1, 1) Then

                    sOptionCode = 認知症行動心理症状緊急対応加算_オプションコード

                    Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール, en.スケジュール_算定単位.月7回限度))
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)

                End If
            End If
        End If

        If "" <> 若年性認知症受入加算_オプションコード Then

            If "2" = Mid(Me.対象_XX_若年性認知症利用者受入加算, 1, 1) Then

                sOptionCode = 若年性認知症受入加算_オプションコード
                ' Only the first character of the day-trip value is tested here, so a value
                ' starting with "4" switches to the second young-onset dementia code.
                If 4 <= ToInt((Mid(Me.有無_日帰りショート, 1, 1))) Then sOptionCode = 若年性認知症受入加算_併設_オプションコード

                Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
                Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
            End If
        End If
        '---------------------------------

        '---------------------------------
        If "2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then     '体制強化加算A
            ' Staffing add-on values come from the base class; the first character 2, 3 or 4
            ' chooses A, B or C, so at most one of these three rows is added.
            sOptionCode = 体制強化加算A_オプションコード
            Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
        End If

        If "3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then     '体制強化加算B
            sOptionCode = 体制強化加算B_オプションコード
            Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
        End If

        If "4" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then     '体制強化加算C
            sOptionCode = 体制強化加算C_オプションコード
            Me.オプション行リスト.Add(New c請求_基本(Me, sOptionCode, Me.事業所番号 & mOcode & Me.サービス種類 & "." & sOptionCode, Me.Is30日超スケジュール))
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , i公費リスト_Adj)
        End If

' Every early exit lands here with ErrMsg set, leaving the add-on list possibly empty and later
' fields such as the service code unset.
goto_Exit:
    End Sub

    ''' <summary>
    ''' An index below zero or past the last add-on row returns Nothing instead of throwing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < Me.オプション行リスト.Count Then
            Return Me.オプション行リスト.Item(i行番号)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Only the service type is copied into the weekly record.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ

        Dim tWDB As New c週間DB_データ

        With tWDB
            .対象_サービス種類 = Me.サービス種類

        End With

        Return tWDB

    End Function

    '--------------------------------------------------
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ

        Dim tMDB As New c月間DB_データ

        With tMDB

            .対象_サービス種類 = Me.サービス種類

            ' The stored service type is converted with ToInt and compared with the care-variant
            ' value; only then is the emergency flag copied, so other types leave that field at
            ' its default.
            Select Case ToInt(サービス種類)
                Case en介護保険サービス_事業所_事業種類.短期入所療養介護

                    .対象_短期_緊急短期入所受入加算 = Me.緊急短期入所受入加算

                Case Else
            End Select

            ' These flags are copied as stored, unvalidated when construction ran without the
            ' assert flag.
            .対象_短期_療養食 = Me.療養食
            .対象_短期_送迎 = Me.送迎
            .対象_短期_認知症行動心理症状緊急対応 = Me.認知症行動心理症状緊急対応

            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算


        End With

        Return tMDB

    End Function


End Class
