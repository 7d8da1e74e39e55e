' Builds one monthly schedule billing row for the 定期巡回随時訪問介護看護 service, together with the add-on
' charge rows that depend on it, and turns that row back into weekly and monthly database records.
' The constructor checks the raw schedule inputs, looks up the main service code, name and units
' through Ver4対応_サービスコード, and registers the row's dates with Add明細行_日付リスト. It then appends the
' add-on rows to オプション行リスト in a fixed order. Callers read those rows back by index through
' Getオプション行リスト. The Shared Code fields supply the add-on service codes and are read during
' construction, so they need values before any instance is built.
Imports jp.co.calbetor.xls.XlsReport

Imports jp.co.calbetor.common.Availability
Imports jp.co.calbetor.common.util


''' <summary>
''' One schedule row of service type 76. It is billed once a month by default, and its constructor
''' also creates child c請求_基本 rows for each add-on that applies.
''' </summary>
Public Class c月間スケジュール76_定期巡回随時訪問介護看護
	Inherits c請求_基本

#Region "共通で使用するインスタンスメンバ"
#Region "スケジュール入力項目"
	''' <summary>
	''' Shared by every instance. The constructor copies these codes into the add-on rows it
	''' creates, so each row gets whatever value these fields hold at the moment it is built.
	''' </summary>
	Public Shared Code緊急時訪問看護加算 As String
	Public Shared Code特別管理加算Ⅰ As String
	Public Shared Code特別管理加算Ⅱ As String
	Public Shared Code退院時共同指導加算 As String
	Public Shared Code通所利用減算１１ As String
	Public Shared Code通所利用減算１２ As String
	Public Shared Code通所利用減算１３ As String
	Public Shared Code通所利用減算１４ As String
	Public Shared Code通所利用減算１５ As String
	Public Shared Code通所利用減算２１ As String
	Public Shared Code通所利用減算２２ As String
	Public Shared Code通所利用減算２３ As String
	Public Shared Code通所利用減算２４ As String
	Public Shared Code通所利用減算２５ As String
       ''' <summary>
       ''' Used twice: as an add-on row code, and as a replacement for the main row's own code when
       ''' only terminal care is billed.
       ''' </summary>
       Public Shared Codeターミナルケア加算 As String

       Public Shared Codeサービス提供体制加算Ⅰ As String
       Public Shared Codeサービス提供体制加算Ⅱ As String
       Public Shared Codeサービス提供体制加算Ⅲ As String

       Public Shared Code処遇改善加算Ⅰ As String
       Public Shared Code処遇改善加算Ⅱ As String
       Public Shared Code処遇改善加算Ⅲ As String

       Public Shared Code初期加算 As String

       Public Shared Code特別地域訪問看護加算 As String
       Public Shared Code特別地域訪問看護加算日割 As String
       Public Shared Code中山間事業所加算 As String
       Public Shared Code中山間事業所加算日割 As String
       Public Shared Code中山間地域利用者加算 As String
       Public Shared Code中山間地域利用者加算日割 As String

       ''' <summary>
       ''' Only 市町村独自加算１ is read. The codes for higher selections are computed as numeric offsets
       ''' from it rather than taken from the fields that follow.
       ''' </summary>
       Public Shared Code市町村独自加算１ As String
       Public Shared Code市町村独自加算２ As String
       Public Shared Code市町村独自加算３ As String
       Public Shared Code市町村独自加算４ As String
       Public Shared Code市町村独自加算５ As String
       Public Shared Code市町村独自加算６ As String
       Public Shared Code市町村独自加算７ As String
       Public Shared Code市町村独自加算８ As String
       Public Shared Code市町村独自加算９ As String
       Public Shared Code市町村独自加算１０ As String
#End Region

#Region "共通 ※複数月間以上からは、Dim生成変数をメンバ変数に退避すれば、週間対応可"
       ''' <summary>
       ''' Checked against 要介護１ to 要介護５ during construction. Any other value on a row that has a
       ''' start date is flagged as a care-level error.
       ''' </summary>
       Public 要介護度 As String = ""

       Public サービス種別 As en.定期巡回随時訪問介護看護サービス種別

       ''' <summary>
       ''' The raw prorate flag from the caller. Is日割タイプ is derived from it, but stays False for
       ''' 初期加算 rows.
       ''' </summary>
       Public 有無_給付単位_日割り As Boolean = False

       Public 市町村独自加算 As Integer
       Public 週間データ用_曜日 As String = ""
#End Region

#Region "訪問介護看護"
       Public 訪問介護看護費区分 As String

       Public 資格者区分 As String

       Public 有無_看護サービスあり As Boolean

       Public 有無_ターミナルケア As Boolean
       ''' <summary>
       ''' Only the first character is tested: "2" makes the main row bill terminal care alone.
       ''' </summary>
       Public 有無_ターミナルケア加算のみ算定 As String = ""
       ''' <summary>
       ''' Left as Nothing unless terminal care survives the office check, so a death date implies
       ''' terminal care was in effect.
       ''' </summary>
       Public 死亡日 As DateTime = Nothing
       Public 有無_緊急時訪問看護 As Boolean

       Public 特別管理加算区分 As String = ""

       ''' <summary>
       ''' Office keys the add-ons were assigned to. An add-on is billed on this row only when its
       ''' key equals this row's FK_事業所.
       ''' </summary>
       Public 指定済み_緊急時訪問加算_FK_事業所 As String
       Public 指定済み_特別管理加算_FK_事業所 As String
       Public 指定済み_特別管理加算_区分 As String

       ''' <summary>
       ''' The first and second discharge joint guidance entries. Each is matched on both service
       ''' type and office.
       ''' </summary>
       Public 指定済み_退院時共同指導加算_FK_事業所_1回目 As String
       Public 指定済み_退院時共同指導加算_サービス種類_1回目 As Integer
       Public 指定済み_退院時共同指導加算_FK_事業所_2回目 As String
       Public 指定済み_退院時共同指導加算_サービス種類_2回目 As Integer
       Public 指定済み_ターミナルケア加算_FK_事業所 As String

       Public 摘要_指導加算_指導日_1回目 As DateTime
       Public 摘要_指導加算_指導日_2回目 As DateTime

       Public 有無_通所利用減算 As Boolean
#End Region

#End Region


       ''' <summary>
       ''' Filled only by the constructor, in this order: municipal, emergency visit, special
       ''' management, terminal care, discharge guidance, then service-provision-system rows. An
       ''' entry is added only when its condition holds.
       ''' </summary>
       Public オプション行リスト As New List(Of c請求_基本)
       ''' <summary>
       ''' Builds the row, validates it, and adds its add-on rows. When isErrAssertなし is True, the
       ''' first failed check sets ErrMsg and returns early, before any dates or add-ons are
       ''' registered. When it is False, failures are recorded as error codes and construction
       ''' carries on.
       ''' </summary>
       Sub New(ByVal iサービス種類_番号 As Integer,
                   ByVal isErrAssertなし As Boolean,
                   ByVal i更新キー As String,
                   ByVal iCash事業所情報 As cCashJigyosyo,
                   ByVal i公費リスト As List(Of c請求_公費情報),
                   ByVal i要介護度 As String,
                   ByVal iサービス開始_日時 As DateTime,
                   ByVal iサービス終了_日時 As DateTime,
                   ByVal i訪問介護看護費区分 As String,
                   ByVal iサービス種別 As en.定期巡回随時訪問介護看護サービス種別,
                   ByVal is看護サービス As Boolean,
                   ByVal i資格者区分 As String,
                   ByVal i有無_ターミナルケア As String,
                   ByVal i有無_ターミナルケアのみ算定 As String,
                   ByVal i死亡日 As DateTime,
                   ByVal i有無_緊急時加算 As String,
                   ByVal i特別管理加算区分 As String,
                   ByVal i指定済み_緊急時訪問加算_FK_事業所 As String,
                   ByVal i指定済み_特別管理加算_FK_事業所 As String,
                   ByVal i指定済み_特別管理加算_区分 As String,
                   ByVal i指定済み_退院時共同指導加算_FK_事業所_1回目 As String,
                   ByVal i指定済み_退院時共同指導加算_サービス種類_1回目 As Integer,
                   ByVal i摘要_指導加算_指導日_1回目 As DateTime,
                   ByVal i指定済み_退院時共同指導加算_FK_事業所_2回目 As String,
                   ByVal i指定済み_退院時共同指導加算_サービス種類_2回目 As Integer,
                   ByVal i摘要_指導加算_指導日_2回目 As DateTime,
                   ByVal i指定済み_ターミナルケア加算_FK_事業所 As String,
                   ByVal i有無_給付単位_日割り As Boolean,
                   ByVal i日割_開始日 As Integer,
                   ByVal i日割_終了日 As Integer,
                   ByRef i日割_月間リスト() As String,
                   ByVal i市町村独自加算 As Integer,
                   ByVal i通所利用減算 As String,
                   ByVal iIs中山間地域事業所 As Boolean,
                   ByVal iIs中山間地域利用者 As Boolean,
                   ByVal i施設区分 As String,
                   ByVal iサービス提供体制強化加算 As String,
                   ByVal i処遇改善加算 As String)

           ' The base row is filled from the office cache. The address is the prefecture, city and
           ' two remaining parts joined without separators. The discount and special-area values
           ' are chosen by the service type number.
           MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分,
                      iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号),
                      iCash事業所情報.名称,
                      iCash事業所情報.住所_郵便番号,
                      iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
                      iCash事業所情報.TEL,
                      iCash事業所情報.FAX,
                      iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "",
                      iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号),
                      iIs中山間地域事業所,
                      iIs中山間地域利用者,
                      iサービス提供体制強化加算,
                      False, i処遇改善加算, False, False, "", iサービス種類_番号)
           Dim サービス種類名 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

#Region "定数経由で、設定し、以降は、削除時に、定数を呼ぶ場合は、注意"
           Dim is要介護度_月間すべて違う As Boolean
           Dim is事業所_未選択 As Boolean
           Dim isサービス開始_日時 As Boolean
           Dim isサービス終了_日時 As Boolean
           Dim is特別管理加算 As Boolean
           Dim cas事業所情報 As cCashJigyosyo
           Dim sサービス名称 As String
           Dim sサービスコード As String
           Dim iサービス単位数 As Integer
           Dim chキー As String
           Dim 対象公費リスト As List(Of c請求_公費情報)
           Dim 年 As Integer
           Dim 月 As Integer
           Dim Tmpサービス次第_日時_開始 As DateTime
           Dim Tmpサービス次第_日時_終了 As DateTime
           Dim Obj As c請求_基本
#End Region

           訪問介護看護費区分 = i訪問介護看護費区分
           有無_看護サービスあり = is看護サービス
           サービス種別 = iサービス種別

           ' This is the default unit. 初期加算 and 通所利用減算 rows override it later, but only if the
           ' service code lookup does not abort.
           Me.算定単位 = en.スケジュール_算定単位.月1回限度

           要介護度 = i要介護度

           サービス開始_日時 = iサービス開始_日時
           サービス終了_日時 = iサービス終了_日時

           有無_給付単位_日割り = i有無_給付単位_日割り

           ' 日割_日数 counts both end days. For example, a start of 10 and an end of 20 gives 20 − 10
           ' + 1 = 11. A start day of 0 forces the count to 0, whatever the end day is.
           If 有無_給付単位_日割り = True Then
               Is日割タイプ = If(サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算, False, True)

               日割_サービス開始日付 = i日割_開始日
               日割_サービス終了日付 = i日割_終了日

               日割_日数 = i日割_終了日 - i日割_開始日 + 1
               If i日割_開始日 = 0 Then
                   日割_日数 = 0
               End If
           End If

           日割_月間リスト = i日割_月間リスト

           資格者区分 = i資格者区分

           有無_ターミナルケア = CBool(fc.ToInt(i有無_ターミナルケア) = 2)
           有無_ターミナルケア加算のみ算定 = i有無_ターミナルケアのみ算定


           ' Terminal care is dropped unless this row's office is the one terminal care was
           ' assigned to, or when the row has no office. The same check is repeated below for
           ' emergency visits and special management.
           If "" = FK_事業所 OrElse FK_事業所 <> i指定済み_ターミナルケア加算_FK_事業所 Then
               有無_ターミナルケア = False
           End If

           死亡日 = Nothing
           If 有無_ターミナルケア = True Then
               死亡日 = i死亡日
           End If

           有無_緊急時訪問看護 = CBool(fc.ToInt(i有無_緊急時加算) = 2)

           If "" = FK_事業所 OrElse FK_事業所 <> i指定済み_緊急時訪問加算_FK_事業所 Then
               有無_緊急時訪問看護 = False
           End If

           特別管理加算区分 = i指定済み_特別管理加算_区分
           ' When the office does not match, the special management category falls back to "1.なし",
           ' which later keeps it below the threshold that triggers the add-on.
           If "" = FK_事業所 OrElse FK_事業所 <> i指定済み_特別管理加算_FK_事業所 Then
               特別管理加算区分 = "1.なし"
           End If


           指定済み_特別管理加算_区分 = i指定済み_特別管理加算_区分

           Dim is退院時共同指導加算_初期加算_かぶり As Boolean = False

           If FK_事業所 = i指定済み_緊急時訪問加算_FK_事業所 Then
               is退院時共同指導加算_初期加算_かぶり = True
           End If

           指定済み_緊急時訪問加算_FK_事業所 = i指定済み_緊急時訪問加算_FK_事業所
           指定済み_特別管理加算_FK_事業所 = i指定済み_特別管理加算_FK_事業所
           指定済み_退院時共同指導加算_FK_事業所_1回目 = i指定済み_退院時共同指導加算_FK_事業所_1回目
           指定済み_退院時共同指導加算_サービス種類_1回目 = i指定済み_退院時共同指導加算_サービス種類_1回目
           摘要_指導加算_指導日_1回目 = i摘要_指導加算_指導日_1回目
           指定済み_退院時共同指導加算_FK_事業所_2回目 = i指定済み_退院時共同指導加算_FK_事業所_2回目
           指定済み_退院時共同指導加算_サービス種類_2回目 = i指定済み_退院時共同指導加算_サービス種類_2回目
           摘要_指導加算_指導日_2回目 = i摘要_指導加算_指導日_2回目
           指定済み_ターミナルケア加算_FK_事業所 = i指定済み_ターミナルケア加算_FK_事業所


           摘要_指導加算_指導日_1回目 = i摘要_指導加算_指導日_1回目
           摘要_指導加算_指導日_2回目 = i摘要_指導加算_指導日_2回目

           有無_通所利用減算 = CBool(fc.ToInt(i通所利用減算) = 2)

           市町村独自加算 = mAdo.Null2Int(i市町村独自加算)

           ' Cleared before validation. A non-empty ErrMsg after construction means the row was
           ' rejected in assert mode.
           ErrMsg = ""

           ' True only when a start date exists and the care level is none of 要介護１ to 要介護５. A row
           ' with no start date is never flagged here.
           is要介護度_月間すべて違う = (Not mAdo.isNullDate(iサービス開始_日時)) AndAlso
                                                              (Not (i要介護度 = "要介護１")) And
                                                              (Not (i要介護度 = "要介護２")) And
                                                              (Not (i要介護度 = "要介護３")) And
                                                              (Not (i要介護度 = "要介護４")) And
                                                              (Not (i要介護度 = "要介護５"))

           If is要介護度_月間すべて違う Then
               Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
           End If

           is事業所_未選択 = ("" = iCash事業所情報.PK_サービス事業者)
           isサービス開始_日時 = mAdo.isNullDate(iサービス開始_日時)
           ' True when the end date is missing or falls before the start date. An end equal to the
           ' start passes.
           isサービス終了_日時 = ((Not mAdo.isNullDate(iサービス終了_日時)) AndAlso (iサービス開始_日時 <= iサービス終了_日時)) <> True
           ' Flags an empty but non-Nothing category. A Nothing value is not reported.
           is特別管理加算 = (Not (i特別管理加算区分 Is Nothing)) AndAlso ("" = i特別管理加算区分)

           ' In assert mode the checks run in this order (care level, office, start, end, special
           ' management), and only the first failure's message is kept.
           If isErrAssertなし Then
               If is要介護度_月間すべて違う Then
                   ErrMsg = "指定の日付は、要介護度が異なるためスケジュールできません"
                   Exit Sub
               End If
               If is事業所_未選択 Then
                   ErrMsg = "事業所を指定してください"
                   Exit Sub
               End If

               ' 初期加算 and 通所利用減算 rows carry no visit times, so the time and special management
               ' checks are skipped for them.
               If サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 OrElse
                   サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 Then
               Else
                   If isサービス開始_日時 Then
                       ErrMsg = "開始時間を指定してください"
                       Exit Sub
                   End If
                   If isサービス終了_日時 Then
                       ErrMsg = "終了時間を指定してください"
                       Exit Sub
                   End If
                   If is特別管理加算 Then
                       ErrMsg = "特別管理加算のⅠかⅡを選択してください"
                       Exit Sub
                   End If
               End If
           Else
               If is事業所_未選択 Then
                   Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
               End If
               If isサービス開始_日時 Then
                   Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
               End If
               If isサービス終了_日時 Then
                   Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
               End If
           End If

           cas事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_事業所)

           sサービス名称 = ""
           sサービスコード = ""
           Dim ICA_Err As String
           ICA_Err = ""
           iサービス単位数 = 0
           ' Chooses the service code from the fee category, service kind, care level,
           ' qualification, prorated day count and times. Name, code and any error text come back
           ' through the ByRef arguments.
           Ver4対応_サービスコード.Get_76_ServiceCode(訪問介護看護費区分, サービス種別, 要介護度, 資格者区分, 日割_日数, サービス開始_日時, サービス終了_日時, sサービス名称, sサービスコード, ICA_Err)

           ' In assert mode a lookup error ends construction here, with no dates or add-ons added.
           ' Otherwise the row continues even with an empty code, and that empty code is recorded
           ' as an error.
           If isErrAssertなし And ICA_Err <> "" Then
               ErrMsg = ICA_Err
           Else
               If "" = sサービスコード Then
                   Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
               End If

               サービスコード = sサービスコード
               サービス名称 = sサービス名称
               ' The master lookup key is the service type followed directly by the code. A blank
               ' name or zero units only raises an error code and does not stop the row.
               Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_73(サービス開始_日時, サービス種類 & サービスコード, sサービス名称, iサービス単位数, "")
               If ("" = sサービス名称) Then
                   Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
               End If

               If 0 = iサービス単位数 Then
                   Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
               End If

               サービス単位数 = iサービス単位数

               ' When only terminal care is billed, the main row's code, name and units are
               ' replaced by the terminal care entry, and its note becomes the death date.
               Me.Isターミナルケア加算のみ算定 = ("2" = Mid(有無_ターミナルケア加算のみ算定, 1, 1))

               If Me.Isターミナルケア加算のみ算定 = True Then
                   サービスコード = Codeターミナルケア加算
                   Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(サービス開始_日時, iサービス種類_番号 & Codeターミナルケア加算, sサービス名称, iサービス単位数)
                   サービス名称 = sサービス名称
                   サービス単位数 = iサービス単位数

                   摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(死亡日)

               End If

               ' A non-zero discount is appended to the note as a percentage. For example, a
               ' discount of 10 turns a note holding the death date into that date followed by
               ' "10%".
               If iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) <> 0 Then
                   摘要 &= iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"
               End If

               If サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 Then
                   Is小規模多機能_初期加算の期間_スケジュール = True
               End If

               ' For 初期加算 the last assignment wins, leaving 月30日限度 as the billing unit.
               If サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 Then
                   算定単位 = en.スケジュール_算定単位.一回につき
                   算定単位 = en.スケジュール_算定単位.月30日限度

               ElseIf サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 Then
                   Me.算定単位 = en.スケジュール_算定単位.一日につき
               End If

               対象公費リスト = Adj公費リスト(iサービス種類_番号, i公費リスト)

               年 = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
               月 = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
               Tmpサービス次第_日時_開始 = Me.サービス開始_日時
               Tmpサービス次第_日時_終了 = Me.サービス終了_日時

               ' 初期加算 rows and standalone reduction rows keep the full start and end. Only other
               ' prorated rows are narrowed to the prorate days.
               If Me.Is地域密着型_7X_初期加算行 Then
               ElseIf Me.Is地域密着型_7X_減算独立行 Then
               Else
                   ' Prorate days are placed in the year and month of the service start. For
                   ' example, days 10 and 20 give the 10th and 20th of that month. A day of 0
                   ' leaves that end as Nothing.
                   If Me.Is日割タイプ Then
                       If 0 = i日割_開始日 Then
                           Tmpサービス次第_日時_開始 = Nothing
                       Else
                           Tmpサービス次第_日時_開始 = DateSerial(年, 月, i日割_開始日)
                       End If

                       If 0 = i日割_終了日 Then
                           Tmpサービス次第_日時_終了 = Nothing
                       Else
                           Tmpサービス次第_日時_終了 = DateSerial(年, 月, i日割_終了日)
                       End If
                   End If
               End If

               Add明細行_日付リスト(Me, Tmpサービス次第_日時_開始, Tmpサービス次第_日時_終了, Integer.MinValue, 対象公費リスト)

               ' Aggregation key pattern: office number, the branch segment, service type, ".",
               ' code, ".", start HM, ".", end HM. Reduction rows use ".2.7" and 初期加算 rows use
               ' ".2.8", so each is totalled apart from the ordinary visit rows that use ".1.1.".
               chキー = ".1.1."
               If サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 Then
                   chキー = ".2.7"
               ElseIf サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 Then
                   chキー = ".2.8"
               End If

               利用提供票用集計キー = 事業所番号 & chキー & サービス種類 & "." & サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時)

               ' Rows with no visit time get a fixed "1.23:59." prefix, so their sort keys group
               ' apart from timed rows that start with "1.".
               chキー = "1."
               If サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 OrElse サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 Then
                   chキー = "1.23:59."
               End If

               画面表示用ソートキー = chキー & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時) & "." & iサービス種類_番号 & "." & FK_事業所

               ' Add-on rows are created only for ordinary rows. 初期加算 and standalone reduction
               ' rows never get any.
               If Me.Is地域密着型_7X_初期加算行 Then
                   chキー = chキー
               ElseIf Me.Is地域密着型_7X_減算独立行 Then
               Else

                   chキー = ".1.2." 'これは、定数ではだめ
                   sサービスコード = ""

                   ' A selection of 1 or less adds nothing. Otherwise the code is the base
                   ' municipal code plus two for each step above 2, plus one when prorated. For
                   ' example, if the base converts to 8000, a selection of 3 on a prorated row
                   ' gives 8000 + 2 + 1 = 8003.
                   If 1 < 市町村独自加算 Then
                       sサービスコード = fc.ToInt(Code市町村独自加算１) _
                                       + ((市町村独自加算 - 1) - 1) * 2 _
                                       + (CInt(IIf(Me.Is日割タイプ, 1, 0)))
                       With iCash事業所情報
                           Obj = New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき)
                           オプション行リスト.Add(Obj)
                           ' A prorated municipal row shares the narrowed prorate dates. Otherwise
                           ' it spans the full service range as a monthly row.
                           If Me.Is日割タイプ Then
                               Obj.Is日割タイプ = Me.Is日割タイプ
                               Add明細行_日付リスト(Obj, Tmpサービス次第_日時_開始, Tmpサービス次第_日時_終了, Integer.MinValue, 対象公費リスト)
                           Else
                               Add明細行_日付リスト(Obj, Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                           End If
                       End With
                   End If

                   ' The emergency visit, special management, terminal care and discharge guidance
                   ' add-ons apply only to rows with a nursing service.
                   If Me.有無_看護サービスあり = True Then

                       If Me.有無_緊急時訪問看護 Then
                           sサービスコード = Code緊急時訪問看護加算
                           オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき))
                           With オプション行リスト(オプション行リスト.Count - 1)
                               Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                           End With
                       End If

                       ' A category converting to 2 selects Ⅰ, 3 selects Ⅱ, and any higher value
                       ' also falls back to Ⅰ.
                       If 2 <= fc.ToInt(Me.特別管理加算区分) Then
                           sサービスコード = Code特別管理加算Ⅰ
                           If 3 = fc.ToInt(Me.特別管理加算区分) Then
                               sサービスコード = Code特別管理加算Ⅱ
                           End If

                           オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき))
                           With オプション行リスト(オプション行リスト.Count - 1)
                               Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                           End With
                       End If

                       ' Skipped when the main row is already the terminal care charge, so that
                       ' charge is never added twice.
                       If Me.Isターミナルケア加算のみ算定 = False Then
                           If Me.有無_ターミナルケア Then
                               sサービスコード = Codeターミナルケア加算
                               オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき))
                               With オプション行リスト(オプション行リスト.Count - 1)
                                   Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                               End With
                           End If

                           ' The note goes on the most recently added add-on row. Because 死亡日 is
                           ' set only when terminal care held, in the normal case that row is the
                           ' terminal care row just added above.
                           If (Not mAdo.isNullDate(Me.死亡日)) AndAlso オプション行リスト.Count > 0 Then
                               オプション行リスト(オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(Me.死亡日)
                           End If

                       End If

                       ' Bit flags: 1 when the first guidance entry matches this row's service
                       ' type and office, 2 when the second does. For example, both matching gives
                       ' 3.
                       Dim int入力済み指導加算数 As Integer
                       int入力済み指導加算数 = 0

                       If intサービス種類 = 指定済み_退院時共同指導加算_サービス種類_1回目 AndAlso
                           FK_事業所 = 指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                           int入力済み指導加算数 = 1
                       End If

                       If intサービス種類 = 指定済み_退院時共同指導加算_サービス種類_2回目 AndAlso
                           FK_事業所 = 指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                           int入力済み指導加算数 += 2
                       End If

                       If int入力済み指導加算数 >= 1 Then
                           Dim E複数月間以上区分 As en.スケジュール_算定単位

                           E複数月間以上区分 = en.スケジュール_算定単位.一月につき

                           sサービスコード = Code退院時共同指導加算 'ICAマスター更新の為

                           オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, E複数月間以上区分))

                           Dim day_Start As Integer = 1
                           Dim S指摘日 As DateTime = Nothing
                           ' When both entries match, the first entry's guidance date is the one
                           ' written to the note.
                           If intサービス種類 = 指定済み_退院時共同指導加算_サービス種類_1回目 AndAlso
                              FK_事業所 = 指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                               S指摘日 = 摘要_指導加算_指導日_1回目
                           ElseIf intサービス種類 = 指定済み_退院時共同指導加算_サービス種類_2回目 AndAlso
                              FK_事業所 = 指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                               S指摘日 = 摘要_指導加算_指導日_2回目
                           End If

                           ' With both entries matching, the count starts at 2 instead of 1. It is
                           ' passed to the date list and stored as the monthly count, so one row
                           ' stands for two guidance sessions.
                           If 3 = int入力済み指導加算数 Then
                               day_Start = 2
                           End If

                           オプション行リスト(オプション行リスト.Count - 1).月単位の算定時の回数 = day_Start

                           With オプション行リスト(オプション行リスト.Count - 1)
                               Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True, day_Start)
                           End With

                           オプション行リスト(オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(S指摘日)

                       End If
                   End If

                   ' The first character of the strengthening setting picks the tier: "2" gives Ⅰ,
                   ' "3" gives Ⅱ, "4" gives Ⅲ, and anything else adds no row. These rows do not
                   ' depend on the nursing flag.
                   If ("2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1)) Then
                       sサービスコード = Codeサービス提供体制加算Ⅰ
                       オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき))
                       With オプション行リスト(オプション行リスト.Count - 1)
                           Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                       End With
                   End If

                   If ("3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1)) Then
                       sサービスコード = Codeサービス提供体制加算Ⅱ
                       オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき))
                       With オプション行リスト(オプション行リスト.Count - 1)
                           Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                       End With
                   End If

                   If ("4" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1)) Then
                       sサービスコード = Codeサービス提供体制加算Ⅲ
                       オプション行リスト.Add(New c請求_基本(Me, sサービスコード, 事業所番号 & chキー & サービス種類 & "." & sサービスコード, en.スケジュール_算定単位.一月につき))
                       With オプション行リスト(オプション行リスト.Count - 1)
                           Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, 対象公費リスト, True)
                       End With
                   End If
               End If
           End If
       End Sub

       ''' <summary>
       ''' Returns Nothing for any index outside the list, including negatives, so callers can step
       ''' upward from 0 until Nothing comes back.
       ''' </summary>
       Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
           If (i行番号 >= 0 AndAlso i行番号 < オプション行リスト.Count) = False Then
               Return Nothing
           Else
               Return オプション行リスト(i行番号)
           End If
       End Function


#Region "スケジュールの週間データから、週間DB"
       ''' <summary>
       ''' Copies this row's settings into a weekly record. Prorate days and terminal care details
       ''' are not carried into it.
       ''' </summary>
       Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
           Dim 週間DBデータ As New c週間DB_データ
           週間DBデータ.対象_サービス種類 = Me.サービス種類

           With 週間DBデータ
               .対象_76_訪問介護看護_訪問介護看護費区分 = Me.訪問介護看護費区分
               .対象_76_訪問介護看護_資格者区分 = Me.資格者区分
               .対象_76_訪問介護看護_看護サービス = Me.有無_看護サービスあり

               ' Stored as the numeric enum value, a dot, and the enum name. For example, a member
               ' with value 3 named 初期加算 is written as "3.初期加算".
               .対象_7X_小規模多機能_サービス種別 = CStr(Me.サービス種別) & "." & Me.サービス種別.ToString
               .対象_7X_小規模多機能_市町村独自加算 = Me.市町村独自加算

               .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化

               .対象_7X_月１回_緊急時訪問 = CStr(IIf(Me.有無_緊急時訪問看護, "2.あり", "1.なし"))
               ' The special management field receives the assigned office key, not a yes/no text
               ' like the emergency visit field above it.
               .対象_7X_月１回_特別管理 = Me.指定済み_特別管理加算_FK_事業所
               .対象_7X_区分_特別管理 = Me.特別管理加算区分
               .対象_76_訪問介護看護_通所利用減算 = CStr(IIf(Me.有無_通所利用減算, "2.あり", "1.なし"))
           End With
           Return 週間DBデータ
       End Function
#End Region

#Region "スケジュールの月間データから、月間DB"
       ''' <summary>
       ''' Builds the record for day i日付 of the start month, reusing the row's start and end times.
       ''' Per DateSerial, a day past the month's end rolls into the following month.
       ''' </summary>
       Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
           Dim 月間DBデータ As New c月間DB_データ
           月間DBデータ.対象_サービス種類 = Me.サービス種類

           Dim i月 As Integer
           Dim ich時間 As String
           Dim i年 As Integer
           With 月間DBデータ
               i年 = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
               i月 = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
               ich時間 = ""
               ich時間 = fc.d日付関係.時間HM(Me.サービス開始_日時)
               ' The date is turned into text and joined to the time with a single space, so the
               ' stored value is a date-and-time string.
               .サービス開始日時 = DateSerial(i年, i月, i日付) & " " & ich時間
               ich時間 = fc.d日付関係.時間HM(Me.サービス終了_日時)
               .サービス終了日時 = DateSerial(i年, i月, i日付) & " " & ich時間

               ' 初期加算 rows carry no visit settings, so every fee, prorate and add-on field is
               ' written as empty, zero or "1.なし".
               If Me.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 Then

                   .対象_76_訪問介護看護_訪問介護看護費区分 = ""
                   .対象_76_訪問介護看護_資格者区分 = ""
                   .対象_76_訪問介護看護_看護サービス = False

                   .対象_7X_小規模多機能_サービス種別 = CStr(Me.サービス種別) & "." & Me.サービス種別.ToString

                   .対象_XX_サービス提供体制強化加算 = "1.なし" '小多機能側でない事を示す ダミー

                   .対象_7X_月単位_給付単位_日割有無 = False '日割なし
                   .対象_XX_日割開始日 = 0
                   .対象_XX_日割終了日 = 0
                   .対象_7X_小規模多機能_市町村独自加算 = 0

                   .対象_7X_ターミナルケア = "1.なし"

                   .対象_XX_退院時共同指導加算_指導日_1回目 = Nothing
                   .対象_XX_退院時共同指導加算_指導日_2回目 = Nothing
                   .対象_7X_区分_特別管理 = "1.なし"
                   .対象_7X_月１回_特別管理 = "1.なし"
                   .対象_7X_月１回_緊急時訪問 = "1.なし"
               Else
                   .対象_76_訪問介護看護_訪問介護看護費区分 = Me.訪問介護看護費区分
                   .対象_76_訪問介護看護_資格者区分 = Me.資格者区分
                   .対象_76_訪問介護看護_看護サービス = Me.有無_看護サービスあり

                   .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化

                   ' Writes the derived Is日割タイプ rather than the raw prorate flag, so a row that
                   ' was passed the prorate flag but is not prorated stores False here.
                   .対象_7X_月単位_給付単位_日割有無 = Me.Is日割タイプ
                   .対象_XX_日割開始日 = Me.日割_サービス開始日付
                   .対象_XX_日割終了日 = Me.日割_サービス終了日付

                   .対象_7X_小規模多機能_市町村独自加算 = Me.市町村独自加算

                   .対象_7X_小規模多機能_サービス種別 = CStr(Me.サービス種別) & "." & Me.サービス種別.ToString

                   .対象_7X_月１回_緊急時訪問 = CStr(IIf(Me.有無_緊急時訪問看護, "2.あり", "1.なし"))

                   .対象_7X_月１回_特別管理 = Me.指定済み_特別管理加算_FK_事業所
                   .対象_7X_区分_特別管理 = Me.特別管理加算区分

                   .対象_7X_ターミナルケア = CStr(IIf(Me.有無_ターミナルケア, "2.あり", "1.なし"))
                   .対象_7X_死亡日 = Me.死亡日

                   .対象_XX_退院時共同指導加算_指導日_1回目 = Me.摘要_指導加算_指導日_1回目
                   .対象_XX_退院時共同指導加算_指導日_2回目 = Me.摘要_指導加算_指導日_2回目

                   .対象_76_訪問介護看護_通所利用減算 = CStr(IIf(Me.有無_通所利用減算, "2.あり", "1.なし"))
               End If
           End With
           Return 月間DBデータ
       End Function
#End Region


   End Class
