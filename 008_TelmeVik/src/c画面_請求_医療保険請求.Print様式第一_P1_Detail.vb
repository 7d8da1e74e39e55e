' Builds the detail grid of page one of form 1 as a chain of c印刷_Cell objects. The grid has a
' header row, a vertical 医療保険 label down the left, five stacked sections and a closing ① 合計 row.
' The sections are 70+ general/low income, 70+ 7割, 本人, 家族 and 6歳; each has a title row, a
' bracketed vertical label, per-insurer label rows and a block of numbers. Every cell except the
' first is made with CellCopy to the right of, below, or at the same place as an earlier cell, so
' all positions chain from the first header cell at top 500 and the order of the steps is the
' layout. Each section writes subtotal slots 201–204 (plus 200 for 家族 and 六歳) into the caller's
' array, then a lookup table of indices picks which element prints on each 40-unit row. The total
' row is computed from all five arrays after every section has written its subtotals.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本


#Region " 帳票 "

    ''' <summary>
    ''' Each of the five arrays is indexed directly up to 204, and every element its lookup table
    ''' names is dereferenced for 件数/日数/金額/負担金額, so each array needs at least 205 slots with no
    ''' Nothing in those positions. Slots 200–204 are overwritten here, and the caller sees the new
    ''' values because an array passed ByVal still refers to the same array. Every cell is created
    ''' against pdList through the constructor or CellCopy.
    ''' </summary>
    Private Sub Print様式第一_P1_Detail(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell), _
                                    ByVal 高齢一() As 医療請求様式データ, _
                                    ByVal 高齢７() As 医療請求様式データ, _
                                    ByVal 本人() As 医療請求様式データ, _
                                    ByVal 家族() As 医療請求様式データ, _
                                    ByVal 六歳() As 医療請求様式データ)
        '-----------------------------------------------------
        ' Detail部の印刷
        '-----------------------------------------------------
        Dim pdCell As New c印刷_Cell(pdList)
        ' pdTitle1 and pdTitle2 are re-pointed at the current section's title row and bracket
        ' cell, and the next section is placed by copying down from pdTitle2. The sections must
        ' therefore be built in this order, each one reassigning these before the next starts.
        Dim pdTmp, pdTitle1, pdTitle2, pdTitle3, pdTitleA2, pdTitleB2, pdTitleBA2, pdTitleBC2 As c印刷_Cell
        Dim t高齢一() As Integer
        Dim t高齢７() As Integer
        Dim t本人() As Integer
        Dim t家族() As Integer
        Dim t六歳() As Integer

        ' Left edge of the 02 and 31～34 label cells, captured in the first section. After a split
        ' row, the next full-width row is copied down from a narrow right-hand sub-cell, and these
        ' values pull it back to the label column. Later sections reuse them, which works because
        ' every section's label rows start at the same x (60 + 80 past the left column).
        Dim i先頭left As Integer
        Dim j先頭left As Integer
        ' X of the 件数 data column, taken once in the first section; every data loop in every
        ' section resets left to it at the start of each new row.
        Dim iデータ先頭left As Integer
        Dim ic As Integer
        Dim p計A As 医療請求様式データ

        With pdCell

            '--------------------------------------------
            ' Detail部の印刷
            '--------------------------------------------

            '----------------------
            '   区分
            '----------------------
            pdCell.top = 500
            pdCell.left = mA4_左端_left + 20
            pdCell.width = 530
            pdCell.height = 16 * 5
            pdCell.NoFrame = False
            pdCell.FrameBold = 4
            ' Font 10 and centred text set here are carried into the other four header cells,
            ' which only change width and text.
            pdCell.FontSet(10)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.センター
            pdCell.TextAlignV = en.印刷セル_テキスト印刷位置.センター
            pdCell.Text1 = "区　　　　　　　分"

            ' Keeps the 区分 header as the anchor for the left-hand label column, because pdCell
            ' moves on across the other headers.
            Dim p区分 As c印刷_Cell = pdCell

            '----------------------------
            '   件数
            '----------------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.Text1 = "件数"

            '----------------------------
            '   日数
            '----------------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.Text1 = "日数"
            '----------------------------
            '   金額
            '----------------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 305
            pdCell.Text1 = "金額"
            '----------------------------
            '   負担金額
            '----------------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 305
            pdCell.Text1 = "負担金額"

            '----------------------------
            '   左端"医療保険"
            '----------------------------
            pdCell = p区分.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 40
            pdCell.height = 2040
            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Vertical text is made by putting one character per line with vbCrLf, in a 40-wide
            ' cell.
            pdCell.Text1 = "医" & vbCrLf & _
                           "療" & vbCrLf & _
                           "保" & vbCrLf & _
                           "険"

            '-----------------------------------------------------
            '       医保（70以上一般・低所得）と公費の併用
            '-----------------------------------------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 98 * 5
            pdCell.height = 8 * 5

            pdCell.FontSet(7)
            pdCell.Text1 = "医保（70以上一般・低所得）と公費の併用"
            ' pdTitle1 marks the title row; the section's data block starts to its right, so the
            ' first data row shares this row.
            pdTitle1 = pdCell
            '-----------------------------------------------------
            '       括弧
            '-----------------------------------------------------
            pdTitle2 = CType(pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下), c印刷_Cell)
            pdTitle2.width = 16 * 5
            pdTitle2.height = 80 * 5
            pdTitle2.NoFrame = False
            '-----------------------------------------------------
            '           医保単独　７０歳以上
            '-----------------------------------------------------
            pdTitleA2 = CType(pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)

            pdTitleA2.width = 8 * 5
            pdTitleA2.height = 80 * 5
            pdTitleA2.NoFrame = True
            pdTitleA2.FontSet(9)
            pdTitleA2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pdTitleA2.NoTextalignV = True
            pdTitleA2.Text1 = "医" & vbCrLf & _
                              "保" & vbCrLf & _
                              "単" & vbCrLf & _
                              "独" & vbCrLf & _
                              "  " & vbCrLf & _
                              "七" & vbCrLf & _
                              "○" & vbCrLf & _
                              "以" & vbCrLf & _
                              "上"

            '--------------------
            '  設定  （
            '--------------------
            pdTmp = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTmp.direction = 1
            pdTmp.left = pdTmp.left + 7
            pdTmp.top = pdTmp.top + 115
            pdTmp.Text1 = "（"

            ' Second vertical label column right of the first, keeping its 40 width, 400 height
            ' and no frame; its text is pushed to the bottom of the cell.
            pdTitleB2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)
            pdTitleB2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pdTitleB2.NoTextalignV = False
            pdTitleB2.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            pdTitleB2.Text1 = "一" & vbCrLf & _
                              "般" & vbCrLf & _
                              "・" & vbCrLf & _
                              "低" & vbCrLf & _
                              "所" & vbCrLf & _
                              "得" & vbCrLf & _
                              "　"

            ' The closing glyph sits 370 below the top of the 400-tall bracket. In the 70+7割
            ' section the same glyph uses 290, which is 80 less because that bracket is 80 shorter
            ' (320).
            pdTmp = CType(pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTmp.direction = 1
            pdTmp.left = pdTmp.left + 5
            pdTmp.top = pdTmp.top + 370
            pdTmp.Text1 = "）"

            '-----------------------
            '  01 （政）
            '-----------------------
            pdTitle3 = CType(pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)
            pdTitle3.width = 82 * 5
            pdTitle3.height = 8 * 5

            ' The frame is switched back on because this cell was copied from the frameless label
            ' column; every label row below copies from here and keeps the frame.
            pdTitle3.NoFrame = False

            pdTitle3.FontSet(8)
            pdTitle3.TextAlignV = en.印刷セル_テキスト印刷位置.センター

            pdTitle3.Text1 = "01　　 　　　　(政)"

            '-----------------------
            '  02 （船）
            '-----------------------
            pdCell = pdTitle3.CellCopy(pdList, en.印刷セル_コピー方向.下)


            pdCell.width = 44 * 5

            pdCell.height = 16 * 5
            pdCell.Text1 = "02 (船)"

            '-----------------------
            '  職務上
            '-----------------------
            i先頭left = pdCell.left
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)

            pdCell.width = 38 * 5
            pdCell.height = 8 * 5
            pdCell.Text1 = "職務上"
            '-----------------------
            '  職務外
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "職務外"

            '-----------------------
            '  03 （日）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.left = i先頭left
            pdCell.width = 82 * 5

            pdCell.Text1 = "03 　　　　　　(日)"
            '-----------------------
            '   04（日特）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "04 　　　　　(日特)"

            '-----------------------
            '  31～34 （共）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 44 * 5

            pdCell.height = 16 * 5
            pdCell.Text1 = "31～34 （共）"

            '----------------------
            '　下船3月
            '----------------------
            j先頭left = pdCell.left
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 38 * 5
            pdCell.height = 8 * 5
            pdCell.Text1 = "下船3月"
            '----------------------
            '　一般
            '----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "一般"
            '-----------------------
            '06 （組）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.left = j先頭left
            pdCell.width = 82 * 5

            pdCell.Text1 = "06　　　 　　　(組)"
            '-----------------------
            '　 　63・72～75 (退)
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)


            pdCell.Text1 = "63・72～75　 　(退)"
            '-----------------------
            '  小計
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "小計　　　　 　　　"

            '---------------------------
            pdCell = pdTitle1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.height = 8 * 5
            pdCell.NoFrame = False

            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

            '---------------------------------
            ' *データ*
            '---------------------------------
            iデータ先頭left = pdCell.left

            '小計の計算
            高齢一(201) = 医療請求様式データ.get小計_共済_一般(高齢一)
            高齢一(202) = 医療請求様式データ.get小計_共済_下船3月(高齢一)
            高齢一(203) = 医療請求様式データ.get小計_退職者(高齢一)
            高齢一(204) = 医療請求様式データ.get小計(高齢一)

            ' Row-order table: each entry is the array index printed on the next 40-unit row, top
            ' to bottom. The rows are title, 01, 02 職務上, 02 職務外, 03, 04, 31～34 下船3月, 31～34 一般, 06,
            ' 63・72～75, 小計. Its 11 entries × 40 = 440 = the title row plus the 400-tall bracket,
            ' so adding a label row needs a matching entry here and a taller bracket.
            t高齢一 = New Integer() {0, 1, 102, 2, 3, 4, _
                                   202, 201, 6, 203, _
                                   204}

            ' Each pass writes one row across the four columns. 件数 goes into a same-position copy
            ' of the current cell, then three copies go to the right, the last two widened to 305.
            For ic = 0 To t高齢一.Length - 1

                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                ' With only # placeholders, Format prints nothing for 0, so empty categories stay
                ' blank. For example, 1234567 becomes "1,234,567 " with the trailing space.
                pdCell.Text1 = Format(高齢一(t高齢一(ic)).件数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.Text1 = Format(高齢一(t高齢一(ic)).日数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(高齢一(t高齢一(ic)).金額, "#,###,###") & " "

                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(高齢一(t高齢一(ic)).負担金額, "#,###,###") & " "

                ' Steps down from the 負担金額 cell, then moves left back to the first data column and
                ' narrows to 280, because the copy starts under the 305-wide last column.
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                pdCell.left = iデータ先頭left
                pdCell.width = 280
            Next

            '===================================================
            '
            '       医保（70以上7割）と公費の併用
            '
            '===================================================
            pdCell = pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.width = 98 * 5
            pdCell.height = 8 * 5

            pdCell.FontSet(7)
            pdCell.Text1 = "医保（70以上7割）と公費の併用"
            pdTitle1 = pdCell

            '-----------------------------------------------------
            '       括弧
            '-----------------------------------------------------
            pdTitle2 = CType(pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下), c印刷_Cell)
            pdTitle2.width = 16 * 5
            pdTitle2.height = 64 * 5

            '-----------------------------------------------------
            '           医保単独　７０歳以上
            '-----------------------------------------------------
            pdTitleA2 = CType(pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)

            pdTitleA2.width = 8 * 5
            ' Frameless, so only the bracket cell's frame is drawn around the label area.
            pdTitleA2.NoFrame = True
            pdTitleA2.FontSet(9)
            pdTitleA2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pdTitleA2.NoTextalignV = True
            pdTitleA2.Text1 = "医" & vbCrLf & _
                              "保" & vbCrLf & _
                              "単" & vbCrLf & _
                              "独" & vbCrLf & _
                              "　" & vbCrLf & _
                              "七" & vbCrLf & _
                              "○"

            '--------------------
            '  設定  （
            '--------------------
            pdTmp = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTmp.direction = 1
            pdTmp.left = pdTmp.left + 7
            pdTmp.top = pdTmp.top + 115
            pdTmp.Text1 = "（"


            ' Keeps the 40 width and the frameless setting from the first label column; its bottom
            ' alignment puts the text at the foot of the 320-tall cell.
            pdTitleB2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)

            pdTitleB2.NoTextalignV = False
            pdTitleB2.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            pdTitleB2.Text1 = "以" & vbCrLf & _
                              "上" & vbCrLf & _
                              "七" & vbCrLf & _
                              "割" & vbCrLf & _
                              "　"
            ' 290 down instead of 370 because this bracket is 80 shorter than section 1's.
            pdTmp = CType(pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTmp.direction = 1
            pdTmp.left = pdTmp.left + 5
            pdTmp.top = pdTmp.top + 290
            pdTmp.Text1 = "）"


            '-----------------------
            '  01 （政）
            '-----------------------
            pdTitle3 = CType(pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)
            pdTitle3.width = 82 * 5
            pdTitle3.height = 8 * 5

            ' Frame switched back on, as in section 1, since this cell was copied from the
            ' frameless label column.
            pdTitle3.NoFrame = False
            pdTitle3.FontSet(8)
            pdTitle3.TextAlignV = en.印刷セル_テキスト印刷位置.センター

            pdTitle3.Text1 = "01　　 　　　　(政)"

            '-----------------------
            '  02 （船）
            '-----------------------
            pdCell = pdTitle3.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 44 * 5
            pdCell.height = 16 * 5
            pdCell.Text1 = "02 (船)"

            '-----------------------
            '  職務上
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 38 * 5
            pdCell.height = 8 * 5
            pdCell.Text1 = "職務上"

            '-----------------------
            '  職務外
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "職務外"

            '-----------------------
            '  31～34 （共）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.left = j先頭left
            pdCell.width = 44 * 5

            pdCell.height = 16 * 5

            pdCell.Text1 = "31～34 （共）"
            '----------------------
            '　下船3月
            '----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 38 * 5
            pdCell.height = 8 * 5
            pdCell.Text1 = "下船3月"
            '----------------------
            '　一般
            '----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "一般"
            '-----------------------
            '06 （組）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.left = j先頭left

            pdCell.width = 82 * 5

            pdCell.Text1 = "06　　　 　　　(組)"
            '-----------------------
            '　 　63・72～75 (退)
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "63・72～75　 　(退)"
            '-----------------------
            '  小計
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "小計　　　　 　　　"

            '---------------------------
            pdCell = pdTitle1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.height = 8 * 5
            pdCell.NoFrame = False

            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ


            '---------------------------------
            ' *データ*
            '---------------------------------
            '小計の計算
            高齢７(201) = 医療請求様式データ.get小計_共済_一般(高齢７)
            高齢７(202) = 医療請求様式データ.get小計_共済_下船3月(高齢７)
            高齢７(203) = 医療請求様式データ.get小計_退職者(高齢７)
            高齢７(204) = 医療請求様式データ.get小計(高齢７)


            ' 9 entries × 40 = 360 = title row + 320. The order is title, 01, 02 職務上, 02 職務外,
            ' 31～34 下船3月, 31～34 一般, 06, 63・72～75, 小計, which leaves out the 03 and 04 entries used
            ' in section 1.
            t高齢７ = New Integer() {0, 1, 102, 2, 202, 201, _
                                   6, 203, _
                                   204}

            ' Same row loop as section 1, resetting to iデータ先頭left and width 280 after each row.
            For ic = 0 To t高齢７.Length - 1
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                pdCell.Text1 = Format(高齢７(t高齢７(ic)).件数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.Text1 = Format(高齢７(t高齢７(ic)).日数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(高齢７(t高齢７(ic)).金額, "#,###,###") & " "

                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(高齢７(t高齢７(ic)).負担金額, "#,###,###") & " "

                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                pdCell.left = iデータ先頭left
                pdCell.width = 280
            Next

            '========================================
            '　　　医保本人と公費の併用
            '========================================
            pdCell = pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 98 * 5
            pdCell.height = 8 * 5
            pdCell.FontSet(7)
            pdCell.Text1 = "医保本人と公費の併用"
            pdTitle1 = pdCell

            '-----------------------------------------------------
            '       括弧
            '-----------------------------------------------------
            pdTitle2 = CType(pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下), c印刷_Cell)
            pdTitle2.width = 16 * 5
            pdTitle2.height = 88 * 5

            '-----------------------------------------------------
            '           医保単独　本人
            '-----------------------------------------------------
            pdTitleA2 = CType(pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)

            pdTitleA2.width = 16 * 5
            pdTitleA2.NoFrame = True

            pdTitleA2.FontSet(9)
            pdTitleA2.TextAlignH = en.印刷セル_テキスト印刷位置.センター

            pdTitleA2.NoTextalignV = True
            pdTitleA2.Text1 = "医" & vbCrLf & _
                              "保" & vbCrLf & _
                              "単" & vbCrLf & _
                              "独" & vbCrLf & _
                              "　" & vbCrLf & _
                              "本" & vbCrLf & _
                              "人" & vbCrLf & _
                              "　"

            '--------------------
            '  設定  （
            '--------------------
            pdTitleBA2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)

            pdTitleBA2.direction = 1
            pdTitleBA2.left = pdTitleBA2.left + 22 + 4
            pdTitleBA2.top = pdTitleBA2.top + 112
            pdTitleBA2.Text1 = "（"
            '--------------------
            '  設定  )
            '--------------------
            pdTitleBC2 = CType(pdTitleBA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)

            pdTitleBC2.direction = 1
            pdTitleBC2.top = pdTitleBC2.top + 112
            pdTitleBC2.Text1 = "）"


            ' pdTitleB2 here is the 01 label row itself (410 wide, framed), not a second vertical
            ' label as in sections 1 and 2; 80 + 410 = 490 still matches the title row.
            pdTitleB2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)
            pdTitleB2.width = 82 * 5
            pdTitleB2.height = 8 * 5
            pdTitleB2.NoFrame = False
            pdTitleB2.FontSet(8)
            pdTitleB2.NoTextalignV = False
            pdTitleB2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pdTitleB2.TextAlignV = en.印刷セル_テキスト印刷位置.センター

            pdTitleB2.Text1 = "01　　 　　　　(政)"

            '-----------------------
            '  02 （船）
            '-----------------------
            pdCell = pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 44 * 5
            pdCell.height = 16 * 5

            pdCell.Text1 = "02 (船)"

            '-----------------------
            '  職務上
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 38 * 5
            pdCell.height = 8 * 5
            pdCell.Text1 = "職務上"
            '-----------------------
            '  職務外
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "職務外"

            '-----------------------
            '  03 （日）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.left = i先頭left
            pdCell.width = 82 * 5

            pdCell.Text1 = "03 　　　　　　(日)"
            '-----------------------
            '   04（日特）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "04 　　　　　(日特)"

            '-----------------------
            '  31～34 （共）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 44 * 5
            pdCell.height = 16 * 5
            pdCell.Text1 = "31～34 （共）"

            '----------------------
            '　下船3月
            '----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 38 * 5
            pdCell.height = 8 * 5
            pdCell.Text1 = "下船3月"
            '----------------------
            '　一般
            '----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "一般"
            '-----------------------
            '06 （組）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.left = j先頭left
            pdCell.width = 82 * 5

            pdCell.Text1 = "06　　　 　　　(組)"
            '-----------------------
            '07 （自）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "07　　　　　　 (自)"
            '-----------------------
            '　 　63・72～75 (退)
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "63・72～75　 　(退)"
            '-----------------------
            '  小計
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "小計　　　　 　　　"
            '---------------------------
            pdCell = pdTitle1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.height = 8 * 5
            pdCell.NoFrame = False

            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

            '---------------------------------
            ' *データ*
            '---------------------------------
            '小計の計算
            本人(201) = 医療請求様式データ.get小計_共済_一般(本人)
            本人(202) = 医療請求様式データ.get小計_共済_下船3月(本人)
            本人(203) = 医療請求様式データ.get小計_退職者(本人)
            本人(204) = 医療請求様式データ.get小計(本人)

            ' 12 entries × 40 = 480 = title row + 440. This is section 1's order with 7 added
            ' after 6 for the extra 07 row.
            t本人 = New Integer() {0, 1, 102, 2, 3, 4, _
                                202, 201, 6, 7, 203, _
                                204}


            ' Same row loop as the earlier sections.
            For ic = 0 To t本人.Length - 1
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

                pdCell.Text1 = Format(本人(t本人(ic)).件数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.Text1 = Format(本人(t本人(ic)).日数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(本人(t本人(ic)).金額, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(本人(t本人(ic)).負担金額, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                pdCell.left = iデータ先頭left
                pdCell.width = 280
            Next

            '========================================
            '　　　家族と公費の併用
            '========================================

            pdCell = pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 98 * 5
            pdCell.height = 8 * 5
            pdCell.FontSet(7)
            pdCell.Text1 = "医保家族と公費の併用"
            pdTitle1 = pdCell

            '-----------------------------------------------------
            '       括弧
            '-----------------------------------------------------
            pdTitle2 = CType(pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下), c印刷_Cell)
            ' Bracket 320 tall = eight single rows of 40: 01, 02, 03, 04, 31～34, 06, 63・72～75 and
            ' 小計.
            pdTitle2.width = 16 * 5
            pdTitle2.height = 64 * 5

            '-----------------------------------------------------
            '           医保単独　家族
            '-----------------------------------------------------
            pdTitleA2 = CType(pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)

            pdTitleA2.width = 16 * 5
            pdTitleA2.NoFrame = True

            pdTitleA2.FontSet(9)
            pdTitleA2.TextAlignH = en.印刷セル_テキスト印刷位置.センター

            pdTitleA2.NoTextalignV = True
            pdTitleA2.Text1 = "医" & vbCrLf & _
                              "保" & vbCrLf & _
                              "単" & vbCrLf & _
                              "独" & vbCrLf & _
                              "　" & vbCrLf & _
                              "家" & vbCrLf & _
                              "族" & vbCrLf & _
                              "　"

            '--------------------
            '  設定  （
            '--------------------
            pdTitleBA2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTitleBA2.direction = 1
            pdTitleBA2.left = pdTitleBA2.left + 22 + 4
            pdTitleBA2.top = pdTitleBA2.top + 115
            pdTitleBA2.Text1 = "（"
            '--------------------
            '  設定  )
            '--------------------
            pdTitleBC2 = CType(pdTitleBA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTitleBC2.direction = 1
            pdTitleBC2.top = pdTitleBC2.top + 112
            pdTitleBC2.Text1 = "）"


            pdTitleB2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)

            pdTitleB2.width = 82 * 5
            pdTitleB2.height = 8 * 5
            pdTitleB2.NoFrame = False
            pdTitleB2.FontSet(8)
            pdTitleB2.NoTextalignV = False
            pdTitleB2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pdTitleB2.TextAlignV = en.印刷セル_テキスト印刷位置.センター

            pdTitleB2.Text1 = "01　　 　　　　(政)"

            '-----------------------
            '  02 （船）
            '-----------------------
            pdCell = pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "02 　　　　　　(船)"
            '-----------------------
            '  03 （日）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "03 　　　　　　(日)"
            '-----------------------
            '   04（日特）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "04 　　　　　(日特)"
            '-----------------------
            '  31～34 （共）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "31～34　　　   (共)"
            '-----------------------
            '06 （組）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "06　　　 　　　(組)"
            '-----------------------
            '　 　63・72～75 (退)
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "63・72～75　 　(退)"
            '-----------------------
            '  小計
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "小計　　　　 　　　"
            '---------------------------
            pdCell = pdTitle1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.height = 8 * 5
            pdCell.NoFrame = False
            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

            '---------------------------------
            ' *データ*
            '---------------------------------
            '小計の計算
            家族(200) = 医療請求様式データ.get小計_船(家族)
            家族(201) = 医療請求様式データ.get小計_共済_一般(家族)
            家族(202) = 医療請求様式データ.get小計_共済_下船3月(家族)
            家族(203) = 医療請求様式データ.get小計_退職者(家族)
            家族(204) = 医療請求様式データ.get小計(家族)

            ' 9 entries × 40 = 360 = title row + 320. The order is title, 01, 02 (200), 03, 04,
            ' 31～34 (201), 06, 63・72～75 (203), 小計 (204).
            t家族 = New Integer() {0, 1, 200, 3, 4, 201, _
                                6, 203, _
                                204}

            ' Same row loop as the earlier sections.
            For ic = 0 To t家族.Length - 1
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                pdCell.Text1 = Format(家族(t家族(ic)).件数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.Text1 = Format(家族(t家族(ic)).日数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(家族(t家族(ic)).金額, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(家族(t家族(ic)).負担金額, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                pdCell.left = iデータ先頭left
                pdCell.width = 280
            Next

            '=========================================================
            '              医保（6歳）と公費の併用
            '=========================================================
            pdCell = pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 98 * 5
            pdCell.height = 8 * 5
            pdCell.FontSet(7)
            pdCell.Text1 = "医保（6歳）と公費の併用"
            pdTitle1 = pdCell
            '-----------------------------------------------------
            '       括弧
            '-----------------------------------------------------
            pdTitle2 = CType(pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下), c印刷_Cell)
            pdTitle2.width = 16 * 5
            pdTitle2.height = 64 * 5

            '-----------------------------------------------------
            '           医保単独　六歳
            '-----------------------------------------------------
            pdTitleA2 = CType(pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTitleA2.width = 16 * 5
            pdTitleA2.NoFrame = True

            pdTitleA2.FontSet(9)
            pdTitleA2.TextAlignH = en.印刷セル_テキスト印刷位置.センター

            pdTitleA2.NoTextalignV = True
            pdTitleA2.Text1 = "医" & vbCrLf & _
                              "保" & vbCrLf & _
                              "単" & vbCrLf & _
                              "独" & vbCrLf & _
                              "　" & vbCrLf & _
                              "六" & vbCrLf & _
                              "歳" & vbCrLf & _
                              "　"

            '--------------------
            '  設定  （
            '--------------------
            pdTitleBA2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            ' Same construction as in 家族, but the opening glyph is shifted 28 right instead of 26,
            ' and the closing glyph drops 120 instead of 112.
            pdTitleBA2.direction = 1
            pdTitleBA2.left = pdTitleBA2.left + 22 + 6
            pdTitleBA2.top = pdTitleBA2.top + 115
            pdTitleBA2.Text1 = "（"
            '--------------------
            '  設定  )
            '--------------------
            pdTitleBC2 = CType(pdTitleBA2.CellCopy(pdList, en.印刷セル_コピー方向.同位置), c印刷_Cell)
            pdTitleBC2.direction = 1
            pdTitleBC2.top = pdTitleBC2.top + 120
            pdTitleBC2.Text1 = "）"


            pdTitleB2 = CType(pdTitleA2.CellCopy(pdList, en.印刷セル_コピー方向.右), c印刷_Cell)

            pdTitleB2.width = 82 * 5
            pdTitleB2.height = 8 * 5
            pdTitleB2.NoFrame = False
            pdTitleB2.FontSet(8)
            pdTitleB2.NoTextalignV = False
            pdTitleB2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            pdTitleB2.TextAlignV = en.印刷セル_テキスト印刷位置.センター

            pdTitleB2.Text1 = "01 　　　　　　(政)"

            '-----------------------
            '  02 （船）
            '-----------------------
            pdCell = pdTitleB2.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "02 　　　　　　(船)"
            '-----------------------
            '  03 （日）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "03 　　　　　　(日)"
            '-----------------------
            '   04（日特）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "04 　　　　　(日特)"
            '-----------------------
            '  31～34 （共）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "31～34　　　   (共)"
            '-----------------------
            '06 （組）
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "06　　　 　　　(組)"
            '-----------------------
            '　 　63・72～75 (退)
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            pdCell.Text1 = "63・72～75　 　(退)"
            '-----------------------
            '  小計
            '-----------------------
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.Text1 = "小計　　　　 　　　"
            '---------------------------
            pdCell = pdTitle1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdCell.width = 280
            pdCell.height = 8 * 5
            pdCell.NoFrame = False
            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ


            '----------------------------------------
            ' *データ*
            '----------------------------------------
            '小計の計算
            六歳(200) = 医療請求様式データ.get小計_船(六歳)
            六歳(201) = 医療請求様式データ.get小計_共済_一般(六歳)
            六歳(202) = 医療請求様式データ.get小計_共済_下船3月(六歳)
            六歳(203) = 医療請求様式データ.get小計_退職者(六歳)
            六歳(204) = 医療請求様式データ.get小計(六歳)

            t六歳 = New Integer() {0, 1, 200, 3, 4, 201, _
                               6, 203, _
                                204}

            ' Same row loop as the earlier sections; after it, pdCell sits one row below the 小計
            ' data row.
            For ic = 0 To t六歳.Length - 1
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                pdCell.Text1 = Format(六歳(t六歳(ic)).件数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.Text1 = Format(六歳(t六歳(ic)).日数, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(六歳(t六歳(ic)).金額, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                pdCell.width = 305
                pdCell.Text1 = Format(六歳(t六歳(ic)).負担金額, "#,###,###") & " "
                pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                pdCell.left = iデータ先頭left
                pdCell.width = 280
            Next
            '=================================================
            '
            '     ①　合　計
            '
            '=================================================
            pdCell = pdTitle2.CellCopy(pdList, en.印刷セル_コピー方向.下)
            pdCell.width = 98 * 5
            pdCell.height = 8 * 5
            pdCell.FontSet(7)
            pdCell.Text1 = "①　合　計"

            ' Called only after all five arrays have had their subtotal slots written above.
            p計A = 医療請求様式データ.get合計_医保(高齢一, 高齢７, 本人, 家族, 六歳)

            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)

            pdCell.width = 280
            pdCell.FontSet(9)
            pdCell.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' A zero total uses the "#,###,##0" pattern so it prints "0 " instead of the blank
            ' that "#,###,###" gives for 0. Nonzero values come out the same with either pattern,
            ' for example 1500 as "1,500 ".
            If p計A.件数 = 0 Then
                pdCell.Text1 = Format(p計A.件数, "#,###,##0") & " "
            Else
                pdCell.Text1 = Format(p計A.件数, "#,###,###") & " "
            End If

            ' The 日数 cell is kept in pdTmp as the base for the next column, because pdCell is
            ' about to become an overlay with a negated height.
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.右)

            pdTmp = pdCell

            ' A same-position overlay with FrameBold 4, AttrLine on and its height negated. No
            ' value is written into the 日数, 金額 or 負担金額 cells of this row, and each gets an overlay
            ' like this instead.
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            pdCell.FrameBold = 4
            pdCell.AttrLine = True
            pdCell.height = -pdCell.height

            ' The next column is copied from the base cell, not the overlay, so it starts with a
            ' positive height; its width is set back to 305.
            pdCell = pdTmp.CellCopy(pdList, en.印刷セル_コピー方向.右)

            pdCell.width = 305

            ' Same pattern as the previous column: keep the base cell before making its overlay.
            pdTmp = pdCell

            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            pdCell.FrameBold = 4
            pdCell.AttrLine = True
            pdCell.height = -pdCell.height

            ' 負担金額 column of the total row, again copied from the base cell rather than the
            ' overlay.
            pdCell = pdTmp.CellCopy(pdList, en.印刷セル_コピー方向.右)

            pdCell.width = 305

            ' The last overlay; nothing is copied from it afterwards.
            pdCell = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            pdCell.FrameBold = 4
            pdCell.AttrLine = True
            pdCell.height = -pdCell.height

        End With

    End Sub
#End Region


End Class
