' Works out a billing record's money amounts from its unit counts, copies records field by field
' through reflection, and looks up unit prices, monthly limits and service-type names. calc別表_金額計算
' fills in 費用総額, 保険給付額, up to three 公費 claim slots and the user-borne amounts on the record, and
' lowers each matching entry's remaining 計算用_本人負担額 in the caller's 公費 list. The three clone
' functions share the lazily filled mPublicFieldList. Clone完全 calls Clone数値項目以外 first, so the list
' is filled before it loops over it. Each clone gets a new 更新キー.
Partial Public Class c請求_基本

    ''' <summary>
    ''' Every money step is units × 単位数単価 / 100, cut to a whole number by Fix, and every rate step
    ''' is amount × percent / 100. Slot 0 of the 公費含む… unit arrays gives the insurance-target total,
    ''' slots 1 and 2 give first-only and second-only 公費 units, and slots 4 and 7 give units shared
    ''' by both. iサービス種類を含む公費リスト sets the rates. i公費リスト sets where each claim finally lands.
    ''' </summary>
    Private Shared Sub calc別表_金額計算(ByRef i別表データ As c請求_基本, ByRef iサービス種類を含む公費リスト As List(Of c請求_公費情報), ByRef i公費リスト As List(Of c請求_公費情報), ByVal is被保険者番号_H As Boolean)

        With i別表データ

            If 61 = fc.ToInt(.サービス種類, False) Then
                i別表データ = i別表データ
            Else
            End If

            Dim キャストした公費情報 As c請求_公費情報
            Dim p_単位数 As Integer

            ' Example: 基準内(0)=1000 and 対象外(0)=200 give 1200 units; with 単位数単価 1072, 費用総額 =
            ' Fix(1200*1072/100) = 12864, and a 保険給付率 of 90 gives 保険給付額 = Fix(12864*90/100) =
            ' 11577.
            p_単位数 = 0
            p_単位数 += .公費含む区分支給限度基準内単位数(0)
            p_単位数 += .公費含む区分支給限度対象外_単位数(0)

            '費用総額 = 保険対象サービスの単位数 * 単位数単価
            .費用総額 = Fix(CDbl(p_単位数) * CDbl(.単位数単価) / 100)

            '保険分請求額 = 費用総額 * 給付率
            .保険給付額 = Fix(.費用総額 * .保険給付率 / 100)

            Dim i As Integer
            For i = 0 To .公費請求額.Length - 1
                .公費請求額(0) = 0
            Next

            ' 公費含む公費別請求額 is cleared here and nothing later in this method refills it.
            For i = 0 To .公費含む公費別請求額.Length - 1
                .公費含む公費別請求額(i) = 0
            Next

            Dim iサービス種類に対して計算した保険分請求額 As Double = .保険給付率
            Dim intサービス種類に対して計算した1公費請求額 As Integer

            ' With an empty 公費 list these defaults (公費 rate 100, insurance rate the truncated
            ' 保険給付率) still feed the claim formulas further down.
            intサービス種類に対して計算した1公費請求額 = 0
            .公費計算用_データ.第一公費給付率 = 100
            .公費計算用_データ.第一公費用保険給付率 = Fix(.保険給付率)

            ' 公費-1  ----------------------------------
            If 1 <= iサービス種類を含む公費リスト.Count Then

                .公費計算用_データ.第一公費給付率 = iサービス種類を含む公費リスト.Item(0).公費の給付率
                ' If the first 公費's 制度 starts with "12" and 保険給付率 is 0, the 公費 takes the full 100
                ' percent with no insurance share. Otherwise its insurance rate is forced to 90
                ' unless Is保険給付率摘要 is set. So 保険給付率 80 with a 公費 rate of 100 gives 第一公費割合 10 when
                ' the flag is clear and 20 when it is set.
                If Mid(iサービス種類を含む公費リスト.Item(0).制度, 1, 2) = "12" And .保険給付率 = 0 Then
                    .公費計算用_データ.第一公費用保険給付率 = 0
                    .公費計算用_データ.第一公費割合 = 100
                Else
                    If .公費計算用_データ.第一公費用保険給付率 <> 90 Then
                        If iサービス種類を含む公費リスト.Item(0).Is保険給付率摘要 Then
                        Else
                            .公費計算用_データ.第一公費用保険給付率 = 90
                        End If
                    End If

                    .公費計算用_データ.第一公費割合 = iサービス種類を含む公費リスト.Item(0).公費の給付率 - .公費計算用_データ.第一公費用保険給付率
                End If
                ' This starting 本人負担 is capped against the slot's claim further down and may first
                ' be moved to another slot.
                .公費本人負担額(0) = iサービス種類を含む公費リスト.Item(0).計算用_本人負担額
            End If

            ' 公費-2  ----------------------------------
            .公費計算用_データ.第二公費給付率 = 100
            .公費計算用_データ.第二公費用保険給付率 = Fix(.保険給付率)
            ' The second and third 公費 follow the same forced-90 rule, but without the "12" 制度
            ' branch.
            If 2 <= iサービス種類を含む公費リスト.Count Then

                .公費計算用_データ.第二公費給付率 = iサービス種類を含む公費リスト.Item(1).公費の給付率

                If .公費計算用_データ.第二公費用保険給付率 <> 90 Then
                    If iサービス種類を含む公費リスト.Item(1).Is保険給付率摘要 Then
                    Else
                        .公費計算用_データ.第二公費用保険給付率 = 90

                    End If
                End If

                ' The shared-units share is the second rate minus the first, e.g. 100 − 90 = 10,
                ' while 第二公費割合 keeps the whole second rate.
                .公費計算用_データ.第一と第二混合公費割合 = iサービス種類を含む公費リスト.Item(1).公費の給付率 - iサービス種類を含む公費リスト.Item(0).公費の給付率
                .公費計算用_データ.第二公費割合 = iサービス種類を含む公費リスト.Item(1).公費の給付率
                .公費本人負担額(1) = iサービス種類を含む公費リスト.Item(1).計算用_本人負担額
            End If
            ' 公費-3  ----------------------------------
            .公費計算用_データ.第三公費給付率 = 100
            .公費計算用_データ.第三公費用保険給付率 = Fix(.保険給付率)

            If 3 <= iサービス種類を含む公費リスト.Count Then
                .公費計算用_データ.第三公費給付率 = iサービス種類を含む公費リスト.Item(2).公費の給付率


                If .公費計算用_データ.第三公費用保険給付率 <> 90 Then
                    If iサービス種類を含む公費リスト.Item(2).Is保険給付率摘要 Then
                    Else
                        .公費計算用_データ.第三公費用保険給付率 = 90

                    End If
                End If

                ' The third share is the third rate minus the second, taken the same way as the
                ' shared share above.
                .公費計算用_データ.第三公費割合 = iサービス種類を含む公費リスト.Item(2).公費の給付率 - iサービス種類を含む公費リスト.Item(1).公費の給付率
                .公費本人負担額(2) = iサービス種類を含む公費リスト.Item(2).計算用_本人負担額
            End If
            .公費計算用_データ.保険対象全体の単位数 = p_単位数
            ' Example bucket split: total 1200, first-only 300, both 200, second-only 100, so
            ' 公費対象外単位数 = 1200 − 600 = 600. This remainder is what the whole-amount checks below
            ' test for zero.
            .公費計算用_データ.第一公費のみの対象単位数 = .公費含む区分支給限度基準内単位数(1) + .公費含む区分支給限度対象外_単位数(1)
            .公費計算用_データ.第一と第二公費の対象単位数 = .公費含む区分支給限度基準内単位数(4) + .公費含む区分支給限度基準内単位数(7) + .公費含む区分支給限度対象外_単位数(4) + .公費含む区分支給限度対象外_単位数(7)
            .公費計算用_データ.第二公費のみの対象単位数 = .公費含む区分支給限度基準内単位数(2) + .公費含む区分支給限度対象外_単位数(2)
            .公費計算用_データ.公費対象外単位数 = .公費計算用_データ.保険対象全体の単位数 - (.公費計算用_データ.第一公費のみの対象単位数 + .公費計算用_データ.第一と第二公費の対象単位数 + .公費計算用_データ.第二公費のみの対象単位数)

            .公費計算用_データ.保険分請求額 = .保険給付額

            '１、第一公費請求額 =  （第一公費のみの対象単位 + 第一と第二公費の対象単位数） * 単位数単価 * (  (第一公費給付率 – 第一公費用給付率)
            intサービス種類に対して計算した1公費請求額 = Fix((.公費計算用_データ.第一公費のみの対象単位数 + .公費計算用_データ.第一と第二公費の対象単位数) * .単位数単価 / 100)
            ' Example: (300 + 200) units at 1072 give Fix(5360); rate 100 minus insurance rate 90
            ' then gives Fix(5360*10/100) = 536.
            .公費計算用_データ.第一公費請求額 = Fix(intサービス種類に対して計算した1公費請求額 * (.公費計算用_データ.第一公費給付率 - .公費計算用_データ.第一公費用保険給付率) / 100)

            ' When the first 公費 pays 100 percent and every unit sits in a first-公費 bucket, its
            ' claim becomes whole cost minus the insurance amount, so the rounding leftover goes
            ' to the 公費. With 12864 and 11577 that gives 1287, where the bucket formula would give
            ' Fix(1286.4) = 1286.
            If .公費計算用_データ.第一公費給付率 = 100 AndAlso .公費計算用_データ.第二公費のみの対象単位数 = 0 AndAlso .公費計算用_データ.公費対象外単位数 = 0 Then
                intサービス種類に対して計算した1公費請求額 = Fix(.公費計算用_データ.保険対象全体の単位数 * .単位数単価 / 100)
                .公費計算用_データ.第一公費請求額 = intサービス種類に対して計算した1公費請求額 - .公費計算用_データ.保険分請求額
            End If

            '２-1、第一と第二公費の併用分（第二公費追記分）請求額 = （第一と第二公費の対象単位数) * 単位数単価 * (第二公費給付率 – 第一公費給付率）
            intサービス種類に対して計算した1公費請求額 = Fix(.公費計算用_データ.第一と第二公費の対象単位数 * .単位数単価 / 100)
            ' Example: 200 shared units at 1072 give 2144; with second rate 100 and first rate 90,
            ' the extra is Fix(2144*10/100) = 214.
            .公費計算用_データ.第一と第二公費請求額_併用分 = Fix(intサービス種類に対して計算した1公費請求額 * (.公費計算用_データ.第二公費給付率 - .公費計算用_データ.第一公費給付率) / 100)

            '２-2、第二公費のみの対象単位数     請求額 = （第二公費のみの対象単位数) * 単位数単価 * (第二公費給付率 – 第二公費用保険給付率）
            intサービス種類に対して計算した1公費請求額 = Fix(.公費計算用_データ.第二公費のみの対象単位数 * .単位数単価 / 100)
            ' Second-only units use the second 公費's own insurance rate, which may differ from the
            ' first's if only one has Is保険給付率摘要.
            .公費計算用_データ.第二公費請求額_保険併用分 = Fix(intサービス種類に対して計算した1公費請求額 * (.公費計算用_データ.第二公費給付率 - .公費計算用_データ.第二公費用保険給付率) / 100)


            '２、第二公費請求額 = ２-1 +  ２-2
            .公費計算用_データ.第二公費請求額 = .公費計算用_データ.第一と第二公費請求額_併用分 + .公費計算用_データ.第二公費請求額_保険併用分

            ' Mirrors the first-公費 closing step: if the second 公費 pays 100 percent and no units
            ' fall outside it or in the first-only bucket, it takes whatever is left of the whole
            ' cost after insurance and the first claim.
            If .公費計算用_データ.第二公費給付率 = 100 AndAlso .公費計算用_データ.第一公費のみの対象単位数 = 0 AndAlso .公費計算用_データ.公費対象外単位数 = 0 Then
                intサービス種類に対して計算した1公費請求額 = Fix(.公費計算用_データ.保険対象全体の単位数 * .単位数単価 / 100)
                .公費計算用_データ.第二公費請求額 = intサービス種類に対して計算した1公費請求額 - .公費計算用_データ.保険分請求額 - .公費計算用_データ.第一公費請求額
            End If


            ' Only the first two computed claims are placed here. Slot 2 starts at 0 and gets an
            ' amount only if the loop below moves one into it.
            .公費請求額(0) = .公費計算用_データ.第一公費請求額
            .公費請求額(1) = .公費計算用_データ.第二公費請求額
            .公費請求額(2) = 0

            ' Claims were computed in the order of the service-type list. This moves each one to
            ' the slot of the matching entry in the full list, found by 制度 and both validity
            ' dates. Going from last to first moves higher slots before lower ones, so a move
            ' never overwrites a claim still waiting to move. Example: if only the person's second
            ' 公費 covers this service, its claim moves from slot 0 to slot 1.
            For kk As Integer = iサービス種類を含む公費リスト.Count - 1 To 0 Step -1
                キャストした公費情報 = CType(iサービス種類を含む公費リスト(kk), c請求_公費情報)

                For p As Integer = i公費リスト.Count - 1 To 0 Step -1
                    ' p indexes 公費請求額 and 公費本人負担額 directly, so both arrays need at least as many
                    ' slots as i公費リスト has entries.
                    If キャストした公費情報.制度 = i公費リスト(p).制度 AndAlso _
                           キャストした公費情報.有効期間_開始 = i公費リスト(p).有効期間_開始 AndAlso キャストした公費情報.有効期間_終了 = i公費リスト(p).有効期間_終了 Then
                        If kk < p Then
                            .公費請求額(p) = .公費請求額(kk)
                            .公費請求額(kk) = 0
                            .公費本人負担額(p) = .公費本人負担額(kk)
                            .公費本人負担額(kk) = 0
                        End If
                    End If

                Next p
            Next


            ' The 本人負担 is capped at the claim and then taken off it, so the claim cannot go below
            ' zero. Example: claim 536 with 本人負担 1000 gives 本人負担 536 and claim 0, and the list
            ' entry's remainder drops by 536 (not below 0). A later call with the same list sees
            ' what is left.
            .公費本人負担額(0) = Math.Min(.公費本人負担額(0), .公費請求額(0))
            .公費請求額(0) -= .公費本人負担額(0)
            If 1 <= i公費リスト.Count Then
                i公費リスト.Item(0).計算用_本人負担額 = Math.Max(0, i公費リスト.Item(0).計算用_本人負担額 - .公費本人負担額(0))
            End If

            .公費本人負担額(1) = Math.Min(.公費本人負担額(1), .公費請求額(1))
            .公費請求額(1) -= .公費本人負担額(1)
            If 2 <= i公費リスト.Count Then
                i公費リスト.Item(1).計算用_本人負担額 = Math.Max(0, i公費リスト.Item(1).計算用_本人負担額 - .公費本人負担額(1))
            End If

            .公費本人負担額(2) = Math.Min(.公費本人負担額(2), .公費請求額(2))
            .公費請求額(2) -= .公費本人負担額(2)
            If 3 = i公費リスト.Count Then
                i公費リスト.Item(2).計算用_本人負担額 = Math.Max(0, i公費リスト.Item(2).計算用_本人負担額 - .公費本人負担額(2))
            End If

            ' Example: 12864 − 11577 gives a 保険対象分 user share of 1287.
            .利用者負担額_保険対象分 = .費用総額 - .保険給付額

            ' A setting of 1 or 2 picks which of the first two claims takes a 1- or 2-yen gap
            ' between the user share and the two claims combined. It applies only when both claims
            ' are positive; any other gap or setting leaves the amounts as they are.
            If 0 < PropIni.IsDebug_複数公費で利用者負担1円を公費請求する Then
                If 0 < .公費請求額(0) AndAlso 0 < .公費請求額(1) Then
                    Dim 差引額 As Integer = Math.Max(0, .利用者負担額_保険対象分 - (.公費請求額(0) + .公費請求額(1)))
                    If 1 <= 差引額 AndAlso 差引額 <= 2 Then
                        If 1 = PropIni.IsDebug_複数公費で利用者負担1円を公費請求する Then
                            .公費請求額(0) += 差引額
                        ElseIf 2 = PropIni.IsDebug_複数公費で利用者負担1円を公費請求する Then
                            .公費請求額(1) += 差引額
                        End If
                    Else
                    End If
                End If
            End If


            ' At a 保険給付率 of 0 the insurance-target user share is cleared, and for is被保険者番号_H it
            ' becomes the sum of the three 本人負担 amounts as capped above.
            If .保険給付率 = 0 Then
                .利用者負担額_保険対象分 = 0
                If is被保険者番号_H = True Then
                    .利用者負担額_保険対象分 = .公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)
                End If
            End If

            ' Units over the type and class limits, plus units the user pays in full, are priced
            ' together as a single amount.
            Dim p_全額負担単位数等 As Integer
            Dim p_全額負担単価等 As Double
            p_全額負担単位数等 = 0
            p_全額負担単位数等 += .種類支給限度基準を超える単位数
            p_全額負担単位数等 += .区分支給限度基準を超える単位数
            p_全額負担単位数等 += .利用者全額負担分単位数


            ' A 保険外 service is priced at 100, so its amount equals its unit count: 500 units give
            ' 500, while at 1072 they would give 5360.
            p_全額負担単価等 = .単位数単価
            If .Is保険外サービス Then
                p_全額負担単価等 = 100
            End If

            .利用者負担額_全額自費分 = Fix(p_全額負担単位数等 * p_全額負担単価等 / 100)

            ' For a non-H number at rate 0, the 一覧 client moves the whole cost into the 保険対象分
            ' share. Any other client adds it to 全額自費分 and then sets 費用総額 to that sum, so 費用総額
            ' afterwards also holds the over-limit amount.
            If is被保険者番号_H = False AndAlso .保険給付率 = 0 Then
                If TypeOf Run.クライアントClass Is c実績管理_一覧 Then
                    .利用者負担額_保険対象分 = .費用総額
                Else
                    .利用者負担額_全額自費分 += .費用総額
                    .償還払い等での給付率0パーセントによる全額利用者負担金額 = .利用者負担額_全額自費分
                    .費用総額 = .利用者負担額_全額自費分
                End If
            End If


        End With


    End Sub

    ''' <summary>
    ''' Starts from Clone数値項目以外, which skips Int32, Int32[] and 日付リスト fields and fills
    ''' mPublicFieldList. It then copies number fields by value and the named arrays element by
    ''' element into the arrays newCls already holds. Those arrays must be at least as long as the
    ''' source's.
    ''' </summary>
    Public Shared Function Clone完全(ByRef orgInstance As c請求_基本) As c請求_基本
        Dim newCls As c請求_基本
        newCls = c請求_基本.Clone数値項目以外(orgInstance)

        Dim i As Integer = 0
        Dim fi As System.Reflection.FieldInfo
        For Each fi In mPublicFieldList
            With fi
                If .FieldType.Name = "Int32" Then
                    fi.SetValue(newCls, fi.GetValue(orgInstance))

                ElseIf "Double" = .FieldType.Name Then
                    fi.SetValue(newCls, fi.GetValue(orgInstance))
                ' Each named array is copied item by item, so the clone's arrays get the values
                ' and are not the source's array objects.
                ElseIf .Name = "公費含む回数" Then
                    For i = 0 To orgInstance.公費含む回数.Length - 1
                        newCls.公費含む回数(i) = orgInstance.公費含む回数(i)
                    Next
                ElseIf .Name = "公費含むサービス単位数_金額" Then
                    For i = 0 To orgInstance.公費含むサービス単位数_金額.Length - 1
                        newCls.公費含むサービス単位数_金額(i) = orgInstance.公費含むサービス単位数_金額(i)
                    Next
                ElseIf .Name = "公費含む種類支給限度基準内単位数" Then
                    For i = 0 To orgInstance.公費含む種類支給限度基準内単位数.Length - 1
                        newCls.公費含む種類支給限度基準内単位数(i) = orgInstance.公費含む種類支給限度基準内単位数(i)
                    Next
                ElseIf .Name = "公費含む区分支給限度基準内単位数" Then
                    For i = 0 To orgInstance.公費含む区分支給限度基準内単位数.Length - 1
                        newCls.公費含む区分支給限度基準内単位数(i) = orgInstance.公費含む区分支給限度基準内単位数(i)
                    Next
                ElseIf .Name = "公費請求額" Then
                    For i = 0 To orgInstance.公費請求額.Length - 1
                        newCls.公費請求額(i) = orgInstance.公費請求額(i)
                    Next
                ElseIf .Name = "公費含む区分支給限度対象外_単位数" Then
                    For i = 0 To orgInstance.公費含む区分支給限度対象外_単位数.Length - 1
                        newCls.公費含む区分支給限度対象外_単位数(i) = orgInstance.公費含む区分支給限度対象外_単位数(i)
                    Next
                ElseIf .Name = "公費含む公費別請求額" Then
                    For i = 0 To orgInstance.公費含む公費別請求額.Length - 1
                        newCls.公費含む公費別請求額(i) = orgInstance.公費含む公費別請求額(i)
                    Next
                ElseIf .Name = "公費含む利用者負担額" Then
                    For i = 0 To orgInstance.公費含む利用者負担額.Length - 1
                        newCls.公費含む利用者負担額(i) = orgInstance.公費含む利用者負担額(i)
                    Next
                ElseIf .Name = "日付リスト" Then
                    Dim ii As Integer
                    ' サービス日 is copied over fixed bounds 0–8 by 0–31, so both instances' arrays
                    ' need at least 9 × 32 cells.
                    For i = 0 To 8
                        For ii = 0 To 31
                            newCls.日付リスト.サービス日(i, ii) = orgInstance.日付リスト.サービス日(i, ii)
                        Next
                    Next
                End If
            End With

        Next

        newCls.更新キー = Guid.NewGuid.ToString()

        Return newCls
    End Function

    ''' <summary>
    ''' Builds the clone through the constructor with the "MadeByClone" tag. It then assigns every
    ''' listed field except Int32, Int32[] and 日付リスト, so any other reference-typed field points at
    ''' the same object as in the original.
    ''' </summary>
    Public Shared Function Clone数値項目以外(ByRef orgInstance As c請求_基本) As c請求_基本
        Dim newCls As c請求_基本
        newCls = New c請求_基本(orgInstance, orgInstance.サービスコード, "MadeByClone", en.スケジュール_算定単位.一回につき)

        Dim clsType As System.Type
        ' UBound of an empty array is −1, so the field list is fetched from mClassPool only once.
        ' mPublicFieldList must already be an array, not Nothing, for UBound to run.
        If UBound(mPublicFieldList) < 0 Then
            clsType = newCls.GetType
            mPublicFieldList = mClassPool.GetClassPool(clsType)
        End If

        Dim fi As System.Reflection.FieldInfo
        For Each fi In mPublicFieldList
            With fi
                If .FieldType.Name = "Int32" Or .FieldType.Name = "Int32[]" _
                    Or .Name = "日付リスト" Then
                Else
                    ' SetValue copies a value-type field's value but only the reference of an
                    ' object or array field.
                    fi.SetValue(newCls, fi.GetValue(orgInstance))
                End If
            End With
        Next

        newCls.更新キー = Guid.NewGuid.ToString()

        Return newCls
    End Function

    ''' <summary>
    ''' Copies every listed field except 割引後単位数, 公費含む回数, 公費含むサービス単位数_金額 and 日付リスト, which keep what
    ''' the constructor gave them. Other Int32[] fields are shared with the original, not copied
    ''' item by item.
    ''' </summary>
    Public Shared Function Clone日付リスト_回数_単位数以外(ByRef orgInstance As c請求_基本) As c請求_基本
        Dim newCls As c請求_基本
        newCls = New c請求_基本(orgInstance, orgInstance.サービスコード, "MadeByClone", en.スケジュール_算定単位.一回につき)
        Dim clsType As System.Type
        If UBound(mPublicFieldList) < 0 Then
            clsType = newCls.GetType
            mPublicFieldList = mClassPool.GetClassPool(clsType)
        End If

        Dim fi As System.Reflection.FieldInfo
        For Each fi In mPublicFieldList
            With fi
                If .Name = "割引後単位数" OrElse .Name = "公費含む回数" OrElse _
                                        .Name = "公費含むサービス単位数_金額" OrElse _
                                        .Name = "日付リスト" Then
                Else
                    fi.SetValue(newCls, fi.GetValue(orgInstance))
                End If
            End With
        Next

        newCls.更新キー = Guid.NewGuid.ToString()
        ' _医療_金額 is set directly after the reflection loop, in addition to the listed fields.
        newCls._医療_金額 = orgInstance._医療_金額

        Return newCls
    End Function

    Public Shared Function Get単位数単価(ByVal iサービス種類 As Integer, ByVal i地域区分 As String) As Integer

        ' The region code text is turned into a number and cast to en地域区分 before the lookup by
        ' service type.
        Return c地域区分_単価.f_Get地域区分_単価(iサービス種類, CType(fc.ToInt(i地域区分, False), c地域区分_単価.en地域区分))

    End Function

    ''' <summary>
    ''' Picks one of two tables by comparing i対象年月 as a plain integer with 201404. Example: "要介護３"
    ''' gives 26931 for 201404 and 26750 for 201403. A care level matching no Case returns 0.
    ''' </summary>
    Public Shared Function Get月内_最高支給限度額(ByVal i対象年月 As Integer, ByVal i要介護度 As String) As Integer

        Dim p最高支給額 As Integer = 0

        If 201404 <= i対象年月 Then
            Select Case i要介護度
                Case "要支援１" : p最高支給額 = 5003
                Case "要支援２" : p最高支給額 = 10473
                Case "要介護１" : p最高支給額 = 16692
                Case "要介護２" : p最高支給額 = 19616
                Case "要介護３" : p最高支給額 = 26931
                Case "要介護４" : p最高支給額 = 30806
                Case "要介護５" : p最高支給額 = 36065
            End Select
        Else
            Select Case i要介護度
                Case "要支援１" : p最高支給額 = 4970
                Case "要支援２" : p最高支給額 = 10400
                Case "要介護１" : p最高支給額 = 16580
                Case "要介護２" : p最高支給額 = 19480
                Case "要介護３" : p最高支給額 = 26750
                Case "要介護４" : p最高支給額 = 30600
                Case "要介護５" : p最高支給額 = 35830
            End Select

        End If

        Return p最高支給額
    End Function

    Public Shared Function Getサービス種類名称(ByVal syurui As Integer _
        , Optional ByVal getサービス種類名称オプション As en.Getサービス種類名称_オプション = en.Getサービス種類名称_オプション.番号つき _
            ) As String

        ' All three names start empty, so a code matching no Case gives "" for the name options
        ' and e.g. "5:" for 番号つき.
        Dim p短縮名 As String = ""
        Dim p超短縮名 As String = ""
        Dim p戻り値 As String = ""

        ' Each Case sets a full, a short and a very short name. The option below then picks one of
        ' them.
        Select Case syurui
            Case 43
                p戻り値 = "居宅介護支援"
                p短縮名 = p戻り値
                p超短縮名 = "支援"
            Case 46
                p戻り値 = "介護予防支援"
                p短縮名 = p戻り値
                p超短縮名 = "予支援"
            Case 11
                p戻り値 = "訪問介護"
                p短縮名 = p戻り値
                p超短縮名 = "訪介"
            Case 12
                p戻り値 = "訪問入浴"
                p短縮名 = p戻り値
                p超短縮名 = "入浴"
            Case 13
                p戻り値 = "訪問看護"
                p短縮名 = p戻り値
                p超短縮名 = "看護"
            Case 14
                p戻り値 = "訪問リハ"
                p短縮名 = p戻り値
                p超短縮名 = "訪リ"
            Case 15
                p戻り値 = "通所介護"
                p短縮名 = p戻り値
                p超短縮名 = "通所"
            Case 16
                p戻り値 = "通所リハ"
                p短縮名 = p戻り値
                p超短縮名 = "通リ"
            Case 17
                p戻り値 = "用具貸与"
                p短縮名 = p戻り値
                p超短縮名 = "用具"
            Case 21
                p戻り値 = "短期入所"
                p短縮名 = p戻り値
                p超短縮名 = "短期"
            Case 22
                p戻り値 = "短期療養"
                p短縮名 = p戻り値
                p超短縮名 = "短老"
            Case 23
                p戻り値 = "短期医療"
                p短縮名 = p戻り値
                p超短縮名 = "短医"
            Case 24
                p戻り値 = "介護予防短期入所"
                p短縮名 = "予防短期入所"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    ' Mid(…, 3) keeps text from the third character on, dropping the leading
                    ' two-character 予防 prefix, e.g. "予防短期入所" becomes "短期入所".
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予短期"
            Case 25
                p戻り値 = "介護予防短期療養"
                p短縮名 = "予防短期療養"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予短老"
            Case 26
                p戻り値 = "介護予防短期医療"
                p短縮名 = "予防短期医療"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予短医"
            Case 61
                p戻り値 = "介護予防訪問介護"
                p短縮名 = "予防訪問介護"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予介護"
            Case 62
                p戻り値 = "介護予防訪問入浴"
                p短縮名 = "予防訪問入浴"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予入浴"
            Case 63
                p戻り値 = "介護予防訪問看護"
                p短縮名 = "予防訪問看護"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予看護"
            Case 64
                p戻り値 = "介護予防訪問リハ"
                p短縮名 = "予防訪問リハ"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予訪リ"
            Case 65
                p戻り値 = "介護予防通所介護"
                p短縮名 = "予防通所介護"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予通所"
            Case 66
                p戻り値 = "介護予防通所リハ"
                p短縮名 = "予防通所リハ"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予通リ"
            Case 67
                p戻り値 = "介護予防用具貸与"
                p短縮名 = "予防用具貸与"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予用具"
            Case 71
                p戻り値 = "夜間対応型訪問介護"
                p短縮名 = "夜間訪問"
                p超短縮名 = "夜訪"
            Case 72
                p戻り値 = "認知症対応型通所介護"
                p短縮名 = "認知通所"
                p超短縮名 = "認通"
            Case 73
                p戻り値 = "小規模多機能型居宅介護"
                p短縮名 = "小規模多機能"
                p超短縮名 = "小多"
            Case 74
                p戻り値 = "介護予防認知症対応型通所介護"
                p短縮名 = "予防認知通所"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If

                p超短縮名 = "予認通"
            Case 75
                p戻り値 = "介護予防小規模多機能型居宅介護"
                p短縮名 = "予防小規模"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If
                p超短縮名 = "予小多"
            Case 31
                p戻り値 = "居宅療養管理指導"
                p短縮名 = "居宅療養"
                p超短縮名 = "療養"
            Case 34
                p戻り値 = "介護予防居宅療養管理指導"
                p短縮名 = "予防居宅療養"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If
                p超短縮名 = "予療養"
            Case 38
                p戻り値 = "認知症対応型共同生活介護(短期利用)"
                p短縮名 = "GH(短期)"
                p超短縮名 = "GH短"
            Case 39
                p戻り値 = "介護予防認知症対応型共同生活介護(短期利用)"
                p短縮名 = "予防GH(短期)"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                    p短縮名 = Mid(p短縮名, 3)
                End If
                p超短縮名 = "予GH短"
            Case 99
                p戻り値 = "保険外"
                p短縮名 = "保険外"
                p超短縮名 = "保険外"
            Case 27
                p戻り値 = "特定施設(短期)"
                p短縮名 = "特定(短期)"
                p超短縮名 = "特短"
            Case 28
                p戻り値 = "地域特定施設(短期)"
                p短縮名 = "地特(短期)"
                p超短縮名 = "地短"
            Case 76
                p戻り値 = "定期巡回・随時対応型訪問介護看護"
                p短縮名 = "定期巡回・随時"
                p超短縮名 = "定期"
            Case 77
                p戻り値 = "複合型サービス"
                p短縮名 = "複合型"
                p超短縮名 = "複合"
        End Select

        ' 番号つき puts the code and a colon before the full name, e.g. 11 gives "11:訪問介護". カレンダー表示名称
        ' returns the short name as trimmed above. An option outside these four returns the full
        ' name unchanged.
        If getサービス種類名称オプション = en.Getサービス種類名称_オプション.番号つき Then
            p戻り値 = CStr(syurui) & ":" & p戻り値
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.短縮名 Then
            p戻り値 = p短縮名
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
            p戻り値 = p短縮名
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.超短縮名 Then
            p戻り値 = p超短縮名
        End If
        Return p戻り値

    End Function

End Class
