' Builds the billing rows for one home-nursing visit schedule. It covers care insurance (service
' type 13 or 63) and, when a medical monthly record is passed, medical insurance. It also supplies
' shared routines that adjust lists of medical monthly records. The constructor checks its input,
' looks up the main service code and units, then appends add-on rows to オプション行リスト. Each add-on row
' is keyed by office number, a ".1.2." marker, the type and the code. The conversion functions
' copy the stored flags back into weekly or monthly DB records. The shared routines expand one
' medical schedule into per-day records, set the multiple-visit add-ons, drop 精神療養費Ⅱ days beyond
' three per week, and keep each month-limited add-on on a single record.
Option Strict Off
Option Explicit On

Public Class c月間スケジュール13_訪問看護
    Inherits c請求_基本

    ''' <summary>
    ''' Shared code strings used as the service codes of the care-insurance add-on rows. This class
    ''' only reads them, so each stays Nothing until something assigns it.
    ''' </summary>
    Public Shared Code特別地域加算１ As String
    Public Shared Code特別地域加算２ As String
    Public Shared Code中山間地域事業所加算１ As String
    Public Shared Code中山間地域事業所加算２ As String
    Public Shared Code中山間地域利用者加算１ As String
    Public Shared Code中山間地域利用者加算２ As String
    Public Shared Code緊急時訪問看護加算１ As String
    Public Shared Code緊急時訪問看護加算２ As String
    Public Shared Code特別管理加算Ⅰ As String
    Public Shared Code特別管理加算Ⅱ As String
    Public Shared Codeターミナルケア加算 As String
    Public Shared Codeサービス提供体制強化加算１ As String
    Public Shared Codeサービス提供体制強化加算２ As String
    Public Shared Code特別指示減算 As String
    Public Shared Code初回加算 As String
    Public Shared Code退院時共同指導加算 As String
    Public Shared Code介護連携強化加算 As String

    '--2012.2.1追加------------☆-------☆-
    Public Shared Code特別地域加算２日割 As String
    Public Shared Code中山間地域事業所加算２日割 As String
    Public Shared Code中山間地域利用者加算２日割 As String
    '------------☆-------☆--------------

    Public 資格者区分 As String = ""

    ''' <summary>
    ''' Flag strings in this class are tested by their first character, with "2" meaning selected
    ''' (Mid(x, 1, 1) = "2"). Some are instead read as numbers through ToInt.
    ''' </summary>
    Public 有無_ターミナルケア As String = ""
    Public 有無_ターミナルケア加算のみ算定 As String = ""
    ''' <summary>
    ''' Holds the DateTime default unless the terminal-care flag starts with "2". In that case the
    ''' constructor copies the service end date here.
    ''' </summary>
    Public 死亡日 As Date = Nothing

    ''' <summary>
    ''' Forced to "1.非該当" in the constructor when this office is not the designated emergency-visit
    ''' office.
    ''' </summary>
    Public 有無_緊急時訪問看護 As String = ""
    ''' <summary>
    ''' Read through ToInt: 2 selects 特別管理加算Ⅰ and 3 selects Ⅱ. The constructor forces it to "1.なし"
    ''' when this office is not the designated one.
    ''' </summary>
    Public 特別管理加算区分 As String = ""

    ''' <summary>
    ''' A first character of "2" here clears the overlap flag that is passed to the code lookup.
    ''' </summary>
    Public 有無_緊急時夜朝加算 As String = ""

    Public 有無_二人訪問 As String = ""
    Public 有無_二人訪問_30分未満 As String = ""
    Public 有無_時間延長 As String = ""
    ''' <summary>
    ''' The default is spaces rather than empty, so its first character is " ", which never equals
    ''' "2".
    ''' </summary>
    Public 有無_一日で２回超 As String = "  "
    Public 有無_初回加算 As String = "    "
    Public 有無_介護連携強化加算 As String = ""
    '--2012.2.1追加------------☆-------☆-
    Public 有無_強制でリハビリ2超 As String = ""
    '------------☆-------☆--------------

    Public 週間データ用_曜日 As String = ""
    ''' <summary>
    ''' Designated office keys for monthly add-ons. The constructor compares each one with FK_事業所,
    ''' so only that office can claim the add-on.
    ''' </summary>
    Public 指定済み_緊急時訪問加算_FK_事業所 As String
    Public 指定済み_特別管理加算_FK_事業所 As String
    Public 指定済み_特別管理加算_区分 As String

    ''' <summary>
    ''' First and second discharge-guidance designations. Each pairs an office key with a service
    ''' type, and both must match this row.
    ''' </summary>
    Public 指定済み_退院時共同指導加算_FK_事業所_1回目 As String
    Public 指定済み_退院時共同指導加算_サービス種類_1回目 As Integer
    Public 指定済み_退院時共同指導加算_FK_事業所_2回目 As String
    Public 指定済み_退院時共同指導加算_サービス種類_2回目 As Integer
    Public 指定済み_ターミナルケア加算_FK_事業所 As String

    ''' <summary>
    ''' Dates written into the 摘要 of the matching add-on rows and copied into the weekly and monthly
    ''' records.
    ''' </summary>
    Public 摘要_連携加算_出席日 As Date
    Public 摘要_指導加算_指導日_1回目 As Date
    Public 摘要_指導加算_指導日_2回目 As Date

    ''' <summary>
    ''' Add-on rows that the constructor builds after the main row, in the order they are added.
    ''' Code elsewhere in the class writes to the last entry right after adding it.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    ''' <summary>
    ''' Shared medical service codes used by New医療 and addオプション行_日付情報. Like the care codes above,
    ''' they are only read here.
    ''' </summary>
    Public Shared Code医療_基本療養費Ⅰ正看３ As String
    Public Shared Code医療_基本療養費Ⅰ正看４ As String
    Public Shared Code医療_基本療養費Ⅰ准看３ As String
    Public Shared Code医療_基本療養費Ⅰ准看４ As String
    Public Shared Code医療_基本療養費Ⅱ As String
    Public Shared Code医療_基本療養費ⅠＰＴ等３ As String
    Public Shared Code医療_基本療養費ⅠＰＴ等４ As String
    Public Shared Code医療_基本療養費Ⅱ正看３ As String
    Public Shared Code医療_基本療養費Ⅱ正看４ As String
    Public Shared Code医療_基本療養費ⅡＰＴ等３ As String
    Public Shared Code医療_基本療養費ⅡＰＴ等４ As String
    Public Shared Code医療_基本療養費Ⅱ准看３ As String
    Public Shared Code医療_基本療養費Ⅱ准看４ As String
    Public Shared Code医療_基本療養費Ⅲ正看 As String
    Public Shared Code医療_基本療養費ⅢＰＴ等 As String
    Public Shared Code医療_基本療養費Ⅰがん看 As String
    Public Shared Code医療_基本療養費Ⅰ褥瘡看 As String
    Public Shared Code医療_基本療養費Ⅱがん看 As String
    Public Shared Code医療_基本療養費Ⅱ褥瘡看 As String
    Public Shared Code医療_精神基本療養費Ⅰ正看３_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅰ正看３_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅰ正看４_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅰ正看４_30分以上 As String
    Public Shared Code医療_精神基本療養費ⅠＯＴ３_30分未満 As String
    Public Shared Code医療_精神基本療養費ⅠＯＴ３_30分以上 As String
    Public Shared Code医療_精神基本療養費ⅠＯＴ４_30分未満 As String
    Public Shared Code医療_精神基本療養費ⅠＯＴ４_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅰ准看３_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅰ准看３_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅰ准看４_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅰ准看４_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅱ正看 As String
    Public Shared Code医療_精神基本療養費ⅡＯＴ As String
    Public Shared Code医療_精神基本療養費Ⅲ正看３_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅲ正看３_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅲ正看４_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅲ正看４_30分以上 As String
    Public Shared Code医療_精神基本療養費ⅢＯＴ３_30分未満 As String
    Public Shared Code医療_精神基本療養費ⅢＯＴ３_30分以上 As String
    Public Shared Code医療_精神基本療養費ⅢＯＴ４_30分未満 As String
    Public Shared Code医療_精神基本療養費ⅢＯＴ４_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅲ准看３_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅲ准看３_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅲ准看４_30分未満 As String
    Public Shared Code医療_精神基本療養費Ⅲ准看４_30分以上 As String
    Public Shared Code医療_精神基本療養費Ⅳ正看 As String
    Public Shared Code医療_精神基本療養費ⅣＯＴ As String

    Public Shared Code医療_難病複数回訪問加算２ As String
    Public Shared Code医療_難病複数回訪問加算３ As String

    Public Shared Code医療_延長時間加算１ As String
    Public Shared Code医療_延長時間加算２ As String
    Public Shared Code医療_延長時間加算３ As String
    Public Shared Code医療_延長時間加算４ As String
    Public Shared Code医療_延長時間加算５ As String

    Public Shared Code医療_緊急訪問看護加算 As String
    Public Shared Code医療_長時間訪問看護加算 As String
    Public Shared Code医療_乳幼児加算 As String
    Public Shared Code医療_幼児加算 As String
    Public Shared Code医療_複数名訪問看護加算看 As String
    Public Shared Code医療_複数名訪問看護加算准看 As String
    Public Shared Code医療_特別地域訪問看護加算 As String
    Public Shared Code医療_訪問看護管理療養費１ As String
    Public Shared Code医療_訪問看護管理療養費２ As String
    Public Shared Code医療_２４時間対応体制加算 As String
    Public Shared Code医療_２４時間連絡体制加算 As String
    Public Shared Code医療_退院時共同指導加算１ As String
    Public Shared Code医療_退院時共同指導加算２ As String
    Public Shared Code医療_退院支援指導加算 As String
    Public Shared Code医療_在宅患者連携指導加算 As String
    Public Shared Code医療_在宅患者緊急時カンファレンス加算 As String
    Public Shared Code医療_訪問看護情報提供療養費 As String
    Public Shared Code医療_訪問看護ターミナルケア療養費 As String
    Public Shared Code医療_複数名訪問看護加算補助者 As String
    Public Shared Code医療_複数名訪問看護加算精神福祉士 As String
    Public Shared Code医療_複数名訪問看護加算ＰＴ等 As String
    Public Shared Code医療_複数名訪問看護加算ＯＴ As String
    Public Shared Code医療_夜間早朝訪問看護加算 As String
    Public Shared Code医療_深夜訪問看護加算 As String
    Public Shared Code医療_特別管理加算 As String
    Public Shared Code医療_特別管理加算高 As String
    Public Shared Code医療_特別管理指導加算１ As String
    Public Shared Code医療_特別管理指導加算２ As String

    Public Const Code医療_基本療養費Ⅱ正看３_３人以上 As String = "A311"
    Public Const Code医療_基本療養費Ⅱ正看４_３人以上 As String = "A312"
    Public Const Code医療_基本療養費ⅡＰＴ等３_３人以上 As String = "A313"
    Public Const Code医療_基本療養費ⅡＰＴ等４_３人以上 As String = "A314"
    Public Const Code医療_基本療養費Ⅱ准看３_３人以上 As String = "A315"
    Public Const Code医療_基本療養費Ⅱ准看４_３人以上 As String = "A316"

    Public Const Code医療_精神基本療養費Ⅲ正看３_30分未満_３人以上 As String = "A321" '２回目訪問日～
    Public Const Code医療_精神基本療養費Ⅲ正看３_30分以上_３人以上 As String = "A322" '２回目訪問日～
    Public Const Code医療_精神基本療養費Ⅲ正看４_30分未満_３人以上 As String = "A323" '２回目訪問日～
    Public Const Code医療_精神基本療養費Ⅲ正看４_30分以上_３人以上 As String = "A324" '２回目訪問日～

    Public Const Code医療_精神基本療養費ⅢＯＴ３_30分未満_３人以上 As String = "A331" '２回目訪問日～
    Public Const Code医療_精神基本療養費ⅢＯＴ３_30分以上_３人以上 As String = "A332" '２回目訪問日～
    Public Const Code医療_精神基本療養費ⅢＯＴ４_30分未満_３人以上 As String = "A333" '２回目訪問日～
    Public Const Code医療_精神基本療養費ⅢＯＴ４_30分以上_３人以上 As String = "A334" '２回目訪問日～

    Public Const Code医療_精神基本療養費Ⅲ准看３_30分未満_３人以上 As String = "A341" '２回目訪問日～
    Public Const Code医療_精神基本療養費Ⅲ准看３_30分以上_３人以上 As String = "A342" '２回目訪問日～
    Public Const Code医療_精神基本療養費Ⅲ准看４_30分未満_３人以上 As String = "A343" '２回目訪問日～
    Public Const Code医療_精神基本療養費Ⅲ准看４_30分以上_３人以上 As String = "A344" '２回目訪問日～


    Public Const Code機能強化型訪問看護管理療養費1 As String = "B312"
    Public Const Code機能強化型訪問看護管理療養費2 As String = "B313"

    ''' <summary>
    ''' Used by New医療 when the medical schedule's 精神科重症患者早期集中支援管理連携加算 flag is set, and billed as
    ''' once per month.
    ''' </summary>
    Public Const Code精神科重症患者早期集中支援管理連携加算 As String = "B601" '精神科重症患者早期集中支援管理連携加算

    ''' <summary>
    ''' Chosen in New医療 from the psychiatric multiple-visit count: 2 gives the first code and 3 or
    ''' more gives the second.
    ''' </summary>
    Public Const Code精神科複数回訪問加算１日に２回 As String = "A671" '精神科複数回訪問加算１日に２回
    Public Const Code精神科複数回訪問加算１日に３回以上 As String = "A672" '精神科複数回訪問加算１日に３回以上


#Region " 医療 "
    ''' <summary>
    ''' When this is not Nothing, the constructor takes the medical path (New医療) and skips all
    ''' care-insurance logic.
    ''' </summary>
    Public _医療_訪問看護スケジュール As c医療_月間DB_データ
#End Region


    ''' <summary>
    ''' Leaves every field at its default and adds no rows. Used where an empty instance is needed.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' Validates the schedule and sets the main service code and units. It then adds the add-on
    ''' rows. If a medical record is given, it hands off to New医療 after the start and end times are
    ''' set. In no-assert mode, the first failed check sets ErrMsg and returns, leaving the row
    ''' without a code or add-ons. Otherwise each failure is recorded as an error code and
    ''' processing continues.
    ''' </summary>
    Public Sub New(ByVal iサービス種類_番号 As Integer, _
        ByVal isErrAssertなし As Boolean, _
        ByVal i更新キー As String, _
        ByVal iCash事業所情報 As cCashJigyosyo, _
        ByVal i公費リスト As List(Of c請求_公費情報), _
        ByVal iサービス開始_日時 As Date, _
        ByVal iサービス終了_日時 As Date, _
        ByVal i資格者区分 As String, _
        ByVal i有無_ターミナルケア As String, _
        ByVal i有無_ターミナルケア加算のみ算定 As String, _
        ByVal iサービス終了日 As Date, _
        ByVal i有無_二人訪問 As String, _
        ByVal i有無_二人訪問_30分未満 As String, _
        ByVal i有無_時間延長 As String, _
        ByVal i有無_緊急時加算 As String, _
        ByVal i特別管理加算区分 As String, _
        ByVal i有無_緊急時夜朝加算 As String, _
        ByVal i指定済み_緊急時訪問加算_FK_事業所 As String, _
        ByVal i指定済み_特別管理加算_FK_事業所 As String, _
        ByVal i指定済み_特別管理加算_区分 As String, _
        ByVal i指定済み_退院時共同指導加算_FK_事業所_1回目 As String, _
        ByVal i指定済み_退院時共同指導加算_サービス種類_1回目 As Integer, _
        ByVal i摘要_指導加算_指導日_1回目 As Date, _
        ByVal i指定済み_退院時共同指導加算_FK_事業所_2回目 As String, _
        ByVal i指定済み_退院時共同指導加算_サービス種類_2回目 As Integer, _
        ByVal i摘要_指導加算_指導日_2回目 As Date, _
        ByVal i指定済み_ターミナルケア加算_FK_事業所 As String, _
        ByVal iサービス提供体制強化加算 As String, _
        ByVal iIs中山間地域事業所加算 As Boolean, _
        ByVal iIs中山間地域利用者加算 As Boolean, _
        ByVal i有無_初回加算 As String, _
        ByVal i有無_介護連携強化加算 As String, _
        ByVal i有無_一日で２回超 As String, _
        ByVal i有無_強制でリハビリ2超 As String, _
        ByVal iIs同一建物居住減算 As Boolean, _
        ByVal i摘要_連携加算_出席日 As Date, _
        Optional ByVal i医療_訪問看護スケジュール As c医療_月間DB_データ = Nothing _
     )
        ' The base constructor receives the cached office data. Its address is the postal code
        ' plus the four address parts joined with no separator, and the service type number is
        ' passed as a string in the last argument.
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, _
            iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
            iCash事業所情報.住所_郵便番号, String.Concat(iCash事業所情報.住所_都道府県, iCash事業所情報.住所_市区町村, iCash事業所情報.住所_その他, iCash事業所情報.住所_その他2), iCash事業所情報.TEL, iCash事業所情報.FAX, _
            iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "", iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
            iIs中山間地域事業所加算, iIs中山間地域利用者加算, _
            iサービス提供体制強化加算, False, "", iIs同一建物居住減算, False, "", CStr(iサービス種類_番号))
        ' True for any type other than 13. Every branch below that tests Not isサービス種類問題なし
        ' therefore runs only for type 13, and the Else branches serve the other type.
        Dim isサービス種類問題なし As Boolean = Not (13 = iサービス種類_番号)
        Dim sサービス種類 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        ' Stored before the time fields so that New医療 can read it together with サービス開始_日時 and
        ' サービス終了_日時.
        _医療_訪問看護スケジュール = i医療_訪問看護スケジュール

        サービス開始_日時 = iサービス開始_日時
        サービス終了_日時 = iサービス終了_日時
        If _医療_訪問看護スケジュール IsNot Nothing Then
            New医療(isErrAssertなし, iCash事業所情報)
            Return
        End If

        Dim iサービス単位数 As Integer = 0
        Dim iサービスコード As String = ""

        資格者区分 = i資格者区分

        有無_ターミナルケア = i有無_ターミナルケア
        有無_ターミナルケア加算のみ算定 = i有無_ターミナルケア加算のみ算定
        ' A terminal-care claim needs this office to be the designated one. If FK_事業所 is empty or
        ' differs, both terminal flags are forced off, even when the caller set them.
        If "" = FK_事業所 OrElse FK_事業所 <> i指定済み_ターミナルケア加算_FK_事業所 Then
            有無_ターミナルケア = "1.非該当"
            有無_ターミナルケア加算のみ算定 = "1.非該当"
        End If

        死亡日 = Nothing
        ' The death date comes from the service end date only when terminal care is still selected
        ' after the office check above.
        If "2" = Mid(有無_ターミナルケア, 1, 1) Then
            死亡日 = iサービス終了日
        End If

        有無_緊急時訪問看護 = i有無_緊急時加算
        ' Same rule as terminal care: the emergency-visit flag survives only when FK_事業所 equals
        ' the designated emergency office.
        If "" = FK_事業所 OrElse FK_事業所 <> i指定済み_緊急時訪問加算_FK_事業所 Then
            有無_緊急時訪問看護 = "1.非該当"
        End If

        '++++++★
        特別管理加算区分 = i指定済み_特別管理加算_区分
        ' The stored 特別管理 class comes from the designated class, not from i特別管理加算区分. It is reset
        ' to "1.なし" when this office is not the designated one.
        If "" = FK_事業所 OrElse FK_事業所 <> i指定済み_特別管理加算_FK_事業所 Then
            特別管理加算区分 = "1.なし"
        End If
        '++++++★

        指定済み_特別管理加算_区分 = i指定済み_特別管理加算_区分
        '++++++★

        有無_緊急時夜朝加算 = i有無_緊急時夜朝加算

        有無_二人訪問 = i有無_二人訪問
        有無_二人訪問_30分未満 = i有無_二人訪問_30分未満
        有無_時間延長 = i有無_時間延長
        有無_一日で２回超 = i有無_一日で２回超
        有無_初回加算 = i有無_初回加算
        有無_介護連携強化加算 = i有無_介護連携強化加算
        '--2012.2.1追加------------☆-------☆-
        有無_強制でリハビリ2超 = i有無_強制でリハビリ2超
        '------------☆-------☆--------------
        Dim b緊急時訪問と時間外訪問が重複 As Boolean = False
        ' The overlap flag is set when this office is the designated emergency office and the
        ' night or early-morning flag does not start with "2". Example: office matches and the
        ' flag is "3.深夜", so the flag is True.
        If FK_事業所 = i指定済み_緊急時訪問加算_FK_事業所 Then
            '緊急時訪問
            If "2" <> Mid(有無_緊急時夜朝加算, 1, 1) Then '"1.なし" OrElse "2.夜間･早朝" OrElse "3.深夜" 
                b緊急時訪問と時間外訪問が重複 = True
            End If
        End If


        '--2013.4.4----------☆-------☆-----
        Me.指定済み_緊急時訪問加算_FK_事業所 = i指定済み_緊急時訪問加算_FK_事業所
        '------------☆-------☆-------------
        Me.指定済み_特別管理加算_FK_事業所 = i指定済み_特別管理加算_FK_事業所

        ' Both discharge-guidance designations and their dates are kept. The add-on logic below
        ' needs the type, office and date of each one.
        Me.指定済み_退院時共同指導加算_FK_事業所_1回目 = i指定済み_退院時共同指導加算_FK_事業所_1回目
        Me.指定済み_退院時共同指導加算_サービス種類_1回目 = i指定済み_退院時共同指導加算_サービス種類_1回目
        Me.摘要_指導加算_指導日_1回目 = i摘要_指導加算_指導日_1回目

        Me.指定済み_退院時共同指導加算_FK_事業所_2回目 = i指定済み_退院時共同指導加算_FK_事業所_2回目
        Me.指定済み_退院時共同指導加算_サービス種類_2回目 = i指定済み_退院時共同指導加算_サービス種類_2回目
        Me.摘要_指導加算_指導日_2回目 = i摘要_指導加算_指導日_2回目

        Me.指定済み_ターミナルケア加算_FK_事業所 = i指定済み_ターミナルケア加算_FK_事業所


        Me.摘要_連携加算_出席日 = i摘要_連携加算_出席日

        ' ErrMsg is cleared first, so an empty ErrMsg after construction means no check in
        ' no-assert mode failed.
        ErrMsg = ""
        ' An empty office primary key counts as an unspecified office.
        Dim isErr_ADD_事業所未指定 As Boolean = "" = iCash事業所情報.PK_サービス事業者
        ' The qualification must start with "00", "01" or "02". For example, "01…" passes, while
        ' "03…" and "" both raise the error.
        Dim isErr_ADD_資格者区分未指定 As Boolean = Mid(i資格者区分, 1, 2) = "" Or
                                                  Not (Mid(i資格者区分, 1, 2) = "00" Or Mid(i資格者区分, 1, 2) = "01" Or Mid(i資格者区分, 1, 2) = "02")
        ' A missing start date is detected with mAdo.isNullDate.
        Dim isErr_ADD_サービス開始日_未指定 As Boolean = mAdo.isNullDate(iサービス開始_日時)
        ' Start at or after end is an error unless the terminal-care flag's numeric value is 2. A
        ' terminal-care row may therefore have equal start and end times.
        Dim isErr_ADD_サービス終了日_未指定 As Boolean = iサービス開始_日時 >= iサービス終了_日時 AndAlso 2 <> _
                                                 ToInt(有無_ターミナルケア, False)
        ' True when a 特別管理 designation exists, it names this office, and the passed class's
        ' numeric value is 1 or less. That is, the office is designated but neither Ⅰ nor Ⅱ was
        ' chosen.
        Dim isErr_ADD_特別管理加算が未指定 As Boolean = Not ("" = Me.指定済み_特別管理加算_FK_事業所 OrElse _
                                              FK_事業所 <> Me.指定済み_特別管理加算_FK_事業所 OrElse _
                                              1 < ToInt(i特別管理加算区分, False))

        ' In no-assert mode the checks run in a fixed order and the first hit ends construction.
        ' The 特別管理 message is the exception: it does not return.
        If isErrAssertなし Then
            '呼び出しもとアサート無し
            If isErr_ADD_事業所未指定 Then
                ErrMsg = "事業所を指定してください"
                Return
            End If
            If isErr_ADD_サービス開始日_未指定 Then
                ErrMsg = "開始時間を指定してください"
                Return
            End If
            If isErr_ADD_サービス終了日_未指定 Then
                ErrMsg = "終了時間を指定してください"
                Return
            End If
            If isErr_ADD_資格者区分未指定 Then
                ErrMsg = "資格者区分を指定してください"
                Return
            End If
            ' Only this check lets construction continue, so the row still gets its code and
            ' add-ons while carrying this message.
            If isErr_ADD_特別管理加算が未指定 Then
                ErrMsg = "特別管理加算のⅠかⅡを選択してください"
            End If
        Else
            ' In assert mode every failing check adds its own error code. The 特別管理 check has no
            ' error code here.
            If isErr_ADD_事業所未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If isErr_ADD_資格者区分未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_訪問看護_資格者区分)
            If isErr_ADD_サービス開始日_未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If isErr_ADD_サービス終了日_未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If


        ' Either the forced rehabilitation flag or the more-than-twice-a-day flag with numeric
        ' value 2 asks the code lookup to force the count-based pricing.
        Dim is時間外訪問回数強制加算 As Boolean = False
        If 2 = ToInt(Me.有無_強制でリハビリ2超, False) OrElse
            2 = ToInt(Me.有無_一日で２回超, False) Then
            is時間外訪問回数強制加算 = True
        End If

        ' The office is fetched again from the cache by its primary key, to supply the facility
        ' class that the code lookup expects.
        Dim set_cCash_サービス事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)

        Dim outSName, outSCode As String
        Dim outErrMsg As String
        outSName = ""
        outSCode = ""
        outErrMsg = ""
        ' Type 13 uses the home-nursing lookup and facility class. Any other type uses the 63
        ' lookup with the preventive-care facility class. The flags passed in are the
        ' first-character "2" tests of the stored fields.
        If Not isサービス種類問題なし Then
            Ver4対応_サービスコード.Get_13_ServiceCode(Me.資格者区分, MyBase.サービス開始_日時, MyBase.サービス終了_日時,
                                            b緊急時訪問と時間外訪問が重複,
                                            "2" = Mid(Me.有無_二人訪問, 1, 1),
                                            "2" = Mid(Me.有無_二人訪問_30分未満, 1, 1),
                                            "2" = Mid(Me.有無_時間延長, 1, 1),
                                            2 = ToInt(MyBase.対象_XX_同一建物居住減算, False), is時間外訪問回数強制加算,
                                            outSName, outSCode, outErrMsg, set_cCash_サービス事業所情報.詳細_訪問看護_施設区分)
        Else
            Ver4対応_サービスコード.Get_63_ServiceCode(Me.資格者区分, MyBase.サービス開始_日時, MyBase.サービス終了_日時,
                                              b緊急時訪問と時間外訪問が重複,
                                              "2" = Mid(Me.有無_二人訪問, 1, 1),
                                              "2" = Mid(Me.有無_二人訪問_30分未満, 1, 1),
                                              "2" = Mid(Me.有無_時間延長, 1, 1),
                                              2 = ToInt(MyBase.対象_XX_同一建物居住減算, False), is時間外訪問回数強制加算,
                                              outSName, outSCode, outErrMsg, set_cCash_サービス事業所情報.詳細_介護予防訪問看護_施設区分)
        End If


        ' In no-assert mode a lookup message stops construction. Otherwise only an empty code is
        ' flagged, and the row keeps going with whatever name the lookup returned.
        If isErrAssertなし And outErrMsg <> "" Then
            ErrMsg = outErrMsg
            Return
        Else
            If "" = outSCode Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If

        ' The name from the code lookup is stored first. It is then replaced by the master lookup
        ' below, which reuses outSName as its output.
        MyBase.サービス名称 = outSName
        MyBase.サービスコード = outSCode
        ' The master lookup key is the service type string followed by the code. An empty name or
        ' zero units is recorded as an error code rather than stopping.
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(MyBase.サービス開始_日時, MyBase.サービス種類 + MyBase.サービスコード,
                                          outSName, iサービス単位数)
        If "" = outSName Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = iサービス単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        MyBase.サービス単位数 = iサービス単位数
        ' The terminal-care-only flag must be set before the main row's dates are added, because
        ' the branch below swaps the code of that same row.
        MyBase.Isターミナルケア加算のみ算定 = "2" = Mid(有無_ターミナルケア加算のみ算定, 1, 1)

        ' The public-expense list is adjusted for this service type once and reused for the main
        ' row and every add-on row.
        Dim i公費リスト_13 As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)
        ' Registers the main row's service span with count 1. This happens before the
        ' terminal-care-only swap and before any add-on rows exist.
        c請求_基本.Add明細行_日付リスト(Me, MyBase.サービス開始_日時, _
                                     MyBase.サービス終了_日時,
                                     Integer.MinValue, _
                                     i公費リスト_13, _
                                    True,
                               1, False, en.送迎加算_タイプ.なし, "")
        ' In terminal-care-only mode the main row itself becomes the terminal-care line. Its code,
        ' name and units come from the literal "13" key whatever the service type, and its 摘要
        ' holds the death date.
        If MyBase.Isターミナルケア加算のみ算定 Then
            MyBase.サービスコード = Codeターミナルケア加算
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(MyBase.サービス開始_日時, "13" + Codeターミナルケア加算,
                                          outSName, iサービス単位数)
            MyBase.サービス名称 = outSName
            MyBase.サービス単位数 = iサービス単位数
            MyBase.摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(Me.死亡日)
        End If

        ' The aggregation key joins the office number, ".1.1.", type, code and start and end times
        ' with dots. Identical visits at the same times therefore share one key. Add-on rows use
        ' ".1.2." instead.
        MyBase.利用提供票用集計キー = MyBase.事業所番号 & ".1.1." & MyBase.サービス種類 & "." & MyBase.サービスコード & "." & _
            fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)
        ' The display sort key starts with "1." then the start and end times, so main rows sort by
        ' visit time before type, office and code.
        MyBase.画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & _
                                            "." & CStr(iサービス種類_番号) & "." & MyBase.FK_事業所 & "." & MyBase.サービスコード

        ' The office class for the emergency add-on comes from the passed office data. Type 13
        ' uses the home-nursing class and other types use the preventive one.
        Dim s事業所区分 As String = ""

        If Not isサービス種類問題なし Then
            s事業所区分 = iCash事業所情報.詳細_訪問看護_施設区分
        Else
            s事業所区分 = iCash事業所情報.詳細_介護予防訪問看護_施設区分
        End If
        ' Marker placed between the office number and the type in every care add-on key, which
        ' separates add-on keys from the main row's ".1.1." key.
        Dim s主キー_事業所_サービス種類 As String = ".1.2."
        Dim s加算コード As String = ""


        ' A class starting with "1" gets emergency add-on 1 and one starting with "2" gets add-on
        ' 2. Any other class gets no emergency row even when the flag is set.
        If "1" = Mid(s事業所区分, 1, 1) AndAlso
           "2" = Mid(Me.有無_緊急時訪問看護, 1, 1) Then
            s加算コード = Code緊急時訪問看護加算１
            Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.一月につき))
            c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If
        ' Same pattern as above for class "2". Each add-on row is added and then immediately given
        ' the full service span with count 1.
        If "2" = Mid(s事業所区分, 1, 1) AndAlso
            "2" = Mid(Me.有無_緊急時訪問看護, 1, 1) Then
            s加算コード = Code緊急時訪問看護加算２
            Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.一月につき))
            c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If

        ' Only classes 2 and 3 create a row. For example, "3.…" gives 特別管理加算Ⅱ, "2.…" gives Ⅰ, and
        ' "1.なし" gives none.
        If 2 <= ToInt(Me.特別管理加算区分, False) Then
            s加算コード = Code特別管理加算Ⅰ
            If 3 = ToInt(Me.特別管理加算区分, False) Then s加算コード = Code特別管理加算Ⅱ
            Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.一月につき))
            c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If


        ' Type 13 only. The separate terminal-care row is skipped in terminal-only mode, because
        ' the main row already carries that code.
        If Not isサービス種類問題なし Then
            If MyBase.Isターミナルケア加算のみ算定 = False Then
                If "2" = Mid(有無_ターミナルケア, 1, 1) Then
                    s加算コード = Codeターミナルケア加算
                    Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.一月につき))
                    c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If
            End If
            ' The death date goes into the 摘要 of whichever add-on row was added last at this
            ' point. That is the terminal-care row when one was just added, otherwise the latest
            ' 緊急時 or 特別管理 row.
            If Not mAdo.isNullDate(Me.死亡日) AndAlso
                Not MyBase.Isターミナルケア加算のみ算定 AndAlso
                0 < Me.オプション行リスト.Count Then
                Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(Me.死亡日)
            End If
        End If
        '2004.1.11   サ提体     
        If "2" = Mid(MyBase.対象_XX_サービス提供体制強化, 1, 1) Then


            ' Only the 加算１ code is used here for every selected value, and it is billed per visit
            ' rather than per month.
            s加算コード = Codeサービス提供体制強化加算１
            Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.一回につき))
            c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If


        ' The first-visit add-on reads the constructor argument directly and is limited to once
        ' per month.
        If "2" = Mid(i有無_初回加算, 1, 1) Then
            s加算コード = Code初回加算

            Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.月1回限度))
            c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If

        ' Bit-style count: the first designation adds 1 and the second adds 2. For example, both
        ' matching gives 3, the first only gives 1, and the second only gives 2.
        Dim i退院時共同指導加算_回数 As Integer = 0

        If intサービス種類 = Me.指定済み_退院時共同指導加算_サービス種類_1回目 AndAlso
            MyBase.FK_事業所 = Me.指定済み_退院時共同指導加算_FK_事業所_1回目 Then
            i退院時共同指導加算_回数 = 1
        End If
        If intサービス種類 = Me.指定済み_退院時共同指導加算_サービス種類_2回目 AndAlso
           MyBase.FK_事業所 = Me.指定済み_退院時共同指導加算_FK_事業所_2回目 Then
            i退院時共同指導加算_回数 += 2
        End If

        ' A single monthly row is created for one or both designations. The count set below
        ' carries the number of sessions.
        If 1 <= i退院時共同指導加算_回数 Then

            Dim sa_退院時共同指導 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一月につき


            s加算コード = Code退院時共同指導加算
            Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, sa_退院時共同指導))


            Dim i時間帯 As Integer = 1
            '2008.4.1
            Dim d_退院時共同指導日 As Date = Nothing
            ' When both designations match, the first one's date wins for the 摘要. The second date
            ' is used only when the first does not match.
            If intサービス種類 = Me.指定済み_退院時共同指導加算_サービス種類_1回目 AndAlso
                          MyBase.FK_事業所 = Me.指定済み_退院時共同指導加算_FK_事業所_1回目 Then
                d_退院時共同指導日 = Me.摘要_指導加算_指導日_1回目
            ElseIf intサービス種類 = Me.指定済み_退院時共同指導加算_サービス種類_2回目 AndAlso
               MyBase.FK_事業所 = Me.指定済み_退院時共同指導加算_FK_事業所_2回目 Then
                d_退院時共同指導日 = Me.摘要_指導加算_指導日_2回目
            End If


            ' Both designations matching (value 3) bill two sessions. One match bills one.
            If 3 = i退院時共同指導加算_回数 Then
                i時間帯 = 2
            End If
            ' The session count is written to the row before its dates are added, and the same
            ' count is passed to Add明細行_日付リスト.
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).月単位の算定時の回数 = i時間帯

            c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True, i時間帯, False, en.送迎加算_タイプ.なし, "")
            '2008.4.1
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(d_退院時共同指導日)
        End If

        ' Type 13 only: the collaboration add-on is a monthly row whose 摘要 holds the attendance
        ' date given to the constructor.
        If Not isサービス種類問題なし Then
            If "2" = Mid(i有無_介護連携強化加算, 1, 1) Then
                s加算コード = Code介護連携強化加算
                Me.オプション行リスト.Add(New c請求_基本(Me, s加算コード, MyBase.事業所番号 & s主キー_事業所_サービス種類 & MyBase.サービス種類 & "." & s加算コード, en.スケジュール_算定単位.一月につき))
                c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), MyBase.サービス開始_日時, MyBase.サービス終了_日時, Integer.MinValue, i公費リスト_13, True,
                                 1, False, en.送迎加算_タイプ.なし, "")
                Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(摘要_連携加算_出席日)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Returns the add-on row at the zero-based index, or Nothing for any index outside the list,
    ''' so callers can loop until Nothing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Copies this row's flags into a new weekly record. The emergency and 特別管理 values go to the 13
    ''' fields or the 63 fields depending on the service type. The 月１回_特別管理 field receives the
    ''' designated office key, not a yes/no flag.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim wDoc As New c週間DB_データ
        wDoc.対象_サービス種類 = MyBase.サービス種類

        '++++++★↓
        With wDoc
            .対象_13_資格者区分 = Me.資格者区分

            .対象_13_夜朝_深夜加算 = Me.有無_緊急時夜朝加算

            If 13 = ToInt(サービス種類, False) Then
                .対象_13_月１回_緊急時訪問 = 有無_緊急時訪問看護
                .対象_13_月１回_特別管理 = Me.指定済み_特別管理加算_FK_事業所
                .対象_13_区分_特別管理 = Me.特別管理加算区分
            Else
                .対象_63_月１回_緊急時訪問 = 有無_緊急時訪問看護
                .対象_63_月１回_特別管理 = Me.指定済み_特別管理加算_FK_事業所
                .対象_63_区分_特別管理 = Me.特別管理加算区分

            End If

            '++++++★↑

            .対象_13_強制でリハビリ2超 = Me.有無_強制でリハビリ2超
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_中山間地域事業所加算 = Me.対象_XX_中山間地域事業所
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            .対象_13_初回加算 = Me.有無_初回加算

            If 13 = Me.intサービス種類 Then .hi = Me.有無_介護連携強化加算
            .対象_13_介護連携強化加算_出席日 = Me.摘要_連携加算_出席日
        End With

        Return wDoc
    End Function
    ''' <summary>
    ''' Builds a monthly record for day i日 of the month of the service start, carrying the start and
    ''' end clock times and the same flags as the weekly version. Terminal-care fields are set only
    ''' for type 13.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim mDoc As New c月間DB_データ
        mDoc.対象_サービス種類 = MyBase.サービス種類

        '++++++★↓
        With mDoc
            Dim iYear西暦 As Integer = fc.d日付関係.西暦Y_Int(MyBase.サービス開始_日時)
            Dim iMonth As Integer = fc.d日付関係.西暦M_Int(MyBase.サービス開始_日時)
            Dim s時刻 As String = ""
            s時刻 = fc.d日付関係.時間HM(MyBase.サービス開始_日時, False)
            ' DateSerial rolls an out-of-range day forward: day 31 in a 30-day month becomes the
            ' 1st of the next month. Both start and end use the same day, so an end time earlier
            ' than the start time yields an end before the start.
            .サービス開始日時 = CDate(CStr(DateSerial(iYear西暦, iMonth, i日付)) & " " & s時刻)

            s時刻 = fc.d日付関係.時間HM(MyBase.サービス終了_日時, False)
            .サービス終了日時 = CDate(CStr(DateSerial(iYear西暦, iMonth, i日付)) & " " & s時刻)
            .対象_13_資格者区分 = Me.資格者区分
            .対象_13_夜朝_深夜加算 = Me.有無_緊急時夜朝加算

            If 13 = ToInt(MyBase.サービス種類, False) Then
                .対象_13_月１回_緊急時訪問 = 有無_緊急時訪問看護
                .対象_13_月１回_特別管理 = Me.指定済み_特別管理加算_FK_事業所
                .対象_13_区分_特別管理 = Me.特別管理加算区分
                .対象_13_ターミナルケア = Me.有無_ターミナルケア
                .対象_13_死亡日 = Me.死亡日
            Else
                .対象_63_月１回_緊急時訪問 = 有無_緊急時訪問看護
                .対象_63_月１回_特別管理 = Me.指定済み_特別管理加算_FK_事業所
                .対象_63_区分_特別管理 = Me.特別管理加算区分

            End If

            '++++++★↑

            .対象_13_強制でリハビリ2超 = Me.有無_強制でリハビリ2超
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_中山間地域事業所加算 = Me.対象_XX_中山間地域事業所
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            .対象_13_初回加算 = Me.有無_初回加算

            ' Both discharge-guidance dates are copied for either service type.
            .対象_XX_退院時共同指導加算_指導日_1回目 = Me.摘要_指導加算_指導日_1回目
            .対象_XX_退院時共同指導加算_指導日_2回目 = Me.摘要_指導加算_指導日_2回目
            If 13 = Me.intサービス種類 Then .hh = Me.有無_介護連携強化加算
            .対象_13_介護連携強化加算_出席日 = Me.摘要_連携加算_出席日

        End With

        Return mDoc
    End Function

    ''' <summary>
    ''' Medical path of the constructor. It validates the medical schedule, looks up the code and
    ''' amount, adds the main row with an empty public-expense list, and then adds add-on rows
    ''' through addオプション行_日付情報 according to the schedule's flags and counts.
    ''' </summary>
    Private Sub New医療(ByVal isErrAssertなし As Boolean, ByVal iCash事業所情報 As cCashJigyosyo)
        ' With no office given, the office is replaced by the cached entry for the first type-13
        ' office key supplied by mCashManager. The checks below then see the substituted office.
        If "" = iCash事業所情報.PK_サービス事業者 Then
            iCash事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
        End If
        ErrMsg = ""
        ' The missing-office check runs after the substitution above, so it flags only when no
        ' substitute office was found either.
        Dim isErr_ADD_事業所未指定 As Boolean = "" = iCash事業所情報.PK_サービス事業者
        ' An unset 療養費区分 is an error, but in no-assert mode it is checked only after the time
        ' checks.
        Dim isErr_ADD_療養費区分未指定 As Boolean = Me._医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.未指定
        Dim isErr_ADD_サービス開始日_未指定 As Boolean = mAdo.isNullDate(MyBase.サービス開始_日時)
        Dim isErr_ADD_サービス終了日_未指定 As Boolean = MyBase.サービス開始_日時 >= MyBase.サービス終了_日時
        If isErrAssertなし Then
            '呼び出しもとアサート無し
            If isErr_ADD_事業所未指定 Then
                ErrMsg = "事業所を指定してください"
                Return
            End If
            ' Information-provision and terminal-care records, and records with no category, may
            ' have no start or end time. Only other categories fail here.
            If isErr_ADD_サービス開始日_未指定 AndAlso
                Me._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.情報提供療養費 AndAlso
               Me._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 AndAlso
                Me._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.未指定 Then
                ErrMsg = "開始時間を指定してください"
                Return
            End If
            If isErr_ADD_サービス終了日_未指定 AndAlso
               Me._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.情報提供療養費 AndAlso
               Me._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 AndAlso
                Me._医療_訪問看護スケジュール._療養費区分 <> c医療_月間DB_データ.en療養費区分.未指定 Then
                ErrMsg = "終了時間を指定してください"
                Return
            End If
            ' DateDiff in hours counts hour boundaries crossed. For example, 08:00 to 20:59 gives
            ' 12 and passes, while 08:00 to 21:00 gives 13 and fails.
            If 12 < DateDiff(DateInterval.Hour, MyBase.サービス開始_日時, MyBase.サービス終了_日時) Then
                ErrMsg = "サービス時間が12時間を超えています"
                Return
            End If

            ' Reached only after the time checks pass, so a record missing both its times and its
            ' category reports the category message.
            If isErr_ADD_療養費区分未指定 Then
                ErrMsg = "療養費区分を指定してください"
                Return
            End If
        Else
            ' In assert mode each failing check adds an error code. The 12-hour limit is not
            ' checked in this mode.
            If isErr_ADD_事業所未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If isErr_ADD_療養費区分未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_医療_訪問看護_療養費区分)
            If isErr_ADD_サービス開始日_未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If isErr_ADD_サービス終了日_未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If

        Dim iサービス単位数 As Integer = 0

        Dim outSName_全角24, outSCode As String
        Dim outErrMsg As String

        outSName_全角24 = "" : outSCode = "" : outErrMsg = ""
        ' The medical code lookup uses the schedule's start, category, qualification, visit count
        ' and provided minutes. It returns a name limited to 24 full-width characters, a code and
        ' a message.
        Ver4対応_サービスコード.Get_03_ServiceCode_医療(Me._医療_訪問看護スケジュール.サービス開始日時,
                                        Me._医療_訪問看護スケジュール.療養費区分, Me._医療_訪問看護スケジュール.資格者区分,
                                        Me._医療_訪問看護スケジュール._回数,
                                        outSName_全角24, outSCode, outErrMsg, Me._医療_訪問看護スケジュール._Minute提供時間)
        ' Second time check, based on the returned code rather than the category. A code that is
        ' neither information-provision nor terminal care still needs both times.
        If isErrAssertなし Then
            If Not mAdo_Welnolio.Is医療_情報提供療養費スケジュール(outSCode) AndAlso
                     Not mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(outSCode) Then
                If isErr_ADD_サービス開始日_未指定 Then
                    ErrMsg = "開始時間を指定してください"
                    Return
                End If
                If isErr_ADD_サービス終了日_未指定 Then
                    ErrMsg = "終了時間を指定してください"
                    Return
                End If
            End If
        End If


        ' Same handling as the care path: in no-assert mode a lookup message stops here, otherwise
        ' only an empty code is flagged.
        If isErrAssertなし And outErrMsg <> "" Then
            ErrMsg = outErrMsg
            Return
        Else
            If "" = outSCode Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If
        MyBase.サービス名称 = outSName_全角24
        MyBase.サービスコード = outSCode
        ' Amounts come from the same master lookup, always under the "13" prefix. The unit count
        ' becomes the medical amount on both the schedule and this row.
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(MyBase.サービス開始_日時, "13" & MyBase.サービスコード,
                                          outSName_全角24, iサービス単位数)


        If "" = outSName_全角24 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = iサービス単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        Me._医療_訪問看護スケジュール._金額 = iサービス単位数
        MyBase._医療_金額 = iサービス単位数

        ' Medical rows get an empty public-expense list, so the main row and every add-on row here
        ' are registered without public expense.
        Dim i公費リスト_13 As New List(Of c請求_公費情報)

        c請求_基本.Add明細行_日付リスト(Me, MyBase.サービス開始_日時, _
                                     MyBase.サービス終了_日時,
                                     Integer.MinValue, _
                                     i公費リスト_13, _
                                    True,
                               1, False, en.送迎加算_タイプ.なし, "")

        ' Keys follow the care path's format, but the sort key always uses 13 as the type.
        MyBase.利用提供票用集計キー = MyBase.事業所番号 & ".1.1." & MyBase.サービス種類 & "." & MyBase.サービスコード & "." & _
            fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)
        MyBase.画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & _
                                            "." & CStr(13) & "." & MyBase.FK_事業所 & "." & MyBase.サービスコード

        Dim iサービス開始日 As Date = MyBase.サービス開始_日時
        Dim iサービス終了日 As Date = MyBase.サービス終了_日時
        Dim s主キー_事業所_サービス種類 As String = ".1.2."

        ' Add-on selection below reads the medical schedule's flags. Every row is appended through
        ' addオプション行_日付情報, in the order the checks appear.
        With Me._医療_訪問看護スケジュール

            ' Information-provision and terminal-care records get no extension add-on. The empty
            ' branch exists only so the ElseIf applies to the other categories.
            If ._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 OrElse
               ._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then

            ElseIf ._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then
                If 0 < ToInt(.延長時間加算, False) AndAlso
                  ToInt(.延長時間加算, False) <= 5 Then
                    ' Index 0 is a blank placeholder. The check above allows only 1 to 5, so for
                    ' example a value of 3 picks 延長時間加算３.
                    Dim Arr() As String = {"", Code医療_延長時間加算１, Code医療_延長時間加算２, Code医療_延長時間加算３, Code医療_延長時間加算４, Code医療_延長時間加算５}

                    addオプション行_日付情報(Arr(ToInt(.延長時間加算, False)), iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)

                End If
            End If

            ' Visit-type add-ons apply only to categories Ⅰ and Ⅱ and the three psychiatric
            ' categories.
            If ._療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅰ OrElse
                ._療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ OrElse
                ._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ OrElse
                ._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ OrElse
                ._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ Then

                ' Intractable-disease multiple visits and the infant add-ons apply only to
                ' categories Ⅰ and Ⅱ. A count of 3 or more picks the 3 code, exactly 2 picks the 2
                ' code, and 1 adds nothing.
                If ._療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅰ OrElse
                   ._療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ Then

                    If .難病複数回訪問加算 Then
                        If 3 <= ._複数回訪問加算_回数 Then
                            addオプション行_日付情報(Code医療_難病複数回訪問加算３, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                        ElseIf 2 = ._複数回訪問加算_回数 Then
                            addオプション行_日付情報(Code医療_難病複数回訪問加算２, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                        End If
                    End If
                    If .乳幼児加算 Then addオプション行_日付情報(Code医療_乳幼児加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一日につき, i公費リスト_13)
                    If .幼児加算 Then addオプション行_日付情報(Code医療_幼児加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一日につき, i公費リスト_13)
                End If

                If ._緊急訪問看護加算 Then addオプション行_日付情報(Code医療_緊急訪問看護加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                If ._長時間訪問看護加算 Then addオプション行_日付情報(Code医療_長時間訪問看護加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                ' Only the first matching character is used, checked in the order 正, 理, 作, 准, 補,
                ' 精. A value containing both 正 and 准 therefore gets the nursing code.
                If "" <> ._複数名訪問看護加算 Then
                    If 0 < InStr(._複数名訪問看護加算, "正") Then
                        addオプション行_日付情報(Code医療_複数名訪問看護加算看, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                    ElseIf 0 < InStr(._複数名訪問看護加算, "理") Then
                        addオプション行_日付情報(Code医療_複数名訪問看護加算ＰＴ等, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                    ElseIf 0 < InStr(._複数名訪問看護加算, "作") Then
                        addオプション行_日付情報(Code医療_複数名訪問看護加算ＯＴ, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                    ElseIf 0 < InStr(._複数名訪問看護加算, "准") Then
                        addオプション行_日付情報(Code医療_複数名訪問看護加算准看, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                    ElseIf 0 < InStr(._複数名訪問看護加算, "補") Then
                        addオプション行_日付情報(Code医療_複数名訪問看護加算補助者, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                    ElseIf 0 < InStr(._複数名訪問看護加算, "精") Then
                        addオプション行_日付情報(Code医療_複数名訪問看護加算精神福祉士, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                    End If
                End If
                If ._夜間早朝加算 Then addオプション行_日付情報(Code医療_夜間早朝訪問看護加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一日につき, i公費リスト_13)
                If ._深夜加算 Then addオプション行_日付情報(Code医療_深夜訪問看護加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一日につき, i公費リスト_13)

            End If
            ' The psychiatric multiple-visit add-on is billed per visit. Its count picks the code
            ' for three or more, or for exactly two.
            If .is精神基本療養費 AndAlso
                .精神科複数回訪問加算 Then
                If 3 <= ._精神科複数回訪問加算_回数 Then
                    addオプション行_日付情報(Code精神科複数回訪問加算１日に３回以上, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                ElseIf 2 = ._精神科複数回訪問加算_回数 Then
                    addオプション行_日付情報(Code精神科複数回訪問加算１日に２回, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                End If
            End If



            ' The first management fee of the month uses the code stored on the schedule with a
            ' monthly limit. Any later count uses the second code per visit.
            If 0 < ._訪問看護管理療養費_回数 Then
                If 1 = ._訪問看護管理療養費_回数 Then
                    addオプション行_日付情報(Me._医療_訪問看護スケジュール.管理療養費_月初日のサービスコードコード,
                                     iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                Else
                    addオプション行_日付情報(Code医療_訪問看護管理療養費２, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一回につき, i公費リスト_13)
                End If
            End If
            ' 24-hour system: 3 selects the contact-system code, and any other value above 1
            ' selects the response-system code.
            If 1 < ToInt(.体制加算_２４時間, False) Then
                If 3 = ToInt(.体制加算_２４時間, False) Then
                    addオプション行_日付情報(Code医療_２４時間連絡体制加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                Else
                    addオプション行_日付情報(Code医療_２４時間対応体制加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                End If
            End If
            ' The 特別管理 value 3 picks the higher code, and 2 or any other value above 1 picks the
            ' standard one. The same 2 and 3 split is used for discharge guidance and
            ' special-management guidance below.
            If 1 < ToInt(.特別管理加算, False) Then
                If 3 = ToInt(.特別管理加算, False) Then
                    addオプション行_日付情報(Code医療_特別管理加算高, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                Else
                    addオプション行_日付情報(Code医療_特別管理加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                End If
            End If
            If 1 < ._退院時共同指導加算_区分 Then
                If 3 = ._退院時共同指導加算_区分 Then
                    addオプション行_日付情報(Code医療_退院時共同指導加算２, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                Else
                    addオプション行_日付情報(Code医療_退院時共同指導加算１, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                End If
            End If
            If 1 < ._特別管理指導加算_区分 Then
                If 3 = ._特別管理指導加算_区分 Then
                    addオプション行_日付情報(Code医療_特別管理指導加算２, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                Else
                    addオプション行_日付情報(Code医療_特別管理指導加算１, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
                End If
            End If
            If .退院支援指導加算 Then addオプション行_日付情報(Code医療_退院支援指導加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
            If .在宅患者連携指導加算 Then addオプション行_日付情報(Code医療_在宅患者連携指導加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
            ' The emergency conference add-on is the only one here limited to twice a month.
            If .在宅患者緊急時カンファレンス加算 Then addオプション行_日付情報(Code医療_在宅患者緊急時カンファレンス加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月2回限度, i公費リスト_13)
            ' The special-area add-on is billed per day. Its amount is set to half the main row's
            ' amount in addオプション行_日付情報.
            If ._特別地域訪問看護加算 Then addオプション行_日付情報(Code医療_特別地域訪問看護加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.一日につき, i公費リスト_13)

            If .精神科重症患者早期集中支援管理連携加算 Then addオプション行_日付情報(Code精神科重症患者早期集中支援管理連携加算, iCash事業所情報.事業所番号, en.スケジュール_算定単位.月1回限度, i公費リスト_13)
        End With

    End Sub

    ''' <summary>
    ''' Creates one medical add-on row keyed by office number, ".1.2.03." and the code, appends it
    ''' to オプション行リスト, and registers the parent's service span on it with count 1.
    ''' </summary>
    Private Sub addオプション行_日付情報(ByVal iCode As String, ByVal i事業所番号 As String, ByVal i算定単位 As en.スケジュール_算定単位,
                                       ByVal iサービス種類のみの公費リスト As List(Of c請求_公費情報))
        Dim oオプション行 As New c請求_基本(Me, iCode, i事業所番号 & ".1.2.03." & iCode, i算定単位)
        オプション行リスト.Add(oオプション行)
        ' The medical amount is taken from the unit count the new row holds after construction.
        ' The unit count is then zeroed so the row contributes only its amount.
        oオプション行._医療_金額 = oオプション行.サービス単位数
        ' The special-area add-on is half of 親データ's medical amount, rounded by CInt to the nearest
        ' even integer on .5. For example, 5553 gives 2776.5, which becomes 2776.
        If Code医療_特別地域訪問看護加算 = iCode Then
            oオプション行._医療_金額 = CInt(oオプション行.親データ._医療_金額 * 0.5)
        End If
        oオプション行.サービス単位数 = 0

        c請求_基本.Add明細行_日付リスト(oオプション行, MyBase.サービス開始_日時,
                                     MyBase.サービス終了_日時,
                                     Integer.MinValue, _
                                     iサービス種類のみの公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
    End Sub

#Region " ========== 医療 ========== "

    ''' <summary>
    ''' Expands one medical schedule into a monthly record for each day 1 to 31 whose slot in the
    ''' date list is above zero. Each record carries the template's times on that day.
    ''' </summary>
    Public Shared Function 医療訪問看護_月間スケジュール_リスト作成(ByVal i医療_訪問看護スケジュール As c医療_月間DB_データ,
                                     ByVal i更新キー As String,
                                     ByVal iFK_利用者 As String,
                                     ByVal iFK_XXメイン As String,
                                     ByVal iサービス開始日時 As Date,
                                     ByVal iサービス終了日時 As Date,
                                     ByVal i日付リスト As c請求_基本.c請求_日付) As List(Of c月間DB_データ)

        Dim wList As New List(Of c月間DB_データ)

        Dim is新規スケジュール As Boolean = False, is既存スケジュール As Boolean = False


        Dim i日 As Integer
        Dim Mdb As c月間DB_データ
        ' The template is stamped with the update key, user and main key before copying. Every
        ' per-day record made from it therefore starts with those values.
        With i医療_訪問看護スケジュール
            .更新キー = i更新キー
            .FK_利用者 = iFK_利用者
            .FK_メイン = iFK_XXメイン
            is新規スケジュール = .Is新規スケジュール
            is既存スケジュール = .Is既存スケジュール
        End With

        ' Days with a zero or negative slot are skipped. A month with no marked day returns an
        ' empty list.
        For i日 = 1 To 31
            '2015.1.13        
            If i日付リスト.サービス日(0, i日) <= 0 Then Continue For
            '必ず主サービス、１つ.
            Mdb = c医療_月間DB_データ.Make仮の介護訪問看護スケジュール(i医療_訪問看護スケジュール)


            Dim s時刻 As String

            With Mdb
                s時刻 = fc.d日付関係.時間HM(iサービス開始日時, False)
                .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YMD_Date日指定(iサービス開始日時, i日)) & " " & s時刻)
                s時刻 = fc.d日付関係.時間HM(iサービス終了日時, False)
                ' For information-provision and terminal-care records, an end time that
                ' mAdo.isNullDate treats as null becomes 23:59:59, so the record spans the rest of
                ' its day.
                If i医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 OrElse
                        i医療_訪問看護スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                    If mAdo.isNullDate(CDate(s時刻)) Then s時刻 = "23:59:59"
                End If
                ' The end date falls back to the start date when no end date is given, with the
                ' day replaced by the current loop day.
                .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YMD_Date日指定(If(mAdo.isNullDate(iサービス終了日時), iサービス開始日時, iサービス終了日時), i日)) & " " & s時刻)
                ' Clock strings are compared as text. When the start is later than the end, for
                ' example 22:00 against 02:00, the end moves to the next day. DateSerial carries
                ' that rollover across a month end.
                If fc.d日付関係.時間HM(iサービス開始日時, False) > s時刻 Then
                    Dim d翌日 As Date = DateSerial(fc.d日付関係.西暦Y_Int(.サービス開始日時), fc.d日付関係.西暦M_Int(.サービス開始日時), fc.d日付関係.日付D_Int(.サービス開始日時) + 1)
                    .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(d翌日) & " " & s時刻)
                End If
                ' Only the record whose start equals the original start keeps the incoming update
                ' key. Every other day gets a new GUID, on both the record and its medical data.
                If iサービス開始日時 <> .サービス開始日時 Then

                    ._医療_月間DB_データ.更新キー = System.Guid.NewGuid.ToString
                    .更新キー = ._医療_月間DB_データ.更新キー
                End If
                ' The inner medical record receives the same computed times as its wrapper.
                ._医療_月間DB_データ.サービス開始日時 = .サービス開始日時
                ._医療_月間DB_データ.サービス終了日時 = .サービス終了日時

                .Is新規スケジュール = is新規スケジュール
            End With

            wList.Add(Mdb)
        Next
        Return wList
    End Function

    ''' <summary>
    ''' Recomputes the intractable-disease multiple-visit flag on every record. The psychiatric flag
    ''' is recomputed only for target year-months at or after the threshold in the code.
    ''' </summary>
    Public Shared Sub m_Set複数回訪問自動算定(ByVal 対象年月 As Integer,
                                               ByVal i医療スケジュール_リスト As List(Of c医療_月間DB_データ)
                                               )
        m_Set難病複数回訪問自動算定(i医療スケジュール_リスト)

        If 対象年月 >= 201404 Then
            m_Set精神科複数回訪問自動算定(i医療スケジュール_リスト)
        End If

    End Sub
    ''' <summary>
    ''' Called without a target, it runs itself once for each record as the target. With a target,
    ''' it first clears the flag and then sets it only when an earlier visit exists on the same
    ''' date.
    ''' </summary>
    Public Shared Sub m_Set難病複数回訪問自動算定(ByVal i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
                                    Optional ByVal i算定対象_スケジュール As c医療_月間DB_データ = Nothing)

        ' A Nothing list returns at once, before any flag is cleared.
        If i医療スケジュール_リスト Is Nothing Then Return
        If i算定対象_スケジュール IsNot Nothing Then
            i算定対象_スケジュール.難病複数回訪問加算 = False
        End If

        For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
            If i算定対象_スケジュール Is Nothing Then
                m_Set難病複数回訪問自動算定(i医療スケジュール_リスト, Mdb)
                Continue For
            End If

            ' Reaching the target itself: 正, 理 and 准 continue the scan, while any other
            ' qualification ends the call with the flag left False.
            If Mdb.更新キー = i算定対象_スケジュール.更新キー Then
                Select Case i算定対象_スケジュール.資格者区分
                    Case "正", "理"
                    Case "准"
                        Continue For
                    Case Else
                        ' The flag stays False here. This ends the whole scan, not just this
                        ' entry.
                        Return
                End Select
                Continue For
            End If

            ' Other records on the same date count as earlier visits unless they are
            ' information-provision or terminal-care records.
            If fc.d日付関係.西暦YMD(Mdb.サービス開始日時) = fc.d日付関係.西暦YMD(i算定対象_スケジュール.サービス開始日時) Then
                If c医療_月間DB_データ.en療養費区分.情報提供療養費 = Mdb._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 = Mdb._療養費区分 Then
                Else
                    ' A psychiatric target never gets the intractable-disease flag.
                    If i算定対象_スケジュール.is精神基本療養費 Then
                        Continue For
                    End If

                    ' Compared by clock time only. For example, visits at 09:00 and 14:00 on one
                    ' day by 正 set the flag on the 14:00 record, while the 09:00 record stays
                    ' False.
                    If CDate(fc.d日付関係.時間HM(Mdb.サービス開始日時, False)) < _
                                 CDate(fc.d日付関係.時間HM(i算定対象_スケジュール.サービス開始日時, False)) Then
                        Select Case i算定対象_スケジュール.資格者区分
                            Case "正", "理"
                            Case "准"
                            Case Else
                                Continue For
                        End Select
                        ' The first qualifying earlier visit is enough, so the scan stops here.
                        i算定対象_スケジュール.難病複数回訪問加算 = True
                        Return
                    End If
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Same two-level scheme as the intractable-disease routine. Here 正, 作 and 准 qualify, and the
    ''' target must be a psychiatric basic-fee record.
    ''' </summary>
    Public Shared Sub m_Set精神科複数回訪問自動算定(
                        ByVal i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
                         Optional ByVal i算定対象_スケジュール As c医療_月間DB_データ = Nothing)

        If i医療スケジュール_リスト Is Nothing Then Return
        If i算定対象_スケジュール IsNot Nothing Then
            i算定対象_スケジュール.精神科複数回訪問加算 = False
        End If

        For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
            If i算定対象_スケジュール Is Nothing Then
                m_Set精神科複数回訪問自動算定(i医療スケジュール_リスト, Mdb)
                Continue For
            End If

            ' Reaching the target itself: 正, 作 and 准 continue the scan, while any other
            ' qualification ends the call with the flag False.
            If Mdb.更新キー = i算定対象_スケジュール.更新キー Then
                Select Case i算定対象_スケジュール.資格者区分
                    Case "正", "作"
                    Case "准"
                        Continue For
                    Case Else
                        Return
                End Select
                Continue For
            End If

            If fc.d日付関係.西暦YMD(Mdb.サービス開始日時) = fc.d日付関係.西暦YMD(i算定対象_スケジュール.サービス開始日時) Then
                If c医療_月間DB_データ.en療養費区分.情報提供療養費 = Mdb._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 = Mdb._療養費区分 Then
                Else
                    If CDate(fc.d日付関係.時間HM(Mdb.サービス開始日時, False)) < _
                                 CDate(fc.d日付関係.時間HM(i算定対象_スケジュール.サービス開始日時, False)) Then
                        Dim is対象担当 As Boolean

                        ' Both branches that set is対象担当 to True lead to the same result. Only
                        ' qualifications outside 正, 作 and 准 leave it False.
                        Select Case i算定対象_スケジュール.資格者区分
                            Case "正", "作"
                                is対象担当 = True
                            Case "准"
                                is対象担当 = True
                            Case Else
                                is対象担当 = False
                        End Select

                        ' Uses non-short-circuit And, so is精神基本療養費 is read even when the
                        ' qualification fails. The flag is set only when both hold.
                        If is対象担当 And i算定対象_スケジュール.is精神基本療養費 Then
                            i算定対象_スケジュール.精神科複数回訪問加算 = True
                            Return
                        End If
                    End If
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs the weekly-limit check and tells the user with a message box when at least one 精神療養費Ⅱ
    ''' record was removed. The list argument is ByRef, so the caller ends up with the new sorted
    ''' list.
    ''' </summary>
    Public Shared Sub m_Set精神基本療養費Ⅱ回数(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
                                                ByVal i予定or実績 As en.プランまたは実績,
                                                Optional ByVal i開始日時_最新スケジュール As Date = Nothing,
                                                Optional ByVal i終了日時_最新スケジュール As Date = Nothing
                                                )
        ' The same latest-schedule times are passed through. When they are given, only the record
        ' with those times can be removed.
        If calculate精神基本療養費Ⅱ回数(i医療スケジュール_リスト, i予定or実績, i開始日時_最新スケジュール, i終了日時_最新スケジュール) Then
            MsgBox("(医療訪問看護)" & vbCrLf & "精神基本療養費Ⅱは週３日限度のため、週４日目以降は算定されません")
        End If
    End Sub


    ''' <summary>
    ''' Over-limit check for 精神療養費Ⅱ. Days are counted per week, with the week start taken from
    ''' fc.d日付関係.週初日, and rows on the fourth and later days in a week are collected. Returns True only when
    ''' at least one row was removed. The parameter is ByRef, so the caller's variable ends up
    ''' pointing at a new sorted list; other references to the old list see no removals.
    ''' </summary>
    Public Shared Function calculate精神基本療養費Ⅱ回数(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
                                                ByVal i予定or実績 As en.プランまたは実績,
                                                Optional ByVal i開始日時_最新スケジュール As Date = Nothing,
                                                Optional ByVal i終了日時_最新スケジュール As Date = Nothing
                                                ) As Boolean

        ' Nothing and empty lists return False without replacing the caller's list.
        If i医療スケジュール_リスト Is Nothing Then Return False
        If 0 = i医療スケジュール_リスト.Count Then Return False

        Dim i対象リスト As New List(Of c医療_月間DB_データ)
        Dim iol As c医療_月間DB_データ() = i医療スケジュール_リスト.ToArray
        ' Sorted ascending with cCashComparer so that days are counted in the comparer's order
        ' before any week boundary is detected.
        Array.Sort(iol, New cCashComparer(Of c医療_月間DB_データ)(en.ソート順.昇順))
        ' The sorted copy replaces the caller's reference through ByRef. Removals below act on
        ' this copy only.
        i医療スケジュール_リスト = New List(Of c医療_月間DB_データ)(iol)
        Dim i週内回数 As Integer = 0
        Dim i週内日リスト As New List(Of String)
        Dim d月初対象週 As Date = Nothing

        For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
            If Mdb._療養費区分 <> c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then Continue For
            ' A new week starts when the week start differs from the last one seen. The day list
            ' and count reset at that point.
            If Nothing = d月初対象週 OrElse
                d月初対象週 <> fc.d日付関係.週初日(Mdb.サービス開始日時) Then
                d月初対象週 = fc.d日付関係.西暦YMD_Date(fc.d日付関係.週初日(Mdb.サービス開始日時))
                i週内回数 = 0
                i週内日リスト.Clear()
                ' When the week begins in the previous month, that month's last-week 精神療養費Ⅱ days
                ' are counted first. The first days of a month can then reach the limit early.
                If fc.d日付関係.西暦YM_Int(d月初対象週) <> fc.d日付関係.西暦YM_Int(Mdb.サービス開始日時) Then
                    Dim i前月最終週データ_ As List(Of c医療_月間DB_データ) = Mdb.f_Get医療_前月最終週データ(Mdb, i予定or実績)
                    For Each i前月最終週 As c医療_月間DB_データ In i前月最終週データ_
                        If i前月最終週._療養費区分 <> c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then Continue For
                        ' Previous-month rows on the same date add one day only.
                        If i週内日リスト.Contains(fc.d日付関係.西暦YMD(i前月最終週.サービス開始日時)) Then Continue For
                        i週内日リスト.Add(fc.d日付関係.西暦YMD(i前月最終週.サービス開始日時))
                        i週内回数 += 1
                    Next
                End If
            End If
            ' The 精神療養費Ⅱ test is repeated after the week handling, so other categories never reach
            ' the counting.
            If Mdb._療養費区分 <> c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then Continue For
            If Not i週内日リスト.Contains(fc.d日付関係.西暦YMD(Mdb.サービス開始日時)) Then
                i週内日リスト.Add(fc.d日付関係.西暦YMD(Mdb.サービス開始日時))
                i週内回数 += 1
            End If

            ' Counts distinct days, so rows on one day share one count.
            If (4 - 1) < i週内回数 Then
                ' The fourth and later distinct days in a week are collected. For example, with
                ' Mon, Tue, Wed and Thu the Thursday rows are collected, while Mon to Wed are
                ' kept.
                i対象リスト.Add(Mdb)
            End If
        Next
        ' With no over-limit rows nothing is removed and the result is False.
        If 0 < i対象リスト.Count Then
            Dim iAdjusted月内回数 As Integer = 0
            ' With both latest times given, only the latest record is a candidate. It is removed
            ' when its times lie fully inside the week of some over-limit record.
            If Nothing <> i開始日時_最新スケジュール AndAlso Nothing <> i終了日時_最新スケジュール Then
                Dim i対象_最新 As c医療_月間DB_データ = Nothing
                For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
                    If Mdb.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                        Mdb.サービス終了日時 = i終了日時_最新スケジュール Then

                        For Each i対象 As c医療_月間DB_データ In i対象リスト
                            ' Is期間の中に完全に含まれる is called with the over-limit record's week bounds
                            ' and the latest schedule's start and end.
                            If fc.d日付関係.Is期間の中に完全に含まれる(
                                    fc.d日付関係.週初日(i対象.サービス開始日時),
                                    fc.d日付関係.週末(i対象.サービス開始日時) _
                                , i開始日時_最新スケジュール, i終了日時_最新スケジュール _
                                ) Then
                                i対象_最新 = Mdb
                                iAdjusted月内回数 += 1
                                Exit For
                            End If
                        Next
                    End If
                Next
                ' Removes one record only, even when several records share the latest times,
                ' because i対象_最新 holds the last match.
                If i対象_最新 IsNot Nothing Then
                    '最新だったら、他にこの週に しかも 最新スケジュールより前に精神あり
                    i医療スケジュール_リスト.Remove(i対象_最新)
                End If
            Else
                ' Without latest times, every collected over-limit record is removed and counted.
                For Each i対象 As c医療_月間DB_データ In i対象リスト
                    i医療スケジュール_リスト.Remove(i対象)
                    iAdjusted月内回数 += 1
                Next
            End If
            ' True exactly when at least one removal was counted.
            Return 0 < iAdjusted月内回数
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Removes weekly rows for weekdays whose 精神療養費Ⅱ day has no monthly record. It uses the monthly
    ''' list as the surviving set, and the weekly list is modified through its reference.
    ''' </summary>
    Public Shared Sub m_Set精神基本療養費Ⅱ回数_週間(ByRef i週間リスト As List(Of c週間DB_データ),
                                                ByVal i月間リスト As List(Of c医療_月間DB_データ)
                                                )
        Dim is月間リストに存在 As Boolean = False

        Dim i不足精神療養費Ⅱ曜日リスト As New List(Of String)

        If i週間リスト Is Nothing OrElse 0 = i週間リスト.Count Then Return

        ' The year-month comes from six characters starting at position 10 of the first weekly
        ' row's plan key. CInt fails if those characters are not numeric.
        Dim iYM As Integer = CInt(Mid(i週間リスト(0).FK_プラン_メイン, 10, 6))
        Dim i日 As Integer
        Dim i存在する日リスト As New List(Of Integer)

        ' For each day of the month, a day is recorded once when some 精神療養費Ⅱ weekly row falls on
        ' its weekday.
        For i日 = 1 To 31
            For Each w As c週間DB_データ In i週間リスト
                If w._医療_週間DB_データ Is Nothing Then Continue For
                If w._医療_週間DB_データ._療養費区分 <> c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then Continue For
                If w._医療_週間DB_データ.曜日 = fc.d日付関係.曜日_String(fc.d日付関係.西暦YM_Int2Date日指定(iYM, i日)) Then
                    If i存在する日リスト.Contains(i日) Then
                        Continue For
                    End If
                    '週間DBでは、4月30日、5月31日など存在の際は
                    '前月に移动している
                    If i日 > fc.d日付関係.日付D_Int(fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(iYM), -1))) Then
                        If fc._IsDebug() Then
                            MsgBox(CStr(i日) & "日は前月には存在しない日のためチェック対象から除外。")
                        End If
                        Continue For
                    End If

                    i存在する日リスト.Add(i日)
                End If
            Next
        Next
        ' No matching day means nothing to compare, so the weekly list is left as is.
        If 0 = i存在する日リスト.Count Then
            Return
        End If

        ' Each recorded day is checked for any monthly record starting on that day of the month,
        ' whatever its category. Weekdays of days without one are collected once each.
        For Each i日 In i存在する日リスト
            is月間リストに存在 = False
            For Each mD As c医療_月間DB_データ In i月間リスト
                If i日 = fc.d日付関係.日付D_Int(mD.サービス開始日時) Then
                    is月間リストに存在 = True
                    Exit For
                End If
            Next
            If is月間リストに存在 Then
            Else
                If i不足精神療養費Ⅱ曜日リスト.Contains(fc.d日付関係.曜日_String(fc.d日付関係.西暦YM_Int2Date日指定(iYM, i日))) Then
                    Continue For
                End If
                i不足精神療養費Ⅱ曜日リスト.Add(fc.d日付関係.曜日_String(fc.d日付関係.西暦YM_Int2Date日指定(iYM, i日)))
            End If
        Next

        ' Removal is done in a second pass so that the list is not changed while it is being
        ' enumerated.
        If 0 < i不足精神療養費Ⅱ曜日リスト.Count Then
            Dim i対象週間データ As New List(Of c週間DB_データ)

            For Each S曜日 As String In i不足精神療養費Ⅱ曜日リスト
                For Each w As c週間DB_データ In i週間リスト
                    If w._医療_週間DB_データ Is Nothing Then Continue For
                    ' Matches on weekday only. Any weekly row with medical data on that weekday is
                    ' removed, not just 精神療養費Ⅱ rows.
                    If w._医療_週間DB_データ.曜日 = S曜日 Then
                        i対象週間データ.Add(w)
                    End If
                Next
            Next

            For Each w As c週間DB_データ In i対象週間データ
                i週間リスト.Remove(w)
            Next
        End If
    End Sub

    ''' <summary>
    ''' When a new monthly record carries a month-limited add-on, each matching routine runs with
    ''' the new record's times. The add-on is then cleared from that record if another record
    ''' already holds it.
    ''' </summary>
    Public Shared Sub s_Set医療_提供票での月単位加算調整(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
                                ByVal newMd As c月間DB_データ)
        ' String add-ons are tested for non-empty, and Boolean add-ons for True.
        If "" <> newMd._医療_月間DB_データ.退院時共同指導加算 Then
            s_Set退院時共同指導加算(i医療スケジュール_リスト, newMd._医療_月間DB_データ.サービス開始日時, newMd._医療_月間DB_データ.サービス終了日時)
        End If
        If "" <> newMd._医療_月間DB_データ.体制加算_２４時間 Then
            s_Set24時間体制加算(i医療スケジュール_リスト, newMd._医療_月間DB_データ.サービス開始日時, newMd._医療_月間DB_データ.サービス終了日時)
        End If

        If "" <> newMd._医療_月間DB_データ.特別管理加算 Then
            s_Set特別管理加算(i医療スケジュール_リスト, newMd._医療_月間DB_データ.サービス開始日時, newMd._医療_月間DB_データ.サービス終了日時)
        End If

        If newMd._医療_月間DB_データ.退院支援指導加算 Then
            s_Set退院支援指導加算(i医療スケジュール_リスト, newMd._医療_月間DB_データ.サービス開始日時, newMd._医療_月間DB_データ.サービス終了日時)
        End If

        If newMd._医療_月間DB_データ.在宅患者連携指導加算 Then
            s_Set在宅患者連携指導加算(i医療スケジュール_リスト, newMd._医療_月間DB_データ.サービス開始日時, newMd._医療_月間DB_データ.サービス終了日時)
        End If
        ' The psychiatric intensive-support add-on goes through the generic routine, with
        ' delegates that read and clear its flag.
        If newMd._医療_月間DB_データ.精神科重症患者早期集中支援管理連携加算 Then
            adjust月単位算定日(i医療スケジュール_リスト, newMd._医療_月間DB_データ.サービス開始日時, newMd._医療_月間DB_データ.サービス終了日時,
                               AddressOf is対象の加算_精神科重症患者早期集中支援管理連携加算,
                                AddressOf clear体制加算_精神科重症患者早期集中支援管理連携加算
                            )
        End If
    End Sub
    ''' <summary>
    ''' Test delegate for adjust月単位算定日: reports whether the record carries the psychiatric
    ''' intensive-support add-on.
    ''' </summary>
    Public Shared Function is対象の加算_精神科重症患者早期集中支援管理連携加算(ByVal target月間DBデータ As c医療_月間DB_データ) As Boolean
        Return target月間DBデータ.精神科重症患者早期集中支援管理連携加算
    End Function
    Public Shared Sub clear体制加算_精神科重症患者早期集中支援管理連携加算(ByVal target月間DBデータ As c医療_月間DB_データ)
        target月間DBデータ.精神科重症患者早期集中支援管理連携加算 = False
    End Sub

    ''' <summary>
    ''' Generic once-per-month rule. When any record whose add-on the test delegate reports differs
    ''' in start or end from the latest times, the clear delegate runs on the first record with
    ''' exactly those times.
    ''' </summary>
    Public Shared Sub adjust月単位算定日(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
                ByVal i開始日時_最新スケジュール As Date, ByVal i終了日時_最新スケジュール As Date,
                ByVal delegateIs対象の加算 As DelegateIs対象の加算,
                ByVal delegateClear対象の加算値 As DelegateClear対象の加算値 _
                )
        Dim IsあるControl As Boolean
        If i医療スケジュール_リスト Is Nothing Then Return

        IsあるControl = False
        ' Records whose times equal the latest times never trigger clearing. A lone holder of the
        ' add-on therefore keeps it.
        For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
            If delegateIs対象の加算(i対象) Then
                If i開始日時_最新スケジュール <> i対象.サービス開始日時 OrElse
                i終了日時_最新スケジュール <> i対象.サービス終了日時 Then
                    IsあるControl = True
                    Exit For
                End If
            End If
        Next
        ' Only the first record with matching start and end is cleared. The loop returns right
        ' after it.
        If IsあるControl Then
            For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
                If i対象.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                    i対象.サービス終了日時 = i終了日時_最新スケジュール Then
                    delegateClear対象の加算値(i対象)
                    Return
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Discharge-guidance variant of the once-per-month rule. With i最新スケジュール given, only its
    ''' 退院時共同指導加算 is cleared. In the list path, 特別管理指導加算 is also set to False on the matching
    ''' record.
    ''' </summary>
    Public Shared Sub s_Set退院時共同指導加算(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
    ByVal i開始日時_最新スケジュール As Date, ByVal i終了日時_最新スケジュール As Date,
                                    Optional ByRef i最新スケジュール As c医療_月間DB_データ = Nothing)

        Dim IsAverage退院時共同指導加算 As Boolean
        '月単位を、最新スケジュールの開始終了時間で、
        If i医療スケジュール_リスト Is Nothing Then Return

        IsAverage退院時共同指導加算 = False


        For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
            If "" <> i対象.退院時共同指導加算 Then
                If i開始日時_最新スケジュール <> i対象.サービス開始日時 OrElse
                i終了日時_最新スケジュール <> i対象.サービス終了日時 Then
                    IsAverage退院時共同指導加算 = True
                    Exit For
                End If
            End If
        Next
        ' Reached only when some other-timed record already holds the add-on.
        If IsAverage退院時共同指導加算 Then
            If i最新スケジュール IsNot Nothing Then
                i最新スケジュール.退院時共同指導加算 = ""
            Else
                For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
                    If Mdb.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                        Mdb.サービス終了日時 = i終了日時_最新スケジュール Then
                        Mdb.退院時共同指導加算 = ""
                        Mdb.特別管理指導加算 = False
                        Return
                    End If
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same once-per-month rule for the 24-hour system add-on, clearing 体制加算_２４時間 on the given
    ''' record or on the first record matching the latest times.
    ''' </summary>
    Public Shared Sub s_Set24時間体制加算(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
    ByVal i開始日時_最新スケジュール As Date, ByVal i終了日時_最新スケジュール As Date,
                                    Optional ByRef i最新スケジュール As c医療_月間DB_データ = Nothing)

        Dim IsAverage24時間体制 As Boolean
        If i医療スケジュール_リスト Is Nothing Then Return

        IsAverage24時間体制 = False


        For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
            If "" <> i対象.体制加算_２４時間 Then
                If i開始日時_最新スケジュール <> i対象.サービス開始日時 OrElse
                i終了日時_最新スケジュール <> i対象.サービス終了日時 Then
                    IsAverage24時間体制 = True
                    Exit For
                End If
            End If
        Next
        If IsAverage24時間体制 Then
            If i最新スケジュール IsNot Nothing Then
                i最新スケジュール.体制加算_２４時間 = ""
            Else
                For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
                    If Mdb.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                        Mdb.サービス終了日時 = i終了日時_最新スケジュール Then
                        Mdb.体制加算_２４時間 = ""
                        Return
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same once-per-month rule for 特別管理加算, cleared to an empty string.
    ''' </summary>
    Public Shared Sub s_Set特別管理加算(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
ByVal i開始日時_最新スケジュール As Date, ByVal i終了日時_最新スケジュール As Date,
                                    Optional ByRef i最新スケジュール As c医療_月間DB_データ = Nothing)

        Dim IsAverage特別管理 As Boolean
        If i医療スケジュール_リスト Is Nothing Then Return

        IsAverage特別管理 = False


        For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
            If "" <> i対象.特別管理加算 Then
                If i開始日時_最新スケジュール <> i対象.サービス開始日時 OrElse
                i終了日時_最新スケジュール <> i対象.サービス終了日時 Then
                    IsAverage特別管理 = True
                    Exit For
                End If
            End If
        Next
        If IsAverage特別管理 Then
            If i最新スケジュール IsNot Nothing Then
                i最新スケジュール.特別管理加算 = ""
            Else
                For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
                    If Mdb.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                        Mdb.サービス終了日時 = i終了日時_最新スケジュール Then
                        Mdb.特別管理加算 = ""
                        Return
                    End If
                Next
            End If
        End If
    End Sub

    '-----------------------
    Public Shared Sub s_Set退院支援指導加算(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
ByVal i開始日時_最新スケジュール As Date, ByVal i終了日時_最新スケジュール As Date,
                                    Optional ByRef i最新スケジュール As c医療_月間DB_データ = Nothing)

        ' Boolean variant of the once-per-month rule for 退院支援指導加算: another-timed holder causes the
        ' latest record's flag to be set False.
        Dim IsAverage加算 As Boolean
        If i医療スケジュール_リスト Is Nothing Then Return

        IsAverage加算 = False


        For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
            If i対象.退院支援指導加算 Then
                If i開始日時_最新スケジュール <> i対象.サービス開始日時 OrElse
                i終了日時_最新スケジュール <> i対象.サービス終了日時 Then
                    IsAverage加算 = True
                    Exit For
                End If
            End If
        Next
        If IsAverage加算 Then
            If i最新スケジュール IsNot Nothing Then
                i最新スケジュール.退院支援指導加算 = False
            Else
                For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
                    If Mdb.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                        Mdb.サービス終了日時 = i終了日時_最新スケジュール Then
                        Mdb.退院支援指導加算 = False
                        Return
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Boolean variant of the once-per-month rule for 在宅患者連携指導加算.
    ''' </summary>
    Public Shared Sub s_Set在宅患者連携指導加算(ByRef i医療スケジュール_リスト As List(Of c医療_月間DB_データ),
ByVal i開始日時_最新スケジュール As Date, ByVal i終了日時_最新スケジュール As Date,
                                    Optional ByRef i最新スケジュール As c医療_月間DB_データ = Nothing)

        Dim IsAverage加算 As Boolean
        If i医療スケジュール_リスト Is Nothing Then Return

        IsAverage加算 = False


        For Each i対象 As c医療_月間DB_データ In i医療スケジュール_リスト
            If i対象.在宅患者連携指導加算 Then
                If i開始日時_最新スケジュール <> i対象.サービス開始日時 OrElse
                i終了日時_最新スケジュール <> i対象.サービス終了日時 Then
                    IsAverage加算 = True
                    Exit For
                End If
            End If
        Next
        If IsAverage加算 Then
            If i最新スケジュール IsNot Nothing Then
                i最新スケジュール.在宅患者連携指導加算 = False
            Else
                For Each Mdb As c医療_月間DB_データ In i医療スケジュール_リスト
                    If Mdb.サービス開始日時 = i開始日時_最新スケジュール AndAlso
                        Mdb.サービス終了日時 = i終了日時_最新スケジュール Then
                        Mdb.在宅患者連携指導加算 = False
                        Return
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stops care and medical home nursing on the same day. For each existing type-13 or type-63
    ''' record of the other insurance, the new row's slot for that day is zeroed and the user is
    ''' told. For example, a medical record on day 5 clears day 5 from a new care row.
    ''' </summary>
    Public Sub s_Set訪問看護_介護と医療_同日算定不可(ByVal i月間スケジュール As List(Of c月間DB_データ),
                      ByRef iNewData As c請求_基本)

        Dim is医療 As Boolean
        If i月間スケジュール Is Nothing OrElse
            iNewData Is Nothing Then Return

        ' Only instances of this class are checked. Other row types return unchanged.
        If Not (TypeOf iNewData Is c月間スケジュール13_訪問看護) Then Return

        ' The new row counts as medical when it carries a medical schedule.
        is医療 = (DirectCast(iNewData, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール Is Nothing) = False
        Dim 日 As Integer

        For Each mOld As c月間DB_データ In i月間スケジュール
            If 13 <> mOld.Intサービス種類 AndAlso
                63 <> mOld.Intサービス種類 Then Continue For
            ' The new row's own stored record is skipped by its update key, so re-saving does not
            ' conflict with itself.
            If iNewData.更新キー = mOld.更新キー Then Continue For
            日 = fc.d日付関係.日付D_Int(mOld.サービス開始日時)
            ' An existing record with medical data blocks care rows. One without medical data
            ' blocks medical rows. Same-insurance days are left alone.
            If mOld._医療_月間DB_データ IsNot Nothing Then
                If 0 < iNewData.日付リスト.サービス日(0, 日) Then
                    If Not is医療 Then
                        MsgBox(String.Format("{0}日は、医療保険の訪問看護を算定済みです。" & vbCrLf & "同日に介護保険の訪問看護は算定できません。", fc.d日付関係.日付D_Int(mOld.サービス開始日時)))
                        iNewData.日付リスト.サービス日(0, 日) = 0
                    End If
                End If
            Else
                If 0 < iNewData.日付リスト.サービス日(0, 日) Then
                    If is医療 Then
                        MsgBox(String.Format("{0}日は、介護保険の訪問看護を算定済みです。" & vbCrLf & "同日に医療保険の訪問看護は算定できません。", fc.d日付関係.日付D_Int(mOld.サービス開始日時)))
                        iNewData.日付リスト.サービス日(0, 日) = 0
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Signature of the test passed to adjust月単位算定日: returns whether a record carries the add-on
    ''' being limited.
    ''' </summary>
    Public Delegate Function DelegateIs対象の加算(ByVal target月間DBデータ As c医療_月間DB_データ) As Boolean
    ''' <summary>
    ''' Signature of the clear passed to adjust月単位算定日: removes that add-on from the given record.
    ''' </summary>
    Public Delegate Sub DelegateClear対象の加算値(ByVal target月間DBデータ As c医療_月間DB_データ)

#End Region


End Class
