' Re-derives this month-level billing object's addition flags and targets after the month's
' schedule list changes, and clears any target whose backing schedule no longer exists.
' Set月単位情報_再設定 is the entry point: it works on a copy of the list with medical visiting-nursing
' rows removed, refreshes prorating info for types 76, 77 and 13, and recomputes the
' emergency-visit, special-management, terminal and discharge-guidance flags for types 13, 63, 76
' and 77. It then drops restriction benefit values with no own-office row and runs three private
' helpers in a fixed order. The helpers read and overwrite the same 対象_ and _Is fields. Separate
' public entry points reset a type 77 prorating period's medical visit nursing reduction when the
' schedule covering that period is deleted.
Partial Public Class c請求_月単位情報

    ''' <summary>
    ''' The caller's list is never shrunk, because only a copy is filtered. The row objects are
    ''' shared, though, so the 区分 assignments made below change the caller's rows.
    ''' </summary>
    Public Sub Set月単位情報_再設定(ByVal i月間DBリスト As List(Of c月間DB_データ))
        ' The new list holds the same row references. Removing rows from it leaves i月間DBリスト
        ' intact, and the type 16 check further down reads that unfiltered list.
        Dim or_i月間DBデータ_List As New List(Of c月間DB_データ)(i月間DBリスト.ToArray)

        ' The enumeration is set to run from the last element. Rows are removed from the same list
        ' it walks, so every later check only sees rows that are not medical visiting-nursing
        ' schedules.
        For Each o As c月間DB_データ In New cFor(Of c月間DB_データ)(or_i月間DBデータ_List, cFor(Of c月間DB_データ).en処理順.最後から)
            If o.Is医療訪問看護スケジュール Then or_i月間DBデータ_List.Remove(o)
        Next

        ' Prorating info is refreshed for 76, 77 and 13 before any flag is computed, so the checks
        ' below see the updated rows.
        s_再Set日割情報(76, or_i月間DBデータ_List)
        s_再Set日割情報(77, or_i月間DBデータ_List)
        s_再Set日割情報(13, or_i月間DBデータ_List)

        Dim bool As Boolean

        '計画帳票への表示はスケジュールが存在している事
        bool = False
        ' The four _13_ flags are cleared unconditionally. A flag stays False whenever its target
        ' is empty or no matching row is found.
        _13_Is緊急時訪問算定済 = False
        _13_Is特別管理算定済 = False
        _13_Isターミナル算定済 = False
        _13_Is退院時共同算定済 = False
        bool = False
        ' An empty target skips the search. If a target is set but no type 13 non-medical row has
        ' that office, the target is cleared, so a stale selection cannot be billed.
        If "" <> 対象_13_緊急時訪問 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 13 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_13_緊急時訪問 Then
                        bool = True
                        _13_Is緊急時訪問算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_13_緊急時訪問 = ""
            End If
        End If

        bool = False
        ' Unlike the emergency and terminal checks, the flag here is set by any type 13
        ' non-medical row, whatever its office. The loop does not exit early, because every row
        ' must be visited to receive the category.
        If "" <> 対象_13_特別管理 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If 13 = o.対象_サービス種類.ToInt AndAlso _
                    o._医療_月間DB_データ Is Nothing Then
                    bool = True
                    _13_Is特別管理算定済 = True
                    ' Example: rows A (office X) and B (office Y), with the target set to X. The
                    ' flag becomes True, only A gets 対象_13_特別管理加算区分, and B's category is left
                    ' unchanged.
                    If o.FK_サービス事業所 = 対象_13_特別管理 Then
                        o.対象_13_区分_特別管理 = 対象_13_特別管理加算区分
                    End If
                End If
            Next
            ' With no type 13 non-medical row at all, the target is emptied and the category falls
            ' back to "1.なし".
            If bool = False Then
                対象_13_特別管理 = ""
                対象_13_特別管理加算区分 = "1.なし"
            End If
        End If

        bool = False
        If "" <> 対象_13_ターミナル Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 13 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_13_ターミナル Then
                        bool = True
                        _13_Isターミナル算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_13_ターミナル = ""
            End If
        End If

        bool = False
        ' This check only sets the flag. It never clears the discharge targets; s_再Set退院時共同指導加算
        ' does that at the end.
        If "" <> 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
            "" <> 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
            For Each o As c月間DB_データ In or_i月間DBデータ_List
                If 13 = o.対象_サービス種類.ToInt Then
                    If o._医療_月間DB_データ Is Nothing Then
                        ' The office may match either visit's target, as long as at least one
                        ' visit's service type is 13. Example: visit 1 is type 13 at office X and
                        ' visit 2 is type 63 at office Y. A type 13 row at office Y still sets the
                        ' flag.
                        If 13 = 対象_XX_退院時共同指導加算_サービス種類_1回目 OrElse _
                            13 = 対象_XX_退院時共同指導加算_サービス種類_2回目 Then
                            If o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
                                o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                                bool = True
                                _13_Is退院時共同算定済 = True
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If

        bool = False
        ' Type 16 is checked against the unfiltered i月間DBリスト, so medical visiting-nursing rows
        ' count here. It has no 算定済 flag, only the target clear.
        If "" <> 対象_16_訪問指導 Then
            For Each o As c月間DB_データ In i月間DBリスト
                If 16 = o.対象_サービス種類.ToInt Then
                    If o.FK_サービス事業所 = 対象_16_訪問指導 Then
                        bool = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then 対象_16_訪問指導 = ""
        End If

        bool = False
        ' The type 63 checks repeat the type 13 logic exactly, with 63 substituted and
        ' 対象_63_区分_特別管理 written instead.
        _63_Is緊急時訪問算定済 = False
        _63_Is特別管理算定済 = False
        _63_Isターミナル算定済 = False
        _63_Is退院時共同算定済 = False
        bool = False
        If "" <> 対象_63_緊急時訪問 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 63 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_63_緊急時訪問 Then
                        bool = True
                        _63_Is緊急時訪問算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_63_緊急時訪問 = ""
            End If
        End If

        bool = False
        If "" <> 対象_63_特別管理 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If 63 = o.対象_サービス種類.ToInt AndAlso _
                    o._医療_月間DB_データ Is Nothing Then
                    bool = True
                    _63_Is特別管理算定済 = True
                    If o.FK_サービス事業所 = 対象_63_特別管理 Then
                        o.対象_63_区分_特別管理 = 対象_63_特別管理加算区分
                    End If
                End If
            Next
            If bool = False Then
                対象_63_特別管理 = ""
                対象_63_特別管理加算区分 = "1.なし"
            End If
        End If

        bool = False
        If "" <> 対象_63_ターミナル Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 63 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_63_ターミナル Then
                        bool = True
                        _63_Isターミナル算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_63_ターミナル = ""
            End If
        End If

        bool = False
        If "" <> 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
        "" <> 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
            For Each o As c月間DB_データ In or_i月間DBデータ_List
                If 63 = o.対象_サービス種類.ToInt Then
                    If o._医療_月間DB_データ Is Nothing Then
                        If 63 = 対象_XX_退院時共同指導加算_サービス種類_1回目 OrElse _
                        63 = 対象_XX_退院時共同指導加算_サービス種類_2回目 Then
                            If o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
                                o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                                bool = True
                                _63_Is退院時共同算定済 = True
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If

        ' The type 76 block writes the shared 対象_7X_区分_特別管理 field. Type 77 writes the same field.
        _76_Is緊急時訪問算定済 = False
        _76_Is特別管理算定済 = False
        _76_Isターミナル算定済 = False
        _76_Is退院時共同算定済 = False
        bool = False
        If "" <> 対象_76_緊急時訪問 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 76 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_76_緊急時訪問 Then
                        bool = True
                        _76_Is緊急時訪問算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_76_緊急時訪問 = ""
            End If
        End If

        bool = False
        If "" <> 対象_76_特別管理 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If 76 = o.対象_サービス種類.ToInt AndAlso _
                    o._医療_月間DB_データ Is Nothing Then
                    bool = True
                    _76_Is特別管理算定済 = True
                    If o.FK_サービス事業所 = 対象_76_特別管理 Then
                        o.対象_7X_区分_特別管理 = 対象_76_特別管理加算区分
                    End If
                End If
            Next
            If bool = False Then
                対象_76_特別管理 = ""
                対象_76_特別管理加算区分 = "1.なし"
            End If
        End If

        bool = False
        If "" <> 対象_76_ターミナル Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 76 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_76_ターミナル Then
                        bool = True
                        _76_Isターミナル算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_76_ターミナル = ""
            End If
        End If

        bool = False
        If "" <> 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
            "" <> 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
            For Each o As c月間DB_データ In or_i月間DBデータ_List
                ' Unlike the 13 and 63 versions, the 76 and 77 discharge checks do not exclude
                ' rows that have medical data.
                If 76 = o.対象_サービス種類.ToInt Then
                    If 76 = 対象_XX_退院時共同指導加算_サービス種類_1回目 OrElse _
                        76 = 対象_XX_退院時共同指導加算_サービス種類_2回目 Then
                        If o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
                            o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                            bool = True
                            _76_Is退院時共同算定済 = True
                            Exit For
                        End If
                    End If
                End If
            Next
        End If

        ' The type 77 block mirrors type 76 in every step.
        _77_Is緊急時訪問算定済 = False
        _77_Is特別管理算定済 = False
        _77_Isターミナル算定済 = False
        _77_Is退院時共同算定済 = False
        bool = False
        If "" <> 対象_77_緊急時訪問 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 77 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_77_緊急時訪問 Then
                        bool = True
                        _77_Is緊急時訪問算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_77_緊急時訪問 = ""
            End If
        End If
        bool = False
        If "" <> 対象_77_特別管理 Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If 77 = o.対象_サービス種類.ToInt AndAlso _
                    o._医療_月間DB_データ Is Nothing Then
                    bool = True
                    _77_Is特別管理算定済 = True
                    If o.FK_サービス事業所 = 対象_77_特別管理 Then
                        o.対象_7X_区分_特別管理 = 対象_77_特別管理加算区分
                    End If
                End If
            Next
            If bool = False Then
                対象_77_特別管理 = ""
                対象_77_特別管理加算区分 = "1.なし"
            End If
        End If

        bool = False
        If "" <> 対象_77_ターミナル Then
            Dim o As c月間DB_データ
            For Each o In or_i月間DBデータ_List
                If o._医療_月間DB_データ Is Nothing Then
                    If 77 = o.対象_サービス種類.ToInt AndAlso _
                        o._医療_月間DB_データ Is Nothing AndAlso _
                        o.FK_サービス事業所 = 対象_77_ターミナル Then
                        bool = True
                        _77_Isターミナル算定済 = True
                        Exit For
                    End If
                End If
            Next
            If bool = False Then
                対象_77_ターミナル = ""
            End If
        End If

        bool = False
        If "" <> 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
            "" <> 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
            For Each o As c月間DB_データ In or_i月間DBデータ_List
                If 77 = o.対象_サービス種類.ToInt Then
                    If 77 = 対象_XX_退院時共同指導加算_サービス種類_1回目 OrElse _
                            77 = 対象_XX_退院時共同指導加算_サービス種類_2回目 Then
                        If o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_1回目 OrElse _
                            o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                            bool = True
                            _77_Is退院時共同算定済 = True
                            Exit For
                        End If
                    End If
                End If
            Next
        End If

        ' Each listed type whose restriction benefit value is set keeps that value only if a row
        ' of that type exists at the office returned for it.
        For Each type In New Integer() {11, 12, 13, 14, 15, 16, 17, _
                                     21, 22, 23, 24, 25, 26, _
                                     38, 39, _
                                     61, 62, 63, 64, 65, 66, 67, _
                                     71, 72, 73, 74, 75, 76, 77}
            ' The office is looked up once per type, and only a row at exactly that office keeps
            ' the value. Rows of the same type at other offices do not.
            Dim fk_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(type)
            bool = False
            ' A value that already tests as null is skipped, so no search runs for it.
            If Not mAdo.isNullInt(サービス種類別_制限給付値(type)) Then
                For Each o In or_i月間DBデータ_List
                    If type = o.対象_サービス種類.ToInt Then
                        If fk_事業所 = o.FK_サービス事業所 Then
                            bool = True
                            Exit For
                        End If
                    End If
                Next
                ' Integer.MinValue is written when no matching row exists.
                If bool = False Then
                    サービス種類別_制限給付値(type) = Integer.MinValue
                End If
            End If
        Next

        ' The order matters. The discharge flags above were computed from the targets before this
        ' call may clear them. The 7X addition copy runs after the reduction code lookup.
        s_再Set退院時共同指導加算(or_i月間DBデータ_List)
        s_再Set定期巡回_通所利用減算データ(or_i月間DBデータ_List)
        s_再Set定期巡回などの体制加算(or_i月間DBデータ_List)
    End Sub

    '********** 定期巡回・随時対応型訪問介護看護などの体制加算情報の再設定() **********
    Private Sub s_再Set定期巡回などの体制加算(ByVal i月間DBリスト As List(Of c月間DB_データ))
        ' Only 7X initial-addition rows and reduction-independent rows are targets. Every other
        ' row is a possible source.
        For Each r地域密着型 As c月間DB_データ In i月間DBリスト
            If r地域密着型.Is地域密着型_7X_初期加算行 OrElse _
                r地域密着型.Is地域密着型_7X_減算独立行 Then
                '訪問介護看護/介護予防訪問介護看護の加算行
            Else
                Continue For
            End If

            ' The inner scan takes the first non-addition row with the same service type and
            ' office. If there is none, the addition row keeps its current values.
            For Each r訪問介護看護_予防 As c月間DB_データ In i月間DBリスト
                If r訪問介護看護_予防.Is地域密着型_7X_初期加算行 OrElse _
                    r訪問介護看護_予防.Is地域密着型_7X_減算独立行 Then
                    '訪問介護看護/介護予防訪問介護看護の加算行
                Else
                    ' Example: an initial-addition row of type T at office X copies the three
                    ' addition settings from the first ordinary row of type T at office X.
                    If r地域密着型.Intサービス種類 = r訪問介護看護_予防.Intサービス種類 AndAlso _
                        r地域密着型.FK_サービス事業所 = r訪問介護看護_予防.FK_サービス事業所 Then
                        r地域密着型.対象_XX_介護職員処遇改善加算 = r訪問介護看護_予防.対象_XX_介護職員処遇改善加算
                        r地域密着型.対象_XX_サービス提供体制強化加算 = r訪問介護看護_予防.対象_XX_サービス提供体制強化加算
                        r地域密着型.対象_XX_中山間地域事業所加算 = r訪問介護看護_予防.対象_XX_中山間地域事業所加算
                        Exit For
                    End If
                End If
            Next
        Next
    End Sub

    '********** 退院時共同指導加算情報の再設定() **********
    Private Sub s_再Set退院時共同指導加算(ByVal io月間スケジュール_リスト As List(Of c月間DB_データ))
        Dim bool As Boolean

        ' Each visit is checked when either its type is positive or its office is set, so a
        ' half-filled target is checked too.
        If 0 < 対象_XX_退院時共同指導加算_サービス種類_1回目 OrElse _
            "" <> 対象_XX_退院時共同指導加算_FK_事業所_1回目 Then
            bool = False
            For Each o In io月間スケジュール_リスト
                If o.Intサービス種類 = 対象_XX_退院時共同指導加算_サービス種類_1回目 AndAlso _
                    o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_1回目 Then
                    bool = True
                    Exit For
                End If
            Next
            ' A visit is kept only if one row matches both its service type and its office.
            ' Otherwise the type, office and guidance date are all reset together. The list here
            ' is the filtered copy, so medical rows do not count.
            If bool = False Then
                対象_XX_退院時共同指導加算_サービス種類_1回目 = 0
                対象_XX_退院時共同指導加算_FK_事業所_1回目 = ""
                対象_XX_退院時共同指導加算_摘要_指導日_1回目 = Nothing
            End If
        End If

        ' The second visit is checked on its own, so visit 1 can be cleared while visit 2 stays.
        If 0 < 対象_XX_退院時共同指導加算_サービス種類_2回目 OrElse _
            "" <> 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
            bool = False
            For Each o In io月間スケジュール_リスト
                If o.Intサービス種類 = 対象_XX_退院時共同指導加算_サービス種類_2回目 AndAlso _
                    o.FK_サービス事業所 = 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                    bool = True
                    Exit For
                End If
            Next
            If bool = False Then
                対象_XX_退院時共同指導加算_サービス種類_2回目 = 0
                対象_XX_退院時共同指導加算_FK_事業所_2回目 = ""
                対象_XX_退院時共同指導加算_摘要_指導日_2回目 = Nothing
            End If
        End If
    End Sub

    '********** 定期巡回・随時対応型訪問介護看護_訪問介護看護の廃止 - 通所利用減算などの日割データの再設定() **********
    Private Sub s_再Set定期巡回_通所利用減算データ(ByVal i月間DBデータ_リスト As List(Of c月間DB_データ))
        ' Only reduction-independent rows of the 定期巡回随時訪問介護看護 kind are handled. All others are
        ' skipped by the Continue For statements.
        For Each r地域密着型 As c月間DB_データ In i月間DBデータ_リスト
            If r地域密着型.Is地域密着型_7X_減算独立行 Then '地域密着型訪問介護看護/介護予防訪問介護看護の日割りデータ行 - 通所利用減算などの日割データ行であるか
                If en事業所種類.定期巡回随時訪問介護看護 = r地域密着型.Intサービス種類 Then
                Else
                    Continue For
                End If

                Dim s訪問介護看護_訪問介護看護費区分 As String = ""
                ' The prorating period is found by the row's start date, converted to an integer
                ' date.
                Dim r日割_期間 = c日割フィールド対応情報.f_find日割期間_指定日を含む(Me, r地域密着型.Intサービス種類, fc.d日付関係.日付D_Int(r地域密着型.サービス開始日時))
                ' With no period found, the fee category comes from the first ordinary row of the
                ' same type and office, whatever its date.
                If r日割_期間 Is Nothing Then
                    '該当する日付の日割期間行が見つかりませんでした
                    For Each r訪問介護看護 As c月間DB_データ In i月間DBデータ_リスト
                        If r地域密着型.Intサービス種類 = r訪問介護看護.Intサービス種類 AndAlso _
                            r地域密着型.FK_サービス事業所 = r訪問介護看護.FK_サービス事業所 Then '同じ事業所のデータか
                            If r訪問介護看護.Is地域密着型_7X_減算独立行 OrElse _
                                r訪問介護看護.Is地域密着型_7X_初期加算行 Then
                                Continue For
                            Else
                                s訪問介護看護_訪問介護看護費区分 = r訪問介護看護.対象_76_訪問介護看護_訪問介護看護費区分
                                Exit For
                            End If
                        End If
                    Next
                Else
                    ' With a period found, only an ordinary row whose start date lies inside the
                    ' period, ends included, is used. Example: for a period from 1 to 15, a row
                    ' starting on the 16th is skipped.
                    For Each r訪問介護看護 As c月間DB_データ In i月間DBデータ_リスト
                        If r地域密着型.Intサービス種類 = r訪問介護看護.Intサービス種類 AndAlso _
                            r地域密着型.FK_サービス事業所 = r訪問介護看護.FK_サービス事業所 Then '同じ事業所のデータか
                            If r訪問介護看護.Is地域密着型_7X_減算独立行 OrElse _
                                r訪問介護看護.Is地域密着型_7X_初期加算行 Then
                                Continue For
                            Else
                                'サービス開始日時 は請求対象期間内か
                                If r日割_期間.開始日付 <= fc.d日付関係.日付D_Int(r訪問介護看護.サービス開始日時) AndAlso _
                                    fc.d日付関係.日付D_Int(r訪問介護看護.サービス開始日時) <= r日割_期間.終了日付 Then
                                    s訪問介護看護_訪問介護看護費区分 = r訪問介護看護.対象_76_訪問介護看護_訪問介護看護費区分
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If

                ' An empty category means there is no main visiting-care row, so no service code
                ' lookup is done for this reduction row.
                If "" = s訪問介護看護_訪問介護看護費区分 Then '見つかりませんでした
                    '通所利用減算などの日割データ行に訪問介護看護/介護予防訪問介護看護行がない場合はスルーする
                    Continue For
                End If

                Dim new_サービスコード = ""
                Dim s要介護度 = ""

                ' A reduction row without a service code name raises an assertion instead of a
                ' lookup.
                If "" = r地域密着型.対象_サービスコード名称 Then
                    fc._Assert(False, "サービスコード名称が未設定 - s_再Set定期巡回_通所利用減算データ() ")
                Else
                    ' The care level is built from the last character of the service code name. A
                    ' name ending in "3" gives "要介護3".
                    s要介護度 = "要介護" & Mid(r地域密着型.対象_サービスコード名称, Len(r地域密着型.対象_サービスコード名称), 1)

                    'サービスコード参照
                    Ver4対応_サービスコード.Get_76_ServiceCode(s訪問介護看護_訪問介護看護費区分, _
                                                               en.定期巡回随時訪問介護看護サービス種別.通所利用減算, _
                                                               s要介護度, _
                                                               "", _
                                                               Integer.MinValue, _
                                                               Date.MinValue, _
                                                               Date.MinValue, _
                                                               r地域密着型.対象_サービスコード名称, _
                                                               r地域密着型.対象_サービスコード, _
                                                               new_サービスコード)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' This entry point takes a deleted billing base record and passes its type and prorating start
    ''' and end dates. A null list makes it return at once.
    ''' </summary>
    Public Sub s_Setスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(ByVal i月間スケジュール_リスト As List(Of c月間DB_データ), _
                                                                            ByVal i削除した月間スケジュール As c請求_基本)
        If i月間スケジュール_リスト Is Nothing Then Exit Sub

        s_resetスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(i月間スケジュール_リスト, _
                                                                       i削除した月間スケジュール.intサービス種類, _
                                                                       i削除した月間スケジュール.日割_サービス開始日付, _
                                                                       i削除した月間スケジュール.日割_サービス終了日付)
    End Sub

    ''' <summary>
    ''' This overload takes a deleted schedule row and uses its 対象_XX_日割開始日 and 対象_XX_日割終了日.
    ''' </summary>
    Public Sub s_Setスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(ByVal i月間スケジュール_リスト As List(Of c月間DB_データ), _
                                                                            ByVal i削除した月間スケジュール As c月間DB_データ)
        If i月間スケジュール_リスト Is Nothing Then Exit Sub

        s_resetスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(i月間スケジュール_リスト, _
                                                                       i削除した月間スケジュール.Intサービス種類, _
                                                                       i削除した月間スケジュール.対象_XX_日割開始日, _
                                                                       i削除した月間スケジュール.対象_XX_日割終了日)
    End Sub

    ''' <summary>
    ''' Only type 77 is handled. The reduction of at most one prorating period is reset, and only
    ''' when no remaining schedule still covers that exact period.
    ''' </summary>
    Private Sub s_resetスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(ByVal i月間スケジュール_リスト As List(Of c月間DB_データ), _
                                                        ByVal i月間スケジュール_intサービス種類 As Integer, _
                                                        ByVal i削除した月間スケジュール_日割開始日付 As Integer, _
                                                        ByVal i削除した月間スケジュール_日割終了日付 As Integer)
        If i月間スケジュール_リスト Is Nothing Then
            Exit Sub
        End If

        ' For every service type other than 77, the method returns before reading or changing
        ' anything.
        Select Case i月間スケジュール_intサービス種類
            Case 77
            Case Else
                Exit Sub
        End Select

        'i月間スケジュール_リスト に元となるスケジュールが存在している場合 (通常はありえない)は変更しない
        Dim is元となるスケジュール_存在している_bool = False '存在していればTRUE

        ' A remaining row counts when both its prorating start and end equal the deleted ones. Its
        ' service type is not compared.
        For Each o月間スケジュール In i月間スケジュール_リスト
            If o月間スケジュール.対象_XX_日割開始日 = i削除した月間スケジュール_日割開始日付 AndAlso _
                o月間スケジュール.対象_XX_日割終了日 = i削除した月間スケジュール_日割終了日付 Then
                is元となるスケジュール_存在している_bool = True
                Exit For
            End If
        Next
        ' If such a row still exists, its period is still in use, so the reduction is left as is.
        If is元となるスケジュール_存在している_bool = True Then
            Exit Sub
        End If

        ' The periods are tried in order 1, 2, 3. Through ElseIf, only the first one whose start
        ' and end both match is reset to cVal._1なし().
        Dim b日割1_該当スケジュール対象日割期間_ = False
        Dim b日割2_該当スケジュール対象日割期間_ = False
        Dim b日割3_該当スケジュール対象日割期間_ = False

        'i削除した月間スケジュール_日割開始日付 i削除した月間スケジュール_日割終了日付 で 日割1 日割2 日割3 を特定
        If 対象_77_給付単位_日割1_開始日 = i削除した月間スケジュール_日割開始日付 AndAlso _
           対象_77_給付単位_日割1_終了日 = i削除した月間スケジュール_日割終了日付 Then
            '日割1の期間に該当するスケジュールを削除した
            対象_77_医療訪問看護減算_日割1 = cVal._1なし()
            b日割1_該当スケジュール対象日割期間_ = True
        ElseIf 対象_77_給付単位_日割2_開始日 = i削除した月間スケジュール_日割開始日付 AndAlso _
           対象_77_給付単位_日割2_終了日 = i削除した月間スケジュール_日割終了日付 Then
            '日割2の期間に該当するスケジュールを削除した
            対象_77_医療訪問看護減算_日割2 = cVal._1なし()
            b日割2_該当スケジュール対象日割期間_ = True
        ElseIf 対象_77_給付単位_日割3_開始日 = i削除した月間スケジュール_日割開始日付 AndAlso _
           対象_77_給付単位_日割3_終了日 = i削除した月間スケジュール_日割終了日付 Then
            '日割3の期間に該当するスケジュールを削除した
            対象_77_医療訪問看護減算_日割3 = cVal._1なし()
            b日割3_該当スケジュール対象日割期間_ = True
        End If

    End Sub

End Class
