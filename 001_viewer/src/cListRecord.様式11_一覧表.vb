' Lays out printed pages as lists of c印刷_Cell objects (text cells and ruled lines placed by
' left/top coordinates) for two listings. For the 様式11 listing, the header, detail and footer
' routines each append cells to the same page list; the detail routine prints up to 72 rows in two
' side-by-side columns and hands back the row index and bottom position for the next call. For the
' 様式6/8/9 listing, print様式6_8_9_一覧表_DoPrint groups each user's records into one pc印刷データクラス, totals
' them, and flattens them into m給付明細_様式6_8_9_一覧List, where element 0 holds grand totals and later
' elements are detail rows. print様式6_8_9_一覧表_JOB印刷 then paginates that array and appends each
' page's cell list to m印刷処理.PrintDataListOfList.
Partial Public Class cListRecord

#Region "様式11_一覧表"

    Private Sub print様式11_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal Nengetu As DateTime, ByVal PageNo As Integer, ByVal printWidth As Integer)

        Dim rpArr(0) As String

        ' cX is the width of one column block; cY, despite its name, is the horizontal origin of
        ' the current block, and sY is the vertical origin.
        Dim cX As Integer = 1270
        Dim cY As Integer = 60
        Dim sY As Integer = 0
        ' Reads the class field 年月 as a year-month string: the first four characters are the year
        ' and the next two the month, with the day fixed at 1.
        Dim current年月 As DateTime = CDate(Mid(年月, 1, 4) & "/" & Mid(年月, 5, 2) & "/01 00:00:00")


        Dim rp As c印刷_Cell

        '様式番号
        rp = New c印刷_Cell
        pdList.Add(rp)
        With rp
            .Text1 = "様式番号 １１"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            ' This puts the form number at 60 + 1450 = 1510, to the right of the title that starts
            ' at 60.
            .left = cY + 1050 + 400
            .top = sY + 50
            .width = 0
        End With


        'タイトル
        rp = New c印刷_Cell
        pdList.Add(rp)
        With rp
            .Text1 = "給付管理内容一覧（" & Print対象年月_文字列設定(current年月) & " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = cY + 0
            .top = sY + 50
            .height = 40
            .width = 0
        End With


        ' An empty right-aligned cell anchored at printWidth; it carries the shared settings into
        ' the page-number cell copied below it.
        rp = New c印刷_Cell
        pdList.Add(rp)
        With rp
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = sY + 50
            .height = 0
        End With


        Dim rpF As c印刷_Cell

        rpF = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.下, 1)
        With rpF
            ' The page number sits 60 units below the anchor, at the right edge.
            .top = .top + 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = PageNo & " "
        End With

        Dim rpFrame As c印刷_Cell = rpF
        ' Column headings start 20 below the page-number cell; both blocks reset to this same top.
        Dim ssY As Integer = rpF.top + 20

        Dim Repeart As Integer
        ' Two passes draw identical headings for the left and right blocks. The second pass moves
        ' the origin to 1270 + 50 + 100 = 1420, so the right block spans 1420 to 2690, the same
        ' offset the detail rows use.
        For Repeart = 1 To 2
            sY = ssY
            If Repeart = 2 Then
                cY = cX + 50 + 100
            End If
            '************************* 項目 上 1
            rpF = rpF.CellCopy(rpFrame, pdList, en.印刷セル_コピー方向.下, 1)
            With rpF
                .top = sY
                .left = cY + 50
                .height = 40
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "保険者"
                .Text2 = "番号　"
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With


            '項目 被保険者番号
            rpF = rpF.CellCopy(rpF, pdList, en.印刷セル_コピー方向.右, 1)
            With rpF
                .left = cY + 180
                .Text1 = "被保険"
                .Text2 = "者番号"
            End With


            '項目 氏名
            rpF = rpF.CellCopy(rpF, pdList, en.印刷セル_コピー方向.右, 1)
            With rpF
                .left = cY + 340
                .Text1 = "　"
                .Text2 = "氏名"
            End With


            '項目 限度額
            rpF = rpF.CellCopy(rpF, pdList, en.印刷セル_コピー方向.右, 1)
            With rpF
                .left = cY + 700
                .Text1 = "支給限度"
                .Text2 = "　基準額"
            End With


            '項目 単位数 
            rpF = rpF.CellCopy(rpF, pdList, en.印刷セル_コピー方向.右, 1)
            With rpF
                .left = cY + 1100
                .Text1 = "給付計画"
                .Text2 = "　単位数"
            End With
            '************************* 項目 上 1 end



            '項目の下線
            rpF = rpF.CellCopy(rpF, pdList, en.印刷セル_コピー方向.下, 1)
            ' A thick rule across the full block width (cX = 1270), placed 10 below the heading
            ' row, separates headings from rows.
            With rpF
                .left = cY
                .width = cX
                .top = rpF.top + 10
                .height = 0
                .AttrLine = True
                .FrameBold = 8
            End With
        Next Repeart

    End Sub


    ''' <summary>
    ''' Fills one page with up to 72 rows from iKyufukanriItiran, starting at index lineCnt. lineCnt
    ''' is ByRef so the next page continues where this one stopped. endOfTop passes in the first
    ''' row's top and passes back where the footer rule should go.
    ''' </summary>
    Private Sub print様式11_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal iKyufukanriItiran() As cListRecord.Type様式11_一覧, ByRef lineCnt As Integer, ByVal printWidth As Integer, ByRef endOfTop As Integer)

        Dim rpArr(0) As String

        Dim cX As Integer = 1270
        Dim sY As Integer = endOfTop
        Dim cY As Integer = 60
        Dim Work As Integer

        Dim L As Integer
        Dim rp As c印刷_Cell

        ' 36 rows per column, two columns per page.
        For L = 1 To 36 * 2

            ' At row 37, the bottom of the left column is saved in Work. Rows then restart at the
            ' original top in the right block, and endOfTop becomes that bottom minus 30. Because
            ' the left column is always full when this happens, the footer follows the longer
            ' column.
            If L = 37 Then
                Work = sY
                cY = cX + 50 + 100
                sY = endOfTop

                endOfTop = Work - 30
            End If

            '行 No
            rp = New c印刷_Cell
            pdList.Add(rp)
            With rp
                .NoFrame = True
                .left = cY + 60
                .width = 0
                .top = sY
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8

                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = lineCnt & "　"
            End With

            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            '行 保険者番号  
            With rp
                .left = cY + 50
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Val then CInt keeps only the leading number, so leading zeros are dropped; for
                ' example "000123" prints as "123", and an empty value prints "0".
                .Text1 = CStr(CInt(Val(iKyufukanriItiran(lineCnt).保険者番号)))
            End With

            '行 被保険者番号
            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .left = cY + 180
                .Text1 = iKyufukanriItiran(lineCnt).被保番号
            End With

            '行 氏名
            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .left = cY + 340
                ' Only names longer than 8 characters are cut, and then to 14, so a 10-character
                ' name still prints whole.
                If Len(iKyufukanriItiran(lineCnt).氏名) > 8 Then
                    .Text1 = Mid(iKyufukanriItiran(lineCnt).氏名, 1, 14)
                Else
                    .Text1 = iKyufukanriItiran(lineCnt).氏名
                End If

            End With

            '行 限度額
            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .left = cY + 700 + 120
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' For example, 1234567 prints as "1,234,567" and zero prints as "0" because the
                ' last digit is 0 rather than #.
                .Text1 = Format(iKyufukanriItiran(lineCnt).限度額, "###,##0")
            End With

            '行 作成区分,包括番号
            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                ' In bundled-claim mode the category moves right to 1100, and the 包括番号 cell is
                ' added at 1020.
                If PropRes.Is包括請求 Then
                    .left = cY + 1100
                Else
                    .left = cY + 1000
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = iKyufukanriItiran(lineCnt).作成区分
            End With
            If PropRes.Is包括請求 Then
                rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
                With rp
                    .left = cY + 900 + 120
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = iKyufukanriItiran(lineCnt).包括番号
                End With
            End If

            '行 単位数 
            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = True

                .left = cY + 1100 + 120
                .Text1 = Format(iKyufukanriItiran(lineCnt).単位数, "###,##0")
            End With

            ' Each row advances by the last cell's height minus 2, then by 5 after the rule; with
            ' a height of 40 that gives a pitch of 43.
            sY = sY + rp.height - 2

            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.下, 1)
            With rp
                .left = cY
                .width = cX
                .top = sY
                .height = 0
                .AttrLine = True
                .FrameBold = 1
            End With

            sY = sY + 5


            lineCnt = lineCnt + 1

            ' The loop stops once the last element has been printed, so a short final page can end
            ' in either column.
            If lineCnt > UBound(iKyufukanriItiran) Then Exit For

        Next L

        ' Work is still 0 only if row 37 was never reached; then the footer goes below the single
        ' left column.
        If Work = 0 Then
            endOfTop = sY
        End If


    End Sub


    '帳票最終行印刷データセット
    Private Sub print様式11_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal kensu As Integer, ByVal printWidth As Integer, ByVal endOfTop As Integer)

        Dim rpArr(0) As String

        ' Here cX is the left margin, not a block width.
        Dim cX As Integer = 60
        Dim sY As Integer = 50


        Dim rp As c印刷_Cell

        rp = New c印刷_Cell
        pdList.Add(rp)
        ' A thick rule 60 units in from each side, 40 units below the last row.
        With rp
            .left = cX
            .width = printWidth - .left - 60
            .top = endOfTop + 40
            .height = 0
            .AttrLine = True
            .FrameBold = 8
        End With

        ' The count and the new/correction/cancel breakdown print only when there is at least one
        ' record; otherwise only the rule appears.
        If kensu > 0 Then

            rp = New c印刷_Cell
            pdList.Add(rp)
            With rp
                .NoFrame = True
                .left = cX + 110
                .width = 0
                .top = endOfTop + 40
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8

                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = kensu & " "
            End With

            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                .left = cX + 130
            End With

            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)

            With rp
                .left = printWidth - 1000
                ' Each count is padded by the helper to a fixed width of 4 half-width characters
                ' so the three entries line up.
                .Text1 = "新規：" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(m給付管理_新規件数), 4, False) & " 件"
                .width = 300
            End With

            ' No left is set for this cell or the next one, so their positions come from
            ' CellCopy's rightward copy of the previous cell.
            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .Text1 = "修正：" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(m給付管理_修正件数), 4, False) & " 件"

            End With

            rp = rp.CellCopy(rp, pdList, en.印刷セル_コピー方向.右, 1)
            With rp
                .Text1 = "取消：" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(m給付管理_取消件数), 4, False) & " 件"

            End With

        End If


    End Sub

#End Region


    Public Sub print様式6_8_9_一覧表_DoPrint()

        '操作　配列

        Dim c年月 As String = ""
        Dim c番号 As String = ""

        ' Resets the array to a single element, index 0, which collects the grand totals below.
        ReDim m給付明細_様式6_8_9_一覧List(0)


        '****************************************************************************************************************************************************************
        '帳票印刷データセット
        '****************************************************************************************************************************************************************

        Dim pキー As New List(Of pc印刷データクラス)

        Dim pkey_Member As Integer = 0


        '●各荘のデータを印刷用クラスにセット
        For Each rm As cListRiyosyaRecords In _MyList利用者毎_ソート(Me._MyList利用者毎)

            With rm
                ' This mx is the one added if a user has no "01" record, so such a user still gets
                ' an entry, with empty identity fields.
                Dim mx As New pc印刷データクラス

                For Each rF As cRecord In .ListOfRecord
                    Select Case rF._レコード種別コード

                        ' A "01" record starts a fresh entry. Only the entry current when the
                        ' user's records end is added to pキー, so a second "01" record replaces the
                        ' first one's data.
                        Case "01"

                            mx = New pc印刷データクラス
                            With mx
                                .請求年月 = rF._サービス提供年月
                                .保険者番号 = rF._証記載保険者番号
                                .被保険者番号 = rF._被保険者番号
                                .氏名 = rF._被保険者氏名
                                .氏名カナ = rF._フリガナ
                                .日数 = rF.入所_院_実日数
                                .外泊 = rF.外泊日数
                                .公費情報識別グラフ = rF.公費識別フラグ
                                .交換情報識別番号 = rF._交換情報識別番号
                            End With

                        Case サービス番号_11_訪問介護
                            With mx
                                ' Only the record with sequence "99" supplies these amounts;
                                ' Continue For skips every other record of this type and moves on
                                ' to the user's next record.
                                If "99" = rF.特定入所レコード順次番号 Then
                                    .特定入所者サービス費_保険請求額 = Val(rF.保険分請求額合計)
                                    .特定入所者サービス費_利用者負担額 = Val(rF.利用者負担額合計)

                                    .特定入所者サービス費_公費請求額 = Val(rF.公費1_請求額) + Val(rF.公費2_請求額) + Val(rF.公費3_請求額)
                                    .特定入所者サービス費_公費本人負担額 = Val(rF.公費1_本人負担月額) + Val(rF.公費2_本人負担月額) + Val(rF.公費3_本人負担月額)

                                Else
                                    Continue For
                                End If
                            End With

                        ' "10" records supply the medical amounts and are also collected as the
                        ' rows that later become detail lines. Because the medical amounts are
                        ' assigned rather than added, the last "10" record's values remain.
                        Case "10"

                            With mx
                                .特定診療と特別療養費分_保険請求額 = Val(rF.保険分出来高医療費請求額)
                                .特定診療と特別療養費分_利用者負担額 = Val(rF.保険分出来高医療費利用者負担額)

                                .特定診療と特別療養費分_公費請求額 = Val(rF.公費1_保険分出来高医療費請求額) + Val(rF.公費2_保険分出来高医療費請求額) + Val(rF.公費3_保険分出来高医療費請求額)
                                .特定診療と特別療養費分_公費本人負担額 = Val(rF.公費1_保険分出来高医療費利用者負担額) + Val(rF.公費2_保険分出来高医療費利用者負担額) + Val(rF.公費3_保険分出来高医療費利用者負担額)
                                .集計行リスト.Add(rF)
                            End With
                    End Select
                Next

                pキー.Add(mx)
            End With
        Next
        ' The order of users, and so of printed rows, comes from pc印刷データクラス's own comparison.
        pキー.Sort()

        'ここまでデータの読み込み、整理

        '以下
        Dim p給付明細rowCnt As Integer

        For Each m As pc印刷データクラス In pキー

            m.集計行リスト.Sort()

            For Each mm As cRecord In m.集計行リスト
                m.合計_単位数点数 += mm.保険_単位数合計
                m.保険請求額 += mm.保険_請求額
                m.保険利用者負担額 += mm.保険_利用者負担額
                m.公費請求額 += mm.公費1_請求額 + mm.公費2_請求額 + mm.公費3_請求額
                m.公費本人負担額 += mm.公費1_本人負担額 + mm.公費2_本人負担額 + mm.公費3_本人負担額
                m.合計_給付単位 += mm.給付単位
            Next

            ' For example, insurance claim 9000, user share 1000 and no public funding give 利用者負担額
            ' 1000 and 費用合計 10000.
            m.利用者負担額 += m.保険利用者負担額 + m.公費本人負担額

            m.費用合計 += m.保険請求額 + m.保険利用者負担額 + m.公費請求額 + m.公費本人負担額

            ' In medical mode, the medical and special-admission amounts are added to both totals;
            ' otherwise they are still carried to the rows but do not enter the totals.
            If m共通情報.Is一覧印刷_医療分 Then

                m.利用者負担額 += m.特定診療と特別療養費分_利用者負担額 + m.特定診療と特別療養費分_公費本人負担額
                m.利用者負担額 += m.特定入所者サービス費_利用者負担額 + m.特定入所者サービス費_公費本人負担額

                m.費用合計 += m.特定診療と特別療養費分_保険請求額 + m.特定診療と特別療養費分_利用者負担額 + m.特定診療と特別療養費分_公費請求額 + m.特定診療と特別療養費分_公費本人負担額
                m.費用合計 += m.特定入所者サービス費_保険請求額 + m.特定入所者サービス費_利用者負担額 + m.特定入所者サービス費_公費請求額 + m.特定入所者サービス費_公費本人負担額

            End If
        Next

        ' Detail rows start at index 1; index 0 is kept for the grand totals that the footer
        ' receives.
        p給付明細rowCnt = 1
        ReDim Preserve m給付明細_様式6_8_9_一覧List(1)

        ' Every user adds to the grand totals, including users with no summary rows, who produce
        ' no detail lines.
        For Each mk As pc印刷データクラス In pキー
            With Me.m給付明細_様式6_8_9_一覧List(0)
                .単位数 += mk.合計_単位数点数
                .費用合計 += mk.費用合計
                .利用者負担額 += mk.利用者負担額
                .保険請求額 += mk.保険請求額
                .保険利用者負担額 += mk.保険利用者負担額
                .公費請求額 += mk.公費請求額
                .公費本人負担額 += mk.公費本人負担額

                .特定入所者サービス費_保険請求額 += mk.特定入所者サービス費_保険請求額
                .特定入所者サービス費_利用者負担額 += mk.特定入所者サービス費_利用者負担額
                .特定入所者サービス費_公費請求額 += mk.特定入所者サービス費_公費請求額
                .特定入所者サービス費_公費本人負担額 += mk.特定入所者サービス費_公費本人負担額

                .医療分_保険請求額 += mk.特定診療と特別療養費分_保険請求額
                .医療分_利用者負担額 += mk.特定診療と特別療養費分_利用者負担額
                .医療分_公費請求額 += mk.特定診療と特別療養費分_公費請求額
                .医療分_公費本人負担額 += mk.特定診療と特別療養費分_公費本人負担額

            End With

            Dim XC As Integer = 0
            ' Each summary row becomes one detail line that repeats the user's totals; only 単価
            ' differs per row.
            For Each mm As cRecord In mk.集計行リスト

                ReDim Preserve m給付明細_様式6_8_9_一覧List(p給付明細rowCnt)

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).Is先頭行 = False

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).請求年月 = mk.請求年月
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).保険者番号 = mk.保険者番号
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).被保険者番号 = mk.被保険者番号
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).氏名 = mk.氏名

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).日数 = Val(mk.日数)
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).外泊 = Val(mk.外泊)
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).単位数 = mk.合計_単位数点数
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).費用合計 = mk.費用合計
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).利用者負担額 = mk.利用者負担額

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).保険請求額 = mk.保険請求額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).保険利用者負担額 = mk.保険利用者負担額

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).公費請求額 = mk.公費請求額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).公費本人負担額 = mk.公費本人負担額

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).特定入所者サービス費_保険請求額 = mk.特定入所者サービス費_保険請求額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).特定入所者サービス費_利用者負担額 = mk.特定入所者サービス費_利用者負担額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).特定入所者サービス費_公費請求額 = mk.特定入所者サービス費_公費請求額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).特定入所者サービス費_公費本人負担額 = mk.特定入所者サービス費_公費本人負担額

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).医療分_保険請求額 = mk.特定診療と特別療養費分_保険請求額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).医療分_利用者負担額 = mk.特定診療と特別療養費分_利用者負担額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).医療分_公費請求額 = mk.特定診療と特別療養費分_公費請求額
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).医療分_公費本人負担額 = mk.特定診療と特別療養費分_公費本人負担額

                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt).単価 = mm.保険_単位数単価

                p給付明細rowCnt += 1
                XC += 1
            Next

            ' Flags the user's first line. For example, three rows written at indexes 4, 5 and 6
            ' leave p給付明細rowCnt at 7, and 7 - 3 = 4 is marked.
            If XC > 0 Then
                m給付明細_様式6_8_9_一覧List(p給付明細rowCnt - XC).Is先頭行 = True
            End If

        Next

        Call print様式6_8_9_一覧表_JOB印刷(Me.m給付明細_様式6_8_9_一覧List)

    End Sub

    ''' <summary>
    ''' Paginates the flattened rows: each loop pass builds one page with a header, a detail block
    ''' and, on the last page only, a footer. Index 0 of p給付明細一覧 is never printed as a row and
    ''' supplies the footer's totals.
    ''' </summary>
    Private Sub print様式6_8_9_一覧表_JOB印刷(ByVal p給付明細一覧() As Type様式6_8_9_一覧)

        Dim 明細I As Integer

        Dim pdList As List(Of c印刷_Cell)

        Dim printSY As Integer

        Dim printWidth As Integer = 2750

        Dim PageNo As Integer = 1

        明細I = 1
        ' The loop ends only because the detail routine advances 明細I by reference; a detail
        ' routine that consumed no rows would repeat the same page.
        Do While 明細I <= UBound(p給付明細一覧)

            ' A fresh cell list per page, so each page is added separately to the output.
            pdList = New List(Of c印刷_Cell)

            If m共通情報.Is一覧印刷_医療分 Then
                Me.print様式8_9_一覧表_医療分含む_Header(pdList, Me.年月, PageNo, printWidth)
            Else
                Call print様式6_8_9_一覧表_Header(pdList, 年月, PageNo, printWidth)
            End If


            ' Detail rows begin at 200, below the header area, on every page.
            printSY = 200
            If m共通情報.Is一覧印刷_医療分 Then
                Me.print様式8_9_一覧表_医療分含む_Detail(pdList, p給付明細一覧, 明細I, printWidth, printSY)
            Else
                Call print様式6_8_9_一覧表_Detail(pdList, p給付明細一覧, 明細I, printWidth, printSY)
            End If


            ' The footer is added once the last row has been consumed. It receives UBound as the
            ' row count, which excludes the totals element, plus element 0 for the totals.
            If 明細I > UBound(p給付明細一覧) Then
                If m共通情報.Is一覧印刷_医療分 Then
                    Me.print様式8_9_一覧表_医療分含む_Footer(pdList, UBound(p給付明細一覧), p給付明細一覧(0), printWidth, printSY)
                Else
                    Call print様式6_8_9_一覧表_Footer(pdList, UBound(p給付明細一覧), p給付明細一覧(0), printWidth, printSY)
                End If

            End If

            ' Adds the finished page to the print queue; PageNo then numbers the next page's
            ' header.
            m印刷処理.PrintDataListOfList.Add(pdList)
            PageNo = PageNo + 1

        Loop

    End Sub


End Class
