' Builds the print layout for the left half of the second body block of form 4 by adding
' positioned c印刷_Cell text and frame cells to pdList; nothing is drawn here. The one method lays
' out two framed sections in turn: the basic care fee section labelled (10), with rows (11) to
' (23), and the psychiatric basic care fee section labelled (24), with rows (25) to (30). For each
' section it first writes the row captions from one coordinate table. It then formats unit price,
' day count and total from iData into parallel string arrays and prints one row of cells per array
' index. Two public-expense amount columns follow, filled only when the matching CanPrint様式四 flag
' is set. After the first cell of a section, each cell comes from CellCopy on the previous one,
' and the code relies on properties it does not reassign carrying over, so the order of
' assignments matters.
Option Strict Off
Option Explicit On

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本
#Region " 様式第四印刷 "

    ''' <summary>
    ''' Reads iData and adds cells to the caller's pdList; the list itself is never replaced, only
    ''' passed to Add and CellCopy. Coordinates are absolute page units. The first section spans top
    ''' 780 to 1740 (780 + 960). The second begins at exactly 1740 and ends at 2490 (1740 + 750).
    ''' Moving either block means shifting every top value in it together, or the frames and rows
    ''' drift apart.
    ''' </summary>
    Public Sub Print様式第四_Body２_Left(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        ' Width of the thin body frame and of each row caption cell; the bold outer frame uses 890
        ' instead.
        Dim Width_Body２ As Integer = 690
        ' Left edge of the caption and unit price column, just right of the 60-wide vertical
        ' section label that starts at 20 (20 + 60 = 80).
        Dim WComment As Integer = 80
        ' Height of heading and caption cells. It is 10 taller than the 30-unit row pitch, so
        ' frameless captions reach slightly into the next row, while value cells use height 30.
        Dim h見出し As Integer = 40

        ' Top of each caption in htxt. Captions and amounts use separate tables because they do
        ' not line up one to one from index 15 to 19.
        Dim top(27) As Integer
        ' Top of each amount row, indexed like strTani, strNissu and strKingaku rather than like
        ' htxt.
        Dim topKingaku(27) As Integer

        ' Row captions for the first section. Leading spaces indent continuation rows under their
        ' numbered parent, so the spacing in these strings sets the printed indentation.
        Dim htxt(27) As String
        htxt(00) = "(11)看護師等(週3日目まで)"
        htxt(01) = "            (週4日目以降)"
        htxt(02) = "    理学療法士等(週3日目まで)"
        htxt(03) = "                (週4日目以降)"
        htxt(04) = "    専門の研修を受けた看護師"
        htxt(05) = "(12)准看護師(週3日目まで)"
        htxt(06) = "            (週4日目以降)"
        htxt(07) = "(13)看護師等(週3日目まで)"
        htxt(08) = "            (週4日目以降)"
        htxt(09) = "    理学療法士等(週3日目まで)"
        htxt(10) = "                (週4日目以降)"
        htxt(11) = "    専門の研修を受けた看護師"
        htxt(12) = "(14)准看護師(週3日目まで)"
        htxt(13) = "            (週4日目以降)"
        htxt(14) = "(15)難病等複数回訪問加算"
        htxt(15) = "(16)緊急訪問看護加算"
        htxt(16) = "(17)長時間訪問看護加算"
        htxt(17) = "(18)乳幼児加算"
        htxt(18) = "(19)幼児加算"
        htxt(19) = "(20)複数名訪問看護加算"
        htxt(20) = "    看護師等"
        htxt(21) = "    理学療法士等"
        htxt(22) = "    准看護師"
        htxt(23) = "    看護補助者"
        htxt(24) = "(21)夜間･早朝訪問看護加算"
        htxt(25) = "(22)深夜訪問看護加算"
        htxt(26) = "(23)看護師等"
        htxt(27) = "    理学療法士等"

        ' Rows step by 30 from 810, the first line below the heading at 780. The gap from 1230 to
        ' 1290 leaves room for the second (15) amount line, 1530 to 1570 is a 40 step, and 1600 to
        ' 1670 leaves room for the (Ⅲ) heading at 780 + 860 = 1640.
        top(00) = 810
        top(01) = 840
        top(02) = 870
        top(03) = 900
        top(04) = 930
        top(05) = 960
        top(06) = 990
        top(07) = 1020
        top(08) = 1050
        top(09) = 1080
        top(10) = 1110
        top(11) = 1140
        top(12) = 1170
        top(13) = 1200
        top(14) = 1230
        top(15) = 1290
        top(16) = 1320
        top(17) = 1350
        top(18) = 1380
        top(19) = 1410
        top(20) = 1440
        top(21) = 1470
        top(22) = 1500
        top(23) = 1530
        top(24) = 1570
        top(25) = 1600
        top(26) = 1670
        top(27) = 1700

        ' Caption (15) at 1230 owns two amount rows: index 14 at 1230 for two visits and index 15
        ' at 1260 for three or more. Caption (20) at 1410 has no amount of its own, so this table
        ' skips 1410 and resumes with its sub-rows at 1440. Adding a row therefore means editing
        ' htxt, top, topKingaku and all three value arrays together.
        topKingaku(00) = 810
        topKingaku(01) = 840
        topKingaku(02) = 870
        topKingaku(03) = 900
        topKingaku(04) = 930
        topKingaku(05) = 960
        topKingaku(06) = 990
        topKingaku(07) = 1020
        topKingaku(08) = 1050
        topKingaku(09) = 1080
        topKingaku(10) = 1110
        topKingaku(11) = 1140
        topKingaku(12) = 1170
        topKingaku(13) = 1200
        topKingaku(14) = 1230
        topKingaku(15) = 1260
        topKingaku(16) = 1290
        topKingaku(17) = 1320
        topKingaku(18) = 1350
        topKingaku(19) = 1380
        topKingaku(20) = 1440
        topKingaku(21) = 1470
        topKingaku(22) = 1500
        topKingaku(23) = 1530
        topKingaku(24) = 1570
        topKingaku(25) = 1600
        topKingaku(26) = 1670
        topKingaku(27) = 1700

        ' Height of each value cell, equal to the row pitch so adjacent rows touch without
        ' overlapping.
        Dim height As Integer = 30
        ' Column edges for the value cells: unit price spans 80 to 610, days 610 to 670, total 670
        ' to 770, and the two public-expense columns 770 to 870 and 870 to 970 in steps of w金額.
        Dim xDate As Integer = 610
        Dim xKingakuL As Integer = 670
        Dim xKingakuR As Integer = 770
        ' Width of one public-expense column; the header above them spans two of these.
        Dim w金額 As Integer = 100

        ' Single working reference. After each CellCopy it points at the newest cell, and each
        ' block leaves it on a fresh copy that the next block configures.
        Dim cell As c印刷_Cell

        ' Vertical (10) label with one character per line and blank lines between. It is centred
        ' in a frameless box from 780 to 1430 (780 + 650), which is shorter than the 960-tall
        ' frame drawn over the same column next.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック")
            .Text1 = "(10)" & vbCrLf & vbCrLf & _
                " 基 " & vbCrLf & vbCrLf & _
                " 本 " & vbCrLf & vbCrLf & _
                " 療 " & vbCrLf & vbCrLf & _
                " 養 " & vbCrLf & vbCrLf & _
                " 費 "
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = 780
            .width = 60
            .left = 20
            .height = 650
            .BackColor = Drawing.Color.White
            .NoFrame = True
        End With

        ' Same-position copy of the label cell becomes the bold border of the label column,
        ' stretched to the full section height of 960.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .FrameBold = 2
            .top = 780
            .width = 60
            .left = 20
            .height = 960
            .BackColor = Drawing.Color.White
            .NoFrame = False
        End With

        ' Rightward copy becomes the thin frame of the body. Only width and height are set, so its
        ' left edge comes from how CellCopy places a rightward copy.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .FrameBold = 1
            .width = Width_Body２
            .height = 960
            .BackColor = Drawing.Color.White
            .NoFrame = False
        End With

        ' Bold frame on top of the thin one, keeping its top, left and height but widened from 690
        ' to 890.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .FrameBold = 2
            .width = 890
            .BackColor = Drawing.Color.White
            .NoFrame = False
        End With

        '見出し１
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The headings are frameless, left-aligned text at WComment. They are copied from the bold
        ' frame cell, so font, alignment, NoFrame and size must all be reset here.
        With cell
            .FontSet(F_FSS, "ＭＳ ゴシック")
            .Text1 = "基本療養費(Ⅰ)及び(Ⅱ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = 780
            .width = Width_Body２
            .left = WComment
            .height = h見出し
            .BackColor = Drawing.Color.White
            .NoFrame = True
        End With

        '見出し２
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .FontSet(F_FSS, "ＭＳ ゴシック")
            .Text1 = "基本療養費(Ⅲ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 780 + 860 = 1640 places the (Ⅲ) heading in the gap between caption rows at 1600 and
            ' 1670.
            .top = 780 + 860
            .width = Width_Body２
            .left = WComment
            .height = h見出し
            .BackColor = Drawing.Color.White
            .NoFrame = True
        End With

        '項目項目
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' One caption per htxt entry. Each pass fills the current cell and then copies it, so the
        ' loop ends on a spare copy that the value loop below overwrites.
        For i As Integer = 0 To UBound(htxt)
            With cell
                .FontSet(F_FSS, "ＭＳ ゴシック")
                .Text1 = htxt(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = top(i)
                .width = Width_Body２
                .left = WComment
                .height = h見出し
                .BackColor = Drawing.Color.White
                .NoFrame = True
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next i

        ' Three parallel display arrays sized from topKingaku, so each index is one amount row.
        Dim strTani(UBound(topKingaku)) As String
        Dim strNissu(UBound(topKingaku)) As String
        Dim strKingaku(UBound(topKingaku)) As String

        ' Format with ###,### inserts thousands separators and turns zero into an empty string.
        ' For example, 5550 prints as 5,550, while a zero row prints only its 円×, 日 and yen
        ' suffixes.
        strTani(00) = Format(iData.基本療養費Ⅰ_看護師等３日まで_単価, "###,###")
        strTani(01) = Format(iData.基本療養費Ⅰ_看護師等４日以降_単価, "###,###")
        strTani(02) = Format(iData.基本療養費Ⅰ_理学療法士等３日まで_単価, "###,###")
        strTani(03) = Format(iData.基本療養費Ⅰ_理学療法士等４日以降_単価, "###,###")
        ' Row 04 merges two kinds of specialist nurse into one printed line. Its unit price is the
        ' cancer palliative care price, falling back to the pressure ulcer care price only when
        ' the first is 0 and the second is positive. For example, 0 and 12850 print 12,850, while
        ' 5000 and 12850 print 5,000.
        Dim n緩和単価 As Integer = iData.基本療養費Ⅰ_がん緩和ケア専門看護師_単価
        If n緩和単価 = 0 AndAlso 0 < iData.基本療養費Ⅰ_褥瘡ケア専門看護師_単価 Then
            n緩和単価 = iData.基本療養費Ⅰ_褥瘡ケア専門看護師_単価
        End If
        strTani(04) = Format(n緩和単価, "###,###")
        strTani(05) = Format(iData.基本療養費Ⅰ_准看護師３日まで_単価, "###,###")
        strTani(06) = Format(iData.基本療養費Ⅰ_准看護師４日以降_単価, "###,###")
        strTani(07) = Format(iData.基本療養費Ⅱ_看護師等３日まで_単価, "###,###")
        strTani(08) = Format(iData.基本療養費Ⅱ_看護師等４日以降_単価, "###,###")
        strTani(09) = Format(iData.基本療養費Ⅱ_理学療法士等３日まで_単価, "###,###")
        strTani(10) = Format(iData.基本療養費Ⅱ_理学療法士等４日以降_単価, "###,###")
        ' Same fallback for the (Ⅱ) specialist nurse row, index 11.
        Dim m緩和単価 As Integer = iData.基本療養費Ⅱ_がん緩和ケア専門看護師_単価
        If m緩和単価 = 0 AndAlso 0 < iData.基本療養費Ⅱ_褥瘡ケア専門看護師_単価 Then
            m緩和単価 = iData.基本療養費Ⅱ_褥瘡ケア専門看護師_単価
        End If
        strTani(11) = Format(m緩和単価, "###,###")
        strTani(12) = Format(iData.基本療養費Ⅱ_准看護師３日まで_単価, "###,###")
        strTani(13) = Format(iData.基本療養費Ⅱ_准看護師４日以降_単価, "###,###")
        strTani(14) = Format(iData.難病等複数回訪問加算２回_単価, "###,###")
        strTani(15) = Format(iData.難病等複数回訪問加算３回以上_単価, "###,###")
        strTani(16) = Format(iData.緊急訪問看護加算_単価, "###,###")
        strTani(17) = Format(iData.長時間訪問看護加算_単価, "###,###")
        strTani(18) = Format(iData.乳幼児加算_単価, "###,###")
        strTani(19) = Format(iData.幼児加算_単価, "###,###")
        strTani(20) = Format(iData.複数名訪問看護加算_看護師等_単価, "###,###")
        strTani(21) = Format(iData.複数名訪問看護加算_理学療法士等_単価, "###,###")
        strTani(22) = Format(iData.複数名訪問看護加算_准看護師_単価, "###,###")
        strTani(23) = Format(iData.複数名訪問看護加算_看護補助者_単価, "###,###")
        strTani(24) = Format(iData.夜間早朝加算_単価, "###,###")
        strTani(25) = Format(iData.深夜加算_単価, "###,###")
        strTani(26) = Format(iData.基本療養費Ⅲ_看護師等_単価, "###,###")
        strTani(27) = Format(iData.基本療養費Ⅲ_理学療法士等_単価, "###,###")

        ' Day counts use the same row order as the prices above; zero days also print blank.
        strNissu(00) = Format(iData.基本療養費Ⅰ_看護師等３日まで_日数, "###,###")
        strNissu(01) = Format(iData.基本療養費Ⅰ_看護師等４日以降_日数, "###,###")
        strNissu(02) = Format(iData.基本療養費Ⅰ_理学療法士等３日まで_日数, "###,###")
        strNissu(03) = Format(iData.基本療養費Ⅰ_理学療法士等４日以降_日数, "###,###")
        ' For the merged row, days are summed rather than chosen, so both kinds of visit are
        ' counted; for example, 2 and 1 days print 3.
        strNissu(04) = Format(iData.基本療養費Ⅰ_がん緩和ケア専門看護師_日数 + iData.基本療養費Ⅰ_褥瘡ケア専門看護師_日数, "###,###")
        strNissu(05) = Format(iData.基本療養費Ⅰ_准看護師３日まで_日数, "###,###")
        strNissu(06) = Format(iData.基本療養費Ⅰ_准看護師４日以降_日数, "###,###")
        strNissu(07) = Format(iData.基本療養費Ⅱ_看護師等３日まで_日数, "###,###")
        strNissu(08) = Format(iData.基本療養費Ⅱ_看護師等４日以降_日数, "###,###")
        strNissu(09) = Format(iData.基本療養費Ⅱ_理学療法士等３日まで_日数, "###,###")
        strNissu(10) = Format(iData.基本療養費Ⅱ_理学療法士等４日以降_日数, "###,###")
        strNissu(11) = Format(iData.基本療養費Ⅱ_がん緩和ケア専門看護師_日数 + iData.基本療養費Ⅱ_褥瘡ケア専門看護師_日数, "###,###")
        strNissu(12) = Format(iData.基本療養費Ⅱ_准看護師３日まで_日数, "###,###")
        strNissu(13) = Format(iData.基本療養費Ⅱ_准看護師４日以降_日数, "###,###")
        strNissu(14) = Format(iData.難病等複数回訪問加算２回_日数, "###,###")
        strNissu(15) = Format(iData.難病等複数回訪問加算３回以上_日数, "###,###")
        strNissu(16) = Format(iData.緊急訪問看護加算_日数, "###,###")
        strNissu(17) = Format(iData.長時間訪問看護加算_日数, "###,###")
        strNissu(18) = Format(iData.乳幼児加算_日数, "###,###")
        strNissu(19) = Format(iData.幼児加算_日数, "###,###")
        strNissu(20) = Format(iData.複数名訪問看護加算_看護師等_日数, "###,###")
        strNissu(21) = Format(iData.複数名訪問看護加算_理学療法士等_日数, "###,###")
        strNissu(22) = Format(iData.複数名訪問看護加算_准看護師_日数, "###,###")
        strNissu(23) = Format(iData.複数名訪問看護加算_看護補助者_日数, "###,###")
        strNissu(24) = Format(iData.夜間早朝加算_日数, "###,###")
        strNissu(25) = Format(iData.深夜加算_日数, "###,###")
        strNissu(26) = Format(iData.基本療養費Ⅲ_看護師等_日数, "###,###")
        strNissu(27) = Format(iData.基本療養費Ⅲ_理学療法士等_日数, "###,###")

        ' Totals come precomputed from iData. Nothing here multiplies price by days, so the
        ' printed total is whatever iData holds.
        strKingaku(00) = Format(iData.基本療養費Ⅰ_看護師等３日まで_合計, "###,###")
        strKingaku(01) = Format(iData.基本療養費Ⅰ_看護師等４日以降_合計, "###,###")
        strKingaku(02) = Format(iData.基本療養費Ⅰ_理学療法士等３日まで_合計, "###,###")
        strKingaku(03) = Format(iData.基本療養費Ⅰ_理学療法士等４日以降_合計, "###,###")
        ' The merged specialist total is also a sum, so a row priced by one kind still shows money
        ' billed under both.
        strKingaku(04) = Format(iData.基本療養費Ⅰ_がん緩和ケア専門看護師_合計 + iData.基本療養費Ⅰ_褥瘡ケア専門看護師_合計, "###,###")
        strKingaku(05) = Format(iData.基本療養費Ⅰ_准看護師３日まで_合計, "###,###")
        strKingaku(06) = Format(iData.基本療養費Ⅰ_准看護師４日以降_合計, "###,###")
        strKingaku(07) = Format(iData.基本療養費Ⅱ_看護師等３日まで_合計, "###,###")
        strKingaku(08) = Format(iData.基本療養費Ⅱ_看護師等４日以降_合計, "###,###")
        strKingaku(09) = Format(iData.基本療養費Ⅱ_理学療法士等３日まで_合計, "###,###")
        strKingaku(10) = Format(iData.基本療養費Ⅱ_理学療法士等４日以降_合計, "###,###")
        strKingaku(11) = Format(iData.基本療養費Ⅱ_がん緩和ケア専門看護師_合計 + iData.基本療養費Ⅱ_褥瘡ケア専門看護師_合計, "###,###")
        strKingaku(12) = Format(iData.基本療養費Ⅱ_准看護師３日まで_合計, "###,###")
        strKingaku(13) = Format(iData.基本療養費Ⅱ_准看護師４日以降_合計, "###,###")
        strKingaku(14) = Format(iData.難病等複数回訪問加算２回_合計, "###,###")
        strKingaku(15) = Format(iData.難病等複数回訪問加算３回以上_合計, "###,###")
        strKingaku(16) = Format(iData.緊急訪問看護加算_合計, "###,###")
        strKingaku(17) = Format(iData.長時間訪問看護加算_合計, "###,###")
        strKingaku(18) = Format(iData.乳幼児加算_合計, "###,###")
        strKingaku(19) = Format(iData.幼児加算_合計, "###,###")
        strKingaku(20) = Format(iData.複数名訪問看護加算_看護師等_合計, "###,###")
        strKingaku(21) = Format(iData.複数名訪問看護加算_理学療法士等_合計, "###,###")
        strKingaku(22) = Format(iData.複数名訪問看護加算_准看護師_合計, "###,###")
        strKingaku(23) = Format(iData.複数名訪問看護加算_看護補助者_合計, "###,###")
        strKingaku(24) = Format(iData.夜間早朝加算_合計, "###,###")
        strKingaku(25) = Format(iData.深夜加算_合計, "###,###")
        strKingaku(26) = Format(iData.基本療養費Ⅲ_看護師等_合計, "###,###")
        strKingaku(27) = Format(iData.基本療養費Ⅲ_理学療法士等_合計, "###,###")


        ' Each amount row adds three cells in fixed order (price, days, total), all at
        ' topKingaku(i) with height 30, right-aligned and frameless.
        For i As Integer = 0 To UBound(topKingaku)
            With cell
                .FontSet(F_FSS, "ＭＳ ゴシック")
                ' The price cell is the only cell in the row that sets font, alignment, top,
                ' height and frame. The day and total cells get those values through the copies
                ' that follow.
                .Text1 = strTani(i) & "円×"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .top = topKingaku(i)
                .width = xDate - WComment
                .left = WComment
                .height = height
                .BackColor = Drawing.Color.White
                .NoFrame = True
            End With
            ' Copy now so the day cell starts with the price cell's top, height, alignment and
            ' font.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            ' Day count column, 670 - 610 = 60 wide.
            With cell
                .Text1 = strNissu(i) & "日"
                .width = xKingakuL - xDate
                .left = xDate
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            ' Total column, 770 - 670 = 100 wide, ending where the public-expense columns begin.
            With cell
                .Text1 = strKingaku(i) & txt円
                .width = xKingakuR - xKingakuL
                .left = xKingakuL
            End With
            ' This copy is the cell the next pass, or the block after the loop, overwrites.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        Next i


        ' 2010/08/06 画面に同じ情報があるが、表面の印刷がないので 今回追加
        With cell
            ' Header over the two public-expense columns. It starts at xKingakuR, is 2 × 100 wide,
            ' and sits on the same top line as the section heading at 780.
            .FontSet(F_FSS, "ＭＳ ゴシック")
            .Text1 = "（公費分金額）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = 780
            .width = w金額 * 2
            .left = xKingakuR
            .height = h見出し
            .BackColor = Drawing.Color.White
            .NoFrame = True
        End With
        ' This copy becomes the first public-expense value cell.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' Row index matches topKingaku. Column 0 holds the first public-expense amounts and column
        ' 1 the second. Entries stay Nothing when a flag is off, and Nothing joined with txt円
        ' gives just the suffix, so those cells are still added.
        Dim strKoKingaku(UBound(topKingaku), 2) As String

        With iData
            ' Same row mapping as strKingaku, including the summed specialist rows 04 and 11, so
            ' each public-expense figure lines up with the total beside it.
            If .CanPrint様式四_公費1金額 Then
                strKoKingaku(00, 0) = Format(.基本療養費Ⅰ_看護師等３日まで_公費金額１, "###,###")
                strKoKingaku(01, 0) = Format(.基本療養費Ⅰ_看護師等４日以降_公費金額１, "###,###")
                strKoKingaku(02, 0) = Format(.基本療養費Ⅰ_理学療法士等３日まで_公費金額１, "###,###")
                strKoKingaku(03, 0) = Format(.基本療養費Ⅰ_理学療法士等４日以降_公費金額１, "###,###")
                strKoKingaku(04, 0) = Format(.基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額１ + .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額１, "###,###")
                strKoKingaku(05, 0) = Format(.基本療養費Ⅰ_准看護師３日まで_公費金額１, "###,###")
                strKoKingaku(06, 0) = Format(.基本療養費Ⅰ_准看護師４日以降_公費金額１, "###,###")
                strKoKingaku(07, 0) = Format(.基本療養費Ⅱ_看護師等３日まで_公費金額１, "###,###")
                strKoKingaku(08, 0) = Format(.基本療養費Ⅱ_看護師等４日以降_公費金額１, "###,###")
                strKoKingaku(09, 0) = Format(.基本療養費Ⅱ_理学療法士等３日まで_公費金額１, "###,###")
                strKoKingaku(10, 0) = Format(.基本療養費Ⅱ_理学療法士等４日以降_公費金額１, "###,###")
                strKoKingaku(11, 0) = Format(.基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額１ + .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額１, "###,###")
                strKoKingaku(12, 0) = Format(.基本療養費Ⅱ_准看護師３日まで_公費金額１, "###,###")
                strKoKingaku(13, 0) = Format(.基本療養費Ⅱ_准看護師４日以降_公費金額１, "###,###")
                strKoKingaku(14, 0) = Format(.難病等複数回訪問加算２回_公費金額１, "###,###")
                strKoKingaku(15, 0) = Format(.難病等複数回訪問加算３回以上_公費金額１, "###,###")
                strKoKingaku(16, 0) = Format(.緊急訪問看護加算_公費金額１, "###,###")
                strKoKingaku(17, 0) = Format(.長時間訪問看護加算_公費金額１, "###,###")
                strKoKingaku(18, 0) = Format(.乳幼児加算_公費金額１, "###,###")
                strKoKingaku(19, 0) = Format(.幼児加算_公費金額１, "###,###")
                strKoKingaku(20, 0) = Format(.複数名訪問看護加算_看護師等_公費金額１, "###,###")
                strKoKingaku(21, 0) = Format(.複数名訪問看護加算_理学療法士等_公費金額１, "###,###")
                strKoKingaku(22, 0) = Format(.複数名訪問看護加算_准看護師_公費金額１, "###,###")
                strKoKingaku(23, 0) = Format(.複数名訪問看護加算_看護補助者_公費金額１, "###,###")
                strKoKingaku(24, 0) = Format(.夜間早朝加算_公費金額１, "###,###")
                strKoKingaku(25, 0) = Format(.深夜加算_公費金額１, "###,###")
                strKoKingaku(26, 0) = Format(.基本療養費Ⅲ_看護師等_公費金額１, "###,###")
                strKoKingaku(27, 0) = Format(.基本療養費Ⅲ_理学療法士等_公費金額１, "###,###")
            End If
            ' Checked independently of the first flag, so either, both or neither column may carry
            ' figures.
            If .CanPrint様式四_公費2金額 Then
                strKoKingaku(00, 1) = Format(.基本療養費Ⅰ_看護師等３日まで_公費金額２, "###,###")
                strKoKingaku(01, 1) = Format(.基本療養費Ⅰ_看護師等４日以降_公費金額２, "###,###")
                strKoKingaku(02, 1) = Format(.基本療養費Ⅰ_理学療法士等３日まで_公費金額２, "###,###")
                strKoKingaku(03, 1) = Format(.基本療養費Ⅰ_理学療法士等４日以降_公費金額２, "###,###")
                strKoKingaku(04, 1) = Format(.基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額２ + .基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額２, "###,###")
                strKoKingaku(05, 1) = Format(.基本療養費Ⅰ_准看護師３日まで_公費金額２, "###,###")
                strKoKingaku(06, 1) = Format(.基本療養費Ⅰ_准看護師４日以降_公費金額２, "###,###")
                strKoKingaku(07, 1) = Format(.基本療養費Ⅱ_看護師等３日まで_公費金額２, "###,###")
                strKoKingaku(08, 1) = Format(.基本療養費Ⅱ_看護師等４日以降_公費金額２, "###,###")
                strKoKingaku(09, 1) = Format(.基本療養費Ⅱ_理学療法士等３日まで_公費金額２, "###,###")
                strKoKingaku(10, 1) = Format(.基本療養費Ⅱ_理学療法士等４日以降_公費金額２, "###,###")
                strKoKingaku(11, 1) = Format(.基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額２ + .基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額２, "###,###")
                strKoKingaku(12, 1) = Format(.基本療養費Ⅱ_准看護師３日まで_公費金額２, "###,###")
                strKoKingaku(13, 1) = Format(.基本療養費Ⅱ_准看護師４日以降_公費金額２, "###,###")
                strKoKingaku(14, 1) = Format(.難病等複数回訪問加算２回_公費金額２, "###,###")
                strKoKingaku(15, 1) = Format(.難病等複数回訪問加算３回以上_公費金額２, "###,###")
                strKoKingaku(16, 1) = Format(.緊急訪問看護加算_公費金額２, "###,###")
                strKoKingaku(17, 1) = Format(.長時間訪問看護加算_公費金額２, "###,###")
                strKoKingaku(18, 1) = Format(.乳幼児加算_公費金額２, "###,###")
                strKoKingaku(19, 1) = Format(.幼児加算_公費金額２, "###,###")
                strKoKingaku(20, 1) = Format(.複数名訪問看護加算_看護師等_公費金額２, "###,###")
                strKoKingaku(21, 1) = Format(.複数名訪問看護加算_理学療法士等_公費金額２, "###,###")
                strKoKingaku(22, 1) = Format(.複数名訪問看護加算_准看護師_公費金額２, "###,###")
                strKoKingaku(23, 1) = Format(.複数名訪問看護加算_看護補助者_公費金額２, "###,###")
                strKoKingaku(24, 1) = Format(.夜間早朝加算_公費金額２, "###,###")
                strKoKingaku(25, 1) = Format(.深夜加算_公費金額２, "###,###")
                strKoKingaku(26, 1) = Format(.基本療養費Ⅲ_看護師等_公費金額２, "###,###")
                strKoKingaku(27, 1) = Format(.基本療養費Ⅲ_理学療法士等_公費金額２, "###,###")
            End If
        End With

        ' Two cells per row, 28 × 2 = 56 in all for this section, each fully reset because the
        ' previous cell may be a total or another column.
        For i As Integer = 0 To UBound(topKingaku)
            For j1 As Integer = 0 To 1
                With cell
                    .FontSet(F_FSS, "ＭＳ ゴシック")
                    .Text1 = strKoKingaku(i, j1) & txt円
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .top = topKingaku(i)
                    .width = w金額
                    ' left = 770 + 100 × j1, giving 770 for the first public-expense column and
                    ' 870 for the second.
                    .left = xKingakuR + w金額 * j1
                    .height = height
                    .BackColor = Drawing.Color.White
                    .NoFrame = True
                End With
                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
            Next
        Next


        '精神科基本療養費
        Dim htxt2(23) As String
        ' Captions for the psychiatric section: four lines per staff type, split by day of the
        ' week (up to the 3rd, or 4th onward) and by visit length (under or over 30 minutes).
        ' Continuation lines are indented with spaces to align under the first line.
        htxt2(00) = "(25)看護師等(週3日目まで、30分未満)"
        htxt2(01) = "            (週3日目まで、30分以上)"
        htxt2(02) = "            (週4日目以降、30分未満)"
        htxt2(03) = "            (週4日目以降、30分以上)"
        htxt2(04) = "(26)作業療法士(週3日目まで、30分未満)"
        htxt2(05) = "              (週3日目まで、30分以上)"
        htxt2(06) = "              (週4日目以降、30分未満)"
        htxt2(07) = "              (週4日目以降、30分以上)"
        htxt2(08) = "(27)准看護師(週3日目まで、30分未満)"
        htxt2(09) = "            (週3日目まで、30分以上)"
        htxt2(10) = "            (週4日目以降、30分未満)"
        htxt2(11) = "            (週4日目以降、30分以上)"
        htxt2(12) = "(28)看護師等(週3日目まで、30分未満)"
        htxt2(13) = "            (週3日目まで、30分以上)"
        htxt2(14) = "            (週4日目以降、30分未満)"
        htxt2(15) = "            (週4日目以降、30分以上)"
        htxt2(16) = "(29)作業療法士(週3日目まで、30分未満)"
        htxt2(17) = "              (週3日目まで、30分以上)"
        htxt2(18) = "              (週4日目以降、30分未満)"
        htxt2(19) = "              (週4日目以降、30分以上)"
        htxt2(20) = "(30)准看護師(週3日目まで、30分未満)"
        htxt2(21) = "            (週3日目まで、30分以上)"
        htxt2(22) = "            (週4日目以降、30分未満)"
        htxt2(23) = "            (週4日目以降、30分以上)"

        ' Unlike the first section, captions and amounts line up one to one here. Both tables hold
        ' 24 rows from 1770 to 2460, and the last row ends at 2490, the section's bottom edge.
        Dim top2(23) As Integer
        top2(00) = 1770
        top2(01) = 1800
        top2(02) = 1830
        top2(03) = 1860
        top2(04) = 1890
        top2(05) = 1920
        top2(06) = 1950
        top2(07) = 1980
        top2(08) = 2010
        top2(09) = 2040
        top2(10) = 2070
        top2(11) = 2100
        top2(12) = 2130
        top2(13) = 2160
        top2(14) = 2190
        top2(15) = 2220
        top2(16) = 2250
        top2(17) = 2280
        top2(18) = 2310
        top2(19) = 2340
        top2(20) = 2370
        top2(21) = 2400
        top2(22) = 2430
        top2(23) = 2460

        ' Kept separate from top2 so the value loops mirror the first section; changing one table
        ' without the other would misalign captions and amounts.
        Dim topKingaku2(23) As Integer
        topKingaku2(00) = 1770
        topKingaku2(01) = 1800
        topKingaku2(02) = 1830
        topKingaku2(03) = 1860
        topKingaku2(04) = 1890
        topKingaku2(05) = 1920
        topKingaku2(06) = 1950
        topKingaku2(07) = 1980
        topKingaku2(08) = 2010
        topKingaku2(09) = 2040
        topKingaku2(10) = 2070
        topKingaku2(11) = 2100
        topKingaku2(12) = 2130
        topKingaku2(13) = 2160
        topKingaku2(14) = 2190
        topKingaku2(15) = 2220
        topKingaku2(16) = 2250
        topKingaku2(17) = 2280
        topKingaku2(18) = 2310
        topKingaku2(19) = 2340
        topKingaku2(20) = 2370
        topKingaku2(21) = 2400
        topKingaku2(22) = 2430
        topKingaku2(23) = 2460

        ' Starts from a new cell added straight to pdList rather than from a copy, so nothing from
        ' the first section's last cell carries into the second section's label.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック")
            .Text1 = "(24)" & vbCrLf & vbCrLf & _
                " 精 " & vbCrLf & vbCrLf & _
                " 神 " & vbCrLf & vbCrLf & _
                " 科 " & vbCrLf & vbCrLf & _
                " 基 " & vbCrLf & vbCrLf & _
                " 本 " & vbCrLf & vbCrLf & _
                " 療 " & vbCrLf & vbCrLf & _
                " 養 " & vbCrLf & vbCrLf & _
                " 費 "
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Top 1740 is exactly where the first section's 960-tall frame ends (780 + 960).
            .top = 1740
            .width = 60
            .left = 20
            ' Here the label box matches the frame height of 750, unlike the first section, where
            ' the label box is 650 inside a 960 frame.
            .height = 750
            .BackColor = Drawing.Color.White
            .NoFrame = True
        End With

        ' Bold border of the label column, built the same way as in the first section.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .FrameBold = 2
            .top = 1740
            .width = 60
            .left = 20
            .height = 750
            .BackColor = Drawing.Color.White
            .NoFrame = False
        End With

        ' Thin body frame via a rightward copy, then the bold 890-wide frame, mirroring the first
        ' section.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .FrameBold = 1
            .width = Width_Body２
            .height = 750
            .BackColor = Drawing.Color.White
            .NoFrame = False
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .FrameBold = 2
            .width = 890
            .BackColor = Drawing.Color.White
            .NoFrame = False
        End With

        '見出し
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Section heading on the frame's top line at 1740, one row pitch above the first caption
        ' at 1770.
        With cell
            .FontSet(F_FSS, "ＭＳ ゴシック")
            .Text1 = "基本療養費(Ⅰ)及び(Ⅲ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = 1740
            .width = Width_Body２
            .left = WComment
            .height = h見出し
            .BackColor = Drawing.Color.White
            .NoFrame = True
        End With

        '項目
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Same caption loop as the first section; it ends on a spare copy that the value loop
        ' overwrites.
        For i As Integer = 0 To UBound(htxt2)
            With cell
                .FontSet(F_FSS, "ＭＳ ゴシック")
                .Text1 = htxt2(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = top2(i)
                .width = Width_Body２
                .left = WComment
                .height = h見出し
                .BackColor = Drawing.Color.White
                .NoFrame = True
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next i

        ' Value arrays sized from topKingaku2, one entry per caption row.
        Dim strTani2(UBound(topKingaku2)) As String
        Dim strNissu2(UBound(topKingaku2)) As String
        Dim strKingaku2(UBound(topKingaku2)) As String

        ' No row in this section is merged: each index maps to its own price, day and total
        ' properties, in the same order as htxt2.
        strTani2(00) = Format(iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価, "###,###")
        strTani2(01) = Format(iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価, "###,###")
        strTani2(02) = Format(iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価, "###,###")
        strTani2(03) = Format(iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価, "###,###")
        strTani2(04) = Format(iData.精神基本療養費Ⅰ_作業療法士３日まで_30分未満_単価, "###,###")
        strTani2(05) = Format(iData.精神基本療養費Ⅰ_作業療法士３日まで_30分以上_単価, "###,###")
        strTani2(06) = Format(iData.精神基本療養費Ⅰ_作業療法士４日以降_30分未満_単価, "###,###")
        strTani2(07) = Format(iData.精神基本療養費Ⅰ_作業療法士４日以降_30分以上_単価, "###,###")
        strTani2(08) = Format(iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価, "###,###")
        strTani2(09) = Format(iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価, "###,###")
        strTani2(10) = Format(iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価, "###,###")
        strTani2(11) = Format(iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価, "###,###")
        strTani2(12) = Format(iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価, "###,###")
        strTani2(13) = Format(iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価, "###,###")
        strTani2(14) = Format(iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価, "###,###")
        strTani2(15) = Format(iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価, "###,###")
        strTani2(16) = Format(iData.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_単価, "###,###")
        strTani2(17) = Format(iData.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_単価, "###,###")
        strTani2(18) = Format(iData.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_単価, "###,###")
        strTani2(19) = Format(iData.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_単価, "###,###")
        strTani2(20) = Format(iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価, "###,###")
        strTani2(21) = Format(iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価, "###,###")
        strTani2(22) = Format(iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価, "###,###")
        strTani2(23) = Format(iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価, "###,###")

        strNissu2(00) = Format(iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_日数, "###,###")
        strNissu2(01) = Format(iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_日数, "###,###")
        strNissu2(02) = Format(iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_日数, "###,###")
        strNissu2(03) = Format(iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_日数, "###,###")
        strNissu2(04) = Format(iData.精神基本療養費Ⅰ_作業療法士３日まで_30分未満_日数, "###,###")
        strNissu2(05) = Format(iData.精神基本療養費Ⅰ_作業療法士３日まで_30分以上_日数, "###,###")
        strNissu2(06) = Format(iData.精神基本療養費Ⅰ_作業療法士４日以降_30分未満_日数, "###,###")
        strNissu2(07) = Format(iData.精神基本療養費Ⅰ_作業療法士４日以降_30分以上_日数, "###,###")
        strNissu2(08) = Format(iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_日数, "###,###")
        strNissu2(09) = Format(iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_日数, "###,###")
        strNissu2(10) = Format(iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_日数, "###,###")
        strNissu2(11) = Format(iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_日数, "###,###")
        strNissu2(12) = Format(iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_日数, "###,###")
        strNissu2(13) = Format(iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_日数, "###,###")
        strNissu2(14) = Format(iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_日数, "###,###")
        strNissu2(15) = Format(iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_日数, "###,###")
        strNissu2(16) = Format(iData.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_日数, "###,###")
        strNissu2(17) = Format(iData.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_日数, "###,###")
        strNissu2(18) = Format(iData.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_日数, "###,###")
        strNissu2(19) = Format(iData.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_日数, "###,###")
        strNissu2(20) = Format(iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_日数, "###,###")
        strNissu2(21) = Format(iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_日数, "###,###")
        strNissu2(22) = Format(iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_日数, "###,###")
        strNissu2(23) = Format(iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_日数, "###,###")

        strKingaku2(00) = Format(iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_合計, "###,###")
        strKingaku2(01) = Format(iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_合計, "###,###")
        strKingaku2(02) = Format(iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_合計, "###,###")
        strKingaku2(03) = Format(iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_合計, "###,###")
        strKingaku2(04) = Format(iData.精神基本療養費Ⅰ_作業療法士３日まで_30分未満_合計, "###,###")
        strKingaku2(05) = Format(iData.精神基本療養費Ⅰ_作業療法士３日まで_30分以上_合計, "###,###")
        strKingaku2(06) = Format(iData.精神基本療養費Ⅰ_作業療法士４日以降_30分未満_合計, "###,###")
        strKingaku2(07) = Format(iData.精神基本療養費Ⅰ_作業療法士４日以降_30分以上_合計, "###,###")
        strKingaku2(08) = Format(iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_合計, "###,###")
        strKingaku2(09) = Format(iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_合計, "###,###")
        strKingaku2(10) = Format(iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_合計, "###,###")
        strKingaku2(11) = Format(iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_合計, "###,###")
        strKingaku2(12) = Format(iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_合計, "###,###")
        strKingaku2(13) = Format(iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_合計, "###,###")
        strKingaku2(14) = Format(iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_合計, "###,###")
        strKingaku2(15) = Format(iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_合計, "###,###")
        strKingaku2(16) = Format(iData.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_合計, "###,###")
        strKingaku2(17) = Format(iData.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_合計, "###,###")
        strKingaku2(18) = Format(iData.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_合計, "###,###")
        strKingaku2(19) = Format(iData.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_合計, "###,###")
        strKingaku2(20) = Format(iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_合計, "###,###")
        strKingaku2(21) = Format(iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_合計, "###,###")
        strKingaku2(22) = Format(iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_合計, "###,###")
        strKingaku2(23) = Format(iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_合計, "###,###")

        ' Same three-cell row and column edges as the first section, including the empty output
        ' for zero values.
        For i As Integer = 0 To UBound(topKingaku2)
            With cell
                .FontSet(F_FSS, "ＭＳ ゴシック")
                .Text1 = strTani2(i) & "円×"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .top = topKingaku2(i)
                .width = xDate - WComment
                .left = WComment
                .height = height
                .BackColor = Drawing.Color.White
                .NoFrame = True
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                .Text1 = strNissu2(i) & "日"
                .width = xKingakuL - xDate
                .left = xDate
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                .Text1 = strKingaku2(i) & txt円
                .width = xKingakuR - xKingakuL
                .left = xKingakuL
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next i

        ' Same two-column public-expense layout and flags as the first section; the unused third
        ' column index is never read.
        Dim strKoKingaku2(UBound(topKingaku2), 2) As String

        ' The same CanPrint flags govern both sections, so the two sections always show or blank
        ' their public-expense columns together.
        With iData
            If .CanPrint様式四_公費1金額 Then
                strKoKingaku2(00, 0) = Format(.精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額１, "###,###")
                strKoKingaku2(01, 0) = Format(.精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額１, "###,###")
                strKoKingaku2(02, 0) = Format(.精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額１, "###,###")
                strKoKingaku2(03, 0) = Format(.精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額１, "###,###")
                strKoKingaku2(04, 0) = Format(.精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額１, "###,###")
                strKoKingaku2(05, 0) = Format(.精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額１, "###,###")
                strKoKingaku2(06, 0) = Format(.精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額１, "###,###")
                strKoKingaku2(07, 0) = Format(.精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額１, "###,###")
                strKoKingaku2(08, 0) = Format(.精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額１, "###,###")
                strKoKingaku2(09, 0) = Format(.精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額１, "###,###")
                strKoKingaku2(10, 0) = Format(.精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額１, "###,###")
                strKoKingaku2(11, 0) = Format(.精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額１, "###,###")
                strKoKingaku2(12, 0) = Format(.精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額１, "###,###")
                strKoKingaku2(13, 0) = Format(.精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額１, "###,###")
                strKoKingaku2(14, 0) = Format(.精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額１, "###,###")
                strKoKingaku2(15, 0) = Format(.精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額１, "###,###")
                strKoKingaku2(16, 0) = Format(.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額１, "###,###")
                strKoKingaku2(17, 0) = Format(.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額１, "###,###")
                strKoKingaku2(18, 0) = Format(.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額１, "###,###")
                strKoKingaku2(19, 0) = Format(.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額１, "###,###")
                strKoKingaku2(20, 0) = Format(.精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額１, "###,###")
                strKoKingaku2(21, 0) = Format(.精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額１, "###,###")
                strKoKingaku2(22, 0) = Format(.精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額１, "###,###")
                strKoKingaku2(23, 0) = Format(.精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額１, "###,###")
            End If
            If .CanPrint様式四_公費2金額 Then
                strKoKingaku2(00, 1) = Format(.精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額２, "###,###")
                strKoKingaku2(01, 1) = Format(.精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額２, "###,###")
                strKoKingaku2(02, 1) = Format(.精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額２, "###,###")
                strKoKingaku2(03, 1) = Format(.精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額２, "###,###")
                strKoKingaku2(04, 1) = Format(.精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額２, "###,###")
                strKoKingaku2(05, 1) = Format(.精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額２, "###,###")
                strKoKingaku2(06, 1) = Format(.精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額２, "###,###")
                strKoKingaku2(07, 1) = Format(.精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額２, "###,###")
                strKoKingaku2(08, 1) = Format(.精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額２, "###,###")
                strKoKingaku2(09, 1) = Format(.精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額２, "###,###")
                strKoKingaku2(10, 1) = Format(.精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額２, "###,###")
                strKoKingaku2(11, 1) = Format(.精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額２, "###,###")
                strKoKingaku2(12, 1) = Format(.精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額２, "###,###")
                strKoKingaku2(13, 1) = Format(.精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額２, "###,###")
                strKoKingaku2(14, 1) = Format(.精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額２, "###,###")
                strKoKingaku2(15, 1) = Format(.精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額２, "###,###")
                strKoKingaku2(16, 1) = Format(.精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額２, "###,###")
                strKoKingaku2(17, 1) = Format(.精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額２, "###,###")
                strKoKingaku2(18, 1) = Format(.精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額２, "###,###")
                strKoKingaku2(19, 1) = Format(.精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額２, "###,###")
                strKoKingaku2(20, 1) = Format(.精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額２, "###,###")
                strKoKingaku2(21, 1) = Format(.精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額２, "###,###")
                strKoKingaku2(22, 1) = Format(.精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額２, "###,###")
                strKoKingaku2(23, 1) = Format(.精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額２, "###,###")
            End If
        End With

        ' Adds 24 × 2 cells at 770 and 870. The final copy leaves one more cell at the end of
        ' pdList than has been configured in this method.
        For i As Integer = 0 To UBound(topKingaku2)
            For j1 As Integer = 0 To 1
                With cell
                    .FontSet(F_FSS, "ＭＳ ゴシック")
                    .Text1 = strKoKingaku2(i, j1) & txt円
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .top = topKingaku2(i)
                    .width = w金額
                    .left = xKingakuR + w金額 * j1
                    .height = height
                    .BackColor = Drawing.Color.White
                    .NoFrame = True
                End With
                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
            Next
        Next

    End Sub

#End Region
End Class
