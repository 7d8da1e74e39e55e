' Builds one page of the 認定調査票（概況調査） form as a list of c印刷_Cell objects and queues that list in
' m印刷処理.PrintDataListOfList. The cells are filled from the P11_ and P12_ fields and from the user
' record for FK_利用者. Every cell after the first is made by CellCopy from an earlier cell, in the
' direction 下, 右 or 同位置, and then adjusted, so positions chain from cell to cell and the order of
' the blocks matters. outCell holds the first cell of the current row so the next row can start
' beneath it. midashi holds the first row of a section so that, once the section's rows are laid
' out, a bold outline can be drawn back over the whole section. The page runs from a notice and
' number header through sections Ⅰ to Ⅳ, and long text is split by m印刷処理.MakeSentence.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    ''' <summary>
    ''' Lays out the whole page in one pass. printWidth sets where each right-filling cell ends
    ''' through width = printWidth - .left - rei1, which leaves a right margin of rei1 to match the
    ''' left one.
    ''' </summary>
    Private Sub printSyurui11(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        ' rei1 = 20 is the left and right margin used by most rows; rei2 = 45 is the deeper indent
        ' for the opening notice and the Ⅳ free-text lines.
        Dim rei1 As Integer = 20
        Dim rei2 As Integer = 45
        Dim x60 As Integer = 400
        Dim x100 As Integer = 900
        Dim x140 As Integer = 1400

        Dim line As Integer

        ' Vertical start of the page. The opening notice starts here, and the bold box beside it
        ' is pulled back up to this value after the notice lines are laid out.
        Dim top As Integer = 100
        Dim height As Integer = 50
        Dim outCell As c印刷_Cell
        Dim mainCell As c印刷_Cell

        ' Collects the cells of this page. It is passed to each CellCopy call and at the end is
        ' added as a single entry to m印刷処理.PrintDataListOfList.
        Dim outList As New List(Of c印刷_Cell)
        Dim setsumei() As String = New String(0) {}

        ' The first cell is created and added to outList by hand. Later cells set only the
        ' properties they change relative to the cell they are copied from, so the font, alignment
        ' and frame settings chosen here are the starting point for the page.
        mainCell = New c印刷_Cell
        outList.Add(mainCell)

        Dim midashi As c印刷_Cell
        With mainCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "調査は、調査対象者が通常の状態（調査可能な状態）であ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = rei2 - 20
            .top = top
            .height = 50
            .width = 0
        End With
        outCell = mainCell
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "るときに実施してください。本人が風邪をひいて高熱を出し"
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "ている等、通常の状態でない場合は再調査を行って下さい。"
        End With
        ' outCell ends on the third notice line. Both the bold box and the insurer-number block
        ' are positioned from this cell.
        outCell = mainCell
        ' This copy becomes the bold box. Its top is reset to 100 so it starts level with the
        ' first notice line. It is 160 high, enough for three 50-high lines (150), and 1260 - 440
        ' = 820 wide, so it ends at x = 840.
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .FrameBold = 7
            .top = top
            .left = rei1
            .NoFrame = False
            .height = 160
            .width = 1260 - 440
            .AttrLine = False
        End With
        ' Copied from outCell rather than from the box, so the insurer-number label is placed
        ' relative to the third notice line. left is fixed at rei1 + 870 = 890, just right of the
        ' box's edge at 840.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .left = rei1 + 870
            .Fontsize = 9
            .Text1 = "保険者番号　" & P11_保険者番号
            .height = 50
        End With
        outCell = mainCell
        ' A zero-height cell with AttrLine set, placed at the label's bottom edge (top + 50) and
        ' running from x = 1080 to 1220.
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .left = rei1 + 1060
            .AttrLine = True
            .FrameBold = 4
            .width = 140
            .top = .top + .height
            .height = 0
        End With
        ' Copied from the zero-height cell, so top + height adds 0 and this second line stays on
        ' the same bottom edge, spanning x = 500 to 820 inside the bold box.
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .left = rei1 + 480
            .AttrLine = True
            .FrameBold = 4
            .width = 320
            .top = .top + .height
            .height = 0
        End With
        ' Copied again from the insurer-number label, not from the lines, so the insured-number
        ' label lines up with it at left = rei1 + 1260 = 1280.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .left = rei1 + 1260
            .Fontsize = 9
            .Text1 = "被保険者番号　" & P11_被保険者番号
            .height = 50
        End With
        outCell = mainCell
        ' Same underline pattern as above: zero height at the label's bottom edge, from x = 1500
        ' to 1710.
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .left = rei1 + 1480
            .AttrLine = True
            .FrameBold = 4
            .width = 210
            .top = .top + .height
            .height = 0
        End With
        ' Moving down by the label's 50 height puts the title below the number labels. left is
        ' reset to rei1 because the source cell sits far to the right.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .top = .top + .height
            .left = rei1
            .Fontsize = 13
            .Text1 = "認定調査票（概況調査）"
            .height = 80
        End With
        outCell = mainCell

        'Ⅰ
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        ' Section Ⅰ heading, placed under the title held in outCell.
        With mainCell
            .left = rei1
            .Fontsize = 9
            .Text1 = "Ⅰ　調査実施者（記入者）"
            .height = 50
        End With
        outCell = mainCell

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        ' First bordered row of section Ⅰ. The +5 leaves a small gap under the heading, and frames
        ' are switched back on at weight 4 for the inner grid.
        With mainCell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .top = .top + 5
            .left = rei1
            .Fontsize = 9
            .Text1 = "実施日時"
            .height = 70
            .width = 250
        End With
        outCell = mainCell
        ' midashi keeps this first row so the bold outline for the whole section can later be
        ' anchored on it.
        midashi = mainCell
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            ' An empty date prints a blank 平成 template for handwriting. Otherwise the date goes
            ' through fc.d日付関係.和暦YMD with False as its second argument.
            If isNullDate(P11_実施日時) Then
                .Text1 = "平成  年  月  日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(P11_実施日時, False)
            End If
            .width = 380
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "実施場所"
            .width = 170
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_実施場所
            ' The value cell fills the rest of the line: its width stops rei1 short of printWidth.
            .width = printWidth - .left - rei1
        End With

        ' Copying from outCell (the 実施日時 label) starts the next row at the left edge under that
        ' label, rather than after the last cell to the right.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "ふりがな"
            .height = 40
        End With
        outCell = mainCell

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_記入者フリガナ
            .width = 550
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        ' 所属機関 and its value are 110 high, which covers both the 40-high ふりがな row and the 70-high
        ' 記入者氏名 row beside them.
        With mainCell
            .Text1 = "所属機関"
            .height = 110
            .width = 240
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_所属機関
            .width = printWidth - .left - rei1
        End With

        ' Still anchored on the ふりがな label, so this row lies directly below the 40-high furigana
        ' row.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "記入者氏名"
            .height = 70
        End With
        outCell = mainCell

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_記入者
            .height = 70
            .width = 550
        End With

        'Ⅱ
        mainCell = mainCell.CellCopy(midashi, outList, en.印刷セル_コピー方向.下, 1)
        ' Bold outline for section Ⅰ. It is copied below midashi and moved up by 70, that row's
        ' height, back to the row's top. Height 180 = 70 + 40 + 70 covers the 実施日時, ふりがな and 記入者氏名
        ' rows, and the width reaches the right margin from rei1.
        With mainCell
            .NoFrame = False
            .top = .top - 70
            .left = rei1
            .FrameBold = 7
            .height = 180
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        ' The section Ⅱ heading goes under outCell (the 記入者氏名 label) with 20 extra units of
        ' spacing and no frame. left = rei1 - 10 pulls it 10 units left of the grid.
        With mainCell
            .NoFrame = True
            .top = .top + 20
            .left = rei1 - 10
            .Fontsize = 9
            .Text1 = "Ⅱ　調査対象者"
            .height = 50
        End With
        outCell = mainCell

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .top = .top + 5
            .left = rei1
            .Fontsize = 9
            .Text1 = "過去の認定"
            .height = 120
            .width = 250
        End With
        outCell = mainCell
        ' midashi now marks the first row of section Ⅱ, so its outline can be anchored here.
        midashi = mainCell
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        ' The past-certification value and the previous-date line below it are frameless. They are
        ' two 60-high lines stacked inside the 120-high row.
        With mainCell
            .NoFrame = True
            .Text1 = P11_過去の認定
            .height = 60
            .width = 520
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .NoFrame = True
            ' Same blank-date fallback as the survey date, wrapped here in （前回認定 … ）.
            If isNullDate(P11_前回認定日付) Then
                .Text1 = "（前回認定　平成  年  月  日）"
            Else
                .Text1 = "（前回認定　" & fc.d日付関係.和暦YMD(P11_前回認定日付, False) & "）"
            End If
        End With

        ' Copied from the 過去の認定 label, so left is set explicitly. 790 = 270 (the label's right
        ' edge, 20 + 250) + 520 (the value column). Height 120 matches the label row.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .left = 260 + 530
            .Text1 = "前回認定結果"
            .height = 120
            .width = 300
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_前回認定結果
            .width = printWidth - .left - rei1
        End With
        ' The next row again starts from the 過去の認定 label held in outCell.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "ふりがな"
            .height = 40
        End With
        outCell = mainCell

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            Dim fullKanaName As String
            fullKanaName = P11_氏名フリガナ
            ' The furigana printed here comes from the user record looked up with FK_利用者, as
            ' KanaSei and KanaMei joined by a space.
            .Text1 = Get利用者情報(FK_利用者).KanaSei & " " & Get利用者情報(FK_利用者).KanaMei

            .width = 520
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        ' The 性別 label and value are 110 high, spanning the 40-high furigana row and the 70-high
        ' name row.
        With mainCell
            .Text1 = "性別"
            .height = 110
            .width = 130
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_性別
            .width = 170
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            ' When a birth date is set, the line shows the era date followed by the age from
            ' fc.d日付関係.年齢 in parentheses with 歳. An empty date prints the blank 平成 template and no
            ' age.
            If isNullDate(P11_生年月日) Then
                .Text1 = "平成  年  月  日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(P11_生年月日, False) & "（" & fc.d日付関係.年齢(P11_生年月日, DateTime.MinValue) & "歳）"
            End If

            .width = printWidth - .left - rei1
        End With


        ' The name row is anchored on the ふりがな label, so it sits below the 40-high furigana row.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "対象者氏名"
            .height = 70
        End With
        outCell = mainCell


        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            ' The subject's name also comes from the user record for FK_利用者.
            .Text1 = Get利用者情報(FK_利用者).simei
            .height = 70
            .width = 520
        End With

        '現住所
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        ' 現住所 row: a 140-high label with an empty 820-wide bordered cell beside it that only
        ' supplies the frame. The address text is drawn over that cell by the frameless cells that
        ' follow.
        With mainCell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = rei1
            .Fontsize = 9
            .Text1 = "現住所"
            .height = 140
            .width = 250
        End With
        outCell = mainCell
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = ""
            .width = 820
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "電　話"
            .width = 170
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_現住所_TEL
            .width = printWidth - .left - rei1
        End With

        ' Copied below the 現住所 label and then moved up 135, so the first address line starts 5
        ' units below the top of the 140-high row. left = 260 + rei1 = 280 indents it inside the
        ' empty bordered cell.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .top = .top - 135
            .Text1 = "〒" & P11_現住所_郵便
            .left = 260 + rei1
            .height = 30
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = P11_現住所_都道府県 & P11_現住所_市区町村
        End With

        Dim cnt As Integer
        ' Addresses of 50 characters or more are split with 30 as MakeSentence's width argument
        ' and printed at 7 points on 30-high lines. Shorter ones use 25 and keep the current font
        ' size and height.
        If P11_現住所_住所.Length >= 50 Then
            setsumei = m印刷処理.MakeSentence(P11_現住所_住所, 30, vbCrLf, False)
        Else
            setsumei = m印刷処理.MakeSentence(P11_現住所_住所, 25, vbCrLf, False)
        End If
        ' ReDim Preserve fixes the array at indices 0 to 3. The loop can then read indices 1 to 3
        ' even when fewer pieces came back, since missing entries are Nothing, and any pieces past
        ' index 3 are dropped. Index 0 is not printed here.
        ReDim Preserve setsumei(3)
        For cnt = 1 To 3
            mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
            With mainCell
                ' The length test is repeated inside the loop so each of the three address lines
                ' gets the smaller size when the address is long.
                If P11_現住所_住所.Length >= 50 Then
                    .height = 30
                    .Fontsize = 7
                End If
                .Text1 = setsumei(cnt)
            End With
        Next


        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = rei1
            .Fontsize = 9
            .Text1 = "家族等連絡先"
            .height = 140
            .width = 250
        End With
        outCell = mainCell
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = ""
            .width = 820
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "電　話"
            .width = 170
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = P11_緊急_TEL
            .width = printWidth - .left - rei1
        End With

        ' As with the home address, the contact lines are pulled up 135 into the row and indented
        ' to x = 280.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .top = .top - 135
            .Text1 = "〒" & P11_緊急_郵便
            .left = 260 + rei1
            .height = 30
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = P11_緊急_都道府県 & P11_緊急_市区町村
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            ' Only the first 24 characters of the street part are printed. Mid returns the whole
            ' string when it is shorter.
            .Text1 = Mid(P11_緊急_住所, 1, 24)
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            ' Name and relationship are padded with two spaces before Mid cuts them to 7 and 5
            ' characters, so empty values still leave space inside the parentheses. For example,
            ' an empty name gives two spaces, and a 10-character name is cut to its first 7.
            .Text1 = "氏名(" & Mid(P11_緊急_氏名 & "  ", 1, 7) & ")調査対象者との関係(" & Mid(P11_緊急_関係 & "  ", 1, 5) & ")"
        End With

        'Ⅲ
        mainCell = mainCell.CellCopy(midashi, outList, en.印刷セル_コピー方向.下, 1)
        ' Bold outline for section Ⅱ, anchored on the 過去の認定 row in midashi. top goes back 120 to
        ' that row's top, and 510 = 120 + 40 + 70 + 140 + 140 covers the past-certification,
        ' furigana, name, address and family-contact rows.
        With mainCell
            .top = .top - 120
            .FrameBold = 7
            .height = 510
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        ' Section Ⅲ heading, placed below the 家族等連絡先 label in outCell with 20 units of spacing.
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 20
            .left = rei1
            .Fontsize = 9
            .Text1 = "Ⅲ　現在受けているサービスの状況についてチェック及び頻度を記入してください"
            .height = 50
        End With
        outCell = mainCell

        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .top = .top + 5
            .left = rei1
            .Fontsize = 9
            .Text1 = "在宅利用"
            .height = 50
            .width = printWidth - .left - rei1
        End With
        ' midashi now marks the 在宅利用 row, so the section's bold outline can start from it.
        midashi = mainCell


        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        ' A 6-point note is overlaid at the same position, shifted 120 right so it follows the
        ' 在宅利用 caption. Its width is reduced by the same 120 to keep the right margin.
        With mainCell
            .NoFrame = True
            .left = rei1 + 120
            .Fontsize = 6
            .Text1 = "（認定調査を行った月のサービス利用回数を記入。（介護予防）福祉用具貸与は調査日時点の、特定（介護予防）福祉用具販売は過去6月の品目数を記載）"
            .width = printWidth - .left - rei1 - 120
        End With
        ' outCell moves to the note, and the service grid is built downward from it.
        outCell = mainCell


        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        ' Each service row follows one pattern. A bordered left cell 890 wide holds a checkbox and
        ' the service name, and a frameless right-aligned overlay at the same position holds the
        ' count. A bordered right cell reaching the margin follows, with its own overlay.
        With mainCell
            .Fontsize = 9
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Val turns the stored count into a number, and any nonzero value is True. So "3"
            ' prints ■, while "0", an empty string, or text not starting with a digit prints □.
            If Val(P12_訪問介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問介護(ホームヘルプサービス)"
            .left = rei1
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' The count is formatted by fc.s文字関係.To文字列_半角文字数桁固定 with 3 and True and placed between
            ' 月 and 回.
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問介護, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_福祉用具貸与) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)福祉用具貸与"
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' Equipment entries show the count followed by 品目, without the 月 prefix.
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(P12_福祉用具貸与, 3, True) & "品目 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        ' Each new row is copied downward from the right column's overlay, so left is reset to
        ' rei1 and the width back to 890.
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_訪問入浴介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問入浴介護"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問入浴介護, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_福祉用具購入) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "特定(介護予防)福祉用具販売"
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(P12_福祉用具購入, 3, True) & "品目 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_訪問看護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問看護"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問看護, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 住宅改修 holds text rather than a count, so any non-blank value checks the box.
            If Trim(P12_住宅改修) = "" Then
                .Text1 = "□"
            Else
                .Text1 = "■"
            End If
            .Text1 = .Text1 & "住宅改修"
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            ' The あり・ and なし choices sit at fixed positions near the right edge: あり・ from
            ' printWidth - 200 with width 120, and なし in a 55-wide cell to its right.
            .left = printWidth - 200
            .width = 120
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "あり・"
            ' WithCircle = 15 is set only when the trimmed value is exactly あり, or, on the next
            ' cell, exactly なし. Any other non-blank text checks the box but circles neither
            ' choice.
            If Trim(P12_住宅改修) = "あり" Then
                .WithCircle = 15
            End If
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .width = 55
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "なし"
            If Trim(P12_住宅改修) = "なし" Then
                .WithCircle = 15
            End If
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_訪問リハビリテーション) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問リハビリテーション"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問リハビリテーション, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_夜間対応型訪問介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "夜間対応型訪問介護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' Several services print 日 after their count instead of 回. The unit is fixed per
            ' service in the overlay text.
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_夜間対応型訪問介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_居宅療養管理指導) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)居宅療養管理指導 "
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_居宅療養管理指導, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_認知症対応型通所介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)認知症対応型通所介護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_認知症対応型通所介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_通所介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)通所介護(デイサービス)"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_通所介護, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_小規模多機能型居宅介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)小規模多機能型居宅介護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_小規模多機能型居宅介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_通所リハビリテーション) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)通所リハビリテーション(デイケア)"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_通所リハビリテーション, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(Trim(P12_痴呆対応型共同生活介護)) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)認知症対応型共同生活介護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_痴呆対応型共同生活介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_短期入所生活介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)短期入所生活介護(特養等)"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_短期入所生活介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_地域特定施設生活介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "地域密着型特定施設入居者生活介護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_地域特定施設生活介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_短期入所療養介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)短期入所療養介護(老健・診療所)"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_短期入所療養介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_地域老人福祉施設生活介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "地域密着型介護老人福祉施設入所者生活介護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_地域老人福祉施設生活介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_特定施設入所者生活介護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)特定施設入居者生活介護"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_特定施設入所者生活介護, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_定期巡回随時対応型訪問介護看護) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "定期巡回・随時対応型訪問介護看護"
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_定期巡回随時対応型訪問介護看護, 3, True) & " 回 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Val(P12_複合型サービス) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "複合型サービス"
            .width = 890
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "月 " & fc.s文字関係.To文字列_半角文字数桁固定(P12_複合型サービス, 3, True) & " 日 "
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        ' The last service row has a left entry only. The right column still gets a bordered cell
        ' reaching the margin so the grid stays closed.
        With mainCell
            .NoFrame = False
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The free-text rows check their box when the trimmed text is non-blank. The text
            ' follows the opening bracket, and the closing "] " is a right-aligned overlay, so it
            ' sits at the right edge however long the text is.
            If Trim(P12_市町村特別給付) <> "" Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "市町村特別給付 [ " & P12_市町村特別給付
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "] "
        End With


        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Trim(P12_介護保険給付外) <> "" Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護保険給付外の在宅サービス [" & P12_介護保険給付外
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "] "
        End With

        mainCell = mainCell.CellCopy(midashi, outList, en.印刷セル_コピー方向.下, 1)
        ' Bold outline for the in-home block, anchored on the 在宅利用 row: it moves up 50 to that
        ' row's top. 700 = 14 × 50 covers the 在宅利用 row and the thirteen service rows.
        With mainCell
            .top = .top - 50
            .FrameBold = 7
            .height = 700
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            ' The +80 leaves a gap so the facility block starts clear of the in-home outline.
            .top = .top + 80
            .left = rei1
            .Fontsize = 9
            .Text1 = "施　設　利　用"
            .height = 50
            .width = 840
        End With
        outCell = mainCell
        midashi = mainCell
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "施　設　連　絡　先"
            ' The contact header is placed explicitly at rei1 + 840 = 860, the end of the 840-wide
            ' facility header, and runs to the margin.
            .left = rei1 + 840
            .width = printWidth - .left - rei1
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            ' Facility rows are frameless 40-high lines, with a checkbox and facility type on the
            ' left and contact details on the right. They sit inside the outlines drawn
            ' afterwards.
            .NoFrame = True
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The facility flags are tested directly in If, unlike the in-home counts, which go
            ' through Val.
            If P12_介護老人福祉施設 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護老人福祉施設"
            .height = 40
            .width = 840
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = ""
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If P12_介護老人保険施設 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護老人保健施設"
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "施設名　" & P12_施設連絡先_施設名
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.同位置, 1)
        ' Underline for the facility name: zero height at the bottom edge of the 40-high name
        ' cell, from x = 990 to 1640.
        With mainCell
            .left = rei1 + 970
            .AttrLine = True
            .FrameBold = 4
            .width = 650
            .top = .top + .height
            .height = 0
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If P12_介護療養型医療施設 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護療養型医療施設"
            ' AttrLine is turned off and height reset to 40 because this row is copied from the
            ' zero-height underline cell.
            .AttrLine = False
            .height = 40
            .width = 840
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = ""
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If P12_痴呆対応型 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "認知症対応型共同生活介護適用施設(グループホーム)"
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            ' Postal code and address fill the right column on the rows beside the group-home and
            ' care-house entries.
            .Text1 = "郵便番号　" & P12_施設連絡先_郵便
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If P12_特定施設入所者 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "特定施設入居者生活介護適用施設(ケアハウス等)"
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "施設住所　" & P12_施設連絡先_都道府県 & P12_施設連絡先_市区町村
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If P12_医療機関_療養 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "医療機関(医療保険適用療養病床)"
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "　　　　　" & P12_施設連絡先_住所
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .left = rei1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If P12_医療機関_療養以外 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "医療機関(療養病床以外)"
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = ""
        End With

        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = rei1
            If P12_その他の施設 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "その他の施設"
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.右, 1)
        With mainCell
            .Text1 = "　　　　　　電話　" & P12_施設連絡先_TEL
        End With

        mainCell = mainCell.CellCopy(midashi, outList, en.印刷セル_コピー方向.下, 1)
        ' Inner outline around the facility-type column. Height and width are each assigned twice;
        ' the later values, 370 and 840, are the ones that apply. 370 = 50 + 8 × 40 covers the
        ' header and the eight facility rows.
        With mainCell
            .top = .top - 50
            .FrameBold = 4
            .height = 450
            .width = 890
            .height = 370
            .width = 840
        End With

        mainCell = mainCell.CellCopy(midashi, outList, en.印刷セル_コピー方向.下, 1)
        ' Bold outline around both facility columns: the same 370 high, but reaching the right
        ' margin.
        With mainCell
            .top = .top - 50
            .FrameBold = 7
            .height = 370
            .width = printWidth - .left - rei1
        End With

        'Ⅳ
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        ' Section Ⅳ heading: two 40-high lines copied downward from the bold facility outline,
        ' with 10 units of spacing.
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = rei1
            .Fontsize = 9
            .Text1 = "Ⅳ　調査対象者の家族状況、調査対象者の居住環境（外出が困難になるなど日常生活に支障となる"
            .height = 40
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .Text1 = "　ような環境の有無）、日常的に使用する機器・器械の有無等について特記すべき事項を記入してください。"
        End With
        outCell = mainCell
        setsumei = m印刷処理.MakeSentence(P12_特記, 50, vbCrLf, False)
        ReDim Preserve setsumei(10)
        For line = 1 To 10
            mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
            With mainCell
                ' Only the first note line gets 15 extra units below the heading; later lines
                ' follow directly.
                If line = 1 Then .top = .top + 15
                ' Note lines are indented to rei2 = 45 and bottom-aligned in 35-high cells.
                .left = rei2
                .AttrLine = False
                .FrameBold = 4
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .height = 35
                .Text1 = setsumei(line)
            End With
        Next

        ' Bold outline for section Ⅳ, copied below the second heading line held in outCell. It is
        ' 360 high and reaches the right margin.
        mainCell = mainCell.CellCopy(outCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .NoFrame = False
            .FrameBold = 7
            .height = 360
            .width = printWidth - .left - rei1
        End With
        mainCell = mainCell.CellCopy(mainCell, outList, en.印刷セル_コピー方向.下, 1)
        With mainCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = rei1 + 90
            .Fontsize = 9
            .height = 50
        End With
        ' The finished page is handed over as one entry of m印刷処理.PrintDataListOfList. This method
        ' only builds the cells and does not print them itself.
        m印刷処理.PrintDataListOfList.Add(outList)
    End Sub

End Class
