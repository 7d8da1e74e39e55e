' Applies one on/off add-on or reduction option chosen on the daily list to the service record
' held in 実績スケジュール, then for most service types recomputes that record's service code and code
' name. Do加減算オプション設定 branches on the record's service type. The option name selects which record
' field or local flag to change, and a ",2", ",3", ",01" or ",02" suffix selects a tier. The flags
' are then passed, together with office data from mCashManager and, for day services, the user's
' insurance care level, to the matching Ver4対応_サービスコード.Get_XX_ServiceCode lookup, whose outputs
' are written back to 対象_サービスコード and 対象_サービスコード名称. When a lookup leaves the code empty, a message
' box is shown and the method returns before Is更新あり is set; otherwise it ends by marking the list
' as changed.
Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス

    Partial Public Class c一覧_実績_加減算_日付別
        ''' <summary>
        ''' i加減算_フィールド名称 is matched by exact string, or in some branches by substring, and isSet
        ''' picks between the option's "on" value and its "off" value ("1.なし", "1.非該当" or "N.なし").
        ''' These strings are read back in this method either through fc.ToInt compared with 2, or
        ''' by testing whether their first character is "2". A name that matches nothing in the
        ''' chosen branch changes no flag, but in branches 11, 61, 71, 12, 62, 13 and 63 the code
        ''' lookup still runs.
        ''' </summary>
        Public Sub Do加減算オプション設定(ByVal i加減算_フィールド名称 As String, ByVal isSet As Boolean)

            ' The alias and the record are the same object, so every assignment through c月間DB_データ
            ' changes the record held by Me.実績スケジュール; with no record the method returns without
            ' touching Is更新あり.
            Dim c月間DB_データ As c月間DB_データ = Me.実績スケジュール
            If Me.実績スケジュール Is Nothing Then Exit Sub

            ' These outputs are filled by the Get_XX_ServiceCode calls. They start as empty
            ' strings so that an empty result from a lookup can be detected afterwards, and 算定開始時間
            ' is only shown to the user in the 13/63 failure message.
            Dim サービスコード名称 As String = ""
            Dim サービスコード As String = ""
            Dim 算定開始時間 As String = ""
            Dim kazan As Integer = 0

            ' The office entry is looked up once by the record's office key and is shared by the
            ' branches that pass a facility class to their lookup (13, 63, 15, 72, 74, 16 and 66).
            Dim j事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(c月間DB_データ.FK_サービス事業所)
            ' The numeric service type chooses the branch below; a type that matches no Case
            ' changes nothing on the record except that Is更新あり is set at the end.
            Dim service_syu As Integer = fc.ToInt(c月間DB_データ.対象_サービス種類, False)
            Select Case service_syu
                Case 11
                    ' In home-help type 11 the area and first-visit options are written straight
                    ' to the record before the code lookup, so the lookup below sees them through
                    ' the record.
                    If "対象_XX_中山間地域事業所加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域事業所加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_11_緊急時訪問加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_11_緊急時訪問加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_11_初回加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_11_初回加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' The two-person value is copied into a local, so toggling it affects only the
                    ' lookup arguments; the record's 対象_11_二人訪問 field is not rewritten here.
                    Dim service_futan_二人訪問 As String = c月間DB_データ.対象_11_二人訪問

                    ' The two-person toggle is ignored while the current code name contains "乗降";
                    ' InStr with a binary compare returns 0 when the text is absent.
                    If 0 = InStr(c月間DB_データ.対象_サービスコード名称, "乗降", CompareMethod.Binary) AndAlso "対象_11_二人訪問" = i加減算_フィールド名称 Then
                        If isSet Then service_futan_二人訪問 = "2.該当" Else service_futan_二人訪問 = "1.非該当"
                    End If
                    ' The office add-on tier is also kept in a local, so only the computed code
                    ' reflects it and the 対象_11_事業所加算 field stays unchanged.
                    Dim 乗降タイプ As String = c月間DB_データ.対象_11_事業所加算

                    ' In these single-line forms the Else belongs to the inner If, so a
                    ' non-matching name leaves 乗降タイプ alone. For example, "対象_11_事業所加算,2" with
                    ' isSet True gives "3.加算Ⅱ", and with isSet False gives "1.なし".
                    If "対象_11_事業所加算" = i加減算_フィールド名称 Then If isSet Then 乗降タイプ = "2.加算Ⅰ" Else 乗降タイプ = "1.なし"
                    If "対象_11_事業所加算,2" = i加減算_フィールド名称 Then If isSet Then 乗降タイプ = "3.加算Ⅱ" Else 乗降タイプ = "1.なし"
                    If "対象_11_事業所加算,3" = i加減算_フィールド名称 Then If isSet Then 乗降タイプ = "4.加算Ⅲ" Else 乗降タイプ = "1.なし"

                    ' The lookup combines the start time, care content, current code name, the two
                    ' local overrides and the record's night, responsible-person and same-building
                    ' flags, and returns the new code, code name and calculation start time
                    ' through the last three arguments.
                    Call Ver4対応_サービスコード.Get_11_ServiceCode(c月間DB_データ.サービス開始日時, c月間DB_データ.対象_11_介護内容区分, c月間DB_データ.対象_サービスコード名称, service_futan_二人訪問, c月間DB_データ.対象_XX_夜朝_深夜加算, 乗降タイプ, c月間DB_データ.対象_11_サービス提供責任者減算, c月間DB_データ.対象_XX_同一建物居住減算, サービスコード, サービスコード名称, _
                                                                算定開始時間)

                    ' In branches 11, 61 and 71 the results are copied even when empty, so a
                    ' failed lookup leaves the record with a blank code before the message below
                    ' is shown.
                    c月間DB_データ.対象_サービスコード名称 = サービスコード名称

                    c月間DB_データ.対象_サービスコード = サービスコード

                    ' An empty code or name stops the method here, which skips Is更新あり = True; the
                    ' flags written above stay on the record.
                    If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                        MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                Case 61
                    If "対象_XX_中山間地域事業所加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域事業所加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_11_初回加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_11_初回加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' Despite its prefix this is an Integer. It stays Integer.MinValue unless the
                    ' current service code starts with "2", in which case 1 is passed to the
                    ' lookup.
                    Dim str月額包括対象 As Integer = Integer.MinValue

                    If "2" = Mid(c月間DB_データ.対象_サービスコード, 1, 1) Then
                        str月額包括対象 = 1
                    End If

                    ' Preventive home-help type 61 recomputes from the record's care-fee class,
                    ' the value above, the responsible-person reduction, the same-building
                    ' reduction and the start and end times.
                    Call Ver4対応_サービスコード.Get_61_ServiceCode(c月間DB_データ.対象_61_予防訪問介護_介護費区分, str月額包括対象, c月間DB_データ.対象_11_サービス提供責任者減算, _
                                                                    c月間DB_データ.Is同一建物居住減算, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, _
                                                                    サービスコード名称, サービスコード, 算定開始時間)

                    c月間DB_データ.対象_サービスコード名称 = サービスコード名称

                    c月間DB_データ.対象_サービスコード = サービスコード

                    If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                        MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                Case 71
                    ' Type 71 has a single toggle; the code lookup below runs on every call for
                    ' this type, whatever option name was passed.
                    If "対象_71_夜間訪問_２４時間通報対応加算" = i加減算_フィールド名称 Then
                        c月間DB_データ.対象_71_夜間訪問_２４時間通報対応加算 = _
                        CStr(IIf(isSet, "2.あり", "1.なし"))

                    End If
                    ' Integer.MinValue is passed as the third argument, and the remaining inputs
                    ' come straight from the record.
                    Call Ver4対応_サービスコード.Get_71_ServiceCode(c月間DB_データ.対象_71_夜間訪問_介護費区分,
                                     c月間DB_データ.対象_71_夜間訪問_サービス区分,
                                     Integer.MinValue,
                                     c月間DB_データ.サービス開始日時,
                                     c月間DB_データ.サービス終了日時,
                                     c月間DB_データ.Is同一建物居住減算, _
                                     サービスコード名称, サービスコード, 算定開始時間)
                    c月間DB_データ.対象_サービスコード名称 = サービスコード名称

                    c月間DB_データ.対象_サービスコード = サービスコード

                    If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                        MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                Case 12
                    ' Bathing type 12 writes the staffing-enhancement and area options to the
                    ' record directly.
                    If "対象_XX_サービス提供体制強化加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域事業所加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域事業所加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' The bath and three-or-four-staff flags become true when their stored value
                    ' parses to 2. The toggles below override only these locals, so the record's
                    ' 対象_12_ fields are not rewritten; only the resulting code changes.
                    Dim service_futan_清拭又は部分浴 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_12_清拭又は部分浴, False))
                    Dim service_futan_介護職員3人4人 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_12_介護職員3人, False))
                    If "対象_12_介護職員3人" = i加減算_フィールド名称 Then service_futan_介護職員3人4人 = isSet
                    If "対象_12_清拭又は部分浴" = i加減算_フィールド名称 Then service_futan_清拭又は部分浴 = isSet


                    ' The third lookup argument is passed as False for type 12.
                    Call Ver4対応_サービスコード.Get_12_ServiceCode(service_futan_清拭又は部分浴, service_futan_介護職員3人4人, False, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, サービスコード名称, サービスコード, 算定開始時間)
                    ' The code and name are written back only when a code was returned, so a
                    ' failed lookup keeps the previous code. The check below then shows the
                    ' message only if the record had no code before.
                    If "" <> サービスコード Then
                        c月間DB_データ.対象_サービスコード = サービスコード
                        c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                    End If

                    If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                        MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                Case 62
                    If "対象_XX_サービス提供体制強化加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域事業所加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域事業所加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' Preventive bathing type 62 reads the bath flag from the same 対象_12_清拭又は部分浴
                    ' field as type 12, and the two-staff flag from its own 対象_62_ field.
                    Dim service_futan_清拭又は部分浴 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_12_清拭又は部分浴, False))
                    Dim service_futan_介護職員2人 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_62_介護職員２人, False))
                    If "対象_62_介護職員２人" = i加減算_フィールド名称 Then service_futan_介護職員2人 = isSet
                    If "対象_12_清拭又は部分浴" = i加減算_フィールド名称 Then service_futan_清拭又は部分浴 = isSet


                    ' Unlike type 12, the same-building reduction is passed here as true when that
                    ' field parses to 2.
                    Call Ver4対応_サービスコード.Get_62_ServiceCode(service_futan_清拭又は部分浴, service_futan_介護職員2人,
                        fc.ToInt(c月間DB_データ.対象_XX_同一建物居住減算, False) = 2,
                        c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, サービスコード名称, サービスコード, 算定開始時間)
                    If "" <> サービスコード Then
                        c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                        c月間DB_データ.対象_サービスコード = サービスコード
                    End If

                    If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                        MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                Case 13, 63
                    If "対象_XX_サービス提供体制強化加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域事業所加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域事業所加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))


                    ' The extension and two-person states for nursing types 13 and 63 are read
                    ' into locals that carry the toggles into the lookup without being stored
                    ' back.
                    Dim service_futan_時間延長 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_13_時間延長, False))
                    Dim service_futan_二人訪問 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_13_二人訪問, False))
                    Dim service_futan_二人訪問_複1 As Boolean = (2 = fc.ToInt(c月間DB_データ.対象_13_二人訪問_複１, False))

                    ' Qualification tiers by suffix: no suffix gives "00.正看護師", ",01" gives
                    ' "01.准看護師" and ",02" gives "02.理学/作業療法士". Turning any of them off writes
                    ' "N.なし", and the result goes straight to the record.
                    If "対象_13_資格者区分" = i加減算_フィールド名称 Then c月間DB_データ.対象_13_資格者区分 = CStr(IIf(isSet, "00.正看護師", "N.なし"))
                    If "対象_13_資格者区分,01" = i加減算_フィールド名称 Then c月間DB_データ.対象_13_資格者区分 = CStr(IIf(isSet, "01.准看護師", "N.なし"))
                    If "対象_13_資格者区分,02" = i加減算_フィールド名称 Then c月間DB_データ.対象_13_資格者区分 = CStr(IIf(isSet, "02.理学/作業療法士", "N.なし"))

                    ' The night flag is written before b緊急 is computed below, so toggling it in
                    ' the same call already affects the emergency decision.
                    If "対象_13_夜朝_深夜加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_13_夜朝_深夜加算 = CStr(IIf(isSet, "2.該当", "1.非該当"))

                    If "対象_13_時間延長" = i加減算_フィールド名称 Then service_futan_時間延長 = isSet
                    ' "対象_13_二人訪問" sets both two-person locals to isSet, while "対象_13_二人訪問,2" sets
                    ' the main flag to isSet and always clears 複1. For example, ",2" with isSet
                    ' True gives (True, False), and the plain name gives (True, True).
                    If "対象_13_二人訪問" = i加減算_フィールド名称 Then
                        service_futan_二人訪問 = isSet
                        service_futan_二人訪問_複1 = CBool(IIf(isSet, True, False))
                    End If
                    If "対象_13_二人訪問,2" = i加減算_フィールド名称 Then
                        service_futan_二人訪問 = isSet
                        service_futan_二人訪問_複1 = False
                    End If

                    ' Emergency stays False unless 実績メイン names an emergency-visit office that
                    ' equals this record's office and the night/deep-night flag does not parse to
                    ' 2.
                    Dim b緊急 As Boolean = False


                    If 13 = service_syu Then
                        '訪問看護
                        If "" <> 実績メイン.対象_13_緊急時訪問 Then
                            If c月間DB_データ.FK_サービス事業所 = 実績メイン.対象_13_緊急時訪問 Then
                                b緊急 = (2 <> fc.ToInt(c月間DB_データ.対象_13_夜朝_深夜加算, False))
                            End If
                        End If
                        ' Besides the locals, the lookup receives the same-building and
                        ' more-than-twice-a-day conditions, each true when its field parses to 2,
                        ' and the office's home-nursing facility class.
                        Call Ver4対応_サービスコード.Get_13_ServiceCode(c月間DB_データ.対象_13_資格者区分, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, b緊急, service_futan_二人訪問, service_futan_二人訪問_複1, service_futan_時間延長, 2 = fc.ToInt(c月間DB_データ.対象_XX_同一建物居住減算, False), 2 = fc.ToInt(c月間DB_データ.対象_13_一日での２回超, False), _
                            サービスコード名称, サービスコード, 算定開始時間, j事業所情報.詳細_訪問看護_施設区分)

                    Else
                        '介護予防訪問看護
                        If "" <> 実績メイン.対象_63_緊急時訪問 Then
                            If c月間DB_データ.FK_サービス事業所 = 実績メイン.対象_63_緊急時訪問 Then
                                b緊急 = (2 <> fc.ToInt(c月間DB_データ.対象_13_夜朝_深夜加算, False))
                            End If
                        End If
                        ' Type 63 uses its own emergency key on 実績メイン and the preventive
                        ' home-nursing facility class, but otherwise passes the same arguments as
                        ' type 13.
                        Call Ver4対応_サービスコード.Get_63_ServiceCode(c月間DB_データ.対象_13_資格者区分, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, b緊急, service_futan_二人訪問, service_futan_二人訪問_複1, service_futan_時間延長, 2 = fc.ToInt(c月間DB_データ.対象_XX_同一建物居住減算, False), 2 = fc.ToInt(c月間DB_データ.対象_13_一日での２回超, False), _
                           サービスコード名称, サービスコード, 算定開始時間, j事業所情報.詳細_介護予防訪問看護_施設区分)

                    End If


                    ' The record is updated only on success, so on failure it keeps its previous
                    ' code.
                    If "" <> サービスコード Then
                        c月間DB_データ.対象_サービスコード = サービスコード
                        c月間DB_データ.対象_サービスコード名称 = サービスコード名称

                    End If

                    ' Here the returned values are tested rather than the record fields, so any
                    ' failed lookup shows the message, with the calculation start time appended,
                    ' and returns before Is更新あり is set.
                    If "" = サービスコード OrElse "" = サービスコード名称 Then
                        MsgBox("加減算設定ができませんでした - " & 算定開始時間, MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                Case 14
                    ' Types 14 and 64 only store flags; no code lookup runs, and the method goes
                    ' straight to setting Is更新あり.
                    If "対象_XX_サービス提供体制強化加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    ' The ",3" suffix selects "3.3月以内" instead of "2.1月以内"; clearing either one
                    ' writes "1.なし".
                    If "対象_14_短期集中" = i加減算_フィールド名称 Then c月間DB_データ.対象_14_短期集中 = CStr(IIf(isSet, "2.1月以内", "1.なし"))
                    If "対象_14_短期集中,3" = i加減算_フィールド名称 Then c月間DB_データ.対象_14_短期集中 = CStr(IIf(isSet, "3.3月以内", "1.なし"))
                Case 64
                    If "対象_XX_サービス提供体制強化加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_64_集中リハビリ" = i加減算_フィールド名称 Then c月間DB_データ.対象_64_集中リハビリ = CStr(IIf(isSet, "2.3月以内", "1.なし"))

                Case 15
                    ' The three option names share one record field, and the suffix chooses the
                    ' tier: none gives "2.Ⅰ", ",2" gives "3.Ⅱ" and ",3" gives "4.Ⅲ".
                    If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.Ⅰ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "3.Ⅱ", "1.なし"))
                    If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "4.Ⅲ", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_通所_入浴" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_入浴 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' Without a suffix the function-training option sets "2.加算Ⅰ", and ",3" sets
                    ' "3.加算Ⅱ"; turning either off writes "1.なし".
                    If "対象_15_機能訓練" = i加減算_フィールド名称 Then
                        If isSet Then c月間DB_データ.対象_15_機能訓練 = "2.加算Ⅰ" Else c月間DB_データ.対象_15_機能訓練 = "1.なし"
                    End If
                    If "対象_15_機能訓練,3" = i加減算_フィールド名称 Then
                        If isSet Then c月間DB_データ.対象_15_機能訓練 = "3.加算Ⅱ" Else c月間DB_データ.対象_15_機能訓練 = "1.なし"
                    End If

                    If "対象_XX_若年性認知症利用者受入加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_若年性認知症利用者受入加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_通所_栄養改善サービス" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_栄養改善サービス = CStr(IIf(isSet, "2.該当", "1.非該当"))

                    If "対象_通所_口腔機能向上" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_口腔機能向上 = CStr(IIf(isSet, "2.該当", "1.非該当"))

                    ' In day-service type 15 the code is recomputed only when the option name
                    ' contains "減算指定". The exact name "対象_XX_減算指定" turned on gives "定員超過", and a
                    ' name that also contains "欠" turned on gives "職員欠員". Turning either off
                    ' passes an empty string.
                    Dim str減算指定 As String = ""

                    If 0 < InStr(i加減算_フィールド名称, "減算指定") Then

                        If "対象_XX_減算指定" = i加減算_フィールド名称 Then
                            If isSet Then str減算指定 = "定員超過"
                        End If

                        If 0 < InStr(i加減算_フィールド名称, "欠") Then
                            If isSet Then str減算指定 = "職員欠員"
                        End If
                        ' The user's insurance record in effect at the service start time supplies
                        ' the care level (Yokaigodo) that the code lookup needs.
                        Dim cUser As cCashRiyosya = mCashManager.Get利用者情報(c月間DB_データ.FK_利用者)

                        Dim c保険 As cCashHokensyo = cUser.GetHokensyoInf(c月間DB_データ.サービス開始日時, True, "")

                        ' Both office details are evaluated at the service start time, so a change
                        ' in facility class during the month is applied per visit; the
                        ' daily-life-care flag is true when it parses to 2.
                        Call Ver4対応_サービスコード.Get_15_ServiceCode(str減算指定, fc.ToInt(c月間DB_データ.対象_通所_日常生活上の世話, False) = 2, c保険.Yokaigodo, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, サービスコード名称, サービスコード, 算定開始時間, j事業所情報.詳細_通所介護_施設区分(c月間DB_データ.サービス開始日時), j事業所情報.詳細_通所介護_大規模事業所(c月間DB_データ.サービス開始日時))

                        If "" <> サービスコード Then
                            c月間DB_データ.対象_サービスコード = サービスコード
                            c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                        End If

                        If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                            MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                Case 72, 74
                    ' Types 72 and 74 share the day-service record fields with type 15.
                    If "対象_XX_サービス提供体制強化加算ⅠⅡ" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.Ⅰ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡ,2" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "3.Ⅱ", "1.なし"))

                    If "対象_通所_入浴" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_入浴 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' "対象_7X_機能訓練" writes to the shared 対象_15_機能訓練 field using the value "2.あり"
                    ' rather than a tier.
                    If "対象_7X_機能訓練" = i加減算_フィールド名称 Then
                        If isSet Then c月間DB_データ.対象_15_機能訓練 = "2.あり" Else c月間DB_データ.対象_15_機能訓練 = "1.なし"
                    End If

                    If "対象_XX_若年性認知症利用者受入加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_若年性認知症利用者受入加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_通所_栄養改善サービス" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_栄養改善サービス = CStr(IIf(isSet, "2.該当", "1.非該当"))

                    If "対象_通所_口腔機能向上" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_口腔機能向上 = CStr(IIf(isSet, "2.該当", "1.非該当"))


                    Dim str減算指定 As String = ""
                    ' As in type 15, the code is recomputed only for names containing "減算指定",
                    ' using the same rules for choosing the reduction reason.
                    If 0 < InStr(i加減算_フィールド名称, "減算指定") Then

                        If "対象_XX_減算指定" = i加減算_フィールド名称 Then
                            If isSet Then str減算指定 = "定員超過"
                        End If

                        If 0 < InStr(i加減算_フィールド名称, "欠") Then
                            If isSet Then str減算指定 = "職員欠員"
                        End If

                        Dim cUser As cCashRiyosya = mCashManager.Get利用者情報(c月間DB_データ.FK_利用者)

                        Dim c保険 As cCashHokensyo = cUser.GetHokensyoInf(c月間DB_データ.サービス開始日時, True, "")

                        ' The type is parsed again here to choose the type 72 or type 74 lookup,
                        ' and each one is given its own facility class.
                        If 72 = fc.ToInt(c月間DB_データ.対象_サービス種類, False) Then
                            Call Ver4対応_サービスコード.Get_72_ServiceCode(str減算指定, fc.ToInt(c月間DB_データ.対象_通所_日常生活上の世話, False) = 2, c保険.Yokaigodo, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時,
                                                                            サービスコード名称, サービスコード, 算定開始時間, _
                                                                            j事業所情報.詳細_地域密着通所介護_施設区分)
                        Else
                            Call Ver4対応_サービスコード.Get_74_ServiceCode(str減算指定, fc.ToInt(c月間DB_データ.対象_通所_日常生活上の世話, False) = 2, c保険.Yokaigodo, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時,
                                                                            サービスコード名称, サービスコード, 算定開始時間, j事業所情報.詳細_介護予防地域密着通所介護_施設区分)
                        End If
                        ' The code is written back only when one was returned; on failure the old
                        ' code stays and the message depends on whether the record already had
                        ' one.
                        If "" <> サービスコード Then
                            c月間DB_データ.対象_サービスコード = サービスコード
                            c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                        End If

                        If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                            MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If
                Case 73, 75
                    ' Types 73 and 75 use tiered options on three separate record fields: no
                    ' suffix sets "2.加算Ⅰ", ",3" sets "3.加算Ⅱ" and turning off writes "1.なし". These
                    ' toggles alone do not trigger a code lookup.
                    If "対象_73_認知症" = i加減算_フィールド名称 Then
                        If isSet Then
                            c月間DB_データ.対象_7X_小規模多機能_認知症加算 = "2.加算Ⅰ"
                        Else
                            c月間DB_データ.対象_7X_小規模多機能_認知症加算 = "1.なし"
                        End If
                    End If
                    If "対象_73_認知症,3" = i加減算_フィールド名称 Then
                        If isSet Then
                            c月間DB_データ.対象_7X_小規模多機能_認知症加算 = "3.加算Ⅱ"
                        Else
                            c月間DB_データ.対象_7X_小規模多機能_認知症加算 = "1.なし"
                        End If

                    End If

                    If "対象_73_看護職員配置" = i加減算_フィールド名称 Then
                        If isSet Then
                            c月間DB_データ.対象_7X_小規模多機能_看護職員配置加算 = "2.加算Ⅰ"
                        Else
                            c月間DB_データ.対象_7X_小規模多機能_看護職員配置加算 = "1.なし"
                        End If
                    End If

                    If "対象_73_看護職員配置,3" = i加減算_フィールド名称 Then
                        If isSet Then
                            c月間DB_データ.対象_7X_小規模多機能_看護職員配置加算 = "3.加算Ⅱ"
                        Else
                            c月間DB_データ.対象_7X_小規模多機能_看護職員配置加算 = "1.なし"
                        End If
                    End If


                    If "対象_7X_事業開始支援" = i加減算_フィールド名称 Then
                        If isSet Then
                            c月間DB_データ.対象_7X_小規模多機能_事業開始時支援加算 = "2.加算Ⅰ"
                        Else
                            c月間DB_データ.対象_7X_小規模多機能_事業開始時支援加算 = "1.なし"
                        End If

                    End If
                    If "対象_7X_事業開始支援,3" = i加減算_フィールド名称 Then
                        If isSet Then
                            c月間DB_データ.対象_7X_小規模多機能_事業開始時支援加算 = "3.加算Ⅱ"
                        Else
                            c月間DB_データ.対象_7X_小規模多機能_事業開始時支援加算 = "1.なし"
                        End If
                    End If

                    Dim str減算指定 As String = ""


                    ' A code lookup runs only for option names containing "過少". The reduction
                    ' reason is taken from the record's サービスコード名称 field, not 対象_サービスコード名称: "欠"
                    ' gives "職員欠員" and is checked first, then "超" gives "定員超過".
                    If 0 < InStr(i加減算_フィールド名称, "過少") Then
                        If 0 < InStr(c月間DB_データ.サービスコード名称, "欠") Then
                            str減算指定 = "職員欠員"
                        ElseIf 0 < InStr(c月間DB_データ.サービスコード名称, "超") Then
                            str減算指定 = "定員超過"
                        End If
                        ' The enclosing test already requires "過少" in the name, so here isset_過少
                        ' ends up equal to isSet.
                        Dim isset_過少 As Boolean = False
                        If 0 < InStr(i加減算_フィールド名称, "過少") Then
                            If isSet Then isset_過少 = True
                        Else
                            If 0 < InStr(c月間DB_データ.サービスコード名称, "過少") Then isset_過少 = True

                        End If
                        ' When the name contains "同", the same-building flag follows isSet;
                        ' otherwise it is true if サービスコード名称 contains "同". For example, toggling a
                        ' "過少" option on for a record whose name contains "同" sets both flags to
                        ' true.
                        Dim isset_同一 As Boolean = False
                        If 0 < InStr(i加減算_フィールド名称, "同") Then
                            If isSet Then isset_同一 = True
                        Else
                            If 0 < InStr(c月間DB_データ.サービスコード名称, "同") Then isset_同一 = True

                        End If
                        ' A current code name containing "日割" passes 1; otherwise Integer.MinValue
                        ' is passed.
                        Dim service_futan_4月未満の月 As Integer = CInt(IIf(0 < InStr(c月間DB_データ.対象_サービスコード名称, "日割"), 1, Integer.MinValue))

                        Dim 看護職員配置 As Boolean = False

                        Dim cUser As cCashRiyosya = mCashManager.Get利用者情報(c月間DB_データ.FK_利用者)
                        Dim c保険 As cCashHokensyo = cUser.GetHokensyoInf(c月間DB_データ.サービス開始日時, True, "")

                        ' The parsed type chooses the type 73 or type 75 lookup, and both receive
                        ' identical arguments.
                        If 73 = fc.ToInt(c月間DB_データ.対象_サービス種類, False) Then

                            Call Ver4対応_サービスコード.Get_73_ServiceCode(看護職員配置, c保険.Yokaigodo, str減算指定,
                                                                            service_futan_4月未満の月, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時,
                                                                            isset_過少, isset_同一,
                                                                            サービスコード名称, サービスコード, 算定開始時間)

                        Else

                            Call Ver4対応_サービスコード.Get_75_ServiceCode(看護職員配置, c保険.Yokaigodo, str減算指定,
                                                                            service_futan_4月未満の月, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時,
                                                                            isset_過少, isset_同一,
                                                                            サービスコード名称, サービスコード, 算定開始時間)
                        End If
                        ' Success updates the record, while failure keeps the previous code; the
                        ' message appears only when the record ends up with no code or no name.
                        If "" <> サービスコード Then
                            c月間DB_データ.対象_サービスコード = サービスコード
                            c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                        End If

                        If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                            MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                Case 16
                    ' Day-rehab type 16 stores each flag directly on the record. Suffix ",2"
                    ' selects "3.Ⅱ", and "対象_16_短期集中リハ,3" selects "3.3月以内".
                    If "対象_XX_サービス提供体制強化加算ⅠⅡ" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.Ⅰ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡ,2" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "3.Ⅱ", "1.なし"))
                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_通所_入浴" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_入浴 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_16_リハビリマネジメント" = i加減算_フィールド名称 Then c月間DB_データ.対象_16_リハビリマネジメント = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_16_短期集中リハ" = i加減算_フィールド名称 Then c月間DB_データ.対象_16_短期集中リハ = CStr(IIf(isSet, "2.1月以内", "1.なし"))
                    If "対象_16_短期集中リハ,3" = i加減算_フィールド名称 Then c月間DB_データ.対象_16_短期集中リハ = CStr(IIf(isSet, "3.3月以内", "1.なし"))
                    If "対象_16_個別リハ" = i加減算_フィールド名称 Then c月間DB_データ.対象_16_個別リハ = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_16_認知症短期集中" = i加減算_フィールド名称 Then c月間DB_データ.対象_16_認知症短期集中 = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_XX_若年性認知症利用者受入加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_若年性認知症利用者受入加算 = CStr(IIf(isSet, "2.あり", "1.なし"))
                    If "対象_通所_栄養改善サービス" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_栄養改善サービス = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_通所_口腔機能向上" = i加減算_フィールド名称 Then c月間DB_データ.対象_通所_口腔機能向上 = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_16_療法士体制強化" = i加減算_フィールド名称 Then c月間DB_データ.対象_16_療法士体制強化 = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    Dim str減算指定 As String = ""

                    ' As in types 15, 72 and 74, only "減算指定" names lead to a recomputation, so the
                    ' other type 16 toggles take effect only in the stored flags.
                    If 0 < InStr(i加減算_フィールド名称, "減算指定") Then
                        If "対象_XX_減算指定" = i加減算_フィールド名称 Then
                            If isSet Then str減算指定 = "定員超過"
                        End If

                        If 0 < InStr(i加減算_フィールド名称, "欠") Then
                            If isSet Then str減算指定 = "職員欠員"
                        End If

                        Dim cUser As cCashRiyosya = mCashManager.Get利用者情報(c月間DB_データ.FK_利用者)

                        Dim c保険 As cCashHokensyo = cUser.GetHokensyoInf(c月間DB_データ.サービス開始日時, True, "")

                        ' The rehab facility class is evaluated at the start time, and the
                        ' hospital or geriatric-facility detail is passed as the last argument.
                        Call Ver4対応_サービスコード.Get_16_ServiceCode(str減算指定, fc.ToInt(c月間DB_データ.対象_通所_日常生活上の世話, False) = 2, c保険.Yokaigodo, c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, サービスコード名称, サービスコード, 算定開始時間, j事業所情報.詳細_通所リハ_施設区分(c月間DB_データ.サービス開始日時), j事業所情報.詳細_通所リハ_施設区分_病院または老健)
                        If "" <> サービスコード Then
                            c月間DB_データ.対象_サービスコード = サービスコード
                            c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                        End If

                        If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                            MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                Case 65, 66
                    ' Types 65 and 66 accept both the ⅠⅡ and the ⅠⅡⅢ option names, and all of them
                    ' write to the single 対象_XX_サービス提供体制強化加算 field.
                    If "対象_XX_サービス提供体制強化加算ⅠⅡ" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.Ⅰ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡ,2" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "3.Ⅱ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "2.Ⅰ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "3.Ⅱ", "1.なし"))

                    If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_サービス提供体制強化加算 = CStr(IIf(isSet, "4.Ⅲ", "1.なし"))

                    If "対象_XX_中山間地域利用者加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_中山間地域利用者加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    If "対象_XX_若年性認知症利用者受入加算" = i加減算_フィールド名称 Then c月間DB_データ.対象_XX_若年性認知症利用者受入加算 = CStr(IIf(isSet, "2.あり", "1.なし"))

                    ' The "対象_65_アクティビティ" option is stored in the group-activity field
                    ' 対象_65_生活機能向上グループ活動加算.
                    If "対象_65_アクティビティ" = i加減算_フィールド名称 Then c月間DB_データ.対象_65_生活機能向上グループ活動加算 = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    '介護予防通所
                    If "対象_6X_運動器機能" = i加減算_フィールド名称 Then c月間DB_データ.対象_6X_運動器機能 = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_6X_栄養改善" = i加減算_フィールド名称 Then c月間DB_データ.対象_6X_栄養改善 = CStr(IIf(isSet, "2.該当", "1.非該当"))
                    If "対象_6X_口腔機能向上" = i加減算_フィールド名称 Then c月間DB_データ.対象_6X_口腔機能向上 = CStr(IIf(isSet, "2.該当", "1.非該当"))


                    Dim str減算指定 As String = ""

                    ' The reduction reason is chosen by the same exact-name and "欠" rules as in
                    ' the other day-service branches.
                    If 0 < InStr(i加減算_フィールド名称, "減算指定") Then

                        If "対象_XX_減算指定" = i加減算_フィールド名称 Then
                            If isSet Then str減算指定 = "定員超過"
                        End If

                        If 0 < InStr(i加減算_フィールド名称, "欠") Then
                            If isSet Then str減算指定 = "職員欠員"
                        End If

                        Dim cUser As cCashRiyosya = mCashManager.Get利用者情報(c月間DB_データ.FK_利用者)

                        Dim c保険 As cCashHokensyo = cUser.GetHokensyoInf(c月間DB_データ.サービス開始日時, True, "")

                        ' Both lookups receive Integer.MinValue as the third argument, and only
                        ' type 66 is also given the office's hospital or geriatric-facility class.
                        If 65 = service_syu Then
                            Call Ver4対応_サービスコード.Get_65_ServiceCode(c保険.Yokaigodo,
                                                                            str減算指定,
                                                                            Integer.MinValue,
                                                                            c月間DB_データ.サービス開始日時,
                                                                            c月間DB_データ.サービス終了日時,
                                                                            サービスコード名称,
                                                                            サービスコード,
                                                                            算定開始時間)

                        Else
                            Call Ver4対応_サービスコード.Get_66_ServiceCode(c保険.Yokaigodo,
                                                                            str減算指定,
                                                                            Integer.MinValue,
                                                                            c月間DB_データ.サービス開始日時,
                                                                            c月間DB_データ.サービス終了日時,
                                                                            サービスコード名称,
                                                                            サービスコード,
                                                                            算定開始時間,
                                                                            j事業所情報.詳細_介護予防通所リハ_施設区分_病院または老健)

                        End If
                        If "" <> サービスコード Then
                            c月間DB_データ.対象_サービスコード = サービスコード
                            c月間DB_データ.対象_サービスコード名称 = サービスコード名称
                        End If

                        If "" = c月間DB_データ.対象_サービスコード OrElse "" = c月間DB_データ.対象_サービスコード名称 Then
                            MsgBox("加減算設定ができませんでした", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                Case Is = 31, 34
                    ' The matcher `Case Is = 31, 34` selects type 31 or 34. This local starts from
                    ' the stored pharmacist-guidance flag ("2.あり" when that field parses to 2), so
                    ' toggling changes only the lookup input and not the record field.
                    Dim str廃単位指定 As String = CStr(IIf(2 = fc.ToInt(c月間DB_データ.対象_3X_療養管理_薬学的管理指導, False), "2.あり", "1.なし"))

                    If "対象_3X_療養管理_薬学的管理指導" = i加減算_フィールド名称 Then
                        If isSet Then
                            str廃単位指定 = "2.あり"
                        Else
                            str廃単位指定 = "1.なし"
                        End If
                    End If

                    ' The flag is forced off whenever the current code name lacks "薬剤師". For
                    ' example, a toggle turned on against a code name without "薬剤師" still passes
                    ' False to the lookup.
                    If 0 = InStr(c月間DB_データ.対象_サービスコード名称, "薬剤師") Then str廃単位指定 = "1.なし"

                    If 31 = fc.ToInt(c月間DB_データ.対象_サービス種類, False) Then

                        ' The lookup flags are true when the first character of the string is "2",
                        ' and the assistant-nurse flag is true when that field parses to 2.
                        Call Ver4対応_サービスコード.Get_31_ServiceCode(c月間DB_データ.対象_3X_療養管理_資格者区分, _
                                                                        c月間DB_データ.対象_3X_療養管理_指導費区分, _
                                                                        CBool("2" = Mid(str廃単位指定, 1, 1)), _
                                                                        CBool("2" = Mid(c月間DB_データ.対象_3X_療養管理_がん患者, 1, 1)), _
                                                                        c月間DB_データ.対象_3X_療養管理_医療機関または薬局の薬剤師, _
                                                                        2 = fc.ToInt(c月間DB_データ.対象_3X_療養管理_准看護師, False), _
                                                                        c月間DB_データ.Is同一建物居住減算, _
                                                                        c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, _
                                                                        サービスコード名称, サービスコード, 算定開始時間)

                    Else

                        Call Ver4対応_サービスコード.Get_34_ServiceCode(c月間DB_データ.対象_3X_療養管理_資格者区分, _
                                                                        c月間DB_データ.対象_3X_療養管理_指導費区分, _
                                                                        CBool("2" = Mid(str廃単位指定, 1, 1)), _
                                                                        CBool("2" = Mid(c月間DB_データ.対象_3X_療養管理_がん患者, 1, 1)), _
                                                                        c月間DB_データ.対象_3X_療養管理_医療機関または薬局の薬剤師, _
                                                                        2 = fc.ToInt(c月間DB_データ.対象_3X_療養管理_准看護師, False), _
                                                                        c月間DB_データ.Is同一建物居住減算, _
                                                                        c月間DB_データ.サービス開始日時, c月間DB_データ.サービス終了日時, _
                                                                        サービスコード名称, サービスコード, 算定開始時間)
                    End If
                    ' Types 31 and 34 have no failure message: an empty result keeps the old code
                    ' and still reaches Is更新あり = True.
                    If "" <> サービスコード Then
                        c月間DB_データ.対象_サービスコード名称 = サービスコード名称

                        c月間DB_データ.対象_サービスコード = サービスコード

                    End If
            End Select

            ' Setting the local alias to Nothing does not affect the record, which stays reachable
            ' through Me.実績スケジュール.
            c月間DB_データ = Nothing
            ' Any path that reaches this line marks the list as changed, including types 14 and
            ' 64, types with no Case, and lookups that failed while the record kept an earlier
            ' code.
            Me.Is更新あり = True

        End Sub
    End Class
End Class
