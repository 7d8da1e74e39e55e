' Lays out list printouts as pages of c印刷_Cell objects, each page a List(Of c印刷_Cell) with
' positions and sizes in fixed layout units. For the 様式7_2 list, the header returns in IntRefTop
' the top where rows start, each detail call adds one 40-high row and moves IntRefTop down, and
' the footer writes totals at that top; PropRes.Is包括請求 must not change between these calls because
' it picks both the columns and their widths. The older 様式7_2 list has its own job loop: per page
' it draws a header, up to 74 rows split into a left and a right half, and a footer, then adds the
' page to m印刷処理.PrintDataListOfList. The 様式11 list first gathers one entry per user from the
' sorted per-user records, then pages them through the same kind of job loop.
Partial Public Class cListRecord

    ''' <summary>
    ''' Adds the page's header cells to pdList: form number, target and sort-order lines, title,
    ''' section label, page number, then one framed heading cell per column and a thin strip under
    ''' them. On return IntRefTop holds the bottom of that strip, which is where the first detail
    ''' row goes.
    ''' </summary>
    Private Sub print様式7_2_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByRef IntRefTop As Integer)
        Dim arrField(0) As String
        Dim i As Integer
        Dim pitchWidth As Integer
        Dim KOMOKU_TOP As Integer
        Dim HEADER_TOP As Integer
        Dim field() As String
        Dim tmpTop As Integer
        Dim pd As c印刷_Cell
        Dim prevPd As c印刷_Cell

        pitchWidth = 1270
        KOMOKU_TOP = 60
        HEADER_TOP = 0

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "様式番号 ０７の２"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            ' The form-number cell sits at left 60 + 1050 + 400 = 1510; the target and sort-order
            ' lines copy it, so they share this left edge.
            .left = KOMOKU_TOP + 1050 + 400
            .top = HEADER_TOP + 50
            .width = 0
        End With

        prevPd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
        With prevPd
            .NoFrame = True
            .TextAlignV = 印刷セル_テキスト印刷位置.センター
            .Fontsize = 9

            If PropRes.Is包括請求 Then
                .Text1 = "全包括分対象"
            Else
                ' With 包括 billing off, the line shows this record's office number followed by its
                ' name looked up from the shared office data.
                .Text1 = Me.事業所番号 & " " & m共通情報.FC事業所情報データ.Get事業所情報FromNo(Me.事業所番号, 46).Get個別名称(46)
            End If

            .top = HEADER_TOP + 50
            .height = 30
        End With

        prevPd = prevPd.CellCopy(prevPd, pdList, 印刷セル_コピー方向.下, 1)
        With prevPd
            .Fontsize = 8
            If PropIni.Print請求_五十音ソート Then
                .Text1 = "五十音順"
            Else
                .Text1 = "保険者番号>被保険者番号"
            End If
            ' The 包括 prefix goes in before the "ソート順：" label is added, so with both settings on
            ' the text reads "ソート順：包括番号>五十音順".
            If PropIni.Print請求_様式十一一覧_包括ソート Then .Text1 = "包括番号>" & .Text1

            .Text1 = "ソート順：" & .Text1

        End With

        ' Copies from the form-number cell again, not from the sort-order line, so its position
        ' follows that cell.
        pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
        With pd
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .top += 50
            .height = 0
            .width = m共通情報.printWidth
        End With
        Dim 対象年月 As Date
        対象年月 = CDate(Mid(Me.年月, 1, 4) & "/" & Mid(Me.年月, 5, 2) & "/01")

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "給付明細内容一覧（" & m共通情報.Print対象年月_文字列設定(対象年月) & " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = KOMOKU_TOP + 0
            .top = HEADER_TOP + 50
            .height = 40
            .width = 0
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "介護予防支援 "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            ' The right-aligned label is anchored at the print width with no width of its own; the
            ' page-number cell copied below it keeps that anchor.
            .left = m共通情報.printWidth
            .top = HEADER_TOP + 50
            .height = 0
        End With


        pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
        With pd
            .top += 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .Text1 = PageNo & " "
        End With

        Dim iSienItem As String
        ' prevPd keeps the page-number cell so the first heading can be placed below it; tmpTop
        ' (page number top + 20) becomes the top of the whole heading row.
        prevPd = pd
        tmpTop = pd.top + 20

        ' Heading order must match the value order in print様式7_2_一覧表_Detail and the indexes in
        ' print様式7_2_枠width: 12 columns with 包括 billing, 10 without.
        If PropRes.Is包括請求 Then
            field = {"包括番号", "包括名称", "保険者番号", "被保険者番号", "氏名",
        "届出年月日", "支援費", "要介護度", "初回", "小規模", "単位数", "請求金額"
            }
        Else
            field = {"保険者番号", "被保険者番号", "氏名",
        "届出年月日", "支援費", "要介護度", "初回", "小規模", "単位数", "請求金額"
            }
        End If


        For Each iSienItem In field
            HEADER_TOP = tmpTop
            ' i is 0 from its declaration, so the first heading is copied downward and moved to
            ' the left margin and becomes prevPd; every later heading is copied to the right of
            ' the one before it.
            If i = 0 Then
                pd = pd.CellCopy(prevPd, pdList, 印刷セル_コピー方向.下, 1)
                pd.left = 0
                prevPd = pd
            Else
                pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            End If
            With pd
                .top = HEADER_TOP
                .height = 40
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = iSienItem
                .width = print様式7_2_枠width(i)
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
            End With
            i += 1
        Next

        ' The strip is copied from the first heading cell, and its width is the sum of all column
        ' widths: 2760 with 包括 billing, 1970 without.
        pd = pd.CellCopy(prevPd, pdList, 印刷セル_コピー方向.下, 1)

        With pd
            .left = 0
            .height = 5
            .width = 0
            For i = 0 To UBound(field)
                .width += print様式7_2_枠width(i)
            Next

        End With

        ' Bottom of the strip, so the first detail row starts directly under it.
        IntRefTop = (pd.top + pd.height)
    End Sub
    ''' <summary>
    ''' Column width by column index; the two branches cover the 12-column 包括 layout and the
    ''' 10-column layout.
    ''' </summary>
    Private Function print様式7_2_枠width(i As Integer) As Integer
        If PropRes.Is包括請求 Then

            Select Case i
                Case 0 : Return 180
                Case 1 : Return 680
                Case 2, 3 : Return 200
                Case 4, 5 : Return 280

                ' 包括 widths: 180 + 680 + 2×200 + 2×280 + 4×140 (indexes 6–9) + 2×190 = 2760.
                Case 10, 11 : Return 190

                Case Else
                    Return 140
            End Select

        Else
            Select Case i
                Case 0 : Return 200
                Case 1 : Return 200
                Case 2 : Return 350
                Case 3 : Return 280

                ' Without 包括 the two leading 包括 columns are absent, so the amount columns are 8
                ' and 9: 200 + 200 + 350 + 280 + 4×140 + 2×190 = 1970.
                Case 8, 9 : Return 190

                Case Else
                    Return 140
            End Select

        End If

    End Function

    ''' <summary>
    ''' Adds one row of framed cells for pd at IntRefTop, one per column with the header's widths,
    ''' and moves IntRefTop to the row's bottom (40 lower). gyoCnt only picks the background shade.
    ''' </summary>
    Private Sub print様式7_2_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal gyoCnt As Integer, ByVal pd As c様式7_一覧, ByRef IntRefTop As Integer)
        Dim i As Integer
        Dim StrWork As String
        Dim field() As String
        Dim CellCopyBase As c印刷_Cell = New c印刷_Cell
        Dim colOffset As Integer = 0

        If PropRes.Is包括請求 Then
            ' 単位数合計 and 保険請求額 go through CInt here, so values beyond Integer range throw before
            ' anything is drawn.
            field = {pd.包括番号, pd.包括名称, pd.保険者番号, pd.被保番号, pd.氏名,
                pd.届出年月日, pd.支援費区分, pd.要介護度, pd.初回加算, pd.小規模連携加算, CStr(CInt(pd.単位数合計)), CStr(CInt(pd.保険請求額))}
        Else
            field = {pd.保険者番号, pd.被保番号, pd.氏名,
                pd.届出年月日, pd.支援費区分, pd.要介護度, pd.初回加算, pd.小規模連携加算, CStr(CInt(pd.単位数合計)), CStr(CInt(pd.保険請求額))}
            ' colOffset lines the 10-column layout up with the 包括 column numbers, so the checks
            ' below use one set of numbers: the 単位数 value (i = 8) is treated as column 10.
            colOffset = 2
        End If


        For Each StrWork In field
            ' The first cell is new, with the cell's default left edge; each later cell is copied
            ' to the right of the previous one.
            If i = 0 Then
                CellCopyBase = New c印刷_Cell
                pdList.Add(CellCopyBase)
            Else
                CellCopyBase = CellCopyBase.CellCopy(CellCopyBase, pdList, 印刷セル_コピー方向.右, 1)
            End If

            With CellCopyBase
                .top = IntRefTop
                .height = 40
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                If i + colOffset = 10 Then
                    ' Column 10 is the unit total with digit grouping, so 12345 prints as
                    ' "12,345"; column 11 is the claim amount with a "\ " prefix.
                    .Text1 = Format(CInt(Val(StrWork)), "#,###,##0")
                ElseIf i + colOffset = 11 Then

                    .Text1 = "\ " & Format(CInt(Val(StrWork)), "###,###,###,##0")
                Else
                    .Text1 = StrWork
                End If

                ' Only the 包括 name column (包括 billing on, i = 1) is cut to 20 characters and
                ' left-aligned; any result that is 20 characters long gets "...", so a
                ' 25-character name prints as its first 20 plus "...".
                If i + colOffset = 1 Then
                    .Text1 = Mid(.Text1, 1, 20)
                    If .Text1.Length = 20 Then .Text1 += "..."
                    .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                Else
                    .TextAlignH = 印刷セル_テキスト印刷位置.センター
                End If

                ' Width uses i, not i + colOffset, because print様式7_2_枠width already picks its
                ' layout from Is包括請求.
                .width = print様式7_2_枠width(i)

                ' Odd row counts get light gray (244,244,244) and even ones white, so rows
                ' alternate shades.
                If gyoCnt Mod 2 = 1 Then
                    .BackColor = Color.FromArgb(244, 244, 244)
                Else
                    .BackColor = Color.White
                End If

            End With
            i += 1
        Next

        IntRefTop = CellCopyBase.top + CellCopyBase.height
    End Sub

    ''' <summary>
    ''' Writes the record count at IntRefTop and, on the right, two label/value lines for the unit
    ''' total and the claim total; it does not move IntRefTop.
    ''' </summary>
    Private Sub print様式7_2_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal PageNo As Integer,
                                           ByRef IntRefTop As Integer, ByVal FooterData As c様式7_一覧FooterData)
        Dim pd As c印刷_Cell
        Dim cellCpyBase As c印刷_Cell

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .top = IntRefTop
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            ' left starts from the new cell's default and is moved 100 to the right.
            .Text1 = FooterData.件数 & " 件"
            .left += 100
            .height = 50
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True

        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "　合計単位数："
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' Labels are right-aligned in 2200–2500, and each value is a copy of its label moved
            ' to left 2520 and left-aligned, so values start just past the colon.
            .left = 2200
            .top = IntRefTop
            .width = 300
            .height = 50
        End With
        cellCpyBase = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.同位置, 1)
        With cellCpyBase
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .Text1 = Format(FooterData.単位数全合計, "#,###,##0")
            .left += 320
        End With
        ' The claim-total label is copied downward from the unit-total label and keeps its right
        ' alignment and width.
        pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "合計請求金額："
        End With
        cellCpyBase = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.同位置, 1)
        With cellCpyBase
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "\ " & Format(FooterData.請求金額全合計, "###,###,###,##0")
            .left += 320
        End With
    End Sub
    ''' <summary>
    ''' Pages the old-style list: the array is read from index 1 (index 0 is never printed), and i
    ''' is passed by reference to the detail call, which moves it past every row it draws.
    ''' </summary>
    Private Sub print様式7_2_旧_一覧表_JOB印刷(ByVal p支援給付一覧() As Type様式7_旧_一覧, ByVal pSeikyuGokei As Long)
        Dim iTop As Integer
        Dim i As Integer
        Dim curPdList As List(Of c印刷_Cell)
        Dim PageNo As Integer

        ' 2750 is passed as the printWidth argument of header, detail and footer.
        iTop = 2750
        PageNo = 1

        i = 1
        Do While i <= UBound(p支援給付一覧)
            curPdList = New List(Of c印刷_Cell)
            ' Every page takes its month from element 1, so the printed month comes from the first
            ' record only.
            print様式7_2_旧_一覧表_Header(curPdList, p支援給付一覧(1).請求年月, PageNo, iTop)

            ' Rows on each page start at top 180; the detail call returns in mTop where the footer
            ' goes.
            Dim mTop As Integer = 180
            print様式7_2_旧_一覧表_Detail(curPdList, p支援給付一覧, i, iTop, mTop)

            ' While rows remain, the footer gets -1 as the count, so it draws only its rule; the
            ' last page gets the record count and the grand total.
            If i <= UBound(p支援給付一覧) Then
                print様式7_2_旧_一覧表_Footer(curPdList, -1, 0, iTop, mTop)
            Else
                print様式7_2_旧_一覧表_Footer(curPdList, UBound(p支援給付一覧), pSeikyuGokei, iTop, mTop)
            End If
            m印刷処理.PrintDataListOfList.Add(curPdList)

            PageNo += 1
        Loop
    End Sub
    ''' <summary>
    ''' Draws title, section label and page number once, then the column headings twice, for the
    ''' left half at 60 and the right half at 1270 + 50 + 100 = 1420, each followed by a thick rule
    ''' 1270 wide.
    ''' </summary>
    Private Sub print様式7_2_旧_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal Nengetu As Date, ByVal PageNo As Integer, ByVal printWidth As Integer)
        Dim arrField(0) As String
        Dim i As Integer
        Dim pitchWidth As Integer
        Dim KOMOKU_TOP As Integer
        Dim HEADER_TOP As Integer
        Dim tmpTop As Integer
        Dim pd As c印刷_Cell
        Dim prevPd As c印刷_Cell

        pitchWidth = 1270
        KOMOKU_TOP = 60
        HEADER_TOP = 0

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "様式番号 ０７の２"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = KOMOKU_TOP + 1050 + 400
            .top = HEADER_TOP + 50
            .width = 0
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "給付明細内容一覧（" & m共通情報.Print対象年月_文字列設定(Nengetu) & " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = KOMOKU_TOP + 0
            .top = HEADER_TOP + 50
            .height = 40
            .width = 0
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "介護支援 "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = HEADER_TOP + 50
            .height = 0
        End With


        pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
        With pd
            .top += 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .Text1 = PageNo & " "
        End With


        prevPd = pd
        tmpTop = pd.top + 20
        For i = 1 To 2

            HEADER_TOP = tmpTop
            If i = 2 Then
                KOMOKU_TOP = pitchWidth + 50 + 100
            End If
            ' Both passes copy from the page-number cell, and top and left are then set outright,
            ' so the right half does not depend on the left.
            pd = pd.CellCopy(prevPd, pdList, 印刷セル_コピー方向.下, 1)
            With pd
                .top = HEADER_TOP
                .left = KOMOKU_TOP + 50
                .height = 40

                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "保険者"
                .Text2 = "番号"
                .width = 0
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            End With

            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 180
                .Text1 = "被保険"
                .Text2 = "者番号"
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 340
                .Text1 = "氏名"
            End With

            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                ' Heading lefts line up with the detail columns: 550 here against 550 + 60 − 30 =
                ' 580 for the values.
                .left = KOMOKU_TOP + 550 - 30 + 30
                .Text1 = "初回加算"
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 980 - 50
                .Text1 = "保険請求額"
            End With

            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 1170 - 50
                .Text1 = "支援事業所"
                .Text2 = "届出年月日"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
            End With


            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
            With pd
                .left = KOMOKU_TOP
                .width = pitchWidth
                .top += 10
                .height = 0
                .AttrLine = True
                .FrameBold = 8
            End With
        Next
    End Sub
    ''' <summary>
    ''' Draws up to 74 rows from lineCnt on, 37 per half, and leaves lineCnt on the first row not
    ''' drawn; endOfTop comes in as the top of the rows and goes out as the top used by the footer.
    ''' </summary>
    Private Sub print様式7_2_旧_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal iSienKyufuItiran() As Type様式7_旧_一覧, ByRef lineCnt As Integer, ByVal printWidth As Integer, ByRef endOfTop As Integer)
        Dim i As Integer
        Dim tmp_endOfTop As Integer
        Dim pd As c印刷_Cell

        Dim etu As Integer
        Dim arrField(0) As String
        Dim pitchWidth As Integer
        Dim KOMOKU_TOP As Integer
        Dim tmpTop As Integer

        pitchWidth = 1270
        tmp_endOfTop = endOfTop
        KOMOKU_TOP = 60

        For i = 1 To 74
            ' At row 38 the left half is done: its bottom is saved in tmpTop, drawing moves to the
            ' right half at 1420, rows restart at the original top, and the footer top becomes the
            ' left half's bottom minus 30.
            If i = 38 Then
                tmpTop = tmp_endOfTop
                KOMOKU_TOP = pitchWidth + 50 + 100
                tmp_endOfTop = endOfTop
                endOfTop = tmpTop - 30
            End If

            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .NoFrame = True
                .left = KOMOKU_TOP + 60
                .width = 0
                .top = tmp_endOfTop
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
                .Text1 = lineCnt & "　"
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 50
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .Text1 = iSienKyufuItiran(lineCnt).保険者番号
            End With

            etu = 0

            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8

                .left = KOMOKU_TOP + 180 + etu
                .Text1 = iSienKyufuItiran(lineCnt).被保番号
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 340
                ' Names longer than 8 characters keep their first 7, so a 9-character name prints
                ' 7; an 8-character name prints whole.
                If Len(iSienKyufuItiran(lineCnt).氏名) > 8 Then
                    .Text1 = Mid(iSienKyufuItiran(lineCnt).氏名, 1, 7)
                Else
                    .Text1 = iSienKyufuItiran(lineCnt).氏名
                End If
            End With

            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .left = KOMOKU_TOP + 550 + 60 - 30

                .Text1 = iSienKyufuItiran(lineCnt).初回加算
            End With


            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
                .left = KOMOKU_TOP + 980 + 150 - 50
                ' Right-aligned amount with a "\" prefix and grouping, so 12345 prints as
                ' "\12,345".
                .Text1 = "\" & Format(iSienKyufuItiran(lineCnt).保険請求額, "###,##0")
            End With

            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

                .left = KOMOKU_TOP + 1170 - 50
                .Text1 = Format(iSienKyufuItiran(lineCnt).届出年月日, "yyyy/MM/dd")
            End With

            ' Each row takes 40 − 2 = 38 to its rule plus 5 after it, 43 in all: 37 rows starting
            ' at 180 end at 180 + 37×43 = 1771.
            tmp_endOfTop = tmp_endOfTop + pd.height - 2
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.下, 1)
            With pd
                .left = KOMOKU_TOP
                .width = pitchWidth
                .top = tmp_endOfTop
                .height = 0
                .AttrLine = True
                .FrameBold = 1
                ' The next-row check stops at the last element so lineCnt + 1 stays in range; a
                ' change of 保険者番号 between rows gets a heavier rule (3 instead of 1).
                If lineCnt < UBound(iSienKyufuItiran) Then
                    If iSienKyufuItiran(lineCnt).保険者番号 <> iSienKyufuItiran(lineCnt + 1).保険者番号 Then
                        .FrameBold = 3
                    End If
                End If
            End With

            tmp_endOfTop = tmp_endOfTop + 5
            lineCnt = lineCnt + 1
            ' Stops as soon as the array is used up, so a last page can have fewer than 74 rows.
            If lineCnt > UBound(iSienKyufuItiran) Then Exit For

        Next
        ' tmpTop stays 0 only when the right half was never started; the footer then goes under
        ' the last left-half row.
        If tmpTop = 0 Then
            endOfTop = tmp_endOfTop
        End If
    End Sub
    ''' <summary>
    ''' Draws a thick rule across printWidth − 120 at endOfTop + 40, and only when kensu is positive
    ''' adds the count, "件", "合計" and the bold yen total on the same line.
    ''' </summary>
    Private Sub print様式7_2_旧_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal kensu As Integer, ByVal seikyuGokei As Long, ByVal printWidth As Integer, ByVal endOfTop As Integer)
        Dim arrField(0) As String
        Dim KOMOKU_TOP As Integer
        Dim tmpTop As Integer

        Dim pd As c印刷_Cell

        KOMOKU_TOP = 60
        tmpTop = 50

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .left = KOMOKU_TOP
            ' With printWidth 2750 and left 60 the rule spans 2750 − 60 − 60 = 2630.
            .width = printWidth - pd.left - 60
            .top = endOfTop + 40
            .height = 0
            .AttrLine = True
            .FrameBold = 8
        End With
        If kensu > 0 Then
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .NoFrame = True

                .left = KOMOKU_TOP + 110
                .width = 0
                .top = endOfTop + 40
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
                .Text1 = kensu & " "
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                .left = KOMOKU_TOP + 130
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd

                .left = KOMOKU_TOP + 300 - 20
                .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
                .Text1 = "合計"
            End With
            pd = pd.CellCopy(pd, pdList, 印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = True
                .left = KOMOKU_TOP + 300 + 220
                .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
                .Text1 = "\" & Format(seikyuGokei, "#,###,##0")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds m給付管理一覧 and the three 作成区分 counters from the sorted per-user records, then prints
    ''' them as the 様式11 list.
    ''' </summary>
    Public Sub print様式11_一覧表_DoPrint()
        Dim curNo As Integer
        Dim pageNo As Integer
        Dim pRe As cRecord
        Dim pReps As cListRiyosyaRecords
        Dim gyoNo As String

        curNo = 1
        pageNo = 1

        ' Index 0 is left empty; entries start at 1, which the job loop expects.
        ReDim Me.m給付管理一覧(0)
        m給付管理_新規件数 = 0
        m給付管理_修正件数 = 0
        m給付管理_取消件数 = 0

        ' curNo advances once per user with a "99" row, so each such user owns one slot. Several "99" rows for the same
        ' user write into the same slot, add to 単位数 and count once each.
        For Each pReps In Me._MyList利用者毎_ソート(Me._MyList利用者毎)
            For Each pRe In pReps.ListOfRecord
                gyoNo = pRe._給付管理票明細行番号
                If gyoNo = "99" Then
                    ' ReDim Preserve keeps the earlier entries; for a second "99" row of the same
                    ' user curNo is unchanged, so the existing slot is kept.
                    ReDim Preserve Me.m給付管理一覧(curNo)
                    With Me.m給付管理一覧(curNo)
                        .請求年月 = CDate(Mid(pRe._対象年月, 1, 4) & "/" & Mid(pRe._対象年月, 5, 2) & "/01")
                        .保険者番号 = pRe._証記載保険者番号
                        .被保番号 = pRe._被保険者番号
                        .氏名 = pRe._被保険者氏名

                        ' An empty 限度額 leaves the slot's earlier value in place.
                        If pRe.居宅_介護予防支給限度額 <> "" Then
                            .限度額 = CLng(pRe.居宅_介護予防支給限度額)
                        End If


                        ' Val reads the code as a number; codes other than 1, 2 or 3 set no 作成区分
                        ' and count nowhere.
                        Select Case Val(pRe.給付管理票情報作成区分コード)
                            Case 1
                                .作成区分 = "新規"
                                m給付管理_新規件数 += 1
                            Case 2
                                .作成区分 = "修正"
                                m給付管理_修正件数 += 1
                            Case 3
                                .作成区分 = "取消"
                                m給付管理_取消件数 += 1
                        End Select

                        .単位数 += CLng(pRe.給付計画合計単位_日数)

                        .包括番号 = pRe._事業所番号

                    End With
                Else
                End If
            Next
            ' A user with no "99" row did not grow the array, so curNo stays put and the next user
            ' takes that number.
            If UBound(Me.m給付管理一覧) = curNo Then curNo += 1
        Next
        Call Me.print様式11_一覧表_JOB印刷(Me.m給付管理一覧)

    End Sub
    ''' <summary>
    ''' Pages the 様式11 entries from index 1 the same way as the old 様式7_2 job: header with the first
    ''' entry's month, detail from i, then a footer that gets -1 while entries remain and the entry
    ''' count on the last page.
    ''' </summary>
    Private Sub print様式11_一覧表_JOB印刷(ByVal p給付管理一覧() As Type様式11_一覧)
        Dim iTop As Integer
        Dim i As Integer
        Dim curPdList As List(Of c印刷_Cell)
        Dim PageNo As Integer

        iTop = 2750
        PageNo = 1

        i = 1
        ' Nothing in this loop except the detail call is handed i, so the loop ends only if that
        ' call moves i past the last entry.
        Do While i <= UBound(p給付管理一覧)
            curPdList = New List(Of c印刷_Cell)
            Call print様式11_一覧表_Header(curPdList, p給付管理一覧(1).請求年月, PageNo, iTop)

            Dim mTop As Integer = 180
            Call print様式11_一覧表_Detail(curPdList, p給付管理一覧, i, iTop, mTop)

            If i <= UBound(p給付管理一覧) Then
                Call print様式11_一覧表_Footer(curPdList, -1, iTop, mTop)
            Else
                Call print様式11_一覧表_Footer(curPdList, UBound(p給付管理一覧), iTop, mTop)
            End If
            m印刷処理.PrintDataListOfList.Add(curPdList)

            PageNo += 1
        Loop
    End Sub

End Class
