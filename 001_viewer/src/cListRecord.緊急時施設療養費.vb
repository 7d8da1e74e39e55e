' Draws the emergency facility care block of form 4 as positioned print cells, adds every cell to
' pDataList and moves endOfTop down to the bottom of the block. The input records are sorted
' first. The record whose sequence number is "99" supplies the subtotal, unit count, day count,
' remarks and visit data. Every record with a sequence number adds three name/start-date pairs,
' and the first three pairs are printed. The layout is built by chaining CellCopy calls from a few
' saved anchor cells (R_cell, T2_cell, cc), so the order of the copies decides where each cell
' lands. Value cells for the specific treatments and the visits are only reserved here and are
' filled by PrintParts様式4_9_特定治療など_追加分 at the end.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class cListRecord
    ''' <summary>
    ''' pDataList receives every cell created here. endOfTop is read as the top of this block and
    ''' overwritten with the bottom of the 往診日数 row. A perPageNo other than 1 trims the records and
    ''' also leaves out the remark lines.
    ''' </summary>
    Private Sub Print様式4_緊急時施設療養費(ByRef pDataList As List(Of c印刷_Cell), ByVal RecordList() As cRecord, ByRef endOfTop As Integer, ByVal perPageNo As Integer)
        Dim TOP_M As Integer
        Dim height_B As Integer
        Dim height_S As Integer
        Dim LeftSP As Integer
        Dim 緊急時傷病名1() As String
        Dim c2_Cell As New c印刷_Cell
        ' TOP_M is used as the left edge of the block, not as a top offset. The upper frame is
        ' height_B plus seven height_S rows: 90 + 35 × 7 = 335.
        TOP_M = 10
        height_B = 90
        height_S = 35
        LeftSP = 70
        Dim R_cell As c印刷_Cell
        Dim T2_cell As c印刷_Cell
        ' Starts as an empty record, so the summary fields read as blank when no record carries
        ' sequence number "99".
        Dim t_緊急時施設療養情報 As New cRecord
        Dim list緊急時傷病名1 As New List(Of String())
        ' On any page but the first, the records passed in are cut or padded to three slots. The
        ' caller's array is untouched because it is passed ByVal.
        If perPageNo <> 1 Then
            ReDim Preserve RecordList(2)
        End If
        Dim list As New List(Of cRecord)(RecordList)
        ' The order comes from cRecord's own comparison, so the three printed pairs follow that
        ' order.
        list.Sort()
        For Each record In list
            ' Empty slots, such as those added by the ReDim, are handled as blank records. The
            ' reassignment only changes the loop variable, not the list.
            If record Is Nothing Then
                record = New cRecord
            End If
            ' The "99" record supplies the summary values. Because its sequence number is not
            ' empty, it also adds its own three pairs below.
            If record.緊急時施設療養情報レコード順次番号 = "99" Then
                t_緊急時施設療養情報 = record
            End If
            ' Each numbered record adds three [name, start date] pairs, so two records give six
            ' entries. Only indexes 0 to 2 are read later.
            If record.緊急時施設療養情報レコード順次番号 <> "" Then
                緊急時傷病名1 = New String(1) {}
                緊急時傷病名1(0) = record.緊急時傷病名1
                緊急時傷病名1(1) = record.緊急時治療開始年月日1
                list緊急時傷病名1.Add(緊急時傷病名1)
                緊急時傷病名1 = New String(1) {}
                緊急時傷病名1(0) = record.緊急時傷病名2
                緊急時傷病名1(1) = record.緊急時治療開始年月日2
                list緊急時傷病名1.Add(緊急時傷病名1)
                緊急時傷病名1 = New String(1) {}
                緊急時傷病名1(0) = record.緊急時傷病名3
                緊急時傷病名1(1) = record.緊急時治療開始年月日3
                list緊急時傷病名1.Add(緊急時傷病名1)
            End If
        Next record
        ' Makes sure indexes 0 to 2 exist when no record is numbered. The elements of these pairs
        ' are Nothing, which VB string comparison with "" treats as empty.
        If list緊急時傷病名1.Count = 0 Then
            For i = 1 To 3
                緊急時傷病名1 = New String(1) {}
                list緊急時傷病名1.Add(緊急時傷病名1)
            Next i
        End If
        Dim c1_Cell As New c印刷_Cell
        pDataList.Add(c1_Cell)
        ' Bold outer frame of the upper block, 50 wide at the left edge and 335 tall. R_cell keeps
        ' it as the anchor for the column to its right and for the visit row below it.
        With c1_Cell
            .top = (endOfTop + 10)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = (9)
            .FrameBold = 5
            .left = TOP_M
            .width = 50
            .height = height_B + height_S * 7
        End With
        R_cell = c1_Cell
        Dim str緊急時施設療養費() As String = {"緊", "急", "時", "施", "設", "療", "養", "費"}
        ' Vertical title with one 33-high cell per character, starting 50 below the frame top. The
        ' eight letters end at 50 + 264 = 314 of the 335 height.
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c1_Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = (.top + 50)
            .height = 33
            .Text1 = str緊急時施設療養費(0)
        End With
        For i = 1 To str緊急時施設療養費.Length - 1
            c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            c1_Cell.Text1 = str緊急時施設療養費(i)
        Next
        ' Header of the name section, 90 high, to the right of the frame. T2_cell saves it so the
        ' 再掲 row can be placed beneath it.
        c1_Cell = R_cell.CellCopy(R_cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 250
            .height = height_B
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "緊急時"
            .Text2 = "傷病名"
            .Fontsize = 6
        End With
        T2_cell = c1_Cell
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 650
        End With
        Dim str緊急時傷病名() As String = {"①", "②", "③"}
        ' Three frameless lines, each 90 / 3 = 30 high, inside the 650-wide cell, one per name
        ' pair with prefixes ① to ③.
        For i = 0 To 2
            If i = 0 Then
                c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            With c2_Cell
                .NoFrame = True
                .height = height_B / 3
                .Text1 = str緊急時傷病名(i) & "　" & list緊急時傷病名1(i)(0)
            End With
        Next
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 200
            .Text1 = "緊急時治療"
            .Text2 = "開始年月日"
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 120
        End With
        Dim str開始年月日() As String = {"①平成", "②平成", "③平成"}
        For i = 0 To 2
            If i = 0 Then
                c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            With c2_Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .height = height_B / 3
                .Text1 = str開始年月日(i)
                ' A blank date leaves the default 平成 text. Otherwise the circled number is kept
                ' and followed by the first two characters of the converted 和暦YMD string.
                If list緊急時傷病名1(i)(1) <> "" Then
                    .Text1 = VB.Mid(str開始年月日(i), 1, 1) & VB.Mid(fc.d日付関係.和暦YMD(Pinrt西暦年月日StrToData(list緊急時傷病名1(i)(1))), 1, 2)
                End If
            End With
        Next
        ' Nine 60-wide date cells, each split into three 30-high lines. Columns i 1–2 take
        ' characters 3–4 of the converted date. Columns 4–5 and 7–8 take characters 5–6 and 7–8
        ' straight from the stored date string. Columns 3, 6 and 9 are the 年/月/日 labels.
        For i = 1 To 9
            c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
            With c1_Cell
                .width = 60
                .FrameBold = 1
            End With
            For j = 0 To 2
                If j = 0 Then
                    c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
                End If
                With c2_Cell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                    .height = height_B / 3
                    Select Case i
                        Case 1
                            If list緊急時傷病名1(j)(1) <> "" Then
                                .Text1 = VB.Mid(fc.d日付関係.和暦YMD(Pinrt西暦年月日StrToData(list緊急時傷病名1(j)(1))), 3, 1)
                            End If
                        Case 2
                            If list緊急時傷病名1(j)(1) <> "" Then
                                .Text1 = VB.Mid(fc.d日付関係.和暦YMD(Pinrt西暦年月日StrToData(list緊急時傷病名1(j)(1))), 4, 1)
                            End If
                        Case 3
                            .Text1 = "年"
                        Case 4
                            ' Month and day come from fixed positions in the raw string, so they
                            ' depend on its layout and not on the era conversion.
                            .Text1 = VB.Mid(list緊急時傷病名1(j)(1), 5, 1)
                        Case 5
                            .Text1 = VB.Mid(list緊急時傷病名1(j)(1), 6, 1)
                        Case 6
                            .Text1 = "月"
                        Case 7
                            .Text1 = VB.Mid(list緊急時傷病名1(j)(1), 7, 1)
                        Case 8
                            .Text1 = VB.Mid(list緊急時傷病名1(j)(1), 8, 1)
                        Case 9
                            .Text1 = "日"
                    End Select
                End With
            Next
            ' Bold overlays group the grid. A 120-wide frame covers each digit pair starting at i
            ' 1, 4 and 7, and a 60-wide frame covers each label cell.
            Select Case i
                Case 1, 4, 7
                    With c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        .FrameBold = 5
                        .width = 120
                    End With
                Case 3, 6, 9
                    With c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        .FrameBold = 5
                        .width = 60
                    End With
            End Select
        Next
        ' The 再掲 header sits under the name header, 310 wide and one row high. T2_cell moves to it
        ' so the 特定治療 column can be placed later.
        c1_Cell = T2_cell.CellCopy(T2_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c1_Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "緊急時治療管理（再掲）"
            .height = height_S
            .width = 310
        End With
        T2_cell = c1_Cell
        Dim cellリハビリ As c印刷_Cell = Nothing
        Dim cell処置 As c印刷_Cell = Nothing
        Dim cell手術 As c印刷_Cell = Nothing
        Dim cell麻酔 As c印刷_Cell = Nothing
        Dim cell放射線治療 As c印刷_Cell = Nothing
        Dim cell合計 As c印刷_Cell = Nothing
        Dim cell往診日数 As c印刷_Cell = Nothing
        Dim cell往診医療機関名 As c印刷_Cell = Nothing
        Dim cell通院日数 As c印刷_Cell = Nothing
        Dim cell通院医療機関名 As c印刷_Cell = Nothing
        Dim str緊急時施設() As String = {"ﾘﾊﾋﾞﾘﾃｰｼｮﾝ", "処置", "手術", "麻酔", "放射線治療", "合計"}
        For i = 0 To str緊急時施設.Length - 1
            If i = 0 Then
                ' The six labels sit below the header, shifted 60 right and 250 wide, so their
                ' right edge meets the header's 310. This leaves a 60-wide strip at the left for
                ' the vertical 特定治療 cell.
                c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
                With c2_Cell
                    .left = (.left + 60)
                    c2_Cell.width = 250
                End With
            Else
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            With c2_Cell
                If i = 5 Then
                    c2_Cell.TextAlignH = en.印刷セル_テキスト印刷位置.センター
                Else : c2_Cell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                End If
                .Text1 = str緊急時施設(i)
            End With
        Next
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            ' Val turns blank or non-numeric text into 0, so a zero subtotal leaves the cell
            ' empty.
            If VB.Val(t_緊急時施設療養情報.緊急時治療管理小計) <> 0 Then
                .Text1 = VB.Val(t_緊急時施設療養情報.緊急時治療管理小計)
            End If
            .width = 140
        End With
        ' The six cells under the subtotal are kept in separate variables, one per treatment row.
        ' They stay empty here and get their values in the final call.
        For i = 1 To 6
            If i = 1 Then
                c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            Else
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            If 1 = i Then
                cellリハビリ = c2_Cell
            End If
            If 2 = i Then
                cell処置 = c2_Cell
            End If
            If 3 = i Then
                cell手術 = c2_Cell
            End If
            If 4 = i Then
                cell麻酔 = c2_Cell
            End If
            If 5 = i Then
                cell放射線治療 = c2_Cell
            End If
            If 6 = i Then
                cell合計 = c2_Cell
            End If
        Next
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .Text1 = "単位"
            .width = 90
        End With
        For i = 1 To 6
            If i = 1 Then
                c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            Else
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
            End If
            With c2_Cell
                .Text1 = "点"
            End With
        Next
        ' Frame for the right part, stretching to printWidth and spanning all seven 35-high rows
        ' (245).
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = printWidth - .left
            .height = (height_S * 7)
        End With
        ' First line over that frame holds the unit count, which stays blank when it evaluates to
        ' 0.
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c1_Cell
            If VB.Val(t_緊急時施設療養情報.緊急時治療管理単位数) <> 0 Then
                .Text1 = VB.Val(t_緊急時施設療養情報.緊急時治療管理単位数)
            End If
            .height = (height_S)
            .width = 100
        End With
        c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c2_Cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "摘要"
        End With
        ' Slot 0 is an empty placeholder, so index n holds 摘用n.
        Dim str最大20 = New String(20) {}
        With t_緊急時施設療養情報
            Dim st摘要20() As String = New String(20) {"", .摘用1, .摘用2, .摘用3, .摘用4, .摘用5, .摘用6, .摘用7, .摘用8, .摘用9, .摘用10, .摘用11, .摘用12, .摘用13, .摘用14, .摘用15, .摘用16, .摘用17, .摘用18, .摘用19, .摘用20}
            str最大20 = st摘要20
        End With
        ' Remark lines are drawn only on the first page, in two columns of ten 20-high lines. The
        ' second column starts to the right of the first line, which is held in cc.
        If perPageNo = 1 Then
            c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
            With c2_Cell
                .Fontsize = 4
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 550
                .height = 20
                .Text1 = str最大20(1)
            End With
            Dim cc As c印刷_Cell
            cc = c2_Cell
            For i = 2 To 10
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
                c2_Cell.Text1 = str最大20(i)
            Next
            c2_Cell = cc.CellCopy(cc, pDataList, en.印刷セル_コピー方向.右, 1)
            With c2_Cell
                .Text1 = str最大20(11)
            End With
            For i = 12 To 20
                c2_Cell = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.下, 1)
                c2_Cell.Text1 = str最大20(i)
            Next
        End If
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .Text1 = "単位" & "×"
            .width = 140
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            ' The management days are split into two digit cells. For 15 the cells show 1 and 5.
            ' For 7 the tens cell stays empty and the ones cell shows 7. For 0 both stay empty. A
            ' three-digit count is written whole into the ones cell.
            If VB.Val(t_緊急時施設療養情報.緊急時治療管理日数).ToString.Length = 2 Then
                .Text1 = VB.Mid(VB.Val(t_緊急時施設療養情報.緊急時治療管理日数).ToString, 1, 1)
            End If
            .width = 45
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            If VB.Val(t_緊急時施設療養情報.緊急時治療管理日数).ToString.Length = 2 Then
                .Text1 = VB.Mid(VB.Val(t_緊急時施設療養情報.緊急時治療管理日数).ToString, 2, 1)
            ElseIf VB.Val(t_緊急時施設療養情報.緊急時治療管理日数) <> 0 Then
                .Text1 = VB.Val(t_緊急時施設療養情報.緊急時治療管理日数)
            End If
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .Text1 = "日"
        End With
        ' Vertical 特定治療 cell under the 再掲 header, 60 wide and six rows (210) tall, filling the
        ' strip left free beside the six labels.
        c1_Cell = T2_cell.CellCopy(T2_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c1_Cell
            .Text1 = ""
            .width = 60
            .height = height_S * 6
        End With
        Dim str特定治療() As String = {"特", "定", "治", "療"}
        ' The copy is made from c1_Cell, so the letters start from the new 60-wide cell. Four
        ' 33-high letters starting 50 down end at 182 of 210.
        T2_cell = T2_cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With T2_cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = (.top + 50)
            .height = 33
            .Text1 = str特定治療(0)
        End With
        For i = 1 To str特定治療.Length - 1
            T2_cell = T2_cell.CellCopy(T2_cell, pDataList, en.印刷セル_コピー方向.下, 1)
            T2_cell.Text1 = str特定治療(i)
        Next
        ' The visit row is 50 high and is placed under the outer frame, so it spans the full width
        ' beneath the whole upper block.
        c1_Cell = R_cell.CellCopy(R_cell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c1_Cell
            .height = 50
            .width = 210
            .Fontsize = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "往診日数"
        End With
        ' Through the ByRef parameter, endOfTop hands the bottom of this row back to the caller as
        ' the end of the block.
        endOfTop = c1_Cell.top + c1_Cell.height
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 40
            .FrameBold = 1
        End With
        ' Two 40-wide thin boxes under one 80-wide bold frame make a two-digit field. A copy of
        ' the frame is reserved for the visit day count.
        c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c2_Cell
            .FrameBold = 5
            .width = 80
        End With
        cell往診日数 = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 40
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 210
            .Text1 = "医療"
            .Text2 = "機関名"
            .FrameBold = 5
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 450
        End With
        ' Reserved for the visit institution name.
        cell往診医療機関名 = c1_Cell
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 150
            .Text1 = "通院日数"
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 40
            .FrameBold = 1
        End With
        c2_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c2_Cell
            .FrameBold = 5
            .width = 80
        End With
        ' Same two-box field as the visit days. The frame copy is reserved for the outpatient day
        ' count.
        cell通院日数 = c2_Cell.CellCopy(c2_Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = 40
        End With
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .FrameBold = 5
            .width = 180
            .Text1 = "医療"
            .Text2 = "機関名"
        End With
        ' The last cell fills the remaining width up to printWidth and is reserved for the
        ' outpatient institution name.
        c1_Cell = c1_Cell.CellCopy(c1_Cell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1_Cell
            .width = printWidth - .left
        End With
        cell通院医療機関名 = c1_Cell
        ' Each reserved cell is passed together with the summary-record field it should show. The
        ' treatment points, total and visit data reach the page only through this call.
        PrintParts様式4_9_特定治療など_追加分(pDataList, _
                cellリハビリ, t_緊急時施設療養情報.リハビリテーション点数, _
                cell処置, t_緊急時施設療養情報.処置点数, _
                cell手術, t_緊急時施設療養情報.手術点数, _
                cell麻酔, t_緊急時施設療養情報.麻酔点数, _
                cell放射線治療, t_緊急時施設療養情報.放射線治療点数, _
                cell合計, t_緊急時施設療養情報.特定治療_合計, _
                cell往診日数, t_緊急時施設療養情報.往診日数, _
                cell往診医療機関名, t_緊急時施設療養情報.往診医療機関名, _
                cell通院日数, t_緊急時施設療養情報.通院日数, _
                cell通院医療機関名, t_緊急時施設療養情報.通院医療機関名)
    End Sub
End Class
