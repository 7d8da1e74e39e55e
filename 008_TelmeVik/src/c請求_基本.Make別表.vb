' Builds the 別表 rows for one billing run from the provision-sheet rows in i提供票リスト and appends them
' to o別表リスト. A first pass folds each source row into 合計行含む別表リスト by Equals_別表, either per service
' code (detail mode, which returns right after merging) or into total rows, and caps each merged
' row at its 種類 restriction value. Total rows then go through three steps in order: the
' c単位数管理DB_データ unit calculations, a per-row 区分 limit pass that also rewrites the 特地/中山間 addition
' rows of the same office and type, and calc別表_金額計算. Values written to addition rows by one row of
' the second pass are read by later ones, so the processing order matters. The output puts
' addition and 処遇改善 rows after all others.
Imports System.Collections.Generic
Imports System.Linq
Partial Public Class c請求_基本

#Region " 別表 "
    ''' <summary>
    ''' o別表リスト is only appended to, never cleared. i提供票リスト rows are read, and some are also changed:
    ''' in 国保連 mode the addition-row pass rewrites them, and the closing self-pay pass runs
    ''' calc別表_金額計算 on them. i種類別制限給付リスト is indexed directly by the service-type number, so it needs
    ''' an entry for every type that occurs. Only the first i公費リスト entry has its validity period
    ''' checked per day.
    ''' </summary>
    Public Shared Sub Make別表( _
          ByVal i請求計算方式 As en.請求計算方式 _
        , ByVal i別表_集計タイプ As en.別表_集計タイプ _
        , ByRef i提供票リスト As List(Of c請求_基本) _
        , ByRef o別表リスト As List(Of c請求_基本) _
        , ByVal is自社利用者による制限給付値自動計算あり As Boolean _
        , ByVal i保険給付率 As Double _
        , ByVal i月内_最高区分支給限度額 As Integer _
        , ByRef i公費リスト As List(Of c請求_公費情報) _
        , ByRef i種類別制限給付リスト As List(Of Integer) _
        , ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ) _
        , ByVal is被保険者番号_H As Boolean _
        , Optional ByVal is特地加算計算なし As Boolean = False _
        , Optional ByVal is月途中での区分変更あり As Boolean = False _
        , Optional ByVal is特地加算行か介護職員処遇改善加算行の単位数を単位数管理へ保存する As Boolean = False _
    )
        ' Carries the type of the row last matched or created into the 種類 limit step; the second
        ' pass reassigns it for each row.
        Dim サービス種類 As Integer = 0
        Dim 公費リスト As New List(Of c請求_公費情報)
        ' Merged rows are clones of the first source row of each key, so merging does not alter
        ' the source rows themselves.
        Dim 合計行含む別表リスト As New List(Of c請求_基本)

        ' First pass: fold every source row into 合計行含む別表リスト, then apply the 種類 restriction to the
        ' resulting merged row.
        For Each p In i提供票リスト
            Dim isのkeyのものがある = False
            Dim plines As c請求_基本 = Nothing
            For index As Integer = 0 To 合計行含む別表リスト.Count - 1
                plines = 合計行含む別表リスト(index)
                サービス種類 = fc.ToInt(plines.サービス種類)
                ' The third argument is True for every calculation method except 国保連請求_方式. The
                ' search stops at the first match, so each key has at most one merged row.
                isのkeyのものがある = p.Equals_別表(i別表_集計タイプ, plines, i請求計算方式 <> en.請求計算方式.国保連請求_方式)
                If isのkeyのものがある Then Exit For
            Next
            If isのkeyのものがある = False Then
                '新規作成します
                サービス種類 = fc.ToInt(p.サービス種類)
                ' The full clone starts with the first row's counts and units, and later matches
                ' add onto it.
                plines = Clone完全(p)
                ' VB evaluates this as (type = 明細行_事業所サービスコード別) = False, so only the total-row
                ' modes mark the clone as a 合計行.
                If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 = False Then
                    plines.Is合計行 = True
                End If
                合計行含む別表リスト.Add(plines)
            Else
                If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
                    ' In detail mode, a matched row whose slot-0 count is zero is left unchanged
                    ' and also skips the limit step below.
                    If plines.公費含む回数(0) = 0 Then
                        Continue For
                    End If
                End If
                With plines
                    If 99 = サービス種類 Then
                        サービス種類 = サービス種類
                    End If
                    '公費を設定
                    公費リスト = Adj公費リスト(サービス種類, i公費リスト)
                    If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
                        '同じサービスコードがあった場合は、その各項目に、存在する項目を加算する
                        For cnt As Integer = 0 To .公費含む回数.Length - 1
                            ' Detail mode keeps the row as a detail row and adds counts per slot
                            ' plus row 8 of the day table. Index 0 of that row gathers the month
                            ' total; for example, days 3 and 10 with 1 each add 2 to it.
                            .公費含む回数(cnt) += p.公費含む回数(cnt)
                        Next
                        For dd As Integer = 1 To 31
                            Dim v As Integer = p.日付リスト.サービス日(8, dd)
                            .日付リスト.サービス日(8, dd) += v
                            .日付リスト.サービス日(8, 0) += v
                        Next
                    Else
                        ' Total modes turn the merged row into a summary row. Its name comes from
                        ' the service type, and the code, unit price, discounted units and
                        ' discount rate are cleared because they no longer describe one code.
                        .Is明細行 = False
                        .サービス名称 = .Convertサービス名称(Get合計サービス種類名称(サービス種類, .種類23or26_施設区分))
                        .サービスコード = ""
                        .サービス単位数 = 0
                        .割引後単位数 = 0
                        .事業所_割引率 = 0
                        .利用提供票用集計キー = ""
                        If i別表_集計タイプ = en.別表_集計タイプ.合計行_事業所サービス種類別 Then
                            .利用提供票用集計キー = .事業所番号 & "." & .サービス種類 'サービス名称(サービス種類名称)は00.要介護qqqにされてしまうから 970713
                        End If

                        ' Counts are zeroed each time a further row is merged, so a total row
                        ' keeps counts only while it still holds a single source row.
                        For cnt As Integer = 0 To .公費含む回数.Length - 1
                            .公費含む回数(cnt) = 0
                        Next
                    End If
                    Dim e_cnt As Integer = 0
                    ''サービスコード別の項目をそれぞれ加算する。
                    For e_cnt = 0 To plines.公費含むサービス単位数_金額.Length - 1
                        .公費含むサービス単位数_金額(e_cnt) += p.公費含むサービス単位数_金額(e_cnt)
                        .公費含む種類支給限度基準内単位数(e_cnt) = .公費含むサービス単位数_金額(e_cnt)
                    Next
                    For s_cnt As Integer = 0 To .公費含む区分支給限度対象外_単位数.Length - 1
                        .公費含む区分支給限度対象外_単位数(s_cnt) += p.公費含む区分支給限度対象外_単位数(s_cnt)
                    Next
                    .利用者全額負担分単位数 += p.利用者全額負担分単位数
                End With
            End If
            'イレギュラーで給付分を100%利用者全額負担分へ移動する
            With plines
                ' Per slot, the 種類 in-limit units are capped at the type's restriction value. For
                ' example, 1200 units against a value of 1000 give 1000 in-limit units and, for
                ' slot 0, 200 in 種類支給限度基準を超える単位数.
                For i As Integer = 0 To .公費含むサービス単位数_金額.Length - 1

                    ' サービス種類 is the type of the matched merged row, or of p for a new row. An
                    ' entry that mAdo.isNullInt reports as null leaves the units uncapped.
                    If mAdo.isNullInt(i種類別制限給付リスト(サービス種類)) = False AndAlso .公費含むサービス単位数_金額(i) > i種類別制限給付リスト(サービス種類) Then

                        '種類支給限度基準を超える単位数が制限給付により発生する（介護保険のみで発生）
                        If i = 0 Then .種類支給限度基準を超える単位数 = .公費含むサービス単位数_金額(0) - i種類別制限給付リスト(サービス種類)

                        '給付単位数の上限を超えた分も、種類支給限度基準内単位数に含める（利用明細書上の措置）
                        .公費含む種類支給限度基準内単位数(i) = i種類別制限給付リスト(サービス種類)
                    Else
                        .公費含む種類支給限度基準内単位数(i) = .公費含むサービス単位数_金額(i)
                    End If

                    ' For Is30日超スケジュール rows, the slot-0 in-limit units move into the full self-pay
                    ' units and every slot is cleared, so these rows carry no insured units.
                    If .Is30日超スケジュール Then
                        If i = 0 Then .利用者全額負担分単位数 += .公費含む種類支給限度基準内単位数(i)
                        .公費含むサービス単位数_金額(i) = 0
                        .公費含む種類支給限度基準内単位数(i) = 0
                    ' Uninsured services get a self-pay value only in detail mode. It is the unit
                    ' price times the slot-0 count for per-visit rows, otherwise times the slot-8
                    ' count, and it replaces rather than adds to the earlier value.
                    ElseIf .Is保険外サービス Then

                        If i = 0 Then
                            If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
                                If .Is保険外_一回単位_スケジュール Then
                                    .利用者全額負担分単位数 = .保険外_単価 * .公費含む回数(i)
                                Else
                                    .利用者全額負担分単位数 = .保険外_単価 * .公費含む回数(8)
                                End If
                            End If
                        End If
                    End If

                    ' For rows outside the limit base, the in-limit units overwrite the 区分
                    ' excluded units summed above, and the in-limit value is then cleared.
                    If .Is限度基準対象外_データ Then
                        .公費含む区分支給限度対象外_単位数(i) = .公費含む種類支給限度基準内単位数(i)
                        .公費含む種類支給限度基準内単位数(i) = 0
                    End If
                Next
            End With

        Next

        ' Detail mode ends here. Merged rows are appended as they stand, with no unit-management
        ' or amount calculation.
        If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
            For Each work In 合計行含む別表リスト
                o別表リスト.Add(work)
            Next
            Return
        End If
        ' Unless the caller asks to save the addition-row units instead, this refreshes the
        ' month's units in the unit-management list. Per-type restriction values are derived from
        ' the month's highest 区分 limit only while the static 訪問介護 self-pay value is negative and
        ' automatic calculation is on.
        If is特地加算行か介護職員処遇改善加算行の単位数を単位数管理へ保存する = False Then

            '資料（請求_当月欄＿月末算出法＿利用者自動計算＿月内区分変更.xlsx）自動計算の欄を参照
            c単位数管理DB_データ.Calc当月単位数(合計行含む別表リスト, i単位数管理DB_リスト)
            'おそらく月末事業所は計算されない
            If c印刷_利用者請求書.利用者請求書_計算中_訪問介護の自費制限単位数 < 0 Then
                If is自社利用者による制限給付値自動計算あり Then
                    c単位数管理DB_データ.Calcサービス種類別_制限給付値(合計行含む別表リスト, i月内_最高区分支給限度額, i単位数管理DB_リスト)
                End If
            End If
        End If
        ' When a 公費 entry has a positive 本人負担額1 and Is支払い額は自社を優先する, rows of the own office for
        ' their service type are processed first and all others after them. Otherwise the merged
        ' order is kept. Both lists hold the same row objects.
        Dim 自社限定_提供票リスト As New List(Of c請求_基本)
        Dim is自得 As Boolean = False
        ' The first entry that meets both conditions decides the order; entries whose 本人負担額1
        ' converts to zero or less are ignored.
        For Each k As c請求_公費情報 In i公費リスト
            If 0 < mAdo.Null2Int(k.本人負担額1) Then
                If k.Is支払い額は自社を優先する Then
                    is自得 = True
                    Exit For
                End If
            End If
        Next
        If is自得 Then
            For Each work In 合計行含む別表リスト
                ' The own office is looked up per service type in mCashManager's list. The
                ' following loop adds the rows of the remaining offices, so every merged row
                ' appears exactly once.
                If work.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(work.intサービス種類) Then
                    '5363
                    '複数の事業所を1つの事業所へ統合する請求方法(自社優先順序), 負担限度額設定更新時(優先順序自社優先)
                    '提供票はｘｘだが、別表は複数にわけないと自社優先の意味がなくなる
                    自社限定_提供票リスト.Add(work)
                End If
            Next
            For Each work In 合計行含む別表リスト
                If work.FK_事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(work.intサービス種類) Then
                    '5363
                    自社限定_提供票リスト.Add(work)
                End If
            Next
        Else
            For Each work In 合計行含む別表リスト
                '5363
                '複数の事業所を1つの事業所へ統合する請求方法(自社優先順序), 負担限度額設定更新時(優先順序自社優先)
                '提供票はｘｘだが、別表は複数にわけないと自社優先の意味がなくなる
                自社限定_提供票リスト.Add(work)
            Next
        End If

        ' Second pass, in the chosen order: apply the 区分 limit, rewrite the matching addition
        ' rows, then compute amounts for each row.
        For Each w In 自社限定_提供票リスト
            With w
                ' Rows with a medical visiting-nursing service code get no limit or amount
                ' calculation here.
                If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                    Continue For
                End If

                Dim 前月高額者により制限単位が減少した場合の差分 = 0
                サービス種類 = fc.ToInt(.サービス種類)
                ' For 国保連 billing, this sums 区分支給限度基準を超える単位数 of the source 特地/中山間 rows with the
                ' same type and office. The sum is added to the slot-0 excess only when a
                ' unit-management restriction applies.
                If i請求計算方式 = en.請求計算方式.国保連請求_方式 Then
                    '国保連で、高額者は、同一事業所で特地加算を含めてから按分計算

                    '5363
                    'ただし、
                    '複数の事業所を1つの事業所へ統合する請求方法(自社優先順序), 負担限度額設定更新時(優先順序自社優先)
                    '提供票はｘｘだが、別表は複数にわけないと自社優先の意味がなくなる

                    For Each org提供票 In i提供票リスト
                        If サービス種類 <> fc.ToInt(org提供票.サービス種類) Then Continue For
                        '5363
                        If w.FK_事業所 <> org提供票.FK_事業所 Then Continue For

                        If org提供票.Is特地加算行や中山間地域行 Then
                            '一度限定行の差分値を確保する
                            前月高額者により制限単位が減少した場合の差分 += org提供票.区分支給限度基準を超える単位数
                        End If
                    Next
                End If

                '公費を設定 
                公費リスト = Adj公費リスト(サービス種類, i公費リスト)
                ' With no unit-management record for this office and type, all limit and
                ' addition-row steps are skipped and only the amount calculation runs.
                Dim i単位数管理Data As c単位数管理DB_データ = c単位数管理DB_データ.Find(i単位数管理DB_リスト, w.FK_事業所, サービス種類)
                '＜公費分支給限度基準を超える単位数のみの計算＞
                'イレギュラーに、但し書き（単位数高額者＆差分減）も行う
                If i単位数管理Data IsNot Nothing Then
                    ' With a restriction value, each slot's own share is 種類 in-limit minus 区分
                    ' excluded units, or 0 for excluded rows. For example, 900 − 100 = 800 against
                    ' a restriction of 700 gives 700 in-limit units and a slot-0 excess of 100
                    ' plus 前月高額者により制限単位が減少した場合の差分. A share at or below the restriction replaces
                    ' the in-limit value only when it is positive.
                    If mAdo.isNullInt(i単位数管理Data.制限給付値) = False Then
                        For cnt As Integer = 0 To .公費含む区分支給限度基準内単位数.Length - 1
                            Dim i単位数管理DBの自社上限 As Integer = i単位数管理Data.制限給付値
                            Dim i自社分制限反映後自己負担分 As Integer = 0
                            If .Is限度基準対象外_データ = False Then
                                i自社分制限反映後自己負担分 = .公費含む種類支給限度基準内単位数(cnt) - .公費含む区分支給限度対象外_単位数(cnt)
                            End If


                            '＜介護保険同意上限設定がある場合＞
                            If i単位数管理DBの自社上限 < i自社分制限反映後自己負担分 Then
                                '単位数管理の制限値より、自己負担が高額の場合、制限値を優先する
                                If cnt = 0 Then .区分支給限度基準を超える単位数 = i自社分制限反映後自己負担分 - i単位数管理DBの自社上限 + 前月高額者により制限単位が減少した場合の差分
                                .公費含む区分支給限度基準内単位数(cnt) = i単位数管理DBの自社上限
                            Else
                                If i自社分制限反映後自己負担分 > 0 Then .公費含む区分支給限度基準内単位数(cnt) = i自社分制限反映後自己負担分
                            End If
                        Next
                    Else
                        ' Without a restriction value, the 区分 in-limit units are 種類 in-limit minus
                        ' excluded units. They are then capped at the month's highest 区分 limit on
                        ' every tab except the personal plan and result tabs.
                        For cnt As Integer = 0 To .公費含む区分支給限度基準内単位数.Length - 1
                            If .Is限度基準対象外_データ = False Then
                                .公費含む区分支給限度基準内単位数(cnt) = .公費含む種類支給限度基準内単位数(cnt) - .公費含む区分支給限度対象外_単位数(cnt)
                            End If
                            ' The 種類 in-limit units are cleared after use here whenever no 種類
                            ' excess was recorded for the row.
                            If .種類支給限度基準を超える単位数 = 0 Then .公費含む種類支給限度基準内単位数(cnt) = 0
                            If Run.MinorNo = en.タブシート_番号.予定管理_月間個人予定 OrElse Run.MinorNo = en.タブシート_番号.実績管理_月間個人実績 Then
                                '個人の場合は、限度基準対象超えを削らない
                            Else

                                ' For example, 18000 in-limit units against a limit of 16000 leave
                                ' 16000 and record a slot-0 excess of 2000.
                                If .公費含む区分支給限度基準内単位数(cnt) > i月内_最高区分支給限度額 Then
                                    '＜介護保険同意上限設定がない場合＞
                                    If cnt = 0 Then .区分支給限度基準を超える単位数 = .公費含む区分支給限度基準内単位数(0) - i月内_最高区分支給限度額
                                    .公費含む区分支給限度基準内単位数(cnt) = i月内_最高区分支給限度額
                                End If
                            End If
                        Next
                    End If

                    ' Totals over the source rows of w's office and type, with slots from 保険分 up
                    ' to index 8: units counted as outside the 区分 limit, and units on days where
                    ' prop中山間利用者加算_対象外_日付 is True.
                    Dim i事業所_保険_限度基準対象外_合計 As Integer() = New Integer(8) {}

                    Dim i事業所_保険_特地分合計 As Integer() = New Integer(8) {}
                    For Each wArray As c請求_基本 In i提供票リスト
                        With wArray
                            ' 介護職員処遇改善加算行 source rows are left out of both totals.
                            If .Is介護職員処遇改善加算行 Then Continue For 'ここで中止

                            If fc.ToInt(.サービス種類) = fc.ToInt(w.サービス種類) AndAlso .FK_事業所 = w.FK_事業所 Then
                                ' Among option, terminal-care-only and 7X 初期加算 rows, the type-16
                                ' 体制強化加算 code and 7X 減算独立行 rows add one per-visit average for each
                                ' flagged day. All other such rows add their full units to the
                                ' excluded total, except excluded 特地/中山間 rows.
                                If (.Isオプション行 OrElse .Isターミナルケア加算のみ算定 OrElse .Is地域密着型_7X_初期加算行) Then
                                    If 16 = (fc.ToInt(.サービス種類)) AndAlso .サービスコード = c月間スケジュール16_通所リハ.Code理学療法士等体制強化加算 Then
                                        '理学療法士などの人員配置体制強化加算が、明細行にも、集計対象とならない限度基準内回数やサービス単位数などが表示されるのを防ぐ意味
                                        '分子と分母の両方がなくなるため、日割り、平均などの、利用票へサービス単位数や回数を作成するとき除数の計算にエラーになる場合がある
                                        '他の特地加算類のオプション加算行の処理を邪魔したくないので、サービスコード（単位による）で回避した。
                                        For dd As Integer = 1 To 31
                                            If .prop中山間利用者加算_対象外_日付(dd) Then
                                                If 0 < .公費含む回数(0) Then
                                                    For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                                        If 0 < .公費含む回数(k_cnt) Then
                                                            ' Per-visit average per slot: for example, 300 units
                                                            ' over 3 visits add 100 for each flagged day. CInt
                                                            ' rounds halves to even.
                                                            i事業所_保険_特地分合計(k_cnt) += CInt(.公費含むサービス単位数_金額(k_cnt) / .公費含む回数(k_cnt))
                                                        End If
                                                    Next
                                                End If
                                            End If
                                        Next
                                    ElseIf .Is地域密着型_7X_減算独立行 Then
                                        For dd As Integer = 1 To 31
                                            If .prop中山間利用者加算_対象外_日付(dd) Then
                                                If 0 < .公費含む回数(0) Then
                                                    For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                                        If 0 < .公費含む回数(k_cnt) Then
                                                            i事業所_保険_特地分合計(k_cnt) += CInt(.公費含むサービス単位数_金額(k_cnt) / .公費含む回数(k_cnt))
                                                        End If
                                                    Next
                                                End If
                                            End If
                                        Next
                                    ElseIf .Is限度基準対象外_データ Then
                                        If .Is特地加算行や中山間地域行 = False Then
                                            '特地加算は、既に、限度基準対象外に含まれる
                                            For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                                i事業所_保険_限度基準対象外_合計(k_cnt) += .公費含むサービス単位数_金額(k_cnt)
                                            Next
                                        End If
                                    Else
                                        For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                            i事業所_保険_限度基準対象外_合計(k_cnt) += .公費含むサービス単位数_金額(k_cnt)
                                        Next
                                    End If
                                Else
                                    ' Detail rows of types 61, 65, 66, 13 and 76 count toward the
                                    ' 特地 total only if they are day-rate rows in a month with a
                                    ' mid-month category change. Even then, their whole units are
                                    ' added only if no served day in the day-rate range is
                                    ' unflagged.
                                    If .Is明細行 Then
                                        If 61 = fc.ToInt(.サービス種類) OrElse 65 = fc.ToInt(.サービス種類) OrElse 66 = fc.ToInt(.サービス種類) _
                                            OrElse 13 = fc.ToInt(.サービス種類) OrElse 76 = fc.ToInt(.サービス種類) Then
                                            ''利用明細書用特地加算の明細行を単位数計算から除外した
                                            If is月途中での区分変更あり = True Then
                                                If .Is日割タイプ Then
                                                    '月の途中で区分が変更がある場合で、特地加算が、保険支給限度額より単位数が小さい場合
                                                    '予定(計画)が、全て空で無い場合にのみ保険負担限度を反映する
                                                    '仮予定表が存在する利用者(A)が月の途中区分変更を行った場合
                                                    '特地加算があるときは、設定した単位数が常時変わってしまいます
                                                    '予定表が作成されていない場合でも、区分変更があれば、切抜かれて利用レコードが作成されてしまう
                                                    '完全には排除できないので、請求時にはそれに気をつけるように
                                                    Dim is単位数を含めない As Boolean = False
                                                    For gCnt As Integer = .日割_サービス開始日付 To .日割_サービス終了日付
                                                        If 0 < .日付リスト.サービス日(0, gCnt) Then
                                                            If .prop中山間利用者加算_対象外_日付(gCnt) = False Then
                                                                is単位数を含めない = True
                                                                Exit For
                                                            End If
                                                        End If
                                                    Next
                                                    If is単位数を含めない = False Then
                                                        For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                                            i事業所_保険_特地分合計(k_cnt) += CInt(.公費含むサービス単位数_金額(k_cnt) / 1)
                                                        Next
                                                    End If

                                                End If
                                            End If
                                        Else
                                            ' Other detail rows add a per-visit average for each
                                            ' flagged day. For the 公費1 slot, the day must also
                                            ' fall inside the first 公費 entry's validity period,
                                            ' compared as day numbers.
                                            For dd As Integer = 1 To 31
                                                If .prop中山間利用者加算_対象外_日付(dd) Then
                                                    If 0 < .公費含む回数(0) Then
                                                        For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                                            If 0 < .公費含む回数(k_cnt) Then
                                                                Dim b限度基準対象外 As Boolean = False
                                                                If k_cnt > 0 AndAlso (k_cnt = en.保険分と公費分.公費1 AndAlso 0 < i公費リスト.Count) Then

                                                                    Dim k公費 As c請求_公費情報 = i公費リスト(0)
                                                                    Dim i公費開始日付 As Integer = fc.d日付関係.日付D_Int(k公費.有効期間_開始)
                                                                    Dim i公費終了日付 As Integer = fc.d日付関係.日付D_Int(k公費.有効期間_終了)
                                                                    If i公費開始日付 <= dd AndAlso dd <= i公費終了日付 Then
                                                                    Else
                                                                        b限度基準対象外 = True
                                                                    End If
                                                                End If
                                                                If b限度基準対象外 = False Then
                                                                    i事業所_保険_特地分合計(k_cnt) += CInt(.公費含むサービス単位数_金額(k_cnt) / .公費含む回数(k_cnt))
                                                                End If

                                                            End If
                                                        Next
                                                    End If
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                        End With
                    Next
                    ' The rewrite is skipped when 特地 calculation is off or w is itself an addition
                    ' or 処遇改善 row. Otherwise each 特地/中山間 row (not 福祉用具) of w's type and office is
                    ' rewritten from w's limits. In 国保連 mode the source rows are rewritten instead
                    ' of the merged rows.
                    If is特地加算計算なし = True OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then

                    Else
                        Dim temp提供票リスト = 自社限定_提供票リスト
                        If i請求計算方式 = en.請求計算方式.国保連請求_方式 Then
                            temp提供票リスト = i提供票リスト
                        End If
                        For Each work In temp提供票リスト
                            With work
                                If .Is特地加算行や中山間地域行 = False OrElse .Is福祉用具 = True Then
                                    Continue For
                                End If

                                If fc.ToInt(.サービス種類) <> fc.ToInt(w.サービス種類) Then Continue For
                                If .FK_事業所 <> w.FK_事業所 Then Continue For

                                ' Collects per-slot units that do not count toward the addition
                                ' base: 7X 初期加算 rows, and option rows that are neither excluded
                                ' nor total rows. The type-16 体制強化加算 code is left out.
                                Dim i事業所_自費_Or_保険外_特地分合計 As Integer() = New Integer(8) {}
                                For Each wArray As c請求_基本 In i提供票リスト
                                    With wArray

                                        If .intサービス種類 = work.intサービス種類 AndAlso .FK_事業所 = work.FK_事業所 Then
                                        Else
                                            Continue For
                                        End If
                                        Dim b自費扱い As Boolean = False
                                        If wArray.Is地域密着型_7X_初期加算行 Then
                                            b自費扱い = True
                                        ElseIf (.Is限度基準対象外_データ OrElse .Is合計行) Then
                                            b自費扱い = False
                                        ElseIf .Isオプション行 Then
                                            b自費扱い = True
                                        Else
                                            b自費扱い = False
                                        End If
                                        If b自費扱い Then
                                            If 16 = (fc.ToInt(wArray.サービス種類)) AndAlso wArray.サービスコード = c月間スケジュール16_通所リハ.Code理学療法士等体制強化加算 Then
                                                '理学療法士などの人員配置体制強化加算が、明細行にも、集計対象とならない限度基準内回数やサービス単位数などが表示されるのを防ぐ意味
                                                '分子と分母の両方がなくなるため、日割り、平均などの、利用票へサービス単位数や回数を作成するとき除数の計算にエラーになる場合がある
                                                '他の特地加算類のオプション加算行の処理を邪魔したくないので、サービスコード（単位による）で回避した。
                                            Else
                                                For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                                    i事業所_自費_Or_保険外_特地分合計(k_cnt) += wArray.公費含むサービス単位数_金額(k_cnt)
                                                Next
                                            End If
                                        End If

                                    End With
                                Next
                                ' The per-slot base is w's 区分 in-limit units minus those units.
                                ' The 100% base is w's units minus the excluded total.
                                For k_cnt As Integer = en.保険分と公費分.保険分 To 8
                                    Dim 特地を適用する為に一時的に必要な最大単位数 As Integer = w.公費含む区分支給限度基準内単位数(k_cnt) - i事業所_自費_Or_保険外_特地分合計(k_cnt)
                                    Dim 特地を適用する為に一時的に必要な最大単位数_100パーセント As Integer = w.公費含むサービス単位数_金額(k_cnt) - i事業所_保険_限度基準対象外_合計(k_cnt)

                                    ' For the user addition row, the other addition rows of the
                                    ' same type and office are added in. Under the debug ini flag
                                    ' their 中山間利用者加算専用 units are added; otherwise their excluded
                                    ' units go to both bases and their 区分 excess goes to the 100%
                                    ' base, once per slot.
                                    If .Is中山間地域_利用者加算行 Then
                                        For Each wArray As c請求_基本 In temp提供票リスト
                                            With wArray
                                                If .Is特地加算行や中山間地域行 = False OrElse wArray.Is福祉用具 = True Then
                                                    Continue For
                                                End If
                                                If .Is中山間地域_利用者加算行 Then
                                                    Continue For
                                                End If
                                                If fc.ToInt(wArray.サービス種類) = fc.ToInt(w.サービス種類) Then
                                                Else
                                                    Continue For
                                                End If
                                                If wArray.FK_事業所 = w.FK_事業所 Then
                                                Else
                                                    Continue For
                                                End If

                                                If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                                                    '別表上で利用者加算も、特地加算のように、単位数根拠を制限単位数の中から設定すると
                                                    'この行で、（前月から引き継がれる）高額者判定行の単位数が利用者加算行へも反映されることになるが
                                                    '今回はそれを行わない
                                                    特地を適用する為に一時的に必要な最大単位数 += .中山間利用者加算専用_特地加算などに適用する単位数(k_cnt)
                                                Else
                                                    '別表の場合は、限度対象外分を優先
                                                    '一般枠は、限度対象外には含まれないが、設定上限を超える分は差分区分支給限度を超える単位数に含まれるため
                                                    '限度対象外分と合わせる必要あり
                                                    '一般枠にて、中山間利用者加算を上位的にサービス単位数として取り扱うには、
                                                    'この考え方が一番、矛盾がない！！
                                                    特地を適用する為に一時的に必要な最大単位数 += .公費含む区分支給限度対象外_単位数(k_cnt)
                                                    特地を適用する為に一時的に必要な最大単位数_100パーセント += .公費含む区分支給限度対象外_単位数(k_cnt)
                                                    特地を適用する為に一時的に必要な最大単位数_100パーセント += .区分支給限度基準を超える単位数
                                                End If
                                            End With
                                        Next
                                    End If

                                    ' The rate is 0.15, or 0.1 for the office addition row and
                                    ' 0.05 for the user addition row. The user check runs last, so
                                    ' it wins if both flags are set.
                                    Dim 加算率 As Double = 0.15

                                    If .Is中山間地域_事業所加算行 Then
                                        加算率 = 0.1
                                    End If
                                    If .Is中山間地域_利用者加算行 Then
                                        加算率 = 0.05
                                    End If
                                    Dim 新_一般対象と限度対象外の合算とする限度額総数 As Integer = 特地を適用する為に一時的に必要な最大単位数
                                    Dim 新_100パーセントの限度額総数 As Integer = 特地を適用する為に一時的に必要な最大単位数_100パーセント

                                    ' Other addition rows store the rounded rate share of the
                                    ' base, less the 特地 total only under the debug flag; the user
                                    ' addition row reads this value under that flag. The user
                                    ' addition row itself instead subtracts the 特地 total from its
                                    ' base and its 100% base.
                                    If .Is中山間地域_利用者加算行 = False Then

                                        If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                                            'そのため利用者加算は制限単位により設定されている
                                            新_一般対象と限度対象外の合算とする限度額総数 -= i事業所_保険_特地分合計(k_cnt)
                                        End If
                                        .中山間利用者加算専用_特地加算などに適用する単位数(k_cnt) = _
                                        CInt(Fix(Math.Max(新_一般対象と限度対象外の合算とする限度額総数, 0) * 加算率 + 0.5))
                                    Else
                                        '特地加算は、いずれ廃止となる利用料金加算の亜種のため。
                                        '中山間地域の適用額15%'そこで、中山間地域は当面10%

                                        '下のセットは、まだ、自社分、他事業所分を含む合計限度利用額
                                        特地を適用する為に一時的に必要な最大単位数 -= i事業所_保険_特地分合計(k_cnt)
                                        新_100パーセントの限度額総数 -= i事業所_保険_特地分合計(k_cnt)
                                    End If

                                    ' Only slots with visits get values. Excluded units and units
                                    ' both become max(base, 0) × rate, rounded half up by Fix(x +
                                    ' 0.5); for example, a base of 10000 at 0.15 gives 1500.
                                    If .公費含む回数(k_cnt) > 0 Then
                                        ''限度基準対象外分で制限をかけるため
                                        .公費含む区分支給限度対象外_単位数(k_cnt) = _
                                        CInt(Fix(Math.Max(特地を適用する為に一時的に必要な最大単位数, 0) * 加算率 + 0.5))
                                        .公費含むサービス単位数_金額(k_cnt) = .公費含む区分支給限度対象外_単位数(k_cnt)
                                    End If
                                    ' When w has a slot-0 excess, the addition row's excess is the
                                    ' 100% base share minus its excluded units, for example 12000
                                    ' × 0.15 = 1800 − 1500 = 300. Non-user addition rows also
                                    ' store a self-pay share taken from the 100% base less the 特地
                                    ' total.
                                    If k_cnt = en.保険分と公費分.保険分 Then
                                        If w.区分支給限度基準を超える単位数 > 0 Then
                                            .区分支給限度基準を超える単位数 = CInt(Fix(特地を適用する為に一時的に必要な最大単位数_100パーセント * 加算率 + 0.5)) - .公費含む区分支給限度対象外_単位数(k_cnt)
                                            If .Is中山間地域_利用者加算行 = False Then
                                                .中山間利用者加算専用_特地加算などに適用する自費分の単位数 = _
                                                CInt(Fix(Math.Max(新_100パーセントの限度額総数 - i事業所_保険_特地分合計(k_cnt), 0) * 加算率 + 0.5 _
                                                )) - .公費含む区分支給限度対象外_単位数(k_cnt)
                                            End If
                                        End If
                                    End If


                                Next
                            End With
                        Next
                    End If
                End If
                ' Amounts for w use the 公費リスト that Adj公費リスト filtered for its type.
                .保険給付率 = i保険給付率
                calc別表_金額計算(w, 公費リスト, i公費リスト, is被保険者番号_H)
            End With
        Next

        ' Scan the source rows. Terminal-care codes of type 13, or of type 76/77, set the terminal
        ' flag. Rows whose name contains 加算 are ignored, and any other row sets is通所リハとか短期入所があるか.
        Dim is通所リハとか短期入所があるか As Boolean = False
        Dim is訪問看護ターミナルがあるか As Boolean = False
        For Each w In i提供票リスト
            With w
                If 13 = fc.ToInt(w.サービス種類) AndAlso c月間スケジュール13_訪問看護.Codeターミナルケア加算 = w.サービスコード Then
                    is訪問看護ターミナルがあるか = True
                ElseIf (76 = fc.ToInt(w.サービス種類) OrElse 77 = fc.ToInt(w.サービス種類)) _
                    AndAlso c月間スケジュール77_複合型サービス.Codeターミナルケア加算 = w.サービスコード Then
                    is訪問看護ターミナルがあるか = True
                ElseIf 0 < InStr(w.サービス名称, "加算") Then
                Else
                    is通所リハとか短期入所があるか = True
                End If
            End With
        Next
        ' Benefit, self-pay and burden values across the merged rows are recomputed, with the
        ' terminal flag passed in.
        c単位数管理DB_データ.Calc給付単位数や自費単位数や利用者負担額など(合計行含む別表リスト, i単位数管理DB_リスト, is訪問看護ターミナルがあるか)

        ' Excluded full self-pay rows are taken back out of the totals only while computing for
        ' 利用票別表 printing or on the personal plan or result tabs.
        Dim b一度全額自費分を除去する As Boolean = False
        If _p利用票別表印刷のための計算中 OrElse Run.MinorNo = en.タブシート_番号.予定管理_月間個人予定 Then
            b一度全額自費分を除去する = True
        ElseIf Run.MinorNo = en.タブシート_番号.実績管理_月間個人実績 Then
            b一度全額自費分を除去する = True
        End If

        If b一度全額自費分を除去する Then
            ' If no plain row was found, the loop exits on its first pass, so nothing is removed.
            For Each w In i提供票リスト
                If is通所リハとか短期入所があるか = False Then
                    Exit For
                End If
                With w
                    ' Only excluded source rows of types 13, 63, 73, 75, 76 or 77 that are not
                    ' addition or 処遇改善 rows get their own amounts computed here.
                    If w.Is限度基準対象外_データ AndAlso .Is特地加算行や中山間地域行 = False AndAlso .Is介護職員処遇改善加算行 = False Then
                        If 13 = .intサービス種類 OrElse 63 = .intサービス種類 OrElse 73 = .intサービス種類 _
                            OrElse 75 = .intサービス種類 OrElse 76 = .intサービス種類 OrElse 77 = .intサービス種類 Then
                        Else
                            Continue For
                        End If
                        .保険給付率 = i保険給付率
                        公費リスト = Adj公費リスト(fc.ToInt(.サービス種類), i公費リスト)
                        calc別表_金額計算(w, 公費リスト, i公費リスト, is被保険者番号_H)

                        '月内の最後の分に自費分の請求（利用者全額負担分）を集約する
                        For Each work In 合計行含む別表リスト
                            With work
                                If .intサービス種類 = w.intサービス種類 _
                                        AndAlso .FK_事業所 = w.FK_事業所 Then
                                    If .Is30日超スケジュール = w.Is30日超スケジュール Then
                                        .公費含むサービス単位数_金額(en.保険分と公費分.保険分) -= w.公費含むサービス単位数_金額(en.保険分と公費分.保険分)
                                        .費用総額 -= w.費用総額
                                        .保険給付額 -= w.保険給付額
                                        .利用者負担額_保険対象分 -= w.利用者負担額_保険対象分
                                        .利用者負担額_全額自費分 -= w.利用者負担額_全額自費分
                                        Exit For
                                    End If
                                End If
                            End With
                        Next
                    End If
                End With
            Next

        End If


        ' Output order: ordinary merged rows first, then 特地/中山間 and 処遇改善 rows, each group kept in
        ' merged order.
        For Each work As c請求_基本 In 合計行含む別表リスト
            If work.Is特地加算行や中山間地域行 = False AndAlso work.Is介護職員処遇改善加算行 = False Then
                o別表リスト.Add(work)
            End If
        Next
        For Each work As c請求_基本 In 合計行含む別表リスト
            If work.Is特地加算行や中山間地域行 OrElse work.Is介護職員処遇改善加算行 Then
                o別表リスト.Add(work)
            End If
        Next
    End Sub
#End Region

End Class
