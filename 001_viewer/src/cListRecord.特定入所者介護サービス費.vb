' Builds the print layout for one block of a claim form as a list of positioned c印刷_Cell objects
' appended to pDataList: an outer frame with a vertical title, a header row of column captions,
' one row per ydTokutei record, a totals row and a double-height claim row. Each column's header
' cell is kept in a variable and used as an anchor: every new row copies its anchor downward, then
' the variable is moved to the new cell, so rows stack without tracking y positions. Numbers are
' split into one-character boxes by 数値_枠_変換, and a frame cell spanning the whole field is laid
' over them. Totals come from the separate i特定入居者99Record rather than from summing rows. For the
' four 交換情報識別番号 values 7143, 7144, 7155 and 7156, the public-expense columns are left empty and
' covered by line cells.
Partial Public Class cListRecord
#Region " Print関数"

    ''' <summary>
    ''' endOfTop goes in as the top edge of the block and comes back as the bottom edge of the outer
    ''' frame, so the caller can place the next block. ydSyukei and columnList are never read here.
    ''' iPerPageNo1名中 only decides whether the insurance claim digits are written.
    ''' </summary>
    Private Sub Print様式3_4_8_9_特定入所者介護サービス費(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal ydKihon As cRecord, ByVal ydSyukei As cRecord, _
                                                 ByVal ydTokutei() As cRecord, ByRef endOfTop As Integer, ByVal i特定入居者99Record As cRecord, ByVal iPerPageNo1名中 As Integer)
        ' Sets the box count, and therefore the width, of the user-burden column and of the public
        ' monthly self-pay field under it: five boxes by default, six for the four certificate
        ' variants.
        Dim 日数桁数 As Integer = 5
        If PropRes.Is様式三_証明書 OrElse PropRes.Is様式四_証明書 OrElse PropRes.Is様式八_証明書 OrElse PropRes.Is様式九_証明書 Then
            日数桁数 = 6
        End If
        Dim c100列目開始 As c印刷_Cell = New c印刷_Cell

        ' Row count drives everything vertical. An empty ydTokutei still produces the header,
        ' totals and claim rows.
        Dim iMaxRow As Integer = ydTokutei.Length
        Dim CellX As Integer = 10
        Dim c外枠 As c印刷_Cell
        Dim cサービス名 As c印刷_Cell
        Dim cサービスコード As c印刷_Cell
        Dim c費用単価 As c印刷_Cell
        Dim c負担限度額 As c印刷_Cell
        Dim c日数 As c印刷_Cell
        Dim c費用額 As c印刷_Cell
        Dim c保険分 As c印刷_Cell
        Dim c公費1日数 As c印刷_Cell
        Dim c公費分 As c印刷_Cell
        Dim c利用者負担額 As c印刷_Cell
        Dim dataW As Integer
        Dim dataF As Integer

        Dim rec As cRecord

        Dim bHASデータ As Boolean
        Dim bHAS内容 As Boolean

        Dim c100転記列幅 As c印刷_Cell = New c印刷_Cell
        pDataList.Add(c100転記列幅)
        With c100転記列幅
            .top = endOfTop
            .FrameBold = en.印刷セル_枠太さ.右縦
            .left = CellX + 0
            .width = 50
            ' 54 is one row height. The outer frame covers 1 header row + iMaxRow detail rows + 1
            ' totals row + the 2-row claim row, hence iMaxRow + 4. For example, 3 records give 54
            ' * 7 = 378.
            .height = 54 * (iMaxRow + 4)
        End With
        c外枠 = c100転記列幅
        ' Updated as soon as the outer frame is known. Everything placed later stays inside it, so
        ' no further adjustment is needed.
        endOfTop = c100転記列幅.top + c100転記列幅.height

        ' Title characters are stacked one per cell, each copied downward from the previous one,
        ' to form a vertical caption inside the 50-wide left column.
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c100転記列幅
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .Text1 = "特"
            ' With fewer than 4 records the frame is short, so the 11 characters shrink to 25-high
            ' cells with a smaller font. Otherwise they use 30-high cells with a larger top
            ' margin.
            If iMaxRow < 4 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .top = .top + 5
                .height = 25
            Else
                .top = .top + 20
                .height = 30
            End If
        End With
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "定"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "入"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "所"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "者"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "介"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "護"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "サ"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "｜"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "ビ"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "ス"
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.Text1 = "費"

        ' Every digit box is 36 wide. Field widths below are multiples of this, so the frame cells
        ' laid over digit boxes line up exactly with the header above.
        Dim セル幅 As Integer = 36
        ' The first header cell is copied to the right of the outer frame, not of the last title
        ' character, so the header starts at the top of the block.
        c100転記列幅 = c100転記列幅.CellCopy(c外枠, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .FrameBold = en.印刷セル_枠太さ.右縦
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = 54
            .width = 254
            .Text1 = "サービス内容"
        End With
        cサービス名 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .width = セル幅 * 6
            .Text1 = "サービスコード"
        End With
        cサービスコード = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .width = セル幅 * 4
            .Text1 = "費用単価(円)"
        End With
        c費用単価 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = "負担限度額"
        End With
        ' No width is set, so this cell keeps the 4-box width it copied from the unit-cost cell.
        c負担限度額 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .width = セル幅 * 2
            .Text1 = "日数"
        End With
        c日数 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .width = セル幅 * 6
            .Text1 = "費用額(円)"
        End With
        c費用額 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            ' Keeps the 6-box width inherited from the cost column.
            .Text1 = "保険分"
        End With
        c保険分 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 4
            .width = セル幅 * 2
            .Text1 = "公費日数"
        End With
        c公費1日数 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .width = セル幅 * 6
            .Text1 = "公費分"
        End With
        c公費分 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
        With c100転記列幅
            ' This is the only header width tied to 日数桁数. It must match the digit loops for this
            ' column, which use the same variable.
            .width = セル幅 * 日数桁数
            .Text1 = "利用者負担額"
        End With
        c利用者負担額 = c100転記列幅

        Dim iTempD As Integer = 0
        Dim iTempT1 As Integer = 0
        Dim i利用者負担合計 As Integer = 0
        Dim i公費1負担額合計 As Integer = 0
        Dim i公費1請求額 As Integer = 0
        Dim i公費1_本人負担月額 As Integer = 0
        Dim bHAS明細 As Boolean = False

        ' Val returns 0 for an empty or non-numeric string, so a missing total prints as 0 rather
        ' than failing. CInt then converts the Double to Integer.
        iTempD = CInt(Val(i特定入居者99Record.費用額合計))
        iTempT1 = CInt(Val(i特定入居者99Record.保険分請求額合計))
        i利用者負担合計 = CInt(Val(i特定入居者99Record.利用者負担額合計))

        ' The flag selects which of the three public-expense groups in the summary record feeds
        ' the totals and claim rows. Any other flag value leaves all three amounts at 0.
        Select Case ydKihon.公費識別フラグ
            Case 1
                i公費1負担額合計 = CInt(Val(i特定入居者99Record.公費1_負担額合計))
                i公費1請求額 = CInt(Val(i特定入居者99Record.公費1_請求額))
                i公費1_本人負担月額 = CInt(Val(i特定入居者99Record.公費1_本人負担月額))
            Case 2
                i公費1負担額合計 = CInt(Val(i特定入居者99Record.公費2_負担額合計))
                i公費1請求額 = CInt(Val(i特定入居者99Record.公費2_請求額))
                i公費1_本人負担月額 = CInt(Val(i特定入居者99Record.公費2_本人負担月額))
            Case 3
                i公費1負担額合計 = CInt(Val(i特定入居者99Record.公費3_負担額合計))
                i公費1請求額 = CInt(Val(i特定入居者99Record.公費3_請求額))
                i公費1_本人負担月額 = CInt(Val(i特定入居者99Record.公費3_本人負担月額))
        End Select

        ' Each pass appends one detail row across all columns. After each field the matching
        ' anchor variable is moved to that row's cell, so the next pass lands one row lower.
        For DataForI As Integer = 0 To iMaxRow - 1
            rec = ydTokutei(DataForI)
            ' A row counts as having data only when its service name is non-empty. The flag is
            ' passed to 数値_枠_変換 for each numeric field in this row.
            bHASデータ = rec.サービス名称 <> ""
            ' Latches to True once any row has a name. The user-burden total and the claim-row
            ' figures use this flag.
            If bHAS明細 = False Then bHAS明細 = bHASデータ
            c100転記列幅 = c100転記列幅.CellCopy(cサービス名, pDataList, en.印刷セル_コピー方向.下, 1)
            c100転記列幅.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            cサービス名 = c100転記列幅
            If rec IsNot Nothing Then
                c100転記列幅.Text1 = rec.サービス名称
                ' Names of 10 or more characters drop to font size 5 so they fit the 254-wide
                ' cell.
                If Len(c100転記列幅.Text1) >= 10 Then
                    c100転記列幅.FontName = "ＭＳ ゴシック"
                    c100転記列幅.Fontsize = 5
                End If
            End If
            dataW = 6
            ' Type code and item code are joined and printed one character per box. For example,
            ' "AB" & "CDEF" fills the six boxes A, B, C, D, E, F. Mid returns "" past the end of a
            ' shorter string, so missing characters leave blank boxes.
            Dim サービス種類コード As String = rec.サービス種類コード & rec.サービス項目コード
            For dataF = 1 To dataW
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(cサービスコード, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.width = セル幅
                    ' A same-position copy of the first box is taken before the others are added.
                    ' After the loop it is widened to the full field and given the bold right
                    ' border, so it becomes both the field outline and the next row's anchor.
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    If rec IsNot Nothing Then
                        .Text1 = Mid(サービス種類コード, dataF, 1)
                    End If
                End With
            Next
            ' The anchor for the next row must be the full-width outline, not the last 36-wide
            ' box. Otherwise the next row's first box would start under the wrong box.
            c100列目開始.width = セル幅 * 6
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            cサービスコード = c100列目開始

            dataF = 1
            ' The same pattern repeats for each numeric field: dataF only marks the first yielded
            ' string, which starts a new row under the anchor. Later strings go to the right.
            ' Outline width is fixed by the box count given to 数値_枠_変換.
            For Each 項目 As String In 数値_枠_変換(4, CInt(Val(rec.費用単価)), bHASデータ)
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(c費用単価, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.width = セル幅
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    .Text1 = 項目
                End With
                dataF = dataF + 1
            Next
            c100列目開始.width = セル幅 * 4
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c費用単価 = c100列目開始

            dataF = 1
            For Each 項目 As String In 数値_枠_変換(4, CInt(Val(rec.負担限度額)), bHASデータ)
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(c負担限度額, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.width = セル幅
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    .Text1 = 項目
                End With
                dataF = dataF + 1
            Next
            c100列目開始.width = セル幅 * 4
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c負担限度額 = c100列目開始

            dataF = 1
            For Each 項目 As String In 数値_枠_変換(2, CInt(Val(rec.日数)), bHASデータ)
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(c日数, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.FontName = "ＭＳ ゴシック"
                    c100転記列幅.Fontsize = 7
                    c100転記列幅.width = セル幅
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    .Text1 = 項目
                End With
                dataF = dataF + 1
            Next
            c100列目開始.width = セル幅 * 2
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c日数 = c100列目開始

            dataF = 1
            For Each 項目 As String In 数値_枠_変換(6, CInt(Val(rec.費用額)), bHASデータ)
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(c費用額, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.width = セル幅
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    .Text1 = 項目
                End With
                dataF = dataF + 1
            Next
            c100列目開始.width = セル幅 * 6
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c費用額 = c100列目開始

            dataF = 1
            For Each 項目 As String In 数値_枠_変換(6, CInt(Val(rec.保険分請求額)), bHASデータ)
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(c保険分, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.width = セル幅
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    .Text1 = 項目
                End With
                dataF = dataF + 1
            Next
            c100列目開始.width = セル幅 * 6
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c保険分 = c100列目開始

            ' For the four listed 交換情報識別番号 values, the public-days column gets no detail cells at
            ' all, so its anchor stays on the header. The totals row relies on this.
            Select Case Val(ydKihon._交換情報識別番号)
                Case 7143, 7144, 7155, 7156
                Case Else
                    dataF = 1
                    For Each 項目 As String In 数値_枠_変換(2, CInt(Val(rec.公費1日数)), bHASデータ)
                        If dataF = 1 Then
                            c100転記列幅 = c100転記列幅.CellCopy(c公費1日数, pDataList, en.印刷セル_コピー方向.下, 1)
                            c100転記列幅.FontName = "ＭＳ ゴシック"
                            c100転記列幅.Fontsize = 7
                            c100転記列幅.width = セル幅
                            c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        Else
                            c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                        End If
                        With c100転記列幅
                            .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                            .width = セル幅
                            .Text1 = 項目
                        End With
                        dataF = dataF + 1
                    Next

                    c100列目開始.width = セル幅 * 2
                    c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

                    pDataList.Add(c100列目開始)
                    c公費1日数 = c100列目開始
            End Select

            Select Case Val(ydKihon._交換情報識別番号)
                Case 7143, 7144, 7155, 7156
                    '公費分は枠だけで内容は記載しない
                    If DataForI = 0 Then
                        c100転記列幅 = c100転記列幅.CellCopy(c公費分, pDataList, en.印刷セル_コピー方向.下, 1)
                        ' Header height * (iMaxRow + 1). For example, 3 records give 54 * 4 = 216,
                        ' reaching the bottom of the totals row.
                        c100転記列幅.height = c100転記列幅.height * (iMaxRow + 1)
                        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)

                        With c100転記列幅
                            .FrameBold = en.印刷セル_枠太さ.項目間
                            .AttrLine = True
                            ' The overlay has the same box and width with its height negated,
                            ' drawn as a line cell (AttrLine) across the merged area instead of
                            ' figures.
                            .height = -.height
                            .width = セル幅 * 6
                        End With
                    End If
                Case Else
                    dataF = 1
                    ' Per-row public amount. It always reads rec.公費1負担額_明細, whichever group the
                    ' flag chose for the totals.
                    For Each 項目 As String In 数値_枠_変換(6, CInt(Val(rec.公費1負担額_明細)), bHASデータ)
                        If dataF = 1 Then
                            c100転記列幅 = c100転記列幅.CellCopy(c公費分, pDataList, en.印刷セル_コピー方向.下, 1)
                            c100転記列幅.width = セル幅
                            c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                        Else
                            c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                        End If
                        With c100転記列幅
                            .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                            .width = セル幅
                            .Text1 = 項目
                        End With
                        dataF = dataF + 1
                    Next
            End Select
            c100列目開始.width = セル幅 * 6
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c公費分 = c100列目開始

            dataF = 1
            ' Uses 日数桁数 boxes so the row matches the header width set earlier, 5 or 6 boxes.
            For Each 項目 As String In 数値_枠_変換(日数桁数, CInt(Val(rec.利用者負担額)), bHASデータ)
                If dataF = 1 Then
                    c100転記列幅 = c100転記列幅.CellCopy(c利用者負担額, pDataList, en.印刷セル_コピー方向.下, 1)
                    c100転記列幅.width = セル幅
                    c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                Else
                    c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = セル幅
                    .Text1 = 項目
                End With
                dataF = dataF + 1
            Next
            c100列目開始.width = セル幅 * 日数桁数
            c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

            pDataList.Add(c100列目開始)
            c利用者負担額 = c100列目開始

        Next

        '合計行
        c100転記列幅 = c100転記列幅.CellCopy(cサービス名, pDataList, en.印刷セル_コピー方向.下, 1)
        ' The totals label starts under the last service-name cell.
        cサービス名 = c100転記列幅
        With c100転記列幅
            ' Widened by 16 boxes: 6 for code, 4 for unit cost, 4 for limit and 2 for days. The
            ' label therefore spans everything left of the cost column.
            .width = .width + セル幅 * 16
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "合計"
        End With

        bHAS内容 = False

        ' Uses サービス内容, a different field from the サービス名称 used for the per-row flag. The totals-row
        ' cost and public-amount figures follow this flag.
        For 行INDEX As Integer = 0 To ydTokutei.Length - 1
            If ydTokutei(行INDEX).サービス内容 <> "" Then
                bHAS内容 = True
                Exit For
            End If
        Next
        dataF = 1
        ' The cost total comes from the summary record (iTempD), not from adding up the detail
        ' rows.
        For Each 項目 As String In 数値_枠_変換(6, iTempD, bHAS内容)
            If dataF = 1 Then
                c100転記列幅 = c100転記列幅.CellCopy(c費用額, pDataList, en.印刷セル_コピー方向.下, 1)
                c100転記列幅.width = セル幅
                c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
            End If
            With c100転記列幅
                .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = セル幅
                .Text1 = 項目
            End With
            dataF = dataF + 1
        Next
        c100列目開始.width = セル幅 * 6
        c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

        pDataList.Add(c100列目開始)
        c費用額 = c100列目開始

        ' The insurance column has no figure in the totals row, only an empty box crossed by a
        ' line cell with negated height.
        c100転記列幅 = c100転記列幅.CellCopy(c保険分, pDataList, en.印刷セル_コピー方向.下, 1)
        c保険分 = c100転記列幅
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c100転記列幅
            .FrameBold = en.印刷セル_枠太さ.項目間
            .AttrLine = True
            .height = -.height
            .width = セル幅 * 6
        End With

        ' For the four listed values this copy lands directly under the public-days header,
        ' because no detail cells were added for that column.
        c100転記列幅 = c100転記列幅.CellCopy(c公費1日数, pDataList, en.印刷セル_コピー方向.下, 1)
        c公費1日数 = c100転記列幅

        Select Case Val(ydKihon._交換情報識別番号)
            Case 7143, 7144, 7155, 7156
                ' The box is stretched over all detail rows and the totals row, as was done for
                ' the public-amount column. For example, 3 records give 54 * 4 = 216.
                c公費1日数.height = c公費1日数.height * (iMaxRow + 1)
            Case Else
        End Select

        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c100転記列幅
            .FrameBold = en.印刷セル_枠太さ.項目間
            .AttrLine = True
            .height = -.height
        End With

        Select Case Val(ydKihon._交換情報識別番号)
            Case 7143, 7144, 7155, 7156
                '記載しない
            Case Else
                dataF = 1
                ' c公費分 is moved to the first box itself, not to a widened outline, and only a
                ' width of one box is set. The claim row then copies downward from that single
                ' box.
                For Each 項目 As String In 数値_枠_変換(6, i公費1負担額合計, bHAS内容)
                    If dataF = 1 Then
                        c100転記列幅 = c100転記列幅.CellCopy(c公費分, pDataList, en.印刷セル_コピー方向.下, 1)
                        c公費分 = c100転記列幅
                        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    Else
                        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                    End If
                    With c100転記列幅
                        .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = セル幅
                        .Text1 = 項目
                    End With
                    dataF = dataF + 1
                Next
        End Select

        dataF = 1
        ' The user-burden total uses the 'any row has a name' flag, while the cost total uses the
        ' サービス内容 flag.
        For Each 項目 As String In 数値_枠_変換(日数桁数, i利用者負担合計, bHAS明細)
            If dataF = 1 Then
                c100転記列幅 = c100転記列幅.CellCopy(c利用者負担額, pDataList, en.印刷セル_コピー方向.下, 1)
                c100転記列幅.width = セル幅
                c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
            End If
            With c100転記列幅
                .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = セル幅
                .Text1 = 項目
            End With
            dataF = dataF + 1
        Next
        c100列目開始.width = セル幅 * 日数桁数
        c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦

        pDataList.Add(c100列目開始)
        c利用者負担額 = c100列目開始

        ' The claim row is two rows high (108). Under the totals label it is only a lined-out
        ' empty box.
        c100転記列幅 = c100転記列幅.CellCopy(cサービス名, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.height = c100転記列幅.height * 2
        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With c100転記列幅
            .FrameBold = en.印刷セル_枠太さ.項目間
            .AttrLine = True
            .height = -.height
        End With

        ' The caption for the insurance claim sits in the cost column, with its two lines in Text1
        ' and Text2.
        c100転記列幅 = c100転記列幅.CellCopy(c費用額, pDataList, en.印刷セル_コピー方向.下, 1)
        c100転記列幅.height = c100転記列幅.height * 2
        c100転記列幅.Text1 = "保険分"
        c100転記列幅.Text2 = "請求額(円)"

        dataF = 1
        ' The height is doubled here because the anchor is a single-height totals-row cell, so the
        ' digit boxes need the full 108 height.
        For Each 項目 As String In 数値_枠_変換(6, iTempT1, bHAS明細)
            If dataF = 1 Then
                c100転記列幅 = c100転記列幅.CellCopy(c保険分, pDataList, en.印刷セル_コピー方向.下, 1)
                c100転記列幅.width = セル幅
                c100転記列幅.height = c100転記列幅.height * 2
                c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
            End If
            With c100転記列幅
                .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = セル幅
                ' Boxes are always drawn, but the digits are filled only when iPerPageNo1名中 is 1.
                ' Any other value leaves the boxes blank.
                If iPerPageNo1名中 = 1 Then
                    .Text1 = 項目
                End If
            End With
            dataF = dataF + 1
        Next
        c100列目開始.width = セル幅 * 6
        c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦
        pDataList.Add(c100列目開始)
        c保険分 = c100列目開始

        ' For the four listed values, c公費1日数 is the tall merged box, so "below" places this
        ' caption under the totals row, as in the other case.
        c100転記列幅 = c100転記列幅.CellCopy(c公費1日数, pDataList, en.印刷セル_コピー方向.下, 1)
        With c100転記列幅
            .Fontsize = 6
            ' Set directly to 108 rather than doubled. The anchor's height depends on the branch
            ' taken above, so doubling would give the wrong height.
            .height = 108
            .Text1 = "公費分"
            .Text2 = "請求額"
        End With
        Select Case Val(ydKihon._交換情報識別番号)
            Case 7143, 7144, 7155, 7156
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                ' Matches the public-amount column's width. This box then receives a line overlay
                ' instead of a claim figure.
                c100転記列幅.width = c公費分.width
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.項目間
                    .AttrLine = True
                    .height = -.height
                End With
            Case Else
                dataF = 1
                ' The public claim uses the amount from the group chosen by 公費識別フラグ. It stays 0 if
                ' the flag matched none of the three groups.
                For Each 項目 As String In 数値_枠_変換(6, i公費1請求額, bHAS明細)
                    If dataF = 1 Then
                        c100転記列幅 = c100転記列幅.CellCopy(c公費分, pDataList, en.印刷セル_コピー方向.下, 1)
                        c100転記列幅.width = セル幅
                        c100転記列幅.height = c100転記列幅.height * 2
                        c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    Else
                        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                    End If
                    With c100転記列幅
                        .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = セル幅
                        .Text1 = 項目
                    End With
                    dataF = dataF + 1
                Next
                c100列目開始.width = セル幅 * 6
                c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦
                pDataList.Add(c100列目開始)
        End Select

        ' The caption takes the upper half of the double-height claim row (height 54, inherited
        ' from the totals cell). The figure or line goes in the lower half.
        c100転記列幅 = c100転記列幅.CellCopy(c利用者負担額, pDataList, en.印刷セル_コピー方向.下, 1)
        With c100転記列幅
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 5
            .Text1 = "公費分本人負担月額"
            .width = セル幅 * 日数桁数
        End With

        ' For the four listed values, the lower half under the caption gets only a line cell.
        Select Case Val(ydKihon._交換情報識別番号)
            Case 7143, 7144, 7155, 7156
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
                c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                With c100転記列幅
                    .FrameBold = en.印刷セル_枠太さ.項目間
                    .AttrLine = True
                    .height = -.height
                End With
            Case Else
                dataF = 1
                ' The first box is copied downward from the caption cell itself, so the figure
                ' sits directly under the caption. Its width follows 日数桁数, matching the caption
                ' width.
                For Each 項目 As String In 数値_枠_変換(日数桁数, i公費1_本人負担月額, bHAS明細)
                    If dataF = 1 Then
                        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.下, 1)
                        c100転記列幅.width = セル幅
                        c100列目開始 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    Else
                        c100転記列幅 = c100転記列幅.CellCopy(c100転記列幅, pDataList, en.印刷セル_コピー方向.右, 1)
                    End If
                    With c100転記列幅
                        .FrameBold = en.印刷セル_枠太さ.サービス項目コード
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = セル幅
                        .Text1 = 項目
                    End With
                    dataF = dataF + 1
                Next
                c100列目開始.width = セル幅 * 日数桁数
                c100列目開始.FrameBold = en.印刷セル_枠太さ.右縦
                pDataList.Add(c100列目開始)
        End Select

    End Sub

#End Region
End Class
