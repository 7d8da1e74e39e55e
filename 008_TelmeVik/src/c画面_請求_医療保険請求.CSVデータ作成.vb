' Builds the monthly medical insurance claim CSV files from a list of claim records in a fixed
' order: three summary files (様式一, 様式二, 様式三), then one detail file (様式四) per insurance group.
' Records are first split into 社保, 国保 (retirees included) and 後期 lists. Per-category totals come
' from a single 医療請求_集計 object, which must be filled and then cleared for each insurer before the
' next one starts. The detail pass reuses those same three lists, reading record fields by
' reflection. All files go into the temporary folder, under a name built from the Japanese-era
' year and month of the claims.
Imports fcReports.帳票_医療レセプト
Imports System.Reflection

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "★★　 Private メソッド（一般的な処理） 　★★"

#Region "　請求データCSV作成処理"

    ''' <summary>
    ''' Always returns True, including for a null or empty list. In that case no file is written.
    ''' Summary sections whose list is empty are skipped, and so is their file.
    ''' </summary>
    Private Shared Function _do医療請求CSVデータ作成(ByVal i請求データ As List(Of cデータ_医療_保険請求)) As Boolean

        ' Column headers for the three summary CSVs, keyed 1 to 15 so the loop below can read them
        ' out in column order. Every summary row built later must have exactly these 15 cells, in
        ' this order.
        Dim ccl As New Dictionary(Of Integer, String)
        ccl.Add(1, "国保_保険者番号")
        ccl.Add(2, "国保_保険者名")
        ccl.Add(3, "区分")
        ccl.Add(4, "保険種類")
        ccl.Add(5, "公費種類")
        ccl.Add(6, "法別番号")
        ccl.Add(7, "法別略称")
        ccl.Add(8, "種類詳細")

        ccl.Add(9, "件数")
        ccl.Add(10, "日数")
        ccl.Add(11, "金額")
        ccl.Add(12, "負担金額")
        ccl.Add(13, "控除額")
        ccl.Add(14, "精神等各法負担金額")
        ccl.Add(15, "基本利用料")

        ' Maps a 法別番号 code string to its short name. Only indices whose zero-padded string is a
        ' key here produce 社保 rows. Keys 102 and 131 to 134 mark sub-variants of 02 and 31 to 34.
        Dim vcl As New Dictionary(Of String, String)
        vcl.Add("00", "公費併用")
        vcl.Add("01", "政")
        vcl.Add("02", "船")
        vcl.Add("102", "船")
        vcl.Add("03", "日雇")
        vcl.Add("04", "日雇特別")
        vcl.Add("06", "組合")
        vcl.Add("07", "自衛")
        vcl.Add("31", "国家公務員共済")
        vcl.Add("32", "地方公務員共済")
        vcl.Add("33", "警察共済")
        vcl.Add("34", "学校共済")

        vcl.Add("131", "国家公務員共済")
        vcl.Add("132", "地方公務員共済")
        vcl.Add("133", "警察共済")
        vcl.Add("134", "学校共済")

        vcl.Add("63", "退職(特定健保)")
        vcl.Add("72", "退職(国家公務員)")
        vcl.Add("73", "退職(地方公務員)")
        vcl.Add("74", "退職(警察)")
        vcl.Add("75", "退職(学校)")

        Dim w一時処理用 As String
        Dim w一時処理日付用 As String
        Dim l一時処理レコード As List(Of String)
        ' Holds the eight 社保 aggregate arrays in the same order as w表題1, so the loop counter k
        ' lines up with the titles.
        Dim l作業用レコード As List(Of 医療請求様式データ())

        'CSV一時出力フォルダ
        Dim wFOLDER As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m医療_請求Tempフォルダ名)

        'エラーチェック
        If i請求データ Is Nothing Then Return True
        ' Returns before touching the folder or the aggregator, so empty input creates no files.
        If i請求データ.Count = 0 Then Return True

        Dim l As Integer

        Dim l出力項目 As New List(Of String)
        ' Reads ccl by key 1..Count rather than enumerating it, which keeps the header order
        ' fixed.
        For l = 1 To ccl.Count : l出力項目.Add(ccl(l)) : Next

        '一時出力用
        Dim l一時出力 As New List(Of List(Of String))
        '作業領域
        l一時処理レコード = New List(Of String)
        '一時出力パス
        Dim wCSV出力パス As String
        '一時出力名
        Dim wCSV出力名 As String
        Dim l代入 As Integer
        ' Both start empty. If no record has a non-zero 出力対象年月, the summary files are named just
        ' "_様式一.csv" and so on.
        wCSV出力パス = "" : wCSV出力名 = ""

        'レコードを種類別に仕分けた後、ソート
        Dim l社保 As New List(Of cデータ_医療_保険請求)
        Dim l国保 As New List(Of cデータ_医療_保険請求)
        Dim l後期 As New List(Of cデータ_医療_保険請求)
        ' Set from the first record with a non-zero 出力対象年月 and never changed after that. The three
        ' summary files therefore share one year-month even if the records span several.
        Dim l集約対象年月 As Integer
        l集約対象年月 = 0

        '種類別に分離
        Dim iii As Integer
        Dim l処理行 As cデータ_医療_保険請求
        For Each l処理行 In i請求データ

            '出力対象年月の取得
            If 0 = l集約対象年月 Then l集約対象年月 = l処理行.出力対象年月

            ' Any type not listed falls into 社保, so the three lists together always hold every
            ' input record.
            Select Case l処理行.保険種類

                Case "社保", "社保・公"
                    l社保.Add(l処理行)
                Case "国保", "国保・公", "退職者", "退職者・公"
                    l国保.Add(l処理行)
                Case "後期", "後期・公"
                    l後期.Add(l処理行)
                Case Else
                    l社保.Add(l処理行)
            End Select
        Next

        'CSV出力ファイル名
        If l集約対象年月 > 0 Then
            ' Converts the integer year-month to the first day of that month, formats it as an era
            ' year-month, and appends "分_" and the configured base file name.
            wCSV出力名 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(l集約対象年月), False) & "分_" & m医療_請求CSVファイル名
        End If

        '社保(高齢一般・低所得,高齢７割,本人,家族,6歳,公併,公公,公公単独)
        Dim w表題1(), w表題2(), w表題3() As String
        ' Row titles for the three forms. w表題1 has eight entries matching the eight 社保 arrays,
        ' w表題2 has seven indexed like データ_国保_保険者別, and w表題3 has two indexed like データ_後期高齢_保険者別.
        w表題1 = {"医保(70以上一般・低所得)",
                                 "医保(70以上7割)", "医保(本人)", "医保(家族)", "医保(六歳)", "公費と医保の併用",
                                 "公費と公費の併用", "公費単独"}
        w表題2 = {"一般被保険者(70以上一般・低所得)",
                                 "一般被保険者(70以上7割)", "一般被保険者", "一般被保険者(六歳)", "退職者(本人)",
                                 "退職者(被扶養者)", "退職者(六歳)"}
        w表題3 = {"後期高齢9割", "後期高齢7割"}
        Dim w表題()() As String = New String()() {w表題1, w表題2, w表題3}


        ' Index of the current 社保 group inside w表題1. It is advanced once per group at the end of
        ' the group loop.
        Dim k As Integer = 0
        '数量計算集計クラス "医療請求_集計.vb"
        Dim 集計request As New 医療請求_集計

        ' 集計_社保 fills all eight arrays in one call; the code then reads them back in a fixed
        ' order.
        If l社保.Count > 0 Then
            '集計  .社保
            集計request.集計_社保(l社保)
            l作業用レコード = New List(Of 医療請求様式データ())

            l作業用レコード.Add(集計request.医保_高齢一般)
            l作業用レコード.Add(集計request.医保_高齢七割)
            l作業用レコード.Add(集計request.医保_本人)
            l作業用レコード.Add(集計request.医保_家族)
            l作業用レコード.Add(集計request.医保_六歳)
            l作業用レコード.Add(集計request.公費と医保)
            l作業用レコード.Add(集計request.公費と公費)
            l作業用レコード.Add(集計request.公費単独)

            ' Each array is indexed by 法別番号. An element's position is its code.
            For Each 集計データ In l作業用レコード
                For l代入 = 0 To 集計データ.Length - 1
                    ' Pads to two digits below 10. For example, 7 becomes "07" (自衛), 31 stays
                    ' "31", and 102 stays "102". Index 5 becomes "05", which is not in vcl, so it
                    ' is never written.
                    w一時処理用 = "0"
                    If l代入 < 10 Then
                        w一時処理用 = w一時処理用 & l代入.ToString
                    Else
                        w一時処理用 = l代入.ToString
                    End If

                    ' Each row is built into l一時処理レコード and then either kept or dropped. A fresh
                    ' list is created every time, so kept rows are never changed afterwards.
                    If vcl.ContainsKey(w一時処理用.ToString) Then
                        'レコードが0件でない場合、一時処理リストに出力

                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")

                        ' Arrays of 100 or fewer elements are always 公費負担. In longer arrays only
                        ' index 0 is 公費負担 and every other index is 医療保険. For example, in a
                        ' 135-element array index 0 gives 公費負担 and index 7 gives 医療保険.
                        If (集計データ.Length > 100 AndAlso 0 = l代入) OrElse 集計データ.Length <= 100 Then
                            l一時処理レコード.Add("公費負担")
                        Else
                            l一時処理レコード.Add("医療保険")
                        End If
                        l一時処理レコード.Add(w表題(0)(k))

                        ' For the first five groups, the 公費種類 column repeats the title only on the
                        ' index 0 row. The public-expense groups (k of 5 or more) repeat it on
                        ' every row.
                        If (k < 5 AndAlso 0 = l代入) OrElse k >= 5 Then
                            l一時処理レコード.Add(w表題(0)(k))
                        Else
                            l一時処理レコード.Add(" ")
                        End If

                        l一時処理レコード.Add(w一時処理用)

                        ' The 法別略称 short name is written only for the five insurance groups. The
                        ' public-expense groups leave it blank.
                        If k < 5 Then
                            l一時処理レコード.Add(vcl(w一時処理用))
                        Else
                            l一時処理レコード.Add(" ")
                        End If

                        ' Marks the sub-variant rows: 102 gets "1.職上", and 131 to 134 get "2.下３".
                        ' Every other code leaves 種類詳細 blank.
                        If 102 = l代入 Then
                            l一時処理レコード.Add("1.職上")
                        ElseIf 131 <= l代入 AndAlso l代入 <= 134 Then
                            l一時処理レコード.Add("2.下３")
                        Else
                            l一時処理レコード.Add(" ")
                        End If

                        ' These four cells fill header columns 9 to 12. The three blanks that
                        ' follow fill 控除額, 精神等各法負担金額 and 基本利用料.
                        l一時処理レコード.Add(集計データ(l代入).件数.ToString)
                        l一時処理レコード.Add(集計データ(l代入).日数.ToString)
                        l一時処理レコード.Add(集計データ(l代入).金額.ToString)
                        l一時処理レコード.Add(集計データ(l代入).負担金額.ToString)

                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")


                        ' Cell 8 is the 件数 column. A row is kept only when its count converts to a
                        ' number above zero, so empty codes leave no line.
                        If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                            l一時出力.Add(l一時処理レコード)
                        End If
                        l一時処理レコード = New List(Of String)
                    End If

                Next
                ' Only the five insurance groups get a subtotal, and only when get小計 reports a
                ' non-zero count. The subtotal row puts "小計" in the 法別略称 column.
                If k < 5 Then
                    Dim w小計 As 医療請求様式データ
                    w小計 = 医療請求様式データ.get小計(集計データ)
                    If w小計.件数 <> 0 Then
                        l一時処理レコード.AddRange(New String() {" ", " ", "医療保険", w表題(0)(k), " ", "小計", " ", " ", w小計.件数.ToString, w小計.日数.ToString, w小計.金額.ToString, w小計.負担金額.ToString, " ", " ", " "})
                        l一時出力.Add(l一時処理レコード)
                    End If
                End If
                ' Advances to the next title and discards any partial row, so each group starts
                ' with an empty buffer.
                k = k + 1
                l一時処理レコード = New List(Of String)
            Next

            ' Clearing after writing lets the same output list be reused for the 国保 and 後期 files.
            wCSV出力パス = wFOLDER & "\" & wCSV出力名 & "_様式一.csv"
            writeCSV(wCSV出力パス, l出力項目, l一時出力)
            l一時出力.Clear()
        End If

        ' A control-break loop over records sorted by insurer number. A group is written out when
        ' the key changes, before the new record is added, and again after the last record.
        If l国保.Count > 0 Then
            '保険者番号で並べ替え後、１件目から処理
            Dim l保番ソート済み国保リスト As List(Of cデータ_医療_保険請求) = 医療請求_集計.保険者番号でソート(l国保)


            ' ln counts the records already processed. It is 0 on the first pass, so no break is
            ' checked there, and it equals Count on the last record.
            Dim ln As Integer = 0
            Dim l前レコード As New cデータ_医療_保険請求
            '退職の場合個別保険者番号
            Dim l前レコード保番 As String = ""
            Dim l今レコード保番 As String = ""

            l一時処理レコード = New List(Of String)


            For Each l処理行 In l保番ソート済み国保リスト
                ' For retiree records the key drops the first two characters of the insurer
                ' number. For example, "671234" becomes "1234", so a retiree record groups
                ' together with the ordinary record "1234".
                If 0 < InStr(l処理行.保険種類, "退職者") Then
                    l今レコード保番 = Mid(l処理行.保険者番号, 3)
                Else
                    l今レコード保番 = l処理行.保険者番号
                End If

                ' The flush happens before the current record is added, so the finished insurer's
                ' totals never include the next insurer's record.
                If ln <> 0 Then
                    '保険者番号が前レコードと異なる場合、もしくは最終レコードの場合に作成
                    If l前レコード保番 <> l今レコード保番 Then
                        '国保保険者別集計作成 国保(高齢一般，高齢７割，本人,家族,6歳）
                        集計request.集計_国保()
                        ' 集計_国保 fills データ_国保_保険者別 from the accumulated buckets. Indices 4 to 6 are
                        ' the retiree rows of w表題2, and those rows get "67" put before the insurer
                        ' number.
                        For l代入 = 0 To w表題2.Length - 1
                            If l代入 = 4 OrElse l代入 = 5 OrElse l代入 = 6 Then
                                w一時処理日付用 = "67"
                                w一時処理日付用 = w一時処理日付用 & l前レコード.保険者番号
                                l一時処理レコード.Add(w一時処理日付用)
                            Else
                                l一時処理レコード.Add(l前レコード.保険者番号)
                            End If

                            l一時処理レコード.Add(l前レコード.保険者名)
                            l一時処理レコード.Add("医療保険")
                            l一時処理レコード.Add(w表題2(l代入))
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).件数.ToString)
                            l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).日数.ToString)
                            l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).金額.ToString)
                            l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).負担金額.ToString)
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")

                            '件数が0の場合、出力配列に追加しない
                            If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                                l一時出力.Add(l一時処理レコード)
                            End If
                            l一時処理レコード = New List(Of String)
                        Next

                        '国保（公費負担）
                        For iii = 0 To UBound(集計request.公費)


                            ' Codes are padded as in the 社保 section, so 公費 slot 8 is written as
                            ' "08".
                            w一時処理用 = "0"
                            If iii < 10 Then


                                w一時処理用 = w一時処理用 & iii.ToString
                            Else

                                w一時処理用 = iii.ToString
                            End If

                            ' This uses the same 4-to-6 index test as the insurance rows, so 公費
                            ' slots 4, 5 and 6 also get the "67" prefix.
                            If iii = 4 OrElse iii = 5 OrElse iii = 6 Then
                                w一時処理日付用 = "67"
                                w一時処理日付用 = w一時処理日付用 & l前レコード.保険者番号
                                l一時処理レコード.Add(w一時処理日付用)
                            Else
                                l一時処理レコード.Add(l前レコード.保険者番号)
                            End If

                            l一時処理レコード.Add(l前レコード.保険者名)
                            l一時処理レコード.Add("公費負担")
                            l一時処理レコード.Add("公費負担医療")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(w一時処理用)
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(集計request.公費(iii).件数.ToString)
                            l一時処理レコード.Add(集計request.公費(iii).日数.ToString)
                            l一時処理レコード.Add(集計request.公費(iii).金額.ToString)
                            l一時処理レコード.Add(集計request.公費(iii).負担金額.ToString)
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            '件数が0の場合、出力配列に追加しない
                            If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                                l一時出力.Add(l一時処理レコード)
                            End If
                            l一時処理レコード = New List(Of String)
                        Next
                        '国保集計クリア
                        集計request.clear_国保()
                    End If
                End If

                ' The first two characters of each public-expense payer number, taken as an
                ' integer, choose the 公費 slot. For example, "12345678" adds to 公費(12). The second
                ' payer is checked only when the first one is present.
                If l処理行.公費負担者番号(0) <> "" Then
                    l代入 = fc.ToInt(Mid(l処理行.公費負担者番号(0), 1, 2), False)
                    集計request.公費(l代入).add(l処理行.実日数_公費１, l処理行.請求金額_公費１, l処理行.負担金額_公費１)

                    If l処理行.公費負担者番号(1) <> "" Then
                        l代入 = fc.ToInt(Mid(l処理行.公費負担者番号(1), 1, 2), False)
                        集計request.公費(l代入).add(l処理行.実日数_公費２, l処理行.請求金額_公費２, l処理行.負担金額_公費２)
                    End If
                End If

                ' A type containing "国保" goes to the national buckets, while retiree types go to
                ' the retiree buckets. 本人 and 家族 share a single national bucket, and 本人_家族 values
                ' not listed add nothing.
                If 0 < InStr(l処理行.保険種類, "国保") Then
                    '国保の場合
                    Select Case l処理行.本人_家族
                        Case "高齢"
                            集計request.国保_高齢一般.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                        Case "高齢７"
                            集計request.国保_高齢７割.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                        Case "本人", "家族"
                            集計request.国保_本人家族.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                        Case "６歳"
                            集計request.国保_６歳.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                    End Select
                ElseIf 0 < InStr(l処理行.保険種類, "退職者") Then
                    '退職の場合
                    Select Case l処理行.本人_家族
                        Case "本人"
                            集計request.退職者_本人.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                        Case "家族"
                            集計request.退職者_家族.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                        Case "６歳"
                            集計request.退職者_６歳.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                    End Select
                End If

                ' On the last record the group is written using the current record's insurer
                ' number and name. l前レコード has not been updated to this record, so it cannot be
                ' used here.
                ln = ln + 1
                If ln = l保番ソート済み国保リスト.Count Then
                    '国保保険者別集計作成 国保(高齢一般，高齢７割，本人,家族,6歳）
                    集計request.集計_国保()

                    ' Same row layout as the break flush above, but taken from l処理行.
                    For l代入 = 0 To UBound(w表題2)


                        If l代入 = 4 OrElse l代入 = 5 OrElse l代入 = 6 Then
                            w一時処理日付用 = "67"
                            w一時処理日付用 = w一時処理日付用 & l処理行.保険者番号
                            l一時処理レコード.Add(w一時処理日付用)
                        Else
                            l一時処理レコード.Add(l処理行.保険者番号)
                        End If
                        l一時処理レコード.Add(l処理行.保険者名)
                        l一時処理レコード.Add("医療保険")
                        l一時処理レコード.Add(w表題2(l代入))
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).件数.ToString)
                        l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).日数.ToString)
                        l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).金額.ToString)
                        l一時処理レコード.Add(集計request.データ_国保_保険者別(l代入).負担金額.ToString)
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")

                        '件数が0の場合、出力配列に追加しない
                        If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                            l一時出力.Add(l一時処理レコード)
                        End If
                        l一時処理レコード = New List(Of String)
                    Next

                    '国保（公費負担）
                    For iii = 0 To UBound(集計request.公費)


                        w一時処理用 = "0"
                        If iii < 10 Then


                            w一時処理用 = w一時処理用 & iii.ToString
                        Else


                            w一時処理用 = iii.ToString
                        End If

                        If iii = 4 OrElse iii = 5 OrElse iii = 6 Then
                            w一時処理日付用 = "67"
                            w一時処理日付用 = w一時処理日付用 & l処理行.保険者番号
                            l一時処理レコード.Add(w一時処理日付用)
                        Else
                            l一時処理レコード.Add(l処理行.保険者番号)
                        End If

                        l一時処理レコード.Add(l処理行.保険者名)
                        l一時処理レコード.Add("公費負担")
                        l一時処理レコード.Add("公費負担医療")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(w一時処理用)
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(集計request.公費(iii).件数.ToString)
                        l一時処理レコード.Add(集計request.公費(iii).日数.ToString)
                        l一時処理レコード.Add(集計request.公費(iii).金額.ToString)
                        l一時処理レコード.Add(集計request.公費(iii).負担金額.ToString)
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        '件数が0の場合、出力配列に追加しない
                        If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                            l一時出力.Add(l一時処理レコード)
                        End If
                        l一時処理レコード = New List(Of String)
                    Next
                    '国保集計クリア
                    集計request.clear_国保()

                Else
                    ' The previous key and record are updated only when this is not the last
                    ' record, which is the only time they are still needed.
                    l前レコード保番 = l今レコード保番
                    l前レコード = l処理行

                End If
            Next
            wCSV出力パス = wFOLDER & "\" & wCSV出力名 & "_様式二.csv"
            writeCSV(wCSV出力パス, l出力項目, l一時出力)
            l一時出力.Clear()
        End If

        ' The same control-break pattern as 国保, keyed on the full insurer number with no retiree
        ' trimming.
        If l後期.Count > 0 Then
            '保険者番号で並べ替え後、１件目から処理
            Dim l保番ソート済み後期リスト As List(Of cデータ_医療_保険請求) = 医療請求_集計.保険者番号でソート(l後期)
            Dim ln As Integer = 0
            Dim l前レコード As New cデータ_医療_保険請求

            l一時処理レコード = New List(Of String)

            For Each l処理行 In l保番ソート済み後期リスト
                If ln <> 0 Then
                    '保険者番号が前レコードと異なる場合、もしくは最終レコードの場合に作成
                    If l前レコード.保険者番号 <> l処理行.保険者番号 Then

                        '保険者別集計作成 後期高齢(高齢一般，高齢７割）
                        集計request.集計_後期()
                        For l代入 = 0 To UBound(w表題3)
                            ' 後期 rows leave the insurer number and name blank. The eight leading
                            ' cells stand for header columns 1 to 8, so 件数 is still at cell 8.
                            l一時処理レコード.AddRange(New String() {" ", " ", "医療保険", w表題3(l代入), " ", " ", " ", " "})

                            l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).件数.ToString)
                            l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).日数.ToString)
                            l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).金額.ToString)
                            l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).負担金額.ToString)
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            '件数が0の場合、出力配列に追加しない
                            If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                                l一時出力.Add(l一時処理レコード)
                            End If
                            l一時処理レコード = New List(Of String)
                        Next

                        '後期（公費負担）
                        For l代入 = 0 To UBound(集計request.公費)
                            ' Unlike 国保, the 法別番号 cell here is the unpadded slot number, so slot 8
                            ' is written as "8".
                            l一時処理レコード.AddRange(New String() {" ", " ", "公費負担", "公費負担医療", " ", l代入.ToString, " ", " "})
                            l一時処理レコード.Add(集計request.公費(l代入).件数.ToString)
                            l一時処理レコード.Add(集計request.公費(l代入).日数.ToString)
                            l一時処理レコード.Add(集計request.公費(l代入).金額.ToString)
                            l一時処理レコード.Add(集計request.公費(l代入).負担金額.ToString)
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            l一時処理レコード.Add(" ")
                            '件数が0の場合、出力配列に追加しない
                            If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                                l一時出力.Add(l一時処理レコード)
                            End If
                            l一時処理レコード = New List(Of String)
                        Next

                        集計request.clear_後期()
                    End If
                End If

                ' Public-expense amounts are routed by the first two characters of the payer
                ' number, the same way as in the 国保 loop.
                If l処理行.公費負担者番号(0) <> "" Then
                    l代入 = fc.ToInt(Mid(l処理行.公費負担者番号(0), 1, 2), False)
                    集計request.公費(l代入).add(l処理行.実日数_公費１, l処理行.請求金額_公費１, l処理行.負担金額_公費１)

                    If l処理行.公費負担者番号(1) <> "" Then
                        l代入 = fc.ToInt(Mid(l処理行.公費負担者番号(1), 1, 2), False)
                        集計request.公費(l代入).add(l処理行.実日数_公費２, l処理行.請求金額_公費２, l処理行.負担金額_公費２)
                    End If
                End If

                '後期の場合
                If l処理行.本人_家族 = "高齢" Then
                    集計request.後期_高齢一般.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                ElseIf l処理行.本人_家族 = "高齢７" Then
                    集計request.後期_高齢７割.add(l処理行.実日数_保険, l処理行.請求金額_保険, l処理行.様式記載用_負担額)
                End If

                ' Only 高齢 and 高齢７ records add to the 後期 buckets. Other values contribute
                ' public-expense amounts only.
                ln = ln + 1
                If ln = l保番ソート済み後期リスト.Count Then

                    '保険者別集計作成 後期高齢(高齢一般，高齢７割）
                    集計request.集計_後期()
                    For l代入 = 0 To UBound(w表題3)
                        l一時処理レコード.AddRange(New String() {" ", " ", "医療保険", w表題3(l代入), " ", " ", " ", " "})

                        l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).件数.ToString)
                        l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).日数.ToString)
                        l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).金額.ToString)
                        l一時処理レコード.Add(集計request.データ_後期高齢_保険者別(l代入).負担金額.ToString)
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        '件数が0の場合、出力配列に追加しない
                        If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                            l一時出力.Add(l一時処理レコード)
                        End If
                        l一時処理レコード = New List(Of String)

                    Next

                    '後期（公費負担）
                    For l代入 = 0 To UBound(集計request.公費)
                        l一時処理レコード.AddRange(New String() {" ", " ", "公費負担", "公費負担医療", " ", l代入.ToString, " ", " "})
                        l一時処理レコード.Add(集計request.公費(l代入).件数.ToString)
                        l一時処理レコード.Add(集計request.公費(l代入).日数.ToString)
                        l一時処理レコード.Add(集計request.公費(l代入).金額.ToString)
                        l一時処理レコード.Add(集計request.公費(l代入).負担金額.ToString)
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        l一時処理レコード.Add(" ")
                        '件数が0の場合、出力配列に追加しない
                        If 0 < fc.ToInt(l一時処理レコード(8), False) Then
                            l一時出力.Add(l一時処理レコード)
                        End If
                        l一時処理レコード = New List(Of String)
                    Next
                Else
                    ' Tracks the previous record for the next key comparison. It is skipped on the
                    ' last record because the loop ends there.
                    l前レコード = l処理行
                End If
            Next
            ' The summary files are done. The output list is emptied here, and the header list is
            ' rebuilt below for the detail files.
            wCSV出力パス = wFOLDER & "\" & wCSV出力名 & "_様式三.csv"
            writeCSV(wCSV出力パス, l出力項目, l一時出力)
            l一時出力.Clear()
        End If

        '----------------------------------
        '2010.06.03 UPDATE START
        '　　　処理　：　追加
        '　　　内容　：　帳票レセプトの二号表を明細書としてＣＳＶ出力する
        '----------------------------------
        '出力項目を初期化
        l出力項目.Clear()

        '配列のレコードを作成
        For Each info As System.Reflection.FieldInfo In cデータ_医療_保険請求.MyPublicFields
            ' Each header is a field name from MyPublicFields, and each detail row below uses the
            ' same field order, so header and value columns line up.
            l出力項目.Add(info.Name)
        Next

        l一時処理レコード = New List(Of String)
        l一時出力.Clear()
        ' The insurance type of the first record in the current list. It names that list's detail
        ' file and is reset after each write, so an empty list writes nothing.
        Dim w前保険種類 As String = ""
        Dim l全請求データ As New List(Of List(Of cデータ_医療_保険請求))
        ' The detail files follow the order 社保, 国保, 後期, the same order used by the summary files.
        l全請求データ.AddRange(New List(Of cデータ_医療_保険請求)() {l社保, l国保, l後期})

        For Each 保険種別の明細 In l全請求データ


            For Each 請求データ In 保険種別の明細
                With 請求データ

                    ' Only the first record of a list (or one following a "公費" value) sets the
                    ' type and year-month. The file name therefore shows, for example, "社保・公" when
                    ' that is the first record's type.
                    If w前保険種類 = "" OrElse w前保険種類 = "公費" Then
                        w前保険種類 = .保険種類
                        l集約対象年月 = .出力対象年月

                    End If


                    l一時処理レコード = New List(Of String)
                    ' One row per record, with one cell per reflected field, read by reflection
                    ' each time.
                    For Each info As System.Reflection.FieldInfo In cデータ_医療_保険請求.MyPublicFields
                        Dim l出力値 As String = ""

                        If info.GetValue(請求データ) IsNot Nothing Then
                            l出力値 = info.GetValue(請求データ).ToString()
                            ' A value whose text form is exactly that string is written as an
                            ' empty cell.
                            If l出力値 = "0001/01/01 0:00:00" Then l出力値 = ""

                            '"Int32[]"の処理
                            If info.FieldType.Name = "Int32[]" Then
                                ' Array elements are joined with "^" and the trailing caret is cut
                                ' off. For example, {3,0,5} is written as "3^0^5" inside double
                                ' quotes.
                                Dim aintWork As Int32() = info.GetValue(請求データ)
                                Dim lStr As String = ""

                                For Each aint In aintWork
                                    lStr = lStr & aint & "^"
                                Next
                                If Len(lStr) > 1 Then lStr = Mid(lStr, 1, Len(lStr) - 1)
                                l出力値 = Chr(34) & lStr & Chr(34)

                            ElseIf info.FieldType.Name = "String[]" Then
                                Dim aStrWk As String() = info.GetValue(請求データ)
                                Dim lStr As String = ""

                                For Each aStr In aStrWk
                                    lStr = lStr & aStr & "^"
                                Next
                                If Len(lStr) > 1 Then lStr = Mid(lStr, 1, Len(lStr) - 1)

                                l出力値 = Chr(34) & lStr & Chr(34)

                            End If
                        End If


                        ' String fields are wrapped in double quotes. A Nothing string, which
                        ' stays empty, is written as two quote characters.
                        If info.FieldType.Name = "String" Then
                            l出力値 = Chr(34) & l出力値 & Chr(34)
                        End If

                        '格納
                        l一時処理レコード.Add(l出力値)
                    Next

                    ' The row is added after every field is read, so each detail row has as many
                    ' cells as there are headers.
                    l一時出力.Add(l一時処理レコード)

                End With

            Next

            ' Unlike the summary files, the year-month here comes from this list's first record,
            ' and the base name gets "_様式四(type)_明細.csv" added.
            If "" <> w前保険種類 Then
                wCSV出力名 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(l集約対象年月), False) & "分_" & m医療_請求CSVファイル名 & "_様式四(" & w前保険種類 & ")_明細.csv"
                wCSV出力パス = wFOLDER & "\" & wCSV出力名


                writeCSV(wCSV出力パス, l出力項目, l一時出力)
                l一時出力.Clear()
                ' The reset makes the next list take its type from its own first record.
                w前保険種類 = ""

            End If
        Next

        ' Success is reported no matter which files were written.
        Return True
    End Function

#End Region

#End Region

End Class
