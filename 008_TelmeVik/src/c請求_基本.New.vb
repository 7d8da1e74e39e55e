' Holds one billing line's data: office identity, service code and units, the flags for each
' addition and reduction, day-by-day proration and the amounts split between insurer, public funds
' and user. The first constructor builds a base record from office settings and derives its price
' per unit from the service type and area. The option-row constructors then take such a base
' record as parent, copy its office data and price, and look up the service name and units from
' the master by the parent's start time. Adj公費リスト returns a separate list holding the same
' public-fund entries.
Partial Public Class c請求_基本

    Public IsUpdate As Boolean = False
    Public Is明細行 As Boolean = False
    Public Is合計行 As Boolean = False
    Public Isオプション行 As Boolean = False
    Public Is30日超スケジュール As Boolean = False
    Public 親データ As c請求_基本 = Nothing

    Public Is通院乗降 As Boolean = False
    Public Is小規模多機能_初期加算の期間_スケジュール As Boolean = False
    Public Is小規模多機能_宿泊サービス_スケジュール As Boolean = False

    Public Is保険外_一回単位_スケジュール As Boolean = False
    Public 送迎加算区分 As en.送迎加算_タイプ = en.送迎加算_タイプ.なし
    Public ErrMsg As String = ""

    Public 算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一回につき
    Public 月単位の算定時の回数 As Integer = 1

    Public 利用提供票用集計キー As String = ""
    Public 画面表示用ソートキー As String = ""
    Public 更新キー As String = ""
    Public FK_事業所 As String = ""
    Public 国保連請求用_事業所名 As String = ""
    Public 国保連請求用_事業所郵便番号 As String = ""
    Public 国保連請求用_事業所住所 As String = ""
    Public 国保連請求用_事業所電話番号 As String = ""
    Public 国保連請求用_事業所FAX番号 As String = "?X?"

    Public 提供票用_事業所名 As String = ""
    Public サービス種類用_事業所名 As String = ""

    Public 事業所番号 As String = ""
    Public 地域区分 As String = ""
    Public 事業区分 As String = ""
    Public 種類23or26_施設区分 As String = ""
    Public Is特別地域_事業所加算 As Boolean = False

    Public サービス種類 As String = ""
    Public サービスコード As String = ""
    Public サービス名称 As String = ""
    Public サービス単位数 As Integer = 0


    Public サービス開始_日時 As DateTime = Nothing
    Public サービス終了_日時 As DateTime = Nothing


    Public 対象_XX_介護職員処遇改善加算 As String = ""
    Public 対象_XX_通所_送迎減算 As String
    Public 対象_XX_同一建物居住減算 As String
    Public 対象_XX_サービス提供体制強化 As String = ""
    Public 対象_XX_中山間地域事業所 As String = ""
    Public 中山間利用者加算専用_対象外_日付リスト As String = "^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^" '31日分
    Public 対象_XX_中山間地域利用者 As String = ""
    Public 対象_XX_若年性認知症利用者受入加算 As String = ""
    Public 対象_XX_減算指定 As String = ""

    Public 摘要 As String = ""

    Public Is日割タイプ As Boolean = False
    ''' <summary>
    ''' Starts at Integer.MinValue, a value no real day count can take.
    ''' </summary>
    Public 日割_日数 As Integer = Integer.MinValue
    Public 日割_サービス開始日付 As Integer = 0
    Public 日割_サービス終了日付 As Integer = 0
    ''' <summary>
    ''' The upper bound of 31 gives 32 slots (0 to 31), so days of the month can be used directly as
    ''' indices 1 to 31.
    ''' </summary>
    Public 日割_月間リスト(31) As String


    Public 割引後単位数 As Integer = 0


    Public 種類支給限度基準を超える単位数 As Integer = 0
    Public 区分支給限度基準を超える単位数 As Integer = 0
    Public 利用者全額負担分単位数 As Integer = 0
    Public 単位数単価 As Integer = 0
    Public 費用総額 As Integer = 0


    Public Is生活保護単独受給者 As Boolean = False
    Public 保険給付額 As Integer = 0
    Public 利用者負担額_保険対象分 As Integer = 0
    Public 利用者負担額_全額自費分 As Integer = 0
    ''' <summary>
    ''' The upper bound of 2 gives slots 0 to 2, so the 1-based indices named in the comment fit;
    ''' the same holds for the next array.
    ''' </summary>
    Public 公費請求額(2) As Integer '1:市町村, 2:都道府県
    Public 公費本人負担額(2) As Integer '1:市町村, 2:都道府県



    Public 福祉用具用_単価 As Integer = -1
    Public 福祉用具用_特地加算のための運搬費 As Integer = 0
    Public 福祉用具用_連番 As Integer = -1
    Public 福祉用具用_商品コード As String = ""
    Public 福祉用具用_登録コード As String = ""
    Public 福祉用具用_商品名 As String = ""
    Public 福祉用具用_提供票_予定と実績関連付けのためのキー As String = ""


    Public 保険外コード As String = ""
    Public 保険外事業所名 As String = ""



#Region "//////////////////// c請求_基本(iサービス種類) ////////////////////"
    Public Sub New( _
        ByVal i更新キー As String, _
        ByVal iFK_事業所 As String, _
        ByVal i事業所番号 As String, _
        ByVal i地域区分 As String, _
        ByVal i事業区分 As String, _
        ByVal i提供票用_事業所名 As String, _
        ByVal iサービス種類用_事業所名 As String, _
        ByVal i国保連請求用_事業所名 As String, _
        ByVal i国保連請求用_事業所郵便番号 As String, _
        ByVal i国保連請求用_事業所住所 As String, _
        ByVal i国保連請求用_事業所電話番号 As String, _
        ByVal i国保連請求用_事業所FAX番号 As String, _
        ByVal i事業所_割引率 As Double, _
        ByVal i減算指定 As String, _
        ByVal iIs特地加算事業所 As Boolean, _
        ByVal iIs中山間地域事業所 As Boolean, _
        ByVal iIs中山間地域利用者 As Boolean, _
        ByVal iサービス提供体制強化加算 As String, _
        ByVal iIs若年性認知症受入加算 As Boolean, _
        ByVal i介護職員処遇改善加算 As String, _
        ByVal iIs同一建物居住減算 As Boolean, _
        ByVal iIs通所_送迎減算 As Boolean, _
        ByVal i種類23or26_施設区分 As String, _
        ByVal iサービス種類 As String _
    )

        With Me
            .更新キー = i更新キー
            ' An empty key sets IsUpdate to True; any other key leaves it False.
            If .更新キー = "" Then .IsUpdate = True
            .FK_事業所 = iFK_事業所
            .事業所番号 = i事業所番号
            .地域区分 = i地域区分
            ' Must follow the 地域区分 assignment above, since the price per unit is looked up from
            ' the service type number together with that area code.
            .単位数単価 = c請求_基本.Get単位数単価(fc.ToInt(iサービス種類, False), .地域区分)
            .事業区分 = i事業区分
            .種類23or26_施設区分 = i種類23or26_施設区分

            .提供票用_事業所名 = i提供票用_事業所名
            .サービス種類用_事業所名 = iサービス種類用_事業所名
            .国保連請求用_事業所名 = i国保連請求用_事業所名
            .国保連請求用_事業所郵便番号 = i国保連請求用_事業所郵便番号
            .国保連請求用_事業所住所 = i国保連請求用_事業所住所
            .国保連請求用_事業所電話番号 = i国保連請求用_事業所電話番号
            .国保連請求用_事業所FAX番号 = i国保連請求用_事業所FAX番号

            fc._Assert(iサービス種類 <> "", "請求：サービス種類(未設定)")

            .事業所_割引率 = i事業所_割引率
            .Is特別地域_事業所加算 = iIs特地加算事業所

            .対象_XX_サービス提供体制強化 = iサービス提供体制強化加算
            ' Turns each boolean into the coded text stored on the record, "2.…" when it applies
            ' and "1.…" when it does not; the same pattern is used for the next two flags and for
            ' the two reductions below.
            .対象_XX_中山間地域事業所 = IIf(iIs中山間地域事業所, "2.該当", "1.非該当")
            .対象_XX_中山間地域利用者 = IIf(iIs中山間地域利用者, "2.該当", "1.非該当")
            .対象_XX_若年性認知症利用者受入加算 = IIf(iIs若年性認知症受入加算, "2.あり", "1.なし")
            .対象_XX_減算指定 = i減算指定

            .対象_XX_介護職員処遇改善加算 = i介護職員処遇改善加算
            .対象_XX_同一建物居住減算 = IIf(iIs同一建物居住減算, "2.該当", "1.非該当")
            .対象_XX_通所_送迎減算 = IIf(iIs通所_送迎減算, "2.該当", "1.非該当")


            .サービス種類 = iサービス種類

        End With
    End Sub
#End Region

    ''' <summary>
    ''' Builds an option row under an existing base record. The parent must already carry a service
    ''' type, office key and office number, and the aggregation key must not be empty.
    ''' </summary>
    Public Sub New( _
        ByVal i親_請求_基本 As c請求_基本, _
        ByVal iサービスコード As String, _
        ByVal i利用提供票用集計キー As String, _
        ByVal is30日超スケジュール As Boolean, _
        Optional ByVal i算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一回につき, _
        Optional ByVal i送迎 As String = "" _
    )

        Dim iサービス種類 As Integer
        Dim i名称 As String
        Dim i単位数 As Integer
        Dim i種類 As String


        fc._Assert(i親_請求_基本.サービス種類 <> "", "請求：サービス種類(未設定)")
        fc._Assert(i親_請求_基本.FK_事業所 <> "", "請求：FK_事業所番号(未設定)")
        fc._Assert(i親_請求_基本.事業所番号 <> "", "請求：事業所番号(未設定)")
        fc._Assert(i利用提供票用集計キー <> "", "請求：利用提供票用集計キー(未設定)")

        With Me

            .Isオプション行 = True
            .Is30日超スケジュール = is30日超スケジュール


            .算定単位 = i算定単位

            ' Only the first character of the transport code is used: "2" pick-up, "3" drop-off,
            ' "4" both. Anything else, including an empty string (Mid then returns ""), means no
            ' transport addition.
            Select Case Mid(i送迎, 1, 1)
                Case "2"
                    .送迎加算区分 = en.送迎加算_タイプ.迎え
                Case "3"
                    .送迎加算区分 = en.送迎加算_タイプ.送り
                Case "4"
                    .送迎加算区分 = en.送迎加算_タイプ.送迎
                Case Else
                    .送迎加算区分 = en.送迎加算_タイプ.なし
            End Select


            ' The parent reference is stored first because the two office-name copies below read
            ' it through 親データ.
            .親データ = i親_請求_基本

            .FK_事業所 = i親_請求_基本.FK_事業所
            .事業所番号 = i親_請求_基本.事業所番号
            .事業所_割引率 = i親_請求_基本.事業所_割引率

            .提供票用_事業所名 = .親データ.提供票用_事業所名
            .サービス種類用_事業所名 = .親データ.サービス種類用_事業所名

            ' The option row reuses the parent's price per unit instead of recalculating it, so
            ' both rows are priced alike.
            .単位数単価 = i親_請求_基本.単位数単価

            .サービス種類 = i親_請求_基本.サービス種類
            iサービス種類 = fc.ToInt(.サービス種類, False)


            .サービスコード = iサービスコード
            .利用提供票用集計キー = i利用提供票用集計キー


            i名称 = ""
            i単位数 = 0
            i種類 = ""

            ' The master key is the service type followed by the code. For type "3" the prefix
            ' "13" is used instead. For example, type "15" with code "1111" looks up "151111",
            ' while type "3" with the same code looks up "131111".
            If .サービス種類 = "3" Then
                Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(i親_請求_基本.サービス開始_日時, "13" & .サービスコード, i名称, i単位数)
            Else
                Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(i親_請求_基本.サービス開始_日時, .サービス種類 & .サービスコード, i名称, i単位数)
            End If
            ' If the lookup finds nothing, the name and units keep their starting values of "" and
            ' 0 set above.
            .サービス名称 = .Convertサービス名称(i名称)
            .サービス単位数 = i単位数


        End With
    End Sub

    ''' <summary>
    ''' Shorthand for the main option-row constructor with the 30-day flag off and no transport
    ''' code, which gives no transport addition.
    ''' </summary>
    Public Sub New( _
        ByVal i親_請求_基本 As c請求_基本, _
        ByVal iサービスコード As String, _
        ByVal i利用提供票用集計キー As String, _
        Optional ByVal i算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一回につき _
    )
        Me.New(i親_請求_基本, iサービスコード, i利用提供票用集計キー, False, i算定単位, "")
    End Sub

    ''' <summary>
    ''' Builds a new list holding the same public-fund entries in the same order. Callers can add or
    ''' remove entries without changing the caller's list, but the entries themselves are shared. An
    ''' empty input gives an empty result.
    ''' </summary>
    Public Shared Function Adj公費リスト(ByVal iサービス種類 As Integer, ByRef i公費リスト As List(Of c請求_公費情報)) As List(Of c請求_公費情報)
        Dim o公費 As List(Of c請求_公費情報) = New List(Of c請求_公費情報)
        Dim i公費 As c請求_公費情報


        For Each i公費 In i公費リスト
            o公費.Add(i公費)
        Next

        Return o公費
    End Function
End Class
