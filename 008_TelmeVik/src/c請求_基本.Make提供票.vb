' Builds the rows of a service-provision sheet from a month's schedule entries, and decides when
' two billing rows may share one summary line. Make提供票 sorts the input schedules. For each
' schedule it finds or appends a detail row, sets that day's flag and fills the row's date list.
' It then inserts or updates the option rows that follow it, using calc残り最大_回数 and Add明細行_日付リスト to
' spread counts and units over the days. Three final passes repair public-expense counts on option
' rows, drop rows whose counts ended at zero, and trim day entries on one kind of initial add-on
' row. Equals_別表 is the separate grouping test used by the itemised and per-kind total tables.
Partial Public Class c請求_基本

    ''' <summary>
    ''' Sorts iスケジュールリスト in place and appends to, replaces and removes rows in o提供票リスト. Rows already
    ''' in o提供票リスト take part in every match and in the removal passes. i公費リスト is only passed through
    ''' Adj公費リスト.
    ''' </summary>
    Public Shared Sub Make提供票(ByVal ソート順 As en.ソート_請求_基本, ByRef iスケジュールリスト As List(Of c請求_基本), ByRef o提供票リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), Optional ByVal is小規模多機能版_サービス種別まで比較する As Boolean = False)

        ' The sort order decides which schedule reaches the sheet first. Because option rows are
        ' inserted right after their schedule row, it also decides the final row order.
        If ソート順 = en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算 Then
            iスケジュールリスト.Sort(New cソート_画面表示用時間別_提供票_値比較)
        ElseIf ソート順 = en.ソート_請求_基本.実績報告用_印刷_サービス種類_事業所_時間順 Then
            iスケジュールリスト.Sort(New cソート_実績報告用_サービス種類_事業所_時間順)
        Else
            iスケジュールリスト.Sort(New cソート_印刷用事業所別_提供票_値比較)
        End If

        Dim iAddしたサービス種類 As Integer = 0
        Dim i明細行あり As Boolean = False
        Dim i算定公費リスト As List(Of c請求_公費情報)

        ' Nothing entries are skipped. Every other schedule either merges into an earlier detail
        ' row or adds a new one.
        For Each iスケジュール As c請求_基本 In iスケジュールリスト

            If iスケジュール Is Nothing Then Continue For

            ' Only the two short-stay schedule types carry a rehab day string. Rehab counts as
            ' present when that string contains any "1".
            Dim i個別リハビリ有 As Boolean = False
            Dim s個別リハ_日付リスト As String = ""
            If TypeOf iスケジュール Is cNew月間スケジュール22_短期老健 Then
                s個別リハ_日付リスト = CType(iスケジュール, cNew月間スケジュール22_短期老健).個別リハ_日付リスト
                i個別リハビリ有 = (0 < InStr(s個別リハ_日付リスト, "1"))
            End If
            If TypeOf iスケジュール Is cNew月間スケジュール25_予防短期老健 Then
                '予防短期老健は医師の指示の入力が必要
                s個別リハ_日付リスト = CType(iスケジュール, cNew月間スケジュール25_予防短期老健).個別リハ_日付リスト
                i個別リハビリ有 = (0 < InStr(s個別リハ_日付リスト, "1"))
            End If

            ' Reset for each schedule, so a match found for an earlier schedule is never carried
            ' over.
            i明細行あり = False
            Dim o既存_明細行作成済み As c請求_基本 = Nothing
            Dim i行位置 As Integer = 0
            ' Looks for the first existing row that Equals_提供票 accepts. On a match, i行位置 is that
            ' row's index. Without a match the loop runs out with i行位置 equal to the old Count,
            ' which is exactly the index the new row receives below. For example, with 3 rows and
            ' no match, i行位置 ends at 3 and the new row lands at index 3. With an empty list the
            ' body never runs and i行位置 stays 0.
            For i行位置 = 0 To o提供票リスト.Count - 1
                o既存_明細行作成済み = o提供票リスト(i行位置)
                iAddしたサービス種類 = ToInt(o既存_明細行作成済み.サービス種類)
                '日割の時は、事業所もサービス内容も同じなら同じと判断する。
                i明細行あり = iスケジュール.Equals_提供票(o既存_明細行作成済み, is小規模多機能版_サービス種別まで比較する)
                If i明細行あり Then Exit For
            Next
            iAddしたサービス種類 = ToInt(iスケジュール.サービス種類)

            ' With no matching row, the schedule is marked as a detail row and a copy with empty
            ' dates, counts and units is appended. Later schedules that compare equal add their
            ' days to this same copy.
            If i明細行あり = False Then
                '明細行(日割り同一期間は、いくつかまとめて1行になる)
                iスケジュール.Is明細行 = True
                o既存_明細行作成済み = Clone日付リスト_回数_単位数以外(iスケジュール)
                o既存_明細行作成済み.更新キー = iスケジュール.更新キー

                o提供票リスト.Add(o既存_明細行作成済み)

                ' The medical amount is copied only when the row is first created. A merging
                ' schedule does not change it.
                o既存_明細行作成済み._医療_金額 = iスケジュール._医療_金額

            End If

            ' The day of month of the service start indexes the row's per-day flag. That day is
            ' set to False only when 対象_XX_中山間地域利用者 converts to 2, and to True otherwise.
            Dim iSch日付 As Integer = d日付関係.日付D_Int(iスケジュール.サービス開始_日時)
            Dim i算定対象 As Boolean = IIf(2 = ToInt(iスケジュール.対象_XX_中山間地域利用者), False, True)
            o既存_明細行作成済み(iSch日付) = i算定対象


            'スケジュールの上に(算定X回)とか(算定Y単位)とかの行
            i算定公費リスト = Adj公費リスト(iAddしたサービス種類, i公費リスト)

            ' calc残り最大_回数 returns, through ByRef, the remaining count limit and whether discounted
            ' units apply. Add明細行_日付リスト then uses both to fill the row's days from the schedule's
            ' start and end times.
            Dim i残り最大_回数 As Integer
            Dim i割引後単位数_金額 As Boolean
            calc残り最大_回数(iスケジュール, o提供票リスト, is小規模多機能版_サービス種別まで比較する, i残り最大_回数, i割引後単位数_金額, True)
            Add明細行_日付リスト(o既存_明細行作成済み, iスケジュール.サービス開始_日時, iスケジュール.サービス終了_日時, i残り最大_回数, i算定公費リスト, True, 1, i割引後単位数_金額, iスケジュール.送迎加算区分, "")

            i算定公費リスト = Adj公費リスト(iAddしたサービス種類, i公費リスト)
            'スケジュールの上のオプション行
            Dim iオプション_行No As Integer = 0
            ' Reads option rows by index until Getオプション行リスト returns Nothing, for at most 100 rows
            ' (indices 0 to 99).
            Do
                Dim o最新のオプション_行 As c請求_基本 = iスケジュール.Getオプション行リスト(iオプション_行No)
                If o最新のオプション_行 Is Nothing Then Exit Do

                ' The option's day comes from slot 0 of its date list at the start day. For a 送り
                ' option it is taken at the end day instead. A result of 0 later means no days are
                ' added.
                Dim iOp日付 As Integer = o最新のオプション_行.日付リスト.サービス日(0, d日付関係.日付D_Int(o最新のオプション_行.サービス開始_日時))
                If o最新のオプション_行.送迎加算区分 = en.送迎加算_タイプ.送り Then
                    iOp日付 = o最新のオプション_行.日付リスト.サービス日(0, d日付関係.日付D_Int(o最新のオプション_行.サービス終了_日時))
                End If

                Dim os行 As c請求_基本 = Nothing
                ' Both scans start at the schedule's own row and have no Exit For. Each position
                ' therefore ends at the last matching row, or stays at -1 if none matches.
                Dim i市町村_加算_位置 As Integer = -1
                Dim i医療訪問看護_減算行_位置 As Integer = -1
                For iCol数 As Integer = i行位置 To o提供票リスト.Count - 1
                    If (o提供票リスト(iCol数).Is市町村独自加算行) AndAlso (ToInt(o最新のオプション_行.サービス種類) = ToInt(o提供票リスト(iCol数).サービス種類)) AndAlso (o最新のオプション_行.FK_事業所 = o提供票リスト(iCol数).FK_事業所) Then
                        i市町村_加算_位置 = iCol数
                    End If
                    If (0 < InStr(o提供票リスト(iCol数).サービス名称, "医療訪問看護減算")) AndAlso (o最新のオプション_行.サービスコード = o提供票リスト(iCol数).サービスコード) AndAlso (ToInt(o最新のオプション_行.サービス種類) = ToInt(o提供票リスト(iCol数).サービス種類)) AndAlso (o最新のオプション_行.FK_事業所 = o提供票リスト(iCol数).FK_事業所) Then
                        i医療訪問看護_減算行_位置 = iCol数
                    End If
                Next

                Dim i追加位置 As Integer = -1
                Dim foundオプションと同じサービスコード As Boolean = False
                ' Finds the first row from the schedule's position that has the schedule's service
                ' code and the option's kind and office. Only that row is handled, because of the
                ' Exit For at the end of the match.
                For iCol数 As Integer = i行位置 To o提供票リスト.Count - 1
                    If (iスケジュール.サービスコード = o提供票リスト(iCol数).サービスコード) AndAlso (ToInt(o最新のオプション_行.サービス種類) = ToInt(o提供票リスト(iCol数).サービス種類)) AndAlso (o最新のオプション_行.FK_事業所 = o提供票リスト(iCol数).FK_事業所) Then
                        'スケジュール行
                        Dim oスケジュール明細 As c請求_基本 = o提供票リスト(iCol数)
                        ' Municipal add-ons and medical-visit-nursing reductions are built as full
                        ' clones of the schedule row, then given the option's code, name and
                        ' units.
                        If (o最新のオプション_行.Is市町村独自加算行) OrElse (0 < InStr(o最新のオプション_行.サービス名称, "医療訪問看護減算")) Then
                            os行 = Clone完全(oスケジュール明細)

                            With os行
                                .Is明細行 = True
                                .Isオプション行 = True
                                .親データ = oスケジュール明細

                                ' A daily-rate parent keeps its own calculation unit and its
                                ' counts. Any other parent is set to per-month, and each count is
                                ' capped at 1.
                                If oスケジュール明細.Is日割タイプ Then
                                    '日割はPrint日付Col()を上書きするので、そもそも代入してはいかん
                                Else
                                    .算定単位 = en.スケジュール_算定単位.一月につき
                                End If

                                .サービスコード = o最新のオプション_行.サービスコード
                                .サービス名称 = o最新のオプション_行.サービス名称
                                .サービス単位数 = o最新のオプション_行.サービス単位数
                                .割引後単位数 = o最新のオプション_行.割引後単位数
                                ' Units per count fall back to サービス単位数 when 割引後単位数 is zero or
                                ' negative. For example, 割引後単位数 0 with 300 service units and a
                                ' count of 1 gives 300.
                                Dim i仮_割引後単位数 As Integer = .割引後単位数
                                If i仮_割引後単位数 <= 0 Then i仮_割引後単位数 = .サービス単位数

                                For i保険分と公費分 As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.合計
                                    If oスケジュール明細.Is日割タイプ Then
                                        'do nothing
                                    Else
                                        .公費含む回数(i保険分と公費分) = System.Math.Min(1, .公費含む回数(i保険分と公費分))
                                    End If
                                    .公費含むサービス単位数_金額(i保険分と公費分) = .公費含む回数(i保険分と公費分) * i仮_割引後単位数
                                Next

                            End With
                        End If
                        '市町村加算がある時は食込みOP行の方が先だとして問題無い。
                        Dim i管理療養費行位置 As Integer = -1
                        Dim is管理療養費２あり As Boolean = False
                        ' Walks the rows after the schedule row to choose an insert position, and
                        ' to see whether this option code is already listed. For a schedule whose
                        ' code is not medical visit nursing, the first following detail row ends
                        ' the walk.
                        For intオプション_COL数 As Integer = iCol数 + 1 To o提供票リスト.Count - 1
                            'オプション行追加があった時
                            If (o提供票リスト(intオプション_COL数).Isオプション行 = False) Then
                                '明細行
                                If Is医療訪問看護_サービスコード(iスケジュール.サービスコード) = False Then
                                    Exit For
                                End If
                                Dim o次の明細行 As c請求_基本 = o提供票リスト(intオプション_COL数)
                                ' For a medical-visit-nursing schedule, the insert position is
                                ' placed before the first following detail row that belongs to
                                ' another schedule, or that has a non-medical code. The
                                ' management-fee rows are only noted.
                                If (iスケジュール.Equals_提供票(o次の明細行, is小規模多機能版_サービス種別まで比較する) = False) Then
                                    i追加位置 = intオプション_COL数
                                    '医療訪問看護_介護訪問看護体制強化加算のタイプ
                                    Exit For
                                Else
                                    If Is医療訪問看護_サービスコード(o提供票リスト(intオプション_COL数).サービスコード) = False Then
                                        i追加位置 = intオプション_COL数
                                        Exit For
                                    Else
                                        If c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費１ = o提供票リスト(intオプション_COL数).サービスコード _
                                           OrElse "B312" = o提供票リスト(intオプション_COL数).サービスコード _
                                           OrElse "B313" = o提供票リスト(intオプション_COL数).サービスコード Then
                                            i管理療養費行位置 = intオプション_COL数
                                        ElseIf c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費２ = o提供票リスト(intオプション_COL数).サービスコード Then
                                            is管理療養費２あり = True
                                        End If
                                    End If

                                End If
                            End If
                            ' Otherwise the insert position is the first row whose code sorts
                            ' after the option's code, by string comparison. This keeps option
                            ' codes in order under their schedule.
                            If (-1 = i追加位置) AndAlso (o提供票リスト(intオプション_COL数).サービスコード > o最新のオプション_行.サービスコード) Then
                                i追加位置 = intオプション_COL数
                            End If
                            If (ToInt(o最新のオプション_行.サービス種類) = ToInt(o提供票リスト(intオプション_COL数).サービス種類)) AndAlso (o最新のオプション_行.FK_事業所 = o提供票リスト(intオプション_COL数).FK_事業所) Then
                                'またはスケジュールが既に出ている時
                                If (o提供票リスト(intオプション_COL数).サービスコード = o最新のオプション_行.サービスコード) Then
                                    foundオプションと同じサービスコード = True
                                    Exit For
                                End If
                            End If
                        Next
                        Exit For
                    End If
                Next

                ' A cloned row is skipped when any row already has the same kind, office, code and
                ' daily-rate start and end dates.
                If (os行 IsNot Nothing) Then

                    Dim i追加済み As Boolean = False

                    For Each o既存_行 As c請求_基本 In o提供票リスト
                        If (os行.intサービス種類 = o既存_行.intサービス種類) AndAlso (os行.FK_事業所 = o既存_行.FK_事業所) AndAlso (os行.サービスコード = o既存_行.サービスコード) AndAlso (os行.日割_サービス開始日付 = o既存_行.日割_サービス開始日付) AndAlso (os行.日割_サービス終了日付 = o既存_行.日割_サービス終了日付) Then
                            i追加済み = True
                            Exit For
                        End If
                    Next

                    If (i追加済み) Then
                    ElseIf (os行.Is市町村独自加算行) Then
                        ' Replaces the last municipal add-on row found earlier. Without one, the
                        ' clone is inserted at the chosen position, or appended when no position
                        ' was found.
                        If (0 <= i市町村_加算_位置) Then
                            o提供票リスト(i市町村_加算_位置) = os行
                        ElseIf (-1 = i追加位置) Then
                            o提供票リスト.Add(os行)
                        Else
                            o提供票リスト.Insert(i追加位置, os行)
                        End If
                    Else
                        If (0 <= i医療訪問看護_減算行_位置) Then
                            o提供票リスト(i医療訪問看護_減算行_位置) = os行
                        ElseIf (-1 = i医療訪問看護_減算行_位置) Then
                            o提供票リスト.Add(os行)
                        End If
                    End If
                Else

                    Dim o明細行 As c請求_基本

                    ' A new option row is copied from the option with empty dates, counts and
                    ' units. It is added when it is not per-month, or when discounted units apply.
                    If foundオプションと同じサービスコード = False Then

                        o明細行 = Clone日付リスト_回数_単位数以外(o最新のオプション_行)

                        calc残り最大_回数(o明細行, o提供票リスト, is小規模多機能版_サービス種別まで比較する, i残り最大_回数, i割引後単位数_金額, False)

                        Dim a回数あり As Boolean = False

                        ' The per-month case only adds the row for kind 16. It needs another row
                        ' of the same kind from a different office, and the code must be
                        ' リハビリマネジメント加算 or 個別リハビリ加算１. The 31/34 flag is never True inside this
                        ' kind-16 check, so no other code passes.
                        If (o明細行.算定単位 = en.スケジュール_算定単位.一月につき) AndAlso (i割引後単位数_金額 = False) Then
                            Dim iCode個別機能訓練加算２加算 As Boolean = False
                            If (31 = ToInt(o明細行.サービス種類)) OrElse (34 = ToInt(o明細行.サービス種類)) Then
                                If ("1111" = o明細行.サービスコード) OrElse ("1101" = o明細行.サービスコード) OrElse ("1112" = o明細行.サービスコード) Then
                                    iCode個別機能訓練加算２加算 = True
                                End If
                            End If
                            If (16 = ToInt(o明細行.サービス種類)) Then
                                For Each o明細_行 As c請求_基本 In o提供票リスト
                                    If (ToInt(o明細行.サービス種類) = ToInt(o明細_行.サービス種類)) Then
                                        If (o明細行.FK_事業所 <> o明細_行.FK_事業所) Then
                                            If (c月間スケジュール16_通所リハ.Codeリハビリマネジメント加算 = o明細行.サービスコード) OrElse (c月間スケジュール16_通所リハ.Code個別リハビリ加算１ = o明細行.サービスコード) Then
                                                '含まない
                                            ElseIf (Not iCode個別機能訓練加算２加算) Then
                                                Continue For
                                            End If
                                            a回数あり = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Else
                            a回数あり = True
                        End If

                        If (a回数あり) Then
                            If (i追加位置 = -1) Then
                                o提供票リスト.Add(o明細行)
                            Else
                                o提供票リスト.Insert(i追加位置, o明細行)
                            End If
                        End If

                    Else
                        ' The option is already listed, so the row to update is searched only
                        ' inside this schedule's block. The search stops at the first detail row
                        ' after the schedule row.
                        o明細行 = Nothing

                        For intオプション_本数_COL数 As Integer = i行位置 + 0 To o提供票リスト.Count - 1
                            Dim oサービス As c請求_基本 = o提供票リスト(intオプション_本数_COL数)
                            If (oサービス.Isオプション行 = False) Then
                                If intオプション_本数_COL数 <> i行位置 + 0 Then
                                    Exit For
                                End If
                            Else
                                If (oサービス.サービス種類 = o最新のオプション_行.サービス種類) AndAlso (oサービス.サービスコード = o最新のオプション_行.サービスコード) AndAlso (oサービス.FK_事業所 = o最新のオプション_行.FK_事業所) Then
                                    o明細行 = o提供票リスト(intオプション_本数_COL数)
                                    calc残り最大_回数(o明細行, o提供票リスト, is小規模多機能版_サービス種別まで比較する, i残り最大_回数, i割引後単位数_金額, False)
                                    Exit For
                                End If
                            End If
                        Next

                        ' If no matching row is found in the block, iOp日付 becomes 0 so that no
                        ' days are filled for this option.
                        If (o明細行 Is Nothing) Then
                            iOp日付 = 0
                        End If

                    End If

                    ' For per-month and once-a-month options with any positive count in slots 1 to
                    ' 3, the counts and amounts are copied onto the first row of the same kind,
                    ' code and office.
                    If (o最新のオプション_行.算定単位 = en.スケジュール_算定単位.一月につき) OrElse (o最新のオプション_行.算定単位 = en.スケジュール_算定単位.月1回限度) Then
                        If (0 < o最新のオプション_行.公費含む回数(1)) OrElse (0 < o最新のオプション_行.公費含む回数(2)) OrElse (0 < o最新のオプション_行.公費含む回数(3)) Then
                            For Each o行 As c請求_基本 In o提供票リスト
                                If (o行.intサービス種類 = o最新のオプション_行.intサービス種類) _
                                   AndAlso (o行.サービスコード = o最新のオプション_行.サービスコード) _
                                   AndAlso (o行.FK_事業所 = o最新のオプション_行.FK_事業所) Then
                                    Array.Copy(o最新のオプション_行.公費含む回数, o行.公費含む回数, o最新のオプション_行.公費含む回数.Length - 1)
                                    Array.Copy(o最新のオプション_行.公費含むサービス単位数_金額, o行.公費含むサービス単位数_金額, o最新のオプション_行.公費含むサービス単位数_金額.Length - 1)
                                    Exit For
                                End If
                            Next

                        End If
                    End If


                    ' Days are filled when the option has a day, or when a short-stay
                    ' individual-rehab row exists for a schedule whose rehab string contains a
                    ' "1".
                    If (0 < iOp日付) OrElse ((i個別リハビリ有) AndAlso (o明細行 IsNot Nothing) AndAlso (cNew月間スケジュール22_短期老健.Code個別リハビリ加算 = o明細行.サービスコード)) Then
                        fc._Assert(Not (Not o明細行.Isオプション行 Or Not (o最新のオプション_行.サービスコード = o明細行.サービスコード) Or Not (o最新のオプション_行.サービス種類 = o明細行.サービス種類)), "オプション行でない？！")
                        fc._Assert(Not (mAdo.isNullDate(o明細行.サービス開始_日時) AndAlso (o明細行.公費含む回数(0) <> 0)), "オプション<" & o明細行.サービス名称 & ">行の開始日時が未設定?")
                        Dim i支援事業等除く開始日_設定済み As Boolean = False
                        If (o明細行.Isオプション行) Then
                            ' Per-day and 13-day-limit options are not added again if any row with
                            ' the same kind and code already has a nonzero slot-8 entry on the
                            ' option's start day.
                            If (o明細行.算定単位 = en.スケジュール_算定単位.一日につき) OrElse (o明細行.算定単位 = en.スケジュール_算定単位.月13日限度) Then
                                For Each os明細行_サービス日 As c請求_基本 In o提供票リスト
                                    If ToInt(o明細行.サービス種類) = ToInt(os明細行_サービス日.サービス種類) Then
                                        If (o明細行.サービスコード = os明細行_サービス日.サービスコード) Then
                                            Dim iCol日付 As Integer = d日付関係.日付D_Int(o最新のオプション_行.サービス開始_日時)
                                            Dim iCol日付と同じの日割のoid As Integer = os明細行_サービス日.日付リスト.サービス日(8, iCol日付)
                                            If (0 < iCol日付と同じの日割のoid) Then
                                                i支援事業等除く開始日_設定済み = True
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        End If

                        If (i支援事業等除く開始日_設定済み = False) Then
                            Dim s個別リハ_日付リスト_追加 As String = ""
                            ' The rehab add-on passes the schedule's rehab day string. When rehab
                            ' is present, it forces the day to 1 so that the call always fills
                            ' dates.
                            If ((cNew月間スケジュール22_短期老健.Code個別リハビリ加算 = o明細行.サービスコード)) Then
                                s個別リハ_日付リスト_追加 = s個別リハ_日付リスト
                                If (i個別リハビリ有) Then
                                    iOp日付 = 1
                                End If
                            End If
                            Add明細行_日付リスト(o明細行, o最新のオプション_行.サービス開始_日時, o最新のオプション_行.サービス終了_日時, i残り最大_回数, i算定公費リスト, True, iOp日付, i割引後単位数_金額, o最新のオプション_行.送迎加算区分, s個別リハ_日付リスト_追加)
                        End If
                    End If

                    ' Kind 16 rows with the 理学療法士等体制強化加算 code copy the schedule's per-day flag for
                    ' that day.
                    If (Not o明細行 Is Nothing) Then
                        If (16 = ToInt(o明細行.サービス種類)) Then
                            If (c月間スケジュール16_通所リハ.Code理学療法士等体制強化加算 = o明細行.サービスコード) Then
                                o明細行(iSch日付) = i算定対象
                            End If
                        End If
                    End If
                End If
                iオプション_行No += 1
            Loop While (iオプション_行No <= 99)
        Next

        ' This pass runs only over option rows that have a parent. Each row is adjusted by which
        ' of three cases it meets.
        For Each os明細行 As c請求_基本 In o提供票リスト
            If (os明細行.Isオプション行 = False) Then Continue For
            If (os明細行.親データ Is Nothing) Then Continue For

            '退院時共同指導加算
            If ((13 = os明細行.intサービス種類) AndAlso (c月間スケジュール13_訪問看護_定期巡回.Code退院時共同指導加算 = os明細行.サービスコード)) OrElse ((13 = os明細行.intサービス種類) AndAlso (c月間スケジュール13_訪問看護.Code退院時共同指導加算 = os明細行.サービスコード)) OrElse ((63 = os明細行.intサービス種類) AndAlso (c月間スケジュール13_訪問看護.Code退院時共同指導加算 = os明細行.サービスコード)) OrElse ((76 = os明細行.intサービス種類) AndAlso (c月間スケジュール76_定期巡回随時訪問介護看護.Code退院時共同指導加算 = os明細行.サービスコード)) OrElse ((77 = os明細行.intサービス種類) AndAlso (c月間スケジュール77_複合型サービス.Code退院時共同指導加算 = os明細行.サービスコード)) Then
                ' Joint-guidance add-ons take their unit value from the master lookup, using the
                ' code prefixed with "13". Any public-expense slot that has an amount but a zero
                ' count gets count = amount / unit. For example, 1200 / 600 gives 2.
                Dim s基準単位数 As String = ""
                Dim i割引後単位数 As Integer = 0
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(os明細行.サービス開始_日時, "13" & os明細行.サービスコード, s基準単位数, i割引後単位数)

                For i保険分と公費分 As en.保険分と公費分 = en.保険分と公費分.公費1 To en.保険分と公費分.公費3
                    If (0 < os明細行.公費含むサービス単位数_金額(i保険分と公費分)) Then
                        If (0 = os明細行.公費含む回数(i保険分と公費分)) Then
                            os明細行.公費含む回数(i保険分と公費分) = os明細行.公費含むサービス単位数_金額(i保険分と公費分) / i割引後単位数
                        End If
                    End If
                Next
            ElseIf ((13 = os明細行.intサービス種類) AndAlso (c月間スケジュール13_訪問看護_定期巡回.Code初回加算 = os明細行.サービスコード) AndAlso os明細行.親データ.Is日割タイプ) Then
                If (13 = os明細行.intサービス種類) Then
                    If (c月間スケジュール13_訪問看護_定期巡回.Code初回加算 = os明細行.サービスコード) Then
                        ' An initial add-on under a daily-rate parent has its public-expense
                        ' amounts cleared wherever its count is zero.
                        For i保険分と公費分 As en.保険分と公費分 = en.保険分と公費分.公費1 To en.保険分と公費分.公費3
                            If (0 < os明細行.公費含むサービス単位数_金額(i保険分と公費分)) Then
                                If (0 = os明細行.公費含む回数(i保険分と公費分)) Then
                                    os明細行.公費含むサービス単位数_金額(i保険分と公費分) = 0
                                End If
                            End If
                        Next
                    End If
                End If
            ElseIf (os明細行.算定単位 = en.スケジュール_算定単位.一月につき) Then
                ' Per-month option rows with a public-expense amount but no count are given a
                ' count of 1.
                For i保険分と公費分 As en.保険分と公費分 = en.保険分と公費分.公費1 To en.保険分と公費分.公費3
                    If (0 < os明細行.公費含むサービス単位数_金額(i保険分と公費分)) Then
                        If (0 = os明細行.公費含む回数(i保険分と公費分)) Then
                            os明細行.公費含む回数(i保険分と公費分) = 1
                        End If
                    End If
                Next
            End If
        Next

        ' Walks backwards so that RemoveAt never shifts a row that has not been checked yet. Rows
        ' with a zero slot-8 count are dropped, and so are per-month option rows with a zero
        ' slot-0 count.
        For intCol数 As Integer = o提供票リスト.Count - 1 To 0 Step -1
            Dim os提供 As c請求_基本 = o提供票リスト(intCol数)
            If (os提供.公費含む回数(8) = 0) Then
                o提供票リスト.RemoveAt(intCol数)
            ElseIf (os提供.Isオプション行) AndAlso (os提供.算定単位 = en.スケジュール_算定単位.一月につき) AndAlso (0 = os提供.公費含む回数(0)) Then

                o提供票リスト.RemoveAt(intCol数)
            End If
        Next

        ' For a visit-nursing initial add-on whose parent name contains 定期巡回, each day from 1 to
        ' the month's maximum is checked. Where the slot-8 entry differs from the slot-0 entry,
        ' the slot-8 entry is cleared.
        For Each Item_行分 As c請求_基本 In o提供票リスト

            Dim 行 As c請求_基本 = Item_行分

            If (13 = 行.intサービス種類) AndAlso ("訪問看護初回加算" = 行.サービス名称) AndAlso (行.親データ IsNot Nothing) AndAlso (0 < InStr(行.親データ.サービス名称, "定期巡回")) Then
                For iSubCol数 As Integer = 1 To d日付関係.末日_Max_31
                    If (行.日付リスト.サービス日(8, iSubCol数) = 行.日付リスト.サービス日(0, iSubCol数)) Then
                        '対象なし
                    Else
                        行.日付リスト.サービス日(8, iSubCol数) = 0
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reports whether two rows may be merged into one line of the table chosen by i別表_集計タイプ. Any
    ''' other table type returns False.
    ''' </summary>
    Public Overridable Function Equals_別表(ByVal i別表_集計タイプ As en.別表_集計タイプ, ByRef iTargetInstance As c請求_基本, Optional is提供票作成時に特地加算行を分離する As Boolean = True) As Boolean
        Dim _Equal As Boolean = False

        ' Itemised rows need the same office number, service kind and service code before the
        ' further checks.
        If (i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別) Then
            If (Me.事業所番号 = iTargetInstance.事業所番号) AndAlso (Me.サービス種類 = iTargetInstance.サービス種類) AndAlso (Me.サービスコード = iTargetInstance.サービスコード) Then
                ' Welfare-equipment rows are never merged: every branch here returns False.
                If (Me.Is福祉用具) Then
                    If (i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別) Then
                        If (en.タブボタン_番号.請求 = Run.MajorNo) Then
                            Return False
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                ElseIf (Me.Is保険外サービス) Then
                    ' Out-of-insurance rows merge only when both the out-of-insurance office name
                    ' and the unit price match.
                    If (Me.保険外事業所名 = iTargetInstance.保険外事業所名) Then
                        If (Me.保険外_単価 = iTargetInstance.保険外_単価) Then
                            _Equal = True
                        End If
                    End If
                Else

                    ' Kind 11 rows with different unit counts stay on separate lines.
                    If (11 = ToInt(Me.サービス種類)) AndAlso (Me.サービス単位数 <> iTargetInstance.サービス単位数) Then
                        _Equal = False
                    Else
                        If (Me.算定単位 = en.スケジュール_算定単位.一回につき) Then
                            ' Per-time rows refuse to merge when their combined slot-8 counts
                            ' would exceed 99. For example, 60 + 50 = 110 gives False.
                            If (99 < Me.公費含む回数(8) + iTargetInstance.公費含む回数(8)) Then
                                Return False '算定回数値がオーバーフロー
                            End If
                        End If
                        _Equal = True
                    End If
                End If
            End If

            ' Placed outside the match, so rows that differ in the over-30-day flag are never
            ' merged.
            If (Me.Is30日超スケジュール <> iTargetInstance.Is30日超スケジュール) Then _Equal = False

        ElseIf (i別表_集計タイプ = en.別表_集計タイプ.合計行_事業所サービス種類別) Or (i別表_集計タイプ = en.別表_集計タイプ.合計行_画面表示用_事業所サービス種類別) Then
            ' Total rows group by office number and service kind. The screen-display variant
            ' merges every such pair.
            If (Me.事業所番号 = iTargetInstance.事業所番号) AndAlso (Me.サービス種類 = iTargetInstance.サービス種類) Then

                If (i別表_集計タイプ = en.別表_集計タイプ.合計行_画面表示用_事業所サービス種類別) Then
                    _Equal = True
                Else
                    ' When separation is on (the default), a pair is never merged if either row is
                    ' a special-area, hilly-area or care-worker-improvement add-on row.
                    If (is提供票作成時に特地加算行を分離する) AndAlso ((Me.Is特地加算行や中山間地域行 OrElse Me.Is介護職員処遇改善加算行) OrElse (iTargetInstance.Is特地加算行や中山間地域行) OrElse (iTargetInstance.Is介護職員処遇改善加算行)) Then
                        '特地加算行や処遇改善加算行は別の行にする
                    Else
                        _Equal = True
                    End If
                End If

                If (Me.Is30日超スケジュール <> iTargetInstance.Is30日超スケジュール) Then _Equal = False
            End If
        End If

        Return _Equal
    End Function


End Class
