' Draws the billing-summary box (請求額集計欄) of a billing statement. It appends print cells (c印刷_Cell)
' to pDataList and moves endOfTop below the box so the next section can follow it. The method
' first picks the row labels for the form from the exchange-info ID in ydKihon. It then loads the
' insurance values (w_k) and the public-funding values (w_h) from ydSyukei and ydKihon, and for
' some IDs the 特定治療・特別療養費 values (k_c/h_c). Every digit, label and rule line comes from chaining
' CellCopy calls off an anchor cell, so the order of the copies sets the layout.
Partial Public Class cListRecord

#Region "← 請求明細書の印刷 (請求額集計欄)"
    ''' <summary>
    ''' 請求額集計欄(様式３等を除く)
    ''' </summary>
    Private Sub Print様式3_4_5_6_8_9_請求額集計欄(ByRef pDataList As List(Of c印刷_Cell),
                                   ByRef columnList() As Short,
                                   ByVal ydKihon As cRecord, _
                                   ByVal ydSyukei As cRecord, _
                                   ByVal ydTokutei() As cRecord, _
                                   ByRef endOfTop As Integer _
                                  )
        Dim w_col As Integer
        Dim w_shade As Long = RGB(212, 212, 212)

        ' Index 0 is never filled. Labels live at 1..n, and the row loop runs from 1 to
        ' w_name.Length - 1, so the array size after ReDim is the number of rows drawn. If the ID
        ' matches no case, the array keeps only index 0 and no data rows are printed.
        Dim w_name(0) As String
        '項目名
        Dim w_itemCount As Integer
        ' w_k and w_h hold values on the same index as w_name. Each ReDim gives a fresh all-zero
        ' array, so any slot a case does not assign prints as zero.
        Dim w_item(1) As String
        '項目内容
        Dim w_k(1) As Integer
        '保険分
        Dim w_h(1) As Integer
        '公費分

        Dim k_c(1) As Integer
        ' k_c/h_c stay zero-filled two-slot arrays unless the ID is 7143–7177 or 7183–7195. They
        ' are only read in the 特定治療 block, which runs just for 7155, 7156, 7194 and 7195.
        Dim h_c(1) As Integer


        ' This default of one row only matters when no case below matches. It drives the height of
        ' the outer frame.
        w_itemCount = 1

        ' The ID is taken through Val, so the comparisons are numeric. A non-numeric or empty ID
        ' gives 0 and falls through every case.
        Select Case Val(Val(ydKihon._交換情報識別番号))
            Case 7171, 7172
                ' Five rows: unit total, unit price, rate, billed amount and user burden. w_k and
                ' w_h follow the same 1..5 layout.
                ReDim w_name(5)
                w_name(1) = "①単位数合計"
                w_name(2) = "②単位数単価"
                w_name(3) = "③給付率"
                w_name(4) = "④請求額（円）"
                w_name(5) = "⑤利用者負担額（円）"
                ReDim w_k(5)
                w_k(1) = ydSyukei.保険_単位数合計
                w_k(2) = ydSyukei.保険_単位数単価
                w_k(3) = ydKihon.保険給付率
                w_k(4) = ydSyukei.保険_請求額
                w_k(5) = ydSyukei.保険_利用者負担額

                ReDim w_h(5)
                ' Only the public-funding slot named by 公費識別フラグ (1, 2 or 3) is copied. Any other
                ' value leaves w_h all zero. The unit-price slot w_h(2) is never set here.
                Select Case ydKihon.公費識別フラグ
                    Case 1
                        w_h(1) = ydSyukei.公費1_単位数合計
                        w_h(3) = ydKihon.公費1給付率
                        w_h(4) = ydSyukei.公費1_請求額
                        w_h(5) = ydSyukei.公費1_本人負担額

                    Case 2
                        w_h(1) = ydSyukei.公費2_単位数合計
                        w_h(3) = ydKihon.公費2給付率
                        w_h(4) = ydSyukei.公費2_請求額
                        w_h(5) = ydSyukei.公費2_本人負担額
                    Case 3
                        w_h(1) = ydSyukei.公費3_単位数合計
                        w_h(3) = ydKihon.公費3給付率
                        w_h(4) = ydSyukei.公費3_請求額
                        w_h(5) = ydSyukei.公費3_本人負担額
                End Select

                w_itemCount = 5

            Case 7173, 7174
                ' The 8-row layout adds ③外部利用型外単位数, so every later index moves down by one
                ' compared with the 7-row branch. Rate is at 6 here and at 5 below.
                If Me.Is平成24年以降(ydKihon._サービス提供年月) Then
                    'H24/4以降の様式4等
                    ReDim w_name(8)
                    w_name(1) = "①外部利用型給付上限単位数"
                    w_name(2) = "②外部利用型上限管理対象単位数"
                    w_name(3) = "③外部利用型外単位数"
                    w_name(4) = "④単位数合計"
                    w_name(5) = "⑤単位数単価"
                    w_name(6) = "⑥給付率"
                    w_name(7) = "⑦請求額（円）"
                    w_name(8) = "⑧利用者負担額（円）"

                    ReDim w_k(8)
                    w_k(1) = ydSyukei.計画単位数_OR_外部利用型給付上限単位数
                    w_k(2) = ydSyukei.限度額管理対象単位数_OR_外部利用型上限管理対象単位数
                    w_k(3) = ydSyukei.限度額管理対象外単位数_OR_外部利用型外単位数
                    w_k(4) = ydSyukei.保険_単位数合計
                    w_k(5) = ydSyukei.保険_単位数単価
                    w_k(6) = ydKihon.保険給付率
                    w_k(7) = ydSyukei.保険_請求額
                    w_k(8) = ydSyukei.保険_利用者負担額

                    ' Public values fill only rows 4 and 6–8. Rows 1–3 (the limit-management
                    ' counts) and the unit price at 5 stay zero.
                    ReDim w_h(8)
                    Select Case ydKihon.公費識別フラグ
                        Case 1
                            w_h(4) = ydSyukei.公費1_単位数合計
                            w_h(6) = ydKihon.公費1給付率
                            w_h(7) = ydSyukei.公費1_請求額
                            w_h(8) = ydSyukei.公費1_本人負担額

                        Case 2
                            w_h(4) = ydSyukei.公費2_単位数合計
                            w_h(6) = ydKihon.公費2給付率
                            w_h(7) = ydSyukei.公費2_請求額
                            w_h(8) = ydSyukei.公費2_本人負担額
                        Case 3
                            w_h(4) = ydSyukei.公費3_単位数合計
                            w_h(6) = ydKihon.公費3給付率
                            w_h(7) = ydSyukei.公費3_請求額
                            w_h(8) = ydSyukei.公費3_本人負担額
                    End Select

                    w_itemCount = 8

                Else
                    'H24/3の様式4
                    ReDim w_name(7)
                    w_name(1) = "①外部利用型給付上限単位数"
                    w_name(2) = "②外部利用型上限管理対象単位数"
                    w_name(3) = "③単位数合計"
                    w_name(4) = "④単位数単価"
                    w_name(5) = "⑤給付率"
                    w_name(6) = "⑥請求額（円）"
                    w_name(7) = "⑦利用者負担額（円）"


                    ' There is no 外部利用型外単位数 row, so the unit total is at 3, the rate at 5, and so
                    ' on. This matches the 7-item label list above.
                    ReDim w_k(7)
                    w_k(1) = ydSyukei.計画単位数_OR_外部利用型給付上限単位数
                    w_k(2) = ydSyukei.限度額管理対象単位数_OR_外部利用型上限管理対象単位数
                    w_k(3) = ydSyukei.保険_単位数合計
                    w_k(4) = ydSyukei.保険_単位数単価
                    w_k(5) = ydKihon.保険給付率
                    w_k(6) = ydSyukei.保険_請求額
                    w_k(7) = ydSyukei.保険_利用者負担額

                    ReDim w_h(7)
                    Select Case ydKihon.公費識別フラグ
                        Case 1
                            w_h(3) = ydSyukei.公費1_単位数合計
                            w_h(5) = ydKihon.公費1給付率
                            w_h(6) = ydSyukei.公費1_請求額
                            w_h(7) = ydSyukei.公費1_本人負担額

                        Case 2
                            w_h(3) = ydSyukei.公費2_単位数合計
                            w_h(5) = ydKihon.公費2給付率
                            w_h(6) = ydSyukei.公費2_請求額
                            w_h(7) = ydSyukei.公費2_本人負担額
                        Case 3
                            w_h(3) = ydSyukei.公費3_単位数合計
                            w_h(5) = ydKihon.公費3給付率
                            w_h(6) = ydSyukei.公費3_請求額
                            w_h(7) = ydSyukei.公費3_本人負担額
                    End Select

                    w_itemCount = 7

                End If

            Case 7143, 7144, 7155, 7156, 7175, 7176, 7177
                '訪問看護様式1（算定年月がH24/3まで) 7155, 7156
                '20170717 訪看CHANGE 7175(H24/4~H28/3), 7176(H28/4~), 7177(H28/6~)
                ReDim w_name(8)
                ' The IDs share one value layout. Only the wording of rows 4 and 5 differs:
                ' 7155/7156 labels mention 点数 as well as 単位数.
                Select Case Val(Val(ydKihon._交換情報識別番号))
                    Case 7143, 7144, 7175, 7176, 7177
                        '20170717 追加 & CHANGE start
                        w_name(1) = "①計画単位数"
                        w_name(2) = "②限度額管理対象単位数"
                        w_name(3) = "③限度額管理対象外単位数"
                        'CHANGE end
                        w_name(4) = "④給付単位数"
                        w_name(5) = "⑤単位数単価"
                        w_name(6) = "⑥給付率"
                        w_name(7) = "⑦請求額（円）"
                        w_name(8) = "⑧利用者負担額（円）"

                    Case 7155, 7156
                        w_name(1) = "①計画単位数"
                        w_name(2) = "②限度額管理対象単位数"
                        w_name(3) = "③限度額管理対象外単位数"
                        w_name(4) = "④給付点数・単位数"
                        w_name(5) = "⑤点数・単位数単価"
                        w_name(6) = "⑥給付率"
                        w_name(7) = "⑦請求額（円）"
                        w_name(8) = "⑧利用者負担額（円）"

                End Select

                ' Row 4 takes 給付単位 rather than 保険_単位数合計, unlike the other cases.
                ReDim w_k(8)
                w_k(1) = ydSyukei.計画単位数_OR_外部利用型給付上限単位数
                w_k(2) = ydSyukei.限度額管理対象単位数_OR_外部利用型上限管理対象単位数
                w_k(3) = ydSyukei.限度額管理対象外単位数_OR_外部利用型外単位数
                w_k(4) = ydSyukei.給付単位
                w_k(5) = ydSyukei.保険_単位数単価
                w_k(6) = ydKihon.保険給付率
                w_k(7) = ydSyukei.保険_請求額
                w_k(8) = ydSyukei.保険_利用者負担額

                ' k_c is sized to match w_k so the 特定治療 columns can use the same row index. Rows
                ' 1–3 stay zero.
                ReDim k_c(UBound(w_k))

                k_c(4) = ydSyukei.保険分出来高医療費単位数合計
                k_c(5) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                k_c(6) = ydKihon.保険給付率
                k_c(7) = ydSyukei.保険分出来高医療費請求額
                k_c(8) = ydSyukei.保険分出来高医療費利用者負担額

                ReDim h_c(UBound(w_k))

                ReDim w_h(8)
                ' For these IDs the public billed amount and burden come from ydKihon's 合計情報 text
                ' fields, not from ydSyukei. Val turns empty text into 0, and CInt rounds, raising
                ' an overflow error if the result falls outside Integer range.
                Select Case ydKihon.公費識別フラグ

                    Case 1
                        w_h(4) = ydSyukei.公費1_単位数合計
                        w_h(6) = ydKihon.公費1給付率
                        w_h(7) = CInt(Val(ydKihon.合計情報_公費1請求額))
                        w_h(8) = CInt(Val(ydKihon.合計情報_公費1本人負担額))

                        h_c(4) = ydSyukei.公費1_保険分出来高医療費単位数合計
                        h_c(5) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                        h_c(6) = ydKihon.公費1給付率
                        h_c(7) = ydSyukei.公費1_保険分出来高医療費請求額
                        h_c(8) = ydSyukei.公費1_保険分出来高医療費利用者負担額

                    Case 2
                        w_h(4) = ydSyukei.公費2_単位数合計
                        w_h(6) = ydKihon.公費2給付率
                        w_h(7) = CInt(Val(ydKihon.合計情報_公費2請求額))
                        w_h(8) = CInt(Val(ydKihon.合計情報_公費2本人負担額))

                        h_c(4) = ydSyukei.公費2_保険分出来高医療費単位数合計
                        h_c(5) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                        h_c(6) = ydKihon.公費2給付率
                        h_c(7) = ydSyukei.公費2_保険分出来高医療費請求額
                        h_c(8) = ydSyukei.公費2_保険分出来高医療費利用者負担額

                    Case 3
                        w_h(4) = ydSyukei.公費3_単位数合計
                        w_h(6) = ydKihon.公費3給付率
                        w_h(7) = CInt(Val(ydKihon.合計情報_公費3請求額))
                        w_h(8) = CInt(Val(ydKihon.合計情報_公費3本人負担額))

                        h_c(4) = ydSyukei.公費3_保険分出来高医療費単位数合計
                        h_c(5) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                        h_c(6) = ydKihon.公費3給付率
                        h_c(7) = ydSyukei.公費3_保険分出来高医療費請求額
                        h_c(8) = ydSyukei.公費3_保険分出来高医療費利用者負担額

                End Select

                w_itemCount = 8

            Case 7183, 7194, 7195
                ReDim w_name(5)
                '訪問看護様式2（算定年月がH24/6以降）
                If Val(Val(ydKihon._交換情報識別番号)) = 7194 _
                                  Or Val(Val(ydKihon._交換情報識別番号)) = 7195 Then
                    ' Only 7194/7195 use the 点数 wording. 7183 shares the values but keeps plain
                    ' 単位数 labels and gets no 特定治療 columns.
                    w_name(1) = "①点数・単位数合計"
                    w_name(2) = "②点数・単位数単価"
                Else
                    w_name(1) = "①単位数合計"
                    w_name(2) = "②単位数単価"
                End If

                w_name(3) = "③給付率"
                w_name(4) = "④請求額（円）"
                w_name(5) = "⑤利用者負担額（円）"

                w_itemCount = 5

                ' The 5-row layout matches the 7171/7172 case. Row 1 (unit total) is what the 特定治療
                ' block later checks for 7194/7195.
                ReDim w_k(5)
                w_k(1) = ydSyukei.保険_単位数合計
                w_k(2) = ydSyukei.保険_単位数単価
                w_k(3) = ydKihon.保険給付率
                w_k(4) = ydSyukei.保険_請求額
                w_k(5) = ydSyukei.保険_利用者負担額

                ReDim k_c(UBound(w_k))

                k_c(1) = ydSyukei.保険分出来高医療費単位数合計
                k_c(2) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                k_c(3) = ydKihon.保険給付率
                k_c(4) = ydSyukei.保険分出来高医療費請求額
                k_c(5) = ydSyukei.保険分出来高医療費利用者負担額

                ReDim h_c(UBound(w_k))

                ReDim w_h(5)
                ' Public unit price (row 2) is set to 0 in every branch. A 公費識別フラグ outside 1–3
                ' leaves w_h and h_c all zero.
                Select Case ydKihon.公費識別フラグ
                    '2013年6月以降の様式2

                    Case 1
                        w_h(1) = ydSyukei.公費1_単位数合計
                        w_h(2) = 0
                        w_h(3) = ydKihon.公費1給付率
                        w_h(4) = ydSyukei.公費1_請求額
                        w_h(5) = ydSyukei.公費1_本人負担額

                        h_c(1) = ydSyukei.公費1_保険分出来高医療費単位数合計
                        h_c(2) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                        h_c(3) = ydKihon.公費1給付率
                        h_c(4) = ydSyukei.公費1_保険分出来高医療費請求額
                        h_c(5) = ydSyukei.公費1_保険分出来高医療費利用者負担額

                    Case 2
                        w_h(1) = ydSyukei.公費2_単位数合計
                        w_h(2) = 0
                        w_h(3) = ydKihon.公費2給付率
                        w_h(4) = ydSyukei.公費2_請求額
                        w_h(5) = ydSyukei.公費2_本人負担額
                        h_c(1) = ydSyukei.公費2_保険分出来高医療費単位数合計
                        h_c(2) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                        h_c(3) = ydKihon.公費2給付率
                        h_c(4) = ydSyukei.公費2_保険分出来高医療費請求額
                        h_c(5) = ydSyukei.公費2_保険分出来高医療費利用者負担額
                    Case 3
                        w_h(1) = ydSyukei.公費3_単位数合計
                        w_h(2) = 0
                        w_h(3) = ydKihon.公費3給付率
                        w_h(4) = ydSyukei.公費3_請求額
                        w_h(5) = ydSyukei.公費3_本人負担額
                        h_c(1) = ydSyukei.公費3_保険分出来高医療費単位数合計
                        h_c(2) = 0  '単位数単価は印刷しないが空セルを生成する必要があるため
                        h_c(3) = ydKihon.公費3給付率
                        h_c(4) = ydSyukei.公費3_保険分出来高医療費請求額
                        h_c(5) = ydSyukei.公費3_保険分出来高医療費利用者負担額
                End Select

        End Select

        ' Later pages print empty insurance boxes. Every w_k slot, index 0 included, is cleared
        ' before any cell is built.
        If ydKihon.Is2ページ目以降 Then
            For w_col = 0 To w_k.Length - 1
                w_k(w_col) = 0
            Next
        End If


        Dim kouhi_dollor As Boolean = False

        ' kouhi_dollor blanks the public-funding digits. Example: page 1 with 公費1_単位数合計 = 0 gives
        ' True. Page 2 with 公費2 and 公費3 totals both 0 gives True whatever 公費1 is.
        If (ydKihon.Is2ページ目以降 = True) And _
           (ydSyukei.公費2_単位数合計 = 0) And _
           (ydSyukei.公費3_単位数合計 = 0) _
                                        Then
            kouhi_dollor = True
        ElseIf ydSyukei.公費1_単位数合計 = 0 Then
            kouhi_dollor = True
        End If

        Dim w_koumoku As Integer
        Dim w_left As Short
        Dim w_top As Integer
        Dim w_col_width As Short
        Dim w_row_hight As Short

        Dim w_col_width空 As Short  '空セル用の文字枠の隙間
        ' Layout units follow the printer cell coordinates. Each data row is 50 high, the header
        ' row is 60 high, and the outer frame starts 10 to the right and 10 below endOfTop.
        w_koumoku = 0
        w_left = 10
        w_top = endOfTop + 10
        w_col_width = 60
        w_row_hight = 50

        ' This bold frame is added first and serves as the left title strip and the anchor for the
        ' header row.
        Dim base_cell As c印刷_Cell = New c印刷_Cell
        pDataList.Add(base_cell)
        With base_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FrameBold = 5
            .left = w_left + 0
            .top = w_top
            .width = 50                         'w_col_width
            ' The height covers all data rows plus the header. Example: 8 rows gives 50 × 8 + 60 =
            ' 460.
            .height = w_row_hight * w_itemCount + w_col_width
        End With
        Dim top_cell As c印刷_Cell
        Dim base2_cell As c印刷_Cell

        top_cell = base_cell
        base2_cell = base_cell
        ' endOfTop is returned through ByRef as the frame bottom plus a 10 gap. Example: endOfTop
        ' 1000 gives top 1010 and a new endOfTop of 1010 + 460 + 10 = 1480.
        endOfTop = base_cell.top + base_cell.height + 10
        ' The vertical caption is a chain of unframed cells built on top of the frame. The first
        ' one is moved 75 down and given height 30.
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)

        With base_cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = .top + 75
            .height = 30
            .Text1 = "請"
        End With


        ' Each 下 copy continues from the previous caption cell, so the six characters stack one
        ' under another.
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        base_cell.Text1 = "求"
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        base_cell.Text1 = "額"
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        base_cell.Text1 = "集"
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        base_cell.Text1 = "計"
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        base_cell.Text1 = "欄"

        ' w_col_width空 is the width of one digit box. 7183 uses 70, other IDs use 55, so a six-box
        ' column is 420 or 330 wide.
        If Val(Val(ydKihon._交換情報識別番号)) = 7183 Then
            w_col_width空 = 70
        Else
            w_col_width空 = 55
        End If

        ' The header row starts from the saved outer frame (base2_cell), not the last caption
        ' cell, so it sits at the frame's top.
        base_cell = base_cell.CellCopy(base2_cell, pDataList, en.印刷セル_コピー方向.右, 1)

        With base_cell
            .FrameBold = 5
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The header row height reuses w_col_width (60), the same 60 added to the frame
            ' height.
            .height = w_col_width
            If (Val(Val(ydKihon._交換情報識別番号)) = 7183) Then
                .width = 400
            Else
                .width = 400  '40*10
            End If
            .Text1 = "区分"
        End With

        base2_cell = base_cell
        ' base2_cell now holds the 区分 header so the first label row can be copied below it.
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)

        '保険分
        With base_cell
            ' The 保険分 header spans six digit boxes. The 公費分 header copied next inherits this
            ' width, which keeps the two columns equal.
            .width = w_col_width空 * 6
            .Text1 = "保険分"
        End With

        '公費分
        base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)

        With base_cell
            .Text1 = "公費分"
        End With

        ' Only these IDs get the extra 特定治療・特別療養費 column pair, matching the data loop near the
        ' end.
        Select Case Val(Val(ydKihon._交換情報識別番号))
            Case 7155, 7156, 7194, 7195
                '保険分
                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)

                With base_cell
                    .FontName = "ＭＳ ゴシック"
                    ' The long header text is shrunk by 2 points relative to the inherited size.
                    .Fontsize -= 2
                    .Text1 = "保険分特定治療・特別療養費"
                End With

                '公費分
                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)

                With base_cell
                    .Text1 = "公費分特定治療・特別療養費"
                End With
        End Select

        ' Each pass draws one row: a label cell, then the insurance column, then the public
        ' column, then for some IDs the two 特定治療 columns. Each cell is positioned off the cell
        ' built just before it.
        For w_koumoku = 1 To w_name.Length - 1

            ' base2_cell is the previous row's label (or the 区分 header on the first pass), so
            ' copying 下 from it stacks the label cells.
            base_cell = base_cell.CellCopy(base2_cell, pDataList, en.印刷セル_コピー方向.下, 1)

            With base_cell
                .height = w_row_hight
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = w_name(w_koumoku)
                ' The 7173/7174 labels are long, so they are set in a smaller font.
                Select Case Val(Val(ydKihon._交換情報識別番号))
                    Case 7173, 7174
                        .Fontsize = 7
                End Select
            End With

            ' base2_cell is set to this label so both the next row and the 6-digit branch below
            ' anchor on it.
            base2_cell = base_cell

            Dim whdr As String = "#####0"
            base2_cell = base_cell
            Dim w_base3 As New c印刷_Cell

            '10円／単位
            If InStr(w_name(w_koumoku), "単位数単価") > 0 Then
                ' Unit-price row: four digit boxes plus a unit caption. w_col tracks the box
                ' position so that only the first box also creates the w_base3 anchor at its own
                ' position.
                w_col = 1
                ' 数値_枠_変換 returns one string per box. One digit cell is made for each string
                ' returned, so the box count follows its result.
                For Each w_t In m共通情報.数値_枠_変換(4, w_k(w_koumoku), True)
                    Select Case w_col
                        Case 1
                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                            ' w_base3 is a same-position copy of the first digit box. It is later
                            ' widened into the bold outline around the whole value.
                            w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        Case Else
                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                    End Select
                    With base_cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 9
                        .FrameBold = 1
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = w_col_width空
                        ' On later pages the digits stay blank, although the boxes are still
                        ' drawn.
                        If Not ydKihon.Is2ページ目以降 Then
                            .Text1 = w_t
                        End If
                    End With
                    w_col += 1
                Next
                ' The anchor is widened over the four digit boxes and drawn bold, giving the value
                ' group a heavy outline.
                With w_base3
                    .width = (CShort(w_col_width空) * 4)
                    .FrameBold = 5
                End With

                pDataList.Add(w_base3)

                ' The unit caption sits right of the last digit box and takes the remaining two
                ' box widths, so the row still totals six boxes.
                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)

                With base_cell
                    .FrameBold = 5
                    .width = (CShort(w_col_width空) * 2)
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                    .Text1 = "円／単位"
                End With

                ' The ▲ marker is a frameless, zero-width copy moved back onto the caption's left
                ' edge and nudged 4 down. It is drawn bottom-aligned at that edge.
                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)

                With base_cell
                    .NoFrame = True
                    .left -= .width
                    .width = 0
                    .top = .top + 4
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                    .Text1 = "▲"
                End With


                ' The anchor is widened to all six boxes (four digits plus the caption) for the
                ' full bold outline.
                w_base3.width = (CShort(w_col_width空) * 6)
                w_base3.FrameBold = 5
                pDataList.Add(w_base3)
            ElseIf InStr(w_name(w_koumoku), "給付率") > 0 Then
                ' Rate row: three digit boxes followed by a "/100" caption.
                w_col = 1
                For Each w_t In m共通情報.数値_枠_変換(3, w_k(w_koumoku), True)
                    Select Case w_col
                        Case 1
                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                            ' The width is set before copying the anchor, so w_base3 starts as one
                            ' box wide. The "/100" cell copied off it lines up from that width.
                            base_cell.width = w_col_width空
                            w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        Case Else
                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                    End Select
                    With base_cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 9
                        .FrameBold = 1
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = w_col_width空
                        ' Insurance rate digits print only on the first page and only when 公費識別フラグ
                        ' is below 2.
                        If Not ydKihon.Is2ページ目以降 And ydKihon.公費識別フラグ < 2 Then
                            .Text1 = w_t
                        End If

                    End With
                    w_col += 1
                Next
                ' "/100" is copied right of the one-box anchor, then moved two more box widths
                ' right (110 at width 55) to land after the third rate digit.
                base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                With base_cell
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Text1 = "/100"
                    ' The same shift appears in each rate block. Changing the box width moves the
                    ' caption with it.
                    .left += w_col_width空 * 2
                End With
                w_base3.width = (CShort(w_col_width空) * 6)
                w_base3.FrameBold = 5
                pDataList.Add(w_base3)
            Else
                ' Default row: six digit boxes for counts and yen amounts.
                w_col = 1
                For Each w_t In m共通情報.数値_枠_変換(6, w_k(w_koumoku), True)

                    Select Case w_col
                        Case 1
                            ' The first box is copied off the label cell (base2_cell), not
                            ' base_cell, which starts the value right next to the label.
                            base_cell = base_cell.CellCopy(base2_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                            base_cell.width = w_col_width空
                            w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        Case Else
                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                    End Select
                    With base_cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 9
                        .FrameBold = 1
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = w_col_width空
                        ' Same printing rule as the rate branch: first page only, and 公費識別フラグ
                        ' below 2.
                        If Not ydKihon.Is2ページ目以降 And ydKihon.公費識別フラグ < 2 Then
                            .Text1 = w_t
                        End If
                    End With
                    w_col += 1

                Next
                ' The outline spans all six boxes, matching the header width w_col_width空 × 6.
                w_base3.width = (CShort(w_col_width空) * 6)
                w_base3.FrameBold = 5
                pDataList.Add(w_base3)
            End If

            ' For the listed form types, the public-funding cell of these rows gets a rule line
            ' instead of digits. Forms 3, 4 and 6-3..7 cover rows 1–3 and 5. Forms 6-1/6-2 and 8/9
            ' cover only row 2.
            If (Is様式3(ydKihon) And (w_koumoku <= 3 Or w_koumoku = 5)) OrElse
               (Is様式4(ydKihon) And (w_koumoku <= 3 Or w_koumoku = 5)) OrElse
               (Is様式6の1と2(ydKihon) And w_koumoku = 2) OrElse
               (Is様式6の3と4と5と6と7(ydKihon) And (w_koumoku <= 3 Or w_koumoku = 5)) OrElse
               (Is様式8または9(ydKihon) And w_koumoku = 2) Then


                ' A cell is placed right of the insurance outline, then a same-position copy is
                ' turned into a line with AttrLine and a negated height.
                base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)

                ' The line cell keeps its negated height, while base_cell (the plain box) becomes
                ' the anchor for any further columns in this row.
                With w_base3
                    .FrameBold = 2
                    .AttrLine = True
                    .height = 0 - .height
                End With
                w_base3 = base_cell
            Else
                ' The public side has no unit-price layout. A non-struck unit-price row falls to
                ' the six-box branch, and its w_h value is 0 in every case.
                If InStr(w_name(w_koumoku), "給付率") > 0 Then
                    '給付率
                    w_col = 1
                    ' Public digits are blanked by kouhi_dollor alone, not by the page or 公費識別フラグ
                    ' tests used for the insurance side.
                    For Each w_t In m共通情報.数値_枠_変換(3, w_h(w_koumoku), True)

                        Select Case w_col
                            Case 1
                                base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                                base_cell.width = w_col_width空
                                w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                            Case Else
                                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                        End Select
                        With base_cell
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 9
                            .FrameBold = 1
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                            .width = w_col_width空
                            If kouhi_dollor = False Then
                                .Text1 = w_t
                            End If

                        End With
                        w_col += 1
                    Next

                    ' This is the same "/100" placement as on the insurance side, relative to the
                    ' public-column anchor.
                    base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                    With base_cell
                        .NoFrame = True
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .Text1 = "/100"
                        .left += w_col_width空 * 2
                    End With

                    w_base3.width = (CShort(w_col_width空) * 6)
                    w_base3.FrameBold = 5
                    pDataList.Add(w_base3)

                Else
                    w_col = 1
                    ' Each public column begins right of the previous column's outline (w_base3),
                    ' so the columns sit side by side.
                    For Each w_t In m共通情報.数値_枠_変換(6, w_h(w_koumoku), True)
                        Select Case w_col
                            Case 1
                                base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                                base_cell.width = w_col_width空
                                w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                            Case Else
                                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                        End Select
                        With base_cell
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 9
                            .FrameBold = 1
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                            .width = w_col_width空
                            If kouhi_dollor = False Then
                                .Text1 = w_t
                            End If
                        End With
                        w_col += 1
                    Next

                    w_base3.width = (CShort(w_col_width空) * 6)
                    w_base3.FrameBold = 5
                    pDataList.Add(w_base3)
                End If

            End If


            '特定治療・特別療養費
            Select Case Val(ydKihon._交換情報識別番号)
                ' 特定治療・特別療養費 columns. These run only for the four IDs that built k_c/h_c and the
                ' extra header pair.
                Case 7155, 7156, 7194, 7195
                    Dim Int_Work As Integer
                    Dim w_判定項目 As Integer
                    Dim w_保険分_不透明フラグ As Boolean
                    Dim w_公費分_不透明フラグ As Boolean

                    ' w_判定項目 is the row holding the specific-treatment unit total. It is row 1 in
                    ' the 5-row layout (7194/7195) and row 4 in the 8-row layout (7155/7156).
                    w_判定項目 = 1
                    If 7155 = Val(ydKihon._交換情報識別番号) OrElse 7156 = Val(ydKihon._交換情報識別番号) Then
                        w_判定項目 = 4
                    End If

                    ' The insurance flag is True only on the first page and when that unit total
                    ' is positive. Example: k_c(4) = 120 for 7155 on page 1 gives True, and 0
                    ' gives False.
                    w_保険分_不透明フラグ = Not (ydKihon.Is2ページ目以降 OrElse 0 >= k_c(w_判定項目))
                    ' The public flag also needs kouhi_dollor to be False. Both flags are passed
                    ' as the third argument of 数値_枠_変換 below.
                    w_公費分_不透明フラグ = Not (ydKihon.Is2ページ目以降 OrElse kouhi_dollor OrElse 0 >= h_c(w_判定項目))

                    ' The loop runs twice: Int_Work 1 fills the insurance specific-treatment
                    ' column and 2 fills the public one. Both share the same row and anchor chain.
                    Int_Work = 1
                    Do

                        ' For 7155/7156, rows 1–3 (the plan and limit-management counts) get a
                        ' rule line in both columns instead of values.
                        If (Val(ydKihon._交換情報識別番号) = 7155 Or _
                            Val(ydKihon._交換情報識別番号) = 7156) And _
                            w_koumoku <= 3 Then

                            ' This uses the same line construction as the public-column rule
                            ' lines. base_cell becomes the anchor so the second pass continues to
                            ' its right.
                            base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                            w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)

                            With w_base3
                                .FrameBold = 2
                                .AttrLine = True
                                .height = 0 - .height
                            End With
                            w_base3 = base_cell

                        Else
                            '10円／単位
                            If InStr(w_name(w_koumoku), "単位数単価") > 0 Then
                                ' The unit-price row gets one small caption cell per pass instead
                                ' of digit boxes. It copies off base_cell, and w_base3 is not
                                ' moved.
                                base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                                With base_cell
                                    .Fontsize = 6
                                    .Text1 = "10 円／点"
                                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                                    .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                                End With

                            ElseIf InStr(w_name(w_koumoku), "給付率") > 0 Then

                                Dim w_cell_数値_枠_変換_数値 As Integer
                                Dim w_cell_数値_枠_変換_不透明フラグ As Boolean

                                '給付率
                                w_cell_数値_枠_変換_数値 = k_c(w_koumoku)
                                ' Pass 2 switches from the insurance value k_c to the public value
                                ' h_c, both on the current row index.
                                If 2 = Int_Work Then
                                    w_cell_数値_枠_変換_数値 = h_c(w_koumoku)
                                End If

                                ' On later pages the rate value is forced to 0. The amount branch
                                ' below has no such reset and relies on the 不透明 flags instead.
                                If ydKihon.Is2ページ目以降 Then
                                    w_cell_数値_枠_変換_数値 = 0
                                End If

                                ' Each pass uses only its own flag: insurance on pass 1 and public
                                ' on pass 2.
                                w_cell_数値_枠_変換_不透明フラグ = False

                                If (Int_Work = 1 AndAlso w_保険分_不透明フラグ = True) Then
                                    w_cell_数値_枠_変換_不透明フラグ = True
                                ElseIf (Int_Work = 2) Then
                                    If (w_公費分_不透明フラグ = True) Then
                                        w_cell_数値_枠_変換_不透明フラグ = True
                                    End If
                                End If

                                '給付率

                                Dim w_t As String
                                w_col = 1
                                ' The rate is split into three box strings. The computed flag is
                                ' passed in place of the True used in the main columns.
                                Dim w_tt() As String = _
                                    m共通情報.数値_枠_変換(3, w_cell_数値_枠_変換_数値, w_cell_数値_枠_変換_不透明フラグ)

                                For Each w_t In w_tt
                                    Select Case w_col
                                        Case 1
                                            base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                                            base_cell.width = w_col_width空
                                            w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                                        Case Else
                                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                                    End Select
                                    With base_cell
                                        .FrameBold = 1
                                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                                        .width = w_col_width空
                                        ' The text is set unconditionally here. Whether a value
                                        ' shows depends only on the strings 数値_枠_変換 returns for
                                        ' the given flag.
                                        .Text1 = w_t
                                    End With
                                    w_col += 1
                                Next

                                ' "/100" is placed with the same two-box shift as in the main rate
                                ' columns.
                                base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                                With base_cell
                                    .NoFrame = True
                                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                                    .Text1 = "/100"
                                    .left += w_col_width空 * 2
                                End With
                                w_base3.width = (CShort(w_col_width空) * 6)
                                w_base3.FrameBold = 5
                                pDataList.Add(w_base3)
                            Else

                                Dim w_cell_数値_枠_変換_数値 As Integer
                                Dim w_cell_数値_枠_変換_不透明フラグ As Boolean

                                ' The amount and count rows follow the same per-pass selection and
                                ' flag rules as the rate branch, over six boxes.
                                w_cell_数値_枠_変換_数値 = k_c(w_koumoku)
                                If 2 = Int_Work Then
                                    w_cell_数値_枠_変換_数値 = h_c(w_koumoku)
                                End If

                                w_cell_数値_枠_変換_不透明フラグ = False

                                If (Int_Work = 1 AndAlso w_保険分_不透明フラグ = True) Then
                                    w_cell_数値_枠_変換_不透明フラグ = True
                                ElseIf (Int_Work = 2) Then
                                    If (w_公費分_不透明フラグ = True) Then
                                        w_cell_数値_枠_変換_不透明フラグ = True
                                    End If
                                End If

                                w_col = 1

                                ' Six box strings are produced, with the first box creating the
                                ' new outline anchor right of the previous column.
                                For Each w_t In m共通情報.数値_枠_変換(6, w_cell_数値_枠_変換_数値, w_cell_数値_枠_変換_不透明フラグ)
                                    Select Case w_col
                                        Case 1
                                            base_cell = base_cell.CellCopy(w_base3, pDataList, en.印刷セル_コピー方向.右, 1)
                                            base_cell.width = w_col_width空
                                            w_base3 = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                                        Case Else
                                            base_cell = base_cell.CellCopy(base_cell, pDataList, en.印刷セル_コピー方向.右, 1)
                                    End Select
                                    With base_cell
                                        .FrameBold = 1
                                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                                        .width = w_col_width空
                                        .Text1 = w_t
                                    End With
                                    w_col += 1
                                Next
                                w_base3.width = (CShort(w_col_width空) * 6)
                                w_base3.FrameBold = 5
                                pDataList.Add(w_base3)
                            End If
                        End If
                        ' After pass 2 the Do loop exits, and the next row's label is built off
                        ' base2_cell.
                        Int_Work += 1

                    Loop While Int_Work <= 2
            End Select

        Next

    End Sub


#End Region


End Class
