' Lays out, as a list of print cells, the part of a printed form that shows who drew up the care
' plan, the support provider's number and name, the admission and discharge dates and the count of
' actual short-stay days. One routine builds the cells from the record yd and the summary record
' ydSyukei. It places most cells relative to an earlier cell through CellCopy and keeps anchor
' cells (左上セル, CellS) so that each new row can start under the previous row's label. Drawing
' begins 10 units below the caller's endOfTop, and the routine writes the new bottom edge back
' into that same ByRef argument, so callers can stack sections one after another.
Imports fc.d定数
Imports fc.clsExcel
Imports fc.d日付関係
Partial Public Class cListRecord


    ''' <summary>
    ''' Appends this section's cells to pDataList. endOfTop is read as the starting edge and then
    ''' overwritten with the bottom of the short-stay day-count frame, which is the last cell
    ''' placed.
    ''' </summary>
    Private Sub print様式3_4_支援事業者_入退所情報(ByRef pDataList As List(Of c印刷_Cell), ByVal yd As cRecord, ByVal ydSyukei As cRecord, ByRef endOfTop As Integer)
        Dim 入所年月日 As Date
        Dim 退所年月日 As Date
        Dim 更新年月日 As Date = Date.Today
        Dim wkStr As String

        Dim 年 As String
        Dim 月 As String
        Dim 日 As String
        Dim i As Integer

        Dim 左上セル As c印刷_Cell
        Dim Cell1 As New c印刷_Cell
        ' Used only as the x position of the first header cell.
        Dim widthOfLeftCell As Integer = 10

        'ヘッダー.
        Cell1 = New c印刷_Cell
        pDataList.Add(Cell1)
        Dim Cell2 As c印刷_Cell
        Dim CellS As c印刷_Cell
        Dim Cell3 As c印刷_Cell
        Dim S() As String
        Dim wServiceJitsu実日数 As String
        Dim frameCell As c印刷_Cell

        'ヘッダー左端.
        Cell1.FrameBold = 5
        Cell1.FontName = "ＭＳ ゴシック"
        Cell1.Fontsize = 8
        Cell1.left = widthOfLeftCell
        Cell1.top = endOfTop + 10
        Cell1.width = 170
        Cell1.height = 140
        Cell1.Text1 = "居宅"
        Cell1.Text2 = "サービス"
        Cell1.Text3 = "計画"

        左上セル = Cell1
        CellS = Cell1
        'ヘッダー右枠.
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        Cell1.height = 50
        Cell1.width = 720

        Dim cp計画作成Leftside As Boolean
        Dim 居宅計画作成区分 As Boolean
        Dim 介護予防計画作成区分 As Boolean
        cp計画作成Leftside = False
        居宅計画作成区分 = False
        介護予防計画作成区分 = False

        ' Sets a flag only when the plan code names the choice that the identifier group's usual
        ' pair does not print: code "1" for 7144/7156/7176, or code "3" for 7143/7155/7175/7177.
        ' Any other combination leaves both flags False.
        If ((Val(yd._交換情報識別番号) = 7144 _
            Or Val(yd._交換情報識別番号) = 7156 _
            Or Val(yd._交換情報識別番号) = 7176 _
            ) _
                And yd.居宅S計画作成区分コード = "1") Then
            居宅計画作成区分 = True
        ElseIf ((Val(yd._交換情報識別番号) = 7143 _
             Or Val(yd._交換情報識別番号) = 7155 _
             Or Val(yd._交換情報識別番号) = 7175 _
             Or Val(yd._交換情報識別番号) = 7177
             ) _
                And yd.居宅S計画作成区分コード = "3") Then
            介護予防計画作成区分 = True
        End If
        If (居宅計画作成区分 = True Or 介護予防計画作成区分 = True) Then
            cp計画作成Leftside = True
        End If

        '計画作成区分選択肢.
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.同位置, 1)
        Cell1.FontName = "ＭＳ ゴシック"
        ' When a third choice will be appended, the first choice starts closer to the left and
        ' uses a smaller font so that all three fit in the 720-wide row.
        If (cp計画作成Leftside) Then
            Cell1.left += 10
            Cell1.Fontsize = 5
            Cell1.width = 5

        Else
            Cell1.left += 50
            Cell1.Fontsize = 7
            Cell1.width = 15

        End If

        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        Cell1.NoFrame = True
        ' Identifiers 7144/7156/7176 print choices 2 and 3; every other identifier prints choices
        ' 1 and 2. WithCircle marks the choice that matches the plan code.
        Select Case Val(yd._交換情報識別番号)
            Case 7144, 7156, 7176
                Cell1.Text1 = "２"
                If (yd.居宅S計画作成区分コード = "2") Then
                    Cell1.WithCircle = 20
                End If
            Case Else
                Cell1.Text1 = "１"
                If (yd.居宅S計画作成区分コード = "1") Then
                    Cell1.WithCircle = 20
                End If
        End Select

        '計画作成区分名称.
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        ' The name widths shrink in the three-choice layout to leave room for the appended choice.
        Select Case (Val(yd._交換情報識別番号))
            Case 7144, 7156, 7176
                Cell1.Text1 = ". 被保険者自己作成"
                If (cp計画作成Leftside) Then
                    Cell1.width = 200
                Else
                    Cell1.width = 300

                End If
            Case Else
                Cell1.Text1 = ". 居宅介護支援事業者作成"
                If (cp計画作成Leftside) Then
                    Cell1.width = 240
                Else
                    Cell1.width = 370

                End If
        End Select

        '計画作成区分選択肢.
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        Cell1.width = 15
        Select Case Val(yd._交換情報識別番号)
            Case 7144, 7156, 7176
                Cell1.Text1 = "３"
                If (yd.居宅S計画作成区分コード = "3") Then
                    Cell1.WithCircle = 20
                End If
            Case Else
                Cell1.Text1 = "２"
                If (yd.居宅S計画作成区分コード = "2") Then
                    Cell1.WithCircle = 20
                End If
        End Select

        '計画作成区分名称.
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        ' This 370 is overwritten in both branches below.
        Cell1.width = 370
        Select Case (Val(yd._交換情報識別番号))
            Case 7144, 7156, 7176
                Cell1.Text1 = ". 介護予防支援事業者作成"
                If (cp計画作成Leftside) Then
                    Cell1.width = 240
                Else
                    Cell1.width = 370

                End If
            Case Else
                Cell1.Text1 = ". 被保険者自己作成"
                If (cp計画作成Leftside) Then
                    Cell1.width = 200
                Else
                    Cell1.width = 300

                End If
        End Select

        Cell3 = New c印刷_Cell
        ' Appends the choice left out of the pair (1 for the first group, 3 for the other),
        ' circled when the code matches, and encloses it in a frame of its own.
        If (cp計画作成Leftside) Then
            Cell3 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
            Cell3.TextAlignH = en.印刷セル_テキスト印刷位置.センター
            Cell3.width = 15
            If (居宅計画作成区分) Then
                Cell3.Text1 = "１"
                If (yd.居宅S計画作成区分コード = "1") Then
                    Cell3.WithCircle = 15
                End If
            Else
                Cell3.Text1 = "３"
                If (yd.居宅S計画作成区分コード = "3") Then
                    Cell3.WithCircle = 15
                End If
            End If


            ' The frame shares the number cell's position. With the inherited height of 50, it
            ' becomes 30 high, starts 10 lower, begins 10 to the left of the number and spans 250
            ' so that it encloses the number and its name.
            frameCell = Cell3.CellCopy(Cell3, pDataList, en.印刷セル_コピー方向.同位置, 1)
            frameCell.NoFrame = False
            frameCell.width = 250
            frameCell.top += 10
            frameCell.left -= 10
            frameCell.height -= 20

            Cell3 = Cell3.CellCopy(Cell3, pDataList, en.印刷セル_コピー方向.右, 1)

            Cell3.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If (居宅計画作成区分) Then
                Cell3.Text1 = ". 居宅介護支援事業者作成"
            Else
                Cell3.Text1 = ". 介護予防支援事業者作成"

            End If
        End If
        ' Copies from the header block (CellS) to its right and moves down 50, so the row sits
        ' directly under the plan row.
        Cell1 = Cell1.CellCopy(CellS, pDataList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .Fontsize = 8
            .top += 50
            .height = 45
            .width = 160
            .Text1 = "事業所番号"
        End With

        CellS = Cell1
        ' Cell2 is a 560-wide frame covering the ten 56-wide digit boxes (10 × 56 = 560). It is
        ' added to pDataList after the boxes.
        Cell2 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        Cell2.width = 560
        For i = 1 To 10
            Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
            With Cell1
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FrameBold = 1
                .width = 56
                ' Mid returns an empty string past the end of the string, so a number shorter than
                ' 10 characters leaves its trailing boxes blank.
                .Text1 = Mid(yd.居宅S計画事業所番号, i, 1)
            End With

        Next
        pDataList.Add(Cell2)

        Cell1 = Cell1.CellCopy(CellS, pDataList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = 160
            .Text1 = "事業所名称"

        End With


        CellS = Cell1
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        Cell1.FontName = "ＭＳ ゴシック"
        Cell1.Fontsize = 7
        Cell1.width = 560

        ' Breaks the name into 20-character lines. ReDim Preserve S(2) makes sure indexes 1 and 2
        ' exist: missing lines become Nothing, and lines after the second are dropped.
        S = MakeSentence(yd.居宅S計画事業所名称, 20, vbCrLf, False)
        ReDim Preserve S(2)
        Cell1.Text1 = S(1)
        Cell1.Text2 = S(2)

        ' Copied from 左上セル only to take the header's top edge. The left edge is then fixed at
        ' printWidth - 760.
        Cell1 = Cell1.CellCopy(左上セル, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell1.FrameBold = 5
        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        Cell1.FontName = "ＭＳ ゴシック"
        Cell1.Fontsize = 8
        Cell1.left = printWidth - 760
        Cell1.width = 210
        Cell1.height = 47

        Cell1.Text1 = "入所年月日"
        ' The label switches from 入所 to 入居 when 交換情報識別番号 is 7175, 7176 or 7177.
        If Val(交換情報識別番号) = 7175 OrElse Val(交換情報識別番号) = 7176 OrElse Val(交換情報識別番号) = 7177 Then
            Cell1.Text1 = "入居年月日"
        End If
        CellS = Cell1

        ' Reads the value as yyyymmdd and joins the parts with slashes so that VB converts the
        ' string to a Date. If the field is empty, the variable keeps its default Date value.
        If ("" <> yd.入所_院_年月日) Then
            年 = Left(yd.入所_院_年月日, 4)
            月 = Mid(yd.入所_院_年月日, 5, 2)
            日 = Mid(yd.入所_院_年月日, 7, 2)
            入所年月日 = 年 & "/" & 月 & "/" & 日 & " 00:00:00"
        End If

        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            ' Shows the first two characters of the era year-month text. Today's date is used when
            ' no date is set, so the era column is never left empty.
            If (isNullDate(入所年月日) = False) Then
                .Text1 = Mid(fc.d日付関係.和暦YM(入所年月日), 1, 2)
            Else
                .Text1 = Mid(fc.d日付関係.和暦YM(更新年月日), 1, 2)
            End If
            .width = 100
        End With

        Cell2 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
        With Cell2
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 100
        End With

        ' Both the blank template and the nine characters taken from the 3rd character of 和暦YMD
        ' fill exactly nine boxes. Skipping the first two characters avoids repeating the era that
        ' is already shown.
        If (isNullDate(入所年月日)) Then
            wkStr = "  年  月  日"
        Else
            wkStr = Mid(fc.d日付関係.和暦YMD(入所年月日), 3, 9)
        End If

        For i = 1 To 9
            Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)

            With Cell1
                .width = 50
                .FrameBold = 1
                .Text1 = Mid(wkStr, i, 1)
            End With
        Next i
        pDataList.Add(Cell2)

        ' Each frame is copied to the right of the previous one, using that frame's width at copy
        ' time. The widths alternate 100, 50, 100, 50, 100, 50, totalling 450, which matches the
        ' nine 50-wide boxes, so the bold frames group the year digits, 年, month digits, 月, day
        ' digits and 日.
        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width / 2

        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width * 2
        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width / 2


        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width * 2


        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width / 2

        ' The discharge row repeats the admission row's layout directly below its label.
        Cell1 = Cell1.CellCopy(CellS, pDataList, en.印刷セル_コピー方向.下, 1)

        Cell1.FrameBold = 5
        Cell1.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        Cell1.FontName = "ＭＳ ゴシック"
        Cell1.Fontsize = 8
        Cell1.Text1 = "退所年月日"

        If Val(交換情報識別番号) = 7175 OrElse Val(交換情報識別番号) = 7176 OrElse Val(交換情報識別番号) = 7177 Then
            Cell1.Text1 = "退居年月日"
        End If

        CellS = Cell1

        If ("" <> yd.退所_院_年月日) Then
            年 = Left(yd.退所_院_年月日, 4)
            月 = Mid(yd.退所_院_年月日, 5, 2)
            日 = Mid(yd.退所_院_年月日, 7, 2)
            退所年月日 = 年 & "/" & 月 & "/" & 日 & " 00:00:00"
        End If

        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)


        With Cell1
            If (isNullDate(退所年月日) = False) Then
                .Text1 = Mid(fc.d日付関係.和暦YM(退所年月日), 1, 2)
            Else
                .Text1 = Mid(fc.d日付関係.和暦YM(更新年月日), 1, 2)
            End If
            .width = 100
        End With

        Cell2 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)

        With Cell2
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 100
        End With

        If (isNullDate(退所年月日)) Then
            wkStr = "  年  月  日"
        Else
            wkStr = Mid(fc.d日付関係.和暦YMD(退所年月日), 3, 9)
        End If

        For i = 1 To 9
            Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)
            With Cell1
                .width = 50
                .FrameBold = 1
                .Text1 = Mid(wkStr, i, 1)
            End With
        Next i
        pDataList.Add(Cell2)

        ' Same alternating 100/50 frame pattern as the admission row.
        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width / 2

        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width * 2
        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width / 2

        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width * 2
        Cell2 = Cell1.CellCopy(Cell2, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell2.width = Cell2.width / 2

        Cell1 = Cell1.CellCopy(CellS, pDataList, en.印刷セル_コピー方向.下, 1)

        With Cell1
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            ' The label stretches to 100 short of printWidth, which leaves room for the 100-wide
            ' value cell to its right.
            .width = printWidth - .left - 100
            .Text1 = "短期入所　実日数"
            If Val(交換情報識別番号) = 7175 OrElse Val(交換情報識別番号) = 7176 OrElse Val(交換情報識別番号) = 7177 Then
                .Text1 = "短期利用　実日数"
            End If
        End With

        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)

        Cell1.width = 100

        ' Cell2 is the outer frame for the value cell and is added after the two digit halves.
        Cell2 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.同位置, 1)

        ' Pads the day count on the left to two characters, so 7 becomes " 7". A count of three or
        ' more digits gives Space a negative length, and Space raises ArgumentException.
        wServiceJitsu実日数 = Space(2 - Len(CStr(ydSyukei.サービス実日数))) _
                      & ydSyukei.サービス実日数
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.同位置, 1)

        With Cell1

            .FrameBold = 1
            ' Splits the 100-wide value area into two 50-wide boxes, one per digit.
            .width = .width / 2
            .Text1 = Mid(wServiceJitsu実日数, 1, 1)
        End With
        Cell1 = Cell1.CellCopy(Cell1, pDataList, en.印刷セル_コピー方向.右, 1)

        With Cell1

            .Text1 = Mid(wServiceJitsu実日数, 2, 1)
        End With

        pDataList.Add(Cell2)


        ' Passes the bottom of the last row back to the caller as the starting edge for the next
        ' section.
        endOfTop = Cell2.top + Cell2.height

    End Sub

End Class
