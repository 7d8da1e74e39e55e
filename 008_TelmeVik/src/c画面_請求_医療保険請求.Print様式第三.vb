' Lays out the printed pages of a visiting-nursing medical-insurance claim as lists of c印刷_Cell
' objects, one list per page, each appended to pdListOfList. Print様式第三 splits the claim records
' into runs with the same 出力対象年月. m_集計2Print様式第三 sorts each run by 保険者番号, totals the insurance and
' public-expense figures, and emits a page whenever the prefecture digits of 保険者番号 change and
' after the last record. Each page is built by calling header, detail and footer routines, which
' place cells by chaining CellCopy from the previous cell. The totals in 保険Data and 公費Data are
' cleared after every page, and pageカウント counts the pages.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本



#Region "        Sub Print様式第二_三_Detail_公費      "
    ''' <summary>
    ''' Draws the two rows for the public-expense entry at position i of 公費buff. The upper row shows
    ''' the claimed count, days, amount and co-payment, read from kData at the index stored in
    ''' 公費buff(i); the lower "decided" row stays empty. When i is past the end of 公費buff every value
    ''' cell is left blank, so the caller can draw empty rows. nowTop returns the top of the row
    ''' that follows the pair.
    ''' </summary>
    Private Sub Print様式第二_三_DetailExtracted_公費(ByVal t As Integer, ByVal pdList As List(Of c印刷_Cell), ByVal 公費buff As List(Of Integer), ByVal i As Integer, ByVal kData() As 医療請求様式データ, ByRef nowTop As Integer)
        Dim pdCell As c印刷_Cell
        Dim l As Integer
        pdCell = New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            ' The left cell is 90 high, so it spans both 45-high rows to its right, and it shows
            ' the stored index itself.
            .left = mA4_左端_left + 30
            .top = t
            .width = 280
            .height = 90
            .FontSet(10, "ＭＳ ゴシック")
            .NoFrame = False
            .FrameBold = 4
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            If 公費buff.Count > i Then
                .Text1 = 公費buff(i).ToString
            Else
                .Text1 = ""
            End If
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell '(ここは、公費の欄)
            .width = 120
            .height = 45
            .FontSet(9, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "　請求"
        End With
        ' l records the left edge of the 請求 cell; the bold frame and the ※決定 row both restart from
        ' it.
        l = pdCell.left
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 220
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If 公費buff.Count > i Then
                ' Format with # placeholders prints no digits for zero, so a count of 0 gives just
                ' " ", while 1234567 gives "1,234,567 ".
                .Text1 = Format(kData(公費buff(i)).件数, "#,###,###") & " "
            Else
                .Text1 = ""
            End If
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 220
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If 公費buff.Count > i Then
                .Text1 = Format(kData(公費buff(i)).日数, "#,###,###") & " "
            Else
                .Text1 = ""
            End If
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 260
            If 公費buff.Count > i Then
                .Text1 = Format(kData(公費buff(i)).金額, "#,###,###") & " "
            Else
                .Text1 = ""
            End If
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            ' The co-payment is printed only when that ini option is on, and kData is indexed only
            ' when i is within 公費buff.
            If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 公費buff.Count > i Then
                '公費自己負担額が無い(0円)を印刷する場合に使う。
                If kData(公費buff(i)).公費自己負担額 = 0 Then
                    ' Zero would format to an empty string, so a separate option decides whether
                    ' "0 " is written or the cell stays blank.
                    .Text1 = CStr(IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", ""))
                Else
                    .Text1 = Format(kData(公費buff(i)).公費自己負担額, "#,###,###") & " "
                End If
            Else
                .Text1 = ""
            End If
            .width = 300
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell
            .left = l
            .top = t
            ' The width is the sum of the five columns to the right of the left cell, 1120, so one
            ' bold rectangle encloses the 請求 row from l onward.
            .width = 120 + 220 + 220 + 260 + 300
            .FrameBold = 8
        End With
        '外枠を作る
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .left = l
            .width = 120
            .FontSet(9, "ＭＳ ゴシック")
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "※決定"
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 220
            .Text1 = ""
        End With
        ' This copy is left unchanged, so the days column keeps the 220 width and blank text.
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 260
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 300
        End With

        ' A frameless cell one row lower is placed only so its top can be returned in nowTop,
        ' where the caller's next row begins.
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .NoFrame = True
        End With
        nowTop = pdCell.top
    End Sub
#End Region
#Region "        Sub Print様式第二_Footer               "
    ''' <summary>
    ''' Draws the high-cost medical-expense box below the detail table, with 件数 and 金額 rows for
    ''' general insured persons and for retirees, all value cells blank. It also places a paper-size
    ''' note at the bottom edge of the page.
    ''' </summary>
    Private Sub Print様式第二_Footer(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))
        Dim pdCell, xpdCell, ypdCell As c印刷_Cell
        pdCell = New c印刷_Cell(pdList)
        With pdCell
            ' Each public-expense kind beyond three adds a 90-high row to the table above, so the
            ' box moves down by the same amount; with 5 kinds, top = 1790 + 2 * 90 = 1970.
            If 公費種類数 > 3 Then
                .top = 1790 + (公費種類数 - 3) * 90
            Else
                .top = 1790
            End If
            .left = mA4_左端_left + 430
            .width = 220
            .height = 90
            .FontSet(9, "ＭＳ ゴシック")
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "※高額療養費"
        End With

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .Text1 = "一般被保険者"
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 80
            .height = 45
            .Text1 = "件数"
        End With
        ' xpdCell keeps the 件数 label cell, so the 金額 label can be copied directly beneath it and
        ' the 退職者 block can start from it.
        xpdCell = pdCell
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 180
            .Text1 = ""
        End With

        pdCell = xpdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .Text1 = "金額"
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 180
            .Text1 = ""
        End With

        pdCell = xpdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            ' Copying right from the 件数 label lands where the 180-wide blank value cell already
            ' is, so 180 more is added to clear it.
            .left = .left + 180
            .width = 210
            .height = 90
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "退職者"
        End With

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 90
            .height = 45
            .Text1 = "件数"
        End With
        ' ypdCell plays the same role for the retiree block, anchoring its 金額 row.
        ypdCell = pdCell
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 260
            .Text1 = ""
        End With
        pdCell = ypdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .Text1 = "金額"
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 260
            .Text1 = ""
        End With

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell
            ' The note sits at the page's bottom edge, wherever the box itself ended up.
            .top = mA4_たて_height
            .left = mA4_左端_left + 80
            .width = 800
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "備考　この用紙は、日本工業規格A列4番とすること。"
        End With
    End Sub
#End Region
    ''' <summary>
    ''' Splits the records into consecutive runs with the same 出力対象年月 and hands each run to
    ''' m_集計2Print様式第三. Records are not re-sorted here, so a month that reappears after another
    ''' month forms a separate run. For months A, A, B, the run of two is flushed when B arrives and
    ''' the run of one when the last record is added. An empty list produces no pages.
    ''' </summary>
    Sub Print様式第三(ByVal i医療請求データリスト As List(Of cデータ_医療_保険請求), ByRef pdList As List(Of c印刷_Cell), ByRef pdListOfList As List(Of List(Of c印刷_Cell)))
        '対象年月毎に対象者をグループ化
        Dim 前回対象年月 As Integer
        Dim 対象者数 As Integer
        Dim aData As List(Of cデータ_医療_保険請求) = New List(Of cデータ_医療_保険請求)
        前回対象年月 = 0
        対象者数 = 0
        For Each cData In i医療請求データリスト
            ' 対象者数 > 0 prevents a flush before the first record; the flush comes before adding the
            ' current record, which then opens the next run.
            If 0 < 対象者数 AndAlso 前回対象年月 <> cData.出力対象年月 Then
                m_集計2Print様式第三(aData, pdList, pdListOfList)
                aData.Clear()
            End If
            aData.Add(cData)
            前回対象年月 = cData.出力対象年月
            対象者数 += 1
            ' The last record forces the final flush, since no later month change would trigger
            ' it.
            If 対象者数 = i医療請求データリスト.Count Then
                m_集計2Print様式第三(aData, pdList, pdListOfList)
                aData.Clear()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the pages for one month's records. After sorting by 保険者番号, records with the same
    ''' prefecture digits are summed into 保険Data and 公費Data. When the digits change, a page is
    ''' emitted from the previous record and the totals before the current record is counted. The
    ''' last record is counted first and then printed. pdList is replaced by a new list on entry and
    ''' after each page, so the caller's variable ends on an empty list.
    ''' </summary>
    Private Sub m_集計2Print様式第三(ByVal iListData As List(Of cデータ_医療_保険請求), ByRef pdList As List(Of c印刷_Cell), ByRef pdListOfList As List(Of List(Of c印刷_Cell)))
        Dim 件数 As Integer
        Dim sortList As List(Of cデータ_医療_保険請求) = 医療請求_集計.保険者番号でソート(iListData)
        Dim 前Data As cデータ_医療_保険請求
        Dim 今都道府県, 前都道府県 As Integer
        Dim Is改ページ As Boolean
        Dim 保険Data(2) As 医療請求様式データ
        保険Data(0) = New 医療請求様式データ
        保険Data(1) = New 医療請求様式データ
        ' Slots 0 to 100 are indexed by the first two digits of a public-expense payer number, so
        ' any two-digit prefix has a slot.
        Dim 公費Data(100) As 医療請求様式データ
        Dim j As Integer
        Dim l, m, n, o As Integer
        For j = 0 To UBound(公費Data)
            公費Data(j) = New 医療請求様式データ
        Next
        件数 = 0
        前Data = New cデータ_医療_保険請求
        前都道府県 = 0
        今都道府県 = 0
        Is改ページ = False
        pdList = New List(Of c印刷_Cell)
        For Each cData As cデータ_医療_保険請求 In sortList
            ' The prefecture comes from characters 3 and 4 of 保険者番号; for "39271234" it is 27. The
            ' first record can never cause a break.
            If 件数 <> 0 Then
                前都道府県 = fc.ToInt(Mid(前Data.保険者番号, 3, 2), False)
                今都道府県 = fc.ToInt(Mid(cData.保険者番号, 3, 2), False)
                If 今都道府県 <> 前都道府県 Then Is改ページ = True
            Else
                Is改ページ = False
            End If
            ' The page uses 前Data because it covers the records already summed, not cData.
            If Is改ページ Then
                Print様式第三_Header(前Data, pdList)
                Print様式第三_Detail(前Data, pdList, 保険Data, 公費Data)
                Print様式第三_Footer(前Data, pdList)
                pdListOfList.Add(pdList)
                pageカウント += 1
                保険Data(0).clear()
                保険Data(1).clear()
                For l = 0 To UBound(公費Data)
                    公費Data(l).clear()
                Next
                pdList = New List(Of c印刷_Cell)
                Is改ページ = False
            End If
            ' Public-expense figures go into the slot for each payer's two-digit prefix. When both
            ' payers share a prefix, their days, amounts and co-payments are added and counted
            ' once in that slot; otherwise each payer's figures go to its own slot.
            If cData.公費負担者番号(0) <> "" Then
                m = fc.ToInt(Mid(cData.公費負担者番号(0), 1, 2), False)
                If "" = cData.公費負担者番号(1) Then
                    公費Data(m).add公費(cData.実日数_公費１, cData.請求金額_公費１, cData.負担金額_公費１)
                Else
                    n = fc.ToInt(Mid(cData.公費負担者番号(1), 1, 2), False)
                    If m = n Then
                        公費Data(m).add公費(cData.実日数_公費１ + cData.実日数_公費２, cData.請求金額_公費１ + cData.請求金額_公費２, cData.負担金額_公費１ + cData.負担金額_公費２)
                    Else
                        公費Data(m).add公費(cData.実日数_公費１, cData.請求金額_公費１, cData.負担金額_公費１)
                        公費Data(n).add公費(cData.実日数_公費２, cData.請求金額_公費２, cData.負担金額_公費２)
                    End If
                End If
            End If
            ' "高齢" goes to slot 0, and "高齢７" and every other value go to slot 1.
            If cData.本人_家族 = "高齢" Then
                保険Data(0).add(cData.実日数_保険, cData.請求金額_保険, cData.様式記載用_負担額)
            ElseIf cData.本人_家族 = "高齢７" Then
                保険Data(1).add(cData.実日数_保険, cData.請求金額_保険, cData.様式記載用_負担額)
            Else
                保険Data(1).add(cData.実日数_保険, cData.請求金額_保険, cData.様式記載用_負担額)
            End If
            件数 += 1
            ' The last record is printed with its own data, because it is already in the totals
            ' and no later record will trigger a break.
            If 件数 = sortList.Count Then
                Print様式第三_Header(cData, pdList)
                Print様式第三_Detail(cData, pdList, 保険Data, 公費Data)
                Print様式第三_Footer(cData, pdList)
                pdListOfList.Add(pdList)
                pageカウント += 1
                保険Data(0).clear()
                保険Data(1).clear()
                For o = 0 To UBound(公費Data)
                    公費Data(o).clear()
                Next
                pdList = New List(Of c印刷_Cell)
                Is改ページ = False
            Else
                前Data = cData
            End If
        Next
    End Sub
    ''' <summary>
    ''' Draws the page frame and the top of form 3: the claimed month, the title, the vertical form
    ''' name and the addressee. It then adds the station code, address, names and telephone, the
    ''' operator's name with seal mark, and today's date.
    ''' </summary>
    Private Sub Print様式第三_Header(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))
        Dim pdCell As New c印刷_Cell
        pdCell = New c印刷_Cell(pdList)
        With pdCell
            .top = mA4_上端_top
            .left = mA4_左端_left
            .width = mA4_たて_width
            ' The frame runs from the top margin to the page height, enclosing the whole page.
            .height = mA4_たて_height - mA4_上端_top
            .NoFrame = False
            .FrameBold = 8
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell
            .top = mA4_上端_top + 20
            .left = mA4_左端_left
            .width = 80
            .height = 40
            .NoFrame = True
            .FontSet(10, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 出力対象年月 is turned into the first day of that month and shown as an era year and month
            ' followed by 分.
            .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(iData.出力対象年月)) & "分"
        End With
        Dim xpdCell As c印刷_Cell
        xpdCell = pdCell
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 800
            .FontSet(10, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "訪問看護療養費請求書"
        End With


        '横書きの経路。 右方向
        '右にある、様式第二。 横書き　縦文字

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .top = mA4_上端_top
            ' Left equals the page width, which places the form name in the right margin outside
            ' the frame; one character per line makes it read top to bottom.
            .left = mA4_たて_width
            .width = 60
            .height = 180
            .NoFrame = True
            .FontSet(11, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "様" & vbCrLf &
                    "式" & vbCrLf &
                    "第" & vbCrLf &
                    "三"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        '次に、その下にある、保険者です。
        pdCell = xpdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .height = 20
            .Text1 = ""
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .width = 180
            .height = 40
            .FontSet(9, "ＭＳ ゴシック")
            .NoFrame = True
            .Text1 = "保  険  者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell
            .left = mA4_左端_left + 1000
            .width = 240
            .FontSet(8, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "ステーションコード"
        End With
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .width = 500
            .height = 30
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .FontSet(10, "ＭＳ ゴシック")
            .Text1 = iData.都道府県番号 & " - " & iData.訪問看護ステーションコード
            .WithUnderLine = en.WithUnderLine_傍線の位置情報.傍線位置_下
        End With


        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .left = mA4_左端_left
            .width = 600
            .height = 40
            .FontSet(9, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            Dim b保険者番号 As String = ""
            Dim b保険者名称 As String = ""
            ' Characters 3 and 4 of 保険者番号 pick the 広域連合 number and the prefecture name used as the
            ' addressee; they must be numeric for CInt.
            b保険者番号 = c医療_請求_利用者情報.c医療_広域連合.f_Find広域連合番号(CInt(Mid(iData.保険者番号, 3, 2)))
            b保険者名称 = c医療_請求_利用者情報.c医療_広域連合.f_Find都道府県(CInt(Mid(iData.保険者番号, 3, 2))) & "後期高齢者医療広域連合"

            .Text1 = " "
            ' m請求先_様式三 chooses number, name or both; any other value leaves only the leading space
            ' and 殿.
            If "両方" = m請求先_様式三 Then
                .Text1 = .Text1 & " " & b保険者番号 & " " & b保険者名称
            ElseIf "保険者番号" = m請求先_様式三 Then
                .Text1 = .Text1 & " " & b保険者番号
            ElseIf "保険者名" = m請求先_様式三 Then
                .Text1 = .Text1 & " " & b保険者名称

            End If
            .Text1 = .Text1 & "  殿"
        End With

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .left = 350
            .width = 350
            .Text1 = "下記のとおり請求する。"
        End With

        '-----------------------------------
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .left = mA4_左端_left + 750
            .width = 270
            .height = 90
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .FontSet(7, "ＭＳ ゴシック")
            .Text1 = "訪問看護ステーション  "
            .Text2 = "の所在地および名称    "
        End With

        Dim intStationAddress行数 As Integer
        Dim iStation住所() As String
        Dim sStationAddress As String
        intStationAddress行数 = 2   '初期値
        ReDim iStation住所(1)
        sStationAddress = iData.訪問看護ステーションの住所地_都道府県 & iData.訪問看護ステーションの住所地_市区町村 & iData.訪問看護ステーションの住所地
        '２行目が書いてある場合は、無条件に　２行を印刷。
        If "" <> iData.訪問看護ステーションの住所地2 Then
            ' A filled second address line always gives two lines, each cut to 一行あたりの文字数_ステーション住所
            ' characters.
            iStation住所(0) = Mid(sStationAddress, 1, 一行あたりの文字数_ステーション住所)
            iStation住所(1) = Mid(iData.訪問看護ステーションの住所地2, 1, 一行あたりの文字数_ステーション住所)
        Else
            '２行目が無い場合は、文字数が多い場合は、2行目に表示する。
            If fc.s文字関係.LenB(sStationAddress) > 一行あたりの文字数_ステーション住所 * 2 Then
                ' With no second line, the address wraps only when its byte length exceeds twice
                ' the per-line character count, which allows for double-byte characters.
                ' MakeSentence is called twice, and its elements 1 and 2 become the two lines.
                iStation住所(0) = m印刷処理.MakeSentence(sStationAddress, 一行あたりの文字数_ステーション住所, vbNewLine)(1)
                iStation住所(1) = m印刷処理.MakeSentence(sStationAddress, 一行あたりの文字数_ステーション住所, vbNewLine)(2)
            Else
                intStationAddress行数 = 1
                iStation住所(0) = sStationAddress
            End If
        End If


        Dim iCnt As Integer
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' Each pass fills the current cell with one address line and then moves pdCell one row
        ' down, so after the loop pdCell sits under the last line.
        For iCnt = 0 To intStationAddress行数 - 1
            With pdCell
                .FontSet(6, "ＭＳ ゴシック")
                .Text1 = iStation住所(iCnt)
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 700
                .height = 30
                .BackColor = Color.White
                .NoFrame = True
            End With

            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        Next
        With pdCell '住所地の下に

            .width = 800
            .height = 60
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontSet(6, "ＭＳ ゴシック")
            ' Corporation and station names are cut to 50 bytes, and the TEL line appears only
            ' when a number is present.
            .Text1 = PropLog.midByte(iData.法人名, 50)
            .Text2 = PropLog.midByte(iData.訪問看護ステーションの名称, 50)
            If "" <> iData.訪問看護ステーションのTEL Then
                .Text3 = "TEL " & iData.訪問看護ステーションのTEL
            Else
                .Text3 = ""
            End If
        End With

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdCell
            .left = mA4_左端_left + 750
            .FontSet(7, "ＭＳ ゴシック")
            .width = 700
            .height = 50
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The label and the operator name together are cut to 58 bytes.
            .Text1 = PropLog.midByte("指定訪問看護事業者氏名  " & iData.事業者氏名, 58)
        End With

        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdCell
            .width = 220
            .Text1 = "印"
            .FontSet(10, "ＭＳ ゴシック")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With
        ' Copied at the same position and then moved to the left margin, so the date shares the
        ' row of the operator name and seal; the cell is tagged "当日".
        pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell
            .left = mA4_左端_left
            .width = 340
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Tag = "当日"
        End With
    End Sub
End Class
