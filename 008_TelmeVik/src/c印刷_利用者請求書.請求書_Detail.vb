' Lays out the detail section of a user invoice or receipt as a list of print cells. The one
' routine walks a fixed number of rows per page, starting at a given row index. For each row it
' adds a name cell below the previous row's name cell, an optional note pair, a separator rule,
' and a chain of column cells, each copied to the right of the one before. Column text depends on
' whether the row is a group header, a detail line or a total line. The caller passes the previous
' section's bottom in endOfTop and gets this section's bottom back in it.
Option Strict Off
Option Explicit On

Imports FcReports

Imports VB = Microsoft.VisualBasic

Partial Public Class c印刷_利用者請求書


    ''' <summary>
    ''' Shared, so one value serves every instance; it is read at print time to decide whether the
    ''' medical-nursing header and detail rows show the insurance claim column text.
    ''' </summary>
    Public Shared Is印刷_医療保険請求額 As Boolean

    ''' <summary>
    ''' Appends cells to pdList and never removes any. seikyusyoData supplies the rows, printWidth
    ''' is the right edge that the rule and the last column stretch to, and endOfTop is both the
    ''' input anchor and the output bottom.
    ''' </summary>
    Private Sub print_請求書または領収書_Detail(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), _
                           ByVal seikyusyoData As cデータ_請求_利用者請求書, _
                           ByVal printWidth As Integer, _
                           ByVal i印刷開始_行インデックス As Integer, _
                           ByRef endOfTop As Integer)
        '***************************************************************
        ' 結合ライン印刷
        '***************************************************************
        Dim iRow As Integer
        Dim lColor As Integer
        Dim aList(0) As String
        Dim pd00 As c印刷_Cell
        Dim posTop, rowH, fSize, posLeft As Integer
        Dim w0, w1, w2, subColumnW1, subColumnW2, subColumnW3 As Integer
        Dim data As cデータ_請求_利用者請求書.c請求_1行分_データ
        Dim i_row_tmp As Integer
        Dim s課金単位 As String
        Dim 課金単位 As String

        '行間
        lColor = RGB(212, 212, 212)

        'テキスト開始位置_左
        posLeft = 10
        ' Leaves a 30-unit gap below whatever the caller printed last.
        posTop = endOfTop + 30

        '１行の高さ
        rowH = 61

        '列の幅(px)
        w0 = 490
        ' The unit and count columns are narrow; the three amount columns share one width, and the
        ' user-burden column takes whatever remains up to printWidth.
        w1 = 120
        w2 = 120
        subColumnW1 = 220 'XXX単位
        subColumnW2 = 220 '\X,XXX単価
        subColumnW3 = 220 '保険請求額
        'テキストボックスのデフォルト値設定
        Const fontName As String = "ＭＳ ゴシック"

        ' Zero-height anchor cell that the first row's name cell is copied downward from; it
        ' carries the left offset of 40 and the name-column width.
        pd00 = New c印刷_Cell
        pdList.Add(pd00)
        With pd00
            .FontName = fontName
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = posLeft + 30
            .top = posTop
            .width = w0
            .height = 0

        End With
        ' headerPd always holds the previous row's name cell, so each new row is positioned
        ' relative to it.
        Dim headerPd As c印刷_Cell
        headerPd = pd00

        ' Row text uses size 11, while the anchor and the rule cells use 9.
        fSize = 11
        '壱行目以降の処理(上から次への移動)
        For i_row_tmp = 0 To mページ内行数 - 1
            ' iRow runs from the start index over exactly mページ内行数 rows, whatever the list length.
            iRow = i印刷開始_行インデックス + i_row_tmp

            data = Nothing
            '明細行がない場合は非表示行を作る
            If seikyusyoData.行ごとの請求データ_リスト.Count <= iRow Then
                ' An index past the end of the list gets a fresh empty row object, so a short last
                ' page still produces the same number of row slots.
                data = New cデータ_請求_利用者請求書.c請求_1行分_データ()
            Else
                data = seikyusyoData.行ごとの請求データ_リスト.Item(iRow)
            End If

            'サービス内容/種類
            pd00 = pd00.CellCopy(headerPd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd00
                .FontName = fontName
                .Fontsize = fSize

                ' Header rows print a fixed caption; every other kind falls through to the
                ' service-name handling in the Else branch.
                If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                    .Text1 = "サービス内容／種類"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                        OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                        OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス _
                        OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_医療訪問看護サービス Then

                    .Text1 = "サービス内容／種類"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = w0
                Else
                    .Fontsize = fSize
                    ' Detail names use the proportional font; the column cells below set the
                    ' fixed-pitch font explicitly.
                    .FontName = "ＭＳ Ｐゴシック"
                    aList = Split(data.サービス名称, vbCr)
                    ' Forces exactly two elements, so aList(1) can be read below even when the
                    ' name has no vbCr; any third or later line is dropped.
                    ReDim Preserve aList(1)

                    ' For example, "基本療養費_精神" loses its marker to become "基本療養費", then gets the
                    ' prefix to become "精神科基本療養費".
                    If InStr(aList(0), "_精神") > 0 Then
                        aList(0) = Replace(aList(0), "_精神", "")
                        aList(0) = "精神科" & aList(0)
                    End If

                    ' Runs after the prefix step, so names that already had a shorter form also
                    ' end up with "精神科基本療養費".
                    aList(0) = Replace(aList(0), "精神基本療養費", "精神科基本療養費")

                    If aList(0) = "精神科複数名訪問看護加算保健福祉士" Then
                        aList(0) = "精神科複数名訪問看護加算_精神保健福祉士"
                    End If

                    If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                        ' Only medical-nursing detail names are shortened; the "_３人以上" variants
                        ' get the tighter abbreviations.
                        If InStr(aList(0), "精神科基本療養費") > 0 Then
                            If InStr(aList(0), "_３人以上") > 0 Then
                                aList(0) = Replace(aList(0), "精神科基本療養費", "精神科基本")
                                aList(0) = Replace(aList(0), "准看護師", "准看")
                                aList(0) = Replace(aList(0), "看護師等", "看護師")
                            End If
                            aList(0) = Replace(aList(0), "作業療法士", "療法士")
                        End If


                    End If

                    .Text1 = aList(0)
                    If data.見出し明細情報区分 <> en.利用者請求書_見出し明細情報区分.見出し_ヘッダ Then
                        ' Long names shrink the font by size: a LenB above 22 gives 10, and above
                        ' 26 gives 8. Header rows keep size 11.
                        If fc.s文字関係.LenB(.Text1) > 22 Then
                            .Fontsize = fSize - 1
                            If fc.s文字関係.LenB(.Text1) > 26 Then
                                .Fontsize = 8
                            End If
                        End If
                    End If
                    ' When a note exists, the name and the note are drawn in separate cells
                    ' further down. The single space keeps headerPd.Text1 non-empty, so the amount
                    ' columns are still produced for this row.
                    If data.補足情報 <> "" Then
                        .Text1 = " "
                        .Text2 = ""
                    End If

                    '合計行の場合のみ、【】を追加
                    If data.明細または合計 = en.利用者請求書_行区分.合計行 Then
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                            ' A medical-nursing total is one line with the bracketed service name
                            ' and the claim formatted with thousands separators, for example
                            ' "【name】  合計金額 \12,345".
                            .Text1 = "【" & data.サービス名称 & "】  " & "合計金額" & " \" & Format(data.医療_請求額, "#,##0")
                            ' The public-expense amount is appended when either of the two
                            ' indicator fields is positive.
                            If data.医療_公費有無確認用_公費請求額１ > 0 OrElse data.医療_公費有無確認用_公費給付率２ > 0 Then
                                .Text1 &= " (公費負担金額 \" & Format(data.医療_公費請求額, "#,##0") & ")"
                            End If

                        Else
                            ' Other totals wrap whatever Text1 already holds, which may be the
                            ' shortened name.
                            .Text1 = "【" & .Text1 & "】"
                        End If
                    Else
                        ' The second vbCr-separated line of the name becomes an indented
                        ' parenthesised sub-line on non-total rows.
                        If aList(1) <> "" Then

                            .Text2 = Space(2) & "(" & aList(1) & ")"
                        End If
                    End If


                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                End If

                .NoFrame = True
                .height = rowH
            End With
            ' Advances the anchor, so the next row is copied below this one.
            headerPd = pd00

            '補足があれば印刷
            If data.補足情報 <> "" Then
                ' Two overlay cells at the name cell's position carry the name and the note,
                ' stacked inside the 61-unit row.
                pd00 = headerPd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pd00
                    ' The name is raised 10 units above the row top.
                    .top = .top - 10
                    .Fontsize = 8
                    .NoFrame = True
                    .Text1 = aList(0)


                End With
                pd00 = pd00.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pd00
                    ' Offset from the raised cell, so the note sits 18 units below the original
                    ' row top.
                    .top = .top + 28
                    ' The note is cut by Mid_半角文字数指定 with a limit of 38 and wrapped in
                    ' parentheses.
                    .Text1 = Space(2) & "(" & fc.s文字関係.Mid_半角文字数指定(data.補足情報, 38, True) & ")"
                End With

            End If

            ' For a header whose name contains "保険外", an empty right-aligned cell is placed 400
            ' units to the right, spanning to printWidth.
            If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_ヘッダ Then
                If InStr(data.サービス名称, "保険外") > 0 Then
                    pd00 = headerPd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                    With pd00
                        .left = .left + 400
                        .width = printWidth - .left
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .FontName = fontName
                        .Fontsize = fSize
                        .Text1 = ""
                    End With
                End If
            End If
            '単位数～上行
            pd00 = headerPd

            ' Every row whose class is not なし gets a horizontal rule.
            If (data.見出し明細情報区分 <> en.利用者請求書_見出し明細情報区分.なし) Then
                pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pd00
                    .FontName = fontName
                    .Fontsize = 9
                    .AttrLine = True
                    .FrameBold = 1
                    .NoFrame = False
                    ' The −10 and +10 cancel, so the zero-height framed cell lies on the row's
                    ' bottom edge (top + 61).
                    .top = .top + .height - 10 + 10
                    .height = 0
                    .width = printWidth - .left
                End With
                pd00 = headerPd
            End If
            '単位数
            If headerPd.Text1 <> "" Then

                ' Columns are produced only when the name cell has text, and never for 見出し_ヘッダ
                ' rows; a row whose name came out empty gets no columns.
                If data.見出し明細情報区分 <> en.利用者請求書_見出し明細情報区分.見出し_ヘッダ Then

                    ' Each column is copied to the right of the previous cell, so the column order
                    ' here is the print order.
                    pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.右, 1)
                    With pd00
                        .Fontsize = fSize
                        .FontName = fontName
                        .width = w1
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "単位 "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                                Or data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 Then

                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                            .Text1 = "課金時間  "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then
                            If data.明細または合計 <> en.利用者請求書_行区分.合計行 Then

                                ' "#,###" prints nothing for 0, so zero units show blank. Names
                                ' containing "減算" use "#,##0", so a zero there still prints "0".
                                If 0 < InStr(data.サービス名称, "減算") Then
                                    .Text1 = Format(data.単位, "#,##0") & " "
                                Else
                                    .Text1 = Format(data.単位, "#,###") & " "
                                End If

                                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                            End If

                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then
                            ' Billed minutes are split into hours and minutes, for example 90
                            ' gives h=1, m=30 and " 1時間30分". Hours are right-aligned in two
                            ' characters.
                            Dim h As Integer = CInt(Fix(data.保険外サービス用_課金時間 / 60))
                            Dim m As Integer = data.保険外サービス用_課金時間 Mod 60
                            s課金単位 = Right(" " & h, 2) & "時間" & Format(m, "00") & "分"

                            If data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一回単位 _
                                    OrElse data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一日単位 _
                                    OrElse data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一月単位 Then
                                ' Per-visit, per-day and per-month billing has no meaningful
                                ' duration, so a dash placeholder replaces it.
                                s課金単位 = "-----" & "    "
                            End If
                            .Text1 = s課金単位 & "    "
                            ' The smaller font 7 fits the longer duration text into the 120-wide
                            ' column.
                            .Fontsize = 7
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        End If

                    End With

                    pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.右, 1)
                    '回数
                    With pd00
                        .Fontsize = fSize

                        .width = w2
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                            .Text1 = "回数 "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_医療訪問看護サービス Then
                            .Text1 = "日数 "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        Else
                            If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                                data.サービス名称 = data.サービス名称
                                '明細
                            ElseIf data.明細または合計 <> en.利用者請求書_行区分.合計行 Then
                                ' A count prints only when it is positive and the row does not
                                ' suppress counts; total rows never get one.
                                If data.Is回数を印刷しない = False AndAlso data.回数 > 0 Then

                                    ' The suffix follows the row's billing-unit field, for any
                                    ' detail class that reaches here. Per-day medical rows whose
                                    ' name contains "延長時間" count hours instead of days.
                                    If data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一日単位 Then
                                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス AndAlso 0 < InStr(data.サービス名称, "延長時間") Then
                                            .Text1 = Format(data.回数, "#,###") & "時間"
                                        Else
                                            .Text1 = Format(data.回数, "#,###") & "日 "
                                        End If
                                    ElseIf data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一月単位 Then
                                        .Text1 = Format(data.回数, "#,###") & "月 "
                                    Else
                                        .Text1 = Format(data.回数, "#,###") & "回 "
                                    End If

                                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                                End If
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        End If
                    End With
                    pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.右, 1)
                    'XXX単位
                    With pd00
                        .width = subColumnW1
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "請求単位数"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 Then
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then
                            ' Care-service billed units use "##,##0". On total rows a negative sum
                            ' is shown as "0 " instead, for example −150 prints "0 ".
                            .Text1 = Format(data.請求単位数, "##,##0") & " "
                            If data.明細または合計 = en.利用者請求書_行区分.合計行 Then
                                If data.請求単位数 < 0 Then
                                    .Text1 = "0 "

                                End If
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        End If
                    End With

                    pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.右, 1)
                    '\X,XXX単価
                    With pd00
                        .width = subColumnW2
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "単位数単価"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                            .Text1 = "単価    "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_医療訪問看護サービス Then
                            .Text1 = "単価　　　"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        Else

                            ' Total rows print the unit price with two decimals, for example 10.72
                            ' gives "\10.72 ", except medical-nursing totals, which stay blank. A
                            ' zero price prints nothing.
                            If data.明細または合計 = en.利用者請求書_行区分.合計行 Then
                                If data.単位数単価 <> 0 Then
                                    If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                                        .Text1 = ""
                                    Else
                                        .Text1 = "\" & Format(data.単位数単価, "##.00") & Space(1)

                                    End If
                                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                                End If
                            ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then

                            ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then
                                ' 付帯サービス rows show a whole-yen price with four trailing spaces.
                                If data.単位数単価 <> 0 Then
                                    .Text1 = "\" & Format(data.単位数単価, "###,###") & Space(3) & Space(1)
                                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                                End If

                            ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                                課金単位 = "／時間"
                                ' The suffix defaults to per hour and is then narrowed by billing
                                ' unit. A step of 1–59 minutes gives "／N分"; other step values keep
                                ' "／時間".
                                If True = data.Is回数を印刷しない Then
                                    課金単位 = "／--　"
                                ElseIf data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一回単位 Then
                                    課金単位 = "／回　"
                                ElseIf data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一日単位 Then
                                    If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス AndAlso 0 < InStr(data.サービス名称, "延長時間") Then
                                        課金単位 = "／時間"
                                    Else
                                        課金単位 = "／日　"
                                    End If

                                ElseIf data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一月単位 Then
                                    課金単位 = "／月　"
                                ElseIf (0 < data.保険外サービス用_刻み単位) AndAlso (data.保険外サービス用_刻み単位 < 60) Then
                                    課金単位 = "／" & data.保険外サービス用_刻み単位 & "分"
                                End If

                                If True = data.Is回数を印刷しない Then
                                    .Text1 = ""
                                Else
                                    ' Padding then keeping the last 15 characters right-aligns the
                                    ' price text. For example, 1500 with "／30分" gives
                                    ' "\1,500／30分", 10 characters, so it is preceded by 5 spaces.
                                    .Text1 = .Text1 & Right(Space(10) & "\" & Format(data.単位数単価, "##,##0") & 課金単位, 15)
                                End If

                                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                        End If
                    End With

                    pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.右, 1)
                    '保険請求額
                    With pd00
                        .width = subColumnW3
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then

                            .Text1 = "保険請求額"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_医療訪問看護サービス Then
                            .Text1 = ""
                            ' Both the medical header caption and the medical detail amount depend
                            ' on the shared flag; otherwise the cell stays empty.
                            If Is印刷_医療保険請求額 Then _
                                .Text1 = "保険請求額"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                            ' Medical detail rows flagged not to show amounts skip this block
                            ' entirely.
                            If data.Is金額を印刷しない = False Then
                                .Text1 = ""
                                If Is印刷_医療保険請求額 Then _
                                    .Text1 = "\" & Format(data.保険請求額, "##,###,##0") & " "
                                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                            End If
                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 Then

                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then

                            .Text1 = ""

                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then
                            ' For care services the insurance claim prints only on total rows.
                            If data.明細または合計 = en.利用者請求書_行区分.合計行 Then
                                .Text1 = "\" & Format(data.保険請求額, "##,###,##0") & " "
                                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                            End If


                        ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                            ' Per-visit non-insurance rows force the claim cell empty.
                            If data.保険外サービス用_課金単位 = en.保険外サービス_課金単位.一回単位 Then
                                .Text1 = ""
                            End If

                        End If
                    End With

                    pd00 = pd00.CellCopy(pd00, pdList, en.印刷セル_コピー方向.右, 1)
                    '利用者負担額
                    With pd00
                        .FontName = fontName
                        .Fontsize = fSize
                        ' The last column stretches from its own left edge to printWidth.
                        .width = printWidth - .left
                        If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス _
                                OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_医療訪問看護サービス Then

                            .Text1 = "利用者負担額"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        Else
                            ' Among detail rows, only totals and four detail classes get a burden
                            ' amount; other detail lines leave the column empty.
                            If data.明細または合計 = en.利用者請求書_行区分.合計行 _
                                    OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 _
                                    OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス _
                                    OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス _
                                    OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                                If data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                                    ' Over-limit rows print the invoice-wide fully self-paid
                                    ' total, not a per-row value.
                                    .Text1 = "\" & Format(seikyusyoData.合計_利用者負担額_全額自費分, "##,###,##0") & " "

                                ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 _
                                            OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス _
                                            OrElse data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then
                                    .Text1 = "\" & Format(data.利用者負担額, "##,###,##0") & " "
                                ElseIf data.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                                    ' Medical-nursing detail rows show the burden only when they
                                    ' are totals.
                                    If data.明細または合計 = en.利用者請求書_行区分.合計行 Then .Text1 = "\" & Format(data.利用者負担額, "##,###,##0") & " "
                                Else
                                    ' The remaining case is total rows of other classes. When the
                                    ' insured number starts with "H", the burden is printed as \0;
                                    ' otherwise the insured-portion burden is printed.
                                    If "H" = Mid(seikyusyoData.被保険者番号, 1, 1) Then
                                        .Text1 = "\" & Format(0, "##,###,##0") & " "
                                    Else
                                        .Text1 = "\" & Format(data.利用者負担額_保険対象分, "##,###,##0") & " "
                                    End If

                                End If

                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                            ' Vertical centering applies only to non-header cells in this column.
                            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                        End If

                    End With
                End If
            End If
            '高さ設定
            posTop = pd00.top + rowH

        Next
        i印刷開始_行インデックス = i印刷開始_行インデックス + i_row_tmp - 1
        ' posTop is the top of the last cell produced in the final row plus 61, so the caller
        ' receives the bottom of the last row slot.
        endOfTop = posTop
    End Sub


End Class
