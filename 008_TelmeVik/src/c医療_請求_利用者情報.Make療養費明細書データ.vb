' Builds one month's medical home-nursing claim statement for one user and returns it as a filled
' cデータ_医療_保険請求. Header data comes from the per-user job record, the cached office and user records
' and the class's monthly header. Amounts come from the class's monthly visit list, which is
' walked once for the insurance and once more for each of up to two public funds. Every pass
' prices visits by service code into per-code unit prices and day counts, writes day marks into
' shared arrays, and feeds a per-scheme claim and co-pay. The statement goes to
' set計算金額Toデータ_医療_保険請求_プロパティ only after every amount is final.
Partial Public Class c医療_請求_利用者情報

    ''' <summary>
    ''' cデータ_請求手順_利用者別から、cデータ_医療_保険請求を作って返す。
    ''' </summary>
    ''' <param name="jobRiyosya"></param>
    ''' <param name="w月初"></param>
    ''' <remarks></remarks>
    Public Function Make療養費明細書データ(ByVal jobRiyosya As cデータ_請求手順_利用者別, ByVal w月初 As Date, Optional ByVal i予定または実績 As en.プランまたは実績 = en.プランまたは実績.実績) As cデータ_医療_保険請求

        ' Builds one month's statement. The order is: read the header fields, pass once over the
        ' month's visits for the insurer window, total the per-code sums into 請求金額, work out the
        ' insurance co-pay, then pass again for each of up to two public funds and settle how
        ' those funds overlap. The order matters because later steps read amounts that earlier
        ' steps have already finished.
        Dim c As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.サービス種類.訪問看護))
        ' cRiyosya supplies the insurance and fund lookups below, plus sex, birth date and the
        ' visit address. c, fetched just above, is read only for the prefecture code, the station
        ' code and the 事業所番号 fallbacks in the header. It is not used for any amount, so changing
        ' which office record it returns affects only those header fields.
        Dim cRiyosya As cCashRiyosya = mCashManager.Get利用者情報(jobRiyosya.FK_利用者)

        ' Runs before any of the DB月単位情報 or DB月間 members are read. Keep it ahead of those reads.
        calc請求計算_医療()

        'この医療請求_月単位情報は実績かプランか
        Dim qMonthlyData As c医療_請求_月単位情報 = DB月単位情報_実績
        ' With the default 実績, actual records are used. Passing プラン switches both this monthly
        ' header and the visit list further down to the planned data.
        If i予定または実績 = en.プランまたは実績.プラン Then
            ' The header chosen here also passes 対象年月 to both fund lookups just below. The
            ' plan-or-actual choice therefore reaches the fund search as well as every copied
            ' header field, the 一部負担金 copies and the 特記 flags.
            qMonthlyData = DB月単位情報_予定
        End If

        '--------------------------------------------------
        '★　明細書データの１月分を作成する。

        '明細書データの１枚は、ひと月分
        Make療養費明細書データ = New cデータ_医療_保険請求
        ' This starts as an empty record. When no insurance is found, FK_利用者 stays Nothing, and
        ' both the insurance count and the insurance-share branch rely on that.
        Dim q保険 As New cデータ_利用者_医療保険_被保
        ' Both branches of the If below replace this empty list with the lookup result, so after
        ' the If q公費List is whatever GetKohiInf_IryoN returned. The later Nothing tests, the
        ' public-only window and the fund passes depend on that result, not on the empty list
        ' created here.
        Dim q公費List As New List(Of cデータ_利用者_医療保険_公費)

        'データをfind
        If jobRiyosya.医療_保険者番号 = "" Then
            '保険が全く入らない場合の公費
            q公費List = cRiyosya.GetKohiInf_IryoN(jobRiyosya.医療_公費_当月開始日, jobRiyosya.医療_公費_当月終了日, qMonthlyData.対象年月)
        Else
            ' The lookup date is built from w月初's year-month and the in-month insurance start day.
            ' This month's start day therefore decides which insurance record is used.
            q保険 = cRiyosya.GetHokensyoInf_Iryo(fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(w月初), jobRiyosya.医療_月内_保険開始日DD), False, "")
            ' Funds are searched over the same start-day to end-day window as the insurance,
            ' inside w月初's month.
            q公費List = cRiyosya.GetKohiInf_IryoN(fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(w月初), jobRiyosya.医療_月内_保険開始日DD), fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(w月初), jobRiyosya.医療_月内_保険終了日DD), qMonthlyData.対象年月)
        End If

        ' This counts distinct fund schemes rather than raw records. It feeds 単独併用.
        Dim iCountKohi As Integer '公費は何種類あるか？
        ' iCountHoken is either 0 or 1. It is added to iCountKohi to give the scheme count passed
        ' to setValue単独併用, both when the header is filled and again if the second fund is dropped
        ' at the end.
        Dim iCountHoken As Integer
        iCountHoken = 0
        ' Insurance counts as one scheme only when the lookup returned a record tied to a user.
        If Not q保険.FK_利用者 Is Nothing Then iCountHoken += 1

        iCountKohi = 0 '公費は何種類あるか？
        ' A Nothing list leaves the count at 0. With one entry the outer loop does not run, so the
        ' count stays 1.
        If Not q公費List Is Nothing Then
            ' The count starts at the raw number of records, and the nested loop below takes one
            ' off for every pair of records that share a 制度. Example: three records where two
            ' share a 制度 and the third differs form one matching pair, so the count goes from 3 to
            ' 2.
            iCountKohi = q公費List.Count
            Dim index公費 As Integer
            Dim index2 As Integer
            For index公費 = 0 To q公費List.Count - 2
                ' Because the inner index starts one past the outer index, each unordered pair is
                ' compared exactly once and no record is ever compared with itself.
                For index2 = index公費 + 1 To q公費List.Count - 1
                    '同じ制度名のとき、カウントひとつダウン //2024.04.11
                    If q公費List(index公費).制度 = q公費List(index2).制度 Then
                        ' Example: two funds with the same 制度. The outer index 0 meets inner index
                        ' 1 once, so the count goes from 2 to 1 and the statement shows a single
                        ' public fund.
                        iCountKohi -= 1
                    End If
                Next
            Next
        End If

        ' Everything from here to the end works on the function's own return value. The object
        ' returned is the one filled in place, and later steps read amounts that earlier steps
        ' stored on it, such as 請求金額_公費１ when fund 2's overlap is settled.
        With Make療養費明細書データ

            ' The user key comes from jobRiyosya, not from the insurance record, so it is set even
            ' when no insurance was found and q保険.FK_利用者 stays Nothing.
            .FK_利用者 = jobRiyosya.FK_利用者
            ' Both carry-over limit slots start at Integer.MinValue. This method never writes them
            ' again.
            .pArr限度金額_公費繰越(0) = Integer.MinValue
            .pArr限度金額_公費繰越(1) = Integer.MinValue

            ' 出力対象年月 is the year-month of w月初 as an integer. The insurance visit window, the month
            ' start and end used for clipping, and fund 2's in-month range are all built from this
            ' value rather than from qMonthlyData.対象年月.
            .出力対象年月 = fc.d日付関係.西暦YM_Int(w月初)
            .都道府県番号 = c.詳細_訪問看護_医療_都道府県番号
            ' When the office has no separate medical prefecture code, the first two characters of
            ' 事業所番号 are used instead.
            If "" = .都道府県番号 Then
                .都道府県番号 = Mid(c.事業所番号, 1, 2)
            End If
            .訪問看護ステーションコード = c.詳細_訪問看護_医療_ステーションコード
            If "" = .訪問看護ステーションコード Then
                ' The fallback station code is characters 3 to 9 of 事業所番号 (Mid is 1-based). For
                ' "1234567890" it gives "3456789".
                .訪問看護ステーションコード = Mid(c.事業所番号, 3, 7)
            End If
            Dim sary() As String
            ReDim sary(0)
            ' Split replaces the one-element array from ReDim. Only the text before the first "・"
            ' is kept: "A・B" gives "A".
            sary = Split(jobRiyosya.医療_保険種類, "・")
            ' When 医療_保険種類 has no "・", Split returns the whole text as its only element, and an
            ' empty text gives one empty element, so index 0 is always present. The value kept
            ' here is the text later tested against "社保" to decide whether the 社保 rate rules
            ' apply.
            .保険種類 = sary(0)

            ' Passes the number of schemes (insurance plus distinct funds). The value is
            ' overridden later to "1 単独" under full reduction, and set again if the second fund is
            ' dropped.
            .setValue単独併用(iCountHoken + iCountKohi)

            ' 本人_家族 comes from the insurance record, not from jobRiyosya. The fallback below fires
            ' only when the value is Nothing, so an empty string from the record is copied as it
            ' is.
            If Not q保険.本人_家族 Is Nothing Then
                .本人_家族 = q保険.本人_家族
            Else
                ' Falls back to "本人" when the insurance record has no 本人_家族, including when there
                ' is no insurance.
                .本人_家族 = "本人"
            End If

            '公費を使っている場合、ここでは負担者番号に値は入れないで、
            '公費.の保険者番号を公費負担者番号に入れる。　その時に"使用券は発行していない旨"等がセットされる。2012.05.22
            .公費負担者番号(1) = ""
            ' Slot (1) belongs to the second fund because the fund loop writes index i公費 - 1.
            ' These blanks stay only when there is no second fund.
            .公費負担医療の受給者番号(1) = ""

            ' The fund loop fills only slots 0 and 1, so slot 2 keeps these blanks.
            .公費負担者番号(2) = ""
            .公費負担医療の受給者番号(2) = ""

            ' The insurer number and name come from jobRiyosya, not from q保険. The first two
            ' characters of 保険者番号 later pick which 社保 rate rule applies, so a change to this
            ' source also changes the co-pay.
            .保険者番号 = jobRiyosya.医療_保険者番号
            .保険者名 = jobRiyosya.医療_保険者名

            ' 給付割合 is in tenths; the co-pay divides it by 10. The 社保 rules and the full-reduction
            ' rule below may raise it to 10.
            .給付割合 = q保険.給付割合

            .記号_番号 = jobRiyosya.医療_記号番号

            ' The name fields come from jobRiyosya, while sex and birth date just below come from
            ' the cached user record, so the two halves of the identity block can come from
            ' different sources.
            .氏名 = jobRiyosya.氏名
            .氏名_カナ = jobRiyosya.氏名_フリガナ
            .性別 = cRiyosya.seibetu
            .生年月日 = cRiyosya.birth

            ' 職務上の理由 is read again in the 社保 rules, where its exact text decides whether 給付割合 is
            ' raised to 10 and the insurance co-pay drops to 0.
            .職務上の理由 = qMonthlyData.職務上の理由

            ' A new 住所 object is created and then filled entirely from cRiyosya, so no part of the
            ' visit address comes from the monthly header.
            .訪問した住所 = New cデータ_医療_保険請求.住所
            With .訪問した住所
                .郵便番号 = cRiyosya.yubinNo
                .都道府県 = cRiyosya.JusyoKen
                .市区町村 = cRiyosya.JusyoSiku
                .住所_1 = cRiyosya.JusyoSonota1
                .住所_2 = cRiyosya.JusyoSonota2
            End With

            '医療用、自社の住所、名称をセット
            mCashManager.Get自社情報.Get医療_請求書用_名称や住所など(.訪問看護ステーションの名称, .訪問看護ステーションの住所地, .訪問看護ステーションの住所地2, .法人名, .事業者氏名, .訪問看護ステーションのTEL, .訪問看護ステーションの住所地_郵便番号, .訪問看護ステーションの住所地_都道府県, .訪問看護ステーションの住所地_市区町村)

            ' The 特記 flags are copied one for one from the chosen monthly header. None of them is
            ' read again in this method, so they play no part in the amounts computed below.
            .特記_01公 = qMonthlyData.特記_01公
            .特記_02長 = qMonthlyData.特記_02長
            .特記_04後保 = qMonthlyData.特記_04後保
            .特記_10第三 = qMonthlyData.特記_10第三
            .特記_16長２ = qMonthlyData.特記_16長２
            .特記_17上位 = qMonthlyData.特記_17上位
            .特記_18一般 = qMonthlyData.特記_18一般
            .特記_19低所 = qMonthlyData.特記_19低所
            .特記_20二割 = qMonthlyData.特記_20二割
            .特記_21高半 = qMonthlyData.特記_21高半
            .特記_26区ア = qMonthlyData.特記_26区ア
            .特記_27区イ = qMonthlyData.特記_27区イ
            .特記_28区ウ = qMonthlyData.特記_28区ウ
            .特記_29区エ = qMonthlyData.特記_29区エ
            .特記_30区オ = qMonthlyData.特記_30区オ

            .特記_その他 = qMonthlyData.特記_その他

            '(画面の基本データ作成時に）特記セット残あり 20110523
            .心身の状態 = qMonthlyData.心身の状態

            ' Disease names, the disease-list flag and the device and pressure-ulcer states are
            ' copied as stored. None of them enters the price calculation in this method.
            .主たる傷病名１ = qMonthlyData.主たる傷病名１
            .主たる傷病名２ = qMonthlyData.主たる傷病名２
            .主たる傷病名３ = qMonthlyData.主たる傷病名３
            .主たる傷病名_別途 = qMonthlyData.主たる傷病名_別途
            .基準告示第２の１に規定する疾病等の有無 = qMonthlyData.基準告示第２の１に規定する疾病等の有無
            '今後の対応が未定2012.02.22
            .人工呼吸器使用の状態 = qMonthlyData.人工呼吸器使用の状態_１
            .気管カニューレ使用の状態 = qMonthlyData.気管カニューレ使用の状態_２
            .真皮を超える褥瘡の状態 = qMonthlyData.真皮を超える褥瘡の状態_３

            ' Both instruction periods and both psychiatric periods are copied unchanged. The
            ' special-instruction dates are set by the call further below, and is特別指示書期間内 later
            ' chooses △ over ○ for visits on special-instruction days.
            .指示期間_開始 = qMonthlyData.指示期間_開始
            .指示期間_終了 = qMonthlyData.指示期間_終了

            .指示期間２_開始 = qMonthlyData.指示期間２_開始
            .指示期間２_終了 = qMonthlyData.指示期間２_終了

            .精神指示期間_開始 = qMonthlyData.精神指示期間_開始
            .精神指示期間_終了 = qMonthlyData.精神指示期間_終了
            .精神指示期間２_開始 = qMonthlyData.精神指示期間２_開始
            .精神指示期間２_終了 = qMonthlyData.精神指示期間２_終了

            'あとで上書きもある
            .create特別指示書_開始終了日(qMonthlyData, w月初)

            .訪問開始年月日 = qMonthlyData.訪問開始年月日

            .訪問終了年月日 = qMonthlyData.訪問終了年月日       '後で上書きの可能性あり
            ' A clock time copied as is. It is not converted to a duration.
            .訪問終了時刻 = qMonthlyData.訪問終了時刻 '時刻であって時間でない //2024.06.13
            .訪問終了の状況 = qMonthlyData.訪問終了の状況       '後で上書きの可能性あり
            .訪問終了の状況_その他 = qMonthlyData.訪問終了の状況_その他  '後で上書きの可能性あり

            .死亡の状況_年月日 = qMonthlyData.死亡の状況_年月日
            .死亡の状況_時刻 = qMonthlyData.死亡の状況_時刻
            .死亡の状況_場所 = qMonthlyData.死亡の状況_場所
            .死亡の状況_場所_その他 = qMonthlyData.死亡の状況_場所_その他

            .主治医の属する医療機関の名称 = qMonthlyData.主治医の属する医療機関の名称
            .主治医の氏名 = qMonthlyData.主治医の氏名
            .主治医への直近報告年月日 = qMonthlyData.主治医への直近報告年月日

            .提供した情報の概要 = qMonthlyData.提供した情報の概要
            .情報提供先の市区町村の名称 = qMonthlyData.情報提供先の市区町村の名称
            .特記事項 = qMonthlyData.特記事項

            '月途中で保険者切り替えの場合
            If Not jobRiyosya._医療_訪問開始年月日_月途中変更対応 = #12:00:00 AM# Then
                '開始日set上書き
                .訪問開始年月日 = jobRiyosya._医療_訪問開始年月日_月途中変更対応
                ' 特記事項 has already been copied above, so "保険者変更" is put in front of the existing
                ' text rather than replacing it.
                .特記事項 = "保険者変更" & vbCrLf & .特記事項
            End If

            ' These 特記事項 fields are copied after "保険者変更" was put in front of 特記事項, and none of
            ' them receives that prefix.
            .特記事項１_他１ = qMonthlyData.特記事項１_他１
            .特記事項１_他１_所在地及び名称 = qMonthlyData.特記事項１_他１_所在地及び名称

            .特記事項２_他２ = qMonthlyData.特記事項２_他２
            .特記事項２_他２_所在地及び名称 = qMonthlyData.特記事項２_他２_所在地及び名称

            .特記事項３_従 = qMonthlyData.特記事項３_従

            .特記事項４_特地 = qMonthlyData.特記事項４_特地
            .特記事項４_特地_利用者の住所及び片道等 = qMonthlyData.特記事項４_特地_利用者の住所及び片道時間
            ' The source is an Integer. This member receives the number directly and does not
            ' parse text.
            .特記事項４_特地_片道時間 = qMonthlyData.特別地域訪問看護加算_時間 'Integerであることに注意

            .特記事項５_介 = qMonthlyData.特記事項５_介
            .特記事項６_支援 = qMonthlyData.特記事項６_支援
            .特記事項７_同一日 = qMonthlyData.特記事項７_同一日
            ' 一部負担金 and 一部負担金_公費分 keep the header's stored values. The co-pays computed below go
            ' into 負担金額_保険, 負担金額_公費１ and 負担金額_公費２ instead, so these two fields are not
            ' recalculated here.
            .一部負担金 = qMonthlyData.負担金額_一部負担金
            .一部負担金_公費分 = qMonthlyData.負担金額_公費分

            .備考 = qMonthlyData.備考

            ' These four reduction fields are read again after the totals. "割" with the value 10
            ' switches the whole statement to full coverage and drops the funds.
            .負担金額_減額_値 = q保険.減免_金額or割合
            .負担金額_減額_単位 = q保険.減免_割or円
            .負担金額_減額_状態 = q保険.減免_免除or猶予
            .負担金額_減額_有無 = q保険.減免_有無

            '保険制度分
            .請求金額 = 0
            ' All four claim totals start at 0 because the loops below only add to them. The
            ' per-fund totals take directly added items (info, terminal care, 24-hour, special
            ' management and similar) before their per-code sums.
            .請求金額_保険 = 0
            .請求金額_公費１ = 0
            .請求金額_公費２ = 0

            ' The visit list follows the same plan-or-actual choice as the monthly header, so both
            ' halves of the statement come from one source.
            Dim listMonthlyDB As List(Of c医療_月間DB_データ)
            If i予定または実績 = en.プランまたは実績.プラン Then
                listMonthlyDB = DB月間予定_リスト
            Else
                listMonthlyDB = DB月間実績_リスト
            End If

            ' Collects the visits that charged a basic fee. The insurance day count is computed
            ' from these once the loop ends.
            Dim countJissu As New c医療請求_実日数Counter(c医療請求_実日数Counter.Debug用_識別.保険) '実日数のデータを１つにまとめる

            '保険制度分のbasic計算
            '月間データ・リストを一つ一つ見ていく
            For Each m As c医療_月間DB_データ In listMonthlyDB

                '対象データがその期間内かを判定
                Dim kknn_TimeS As Date = Nothing
                ' This window is recomputed for every visit. It depends only on the month and on
                ' jobRiyosya, never on m.
                Dim kknn_TimeE As Date = Nothing
                ' An insurance start day of 0 means there is no insurance period this month. The
                ' window then comes from the funds.
                If Not jobRiyosya.医療_月内_保険開始日DD = 0 Then
                    ' Both ends combine the statement month with the in-month start and end day
                    ' numbers from jobRiyosya. Example: days 5 and 20 give a window from the 5th
                    ' to the 20th of the statement month, and a visit on the 21st is skipped for
                    ' the insurance totals.
                    kknn_TimeS = fc.d日付関係.西暦YM_Int2Date日指定(.出力対象年月, jobRiyosya.医療_月内_保険開始日DD)
                    kknn_TimeE = fc.d日付関係.西暦YM_Int2Date日指定(.出力対象年月, jobRiyosya.医療_月内_保険終了日DD)
                Else
                    ' Public-only case: the window runs from the earliest fund start to the latest
                    ' fund end. A Date compared with Nothing is compared with Date.MinValue, so
                    ' the first fund always sets both ends.
                    For Each k As cデータ_利用者_医療保険_公費 In q公費List
                        If kknn_TimeS = Nothing OrElse kknn_TimeS > k.有効期間_開始 Then
                            kknn_TimeS = k.有効期間_開始
                        End If
                        If kknn_TimeE = Nothing OrElse kknn_TimeE < k.有効期間_終了 Then
                            kknn_TimeE = k.有効期間_終了
                        End If
                    Next
                    ' The window is then clipped to the statement month. Example: funds cover 10
                    ' March to 20 April on a March statement, so the window is 10 to 31 March.
                    If fc.d日付関係.西暦YM_Int2Date月初(.出力対象年月) > kknn_TimeS Then
                        kknn_TimeS = fc.d日付関係.西暦YM_Int2Date月初(.出力対象年月)
                    End If
                    If fc.d日付関係.西暦YM_Int2Date月末(.出力対象年月) < kknn_TimeE Then
                        kknn_TimeE = fc.d日付関係.西暦YM_Int2Date月末(.出力対象年月)
                    End If
                End If
                ' A visit must start and end, by date, inside the window. A visit running past
                ' midnight beyond the window's last day is left out. With no insurance and an
                ' empty fund list, the end stays Date.MinValue and every visit is skipped.
                If kknn_TimeS > fc.d日付関係.西暦YMD_Date(m.サービス開始日時) OrElse kknn_TimeE < fc.d日付関係.西暦YMD_Date(m.サービス終了日時) Then
                    Continue For  '期間外は外す。
                Else
                    '期間内
                End If

                ' These flags are reset for each visit and only choose the day marks. The money is
                ' accumulated straight into the statement fields.
                Dim bKihon As Boolean = False '基本真偽
                Dim bTokusetsu As Boolean = False
                Dim bTokusetsu2Kaime As Boolean = False
                Dim b特別複数_時刻違い3回目 As Boolean = False
                Dim bKinnkyu As Boolean = False
                Dim b長時間 As Boolean = False
                Dim b複数 As Boolean = False
                Dim b夜間加算 As Boolean = False
                Dim b深夜加算 As Boolean = False
                Dim b精神科２回 As Boolean = False
                Dim b精神科３回以上 As Boolean = False

                ' All three strings start empty for each visit. When the visit charges no basic
                ' fee, the code lookup below is skipped and sサービスコード stays empty for the rest of
                ' the visit. That includes the Case Else call and the m(sサービスコード) test that sets
                ' the psychiatric under-30 mark.
                Dim sサービス名 As String = ""
                Dim sサービスコード As String = ""
                Dim s特別地域加算のコード As String = ""
                ' The basic-fee code is looked up only for visits that charge a basic fee.
                ' Otherwise sサービスコード stays "" and the Select below falls through to Case Else.
                If m._基本療養費算定 Then Ver4対応_サービスコード.Get_03_ServiceCode_医療(m.サービス開始日時, m.療養費区分, m.資格者区分, m._回数, sサービス名, sサービスコード, s特別地域加算のコード, m._Minute提供時間)
                Dim iTanniSu As Integer = 0
                ' The master is keyed by "13" followed by the service code. iTanniSu holds the
                ' basic-fee units only until the first add-on lookup below overwrites it.
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & sサービスコード, sサービス名, iTanniSu)

                ' A visit that fails the day-limit check adds nothing and gets no day mark.
                If m._Is算定OK_医療_日数制限 Then

                    ' Each listed basic-fee Case writes to its own price and day fields on the
                    ' statement and sets bKihon. Codes that reach Case Else pass bKihon on to
                    ' calculate, so whether those visits get a ○ or △ mark and a place in 実日数
                    ' depends on that call.
                    Select Case sサービスコード
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看３
                            ' One unit price is kept per code per month and multiplied by the day
                            ' count in the totals block. The first visit with the code sets the
                            ' price.
                            If .基本療養費Ⅰ_看護師等３日まで_単価 = 0 Then .基本療養費Ⅰ_看護師等３日まで_単価 = iTanniSu
                            ' Each special-area visit sets the price to 150 percent. A later
                            ' normal visit does not reset it, so any special-area visit in the
                            ' month charges every day of the code at that rate. CInt rounds half
                            ' to even: 555 gives 832.5 and then 832, while 557 gives 835.5 and
                            ' then 836.
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_看護師等３日まで_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅰ_看護師等３日まで_日数 += 1
                            bKihon = True
                        ' The 4-day-and-later column uses the same first-visit price and 150
                        ' percent rule in its own fields. Which column a visit lands in depends
                        ' only on the code returned by Get_03_ServiceCode_医療, not on any count
                        ' kept in this method.
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看４
                            If .基本療養費Ⅰ_看護師等４日以降_単価 = 0 Then .基本療養費Ⅰ_看護師等４日以降_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_看護師等４日以降_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅰ_看護師等４日以降_日数 += 1
                            bKihon = True
                        ' Therapist codes follow the same pattern in separate fields. A month that
                        ' mixes nurse and therapist visits therefore produces separate prices and
                        ' separate day counts for each, and they are totalled separately.
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等３
                            If .基本療養費Ⅰ_理学療法士等３日まで_単価 = 0 Then .基本療養費Ⅰ_理学療法士等３日まで_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_理学療法士等３日まで_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅰ_理学療法士等３日まで_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等４
                            If .基本療養費Ⅰ_理学療法士等４日以降_単価 = 0 Then .基本療養費Ⅰ_理学療法士等４日以降_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_理学療法士等４日以降_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅰ_理学療法士等４日以降_日数 += 1
                            bKihon = True
                        ' Assistant-nurse codes again keep their own price and count. Example: two
                        ' 3-day assistant-nurse visits at a price of 4500 give 日数 2 and a total of
                        ' 9000 in the totals block.
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看３
                            If .基本療養費Ⅰ_准看護師３日まで_単価 = 0 Then .基本療養費Ⅰ_准看護師３日まで_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_准看護師３日まで_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅰ_准看護師３日まで_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看４
                            If .基本療養費Ⅰ_准看護師４日以降_単価 = 0 Then .基本療養費Ⅰ_准看護師４日以降_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_准看護師４日以降_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅰ_准看護師４日以降_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰがん看
                            ' Only the first visit of the month with this code is counted. Later
                            ' ones leave bKihon False, so they get no mark and are not added to
                            ' 実日数. The per-fund pass below has no such once-a-month check.
                            If .基本療養費Ⅰ_がん緩和ケア専門看護師_日数 = 0 Then
                                If .基本療養費Ⅰ_がん緩和ケア専門看護師_単価 = 0 Then .基本療養費Ⅰ_がん緩和ケア専門看護師_単価 = iTanniSu
                                If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_がん緩和ケア専門看護師_単価 = CInt(iTanniSu * 150 / 100)
                                .基本療養費Ⅰ_がん緩和ケア専門看護師_日数 += 1
                                bKihon = True
                            End If
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ褥瘡看
                            ' This has the same once-a-month guard as the cancer-care code. When
                            ' 日数 is already 1, a second visit with this code adds nothing and
                            ' leaves bKihon False in this pass.
                            If .基本療養費Ⅰ_褥瘡ケア専門看護師_日数 = 0 Then
                                If .基本療養費Ⅰ_褥瘡ケア専門看護師_単価 = 0 Then .基本療養費Ⅰ_褥瘡ケア専門看護師_単価 = iTanniSu
                                If m._特別地域訪問看護加算 Then .基本療養費Ⅰ_褥瘡ケア専門看護師_単価 = CInt(iTanniSu * 150 / 100)
                                .基本療養費Ⅰ_褥瘡ケア専門看護師_日数 += 1
                                bKihon = True
                            End If
                        ' Basic fee Ⅱ codes repeat the Ⅰ layout in their own fields, so Ⅰ and Ⅱ
                        ' visits in the same month are priced and counted separately and added to
                        ' 請求金額 as separate totals.
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看３
                            If .基本療養費Ⅱ_看護師等３日まで_単価 = 0 Then .基本療養費Ⅱ_看護師等３日まで_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_看護師等３日まで_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅱ_看護師等３日まで_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看４
                            If .基本療養費Ⅱ_看護師等４日以降_単価 = 0 Then .基本療養費Ⅱ_看護師等４日以降_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_看護師等４日以降_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅱ_看護師等４日以降_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等３
                            If .基本療養費Ⅱ_理学療法士等３日まで_単価 = 0 Then .基本療養費Ⅱ_理学療法士等３日まで_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_理学療法士等３日まで_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅱ_理学療法士等３日まで_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等４
                            If .基本療養費Ⅱ_理学療法士等４日以降_単価 = 0 Then .基本療養費Ⅱ_理学療法士等４日以降_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_理学療法士等４日以降_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅱ_理学療法士等４日以降_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看３
                            If .基本療養費Ⅱ_准看護師３日まで_単価 = 0 Then .基本療養費Ⅱ_准看護師３日まで_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_准看護師３日まで_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅱ_准看護師３日まで_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看４
                            If .基本療養費Ⅱ_准看護師４日以降_単価 = 0 Then .基本療養費Ⅱ_准看護師４日以降_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_准看護師４日以降_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅱ_准看護師４日以降_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱがん看
                            ' The Ⅱ specialist codes have the same once-a-month guard as their Ⅰ
                            ' counterparts, so each adds at most one day to the insurance figures.
                            If .基本療養費Ⅱ_がん緩和ケア専門看護師_日数 = 0 Then
                                If .基本療養費Ⅱ_がん緩和ケア専門看護師_単価 = 0 Then .基本療養費Ⅱ_がん緩和ケア専門看護師_単価 = iTanniSu
                                If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_がん緩和ケア専門看護師_単価 = CInt(iTanniSu * 150 / 100)
                                .基本療養費Ⅱ_がん緩和ケア専門看護師_日数 += 1
                                bKihon = True
                            End If
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ褥瘡看
                            If .基本療養費Ⅱ_褥瘡ケア専門看護師_日数 = 0 Then
                                If .基本療養費Ⅱ_褥瘡ケア専門看護師_単価 = 0 Then .基本療養費Ⅱ_褥瘡ケア専門看護師_単価 = iTanniSu
                                If m._特別地域訪問看護加算 Then .基本療養費Ⅱ_褥瘡ケア専門看護師_単価 = CInt(iTanniSu * 150 / 100)
                                .基本療養費Ⅱ_褥瘡ケア専門看護師_日数 += 1
                                bKihon = True
                            End If
                        ' Ⅲ codes have no 3-day and 4-day split. Every passing visit with the code
                        ' adds one day to a single column per staff type.
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅲ正看
                            If .基本療養費Ⅲ_看護師等_単価 = 0 Then .基本療養費Ⅲ_看護師等_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅲ_看護師等_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅲ_看護師等_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅢＰＴ等
                            If .基本療養費Ⅲ_理学療法士等_単価 = 0 Then .基本療養費Ⅲ_理学療法士等_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .基本療養費Ⅲ_理学療法士等_単価 = CInt(iTanniSu * 150 / 100)
                            .基本療養費Ⅲ_理学療法士等_日数 += 1
                            bKihon = True

                        ' Psychiatric basic fee Ⅰ is split by staff type, by 3-day or 4-day column
                        ' and by under or over 30 minutes, which gives twelve price and day pairs.
                        ' Each pair follows the same first-visit price and 150 percent rules as
                        ' the general codes.
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満
                            If .精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価 = 0 Then .精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_看護師等３日まで_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分以上
                            If .精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価 = 0 Then .精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_看護師等３日まで_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満
                            If .精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価 = 0 Then .精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_看護師等４日以降_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分以上
                            If .精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価 = 0 Then .精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_看護師等４日以降_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分未満
                            If .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_単価 = 0 Then .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分以上
                            If .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_単価 = 0 Then .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分未満
                            If .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_単価 = 0 Then .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分以上
                            If .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_単価 = 0 Then .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満
                            If .精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価 = 0 Then .精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_准看護師３日まで_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分以上
                            If .精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価 = 0 Then .精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_准看護師３日まで_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満
                            If .精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価 = 0 Then .精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_准看護師４日以降_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分以上
                            If .精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価 = 0 Then .精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅰ_准看護師４日以降_30分以上_日数 += 1
                            bKihon = True

                        ' Psychiatric Ⅱ has a single column per staff type, with no day or length
                        ' split.
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看
                            If .精神基本療養費Ⅱ_看護師等_単価 = 0 Then .精神基本療養費Ⅱ_看護師等_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅱ_看護師等_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅱ_看護師等_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅡＯＴ
                            If .精神基本療養費Ⅱ_作業療法士_単価 = 0 Then .精神基本療養費Ⅱ_作業療法士_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅱ_作業療法士_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅱ_作業療法士_日数 += 1
                            bKihon = True

                        ' Psychiatric Ⅲ repeats Ⅰ's twelve-column layout in its own fields, so Ⅰ
                        ' and Ⅲ visits in one month stay apart.
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満
                            If .精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価 = 0 Then .精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_看護師等３日まで_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分以上
                            If .精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価 = 0 Then .精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_看護師等３日まで_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満
                            If .精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価 = 0 Then .精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_看護師等４日以降_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分以上
                            If .精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価 = 0 Then .精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_看護師等４日以降_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分未満
                            If .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_単価 = 0 Then .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分以上
                            If .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_単価 = 0 Then .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分未満
                            If .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_単価 = 0 Then .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分以上
                            If .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_単価 = 0 Then .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満
                            If .精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価 = 0 Then .精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_准看護師３日まで_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分以上
                            If .精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価 = 0 Then .精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_准看護師３日まで_30分以上_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満
                            If .精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価 = 0 Then .精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_准看護師４日以降_30分未満_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分以上
                            If .精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価 = 0 Then .精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅲ_准看護師４日以降_30分以上_日数 += 1
                            bKihon = True

                        ' Psychiatric Ⅳ, like Ⅱ, has a single column per staff type.
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅳ正看
                            If .精神基本療養費Ⅳ_看護師等_単価 = 0 Then .精神基本療養費Ⅳ_看護師等_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅳ_看護師等_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅳ_看護師等_日数 += 1
                            bKihon = True
                        Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅣＯＴ
                            If .精神基本療養費Ⅳ_作業療法士_単価 = 0 Then .精神基本療養費Ⅳ_作業療法士_単価 = iTanniSu
                            If m._特別地域訪問看護加算 Then .精神基本療養費Ⅳ_作業療法士_単価 = CInt(iTanniSu * 150 / 100)
                            .精神基本療養費Ⅳ_作業療法士_日数 += 1
                            bKihon = True

                        Case c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費
                            ' Information provision and terminal care are not part of the 単価 × 日数
                            ' totals. They go straight into 請求金額 here, so they must not also be
                            ' added in the totals block. The amount field keeps the last visit's
                            ' units.
                            .情報提供療養費_金額 = iTanniSu
                            .請求金額 += iTanniSu

                        ' Terminal care follows the same direct-add rule. Example: two
                        ' terminal-care visits of 25000 units each add 50000 to 請求金額, while the
                        ' amount field shows 25000.
                        Case c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費
                            .訪問看護ターミナルケア療養費_金額 = iTanniSu
                            .請求金額 += iTanniSu

                        ' Codes not matched above, including "", go to this object. Its 合計 is
                        ' added to 請求金額 with the other totals.
                        Case Else
                            '特殊なサービスコード
                            .基本Ⅱ_精神Ⅲ_同一日に３人以上.calculate(sサービスコード, m, iTanniSu, bKihon)

                    End Select

                    '若干特殊な加算

                    If 3 <= m._複数回訪問加算_回数 Then
                        ' Add-on prices are read from the master once a month, on the first visit
                        ' that needs them. Every later visit only raises the day count.
                        If .難病等複数回訪問加算３回以上_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_難病複数回訪問加算３, sサービス名, iTanniSu)
                            .難病等複数回訪問加算３回以上_単価 = iTanniSu
                        End If
                        ' A count of 3 or more and a count of exactly 2 each fill their own
                        ' column. A count of 0 or 1 adds nothing.
                        .難病等複数回訪問加算３回以上_日数 += 1
                        ' b特別複数_時刻違い3回目 later sets ◇, and also ▲ when the visit falls on a
                        ' special-instruction day.
                        b特別複数_時刻違い3回目 = True
                    ElseIf 2 = m._複数回訪問加算_回数 Then
                        If .難病等複数回訪問加算２回_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_難病複数回訪問加算２, sサービス名, iTanniSu)
                            .難病等複数回訪問加算２回_単価 = iTanniSu
                        End If
                        .難病等複数回訪問加算２回_日数 += 1
                        ' bTokusetsu2Kaime later sets ◎, and also ▲ when the visit falls on a
                        ' special-instruction day.
                        bTokusetsu2Kaime = True
                    End If

                    If m._緊急訪問看護加算 Then
                        ' A 療養費区分 that contains "精神" routes the add-on to its psychiatric column,
                        ' with its own price and day count. The same test is used for each add-on
                        ' below that has a psychiatric variant.
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .緊急訪問看護加算_精神_単価 = 0 Then
                                ' The psychiatric and general emergency columns read the same
                                ' master code. They differ only in which price and day fields
                                ' receive the value, so each column keeps its own day count.
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_緊急訪問看護加算, sサービス名, iTanniSu)
                                .緊急訪問看護加算_精神_単価 = iTanniSu
                            End If
                            .緊急訪問看護加算_精神_日数 += 1
                        Else
                            If .緊急訪問看護加算_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_緊急訪問看護加算, sサービス名, iTanniSu)
                                .緊急訪問看護加算_単価 = iTanniSu
                            End If
                            .緊急訪問看護加算_日数 += 1
                        End If
                        ' bKinnkyu is set for either column, so the × mark does not depend on the
                        ' psychiatric split.
                        bKinnkyu = True
                    End If

                    ' The long-visit add-on uses the same psychiatric split and the same
                    ' once-a-month price read. b長時間 later gives the □ mark.
                    If m._長時間訪問看護加算 Then
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .長時間訪問看護加算_精神_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_長時間訪問看護加算, sサービス名, iTanniSu)
                                .長時間訪問看護加算_精神_単価 = iTanniSu
                            End If
                            .長時間訪問看護加算_精神_日数 += 1
                        Else
                            If .長時間訪問看護加算_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_長時間訪問看護加算, sサービス名, iTanniSu)
                                .長時間訪問看護加算_単価 = iTanniSu
                            End If
                            .長時間訪問看護加算_日数 += 1
                        End If
                        b長時間 = True
                    End If

                    ' The infant and young-child add-ons have no psychiatric column and set no
                    ' mark. Each has its own flag, so a visit with both flags is counted in both
                    ' columns.
                    If m._乳幼児加算 Then
                        If .乳幼児加算_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_乳幼児加算, sサービス名, iTanniSu)
                            .乳幼児加算_単価 = iTanniSu
                        End If
                        .乳幼児加算_日数 += 1
                    End If
                    If m._幼児加算 Then
                        If .幼児加算_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_幼児加算, sサービス名, iTanniSu)
                            .幼児加算_単価 = iTanniSu
                        End If
                        .幼児加算_日数 += 1
                    End If

                    ' 複数名訪問看護加算 holds one letter for the second visitor's role. "理" has no
                    ' psychiatric column, while "作" and "精" exist only as psychiatric columns.
                    If m._複数名訪問看護加算 = "正" Then
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .複数名訪問看護加算_精神_看護師等_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算看, sサービス名, iTanniSu)
                                .複数名訪問看護加算_精神_看護師等_単価 = iTanniSu
                            End If
                            .複数名訪問看護加算_精神_看護師等_日数 += 1
                        Else
                            If .複数名訪問看護加算_看護師等_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算看, sサービス名, iTanniSu)
                                .複数名訪問看護加算_看護師等_単価 = iTanniSu
                            End If
                            .複数名訪問看護加算_看護師等_日数 += 1
                        End If
                        b複数 = True
                    ElseIf m._複数名訪問看護加算 = "理" Then
                        ' The "理" role always uses the non-psychiatric column, whatever 療養費区分
                        ' says.
                        If .複数名訪問看護加算_理学療法士等_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算ＰＴ等, sサービス名, iTanniSu)
                            .複数名訪問看護加算_理学療法士等_単価 = iTanniSu
                        End If
                        .複数名訪問看護加算_理学療法士等_日数 += 1
                        b複数 = True
                    ElseIf m.複数名訪問看護加算 = "作" Then
                        ' The "作" role always uses the psychiatric occupational-therapist column,
                        ' whatever 療養費区分 says.
                        If .複数名訪問看護加算_精神_作業療法士_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算ＯＴ, sサービス名, iTanniSu)
                            .複数名訪問看護加算_精神_作業療法士_単価 = iTanniSu
                        End If
                        .複数名訪問看護加算_精神_作業療法士_日数 += 1
                        b複数 = True
                    ElseIf m._複数名訪問看護加算 = "准" Then
                        ' "准", and "補" further down, split on 療養費区分 in the same way as "正".
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .複数名訪問看護加算_精神_准看護師_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算准看, sサービス名, iTanniSu)
                                .複数名訪問看護加算_精神_准看護師_単価 = iTanniSu
                            End If
                            .複数名訪問看護加算_精神_准看護師_日数 += 1
                        Else
                            If .複数名訪問看護加算_准看護師_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算准看, sサービス名, iTanniSu)
                                .複数名訪問看護加算_准看護師_単価 = iTanniSu
                            End If
                            .複数名訪問看護加算_准看護師_日数 += 1
                        End If
                        b複数 = True
                    ElseIf m._複数名訪問看護加算 = "補" Then
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .複数名訪問看護加算_精神_看護補助者_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算補助者, sサービス名, iTanniSu)
                                .複数名訪問看護加算_精神_看護補助者_単価 = iTanniSu
                            End If
                            .複数名訪問看護加算_精神_看護補助者_日数 += 1
                        Else
                            If .複数名訪問看護加算_看護補助者_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算補助者, sサービス名, iTanniSu)
                                .複数名訪問看護加算_看護補助者_単価 = iTanniSu
                            End If
                            .複数名訪問看護加算_看護補助者_日数 += 1
                        End If
                        b複数 = True
                    ElseIf m._複数名訪問看護加算 = "精" Then
                        ' The "精" role always uses the psychiatric social-worker column. A role
                        ' letter not listed in this chain adds nothing and leaves b複数 False, so
                        ' the visit gets no ▽ mark.
                        If .複数名訪問看護加算_精神_精神保健福祉士_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算精神福祉士, sサービス名, iTanniSu)
                            .複数名訪問看護加算_精神_精神保健福祉士_単価 = iTanniSu
                        End If
                        .複数名訪問看護加算_精神_精神保健福祉士_日数 += 1
                        b複数 = True
                    End If

                    ' The night or early-morning add-on and the deep-night add-on are separate
                    ' tests. A visit flagged for both adds one day to each column, each priced
                    ' once per month.
                    If m._夜間早朝加算 Then
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .夜間早朝加算_精神_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_夜間早朝訪問看護加算, sサービス名, iTanniSu)
                                .夜間早朝加算_精神_単価 = iTanniSu
                            End If
                            .夜間早朝加算_精神_日数 += 1
                        Else
                            If .夜間早朝加算_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_夜間早朝訪問看護加算, sサービス名, iTanniSu)
                                .夜間早朝加算_単価 = iTanniSu
                            End If
                            .夜間早朝加算_日数 += 1
                        End If
                        b夜間加算 = True
                    End If
                    If m._深夜加算 Then
                        If InStr(m.療養費区分, "精神") > 0 Then
                            If .深夜加算_精神_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_深夜訪問看護加算, sサービス名, iTanniSu)
                                .深夜加算_精神_単価 = iTanniSu
                            End If
                            .深夜加算_精神_日数 += 1
                        Else
                            If .深夜加算_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_深夜訪問看護加算, sサービス名, iTanniSu)
                                .深夜加算_単価 = iTanniSu
                            End If
                            .深夜加算_日数 += 1
                        End If
                        b深夜加算 = True
                    End If

                    ' 延長時間加算 is a text count of extension units. CInt throws on non-numeric text.
                    If Not "" = m.延長時間加算 Then
                        If .延長時間加算_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_延長時間加算１, sサービス名, iTanniSu) '単価で
                            .延長時間加算_単価 = iTanniSu
                        End If
                        ' Units add up over the month, and the total is the unit price × the
                        ' summed units. For example, "2" on one visit and "1" on another give 3 ×
                        ' the price.
                        .延長時間加算_時間 += CInt(m.延長時間加算)
                    End If

                    ' A count of 1 marks the first visit of the month. Its price comes from the
                    ' code stored on the visit, and a later first-visit record overwrites it.
                    ' Counts above 1 are charged at the flat second-day price per visit.
                    If 1 = m._訪問看護管理療養費_回数 Then
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & m.管理療養費_月初日のサービスコードコード, sサービス名, iTanniSu)
                        .管理療養費初日_単価 = iTanniSu
                    ElseIf 1 < m._訪問看護管理療養費_回数 Then
                        If .管理療養費２日以降_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費２, sサービス名, iTanniSu)
                            .管理療養費２日以降_単価 = iTanniSu
                        End If
                        ' A count of 0 adds nothing to either column. Example: counts of 1, 2 and
                        ' 3 on three visits give the first-day price once, plus 日数 2 at the
                        ' second-day price.
                        .管理療養費２日以降_日数 += 1
                    End If

                    ' Type 2 uses the 対応体制 code and type 3 uses the 連絡体制 code. 請求金額 gains the
                    ' units on every flagged visit, while the amount field keeps only the last
                    ' one.
                    If 2 = m._２４時間体制加算_区分 Then
                        ' 体制加算_２４時間 stores the type as text, "2" or "3", taken from whichever
                        ' flagged visit came last in the loop.
                        .体制加算_２４時間 = CStr(m._２４時間体制加算_区分)
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_２４時間対応体制加算, sサービス名, iTanniSu)
                        .体制加算_２４時間_金額 = iTanniSu '//20170706累積（+=)ではなく最新値で上書き
                        .請求金額 += iTanniSu
                    ElseIf 3 = m._２４時間体制加算_区分 Then
                        ' Any other 24-hour type adds nothing and leaves the stored type and
                        ' amount as they were.
                        .体制加算_２４時間 = CStr(m._２４時間体制加算_区分)
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_２４時間連絡体制加算, sサービス名, iTanniSu)
                        .体制加算_２４時間_金額 = iTanniSu '//20170706累積（+=)ではなく最新値で上書き
                        .請求金額 += iTanniSu
                    End If

                    ' Type 2 uses the normal special-management code and type 3 uses the higher
                    ' one. As with the 24-hour add-on, the amount field is overwritten but 請求金額
                    ' adds on each flagged visit.
                    If 2 = m._特別管理加算_区分 Then
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_特別管理加算, sサービス名, iTanniSu)
                        .特別管理加算_金額 = iTanniSu  '//20170706累積（+=)ではなく最新値で上書き
                        .請求金額 += iTanniSu
                    ElseIf 3 = m._特別管理加算_区分 Then
                        ' Any 特別管理加算_区分 other than 2 or 3 adds nothing to 請求金額 and leaves the
                        ' amount field unchanged.
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_特別管理加算高, sサービス名, iTanniSu)
                        .特別管理加算_金額 = iTanniSu  '//20170706累積（+=)ではなく最新値で上書き
                        .請求金額 += iTanniSu
                    End If

                    ' Type 1 or less gives iRepeat ≤ 0 and skips this block, so the 特別管理指導 check
                    ' inside it also needs a 退院時共同指導 type of at least 2.
                    Dim iRepeat As Integer = m._退院時共同指導加算_区分 - 1
                    If 0 < iRepeat Then
                        ' Price and days are recorded only while the price is still 0. In this
                        ' pass only the first flagged visit of the month counts.
                        If 2 = m._退院時共同指導加算_区分 Then
                            ' Example: a type-2 visit sets the price to the code-1 units and 日数 to
                            ' 1. A later type-2 or type-3 visit finds the price nonzero and
                            ' changes nothing here.
                            If .退院時共同指導加算_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算１, sサービス名, iTanniSu)
                                .退院時共同指導加算_単価 = iTanniSu
                                .退院時共同指導加算_日数 += 1
                            End If
                        ElseIf 3 = m._退院時共同指導加算_区分 Then
                            ' Type 3 also records only while the price is still 0. A month whose
                            ' first flagged visit was type 2 therefore keeps the type-2 price and
                            ' a count of 1, even if a type-3 visit follows.
                            If .退院時共同指導加算_単価 = 0 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算２, sサービス名, iTanniSu)
                                ' Type 3 splits the code-2 units over two days. Example: 1001 / 2
                                ' = 500.5, CInt gives 500, so the total is 500 × 2 = 1000.
                                .退院時共同指導加算_単価 = CInt(iTanniSu / iRepeat)
                                .退院時共同指導加算_日数 += 2
                            End If
                        End If

                        ' The day count is set, not added: 1 for type 2 and 2 for type 3. The
                        ' price is reloaded on every flagged visit.
                        If 1 < m._特別管理指導加算_区分 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_特別管理指導加算１, sサービス名, iTanniSu)
                            .特別管理指導加算_単価 = iTanniSu
                            If 2 = m._退院時共同指導加算_区分 Then
                                .特別管理指導加算_日数 = 1
                            ElseIf 3 = m._退院時共同指導加算_区分 Then
                                .特別管理指導加算_日数 = 2
                            End If
                        End If
                    End If

                    ' Discharge support and home-care coordination go straight into 請求金額, like the
                    ' items at the top of the Select. The amount field shows the last visit's
                    ' units.
                    If m._退院支援指導加算 Then
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_退院支援指導加算, sサービス名, iTanniSu)
                        .退院支援指導加算_金額 = iTanniSu
                        .請求金額 += iTanniSu
                    End If
                    If m._在宅患者連携指導加算 Then
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_在宅患者連携指導加算, sサービス名, iTanniSu)
                        .在宅患者連携指導加算_金額 = iTanniSu
                        .請求金額 += iTanniSu
                    End If

                    ' The emergency conference add-on is priced once per month and counts one day
                    ' per flagged visit. It has no psychiatric column and sets no day mark.
                    If m._在宅患者緊急時カンファレンス加算 Then
                        If .在宅患者緊急時等カンファレンス加算_単価 = 0 Then
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_在宅患者緊急時カンファレンス加算, sサービス名, iTanniSu)
                            .在宅患者緊急時等カンファレンス加算_単価 = iTanniSu
                        End If
                        .在宅患者緊急時等カンファレンス加算_日数 += 1
                    End If

                    ' 3 or more and exactly 2 go to separate helper objects, each given its own
                    ' literal code. The marks below are driven by the flag passed here.
                    If 3 <= m._精神科複数回訪問加算_回数 Then
                        ' The helper keeps its own price and total, and the totals block adds that
                        ' total to 請求金額. This pass writes no 単価 or 日数 field for it, and the 3-plus
                        ' and 2-visit helpers are given different literal codes.
                        .精神科複数回訪問加算３回以上.calculate加算単位(m, "A672", sサービス名, iTanniSu, b精神科３回以上)
                    ElseIf 2 = m._精神科複数回訪問加算_回数 Then
                        .精神科複数回訪問加算２回.calculate加算単位(m, "A671", sサービス名, iTanniSu, b精神科２回)
                    End If

                    If m.精神科重症患者早期集中支援管理連携加算 Then
                        ' The code is a literal here. Its amount also goes straight into 請求金額.
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13B601", sサービス名, iTanniSu)
                        ' The amount field keeps the last flagged visit's units, while 請求金額 gains
                        ' the units on every flagged visit.
                        .精神科重症患者早期集中支援管理連携加算.金額 = iTanniSu
                        .請求金額 += iTanniSu
                    End If

                    '公費のみの場合、公費の当月期間外は訪問日の記号を付けない
                    If jobRiyosya.医療_月内_保険開始日DD = 0 Then
                        ' Public-only case: a visit outside the fund month window given by
                        ' jobRiyosya gets no day mark and no 実日数 count. Its money has already been
                        ' added above. The window above spans all funds, so this test can be
                        ' narrower.
                        If jobRiyosya.医療_公費_当月開始日 > fc.d日付関係.西暦YMD_Date(m.サービス開始日時) OrElse jobRiyosya.医療_公費_当月終了日 < fc.d日付関係.西暦YMD_Date(m.サービス終了日時) Then
                            Continue For  'その期間内でない
                        End If
                    End If
                    ' Day of the month. It indexes the day-mark arrays.
                    Dim tmpYMD As Integer
                    ' The mark arrays are indexed by the start day, so a visit that runs past
                    ' midnight is marked on the day it began.
                    tmpYMD = fc.d日付関係.西暦D_Int(m.サービス開始日時)

                    ' Inside a special instruction period, the basic visit is marked △ in 訪問日_特別
                    ' instead of ○ in 訪問日_実施日.
                    If .is特別指示書期間内(m.サービス開始日時) Then
                        ' bTokusetsu is set for any passing visit on a special-instruction day,
                        ' with or without a basic fee, because the ▲ test below also reads it.
                        bTokusetsu = True
                    End If

                    ' Only visits that charged a basic fee count as a visit day and get ○ or △. An
                    ' add-on-only visit gets only its own marks.
                    If bKihon Then
                        ' countJissu receives the visit itself. The day count is worked out by the
                        ' counter from the collected visits after the loop, not counted in this
                        ' method.
                        countJissu.add(m) '実日数を集計するためにリスト化

                        If bTokusetsu Then
                            .訪問日_特別(tmpYMD) = "△"
                        Else
                            .訪問日_実施日(tmpYMD) = "○"
                        End If
                    End If
                    ' Both the 難病 2-visit case and the psychiatric 2-visit case use ◎ in the same
                    ' array.
                    If bTokusetsu2Kaime Or b精神科２回 Then
                        .訪問日_２回(tmpYMD) = "◎"
                    End If
                    If b特別複数_時刻違い3回目 Or b精神科３回以上 Then
                        .訪問日_３回(tmpYMD) = "◇"
                    End If
                    If b長時間 Then
                        .訪問日_長時間(tmpYMD) = "□"
                    End If
                    If b複数 Then
                        .訪問日_複数名(tmpYMD) = "▽"
                    End If

                    ' ▲ is set on top of △ when a special-instruction day also has a second or
                    ' third visit.
                    If bTokusetsu And (bTokusetsu2Kaime Or b特別複数_時刻違い3回目 Or b精神科２回 Or b精神科３回以上) Then
                        .訪問日_特別複数回(tmpYMD) = "▲"
                    End If

                    If bKinnkyu Then
                        ' × is set whether or not the visit charged a basic fee, because this test
                        ' sits outside the bKihon block. The same holds for ◎, ◇, □ and ▽.
                        .訪問日_緊急訪問(tmpYMD) = "×"
                    End If

                    ' m's default member, indexed by the service code, decides this mark. It
                    ' shares the ◎ symbol with the 2-visit mark but uses a separate array.
                    If m(sサービスコード) Then
                        .訪問日_精神30分未満(tmpYMD) = "◎"
                    End If

                End If

            Next 'm As c医療_月間DB_データ

            '保険制度分のbasic計算 end
            '-------------------------------------------------------------------------

            .実日数_保険 = countJissu.calculate実日数

            '-------------------------------------------------------
            '★合計の方は、保険、公費　関係なく、
            '--------------------------------------------
            '基本療養費Ⅰ

            .基本療養費Ⅰ_看護師等３日まで_合計 = .基本療養費Ⅰ_看護師等３日まで_単価 * .基本療養費Ⅰ_看護師等３日まで_日数
            ' Each 合計 is the month's single unit price × its day count. Example: 5550 × 4 = 22200.
            ' A code never used has price and days of 0 and adds 0.
            .基本療養費Ⅰ_看護師等４日以降_合計 = .基本療養費Ⅰ_看護師等４日以降_単価 * .基本療養費Ⅰ_看護師等４日以降_日数

            .基本療養費Ⅰ_理学療法士等３日まで_合計 = .基本療養費Ⅰ_理学療法士等３日まで_単価 * .基本療養費Ⅰ_理学療法士等３日まで_日数
            .基本療養費Ⅰ_理学療法士等４日以降_合計 = .基本療養費Ⅰ_理学療法士等４日以降_単価 * .基本療養費Ⅰ_理学療法士等４日以降_日数

            .基本療養費Ⅰ_准看護師３日まで_合計 = .基本療養費Ⅰ_准看護師３日まで_単価 * .基本療養費Ⅰ_准看護師３日まで_日数
            .基本療養費Ⅰ_准看護師４日以降_合計 = .基本療養費Ⅰ_准看護師４日以降_単価 * .基本療養費Ⅰ_准看護師４日以降_日数

            ' For the two specialist codes the insurance pass counts at most one day, so each
            ' total equals that single visit's price.
            .基本療養費Ⅰ_がん緩和ケア専門看護師_合計 = .基本療養費Ⅰ_がん緩和ケア専門看護師_単価 * .基本療養費Ⅰ_がん緩和ケア専門看護師_日数
            .基本療養費Ⅰ_褥瘡ケア専門看護師_合計 = .基本療養費Ⅰ_褥瘡ケア専門看護師_単価 * .基本療養費Ⅰ_褥瘡ケア専門看護師_日数

            '--------------------------------------------
            '基本療養費Ⅱ

            .基本療養費Ⅱ_看護師等３日まで_合計 = .基本療養費Ⅱ_看護師等３日まで_単価 * .基本療養費Ⅱ_看護師等３日まで_日数
            .基本療養費Ⅱ_看護師等４日以降_合計 = .基本療養費Ⅱ_看護師等４日以降_単価 * .基本療養費Ⅱ_看護師等４日以降_日数

            .基本療養費Ⅱ_理学療法士等３日まで_合計 = .基本療養費Ⅱ_理学療法士等３日まで_単価 * .基本療養費Ⅱ_理学療法士等３日まで_日数
            .基本療養費Ⅱ_理学療法士等４日以降_合計 = .基本療養費Ⅱ_理学療法士等４日以降_単価 * .基本療養費Ⅱ_理学療法士等４日以降_日数

            .基本療養費Ⅱ_准看護師３日まで_合計 = .基本療養費Ⅱ_准看護師３日まで_単価 * .基本療養費Ⅱ_准看護師３日まで_日数
            .基本療養費Ⅱ_准看護師４日以降_合計 = .基本療養費Ⅱ_准看護師４日以降_単価 * .基本療養費Ⅱ_准看護師４日以降_日数

            ' The Ⅱ specialist totals likewise come from at most one counted visit.
            .基本療養費Ⅱ_がん緩和ケア専門看護師_合計 = .基本療養費Ⅱ_がん緩和ケア専門看護師_単価 * .基本療養費Ⅱ_がん緩和ケア専門看護師_日数
            .基本療養費Ⅱ_褥瘡ケア専門看護師_合計 = .基本療養費Ⅱ_褥瘡ケア専門看護師_単価 * .基本療養費Ⅱ_褥瘡ケア専門看護師_日数

            '--------------------------------------------
            '基本療養費Ⅲ

            .基本療養費Ⅲ_看護師等_合計 = .基本療養費Ⅲ_看護師等_単価 * .基本療養費Ⅲ_看護師等_日数

            .基本療養費Ⅲ_理学療法士等_合計 = .基本療養費Ⅲ_理学療法士等_単価 * .基本療養費Ⅲ_理学療法士等_日数

            '--------------------------------------------
            '精神基本療養費Ⅰ
            .精神基本療養費Ⅰ_看護師等３日まで_30分未満_合計 = .精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価 * .精神基本療養費Ⅰ_看護師等３日まで_30分未満_日数
            .精神基本療養費Ⅰ_看護師等３日まで_30分以上_合計 = .精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価 * .精神基本療養費Ⅰ_看護師等３日まで_30分以上_日数

            .精神基本療養費Ⅰ_看護師等４日以降_30分未満_合計 = .精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価 * .精神基本療養費Ⅰ_看護師等４日以降_30分未満_日数
            .精神基本療養費Ⅰ_看護師等４日以降_30分以上_合計 = .精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価 * .精神基本療養費Ⅰ_看護師等４日以降_30分以上_日数

            .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_合計 = .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_単価 * .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_日数
            .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_合計 = .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_単価 * .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_日数

            .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_合計 = .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_単価 * .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_日数
            .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_合計 = .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_単価 * .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_日数

            .精神基本療養費Ⅰ_准看護師３日まで_30分未満_合計 = .精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価 * .精神基本療養費Ⅰ_准看護師３日まで_30分未満_日数
            .精神基本療養費Ⅰ_准看護師３日まで_30分以上_合計 = .精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価 * .精神基本療養費Ⅰ_准看護師３日まで_30分以上_日数

            .精神基本療養費Ⅰ_准看護師４日以降_30分未満_合計 = .精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価 * .精神基本療養費Ⅰ_准看護師４日以降_30分未満_日数
            .精神基本療養費Ⅰ_准看護師４日以降_30分以上_合計 = .精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価 * .精神基本療養費Ⅰ_准看護師４日以降_30分以上_日数

            '--------------------------------------------
            '精神基本療養費Ⅱ

            .精神基本療養費Ⅱ_看護師等_合計 = .精神基本療養費Ⅱ_看護師等_単価 * .精神基本療養費Ⅱ_看護師等_日数
            .精神基本療養費Ⅱ_作業療法士_合計 = .精神基本療養費Ⅱ_作業療法士_単価 * .精神基本療養費Ⅱ_作業療法士_日数

            '--------------------------------------------
            '精神基本療養費Ⅲ
            .精神基本療養費Ⅲ_看護師等３日まで_30分未満_合計 = .精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価 * .精神基本療養費Ⅲ_看護師等３日まで_30分未満_日数
            .精神基本療養費Ⅲ_看護師等３日まで_30分以上_合計 = .精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価 * .精神基本療養費Ⅲ_看護師等３日まで_30分以上_日数

            .精神基本療養費Ⅲ_看護師等４日以降_30分未満_合計 = .精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価 * .精神基本療養費Ⅲ_看護師等４日以降_30分未満_日数
            .精神基本療養費Ⅲ_看護師等４日以降_30分以上_合計 = .精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価 * .精神基本療養費Ⅲ_看護師等４日以降_30分以上_日数

            .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_合計 = .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_単価 * .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_日数
            .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_合計 = .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_単価 * .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_日数

            .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_合計 = .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_単価 * .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_日数
            .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_合計 = .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_単価 * .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_日数

            .精神基本療養費Ⅲ_准看護師３日まで_30分未満_合計 = .精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価 * .精神基本療養費Ⅲ_准看護師３日まで_30分未満_日数
            .精神基本療養費Ⅲ_准看護師３日まで_30分以上_合計 = .精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価 * .精神基本療養費Ⅲ_准看護師３日まで_30分以上_日数

            .精神基本療養費Ⅲ_准看護師４日以降_30分未満_合計 = .精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価 * .精神基本療養費Ⅲ_准看護師４日以降_30分未満_日数
            .精神基本療養費Ⅲ_准看護師４日以降_30分以上_合計 = .精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価 * .精神基本療養費Ⅲ_准看護師４日以降_30分以上_日数

            '--------------------------------------------
            '精神基本療養費Ⅳ
            .精神基本療養費Ⅳ_看護師等_合計 = .精神基本療養費Ⅳ_看護師等_単価 * .精神基本療養費Ⅳ_看護師等_日数

            .精神基本療養費Ⅳ_作業療法士_合計 = .精神基本療養費Ⅳ_作業療法士_単価 * .精神基本療養費Ⅳ_作業療法士_日数

            '--------------------------------------------
            '難病等複数回訪問加算
            .難病等複数回訪問加算２回_合計 = .難病等複数回訪問加算２回_単価 * .難病等複数回訪問加算２回_日数
            ' The 2-visit and 3-plus columns are priced separately, so a month with both kinds of
            ' day produces two separate totals.
            .難病等複数回訪問加算３回以上_合計 = .難病等複数回訪問加算３回以上_単価 * .難病等複数回訪問加算３回以上_日数

            '--------------------------------------------
            '緊急訪問看護加算
            .緊急訪問看護加算_合計 = .緊急訪問看護加算_単価 * .緊急訪問看護加算_日数
            ' Psychiatric add-on columns are totalled apart from the general ones, and both then
            ' go into 請求金額.
            .緊急訪問看護加算_精神_合計 = .緊急訪問看護加算_精神_単価 * .緊急訪問看護加算_精神_日数

            '--------------------------------------------
            '長時間訪問看護加算
            .長時間訪問看護加算_合計 = .長時間訪問看護加算_単価 * .長時間訪問看護加算_日数
            .長時間訪問看護加算_精神_合計 = .長時間訪問看護加算_精神_単価 * .長時間訪問看護加算_精神_日数

            .乳幼児加算_合計 = .乳幼児加算_単価 * .乳幼児加算_日数
            .幼児加算_合計 = .幼児加算_単価 * .幼児加算_日数

            '--------------------------------------------
            '複数名訪問看護加算
            .複数名訪問看護加算_看護師等_合計 = .複数名訪問看護加算_看護師等_単価 * .複数名訪問看護加算_看護師等_日数
            .複数名訪問看護加算_理学療法士等_合計 = .複数名訪問看護加算_理学療法士等_単価 * .複数名訪問看護加算_理学療法士等_日数
            .複数名訪問看護加算_准看護師_合計 = .複数名訪問看護加算_准看護師_単価 * .複数名訪問看護加算_准看護師_日数
            .複数名訪問看護加算_看護補助者_合計 = .複数名訪問看護加算_看護補助者_単価 * .複数名訪問看護加算_看護補助者_日数

            .複数名訪問看護加算_精神_看護師等_合計 = .複数名訪問看護加算_精神_看護師等_単価 * .複数名訪問看護加算_精神_看護師等_日数
            .複数名訪問看護加算_精神_作業療法士_合計 = .複数名訪問看護加算_精神_作業療法士_単価 * .複数名訪問看護加算_精神_作業療法士_日数
            .複数名訪問看護加算_精神_准看護師_合計 = .複数名訪問看護加算_精神_准看護師_単価 * .複数名訪問看護加算_精神_准看護師_日数
            .複数名訪問看護加算_精神_看護補助者_合計 = .複数名訪問看護加算_精神_看護補助者_単価 * .複数名訪問看護加算_精神_看護補助者_日数
            .複数名訪問看護加算_精神_精神保健福祉士_合計 = .複数名訪問看護加算_精神_精神保健福祉士_単価 * .複数名訪問看護加算_精神_精神保健福祉士_日数

            '--------------------------------------------
            '夜間早朝訪問看護加算
            .夜間早朝加算_合計 = .夜間早朝加算_単価 * .夜間早朝加算_日数
            .夜間早朝加算_精神_合計 = .夜間早朝加算_精神_単価 * .夜間早朝加算_精神_日数
            '深夜訪問看護加算
            .深夜加算_合計 = .深夜加算_単価 * .深夜加算_日数
            .深夜加算_精神_合計 = .深夜加算_精神_単価 * .深夜加算_精神_日数

            '延長時間加算
            .延長時間加算_合計 = .延長時間加算_単価 * .延長時間加算_時間

            '管理療養費
            .管理療養費_合計 = .管理療養費初日_単価 + .管理療養費２日以降_単価 * .管理療養費２日以降_日数

            '退院時共同指導加算
            .退院時共同指導加算_合計 = .退院時共同指導加算_単価 * .退院時共同指導加算_日数

            '特別管理指導加算
            .特別管理指導加算_合計 = .特別管理指導加算_単価 * .特別管理指導加算_日数

            '在宅患者緊急時等カンファレンス加算
            .在宅患者緊急時等カンファレンス加算_合計 = .在宅患者緊急時等カンファレンス加算_単価 * .在宅患者緊急時等カンファレンス加算_日数

            '--------------------------------------------
            '合計金額まで計算
            .請求金額 += .基本療養費Ⅰ_看護師等３日まで_合計
            ' 請求金額 already holds the items added directly inside the loop. These lines add onto it
            ' and must not reset it.
            .請求金額 += .基本療養費Ⅰ_看護師等４日以降_合計
            .請求金額 += .基本療養費Ⅰ_理学療法士等３日まで_合計
            .請求金額 += .基本療養費Ⅰ_理学療法士等４日以降_合計
            .請求金額 += .基本療養費Ⅰ_准看護師３日まで_合計
            .請求金額 += .基本療養費Ⅰ_准看護師４日以降_合計
            .請求金額 += .基本療養費Ⅰ_がん緩和ケア専門看護師_合計
            .請求金額 += .基本療養費Ⅰ_褥瘡ケア専門看護師_合計

            .請求金額 += .基本療養費Ⅱ_看護師等３日まで_合計
            .請求金額 += .基本療養費Ⅱ_看護師等４日以降_合計
            .請求金額 += .基本療養費Ⅱ_理学療法士等３日まで_合計
            .請求金額 += .基本療養費Ⅱ_理学療法士等４日以降_合計
            .請求金額 += .基本療養費Ⅱ_准看護師３日まで_合計
            .請求金額 += .基本療養費Ⅱ_准看護師４日以降_合計
            .請求金額 += .基本療養費Ⅱ_がん緩和ケア専門看護師_合計
            .請求金額 += .基本療養費Ⅱ_褥瘡ケア専門看護師_合計

            .請求金額 += .基本療養費Ⅲ_看護師等_合計
            .請求金額 += .基本療養費Ⅲ_理学療法士等_合計

            .請求金額 += .精神基本療養費Ⅰ_看護師等３日まで_30分未満_合計
            .請求金額 += .精神基本療養費Ⅰ_看護師等３日まで_30分以上_合計
            .請求金額 += .精神基本療養費Ⅰ_看護師等４日以降_30分未満_合計
            .請求金額 += .精神基本療養費Ⅰ_看護師等４日以降_30分以上_合計
            .請求金額 += .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_合計
            .請求金額 += .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_合計
            .請求金額 += .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_合計
            .請求金額 += .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_合計
            .請求金額 += .精神基本療養費Ⅰ_准看護師３日まで_30分未満_合計
            .請求金額 += .精神基本療養費Ⅰ_准看護師３日まで_30分以上_合計
            .請求金額 += .精神基本療養費Ⅰ_准看護師４日以降_30分未満_合計
            .請求金額 += .精神基本療養費Ⅰ_准看護師４日以降_30分以上_合計

            .請求金額 += .精神基本療養費Ⅱ_看護師等_合計
            .請求金額 += .精神基本療養費Ⅱ_作業療法士_合計

            .請求金額 += .精神基本療養費Ⅲ_看護師等３日まで_30分未満_合計
            .請求金額 += .精神基本療養費Ⅲ_看護師等３日まで_30分以上_合計
            .請求金額 += .精神基本療養費Ⅲ_看護師等４日以降_30分未満_合計
            .請求金額 += .精神基本療養費Ⅲ_看護師等４日以降_30分以上_合計
            .請求金額 += .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_合計
            .請求金額 += .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_合計
            .請求金額 += .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_合計
            .請求金額 += .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_合計
            .請求金額 += .精神基本療養費Ⅲ_准看護師３日まで_30分未満_合計
            .請求金額 += .精神基本療養費Ⅲ_准看護師３日まで_30分以上_合計
            .請求金額 += .精神基本療養費Ⅲ_准看護師４日以降_30分未満_合計
            .請求金額 += .精神基本療養費Ⅲ_准看護師４日以降_30分以上_合計

            .請求金額 += .精神基本療養費Ⅳ_看護師等_合計
            .請求金額 += .精神基本療養費Ⅳ_作業療法士_合計

            ' Add-on totals are added after the basic fees. Only the items added directly inside
            ' the loop bypass these 合計 fields, and those items are already in 請求金額.
            .請求金額 += .難病等複数回訪問加算２回_合計
            .請求金額 += .難病等複数回訪問加算３回以上_合計

            .請求金額 += .緊急訪問看護加算_合計
            .請求金額 += .緊急訪問看護加算_精神_合計

            .請求金額 += .長時間訪問看護加算_合計
            .請求金額 += .長時間訪問看護加算_精神_合計

            .請求金額 += .乳幼児加算_合計
            .請求金額 += .幼児加算_合計

            .請求金額 += .複数名訪問看護加算_看護師等_合計
            .請求金額 += .複数名訪問看護加算_理学療法士等_合計
            .請求金額 += .複数名訪問看護加算_准看護師_合計
            .請求金額 += .複数名訪問看護加算_看護補助者_合計

            .請求金額 += .複数名訪問看護加算_精神_看護師等_合計
            .請求金額 += .複数名訪問看護加算_精神_作業療法士_合計
            .請求金額 += .複数名訪問看護加算_精神_准看護師_合計
            .請求金額 += .複数名訪問看護加算_精神_看護補助者_合計
            .請求金額 += .複数名訪問看護加算_精神_精神保健福祉士_合計

            .請求金額 += .夜間早朝加算_合計
            .請求金額 += .夜間早朝加算_精神_合計
            .請求金額 += .深夜加算_合計
            .請求金額 += .深夜加算_精神_合計

            ' Extension total = unit price × summed units (see the loop).
            .請求金額 += .延長時間加算_合計

            ' 管理療養費_合計 = first-day price once + second-day price × days. Example: 100 + 30 × 4 =
            ' 220.
            .請求金額 += .管理療養費_合計

            ' Because the loop records only the first flagged visit, this total covers that one
            ' visit's type: price × 1 for type 2, or half the code-2 units × 2 for type 3.
            .請求金額 += .退院時共同指導加算_合計

            ' The last reloaded price is multiplied by a day count of 1 or 2 that was set, not
            ' summed, so repeated qualifying visits do not raise this total.
            .請求金額 += .特別管理指導加算_合計

            .請求金額 += .在宅患者緊急時等カンファレンス加算_合計

            ' The helper objects keep their own totals. They are added here, together with the
            ' per-code sums.
            .請求金額 += .基本Ⅱ_精神Ⅲ_同一日に３人以上.合計
            .請求金額 += .精神科複数回訪問加算２回.合計
            .請求金額 += .精神科複数回訪問加算３回以上.合計

            '-------------------------------------------------------
            '保険の給付割合による負担額を計算
            If q保険.FK_利用者 Is Nothing Then
                '保険は使わない場合
                .実日数_保険 = 0
            Else
                ' With insurance, the whole month's claim is the insurance claim. Without it,
                ' 請求金額_保険 stays 0 and 実日数_保険 is forced to 0.
                .請求金額_保険 = .請求金額 '2012.02.07
            End If

            ' InStr looks for 保険種類 inside the text "社保", not the other way round. "社保" matches and
            ' "国保" does not.
            If InStr("社保", .保険種類) > 0 Then
                ' The first two digits of the insurer number choose the rule. Only "02" and "31"
                ' to "34" are handled here.
                Select Case Mid(.保険者番号, 1, 2)
                    ' The three texts must match exactly, including the number prefix. Any other
                    ' 職務上の理由 leaves the rate copied from q保険 unchanged.
                    Case "02" '後期高齢者
                        Select Case .職務上の理由
                            Case "1.職上", "2.下３", "3.通災"
                                ' 給付割合 10 makes the co-pay below 0: 請求 − 請求 × 10 / 10.
                                .給付割合 = 10
                        End Select
                    ' Here only "2.下３" raises the rate. "1.職上" and "3.通災" keep the insurance rate.
                    Case "31", "32", "33", "34" '国民健康保険組合
                        Select Case .職務上の理由
                            Case "2.下３"
                                .給付割合 = 10
                        End Select
                    Case Else
                End Select
            End If
            ' Full reduction counts as full coverage. It runs after the 社保 rules, so it applies
            ' whatever they set.
            If "割" = .負担金額_減額_単位 AndAlso 10 = .負担金額_減額_値 Then
                .給付割合 = 10 '全額負担
                ' With the list set to Nothing, the whole fund section below is skipped. The fund
                ' numbers stay blank and only the insurance figures remain.
                q公費List = Nothing '2013.03.05追加
                ' Overrides the scheme count passed earlier.
                .単独併用 = "1 単独" '2013.03.05追加
            End If

            ' The insurer share is truncated by Fix, so the fraction falls on the co-pay. Example:
            ' 8555 × 7 / 10 = 5988.5, Fix gives 5988, co-pay 8555 − 5988 = 2567.
            .負担金額_保険 = .請求金額_保険 - CInt(Fix(.請求金額_保険 * .給付割合 / 10))

            ' Fund section. It runs once per fund, stops after the second, and settles how the two
            ' overlap.
            If Not q公費List Is Nothing Then

                ' b重複時期有り becomes True during fund 2's pass when fund 2's in-month range touches
                ' fund 1's validity, and it stays False with a single fund. The steps after the
                ' loop use it to choose between the plain sum of the two fund claims and the
                ' overlap amount.
                Dim b重複時期有り As Boolean = False
                ' 請求金額_重複時期有の公費 starts at fund 1's total the first time a fund-2 visit falls
                ' outside fund 1, then grows by those visits' units. 金額_重複分のみ_公費 sums the units of
                ' fund-2 visits inside fund 1's range.
                .請求金額_重複時期有の公費 = 0
                .金額_重複分のみ_公費 = 0
                ' Each fund has its own day counter, kept apart from the insurance counter.
                Dim countJissu1 As New c医療請求_実日数Counter(c医療請求_実日数Counter.Debug用_識別.公費１)
                Dim countJissu2 As New c医療請求_実日数Counter(c医療請求_実日数Counter.Debug用_識別.公費２)

                ' These stay Date.MinValue during fund 1's pass. They receive fund 1's full
                ' validity at the end of that pass, so fund 2's overlap tests compare against fund
                ' 1.
                Dim d公費１_有効期間_開始 As Date
                Dim d公費１_有効期間_終了 As Date

                ' 1 during the first fund's pass and 2 during the second. Later entries are never
                ' reached because of the Exit For after the second.
                Dim i公費 As Integer = 0
                ' The list order decides which record becomes 公費１ and which becomes 公費２, because
                ' fund slots and fields follow i公費. Nothing here sorts by 制度 or by priority.
                For Each k公費 As cデータ_利用者_医療保険_公費 In q公費List
                    ' Per-fund tallies, fresh for each fund. They follow the same
                    ' first-visit-sets-price and 150 percent special-area rules as the insurance
                    ' pass.
                    Dim tⅠ看護師等３_単価 As Integer = 0, tⅠ看護師等３_日数 As Integer = 0
                    ' These Dims run at the start of every fund's pass, so fund 2 begins with all
                    ' prices and counts at 0 and shares none of fund 1's tallies.
                    Dim tⅠ看護師等４_単価 As Integer = 0, tⅠ看護師等４_日数 As Integer = 0
                    Dim tⅠ理学療法士等３_単価 As Integer = 0, tⅠ理学療法士等３_日数 As Integer = 0
                    Dim tⅠ理学療法士等４_単価 As Integer = 0, tⅠ理学療法士等４_日数 As Integer = 0
                    Dim tⅠ准看護師３_単価 As Integer = 0, tⅠ准看護師３_日数 As Integer = 0
                    Dim tⅠ准看護師４_単価 As Integer = 0, tⅠ准看護師４_日数 As Integer = 0
                    Dim tⅠがん_単価 As Integer = 0, tⅠがん_日数 As Integer = 0
                    Dim tⅠ褥瘡_単価 As Integer = 0, tⅠ褥瘡_日数 As Integer = 0

                    Dim tⅡ看護師等３_単価 As Integer = 0, tⅡ看護師等３_日数 As Integer = 0
                    Dim tⅡ看護師等４_単価 As Integer = 0, tⅡ看護師等４_日数 As Integer = 0
                    Dim tⅡ理学療法士等３_単価 As Integer = 0, tⅡ理学療法士等３_日数 As Integer = 0
                    Dim tⅡ理学療法士等４_単価 As Integer = 0, tⅡ理学療法士等４_日数 As Integer = 0
                    Dim tⅡ准看護師３_単価 As Integer = 0, tⅡ准看護師３_日数 As Integer = 0
                    Dim tⅡ准看護師４_単価 As Integer = 0, tⅡ准看護師４_日数 As Integer = 0
                    Dim tⅡがん_単価 As Integer = 0, tⅡがん_日数 As Integer = 0
                    Dim tⅡ褥瘡_単価 As Integer = 0, tⅡ褥瘡_日数 As Integer = 0

                    Dim tⅢ看護師等_単価 As Integer = 0, tⅢ看護師等_日数 As Integer = 0
                    Dim tⅢ理学療法士等_単価 As Integer = 0, tⅢ理学療法士等_日数 As Integer = 0

                    Dim t精Ⅰ看護師等３未満_単価 As Integer = 0, t精Ⅰ看護師等３未満_日数 As Integer = 0
                    Dim t精Ⅰ看護師等３以上_単価 As Integer = 0, t精Ⅰ看護師等３以上_日数 As Integer = 0
                    Dim t精Ⅰ看護師等４未満_単価 As Integer = 0, t精Ⅰ看護師等４未満_日数 As Integer = 0
                    Dim t精Ⅰ看護師等４以上_単価 As Integer = 0, t精Ⅰ看護師等４以上_日数 As Integer = 0
                    Dim t精Ⅰ作業療法士３未満_単価 As Integer = 0, t精Ⅰ作業療法士３未満_日数 As Integer = 0
                    Dim t精Ⅰ作業療法士３以上_単価 As Integer = 0, t精Ⅰ作業療法士３以上_日数 As Integer = 0
                    Dim t精Ⅰ作業療法士４未満_単価 As Integer = 0, t精Ⅰ作業療法士４未満_日数 As Integer = 0
                    Dim t精Ⅰ作業療法士４以上_単価 As Integer = 0, t精Ⅰ作業療法士４以上_日数 As Integer = 0
                    Dim t精Ⅰ准看護師３未満_単価 As Integer = 0, t精Ⅰ准看護師３未満_日数 As Integer = 0
                    Dim t精Ⅰ准看護師３以上_単価 As Integer = 0, t精Ⅰ准看護師３以上_日数 As Integer = 0
                    Dim t精Ⅰ准看護師４未満_単価 As Integer = 0, t精Ⅰ准看護師４未満_日数 As Integer = 0
                    Dim t精Ⅰ准看護師４以上_単価 As Integer = 0, t精Ⅰ准看護師４以上_日数 As Integer = 0

                    Dim t精Ⅱ看護師等_単価 As Integer = 0, t精Ⅱ看護師等_日数 As Integer = 0
                    Dim t精Ⅱ作業療法士_単価 As Integer = 0, t精Ⅱ作業療法士_日数 As Integer = 0

                    Dim t精Ⅲ看護師等３未満_単価 As Integer = 0, t精Ⅲ看護師等３未満_日数 As Integer = 0
                    Dim t精Ⅲ看護師等３以上_単価 As Integer = 0, t精Ⅲ看護師等３以上_日数 As Integer = 0
                    Dim t精Ⅲ看護師等４未満_単価 As Integer = 0, t精Ⅲ看護師等４未満_日数 As Integer = 0
                    Dim t精Ⅲ看護師等４以上_単価 As Integer = 0, t精Ⅲ看護師等４以上_日数 As Integer = 0
                    Dim t精Ⅲ作業療法士３未満_単価 As Integer = 0, t精Ⅲ作業療法士３未満_日数 As Integer = 0
                    Dim t精Ⅲ作業療法士３以上_単価 As Integer = 0, t精Ⅲ作業療法士３以上_日数 As Integer = 0
                    Dim t精Ⅲ作業療法士４未満_単価 As Integer = 0, t精Ⅲ作業療法士４未満_日数 As Integer = 0
                    Dim t精Ⅲ作業療法士４以上_単価 As Integer = 0, t精Ⅲ作業療法士４以上_日数 As Integer = 0
                    Dim t精Ⅲ准看護師３未満_単価 As Integer = 0, t精Ⅲ准看護師３未満_日数 As Integer = 0
                    Dim t精Ⅲ准看護師３以上_単価 As Integer = 0, t精Ⅲ准看護師３以上_日数 As Integer = 0
                    Dim t精Ⅲ准看護師４未満_単価 As Integer = 0, t精Ⅲ准看護師４未満_日数 As Integer = 0
                    Dim t精Ⅲ准看護師４以上_単価 As Integer = 0, t精Ⅲ准看護師４以上_日数 As Integer = 0

                    Dim t精Ⅳ看護師等_単価 As Integer = 0, t精Ⅳ看護師等_日数 As Integer = 0
                    Dim t精Ⅳ作業療法士_単価 As Integer = 0, t精Ⅳ作業療法士_日数 As Integer = 0

                    ' The add-on tallies use the same pattern of a price read once and a count
                    ' raised per visit, scoped to this fund's pass.
                    Dim t難病２回_単価 As Integer = 0, t難病２回_日数 As Integer = 0
                    Dim t難病３回以上_単価 As Integer = 0, t難病３回以上_日数 As Integer = 0

                    Dim t緊急_単価 As Integer = 0, t緊急_日数 As Integer = 0
                    Dim t緊急精神_単価 As Integer = 0, t緊急精神_日数 As Integer = 0

                    Dim t長時間_単価 As Integer = 0, t長時間_日数 As Integer = 0
                    Dim t長時間精神_単価 As Integer = 0, t長時間精神_日数 As Integer = 0

                    Dim t乳幼児_単価 As Integer = 0, t乳幼児_日数 As Integer = 0
                    Dim t幼児_単価 As Integer = 0, t幼児_日数 As Integer = 0

                    Dim t複数名看護師等_単価 As Integer = 0, t複数名看護師等_日数 As Integer = 0
                    Dim t複数名理学療法士等_単価 As Integer = 0, t複数名理学療法士等_日数 As Integer = 0
                    Dim t複数名准看護師_単価 As Integer = 0, t複数名准看護師_日数 As Integer = 0
                    Dim t複数名看護補助者_単価 As Integer = 0, t複数名看護補助者_日数 As Integer = 0
                    Dim t複数名精神看護師等_単価 As Integer = 0, t複数名精神看護師等_日数 As Integer = 0
                    Dim t複数名精神作業療法士_単価 As Integer = 0, t複数名精神作業療法士_日数 As Integer = 0
                    Dim t複数名精神准看護師_単価 As Integer = 0, t複数名精神准看護師_日数 As Integer = 0
                    Dim t複数名精神看護補助者_単価 As Integer = 0, t複数名精神看護補助者_日数 As Integer = 0
                    Dim t複数名精神保健福祉士_単価 As Integer = 0, t複数名精神保健福祉士_日数 As Integer = 0

                    Dim t夜間早朝_単価 As Integer = 0, t夜間早朝_日数 As Integer = 0
                    Dim t夜間早朝精神_単価 As Integer = 0, t夜間早朝精神_日数 As Integer = 0
                    Dim t深夜_単価 As Integer = 0, t深夜_日数 As Integer = 0
                    Dim t深夜精神_単価 As Integer = 0, t深夜精神_日数 As Integer = 0

                    ' t延長_時間 sums extension units as in the insurance pass. t管理初日_単価 has no count
                    ' because the first-day price is added once in the fund's 管理療養費 sum.
                    Dim t延長_単価 As Integer = 0, t延長_時間 As Integer = 0
                    Dim t管理初日_単価 As Integer = 0
                    Dim t管理２日以降_単価 As Integer = 0, t管理２日以降_日数 As Integer = 0
                    Dim t退院時共同指導_単価 As Integer = 0, t退院時共同指導_日数 As Integer = 0
                    Dim t特別管理指導_単価 As Integer = 0, t特別管理指導_日数 As Integer = 0
                    Dim t在宅緊急カンファ_単価 As Integer = 0, t在宅緊急カンファ_日数 As Integer = 0

                    ' i公費 is raised before it is used, so the first fund's pass runs with 1 and
                    ' writes slot 0.
                    i公費 += 1
                    ' Fund 1 writes slot 0 and fund 2 writes slot 1.
                    .公費負担者番号(i公費 - 1) = k公費.公費負担者番号
                    .公費負担医療の受給者番号(i公費 - 1) = k公費.公費受給者番号

                    ' For funds 1 and 2, these helpers are replaced below by the statement's own
                    ' per-fund members, whose 合計 values are added to each fund's claim.
                    Dim b同一日３人以上 As c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上 = New c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上
                    Dim b精神科複数回訪問加算２回 As c医療_単価と日数.精神科複数回訪問加算２回 = New c医療_単価と日数.精神科複数回訪問加算２回
                    Dim b精神科複数回訪問加算３回以上 As c医療_単価と日数.精神科複数回訪問加算３回以上 = New c医療_単価と日数.精神科複数回訪問加算３回以上

                    ' The fund's own helper members are picked here for the visit loop, and they
                    ' are read again by name in that fund's sums.
                    If i公費 = 1 Then
                        b同一日３人以上 = .基本Ⅱ_精神Ⅲ_同一日に３人以上_公費１
                        b精神科複数回訪問加算２回 = .精神科複数回訪問加算２回_公費１
                        b精神科複数回訪問加算３回以上 = .精神科複数回訪問加算３回以上_公費１
                    ElseIf i公費 = 2 Then
                        b同一日３人以上 = .基本Ⅱ_精神Ⅲ_同一日に３人以上_公費２
                        b精神科複数回訪問加算２回 = .精神科複数回訪問加算２回_公費２
                        b精神科複数回訪問加算３回以上 = .精神科複数回訪問加算３回以上_公費２
                    End If

                    ' The visit list is walked again for each fund, so one visit can count toward
                    ' the insurance totals and both funds.
                    For Each m As c医療_月間DB_データ In listMonthlyDB
                        ' With insurance, a visit must first lie on a day inside the insurance
                        ' range, then inside the fund window.
                        If jobRiyosya.医療_保険者番号 <> "" Then
                            Dim iDD As Integer
                            ' Only the day of the start date is compared with the insurance start
                            ' and end days.
                            iDD = fc.d日付関係.日付D_Int(m.サービス開始日時)
                            ' Or evaluates both sides. Example: insurance days 5 to 20 skip a
                            ' visit starting on the 3rd or the 25th and keep one starting on the
                            ' 20th.
                            If iDD < jobRiyosya.医療_月内_保険開始日DD Or iDD > jobRiyosya.医療_月内_保険終了日DD Then
                                Continue For '保険の期間外
                            End If
                            ' Fund 1 uses the month window from jobRiyosya, while fund 2 uses its
                            ' own validity dates. Only the visit's start date is checked.
                            If i公費 = 1 Then
                                ' Example: a fund window from the 1st to the 15th keeps a visit
                                ' starting on the 15th and skips one starting on the 16th,
                                ' whenever either visit ends.
                                If fc.d日付関係.西暦YMD_Date(m.サービス開始日時) < jobRiyosya.医療_公費_当月開始日 Or fc.d日付関係.西暦YMD_Date(m.サービス開始日時) > jobRiyosya.医療_公費_当月終了日 Then
                                    Continue For  'その期間内でない
                                End If
                            Else
                                ' Example: a fund 2 valid from the 10th to the 20th skips a visit
                                ' starting on the 9th, even when that day lies inside the
                                ' insurance days.
                                If fc.d日付関係.西暦YMD_Date(m.サービス開始日時) < k公費.有効期間_開始 Or fc.d日付関係.西暦YMD_Date(m.サービス開始日時) > k公費.有効期間_終了 Then
                                    Continue For  'その期間内でない
                                End If
                            End If
                        Else
                            ' Without insurance, the window is the overlap of the jobRiyosya month
                            ' window and this fund's validity: the later start and the earlier
                            ' end. For example, a month window of 1 to 31 and validity of 10 to 20
                            ' give 10 to 20. The start is tested against the visit start and the
                            ' end against the visit end.
                            If jobRiyosya.医療_公費_当月開始日 < k公費.有効期間_開始 Then
                                ' Example: a month window from the 1st and validity from the 10th
                                ' give a start bound of the 10th, so a visit starting on the 9th
                                ' is skipped.
                                If k公費.有効期間_開始 > fc.d日付関係.西暦YMD_Date(m.サービス開始日時) Then
                                    Continue For  'その期間内でない
                                End If
                            Else
                                If jobRiyosya.医療_公費_当月開始日 > fc.d日付関係.西暦YMD_Date(m.サービス開始日時) Then
                                    Continue For  'その期間内でない
                                End If
                            End If
                            ' Ties fall to the Else branches, which use the month window's bounds.
                            ' When the two bounds are equal, the result is the same either way.
                            If jobRiyosya.医療_公費_当月終了日 > k公費.有効期間_終了 Then
                                If k公費.有効期間_終了 < fc.d日付関係.西暦YMD_Date(m.サービス終了日時) Then
                                    Continue For  'その期間内でない
                                End If
                            Else
                                If jobRiyosya.医療_公費_当月終了日 < fc.d日付関係.西暦YMD_Date(m.サービス終了日時) Then
                                    Continue For  'その期間内でない
                                End If
                            End If
                        End If

                        ' Same per-visit mark flags as the insurance pass, reset for each visit.
                        Dim b基本kihon1 As Boolean = False '基本真偽
                        ' The flags mirror the insurance pass under their own names. b緊急訪問 and
                        ' b特別2回目 play the roles of bKinnkyu and bTokusetsu2Kaime, and b特別2 plays
                        ' the role of bTokusetsu.
                        Dim b特別2 As Boolean = False
                        Dim b特別2回目 As Boolean = False
                        Dim b特別複数_日付違い3回目以降 As Boolean = False
                        Dim b緊急訪問 As Boolean = False
                        Dim b長時間 As Boolean = False
                        Dim b複数 As Boolean = False
                        Dim b夜間加算 As Boolean = False
                        Dim b深夜加算 As Boolean = False
                        Dim b精神科２回 As Boolean = False
                        Dim b精神科３回以上 As Boolean = False
                        ' This visit's units charged to this fund. It is used only to split fund
                        ' 2's amount by overlap.
                        Dim i個別加算合計 As Integer = 0

                        Dim sサービス名 As String = ""
                        Dim sサービスコード As String = ""
                        Dim s特別地域加算のコード As String = ""
                        ' The same code lookup as in the insurance pass runs for each fund, so a
                        ' visit gets the same code and basic units in every pass.
                        If m._基本療養費算定 Then Ver4対応_サービスコード.Get_03_ServiceCode_医療(m.サービス開始日時, m.療養費区分, m.資格者区分, m._回数, sサービス名, sサービスコード, s特別地域加算のコード, m._Minute提供時間)

                        Dim iTanniSu As Integer = 0
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & sサービスコード, sサービス名, iTanniSu)

                        ' A visit failing the day-limit check adds nothing to this fund and gets
                        ' no mark.
                        If m._Is算定OK_医療_日数制限 Then
                            Dim b特別2ndMore As Boolean = False
                            If 2 = i公費 AndAlso d公費１_有効期間_開始 <= m.サービス開始日時.Date AndAlso m.サービス開始日時.Date <= d公費１_有効期間_終了 Then
                                b特別2ndMore = True
                            End If
                            ' The tallies in this Select are local to the fund's pass. They reach
                            ' the statement's *_公費金額 fields only after the visit loop for this
                            ' fund ends.
                            Select Case sサービスコード
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看３
                                    If tⅠ看護師等３_単価 = 0 Then tⅠ看護師等３_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ看護師等３_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ看護師等３_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看４
                                    If tⅠ看護師等４_単価 = 0 Then tⅠ看護師等４_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ看護師等４_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ看護師等４_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等３
                                    If tⅠ理学療法士等３_単価 = 0 Then tⅠ理学療法士等３_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ理学療法士等３_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ理学療法士等３_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等４
                                    If tⅠ理学療法士等４_単価 = 0 Then tⅠ理学療法士等４_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ理学療法士等４_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ理学療法士等４_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看３
                                    If tⅠ准看護師３_単価 = 0 Then tⅠ准看護師３_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ准看護師３_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ准看護師３_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看４
                                    If tⅠ准看護師４_単価 = 0 Then tⅠ准看護師４_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ准看護師４_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ准看護師４_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看３
                                    If tⅡ看護師等３_単価 = 0 Then tⅡ看護師等３_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ看護師等３_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ看護師等３_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看４
                                    If tⅡ看護師等４_単価 = 0 Then tⅡ看護師等４_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ看護師等４_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ看護師等４_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等３
                                    If tⅡ理学療法士等３_単価 = 0 Then tⅡ理学療法士等３_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ理学療法士等３_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ理学療法士等３_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等４
                                    If tⅡ理学療法士等４_単価 = 0 Then tⅡ理学療法士等４_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ理学療法士等４_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ理学療法士等４_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看３
                                    If tⅡ准看護師３_単価 = 0 Then tⅡ准看護師３_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ准看護師３_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ准看護師３_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看４
                                    If tⅡ准看護師４_単価 = 0 Then tⅡ准看護師４_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ准看護師４_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ准看護師４_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅲ正看
                                    If tⅢ看護師等_単価 = 0 Then tⅢ看護師等_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅢ看護師等_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅢ看護師等_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費ⅢＰＴ等
                                    If tⅢ理学療法士等_単価 = 0 Then tⅢ理学療法士等_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅢ理学療法士等_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅢ理学療法士等_日数 += 1
                                    b基本kihon1 = True
                                ' Unlike the insurance pass, every visit with this code is counted
                                ' here, not just the first of the month.
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰがん看
                                    If tⅠがん_単価 = 0 Then tⅠがん_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠがん_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠがん_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ褥瘡看
                                    If tⅠ褥瘡_単価 = 0 Then tⅠ褥瘡_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅠ褥瘡_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅠ褥瘡_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱがん看
                                    If tⅡがん_単価 = 0 Then tⅡがん_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡがん_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡがん_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ褥瘡看
                                    If tⅡ褥瘡_単価 = 0 Then tⅡ褥瘡_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then tⅡ褥瘡_単価 = CInt(iTanniSu * 150 / 100)
                                    tⅡ褥瘡_日数 += 1
                                    b基本kihon1 = True
                                ' Psychiatric codes keep the insurance pass's layout of twelve,
                                ' two, twelve and two columns, here in local tallies.
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満
                                    If t精Ⅰ看護師等３未満_単価 = 0 Then t精Ⅰ看護師等３未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ看護師等３未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ看護師等３未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分以上
                                    If t精Ⅰ看護師等３以上_単価 = 0 Then t精Ⅰ看護師等３以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ看護師等３以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ看護師等３以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満
                                    If t精Ⅰ看護師等４未満_単価 = 0 Then t精Ⅰ看護師等４未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ看護師等４未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ看護師等４未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分以上
                                    If t精Ⅰ看護師等４以上_単価 = 0 Then t精Ⅰ看護師等４以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ看護師等４以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ看護師等４以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分未満
                                    If t精Ⅰ作業療法士３未満_単価 = 0 Then t精Ⅰ作業療法士３未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ作業療法士３未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ作業療法士３未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分以上
                                    If t精Ⅰ作業療法士３以上_単価 = 0 Then t精Ⅰ作業療法士３以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ作業療法士３以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ作業療法士３以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分未満
                                    If t精Ⅰ作業療法士４未満_単価 = 0 Then t精Ⅰ作業療法士４未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ作業療法士４未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ作業療法士４未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分以上
                                    If t精Ⅰ作業療法士４以上_単価 = 0 Then t精Ⅰ作業療法士４以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ作業療法士４以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ作業療法士４以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満
                                    If t精Ⅰ准看護師３未満_単価 = 0 Then t精Ⅰ准看護師３未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ准看護師３未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ准看護師３未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分以上
                                    If t精Ⅰ准看護師３以上_単価 = 0 Then t精Ⅰ准看護師３以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ准看護師３以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ准看護師３以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満
                                    If t精Ⅰ准看護師４未満_単価 = 0 Then t精Ⅰ准看護師４未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ准看護師４未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ准看護師４未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分以上
                                    If t精Ⅰ准看護師４以上_単価 = 0 Then t精Ⅰ准看護師４以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅰ准看護師４以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅰ准看護師４以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看
                                    If t精Ⅱ看護師等_単価 = 0 Then t精Ⅱ看護師等_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅱ看護師等_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅱ看護師等_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅡＯＴ
                                    If t精Ⅱ作業療法士_単価 = 0 Then t精Ⅱ作業療法士_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅱ作業療法士_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅱ作業療法士_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満
                                    If t精Ⅲ看護師等３未満_単価 = 0 Then t精Ⅲ看護師等３未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ看護師等３未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ看護師等３未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分以上
                                    If t精Ⅲ看護師等３以上_単価 = 0 Then t精Ⅲ看護師等３以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ看護師等３以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ看護師等３以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満
                                    If t精Ⅲ看護師等４未満_単価 = 0 Then t精Ⅲ看護師等４未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ看護師等４未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ看護師等４未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分以上
                                    If t精Ⅲ看護師等４以上_単価 = 0 Then t精Ⅲ看護師等４以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ看護師等４以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ看護師等４以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分未満
                                    If t精Ⅲ作業療法士３未満_単価 = 0 Then t精Ⅲ作業療法士３未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ作業療法士３未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ作業療法士３未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分以上
                                    If t精Ⅲ作業療法士３以上_単価 = 0 Then t精Ⅲ作業療法士３以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ作業療法士３以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ作業療法士３以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分未満
                                    If t精Ⅲ作業療法士４未満_単価 = 0 Then t精Ⅲ作業療法士４未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ作業療法士４未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ作業療法士４未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分以上
                                    If t精Ⅲ作業療法士４以上_単価 = 0 Then t精Ⅲ作業療法士４以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ作業療法士４以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ作業療法士４以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満
                                    If t精Ⅲ准看護師３未満_単価 = 0 Then t精Ⅲ准看護師３未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ准看護師３未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ准看護師３未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分以上
                                    If t精Ⅲ准看護師３以上_単価 = 0 Then t精Ⅲ准看護師３以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ准看護師３以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ准看護師３以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満
                                    If t精Ⅲ准看護師４未満_単価 = 0 Then t精Ⅲ准看護師４未満_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ准看護師４未満_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ准看護師４未満_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分以上
                                    If t精Ⅲ准看護師４以上_単価 = 0 Then t精Ⅲ准看護師４以上_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅲ准看護師４以上_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅲ准看護師４以上_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅳ正看
                                    If t精Ⅳ看護師等_単価 = 0 Then t精Ⅳ看護師等_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅳ看護師等_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅳ看護師等_日数 += 1
                                    b基本kihon1 = True
                                Case c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅣＯＴ
                                    If t精Ⅳ作業療法士_単価 = 0 Then t精Ⅳ作業療法士_単価 = iTanniSu
                                    If m._特別地域訪問看護加算 Then t精Ⅳ作業療法士_単価 = CInt(iTanniSu * 150 / 100)
                                    t精Ⅳ作業療法士_日数 += 1
                                    b基本kihon1 = True
                                ' In the per-fund pass, directly added items go into that fund's
                                ' claim total instead of 請求金額.
                                Case c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費
                                    ' Only funds 1 and 2 have fields. The amount field keeps the
                                    ' last visit's units, while the fund claim adds each one.
                                    If 1 = i公費 Then
                                        .情報提供療養費_公費金額１ = iTanniSu
                                        .請求金額_公費１ += iTanniSu
                                    ElseIf 2 = i公費 Then
                                        .情報提供療養費_公費金額２ = iTanniSu
                                        .請求金額_公費２ += iTanniSu
                                    End If
                                Case c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費
                                    If 1 = i公費 Then
                                        .訪問看護ターミナルケア療養費_公費金額１ = iTanniSu
                                        .請求金額_公費１ += iTanniSu
                                    ElseIf 2 = i公費 Then
                                        .訪問看護ターミナルケア療養費_公費金額２ = iTanniSu
                                        .請求金額_公費２ += iTanniSu
                                    End If
                                ' Case Else hands the code to the fund's own helper chosen before
                                ' the loop, so same-day group amounts stay separate for each fund.
                                Case Else
                                    b同一日３人以上.calculate(sサービスコード, m, iTanniSu, b基本kihon1)
                            End Select
                            ' Takes iTanniSu as looked up, without the 150 percent special-area
                            ' rate. Codes handled by the helper in Case Else are added here too.
                            i個別加算合計 += iTanniSu

                            ' As in the insurance pass, counts of 0 or 1 add nothing to either
                            ' column.
                            If 3 <= m._複数回訪問加算_回数 Then
                                If t難病３回以上_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_難病複数回訪問加算３, sサービス名, iTanniSu)
                                    t難病３回以上_単価 = iTanniSu
                                End If
                                t難病３回以上_日数 += 1
                                b特別複数_日付違い3回目以降 = True
                                ' Each add-on adds its stored monthly price to the visit's units.
                                i個別加算合計 += t難病３回以上_単価
                            ElseIf 2 = m._複数回訪問加算_回数 Then
                                If t難病２回_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_難病複数回訪問加算２, sサービス名, iTanniSu)
                                    t難病２回_単価 = iTanniSu
                                End If
                                t難病２回_日数 += 1
                                b特別2回目 = True
                                i個別加算合計 += t難病２回_単価
                            End If

                            ' A visit flagged for both night add-ons adds both prices to its
                            ' units. Example: prices of 2100 and 4200 add 6300.
                            If m._夜間早朝加算 Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t夜間早朝精神_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_夜間早朝訪問看護加算, sサービス名, iTanniSu)
                                        t夜間早朝精神_単価 = iTanniSu
                                    End If
                                    t夜間早朝精神_日数 += 1
                                    i個別加算合計 += t夜間早朝精神_単価
                                Else
                                    If t夜間早朝_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_夜間早朝訪問看護加算, sサービス名, iTanniSu)
                                        t夜間早朝_単価 = iTanniSu
                                    End If
                                    t夜間早朝_日数 += 1
                                    i個別加算合計 += t夜間早朝_単価
                                End If
                                b夜間加算 = True
                            End If
                            If m._深夜加算 Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t深夜精神_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_深夜訪問看護加算, sサービス名, iTanniSu)
                                        t深夜精神_単価 = iTanniSu
                                    End If
                                    t深夜精神_日数 += 1
                                    i個別加算合計 += t深夜精神_単価
                                Else
                                    If t深夜_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_深夜訪問看護加算, sサービス名, iTanniSu)
                                        t深夜_単価 = iTanniSu
                                    End If
                                    t深夜_日数 += 1
                                    i個別加算合計 += t深夜_単価
                                End If
                                b深夜加算 = True
                            End If
                            ' Emergency, long-visit and the later add-ons keep the insurance
                            ' pass's psychiatric split and role routing.
                            If m._緊急訪問看護加算 Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t緊急精神_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_緊急訪問看護加算, sサービス名, iTanniSu)
                                        t緊急精神_単価 = iTanniSu
                                    End If
                                    t緊急精神_日数 += 1
                                    i個別加算合計 += t緊急精神_単価
                                Else
                                    If t緊急_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_緊急訪問看護加算, sサービス名, iTanniSu)
                                        t緊急_単価 = iTanniSu
                                    End If
                                    t緊急_日数 += 1
                                    i個別加算合計 += t緊急_単価
                                End If
                                b緊急訪問 = True
                            End If
                            If m._長時間訪問看護加算 Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t長時間精神_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_長時間訪問看護加算, sサービス名, iTanniSu)
                                        t長時間精神_単価 = iTanniSu
                                    End If
                                    t長時間精神_日数 += 1
                                    i個別加算合計 += t長時間精神_単価
                                Else
                                    If t長時間_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_長時間訪問看護加算, sサービス名, iTanniSu)
                                        t長時間_単価 = iTanniSu
                                    End If
                                    t長時間_日数 += 1
                                    i個別加算合計 += t長時間_単価
                                End If
                                b長時間 = True
                            End If
                            ' The infant and young-child add-ons each add their stored price per
                            ' flagged visit. Example: a price of 500 on three flagged visits gives
                            ' 日数 3 and adds 500 to each visit's units.
                            If m._乳幼児加算 Then
                                If t乳幼児_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_乳幼児加算, sサービス名, iTanniSu)
                                    t乳幼児_単価 = iTanniSu
                                End If
                                t乳幼児_日数 += 1
                                i個別加算合計 += t乳幼児_単価
                            End If
                            If m._幼児加算 Then
                                If t幼児_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_幼児加算, sサービス名, iTanniSu)
                                    t幼児_単価 = iTanniSu
                                End If
                                t幼児_日数 += 1
                                i個別加算合計 += t幼児_単価
                            End If

                            ' The role letters go to the same columns as in the insurance pass.
                            If m._複数名訪問看護加算 = "正" Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t複数名精神看護師等_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算看, sサービス名, iTanniSu)
                                        t複数名精神看護師等_単価 = iTanniSu
                                    End If
                                    t複数名精神看護師等_日数 += 1
                                    i個別加算合計 += t複数名精神看護師等_単価
                                Else
                                    If t複数名看護師等_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算看, sサービス名, iTanniSu)
                                        t複数名看護師等_単価 = iTanniSu
                                    End If
                                    t複数名看護師等_日数 += 1
                                    i個別加算合計 += t複数名看護師等_単価
                                End If
                                b複数 = True
                            ElseIf m._複数名訪問看護加算 = "理" Then
                                If t複数名理学療法士等_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算ＰＴ等, sサービス名, iTanniSu)
                                    t複数名理学療法士等_単価 = iTanniSu
                                End If
                                t複数名理学療法士等_日数 += 1
                                i個別加算合計 += t複数名理学療法士等_単価
                                b複数 = True
                            ElseIf m._複数名訪問看護加算 = "作" Then
                                If t複数名精神作業療法士_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算ＯＴ, sサービス名, iTanniSu)
                                    t複数名精神作業療法士_単価 = iTanniSu
                                End If
                                t複数名精神作業療法士_日数 += 1
                                i個別加算合計 += t複数名精神作業療法士_単価
                                b複数 = True
                            ElseIf m._複数名訪問看護加算 = "准" Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t複数名精神准看護師_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算准看, sサービス名, iTanniSu)
                                        t複数名精神准看護師_単価 = iTanniSu
                                    End If
                                    t複数名精神准看護師_日数 += 1
                                    i個別加算合計 += t複数名精神准看護師_単価
                                Else
                                    If t複数名准看護師_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算准看, sサービス名, iTanniSu)
                                        t複数名准看護師_単価 = iTanniSu
                                    End If
                                    t複数名准看護師_日数 += 1
                                    i個別加算合計 += t複数名准看護師_単価
                                End If
                                b複数 = True
                            ElseIf m._複数名訪問看護加算 = "補" Then
                                If InStr(m.療養費区分, "精神") > 0 Then
                                    If t複数名精神看護補助者_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算補助者, sサービス名, iTanniSu)
                                        t複数名精神看護補助者_単価 = iTanniSu
                                    End If
                                    t複数名精神看護補助者_日数 += 1
                                    i個別加算合計 += t複数名精神看護補助者_単価
                                Else
                                    If t複数名看護補助者_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算補助者, sサービス名, iTanniSu)
                                        t複数名看護補助者_単価 = iTanniSu
                                    End If
                                    t複数名看護補助者_日数 += 1
                                    i個別加算合計 += t複数名看護補助者_単価
                                End If
                                b複数 = True
                            ElseIf m._複数名訪問看護加算 = "精" Then
                                If t複数名精神保健福祉士_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算精神福祉士, sサービス名, iTanniSu)
                                    t複数名精神保健福祉士_単価 = iTanniSu
                                End If
                                t複数名精神保健福祉士_日数 += 1
                                b複数 = True
                                i個別加算合計 += t複数名精神保健福祉士_単価
                            End If

                            If Not "" = m.延長時間加算 Then
                                If t延長_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_延長時間加算１, sサービス名, iTanniSu)
                                    t延長_単価 = iTanniSu
                                End If
                                ' Extension units add up for the month, but only one unit price
                                ' goes into this visit's units.
                                t延長_時間 += CInt(m.延長時間加算)
                                i個別加算合計 += t延長_単価
                            End If

                            ' The first-day price is reloaded for each visit with a count of 1 and
                            ' is added once in the fund's 管理療養費 sum. The visit's units take that
                            ' price.
                            If 1 = m._訪問看護管理療養費_回数 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & m.管理療養費_月初日のサービスコードコード, sサービス名, iTanniSu)
                                t管理初日_単価 = iTanniSu
                                i個別加算合計 += t管理初日_単価
                            ElseIf 1 < m._訪問看護管理療養費_回数 Then
                                If t管理２日以降_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費２, sサービス名, iTanniSu)
                                    t管理２日以降_単価 = iTanniSu
                                End If
                                t管理２日以降_日数 += 1
                                i個別加算合計 += t管理２日以降_単価
                            End If

                            If 2 = m._２４時間体制加算_区分 Then
                                ' The 24-hour type is recorded only if the insurance pass left it
                                ' empty.
                                If "" = .体制加算_２４時間 Then
                                    .体制加算_２４時間 = CStr(m._２４時間体制加算_区分)
                                End If
                                ' The fund amount field keeps the last flagged visit's units,
                                ' while the fund claim adds each one, as in the insurance pass.
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_２４時間対応体制加算, sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .体制加算_２４時間_公費金額１ = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .体制加算_２４時間_公費金額２ = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                ' The 24-hour units also go into the visit's units. For a fund-2
                                ' visit, these units therefore flow into the overlap amounts
                                ' below.
                                i個別加算合計 += iTanniSu
                            ElseIf 3 = m._２４時間体制加算_区分 Then
                                If "" = .体制加算_２４時間 Then
                                    .体制加算_２４時間 = CStr(m._２４時間体制加算_区分)
                                End If
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_２４時間連絡体制加算, sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .体制加算_２４時間_公費金額１ = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .体制加算_２４時間_公費金額２ = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                i個別加算合計 += iTanniSu
                            End If

                            If 2 = m._特別管理加算_区分 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_特別管理加算, sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .特別管理加算_公費金額１ = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .特別管理加算_公費金額２ = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                i個別加算合計 += iTanniSu
                            ElseIf 3 = m._特別管理加算_区分 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_特別管理加算高, sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .特別管理加算_公費金額１ = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .特別管理加算_公費金額２ = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                i個別加算合計 += iTanniSu
                            End If

                            ' Here the day count grows on every flagged visit, while the price is
                            ' read once. This differs from the insurance pass, which records only
                            ' the first.
                            Dim iRepeat As Integer = m._退院時共同指導加算_区分 - 1
                            If 0 < iRepeat Then
                                ' Type 3 is tested first here and priced at half the code-2 units,
                                ' as in the insurance pass.
                                If 3 = m._退院時共同指導加算_区分 Then
                                    If t退院時共同指導_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算２, sサービス名, iTanniSu)
                                        t退院時共同指導_単価 = CInt(iTanniSu / iRepeat)
                                    End If
                                    ' Example: two type-3 visits give 日数 4.
                                    t退院時共同指導_日数 += 2
                                ElseIf 2 = m._退院時共同指導加算_区分 Then
                                    If t退院時共同指導_単価 = 0 Then
                                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算１, sサービス名, iTanniSu)
                                        t退院時共同指導_単価 = iTanniSu
                                    End If
                                    t退院時共同指導_日数 += 1
                                End If
                                ' Adds price × the days counted so far in this fund, not only this
                                ' visit's share.
                                i個別加算合計 += t退院時共同指導_単価 * t退院時共同指導_日数

                                ' Here the 特別管理指導 days grow on each qualifying visit, by 2 for
                                ' type 3 and by 1 for type 2, rather than being set.
                                If 1 < m._特別管理指導加算_区分 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_特別管理指導加算１, sサービス名, iTanniSu)
                                    t特別管理指導_単価 = iTanniSu
                                    If 3 = m._退院時共同指導加算_区分 Then
                                        t特別管理指導_日数 += 2
                                    ElseIf 2 = m._退院時共同指導加算_区分 Then
                                        t特別管理指導_日数 += 1
                                    End If
                                    ' Uses the freshly loaded units × the running day count.
                                    i個別加算合計 += iTanniSu * t特別管理指導_日数
                                End If
                            End If

                            If m._退院支援指導加算 Then
                                ' Discharge support and home-care coordination go straight into
                                ' the fund claim, like the other direct items.
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_退院支援指導加算, sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .退院支援指導加算_公費金額１ = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .退院支援指導加算_公費金額２ = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                i個別加算合計 += iTanniSu
                            End If
                            If m._在宅患者連携指導加算 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_在宅患者連携指導加算, sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .在宅患者連携指導加算_公費金額１ = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .在宅患者連携指導加算_公費金額２ = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                i個別加算合計 += iTanniSu
                            End If

                            If m._在宅患者緊急時カンファレンス加算 Then
                                ' The conference price is read once per fund, and each flagged
                                ' visit adds it to the visit's units.
                                If t在宅緊急カンファ_単価 = 0 Then
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13" & c月間スケジュール13_訪問看護.Code医療_在宅患者緊急時カンファレンス加算, sサービス名, iTanniSu)
                                    t在宅緊急カンファ_単価 = iTanniSu
                                End If
                                t在宅緊急カンファ_日数 += 1
                                i個別加算合計 += t在宅緊急カンファ_単価
                            End If

                            ' The helper's 単価 after the call is the amount added to this visit's
                            ' units.
                            If 3 <= m._精神科複数回訪問加算_回数 Then
                                b精神科複数回訪問加算３回以上.calculate加算単位(m, "A672", sサービス名, iTanniSu, b精神科３回以上)
                                i個別加算合計 += b精神科複数回訪問加算３回以上.単価
                            ElseIf 2 = m._精神科複数回訪問加算_回数 Then
                                b精神科複数回訪問加算２回.calculate加算単位(m, "A671", sサービス名, iTanniSu, b精神科２回)
                                i個別加算合計 += b精神科複数回訪問加算２回.単価
                            End If

                            If m.精神科重症患者早期集中支援管理連携加算 Then
                                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m.サービス開始日時, "13B601", sサービス名, iTanniSu)
                                If 1 = i公費 Then
                                    .精神科重症患者早期集中支援管理連携加算_公費１.金額 = iTanniSu
                                    .請求金額_公費１ += iTanniSu
                                ElseIf 2 = i公費 Then
                                    .精神科重症患者早期集中支援管理連携加算_公費２.金額 = iTanniSu
                                    .請求金額_公費２ += iTanniSu
                                End If
                                i個別加算合計 += iTanniSu
                            End If

                            Dim tmpYMD As Integer
                            ' Both passes write into the same day arrays, so a mark set by any
                            ' pass stays on that day.
                            tmpYMD = fc.d日付関係.西暦D_Int(m.サービス開始日時)

                            ' A special instruction period turns this visit's ○ into △, as in the
                            ' insurance pass. Both passes write the same mark arrays, so marks
                            ' combine.
                            If .is特別指示書期間内(m.サービス開始日時) Then
                                ' b特別2 is set for any visit in this pass on a special-instruction
                                ' day, with or without a basic fee, because the ▲ test reads it.
                                b特別2 = True
                            End If

                            ' Basic visits go into the counter of the fund that owns this pass.
                            If b基本kihon1 Then
                                ' Each fund's counter collects only the basic visits from its own
                                ' pass, kept apart from the insurance counter.
                                If i公費 = 1 Then
                                    countJissu1.add(m)  '公費等は別に実日数を集計するためにリスト化
                                ElseIf i公費 = 2 Then
                                    countJissu2.add(m)
                                End If

                                If b特別2 Then
                                    .訪問日_特別(tmpYMD) = "△"
                                Else
                                    .訪問日_実施日(tmpYMD) = "○"
                                End If
                            End If
                            If b特別2回目 Or b精神科２回 Then
                                .訪問日_２回(tmpYMD) = "◎"
                            End If
                            If b特別複数_日付違い3回目以降 Or b精神科３回以上 Then
                                .訪問日_３回(tmpYMD) = "◇"
                            End If
                            If b長時間 Then
                                .訪問日_長時間(tmpYMD) = "□"
                            End If
                            If b複数 Then
                                .訪問日_複数名(tmpYMD) = "▽"
                            End If

                            If b特別2 And (b特別2回目 Or b特別複数_日付違い3回目以降 Or b精神科２回 Or b精神科３回以上) Then
                                .訪問日_特別複数回(tmpYMD) = "▲"
                            End If

                            If b緊急訪問 Then
                                .訪問日_緊急訪問(tmpYMD) = "×"
                            End If

                            If m(sサービスコード) Then
                                .訪問日_精神30分未満(tmpYMD) = "◎"
                            End If

                            ' Overlap split between the two funds. Fund 1's claim is already final
                            ' at this point, because its totals were summed at the end of the
                            ' first pass.
                            If i公費 = 2 Then
                                '第二公費の当月内の期間
                                Dim st期間幅_開始 As Date = k公費.有効期間_開始
                                ' Fund 2's validity clipped to the statement month.
                                If st期間幅_開始 <= fc.d日付関係.西暦YM_Int2Date月初(.出力対象年月) Then st期間幅_開始 = fc.d日付関係.西暦YM_Int2Date月初(.出力対象年月)
                                ' Example: validity from 20 March to 10 May on a March statement
                                ' gives a range of 20 to 31 March.
                                Dim st期間幅_終了 As Date = k公費.有効期間_終了
                                If fc.d日付関係.西暦YM_Int2Date月末(.出力対象年月) <= st期間幅_終了 Then st期間幅_終了 = fc.d日付関係.西暦YM_Int2Date月末(.出力対象年月)

                                '第一公費と期間が重なる場合
                                If (d公費１_有効期間_開始 <= st期間幅_開始 And st期間幅_開始 <= d公費１_有効期間_終了) Or (d公費１_有効期間_開始 <= k公費.有効期間_終了 And k公費.有効期間_終了 <= d公費１_有効期間_終了) Or (st期間幅_開始 <= d公費１_有効期間_開始 And d公費１_有効期間_開始 <= st期間幅_終了) Then
                                    ' Overlap holds when fund 2's clipped start lies in fund 1,
                                    ' fund 2's unclipped end lies in fund 1, or fund 1's start
                                    ' lies in fund 2's clipped range. In the example used below,
                                    ' fund 1 is valid from the 1st to the 15th and fund 2 from the
                                    ' 10th to the 20th. The clipped start, the 10th, lies in fund
                                    ' 1.
                                    b重複時期有り = True
                                    ' A fund-2 visit outside fund 1 (in the example, day 20) adds
                                    ' its units to the overlap claim. The first such visit seeds
                                    ' that claim with fund 1's total.
                                    If (m.サービス開始日時.Date < d公費１_有効期間_開始 Or m.サービス開始日時.Date > d公費１_有効期間_終了) And (m.サービス開始日時.Date >= st期間幅_開始 And m.サービス開始日時.Date <= st期間幅_終了) Then
                                        If 0 = .請求金額_重複時期有の公費 Then .請求金額_重複時期有の公費 = .請求金額_公費１
                                        .請求金額_重複時期有の公費 += i個別加算合計
                                        ' Reset so a visit already counted above is not tested
                                        ' again below.
                                        i個別加算合計 = 0
                                    End If
                                    ' A fund-2 visit inside fund 1 (in the example, day 12) is
                                    ' counted once in 金額_重複分のみ_公費. Without insurance, this amount
                                    ' is subtracted: 40000 + 30000 − 10000 = 60000.
                                    If m.サービス開始日時.Date >= d公費１_有効期間_開始 AndAlso d公費１_有効期間_終了 >= m.サービス開始日時.Date Then
                                        ' This test runs after the outside branch, which resets
                                        ' the sum only for visits outside fund 1, so a visit
                                        ' inside fund 1 keeps its full units here.
                                        .金額_重複分のみ_公費 += i個別加算合計
                                    End If
                                End If
                            End If
                        End If

                    Next m

                    ' Fund 1 sums: each code is its month price × its days in this fund. The
                    ' directly added items are already in 請求金額_公費１.
                    If 1 = i公費 Then
                        .基本療養費Ⅰ_看護師等３日まで_公費金額１ = tⅠ看護師等３_単価 * tⅠ看護師等３_日数
                        .基本療養費Ⅰ_看護師等４日以降_公費金額１ = tⅠ看護師等４_単価 * tⅠ看護師等４_日数
                        .基本療養費Ⅰ_理学療法士等３日まで_公費金額１ = tⅠ理学療法士等３_単価 * tⅠ理学療法士等３_日数
                        .基本療養費Ⅰ_理学療法士等４日以降_公費金額１ = tⅠ理学療法士等４_単価 * tⅠ理学療法士等４_日数
                        .基本療養費Ⅰ_准看護師３日まで_公費金額１ = tⅠ准看護師３_単価 * tⅠ准看護師３_日数
                        .基本療養費Ⅰ_准看護師４日以降_公費金額１ = tⅠ准看護師４_単価 * tⅠ准看護師４_日数
                        .基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額１ = tⅠがん_単価 * tⅠがん_日数
                        .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額１ = tⅠ褥瘡_単価 * tⅠ褥瘡_日数
                        .基本療養費Ⅱ_看護師等３日まで_公費金額１ = tⅡ看護師等３_単価 * tⅡ看護師等３_日数
                        .基本療養費Ⅱ_看護師等４日以降_公費金額１ = tⅡ看護師等４_単価 * tⅡ看護師等４_日数
                        .基本療養費Ⅱ_理学療法士等３日まで_公費金額１ = tⅡ理学療法士等３_単価 * tⅡ理学療法士等３_日数
                        .基本療養費Ⅱ_理学療法士等４日以降_公費金額１ = tⅡ理学療法士等４_単価 * tⅡ理学療法士等４_日数
                        .基本療養費Ⅱ_准看護師３日まで_公費金額１ = tⅡ准看護師３_単価 * tⅡ准看護師３_日数
                        .基本療養費Ⅱ_准看護師４日以降_公費金額１ = tⅡ准看護師４_単価 * tⅡ准看護師４_日数
                        .基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額１ = tⅡがん_単価 * tⅡがん_日数
                        .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額１ = tⅡ褥瘡_単価 * tⅡ褥瘡_日数
                        .基本療養費Ⅲ_看護師等_公費金額１ = tⅢ看護師等_単価 * tⅢ看護師等_日数
                        .基本療養費Ⅲ_理学療法士等_公費金額１ = tⅢ理学療法士等_単価 * tⅢ理学療法士等_日数
                        .精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額１ = t精Ⅰ看護師等３未満_単価 * t精Ⅰ看護師等３未満_日数
                        .精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額１ = t精Ⅰ看護師等３以上_単価 * t精Ⅰ看護師等３以上_日数
                        .精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額１ = t精Ⅰ看護師等４未満_単価 * t精Ⅰ看護師等４未満_日数
                        .精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額１ = t精Ⅰ看護師等４以上_単価 * t精Ⅰ看護師等４以上_日数
                        .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額１ = t精Ⅰ作業療法士３未満_単価 * t精Ⅰ作業療法士３未満_日数
                        .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額１ = t精Ⅰ作業療法士３以上_単価 * t精Ⅰ作業療法士３以上_日数
                        .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額１ = t精Ⅰ作業療法士４未満_単価 * t精Ⅰ作業療法士４未満_日数
                        .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額１ = t精Ⅰ作業療法士４以上_単価 * t精Ⅰ作業療法士４以上_日数
                        .精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額１ = t精Ⅰ准看護師３未満_単価 * t精Ⅰ准看護師３未満_日数
                        .精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額１ = t精Ⅰ准看護師３以上_単価 * t精Ⅰ准看護師３以上_日数
                        .精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額１ = t精Ⅰ准看護師４未満_単価 * t精Ⅰ准看護師４未満_日数
                        .精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額１ = t精Ⅰ准看護師４以上_単価 * t精Ⅰ准看護師４以上_日数
                        .精神基本療養費Ⅱ_看護師等_公費金額１ = t精Ⅱ看護師等_単価 * t精Ⅱ看護師等_日数
                        .精神基本療養費Ⅱ_作業療法士_公費金額１ = t精Ⅱ作業療法士_単価 * t精Ⅱ作業療法士_日数
                        .精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額１ = t精Ⅲ看護師等３未満_単価 * t精Ⅲ看護師等３未満_日数
                        .精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額１ = t精Ⅲ看護師等３以上_単価 * t精Ⅲ看護師等３以上_日数
                        .精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額１ = t精Ⅲ看護師等４未満_単価 * t精Ⅲ看護師等４未満_日数
                        .精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額１ = t精Ⅲ看護師等４以上_単価 * t精Ⅲ看護師等４以上_日数
                        .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額１ = t精Ⅲ作業療法士３未満_単価 * t精Ⅲ作業療法士３未満_日数
                        .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額１ = t精Ⅲ作業療法士３以上_単価 * t精Ⅲ作業療法士３以上_日数
                        .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額１ = t精Ⅲ作業療法士４未満_単価 * t精Ⅲ作業療法士４未満_日数
                        .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額１ = t精Ⅲ作業療法士４以上_単価 * t精Ⅲ作業療法士４以上_日数
                        .精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額１ = t精Ⅲ准看護師３未満_単価 * t精Ⅲ准看護師３未満_日数
                        .精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額１ = t精Ⅲ准看護師３以上_単価 * t精Ⅲ准看護師３以上_日数
                        .精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額１ = t精Ⅲ准看護師４未満_単価 * t精Ⅲ准看護師４未満_日数
                        .精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額１ = t精Ⅲ准看護師４以上_単価 * t精Ⅲ准看護師４以上_日数
                        .精神基本療養費Ⅳ_看護師等_公費金額１ = t精Ⅳ看護師等_単価 * t精Ⅳ看護師等_日数
                        .精神基本療養費Ⅳ_作業療法士_公費金額１ = t精Ⅳ作業療法士_単価 * t精Ⅳ作業療法士_日数
                        ' The add-on columns for fund 1 are filled in the same way, each as price
                        ' × count from this fund's pass.
                        .難病等複数回訪問加算２回_公費金額１ = t難病２回_単価 * t難病２回_日数
                        .難病等複数回訪問加算３回以上_公費金額１ = t難病３回以上_単価 * t難病３回以上_日数
                        .緊急訪問看護加算_公費金額１ = t緊急_単価 * t緊急_日数
                        .緊急訪問看護加算_精神_公費金額１ = t緊急精神_単価 * t緊急精神_日数
                        .長時間訪問看護加算_公費金額１ = t長時間_単価 * t長時間_日数
                        .長時間訪問看護加算_精神_公費金額１ = t長時間精神_単価 * t長時間精神_日数
                        .乳幼児加算_公費金額１ = t乳幼児_単価 * t乳幼児_日数
                        .幼児加算_公費金額１ = t幼児_単価 * t幼児_日数
                        .複数名訪問看護加算_看護師等_公費金額１ = t複数名看護師等_単価 * t複数名看護師等_日数
                        .複数名訪問看護加算_准看護師_公費金額１ = t複数名准看護師_単価 * t複数名准看護師_日数
                        .複数名訪問看護加算_理学療法士等_公費金額１ = t複数名理学療法士等_単価 * t複数名理学療法士等_日数
                        .複数名訪問看護加算_看護補助者_公費金額１ = t複数名看護補助者_単価 * t複数名看護補助者_日数
                        .複数名訪問看護加算_精神_看護師等_公費金額１ = t複数名精神看護師等_単価 * t複数名精神看護師等_日数
                        .複数名訪問看護加算_精神_准看護師_公費金額１ = t複数名精神准看護師_単価 * t複数名精神准看護師_日数
                        .複数名訪問看護加算_精神_作業療法士_公費金額１ = t複数名精神作業療法士_単価 * t複数名精神作業療法士_日数
                        .複数名訪問看護加算_精神_看護補助者_公費金額１ = t複数名精神看護補助者_単価 * t複数名精神看護補助者_日数
                        .複数名訪問看護加算_精神_精神保健福祉士_公費金額１ = t複数名精神保健福祉士_単価 * t複数名精神保健福祉士_日数
                        .夜間早朝加算_公費金額１ = t夜間早朝_単価 * t夜間早朝_日数
                        .夜間早朝加算_精神_公費金額１ = t夜間早朝精神_単価 * t夜間早朝精神_日数
                        .深夜加算_公費金額１ = t深夜_単価 * t深夜_日数
                        .深夜加算_精神_公費金額１ = t深夜精神_単価 * t深夜精神_日数
                        ' The fund's extension amount is the price × the summed units.
                        .延長時間加算_公費金額１ = t延長_単価 * t延長_時間
                        ' Example: a first-day price of 100 plus a second-day price of 30 × 2
                        ' gives 160 for the fund.
                        .管理療養費_公費金額１ = t管理初日_単価 + t管理２日以降_単価 * t管理２日以降_日数
                        .退院時共同指導加算_公費金額１ = t退院時共同指導_単価 * t退院時共同指導_日数
                        .特別管理指導加算_公費金額１ = t特別管理指導_単価 * t特別管理指導_日数
                        .在宅患者緊急時等カンファレンス加算_公費金額１ = t在宅緊急カンファ_単価 * t在宅緊急カンファ_日数

                        ' Adds onto the direct items already in 請求金額_公費１, so it must not be reset
                        ' before this.
                        .請求金額_公費１ += .基本療養費Ⅰ_看護師等３日まで_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_看護師等４日以降_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_理学療法士等３日まで_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_理学療法士等４日以降_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_准看護師３日まで_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_准看護師４日以降_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_看護師等３日まで_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_看護師等４日以降_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_理学療法士等３日まで_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_理学療法士等４日以降_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_准看護師３日まで_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_准看護師４日以降_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅲ_看護師等_公費金額１
                        .請求金額_公費１ += .基本療養費Ⅲ_理学療法士等_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅱ_看護師等_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅱ_作業療法士_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅳ_看護師等_公費金額１
                        .請求金額_公費１ += .精神基本療養費Ⅳ_作業療法士_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_看護師等_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_理学療法士等_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_准看護師_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_看護補助者_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_精神_看護師等_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_精神_作業療法士_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_精神_准看護師_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_精神_看護補助者_公費金額１
                        .請求金額_公費１ += .複数名訪問看護加算_精神_精神保健福祉士_公費金額１
                        .請求金額_公費１ += .夜間早朝加算_公費金額１
                        .請求金額_公費１ += .夜間早朝加算_精神_公費金額１
                        .請求金額_公費１ += .深夜加算_公費金額１
                        .請求金額_公費１ += .深夜加算_精神_公費金額１
                        .請求金額_公費１ += .難病等複数回訪問加算２回_公費金額１
                        .請求金額_公費１ += .難病等複数回訪問加算３回以上_公費金額１
                        .請求金額_公費１ += .緊急訪問看護加算_公費金額１
                        .請求金額_公費１ += .緊急訪問看護加算_精神_公費金額１
                        .請求金額_公費１ += .長時間訪問看護加算_公費金額１
                        .請求金額_公費１ += .長時間訪問看護加算_精神_公費金額１
                        .請求金額_公費１ += .乳幼児加算_公費金額１
                        .請求金額_公費１ += .幼児加算_公費金額１
                        .請求金額_公費１ += .延長時間加算_公費金額１
                        .請求金額_公費１ += .管理療養費_公費金額１
                        .請求金額_公費１ += .退院時共同指導加算_公費金額１
                        .請求金額_公費１ += .特別管理指導加算_公費金額１
                        .請求金額_公費１ += .在宅患者緊急時等カンファレンス加算_公費金額１
                        ' The helper totals for fund 1 come last. They are the helper objects used
                        ' in this fund's Case Else and psychiatric multi-visit calls.
                        .請求金額_公費１ += .基本Ⅱ_精神Ⅲ_同一日に３人以上_公費１.合計
                        .請求金額_公費１ += .精神科複数回訪問加算２回_公費１.合計
                        .請求金額_公費１ += .精神科複数回訪問加算３回以上_公費１.合計

                        ' Only the exact text "医療保険" makes the fund insurance-first.
                        If "医療保険" = k公費._優先_公費or医療保険 Then
                            ' Is保険優先_公費１ is written every time fund 1's sums run, so it never
                            ' keeps an earlier value.
                            .Is保険優先_公費１ = True
                        Else
                            .Is保険優先_公費１ = False
                        End If

                        ' 給付率 is a percentage, unlike the insurance 給付割合, which is in tenths.
                        ' Example: 10000 × 90 / 100 = 9000, so the co-pay is 1000. The fraction
                        ' from Fix stays in the co-pay.
                        .負担金額_公費１ = .請求金額_公費１ - CInt(Fix(.請求金額_公費１ * k公費.給付率 / 100))
                        ' Below 100 percent, a nonzero 利用者負担額 caps the co-pay. For example, 1000
                        ' capped at 500 gives 500.
                        If 100 <> k公費.給付率 Then
                            If 0 <> k公費.利用者負担額 AndAlso .負担金額_公費１ > k公費.利用者負担額 Then .負担金額_公費１ = k公費.利用者負担額
                        Else
                            ' At 100 percent the formula gives 0, so a nonzero 利用者負担額 becomes the
                            ' co-pay, limited to the fund's claim. A claim of 300 against 500
                            ' gives 300.
                            If 0 <> k公費.利用者負担額 Then
                                If .請求金額_公費１ >= k公費.利用者負担額 Then
                                    .負担金額_公費１ = k公費.利用者負担額
                                Else
                                    .負担金額_公費１ = .請求金額_公費１
                                End If
                            End If
                        End If
                        ' Applies only when the insurance record has a nonzero 給付割合 and the fund
                        ' is insurance-first.
                        If Not (0 = q保険.給付割合 OrElse Not .Is保険優先_公費１) Then
                            '保険優先の場合は保険の負担額を超えない
                            Dim i保険負担額 As Integer = 0
                            ' Uses q保険.給付割合 as stored on the record, so the rate-10 overrides
                            ' above are not seen here. Example: 10000 at 7 gives a cap of 3000.
                            i保険負担額 = .請求金額_公費１ - CInt(Fix(.請求金額_公費１ * q保険.給付割合 / 10))
                            ' Math.Min keeps the smaller of the fund co-pay and the insurance-rate
                            ' co-pay. With 1000 and 3000, 1000 stays.
                            .負担金額_公費１ = Math.Min(i保険負担額, .負担金額_公費１)
                            ' The fund co-pay also never exceeds the insurance co-pay.
                            If .負担金額_保険 < .負担金額_公費１ Then .負担金額_公費１ = .負担金額_保険
                        End If
                        ' The rate and the fixed amount are stored as configured, not as applied.
                        .給付率_公費１ = k公費.給付率
                        .支払い額_公費１ = k公費.利用者負担額

                    ElseIf 2 = i公費 Then
                        ' Fund 2's sums mirror fund 1's, written into the *_公費金額２ fields.
                        .基本療養費Ⅰ_看護師等３日まで_公費金額２ = tⅠ看護師等３_単価 * tⅠ看護師等３_日数
                        .基本療養費Ⅰ_看護師等４日以降_公費金額２ = tⅠ看護師等４_単価 * tⅠ看護師等４_日数
                        .基本療養費Ⅰ_理学療法士等３日まで_公費金額２ = tⅠ理学療法士等３_単価 * tⅠ理学療法士等３_日数
                        .基本療養費Ⅰ_理学療法士等４日以降_公費金額２ = tⅠ理学療法士等４_単価 * tⅠ理学療法士等４_日数
                        .基本療養費Ⅰ_准看護師３日まで_公費金額２ = tⅠ准看護師３_単価 * tⅠ准看護師３_日数
                        .基本療養費Ⅰ_准看護師４日以降_公費金額２ = tⅠ准看護師４_単価 * tⅠ准看護師４_日数
                        .基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額２ = tⅠがん_単価 * tⅠがん_日数
                        .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額２ = tⅠ褥瘡_単価 * tⅠ褥瘡_日数
                        .基本療養費Ⅱ_看護師等３日まで_公費金額２ = tⅡ看護師等３_単価 * tⅡ看護師等３_日数
                        .基本療養費Ⅱ_看護師等４日以降_公費金額２ = tⅡ看護師等４_単価 * tⅡ看護師等４_日数
                        .基本療養費Ⅱ_理学療法士等３日まで_公費金額２ = tⅡ理学療法士等３_単価 * tⅡ理学療法士等３_日数
                        .基本療養費Ⅱ_理学療法士等４日以降_公費金額２ = tⅡ理学療法士等４_単価 * tⅡ理学療法士等４_日数
                        .基本療養費Ⅱ_准看護師３日まで_公費金額２ = tⅡ准看護師３_単価 * tⅡ准看護師３_日数
                        .基本療養費Ⅱ_准看護師４日以降_公費金額２ = tⅡ准看護師４_単価 * tⅡ准看護師４_日数
                        .基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額２ = tⅡがん_単価 * tⅡがん_日数
                        .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額２ = tⅡ褥瘡_単価 * tⅡ褥瘡_日数
                        .基本療養費Ⅲ_看護師等_公費金額２ = tⅢ看護師等_単価 * tⅢ看護師等_日数
                        .基本療養費Ⅲ_理学療法士等_公費金額２ = tⅢ理学療法士等_単価 * tⅢ理学療法士等_日数
                        .精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額２ = t精Ⅰ看護師等３未満_単価 * t精Ⅰ看護師等３未満_日数
                        .精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額２ = t精Ⅰ看護師等３以上_単価 * t精Ⅰ看護師等３以上_日数
                        .精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額２ = t精Ⅰ看護師等４未満_単価 * t精Ⅰ看護師等４未満_日数
                        .精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額２ = t精Ⅰ看護師等４以上_単価 * t精Ⅰ看護師等４以上_日数
                        .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額２ = t精Ⅰ作業療法士３未満_単価 * t精Ⅰ作業療法士３未満_日数
                        .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額２ = t精Ⅰ作業療法士３以上_単価 * t精Ⅰ作業療法士３以上_日数
                        .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額２ = t精Ⅰ作業療法士４未満_単価 * t精Ⅰ作業療法士４未満_日数
                        .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額２ = t精Ⅰ作業療法士４以上_単価 * t精Ⅰ作業療法士４以上_日数
                        .精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額２ = t精Ⅰ准看護師３未満_単価 * t精Ⅰ准看護師３未満_日数
                        .精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額２ = t精Ⅰ准看護師３以上_単価 * t精Ⅰ准看護師３以上_日数
                        .精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額２ = t精Ⅰ准看護師４未満_単価 * t精Ⅰ准看護師４未満_日数
                        .精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額２ = t精Ⅰ准看護師４以上_単価 * t精Ⅰ准看護師４以上_日数
                        .精神基本療養費Ⅱ_看護師等_公費金額２ = t精Ⅱ看護師等_単価 * t精Ⅱ看護師等_日数
                        .精神基本療養費Ⅱ_作業療法士_公費金額２ = t精Ⅱ作業療法士_単価 * t精Ⅱ作業療法士_日数
                        .精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額２ = t精Ⅲ看護師等３未満_単価 * t精Ⅲ看護師等３未満_日数
                        .精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額２ = t精Ⅲ看護師等３以上_単価 * t精Ⅲ看護師等３以上_日数
                        .精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額２ = t精Ⅲ看護師等４未満_単価 * t精Ⅲ看護師等４未満_日数
                        .精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額２ = t精Ⅲ看護師等４以上_単価 * t精Ⅲ看護師等４以上_日数
                        .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額２ = t精Ⅲ作業療法士３未満_単価 * t精Ⅲ作業療法士３未満_日数
                        .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額２ = t精Ⅲ作業療法士３以上_単価 * t精Ⅲ作業療法士３以上_日数
                        .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額２ = t精Ⅲ作業療法士４未満_単価 * t精Ⅲ作業療法士４未満_日数
                        .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額２ = t精Ⅲ作業療法士４以上_単価 * t精Ⅲ作業療法士４以上_日数
                        .精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額２ = t精Ⅲ准看護師３未満_単価 * t精Ⅲ准看護師３未満_日数
                        .精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額２ = t精Ⅲ准看護師３以上_単価 * t精Ⅲ准看護師３以上_日数
                        .精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額２ = t精Ⅲ准看護師４未満_単価 * t精Ⅲ准看護師４未満_日数
                        .精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額２ = t精Ⅲ准看護師４以上_単価 * t精Ⅲ准看護師４以上_日数
                        .精神基本療養費Ⅳ_看護師等_公費金額２ = t精Ⅳ看護師等_単価 * t精Ⅳ看護師等_日数
                        .精神基本療養費Ⅳ_作業療法士_公費金額２ = t精Ⅳ作業療法士_単価 * t精Ⅳ作業療法士_日数
                        .難病等複数回訪問加算２回_公費金額２ = t難病２回_単価 * t難病２回_日数
                        .難病等複数回訪問加算３回以上_公費金額２ = t難病３回以上_単価 * t難病３回以上_日数
                        .緊急訪問看護加算_公費金額２ = t緊急_単価 * t緊急_日数
                        .緊急訪問看護加算_精神_公費金額２ = t緊急精神_単価 * t緊急精神_日数
                        .長時間訪問看護加算_公費金額２ = t長時間_単価 * t長時間_日数
                        .長時間訪問看護加算_精神_公費金額２ = t長時間精神_単価 * t長時間精神_日数
                        .乳幼児加算_公費金額２ = t乳幼児_単価 * t乳幼児_日数
                        .幼児加算_公費金額２ = t幼児_単価 * t幼児_日数
                        .夜間早朝加算_公費金額２ = t夜間早朝_単価 * t夜間早朝_日数
                        .夜間早朝加算_精神_公費金額２ = t夜間早朝精神_単価 * t夜間早朝精神_日数
                        .深夜加算_公費金額２ = t深夜_単価 * t深夜_日数
                        .深夜加算_精神_公費金額２ = t深夜精神_単価 * t深夜精神_日数
                        .複数名訪問看護加算_看護師等_公費金額２ = t複数名看護師等_単価 * t複数名看護師等_日数
                        .複数名訪問看護加算_准看護師_公費金額２ = t複数名准看護師_単価 * t複数名准看護師_日数
                        .複数名訪問看護加算_理学療法士等_公費金額２ = t複数名理学療法士等_単価 * t複数名理学療法士等_日数
                        .複数名訪問看護加算_看護補助者_公費金額２ = t複数名看護補助者_単価 * t複数名看護補助者_日数
                        .複数名訪問看護加算_精神_看護師等_公費金額２ = t複数名精神看護師等_単価 * t複数名精神看護師等_日数
                        .複数名訪問看護加算_精神_准看護師_公費金額２ = t複数名精神准看護師_単価 * t複数名精神准看護師_日数
                        .複数名訪問看護加算_精神_作業療法士_公費金額２ = t複数名精神作業療法士_単価 * t複数名精神作業療法士_日数
                        .複数名訪問看護加算_精神_看護補助者_公費金額２ = t複数名精神看護補助者_単価 * t複数名精神看護補助者_日数
                        .複数名訪問看護加算_精神_精神保健福祉士_公費金額２ = t複数名精神保健福祉士_単価 * t複数名精神保健福祉士_日数
                        .延長時間加算_公費金額２ = t延長_単価 * t延長_時間
                        .管理療養費_公費金額２ = t管理初日_単価 + t管理２日以降_単価 * t管理２日以降_日数
                        .退院時共同指導加算_公費金額２ = t退院時共同指導_単価 * t退院時共同指導_日数
                        .特別管理指導加算_公費金額２ = t特別管理指導_単価 * t特別管理指導_日数
                        .在宅患者緊急時等カンファレンス加算_公費金額２ = t在宅緊急カンファ_単価 * t在宅緊急カンファ_日数

                        .請求金額_公費２ += .基本療養費Ⅰ_看護師等３日まで_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_看護師等４日以降_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_理学療法士等３日まで_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_理学療法士等４日以降_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_准看護師３日まで_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_准看護師４日以降_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_看護師等３日まで_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_看護師等４日以降_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_理学療法士等３日まで_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_理学療法士等４日以降_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_准看護師３日まで_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_准看護師４日以降_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅲ_看護師等_公費金額２
                        .請求金額_公費２ += .基本療養費Ⅲ_理学療法士等_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅱ_看護師等_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅱ_作業療法士_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅳ_看護師等_公費金額２
                        .請求金額_公費２ += .精神基本療養費Ⅳ_作業療法士_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_看護師等_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_理学療法士等_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_准看護師_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_看護補助者_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_精神_看護師等_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_精神_作業療法士_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_精神_准看護師_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_精神_看護補助者_公費金額２
                        .請求金額_公費２ += .複数名訪問看護加算_精神_精神保健福祉士_公費金額２
                        .請求金額_公費２ += .夜間早朝加算_公費金額２
                        .請求金額_公費２ += .夜間早朝加算_精神_公費金額２
                        .請求金額_公費２ += .深夜加算_公費金額２
                        .請求金額_公費２ += .深夜加算_精神_公費金額２
                        .請求金額_公費２ += .難病等複数回訪問加算２回_公費金額２
                        .請求金額_公費２ += .難病等複数回訪問加算３回以上_公費金額２
                        .請求金額_公費２ += .緊急訪問看護加算_公費金額２
                        .請求金額_公費２ += .緊急訪問看護加算_精神_公費金額２
                        .請求金額_公費２ += .長時間訪問看護加算_公費金額２
                        .請求金額_公費２ += .長時間訪問看護加算_精神_公費金額２
                        .請求金額_公費２ += .乳幼児加算_公費金額２
                        .請求金額_公費２ += .幼児加算_公費金額２
                        .請求金額_公費２ += .延長時間加算_公費金額２
                        .請求金額_公費２ += .管理療養費_公費金額２
                        .請求金額_公費２ += .退院時共同指導加算_公費金額２
                        .請求金額_公費２ += .特別管理指導加算_公費金額２
                        .請求金額_公費２ += .在宅患者緊急時等カンファレンス加算_公費金額２
                        .請求金額_公費２ += .基本Ⅱ_精神Ⅲ_同一日に３人以上_公費２.合計
                        .請求金額_公費２ += .精神科複数回訪問加算２回_公費２.合計
                        .請求金額_公費２ += .精神科複数回訪問加算３回以上_公費２.合計

                        ' This is the same exact-text test as for fund 1.
                        If "医療保険" = k公費._優先_公費or医療保険 Then
                            .Is保険優先_公費２ = True
                        Else
                            .Is保険優先_公費２ = False
                        End If

                        '公費のみの場合、重複分を除いて合計
                        If 0 = jobRiyosya.医療_月内_保険開始日DD Then .請求金額 = .請求金額_公費１ + .請求金額_公費２ - .金額_重複分のみ_公費

                        ' Same co-pay rules as fund 1, using fund 2's rate and fixed amount.
                        .負担金額_公費２ = .請求金額_公費２ - CInt(Fix(.請求金額_公費２ * k公費.給付率 / 100))
                        ' Example: a claim of 20000 at 80 percent gives 20000 − 16000 = 4000, and
                        ' a 利用者負担額 of 2500 lowers it to 2500.
                        If 100 <> k公費.給付率 Then
                            If 0 <> k公費.利用者負担額 AndAlso .負担金額_公費２ > k公費.利用者負担額 Then .負担金額_公費２ = k公費.利用者負担額
                        Else
                            If 0 <> k公費.利用者負担額 Then
                                If .請求金額_公費２ >= k公費.利用者負担額 Then
                                    .負担金額_公費２ = k公費.利用者負担額
                                Else
                                    .負担金額_公費２ = .請求金額_公費２
                                End If
                            End If
                        End If
                        ' As for fund 1, the cap uses q保険.給付割合, not the statement's adjusted rate.
                        If Not (0 = q保険.給付割合 OrElse Not .Is保険優先_公費２) Then
                            '保険優先の場合は保険の負担額を超えない
                            Dim i保険負担額 As Integer = 0
                            i保険負担額 = .請求金額_公費２ - CInt(Fix(.請求金額_公費２ * q保険.給付割合 / 10))
                            .負担金額_公費２ = Math.Min(i保険負担額, .負担金額_公費２)
                            If .負担金額_保険 < .負担金額_公費２ Then .負担金額_公費２ = .負担金額_保険
                        End If
                        ' Fund 2's co-pay never exceeds fund 1's. It is compared after both have
                        ' been capped.
                        If .負担金額_公費１ < .負担金額_公費２ Then .負担金額_公費２ = .負担金額_公費１
                        .給付率_公費２ = k公費.給付率
                        .支払い額_公費２ = k公費.利用者負担額
                    End If

                    ' Stops after the second fund, before fund 1's dates would be overwritten. Any
                    ' third entry is ignored.
                    If 1 < i公費 Then
                        Exit For
                    End If
                    ' Set only at the end of fund 1's pass, so fund 2's pass compares against fund
                    ' 1's full validity.
                    d公費１_有効期間_開始 = k公費.有効期間_開始
                    d公費１_有効期間_終了 = k公費.有効期間_終了
                Next k公費

                ' Each fund's day count comes only from visits that charged a basic fee in that
                ' fund's pass.
                .実日数_公費１ = countJissu1.calculate実日数
                ' Without a second fund, countJissu2 receives no visits.
                .実日数_公費２ = countJissu2.calculate実日数

                ' With two funds that do not overlap and no insurance claim, the statement claim
                ' is the plain sum of the two.
                If 2 = i公費 AndAlso Not b重複時期有り Then
                    ' The plain sum is used only when the insurance claim is 0. With insurance,
                    ' 請求金額 keeps the insurance total.
                    If .請求金額_保険 = 0 Then
                        .請求金額 = .請求金額_公費１ + .請求金額_公費２
                    End If
                End If

                ' The funds overlap, but no fund-2 visit fell outside fund 1. The overlap claim is
                ' then the larger of the two fund claims.
                If 2 = i公費 And b重複時期有り And 0 = .請求金額_重複時期有の公費 Then
                    ' Example: fund 1 at 40000 and fund 2 at 30000 give 40000.
                    .請求金額_重複時期有の公費 = Math.Max(.請求金額_公費１, .請求金額_公費２)
                End If

                ' Applies only when both funds have the same claim, they overlap, fund 1's co-pay
                ' is 0, and the second fund is not flagged for output.
                If 2 = i公費 AndAlso .請求金額_公費１ = .請求金額_公費２ Then
                    If b重複時期有り Then
                        ' q公費List(1) is the second fund. The list has at least two entries
                        ' whenever i公費 reached 2.
                        If 0 = .負担金額_公費１ And Not q公費List(1).Is第二公費時0円でも明細書出力 Then '公費2に一部負担金でなく給付率としてしまっている利用者の為の仮の対策20140403暫定
                            ' Clears fund 2's numbers, amounts, counts and helper objects. 請求金額
                            ' and the overlap amounts set above keep their values.
                            .公費負担者番号(1) = ""
                            ' Fund 2's numbers are blanked here, so the statement shows only fund
                            ' 1's numbers.
                            .公費負担医療の受給者番号(1) = ""
                            .請求金額_公費２ = 0
                            .負担金額_公費２ = 0
                            .給付率_公費２ = 0
                            .支払い額_公費２ = 0
                            ' The fund-2 day count is cleared after it was set from countJissu2
                            ' above, so this order keeps it at 0.
                            .実日数_公費２ = 0
                            .Is保険優先_公費２ = False
                            .基本療養費Ⅰ_看護師等３日まで_公費金額２ = 0
                            .基本療養費Ⅰ_看護師等４日以降_公費金額２ = 0
                            .基本療養費Ⅰ_理学療法士等３日まで_公費金額２ = 0
                            .基本療養費Ⅰ_理学療法士等４日以降_公費金額２ = 0
                            .基本療養費Ⅰ_准看護師３日まで_公費金額２ = 0
                            .基本療養費Ⅰ_准看護師４日以降_公費金額２ = 0
                            .基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額２ = 0
                            .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額２ = 0
                            .基本療養費Ⅱ_看護師等３日まで_公費金額２ = 0
                            .基本療養費Ⅱ_看護師等４日以降_公費金額２ = 0
                            .基本療養費Ⅱ_理学療法士等３日まで_公費金額２ = 0
                            .基本療養費Ⅱ_理学療法士等４日以降_公費金額２ = 0
                            .基本療養費Ⅱ_准看護師３日まで_公費金額２ = 0
                            .基本療養費Ⅱ_准看護師４日以降_公費金額２ = 0
                            .基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額２ = 0
                            .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額２ = 0
                            .基本療養費Ⅲ_看護師等_公費金額２ = 0
                            .基本療養費Ⅲ_理学療法士等_公費金額２ = 0
                            .精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅱ_看護師等_公費金額２ = 0
                            .精神基本療養費Ⅱ_作業療法士_公費金額２ = 0
                            .精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額２ = 0
                            .精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額２ = 0
                            .精神基本療養費Ⅳ_看護師等_公費金額２ = 0
                            .精神基本療養費Ⅳ_作業療法士_公費金額２ = 0
                            .複数名訪問看護加算_看護師等_公費金額２ = 0
                            .複数名訪問看護加算_理学療法士等_公費金額２ = 0
                            .複数名訪問看護加算_准看護師_公費金額２ = 0
                            .複数名訪問看護加算_看護補助者_公費金額２ = 0
                            .複数名訪問看護加算_精神_看護師等_公費金額２ = 0
                            .複数名訪問看護加算_精神_作業療法士_公費金額２ = 0
                            .複数名訪問看護加算_精神_准看護師_公費金額２ = 0
                            .複数名訪問看護加算_精神_看護補助者_公費金額２ = 0
                            .複数名訪問看護加算_精神_精神保健福祉士_公費金額２ = 0
                            .夜間早朝加算_公費金額２ = 0
                            .夜間早朝加算_精神_公費金額２ = 0
                            .深夜加算_公費金額２ = 0
                            .深夜加算_精神_公費金額２ = 0
                            .難病等複数回訪問加算２回_公費金額２ = 0
                            .難病等複数回訪問加算３回以上_公費金額２ = 0
                            .緊急訪問看護加算_公費金額２ = 0
                            .緊急訪問看護加算_精神_公費金額２ = 0
                            .長時間訪問看護加算_公費金額２ = 0
                            .長時間訪問看護加算_精神_公費金額２ = 0
                            .乳幼児加算_公費金額２ = 0
                            .幼児加算_公費金額２ = 0
                            .延長時間加算_公費金額２ = 0
                            .管理療養費_公費金額２ = 0
                            .退院時共同指導加算_公費金額２ = 0
                            .特別管理指導加算_公費金額２ = 0
                            .在宅患者緊急時等カンファレンス加算_公費金額２ = 0
                            ' The directly added fund-2 fields are cleared too, so no fund-2
                            ' amount remains on the statement.
                            .体制加算_２４時間_公費金額２ = 0
                            .特別管理加算_公費金額２ = 0
                            .在宅患者連携指導加算_公費金額２ = 0
                            .退院支援指導加算_公費金額２ = 0
                            .情報提供療養費_公費金額２ = 0
                            .訪問看護ターミナルケア療養費_公費金額２ = 0
                            ' Fresh helper objects replace the fund-2 ones that the pass used.
                            .基本Ⅱ_精神Ⅲ_同一日に３人以上_公費２ = New c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上
                            .精神科複数回訪問加算２回_公費２ = New c医療_単価と日数.精神科複数回訪問加算２回
                            .精神科複数回訪問加算３回以上_公費２ = New c医療_単価と日数.精神科複数回訪問加算３回以上
                            .精神科重症患者早期集中支援管理連携加算_公費２ = New c医療_単価と日数.精神科重症患者早期集中支援管理連携加算

                            ' Drops the second fund from the scheme count. With only one counted
                            ' scheme, the count stays as it is.
                            If 2 <= iCountKohi Then
                                iCountKohi -= 1
                            End If
                            ' 単独併用 is recalculated from the reduced count.
                            .setValue単独併用(iCountHoken + iCountKohi)

                        End If
                    End If
                End If

            End If  '公費が有る場合に更に行う

            ' Called once every amount above is final, including any fund-2 clearing.
            set計算金額Toデータ_医療_保険請求_プロパティ(Make療養費明細書データ)

        End With

    End Function

End Class
