' Builds the bottom part of a one-page list printout and starts the annual report print. The
' footer routine works on shared cell templates: it copies header and detail cells downward into
' the page's cell list, first as a frame row whose height comes from the header-to-detail
' distance, then as optional subtotal and total rows, then as a page-number strip. The subtotal
' block replaces each detail template with its downward copy, so the total row lands one row
' lower, and the caller sees the moved templates because the list object is shared. The
' annual-report entry clears the global page collection and hands all its arguments to
' print年額レポート.
Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    ''' <summary>
    ''' Instance-level payment-method text; the shared footer routine cannot read it and uses its
    ''' own parameter of the same name instead.
    ''' </summary>
    Public 支払い方法 As String

#Region " 一覧印刷 売掛入金管理は、対象年月(yyyyMM)にはFromTo機能はなく、一覧表は１ページのみとする"
    ''' <summary>
    ''' Requires both template lists to hold at least 13 cells, since indices 0 to 12 are read from
    ''' each. Any amount array that is not Nothing must hold at least 8 items. Every new cell goes
    ''' into pdList, in the order it is created.
    ''' </summary>
    Private Shared Sub print一覧印刷_Footer(ByRef pdList As List(Of c印刷_Cell), ByVal pageCnt As Integer, ByVal 対象年月YYYYMM_Int As Integer, _
                                            ByVal 支払い方法 As String, _
                                            ByVal 見出し_項目リスト As List(Of c印刷_Cell), ByVal 明細行_項目リスト As List(Of c印刷_Cell), _
                                            ByVal 小計金額List() As Integer, ByVal 合計金額List() As Integer)
        Dim pd As New c印刷_Cell
        ' Fill colour of the strip drawn above the page number.
        Dim transparentColor As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        ' Despite its name, this value is used as the left offset of both bottom strips.
        Dim rsln_top As Integer = 30
        Dim rslnboxwt As Integer = 2690
        ' Top position of the first bottom strip; the page-number cell sits 30 units lower, at
        ' 1740.
        Dim rslnboxht As Integer = 1710
        ' Column indices are counted from 0: the date column is 0 and 3番地 is 12. The amount loops
        ' below use indices 2 to 9, that is 1号 through 訪問回数.
        Dim col見出し日付 As Integer = 0
        Dim col見出し1番地 As Integer = col見出し日付 + 1
        Dim col見出し1号 As Integer = col見出し1番地 + 1
        Dim col見出し1A入 As Integer = col見出し1号 + 1
        Dim col見出し1A出 As Integer = col見出し1A入 + 1
        Dim col見出し1A請 As Integer = col見出し1A出 + 1
        Dim col見出し2_進捗状況 As Integer = col見出し1A請 + 1
        Dim col見出し1B入 As Integer = col見出し2_進捗状況 + 1
        Dim col見出し1B出 As Integer = col見出し1B入 + 1
        Dim col見出し2_訪問回数 As Integer = col見出し1B出 + 1
        Dim col見出し2_再調整 As Integer = col見出し2_訪問回数 + 1
        Dim col見出し2_特管加算 As Integer = col見出し2_再調整 + 1
        Dim col見出し3番地 As Integer = col見出し2_特管加算 + 1

        Dim 罫線set As Integer
        Dim lastRowIdx As Integer

        罫線set = 明細行_項目リスト(0).top + 明細行_項目リスト(0).height - (見出し_項目リスト(0).top + 見出し_項目リスト(0).height)
        lastRowIdx = pdList.Count - 1

        ' 枠ペイント
        pd = 見出し_項目リスト(col見出し日付).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 8
        End With
        pd = 見出し_項目リスト(col見出し1番地).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 8
        End With
        pd = 見出し_項目リスト(col見出し1号).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 罫線set
            ' Widens the 1号 frame over its own column plus the next four, so one bold box encloses
            ' five columns.
            .width += 見出し_項目リスト(col見出し1A入).width + 見出し_項目リスト(col見出し1A出).width + 見出し_項目リスト(col見出し1A請).width + 見出し_項目リスト(col見出し2_進捗状況).width
            .NoFrame = False
            .FrameBold = 8
        End With
        pd = 見出し_項目リスト(col見出し1A入).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            ' The four covered columns get zero-width cells with thin frames, each at its own
            ' column position inside the widened 1号 box.
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し1A出).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し1A請).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し2_進捗状況).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し1B入).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 8
        End With
        pd = 見出し_項目リスト(col見出し1B出).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 罫線set
            ' Same merging for the second group: 1B出 is widened over 訪問回数, 再調整 and 特管加算, which
            ' then get zero-width thin-frame cells.
            .width += 見出し_項目リスト(col見出し2_訪問回数).width + 見出し_項目リスト(col見出し2_再調整).width + 見出し_項目リスト(col見出し2_特管加算).width
            .NoFrame = False
            .FrameBold = 8
        End With
        pd = 見出し_項目リスト(col見出し2_訪問回数).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し2_再調整).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し2_特管加算).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 0
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 1
        End With
        pd = 見出し_項目リスト(col見出し3番地).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 罫線set
            .NoFrame = False
            .FrameBold = 8
        End With
#Region "小計行の罫線と金額"
        ' Subtotal row, built only when an array is passed. Frameless text cells are created
        ' first, then frame cells are copied from the same detail templates, so both sit in the
        ' same row.
        If Not 小計金額List Is Nothing Then
            ' With the continuous-print option on, a frameless shaded band is added before the
            ' text, spanning from the date column's left edge to the right edge of column 12.
            If PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷 = True Then
                pd = 明細行_項目リスト(col見出し日付).CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    ' Example: a date cell at left 50 and column 12 at left 2400 with width 200
                    ' give a band width of 2400 + 200 - 50 = 2550.
                    .width = 明細行_項目リスト(col見出し3番地).left + 明細行_項目リスト(col見出し3番地).width - pd.left
                    .BackColor = Color.FromArgb(&HE6, &HE6, &HE6)
                    .NoFrame = True
                End With
            End If
            ' The label goes in the 1番地 column, right-aligned so that it ends next to the first
            ' amount column.
            pd = 明細行_項目リスト(col見出し1番地).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .FontSet(7, "ＭＳ ゴシック", False)
                ' Example: a 支払い方法 of "A" gives the label "小 計 (A) ".
                .Text1 = "小 計 (" & 支払い方法 & ") "
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With
            ' Writes amounts 0 to 7 into detail columns 2 to 9; an array with fewer than 8 items
            ' raises an index error here.
            For i As Integer = 0 To 7
                pd = 明細行_項目リスト(i + 2).CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .Text1 = edit数値(小計金額List(i), 12, "#,##0", "\", " ")
                    .NoFrame = True
                End With
            Next

            ' The row frames mirror the header block, except that date and 1番地 merge into one bold
            ' box and heights come from the detail templates.
            pd = 明細行_項目リスト(col見出し日付).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width += 明細行_項目リスト(col見出し1番地).width
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し1号).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width += 見出し_項目リスト(col見出し1A入).width + 見出し_項目リスト(col見出し1A出).width + 見出し_項目リスト(col見出し1A請).width + 見出し_項目リスト(col見出し2_進捗状況).width
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し1A入).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し1A出).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し1A請).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し2_進捗状況).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し1B入).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し1B出).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width += 見出し_項目リスト(col見出し2_訪問回数).width + 見出し_項目リスト(col見出し2_再調整).width + 見出し_項目リスト(col見出し2_特管加算).width
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し2_訪問回数).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し2_再調整).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し2_特管加算).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し3番地).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .NoFrame = False
                .FrameBold = 8
            End With
            ' Replaces every detail template in the shared list with its downward copy, which
            ' moves the templates one row lower so that the total row is drawn under the subtotal.
            ' The caller's list holds the moved cells afterwards.
            For 行罫線 As Integer = 0 To 明細行_項目リスト.Count - 1
                明細行_項目リスト(行罫線) = 明細行_項目リスト(行罫線).CellCopy(pdList, en.印刷セル_コピー方向.下)
            Next
        End If
#End Region

#Region "合計行の罫線と金額"
        ' Total row: same layout as the subtotal row, drawn at the templates' current position,
        ' which is one row lower when the subtotal block ran.
        If Not 合計金額List Is Nothing Then
            If PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷 = True Then
                pd = 明細行_項目リスト(col見出し日付).CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .width = 明細行_項目リスト(col見出し3番地).left + 明細行_項目リスト(col見出し3番地).width - pd.left
                    .BackColor = Color.FromArgb(&HE6, &HE6, &HE6)
                    .NoFrame = True
                End With
            End If
            pd = 明細行_項目リスト(col見出し1番地).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .FontSet(7, "ＭＳ ゴシック", False)
                ' The label carries the target month. The yyyyMM integer, for example 202404,
                ' becomes the first day of that month and then era-based year-month text through
                ' 和暦YM.
                .Text1 = "合 計(" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(対象年月YYYYMM_Int), False) & "分) "
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With
            ' Total amounts fill the same eight columns, 2 to 9, as the subtotals and need at
            ' least 8 items.
            For i As Integer = 0 To 7
                pd = 明細行_項目リスト(i + 2).CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pd
                    .Text1 = edit数値(合計金額List(i), 12, "#,##0", "\", " ")
                    .NoFrame = True
                End With
            Next

            pd = 明細行_項目リスト(col見出し日付).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width += 明細行_項目リスト(col見出し1番地).width
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し1号).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width += 見出し_項目リスト(col見出し1A入).width + 見出し_項目リスト(col見出し1A出).width + 見出し_項目リスト(col見出し1A請).width + 見出し_項目リスト(col見出し2_進捗状況).width
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し1A入).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し1A出).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し1A請).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し2_進捗状況).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し1B入).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し1B出).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width += 見出し_項目リスト(col見出し2_訪問回数).width + 見出し_項目リスト(col見出し2_再調整).width + 見出し_項目リスト(col見出し2_特管加算).width
                .NoFrame = False
                .FrameBold = 8
            End With
            pd = 明細行_項目リスト(col見出し2_訪問回数).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し2_再調整).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し2_特管加算).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .width = 0
                .NoFrame = False
                .FrameBold = 1
            End With
            pd = 明細行_項目リスト(col見出し3番地).CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .NoFrame = False
                .FrameBold = 8
            End With
        End If
#End Region

        ' Page bottom: a frameless filled strip, 20 high and 2690 wide, at top 1710 and left 30,
        ' independent of the template positions.
        pd = New c印刷_Cell(pdList)
        With pd
            .NoFrame = True
            .BackColor = transparentColor
            .left = rsln_top
            .top = rslnboxht
            .height = 20
            .width = rslnboxwt
        End With
        ' Page number, centred in a 40-high cell 30 below the strip's top; a pageCnt of 3 prints "
        ' - 3 - ".
        pd = New c印刷_Cell(pdList)
        With pd
            .top = rslnboxht + 30
            .left = rsln_top
            .width = rslnboxwt
            .height = 40
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = " - " & pageCnt & " - "
        End With

    End Sub
#End Region


#Region " 年額レポート "
    ''' <summary>
    ''' Starts the annual report. A new, empty PrintDataListOfList is set on m印刷処理 before
    ''' print年額レポート runs, so the report starts from an empty page collection. All arguments pass
    ''' through unchanged.
    ''' </summary>
    Public Shared Sub PrintMain売掛入金管理年額レポート(ByVal i年次レポート_印刷タイプ As en年額レポート_印刷タイプ, _
                                               ByVal iリスト As List(Of cV4_データ_売掛入金), _
                                               ByVal i全利用者_一覧リスト As List(Of c一覧表示_データクラス), _
                                               ByVal i開始年月_YYYYMMDD As DateTime, _
                                               ByVal iFK_利用者 As String)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        print年額レポート(i年次レポート_印刷タイプ, iリスト, i全利用者_一覧リスト, i開始年月_YYYYMMDD, iFK_利用者)
    End Sub
#End Region

End Class
