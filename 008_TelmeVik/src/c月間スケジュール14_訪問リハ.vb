''' <summary>
''' Builds one visiting-rehabilitation billing line, with its addition lines, from an office's
''' cached details, a start and end time and the rehabilitation options. Service type 14 takes the
''' care service-code path, and any other number takes the 64 path. The constructor checks its
''' input, looks up the service code, master name and units, and adds the dated detail lines. It
''' then adds an addition line to オプション行リスト for each option that applies. The two DB-data functions
''' copy the stored options back into type-14 or type-64 fields.
''' </summary>
Public Class c月間スケジュール14_訪問リハ
    Inherits c請求_基本

    ''' <summary>
    ''' Shared addition codes, read each time an instance builds its addition lines; they must be
    ''' assigned before construction.
    ''' </summary>
    Public Shared Code短期集中リハ加算１ As String
    Public Shared Code短期集中リハ加算２ As String
    Public Shared Code中山間地域利用者加算 As String
    Public Shared Codeサービス提供体制強化加算 As String
    Public Shared Code訪問介護連携加算 As String

    ''' <summary>
    ''' Only the first character is tested: "2" adds short-term addition 1, and "3" adds addition 2,
    ''' but only for type 14.
    ''' </summary>
    Public 短期集中リハビリ As String = ""       '利用者の追加情報

    ''' <summary>
    ''' Nothing means no discharge date; when set, it becomes the 摘要 of the short-term addition line
    ''' in YYYYMMDD form.
    ''' </summary>
    Public 退院日 As Date = Nothing

    Public 週間データ用_曜日 As String = ""

    Public 有無_Is訪問介護連携加算 As Boolean

    ''' <summary>
    ''' Filled in constructor order, so its indexes follow the order of the If blocks below; each
    ''' entry is its own c請求_基本 built from Me.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    '//呼び出し元でコードをきめうちするとサービス移行にすぐ追随できず改修大変なので、
    '//コード生成を直前にしてサービスが変わっていくのにも追随させます。
    Sub New(ByVal iサービス種類_番号 As Integer,
                           ByVal isErrAssertなし As Boolean,
            ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo,
             ByVal i公費リスト As List(Of c請求_公費情報),
           ByVal iサービス開始_日時 As Date,
           ByVal iサービス終了_日時 As Date,
             ByVal i短期集中リハビリ As String,
             ByVal i退院日 As Date,
             ByVal iサービス提供体制強化加算 As String,
            ByVal iIs中山間地域利用者加算 As Boolean,
            ByVal iIs訪問介護連携加算 As Boolean,
            ByVal iIs同一建物居住減算 As Boolean)

        ' The base receives the office identity, names and contact details from the cached office,
        ' and its address is the four address parts joined with no separator.
        MyBase.New(i更新キー, _
                      iCash事業所情報.PK_サービス事業者,
                      iCash事業所情報.事業所番号,
                      iCash事業所情報.地域区分, iCash事業所情報.事業区分,
                        iCash事業所情報.GetMeisyoByService(),
                        iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号),
                        iCash事業所情報.名称, iCash事業所情報.住所_郵便番号,
                        iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
                        iCash事業所情報.TEL, iCash事業所情報.FAX,
                        iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "",
                        iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号),
                        False, iIs中山間地域利用者加算, iサービス提供体制強化加算, False, "", iIs同一建物居住減算, False, "",
                        iサービス種類_番号)

        Dim サービス名称オプション設定 As String
        サービス名称オプション設定 = Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        ' Type 14 selects the 14 service-code path and allows short-term addition 2; every other
        ' type number uses the 64 path.
        Dim is予防意味ない As Boolean = (14 = iサービス種類_番号)
        With Me
            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時

            Dim Msg As String = ""
            Dim サービス名称 As String
            サービス名称 = "" : Dim サービスコード As String = "" : Dim サービス単位数 As Integer = 0 : Dim サービスエラー As String = ""

            .短期集中リハビリ = i短期集中リハビリ
            .退院日 = i退院日
            .有無_Is訪問介護連携加算 = iIs訪問介護連携加算


            ErrMsg = ""
            Dim i事業所未入力 As Boolean
            i事業所未入力 = ("" = iCash事業所情報.PK_サービス事業者)
            Dim iサービス開始_未設定 As Boolean, iサービス終了_未設定 As Boolean
            iサービス開始_未設定 = (mAdo.isNullDate(iサービス開始_日時))
            iサービス終了_未設定 = (mAdo.isNullDate(iサービス終了_日時) OrElse iサービス開始_日時 >= iサービス終了_日時)
            ' With isErrAssertなし true, the first failure sets ErrMsg and returns before any detail
            ' or addition line exists. Otherwise each failure only records an error code and
            ' construction carries on. An end time equal to or before the start counts as unset.
            If isErrAssertなし Then
                If (i事業所未入力 = True) Then
                    Me.ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If
                If (iサービス開始_未設定 = True) Then
                    Me.ErrMsg = "開始時間を指定してください"
                    Exit Sub
                End If
                If (iサービス終了_未設定 = True) Then
                    Me.ErrMsg = "終了時間を指定してください"
                    Exit Sub
                End If
            Else

                If (i事業所未入力 = True) Then
                    Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                End If
                If (mAdo.isNullDate(iサービス開始_日時)) Then
                    Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                End If
                If (mAdo.isNullDate(iサービス終了_日時) = True Or
                    iサービス開始_日時 >= iサービス終了_日時) Then
                    Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
                End If
            End If

            Dim iCash As cCashJigyosyo
            ' The office is fetched again by its key so that the facility division for the chosen
            ' service path can be read.
            iCash = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)

            If is予防意味ない Then
                Call Ver4対応_サービスコード.Get_14_ServiceCode(.サービス開始_日時, .サービス終了_日時, iIs同一建物居住減算, サービス名称, サービスコード, サービスエラー, iCash.詳細_訪問リハ_施設区分)
            Else
                Call Ver4対応_サービスコード.Get_64_ServiceCode(.サービス開始_日時, .サービス終了_日時, iIs同一建物居住減算, サービス名称, サービスコード, サービスエラー, iCash.詳細_介護予防訪問リハ_施設区分)
            End If

            ' In message mode a service-code error stops construction here; in error-code mode an
            ' empty code is flagged below instead.
            If (isErrAssertなし = True And Not (サービスエラー = "")) Then
                ErrMsg = サービスエラー
                Exit Sub
            End If

            If ("" = サービスコード) Then
                Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            End If

            .サービス名称 = サービス名称
            .サービスコード = サービスコード

            ' The master lookup uses the service type followed by the code, as of the start time,
            ' and overwrites the name returned by the service-code call.
            Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & サービスコード, サービス名称, サービス単位数)

            If ("" = サービス名称) Then
                Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            End If
            If (0 = サービス単位数) Then
                Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            End If
            .サービス単位数 = サービス単位数

            Dim i公費リスト2 As List(Of c請求_公費情報)
            '//公費情報は計算のため必ず停止/利用が切り替わったことを認識する必要がある
            i公費リスト2 = Adj公費リスト(iサービス種類_番号, i公費リスト)

            ' Every addition line below is given the same time range and adjusted public-funding
            ' list, so its dated detail lines match the main line.
            Add明細行_日付リスト(Me, .サービス開始_日時, .サービス終了_日時, Integer.MinValue, i公費リスト2, True, 1, False, en.送迎加算_タイプ.なし, "")

            ' The key joins office number, ".1.1.", type, code and the start and end times with
            ' dots, so two visits that differ only in time stay separate.
            .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 & "." & .サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)
            .画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & "." & _
                                                iサービス種類_番号 & "." & .FK_事業所 & "." & .サービスコード

            ' ".2.5." replaces the main line's ".1.1." in addition keys, which keeps addition rows
            ' apart from the base row.
            Dim Code_加算行 As String = ".2.5."
            Dim オプションコード As String = ""

            ' For example, 短期集中リハビリ "2.あり" gives Mid "2", so addition 1 is billed per day; an
            ' empty value gives "" and adds nothing.
            If ("2" = Mid(.短期集中リハビリ, 1, 1)) Then
                オプションコード = Code短期集中リハ加算１
                オプション行リスト.Add(New c請求_基本(Me, オプションコード,
                                                    .事業所番号 & Code_加算行 & .サービス種類 & "." & オプションコード, en.スケジュール_算定単位.一日につき))
                Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, i公費リスト2, True, 1, False, en.送迎加算_タイプ.なし, "")
                If (Not (mAdo.isNullDate(.退院日))) Then
                    オプション行リスト(オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(.退院日)
                End If
            End If
            If (is予防意味ない = True) Then

                If ("3" = Mid(.短期集中リハビリ, 1, 1)) Then
                    オプションコード = Code短期集中リハ加算２
                    オプション行リスト.Add(New c請求_基本(Me, オプションコード,
                                                        .事業所番号 & Code_加算行 & .サービス種類 & "." & オプションコード, en.スケジュール_算定単位.一日につき))
                    Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, i公費リスト2, True, 1, False, en.送迎加算_タイプ.なし, "")
                    If (Not (mAdo.isNullDate(.退院日))) Then
                        オプション行リスト(オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(.退院日)
                    End If
                End If
            End If

            ' The care-cooperation addition is counted once a month, unlike the per-day short-term
            ' additions.
            If (.有無_Is訪問介護連携加算) Then
                オプションコード = Code訪問介護連携加算
                オプション行リスト.Add(New c請求_基本(Me, オプションコード,
                                                    .事業所番号 & Code_加算行 & .サービス種類 & "." & オプションコード, en.スケジュール_算定単位.一月につき))
                Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, i公費リスト2, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If

            ' Read from the base's stored value; a first character of "2" adds the per-time
            ' service-provision addition.
            If ("2" = Mid(.対象_XX_サービス提供体制強化, 1, 1)) Then
                オプションコード = Codeサービス提供体制強化加算
                オプション行リスト.Add(New c請求_基本(Me, オプションコード,
                                                    .事業所番号 & Code_加算行 & .サービス種類 & "." & オプションコード, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, i公費リスト2, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If

        End With

    End Sub


    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        ' Any index outside 0 to Count-1, such as 3 when there are three lines, returns Nothing
        ' instead of throwing.
        If (0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count) Then
            Return オプション行リスト(i行番号)
        End If
        Return Nothing
    End Function
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim c As New c週間DB_データ
        c.対象_サービス種類 = サービス種類
        With c
            ' サービス種類 is converted to an integer; 14 fills the 14 fields, and any other value,
            ' including one that fails to convert, fills the 64 fields.
            If (14 = fc.ToInt(サービス種類, False)) Then

                .対象_14_短期集中 = 短期集中リハビリ
                .対象_14_月単位_退院日 = 退院日
                ' The Boolean is stored as "2.あり" or "1.なし", the same first-character form that
                ' the option strings use.
                .対象_14_訪問介護連携加算 = IIf(有無_Is訪問介護連携加算, "2.あり", "1.なし")
            Else
                .対象_64_集中リハビリ = 短期集中リハビリ
                .対象_64_月単位_退院日 = 退院日
                .対象_64_訪問介護連携加算 = IIf(有無_Is訪問介護連携加算, "2.あり", "1.なし")

            End If
            .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化
            .対象_XX_中山間地域利用者加算 = 対象_XX_中山間地域利用者

        End With
        Return c
    End Function
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim c As New c月間DB_データ
        c.対象_サービス種類 = サービス種類

        Dim i年 As Integer, i月 As Integer, 時間HM As String
        With c
            i年 = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
            i月 = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)

            時間HM = ""
            時間HM = fc.d日付関係.時間HM(Me.サービス開始_日時, False)
            ' Year and month come from the start time, and the day comes from i日付. For example,
            ' day 15 gives that month's 15th plus the start HM. DateSerial carries a day past the
            ' month's end into the next month.
            .サービス開始日時 = DateSerial(i年, i月, i日付) & " " & 時間HM
            時間HM = fc.d日付関係.時間HM(Me.サービス終了_日時, False)
            .サービス終了日時 = DateSerial(i年, i月, i日付) & " " & 時間HM

            If (14 = fc.ToInt(サービス種類, False)) Then

                .対象_14_短期集中 = 短期集中リハビリ
                .対象_14_月単位_退院日 = 退院日
                .対象_14_訪問介護連携加算 = IIf(有無_Is訪問介護連携加算, "2.あり", "1.なし")

            Else

                .対象_64_集中リハビリ = 短期集中リハビリ
                .対象_64_月単位_退院日 = 退院日
                .対象_64_訪問介護連携加算 = IIf(有無_Is訪問介護連携加算, "2.あり", "1.なし")

            End If
            .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化
            .対象_XX_中山間地域利用者加算 = 対象_XX_中山間地域利用者

        End With
        Return c
    End Function
End Class
