' Builds one page of a care-support benefit statement as a flat list of positioned print cells.
' The page has a header with the form title, billing year and month, public-expense and insurer
' numbers, office details and unit price, then one block per insured-person record. Each cell is
' either created with New and added to pDataList, or made by CellCopy relative to an earlier cell,
' so each position comes from a neighbour held in variables such as cg基準, cg基準2 and cg枠. Digit
' fields are rows of thin-framed one-character boxes inside a thick frame that is added
' separately. The record blocks stack downward through ltop, and each block ends where the next
' one begins.
Partial Public Class cListRecord
    ''' <summary>
    ''' Appends cells to pDataList, which the caller owns and gets back filled. Header values come
    ''' from Dataヘッダー, from instance fields such as 年月, 事業所番号 and 交換情報識別番号, and from the office
    ''' lookup. The unit price is read from ListData(0), so ListData must hold at least one element
    ''' or that index throws. Int項番 is passed ByVal, so the numbering advanced here does not flow
    ''' back to the caller, and the first record prints Int項番 + 1.
    ''' </summary>
    Public Sub print様式7_Detail(ByRef pDataList As List(Of c印刷_Cell), ByVal Dataヘッダー As cListRecord, ByVal ListData() As cListRiyosyaRecords, _
                                 ByVal Int項番 As Integer)

        '◇変数：レイアウト
        Const fc介護者数 As Integer = 6         '省令フォーマットで介護者数は６人固定
        Const cHosP As Short = 30
        Const ki As Short = 0             '一行目の位置

        ' These are the header origin. Both are reassigned when the detail section starts, and
        ' after that ltop moves down by one record block on each loop pass.
        Dim lLeft As Short = 10             '左端の位置
        Dim ltop As Short = 30              '明細のスタート位置

        Dim HH2 As Short                    '被保険者番号 高さ
        Dim HH21 As Short                   '公費受給者番号 高さ
        Dim HH22 As Short                   '(フリガナ) 高さ
        Dim HH3 As Short                    '生年月日 高さ
        Dim HH4 As Short                    '要介護状態区分・認定有効期間 高さ
        Dim HH5 As Short                    '担当介護支援専門員番号 高さ
        Dim HW4 As Short                    '被保険者番号 幅
        Dim HW41 As Short                   '(フリガナ)の見出し 幅
        Dim HW42 As Short                   '(フリガナ)(氏名) 幅

        Dim i As Integer
        Dim iLine As Integer
        Dim ji As Integer
        Dim sl() As String
        Dim mm As cFC事業所データ.c事業所情報
        Dim s年 As String
        Dim s月 As String
        Dim s日 As String
        Dim dt年月 As DateTime
        Dim c郵便番号 As String
        Dim w氏名 As Integer
        Dim i担当番号 As Integer
        Dim wkCellWidth As Integer

        Dim cg As c印刷_Cell
        Dim cg枠 As c印刷_Cell
        Dim cg基準 As c印刷_Cell
        Dim cg基準2 As c印刷_Cell
        Dim cg項番 As c印刷_Cell
        Dim cg被保険者 As c印刷_Cell
        Dim cg生年月日 As c印刷_Cell
        Dim cgフリガナ As c印刷_Cell
        Dim cg合計 As c印刷_Cell

        Dim 利用者Rec As cListRiyosyaRecords
        Dim 記録Row As cRecord
        Dim bTimeViewDeta As Boolean


        '================================
        '========[最初の情報の配置]========
        '================================
        cg = New c印刷_Cell
        ' Cells made with New are added here explicitly. Cells returned by CellCopy are never
        ' passed to Add in this method, so the layout relies on CellCopy to register each copy in
        ' pDataList.
        pDataList.Add(cg)
        With cg
            ' 8124 selects the 様式第七 caption and 8125 selects 様式第七の二. Any other value leaves Text1
            ' unset and the cell prints empty. Val turns non-numeric text into 0, which also falls
            ' through to the empty case.
            If Val(交換情報識別番号) = 8124 Then
                .Text1 = "様式第七 (付則第二条関係)"
            ElseIf Val(交換情報識別番号) = 8125 Then
                .Text1 = "様式第七の二 (付則第二条関係)"
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' With right alignment, the cell is anchored at printWidth with zero width, so the
            ' text ends at the right edge of the printable area. Otherwise the text starts at the
            ' header's left origin.
            If PropIni.Print請求_様式番号位置_右 Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = m共通情報.printWidth
            Else
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = lLeft + ki
            End If
            .top = ltop + cHosP
            .width = 0
        End With

        cg = New c印刷_Cell
        pDataList.Add(cg)
        With cg
            ' The certificate flag overrides the 8124/8125 title choice and uses a larger font.
            ' Either title spans the full print width and is centred.
            If PropRes.Is様式七_証明書 Then
                .Text1 = "指定居宅介護支援提供証明書"
                .Fontsize = 12
            Else
                If Val(交換情報識別番号) = 8124 Then
                    .Text1 = "居宅介護支援介護給付費明細書"
                ElseIf Val(交換情報識別番号) = 8125 Then
                    .Text1 = "介護予防支援介護給付費明細書"
                End If
                .Fontsize = 11
            End If
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = lLeft
            .top = ltop + 110
            .height = 40
            .width = m共通情報.printWidth
        End With


        ' 年月 is read by position: characters 1–4 give the year and characters 5–6 give the month,
        ' and the string is converted implicitly to the first day of that month. With an empty 年月,
        ' dt年月 keeps its default value, and the era and digit boxes below are still filled from
        ' it.
        If "" <> 年月 Then
            s年 = Strings.Left(年月, 4)
            s月 = Strings.Mid(年月, 5, 2)
            dt年月 = s年 & "/" & s月 & "/01 00:00:00"
        End If

        '和暦・年(暦の)欄
        cg = New c印刷_Cell
        pDataList.Add(cg)
        With cg
            ' 和暦YM is sliced by position. Characters 1–2 go to the era cell, and characters 3 and
            ' 4 each get their own box. Characters 1 and 2 of 和暦MD fill the two month boxes. The
            ' layout therefore expects a two-character era and a two-digit year and month.
            .Text1 = Strings.Mid(fc.d日付関係.和暦YM(dt年月), 1, 2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = lLeft + 1150
            .top = ltop + 200
            .height = 70
            .width = 140
        End With

        ' Each copy to the right starts at the previous cell's right edge. Halving the width from
        ' 140 to 70 makes the two year digits together as wide as the era cell.
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .Text1 = Strings.Mid(fc.d日付関係.和暦YM(dt年月), 3, 1)
            .width = (.width / 2)
            .Fontsize = 10
            .FrameBold = 1
        End With
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .Text1 = Strings.Mid(fc.d日付関係.和暦YM(dt年月), 4, 1)
        End With
        ' cg is now the second year digit. Setting left to cg.left − cg.width and doubling the
        ' width covers both digits with one thick frame over their thin borders.
        cg枠 = New c印刷_Cell
        pDataList.Add(cg枠)
        With cg枠
            .FrameBold = 5
            .left = cg.left - cg.width
            .top = cg.top
            .width = cg.width * 2
            .height = cg.height
        End With
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .FrameBold = 5
            .Fontsize = 9
            .Text1 = "年"
        End With

        '和暦・月欄
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .Text1 = Strings.Mid(fc.d日付関係.和暦MD(dt年月), 1, 1)
            .Fontsize = 10
            .FrameBold = 1
        End With
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .Text1 = Strings.Mid(fc.d日付関係.和暦MD(dt年月), 2, 1)
        End With
        cg枠 = New c印刷_Cell
        pDataList.Add(cg枠)
        With cg枠
            .FrameBold = 5
            .left = cg.left - cg.width
            .top = cg.top
            .width = cg.width * 2
            .height = cg.height
        End With

        ' Doubling the width gives the two-character 月分 label the room of two digit boxes.
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .FrameBold = 5
            .Fontsize = 9
            .Text1 = "月分"
            .width = .width * 2
        End With


        '公費負担者番号
        cg = New c印刷_Cell
        pDataList.Add(cg)
        With cg
            .Text1 = "公費負担者番号"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = lLeft + ki
            .top = ltop + 290
            .height = 70
            .width = 250
        End With

        ' cg基準 remembers the public-expense label so the office block can be placed directly below
        ' it.
        cg基準 = cg

        ' The frame is built before the digit loop but added after it, so it comes after the digit
        ' boxes in pDataList. Its width of 560 equals eight boxes of 70.
        cg枠 = New c印刷_Cell
        With cg枠
            .FrameBold = 5
            .left = cg.left + cg.width
            .top = cg.top
            .height = cg.height
            .width = 560
        End With

        ' Mid returns an empty string past the end of the value. A number shorter than eight
        ' characters therefore leaves the trailing boxes blank instead of failing.
        For i = 1 To 8
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Text1 = Mid(Dataヘッダー.様式7_公費負担者番号, i, 1)
                .width = 70
                .Fontsize = 10
                .FrameBold = 1
            End With
        Next
        pDataList.Add(cg枠)

        '◆10,保険者番号
        '^^^^^^^^^^^^
        cg = New c印刷_Cell
        pDataList.Add(cg)
        With cg
            .Text1 = "保険者番号"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .left = lLeft + 1150
            .top = ltop + 290
            .height = 70
            .width = 210
        End With

        ' The label is 210 wide, and the frame width of 420 covers exactly the six digit boxes of
        ' 70 that follow it.
        cg枠 = New c印刷_Cell
        With cg枠
            .FrameBold = 5
            .left = cg.left + cg.width
            .top = cg.top
            .height = cg.height
            .width = 420
        End With

        For i = 1 To 6
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Text1 = Mid(Dataヘッダー.様式7_保険者番号, i, 1)
                .width = 70
                .Fontsize = 10
                .FrameBold = 1
            End With
        Next
        pDataList.Add(cg枠)

        '事業所
        cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
        With cg
            .top = .top + 20
            .width = 180
            .height = 50 * 5.8
            If Val(交換情報識別番号) = 8124 Then
                .Text1 = "居宅介護　"
            ElseIf Val(交換情報識別番号) = 8125 Then
                .Text1 = "介護予防　"
            End If
            .Text2 = " "
            .Text3 = "支援事業者"
        End With

        '事業所番号
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .width = 185
            .height = 50 * 1.8
            .Text1 = "事業所"
            .Text2 = "番号　"
        End With

        cg基準 = cg

        cg枠 = New c印刷_Cell
        With cg枠
            .FrameBold = 5
            .left = cg.left + cg.width
            .top = cg.top
            .height = cg.height
            .width = 650
        End With

        ' Ten boxes of 65 make 650, the frame width. That width is reused below for the
        ' office-name cell.
        For i = 1 To 10
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Text1 = Mid(事業所番号, i, 1)
                .width = 65

                .Fontsize = 10
                .FrameBold = 1
            End With
        Next
        pDataList.Add(cg枠)

        '事業所名称
        cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
        With cg
            .height = 200
            .Text1 = "事業所"
            .Text2 = "名称　"
        End With

        cg基準 = cg

        '２行の文字列配列を求める
        Select Case Val(Dataヘッダー.交換情報識別番号)
            Case 8124
                ji = en.事業所電算処理番号規定_個別名称.居宅支援事業
            Case 8125
                ji = en.事業所電算処理番号規定_個別名称.介護予防支援事業
        End Select
        ' mm supplies the office name, postal code, address and phone number used in the rest of
        ' the header.
        mm = m共通情報.FC事業所情報データ.Get事業所情報FromNo(Dataヘッダー.事業所番号, ji)

        cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' cg枠 still holds the office-number frame here, so the name cell takes its 650 width.
            .width = cg枠.width
            .Fontsize = 11
            '行分割↓
            sl = m印刷処理.MakeSentence(mm.Get個別名称(ji), 16, vbCrLf, False)
            ReDim Preserve sl(2)
            .Text1 = sl(1)
            .Text2 = sl(2)
        End With

        '所在地
        cg = cg.CellCopy(cg枠, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 170
            .height = 50 * 3.2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "所在地"
        End With

        cg基準 = cg

        Const fs10 As Short = 10

        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .width = 40
            .height = 50 * 1.3
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "〒"
        End With


        ' The postal text is made long enough for the eight boxes below. An empty code becomes a
        ' blank template that keeps the hyphen in the fourth box; a present code gets a hyphen and
        ' spaces appended. Only the first eight characters are drawn.
        c郵便番号 = mm.住所_郵便番号
        If c郵便番号 = "" Then
            c郵便番号 = "   -    "
        Else
            c郵便番号 = c郵便番号 & "-    "
        End If
        For i = 1 To 8
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)

            With cg
                .Text1 = (Strings.Mid(c郵便番号, i, 1))
                .width = 50
                .Fontsize = fs10
            End With
        Next

        ' Fills the rest of the postal row out to printWidth, so the row's border reaches the
        ' right edge.
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .width = m共通情報.printWidth - .left
        End With

        ' The address cell is re-anchored explicitly rather than placed by direction. Its left is
        ' the address label's right edge, its top is just under the postal row, and its width runs
        ' to printWidth.
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With cg
            sl = m印刷処理.MakeSentence(mm.住所, 20, vbCrLf, False)
            ReDim Preserve sl(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = sl(1)
            .Text2 = sl(2)
            .left = cg基準.left + cg基準.width
            .top = .top + .height
            .width = (m共通情報.printWidth) - (.left)
            .height = 50 * 1.9
        End With

        '連絡先
        cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
        With cg
            .height = 50 * 1.2
            .Text1 = "連絡先"
        End With

        cg基準 = cg

        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "電話番号　" & mm.電話番号
            .width = (m共通情報.printWidth) - (.left)
        End With

        '単位数単価
        cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
        With cg
            .height = 50 * 1.4
            .Text1 = "単位数単価"
        End With

        cg基準 = cg

        cg枠 = New c印刷_Cell
        With cg枠
            .FrameBold = 5
            .left = cg.left + cg.width
            .top = cg.top
            .height = cg.height
            .width = 200
        End With

        ' A frameless zero-size marker is placed at the horizontal centre of the unit-price frame,
        ' 10 below the frame's bottom edge, with bottom-aligned text.
        cg = cg.CellCopy(cg枠, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With cg
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .left = .left + (.width / 2)
            .width = 0
            .top = .top + .height + 10
            .height = 0
            .Text1 = "▲"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        ' cg is reset to the label so the four price boxes start at its right edge. Four boxes of
        ' 50 match the frame width of 200.
        cg = cg基準
        For i = 1 To 4
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .NoFrame = False
                .FrameBold = 1
                ' The unit price comes from the first record only and is printed once for the
                ' whole page, however many records follow.
                .Text1 = Mid(ListData(0)._My様式七_明細番号99レコード.単位数単価, i, 1)
                .width = 50
            End With
        Next
        pDataList.Add(cg枠)

        ' The unit caption fills the remaining width to printWidth with a thick border.
        cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
        With cg
            .FrameBold = 5
            .width = m共通情報.printWidth - .left
            .Text1 = "（円／単位）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '------------------------------------------------------------------------

        HH2 = (50 * 1.4) '70               '被保険者番号 高さ
        HH21 = (50 * 1.3) ' 65              '公費受給者番号 高さ
        HH3 = (50 * 1.6) '80               '生年月日 高さ
        HH4 = 80                            '要介護状態区分・認定有効期間 高さ
        HH5 = 100                           '担当介護支援専門員番号 高さ
        HH22 = (50 * 0.7) '35              '(フリガナ) 高さ
        HW4 = 620
        HW42 = 540
        HW41 = 170

        ' The detail section uses its own origin: the first record block starts at top 720 at the
        ' left edge 0, and ltop moves down after each record.
        lLeft = 0
        ltop = 720

        '-----------------------------------------------------------------------

        For Each 利用者Rec In ListData
            ' The counter advances for every record, including records whose 被保険者番号 is empty and
            ' so print no item number. Their number is skipped, not reused.
            Int項番 = Int項番 + 1

            '項番
            cg = New c印刷_Cell
            pDataList.Add(cg)
            With cg
                .Text1 = "項"
                .Text2 = "番"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FrameBold = 5
                .left = lLeft + ki
                .width = 50
                .height = 80
                .top = ltop
            End With

            cg項番 = cg

            '被保険者
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .height = HH2 + HH21 + HH3 + HH5
            End With

            cg基準2 = cg
            cg被保険者 = cg

            ' The caption is split, and each piece is stacked in a 40-high frameless cell. The
            ' first piece sits 80 below the column top, and each later piece sits directly under
            ' the previous one.
            sl = m印刷処理.MakeSentence("被保険者", 1, vbCrLf, False)
            For iLine = 1 To UBound(sl)
                If iLine = 1 Then
                    cg基準2 = cg基準2.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    With cg基準2
                        .top = .top + 80
                    End With
                Else
                    cg基準2 = cg基準2.CellCopy(cg基準2, pDataList, en.印刷セル_コピー方向.下, 1)
                End If
                With cg基準2
                    .NoFrame = True
                    .Text1 = sl(iLine)
                    .height = 40
                End With
            Next

            cg基準2 = cg

            '項番の値
            cg = cg.CellCopy(cg項番, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                If "" <> 利用者Rec._My様式七_明細番号99レコード._被保険者番号 Then
                    .Text1 = CStr(Int項番)
                End If
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = (HH2 + HH21 + HH3 + HH5) + 500 - 80
            End With

            cg項番 = cg

            '被保険者番号
            cg = cg.CellCopy(cg基準2, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Fontsize = 8
                .Text1 = "被保険者番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = HH2
                .width = HW4 - 420
            End With

            cg基準 = cg

            cg枠 = New c印刷_Cell
            With cg枠
                .FrameBold = 5
                .left = cg.left + cg.width
                .top = cg.top
                .width = 420
                .height = cg.height
            End With

            For i = 1 To 10
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .Fontsize = 9
                    .width = 42
                    .FrameBold = 1
                    .Text1 = Mid(利用者Rec._My様式七_明細番号99レコード._被保険者番号, i, 1)
                End With
            Next

            ' cg基準2 now points at the last digit box, so the フリガナ column starts right after the
            ' 被保険者番号 boxes.
            cg基準2 = cg
            pDataList.Add(cg枠)

            '公費受給者番号
            cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .Text1 = "公費受給者番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = HH21
                .width = HW4 - 294
            End With

            cg基準 = cg

            cg枠 = New c印刷_Cell
            With cg枠
                .FrameBold = 5
                .left = cg.left + cg.width
                .top = cg.top
                .width = 294
                .height = cg.height
            End With

            For i = 1 To 7
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 42
                    .FrameBold = 1
                    .Text1 = Mid(利用者Rec._My様式七_明細番号99レコード.公費受給者番号, i, 1)
                End With
            Next
            pDataList.Add(cg枠)

            '(フリガナ)
            cg = cg.CellCopy(cg基準2, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = "（フリガナ）"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = HW41
                .height = HH22
                .FrameBold = 5
            End With

            cgフリガナ = cg

            ' The reading and the name both use HW42 (540), so both right edges line up where the
            ' gender column begins.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Text1 = 利用者Rec._My様式七_明細番号99レコード._フリガナ
                .width = HW42
            End With

            cg基準2 = cg

            '氏名
            cg = cg.CellCopy(cgフリガナ, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "氏名"
                .height = HH2 + HH21 - HH22
                .FrameBold = 5
                w氏名 = .width
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Text1 = 利用者Rec._My様式七_明細番号99レコード._被保険者氏名
                .width = HW42
            End With

            '性別
            cg = cg.CellCopy(cg基準2, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .Text1 = "性別"
                .width = 100
                .height = HH2 + HH21
                .FrameBold = 5
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = m共通情報.printWidth - .left
            End With

            ' The options are frameless cells laid over that area. The option whose number matches
            ' 性別コード "1" or "2" gets a circle; any other code circles neither.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With cg
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .left = .left + 40
                .width = 42
                If "1" = 利用者Rec._My様式七_明細番号99レコード.性別コード Then
                    .WithCircle = 20
                End If
                .Text1 = "1."
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 80
                .Text1 = "男  "
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 42
                If "2" = 利用者Rec._My様式七_明細番号99レコード.性別コード Then
                    .WithCircle = 20
                End If
                .Text1 = "2."
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 80
                .Text1 = "女  "
            End With

            '生年月日
            cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .Text1 = "生年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = HH3
                .width = 200
            End With

            cg基準2 = cg
            cg基準 = cg
            cg生年月日 = cg

            ' These Dim statements sit inside the loop with initialisers. Each record therefore
            ' starts with empty dates and an empty s和暦日付 instead of the previous record's values.
            Dim s和暦日付 As String = ""
            Dim dt生年月日 As DateTime = Nothing
            Dim dt認定開始 As DateTime = Nothing
            Dim dt認定終了 As DateTime = Nothing
            Dim dt届出 As DateTime = Nothing

            ' The birth date is read by position: characters 1–4, 5–6 and 7–8 are year, month and
            ' day. An empty field leaves dt生年月日 at Nothing.
            If "" <> 利用者Rec._My様式七_明細番号99レコード.被保険者生年月日 Then
                s年 = Strings.Left(利用者Rec._My様式七_明細番号99レコード.被保険者生年月日, 4)
                s月 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.被保険者生年月日, 5, 2)
                s日 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.被保険者生年月日, 7, 2)
                dt生年月日 = s年 & "/" & s月 & "/" & s日 & " 00:00:00"
            End If

            ' The upper 40-high strip of the 420-wide date area holds the era choices. The digit
            ' boxes go into the lower strip.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 420
                .height = 40
                .FrameBold = 5
            End With

            cg基準2 = cg

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With cg
                .NoFrame = True
                .left = .left + 20
                .width = 42
                ' Each era option is circled by comparing the first two characters of 和暦YM with
                ' the option's text. When the birth date is empty, the comparison runs on the
                ' default date value.
                If "明治" = Strings.Mid(fc.d日付関係.和暦YM(dt生年月日), 1, 2) Then
                    .WithCircle = 18
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "1."
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 80
                .Text1 = "明治  "
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 42
                If "大正" = Strings.Mid(fc.d日付関係.和暦YM(dt生年月日), 1, 2) Then
                    .WithCircle = 18
                End If
                .Text1 = "2."
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 80
                .Text1 = "大正  "
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 42
                If "昭和" = Strings.Mid(fc.d日付関係.和暦YM(dt生年月日), 1, 2) Then
                    .WithCircle = 18
                End If
                .Text1 = "3."
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 60
                .Text1 = "昭和"
            End With

            ' Dropping the first two characters removes the era from 和暦YMD. The blank fallback is
            ' exactly nine characters, one per box, which is the shape the nine boxes below
            ' expect.
            If "" <> 利用者Rec._My様式七_明細番号99レコード.被保険者生年月日 Then
                s和暦日付 = Strings.Mid(fc.d日付関係.和暦YMD(dt生年月日), 3)
            Else
                s和暦日付 = "  年  月  日"
            End If

            ' The first box restarts from cg生年月日, 40 lower so it sits under the era strip, and the
            ' thick frame is built around it. Boxes are 46 wide with the ninth widened by 6, so 8
            ' × 46 + 52 = 420 fills the frame.
            For i = 1 To 9
                If i = 1 Then
                    cg = cg.CellCopy(cg生年月日, pDataList, en.印刷セル_コピー方向.右, 1)
                    cg.top = cg.top + 40
                    cg枠 = New c印刷_Cell
                    With cg枠
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = cg.left
                        .top = cg.top
                        .width = 420
                        .height = cg.height - 40
                        .FrameBold = 5
                    End With
                Else
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With cg
                    .Text1 = Strings.Mid(s和暦日付, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .height = HH3 - 40
                    .width = 46
                    If i = 9 Then
                        .width = .width + 6
                    End If
                    .FrameBold = 1
                End With
            Next
            pDataList.Add(cg枠)

            '要介護状態区分
            cg = cg.CellCopy(cg基準2, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                If Val(交換情報識別番号) = 8124 Then
                    .Text1 = "要介護"
                ElseIf Val(交換情報識別番号) = 8125 Then
                    .Text1 = "要支援"
                End If
                .Text2 = "状態区分"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = HH4
                .width = w氏名
                .FrameBold = 5
            End With

            cg基準 = cg

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = 205
            End With

            cg基準2 = cg

            ' For 8124, five numbered options are drawn after a leading caption; any other code
            ' gets two options. Each option is circled when 要介護状態区分コード equals the value it is
            ' compared with.
            If Val(交換情報識別番号) = 8124 Then
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With cg
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                    .NoFrame = True
                    .left = .left + 5
                    .width = 150
                    If サービス番号_11_訪問介護 = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 22
                    End If
                    .Text1 = "要介護"
                    .height = 40
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
                With cg
                    .width = 20
                    .Text1 = "１"
                    If サービス番号_21_短期入所生活介護 = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 10
                    .Text1 = "・"
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 20
                    .Text1 = "２"
                    If "22" = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 10
                    .Text1 = "・"
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 20
                    .Text1 = "３"
                    If "23" = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 10
                    .Text1 = "・"
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 20
                    .Text1 = "４"
                    If サービス番号_24_介護予防短期入所生活介護 = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 10
                    .Text1 = "・"
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 20
                    .Text1 = "５"
                    If "25" = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 15
                    End If
                End With
            Else
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With cg
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                    .NoFrame = True
                    .left = .left + 10
                    .width = 90
                    .Text1 = "要支援１"
                    If "12" = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 30
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 10
                    .Text1 = "・"
                End With

                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = 90
                    .Text1 = "要支援２"
                    If "13" = 利用者Rec._My様式七_明細番号99レコード.要介護状態区分コード Then
                        .WithCircle = 30
                    End If
                End With
            End If

            '認定有効期間
            cg = cg.CellCopy(cg基準2, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "認定　　"
                .Text2 = "有効期間"
                .height = HH4
                .FrameBold = 5
                .width = 175
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            cg基準 = cg

            If "" <> 利用者Rec._My様式七_明細番号99レコード.認定有効期間_開始 Then
                s年 = Strings.Left(利用者Rec._My様式七_明細番号99レコード.認定有効期間_開始, 4)
                s月 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.認定有効期間_開始, 5, 2)
                s日 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.認定有効期間_開始, 7, 2)
                dt認定開始 = s年 & "/" & s月 & "/" & s日 & " 00:00:00"
            End If

            cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                ' When no start date was parsed, the era cell prints 平成 as a default era instead
                ' of staying empty.
                If Not mAdo.isNullDate(dt認定開始) Then
                    .Text1 = Strings.Mid(fc.d日付関係.和暦YM(dt認定開始), 1, 2)
                Else
                    .Text1 = "平成"
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = HH4 / 2
                ' The era cell is (540 − 405) / 2 wide, and nine boxes of 45 fill the 405-wide
                ' frame beside it.
                .width = (HW42 - 405) / 2
                .FrameBold = 5
            End With

            If "" <> 利用者Rec._My様式七_明細番号99レコード.認定有効期間_開始 Then
                s和暦日付 = Strings.Mid(fc.d日付関係.和暦YMD(dt認定開始), 3)
            Else
                s和暦日付 = "  年  月  日"
            End If

            For i = 1 To 9
                If i = 1 Then
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    cg枠 = New c印刷_Cell
                    With cg枠
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = cg.left
                        .top = cg.top
                        .width = 405
                        .height = cg.height
                        .FrameBold = 5
                    End With
                Else
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With cg
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .Text1 = Strings.Mid(s和暦日付, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 45
                    .FrameBold = 1
                End With
            Next
            pDataList.Add(cg枠)

            ' This fills from the last date box to printWidth, so the start row's border reaches
            ' the right edge.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .width = m共通情報.printWidth - .left
                .FrameBold = 5
                .Text1 = "から"
            End With

            If "" <> 利用者Rec._My様式七_明細番号99レコード.認定有効期間_終了 Then
                s年 = Strings.Left(利用者Rec._My様式七_明細番号99レコード.認定有効期間_終了, 4)
                s月 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.認定有効期間_終了, 5, 2)
                s日 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.認定有効期間_終了, 7, 2)
                dt認定終了 = s年 & "/" & s月 & "/" & s日 & " 00:00:00"
            End If

            ' The end-date row is copied right of the label like the start row, then moved down by
            ' its own height into the lower half of HH4.
            cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                If Not mAdo.isNullDate(dt認定終了) Then
                    .Text1 = Strings.Mid(fc.d日付関係.和暦YM(dt認定終了), 1, 2)
                Else
                    .Text1 = "平成"
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = HH4 / 2
                .top = .top + .height
                .width = (HW42 - 405) / 2
                .FrameBold = 5
            End With

            If "" <> 利用者Rec._My様式七_明細番号99レコード.認定有効期間_終了 Then
                s和暦日付 = Strings.Mid(fc.d日付関係.和暦YMD(dt認定終了), 3)
            Else
                s和暦日付 = "  年  月  日"
            End If

            For i = 1 To 9
                If i = 1 Then
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    cg枠 = New c印刷_Cell
                    With cg枠
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = cg.left
                        .top = cg.top
                        .width = 405
                        .height = cg.height
                        .FrameBold = 5
                    End With
                Else
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With cg
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .Text1 = Strings.Mid(s和暦日付, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 45
                    .FrameBold = 1
                End With
            Next
            pDataList.Add(cg枠)

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .width = m共通情報.printWidth - .left
                .FrameBold = 5
                .Text1 = "まで"
            End With

            '担当介護支援専門員番号
            cg = cg.CellCopy(cg生年月日, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .Text1 = "担当介護支援"
                .Text2 = "専門員番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = HH5
                .width = HW4 - 420
                .FrameBold = 5
                .Fontsize = 7
            End With

            cg基準 = cg

            cg枠 = New c印刷_Cell
            With cg枠
                .FrameBold = 5
                .left = cg.left + cg.width
                .top = cg.top
                .width = 420
                .height = cg.height
            End With

            ' The boxes are filled only when i担当番号 is nonzero, so a number whose Val is zero
            ' prints blank. Seven boxes of 52 and an eighth of 56 total 420, the frame width.
            If 利用者Rec._My様式七_明細番号99レコード.担当介護支援専門員番号 <> "" Then
                i担当番号 = CInt(Val(利用者Rec._My様式七_明細番号99レコード.担当介護支援専門員番号))
            End If

            For i = 1 To 8
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .Fontsize = 8
                    If i = 8 Then
                        .width = 56
                    Else
                        .width = 52
                    End If
                    .FrameBold = 1
                    If i担当番号 <> 0 Then
                        .Text1 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.担当介護支援専門員番号, i, 1)
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With
            Next
            pDataList.Add(cg枠)

            'サービス計画作成依頼届出年月日
            If "" <> 利用者Rec._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日 Then
                s年 = Strings.Left(利用者Rec._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 4)
                s月 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 5, 2)
                s日 = Strings.Mid(利用者Rec._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 7, 2)
                dt届出 = s年 & "/" & s月 & "/" & s日 & " 00:00:00"
            End If

            ' Copied right of the 420-wide frame, so the request-date label follows the eight
            ' number boxes in the same row.
            cg = cg.CellCopy(cg枠, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = "サービス計"
                .Text2 = "画作成依頼"
                .Text3 = "届出年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = HW41
                .FrameBold = 5
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                ' As with the validity dates, a missing request date prints 平成 as the era. The
                ' cell is (540 − 405) / 2 wide, beside a 405-wide frame of nine boxes.
                If Not mAdo.isNullDate(dt届出) Then
                    .Text1 = Strings.Mid(fc.d日付関係.和暦YM(dt届出), 1, 2)
                Else
                    .Text1 = "平成"
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = (HW42 - 405) / 2
                .FrameBold = 5
            End With

            If "" <> 利用者Rec._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日 Then
                s和暦日付 = Strings.Mid(fc.d日付関係.和暦YMD(dt届出), 3)
            Else
                s和暦日付 = "  年  月  日"
            End If

            For i = 1 To 9
                If i = 1 Then
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    cg枠 = New c印刷_Cell
                    With cg枠
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .left = cg.left
                        .top = cg.top
                        .width = 405
                        .height = cg.height
                        .FrameBold = 5
                    End With
                Else
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With cg
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .Text1 = Strings.Mid(s和暦日付, i, 1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 45
                    .FrameBold = 1
                End With
            Next
            pDataList.Add(cg枠)

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = m共通情報.printWidth - .left
                .FrameBold = 5
            End With

            ' A second cell covers the same filler area with a thin frame, AttrLine set and its
            ' height negated. c印刷_Cell receives the negative height as given.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With cg
                .FrameBold = 1
                .AttrLine = True
                .height = -.height
            End With

            '給付費明細欄
            cg = cg.CellCopy(cg被保険者, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .height = 500
            End With

            cg基準 = cg
            ltop = cg.top + cg.height

            ' Six single characters are stacked in 40-high frameless cells, starting 150 below the
            ' area's top and ending 390 down within the 500 height.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With cg
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .top = .top + 150
                .height = 40
                .Text1 = "給"
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg.Text1 = "付"
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg.Text1 = "費"
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg.Text1 = "明"
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg.Text1 = "細"
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg.Text1 = "欄"

            '----内容
            'セルの幅
            Dim cW_2_サービス内容 As Short = 360
            ' Every column width is a multiple of the 42 box width, so each header lines up with
            ' the digit boxes beneath it: 6 boxes for the code, 4 for units, 2 for count and 5 for
            ' service units.
            Dim cW21_項目タイトル As Short = 42
            Dim cW22_サービスコード As Short = cW21_項目タイトル * 6
            Dim cW23_単位数 As Short = cW21_項目タイトル * 4
            Dim cW24_回数 As Short = cW21_項目タイトル * 2
            Dim cW25_サービス単位数 As Short = cW21_項目タイトル * 5
            Dim cW27_摘要 As Integer = 190
            '-------

            'サービス内容
            cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .width = cW_2_サービス内容
                .height = 50
                .Text1 = "サービス内容"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            cg基準 = cg

            'サービスコード
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = cW22_サービスコード
                .Text1 = "サービスコード"
            End With

            '単位数
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = cW23_単位数
                .Text1 = "単位数"
            End With

            '回数
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = cW24_回数
                .Text1 = "回数"
            End With

            'サービス単位数
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .width = cW25_サービス単位数
                .Text1 = "サービス単位数"
            End With

            '摘要
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = cW27_摘要
                .Text1 = "摘要"
            End With

            'サービス単位数合計
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = m共通情報.printWidth - .left
                .Text1 = "サービス単位数合計"
            End With

            '値
            wkCellWidth = cg.width
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg合計 = cg

            ' This is a zero-width anchor at the value cell's left edge. Each right copy starts
            ' where the previous box ended, so the first box begins at that edge. With six strings
            ' returned, six boxes of wkCellWidth / 6 fill the column.
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cg.width = 0
            ' Val yields 0 for non-numeric text, and CInt throws if the value is outside the
            ' Integer range.
            For Each str1 As String In m共通情報.数値_枠_変換(fc介護者数, CInt(Val(利用者Rec._My様式七_明細番号99レコード.単位数合計)), True)
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .FrameBold = 1
                    .width = (wkCellWidth / fc介護者数)
                    .Text1 = str1
                End With
            Next

            '請求額合計
            cg = cg.CellCopy(cg合計, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = m共通情報.printWidth - .left
                .Text1 = "請求額合計"
            End With

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.下, 1)
            cg合計 = cg

            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            cg.width = 0
            For Each str2 As String In m共通情報.数値_枠_変換(fc介護者数, CInt(Val(利用者Rec._My様式七_明細番号99レコード.請求金額)), True)
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .FrameBold = 1
                    .width = (wkCellWidth / fc介護者数)
                    .Text1 = str2
                End With
            Next

            ' A 300-high filler below the totals, followed by an AttrLine overlay of the same area
            ' like the one in the request-date row.
            cg = cg.CellCopy(cg合計, pDataList, en.印刷セル_コピー方向.下, 1)
            With cg
                .height = 300
            End With
            cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With cg
                .FrameBold = 1
                .AttrLine = True
                .height = -.height
            End With

            '------------------------------------
            'ここまでが項目

            '給付費明細のデータ部
            '----
            利用者Rec.ListOfRecord.Sort()
            ' Each detail row is copied below cg基準, and cg基準 then moves to that row's name cell.
            ' Rows therefore stack downward 50 at a time under the サービス内容 header.
            For Each 記録Row In 利用者Rec._My様式七_明細List
                '---------------------------------------
                'サービス内容
                If 記録Row Is Nothing Then 記録Row = New cRecord
                bTimeViewDeta = Not (記録Row.サービス名称 = "")

                cg = cg.CellCopy(cg基準, pDataList, en.印刷セル_コピー方向.下, 1)
                With cg
                    .FontName = "ＭＳ ゴシック"
                    If Len(記録Row.サービス名称) <= 10 Then
                        .Fontsize = 6
                    Else
                        .Fontsize = 6
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .height = 50
                    .Text1 = 記録Row.サービス名称
                End With

                cg基準 = cg

                'サービスコード
                '------------
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With

                ' The service code gets two thick frames. The first is narrowed to two boxes (84)
                ' after the digits are placed. The second is copied to its right and set to four
                ' boxes (168), so the six digits are framed as groups of 2 and 4.
                cg枠 = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                cg.width = 0
                For i = 1 To 6
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    With cg
                        .FrameBold = 1
                        .width = cW21_項目タイトル
                        .Text1 = Mid(記録Row.サービスコード, i, 1)
                    End With
                Next
                cg枠.width = cW21_項目タイトル * 2
                pDataList.Add(cg枠)

                cg枠 = cg.CellCopy(cg枠, pDataList, en.印刷セル_コピー方向.右, 1)
                cg枠.width = cW21_項目タイトル * 4

                '単位数
                '------------
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .FrameBold = 5
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = cW23_単位数
                End With

                ' Units, count and service units follow the same pattern: a thick frame copied
                ' over the column, a zero-width anchor, then one 42-wide box per string returned.
                cg枠 = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                cg.width = 0
                For Each str4 As String In m共通情報.数値_枠_変換(4, 記録Row.単位数, bTimeViewDeta)
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    With cg
                        .FrameBold = 1
                        .width = cW21_項目タイトル
                        .Text1 = str4
                    End With
                Next
                pDataList.Add(cg枠)

                '回数
                '------------
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .FrameBold = 5
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = cW24_回数
                End With

                cg枠 = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                cg.width = 0
                For Each str32 As String In m共通情報.数値_枠_変換(2, 記録Row.日数_回数, bTimeViewDeta)
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    With cg
                        .FrameBold = 1
                        .width = cW21_項目タイトル
                        .Text1 = str32
                    End With
                Next
                pDataList.Add(cg枠)

                'サービス単位数
                '------------
                cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .FrameBold = 5
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = cW25_サービス単位数
                End With

                cg枠 = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.同位置, 1)
                cg.width = 0
                For Each str5 As String In m共通情報.数値_枠_変換(5, 記録Row.サービス単位数, bTimeViewDeta)
                    cg = cg.CellCopy(cg, pDataList, en.印刷セル_コピー方向.右, 1)
                    With cg
                        .FrameBold = 1
                        .width = cW21_項目タイトル
                        .Text1 = str5
                    End With
                Next
                pDataList.Add(cg枠)

                '摘要
                '------------
                cg = cg.CellCopy(cg枠, pDataList, en.印刷セル_コピー方向.右, 1)
                With cg
                    .width = cW27_摘要
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Text1 = 記録Row.摘要
                End With
            Next
        Next

    End Sub
End Class
