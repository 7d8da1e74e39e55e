' Creates sets of test care recipients for home-visit nursing, as service type 13 or as type 63
' when is予防 is set, and writes the records for each one through cAdo: the recipient, an insurance
' card, a monthly plan master and weekly plan rows. Each method builds recipient names from
' combinations of marker strings and skips any name that find利用者By氏名 already finds. It builds
' service-code names from the same markers, and each weekly row's code is looked up for the target
' month from its name. For each created recipient, the caller's io利用者連続登録時の基数 rises by 13 and is
' passed to s_create被保険者証情報, and mFK_利用者_新規追加後 is set to that recipient's key. An optional
' d請求計算_進行状況 dialog gets its bar maximum from the combination count and is advanced once per
' created recipient. The first method writes 02.理学/作業療法士 rows under the Ⅰ５ name on six weekdays;
' the second writes 正看護師 or 准看護師 rows under the Ⅰ/Ⅱ and １–４ names.
Partial Public Class dlg利用者追加
    Inherits Form

#Region " 訪問看護「看護 or 准看護師」" '(リハビリ専用)
    '-------------------------------------------------------------
    ' 訪問看護「看護 or 准看護師」 スケジュール (リハビリ専用)
    '-------------------------------------------------------------
    Private Sub create13_63_訪問看護_リハビリ専用(ByVal adoObj As cAdo, _
                                      ByVal i作成年月 As Integer, _
                                      ByVal i事業所情報List() As cデータ_登録_事業所, _
                                      ByRef io利用者連続登録時の基数 As Integer, _
                                      ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                      ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, _
                                      ByVal dlg As d請求計算_進行状況)

        '同 行(Ⅰ2,3,4)
        Dim fild行() As String = New String() {"", "２超"}
        '同 列(同、複１、複２)
        Dim fild列() As String = New String() {"", "同"}
        '時間帯(深-深夜 夜-夜間)
        Dim fild時間帯() As String = New String() {"", "夜", "深"}
        '2便/3便
        Dim fild回数() As String = New String() {"", "複１", "複２"}

        ' Progress setup runs only when a dialog was passed; with dlg Nothing the whole method
        ' runs without any UI updates.
        With dlg
            If Not dlg Is Nothing Then
                ' Resetting to 0 makes the per-recipient increments below count from this method's
                ' first recipient, even when the dialog was used before.
                .pbar進行状況.Value = 0
                ' The maximum is the recipient count, fild列 × fild時間帯 = 2×3 = 6.
                .Total利用者数 = fild列.Length * fild時間帯.Length
                .pbar進行状況.Maximum = .Total利用者数
            End If
        End With

        ' Defaults are service type 13, code-name prefix 訪看Ⅰ５ and care level 要介護２; is予防 switches
        ' these to 63, 予訪看Ⅰ５ and 要支援２. Every service-code name built below starts with this
        ' prefix, so it has to match the names known to Ver4対応_サービスコード.
        Dim lngServ種類 As Integer = 13
        Dim strServ種類 = "訪看Ⅰ５"
        Dim str要介護度 As String = "要介護２"
        If is予防 Then
            lngServ種類 = 63
            strServ種類 = "予" & strServ種類
            str要介護度 = "要支援２"
        End If
        ' The numbered type name is stored as 対象_サービス種類 on every row and passed through fc.ToInt
        ' into the service-code lookup.
        Dim strサービス名称 As String = c請求_基本.Getサービス種類名称(lngServ種類, en.Getサービス種類名称_オプション.番号つき)
        ' This weekly-row counter is shared by all recipients of this call and is never reset, so
        ' the first key suffix is 1001. Each recipient adds 12 rows: three for the plain slot and
        ' nine for the ２超 slot. With no recipient skipped, six recipients end the counter at 1072.
        Dim i採番 As Integer = 1000

        'ﾘ/ﾄﾞｳ
        Dim cfor行 As New cFor(Of String)(fild列, cFor(Of String).en処理順.先頭から)
        ' One recipient is made per pair. Set行 walks fild列 ("" or 同) and Set時間帯 walks fild時間帯, so
        ' 同 comes from fild列 even though the variable is named 行.
        For Each Set行 In cfor行
            '時間帯
            Dim cfor時間帯 As New cFor(Of String)(fild時間帯, cFor(Of String).en処理順.先頭から)
            For Each Set時間帯 In cfor時間帯
                '利用者名作成
                Dim i名 As String = ""
                Dim i名_ﾌﾘｶﾞﾅ As String = ""

                i名 &= "リ"
                i名_ﾌﾘｶﾞﾅ &= "ﾘ"


                ' For example, Set行=同 (index 1) with Set時間帯=夜 (index 1) gives the name リ同夜 and the
                ' reading ﾘﾄﾞｳ1ｼﾞ1夜, while the first pair gives リ and ﾘﾄﾞｳ0ｼﾞ0. The indices keep
                ' readings distinct even when a marker is empty.
                i名_ﾌﾘｶﾞﾅ &= "ﾄﾞｳ" & cfor行._pInt処理中Index
                i名_ﾌﾘｶﾞﾅ &= "ｼﾞ" & cfor時間帯._pInt処理中Index


                If Set行 <> "" Then
                    ' fild列 is the array cfor行 iterates, so indexing it with cfor行's index appends
                    ' Set行 itself.
                    i名 &= fild列(cfor行._pInt処理中Index)
                End If

                If Set時間帯 <> "" Then
                    i名 &= fild時間帯(cfor時間帯._pInt処理中Index)

                    ' The time marker goes into both the name and the reading, while 同 reaches the
                    ' reading only through the ﾄﾞｳ index.
                    i名_ﾌﾘｶﾞﾅ &= fild時間帯(cfor時間帯._pInt処理中Index)
                End If

                Dim db利用者 As cデータ_利用者_基本 = Nothing

                ' A name that already exists only raises an assertion. Continue For then moves to
                ' the next time band, so that recipient gets no master or weekly rows and neither
                ' the counter nor the progress bar moves.
                If Me.find利用者By氏名(i姓, i名) Is Nothing Then
                    db利用者 = New cデータ_利用者_基本
                    With db利用者
                        .姓 = i姓
                        .名 = i名
                        .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                        .名_ﾌﾘｶﾞﾅ = i名_ﾌﾘｶﾞﾅ
                        .性別 = "男性"
                        .生年月日 = CDate("昭和5年5月5日")
                        .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
                        ' The service start date comes from the first day of the target month,
                        ' passed to 翌月または前月 with -1.
                        .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                    End With

                    '-------------------------
                    ' 利用者作成/書き込み
                    '-------------------------
                    Me.s_create利用者基本情報(adoObj, db利用者)

                    '- - - - - - - - - -
                    ' 利用者連続登録時の基数を加算
                    ' 利用者ごとに履歴が得られるから使用しないけど、
                    ' 他の帳票には残す
                    '- - - - - - - - - - 
                    io利用者連続登録時の基数 += 13

                    '-------------------------
                    ' 保険証作成/書き込み
                    '-------------------------
                    Me.s_create被保険者証情報(adoObj, _
                     db利用者.PK_利用者, False, str要介護度, i居宅介護支援事業所キャッシュ, _
                     False, False, io利用者連続登録時の基数, False, False)
                    ' The counter was raised before the card call, so the card receives the new
                    ' value. This field is overwritten for each created recipient and keeps only
                    ' the last one.
                    Me.mFK_利用者_新規追加後 = db利用者.PK_利用者

                    '進行状況バーの更新
                    If Not dlg Is Nothing Then
                        With dlg
                            ' In WinForms, setting Value above Maximum throws, so an extra
                            ' recipient raises an assertion and the bar stays at its maximum.
                            If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                fc._Assert(False, "利用者カウンタ オーバー？")
                            Else
                                .pbar進行状況.Value += 1
                            End If
                            .Refresh()

                            .lblMsg.Text = strサービス名称 & "(リハビリ)　" & db利用者.姓 & " " & db利用者.名 & " を作成中..."
                            .lblMsg.Refresh()
                            ' DoEvents lets the dialog repaint its label and bar while this long
                            ' synchronous loop runs.
                            fc._DoEvents()
                        End With
                    End If
                Else
                    '--------------------------------------
                    ' ここに入る．「商業」を表現できていない
                    '--------------------------------------
                    fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & i名)
                    Continue For
                End If


                '-------------------------
                ' マスター作成/書き込み
                '-------------------------
                Dim dbデータ_月単位 As New c請求_月単位情報(db利用者.PK_利用者, i作成年月)
                ' The master key joins the recipient key, the month integer and 0 with
                ' underscores. Every weekly row below reuses it as FK_プラン_メイン and as the prefix of
                ' its own key.
                With dbデータ_月単位
                    .PK_XXメイン = db利用者.PK_利用者 & "_" & i作成年月 & "_" & "0"
                    'XX_PK_明細書種類 Keyは、予定管理_月単位プランCreate時に必要なキー
                    .XX_状態 = "暫定"
                    .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
                    .ケアプラン_担当者名 = Me.mデータ_職員.氏名
                    .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode
                    ' The master is added to T_予定管理_月単位情報 through the SelectAppend enumeration and
                    ' saved as the プラン side.
                    For Each adoC In New SelectAppend("T_予定管理_月単位情報", adoObj)
                        adoC.Append()
                        dbデータ_月単位.SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                    Next
                End With

                '------------------------
                ' 予定管理_居宅週間作成/書き込み
                '------------------------
                For Each set曜日 In New cFor(Of String)(fild行, cFor(Of String).en処理順.先頭から)
                    ' Weekly rows come from set曜日 over fild行 ("" or ２超) crossed with set開始日時 over
                    ' fild回数. Each of the six combinations is given its own weekday below, so
                    ' their rows never share a day.
                    For Each set開始日時 In New cFor(Of String)(fild回数, cFor(Of String).en処理順.先頭から)
                        Dim db週間 As New c週間DB_データ
                        With db週間
                            ._対象年月 = i作成年月
                            ' Every row gets a fresh GUID update key, including the extra rows
                            ' added for ２超.
                            .更新キー = System.Guid.NewGuid.ToString
                            i採番 = i採番 + 1
                            .FK_利用者 = db利用者.PK_利用者
                            .FK_プラン_メイン = dbデータ_月単位.PK_XXメイン
                            ' A row key is the master key, an underscore and the counter in four
                            ' digits, for example ..._1001 for the first row.
                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i採番, "0000")
                            ' Every row uses the first office in i事業所情報List, so the list needs at
                            ' least one entry.
                            .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                            If is予防 Then
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_介護予防訪問看護_サービス提供体制強化加算
                            Else
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_訪問看護_サービス提供体制強化加算
                            End If
                            .対象_サービス種類 = strサービス名称
                            Dim str名称 As String = strServ種類
                            ' Markers are joined in a fixed order (set曜日, Set行, time band, visit
                            ' count), each with a leading ・. For example, ２超, 同, 夜 and 複１ give
                            ' 訪看Ⅰ５・２超・同・夜・複１, and all-empty markers leave just 訪看Ⅰ５.
                            Dim s回数 As String = ""
                            If set曜日 <> "" Then
                                s回数 &= "・" & set曜日
                            End If
                            If Set行 <> "" Then
                                s回数 &= "・" & Set行
                            End If
                            If Set時間帯 <> "" Then
                                s回数 &= "・" & Set時間帯
                            End If
                            If set開始日時 <> "" Then
                                s回数 &= "・" & set開始日時
                            End If
                            .対象_サービスコード名称 = str名称 & s回数
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            ' An empty code only raises an assertion, and the row is still saved
                            ' with an empty code.
                            If .対象_サービスコード = "" Then fc._Assert(False, .対象_サービス種類 & "(リハビリ)　サービスコード取得不可 - " & .対象_サービスコード名称)

                            Dim s分 As Integer = 0
                            .対象_曜日 = ""
                            ' The six combinations map to Monday through Saturday. Without ２超 they
                            ' map to 月, 火 and 水, and with ２超 to 木, 金 and 土; for example, ２超 with
                            ' 複２ lands on 土曜日.
                            If set曜日 = "" And set開始日時 = "" Then
                                .対象_曜日 = "月曜日"
                            ElseIf set曜日 = "" And set開始日時 = "複１" Then
                                .対象_曜日 = "火曜日"
                            ElseIf set曜日 = "" And set開始日時 = "複２" Then
                                .対象_曜日 = "水曜日"
                            ElseIf set曜日 <> "" And set開始日時 = "" Then
                                .対象_曜日 = "木曜日"
                            ElseIf set曜日 <> "" And set開始日時 = "複１" Then
                                .対象_曜日 = "金曜日"
                            ElseIf set曜日 <> "" And set開始日時 = "複２" Then
                                .対象_曜日 = "土曜日"
                            End If

                            '- - - - - - - - - -
                            ' 時間帯秒数設定
                            ' 例）１行目の１便を登録した後、１行目の２便を登録
                            '     ※秒数を加算する必要あり
                            '- - - - - - - - - -
                            .サービス開始日時 = "2099-01-01 9:00"
                            ' Start is 9:00 by default, 18:00 for 夜 and 3:00 for 深, always on the
                            ' same fixed day.
                            If Set時間帯 = "夜" Then
                                .サービス開始日時 = "2099-01-01 18:00"
                            ElseIf Set時間帯 = "深" Then
                                .サービス開始日時 = "2099-01-01 3:00"
                            End If
                            ' Visit length is 20 minutes for the plain slot, 25 for 複１ and 55 for
                            ' 複２.
                            If set開始日時 = "" Then
                                s分 = 20
                            ElseIf set開始日時 = "複１" Then
                                s分 = 25
                            ElseIf set開始日時 = "複２" Then
                                s分 = 55
                            End If
                            ' For example, 深 with 複２ gives 3:00–3:55.
                            .サービス終了日時 = DateAdd(DateInterval.Minute, s分, .サービス開始日時)
                            ' Every row of this method is written with the therapist
                            ' qualification, unlike the nurse rows of the method below.
                            .対象_13_資格者区分 = "02.理学/作業療法士"


                            ' The first row for the combination is appended, filled from db週間 and
                            ' committed with Update.
                            For Each adoW In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                adoW.Append()
                                db週間.SaveData_Ado(adoW)
                                adoW.Update()

                                '一日に複数の受持ちを生成
                                If set曜日 <> "" Then
                                    ' With ２超, two more rows follow on the same day, each starting
                                    ' 60 minutes after the previous start, keeping the same length
                                    ' and taking a new key and update key. For example, 夜 複１ gives
                                    ' 18:00–18:25, 19:00–19:25 and 20:00–20:25. db週間 is changed in
                                    ' place, so afterwards it holds the third row's values.
                                    adoW.Append()
                                    .更新キー = System.Guid.NewGuid.ToString
                                    i採番 = i採番 + 1
                                    .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i採番, "0000")
                                    .サービス開始日時 = DateAdd(DateInterval.Minute, 60, .サービス開始日時)
                                    .サービス終了日時 = DateAdd(DateInterval.Minute, s分, .サービス開始日時)
                                    db週間.SaveData_Ado(adoW)
                                    adoW.Update()

                                    '一日に複数の受持ちを生成
                                    adoW.Append()
                                    .更新キー = System.Guid.NewGuid.ToString
                                    i採番 = i採番 + 1
                                    .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i採番, "0000")
                                    .サービス開始日時 = DateAdd(DateInterval.Minute, 60, .サービス開始日時)
                                    .サービス終了日時 = DateAdd(DateInterval.Minute, s分, .サービス開始日時)
                                    db週間.SaveData_Ado(adoW)
                                    adoW.Update()

                                End If

                            Next

                        End With
                    Next
                Next
            Next
        Next

    End Sub

    '-------------------------------------------------------------
    ' 訪問看護「看護 or 准看護師」 スケジュール (リハビリ専用以外)
    '-------------------------------------------------------------
    Private Sub create13_63_訪問看護スケジュール(ByVal adoObj As cAdo, _
                                      ByVal i作成年月 As Integer, _
                                      ByVal i事業所情報List() As cデータ_登録_事業所, _
                                      ByRef io利用者連続登録時の基数 As Integer, _
                                      ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                      ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, _
                                      ByVal dlg As d請求計算_進行状況)

        'Ⅰ/Ⅱ ４週間ごと
        Dim fild行() As String = New String() {"Ⅰ", "Ⅱ"}
        '１/２/３/４/
        Dim fild列() As String = New String() {"１", "２", "３", "４"}
        '准/
        Dim fild行２() As String = New String() {"", "准"}


        '同 行(Ⅰ3,4)
        Dim fild行３() As String = New String() {"", "同"}
        '時間帯(深-深夜 夜-夜間)
        Dim fild時間帯() As String = New String() {"", "夜", "深"}


        '2便/3便
        Dim fild回数() As String = New String() {"", "複１", "複２"}

        '長
        Dim fild長() As String = New String() {"", "長"}

        '利用者名(ﾌﾘｶﾞﾅ) Ⅰ/Ⅱ
        Dim fildﾌﾘｶﾞﾅ行() As String = New String() {"ｱ", "ｲ"}
        '利用者名 2便/3便
        Dim fild名_回数() As String = New String() {"", "一", "ニ"}

        ' Progress setup is skipped when no dialog is passed. Value starts at 0 so this method's
        ' 12 recipients fill the bar from empty.
        With dlg
            If Not dlg Is Nothing Then
                .pbar進行状況.Value = 0
                ' The maximum is the recipient count, fild行 × fild行３ × fild回数 = 2×2×3 = 12.
                .Total利用者数 = fild行.Length * fild行３.Length * fild回数.Length
                .pbar進行状況.Maximum = .Total利用者数
            End If
        End With

        ' Defaults are type 13, prefix 訪看 and 要介護３; is予防 switches these to 63, 予訪看 and 要支援１. Set行
        ' and the column digit are added to the prefix before the ・ markers.
        Dim lngServ種類 As Integer = 13
        Dim strServ種類 = "訪看"
        Dim str要介護度 As String = "要介護３"
        If is予防 Then
            lngServ種類 = 63
            strServ種類 = "予訪看"
            str要介護度 = "要支援１"
        End If
        Dim strサービス名称 As String = c請求_基本.Getサービス種類名称(lngServ種類, en.Getサービス種類名称_オプション.番号つき)
        ' This counter starts at 0, so the first suffix is 0001, and it runs on across all
        ' recipients. A recipient gets 30 rows, or 18 when Set回数 is 複２. With none skipped, 12
        ' recipients give 312 rows.
        Dim i採番 As Integer = 0

        'Ⅰ/Ⅱ
        Dim cfor行 As New cFor(Of String)(fild行, cFor(Of String).en処理順.先頭から)
        ' One recipient is made per combination of Ⅰ/Ⅱ, ""/同 and ""/複１/複２. The Ⅰ/Ⅱ index also
        ' chooses the office entry for that recipient's rows.
        For Each Set行 In cfor行
            '同
            Dim cfor行３ As New cFor(Of String)(fild行３, cFor(Of String).en処理順.先頭から)
            For Each Set行３ In cfor行３
                '複１/複２
                Dim cfor回数 As New cFor(Of String)(fild回数, cFor(Of String).en処理順.先頭から)
                For Each Set回数 In cfor回数
                    '利用者名作成
                    Dim i名 As String = ""
                    Dim i名_ﾌﾘｶﾞﾅ As String = ""

                    i名_ﾌﾘｶﾞﾅ &= fildﾌﾘｶﾞﾅ行(cfor行._pInt処理中Index)
                    i名_ﾌﾘｶﾞﾅ &= "ﾄﾞｳ" & cfor行３._pInt処理中Index
                    ' For example, Ⅱ, 同 and 複２ give the name Ⅱ同ニ and the reading ｲﾄﾞｳ122, while Ⅰ
                    ' with empty markers gives Ⅰ and ｱﾄﾞｳ020.
                    i名_ﾌﾘｶﾞﾅ &= "2" & cfor回数._pInt処理中Index

                    i名 &= fild行(cfor行._pInt処理中Index)

                    If Set行３ <> "" Then
                        i名 &= fild行３(cfor行３._pInt処理中Index)
                    End If

                    If Set回数 <> "" Then
                        i名 &= fild名_回数(cfor回数._pInt処理中Index)
                    End If

                    Dim db利用者 As cデータ_利用者_基本 = Nothing

                    ' As in the method above, an existing name only raises an assertion and skips
                    ' to the next Set回数, writing nothing for that recipient.
                    If Me.find利用者By氏名(i姓, i名) Is Nothing Then
                        db利用者 = New cデータ_利用者_基本
                        With db利用者
                            .姓 = i姓
                            .名 = i名
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                            .名_ﾌﾘｶﾞﾅ = i名_ﾌﾘｶﾞﾅ
                            .性別 = "女性"
                            .生年月日 = CDate("昭和5年5月1日")
                            .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
                            .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                        End With

                        '-------------------------
                        ' 利用者作成/書き込み
                        '-------------------------
                        Me.s_create利用者基本情報(adoObj, db利用者)

                        '- - - - - - - - - -
                        ' 利用者連続登録時の基数を加算
                        ' 利用者ごとに履歴が得られるから使用しないけど、
                        ' 他の帳票には残す
                        '- - - - - - - - - - 
                        io利用者連続登録時の基数 += 13

                        '-------------------------
                        ' 保険証作成/書き込み
                        '-------------------------
                        Me.s_create被保険者証情報(adoObj, _
                         db利用者.PK_利用者, False, str要介護度, i居宅介護支援事業所キャッシュ, _
                         False, False, io利用者連続登録時の基数, False, False)
                        ' The card receives the counter after its raise of 13. The field keeps
                        ' only the last created recipient's key.
                        Me.mFK_利用者_新規追加後 = db利用者.PK_利用者

                        '進行状況バーの更新
                        If Not dlg Is Nothing Then
                            With dlg
                                If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                    fc._Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh()


                                ' The message shows the numbered type name and the recipient being
                                ' written, without the (リハビリ) tag used by the method above.
                                .lblMsg.Text = strサービス名称 & "　" & db利用者.姓 & " " & db利用者.名 & " を作成中..."
                                .lblMsg.Refresh()
                                fc._DoEvents()
                            End With
                        End If
                    Else
                        '--------------------------------------
                        ' ここに入る．「商業」を表現できていない
                        '--------------------------------------
                        fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & i名)
                        Continue For
                    End If


                    '-------------------------
                    ' マスター作成/書き込み
                    '-------------------------
                    Dim dbデータ_月単位 As New c請求_月単位情報(db利用者.PK_利用者, i作成年月)
                    ' The master key follows the same pattern as above: recipient key, month and
                    ' 0. It prefixes every weekly row key for this recipient.
                    With dbデータ_月単位
                        .PK_XXメイン = db利用者.PK_利用者 & "_" & i作成年月 & "_" & "0"
                        'XX_PK_明細書種類 Keyは、予定管理_月単位プランCreate時に必要なキー
                        .XX_状態 = "暫定"
                        .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
                        .ケアプラン_担当者名 = Me.mデータ_職員.氏名
                        .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode
                        For Each adoC In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            adoC.Append()
                            dbデータ_月単位.SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                        Next
                    End With

                    '------------------------
                    ' 予定管理_居宅週間作成/書き込み
                    '------------------------
                    For Each set曜日 In New cFor(Of String)(fild行２, cFor(Of String).en処理順.先頭から)
                        ' Rows are generated for ""/准 (nurse grade) crossed with columns １–４, and
                        ' then crossed with 長 and the time bands inside.
                        For Each set列 In New cFor(Of String)(fild列, cFor(Of String).en処理順.先頭から)

                            ' With 複２, columns １ and ２ are skipped entirely, so only ３ and ４ get
                            ' rows for those recipients.
                            If Set回数 = "複２" AndAlso _
                               (set列 = "１" OrElse set列 = "２") Then

                                '何もしない
                            Else

                                For Each set長 In New cFor(Of String)(fild長, cFor(Of String).en処理順.先頭から)

                                    ' 長 is allowed only with column ４. Since 長 is the last entry
                                    ' of fild長, Exit For just ends this loop after the plain pass.
                                    If set長 = "長" AndAlso _
                                       set列 <> "４" Then
                                        Exit For
                                    End If
                                    ' Each time band adds one row, so column ４ gives six rows per
                                    ' grade and columns １–３ give three each.
                                    For Each set時間帯 In New cFor(Of String)(fild時間帯, cFor(Of String).en処理順.先頭から)
                                        '週１回放看の場合、
                                        '
                                        '       Ⅰ     Ⅱ     Ⅲ     Ⅳ
                                        ' 月曜日 ○１
                                        ' 火曜日    ○１ 
                                        '        １    ２     ３     ４
                                        ' ※２ｎｄ＆４ｔｈは、同時間
                                        '
                                        '・削除のつど、1.2.3.4の通しで採番しないと時間重複してしまう
                                        ' なのでここでは最後まで基本更新キーを採番する


                                        Dim db週間 As New c週間DB_データ
                                        With db週間
                                            ._対象年月 = i作成年月
                                            .更新キー = System.Guid.NewGuid.ToString
                                            i採番 = i採番 + 1
                                            .FK_利用者 = db利用者.PK_利用者
                                            .FK_プラン_メイン = dbデータ_月単位.PK_XXメイン
                                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i採番, "0000")
                                            ' Ⅰ uses i事業所情報List(0) and Ⅱ uses i事業所情報List(1), so
                                            ' this method needs at least two office entries.
                                            .FK_サービス事業所 = i事業所情報List(cfor行._pInt処理中Index).PK_サービス事業者
                                            If is予防 Then
                                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(cfor行._pInt処理中Index).詳細_介護予防訪問看護_サービス提供体制強化加算
                                            Else
                                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(cfor行._pInt処理中Index).詳細_訪問看護_サービス提供体制強化加算
                                            End If
                                            .対象_サービス種類 = strサービス名称
                                            ' For example, Ⅰ, column ４, 准, 同, 夜, 複１ and 長 give
                                            ' 訪看Ⅰ４・准・同・夜・複１・長.
                                            Dim str名称 As String = strServ種類 & Set行 & set列
                                            Dim s回数 As String = ""
                                            If set曜日 <> "" Then
                                                s回数 &= "・" & set曜日
                                            End If
                                            If Set行３ <> "" Then
                                                s回数 &= "・" & Set行３
                                            End If
                                            If set時間帯 <> "" Then
                                                s回数 &= "・" & set時間帯
                                            End If
                                            If Set回数 <> "" Then
                                                s回数 &= "・" & Set回数
                                            End If
                                            If set長 <> "" Then
                                                s回数 &= "・" & set長
                                            End If

                                            Dim i加算分 As Integer = 0
                                            .対象_曜日 = ""
                                            ' 正看護師 rows fall on Monday and 准 rows on Tuesday, so
                                            ' the two grades never overlap in time.
                                            If set曜日 = "" Then
                                                .対象_曜日 = "月曜日"
                                            Else
                                                .対象_曜日 = "火曜日"
                                            End If
                                            .サービス開始日時 = "2099-01-01 9:00"
                                            ' Column start and length pairs are: １ 9:00 for 15
                                            ' min, ２ 9:30 for 25, ３ 10:00 for 55, ４ 11:00 for 85,
                                            ' and ４ with 長 12:30 for 115.
                                            If set列 = "１" Then
                                                .サービス開始日時 = "2099-01-01 9:00"
                                                i加算分 = 15
                                            ElseIf set列 = "２" Then
                                                .サービス開始日時 = "2099-01-01  9:30"
                                                i加算分 = 25
                                            ElseIf set列 = "３" Then
                                                .サービス開始日時 = "2099-01-01 10:00"
                                                i加算分 = 55
                                            ElseIf set列 = "４" Then
                                                .サービス開始日時 = "2099-01-01 11:00"
                                                i加算分 = 85
                                                If set長 = "長" Then
                                                    .サービス開始日時 = "2099-01-01 12:30"
                                                    i加算分 = 115
                                                End If

                                            End If

                                            ' 夜 shifts the start 9 hours later and 深 shifts it 9
                                            ' hours earlier on the same day. For example, column ３
                                            ' 夜 gives 19:00–19:55, ４ 長 深 gives 3:30–5:25, and １ 深
                                            ' gives 0:00–0:15.
                                            If set時間帯 = "夜" Then
                                                .サービス開始日時 = DateAdd(DateInterval.Hour, 9, .サービス開始日時)
                                            ElseIf set時間帯 = "深" Then
                                                .サービス開始日時 = DateAdd(DateInterval.Hour, -9, .サービス開始日時)
                                            End If
                                            .サービス終了日時 = DateAdd(DateInterval.Minute, i加算分, .サービス開始日時)

                                            .対象_サービスコード名称 = str名称 & s回数
                                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                                            fc.d日付関係.西暦YM_Int2Date月初(i作成年月), _
                                            fc.ToInt(.対象_サービス種類, False), _
                                            .対象_サービスコード名称)

                                            ' A missing code only raises an assertion; the row is
                                            ' still written.
                                            If .対象_サービスコード = "" Then fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                            ' Rows default to 00.正看護師 and switch to 01.准看護師 when
                                            ' the 准 marker is set, matching the 准 segment in the
                                            ' code name.
                                            .対象_13_資格者区分 = "00.正看護師"
                                            If set曜日 <> "" Then .対象_13_資格者区分 = "01.准看護師"

                                            ' Each combination is written as a single row, with no
                                            ' extra same-day rows as in the method above.
                                            For Each adoW In New SelectAppend("T_予定管理_居宅週間", adoObj)

                                                adoW.Append()
                                                db週間.SaveData_Ado(adoW)
                                                adoW.Update()

                                            Next


                                        End With

                                    Next
                                Next
                            End If
                        Next
                    Next
                Next
            Next
        Next

    End Sub
#End Region

End Class
