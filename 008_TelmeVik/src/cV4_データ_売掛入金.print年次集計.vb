' Lays out a one-year accounts-receivable and payment report, April to March, as pages of print
' cells appended to m印刷処理.PrintDataListOfList. The entry method empties that list. print年次集計 then
' finds the April that starts the fiscal year, collects twelve monthly records for each user in
' the order of the user listing, and adds them up month by month into a total row. Users print in
' groups of 30, and each group yields four pages. The first holds the title, print date, 未収分累計 and
' April to June; the others hold July–September, October–December and January–March, and the last
' of these adds a next-year carry-over column. Every page ends with a footer that advances one
' running page number shared by the whole report.
Option Strict Off
Option Explicit On

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    ''' <summary>
    ''' Compared as an integer against each month slot when a user's twelve records are picked; for
    ''' example 202304 stands for April 2023.
    ''' </summary>
    Public 対象年月 As Integer 'YYYYMM
    Public 氏名 As String
    Public 当月請求金額_保険内 As Integer
    Public 当月請求金額_保険外 As Integer
    ''' <summary>
    ''' Includes the carried-over amount: both layouts print the month's sales as this value minus
    ''' 合計_前月繰越し分.
    ''' </summary>
    Public 合計_当月請求金額 As Integer
    Public 合計_前月繰越し分 As Integer
    ''' <summary>
    ''' A non-zero value marks the month's 処理 column as 繰越. The March value is printed as the
    ''' next-year carry-over.
    ''' </summary>
    Public 合計_次月繰越し分 As Integer
    Public 合計_回収済み金額 As Integer
    ''' <summary>
    ''' Printed as the month's 未収金額. When 合計_次月繰越し分 is zero, a non-zero value marks the month as 保留.
    ''' </summary>
    Public 合計_当月のみ未回収分 As Integer
    ''' <summary>
    ''' Only the March record, at index 11, is printed, as the year's 未収分累計 on the first page of
    ''' each group.
    ''' </summary>
    Public 当月時点_未収分累計 As Integer


    ''' <summary>
    ''' Replaces the shared page list with an empty one, so pages left from an earlier run are
    ''' dropped. This report's pages are then appended in print order.
    ''' </summary>
    Public Shared Sub PrintMain売掛入金管理年次集計_印刷処理(iリスト As List(Of cV4_データ_売掛入金), _
                                                              i全利用者_一覧リスト As List(Of c一覧表示_データクラス), _
                                                              i年度_YYYYMMDD As Date)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Call print年次集計(iリスト, i全利用者_一覧リスト, i年度_YYYYMMDD)
    End Sub

#Region " 年次集計型 "
    ''' <summary>
    ''' Builds one twelve-entry list per user plus a summed total row, then emits four pages for
    ''' every block of 30 users. Page numbering runs on across all blocks.
    ''' </summary>
    Private Shared Sub print年次集計(i全利用者_売掛入金データリスト As List(Of cV4_データ_売掛入金), ByVal i全利用者_一覧リスト As List(Of c一覧表示_データクラス), _
                                                          ByVal i年度_YYYYMMDD As Date)

        Dim pd As c印刷_Cell
        Dim pdList As List(Of c印刷_Cell)
        Dim printWidth As Integer
        Dim printRowsOfPage As Integer 'データを行数分印刷する（ページあたりの行数）
        Dim rowHeight As Integer
        Dim pageTotal As Integer
        Dim listOfList As List(Of List(Of cV4_データ_売掛入金))
        Dim 合計行_売掛入金データ As List(Of cV4_データ_売掛入金)
        Dim 合計行_背景色 As Color
        Dim tempArray() As Integer

        Dim datArray(12) As List(Of cV4_データ_売掛入金)  '12ヶ月分の表示用データクラスを配列で作る

        listOfList = New List(Of List(Of cV4_データ_売掛入金))

        'wkYYYYMMの編集
        Dim d4月 As Date = i年度_YYYYMMDD

        '3/06 - 日付関係.西暦M_Int(d4月)のバグ修正
        If 3 >= fc.d日付関係.西暦M_Int(d4月) Then d4月 = fc.d日付関係.翌月または前月(d4月, -3)

        ' Rebuilds the date as the first of April of that year. 2023-11-15 gives 2023 × 100 + 4 =
        ' 202304, which is 2023-04-01; 2024-05-10 gives 2024-04-01.
        d4月 = fc.d日付関係.西暦YM_Int2Date月初(fc.d日付関係.西暦Y_Int(d4月) * 100 + 4)

        Dim pDataList As New List(Of cV4_データ_売掛入金)
        Dim p利用者データList As List(Of cV4_データ_売掛入金)
        Dim pTarget余白追加のみ As cV4_データ_売掛入金

        Dim i As Integer
        Dim kYearMonth As Date
        ' Users are handled in the order of the listing, and that order fixes both the row order
        ' and the printed row numbers.
        For Each p一覧 As c一覧表示_データクラス In i全利用者_一覧リスト

            p利用者データList = Get利用者指定_売掛入金データ_リスト(i全利用者_売掛入金データリスト, p一覧.利用者キャッシュデータ.PK_Key)

            'データリストがない場合分を作る
            '→新規作成利用者の場合はデータが無かったり、処理されていない月がある場合
            pDataList = New List(Of cV4_データ_売掛入金)
            kYearMonth = d4月
            ' Each placeholder holds the user's cache data and the month as YYYYMM with zero
            ' amounts. This runs before the carry-over calculation, so that call works on a list
            ' offered a record for every month.
            For i = 0 To 11
                pTarget余白追加のみ = New cV4_データ_売掛入金
                pTarget余白追加のみ.Set初期設定(p一覧.利用者キャッシュデータ, "", "", _
                                                  fc.d日付関係.西暦YM_Int(kYearMonth), _
                                                  Nothing, 0, 0, 0)

                Insertデータが存在しないときだけ(p利用者データList, pTarget余白追加のみ)

                kYearMonth = fc.d日付関係.翌月または前月(kYearMonth, 1)
            Next

            ' Runs on the filled list before the monthly records are picked from it. The picked
            ' records are the same objects this call receives.
            Calc利用者指定_前月_次月繰越分と保留分(p利用者データList, p一覧.利用者キャッシュデータ.PK_Key, Nothing)

            kYearMonth = d4月
            ' For each month from April to March, picks the first record whose 対象年月 matches. Both
            ' print methods index these lists at 0 to 11, so position i is April plus i months.
            For i = 0 To 11
                Dim hasData As Boolean = False
                For Each pData As cV4_データ_売掛入金 In p利用者データList
                    If pData.対象年月 = fc.d日付関係.西暦YM_Int(kYearMonth) Then
                        pDataList.Add(pData)
                        hasData = True
                        Exit For
                    End If
                Next

                kYearMonth = fc.d日付関係.翌月または前月(kYearMonth, 1)
            Next

            ' The position in listOfList is the user's zero-based row index across all pages.
            listOfList.Add(pDataList)
        Next

        合計行_売掛入金データ = New List(Of cV4_データ_売掛入金)
        ' One total record per month position, starting at zero amounts.
        For i = 0 To 11
            Dim pTarget合計行 As New cV4_データ_売掛入金
            pTarget合計行.氏名 = vbTab + "合計"
            合計行_売掛入金データ.Add(New cV4_データ_売掛入金)
        Next
        Dim pTarget As cV4_データ_売掛入金
        ' Adds every user's month i into total slot i, so slot 0 is April's total across all
        ' users.
        For Each pクラスList As List(Of cV4_データ_売掛入金) In listOfList
            For i = 0 To 11
                pTarget = 合計行_売掛入金データ.Item(i)
                pTarget.合計_回収済み金額 += pクラスList.Item(i).合計_回収済み金額
                pTarget.合計_次月繰越し分 += pクラスList.Item(i).合計_次月繰越し分
                pTarget.合計_前月繰越し分 += pクラスList.Item(i).合計_前月繰越し分
                pTarget.合計_当月のみ未回収分 += pクラスList.Item(i).合計_当月のみ未回収分
                pTarget.合計_当月請求金額 += pクラスList.Item(i).合計_当月請求金額

                pTarget.当月請求金額_保険内 += pクラスList.Item(i).当月請求金額_保険内
                pTarget.当月請求金額_保険外 += pクラスList.Item(i).当月請求金額_保険外
                pTarget.当月時点_未収分累計 += pクラスList.Item(i).当月時点_未収分累計

            Next
        Next

        pd = New c印刷_Cell
        ' Page width and row height are in cell coordinate units, and 30 user rows fit on each
        ' page.
        printWidth = 2725
        printRowsOfPage = 30
        rowHeight = 46

        ' Rounds up: 61 users gives (61 + 29) / 30 = 3 groups, 60 gives 2, and no users gives 0.
        ' With 0, no pages and no total row are produced.
        pageTotal = CInt(Fix((listOfList.Count + printRowsOfPage - 1) / printRowsOfPage))

        ' Passed ByRef down to every footer, so numbering continues across groups: group 0 prints
        ' pages 1–4 and group 1 prints pages 5–8.
        Dim serialPageNo As Integer = 0

        Dim printDate As Date = fc.d日付関係.当日
        合計行_背景色 = Color.FromArgb(230, 230, 230)
        tempArray = New Integer(10) {}

        For idx As Integer = 0 To pageTotal - 1

            ' With 30 rows per page, group 1 starts at user index 30.
            Dim rowStart As Integer = idx * printRowsOfPage 'ページ内の開始開始行
            pdList = New List(Of c印刷_Cell)
            print年次集計_項番から6月分まで(pdList, listOfList, rowStart, 合計行_売掛入金データ, _
                                          合計行_背景色, idx, pageTotal, serialPageNo, _
                                          printWidth, printRowsOfPage, rowHeight, d4月, printDate)
            m印刷処理.PrintDataListOfList.Add(pdList)

            Dim cnt As Integer
            ' cnt 1 to 3 gives the month ranges 3–5, 6–8 and 9–11 (July–September,
            ' October–December, January–March). Only the last range reaches 11, which adds the
            ' 次年度繰越 column.
            For cnt = 1 To 3
                Dim mgtMonth As Integer = cnt * 3
                Dim koshin As Integer = mgtMonth + 2
                pdList = New List(Of c印刷_Cell)
                print年次集計_7月から3ヶ月ずつ_次年度繰越し(pdList, listOfList, rowStart, 合計行_売掛入金データ, _
                                          合計行_背景色, idx, pageTotal, serialPageNo, _
                                          printWidth, printRowsOfPage, rowHeight, d4月, mgtMonth, koshin)
                m印刷処理.PrintDataListOfList.Add(pdList)
            Next
        Next


    End Sub
    ''' <summary>
    ''' Draws the first page of a user group. It holds the title, print date and period, the No.,
    ''' name and 未収分累計 columns, and April to June for up to 30 users. A total row is added when this
    ''' is the last group.
    ''' </summary>
    Private Shared Sub print年次集計_項番から6月分まで(pdList As List(Of c印刷_Cell), 利用者_年月別_売掛入金データリストListOfList As List(Of List(Of cV4_データ_売掛入金)), _
                                  ByVal リスト開始idx As Integer, ByVal 合計行_売掛入金データ As List(Of cV4_データ_売掛入金), ByVal 合計行_背景色 As Color, _
                                  pageNo As Integer, pageTotal As Integer, ByRef serialPageNo As Integer, _
                                  printWidth As Integer, _
                                  行数 As Integer, 行の高さ As Integer, _
                                  対象年月日_YYYY年4月1日 As Date, _
                                  印刷日付 As Date)


#Region " 初期設定 "
        Dim メモリ枠の背景色 As Color = Color.FromArgb(&HD4, &HD4, &HD4) '212,212,212  'ページタイトル行の　背景色

        Dim printFirstLeft As Integer '1列目の左開始位置 (ミリ/15)

        Dim printFirstHeight As Integer = 100 '1行目の高さ (ミリ/15)

        Dim columnCount As Integer = 10 '印刷10列×3ヶ月=30列
#End Region

#Region " ヘッダー行 "
        ' The title spans the full print width, centred, with no frame.
        Dim pd = New c印刷_Cell(pdList)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .WithUnderLine = 0
            .Text1 = "   　　　　売掛入金年額レポート   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = printFirstHeight - 30
            .height = 0
            .width = printWidth
        End With

        ' Copied at the same position and then moved near the right edge, so the print date sits
        ' on the title line. A null date falls back to today.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            If mAdo.isNullDate(印刷日付) Then 印刷日付 = fc.d日付関係.当日
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = printWidth - 450
            .width = 0
        End With
        ' Only local layout values change here. Later cells start 20 units higher, at top 80 and
        ' left 30.
        With pd
            printFirstHeight = printFirstHeight - 20
            printFirstLeft = 30
            printWidth = printWidth
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' The period runs from the fiscal April to April plus 11 months, which is March of the
            ' next year.
            .Text1 = fc.d日付関係.__和暦YM_MyDate内部用(対象年月日_YYYY年4月1日) & _
                     " ～ " & fc.d日付関係.__和暦YM_MyDate内部用(fc.d日付関係.翌月または前月(対象年月日_YYYY年4月1日, 11)) & _
                     "(1年間)"

            ' Drops a zero written directly after 年, so a month shown as 04 prints as 4.
            .Text1 = Replace(.Text1, "年0", "年")

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = printFirstLeft
            .width = 0
        End With
#End Region

        ' A grey band across the page above the column headings.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = メモリ枠の背景色
            .left = printFirstLeft
            .top = printFirstHeight
            .height = 30
            .width = printWidth
        End With

        Dim first行 As New List(Of c印刷_Cell)
        ' Headings start 50 units below the band top, which leaves the band's 30 units plus a gap.
        printFirstHeight = printFirstHeight + 50

        '項目No 行（１行めの行）
        pd = New c印刷_Cell(pdList)
        ' The No. cell is two rows tall, so the month titles and the column headings beneath them
        ' sit beside it. first行 keeps one cell per printed column.
        With pd
            .left = printFirstLeft
            .top = printFirstHeight
            .width = 55
            .height = 行の高さ * 2
            .Text1 = "No."
            .FrameBold = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            first行.Add(pd)
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 240
            .Text1 = "氏名"
            first行.Add(pd)
        End With

        '項目　未収金額行　１行め
        Dim cell幅 As Integer = 150
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            ' 150 + 30 - 5 = 175 units wide.
            .width = cell幅 + 30 - 5 '30はNo項目　の幅
            .Text1 = "未収分累計"
            first行.Add(pd)
        End With

        Dim prevCell As c印刷_Cell = pd
        Dim cnt As Integer
        Dim newCell As c印刷_Cell
        ' Each month title is copied right from the previous month title, and each is 750 wide
        ' (five 150-wide columns). The five headings come from copies downward and to the right,
        ' which adds five entries per month to first行.
        For cnt = 0 To 2  '3ヶ月分
            pd = prevCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅 * 5 '5列
                .height = 行の高さ
                .Text1 = Format(fc.d日付関係.西暦M_Int(fc.d日付関係.翌月または前月(対象年月日_YYYY年4月1日, cnt)), "#") & "月"
            End With
            prevCell = pd
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = cell幅
                .Text1 = "繰越"
                first行.Add(pd)
            End With
            ' A 300-wide frame around the sales and payment pair. The two labels are frameless
            ' cells inside it, and a zero-width cell at left + 150 draws the line between them.
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅 + cell幅
            End With
            newCell = pd
            pd = newCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pd
                .NoFrame = True
                .width = cell幅
                .Text1 = "当月売上"
                first行.Add(pd)
            End With
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅
                .Text1 = "入金額"
                first行.Add(pd)
            End With
            pd = newCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pd
                .FrameBold = 1
                .left = .left + cell幅
                .width = 0
            End With
            ' Copied from the 300-wide frame, so 未収金額 starts after both the sales and payment
            ' columns.
            pd = newCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅
                .Text1 = "未収金額"
                first行.Add(pd)
            End With
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅
                .Text1 = "処理"
                first行.Add(pd)
            End With
        Next

#Region " 明細行"
        Dim white As Color
        Dim tempP As List(Of cV4_データ_売掛入金)

        Dim isMatched流れ As Boolean = False
        Dim cnt2 As Integer = 0

        Dim colCnt As Integer
        Dim prev As c印刷_Cell
        Dim current As c印刷_Cell
        Dim newCell121 As c印刷_Cell
        ' Runs to 行数 inclusive, giving one slot more than the data rows. On the last page with
        ' exactly 30 users left, slot 30 holds the total row.
        For cnt2 = 0 To 行数
            If isMatched流れ Then Exit For

            white = Color.White
            tempP = Nothing

            ' Past the last user. Only the final group prints the total row, shaded grey, and the
            ' flag ends the loop on the next pass. Earlier pages stop here.
            If リスト開始idx + cnt2 >= 利用者_年月別_売掛入金データリストListOfList.Count Then
                If pageNo = pageTotal - 1 Then 'ページ数の合計に達していれば
                    tempP = 合計行_売掛入金データ
                    white = 合計行_背景色
                    isMatched流れ = True
                Else
                    Exit For
                End If
            Else
                ' A data row in slot 行数 would be a 31st user, so it stops and the next group picks
                ' it up.
                If cnt2 >= 行数 Then Exit For

                tempP = 利用者_年月別_売掛入金データリストListOfList.Item(リスト開始idx + cnt2)
            End If

            colCnt = 0
            'データページ内行数分行をカウント
            prev = first行.Item(colCnt)
            ' Each new cell is copied downward from the column's last cell and stored back into
            ' first行. That makes every column advance one row per user.
            pd = prev.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' The number is global: the first row of group 1 shows 31.
                If Not isMatched流れ Then .Text1 = CStr(リスト開始idx + cnt2 + 1) & " "
                .BackColor = white
            End With
            first行.Item(colCnt) = pd

            colCnt = colCnt + 1
            '利用者名
            current = first行.Item(colCnt)
            pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If isMatched流れ Then
                    .Text1 = "   合   計"
                Else
                    ' The name comes from the user's April record, passed through Mid_半角文字数指定 with
                    ' 15.
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(tempP.Item(0).氏名, 15, True)
                End If
                .BackColor = white
            End With
            first行.Item(colCnt) = pd

            colCnt = colCnt + 1
            '未収分累計
            current = first行.Item(colCnt)
            pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' Index 11 is March, so this column shows the accumulated figure at year end.
                .Text1 = edit数値(tempP.Item(11).当月時点_未収分累計, 10, "#,##0", "", " ")
                .BackColor = white
            End With
            first行.Item(colCnt) = pd


            For cnt3 As Integer = 0 To 2
                colCnt = colCnt + 1

                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = edit数値(tempP.Item(cnt3).合計_前月繰越し分, 10, "#,##0", "", " ")
                    .BackColor = white
                End With
                first行.Item(colCnt) = pd

                ' The frame cell for the sales and payment pair on this row, copied right from the
                ' carry-over cell.
                pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
                With pd
                    .width = cell幅 + cell幅
                    .BackColor = white
                End With
                newCell121 = pd


                colCnt = colCnt + 1

                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    ' Sales excludes the carried-over part: a billed total of 12,000 with 2,000
                    ' carried in prints 10,000.
                    .Text1 = edit数値(tempP.Item(cnt3).合計_当月請求金額 - tempP.Item(cnt3).合計_前月繰越し分, 10, "#,##0", "", " ")
                End With
                first行.Item(colCnt) = pd
                colCnt = colCnt + 1

                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = edit数値(tempP.Item(cnt3).合計_回収済み金額, 10, "#,##0", "", " ")
                End With
                first行.Item(colCnt) = pd


                ' The divider between sales and payment on this row, like the one in the header.
                pd = newCell121.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pd
                    .FrameBold = 1
                    .left = .left + cell幅
                    .width = 0
                End With
                colCnt = colCnt + 1

                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = edit数値(tempP.Item(cnt3).合計_当月のみ未回収分, 10, "#,##0", "", " ")
                    .BackColor = white
                End With
                first行.Item(colCnt) = pd

                colCnt = colCnt + 1
                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    ' The total row keeps "－". For users a carry-over to next month takes
                    ' precedence, so 保留 shows only when nothing is carried and some of the month
                    ' is unpaid.
                    .Text1 = "－"
                    If isMatched流れ Then
                    ElseIf tempP.Item(cnt3).合計_次月繰越し分 <> 0 Then
                        .Text1 = "繰越"
                    ElseIf tempP.Item(cnt3).合計_当月のみ未回収分 <> 0 Then
                        .Text1 = "保留"
                    End If
                    .BackColor = white
                End With
                first行.Item(colCnt) = pd
            Next
        Next
#End Region

        ' The footer increments the shared page counter.
        Call print年次集計_フッタ行(pdList, printWidth, serialPageNo)
    End Sub

    ''' <summary>
    ''' Draws one of the three later pages of a user group, for the month positions 開始月Idx to
    ''' 終了月Idx. It repeats the No. and name columns and has no title, date or 未収分累計. When the range
    ''' reaches 11, it adds the next-year carry-over.
    ''' </summary>
    Private Shared Sub print年次集計_7月から3ヶ月ずつ_次年度繰越し(pdList As List(Of c印刷_Cell), 利用者_年月別_売掛入金データリストListOfList As List(Of List(Of cV4_データ_売掛入金)), _
                                  ByVal リスト開始idx As Integer, ByVal 合計行_売掛入金データ As List(Of cV4_データ_売掛入金), ByVal 合計行_背景色 As Color, _
                                  pageNo As Integer, pageTotal As Integer, ByRef serialPageNo As Integer, _
                                  printWidth As Integer, _
                                  行数 As Integer, 行の高さ As Integer, _
                                  対象年月日_YYYY年4月1日 As Date, _
                                  開始月Idx As Integer, _
                                  終了月Idx As Integer)


#Region " 初期設定 "
        Dim メモリ枠の背景色 As Color = Color.FromArgb(&HD4, &HD4, &HD4) '212,212,212  'ページタイトル行の　背景色

        Dim printFirstLeft As Integer '1列目の左開始位置 (ミリ/15)

        Dim printFirstHeight As Integer = 100 '1行目の高さ (ミリ/15)

        Dim columnCount As Integer = 10 '印刷10列×3ヶ月=30列
#End Region


        ' Uses the same band and heading positions as the first page (top 80, left 30), so the
        ' rows line up across the four pages.
        printFirstHeight = printFirstHeight - 20
        printFirstLeft = 30
        printWidth = printWidth

        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = メモリ枠の背景色
            .left = printFirstLeft
            .top = printFirstHeight
            .height = 30
            .width = printWidth
        End With

        Dim first行 As New List(Of c印刷_Cell)
        printFirstHeight = printFirstHeight + 50

        '項目No 行（１行めの行）
        pd = New c印刷_Cell(pdList)
        With pd
            .left = printFirstLeft
            .top = printFirstHeight
            .width = 55
            .height = 行の高さ * 2
            .Text1 = "No."
            .FrameBold = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            first行.Add(pd)
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 240
            .Text1 = "氏名"
            first行.Add(pd)
        End With

        '項目　未収金額行　１行め
        Dim cell幅 As Integer = 150


        ' The first month title is copied from the name cell, so frame, boldness and alignment are
        ' set explicitly for every title.
        Dim prevCell As c印刷_Cell = pd
        Dim month As Integer
        Dim newCell As c印刷_Cell
        Dim dummyCell As c印刷_Cell
        For month = 開始月Idx To 終了月Idx
            pd = prevCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .NoFrame = False
                .FrameBold = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = cell幅 * 5 '5列
                .height = 行の高さ
                .Text1 = Format(fc.d日付関係.西暦M_Int(fc.d日付関係.翌月または前月(対象年月日_YYYY年4月1日, month)), "#") & "月"
            End With
            prevCell = pd
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = cell幅
                .Text1 = "繰越"
                first行.Add(pd)
            End With
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅 + cell幅
            End With
            newCell = pd
            pd = newCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pd
                .NoFrame = True
                .width = cell幅
                .Text1 = "当月売上"
                first行.Add(pd)
            End With
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅
                .Text1 = "入金額"
                first行.Add(pd)
            End With
            pd = newCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pd
                .FrameBold = 1
                .left = .left + cell幅
                .width = 0
            End With
            pd = newCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅
                .Text1 = "未収金額"
                first行.Add(pd)
            End With
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .width = cell幅
                .Text1 = "処理"
                first行.Add(pd)
            End With
            ' After March, the 次年度繰越 heading moves up one row and doubles its height, so it spans
            ' both heading rows like No.
            If month = 11 Then

                pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
                With pd
                    .top = .top - pd.height
                    .height = .height * 2
                    .width = cell幅 + 30 - 5 '30はNo項目　の幅
                    .Text1 = "次年度"
                    .Text2 = "繰越"
                    first行.Add(pd)
                End With
            End If

        Next

#Region " 明細行"
        Dim white As Color
        Dim tempP As List(Of cV4_データ_売掛入金)

        Dim isMatched流れ As Boolean = False

        Dim cnt2 As Integer = 0
        Dim colCnt As Integer
        Dim prev As c印刷_Cell
        Dim current As c印刷_Cell
        Dim newCell2 As c印刷_Cell
        Dim 月 As Integer
        ' Uses the same slot and total-row rules as the first page, so every page of a group shows
        ' the same users and row numbers.
        For cnt2 = 0 To 行数
            If isMatched流れ Then Exit For

            white = Color.White
            tempP = Nothing

            If リスト開始idx + cnt2 >= 利用者_年月別_売掛入金データリストListOfList.Count Then
                If pageNo = pageTotal - 1 Then 'ページ数の合計に達していれば
                    tempP = 合計行_売掛入金データ
                    white = 合計行_背景色
                    isMatched流れ = True
                Else
                    Exit For
                End If
            Else
                If cnt2 >= 行数 Then Exit For

                tempP = 利用者_年月別_売掛入金データリストListOfList.Item(リスト開始idx + cnt2)
            End If

            ' Starts at the No. column, index 0 in first行.
            colCnt = -1
            colCnt = colCnt + 1
            'データページ内行数分行をカウント
            prev = first行.Item(colCnt)
            pd = prev.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If Not isMatched流れ Then
                    .Text1 = CStr(リスト開始idx + cnt2 + 1) & " "
                End If
                .BackColor = white
            End With
            first行.Item(colCnt) = pd

            colCnt = colCnt + 1
            '利用者名
            current = first行.Item(colCnt)
            pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If isMatched流れ Then
                    .Text1 = "   合   計"
                Else
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(tempP.Item(0).氏名, 15, True)
                End If
                .BackColor = white
            End With
            first行.Item(colCnt) = pd

            ' 月 indexes the user's twelve records directly, so 9 to 11 means January to March.
            For 月 = 開始月Idx To 終了月Idx
                colCnt = colCnt + 1

                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = edit数値(tempP.Item(月).合計_前月繰越し分, 10, "#,##0", "", " ")
                    .BackColor = white
                End With
                first行.Item(colCnt) = pd

                pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
                With pd
                    .width = cell幅 + cell幅
                    .BackColor = white
                End With
                newCell2 = pd

                colCnt = colCnt + 1
                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    ' The same sales figure as on the first page: the month's billed total minus
                    ' its carry-in.
                    .Text1 = edit数値(tempP.Item(月).合計_当月請求金額 - tempP.Item(月).合計_前月繰越し分, 10, "#,##0", "", " ")
                End With
                first行.Item(colCnt) = pd

                colCnt = colCnt + 1
                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = edit数値(tempP.Item(月).合計_回収済み金額, 10, "#,##0", "", " ")
                End With
                first行.Item(colCnt) = pd

                pd = newCell2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pd
                    .FrameBold = 1
                    .left = .left + cell幅
                    .width = 0
                End With

                colCnt = colCnt + 1
                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = edit数値(tempP.Item(月).合計_当月のみ未回収分, 10, "#,##0", "", " ")
                    .BackColor = white
                End With
                first行.Item(colCnt) = pd

                colCnt = colCnt + 1
                current = first行.Item(colCnt)
                pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = "－"
                    ' The total row keeps "－". For users a carry-over takes precedence over 保留.
                    If isMatched流れ Then
                    ElseIf tempP.Item(月).合計_次月繰越し分 <> 0 Then
                        .Text1 = "繰越"
                    ElseIf tempP.Item(月).合計_当月のみ未回収分 <> 0 Then
                        .Text1 = "保留"
                    End If
                    .BackColor = white
                End With
                first行.Item(colCnt) = pd


                ' Only the January–March page reaches 11. Its extra column shows March's 合計_次月繰越し分
                ' as the amount carried into the next year.
                If 月 = 11 Then

                    colCnt = colCnt + 1
                    'データページ内行数分行をカウント
                    current = first行.Item(colCnt)
                    pd = current.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    With pd
                        .height = 行の高さ
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .Text1 = edit数値(tempP.Item(月).合計_次月繰越し分, 10, "#,##0", "", " ")
                        .BackColor = white
                    End With
                    first行.Item(colCnt) = pd
                End If

            Next
        Next
#End Region

        Call print年次集計_フッタ行(pdList, printWidth, serialPageNo)

    End Sub

    ''' <summary>
    ''' Adds the page number cell and advances the counter by one. The caller's variable holds the
    ''' next page's starting value.
    ''' </summary>
    Private Shared Sub print年次集計_フッタ行(pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByRef ページ通し番号 As Integer)

        ページ通し番号 += 1

        Dim pd As c印刷_Cell
        pd = New c印刷_Cell(pdList)
        With pd
            ' Fixed near the bottom of the page, centred across the full print width.
            .top = 1700
            .width = printWidth
            .height = 50
            .NoFrame = True
            .Text1 = "- " & ページ通し番号 & " -"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

    End Sub
#End Region

End Class
