''' <summary>
''' Builds one monthly schedule billing row for service type 71 from the office cache and screen
''' inputs, and attaches its add-on option rows. The constructor does all the work. It fills the
''' fields, then either stops at the first problem with ErrMsg (when isErrAssertなし is True) or
''' records every error code and carries on. It then resolves the main service code and unit count,
''' builds aggregation and sort keys, registers date lists with public-expense data, and appends
''' add-ons to オプション行リスト. Getオプション行リスト reads those rows back by index, and the two DB functions copy
''' the same fields into weekly and monthly records.
''' </summary>
Public Class c月間スケジュール71_夜間訪問介護
    Inherits c請求_基本

#Region " メンバー:定数 "
    ''' <summary>
    ''' Shared add-on codes that the constructor reads when it builds option rows. They are not
    ''' assigned in this class, so they must be filled before any instance is created.
    ''' </summary>
    Public Shared Code２４時間通報対応加算 As String
    'サービス提供体制加算
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    ''' <summary>
    ''' Only the first code of each 市町村独自加算 series is read. The constructor derives the other levels
    ''' by arithmetic offset from it.
    ''' </summary>
    Public Shared Code訪問Ⅰ市町村独自加算１ As String
    Public Shared Code訪問Ⅰ市町村独自加算２ As String
    Public Shared Code訪問Ⅰ市町村独自加算３ As String
    Public Shared Code訪問Ⅰ市町村独自加算４ As String
    Public Shared Code訪問Ⅰ市町村独自加算５ As String
    Public Shared Code訪問Ⅰ市町村独自加算６ As String


    Public Shared Code訪問Ⅱ市町村独自加算１ As String
    Public Shared Code訪問Ⅱ市町村独自加算２ As String
    Public Shared Code訪問Ⅱ市町村独自加算３ As String
    Public Shared Code訪問Ⅱ市町村独自加算４ As String
    Public Shared Code訪問Ⅱ市町村独自加算５ As String
    Public Shared Code訪問Ⅱ市町村独自加算６ As String
    '処遇改善加算
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String

#End Region

#Region " メンバー:サービス内容 "

    '訪問介護費区分
    Public 訪問介護費区分 As String = ""
    Public サービス区分 As String = ""
    ''' <summary>
    ''' Read by its first character only. "2" adds the 24-hour add-on row, but only when 訪問介護費区分
    ''' starts with "1".
    ''' </summary>
    Public 有無_２４時間通報対応加算 As String = ""
    '市町村独自加算
    Public 市町村独自加算 As Integer
    '週間データ用　曜日
    Public 週間データ用_曜日 As String = ""

    '<-- 20140522 サービス提供体制強化加算対応
    Public オプション行リスト As New List(Of c請求_基本)

    ''' <summary>
    ''' Returns the option row at the given index, or Nothing for any index outside 0 to Count-1,
    ''' including negative ones.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        '計算結果が通常行数を超えた場合。
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト.Item(i行番号)
        End If
        Return Nothing
    End Function
    '-->


#End Region

#Region " スケジュール → 週間DB "

    ''' <summary>
    ''' The weekly record carries only the service type and the add-on choices, with no dates or
    ''' codes.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        スケジュールから週間DBデータ設定 = New c週間DB_データ
        With スケジュールから週間DBデータ設定
            .対象_サービス種類 = サービス種類
            .対象_71_夜間訪問_２４時間通報対応加算 = 有無_２４時間通報対応加算
            .対象_71_夜間訪問_市町村独自加算 = 市町村独自加算

            'サービス提供体制強化加算(3)ニ
            .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化

        End With
    End Function

    ''' <summary>
    ''' Places the schedule on day i日付 of the service start's year and month, keeping the start and
    ''' end times of day. For example, a start on the 10th at 22:00 with i日付 3 gives the 3rd at
    ''' 22:00. DateSerial rolls over into the next month when the day is past the month's end.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        スケジュールから月間DBデータ設定 = New c月間DB_データ
        With スケジュールから月間DBデータ設定

            .対象_サービス種類 = サービス種類

            Dim y As Integer = fc.d日付関係.西暦Y_Int(サービス開始_日時)
            Dim m As Integer = fc.d日付関係.西暦M_Int(サービス開始_日時)
            Dim s As String = ""
            s = fc.d日付関係.時間HM(サービス開始_日時, False)
            .サービス開始日時 = CType(DateSerial(y, m, i日付) & " " & s, Date)
            s = fc.d日付関係.時間HM(サービス終了_日時, False)
            .サービス終了日時 = CType(DateSerial(y, m, i日付) & " " & s, Date)

            ' The per-day flag and day range are copied unchanged, so callers can tell a prorated
            ' month from a full one.
            .対象_71_月単位_給付単位_日割有無 = Is日割タイプ
            .対象_XX_日割開始日 = 日割_サービス開始日付
            .対象_XX_日割終了日 = 日割_サービス終了日付

            .対象_71_夜間訪問_２４時間通報対応加算 = 有無_２４時間通報対応加算
            .対象_71_夜間訪問_市町村独自加算 = 市町村独自加算

            'サービス提供体制強化加算(3)ニ
            .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化

        End With
    End Function

#End Region


#Region " ctor "

    ''' <summary>
    ''' 月間スケジュール　夜間訪問介護
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal iサービス種類_番号 As Integer, _
                    ByVal isErrAssertなし As Boolean, _
                    ByVal i更新キー As String, _
                    ByVal iCash事業所情報 As cCashJigyosyo, _
                    ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス開始_日時 As DateTime, _
                    ByVal iサービス終了_日時 As DateTime, _
                    ByVal i訪問介護費区分 As String, _
                    ByVal iサービス区分 As String, _
                    ByVal i有無_２４時間通報対応加算 As String, _
                    ByVal i市町村独自加算 As Integer, _
                    ByVal i有無_給付単位_日割り As Boolean, _
                    ByVal i日割_開始日 As Integer, _
                    ByVal i日割_終了日 As Integer, _
                    ByRef i日割_月間リスト() As String, _
                                            ByVal iサービス提供体制強化 As String, _
                                            ByVal i処遇改善加算 As String, _
                                            ByVal iIs同一建物居住減算 As Boolean _
                                            )
        ' Hands the office details to the base. The address is built by joining prefecture, city
        ' and the two extra address parts with no separator.
        MyBase.new(i更新キー, iCash事業所情報.PK_サービス事業者, _
        iCash事業所情報.事業所番号, iCash事業所情報.地域区分, _
                    iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService() _
                    , iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号) _
                    , iCash事業所情報.名称, _
        iCash事業所情報.住所_郵便番号, _
        iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
        iCash事業所情報.TEL, iCash事業所情報.FAX, _
        iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "", iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, _
        False, iサービス提供体制強化, False, i処遇改善加算, iIs同一建物居住減算, False, "", CStr(iサービス種類_番号))

        '事業所次第で、サービスの使用が変わる。
        Dim stemp As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)


        With Me
            ' Default billing unit. It is overwritten further down only when 訪問介護費区分 does not
            ' start with "2".
            .算定単位 = en.スケジュール_算定単位.月1回限度
            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時

            Dim サービス名称 As String = ""
            Dim サービスコード As String = ""
            Dim エラー文字 As String = ""
            Dim 修正単位数 As Integer = 0

            '介護度画面からの情報
            .訪問介護費区分 = i訪問介護費区分
            .サービス区分 = iサービス区分
            .有無_２４時間通報対応加算 = i有無_２４時間通報対応加算
            .市町村独自加算 = i市町村独自加算
            ' Prorating applies only when the flag is set and 訪問介護費区分 starts with "2". The next
            ' check can override this.
            .Is日割タイプ = (i有無_給付単位_日割り AndAlso "2" = Mid(i訪問介護費区分, 1, 1))

            ' A monthly サービス区分 ("0") lets the flag alone decide prorating, whatever the 訪問介護費区分.
            If "0" = Mid(.サービス区分, 1, 1) Then
                'サービスが月単位(サービス区分)の場合、給付単位区分(サービス区分)の値で初期化されている。
                .Is日割タイプ = i有無_給付単位_日割り
            End If

            If (.Is日割タイプ) Then
                ' Counts days inclusively: start 5 and end 20 give 16. A start of 0 means no range
                ' and forces the count to 0.
                .日割_日数 = i日割_終了日 - i日割_開始日 + 1
                If (i日割_開始日 = 0) Then
                    .日割_日数 = 0
                End If
                .日割_サービス開始日付 = i日割_開始日
                .日割_サービス終了日付 = i日割_終了日
            End If
            ' Stored whether or not prorating applies.
            .日割_月間リスト = i日割_月間リスト

            ' Cleared first, so an empty ErrMsg after construction means assert mode found no
            ' problem.
            Me.ErrMsg = ""

            Dim aIs事業所未設定 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
            Dim aIsサービス開始_日時null As Boolean = mAdo.isNullDate(iサービス開始_日時)
            ' An end that is not strictly after the start counts as missing. For example, 23:00 to
            ' 22:00 is rejected.
            Dim aIsサービス終了_日時null As Boolean = mAdo.isNullDate(iサービス終了_日時) OrElse iサービス開始_日時 >= iサービス終了_日時
            ' Only a first character of "1" or "2" counts as set.
            Dim aIs訪問介護費未設定 As Boolean = Not ("1" = Mid(i訪問介護費区分, 1, 1) OrElse "2" = Mid(i訪問介護費区分, 1, 1))

            ' Assert mode returns at the first failed check and leaves the object partly filled.
            ' The other mode flags every failed check as an error code and goes on building.
            If (isErrAssertなし) Then
                If aIs事業所未設定 Then
                    Me.ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If
                '1:訪問介護費Ⅰ イ   2:訪問介護費Ⅰ ロ
                If aIs訪問介護費未設定 Then
                    Me.ErrMsg = "訪問介護費区分を選択してください"
                    Exit Sub
                End If
                ' Service selection and times are checked only for per-visit サービス区分 values, not
                ' for "0". The selection check is skipped when 訪問介護費区分 is "2".
                If Not ("0" = Mid(iサービス区分, 1, 1)) Then
                    If Not ("2" = Mid(i訪問介護費区分, 1, 1)) Then
                        If Not ("1" = Mid(iサービス区分, 1, 1) OrElse "2" = Mid(iサービス区分, 1, 1) OrElse "3" = Mid(iサービス区分, 1, 1)) Then
                            Me.ErrMsg = "サービスを選択してください"
                            Exit Sub
                        End If
                    End If
                    ' In assert mode the time checks are reached only for non-monthly rows. The
                    ' error-code branch below checks times for every row.
                    If aIsサービス開始_日時null Then
                        Me.ErrMsg = "開始時間を指定してください"
                        Exit Sub
                    End If
                    If aIsサービス終了_日時null Then
                        Me.ErrMsg = "終了時間を指定してください"
                        Exit Sub
                    End If
                End If
            Else
                If aIs事業所未設定 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                If aIsサービス開始_日時null Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                If aIsサービス終了_日時null Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
                If aIs訪問介護費未設定 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_夜間訪問_訪問介護費区分)
            End If

            ' Resolves the service name and code from the fee class, service class, prorated day
            ' count, times and the 同一建物 flag. Any problem comes back as text in エラー文字.
            Ver4対応_サービスコード.Get_71_ServiceCode(.訪問介護費区分, .サービス区分, .日割_日数, .サービス開始_日時, .サービス終了_日時, .Is同一建物居住減算, _
                                               サービス名称, サービスコード, エラー文字)

            ' Lookup error text stops construction only in assert mode. Otherwise an empty code is
            ' recorded as an error code just below.
            If isErrAssertなし = True And Not エラー文字 = "" Then
                Me.ErrMsg = エラー文字
                Exit Sub
            End If
            If "" = サービスコード Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)

            .サービス名称 = サービス名称
            .サービスコード = サービスコード
            ' Looks up the master name and unit count by the service start date and the service
            ' type followed by the code. An empty name or zero units is recorded as an error, and
            ' zero units is still stored.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & サービスコード, サービス名称, 修正単位数)
            If "" = サービス名称 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = 修正単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            .サービス単位数 = 修正単位数

            ' A non-zero discount is shown in 摘要 as the percentage, for example "5%".
            If 0.0 <> iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) Then
                .摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"
            End If
            ' Fee class "2" keeps the monthly-limit default. Otherwise service class "0" bills per
            ' month and "1" to "3" bill per visit, and any other value leaves the default.
            If ("2" = Mid(.訪問介護費区分, 1, 1)) Then
            Else
                If "0" = Mid(.サービス区分, 1, 1) Then
                    '月単位の場合
                    .算定単位 = en.スケジュール_算定単位.一月につき
                Else
                    If "1" = Mid(.サービス区分, 1, 1) OrElse _
                       "2" = Mid(.サービス区分, 1, 1) OrElse _
                       "3" = Mid(.サービス区分, 1, 1) Then
                        '回単位の場合
                        .算定単位 = en.スケジュール_算定単位.一回につき
                    End If
                End If
            End If


            'サービスの期間付きの公費が対象
            Dim 保険公費 As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)
            ' The public-expense date range is the service period, or for prorated rows the day
            ' range within the start month. A day of 0 leaves that end as Nothing.
            Dim y As Integer = fc.d日付関係.西暦Y_Int(.サービス開始_日時)
            Dim m As Integer = fc.d日付関係.西暦M_Int(.サービス開始_日時)
            Dim 対象サービス開始 As Date = .サービス開始_日時
            Dim 対象サービス終了 As Date = .サービス終了_日時
            If ((.Is日割タイプ)) Then
                If 0 = i日割_開始日 Then
                    対象サービス開始 = Nothing
                Else
                    対象サービス開始 = DateSerial(y, m, i日割_開始日)
                End If
                If (0 = i日割_終了日) Then
                    対象サービス終了 = Nothing
                Else
                    対象サービス終了 = DateSerial(y, m, i日割_終了日)
                End If
            End If

            '' 公費行は、日付計算エンジン対象の行を追加する
            c請求_基本.Add明細行_日付リスト(CType(Me, c請求_基本), 対象サービス開始, 対象サービス終了, _
                                        Integer.MinValue, 保険公費, False, 1, False, en.送迎加算_タイプ.なし, "")

            ' The first segment of the aggregation key: ".1.1." for per-visit rows.
            Dim wCode4 As String
            'コード共通部分 生成処理
            wCode4 = ".1.1."     '.1.1.23 or .1.2.11

            '適用サービスの増加2008年4月に対応する、この部分の処理が必要であることが判明
            If ("0" = Mid(.サービス区分, 1, 1)) Then
                ' Monthly rows use ".2.8" instead, so they aggregate apart from per-visit rows.
                wCode4 = ".2.8"
            End If

            ' The aggregation key is office number, segment, service type, code, start time and
            ' end time, all joined with dots.
            .利用提供票用集計キー = .事業所番号 & wCode4 & .サービス種類 & "." & .サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)

            ' wCode4 is reused as the sort prefix and for the option-row keys. Monthly rows get
            ' "2.23:59.", so they sort after per-visit rows, which get "1.".
            wCode4 = "1."
            If ("0" = Mid(.サービス区分, 1, 1)) Then
                wCode4 = "2.23:59."
            End If

            .画面表示用ソートキー = wCode4 & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & "." & iサービス種類_番号 & "." & .FK_事業所 & "." & .サービスコード

            '' オプション行の生成
            Dim ocode As String = "" '取得したコードを格納するためのバッファ
            Dim opline As c請求_基本 'データを格納するためのバッファ

            ' The 24-hour add-on is billed monthly and registered over the actual service times.
            If "1" = Mid(.訪問介護費区分, 1, 1) AndAlso _
                "2" = Mid(.有無_２４時間通報対応加算, 1, 1) Then
                '２４時間通報対応加算
                ocode = Code２４時間通報対応加算
                .オプション行リスト.Add(New c請求_基本(CType(Me, c請求_基本), ocode, _
                   .事業所番号 & wCode4 & .サービス種類 & "." & ocode, False, en.スケジュール_算定単位.一月につき, ""))
                '集約フラグ Falseのオプションの、「その前日までにサービス利用がない」確認の件    関係:*^^35^^*
                Call c請求_基本.Add明細行_日付リスト(.オプション行リスト.Item(.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, _
                                                    Integer.MinValue, 保険公費, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
            '市町村独自加算
            If 1 < 市町村独自加算 Then
                ' Level 2 maps to the first code, and each higher level adds 2. For example, with
                ' a first code of 100, level 4 gives 100 + (4-1-1)*2 = 104.
                If 1 = fc.ToInt(訪問介護費区分, False) Then
                    ocode = CStr(fc.ToInt(Code訪問Ⅰ市町村独自加算１, False) + ((市町村独自加算 - 1) - 1) * 2)
                ElseIf 2 = fc.ToInt(訪問介護費区分, False) Then
                    ' If 訪問介護費区分 is neither 1 nor 2, ocode keeps whatever value it had before.
                    ocode = CStr(fc.ToInt(Code訪問Ⅱ市町村独自加算１, False) + ((市町村独自加算 - 1) - 1) * 2)
                End If
                If (.Is日割タイプ) Then
                    ' Prorated rows use the next code up, so the example above would become 105.
                    ocode = CStr(fc.ToInt(ocode, False) + 1)
                End If

                ' Uses the shorter option-row constructor, unlike the other add-ons.
                opline = New c請求_基本(CType(Me, c請求_基本), ocode, _
                   .事業所番号 & wCode4 & .サービス種類 & "." & ocode, en.スケジュール_算定単位.一月につき)
                .オプション行リスト.Add(opline)
                ' A prorated add-on copies the parent's flag and is registered over the day range.
                ' Otherwise it uses the service times, with the opposite flag passed to
                ' Add明細行_日付リスト.
                If (.Is日割タイプ) Then
                    opline.Is日割タイプ = Me.Is日割タイプ
                    '集約フラグ Falseのオプションの、「その前日までにサービス利用がない」確認の件    関係:*^^35^^*
                    c請求_基本.Add明細行_日付リスト(opline, 対象サービス開始, 対象サービス終了, _
                                                Integer.MinValue, 保険公費, False, 1, False, en.送迎加算_タイプ.なし, "")
                Else
                    '集約フラグ Falseのオプションの、「その前日までにサービス利用がない」確認の件    関係:*^^35^^*
                    c請求_基本.Add明細行_日付リスト(opline, .サービス開始_日時, .サービス終了_日時, _
                                            Integer.MinValue, 保険公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If
            End If

            'サービス提供体制強化加算
            If "2" = Mid(.対象_XX_サービス提供体制強化, 1, 1) Then
                '<!---
                '2000年06月 改訂対応
                If ("1" = Mid(.訪問介護費区分, 1, 1)) Then
                    'サービス提供体制加算Ⅰ
                    If ("0" = Mid(.サービス区分, 1, 1)) Then
                    Else
                        ' Add-on Ⅰ is billed per visit and is added only for non-monthly service
                        ' classes under fee class "1".
                        ocode = Codeサービス提供体制加算Ⅰ
                        .オプション行リスト.Add(New c請求_基本(CType(Me, c請求_基本), ocode, .事業所番号 & wCode4 & .サービス種類 & "." & ocode, False, en.スケジュール_算定単位.一回につき, ""))
                        '集約フラグ Falseのオプションの、「その前日までにサービス利用がない」確認の件    関係:*^^35^^*
                        Call c請求_基本.Add明細行_日付リスト(.オプション行リスト.Item(.オプション行リスト.Count - 1), _
                                                                 .サービス開始_日時, .サービス終了_日時, _
                                                                 Integer.MinValue, 保険公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                ElseIf ("2" = Mid(.訪問介護費区分, 1, 1)) Then
                    'サービス提供体制加算Ⅱ
                    ocode = Codeサービス提供体制加算Ⅱ
                    ' Add-on Ⅱ goes with fee class "2" and is billed monthly.
                    .オプション行リスト.Add(New c請求_基本(CType(Me, c請求_基本), ocode, .事業所番号 & wCode4 & .サービス種類 & "." & ocode, False, en.スケジュール_算定単位.一月につき, ""))
                    '集約フラグ Falseのオプションの、「その前日までにサービス利用がない」確認の件    関係:*^^35^^*
                    Call c請求_基本.Add明細行_日付リスト(.オプション行リスト.Item(.オプション行リスト.Count - 1), _
                                                             .サービス開始_日時, .サービス終了_日時, _
                                                             Integer.MinValue, 保険公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                End If
                '--->
            End If

        End With
    End Sub

#End Region

End Class
