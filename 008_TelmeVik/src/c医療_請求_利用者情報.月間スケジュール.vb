' Works out, for each visit in one month's medical home-nursing schedule, which fees and add-ons
' it may bill and which running count it carries. It walks the visits in start-time order and
' keeps per-day, per-week (Sunday-start) and whole-list counters in local variables. When the
' month does not begin on a Sunday, it first reads the earlier-month part of that week from the
' database, so the week's counters start from those rows. get週初日 gives the week boundaries, and
' is前月同週スケジュールの検索必要 decides whether earlier-month long visits count. Make訪問看護医療スケジュール_リスト追加 wraps
' one monthly row as a c月間スケジュール13_訪問看護 and appends it to the plan or result list.
Option Strict Off
Option Explicit On

Partial Public Class c医療_請求_利用者情報

    ''' <summary>
    ''' Week start day. It is compared as a string with the output of fc.d日付関係.曜日_String, so it must
    ''' match that text exactly or get週初日 will not find a week start.
    ''' </summary>
    Private Const str起算曜日 As String = "日曜日"
    '応急対策 cSql_資格_訪問看護基本情報.getデータリストSQL()と利用者総数処理の期間の整合性 
    Public Sub 医療_月間スケジュール_月情報等設定(ByRef fromList As List(Of c医療_月間DB_データ), ByVal fromListM As c医療_請求_月単位情報, ByVal 予定または実績 As en.プランまたは実績)

        With mCashManager.Get利用者情報(Me.FK_利用者)

            ' Cap for 複数名訪問看護加算 in the current week. It is set before each check: 1 by default, or
            ' 複数訪問回数制限 (7) for the fee kinds named in each Case branch.
            Dim 最大訪問数 As Integer
            ' Number of days in the billing month. It caps count訪問看護管理療養費, so a 30-day month
            ' allows at most 30 management-fee counts.
            Dim 今月の日数 As Integer = fc.d日付関係.当月の日数(fromListM.対象年月)
            ' The limit of 2 is reused for count_基本療養費Ⅲ, count_精神基本療養費Ⅳ and
            ' count_在宅患者緊急時カンファレンス加算. None of these is reset at a day or week change, so each is
            ' limited across the whole list.
            Dim 月_基本療養費Ⅲ制限 As Integer = 2
            Dim 月_訪問看護管理療養費制限 As Integer = 4

            Dim 月_訪問看護管理療養費 As Integer = 0

            ' Weekly long-visit cap for patients under 15 (others get 1). The value 3 is also the
            ' weekly limit checked against count_精神療養費Ⅱ.
            Dim 長時間訪問看護の算定_訪問回数制限 As Integer = 3
            ' Upper per-week count for 複数名訪問看護加算 when the visit's fee kind allows more than one.
            Const 複数訪問回数制限 As Integer = 7

            ' Stays False until the first, earliest visit has been handled, so the earlier-month
            ' query runs only once per call.
            Dim 月初フラグ As Boolean = False
            ' Set when earlier-month rows in the same week were found. It decides whether the
            ' first week starts before the 1st or from the first visit.
            Dim 前月の予定が存在 As Boolean = False
            Dim sSQL As String = ""
            Dim sLine As String = ""
            ' Shared ADO object. GetRs_SelectAll loads the result, and EOF/MoveNext walk through
            ' it.
            Dim w_Ado As cAdo = fc.AdoObj_Seq
            Dim w予定と実績が一致する As Boolean = False
            Dim b長時間訪問看護加算を算定 As Boolean = False
            ' First day of the month of the earliest visit. It is used to find the Sunday that
            ' opens the month's first week.
            Dim w_前月は前月_同_週とする As Date
            Dim w_当該週の前月同曜日 As Date
            ' Sunday that starts the week now being counted. When a visit falls in a different
            ' week, the weekly counters reset.
            Dim w_当該週の初日 As Date
            ' Calendar day now being counted. A visit on another day triggers the per-day resets
            ' and the trimming of 複数回訪問加算 counts.
            Dim w_対象サービス開始日 As Date

            ' Recomputed for each visit. True means this visit bills the basic fee; later checks
            ' for the same visit can turn it back to False.
            Dim 基本療養費算定を実施済み As Boolean = True
            ' These two flags are never reset. Across the whole list, only the first basic-fee
            ' visit with 資格者区分 "が", and likewise with "褥", keeps its basic fee.
            Dim 幼児加算算定を実施済み As Boolean = False
            Dim 複数名看護加算_有_算定を実施済み As Boolean = False
            Dim 緊急訪問看護加算算定を実施済み As Boolean = False
            Dim b複数回訪問加算を実施済み As Boolean = False
            ' Per-day running count of 複数回訪問加算. At a day change it decides which visits keep their
            ' number.
            Dim count加算_複数回訪問 As Integer = 0
            ' Per-day count of basic-fee visits by 正/理/作/准 staff. Once 複数回訪問加算 is active for the
            ' day, this count is copied into it.
            Dim count基本療養費 As Integer = 0
            Dim count_在宅患者緊急時カンファレンス加算 As Integer = 0
            ' Per-week count of days that billed a standard basic fee. Each such day's visits
            ' carry it in ._回数.
            Dim series基本療養費 As Integer = 0

            Dim count複数名訪問看護加算 As Integer = 0
            Dim count複数名訪問看護加算補助職員 As Integer = 0
            Dim count長時間訪問看護加算 As Integer = 0
            ' Management-fee count across the list. It grows once per qualifying day, or by two on
            ' the first day when the month's all-twice flag is set.
            Dim count訪問看護管理療養費 As Integer = 0
            ' Once-per-list flags. Each add-on is written onto the first qualifying visit only and
            ' never again during this call.
            Dim cis介算定_24時間体制加算を実施済み As Boolean = False
            Dim cis介算定_22特別管理加算を実施済み As Boolean = False
            Dim cis介算定_22退院時共同指導加算を実施済み As Boolean = False
            Dim cis介算定_特別管理指導加算を実施済み As Boolean = False
            Dim cis介算定_在宅患者連携指導加算を実施済み As Boolean = False
            Dim cis介算定_退院支援指導加算を実施済み As Boolean = False
            Dim cis介算定_情報提供療養費を実施済み As Boolean = False
            Dim cis介算定_ターミナルケア療養費を実施済み As Boolean = False

            ' Number of basic-fee visits so far on the current day. Only the visit that makes it 1
            ' opens a new series number or management-fee count.
            Dim count_標準実績 As Integer = 0
            Dim count_基本療養費Ⅲ As Integer = 0
            Dim count_精神療養費Ⅱ As Integer = 0
            Dim count_精神基本療養費Ⅳ As Integer = 0

            ' Per-day once flags, cleared at each day change. Their names do not match the fields
            ' they guard; they are used as they stand.
            Dim check_ac_特別管理加算 As Boolean = False
            Dim check_Dc_特別管理加算 As Boolean = False
            Dim check_Ac_入浴介助加算 As Boolean = False
            Dim check_幼児加算 As Boolean = False
            Dim check_乳幼児加算 As Boolean = False
            ' Holds the psychiatric multiple-visit state. Each visit feeds it, and it is reset for
            ' every finished day.
            Dim count_精神科複数回訪問加算Counter As New c医療_請求_精神科複数回訪問加算Counter

            ' Sorts the caller's list in place by start time. All day and week change detection,
            ' and the early Exit For scans, depend on this order.
            fromList.Sort(New c医療_請求_利用者情報.cソート_医療_月間_開始日時)

            For Each w_スケジュール As c医療_月間DB_データ In fromList
                With w_スケジュール
                    ' The counter is given the current visit's start before check加算有無 runs for it.
                    count_精神科複数回訪問加算Counter.対象サービス開始日 = .サービス開始日時
                    ' First iteration only: read earlier-month rows of the first week and fix the
                    ' first week's start.
                    If 月初フラグ = False Then
                        '最小初日時点のデータ検索
                        '前月データの検索
                        w_対象サービス開始日 = .サービス開始日時
                        ' Decided from the first visit's date. Only when it is True do
                        ' earlier-month long visits add to count長時間訪問看護加算.
                        Dim bl前月同週スケジュールの検索必要 As Boolean = is前月同週スケジュールの検索必要(.サービス開始日時)
                        w_前月は前月_同_週とする = fc.d日付関係.月初(.サービス開始日時)
                        ' If the 1st is a Sunday, the first week lies wholly inside the month and
                        ' there is nothing earlier to read.
                        If str起算曜日 <> fc.d日付関係.曜日_String(w_前月は前月_同_週とする) Then
                            ' 1日が起算曜日以外の場合
                            w_当該週の前月同曜日 = Me.get週初日(w_前月は前月_同_週とする) ' 当該月の初日を含む週、初日を返す。
                            ' The range runs from that Sunday to the last day of the earlier
                            ' month, so only the days of the shared week are read.
                            Dim w当該月末日 As Date = fc.d日付関係.月末(w_当該週の前月同曜日)
                            ' LIKE prefix made of the first 9 characters of FK_メイン plus the
                            ' earlier month as a year-month integer, matched against the header
                            ' table's keys.
                            sLine = Mid(.FK_メイン, 1, 9) & fc.d日付関係.西暦YM_Int(w_当該週の前月同曜日)
                            Dim sTbl予定_週 As String
                            ' Header and detail table names both depend on whether plans or
                            ' results are being processed.
                            sTbl予定_週 = c医療_請求_月単位情報.get__TBL名(予定または実績)
                            Dim sTabl月間 As String = c医療_月間DB_データ._TBL名(予定または実績)
                            Const s前月状態 As String = "試算"
                            ' Joins detail rows to header rows that match the prefix, whose status
                            ' is not 試算 and that are not deleted, and keeps rows starting inside
                            ' the date range.
                            Dim sSQL前月週 As String = "select B.* FROM [{0}] AS B,(SELECT FK_メイン, 状態 FROM [{1}] WHERE (FK_メイン LIKE '{2}%') AND (状態 <> '{3}') AND (レコード削除情報 IS NULL)) AS A where (B.サービス開始日時 BETWEEN '{4}' AND '{5}') AND (B.FK_メイン = A.FK_メイン) AND (レコード削除情報 IS NULL)"
                            ' Single quotes in the prefix are doubled so the value stays inside
                            ' its SQL string literal.
                            sSQL = System.String.Format(sSQL前月週, sTabl月間, sTbl予定_週, sLine.Replace("'", "''"), s前月状態,
                                                        fc.d日付関係.西暦YMD(w_当該週の前月同曜日) & " 00:00:00",
                                                        fc.d日付関係.西暦YMD(w当該月末日) & " 23:59:59" _
                                                        )
                            ' All matching rows are loaded into objects before use, and they are
                            ' sorted by start time just below.
                            w_Ado.GetRs_SelectAll("", sSQL, "")
                            Dim w_前月スケジュールリスト As New List(Of c医療_月間DB_データ)
                            Dim w_前月スケジュール As c医療_月間DB_データ
                            Do Until w_Ado.EOF = True
                                w_前月スケジュール = New c医療_月間DB_データ
                                w_前月スケジュール.LoadData_Ado(w_Ado)
                                w_前月スケジュールリスト.Add(w_前月スケジュール)
                                w_Ado.MoveNext()
                            Loop
                            'ただし週の初日は当月と仮定する事 

                            w_前月スケジュールリスト.Sort(New c医療_請求_利用者情報.cソート_医療_月間_開始日時)


                            ' With no earlier rows, 前月の予定が存在 stays False and the first week starts
                            ' from the first visit itself.
                            If w_前月スケジュールリスト.Count = 0 Then
                            Else
                                前月の予定が存在 = True
                                ' Replays the earlier days of the week through the same per-day
                                ' logic. A new day resets count_標準実績, and each day's first
                                ' standard visit adds to series基本療養費, or to count_精神療養費Ⅱ for that
                                ' kind.
                                For Each w_前月データ As c医療_月間DB_データ In w_前月スケジュールリスト
                                    ' A change of calendar day starts a fresh per-day count.
                                    If w_対象サービス開始日.Date = w_前月データ.サービス開始日時.Date Then
                                    Else
                                        w_対象サービス開始日 = w_前月データ.サービス開始日時
                                        count_標準実績 = 0
                                    End If
                                    ' 情報提供療養費, ターミナルケア療養費 and 未指定 rows do not count as standard
                                    ' visits.
                                    If c医療_月間DB_データ.en療養費区分.情報提供療養費 <> w_前月データ._療養費区分 AndAlso c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 <> w_前月データ._療養費区分 AndAlso c医療_月間DB_データ.en療養費区分.未指定 <> w_前月データ._療養費区分 Then
                                        count_標準実績 = count_標準実績 + 1
                                        If count_標準実績 = 1 Then
                                            If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = w_前月データ._療養費区分 Then
                                                count_精神療養費Ⅱ = count_精神療養費Ⅱ + 1
                                            Else
                                                series基本療養費 = series基本療養費 + 1
                                            End If
                                        End If
                                    End If

                                    ' Earlier-month multi-staff add-ons use up the week's caps.
                                    ' The field writes land on the current first visit, which the
                                    ' per-visit reset further down clears again; only the counters
                                    ' carry forward.
                                    If "" <> w_前月データ.複数名訪問看護加算 Then
                                        Select Case w_前月データ.複数名訪問看護加算
                                            ' 正/理/作/准 entries use count複数名訪問看護加算, and 精神療養費Ⅰ/Ⅲ
                                            ' raise their cap to 7.
                                            Case "正", "理", "作", "准"
                                                最大訪問数 = 1
                                                If c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = w_前月データ._療養費区分 OrElse
                                                   c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = w_前月データ._療養費区分 Then
                                                    最大訪問数 = 複数訪問回数制限
                                                End If
                                                If 最大訪問数 > count複数名訪問看護加算 Then
                                                    ._複数名訪問看護加算 = w_前月データ.複数名訪問看護加算
                                                    count複数名訪問看護加算 = count複数名訪問看護加算 + 1
                                                    ._複数名訪問看護加算_回数 = count複数名訪問看護加算
                                                Else
                                                    ._複数名訪問看護加算 = ""
                                                End If
                                            ' 補/精 entries use the separate count複数名訪問看護加算補助職員, and
                                            ' 療養費Ⅰ/Ⅲ raise their cap to 7.
                                            Case "補", "精"
                                                最大訪問数 = 1
                                                If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = w_前月データ._療養費区分 OrElse
                                                   c医療_月間DB_データ.en療養費区分.療養費Ⅲ = w_前月データ._療養費区分 Then
                                                    最大訪問数 = 複数訪問回数制限
                                                End If
                                                If 最大訪問数 > count複数名訪問看護加算補助職員 Then
                                                    ._複数名訪問看護加算 = w_前月データ.複数名訪問看護加算
                                                    count複数名訪問看護加算補助職員 = count複数名訪問看護加算補助職員 + 1
                                                    ._複数名訪問看護加算_回数 = count複数名訪問看護加算補助職員
                                                Else
                                                    ._複数名訪問看護加算 = ""
                                                End If
                                        End Select

                                    End If
                                    ' Long visits from the earlier month count only when the first
                                    ' visit's week reaches back into that month.
                                    If bl前月同週スケジュールの検索必要 = False Then

                                    Else
                                        ' Only rows whose 資格者区分 is 正, 理, 作 or 准 add to the
                                        ' long-visit count.
                                        If "正" <> w_前月データ.資格者区分 AndAlso "理" <> w_前月データ.資格者区分 AndAlso "作" <> w_前月データ.資格者区分 AndAlso "准" <> w_前月データ.資格者区分 Then
                                        Else

                                            ' Previous-month long visits are counted whatever the
                                            ' current first visit requests.
                                            If b長時間訪問看護加算を算定 = False Then
                                                If w_前月データ.長時間訪問看護加算 = True Then
                                                    Dim w訪問回数 As Integer = 1
                                                    ' Age is taken on the current first visit's date.
                                                    ' Under 15 allows 3 long visits per week; otherwise
                                                    ' 1.
                                                    If 15 > fc.d日付関係.年齢(Me.生年月日, w_スケジュール.サービス開始日時) Then
                                                        w訪問回数 = 長時間訪問看護の算定_訪問回数制限
                                                    End If
                                                    ' Counts until the cap. Reaching it sets
                                                    ' b長時間訪問看護加算を算定, which stops further counting in
                                                    ' this week.
                                                    If w訪問回数 > count長時間訪問看護加算 Then
                                                        ._長時間訪問看護加算 = True
                                                        count長時間訪問看護加算 = count長時間訪問看護加算 + 1
                                                    Else
                                                        .長時間訪問看護加算 = False
                                                    End If
                                                    ._長時間訪問看護加算_回数 = count長時間訪問看護加算
                                                    If w訪問回数 = ._長時間訪問看護加算_回数 Then
                                                        b長時間訪問看護加算を算定 = True
                                                    End If
                                                End If
                                            End If
                                        End If

                                    End If
                                Next
                            End If
                        End If

                        月初フラグ = True
                        ' When earlier rows exist, the week starts at the Sunday before the 1st,
                        ' so the replayed counts belong to the same week as the first visits.
                        If 前月の予定が存在 = True Then
                            w_当該週の初日 = Me.get週初日(w_前月は前月_同_週とする)  ' 当月も含めて週を開始日を定める
                        Else
                            'サービス開始前の予定という可能性もあり。
                            w_当該週の初日 = Me.get週初日(.サービス開始日時)
                        End If

                    End If

                    ' Day change. The visits of the finished day lose any 複数回訪問加算 number that
                    ' differs from the day's final count. For example, three flagged basic-fee
                    ' visits numbered 1, 2 and 3 end with only the third keeping 3.
                    If w_対象サービス開始日.Date <> .サービス開始日時.Date Then
                        check_幼児加算 = False
                        check_乳幼児加算 = False
                        check_Ac_入浴介助加算 = False
                        check_ac_特別管理加算 = False
                        緊急訪問看護加算算定を実施済み = False
                        count_標準実績 = 0
                        ' The list is sorted, so the scan stops at the first visit after the
                        ' finished day.
                        For Each w_月間DB_データ As c医療_月間DB_データ In fromList
                            If w_月間DB_データ.サービス開始日時.Date > w_対象サービス開始日.Date Then
                                Exit For
                            End If
                            If w_月間DB_データ.サービス開始日時.Date = w_対象サービス開始日.Date Then
                                If w_月間DB_データ._複数回訪問加算_回数 = count加算_複数回訪問 Then

                                Else
                                    w_月間DB_データ._複数回訪問加算_回数 = 0
                                End If
                            End If
                        Next
                        b複数回訪問加算を実施済み = False
                        count基本療養費 = 0
                        count加算_複数回訪問 = 0
                        ' Resets the counter's numbers for the finished day in the list, then
                        ' clears its flags before the new day starts.
                        count_精神科複数回訪問加算Counter.reset回数(fromList, w_対象サービス開始日)
                        count_精神科複数回訪問加算Counter.initフラグと回数()
                        w_対象サービス開始日 = .サービス開始日時

                        ' Week change. All weekly counters and the long-visit flag restart for the
                        ' week that begins at this visit's Sunday.
                        If w_当該週の初日.Date <> Me.get週初日(.サービス開始日時).Date Then
                            series基本療養費 = 0
                            b長時間訪問看護加算を算定 = False
                            count長時間訪問看護加算 = 0
                            count複数名訪問看護加算 = 0
                            count複数名訪問看護加算補助職員 = 0
                            w_当該週の初日 = Me.get週初日(.サービス開始日時)
                            count_精神療養費Ⅱ = 0
                        End If
                    End If

                    基本療養費算定を実施済み = False
                    ' Standard basic-fee kinds bill by default, except that "が" and "褥" keep the
                    ' fee only on their first such visit in the list.
                    If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = w_スケジュール._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.療養費Ⅱ = w_スケジュール._療養費区分 OrElse
                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = w_スケジュール._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = w_スケジュール._療養費区分 OrElse
                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = w_スケジュール._療養費区分 Then
                        基本療養費算定を実施済み = True
                        If "が" = w_スケジュール.資格者区分 Then
                            If False = 幼児加算算定を実施済み Then
                                幼児加算算定を実施済み = True
                            Else
                                基本療養費算定を実施済み = False
                            End If
                        End If

                        If "褥" = w_スケジュール.資格者区分 Then
                            If False = 複数名看護加算_有_算定を実施済み Then
                                複数名看護加算_有_算定を実施済み = True
                            Else
                                基本療養費算定を実施済み = False
                            End If
                        End If
                    End If

                    ' 療養費Ⅲ bills only while fewer than 2 have been counted. The count itself is
                    ' raised further down.
                    If c医療_月間DB_データ.en療養費区分.療養費Ⅲ = w_スケジュール._療養費区分 Then
                        If 月_基本療養費Ⅲ制限 > count_基本療養費Ⅲ Then '' 最大は2回まで
                            基本療養費算定を実施済み = True
                        End If
                    End If

                    ' 精神療養費Ⅳ follows the same limit of 2, using its own counter.
                    If c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ = w_スケジュール._療養費区分 Then
                        If 月_基本療養費Ⅲ制限 > count_精神基本療養費Ⅳ Then '' 最大は2回まで
                            基本療養費算定を実施済み = True
                        End If
                    End If

                    If 基本療養費算定を実施済み = True Then
                        ' Counts basic-fee visits of the day, and 精神療養費Ⅱ visits of the week.
                        count_標準実績 = count_標準実績 + 1
                        If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = w_スケジュール._療養費区分 Then
                            count_精神療養費Ⅱ = count_精神療養費Ⅱ + 1
                        End If

                        ' ._回数 stays 0 unless the standard-kind branch below assigns a series
                        ' number.
                        ._回数 = 0

                        If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = w_スケジュール._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.療養費Ⅱ = w_スケジュール._療養費区分 OrElse
                        c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = w_スケジュール._療養費区分 OrElse
                        c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = w_スケジュール._療養費区分 Then
                            ' For staff 正/理/作/准 on standard kinds, the first visit of the day
                            ' opens a new series number. Later visits that day reuse it and drop
                            ' the basic fee. Example: Monday's two visits both carry 1 and only
                            ' the first bills; Tuesday's first visit carries 2.
                            If "正" = w_スケジュール.資格者区分 OrElse "理" = w_スケジュール.資格者区分 OrElse "作" = w_スケジュール.資格者区分 OrElse "准" = w_スケジュール.資格者区分 Then
                                count基本療養費 = count基本療養費 + 1

                                If count_標準実績 = 1 Then
                                    series基本療養費 = series基本療養費 + 1
                                    ._回数 = series基本療養費
                                Else  '' 連続算定している療養費に関しては2回目以降回数
                                    ._回数 = series基本療養費
                                    基本療養費算定を実施済み = False
                                End If
                            End If
                        End If


                        ' Psychiatric basic-fee visits raise the counter's per-day count, which
                        ' its later checks use.
                        If w_スケジュール.is精神基本療養費 Then
                            count_精神科複数回訪問加算Counter.count_精神科療養費_1日内の回数 = count_精神科複数回訪問加算Counter.count_精神科療養費_1日内の回数 + 1
                        End If


                    End If

                    ' Once a 難病複数回訪問加算 visit of kind 療養費Ⅰ/Ⅱ is seen, the flag stays set for the
                    ' rest of the day. Each later visit that day takes the day's basic-fee count
                    ' as its number.
                    ._複数回訪問加算_回数 = 0
                    If .難病複数回訪問加算 = True Then
                        If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = w_スケジュール._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.療養費Ⅱ = w_スケジュール._療養費区分 Then
                            b複数回訪問加算を実施済み = True
                        End If
                    End If
                    If b複数回訪問加算を実施済み = True Then
                        count加算_複数回訪問 = count基本療養費
                        ._複数回訪問加算_回数 = count加算_複数回訪問
                    End If

                    ' Runs the psychiatric multiple-visit check before the per-visit fields below
                    ' are cleared.
                    count_精神科複数回訪問加算Counter.check加算有無(w_スケジュール)
                    ' Clears this visit's output fields, so the branches below set each one from
                    ' scratch.
                    ._特別地域訪問看護加算 = False
                    ._緊急訪問看護加算 = False
                    ._長時間訪問看護加算 = False
                    ._長時間訪問看護加算_回数 = 0
                    ._複数名訪問看護加算 = ""
                    ._訪問看護管理療養費_回数 = 0
                    ._２４時間体制加算_区分 = 0
                    ._特別管理加算_区分 = 0
                    ._退院時共同指導加算_区分 = 0
                    ._特別管理指導加算_区分 = 0
                    ._在宅患者連携指導加算 = False
                    ._基本療養費算定 = False
                    ._退院支援指導加算 = False
                    ._Is算定OK_医療_日数制限 = True
                    ._基本療養費Ⅲ_回数 = 0
                    ._精神基本療養費Ⅳ_回数 = 0


                    ' 未指定 visits get no fee, and their output fields stay cleared.
                    If c医療_月間DB_データ.en療養費区分.未指定 = w_スケジュール._療養費区分 Then
                    ElseIf c医療_月間DB_データ.en療養費区分.情報提供療養費 = w_スケジュール._療養費区分 Then

                        ' 情報提供療養費 bills only on its first visit in the list; the same holds for
                        ' ターミナルケア療養費 below.
                        If cis介算定_情報提供療養費を実施済み = False Then
                            cis介算定_情報提供療養費を実施済み = True
                            ._基本療養費算定 = True
                        End If

                    ElseIf c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 = w_スケジュール._療養費区分 Then
                        If cis介算定_ターミナルケア療養費を実施済み = False Then
                            cis介算定_ターミナルケア療養費を実施済み = True
                            ._基本療養費算定 = True
                        End If

                    Else
                        If 基本療養費算定を実施済み = True Then
                            ._基本療養費算定 = True
                            ' The special-area flag comes from the month information and is
                            ' applied to every billed basic-fee visit.
                            ._特別地域訪問看護加算 = fromListM.特記事項４_特地

                            If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = w_スケジュール._療養費区分 Then
                                ' A week's 精神療養費Ⅱ count above 3 marks the visit as not allowed.
                                ' For example, the fourth such visit in a week gives 4 > 3.
                                If 長時間訪問看護の算定_訪問回数制限 < count_精神療養費Ⅱ Then
                                    ._Is算定OK_医療_日数制限 = False
                                End If
                            End If
                            If c医療_月間DB_データ.en療養費区分.療養費Ⅲ = w_スケジュール._療養費区分 OrElse
                            c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ = w_スケジュール._療養費区分 Then
                            Else
                                If "正" = w_スケジュール.資格者区分 OrElse "理" = w_スケジュール.資格者区分 OrElse
                                   "作" = w_スケジュール.資格者区分 OrElse "准" = w_スケジュール.資格者区分 OrElse
                                   c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = w_スケジュール._療養費区分 Then
                                    ' The management fee is counted only on the day's first
                                    ' standard visit, while the total is below the month's day
                                    ' count and the visit is allowed. With the all-twice flag set,
                                    ' the first count jumps from 1 to 2, and later days continue
                                    ' from 3.
                                    If count_標準実績 <= 1 Then
                                        If 今月の日数 > count訪問看護管理療養費 Then
                                            If ._Is算定OK_医療_日数制限 = True Then
                                                count訪問看護管理療養費 = count訪問看護管理療養費 + 1
                                                If fromListM.is訪問看護管理療養費をすべて２回以上で算定 = True And 1 = count訪問看護管理療養費 Then
                                                    count訪問看護管理療養費 = count訪問看護管理療養費 + 1
                                                End If
                                                ._訪問看護管理療養費_回数 = count訪問看護管理療養費
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' 療養費Ⅲ and 精神療養費Ⅳ each take numbers 1 and 2. A third such visit is marked
                        ' as not allowed and skips the add-on checks.
                        If c医療_月間DB_データ.en療養費区分.療養費Ⅲ = w_スケジュール._療養費区分 Then
                            If 月_基本療養費Ⅲ制限 > count_基本療養費Ⅲ Then '' 最大は2回まで
                                count_基本療養費Ⅲ = count_基本療養費Ⅲ + 1
                                ._基本療養費Ⅲ_回数 = count_基本療養費Ⅲ
                            Else

                                ._Is算定OK_医療_日数制限 = False
                            End If
                        ElseIf c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ = w_スケジュール._療養費区分 Then
                            If 月_基本療養費Ⅲ制限 > count_精神基本療養費Ⅳ Then '' 最大は2回まで
                                count_精神基本療養費Ⅳ = count_精神基本療養費Ⅳ + 1
                                ._精神基本療養費Ⅳ_回数 = count_精神基本療養費Ⅳ

                            Else
                                ._Is算定OK_医療_日数制限 = False
                            End If
                        Else
                            ' Add-ons below apply only to allowed visits. The once-per-list
                            ' add-ons take their value only when it converts to 2 or 3.
                            If ._Is算定OK_医療_日数制限 = True Then
                                If cis介算定_22特別管理加算を実施済み = False Then
                                    If 2 = fc.ToInt(.特別管理加算, False) Or 3 = fc.ToInt(.特別管理加算, False) Then
                                        ._特別管理加算_区分 = fc.ToInt(.特別管理加算, False)
                                        cis介算定_22特別管理加算を実施済み = True
                                    End If
                                End If
                                If cis介算定_22退院時共同指導加算を実施済み = False Then
                                    If 2 = fc.ToInt(.退院時共同指導加算, False) Or 3 = fc.ToInt(.退院時共同指導加算, False) Then
                                        ._退院時共同指導加算_区分 = fc.ToInt(.退院時共同指導加算, False)
                                        cis介算定_22退院時共同指導加算を実施済み = True
                                        ' 特別管理指導加算 is examined only on the visit that takes
                                        ' 退院時共同指導加算.
                                        If cis介算定_特別管理指導加算を実施済み = False Then
                                            If .特別管理指導加算 = True Then
                                                ._特別管理指導加算_区分 = fc.ToInt(.退院時共同指導加算, False)
                                                cis介算定_特別管理指導加算を実施済み = True
                                            End If
                                        End If
                                    End If
                                End If
                                If cis介算定_退院支援指導加算を実施済み = False Then
                                    If .退院支援指導加算 = True Then
                                        ._退院支援指導加算 = .退院支援指導加算
                                        cis介算定_退院支援指導加算を実施済み = True
                                    End If
                                End If

                                If cis介算定_在宅患者連携指導加算を実施済み = False Then
                                    If .在宅患者連携指導加算 = True Then
                                        ._在宅患者連携指導加算 = .在宅患者連携指導加算
                                        cis介算定_在宅患者連携指導加算を実施済み = True
                                    End If
                                End If

                                ' 在宅患者緊急時カンファレンス加算 may be written on at most two visits in the
                                ' list.
                                If 月_基本療養費Ⅲ制限 > count_在宅患者緊急時カンファレンス加算 Then
                                    If .在宅患者緊急時カンファレンス加算 = True Then
                                        count_在宅患者緊急時カンファレンス加算 = count_在宅患者緊急時カンファレンス加算 + 1
                                        ._在宅患者緊急時カンファレンス加算 = .在宅患者緊急時カンファレンス加算
                                    End If
                                End If

                                If cis介算定_24時間体制加算を実施済み = False Then
                                    If 2 = fc.ToInt(.体制加算_２４時間, False) Or 3 = fc.ToInt(.体制加算_２４時間, False) Then
                                        ._２４時間体制加算_区分 = fc.ToInt(.体制加算_２４時間, False)
                                        cis介算定_24時間体制加算を実施済み = True
                                    End If
                                End If

                                ' Time-of-day, emergency, long-visit, multi-staff and infant
                                ' add-ons apply only to visits whose 資格者区分 is 正, 理, 作 or 准.
                                If "正" = w_スケジュール.資格者区分 OrElse "理" = w_スケジュール.資格者区分 OrElse "作" = w_スケジュール.資格者区分 OrElse "准" = w_スケジュール.資格者区分 Then
                                    ' Each of these time add-ons is written on at most one visit
                                    ' per day, because the guard flags reset at a day change.
                                    If check_Ac_入浴介助加算 = False Then
                                        If .夜間早朝加算 = True Then
                                            ._夜間早朝加算 = True
                                            check_Ac_入浴介助加算 = True
                                        End If
                                    End If
                                    If check_ac_特別管理加算 = False Then
                                        If .深夜加算 = True Then
                                            ._深夜加算 = True
                                            check_ac_特別管理加算 = True
                                        End If
                                    End If

                                    ' 緊急訪問看護加算 goes on at most one visit per day.
                                    If 緊急訪問看護加算算定を実施済み = False Then
                                        If .緊急訪問看護加算 = True Then
                                            ._緊急訪問看護加算 = True
                                            緊急訪問看護加算算定を実施済み = True
                                        End If
                                    End If

                                    If b長時間訪問看護加算を算定 = False Then
                                        If .長時間訪問看護加算 = True Then

                                            Dim w訪問回数 As Integer = 1
                                            ' Age on this visit's date sets the weekly long-visit
                                            ' cap: 3 under 15, otherwise 1. The cap is shared with
                                            ' the earlier-month count.
                                            If 15 > fc.d日付関係.年齢(Me.生年月日, w_スケジュール.サービス開始日時) Then
                                                w訪問回数 = 長時間訪問看護の算定_訪問回数制限
                                            End If
                                            If w訪問回数 > count長時間訪問看護加算 Then
                                                ._長時間訪問看護加算 = True
                                                count長時間訪問看護加算 = count長時間訪問看護加算 + 1
                                            Else
                                                .長時間訪問看護加算 = False
                                            End If
                                            ._長時間訪問看護加算_回数 = count長時間訪問看護加算
                                            If w訪問回数 = ._長時間訪問看護加算_回数 Then
                                                b長時間訪問看護加算を算定 = True
                                            End If
                                        End If
                                    End If

                                    '精神療養Ⅱのときには複数名訪問看護加算はとらない
                                    ' 精神療養費ⅠⅢは30分未満
                                    If (c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = w_スケジュール._療養費区分 OrElse
                                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = w_スケジュール._療養費区分) AndAlso
                                    30 >= w_スケジュール._Minute提供時間 Then

                                    Else
                                        ' The same per-week caps and the same two separate
                                        ' counters as in the earlier-month replay apply here.
                                        If "" <> w_スケジュール.複数名訪問看護加算 Then
                                            Select Case w_スケジュール.複数名訪問看護加算
                                                Case "正", "理", "作", "准"
                                                    最大訪問数 = 1
                                                    If c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ = w_スケジュール._療養費区分 OrElse
                                                    c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ = w_スケジュール._療養費区分 Then
                                                        最大訪問数 = 複数訪問回数制限
                                                    End If
                                                    If 最大訪問数 > count複数名訪問看護加算 Then
                                                        ._複数名訪問看護加算 = w_スケジュール.複数名訪問看護加算
                                                        count複数名訪問看護加算 = count複数名訪問看護加算 + 1
                                                        ._複数名訪問看護加算_回数 = count複数名訪問看護加算
                                                    Else
                                                        ._複数名訪問看護加算 = ""
                                                    End If
                                                Case "補", "精"
                                                    最大訪問数 = 1
                                                    If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = w_スケジュール._療養費区分 OrElse
                                                    c医療_月間DB_データ.en療養費区分.療養費Ⅲ = w_スケジュール._療養費区分 Then
                                                        最大訪問数 = 複数訪問回数制限
                                                    End If
                                                    If 最大訪問数 > count複数名訪問看護加算補助職員 Then
                                                        ._複数名訪問看護加算 = w_スケジュール.複数名訪問看護加算
                                                        count複数名訪問看護加算補助職員 = count複数名訪問看護加算補助職員 + 1
                                                        ._複数名訪問看護加算_回数 = count複数名訪問看護加算補助職員
                                                    Else
                                                        ._複数名訪問看護加算 = ""
                                                    End If
                                            End Select


                                        End If

                                        ' 幼児加算 and 乳幼児加算 are taken at most once per day each, and
                                        ' only on 療養費Ⅰ/Ⅱ visits.
                                        If c医療_月間DB_データ.en療養費区分.療養費Ⅰ = w_スケジュール._療養費区分 OrElse c医療_月間DB_データ.en療養費区分.療養費Ⅱ = w_スケジュール._療養費区分 Then
                                            If check_幼児加算 = False Then
                                                If .幼児加算 = True Then
                                                    ._幼児加算 = True
                                                    check_幼児加算 = True
                                                End If
                                            End If
                                            If check_乳幼児加算 = False Then
                                                If .乳幼児加算 = True Then
                                                    ._乳幼児加算 = True
                                                    check_乳幼児加算 = True
                                                End If
                                            End If
                                        End If
                                    End If


                                End If
                            End If
                        End If
                    End If
                    ' Debug trace of the psychiatric multiple-visit state for each visit.
                    Debug.Print(String.Format("精神科複数回訪問加算-Is基本療養費:{0} 療養費:{1} {2} 回/日:{3} 複数回数:{4} カウンター数:{5}",
                                基本療養費算定を実施済み, _
                                ._aDebug, ._療養費区分, ._精神科複数回訪問加算_回数, count_精神科複数回訪問加算Counter.count_精神科療養費_1日内の回数, count_精神科複数回訪問加算Counter.count_精神科複数回訪問))
                End With ' w_スケジュール
            Next

            ' No day change follows the last day, so its 複数回訪問加算 numbers are trimmed here in the
            ' same way.
            For Each w_スケジュール As c医療_月間DB_データ In fromList
                If w_スケジュール.サービス開始日時.Date > w_対象サービス開始日.Date Then
                    Exit For  '最終
                End If
                If w_スケジュール.サービス開始日時.Date = w_対象サービス開始日.Date Then
                    If w_スケジュール._複数回訪問加算_回数 = count加算_複数回訪問 Then

                    Else
                        w_スケジュール._複数回訪問加算_回数 = 0
                    End If
                End If
            Next

            ' Resets the counter's numbers for the last day, as is done for every earlier day at
            ' its day change.
            count_精神科複数回訪問加算Counter.reset回数(fromList, w_対象サービス開始日)
        End With ''

    End Sub

    ''' <summary>
    ''' Wraps one monthly row in a c月間スケジュール13_訪問看護 and appends it to the plan or result schedule
    ''' list. It returns True on every path.
    ''' </summary>
    Public Function Make訪問看護医療スケジュール_リスト追加(ByVal i月単位Obj As c医療_請求_月単位情報, ByVal iスケジュールObj As c医療_月間DB_データ, ByVal isプランor実績 As en.プランまたは実績) As Boolean
        ' Service type from the row. A value that converts to 0 becomes 3 before the object is
        ' built.
        Dim sサービス種類 As Integer = fc.ToInt(iスケジュールObj.対象_サービス種類, False)
        Dim 事業所FK As String
        Dim jigyoObj As cCashJigyosyo
        Dim s単位 As String = iスケジュールObj.更新キー
        事業所FK = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
        ' Office information is looked up from the office key kept for service category 13.
        jigyoObj = mCashManager.Get_サービス事業所情報_PK_Key(事業所FK)
        Dim 開始日時 As Date = iスケジュールObj.サービス開始日時
        Dim 終了日時 As Date = iスケジュールObj.サービス終了日時
        Dim sサービスコード As String = iスケジュールObj.対象_サービスコード
        Dim n回数 As Integer = 0
        Dim n_予定or実績 As Integer = 0      '未使用
        Dim n_日付ID As Integer = fc.d日付関係.日付D_Int(開始日時)
        Dim w_list As List(Of c医療_月間DB_データ)

        ' The monthly list follows plan or result, and every row in it, not just iスケジュールObj,
        ' receives the month's 機能強化型 category.
        w_list = Me.DB月間予定_リスト

        If isプランor実績 = en.プランまたは実績.実績 Then
            w_list = Me.DB月間実績_リスト
        End If


        Dim w_スケジュール As c請求_基本 = Nothing

        If sサービス種類 = 0 Then sサービス種類 = 3
        For Each ww In w_list
            ww._機能強化型_区分 = i月単位Obj.機能強化型訪問看護管理療養費_区分
        Next

        ' Only the service type, update key, office, 公費リスト, start and end, and the source row
        ' carry data; the other arguments are empty strings, zeros, False and the Date default.
        w_スケジュール = New c月間スケジュール13_訪問看護(sサービス種類, False, s単位, jigyoObj, Me.公費リスト, _
                 開始日時, 終了日時, "", "", "", #12:00:00 AM#, "", "", "", "", "", "", "", "", "", "", 0, #12:00:00 AM#, "", 0, #12:00:00 AM#, "", "", False, False, "", "", "", "", False, #12:00:00 AM#, iスケジュールObj)

        ' Plan objects go to the plan list and anything else to the result list.
        If isプランor実績 = en.プランまたは実績.プラン Then
            予定_月間スケジュールリスト.Add(w_スケジュール)
        Else
            実績_月間スケジュールリスト.Add(w_スケジュール)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Steps back one day at a time until the day name equals str起算曜日. A date that is already a
    ''' Sunday is returned unchanged, and at most six steps are taken.
    ''' </summary>
    Public Function get週初日(ByVal i基準日 As Date) As Date
        Dim ds As Date = i基準日

        Do
            If str起算曜日 = fc.d日付関係.曜日_String(ds) Then
                Exit Do
            End If
            ds = fc.d日付関係.翌日または前日(ds, -1)

        Loop
        Return ds

    End Function


    ''' <summary>
    ''' True only when the date is on or before the 8th and no Sunday falls from the 1st through the
    ''' date, meaning its week began in the earlier month. Example: if the 1st is a Monday, the 5th
    ''' gives True, while the 8th always contains a Sunday and gives False.
    ''' </summary>
    Public Function is前月同週スケジュールの検索必要(ByVal targetDate As Date) As Boolean
        ' 週の初日が前月１週目にかかる可能性がある場合、True
        If targetDate.Day <= 8 Then
            Dim dlg As Date
            ' Checks the date itself and then each earlier day down to the 1st.
            For cnt As Integer = 0 To targetDate.Day - 1 Step 1
                dlg = targetDate.AddDays(-cnt)
                If fc.d日付関係.曜日_String(dlg) = str起算曜日 Then
                    Return False
                End If
            Next cnt
            Return True
        Else
            Return False
        End If
    End Function

End Class
