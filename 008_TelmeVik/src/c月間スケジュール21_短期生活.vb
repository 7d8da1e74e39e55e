''' <summary>
''' 短期生活の特別処理クラス
''' </summary>
''' <remarks>オプション行対応</remarks>
Public Class c月間スケジュール21_短期生活
    Inherits TelmeVik.c請求_基本

    ''' <summary>
    ''' Builds one short-stay billing schedule entry and its add-on rows from the selection strings
    ''' given to the constructor. The constructor validates the inputs. It either stops at the first
    ''' problem with a message in ErrMsg, or records error codes and carries on. It then looks up
    ''' the base service code and unit count for type 21 or the other type, fills the date rows, and
    ''' appends one c請求_基本 per selected add-on to オプション行リスト, taking each row's code from the Shared
    ''' Code fields. Most selections are tested by their first character, where "2" means the add-on
    ''' applies. Getオプション行リスト hands those rows out by index, and the two DB methods copy the stored
    ''' selections back into week or month records.
    ''' </summary>
    Public Shared Code機能訓練体制加算 As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Code送迎加算 As String
    Public Shared Code療養食加算 As String
    Public Shared Code看護体制加算Ⅰ As String
    Public Shared Code看護体制加算Ⅱ As String
    Public Shared Code夜勤職員配置加算Ⅰ As String
    Public Shared Code夜勤職員配置加算Ⅱ As String
    Public Shared Code在宅中重度受入加算１ As String
    Public Shared Code在宅中重度受入加算２ As String
    Public Shared Code在宅中重度受入加算３ As String
    Public Shared Code在宅中重度受入加算４ As String
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code緊急短期入所体制確保加算 As String
    Public Shared Code緊急短期入所受入加算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String

#Region " クラス定数定義 "

#End Region

#Region " クラス変数定義 "

    ''' <summary>
    ''' Care level on the target date; checked against fixed 要支援/要介護 labels in the constructor and
    ''' passed to the service-code lookup.
    ''' </summary>
    Public 要介護度 As String

    ''' <summary>
    ''' Only the first character is read: "2" turns on Is30日超スケジュール, which switches the category
    ''' segment of every key from "2" to "8"; "", "1" and "2" pass validation.
    ''' </summary>
    Public 有無_30日超過 As String = ""
    Public 居住の種類 As String = ""
    ''' <summary>
    ''' Validated as "1" or "2"; "2" adds the 機能訓練体制加算 row.
    ''' </summary>
    Public 機能訓練 As String = ""
    Public 在宅中重度者受入 As String = ""
    ''' <summary>
    ''' An empty value passes validation here, unlike the other add-on selections, which must start
    ''' with "1" or "2".
    ''' </summary>
    Public 療養食 As String = ""
    ''' <summary>
    ''' First character "1" to "4" decides which days of the stay carry transport entries.
    ''' </summary>
    Public 送迎 As String = ""
    ''' <summary>
    ''' This flag and the next are passed unchanged to the service-code lookup together with the
    ''' office's own settings, and are not validated here.
    ''' </summary>
    Public 夜勤勤務条件基準外 As String = "" '20080319
    Public ユニットケア体制未整備 As String = "" '20100318
    ''' <summary>
    ''' Both nursing flags are compared by first character, and together they also pick which
    ''' 在宅中重度受入 code is used.
    ''' </summary>
    Public 看護体制加算1 As String = "" '20080219
    Public 看護体制加算2 As String = "" '20080219
    Public 夜勤職員配置加算 As String = "" '20080219
    ''' <summary>
    ''' Unlike the fields above, these three start as Nothing until the constructor assigns them.
    ''' </summary>
    Public 認知症行動心理症状緊急対応 As String
    Public 緊急短期入所受入加算 As String
    Public 緊急短期入所体制確保加算 As String

    ''' <summary>オプション行リスト</summary>
    Public オプション行リスト As New List(Of TelmeVik.c請求_基本)()

#End Region

#Region " クラスコンストラクタ定義 "

    '引数付きコンストラクタ
    Public Sub New(ByVal iサービス種類_番号 As Integer, _
                    ByVal isErrAssertなし As Boolean, _
                    ByVal i更新キー As String, _
                    ByVal iCash事業所情報 As cCashJigyosyo, _
                    ByRef i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス開始_日時 As Date, _
                    ByVal iサービス終了_日時 As Date, _
                    ByVal i対象日_要介護度 As String, _
                    ByVal i居住の種類 As String, _
                    ByVal i機能訓練 As String, _
                    ByVal i在宅中重度者受入 As String, _
                    ByVal i療養食 As String, _
                    ByVal i送迎 As String, _
                    ByVal i看護体制加算1 As String, _
                    ByVal i看護体制加算2 As String, _
                    ByVal i夜勤職員配置加算 As String, _
                    ByVal i認知症行動心理症状緊急対応 As String, _
                    ByVal i30日超過 As String, _
                    ByVal i減算指定 As String, _
                    ByVal i夜勤勤務条件基準外 As String, _
                    ByVal iユニットケア体制未整備 As String, _
                    ByVal iサービス提供体制強化加算 As String, _
                    ByVal iIs若年性認知症受入加算 As Boolean, _
                    ByVal i緊急短期入所受入加算 As String, _
                    ByVal i緊急短期入所体制確保加算 As String, _
                    ByVal i処遇改善加算 As String)

        ' Hands the base the office data read from iCash事業所情報 and the per-service values chosen by
        ' iサービス種類_番号, with the service number also passed as text.
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, _
                   iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
                   iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, _
                   iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
                   iCash事業所情報.TEL, iCash事業所情報.FAX, _
                   iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
                   False, False, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算, False, False, "", CStr(iサービス種類_番号))

        Dim サービス種類名 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, TelmeVik.en.Getサービス種類名称_オプション.番号つき)
        ' 介護 is False only for service type 21; every other number takes the True paths below, so
        ' the type-21-only add-ons are guarded by Not 介護.
        Dim 介護 As Boolean = 21 <> iサービス種類_番号

        Me.要介護度 = i対象日_要介護度
        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時

        Me.居住の種類 = i居住の種類
        Me.機能訓練 = i機能訓練
        Me.在宅中重度者受入 = i在宅中重度者受入
        Me.療養食 = i療養食
        Me.送迎 = i送迎
        Me.看護体制加算1 = i看護体制加算1
        Me.看護体制加算2 = i看護体制加算2
        Me.夜勤職員配置加算 = i夜勤職員配置加算
        Me.認知症行動心理症状緊急対応 = i認知症行動心理症状緊急対応
        Me.有無_30日超過 = i30日超過
        ' A value beginning with "2" gives True; one beginning with "1", or an empty value, gives
        ' False.
        Me.Is30日超スケジュール = "2" = Mid(Me.有無_30日超過, 1, 1)
        Me.夜勤勤務条件基準外 = i夜勤勤務条件基準外
        Me.ユニットケア体制未整備 = iユニットケア体制未整備
        Me.緊急短期入所受入加算 = i緊急短期入所受入加算
        Me.緊急短期入所体制確保加算 = i緊急短期入所体制確保加算

        ' Cleared here so that, after construction, ErrMsg = "" shows the strict-mode checks
        ' passed.
        ErrMsg = ""

        '要介護度チェック2015(H27) 0221 要支援追加 1→2,3 , 要介護度→要介護度,要支援度 介護←介護,予防
        '要介護度チェック
        Dim Is要介護度エラー As Boolean = Not mAdo.isNullDate(iサービス開始_日時) AndAlso i対象日_要介護度 <> "要支援１" And i対象日_要介護度 <> "要支援２"
        ' And binds tighter than AndAlso, so the test reads: start date present AndAlso the level
        ' matches none of the labels. With no start date there is no level error, and Is開始日エラー
        ' covers that case. Type 21 accepts only 要介護１–５, other types only 要支援１ or ２, and an empty
        ' level fails both.
        If Not 介護 Then
            Is要介護度エラー = Not mAdo.isNullDate(iサービス開始_日時) AndAlso i対象日_要介護度 <> "要介護１" And i対象日_要介護度 <> "要介護２" And i対象日_要介護度 <> "要介護３" And i対象日_要介護度 <> "要介護４" And i対象日_要介護度 <> "要介護５"
        End If

        '事業所のエラーチェック
        Dim Is事業所エラー As Boolean = "" = iCash事業所情報.PK_サービス事業者

        '開始日チェック
        Dim Is開始日エラー As Boolean = mAdo.isNullDate(iサービス開始_日時)

        '終了日チェック
        Dim Is終了日エラー As Boolean = Not (Not mAdo.isNullDate(iサービス終了_日時) AndAlso iサービス開始_日時 < iサービス終了_日時)

        '居住の種類チェック
        Dim Is居住の種類エラー As Boolean = "1" <> Mid(i居住の種類, 1, 1) And "2" <> Mid(i居住の種類, 1, 1) And _
               "3" <> Mid(i居住の種類, 1, 1) And "4" <> Mid(i居住の種類, 1, 1)

        '機能訓練
        Dim Is機能訓練エラー As Boolean = "1" <> Mid(i機能訓練, 1, 1) And "2" <> Mid(i機能訓練, 1, 1)

        '緊急短期入所受入加算のエラーチェック
        Dim Is緊急短期入所受入加算エラー As Boolean = "1" <> Mid(i緊急短期入所受入加算, 1, 1) And _
           "2" <> Mid(i緊急短期入所受入加算, 1, 1)

        '緊急短期入所体制確保加算のエラーチェック
        Dim Is緊急短期入所体制確保加算エラー As Boolean = "1" <> Mid(i緊急短期入所体制確保加算, 1, 1) And _
           "2" <> Mid(i緊急短期入所体制確保加算, 1, 1)

        '療養食のエラーチェック
        Dim Is療養食エラー As Boolean = "" <> Mid(i療養食, 1, 1) And _
           "2" <> Mid(i療養食, 1, 1) And _
           "1" <> Mid(i療養食, 1, 1)

        '送迎のエラーチェック
        Dim Is送迎エラー As Boolean = "1" <> Mid(i送迎, 1, 1) And _
           "2" <> Mid(i送迎, 1, 1) And _
           "3" <> Mid(i送迎, 1, 1) And _
           "4" <> Mid(i送迎, 1, 1)

        '看護体制加算１
        Dim Is看護体制加算1エラー As Boolean = "1" <> Mid(i看護体制加算1, 1, 1) And _
           "2" <> Mid(i看護体制加算1, 1, 1)

        '看護体制加算２
        Dim Is看護体制加算2エラー As Boolean = "1" <> Mid(i看護体制加算2, 1, 1) And _
           "2" <> Mid(i看護体制加算2, 1, 1)

        '在宅中重度者
        Dim Is在宅中重度者受入エラー As Boolean = "1" <> Mid(i在宅中重度者受入, 1, 1) And _
           "2" <> Mid(i在宅中重度者受入, 1, 1)

        ' Strict mode runs the checks in a fixed order. The first failure sets ErrMsg and leaves
        ' the constructor, so no service code, date rows or option rows are built. The end date
        ' must be present and strictly later than the start, so equal dates fail. Only these six
        ' checks apply in this mode; the add-on selections are not examined.
        If isErrAssertなし Then
            If Is要介護度エラー Then
                Dim Err要介護度 As String = "要介護度が異なる"
                ' An empty level means no insured card covers the date, so the message wording
                ' changes; the service name is shown without its number.
                If "" = i対象日_要介護度 Then Err要介護度 = "被保険者証が存在しない"
                Me.ErrMsg = "指定の日付は、" & Err要介護度 & "ため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, TelmeVik.en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                Exit Sub
            End If
            If Is事業所エラー Then
                Me.ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If Is開始日エラー Then
                Me.ErrMsg = "開始日を指定してください"
                Exit Sub
            End If
            If Is終了日エラー Then
                Me.ErrMsg = "終了日を指定してください"
                Exit Sub
            End If
            If Is居住の種類エラー Then
                Me.ErrMsg = "居住の種類を指定してください"
                Exit Sub
            End If
            If Is送迎エラー Then
                Me.ErrMsg = "送迎を指定してください"
                Exit Sub
            End If
        Else
            ' Lenient mode records each failing check through Set請求_基本_エラーコード and keeps going, so
            ' the entry is still built and can carry several error codes.
            If Is要介護度エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            If Is開始日エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If Is終了日エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            If Is居住の種類エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_居住の種類)
            If Is機能訓練エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_機能訓練)
            ' The emergency add-ons are validated only for type 21, matching the guard on their
            ' option rows further down.
            If Not 介護 Then
                If Is緊急短期入所受入加算エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_緊急短期入所受入加算)
                If Is緊急短期入所体制確保加算エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_緊急短期入所体制確保加算)
            End If
            If Is療養食エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_療養食)
            If Is送迎エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_送迎)

            '減算指定のエラーチェック
            If i減算指定 <> "" And _
                (0 = InStr(i減算指定, "なし") And _
                0 = InStr(i減算指定, "超") And _
                0 = InStr(i減算指定, "欠")) Then
                ' Reached when 減算指定 is non-empty but contains none of なし, 超 or 欠; for example
                ' "定員超過" passes through 超, while "その他" lands here.
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
            End If

            If Not 介護 Then
                ' Both nursing flags report the same error code, so the code alone does not show
                ' which one failed.
                If Is看護体制加算1エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_夜間看護体制)
                If Is看護体制加算2エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_夜間看護体制)
                If Is在宅中重度者受入エラー Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_在宅中重度者受入)
            End If

            '給付制限または30日超過
            If "2" <> Mid(i30日超過, 1, 1) And _
               "1" <> Mid(i30日超過, 1, 1) And _
               "" <> Mid(i30日超過, 1, 1) Then
                ' Reached only when the first character is something other than "", "1" or "2".
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_30日超過)
            End If
        End If

#Region " サービスコード "

        Dim k名称 As String = ""
        Dim kサービスコード As String = ""
        Dim kErrMsg As String = ""
        Dim 環境整備加算対象 As Integer = 0
        Dim k処遇改善加算対象 As String = ""
        ' Fetches the office record again by its key to read the short-stay facility settings that
        ' the code lookup needs.
        Dim s事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)

        If Not 介護 Then
            ' Type 21 reads the 短期生活 office details and other types read the 介護予防短期生活 ones; k名称,
            ' kサービスコード and kErrMsg are read afterwards as the lookup's results.
            Call Ver4対応_サービスコード.Get_21_ServiceCode(Me.サービス開始_日時, Me.居住の種類, Me.対象_XX_減算指定, Me.要介護度, Me.夜勤勤務条件基準外, Me.ユニットケア体制未整備, k名称, kサービスコード, kErrMsg, s事業所.詳細_短期生活_施設区分, s事業所.詳細_短期生活_ユニットケア体制, s事業所.詳細_短期生活_職員欠員, s事業所.詳細_短期生活_夜間勤務条件)
        Else
            Call Ver4対応_サービスコード.Get_24_ServiceCode(Me.サービス開始_日時, Me.居住の種類, Me.対象_XX_減算指定, Me.要介護度, Me.夜勤勤務条件基準外, Me.ユニットケア体制未整備, k名称, kサービスコード, kErrMsg, s事業所.詳細_介護予防短期生活_施設区分, s事業所.詳細_介護予防短期生活_ユニットケア体制, s事業所.詳細_介護予防短期生活_職員欠員, s事業所.詳細_介護予防短期生活_夜間勤務条件)
        End If

        ' A lookup message stops construction only in strict mode; in lenient mode it is ignored,
        ' and only an empty code is recorded as an error.
        If isErrAssertなし And kErrMsg <> "" Then
            Me.ErrMsg = kErrMsg
            Exit Sub
        End If

        If "" = kサービスコード Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If

        ' The code is stored even when empty, so the key strings below are still built, with an
        ' empty code segment.
        Me.サービスコード = kサービスコード
        Me.サービス名称 = Convertサービス名称(k名称)

#End Region

#Region " 単位数 "

        ' Looks up the master name and unit count by service type followed by code (e.g. "21" &
        ' "2111" → "212111"). k名称 is overwritten here and reused later for the night-staff choice,
        ' and the unit count is received in 環境整備加算対象.
        Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始_日時, Me.サービス種類 & Me.サービスコード, k名称, 環境整備加算対象)


        If "" = k名称 Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        End If
        ' Zero units is treated as a failed lookup, but the zero is still stored below.
        If 0 = 環境整備加算対象 Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        End If

        Me.サービス単位数 = 環境整備加算対象


#End Region
        ' The public-funding list is adjusted once for this service number and shared by the main
        ' row and every option row.
        Dim 公費情報リスト_伝送用 As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)

        ' Fills the main row's date entries from start to end; the skipped optional argument takes
        ' its default.
        Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)

        ' Category segment: "2" normally, "8" for a schedule past 30 days; it leads the sort key
        ' and follows the office number in the aggregation keys.
        Dim kサービス区分コード As String = "2"
        If Me.Is30日超スケジュール Then kサービス区分コード = "8"

        ' Example: office "1234567890", category "2", type "21", code "2111" gives
        ' "1234567890.2.1.21.2111".
        Me.利用提供票用集計キー = Me.事業所番号 & "." & kサービス区分コード & ".1." & Me.サービス種類 & "." & Me.サービスコード
        ' A fixed "23:59" time segment follows the category, then the service number, office key
        ' and code.
        Me.画面表示用ソートキー = kサービス区分コード & ".23:59." & iサービス種類_番号 & "." & Me.FK_事業所 & "." & Me.サービスコード

        ' Option rows use ".2.5." or ".8.5." where the main row uses ".2.1.", so each add-on gets
        ' its own aggregation key per office, type and option code.
        Dim kキープレフィクス As String = "." & kサービス区分コード & ".5."

        Dim オプションコード As String = ""
        'オプション関連
        '機能訓練
        If "2" = Mid(Me.機能訓練, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Code機能訓練体制加算

            ' Each option row takes context from Me plus its Shared code, key and 30-day flag, and
            ' is counted per time. The following call fills dates on the last list element, so the
            ' Add must come right before it.
            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If

        '療養食
        If "2" = Mid(Me.療養食, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Code療養食加算

            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If


        If Not 介護 Then
            '看護体制加算Ⅰ
            If "2" = Mid(Me.看護体制加算1, 1, 1) Then
                オプションコード = c月間スケジュール21_短期生活.Code看護体制加算Ⅰ


                Me.オプション行リスト.Add( _
                    New TelmeVik.c請求_基本(Me, _
                                        オプションコード, _
                                        Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                        Me.Is30日超スケジュール, _
                                        TelmeVik.en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
            End If

            '看護体制加算Ⅱ
            If "2" = Mid(Me.看護体制加算2, 1, 1) Then
                オプションコード = c月間スケジュール21_短期生活.Code看護体制加算Ⅱ

                Me.オプション行リスト.Add( _
                    New TelmeVik.c請求_基本(Me, _
                                        オプションコード, _
                                        Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                        Me.Is30日超スケジュール, _
                                        TelmeVik.en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
            End If

            '夜勤職員配置加算
            If "2" = Mid(Me.夜勤職員配置加算, 1, 1) Then

                オプションコード = c月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅰ
                ' k名称 now holds the master name from the unit lookup; a name containing "ユ"
                ' selects night-staff code Ⅱ, otherwise Ⅰ is kept.
                If InStr(k名称, "ユ") > 0 Then
                    オプションコード = c月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅱ
                End If

                Me.オプション行リスト.Add( _
                    New TelmeVik.c請求_基本(Me, _
                                        オプションコード, _
                                        Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                        Me.Is30日超スケジュール, _
                                        TelmeVik.en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
            End If

            '在宅中重度者受入加算
            If "2" = Mid(Me.在宅中重度者受入, 1, 1) Then
                '看護体制加算のとき

                オプションコード = c月間スケジュール21_短期生活.Code在宅中重度受入加算１
                ' Code choice from the two nursing flags: neither is "2" → 4, only 看護体制加算2 → 2,
                ' both → 3. With only 看護体制加算1 set, no branch matches and 1 stays.
                If "2" <> Mid(Me.看護体制加算1, 1, 1) AndAlso "2" = Mid(Me.看護体制加算2, 1, 1) Then

                    オプションコード = c月間スケジュール21_短期生活.Code在宅中重度受入加算２
                ElseIf "2" = Mid(Me.看護体制加算1, 1, 1) AndAlso "2" = Mid(Me.看護体制加算2, 1, 1) Then
                    オプションコード = c月間スケジュール21_短期生活.Code在宅中重度受入加算３
                ElseIf "2" <> Mid(Me.看護体制加算1, 1, 1) AndAlso "2" <> Mid(Me.看護体制加算2, 1, 1) Then
                    オプションコード = c月間スケジュール21_短期生活.Code在宅中重度受入加算４
                End If

                Me.オプション行リスト.Add( _
                    New TelmeVik.c請求_基本(Me, _
                                        オプションコード, _
                                        Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                        Me.Is30日超スケジュール, _
                                        TelmeVik.en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
            End If

        End If

        '送迎加算は毎回追加(ユニット対応）
        オプションコード = c月間スケジュール21_短期生活.Code送迎加算

        '2015(H27) 0207 送迎加算を毎回日数にかかわらず追加に変更
        '2015年4月取扱い
        Me.オプション行リスト.Add( _
            New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき, _
                                    Me.送迎))
        ' The transport row is added whatever 送迎 holds and receives that value. Dates go on the
        ' start day only for "2", the end day only for "3", both days for "4", and no day for "1".
        If "2" = Mid(Me.送迎, 1, 1) Or "4" = Mid(Me.送迎, 1, 1) Then
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス開始_日時, , 公費情報リスト_伝送用)
        End If
        If "3" = Mid(Me.送迎, 1, 1) Or "4" = Mid(Me.送迎, 1, 1) Then
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス終了_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If
        ' The row's own period is then set to the whole stay, while its date entries remain on
        ' those one or two days.
        Me.オプション行リスト(Me.オプション行リスト.Count - 1).サービス開始_日時 = Me.サービス開始_日時
        Me.オプション行リスト(Me.オプション行リスト.Count - 1).サービス終了_日時 = Me.サービス終了_日時

        '認知症行動心理症状緊急対応加算
        If "2" = Mid(Me.認知症行動心理症状緊急対応, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Code認知症緊急対応加算

            ' Counted under the 月7回限度 unit instead of per time, while its dates still cover the
            ' full stay.
            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.月7回限度))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If

        'サ種対応　若年性認知症受入加算
        If "2" = Mid(Me.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Code若年性認知症利用者受入加算

            'サ種変更のため月一回につきではなく、一日につきに変更　20150211
            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If

        'サービス提供体制強化加算追加 20120411
        If "2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰ

            ' The first character of 対象_XX_サービス提供体制強化 picks one level: "2" → Ⅰ, "3" → Ⅱ, "4" → Ⅲ;
            ' any other value adds no row.
            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If
        If "3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ

            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If

        If "4" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            オプションコード = c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ

            Me.オプション行リスト.Add( _
                New TelmeVik.c請求_基本(Me, _
                                    オプションコード, _
                                    Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード, _
                                    Me.Is30日超スケジュール, _
                                    TelmeVik.en.スケジュール_算定単位.一回につき))
            Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , 公費情報リスト_伝送用)
        End If
        ' The two emergency add-ons are added only for type 21 and are counted per day.
        If 介護 = False Then
            If "2" = Mid(Me.緊急短期入所体制確保加算, 1, 1) Then
                オプションコード = c月間スケジュール21_短期生活.Code緊急短期入所体制確保加算
                Me.オプション行リスト.Add(
                    New TelmeVik.c請求_基本(Me,
                                        オプションコード,
                                        Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード,
                                        Me.Is30日超スケジュール,
                                        TelmeVik.en.スケジュール_算定単位.一日につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, ,
                                公費情報リスト_伝送用)
            End If
            If "2" = Mid(Me.緊急短期入所受入加算, 1, 1) Then
                オプションコード = c月間スケジュール21_短期生活.Code緊急短期入所受入加算
                Me.オプション行リスト.Add(
                    New TelmeVik.c請求_基本(Me,
                                        オプションコード,
                                        Me.事業所番号 & kキープレフィクス & Me.サービス種類 & "." & オプションコード,
                                        Me.Is30日超スケジュール,
                                        TelmeVik.en.スケジュール_算定単位.一日につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, ,
                                公費情報リスト_伝送用)
            End If

        End If
    End Sub
#End Region

#Region " 週間スケジュールデータベース関連 "
    'オプション行作成
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As TelmeVik.c請求_基本


        ' An index outside 0 to Count−1 returns Nothing instead of throwing.
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        Else
            Return Nothing
        End If
    End Function

    '週間業務DB設定
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim w週間DB_データ As New c週間DB_データ

        ' Only the service type is carried into the week record; no selections are copied.
        w週間DB_データ.対象_サービス種類 = (Me.サービス種類)
        With w週間DB_データ

        End With

        Return w週間DB_データ
    End Function

    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim w月間DB_データ As New c月間DB_データ
        w月間DB_データ.対象_サービス種類 = (Me.サービス種類)

        With w月間DB_データ
            ' The type-21 fields are filled only when the stored type converts to 21; the
            ' selections after End Select are copied for every type.
            Select Case fc.ToInt(Me.サービス種類)
                Case 21 '２１短期生活
                    .対象_短期_夜勤職員配置 = 夜勤職員配置加算

                    '追加看護体制加算対応

                    .対象_21_看護体制1 = 看護体制加算1
                    .対象_21_看護体制2 = 看護体制加算2
                    .対象_21_在宅中重度者受入 = 在宅中重度者受入

                    .対象_短期_緊急短期入所受入加算 = 緊急短期入所受入加算

                    .対象_21_緊急短期入所体制確保加算 = 緊急短期入所体制確保加算
                Case Else
            End Select
            .対象_短期_送迎 = 送迎
            .対象_21_機能訓練 = 機能訓練
            .対象_短期_療養食 = 療養食
            .対象_短期_認知症行動心理症状緊急対応 = 認知症行動心理症状緊急対応
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
        End With

        Return w月間DB_データ

    End Function
#End Region
End Class
