' Lays out the 売掛入金管理一覧表 listing as print cells. The header routine adds the title, print date,
' target month, an optional payment method, a gray band and a two-tier column header with framing
' cells to pdList. It returns the 13 full-height column cells in pCellリスト. The detail routine
' takes that list, copies each column one row down with one record's values, and writes the new
' cells back into the list so the next row lands below. Header must therefore run before any
' Detail call, and edit数値 right-aligns each number to a fixed character width.
Option Strict Off
Option Explicit On

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

#Region " 印刷 "

    ''' <summary>
    ''' Vertical positions start from taT = 100. The title and the date/month line sit at Top 70,
    ''' taT is then lowered to 80 for the gray band (80 to 110), and the column headers start at 130
    ''' with height 80. pCellリスト is replaced with a new list holding the 13 column cells in
    ''' left-to-right order.
    ''' </summary>
    Private Shared Sub print一覧印刷_Header(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal topOfdata As cV4_データ_売掛入金, ByVal is支払い方法印刷なし As Boolean, ByVal 印刷日付 As Date, ByVal pageCnt As Integer, ByRef pCellリスト As List(Of c印刷_Cell))
        Dim pCellフレーム As New c印刷_Cell
        Dim bgColor As Color = System.Drawing.Color.FromArgb(212, 212, 212)
        Dim cell As c印刷_Cell

        Dim taT As Integer = 100

        pCellフレーム = New c印刷_Cell(pdList)
        With pCellフレーム
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True

            .WithUnderLine = 0

            .Text1 = "   　　　　売掛入金管理一覧表   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .NoFrame = True
            .Left = 0
            .Top = taT - 30
            .Height = 0
            .Width = printWidth
        End With

        ' The date copies the title cell in place, so it keeps Top 70 and shares the title's line,
        ' shifted to printWidth - 450.
        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            ' 印刷日付 is ByVal, so substituting today's date only affects this printout and not the
            ' caller's variable.
            If mAdo.isNullDate(印刷日付) Then
                印刷日付 = fc.d日付関係.当日()
            End If
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .NoFrame = True
            .Left = printWidth - 450
            .Width = 0
        End With

        cell = pCellフレーム
        ' taT drops from 100 to 80. The month line below still copies the date cell's Top of 70,
        ' so only the band and the column header use the new value.
        taT -= 20
        Dim taLeft As Integer = 30
        Dim taWidth As Integer = printWidth
        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "対象年月：" & fc.d日付関係.__和暦YM_MyDate内部用(fc.d日付関係.西暦YM_Int2Date月初(topOfdata.対象年月)) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .NoFrame = True
            .Left = taLeft
            .Width = 0
        End With


        ' The payment-method text goes 500 to the right of the target month on the same line. It
        ' is left out entirely when is支払い方法印刷なし is True.
        If is支払い方法印刷なし = False Then
            pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pCellフレーム
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False

                .Text1 = "支払い方法：" & topOfdata._p支払い方法.ToString
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

                .NoFrame = True
                .Left = taLeft + 500
                .Width = 0
            End With

        End If

        ' The gray band is added to pdList directly. It runs from x 30 to printWidth + 30, at Top
        ' 80 with height 30.
        pCellフレーム = New c印刷_Cell
        pdList.Add(pCellフレーム)
        With pCellフレーム
            .NoFrame = True
            .BackColor = bgColor
            .Left = taLeft
            .Top = taT
            .Height = 30
            .Width = taWidth
        End With

        ' A cell's position in this list is the column index that both this routine and Detail
        ' use.
        pCellリスト = New List(Of c印刷_Cell)

        ' The No cell fixes Top 130 and Height 80 for every header cell copied from it. These
        ' cells start unframed and are outlined in the framing pass at the end.
        pCellフレーム = New c印刷_Cell(pdList)
        With pCellフレーム
            .Top = taT + 50
            .Left = taLeft
            .Width = 50
            .Height = 80
            .Text1 = "No"
            .NoFrame = True
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        pCellリスト.Add(pCellフレーム)


        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = 240
            .Text1 = "利用者氏名"
        End With
        pCellリスト.Add(pCellフレーム)

        Dim widthCell0 As Integer = 181
        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = "未収分累計 "
        End With
        pCellリスト.Add(pCellフレーム)


        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = "前月繰越分 "
        End With
        pCellリスト.Add(pCellフレーム)

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
        End With
        pCellリスト.Add(pCellフレーム)

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
        End With
        pCellリスト.Add(pCellフレーム)

        ' border is half the header height, 80 / 2 = 40, which is the height of each tier in the
        ' two-tier headings.
        Dim border As Integer = pCellフレーム.Height / 2

        ' Count - 1 - 1 is index 4, the first of the two blank 181-wide cells. This overlay spans
        ' both of them (362 wide) in the upper tier with 当月. The cells copied below it and to its
        ' right form 介護保険分 and 保険外分 in the lower tier. Those sub-cells are not added to pCellリスト,
        ' which keeps the full-height cells at 4 and 5.
        pCellフレーム = pCellリスト(pCellリスト.Count - 1 - 1).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Height = border
            .Width = widthCell0 * 2
            .Text1 = "当月"
        End With
        ' cell now holds the 当月 overlay, and the framing pass uses it to place a divider across
        ' the middle of columns 4 and 5.
        cell = pCellフレーム

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = "介護保険分"
        End With

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = "保険外分"
        End With
        Dim cell当月_請求金額 As c印刷_Cell = pCellフレーム

        pCellフレーム = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = "調整分 "
        End With
        pCellリスト.Add(pCellフレーム)


        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = "【合　計】 "
        End With
        pCellリスト.Add(pCellフレーム)

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = ""
        End With
        pCellリスト.Add(pCellフレーム)

        ' Column 8 follows the same two-tier pattern, with 当月 above and 回収金額 below. The lower cell
        ' is kept in cell当月_回収 for the framing pass.
        pCellフレーム = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Height = border
            .Text1 = "当月"
        End With

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Text1 = "回収金額"
        End With
        Dim cell当月_回収 As c印刷_Cell = pCellフレーム

        pCellフレーム = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = widthCell0
            .Text1 = ""
        End With
        pCellリスト.Add(pCellフレーム)

        ' Column 9 gets 次月 above and 繰越分 below. The lower cell is kept in cell次月_繰越.
        pCellフレーム = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Height = border
            .Text1 = "次月"
        End With

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Text1 = "繰越分"
        End With
        Dim cell次月_繰越 As c印刷_Cell = pCellフレーム

        pCellフレーム = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = 120
            .Text1 = "状態"
        End With
        pCellリスト.Add(pCellフレーム)

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            .Width = 180
            .Text1 = "振替結果"
        End With
        pCellリスト.Add(pCellフレーム)

        pCellフレーム = pCellフレーム.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCellフレーム
            ' Width = printWidth - Left + 30 puts the right edge at printWidth + 30, matching the
            ' gray band's right edge whatever the earlier columns add up to.
            .Width = printWidth - .Left + taLeft
            .Text1 = "備　　　　考"
        End With
        pCellリスト.Add(pCellフレーム)

        ' Indices follow the order in which cells were added to pCellリスト. Index 7 is the 【合計】
        ' column, 8 the 当月 回収金額 column and 9 the 次月 繰越分 column. Detail repeats this table, so
        ' adding or moving a column means changing both.
        Dim i番号 As Integer = 0
        Dim i利用者氏名 As Integer = i番号 + 1
        Dim i未収分累計 As Integer = i利用者氏名 + 1
        Dim i前月繰越分 As Integer = i未収分累計 + 1
        Dim i当月_介護 As Integer = i前月繰越分 + 1
        Dim i当月_保険外 As Integer = i当月_介護 + 1
        Dim i調整分 As Integer = i当月_保険外 + 1
        Dim i合計_回収予定 As Integer = i調整分 + 1
        Dim i合計_回収済 As Integer = i合計_回収予定 + 1
        Dim i合計_未収 As Integer = i合計_回収済 + 1
        Dim i状態 As Integer = i合計_未収 + 1
        Dim i振替結果 As Integer = i状態 + 1
        Dim i備考 As Integer = i振替結果 + 1

        ' FrameBold 8 copies outline six blocks: No, name, columns 2 to 6 together, column 7,
        ' columns 8 to 11 together, and 備考. FrameBold 1 copies with zero width or zero height mark
        ' the inner column edges and the tier boundaries.
        pCellフレーム = pCellリスト(i番号).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FrameBold = 8
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i利用者氏名).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FrameBold = 8
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i未収分累計).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FrameBold = 8
            .NoFrame = False
            ' Widened to reach the right edge of 調整分, so one thick frame encloses columns 2
            ' through 6.
            .Width = pCellリスト(i調整分).Left + pCellリスト(i調整分).Width - .Left
            .FrameBold = 8
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i前月繰越分).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        ' A zero-height copy of the 当月 overlay, pushed down by border (40), sits on the tier
        ' boundary of columns 4 and 5.
        pCellフレーム = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Top += border
            .Height = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i当月_介護).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        ' Offset by border and given height border, this zero-width cell covers only the lower
        ' tier between 介護保険分 and 保険外分. The upper tier there is the merged 当月 heading.
        pCellフレーム = pCellリスト(i当月_保険外).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Top += border
            .Height = border
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i調整分).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i合計_回収予定).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FrameBold = 8
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i合計_回収済).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FrameBold = 8
            .NoFrame = False
            ' One thick frame encloses columns 8 through 11, from 回収金額 to the right edge of 振替結果.
            .Width = pCellリスト(i振替結果).Left + pCellリスト(i振替結果).Width - .Left
            .FrameBold = 8
            .NoFrame = False
        End With
        ' A zero-height copy of the lower 回収金額 cell keeps that cell's Top, which is the tier
        ' boundary in column 8. The copy of the 繰越分 cell below does the same for column 9.
        pCellフレーム = cell当月_回収.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Height = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i合計_未収).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = cell次月_繰越.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Height = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i状態).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i振替結果).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        pCellフレーム = pCellリスト(i備考).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .FrameBold = 8
            .NoFrame = False
        End With
    End Sub

    ''' <summary>
    ''' 項目リスト must hold the 13 column cells in the Header order. Each new cell replaces its entry,
    ''' and the List object is shared with the caller, so the next call copies below this row; the
    ''' first call copies below the header cells. The 利用者 record is fetched through mCashManager by
    ''' data.FK_利用者.
    ''' </summary>
    Private Shared Sub print一覧印刷_Detail(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal gyoHeight As Integer, ByVal 行番号 As Integer, ByVal data As cV4_データ_売掛入金, ByVal 項目リスト As List(Of c印刷_Cell))
        Dim pCellフレーム As New c印刷_Cell
        Dim bgColor As Color = System.Drawing.Color.FromArgb(212, 212, 212)

        Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(data.FK_利用者)

        Dim i番号 As Integer = 0
        Dim i利用者氏名 As Integer = i番号 + 1
        Dim i未収分累計 As Integer = i利用者氏名 + 1
        Dim i前月繰越分 As Integer = i未収分累計 + 1
        Dim i当月_介護 As Integer = i前月繰越分 + 1
        Dim i当月_保険外 As Integer = i当月_介護 + 1
        Dim i調整分 As Integer = i当月_保険外 + 1
        Dim i合計_回収予定 As Integer = i調整分 + 1
        Dim i合計_回収済 As Integer = i合計_回収予定 + 1
        Dim i合計_未収 As Integer = i合計_回収済 + 1
        Dim i状態 As Integer = i合計_未収 + 1
        Dim i振替結果 As Integer = i状態 + 1
        Dim i備考 As Integer = i振替結果 + 1

        pCellフレーム = 項目リスト(i番号).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            ' The row number is right-aligned in 4 characters, so 7 gives "7 " padded to "  7 ".
            .Text1 = edit数値(行番号, 4, "##0", "", " ")
        End With
        項目リスト(i番号) = pCellフレーム

        pCellフレーム = 項目リスト(i利用者氏名).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = fc.s文字関係.Mid_半角文字数指定(riyosya.simei, 15, True)
        End With
        項目リスト(i利用者氏名) = pCellフレーム

        pCellフレーム = 項目リスト(i未収分累計).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            ' Amounts use a 12-character field with a backslash prefix and a trailing space. For
            ' example, 1234 becomes "\1,234 " and is then padded on the left to 12 characters.
            .Text1 = edit数値(data.当月時点_未収分累計, 12, "#,##0", "\", " ")
        End With
        項目リスト(i未収分累計) = pCellフレーム

        pCellフレーム = 項目リスト(i前月繰越分).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.合計_前月繰越し分, 12, "#,##0", "\", " ")
        End With
        項目リスト(i前月繰越分) = pCellフレーム

        pCellフレーム = 項目リスト(i当月_介護).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.当月請求金額_保険内, 12, "#,##0", "\", " ")
        End With
        項目リスト(i当月_介護) = pCellフレーム

        pCellフレーム = 項目リスト(i当月_保険外).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.当月請求金額_保険外, 12, "#,##0", "\", " ")
        End With
        項目リスト(i当月_保険外) = pCellフレーム

        pCellフレーム = 項目リスト(i調整分).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.当月調整金額1, 12, "#,##0", "\", " ")
        End With
        項目リスト(i調整分) = pCellフレーム

        pCellフレーム = 項目リスト(i合計_回収予定).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.合計_当月請求金額, 12, "#,##0", "\", " ")
        End With
        項目リスト(i合計_回収予定) = pCellフレーム

        pCellフレーム = 項目リスト(i合計_回収済).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.合計_回収済み金額, 12, "#,##0", "\", " ")
        End With
        項目リスト(i合計_回収済) = pCellフレーム

        pCellフレーム = 項目リスト(i合計_未収).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = edit数値(data.合計_次月繰越し分, 12, "#,##0", "\", " ")
        End With
        項目リスト(i合計_未収) = pCellフレーム

        pCellフレーム = 項目リスト(i状態).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            Dim col As Drawing.Color = Color.Black
            Dim 状態_表示 As String = ""
            ' The call fills 状態_表示. Prefixing "" makes a Nothing result print as an empty string.
            data.Get状態_画面と印刷用_表示色も含む(状態_表示, col)

            pCellフレーム.Text1 = "" & 状態_表示
        End With
        項目リスト(i状態) = pCellフレーム

        pCellフレーム = 項目リスト(i振替結果).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            .Text1 = data._p振替結果_画面と印刷用
        End With
        項目リスト(i振替結果) = pCellフレーム

        pCellフレーム = 項目リスト(i備考).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCellフレーム
            .Height = gyoHeight
            ' 【無効】 is prepended when the 利用者 is not IsYuko. The combined text goes to the helper
            ' with 88 \ 2 = 44, using integer division.
            .Text1 = fc.s文字関係.Mid_半角文字数指定(CStr(IIf(riyosya.IsYuko, "", "【無効】")) & data.備考, (88 \ 2), True)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        項目リスト(i備考) = pCellフレーム

        ' The closing rule is a zero-height framed copy of 備考 moved to the row's bottom edge.
        ' Width is computed from 備考's right edge minus the No column's Left before Left is
        ' reassigned. If Left were set first, the subtraction would cancel out and the width would
        ' stay 備考's own.
        pCellフレーム = 項目リスト(i備考).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCellフレーム
            .Top = .Top + .Height
            .Height = 0
            .Width = .Left + .Width - 項目リスト(i番号).Left
            .Left = 項目リスト(i番号).Left
            .NoFrame = False
            .FrameBold = 1
        End With
    End Sub

    ''' <summary>
    ''' Places Format(value, ptn) between prefix and suffix, pads on the left, and keeps the
    ''' rightmost len characters with Right. Text longer than len loses its leading characters:
    ''' 1234567890 with "#,##0", "\" and " " gives "\1,234,567,890 " (15 characters), which is cut
    ''' to "234,567,890 ". Negative values keep Format's minus sign, so -500 gives "\-500 ".
    ''' </summary>
    Private Shared Function edit数値(ByVal value As Integer, ByVal len As Integer, Optional ByVal ptn As String = "#,##0", Optional ByVal prefix As String = "", Optional ByVal suffix As String = " ") As String
        Dim ret As String = prefix & Format(value, ptn) & suffix
        ret = Right(fc.s文字関係.RepeatString(len, " ") & ret, len)

        Return ret
    End Function
#End Region

End Class
