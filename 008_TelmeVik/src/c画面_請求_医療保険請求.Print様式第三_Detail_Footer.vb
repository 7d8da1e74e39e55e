' Lays out the detail and footer cells of printed form 3 of the medical insurance claim by adding
' c印刷_Cell objects to the shared pdList; nothing is printed here. Cells are chained with CellCopy
' to the right, below or at the same position. A few cells are kept in variables so that later
' rows can start from them instead of from the last cell drawn. The detail part fills the
' elderly-care rows from jData(0) and jData(1) and passes each public-expense block built from
' kData to Print様式第二_三_DetailExtracted_公費. The footer adds empty boxes and a closing note.
Option Strict Off
Option Explicit On

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本



    ''' <summary>
    ''' jData must hold at least two entries: index 0 fills the 9割 row and index 1 fills the 7割 row.
    ''' kData may be any length, and only entries with 件数 above zero are used.
    ''' </summary>
    Private Sub Print様式第三_Detail(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell), ByVal jData() As 医療請求様式データ, ByVal kData() As 医療請求様式データ)

        'Form3 控
        '3-1
        Dim pd As New c印刷_Cell(pdList)
        ' Only this first cell gets absolute coordinates; the other cells of the block are placed
        ' relative to it.
        With pd
            .top = 500
            .left = mA4_左端_left + 40
            .width = 250
            .height = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "後期高齢者医療"
        End With

        '３－２
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .left = mA4_左端_left + 30
            .NoFrame = False
            .FrameBold = 4
            .width = 400
            .height = 90
            .Text1 = ""
        End With

        '金額など
        Dim sen As c印刷_Cell = pd
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 220
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "件　数"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .Text1 = "日　数"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 260
            .Text1 = "金額"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 300
            .Text1 = "負担金額"
        End With
        pd = sen.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 280
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "後期高齢9割"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 120
            .height = 45
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "　請求"
        End With

        ' sen1 keeps the 120-wide 請求 label so that the 決定 row and the bold outline can both be
        ' anchored to it.
        Dim sen1 As c印刷_Cell = pd
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 220
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' With the all-# format, 1234567 prints as "1,234,567" and zero prints as an empty
            ' string, so a zero count leaves the cell blank. The trailing space keeps the text off
            ' the right frame.
            .Text1 = Format(jData(0).件数, "#,###,###") & " "
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .Text1 = Format(jData(0).日数, "#,###,###") & " "
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 260
            .Text1 = Format(jData(0).金額, "#,###,###") & " "
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 300
            .Text1 = Format(jData(0).負担金額, "#,###,###") & " 　 "
        End With

        ' A second cell at the same position right-aligns the yen mark over the amount. The extra
        ' full-width space in the amount text above leaves room for it.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = txt円
        End With

        pd = sen1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "※決定"
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 220
            .Text1 = ""
        End With

        ' The first copy keeps the 220 width for the 日数 column; only the second copy is resized,
        ' to 260.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 260
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 300
        End With

        ' The outline spans 120 + 220 + 220 + 260 + 300 = 1120, which is the label plus the four
        ' value columns. With the copied height of 45, it covers only the 請求 row.
        pd = sen1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .width = 1120
            .FrameBold = 8
        End With

        '3-3
        pd = sen.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' Two downward copies from the left frame skip the 90-high 9割 row and place the 7割 row
        ' directly below it.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .width = 280
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "後期高齢7割"
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 120
            .height = 45
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "　請求"
        End With

        Dim sen2 As c印刷_Cell = pd
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 220
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = Format(jData(1).件数, "#,###,###") & " "
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .Text1 = Format(jData(1).日数, "#,###,###") & " "
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 260
            .Text1 = Format(jData(1).金額, "#,###,###") & " "
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 300
            .Text1 = Format(jData(1).負担金額, "#,###,###") & " "
        End With

        pd = sen2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "※決定"
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 220
            .Text1 = ""
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 260
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 300
        End With

        pd = sen2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .width = 1120
            .FrameBold = 8
        End With


        ' Copying at the same position and then resetting every layout property turns the next
        ' cell into a free-standing heading at top 900.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .top = 900
            .left = mA4_左端_left + 40
            .width = 250
            .height = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "公費負担医療"
        End With

        '20160122 修正
        '件数が0より大きいものを公費の対象とする
        Dim kouhiList As New List(Of Integer)
        ' Only indices are stored, so kouhiList keeps kData order. The first element of kouhiList
        ' is the first entry with a positive count, which is not necessarily kData(0).
        For i As Integer = 0 To UBound(kData)
            If kData(i).件数 > 0 Then
                kouhiList.Add(i)
            End If
        Next


        '3-4
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .left = mA4_左端_left + 30
            .NoFrame = False
            .FrameBold = 4
            .width = 400
            .height = 90
            .Text1 = ""
        End With

        '金額など
        sen = pd
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 220
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "件　数"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .Text1 = "日　数"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 260
            .Text1 = "金額"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 300
            .Text1 = "負担金額"
        End With
        Dim tat As Integer = 0
        ' The first public-expense block starts right under the header row at sen.top +
        ' sen.height. Whatever is written into tat is not read afterwards.
        Print様式第二_三_DetailExtracted_公費(sen.top + sen.height, pdList, kouhiList, 0, kData, tat)

        '20120217
        '公費対応

        '20160122
        '3種ごとに改ページ
        公費種類数 = kouhiList.Count

        ' 公費種類数 is not declared locally, so the clamped value outlives this call. For example, 1
        ' counted entry gives 3 and 12 entries give 10.
        Select Case 公費種類数
            Case Is > 10
                公費種類数 = 10
            Case Is < 3
                公費種類数 = 3
        End Select

        ' Blocks after the first start at a fixed 1120. y is passed as both the start position and
        ' the last argument, so any value the helper writes back becomes the next block's start.
        Dim y As Integer = 1120

        '1つめはすでに書いたので、2以降
        For ii As Integer = 1 To 公費種類数 - 1
            ' Because of the minimum of 3, this always requests indices 1 and 2, even when
            ' kouhiList has fewer entries.
            Print様式第二_三_DetailExtracted_公費(y, pdList, kouhiList, ii, kData, y)
        Next

    End Sub

    Private Sub Print様式第三_Footer(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        'フッタ
        Dim pd As New c印刷_Cell(pdList)
        Dim sen As c印刷_Cell
        With pd
            ' The high-cost box sits at a fixed top of 2380 and is 90 high, which matches the two
            ' 45-high rows placed to its right.
            .top = 2380
            .left = mA4_左端_left + 1140
            .width = 190
            .height = 90
            .FontSet(8, "ＭＳ ゴシック", False)
            .FrameBold = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "※高額療養費"
        End With

        '件数と金額
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 120
            .height = 45
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "件数"
        End With

        ' sen keeps the 件数 label so that the 金額 label can be placed under it. Both value cells are
        ' left empty.
        sen = pd
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 250
            .Text1 = ""
        End With
        pd = sen.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "金額"
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .width = 250
            .Text1 = ""
        End With


        '備考
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            ' The note has no frame and is placed at mA4_たて_height, the field used for the sheet
            ' height.
            .top = mA4_たて_height
            .left = mA4_左端_left + 80
            .width = 800
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "備考　この用紙は、日本工業規格A列4番とすること。"
        End With
    End Sub

 End Class
