' Builds lists of print cells for two listing reports: the detail rows and totals footer of a
' listing driven by an array of Type様式2_3_4_一覧 rows, and a complete style-7 listing built from
' per-user records. The first detail routine advances the caller's row index and vertical position
' by reference, so repeated calls continue where the last one stopped. For style 7, DoPrint turns
' each user into one c様式7_一覧 row, marking additions by service code and adding the totals into a
' footer object. It then sorts the rows and passes them to JOB印刷, which pages them 38 at a time
' through Header, Detail and Footer. Header picks its column set and widths by comparing 年月 with
' 201204 and returns the top where rows start.
Option Strict Off
Option Explicit On

Imports _請求viewer.cMeisai
Imports _請求viewer.cMyCount
Imports _請求viewer.cMeisai_521_10_T1
Imports _請求viewer.cMeisai_SPC
Imports _請求viewer.xData
Partial Public Class cListRecord

    ''' <summary>
    ''' Prints up to 36 rows starting at array index lineCnt, and stops early once lineCnt passes
    ''' UBound. On return, lineCnt points at the next unprinted row and endOfTop sits below the last
    ''' row, so the caller can start a new page and call again. Each row moves endOfTop by height-2
    ''' plus 5, which is 43. For example, a row starting at 300 leaves endOfTop at 343. personCnt is
    ''' also by reference, so the running person number carries across pages.
    ''' </summary>
    Private Sub print様式2_3_4_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal i給付管理明細一覧() As Type様式2_3_4_一覧, ByRef lineCnt As Integer, ByRef personCnt As Integer, ByVal printWidth As Integer, ByRef endOfTop As Integer)
        Dim bottomSen As Boolean
        Dim dLeftBase As Integer
        Dim i As Integer
        Dim bigSen1 As Boolean
        Dim bigSen2 As Boolean
        Dim pdCell As c印刷_Cell
        Dim aryStr(0) As String

        Dim ZeroBudget As String
        Dim kubunName As String
        Dim typeName As String
        Dim dateName As String

        ZeroBudget = ""
        kubunName = ""
        dateName = ""
        typeName = ""
        '区切り
        bigSen2 = False

        dLeftBase = 100    ' Leftの基準点
        For i = 1 To 36
            bigSen1 = False


            ' This applies only to the first row of a continuation call (lineCnt > 1). If that row
            ' is in the middle of a person's group, bigSen2 makes the identifying columns repeat
            ' on the new page. It is cleared after the first row.
            If (i = 1 And lineCnt > 1) Then
                ' ブレイクしたので、区切り線ﾌﾗｸﾞON
                If i給付管理明細一覧(lineCnt).Is先頭行 = False Then bigSen2 = True
            End If

            '#1　今回の明細の先頭行?
            If (i給付管理明細一覧(lineCnt).Is先頭行) Then
                ' Is先頭行 marks the first row of a new person. That row gets the amount columns, the
                ' next person number and a separator line.
                bigSen1 = True      '　当明細の先頭行であることの設定
            End If

            '連番
            pdCell = New c印刷_Cell
            pdList.Add(pdCell)
            With pdCell
                .NoFrame = True
                .left = dLeftBase + 45
                .width = 0
                .top = endOfTop
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' The number is incremented only on a person's first row. A continuation row at
                ' the top of a page repeats the current number without counting the person again.
                If bigSen1 = True Then
                    personCnt = personCnt + 1
                    .Text1 = CStr(personCnt) & " "
                Else
                    If bigSen2 = True Then
                        .Text1 = CStr(personCnt) & " "
                    End If
                End If
            End With
            '保険者番号
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .left = dLeftBase + 60
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If bigSen1 = True Or bigSen2 = True Then
                    ' Only the last six characters of the insurer number are printed. For example,
                    ' "12345678" prints as "345678".
                    .Text1 = Microsoft.VisualBasic.Right(i給付管理明細一覧(lineCnt).保険者番号, 6)
                End If
            End With
            '被保険者番号
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 180
                If bigSen1 = True Or bigSen2 = True Then
                    .Text1 = i給付管理明細一覧(lineCnt).被保番号
                End If
            End With
            '被保険者氏名
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 350
                If bigSen1 = True Or bigSen2 = True Then
                    ' Names longer than 8 characters are cut to 7, so a 9-character name prints 7
                    ' characters. A name of exactly 8 characters prints in full.
                    If Len(i給付管理明細一覧(lineCnt).氏名) > 8 Then
                        .Text1 = Mid(i給付管理明細一覧(lineCnt).氏名, 1, 7)
                    Else
                        .Text1 = i給付管理明細一覧(lineCnt).氏名
                    End If
                End If
            End With
            '単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 630
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' The unit and money columns print only on a person's first row and stay blank on
                ' the rest of the group, even on a continuation page. The columns from 種類 onward
                ' print on every row.
                If bigSen1 = True Then
                    .Text1 = Format$(i給付管理明細一覧(lineCnt).単位数, "#,##0")
                End If
            End With
            '総費用額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 840
                If bigSen1 = True Then
                    ' The backslash is the currency mark. The format groups thousands, so 1234567
                    ' becomes \1,234,567 and 0 becomes \0.
                    .Text1 = "\" & Format$(i給付管理明細一覧(lineCnt).費用合計, "#,###,##0")
                End If
            End With
            '利用者負担額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 1010 + 20
                If bigSen1 = True Then
                    .Text1 = "\" & Format$(i給付管理明細一覧(lineCnt).利用者負担額, "#,###,##0")
                End If
            End With

            '　保険請求額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .left = dLeftBase + 1220
                If bigSen1 = True Then
                    .Text1 = "\" & Format$(i給付管理明細一覧(lineCnt).保険請求額, "#,###,##0")
                End If
            End With
            '　保険利用者負担額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .left = dLeftBase + 1390
                If bigSen1 = True Then
                    .Text1 = "\" & Format$(i給付管理明細一覧(lineCnt).保険利用者負担額, "#,###,##0")
                End If
            End With
            '　公費請求額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .left = dLeftBase + 1550
                If bigSen1 = True Then
                    .Text1 = "\" & Format$(i給付管理明細一覧(lineCnt).公費請求額, "#,###,##0")
                End If
            End With
            '　公費本人負担額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .left = dLeftBase + 1730
                If bigSen1 = True Then
                    .Text1 = "\" & Format$(i給付管理明細一覧(lineCnt).公費本人負担額, "#,###,##0")
                End If
            End With
            '　種類
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = dLeftBase + 1780
                ' If the kind is numeric, it is padded to two digits, so 3 prints as "03".
                .Text1 = Format$(i給付管理明細一覧(lineCnt).種類, "00")
            End With
            '　日数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = dLeftBase + 1880 + 20
                .Text1 = Format$(i給付管理明細一覧(lineCnt).日数, "#0")
            End With
            '　計画単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .left = dLeftBase + 2010
                .Text1 = Format$(i給付管理明細一覧(lineCnt).計画単位数, "#,###,##0")
            End With
            '　限度額比較　。"　＞"　または　"＜"　または　"="
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            bottomSen = False
            With pdCell
                .left = dLeftBase + 2010 + 60
                ' Compares planned units with units inside the limit. Only the "＜" case sets
                ' bottomSen, which makes the next column bold.
                If i給付管理明細一覧(lineCnt).計画単位数 > i給付管理明細一覧(lineCnt).限度内単位数 Then
                    .Text1 = "＞"
                ElseIf i給付管理明細一覧(lineCnt).計画単位数 < i給付管理明細一覧(lineCnt).限度内単位数 Then
                    .Text1 = "＜"
                    bottomSen = True
                Else
                    .Text1 = "＝"
                End If
            End With
            '限度額以内単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                If bottomSen = True Then
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .FontBold = True
                End If
                .left = dLeftBase + 2150 + 20
                .Text1 = Format$(i給付管理明細一覧(lineCnt).限度内単位数, "#,##0")
            End With
            '　限度額外単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                ' Bold is set back to False here, so emphasis applied to the limit column does not
                ' continue into the columns to its right.
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = False
                .left = dLeftBase + 2230 + 40
                .Text1 = Format$(i給付管理明細一覧(lineCnt).限度外単位数, "#,##0")
            End With
            '給付単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 2390 + 20
                .Text1 = Format$(i給付管理明細一覧(lineCnt).給付単位数, "#,###,##0")
            End With
            '公費単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 2510
                ' The "#,###" format has no zero digit, so a value of 0 prints as an empty cell
                ' instead of "0".
                .Text1 = Format$(i給付管理明細一覧(lineCnt).公費単位数, "#,###")
            End With
            '単価
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)  '
            With pdCell
                .left = dLeftBase + 2620
                ' The unit price is held in hundredths: 1090 prints as "10.90" and 1000 as
                ' "10.00".
                .Text1 = Format$((i給付管理明細一覧(lineCnt).単価 / 100), "00.00")
            End With
            '
            endOfTop = endOfTop + pdCell.height - 2
            '
            Dim bKaiSen As Boolean
            bKaiSen = True
            ' The separator is drawn only when the row just printed starts a new person, so rows
            ' belonging to the same person stay together without a line between them.
            If lineCnt <= (UBound(i給付管理明細一覧)) Then
                '　当明細が"先頭行"なら、当行の上に区切り線を引く
                If Not (i給付管理明細一覧(lineCnt).Is先頭行) Then bKaiSen = False
            Else
                bKaiSen = False ' 明細がもう無い
            End If

            '区切り線
            If bKaiSen = True Then
                ' The line is a zero-height cell running from dLeftBase to printWidth. Its top is
                ' endOfTop - 40, which is 2 units above the row's own top. For example, a row at
                ' 300 moves endOfTop to 338, and the line is drawn at 298.
                pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)  '

                With pdCell
                    .left = dLeftBase
                    .width = printWidth - .left
                    .top = endOfTop - 40
                    .height = 0
                    .AttrLine = True
                    .FrameBold = 1
                End With
            End If

            endOfTop = endOfTop + 5
            lineCnt = lineCnt + 1  ' 印刷明細を１行すすめる
            ' After the last element has been printed, lineCnt equals UBound+1 and the loop ends
            ' before reaching 36 rows.
            If lineCnt > UBound(i給付管理明細一覧) Then Exit For
            bigSen2 = False

        Next i

    End Sub

    ''' <summary>
    ''' 一覧表のFooterを作成する
    ''' </summary>
    ''' <param name="pdList"></param>
    ''' <param name="kensu"></param>
    ''' <param name="i給付明細一覧"></param>
    ''' <remarks></remarks>
    Private Sub print様式2_3_4_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal kensu As Integer, ByVal i給付明細一覧 As Type様式2_3_4_一覧, ByVal printWidth As Integer, ByVal endOfTop As Integer)

        Dim dLeftBase As Integer
        Dim pdCell As c印刷_Cell
        Dim aryStr(0) As String

        '区切り
        dLeftBase = 100   ' Leftの基準点
        ' A heavy rule (FrameBold 8) is always drawn 20 units below endOfTop. The count and totals
        ' row is added only when kensu is above zero, so an empty listing gets just the rule.
        pdCell = New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            .left = dLeftBase
            .width = printWidth - .left
            .top = endOfTop + 20
            .height = 0
            .AttrLine = True
            .FrameBold = 8
        End With
        '件数
        If kensu > 0 Then
            ' The count is right-aligned at left 140, and the "件" label follows at 160. Together
            ' they read as, for example, "12 件".
            pdCell = New c印刷_Cell
            pdList.Add(pdCell)
            With pdCell
                .NoFrame = True
                .left = dLeftBase + 40
                .width = 0
                .top = endOfTop + 30
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = CStr(kensu) & " "
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                .left = dLeftBase + 60
            End With

            '対象者　合計
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "合計"
                .left = dLeftBase + 400
            End With
            '単位総数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            ' The total columns use the same left offsets as the detail columns (630, 840, 1030
            ' and so on), so each total lines up under its column.
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format$(i給付明細一覧.単位数, "#,###,##0")
                .left = dLeftBase + 630
            End With

            '総費用額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = "\" & Format$(i給付明細一覧.費用合計, "#,###,##0")
                .left = dLeftBase + 840
            End With

            '利用者負担額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = "\" & Format$(i給付明細一覧.利用者負担額, "#,###,##0")
                .left = dLeftBase + 1010 + 20
            End With

            '保険請求額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = "\" & Format$(i給付明細一覧.保険請求額, "#,###,##0")
                .left = dLeftBase + 1220
            End With
            '保険利用者負担額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = True
                .Text1 = "\" & Format$(i給付明細一覧.保険利用者負担額, "#,###,##0")
                .left = dLeftBase + 1390
            End With

            '公費請求額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = True
                .Text1 = "\" & Format$(i給付明細一覧.公費請求額, "#,###,##0")
                .left = dLeftBase + 1550
            End With
            '公費本人負担額
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = "\" & Format$(i給付明細一覧.公費本人負担額, "#,###,##0")
                .left = dLeftBase + 1730
            End With
            '限度額管理対象外
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                ' Left 2370 matches the detail's 限度額外単位数 column, which is at 100+2230+40. The
                ' not-subject-to-limit total therefore sits under that column.
                .Text1 = Format$(i給付明細一覧.合計_限度額管理単位数_対象外, "#,###,##0")
                .left = dLeftBase + 2270
            End With

            '給付単位数
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = Format$(i給付明細一覧.給付単位数, "#,###,##0")
                ' Left 2510 matches the detail 給付単位数 column, so the benefit-unit total aligns with
                ' it.
                .left = dLeftBase + 2390 + 20
            End With
        End If

    End Sub
    ''' <summary>
    ''' Val reads the leading number of the code, so "21" and "021" both map to 21 and return 要介護１.
    ''' A code that is not in the table, including a non-numeric one that Val reads as 0, returns an
    ''' empty string.
    ''' </summary>
    Function Get要介護度From区分コード(ByVal code As String) As String
        Dim v要介護状態区分コード As Double
        v要介護状態区分コード = Val(code)
        If v要介護状態区分コード = 1 Then Return "非該当"
        If v要介護状態区分コード = 11 Then Return "経過的要介護"
        If v要介護状態区分コード = 12 Then Return "要支援１"
        If v要介護状態区分コード = 13 Then Return "要支援２"
        If v要介護状態区分コード = 21 Then Return "要介護１"
        If v要介護状態区分コード = 22 Then Return "要介護２"
        If v要介護状態区分コード = 23 Then Return "要介護３"
        If v要介護状態区分コード = 24 Then Return "要介護４"
        If v要介護状態区分コード = 25 Then Return "要介護５"

        Return "" '--不明な区分コード
    End Function

    ''' <summary>
    ''' Rebuilds List様式7_一覧 from scratch on each call. Users are taken in the order returned by
    ''' _MyList利用者毎_ソート, and each produces one listing row. Totals and the count are summed in
    ''' FooterData before the rows are sorted and printed.
    ''' </summary>
    Public Sub print様式7_一覧表_DoPrint()
        '------------------------------------------------------------------

        List様式7_一覧 = New List(Of c様式7_一覧)
        ' 集計クラス　Headarの内容を克める
        Dim FooterData As New c様式7_一覧FooterData

        Dim o様式7_一覧 As c様式7_一覧
        Dim i利用者 As cListRiyosyaRecords
        Dim cServicecode As String
        '
        ' 対象レコード　Mylistは　利用者の　rec-LIST　です
        For Each i利用者 In _MyList利用者毎_ソート(_MyList利用者毎)

            '　印刷ワークﾃｰﾌﾞﾙにｾｯﾄﾞ
            o様式7_一覧 = New c様式7_一覧
            o様式7_一覧.保険者番号 = i利用者.保険者番号
            o様式7_一覧.被保番号 = i利用者.被保険者番号
            ' The care level, name and kana all come from the user's 99 record. The per-service
            ' records below supply only the addition and region flags.
            o様式7_一覧.要介護度 = Get要介護度From区分コード(i利用者._My様式七_明細番号99レコード.要介護状態区分コード)
            o様式7_一覧.氏名 = i利用者._My様式七_明細番号99レコード._被保険者氏名
            o様式7_一覧.氏名カナ = i利用者._My様式七_明細番号99レコード._フリガナ

            i利用者.ListOfRecord.Sort()
            Dim レコード As cRecord

            ' Flags are set from every service record of the user. When several records write the
            ' same field, the later record wins. For example, 退院退所加算 can be set by 6126, 6127 or
            ' 6132.
            For Each レコード In i利用者._My様式七_明細List
                If レコード Is Nothing Then Continue For
                ' Takes up to six characters starting at the third. For a six-character code such
                ' as "434001", this yields "4001", which is what the cases below compare against.
                cServicecode = Mid(レコード.サービスコード, 3, 6)
                Select Case cServicecode
                    Case "4001"
                        o様式7_一覧.初回加算 = "○"
                    Case "4002"
                        o様式7_一覧.特定加算 = "Ⅰ"
                    Case "4003"
                        o様式7_一覧.特定加算 = "Ⅱ"
                    Case "6125"
                        ' Code 6125 fills a different column depending on the month. From 201204
                        ' on it goes to 入院時情報連携加算 as Ⅰ. For earlier months, such as "201203", it
                        ' sets 医療連携加算.
                        If Val(年月) >= 201204 Then
                            o様式7_一覧.入院時情報連携加算 = "Ⅰ"
                        Else
                            o様式7_一覧.医療連携加算 = "○"
                        End If
                    Case "6126"
                        o様式7_一覧.退院退所加算 = "Ⅰ"
                    Case "6127"
                        o様式7_一覧.退院退所加算 = "Ⅱ"
                    Case "6128"
                        o様式7_一覧.認知症加算 = "○"
                    Case "6129"
                        o様式7_一覧.入院時情報連携加算 = "Ⅱ"
                    Case "6130"
                        o様式7_一覧.独居加算 = "○"
                    Case "6131"
                        o様式7_一覧.小規模連携加算 = "○"
                    Case "6132"
                        ' For these two additions the printed value is the record's count followed
                        ' by 回, for example "2回", rather than a mark.
                        o様式7_一覧.退院退所加算 = レコード.日数_回数 & "回"
                    Case "6133"
                        o様式7_一覧.緊急時カンファレンス加算 = レコード.日数_回数 & "回"
                    Case "6134"
                        o様式7_一覧.複合サービス連携加算 = "○"
                End Select
                ' The support tier comes from the service name. It tests for Ⅰ, then Ⅱ, then Ⅲ,
                ' and the first match wins.
                If InStr(レコード.サービス名称, "支援Ⅰ") > 0 Then
                    o様式7_一覧.支援費区分 = "Ⅰ"
                ElseIf InStr(レコード.サービス名称, "支援Ⅱ") > 0 Then
                    o様式7_一覧.支援費区分 = "Ⅱ"
                ElseIf InStr(レコード.サービス名称, "支援Ⅲ") > 0 Then
                    o様式7_一覧.支援費区分 = "Ⅲ"
                End If

                ' These flags test for a single character anywhere in the service name, so any
                ' name containing 山 or 運 sets the mark.
                If InStr(レコード.サービス名称, "山") > 0 Then
                    o様式7_一覧.中山間地域 = "○"
                End If
                If InStr(レコード.サービス名称, "運") > 0 Then
                    o様式7_一覧.運営基準減算 = "○"
                End If

            Next

            ' The date is expected as yyyymmdd. It is split into "yyyy/mm/dd", converted with
            ' CDate and formatted as a Japanese-era date. For example, "20120415" becomes
            ' 2012/04/15 before conversion.
            If i利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日 <> "" Then
                o様式7_一覧.届出年月日 = fc.d日付関係.和暦YMD(CDate(Mid(i利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 1, 4) & "/" & _
                        Mid(i利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 5, 2) & "/" & _
                        Mid(i利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 7, 2)))
            Else
                o様式7_一覧.届出年月日 = ""
            End If

            ' Val turns the text totals into numbers, and each one is added to the footer grand
            ' total as the row is built.
            o様式7_一覧.単位数合計 = Val(i利用者._My様式七_明細番号99レコード.単位数合計)
            FooterData.単位数全合計 += o様式7_一覧.単位数合計

            o様式7_一覧.保険請求額 = Val(i利用者._My様式七_明細番号99レコード.請求金額)
            FooterData.請求金額全合計 += o様式7_一覧.保険請求額

            FooterData.件数 += 1
            List様式7_一覧.Add(o様式7_一覧)
        Next

        '【資料出力】
        List様式7_一覧.Sort()
        ' The footer totals were accumulated before sorting, so the sort changes only the order in
        ' which rows print.
        print様式7_一覧表_JOB印刷(List様式7_一覧, FooterData)

    End Sub
    ''' <summary>
    ''' Starts a new page list whenever index is a multiple of 38: at 0, 38, 76 and so on. Each page
    ''' list is added to PrintDataListOfList, and Header resets jLineCnt to the top below the
    ''' headings. For example, 80 rows give pages of 38, 38 and 4, with pageNo ending at 3. The
    ''' Footer is added to the last page's list. The index passed to Detail counts across all pages,
    ''' not within a page.
    ''' </summary>
    Private Sub print様式7_一覧表_JOB印刷(ByVal List様式7_一覧 As List(Of c様式7_一覧), ByVal FooterData As c様式7_一覧FooterData)

        Dim index As Integer
        Dim jLineCnt As Integer
        Dim pageNo As Integer

        Dim 印刷データList As New List(Of c印刷_Cell)

        jLineCnt = 0
        ' With no rows, no header is printed and no page list is registered. pageNo stays 0 when
        ' the footer is called.
        For Each 施設 As c様式7_一覧 In List様式7_一覧
            If index Mod 38 = 0 Then
                印刷データList = New List(Of c印刷_Cell)
                PrintDataListOfList.Add(印刷データList) '--印刷データListに追加---------------------------------
                pageNo += 1
                print様式7_一覧表_Header(印刷データList, pageNo, jLineCnt) '--事業所名印刷---------------------------------
            End If

            ' 印刷データ生成
            print様式7_一覧表_Detail(印刷データList, index, 施設, jLineCnt)
            index += 1
        Next

        ' フッダー
        print様式7_一覧表_Footer(印刷データList, pageNo, jLineCnt, FooterData)
    End Sub
    ''' <summary>
    ''' 根拠法令による社保:様式７-個人給付サービスごと集計表　HeaderData
    ''' </summary>
    ''' <param name="pdList"></param>
    ''' <param name="PageNo"></param>
    ''' <param name="IntRefTop"></param>
    ''' <remarks></remarks>
    Private Sub print様式7_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByRef IntRefTop As Integer)
        Dim dLeftBase As Integer
        Dim intTop As Integer
        Dim aryStr(0) As String
        Dim i As Integer
        Dim nWidth As Integer
        Dim dHeaderLineTop As Integer
        Dim dGyoTop As Integer
        Dim pdCell As c印刷_Cell
        Dim pdCell_HeadPoint As c印刷_Cell

        dLeftBase = 1270
        nWidth = 60

        dGyoTop = 0 '--表全体先頭からの純粋な行数値、すべてこれで分岐してよし！
        Dim str As String

        '<<--- ヘッダー部 --->>
        pdCell = New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            .Text1 = "様式番号 ０７"
            ' When 交換情報識別番号 reads as 8125, the form number gets "の２" appended.
            If Val(交換情報識別番号) = 8125 Then
                .Text1 = .Text1 & "の２"
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = nWidth + 1050 + 400
            .top = dGyoTop + 50
            .width = 0
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCell
            .NoFrame = True
            .Text1 = 事業所番号 & " " & m共通情報.FC事業所情報データ.Get事業所情報FromNo(事業所番号, 43).Get個別名称(43)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .top = .top + 50
            .height = 0
            .width = m共通情報.printWidth
        End With

        Dim dDate As Date
        ' 年月 is expected as yyyymm, and it becomes the first day of that month. For example,
        ' "201204" becomes 2012/04/01 and is then passed to the month-label formatter.
        dDate = CDate(Mid(年月, 1, 4) & "/" & Mid(年月, 5, 2) & "/01")

        pdCell = New c印刷_Cell
        pdList.Add(pdCell)

        With pdCell
            .Text1 = "給付明細内容一覧（" & m共通情報.Print対象年月_文字列設定(dDate) & " " & "月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = nWidth + 0
            .top = dGyoTop + 50
            .height = 40
            .width = 0
        End With

        pdCell = New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            .Text1 = "介護支援 "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = m共通情報.printWidth
            .top = dGyoTop + 50
            .height = 0
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCell
            ' The page number sits 60 units below the "介護支援" label. It is also used as the anchor
            ' for the column-heading row, which starts 20 units below its top.
            .top = .top + 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = CStr(PageNo) & " "
        End With
        pdCell_HeadPoint = pdCell
        dHeaderLineTop = pdCell.top + 20


        ' From 201204 there are 18 headings, otherwise 16. The heading's position in the array is
        ' the index passed to the matching width function, so the headings and widths must stay in
        ' the same order.
        If Val(年月) >= 201204 Then
            aryStr = New String() {"保険者番号", "被保険者番号", "氏名", "届出年月日", "支援費", "要介護度", "初回", "退院退所", "認知症", "独居", "中山間利", "入院連携", "緊急カン", "小規連携", "複合連携", "運営基準", "単位数", "請求金額"}
        Else
            aryStr = New String() {"保険者番号", "被保険者番号", "氏名", "届出年月日", "支援費", "要介護度", "中山間", "初回", "特定", "医療", "退院退所", "認知症", "独居", "小規模", "単位数", "請求金額"}
        End If

        For Each str In aryStr
            intTop = dHeaderLineTop
            ' i starts at 0. The first heading is copied downward from the anchor, placed at left
            ' 0, and becomes the new anchor for the border below. Each later heading is copied to
            ' the right of the previous one.
            If i = 0 Then
                pdCell = pdCell.CellCopy(pdCell_HeadPoint, pdList, en.印刷セル_コピー方向.下, 1)
                pdCell.left = 0
                pdCell_HeadPoint = pdCell
            Else
                pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            With pdCell
                .top = intTop
                .height = 40
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = str
                If Val(年月) >= 201204 Then
                    .width = print様式7_201204_枠width(i)
                    ' In the 201204 layout, indexes 6 to 15 are the ten addition columns, from 初回
                    ' through 運営基準. They use the smaller font to fit the 125 width.
                    If (i >= 6 And i <= 15) Then
                        .Fontsize = 8
                    End If
                Else
                    .width = print様式7_枠width(i)
                End If
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            i += 1

        Next

        ' The border cell is 5 units high and as wide as the sum of all column widths. That is
        ' 2760 for the older layout (180+240+280+280+10×140+190+190) and 2770 for the 201204
        ' layout. Its bottom is returned in IntRefTop as the top of the first detail row.
        pdCell = pdCell.CellCopy(pdCell_HeadPoint, pdList, en.印刷セル_コピー方向.下, 1)
        'ボーダー
        With pdCell
            .left = 0
            .height = 5
            .width = 0
            For i = 0 To UBound(aryStr)
                If Val(年月) >= 201204 Then
                    .width += print様式7_201204_枠width(i)
                Else
                    .width += print様式7_枠width(i)
                End If
            Next
        End With
        IntRefTop = pdCell.top + pdCell.height

    End Sub

    ''' <summary>
    ''' Widths for the pre-201204 headings, by heading index. Indexes 4 to 13 fall to the default of
    ''' 140.
    ''' </summary>
    Private Function print様式7_枠width(ByVal c As Integer) As Integer
        Select Case c
            Case 0 '"保険者番号"
                Return 180
            Case 1 '"被保険者番号"
                Return 240
            Case 2 '"氏名"
                Return 280
            Case 3 '"届出年月日"
                Return 280
            Case 14 '"単位数"
                Return 190
            Case 15 '"請求金額"
                Return 190
            Case Else
                Return 140
        End Select
    End Function
    ''' <summary>
    ''' Widths for the 201204 headings, by heading index. The ten addition columns at indexes 6 to
    ''' 15 take the default of 125.
    ''' </summary>
    Private Function print様式7_201204_枠width(ByVal c As Integer) As Integer
        Select Case c
            Case 0 '"保険者番号"
                Return 180
            Case 1 '"被保険者番号"
                Return 220
            Case 2 '"氏名"
                Return 280
            Case 3 '"届出年月日"
                Return 280
            Case 4 '"支援費"
                Return 120
            Case 5 '"要介護度"
                Return 140
            Case 16 '"単位数"
                Return 130
            Case 17 '"請求金額"
                Return 170
            Case Else
                Return 125
        End Select
    End Function
End Class
