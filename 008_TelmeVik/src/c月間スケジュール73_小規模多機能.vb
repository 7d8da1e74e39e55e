' Builds one monthly schedule entry for small-scale multifunctional care: service kind 73, or any
' other kind number, which takes the 75 code path. The constructor runs in a fixed order. It calls
' the base constructor, copies the parameters and sets up pro-rata days, then runs the error
' checks. It then resolves the service code and unit count, adds the detail dates and keys, and
' last builds the add-on rows in オプション行リスト. The other overrides read that state back out: option
' rows by index, and the weekly and monthly DB records that let the entry be stored and rebuilt.
' The shared Code fields hold add-on service codes used by every instance.
Option Strict Off
Option Explicit On

Public Class c月間スケジュール73_小規模多機能

    Inherits c請求_基本

    ''' <summary>
    ''' Add-on service codes read when option rows are built. Nothing in this class assigns them, so
    ''' they must already hold codes before any instance is constructed.
    ''' </summary>
    Public Shared Code初期加算, Code認知症加算Ⅰ, Code認知症加算Ⅱ, Code看護職員配置加算Ⅰ, Code看護職員配置加算Ⅱ, Code事業開始時支援加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ, Codeサービス提供体制加算Ⅱ, Codeサービス提供体制加算Ⅲ As String
    Public Shared Code処遇改善加算Ⅰ, Code処遇改善加算Ⅱ, Code処遇改善加算Ⅲ As String
    ''' <summary>
    ''' Only Code市町村独自加算１ is read here. The municipal add-on code is computed from it by arithmetic,
    ''' not picked from these fields.
    ''' </summary>
    Public Shared Code市町村独自加算１, Code市町村独自加算２, Code市町村独自加算３, Code市町村独自加算４, Code市町村独自加算５ As String
    Public Shared Code市町村独自加算６, Code市町村独自加算７, Code市町村独自加算８, Code市町村独自加算９, Code市町村独自加算１０ As String
    Public Shared Code市町村独自加算１１, Code市町村独自加算１２, Code市町村独自加算１３, Code市町村独自加算１４, Code市町村独自加算１５ As String
    Public Shared Code市町村独自加算１６, Code市町村独自加算１７, Code市町村独自加算１８, Code市町村独自加算１９, Code市町村独自加算２０ As String

    '== パラメータ
    Public 要介護度 As String = ""
    ''' <summary>
    ''' When True, the constructor fills the pro-rata start day, end day and day count.
    ''' </summary>
    Public 有無_給付単位_日割り As Boolean = False
    Public 有無_過少サービス減算 As Boolean = False
    Public 認知症加算 As String
    Public 看護職員配置加算 As String
    Public 事業開始時支援加算 As String
    ''' <summary>
    ''' The municipal add-on selection number. A value of 1 or less adds no municipal row.
    ''' </summary>
    Public 市町村独自加算 As Integer
    Public 事業開始日 As Date

    Public サービス種別 As String = ""
    Public mIsサービス種別固定 As Boolean
    Public 週間データ用_曜日 As String = ""

    ''' <summary>
    ''' Add-on rows built by the constructor, in the order they were added. Getオプション行リスト indexes
    ''' into this list.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    ''' <summary>
    ''' Validates the inputs, then builds the main row and its add-on rows. In message mode
    ''' (isErrAssertなし), the first failed check sets ErrMsg and returns early, so no service code,
    ''' units or option rows are produced.
    ''' </summary>
    Public Sub New(ByVal iサービス種類_番号 As Integer, _
                        ByVal isErrAssertなし As Boolean, _
                        ByVal i更新キー As String, _
                              ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
                              ByVal i要介護度 As String, ByVal iサービス開始_日時 As Date, _
                              ByVal iサービス終了_日時 As Date, ByVal i減算指定 As String, _
                              ByVal iサービス種別 As String, _
                              ByVal i有無_給付単位_日割り As Boolean, _
                              ByVal i日割_開始日 As Integer, ByVal i日割_終了日 As Integer, ByRef i日割_月間リスト() As String, _
                              ByVal iIs過少サービス減算 As Boolean, _
                              ByVal i認知症加算 As String, _
                              ByVal i看護職員配置加算 As String, _
                              ByVal i事業開始時支援加算 As String, _
                              ByVal i事業開始日 As Date, _
                              ByVal i市町村独自加算 As Integer, _
                              ByVal iサービス提供体制強化加算 As String, _
                              ByVal i処遇改善加算 As String, _
                              ByVal iIs同一建物居住減算 As Boolean, Optional ByVal iIsサービス種別固定 As Boolean = False)

        '== 親クラスのコンストラクタ
        MyBase.New(i更新キー, _
                 iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
                                                iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, _
                                                iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, iサービス提供体制強化加算, False, i処遇改善加算, iIs同一建物居住減算, False, "", iサービス種類_番号)

        Dim sサービス種類名称 As String = Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        ' True for any kind number other than 73. It switches the care-level check to 要支援 levels,
        ' uses the 75 code lookup and skips the dementia, nursing and municipal add-ons.
        Dim bIs73以外 As Boolean = Not (73 = iサービス種類_番号)

        '== 算定単位
        Me.算定単位 = en.スケジュール_算定単位.月1回限度

        '要介護ランク
        Me.要介護度 = i要介護度

        Me.サービス開始_日時 = iサービス開始_日時

        Me.サービス終了_日時 = iサービス終了_日時

        Me.有無_給付単位_日割り = i有無_給付単位_日割り
        If Me.有無_給付単位_日割り Then
            Me.Is日割タイプ = True
            ' Type 4 turns off the pro-rata flag, but the pro-rata day fields below are still
            ' filled.
            If 4 = fc.ToInt(iサービス種別, False) Then '小規模多機能　タイプ4の場合は日割計算しない
                Me.Is日割タイプ = False
            End If
            Me.日割_サービス開始日付 = i日割_開始日
            Me.日割_サービス終了日付 = i日割_終了日
            ' Inclusive day count. For example, start 10 and end 20 give 11 days.
            Me.日割_日数 = i日割_終了日 - i日割_開始日 + 1
            ' A start day of 0 means no pro-rata start, so the day count is forced to 0 whatever
            ' the end day is.
            If 0 = i日割_開始日 Then
                Me.日割_日数 = 0
            End If
        End If
        Me.日割_月間リスト = i日割_月間リスト

        Me.サービス種別 = iサービス種別
        Me.mIsサービス種別固定 = iIsサービス種別固定

        ' The first character of the service type selects the view flag. For example, "1..." sets
        ' 通い, "2..." sets 訪問 and "3..." sets 宿泊.
        Me.Is小規模多機能_提供票ビュー用_サービス種別_通い = "1" = Mid(Me.サービス種別, 1, 1)
        Me.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = "2" = Mid(Me.サービス種別, 1, 1)
        Me.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 = "3" = Mid(Me.サービス種別, 1, 1)

        Me.有無_過少サービス減算 = iIs過少サービス減算
        Me.看護職員配置加算 = i看護職員配置加算
        Me.事業開始時支援加算 = i事業開始時支援加算
        Me.認知症加算 = i認知症加算
        Me.市町村独自加算 = Null2Int(i市町村独自加算)
        Me.事業開始日 = i事業開始日

        '== エラーメッセージの初期化
        ErrMsg = ""

        '== エラーチェック

        Dim bエラー_要介護度, bエラー_事業所, bエラー_超過欠員指定, bエラー_サービス開始_日時, bエラー_サービス終了_日時, bエラー_サービス種別 As Boolean
        ' And and AndAlso share precedence and evaluate left to right. A null start date therefore
        ' makes the result False. Otherwise the result is True only when the level is none of
        ' 要介護１–５.
        bエラー_要介護度 = (Not IsNullDate(iサービス開始_日時) AndAlso _
                               i要介護度 <> "要介護１") And _
                               (i要介護度 <> "要介護２") And _
                               (i要介護度 <> "要介護３") And _
                               (i要介護度 <> "要介護４") And _
                               (i要介護度 <> "要介護５")

        If bIs73以外 Then
            ' Replaces the result above: for kinds other than 73, the level must be 要支援１ or 要支援２.
            bエラー_要介護度 = (Not IsNullDate(iサービス開始_日時) AndAlso i要介護度 <> "要支援１") And (i要介護度 <> "要支援２")
        End If
        ' The care-level error code is recorded in both modes, before the mode branch.
        If bエラー_要介護度 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)

        bエラー_事業所 = ("" = iCash事業所情報.PK_サービス事業者)
        bエラー_サービス開始_日時 = IsNullDate(iサービス開始_日時)
        ' The end must be strictly after the start, so equal times count as an error.
        bエラー_サービス終了_日時 = IsNullDate(iサービス終了_日時) OrElse iサービス開始_日時 < iサービス終了_日時 = False
        ' The first character must be 1–4. An empty type gives an empty Mid result and is flagged.
        bエラー_サービス種別 = ("1" <> Mid(iサービス種別, 1, 1)) And ("2" <> Mid(iサービス種別, 1, 1)) And ("3" <> Mid(iサービス種別, 1, 1)) And ("4" <> Mid(iサービス種別, 1, 1))
        ' An empty reduction setting passes. Any other value must contain なし, 超 or 欠.
        bエラー_超過欠員指定 = (i減算指定 <> "") And (0 = InStr(i減算指定, "なし") And 0 = InStr(i減算指定, "超") And 0 = InStr(i減算指定, "欠"))
        ' Message mode checks in this order: care level, office, service type, then times for
        ' types 1 and 2 only. Types 3 and 4 skip the time checks.
        If isErrAssertなし Then
            '== エラーアサートなし　なら　SetError文字列
            If bエラー_要介護度 Then
                ' The service name with "型居宅介護" removed is embedded in the message.
                ErrMsg = "指定の日付は、要介護度が異なるため「" & Replace(Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし), "型居宅介護", "") & "」をスケジュールできません"
                Exit Sub
            ElseIf bエラー_事業所 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            ElseIf bエラー_サービス種別 Then
                ErrMsg = "指定区分を選択し、利用サービスを選択してください"
                Exit Sub
            ElseIf "4" = Mid(iサービス種別, 1, 1) Then '種別4：開始、終了の時間は検査しない。一日24時間事業所にいる。

            ElseIf "3" = Mid(iサービス種別, 1, 1) Then '種別3：開始、終了の時間は検査しない。

            Else
                If bエラー_サービス開始_日時 Then
                    ErrMsg = "開始時間を指定してください"
                    Exit Sub
                ElseIf bエラー_サービス終了_日時 Then
                    ErrMsg = "終了時間を指定してください"
                    Exit Sub
                End If
            End If
        Else
            '== エラーアサートあり
            If bエラー_事業所 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If bエラー_サービス開始_日時 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If bエラー_サービス終了_日時 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            If bエラー_サービス種別 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_小規模多_サービス種別)
            If bエラー_超過欠員指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)

        End If

        ' This office record is reloaded from the cache by the key the base constructor stored. It
        ' supplies the custom fee basis for the unit lookup.
        Dim mCash事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_事業所)

        Dim sサービスコード As String = ""
        Dim sサービス名称 As String = ""
        Dim sエラー As String = ""
        Dim i単位数 As Integer = 0
        ' Both lookups receive the type-4 flag, care level, reduction setting, pro-rata day count,
        ' times and both reduction flags. The three trailing strings are read afterwards as the
        ' name, code and error.
        If bIs73以外 Then
            Ver4対応_サービスコード.Get_75_ServiceCode( _
              "4" = Mid(Me.サービス種別, 1, 1), Me.要介護度, Me.対象_XX_減算指定, Me.日割_日数, _
              Me.サービス開始_日時, Me.サービス終了_日時, 有無_過少サービス減算, Me.Is同一建物居住減算, sサービス名称, sサービスコード, sエラー)
        Else
            Ver4対応_サービスコード.Get_73_ServiceCode( _
                            "4" = Mid(Me.サービス種別, 1, 1), Me.要介護度, Me.対象_XX_減算指定, Me.日割_日数, _
                            Me.サービス開始_日時, Me.サービス終了_日時, 有無_過少サービス減算, Me.Is同一建物居住減算, sサービス名称, sサービスコード, sエラー)
        End If
        '== エラーメッセージのセット
        If isErrAssertなし And sエラー <> "" Then
            ErrMsg = sエラー
        Else
            If "" = sサービスコード Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            Me.サービスコード = sサービスコード
            Me.サービス名称 = sサービス名称
            '== 単位数の取得
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_73(Me.サービス開始_日時, Me.サービス種類 & Me.サービスコード, sサービス名称, i単位数, mCash事業所情報.詳細_小規模多機能_独自報酬基準)
            If "" = sサービス名称 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = i単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            Me.サービス単位数 = i単位数

            '== 摘要の取得
            If 0 <> iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) Then
                Me.摘要 += CStr(iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号)) & "%"
            End If

            ' Type 4 marks this schedule as covering the initial add-on period.
            If "4" = Mid(Me.サービス種別, 1, 1) Then
                Me.Is小規模多機能_初期加算の期間_スケジュール = True
            End If
            If "3" = Mid(Me.サービス種別, 1, 1) Then
            End If

            '== *     5. 小規模多機能型サービス種類タイプ4　１ヶ月間（２８から３１日まで）
            '== *   .小規模多機能型サービス種類タイプ4の請求について　算定単位が設定なし　-> 一回につきへ変更
            If "4" = Mid(Me.サービス種別, 1, 1) Then
                ' For type 4 the unit ends as 月30日限度. This replaces the 月1回限度 set at the start of
                ' the constructor.
                Me.算定単位 = en.スケジュール_算定単位.一回につき

                Me.算定単位 = en.スケジュール_算定単位.月30日限度
            End If

            '== 公費情報
            Dim lst公費リスト As List(Of c請求_公費情報) = Adj公費リスト(iサービス種類_番号, i公費リスト)

            Dim i年, i月 As Integer
            Dim dtp開始, dtp終了 As DateTime

            ' The year and month of the start are used to turn pro-rata day numbers into dates.
            i年 = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
            i月 = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
            '== サービス開始
            dtp開始 = Me.サービス開始_日時
            '== サービス終了
            dtp終了 = Me.サービス終了_日時
            ' With pro-rata on, the detail span runs from the pro-rata start day to the end day of
            ' the start's month. For example, days 5 and 20 give day 5 and day 20 of that month. A
            ' day of 0 leaves that end as Nothing.
            If Me.Is日割タイプ Then
                '== サービス開始
                If 0 = i日割_開始日 Then
                    dtp開始 = Nothing
                Else
                    dtp開始 = DateSerial(i年, i月, i日割_開始日)
                End If
                '== サービス終了
                If 0 = i日割_終了日 Then
                    dtp終了 = Nothing
                Else
                    dtp終了 = DateSerial(i年, i月, i日割_終了日)
                End If
            End If

            ' The main row gets its detail dates from the span computed above, not from the raw
            ' start and end.
            Add明細行_日付リスト(Me, dtp開始, dtp終了, Integer.MinValue, lst公費リスト, False, 1, False, en.送迎加算_タイプ.なし, "")

            Dim s項目名 As String

            ' Aggregate key: office number + ".1.1." (".2.7" for type 4) + kind + "." + code +
            ' start HM + end HM.
            s項目名 = ".1.1."
            If "4" = Mid(Me.サービス種別, 1, 1) Then
                s項目名 = ".2.7"
            End If
            Me.利用提供票用集計キー = Me.事業所番号 & s項目名 & Me.サービス種類 & "." & Me.サービスコード & "." & _
                                fc.d日付関係.時間HM(サービス開始_日時, False) & "." & _
                                fc.d日付関係.時間HM(サービス終了_日時, False)

            ' Display sort key. For type 4, "23:59." is inserted before the row's own start and
            ' end times.
            s項目名 = "1."
            If "4" = Mid(Me.サービス種別, 1, 1) Then
                s項目名 = "1.23:59."
            End If
            Me.画面表示用ソートキー = s項目名 & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & _
                                fc.d日付関係.時間HM(サービス終了_日時, False) & "." & _
                                iサービス種類_番号 & "." & Me.サービス種別 & "." & Me.FK_事業所

            ' Add-on rows are built only when this entry is not itself flagged as an initial
            ' add-on row.
            If False = Me.Is地域密着型_7X_初期加算行 Then

                Dim s項目名初期加算 As String = ".1.2."
                Dim sオプションコード As String = "" '== ｵﾌﾟｼｮﾝｺｰﾄﾞ

                '== オプション行の追加
                If False = bIs73以外 Then
                    If "2" = Mid(Me.認知症加算, 1, 1) Then
                        ' 認知症加算I
                        sオプションコード = Code認知症加算Ⅰ
                        オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                        ' The row just added is the last one, at index Count - 1. It gets the full
                        ' start–end span.
                        Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If

                    If "3" = Mid(Me.認知症加算, 1, 1) Then
                        ' 認知症加算II
                        sオプションコード = Code認知症加算Ⅱ
                        オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                        Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If

                    If "2" = Mid(Me.看護職員配置加算, 1, 1) Then
                        ' 看護職員配置加算I
                        sオプションコード = Code看護職員配置加算Ⅰ
                        オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                        Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If

                    If "3" = Mid(Me.看護職員配置加算, 1, 1) Then
                        ' 看護職員配置加算II
                        sオプションコード = Code看護職員配置加算Ⅱ
                        オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                        Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If

                    ' Code = base code + (selection − 2) × 2, plus 1 when pro-rata. For example,
                    ' with a base of 100, selection 3 and pro-rata on: 100 + 2 + 1 = 103.
                    If 1 < 市町村独自加算 Then
                        '== 市町村独自加算
                        sオプションコード = CStr(CInt(fc.ToInt(Code市町村独自加算１, False)) + (市町村独自加算 - 1 - 1) * 2 + CInt(IIf(Me.Is日割タイプ, 1, 0)))
                        Dim o加算行 As c請求_基本
                        o加算行 = New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき)
                        オプション行リスト.Add(o加算行)
                        ' A pro-rata municipal row copies the flag and uses the pro-rata span.
                        ' Otherwise it uses the full start–end span, like the other add-ons.
                        If Me.Is日割タイプ Then
                            o加算行.Is日割タイプ = Is日割タイプ
                            Add明細行_日付リスト(o加算行, dtp開始, dtp終了, Integer.MinValue, lst公費リスト, False, 1, False, en.送迎加算_タイプ.なし, "")
                        Else
                            Add明細行_日付リスト(o加算行, Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                        End If
                    End If
                End If

                ' This add-on applies to every kind. Its 摘要 is set to the business start date in
                ' the internal YYYYMMDD form.
                If "2" = Mid(Me.事業開始時支援加算, 1, 1) Then
                    '== 事業開始時支援加算
                    sオプションコード = Code事業開始時支援加算
                    オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                    Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                    Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(事業開始日)
                End If

                ' The first character of the service-provision selection maps "2" to I, "3" to II
                ' and "4" to III.
                If "2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
                    '== サービス提供体制強化加算I
                    sオプションコード = Codeサービス提供体制加算Ⅰ
                    オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                    Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If

                If "3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
                    '== サービス提供体制強化加算II
                    sオプションコード = Codeサービス提供体制加算Ⅱ
                    オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                    Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If

                If "4" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
                    '== サービス提供体制強化加算III
                    sオプションコード = Codeサービス提供体制加算Ⅲ
                    オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & s項目名初期加算 & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
                    Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, lst公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If

            Else
                ' 初期加算行を作らない
                s項目名 = s項目名 ' BreakPoint
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing for any index outside the list, so callers can probe indexes without range
    ''' errors.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The weekly record keeps only the kind, service type and add-on selections. Times and
    ''' pro-rata days are not carried over.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim o週間データ As New c週間DB_データ
        With o週間データ
            .対象_サービス種類 = サービス種類
            .対象_7X_小規模多機能_サービス種別 = サービス種別
            .対象_7X_小規模多機能_認知症加算 = 認知症加算
            .対象_7X_小規模多機能_看護職員配置加算 = 看護職員配置加算
            .対象_7X_小規模多機能_事業開始時支援加算 = 事業開始時支援加算
            .対象_7X_小規模多機能_市町村独自加算 = 市町村独自加算
            .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化
        End With
        Return o週間データ
    End Function
    ''' <summary>
    ''' Builds the record for day i日付 of the start's month, with the start and end times re-attached
    ''' to that day. DateSerial rolls over: for example, day 31 in a 30-day month becomes the first
    ''' day of the next month.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim o月間データ As New c月間DB_データ
        Dim i月 As Integer, i年 As Integer
        Dim sTmp As String

        With o月間データ
            .対象_サービス種類 = サービス種類
            i年 = fc.d日付関係.西暦Y_Int(サービス開始_日時)
            i月 = fc.d日付関係.西暦M_Int(サービス開始_日時)

            sTmp = ""
            '### サービス開始
            sTmp = fc.d日付関係.時間HM(サービス開始_日時, False)
            .サービス開始日時 = CDate(CStr(DateSerial(i年, i月, i日付)) & " " & sTmp)

            '### サービス終了
            sTmp = fc.d日付関係.時間HM(サービス終了_日時, False)
            .サービス終了日時 = CDate(CStr(DateSerial(i年, i月, i日付)) & " " & sTmp)

            .対象_7X_小規模多機能_サービス種別 = サービス種別
            ' Type 4 stores every add-on as "1.なし" or 0, with no pro-rata or reduction, whatever
            ' this entry holds.
            If 4 = fc.ToInt(.対象_7X_小規模多機能_サービス種別, False) Then
                .対象_XX_サービス提供体制強化加算 = "1.なし"
                .対象_7X_小規模多機能_事業開始時支援加算 = "1.なし"

                .対象_7X_月単位_給付単位_日割有無 = False
                .対象_7X_月単位_減算指定 = "なし"
                .対象_75_月単位_給付単位_日割有無 = False
                .対象_XX_日割開始日 = 0
                .対象_XX_日割終了日 = 0

                .対象_7X_小規模多機能_認知症加算 = "1.なし"
                .対象_7X_小規模多機能_看護職員配置加算 = "1.なし"
                .対象_7X_小規模多機能_市町村独自加算 = 0
            Else
                .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化
                .対象_7X_小規模多機能_事業開始時支援加算 = 事業開始時支援加算

                ' Kind 73 writes the 7X monthly fields and its dementia, nursing and municipal
                ' selections. Other kinds write only the 75 reduction and pro-rata fields.
                If 73 = fc.ToInt(サービス種類, False) Then
                    .対象_7X_月単位_減算指定 = 対象_XX_減算指定
                    .対象_7X_月単位_給付単位_日割有無 = Is日割タイプ
                    .対象_XX_日割開始日 = 日割_サービス開始日付
                    .対象_XX_日割終了日 = 日割_サービス終了日付

                    .対象_7X_小規模多機能_認知症加算 = 認知症加算
                    .対象_7X_小規模多機能_看護職員配置加算 = 看護職員配置加算
                    .対象_7X_小規模多機能_市町村独自加算 = 市町村独自加算
                Else
                    .対象_75_月単位_減算指定 = 対象_XX_減算指定
                    .対象_75_月単位_給付単位_日割有無 = Is日割タイプ
                    .対象_XX_日割開始日 = 日割_サービス開始日付
                    .対象_XX_日割終了日 = 日割_サービス終了日付
                End If
            End If
        End With
        Return o月間データ
    End Function
End Class
