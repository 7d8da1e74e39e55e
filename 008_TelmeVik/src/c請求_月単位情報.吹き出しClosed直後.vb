' Updates month-level billing state after a schedule balloon closes, using the edited schedule and
' the month's list of rows. The single method first reads and clears the values the shared Run
' object held from just before the balloon opened. It then converts the schedule's service type to
' a number and runs only the branches for that code. Those branches either record in the public
' 対象_ fields below which office holds a month-wide addition, or copy the schedule's settings into
' rows of the list that match its service type and office. For type 76 it also rewrites proration
' ranges, calls s_再Set日割情報 and removes duplicate deduction rows.
Imports FcResource
Imports DocScheduleInfo

Partial Public Class c請求_月単位情報

    ''' <summary>
    ''' Month-level holders for type 13 additions: the three office-key fields hold the one office
    ''' that claims each addition for the month, with an empty string meaning none, and
    ''' 対象_13_特別管理加算区分 holds that office's category.
    ''' </summary>
    Public 対象_13_特別管理加算区分 As String
    Public 対象_13_緊急時訪問 As String
    Public 対象_13_特別管理 As String
    Public 対象_13_ターミナル As String

    ''' <summary>
    ''' Same holders as the type 13 group, filled by the type 63 branch with the same rules.
    ''' </summary>
    Public 対象_63_特別管理加算区分 As String
    Public 対象_63_緊急時訪問 As String
    Public 対象_63_特別管理 As String
    Public 対象_63_ターミナル As String

    ''' <summary>
    ''' Discharge dates copied from the type 14, 16 and 64 schedules each time one of their balloons
    ''' closes. The latest closed balloon of that type wins.
    ''' </summary>
    Public 対象_14_退院日 As DateTime

    ''' <summary>
    ''' Office key claiming the type 16 visit guidance addition. An empty string means no office
    ''' claims it.
    ''' </summary>
    Public 対象_16_訪問指導 As String
    Public 対象_16_退院日 As DateTime

    Public 対象_61_訪問介護費区分 As String

    Public 対象_64_退院日 As DateTime

    ''' <summary>
    ''' Deduction designations copied from the schedules of types 65, 66, 73 and 75.
    ''' </summary>
    Public 対象_65_減算指定 As String

    Public 対象_66_減算指定 As String

    Public 対象_73_減算指定 As String


    Public 対象_75_減算指定 As String

    ''' <summary>
    ''' Same holders as the type 13 group, filled by the first type 76 branch only when the fee
    ''' category is 2 and nursing service is present.
    ''' </summary>
    Public 対象_76_特別管理加算区分 As String
    Public 対象_76_緊急時訪問 As String
    Public 対象_76_特別管理 As String
    Public 対象_76_ターミナル As String

    ''' <summary>
    ''' Rows in io月間スケジュール_リスト are changed in place, and for type 76 some rows may be removed from
    ''' the list. An unmatched service type code leaves everything unchanged except the reset Run
    ''' values.
    ''' </summary>
    Public Sub Set月単位情報_吹き出しClosed直後(ByRef iスケジュールデータ_基本 As c請求_基本, io月間スケジュール_リスト As List(Of c月間DB_データ))
        If iスケジュールデータ_基本.Is医療訪問看護スケジュール Then Exit Sub

        ' These four values must be read before they are reset, because the second type 76 branch
        ' uses the old proration range to find the rows of the balloon just edited. They are reset
        ' right away so that a later call does not see them again. The exit for medical nursing
        ' schedules comes first, so in that case they stay set.
        Dim b日割タイプ As Boolean = Run.吹き出し表示直前の_スケジュールデータ_日割タイプ
        Dim i開始日 As Integer = Run.吹き出し表示直前の_スケジュールデータ_日割開始日
        Dim i終了日 As Integer = Run.吹き出し表示直前の_スケジュールデータ_日割終了日
        Dim b新規入力 As Boolean = Run.吹き出し表示直前の_スケジュールは新規吹き出し

        Run.吹き出し表示直前の_スケジュールデータ_日割タイプ = False
        Run.吹き出し表示直前の_スケジュールデータ_日割開始日 = 0
        Run.吹き出し表示直前の_スケジュールデータ_日割終了日 = 0
        Run.吹き出し表示直前の_スケジュールは新規吹き出し = False

        Dim intサービス種類 As Integer = fc.ToInt(iスケジュールデータ_基本.サービス種類, False)

        ' Copies the 生活機能向上連携加算 flag to every type 11 row of the same office.
        If 11 = intサービス種類 Then
            Dim i訪問介護スケジュール As c月間スケジュール11_訪問介護 = iスケジュールデータ_基本
            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                If intサービス種類 = データ1.Intサービス種類 Then
                    If i訪問介護スケジュール.FK_事業所 = データ1.FK_サービス事業所 Then
                        データ1.対象_11_生活機能向上連携加算 = i訪問介護スケジュール.有無_生活機能向上連携加算
                    End If
                End If
            Next
            i訪問介護スケジュール = Nothing
        End If
        If 13 = intサービス種類 Then
            ' The periodic-visit nursing subtype skips this whole block, including the discharge
            ' joint guidance copy.
            If TypeOf iスケジュールデータ_基本 Is c月間スケジュール13_訪問看護_定期巡回 Then
                intサービス種類 = intサービス種類
            Else
                Dim i訪問看護スケジュール As c月間スケジュール13_訪問看護 = iスケジュールデータ_基本
                If i訪問看護スケジュール._医療_訪問看護スケジュール Is Nothing Then
                    ' Each addition keeps at most one office per month. A schedule that designates
                    ' an office overwrites the field. A schedule with an empty designation clears
                    ' the field only when it holds this schedule's own office, so another office's
                    ' claim survives. Example: the field holds office A, and closing office B's
                    ' balloon with nothing designated leaves A in place.
                    If "" = i訪問看護スケジュール.指定済み_緊急時訪問加算_FK_事業所 Then
                        If "" <> 対象_13_緊急時訪問 Then
                            If i訪問看護スケジュール.FK_事業所 = 対象_13_緊急時訪問 Then
                                対象_13_緊急時訪問 = ""
                            End If
                        End If
                    Else
                        対象_13_緊急時訪問 = i訪問看護スケジュール.指定済み_緊急時訪問加算_FK_事業所
                    End If
                    If "" = i訪問看護スケジュール.指定済み_特別管理加算_FK_事業所 Then
                        If "" <> 対象_13_特別管理 Then
                            If i訪問看護スケジュール.FK_事業所 = 対象_13_特別管理 Then
                                対象_13_特別管理 = ""
                            End If
                        End If
                    Else
                        対象_13_特別管理 = i訪問看護スケジュール.指定済み_特別管理加算_FK_事業所
                        ' The category is taken only from the designated office's own schedule. If
                        ' another office is designated, the category recorded earlier stays.
                        If i訪問看護スケジュール.FK_事業所 = i訪問看護スケジュール.指定済み_特別管理加算_FK_事業所 Then
                            対象_13_特別管理加算区分 = i訪問看護スケジュール.特別管理加算区分
                        End If
                    End If

                    If "" = i訪問看護スケジュール.指定済み_ターミナルケア加算_FK_事業所 Then
                        If "" <> 対象_13_ターミナル Then
                            If i訪問看護スケジュール.FK_事業所 = 対象_13_ターミナル Then
                                対象_13_ターミナル = ""
                            End If
                        End If
                        ' With no terminal care designation, this office's rows are reset to 1なし
                        ' and a MinValue death date, so earlier values do not linger.
                        For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                            If iスケジュールデータ_基本.intサービス種類 = データ1.Intサービス種類 Then
                                If iスケジュールデータ_基本.FK_事業所 = データ1.FK_サービス事業所 Then
                                    データ1.対象_13_ターミナルケア = cVal._1なし()
                                    データ1.対象_13_死亡日 = DateTime.MinValue
                                End If
                            End If
                        Next
                    Else
                        対象_13_ターミナル = i訪問看護スケジュール.指定済み_ターミナルケア加算_FK_事業所
                        ' With a designation, this office's rows take the schedule's terminal care
                        ' flag and death date.
                        For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                            If iスケジュールデータ_基本.intサービス種類 = データ1.Intサービス種類 Then
                                If iスケジュールデータ_基本.FK_事業所 = データ1.FK_サービス事業所 Then
                                    データ1.対象_13_ターミナルケア = CType(iスケジュールデータ_基本, c月間スケジュール13_訪問看護).有無_ターミナルケア
                                    データ1.対象_13_死亡日 = i訪問看護スケジュール.死亡日
                                End If
                            End If
                        Next
                    End If
                End If

                ' Runs for every non-periodic type 13 schedule, whether or not the medical check
                ' above passed. Rows of this office take the schedule's 有無_介護連携強化加算 value and
                ' attendance date.
                For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                    If 13 = データ1.Intサービス種類 Then
                        If i訪問看護スケジュール.FK_事業所 = データ1.FK_サービス事業所 Then
                            データ1.hh = i訪問看護スケジュール.有無_介護連携強化加算
                            データ1.対象_13_介護連携強化加算_出席日 = i訪問看護スケジュール.摘要_連携加算_出席日
                        Else
                            ' When this schedule's value converts to 2, rows of every other type
                            ' 13 office are reset to 1.なし and MinValue, so only one office keeps
                            ' the addition.
                            If 2 = fc.ToInt(i訪問看護スケジュール.有無_介護連携強化加算, False) Then
                                データ1.hh = "1.なし"
                                データ1.対象_13_介護連携強化加算_出席日 = DateTime.MinValue
                            End If
                        End If
                    End If
                Next

                ' Overwrites both discharge joint guidance entries, the first and the second, with
                ' this schedule's values, replacing what any earlier balloon set.
                Me.対象_XX_退院時共同指導加算_サービス種類_1回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_サービス種類_1回目
                Me.対象_XX_退院時共同指導加算_FK_事業所_1回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_FK_事業所_1回目
                Me.対象_XX_退院時共同指導加算_摘要_指導日_1回目 = i訪問看護スケジュール.摘要_指導加算_指導日_1回目
                Me.対象_XX_退院時共同指導加算_サービス種類_2回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_サービス種類_2回目
                Me.対象_XX_退院時共同指導加算_FK_事業所_2回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_FK_事業所_2回目
                Me.対象_XX_退院時共同指導加算_摘要_指導日_2回目 = i訪問看護スケジュール.摘要_指導加算_指導日_2回目

                i訪問看護スケジュール = Nothing
            End If
        End If

        ' Same claim-or-release pattern as type 13 for the three additions. This branch has no
        ' terminal care row updates and no collaboration loop.
        If 63 = intサービス種類 Then
            Dim i訪問看護スケジュール As c月間スケジュール63_予防訪問看護 = iスケジュールデータ_基本
            If i訪問看護スケジュール._医療_訪問看護スケジュール Is Nothing Then
                If "" = i訪問看護スケジュール.指定済み_緊急時訪問加算_FK_事業所 Then
                    If "" <> 対象_63_緊急時訪問 Then
                        If i訪問看護スケジュール.FK_事業所 = 対象_63_緊急時訪問 Then
                            対象_63_緊急時訪問 = ""
                        End If
                    End If
                Else
                    対象_63_緊急時訪問 = i訪問看護スケジュール.指定済み_緊急時訪問加算_FK_事業所
                End If
                If "" = i訪問看護スケジュール.指定済み_特別管理加算_FK_事業所 Then
                    If "" <> 対象_63_特別管理 Then
                        If i訪問看護スケジュール.FK_事業所 = 対象_63_特別管理 Then
                            対象_63_特別管理 = ""
                        End If
                    End If
                Else
                    対象_63_特別管理 = i訪問看護スケジュール.指定済み_特別管理加算_FK_事業所
                    If i訪問看護スケジュール.FK_事業所 = i訪問看護スケジュール.指定済み_特別管理加算_FK_事業所 Then
                        対象_63_特別管理加算区分 = i訪問看護スケジュール.特別管理加算区分
                    End If
                End If

                If "" = i訪問看護スケジュール.指定済み_ターミナルケア加算_FK_事業所 Then
                    If "" <> 対象_63_ターミナル Then
                        If i訪問看護スケジュール.FK_事業所 = 対象_63_ターミナル Then
                            対象_63_ターミナル = ""
                        End If
                    End If
                Else
                    対象_63_ターミナル = i訪問看護スケジュール.指定済み_ターミナルケア加算_FK_事業所
                End If
            End If
            ' These copies sit outside the medical check, so they run for every type 63 schedule.
            Me.対象_XX_退院時共同指導加算_サービス種類_1回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_サービス種類_1回目
            Me.対象_XX_退院時共同指導加算_FK_事業所_1回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_FK_事業所_1回目
            Me.対象_XX_退院時共同指導加算_摘要_指導日_1回目 = i訪問看護スケジュール.摘要_指導加算_指導日_1回目
            Me.対象_XX_退院時共同指導加算_サービス種類_2回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_サービス種類_2回目
            Me.対象_XX_退院時共同指導加算_FK_事業所_2回目 = i訪問看護スケジュール.指定済み_退院時共同指導加算_FK_事業所_2回目
            Me.対象_XX_退院時共同指導加算_摘要_指導日_2回目 = i訪問看護スケジュール.摘要_指導加算_指導日_2回目
            i訪問看護スケジュール = Nothing
        End If

        ' Applies only when the schedule is a c月間スケジュール13_訪問看護 whose qualification category
        ' converts to 2. The flag b強制的に対象 then picks 2該当 or 1非該当 for matching rows.
        If 13 = intサービス種類 OrElse 63 = intサービス種類 Then
            If TypeOf iスケジュールデータ_基本 Is c月間スケジュール13_訪問看護 Then
                If 2 = fc.ToInt(CType(iスケジュールデータ_基本, c月間スケジュール13_訪問看護).資格者区分, False) Then
                    Dim b強制的に対象 As Boolean = (2 = fc.ToInt(CType(iスケジュールデータ_基本, c月間スケジュール13_訪問看護).有無_強制でリハビリ2超, False))
                    ' Days run 1 to 31 whatever the month length. A day counts when row 8 of the
                    ' schedule's date list is positive for that day.
                    For ii As Integer = 1 To 31
                        If 0 < iスケジュールデータ_基本.日付リスト.サービス日(8, ii) Then
                            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                                If intサービス種類 = データ1.Intサービス種類 Then
                                    If iスケジュールデータ_基本.FK_事業所 = データ1.FK_サービス事業所 Then
                                        ' InStr returns 0 when 定期 is absent, so rows whose service
                                        ' code name contains 定期 are skipped.
                                        If InStr(データ1.対象_サービスコード名称, "定期") <= 0 Then
                                            ' A row is touched only if its start day of month
                                            ' equals the day being scanned and its own
                                            ' qualification category is also 2. Example: day 5
                                            ' marked updates only the rows starting on the 5th.
                                            If ii = fc.d日付関係.日付D_Int(データ1.サービス開始日時) Then
                                                If 2 = fc.ToInt(データ1.対象_13_資格者区分, False) Then
                                                    If b強制的に対象 Then
                                                        データ1.対象_13_強制でリハビリ2超 = cVal._2該当()
                                                    Else
                                                        データ1.対象_13_強制でリハビリ2超 = cVal._1非該当()
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next ii
                End If
            End If
        End If

        ' The month-level type 76 claims change only when the fee category converts to 2 and
        ' nursing service is present. Otherwise they are left untouched.
        If 76 = intサービス種類 Then
            Dim i定期巡回 As c月間スケジュール76_定期巡回随時訪問介護看護 = iスケジュールデータ_基本
            If 2 = fc.ToInt(i定期巡回.訪問介護看護費区分, False) AndAlso i定期巡回.有無_看護サービスあり Then

                If "" = i定期巡回.指定済み_緊急時訪問加算_FK_事業所 Then
                    If "" <> 対象_76_緊急時訪問 Then
                        If i定期巡回.FK_事業所 = 対象_76_緊急時訪問 Then
                            対象_76_緊急時訪問 = ""
                        End If
                    End If
                Else
                    対象_76_緊急時訪問 = i定期巡回.指定済み_緊急時訪問加算_FK_事業所
                End If
                If "" = i定期巡回.指定済み_特別管理加算_FK_事業所 Then
                    If "" <> 対象_76_特別管理 Then
                        If i定期巡回.FK_事業所 = 対象_76_特別管理 Then
                            対象_76_特別管理 = ""
                        End If
                    End If
                Else
                    対象_76_特別管理 = i定期巡回.指定済み_特別管理加算_FK_事業所
                    If i定期巡回.FK_事業所 = i定期巡回.指定済み_特別管理加算_FK_事業所 Then
                        対象_76_特別管理加算区分 = i定期巡回.特別管理加算区分
                    End If
                End If

                If "" = i定期巡回.指定済み_ターミナルケア加算_FK_事業所 Then
                    If "" <> 対象_76_ターミナル Then
                        If i定期巡回.FK_事業所 = 対象_76_ターミナル Then
                            対象_76_ターミナル = ""
                        End If
                    End If
                    ' Rows of the same office are cleared in the shared 対象_13_ターミナルケア field and in
                    ' the 7X death date.
                    For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                        If iスケジュールデータ_基本.intサービス種類 = データ1.Intサービス種類 Then
                            If iスケジュールデータ_基本.FK_事業所 = データ1.FK_サービス事業所 Then
                                データ1.対象_13_ターミナルケア = cVal._1なし()
                                データ1.対象_7X_死亡日 = DateTime.MinValue
                            End If
                        End If
                    Next
                Else
                    対象_76_ターミナル = i定期巡回.指定済み_ターミナルケア加算_FK_事業所
                    ' The schedule's terminal care flag goes through cVal.To_1なし_or_2あり before it
                    ' is stored in the row.
                    For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                        If iスケジュールデータ_基本.intサービス種類 = データ1.Intサービス種類 Then
                            If iスケジュールデータ_基本.FK_事業所 = データ1.FK_サービス事業所 Then
                                データ1.対象_13_ターミナルケア = cVal.To_1なし_or_2あり(CType(iスケジュールデータ_基本, c月間スケジュール76_定期巡回随時訪問介護看護).有無_ターミナルケア)
                                データ1.対象_7X_死亡日 = CType(iスケジュールデータ_基本, c月間スケジュール76_定期巡回随時訪問介護看護).死亡日
                            End If
                        End If
                    Next
                End If

                If i定期巡回.有無_看護サービスあり Then
                    Me.対象_XX_退院時共同指導加算_サービス種類_1回目 = i定期巡回.指定済み_退院時共同指導加算_サービス種類_1回目
                    Me.対象_XX_退院時共同指導加算_FK_事業所_1回目 = i定期巡回.指定済み_退院時共同指導加算_FK_事業所_1回目
                    Me.対象_XX_退院時共同指導加算_摘要_指導日_1回目 = i定期巡回.摘要_指導加算_指導日_1回目
                    Me.対象_XX_退院時共同指導加算_サービス種類_2回目 = i定期巡回.指定済み_退院時共同指導加算_サービス種類_2回目
                    Me.対象_XX_退院時共同指導加算_FK_事業所_2回目 = i定期巡回.指定済み_退院時共同指導加算_FK_事業所_2回目
                    Me.対象_XX_退院時共同指導加算_摘要_指導日_2回目 = i定期巡回.摘要_指導加算_指導日_2回目
                End If
            End If
            i定期巡回 = Nothing
        End If

        If 77 = intサービス種類 Then
        End If

        ' Stores the discharge date and sets each row of this office to 2.あり or 1.なし from the
        ' visit care collaboration flag.
        If 14 = intサービス種類 Then
            Dim i訪問リハ As c月間スケジュール14_訪問リハ = iスケジュールデータ_基本
            Me.対象_14_退院日 = i訪問リハ.退院日
            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                If intサービス種類 = データ1.Intサービス種類 Then
                    If i訪問リハ.FK_事業所 = データ1.FK_サービス事業所 Then
                        データ1.対象_14_訪問介護連携加算 = IIf(i訪問リハ.有無_Is訪問介護連携加算, "2.あり", "1.なし")
                    End If
                End If
            Next
            i訪問リハ = Nothing
        End If

        ' Discharge date plus the same claim-or-release rule for the visit guidance office as used
        ' for type 13.
        If 16 = intサービス種類 Then
            Dim i通所リハ As c月間スケジュール16_通所リハ = iスケジュールデータ_基本
            Me.対象_16_退院日 = i通所リハ.退院日
            If "" = i通所リハ.指定済み_訪問指導加算_FK_事業所 Then
                If "" <> 対象_16_訪問指導 Then
                    If i通所リハ.FK_事業所 = 対象_16_訪問指導 Then
                        対象_16_訪問指導 = ""
                    End If
                End If
            Else
                対象_16_訪問指導 = i通所リハ.指定済み_訪問指導加算_FK_事業所
            End If
            i通所リハ = Nothing
        End If

        ' Besides storing the fee category and proration flag, this copies the 生活機能向上連携加算 flag
        ' into the rows' 対象_11_ field, as the type 11 branch does.
        If 61 = intサービス種類 Then
            Dim i訪問介護 As c月間スケジュール61_予防訪問介護 = iスケジュールデータ_基本
            Me.対象_61_訪問介護費区分 = i訪問介護.訪問介護費区分
            Me.対象_61_給付単位_日割有無 = i訪問介護.Is日割タイプ

            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                If intサービス種類 = データ1.Intサービス種類 Then
                    If i訪問介護.FK_事業所 = データ1.FK_サービス事業所 Then
                        データ1.対象_11_生活機能向上連携加算 = i訪問介護.有無_生活機能向上連携加算
                    End If
                End If
            Next
            i訪問介護 = Nothing
        End If

        ' Mirrors the type 14 branch for preventive visit rehabilitation.
        If 64 = intサービス種類 Then
            Dim i訪問リハ As c月間スケジュール64_予防訪問リハ = iスケジュールデータ_基本
            Me.対象_64_退院日 = i訪問リハ.退院日
            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                If intサービス種類 = データ1.Intサービス種類 Then
                    If i訪問リハ.FK_事業所 = データ1.FK_サービス事業所 Then
                        データ1.対象_64_訪問介護連携加算 = IIf(i訪問リハ.有無_Is訪問介護連携加算, "2.あり", "1.なし")
                    End If
                End If
            Next
            i訪問リハ = Nothing
        End If

        ' Types 65, 66, 73 and 75 only store the deduction designation and proration flag on Me.
        ' No rows change.
        If 65 = intサービス種類 Then
            Dim i通所介護 As c月間スケジュール65_予防通所介護 = iスケジュールデータ_基本
            Me.対象_65_減算指定 = i通所介護.対象_XX_減算指定
            Me.対象_65_給付単位_日割有無 = i通所介護.Is日割タイプ
            i通所介護 = Nothing
        End If

        If 66 = intサービス種類 Then
            Dim i通所リハ As c月間スケジュール66_予防通所リハ = iスケジュールデータ_基本
            Me.対象_66_減算指定 = i通所リハ.対象_XX_減算指定
            Me.対象_66_給付単位_日割有無 = i通所リハ.Is日割タイプ
            i通所リハ = Nothing
        End If

        If 73 = intサービス種類 Then
            Dim i小規模多機能 As c月間スケジュール73_小規模多機能 = iスケジュールデータ_基本
            Me.対象_73_減算指定 = i小規模多機能.対象_XX_減算指定
            Me.対象_73_給付単位_日割有無 = i小規模多機能.Is日割タイプ
            i小規模多機能 = Nothing
        End If

        If 75 = intサービス種類 Then
            Dim i予防小規模多機能 As c月間スケジュール75_予防小規模多機能 = iスケジュールデータ_基本
            Me.対象_75_減算指定 = i予防小規模多機能.対象_XX_減算指定
            Me.対象_75_給付単位_日割有無 = i予防小規模多機能.Is日割タイプ
            i予防小規模多機能 = Nothing
        End If

        ' Type 71 stores only the proration flag.
        If 71 = intサービス種類 Then
            Dim i夜間訪問介護 As c月間スケジュール71_夜間訪問介護 = iスケジュールデータ_基本
            Me.対象_71_給付単位_日割有無 = i夜間訪問介護.Is日割タイプ
            i夜間訪問介護 = Nothing
        End If

        ' Runs for every type 76 schedule, independent of the fee category condition of the first
        ' type 76 branch.
        If 76 = intサービス種類 Then
            Dim i定期巡回 As c月間スケジュール76_定期巡回随時訪問介護看護 = iスケジュールデータ_基本
            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                Dim b日割対象サービスコード As Boolean
                ' A row is treated as prorated if its service code name contains 日割 or if the
                ' schedule itself is a proration type.
                If (InStr(データ1.サービスコード名称, "日割") <= 0) AndAlso (False = i定期巡回.Is日割タイプ) Then
                    b日割対象サービスコード = False
                Else
                    b日割対象サービスコード = True
                End If

                If データ1.Intサービス種類 = i定期巡回.intサービス種類 Then
                    If データ1.FK_サービス事業所 = i定期巡回.FK_事業所 Then
                        If False = データ1.Is地域密着型_7X_初期加算行 Then
                            If (b日割対象サービスコード) Then
                                ' For an edited balloon, rows whose range equals the range held
                                ' before display move to the schedule's new range. Example: the
                                ' range was 1–15 and is edited to 5–20, so rows at 1–15 become
                                ' 5–20 while rows at 16–31 stay. New balloons skip this step.
                                If (False = b新規入力) AndAlso (i開始日 = データ1.対象_XX_日割開始日) AndAlso (i終了日 = データ1.対象_XX_日割終了日) Then
                                    データ1.対象_XX_日割開始日 = i定期巡回.日割_サービス開始日付
                                    データ1.対象_XX_日割終了日 = i定期巡回.日割_サービス終了日付
                                End If
                                ' Only prorated rows whose range now equals the schedule's range
                                ' take its fee category. Non-prorated rows always take it.
                                If データ1.対象_XX_日割開始日 = i定期巡回.日割_サービス開始日付 AndAlso データ1.対象_XX_日割終了日 = i定期巡回.日割_サービス終了日付 Then
                                    データ1.対象_76_訪問介護看護_訪問介護看護費区分 = i定期巡回.訪問介護看護費区分
                                End If
                            Else
                                データ1.対象_76_訪問介護看護_訪問介護看護費区分 = i定期巡回.訪問介護看護費区分
                            End If
                            ' A fee category of 1 or 3 clears the row's nursing service flag.
                            If (1 = fc.ToInt(データ1.対象_76_訪問介護看護_訪問介護看護費区分, False)) OrElse (3 = fc.ToInt(データ1.対象_76_訪問介護看護_訪問介護看護費区分, False)) Then
                                If データ1.対象_76_訪問介護看護_看護サービス Then
                                    データ1.対象_76_訪問介護看護_看護サービス = False
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' Called after the range updates so that it works on the new ranges.
            s_再Set日割情報(iスケジュールデータ_基本.intサービス種類, io月間スケジュール_リスト)

            If i定期巡回.サービス種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回 Then
                Me.対象_76_給付単位_日割有無 = i定期巡回.Is日割タイプ
            End If

            ' Removal is deferred until after the scan, because changing a List while a For Each
            ' walks it throws InvalidOperationException.
            Dim l日割情報削除候補行 As New List(Of c月間DB_データ)
            For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                If データ1.Intサービス種類 = i定期巡回.intサービス種類 AndAlso データ1.Is地域密着型_7X_減算独立行 Then
                    ' The inner scan walks the list in cFor's 最後から order and stops on reaching
                    ' データ1 itself. A candidate is therefore always a different deduction row with
                    ' the same type, office and start day. Example: two such rows on the same day,
                    ' one earlier in the list than the other, put only the later one on the list
                    ' for removal.
                    Dim for月間一覧 As New cFor(Of c月間DB_データ)(io月間スケジュール_リスト, cFor(Of c月間DB_データ).en処理順.最後から)
                    For Each データ2 As c月間DB_データ In for月間一覧
                        If データ1.Equals(データ2) Then
                            Exit For
                        End If
                        If (データ1.Intサービス種類 = データ2.Intサービス種類) AndAlso (データ1.FK_サービス事業所 = データ2.FK_サービス事業所) AndAlso _
                           (データ2.Is地域密着型_7X_減算独立行) AndAlso (fc.d日付関係.日付D_Int(データ1.サービス開始日時) = fc.d日付関係.日付D_Int(データ2.サービス開始日時)) Then
                            l日割情報削除候補行.Add(データ2)
                            Exit For
                        End If
                    Next
                End If
            Next
            '-------------------------------------------------------------------------------
            For Each データ2 As c月間DB_データ In l日割情報削除候補行
                io月間スケジュール_リスト.Remove(データ2)
            Next
            '-------------------------------------------------------------------------------

            If i定期巡回.Is地域密着型_7X_初期加算行 OrElse i定期巡回.Is地域密着型_7X_減算独立行 Then
            Else
                ' The processing improvement, service structure and mountainous-area additions
                ' spread to all rows of the office only when the schedule itself is neither an
                ' initial addition row nor a standalone deduction row.
                For Each データ1 As c月間DB_データ In io月間スケジュール_リスト
                    If i定期巡回.intサービス種類 = データ1.Intサービス種類 AndAlso i定期巡回.FK_事業所 = データ1.FK_サービス事業所 Then
                        データ1.対象_XX_介護職員処遇改善加算 = i定期巡回.対象_XX_介護職員処遇改善加算
                        データ1.対象_XX_サービス提供体制強化加算 = i定期巡回.対象_XX_サービス提供体制強化
                        データ1.対象_XX_中山間地域事業所加算 = i定期巡回.対象_XX_中山間地域事業所
                    End If
                Next
            End If

            i定期巡回 = Nothing
        End If

        If 77 = intサービス種類 Then
        End If
    End Sub

End Class
