' Lays out the fixed-row part of a visiting-nursing instruction sheet as print cells appended to
' pdList: the care-level and pressure-ulcer rows, a grid of thirteen medical-device items, a
' psychiatric-form variant with a dementia-status row, and the grey vertical label column on the
' left. Each row copies a grey title cell rightward into a field reaching printWidth, overlays a
' frameless text cell on it, then overlays small centred cells whose WithCircle rings the chosen
' option; WithCircle 0 leaves the option unmarked. Reftop carries the running vertical position
' into and out of every method. In the main method, Int1ページ目書き込み行 counts rows, and
' f_ChangePage_行数指定で改ページ checks that count before each block.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本

    ''' <summary>
    ''' Draws the daily-living row through m_Print指示書_現在の状況_日常生活自立度, then the care-level row, the
    ''' ulcer-depth row and the seven-row device block, advancing Reftop and the page row counter as
    ''' it goes.
    ''' </summary>
    Private Sub m_PrintShizisyo固定行欄(ByRef pdList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef Reftop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal iIndent As Integer, ByRef page数 As Integer)
        Dim bOK As Boolean
        Dim pd As c印刷_Cell
        Dim pdSaveForTitle As c印刷_Cell
        Dim pdCircle As c印刷_Cell
        Dim s37保清 As String

        Dim iHeight As Integer

        ' Row counts passed to the page-break check: 2 before the daily-living row, 1 before each
        ' header row and 7 before the device block; the header and device counts are also added to
        ' Int1ページ目書き込み行 once their cells are placed.
        Dim addr As Integer = 2
        Dim m見出し用縦幅 As Integer = 1
        Dim iHeight見出し用縦幅 As Integer = 1
        Dim キャンパス印刷位置_縦 As Integer = 7

        bOK = f_ChangePage_行数指定で改ページ(addr, Int1ページ目書き込み行, pdList, ThisBlockPdList, Reftop, page数)

        m_Print指示書_現在の状況_日常生活自立度(pdList, Reftop, printWidth, kd, m印刷_現在の状況ブロック_見出し横幅, True)

        bOK = f_ChangePage_行数指定で改ページ(m見出し用縦幅, Int1ページ目書き込み行, pdList, ThisBlockPdList, Reftop, page数)

        Dim temp_Indent As Integer = iIndent
        Dim tempindex As Integer = 0

        pd = New c印刷_Cell(pdList)
        With pd
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = " 要 介 護 認 定 の 状 況 "
            .left = temp_Indent
            ' The title width is tied to 630 rather than printWidth, so a left of 40 gives 560;
            ' the field copied to its right is widened separately to reach printWidth.
            .width = 630 - .left - 30
            .height = 35
            .BackColor = mPrintBackColor_Gray
            .top = Reftop
            Reftop += .height
            Int1ページ目書き込み行 = Int1ページ目書き込み行 + m見出し用縦幅
        End With

        ' Kept so that the ulcer-depth title can later be copied downward from this title cell
        ' instead of from the overlay cells built after it.
        pdSaveForTitle = pd
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = printWidth - .left
            .BackColor = Color.Transparent
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .left += 30
            .NoFrame = True
            .Text1 = "　 自立　　要支援　（１　２）　　要介護　（１　２　３　４　５）"
        End With

        ' The ring cell overlays the option text; each Case shifts it right from that text cell's
        ' left to sit over the matching word, e.g. 要介護３ moves it 830 and 要支援１ moves it 340.
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = 16
            Select Case kd.要介護度

                Case "自立"
                    .left += 60
                Case "要支援１"
                    .left += 340
                Case "要支援２"
                    .left += 405
                Case "要介護１"
                    .left += 700
                Case "要介護２"
                    .left += 765
                Case "要介護３"
                    .left += 830
                Case "要介護４"
                    .left += 895
                Case "要介護５"
                    .left += 960
                ' Any other value, including an empty one, keeps the cell but draws no ring.
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        bOK = f_ChangePage_行数指定で改ページ(iHeight見出し用縦幅, Int1ページ目書き込み行, pdList, ThisBlockPdList, Reftop, page数)

        pd = pdSaveForTitle.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top = Reftop
            Reftop += .height
            Int1ページ目書き込み行 = Int1ページ目書き込み行 + iHeight見出し用縦幅
            .Text1 = " 褥　 瘡　 の 　深 　さ "
            .BackColor = mPrintBackColor_Gray
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = printWidth - .left
            .BackColor = Color.Transparent
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .left += 30
            .NoFrame = True
            .Text1 = "　 ＮＰＵＡＰ分類　Ⅲ度　Ⅳ度　　ＤＥＳＩＧＮ分類　Ｄ３　Ｄ４　Ｄ５　"
        End With

        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = 16
            ' The depth comes from this object's own member, not from kd, so NPUAP and DESIGN
            ' values share one Select; Ⅳ rings at +420 and Ｄ４ at +945.
            Select Case 褥瘡の深さ

                Case "Ⅲ"
                    .left += 320
                Case "Ⅳ"
                    .left += 420
                Case "Ｄ３"
                    .left += 850
                Case "Ｄ４"
                    .left += 945
                Case "Ｄ５"
                    .left += 1040
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With


        bOK = f_ChangePage_行数指定で改ページ(キャンパス印刷位置_縦, Int1ページ目書き込み行, pdList, ThisBlockPdList, Reftop, page数)

        ' The device title spans seven 35-high item rows (7 × 35 = 245), matching the seven rows
        ' reserved by the page-break check above.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = " 装着・使用"
            .Text2 = " 医療機器等"
            .NoFrame = False
            .left = temp_Indent
            .height = 245
            .width = 210
            .BackColor = mPrintBackColor_Gray
            .top = Reftop
            Reftop += .height
            Int1ページ目書き込み行 = Int1ページ目書き込み行 + キャンパス印刷位置_縦
        End With

        Dim tmp_canput欄indent As Integer = 0

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .BackColor = Color.White
            ' The remaining width right of the title is saved, because the item cells below are
            ' sized as thirds, halves and quarters of it.
            tmp_canput欄indent = printWidth - .left
            .width = tmp_canput欄indent
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .Text1 = "１．自動腹膜灌流装置"
            .NoFrame = True
            .height = 35
            .width = tmp_canput欄indent / 3
            ' tempindex keeps the first column's left edge so that every later row can return to
            ' it after the rightward copies.
            tempindex = (.left)
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle '自動腹膜灌流装置
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            ' Each item's ring is a 30-wide cell nudged 5 right from the item's left, so it
            ' circles the item number when the flag is set.
            If 自動腹膜灌流装置 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "２．透析液供給装置"
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle '透析液供給装置
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 透析液供給装置 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        iHeight = 0
        With pd
            Dim sKi As String = ""
            ' A range end needs more room, so the oxygen cell is pulled 100 left whenever 酸素療法 is
            ' set and an end value exists.
            If 酸素療法 AndAlso "" <> 酸素療法_値_範囲終了 Then
                .left -= 100
                sKi = 酸素療法_値_範囲終了
            End If
            ' iHeight is reused here to hold this third column's left, so item 6 below lines up
            ' with the oxygen cell, shifted or not.
            iHeight = .left
            .Text1 = "３．酸素療法（ "
            s37保清 = " ℓ／min）"
            ' Each value is padded with spaces and cut to 5 characters by Mid, so value 2 with end
            ' 4 gives "（ 2     ～ 4     ℓ／min）"; with no value, only five blank positions are
            ' printed.
            If 酸素療法 AndAlso "" <> 酸素療法_値 Then
                .Text1 &= Mid(CStr(酸素療法_値) & fc.s文字関係.RepeatString(5, " "), 1, 5)
                If "" <> sKi Then
                    .Text1 &= " ～ " & Mid(CStr(酸素療法_値_範囲終了) & fc.s文字関係.RepeatString(5, " "), 1, 5)
                End If
                .Text1 &= " ℓ／min）"
            Else

                .Text1 &= fc.s文字関係.RepeatString(5, " ") & " ℓ／min）"
            End If
        End With

        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 酸素療法 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        ' Copying downward starts the second item row; the left is reset to the first column
        ' because the copy came from the third.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "４．吸引器"
            .left = tempindex
        End With

        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 吸引器 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "５．中心静脈栄養"
        End With

        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 中心静脈栄養 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            ' Placed at the oxygen cell's left rather than directly after item 5.
            .left = iHeight
            .Text1 = "６．輸液ポンプ"
        End With

        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 輸液ポンプ Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        Dim sサイズ As String = ""
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "７．経管栄養（経鼻・胃瘻：サイズ "
            sサイズ = ""
            If 経管栄養 Then sサイズ = 経管栄養_サイズ
            ' The size is padded and cut to 5 characters, so longer sizes are truncated and the
            ' closing text stays at a fixed position.
            .Text1 &= Mid(sサイズ & fc.s文字関係.RepeatString(5, "  "), 1, 5) & "、"
            ' A frequency of 14 prints "14日に１回交換）" and 7 prints "7 日に…"; when Null2Int gives 0,
            ' blanks are printed instead.
            If 経管栄養 AndAlso 0 <> Null2Int(経管栄養_交換頻度) Then
                .Text1 &= Mid(Null2Int(経管栄養_交換頻度) & fc.s文字関係.RepeatString(2, "  "), 1, 2) & "日に１回交換）"
            Else
                .Text1 &= fc.s文字関係.RepeatString(2, "  ") & "日に１回交換）"
            End If
            .left = tempindex
            .width = printWidth - .left
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '経管栄養
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 経管栄養 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '経鼻
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 経鼻 and 胃瘻 rings sit at fixed offsets of 260 and 355 over the words in the text,
            ' and each needs both 経管栄養 and a matching 経管栄養_種類.
            .left += 260
            .width = 30
            If 経管栄養 AndAlso 経管栄養_種類 = "経鼻" Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '胃瘻
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left += 355
            .width = 30
            If 経管栄養 AndAlso 経管栄養_種類 = "胃瘻" Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            sサイズ = ""
            If 留置カテーテル Then sサイズ = 留置カテーテル_サイズ
            ' The site is taken from ドレーン_部位 only when 留置カテーテル is set, padded to 10 characters;
            ' the size is padded to 5.
            .Text1 = "８．留置カテーテル（部位 " & Mid(If(留置カテーテル, ドレーン_部位, "") & fc.s文字関係.RepeatString(10, "  "), 1, 10) & " サイズ " & Mid(sサイズ & fc.s文字関係.RepeatString(5, "  "), 1, 5) & "、"
            If 留置カテーテル AndAlso 0 <> Null2Int(留置カテーテル_交換頻度) Then
                .Text1 &= Mid(Null2Int(留置カテーテル_交換頻度) & fc.s文字関係.RepeatString(2, "  "), 1, 2) & "日に１回交換）"
            Else
                .Text1 &= fc.s文字関係.RepeatString(2, "  ") & "日に１回交換）"
            End If
            .left = tempindex
            .width = printWidth - .left
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '留置あり
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 留置カテーテル Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            sサイズ = ""
            If 人工呼吸器 Then sサイズ = 人工呼吸器_設定
            .Text1 = "９．人工呼吸器（陽圧式・陰圧式：設定 " & Mid(sサイズ & fc.s文字関係.RepeatString(12, "  "), 1, 12) & "）"
            .left = tempindex
            .width = printWidth - .left
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '人工呼吸器
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 人工呼吸器 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '陽圧式
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 陽圧式 and 陰圧式 rings sit at offsets of 300 and 450 and need both 人工呼吸器 and an exact
            ' 人工呼吸器_種類 match.
            .left += 300
            .width = 30
            If 人工呼吸器 AndAlso 人工呼吸器_種類 = "陽圧式" Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '陰圧式
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left += 450
            .width = 30
            If 人工呼吸器 AndAlso 人工呼吸器_種類 = "陰圧式" Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            sサイズ = ""
            If 気管カニューレ Then sサイズ = 気管カニューレ_サイズ
            .Text1 = "10．気管カニューレ（サイズ " & Mid(sサイズ & fc.s文字関係.RepeatString(5, "  "), 1, 5) & " ）"
            .left = tempindex
            ' Halving the saved field width leaves item 10 alone on its row, occupying the left
            ' half.
            .width = tmp_canput欄indent / 2
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '気管カニューレ
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 気管カニューレ Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "11．人工肛門"
            .left = tempindex
            ' Items 11 and 12 take a quarter each and item 13 a half, so the three cells together
            ' fill the field width.
            .width = tmp_canput欄indent / 4
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '人工肛門
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 人工肛門 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "12．人工膀胱"
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '人工膀胱
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If 人工膀胱 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            sサイズ = ""
            If その他 Then sサイズ = その他_内容
            .Text1 = "13．その他（" & Mid(sサイズ & fc.s文字関係.RepeatString(15, "  "), 1, 15) & "）"
            .width = tmp_canput欄indent / 2
        End With
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle  '装着・使用医療機器等その他
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .left += 5
            If その他 Then
                .WithCircle = 15
            Else
                .WithCircle = 0
            End If
        End With

        ' Reftop is reset from the last item cell's bottom, replacing the earlier += 245 from the
        ' title, so the next block starts directly under the grid.
        Reftop = pd.top + pd.height
    End Sub


    ''' <summary>
    ''' Psychiatric variant: draws the daily-living and dementia-status row at Reftop without
    ''' calling the page-break check or touching the page row counter.
    ''' </summary>
    Private Sub m_PrintShizisyo固定行欄_精神(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal iIndent As Integer)
        Dim pd As c印刷_Cell

        Dim save_temp_Indent As Integer = iIndent

        ' This cell is created directly and added to pdList by hand; the later cells come from
        ' CellCopy calls that take pdList.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " 日常生活"
            .Text2 = " 自立度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = save_temp_Indent
            .top = Reftop
            .height = 70
            .width = 210
            .BackColor = mPrintBackColor_Gray
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = " 認知症の状況"
            .width = 240
            .BackColor = mPrintBackColor_Gray
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "　　 Ⅰ 　　Ⅱa　　　Ⅱb　　　Ⅲa　　　Ⅲb　　　Ⅳ　　　Ｍ　　"
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        Dim pdCircle As c印刷_Cell
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCircle
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = 20 'キャンバスの幅から見ると大きめにしないと間が小さすぎる
            ' Unlike the other ring rows, these Cases set an absolute left, e.g. Ⅲa puts the ring
            ' at 1000, rather than an offset from the text cell.
            Select Case 精神_認知症の状況
                Case "Ⅰ"
                    .left = 580
                Case "Ⅱa"
                    .left = 710
                Case "Ⅱb"
                    .left = 860
                Case "Ⅲa"
                    .left = 1000
                Case "Ⅲb"
                    .left = 1140
                Case "Ⅳ"
                    .left = 1280
                Case "M"
                    .left = 1420
                ' A value that matches none of the Cases gets no ring.
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        ' Returns the bottom of the 70-high options cell as the new Reftop.
        Reftop = pd.top + pd.height
    End Sub


    ''' <summary>
    ''' Draws the grey label column from the left edge to iIndent, spanning iHeight from iTop, and
    ''' writes a vertical heading inside it that is shortened or dropped to fit.
    ''' </summary>
    Private Sub m_PrintShizisyo現在の状況欄(ByRef pdList As List(Of c印刷_Cell), ByVal iHeight As Integer, ByVal iTop As Integer, ByVal iIndent As Integer)
        Dim pd As New c印刷_Cell
        pdList.Add(pd)

        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 0
            .top = iTop
            .height = iHeight
            .width = iIndent
            .BackColor = mPrintBackColor_Gray
        End With

        ' A frameless white copy, shifted 5 left, carries the vertical text so the grey cell keeps
        ' its border.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .BackColor = Color.White
            .NoFrame = True
            .left = .left - 5
        End With

        Dim Int縦書き文字行単位最大_行数 As Integer = 35

        Dim strText As String = "現在の状況　該当項目に○等"
        If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = _m指示書区分 Then
            strText = "現在の状況"
        End If
        Dim Int現在_書き込み行インデックス As Integer
        Const Int縦書き文字行単位 As Integer = 3
        ' Each character needs 35 + 3 units of height. With the 13-character default, height 400
        ' fails (38 × 13 = 494), so the text becomes the 5-character form (190) and is kept; below
        ' 190 the text is dropped.
        For Int現在_書き込み行インデックス = 1 To Int縦書き文字行単位 - 1
            If (Int縦書き文字行単位最大_行数 + Int縦書き文字行単位) * Len(strText) > pd.height Then
                If 1 = Int現在_書き込み行インデックス Then
                    strText = "現在の状況"
                Else
                    strText = ""
                End If
            Else
                Exit For
            End If
        Next

        ' An empty string means the column was too short for any heading, so only the grey cell
        ' remains.
        If "" <> strText Then
            pd.Cell縦書き(pdList, strText, 20, Int縦書き文字行単位最大_行数, 9, "ＭＳ ゴシック")

            ' The psychiatric form never gets brackets, and they are drawn only when the full
            ' "…○等" text survived the fit loop.
            If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = _m指示書区分 Then
            ElseIf InStr(strText, "○") > 0 Then
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pd
                    .direction = 1
                    ' The opening bracket sits 186 below the column text's top and 7 right of it.
                    .top = .top + 180 + 6
                    .left += 7
                    .Text1 = "（"
                    .height = Int縦書き文字行単位最大_行数
                End With

                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pd
                    .direction = 1
                    ' This copy starts from the opening-bracket cell, so the closing bracket ends
                    ' up 186 + 288 = 474 below the text's top, at the same left.
                    .top = .top + 300 - 6 - 6
                    .left = .left
                    .Text1 = "）"
                    .height = Int縦書き文字行単位最大_行数
                End With
            End If
        End If
    End Sub

End Class
