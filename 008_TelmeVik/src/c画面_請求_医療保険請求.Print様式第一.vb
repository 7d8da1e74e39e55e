' Builds the print cells for the visiting-nursing claim form 様式第一 from a list of medical-insurance
' claim records. Print様式第一 walks the records in order and adds their days, amounts and burdens
' into per-key aggregate arrays and the running member 社保_リアルな請求金額. Whenever 出力対象年月 changes, and
' again after the last record, it emits two pages for the finished month: page 1 (header, detail,
' footer) and page 2 (totals). Each page's cell list is appended to pdListOfList and pageカウント is
' incremented once per page. Print様式第一_P1_Header lays out page 1's heading by copying each new
' cell from a neighbouring one and then adjusting it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本


    ''' <summary>
    ''' Records must arrive grouped by 出力対象年月, because a month is closed only when it differs from
    ''' the record just before it; a month that appears in two separate runs yields two page pairs.
    ''' An empty list adds nothing to pdListOfList.
    ''' </summary>
    Public Sub Print様式第一(ByVal i医療請求データリスト As List(Of TelmeVik.cデータ_医療_保険請求), ByRef pdList As List(Of c印刷_Cell), ByRef pdListOfList As List(Of List(Of c印刷_Cell)))

        ' 206 slots (0..205) indexed by key 3: the two-digit insurer prefix (0..99), plus 100 for
        ' the work-related cases below, so the largest index reached is 199. There is one table
        ' per 本人_家族 category.
        Dim i医療請求様式データ_表700_集計(205) As 医療請求様式データ
        Dim i医療請求様式データ_表100_集計(205) As 医療請求様式データ
        Dim i医療請求様式データ_150_集計(205) As 医療請求様式データ
        Dim i医療請求様式データ_200_集計(205) As 医療請求様式データ
        Dim i医療請求様式データ_柱(205) As 医療請求様式データ


        ' Every slot gets an instance so that add and clear can later be called on any index
        ' without a null check.
        For i As Integer = 0 To i医療請求様式データ_表700_集計.Length - 1
            i医療請求様式データ_表700_集計(i) = New 医療請求様式データ
            i医療請求様式データ_表100_集計(i) = New 医療請求様式データ
            i医療請求様式データ_150_集計(i) = New 医療請求様式データ
            i医療請求様式データ_200_集計(i) = New 医療請求様式データ
            i医療請求様式データ_柱(i) = New 医療請求様式データ
        Next


        ' 111 slots (0..110). 合計_医保 and ジョイント are indexed by the first two digits of a 公費負担者番号,
        ' while 合計_公費 is filled sequentially through 表100Index, two entries per record.
        Dim i医療請求様式データ_合計_医保(110) As 医療請求様式データ
        Dim i医療請求様式データ_ジョイント(110) As 医療請求様式データ
        Dim i医療請求様式データ_合計_公費(110) As 医療請求様式データ


        For i As Integer = 0 To VB.UBound(i医療請求様式データ_合計_医保)
            i医療請求様式データ_合計_医保(i) = New 医療請求様式データ
            i医療請求様式データ_ジョイント(i) = New 医療請求様式データ
            i医療請求様式データ_合計_公費(i) = New 医療請求様式データ
        Next

        ' Cell (smaller key, larger key) lists the 表100Index at which a pair of differing
        ' public-expense entries starts in 合計_公費.
        Dim i合計_保険用ジョイントパターン(,) As List(Of Integer)

        ReDim i合計_保険用ジョイントパターン(110, 110)


        ' UBound without a rank argument gives the first dimension's bound; it serves both loops
        ' only because both dimensions are 110.
        For i As Integer = 0 To VB.UBound(i合計_保険用ジョイントパターン)
            For j As Integer = 0 To VB.UBound(i合計_保険用ジョイントパターン)
                i合計_保険用ジョイントパターン(i, j) = New List(Of Integer)
            Next
        Next

        ' Next free slot in 合計_公費; it is reset to 0 for each month.
        Dim i医療請求様式データ_表100Index As Integer = 0
        ' The initial blank instance is never printed, because the flush test below also needs
        ' i開始Flg to be nonzero.
        Dim i前回読込み請求情報 As New cデータ_医療_保険請求
        '医療請求
        社保_リアルな請求金額 = 0
        ' Counts the records processed so far; nonzero means a previous record exists, and it
        ' equals Count on the last record.
        Dim i開始Flg As Integer = 0

        pdList = New List(Of c印刷_Cell)


        '改ページで使うデータを準備する
        For Each i医療請求情報 In i医療請求データリスト

            ' The flush runs before the current record is accumulated, so the aggregates hold only
            ' the previous month, and the previous record supplies the header data.
            If i開始Flg <> 0 AndAlso i前回読込み請求情報.出力対象年月 <> i医療請求情報.出力対象年月 Then

                Me.Print様式第一_P1_Header(i前回読込み請求情報, pdList)

                Call Print様式第一_P1_Detail(i前回読込み請求情報, pdList, _
                                             i医療請求様式データ_表700_集計, i医療請求様式データ_表100_集計, i医療請求様式データ_150_集計, i医療請求様式データ_200_集計, _
                                             i医療請求様式データ_柱)

                Me.Print様式第一_P1_Footer(i前回読込み請求情報, pdList)

                pdListOfList.Add(pdList)

                pageカウント += 1

                pdList = New List(Of c印刷_Cell)


                Call Print様式第一_P2_Header(i前回読込み請求情報, pdList)
                ' Combines the five category tables through get合計_医保 and passes the result to the
                ' page-2 detail alongside the totals.
                Dim i柱計 As 医療請求様式データ = 医療請求様式データ.get合計_医保(i医療請求様式データ_表700_集計, _
                                                                              i医療請求様式データ_表100_集計, _
                                                                              i医療請求様式データ_150_集計, _
                                                                              i医療請求様式データ_200_集計, _
                                                                              i医療請求様式データ_柱)

                Call Print様式第一_P2_Detail(i前回読込み請求情報, pdList, _
                                             i医療請求様式データ_合計_医保, i医療請求様式データ_合計_公費, i医療請求様式データ_ジョイント, i柱計, i合計_保険用ジョイントパターン)

                Call Print様式第一_P2_Footer(i前回読込み請求情報, pdList)

                '--------------------------------------------------------------
                pdListOfList.Add(pdList)
                pageカウント += 1

                'データ初期化
                For i As Integer = 0 To VB.UBound(i医療請求様式データ_表700_集計)
                    i医療請求様式データ_表700_集計(i).clear()
                    i医療請求様式データ_表100_集計(i).clear()
                    i医療請求様式データ_150_集計(i).clear()
                    i医療請求様式データ_200_集計(i).clear()
                    i医療請求様式データ_柱(i).clear()
                Next

                For i As Integer = 0 To VB.UBound(i医療請求様式データ_合計_医保)
                    i医療請求様式データ_合計_医保(i).clear()
                    i医療請求様式データ_合計_公費(i).clear()
                    i医療請求様式データ_ジョイント(i).clear()
                Next

                ' Pattern lists are replaced rather than cleared, which drops the previous month's
                ' index entries.
                For i As Integer = 0 To VB.UBound(i合計_保険用ジョイントパターン)
                    For j As Integer = 0 To VB.UBound(i合計_保険用ジョイントパターン)
                        i合計_保険用ジョイントパターン(i, j) = New List(Of Integer)
                    Next
                Next

                i医療請求様式データ_表100Index = 0
                pdList = New List(Of c印刷_Cell)

                社保_リアルな請求金額 = 0

            End If

            'ジョイントキーを保存しておく
            Dim i合計_保険用ジョイントキー1 As Integer = 0
            Dim i合計_保険用ジョイントキー2 As Integer = 0
            Dim i合計_保険用ジョイントキー3 As Integer = 0



            ' InStr looks for 保険種類 inside "社保"; a result of 0 sends the record down the
            ' public-expense-only path, while "社保" takes the Else branch.
            If 0 = VB.InStr("社保", i医療請求情報.保険種類) Then
                If i医療請求情報.公費負担者番号(1) <> "" Then
                    '公費が二つあるなら
                    i合計_保険用ジョイントキー1 = fc.ToInt(VB.Mid(i医療請求情報.公費負担者番号(0), 1, 2), False)
                    i合計_保険用ジョイントキー2 = fc.ToInt(VB.Mid(i医療請求情報.公費負担者番号(1), 1, 2), False)


                    ' With the same two-digit code, both amounts go into one ジョイント row and the
                    ' real amount is their plain sum.
                    If (i合計_保険用ジョイントキー1 = i合計_保険用ジョイントキー2) Then
                        '合計表には保険をマージしない
                        社保_リアルな請求金額 += i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２


                        i医療請求様式データ_ジョイント(i合計_保険用ジョイントキー1).add公費(i医療請求情報.実日数_公費１ + i医療請求情報.実日数_公費２, i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２, i医療請求情報.負担金額_公費１ + i医療請求情報.負担金額_公費２)
                    Else

                        '合計表は二つに分けて記載する

                        社保_リアルな請求金額 += i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２ - i医療請求情報.金額_重複分のみ_公費
                        ' The pattern is stored at (smaller, larger) so a pair lands in one list
                        ' in either order, and the smaller key's entry is written first. For keys
                        ' 12 and 10, pattern(10,12) gets index n, slot n holds 公費２, slot n+1 holds
                        ' 公費１, and the index ends at n+2.
                        If i合計_保険用ジョイントキー1 > i合計_保険用ジョイントキー2 Then
                            i合計_保険用ジョイントパターン(i合計_保険用ジョイントキー2, i合計_保険用ジョイントキー1).Add(i医療請求様式データ_表100Index)
                            i医療請求様式データ_合計_公費(i医療請求様式データ_表100Index).add公費(i医療請求情報.実日数_公費２, i医療請求情報.請求金額_公費２, i医療請求情報.負担金額_公費２)
                            i医療請求様式データ_表100Index += 1
                            i医療請求様式データ_合計_公費(i医療請求様式データ_表100Index).add公費(i医療請求情報.実日数_公費１, i医療請求情報.請求金額_公費１, i医療請求情報.負担金額_公費１)
                            i医療請求様式データ_表100Index += 1
                        Else
                            i合計_保険用ジョイントパターン(i合計_保険用ジョイントキー1, i合計_保険用ジョイントキー2).Add(i医療請求様式データ_表100Index)
                            i医療請求様式データ_合計_公費(i医療請求様式データ_表100Index).add公費(i医療請求情報.実日数_公費１, i医療請求情報.請求金額_公費１, i医療請求情報.負担金額_公費１)
                            i医療請求様式データ_表100Index += 1
                            i医療請求様式データ_合計_公費(i医療請求様式データ_表100Index).add公費(i医療請求情報.実日数_公費２, i医療請求情報.請求金額_公費２, i医療請求情報.負担金額_公費２)
                            i医療請求様式データ_表100Index += 1
                        End If

                    End If

                ElseIf i医療請求情報.公費負担者番号(0) <> "" Then
                    '公費が一つしかないなら
                    i合計_保険用ジョイントキー1 = fc.ToInt(VB.Mid(i医療請求情報.公費負担者番号(0), 1, 2), False)
                    ' A single public expense goes straight into the ジョイント row for its code.
                    i医療請求様式データ_ジョイント(i合計_保険用ジョイントキー1).add公費(i医療請求情報.実日数_公費１, i医療請求情報.請求金額_公費１, i医療請求情報.負担金額_公費１)
                    社保_リアルな請求金額 += i医療請求情報.請求金額_公費１

                Else
                    '公費がないなら
                End If

            Else
                ' Key 3 is the first two characters of 保険者番号; Substring throws if the number is
                ' shorter than two characters.
                i合計_保険用ジョイントキー3 = fc.ToInt(i医療請求情報.保険者番号.Substring(0, 2), False)
                Select Case i合計_保険用ジョイントキー3


                    ' Adding 100 gives work-related claims their own slot: "02" with "1.職上"
                    ' becomes 102, and "31" with "2.下３" becomes 131.
                    Case 2 '　健保組合
                        If i医療請求情報.職務上の理由 = "1.職上" Then
                            i合計_保険用ジョイントキー3 += 100
                        End If

                    Case 31, 32, 33, 34 '国家公務員、地方公務員、警察医療、私学事業団
                        If i医療請求情報.職務上の理由 = "2.下３" Then
                            i合計_保険用ジョイントキー3 += 100
                        End If

                End Select
                ' Without public expense, only the insurance amount counts toward the real amount.
                If "" = i医療請求情報.公費負担者番号(0) Then


                    社保_リアルな請求金額 += i医療請求情報.請求金額_保険





                Else
                    ' With public expense, key 3 is forced to 0, so this record's insurance
                    ' amounts in the category tables go to slot 0 whatever the insurer prefix.
                    i合計_保険用ジョイントキー3 = 0

                    '保険が二つあるなら
                    i合計_保険用ジョイントキー1 = fc.ToInt(VB.Mid(i医療請求情報.公費負担者番号(0), 1, 2), False)
                    If i医療請求情報.公費負担者番号(1) <> "" Then
                        '公費が二つあるなら
                        i合計_保険用ジョイントキー2 = fc.ToInt(VB.Mid(i医療請求情報.公費負担者番号(1), 1, 2), False)
                        If (i合計_保険用ジョイントキー1 = i合計_保険用ジョイントキー2) Then
                            '合計表には保険をマージしない
                            i医療請求様式データ_合計_医保(i合計_保険用ジョイントキー1).add公費(i医療請求情報.実日数_公費１ + i医療請求情報.実日数_公費２, i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２, i医療請求情報.負担金額_公費１ + i医療請求情報.負担金額_公費２)
                            社保_リアルな請求金額 += i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２
                        Else
                            '合計表は二つに分けて記載する
                            i医療請求様式データ_合計_医保(i合計_保険用ジョイントキー1).add公費(i医療請求情報.実日数_公費１, i医療請求情報.請求金額_公費１, i医療請求情報.負担金額_公費１)
                            i医療請求様式データ_合計_医保(i合計_保険用ジョイントキー2).add公費(i医療請求情報.実日数_公費２, i医療請求情報.請求金額_公費２, i医療請求情報.負担金額_公費２)

                            ' The larger of the insurance amount and the net public amount is
                            ' added. For example, with insurance 9000 and public 5000 + 3000 −
                            ' 1000 = 7000, the code adds 9000.
                            If i医療請求情報.請求金額_保険 > i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２ - i医療請求情報.金額_重複分のみ_公費 Then
                                社保_リアルな請求金額 += i医療請求情報.請求金額_保険
                            Else
                                社保_リアルな請求金額 += i医療請求情報.請求金額_公費１ + i医療請求情報.請求金額_公費２ - i医療請求情報.金額_重複分のみ_公費

                            End If

                        End If

                    Else
                        ' The same larger-of rule applies to a single public expense.
                        If i医療請求情報.請求金額_保険 > i医療請求情報.請求金額_公費１ Then

                            社保_リアルな請求金額 += i医療請求情報.請求金額_保険
                        Else

                            社保_リアルな請求金額 += i医療請求情報.請求金額_公費１
                        End If
                        i医療請求様式データ_合計_医保(i合計_保険用ジョイントキー1).add公費(i医療請求情報.実日数_公費１, i医療請求情報.請求金額_公費１, i医療請求情報.負担金額_公費１)
                    End If


                End If

                ' Values other than the five listed update no category table, though their real
                ' amount and totals above are already counted.
                Select Case i医療請求情報.本人_家族

                    Case "高齢"
                        i医療請求様式データ_表700_集計(i合計_保険用ジョイントキー3).add(i医療請求情報.実日数_保険, i医療請求情報.請求金額_保険, i医療請求情報.様式記載用_負担額)

                    Case "高齢７"
                        i医療請求様式データ_表100_集計(i合計_保険用ジョイントキー3).add(i医療請求情報.実日数_保険, i医療請求情報.請求金額_保険, i医療請求情報.様式記載用_負担額)

                    Case "本人"
                        i医療請求様式データ_150_集計(i合計_保険用ジョイントキー3).add(i医療請求情報.実日数_保険, i医療請求情報.請求金額_保険, i医療請求情報.様式記載用_負担額)

                    Case "家族"
                        i医療請求様式データ_200_集計(i合計_保険用ジョイントキー3).add(i医療請求情報.実日数_保険, i医療請求情報.請求金額_保険, i医療請求情報.様式記載用_負担額)

                    Case "６歳"
                        i医療請求様式データ_柱(i合計_保険用ジョイントキー3).add(i医療請求情報.実日数_保険, i医療請求情報.請求金額_保険, i医療請求情報.様式記載用_負担額)

                End Select
            End If

            ' The count is taken after accumulation, so the last-record check below sees this
            ' record included.
            i開始Flg += 1

            ' On the last record the current month's pages are emitted from the current record,
            ' since no later month change will trigger the flush.
            If i開始Flg = i医療請求データリスト.Count Then

                pdList = New List(Of c印刷_Cell)

                Me.Print様式第一_P1_Header(i医療請求情報, pdList)

                '訪問看護療養費請求書の明細データを追加する
                Call Print様式第一_P1_Detail(i医療請求情報, pdList, _
                                             i医療請求様式データ_表700_集計, i医療請求様式データ_表100_集計, i医療請求様式データ_150_集計, i医療請求様式データ_200_集計, _
                                             i医療請求様式データ_柱)

                '訪問看護療養費請求書のフッターを追加する***********************************************************************
                Me.Print様式第一_P1_Footer(i医療請求情報, pdList)

                pdListOfList.Add(pdList)

                pageカウント += 1

                pdList = New List(Of c印刷_Cell)

                Call Print様式第一_P2_Header(i医療請求情報, pdList)
                Dim i柱計_医保 As 医療請求様式データ = 医療請求様式データ.get合計_医保(i医療請求様式データ_表700_集計, _
                                                                                         i医療請求様式データ_表100_集計, _
                                                                                         i医療請求様式データ_150_集計, _
                                                                                         i医療請求様式データ_200_集計, _
                                                                                         i医療請求様式データ_柱)

                Call Print様式第一_P2_Detail(i医療請求情報, pdList, _
                                             i医療請求様式データ_合計_医保, i医療請求様式データ_合計_公費, i医療請求様式データ_ジョイント, i柱計_医保, i合計_保険用ジョイントパターン)

                Call Print様式第一_P2_Footer(i医療請求情報, pdList)

                pdListOfList.Add(pdList)

                pageカウント += 1

                社保_リアルな請求金額 = 0
            End If
            ' This is updated after any flush, so the next iteration compares against this
            ' record's month.
            i前回読込み請求情報 = i医療請求情報
        Next
    End Sub

    ''' <summary>
    ''' The parameter is a single record despite its name; only its month, station codes, address,
    ''' names and TEL are read.
    ''' </summary>
    Private Sub Print様式第一_P1_Header(ByVal i医療請求データリスト As TelmeVik.cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))
        Dim p現行データ As New c印刷_Cell

        'まず最初に上端、左端、幅、高さ、枠の太さを決める
        p現行データ = New c印刷_Cell(pdList)

        ' The outer frame cell spans the A4 portrait area with a bold border.
        With p現行データ
            .top = mA4_上端_top
            .left = mA4_左端_left
            .width = mA4_たて_width
            .height = mA4_たて_height
            .NoFrame = False   'なにもしなくても構わない
            .FrameBold = 8 'なにもしなくても構わない

        End With

        '請求年月 を追加する***********************************************************************
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

        With p現行データ
            .top = mA4_上端_top + 20
            .left = mA4_左端_left
            .width = 80
            .height = 40
            .NoFrame = True
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' The integer 出力対象年月 is turned into the first day of that month and formatted as a
            ' Japanese-era year-month followed by "分".
            .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i医療請求データリスト.出力対象年月), False) & "分"

        End With

        Dim ci01_哺育者_住所_届出年月日 As c印刷_Cell

        ' This keeps the month cell as an anchor; the station-code label is later copied below it
        ' after the title and vertical label have moved the cursor away.
        ci01_哺育者_住所_届出年月日 = p現行データ
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With p現行データ
            .width = 780
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

            .Text1 = "訪問看護療養費請求書"

        End With

        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.右)

        ' The vertical form name sits at left = page width, one character per line.
        With p現行データ
            .top = mA4_上端_top
            .left = mA4_たて_width
            .width = 60
            .height = 180
            .NoFrame = True
            .FontSet(11, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Text1 = "様" & vbNewLine & _
                    "式" & vbNewLine & _
                    "第" & vbNewLine & _
                    "一"


        End With

        '項番10 訪問看護ステーション コード を追加する***********************************************************************
        p現行データ = ci01_哺育者_住所_届出年月日.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With p現行データ
            .left = mA4_左端_left + 1000
            .width = 360
            .height = 60
            .FontSet(8, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Text1 = "ステーションコード"
        End With

        '事業者指定番号 を追加する***********************************************************************
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With p現行データ
            .width = 600
            .height = 30
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

            ' Prints "都道府県番号 - ステーションコード", underlined.
            .Text1 = i医療請求データリスト.都道府県番号 & " - " & i医療請求データリスト.訪問看護ステーションコード
            .WithUnderLine = 4

        End With


        '請求先名称 を追加する***********************************************************************
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

        With p現行データ
            .left = mA4_左端_left
            .width = 400
            .height = 40
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .Text1 = "            別　記  殿"

        End With

        '訪問看護ステーションの所在地・名称 を追加する***********************************************************************

        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With p現行データ
            .left = mA4_左端_left + 750
            .width = 270
            .height = 90
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .FontSet(7, "ＭＳ ゴシック", False)
            .Text1 = "訪問看護ステーション    "
            .Text2 = "の所在地および名称      "

        End With

        '居所地・氏名 を追加する***********************************************************************
        Dim i事業所名称_混み As String = i医療請求データリスト.訪問看護ステーションの住所地_都道府県 & i医療請求データリスト.訪問看護ステーションの住所地_市区町村 & i医療請求データリスト.訪問看護ステーションの住所地
        ' Holds at most two address lines; i行数 says how many are printed.
        Dim i分割後配列(1) As String
        Dim i行数 As Integer = 2

        If "" <> i医療請求データリスト.訪問看護ステーションの住所地2 Then
            '２行目に住所地2が入っているとき
            '１行目＝都道府県市区町村＋住所地1
            '２行目＝住所地2
            i分割後配列(0) = VB.Mid(i事業所名称_混み, 1, Me.一行あたりの文字数_ステーション住所)
            i分割後配列(1) = VB.Mid(i医療請求データリスト.訪問看護ステーションの住所地2, 1, Me.一行あたりの文字数_ステーション住所)
        Else
            '住所地2がないなら

            If fc.s文字関係.LenB(i事業所名称_混み) > Me.一行あたりの文字数_ステーション住所 * 2 Then
                i分割後配列(0) = m印刷処理.MakeSentence(i事業所名称_混み, Me.一行あたりの文字数_ステーション住所, vbCrLf, False)(1)
                i分割後配列(1) = m印刷処理.MakeSentence(i事業所名称_混み, Me.一行あたりの文字数_ステーション住所, vbCrLf, False)(2)
            Else
                i行数 = 1
                i分割後配列(0) = i事業所名称_混み
            End If
        End If

        ' The address lines start to the right of the address label.
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.右)


        Dim i行カウンタ As Integer
        For i行カウンタ = 0 To i行数 - 1
            With p現行データ
                .FontSet(6, "ＭＳ ゴシック", False)
                .Text1 = i分割後配列(i行カウンタ)
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 700  'たぶんいらないかもしれない
                .height = 30  'たぶんいらないかもしれない
                .BackColor = Color.White


                .NoFrame = True

            End With

            ' Each pass writes one line and then copies downward; after the loop the current cell
            ' is the unwritten one below the last address line, which the next block fills.
            p現行データ = p現行データ.CellCopy(p現行データ, pdList, en.印刷セル_コピー方向.下, 1)

        Next

        '法人名　事業所名称　連絡先 を追加する***********************************************************************
        With p現行データ
            .width = 800
            .height = 60
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .FontSet(6, "ＭＳ ゴシック", False)
            ' Company and station names are each cut by midByte to 64.
            .Text1 = PropLog.midByte(i医療請求データリスト.法人名, 64)

            .Text2 = PropLog.midByte(i医療請求データリスト.訪問看護ステーションの名称, 64)

            ' The TEL line is blank when no number exists, so a bare "TEL " never prints.
            If "" <> i医療請求データリスト.訪問看護ステーションのTEL Then
                .Text3 = "TEL " & i医療請求データリスト.訪問看護ステーションのTEL
            Else
                .Text3 = ""
            End If


            .BackColor = Color.White

        End With

        '事業者氏名
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p現行データ
            .left = mA4_左端_left + 750
            .width = 700

            .height = 40
            .FontSet(7, "ＭＳ ゴシック", False)
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            ' The label and the operator name together are cut to 58.
            .Text1 = PropLog.midByte("指定訪問看護事業者氏名  " & i医療請求データリスト.事業者氏名, 58)

        End With

        '印を追加する***********************************************************************
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With p現行データ
            .width = 200

            .Text1 = "印"
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With

        ' Same position as the seal cell, then moved to 40 units from the left for the request
        ' sentence.
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.同位置)


        With p現行データ
            .left = mA4_左端_left + 40
            .width = 350
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Text1 = "下記のとおり請求します。"

        End With

        '年月日　欄を追加する。***********************************************************************
        p現行データ = p現行データ.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p現行データ
            .width = 300
            ' Prints today's date in Japanese-era format, and the cell is tagged "当日".
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日(), False)
            .Tag = "当日"
        End With


    End Sub



End Class
