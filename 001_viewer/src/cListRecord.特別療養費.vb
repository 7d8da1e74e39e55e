' Builds the print-cell layout for the special medical cost block of form 4-9, a page-count
' footer, and the page split for form 7. Print様式4_9_特別療養費 appends a fixed grid to pDataList: a
' vertical title, a diagnosis-name area, a caption row, two template rows and a total row. It then
' fills one row per record by writing into saved template cells and moving each template one row
' down. Numeric values go through s_print一桁づつの数値, which splits a cell into one box per digit.
' endOfTop is shared with callers: the block starts 10 below it and leaves it at the bottom of the
' left title cell. print様式7_DoPrint groups records and adds one cell list per page, with two users
' per page, to m印刷処理.PrintDataListOfList.
Option Strict Off
Option Explicit On

Partial Public Class cListRecord

    '様式4-9
    Private Sub Print様式4_9_特別療養費(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, _
                                        ByVal ydKihon As cRecord, ByVal yd特別療養費() As cRecord, ByRef endOfTop As Integer, _
                                        ByVal i特別療養費99Record As cRecord, ByVal iPerPageNo1名中 As Integer)
        ' The left title cell is 60 + 40 + 3×30 = 190 high. That matches the 傷病名 caption (60), the
        ' column caption row (40), and three 30-high rows: two template rows and the total row.
        Const YOKO_BIKOU_WIDTH As Integer = 10  '横方向の備考の幅
        Const TAG1_HEIGHT As Integer = 60       'タイトル部分の高さ
        Const TAG2_HEIGHT As Integer = 30       '「保険分」を表す部分の高さ
        Const TAG3_HEIGHT As Integer = 40       '「傷病名」を表す部分の高さ

        Dim pTitle() As String
        Dim pWidth() As Integer

        '左上の「特別療養費」Cell
        Dim c特別療養費 As New c印刷_Cell
        pDataList.Add(c特別療養費)
        With c特別療養費
            .top = endOfTop + 10
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FrameBold = 5
            .left = YOKO_BIKOU_WIDTH
            .width = 50
            .height = TAG1_HEIGHT + TAG3_HEIGHT + TAG2_HEIGHT * 3
        End With
        ' endOfTop becomes top + 190, the bottom of the left title column, before any other cell
        ' of the block is placed.
        endOfTop = c特別療養費.top + c特別療養費.height

        Dim c1 As c印刷_Cell, i As Integer

        ptitle = {"特", "別", "療", "養", "費"}

        ' The five title characters stack downward at 33 each, starting 10 below the block top, so
        ' they end at 10 + 5×33 = 175, inside the 190 height.
        c1 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c1
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .NoFrame = True
            .top = .top + 10
            .height = 33
            .Text1 = ptitle(0)
        End With

        For i = 1 To ptitle.Length - 1
            c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.下, 1)
            c1.Text1 = ptitle(i)
        Next

        ' The 傷病名 caption goes right of the title column, 130 wide and 60 high. It is also the
        ' anchor that the grid rows below are copied from.
        c特別療養費 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.右, 1)
        With c特別療養費
            .NoFrame = False
            .Text1 = "傷病名"
            .width = 130   'SLIC病名マスタv1.00準拠
            .height = TAG1_HEIGHT
        End With
        '傷病名部分のサイズはここで確定する
        c1 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1
            .width = printWidth - .left
        End With
        ' The diagnosis area runs from the caption's right edge to printWidth. Record names are
        ' later laid into it as lines half its height.
        Dim c傷病名欄 As c印刷_Cell = c1

        Dim w識別番号 As Integer = 130
        Dim w内容 As Integer = 300
        Dim w単位数 As Integer = 190
        Dim w回数 As Integer = 100
        Dim w保険分単位数 As Integer = 230
        Dim w公費回数 As Integer = 100
        Dim w公費分単位数 As Integer = 230
        ' The 摘要 column takes what is left. The 60 covers the left margin plus the title column
        ' (10 + 50), and the fixed widths add up to 1280, so 摘要幅 = printWidth − 1340. It turns
        ' zero or negative if printWidth is 1340 or less.
        Dim 摘要幅 As Integer = printWidth - (60 + w識別番号 + w内容 + w単位数 + w回数 + w保険分単位数 + w公費回数 + w公費分単位数)

        pWidth = {w識別番号, w内容, w単位数, w回数, w保険分単位数, w公費回数, w公費分単位数, 摘要幅}

        pTitle = {"識別番号", "内容", "単位数", "回数", "保険分単位数", "公費回数", "公費分単位数", "摘要"}

        Dim c印刷_Cell_rep識別番号, c印刷_Cell_rep内容, c印刷_Cell_rep単位数 As New c印刷_Cell
        Dim c印刷_Cell_rep回数, c印刷_Cell_rep保険分単位数, c印刷_Cell_rep公費回数 As New c印刷_Cell
        Dim c印刷_Cell_rep公費分単位数, c印刷_Cell_rep摘要 As New c印刷_Cell


        'セルの作成をしながら文字設定もする。
        c1 = c特別療養費
        Dim c_work As New c印刷_Cell
        ' Row n=0 is the 40-high caption row; n=1 and n=2 are 30-high rows. Only the n=1 cells are
        ' kept as templates for the record rows.
        For n = 0 To 2
            For i桁数 = 0 To pTitle.Length - 1
                If i桁数 = 0 Then
                    c特別療養費 = c特別療養費.CellCopy(c1, pDataList, en.印刷セル_コピー方向.下, 1)   '下にコピり
                    c1 = c特別療養費
                Else
                    c特別療養費 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.右, 1)   '右にコピり
                End If

                With c特別療養費
                    .Fontsize = 6 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    If n = 0 Then
                        .Text1 = pTitle(i桁数)
                    End If
                    If n = 0 Then
                        .height = TAG3_HEIGHT
                    Else
                        .height = TAG2_HEIGHT
                    End If
                    .width = pWidth(i桁数)
                End With

                ' These references are the per-column templates. The record loop copies text cells
                ' from them and then moves each one down a row.
                If 1 = n Then
                    Select Case i桁数
                        Case 0
                            c印刷_Cell_rep識別番号 = c特別療養費
                        Case 1
                            c印刷_Cell_rep内容 = c特別療養費
                        Case 2
                            c印刷_Cell_rep単位数 = c特別療養費
                        Case 3
                            c印刷_Cell_rep回数 = c特別療養費
                        Case 4
                            c印刷_Cell_rep保険分単位数 = c特別療養費
                        Case 5
                            c印刷_Cell_rep公費回数 = c特別療養費
                        Case 6
                            c印刷_Cell_rep公費分単位数 = c特別療養費
                        Case 7
                            c印刷_Cell_rep摘要 = c特別療養費
                    End Select
                End If

                ' 枠作成
                If 0 <> n Then    'n=0は、上の処理と重なっているので実施不要
                    Select Case i桁数
                        Case 2, 3, 4, 5, 6, 0
                            Dim k As Integer
                            Select Case i桁数
                                Case 0, 3, 5
                                    k = 2
                                Case Else
                                    k = 5
                            End Select

                            For i = 1 To k
                                If 1 = i Then
                                    c_work = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.同位置, 1)
                                Else
                                    c_work = c_work.CellCopy(c_work, pDataList, en.印刷セル_コピー方向.右, 1)
                                End If

                                With c_work
                                    .FrameBold = 1
                                    .width = c特別療養費.width / k
                                End With
                            Next i
                    End Select
                End If

            Next i桁数
        Next n

        '合計の基になる行を取得します。
        Dim h保険合計 As Integer = 0
        Dim h公費合計 As Integer = 0

        ' Totals come from the 99 record. The public-expense total is picked by 公費識別フラグ 1–3; any
        ' other flag leaves it 0, which prints as blank boxes because zero is suppressed by
        ' default.
        h保険合計 = i特別療養費99Record.保険_単位数合計

        Select Case ydKihon.公費識別フラグ
            Case 1
                h公費合計 = i特別療養費99Record.公費1_単位数合計
            Case 2
                h公費合計 = i特別療養費99Record.公費2_単位数合計
            Case 3
                h公費合計 = i特別療養費99Record.公費3_単位数合計
            Case Else
        End Select

        ' c1 now holds the first cell of the n=2 row, so the total row goes below it. Its caption
        ' spans the first four columns: 130 + 300 + 190 + 100 = 720.
        c特別療養費 = c特別療養費.CellCopy(c1, pDataList, en.印刷セル_コピー方向.下, 1)   '下にコピり
        With c特別療養費
            .width = w識別番号 + w内容 + w単位数 + w回数
            .Text1 = "合計"
        End With

        Dim j As Integer
        pWidth = {w保険分単位数, w公費回数, w公費分単位数, 摘要幅}
        For j = 0 To pWidth.Length - 1
            c特別療養費 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.右, 1)
            With c特別療養費
                .width = pWidth(j)
            End With
            ' j=0 and j=2 are 保険分単位数 and 公費分単位数, drawn as five boxes holding the totals. j=1
            ' (公費回数) and j=3 (摘要) instead get an overlaid copy flagged AttrLine with its height
            ' negated.
            If (j = 0) OrElse (j = 2) Then

                For i = 1 To 5
                    If 1 = i Then
                        c_work = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    Else
                        c_work = c_work.CellCopy(c_work, pDataList, en.印刷セル_コピー方向.右, 1)
                    End If

                    With c_work
                        .FrameBold = 1
                        .width = c特別療養費.width / 5
                    End With
                Next i

                Dim w値 As Integer = IIf(j = 0, h保険合計, h公費合計)
                Call s_print一桁づつの数値(pDataList, w値, 5, c特別療養費)

            Else
                c1 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c1
                    .FrameBold = 2
                    .AttrLine = True
                    .height = -(.height)
                End With
            End If

        Next j


        ' One row is used per element of yd特別療養費, including elements with an empty 識別番号. Those
        ' still move every template down, so the columns stay aligned row by row.
        Dim 傷病名数 As Integer = yd特別療養費.Length

        Dim work As cRecord
        Dim i療養費中_is有効データある As Boolean = False
        Dim c傷病名 As c印刷_Cell
        ' Name lines are half the diagnosis area's height (60/2 = 30). Each record writes its name
        ' into the current line, which is then moved one line down.
        c傷病名 = c傷病名欄.CellCopy(c傷病名欄, pDataList, en.印刷セル_コピー方向.同位置, 1)
        c傷病名.height = c傷病名欄.height / 2
        Dim is1データ有り As Boolean

        For ii = 0 To 傷病名数 - 1
            work = yd特別療養費(ii)

            is1データ有り = Not ("" = work.特別療養費_識別番号)
            If False = i療養費中_is有効データある Then
                i療養費中_is有効データある = is1データ有り
            End If

            With c傷病名
                .NoFrame = True : .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                If work IsNot Nothing Then
                    .Text1 = work.特別療養費_傷病名
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            '１行下に、２つに分割します
            c傷病名 = c傷病名.CellCopy(c傷病名, pDataList, en.印刷セル_コピー方向.下, 1)

            Dim ii2 As Integer      '分割数になります
            Dim ii1 As Integer = 0
            ii2 = 2

            ' The ID is split over two boxes of 65 each. Mid returns an empty string past the end,
            ' so a one-character ID leaves the second box blank, and characters beyond the second
            ' are not printed.
            Dim w幅 As Integer = c印刷_Cell_rep識別番号.width / 2

            Dim c識別番号文字列 As New c印刷_Cell
            c特別療養費 = c印刷_Cell_rep識別番号
            For ii1 = 1 To ii2
                If 1 = ii1 Then
                    c特別療養費 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    c特別療養費.width = w幅
                    c識別番号文字列 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c特別療養費 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c特別療養費
                    .FrameBold = 1
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = w幅
                    If work IsNot Nothing Then
                        .Text1 = Mid(work.特別療養費_識別番号, ii1, 1)
                    End If
                End With

                ' c識別番号文字列 is the bold frame spanning both boxes (65×2 = 130). The next-row
                ' template is copied from this fixed frame, so doing it in both passes still lands
                ' exactly one row lower.
                c識別番号文字列.width = CShort(w幅 * ii2)
                c識別番号文字列.FrameBold = 5
                pDataList.Add(c識別番号文字列)
                c印刷_Cell_rep識別番号 = c識別番号文字列.CellCopy(c識別番号文字列, pDataList, en.印刷セル_コピー方向.下, 1)

            Next
            c特別療養費 = c印刷_Cell_rep内容.CellCopy(c印刷_Cell_rep内容, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With c特別療養費
                .FontName = "ＭＳ ゴシック" : .Fontsize = 6
                If work IsNot Nothing Then
                    ' The content text is looked up from the master by the ID. Text over 13
                    ' characters drops the font from 6 to 5 to fit the 300-wide column.
                    .Text1 = c特別療養費_識別番号マスタ.f_Find病名(work.特別療養費_識別番号)

                    If Len(.Text1) > 13 Then
                        .Fontsize = 5
                    End If
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            c印刷_Cell_rep内容 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.下, 1)

            ' Numeric columns print only when the ID is non-empty. 回数 and 公費分単位数 additionally need
            ' a value above 0.
            If work IsNot Nothing Then
                If Not ("" = work.特別療養費_識別番号) Then
                    Call s_print一桁づつの数値(pDataList, work.単位数, 5, c印刷_Cell_rep単位数)
                End If
            End If
            ' Every template moves down after each record whether or not anything was printed in
            ' it.
            c印刷_Cell_rep単位数 = c印刷_Cell_rep単位数.CellCopy(c印刷_Cell_rep単位数, pDataList, en.印刷セル_コピー方向.下, 1)

            If work IsNot Nothing Then
                If Not ("" = work.特別療養費_識別番号) Then
                    If 0 < work.日数_回数 Then
                        Call s_print一桁づつの数値(pDataList, work.日数_回数, 2, c印刷_Cell_rep回数)
                    End If
                End If
            End If
            c印刷_Cell_rep回数 = c印刷_Cell_rep回数.CellCopy(c印刷_Cell_rep回数, pDataList, en.印刷セル_コピー方向.下, 1)

            If work IsNot Nothing Then
                If ("" <> work.特別療養費_識別番号) Then
                    Call s_print一桁づつの数値(pDataList, work.サービス単位数, 5, c印刷_Cell_rep保険分単位数)
                End If
            End If
            c印刷_Cell_rep保険分単位数 = c印刷_Cell_rep保険分単位数.CellCopy(c印刷_Cell_rep保険分単位数, pDataList, en.印刷セル_コピー方向.下, 1)

            If work IsNot Nothing Then
                If ("" <> work.特別療養費_識別番号) Then
                    If work.公費1日数 IsNot Nothing Then
                        ' 公費1日数 is text converted with Val, so non-numeric text becomes 0 and
                        ' prints as blank boxes.
                        Call s_print一桁づつの数値(pDataList, CInt(Val(work.公費1日数)), 2, c印刷_Cell_rep公費回数)
                    End If
                End If
            End If
            c印刷_Cell_rep公費回数 = c印刷_Cell_rep公費回数.CellCopy(c印刷_Cell_rep公費回数, pDataList, en.印刷セル_コピー方向.下, 1)

            If work IsNot Nothing Then
                If (Not ("" = work.特別療養費_識別番号)) Then
                    If work.公費1対象サービス単位数 > 0 Then
                        Call s_print一桁づつの数値(pDataList, work.公費1対象サービス単位数, 5, c印刷_Cell_rep公費分単位数)
                    End If
                End If
            End If
            c印刷_Cell_rep公費分単位数 = c印刷_Cell_rep公費分単位数.CellCopy(c印刷_Cell_rep公費分単位数, pDataList, en.印刷セル_コピー方向.下, 1)
            c特別療養費 = c印刷_Cell_rep摘要.CellCopy(c印刷_Cell_rep摘要, pDataList, en.印刷セル_コピー方向.同位置, 1)
            With c特別療養費
                .FontName = "ＭＳ ゴシック" : .Fontsize = 6
                If work IsNot Nothing Then
                    .Text1 = work.摘要
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            c印刷_Cell_rep摘要 = c特別療養費.CellCopy(c特別療養費, pDataList, en.印刷セル_コピー方向.下, 1)

        Next


    End Sub

    ''' <summary>
    ''' Splits the width of i開始Cell into i桁数 equal boxes, each showing one character of the
    ''' right-aligned value, then adds a bold frame of the same total width. pDataList is passed
    ''' ByVal, but it is a List reference, so the cells added here appear in the caller's list.
    ''' </summary>
    Private Sub s_print一桁づつの数値(ByVal pDataList As List(Of c印刷_Cell), ByVal i値 As Integer, ByVal i桁数 As Integer, _
              ByVal i開始Cell As c印刷_Cell, Optional ByVal is値0を印字する As Boolean = False)

        Dim work数値文字列 As c印刷_Cell

        Dim c数値文字列 As c印刷_Cell = _
        i開始Cell.CellCopy(i開始Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)

        ' Box width is the cell width divided by the digit count and stored as an Integer, for
        ' example 230/5 = 46.
        Dim w幅 As Integer = i開始Cell.width / i桁数
        ' For example, i値=1234 with 5 digits: five spaces plus "1234", right-trimmed to 5, gives "
        ' 1234", so the boxes show " ","1","2","3","4". If the value has more digits than boxes,
        ' only the rightmost are kept: 123456 gives "23456". Zero becomes a single space, so all
        ' boxes stay blank unless is値0を印字する is True.
        Dim works As String = _
        Right$((fc.s文字関係.RepeatString(i桁数, " ") & IIf(is値0を印字する, CStr(i値), IIf(0 = i値, " ", CStr(i値)))), i桁数)

        work数値文字列 = Nothing
        For ii = 1 To i桁数
            If 1 = ii Then
                work数値文字列 = i開始Cell.CellCopy(i開始Cell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                work数値文字列.width = w幅

                c数値文字列 = work数値文字列.CellCopy(work数値文字列, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                work数値文字列 = work数値文字列.CellCopy(work数値文字列, pDataList, en.印刷セル_コピー方向.右, 1)
            End If

            With work数値文字列
                .FrameBold = 1
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = w幅
                .Text1 = Mid(works, ii, 1)
            End With

            ' The frame width is w幅 × i桁数, for example 46×5 = 230. FrameBold 5 gives it a heavier
            ' border than the boxes (1).
            c数値文字列.width = CShort(w幅 * i桁数)
            c数値文字列.FrameBold = 5       '上下左右を変更(5)
            pDataList.Add(c数値文字列)

        Next

    End Sub


    ''' <summary>
    ''' Prints "N 枚中 M 枚目" as four cells 50 + 90 + 50 + 90 = 280 wide, starting at printWidth − 280
    ''' so they end at printWidth. The row sits 10 below endOfTop, which this sub does not move.
    ''' </summary>
    Public Sub print様式2_3_4_5_6_8_9_枚数(ByRef pDataList As List(Of c印刷_Cell), ByRef endOfTop As Integer, _
                                                  ByVal PageNo As Integer, ByVal SumPageNo As Integer)
        Dim c1 As New c印刷_Cell
        pDataList.Add(c1)
        With c1
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .top = endOfTop + 10
            .height = 40
            .width = 50
            .left = CShort(printWidth - 280)
            ' The numbers are left blank only when the INI option is on and the total is 1; the
            ' labels always print.
            If Not (PropIni.Print請求_ページ数が１枚のときページ数を表記しない And (SumPageNo = 1)) Then
                .Text1 = SumPageNo
            End If
        End With

        c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1
            .width = 90
            .Text1 = "枚中"
        End With

        c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1
            .width = 50
            If Not (PropIni.Print請求_ページ数が１枚のときページ数を表記しない And (SumPageNo = 1)) Then
                .Text1 = PageNo
            End If
        End With

        c1 = c1.CellCopy(c1, pDataList, en.印刷セル_コピー方向.右, 1)
        With c1
            .width = 90
            .Text1 = "枚目"
        End With
    End Sub

    '様式7
    Public Sub print様式7_DoPrint()
        ' Records are grouped by each distinct insurer / public-expense payer pair. Each group
        ' then yields one page per two users.
        Dim list様式7 As New List(Of cListRecord)
        Dim pDataList As List(Of c印刷_Cell)
        Dim is新規 As Boolean
        Dim w利用者毎 As List(Of cListRiyosyaRecords)
        Dim i As Integer
        Dim c利用者1, c利用者2 As cListRiyosyaRecords

        '保険者番号と公費負担者番号の組み合わせごとにまとめる
        For Each rec As cRecord In _MyListOfRecord
            is新規 = True
            For Each wList As cListRecord In list様式7
                ' A record joins a group only when both numbers match. An unmatched pair starts a
                ' new cListRecord constructed from that record.
                If wList.様式7_保険者番号 = rec._証記載保険者番号 And wList.様式7_公費負担者番号 = rec.公費負担者番号 Then
                    wList._MyListOfRecord.Add(rec)
                    is新規 = False
                End If
            Next
            If is新規 Then
                Dim newList As New cListRecord(rec)
                newList.様式7_保険者番号 = rec._証記載保険者番号
                newList.様式7_公費負担者番号 = rec.公費負担者番号
                list様式7.Add(newList)
            End If
        Next

        pDataList = New List(Of c印刷_Cell)
        For Each wList As cListRecord In list様式7
            w利用者毎 = _MyList利用者毎_ソート(wList._MyList利用者毎)
            '１ページに利用者２名ずつ印刷する
            For i = 0 To w利用者毎.Count - 1
                ' Pages begin at even indices. With an odd count, the last page's second slot is a
                ' cListRiyosyaRecords built on an empty cRecord. For example, 5 users give pages
                ' at i=0, 2 and 4, and the third page holds user 5 plus the empty slot.
                If i Mod 2 = 0 Then
                    pDataList = New List(Of c印刷_Cell)
                    c利用者1 = New cListRiyosyaRecords(New cRecord)
                    c利用者1 = w利用者毎(i)
                    c利用者2 = New cListRiyosyaRecords(New cRecord)
                    If i < w利用者毎.Count - 1 Then
                        c利用者2 = w利用者毎(i + 1)
                    End If
                    ' i is the index of the page's first user. Each page gets a fresh cell list,
                    ' and this sub adds exactly one list per page to PrintDataListOfList.
                    print様式7_Detail(pDataList, wList, {c利用者1, c利用者2}, i)
                    m印刷処理.PrintDataListOfList.Add(pDataList)
                End If
            Next
        Next
    End Sub

End Class
