' Works out how many uses a billing row still has left this month, and compares two rows as
' entries on the same provision ticket. calc残り最大_回数 turns the row's calculation unit into a
' monthly cap, then walks the ticket list and decides row by row whether each entry counts against
' that cap: matching service type, code, profession, office and add-on kind. Rows that are not
' daily-prorated add their counts until the cap is used up. Daily-prorated rows are not counted;
' they only force a zero result when they clash. Equals_提供票 tells whether the row that used up the
' cap is the caller's own row.
Partial Public Class c請求_基本

    '--------------------------------------------------------------------------------
    '　機　能：現時点で残っている最大回数を返します
    '--------------------------------------------------------------------------------
    Private Shared Sub calc残り最大_回数(ByRef iデータ As c請求_基本, ByRef i提供票リスト As List(Of c請求_基本), i小規模多機能版_サービス種別まで確認必要 As Boolean, ByRef o残り最大回数 As Integer, ByRef oIs最終割当て行 As Boolean, Optional is親である本体行 As Boolean = False)

        ' Defaults returned on the null exit and on the welfare-equipment exit that has no dates.
        o残り最大回数 = 0
        oIs最終割当て行 = False
        If iデータ Is Nothing Then Return

        ' Welfare equipment is not checked against the list at all: with both dates set, the
        ' result is simply the row's own 公費含む回数(8).
        If iデータ.Is福祉用具 Then
            If mAdo.isNullDate(iデータ.サービス開始_日時) OrElse mAdo.isNullDate(iデータ.サービス終了_日時) Then Exit Sub
            o残り最大回数 = iデータ.公費含む回数(8)
        Else
            ' Per-time and per-day units have no monthly cap, so Integer.MinValue is returned at
            ' once and oIs最終割当て行 stays False.
            If iデータ.算定単位 = en.スケジュール_算定単位.一回につき OrElse
               iデータ.算定単位 = en.スケジュール_算定単位.一日につき Then
                o残り最大回数 = Integer.MinValue
                Exit Sub
            End If

            ' Integer.MinValue stays the result if no countable non-prorated row is ever matched;
            ' the mAdo.isNullInt check after the loop handles that case.
            o残り最大回数 = Integer.MinValue
            ' Monthly cap taken from the calculation unit. For example, 月3回限度 gives 3, and 一月につき
            ' uses the row's own 月単位の算定時の回数. Any unit not listed leaves the cap at 0.
            Dim fs回数lim As Integer = 0
            If iデータ.算定単位 = en.スケジュール_算定単位.一月につき Then
                fs回数lim = iデータ.月単位の算定時の回数
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月1回限度 Then
                fs回数lim = 1
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月2回限度 Then
                fs回数lim = 2
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月3回限度 Then
                fs回数lim = 3
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月4回限度 Then
                fs回数lim = 4
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月6回限度 Then
                fs回数lim = 6
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月7回限度 Then
                fs回数lim = 7
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月8回限度 Then
                fs回数lim = 8
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月13日限度 Then
                fs回数lim = 13
            ElseIf iデータ.算定単位 = en.スケジュール_算定単位.月30日限度 Then
                fs回数lim = 30
            End If
            Dim サービス種別 As Integer = fc.ToInt(iデータ.サービス種類, False)

            ' Running total of counts from every matched non-prorated row, in list order.
            Dim 累計回数 As Integer = 0
            For Each tpデータ_組み合わせる方 As c請求_基本 In i提供票リスト
                Dim is種類一致しました As Boolean = False
                Dim is同じスケジュールIDです As Boolean
                Dim is同じスケジュールIDではないが組合せたい_例期間あり As Boolean = False

                ' Only rows with the same service type can ever be matched.
                If iデータ.サービス種類 = tpデータ_組み合わせる方.サービス種類 Then
                    ' For a parent main row, only the listed service-type codes match on type
                    ' alone. Other non-option rows match only through the home medical management
                    ' profession check.
                    If is親である本体行 AndAlso Not tpデータ_組み合わせる方.Isオプション行 Then
                        If 61 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           65 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           66 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           71 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           73 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           75 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           (76 = tpデータ_組み合わせる方.intサービス種類 AndAlso InStr(tpデータ_組み合わせる方.サービス名称, "ターミナル") = 0) OrElse
                           77 = tpデータ_組み合わせる方.intサービス種類 OrElse
                           (13 = tpデータ_組み合わせる方.intサービス種類 AndAlso 0 < InStr(tpデータ_組み合わせる方.サービス名称, "定期巡回")) Then
                            ' Daily-prorated candidates match only when their proration start and
                            ' end dates equal the target's.
                            If tpデータ_組み合わせる方.Is日割タイプ Then
                                If iデータ.日割_サービス開始日付 = tpデータ_組み合わせる方.日割_サービス開始日付 AndAlso
                               iデータ.日割_サービス終了日付 = tpデータ_組み合わせる方.日割_サービス終了日付 Then
                                    is種類一致しました = True
                                End If
                            Else
                                ' Among type 71 rows, only those whose name contains one of the
                                ' two strings are treated as the same kind.
                                If 71 = tpデータ_組み合わせる方.intサービス種類 Then
                                    If 0 < InStr(tpデータ_組み合わせる方.サービス名称, "夜間訪問介護Ⅱ") OrElse 0 < InStr(tpデータ_組み合わせる方.サービス名称, "夜間訪問Ⅱ") Then
                                        is種類一致しました = True
                                    End If
                                Else
                                    is種類一致しました = True
                                End If
                            End If
                        ElseIf tpデータ_組み合わせる方.Is居宅療養管理指導行 Then
                            ' Home medical management rows match only when both carry the same
                            ' profession flag. The extra flag keeps them from being discarded by
                            ' the home medical management check further down.
                            If iデータ.Is居宅療養_医師 AndAlso tpデータ_組み合わせる方.Is居宅療養_医師 OrElse
                               iデータ.Is居宅療養_歯科医師 AndAlso tpデータ_組み合わせる方.Is居宅療養_歯科医師 OrElse
                               iデータ.Is居宅療養_医療機関の薬剤師 AndAlso tpデータ_組み合わせる方.Is居宅療養_医療機関の薬剤師 OrElse
                               iデータ.Is居宅療養_薬局の薬剤師 AndAlso tpデータ_組み合わせる方.Is居宅療養_薬局の薬剤師 OrElse
                               iデータ.Is居宅療養_管理栄養士 AndAlso tpデータ_組み合わせる方.Is居宅療養_管理栄養士 OrElse
                               iデータ.Is居宅療養_歯科衛生士 AndAlso tpデータ_組み合わせる方.Is居宅療養_歯科衛生士 OrElse
                               iデータ.Is居宅療養_看護職員 AndAlso tpデータ_組み合わせる方.Is居宅療養_看護職員 Then
                                is種類一致しました = True
                                is同じスケジュールIDではないが組合せたい_例期間あり = True
                            End If
                        End If
                    Else
                        ' Outside the parent-row case a match needs the identical service code.
                        ' The one exception is type 16, where the two individual rehab add-on
                        ' codes count as the same.
                        If iデータ.サービスコード = tpデータ_組み合わせる方.サービスコード Then
                            is種類一致しました = True
                        Else
                            If 16 = tpデータ_組み合わせる方.intサービス種類 Then
                                If c月間スケジュール16_通所リハ.Code個別リハビリ加算１ = tpデータ_組み合わせる方.サービスコード OrElse
                                   c月間スケジュール16_通所リハ.Code個別リハビリ加算２ = tpデータ_組み合わせる方.サービスコード Then
                                    If c月間スケジュール16_通所リハ.Code個別リハビリ加算１ = iデータ.サービスコード OrElse
                                       c月間スケジュール16_通所リハ.Code個別リハビリ加算２ = iデータ.サービスコード Then
                                        is種類一致しました = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                is同じスケジュールIDです = False
                If is種類一致しました Then
                    ' The office is compared only for welfare equipment; any other matched row
                    ' counts whatever its office.
                    If Not tpデータ_組み合わせる方.Is福祉用具 OrElse iデータ.FK_事業所 = tpデータ_組み合わせる方.FK_事業所 Then
                        '福祉用具以外で事業所を見ていません
                        is同じスケジュールIDです = True

                        If tpデータ_組み合わせる方.Is福祉用具 Then
                        End If
                    End If
                End If

                ' Set for add-on codes that must come from the same office as the target. The
                ' office check further down uses it to drop matches from another office.
                Dim is同じタイプの必要上回数の回数になるスケジュールである As Boolean = False
                If ((11 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     61 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    (c月間スケジュール11_訪問介護.Code生活機能向上連携加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール11_訪問介護.Code初回加算 = tpデータ_組み合わせる方.サービスコード)) OrElse
                   ((13 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     63 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    (c月間スケジュール13_訪問看護.Code介護連携強化加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール13_訪問看護.Code初回加算 = tpデータ_組み合わせる方.サービスコード)) OrElse
                   ((14 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     64 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    c月間スケジュール14_訪問リハ.Code訪問介護連携加算 = tpデータ_組み合わせる方.サービスコード) OrElse
                   (16 = tpデータ_組み合わせる方.intサービス種類 AndAlso
                    (c月間スケジュール16_通所リハ.Codeリハビリマネジメント加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール16_通所リハ.Code個別リハビリ加算１ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール16_通所リハ.Code個別リハビリ加算２ = tpデータ_組み合わせる方.サービスコード)) OrElse
                   (71 = tpデータ_組み合わせる方.intサービス種類 AndAlso
                    (c月間スケジュール71_夜間訪問介護.Code２４時間通報対応加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール71_夜間訪問介護.Codeサービス提供体制加算Ⅱ = tpデータ_組み合わせる方.サービスコード)) Then
                    is同じタイプの必要上回数の回数になるスケジュールである = True
                End If

                '---------------------------------------------------------
                '通所介護R3.4月改定(毎に必要のようだ)
                If ((15 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     16 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    (c月間スケジュール16_通所リハ.Code訪問指導加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール15_通所介護.Code口腔機能向上加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール15_通所介護.Code栄養改善加算 = tpデータ_組み合わせる方.サービスコード)) OrElse
                   ((65 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     66 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    (c月間スケジュール65_予防通所介護.Code運動器機能向上加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code栄養改善加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code口腔機能向上加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code事業所評価加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code若年性認知症利用者受入加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code生活向上グループ活動加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅰ１ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅰ２ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅰ３ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅱ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code送迎減算１ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール65_予防通所介護.Code送迎減算２ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール66_予防通所リハ.Code送迎減算２１ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール66_予防通所リハ.Code送迎減算２２ = tpデータ_組み合わせる方.サービスコード)) OrElse
                   ((72 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     74 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    (c月間スケジュール72_認知症通所介護.Code栄養改善加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール72_認知症通所介護.Code口腔機能向上加算 = tpデータ_組み合わせる方.サービスコード)) OrElse
                   ((73 = tpデータ_組み合わせる方.intサービス種類 OrElse
                     75 = tpデータ_組み合わせる方.intサービス種類) AndAlso
                    (c月間スケジュール73_小規模多機能.Code看護職員配置加算Ⅰ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール73_小規模多機能.Code看護職員配置加算Ⅱ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール73_小規模多機能.Code事業開始時支援加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール73_小規模多機能.Code認知症加算Ⅰ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール73_小規模多機能.Code認知症加算Ⅱ = tpデータ_組み合わせる方.サービスコード)) OrElse
                   (77 = tpデータ_組み合わせる方.intサービス種類 AndAlso
                    (c月間スケジュール77_複合型サービス.Code事業開始時支援加算 = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール77_複合型サービス.Code認知症加算Ⅰ = tpデータ_組み合わせる方.サービスコード OrElse
                     c月間スケジュール77_複合型サービス.Code認知症加算Ⅱ = tpデータ_組み合わせる方.サービスコード)) Then
                    is同じタイプの必要上回数の回数になるスケジュールである = True
                End If

                If 13 = tpデータ_組み合わせる方.intサービス種類 OrElse
                   63 = tpデータ_組み合わせる方.intサービス種類 OrElse
                   76 = tpデータ_組み合わせる方.intサービス種類 OrElse
                   77 = tpデータ_組み合わせる方.intサービス種類 Then
                    If c月間スケジュール13_訪問看護.Code退院時共同指導加算 = tpデータ_組み合わせる方.サービスコード Then
                        is同じタイプの必要上回数の回数になるスケジュールである = True
                    End If
                End If
                If 76 = tpデータ_組み合わせる方.intサービス種類 OrElse
                   77 = tpデータ_組み合わせる方.intサービス種類 Then
                    If c月間スケジュール76_定期巡回随時訪問介護看護.Codeサービス提供体制加算Ⅰ = tpデータ_組み合わせる方.サービスコード OrElse
                        c月間スケジュール76_定期巡回随時訪問介護看護.Codeサービス提供体制加算Ⅰ = tpデータ_組み合わせる方.サービスコード OrElse
                        c月間スケジュール76_定期巡回随時訪問介護看護.Codeサービス提供体制加算Ⅰ = tpデータ_組み合わせる方.サービスコード Then
                        is同じタイプの必要上回数の回数になるスケジュールである = True
                    End If
                End If
                ' A flagged add-on from a different office is not counted, even if it matched
                ' above.
                If is同じタイプの必要上回数の回数になるスケジュールである = True Then
                    If iデータ.FK_事業所 <> tpデータ_組み合わせる方.FK_事業所 Then
                        '事業所の誤参照が発生していました
                        is同じスケジュールIDです = False
                    End If
                End If

                '月間スケジュールで入っている居宅の場合は訪問看護にて登録している場合、複数登録されてしまうため
                If tpデータ_組み合わせる方.Is居宅療養管理指導行 AndAlso Not is同じスケジュールIDではないが組合せたい_例期間あり Then
                    ' Home medical management rows are dropped unless the profession match above
                    ' set the combine flag.
                    is同じスケジュールIDです = False
                End If

                ' An initial add-on target only pairs with other initial add-on rows, and the next
                ' check applies the same rule to separate reduction rows.
                If is同じスケジュールIDです AndAlso iデータ.Is地域密着型_7X_初期加算行 AndAlso Not tpデータ_組み合わせる方.Is地域密着型_7X_初期加算行 Then
                    is同じスケジュールIDです = False
                End If

                If is同じスケジュールIDです AndAlso iデータ.Is地域密着型_7X_減算独立行 AndAlso Not tpデータ_組み合わせる方.Is地域密着型_7X_減算独立行 Then
                    is同じスケジュールIDです = False
                End If

                If is同じスケジュールIDです Then
                    ' Daily-prorated targets are never added to the total; a matched row can only
                    ' force a zero result. Example: same proration dates but a different start or
                    ' end time gives 0. Same times and dates with a different service code also
                    ' give 0. Same times, dates and code let the loop go on.
                    If iデータ.Is日割タイプ Then
                        Dim is時間帯も一致している As Boolean = True
                        ' The small multi-function sub-types are compared only when the caller
                        ' asks and the target is type 73, 75 or 77. Any difference counts as a
                        ' time mismatch.
                        If i小規模多機能版_サービス種別まで確認必要 Then
                            If 73 = iデータ.intサービス種類 OrElse
                               75 = iデータ.intサービス種類 OrElse
                               77 = iデータ.intサービス種類 Then
                                If iデータ.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 <> tpデータ_組み合わせる方.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 OrElse
                                   iデータ.Is小規模多機能_提供票ビュー用_サービス種別_通い <> tpデータ_組み合わせる方.Is小規模多機能_提供票ビュー用_サービス種別_通い OrElse
                                   iデータ.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 <> tpデータ_組み合わせる方.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                    'サービス種別も見ておく
                                    is時間帯も一致している = False
                                End If
                            End If
                        End If
                        If is時間帯も一致している AndAlso fc.d日付関係.時間HM(iデータ.サービス開始_日時, False) = fc.d日付関係.時間HM(tpデータ_組み合わせる方.サービス開始_日時, False) AndAlso
                           fc.d日付関係.時間HM(iデータ.サービス終了_日時, False) = fc.d日付関係.時間HM(tpデータ_組み合わせる方.サービス終了_日時, False) Then

                        ElseIf iデータ.日割_サービス開始日付 = tpデータ_組み合わせる方.日割_サービス開始日付 AndAlso
                               iデータ.日割_サービス終了日付 = tpデータ_組み合わせる方.日割_サービス終了日付 Then
                            o残り最大回数 = 0
                            Exit Sub
                        End If

                        If iデータ.日割_サービス開始日付 = tpデータ_組み合わせる方.日割_サービス開始日付 AndAlso
                           iデータ.日割_サービス終了日付 = tpデータ_組み合わせる方.日割_サービス終了日付 Then
                            If iデータ.サービスコード <> tpデータ_組み合わせる方.サービスコード Then
                                o残り最大回数 = 0
                                Exit Sub
                            End If
                        End If
                    Else
                        累計回数 += tpデータ_組み合わせる方.公費含む回数(0)
                        ' Remaining uses are clamped at zero. Example: cap 4 and matched counts 1
                        ' then 2 leave 3, then 1. A further row with count 2 gives 0 and ends the
                        ' loop.
                        o残り最大回数 = Math.Max(0, fs回数lim - 累計回数)
                        If o残り最大回数 = 0 Then
                            ' When the cap runs out on a row equal to the target, the target is
                            ' the final allocated row. Otherwise the flag stays False.
                            Dim Isこのデータは自分ですか = iデータ.Equals_提供票(tpデータ_組み合わせる方, False)
                            If Isこのデータは自分ですか Then oIs最終割当て行 = True
                            Exit Sub
                        End If
                    End If
                Else
                    'サービス陣容が異なる
                End If
            Next
            ' Reaching the end without using up the cap makes the target the final allocated row.
            oIs最終割当て行 = True
            ' With nothing counted, the full cap is returned.
            If mAdo.isNullInt(o残り最大回数) Then
                '未確定
                o残り最大回数 = fs回数lim
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows are equal when they share service type, office number, own service code, start and end
    ''' times, proration start date, and out-of-insurance price and office name.
    ''' </summary>
    Public Overridable Function Equals_提供票(ByRef iTargetInstance As c請求_基本, Optional isサービス種別 As Boolean = False) As Boolean
        ' Rows of different service types are never equal.
        If fc.ToInt(Me.サービス種類, False) <> fc.ToInt(iTargetInstance.サービス種類, False) Then Return False

        Dim b_サービスコード, t_サービスコード As String
        Dim b_データ As c請求_基本 = Me
        ' Each row's own service code is read before an option row is swapped for its parent.
        ' Dates and the remaining fields then come from the parent, while the codes still compare
        ' the option rows themselves.
        b_サービスコード = b_データ.サービスコード
        If b_データ.Isオプション行 AndAlso 親データ IsNot Nothing Then
            b_データ = 親データ
        End If
        Dim t_データ As c請求_基本 = iTargetInstance
        t_サービスコード = t_データ.サービスコード
        If t_データ.Isオプション行 AndAlso t_データ.親データ IsNot Nothing Then
            t_データ = t_データ.親データ
        End If

        Dim b_サービス開始_日時, t_サービス開始_日時 As String
        Dim b_サービス終了_日時, t_サービス終了_日時 As String
        Dim 福祉用具_Is期間あり行 As Boolean = False
        Dim is期間あり行 As Boolean = False
        With b_データ
            ' Both sides are formatted the same way so they can be compared as strings, and
            ' trimmed below where needed.
            b_サービス開始_日時 = fc.d日付関係.西暦YMDHMS(.サービス開始_日時)
            t_サービス開始_日時 = fc.d日付関係.西暦YMDHMS(t_データ.サービス開始_日時)
            b_サービス終了_日時 = fc.d日付関係.西暦YMDHMS(.サービス終了_日時)
            t_サービス終了_日時 = fc.d日付関係.西暦YMDHMS(t_データ.サービス終了_日時)

            Dim の特定単価 As Integer = 0
            Dim 対象の特定単価 As Integer = 0
            Dim の特定事業所 As String = ""
            Dim 対象の特定事業所 As String = ""
            ' Rows that are not out-of-insurance keep 0 and an empty name, so these fields only
            ' tell two out-of-insurance rows apart.
            If .Is保険外サービス Then の特定単価 = .保険外_単価
            If t_データ.Is保険外サービス Then 対象の特定単価 = t_データ.保険外_単価
            If .Is保険外サービス Then の特定事業所 = .保険外事業所名
            If t_データ.Is保険外サービス Then 対象の特定事業所 = t_データ.保険外事業所名

            ' For type 11, the transport flag and the actual service hours must agree. For
            ' transport rows, the end time is copied across, so only the start time is compared.
            If fc.ToInt(b_データ.サービス種類, False) = 11 Then
                If .Is通院乗降 <> t_データ.Is通院乗降 Then Return False

                If .Is通院乗降 Then
                    t_サービス終了_日時 = b_サービス終了_日時
                End If

                If .訪問介護_実サービス時間数 <> t_データ.訪問介護_実サービス時間数 Then Return False
            Else
                ' Welfare equipment rows of any type other than 11 are never equal, even to
                ' themselves.
                If .Is福祉用具 Then
                    Return False
                Else
                    ' Rows with a period must agree on the over-30-day flag, and their dates are
                    ' then not compared.
                    If .Is期間あり_スケジュール Then
                        If .Is30日超スケジュール <> t_データ.Is30日超スケジュール Then Return False
                        福祉用具_Is期間あり行 = True
                    End If
                End If
            End If

            ' Only on request: types 73 and 75 compare the visit and home-care sub-types, while 77
            ' also compares home nursing.
            If isサービス種別 Then
                If fc.ToInt(.サービス種類, False) = 73 OrElse fc.ToInt(.サービス種類, False) = 75 Then
                    If .Is小規模多機能_提供票ビュー用_サービス種別_通い <> t_データ.Is小規模多機能_提供票ビュー用_サービス種別_通い OrElse
                       .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 <> t_データ.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                        Return False
                    End If
                ElseIf fc.ToInt(.サービス種類, False) = 77 Then
                    If .Is小規模多機能_提供票ビュー用_サービス種別_通い = t_データ.Is小規模多機能_提供票ビュー用_サービス種別_通い AndAlso
                           .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = t_データ.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 AndAlso
                           .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = t_データ.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                    Else
                        Return False
                    End If
                End If
            End If

            ' Copying the target's dates from this row makes period rows equal on dates whatever
            ' they hold.
            If 福祉用具_Is期間あり行 Then
                t_サービス開始_日時 = b_サービス開始_日時
                t_サービス終了_日時 = b_サービス終了_日時
            Else
                ''期間以外が一致しているので開始時間の年月部分は不要
                b_サービス開始_日時 = Mid(b_サービス開始_日時, InStr(b_サービス開始_日時, " ") + 1)
                ' Only the text after the first space is kept, so the same time on different days
                ' matches. With no space, InStr gives 0 and Mid keeps the whole string.
                b_サービス終了_日時 = Mid(b_サービス終了_日時, InStr(b_サービス終了_日時, " ") + 1)
                t_サービス開始_日時 = Mid(t_サービス開始_日時, InStr(t_サービス開始_日時, " ") + 1)
                t_サービス終了_日時 = Mid(t_サービス終了_日時, InStr(t_サービス終了_日時, " ") + 1)
            End If

            Dim b_日割 As Integer = 0
            Dim t_日割 As Integer = 0
            ' Both proration dates are gated by this row's own add-on flags, not the target's.
            ' Either side that is not daily-prorated contributes 0.
            If Is特地加算行や中山間地域行 = False AndAlso Is介護職員処遇改善加算行 = False AndAlso .Is日割タイプ Then b_日割 = .日割_サービス開始日付
            If Is特地加算行や中山間地域行 = False AndAlso Is介護職員処遇改善加算行 = False AndAlso t_データ.Is日割タイプ Then t_日割 = t_データ.日割_サービス開始日付

            ' Every key field must agree; one difference gives False.
            If .事業所番号 = t_データ.事業所番号 AndAlso
               b_サービスコード = t_サービスコード AndAlso
               b_サービス開始_日時 = t_サービス開始_日時 AndAlso
               b_サービス終了_日時 = t_サービス終了_日時 AndAlso
               b_日割 = t_日割 AndAlso
               の特定単価 = 対象の特定単価 AndAlso
               の特定事業所 = 対象の特定事業所 Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

End Class
