' Lays out a five-column table as print cells added to the caller's cell list. The input items are
' taken five at a time, and each group of five becomes one table row. On the first group a gray
' heading row is built from each item's heading text. Every group then adds white body cells, and
' their height follows the largest line count in that group. Each frame cell gets frameless text
' cells stacked over it, one per text element starting at index 1. RefTop is shared with the
' caller: it comes in as the table's top and goes out as the bottom of the last row drawn.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FcNihon
Imports TelmeVik.mBrivariaModule
Imports System.Data.SqlClient
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降
    ''' <summary>
    ''' 4枚目印刷
    ''' </summary>
    Private Sub PrintShizisyoBody4(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), _
                                  ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), _
                                  ByVal GyoKaisu As Integer, ByVal printWidth As Integer, ByVal ioBottom As Integer)
        ' Base height of one text line. Row heights are multiples of it. It drops to 10 for the
        ' whole table when the second heading element of the first item contains a carriage
        ' return.
        Dim GyoHeight As Integer = 35
        Dim colNameWidth As Integer = 250
        Dim j As Integer
        Dim pdC As c印刷_Cell, pdC2 As c印刷_Cell
        Dim sArray() As String
        Dim WorkTop As Integer = RefTop
        Dim rowHeight As Integer
        ' Stays False until the first group's headings are drawn. It is set after the fifth
        ' column's heading, so later groups skip every heading branch.
        Dim CellHead As Boolean = False
        ' Top and left of the first heading cell. The other headings use them to realign to the
        ' heading row, and each new body row uses them to return to the first column's left edge.
        Dim MidaiTop As Integer = 0
        Dim refMidaiLeft As Integer = 0
        Dim iGyosuu As Integer = 0
        Dim TureruNow As Boolean = False

        ' The cell is added to the list before it is configured. The With blocks below set its
        ' properties through the same reference, so it becomes the first heading frame. When
        ' StrList has fewer than five items the loop never runs, and only this unconfigured cell
        ' is added.
        pdC = New c印刷_Cell
        pdList.Add(pdC)
        ' Only the first item's body is checked; an empty list or a body with fewer than two
        ' elements carries no marker. When the marker matches, every row is drawn two lines
        ' high and the first column's first body line is left blank.
        If StrList.Count > 0 AndAlso StrList(0).本文.Length > 1 AndAlso StrList(0).本文(1) = "dummy" Then
            TureruNow = True
        End If
        ' Steps in groups of five, so items left over after the last full group are not printed.
        ' For example, with 12 items the loop runs for i = 0 and i = 5, and items 10 and 11 are
        ' dropped.
        For i As Integer = 0 To StrList.Count - 5 Step 5
            '見出し行
            If CellHead = False Then  '開始行で一度だけ印刷
                sArray = StrList(i).見出し
                ' Makes sure index 1 exists, because text is read from index 1 onward and index 0
                ' is never printed. An empty or one-element array leaves the heading without text.
                If sArray.Length <= 1 Then ReDim Preserve sArray(1)
                ' Only this first heading is checked, yet the shorter line height then applies to
                ' all headings and every body row.
                If InStr(sArray(1), vbCr) > 0 Then
                    GyoHeight = 10
                End If

                With pdC
                    .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                    .Text1 = ""
                    .NoFrame = False : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top = RefTop
                    .left = colNameWidth
                    .height = GyoHeight
                    .width = 400
                    .BackColor = mPrintBackColor_Gray
                End With
                ' Saved before the copies below move pdC away from the heading row.
                MidaiTop = pdC.top
                refMidaiLeft = pdC.left
                ' The frameless text cell is copied onto the same spot as the gray frame. It is
                ' then shifted 5 down and 1 right so the text sits inside the border.
                pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdC2
                    .Fontsize = 9 : .FontBold = False : .NoFrame = True
                    .Text1 = sArray(1)
                    .top += 5 : .left += 1
                    .height = GyoHeight
                End With
                ' Each further heading element goes in its own cell, copied below the previous
                ' text cell.
                For j = 2 To sArray.Length - 1
                    pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                    pdC2.Text1 = sArray(j)
                Next
                ' Copying the heading frame downward gives the first body cell. RefTop takes its
                ' top, so every body column in this row lines up with it.
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.下, 1)
                RefTop = pdC.top
            Else
                ' Later rows start from a copy of the previous row's last cell. Its left, width
                ' and top are reset below, so the copy only carries over its other settings.
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.下, 1)
            End If

            sArray = StrList(i).本文
            If sArray.Length <= 1 Then ReDim Preserve sArray(1)


            Dim maxGyo As Integer = 0
            ' The row must be tall enough for whichever of the five items has the most lines.
            ' Example: line counts 1, 3, 2, 1, 1 with GyoHeight 35 give maxGyo 3 and a row height
            ' of 105.
            maxGyo = Math.Max(StrList(i).行数, StrList(i + 1).行数)
            maxGyo = Math.Max(maxGyo, StrList(i + 2).行数)
            maxGyo = Math.Max(maxGyo, StrList(i + 3).行数)
            maxGyo = Math.Max(maxGyo, StrList(i + 4).行数)

            rowHeight = (maxGyo * GyoHeight)
            ' Rows are forced to two lines when the marker is set. They are also forced when the
            ' table is a single group whose longest item has one line, so five one-line items give
            ' 70 instead of 35.
            If TureruNow OrElse (StrList.Count = 5 AndAlso maxGyo = 1) Then
                rowHeight = (GyoHeight * 2)
            End If
            ''要望2277
            With pdC
                .NoFrame = False : .height = rowHeight : .width = 400
                ' Resets the cell to the first column's left edge, because in later rows it was
                ' copied from the previous row's last column.
                .left = refMidaiLeft
                .BackColor = Color.White
                .top = RefTop
            End With
            pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdC2
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                If TureruNow Then
                    .Text1 = " "
                Else
                    .Text1 = sArray(1)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                ' Each text cell is one line high, whatever rowHeight is. The loop below stacks
                ' the further lines of a multi-line body.
                .height = GyoHeight
            End With
            For j = 2 To sArray.Length - 1
                pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                pdC2.Text1 = sArray(j)
            Next

            '見出し行
            If CellHead = False Then  '開始行で一度だけ印刷
                sArray = StrList(i + 1).見出し
                If sArray.Length <= 1 Then ReDim Preserve sArray(1)

                ' The next heading is copied to the right of the first column's body cell. Its top
                ' is then pulled back up to the heading row.
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
                With pdC
                    .NoFrame = False
                    .top = MidaiTop
                    .width = 200 : .height = GyoHeight
                    .BackColor = mPrintBackColor_Gray
                End With
                pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdC2
                    .Fontsize = 9 : .FontBold = False : .NoFrame = True
                    .Text1 = sArray(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top += 5 : .left += 2

                    .height = GyoHeight
                    .BackColor = Color.Transparent
                End With
                For j = 2 To sArray.Length - 1
                    pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                    pdC2.Text1 = sArray(j)
                Next
                ' Moving down from the heading only gives a starting cell. The body block below
                ' sets its top to RefTop anyway.
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.下, 1)
            Else
                ' In later rows each column is copied straight to the right of the previous
                ' column's body cell.
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            sArray = StrList(i + 1).本文
            If sArray.Length <= 1 Then ReDim Preserve sArray(1)
            With pdC
                ' Uses the same top and height as the first column, so the five body frames line
                ' up as one row.
                .NoFrame = False : .top = RefTop : .width = 200
                .height = rowHeight
                .BackColor = Color.White
            End With
            pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdC2
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = sArray(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .height = GyoHeight
            End With
            For j = 2 To sArray.Length - 1
                pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                pdC2.Text1 = sArray(j)
            Next

            '見出し行
            If CellHead = False Then  '開始行で一度だけ印刷
                sArray = StrList(i + 2).見出し
                If sArray.Length <= 1 Then ReDim Preserve sArray(1)

                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
                With pdC
                    .NoFrame = False : .width = 200
                    .top = MidaiTop
                    .height = GyoHeight
                    .BackColor = mPrintBackColor_Gray
                End With
                pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdC2
                    .Fontsize = 9 : .FontBold = False : .NoFrame = True
                    .Text1 = sArray(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top += 5

                    .height = GyoHeight
                    .BackColor = Color.Transparent
                End With
                For j = 2 To sArray.Length - 1
                    pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                    pdC2.Text1 = sArray(j)
                Next
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.下, 1)
            Else
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            sArray = StrList(i + 2).本文
            If sArray.Length <= 1 Then ReDim Preserve sArray(1)
            With pdC
                .NoFrame = False : .height = rowHeight : .top = RefTop : .width = 200
                .BackColor = Color.White
            End With
            pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdC2
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = sArray(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .height = GyoHeight
            End With
            For j = 2 To sArray.Length - 1
                pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                pdC2.Text1 = sArray(j)
            Next

            '見出し行
            If CellHead = False Then  '開始行で一度だけ印刷
                sArray = StrList(i + 3).見出し
                If sArray.Length <= 1 Then ReDim Preserve sArray(1)

                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
                With pdC
                    ' The first four columns have fixed widths of 400, 200, 200 and 300. Only the
                    ' fifth column adapts to the page.
                    .NoFrame = False : .width = 300
                    .top = MidaiTop
                    .height = GyoHeight
                    .BackColor = mPrintBackColor_Gray
                End With
                pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdC2
                    .Fontsize = 9 : .FontBold = False : .NoFrame = True
                    .Text1 = sArray(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top += 5

                    .height = GyoHeight
                    .BackColor = Color.Transparent
                End With
                For j = 2 To sArray.Length - 1
                    pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                    pdC2.Text1 = sArray(j)
                Next
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.下, 1)
            Else
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            sArray = StrList(i + 3).本文
            If sArray.Length <= 1 Then ReDim Preserve sArray(1)
            With pdC
                .NoFrame = False : .height = rowHeight : .top = RefTop : .width = 300
                .BackColor = Color.White
            End With
            pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdC2
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = sArray(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .height = GyoHeight
            End With
            For j = 2 To sArray.Length - 1
                pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                pdC2.Text1 = sArray(j)
            Next

            '見出し行
            If CellHead = False Then  '開始行で一度だけ印刷
                sArray = StrList(i + 4).見出し
                If sArray.Length <= 1 Then ReDim Preserve sArray(1)

                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
                With pdC
                    ' The last column's width is whatever is left between its left edge and
                    ' printWidth, so the heading row reaches the full print width.
                    .NoFrame = False : .width = printWidth - .left : .top = MidaiTop : .height = GyoHeight
                    .BackColor = mPrintBackColor_Gray
                End With
                pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdC2
                    .Fontsize = 9 : .FontBold = False : .NoFrame = True
                    .Text1 = sArray(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .top += 5
                    .height = GyoHeight
                    .BackColor = Color.Transparent
                End With
                For j = 2 To sArray.Length - 1
                    pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                    pdC2.Text1 = sArray(j)
                Next
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.下, 1)
                ' Set only after all five headings exist. This way the whole first group uses the
                ' heading branches and every later group uses the Else branches.
                CellHead = True
            Else
                pdC = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            sArray = StrList(i + 4).本文
            If sArray.Length <= 1 Then ReDim Preserve sArray(1)
            With pdC
                .NoFrame = False : .height = rowHeight : .top = RefTop
                ' Body cells in the last column are stretched to printWidth in the same way as its
                ' heading.
                .width = printWidth - .left
                .BackColor = Color.White
            End With
            ' RefTop moves to the bottom of this row before the text cells are copied. The next
            ' group then starts directly below, and the caller receives the table's final bottom.
            RefTop = pdC.top + pdC.height
            pdC2 = pdC.CellCopy(pdC, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdC2
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = sArray(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .height = GyoHeight
            End With
            For j = 2 To sArray.Length - 1
                pdC2 = pdC2.CellCopy(pdC2, pdList, en.印刷セル_コピー方向.下, 1)
                pdC2.Text1 = sArray(j)
            Next
        Next

    End Sub


End Class
