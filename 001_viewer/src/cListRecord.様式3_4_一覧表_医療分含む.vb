' Builds the print cells for a benefit-detail listing that includes medical amounts: a page header
' with column headings, up to 36 detail rows per call, and a footer with a count and one totals
' row. Each method appends c印刷_Cell objects to the shared pdList. Most cells are made by copying
' the previous cell with CellCopy, so only the properties that differ are set each time. Vertical
' position is carried in endOfTop: Detail advances it by reference, and Footer takes it by value
' and draws below it. Detail and Footer place their money columns with the same m一覧医療系含む_ width
' fields, in the same order. The header reads class members 交換情報識別番号, 年月, 事業所番号 and 事業所名称.
Partial Public Class cListRecord
    '交換情報グループ

    '基本情報グループ

    '給付グループ

    Private Sub print様式3_4_一覧表_医療分含む_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal iKyufuMeisaiItiran() As Type様式2_3_4_一覧, ByRef lineCnt As Integer, ByRef personCnt As Integer, ByVal printWidth As Integer, ByRef endOfTop As Integer)
        Dim backColor_Teitekiyou_System As Long
        Dim Left_index As Integer
        Dim i As Integer
        Dim iCell As c印刷_Cell
        Dim iStr(0) As String
        backColor_Teitekiyou_System = RGB(212, 212, 212)
        Left_index = 100

        ' 36 caps the rows per call. Each row uses 43 units of height, so a full call advances
        ' endOfTop by 36 × 43 = 1548.
        For i = 1 To 36
            '枠線、行番号
            iCell = New c印刷_Cell
            pdList.Add(iCell)
            ' The row-number cell is the first cell of the row and every other cell in the row is
            ' copied from it, so its top of endOfTop and its height of 40 set the row's vertical
            ' placement.
            With iCell
                .NoFrame = True
                .left = Left_index + 45
                .width = 0
                .top = endOfTop
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = CStr(lineCnt) + " "
            End With

            '保険者番号
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left = m一覧医療系含む_Left保険者番号
                .width = m一覧医療系含む_Width保険者番号
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Right(…, 6) keeps the last six characters; a shorter value is printed whole.
                .Text1 = Right(iKyufuMeisaiItiran(lineCnt).保険者番号, 6)
            End With

            '被保険者番号
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .width = m一覧医療系含む_Width被保険者番号
                .Text1 = iKyufuMeisaiItiran(lineCnt).被保番号
            End With

            '氏名
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .width = m一覧医療系含む_Width氏名
                ' Names longer than 8 characters are cut to their first 7, while a name of exactly
                ' 8 prints whole; a 10-character name prints its first 7 characters.
                If Len(iKyufuMeisaiItiran(lineCnt).氏名) > 8 Then
                    .Text1 = Mid(iKyufuMeisaiItiran(lineCnt).氏名, 1, 7)
                Else
                    .Text1 = iKyufuMeisaiItiran(lineCnt).氏名
                End If
            End With

            '費用合計
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width費用総額
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).費用合計, "#,###,##0")
            End With

            '利用者負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).利用者負担額, "#,###,##0")
            End With

            '保険分請求額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width保険分_請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).保険請求額, "#,###,##0")
            End With

            '保険分利用者負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width保険分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).保険利用者負担額, "#,###,##0")
            End With

            '保険分公費請求額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width保険分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).公費請求額, "#,###,##0")
            End With

            '保険分本人負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width保険分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).公費本人負担額, "#,###,##0")
            End With

            '医療分請求額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width医療分_請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_保険請求額, "#,###,##0")
            End With

            '医療分_利用者負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width医療分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_利用者負担額, "#,###,##0")
            End With

            '医療分_公費請求額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width医療分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_公費請求額, "#,###,##0")
            End With

            '医療分_本人負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width医療分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_公費本人負担額, "#,###,##0")
            End With

            '特定入所者サービス費_請求額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_保険請求額, "#,###,##0")
            End With

            '特定入所者サービス費_利用者負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_利用者負担額, "#,###,##0")
            End With

            '特定入所者サービス費_公費請求額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_公費請求額, "#,###,##0")
            End With

            '特定入所者サービス費_本人負担額
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_公費本人負担額, "#,###,##0")
            End With
            ' Adding the row height minus 2 puts the rule 38 units below the row top when the
            ' height is 40. The downward copy is then reshaped into a full-width horizontal line
            ' with FrameBold 1, running from left 100 to printWidth.
            endOfTop = endOfTop + iCell.height - 2
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.下, 1)

            'Buttom線　太罫線ーーーーーーー
            With iCell
                .left = Left_index
                .width = printWidth - .left
                .top = endOfTop
                .height = 0
                .AttrLine = True
                .FrameBold = 1
            End With
            ' The extra 5 makes each row use 43 units in all: a row at top 300 puts its rule at
            ' 338 and the next row at 343.
            endOfTop = endOfTop + 5

            ' Both counters rise by one per printed row, so over a call each grows by the number
            ' of rows printed.
            lineCnt += 1
            personCnt += 1

            ' The test comes after the increment, so the loop leaves right after printing the last
            ' element instead of reading past the array's end.
            If lineCnt > UBound(iKyufuMeisaiItiran) Then
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws a rule 20 units below endOfTop and, when kensu is positive, the record count and one
    ''' totals row below it. endOfTop is taken by value, so nothing drawn here moves the caller's
    ''' position. The totals come from the single record passed in; its fields are printed as they
    ''' are and nothing is summed here.
    ''' </summary>
    Private Sub print様式3_4_一覧表_医療分含む_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal kensu As Integer, ByVal iKyufuMeisaiItiran As Type様式2_3_4_一覧, ByVal printWidth As Integer, ByVal endOfTop As Integer)
        Dim backColor_Teitekiyou_System As Long
        Dim Left_index As Integer
        Dim iCell As c印刷_Cell
        Dim iStr(0) As String
        backColor_Teitekiyou_System = RGB(212, 212, 212)
        Left_index = 100

        '件数の印刷
        '枠線---------------------ーーーーーーー
        iCell = New c印刷_Cell
        pdList.Add(iCell)
        With iCell
            .left = Left_index
            .width = printWidth - .left
            .top = endOfTop + 20
            .height = 0
            .AttrLine = True
            ' Uses FrameBold 8, where each detail row's rule uses 1.
            .FrameBold = 8
        End With
        ' With kensu of 0 or less, only the rule is output: no count, no 件 and no totals row.
        If kensu > 0 Then
            '件数
            iCell = New c印刷_Cell
            pdList.Add(iCell)
            With iCell
                .NoFrame = True
                .left = Left_index + 40
                .width = 0
                ' The count sits 30 below endOfTop, which is 10 below the rule; with endOfTop at
                ' 1000, the rule is at 1020 and the count at 1030.
                .top = endOfTop + 30
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = CStr(kensu) + " "
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '「件」
            With iCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                ' The 件 and 合計 cells are copies of the count cell, but their left is reset to the
                ' fixed offsets 160 and 500. They are not placed relative to the count.
                .left = Left_index + 60
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '「合計」
            With iCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "合計"
                .left = Left_index + 400
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '費用総額
            With iCell
                .FontBold = True
                ' The first total is placed absolutely at Left費用総額 plus Width費用総額. Each later
                ' total adds the same width fields, in the same order, that Detail uses for its
                ' rows.
                .left = m一覧医療系含む_Left費用総額 + m一覧医療系含む_Width費用総額
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(iKyufuMeisaiItiran.費用合計, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '利用者負担額
            With iCell
                .left += m一覧医療系含む_Width利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.利用者負担額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '保険請求額
            With iCell
                .left += m一覧医療系含む_Width保険分_請求額
                .Text1 = Format(iKyufuMeisaiItiran.保険請求額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '保険利用者負担額
            With iCell
                .left += m一覧医療系含む_Width保険分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.保険利用者負担額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '公費分
            '公費請求額
            With iCell
                .left += m一覧医療系含む_Width保険分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran.公費請求額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '公費本人負担額
            With iCell
                .left += m一覧医療系含む_Width保険分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran.公費本人負担額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '医療分
            '医療分請求額
            With iCell
                .left += m一覧医療系含む_Width医療分_請求額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_保険請求額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '医療分利用者負担額
            With iCell
                .left += m一覧医療系含む_Width医療分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_利用者負担額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '医療分公費請求額
            With iCell
                .left += m一覧医療系含む_Width医療分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_公費請求額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '医療分本人負担額
            With iCell
                .left += m一覧医療系含む_Width医療分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_公費本人負担額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '特定入所者サービス費_請求額
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_請求額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_保険請求額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '特定入所者サービス費_利用者負担額
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_利用者負担額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '特定入所者サービス費_公費請求額
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_公費請求額, "#,###,##0")
            End With
            iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)

            '特定入所者サービス費_本人負担額
            With iCell
                .left += m一覧医療系含む_Width特定入所者サービス費_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_公費本人負担額, "#,###,##0")
            End With

        End If
    End Sub

    ''' <summary>
    ''' Draws the page header: form number, title with target month, service-kind label, office and
    ''' page number. Below these come a row of two-line column headings and a rule under them. The
    ''' month comes from the class member 年月.
    ''' </summary>
    Private Sub print様式2_3_4_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal Nengetu As String, ByVal PageNo As Integer, ByVal printWidth As Integer)
        Dim iStr(0) As String
        Dim iCell As c印刷_Cell
        Dim iCell2 As c印刷_Cell
        Dim iCell3 As c印刷_Cell
        Dim iCell4 As c印刷_Cell

        Dim Left_index As Integer
        Left_index = 100
        Dim Top_index As Integer
        Top_index = 50
        '「様式番号」
        iCell = New c印刷_Cell
        pdList.Add(iCell)
        With iCell
            ' Val turns the identifier text into a number, which is compared with six en交換情報識別番号
            ' cases. Any other value matches no case and leaves Text1 unset, so no form number is
            ' printed.
            Select Case Val(交換情報識別番号)
                Case en交換情報識別番号.訪問通所Kyufu
                    .Text1 = "様式番号 ０２"
                Case en交換情報識別番号.訪問通所Code
                    .Text1 = "様式番号 ０２の２"
                Case en交換情報識別番号.短期入所生活介護Kyufu
                    .Text1 = "様式番号 ０３"
                Case en交換情報識別番号.短期入所生活介護Code
                    .Text1 = "様式番号 ０３の２"
                Case en交換情報識別番号.短期入所療養介護Kyufu
                    .Text1 = "様式番号 ０４"
                Case en交換情報識別番号.短期入所療養介護Code
                    .Text1 = "様式番号 ０４の２"
            End Select
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = Left_index + 1500
            .top = Top_index + 50
            .width = 0
        End With

        'タイトル
        iCell = New c印刷_Cell
        pdList.Add(iCell)
        With iCell
            Dim Nengetu2 As Date
            ' The title month is built as the text yyyy/mm/01 00:00:00 and converted implicitly to
            ' Date. Mid(年月, 5, 6) takes from the fifth character to at most the tenth, so a
            ' six-character yyyymm value yields its month digits. A string that does not form a
            ' valid date makes this conversion throw.
            Nengetu2 = CStr(Mid(年月, 1, 4) + "/" + Mid(年月, 5, 6) + "/01 00:00:00")
            .Text1 = "給付明細内容一覧（" + Print対象年月_文字列設定(Nengetu2) + " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = Left_index + 0
            .top = Top_index + 50
            .height = 0
            .width = 0
        End With

        '「訪問通所」「特養ショート」「老健ショート」
        iCell = New c印刷_Cell
        pdList.Add(iCell)
        With iCell
            ' The Kyufu and Code identifiers of each service type share one label. With right
            ' alignment at left = printWidth, the 20 trailing spaces keep the visible text 20
            ' spaces short of the right edge.
            Select Case Val(交換情報識別番号)
                Case en交換情報識別番号.訪問通所Kyufu, en交換情報識別番号.訪問通所Code
                    .Text1 = "訪問通所" + Space(20)
                Case en交換情報識別番号.短期入所生活介護Kyufu, en交換情報識別番号.短期入所生活介護Code
                    .Text1 = "特養ショート" + Space(20)
                Case en交換情報識別番号.短期入所療養介護Kyufu, en交換情報識別番号.短期入所療養介護Code
                    .Text1 = "老健ショート" + Space(20)
            End Select
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = Top_index + 50
            .height = 0
        End With

        '事業所番号、事業所名称
        iCell4 = New c印刷_Cell
        pdList.Add(iCell4)
        With iCell4
            .NoFrame = True
            ' When 事業所番号 equals "全事業所分", Text1 is never assigned here, so no office number or name
            ' is set.
            If 事業所番号 <> "全事業所分" Then .Text1 = 事業所番号 + " " + 事業所名称
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = Top_index + 5
            .height = 0
            .width = printWidth
        End With

        'ページ数
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With iCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .FontBold = False
            .Text1 = "P" & CStr(PageNo) & " "
        End With

        '２行目
        '「保険者番号」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.下, 1)
        With iCell
            .top += 20
            .left = Left_index + 60
            .height = 70
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "保険者"
            .Text2 = "番号　"
            .width = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        '「被保険者番号」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 180
            .Text1 = "被保険"
            .Text2 = "者番号"
        End With
        '「氏名」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 350
            .Text1 = "　"
            .Text2 = "氏名"
        End With
        '「単位数」「点数」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            ' Places this heading at 100 + 570 − 20 = 650.
            .left = Left_index + 570 - 20
            .Text1 = "単位数"
            .Text2 = "　点数"
        End With
        '「費用合計」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 740
            .Text1 = "　"
            .Text2 = "費用合計"
        End With
        '「利用者負担額」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 940
            .Text1 = "利用者"
            .Text2 = "負担額"
        End With
        '「保険分」
        '「請求額」
        '「利用者負担額」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 1130
            .Text1 = "　　保険分　　　　　"
            .Text2 = "請求額　利用者負担額"
        End With
        '罫線
        iCell2 = New c印刷_Cell
        pdList.Add(iCell2)
        With iCell2
            .AttrLine = True
            .FrameBold = 1
            .left = iCell.left
            .width = 335
            .top = iCell.top + iCell.height / 2 + 2
        End With
        ' Two copies of the line are given width 0 and height 10 to form short vertical ticks, the
        ' first at the line's left end and the second moved to left + 335. Together they bracket
        ' the 保険分 group.
        iCell3 = iCell.CellCopy(iCell2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With iCell3
            .width = 0
            .height = 10

        End With
        iCell3 = iCell.CellCopy(iCell3, pdList, en.印刷セル_コピー方向.同位置, 1)
        iCell3.left = iCell2.left + iCell2.width

        '「公費分」
        '「請求額」
        '「本人負担額」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 1470
            .Text1 = "　　　公費分"
            .Text2 = "請求額　本人負担額"
        End With
        '罫線
        iCell2 = New c印刷_Cell
        pdList.Add(iCell2)
        With iCell2
            .AttrLine = True
            .FrameBold = 1
            .left = iCell.left
            .width = 310
            .top = iCell.top + iCell.height / 2 + 2
        End With
        iCell3 = iCell.CellCopy(iCell2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With iCell3
            .width = 0
            .height = 10
        End With
        iCell3 = iCell.CellCopy(iCell3, pdList, en.印刷セル_コピー方向.同位置, 1)
        iCell3.left = iCell2.left + iCell2.width

        '「サービス」
        '「コード日数」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 1780
            .Text1 = "サービス"
            .Text2 = "ｺｰﾄﾞ日数"

        End With
        '「計画」
        '「単位数」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 1930
            .Text1 = "　計画"
            .Text2 = "単位数"
        End With
        '「限度額管理単位数」
        '「対象」「対象外」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 2050
            .Text1 = "限度額管理単位数"
            .Text2 = "　対象　対象外"
        End With

        '「単位数」「点数」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 2310
            .Text1 = "単位数"
            .Text2 = "　点数"
        End With

        '「公費分」
        '「単位数」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 2420
            .Text1 = "公費分"
            .Text2 = "単位数"
        End With

        '「単位数」
        '「単価」
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.右, 1)
        With iCell
            .left = Left_index + 2530
            .Text1 = "単位数"
            .Text2 = "　単価"
        End With

        ' A final downward copy becomes a FrameBold 8 rule from left 100 to printWidth, 10 below
        ' the top the copy gives. Nothing is returned, so the caller sets the endOfTop at which
        ' the first detail row starts.
        iCell = iCell.CellCopy(iCell, pdList, en.印刷セル_コピー方向.下, 1)
        With iCell
            .left = Left_index
            .width = printWidth - .left
            .top = .top + 10
            .height = 0
            .AttrLine = True
            .FrameBold = 8
        End With
    End Sub
End Class
