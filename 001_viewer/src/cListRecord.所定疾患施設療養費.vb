' Turns a set of cRecord rows into positioned c印刷_Cell objects for the 所定疾患施設療養費 section of form
' 9. The main routine gathers disease-name and start-date pairs from the records and takes its
' totals from the record whose sequence number is "99". It then draws a framed block: two
' three-row disease tables, drawn by the table helper, above a 特定治療 points grid with remarks, and
' below the block a row for house-call and outpatient days. Every cell goes into the shared
' pDataList, and endOfTop is moved forward through ByRef. The cells meant for values are created
' first and only filled afterwards by the points helper, so the layout must be built before that
' call.
Partial Public Class cListRecord
    ''' <summary>
    ''' endOfTop comes in as the top of the free space and goes out as the bottom of the last row
    ''' drawn. perPageNo decides whether the record list is cut to three entries and whether the
    ''' twenty remark lines are printed at all.
    ''' </summary>
    Private Sub Print様式9_所定疾患施設療養費(ByRef pDataList As List(Of c印刷_Cell), ByVal RecordList() As cRecord, ByRef endOfTop As Integer, ByVal perPageNo As Integer)
        Dim topMargine As Integer = 10
        ' Each of the two disease tables is 120 high, and they are stacked, so together they take
        ' 240. Each grid row below them is 35 high, and six rows give 210. The whole frame is
        ' therefore 240 + 210 = 450.
        Dim Int傷病名hgt As Integer = 120
        Dim InistrscHgt As Integer = 35
        Dim Int単位幅 As Integer = 70
        Dim tmpCell As c印刷_Cell
        Dim tmpCellHead As New c印刷_Cell
        Dim pCell縦書き As c印刷_Cell
        Dim RecInfo As New cRecord

        Dim CellLeftOfTekiyou As Integer
        Dim srcTotal() As String
        Const 表項目 As Integer = 10
        Const 表項目_printMax As Integer = 20


        ' Each entry is a two-element array holding the name in index 0 and the start-date string
        ' in index 1.
        Dim 緊急時傷病名情報 As New List(Of String())
        Dim 所定疾患傷病名情報 As New List(Of String())
        If perPageNo <> 1 Then
            ' RecordList is ByVal, so only this copy is cut or padded to three slots; the records
            ' passed in are kept, and the loop below turns each empty slot into a new cRecord.
            ReDim Preserve RecordList(2) '3つに制限
        End If

        ' Sorting a copy leaves RecordList in its original order. The sort order decides which
        ' record's entries land in list positions 0–2, the only positions the table helper prints.
        Dim lst = New List(Of cRecord)(RecordList)
        lst.Sort()
        For Each cRec As cRecord In lst

            ' The replacement is local to the loop. A Nothing slot becomes an empty record, which
            ' then fails both of the tests below.
            If cRec Is Nothing Then cRec = New cRecord
            ' RecInfo supplies every total, remark and day count below. With no "99" record it
            ' stays the empty New cRecord, and if several records have "99" the last one in sort
            ' order is used.
            If cRec.緊急時施設療養情報レコード順次番号 = "99" Then
                RecInfo = cRec
            End If


            ' Each record with a non-empty sequence number appends three pairs to each list. This
            ' includes the "99" record. Because the helper reads only indices 0–2, the first such
            ' record in sort order is what gets printed.
            If cRec.緊急時施設療養情報レコード順次番号 <> "" Then
                Dim str() As String
                str = New String() {cRec.緊急時傷病名1, cRec.緊急時治療開始年月日1}
                緊急時傷病名情報.Add(str)
                str = New String() {cRec.緊急時傷病名2, cRec.緊急時治療開始年月日2}
                緊急時傷病名情報.Add(str)
                str = New String() {cRec.緊急時傷病名3, cRec.緊急時治療開始年月日3}
                緊急時傷病名情報.Add(str)

                str = New String() {cRec.所定疾患施設療養費傷病名1, cRec.所定疾患施設療養費開始年月日1}
                所定疾患傷病名情報.Add(str)
                str = New String() {cRec.所定疾患施設療養費傷病名2, cRec.所定疾患施設療養費開始年月日2}
                所定疾患傷病名情報.Add(str)
                str = New String() {cRec.所定疾患施設療養費傷病名3, cRec.所定疾患施設療養費開始年月日3}
                所定疾患傷病名情報.Add(str)
            End If
        Next

        ' With no qualifying record, the list is padded to three String(1) arrays whose elements
        ' are Nothing. VB string comparison treats Nothing as "", so the helper prints these rows
        ' as blank names and 平成 placeholder dates, and it never indexes past the list.
        If 緊急時傷病名情報.Count = 0 Then
            For ii = 1 To 3
                Dim str(1) As String
                緊急時傷病名情報.Add(str)
            Next
        End If
        If 所定疾患傷病名情報.Count = 0 Then
            For ii = 1 To 3
                Dim str(1) As String
                所定疾患傷病名情報.Add(str)
            Next
        End If
        '----------------------------------------------------------------------


        '緊急時施設療養
        tmpCell = New c印刷_Cell
        pDataList.Add(tmpCell)
        ' This 50-wide cell is the left label column of the whole block, with a height of 120*2 +
        ' 35*6 = 450.
        With tmpCell
            .top = endOfTop + 10
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FrameBold = 5
            .left = topMargine
            .width = 50
            .height = Int傷病名hgt * 2 + InistrscHgt * 6
        End With
        'all
        With tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
            .width = m共通情報.printWidth - .left
        End With
        ' This is the bottom of the 450-high block. The 往診 row drawn later starts here.
        endOfTop = tmpCell.top + tmpCell.height
        Dim st = "所定疾患施設療養費"
        'singleline
        pCell縦書き = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCell縦書き
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = .top + 50
            .height = 33
            .Text1 = Mid(st, 1, 1)
        End With
        ' With a 9-character title this runs 9 times. On the last pass Mid goes past the end and
        ' returns "", so the stack ends with one blank cell.
        For ii = 1 To st.Length
            pCell縦書き = pCell縦書き.CellCopy(pCell縦書き, pDataList, en.印刷セル_コピー方向.下, 1)
            pCell縦書き.Text1 = Mid(st, ii + 1, 1)
        Next
        ' The 所定疾患 table starts at the block top and the 緊急時 table starts 120 lower. Both start
        ' just right of the 50-wide label column, at left 10 + 50.
        PrintParts様式4_9_所定疾患施設療養費_傷病名_開始日_単位数(pDataList, tmpCell.top, tmpCell.left + tmpCell.width, Int傷病名hgt, 所定疾患傷病名情報, "所定疾患", "施設療養費", "所定疾患施設", "療養費開始年月日", RecInfo.所定疾患施設療養費小計, RecInfo.所定疾患施設療養費単位数, RecInfo.所定疾患施設療養費日数)
        PrintParts様式4_9_所定疾患施設療養費_傷病名_開始日_単位数(pDataList, tmpCell.top + Int傷病名hgt, tmpCell.left + tmpCell.width, Int傷病名hgt, 緊急時傷病名情報, "緊急時", "治療管理", "緊急時治療", "開始年月日", RecInfo.緊急時治療管理小計, RecInfo.緊急時治療管理単位数, RecInfo.緊急時治療管理日数)
        ' The 特定治療 label cell begins below both tables (top + 240) and fills the remaining 210 of
        ' the block.
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .top = .top + 240
            .height = InistrscHgt * 6
        End With

        '----------------------------------------------------------------------
        '特定診療
        '----------------------------------------------------------------------
        st = "特定治療"
        'singleline
        pCell縦書き = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCell縦書き
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = .top + 50
            .height = 33
            .Text1 = Mid(st, 1, 1)
        End With
        ' Unlike the first title, this stops at Length-1, so "特定治療" produces exactly four cells.
        For i As Integer = 1 To st.Length - 1
            pCell縦書き = pCell縦書き.CellCopy(pCell縦書き, pDataList, en.印刷セル_コピー方向.下, 1)
            pCell縦書き.Text1 = Mid(st, i + 1, 1)
        Next
        CellLeftOfTekiyou = 0


        '----------------------------------------------------------------------
        '見出し
        '----------------------------------------------------------------------
        srcTotal = New String() {"ﾘﾊﾋﾞﾘﾃｰｼｮﾝ", "処置", "手術", "麻酔", "放射線治療", "合計"}

        ' These references are filled in while the grid is built and then handed to
        ' PrintParts様式4_9_特定治療など_追加分. Any cell left as Nothing here would break that call.
        Dim pCell_リハビリテーション As c印刷_Cell = Nothing
        Dim pCell_処置 As c印刷_Cell = Nothing
        Dim pCell_手術 As c印刷_Cell = Nothing
        Dim pCell_麻酔 As c印刷_Cell = Nothing
        Dim pCell_放射線治療 As c印刷_Cell = Nothing
        Dim pCell_合計 As c印刷_Cell = Nothing
        Dim pCell往診日数 As c印刷_Cell = Nothing
        Dim pCell往診医療機関 As c印刷_Cell = Nothing
        Dim pCell通院日数 As c印刷_Cell = Nothing
        Dim pCell通院医療機関 As c印刷_Cell = Nothing

        ' Six header rows of 35 each fill the 210-high lower area exactly. Each row adds a
        ' 250-wide caption, a 100-wide value cell and a 60-wide 点 cell.
        For i As Integer = 0 To srcTotal.Length - 1

            If i = 0 Then
                tmpCellHead = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)  '見出
                '見出し
                With tmpCellHead
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                    .width = 250
                    .height = InistrscHgt
                End With
            Else
                tmpCellHead = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.下, 1) '見出
            End If


            With tmpCellHead
                ' Only the last caption, 合計, is centred. The treatment names stay left-aligned.
                If i = srcTotal.Length - 1 Then
                    tmpCellHead.TextAlignH = en.印刷セル_テキスト印刷位置.センター
                Else
                    tmpCellHead.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                End If
                .Text1 = srcTotal(i)
            End With

            Dim pCell見出し = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.右, 1)
            With pCell見出し
                .width = 100

                ' The value cell for index i is kept in the matching pCell_ variable so its amount
                ' can be filled in later.
                If 0 = i Then
                    pCell_リハビリテーション = pCell見出し
                End If
                If 1 = i Then
                    pCell_処置 = pCell見出し
                End If
                If 2 = i Then
                    pCell_手術 = pCell見出し
                End If
                If 3 = i Then
                    pCell_麻酔 = pCell見出し
                End If
                If 4 = i Then
                    pCell_放射線治療 = pCell見出し
                End If
                If 5 = i Then
                    pCell_合計 = pCell見出し
                End If
            End With

            Dim pCell単位 = pCell見出し.CellCopy(pCell見出し, pDataList, en.印刷セル_コピー方向.右, 1)
            With pCell単位
                .width = 60
                .Text1 = "点"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With
            ' The remark title is placed at the right edge of the first row's 点 cell, so the
            ' remarks sit to the right of the points grid.
            If i = 0 Then
                CellLeftOfTekiyou = pCell単位.left + pCell単位.width
            End If
        Next
        ' This frameless cell spans from the label column's right to the page edge over the
        ' 210-high area. It serves as the anchor for the remark title and for the row below.
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)  '見出
        With tmpCell
            .width = (m共通情報.printWidth - CType(.left, Integer))
            .height = InistrscHgt * 6
            .NoFrame = True
        End With
        '----------------------------------------------------------------------
        '左列タイトル　摘要
        '----------------------------------------------------------------------
        tmpCellHead = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCellHead
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "摘要"
            .height = 40
            .width = 120
            ' Only the left edge is moved. The top stays that of the anchor, which is the first
            ' header row.
            .left = CellLeftOfTekiyou

        End With


        '-------------------------------------------------------------------------

        Dim str摘要配列(表項目_printMax) As String
        With RecInfo
            ' Index 0 is left blank so that the array index equals the remark number. Index 1
            ' holds 摘用1, and so on up to 20.
            Dim Str() As String = New String(表項目_printMax) {}
            Debug.Print(.摘用1)
            Str(0) = "" '1条目がないので
            Str(1) = .摘用1
            Str(2) = .摘用2
            Str(3) = .摘用3
            Str(4) = .摘用4
            Str(5) = .摘用5
            Str(6) = .摘用6
            Str(7) = .摘用7
            Str(8) = .摘用8
            Str(9) = .摘用9
            Str(10) = .摘用10
            Str(11) = .摘用11
            Str(12) = .摘用12
            Str(13) = .摘用13
            Str(14) = .摘用14
            Str(15) = .摘用15
            Str(16) = .摘用16
            Str(17) = .摘用17
            Str(18) = .摘用18
            Str(19) = .摘用19
            Str(20) = .摘用20

            str摘要配列 = Str
        End With


        If perPageNo = 1 Then
            tmpCellHead = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.右, 1)
            With tmpCellHead
                .Fontsize = 4
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 550
                .height = 20
                .Text1 = str摘要配列(1)
            End With
            Dim pCell摘要1列目 As c印刷_Cell = tmpCellHead
            For i As Integer = 2 To 表項目
                tmpCellHead = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.下, 1)
                tmpCellHead.Text1 = str摘要配列(i)
            Next
            ' The second column starts to the right of the first column's top line, which is kept
            ' in pCell摘要1列目, and then runs down through remarks 11–20.
            tmpCellHead = pCell摘要1列目.CellCopy(pCell摘要1列目, pDataList, en.印刷セル_コピー方向.右, 1)
            With tmpCellHead
                .Text1 = str摘要配列(表項目 + 1)
            End With
            For i As Integer = 表項目 + 2 To 表項目_printMax
                tmpCellHead = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.下, 1)
                tmpCellHead.Text1 = str摘要配列(i)
            Next
        End If

        ' A copy downward of the 210-high anchor puts this row directly under the block. Its left
        ' edge is reset to the page margin.
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With tmpCell
            .NoFrame = False
            .left = topMargine
            .height = 50
            .width = 210
            .Fontsize = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "往診日数"
        End With
        ' This is the value endOfTop returns: the bottom of the 50-high day and institution row.
        endOfTop = tmpCell.top + tmpCell.height

        ' Two 40-wide thin-framed cells each hold one digit of the visit days.
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 40
            .FrameBold = 1
        End With

        ' A bold 80-wide frame at the same position surrounds both digit cells. The copy of it
        ' stored in pCell往診日数 is the cell later handed to s_print一桁づつの数値.
        tmpCellHead = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCellHead
            .FrameBold = 5
            .width = 80
        End With
        pCell往診日数 = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.同位置, 1)
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 40

        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 160
            .Text1 = "医療"
            .Text2 = "機関名"
            .FrameBold = 5

        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 470
        End With
        ' The 470-wide cell after the 医療機関名 caption will receive the house-call institution name.
        pCell往診医療機関 = tmpCell

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 180
            .Text1 = "通院日数"
        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 40
            .FrameBold = 1
        End With

        ' As with the house-call days, a bold 80-wide overlay spans the two 40-wide digit cells,
        ' and its copy becomes the anchor for the outpatient days.
        tmpCellHead = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCellHead
            .FrameBold = 5
            .width = 80
        End With
        pCell通院日数 = tmpCellHead.CellCopy(tmpCellHead, pDataList, en.印刷セル_コピー方向.同位置, 1)
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 40

        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .FrameBold = 5
            .width = 180
            .Text1 = "医療"
            .Text2 = "機関名"

        End With

        ' The last cell runs to the print width and receives the outpatient institution name.
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = m共通情報.printWidth - .left
        End With
        pCell通院医療機関 = tmpCell

        ' The values are written only now, after every target cell exists. All of them come from
        ' RecInfo, the "99" record or an empty record.
        PrintParts様式4_9_特定治療など_追加分(pDataList, pCell_リハビリテーション, RecInfo.リハビリテーション点数, pCell_処置, RecInfo.処置点数, pCell_手術, RecInfo.手術点数, pCell_麻酔, RecInfo.麻酔点数, pCell_放射線治療, RecInfo.放射線治療点数, pCell_合計, RecInfo.特定治療_合計, pCell往診日数, RecInfo.往診日数, pCell往診医療機関, RecInfo.往診医療機関名, pCell通院日数, RecInfo.通院日数, pCell通院医療機関, RecInfo.通院医療機関名)
        '----------------------------------------------------------------------

    End Sub
    ''' <summary>
    ''' Writes amounts into cells already laid out. Each points value is right-aligned, and the day
    ''' counts and institution names are placed in their cells.
    ''' </summary>
    Private Sub PrintParts様式4_9_特定治療など_追加分(pdList As List(Of c印刷_Cell), pCell特定治療_リハビリテーション As c印刷_Cell, value特定治療_リハビリテーション As String, pCell特定治療_処置 As c印刷_Cell, value特定治療_処置 As String, pCell特定治療_手術 As c印刷_Cell, value特定治療_手術 As String, pCell特定治療_麻酔 As c印刷_Cell, value特定治療_麻酔 As String, pCell特定治療_放射線治療 As c印刷_Cell, value特定治療_放射線治療 As String, pCell特定治療_合計 As c印刷_Cell, value特定治療_合計 As String, pCell往診日数 As c印刷_Cell, value往診日数 As String, pCell往診医療機関 As c印刷_Cell, value往診医療機関 As String, pCell通院日数 As c印刷_Cell, value通院日数 As String, pCell通院医療機関 As c印刷_Cell, value通院医療機関 As String)
        Dim 特定治療項目 = New c特定治療など() {New c特定治療など(pCell特定治療_リハビリテーション, value特定治療_リハビリテーション), New c特定治療など(pCell特定治療_処置, value特定治療_処置), New c特定治療など(pCell特定治療_手術, value特定治療_手術), New c特定治療など(pCell特定治療_麻酔, value特定治療_麻酔), New c特定治療など(pCell特定治療_放射線治療, value特定治療_放射線治療), New c特定治療など(pCell特定治療_合計, value特定治療_合計)}
        For Each zzz As c特定治療など In 特定治療項目
            With zzz.pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' Val reads the leading number, so empty, zero or non-numeric text leaves the cell
                ' blank. For example, "12345" prints as "12,345 ", and the trailing space keeps
                ' the number off the frame.
                If 0 < CInt(Val(zzz.text)) Then
                    .Text1 = Format(CInt(Val(zzz.text)), "##,##0") & " "
                End If
            End With
        Next
        ' The visit-day count is passed as an integer together with 2 and the 80-wide overlay
        ' cell, which spans the two digit boxes.
        s_print一桁づつの数値(pdList, CInt(Val(value往診日数)), 2, pCell往診日数, False)
        With pCell往診医療機関
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = value往診医療機関
        End With

        s_print一桁づつの数値(pdList, CInt(Val(value通院日数)), 2, pCell通院日数, False)
        With pCell通院医療機関
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = value通院医療機関
        End With
    End Sub


    ''' <summary>
    ''' Draws one 120-high disease table. The top 90 holds a title, three numbered name rows,
    ''' start-date label cells and era/year/month/day digit cells. The bottom 30 holds the 単位（再掲）
    ''' row with subtotal, units and day count. Str病名List must hold at least three entries.
    ''' </summary>
    Private Sub PrintParts様式4_9_所定疾患施設療養費_傷病名_開始日_単位数(ByRef pDataList As List(Of c印刷_Cell), ByVal argTop As Integer, ByVal argLeft As Integer, ByVal Int傷病名hgt As Integer, ByVal Str病名List As List(Of String()), ByVal arg費用名_1行目 As String, ByVal arg費用名_2行目 As String, ByVal arg開始年月日名_1行目 As String, ByVal arg開始年月日名_2行目 As String, ByVal arg小計 As String, ByVal arg単位 As String, ByVal arg日数 As String)


        '------------------------------------------------------------------
        Dim pRowA As New c印刷_Cell
        Dim pRowB As New c印刷_Cell
        Dim tmpCell As c印刷_Cell
        Dim tmpCellHead As c印刷_Cell
        tmpCell = New c印刷_Cell
        pDataList.Add(tmpCell)
        With tmpCell
            .FrameBold = 5
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .top = argTop
            .left = argLeft
            ' The title cell spans the full 120 height of the table. Because Fontsize is set again
            ' at the end of this block, 6 is the size used, not 9.
            .width = 125
            .height = 120
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = arg費用名_1行目
            .Text2 = arg費用名_2行目
            .Fontsize = 6
        End With
        '傷病名
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .height = 90
            .width = 125
            .Text1 = "傷病名"
        End With
        ' This cell under the 90-high 傷病名 caption is kept aside and later becomes the start of the
        ' 30-high units row.
        pRowB = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.下, 1)

        '傷病名
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 650
        End With

        Dim 丸数字() As String = New String() {"①", "②", "③"}

        ' Three frameless 30-high rows, totalling 90, divide the 650-wide name area. Each row is
        ' prefixed with a circled number and a full-width space.
        For ii As Integer = 0 To 2
            If ii = 0 Then
                pRowA = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                pRowA = pRowA.CellCopy(pRowA, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            With pRowA
                .NoFrame = True
                .height = 30
                .Text1 = 丸数字(ii) & "　" & Str病名List(ii)(0)
            End With
        Next

        '開始日
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 200
            .Text1 = arg開始年月日名_1行目
            .Text2 = arg開始年月日名_2行目
        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = 120
        End With

        Dim 平成 As String() = New String() {"①平成", "②平成", "③平成"}
        For ii As Integer = 0 To 2
            If ii = 0 Then
                pRowA = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                pRowA = pRowA.CellCopy(pRowA, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            With pRowA
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .height = 30
                ' A Nothing date also counts as empty here. An empty date shows only the circled
                ' number with the 平成 label. Otherwise the row shows the first two characters of
                ' the 和暦YMD text.
                If Str病名List(ii)(1) <> "" Then
                    .Text1 = 丸数字(ii) & Mid(fc.d日付関係.和暦YMD(m共通情報.Pinrt西暦年月日StrToData(Str病名List(ii)(1))), 1, 2)
                Else
                    .Text1 = 平成(ii)
                End If
            End With
        Next


        ' Nine 60-wide cells, 540 in all, hold a two-digit year, 年, a two-digit month, 月, a
        ' two-digit day and 日 for each of the three rows.
        For I = 1 To 9
            tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With tmpCell
                .width = 60
                .FrameBold = 1
            End With

            For ii As Integer = 0 To 2
                If ii = 0 Then
                    pRowA = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    pRowA = pRowA.CellCopy(pRowA, pDataList, en.印刷セル_コピー方向.下, 1)
                End If
                With pRowA
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                    .height = 30
                    Select Case I
                        Case 1
                            ' The year digits are characters 3 and 4 of the 和暦YMD text, which
                            ' follow the two characters used for the era cell.
                            If Str病名List(ii)(1) <> "" Then .Text1 = Mid(fc.d日付関係.和暦YMD(m共通情報.Pinrt西暦年月日StrToData(Str病名List(ii)(1))), 3, 1)
                        Case 2
                            If Str病名List(ii)(1) <> "" Then .Text1 = Mid(fc.d日付関係.和暦YMD(m共通情報.Pinrt西暦年月日StrToData(Str病名List(ii)(1))), 4, 1)
                        Case 3
                            .Text1 = "年"
                        Case 4
                            ' The month and day come straight from the raw date string at
                            ' positions 5–6 and 7–8, as in a yyyyMMdd value. An empty or short
                            ' string makes Mid return "".
                            .Text1 = Mid(Str病名List(ii)(1), 5, 1)
                        Case 5
                            .Text1 = Mid(Str病名List(ii)(1), 6, 1)
                        Case 6
                            .Text1 = "月"

                        Case 7
                            .Text1 = Mid(Str病名List(ii)(1), 7, 1)
                        Case 8
                            .Text1 = Mid(Str病名List(ii)(1), 8, 1)
                        Case 9
                            .Text1 = "日"
                    End Select
                End With
            Next


            ' Bold overlays group the cells: 120 wide over each digit pair (columns 1, 4 and 7)
            ' and 60 wide over each 年/月/日 label.
            Select Case I
                Case 1, 4, 7
                    Dim pCell結果treatment = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    With pCell結果treatment
                        .FrameBold = 5
                        .width = 120
                    End With

                Case 3, 6, 9
                    Dim pCell結果treatment = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    With pCell結果treatment
                        .FrameBold = 5
                        .width = 60
                    End With
            End Select
        Next

        '単位（再掲）
        tmpCell = pRowB
        With tmpCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "単位（再掲）"
            .height = 30
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            ' The subtotal and unit values are printed only when Val gives a non-zero number, so
            ' "0" or an empty string leaves the cell blank.
            If Val(arg小計) <> 0 Then
                .Text1 = Val(arg小計)
            End If
            .width = 150
        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .Text1 = "単位"
            .width = 60
        End With

        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            If Val(arg単位) <> 0 Then
                .Text1 = Val(arg単位)
            End If
            .width = 200
        End With


        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .Text1 = "単位×"
            .width = 140
        End With

        '------------------------------------------------------------------
        '日数
        '------------------------------------------------------------------
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .FrameBold = 1
            ' The day count fills two 45-wide boxes. For "15", the first box gets "1" and the
            ' second gets "5". For "7", only the second box gets "7". For "0" or an empty value,
            ' both stay blank.
            If Val(arg日数).ToString.Length = 2 Then
                .Text1 = Mid(Val(arg日数).ToString, 1, 1)
            End If
            .width = 45
        End With

        ' A bold 90-wide frame surrounds the two day-count boxes.
        tmpCellHead = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCellHead
            .FrameBold = 5
            .width = 90
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            ' Any other non-zero count, including a single digit, goes whole into the second box.
            If Val(arg日数).ToString.Length = 2 Then
                .Text1 = Mid(Val(arg日数).ToString, 2, 1)
            ElseIf Val(arg日数) <> 0 Then
                .Text1 = Val(arg日数)
            End If
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .FrameBold = 5
            .Text1 = "日"
        End With

    End Sub


End Class
