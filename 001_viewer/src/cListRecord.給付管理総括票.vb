' Builds the print layout of a one-page benefit-management summary form as a list of cells, and
' declares private row classes used when sorting and printing claim lists. Print給付管理総括票 creates
' one cell and then derives every other cell from an earlier one through CellCopy, which receives
' pDataList and a direction (down, right or same position). It then adjusts only the position,
' size, frame and text that differ from the source cell. The page runs top to bottom: title,
' submission month, creator type, office number, name and contact, then two summary blocks (他県分,
' then 自県分) filled from the counts in d. The nested row classes implement IComparable, and their
' sort key depends on PropIni and PropRes settings read at each comparison.
Partial Public Class cListRecord

    Public Sub Print給付管理総括票(ByVal pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal d As c給付管理総括票)
        Dim Column_Lighten As Long
        Dim footer悪 As Short
        Dim cnt1 As Integer
        Dim PageSize As Short = m印刷処理.PrintableSize.Width
        'プロパティ値の読み出し
        Column_Lighten = RGB(212, 212, 212)
        ' footer悪 is the horizontal base and footer悪2 the vertical base for the layout, so the
        ' title starts at left 10 + 600 = 610 and top 30 + 50 = 80.
        footer悪 = 10
        Dim footer悪2 As Short = 30

        '開始点
        Dim cel As c印刷_Cell
        ' Declared with one element; it is replaced by the MakeSentence result before use, so this
        ' initial size does not matter.
        Dim input文字列(0) As String

        cel = New c印刷_Cell
        pDataList.Add(cel)
        With cel
            .Text1 = "給付管理総括票"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = footer悪 + 600
            .top = footer悪2 + 50
            .height = 80
            .width = 0
        End With

        Dim wDate As String
        Dim wMonth As String
        Dim TargetDate As Date
        ' 提出年月日 is read as a string whose first four characters are the year and next two the
        ' month; TargetDate becomes the first day of that month at midnight.
        wDate = Left(d.提出年月日, 4)
        wMonth = Mid(d.提出年月日, 5, 2)
        ' When 提出年月日 is empty, TargetDate keeps the Date default, and it is not read because the
        ' blank branch below is taken. A non-empty value that is too short or not numeric makes
        ' CDate throw.
        If "" <> d.提出年月日 Then TargetDate = CDate(wDate + "/" + wMonth + "/01 00:00:00")

        ' The month line is copied down from the title cell, so it keeps the title's frameless,
        ' left-aligned settings and only the text and font size change.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)

        If "" = d.提出年月日 Then
            ' With no submission date the line keeps the era label and leaves the year and month
            ' blank.
            cel.Text1 = "平成  年　月提出分"
        Else
            ' Era year and month are cut from the 和暦YM result at characters 3-4 and 6-7, so both
            ' depend on that result keeping a fixed width. The era name is its first two characters.
            cel.Text1 = Mid(fc.d日付関係.和暦YM(TargetDate), 1, 2) + Mid(fc.d日付関係.和暦YM(TargetDate), 3, 2) + "年" + Mid(fc.d日付関係.和暦YM(TargetDate), 6, 2) + "月提出分"
        End If

        cel.Fontsize = 11
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)

        ' The creator-type row is placed absolutely rather than relative to the month line: top 30
        ' + 450 = 480, 100 high and 300 wide, framed and centred.
        cel.top = footer悪2 + 450
        cel.height = 100
        cel.width = 300
        cel.NoFrame = False
        cel.Text1 = "作成区分"
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        Dim 枠囲み As c印刷_Cell

        枠囲み = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 900
        ' The 900-wide framed box on the right stays empty. A frameless, 50-high overlay at the
        ' same position carries the first option's text.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
        cel.NoFrame = True
        cel.height = 50
        cel.Text1 = "１．居宅介護支援事業所作成"
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        ' A further overlay on the first option line, shifted 30 right with width 0 and WithCircle
        ' 25. It is never stored, so nothing later changes it.
        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left += 30
            .width = 0
            .WithCircle = 25
        End With

        ' The second option is copied down from the first overlay, so it inherits the frameless,
        ' left-aligned, 50-high settings.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "２．自己作成（保険者番号：　　　　　　　）"

        枠囲み.Text1 = "居宅介護"
        枠囲み.Text2 = "支援事業所"
        枠囲み.height = 210

        ' The source argument here is 枠囲み, not cel, so this row is derived from the 210-high
        ' office label block rather than from the last option line.
        cel = cel.CellCopy(枠囲み, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.Text1 = "事業所番号"
        cel.height = 50

        枠囲み = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
        枠囲み.width = 60
        枠囲み.Text1 = Mid(d.居宅介護支援事業所番号, 1, 1)
        ' One character of 居宅介護支援事業所番号 goes into each box. Mid returns an empty string past the
        ' end, so a shorter number leaves the trailing boxes blank, and characters after the tenth
        ' are not printed.
        For cnt1 = 2 To 10
            枠囲み = 枠囲み.CellCopy(枠囲み, pDataList, en.印刷セル_コピー方向.右, 1)
            枠囲み.Text1 = Mid(d.居宅介護支援事業所番号, cnt1, 1)
        Next

        ' The name row is copied down from the 事業所番号 label (cel), not from the digit boxes, so the
        ' labels stay in one column.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "事業所名"
        cel.height = 90

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
            .width = 600
            ' The office name is passed to MakeSentence with 15 and vbCrLf. The result replaces
            ' the one-element array declared above.
            input文字列 = m印刷処理.MakeSentence(d.居宅介護支援事業所名, 15, vbCrLf, False)
            ' The resize guarantees that indices 1 to 3 exist even when fewer lines come back.
            ' Element 0 is never printed, and anything beyond index 3 is dropped.
            ReDim Preserve input文字列(3)
            .Text1 = input文字列(1)
            .Text2 = input文字列(2)
            .Text3 = input文字列(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "所在地連絡先"
        cel.height = 70

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
            ' The contact text goes into a single 600-wide, left-aligned box with no line
            ' splitting, unlike the name above.
            .Text1 = d.居宅介護支援事業所連絡先
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 600
        End With

        ' The summary area starts here: left is reset to the 10 margin, it drops 100 below the
        ' contact row, and the column is 150 wide and 900 tall. This is the label column of the
        ' 他県分 block.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.left = footer悪
        cel.top = cel.top + 100
        cel.width = 150
        cel.height = 900

        Dim mark2 As c印刷_Cell
        ' mark2 is a copy below the 他県分 column, moved down a further 50. It is the anchor from
        ' which the whole 自県分 block is built later, so it must be created before cel is reused.
        mark2 = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        mark2.top = mark2.top + 50

        Dim cel2 As c印刷_Cell
        ' cel2 is taken right of the label column before the vertical text is added. It becomes
        ' the 700 by 450 box naming the first sheet type.
        cel2 = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        ' The block label is written vertically, one character per 80-high frameless cell. It
        ' starts 200 below the column top, so the six characters span 480 of the 900 height.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
        cel.top = cel.top + 200
        cel.height = 80
        cel.NoFrame = True
        cel.Text1 = "他"
        cel.Fontsize = 12
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "県"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "分"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "集"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "計"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "欄"

        cel2.height = 450
        cel2.width = 700

        cel2.Text1 = "訪問通所サービス給付管理票"
        cel2.Text2 = "居宅サービス給付管理票"
        cel2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        cel2.TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ

        Dim cel4 As c印刷_Cell

        ' cel4 is copied below cel2 only after cel2 has been sized to 700 by 450, so the second
        ' sheet-type box matches it and sits directly underneath.
        cel4 = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.下, 1)
        ' The 新規分 header sits right of the sheet-type box. Three 150-high rows (新規, 修正, 取消) add up
        ' to the 450 height of that box.
        cel = cel.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320
        cel.height = 150
        cel.Text1 = "新規分"
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        ' cel2 is reused here as the row label below 新規分, which becomes the 修正分 row. The original
        ' sheet-type box is no longer needed after cel4 was taken from it.
        cel2 = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320

        ' Only a non-zero count is written. The number is assigned straight to Text1, which
        ' depends on implicit conversion to text.
        If 0 <> d.他県分_訪問通所_新規分_枚数 Then

            cel.Text1 = d.他県分_訪問通所_新規分_枚数
        End If

        ' The unit mark is an extra frameless cell over the count box, shifted 20 left, right- and
        ' bottom-aligned and in size 10, so it sits in the box's lower right corner.
        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        ' The 件数 box is copied right of the 枚数 box, which gives each row the columns label, 枚数,
        ' 件数.
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_訪問通所_新規分_件数 Then

            cel.Text1 = d.他県分_訪問通所_新規分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel2.Text1 = "修正分"
        枠囲み = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_訪問通所_修正分_枚数 Then

            cel.Text1 = d.他県分_訪問通所_修正分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_訪問通所_修正分_件数 Then

            cel.Text1 = d.他県分_訪問通所_修正分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        枠囲み.Text1 = "取消分"
        cel = 枠囲み.CellCopy(枠囲み, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_訪問通所_取消分_枚数 Then

            cel.Text1 = d.他県分_訪問通所_取消分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_訪問通所_取消分_件数 Then

            cel.Text1 = d.他県分_訪問通所_取消分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        ' The second sheet type reuses the same three-row construction, anchored on cel4 instead
        ' of cel2, and filled from the 短期入所 fields.
        cel4.Text1 = "短期入所サービス給付管理票"
        cel = cel4.CellCopy(cel4, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320
        cel.height = 150
        cel.Text1 = "新規分"
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        cel2 = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320

        If 0 <> d.他県分_短期入所_新規分_枚数 Then

            cel.Text1 = d.他県分_短期入所_新規分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_短期入所_新規分_件数 Then

            cel.Text1 = d.他県分_短期入所_新規分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel2.Text1 = "修正分"
        枠囲み = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_短期入所_修正分_枚数 Then

            cel.Text1 = d.他県分_短期入所_修正分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_短期入所_修正分_件数 Then

            cel.Text1 = d.他県分_短期入所_修正分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        枠囲み.Text1 = "取消分"
        cel = 枠囲み.CellCopy(枠囲み, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_短期入所_取消分_枚数 Then

            cel.Text1 = d.他県分_短期入所_取消分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.他県分_短期入所_取消分_件数 Then

            cel.Text1 = d.他県分_短期入所_取消分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        '-----------------------------------------------------------------
        cel2 = mark2.CellCopy(mark2, pDataList, en.印刷セル_コピー方向.右, 1)

        ' The vertical block label uses the same placement as the 他県分 label: six 80-high cells
        ' starting 200 below the column top.
        cel = mark2.CellCopy(mark2, pDataList, en.印刷セル_コピー方向.同位置, 1)
        cel.top = cel.top + 200
        cel.height = 80
        cel.NoFrame = True
        cel.Text1 = "自"
        cel.Fontsize = 12
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "県"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "分"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "集"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "計"
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel.Text1 = "欄"

        cel2.height = 450
        cel2.width = 700

        cel2.Text1 = "訪問通所サービス給付管理票"
        cel2.Text2 = "居宅サービス給付管理票"
        cel2.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        cel2.TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ

        cel4 = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320
        cel.height = 150
        cel.Text1 = "新規分"
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        cel2 = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320

        ' As in the 他県分 block, a zero 自県分 count leaves its number unwritten, while the unit mark
        ' is always drawn.
        If 0 <> d.自県分_訪問通所_新規分_枚数 Then

            cel.Text1 = d.自県分_訪問通所_新規分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_訪問通所_新規分_件数 Then

            cel.Text1 = d.自県分_訪問通所_新規分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel2.Text1 = "修正分"
        枠囲み = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_訪問通所_修正分_枚数 Then

            cel.Text1 = d.自県分_訪問通所_修正分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_訪問通所_修正分_件数 Then

            cel.Text1 = d.自県分_訪問通所_修正分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        枠囲み.Text1 = "取消分"
        cel = 枠囲み.CellCopy(枠囲み, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_訪問通所_取消分_枚数 Then

            cel.Text1 = d.自県分_訪問通所_取消分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_訪問通所_取消分_件数 Then

            cel.Text1 = d.自県分_訪問通所_取消分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel4.Text1 = "短期入所サービス給付管理票"
        cel = cel4.CellCopy(cel4, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320
        cel.height = 150
        cel.Text1 = "新規分"
        cel.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        cel2 = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)
        cel.width = 320

        If 0 <> d.自県分_短期入所_新規分_枚数 Then

            cel.Text1 = d.自県分_短期入所_新規分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_短期入所_新規分_件数 Then

            cel.Text1 = d.自県分_短期入所_新規分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel2.Text1 = "修正分"
        枠囲み = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.下, 1)
        cel = cel2.CellCopy(cel2, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_短期入所_修正分_枚数 Then

            cel.Text1 = d.自県分_短期入所_修正分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_短期入所_修正分_件数 Then

            cel.Text1 = d.自県分_短期入所_修正分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        枠囲み.Text1 = "取消分"
        cel = 枠囲み.CellCopy(枠囲み, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_短期入所_取消分_枚数 Then

            cel.Text1 = d.自県分_短期入所_取消分_枚数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "枚"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

        cel = cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.右, 1)

        If 0 <> d.自県分_短期入所_取消分_件数 Then

            cel.Text1 = d.自県分_短期入所_取消分_件数
        End If

        With cel.CellCopy(cel, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .left -= 20
            .Text1 = "件"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Fontsize = 10
        End With

    End Sub

    ''' <summary>
    ''' One printable claim record: identifying keys, name and care level, the aggregated rows in
    ''' 集計行リスト, and the amount totals below it.
    ''' </summary>
    Private Class pc印刷データクラス
        Implements IComparable
        Public 公費情報識別グラフ As Integer
        Public 交換情報識別番号 As String
        Public 請求年月 As String
        Public 保険者番号 As String
        Public 被保険者番号 As String
        Public 要介護度 As String
        Public 氏名 As String
        Public 氏名カナ As String
        Public 集計行リスト As New List(Of cRecord)

        ''' <summary>
        ''' この印刷データクラスのインスタンスと、引数の印刷データクラスインスタンスの大小比較をする
        ''' 比較は、保険者番号、被保険者番号で行う　OK
        ''' </summary>
        ''' <param name="obj"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            ' Comparing against any other type throws instead of returning an order, so a list
            ' used with Sort must hold only this class.
            If Not (TypeOf obj Is pc印刷データクラス) Then
                Throw New ArgumentException("o must be of type 'MyType'")
            End If
            Dim o As pc印刷データクラス = CType(obj, pc印刷データクラス)
            Dim s, oneself As String
            oneself = ""
            s = ""
            ' The setting is read on every comparison. In kana mode the key is 氏名カナ followed by
            ' 交換情報識別番号; otherwise it is insurer number, insured number and 交換情報識別番号 joined without
            ' separators.
            If PropIni.Print請求_五十音ソート Then
                oneself = Me.氏名カナ & Me.交換情報識別番号
                s = o.氏名カナ & o.交換情報識別番号
            Else
                oneself = Me.保険者番号 & Me.被保険者番号 & Me.交換情報識別番号
                s = (o.保険者番号 & o.被保険者番号 & o.交換情報識別番号)
            End If
            ' These use Visual Basic's string operators, so the order follows the project's Option
            ' Compare setting. Exactly one of the three branches is taken.
            If (oneself = s) Then
                CompareTo = 0
            ElseIf (oneself < s) Then
                CompareTo = -1
            ElseIf (oneself > s) Then
                CompareTo = 1
            End If
        End Function


        ''' <summary>
        ''' Per-record totals held for printing. The first group is Long, while the 特定入所者 and 特定診療
        ''' amounts further down are Integer.
        ''' </summary>
        Public 合計_単位数点数 As Long
        Public 費用合計 As Long
        Public 利用者負担額 As Long
        Public 保険請求額 As Long
        Public 保険利用者負担額 As Long
        Public 公費請求額 As Long
        Public 公費本人負担額 As Long
        Public 合計_給付単位 As Long
        Public 日数 As String
        Public 外泊 As String


        Public 特定入所者サービス費_保険請求額 As Integer
        Public 特定入所者サービス費_利用者負担額 As Integer
        Public 特定入所者サービス費_公費請求額 As Integer
        Public 特定入所者サービス費_公費本人負担額 As Integer

        Public 特定診療と特別療養費分_保険請求額 As Integer
        Public 特定診療と特別療養費分_利用者負担額 As Integer
        Public 特定診療と特別療養費分_公費請求額 As Integer
        Public 特定診療と特別療養費分_公費本人負担額 As Integer

    End Class

    ''' <summary>
    ''' One row of the 様式7 list: insurer and insured numbers, name, care level, a text field per
    ''' surcharge or deduction, the numeric unit total, the billed amount, and the 包括 name and
    ''' number.
    ''' </summary>
    Private Class c様式7_一覧
        Implements IComparable
        Public 保険者番号 As String
        Public 被保番号 As String
        Public 氏名 As String
        Public 氏名カナ As String
        Public 要介護度 As String
        Public 中山間地域 As String
        Public 支援費区分 As String
        Public 初回加算 As String
        Public 特定加算 As String
        Public 医療連携加算 As String
        Public 退院退所加算 As String
        Public 認知症加算 As String
        Public 独居加算 As String
        Public 小規模連携加算 As String
        Public 運営基準減算 As String
        Public 入院時情報連携加算 As String
        Public 緊急時カンファレンス加算 As String
        Public 複合サービス連携加算 As String
        Public 単位数合計 As Double
        Public 保険請求額 As Double
        Public 届出年月日 As String
        Public 包括名称 As String
        Public 包括番号 As String
        ''' <summary>
        ''' この様式7_一覧クラスのインスタンスと、引数の様式7_一覧クラスインスタンスの大小比較をする
        ''' </summary>
        ''' <param name="o"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
            ' As in the other row class, a foreign type throws ArgumentException instead of
            ' sorting last.
            If Not (TypeOf o Is c様式7_一覧) Then
                Throw New ArgumentException("o must be of type 'MyType'")
            End If
            Dim oneself, other As String

            With CType(o, c様式7_一覧)
                ' The base key is the kana name, or insurer number plus 被保番号, depending on the
                ' same five-sound sort setting the other row class uses.
                If PropIni.Print請求_五十音ソート Then
                    oneself = Me.氏名カナ
                    other = .氏名カナ
                Else
                    oneself = Me.保険者番号 & Me.被保番号
                    other = .保険者番号 & .被保番号
                End If
                ' The 包括番号 prefix is added only when PropRes.Is包括請求 and the 包括 sort setting are
                ' both true, so rows group by 包括 first and then by the base key. And evaluates
                ' both operands.
                If PropRes.Is包括請求 And PropIni.Print請求_様式十一一覧_包括ソート Then
                    oneself = Me.包括番号 & oneself
                    other = .包括番号 & other '包括ソートの設定によって、処理を分岐
                End If

                ' StrComp compares in binary mode unless told otherwise and treats Nothing as an
                ' empty string, so a missing name or number sorts before any filled one.
                Dim ret As Integer = StrComp(oneself, other)
                If ret = 0 Then '一致
                    CompareTo = 0
                ElseIf ret < 0 Then '自分が若ければ
                    Return -1
                ElseIf ret > 0 Then '相手が若ければ
                    Return 1
                End If
            End With
        End Function
    End Class

    ''' <summary>
    ''' Footer totals for the 様式7 list: the row count and the grand totals of units and billed
    ''' amounts, kept as Double like the row fields.
    ''' </summary>
    Private Class c様式7_一覧FooterData
        Public 件数 As Integer
        Public 単位数全合計 As Double
        Public 請求金額全合計 As Double
    End Class

    ''' <summary>
    ''' Pairs a reduction-amount record with the service type code and service name printed beside
    ''' it.
    ''' </summary>
    Private Class c印刷用_軽減額データ
        Public c軽減額 As New cRecord
        Public 印刷用_サービス種類コード As String
        Public 印刷用_サービス名称 As String
    End Class

    Private Partial Class c緊急時療養病名
        ''' <summary>
        ''' A number, a diagnosis name and a treatment start date, all held as plain strings with no
        ''' conversion or checking here.
        ''' </summary>
        Public 番号 As String
        Public 傷病名 As String
        Public 治療開始年月日 As String
    End Class

End Class
