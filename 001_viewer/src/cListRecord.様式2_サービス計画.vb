' Lays out one section of a care-plan printout: the plan-type header, the creation category, the
' office number and name, the start and stop dates and the stop reason. It does this by appending
' positioned print cells to pDataList. Each new cell is derived from the current cell or a saved
' anchor cell through CellCopy with a direction value, then resized or moved, so positions chain
' from the caller's endOfTop and the fixed left margin. Anchor variables keep cells that the
' layout must return to after running off to the right. For choice fields, every option is printed
' and the option matching the record is circled.
Partial Public Class cListRecord

    ''' <summary>
    ''' yd supplies string fields (codes, office data and dates as eight-character year-month-day
    ''' strings); endOfTop comes in as the bottom of the previous section and goes out as the bottom
    ''' of this one.
    ''' </summary>
    Private Sub print様式2_サービス計画_サービス開始年月日(ByRef pDataList As List(Of c印刷_Cell), ByVal yd As cRecord, ByRef endOfTop As Integer)
        Dim endOfWide As Integer

        Dim i As Integer
        Dim c As c印刷_Cell = New c印刷_Cell

        ' Left margin for the section; it is reused later to bring the start-date row back to the
        ' left edge after the office cells have run across the page.
        endOfWide = 10

        c = New c印刷_Cell
        pDataList.Add(c)

        '居宅介護サービス計画書・介護予防サービス計画書
        With c
            ' Leaves a 10-unit gap below whatever the caller drew last.
            .top = endOfTop + 10
            .FrameBold = 5

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .left = endOfWide
            .width = 190
            .height = 125
            ' Val turns the code string into a number, so "7131" gives 7131 and prints 居宅. A
            ' non-numeric code gives 0, which matches neither case, so Text1 stays unset.
            Select Case Val(yd._交換情報識別番号)
                Case 7131
                    .Text1 = "居宅"
                Case 7132
                    .Text1 = "介護予防"
            End Select
            .Text2 = "サービス"
            .Text3 = "計画"
        End With
        ' Keeps the 190×125 header cell as the anchor for the office-number row, which sits under
        ' the option row to its right.
        Dim c_位置合わせ As c印刷_Cell = c
        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)

        With c
            ' The option row takes the top 50 of the header's 125 height and stretches to the page
            ' width; the option cells below are overlaid on it.
            .height = 50
            .width = m共通情報.printWidth - .left
        End With

        ' The same numbered creation-category options are printed in a different order and wording
        ' for each plan type; values other than 7131 and 7132 draw no options.
        Select Case Val(yd._交換情報識別番号)
            Case 7132
                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                    ' Net shift is +100, which indents the first option number inside the framed
                    ' row.
                    .left = .left + 200 - 100
                    .width = 15
                    .Text1 = "２"
                    ' The circle marks the option whose code equals the record's creation
                    ' category; other options stay plain.
                    If yd.居宅S計画作成区分コード = "2" Then
                        .WithCircle = 20
                    End If
                End With

                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    .width = 500
                    .Text1 = ". 被保険者自己作成"
                End With

                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    .width = 15
                    .Text1 = "３"
                    If yd.居宅S計画作成区分コード = "3" Then
                        .WithCircle = 20
                    End If
                End With

                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    .width = 500
                    .Text1 = ". 介護予防支援事業者作成"
                End With

                ' Code "1" has no plain option in the 介護予防 list, so it is shown as a separate
                ' framed cell. That cell is pulled 50 left, lowered 10 and made 20 shorter so that
                ' it sits inside the row.
                If yd.居宅S計画作成区分コード = "1" Then
                    c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c
                        .left = .left - 50
                        .height = .height - 20
                        .top = .top + 10
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = 390
                        .NoFrame = False
                        .Text1 = "１. 居宅介護支援事業者作成"
                    End With
                End If

            Case 7131
                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                    .left = .left + 200 - 100
                    .width = 15
                    .Text1 = "１"
                    If yd.居宅S計画作成区分コード = "1" Then
                        .WithCircle = 20
                    End If
                End With

                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    .width = 500
                    .Text1 = ". 居宅介護支援事業者作成"
                End With

                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    .width = 15
                    .Text1 = "２"
                    If yd.居宅S計画作成区分コード = "2" Then
                        .WithCircle = 20
                    End If
                End With

                c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    .width = 500
                    .Text1 = ". 被保険者自己作成"
                End With

                ' For 居宅 plans, the third option is shown only when the care-level code is "12" or
                ' "13", again as a framed cell inset in the row.
                If "12" = yd.被保_要介護状態区分コード Or "13" = yd.被保_要介護状態区分コード Then
                    c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c
                        .left = .left - 50
                        .height = .height - 20
                        .top = .top + 10
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = 390
                        .NoFrame = False
                        .Text1 = "３. 介護予防支援事業者作成"
                    End With
                End If

        End Select

        ' Copying from the header anchor and moving down 50 places this label under the option
        ' row. Its height of 75 makes 50 + 75 match the header's 125.
        c = c.CellCopy(c_位置合わせ, pDataList, en.印刷セル_コピー方向.右, 1)

        With c
            .top = .top + 50
            .height = 75
            .width = 160
            .Text1 = "事業所"
            .Text2 = "番号"

        End With
        c_位置合わせ = c

        ' The 560-wide frame spans exactly the ten 56-wide digit cells that follow, which are
        ' copied from the label too, so the first digit starts where this frame starts.
        Dim c_事業所番号 As c印刷_Cell = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        c_事業所番号.width = 560

        For i = 1 To 10
            c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FrameBold = 0
                .width = 56
                ' The value "9999999999" leaves the digits blank. A number shorter than ten
                ' characters leaves the trailing cells empty, because Mid past the end returns an
                ' empty string.
                If yd.居宅S計画事業所番号 <> "9999999999" Then
                    .Text1 = Mid(yd.居宅S計画事業所番号, i, 1)
                End If
            End With
        Next i
        ' Adding it after the loop puts the bold frame later in pDataList than the thin-framed
        ' digit cells.
        pDataList.Add(c_事業所番号)

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9

            .width = 160
            .Text1 = "事業所"
            .Text2 = "名称　"
        End With
        c_位置合わせ = c

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = m共通情報.printWidth - .left
            ' The name is split into two lines of at most 19 characters each: characters 1–19 and
            ' 20–38. Anything longer is not printed.
            If yd.居宅S計画事業所番号 <> "9999999999" Then
                .Text1 = Mid(yd.居宅S計画事業所名称, 1, 19)
                .Text2 = Mid(yd.居宅S計画事業所名称, 20, 19)
            End If
        End With

        ' The start-date row is copied below the name label and then reset to the left margin,
        ' with a 10-unit gap and the full 228 label width.
        c = c.CellCopy(c_位置合わせ, pDataList, en.印刷セル_コピー方向.下, 1)
        With c
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8

            .top = .top + 10
            .left = endOfWide
            .width = 228
            .height = 70
            .Text1 = " 開始 "
            .Text2 = "年月日"
        End With
        ' Anchor for the stop-reason row, which goes directly under this label.
        Dim c_位置合わせ2 As c印刷_Cell = c

        Dim wM As String
        Dim wD As String

        Dim w開始年月日 As DateTime
        Dim w中止年月日 As DateTime
        Dim wDate As DateTime
        Dim w令和 As String

        ' For "20160105" this builds "2016/01/05 00:00:00", which VB converts when assigning to
        ' the DateTime. A string that does not convert throws. An empty string leaves the variable
        ' at DateTime's default value.
        If "" = yd.開始年月日 Then
        Else
            w令和 = Left(yd.開始年月日, 4) ''開始年月日
            wM = Mid(yd.開始年月日, 5, 2)
            wD = Mid(yd.開始年月日, 7, 2)
            w開始年月日 = w令和 & "/" & wM & "/" & wD & " 00:00:00"
        End If
        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            ' The cell gets the first two characters of the era year-month text. With no start
            ' date, wDate is formatted instead; it is never assigned and so holds DateTime's
            ' default value.
            If Not mAdo.isNullDate(w開始年月日) Then
                .Text1 = Mid(fc.d日付関係.和暦YM(w開始年月日), 1, 2)
            Else
                .Text1 = Mid(fc.d日付関係.和暦YM(wDate), 1, 2)
            End If
            .width = 120
        End With

        c_位置合わせ = c

        Dim c_開始年月日 As c印刷_Cell = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c_開始年月日
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 120
        End With
        ' The edit string has nine characters, one per 60-wide cell below. The blank form "  年  月
        ' 日" keeps the 年/月/日 marks in the same cells as a filled date.
        Dim W開始年月日編集 As String
        '２０１６　１　５　２２　０　９
        '   年　　月　　日
        If mAdo.isNullDate(w開始年月日) Then
            W開始年月日編集 = "  年  月  日"
        Else
            ' Only the last nine characters of the era date text are used, spread one per cell.
            W開始年月日編集 = Right(fc.d日付関係.和暦YMD(w開始年月日), 9)
        End If
        For i = 1 To 9
            c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
            With c
                .width = 60

                .FrameBold = 0
                .Text1 = Mid(W開始年月日編集, i, 1)
            End With
        Next i
        pDataList.Add(c_開始年月日)

        ' The framed cells are widened and narrowed alternately to 60, 120, 60, 120 and 60.
        ' Together with the 120 cell before them they cover 540, which is 9 × 60. This groups the
        ' characters into two-digit number cells and one-character unit cells.
        c_開始年月日 = c.CellCopy(c_開始年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_開始年月日.width = c_開始年月日.width / 2
        c_開始年月日 = c.CellCopy(c_開始年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_開始年月日.width = c_開始年月日.width * 2
        c_開始年月日 = c.CellCopy(c_開始年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_開始年月日.width = c_開始年月日.width / 2
        c_開始年月日 = c.CellCopy(c_開始年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_開始年月日.width = c_開始年月日.width * 2
        c_開始年月日 = c.CellCopy(c_開始年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_開始年月日.width = c_開始年月日.width / 2

        c = c.CellCopy(c_開始年月日, pDataList, en.印刷セル_コピー方向.右, 1)    '見た目の帳尻あわせ
        With c
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8

            .width = 228
            .Text1 = " 中止 "
            .Text2 = "年月日"
        End With

        ' Same conversion as for the start date. An empty stop date leaves w中止年月日 at its default
        ' value, so the blank edit form is printed.
        If "" <> yd.中止年月日 Then
            w令和 = Left(yd.中止年月日, 4)
            wM = Mid(yd.中止年月日, 5, 2)
            wD = Mid(yd.中止年月日, 7, 2)
            w中止年月日 = w令和 & "/" & wM & "/" & wD & " 00:00:00"
        End If

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            If Not mAdo.isNullDate(w中止年月日) Then
                .Text1 = Mid(fc.d日付関係.和暦YM(w中止年月日), 1, 2)
            Else
                .Text1 = Mid(fc.d日付関係.和暦YM(wDate), 1, 2)
            End If
            .width = 120
        End With

        c_位置合わせ = c
        Dim c_中止年月日 As c印刷_Cell = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c_中止年月日
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 120
        End With
        '２０１６　１　５　２２　０　９
        '   年　　月　　日
        Dim w中止年月日編集 As String
        If mAdo.isNullDate(w中止年月日) Then
            w中止年月日編集 = "  年  月  日"
        Else
            w中止年月日編集 = Right(fc.d日付関係.和暦YMD(w中止年月日), 9)

        End If
        For i = 1 To 9
            c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
            With c
                .width = 60

                .FrameBold = 0
                .Text1 = Mid(w中止年月日編集, i, 1)
            End With
        Next i
        pDataList.Add(c_中止年月日)

        c_中止年月日 = c.CellCopy(c_中止年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_中止年月日.width = c_中止年月日.width / 2
        c_中止年月日 = c.CellCopy(c_中止年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_中止年月日.width = c_中止年月日.width * 2
        c_中止年月日 = c.CellCopy(c_中止年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_中止年月日.width = c_中止年月日.width / 2
        c_中止年月日 = c.CellCopy(c_中止年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        c_中止年月日.width = c_中止年月日.width * 2
        c_中止年月日 = c.CellCopy(c_中止年月日, pDataList, en.印刷セル_コピー方向.右, 1)
        ' The last unit frame is stretched to the page width, so the stop-date row closes at the
        ' right edge.
        c_中止年月日.width = m共通情報.printWidth - c_中止年月日.left

        ' The stop-reason row goes under the start-date label, one row below the date rows.
        c = c.CellCopy(c_位置合わせ2, pDataList, en.印刷セル_コピー方向.下, 1)
        With c
            .FrameBold = 5
            .Text1 = "中止"
            .Text2 = "理由"
        End With

        c_中止年月日 = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c_中止年月日
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = m共通情報.printWidth - .left
        End With
        ' Taken from the full-width reason cell, so the caller's next section starts below this
        ' row.
        endOfTop = c_中止年月日.top + c_中止年月日.height

        ' A second full-width cell over the same area serves as the base for the reason options
        ' laid over it.
        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .width = m共通情報.printWidth - .left
        End With

        ' The reason options are drawn without frames on top of the base cell, starting 30 in from
        ' its left edge.
        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = .left + 30
            .width = 10
            .Text1 = "1"
            ' The circle goes on the option whose number equals the reason code after Val. A blank
            ' or non-numeric code gives 0, so no option is circled.
            If Val(yd.中止理由コード) = 1 Then
                .WithCircle = 15
            End If
        End With
        c_位置合わせ = c
        ' Each option is a 10-wide number cell followed by a label cell. Label widths differ so
        ' that the longer texts fit on the one row.
        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .Text1 = "．非該当"
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 10
            .Text1 = "3"
            If Val(yd.中止理由コード) = 3 Then
                .WithCircle = 15
            End If
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 200
            .Text1 = "．医療機関入院"
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 10
            .Text1 = "4"
            If Val(yd.中止理由コード) = 4 Then
                .WithCircle = 15
            End If
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 110
            .Text1 = "．死亡"
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 10
            .Text1 = "5"
            If Val(yd.中止理由コード) = 5 Then
                .WithCircle = 15
            End If
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 110
            .Text1 = "．その他"
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 10
            .Text1 = "6"
            If Val(yd.中止理由コード) = 6 Then
                .WithCircle = 15
            End If
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 310
            .Text1 = "．介護老人福祉施設入所"
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 10
            .Text1 = "7"
            If Val(yd.中止理由コード) = 7 Then
                .WithCircle = 15
            End If
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 310
            .Text1 = "．介護老人保健施設入所"
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 10
            .Text1 = "8"
            If Val(yd.中止理由コード) = 8 Then
                .WithCircle = 15
            End If
        End With

        c = c.CellCopy(c, pDataList, en.印刷セル_コピー方向.右, 1)
        With c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 330
            .Text1 = "．介護療養型医療施設入院"
        End With


    End Sub

End Class
