' Builds the header of a care benefit statement as a flat list of positioned print cells. It fills
' in the titles chosen by the record's exchange identifier, the public-expense, service-month and
' insurer boxes, a left block for the insured person and a right block for the claiming office.
' Nearly every cell comes from CellCopy of an anchor cell, so each row's geometry follows the cell
' it was copied from. Anchors such as cFirstCell, c被保情報1 and lastCell are reassigned as the layout
' moves down the page. Most number fields get one thin box per character, plus a bold frame that
' is added to pDataList again after its boxes. The caller gets the cells through pDataList and the
' bottom edge of the insured block through endOfTop.
Partial Public Class cListRecord
    ''' <summary>
    ''' Cells are appended top to bottom. lngTopプラス is a shared vertical offset, so every row placed
    ''' after its one adjustment moves with it. endOfTop is written once, from the 480-high insured
    ''' block. Each date string here is parsed only when non-empty. Otherwise its Date stays at the
    ''' type default. The birth and certification rows then print their blank template when
    ''' isNullDate reports that default.
    ''' </summary>
    Private Sub print様式2_3_4_5_6_8_9_基本情報(ByRef pDataList As List(Of c印刷_Cell), ByVal yd As cRecord, ByRef endOfTop As Integer)
        Dim d生年月日, d認定有効期間開始年月日, d認定有効期間終了年月日, d請求期間 As Date
        Dim bColorG As Long
        Dim ss As String
        Dim i As Integer
        Dim j As Short
        Dim Data As cFC事業所データ.c事業所情報
        Dim c1 As c印刷_Cell
        Dim cFirstCell, c2, c公費負担者番号, c公費受給者番号, lastCell, c被保所在地, c被保情報1, c有無 As c印刷_Cell
        Dim strArray1(0) As String

        bColorG = RGB(212, 212, 212)
        ' j is the left margin for the left-hand cells. The claimant block's left formula
        ' subtracts it again, so both sides keep the same margin arithmetic.
        j = 10

        Dim str20090929と20090930請求分の1段目の文字 As String
        Dim str20091001の公費ありの場合 As String
        Dim str20091001以降の公費ありの場合 As String
        Dim lngTopプラス As Short
        ' Starting offset of 30. The form-number cell sits at 30 + 30 = 60, and the payer row at
        ' 30 + 250 = 280 unless the shift below applies.
        lngTopプラス = 30

        str20090929と20090930請求分の1段目の文字 = ""
        str20091001の公費ありの場合 = ""
        str20091001以降の公費ありの場合 = ""

        ' Three strings are chosen here. The first is the form-number line. The second is the
        ' statement title, replaced by サービス提供証明書 when the PropRes flag for that form is set. The
        ' third is the parenthesised service list. An identifier that matches no case leaves all
        ' three empty, so the first line prints only the suffix added after the select. Cases that
        ' concatenate onto the list string start from empty, so they end up the same as a plain
        ' assignment.
        Select Case Val(yd._交換情報識別番号)
            Case enum交換情報識別番号.訪問介護
                str20090929と20090930請求分の1段目の文字 = "様式第二"
                If PropRes.Is様式二_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "居宅サービス・地域密着型サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "(訪問介護・訪問入浴介護・訪問看護・訪問リハ・居宅療養管理指導・通所介護・通所リハ・福祉用具貸与・"

            Case enum交換情報識別番号.予防訪問介護
                str20090929と20090930請求分の1段目の文字 = "様式第二の二 "
                If PropRes.Is様式二_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "介護予防サービス・地域密着型介護予防サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "(介護予防訪問介護・介護予防訪問入浴介護・介護予防訪問看護・介護予防訪問リハ・介護予防居宅療養管理指導・介護予防通所介護・"

            Case enum交換情報識別番号.短期入所
                str20090929と20090930請求分の1段目の文字 = "様式第三"
                If PropRes.Is様式三_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "居宅サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "(短期入所生活介護)"


            Case enum交換情報識別番号.予防短期入所
                str20090929と20090930請求分の1段目の文字 = "様式第三の二"
                If PropRes.Is様式三_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "介護予防サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "（介護予防短期入所生活介護）"

            Case enum交換情報識別番号.老健短期入所
                str20090929と20090930請求分の1段目の文字 = "様式第四"
                If PropRes.Is様式四_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "居宅サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "(介護老人保健施設における短期入所療養介護)"

            Case enum交換情報識別番号.予防老健短期入所
                str20090929と20090930請求分の1段目の文字 = "様式第四の二"
                If PropRes.Is様式四_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "介護予防サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "（介護老人保健施設における介護予防短期入所療養介護）"

            Case enum交換情報識別番号.認知症対応型共同生活介護
                str20090929と20090930請求分の1段目の文字 = "様式第六"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "地域密着型サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "(認知症対応型共同生活介護　（短期利用以外）)"


            Case enum交換情報識別番号.予防認知症対応型共同生活介護
                str20090929と20090930請求分の1段目の文字 = "様式第六の二"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "地域密着型介護予防サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "(介護予防認知症対応型共同生活介護　（短期利用以外））"

            Case enum交換情報識別番号.特定施設入居者生活介護
                str20090929と20090930請求分の1段目の文字 = "様式第六の三"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "居宅サービス・地域密着型サービス介護給付費明細書"
                ' When Is平成24年以降 accepts the service month, the list carries the 短期利用以外
                ' qualifiers. Earlier months get the shorter wording.
                If Is平成24年以降(yd._サービス提供年月) Then
                    str20091001以降の公費ありの場合 = str20091001以降の公費ありの場合 & "（特定施設入居者生活介護　（短期利用以外）・地域密着型特定施設入居者生活介護　（短期利用以外））"
                Else
                    str20091001以降の公費ありの場合 = str20091001以降の公費ありの場合 & "（特定施設入居者生活介護・地域密着型特定施設入居者生活介護）"
                End If
            Case enum交換情報識別番号.予防特定施設入居者生活介護
                str20090929と20090930請求分の1段目の文字 = "様式第六の四"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "介護予防サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "（介護予防特定施設入居者生活介護）"

            Case enum交換情報識別番号.短期利用認知症対応型共同生活介護
                str20090929と20090930請求分の1段目の文字 = "様式第六の五"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "地域密着型サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = str20091001以降の公費ありの場合 & "（認知症対応型共同生活介護　（短期利用））"

            Case enum交換情報識別番号.予防短期利用認知症対応型共同生活介護
                str20090929と20090930請求分の1段目の文字 = "様式第六の六"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "地域密着型介護予防サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = str20091001以降の公費ありの場合 & "（介護予防認知症対応型共同生活介護　（短期利用））"

            Case enum交換情報識別番号.特定施設入居者生活介護短期利用
                str20090929と20090930請求分の1段目の文字 = "様式第六の七"
                If PropRes.Is様式六_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "居宅サービス・地域密着型サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = str20091001以降の公費ありの場合 & "（特定施設入居者生活介護　（短期利用）・地域密着型特定施設入居者生活介護　（短期利用））"

            Case enum交換情報識別番号.介護福祉サービス
                str20090929と20090930請求分の1段目の文字 = "様式第八"
                If PropRes.Is様式八_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "施設サービス等・地域密着型サービス介護給付費明細書"
                str20091001以降の公費ありの場合 = "（介護福祉サービス・地域密着型介護老人福祉施設入所者生活介護）"

            Case enum交換情報識別番号.介護保健施設サービス, enum交換情報識別番号.介護保健施設サービス特別療養費
                str20090929と20090930請求分の1段目の文字 = "様式第九"
                If PropRes.Is様式九_証明書 Then str20091001の公費ありの場合 = "サービス提供証明書" Else str20091001の公費ありの場合 = "施設サービス等介護給付費明細書"
                str20091001以降の公費ありの場合 = "（介護保健施設サービス）"

        End Select
        ' The suffix is appended in every case, including when no identifier matched.
        str20090929と20090930請求分の1段目の文字 = str20090929と20090930請求分の1段目の文字 & " (附則第二条関係)"

        c1 = New c印刷_Cell
        pDataList.Add(c1)
        With c1
            .Text1 = str20090929と20090930請求分の1段目の文字
            .FontName = "ＭＳ ゴシック"
            ' (24 / 2) * 5 / 6 evaluates to 10, the same size used for the title line below.
            .Fontsize = ((24 / 2) * 5) / 6
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True

            ' With the setting on, the form number is right-aligned with its left set to
            ' printWidth and zero width. Otherwise it starts at the margin, left-aligned.
            If PropIni.Print請求_様式番号位置_右 Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = m共通情報.printWidth

            Else
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = j + 0
            End If
            .top = lngTopプラス + 30
            .width = 0

        End With

        ' These three identifiers move every later row up by 70: lngTopプラス goes from 30 to -40.
        ' For example, the statement title lands at top 50 instead of 120, and endOfTop becomes
        ' 840 instead of 910. The form-number cell was placed before this line, so it stays at 60.
        If Val(yd._交換情報識別番号) = enum交換情報識別番号.老健短期入所 Or Val(yd._交換情報識別番号) = enum交換情報識別番号.介護保健施設サービス Or Val(yd._交換情報識別番号) = enum交換情報識別番号.介護保健施設サービス特別療養費 Then
            lngTopプラス -= 70
        End If

        c1 = New c印刷_Cell
        pDataList.Add(c1)
        With c1
            .FontName = "ＭＳ ゴシック"
            .Text1 = str20091001の公費ありの場合
            .Fontsize = ((24 / 2) * 5) / 6
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = j
            ' The title row is offset + 90 and the service list below is offset + 150, each 40
            ' high.
            .top = lngTopプラス + 120 - 30
            .height = 40
            .width = m共通情報.printWidth
        End With

        c1 = New c印刷_Cell
        pDataList.Add(c1)
        With c1
            .Text1 = str20091001以降の公費ありの場合
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = j
            .top = lngTopプラス + 180 - 30
            .height = 40
            .width = m共通情報.printWidth
        End With

        ' For the two home-visit identifiers, the service list continues on a second line copied
        ' directly below the first. For 訪問介護, the newer service names are added only when
        ' Is平成24年以降 accepts the service month.
        Select Case Val(yd._交換情報識別番号)
            Case enum交換情報識別番号.訪問介護, enum交換情報識別番号.予防訪問介護
                c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.下, 1)
                With c1
                    Select Case Val(yd._交換情報識別番号)
                        Case enum交換情報識別番号.訪問介護
                            If Is平成24年以降(yd._サービス提供年月) Then .Text1 &= "定期巡回・随時対応型訪問介護看護・"
                            .Text1 &= "夜間対応型訪問介護・認知症対応型通所介護・小規模多機能型居宅介護)"
                            If Is平成24年以降(yd._サービス提供年月) Then .Text1 &= "・複合型サービス"
                        Case enum交換情報識別番号.予防訪問介護
                            .Text1 = "介護予防通所リハ・介護予防福祉用具貸与・介護予防認知症対応型通所介護・介護予防小規模多機能型居宅介護)"
                    End Select
                End With
        End Select
        ' Payer-number row: a 250 × 70 bold label at the margin, then a bold outer frame whose
        ' width is height × 8 = 560, the span of eight 70-wide boxes.
        c1 = New c印刷_Cell
        pDataList.Add(c1)
        With c1
            .Text1 = "公費負担者番号"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = j
            .top = lngTopプラス + 250
            .height = 70
            .width = 250
        End With
        ' cFirstCell keeps the label, so the recipient row can be copied below it after c1 has
        ' moved along the digit boxes.
        cFirstCell = c1
        c公費負担者番号 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c公費負担者番号
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .width = .height * 8
        End With

        ' One character per box, taken from the payer number of whichever public expense 公費識別フラグ
        ' selects (1, 2 or 3). Mid returns an empty string past the end, so a shorter number
        ' leaves its trailing boxes blank. Any other flag value sets no text here.
        For i = 1 To 8
            c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
            With c1
                .width = .height
                .FrameBold = 1
                Select Case yd.公費識別フラグ
                    Case 1
                        .Text1 = Mid(yd.公費1_負担者番号, i, 1)
                    Case 2
                        .Text1 = Mid(yd.公費2_負担者番号, i, 1)
                    Case 3
                        .Text1 = Mid(yd.公費3_負担者番号, i, 1)
                End Select
            End With
        Next
        ' The frame is added again after its eight boxes, so it follows them in pDataList.
        pDataList.Add(c公費負担者番号)

        ' Copying from cFirstCell rather than c1 starts the recipient row under the payer label,
        ' not after the last digit. The row mirrors the payer row with seven boxes and a 7 × 70 =
        ' 490 frame.
        c1 = c1.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "公費受給者番号"
        End With
        c公費受給者番号 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c公費受給者番号
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .width = .height * 7
        End With

        For i = 1 To 7
            c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
            With c1
                .width = .height
                .FrameBold = 1
                Select Case yd.公費識別フラグ
                    Case 1
                        .Text1 = Mid(yd.公費1_受給者番号, i, 1)
                    Case 2
                        .Text1 = Mid(yd.公費2_受給者番号, i, 1)
                    Case 3
                        .Text1 = Mid(yd.公費3_受給者番号, i, 1)
                End Select
            End With
        Next
        pDataList.Add(c公費受給者番号)

        ' The service month is read as YYYYMM and turned into the first day of that month. An
        ' empty value leaves d請求期間 at the Date default, which the era and digit boxes below still
        ' format.
        If yd._サービス提供年月 <> "" Then
            Dim yy请求 As String
            Dim mm请求 As String
            yy请求 = Left(yd._サービス提供年月, 4)
            mm请求 = Mid(yd._サービス提供年月, 5, 2)
            d請求期間 = CDate(yy请求 & "/" & mm请求 & "/01 00:00:00")

        End If

        ' The service-month row shares the payer row's height and is placed from the right. Its
        ' left is printWidth − (140 + 350 + 120), and 140 for the era plus 5 × 70 for the boxes
        ' plus 120 for 月分 is the same 610.
        c1 = New c印刷_Cell
        pDataList.Add(c1)
        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FrameBold = 5
            .width = 140
            .left = m共通情報.printWidth - (.width + 350 + 120)
            .top = lngTopプラス + 250
            .height = 70
            ' The first two characters of 和暦YM are taken as the era name. The birth-date markers
            ' compare the same slice with 明治, 大正 and 昭和.
            .Text1 = Mid(fc.d日付関係.和暦YM(d請求期間), 1, 2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        cFirstCell = c1

        c2 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c2
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .width = .height * 2
        End With

        ' The rest of the 和暦YM text fills five 70-wide boxes. The frames below, 140, 70 and 140
        ' wide, group those boxes as two, one and two characters.
        ss = Mid(fc.d日付関係.和暦YM(d請求期間), 3, 8)
        For i = 1 To 5
            c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
            With c1
                .width = .height
                .FrameBold = 1
                .Text1 = Mid(ss, i, 1)

            End With
        Next
        pDataList.Add(c2)
        ' Each further frame is copied to the right of the previous frame rather than of c1, so
        ' the three frames sit side by side starting from the first box.
        c2 = c1.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.height
        c2 = c1.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.height * 2

        c1 = c1.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .width = 120
            .Text1 = "月分"
        End With

        ' The insurer row goes under the era label, nudged down 10 and cut to 60 high. Its frame
        ' of 420 spans six 70-wide boxes.
        c1 = c1.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)

        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .top = .top + 10
            .width = 190
            .height = 60
            .Text1 = "保険者番号"

        End With

        c2 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c2
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .width = 420
        End With

        ' Right keeps the last six characters. A shorter value is printed from the first box with
        ' blank boxes after it.
        ss = Right(yd._証記載保険者番号, 6)
        For i = 1 To 6
            c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
            With c1
                .width = 70
                .FrameBold = 1
                .Text1 = Mid(ss, i, 1)
            End With
        Next
        pDataList.Add(c2)

        ' 被保険者情報
        c1 = New c印刷_Cell
        pDataList.Add(c1)
        ' Insured block: a 50-wide, 480-high bold cell at the margin, top at offset + 400. The
        ' rows beside it add up to the same height: 90 + 100 + 100 + 70 + 120 = 480.
        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FrameBold = 5
            .width = 50
            .left = j
            .top = lngTopプラス + 400
            .height = 480
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        cFirstCell = c1
        ' endOfTop is this block's bottom edge: 30 + 400 + 480 = 910 normally, and 840 for the
        ' three identifiers that shift the layout up.
        endOfTop = c1.top + c1.height

        ' The vertical caption is four frameless 40-high cells, each copied below the last,
        ' starting 100 below the block's top.
        c被保所在地 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c被保所在地
            .NoFrame = True
            .Text1 = "被"
            .top = .top + 100
            .height = 40
        End With

        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "保"
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "険"
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "者"

        ' 左側見出し左上
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .width = 150
            .height = 90
            .Text1 = "被保険者"
            .Text2 = "番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        ' c被保情報1 keeps this label. The name row is copied below it, and the claimant block is
        ' later copied from it so both blocks share a top edge.
        c被保情報1 = c被保所在地
        ' A 700-wide frame spanning the ten 70-wide number boxes. Unlike the other number rows, it
        ' is not added to pDataList again after them.
        c2 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 700
        For i = 1 To 10
            c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
            With c被保所在地
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FrameBold = 1
                .width = 70
                .Text1 = Mid(yd._被保険者番号, i, 1)
            End With
        Next

        ' The name label is 100 high. The 40-high furigana row and the 60-high name row to its
        ' right fill the same height.
        c被保所在地 = c被保所在地.CellCopy(c被保情報1, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .height = 100
            .Text1 = "(ﾌﾘｶﾞﾅ)"
            .Text2 = "氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cFirstCell = c被保所在地
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .height = 40
            .width = 700
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = yd._フリガナ
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = yd._被保険者氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .height = 100
            .Text1 = "生年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        cFirstCell = c被保所在地
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)

        With c被保所在地

            .height = 45
            .width = 450
        End With

        ' strW keeps 450, the birth-date width. It is reused as the care-level value width for
        ' 介護福祉サービス, which leaves room for the 旧措置 columns.
        Dim strW As Integer = c被保所在地.width

        ' The birth date is read as YYYYMMDD and built into a Date at midnight.
        If yd.被保_生年月日 <> "" Then
            Dim yy生年月日 As String
            Dim mm生年月日 As String
            Dim dd生年月日 As String
            yy生年月日 = Left(yd.被保_生年月日, 4)
            mm生年月日 = Mid(yd.被保_生年月日, 5, 2)
            dd生年月日 = Mid(yd.被保_生年月日, 7, 2)

            d生年月日 = CDate(yy生年月日 & "/" & mm生年月日 & "/" & dd生年月日 & " 00:00:00")

        End If
        ' Era choices sit in the 45-high top row. The number for the birth date's era gets
        ' WithCircle 18. Only 明治, 大正 and 昭和 are offered, so a birth date in a later era circles
        ' none.
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c被保所在地
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left += 50
            .width = 0
            .Text1 = "１"
            If Mid(fc.d日付関係.和暦YM(d生年月日), 1, 2) = "明治" Then .WithCircle = 18
        End With

        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .Text1 = "." & " " & "明治"
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 0
            .Text1 = "２"
            If Mid(fc.d日付関係.和暦YM(d生年月日), 1, 2) = "大正" Then .WithCircle = 18
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .Text1 = "." & " " & "大正"
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 0
            .Text1 = "３"
            If Mid(fc.d日付関係.和暦YM(d生年月日), 1, 2) = "昭和" Then .WithCircle = 18
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 110
            .Text1 = "." & " " & "昭和"
        End With

        ' The digit row sits under the era choices, and 45 + 55 fills the 100-high label.
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FrameBold = 5
            .top += 45
            .height = 55
            .width = 450
        End With

        ' c2 keeps the row's position for the group frames. The row cell is cut to zero width, so
        ' the first digit box copied to its right starts at the row's left edge.
        c2 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
        c被保所在地.width = 0

        ' Both texts are nine characters long (Mid keeps at most nine). Len(ss) drives the loop,
        ' so nine 50-wide boxes fill the 450 row.
        If isNullDate(d生年月日) Then
            ss = "  年  月  日"
        Else
            ss = Mid(fc.d日付関係.和暦YMD(d生年月日), 3, 9)
        End If


        For i = 1 To Len(ss)
            c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
            With c被保所在地
                .FrameBold = 1
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 50
                .Text1 = Mid(ss, i, 1)
            End With
        Next

        ' The frames are 100, 50, 100, 50, 100 and 50 wide. They group the nine boxes as two, one,
        ' two, one, two, one and add up to 450.
        c2.width = 100
        pDataList.Add(c2)

        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 50
        pDataList.Add(c2)
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 100
        pDataList.Add(c2)
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 50
        pDataList.Add(c2)
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 100
        pDataList.Add(c2)
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 50
        pDataList.Add(c2)

        ' The sex column starts 450 to the right of the position copied from the birth label, the
        ' width the date cells use.
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FrameBold = 5
            .left += 450
            .width = 50
            .Text1 = "性"
            .Text2 = "別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FrameBold = 5
            .width = 200
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        ' The markers overlay the 200-wide box. A sex code of "1" or "2" circles the matching
        ' number with WithCircle 20, and any other code circles neither.
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c被保所在地
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left += 30
            .width = 0
            .Text1 = "１"

            If yd.被保_性別コード = "1" Then .WithCircle = 20
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 80
            .Text1 = "." & " " & "男"
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 15
            .Text1 = "２"
            If yd.被保_性別コード = "2" Then .WithCircle = 20
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 30
            .Text1 = "." & " " & "女"
        End With

        ' The care-level row goes under the birth label. The six 予防 identifiers label it 要支援, and
        ' every other identifier labels it 要介護.
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .height = 70

            Select Case Val(yd._交換情報識別番号)
                Case enum交換情報識別番号.予防訪問介護, enum交換情報識別番号.予防短期入所, enum交換情報識別番号.予防老健短期入所
                    .Text1 = "要支援"
                Case enum交換情報識別番号.予防認知症対応型共同生活介護, enum交換情報識別番号.予防特定施設入居者生活介護, enum交換情報識別番号.予防短期利用認知症対応型共同生活介護
                    .Text1 = "要支援"
                Case Else
                    .Text1 = "要介護"
            End Select

            .Text2 = "状態区分"
        End With

        cFirstCell = c被保所在地
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)

        ' For 介護福祉サービス, the value is 450 wide, and the 150 + 100 旧措置 columns added later bring the
        ' row to 700, like the other value rows.
        With c被保所在地
            If Val(yd._交換情報識別番号) = enum交換情報識別番号.介護福祉サービス Then
                .width = strW
            Else
                .width = 700
            End If
        End With
        ' lastCell keeps the value cell so the 旧措置 columns can be copied to its right after the
        ' marker cells.
        lastCell = c被保所在地

        ' Each branch overlays frameless marker cells on the value cell. It circles the one
        ' matching 被保_要介護状態区分コード, so an unrecognised code circles nothing.
        Select Case Val(yd._交換情報識別番号)
            Case enum交換情報識別番号.予防訪問介護, enum交換情報識別番号.予防認知症対応型共同生活介護, enum交換情報識別番号.予防特定施設入居者生活介護, enum交換情報識別番号.予防短期利用認知症対応型共同生活介護, enum交換情報識別番号.予防短期入所, enum交換情報識別番号.予防老健短期入所
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c被保所在地
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                    .left += 160
                    .width = 80
                    ' The two 予防認知症 identifiers offer only 要支援２ (code "13"). The other 予防
                    ' identifiers offer 要支援１ (code "12") and 要支援２ (code "13").
                    If Val(yd._交換情報識別番号) = enum交換情報識別番号.予防認知症対応型共同生活介護 OrElse Val(yd._交換情報識別番号) = enum交換情報識別番号.予防短期利用認知症対応型共同生活介護 Then
                        .Text1 = "要支援２"
                        If yd.被保_要介護状態区分コード = "13" Then .WithCircle = 20
                    Else
                        .Text1 = "要支援１"
                        If yd.被保_要介護状態区分コード = "12" Then .WithCircle = 20
                    End If
                End With
                If Val(yd._交換情報識別番号) = enum交換情報識別番号.予防認知症対応型共同生活介護 OrElse Val(yd._交換情報識別番号) = enum交換情報識別番号.予防短期利用認知症対応型共同生活介護 Then
                Else
                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c被保所在地
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = 80
                        .Text1 = "・"
                    End With
                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c被保所在地
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = "要支援２"
                        If yd.被保_要介護状態区分コード = "13" Then .WithCircle = 20
                    End With
                End If

                ' A code starting with "2" gets an extra framed cell naming the level. It is moved
                ' 100 right and 10 down and made 20 shorter, so in the 70-high row it keeps 10
                ' spare above and below.
                If Mid(yd.被保_要介護状態区分コード, 1, 1) = "2" Then
                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c被保所在地
                        .left += 100
                        .height = .height - 20
                        .top += 10
                        .NoFrame = False
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = 150
                        Select Case yd.被保_要介護状態区分コード
                            Case サービス番号_21_短期入所生活介護
                                .Text1 = "１"
                            Case "22"
                                .Text1 = "２"
                            Case "23"
                                .Text1 = "３"
                            Case サービス番号_24_介護予防短期入所生活介護
                                .Text1 = "４"
                            Case "25"
                                .Text1 = "５"
                        End Select
                        .Text1 = "要介護" & .Text1
                    End With
                End If
            Case enum交換情報識別番号.訪問介護, enum交換情報識別番号.認知症対応型共同生活介護, enum交換情報識別番号.特定施設入居者生活介護, enum交換情報識別番号.短期利用認知症対応型共同生活介護, enum交換情報識別番号.短期入所, enum交換情報識別番号.老健短期入所, enum交換情報識別番号.介護保健施設サービス, enum交換情報識別番号.介護保健施設サービス特別療養費, enum交換情報識別番号.特定施設入居者生活介護短期利用

                Dim cell幅 As Integer
                ' 年月 is compared as a YYYYMM number. From 200904, a zero-width spacer 50 in is
                ' followed by a 120-wide 要介護 label. Before that, a 経過的要介護 choice and a separator
                ' come first and the label is 70 wide. For example, from 200904 the scale spans
                ' 120 + 5 × 30 + 4 × 40 = 430 after the 50 offset.
                If Val(年月) >= 200904 Then
                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    With c被保所在地
                        .NoFrame = True
                        .left += 50
                        .width = 0
                    End With
                    cell幅 = 120
                Else
                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    With c被保所在地
                        .FontName = "ＭＳ ゴシック"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .NoFrame = True
                        .left += 20
                        .width = 180
                        .Fontsize = 7
                        ' For codes "12" and "13", the 経過的要介護 text shrinks to size 6 in half the
                        ' row height.
                        If yd.被保_要介護状態区分コード = "12" Or yd.被保_要介護状態区分コード = "13" Then
                            .Fontsize = 6
                            .height = .height / 2
                        End If
                        .Text1 = "経過的要介護"

                        If yd.被保_要介護状態区分コード = サービス番号_11_訪問介護 Then .WithCircle = 20

                    End With
                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c被保所在地
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = 40
                        .Text1 = "・"
                    End With
                    cell幅 = 70
                End If
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ


                    .width = cell幅
                    .Text1 = "要介護"

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "１"

                    If yd.被保_要介護状態区分コード = サービス番号_21_短期入所生活介護 Then .WithCircle = 20
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地


                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "２"
                    If yd.被保_要介護状態区分コード = "22" Then .WithCircle = 20
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地


                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "３"

                    If yd.被保_要介護状態区分コード = "23" Then .WithCircle = 20

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地


                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "４"

                    If yd.被保_要介護状態区分コード = サービス番号_24_介護予防短期入所生活介護 Then .WithCircle = 20

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地


                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "５"

                    If yd.被保_要介護状態区分コード = "25" Then .WithCircle = 20

                End With
                ' For codes 12 and 13 and the サービス番号_11_訪問介護 value, a framed cell is added after
                ' the scale, moved 30 right with 10 spare above and below. Its text is set only
                ' for "12" and "13".
                If yd.被保_要介護状態区分コード = "12" Or yd.被保_要介護状態区分コード = "13" Or yd.被保_要介護状態区分コード = サービス番号_11_訪問介護 Then

                    c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                    With c被保所在地

                        .top += 10
                        .height -= 20
                        .left += 30
                        .NoFrame = False
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = 160


                        Select Case yd.被保_要介護状態区分コード
                            Case "12"
                                .Text1 = "要支援１"

                            Case "13"
                                .Text1 = "要支援２"

                        End Select
                    End With
                End If

            ' The widths are 20 + 80 + 40 + 4 × 40 + 4 × 30 = 420, which fits inside the 450-wide
            ' value cell set from strW.
            Case enum交換情報識別番号.介護福祉サービス
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c被保所在地
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 7
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .NoFrame = True
                    .left += 20
                    .width = 80
                    .Text1 = "要介護"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 40
                    .Text1 = "１"

                    If yd.被保_要介護状態区分コード = サービス番号_21_短期入所生活介護 Then .WithCircle = 20

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "２"

                    If yd.被保_要介護状態区分コード = "22" Then .WithCircle = 20

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)

                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "３"

                    If yd.被保_要介護状態区分コード = "23" Then .WithCircle = 20

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "４"

                    If yd.被保_要介護状態区分コード = サービス番号_24_介護予防短期入所生活介護 Then .WithCircle = 20

                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = .left
                    .width = 40
                    .Text1 = "・"
                End With
                c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
                With c被保所在地
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 30
                    .Text1 = "５"

                    If yd.被保_要介護状態区分コード = "25" Then .WithCircle = 20

                End With

        End Select
        ' Two columns follow the narrowed value: a 150-wide caption and a 100-wide box. The box
        ' holds two half-height rows of 35, 1. 無 above and 2. 有 below, circled when
        ' 被保_旧措置入所者特例レコード is "1" or "2".
        If Val(yd._交換情報識別番号) = enum交換情報識別番号.介護福祉サービス Then
            lastCell = lastCell.CellCopy(lastCell, pDataList, en.印刷セル_コピー方向.右, 1)

            With lastCell

                .Fontsize = 7
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "旧措置"
                .Text2 = "入所者特例"
                .width = 150

            End With

            lastCell = lastCell.CellCopy(lastCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With lastCell

                .width = 100
            End With

            lastCell = lastCell.CellCopy(lastCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With lastCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .height = .height / 2
                .width = 40
                .Text1 = "1."
                If yd.被保_旧措置入所者特例レコード = "1" Then .WithCircle = 20
            End With
            c有無 = lastCell.CellCopy(lastCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With c有無


                .Text1 = "無"

            End With
            lastCell = lastCell.CellCopy(lastCell, pDataList, en.印刷セル_コピー方向.下, 1)
            With lastCell
                .Text1 = "2."
                If yd.被保_旧措置入所者特例レコード = "2" Then .WithCircle = 20

            End With

            c有無 = c有無.CellCopy(c有無, pDataList, en.印刷セル_コピー方向.下, 1)
            With c有無


                .Text1 = "有"

            End With
        End If


        ' The validity-period label is 120 high, beside two 60-high rows for the start and end
        ' dates.
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .Text1 = "認定有効"
            .Text2 = "　期間　"
            .height = 120
        End With
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FrameBold = 5
            .width = 98
            .height = 60
            ' The era starts from the service month and is replaced by the era of the
            ' certification start date when one is set. The end-date row below does the same.
            .Text1 = Mid(fc.d日付関係.和暦YM(d請求期間), 1, 2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        cFirstCell = c被保所在地
        ' The frame is 112 wide, two 56-wide boxes. Nine boxes of 56 make 504, so era 98 + 504 +
        ' から 98 = 700, matching the other value rows.
        c2 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c2
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 112
        End With

        If yd.被保_認定有効期間開始年月日 <> "" Then
            Dim yy, mm, dd As String
            yy = Left(yd.被保_認定有効期間開始年月日, 4)
            mm = Mid(yd.被保_認定有効期間開始年月日, 5, 2)
            dd = Mid(yd.被保_認定有効期間開始年月日, 7, 2)

            d認定有効期間開始年月日 = CDate(yy & "/" & mm & "/" & dd & " 00:00:00")

        End If
        If isNullDate(d認定有効期間開始年月日) Then
            ss = "  年  月  日"
        Else
            ss = Mid(fc.d日付関係.和暦YMD(d認定有効期間開始年月日), 3, 9)
            cFirstCell.Text1 = Mid(fc.d日付関係.和暦YM(d認定有効期間開始年月日), 1, 2)
        End If

        ' Nine boxes, matching the nine characters that Mid keeps from the formatted date and the
        ' nine-character blank template.
        For i = 1 To 9
            c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
            With c被保所在地
                .width = 56
                .FrameBold = 1
                .Text1 = Mid(ss, i, 1)
            End With
        Next
        pDataList.Add(c2)

        ' From 112, the frames alternate halving and doubling (56, 112, 56, 112, 56), so they
        ' group the nine boxes as two, one, two, one, two, one.
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width / 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width * 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width / 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width * 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width / 2

        c被保所在地 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = 98
            .Text1 = "から"

        End With


        ' The end-date row is copied below the start row's era cell and repeats its layout, ending
        ' in まで.
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .FrameBold = 5
            .Text1 = Mid(fc.d日付関係.和暦YM(d請求期間), 1, 2)
        End With

        cFirstCell = c被保所在地
        c2 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c2
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 112
        End With

        If yd.被保_認定有効期間終了年月日 <> "" Then
            Dim yy, mm, dd As String
            yy = Left(yd.被保_認定有効期間終了年月日, 4)
            mm = Mid(yd.被保_認定有効期間終了年月日, 5, 2)
            dd = Mid(yd.被保_認定有効期間終了年月日, 7, 2)

            ' No time part is appended here. CDate still gives midnight, the same as the start
            ' date's explicit 00:00:00.
            d認定有効期間終了年月日 = CDate(yy & "/" & mm & "/" & dd)

        End If
        If isNullDate(d認定有効期間終了年月日) Then
            ss = "  年  月  日"
        Else
            ss = Mid(fc.d日付関係.和暦YMD(d認定有効期間終了年月日), 3, 9)
            cFirstCell.Text1 = Mid(fc.d日付関係.和暦YM(d認定有効期間終了年月日), 1, 2)
        End If

        For i = 1 To 9
            c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
            With c被保所在地
                .width = 56
                .FrameBold = 1
                .Text1 = Mid(ss, i, 1)
            End With
        Next
        pDataList.Add(c2)

        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width / 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width * 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width / 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width * 2
        c2 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = c2.width / 2
        c被保所在地 = c被保所在地.CellCopy(c2, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8
            .width = 98
            .Text1 = "まで"

        End With
        ' The claimant block is copied right of c被保情報1 to share its top, then moved. Its left is
        ' printWidth − j − 850 + 10, which is printWidth − 850 with j = 10. Across it is 70 + 130
        ' + 650 = 850, so it ends at printWidth. Its rows, 90 + 80 + 240 + 70 = 480, match the
        ' insured block's height.
        c被保所在地 = c被保所在地.CellCopy(c被保情報1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .height = 480
            .width = 70
            .left = m共通情報.printWidth - j - (780 + .width) + 10
        End With
        cFirstCell = c被保所在地

        ' The vertical caption is five frameless 40-high cells starting 100 below the block top,
        ' like the insured caption.
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c被保所在地
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top += 100
            .height = 40
            .Text1 = "請"
        End With

        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "求"
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "事"
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "業"
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.下, 1)
        c被保所在地.Text1 = "者"


        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.右, 1)

        With c被保所在地
            .width = 130
            .height = 90
            .Text1 = "事業所"
            .Text2 = "番号　"
        End With
        cFirstCell = c被保所在地
        ' The frame is 650 wide, ten 65-wide boxes for the office number, and it is added to
        ' pDataList again after them.
        c2 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        c2.width = 650
        For i = 1 To 10
            c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)

            With c被保所在地
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FrameBold = 1
                .width = 65
                .Text1 = Mid(yd._事業所番号, i, 1)
            End With
        Next
        pDataList.Add(c2)

        ' Office details are looked up by the record's office number together with the class-level
        ' 交換情報識別番号 converted to an integer. The name, postal code, address and phone below all
        ' read from Data.
        Data = cFC事業所データ.Get事業所情報From事業所AndサービスAnd識別番号(yd._事業所番号, CInt(Val(交換情報識別番号)))

        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地

            .height = 80
            .Text1 = "事業所"
            .Text2 = "名称　"
        End With
        cFirstCell = c被保所在地
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 650
            ' The 80-high name cell holds two lines of the service-specific name, split at 17 by
            ' MakeSentence.
            strArray1 = MakeSentence(Data.サービス別名称, 17, vbCrLf, False)
            ' Grows the array to indices 0 to 3 so the reads below stay in range when MakeSentence
            ' returns fewer lines. Any element past index 3 is dropped. Lines start at index 1: the
            ' name prints elements 1 and 2; the address prints 1 to 3.
            ReDim Preserve strArray1(3)
            .Text1 = strArray1(1)
            .Text2 = strArray1(2)
        End With

        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地

            .height = 240

            .Text1 = "所在地"

        End With
        cFirstCell = c被保所在地

        ' The postal code is prefixed with 〒, one character per 50-wide box across nine boxes.
        ' Anything past eight code characters is not shown, and a shorter code leaves boxes blank.
        ss = "〒" & Data.住所_郵便番号
        For i = 1 To 9
            c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
            With c被保所在地
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .width = 50
                .height = 60

                .Text1 = Mid(ss, i, 1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With
        Next

        ' After the nine postal boxes, one cell stretches from its own left to printWidth to close
        ' the row.
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地

            .width = m共通情報.printWidth - .left
        End With

        ' The address sits under the 60-high postal row: top + 60 and height 240 − 60 = 180, for
        ' three lines of up to 19 characters from MakeSentence.
        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .width = 650
            .top += 60
            .height -= 60
            strArray1 = MakeSentence(Data.住所, 19, vbCrLf, False)
            ReDim Preserve strArray1(3)
            .Text1 = strArray1(1)
            .Text2 = strArray1(2)
            .Text3 = strArray1(3)
        End With

        c被保所在地 = c被保所在地.CellCopy(cFirstCell, pDataList, en.印刷セル_コピー方向.下, 1)
        With c被保所在地
            .height = 70

            .Text1 = "連絡先"

        End With
        cFirstCell = c被保所在地

        ' The 70-high contact row prints the phone number after a fixed caption, 650 wide like the
        ' other office value rows.
        c被保所在地 = c被保所在地.CellCopy(c被保所在地, pDataList, en.印刷セル_コピー方向.右, 1)
        With c被保所在地
            .width = 650
            .Text1 = "電話番号" & "　" & Data.電話番号
        End With

    End Sub
End Class
