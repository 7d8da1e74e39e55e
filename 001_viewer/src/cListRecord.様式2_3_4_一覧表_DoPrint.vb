' Builds and lays out the benefit-detail summary list for forms 2, 3 and 4. Each beneficiary's
' record group is folded into one pc印刷データクラス. That object takes its header from the "01" record,
' the food-etc. amounts from the service-11 record numbered "99", and its detail rows and medical
' amounts from "10" records. The beneficiaries are then sorted and totalled, and flattened into
' m給付明細_様式2_3_4_一覧List: element 0 holds grand totals and each later element is one printed row.
' The flag m共通情報.Is一覧印刷_医療分 decides whether medical and food-etc. amounts enter the
' per-beneficiary totals, and whether the pages use the medical-inclusive header, detail and
' footer.
Imports _請求viewer.cListRecord
Imports Microsoft.VisualBasic
Imports System

Partial Public Class cListRecord

    Public Sub print様式2_3_4_一覧表_DoPrint()

        Dim j As cListRecord.pc印刷データクラス
        Dim OutputPage As Integer
        Dim OutputCount As Integer

        ' Resets the array to a single element; index 0 collects the grand totals, and detail rows
        ' start at index 1.
        ReDim m給付明細_様式2_3_4_一覧List(0)

        Dim print対象 As New List(Of cListRecord.pc印刷データクラス)
        OutputCount = 0
        For Each ListOfRecord As cListRiyosyaRecords In _MyList利用者毎_ソート(Me._MyList利用者毎)

            ' p is created before the inner loop so a group with no "01" record still yields an
            ' entry; a later "01" record replaces p and drops whatever amounts were accumulated
            ' before it in the same group.
            Dim p As New cListRecord.pc印刷データクラス
            For Each Record As cRecord In ListOfRecord.ListOfRecord
                Select Case Record._レコード種別コード
                    Case "01"
                        p = New cListRecord.pc印刷データクラス
                        p.請求年月 = Record._サービス提供年月

                        p.保険者番号 = Record._証記載保険者番号
                        p.被保険者番号 = Record._被保険者番号
                        p.氏名 = Record._被保険者氏名
                        p.氏名カナ = Record._フリガナ
                        p.公費情報識別グラフ = Record.公費識別フラグ
                        p.交換情報識別番号 = Record._交換情報識別番号

                    Case サービス番号_11_訪問介護
                        ' Only the record whose sequence number is "99" carries the food-etc.
                        ' totals, and they are assigned rather than added, so a later "99" record
                        ' overwrites an earlier one; Continue For moves on to the next record of
                        ' the inner loop.
                        If "99" = Record.特定入所レコード順次番号 Then
                            p.特定入所者サービス費_保険請求額 = Val(Record.保険分請求額合計)
                            p.特定入所者サービス費_利用者負担額 = Val(Record.利用者負担額合計)
                            ' Val turns blank or non-numeric fields into 0, so a missing
                            ' public-funding amount simply adds nothing.
                            p.特定入所者サービス費_公費請求額 = Val(Record.公費1_請求額) + Val(Record.公費2_請求額) + Val(Record.公費3_請求額)
                            p.特定入所者サービス費_公費本人負担額 = Val(Record.公費1_本人負担月額) + Val(Record.公費2_本人負担月額) + Val(Record.公費3_本人負担月額)
                        Else
                            Continue For
                        End If

                    Case "10"
                        ' These are sums, so when a beneficiary has several "10" records their
                        ' medical amounts add up. Every "10" record is
                        ' still added to the summary list and becomes its own print row.
                        p.特定診療と特別療養費分_保険請求額 += Val(Record.保険分出来高医療費請求額)
                        p.特定診療と特別療養費分_利用者負担額 += Val(Record.保険分出来高医療費利用者負担額)
                        p.特定診療と特別療養費分_公費請求額 += Val(Record.公費1_保険分出来高医療費請求額) + Val(Record.公費2_保険分出来高医療費請求額) + Val(Record.公費3_保険分出来高医療費請求額)
                        p.特定診療と特別療養費分_公費本人負担額 += Val(Record.公費1_保険分出来高医療費利用者負担額) + Val(Record.公費2_保険分出来高医療費利用者負担額) + Val(Record.公費3_保険分出来高医療費利用者負担額)
                        p.集計行リスト.Add(Record)
                End Select
            Next
            ' Exactly one entry is added per beneficiary group, after all of its records are read.
            print対象.Add(p)
        Next
        ' Sorting relies on pc印刷データクラス's own comparison and fixes the order in which beneficiaries
        ' appear on the list.
        print対象.Sort()
        For Each p As cListRecord.pc印刷データクラス In print対象
            p.集計行リスト.Sort()

            For Each rec As cRecord In p.集計行リスト

                ' Sums each "10" row's insurance, public-funding and benefit-unit figures into
                ' beneficiary-level totals.
                p.合計_単位数点数 += rec.保険_単位数合計
                p.保険請求額 += rec.保険_請求額
                p.保険利用者負担額 += rec.保険_利用者負担額

                p.公費請求額 += rec.公費1_請求額 + rec.公費2_請求額 + rec.公費3_請求額
                p.公費本人負担額 += rec.公費1_本人負担額 + rec.公費2_本人負担額 + rec.公費3_本人負担額

                p.合計_給付単位 += rec.給付単位
            Next
            ' Example: 保険請求額 9000, 保険利用者負担額 1000, 公費請求額 0, 公費本人負担額 0 give 利用者負担額 1000 and 費用合計
            ' 10000.
            p.利用者負担額 += p.保険利用者負担額 + p.公費本人負担額
            p.費用合計 += p.保険請求額 + p.保険利用者負担額 + p.公費請求額 + p.公費本人負担額

            ' With the medical flag off, medical and food-etc. amounts stay out of these two
            ' totals but are still carried separately into the rows and the grand total.
            If m共通情報.Is一覧印刷_医療分 Then
                p.利用者負担額 += p.特定診療と特別療養費分_利用者負担額 + p.特定診療と特別療養費分_公費本人負担額
                p.利用者負担額 += p.特定入所者サービス費_利用者負担額 + p.特定入所者サービス費_公費本人負担額
                p.費用合計 += p.特定診療と特別療養費分_保険請求額 + p.特定診療と特別療養費分_利用者負担額 + p.特定診療と特別療養費分_公費請求額 + p.特定診療と特別療養費分_公費本人負担額
                p.費用合計 += p.特定入所者サービス費_保険請求額 + p.特定入所者サービス費_利用者負担額 + p.特定入所者サービス費_公費請求額 + p.特定入所者サービス費_公費本人負担額
            End If
        Next

        ' OutputPage is the index of the next detail row, not a page number; it starts at 1
        ' because index 0 is the totals row.
        OutputPage = 1
        ReDim Preserve m給付明細_様式2_3_4_一覧List(1)
        For Each j In print対象
            ' Grand totals across all beneficiaries, printed later by the footer from element 0.
            With m給付明細_様式2_3_4_一覧List(0)
                .単位数 += j.合計_単位数点数
                .費用合計 += j.費用合計
                .利用者負担額 += j.利用者負担額 ' 20110714
                .保険請求額 += j.保険請求額
                .保険利用者負担額 += j.保険利用者負担額
                .公費請求額 += j.公費請求額
                .公費本人負担額 += j.公費本人負担額
                .給付単位数 += j.合計_給付単位
                .特定入所者サービス費_保険請求額 += j.特定入所者サービス費_保険請求額
                .特定入所者サービス費_利用者負担額 += j.特定入所者サービス費_利用者負担額

                .特定入所者サービス費_公費請求額 += j.特定入所者サービス費_公費請求額
                .特定入所者サービス費_公費本人負担額 += j.特定入所者サービス費_公費本人負担額

                .医療分_保険請求額 += j.特定診療と特別療養費分_保険請求額
                .医療分_利用者負担額 += j.特定診療と特別療養費分_利用者負担額

                .医療分_公費請求額 += j.特定診療と特別療養費分_公費請求額
                .医療分_公費本人負担額 += j.特定診療と特別療養費分_公費本人負担額
            End With

            ' OutCons counts the rows written for this beneficiary, so its first row can be found
            ' after the loop.
            Dim OutCons As Integer = 0
            For Each rec As cRecord In j.集計行リスト
                ' Grows the array by one element per "10" row; Preserve keeps the rows already
                ' written.
                ReDim Preserve m給付明細_様式2_3_4_一覧List(OutputPage)
                ' Every row starts as a non-first row; the first row of the beneficiary is marked
                ' after this loop.
                m給付明細_様式2_3_4_一覧List(OutputPage).Is先頭行 = False
                m給付明細_様式2_3_4_一覧List(OutputPage).交換情報識別番号 = j.交換情報識別番号
                m給付明細_様式2_3_4_一覧List(OutputPage).請求年月 = j.請求年月

                m給付明細_様式2_3_4_一覧List(OutputPage).保険者番号 = j.保険者番号
                m給付明細_様式2_3_4_一覧List(OutputPage).被保番号 = j.被保険者番号
                m給付明細_様式2_3_4_一覧List(OutputPage).氏名 = j.氏名

                ' The beneficiary's totals are repeated on every one of its rows, while the
                ' service type, days and unit fields come from the individual row.
                m給付明細_様式2_3_4_一覧List(OutputPage).単位数 = j.合計_単位数点数
                m給付明細_様式2_3_4_一覧List(OutputPage).費用合計 = j.費用合計

                m給付明細_様式2_3_4_一覧List(OutputPage).利用者負担額 = j.利用者負担額
                m給付明細_様式2_3_4_一覧List(OutputPage).保険請求額 = j.保険請求額
                m給付明細_様式2_3_4_一覧List(OutputPage).保険利用者負担額 = j.保険利用者負担額
                m給付明細_様式2_3_4_一覧List(OutputPage).公費請求額 = j.公費請求額
                m給付明細_様式2_3_4_一覧List(OutputPage).公費本人負担額 = j.公費本人負担額

                m給付明細_様式2_3_4_一覧List(OutputPage).種類 = Val(rec.サービス種類コード)
                m給付明細_様式2_3_4_一覧List(OutputPage).日数 = rec.サービス実日数
                m給付明細_様式2_3_4_一覧List(OutputPage).計画単位数 = rec.計画単位数_OR_外部利用型給付上限単位数
                m給付明細_様式2_3_4_一覧List(OutputPage).限度内単位数 = rec.限度額管理対象単位数_OR_外部利用型上限管理対象単位数
                m給付明細_様式2_3_4_一覧List(OutputPage).限度外単位数 = rec.限度額管理対象外単位数_OR_外部利用型外単位数
                ' The units outside limit management are added to the grand total here, per row,
                ' because this figure exists only on the rows.
                m給付明細_様式2_3_4_一覧List(0).合計_限度額管理単位数_対象外 += rec.限度額管理対象外単位数_OR_外部利用型外単位数
                m給付明細_様式2_3_4_一覧List(OutputPage).給付単位数 = rec.給付単位
                Call print様式2_一覧表Set公費単位数(OutputPage, j, rec) ' 20110901分
                m給付明細_様式2_3_4_一覧List(OutputPage).単価 = rec.保険_単位数単価

                ' A newly added element starts with default fields, so these additions in effect
                ' copy the beneficiary's food-etc. and medical amounts onto each row.
                With m給付明細_様式2_3_4_一覧List(OutputPage)
                    ' 20120709
                    .特定入所者サービス費_保険請求額 += j.特定入所者サービス費_保険請求額
                    .特定入所者サービス費_利用者負担額 += j.特定入所者サービス費_利用者負担額

                    .特定入所者サービス費_公費請求額 += j.特定入所者サービス費_公費請求額
                    .特定入所者サービス費_公費本人負担額 += j.特定入所者サービス費_公費本人負担額

                    .医療分_保険請求額 += j.特定診療と特別療養費分_保険請求額
                    .医療分_利用者負担額 += j.特定診療と特別療養費分_利用者負担額

                    .医療分_公費請求額 += j.特定診療と特別療養費分_公費請求額
                    .医療分_公費本人負担額 += j.特定診療と特別療養費分_公費本人負担額
                    ' 20120709
                End With
                OutputPage = OutputPage + 1
                OutCons = OutCons + 1
            Next

            ' The first row of the beneficiary is OutputPage minus OutCons: rows 3, 4 and 5 leave
            ' OutputPage at 6 and OutCons at 3, giving index 3. The bound check covers a
            ' beneficiary with no rows, where that index is OutputPage itself and can lie past the
            ' end.
            If m給付明細_様式2_3_4_一覧List.Length - 1 >= OutputPage - OutCons Then
                m給付明細_様式2_3_4_一覧List(OutputPage - OutCons).Is先頭行 = True
            End If

        Next
        Call print様式2_3_4_一覧表_JOB印刷(m給付明細_様式2_3_4_一覧List)

    End Sub

    ''' <summary>
    ''' Writes the sum of the three public-funding unit totals of record sd into row i of the list.
    ''' </summary>
    Private Sub print様式2_一覧表Set公費単位数(i As Integer, pd As cListRecord.pc印刷データクラス, sd As cRecord)
        m給付明細_様式2_3_4_一覧List(i).公費単位数 = sd.公費1_単位数合計 + sd.公費2_単位数合計 + sd.公費3_単位数合計
    End Sub


    ''' <summary>
    ''' Splits the row array into pages. Each loop pass builds one page's cell list with a header
    ''' and detail rows, adds a footer on the last page, and appends the list to
    ''' m印刷処理.PrintDataListOfList.
    ''' </summary>
    Private Sub print様式2_3_4_一覧表_JOB印刷(p給付明細一覧() As cListRecord.Type様式2_3_4_一覧)

        Dim OutList As List(Of c印刷_Cell)
        Dim 印刷幅 As Integer = 2750
        Dim nPageON As Integer
        Dim nID As Integer
        Dim nOnPageCnt As Integer
        Dim 最大行 As Integer
        nPageON = 1
        nID = 1
        nOnPageCnt = 0
        ' Starts at index 1 so the totals row is never printed as a detail line; this loop never
        ' changes nID itself, so it ends only when the detail routine advances it.
        While nID <= UBound(p給付明細一覧)
            OutList = New List(Of c印刷_Cell)
            If m共通情報.Is一覧印刷_医療分 Then
                Call print様式3_4_一覧表_医療分含む_Header(OutList, Me.年月, nPageON, 印刷幅)
            Else
                Call print様式2_3_4_一覧表_Header(OutList, Me.年月, nPageON, 印刷幅)
            End If
            最大行 = 200
            If m共通情報.Is一覧印刷_医療分 Then
                Call print様式3_4_一覧表_医療分含む_Detail(OutList, p給付明細一覧, nID, nOnPageCnt, 印刷幅, 最大行)
            Else
                Call print様式2_3_4_一覧表_Detail(OutList, p給付明細一覧, nID, nOnPageCnt, 印刷幅, 最大行)
            End If

            ' The footer, fed from the totals in element 0, is drawn only on the page where the
            ' detail routine ran past the last row.
            If nID > UBound(p給付明細一覧) Then
                '１ページの表示件数に満たない or 最終行になってた場合
                If m共通情報.Is一覧印刷_医療分 Then
                    Call print様式3_4_一覧表_医療分含む_Footer(OutList, nOnPageCnt, p給付明細一覧(0), 印刷幅, 最大行)
                Else
                    Call print様式2_3_4_一覧表_Footer(OutList, nOnPageCnt, p給付明細一覧(0), 印刷幅, 最大行)
                End If
            End If

            m印刷処理.PrintDataListOfList.Add(OutList)

            nPageON += 1

        End While

    End Sub

    ''' <summary>
    ''' Lays out the medical-inclusive page header: form label, title with the billing month,
    ''' facility kind, business number, page number, a two-line column header row and a closing
    ''' rule. It also fills the m一覧医療系含む_ width and left-position fields.
    ''' </summary>
    Private Sub print様式3_4_一覧表_医療分含む_Header(pdList As List(Of c印刷_Cell), Nengetu As String, PageNo As Integer, printWidth As Integer)
        Dim GrayColor As Long = RGB(212, 212, 212)
        Dim 項目_Top As Integer
        Dim 項目_Left As Integer = 100

        項目_Top = 50
        Dim pd As c印刷_Cell
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            ' Labels only the four listed exchange ids; any other id leaves this cell's text
            ' unset.
            Select Case Val(交換情報識別番号)
                Case 7143
                    .Text1 = "様式番号 ０３"
                Case 7144
                    .Text1 = "様式番号 ０３の２"
                Case 7155
                    .Text1 = "様式番号 ０４"
                Case 7156
                    .Text1 = "様式番号 ０４の２"
            End Select
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = 項目_Left + 1500 + 300
            .top = 項目_Top + 50
            .width = 0
        End With

        Dim date1 As Date
        pd = New c印刷_Cell
        pdList.Add(pd)
        '請求年月度タイトル
        With pd

            ' Takes four characters for the year and up to six from position 5 for the month, so
            ' "201204" becomes 2012/04/01; Nengetu must start with a yyyyMM value or CDate fails.
            date1 = CDate(Mid(Nengetu, 1, 4) & "/" & Mid(Nengetu, 5, 6) & "/01 00:00:00")

            .Text1 = "給付明細内容一覧《医療・食費等》（" & m共通情報.Print対象年月_文字列設定(date1) & " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 18
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 項目_Left + 0
            .top = 項目_Top + 50
            .height = 0
            .width = 0
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        '特養か老健か
        With pd

            Select Case Val(交換情報識別番号)
                Case 7183
                    .Text1 = "特養"
                Case 7194, 7195
                    .Text1 = "老健"
            End Select

            ' The trailing spaces pad the right-aligned label away from the right edge at
            ' printWidth.
            .Text1 = .Text1 & Space(20)

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = 項目_Top + 50
            .height = 0
        End With

        Dim pd2 As c印刷_Cell
        pd2 = New c印刷_Cell
        pdList.Add(pd2)

        '事業所番号
        With pd2
            .NoFrame = True
            .Text1 = 事業所番号
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' Left 0 with the full print width makes the right alignment place the business number
            ' at the page's right edge.
            .left = 0
            .top = 項目_Top + 5
            .height = 0
            .width = printWidth
        End With

        ' A copy at the same position carries the page number in a smaller font on the same line
        ' as the business number.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "P" & PageNo & " "
        End With

        ' Widths are kept in class fields rather than locals, so they outlive this call.
        m一覧医療系含む_Width保険者番号 = 120
        m一覧医療系含む_Width被保険者番号 = 160
        m一覧医療系含む_Width氏名 = 200
        m一覧医療系含む_Width費用総額 = 190
        m一覧医療系含む_Width利用者負担額 = 160
        m一覧医療系含む_Width保険分_請求額 = 190
        m一覧医療系含む_Width保険分_利用者負担額 = 160
        m一覧医療系含む_Width保険分_公費請求額 = m一覧医療系含む_Width保険分_請求額
        m一覧医療系含む_Width保険分_本人負担額 = m一覧医療系含む_Width保険分_利用者負担額
        ' Each medical column is 30 narrower than the one it derives from: 190-30 = 160 and 160-30
        ' = 130 for the medical pair, then 130 and 100 for the public-medical pair; the food-etc.
        ' columns reuse these.
        m一覧医療系含む_Width医療分_請求額 = m一覧医療系含む_Width保険分_請求額 - 30
        m一覧医療系含む_Width医療分_利用者負担額 = m一覧医療系含む_Width保険分_利用者負担額 - 30
        m一覧医療系含む_Width医療分_公費請求額 = m一覧医療系含む_Width医療分_請求額 - 30
        m一覧医療系含む_Width医療分_本人負担額 = m一覧医療系含む_Width医療分_利用者負担額 - 30
        m一覧医療系含む_Width特定入所者サービス費_請求額 = m一覧医療系含む_Width医療分_請求額
        m一覧医療系含む_Width特定入所者サービス費_利用者負担額 = m一覧医療系含む_Width医療分_利用者負担額
        m一覧医療系含む_Width特定入所者サービス費_公費請求額 = m一覧医療系含む_Width医療分_公費請求額
        m一覧医療系含む_Width特定入所者サービス費_本人負担額 = m一覧医療系含む_Width医療分_本人負担額

        'タイトル(1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top + 20
            .left = 項目_Left + 60
            ' The left positions are recorded as each header cell is placed, so other columns can
            ' be aligned to them.
            m一覧医療系含む_Left保険者番号 = .left
            .width = m一覧医療系含む_Width保険者番号
            .height = 70
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "保険者"
            .Text2 = "番号　"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '被保険者番号
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width被保険者番号
            .Text1 = "被保険者"
            .Text2 = "番号"
        End With

        '氏名
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width氏名
            .Text1 = "　"
            .Text2 = "氏名"
            .BackColor = Color.White
        End With

        '合計費用額
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width費用総額
            m一覧医療系含む_Left費用総額 = .left
            .Text1 = "" & "　　　　"
            .Text2 = "費用合計"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
        End With

        '利用者負担額
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width利用者負担額
            .Text1 = "利用者"
            .Text2 = "負担額"
            .BackColor = Color.White
        End With

        '国保/介護保険3列
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            ' Each paired header spans two columns (190+160 = 350 here), so its two-word second
            ' line sits over the request and burden amounts.
            .width = m一覧医療系含む_Width保険分_請求額 + m一覧医療系含む_Width保険分_利用者負担額
            .Text1 = "　　介護保険分　"
            .Text2 = "請求額　　負担額"
            .BackColor = Color.White
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width保険分_公費請求額 + m一覧医療系含む_Width保険分_本人負担額
            .Text1 = "　　介護公費分　"
            .Text2 = "請求額　　負担額"
            .BackColor = Color.White
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width医療分_請求額 + m一覧医療系含む_Width医療分_利用者負担額
            .Text1 = "　　医療保険分　"
            .Text2 = "　請求額　負担額"
            .BackColor = Color.White
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width医療分_公費請求額 + m一覧医療系含む_Width医療分_本人負担額
            .Text1 = "　　医療公費分　"
            .Text2 = "　 請求額 負担額"
        End With


        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width特定入所者サービス費_請求額 + m一覧医療系含む_Width特定入所者サービス費_利用者負担額
            .Text1 = "　　食費等保険分 "
            .Text2 = "　 請求額  負担額"
            .BackColor = Color.White
        End With

        Dim pd2Java As c印刷_Cell
        pd2Java = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pd2Java
            ' Moves the legend up by its own height plus 10, so it sits just above the food-etc.
            ' header it was copied from.
            .top = .top - (.height + 10)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .Text1 = "　　　「医療」・・・・特定治療・特別療養費"
            .Text2 = "　　　「食費等」・・・特定入所者サービス費"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = m一覧医療系含む_Width特定入所者サービス費_公費請求額 + m一覧医療系含む_Width特定入所者サービス費_本人負担額
            .Text1 = "　　食費等公費分 "
            .Text2 = "　 請求額 負担額"
        End With

        'プリントエリア設定用
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' Spans from the left margin to printWidth (2750-100 = 2650 wide) with zero height, which,
        ' together with AttrLine and FrameBold, draws a bold rule under the column headers.
        With pd
            .left = 項目_Left
            .width = printWidth - .left
            .top = .top + 10
            .height = 0
            .AttrLine = True
            .FrameBold = 8
        End With


    End Sub

End Class
