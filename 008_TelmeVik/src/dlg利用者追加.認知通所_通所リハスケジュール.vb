' Bulk-creates sample users with their monthly plan rows and weekly schedule rows for two service
' types, one user for every combination of facility key, suffix key and time band. For each
' combination, the loop indices build a given name and a kana name, and find利用者By氏名 checks the
' user cache so that an existing name is skipped. Otherwise the user and insured-card records are
' created, then one monthly-unit row and one weekly row per SESSYU entry. Each weekly row's
' service-code name is assembled from the loop values and looked up to a code. The ByRef counter
' io利用者連続登録時の基数 grows by 13 per created user and carries over to the caller.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form


    Private Sub create72_74_認知通所スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)
        ' Added to io利用者連続登録時の基数 before each insured-card call, so successive users get values 13
        ' apart: starting from 0, the first user gets 13 and the second gets 26.
        Dim 利用者増分 As Integer = 13
        ' The current index into this array also selects the matching entries of
        ' sisetuGenkozigenmi and Services_lst and the row of i事業所情報List, so those must have at
        ' least three entries in the same order.
        Dim okey_施設 As String() = {"Ⅰⅰ", "Ⅰⅱ", "Ⅱ"}
        Dim sisetuGenkozigenmi() As String = {"11", "12", "13"}
        ' The empty first entry means no suffix is added to the name, but its index 0 still goes
        ' into the kana.
        Dim okey_定人 As String() = {"", "定超", "人欠"}
        Dim sisetu_定人() As String = {"", "超", "欠"}
        ' Besides naming, each band is appended to the care-level text for the insured card, e.g.
        ' "要介護" & "３" gives "要介護３".
        Dim okey_時間帯 As String() = {"１", "２", "３", "４", "５"}
        Dim sisetu_時間帯() As String = {"１", "２", "３", "４", "５"}
        ' One weekly row is written per entry, so each created user gets seven weekly rows.
        Dim SESSYU() As String = {"時減", "１", "２", "３", "延１", "延２", "延３"}
        Dim Services_lst As String() = {"Ⅰ", "ⅱ", "Ⅱ"}

        If (dlg IsNot Nothing) Then
            dlg.pbar進行状況.Value = 0
            ' 3 × 3 × 5 × 7 = 315, computed from the five-band list before the preventive branch
            ' replaces it. The bar value advances only once per created user.
            dlg.Total利用者数 = okey_施設.Length * okey_定人.Length * okey_時間帯.Length * SESSYU.Length
            dlg.pbar進行状況.Maximum = (dlg.Total利用者数)
        End If
        Dim serviceSyurui2 As Integer = 72
        Dim Kaigodo As String = "要介護"
        Dim ServiceName As String = "認知症通所介護"
        ' The preventive variant uses service type 74, the 要支援 level prefix and only two time
        ' bands, so it creates at most 3 × 3 × 2 = 18 users instead of 45.
        If (is予防) Then
            serviceSyurui2 = 74
            Kaigodo = "要支援"
            okey_時間帯 = {"１", "２"}
            ServiceName = "予防認知通所介護"
        End If
        ' The numbered name fills 対象_サービス種類 on every weekly row and is passed through ToInt for
        ' the service-code lookup.
        Dim serviceSyurui2Name As String = c請求_基本.Getサービス種類名称(serviceSyurui2, en.Getサービス種類名称_オプション.番号つき)
        ' Not reset per user, so key suffixes run on across users: the first user's rows end _0001
        ' to _0007 and the second user's end _0008 to _0014.
        Dim 通所メインIndex As Integer = 0

        ' cFor exposes _pInt処理中Index for the element being visited, which the nested loops use to
        ' index the parallel arrays.
        Dim for施設 As New cFor(Of String)(okey_施設, cFor(Of String).en処理順.先頭から)
        For Each Serv As String In for施設

            Dim for定人 As New cFor(Of String)(okey_定人, cFor(Of String).en処理順.先頭から)
            For Each teijin As String In for定人
                Dim for時間帯 As New cFor(Of String)(okey_時間帯, cFor(Of String).en処理順.先頭から)
                For Each JikanTai As String In for時間帯
                    Dim NowRiyou_Simei As String = ""
                    Dim NowRiyou_Simei_Kana As String = ""
                    ' Example: 定人 index 1, 施設 index 0 and 時間帯 index 2 give "ｹﾞﾝ1" & "11" & "ｶ2" =
                    ' "ｹﾞﾝ111ｶ2".
                    NowRiyou_Simei_Kana = NowRiyou_Simei_Kana & "ｹﾞﾝ" & for定人._pInt処理中Index
                    NowRiyou_Simei_Kana = NowRiyou_Simei_Kana & sisetuGenkozigenmi(for施設._pInt処理中Index)
                    NowRiyou_Simei_Kana = NowRiyou_Simei_Kana & "ｶ" & for時間帯._pInt処理中Index
                    ' Example: Serv "Ⅰⅱ" gives "ⅱ", band "３" gives "ⅱ３", and teijin "定超" gives
                    ' "ⅱ３超". Each combination must yield a distinct name, or the duplicate check
                    ' below skips it.
                    NowRiyou_Simei = NowRiyou_Simei & Services_lst(for施設._pInt処理中Index)
                    If ("" <> JikanTai) Then
                        NowRiyou_Simei = NowRiyou_Simei & sisetu_時間帯(for時間帯._pInt処理中Index)
                    End If
                    If ("" <> teijin) Then
                        NowRiyou_Simei = NowRiyou_Simei & sisetu_定人(for定人._pInt処理中Index)
                    End If

                    Dim R As cデータ_利用者_基本 = Nothing
                    ' A match causes an assertion and a skip of the whole combination, including
                    ' its monthly and weekly rows.
                    If (find利用者By氏名(i姓, NowRiyou_Simei) Is Nothing) Then
                        '存在しない場合
                        R = New cデータ_利用者_基本
                        With R
                            .姓 = i姓
                            .名 = NowRiyou_Simei
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                            .名_ﾌﾘｶﾞﾅ = NowRiyou_Simei_Kana
                            .性別 = "女性"
                            .生年月日 = "昭和5年8月1日"
                            .担当者コード_利用者 = mデータ_職員.SyokuinCode
                            ' Service start is one month before the month-start date derived from
                            ' i作成年月.
                            .サービス開始日 = d日付関係.翌月または前月(d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                        End With
                        ' R.PK_利用者 is not set in the With block, so every step below relies on the
                        ' value it holds after this call.
                        s_create利用者基本情報(adoObj, R)
                        io利用者連続登録時の基数 += 利用者増分
                        s_create被保険者証情報(adoObj, R.PK_利用者, False, Kaigodo & JikanTai, i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                        ' After the loops, this holds the last user created.
                        mFK_利用者_新規追加後 = R.PK_利用者

                        If (dlg IsNot Nothing) Then
                            With dlg
                                ' Keeps Value from exceeding Maximum, which a WinForms ProgressBar
                                ' rejects with an exception.
                                If (.pbar進行状況.Value + 1 > .pbar進行状況.Maximum) Then
                                    _Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh()
                                .lblMsg.Text = serviceSyurui2Name & "　" & R.姓 & " " & R.名 & " を作成中..."
                                .lblMsg.Refresh()
                                ' Lets the dialog repaint during the long nested loops.
                                _DoEvents()
                            End With
                        End If

                    Else
                        _Assert(False, "同一利用者が存在 - " & i姓 & " " & NowRiyou_Simei)
                        ' Continue For moves to the next time band of the innermost loop.
                        Continue For
                    End If

                    '請求_月単位情報作成
                    Dim u月単位 As New c請求_月単位情報(R.PK_利用者, i作成年月)

                    '請求_月単位情報更新
                    With u月単位
                        ' Key is user PK, year-month and "_0". The weekly rows store it as their
                        ' FK and build their own keys from it.
                        .PK_XXメイン = R.PK_利用者 & "_" & i作成年月 & "_" & 0
                        .XX_状態 = "暫定"
                        .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                        .ケアプラン_担当者名 = mデータ_職員.氏名
                        .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                        ' Each pass appends a row, and the monthly object saves itself through
                        ' adoObj as plan data.
                        For Each u In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            u.Append()
                            .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                        Next
                    End With

                    '週間データ作成
                    For Each SessyuIndex As String In New cFor(Of String)(SESSYU, cFor(Of String).en処理順.先頭から)
                        Dim w As New c週間DB_データ
                        With w
                            ._対象年月 = i作成年月
                            ' A fresh GUID per weekly row.
                            .更新キー = Guid.NewGuid.ToString
                            通所メインIndex += 1
                            .FK_利用者 = R.PK_利用者
                            .FK_プラン_メイン = u月単位.PK_XXメイン
                            ' Example: index 12 yields the key suffix "_0012".
                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(通所メインIndex, "0000")
                            ' Every weekly row of a combination uses the facility row chosen by
                            ' the facility index.
                            .FK_サービス事業所 = i事業所情報List(for施設._pInt処理中Index).PK_サービス事業者
                            ' The preventive variant reads the 介護予防 versions of both addition
                            ' settings from the same facility row.
                            If (is予防) Then
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(for施設._pInt処理中Index).詳細_介護予防地域密着通所介護_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(for施設._pInt処理中Index).詳細_介護予防地域密着通所介護_介護職員処遇改善加算
                            Else
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(for施設._pInt処理中Index).詳細_地域密着通所介護_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(for施設._pInt処理中Index).詳細_地域密着通所介護_介護職員処遇改善加算
                            End If
                            .対象_サービス種類 = serviceSyurui2Name
                            Dim myService名 As String = ServiceName & Serv
                            Dim mySisetu_定人名 As String = ""

                            .対象_曜日 = "月曜日"
                            .サービス開始日時 = "2099-01-01 9:00"
                            ' With a suffix, the name is shortened: "認知症通所介護Ⅰⅰ" becomes
                            ' "認知通所介護Ⅰⅰ". The second Replace matches only the preventive name,
                            ' which lacks 症.
                            If ("" <> teijin) Then
                                mySisetu_定人名 = mySisetu_定人名 & "・" & teijin
                                myService名 = Replace(myService名, "認知症通所介護", "認知通所介護")
                                myService名 = Replace(myService名, "予防認知通所介護", "予認通所介護")
                            End If

                            ' Each entry sets a weekday and a length from the 9:00 start: 時減 Mon
                            ' 175 min, １ Tue 295, ２ Wed 415, ３ Thu 535, 延１ Fri 595, 延２ Sat 655, 延３
                            ' Sun 715. 時減 adds the digit "１" and the 延 entries add "３", all adding
                            ' their label to the suffix. For example, 175 minutes after 9:00 ends
                            ' at 11:55.
                            If ("時減" = SessyuIndex) Then
                                '曜日分けなし
                                myService名 += "１"
                                mySisetu_定人名 = mySisetu_定人名 & "・" & "時減"
                                .対象_曜日 = "月曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 175, .サービス開始日時)
                            ElseIf ("延１" = SessyuIndex) Then
                                '曜日分けなし
                                myService名 += "３"
                                mySisetu_定人名 = mySisetu_定人名 & "・" & "延１"
                                .対象_曜日 = "金曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 595, .サービス開始日時)
                            ElseIf ("延２" = SessyuIndex) Then
                                '曜日分けなし
                                myService名 += "３"
                                mySisetu_定人名 = mySisetu_定人名 & "・" & "延２"
                                .対象_曜日 = "土曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 655, .サービス開始日時)
                            ElseIf ("延３" = SessyuIndex) Then
                                '曜日分けなし
                                myService名 += "３"
                                mySisetu_定人名 = mySisetu_定人名 & "・" & "延３"
                                .対象_曜日 = "日曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 715, .サービス開始日時)
                            ElseIf ("１" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "火曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 295, .サービス開始日時)
                            ElseIf ("２" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "水曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 415, .サービス開始日時)
                            ElseIf ("３" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "木曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 535, .サービス開始日時)
                            End If
                            myService名 += JikanTai
                            ' Example: "認知症通所介護", "Ⅰⅰ", "定超", "延１" and band "２" give "認知通所介護Ⅰⅰ３２"
                            ' plus "・定超・延１".
                            .対象_サービスコード名称 = myService名 & mySisetu_定人名
                            ' Lookup uses the month start of i作成年月 and the integer service type.
                            ' An empty code only asserts, and the row is still saved below.
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If ("" = .対象_サービスコード) Then
                                fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If

                            'DB保存
                            For Each u In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                ' The weekly row is appended, filled from w, then committed with
                                ' Update.
                                u.Append()
                                w.SaveData_Ado(u)
                                u.Update()
                            Next

                        End With
                    Next
                Next
            Next
        Next
    End Sub
#Region "通所リハ"
    ''' <summary>
    ''' Same flow as the dementia day-service generator, for service type 16 with no preventive
    ''' branch. It has six facility keys, and a suffix leaves the service name unshortened.
    ''' </summary>
    Private Sub create16_通所リハスケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)
        Dim 利用者増分 As Integer = 13
        ' Six keys, so i事業所情報List and the two parallel arrays need at least six entries.
        Dim okey_施設 As String() = {"Ⅰ１", "Ⅱ１", "Ⅲ１", "Ⅰ２", "Ⅱ２", "Ⅲ２"}
        Dim sisetuGenkozigenmi() As String = {"11", "12", "13", "14", "15", "16"}
        Dim okey_定人 As String() = {"", "定超", "人欠"}
        Dim sisetu_定人() As String = {"", "超", "欠"}
        Dim okey_時間帯 As String() = {"１", "２", "３", "４", "５"}
        Dim sisetu_時間帯() As String = {"１", "２", "３", "４", "５"}
        ' Durations from 9:00: １ Mon 115 min, ２ Tue 175, ３ Wed 235, ４ Thu 355, ５ Fri 475, 延１ Sat
        ' 535, 延２ Sun 595. Both 延 entries add the digit "５".
        Dim SESSYU() As String = {"１", "２", "３", "４", "５", "延１", "延２"}
        Dim Services_lst As String() = {"Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "Ⅴ", "Ⅵ"}

        If (dlg IsNot Nothing) Then
            dlg.pbar進行状況.Value = 0
            ' 6 × 3 × 5 × 7 = 630, while at most 6 × 3 × 5 = 90 users advance the bar.
            dlg.Total利用者数 = okey_施設.Length * okey_定人.Length * okey_時間帯.Length * SESSYU.Length
            dlg.pbar進行状況.Maximum = (dlg.Total利用者数)
        End If
        Dim 通所メインIndex As Integer = 0
        Dim serviceSyurui2 As Integer = 16
        Dim serviceSyurui2Name As String = c請求_基本.Getサービス種類名称(serviceSyurui2, en.Getサービス種類名称_オプション.番号つき)

        Dim for施設 As New cFor(Of String)(okey_施設, cFor(Of String).en処理順.先頭から)
        For Each Serv As String In for施設

            Dim for定人 As New cFor(Of String)(okey_定人, cFor(Of String).en処理順.先頭から)
            For Each teijin As String In for定人
                Dim for時間帯 As New cFor(Of String)(okey_時間帯, cFor(Of String).en処理順.先頭から)
                For Each JikanTai As String In for時間帯
                    Dim NowRiyou_Simei As String = ""
                    Dim NowRiyou_Simei_Kana As String = ""
                    NowRiyou_Simei_Kana = NowRiyou_Simei_Kana & "ｹﾞﾝ" & for定人._pInt処理中Index
                    ' Facility index 5 contributes "16", so the kana for 定人 0 and band 4 is
                    ' "ｹﾞﾝ016ｶ4".
                    NowRiyou_Simei_Kana = NowRiyou_Simei_Kana & sisetuGenkozigenmi(for施設._pInt処理中Index)
                    NowRiyou_Simei_Kana = NowRiyou_Simei_Kana & "ｶ" & for時間帯._pInt処理中Index
                    NowRiyou_Simei = NowRiyou_Simei & Services_lst(for施設._pInt処理中Index)
                    If ("" <> JikanTai) Then
                        NowRiyou_Simei = NowRiyou_Simei & sisetu_時間帯(for時間帯._pInt処理中Index)
                    End If
                    If ("" <> teijin) Then
                        NowRiyou_Simei = NowRiyou_Simei & sisetu_定人(for定人._pInt処理中Index)
                    End If

                    '利用者作成
                    Dim R As cデータ_利用者_基本 = Nothing
                    If (find利用者By氏名(i姓, NowRiyou_Simei) Is Nothing) Then
                        '存在しない場合
                        R = New cデータ_利用者_基本
                        With R
                            .姓 = i姓
                            .名 = NowRiyou_Simei
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                            .名_ﾌﾘｶﾞﾅ = NowRiyou_Simei_Kana
                            .性別 = "女性"
                            .生年月日 = "昭和5年8月1日"
                            .担当者コード_利用者 = mデータ_職員.SyokuinCode
                            .サービス開始日 = d日付関係.翌月または前月(d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                        End With
                        s_create利用者基本情報(adoObj, R)
                        io利用者連続登録時の基数 += 利用者増分

                        ' The care level is always 要介護 plus the band, e.g. "要介護５".
                        s_create被保険者証情報(adoObj, R.PK_利用者, False, "要介護" & JikanTai, i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)
                        mFK_利用者_新規追加後 = R.PK_利用者

                        If (dlg IsNot Nothing) Then
                            With dlg
                                If (.pbar進行状況.Value + 1 > .pbar進行状況.Maximum) Then
                                    _Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh()
                                .lblMsg.Text = serviceSyurui2Name & "　" & R.姓 & " " & R.名 & " を作成中..."
                                .lblMsg.Refresh()
                                _DoEvents()
                            End With
                        End If
                    Else
                        _Assert(False, "同一利用者が存在 - " & i姓 & " " & NowRiyou_Simei)
                        Continue For
                    End If

                    '請求_月単位情報作成
                    Dim u月単位 As New c請求_月単位情報(R.PK_利用者, i作成年月)

                    '請求_月単位情報更新
                    With u月単位
                        .PK_XXメイン = R.PK_利用者 & "_" & i作成年月 & "_" & 0
                        .XX_状態 = "暫定"
                        .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                        .ケアプラン_担当者名 = mデータ_職員.氏名
                        .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                        For Each u In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            u.Append()
                            .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                        Next
                    End With

                    '週間データ作成
                    For Each SessyuIndex As String In New cFor(Of String)(SESSYU, cFor(Of String).en処理順.先頭から)
                        Dim w As New c週間DB_データ
                        With w
                            ._対象年月 = i作成年月
                            .更新キー = Guid.NewGuid.ToString
                            通所メインIndex += 1

                            .FK_利用者 = R.PK_利用者
                            .FK_プラン_メイン = u月単位.PK_XXメイン
                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(通所メインIndex, "0000")
                            .FK_サービス事業所 = i事業所情報List(for施設._pInt処理中Index).PK_サービス事業者

                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(for施設._pInt処理中Index).詳細_通所リハ_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(for施設._pInt処理中Index).詳細_通所リハ_介護職員処遇改善加算

                            .対象_サービス種類 = serviceSyurui2Name
                            ' Example: Serv "Ⅱ２", teijin "人欠", entry "延２" and band "４" give
                            ' "通所リハⅡ２５４・人欠・延２".
                            Dim myService名 As String = "通所リハ" & Serv
                            Dim mySisetu_定人名 As String = ""
                            .対象_曜日 = "月曜日"
                            .サービス開始日時 = "2099-01-01 9:00"

                            If ("" <> teijin) Then
                                mySisetu_定人名 = mySisetu_定人名 & "・" & teijin
                            End If
                            If ("延１" = SessyuIndex) Then
                                '曜日分けなし
                                myService名 += "５"
                                mySisetu_定人名 = mySisetu_定人名 & "・" & "延１"
                                .対象_曜日 = "土曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 535, .サービス開始日時)
                            ElseIf ("延２" = SessyuIndex) Then
                                '曜日分けなし
                                myService名 += "５"
                                mySisetu_定人名 = mySisetu_定人名 & "・" & "延２"
                                .対象_曜日 = "日曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 595, .サービス開始日時)
                            ElseIf ("１" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "月曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 115, .サービス開始日時)
                            ElseIf ("２" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "火曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 175, .サービス開始日時)
                            ElseIf ("３" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "水曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 235, .サービス開始日時)
                            ElseIf ("４" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "木曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 355, .サービス開始日時)
                            ElseIf ("５" = SessyuIndex) Then
                                myService名 += SessyuIndex
                                .対象_曜日 = "金曜日"
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 475, .サービス開始日時)
                            End If
                            myService名 += JikanTai
                            .対象_サービスコード名称 = myService名 & mySisetu_定人名
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If ("" = .対象_サービスコード) Then
                                fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If

                            'DB保存
                            For Each u In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                u.Append()
                                w.SaveData_Ado(u)
                                u.Update()
                            Next
                        End With
                    Next
                Next
            Next
        Next

    End Sub
#End Region

    ''' <summary>
    ''' Scans every cached user in order, skipping Nothing entries, and returns the first whose
    ''' simei equals 姓, one half-width space and 名, or Nothing when none match. Callers here only
    ''' test the result for Nothing.
    ''' </summary>
    Private Function find利用者By氏名(ByVal i姓 As String, ByVal i名 As String) As cCashRiyosya
        Dim R As cCashRiyosya
        For Each R In mCashManager.mRiyosya
            If (R Is Nothing) Then
                Continue For
            End If
            If (R.simei = i姓 & " " & i名) Then
                Return R
            End If
        Next
        Return Nothing
    End Function

End Class
