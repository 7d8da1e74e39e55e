' Builds lists of c印刷_Cell print cells for parts of a form. The parts are a five-column table
' whose gray header row appears once above its data rows, a daily-living rating block that circles
' the chosen grade over a fixed label line, and the frame pass over every page's cell list. Two
' routines split row data into pages through m印刷処理 helpers; at each break they reset the vertical
' cursor to 200, count the page and file the finished cell list into both page collections. The
' shared line counter Int1ページ目書き込み行 and the ByRef RefTop cursor carry position between these
' calls. Most cells come from CellCopy of a previous cell, after which position, size, colour and
' text are adjusted.
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降
#Region "フィールド"
#End Region
    Private Sub Print指示書_現在の状況_薬剤の用量や用法など _
(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), _
ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, ByRef ioBottom As Integer,
           ByVal iCell_Height As Integer, ByVal i見出し_薬剤名 As String, ByVal i見出し_用量 As String, ByVal i見出し_用法 As String, ByVal i見出し_期間 As String, ByVal i見出し_備考 As String)

        ' Fixed left edge of the table; the value cells of each group reuse this through iLeft見出し.
        Dim i見出しMarginL As Integer = 600
        Dim i列目 As Integer
        Dim Cell1 As c印刷_Cell
        Dim Cell2 As c印刷_Cell
        Dim GyoList() As String = Nothing

        Dim GyoTop As Integer = RefTop
        Dim YokoHaba As Integer
        ' Set only after the fifth header cell is drawn, so the gray header row appears once,
        ' above the first group, and later groups only step Cell1 down or right.
        Dim 別の見出しを排他印刷済み As Boolean = False
        Dim iTop見出し As Integer
        Dim iLeft見出し As Integer
        Dim iMaxGyo As Integer
        ' When set, the first line of every drug-name value cell prints as a blank space; the
        ' other columns and the following lines still print.
        Dim i外枠表示しない As Boolean = False
        iTop見出し = 0
        iLeft見出し = 0
        YokoHaba = 0
        i外枠表示しない = False

        Cell1 = New c印刷_Cell
        pdList.Add(Cell1)
        ' Only the first entry of StrList is checked, and the result applies to every group.
        If StrList(0).本文.Length > 1 AndAlso StrList(0).本文(1) = "dummy" Then i外枠表示しない = True
        ' StrList holds groups of five entries per table row, in column order: drug name, dose,
        ' usage, period, remarks. Indexes step by 5, so a trailing group of fewer than five
        ' entries is not printed.
        For inn = 0 To StrList.Count - 5 Step 5
            If 別の見出しを排他印刷済み = False Then
                ' Text arrays are read from index 1, with index 0 ignored. Resizing to (1) makes
                ' slot 1 exist before the header text goes in.
                ReDim Preserve GyoList(1)
                GyoList(1) = i見出し_薬剤名

                ' A carriage return in the header changes iCell_Height to 10. Because the
                ' parameter is reused, this also changes each later header height, value-line
                ' height and row height in this call.
                If InStr(GyoList(1), vbCr) > 0 Then
                    iCell_Height = 10
                End If
                With Cell1
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .Text1 = ""
                    .NoFrame = False
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top = RefTop
                    .left = i見出しMarginL
                    .height = iCell_Height
                    .width = 340
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With
                ' The header row's top and left are saved so each later header cell can be put
                ' back on the same top, and each value cell on the same left.
                iTop見出し = Cell1.top
                iLeft見出し = Cell1.left
                ' The framed gray cell is the box; a frameless copy at the same place carries the
                ' text, nudged 5 down and 1 right to sit inside the border.
                Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
                With Cell2
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = GyoList(1)
                    .top = .top + 5
                    '枠の内側に入れる
                    .left = .left + 1
                    .height = iCell_Height
                End With

                ' Each extra text line goes in a new cell copied downward from the previous line.
                For i列目 = 2 To GyoList.Length - 1
                    Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                    Cell2.Text1 = GyoList(i列目)
                Next
                ' RefTop moves to the top of the cell copied down from the header, and each value
                ' cell in the group uses that as its top.
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下)
                RefTop = Cell1.top
            Else
                ' After the first group, Cell1 is only stepped down so the next row's drug-name
                ' cell starts from a new copy.
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下)
            End If

            GyoList = StrList(inn).本文
            ' An entry with no text lines is padded so GyoList(1) exists, and the cell then gets
            ' Nothing as its text.
            If GyoList.Length <= 1 Then ReDim Preserve GyoList(1)

            iMaxGyo = 0
            '全てのセルで行数が統合されてしまうのを避ける（空白行があるなら追加するべき）
            iMaxGyo = Math.Max(StrList(inn).行数, StrList(inn + 1).行数)
            iMaxGyo = Math.Max(iMaxGyo, StrList(inn + 2).行数)
            iMaxGyo = Math.Max(iMaxGyo, StrList(inn + 3).行数)
            iMaxGyo = Math.Max(iMaxGyo, StrList(inn + 4).行数)
            YokoHaba = iMaxGyo * iCell_Height

            With Cell1
                .NoFrame = False
                .height = YokoHaba
                .width = 340
                .left = iLeft見出し
                .BackColor = Color.White
                .top = RefTop
            End With
            Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                ' The blank space stands in for the first drug-name line only; the lines from
                ' index 2 on still print.
                If i外枠表示しない Then
                    .Text1 = " "
                Else
                    .Text1 = GyoList(1)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = iCell_Height
            End With

            For i列目 = 2 To GyoList.Length - 1
                Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                Cell2.Text1 = GyoList(i列目)
            Next

            ' The same header-then-value pattern repeats for each column: copy right, restore the
            ' header top, draw the gray box and centred label, then step down for the value box.
            If 別の見出しを排他印刷済み = False Then

                ReDim Preserve GyoList(1)
                GyoList(1) = i見出し_用量

                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
                With Cell1
                    .NoFrame = False
                    ' Cell1 was copied right from the drug-name value cell, so its top is pulled
                    ' back up to the header row.
                    .top = iTop見出し
                    .width = 203
                    .height = iCell_Height
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
                With Cell2
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = GyoList(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top = .top + 5
                    '枠の内側に入れる
                    .left = .left + 2
                    .height = iCell_Height
                    .BackColor = Color.Transparent
                End With

                For i列目 = 2 To GyoList.Length - 1
                    Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                    Cell2.Text1 = GyoList(i列目)
                Next
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下)
            Else
                ' After the first group there is no header, so the dose cell comes from stepping
                ' right from the drug-name value cell.
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
            End If

            GyoList = StrList(inn + 1).本文
            If GyoList.Length <= 1 Then ReDim Preserve GyoList(1)

            With Cell1
                .NoFrame = False
                ' Every value column resets top to RefTop, so each column starts level however the
                ' previous copy moved it.
                .top = RefTop
                .width = 203
                .height = YokoHaba
                .BackColor = Color.White
            End With

            Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = GyoList(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = iCell_Height
            End With


            For i列目 = 2 To GyoList.Length - 1
                Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                Cell2.Text1 = GyoList(i列目)
            Next

            If 別の見出しを排他印刷済み = False Then

                ReDim Preserve GyoList(1)
                GyoList(1) = i見出し_用法
                '次の見出しに移る、左上座標
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
                With Cell1
                    .NoFrame = False
                    .width = 203
                    .top = iTop見出し
                    .height = iCell_Height
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
                With Cell2
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = GyoList(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top = .top + 5
                    .height = iCell_Height
                    .BackColor = Color.Transparent
                End With

                For i列目 = 2 To GyoList.Length - 1
                    Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                    Cell2.Text1 = GyoList(i列目)
                Next
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下)
            Else
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
            End If

            GyoList = StrList(inn + 2).本文
            If GyoList.Length <= 1 Then ReDim Preserve GyoList(1)

            With Cell1
                .NoFrame = False
                .height = YokoHaba
                .top = RefTop
                .width = 203
                .BackColor = Color.White
            End With

            Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = GyoList(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = iCell_Height

            End With

            For i列目 = 2 To GyoList.Length - 1
                Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                Cell2.Text1 = GyoList(i列目)
            Next

            If 別の見出しを排他印刷済み = False Then

                ReDim Preserve GyoList(1)
                GyoList(1) = i見出し_期間
                '次の見出しに移る、左上座標
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
                With Cell1
                    .NoFrame = False
                    .width = 238
                    .top = iTop見出し
                    .height = iCell_Height
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
                With Cell2
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = GyoList(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top = .top + 5
                    .height = iCell_Height
                    .BackColor = Color.Transparent
                End With

                For i列目 = 2 To GyoList.Length - 1
                    Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                    Cell2.Text1 = GyoList(i列目)
                Next
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下)
            Else
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
            End If

            GyoList = StrList(inn + 3).本文
            If GyoList.Length <= 1 Then ReDim Preserve GyoList(1)

            With Cell1
                .NoFrame = False
                .height = YokoHaba
                .top = RefTop
                .width = 238
                .BackColor = Color.White
            End With

            Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = GyoList(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = iCell_Height
            End With

            For i列目 = 2 To GyoList.Length - 1
                Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                Cell2.Text1 = GyoList(i列目)
            Next

            If 別の見出しを排他印刷済み = False Then

                ReDim Preserve GyoList(1)
                GyoList(1) = i見出し_備考
                '次の見出しに移る、左上座標
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
                With Cell1
                    .NoFrame = False
                    ' The remarks column is as wide as what remains up to printWidth from its own
                    ' left edge.
                    .width = printWidth - .left
                    .top = iTop見出し
                    .height = iCell_Height
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
                With Cell2
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = GyoList(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top = .top + 5
                    .height = iCell_Height
                    .BackColor = Color.Transparent
                End With

                For i列目 = 2 To GyoList.Length - 1
                    Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                    Cell2.Text1 = GyoList(i列目)
                Next
                ' Setting the flag here, after the last column, lets all five headers print for
                ' the first group only.
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下)
                '見出し出力済み
                別の見出しを排他印刷済み = True
            Else
                Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.右)
            End If

            GyoList = StrList(inn + 4).本文
            If GyoList.Length <= 1 Then ReDim Preserve GyoList(1)

            With Cell1
                .NoFrame = False
                .height = YokoHaba
                .top = RefTop
                .width = printWidth - .left
                .BackColor = Color.White
            End With
            ' The next group starts at the bottom of this row, which is YokoHaba below RefTop.
            RefTop = Cell1.top + Cell1.height
            Cell2 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = GyoList(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = iCell_Height
            End With


            For i列目 = 2 To GyoList.Length - 1
                Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
                Cell2.Text1 = GyoList(i列目)
            Next
        Next

        ' The last value cell's bottom is handed back to the caller as the table's lower edge.
        ioBottom = Cell1.top + Cell1.height
    End Sub

    ''' <summary>
    ''' Draws the rating block: a gray title cell on the left and, beside it, one or two rows of
    ''' labels with a circle over the selected value. With the flag set, a bed-rest grade row sits
    ''' above the dementia row at half height; otherwise only the dementia row is drawn, using the
    ''' full height.
    ''' </summary>
    Private Sub m_Print指示書_現在の状況_日常生活自立度(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer, ByVal printWidth As Integer,
         ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal i印刷開始位置_Left As Integer, ByVal is医療または介護保険_寝たきり度と認知症の状況 As Boolean)

        ' This block counts as two lines on the current page.
        Int1ページ目書き込み行 += 2

        Dim iCell_Height As Integer = 70
        Dim Cell0 As c印刷_Cell
        Dim Cell1 As c印刷_Cell
        Dim i丸数字View_Height As Integer

        Dim i下段のみ配置 As Integer = 0
        Dim i見出しWidth As Integer = 240
        i丸数字View_Height = 26

        Cell0 = New c印刷_Cell
        pdList.Add(Cell0)
        With Cell0
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " 日常生活自立度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = i印刷開始位置_Left
            .top = Reftop
            .height = iCell_Height
            ' Title width comes from a fixed span of 630 less the heading width, start offset and
            ' a 30 gap; for example, a start of 0 gives 630 - 240 - 0 - 30 = 360.
            .width = 630 - i見出しWidth - i印刷開始位置_Left - 30
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With

        ' Two stacked rows share the 70-unit height, so each becomes 35 high; the lower row is
        ' pushed down by 35, and circles shrink from 26 to 20.
        If is医療または介護保険_寝たきり度と認知症の状況 Then
            iCell_Height /= 2
            i下段のみ配置 += iCell_Height
            i丸数字View_Height = 20

            Cell1 = Cell0.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With Cell1
                .height = iCell_Height
                .Text1 = " 寝たきり度"
                .width = i見出しWidth
                .BackColor = mBrivariaModule.mPrintBackColor_Gray
            End With

            Cell1 = Cell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With Cell1
                .width = printWidth - .left
                .BackColor = Color.Transparent
            End With

            Cell1 = Cell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With Cell1
                .NoFrame = True
                ' Labels start 30 in from the value box's left edge.
                .left += 30
                .Text1 = "　　 Ｊ１　　Ｊ２　　Ａ１　　Ａ２　　Ｂ１　　Ｂ２　　Ｃ１　　Ｃ２"
            End With

            Dim Cell2 = Cell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .WithCircle = i丸数字View_Height
                ' Circle positions are fixed offsets from 725, chosen to line up with the grade
                ' labels in the text line above. For example, "B1" gives 725 + 520 = 1245.
                .left = 725
                ' The grade is converted to narrow width and upper case first, so full-width or
                ' lower-case input such as "ｊ１" still matches "J1".
                Select Case UCase(StrConv(寝たきり度, vbNarrow))
                    Case "J1"
                        .left += 0
                    Case "J2"
                        .left += 130
                    Case "A1"
                        .left += 260
                    Case "A2"
                        .left += 390
                    Case "B1"
                        .left += 520
                    Case "B2"
                        .left += 650
                    Case "C1"
                        .left += 785
                    Case "C2"
                        .left += 915
                    ' An unknown or empty grade zeroes WithCircle, and no circle position is
                    ' chosen.
                    Case Else
                        .WithCircle = 0
                End Select
                .width = 50
            End With
        End If

        ' The dementia row is placed right of the title, moved down by i下段のみ配置, which is 0 when
        ' only this row is drawn.
        Cell0 = Cell0.CellCopy(Cell0, pdList, en.印刷セル_コピー方向.右)
        With Cell0
            .top += i下段のみ配置
            .height = iCell_Height
            .Text1 = " 認知症の状況"
            .width = i見出しWidth
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With

        Cell0 = Cell0.CellCopy(Cell0, pdList, en.印刷セル_コピー方向.右)
        With Cell0
            .width = printWidth - .left
            .BackColor = Color.Transparent
        End With

        Cell0 = Cell0.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With Cell0
            .NoFrame = True
            .Text1 = "　　 Ⅰ 　　Ⅱa　　　Ⅱb　　　Ⅲa　　　Ⅲb　　　Ⅳ　　　Ｍ　　"
            .left += 30
        End With

        Cell1 = Cell0.CellCopy(Cell0, pdList, en.印刷セル_コピー方向.同位置)
        With Cell1
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = i丸数字View_Height
            Dim s As String
            ' The flag chooses which dementia field is circled; both share the same label line.
            s = Me.精神_認知症の状況
            If is医療または介護保険_寝たきり度と認知症の状況 Then
                s = Me.認知障害の状況
            End If
            ' Unlike the bed-rest grade, s is compared exactly as stored, with no width or case
            ' conversion, and each match sets an absolute left.
            Select Case s
                Case "Ⅰ"
                    .left = 706
                Case "Ⅱa"
                    .left = 832
                Case "Ⅱb"
                    .left = 982
                Case "Ⅲa"
                    .left = 1126
                Case "Ⅲb"
                    .left = 1272
                Case "Ⅳ"
                    .left = 1410
                Case "M"
                    .left = 1542
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With
        ' The cursor moves to the bottom of the dementia row, which is the lower edge of the whole
        ' block.
        Reftop = Cell0.top + Cell0.height

    End Sub

    ''' <summary>
    ''' Frames each page's section. Every list in pdListOfList is handled, plus the current
    ''' printDataList. In each one it finds the vertical span of the cells whose left equals
    ''' m印刷_現在の状況ブロック_見出し横幅, then passes that span to m_PrintShizisyo現在の状況欄.
    ''' </summary>
    Private Sub m_Print指示書_現在の状況_左端の見出し_位置決め後印刷(ByVal pdListOfList As List(Of List(Of c印刷_Cell)), _
           ByVal printDataList As List(Of c印刷_Cell))
        '枠や横線を引く
        Dim ListOfList As New List(Of List(Of c印刷_Cell))
        Dim list As List(Of c印刷_Cell)

        Dim line印刷開始縦列 As Integer
        Dim line印刷終了縦列 As Integer

        For Each list In pdListOfList
            ListOfList.Add(list)
        Next
        ListOfList.Add(printDataList)
        For Each list In ListOfList
            ' The start is set to 10000 and the end to 0, so the first matching cell replaces
            ' both.
            line印刷開始縦列 = 10000
            line印刷終了縦列 = 0
            For Each pd As c印刷_Cell In list
                ' Only cells whose left edge equals exactly this value count toward the span.
                If pd.left = m印刷_現在の状況ブロック_見出し横幅 Then
                    If line印刷開始縦列 > pd.top Then
                        line印刷開始縦列 = pd.top
                    End If
                    If line印刷終了縦列 < pd.top + pd.height Then
                        line印刷終了縦列 = pd.top + pd.height
                    End If
                End If
            Next

            ' Pages with no matching cell keep an end of 0 and are skipped. For example, matching
            ' cells at top 300 height 70 and top 370 height 35 give start 300, end 405 and height
            ' 105.
            If 0 < line印刷終了縦列 Then
                '現在の状況の1ページ分の枠や横線を作成
                Me.m_PrintShizisyo現在の状況欄(list, line印刷終了縦列 - line印刷開始縦列, line印刷開始縦列, Me.m印刷_現在の状況ブロック_見出し横幅)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Splits the row groups into pages using the lines still free on the current page and the
    ''' per-page count for later pages, then prints each row in order. The first page continues the
    ''' current printDataList; each later page starts a new list.
    ''' </summary>
    Private Sub m_PrintShizisyoBody2(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell),
                      ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer, Optional ByVal isEnd As Boolean = False)
        Dim i As Integer
        Dim list複数行 As List(Of List(Of m印刷処理.c複数行))
        Dim ListOfList複数行 As New List(Of List(Of List(Of m印刷処理.c複数行)))

        ListOfList複数行 = m印刷処理.ChangePageList_訪問看護計画書専用(iGyoList, Me.Int書き込み可能行数(Page数), Int2ページ目以降行数, isEnd)
        i = 0
        Dim idxList As Integer
        For Each list複数行 In ListOfList複数行
            i += 1
            ' Page 1 keeps the caller's cursor, counter and list as they are.
            If i = 1 Then

            Else
                ' On a new page the cursor goes back to 200 and the line counter to 0 before any
                ' row is placed.
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1

                ' The finished list is filed in both collections before being replaced, so neither
                ' collection receives the new, empty list.
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            idxList = 0
            For Each aLine複数行 As List(Of m印刷処理.c複数行) In list複数行
                idxList += 1
                ' The counter is raised by the first entry's line count before the row prints.
                ' PrintShizisyoBody2 gets the page number i and the 1-based row index idxList.
                Int1ページ目書き込み行 += aLine複数行(0).行数
                PrintShizisyoBody2(i, printDataList, RefTop, aLine複数行, idxList, printWidth)
            Next aLine複数行
        Next list複数行
    End Sub
    ''' <summary>
    ''' Works like m_PrintShizisyoBody2, but uses the vertical page splitter and counts lines from
    ''' the lengths of each row's heading and body arrays. Rows with neither heading nor body
    ''' content are counted but not printed.
    ''' </summary>
    Private Sub m_PrintShizisyoBody3(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell),
                ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer, Optional ByVal i2gyomeleft As Integer = 0, Optional ByVal isEnd As Boolean = False)


        Dim intLastRowPrintedInLeft As Integer = Int1ページ目書き込み行

        '2ページ初っ端、左ブロックの横線
        Dim isPageChangeかもしれない As Boolean = Me.f_ChangePage_行数指定で改ページ(2, Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Page数)

        Dim ListOfList複数行 As New List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim list複数行 As List(Of m印刷処理.c複数行)

        ' Read after the page-break check above, since the writable line count depends on Page数.
        Dim i書き込み可能行数 As Integer = Me.Int書き込み可能行数(Page数)
        ListOfList複数行 = m印刷処理.ChangePageList_Vertical_訪問看護計画書専用(iGyoList, i書き込み可能行数, Int2ページ目以降行数, isEnd)
        Dim iPageの分かれ目 As Integer = 0
        Dim 見出し印刷対象か As Boolean
        For Each ListOfList複数行内 As List(Of List(Of m印刷処理.c複数行)) In ListOfList複数行
            iPageの分かれ目 += 1
            ' Page breaks follow the same steps as m_PrintShizisyoBody2: reset the cursor and
            ' counter, count the page, file the old list and start a new one.
            If iPageの分かれ目 = 1 Then

            Else
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1

                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            Dim _複数行View列目 As Integer = 0
            For Each list複数行 In ListOfList複数行内
                _複数行View列目 += 1

                見出し印刷対象か = False
                ' A heading counts only if it has something past slot 0, in keeping with the
                ' 1-based use of these arrays.
                If list複数行(0).見出し IsNot Nothing AndAlso 1 < list複数行(0).見出し.Length Then
                    '見出しあり
                    If 2 <= iPageの分かれ目 Then '2ページ目以降
                        ' On later pages this heading line is dropped, because it was already
                        ' printed, and the next heading line moves up into its place.
                        If 0 < InStr(list複数行(0).見出し(1), "精神訪問看護に関する留意事項及び指示事項") Then
                            '見出し印刷済み
                            '精神訪問看護に関する留意事項及び指示事項は1つ下
                            If 2 < list複数行(0).見出し.Length Then
                                ' For example, {x, that heading, "sub"} becomes {x, "sub"}. With
                                ' only two slots the heading is left as is.
                                list複数行(0).見出し(1) = list複数行(0).見出し(2)
                                ReDim Preserve list複数行(0).見出し(1)
                            End If
                        End If
                    End If
                    ' Heading and body each add their length minus 1 to the counter, since slot 0
                    ' holds no line.
                    Int1ページ目書き込み行 += list複数行(0).見出し.Length - 1
                    list複数行(0).見出し = list複数行(0).見出し

                    見出し印刷対象か = True
                End If
                If list複数行(0).本文 IsNot Nothing AndAlso 1 < list複数行(0).本文.Length Then
                    Int1ページ目書き込み行 += list複数行(0).本文.Length - 1
                    見出し印刷対象か = True
                End If

                ' The row prints only if its heading or body had content. _複数行View列目 gives its
                ' 1-based position on this page.
                If 見出し印刷対象か Then
                    PrintShizisyoBody3(iPageの分かれ目, printDataList, RefTop, list複数行, _複数行View列目, printWidth, i2gyomeleft)
                End If

            Next list複数行
        Next ListOfList複数行内

    End Sub

End Class
