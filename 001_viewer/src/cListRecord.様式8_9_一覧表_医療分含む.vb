Imports _医療保険告示コード

Partial Public Class cListRecord

    '様式８－９用 2003/04
    '  一覧編集用
    '様式8－9一覧表の出力（ヘッダー）
    Private Sub print様式8_9_一覧表_医療分含む_Header(ByVal pdList As List(Of c印刷_Cell),
                                              ByVal Nengetu As String,
                                              ByVal PageNo As Int32,
                                              ByVal printWidth As Int32)
        Dim HeaderColor As Long = RGB(&HD4, &HD4, &HD4)         'ヘッダー色　灰色（212,212,212）
        '変換
        Dim tateLeft, yokoTop As Int32
        Dim printStr(0) As String
        '印刷位置（上と左）
        tateLeft = 100  '0.1mm単位
        yokoTop = 50
        Dim pCell As New c印刷_Cell
        pdList.Add(pCell)
        ' The switch on 交換情報識別番号 picks the form-number caption. 7183 prints ０８ and 7194 or 7195
        ' prints ０９, and no other value assigns Text1 here.
        With pCell
            Select Case Val(交換情報識別番号)
                Case 7183 '特養
                    .Text1 = "様式番号 ０８"
                Case 7194, 7195 '老健・医療院
                    .Text1 = "様式番号 ０９"
            End Select
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = tateLeft + 1500 + 300
            .top = yokoTop + 50
            .width = 0
        End With
        '
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            ' Nengetu must begin with four year digits followed by the month, because the date
            ' string is rebuilt as year/month/01. Mid(…,5,6) takes up to six characters from
            ' position 5, so anything after the month ends up in the date text and CDate throws if
            ' it cannot parse the result.
            .Text1 = "給付明細内容一覧《医療・食費等》（" & Print対象年月_文字列設定(CDate(Mid(Nengetu, 1, 4) & "/" & Mid(Nengetu, 5, 6) & "/01 00:00:00")) & " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 18
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True         '枠なし
            .left = tateLeft + 0
            .top = yokoTop + 50
            .height = 0
            .width = 0
        End With
        '
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            Select Case Val(交換情報識別番号)
                Case 7183 '特養
                    .Text1 = "特養"
                Case 7194, 7195 '老健
                    .Text1 = "老健"
            End Select
            .Text1 = .Text1 & Space(20)
            .Text1 = ""
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' This cell is right-aligned and anchored at printWidth, the right edge of the
            ' printable area.
            .left = printWidth
            .top = yokoTop + 50
            .height = 0
        End With
        '
        Dim pCell事業所 As New c印刷_Cell
        pdList.Add(pCell事業所)
        With pCell事業所
            .NoFrame = True
            .Text1 = 事業所番号
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = yokoTop + 5
            .height = 0
            .width = printWidth
        End With
        'ヘッダー項目
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            '頁番号
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "P" & PageNo & " "
        End With
        '  内部データ項目幅と座標
        m一覧医療系含む_Width保険者番号 = 120
        m一覧医療系含む_Width被保険者番号 = 160
        m一覧医療系含む_Width氏名 = 200
        m一覧医療系含む_Width費用総額 = 190
        m一覧医療系含む_Width利用者負担額 = 160

        m一覧医療系含む_Width保険分_請求額 = 190
        m一覧医療系含む_Width保険分_利用者負担額 = 160

        m一覧医療系含む_Width保険分_公費請求額 = m一覧医療系含む_Width保険分_請求額
        m一覧医療系含む_Width保険分_本人負担額 = m一覧医療系含む_Width保険分_利用者負担額

        m一覧医療系含む_Width医療分_請求額 = m一覧医療系含む_Width保険分_請求額 - 30
        m一覧医療系含む_Width医療分_利用者負担額 = m一覧医療系含む_Width保険分_利用者負担額 - 30

        m一覧医療系含む_Width医療分_公費請求額 = m一覧医療系含む_Width医療分_請求額 - 30
        m一覧医療系含む_Width医療分_本人負担額 = m一覧医療系含む_Width医療分_利用者負担額 - 30


        ' The meal-cost (特定入所者サービス費) columns reuse the medical widths. With the current values the
        ' meal-cost insurance pair is therefore 160 + 130 = 290 wide and its public pair 130 + 100
        ' = 230.
        m一覧医療系含む_Width特定入所者サービス費_請求額 = m一覧医療系含む_Width医療分_請求額
        m一覧医療系含む_Width特定入所者サービス費_利用者負担額 = m一覧医療系含む_Width医療分_利用者負担額

        m一覧医療系含む_Width特定入所者サービス費_公費請求額 = m一覧医療系含む_Width医療分_公費請求額
        m一覧医療系含む_Width特定入所者サービス費_本人負担額 = m一覧医療系含む_Width医療分_本人負担額

        '-----
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = .top + 20
            .left = tateLeft + 60
            m一覧医療系含む_Left保険者番号 = .left
            .width = m一覧医療系含む_Width保険者番号
            .height = 70
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "保険者"
            .Text2 = "番号　"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        '
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width被保険者番号
            .Text1 = "被保険者"
            .Text2 = "番号"
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width氏名
            .Text1 = "　"
            .Text2 = "氏名"
            .BackColor = Color.White
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width費用総額
            ' Saves where the cost-total column starts. The Footer adds the column width to this
            ' to right-align the grand total under the same column edge.
            m一覧医療系含む_Left費用総額 = .left
            .Text1 = "　　　　"
            .Text2 = "費用合計"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width利用者負担額
            .Text1 = "利用者"
            .Text2 = "負担額"
            .BackColor = Color.White
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            ' Each paired caption spans both of its sub-columns, here 190 + 160. Its two-part
            ' second line labels the claim and burden amounts printed below.
            .width = m一覧医療系含む_Width保険分_請求額 + m一覧医療系含む_Width保険分_利用者負担額
            .Text1 = "　　介護保険分　"
            .Text2 = "請求額　　負担額"
            .BackColor = Color.White
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width保険分_公費請求額 + m一覧医療系含む_Width保険分_本人負担額
            .Text1 = "　　介護公費分　"
            .Text2 = "請求額　　負担額"
            .BackColor = Color.White
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width医療分_請求額 + m一覧医療系含む_Width医療分_利用者負担額
            .Text1 = "　　医療保険分　"
            .Text2 = "　請求額　負担額"
            .BackColor = Color.White
        End With
        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width医療分_公費請求額 + m一覧医療系含む_Width医療分_本人負担額
            .Text1 = "　　医療公費分　"
            .Text2 = "　 請求額 負担額"
        End With

        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width特定入所者サービス費_請求額 + m一覧医療系含む_Width特定入所者サービス費_利用者負担額
            .Text1 = "　　食費等保険分 "
            .Text2 = "　 請求額  負担額"
            .BackColor = Color.White
        End With

        'カラム
        Dim pCell注記 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell注記
            pCell注記.top = .top - (.height + 10)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .Text1 = "　　　「医療」・・・・特定治療・特別療養費"
            .Text2 = "　　　「食費等」・・・特定入所者サービス費"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        'カラム
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = m一覧医療系含む_Width特定入所者サービス費_公費請求額 + m一覧医療系含む_Width特定入所者サービス費_本人負担額
            .Text1 = "　　食費等公費分 "
            .Text2 = "　 請求額 負担額"
        End With


        'ヘッダーライン
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = tateLeft
            .width = printWidth - .left
            .top = .top + 10
            .height = 0
            .AttrLine = True   '枠属性（罫線）
            .FrameBold = 8
        End With
    End Sub

    '様式8－9一覧表の出力（内部項目）
    Private Sub print様式8_9_一覧表_医療分含む_Detail(ByVal pdList As List(Of c印刷_Cell),
                                              ByVal iKyufuMeisaiItiran() As Type様式6_8_9_一覧,
                                              ByRef lineCnt As Int32,
                                              ByVal printWidth As Int32,
                                              ByRef endOfTop As Int32)
        Dim HeaderColor As Long = RGB(&HD4, &HD4, &HD4)         'ヘッダー色　灰色（212,212,212）
        '変換
        Dim tateLeft, yokoTop As Int32
        Dim printStr(0) As String
        '印刷位置（上と左）
        tateLeft = 100  '0.1mm単位
        '内部データ項目
        For N1 As Int32 = 1 To 36
            Dim pCell As New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .NoFrame = True
                ' The row-number cell has width 0 and is right-aligned, so the number ends at
                ' tateLeft + 45 = 145. That is just left of the insurer-number column at 160.
                .left = tateLeft + 45
                .width = 0
                .top = endOfTop
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = lineCnt & " "
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left = m一覧医療系含む_Left保険者番号
                .width = m一覧医療系含む_Width保険者番号
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Only the last six characters of the insurer number are printed.
                .Text1 = Right(iKyufuMeisaiItiran(lineCnt).保険者番号, 6)
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .width = m一覧医療系含む_Width被保険者番号
                .Text1 = iKyufuMeisaiItiran(lineCnt).被保険者番号
            End With


            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .width = m一覧医療系含む_Width氏名
                ' Names longer than 8 characters are cut to their first 7. A 9-character name
                ' prints 7 characters, while an 8-character name prints whole.
                If Len(iKyufuMeisaiItiran(lineCnt).氏名) > 8 Then
                    .Text1 = Mid(iKyufuMeisaiItiran(lineCnt).氏名, 1, 7)
                Else
                    .Text1 = iKyufuMeisaiItiran(lineCnt).氏名
                End If
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            ' From here each amount cell has width 0 and is right-aligned. After each copy its
            ' left is pushed forward by that column's width, so the running left is the right edge
            ' of the current column. Because the edges come from the same width fields as the
            ' header captions, the figures line up under them.
            With pCell
                .left += m一覧医療系含む_Width費用総額
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' The "#,###,##0" pattern groups thousands and always shows at least one digit.
                ' 1234567 prints as 1,234,567 and 0 prints as 0.
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).費用合計, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).利用者負担額, "#,###,##0")
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).保険請求額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).保険利用者負担額, "#,###,##0")
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).公費請求額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).公費本人負担額, "#,###,##0")
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_保険請求額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_利用者負担額, "#,###,##0")
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_公費請求額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).医療分_公費本人負担額, "#,###,##0")
            End With

            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_保険請求額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_利用者負担額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_公費請求額, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran(lineCnt).特定入所者サービス費_公費本人負担額, "#,###,##0")
            End With

            'ヘッダーライン
            endOfTop += pCell.height - 2
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
            With pCell
                .left = tateLeft
                .width = printWidth - .left
                .top = endOfTop
                .height = 0
                .AttrLine = True   '枠属性（罫線）
                .FrameBold = 1
            End With
            endOfTop += 5
            lineCnt += 1
            ' Stops as soon as the record just printed was the last array element. A page can
            ' therefore end with fewer than 36 rows.
            If lineCnt > UBound(iKyufuMeisaiItiran) Then
                Exit For
            End If
        Next
    End Sub

    '合計額の印字
    Private Sub print様式8_9_一覧表_医療分含む_Footer(ByVal pdList As List(Of c印刷_Cell),
                                               ByVal kensu As Int32,
                                               ByVal iKyufuMeisaiItiran As Type様式6_8_9_一覧,
                                               ByVal printWidth As Int32,
                                               ByVal endOfTop As Int32)
        Dim HeaderColor As Long = RGB(&HD4, &HD4, &HD4)         'ヘッダー色　灰色（212,212,212）
        '変換
        Dim tateLeft, yokoTop As Int32
        Dim printStr(0) As String
        '印刷位置（上と左）
        tateLeft = 100  '0.1mm単位
        yokoTop = 50
        '表のアンダーライン
        Dim pCell As New c印刷_Cell
        pdList.Add(pCell)
        '表のアンダーライン
        With pCell
            .left = tateLeft
            .width = printWidth - .left
            .top = endOfTop + 20
            .height = 0
            .AttrLine = True   '枠属性（罫線）
            .FrameBold = 8
        End With
        '件数のラベルとデータ
        If kensu > 0 Then
            pCell = New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .NoFrame = True
                .left = tateLeft + 40
                .width = 0
                .top = endOfTop + 30
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = kensu & " "
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                .left = tateLeft + 60
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "合計"
                .left = tateLeft + 400
            End With
            '―――――
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .FontBold = True
                ' Sets the start explicitly instead of continuing the chain from the "合計" label.
                ' It uses the saved column left plus its width, which gives the same right edge as
                ' the detail rows' cost-total figures.
                .left = m一覧医療系含む_Left費用総額 + m一覧医療系含む_Width費用総額
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(iKyufuMeisaiItiran.費用合計, "#,###,##0")
            End With
            'カラム
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            ' The remaining total cells follow the same width-0, right-aligned chaining as the
            ' detail rows. Each total lands under the matching detail column.
            With pCell
                .left += m一覧医療系含む_Width利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.利用者負担額, "#,###,##0")
            End With

            'カラム
            '　　・請求額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_請求額
                .Text1 = Format(iKyufuMeisaiItiran.保険請求額, "#,###,##0")
            End With
            '　負担額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.保険利用者負担額, "#,###,##0")
            End With

            '　　・請求額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran.公費請求額, "#,###,##0")
            End With
            '　負担額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width保険分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran.公費本人負担額, "#,###,##0")
            End With

            ' 　　・請求額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_請求額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_保険請求額, "#,###,##0")
            End With
            '　 負担額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_利用者負担額, "#,###,##0")
            End With

            '　　・請求額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_公費請求額, "#,###,##0")
            End With
            '　負担額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width医療分_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran.医療分_公費本人負担額, "#,###,##0")
            End With
            '　　・請求額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_請求額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_保険請求額, "#,###,##0")
            End With
            '　負担額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_利用者負担額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_利用者負担額, "#,###,##0")
            End With
            '　　・請求額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_公費請求額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_公費請求額, "#,###,##0")
            End With
            '　負担額
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .left += m一覧医療系含む_Width特定入所者サービス費_本人負担額
                .Text1 = Format(iKyufuMeisaiItiran.特定入所者サービス費_公費本人負担額, "#,###,##0")
            End With
        End If
    End Sub

End Class
