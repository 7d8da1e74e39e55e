' Builds the detail grid of the claim form's second page as print cells: a header row, three
' 240-unit blocks (public expense with medical insurance, public expense with public expense,
' public expense alone), a totals row and a grand-total row. Each cell is created from pdList or
' from an earlier cell with CellCopy toward the right, below or the same position, so every
' position depends on the cell copied from. Saved anchors (見出しセル, 公費負担セル, 区分先頭セル, 番号列_左位置) let
' later rows and blocks restart from a known column or row. Each block prints index 12 on a fixed
' first row labelled 生保, then other numbers on a fixed number of rows. 件数合計 sums the counts of
' printed rows only and feeds both totals rows.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "本体"
#End Region

    ''' <summary>
    ''' 公費_医保 and 公費_単独 are indexed by public expense number and both read index 12 directly, so
    ''' each needs at least 13 elements. 公費組み合わせ holds, per number pair, positions into 公費_公費 where
    ''' each position starts a two-entry pair. 医保 contributes only its 件数, to the grand total.
    ''' </summary>
    Private Sub Print様式第一_P2_Detail(ByVal i医療請求データリスト As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell), ByVal 公費_医保() As 医療請求様式データ, ByVal 公費_公費() As 医療請求様式データ, ByVal 公費_単独() As 医療請求様式データ, ByVal 医保 As 医療請求様式データ, ByVal 公費組み合わせ(,) As List(Of Integer))

        ' First list index used by the four general rows of the public-with-public block: 0, or 2
        ' when the first pair there has already been printed on the fixed 生保 rows.
        Dim 開始番号 As Integer
        ' Left edge of the 350-wide number column. Every new row is copied down from the deduction
        ' cell at the far right, so its left edge is reset to this value.
        Dim 番号列_左位置 As Integer
        Dim セル As New c印刷_Cell
        Dim 斜線セル As c印刷_Cell
        Dim 合計斜線_日数 As c印刷_Cell
        Dim 合計斜線_金額 As c印刷_Cell
        Dim 合計斜線_控除額 As c印刷_Cell
        Dim 公費負担セル As c印刷_Cell
        Dim 区分先頭セル As c印刷_Cell
        Dim 見出しセル As c印刷_Cell
        Dim 公費番号リスト As List(Of Integer)
        Dim 併用番号リスト As List(Of Integer)
        Dim 併用データリスト As List(Of 医療請求様式データ)
        ' Counts only rows that are actually printed. Numbers cut off by a block's row limit are
        ' left out of both totals.
        Dim 件数合計 As Integer = 0
        Dim 行 As Integer
        Dim idx As Integer
        Dim idx2 As Integer

        セル = New c印刷_Cell(pdList)
        ' The header row is 80 high. Its columns are 区分 470, 件数 260, 日数 260, 金額 300 and 控除額 300;
        ' every later row reuses these widths so its cells line up.
        With セル
            .top = mA4_上端_top + 280
            .left = mA4_左端_left + 30
            .width = 470
            .height = 80
            .NoFrame = False
            .FrameBold = 4
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "区　　　　　　　　分"
        End With
        見出しセル = セル

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 260
            .Text1 = "件数"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .Text1 = "日数"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 300
            .Text1 = "金額"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        ' The 控除額 header is a framed 80-high cell. Two unframed 40-high text cells are laid over
        ' it, this one and the one below it.
        With セル
            .height = 40
            .NoFrame = True
            .Text1 = "控除額"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With セル
            .Text1 = "(公費負担医療)"
        End With

        セル = 見出しセル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' The vertical label is 760 high: three 240-high blocks plus the 40-high totals row. It is
        ' kept in 公費負担セル so the grand-total row can start below it.
        With セル
            .width = 40
            .height = 760
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "公" & vbCrLf & "費" & vbCrLf & "負" & vbCrLf & "担"
        End With
        公費負担セル = セル

        公費番号リスト = New List(Of Integer)
        ' Collects, in ascending order, the numbers whose count is above zero, skipping 12 because
        ' it has its own fixed row. If 10, 12 and 21 have cases, the list is [10, 21].
        For idx = 0 To UBound(公費_医保)
            If 公費_医保(idx).件数 > 0 Then
                If idx <> 12 Then
                    公費番号リスト.Add(idx)
                End If
            End If
        Next

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' The block anchor is 80 wide and 240 high, the space for six 40-high rows. The next block
        ' is copied below it.
        With セル
            .width = 80
            .height = 240
        End With
        区分先頭セル = セル

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        ' The block name is split over two 40-wide text cells that fill the 80-wide anchor. The
        ' second cell is bottom-aligned so "の併用" sits under the first part.
        With セル
            .width = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoTextalignV = True
            .Text1 = "公" & vbCrLf & "費" & vbCrLf & "と" & vbCrLf & "医" & vbCrLf & "保"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoTextalignV = False
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Text1 = "の" & vbCrLf & "併" & vbCrLf & "用"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' Fixed first row of the block for number 12. Its left edge becomes 番号列_左位置.
        With セル
            .width = 350
            .height = 40
            .NoFrame = False
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "12 (生保)"
        End With

        番号列_左位置 = セル.left
        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With セル
            .NoFrame = False
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' The count is shown and added to 件数合計 only when 12 has cases. A right-aligned number ends
        ' with a space, which leaves a gap before the right border.
        With セル
            .width = 260
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If 公費_医保(12).件数 > 0 Then
                .Text1 = Format(公費_医保(12).件数, "#,###,###") & " "
                件数合計 += 公費_医保(12).件数
            Else
                .Text1 = ""
            End If
        End With

        斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' A line cell (AttrLine, negated height) is placed in the 日数 column. The next copy is
        ' again made from the 件数 cell, so it puts the framed 日数 cell in the same place. 日数 never
        ' gets a figure on any row.
        With 斜線セル
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' Amount follows the same 件数 > 0 test as the count, so a number with cases but a zero
        ' amount prints a blank: Format with "#,###,###" turns 0 into an empty string.
        With セル
            .width = 300
            If 公費_医保(12).件数 > 0 Then
                .Text1 = Format(公費_医保(12).金額, "#,###,###") & " "
            Else
                .Text1 = ""
            End If
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .Tag = "公費と医保の併用_生保_控除額"
            ' Blank when the option is off or there are no cases. A zero burden prints "0 " only
            ' when the zero option is on, because Format would otherwise print nothing. Any other
            ' value is formatted with separators, e.g. 12345 becomes "12,345 ".
            If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 公費_医保(12).件数 > 0 Then
                If 0 = 公費_医保(12).公費自己負担額 Then
                    .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                Else
                    .Text1 = Format(公費_医保(12).公費自己負担額, "#,###,###") & " "
                End If
            Else
                .Text1 = ""
            End If
        End With

        ' Five rows follow the fixed 12 row, giving six 40-high rows (240). Only the first five
        ' listed numbers print; with seven, the last two are neither shown nor counted.
        For 行 = 0 To 4
            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With セル
                .width = 350
                ' The copy starts below the deduction cell, so its width and left edge are reset
                ' to those of the number column.
                .left = 番号列_左位置
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If 公費番号リスト.Count > 行 Then
                    .Text1 = 公費番号リスト(行).ToString
                Else
                    .Text1 = ""
                End If
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 260
                .height = 40
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If 公費番号リスト.Count > 行 Then
                    .Text1 = Format(公費_医保(公費番号リスト(行)).件数, "#,###,###") & " "
                    件数合計 += 公費_医保(公費番号リスト(行)).件数
                Else
                    .Text1 = ""
                End If
            End With

            斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With 斜線セル
                .FrameBold = 4
                .AttrLine = True
                .height = -.height
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 300
                If 公費番号リスト.Count > 行 Then
                    .Text1 = Format(公費_医保(公費番号リスト(行)).金額, "#,###,###") & " "
                Else
                    .Text1 = ""
                End If
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                ' The row number is added to the Tag, so the fourth row gets "公費と医保の併用_その他_控除額3".
                .Tag = "公費と医保の併用_その他_控除額" & 行
                .width = 300
                If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 公費番号リスト.Count > 行 Then
                    If 0 = 公費_医保(公費番号リスト(行)).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(公費_医保(公費番号リスト(行)).公費自己負担額, "#,###,###") & " "
                    End If
                Else
                    .Text1 = ""
                End If
            End With
        Next

        '----------------------------------------------------
        '公費と公費の併用
        '----------------------------------------------------
        セル = 区分先頭セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        区分先頭セル = セル

        Dim その他併用データ As List(Of 医療請求様式データ)
        Dim その他併用番号 As List(Of Integer)
        Dim 生保併用データ As List(Of 医療請求様式データ)
        Dim 生保併用番号 As List(Of Integer)

        その他併用データ = New List(Of 医療請求様式データ)
        その他併用番号 = New List(Of Integer)
        生保併用データ = New List(Of 医療請求様式データ)
        生保併用番号 = New List(Of Integer)

        ' Both loops run up to the first dimension's upper bound, so the array is treated as
        ' square. Each position in a list marks a pair: 公費_公費(位置) belongs to number idx and
        ' 公費_公費(位置 + 1) to idx2. Pairs where either number is 12 go to the 生保 lists.
        For idx = 0 To UBound(公費組み合わせ)
            For idx2 = 0 To UBound(公費組み合わせ)
                If 公費組み合わせ(idx, idx2).Count > 0 Then
                    For Each 位置 As Integer In 公費組み合わせ(idx, idx2)
                        If idx = 12 Or idx2 = 12 Then
                            生保併用データ.Add(公費_公費(位置))
                            生保併用番号.Add(idx)
                            生保併用データ.Add(公費_公費(位置 + 1))
                            生保併用番号.Add(idx2)
                        Else
                            その他併用データ.Add(公費_公費(位置))
                            その他併用番号.Add(idx)
                            その他併用データ.Add(公費_公費(位置 + 1))
                            その他併用番号.Add(idx2)
                        End If
                    Next
                End If
            Next
        Next

        ' Holds the grand totals. It is filled only after the totals row is laid out.
        Dim 合計データ As New 医療請求様式データ

        併用番号リスト = New List(Of Integer)
        併用データリスト = New List(Of 医療請求様式データ)

        ' 生保 pairs go first, so if any exists, elements 0 and 1 are the first 生保 pair, read by the
        ' fixed rows. Pairs (10,12) and (15,21) give numbers [10, 12, 15, 21].
        For 行 = 0 To 生保併用データ.Count - 1
            併用データリスト.Add(生保併用データ(行))
            併用番号リスト.Add(生保併用番号(行))
        Next
        For 行 = 0 To その他併用データ.Count - 1
            併用データリスト.Add(その他併用データ(行))
            併用番号リスト.Add(その他併用番号(行))
        Next

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With セル
            .width = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoTextalignV = True
            .Text1 = "公" & vbCrLf & "費" & vbCrLf & "と" & vbCrLf & "公" & vbCrLf & "費"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoTextalignV = False
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Text1 = "の" & vbCrLf & "併" & vbCrLf & "用"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 350
            .height = 40
            .NoFrame = False
            .FrameBold = 1
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "12 (生保)"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With セル
            .NoFrame = False
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' Entries are always added two at a time, so a non-empty list has at least two and both 0
        ' and 1 can be read. With [10, 12, ...] the 12 side is element 1, so this row shows
        ' 併用データリスト(1).
        With セル
            .width = 260
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    .Text1 = Format(併用データリスト(0).件数, "#,###,###") & " "
                    件数合計 += 併用データリスト(0).件数
                ElseIf 併用番号リスト(1) = 12 Then
                    .Text1 = Format(併用データリスト(1).件数, "#,###,###") & " "
                    件数合計 += 併用データリスト(1).件数
                End If
            Else
                .Text1 = ""
            End If
        End With

        斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 斜線セル
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 300
            If 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    .Text1 = Format(併用データリスト(0).金額, "#,###,###") & " "
                ElseIf 併用番号リスト(1) = 12 Then
                    .Text1 = Format(併用データリスト(1).金額, "#,###,###") & " "
                End If
            Else
                .Text1 = ""
            End If
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .Tag = "公費と公費の併用_生保_控除額"
            .width = 300
            If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    If 0 = 併用データリスト(0).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(併用データリスト(0).公費自己負担額, "#,###,###") & " "
                    End If
                ElseIf 併用番号リスト(1) = 12 Then
                    If 0 = 併用データリスト(1).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(併用データリスト(1).公費自己負担額, "#,###,###") & " "
                    End If
                End If
            Else
                .Text1 = ""
            End If
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' The second fixed row shows the other half of that first pair. In the example it prints
        ' "10" with the data of element 0.
        With セル
            .width = 350
            .left = 番号列_左位置
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    .Text1 = 併用番号リスト(1).ToString
                ElseIf 併用番号リスト(1) = 12 Then
                    .Text1 = 併用番号リスト(0).ToString
                End If
            Else
                .Text1 = ""
            End If
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 260
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    .Text1 = Format(併用データリスト(1).件数, "#,###,###") & " "
                    件数合計 += 併用データリスト(1).件数
                ElseIf 併用番号リスト(1) = 12 Then
                    .Text1 = Format(併用データリスト(0).件数, "#,###,###") & " "
                    件数合計 += 併用データリスト(0).件数
                End If
            Else
                .Text1 = ""
            End If
        End With

        斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 斜線セル
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 300
            If 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    .Text1 = Format(併用データリスト(1).金額, "#,###,###") & " "
                ElseIf 併用番号リスト(1) = 12 Then
                    .Text1 = Format(併用データリスト(0).金額, "#,###,###") & " "
                End If
            Else
                .Text1 = ""
            End If
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .Tag = "公費と公費の併用_その他_控除額"
            .width = 300
            If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 併用番号リスト.Count > 0 Then
                If 併用番号リスト(0) = 12 Then
                    If 0 = 併用データリスト(1).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(併用データリスト(1).公費自己負担額, "#,###,###") & " "
                    End If
                ElseIf 併用番号リスト(1) = 12 Then
                    If 0 = 併用データリスト(0).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(併用データリスト(0).公費自己負担額, "#,###,###") & " "
                    End If
                End If
            Else
                .Text1 = ""
            End If
        End With

        開始番号 = 0
        ' Start at 2 when the first pair includes 12, so the general rows do not repeat it. With
        ' [10, 12, 15, 21] the rows read elements 2 to 5 and print 15, 21, then two blanks.
        If 併用番号リスト.Count > 0 Then
            If 併用番号リスト(0) = 12 Or 併用番号リスト(1) = 12 Then
                開始番号 = 2
            End If
        End If
        ' Four rows plus the two fixed rows give six rows (240). Each half of a pair takes its own
        ' row, so at most two more pairs print. A later 生保 pair shows up here with the number 12.
        For 行 = 開始番号 To 開始番号 + 3
            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With セル
                .width = 350
                .left = 番号列_左位置
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If 併用番号リスト.Count > 行 Then
                    .Text1 = 併用番号リスト(行).ToString
                Else
                    .Text1 = ""
                End If
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 260
                .height = 40
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If 併用番号リスト.Count > 行 Then
                    .Text1 = Format(併用データリスト(行).件数, "#,###,###") & " "
                    件数合計 += 併用データリスト(行).件数
                Else
                    .Text1 = ""
                End If
            End With

            斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With 斜線セル
                .FrameBold = 4
                .AttrLine = True
                .height = -.height
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 300
                If 併用番号リスト.Count > 行 Then
                    .Text1 = Format(併用データリスト(行).金額, "#,###,###") & " "
                Else
                    .Text1 = ""
                End If
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                ' 行 is the list index, so when 開始番号 is 2 the appended suffixes run from 2 to 5.
                .Tag = "公費と公費の併用_2_3行目_その他_控除額" & 行
                .width = 300
                If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 併用番号リスト.Count > 行 Then
                    If 0 = 併用データリスト(行).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(併用データリスト(行).公費自己負担額, "#,###,###") & " "
                    End If
                Else
                    .Text1 = ""
                End If
            End With
        Next

        '----------------------------------------------------
        '公費単独
        '----------------------------------------------------
        セル = 区分先頭セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' A second pass over the public-with-public block lays three 80-high bands with FrameBold
        ' 4 across the number, count, day, amount and deduction columns. Each band spans two
        ' 40-high rows, so the two halves of each pair sit inside one box.
        With セル
            .width = 350
            .height = 80
            .FrameBold = 4
            .Text1 = ""
        End With

        For 行 = 0 To 2
            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With セル
                .NoFrame = False
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 260
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 300
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
            ' Moving down 80 and back to the number column starts the next band. Its unframed base
            ' cell is then overlaid by a framed same-position copy.
            With セル
                .width = 350
                .left = 番号列_左位置
                .NoFrame = True
            End With
        Next

        公費番号リスト = New List(Of Integer)
        ' Same filtering as for the first block, now over 公費_単独. 12 is excluded because it has its
        ' own row.
        For idx = 0 To UBound(公費_単独)
            If 公費_単独(idx).件数 > 0 Then
                If idx <> 12 Then
                    公費番号リスト.Add(idx)
                End If
            End If
        Next

        セル = 区分先頭セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' The anchor for the third block sits below the second block's anchor. It becomes the new
        ' 区分先頭セル so the totals row lands under it.
        With セル
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoTextalignV = True
            .Text1 = "公" & vbCrLf & "費" & vbCrLf & "単" & vbCrLf & "独"
        End With
        区分先頭セル = セル

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' The label cell here is the full 80-wide anchor, so the copy to its right begins at the
        ' number column's left edge.
        With セル
            .width = 350
            .height = 40
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "12 (生保)"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With セル
            .NoFrame = False
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 260
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' The fixed 12 row follows the same count, amount and deduction rules as in the first
            ' block.
            If 公費_単独(12).件数 > 0 Then
                .Text1 = Format(公費_単独(12).件数, "#,###,###") & " "
                件数合計 += 公費_単独(12).件数
            Else
                .Text1 = ""
            End If
        End With

        斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 斜線セル
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 300
            If 公費_単独(12).件数 > 0 Then
                .Text1 = Format(公費_単独(12).金額, "#,###,###") & " "
            Else
                .Text1 = ""
            End If
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .Tag = "公費単独_生保_控除額"
            .width = 300
            If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 公費_単独(12).件数 > 0 Then
                If 0 = 公費_単独(12).公費自己負担額 Then
                    .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                Else
                    .Text1 = Format(公費_単独(12).公費自己負担額, "#,###,###") & " "
                End If
            Else
                .Text1 = ""
            End If
        End With

        ' Five rows again, so only the first five listed numbers print and are counted.
        For 行 = 0 To 4
            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With セル
                .width = 350
                .left = 番号列_左位置
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If 公費番号リスト.Count > 行 Then
                    .Text1 = 公費番号リスト(行).ToString
                Else
                    .Text1 = ""
                End If
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 260
                .height = 40
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                If 公費番号リスト.Count > 行 Then
                    .Text1 = Format(公費_単独(公費番号リスト(行)).件数, "#,###,###") & " "
                    件数合計 += 公費_単独(公費番号リスト(行)).件数
                Else
                    .Text1 = ""
                End If
            End With

            斜線セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With 斜線セル
                .FrameBold = 4
                .AttrLine = True
                .height = -.height
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                .width = 300
                If 公費番号リスト.Count > 行 Then
                    .Text1 = Format(公費_単独(公費番号リスト(行)).金額, "#,###,###") & " "
                Else
                    .Text1 = ""
                End If
            End With

            セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With セル
                ' Unlike the other blocks, every one of these rows gets the same Tag string.
                .Tag = "公費単独_その他_控除額i"
                .width = 300
                If PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 And 公費番号リスト.Count > 行 Then
                    If 0 = 公費_単独(公費番号リスト(行)).公費自己負担額 Then
                        .Text1 = IIf(PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, "0 ", "")
                    Else
                        .Text1 = Format(公費_単独(公費番号リスト(行)).公費自己負担額, "#,###,###") & " "
                    End If
                Else
                    .Text1 = ""
                End If
            End With
        Next

        '----------------------------------------------------
        '総件数
        '----------------------------------------------------
        セル = 区分先頭セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' 430 = 80-wide anchor + 350-wide number column, so the count lands in the 件数 column.
        With セル
            .width = 430
            .height = 40
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "②　合　計"
        End With


        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 260
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' Sum of every printed row's count across all three blocks. A zero total prints only
            ' the trailing space.
            .Text1 = Format(件数合計, "#,###,###") & " "
        End With

        合計斜線_日数 = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 合計斜線_日数
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        合計斜線_金額 = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 合計斜線_金額
            .width = 300
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 300
        End With

        合計斜線_控除額 = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 合計斜線_控除額
            .FrameBold = 4
            .AttrLine = True
            .height = -.height
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        '----------------------------------------------------
        '請求金額
        '----------------------------------------------------
        With 合計データ
            ' The grand-total count adds 件数合計 and 医保.件数 onto the new object's 件数; e.g. 7 and 30
            ' add 37. The amount is taken from 社保_リアルな請求金額, not summed from the rows above.
            .件数 += 件数合計 + 医保.件数
            .金額 += 社保_リアルな請求金額
        End With

        セル = 公費負担セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' This row starts below the 760-high vertical label. Its width, 470 = 40 + 430, matches
        ' the header's 区分 column.
        With セル
            .width = 470
            .height = 40
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "総件数①＋②"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 260
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = Format(合計データ.件数, "#,###,###") & "  件 "
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' The "請求金額" label keeps the 260 width copied from the count cell, so it fills the 日数
        ' column.
        With セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "請求金額"
        End With

        セル = セル.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With セル
            .width = 300
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' The amount is formatted with separators and ends with txt円, e.g. 1234567 becomes
            ' "1,234,567 " followed by that text.
            .Text1 = Format(合計データ.金額, "#,###,###") & " " & txt円
        End With

    End Sub

End Class
