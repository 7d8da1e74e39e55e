' Creates one client per combination of office, care level and reduction for short-stay care, each
' with one-day plan entries for its service-code names. Each create method walks nested loops and
' builds the list of names for one client. It then hands that list to s_create短期入所利用者とスケジュール,
' which writes the client, its insurance card, a plan month row and one entry per name. The ByRef
' registration base grows by 13 for each client created and carries across calls. The dialog's
' progress bar restarts whenever the client total passed in changes.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Short-stay care at a welfare facility (21, or 24 when is予防): one client per facility type
    ''' (単独, 併設, 単ユ, 併ユ: the first four offices), care level and reduction (none, 超, 欠), each
    ''' with one-day entries for both residence kinds (Ⅰ, Ⅱ) with and without the night reduction.
    ''' The code names follow the service-code table: "併設短期生活Ⅱ３・夜減", "予単ユ短期Ⅰ２・欠".
    ''' </summary>
    Private Sub create21_24短期生活スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
                    ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
                    ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                    ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)

        ' The position in this array is also the index into i事業所情報List and the number after ｼ in
        ' the client's kana.
        Dim 施設 As String() = {"単独", "併設", "単ユ", "併ユ"}
        ' Full-width digits, used unchanged in the code names, client names and kana; the
        ' preventive type has only the two support levels.
        Dim 要介護度 As String() = If(is予防, New String() {"１", "２"}, New String() {"１", "２", "３", "４", "５"})
        Dim 減算 As String() = {"", "超", "欠"}
        ' The empty entry yields the name without a night part; the preventive table spells the
        ' night reduction 夜, the care table 夜減.
        Dim 夜勤 As String() = {"", If(is予防, "夜", "夜減")}

        Dim サービス種類 As Integer = If(is予防, 24, 21)
        For Each f施設 As Integer In Enumerable.Range(0, 施設.Length)
            For Each f介護度 As String In 要介護度
                For Each f減算 As String In 減算
                    ' 超 and 欠 rows drop "生活" from the facility part, as the code table does.
                    Dim 名称頭 As String = If(is予防, "予", "") & 施設(f施設) & If("" = f減算, "短期生活", "短期")
                    Dim 名称List As New List(Of String)
                    For Each f居住 As String In New String() {"Ⅰ", "Ⅱ"}
                        For Each f夜勤 As String In 夜勤
                            ' Parts go residence, level, night, then reduction, so 併設, ３, 欠 gives
                            ' 併設短期Ⅰ３・欠, 併設短期Ⅰ３・夜減・欠, 併設短期Ⅱ３・欠, 併設短期Ⅱ３・夜減・欠, and this order decides
                            ' their days.
                            Dim s As String = 名称頭 & f居住 & f介護度
                            If "" <> f夜勤 Then s &= "・" & f夜勤
                            If "" <> f減算 Then s &= "・" & f減算
                            名称List.Add(s)
                        Next
                    Next
                    ' Needs at least four offices, in the order of 施設.
                    Dim 事業所 As cデータ_登録_事業所 = i事業所情報List(f施設)
                    ' The client name joins facility, level and reduction, and the kana holds the
                    ' indices: 併設, ３, 欠 gives 併設３欠 and ｼ1ｶ３ｹﾞﾝ2. The count is the bar total, 60,
                    ' or 24 with 予防.
                    s_create短期入所利用者とスケジュール(adoObj, i作成年月, 事業所, io利用者連続登録時の基数, i居宅介護支援事業所キャッシュ, _
                        サービス種類, If(is予防, "要支援", "要介護") & f介護度, i姓, i姓_カナ, _
                        施設(f施設) & f介護度 & f減算, "ｼ" & f施設 & "ｶ" & f介護度 & "ｹﾞﾝ" & Array.IndexOf(減算, f減算), _
                        名称List, _
                        If(is予防, 事業所.詳細_介護予防短期生活_サービス提供体制強化加算, 事業所.詳細_短期生活_サービス提供体制強化加算), _
                        If(is予防, 事業所.詳細_介護予防短期生活_介護職員処遇改善加算, 事業所.詳細_短期生活_介護職員処遇改善加算), _
                        施設.Length * 要介護度.Length * 減算.Length, dlg)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Short-stay care at a health facility (22, or 25 when is予防) for the twelve offices that
    ''' set22/25 configure: 0–5 従来型 and 6–11 在宅強化型, each half Ⅰ, Ⅰユ, Ⅱ, Ⅱユ, Ⅲ, Ⅲユ. One client
    ''' per office, care level and reduction, with one-day entries for both residence kinds with and
    ''' without the night reduction. 在宅強化型 type Ⅰ uses the residence marks ⅲ/ⅳ.
    ''' Example names: "老短Ⅱⅰ３・夜", "予ユ老短Ⅰⅳ２・欠".
    ''' </summary>
    Private Sub create22_25短期老健スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
                    ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
                    ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                    ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)

        ' Each type appears twice, conventional then unit, so f事業所 Mod 6 picks the type and odd
        ' indices are the unit offices.
        Dim 型 As String() = {"Ⅰ", "Ⅰ", "Ⅱ", "Ⅱ", "Ⅲ", "Ⅲ"}
        Dim 要介護度 As String() = If(is予防, New String() {"１", "２"}, New String() {"１", "２", "３", "４", "５"})
        Dim 減算 As String() = {"", "超", "欠"}

        Dim サービス種類 As Integer = If(is予防, 25, 22)
        For Each f事業所 As Integer In Enumerable.Range(0, 12)
            Dim isユニット As Boolean = (f事業所 Mod 2 = 1)
            Dim is強化型 As Boolean = (6 <= f事業所)
            ' Only offices 6 and 7, the strengthened type Ⅰ pair, use ⅲ/ⅳ; all others use ⅰ/ⅱ.
            Dim 居住 As String() = If(is強化型 AndAlso "Ⅰ" = 型(f事業所 Mod 6), New String() {"ⅲ", "ⅳ"}, New String() {"ⅰ", "ⅱ"})
            For Each f介護度 As String In 要介護度
                For Each f減算 As String In 減算
                    Dim 名称List As New List(Of String)
                    For Each f居住 As String In 居住
                        For Each f夜勤 As String In New String() {"", "夜"}
                            ' Office 7, level ２ and 欠 with 予防 give 予ユ老短Ⅰⅲ２・欠 first and 予ユ老短Ⅰⅳ２・夜・欠
                            ' last.
                            Dim s As String = If(is予防, "予", "") & If(isユニット, "ユ", "") & "老短" & 型(f事業所 Mod 6) & f居住 & f介護度
                            If "" <> f夜勤 Then s &= "・" & f夜勤
                            If "" <> f減算 Then s &= "・" & f減算
                            名称List.Add(s)
                        Next
                    Next
                    ' Offices are taken by loop index, so the list needs twelve in this layout.
                    Dim 事業所 As cデータ_登録_事業所 = i事業所情報List(f事業所)
                    ' For office 7, ２ and 欠 the client is Ⅰユ強２欠 with kana ﾛ7ｶ２ｹﾞﾝ2; the total is
                    ' 180, or 72 with 予防.
                    s_create短期入所利用者とスケジュール(adoObj, i作成年月, 事業所, io利用者連続登録時の基数, i居宅介護支援事業所キャッシュ, _
                        サービス種類, If(is予防, "要支援", "要介護") & f介護度, i姓, i姓_カナ, _
                        型(f事業所 Mod 6) & If(isユニット, "ユ", "") & If(is強化型, "強", "") & f介護度 & f減算, _
                        "ﾛ" & f事業所 & "ｶ" & f介護度 & "ｹﾞﾝ" & Array.IndexOf(減算, f減算), _
                        名称List, _
                        If(is予防, 事業所.詳細_介護予防短期老健_サービス提供体制強化加算, 事業所.詳細_短期老健_サービス提供体制強化加算), _
                        If(is予防, 事業所.詳細_介護予防短期老健_介護職員処遇改善加算, 事業所.詳細_短期老健_介護職員処遇改善加算), _
                        12 * 要介護度.Length * 減算.Length, dlg)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Creates one client (skipped with an assert when the name exists), its insurance card and
    ''' plan month, and one one-day entry per code name: the n-th name on day 1 + 2n.
    ''' </summary>
    Private Sub s_create短期入所利用者とスケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
                    ByVal i事業所 As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
                    ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, ByVal iサービス種類 As Integer, ByVal i要介護度 As String, _
                    ByVal i姓 As String, ByVal i姓_カナ As String, ByVal i名 As String, ByVal i名_カナ As String, _
                    ByVal iサービスコード名称List As List(Of String), _
                    ByVal iサービス提供体制強化加算 As String, ByVal i介護職員処遇改善加算 As String, _
                    ByVal i利用者総数 As Integer, ByVal dlg As d請求計算_進行状況)

        Dim サービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.番号つき)
        ' Both callers pass the same total for every client of one run, so the bar restarts only
        ' when a run with a different total begins.
        If dlg IsNot Nothing AndAlso dlg.Total利用者数 <> i利用者総数 Then
            dlg.pbar進行状況.Value = 0
            dlg.Total利用者数 = i利用者総数
            dlg.pbar進行状況.Maximum = i利用者総数
        End If

        ' An existing name asserts and leaves without touching the base, the bar or any table.
        If Me.find利用者By氏名(i姓, i名) IsNot Nothing Then
            fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & i名)
            Exit Sub
        End If
        Dim d利用者 As New cデータ_利用者_基本
        With d利用者
            .姓 = i姓
            .名 = i名
            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
            .名_ﾌﾘｶﾞﾅ = i名_カナ
            .性別 = "女性"
            ' Every generated client gets this fixed birth date and gender.
            .生年月日 = CDate("昭和5年6月1日")
            .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
            ' Service begins on the first day of the month before the creation month.
            .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
        End With
        Me.s_create利用者基本情報(adoObj, d利用者)
        ' Raised before the insurance card is written with it; being ByRef, the running value
        ' carries into the next client and back to the caller.
        io利用者連続登録時の基数 += 13
        Me.s_create被保険者証情報(adoObj, d利用者.PK_利用者, False, i要介護度, i居宅介護支援事業所キャッシュ, _
                                  False, False, io利用者連続登録時の基数, False, False)
        ' Left holding the key of the last client created.
        mFK_利用者_新規追加後 = d利用者.PK_利用者

        If dlg IsNot Nothing Then
            With dlg
                ' Keeps Value within Maximum; going past it only asserts.
                If .pbar進行状況.Value + 1 <= .pbar進行状況.Maximum Then
                    .pbar進行状況.Value += 1
                Else
                    fc._Assert(False, "利用者カウンタ オーバー？")
                End If
                .Refresh()
                .lblMsg.Text = サービス種類名称 & "　" & d利用者.姓 & " " & d利用者.名 & " を作成中..."
                .lblMsg.Refresh()
                ' Yields to the message loop so the label and bar show progress while creation
                ' continues.
                fc._DoEvents()
            End With
        End If

        ' Key of the month row, built from the client key, the creation month and 0; every entry
        ' stores it as FK_XXメイン and extends it for its own key.
        Dim FKメイン As String = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
        ' The month row is a provisional plan with the current staff member as care manager.
        With New c請求_月単位情報(d利用者.PK_利用者, i作成年月)
            .PK_XXメイン = FKメイン
            .XX_状態 = "暫定"
            .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
            .ケアプラン_担当者名 = Me.mデータ_職員.氏名
            .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode
            For Each adoR As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                adoR.Append()
                .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
            Next
        End With

        ' Entry n takes the n-th name; its key ends in n as four digits, such as _0003.
        For n As Integer = 0 To iサービスコード名称List.Count - 1
            With New c月間DB_データ
                .更新キー = System.Guid.NewGuid.ToString
                .FK_XXメイン = FKメイン
                .PK_XX居宅月間 = FKメイン & "_" & Format(n, "0000")
                .FK_利用者 = d利用者.PK_利用者
                .FK_サービス事業所 = i事業所.PK_サービス事業者
                .対象_XX_サービス提供体制強化加算 = iサービス提供体制強化加算
                .対象_XX_介護職員処遇改善加算 = i介護職員処遇改善加算
                .対象_サービス種類 = サービス種類名称
                .対象_サービスコード名称 = iサービスコード名称List(n)
                ' Single-day entry on day 1 + 2n: four names land on days 1, 3, 5 and 7, each
                ' ending at 23:59:59 the same day.
                .サービス開始日時 = fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, 1 + 2 * n)
                .サービス終了日時 = set指定日を23時59分59秒付きにする(fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, 1 + 2 * n))
                ' The code is looked up by name against the creation month's first day, so the
                ' name must match that month's table exactly.
                .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), iサービス種類, .対象_サービスコード名称)
                ' A missing code only asserts; the entry is still saved.
                If "" = .対象_サービスコード Then
                    fc._Assert(False, .対象_サービス種類 & "　" & "サービスコード取得不可 - " & .対象_サービスコード名称)
                End If
                ' No short-stay add-on is planned for any entry.
                .対象_短期_送迎 = cVal._1なし
                .対象_短期_緊急短期入所受入加算 = cVal._1なし
                .対象_短期_認知症行動心理症状緊急対応 = cVal._1なし
                .対象_短期_夜勤職員配置 = cVal._1なし
                .対象_短期_療養食 = cVal._1なし
                ' Appends and updates one row per entry in the monthly plan table.
                For Each adoR As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                    adoR.Append()
                    .SaveData_Ado(adoR, en.プランまたは実績.プラン)
                    adoR.Update()
                Next
            End With
        Next
    End Sub

End Class
