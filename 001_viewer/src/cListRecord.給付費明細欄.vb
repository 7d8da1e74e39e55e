' Lays out the benefit-cost detail block of a print form as c印刷_Cell objects added to pDataList.
' The block is built left to right and top to bottom by repeatedly copying an earlier cell with
' CellCopy to the right, below or at the same position, so each new cell's place comes from the
' cell it was copied from. The working variables cell2, dataCell2 and titleCell carry that
' position from step to step. Numbers are printed one character per box, using strings from
' m共通情報.数値_枠_変換, with a bold frame cell laid over each group of boxes. 交換情報識別番号 picks the header
' wording and whether a total row is drawn, and the block's bottom edge goes back to the caller
' through endOfTop.
Partial Public Class cListRecord

    ''' <summary>
    ''' The header row and each detail row are 50 high, with one detail row for each element of yd.
    ''' ydKihon supplies the public-fund flag and the totals. endOfTop is read as the edge to start
    ''' below, after a gap of 10, and is then overwritten with the bottom of the outer frame.
    ''' </summary>
    Private Sub print様式2_3_4_5_6_8_9_給付費明細欄(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal ydKihon As _請求viewer.cRecord, ByVal yd() As _請求viewer.cRecord, ByRef endOfTop As Integer)
        Dim 対象日数 As Integer, 対象単位数 As Integer
        Dim rightColor As Long = RGB(212, 212, 212)
        Dim left1 As Integer = 10
        Dim rowCounter As Integer = yd.Length
        Dim top As Integer
        Dim cell2 As c印刷_Cell
        Dim titleCell As c印刷_Cell, dataCell2 As c印刷_Cell
        Dim r() As String

        ReDim r(0)

        Dim k As Integer
        Dim j As Integer

        top = endOfTop + 10

        '基金
        Dim isKikin As Boolean = False

        ' The listed exchange numbers change the count header to a smaller two-line "回数/日数" label
        ' and the public-fund count header to "回数等".
        Select Case Val(交換情報識別番号)
            Case 7143, 7144, _
                 7155, 7156, _
                 7171, 7172, _
                 7173, 7174, _
                 7175, 7176, _
                 7183, 7194, _
                 7195
                isKikin = True
        End Select

        cell2 = New c印刷_Cell
        pDataList.Add(cell2)
        With cell2
            .top = top
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FrameBold = 5
            .left = left1
            .width = 50
            ' The outer left frame spans the header row plus one 50-high row per record, plus one
            ' more for the total row. 7131 and 7132 get no total row (see the Select at the end),
            ' so their frame is one row shorter. For example, 3 records give a height of 250
            ' normally and 200 for 7131.
            Select Case Val(交換情報識別番号)
                '給管様式を修正
                Case 7131, _
                     7132
                    .height = 50 + (50 * rowCounter)
                Case Else
                    .height = 50 + (50 * (rowCounter + 1))
            End Select
        End With

        titleCell = cell2
        ' endOfTop is taken from the outer frame, so any total row is already inside the height
        ' handed back to the caller.
        endOfTop = cell2.top + cell2.height
        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)

        '-縦タイトル
        With cell2
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            ' The six title characters are 40 high each, 240 in all. They start 30 below the frame
            ' top for up to five rows and 150 below it for taller blocks.
            If rowCounter <= 5 Then
                .top = .top + 30
            Else
                .top = .top + 150
            End If
            .height = 40
            .Text1 = "給"
        End With
        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.下, 1)
        cell2.Text1 = "付"
        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.下, 1)
        cell2.Text1 = "費"
        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.下, 1)
        cell2.Text1 = "明"
        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.下, 1)
        cell2.Text1 = "細"
        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.下, 1)
        cell2.Text1 = "欄"

        '各Cellの幅
        Dim widthWaku As Short = 360
        Dim width1Col As Short = 42
        Dim width2Col As Short = width1Col * 6
        Dim widthUnitRow As Short = width1Col * 4
        Dim widthHibuns As Short = width1Col * 2
        Dim widthService As Short = width1Col * 5
        Dim widthKouhiHibuns As Short = width1Col * 2
        Dim widthKouhiTaisho As Short = width1Col * 5

        '--サービス項目 title
        cell2 = cell2.CellCopy(titleCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = widthWaku
            .height = 50
            .Text1 = "サービス内容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        titleCell = cell2

        'サービスコード幅=width2Col + 単位数幅=widthUnitRow + 回数日数幅=widthHibuns + サービス単位数幅=widthService + 公費分回数幅=widthKouhiHibuns + 公費対象単位数幅=widthKouhiTaisho　+ 摘要

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .width = width2Col
            .Text1 = "サービスコード"
        End With

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .width = widthUnitRow
            .Text1 = "単位数"
        End With

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .width = widthHibuns
            If isKikin Then
                .Text1 = "回数"
                .Text2 = "日数"
                .Fontsize = 6
            Else
                .Text1 = "回数"
            End If
        End With

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .Fontsize = 8
            .width = widthService
            .Text1 = "サービス単位数"
        End With

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .width = widthKouhiHibuns
            .Text1 = "公費分"
            If isKikin Then
                .Text2 = "回数等"
            Else
                .Text2 = " 回数 "
            End If
        End With

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = widthKouhiTaisho
            .Text1 = "公費対象単位数"
        End With

        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
        With cell2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            ' 摘要 takes whatever width is left up to the print width, so it shrinks or grows with
            ' the columns before it.
            .width = m共通情報.printWidth - .left
            .Text1 = "摘要"
        End With

        For k = 0 To rowCounter - 1
            Dim exitFlg As Boolean

            ' exitFlg is true when the record has a service name, and it is passed to every
            ' 数値_枠_変換 call in this row.
            exitFlg = (yd(k).サービス名称 <> "")
            cell2 = cell2.CellCopy(titleCell, pDataList, en.印刷セル_コピー方向.下, 1)
            '-サービス項目
            With cell2
                .FontName = "ＭＳ ゴシック"
                If Len(yd(k).サービス名称) <= 10 Then
                    .Fontsize = 6
                Else
                    .Fontsize = 6

                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .Text1 = yd(k).サービス名称
            End With
            ' titleCell follows the name cell down so the next record's row is placed below this
            ' one.
            titleCell = cell2
            cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)

            '-サービスコード
            With cell2
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            ' Each numeric column follows the same pattern. A same-position copy becomes the bold
            ' frame (dataCell2), and the current cell's width is set to 0 so the digit boxes start
            ' at the column's left edge. The 42-wide boxes are then copied rightward one by one,
            ' and the frame is added to pDataList after them.
            dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cell2.width = 0

            For j = 1 To 6
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 1
                    .width = width1Col
                    ' The kind and item codes are joined, and their characters fill the six boxes
                    ' one per box. For example, "AB" & "CDEF" gives A through F. A shorter string
                    ' leaves the trailing boxes empty, because Mid past the end returns "".
                    .Text1 = Mid(yd(k).サービス種類コード & yd(k).サービス項目コード, j, 1)
                End With
            Next

            ' The code frame is split in two: this frame covers the first two boxes, and its copy
            ' to the right is widened to cover the remaining four.
            dataCell2.width = width1Col * 2
            pDataList.Add(dataCell2)

            dataCell2 = cell2.CellCopy(dataCell2, pDataList, en.印刷セル_コピー方向.右, 1)
            dataCell2.width = width1Col * 4

            ' This copy is taken from the sixth code box, not from a frame, so the units column
            ' starts right after the code.
            cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
            '-単位数
            With cell2
                .FrameBold = 5
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = widthUnitRow
            End With

            dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cell2.width = 0   'set this cell's width to zero(0)、and move to the next。

            Dim s As String() = m共通情報.数値_枠_変換(4, yd(k).単位数, exitFlg)

            For Each [single] As String In s
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 1
                    .width = width1Col
                    ' Zero units leave all four boxes blank, while the count column below fills
                    ' its boxes whatever the value.
                    If Val(yd(k).単位数) <> 0 Then
                        .Text1 = [single]
                    End If
                End With
            Next

            pDataList.Add(dataCell2)

            cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
            '-回数
            With cell2
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = widthHibuns
            End With

            dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cell2.width = 0

            Dim s1 As String() = m共通情報.数値_枠_変換(2, yd(k).日数_回数, exitFlg)

            For Each [single] As String In s1
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 1
                    .width = width1Col
                    .Text1 = [single]
                End With
            Next

            pDataList.Add(dataCell2)

            cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
            '-サービス単位数
            With cell2
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = widthService
            End With

            dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cell2.width = 0

            Dim s2 As String() = m共通情報.数値_枠_変換(5, yd(k).サービス単位数, exitFlg)

            For Each [single] As String In s2
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 1
                    .width = width1Col
                    .Text1 = [single]
                End With
            Next

            pDataList.Add(dataCell2)

            cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
            '-公費分回数
            With cell2
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = widthKouhiHibuns
            End With

            dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cell2.width = 0

            ' The public-fund flag on the basic record chooses which of the three per-fund counts
            ' is shown. For any other flag value, 対象日数 keeps the value from the previous record,
            ' and it is 0 on the first record.
            Select Case ydKihon.公費識別フラグ
                Case 1
                    対象日数 = yd(k).公費1対象日数_回数
                Case 2
                    対象日数 = yd(k).公費2対象日数_回数
                Case 3
                    対象日数 = yd(k).公費3対象日数_回数
            End Select


            Dim s3 As String() = m共通情報.数値_枠_変換(2, 対象日数, exitFlg)

            For Each [single] As String In s3
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 1
                    .width = width1Col
                    If Val(対象日数) <> 0 Then
                        .Text1 = [single]
                    End If
                End With
            Next

            pDataList.Add(dataCell2)

            cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
            '-公費対象単位数
            With cell2
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = widthKouhiTaisho
            End With

            dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cell2.width = 0

            ' The same flag chooses the per-fund units. For other flag values, 対象単位数 likewise
            ' keeps its previous value, and zero leaves the boxes blank.
            Select Case ydKihon.公費識別フラグ
                Case 1
                    対象単位数 = yd(k).公費1対象サービス単位数
                Case 2
                    対象単位数 = yd(k).公費2対象サービス単位数
                Case 3
                    対象単位数 = yd(k).公費3対象サービス単位数
            End Select

            Dim s4 As String() = m共通情報.数値_枠_変換(5, 対象単位数, exitFlg)

            For Each [single] As String In s4
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 1
                    .width = width1Col
                    If 対象単位数 <> 0 Then
                        .Text1 = [single]
                    End If
                End With
            Next

            pDataList.Add(dataCell2)

            ' The 摘要 cell is copied from the public-fund units frame, so it starts at that frame's
            ' right edge.
            cell2 = cell2.CellCopy(dataCell2, pDataList, en.印刷セル_コピー方向.右, 1)

            '-摘要
            With cell2
                .width = m共通情報.printWidth - .left
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = yd(k).摘要
            End With
        Next k

        ' The total row is drawn for every exchange number except 7131 and 7132, which matches the
        ' frame height chosen earlier.
        Select Case Val(交換情報識別番号)
            Case 7131, 7132

            Case Else
                cell2 = cell2.CellCopy(titleCell, pDataList, en.印刷セル_コピー方向.下, 1)

                With cell2
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = "合計"
                    ' 360 + 42 × 12 = 864, which spans the name, code, units and count columns
                    ' (360 + 252 + 168 + 84). This lines the insurance total up under the service
                    ' units column.
                    .width = 360 + (width1Col * 12)
                End With

                dataCell2 = New c印刷_Cell

                j = 1

                Dim s As String() = m共通情報.数値_枠_変換(5, CInt(Val(ydKihon.合計情報_保険サービス単位数)), True)

                ' On the first pass (j = 1), the frame is created at the first box's position, so
                ' it gets the left edge of the five boxes and is then widened to 210.
                For Each [single] As String In s
                    If j = 1 Then
                        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                        dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    Else
                        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                    End If
                    With cell2
                        .FrameBold = 1
                        .width = width1Col
                        .Text1 = [single]
                    End With
                    j = j + 1
                Next

                dataCell2.width = width1Col * 5 'サービス単位欄の太囲い枠線の左側に細枠があるので、その線の幅は1。
                dataCell2.FrameBold = 5

                pDataList.Add(dataCell2)

                cell2 = cell2.CellCopy(dataCell2, pDataList, en.印刷セル_コピー方向.右, 1)
                ' titleCell now holds an 84-wide slot under the public-fund count column. A
                ' same-position copy with a line attribute, FrameBold 2 and a negated height is
                ' placed over that slot.
                titleCell = cell2
                titleCell.width = width1Col * 2

                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)

                Dim unitEtc As Integer

                With cell2
                    .FrameBold = 2
                    .AttrLine = True
                    .width = width1Col * 2
                    .height = -.height
                End With

                ' If the flag is not 1, 2 or 3, unitEtc stays 0, and a zero total leaves the five
                ' boxes blank.
                Select Case ydKihon.公費識別フラグ
                    Case 1
                        unitEtc = CInt(Val(ydKihon.合計情報_公費1サービス単位数))
                    Case 2
                        unitEtc = CInt(Val(ydKihon.合計情報_公費2サービス単位数))
                    Case 3
                        unitEtc = CInt(Val(ydKihon.合計情報_公費3サービス単位数))
                End Select

                j = 1

                Dim s5 As String() = m共通情報.数値_枠_変換(5, unitEtc, True)

                For Each single2 As String In s5
                    If j = 1 Then
                        ' The first public-fund box is copied from titleCell, so it sits past the
                        ' 84-wide slot, under the public-fund units column.
                        cell2 = cell2.CellCopy(titleCell, pDataList, en.印刷セル_コピー方向.右, 1)
                        dataCell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    Else
                        cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                    End If
                    With cell2
                        .FrameBold = 1
                        .width = width1Col
                        If Val(unitEtc) <> 0 Then
                            .Text1 = single2
                        End If
                    End With
                    j = j + 1
                Next

                dataCell2.width = width1Col * 5
                dataCell2.FrameBold = 5 'サービス単位欄の太囲い枠線の左側に細枠があるので、その線の幅は1。
                pDataList.Add(dataCell2)

                ' A final bold cell runs from the last box to the print width, closing the 摘要
                ' column in the total row.
                cell2 = cell2.CellCopy(cell2, pDataList, en.印刷セル_コピー方向.右, 1)
                With cell2
                    .FrameBold = 5
                    .width = m共通情報.printWidth - .left
                End With
        End Select
    End Sub
End Class
