' Builds the lower part of a user's invoice or receipt page as print cells appended to the shared
' list, placing each new cell relative to the previous one. The method first scans the service-use
' grid to set two flags that the calendar and wording helpers need. It then stacks the optional
' deduction rows and the total row, and picks the invoice or receipt layout from the caption text.
' Last, it adds the sender block for window envelopes and two debug breakdowns when their settings
' are on. The local cell a共有領収額 is the moving anchor that each block copies from, so the order of
' the blocks sets the vertical layout.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class c印刷_利用者請求書

    ''' <summary>
    ''' endOfTop is only read here: the first amount row sits 60 units below it. A caption
    ''' containing "請求" selects the invoice layout, and any other caption selects the receipt
    ''' layout. printWidth is the right edge that every full-width cell stretches to.
    ''' </summary>
    Private Sub print_請求書または領収書_Footer( _
                    ByVal pdList As List(Of c印刷_Cell), _
                    ByVal seikyusyoData As cデータ_請求_利用者請求書, _
                    ByVal printWidth As Integer, _
                    ByRef endOfTop As Integer, _
                    ByVal caption As String)
        ' wCount is shared by the three fixed-length line loops further down (both remark boxes
        ' and the envelope address).
        Dim wCount As Integer
        Dim c As c印刷_Cell
        Dim a共有領収額 As c印刷_Cell
        Dim c請求額 As c印刷_Cell
        ' i1 ends up as the cell below which the receipt remark label is placed; k keeps the
        ' receipt amount box so the receipt-date row can reuse its position.
        Dim i1 As c印刷_Cell
        Dim k As c印刷_Cell


        'サービス利用日の設定をチェック
        Dim flg_予防給付対象サービスあり As Boolean = False
        Dim flg_介護給付対象サービスあり As Boolean = False


        ' Rows 11 to 98 of the service-use grid are scanned over columns 1 to 31, and any set cell
        ' turns the 予防 flag on. Exit For leaves only the inner loop, so the outer loop keeps
        ' running, but the flag stays True once it is set.
        For i As Integer = 11 To 98
            For t As Integer = 1 To 31
                If seikyusyoData.pサービス利用日リスト(i, t) Then
                    flg_予防給付対象サービスあり = True
                    Exit For
                End If
            Next
        Next i


        ' Only row 3 of the same grid decides the 介護 flag. This flag adds the "介護" prefix to the
        ' public-expense labels and is passed on to the calendar helper.
        For iCallNo As Integer = 1 To 31
            If seikyusyoData.pサービス利用日リスト(3, iCallNo) Then
                flg_介護給付対象サービスあり = True
                Exit For
            End If
        Next


        i1 = Nothing
        k = Nothing
        c請求額 = Nothing

        ' The one-element array is only a placeholder, because each later use replaces it with the
        ' result of MakeSentence.
        Dim stTexts(0) As String  'ダミー値を入れておく

        Dim bc As System.Drawing.Color

        bc = Color.FromArgb(212, 212, 212)

        Dim start左 As Integer = 50
        Dim b行目 As Integer = endOfTop + 60
        ' Frameless starting anchor, 60 high, at the first row position. If none of the four
        ' optional amounts is positive, the total row is copied below this cell.
        a共有領収額 = New c印刷_Cell(pdList, False, start左 + 60, b行目, 0, 60, Color.White)
        a共有領収額.NoFrame = True
        Dim titleFontSize As Integer = 10
        Dim heightExist As Integer = 60
        ' Counts how many of the four optional rows will print. With two or more, each row shrinks
        ' from 60 to 50: for example, a public expense of 1000 and a social-welfare reduction of
        ' 500 give a count of 2, so the two rows use 100 units instead of 120.
        Dim lineExistCount As Integer = 0
        '空白行をどのセルに入れると、そのセルは非表示になるので
        '一番上の請求額になくても、2番目の領収額か3番目の控除額か、
        '4番目の軽減額の１行目の、どれかにあればよいので、それを検査。
        If 0 < seikyusyoData.公費請求額 Then
            lineExistCount += 1
        End If
        If 0 < seikyusyoData.負担軽減額_訪問介護 Then
            lineExistCount += 1
        End If
        If 0 < seikyusyoData.負担軽減額_社会福祉法人 Then
            lineExistCount += 1
        End If
        If 0 < seikyusyoData.負担軽減額_全サービス種類 Then
            lineExistCount += 1
        End If
        If 2 <= lineExistCount Then
            heightExist = 50
        End If

        Dim y As String
        If seikyusyoData.公費請求額 > 0 Then
            ' Each optional row has the same three-cell pattern: a frameless label at the left, an
            ' amount cell copied to the same spot and right-aligned against printWidth, and a
            ' zero-height framed cell that draws an underline. The row is then moved down by
            ' heightExist.
            c = New c印刷_Cell(pdList, False, start左 + 60, b行目, 0, heightExist, Color.White)
            With c
                .FontSet(titleFontSize, "ＭＳ ゴシック", False)
                .NoFrame = True
                .Text1 = "□" & CStr(IIf(flg_介護給付対象サービスあり, "介護", "")) & "公費負担額合計"
            End With
            ' The label cell becomes the new anchor, so the underline of this row and the next
            ' "below" copy both start from it.
            a共有領収額 = c
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .Fontsize = 11
                .Text1 = "\" & VB.Format(seikyusyoData.公費請求額, "##,###,##0")
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = printWidth
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .AttrLine = True
                .FrameBold = 1
                .NoFrame = False
                .left = a共有領収額.left
                .width = printWidth - .left
                ' Moving top to 5 above the bottom edge and setting height to 0 turns the framed
                ' cell into a horizontal rule. The rule runs from the label's left edge to
                ' printWidth.
                .top = .top + (.height - 5)
                .height = 0
            End With
            b行目 = b行目 + heightExist
        End If

        If seikyusyoData.負担軽減額_訪問介護 > 0 Then
            c = New c印刷_Cell(pdList, False, start左 + 60, b行目, 0, heightExist, Color.White)
            With c
                .FontSet(titleFontSize, "ＭＳ ゴシック", False)
                .NoFrame = True
                .Text1 = "□訪問介護軽減額"
            End With

            a共有領収額 = c
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .Fontsize = 11
                .Text1 = "\" & VB.Format(seikyusyoData.負担軽減額_訪問介護, "##,###,##0")
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = printWidth
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .AttrLine = True
                .FrameBold = 1
                .NoFrame = False
                .left = a共有領収額.left
                .width = printWidth - .left
                .top = .top + (.height - 5)
                .height = 0
            End With
            b行目 = b行目 + heightExist
        End If

        If 0 < seikyusyoData.負担軽減額_社会福祉法人 Then
            c = New c印刷_Cell(pdList, False, start左 + 60, b行目, 0, heightExist, Color.White)
            With c
                .FontSet(titleFontSize, "ＭＳ ゴシック", False)
                .NoFrame = True
                ' Builds the optional suffix from the food-only and residence-only parts. With a
                ' food part of 300 and no residence part it reads " (食費分 \300 を含む)". With 300 and
                ' 200 it reads " (食費・居住費分 \500 を含む)". With both at 0 no suffix is added.
                y = ""
                If 0 < seikyusyoData.社福軽減_食費のみ_軽減額 Then
                    y = "食費"
                End If
                If 0 < seikyusyoData.社福軽減_居住費のみ_軽減額 Then
                    If "" <> y Then
                        y &= "・"
                    End If
                    y &= "居住費"
                End If
                If "" <> y Then
                    y = " (" & y & "分 \" & VB.Format(seikyusyoData.社福軽減_食費のみ_軽減額 + seikyusyoData.社福軽減_居住費のみ_軽減額, "#,##0") & " を含む)"
                End If
                .Text1 = "□社会福祉法人軽減額合計" & y
            End With
            a共有領収額 = c
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .Fontsize = 11
                .Text1 = "\" & VB.Format(seikyusyoData.負担軽減額_社会福祉法人, "##,###,##0")
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = printWidth
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .AttrLine = True
                .FrameBold = 1
                .NoFrame = False
                .left = a共有領収額.left
                .width = printWidth - .left
                .top = .top + (.height - 5)
                .height = 0
            End With
            b行目 = b行目 + heightExist
        End If
        If seikyusyoData.負担軽減額_全サービス種類 > 0 Then
            c = New c印刷_Cell(pdList, False, start左 + 60, b行目, 0, heightExist, Color.White)
            With c
                .FontSet(titleFontSize, "ＭＳ ゴシック", False)
                .NoFrame = True
                .Text1 = "□利用者負担軽減額"
            End With
            a共有領収額 = c
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .Fontsize = 11
                .Text1 = "\" & VB.Format(seikyusyoData.負担軽減額_全サービス種類, "##,###,##0")
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = printWidth
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .AttrLine = True
                .FrameBold = 1
                .NoFrame = False
                .left = a共有領収額.left
                .width = printWidth - .left
                .top = .top + (.height - 5)
                .height = 0
            End With
            b行目 = b行目 + heightExist
        End If
        '最後にひとつ高さを足す
        c = a共有領収額.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The public-expense self-payment is padded with spaces on the left to exactly 10
            ' characters. For example, 1234 becomes "\1,234" (6 characters) with four leading
            ' spaces. A longer value loses its leftmost characters to VB.Right.
            .Text1 = "■利用者負担額合計（" & CStr(IIf(flg_介護給付対象サービスあり, "介護", "")) & "公費本人負担額" & VB.Right(VB.Space(10) & "\" & VB.Format(seikyusyoData.公費本人負担額, "##,##0"), 10) & " を含む）"
        End With
        ' The total label is the anchor for the total amount and its underline. After the branch
        ' below, the anchor moves again to the cell that branch leaves in c.
        a共有領収額 = c


        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 13
            .Text1 = "\" & VB.Format(seikyusyoData.合計_請求額, "##,###,##0")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = printWidth
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = 1
            .NoFrame = False
            .left = a共有領収額.left
            .width = printWidth - .left
            .top = .top + (.height - 5)
            .height = 0
        End With

        ' s2 is a vertical offset added to the invoice amount box (plus 30) or the receipt amount
        ' box. It stays at -50 unless the branch below resets it to 0.
        Dim s2 As Integer = -50

        ' For this facility case, a blank frameless cell 100 high at left 70 is placed below the
        ' total row. Because s2 stays -50 here, the invoice amount box later moves 20 up from its
        ' copy position.
        If PropRes.IsSisetu_32_33_51 Then '-----------------------------------------------------------------------------

            c = c.CellCopy(a共有領収額, pdList, en.印刷セル_コピー方向.下, 1)
            b行目 = c.top + 40
            With c
                .NoFrame = True
                .height = 100
                'サービス提供日テーブル1
                .left = 70
            End With

        Else '-----------------------------------------------------------------------------

            Dim x As Integer = start左

            '請求書のヘッダー
            If InStr(caption, "請求") <> 0 OrElse Is印刷_医療費控除_金額 = False Then
                s2 = 0
            ElseIf Is印刷_医療費控除_金額 OrElse seikyusyoData.Is通所リハ_あり Then
                c = c.CellCopy(a共有領収額, pdList, en.印刷セル_コピー方向.下, 1)
                b行目 = c.top + 40
                With c
                    .Fontsize = 10
                    .NoFrame = True
                    .FrameBold = 4
                    .Text1 = ""
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 1090
                    .height = 70
                    .top = b行目
                    .left = x
                End With
                a共有領収額 = c
            Else
                'こちらも最後にはつながっていかない予定。
            End If
        End If
        ' Whichever cell the branch left in c becomes the anchor for the invoice or receipt block.
        a共有領収額 = c



        If InStr(caption, "請求") > 0 Then

            '請求額 ------------------------------------------------------------
            c = c.CellCopy(a共有領収額, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .NoFrame = False
                .FrameBold = 4
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 300
                .height = 80
                .left = start左
                .top += s2 + 30
                .AttrLine = False
            End With
            ' The heading goes in a separate frameless copy shifted 46 to the right. The framed
            ' box itself keeps no text, and the heading starts indented inside it.
            Dim c請求額見出し As c印刷_Cell = c.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With c請求額見出し
                .left += 46
                .NoFrame = True
                .Text1 = "請 求 額"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            ' The framed box is kept as the anchor so the invoice-date row can be placed directly
            ' under it after the amount and remark cells are added to its right.
            a共有領収額 = c

            ' The amount cell sits to the right of the box, is 440 wide and uses a 16-point font.
            ' It is the largest text in this footer.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 16
                .Text1 = VB.Format(seikyusyoData.合計_請求額, "###,###,##0") & " 円 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .width = 440
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .Text1 = "備考"
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top
                .left = 830
                .width = 0
            End With
            ' Framed remark box from x 920 to printWidth, 250 high. It is stored in cb because the
            ' calendar position is computed from its bottom edge.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .NoFrame = False
                .FrameBold = 4
                .left = 920
                .width = printWidth - .left
                .height = 250
            End With
            Dim cb As c印刷_Cell = c
            ' A 5-high frameless seed at the top of the remark box. The first remark line is
            ' copied below it, so the text starts just inside the frame.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .height = 5
                .NoFrame = True
            End With
            ' The company's invoice remark is split with MakeSentence (limit 21, vbCrLf as
            ' separator) and resized to indices 0 to 6. The loop reads only indices 1 to 6, so
            ' text past index 6 is cut off and missing lines print empty.
            stTexts = m印刷処理.MakeSentence(mCashManager.Get自社情報().請求_請求書備考, 21, vbCrLf, False)
            ReDim Preserve stTexts(6)

            '領収の上から何行目かのループ
            For wCount = 1 To 6
                ' Only the first line sets a height of 40. Each later line is copied below the
                ' previous one.
                If wCount = 1 Then
                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                    c.height = 40
                Else
                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                End If
                With c
                    .NoFrame = True
                    .Text1 = stTexts(wCount)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                End With
            Next wCount
            ' The invoice-date row is copied below the invoice-amount box, not below the remark
            ' box. It therefore lines up with the left column while the remark box continues on
            ' the right.
            c = c.CellCopy(a共有領収額, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .NoFrame = True
                .Text1 = "請求日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = start左
                .height = 80
                .width = 320
            End With
            Dim c請求日 As c印刷_Cell = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With c請求日
                .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(Me.請求日, "")
            End With

            ' The withdrawal-date rows print only when their option is on and the user's payment
            ' method equals "口座自動引落" exactly. They are placed as text before the date, the date to
            ' the right, then text after it on the next row.
            If Is印刷_引き落とし日 Then
                If "口座自動引落" = mCashManager.Get利用者情報(seikyusyoData.FK_利用者).支払方法 Then
                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                    With c
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 12
                        .NoFrame = True
                        .Text1 = 引き落とし日文言_前
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .left = start左
                        .height = 50
                    End With
                    Dim c引き落とし日 As c印刷_Cell = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c引き落とし日
                        .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(Me.引き落とし日, "")
                    End With

                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                    With c
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 12
                        .NoFrame = True
                        .Text1 = Trim(引き落とし日文言_後)
                        .left = .left
                        .height = 50
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    End With
                End If
            End If

            'サービス提供日テーブル2
            Dim cr請求 As c印刷_Cell
            ' The calendar anchor starts 60 above the bottom of the remark box. For example, a box
            ' top of 1000 with height 250 gives a calendar top of 1190.
            cr請求 = New c印刷_Cell
            cr請求.top = cb.top + cb.height - 60
            m_printサービス提供日カレンダー(pdList, seikyusyoData, start左, cr請求, printWidth, flg_予防給付対象サービスあり, flg_介護給付対象サービスあり)

        Else 'ここから領収書----------------------------------------------------

            Dim cr As c印刷_Cell

            ' The framed receipt-amount box starts at x 700, 50 below the anchor, and is then
            ' moved by s2. With s2 at -50 it lines up with the anchor's top; with s2 at 0 it sits
            ' 50 lower. It is 400 wide when 通所リハ is present and 550 wide otherwise.
            c = New c印刷_Cell(pdList, False, 0, 50 + a共有領収額.top, 0, 0, Color.White)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .NoFrame = False
                .FrameBold = 4
                .Text1 = "領収額"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 700
                If seikyusyoData.Is通所リハ_あり Then
                    .width = 400
                Else
                    .width = 550
                End If

                .height = 80
                .top += s2
            End With
            ' The same box is kept in k (for the receipt-date row), in the anchor (for the
            ' deduction rows) and in i1.
            k = c
            a共有領収額 = c
            i1 = a共有領収額


            ' The receipt amount fills the space from the right edge of the box to printWidth.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 16
                .Text1 = VB.Format(seikyusyoData.合計_請求額, "###,###,##0") & " 円 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .width = printWidth - .left
            End With


            ' b_有効施設 is True only when the 小規模多機能 edition is authenticated and the data includes a
            ' deduction-eligible service type.
            Dim b_有効施設 As Boolean = False
            If fc.Is小規模多機能版_認証済み Then
                If seikyusyoData.Is医療費控除対象_サービス種類を含む Then
                    b_有効施設 = True
                End If
            End If

            Dim cy As c印刷_Cell

            'ID:1722番の対応
            If (0 > 入力_医療費控除額 AndAlso _
                seikyusyoData.医療費控除額 = 0) _
                OrElse _
                (fc.Is小規模多機能版_認証済み AndAlso fc.Is複合型サービス版_認証済み = False AndAlso b_有効施設 = False) Then
                cy = c
            Else
                '施設によってはここに算定内訳が記載されているので
                'このセルは、生かしておかなくてはならない。

                c = c.CellCopy(a共有領収額, pdList, en.印刷セル_コピー方向.下, 1)
                With c
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                    .Text1 = "うち医療費控除の"
                    .Text2 = "対象となる金額"
                    If seikyusyoData.Is通所リハ_あり Then
                        .height = 200
                        If PropIni.PrintOption利用者請求書_ご利用日カレンダーを印刷する Then
                            .height -= 30
                        End If
                    Else
                        .height = 100
                    End If
                End With
                cy = c
                i1 = cy
                c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
                With c
                    .width = printWidth - .left
                End With
                c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = True
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 14
                    If seikyusyoData.Is通所リハ_あり Then
                        .Fontsize = 13
                        .height = 70
                    End If

                    ' AndAlso binds tighter than OrElse, so the amount prints when an override of
                    ' 0 or more is entered, or when deduction printing is on and the data amount
                    ' is positive. An override of 5000 prints "5,000 円 ". An override of -1 with a
                    ' data amount of 3200 and printing on prints "3,200 円 ". In every other case
                    ' only "円 " prints.
                    If 0 <= 入力_医療費控除額 OrElse Is印刷_医療費控除_金額 AndAlso seikyusyoData.医療費控除額 > 0 Then
                        Dim iVal As Integer = seikyusyoData.医療費控除額
                        If 0 <= 入力_医療費控除額 Then
                            iVal = 入力_医療費控除額
                        End If
                        .Text1 = VB.Format(iVal, "###,###,##0") & " 円 "
                    Else
                        .Text1 = "円 "
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .width = printWidth - .left
                End With
                ' h keeps the height of the value cell (70 with 通所リハ) so the food row starts right
                ' below the printed deduction value.
                Dim h As Integer = c.height

                ' With 通所リハ, a food row and a total row are added to the right of the deduction
                ' label. Their amount cells print only "円 ", with no number.
                If seikyusyoData.Is通所リハ_あり Then
                    c = c.CellCopy(cy, pdList, en.印刷セル_コピー方向.右, 1)
                    With c
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 10
                        .NoFrame = True
                        .Text1 = "通所リハビリの食費"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .top = .top + h
                        .height = 50
                        .width = printWidth - .left
                    End With
                    Dim c通所リハ内数Wariai As c印刷_Cell = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With c通所リハ内数Wariai
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .Text1 = "円 "
                    End With

                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                    With c
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 11
                        .Text1 = "合計"
                        .height = 50
                    End With

                    c通所リハ内数Wariai = c.CellCopy(c通所リハ内数Wariai, pdList, en.印刷セル_コピー方向.下, 1)
                    With c通所リハ内数Wariai
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 11
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .Text1 = "円 "
                    End With
                Else
                    c.height = c.height
                End If
            End If


            ' The receipt-date row reuses the position of the receipt box held in k, with left
            ' moved to the margin and width 0. It prints on the same line as the box, to its left.
            c = c.CellCopy(k, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .NoFrame = True
                .FrameBold = 4
                ' A set date is printed from the era-year string: its first two characters, then
                ' the two characters that end one before its last, then month and day without
                ' leading zeros. A null date prints a blank placeholder form.
                If Not mAdo.isNullDate(領収日) Then
                    Dim dd As String = fc.d日付関係.和暦Y(領収日, False)
                    .Text1 = "領収日　" & Mid(dd, 1, 2) & " " & Mid(dd, Len(dd) - 2, 2) & " 年 " & VB.Format(fc.d日付関係.西暦M_Int(領収日), "#0") & " 月 " & VB.Format(fc.d日付関係.西暦D_Int(領収日), "#0") & " 日"
                Else
                    .Text1 = "領収日　平成　　年　　月　　日"
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = start左
                .width = 0
                .height = 80
            End With
            a共有領収額 = c
            ' The small note under the date prints only when the deduction is positive, there is
            ' no 医療訪問看護, and the wording option is on. For the 小規模多機能 edition without b_有効施設, it
            ' is cleared again.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                If seikyusyoData.医療費控除額 > 0 AndAlso seikyusyoData.Is医療訪問看護あり = False Then
                    If Is印刷_医療費控除_文言印刷 Then
                        .Text1 = "※医療系の介護保険サービスを併せて利用する"
                        .Text2 = "　場合のみ医療費控除の対象となります。"
                        .Text3 = "　"
                    End If
                End If
                '20230208:HProject_2022#904_利用者請求書について_小規模が混在しない場合は文言を削除する
                If fc.Is小規模多機能版_認証済み Then
                    If b_有効施設 = False Then
                        .Text1 = ""
                        .Text2 = ""
                        .Text3 = ""
                    End If
                End If
                .width = 0
            End With


            ' The calendar anchor is 50 above the bottom of cy, and 20 more with 通所リハ. For
            ' example, cy at top 1600 with height 200 and 通所リハ gives 1600 + 200 - 50 - 20 = 1730.
            cr = New c印刷_Cell
            cr.top = cy.top + cy.height - 50 - CInt(IIf(seikyusyoData.Is通所リハ_あり, 20, 0))
            m_printサービス提供日カレンダー(pdList, seikyusyoData, start左, cr, printWidth, flg_予防給付対象サービスあり, flg_介護給付対象サービスあり)
            i1 = cr

            ' Offsets stack on the calendar anchor before the remark block is placed: 30 more with
            ' 通所リハ, and 60 more when the calendar option is off.
            i1.top += CInt(IIf(seikyusyoData.Is通所リハ_あり, 30, 0))

            i1.top += CInt(IIf(PropIni.PrintOption利用者請求書_ご利用日カレンダーを印刷する, 0, 60))

            ' The medical-service wording helper runs only in the last case. If the deduction
            ' option is on, an eligible service type or 医療訪問看護 is present, or the 小規模多機能 edition
            ' has no valid facility, only 20 is added.
            If Is印刷_医療費控除_金額 _
            OrElse seikyusyoData.Is医療費控除対象_サービス種類を含む _
            OrElse seikyusyoData.Is医療訪問看護あり Then
                i1.top += 20
            ElseIf fc.Is小規模多機能版_認証済み AndAlso b_有効施設 = False Then
                i1.top += 20
            Else
                cr = New c印刷_Cell
                cr.left = start左
                cr.top = i1.top + 20
                ' With no override and no data amount, the wording is skipped and a 40-unit gap is
                ' left instead. Otherwise the helper prints from the new anchor, which is 20 below
                ' i1.
                If (0 > 入力_医療費控除額 _
                    AndAlso _
                    seikyusyoData.医療費控除額 = 0) Then
                    cr.top += 40
                Else
                    m_print医療系サービスが位置づけられている_文言(pdList, cr, printWidth, PropIni.PrintOption利用者請求書_ご利用日カレンダーを印刷する)
                End If
                i1 = cr
            End If


            ' The receipt remark label and box repeat the invoice layout (label at 830, box from
            ' 920, 250 high), placed below whichever cell i1 ended on.
            c = c.CellCopy(i1, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .Text1 = "備考"
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top
                .left = 830
                .width = 0
                .height = 50
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .NoFrame = False
                .FrameBold = 4
                .left = 920
                .width = printWidth - .left
                .height = 250
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .height = 5
                .NoFrame = True
            End With
            ' Same splitting and seven-element resize as the invoice remarks, but uses the receipt
            ' remark text and bottom-aligns each line.
            stTexts = m印刷処理.MakeSentence(mCashManager.Get自社情報().請求_領収書備考, 21, vbCrLf, False)

            ReDim Preserve stTexts(6)

            '領収の上から何行目かのループ
            For wCount = 1 To 6
                If wCount = 1 Then
                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                    c.height = 40
                Else
                    c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                End If
                With c
                    .NoFrame = True
                    .Text1 = stTexts(wCount)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                End With
            Next
        End If


        ' The sender block for window envelopes is placed at a fixed top of 2590, independent of
        ' the content above it.
        If Is封筒の窓付き印刷 Then
            Dim s社名 As String = ""
            Dim s住所１ As String = ""
            Dim s郵便番号 As String = ""
            Dim s住所２ As String = ""
            Dim s住所３ As String = ""
            Dim s住所４ As String = ""
            Dim s住所５ As String = ""
            Dim s電話 As String = ""

            mCashManager.Get自社情報().Get請求書用_名称や住所など(s社名, s住所１, s郵便番号, s住所２, s住所３, s住所４, s住所５, s電話)

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .left = start左
                .top = 2590
                ' Per the inline unit note, 767 units are about 2.9 cm (767 / 265).
                .width = 767 '単位１センチメートル=265 
                .height = 40
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                ' An address line of up to 40 units by LenB prints whole. A longer line is cut at
                ' 40 half-width characters by Mid_半角文字数指定.
                If 40 >= fc.s文字関係.LenB(s住所１) Then
                    'ならそのまま印刷
                    .Text1 = " " & s住所１
                    .Text1 = Trim(.Text1)
                Else
                    Dim s住所１_1 As String = fc.s文字関係.Mid_半角文字数指定(s住所１, 40, False)
                    Dim s住所１_2 As String = fc.s文字関係.Mid_半角文字数指定(Mid(s住所１, Len(s住所１_1) + 1), 30, False)
                    .Text1 = " " & s住所１_1
                    .Text1 = Trim(.Text1)
                End If
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            ' The remaining address parts are joined, split at 23 per line, and resized to indices
            ' 0 to 4, so UBound is 4 and the loop runs at most from 0 to 3.
            stTexts = m印刷処理.MakeSentence(s住所２ & s住所３ & s住所４ & s住所５, 23, vbCrLf, False)
            ReDim Preserve stTexts(4)
            c.height = 40

            ' The first row always holds the postal code, and rows 1 to 3 print stTexts(1) to
            ' stTexts(3). The loop stops early when the next element is empty. Elements added by
            ' ReDim are Nothing, which VB's string "=" treats as equal to "".
            For wCount = 0 To Math.Min(3, UBound(stTexts))
                c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
                With c
                    If 0 = wCount Then
                        .Text1 = " 〒" & s郵便番号
                        .Text1 = Trim(.Text1)
                    Else
                        .Text1 = " " & stTexts(wCount)
                        .Text1 = Trim(.Text1)
                    End If
                End With
                If "" = stTexts(wCount + 1) Then
                    Exit For
                End If
            Next wCount
            ' The phone row always follows directly below the last address row printed.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.BackColor = Color.White
            c.Text1 = " ℡：" & s電話
            c.Text1 = Trim(c.Text1)
        End If


        ' A debug block at fixed top 2650 prints the version and the exe's update time, then the
        ' social-welfare reduction rates and amounts.
        If PropIni.IsDebug_利用者請求書_負担額減額内訳印刷 Then
            'バージョンと更新日を記載
            c = New c印刷_Cell(pdList, False, start左, 2650, 0, 40, Color.White)
            With c
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontSet(7, "ＭＳ ゴシック", False)
                .Text1 = "Ver." & fc.aシステム関係.バージョン番号_簡易() & " " & fc.d日付関係.西暦YMDHM(fc.fファイル関係.ファイルの更新日を取得(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名()) & ".exe"))
            End With
            c = New c印刷_Cell(pdList, False, start左, c.top + c.height, 0, 80, Color.White)
            With c
                .NoFrame = True
                .Text1 = "社福軽減："
                If (0 = seikyusyoData.社福軽減_利用者負担分_軽減率 AndAlso _
                    0 = seikyusyoData.社福軽減_食費のみ_軽減率 AndAlso _
                    0 = seikyusyoData.社福軽減_居住費のみ_軽減率) Then
                    .Text1 &= "なし"
                Else
                    .Text1 &= " 食費=" & seikyusyoData.社福軽減_食費のみ_軽減率 & "/100" _
                            & "(付:\" & Format(seikyusyoData.社福軽減_食費のみ_付帯サービス, "#,##0") _
                            & " 単:\" & Format(seikyusyoData.社福軽減_食費のみ_単独サービス, "#,##0") _
                            & " 居:\" & Format(seikyusyoData.社福軽減_食費のみ_居住サービス, "#,##0") _
                            & ") 居住費=" & seikyusyoData.社福軽減_居住費のみ_軽減率 & "/100" _
                            & "(付:\" & Format(seikyusyoData.社福軽減_居住費のみ_付帯サービス, "#,##0") _
                            & " 単:\" & Format(seikyusyoData.社福軽減_居住費のみ_単独サービス, "#,##0") _
                            & " 居:\" & Format(seikyusyoData.社福軽減_居住費のみ_居住サービス, "#,##0") _
                            & ")"
                    .Text1 &= " 利用者負担分=" & seikyusyoData.社福軽減_利用者負担分_軽減率 & "%(\" & Format(seikyusyoData.社福軽減_利用者負担分_軽減額, "#,##0") & ")"
                    Dim wStr As String
                    Dim i As Integer
                    If 0 < seikyusyoData.社福軽減_利用者負担分_軽減率 Then
                        wStr = ""
                        ' Service types 11 to 99 flagged for the reduction are joined with commas:
                        ' flags on 11 and 15 give "11,15".
                        For i = 11 To 99
                            If (seikyusyoData.社福軽減_利用者負担分_対象サービス種類(i)) = True Then
                                If "" <> wStr Then
                                    wStr &= ","
                                End If
                                wStr &= i
                            End If
                        Next
                        .Text2 = " 対象サービス種類：" & wStr

                        ' The medical-deduction reduction total is added only when one of its four
                        ' parts is positive, and it prints the sum of all four parts.
                        If (0 < seikyusyoData.社福軽減_居住費のみ_医療費控除の対象_付帯サービス OrElse 0 < seikyusyoData.社福軽減_居住費のみ_医療費控除の対象_単独サービス) OrElse _
                            (0 < seikyusyoData.社福軽減_食費のみ_医療費控除の対象_付帯サービス OrElse 0 < seikyusyoData.社福軽減_食費のみ_医療費控除の対象_単独サービス) Then
                            .Text2 &= " 食費・居住費の医療費控除軽減分=\" & Format( _
                                          0 + seikyusyoData.社福軽減_居住費のみ_医療費控除の対象_付帯サービス _
                                        + seikyusyoData.社福軽減_居住費のみ_医療費控除の対象_単独サービス _
                                        + seikyusyoData.社福軽減_食費のみ_医療費控除の対象_付帯サービス _
                                        + seikyusyoData.社福軽減_食費のみ_医療費控除の対象_単独サービス _
                                     , "#,##0")
                        End If
                    End If
                End If

            End With
            c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With c
                .Text1 = "利用者負担助成："
                If (0 = seikyusyoData.減額認定_利用者負担助成_軽減率) Then
                    .Text1 &= "なし"
                Else
                    .Text1 &= " 利用者負担助成=" & 0 + seikyusyoData.減額認定_利用者負担助成_軽減率 & "/100" _
                            & "(\" & Format(seikyusyoData.負担軽減額_全サービス種類, "#,##0") _
                            & ")"
                    Dim wStr As String
                    Dim i As Integer
                    wStr = ""
                    ' Same comma-joined list of service types 11 to 99 for the 利用者負担助成 reduction.
                    For i = 11 To 99
                        If (seikyusyoData.減額認定_利用者負担助成_対象サービス種類(i)) = True Then
                            If "" <> wStr Then
                                wStr &= ","
                            End If
                            wStr &= i
                        End If
                    Next
                    .Text2 = " 対象サービス種類：" & wStr
                End If
            End With
        End If

        ' A second debug block prints the version at 2600 and then a per-service-type deduction
        ' breakdown table starting at 2650.
        If PropIni.IsDebug_利用者請求書_医療費控除内訳印刷 Then
            'バージョンを記載
            c = New c印刷_Cell(pdList, False, start左, 2600, 0, 40, Color.White)
            With c
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontSet(7, "ＭＳ ゴシック", False)
                .Text1 = "Ver." & fc.aシステム関係.バージョン番号_簡易()
            End With

            Dim st明細名 As New List(Of String)
            Dim li明細詳細 As New List(Of List(Of String))
            Dim i医療費控除額_内訳印刷用 As Integer
            Dim str名称 As String
            ' Each service type 11 to 99 gets a row only when its printable amount is positive.
            ' For 医療系 types, that amount includes the fully self-paid part, and the label is
            ' marked "(医療系)".
            For i As Integer = 11 To 99
                i医療費控除額_内訳印刷用 = seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(i)
                str名称 = c請求_基本.Getサービス種類名称(i, en.Getサービス種類名称_オプション.短縮名)
                If is医療系サービス種類(i) Then
                    str名称 &= "(医療系)"
                    i医療費控除額_内訳印刷用 += seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(i)
                End If
                If 0 < i医療費控除額_内訳印刷用 Then
                    st明細名.Add("【" & str名称 & "】")
                    li明細詳細.Add(New List(Of String))
                    Dim index2 As Integer = li明細詳細.Count - 1
                    ' Entry 0 is a placeholder for the computed total. Entries 1 to 6 are the
                    ' deduction, the self-paid part and four reductions stored as negatives, all
                    ' held as strings through implicit conversion.
                    li明細詳細(index2).Add("0") '計算後控除額=計算後医療費控除額
                    li明細詳細(index2).Add(seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(i))
                    li明細詳細(index2).Add(seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(i))
                    li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_公費負担分(i))
                    li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(i))
                    li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(i))
                    li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_給付率_減額分(i))

                    'サービス種類計算後、実医療控除額計算
                    li明細詳細(index2)(0) = Val(li明細詳細(index2)(1)) + Val(li明細詳細(index2)(2)) + Val(li明細詳細(index2)(3)) _
                               + Val(li明細詳細(index2)(4)) + Val(li明細詳細(index2)(5)) + Val(li明細詳細(index2)(6))
                End If
            Next i
            ' The 生活援助 row is built from entries 1, 2 and 3 in a different order from the other
            ' rows. Its entry 0 is overwritten by the sum of entries 1 to 6 below.
            If (0 < seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(1) OrElse _
                0 < seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(2)) OrElse _
                (0 < seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(1)) Then
                '生活援助のみ
                st明細名.Add("★生活援助のみ★")
                li明細詳細.Add(New List(Of String))
                Dim index2 As Integer = li明細詳細.Count - 1
                '*****生活援助内訳印刷*****
                li明細詳細(index2).Add(seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(1)) '計算後控除額=計算後医療費控除額
                li明細詳細(index2).Add(seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(2))
                li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(1))
                li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額(3))
                li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(1))
                li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(1))
                li明細詳細(index2).Add(-1 * seikyusyoData.医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_給付率_減額分(1))


                'サービス種類計算後、実医療控除額計算
                li明細詳細(index2)(0) = 1.0 * (Val(li明細詳細(index2)(1)) + Val(li明細詳細(index2)(2)) + Val(li明細詳細(index2)(3)) _
                           + Val(li明細詳細(index2)(4)) + Val(li明細詳細(index2)(5)) + Val(li明細詳細(index2)(6)))

            End If
            If 0 < li明細詳細.Count Then
                c = New c印刷_Cell(pdList, False, start左, 2650, 1800, 40, Color.White)
                With c
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    Dim str負担額制度_訪問介護_率情報 As String = seikyusyoData.医療費控除額_負担額制度1_率情報
                    ' Each rate prints as "(rate%)" when present, otherwise as "(--)" or "(---)".
                    str負担額制度_訪問介護_率情報 = If("" <> str負担額制度_訪問介護_率情報, "(" & str負担額制度_訪問介護_率情報 & "%)", "(--)")
                    Dim str負担額制度_社会福祉法人_率情報 As String = seikyusyoData.医療費控除額_負担額制度2_率情報
                    str負担額制度_社会福祉法人_率情報 = If("" <> str負担額制度_社会福祉法人_率情報, "(" & str負担額制度_社会福祉法人_率情報 & "%)", "(---)")
                    Dim str負担額制度_給付率_率情報 As String = seikyusyoData.医療費控除額_負担額制度3_率情報
                    str負担額制度_給付率_率情報 = If("" <> str負担額制度_給付率_率情報, "(" & str負担額制度_給付率_率情報 & "%)", "(---)")
                    .Text1 = "サービス種類　　　計算後医療費控除額 医療費控除額 限度外自費分 公費負担分 訪問減額分" & str負担額制度_訪問介護_率情報 & " 社福減額分" & str負担額制度_社会福祉法人_率情報 & " 給付減額分" & str負担額制度_給付率_率情報
                End With

                Dim i計算後医療費控除額 As Integer
                Dim y计算行 As Integer = c.top + c.height + 10
                ' Each row is a 350-wide name cell followed by seven amount cells copied to the
                ' right. Rows whose name contains "生活援助" have every amount multiplied by -1, so a
                ' sum of 1300 prints as "(-1,300 円)".
                For index As Integer = 0 To li明細詳細.Count - 1
                    i計算後医療費控除額 = 1
                    If 0 < InStr(st明細名(index), "生活援助") Then
                        i計算後医療費控除額 = -1
                    End If
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    With c
                        .left = start左
                        .width = 350
                        .height = 30
                        .NoFrame = True
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .Text1 = st明細名(index)
                        .FontSet(8, "ＭＳ ゴシック", False)

                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 160
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        ' "{0,7}" pads the formatted number on the left to 7 characters, so 12345
                        ' becomes " 12,345" and the columns line up.
                        .Text1 = "(" & String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(0)), "##,##0")) & " 円)"
                        .FontSet(8, "ＭＳ ゴシック", False)
                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 200
                        .Text1 = String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(1)), "##,##0")) & " 円"
                        .FontSet(7, "ＭＳ ゴシック", False)
                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 180
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .Text1 = String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(2)), "##,##0")) & " 円"
                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 170
                        .Text1 = String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(3)), "##,##0")) & " 円"
                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 205
                        .Text1 = String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(4)), "##,##0")) & " 円"
                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 240
                        .Text1 = String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(5)), "##,##0")) & " 円"
                    End With
                    c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c
                        .width = 190
                        .Text1 = String.Format("{0,7}", VB.Format(i計算後医療費控除額 * Val(li明細詳細(index)(6)), "##,##0")) & " 円"
                    End With
                Next
            End If
        End If

    End Sub
End Class
