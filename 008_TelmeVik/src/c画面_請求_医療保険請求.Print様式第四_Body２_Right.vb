' Builds the right half of the Form 4 (様式第四) statement body as print cells appended to pdList. It
' covers the (24) block of add-on rows with price, day and total columns, the (41) management fee
' block, rows (49) and (50), the report date, the information summary, the municipality name and
' the remarks. One working cell s is reused throughout: each With block sets some properties, and
' CellCopy, given a direction (同位置, 右 or 下), yields the next s, so any property a block leaves
' unset carries forward. Amounts come from iData through Format, and the two public-subsidy
' columns are filled only when the matching CanPrint flag is true. Visit dates are handed to
' Print様式第四_Body２_訪問日_Option midway, and free-text remarks stop with a message once their space
' runs out.
Option Explicit On

Imports TelmeVik.mAdo
Imports TelmeVik.cデータ_医療_保険請求

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "  Print様式第四  "

    ''' <summary>
    ''' Appends the right-hand cells of Form 4 to pdList. Most cells are printed by setting
    ''' properties on s and then calling CellCopy, so a property not set in a block keeps its value
    ''' from the previous cell.
    ''' </summary>
    Sub Print様式第四_Body２_Right(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))
        ' Used below only as a width (label cells and the inner framed block), not as a top.
        Const 訪問日_top As Integer = 550   '基本療養費の訪問日を含む項目の高さ（縦幅

        ' Left edge of every label cell and of the per-row price cell. Price cells run from here
        ' to 摘要_right_横倍, so they are 1400 − 1020 = 380 wide.
        Const 名称横位置 As Integer = 1020
        ' Top of the (24) title column and of the first item row, (31). The framed block below it
        ' is 520 high, so it ends at 780 + 520 = 1300, exactly where the (41) block frame starts.
        Const 摘要_top As Integer = 780     '「看護」の最初のセルの位置
        ' Left edge of the later-day and per-visit price cells in the management block, which run
        ' from 1300 to 1400.
        Const 摘要_left_横倍 As Integer = 1300
        Const 摘要_right_横倍 As Integer = 1400

        ' Left and right edges of the total column, 1470 to 1570. The day or count column sits
        ' between 摘要_right_横倍 (1400) and 1470, and the public columns begin at the right edge.
        Const 摘要_left_回数 As Integer = 1470      'cj
        Const 摘要_right_回数 As Integer = 1570     'cr

        ' Height of each label cell. Amount cells on the same row share the label's top but are
        ' only 30 high.
        Const B_h As Integer = 40               '１行の高さ
        ' Used only as the top of the 基本療養費(Ⅳ) heading, which falls in the 1170 to 1230 gap
        ' between row (39) and row (40).
        Const 公費_top As Integer = 1200        '３行目の高さ
        ' Left edge (970) of the title column of each framed block. The labels start 50 further
        ' right, at 名称横位置.
        Const 公費_right_横行 As Integer = 970  '２個目の列
        ' Width of one public-subsidy amount cell. Two of these sit side by side from col4.
        Const 公費_width_横行 As Integer = 97   '幅
        '----------------------------------------------------------
        '  左側 上から3段目
        '----------------------------------------------------------

        Dim 様4_Aryfield() As String = {"(31)緊急訪問看護加算", "(32)長時間訪問看護加算", "(35)複数名訪問看護加算", _
                                        "    看護師等", _
                                        "    作業療法士", _
                                        "    准看護師", _
                                        "    看護補助者", _
                                        "    精神保健福祉士", _
                                        "(36)夜間･早朝訪問看護加算", _
                                        "(37)深夜訪問看護加算", _
                                        "(38)看護師等", _
                                        "    作業療法士", _
                                        "(39)延長時間加算", _
                                        "(40)看護師等", _
                                        "    作業療法士"}

        ' Tops of the 15 labels in 様4_Aryfield, one-to-one by index. The 60-unit gaps leave room
        ' for the (38) and (40) group headings.
        Dim 様4_項目Top() As Integer = {780, 810, 840, 870, 900, 930, 960, 990, 1020, _
                                    1050, 1110, 1140, 1170, 1230, 1260}

        ' One row shorter than 様4_項目Top: the "(35)複数名訪問看護加算" heading at 840 has no amounts. Index
        ' i here must match the row constants and the indexes 3 to 13 used in 単価s, 日数s, 合計s and
        ' 様4_公費金額s. Inserting a row means shifting all of them, including the 11 = i test below.
        Dim 様4_top() As Integer = {780, 810, 870, 900, 930, 960, 990, 1020, 1050, _
                                    1110, 1140, 1170, 1230, 1260}

        ' s is added to pdList before it is filled, so this first cell, the vertical title, is
        ' already in the list when its properties are set.
        Dim s As New c印刷_Cell
        pdList.Add(s)
        With s
            .FontName = "ＭＳ Ｐゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' Vertical title: one character per line, with blank lines between to spread it over
            ' the 520-high box.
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
            .top = 摘要_top
            .width = 50
            .left = 公費_right_横行
            .height = 520
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' The 同位置 copy yields a cell over the same 50 × 520 area. The title text cell has no
        ' frame, and this one adds the bold border.
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            .FrameBold = 2
            .top = 摘要_top
            .width = 50
            .left = 公費_right_横行
            .height = 520
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' The 右 copy places the next cell right of the 50-wide title column, at 1020, where the
        ' label area begins.
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)

        '「基本療養費」
        With s
            .FrameBold = 1
            ' 訪問日_top serves here as a width. 550 from 1020 reaches 1570, the right edge of the
            ' total column, so this thin frame encloses the labels, prices, days and totals but
            ' not the public columns.
            .width = 訪問日_top
            .height = 520
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The bold frame is 740 wide from the same left. With the 50-wide title column this makes
        ' 790, the width used for the report-date and summary boxes (970 to 1760).
        With s
            .FrameBold = 2
            .width = 740
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "基本療養費(Ⅱ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' This heading and the (Ⅳ) one below use fixed tops. Every other label in the block
            ' takes its top from 様4_項目Top.
            .top = 1080
            .width = 訪問日_top
            .left = 名称横位置
            .height = B_h
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "基本療養費(Ⅳ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = 公費_top
            .width = 訪問日_top
            .left = 名称横位置
            .height = B_h
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' Each label reads 様4_項目Top(i) with the same index, so both arrays must keep the same
        ' length (15). Otherwise the loop runs past the end of the tops array.
        For i As Integer = 0 To UBound(様4_Aryfield)
            With s
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                .Text1 = 様4_Aryfield(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = 様4_項目Top(i)
                .width = 訪問日_top
                .left = 名称横位置
                .height = B_h
                .BackColor = Color.White
                .NoFrame = True
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        ' Public-subsidy columns start at 1570, the right edge of the count column. 公費1 is at 1570
        ' and 公費2 at 1570 + 97 = 1667.
        Const col4 As Integer = 摘要_right_回数

        ' Named indexes for the first three amount rows. Rows 3 to 13 are written as literals in
        ' every array below, all keyed to 様4_top. Row 2 is the 看護師等 line at 870 under the (35)
        ' heading, which itself has no amounts.
        Const 緊急訪問看護加算_精神_行 As Integer = 0
        Const 長時間訪問看護加算_精神_行 As Integer = 1
        Const 複数名訪問看護加算_精神_看護師等_行 As Integer = 2

        Dim 単価s() As String    '単価
        Dim 日数s() As String    '日数
        Dim 合計s() As String    '回数
        ' UBound(様4_top) is 13, so each array gets 14 slots, one per amount row.
        ReDim 単価s(UBound(様4_top))
        ReDim 日数s(UBound(様4_top))
        ReDim 合計s(UBound(様4_top))

        '３行目（単価）
        単価s(緊急訪問看護加算_精神_行) = Format(iData.緊急訪問看護加算_精神_単価, "###,###")
        単価s(長時間訪問看護加算_精神_行) = Format(iData.長時間訪問看護加算_精神_単価, "###,###")
        単価s(複数名訪問看護加算_精神_看護師等_行) = Format(iData.複数名訪問看護加算_精神_看護師等_単価, "###,###")
        単価s(3) = Format(iData.複数名訪問看護加算_精神_作業療法士_単価, "###,###")
        単価s(4) = Format(iData.複数名訪問看護加算_精神_准看護師_単価, "###,###")
        単価s(5) = Format(iData.複数名訪問看護加算_精神_看護補助者_単価, "###,###")
        単価s(6) = Format(iData.複数名訪問看護加算_精神_精神保健福祉士_単価, "###,###")
        単価s(7) = Format(iData.夜間早朝加算_精神_単価, "###,###")
        単価s(8) = Format(iData.深夜加算_精神_単価, "###,###")
        単価s(9) = Format(iData.精神基本療養費Ⅱ_看護師等_単価, "###,###")
        単価s(10) = Format(iData.精神基本療養費Ⅱ_作業療法士_単価, "###,###")
        単価s(11) = Format(iData.延長時間加算_単価, "###,###")
        単価s(12) = Format(iData.精神基本療養費Ⅳ_看護師等_単価, "###,###")
        単価s(13) = Format(iData.精神基本療養費Ⅳ_作業療法士_単価, "###,###")

        '２行目（日数）
        日数s(緊急訪問看護加算_精神_行) = Format(iData.緊急訪問看護加算_精神_日数, "###,###")
        日数s(長時間訪問看護加算_精神_行) = Format(iData.長時間訪問看護加算_精神_日数, "###,###")
        日数s(複数名訪問看護加算_精神_看護師等_行) = Format(iData.複数名訪問看護加算_精神_看護師等_日数, "###,###")
        日数s(3) = Format(iData.複数名訪問看護加算_精神_作業療法士_日数, "###,###")
        日数s(4) = Format(iData.複数名訪問看護加算_精神_准看護師_日数, "###,###")
        日数s(5) = Format(iData.複数名訪問看護加算_精神_看護補助者_日数, "###,###")
        日数s(6) = Format(iData.複数名訪問看護加算_精神_精神保健福祉士_日数, "###,###")
        日数s(7) = Format(iData.夜間早朝加算_精神_日数, "###,###")
        日数s(8) = Format(iData.深夜加算_精神_日数, "###,###")
        日数s(9) = Format(iData.精神基本療養費Ⅱ_看護師等_日数, "###,###")
        日数s(10) = Format(iData.精神基本療養費Ⅱ_作業療法士_日数, "###,###")
        日数s(11) = Format(iData.延長時間加算_時間, "###,###")
        日数s(12) = Format(iData.精神基本療養費Ⅳ_看護師等_日数, "###,###")
        日数s(13) = Format(iData.精神基本療養費Ⅳ_作業療法士_日数, "###,###")

        '１行目（回数）
        合計s(緊急訪問看護加算_精神_行) = Format(iData.緊急訪問看護加算_精神_合計, "###,###")
        合計s(長時間訪問看護加算_精神_行) = Format(iData.長時間訪問看護加算_精神_合計, "###,###")
        合計s(複数名訪問看護加算_精神_看護師等_行) = Format(iData.複数名訪問看護加算_精神_看護師等_合計, "###,###")
        合計s(3) = Format(iData.複数名訪問看護加算_精神_作業療法士_合計, "###,###")
        合計s(4) = Format(iData.複数名訪問看護加算_精神_准看護師_合計, "###,###")
        合計s(5) = Format(iData.複数名訪問看護加算_精神_看護補助者_合計, "###,###")
        合計s(6) = Format(iData.複数名訪問看護加算_精神_精神保健福祉士_合計, "###,###")
        合計s(7) = Format(iData.夜間早朝加算_精神_合計, "###,###")
        合計s(8) = Format(iData.深夜加算_精神_合計, "###,###")
        合計s(9) = Format(iData.精神基本療養費Ⅱ_看護師等_合計, "###,###")
        合計s(10) = Format(iData.精神基本療養費Ⅱ_作業療法士_合計, "###,###")
        合計s(11) = Format(iData.延長時間加算_合計, "###,###")
        合計s(12) = Format(iData.精神基本療養費Ⅳ_看護師等_合計, "###,###")
        合計s(13) = Format(iData.精神基本療養費Ⅳ_作業療法士_合計, "###,###")

        ' Three cells per row for 14 rows: price, days and total, 42 cells in all. For example, a
        ' price of 5100, 8 days and a total of 40800 print as "5,100円×", "8日" and "40,800"
        ' followed by txt円. A zero in any of them prints blank under the "###,###" format.
        For i As Integer = 0 To UBound(様4_top)
            '左側(単価)
            With s
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                .Text1 = 単価s(i) & "円×"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .top = 様4_top(i)
                ' Widths: price 1400 − 1020 = 380, days 1470 − 1400 = 70, total 1570 − 1470 = 100.
                .width = 摘要_right_横倍 - 名称横位置
                .left = 名称横位置
                ' Amount cells are 30 high against 40 for the labels on the same top.
                .height = 30
                .BackColor = Color.White
                .NoFrame = True
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
            '日数
            With s
                ' Index 11 is the (39) extension row, whose quantity is hours (延長時間加算_時間), not
                ' days. Reordering 様4_top must move this test too.
                If 11 = i Then
                    .Text1 = 日数s(i) & "時間"
                Else
                    .Text1 = 日数s(i) & "日"
                End If
                ' Only text, width and left are set. Font, top, height and alignment carry over
                ' from the price cell.
                .width = 摘要_left_回数 - 摘要_right_横倍
                .left = 摘要_right_横倍
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
            '右側(回数)
            With s
                ' Like the day cell, the total keeps the font, top, height and right alignment
                ' from the price cell; it is 100 wide from 1470.
                .Text1 = 合計s(i) & txt円
                .width = 摘要_right_回数 - 摘要_left_回数
                .left = 摘要_left_回数
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        '----------------------------------------------------------
        '  右側 上から3段目
        '----------------------------------------------------------

        Dim 様4_公費金額s(,) As String
        ' Column 0 holds 公費1 and column 1 holds 公費2. Entries stay Nothing when the matching
        ' CanPrint flag is off, and print as txt円 alone.
        ReDim 様4_公費金額s(UBound(様4_top), 2)

        ' The two flags are tested independently, so either public column can be filled without
        ' the other.
        With iData
            If .CanPrint様式四_公費1金額 Then
                様4_公費金額s(緊急訪問看護加算_精神_行, 0) = Format(.緊急訪問看護加算_精神_公費金額１, "###,###")
                様4_公費金額s(長時間訪問看護加算_精神_行, 0) = Format(.長時間訪問看護加算_精神_公費金額１, "###,###")
                様4_公費金額s(複数名訪問看護加算_精神_看護師等_行, 0) = Format(.複数名訪問看護加算_精神_看護師等_公費金額１, "###,###")
                様4_公費金額s(3, 0) = Format(.複数名訪問看護加算_精神_作業療法士_公費金額１, "###,###")
                様4_公費金額s(4, 0) = Format(.複数名訪問看護加算_精神_准看護師_公費金額１, "###,###")
                様4_公費金額s(5, 0) = Format(.複数名訪問看護加算_精神_看護補助者_公費金額１, "###,###")
                様4_公費金額s(6, 0) = Format(.複数名訪問看護加算_精神_精神保健福祉士_公費金額１, "###,###")
                様4_公費金額s(7, 0) = Format(.夜間早朝加算_精神_公費金額１, "###,###")
                様4_公費金額s(8, 0) = Format(.深夜加算_精神_公費金額１, "###,###")
                様4_公費金額s(9, 0) = Format(.精神基本療養費Ⅱ_看護師等_公費金額１, "###,###")
                様4_公費金額s(10, 0) = Format(.精神基本療養費Ⅱ_作業療法士_公費金額１, "###,###")
                様4_公費金額s(11, 0) = Format(.延長時間加算_公費金額１, "###,###")
                様4_公費金額s(12, 0) = Format(.精神基本療養費Ⅳ_看護師等_公費金額１, "###,###")
                様4_公費金額s(13, 0) = Format(.精神基本療養費Ⅳ_作業療法士_公費金額１, "###,###")
            End If
            If .CanPrint様式四_公費2金額 Then
                様4_公費金額s(緊急訪問看護加算_精神_行, 1) = Format(.緊急訪問看護加算_精神_公費金額２, "###,###")
                様4_公費金額s(長時間訪問看護加算_精神_行, 1) = Format(.長時間訪問看護加算_精神_公費金額２, "###,###")
                様4_公費金額s(複数名訪問看護加算_精神_看護師等_行, 1) = Format(.複数名訪問看護加算_精神_看護師等_公費金額２, "###,###")
                様4_公費金額s(3, 1) = Format(.複数名訪問看護加算_精神_作業療法士_公費金額２, "###,###")
                様4_公費金額s(4, 1) = Format(.複数名訪問看護加算_精神_准看護師_公費金額２, "###,###")
                様4_公費金額s(5, 1) = Format(.複数名訪問看護加算_精神_看護補助者_公費金額２, "###,###")
                様4_公費金額s(6, 1) = Format(.複数名訪問看護加算_精神_精神保健福祉士_公費金額２, "###,###")
                様4_公費金額s(7, 1) = Format(.夜間早朝加算_精神_公費金額２, "###,###")
                様4_公費金額s(8, 1) = Format(.深夜加算_精神_公費金額２, "###,###")
                様4_公費金額s(9, 1) = Format(.精神基本療養費Ⅱ_看護師等_公費金額２, "###,###")
                様4_公費金額s(10, 1) = Format(.精神基本療養費Ⅱ_作業療法士_公費金額２, "###,###")
                様4_公費金額s(11, 1) = Format(.延長時間加算_公費金額２, "###,###")
                様4_公費金額s(12, 1) = Format(.精神基本療養費Ⅳ_看護師等_公費金額２, "###,###")
                様4_公費金額s(13, 1) = Format(.精神基本療養費Ⅳ_作業療法士_公費金額２, "###,###")
            End If
        End With

        ' Row by row, column 0 (公費1) and then column 1 (公費2): 28 cells at the same tops and height
        ' as the amount rows.
        For i As Integer = 0 To UBound(様4_top)
            For j As Integer = 0 To 1
                With s
                    .FontSet(F_FSS, "ＭＳ ゴシック", False)
                    .Text1 = 様4_公費金額s(i, j) & txt円
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .top = 様4_top(i)
                    .width = 公費_width_横行
                    ' j = 0 gives left 1570 and j = 1 gives 1667, each 97 wide.
                    .left = col4 + 公費_width_横行 * j
                    .height = 30
                    .BackColor = Color.White
                    .NoFrame = True
                End With
                s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
            Next
        Next

        '----------------------------------------------------------
        '  左側 上から4段目
        '----------------------------------------------------------

        Dim 様4_Aryfld2() As String = {"(42)管理療養費", "(43)24時間対応体制加算・24時間連絡体制加算", "(44)特別管理加算", "(45)退院時共同指導加算", _
                                       "    特別管理指導加算", "(46)退院支援指導加算", "(47)在宅患者連携指導加算", _
                                       "(48)在宅患者緊急時等カンファレンス加算"}
        ' Tops of the eight labels in 様4_Aryfld2, index for index. The 24-hour circle below reads
        ' index 1 (1400).
        Dim 様4_top2() As Integer = {1310, 1400, 1460, 1530, 1560, 1620, 1680, 1740}
        ' Nine tops for eight items. 1340 is the management fee's "first day + later days" price
        ' line and 1370 its total line. Indexes 1 to 8 are the amount lines for 様4_Aryfld2(0) to
        ' (7).
        Dim 様4_立top() As Integer = {1340, 1370, 1430, 1490, 1530, 1560, 1650, 1710, 1770}

        ' 30 is the row height of the management-fee public amounts and rows (49)/(50). 公費_top5
        ' (29) caps the municipality name length, and 公費_top6 (34) is passed to MakeSentence for
        ' the information summary.
        Dim 公費_top4 As Integer = 30   '公費の基本療養費の幅
        Dim 公費_top5 As Integer = 29
        Dim 公費_top6 As Integer = 34

        ' Frame for the (41) title column, 970 to 1020 across and 1300 to 1800 down, directly
        ' below the (24) block.
        With s
            .top = 1300
            .width = 50
            .left = 970
            .height = 500
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' Vertical title built like the (24) one, but aligned to the top of a 300-high area
            ' starting at 1320 rather than centred in the full 500.
            .Text1 = "(41)" & vbCrLf & vbCrLf & _
                    " 管 " & vbCrLf & vbCrLf & _
                    " 理 " & vbCrLf & vbCrLf & _
                    " 療 " & vbCrLf & vbCrLf & _
                    " 養 " & vbCrLf & vbCrLf & _
                    " 費 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .top = 1320
            .height = 300
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' Left and width are not set, so this text cell keeps 970 and 50 from the frame. The 右
        ' copy then places the next cell at 1020, and the frames after it start there.
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)

        '「基本療養費」
        With s
            .FrameBold = 1
            .top = 1300
            .width = 訪問日_top
            .height = 500
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' Same two-frame pattern as the (24) block: a thin 550 frame over the label and amount
        ' columns, then a bold 740 frame out to 1760.
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .FrameBold = 2
            .width = 740
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' Eight labels, each at 様4_top2(i) and 40 high, from 名称横位置.
        For i As Integer = 0 To UBound(様4_Aryfld2)
            With s
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                .Text1 = 様4_Aryfld2(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = 様4_top2(i)
                .width = 訪問日_top
                .left = 名称横位置
                .height = B_h
                .BackColor = Color.White
                .NoFrame = True
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        '上から4段目　24時間対応体制加算・24時間連絡体制加算
        With s
            ' 2 puts a circle around the first name in the label and 3 around the second. Any
            ' other value prints no circle (WithCircle = 0).
            If 2 = fc.ToInt(iData.体制加算_２４時間, False) Then
                .WithCircle = 20
                .left = 1150
            ElseIf 3 = fc.ToInt(iData.体制加算_２４時間, False) Then
                .WithCircle = 20
                .left = 1367
            Else
                .WithCircle = 0
                .left = 1340
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = 様4_top2(1)
            ' WithCircle is set in each of the three branches, so this cell never inherits a
            ' circle setting from the label before it. Its width comes from CircleSize, not from
            ' the label width.
            .width = CircleSize
            .height = B_h
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            ' Price line at 1340, 30 high. The first-day price fills 1020 to 1300 (280 wide), then
            ' 右 copies put the later-day price at 1300 to 1400 and the days at 1400 to 1470.
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' Management fee reads "first-day price ＋ later-day price × days". The total goes on
            ' the next line (様4_立top(1)).
            .Text1 = Format(iData.管理療養費初日_単価, "#,###") & "円 ＋ "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(0)
            .width = 摘要_left_横倍 - 名称横位置
            .left = 名称横位置
            .height = 公費_top4
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' left is not set in the next two blocks; each cell gets it from the 右 copy and sets only
        ' its own width.
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .Text1 = Format(iData.管理療養費２日以降_単価, "#,###") & "円×"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_right_横倍 - 摘要_left_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            ' "##" also prints 0 days as an empty string.
            .Text1 = Format(iData.管理療養費２日以降_日数, "##") & "日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_left_回数 - 摘要_right_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            ' The total drops to the second line (1370) and moves to the total column at 1470. The
            ' management fee's public amounts use the same top through 様4_立top(1).
            .Text1 = Format(iData.管理療養費_合計, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(1)
            .width = 摘要_right_回数 - 摘要_left_回数
            .left = 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            ' Single-amount rows, the 24-hour one at 1430 and special management at 1490, fill
            ' only the total column. They have no price or count cells.
            .Text1 = Format(iData.体制加算_２４時間_金額, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(2)
            .width = 摘要_right_回数 - 摘要_left_回数
            .left = 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .Text1 = Format(iData.特別管理加算_金額, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(3)
            .width = 摘要_right_回数 - 摘要_left_回数
            .left = 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            ' Price × count rows chain 右 copies across 1300 to 1400, 1400 to 1470 and 1470 to
            ' 1570. Only the first cell of each row sets top and left; the other two set just
            ' their width.
            .Text1 = Format(iData.退院時共同指導加算_単価, "#,###") & "円×"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(4)
            .width = 摘要_right_横倍 - 摘要_left_横倍
            .left = 摘要_left_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            ' Counted in 回 rather than 日, unlike the management fee's later days.
            .Text1 = Format(iData.退院時共同指導加算_日数, "##") & "回"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_left_回数 - 摘要_right_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .Text1 = Format(iData.退院時共同指導加算_合計, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_right_回数 - 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            .Text1 = Format(iData.特別管理指導加算_単価, "#,###") & "円×"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(5)
            .width = 摘要_right_横倍 - 摘要_left_横倍
            .left = 摘要_left_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .Text1 = Format(iData.特別管理指導加算_日数, "##") & "回"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_left_回数 - 摘要_right_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .Text1 = Format(iData.特別管理指導加算_合計, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_right_回数 - 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            ' 退院支援指導加算 at 1650 and 在宅患者連携指導加算 at 1710 are single-amount rows, built the same way
            ' as the 24-hour and special management rows.
            .Text1 = Format(iData.退院支援指導加算_金額, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(6)
            .width = 摘要_right_回数 - 摘要_left_回数
            .left = 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .Text1 = Format(iData.在宅患者連携指導加算_金額, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(7)
            .width = 摘要_right_回数 - 摘要_left_回数
            .left = 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            ' Last item row, at 1770 and 30 high, ends at 1800, where the (49) row starts.
            .Text1 = Format(iData.在宅患者緊急時等カンファレンス加算_単価, "#,###") & "円×"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = 様4_立top(8)
            .width = 摘要_right_横倍 - 摘要_left_横倍
            .left = 摘要_left_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .Text1 = Format(iData.在宅患者緊急時等カンファレンス加算_日数, "##") & "回"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_left_回数 - 摘要_right_横倍
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .Text1 = Format(iData.在宅患者緊急時等カンファレンス加算_合計, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 摘要_right_回数 - 摘要_left_回数
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        '上から4段目の回数と左の3行

        Dim 様4_公費金額s4(,) As Integer
        ' Integer, so an unset public amount stays 0. Format "#,###,###" then prints it as an
        ' empty string before txt円.
        ReDim 様4_公費金額s4(UBound(様4_立top), 1)

        '上から4段目の公費
        With iData
            If .CanPrint様式四_公費1金額 Then
                様4_公費金額s4(0, 0) = .管理療養費_公費金額１
                様4_公費金額s4(1, 0) = .体制加算_２４時間_公費金額１
                様4_公費金額s4(2, 0) = .特別管理加算_公費金額１
                様4_公費金額s4(3, 0) = .退院時共同指導加算_公費金額１
                様4_公費金額s4(4, 0) = .特別管理指導加算_公費金額１
                様4_公費金額s4(5, 0) = .退院支援指導加算_公費金額１
                様4_公費金額s4(6, 0) = .在宅患者連携指導加算_公費金額１
                様4_公費金額s4(7, 0) = .在宅患者緊急時等カンファレンス加算_公費金額１
            End If
            If .CanPrint様式四_公費2金額 Then
                様4_公費金額s4(0, 1) = .管理療養費_公費金額２
                様4_公費金額s4(1, 1) = .体制加算_２４時間_公費金額２
                様4_公費金額s4(2, 1) = .特別管理加算_公費金額２
                様4_公費金額s4(3, 1) = .退院時共同指導加算_公費金額２
                様4_公費金額s4(4, 1) = .特別管理指導加算_公費金額２
                様4_公費金額s4(5, 1) = .退院支援指導加算_公費金額２
                様4_公費金額s4(6, 1) = .在宅患者連携指導加算_公費金額２
                様4_公費金額s4(7, 1) = .在宅患者緊急時等カンファレンス加算_公費金額２
            End If
        End With

        ' Runs 0 to 7 and reads 様4_立top(i + 1). Index 0 of 様4_立top is the management fee's price
        ' line, so each public amount sits on its item's total line. For example, i = 3
        ' (退院時共同指導加算) prints at 1530.
        For i As Integer = 0 To UBound(様4_立top) - 1
            For j As Integer = 0 To 1
                With s
                    .FontSet(F_FSS, "ＭＳ ゴシック", False)
                    .Text1 = Format(様4_公費金額s4(i, j), "#,###,###") & txt円
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .top = 様4_立top(i + 1)
                    .width = 公費_width_横行
                    .left = col4 + 公費_width_横行 * j
                    ' Height 30 (公費_top4) matches the item amount lines, not the 40-high labels.
                    .height = 公費_top4
                    .BackColor = Color.White
                    .NoFrame = True
                End With
                s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
            Next
        Next
        '----------------------------------------------------------
        '  左側 上から5段目
        '----------------------------------------------------------

        With s
            ' Frame for the (49) row, from 970 to 1220 at top 1800 and 30 high. Row (50) repeats
            ' this layout one line lower, at 1830.
            .top = 1800
            .width = 250
            .left = 970
            .height = 公費_top4
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' The label fills the same 250-wide box. The 右 copy then starts the next cells at 1220.
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "(49) 情報提供療養費"
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 250
            .left = 970
            .height = 公費_top4
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)

        '「単価」
        With s
            .FrameBold = 1
            ' Thin frame from 1220 to 1570 around the amount. The bold frame after it is 540 wide,
            ' out to 1760, so it also covers the public columns.
            .width = 350
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        '「金額」
        With s
            .FrameBold = 2
            .width = 540
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        '５行目(単価)
        With s
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' The own amount sits in the 350-wide cell at 1220, bottom aligned. Its font,
            ' alignment, top and height carry over to the two public cells after it.
            .Text1 = Format(iData.情報提供療養費_金額, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .width = 350
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' Declared with bounds (1, 2); only row 0 is filled and read. A slot whose flag is off
        ' stays Nothing and prints as txt円 alone.
        Dim 情報提供療養費_金額s(1, 2) As String

        If iData.CanPrint様式四_公費1金額 Then
            情報提供療養費_金額s(0, 0) = Format(iData.情報提供療養費_公費金額１, "###,###")
        End If
        If iData.CanPrint様式四_公費2金額 Then
            情報提供療養費_金額s(0, 1) = Format(iData.情報提供療養費_公費金額２, "###,###")
        End If

        ' Only text, width and left change, so the public cells keep top 1800, height 30 and the
        ' right and bottom alignment of the amount cell.
        For j As Integer = 0 To 1
            With s
                .Text1 = 情報提供療養費_金額s(0, j) & txt円
                .width = 公費_width_横行
                .left = col4 + 公費_width_横行 * j
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        '----------------------------------------------------------
        '  左側 上から6段目
        '----------------------------------------------------------
        With s
            .top = 1830
            .width = 250
            .left = 970
            .height = 公費_top4
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' Unlike the (49) label, left is not set here. It stays 970 from the frame cell just
        ' before.
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "(50) ターミナルケア療養費"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 250
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)

        '「単価」
        With s
            .FrameBold = 1
            .width = 350
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        '「金額」
        With s
            .FrameBold = 2
            .width = 540
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        With s
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' Own amount of the terminal-care fee, placed as in row (49) but at top 1830.
            .Text1 = Format(iData.訪問看護ターミナルケア療養費_金額, "###,###") & txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .width = 350
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        '６行目(単価)
        Dim 訪問看護ターミナルケア療養費_金額_s(1, 2) As String

        If iData.CanPrint様式四_公費1金額 Then
            訪問看護ターミナルケア療養費_金額_s(0, 0) = Format(iData.訪問看護ターミナルケア療養費_公費金額１, "###,###")
        End If
        If iData.CanPrint様式四_公費2金額 Then
            訪問看護ターミナルケア療養費_金額_s(0, 1) = Format(iData.訪問看護ターミナルケア療養費_公費金額２, "###,###")
        End If

        ' Same two public cells as row (49), now on the 1830 line.
        For j2 As Integer = 0 To 1
            With s
                .Text1 = 訪問看護ターミナルケア療養費_金額_s(0, j2) & txt円
                .width = 公費_width_横行
                .left = col4 + 公費_width_横行 * j2
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next
        '６行目のとき（訪問日を出力）
        Print様式第四_Body２_訪問日_Option(iData, pdList)


        '主治医への直近報告年月日
        With s
            ' Box for the report date, from 970 to 1760 at 2080 and 30 high. The 250-wide label
            ' goes on the left and the date fills the 540 to its right.
            .top = 2080
            .width = 790
            .left = 970
            .height = 30
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "主治医への直近報告年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 250
            .left = 970
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.右, 1)
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' DateTime.MinValue is treated as "no report date" and printed blank.
            If System.DateTime.MinValue = iData.主治医への直近報告年月日 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.主治医への直近報告年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 540
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' The 下 copy starts the next cell below the date row. The summary box then resets width
        ' 790 and left 970 but takes its top from this copy.
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.下, 1)

        '提供した情報の概要
        With s
            .width = 790
            .left = 970
            .height = 100
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' A 28-high heading plus at most three 24-high lines makes 100, the height of the
            ' summary box.
            .Text1 = "提供した情報の概要"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = 28
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.下, 1)

        Dim stmp() As String

        ' The text goes through DecodeChar and then MakeSentence, with width 公費_top6 (34) and
        ' vbCrLf passed as the separator.
        stmp = m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(iData.提供した情報の概要, True), 公費_top6, vbCrLf, False)

        ' With no information-provision fee (own amount plus both public amounts equal 0), the
        ' summary is dropped. ReDim stmp(-1) leaves an empty array, so the print loop below does
        ' not run. The municipality name further down uses the same test.
        If 0 = iData.情報提供療養費_金額 + iData.情報提供療養費_公費金額１ + iData.情報提供療養費_公費金額２ Then
            ReDim stmp(-1)
        End If


        ' dd sets both the line cap and the line height through 72 \ dd. With dd = 4 the lines
        ' would be 18 high. With dd = 5, 72 \ 5 = 14 gives 70 in all, 2 short of 72.
        Dim dd As Integer = 3

        ' Starts at 1, so stmp(0) is never printed. At most dd (3) lines are printed, each 72 \ 3
        ' = 24 high.
        For i As Integer = 1 To UBound(stmp)
            If dd < i Then
                Exit For
            End If
            With s
                .FontName = "ＭＳ ゴシック"
                ' Each line is indented with a full-width space and printed 790 wide. Its top
                ' comes from the 下 copy after the cell before it.
                .Text1 = "　" & stmp(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 790
                ' Integer division: 72 \ 3 = 24.
                .height = 72 \ dd
                .BackColor = Color.White
                .NoFrame = True
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.下, 1)
        Next
        '情報提供先の市(区)町村等の名称
        With s
            ' Set absolutely, so the municipality box stays at 2210 however many summary lines
            ' printed.
            .top = 2210
            ' 50 high because the heading and the name line below it are 25 each.
            .height = 50
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "情報提供先の市（区）町村等の名称"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.下, 1)

        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' Same zero-fee test as the summary. Otherwise the name is cut to the first 29
            ' characters by Mid.
            If 0 = iData.情報提供療養費_金額 + iData.情報提供療養費_公費金額１ + iData.情報提供療養費_公費金額２ Then
                .Text1 = ""
            Else
                ' A 35-character name prints only its first 29 characters; a shorter one prints
                ' whole.
                .Text1 = "　" & Mid(iData.情報提供先の市区町村の名称, 1, 公費_top5)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.下, 1)
        '----------------------------------------------------------
        '  左側 上から7段目-16段目
        '----------------------------------------------------------

        With s

            ' Remarks frame, 230 high, at the top the last 下 copy gave.
            .height = 230
            .BackColor = Color.White
            .NoFrame = False
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        With s
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "特記事項"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = 20
            .BackColor = Color.White
            .NoFrame = True
        End With
        s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.下, 1)

        ' ry_tmoji is the remarks line height (25), ry_tmojiX the characters per line (40) and
        ' ry_s the remarks font size. All three are assigned below, before any remarks line is
        ' built.
        Dim ry_tmoji As Integer = 0
        Dim ry_tmojiX As Integer = 0
        Dim ry_s As Integer = 0

        ' Remarks lines stack downward from here, each entry adding ry_tmoji (25) to ry_y.
        Const ry_StartY As Integer = 2285
        ' Running top for the remarks. It only increases, by one line height for each cell
        ' printed.
        Dim ry_y As Integer = ry_StartY
        ' Read after the "特記事項" heading cell, so remarks are indented 15 from that cell's left.
        Dim ry_x As Integer = s.left + 15
        ry_tmoji = 25
        ' Remarks print one point smaller than the heading cell's font.
        ry_s = s.Fontsize - 1
        ' 29 + 11 = 40 characters per remarks line, used both by Mid and as the MakeSentence
        ' width.
        ry_tmojiX = 公費_top5 + 11


        '   特記事項
        Dim oss As New System.Text.StringBuilder
        ' Printed when either the start or the end date is set; it is skipped only when both are
        ' null.
        If Not (isNullDate(iData.特別指示３_開始) And isNullDate(iData.特別指示３_終了)) Then
            oss.AppendFormat("特別指示書期間：{0}　～　{1}", fc.d日付関係.和暦YMD(iData.特別指示３_開始, False), fc.d日付関係.和暦YMD(iData.特別指示３_終了, False))
        End If
        ' oss holds at most the one date-range entry, so it is empty only when both dates are
        ' null.
        If Not String.IsNullOrEmpty(oss.ToString) Then
            With s
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Fontsize = ry_s
                .Text1 = oss.ToString
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = ry_y
                ' Fixed entries are 760 wide and start 15 in from the heading's left.
                .width = 760
                .left = ry_x
                .height = ry_tmoji
                .BackColor = Color.White
                .NoFrame = True
                ' Adding the height just set starts the next entry directly below this one.
                ry_y += .height
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        End If

        ' Each flagged entry is a single 25-high line. Its text is cut to 40 characters by Mid
        ' rather than wrapped, so a 50-character address loses its last 10 characters. The "(1)他①
        ' " prefix is not counted in the 40.
        If iData.特記事項１_他１ Then
            With s
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Fontsize = ry_s
                .Text1 = "(1)他① " & Mid(iData.特記事項１_他１_所在地及び名称, 1, ry_tmojiX)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = ry_y
                .width = 760
                .left = ry_x
                .height = ry_tmoji
                .BackColor = Color.White
                .NoFrame = True
                ry_y += .height
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        End If
        If iData.特記事項２_他２ Then
            With s
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Fontsize = ry_s
                .Text1 = "(2)他② " & Mid(iData.特記事項２_他２_所在地及び名称, 1, ry_tmojiX)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = ry_y
                .width = 760
                .left = ry_x
                .height = ry_tmoji
                .BackColor = Color.White
                .NoFrame = True
                ry_y += .height
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

        End If
        ' Entries (3), (5) and (6) print only a fixed tag, with no text from iData.
        If iData.特記事項３_従 Then
            With s
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Fontsize = ry_s
                .Text1 = "(3)従 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = ry_y
                .width = 760
                .left = ry_x
                .height = ry_tmoji
                .BackColor = Color.White
                .NoFrame = True
                ry_y += .height
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        End If
        ' (4) is the only fixed entry that wraps, so a long address lowers the free-text limit
        ' further. For example, if (4) alone prints three lines, ry_y reaches 2360. The free-text
        ' loop then prints at 2360, 2385, 2410 and 2435, and stops before 2460.
        If iData.特記事項４_特地 Then

            ' Address and one-way minutes are joined into one string and then wrapped, so a long
            ' address takes several 25-high lines.
            Dim sssxxx(4) As String
            ' The five parts join as "(4)特地 " + address + "(片道" + minutes + "分)". For 30 minutes
            ' the text ends in "(片道30分)".
            sssxxx(0) = "(4)特地 "
            sssxxx(1) = iData.特記事項４_特地_利用者の住所及び片道等
            sssxxx(2) = "(片道"
            sssxxx(3) = iData.特記事項４_特地_片道時間
            sssxxx(4) = "分)"

            Dim stmp2() As String
            ' Wrapped at ry_tmojiX (40), the same width the Mid cuts above use.
            stmp2 = m印刷処理.MakeSentence(String.Concat(sssxxx), ry_tmojiX, vbCrLf, False)

            ' As with the summary, element 0 of the MakeSentence result is not printed.
            For i As Integer = 1 To UBound(stmp2)
                With s
                    .FontName = "ＭＳ ゴシック"
                    .FontSet(F_FSM, "ＭＳ ゴシック", False)
                    .Fontsize = ry_s
                    .Text1 = stmp2(i)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .top = ry_y
                    .width = 760
                    .left = ry_x
                    .height = ry_tmoji
                    .BackColor = Color.White
                    .NoFrame = True
                    ry_y += .height
                End With
                s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

            Next
        End If

        If iData.特記事項５_介 Then
            With s
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Fontsize = ry_s
                .Text1 = "(5)介 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = ry_y
                .width = 760
                .left = ry_x
                .height = ry_tmoji
                .BackColor = Color.White
                .NoFrame = True
                ry_y += .height
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        End If
        If iData.特記事項６_支援 Then
            With s
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Fontsize = ry_s
                .Text1 = "(6)支援 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = ry_y
                .width = 760
                .left = ry_x
                .height = ry_tmoji
                .BackColor = Color.White
                .NoFrame = True
                ry_y += .height
            End With
            s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)
        End If
        ' In VB, Nothing compares equal to "", so a Nothing remark is also skipped.
        If "" <> iData.特記事項 Then
            Dim stmp3() As String
            ' Decoded with DecodeChar and wrapped at 40 characters, like the 特地 entry.
            stmp3 = m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(iData.特記事項, True), ry_tmojiX, vbCrLf, False)
            ' Starts at index 1, as the other MakeSentence loops do.
            For i As Integer = 1 To UBound(stmp3)
                ' The check runs before each free-text line, and ry_y already includes the fixed
                ' entries above. With ry_StartY 2285 and ry_tmoji 25 the limit is 2435, so at most
                ' seven lines fit in all. For example, with two fixed entries (ry_y = 2335), five
                ' free-text lines print and the sixth is cut. The fixed entries themselves are
                ' never checked against this limit.
                If ry_StartY + ry_tmoji * 6 < ry_y Then
                    ' Shown at most once per call, because Exit For follows. The message names the
                    ' month and the patient, so the user knows which statement lost remarks text.
                    MsgBox(fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(iData.出力対象年月), False) & "の" & iData.氏名 & "さんの" & _
                           " 訪問看護療養費明細書(様式第四)の「特記事項」欄について、記載しきれない部分を割愛します。")
                    Exit For
                End If
                ' FontSet and width are not set here, so both carry over from the cell before. The
                ' width is 760 if any fixed entry printed.
                With s
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = ry_s
                    .Text1 = stmp3(i)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .top = ry_y
                    .left = ry_x
                    .height = ry_tmoji
                    .BackColor = Color.White
                    .NoFrame = True
                    ry_y += .height
                End With
                s = s.CellCopy(s, pdList, en.印刷セル_コピー方向.同位置, 1)

            Next
        End If
    End Sub


#End Region

End Class
