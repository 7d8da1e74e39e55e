' Builds the cell list for one page of the 様式第七 / 様式第七の二 statement: a header describing the
' provider, then a table of five fixed patient rows. Every printed box is a c印刷_Cell placed in
' pDataList. Some are created with New and added explicitly; the rest come from CellCopy of a
' neighbouring cell, so most positions chain from an earlier cell rather than being absolute.
' Provider values and the form variant ("8122" or "8123" in yd(0)._交換情報識別番号) come from yd(0),
' while each table row reads its own yd(ttt). Option Strict Off lets the code assign an Integer
' row number to Text1 and mix Short and Double arithmetic without casts.
Option Strict Off
Option Explicit On


Partial Public Class cListRecord
    ''' <summary>
    ''' Appends the cells of one page to pDataList in drawing-list order. yd must hold at least five
    ''' records because the row loop reads yd(0) to yd(4). Kouban offsets the printed row numbers:
    ''' row ttt prints ttt + 1 + Kouban, so Kouban = 5 numbers the rows 6 to 10.
    ''' </summary>
    Public Sub print様式7_旧_Detail(ByRef pDataList As List(Of c印刷_Cell), _
                                ByRef columnList() As Short, _
                                ByVal yd() As cRecord, _
                                  ByVal Kouban As Integer)

        Dim columnLineColor As Long = RGB(212, 212, 212)
        Dim i As Integer

        ' Left margin shared by the header cells and the table.
        Dim CellLeftStart As Short = 10
        Dim CkCell3, BufCell, MarkCell, NwCnt3, BufCell1 As c印刷_Cell
        Dim moji10figure() As String

        Dim HkanwariKoumoku, Hkanwari被保険者番号 As Short
        ' Despite its name, this is used as a vertical offset: header tops are wkOuterLeft + n. It
        ' is reset to 720 before the patient table is drawn.
        Dim wkOuterLeft As Short = 30

        Dim W様式7_サービス提供年月 As Date
        Dim W様式7_サービス提供年 As String
        Dim W様式7_サービス提供月 As String
        Dim W生年 As String
        Dim W生月 As String
        Dim W生日 As String
        Dim W有効期間開始_ As Date
        Dim W有効期間終了 As Date
        Dim W居宅支援作成依頼届出年月日 As Date
        Dim W事業所郵便番号 As String
        Dim W単位数単価 As String

        CkCell3 = New c印刷_Cell


        'ヘッダ項目 

        pDataList.Add(CkCell3)

        With CkCell3
            ' The form number text depends on the exchange-information id of the first record. Any
            ' value other than "8122" or "8123" leaves Text1 unset, but the cell is still in the
            ' list.
            If yd(0)._交換情報識別番号 = "8122" Then
                .Text1 = "様式第七 (付則第二条関係)"
            ElseIf yd(0)._交換情報識別番号 = "8123" Then
                .Text1 = "様式第七の二 (付則第二条関係)"
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' When the INI option is set, the cell gets zero width and sits at printWidth with
            ' right alignment. Otherwise it is left-aligned at the margin. This overrides the
            ' alignment set just above.
            If PropIni.Print請求_様式番号位置_右 = True Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = m共通情報.printWidth
            Else
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = CellLeftStart + 0
            End If

            .top = wkOuterLeft + 30
            .width = 0

        End With
        'タイトル
        CkCell3 = New c印刷_Cell
        pDataList.Add(CkCell3)

        With CkCell3
            ' The certificate setting replaces the title with a fixed certificate heading in a
            ' larger font. Otherwise the title again follows the 8122/8123 variant.
            If PropRes.Is様式七_証明書 Then
                .Text1 = "指定居宅介護支援提供証明書"
                .Fontsize = 12
            Else
                If yd(0)._交換情報識別番号 = "8122" Then
                    .Text1 = "居宅介護支援介護給付費明細書"
                ElseIf yd(0)._交換情報識別番号 = "8123" Then
                    .Text1 = "介護予防支援介護給付費明細書"
                End If
                .Fontsize = 11
            End If
            .FontName = "ＭＳ ゴシック"

            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .NoFrame = True

            .left = CellLeftStart
            .top = wkOuterLeft + 110
            .height = 40
            .width = m共通情報.printWidth

        End With

        'サービス提供年月
        If "" <> yd(0)._サービス提供年月 Then
            ' サービス提供年月 is read as a year in its first four characters and a month in characters
            ' 5–6, with the day fixed to 01 so CDate accepts it. When the field is empty,
            ' W様式7_サービス提供年月 keeps its default Date value, and that value is what the boxes below
            ' format.
            W様式7_サービス提供年 = Left(yd(0)._サービス提供年月, 4)
            W様式7_サービス提供月 = Mid(yd(0)._サービス提供年月, 5, 2)
            W様式7_サービス提供年月 = CDate(W様式7_サービス提供年 & "/" & W様式7_サービス提供月 & "/01 00:00:00")
        End If


        CkCell3 = New c印刷_Cell
        pDataList.Add(CkCell3)
        With CkCell3

            ' First box of the service year-month strip: the first two characters of 和暦YM, the era
            ' text, at left 1160 with width 140. The next two copies take characters 3 and 4 of
            ' the same string into one box each. This relies on the year digits sitting at exactly
            ' those positions.
            .Text1 = Mid(fc.d日付関係.和暦YM(W様式7_サービス提供年月), 1, 2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = CellLeftStart + 1150
            .top = wkOuterLeft + 200
            .height = 70
            .width = 140
        End With


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .Text1 = Mid(fc.d日付関係.和暦YM(W様式7_サービス提供年月), 3, 1)
            ' Halving the copied width gives 140 / 2 = 70 per digit box. The thin frame (1) marks
            ' single digits, and the thick frame (5) is kept for outer borders.
            .width = CShort(.width / 2)
            .Fontsize = 10
            .FrameBold = 1
        End With

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .Text1 = Mid(fc.d日付関係.和暦YM(W様式7_サービス提供年月), 4, 1)
        End With

        'frame
        BufCell = New c印刷_Cell
        pDataList.Add(BufCell)
        With BufCell
            .FrameBold = 5
            ' The thick frame around the two year digits is placed by arithmetic. Each rightward
            ' copy starts at source.left + source.width, so the first digit is at 1160 + 140 =
            ' 1300 and the second at 1370. Subtracting one width (70) from the second gives 1300,
            ' and a width of 70 × 2 = 140 covers both digits.
            .left = CkCell3.left - CkCell3.width
            .top = CkCell3.top
            .width = CkCell3.width * 2
            .height = CkCell3.height
        End With


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .FrameBold = 5
            .Fontsize = 9
            .Text1 = "年"
        End With


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            ' Month digits come from characters 1 and 2 of 和暦MD, one per box. They are framed
            ' exactly like the year digits above.
            .Text1 = Mid(fc.d日付関係.和暦MD(W様式7_サービス提供年月), 1, 1)
            .Fontsize = 10
            .FrameBold = 1
        End With

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .Text1 = Mid(fc.d日付関係.和暦MD(W様式7_サービス提供年月), 2, 1)
        End With

        'frame
        BufCell = New c印刷_Cell
        pDataList.Add(BufCell)
        With BufCell
            .FrameBold = 5
            .left = CkCell3.left - CkCell3.width
            .top = CkCell3.top
            .width = CkCell3.width * 2
            .height = CkCell3.height
        End With


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .FrameBold = 5
            .Fontsize = 9
            .Text1 = "月分"
            ' The copy still has the 70 width of the digit boxes, so doubling it gives 140 for the
            ' two-character label.
            .width = .width * 2
        End With

        '公費負担者番号
        CkCell3 = New c印刷_Cell
        pDataList.Add(CkCell3)

        With CkCell3

            .Text1 = "公費負担者番号"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = CellLeftStart + 0
            .top = wkOuterLeft + 290
            .height = 70
            .width = 250

        End With
        ' Remembers the 公費負担者番号 label. The provider block below is later copied downward from it
        ' so that it starts at the left margin again.
        NwCnt3 = CkCell3

        ' The thick outer frame is prepared before the digits but appended after them. Its width
        ' of 8 × 70 = 560 must equal the eight 70-wide digit boxes. The same pattern, outer frame
        ' width = box count × box width, recurs for every digit field below, so changing a box
        ' width means changing its frame too.
        BufCell = New c印刷_Cell
        With BufCell
            .FrameBold = 5
            .left = CkCell3.left + CkCell3.width
            .top = CkCell3.top
            .height = CkCell3.height
            .width = 70 * 8
        End With

        For i = 1 To 8
            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                ' Mid returns an empty string past the end of the value, so a shorter number
                ' leaves the trailing boxes blank. Characters beyond the eighth are not printed.
                .Text1 = Mid(yd(0).公費負担者番号, i, 1)
                .width = 70
                .Fontsize = 10
                .FrameBold = 1
            End With

        Next
        pDataList.Add(BufCell)

        '-------------------------------------------------------

        '保険者番号
        CkCell3 = New c印刷_Cell
        pDataList.Add(CkCell3)
        With CkCell3
            .Text1 = "保険者番号"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = CellLeftStart + 1150
            .top = wkOuterLeft + 290
            .height = 70
            .width = 210
        End With


        BufCell = New c印刷_Cell
        With BufCell
            .FrameBold = 5
            .left = CkCell3.left + CkCell3.width
            .top = CkCell3.top
            .height = CkCell3.height
            ' Six 70-wide boxes for the insurer number give 420. The label starts at the same
            ' column (1160) as the service year-month strip above.
            .width = 70 * 6
        End With
        For i = 1 To 6
            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .Text1 = Mid(yd(0)._証記載保険者番号, i, 1)
                .width = 70
                .Fontsize = 10
                .FrameBold = 1
            End With

        Next
        pDataList.Add(BufCell)

        ' Copies downward from the 公費負担者番号 label rather than from the last digit, so the provider
        ' block returns to the left margin.
        CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)

        '-------------------------------------------------------------------------

        'セル項目　居宅介護支援事業所名

        With CkCell3
            ' Adds a 20-unit gap below the row above. The height 290 equals 事業所番号 (90) + 名称 (200)
            ' on the label's right. It also equals 所在地 (160) + 連絡先 (60) + 単位数単価 (70) further
            ' right, so all three columns end on the same line.
            .top = .top + 20
            .width = 180
            .height = 290
            If yd(0)._交換情報識別番号 = "8122" Then
                .Text1 = "居宅介護" & "　"
            ElseIf yd(0)._交換情報識別番号 = "8123" Then
                .Text1 = "介護予防" & "　"
            End If
            .Text2 = " "
            .Text3 = "支援事業者"

        End With

        '-------------------------------------------------------------------------
        'セル項目　事業所番号

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .width = 185
            .height = 90

            .Text1 = "事業所"
            .Text2 = "番号" & "　"

        End With
        NwCnt3 = CkCell3

        BufCell = New c印刷_Cell
        With BufCell
            .FrameBold = 5
            .left = CkCell3.left + CkCell3.width
            .top = CkCell3.top
            .height = CkCell3.height
            ' Ten 65-wide boxes give 650. The name cell below reuses this width so that it lines
            ' up under the digits.
            .width = 65 * 10
        End With

        For i = 1 To 10
            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .Text1 = Mid(yd(0)._事業所番号, i, 1)
                .width = 65
                .Fontsize = 10
                .FrameBold = 1
            End With

        Next
        pDataList.Add(BufCell)

        CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)
        With CkCell3
            .height = 200
            .Text1 = "事業所"
            .Text2 = "名称" & "　"

        End With

        NwCnt3 = CkCell3

        CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = BufCell.width
            .Fontsize = 11
            ' MakeSentence is called with a length of 16 and a vbCrLf separator, and its result is
            ' read as lines at indices 1 and 2. ReDim Preserve to upper bound 2 makes both indices
            ' exist even when fewer lines come back. Anything past index 2 is cut off, and index 0
            ' is never printed.
            moji10figure = m印刷処理.MakeSentence(yd(0)._事業所名称, 16, vbCrLf, False)

            ReDim Preserve moji10figure(2)

            .Text1 = moji10figure(1)
            .Text2 = moji10figure(2)

        End With

        ' 所在地 is placed to the right of the 事業所番号 digit frame (BufCell), not of the name cell. Its
        ' top is therefore the 事業所番号 row, and it spans 160 units downward.
        CkCell3 = CkCell3.CellCopy(BufCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 170
            .height = 160
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "所在地"


        End With
        NwCnt3 = CkCell3


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .width = 40
            .height = 65
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "〒"
        End With

        '郵便番号

        W事業所郵便番号 = yd(0).事業所郵便番号


        ' The postal code is laid out in eight 50-wide boxes. An empty value becomes a blank
        ' template with a hyphen in the fourth box. Otherwise "-" and four spaces are appended, so
        ' a three-character value yields exactly eight characters, one per box. Characters past
        ' the eighth fall outside the loop.
        If W事業所郵便番号 = "" Then


            W事業所郵便番号 = "   -    "
        Else
            W事業所郵便番号 = W事業所郵便番号 & "-    "
        End If

        For i = 1 To 8
            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .Text1 = Mid(W事業所郵便番号, i, 1)
                .width = 50
                .Fontsize = 10
            End With

        Next

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            ' A filler cell runs from the last postal box to the right edge of the printable
            ' width.
            .width = m共通情報.printWidth - .left
        End With

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With CkCell3
            moji10figure = m印刷処理.MakeSentence(yd(0).事業所住所, 20, vbCrLf, False)
            ReDim Preserve moji10figure(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = moji10figure(1)
            .Text2 = moji10figure(2)

            .left = NwCnt3.left + NwCnt3.width
            .top = CkCell3.top + CkCell3.height
            .width = m共通情報.printWidth - .left
            .height = 95
        End With

        '-------------------------------------------------------------------------
        '連絡先
        CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)

        With CkCell3
            .height = 60
            .Text1 = "連絡先"

        End With

        NwCnt3 = CkCell3

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "電話番号　" & yd(0).事業所連絡先
            .width = m共通情報.printWidth - .left
        End With

        '単位数単価//////////////////////////////////////////////

        CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)
        With CkCell3
            .height = 70
            .Text1 = "単位数単価"
        End With

        NwCnt3 = CkCell3

        BufCell = New c印刷_Cell
        With BufCell
            .FrameBold = 5
            .left = CkCell3.left + CkCell3.width
            .top = CkCell3.top
            .height = CkCell3.height
            ' Four 50-wide boxes for the unit price give 200, written as 40 * 5.
            .width = 40 * 5
        End With


        ' A frameless, zero-size marker cell copied from the price frame. Its left is moved to the
        ' frame's centre (left + 100), which is the boundary between the second and third boxes.
        ' Its top is moved to 10 units below the frame's bottom edge.
        CkCell3 = CkCell3.CellCopy(BufCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With CkCell3
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .left = CkCell3.left + (CkCell3.width / 2)
            .width = 0
            .top = .top + .height + 10

            .height = 0
            .Text1 = "▲"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        ' Restarts from the label so that the price digits chain rightward from it and not from
        ' the marker cell.
        CkCell3 = NwCnt3

        W単位数単価 = yd(0).単位数単価


        For i = 1 To 4

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .NoFrame = False
                .FrameBold = 1
                ' Only the first four characters of yd(0).単位数単価 are shown. A shorter string leaves
                ' the trailing boxes blank.
                .Text1 = Mid(W単位数単価, i, 1)

                .width = 50

            End With

        Next
        pDataList.Add(BufCell)


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

        With CkCell3
            .FrameBold = 5
            .width = m共通情報.printWidth - .left

            .Text1 = "（円／単位）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        End With

        CellLeftStart = 10
        ' From here on, tops are measured from 720, the top of the patient table.
        wkOuterLeft = 720
        '項　番 タテの項目（太い枠）////////////////////////////////////////
        CkCell3 = New c印刷_Cell
        pDataList.Add(CkCell3)
        With CkCell3

            .Text1 = "項"
            .Text2 = "番"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = CellLeftStart + 0
            .top = wkOuterLeft
            .width = 50
            .height = 80
        End With


        ' MarkCell tracks the 項番 cell of the latest row. Each new row is copied down from it, and
        ' the middle and right blocks of a row are copied rightward from it.
        MarkCell = CkCell3

        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .Text1 = "被保険者"
            ' 1330 = Q1幅 620 + Q3幅 170 + Q2幅 540, so the 被保険者 heading spans the left and middle
            ' blocks of every row. 請求計算 covers the remaining right block.
            .width = 1330
        End With


        CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
        With CkCell3
            .Text1 = "請求計算"
            .width = m共通情報.printWidth - .left

        End With


        ' The row height 365 equals the sum of each column's stacked cells. Left: 70 + 65 + 80 +
        ' 80 + 70. Middle: 35 + 100 + 80 + 80 + 70. Right: 135 + 80 + 80 + 70. Changing one of the
        ' height variables below without the others leaves the columns uneven.
        Hkanwari被保険者番号 = 365

        'H項目行にわける
        HkanwariKoumoku = 70


        Dim Z項目の高さ As Short = 65
        Dim ZZ As Short = 80

        Dim 限度期間 As Short = 80


        Dim 項目の高さ As Short = 70

        Dim Z枠_下 As Short = 35

        Dim Q1幅 As Short = 620
        Dim Q2幅 As Short = 540
        Dim Q3幅 As Short = 170

        Dim ttt As Integer

        ' Always five rows per page, reading yd(0) to yd(4). Rows whose 被保険者番号 is empty still get
        ' every frame and label.
        For ttt = 0 To 4

            CkCell3 = CkCell3.CellCopy(MarkCell, pDataList, en.印刷セル_コピー方向.下, 1)
            With CkCell3

                If yd(ttt)._被保険者番号 <> "" Then


                    ' Only rows with an insured number get a printed row number. The Integer
                    ' result is converted to text implicitly under Option Strict Off.
                    .Text1 = ttt + 1 + Kouban

                End If
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = Hkanwari被保険者番号
            End With
            MarkCell = CkCell3

            NwCnt3 = CkCell3

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .Text1 = "被保険者番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = HkanwariKoumoku
                ' Label width 620 − 420 = 200, followed by ten 42-wide boxes making 420. The left
                ' block therefore totals Q1幅 = 620.
                .width = CShort(Q1幅 - 420)

            End With


            BufCell = New c印刷_Cell
            With BufCell
                .FrameBold = 5
                .left = CkCell3.left + CkCell3.width
                .top = CkCell3.top
                .width = 420
                .height = CkCell3.height
            End With


            For i = 1 To 10
                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .width = 42

                    .FrameBold = 1
                    .Text1 = Mid(yd(ttt)._被保険者番号, i, 1)
                End With
            Next
            pDataList.Add(BufCell)

            ' 公費受給者番号 is copied right of 項番 and moved down by the 70-high 被保険者番号 line. Its width
            ' is 620 − 294 = 326, leaving seven 42-wide boxes (294).
            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3

                .Text1 = "公費受給者番号"

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + HkanwariKoumoku
                .height = Z項目の高さ


                .width = CShort(Q1幅 - 294)


            End With


            BufCell = New c印刷_Cell
            With BufCell
                .FrameBold = 5
                .left = CkCell3.left + CkCell3.width
                .top = CkCell3.top
                .width = 294
                .height = CkCell3.height
            End With


            For i = 1 To 7
                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 42

                    .FrameBold = 1
                    .Text1 = Mid(yd(ttt).公費受給者番号, i, 1)
                End With


            Next
            pDataList.Add(BufCell)


            '生年月日項目　////////////////////////////////////////////

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .Text1 = "生年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' 生年月日 sits 70 + 65 = 135 below the row top. BufCell1 keeps this label so that the
                ' date digits can later start from it, beneath the era options.
                .top = .top + HkanwariKoumoku + Z項目の高さ
                .height = ZZ
                .width = 200


            End With

            BufCell1 = CkCell3

            Dim wkWareKi As String = ""
            Dim W様式7_生年月日 As Date = Nothing

            ' The birth date is read as YYYYMMDD: year from characters 1–4, month from 5–6, day
            ' from 7–8.
            If "" <> yd(ttt).被保険者生年月日 Then
                W生年 = Left(yd(ttt).被保険者生年月日, 4)
                W生月 = Mid(yd(ttt).被保険者生年月日, 5, 2)
                W生日 = Mid(yd(ttt).被保険者生年月日, 7, 2)
                W様式7_生年月日 = CDate(W生年 & "/" & W生月 & "/" & W生日 & " 00:00:00")

            End If

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .width = 420
                .height = 40

                .FrameBold = 5
            End With

            ' The upper 40 units of the 420-wide birth cell hold three frameless era options. Each
            ' option is circled when the first two characters of 和暦YM for the birth date equal its
            ' era text. A birth date in any other era circles none of them.
            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.同位置, 1)

            With CkCell3
                .NoFrame = True
                .left = .left + 20
                .width = 42
                If "明治" = Mid(fc.d日付関係.和暦YM(W様式7_生年月日), 1, 2) Then
                    .WithCircle = 15
                End If
                .Text1 = "1."
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .width = 80
                .Text1 = "明治" & "  "
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .width = 42
                If "大正" = Mid(fc.d日付関係.和暦YM(W様式7_生年月日), 1, 2) Then
                    .WithCircle = 15
                End If
                .Text1 = "2."
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .width = 80
                .Text1 = "大正" & "  "
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .width = 42
                If "昭和" = Mid(fc.d日付関係.和暦YM(W様式7_生年月日), 1, 2) Then
                    .WithCircle = 15
                End If
                .Text1 = "3."
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .width = 60
                .Text1 = "昭和"

            End With

            'ここに枠を作る
            If "" <> yd(ttt).被保険者生年月日 Then
                ' Dropping the first two characters (the era) of 和暦YMD leaves the year-month-day
                ' text. Both this string and the blank fallback "  年  月  日" (nine characters) are
                ' spread one character per box.
                wkWareKi = Mid(fc.d日付関係.和暦YMD(W様式7_生年月日), 3)
            Else
                wkWareKi = "  年  月  日"
            End If

            For i = 1 To 9

                If i = 1 Then
                    ' The first digit box is copied right of the 生年月日 label and moved 40 down,
                    ' below the era row. Eight 46-wide boxes plus a ninth widened to 52 give 8 ×
                    ' 46 + 52 = 420, the frame width. Each box is 80 − 40 = 40 tall.
                    CkCell3 = CkCell3.CellCopy(BufCell1, pDataList, en.印刷セル_コピー方向.右, 1)
                    CkCell3.top = CkCell3.top + 40
                    BufCell = New c印刷_Cell
                    With BufCell
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = CkCell3.left
                        .top = CkCell3.top
                        .width = 420
                        .height = CkCell3.height - 40
                        .FrameBold = 5
                    End With
                Else

                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                End If

                With CkCell3
                    .Text1 = Mid(wkWareKi, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .height = ZZ - 40
                    .width = 46

                    If i = 9 Then
                        .width = .width + 6
                    End If
                    .FrameBold = 1

                End With

            Next
            pDataList.Add(BufCell)

            ' The care-level label is copied down from the 生年月日 label. Its wording, and the
            ' options beside it, follow yd(0)'s variant for every row, not each row's own record.
            CkCell3 = CkCell3.CellCopy(BufCell1, pDataList, en.印刷セル_コピー方向.下, 1)
            With CkCell3
                If yd(0)._交換情報識別番号 = "8122" Then
                    .Text1 = "要介護"
                ElseIf yd(0)._交換情報識別番号 = "8123" Then
                    .Text1 = "要支援"
                End If
                .Text2 = "状態区分"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 限度期間
                .width = CShort(Q1幅 - 420)
                .FrameBold = 5

            End With
            NwCnt3 = CkCell3

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3

                .width = 420

            End With

            ' For 8122, six frameless options are laid over the 420-wide cell. Widths are 150 + 10
            ' + 70 and then five numbered marks of 20 separated by 10-wide dots, 370 in all. A
            ' mark is circled when yd(ttt).要介護状態区分コード equals the value it is compared with. Those
            ' values are the constants サービス番号_11_訪問介護, サービス番号_21_短期入所生活介護 and
            ' サービス番号_24_介護予防短期入所生活介護, or the literals "22", "23" and "25".
            If yd(0)._交換情報識別番号 = "8122" Then


                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With CkCell3
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                    .NoFrame = True
                    .left = .left + 5
                    .width = 150
                    If サービス番号_11_訪問介護 = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 22
                    End If
                    .Text1 = "経過的要介護"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 10
                    .Text1 = "・"

                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .width = 70
                    .Text1 = "要介護"

                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 20

                    .Text1 = "１"
                    If サービス番号_21_短期入所生活介護 = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 15
                    End If

                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 10
                    .Text1 = "・"
                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3

                    .width = 20
                    .Text1 = "２"
                    If "22" = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 10
                    .Text1 = "・"
                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .width = 20


                    .Text1 = "３"
                    If "23" = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With
                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 10
                    .Text1 = "・"
                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .width = 20
                    .Text1 = "４"
                    If サービス番号_24_介護予防短期入所生活介護 = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With


                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 10
                    .Text1 = "・"
                End With
                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 20
                    .Text1 = "５"
                    If "25" = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With

            ElseIf yd(0)._交換情報識別番号 = "8123" Then
                ' For 8123 there are two options, circled with size 25 when the code is "12" or
                ' "13".
                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With CkCell3
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .NoFrame = True
                    .left = .left + 10
                    .width = 240
                    .Text1 = "要支援１"
                    If "12" = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 25
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    .width = 10
                    .Text1 = "・"

                End With

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .width = 90
                    .Text1 = "要支援２"
                    If "13" = yd(ttt).要介護状態区分コード Then
                        .WithCircle = 25
                    End If
                End With
            End If

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)
            With CkCell3
                .Text1 = "担当介護支援"
                .Text2 = "専門員番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 項目の高さ
                ' Same 200-wide label as the rows above. Below it come seven 52-wide boxes and one
                ' 56-wide box: 7 × 52 + 56 = 420.
                .width = CShort(Q1幅 - 420)
                .FrameBold = 5
            End With

            NwCnt3 = CkCell3

            BufCell = New c印刷_Cell
            With BufCell
                .FrameBold = 5
                .left = CkCell3.left + CkCell3.width
                .top = CkCell3.top
                .width = 420
                .height = CkCell3.height
            End With
            Dim W担当介護支援専門員番号数値 As Integer
            If yd(ttt).担当介護支援専門員番号 <> "" Then
                ' Val turns the number into an Integer used only as a test. Digits are printed
                ' only when it is nonzero, so a value made entirely of zeros leaves the eight
                ' boxes empty.
                W担当介護支援専門員番号数値 = CInt(Val(yd(ttt).担当介護支援専門員番号))
            End If


            For i = 1 To 8
                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                With CkCell3
                    If i = 8 Then
                        .width = 56
                    Else
                        .width = 52
                    End If

                    .FrameBold = 1


                    If W担当介護支援専門員番号数値 <> 0 Then

                        .Text1 = Mid(yd(ttt).担当介護支援専門員番号, i, 1)

                    End If
                End With

            Next
            pDataList.Add(BufCell)
            'W居宅支援作成依頼届出年月日
            W居宅支援作成依頼届出年月日 = Nothing
            If "" <> yd(ttt).居宅S計画作成依頼届出年月日 Then
                W様式7_サービス提供年 = Left(yd(ttt).居宅S計画作成依頼届出年月日, 4)
                W様式7_サービス提供月 = Mid(yd(ttt).居宅S計画作成依頼届出年月日, 5, 2)
                W生日 = Mid(yd(ttt).居宅S計画作成依頼届出年月日, 7, 2)
                W居宅支援作成依頼届出年月日 = CDate(W様式7_サービス提供年 & "/" & W様式7_サービス提供月 & "/" & W生日 & " 00:00:00")
            End If
            ' Copied right of the care-manager digit frame, whose right edge is 60 + 200 + 420 =
            ' 680. That is where the middle block begins. The 70 height carries over from that
            ' frame.
            CkCell3 = CkCell3.CellCopy(BufCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = "サービス計"
                .Text2 = "画作成依頼"
                .Text3 = "届出年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = Q3幅
                .FrameBold = 5
            End With


            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                ' The era cell shows the first two characters of 和暦YM when a date was parsed, or
                ' fixed text otherwise. Its width is CShort((540 − 405) / 2): 67.5 rounds to 68.
                If mAdo.isNullDate(W居宅支援作成依頼届出年月日) = False Then


                    .Text1 = Mid(fc.d日付関係.和暦YM(W居宅支援作成依頼届出年月日), 1, 2)
                Else


                    .Text1 = "平成"
                End If

                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = CShort((Q2幅 - 405) / 2)
                .FrameBold = 5

            End With

            '年月日
            If "" <> yd(ttt).居宅S計画作成依頼届出年月日 Then
                wkWareKi = Mid(fc.d日付関係.和暦YMD(W居宅支援作成依頼届出年月日), 3)
            Else
                wkWareKi = "  年  月  日"
            End If

            For i = 1 To 9

                If i = 1 Then
                    ' Nine 45-wide boxes fill the 405-wide frame. The first is copied right of the
                    ' era cell, and the frame is created at that box's position.
                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                    BufCell = New c印刷_Cell
                    With BufCell
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = CkCell3.left
                        .top = CkCell3.top
                        .width = 405
                        .height = CkCell3.height
                        .FrameBold = 5
                    End With
                Else

                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With CkCell3
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .Text1 = Mid(wkWareKi, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 45
                    .FrameBold = 1
                End With


            Next
            pDataList.Add(BufCell)

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3

                ' Trailing cell of the same 68 width, closing the date line.
                .width = CShort((Q2幅 - 405) / 2)
                .FrameBold = 5
            End With

            ' The middle block of each row starts at the row top, right of 項番 (left 60), shifted
            ' by Q1幅 to 680. Its label column is Q3幅 and its value column Q2幅.
            CkCell3 = CkCell3.CellCopy(MarkCell, pDataList, en.印刷セル_コピー方向.右, 1)

            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = "（フリガナ）"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .left = .left + Q1幅
                .width = Q3幅
                .height = Z枠_下
                .FrameBold = 5
            End With
            NwCnt3 = CkCell3

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .Text1 = yd(ttt)._フリガナ
                .width = Q2幅
            End With

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "氏名"
                ' 氏名 height is 70 + 65 − 35 = 100, so フリガナ + 氏名 = 135, matching the two
                ' insured-number lines on the left.
                .height = HkanwariKoumoku + Z項目の高さ - Z枠_下
                .FrameBold = 5
            End With
            NwCnt3 = CkCell3


            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .Text1 = yd(ttt)._被保険者氏名
                .width = Q2幅
            End With

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)
            With CkCell3
                .Text1 = "性別"
                .height = ZZ
                .FrameBold = 5
            End With
            NwCnt3 = CkCell3
            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .width = Q2幅
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.同位置, 1)

            With CkCell3

                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                ' Two frameless gender options start 150 units into the value cell. Each is
                ' circled with size 20 when 性別コード is "1" or "2" respectively.
                .left = .left + 150
                .width = 42
                If "1" = yd(ttt).性別コード Then
                    .WithCircle = 20
                End If
                .Text1 = "1."

            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .width = 80
                .Text1 = "男" & "  "
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 42
                If "2" = yd(ttt).性別コード Then
                    .WithCircle = 20
                End If

                .Text1 = "2."
            End With

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .width = 80
                .Text1 = "女" & "  "
            End With

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)

            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "認定" & "　　"

                .Text2 = "有効期間"
                ' The 80-high validity label has the start date in its upper half and the end date
                ' in its lower half, each CShort(80 / 2) = 40 high.
                .height = 限度期間
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            NwCnt3 = CkCell3

            ' Reset before parsing so that an empty start date keeps the fallback era text. The
            ' end date below follows the same steps.
            W有効期間開始_ = Nothing
            If "" <> yd(ttt).認定有効期間_開始 Then

                W様式7_サービス提供年 = Left(yd(ttt).認定有効期間_開始, 4)
                W様式7_サービス提供月 = Mid(yd(ttt).認定有効期間_開始, 5, 2)
                W生日 = Mid(yd(ttt).認定有効期間_開始, 7, 2)
                W有効期間開始_ = CDate(W様式7_サービス提供年 & "/" & W様式7_サービス提供月 & "/" & W生日 & " 00:00:00")
            End If
            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                If mAdo.isNullDate(W有効期間開始_) = False Then


                    .Text1 = Mid(fc.d日付関係.和暦YM(W有効期間開始_), 1, 2)
                Else


                    .Text1 = "平成"
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = CShort(限度期間 / 2)
                .width = CShort((Q2幅 - 405) / 2)
                .FrameBold = 5
            End With

            If "" <> yd(ttt).認定有効期間_開始 Then
                wkWareKi = Mid(fc.d日付関係.和暦YMD(W有効期間開始_), 3)

            Else
                wkWareKi = "  年  月  日"
            End If

            For i = 1 To 9

                If i = 1 Then
                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                    BufCell = New c印刷_Cell
                    With BufCell
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = CkCell3.left
                        .top = CkCell3.top
                        .width = 405
                        .height = CkCell3.height
                        .FrameBold = 5
                    End With
                Else

                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                End If

                With CkCell3
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .Text1 = Mid(wkWareKi, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 45
                    .FrameBold = 1
                End With


            Next
            pDataList.Add(BufCell)

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .width = CShort((Q2幅 - 405) / 2)
                .FrameBold = 5
                .Text1 = "から"
            End With

            W有効期間終了 = Nothing
            If "" <> yd(ttt).認定有効期間_終了 Then

                W様式7_サービス提供年 = Left(yd(ttt).認定有効期間_終了, 4)
                W様式7_サービス提供月 = Mid(yd(ttt).認定有効期間_終了, 5, 2)
                W生日 = Mid(yd(ttt).認定有効期間_終了, 7, 2)
                W有効期間終了 = CDate(W様式7_サービス提供年 & "/" & W様式7_サービス提供月 & "/" & W生日 & " 00:00:00")
            End If
            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                If mAdo.isNullDate(W有効期間終了) = False Then


                    .Text1 = Mid(fc.d日付関係.和暦YM(W有効期間終了), 1, 2)
                Else


                    .Text1 = "平成"
                End If

                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = CShort(限度期間 / 2)

                ' Also copied right of the label, then moved down by its own 40 height into the
                ' lower half.
                .top = .top + .height
                .width = CShort((Q2幅 - 405) / 2)
                .FrameBold = 5
            End With

            If "" <> yd(ttt).認定有効期間_終了 Then
                wkWareKi = Mid(fc.d日付関係.和暦YMD(W有効期間終了), 3)

            Else
                wkWareKi = "  年  月  日"
            End If

            For i = 1 To 9

                If i = 1 Then
                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                    BufCell = New c印刷_Cell
                    With BufCell
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = CkCell3.left
                        .top = CkCell3.top
                        .width = 405
                        .height = CkCell3.height
                        .FrameBold = 5
                    End With
                Else

                    CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
                End If

                With CkCell3
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .Text1 = Mid(wkWareKi, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 45
                    .FrameBold = 1
                End With


            Next
            pDataList.Add(BufCell)

            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .width = CShort((Q2幅 - 405) / 2)
                .FrameBold = 5
                .Text1 = "まで"
            End With


            CkCell3 = CkCell3.CellCopy(MarkCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9

                .Text1 = "サービス"
                .Text2 = "コード" & "　"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The right block starts at 60 + 620 + 170 + 540 = 1390. The label takes the width
                ' that remains after reserving 252 for six 42-wide boxes, so it grows or shrinks
                ' with printWidth.
                .left = .left + Q1幅 + Q3幅 + Q2幅
                .width = CShort(m共通情報.printWidth - .left - 252)

                .height = HkanwariKoumoku + Z項目の高さ
                .FrameBold = 5
            End With
            NwCnt3 = CkCell3

            BufCell = New c印刷_Cell
            With BufCell
                .FrameBold = 5
                .left = CkCell3.left + CkCell3.width
                .top = CkCell3.top
                .width = 252
                .height = CkCell3.height
            End With
            Dim W被保険者事業所連絡先部分 As String = ""

            ' Six spaces are appended to the service code, and only its first six characters reach
            ' the boxes. An empty code leaves all six blank.
            If yd(ttt).サービスコード <> "" Then

                W被保険者事業所連絡先部分 = yd(ttt).サービスコード & Space(6)
            End If

            For i = 1 To 6

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    .FrameBold = 1
                    .Text1 = Mid(W被保険者事業所連絡先部分, i, 1)

                    .width = 42


                End With
            Next
            pDataList.Add(BufCell)

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)

            With CkCell3
                .Text1 = "単位数"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = ZZ
                .FrameBold = 5
            End With
            NwCnt3 = CkCell3

            BufCell = New c印刷_Cell
            With BufCell
                .FrameBold = 5
                .left = CkCell3.left + CkCell3.width
                .top = CkCell3.top
                .width = 252
                .height = CkCell3.height
            End With
            Dim Wその他部分 As String = ""

            ' Right-aligns the count in six characters. For example, 850 becomes three spaces
            ' followed by "850", filling the last three boxes. Values of zero or less print
            ' nothing.
            If yd(ttt).単位数 > 0 Then
                Wその他部分 = (Space(6 - Len(CStr(yd(ttt).単位数))) & CStr(yd(ttt).単位数))
            End If

            For i = 1 To 6

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    .FrameBold = 1
                    .Text1 = Mid(Wその他部分, i, 1)
                    .width = 42


                End With

            Next
            pDataList.Add(BufCell)

            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)

            With CkCell3
                .Text1 = "請求"
                .Text2 = "金額"

                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FrameBold = 5

                .height = 限度期間
            End With
            NwCnt3 = CkCell3

            BufCell = New c印刷_Cell
            With BufCell
                .FrameBold = 5
                .left = CkCell3.left + CkCell3.width
                .top = CkCell3.top
                .width = 252
                .height = CkCell3.height
            End With
            Dim Wそのた部分 As String = ""

            If yd(ttt).請求金額 > 0 Then

                ' The amount is passed through Val and CInt, then right-aligned in six boxes the
                ' same way as 単位数. Values of zero or less leave the boxes blank.
                Wそのた部分 = (Space(6 - Len(CStr(CInt(Val(yd(ttt).請求金額))))) & CStr(CInt(Val(yd(ttt).請求金額))))
            End If

            For i = 1 To 6

                CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)

                With CkCell3
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    .FrameBold = 1
                    .Text1 = Mid(Wそのた部分, i, 1)

                    .width = 42


                End With

            Next
            pDataList.Add(BufCell)

            ' 摘要 closes the right column with 70 units, bringing it to 135 + 80 + 80 + 70 = 365.
            ' Its value cell stretches to the right edge of the printable width.
            CkCell3 = CkCell3.CellCopy(NwCnt3, pDataList, en.印刷セル_コピー方向.下, 1)

            With CkCell3
                .Text1 = "摘要"
                .height = 項目の高さ
            End With


            CkCell3 = CkCell3.CellCopy(CkCell3, pDataList, en.印刷セル_コピー方向.右, 1)
            With CkCell3
                .width = m共通情報.printWidth - .left
            End With


        Next

    End Sub

End Class
