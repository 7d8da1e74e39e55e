''' -------------------------------------------------------------------
''' <summary>
'''     月間スケジュール66_介護予防通所リハ(第一号) 用
''' </summary>
''' -------------------------------------------------------------------
Public Class c月間スケジュール66_予防通所リハ
	Inherits c請求_基本

#Region " 予防通所リハデータ定義 "
	''' <summary>
	''' Each shared code is read by every instance when it builds its add-on rows. Each one supplies
	''' the service code that is appended after the service type in an add-on row's key, so it has
	''' to be assigned before instances are built for those codes to show up in the rows.
	''' </summary>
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
	Public Shared Code送迎減算１１ As String
	Public Shared Code送迎減算１２ As String
	Public Shared Code送迎減算２１ As String
	Public Shared Code送迎減算２２ As String
    Public Shared Code複数サービス実施加算Ⅰ１ As String
    Public Shared Code複数サービス実施加算Ⅰ２ As String
    Public Shared Code複数サービス実施加算Ⅰ３ As String
    Public Shared Code複数サービス実施加算Ⅱ As String

	Public Shared Code処遇改善加算Ⅰ As String
	Public Shared Code処遇改善加算Ⅱ As String
	Public Shared Code処遇改善加算Ⅲ As String

    ''' <summary>
    ''' The constructor accepts only "要支援１" or "要支援２". In the add-on blocks, "要支援１" selects the
    ''' variant ending in １ of each tiered code, and any other value selects the one ending in ２.
    ''' </summary>
    Public 要介護度 As String = ""   ' "要支援１" /"要支援２"
	''' <summary>
	''' When True, the constructor marks the instance as a per-day type and derives the day count
	''' and per-day date range from the start and end day numbers.
	''' </summary>
	Public 有無_給付単位_日割り As Boolean = False
	Public 減算指定 As String = ""

	''' <summary>
	''' Only the first character of each flag is tested. "2" adds the add-on row and "1" means
	''' explicitly none. Any other first character, including an empty string, counts as unspecified
	''' and records an error code in the non-asserting mode.
	''' </summary>
	Public 有無_運動器機能向上 As String = ""
	Public 有無_栄養改善 As String = ""
	Public 有無_口腔機能向上 As String = ""
	Public 有無_事業所評価 As String = ""

    Public 週間データ用_曜日 As String = ""
#End Region

	''' <summary>
	''' オプション行リスト
	''' </summary>
	''' <remarks></remarks>
	Public オプション行リスト As New List(Of c請求_基本)


    ''' -------------------------------------------------------------------
    ''' <summary>
    '''     コンストラクタ </summary>
    ''' <param name="iサービス種類_番号">    [IN]计费对象服务类型</param>
    ''' <param name="isErrAssertなし">        [IN]設定値の検証エラーあり=true</param>
    ''' <param name="i更新キー">          [IN]更新キー（ex.	"2005/09"）</param>
    ''' <param name="iCash事業所情報">          [IN]事業所情報 </param>
    ''' <param name="i公費リスト">          [IN/OUT]利用者の公費情報 </param>
    ''' <param name="i要介護度">          [IN]要介護度（"要支援１" ,"要支援２"）</param>
    ''' <param name="iサービス開始_日時">     [IN]計画上のサービス開始日時</param>
    ''' <param name="iサービス終了_日時">     [IN]計画上のサービス終了日時</param>
    ''' <param name="i減算指定">          [IN]サービス種類減算となる条件（職員の欠員や福利厚生加入の有無等）</param>
    ''' <param name="i有無_運動器機能向上">        [IN]"0=加算指定なし" "2=加算あり" "1=加算なし" </param>
    ''' <param name="i有無_栄養改善">        [IN]"0=加算指定なし" "2=加算あり" "1=加算なし" </param>
    ''' <param name="i有無_口腔機能向上">        [IN]"0=加算指定なし" "2=加算あり" "1=加算なし" </param>
    ''' <param name="i有無_事業所評価">        [IN]"0=加算指定なし" "2=加算あり" "1=加算なし" </param>
    ''' <param name="i有無_給付単位_日割り"> [IN]給付単位数を日割り計算する場合Trueを指定する</param>
    ''' <param name="i日割_開始日">日</param>
    ''' <param name="i日割_終了日">日</param>
    ''' <remarks>Ver4対応</remarks>
    Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String,
       ByVal iCash事業所情報 As cCashJigyosyo, _
       ByVal i公費リスト As List(Of c請求_公費情報), _
       ByVal i要介護度 As String, _
       ByVal iサービス開始_日時 As DateTime, _
       ByVal iサービス終了_日時 As DateTime, _
       ByVal i減算指定 As String, _
       ByVal i有無_運動器機能向上 As String, _
       ByVal i有無_栄養改善 As String, _
       ByVal i有無_口腔機能向上 As String, _
       ByVal i有無_事業所評価 As String, _
       ByVal i有無_給付単位_日割り As Boolean, _
       ByVal i日割_開始日 As Integer, _
       ByVal i日割_終了日 As Integer, _
       ByRef i日割_月間リスト() As String, _
       ByVal iIs中山間地域利用者 As Boolean,
       ByVal iサービス提供体制強化加算 As String,
       ByVal iIs若年性認知症受入加算 As Boolean,
       ByVal i選択的サービス As String,
       ByVal i送迎減算 As String _
       , ByVal i処遇改善加算 As String _
       )

        ' Office details come from the cache, with the address parts joined in the order
        ' prefecture, city, other, other2. The transport-reduction flag passed to the base is True
        ' only when i送迎減算 converts to the integer 2.
        MyBase.New(i更新キー,
         iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分,
       iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称,
       iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
       iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定,
       iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, iIs中山間地域利用者, iサービス提供体制強化加算, iIs若年性認知症受入加算,
       i処遇改善加算, False _
       , (fc.ToInt(i送迎減算, False) = 2), "",
       iサービス種類_番号
       )

        'サービス名称を取得
        Dim sサービス名称 As String
        ' The name with its number is used only in the assertion message when no service code is
        ' found.
        sサービス名称 = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Dim Is認定_要支援2以外 As Boolean
        Dim Is定員オーバー_または_職員数不足 As Boolean

        Dim Is実績値_未設定_事業所 As Boolean
        Dim Is実績値_未設定_サービス開始_日時 As Boolean
        Dim Is実績値_未設定_サービス終了_日時 As Boolean

        Dim Is予防通所リハ_運動器機能向上_条件指定なし As Boolean
        Dim Is予防通所リハ_栄養改善_条件指定なし As Boolean
        Dim Is予防通所リハ_口腔機能向上_条件指定なし As Boolean
        Dim Is予防通所リハ_事業所評価_条件指定なし As Boolean


        With Me
            ' The main row is billed at most once per month, and every add-on row below is created
            ' with the same limit.
            .算定単位 = en.スケジュール_算定単位.月1回限度

            '■■■入力データ配置
            .要介護度 = i要介護度
            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時
            .有無_給付単位_日割り = i有無_給付単位_日割り
            If .有無_給付単位_日割り = True Then
                .Is日割タイプ = True
                .日割_サービス開始日付 = i日割_開始日
                .日割_サービス終了日付 = i日割_終了日
                ' The day count is inclusive, so start day 3 and end day 10 give 10 - 3 + 1 = 8
                ' days.
                .日割_日数 = i日割_終了日 - i日割_開始日 + 1
                ' A start day of 0 means no per-day range, so the count becomes 0 whatever the end
                ' day; start 0 and end 10 would otherwise give 11.
                If i日割_開始日 = 0 Then
                    .日割_日数 = 0
                End If
            End If
            ' The monthly list is stored whether or not per-day billing is on.
            .日割_月間リスト = i日割_月間リスト

            .有無_運動器機能向上 = i有無_運動器機能向上
            .有無_栄養改善 = i有無_栄養改善
            .有無_口腔機能向上 = i有無_口腔機能向上
            .有無_事業所評価 = i有無_事業所評価

            .対象_XX_通所_選択的サービス複数実施加算 = i選択的サービス

            '■■■データチェック
            Me.ErrMsg = ""
            ' The care level is checked only when a start date exists, so a missing start date is
            ' reported by its own check rather than as a care-level error.
            Is認定_要支援2以外 = Not mAdo.isNullDate(iサービス開始_日時) AndAlso Not (i要介護度 = "要支援１") And Not (i要介護度 = "要支援２")

            ' The office counts as missing only when its key is the empty string.
            Is実績値_未設定_事業所 = Not ("" <> iCash事業所情報.PK_サービス事業者)
            Is実績値_未設定_サービス開始_日時 = mAdo.isNullDate(iサービス開始_日時)
            ' The end also counts as unset when it is not strictly after the start, so equal start
            ' and end times are rejected.
            Is実績値_未設定_サービス終了_日時 = mAdo.isNullDate(iサービス終了_日時) OrElse Not (iサービス開始_日時 < iサービス終了_日時)

            ' Mid takes the first character, so "2=加算あり" and "2" both mean present, while ""
            ' yields "" and counts as unspecified.
            Is予防通所リハ_運動器機能向上_条件指定なし = Not ("2" = Mid(i有無_運動器機能向上, 1, 1)) And Not ("1" = Mid(i有無_運動器機能向上, 1, 1))
            Is予防通所リハ_栄養改善_条件指定なし = Not ("2" = Mid(i有無_栄養改善, 1, 1)) And Not ("1" = Mid(i有無_栄養改善, 1, 1))
            Is予防通所リハ_口腔機能向上_条件指定なし = Not ("2" = Mid(i有無_口腔機能向上, 1, 1)) And Not ("1" = Mid(i有無_口腔機能向上, 1, 1))
            Is予防通所リハ_事業所評価_条件指定なし = Not ("2" = Mid(i有無_事業所評価, 1, 1)) And Not ("1" = Mid(i有無_事業所評価, 1, 1))

            ' The flag is true only for a non-empty string that contains none of "なし", "超" or "欠".
            ' For example, "なし" gives false and "定員超過" gives false because of 超; other non-empty
            ' text without those markers gives true.
            Is定員オーバー_または_職員数不足 = Not (i減算指定 = "") And (0 = InStr(i減算指定, "なし") And 0 = InStr(i減算指定, "超") And 0 = InStr(i減算指定, "欠"))


            ' With isErrAssertなし True, the first failing check sets ErrMsg and returns, leaving
            ' the instance without a service code or detail rows. The add-on flag and reduction
            ' checks run only in the other branch.
            If isErrAssertなし Then
                If Is認定_要支援2以外 Then
                    ErrMsg = "指定の日付は、要介護度が異なるため「" + c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) + "」をスケジュールできません"
                    Exit Sub
                End If

                If Is実績値_未設定_事業所 Then
                    ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If

                If Is実績値_未設定_サービス開始_日時 Then
                    ErrMsg = "開始時間を指定してください"
                    Exit Sub
                End If

                If Is実績値_未設定_サービス終了_日時 Then
                    ErrMsg = "終了時間を指定してください"
                    Exit Sub
                End If


            Else
                ' In this branch every check runs and construction continues, so several error
                ' codes can build up on one instance.
                If Is認定_要支援2以外 Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
                End If

                If Is実績値_未設定_事業所 Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                End If

                If Is実績値_未設定_サービス開始_日時 Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                End If

                If Is実績値_未設定_サービス終了_日時 Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
                End If

                If Is予防通所リハ_運動器機能向上_条件指定なし Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_運動器機能向上加算)
                End If

                If Is予防通所リハ_栄養改善_条件指定なし Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_栄養改善加算)
                End If

                If Is予防通所リハ_口腔機能向上_条件指定なし Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_口腔機能向上加算)
                End If

                If Is予防通所リハ_事業所評価_条件指定なし Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防通所_事業所評価加算)
                End If

                If Is定員オーバー_または_職員数不足 Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
                End If
            End If

            Dim s中重度の有無 As String = ""

            Dim s_サービスコード As String = ""
            Dim sエラーメッセージ As String = ""
            Dim i単位数 As Integer = 0
            Dim s大分類 As String = ""

            '■■■サービスコード取得
            Ver4対応_サービスコード.Get_66_ServiceCode(.要介護度, .対象_XX_減算指定, .日割_日数, .サービス開始_日時, .サービス終了_日時,
             s中重度の有無, s_サービスコード, sエラーメッセージ, iCash事業所情報.詳細_介護予防通所リハ_施設区分_病院または老健)

            ' In asserting mode, a lookup message ends construction before the assertion.
            ' Otherwise the message is carried into the assertion text below.
            If isErrAssertなし And sエラーメッセージ <> "" Then
                ErrMsg = sエラーメッセージ
                Exit Sub
            End If

            fc._Assert((s_サービスコード <> ""), "" & sサービス名称 & " サービスコード取得エラー:" & sエラーメッセージ)


            '■■■.サービスコード,.サービス単位数 取得
            .サービスコード = s_サービスコード
            ' The name is set from the value left by the code lookup, before the master lookup
            ' below reuses the same variable.
            .サービス名称 = s中重度の有無

            ' The master lookup is keyed by the service type directly followed by the service
            ' code, with no separator. An empty name or zero units each record an error code
            ' without stopping construction.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, (.サービス種類 & .サービスコード), s中重度の有無, i単位数)
            If "" = s中重度の有無 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = i単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            .サービス単位数 = i単位数


            '■■■明細行を追加
            Dim c公費 As List(Of c請求_公費情報) = Adj公費リスト(iサービス種類_番号, i公費リスト)

            ' The year and month of the planned start anchor the per-day dates built below.
            Dim y As Integer = fc.d日付関係.西暦Y_Int(.サービス開始_日時)
            Dim m As Integer = fc.d日付関係.西暦M_Int(.サービス開始_日時)

            Dim s_開始日時_仮 As DateTime = .サービス開始_日時
            Dim s_終了日時_仮 As DateTime = .サービス終了_日時
            ' For per-day billing, day 0 gives an empty date (Nothing). Any other day becomes that
            ' day of the start's month, so days 5 and 20 give the 5th and 20th.
            If .Is日割タイプ = True Then
                If 0 = mAdo.Null2Int(i日割_開始日) Then
                    s_開始日時_仮 = Nothing
                Else
                    s_開始日時_仮 = DateSerial(y, m, i日割_開始日)
                End If
                If 0 = mAdo.Null2Int(i日割_終了日) Then
                    s_終了日時_仮 = Nothing
                Else
                    s_終了日時_仮 = DateSerial(y, m, i日割_終了日)
                End If
            End If

            ' The main row's detail rows span the per-day bounds when per-day billing is on, and
            ' the planned start and end otherwise. Add-on rows pass True where this call passes
            ' False.
            c請求_基本.Add明細行_日付リスト(Me, s_開始日時_仮, s_終了日時_仮, Integer.MinValue, c公費, False, 1, False, en.送迎加算_タイプ.なし, "")


            '■■■.利用提供票用集計キー を設定
            .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 & "." & .サービスコード & "." & _
                fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)


            ' The leading "1." and the two times order the rows first. The per-day start day is
            ' zero-padded, so 5 becomes "05" and rows with equal times sort by start day; it is
            ' "00" when there is no per-day start.
            .画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & "." & iサービス種類_番号 & "." & Format(mAdo.Null2Int(i日割_開始日), "00") & "." & .FK_事業所
            '■■■.オプション行リスト 生成
            Dim サービスコード大分類 As String = ".1.2."

            ' This is scratch space for each add-on's code. The ".1.2." segment keeps add-on keys
            ' apart from the main row's ".1.1." aggregation key.
            Dim wkサービスコード As String = ""


            ' Every add-on block follows the same steps. It picks a code, then adds a row built
            ' from Me keyed "office.1.2.type.code". It then gives that row detail rows over the
            ' full planned start and end rather than the per-day bounds, and copies 摘要 from the
            ' main row.
            If "2" = Mid(.有無_運動器機能向上, 1, 1) Then
                wkサービスコード = Code運動器機能向上加算

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                ' Count - 1 addresses the row just added, so the copy has to stay right after the
                ' Add in each block.
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            If "2" = Mid(.有無_栄養改善, 1, 1) Then
                wkサービスコード = Code栄養改善加算

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            If "2" = Mid(.有無_口腔機能向上, 1, 1) Then
                wkサービスコード = Code口腔機能向上加算

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            If "2" = Mid(.有無_事業所評価, 1, 1) Then
                wkサービスコード = Code事業所評価加算

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            ' This flag is read from the inherited field, not from a constructor argument, and
            ' only a first character of "2" adds the row.
            If "2" = Mid(.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
                wkサービスコード = Code若年性認知症利用者受入加算

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            'サービス体制
            If "2" = Mid(.対象_XX_サービス提供体制強化, 1, 1) Then
                If "要支援１" = 要介護度 Then
                    wkサービスコード = Codeサービス提供体制加算Ⅰ１
                Else
                    wkサービスコード = Codeサービス提供体制加算Ⅰ２
                End If

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                 .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                 en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            ' Tier II uses the same care-level split as tier I, with codes ending in １ for 要支援１
            ' and ２ otherwise.
            If "3" = Mid(.対象_XX_サービス提供体制強化, 1, 1) Then
                If "要支援１" = 要介護度 Then
                    wkサービスコード = Codeサービス提供体制加算Ⅱ１
                Else
                    wkサービスコード = Codeサービス提供体制加算Ⅱ２
                End If

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                 .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                 en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If

            'サービス種類の選択的加算
            If 2 = fc.ToInt(.対象_XX_通所_選択的サービス複数実施加算, False) Then
				wkサービスコード = Code複数サービス実施加算Ⅰ１

				オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
				.事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
				en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
				.オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
			End If

			If 3 = fc.ToInt(.対象_XX_通所_選択的サービス複数実施加算, False) Then
				wkサービスコード = Code複数サービス実施加算Ⅰ２

				オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
				.事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
				en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
				.オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
			End If

			If 4 = fc.ToInt(.対象_XX_通所_選択的サービス複数実施加算, False) Then
				wkサービスコード = Code複数サービス実施加算Ⅰ３

				オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
				.事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
				en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
				.オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
			End If

			If 5 = fc.ToInt(.対象_XX_通所_選択的サービス複数実施加算, False) Then
				wkサービスコード = Code複数サービス実施加算Ⅱ

				オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
				.事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
				en.スケジュール_算定単位.月1回限度))
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
				.オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
			End If

            ' When the office's hospital-or-geriatric setting returns 1, a code from the pair
            ' ending in １１/１２ is used; any other value uses the pair ending in ２１/２２. The care
            ' level then picks the final digit, so setting 1 with 要支援２ gives Code送迎減算１２.
            If "2" = Mid(.対象_XX_通所_送迎減算, 1, 1) Then
                If 1 = fc.ToInt(iCash事業所情報.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(iサービス種類_番号, 0), False) Then
                    If "要支援１" = 要介護度 Then
                        wkサービスコード = Code送迎減算１１
                    Else
                        wkサービスコード = Code送迎減算１２
                    End If
                Else
                    If "要支援１" = 要介護度 Then
                        wkサービスコード = Code送迎減算２１
                    Else
                        wkサービスコード = Code送迎減算２２
                    End If
                End If

                オプション行リスト.Add(New c請求_基本(Me, wkサービスコード,
                                                      .事業所番号 & サービスコード大分類 & .サービス種類 & "." & wkサービスコード,
                                                      en.スケジュール_算定単位.月1回限度))

                ' Like the other add-ons, the reduction row spans the full planned start and end
                ' rather than the per-day bounds.
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, c公費, True,
                 1, False, en.送迎加算_タイプ.なし, "")
                .オプション行リスト(オプション行リスト.Count - 1).摘要 = .摘要
            End If
        End With

    End Sub


	''' <summary>
	''' オプション行取得
	''' </summary>
	''' <param name="i行番号"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
		' An index outside 0 to Count - 1 returns Nothing rather than throwing. With three add-on
		' rows, index 3 or -1 gives Nothing, so a caller can step upward from 0 until Nothing
		' comes back.
		If (0 <= i行番号) AndAlso (i行番号 < オプション行リスト.Count) Then
			Return オプション行リスト(i行番号)
		Else
			Return Nothing
		End If
	End Function


    ''' -----------------------------------------------------------------------------
    ''' <summary>
	'''     日DB登録用変換 </summary>
	''' <returns>週間DB登録情報</returns>
	''' <remarks>週間スケジュール登録用</remarks>
	''' -----------------------------------------------------------------------------
	Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
		' The weekly record copies the flag strings unchanged and leaves out the times, the
		' reduction setting and the per-day range.
		Dim wk週間DBデータ As New c週間DB_データ

		'■■■共通設定
        wk週間DBデータ.対象_サービス種類 = Me.サービス種類


		'■■■固有設定
		With wk週間DBデータ
			.対象_6X_運動器機能 = Me.有無_運動器機能向上
			.対象_6X_栄養改善 = Me.有無_栄養改善
			.対象_6X_口腔機能向上 = Me.有無_口腔機能向上
			.対象_6X_事業所評価 = Me.有無_事業所評価
			.対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
			.対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
			.対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
			.対象_6X_選択的サービス複数実施加算 = Me.対象_XX_通所_選択的サービス複数実施加算
		End With

		Return wk週間DBデータ
	End Function

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''     月DB登録用変換 </summary>
	''' <returns>月DB登録情報</returns>
	''' -----------------------------------------------------------------------------
	Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
		Dim wk月間DBデータ As New c月間DB_データ


		'■■■共通設定
        wk月間DBデータ.対象_サービス種類 = Me.サービス種類


		Dim year As Integer
		Dim month As Integer
		Dim sTime As String

		'■■■■サービス開始・終了時間
		With wk月間DBデータ
			' The record date takes its year and month from the planned start and its day from
			' i日付. For example, i日付 12 gives the 12th of the start's month.
			year = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
			month = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
			sTime = ""

			sTime = fc.d日付関係.時間HM(Me.サービス開始_日時, False)
			' Only the hour and minute of the planned start are kept, combined with that built
			' day.
			.サービス開始日時 = CDate(DateSerial(year, month, i日付) + " " + sTime)

			sTime = fc.d日付関係.時間HM(Me.サービス終了_日時, False)
			' The end uses the same built day, so only its time of day carries over, never its own
			' date.
			.サービス終了日時 = CDate(DateSerial(year, month, i日付) + " " + sTime)
		End With


		With wk月間DBデータ

			.対象_6X_運動器機能 = Me.有無_運動器機能向上
			.対象_6X_栄養改善 = Me.有無_栄養改善
			.対象_6X_口腔機能向上 = Me.有無_口腔機能向上
			.対象_6X_事業所評価 = Me.有無_事業所評価

			.対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
			.対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
			.対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算

			' Unlike the weekly record, the monthly one also stores the reduction setting and the
			' per-day range. When per-day billing is off, the start and end day fields keep
			' whatever values they already hold.
			.対象_66_月単位_減算指定 = Me.対象_XX_減算指定
			.対象_66_月単位_給付単位_日割有無 = Me.Is日割タイプ
			.対象_XX_日割開始日 = Me.日割_サービス開始日付
			.対象_XX_日割終了日 = Me.日割_サービス終了日付

			' The selective-service value is stored as its raw string, so the integer check in the
			' constructor is applied again whenever an instance is rebuilt from this record.
			.対象_6X_選択的サービス複数実施加算 = Me.対象_XX_通所_選択的サービス複数実施加算
		End With


		Return wk月間DBデータ
	End Function

End Class
