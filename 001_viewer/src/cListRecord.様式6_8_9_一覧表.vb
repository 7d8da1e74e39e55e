' Builds the printed list of billing records as a flat list of print cells, split into a page
' header, a block of up to 36 detail rows and a totals footer. Each routine appends cells to the
' caller's pdList, so the caller controls page order by calling Header, then Detail, then Footer
' for each page. Detail and Footer share the vertical position endOfTop: Detail advances it by
' reference and Footer draws below the value it receives. Most cells after the first in each group
' come from CellCopy of the previous cell, so font, size, alignment and frame settings carry
' forward unless they are reset.
Partial Public Class cListRecord

#Region " 汎用様式6-8-9　入所日数が毎月の請求日数（日数）と異なる利用者の請求内容一覧　印刷処理 "
    Private Sub print様式6_8_9_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal Nengetu As String, ByVal PageNo As Integer, ByVal printWidth As Integer)
        Dim S(0) As String
        Dim cellL As Long = RGB(212, 212, 212)
        Dim startOfLeft As Integer = 100
        Dim startOfTop As Integer = 50
        '○罫線を引く---------------------------------------------
        '現在：７行-------------------------------------------------------------
        Dim cell1 As New c印刷_Cell
        pdList.Add(cell1)
        With cell1
            Dim 様式番号 As String = "様式番号 ０６"
            ' The exchange identifier chooses the form-number suffix; a value not listed here
            ' leaves Text1 at the cell's default.
            Select Case Val(交換情報識別番号)
                Case 7171 : .Text1 = 様式番号
                Case 7172 : .Text1 = 様式番号 & "の２"
                Case 7173 : .Text1 = 様式番号 & "の３"
                Case 7174 : .Text1 = 様式番号 & "の４"
                Case 7177 : .Text1 = 様式番号 & "の７"
                Case 7183 : .Text1 = "様式番号 ０８"
                Case 7194, 7195 : .Text1 = "様式番号 ０９"
            End Select

            .FontName = "ＭＳ ゴシック"           'フォント名        別紙１
            .Fontsize = 11                          'フォントサイズ
            .FontBold = False                      '太字

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = startOfLeft + 1500
            .top = startOfTop + 50
            .width = Nothing
        End With
        '-------------------------------------------------------------------
        Dim cell2 As New c印刷_Cell
        pdList.Add(cell2)
        With cell2
            Dim dt As Date
            ' Nengetu must start with a four-digit year followed by the month. Mid from position 5
            ' with length 6 takes everything after the year, so any extra characters would also
            ' reach CDate and make the conversion fail.
            dt = CDate(Mid(Nengetu, 1, 4) & "/" & Mid(Nengetu, 5, 6) & "/01 00:00:00")
            .Text1 = "給付明細内容一覧（" & m共通情報.Print対象年月_文字列設定(dt) & " 月分）"
            .FontName = "ＭＳ ゴシック"           'フォント名        別紙１
            .Fontsize = 20                          'フォントサイズ
            .FontBold = False                      '太字

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = startOfLeft + 0
            .top = startOfTop + 50
            .height = Nothing
            .width = Nothing
        End With

        '-------------------------------------------------------------------
        Dim cell3 As New c印刷_Cell
        pdList.Add(cell3)
        With cell3
            ' Uses the same identifier values as the form-number cell above, so the facility label
            ' and the form number always change together.
            Select Case Val(交換情報識別番号)
                Case 7171, 7172
                    .Text1 = "共同生活"
                Case 7173, 7174
                    .Text1 = "特定施設"
                Case 7177
                    .Text1 = "特定施設"
                Case 7183
                    .Text1 = "特養"
                Case 7194, 7195
                    .Text1 = "老健"
            End Select
            ' The cell is right-aligned at the left edge printWidth, so the 20 trailing spaces
            ' push the visible label that many character widths to the left of that edge. The
            ' spaces are appended even when no case matched.
            .Text1 = .Text1 & Space(20)
            .FontName = "ＭＳ ゴシック"           'フォント名
            .Fontsize = 11                          'フォントサイズ
            .FontBold = False                      '太字
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = startOfTop + 50
            .height = Nothing
        End With

        '-------------------------------------------------------------------
        Dim cell1_2 As New c印刷_Cell
        pdList.Add(cell1_2)
        With cell1_2
            .NoFrame = True
            ' Right alignment over a cell running from 0 to printWidth puts the business number
            ' flush with the right edge, just above the title row.
            .Text1 = 事業所番号
            .FontName = "ＭＳ ゴシック"           'フォント名
            .Fontsize = 9                          'フォントサイズ
            .FontBold = False                      '太字
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = startOfTop + 5
            .height = Nothing
            .width = printWidth
        End With

        ' The copy starts from the form-number cell's settings and only font and text change here.
        ' pdList goes to CellCopy instead of being added with pdList.Add, as the copies below also
        ' do.
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell1
            .FontName = "ＭＳ ゴシック"           'フォント名
            .Fontsize = 8                          'フォントサイズ
            .FontBold = False                      '太字
            .Text1 = "P" & PageNo & " "
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With cell1

            .top = .top + 20
            .left = startOfLeft + 60
            ' Height 70 leaves room for the two caption lines, and every later caption copy
            ' inherits it.
            .height = 70
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"           'フォント名        別紙１
            .Fontsize = 9                          'フォントサイズ
            .Text1 = "保険者"
            .Text2 = "番号　"
            .width = Nothing
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ


        End With


        '---------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 180
            .Text1 = "被保険"
            .Text2 = "者番号"
        End With
        '------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 350
            .Text1 = "　"
            .Text2 = "氏名"
        End With
        '----------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            ' Caption offsets differ from the detail-row offsets because numeric detail cells are
            ' right-aligned. For example, the stay-days caption starts at +550 and its numbers are
            ' right-aligned in the cell at +600.
            .left = startOfLeft + 550
            .Text1 = "入所"
            .Text2 = "日数"

        End With
        '-----------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 630
            .Text1 = "外泊"
            .Text2 = "日数"
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 710
            .Text1 = "単位数"
            .Text2 = "　点数"
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 810
            .Text1 = "単位数"
            .Text2 = "　単価"
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 920 + 10
            .Text1 = "　"
            .Text2 = "費用合計"
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 1120 - 0
            .Text1 = "利用者"
            .Text2 = "負担額"
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 1310
            .Text1 = "　　保険分　　　　　"
            .Text2 = "請求額　利用者負担額"
        End With
        '-----------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .left = startOfLeft + 1650
            .Text1 = "　　　公費分"
            .Text2 = "請求額　本人負担額"
        End With
        '---------------------------------------------------------------------
        '---------------------------------------------------------------------
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With cell1
            .left = startOfLeft
            .width = printWidth - .left
            .top = .top + 10
            .height = Nothing
            .AttrLine = True
            .FrameBold = 8
        End With


    End Sub

    '汎用様式6-8-9　入所日数が毎月の請求日数（日数）と異なる利用者の請求内容一覧　明細行 印刷処理　ここから --------------------------------------------------------------------------------
    Private Sub print様式6_8_9_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal iKyufuMeisaiItiran() As cListRecord.Type様式6_8_9_一覧, ByRef lineCnt As Integer, ByVal printWidth As Integer, ByRef endOfTop As Integer)

        ' lineCnt is both the row number printed in the first column and the index into
        ' iKyufuMeisaiItiran, and it persists across calls by reference so each page continues
        ' where the last one stopped.
        Dim S(0) As String
        Dim cellL As Long = RGB(212, 212, 212)
        Dim startOfLeft As Integer = 100

        ' At most 36 rows per call. With UBound 40 and lineCnt 1, the first call prints rows 1 to
        ' 36 and leaves lineCnt at 37, and the second call prints 37 to 40 and exits with lineCnt
        ' 41.
        For i As Integer = 1 To 36
            Dim cell1 As New c印刷_Cell
            pdList.Add(cell1)
            With cell1
                .NoFrame = True
                .left = startOfLeft + 45
                .width = Nothing
                ' Every row begins at the running endOfTop rather than at a fixed top, so the
                ' first row's position depends on what the caller passes in.
                .top = endOfTop
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = lineCnt & " "
            End With
            '----------------------------------------------------------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 60
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Only the last six characters of the insurer number are printed; a shorter value
                ' is printed whole.
                .Text1 = Right(iKyufuMeisaiItiran(lineCnt).保険者番号, 6)
            End With
            '----------------------------------------------------------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 180
                .Text1 = iKyufuMeisaiItiran(lineCnt).被保険者番号
            End With
            '-------------------------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 350
                ' Names longer than 8 characters are cut to 7. A 9-character name prints 7
                ' characters, and an 8-character name prints in full.
                If Len(iKyufuMeisaiItiran(lineCnt).氏名) > 8 Then
                    .Text1 = Mid(iKyufuMeisaiItiran(lineCnt).氏名, 1, 7)
                Else
                    .Text1 = iKyufuMeisaiItiran(lineCnt).氏名
                End If
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 600
                ' Right alignment set here carries through the copies for all later numeric
                ' columns of the row.
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' "#0" prints zero as "0" rather than leaving the cell blank.
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).日数, "#0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 670
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).外泊, "#0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 790
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).単位数, "#,##0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 880 + 20
                ' The unit price is held as an integer times 100. A stored 1072 prints as "10.72",
                ' and 500 prints as "05.00" because of the two-digit integer mask.
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).単価 / 100, "00.00")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 1020 + 20
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).費用合計, "#,###,##0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 1190 + 20
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).利用者負担額, "#,###,##0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 1390
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).保険請求額, "#,###,##0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 1560
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).保険利用者負担額, "#,###,##0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 1730
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).公費請求額, "#,###,##0")
            End With
            '-----------------------------------------------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1
                .left = startOfLeft + 1900
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).公費本人負担額, "#,###,##0")
            End With
            '-----------------------------------------------------
            endOfTop = endOfTop + (cell1.height) - 2


            '-------------
            cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
            ' A thin separator (FrameBold 1) under each row spans from startOfLeft to the right
            ' print edge.
            With cell1
                .left = startOfLeft
                .width = printWidth - .left
                .top = endOfTop
                .height = Nothing
                .AttrLine = True
                .FrameBold = 1
            End With
            ' endOfTop is passed by reference, so the caller receives the position below the last
            ' separator and can pass it on to the footer.
            endOfTop = endOfTop + 5

            '------------

            '-------------------------------------------
            lineCnt = lineCnt + 1
            ' The check comes after printing, so lineCnt must not exceed UBound on entry, or the
            ' first row's array access goes out of range.
            If lineCnt > UBound(iKyufuMeisaiItiran) Then
                Exit For
            End If
        Next i

    End Sub
    '-------------------------------------------------------------------
    Private Sub print様式6_8_9_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal kensu As Integer, ByVal iKyufuMeisaiItiran As cListRecord.Type様式6_8_9_一覧, ByVal printWidth As Integer, ByVal endOfTop As Integer)
        ' iKyufuMeisaiItiran here is one record whose fields hold totals, and kensu is the record
        ' count printed before "件".
        Dim S(0) As String
        Dim cellL As Long = RGB(212, 212, 212)
        Dim startOfLeft As Integer = 100
        Dim startOfTop As Integer = 50
        '------------------------------------------------------------------------------------------------------------------

        Dim cell1 As New c印刷_Cell
        pdList.Add(cell1)
        ' This thick rule is always drawn, 20 below the last detail separator, even when there are
        ' no records.
        With cell1
            .left = startOfLeft
            .width = printWidth - .left
            .top = endOfTop + 20
            .height = Nothing
            .AttrLine = True
            .FrameBold = 8
        End With

        ' When kensu is zero or negative, only the closing rule appears and no totals line is
        ' printed.
        If kensu > 0 Then
            '-------------------------------------------------------------------------
            Dim cell1_1 As New c印刷_Cell
            pdList.Add(cell1_1)
            With cell1_1
                .NoFrame = True
                ' The count cell sits at +40 and the "件" label at +60, so the right-aligned count
                ' ends just before the label, matching the row-number layout of the detail lines.
                .left = startOfLeft + 40
                .width = Nothing
                .top = endOfTop + 30
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = kensu & " "
            End With
            '---------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                .left = startOfLeft + 60
            End With
            '-------------------------------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "合計"
                .left = startOfLeft + 400
            End With
            '-------------------------------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            ' Total columns reuse the detail-row left offsets, so each total lines up under its
            ' column.
            With cell1_1
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                ' Bold is carried by the copies, so the unit, cost, user-charge and
                ' insurance-claim totals print bold.
                .FontBold = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(iKyufuMeisaiItiran.単位数, "#,###,##0")
                .left = startOfLeft + 790
            End With
            '-------------------------------------------------------------------
            '-----------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .Text1 = Format(iKyufuMeisaiItiran.費用合計, "#,###,##0")
                .left = startOfLeft + 1020 + 20
            End With
            '-----------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .Text1 = Format(iKyufuMeisaiItiran.利用者負担額, "#,###,##0")
                .left = startOfLeft + 1190 + 20
            End With
            '-----------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .Text1 = Format(iKyufuMeisaiItiran.保険請求額, "#,###,##0")
                .left = startOfLeft + 1390
            End With
            '-----------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                ' Only the insurance user-charge total is set back to normal weight. The next cell
                ' turns bold on again, and the last total inherits it.
                .FontBold = False
                .Text1 = Format(iKyufuMeisaiItiran.保険利用者負担額, "#,###,##0")
                .left = startOfLeft + 1560
            End With
            '-----------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = True
                .Text1 = Format(iKyufuMeisaiItiran.公費請求額, "#,###,##0")
                .left = startOfLeft + 1730
            End With
            '-----------------------------------------------------
            cell1_1 = cell1_1.CellCopy(cell1_1, pdList, en.印刷セル_コピー方向.右, 1)
            With cell1_1
                .Text1 = Format(iKyufuMeisaiItiran.公費本人負担額, "#,###,##0")
                .left = startOfLeft + 1900
            End With
            '-----------------------------------------------------
        End If
    End Sub

#End Region

End Class
