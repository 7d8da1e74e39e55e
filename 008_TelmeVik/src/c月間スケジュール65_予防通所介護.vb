''' <summary>
''' Builds one monthly schedule and billing entry for a preventive day-service user, together with
''' its add-on and deduction rows. The constructor passes office data to the base class, then checks
''' the inputs. If isErrAssertなし is set, the first failed check writes ErrMsg and ends construction.
''' Otherwise every failed check is recorded as an error code and construction goes on. It then
''' looks up the main service code and unit count, adds the main row's dates, and appends one row to
''' オプション行リスト for each add-on whose flag selects it. Getオプション行リスト exposes those rows by index, and
''' the two DB-setting methods copy the same flags back into weekly or monthly records.
''' </summary>
Public Class c月間スケジュール65_予防通所介護
    Inherits c請求_基本
    ''' <summary>
    ''' Service codes for the add-on and deduction rows, shared by every instance. They are read
    ''' here but never assigned in this class, so they must hold their values before any instance is
    ''' constructed.
    ''' </summary>
    Public Shared Codeアクティビティ加算 As String
    Public Shared Code運動器機能向上加算 As String
    Public Shared Code栄養改善加算 As String
    Public Shared Code口腔機能向上加算 As String
    Public Shared Code事業所評価加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ１ As String
    Public Shared Codeサービス提供体制加算Ⅰ２ As String
    Public Shared Codeサービス提供体制加算Ⅱ１ As String
    Public Shared Codeサービス提供体制加算Ⅱ２ As String
    Public Shared Code中山間地域利用者加算 As String
    Public Shared Code中山間地域利用者加算_日割 As String
    Public Shared Code送迎減算１ As String
    Public Shared Code送迎減算２ As String
    Public Shared Code生活向上グループ活動加算 As String
    Public Shared Code複数サービス実施加算Ⅰ１ As String
    Public Shared Code複数サービス実施加算Ⅰ２ As String
    Public Shared Code複数サービス実施加算Ⅰ３ As String
    Public Shared Code複数サービス実施加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String
#Region "65歳以上用項目"
    ''' <summary>
    ''' Care level text. Only "要支援１" and "要支援２" pass the check when a start date is given, and
    ''' "要支援１" picks the variant-１ codes for the tiered add-ons.
    ''' </summary>
    Public 要介護度 As String = ""
    ''' <summary>
    ''' When True, the constructor switches the entry to day-rate mode and takes the day range from
    ''' i日割_開始日 and i日割_終了日.
    ''' </summary>
    Public 有無_給付単位_日割り As Boolean = False
    ''' <summary>
    ''' For these flags only the first character counts: "2" adds the matching add-on row, and "1"
    ''' is accepted but adds nothing.
    ''' </summary>
    Public 有無_運動器機能向上 As String = ""
    Public 有無_栄養改善 As String = ""
    Public 有無_口腔機能向上 As String = ""
    Public 有無_事業所評価 As String = ""
    Public 有無_生活機能向上グループ活動加算 As String = ""
    Public 週間データ用_曜日 As String = ""
#End Region
    ''' <summary>
    ''' Add-on and deduction rows built by the constructor, each a separate c請求_基本 keyed under
    ''' MidasheetKey; read back through Getオプション行リスト.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)
    ''' <summary>
    ''' Order matters: validation runs first, then the main code lookup, then the main row's dates,
    ''' and only after that the add-on rows. The add-on rows copy 摘要 and reuse 公費リスト, so both must
    ''' already be set when they are built.
    ''' </summary>
    Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
            ByVal i更新キー As String, _
            ByVal iCash事業所情報 As cCashJigyosyo, _
            ByVal i公費リスト As List(Of c請求_公費情報), _
            ByVal i要介護度 As String, _
            ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, _
            ByVal i減算指定 As String, _
            ByVal i有無_運動器機能向上 As String, _
            ByVal i有無_栄養改善 As String, _
            ByVal i有無_口腔機能向上 As String, _
            ByVal i有無_事業所評価 As String, _
            ByVal i有無_給付単位_日割り As Boolean, ByVal i日割_開始日 As Integer, ByVal i日割_終了日 As Integer, ByRef i日割_月間リスト() As String, _
            ByVal iIs中山間地域利用者 As Boolean, ByVal iサービス提供体制強化加算 As String, _
            ByVal iIs若年性認知症受入加算 As Boolean, _
            ByVal i生活機能向上グループ活動加算 As String, _
            ByVal i選択的サービス As String, _
            ByVal i送迎減算 As String, _
            ByVal i処遇改善加算 As String)
        ' The address fields are joined into one string before being passed. The boolean argument
        ' is the result of comparing i送迎減算 with 2, and the raw service type number is passed as
        ' text.
        MyBase.New(i更新キー, _
                   iCash事業所情報.PK_サービス事業者, _
                   iCash事業所情報.事業所番号, _
                   iCash事業所情報.地域区分, _
                   iCash事業所情報.事業区分, _
                   iCash事業所情報.GetMeisyoByService(), _
                   iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
                   iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, _
                   iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
                   iCash事業所情報.TEL, _
                   iCash事業所情報.FAX, _
                   iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), _
                   i減算指定, _
                   iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, iIs中山間地域利用者, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算, False, fc.ToInt(i送迎減算) = 2, "",
                    CStr(iサービス種類_番号)) '送迎減算、処遇改善加算
        Dim サービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        Dim isErr事業所未指定 As Boolean
        Dim isErrサービス開始_日時 As Boolean
        Dim isErrサービス終了_日時 As Boolean
        Dim isErr減算願い欠_超過 As Boolean
        Dim isErr要介護度 As Boolean
        Dim isErr生活機能向上グループ活動加算 As Boolean
        Dim isErr運動器機能向上加算 As Boolean
        Dim isErr栄養改善加算 As Boolean
        Dim isErr口腔機能向上加算 As Boolean
        Dim isErr事業所評価加算 As Boolean
        ' The entry is billed at most once per month, not per visit.
        Me.算定単位 = en.スケジュール_算定単位.月1回限度
        '65歳以上版 Start
        Me.要介護度 = i要介護度
        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時
        Me.有無_給付単位_日割り = i有無_給付単位_日割り
        ' Example of the day-rate count: with start 5 and end 20, 日割_日数 is 20 - 5 + 1 = 16. A
        ' start of 0 forces the count to 0, no matter what the end is.
        If Me.有無_給付単位_日割り Then
            Me.Is日割タイプ = True
            Me.日割_サービス開始日付 = i日割_開始日
            Me.日割_サービス終了日付 = i日割_終了日
            Me.日割_日数 = i日割_終了日 - i日割_開始日 + 1
            If i日割_開始日 = 0 Then Me.日割_日数 = 0
        End If
        ' Stored even when day-rate mode is off. Arrays are reference types, so this holds the
        ' caller's array itself, not a copy.
        Me.日割_月間リスト = i日割_月間リスト
        Me.有無_運動器機能向上 = i有無_運動器機能向上
        Me.有無_栄養改善 = i有無_栄養改善
        Me.有無_口腔機能向上 = i有無_口腔機能向上
        Me.有無_事業所評価 = i有無_事業所評価
        Me.有無_生活機能向上グループ活動加算 = i生活機能向上グループ活動加算
        Me.対象_XX_通所_選択的サービス複数実施加算 = i選択的サービス

        '65歳以上版 End
        ErrMsg = ""
        ' A care-level error is raised only when a start date exists. So a null start reports only
        ' the start-date error, not this one as well.
        isErr要介護度 = (Not mAdo.isNullDate(iサービス開始_日時)) And _
            Not (i要介護度 = "要支援１") And Not (i要介護度 = "要支援２")
        isErr事業所未指定 = ("" = iCash事業所情報.PK_サービス事業者)
        isErrサービス開始_日時 = mAdo.isNullDate(iサービス開始_日時)

        ' The end must be non-null and strictly later than the start. For example, a start and end
        ' that are both 10:00 count as an error.
        If mAdo.isNullDate(iサービス終了_日時) = False AndAlso iサービス開始_日時 < iサービス終了_日時 Then
            isErrサービス終了_日時 = False
        Else
            isErrサービス終了_日時 = True
        End If
        ' For this and the next four checks, the first character of the flag must be "1" or "2".
        ' An empty string gives an empty first character, so it counts as an error.
        isErr生活機能向上グループ活動加算 = (Not (Mid(i生活機能向上グループ活動加算, 1, 1) = "2")) And _
                                (Not (Mid(i生活機能向上グループ活動加算, 1, 1) = "1"))

        isErr運動器機能向上加算 = (Not (Mid(i有無_運動器機能向上, 1, 1) = "2")) And _
                                (Not (Mid(i有無_運動器機能向上, 1, 1) = "1"))
        isErr栄養改善加算 = (Not (Mid(i有無_栄養改善, 1, 1) = "2")) And _
                                (Not (Mid(i有無_栄養改善, 1, 1) = "1"))
        isErr口腔機能向上加算 = (Not (Mid(i有無_口腔機能向上, 1, 1) = "2")) And _
                                (Not (Mid(i有無_口腔機能向上, 1, 1) = "1"))
        isErr事業所評価加算 = (Not (Mid(i有無_事業所評価, 1, 1) = "2")) And _
                                (Not (Mid(i有無_事業所評価, 1, 1) = "1"))
        ' A non-empty deduction setting is accepted only if it contains "なし", "超" or "欠". For
        ' example, "定員超過" passes and "その他" fails, while an empty setting always passes.
        isErr減算願い欠_超過 = (Not (i減算指定 = "")) And _
                (0 = InStr(i減算指定, "なし") And _
                 0 = InStr(i減算指定, "超") And _
                 0 = InStr(i減算指定, "欠"))


        ' In assert mode only four checks stop construction, tested in this order: care level,
        ' office, start, end. The add-on and deduction checks are not tested on this path.
        ' Stopping early leaves the object without a service code or option rows.
        If isErrAssertなし Then
            If (isErr要介護度 = True) Then
                ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                Exit Sub
            End If
            If (isErr事業所未指定 = True) Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If (isErrサービス開始_日時 = True) Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If
            If (isErrサービス終了_日時 = True) Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
        Else
            ' In non-assert mode every failed check is recorded, and construction continues with
            ' whatever values were given.
            If isErr要介護度 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            If isErr事業所未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If isErrサービス開始_日時 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If isErrサービス終了_日時 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            If isErr生活機能向上グループ活動加算 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_生活機能向上グループ活動加算)
            If isErr運動器機能向上加算 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_運動器機能向上加算)
            If isErr栄養改善加算 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_栄養改善加算)
            If isErr口腔機能向上加算 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_口腔機能向上加算)
            If isErr事業所評価加算 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_事業所評価加算)
            If isErr減算願い欠_超過 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
        End If


        Dim ServiceCode As String = "", サービス名称 As String = ""
        Dim エラーメッセージ As String = ""
        Dim nサービス単位数 As Integer = 0
        Dim サービス短縮名称 As String = ""
        Dim 公費リスト As List(Of c請求_公費情報)
        Dim nY As Integer
        Dim nM As Integer
        ' Derives the main service name and code from the care level, the base class's deduction
        ' setting, the day-rate day count and the service times. エラーメッセージ carries any lookup
        ' problem.
        Call Ver4対応_サービスコード.Get_65_ServiceCode( _
                    Me.要介護度, Me.対象_XX_減算指定, Me.日割_日数, Me.サービス開始_日時, Me.サービス終了_日時, サービス名称, ServiceCode, エラーメッセージ)
        ' A lookup message aborts only in assert mode. Otherwise an empty code is flagged on the
        ' next line and construction continues.
        If isErrAssertなし And (エラーメッセージ <> "") Then
            ErrMsg = エラーメッセージ
            Exit Sub
        End If
        If "" = ServiceCode Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        Me.サービスコード = ServiceCode
        Me.サービス名称 = サービス名称
        ' The master lookup is keyed by service type plus service code and the start date.
        ' Me.サービス名称 was already set from the earlier lookup, so the name found here only feeds the
        ' empty-name check, while the unit count is stored.
        Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始_日時, Me.サービス種類 & Me.サービスコード, サービス名称, nサービス単位数)
        If "" = サービス名称 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = nサービス単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        Me.サービス単位数 = nサービス単位数

        '摘要
        If Not (0 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号)) Then Me.摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"

        公費リスト = Adj公費リスト(iサービス種類_番号, i公費リスト)
        ' Year and month of the service start. In day-rate mode the day numbers are placed in this
        ' month.
        nY = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
        nM = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)

        ' In day-rate mode the row covers only the chosen days, for example days 5 to 20 of the
        ' start's month. A day of 0 turns that end of the range into Nothing. Without day-rate
        ' mode the full start and end times are used.
        Dim D01開始 As DateTime = Me.サービス開始_日時
        Dim D01終了 As DateTime = Me.サービス終了_日時
        If Me.Is日割タイプ Then
            If (0 = mAdo.Null2Int(i日割_開始日)) Then
                D01開始 = Nothing
            Else
                D01開始 = DateSerial(nY, nM, i日割_開始日)
            End If
            If (0 = mAdo.Null2Int(i日割_終了日)) Then
                D01終了 = Nothing
            Else
                D01終了 = DateSerial(nY, nM, i日割_終了日)
            End If
        End If
        Me.Add明細行_日付リスト(D01開始, D01終了, , 公費リスト)

        ' Aggregation key built from office number, ".1.1.", service type, code, and the start and
        ' end HM times. The ".1.1." segment separates the main row from its add-on rows, which use
        ' ".1.2.".
        Me.利用提供票用集計キー = Me.事業所番号 & ".1.1." & Me.サービス種類 & "." & Me.サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時)
        ' The start day is padded to two digits by Format "00", so day 5 becomes "05" and keys
        ' sort in day order.
        Me.画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時) & "." & iサービス種類_番号 & "." & Format(mAdo.Null2Int(i日割_開始日), "00") & "." & Me.FK_事業所

        ' Key segment that places add-on rows under the main row's office number and service type.
        Dim MidasheetKey As String = ".1.2."

        '運動器機能向上加算
        Dim 新サービスコード As String = ""
        ' Same pattern for each add-on: build a row from Me with the add-on code, key and monthly
        ' limit, give it the full service start and end (not the day-rate range), then copy the
        ' main row's 摘要.
        If Mid(Me.有無_運動器機能向上, 1, 1) = "2" Then
            新サービスコード = Code運動器機能向上加算
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            ' Count - 1 addresses the row just added, so the date list is attached to that new
            ' row.
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        '栄養改善加算
        If Mid(Me.有無_栄養改善, 1, 1) = "2" Then
            新サービスコード = Code栄養改善加算
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        '口腔機能向上加算
        If Mid(Me.有無_口腔機能向上, 1, 1) = "2" Then
            新サービスコード = Code口腔機能向上加算
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If


        '事業所評価加算
        If Mid(Me.有無_事業所評価, 1, 1) = "2" Then
            新サービスコード = Code事業所評価加算
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If


        '若年性認知症利用者受入加算
        If Mid(Me.対象_XX_若年性認知症利用者受入加算, 1, 1) = "2" Then
            新サービスコード = Code若年性認知症利用者受入加算
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        ''サービス提供体制強化加算
        If Mid(Me.対象_XX_サービス提供体制強化, 1, 1) = "2" Then
            If Me.要介護度 = "要支援１" Then
                新サービスコード = Codeサービス提供体制加算Ⅰ１
            Else
                新サービスコード = Codeサービス提供体制加算Ⅰ２
            End If
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        'サービス提供体制強化加算II
        If Mid(Me.対象_XX_サービス提供体制強化, 1, 1) = "3" Then
            If Me.要介護度 = "要支援１" Then
                新サービスコード = Codeサービス提供体制加算Ⅱ１
            Else
                新サービスコード = Codeサービス提供体制加算Ⅱ２
            End If
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        '生活機能向上グループ活動加算
        If Mid(Me.有無_生活機能向上グループ活動加算, 1, 1) = "2" Then
            新サービスコード = Code生活向上グループ活動加算
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        '複数サービス実施加算
        If fc.ToInt(Me.対象_XX_通所_選択的サービス複数実施加算) = 2 Then    '複数サービス実施加算Ⅰ_1　を追加
            新サービスコード = Code複数サービス実施加算Ⅰ１
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        If fc.ToInt(Me.対象_XX_通所_選択的サービス複数実施加算) = 3 Then    '複数サービス実施加算Ⅰ_2　を追加
            新サービスコード = Code複数サービス実施加算Ⅰ２
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        If fc.ToInt(Me.対象_XX_通所_選択的サービス複数実施加算) = 4 Then    '複数サービス実施加算Ⅰ_3　を追加
            新サービスコード = Code複数サービス実施加算Ⅰ３
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        If fc.ToInt(Me.対象_XX_通所_選択的サービス複数実施加算) = 5 Then    '複数サービス実施加算Ⅱ　を追加
            新サービスコード = Code複数サービス実施加算Ⅱ
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        '送迎減算 有指定 Start
        If Mid(Me.対象_XX_通所_送迎減算, 1, 1) = "2" Then
            If Me.要介護度 = "要支援１" Then
                新サービスコード = Code送迎減算１
            Else
                新サービスコード = Code送迎減算２
            End If
            Me.オプション行リスト.Add(New c請求_基本(Me, 新サービスコード, Me.事業所番号 & MidasheetKey & Me.サービス種類 & "." & 新サービスコード, en.スケジュール_算定単位.月1回限度))
            With Me.オプション行リスト(Me.オプション行リスト.Count - 1)
                .Add明細行_日付リスト(Me.サービス開始_日時, Me.サービス終了_日時, , 公費リスト, True)
            End With
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        '送迎減算 有指定 end
    End Sub
    ''' <summary>
    ''' Returns Nothing for any index outside 0 to Count - 1. For example, with three rows, indexes
    ''' 0 to 2 return rows and 3 returns Nothing, so a caller can step through until it gets
    ''' Nothing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < Me.オプション行リスト.Count Then
            Return Me.オプション行リスト(i行番号)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies only the add-on flags and service type. Times and day-rate settings are left out of
    ''' the weekly record.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim wkDb As New c週間DB_データ
        wkDb.対象_サービス種類 = Me.サービス種類
        '65歳以上 Start
        With wkDb
            .対象_6X_運動器機能 = Me.有無_運動器機能向上
            .対象_6X_栄養改善 = Me.有無_栄養改善
            .対象_6X_口腔機能向上 = Me.有無_口腔機能向上
            .対象_6X_事業所評価 = Me.有無_事業所評価
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            .対象_65_生活機能向上グループ活動加算 = Me.有無_生活機能向上グループ活動加算
            .対象_6X_選択的サービス複数実施加算 = Me.対象_XX_通所_選択的サービス複数実施加算
        End With
        ''65歳以上 End
        Return wkDb
    End Function

    ''' <summary>
    ''' Rebuilds the start and end for the given day of the start's month, keeping the original
    ''' times. For example, day 12 gives day 12 of that month at the stored HM times. A day beyond
    ''' the month's length rolls over into the next month, as DateSerial does.
    ''' </summary>
    Public Overloads Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim wkDb As New c月間DB_データ
        wkDb.対象_サービス種類 = Me.サービス種類
        Dim 時間HM As String, nY As Integer, nM As Integer
        With wkDb
            nY = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
            nM = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
            時間HM = ""
            時間HM = fc.d日付関係.時間HM(Me.サービス開始_日時)
            ' The Date from DateSerial is joined to the HM text, so the stored value is a string
            ' built from the current date format.
            .サービス開始日時 = DateSerial(nY, nM, i日付) & " " & 時間HM
            時間HM = fc.d日付関係.時間HM(Me.サービス終了_日時)
            .サービス終了日時 = DateSerial(nY, nM, i日付) & " " & 時間HM
            .対象_6X_運動器機能 = Me.有無_運動器機能向上
            .対象_6X_栄養改善 = Me.有無_栄養改善
            .対象_6X_口腔機能向上 = Me.有無_口腔機能向上
            .対象_6X_事業所評価 = Me.有無_事業所評価
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            ' Unlike the weekly record, the monthly record also carries the deduction setting and
            ' the day-rate mode and day range, so the entry can be rebuilt with the same
            ' arguments.
            .対象_65_月単位_減算指定 = Me.対象_XX_減算指定
            .対象_65_月単位_給付単位_日割有無 = Me.Is日割タイプ
            .対象_XX_日割開始日 = Me.日割_サービス開始日付
            .対象_XX_日割終了日 = Me.日割_サービス終了日付
            .対象_65_生活機能向上グループ活動加算 = Me.有無_生活機能向上グループ活動加算
            .対象_6X_選択的サービス複数実施加算 = Me.対象_XX_通所_選択的サービス複数実施加算
        End With
        Return wkDb
    End Function
End Class
