' Builds the user invoices for one target month: for each user in the request list it creates one
' invoice record and one care-insurance calculation result, then tallies per-service-kind
' headcounts and amounts into fields outside this method. For each user the care-insurance
' calculation runs four times. The first pass covers all actual schedules and finds the over-limit
' amount for the own office of kind 11. The second and third passes each cover one half of the
' kind-11 schedules, split by the 生活援助 tests, and supply the pieces of the medical-deduction
' breakdown. The final pass feeds the printed lines, reduction schemes 1 to 3 and the
' social-welfare reductions on attached, residence and standalone non-insurance services.
' Is医療費控除の計算中 and 利用者請求書_計算中_訪問介護の自費制限単位数 are set between passes, so the pass order must stay as
' it is.
Partial Public Class c印刷_利用者請求書

    '*****************
    '** メイン処理
    '*****************
    Public Shared Sub Calc請求計算(ByVal i対象年月_Int As Integer, ByVal i請求_利用者List() As TelmeVik.cデータ_請求手順_利用者別, ByVal iサービス事業所List() As String, ByRef o利用者請求書_リスト As List(Of TelmeVik.cデータ_請求_利用者請求書), ByRef o計算結果_利用者リスト As List(Of TelmeVik.c請求_利用者情報), ByVal dlg As TelmeVik.d請求計算_進行状況, Optional ByVal is居住サービスを請求計算する As Boolean = True)

        Dim b実績計算 As en.プランまたは実績
        ' Medical-insurance claims are collected across all users into three lists, one per fund
        ' group; the final tally only checks whether any of the three lists is non-empty.
        Dim i合計_医療保険_国保 As New List(Of cデータ_医療_保険請求)
        Dim i合計_医療保険_後期 As New List(Of cデータ_医療_保険請求)
        Dim i合計_医療保険_社保 As New List(Of cデータ_医療_保険請求)
        ' Collects the key of each user who has medical nursing lines; the length of its List
        ' becomes the medical headcount stored in kind slot 3 at the end.
        Dim strCustomer As New cSqlString
        ' Running medical user burden over all users, written to kind slot 3 of サービス種類別_利用者負担額合計
        ' when any medical claim exists.
        Dim i合計_医療_国保_社保_後期分 As Integer = 0

        '基本情報
        Dim scheduleInfo As cデータ_利用者_スケジュール情報 = Nothing
        ' Built once for the month and passed to Set月単位の日割り情報 for every residence record of every
        ' user.
        scheduleInfo = New cデータ_利用者_スケジュール情報(i対象年月_Int, False)

        ' Reused later as the loop index when the standalone non-insurance rows are sorted.
        Dim iファイル番号 As Integer = -1

        b実績計算 = en.プランまたは実績.実績
        ' Both outputs are replaced rather than appended to, so any list the caller passed in is
        ' discarded.
        o利用者請求書_リスト = New List(Of cデータ_請求_利用者請求書)
        o計算結果_利用者リスト = New List(Of c請求_利用者情報)

        ' First day of the target month; every calculation pass uses it as 請求年月_月初, and the
        ' insurance card is read as of this date.
        Dim t請求対象月初 As Date = d日付関係.西暦YM_Int2Date月初(i対象年月_Int)
        ' Runs once before the loop; later code reads cデータ_請求_利用者請求書.請求対象年月 when it fetches the
        ' residence records of each user.
        cデータ_請求_利用者請求書.Init(i対象年月_Int, iサービス事業所List)

        ' Month label used only in the progress message.
        Dim s対象月 As String = d日付関係.和暦YM(t請求対象月初, False) & "分"
        Dim 処理数 As Integer = 0

        ' The progress bar maximum equals the number of users, so an empty request array leaves it
        ' at 0 and the loop never runs.
        If dlg IsNot Nothing Then
            With dlg.pbar進行状況
                .Value = .Minimum
                .Maximum = i請求_利用者List.Length
                .Refresh()
            End With
            dlg.lblMsg.Text = ""
            dlg.lblMsg.Refresh()
        End If

        ' Each user is handled independently, except for the method-wide medical totals and
        ' strCustomer, which accumulate across users.
        For Each strV As cデータ_請求手順_利用者別 In i請求_利用者List

            ' A fresh invoice per user; it joins o利用者請求書_リスト only at the very end of this
            ' iteration.
            Dim o利用者請求書 As New cデータ_請求_利用者請求書
            Dim p利用者 As cCashRiyosya = mCashManager.Get利用者情報(strV.FK_利用者)
            ' The card valid on the first day of the month supplies the insured numbers and office
            ' number. Its HihoNo prefix "H" selects the 生保 branch of the amount sums.
            Dim p保険証情報 As cCashHokensyo = p利用者.GetHokensyoInf(t請求対象月初, False, "")

            If dlg IsNot Nothing Then
                ' On abort the method returns at once: o利用者請求書_リスト keeps only the users already
                ' finished, and the per-kind tally after the loop is skipped entirely.
                If dlg.Is強制終了 Then
                    Is処理中断 = True
                    dlg.Close()
                    Exit Sub
                End If

                処理数 += 1
                With dlg
                    ' The current count and the total are each formatted to a fixed width of 3
                    ' half-width characters, followed by the user's name.
                    .lblMsg.Text = s対象月 & " (" &
                          s文字関係.To文字列_半角文字数桁固定(処理数, 3, False) & "/" &
                          s文字関係.To文字列_半角文字数桁固定(dlg.pbar進行状況.Maximum, 3, False) &
                          ")  " & strV.氏名 & " さんを計算中です..."
                    .lblMsg.Refresh()

                    ' Math.Min keeps Value within Maximum, because a ProgressBar throws when Value
                    ' is set above Maximum.
                    .pbar進行状況.Value = Math.Min(処理数, .pbar進行状況.Maximum)
                    .pbar進行状況.Refresh()

                    ' Lets the dialog repaint and register an abort request between users.
                    fc._DoEvents()
                End With
            End If

            ' The same loading option is passed to every InitLoad, care and medical alike, so all
            ' passes read the same set of actual records.
            Dim p介護端数処理 As en.請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ

            ' These per-user amounts come from the first three passes and drive the deduction and
            ' reduction arithmetic of the final pass; each starts at 0 for every user.
            Dim 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額 As Integer = 0
            Dim 事業所_入力上の医療費控除対象分訪問介護の保険対象分 As Integer = 0
            Dim 事業所_入力上の医療費控除対象分訪問介護の全額自費分 As Integer = 0
            Dim 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額_公費負担分 As Integer = 0
            Dim 医療費の対象外となる場合の負担減額額 As Integer = 0
            Dim 事業所_入力上の訪問介護区分支給限度基準を超える単位数 As Integer = 0

            ' Pass 1 runs with the self-pay limit field reset to -1 and Is医療費控除の計算中 False; both
            ' are read by code outside this method.
            Dim _請求情報_介護保険 As c請求_利用者情報 = Nothing
            利用者請求書_計算中_訪問介護の自費制限単位数 = -1
            Is医療費控除の計算中 = False

            ' Each pass builds a new calculation object, because Makeサービス種類別スケジュール_リスト追加 adds to
            ' whatever schedules the object already holds.
            _請求情報_介護保険 = New c請求_利用者情報(en.請求計算方式.国保連請求_方式)
            With _請求情報_介護保険
                .請求年月_月初 = t請求対象月初
                ' The order InitLoad, Make公費情報, the 生保 adjustment, then Make負担額減額 is repeated in
                ' every pass, so the adjustment always sees the public-expense data it modifies.
                .InitLoad(strV.FK_利用者, .請求年月_月初, p介護端数処理, True)
                .Make公費情報(.請求年月_月末, Nothing)

                s_TMS_アップロード_生保単独で公費なしを通常に調整(_請求情報_介護保険)

                .Make負担額減額(.請求年月_月末, Nothing)

                ' Reduction certificate details are copied onto the invoice only in this first
                ' pass.
                _請求情報_介護保険.s_Set負担減額認定証情報(o利用者請求書)

                ' Pass 1 adds every actual schedule without filtering; service days are recorded
                ' on the invoice, which receives the office list for that step.
                For Each o月間DB_データ As c月間DB_データ In .DB月間実績_リスト
                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, o月間DB_データ, en.プランまたは実績.実績)

                    o利用者請求書.m_Setサービス利用日(o月間DB_データ, iサービス事業所List)
                Next
                Dim i国保連請求 As List(Of cデータ_請求_国保連) = Nothing
                ' Runs the shared billing calculation over the schedules just added; the loop
                ' below then reads its table rows from 実績_別表リスト.
                Calc請求計算(_請求情報_介護保険, i国保連請求, False)

                For Each i請求_基本 As c請求_基本 In .実績_別表リスト
                    ' Only the first total row of kind 11 whose office equals the own office in
                    ' slot 11 of mCashManager's list is considered; Exit For stops after it.
                    If i請求_基本.Is合計行 AndAlso 11 = ToInt(i請求_基本.サービス種類, False) AndAlso i請求_基本.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(11) Then
                        ' Over-limit units are turned into yen with 単位数単価 in hundredths, and the
                        ' insured part is then removed. Example: 200 units at 1000 gives
                        ' Fix(200*1000/100)=2000, and at 保険給付率 90 the result is
                        ' 2000-Fix(2000*90/100)=200. The in-limit units (index 0) are stored in
                        ' the outside field for the later passes.
                        If 0 < i請求_基本.区分支給限度基準を超える単位数 Then
                            '自社の訪問介護に自費介護分対応の単位が発生してる...
                            利用者請求書_計算中_訪問介護の自費制限単位数 = i請求_基本.公費含む区分支給限度基準内単位数(0)

                            事業所_入力上の訪問介護区分支給限度基準を超える単位数 = Fix(i請求_基本.区分支給限度基準を超える単位数 * i請求_基本.単位数単価 / 100)
                            事業所_入力上の訪問介護区分支給限度基準を超える単位数 _
                                    = 事業所_入力上の訪問介護区分支給限度基準を超える単位数 _
                                    - Fix(事業所_入力上の訪問介護区分支給限度基準を超える単位数 * i請求_基本.保険給付率 / 100)
                            Exit For
                        End If
                    End If
                Next
            End With

            ' Passes 2 and 3 run with Is医療費控除の計算中 True; it is set back to False before the final
            ' pass.
            Is医療費控除の計算中 = True

            ' Pass 2 uses a new object loaded in the same order as pass 1.
            _請求情報_介護保険 = New c請求_利用者情報(en.請求計算方式.国保連請求_方式)
            With _請求情報_介護保険
                .請求年月_月初 = t請求対象月初
                .InitLoad(strV.FK_利用者, .請求年月_月初, p介護端数処理, True)
                .Make公費情報(.請求年月_月末, Nothing)

                s_TMS_アップロード_生保単独で公費なしを通常に調整(_請求情報_介護保険)

                .Make負担額減額(.請求年月_月末, Nothing)

                For Each o月間DB_データ As c月間DB_データ In .DB月間実績_リスト
                    ' A schedule is added only when its kind has an office slot, its office
                    ' appears in the kind-11 office list, and it passes is訪問介護サービス_生活援助. The GoTo
                    ' label and Continue For both just move on to the next schedule.
                    If "" = 利用者請求書_サービス事業所リスト(ToInt(o月間DB_データ.対象_サービス種類, False)) Then
                        GoTo NEXT月間データ
                    End If
                    If Not find事業所(iサービス事業所List, 11, o月間DB_データ.FK_サービス事業所) Then
                        Continue For
                    End If

                    If Not is訪問介護サービス_生活援助(o月間DB_データ) Then
                        GoTo NEXT月間データ
                    End If

                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, o月間DB_データ, en.プランまたは実績.実績)
NEXT月間データ:
                Next

                ' This flag is checked against all actual schedules, not only the filtered ones.
                ' It becomes True when any schedule has one of the listed kinds.
                o利用者請求書.Is医療費控除対象_サービス種類を含む = False

                For Each o月間DB_データ As c月間DB_データ In .DB月間実績_リスト
                    If 13 = o月間DB_データ.Intサービス種類 OrElse 63 = o月間DB_データ.Intサービス種類 _
                        OrElse 14 = o月間DB_データ.Intサービス種類 OrElse 64 = o月間DB_データ.Intサービス種類 _
                        OrElse 16 = o月間DB_データ.Intサービス種類 OrElse 66 = o月間DB_データ.Intサービス種類 _
                        OrElse 22 = o月間DB_データ.Intサービス種類 OrElse 25 = o月間DB_データ.Intサービス種類 _
                        OrElse 31 = o月間DB_データ.Intサービス種類 OrElse 34 = o月間DB_データ.Intサービス種類 _
                        OrElse 77 = o月間DB_データ.Intサービス種類 Then
                        o利用者請求書.Is医療費控除対象_サービス種類を含む = True
                        Exit For
                    End If
                Next

                Dim i国保連請求2 As List(Of cデータ_請求_国保連) = Nothing

                ' The calculation now covers only the 生活援助 schedules selected above.
                Calc請求計算(_請求情報_介護保険, i国保連請求2, False)

                o利用者請求書.医療費控除額_訪問介護_生活援助のみ = 0

                ' The walk runs from the last row (最後から). Every row whose kind is not 11 is
                ' removed from 実績_別表リスト, so the scan below sees only kind-11 rows.
                For Each i請求_基本 As c請求_基本 In New cFor(Of c請求_基本)(_請求情報_介護保険.実績_別表リスト, cFor(Of c請求_基本).en処理順.最後から)
                    If 11 <> i請求_基本.intサービス種類 Then
                        _請求情報_介護保険.実績_別表リスト.Remove(i請求_基本)
                    End If
                Next

                ' The first total row whose office equals the slot for its kind supplies the
                ' 生活援助-only figures; rows from other offices are skipped.
                For Each i請求_基本 As c請求_基本 In _請求情報_介護保険.実績_別表リスト
                    If "" = 利用者請求書_サービス事業所リスト(ToInt(i請求_基本.サービス種類, False)) Then
                        GoTo NEXT合計行
                    End If
                    If i請求_基本.FK_事業所 <> 利用者請求書_サービス事業所リスト(ToInt(i請求_基本.サービス種類, False)) Then
                        GoTo NEXT合計行
                    End If

                    If i請求_基本.Is合計行 Then
                        ' The 生活援助-only amount starts as the insured user share of that total row.
                        o利用者請求書.医療費控除額_訪問介護_生活援助のみ = i請求_基本.利用者負担額_保険対象分
                        If 0 < i請求_基本.利用者負担額_全額自費分 Then
                            事業所_入力上の医療費控除対象分訪問介護の全額自費分 = i請求_基本.利用者負担額_全額自費分
                        End If

                        ' Breakdown slot 2 holds the share, slot 3 the public claims plus public
                        ' personal burden over the three funds, and slot 1 their difference. The
                        ' working amount then loses both sums and ends equal to slot 1. Example:
                        ' share 3000, claims 1000, personal 500 gives slot 3 = 1500 and slot 1 =
                        ' 1500.
                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(2) = o利用者請求書.医療費控除額_訪問介護_生活援助のみ  '利用者負担額_保険対象分
                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(3) = i請求_基本.公費請求額(0) + i請求_基本.公費請求額(1) + i請求_基本.公費請求額(2) _
                                        + (i請求_基本.公費本人負担額(0) + i請求_基本.公費本人負担額(1) + i請求_基本.公費本人負担額(2))
                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(1) = o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(2) _
                                        - o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(3)
                        o利用者請求書.医療費控除額_訪問介護_生活援助のみ = o利用者請求書.医療費控除額_訪問介護_生活援助のみ - (i請求_基本.公費請求額(0) + i請求_基本.公費請求額(1) + i請求_基本.公費請求額(2))
                        o利用者請求書.医療費控除額_訪問介護_生活援助のみ = o利用者請求書.医療費控除額_訪問介護_生活援助のみ - (i請求_基本.公費本人負担額(0) + i請求_基本.公費本人負担額(1) + i請求_基本.公費本人負担額(2))
                        Exit For
                    End If
NEXT合計行:
                Next

                ' Pass 3 reuses the pass-2 object with its loaded records, public-expense and
                ' reduction data; only the schedules are cleared.
                .Clearスケジュール情報()

                ' Pass 3 adds the complementary kind-11 schedules: those that pass
                ' is訪問介護サービス_生活援助のみ以外, under the same office filters as pass 2.
                For Each o月間DB_データ As c月間DB_データ In .DB月間実績_リスト
                    If "" = 利用者請求書_サービス事業所リスト(ToInt(o月間DB_データ.対象_サービス種類, False)) Then
                        GoTo NEXT月間データ2
                    End If
                    If Not find事業所(iサービス事業所List, 11, o月間DB_データ.FK_サービス事業所) Then
                        Continue For
                    End If

                    If Not is訪問介護サービス_生活援助のみ以外(o月間DB_データ) Then
                        GoTo NEXT月間データ2
                    End If

                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, o月間DB_データ, en.プランまたは実績.実績)
NEXT月間データ2:
                Next

                ' The output list is reset before the calculation runs again on the object.
                i国保連請求2 = Nothing
                Calc請求計算(_請求情報_介護保険, i国保連請求2, False)
                For Each i請求_基本 As c請求_基本 In .実績_別表リスト
                    If "" = 利用者請求書_サービス事業所リスト(ToInt(i請求_基本.サービス種類, False)) Then
                        GoTo NEXT実績_別表行
                    End If
                    If i請求_基本.FK_事業所 <> 利用者請求書_サービス事業所リスト(ToInt(i請求_基本.サービス種類, False)) Then
                        GoTo NEXT実績_別表行
                    End If

                    ' The first matching total row gives three figures: the insured share (the
                    ' deduction cap used in the final pass), the public personal burden and the
                    ' public claims. Breakdown slots 5 and 6 record the first two.
                    If i請求_基本.Is合計行 Then
                        事業所_入力上の介護保険対象分訪問介護の医療費控除対象額 = i請求_基本.利用者負担額_保険対象分
                        事業所_入力上の医療費控除対象分訪問介護の保険対象分 = i請求_基本.公費本人負担額(0) + i請求_基本.公費本人負担額(1) + i請求_基本.公費本人負担額(2)
                        事業所_入力上の介護保険対象分訪問介護の医療費控除対象額_公費負担分 = i請求_基本.公費請求額(0) + i請求_基本.公費請求額(1) + i請求_基本.公費請求額(2)

                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(5) = 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額
                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(6) = 事業所_入力上の医療費控除対象分訪問介護の保険対象分
                        Exit For
                    End If
NEXT実績_別表行:
                Next
            End With

            利用者請求書_計算中_訪問介護の自費制限単位数 = -1

            '医療保険の請求書用の訪問看護スケジュール
            Dim str医療_月間DB_FK_メイン As String = CStr(IIf(Not (_請求情報_介護保険.DB月単位情報_実績 Is Nothing), _請求情報_介護保険.DB月単位情報_実績.PK_XXメイン, ""))

            ' Stays empty unless the medical block runs. Its lines are later moved to the front of
            ' the invoice.
            Dim i行ごとの請求データ_医療 As New List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)
            ' The medical user burden is added to 医療費控除額 later and decides whether a zero-amount
            ' invoice stays marked as zero.
            Dim i合計_利用者負担員_医療 As Integer = 0
            ' The update connection is used while cAdo reports a lock, and the sequential one
            ' otherwise.
            Dim m As cAdo = fc.AdoObj_Seq
            If cAdo.Isロック中 Then
                m = fc.AdoObj_Upd
            End If
            ' Single quotes in the user key are doubled so the string literal in the filter stays
            ' well-formed; the month is written as a Western year-month integer.
            Dim sWhere As String = String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' ",
                                    Replace(strV.FK_利用者, "'", "''"), d日付関係.西暦YM_Int(t請求対象月初))
            m.GetRs_SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), sWhere, "")
            ' When a medical monthly record exists, its FK_メイン replaces the main key taken from
            ' the last care calculation object. If the care object has no month record, that key
            ' is "".
            If Not m.EOF Then
                str医療_月間DB_FK_メイン = m.GetString("FK_メイン")
            End If

            '医療
            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                ' Medical nursing is computed only when the IsDebug_訪問看護_医療保険 setting is on and
                ' the office list has an entry in slot 3.
                If "" <> iサービス事業所List(3) Then

                    Dim _請求情報_医療 As New c医療_請求_利用者情報
                    With _請求情報_医療
                        .請求年月_月初 = t請求対象月初
                        Dim 限度額適用認定証記号 As String = ""

                        ' The certificate symbol is passed as an empty string, together with the
                        ' main key chosen above.
                        .InitLoad(strV.FK_利用者, .請求年月_月初, p介護端数処理, 限度額適用認定証記号, str医療_月間DB_FK_メイン, True)
                        ' With no medical monthly records nothing is added, and the user gets no
                        ' medical lines or burden.
                        If 0 < .DB月間実績_リスト.Count Then
                            For Each o医療月間DB_データ As c医療_月間DB_データ In .DB月間実績_リスト
                                o利用者請求書.m_Setサービス利用日(o医療月間DB_データ, iサービス事業所List)
                            Next

                            .Calc医療_請求計算_利用者請求書など(en.プランまたは実績.実績)

                            ' Claims of this user are appended to the method-wide lists per fund
                            ' group; only their presence matters at the end.
                            For Each i医療保険請求 As cデータ_医療_保険請求 In .m医療保険請求データリスト_社保
                                i合計_医療保険_社保.Add(i医療保険請求)
                            Next
                            For Each i医療保険請求 As cデータ_医療_保険請求 In .m医療保険請求データリスト_国保
                                i合計_医療保険_国保.Add(i医療保険請求)
                            Next
                            For Each i医療保険請求 As cデータ_医療_保険請求 In .m医療保険請求データリスト_後期
                                i合計_医療保険_後期.Add(i医療保険請求)
                            Next

                            i行ごとの請求データ_医療 = .Make医療_利用者請求書_明細行リスト()

                            ' Assigned, not accumulated, because it belongs to this user only; the
                            ' method-wide total is accumulated on the next lines.
                            i合計_利用者負担員_医療 = ._合計_利用者負担分
                            strCustomer.Add(.FK_利用者, True, "'", ",", "")
                            i合計_医療_国保_社保_後期分 = i合計_医療_国保_社保_後期分 + ._合計_利用者負担分
                            o利用者請求書.Is医療訪問看護あり = True
                        End If

                    End With
                End If

            End If

            Dim i居住利用 As New List(Of cデータ_基本)
            Dim i居住利用_金額 As Integer = 0

            ' The social-welfare meal and lodging reductions are reset per user before the final
            ' pass fills them.
            o利用者請求書.社福軽減_食費のみ_軽減額 = 0
            o利用者請求書.社福軽減_居住費のみ_軽減額 = 0

            '介護保険------------------------------------------------------------------------------------------------------------------
            Is医療費控除の計算中 = False
            ' Final pass: a new object with Is医療費控除の計算中 False; its results become the invoice and
            ' the returned calculation result.
            _請求情報_介護保険 = New c請求_利用者情報(en.請求計算方式.国保連請求_方式)

            With _請求情報_介護保険
                .請求年月_月初 = t請求対象月初

                ' Residence records are fetched for this user and the invoice class's target
                ' month. They only feed the amount sum used for the zero-amount and status
                ' decisions; the printed residence lines are rebuilt further down.
                i居住利用 = cデータ_居住利用.CashList_居住利用一覧用リスト.f_DoFK_利用者と年月でデータを抽出する(strV.FK_利用者, d日付関係.西暦YM_Int(cデータ_請求_利用者請求書.請求対象年月))
                For Each i居住利用_基本 As cデータ_基本 In i居住利用
                    Dim i居住 As cデータ_居住利用 = i居住利用_基本

                    ' A record is kept only when it is a rent code or has its valid flag set.
                    If i居住._Is家賃コード OrElse i居住._Is有効フラグ Then
                    Else
                        Continue For
                    End If
                    ' When is居住サービスを請求計算する is True, records of kind 99 are kept regardless of the
                    ' office slot. Any other record is dropped when the office slot for its kind
                    ' is empty.
                    If is居住サービスを請求計算する AndAlso (99 = i居住._最新_請求サービス種類) Then
                    ElseIf "" = 利用者請求書_サービス事業所リスト(i居住._最新_請求サービス種類) Then
                        Continue For
                    End If

                    ' Proration is applied before the charge-code check and before the amount is
                    ' summed.
                    i居住.Set月単位の日割り情報(scheduleInfo)

                    ' Rent-code records pass even with an empty code or an invalid flag; every
                    ' other record needs both a charge code and the valid flag.
                    If i居住.課金コード <> cデータ_登録_有料サービス.家賃コード AndAlso ("" = i居住.課金コード OrElse Not i居住._Is有効フラグ) Then
                        Continue For
                    End If

                    Dim 居住利用_請求対象データ As Boolean = True

                    If 居住利用_請求対象データ Then
                        i居住利用_金額 = i居住利用_金額 + i居住._金額
                    End If
                Next

                ' Loading happens after the residence scan; the non-insurance schedules are pruned
                ' next, before public-expense data is built.
                .InitLoad(strV.FK_利用者, .請求年月_月初, p介護端数処理, True)

                Dim o月間DB_リスト As List(Of c月間DB_データ) = _請求情報_介護保険.DB月間実績_リスト
                ' The walk runs from the last schedule while schedules are removed from the same
                ' list. Insurance schedules are never removed.
                For Each o月間DB_データ As c月間DB_データ In New cFor(Of c月間DB_データ)(o月間DB_リスト, cFor(Of c月間DB_データ).en処理順.最後から)

                    If o月間DB_データ.Is保険外_スケジュール Then
                        Dim i保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(o月間DB_データ.対象_99_保険外コード)
                        ' A non-insurance schedule whose master has no charge code or is invalid
                        ' is dropped.
                        If "" = i保険外.課金コード OrElse Not i保険外.有効フラグ Then
                            o月間DB_リスト.Remove(o月間DB_データ)
                            Continue For
                        End If

                        ' For the own office of kind 99, the master's standalone kind decides the
                        ' slot that must hold an office. Kind 0 or 5 checks slot 99; any other
                        ' kind checks its own slot. Example: standalone kind "15" keeps the
                        ' schedule only if slot 15 is filled.
                        If o月間DB_データ.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(99) Then
                            Dim 保険外単独請求先行区分数 As Integer = ToInt(i保険外.保険外単独専用_サービス種類, False)
                            If 0 = 保険外単独請求先行区分数 OrElse 5 = 保険外単独請求先行区分数 Then
                                If "" <> 利用者請求書_サービス事業所リスト(99) Then
                                    Continue For
                                End If
                                o月間DB_リスト.Remove(o月間DB_データ)
                                Continue For
                            Else
                                If "" <> 利用者請求書_サービス事業所リスト(保険外単独請求先行区分数) Then
                                    Continue For
                                End If
                                o月間DB_リスト.Remove(o月間DB_データ)
                                Continue For
                            End If
                        End If

                        ' Non-insurance schedules from any other office are removed.
                        o月間DB_リスト.Remove(o月間DB_データ)
                    End If
                Next

                .Make公費情報(.請求年月_月末, Nothing)

                s_TMS_アップロード_生保単独で公費なしを通常に調整(_請求情報_介護保険)

                .Make負担額減額(.請求年月_月末, Nothing)

                ' Attached non-insurance data is recorded only for schedules in the office list
                ' whose kind has an office slot. Every schedule is still added to the calculation
                ' on the next line.
                For Each o月間DB_データ As c月間DB_データ In .DB月間実績_リスト
                    If find事業所(iサービス事業所List, o月間DB_データ.Intサービス種類, o月間DB_データ.FK_サービス事業所) Then
                        If "" <> 利用者請求書_サービス事業所リスト(ToInt(o月間DB_データ.対象_サービス種類, False)) Then

                            Dim 処遇改善加算発生 As Boolean = False

                            Dim b社福法人減額対象 As Boolean = True
                            ' The social-welfare certificate in force at the schedule's start date
                            ' decides whether the attached data is eligible for reduction.
                            Dim キー変更時の請求情報 As c請求_負担額減額 = c請求_負担額減額.Get社会福祉法人確認証(_請求情報_介護保険.負担額減額リスト, o月間DB_データ.サービス開始日時, o月間DB_データ.Intサービス種類, 処遇改善加算発生)
                            b社福法人減額対象 = キー変更時の請求情報._pIs受領委任払いや国保連による利用者請求書計算の対象

                            cデータ_請求_利用者請求書.c付帯_保険外サービス_データ.Add(o月間DB_データ, o利用者請求書.付帯_保険外サービス_リスト, b社福法人減額対象)
                        End If
                    End If

                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, o月間DB_データ, en.プランまたは実績.実績)
                Next

                '計画費は、TMS_アップロード_有り、TMS_アップロード_無しに関わらず記入する。
                Dim i国保連請求_65 As List(Of cデータ_請求_国保連) = Nothing
                Dim t様式第七_65 As cデータ_様式第七 = Nothing
                Dim i単位数単価_居宅介護支援 As Integer = 0
                Dim b訪問介護引き除き時に65以上のサービスありフラグ As Boolean = False

                ' The flag is raised only during a TMS upload calculation, without 小規模多機能
                ' certification, when the insurance card belongs to an own user.
                If cTMS_請求計算.IsTMS_アップロード用の請求計算中() Then
                    If Is小規模多機能版_認証済み Then
                    Else
                        If .保険証情報.Is自社の利用者 Then
                            b訪問介護引き除き時に65以上のサービスありフラグ = True
                        End If
                    End If
                End If
                'b訪問介護引き除き時に65以上のサービスありフラグ は通常の請求では、常にFalseです
                'TMSのデータのみを保持して計算する際にのみ必要です

                Calc請求計算(_請求情報_介護保険, i国保連請求_65, b訪問介護引き除き時に65以上のサービスありフラグ)

                ' With the flag set, the first 様式第七 entry and the support unit price of each claim
                ' that has one are kept, so a later matching claim overwrites an earlier one.
                If b訪問介護引き除き時に65以上のサービスありフラグ Then

                    For Each i国保連請求 As cデータ_請求_国保連 In i国保連請求_65
                        If 0 < i国保連請求.様式第七_リスト.Count Then
                            t様式第七_65 = i国保連請求.様式第七_リスト(0)
                            i単位数単価_居宅介護支援 = i国保連請求.居宅介護支援_単位数単価
                            If 0 < i国保連請求.様式第二_リスト.Count Then
                            Else
                                ' A claim with 様式第七 but no 様式第二 is removed; Exit For right after
                                ' Remove keeps the For Each from running on the changed list.
                                i国保連請求_65.Remove(i国保連請求)
                                Exit For
                            End If
                        End If
                    Next

                    ' A single total line for the plan fee is added ahead of all care lines.
                    If t様式第七_65 IsNot Nothing Then
                        Dim i別ワーク1 As New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i別ワーク1
                            .明細または合計 = TelmeVik.en.利用者請求書_行区分.合計行
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.TMS_様式第七_計画費

                            .サービス名称 = "計画費"

                            .請求単位数 = t様式第七_65.サービス単位数合計
                            .単位数単価 = i単位数単価_居宅介護支援

                            .TMS_様式第七_Is生保単独利用者 = False
                            .TMS_様式第七_Is償還払い利用者 = False
                            ' When the card's 制限給付率 is 0.0, a public payer number marks a 生保-only
                            ' user, and an empty one marks a reimbursement user.
                            If 0.0 = _請求情報_介護保険.保険証情報.制限給付率 Then
                                If "" <> t様式第七_65.公費負担者番号 Then
                                    .TMS_様式第七_Is生保単独利用者 = True
                                Else
                                    .TMS_様式第七_Is償還払い利用者 = True
                                End If
                            End If
                            .保険請求額 = t様式第七_65.請求金額

                            .利用者負担額 = 0
                            ' For a reimbursement user the whole amount moves to the user.
                            ' Example: 請求金額 12000 gives 保険請求額 0 and 利用者負担額 12000.
                            If .TMS_様式第七_Is償還払い利用者 Then
                                .利用者負担額 = .保険請求額
                                .保険請求額 = 0
                            End If

                            .TMS_様式第七_サービス種類 = t様式第七_65.intサービス種類
                            o利用者請求書.行ごとの請求データ_リスト.Add(i別ワーク1)
                        End With
                    End If
                End If

                ' Working copy of the table rows that later code reads in place of 実績_別表リスト; the
                ' addition rows are also moved within it.
                Dim o合計行要素コピー As New List(Of c請求_基本)

                For Each 別表1行分 As c請求_基本 In .実績_別表リスト
                    ' Insurance rows are matched against the office slot of the kind given by
                    ' _pIntサービス種類_保険外サービス限定で利用者請求用のサービス種類.
                    Dim 請求先行区分数 As Integer = 別表1行分._pIntサービス種類_保険外サービス限定で利用者請求用のサービス種類
                    If 別表1行分.Is保険外サービス Then
                        請求先行区分数 = 99
                    End If

                    ' Non-insurance rows are always copied; insurance rows from an office other
                    ' than the slot's office are dropped.
                    If 別表1行分.Is保険外サービス Then
                        o合計行要素コピー.Add(別表1行分)
                    Else
                        If 別表1行分.FK_事業所 <> 利用者請求書_サービス事業所リスト(請求先行区分数) Then
                            Continue For
                        End If

                        ' Special-area and treatment-improvement addition rows are not appended.
                        ' Each is inserted right after the last detail row of the same kind found
                        ' so far, and becomes a detail row itself. With no such row it is dropped.
                        If 別表1行分.Is特地加算行や中山間地域行 OrElse 別表1行分.Is介護職員処遇改善加算行 Then
                            For 逆順_Int As Integer = o合計行要素コピー.Count - 1 To 0 Step -1
                                If ToInt(o合計行要素コピー(逆順_Int).サービス種類, False) = ToInt(別表1行分.サービス種類, False) Then
                                    If o合計行要素コピー(逆順_Int).Is明細行 Then
                                        別表1行分.Is明細行 = True
                                        別表1行分.Is合計行 = False

                                        o合計行要素コピー.Insert(逆順_Int + 1, 別表1行分)
                                        ' If the anchor row is both a detail and a total row, a
                                        ' full clone with its detail flag cleared becomes the new
                                        ' total after the addition, and the anchor loses its total
                                        ' flag. This keeps the total last.
                                        If o合計行要素コピー(逆順_Int).Is合計行 Then
                                            Dim i新しい_合計行 As c請求_基本 = c請求_基本.Clone完全(o合計行要素コピー(逆順_Int))
                                            i新しい_合計行.Is明細行 = False
                                            o合計行要素コピー.Insert(逆順_Int + 2, i新しい_合計行)
                                            o合計行要素コピー(逆順_Int).Is合計行 = False
                                        End If
                                        Exit For
                                    End If
                                End If
                            Next
                        Else
                            o合計行要素コピー.Add(別表1行分)
                        End If
                    End If
                Next

                ' Sums, from total rows only, the user-side amounts that decide whether the
                ' invoice is zero; kind 16 or 66 also sets Is通所リハ_あり.
                Dim 訪問介護の全額自費分合計 As Integer = 0
                Dim 保険外サービス金額_今回計算分 As Integer = 0
                o利用者請求書.Is通所リハ_あり = False
                For Each o請求明細 As c請求_基本 In o合計行要素コピー
                    If o請求明細.Is合計行 Then
                        If 16 = ToInt(o請求明細.サービス種類, False) OrElse 66 = ToInt(o請求明細.サービス種類, False) Then
                            o利用者請求書.Is通所リハ_あり = True
                        End If
                        ' A non-insurance total adds its full self-pay.
                        If o請求明細.Is保険外サービス Then
                            保険外サービス金額_今回計算分 = 保険外サービス金額_今回計算分 + o請求明細.利用者負担額_全額自費分
                        Else
                            ' Example for an insurance total with share 3000, self-pay 500, public
                            ' claims 2000 and personal burden 700: a non-"H" number gives
                            ' max(0,3500-2000)+700=2200, and an "H" number gives 3500+700=4200.
                            If "H" = Mid(p保険証情報.HihoNo, 1, 1) Then
                                '生保の場合は、現物給付となるため、控除対象金額分は引かれます。
                                保険外サービス金額_今回計算分 = 保険外サービス金額_今回計算分 + Math.Max(0, o請求明細.利用者負担額_保険対象分 + o請求明細.利用者負担額_全額自費分)
                            Else
                                保険外サービス金額_今回計算分 = 保険外サービス金額_今回計算分 + Math.Max(0, o請求明細.利用者負担額_保険対象分 + o請求明細.利用者負担額_全額自費分 - (o請求明細.公費請求額(0) + o請求明細.公費請求額(1) + o請求明細.公費請求額(2)))
                            End If
                            保険外サービス金額_今回計算分 = 保険外サービス金額_今回計算分 + Math.Max(0, o請求明細.公費本人負担額(0) + o請求明細.公費本人負担額(1) + o請求明細.公費本人負担額(2))
                        End If
                    End If
                Next
                ' The invoice is marked zero when there is no residence amount, no attached data
                ' and no computed amount.
                If 0 = i居住利用_金額 AndAlso 0 = o利用者請求書.付帯_保険外サービス_リスト.Count AndAlso 0 = 保険外サービス金額_今回計算分 Then
                    Debug.Print("利用者負担額なし:" & _請求情報_介護保険.氏名)
                    _請求情報_介護保険.Is利用者請求書_金額が０円 = True
                End If

                ' Holds a yen sum despite its name; a zero total also marks the invoice as zero.
                Dim 算定された請求件数 As Integer = i居住利用_金額 + 保険外サービス金額_今回計算分
                For Each o付帯保険外 As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ In o利用者請求書.付帯_保険外サービス_リスト
                    算定された請求件数 = 算定された請求件数 + o付帯保険外.金額
                Next

                If 0 = 算定された請求件数 Then
                    _請求情報_介護保険.Is利用者請求書_金額が０円 = True
                End If

                ' The result is added before the invoice is filled in. The zero flag changed later
                ' still shows through, because the list holds the same object.
                o計算結果_利用者リスト.Add(_請求情報_介護保険)
                With o利用者請求書

                    ' Set when any total row has a positive full burden from a 0 percent benefit
                    ' rate; it renames the over-limit line to 償還払い分.
                    Dim 保険外データが存在した場合フラグ As Boolean = False
                    For Each 別表行 As c請求_基本 In o合計行要素コピー
                        If 別表行.Is合計行 Then
                            If 0 < 別表行.償還払い等での給付率0パーセントによる全額利用者負担金額 Then
                                保険外データが存在した場合フラグ = True
                                Exit For
                            End If
                        End If
                    Next

                    .FK_利用者 = p利用者.PK_Key
                    .氏名 = p利用者.simei
                    .氏名_カナ = p利用者.KanaSei & " " & p利用者.KanaMei
                    .Is居住者 = p利用者.Is高齢者住宅版_入居の利用者
                    .保険者番号 = p保険証情報.HokensyaNo
                    .被保険者番号 = p保険証情報.HihoNo

                    .TMS_有効フラグ = p利用者.IsYuko
                    .TMS_申請区分 = p保険証情報.SinseiKubun

                    ' The month record's status is normally used. 請求外フラグ forces "請求対象外", and an
                    ' empty status becomes "確定" when residence amounts exist.
                    .TMS_実績状態 = _請求情報_介護保険.DB月単位情報_実績.XX_状態

                    If _請求情報_介護保険.DB月単位情報_実績.請求外フラグ Then
                        .TMS_実績状態 = "請求対象外"
                    ElseIf "" = .TMS_実績状態 Then
                        If 0 < i居住利用_金額 Then
                            .TMS_実績状態 = "確定"
                        End If
                    End If

                    ' An empty 送付先 uses the user's own address. A leading "1", "2" or "3" selects
                    ' that contact. Any other value leaves the address fields unset.
                    If "" = p利用者.請求書_送付先 Then
                        .請求書送付先_宛名 = p利用者.simei
                        .請求書送付先_住所1 = p利用者.JusyoKen & p利用者.JusyoSiku
                        .請求書送付先_住所2 = p利用者.JusyoSonota1 & p利用者.JusyoSonota2
                        .請求書送付先_郵便番号 = p利用者.yubinNo

                    ElseIf "1" = Mid(p利用者.請求書_送付先, 1, 1) Then
                        .請求書送付先_宛名 = p利用者.Renraku1_Simei
                        .請求書送付先_住所1 = p利用者.Renraku1_JusyoKen & p利用者.Renraku1_JusyoSiku
                        .請求書送付先_住所2 = p利用者.Renraku1_JusyoSonota1 & p利用者.Renraku1_JusyoSonota2
                        .請求書送付先_郵便番号 = p利用者.Renraku1_YubinNo

                    ElseIf "2" = Mid(p利用者.請求書_送付先, 1, 1) Then
                        .請求書送付先_宛名 = p利用者.Renraku2_Simei
                        .請求書送付先_住所1 = p利用者.Renraku2_JusyoKen & p利用者.Renraku2_JusyoSiku
                        .請求書送付先_住所2 = p利用者.Renraku2_JusyoSonota1 & p利用者.Renraku2_JusyoSonota2
                        .請求書送付先_郵便番号 = p利用者.Renraku2_YubinNo

                    ElseIf "3" = Mid(p利用者.請求書_送付先, 1, 1) Then
                        .請求書送付先_宛名 = p利用者.Renraku3_Simei
                        .請求書送付先_住所1 = p利用者.Renraku3_JusyoKen & p利用者.Renraku3_JusyoSiku
                        .請求書送付先_住所2 = p利用者.Renraku3_JusyoSonota1 & p利用者.Renraku3_JusyoSonota2
                        .請求書送付先_郵便番号 = p利用者.Renraku3_YubinNo
                    End If

                    .請求_お支払い方法 = p利用者.支払方法
                    ' "その他" is replaced by the free-text payment method.
                    If "その他" = p利用者.支払方法 Then
                        .請求_お支払い方法 = p利用者.支払方法_その他
                    End If

                    Dim 事業所番号 As String = ""
                    Dim 事業所名 As String = ""
                    Dim s予備1 As String = ""
                    Dim s予備2 As String = ""

                    ' The lookup uses kind 46 for a 予防 card and 43 otherwise, and only supplies
                    ' the office name; the printed number is taken from the card.
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(CInt(IIf(p保険証情報.IsYobo, 46, 43)), p保険証情報.SiteiJigyosyoNo43_Jno, 事業所番号, 事業所名, False, s予備1, s予備2)
                    .支援事業者_事業所番号 = p保険証情報.SiteiJigyosyoNo43_Jno
                    .支援事業者_事業所名称 = 事業所名

                    '保険外の医療費控除
                    .医療費控除額 = 0
                    ' Medical deduction starts from non-insurance detail rows whose master has a
                    ' charge code and is marked as deductible. This subtotal is also kept in
                    ' breakdown slot 99.
                    For Each 合計行要素 As c請求_基本 In o合計行要素コピー
                        If 合計行要素.Is保険外サービス AndAlso 合計行要素.Is明細行 Then
                            Dim i保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(合計行要素.保険外コード)

                            If ("" <> i保険外.課金コード) AndAlso i保険外.医療費控除の対象とする Then
                                .医療費控除額 = .医療費控除額 + 合計行要素.利用者全額負担分単位数
                            End If
                        End If
                    Next
                    .医療費控除額_内訳印刷用_サービス種類別医療費控除額(99) = .医療費控除額

                    .公費請求額 = 0
                    .公費本人負担額 = 0
                    Dim 事業所_入力上の介護保険対象分訪問介護の公費本人負担額 As Integer = 0

                    .負担軽減額_訪問介護 = 0
                    .負担軽減額_社会福祉法人 = 0
                    .負担軽減額_全サービス種類 = 0

                    Dim 全額自己負担サービス種類の公費請求額合計 As Integer = 0
                    Dim 全額自己負担サービス種類の公費本人負担合計額 As Integer = 0
                    For Each 合計行要素 As c請求_基本 In o合計行要素コピー
                        If 合計行要素.Is合計行 Then
                            全額自己負担サービス種類の公費本人負担合計額 = 全額自己負担サービス種類の公費本人負担合計額 + (合計行要素.公費本人負担額(0) + 合計行要素.公費本人負担額(1) + 合計行要素.公費本人負担額(2))
                        End If
                    Next

                    ' For each total row, 公費負担分金額 starts as the public claim sum and is later
                    ' subtracted from the deduction for deduction-target kinds.
                    For Each 合計行要素 As c請求_基本 In o合計行要素コピー
                        If 合計行要素.Is合計行 Then
                            Dim 公費請求額の合計 As Integer = 合計行要素.公費請求額(0) + 合計行要素.公費請求額(1) + 合計行要素.公費請求額(2)
                            Dim 公費負担分金額 As Integer = 公費請求額の合計
                            Dim 本人負担額合計 As Integer = 合計行要素.公費本人負担額(0) + 合計行要素.公費本人負担額(1) + 合計行要素.公費本人負担額(2)
                            Dim サービス種類_cInt As Integer = ToInt(合計行要素.サービス種類, False)

                            If is医療費控除対象_サービス種類(サービス種類_cInt) Then
                                Dim 請求金額 As Integer = 合計行要素.利用者負担額_保険対象分
                                If 11 = サービス種類_cInt Then
                                    ' For kind 11, the claim is capped at the pass-3 amount when
                                    ' that amount is not above the share. Example: share 5000,
                                    ' pass-3 amount 4000, claims 1000 and pass-3 public 800 give
                                    ' 請求金額 4000, 公費負担分金額 min(4000,800)=800 and a non-deductible
                                    ' reduction base of 3200.
                                    If 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額 <= 請求金額 Then
                                        請求金額 = 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額
                                        If 合計行要素.利用者負担額_保険対象分 = 公費請求額の合計 Then
                                            公費負担分金額 = 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額
                                        ElseIf 0 < 公費負担分金額 Then
                                            公費負担分金額 = Math.Min(事業所_入力上の介護保険対象分訪問介護の医療費控除対象額, 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額_公費負担分)
                                        End If
                                        医療費の対象外となる場合の負担減額額 = Math.Max(0, 請求金額 - 公費負担分金額)

                                        If 0 = 請求金額 Then
                                            公費負担分金額 = 0
                                        End If

                                        ' When the cap applies, the pass-2 生活援助 results are
                                        ' cleared, so they are not subtracted from the deduction
                                        ' again later.
                                        o利用者請求書.医療費控除額_訪問介護_生活援助のみ = 0
                                        事業所_入力上の医療費控除対象分訪問介護の全額自費分 = 0
                                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(2) = 0
                                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(3) = 0
                                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額(1) = 0
                                    End If
                                    訪問介護の全額自費分合計 = 訪問介護の全額自費分合計 + 合計行要素.利用者負担額_全額自費分
                                End If

                                ' The claim amount is added both to the total and to the per-kind
                                ' breakdown of its kind.
                                .医療費控除額 = .医療費控除額 + 請求金額
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額(サービス種類_cInt) += 請求金額
                            End If

                            ' For medical-type kinds the full self-pay also counts toward the
                            ' deduction.
                            If is医療系サービス種類(サービス種類_cInt) Then
                                Dim 全額自己負担分の金額 As Integer = 合計行要素.利用者負担額_全額自費分
                                .医療費控除額 = .医療費控除額 + 全額自己負担分の金額
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(サービス種類_cInt) += 全額自己負担分の金額
                            End If

                            ' The public claim sum always goes to the invoice total; the per-kind
                            ' totals outside this method are filled only while Is医療費控除の計算中 is
                            ' False.
                            .公費請求額 = .公費請求額 + 公費請求額の合計
                            If Not Is医療費控除の計算中 Then
                                サービス種類別_公費請求額合計(サービス種類_cInt) += 公費請求額の合計
                            End If

                            If is医療費控除対象_サービス種類(サービス種類_cInt) Then
                                ' Only a positive public portion (existing note: 生活保護の補填額) lowers
                                ' the deduction.
                                If 0 < 公費負担分金額 Then '生活保護の補填額
                                    .医療費控除額 = .医療費控除額 - 公費負担分金額
                                End If
                            End If
                            .医療費控除額_内訳印刷用_サービス種類別医療費控除額_公費負担分(サービス種類_cInt) += 公費負担分金額

                            .公費本人負担額 = .公費本人負担額 + 本人負担額合計
                            ' The kind-11 personal burden is kept for the comparison after the
                            ' reduction schemes.
                            If 11 = サービス種類_cInt Then
                                事業所_入力上の介護保険対象分訪問介護の公費本人負担額 = 本人負担額合計
                            End If
                            If Not Is医療費控除の計算中 Then
                                サービス種類別_公費本人負担額合計(サービス種類_cInt) += 本人負担額合計
                            End If
                        End If
                    Next

                    '***** サービス種類別 *****
                    Dim i負担軽減額_サービス種類別(3, 100) As Integer
                    ' i負担軽減額_サービス種類別 is indexed by scheme 1 to 3 and kind. Row 2 is filled from
                    ' the 様式第二 social-welfare rows, rows 1 and 3 from schemes 1 and 3, and each
                    ' total line reads its own kind back.
                    Dim 事業所_入力上の集計表_負担額 As Integer = 0
                    Dim i負担軽減額_訪問介護_事業所_上表分 As Integer = 0
                    Dim i負担軽減額_社福_総合計 As Integer = 0
                    Dim i制度3_下表分合計 As Integer = 0
                    Dim i制度1_限度超過分合計 As Integer = 0
                    Dim i制度2_限度超過分合計 As Integer = 0
                    Dim i負担軽減額_訪問介護_給付率___総合計 As Integer = 0
                    Dim i負担軽減額_訪問介護_合計 As Integer = 0
                    Dim i負担軽減額_社福 As Integer = 0
                    Dim i負担軽減額_訪問介護_給付率 As Integer = 0
                    ' Both arrays first receive the 集計 burden, column 9. 実績有り is then overwritten
                    ' by social-welfare column 5, so their difference shows how much the
                    ' social-welfare rows changed it.
                    Dim is1_arrサービス種類別実績有り(99) As Integer
                    Dim is1_arrサービス種類別減額対象(99) As Integer

                    For Each i国保連 As cデータ_請求_国保連 In i国保連請求_65
                        For Each i様式第二 As cデータ_様式第二 In i国保連.様式第二_リスト

                            ' The 集計 rows run from the first row through row 11 and stop at the
                            ' first row whose kind converts to 0; kinds with an empty office slot
                            ' are ignored.
                            For i行 As en.様式第二_集計_行 = en.様式第二_集計_行.集計先頭行 To CType(11, en.様式第二_集計_行)
                                Dim i集計サービス種類 As Integer = ToInt(i様式第二.集計行(CInt(i行), 0), False)
                                If 0 = i集計サービス種類 Then
                                    Exit For
                                End If
                                If "" = 利用者請求書_サービス事業所リスト(i集計サービス種類) Then
                                Else
                                    Dim i集計_負担額 As Integer = ToInt(i様式第二.集計行(CInt(i行), 9), False)
                                    is1_arrサービス種類別実績有り(i集計サービス種類) = i集計_負担額
                                    is1_arrサービス種類別減額対象(i集計サービス種類) = i集計_負担額
                                End If
                            Next

                            ' Up to four social-welfare rows are read; column 4 is the reduction
                            ' and is added to the invoice and to i負担軽減額_社福.
                            For i社福行 As en.様式第二_社会福祉法人_行 = en.様式第二_社会福祉法人_行.集計先頭行 To CType(4, en.様式第二_社会福祉法人_行)
                                Dim i社福サービス種類 As Integer = ToInt(i様式第二.社会福祉法人行(CInt(i社福行), 0), False)
                                If 0 = i社福サービス種類 Then
                                    Exit For
                                End If
                                If "" = 利用者請求書_サービス事業所リスト(i社福サービス種類) Then
                                Else
                                    Dim i軽減額 As Integer = ToInt(i様式第二.社会福祉法人行(CInt(i社福行), 4), False)
                                    .負担軽減額_社会福祉法人 = .負担軽減額_社会福祉法人 + i軽減額
                                    i負担軽減額_社福 = i負担軽減額_社福 + i軽減額

                                    is1_arrサービス種類別実績有り(i社福サービス種類) = ToInt(i様式第二.社会福祉法人行(CInt(i社福行), 5), False)
                                    .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(i社福サービス種類) += i軽減額

                                    ' The kind-11 social-welfare reduction is also kept
                                    ' separately, for the scheme-2 comparison below.
                                    If 11 = i社福サービス種類 Then
                                        事業所_入力上の集計表_負担額 = 事業所_入力上の集計表_負担額 + i軽減額
                                    End If
                                    If Not Is医療費控除の計算中 Then
                                        i負担軽減額_サービス種類別(2, i社福サービス種類) = i軽減額
                                    End If
                                End If
                            Next
                        Next
                    Next

                    Dim 事業所_入力上の負担軽減総合計 As Integer = 0
                    Dim 訪問_負担額分_事業所_上表分 As Integer = 0
                    ' Each reduction record counts only when its payment method contains "受領委任";
                    ' the leading character of 制度 picks scheme 1, 2 or 3.
                    For Each t1 As c請求_負担額減額 In _請求情報_介護保険.負担額減額リスト
                        If "1" = Mid(t1.制度, 1, 1) AndAlso InStr(t1.助成費の支給方法, "受領委任") > 0 Then
                            '*     * *制度1**制度1**制度1**制度1* *    *
                            o利用者請求書.医療費控除額_負担額制度1_率情報 = CStr(10.0R - t1.率)

                            Dim is1わわりに使う As Integer = 0
                            ' Scheme 1 rates use tenths. Example: 率 7, base 3000 and an adjustment
                            ' value of 0 give Fix(3000*3/10)=900. The user-total here uses the
                            ' non-deductible base from the cap step, while the invoice uses the
                            ' 様式第二 burdens of kinds 11, 61 and 71.
                            is1わわりに使う = Fix(t1._p小数点以下調整値 + 医療費の対象外となる場合の負担減額額 * (10.0R - t1.率) / 10)
                            Dim is1_訪問介護分 As Integer = Fix(t1._p小数点以下調整値 + is1_arrサービス種類別実績有り(11) * (10.0R - t1.率) / 10)
                            Dim is1_サービス種類61分 As Integer = Fix(t1._p小数点以下調整値 + is1_arrサービス種類別実績有り(61) * (10.0R - t1.率) / 10)
                            Dim is1_サービス種類71分 As Integer = Fix(t1._p小数点以下調整値 + is1_arrサービス種類別実績有り(71) * (10.0R - t1.率) / 10)

                            .負担軽減額_訪問介護 = .負担軽減額_訪問介護 + is1_訪問介護分
                            .負担軽減額_訪問介護 = .負担軽減額_訪問介護 + is1_サービス種類61分
                            .負担軽減額_訪問介護 = .負担軽減額_訪問介護 + is1_サービス種類71分

                            i負担軽減額_訪問介護_合計 = i負担軽減額_訪問介護_合計 + (is1わわりに使う + is1_サービス種類61分 + is1_サービス種類71分)

                            ' A positive kind-11 share also brings in the limit-excess and 生活援助
                            ' portions. When the kind-11 share is 0, only the kind-61 and 71
                            ' breakdowns are updated.
                            If 0 < is1_訪問介護分 Then
                                i制度1_限度超過分合計 = i制度1_限度超過分合計 + Fix(t1._p小数点以下調整値 + 事業所_入力上の訪問介護区分支給限度基準を超える単位数 * (10.0R - t1.率) / 10)
                                Dim is1_生活援助分 As Integer = Fix(t1._p小数点以下調整値 + o利用者請求書.医療費控除額_訪問介護_生活援助のみ * (10.0R - t1.率) / 10)

                                事業所_入力上の負担軽減総合計 = 事業所_入力上の負担軽減総合計 + is1_生活援助分
                                訪問_負担額分_事業所_上表分 = 訪問_負担額分_事業所_上表分 + is1_生活援助分
                                i負担軽減額_訪問介護_事業所_上表分 = i負担軽減額_訪問介護_事業所_上表分 + is1わわりに使う

                                ' With no 生活援助 portion, the user-total is replaced by the
                                ' non-deductible-base share alone; otherwise the kind-11 share and
                                ' the 生活援助 share are both recorded.
                                If 0 = is1_生活援助分 AndAlso 0 < i負担軽減額_訪問介護_事業所_上表分 Then
                                    i負担軽減額_訪問介護_合計 = is1わわりに使う
                                    .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(11) += is1わわりに使う
                                Else
                                    .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(11) += is1_訪問介護分
                                    .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(1) += is1_生活援助分
                                End If
                            Else
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(61) += is1_サービス種類61分
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(71) += is1_サービス種類71分
                            End If
                            ' Plain assignment, so with several scheme-1 records the last one sets
                            ' the per-kind values.
                            If Not Is医療費控除の計算中 Then
                                i負担軽減額_サービス種類別(1, 11) = is1_訪問介護分
                                i負担軽減額_サービス種類別(1, 61) = is1_サービス種類61分
                                i負担軽減額_サービス種類別(1, 71) = is1_サービス種類71分
                            End If
                        End If

                        ' Scheme 2 also requires kind 11 in its target list, and its rate is in
                        ' hundredths. Example: 率 25 on a limit excess of 200 gives 50.
                        If "2" = Mid(t1.制度, 1, 1) AndAlso t1.減額対象_サービス種類リスト(11) AndAlso 0 < InStr(t1.助成費の支給方法, "受領委任") Then
                            '*     * *制度2**制度2**制度2**制度2* *    *
                            o利用者請求書.医療費控除額_負担額制度2_率情報 = CStr(t1.率)
                            Dim is2_限度超過分 As Integer = Fix(t1._p小数点以下調整値 + 事業所_入力上の訪問介護区分支給限度基準を超える単位数 * t1.率 / 100)
                            i制度2_限度超過分合計 = i制度2_限度超過分合計 + is2_限度超過分
                            Dim is2_生活援助分 As Integer = Fix(t1._p小数点以下調整値 + o利用者請求書.医療費控除額_訪問介護_生活援助のみ * t1.率 / 100)
                            事業所_入力上の負担軽減総合計 = 事業所_入力上の負担軽減総合計 + is2_生活援助分
                            訪問_負担額分_事業所_上表分 = 訪問_負担額分_事業所_上表分 + is2_生活援助分
                            ' The social-welfare total grows by the kind-11 social-welfare
                            ' reduction less the 生活援助 share, never below 0.
                            i負担軽減額_社福_総合計 = i負担軽減額_社福_総合計 + Math.Max(0, 事業所_入力上の集計表_負担額 - is2_生活援助分)

                            ' With no 生活援助 share, the kind-11 social-welfare reduction in
                            ' i負担軽減額_社福 is replaced by the rate applied to the non-deductible
                            ' base.
                            If 0 = is2_生活援助分 AndAlso 0 < i負担軽減額_社福_総合計 Then
                                i負担軽減額_社福 = i負担軽減額_社福 - 事業所_入力上の集計表_負担額

                                Dim is2_対象額 As Integer = 0
                                is2_対象額 = 医療費の対象外となる場合の負担減額額
                                Dim is2_社福軽減額 As Integer = Fix(t1._p小数点以下調整値 + is2_対象額 * t1.率 / 100)
                                i負担軽減額_社福 = i負担軽減額_社福 + is2_社福軽減額

                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(11) = is2_社福軽減額
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(1) = 0
                            Else
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(11) += is2_限度超過分
                                .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(1) += is2_生活援助分
                            End If
                        End If

                        ' Scheme 3 is printed as the gap between its rate and the card's
                        ' restricted rate, times 10.
                        If "3" = Mid(t1.制度, 1, 1) AndAlso InStr(t1.助成費の支給方法, "受領委任") > 0 Then
                            '*     * *制度3**制度3**制度3**制度3* *    *
                            o利用者請求書.医療費控除額_負担額制度3_率情報 = CStr((t1.率 - _請求情報_介護保険.保険証情報.制限給付率) * 10)

                            ' Each kind 11 to 98 in the record's target list is handled on its
                            ' own; only the first total row of that kind in the working copy is
                            ' used.
                            For is3_サービス種類 As Integer = 11 To 98

                                If t1.減額対象_サービス種類リスト(is3_サービス種類) Then
                                    Dim is3_給付率支給の保険給付額 As Integer = 0
                                    Dim i3保険適用 As Integer = 0
                                    Dim i3給付率の場合 As Double = 0.0

                                    For Each is3 As c請求_基本 In o合計行要素コピー
                                        If is3.Is合計行 AndAlso is3.intサービス種類 = is3_サービス種類 Then
                                            is3_給付率支給の保険給付額 = is3.公費含む区分支給限度基準内単位数(0) + is3.公費含む区分支給限度対象外_単位数(0)

                                            Dim i公費含む区分支給限度基準内単位数_公費の分 As Integer = 0
                                            For is3_ii As en.保険分と公費分 = en.保険分と公費分.公費1 To CType(3, en.保険分と公費分)
                                                i公費含む区分支給限度基準内単位数_公費の分 = i公費含む区分支給限度基準内単位数_公費の分 + (is3.公費含む区分支給限度基準内単位数(is3_ii) + is3.公費含む区分支給限度対象外_単位数(is3_ii))
                                            Next

                                            ' The insured units (index 0, in-limit plus
                                            ' outside-limit) minus the units of public funds 1 to
                                            ' 3 are converted to yen with the row's unit price in
                                            ' hundredths.
                                            is3_給付率支給の保険給付額 = is3_給付率支給の保険給付額 - i公費含む区分支給限度基準内単位数_公費の分
                                            is3_給付率支給の保険給付額 = Fix(is3_給付率支給の保険給付額 * is3.単位数単価 / 100)
                                            i3保険適用 = is3.公費本人負担額(0) + is3.公費本人負担額(1) + is3.公費本人負担額(2)
                                            i3給付率の場合 = is3.保険給付率

                                            Exit For
                                        End If
                                    Next

                                    ' Example: base 20000, 率 95 and 給付率 90 give
                                    ' Fix(20000*5/100)=1000. When 率 is 100, the result is the
                                    ' uninsured remainder, 20000-18000=2000.
                                    Dim is3_生保負担 As Integer = Fix(t1._p小数点以下調整値 + is3_給付率支給の保険給付額 * (t1.率 - i3給付率の場合) / 100)
                                    If 100.0R = t1.率 Then
                                        is3_生保負担 = is3_給付率支給の保険給付額 - Fix(is3_給付率支給の保険給付額 * i3給付率の場合 / 100)
                                    Else
                                        ' When the rule bases the reduction on the user share,
                                        ' the 様式第二 burden is scaled by the rate gap over the
                                        ' burden rate (100 - 給付率). For example, 1000 at 給付率 90
                                        ' with a gap of 5 gives 500.
                                        If t1._p軽減額の算定方法 = c請求_負担額減額.en制度3_軽減額の算定方法.利用者負担額から Then
                                            '負担額を基準に...
                                            is3_生保負担 = Fix(t1._p小数点以下調整値 + is1_arrサービス種類別減額対象(is3_サービス種類) * (t1.率 - i3給付率の場合) / (100.0R - i3給付率の場合))
                                        End If
                                    End If

                                    ' The amount is capped by the kind's 様式第二 burden.
                                    Dim i3補正 As Integer = is1_arrサービス種類別減額対象(is3_サービス種類)
                                    is3_生保負担 = Math.Min(i3補正, is3_生保負担)

                                    '公費請求額が減額されている場合がある => この差額を引く必要あり
                                    Dim is3_減額された公費請求額差額分 As Integer = is1_arrサービス種類別減額対象(is3_サービス種類) - is1_arrサービス種類別実績有り(is3_サービス種類)

                                    ' The difference between the 集計 burden and social-welfare
                                    ' column 5 is subtracted, never below 0. Example: 2000 and
                                    ' 1500 give a difference of 500, so 1000 becomes 500.
                                    Dim is3_請求 As Integer = Math.Max(0, is3_生保負担 - is3_減額された公費請求額差額分)

                                    .負担軽減額_全サービス種類 = .負担軽減額_全サービス種類 + is3_請求
                                    i負担軽減額_サービス種類別(3, is3_サービス種類) = is3_請求

                                    ' Deduction-target kinds count toward the amount subtracted
                                    ' from the deduction; other kinds count toward
                                    ' 事業所_入力上の負担軽減総合計.
                                    If is医療費控除対象_サービス種類(is3_サービス種類) Then
                                        i負担軽減額_訪問介護_給付率 = i負担軽減額_訪問介護_給付率 + is3_請求
                                    End If
                                    If Not is医療費控除対象_サービス種類(is3_サービス種類) Then
                                        事業所_入力上の負担軽減総合計 = 事業所_入力上の負担軽減総合計 + is3_請求
                                    End If
                                    .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_給付率_減額分(is3_サービス種類) += is3_請求

                                    If 11 = is3_サービス種類 Then
                                        ' For kind 11 the limit-excess and 生活援助 shares are scaled
                                        ' by the card's restricted rate, not the row's rate: gap
                                        ' over (100 - 制限給付率).
                                        i負担軽減額_訪問介護_給付率___総合計 = _
                                            i負担軽減額_訪問介護_給付率___総合計 + _
                                                Fix(t1._p小数点以下調整値 + 事業所_入力上の訪問介護区分支給限度基準を超える単位数 * (t1.率 - _請求情報_介護保険.保険証情報.制限給付率) / (100 - _請求情報_介護保険.保険証情報.制限給付率))

                                        Dim is3_生活援助分 As Integer = Fix(t1._p小数点以下調整値 + o利用者請求書.医療費控除額_訪問介護_生活援助のみ * (t1.率 - _請求情報_介護保険.保険証情報.制限給付率) / (100 - _請求情報_介護保険.保険証情報.制限給付率))
                                        事業所_入力上の負担軽減総合計 = 事業所_入力上の負担軽減総合計 + is3_生活援助分
                                        訪問_負担額分_事業所_上表分 = 訪問_負担額分_事業所_上表分 + is3_生活援助分
                                        .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_給付率_減額分(1) += is3_生活援助分

                                        ' The lower-table base is the non-deductible amount less
                                        ' this kind's public personal burden, never below 0.
                                        Dim is3_負担額 As Integer = Math.Max(0, 医療費の対象外となる場合の負担減額額 - i3保険適用)
                                        Dim is3_介護額_訪問介護_事業所_下表分 As Integer = Fix(t1._p小数点以下調整値 + is3_負担額 * (t1.率 - _請求情報_介護保険.保険証情報.制限給付率) / (100 - _請求情報_介護保険.保険証情報.制限給付率))
                                        i制度3_下表分合計 = i制度3_下表分合計 + is3_介護額_訪問介護_事業所_下表分

                                        ' With no 生活援助 share, this kind's contribution to the
                                        ' subtraction is replaced by the lower-table share less
                                        ' the social-welfare reduction, never below 0, and the
                                        ' breakdown is overwritten to match.
                                        If 0 = is3_生活援助分 AndAlso 0 <= is3_介護額_訪問介護_事業所_下表分 Then
                                            Dim is3_調整額 As Integer = Fix(t1._p小数点以下調整値 + is3_負担額 * (t1.率 - _請求情報_介護保険.保険証情報.制限給付率) / (100 - _請求情報_介護保険.保険証情報.制限給付率))
                                            is3_調整額 = Math.Max(0, is3_調整額 - i負担軽減額_社福)

                                            i負担軽減額_訪問介護_給付率 = i負担軽減額_訪問介護_給付率 - is3_請求
                                            i負担軽減額_訪問介護_給付率 = i負担軽減額_訪問介護_給付率 + is3_調整額

                                            .医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_給付率_減額分(is3_サービス種類) = is3_調整額
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next

                    ' All three scheme reductions on deduction-target services are taken out of
                    ' the deduction.
                    .医療費控除額 = .医療費控除額 - (i負担軽減額_訪問介護_合計 + i負担軽減額_社福 + i負担軽減額_訪問介護_給付率)
                    ' When the kind-11 personal burden is smaller than the pass-3 value, the
                    ' difference is removed. Example: 300 against 500 removes 200 and keeps 300 as
                    ' the figure used.
                    If 0 < 事業所_入力上の介護保険対象分訪問介護の公費本人負担額 Then
                        Dim i一番大きいとみなす As Integer = Math.Min(事業所_入力上の介護保険対象分訪問介護の公費本人負担額, 事業所_入力上の医療費控除対象分訪問介護の保険対象分)

                        If 事業所_入力上の介護保険対象分訪問介護の公費本人負担額 < 事業所_入力上の医療費控除対象分訪問介護の保険対象分 Then
                            .医療費控除額 = .医療費控除額 - (事業所_入力上の医療費控除対象分訪問介護の保険対象分 - i一番大きいとみなす)
                        End If
                        .医療費控除額_内訳印刷用_サービス種類別医療費控除額_公費負担分(11) = -1 * (i一番大きいとみなす - .医療費控除額_内訳印刷用_サービス種類別医療費控除額(11))
                    End If

                    Dim 事業所_入力上の医療費控除対象額_減額後 As Integer = 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額 - i負担軽減額_訪問介護_事業所_上表分 - i負担軽減額_社福_総合計 - i制度3_下表分合計
                    Dim 訪問介護_実績負担額 As Integer = is1_arrサービス種類別実績有り(11)

                    ' With a kind-11 deduction cap and kind-11 full self-pay both present, part of
                    ' the 生活援助-only amount is treated as a subsidy. It is either that amount less
                    ' its reduction shares, or the limit excess less the three limit-excess
                    ' reductions, whichever case the comparison picks.
                    If 0 < 事業所_入力上の介護保険対象分訪問介護の医療費控除対象額 AndAlso 0 < 訪問介護の全額自費分合計 Then
                        Dim i対象外になる場合の助成額 As Integer = 0

                        If .医療費控除額_訪問介護_生活援助のみ < 事業所_入力上の訪問介護区分支給限度基準を超える単位数 Then
                            i対象外になる場合の助成額 = .医療費控除額_訪問介護_生活援助のみ - 訪問_負担額分_事業所_上表分
                        Else
                            i対象外になる場合の助成額 = 事業所_入力上の訪問介護区分支給限度基準を超える単位数 _
                                                        - (i制度1_限度超過分合計 + i制度2_限度超過分合計 + i負担軽減額_訪問介護_給付率___総合計)
                        End If

                        .医療費控除額_訪問介護_生活援助のみ = .医療費控除額_訪問介護_生活援助のみ - i対象外になる場合の助成額

                        o利用者請求書.医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(1) = i対象外になる場合の助成額

                    End If
                    ' Whatever remains of the 生活援助-only amount is removed; after the kind-11 cap
                    ' step it is 0, so this has no effect then.
                    .医療費控除額 = .医療費控除額 - o利用者請求書.医療費控除額_訪問介護_生活援助のみ

                    '医療保険分の利用者負担を加算する
                    .医療費控除額 = .医療費控除額 + i合計_利用者負担員_医療

                    ' The deduction is never printed negative.
                    If .医療費控除額 < 0 Then
                        .医療費控除額 = 0
                    End If

                    ' Set when at least one row in the working copy is an insurance row; it adds
                    ' the care-insurance heading lines.
                    Dim i単位数_なし_されど_保険外サービスあり As Boolean = False
                    For Each 別表行 As c請求_基本 In o合計行要素コピー
                        If Not 別表行.Is保険外サービス Then
                            i単位数_なし_されど_保険外サービスあり = True
                            Exit For
                        End If
                    Next

                    If i単位数_なし_されど_保険外サービスあり Then
                        Dim i別of別 As New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i別of別
                            .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                            .サービス名称 = "■介護保険サービス"
                            o利用者請求書.行ごとの請求データ_リスト.Add(i別of別)
                        End With

                        i別of別 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i別of別
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス
                            o利用者請求書.行ごとの請求データ_リスト.Add(i別of別)
                        End With
                    End If

                    Dim i単位数_PC_若元の請求単位数 As Integer = 0
                    Dim 比例処遇改善加算などの超過分_合計単位数 As Integer = 0
                    ' Insurance rows become printed lines; detail and option rows become detail
                    ' lines, and total rows close a group.
                    For Each i行区分 As c請求_基本 In o合計行要素コピー
                        If i行区分.Is保険外サービス Then
                            Continue For
                        End If

                        If i行区分.Is明細行 OrElse i行区分.Isオプション行 Then
                            Dim i利用者請求データ As New cデータ_請求_利用者請求書.c請求_1行分_データ
                            With i利用者請求データ
                                .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.明細_介護サービス

                                .サービス名称 = i行区分.サービス名称
                                ' Discounted units are shown when positive, otherwise the service
                                ' units; the count is the insured count at index 0.
                                .単位 = CInt(IIf(i行区分.割引後単位数 > 0, i行区分.割引後単位数, i行区分.サービス単位数))
                                .回数 = i行区分.公費含む回数(0)

                                ' Welfare equipment always prints count 1 and the product name cut
                                ' to 34 half-width characters, or the product code when there is
                                ' no name. Kind 11 prints the actual minutes instead.
                                If i行区分.Is福祉用具 Then
                                    .回数 = 1
                                    .補足情報 = i行区分.福祉用具用_商品コード
                                    If "" <> i行区分.福祉用具用_商品名 Then
                                        .補足情報 = s文字関係.Mid_半角文字数指定(i行区分.福祉用具用_商品名, 34, True)
                                    End If
                                ElseIf 11 = ToInt(i行区分.サービス種類, False) Then
                                    If 0 < i行区分.訪問介護_実サービス時間数 Then
                                        .補足情報 = String.Format("{0}分", i行区分.訪問介護_実サービス時間数)
                                    End If
                                End If
                                .請求単位数 = i行区分.公費含むサービス単位数_金額(0)
                                ' Addition rows also include their over-limit units in the billed
                                ' units.
                                If i行区分.Is介護職員処遇改善加算行 OrElse i行区分.Is特地加算行や中山間地域行 Then
                                    .請求単位数 = .請求単位数 + i行区分.区分支給限度基準を超える単位数
                                End If
                                ' The running sum resets at each total line. Example: detail lines
                                ' of 300 and 250 units give a total line of 550 units.
                                i単位数_PC_若元の請求単位数 = i単位数_PC_若元の請求単位数 + .請求単位数

                                .保険請求額 = i行区分.保険給付額
                                .TMS_介護保険_別表_合計行 = i行区分
                            End With
                            o利用者請求書.行ごとの請求データ_リスト.Add(i利用者請求データ)
                        End If

                        If i行区分.Is合計行 Then

                            Dim i利用者請求データ As New cデータ_請求_利用者請求書.c請求_1行分_データ
                            With i利用者請求データ
                                .明細または合計 = TelmeVik.en.利用者請求書_行区分.合計行
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.明細_介護サービス

                                .サービス名称 = c請求_基本.Get合計サービス種類名称(ToInt(i行区分.サービス種類, False), "")

                                .請求単位数 = i単位数_PC_若元の請求単位数
                                i単位数_PC_若元の請求単位数 = 0

                                ' The unit price is stored in hundredths, so 1000 prints as 10.
                                .単位数単価 = i行区分.単位数単価 / 100

                                .保険請求額 = i行区分.保険給付額
                                .利用者負担額_全額自費分 = i行区分.利用者負担額_全額自費分
                                .利用者負担額_保険対象分 = i行区分.利用者負担額_保険対象分
                                .利用者負担額 = i行区分.利用者負担額_保険対象分

                                .TMS_介護保険_別表_合計行 = i行区分

                                .TMS_介護保険_処遇改善加算などの超過分_合計単位数 = 比例処遇改善加算などの超過分_合計単位数
                                比例処遇改善加算などの超過分_合計単位数 = 0

                                ' Only positive reductions for this row's kind are copied; the
                                ' scheme index picks the column, as the existing labels show.
                                For 区分基準 As Integer = 1 To 3
                                    Dim i軽減額 As Integer = i負担軽減額_サービス種類別(区分基準, i行区分.intサービス種類)

                                    If 0 < i軽減額 Then
                                        If 1 = 区分基準 Then
                                            '利用者負担額減額分 訪問介護
                                            .TMS_訪問介護軽減_負担額分 = i軽減額
                                        ElseIf 2 = 区分基準 Then
                                            '介護保険 社福軽減
                                            .TMS_社福軽減_介護保険_負担額分 = i軽減額
                                        ElseIf 3 = 区分基準 Then
                                            '介護保険 給付率軽減
                                            .TMS_給付率軽減_介護保険_負担額分 = i軽減額
                                        End If
                                    End If
                                Next

                            End With

                            o利用者請求書.行ごとの請求データ_リスト.Add(i利用者請求データ)

                        End If
                    Next

                    Dim b見出し追加済み As Boolean = False
                    ' When the invoice has full self-pay, the "other costs" headings and one
                    ' over-limit line (償還払い分 when flagged) are added, and the headings are marked
                    ' as added.
                    If o利用者請求書.合計_利用者負担額_全額自費分 > 0 Then
                        Dim i利用者請求データ As New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i利用者請求データ
                            .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                            .サービス名称 = ""
                        End With
                        .行ごとの請求データ_リスト.Add(i利用者請求データ)

                        i利用者請求データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i利用者請求データ
                            .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                            .サービス名称 = "■その他の費用"
                        End With
                        .行ごとの請求データ_リスト.Add(i利用者請求データ)

                        i利用者請求データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i利用者請求データ
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_その他の費用
                        End With
                        .行ごとの請求データ_リスト.Add(i利用者請求データ)

                        i利用者請求データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With i利用者請求データ
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分
                            .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行

                            .サービス名称 = "支給限度基準額超過分"
                            If 保険外データが存在した場合フラグ Then
                                .サービス名称 = "償還払い分"
                            End If
                            .単位 = 0
                            .回数 = 0
                            .請求単位数 = 0
                            .単位数単価 = 0.0R
                            .保険請求額 = 0

                            .利用者負担額 = o利用者請求書.合計_利用者負担額_全額自費分
                        End With
                        .行ごとの請求データ_リスト.Add(i利用者請求データ)

                        b見出し追加済み = True
                    End If

                    ' Medical lines go to the top of the invoice, and the headings flag is reset
                    ' so the attached section adds its own headings.
                    If 0 < i行ごとの請求データ_医療.Count Then
                        b見出し追加済み = False

                        ' If care lines exist, the first medical line is moved to the end of the
                        ' medical block; otherwise it is dropped. Example: medical [H,a,b] with
                        ' care lines gives an invoice starting a, b, H, followed by the care
                        ' lines.
                        If 0 < o利用者請求書.行ごとの請求データ_リスト.Count Then
                            Dim i基本介護の将来的な訪問看護の部分 As cデータ_請求_利用者請求書.c請求_1行分_データ
                            i基本介護の将来的な訪問看護の部分 = i行ごとの請求データ_医療(0)
                            i行ごとの請求データ_医療.RemoveAt(0)
                            i行ごとの請求データ_医療.Add(i基本介護の将来的な訪問看護の部分)
                        Else
                            i行ごとの請求データ_医療.RemoveAt(0)
                        End If
                        For 医療_ii As Integer = 0 To i行ごとの請求データ_医療.Count - 1
                            o利用者請求書.行ごとの請求データ_リスト.Insert(医療_ii, i行ごとの請求データ_医療(医療_ii))
                        Next
                    End If

                    ' A zero invoice stays zero only when the medical burden is also zero.
                    If _請求情報_介護保険.Is利用者請求書_金額が０円 Then
                        _請求情報_介護保険.Is利用者請求書_金額が０円 = (0 = i合計_利用者負担員_医療)
                    End If

                    o利用者請求書.社福軽減_食費のみ_付帯サービス = 0
                    o利用者請求書.社福軽減_居住費のみ_付帯サービス = 0
                    o利用者請求書.社福軽減_食費のみ_医療費控除の対象_付帯サービス = 0
                    o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_付帯サービス = 0

                    o利用者請求書.社福軽減_食費のみ_居住サービス = 0
                    o利用者請求書.社福軽減_居住費のみ_居住サービス = 0

                    o利用者請求書.社福軽減_食費のみ_単独サービス = 0
                    o利用者請求書.社福軽減_居住費のみ_単独サービス = 0
                    o利用者請求書.社福軽減_食費のみ_医療費控除の対象_単独サービス = 0
                    o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_単独サービス = 0

                    ' Attached non-insurance lines are printed in the order set by the comparer,
                    ' on a copy so the invoice's own list keeps its order.
                    If o利用者請求書.付帯_保険外サービス_リスト.Count > 0 Then
                        Dim 付帯明細行 As New cデータ_請求_利用者請求書.c請求_1行分_データ
                        Dim i付帯_順_付帯サービス_ソート_リスト As New List(Of cデータ_請求_利用者請求書.c付帯_保険外サービス_データ)
                        For Each 付帯保険外 As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ In o利用者請求書.付帯_保険外サービス_リスト
                            i付帯_順_付帯サービス_ソート_リスト.Add(付帯保険外)
                        Next

                        i付帯_順_付帯サービス_ソート_リスト.Sort(New cデータ_請求_利用者請求書.ソート_付帯_保険外サービス_データ())

                        ' Per-kind meal and lodging reductions of eligible lines; after the loop
                        ' any rounding leftover is given to the first kind that has a reduction.
                        Dim 社会福祉法人の軽減額Arr As Integer()
                        Dim 社会福祉法人の軽減額_居住Arr As Integer()
                        社会福祉法人の軽減額Arr = New Integer(99) {} '食費用
                        社会福祉法人の軽減額_居住Arr = New Integer(99) {} '居住用

                        Dim 合計分の別ワーク_複数用 As New List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)

                        For Each 付帯保険外 As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ In i付帯_順_付帯サービス_ソート_リスト
                            ' The headings are added once, before the first attached line, unless
                            ' an earlier section already added them.
                            If Not b見出し追加済み Then
                                b見出し追加済み = True
                                With 付帯明細行
                                    .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                    .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                                    .サービス名称 = ""
                                End With
                                .行ごとの請求データ_リスト.Add(付帯明細行)

                                付帯明細行 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                                With 付帯明細行
                                    .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                    .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                                    .サービス名称 = "■その他の費用"
                                End With
                                .行ごとの請求データ_リスト.Add(付帯明細行)

                                付帯明細行 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                                With 付帯明細行
                                    .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_その他の費用
                                End With
                                .行ごとの請求データ_リスト.Add(付帯明細行)
                            End If
                            付帯明細行 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                            With 付帯明細行
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.明細_付帯サービス
                                .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行

                                .サービス名称 = 付帯保険外.サービス名称
                                .単位 = 0
                                .回数 = 付帯保険外.個数
                                .請求単位数 = 0
                                .単位数単価 = 付帯保険外.単価
                                .保険請求額 = 0
                                .利用者負担額 = 付帯保険外.金額
                                ' Amounts marked for the deduction are added to it in full; their
                                ' social-welfare reductions are taken back out at the end.
                                If 付帯保険外.Is医療費控除に含める Then
                                    o利用者請求書.医療費控除額 = o利用者請求書.医療費控除額 + .利用者負担額
                                End If
                                .Is回数を印刷しない = 付帯保険外.Is回数を印刷しない

                                ' Per-kind attached totals add unit price times the per-kind count
                                ' for every kind 11 to 99.
                                For サービス種類 As Integer = 11 To 99
                                    サービス種類別_付帯サービス金額合計(サービス種類) = サービス種類別_付帯サービス金額合計(サービス種類) + 付帯保険外.単価 * 付帯保険外.サービス種類別_個数(サービス種類)
                                Next

                                ' Each line's reduction is rated on its own: Fix(adjustment +
                                ' amount × count × rate / 100).
                                Dim 社会福祉法人の軽減額_付帯食費 As Integer = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + 付帯保険外.社福軽減_食費_軽減金額 * 付帯保険外.社福軽減_個数 * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                                Dim 付加サービス_社福軽減_居住費_カラム用 As Integer = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + 付帯保険外.社福軽減_居住費_軽減金額 * 付帯保険外.社福軽減_個数 * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)

                                .TMS_付帯または居住サービス = 付帯保険外
                                .TMS_社福軽減_食費_負担額分 = 社会福祉法人の軽減額_付帯食費
                                .TMS_社福軽減_居住費_負担額分 = 付加サービス_社福軽減_居住費_カラム用
                                合計分の別ワーク_複数用.Add(付帯明細行)

                                If o利用者請求書.社福軽減_利用者負担分_対象サービス種類(付帯保険外.サービス種類) Then
                                    社会福祉法人の軽減額Arr(付帯保険外.サービス種類) += 社会福祉法人の軽減額_付帯食費
                                    社会福祉法人の軽減額_居住Arr(付帯保険外.サービス種類) += 付加サービス_社福軽減_居住費_カラム用
                                End If
                            End With
                            .行ごとの請求データ_リスト.Add(付帯明細行)

                            ' The invoice sums collect unrated amounts of eligible kinds; they are
                            ' rated once after the loop.
                            If o利用者請求書.社福軽減_利用者負担分_対象サービス種類(付帯保険外.サービス種類) Then
                                o利用者請求書.社福軽減_食費のみ_付帯サービス = o利用者請求書.社福軽減_食費のみ_付帯サービス + 付帯保険外.社福軽減_食費_軽減金額 * 付帯保険外.社福軽減_個数
                                o利用者請求書.社福軽減_居住費のみ_付帯サービス = o利用者請求書.社福軽減_居住費のみ_付帯サービス + 付帯保険外.社福軽減_居住費_軽減金額 * 付帯保険外.社福軽減_個数

                                If 付帯保険外.Is医療費控除に含める Then
                                    o利用者請求書.社福軽減_食費のみ_医療費控除の対象_付帯サービス = o利用者請求書.社福軽減_食費のみ_医療費控除の対象_付帯サービス + 付帯保険外.社福軽減_食費_軽減金額 * 付帯保険外.社福軽減_個数
                                    o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_付帯サービス = o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_付帯サービス + 付帯保険外.社福軽減_居住費_軽減金額 * 付帯保険外.社福軽減_個数
                                End If
                            End If
                        Next

                        ' Rating the sum once can differ from the sum of rated lines. Example:
                        ' three lines of 333.4 rate to 333 each (999), while the sum rates to
                        ' 1000.
                        o利用者請求書.社福軽減_食費のみ_付帯サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_食費のみ_付帯サービス * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                        o利用者請求書.社福軽減_居住費のみ_付帯サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_居住費のみ_付帯サービス * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)

                        ' The leftover is the rated total less all per-kind amounts; it goes to
                        ' the first kind with a positive reduction, here 1.
                        Dim i_食費のみ_付帯 As Integer = o利用者請求書.社福軽減_食費のみ_付帯サービス
                        Dim i_居住費のみ_付帯 As Integer = o利用者請求書.社福軽減_居住費のみ_付帯サービス
                        For サービス種類_cInt As Integer = 11 To 98
                            i_食費のみ_付帯 = i_食費のみ_付帯 - 社会福祉法人の軽減額Arr(サービス種類_cInt)
                            i_居住費のみ_付帯 = i_居住費のみ_付帯 - 社会福祉法人の軽減額_居住Arr(サービス種類_cInt)
                        Next

                        For サービス種類_cInt As Integer = 11 To 98
                            If 0 < 社会福祉法人の軽減額Arr(サービス種類_cInt) Then
                                社会福祉法人の軽減額Arr(サービス種類_cInt) += i_食費のみ_付帯
                                Exit For
                            End If
                        Next

                        For サービス種類_cInt As Integer = 11 To 98
                            If 0 < 社会福祉法人の軽減額_居住Arr(サービス種類_cInt) Then
                                社会福祉法人の軽減額_居住Arr(サービス種類_cInt) += i_居住費のみ_付帯
                                Exit For
                            End If
                        Next

                        ' Reductions are taken off the per-kind attached totals.
                        For サービス種類_cInt As Integer = 11 To 98
                            サービス種類別_付帯サービス金額合計(サービス種類_cInt) = _
                                    サービス種類別_付帯サービス金額合計(サービス種類_cInt) - (社会福祉法人の軽減額Arr(サービス種類_cInt) + 社会福祉法人の軽減額_居住Arr(サービス種類_cInt))
                        Next

                        ' The same leftover is added to the first line with a positive meal or
                        ' lodging reduction, so the line amounts add up to the invoice total.
                        If 0 < 合計分の別ワーク_複数用.Count Then
                            Dim 付帯_食費軽減 As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing
                            Dim 付帯_居住軽減 As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing

                            Dim i負担軽減額_付帯_食費 As Integer = o利用者請求書.社福軽減_食費のみ_付帯サービス
                            Dim i負担軽減額_付帯_居住 As Integer = o利用者請求書.社福軽減_居住費のみ_付帯サービス
                            For Each 別ワーク_複数用 As cデータ_請求_利用者請求書.c請求_1行分_データ In 合計分の別ワーク_複数用
                                If 0 < 別ワーク_複数用.TMS_社福軽減_食費_負担額分 AndAlso 付帯_食費軽減 Is Nothing Then
                                    付帯_食費軽減 = 別ワーク_複数用
                                End If
                                If 0 < 別ワーク_複数用.TMS_社福軽減_居住費_負担額分 AndAlso 付帯_居住軽減 Is Nothing Then
                                    付帯_居住軽減 = 別ワーク_複数用
                                End If
                                i負担軽減額_付帯_食費 = i負担軽減額_付帯_食費 - 別ワーク_複数用.TMS_社福軽減_食費_負担額分
                                i負担軽減額_付帯_居住 = i負担軽減額_付帯_居住 - 別ワーク_複数用.TMS_社福軽減_居住費_負担額分
                            Next

                            If Not 付帯_食費軽減 Is Nothing Then
                                付帯_食費軽減.TMS_社福軽減_食費_負担額分 = 付帯_食費軽減.TMS_社福軽減_食費_負担額分 + i負担軽減額_付帯_食費
                            End If
                            If Not 付帯_居住軽減 Is Nothing Then
                                付帯_居住軽減.TMS_社福軽減_居住費_負担額分 = 付帯_居住軽減.TMS_社福軽減_居住費_負担額分 + i負担軽減額_付帯_居住
                            End If
                        End If

                        ' Deduction-eligible reduction sums are rated the same way and subtracted
                        ' from the deduction at the end.
                        o利用者請求書.社福軽減_食費のみ_医療費控除の対象_付帯サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_食費のみ_医療費控除の対象_付帯サービス * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                        o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_付帯サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_付帯サービス * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)
                    End If

                    b見出し追加済み = False
                    Dim 居住サービス_リスト As New List(Of cデータ_請求_利用者請求書.c付帯_保険外サービス_データ)
                    ' Residence records are fetched again and filtered as in the amount sum, this
                    ' time to build the printed lines.
                    Dim i居住利用2 As List(Of cデータ_基本) = cデータ_居住利用.CashList_居住利用一覧用リスト.f_DoFK_利用者と年月でデータを抽出する(strV.FK_利用者, d日付関係.西暦YM_Int(cデータ_請求_利用者請求書.請求対象年月))

                    For Each i居住利用_基本2 As cデータ_基本 In i居住利用2
                        Dim i居住 As cデータ_居住利用 = i居住利用_基本2
                        If i居住._Is家賃コード OrElse i居住._Is有効フラグ Then
                        Else
                            Continue For
                        End If
                        If is居住サービスを請求計算する AndAlso (99 = i居住._最新_請求サービス種類) Then
                        ElseIf "" = 利用者請求書_サービス事業所リスト(i居住._最新_請求サービス種類) Then
                            Continue For
                        End If

                        Dim 有料サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(i居住.課金コード)
                        ' A zero amount skips a non-rent record before proration.
                        If 0 = i居住._金額 AndAlso Not i居住._Is家賃コード Then
                            Continue For
                        End If
                        i居住.Set月単位の日割り情報(scheduleInfo)

                        If i居住._Is家賃コード = False AndAlso ("" = i居住.課金コード OrElse i居住._Is有効フラグ = False) Then
                            Continue For
                        End If
                        If i居住._Is家賃コード Then
                            '家賃は社会福祉法人の軽減対象者の対策上、無効データでも残している
                            If (PropIni.IsDebug_部屋情報_家賃を常に印刷する = False) AndAlso 0 = i居住._金額 Then
                                Continue For
                            End If
                        End If

                        Dim 居住利用_請求対象データ As Boolean = True
                        If 居住利用_請求対象データ Then

                            ' A null day becomes day 1 of the record's month when the certificate
                            ' date is built.
                            Dim d日付 As Date = d日付関係.西暦YM_Int2Date日指定(i居住.対象年月, CInt(IIf(mAdo.isNullInt(i居住.日付), 1, i居住.日付)))
                            Dim b請求段階で課金変更があっても表記する項目か As Boolean = False
                            Dim b社福法人減額対象 As Boolean = True
                            ' Monthly charges ask the certificate lookup to accept them even if
                            ' the charge changed during billing; the kind is passed as
                            ' Integer.MinValue.
                            If i居住._p課金単位 = cデータ_居住利用.en課金単位.月単位 Then
                                b請求段階で課金変更があっても表記する項目か = True
                            End If

                            Dim キー変更時の請求情報 As c請求_負担額減額 = c請求_負担額減額.Get社会福祉法人確認証(_請求情報_介護保険.負担額減額リスト, d日付, Integer.MinValue, b請求段階で課金変更があっても表記する項目か)
                            b社福法人減額対象 = キー変更時の請求情報._pIs受領委任払いや国保連による利用者請求書計算の対象

                            cデータ_請求_利用者請求書.c付帯_保険外サービス_データ.Add(i居住, 居住サービス_リスト, b社福法人減額対象)
                        End If
                    Next

                    居住サービス_リスト.Sort(New cデータ_請求_利用者請求書.ソート_付帯_保険外サービス_データ())
                    Dim b新規追加の場合 As Boolean = False

                    Dim 行ごとの請求データ_リスト_ワーク_複数用 As New List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)
                    For Each 居住1つ分 As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ In 居住サービス_リスト
                        Dim 請求明細行 As New cデータ_請求_利用者請求書.c請求_1行分_データ

                        ' The headings, under "■保険外サービスの費用", are added once before the first
                        ' residence line.
                        If Not b見出し追加済み Then
                            b見出し追加済み = True
                            With 請求明細行
                                .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                                .サービス名称 = ""
                            End With
                            .行ごとの請求データ_リスト.Add(請求明細行)

                            請求明細行 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                            With 請求明細行
                                .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                                .サービス名称 = "■保険外サービスの費用"
                            End With
                            .行ごとの請求データ_リスト.Add(請求明細行)

                            請求明細行 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                            With 請求明細行
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_保険外サービス
                            End With
                            .行ごとの請求データ_リスト.Add(請求明細行)
                        End If

                        請求明細行 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                        With 請求明細行
                            .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.明細_保険外サービス
                            .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行

                            .サービス名称 = 居住1つ分.サービス名称
                            .単位 = 0
                            .請求単位数 = 0
                            .回数 = 居住1つ分.個数
                            .請求単位数 = 0
                            .単位数単価 = 居住1つ分.単価
                            .保険請求額 = 0
                            .利用者負担額 = 居住1つ分.金額
                            .補足情報 = 居住1つ分.コメント

                            If 居住1つ分.Is医療費控除に含める Then
                                o利用者請求書.医療費控除額 = o利用者請求書.医療費控除額 + .利用者負担額
                            End If
                            .Is回数を印刷しない = 居住1つ分.Is回数を印刷しない
                            .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.一回単位
                            ' A unit containing "日" bills per day. A unit containing "月" bills per
                            ' day over the prorated days when there are any, otherwise per month.
                            If 0 < InStr(居住1つ分.回数の単位, "日") Then
                                .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.一日単位
                            ElseIf 0 < InStr(居住1つ分.回数の単位, "月") Then
                                '後の計算で回数を割るので、0の場合ははじく
                                If 0 < 居住1つ分.月単位で日割り日数 Then
                                    .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.一日単位
                                    .回数 = 居住1つ分.月単位で日割り日数
                                    ' Example: 30000 over 20 prorated days prints count 20 and
                                    ' unit price 1500.
                                    .単位数単価 = CInt(Fix(.利用者負担額 / .回数))
                                Else
                                    .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.一月単位
                                End If
                            End If

                            Dim 保険外合計行ありフラグ As Boolean = False
                            For Each 別表行 As c請求_基本 In o合計行要素コピー
                                If 別表行.Is合計行 AndAlso 別表行.Is保険外サービス Then
                                    保険外合計行ありフラグ = True
                                    Exit For
                                End If
                            Next
                            If Not 保険外合計行ありフラグ AndAlso Not b新規追加の場合 Then
                                b新規追加の場合 = True
                            End If

                            .TMS_付帯または居住サービス = 居住1つ分

                            ' Each line's meal and lodging reduction is rated on its own; the
                            ' invoice sums below add the unrated amounts, rated once after the
                            ' loop.
                            .TMS_社福軽減_食費_負担額分 = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + 居住1つ分.社福軽減_食費_軽減金額 * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                            .TMS_社福軽減_居住費_負担額分 = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + 居住1つ分.社福軽減_居住費_軽減金額 * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)

                            行ごとの請求データ_リスト_ワーク_複数用.Add(請求明細行)
                        End With
                        .行ごとの請求データ_リスト.Add(請求明細行)

                        o利用者請求書.社福軽減_食費のみ_居住サービス = o利用者請求書.社福軽減_食費のみ_居住サービス + 居住1つ分.社福軽減_食費_軽減金額
                        o利用者請求書.社福軽減_居住費のみ_居住サービス = o利用者請求書.社福軽減_居住費のみ_居住サービス + 居住1つ分.社福軽減_居住費_軽減金額
                    Next

                    o利用者請求書.社福軽減_食費のみ_居住サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_食費のみ_居住サービス * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                    o利用者請求書.社福軽減_居住費のみ_居住サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_居住費のみ_居住サービス * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)

                    ' The rounding leftover goes to the first residence line with a positive
                    ' reduction, as for attached lines.
                    If 0 < 行ごとの請求データ_リスト_ワーク_複数用.Count Then
                        Dim 居住_食費軽減 As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing
                        Dim 居住_居住軽減 As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing

                        Dim i負担軽減額_居住_食費 As Integer = o利用者請求書.社福軽減_食費のみ_居住サービス
                        Dim i負担軽減額_居住_居住 As Integer = o利用者請求書.社福軽減_居住費のみ_居住サービス
                        For Each 別ワーク_複数用 As cデータ_請求_利用者請求書.c請求_1行分_データ In 行ごとの請求データ_リスト_ワーク_複数用
                            If 0 < 別ワーク_複数用.TMS_社福軽減_食費_負担額分 AndAlso 居住_食費軽減 Is Nothing Then
                                居住_食費軽減 = 別ワーク_複数用
                            End If
                            If 0 < 別ワーク_複数用.TMS_社福軽減_居住費_負担額分 AndAlso 居住_居住軽減 Is Nothing Then
                                居住_居住軽減 = 別ワーク_複数用
                            End If
                            i負担軽減額_居住_食費 = i負担軽減額_居住_食費 - 別ワーク_複数用.TMS_社福軽減_食費_負担額分
                            i負担軽減額_居住_居住 = i負担軽減額_居住_居住 - 別ワーク_複数用.TMS_社福軽減_居住費_負担額分
                        Next

                        If Not 居住_食費軽減 Is Nothing Then
                            居住_食費軽減.TMS_社福軽減_食費_負担額分 = 居住_食費軽減.TMS_社福軽減_食費_負担額分 + i負担軽減額_居住_食費
                        End If
                        If Not 居住_居住軽減 Is Nothing Then
                            居住_居住軽減.TMS_社福軽減_居住費_負担額分 = 居住_居住軽減.TMS_社福軽減_居住費_負担額分 + i負担軽減額_居住_居住
                        End If

                    End If

                    ' Standalone non-insurance rows in the working copy are printed after
                    ' residence lines, sorted by code and price.
                    Dim b新規追加の場合_医療以外の保険外サービスデータ As Boolean = False
                    For Each 新規のデータチェック As c請求_基本 In o合計行要素コピー
                        If 新規のデータチェック.Is保険外サービス Then
                            b新規追加の場合_医療以外の保険外サービスデータ = True
                            Exit For
                        End If
                    Next

                    If b新規追加の場合_医療以外の保険外サービスデータ Then
                        Dim i単位を含む算定 As New cデータ_請求_利用者請求書.c請求_1行分_データ
                        Dim i単位を含む算定_クラス As New List(Of c請求_基本)

                        For Each 合計行要素 As c請求_基本 In o合計行要素コピー
                            If Not 合計行要素.Is保険外サービス Then
                            Else
                                i単位を含む算定_クラス.Add(合計行要素)
                            End If
                        Next

                        Dim 単独保険外サービス用_単価順 As c請求_基本() = i単位を含む算定_クラス.ToArray
                        Dim ソート用_単価 As String() = New String(単独保険外サービス用_単価順.Length - 1) {}

                        For iファイル番号 = 0 To 単独保険外サービス用_単価順.Length - 1
                            ' Sort key: code, ".", then "1" plus 8 digits for a non-negative
                            ' price, or "0" plus the formatted negative price. For the same code,
                            ' negative prices sort before the others.
                            Dim ワーク_ソート用_数値 As String = "1" & Format(単独保険外サービス用_単価順(iファイル番号).保険外_単価, "00000000")
                            If 0 > 単独保険外サービス用_単価順(iファイル番号).保険外_単価 Then
                                ワーク_ソート用_数値 = "0" & Format(単独保険外サービス用_単価順(iファイル番号).保険外_単価, "0000000")
                            End If
                            ソート用_単価(iファイル番号) = 単独保険外サービス用_単価順(iファイル番号).保険外コード & "." & ワーク_ソート用_数値
                        Next
                        ' Array.Sort reorders the rows together with their keys.
                        Array.Sort(ソート用_単価, 単独保険外サービス用_単価順)

                        i単位を含む算定_クラス = New List(Of c請求_基本)(単独保険外サービス用_単価順)

                        Dim 単位を含む請求Data As New List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)
                        For Each 単位を含む請求Data__合計行要素 As c請求_基本 In i単位を含む算定_クラス
                            If Not 単位を含む請求Data__合計行要素.Is保険外サービス Then
                                Continue For
                            End If
                            ' Only detail rows are printed; their totals are not.
                            If Not 単位を含む請求Data__合計行要素.Is明細行 Then
                                Continue For
                            End If
                            If Not b見出し追加済み Then
                                b見出し追加済み = True
                                With i単位を含む算定
                                    .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                    .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                                    .サービス名称 = ""
                                End With
                                .行ごとの請求データ_リスト.Add(i単位を含む算定)

                                i単位を含む算定 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                                With i単位を含む算定
                                    .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行
                                    .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_ヘッダ

                                    .サービス名称 = "■保険外サービスの費用"
                                End With
                                .行ごとの請求データ_リスト.Add(i単位を含む算定)

                                i単位を含む算定 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                                With i単位を含む算定
                                    .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.見出し_保険外サービス
                                End With
                                .行ごとの請求データ_リスト.Add(i単位を含む算定)
                            End If
                            i単位を含む算定 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                            With i単位を含む算定
                                .見出し明細情報区分 = TelmeVik.en.利用者請求書_見出し明細情報区分.明細_保険外サービス
                                .明細または合計 = TelmeVik.en.利用者請求書_行区分.明細行

                                .単位 = 0
                                .請求単位数 = 0

                                Dim 社福軽減対象金額 As Integer = 0
                                Dim 社福軽減対象回数 As Integer = 0
                                ' Only days whose index-8 day count is positive count; each day's
                                ' count joins the reduction count when the certificate for that
                                ' date qualifies.
                                For iii_Int As Integer = 1 To 31
                                    If 0 < 単位を含む請求Data__合計行要素.日付リスト.サービス日(8, iii_Int) Then
                                        Dim d対象日 As Date = d日付関係.西暦YMD_Date日指定(_請求情報_介護保険.請求年月_月初, iii_Int)
                                        Dim b負担軽減対象者か As Boolean = False

                                        Dim キー変更時の請求情報 As c請求_負担額減額 = c請求_負担額減額.Get社会福祉法人確認証(_請求情報_介護保険.負担額減額リスト, d対象日, Integer.MinValue, b負担軽減対象者か)

                                        If キー変更時の請求情報._pIs受領委任払いや国保連による利用者請求書計算の対象 Then
                                            社福軽減対象回数 = 社福軽減対象回数 + 単位を含む請求Data__合計行要素.日付リスト.サービス日(8, iii_Int)
                                        End If
                                    End If
                                Next

                                Dim i現段階での1日あたりの保険外単価 As Integer = 0
                                Dim 保険外_現在の単位 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(単位を含む請求Data__合計行要素.保険外コード)
                                ' With no charge code in the master, the line keeps no name or
                                ' amount and is not added to the reduction work list.
                                If "" <> 保険外_現在の単位.課金コード Then
                                    .保険外サービス用_刻み単位 = ToInt(保険外_現在の単位.刻み単位, False)
                                    .サービス名称 = 保険外_現在の単位.課金名称
                                    .保険外サービス用_時間単価 = 保険外_現在の単位.金額
                                    .保険請求額 = 0

                                    i現段階での1日あたりの保険外単価 = 保険外_現在の単位.金額

                                    ' A leading "1" or "3" bills per time, and "3" uses the row's
                                    ' own price; "2" bills per time unit.
                                    If "1" = Mid(保険外_現在の単位.料金計算単位, 1, 1) Then
                                        .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.一回単位

                                    ElseIf "2" = Mid(保険外_現在の単位.料金計算単位, 1, 1) Then
                                        .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.時間単位

                                    ElseIf "3" = Mid(保険外_現在の単位.料金計算単位, 1, 1) Then
                                        .保険外サービス用_課金単位 = TelmeVik.en.保険外サービス_課金単位.一回単位
                                        i現段階での1日あたりの保険外単価 = 単位を含む請求Data__合計行要素.保険外_単価
                                    End If

                                    Dim i69_真の時間単位 As Integer = 0
                                    Dim i68_真の一日当たり As Integer = 0

                                    ' Calc金額 returns the per-time amount and the per-day figure
                                    ' for the row's start and end times.
                                    c吹き出し_月間_99_保険外.Calc金額(単位を含む請求Data__合計行要素.サービス開始_日時, 単位を含む請求Data__合計行要素.サービス終了_日時, i現段階での1日あたりの保険外単価, 保険外_現在の単位.料金計算単位, 保険外_現在の単位.刻み単位, i69_真の時間単位, i68_真の一日当たり)

                                    ' Per-time lines use the count at index 8 times the returned
                                    ' amount, and the reduction base uses the qualifying count.
                                    If TelmeVik.en.保険外サービス_課金単位.一回単位 = .保険外サービス用_課金単位 Then
                                        .回数 = 単位を含む請求Data__合計行要素.公費含む回数(8)
                                        .利用者負担額 = i69_真の時間単位 * .回数

                                        社福軽減対象金額 = i69_真の時間単位 * 社福軽減対象回数
                                    Else
                                        ' Other lines accumulate time and count and bill the
                                        ' row's price times the count.
                                        i68_真の一日当たり = 単位を含む請求Data__合計行要素.公費含む回数(8)
                                        .保険外サービス用_課金時間 = .保険外サービス用_課金時間 + .保険外サービス用_刻み単位 * i68_真の一日当たり
                                        .回数 = .回数 + i68_真の一日当たり
                                        .利用者負担額 = .利用者負担額 + 単位を含む請求Data__合計行要素.保険外_単価 * i68_真の一日当たり

                                        社福軽減対象金額 = 単位を含む請求Data__合計行要素.保険外_単価 * 社福軽減対象回数
                                    End If
                                    単位を含む請求Data.Add(i単位を含む算定)
                                    ' Set after the line joins the work list; the list holds the
                                    ' same object, so it sees the value.
                                    .単位数単価 = i現段階での1日あたりの保険外単価
                                    .Is回数を印刷しない = 保険外_現在の単位.回数を印刷しない
                                End If

                                ' Value "2" of the master's social-welfare setting makes the line
                                ' a meal reduction and "3" a lodging reduction; any other value
                                ' gives no reduction.
                                If 2 = ToInt(保険外_現在の単位.社会福祉法人軽減の対象とする, False) Then
                                    .TMS_社福軽減_食費_負担額分 = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + 社福軽減対象金額 * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                                    o利用者請求書.社福軽減_食費のみ_単独サービス = o利用者請求書.社福軽減_食費のみ_単独サービス + 社福軽減対象金額
                                    If 保険外_現在の単位.医療費控除の対象とする Then
                                        o利用者請求書.社福軽減_食費のみ_医療費控除の対象_単独サービス = o利用者請求書.社福軽減_食費のみ_医療費控除の対象_単独サービス + 社福軽減対象金額
                                    End If
                                ElseIf 3 = ToInt(保険外_現在の単位.社会福祉法人軽減の対象とする, False) Then
                                    .TMS_社福軽減_居住費_負担額分 = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + 社福軽減対象金額 * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)
                                    o利用者請求書.社福軽減_居住費のみ_単独サービス = o利用者請求書.社福軽減_居住費のみ_単独サービス + 社福軽減対象金額
                                    If 保険外_現在の単位.医療費控除の対象とする Then
                                        o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_単独サービス = o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_単独サービス + 社福軽減対象金額
                                    End If
                                End If
                                .TMS_介護保険_別表_合計行 = 単位を含む請求Data__合計行要素
                            End With
                            .行ごとの請求データ_リスト.Add(i単位を含む算定)
                        Next

                        o利用者請求書.社福軽減_食費のみ_単独サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_食費のみ_単独サービス * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                        o利用者請求書.社福軽減_居住費のみ_単独サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_居住費のみ_単独サービス * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)

                        ' Same rounding-leftover rule, applied to the non-insurance
                        ' lines.
                        If 0 < 単位を含む請求Data.Count Then
                            ' The leftover goes to the first line with a positive reduction in
                            ' each of the two columns.
                            Dim 単位を含む請求Data_食費軽減 As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing
                            Dim 単位を含む請求Data_居住軽減 As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing

                            Dim i負担軽減額_食費 As Integer = o利用者請求書.社福軽減_食費のみ_単独サービス
                            Dim i負担軽減額_居住 As Integer = o利用者請求書.社福軽減_居住費のみ_単独サービス
                            For Each 別ワーク_複数用 As cデータ_請求_利用者請求書.c請求_1行分_データ In 単位を含む請求Data
                                If 0 < 別ワーク_複数用.TMS_社福軽減_食費_負担額分 AndAlso 単位を含む請求Data_食費軽減 Is Nothing Then
                                    単位を含む請求Data_食費軽減 = 別ワーク_複数用
                                End If
                                If 0 < 別ワーク_複数用.TMS_社福軽減_居住費_負担額分 AndAlso 単位を含む請求Data_居住軽減 Is Nothing Then
                                    単位を含む請求Data_居住軽減 = 別ワーク_複数用
                                End If
                                i負担軽減額_食費 = i負担軽減額_食費 - 別ワーク_複数用.TMS_社福軽減_食費_負担額分
                                i負担軽減額_居住 = i負担軽減額_居住 - 別ワーク_複数用.TMS_社福軽減_居住費_負担額分
                            Next

                            If Not 単位を含む請求Data_食費軽減 Is Nothing Then
                                単位を含む請求Data_食費軽減.TMS_社福軽減_食費_負担額分 = 単位を含む請求Data_食費軽減.TMS_社福軽減_食費_負担額分 + i負担軽減額_食費
                            End If
                            If Not 単位を含む請求Data_居住軽減 Is Nothing Then
                                単位を含む請求Data_居住軽減.TMS_社福軽減_居住費_負担額分 = 単位を含む請求Data_居住軽減.TMS_社福軽減_居住費_負担額分 + i負担軽減額_居住
                            End If
                        End If

                        o利用者請求書.社福軽減_食費のみ_医療費控除の対象_単独サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_食費のみ_医療費控除の対象_単独サービス * _請求情報_介護保険.Get社福_食費のみ_軽減率() / 100)
                        o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_単独サービス = Fix(_請求情報_介護保険.Get社福_小数点以下調整値() + o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_単独サービス * _請求情報_介護保険.Get社福_居住費のみ_軽減率() / 100)

                        o利用者請求書.社福軽減_食費のみ_軽減額 = o利用者請求書.社福軽減_食費のみ_軽減額 + o利用者請求書.社福軽減_食費のみ_単独サービス
                        o利用者請求書.社福軽減_居住費のみ_軽減額 = o利用者請求書.社福軽減_居住費のみ_軽減額 + o利用者請求書.社福軽減_居住費のみ_単独サービス

                    End If
                End With

                ' The insurance-part social-welfare reduction is saved before the meal and lodging
                ' totals are added onto it.
                o利用者請求書.社福軽減_利用者負担分_軽減額 = o利用者請求書.負担軽減額_社会福祉法人
                ' Each total is rebuilt from its attached, residence and standalone parts.
                o利用者請求書.社福軽減_食費のみ_軽減額 = o利用者請求書.社福軽減_食費のみ_付帯サービス + o利用者請求書.社福軽減_食費のみ_居住サービス + o利用者請求書.社福軽減_食費のみ_単独サービス
                o利用者請求書.負担軽減額_社会福祉法人 = o利用者請求書.負担軽減額_社会福祉法人 + o利用者請求書.社福軽減_食費のみ_軽減額
                o利用者請求書.社福軽減_居住費のみ_軽減額 = o利用者請求書.社福軽減_居住費のみ_付帯サービス + o利用者請求書.社福軽減_居住費のみ_居住サービス + o利用者請求書.社福軽減_居住費のみ_単独サービス
                o利用者請求書.負担軽減額_社会福祉法人 = o利用者請求書.負担軽減額_社会福祉法人 + o利用者請求書.社福軽減_居住費のみ_軽減額
                ' The deduction loses the social-welfare reductions of lines that had been counted
                ' in it in full.
                o利用者請求書.医療費控除額 = o利用者請求書.医療費控除額 - (o利用者請求書.社福軽減_食費のみ_医療費控除の対象_付帯サービス + o利用者請求書.社福軽減_食費のみ_医療費控除の対象_単独サービス + o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_付帯サービス + o利用者請求書.社福軽減_居住費のみ_医療費控除の対象_単独サービス)
                ' Only a fully built invoice joins the output list.
                o利用者請求書_リスト.Add(o利用者請求書)
            End With
        Next

        'サービス種類別の集計
        サービス種類別_人数 = New Integer(100) {}
        サービス種類別_利用者負担額合計 = New Integer(100) {}
        サービス種類別_負担額減額合計 = New Integer(100) {}
        ' The per-kind arrays, recreated with 101 slots just above, count only the invoices of
        ' this call.
        For Each o集計_利用者請求書 As cデータ_請求_利用者請求書 In o利用者請求書_リスト
            If o集計_利用者請求書.行ごとの請求データ_リスト Is Nothing Then
                Continue For
            End If

            ' Per-invoice usage flags, so a user counts at most once per kind.
            Dim bサービス種類別_利用あり(100) As Boolean
            For Each o集計_行 As cデータ_請求_利用者請求書.c請求_1行分_データ In o集計_利用者請求書.行ごとの請求データ_リスト
                ' A line counts when it carries an attached or residence item, a non-insurance
                ' row, or an insurance total row printed as a total line. Detail lines are
                ' skipped.
                If o集計_行.TMS_介護保険_別表_合計行 Is Nothing AndAlso o集計_行.TMS_付帯または居住サービス Is Nothing Then
                    Continue For
                End If

                If o集計_行.TMS_介護保険_別表_合計行 IsNot Nothing Then
                    If o集計_行.TMS_介護保険_別表_合計行.Is保険外サービス Then
                    ElseIf o集計_行.TMS_介護保険_別表_合計行.Is合計行 Then
                        If o集計_行.明細または合計 = TelmeVik.en.利用者請求書_行区分.合計行 Then
                        Else
                            Continue For
                        End If
                    Else
                        Continue For
                    End If
                End If

                Dim 集計_サービス種類 As Integer = 0
                Dim 集計_利用者負担額 As Integer = 0
                Dim 集計_社福軽減額 As Integer = 0
                Dim 集計_負担額減額 As Integer = 0

                If o集計_行.TMS_介護保険_別表_合計行 IsNot Nothing Then
                    If o集計_行.TMS_介護保険_別表_合計行.Is保険外サービス Then
                        集計_サービス種類 = o集計_行.TMS_介護保険_別表_合計行._pIntサービス種類_保険外サービス限定で利用者請求用のサービス種類
                        集計_利用者負担額 = o集計_行.利用者負担額
                    Else
                        集計_サービス種類 = c請求_基本.Get予防To居宅_サービス種類(o集計_行.TMS_介護保険_別表_合計行.intサービス種類)
                        ' A 0 benefit rate means 生保 when the insured number starts with "H",
                        ' otherwise reimbursement.
                        Dim b償還払い As Boolean = False
                        Dim b生活保護 As Boolean = False
                        If 0.0 = o集計_行.TMS_介護保険_別表_合計行.保険給付率 Then
                            If "H" = Mid(o集計_利用者請求書.被保険者番号, 1, 1) Then
                                b生活保護 = True
                            Else
                                b償還払い = True
                            End If
                        End If
                        With o集計_行.TMS_介護保険_別表_合計行
                            If b償還払い Then
                                集計_利用者負担額 = .利用者負担額_全額自費分
                            Else
                                ' Example of the normal case: share 3000, claims 2000 and self-pay
                                ' 500 give 1500.
                                If b生活保護 Then
                                    集計_利用者負担額 = Math.Max(0, .利用者負担額_全額自費分 + (.公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)))
                                Else
                                    集計_利用者負担額 = Math.Max(0, .利用者負担額_保険対象分 - (.公費請求額(0) + .公費請求額(1) + .公費請求額(2))) + .利用者負担額_全額自費分
                                End If
                            End If
                        End With
                    End If
                Else
                    集計_サービス種類 = o集計_行.TMS_付帯または居住サービス.サービス種類
                    集計_利用者負担額 = o集計_行.利用者負担額
                End If

                集計_社福軽減額 = o集計_行.TMS_社福軽減_介護保険_負担額分 + o集計_行.TMS_社福軽減_食費_負担額分 + o集計_行.TMS_社福軽減_居住費_負担額分
                集計_負担額減額 = 集計_社福軽減額 + o集計_行.TMS_給付率軽減_介護保険_負担額分 + o集計_行.TMS_訪問介護軽減_負担額分
                ' A line whose burden is fully covered by reductions does not count the user or
                ' add amounts.
                If 0 <> 集計_利用者負担額 - 集計_負担額減額 Then
                    bサービス種類別_利用あり(集計_サービス種類) = True
                    サービス種類別_利用者負担額合計(集計_サービス種類) += 集計_利用者負担額
                    サービス種類別_負担額減額合計(集計_サービス種類) += 集計_負担額減額
                End If
            Next

            ' Each listed home-care kind counts the user once when that kind or its preventive
            ' counterpart was used.
            For Each 居宅サービス種類 As Integer In New Integer() {11, 12, 13, 14, 15, 16, 17, 31, 71, 72, 73, 76, 77, 99}
                Dim 予防サービス種類 As Integer = c請求_基本.Get居宅To予防_サービス種類(居宅サービス種類)
                If bサービス種類別_利用あり(居宅サービス種類) OrElse bサービス種類別_利用あり(予防サービス種類) Then
                    サービス種類別_人数(居宅サービス種類) += 1
                End If
            Next
        Next

        ' Medical totals go to slot 3 only when any medical claim exists.
        If 0 < i合計_医療保険_社保.Count OrElse 0 < i合計_医療保険_国保.Count OrElse 0 < i合計_医療保険_後期.Count Then
            サービス種類別_人数(3) = strCustomer.List.Length
            サービス種類別_利用者負担額合計(3) = i合計_医療_国保_社保_後期分
        End If
    End Sub

End Class
