' Builds the header block of the 様式第十一 benefit-management form as c印刷_Cell layout objects added to
' pDataList, filling them from the cRecord argument and from office and staff lookups. Each cell
' is placed relative to an earlier one through CellCopy in a direction (下, 右, 同位置). A few anchor
' variables remember which cell the next row or box branches from. Each box gets its label and
' value cells first, then a bold outer frame (FrameBold = 5) covering the whole box, made either
' as a 同位置 copy or as a separate SpaceCell added after its contents. Code values from the record
' decide which printed options get WithCircle. The left column starts at col 10, row 30, and the
' right column starts at col 980, level with the first table row.
Imports _請求viewer.cFCListData
Imports _請求viewer.Const_Renamed
Imports _請求viewer.Constants
Imports _請求viewer.en

Partial Public Class cListRecord


    ''' <summary>
    ''' Only adds to pDataList, so whatever it already holds stays ahead of these cells. All
    ''' positions are absolute numbers in the same coordinate space as m共通情報.printWidth, which is
    ''' used directly as a left edge.
    ''' </summary>
    Private Sub print様式11_header(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal yd As cRecord)

        Dim callBrush As Long

        ' セル1段高 and セル2段高 hold the label-row and value-row heights of the current box. Each bold
        ' frame is sized as their sum, so they must hold the right values before each frame is
        ' built, and they are reassigned several times below.
        Dim セル1段高, セル2段高 As Integer

        Dim 事業所情報 As cFC事業所データ.c事業所情報

        Dim col, J As Integer

        ' venusCell marks the label of the current left-column row, titleCell the label of the box
        ' to its right, baseCell the last label or option to copy down from, and 要支援Cell the 要支援
        ' line so the 要介護 line can be placed under it.
        Dim cell, SpaceCell, titleCell, venusCell, baseCell, 要支援Cell As c印刷_Cell

        ' Replaced by the MakeSentence result later, so its size here does not matter.
        Dim str住所(0) As String

        ' 上端 keeps the top of the first table row so the right column can start level with it.
        Dim row, 上端, cell幅1 As Integer

        Dim yymm As String

        Dim tmpYM, tmpYMD, 審査年月, ed As Date

        Dim 保険者番号str As String

        Dim 事業所番号Left As Integer

        Dim str事業所名称 As String

        Dim str担当支援専門員番号 As String

        callBrush = RGB(212, 212, 212)


        '  ** Initial coordinate set **
        col = 10
        ' With row 30, the first table row sits at 30 + 250 = 280, which is the value 上端 captures.
        row = 30


        ' Cells made with New are added to pDataList explicitly here. Cells made by CellCopy
        ' receive pDataList as an argument and are never added with Add in this method.
        cell = New c印刷_Cell

        pDataList.Add(cell)

        With cell

            .Text1 = "様式第十一 (付則第二条関係)"

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ


            .NoFrame = True

            ' When placed on the right, left is the print width itself and the text is
            ' right-aligned, so the label ends at the page's right edge. Otherwise it starts at
            ' col.
            If PropIni.Print請求_様式番号位置_右 Then
                .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
                .left = m共通情報.printWidth
            Else
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .left = col + 0
            End If
            .top = row + 30
            .width = 0
        End With


        ' _対象年月 is read as year from characters 1–4 and month from 5–6, with the day fixed to 01
        ' before CDate. When it is empty, tmpYM keeps the Date default and is still formatted
        ' below. Text that does not parse makes CDate throw.
        If "" <> yd._対象年月 Then

            yymm = Left(yd._対象年月, 4)

            yymm = yymm & "/" & Mid(yd._対象年月, 5, 2)

            yymm = yymm & "/01 00:00:00"

            tmpYM = CDate(yymm)

        End If

        cell = New c印刷_Cell

        pDataList.Add(cell)


        With cell

            ' Characters 3–4 and 6–7 of the 和暦YM text fill the year and month slots, and character
            ' 5 is skipped between them.
            .Text1 = "給付管理票（" & Mid(fc.d日付関係.和暦YM(tmpYM), 1, 2) & "  " & Mid(fc.d日付関係.和暦YM(tmpYM), 3, 2) & "  年  " & Mid(fc.d日付関係.和暦YM(tmpYM), 6, 2) & "  月分）"

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True


            .left = col + 600
            .top = row + 140
            .height = 40
            .width = 0
        End With


        '-----------------------------------
        cell = New c印刷_Cell
        pDataList.Add(cell)

        With cell

            .Text1 = "保険者番号"

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            ' The label is moved down 250 and row then follows it, so later rows are measured from
            ' this label's top.
            .left = col
            .top = row + 250
            row = .top
            上端 = row
            .height = 50
            セル1段高 = .height
            .width = 430
            cell幅1 = .width
        End With

        ' venusCell keeps the insurer-number label. The insurer-name box and the insured-number
        ' row both branch from it.
        venusCell = cell


        '-----------------------------------
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            ' The value row starts with an empty cell four tenths of the label width. Six boxes of
            ' one tenth follow, so 172 + 6 × 43 = 430 fills the label width and the digits end
            ' under its right edge.
            .width = cell幅1 / 10 * 4
            .height = 80
            セル2段高 = .height

        End With

        '保険者番号出力

        保険者番号str = Right(yd._証記載保険者番号, 6)

        ' Right keeps the last six characters, so "12345678" gives "345678". A shorter number
        ' yields fewer characters, and Mid past the end returns "", which leaves the trailing
        ' boxes empty.
        For J = 1 To 6

            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

            With cell
                .width = cell幅1 / 10
                .Text1 = Mid(保険者番号str, J, 1)

            End With

        Next

        ' A 同位置 copy moved back to the label's top-left, with the full 430 width and 50 + 80 = 130
        ' height, becomes the bold frame of the insurer-number box.
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell

            .FrameBold = 5
            .left = col
            .top = row
            .width = cell幅1
            .height = セル1段高 + セル2段高

        End With


        '-----------------------------------
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.右, 1)

        ' Branches from venusCell, the insurer-number label, so it is placed relative to that
        ' label rather than to the last digit box.
        With cell

            .width = 500
            cell幅1 = .width

            .Text1 = "保険者名"

        End With

        titleCell = cell

        cell = cell.CellCopy(titleCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .height = セル2段高
            cell幅1 = .width

            .Text1 = yd._保険者名称
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.同位置, 1)


        With cell

            .FrameBold = 5
            ' The frame takes titleCell's position and the 500 width stored in cell幅1, so it
            ' covers both the label and value rows.
            .left = titleCell.left
            .top = titleCell.top
            .width = cell幅1
            .height = セル1段高 + セル2段高

        End With

        ' A copy down from the label lands under the label row only. Adding セル2段高 (80) skips the
        ' value row, so the insured-number label starts under the insurer-number box.
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .top = .top + セル2段高
            row = .top
            .Text1 = "被保険者番号"
            cell幅1 = .width

        End With

        ' venusCell moves to the insured-number label. The name box, birth-date row and limit row
        ' branch from it in turn.
        venusCell = cell


        '被保険者番号出力

        For J = 1 To 10

            ' The first box is copied down from the label, and the other nine go to the right of
            ' the previous box. Ten boxes of 430 / 10 = 43 fill the label width, one character of
            ' _被保険者番号 each.
            If J = 1 Then
                cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)
            Else
                cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)
            End If

            With cell

                ' セル2段高 becomes 95, so this box's frame is 50 + 95 = 145 high, and the name box
                ' beside it is framed with the same height.
                .height = 95
                セル2段高 = .height

                .width = cell幅1 / 10
                .Text1 = Mid(yd._被保険者番号, J, 1)

            End With

        Next


        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell

            .FrameBold = 5
            .left = venusCell.left
            .top = venusCell.top
            .width = cell幅1
            .height = セル1段高 + セル2段高

        End With

        '-----------------------------------

        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .width = 500
            cell幅1 = .width


            .Text1 = "被保険者氏名"

        End With

        titleCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .width = 100
            .height = 35

            .Fontsize = 7

            .Text1 = "フリガナ"

        End With


        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            ' The reading text takes what is left of the 500 width after the 100-wide フリガナ label,
            ' which is 400.
            .width = cell幅1 - .width

            .Fontsize = 6

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .Text1 = yd._フリガナ

        End With

        ' The name cell branches from titleCell again and is pushed down 35, below the フリガナ line.
        ' Its 60 height plus 35 matches the 95 value row.
        cell = cell.CellCopy(titleCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            ' Names longer than eight characters print at size 8 without padding. Shorter ones get
            ' three leading spaces instead.
            If Len(yd._被保険者氏名) > 8 Then

                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .Text1 = yd._被保険者氏名

            Else

                .Text1 = "   " & yd._被保険者氏名

            End If

            .width = cell幅1
            .height = 60
            .top = .top + 35

        End With

        ' The font is reset on this frame because it is copied from the name cell, whose size may
        ' have been lowered to 8.
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FrameBold = 5
            .left = cell.left
            .top = titleCell.top
            .height = セル1段高 + セル2段高
        End With

        ' Parsed with year from characters 1–4, month from 5–6 and day from 7–8. When empty,
        ' tmpYMD keeps the Date default, and the era and number cells are still filled from it.
        If "" <> yd.被保険者生年月日 Then

            yymm = Left(yd.被保険者生年月日, 4)

            yymm = yymm & "/" & Mid(yd.被保険者生年月日, 5, 2)

            yymm = yymm & "/" & Mid(yd.被保険者生年月日, 7, 2)

            yymm = yymm & " 00:00:00"

            tmpYMD = CDate(yymm)

        End If
        '------
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            ' Pushed past the 95 value row so the birth-date box starts under the insured-number
            ' box.
            .top = .top + セル2段高
            .height = 50
            セル1段高 = .height
            .width = 350
            .Text1 = "生年月日"

        End With

        '生年月日 要素
        venusCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .Fontsize = 9
            .NoFrame = True
            .height = 45
            .left = .left + 30
            セル2段高 = .height
            .width = 30

            .Text1 = "明"

            ' Each era cell is circled when the first character of the 和暦YM text equals its own
            ' text. Only these three era cells can be circled.
            If Mid(fc.d日付関係.和暦YM(tmpYMD), 1, 1) = .Text1 Then
                .WithCircle = 22
            End If

        End With
        '
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)
        cell.Text1 = "・"
        '

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Text1 = "大"

            If Mid(fc.d日付関係.和暦YM(tmpYMD), 1, 1) = .Text1 Then
                .WithCircle = 22
            End If

        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)
        cell.Text1 = "・"

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Text1 = "昭"

            If Mid(fc.d日付関係.和暦YM(tmpYMD), 1, 1) = .Text1 Then
                .WithCircle = 22
            End If

        End With
        '

        '生年月日 数値
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.下, 1)

        ' The numeric part is the 和暦YMD text from its third character on. Adding the 45 height
        ' places it one line under the era line.
        With cell
            .Fontsize = 9
            .NoFrame = True
            .height = セル2段高
            .left = .left + 40
            .top = .top + .height
            .width = 0

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .Text1 = Mid(fc.d日付関係.和暦YMD(tmpYMD), 3)

        End With

        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell
            .FrameBold = 5
            ' The frame covers the label row plus two 45-high lines: 50 + 45 × 2 = 140.
            .height = セル1段高 + セル2段高 * 2
        End With

        '-----------------------------------
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .width = 160
            .Text1 = "性別"

        End With

        titleCell = cell

        '性別
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .Fontsize = 9
            .NoFrame = True
            ' The sex options use a double line, 45 × 2 = 90, and セル2段高 is overwritten with 90.
            ' Every later use in this column depends on this value, including the 要支援 line height,
            ' the frame heights and the offset of the limit row.
            .height = セル2段高 * 2
            セル2段高 = .height

            .width = 45
            .Text1 = "男"

            ' 性別コード "1" circles 男 and "2" circles 女. Any other value leaves both uncircled.
            If "1" = yd.性別コード Then
                .WithCircle = 22
            End If

        End With

        '
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)
        cell.Text1 = "・"
        '

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Text1 = "女"

            If "2" = yd.性別コード Then
                .WithCircle = 22
            End If

        End With


        ' Frame height is 50 + 90 = 140, matching the birth-date box beside it.
        cell = cell.CellCopy(titleCell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell
            .FrameBold = 5
            .height = セル1段高 + セル2段高
        End With

        '-----------------------------------
        cell = cell.CellCopy(titleCell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .width = 420
            .Text1 = "要支援・要介護状態区分"

        End With

        titleCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .Fontsize = 6
            .NoFrame = True
            .height = セル2段高

            .width = 80
            .left = .left + 30
            ' Raised 20 and kept in 要支援Cell. The 要介護 line is later copied down from it and raised
            ' 50.
            .top = .top - 20
            .Text1 = "要支援"

        End With

        要支援Cell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Text1 = "１"

            ' 要介護状態区分コード "12" circles 要支援１ and "13" circles 要支援２.
            If "12" = yd.要介護状態区分コード Then
                .WithCircle = 20
            End If
            .width = 30
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "・"
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Text1 = "２"

            If "13" = yd.要介護状態区分コード Then
                .WithCircle = 20
            End If

        End With

        ' 年月 goes through Val, so "200903" compares as 200903 < 200904 and the label reads 経過的要介護.
        ' From 200904 on, it reads 要介護. Non-numeric text gives 0 and takes the first branch.
        If Val(年月) < 200904 Then
            cell = cell.CellCopy(要支援Cell, pDataList, 印刷セル_コピー方向.下, 1)

            With cell

                .Text1 = "経過的要介護"
                .width = 150


                .height = .height
                .left = .left - 10
                .top = .top - 50

                If サービス番号_11_訪問介護 = yd.要介護状態区分コード Then
                    .WithCircle = 15
                End If


            End With


            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

            With cell

                .Text1 = "・"
                .width = 20


            End With

        Else

            cell = cell.CellCopy(要支援Cell, pDataList, 印刷セル_コピー方向.下, 1)

            With cell

                .Text1 = "要介護"
                .left = .left - 10
                .top = .top - 50


                If サービス番号_11_訪問介護 = yd.要介護状態区分コード Then
                    .WithCircle = 15
                End If


            End With
        End If

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .width = 20

            .Text1 = "１"

            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            If サービス番号_21_短期入所生活介護 = yd.要介護状態区分コード Then
                .WithCircle = 15
            End If

        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "・"
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Text1 = "２"
            ' Grades 2, 3 and 5 compare with the literal codes "22", "23" and "25". Grades 1 and 4
            ' compare with named constants.
            If "22" = yd.要介護状態区分コード Then
                .WithCircle = 15
            End If


        End With

        '
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "・"
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "３"
            If "23" = yd.要介護状態区分コード Then
                .WithCircle = 15
            End If
        End With

        '
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "・"
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "４"
            If サービス番号_24_介護予防短期入所生活介護 = yd.要介護状態区分コード Then
                .WithCircle = 15
            End If
        End With

        '
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "・"
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Text1 = "５"
            If "25" = yd.要介護状態区分コード Then
                .WithCircle = 15
            End If
        End With
        '

        cell = cell.CellCopy(titleCell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell
            .FrameBold = 5
            .height = セル1段高 + セル2段高
        End With

        ' Copied down from the birth-date label and pushed down by セル2段高, which is 90 at this
        ' point. The 50 + 90 offset matches the 140 birth-date frame, so the limit row starts
        ' right under it.
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell
            .Fontsize = 6
            .top = .top + セル2段高
            .height = セル1段高
            .Text1 = "居宅サービス・介護予防サービス"
            .Text2 = "　　　　支給限度基準額"
        End With

        venusCell = cell

        ' This frame is made with New and only added after the amount and unit cells, so in
        ' pDataList it follows what it encloses.
        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = cell.width
            .top = cell.top
            .height = セル1段高 + セル2段高
        End With

        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .Fontsize = 10
            .NoFrame = True
            .height = セル2段高

            .left = .left + 200
            .width = 0
            ' Val turns empty or non-numeric text into 0, and CInt rounds to an Integer. An amount
            ' beyond the Integer range makes CInt throw an OverflowException.
            .Text1 = CInt(Val(yd.居宅_介護予防支給限度額))
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ

        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .Fontsize = 8
            .NoFrame = True
            .height = セル2段高
            ' The unit text is right-aligned at the frame's right edge, computed from SpaceCell's
            ' left plus width, and lowered 15.
            .left = SpaceCell.left + SpaceCell.width
            .top = .top + 15
            .width = 0
            .Text1 = "単位／月 "
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
        End With

        pDataList.Add(SpaceCell)


        ' Only year and month are taken, with the day fixed to 01. An empty start leaves 審査年月 at
        ' the Date default, which is still printed.
        If "" <> yd.限度額適用期間_開始 Then
            yymm = Left(yd.限度額適用期間_開始, 4)
            yymm = yymm & "/" & Mid(yd.限度額適用期間_開始, 5, 2)
            yymm = yymm & "/01 00:00:00"
            審査年月 = CDate(yymm)
        End If

        ' The period box sits to the right of the limit label, 580 wide and framed at 50 + 90 =
        ' 140.
        cell = cell.CellCopy(venusCell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .Fontsize = 9
            .height = セル1段高
            .width = 580
            .Text1 = "限度額適用期間"
        End With

        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = cell.width
            .top = cell.top
            .height = セル1段高 + セル2段高
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell
            .height = セル2段高
            .width = 270
            .Text1 = Mid(fc.d日付関係.和暦YM(審査年月), 1, 2)
            ' The era label is the first two characters of the 和暦YM text. The part from the third
            ' character on follows it.
            .Text2 = Space(5) & Mid(fc.d日付関係.和暦YM(審査年月), 3)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)


        With cell
            .width = 40
            .Text1 = "～"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With

        ' The end month is parsed the same way. When it is empty, ed keeps the Date default.
        If "" <> yd.限度額適用期間_終了 Then
            yymm = Left(yd.限度額適用期間_終了, 4)
            yymm = yymm & "/" & Mid(yd.限度額適用期間_終了, 5, 2)
            yymm = yymm & "/01 00:00:00"
            ed = CDate(yymm)
        End If

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .width = 270
            .Text1 = Mid(fc.d日付関係.和暦YM(ed), 1, 2)
            .Text2 = Space(5) & Mid(fc.d日付関係.和暦YM(ed), 3)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        pDataList.Add(SpaceCell)

        ' The right column uses its own origin: col 980, width 810, and row heights 40 and 110 for
        ' the 作成区分 box.
        col = 980
        cell幅1 = 810
        セル1段高 = 40
        セル2段高 = 110
        row = 415

        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 1
            .width = 450
            ' This small box is pinned to the page's right edge, 450 wide at top 90, independent
            ' of col.
            .left = m共通情報.printWidth - .width
            .top = 90
            .height = 50
        End With

        cell = cell.CellCopy(SpaceCell, pDataList, 印刷セル_コピー方向.同位置, 1)

        With cell
            .NoFrame = True
            .width = 50

            .Text1 = "１．"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            ' 給付管理票情報作成区分コード "1", "2" or "3" circles 新規, 修正 or 取消 respectively.
            If "1" = yd.給付管理票情報作成区分コード Then
                .WithCircle = 20
            End If

        End With

        baseCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .NoFrame = True
            .width = 100
            .Text1 = "新規"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .NoFrame = True
            .width = 50
            .Text1 = "２．"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            If "2" = yd.給付管理票情報作成区分コード Then
                .WithCircle = 20
            End If

        End With

        baseCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .NoFrame = True
            .width = 100
            .Text1 = "修正"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        pDataList.Add(SpaceCell)

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .NoFrame = True
            .width = 50
            .Text1 = "３．"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            If "3" = yd.給付管理票情報作成区分コード Then
                .WithCircle = 20
            End If

        End With

        baseCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .NoFrame = True
            .width = 100
            .Text1 = "取消"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        pDataList.Add(SpaceCell)

        cell = New c印刷_Cell

        pDataList.Add(cell)

        With cell

            .Fontsize = 9
            .left = col
            .width = cell幅1
            ' 作成区分 starts at 上端, level with the insurer-number label on the left.
            .top = 上端
            .height = セル1段高
            .Text1 = "作成区分"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With

        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = cell.width
            .top = cell.top
            .height = セル1段高 + セル2段高
        End With

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .NoFrame = True
            ' Each option line is 110 / 2 − 20 = 35 high. Each numbered option is copied down from
            ' the previous number cell through baseCell, so the three lines stack.
            .height = セル2段高 / 2 - 20
            .top = .top + 5
            .width = 60

            .Text1 = "１．"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            ' Codes "1", "2" and "3" circle the matching option in this group.
            If "1" = yd.居宅S計画作成区分コード Then
                .WithCircle = 20
            End If

        End With

        baseCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .NoFrame = True
            .Text1 = "居宅介護支援事業者作成"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .NoFrame = True
            .width = 60
            .Text1 = "２．"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            If "2" = yd.居宅S計画作成区分コード Then
                .WithCircle = 20
            End If

        End With

        baseCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .NoFrame = True
            .Text1 = "被保険者自己作成"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ


        End With

        pDataList.Add(SpaceCell)


        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell

            .NoFrame = True
            .width = 60
            .Text1 = "３．"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            If "3" = yd.居宅S計画作成区分コード Then
                .WithCircle = 20
            End If

        End With

        baseCell = cell

        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            .NoFrame = True
            .Text1 = "介護予防支援事業者作成"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

        End With

        pDataList.Add(SpaceCell)

        セル1段高 = 50
        セル2段高 = 90

        ' Copied down from the 作成区分 frame (810 wide, 40 + 110 = 150 high), so the office rows
        ' start under it.
        cell = cell.CellCopy(SpaceCell, pDataList, 印刷セル_コピー方向.下, 1)


        With cell

            .Fontsize = 8
            .FrameBold = 1
            ' セル1段高 was just reset to 50, so the label is 100 high for its two text lines.
            .height = セル1段高 * 2
            .Text1 = "居宅介護／介護予防"
            .Text2 = "支援事業所番号"

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

        End With

        baseCell = cell
        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = cell.width
            .top = cell.top
            .height = cell.height
        End With

        For J = 1 To 10

            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

            With cell

                ' Only the first box gets width 43 and is moved left by ten widths, 10 × 43 = 430,
                ' so the ten boxes end where the first copy began. Its left edge is kept in
                ' 事業所番号Left, which later rows use to line their values up with these boxes.
                If J = 1 Then
                    .width = 43
                    .left = .left - .width * 10
                    事業所番号Left = .left
                End If

                .Fontsize = 8

                .Text1 = Mid(yd._事業所番号, J, 1)
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

            End With
        Next
        pDataList.Add(SpaceCell)

        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell
            .Fontsize = 11
            .height = セル1段高
            .Text1 = "担当介護支援専門員番号"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        baseCell = cell
        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = cell.width
            .top = cell.top
            .height = cell.height
        End With

        ' A positive number is right-aligned in eight places by leading spaces: "1234567" becomes
        ' one space plus seven digits. Zero, empty or non-numeric text gives eight blanks. A
        ' number longer than eight characters gives Space a negative count, which throws an
        ' ArgumentException.
        If Val(yd.担当介護支援専門員番号) > 0 Then
            str担当支援専門員番号 = Space(8 - Len(yd.担当介護支援専門員番号)) & yd.担当介護支援専門員番号
        Else
            str担当支援専門員番号 = Space(8)
        End If

        For J = 1 To 8

            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

            With cell

                ' Same placement as the office number: the boxes are moved back 8 × 54 = 432 from
                ' the first copy's left.
                If J = 1 Then
                    .width = 54
                    .left = .left - .width * 8
                End If

                .Fontsize = 8

                .Text1 = Mid(str担当支援専門員番号, J, 1)
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

            End With

        Next

        pDataList.Add(SpaceCell)

        事業所情報 = New cFC事業所データ.c事業所情報

        Dim str居宅 As String
        str居宅 = yd.居宅S計画作成区分コード

        ' The office record is only looked up for plan codes "1" and "3", with 43 or 46 as the
        ' second argument. For any other code, 事業所情報 stays the instance made with New above, and
        ' the name and address below are taken from it.
        Select Case str居宅

            Case "1"

                事業所情報 = m共通情報.FC事業所情報データ.Get事業所情報FromNo(yd._事業所番号, 43)

            Case "3"

                事業所情報 = m共通情報.FC事業所情報データ.Get事業所情報FromNo(yd._事業所番号, 46)

        End Select

        ' The office-name label is 90 − 20 = 70 high.
        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell
            .Fontsize = 11
            .height = セル2段高 - 20
            .Text1 = "居宅介護／介護予防"
            .Text2 = "支援事業者の事業所名"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        baseCell = cell
        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = cell.width
            .top = cell.top
            .height = cell.height
        End With

        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell

            ' Starts at 事業所番号Left so the name sits under the office-number boxes. This Select Case
            ' tests the same plan code as the lookup above, so the name comes from the record
            ' found there, or stays "" for other codes.
            .left = 事業所番号Left
            .Fontsize = 11
            .width = 430
            str事業所名称 = ""

            Select Case str居宅

                Case "1"

                    str事業所名称 = 事業所情報.Get個別名称(43)

                Case "3"

                    str事業所名称 = 事業所情報.Get個別名称(46)

            End Select

            ' The name is split after twelve characters, so a 20-character name prints 12 on the
            ' first line and 8 on the second. Names of twelve or fewer leave Text2 unset.
            .Text1 = Mid(str事業所名称, 1, 12)

            If Len(str事業所名称) > 12 Then
                .Text2 = Mid(str事業所名称, 13)
            End If


            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

        End With

        pDataList.Add(SpaceCell)

        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell
            .Fontsize = 11
            .height = 90
            .Text1 = "支援事業者の"
            .Text2 = "事業所所在地及び連絡先"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        baseCell = cell
        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            ' The frame width is fixed at 810, the full right-column width, rather than taken from
            ' the label.
            .width = 810
            .top = cell.top
            .height = cell.height
        End With


        cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .left = 事業所番号Left
            .width = 430

            ' ReDim Preserve to three elements guarantees indices 1 and 2 exist whatever the
            ' length of the MakeSentence result. Elements beyond index 2 are discarded, and index
            ' 0 is not printed.
            str住所 = m印刷処理.MakeSentence(事業所情報.住所, 16, vbCrLf, False)

            ReDim Preserve str住所(2)

            .Text1 = str住所(1)



            If str住所(2) = "" Then

                .Text2 = " "

            Else

                .Text2 = str住所(2)

            End If

            .Text3 = 事業所情報.電話番号

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

        End With

        pDataList.Add(SpaceCell)

        '委託支援先 
        cell = cell.CellCopy(SpaceCell, pDataList, 印刷セル_コピー方向.下, 1)

        ' Copied down from the address frame. The 委託/した/場合 tag is 70 wide and two 50 rows high.
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .FrameBold = 5
            .height = セル1段高 * 2
            .width = 70
            .Text1 = "委託"
            .Text2 = "した"
            .Text3 = "場合"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        baseCell = cell


        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.右, 1)
        With cell

            .Fontsize = 6
            .FrameBold = 1
            .height = セル1段高
            ' The label runs up to 事業所番号Left, so the boxes copied to its right line up with the
            ' office-number boxes above. The frame spans this label plus the 430-wide box area,
            ' over two rows.
            .width = 事業所番号Left - .left
            .Text1 = "委託先の支援事業所番号"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With


        baseCell = cell
        SpaceCell = New c印刷_Cell

        With SpaceCell
            .FrameBold = 5
            .left = cell.left
            .width = 430 + cell.width
            .top = cell.top
            .height = cell.height * 2
        End With

        For J = 1 To 10

            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

            With cell

                If J = 1 Then
                    .width = 43
                End If

                .Fontsize = 8

                ' The entrusted office number and care manager number are printed only for plan
                ' code "3". For other codes the boxes are drawn empty.
                If "3" = yd.居宅S計画作成区分コード Then
                    .Text1 = Mid(yd.委託先の居宅介護支援事業所番号, J, 1)
                End If

                .TextAlignH = 印刷セル_テキスト印刷位置.センター

            End With

        Next

        cell = cell.CellCopy(baseCell, pDataList, 印刷セル_コピー方向.下, 1)

        With cell
            .Fontsize = 6
            .FrameBold = 1
            .height = セル1段高
            .width = 事業所番号Left - .left
            .Text1 = "介護支援専門員番号"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        baseCell = cell

        For J = 1 To 8

            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.右, 1)

            With cell

                ' Width 54 for the first box and 52 for the eighth total 430 when the six between
                ' keep 54 (7 × 54 + 52). That matches the span of the ten 43-wide office digits.
                If J = 1 Then
                    .width = 54
                ElseIf J = 8 Then
                    .width = 52
                End If

                .Fontsize = 8

                If "3" = yd.居宅S計画作成区分コード Then
                    .Text1 = Mid(yd.委託先の担当介護支援専門員番号, J, 1)
                End If

                .TextAlignH = 印刷セル_テキスト印刷位置.センター

            End With

        Next

        pDataList.Add(SpaceCell)

        '委託支援情報
        If PropIni.Print請求_様式十一_委託時印刷 And "3" = yd.居宅S計画作成区分コード Then

            ' Runs only when the PropIni setting is on and the plan code is "3". It adds two free
            ' text lines at the fixed top 2670, full print width: the entrusted office's name,
            ' looked up with 43, and the care manager's name, looked up by number.
            cell = New c印刷_Cell

            pDataList.Add(cell)

            With cell

                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .top = 2670
                .Text1 = "委託先の支援事業所名：" & m共通情報.FC事業所情報データ.Get事業所情報FromNo(yd.委託先の居宅介護支援事業所番号, 43).Get個別名称(43)
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = 印刷セル_テキスト印刷位置.センター
                .height = 50
                .width = m共通情報.printWidth
            End With

            cell = cell.CellCopy(cell, pDataList, 印刷セル_コピー方向.下, 1)


            With cell
                ' Only Text1 is set on this copy. Its placement comes from copying the first line
                ' downward.
                .Text1 = "委託先の介護支援専門員：" & m共通情報.FC職員情報データ.Get職員情報From介護支援専門員番号(yd.委託先の担当介護支援専門員番号).職員名
            End With

        End If



    End Sub

End Class
