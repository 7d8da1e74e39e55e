' Builds one monthly short-stay billing schedule row, plus one extra row for each add-on that is
' switched on. Type number 22 takes the care path and any other number takes the preventive path.
' The constructor checks the selection codes, then looks up the service code, name and unit count.
' It adds dated detail lines for the main row and appends each enabled add-on to オプション行リスト with
' its own detail lines. Callers read add-ons back by index through Getオプション行リスト, and the two DB
' overrides copy the selection codes back out.
Imports TelmeVik.cf

Public Class cNew月間スケジュール22_短期老健
    Inherits c請求_基本

    ''' <summary>
    ''' Add-on service codes shared by all instances. The constructor only reads them when it builds
    ''' add-on rows, so they need values before any instance is created.
    ''' </summary>
    Public Shared Code夜勤職員配置加算 As String
    Public Shared Codeリハビリ機能強化加算 As String
    Public Shared Code個別リハビリ加算 As String
    Public Shared Code認知症ケア加算 As String
    Public Shared Code緊急短期入所ネットワーク加算 As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Code日帰り若年性認知症利用者受入加算 As String
    Public Shared Code送迎加算 As String
    Public Shared Code療養体制維持特別加算 As String
    Public Shared Code療養食加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code緊急短期入所受入加算 As String
    Public Shared Code重度療養管理加算 As String
    Public Shared Code日帰り重度療養管理加算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String
    Public Shared Code緊急時治療管理１ As String
    Public Shared Code緊急時治療管理２ As String

    '#########################################################################################
    '    プロパティー郡
    '#########################################################################################

    Public 要介護度 As String
    ''' <summary>
    ''' The selection fields hold codes that are judged by their first character; for most add-ons
    ''' "2" switches the add-on row on. 有無_日帰りショート is also converted to a number: 2 or more picks
    ''' the day-trip path in the type-22 lookup, and 4 or more marks the four-hour-plus day-trip
    ''' case.
    ''' </summary>
    Public 有無_日帰りショート As String = ""
    Public 有無_30日超過 As String = ""
    Public 居住の種類 As String = ""
    Public リハビリ強化 As String = ""
    Public 個別リハ As String = ""
    ''' <summary>
    ''' Passed as the date list to the individual rehab add-on's detail lines. Any non-empty value
    ''' forces that add-on on, whatever 個別リハ says.
    ''' </summary>
    Public 個別リハ_日付リスト As String
    Public 認知症ケア As String = ""
    Public 認知症行動心理症状緊急対応 As String = ""
    Public 夜勤職員配置加算 As String
    Public 栄養管理の評価 As String = ""
    Public 療養食 As String = ""
    Public 送迎 As String = ""
    Public 夜勤勤務条件基準外 As String = ""
    Public ユニットケア体制未整備 As String = ""
    Public 体制維持 As String = ""
    Public 緊急短期入所受入加算 As String = ""
    Public 重度療養管理加算 As String = ""
    ''' <summary>
    ''' Add-on rows in creation order. Each add-on appends its row here, then attaches its detail
    ''' lines to the last element, so the Add must come before the detail call.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    ' ################################################################################################################
    '  汎用コンストラクタ
    ' ################################################################################################################

    Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
        ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, _
        ByRef i公費リスト As List(Of c請求_公費情報), _
        ByVal iサービス開始_日時 As DateTime, _
        ByVal iサービス終了_日時 As DateTime, _
        ByVal i対象日_要介護度 As String, _
        ByVal i居住の種類 As String, _
        ByVal iリハビリ強化 As String, _
        ByVal i個別リハ As String, _
        ByVal i個別リハ_日付リスト As String, _
        ByVal i認知症ケア As String, _
        ByVal i有無_日帰りショート As String, _
        ByVal i療養食 As String, _
        ByVal i送迎 As String, _
        ByVal i夜勤職員配置加算 As String, _
        ByVal i認知症行動心理症状緊急対応 As String, _
        ByVal i30日超過 As String, _
        ByVal i減算指定 As String, _
        ByVal i夜勤勤務条件基準外 As String, _
        ByVal iユニットケア体制未整備 As String, _
        ByVal i体制維持 As String, _
        ByVal iサービス提供体制強化加算 As String, _
        ByVal iIs若年性認知症受入加算 As Boolean, _
        ByVal i緊急短期入所受入加算 As String, _
        ByVal i重度療養管理加算 As String, _
            ByVal i処遇改善加算 As String)

        ' The base row takes its office data from iCash事業所情報, with the four address parts joined
        ' into one string. The flags from i減算指定 onward are passed through for the base class to
        ' hold.
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, _
            iCash事業所情報.事業所番号, _
            iCash事業所情報.地域区分, _
            iCash事業所情報.事業区分, _
            iCash事業所情報.GetMeisyoByService, _
            iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
            iCash事業所情報.名称, _
            iCash事業所情報.住所_郵便番号, _
            iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
            iCash事業所情報.TEL, iCash事業所情報.FAX, _
            iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定, _
            iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算, False, False, "", iサービス種類_番号)

        ' True for every type number except 22. It selects the Get_25 lookup and skips the
        ' dementia care, emergency admission and severe care checks and add-ons.
        Dim is介護予防 As Boolean = Not (22 = iサービス種類_番号)

        Me.要介護度 = i対象日_要介護度
        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時

        Me.居住の種類 = i居住の種類
        Me.リハビリ強化 = iリハビリ強化
        Me.個別リハ = i個別リハ
        Me.個別リハ_日付リスト = i個別リハ_日付リスト
        Me.夜勤職員配置加算 = i夜勤職員配置加算
        Me.認知症行動心理症状緊急対応 = i認知症行動心理症状緊急対応
        Me.認知症ケア = i認知症ケア
        Me.有無_日帰りショート = i有無_日帰りショート
        Me.療養食 = i療養食
        Me.送迎 = i送迎
        Me.有無_30日超過 = i30日超過
        ' True only when the first character is "2". It switches MyDCode from "2" to "8" below and
        ' is passed into every add-on row.
        Me.Is30日超スケジュール = "2" = Mid(Me.有無_30日超過, 1, 1)
        Me.夜勤勤務条件基準外 = i夜勤勤務条件基準外
        Me.ユニットケア体制未整備 = iユニットケア体制未整備
        Me.体制維持 = i体制維持
        Me.緊急短期入所受入加算 = i緊急短期入所受入加算
        Me.重度療養管理加算 = i重度療養管理加算

        ErrMsg = ""

        ' True when a start date is given but the care level does not fit the service kind.
        ' Preventive accepts only 要支援１/２, and type 22 accepts only 要介護１–５; for example, type 22
        ' with "要支援１" gives true. A missing start date gives false here because it is reported on
        ' its own.
        Dim 対象_要介護度がXX1 As Boolean = (Not mAdo.isNullDate(iサービス開始_日時) AndAlso Not (i対象日_要介護度 = "要支援１")) _
            And Not (i対象日_要介護度 = "要支援２")
        If Not is介護予防 Then
            対象_要介護度がXX1 = (Not mAdo.isNullDate(iサービス開始_日時) AndAlso Not (i対象日_要介護度 = "要介護１")) _
                And Not (i対象日_要介護度 = "要介護２") And Not (i対象日_要介護度 = "要介護３") _
                And Not (i対象日_要介護度 = "要介護４") And Not (i対象日_要介護度 = "要介護５")
        End If
        Dim 事業所未指定 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim サービス開始_日時が未指定 As Boolean = mAdo.isNullDate(iサービス開始_日時)
        ' Also true when the end is not after the start; for example, a start and end at the same
        ' moment count as missing.
        Dim サービス終了_日時が未指定 As Boolean = mAdo.isNullDate(iサービス終了_日時) OrElse iサービス開始_日時 >= iサービス終了_日時

        ' A first character of "2" is reported as a missing day-trip time band.
        Dim 日帰りショートの時間が未指定 As Boolean = ("2" = Mid(i有無_日帰りショート, 1, 1))
        ' The first character must be "1" to "4". The check is waived when the day-trip value
        ' converts to 4 or more.
        Dim 居住の種類が未指定 As Boolean = ((Not ("1" = Mid(i居住の種類, 1, 1))) And (Not ("2" = Mid(i居住の種類, 1, 1))) _
            And (Not ("3" = Mid(i居住の種類, 1, 1))) And (Not ("4" = Mid(i居住の種類, 1, 1)))) _
            AndAlso Not (4 <= fc.ToInt(i有無_日帰りショート, False))
        Dim リハビリ強化の評価が未指定 As Boolean = (Not ("1" = Mid(iリハビリ強化, 1, 1))) And (Not ("2" = Mid(iリハビリ強化, 1, 1)))
        Dim 個別リハが未指定 As Boolean = (Not ("1" = Mid(i個別リハ, 1, 1))) And (Not ("2" = Mid(i個別リハ, 1, 1)))
        ' Unlike the other codes, 療養食 also accepts empty, since Mid of "" gives "".
        Dim 療養食が未指定 As Boolean = (Not ("" = Mid(i療養食, 1, 1))) And (Not ("2" = Mid(i療養食, 1, 1))) _
            And (Not ("1" = Mid(i療養食, 1, 1)))
        Dim 送迎が未指定 As Boolean = (Not ("1" = Mid(i送迎, 1, 1))) And (Not ("2" = Mid(i送迎, 1, 1))) _
            And (Not ("3" = Mid(i送迎, 1, 1))) And (Not ("4" = Mid(i送迎, 1, 1)))
        Dim 認知症ケアが未指定 As Boolean = (Not ("1" = Mid(i認知症ケア, 1, 1))) And (Not ("2" = Mid(i認知症ケア, 1, 1)))
        Dim 緊急短期入所受入加算が未指定 As Boolean = (Not ("1" = Mid(i緊急短期入所受入加算, 1, 1))) And (Not ("2" = Mid(i緊急短期入所受入加算, 1, 1)))
        Dim 重度療養管理加算が未指定 As Boolean = (Not ("1" = Mid(i重度療養管理加算, 1, 1))) And (Not ("2" = Mid(i重度療養管理加算, 1, 1)))


        ' There are two modes. With isErrAssertなし, the first failing check in this order writes
        ' ErrMsg and returns before any lookup, so no rows are built; only these seven checks
        ' apply. Otherwise every failure is recorded as an error code and construction goes on.
        If isErrAssertなし Then
            If 対象_要介護度がXX1 Then
                ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                Return
            ElseIf 事業所未指定 Then
                ErrMsg = "事業所を指定してください"
                Return
            ElseIf サービス開始_日時が未指定 Then
                ErrMsg = "開始日を指定してください"
                Return
            ElseIf サービス終了_日時が未指定 Then
                ErrMsg = "終了日を指定してください"
                Return
            ElseIf 日帰りショートの時間が未指定 Then
                ErrMsg = "3H以上4H未満、4H以上6H未満、6H以上8H未満 のいずれかを指定してください"
                Return
            ElseIf 居住の種類が未指定 Then
                ErrMsg = "居住の種類を指定してください"
                Return
            ElseIf 送迎が未指定 Then
                ErrMsg = "送迎を指定してください"
                Return
            End If
        Else
            If 対象_要介護度がXX1 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            If サービス開始_日時が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If サービス終了_日時が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)

            If リハビリ強化の評価が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_リハビリ強化の評価)
            If 個別リハが未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_個別リハビリ)
            If Not is介護予防 Then
                If 認知症ケアが未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_認知症ケア)
            End If
            If 居住の種類が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_居住の種類)
            If 療養食が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_療養食)
            If 送迎が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_送迎)
            ' A non-empty reduction code that contains none of "なし", "超" or "欠" is flagged.
            If Not ("" = i減算指定) And ((0 = InStr(i減算指定, "なし")) And (0 = InStr(i減算指定, "超")) And (0 = InStr(i減算指定, "欠"))) Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
            End If
            If Not is介護予防 Then '予防の場合にはスルー
                If 緊急短期入所受入加算が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_緊急短期入所受入加算)
                If 重度療養管理加算が未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_重度療養管理加算)
            End If
            ' Accepted values start with "", "1" or "2"; anything else is flagged.
            If Not ("2" = Mid(i30日超過, 1, 1)) And Not ("1" = Mid(i30日超過, 1, 1)) And Not ("" = Mid(i30日超過, 1, 1)) Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_30日超過)
            End If
        End If

        '------------------------------
        ' サービスコード取得
        Dim sMeisyo As String = ""
        Dim sServiceCode As String = ""
        Dim strErr As String = ""
        Dim iTanniSu As Integer = 0

        ' This is the whole value converted, not just its first character. When true, it
        ' suppresses the night staffing, dementia care and dementia emergency add-ons.
        Dim b日帰りショートが4H以上である As Boolean = (4 <= fc.ToInt(Me.有無_日帰りショート, False))

        ' The office is fetched again by its key because the detailed short-stay settings it
        ' carries feed the code lookup.
        Dim cJigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)

        If Not is介護予防 Then
            ' The lookup fills sMeisyo, sServiceCode and strErr. The type-22 lookup also takes the
            ' day-trip flag (value 2 or more) and the raw day-trip value; the preventive lookup
            ' takes neither.
            Ver4対応_サービスコード.Get_22_ServiceCode(Me.サービス開始_日時, _
                                Me.居住の種類, Me.対象_XX_減算指定, Me.要介護度, _
                                2 <= fc.ToInt(Me.有無_日帰りショート, False), Me.有無_日帰りショート, Me.夜勤勤務条件基準外, Me.ユニットケア体制未整備, _
                                       sMeisyo, sServiceCode, strErr, _
                                       cJigyo.詳細_短期老健_施設区分, cJigyo.詳細_短期老健_人員区分, cJigyo.詳細_短期老健_ユニットケア体制, _
                                       cJigyo.詳細_短期老健_職員欠員, cJigyo.詳細_短期老健_夜間勤務条件)
        Else
            Ver4対応_サービスコード.Get_25_ServiceCode(Me.サービス開始_日時, _
                    Me.居住の種類, Me.対象_XX_減算指定, Me.要介護度, _
                    Me.夜勤勤務条件基準外, Me.ユニットケア体制未整備, _
                           sMeisyo, sServiceCode, strErr, _
                           cJigyo.詳細_介護予防短期老健_施設区分, cJigyo.詳細_介護予防短期老健_人員区分, cJigyo.詳細_介護予防短期老健_ユニットケア体制, _
                           cJigyo.詳細_介護予防短期老健_職員欠員, cJigyo.詳細_介護予防短期老健_夜間勤務条件)
        End If

        ' In message mode a lookup error stops here with no rows. In error-code mode, building
        ' goes on even with an empty code, which is recorded as an error.
        If isErrAssertなし And Not ("" = strErr) Then
            ErrMsg = strErr
        Else
            If "" = sServiceCode Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)

            '++++++++++++++++++++++++++++++++++++++++++++++++
            Me.サービスコード = sServiceCode
            ' The name comes from the code lookup before sMeisyo is overwritten; the master
            ' lookup's name is only checked for emptiness.
            Me.サービス名称 = Me.Convertサービス名称(sMeisyo)
            ' The master key is the service type followed by the code, such as "22" &
            ' sServiceCode; it is read for the start date.
            Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu( _
                            Me.サービス開始_日時, Me.サービス種類 & Me.サービスコード _
                            , sMeisyo, iTanniSu)
            If "" = sMeisyo Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = iTanniSu Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            Me.サービス単位数 = iTanniSu
            Dim c公費_LIST As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)

            ' The main row's detail lines span the whole stay from start to end. Most add-ons
            ' repeat these same arguments.
            Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, _
                    c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")

            '++++++++++++++++++++++++++++++++++++++++++++++++
            Dim MyDCode As String = "2"
            ' "8" marks a schedule over 30 days; it leads both keys and every add-on prefix.
            If Me.Is30日超スケジュール Then MyDCode = "8"

            ' For office number N and code S, this gives "N.2.1.22.S", or "N.8.1.22.S" over 30
            ' days. Add-on keys replace ".1." with ".5.", for example "N.2.5.22.A".
            Me.利用提供票用集計キー = Me.事業所番号 & "." & MyDCode & ".1." & Me.サービス種類 & "." & Me.サービスコード

            ' The sort key starts with the D-code and a fixed "23:59", then the type number,
            ' office key and code.
            Me.画面表示用ソートキー = MyDCode & ".23:59." & iサービス種類_番号 & "." & Me.FK_事業所 & "." & Me.サービスコード

            '++++++++++++++++++++++++++++++++++++++++++++++++
            'オプション行

            Const ORDER As String = ".5."
            Dim prefix As String = "." & MyDCode & ORDER
            Dim sSantei As String = ""


            If Not b日帰りショートが4H以上である Then
                If "2" = Mid(Me.夜勤職員配置加算, 1, 1) Then
                    sSantei = Code夜勤職員配置加算
                    ' Every add-on below follows this pattern: create a row with its code and key,
                    ' then add detail lines to the row just appended.
                    Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                    Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If
            End If

            If "2" = Mid(Me.リハビリ強化, 1, 1) Then
                sSantei = Codeリハビリ機能強化加算
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
            If "2" = Mid(Me.療養食, 1, 1) Then
                sSantei = Code療養食加算
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
            If Not is介護予防 Then
                If Not b日帰りショートが4H以上である Then
                    If "2" = Mid(Me.認知症ケア, 1, 1) Then
                        sSantei = Code認知症ケア加算
                        Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                        Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                End If
            End If
            If "2" = Mid(Me.体制維持, 1, 1) Then
                sSantei = Code療養体制維持特別加算
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If

            '********************************************************************************************************
            ' 送迎加算
            '********************************************************************************************************
            sSantei = Code送迎加算
            ' The transport row is always added, even when no transport day is chosen, and it
            ' carries the raw 送迎 code.
            Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき, Me.送迎))

            '送迎が片道なら初日に入れる
            If "2" = Mid(Me.送迎, 1, 1) Or "4" = Mid(Me.送迎, 1, 1) Then
                ' "2" or "4" puts a line on the start date alone; "3" or "4" puts one on the end
                ' date. So "4" gives both days, and "1" gives no detail lines.
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス開始_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If

            '送迎が片道なら終了日にも入れる
            If "3" = Mid(Me.送迎, 1, 1) Or "4" = Mid(Me.送迎, 1, 1) Then
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス終了_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
            ' The single-day detail calls leave the row's own period unset to the stay, so it is
            ' set to the full stay afterwards.
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).サービス開始_日時 = Me.サービス開始_日時
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).サービス終了_日時 = Me.サービス終了_日時


            '********************************************************************************************************
            ' 個別リハ
            '********************************************************************************************************
            Dim b算定対象あり As String = Mid(Me.個別リハ, 1, 1)
            ' For example, 個別リハ "1" with a non-empty date list still adds the add-on, and its
            ' detail lines use that date list.
            If "" <> Me.個別リハ_日付リスト Then b算定対象あり = "2"   '個別リハ_日付リストが指定されていたら、算定対象を含むスケジュールだと判定

            If "2" = b算定対象あり Then
                sSantei = Code個別リハビリ加算
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, Me.個別リハ_日付リスト)
            End If

            If Not b日帰りショートが4H以上である Then
                If "2" = Mid(Me.認知症行動心理症状緊急対応, 1, 1) Then
                    sSantei = Code認知症緊急対応加算
                    ' Counted with the seven-per-month limit unit rather than per time.
                    Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.月7回限度))
                    Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If
            End If

            ' The day-trip variant is chosen here from the first character alone, unlike
            ' b日帰りショートが4H以上である, which converts the whole value.
            If "2" = Mid(Me.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
                sSantei = Code若年性認知症利用者受入加算
                If 4 <= fc.ToInt(Mid(有無_日帰りショート, 1, 1), False) Then
                    sSantei = Code日帰り若年性認知症利用者受入加算
                End If
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If

            ' Codes "2", "3" and "4" pick tiers Ⅰ, Ⅱ and Ⅲ. Since only one first character is
            ' tested, at most one tier is added.
            If "2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
                sSantei = Codeサービス提供体制加算Ⅰ
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
            If "3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
                sSantei = Codeサービス提供体制加算Ⅱ
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
            If "4" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
                sSantei = Codeサービス提供体制加算Ⅲ
                Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If

            If Not is介護予防 Then
                If "2" = Mid(Me.緊急短期入所受入加算, 1, 1) Then
                    sSantei = Code緊急短期入所受入加算
                    ' Both care-only add-ons here use the per-day unit.
                    Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一日につき))
                    Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If

                If "2" = Mid(Me.重度療養管理加算, 1, 1) Then
                    sSantei = Code重度療養管理加算

                    ' For a day-trip value of 4 or more, the day-trip version of the severe care
                    ' code replaces the regular one.
                    If 4 <= fc.ToInt(Mid(有無_日帰りショート, 1, 1), False) Then
                        sSantei = Code日帰り重度療養管理加算
                    End If

                    Me.オプション行リスト.Add(New c請求_基本(Me, sSantei, Me.事業所番号 & prefix & Me.サービス種類 & "." & sSantei, Me.Is30日超スケジュール, en.スケジュール_算定単位.一日につき))
                    Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, c公費_LIST, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If
            End If
        End If
    End Sub

    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        ' An out-of-range index, negative or past the end, returns Nothing, so callers can step
        ' through indexes until they get Nothing.
        If 0 > i行番号 OrElse i行番号 >= Me.オプション行リスト.Count Then Return Nothing
        Return Me.オプション行リスト(i行番号)
    End Function


    ' ################################################################################################################
    '   スケジュールより週間DB・月間DBデータ取得
    ' ################################################################################################################

    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ

        ' Only the service type is carried into the weekly data.
        Dim c As New c週間DB_データ
        c.対象_サービス種類 = Me.サービス種類

        Return c
    End Function

    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ

        Dim c As New c月間DB_データ

        c.対象_サービス種類 = Me.サービス種類
        With c
            ' The three care-only fields are copied only for type 22. All the other selection
            ' codes are copied for both kinds, including the individual rehab date list.
            Select Case fc.ToInt(Me.サービス種類, False)
                Case 22 '老人短期入所施設（老健）に関する項目
                    .対象_22_認知症ケア = Me.認知症ケア
                    .対象_短期_緊急短期入所受入加算 = Me.緊急短期入所受入加算
                    .対象_22_重度療養管理加算 = Me.重度療養管理加算
            End Select
            .対象_22_リハ機能強化 = Me.リハビリ強化
            .対象_22_個別リハ = Me.個別リハ
            .対象_22_体制維持 = Me.体制維持
            .対象_短期_夜勤職員配置 = Me.夜勤職員配置加算
            .対象_短期_療養食 = Me.療養食
            .対象_短期_送迎 = Me.送迎
            .対象_短期_認知症行動心理症状緊急対応 = Me.認知症行動心理症状緊急対応
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_短期老健_個別リハ日付情報 = Me.個別リハ_日付リスト
        End With
        Return c
    End Function

End Class
