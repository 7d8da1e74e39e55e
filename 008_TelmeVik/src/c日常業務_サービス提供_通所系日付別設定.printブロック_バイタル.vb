' Adds the cells that draw the vital-signs section of a printout for one service user to a shared
' list of print cells, and returns the Y position where the next section can start. Each cell is
' made by copying a neighbouring cell to the right or below, so positions chain from the title
' row. A few cells are kept in variables as anchors for later rows and columns. The top part shows
' one value each for temperature, blood pressure, pulse, SpO2 and weight. Under a "臨時測定" heading
' it then lists up to three earlier readings for each of the first four, fetched by the user's
' key. Display flags on mCashManager.m初期値情報 decide whether each of those four items is printed or
' shown as "(計測なし)".
Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' バイタル記録印刷
    ''' </summary>
    ''' <param name="pdList">印刷セルリスト</param>
    ''' <param name="i利用者データ">対象者</param>
    ''' <param name="i印刷_Left">印刷場所（左）</param>
    ''' <param name="i印刷_Top">印刷場所（上）</param>
    ''' <param name="i印刷_Width">印刷幅</param>
    ''' <param name="grayColor">セル背景色</param>
    Private Function f_printブロック_バイタル(ByVal pdList As List(Of c印刷_Cell), _
                                               ByVal i利用者データ As c通所系日付別設定DataSet, _
                                               ByVal i印刷_Left As Integer, _
                                               ByVal i印刷_Top As Integer, _
                                               ByVal i印刷_Width As Integer, _
                                               ByVal grayColor As System.Drawing.Color) As Integer

        ' Start value only; every path through the final If replaces it before the return.
        Dim iRet As Integer = i印刷_Top


        Dim 文字サイズ As Integer = 10

        '******************************************************************
        Dim pCell As c印刷_Cell

        pCell = New c印刷_Cell(pdList, False, i印刷_Left, i印刷_Top, 40, 50, Color.White)
        With pCell
            .NoFrame = True
            .FontColor = grayColor
            .Text1 = "■"
        End With

        ' FontColor is set back to black here so that the label does not print in the gray used
        ' for the marker.
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .width = 150
            .FontColor = Color.Black
            .Text1 = "バイタル"
        End With

        ' Kept as the anchor for the temperature row, for the blood-pressure label's starting copy
        ' and for the "臨時測定" heading.
        Dim Cbuf_バイタル As c印刷_Cell = pCell
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With pCell
            .FontSet(7, "ＭＳ ゴシック", False)
            .width = 350
            .Text1 = "※各項目の最終測定値です。"
        End With

        'ラインセル
        pCell.Create帯Cell(pdList, pCell.left + pCell.width, i印刷_Top + CInt(pCell.height / 2 - 4), i印刷_Width - pCell.left - pCell.width - 20, 8, grayColor)

        '********************************************************************
        pCell = Cbuf_バイタル.CellCopy(pdList, en.印刷セル_コピー方向.下)

        ' The label is bottom-aligned in a 70-high row so that its text sits on the same baseline
        ' as the underlined value beside it.
        With pCell
            .FontSet(9, "ＭＳ ゴシック", False)
            .height = 70
            .width = 120
            .Text1 = "体温："
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        Dim Cbuf_体温 As c印刷_Cell = pCell
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .FontSet(文字サイズ, "ＭＳ ゴシック", True)
            .width = 160
            ' When the display flag is off, the value is replaced by a smaller, non-bold "(計測なし)"
            ' at size 7; the same pattern repeats for blood pressure, pulse and SpO2.
            If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_体温 Then
                ' StrConv with Wide turns half-width digits and symbols into full-width ones to
                ' match the rest of the form.
                .Text1 = StrConv(i利用者データ.バイタル記録_体温, VbStrConv.Wide)
            Else
                .FontSet(文字サイズ - 3, "ＭＳ ゴシック", False)
                .Text1 = "(計測なし)"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        'ラインセル
        pCell.CellCreate直線(pdList, pCell.left, pCell.top + pCell.height, pCell.width, 4, en.印刷セル_線色.黒)

        ' The unit cell is kept as datフィールド because the blood-pressure column is placed directly
        ' after it.
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .FontSet(8, "ＭＳ ゴシック", False)
            .width = 100
            .Text1 = " ℃"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        'データフィールド
        Dim datフィールド As c印刷_Cell = pCell

        '***************************************
        pCell = Cbuf_バイタル.CellCopy(pdList, en.印刷セル_コピー方向.右)

        ' The copy from Cbuf_バイタル is then moved onto the temperature row. It starts 120+160+100 =
        ' 380 to the right of the temperature label and takes the temperature row's height.
        With pCell
            .left = datフィールド.left + datフィールド.width
            .top = datフィールド.top
            .height = Cbuf_体温.height
            .FontSet(9, "ＭＳ ゴシック", False)
            .width = 120
            .Text1 = "血圧："
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        Dim Cbuf_血圧 As c印刷_Cell = pCell
        ' The blood-pressure text holds the two values separated by a carriage return. For
        ' example, "120" & vbCr & "80" splits into ("120", "80").
        Dim sKetsuatsu() As String = Split(i利用者データ.バイタル記録_血圧, vbCr)

        ' Forces the array to exactly two slots. Any third part is dropped, and a value with no
        ' carriage return leaves slot 1 without a string.
        ReDim Preserve sKetsuatsu(1)

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .NoFrame = True
            .FontSet(文字サイズ, "ＭＳ ゴシック", True)
            .width = 160
            If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_血圧 Then
                .Text1 = StrConv(sKetsuatsu(0), VbStrConv.Wide)
            Else
                .FontSet(文字サイズ - 3, "ＭＳ ゴシック", False)
                .Text1 = "(計測なし)"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        'ラインセル
        Dim lineAtu As c印刷_Cell = pCell
        pCell.CellCreate直線(pdList, pCell.left, pCell.top + pCell.height, pCell.width, 4, en.印刷セル_線色.黒)

        ' The "／" separator is copied from the systolic value cell, and the diastolic cell then
        ' reuses that width of 160 so the two values line up.
        pCell = lineAtu.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .width = 60
            .Text1 = "／ "
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .NoFrame = True
            .FontSet(文字サイズ, "ＭＳ ゴシック", True)
            .width = lineAtu.width
            If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_血圧 Then
                .Text1 = StrConv(sKetsuatsu(1), VbStrConv.Wide)
            Else
                .FontSet(文字サイズ - 3, "ＭＳ ゴシック", False)
                .Text1 = "(計測なし)"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        'ラインセル
        pCell.CellCreate直線(pdList, pCell.left, pCell.top + pCell.height, pCell.width, 4, en.印刷セル_線色.黒)

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .FontSet(8, "ＭＳ ゴシック", False)
            .width = 100
            .Text1 = " mmHg"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        '*******************************************************************
        pCell = Cbuf_体温.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell

            .FontSet(9, "ＭＳ ゴシック", False)

            .Text1 = "脈拍："
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .NoFrame = True
            .FontSet(文字サイズ, "ＭＳ ゴシック", True)
            .width = 120
            If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_脈拍 Then
                .Text1 = StrConv(i利用者データ.バイタル記録_脈拍, VbStrConv.Wide)
            Else
                .FontSet(文字サイズ - 3, "ＭＳ ゴシック", False)
                .Text1 = "(計測なし)"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        'ラインセル
        pCell.CellCreate直線(pdList, pCell.left, pCell.top + pCell.height, pCell.width, 4, en.印刷セル_線色.黒)

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .FontSet(8, "ＭＳ ゴシック", False)
            .width = 100
            .Text1 = "回/分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        '*******************************************************************
        pCell = Cbuf_血圧.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "SpO2："
        End With

        Dim datSpO2 As c印刷_Cell
        datSpO2 = pCell
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .NoFrame = True
            .FontSet(文字サイズ, "ＭＳ ゴシック", True)
            .width = 120
            If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_SpO2 Then
                ' The "％" is removed after widening, so a half-width "%" in the stored text is
                ' also stripped. This avoids printing it twice next to the "％" unit cell.
                .Text1 = Replace(StrConv(i利用者データ.バイタル記録_SpO2, VbStrConv.Wide), "％", "")
            Else
                .FontSet(文字サイズ - 3, "ＭＳ ゴシック", False)
                .Text1 = "(計測なし)"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        'ラインセル
        pCell.CellCreate直線(pdList, pCell.left, pCell.top + pCell.height, pCell.width, 4, en.印刷セル_線色.黒)


        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .FontSet(8, "ＭＳ ゴシック", False)
            .width = 100
            .Text1 = "％"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        ' The note is placed under the ％ unit, then pinned to the block's right edge with zero
        ' width and right alignment.
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With pCell
            .left = i印刷_Width
            .width = 0
            .FontSet(8, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "（SpO2は血液にどの程度、酸素が含まれているかを示します。）　"
        End With

        '********************************************************************
        Dim lineAtu2 As c印刷_Cell = pCell

        Dim s体重 As String
        s体重 = i利用者データ.f_バイタル記録_体重_Forお便りノート()

        ' Copying right from the 120-wide SpO2 label and adding 220, the width of the SpO2 value
        ' (120) plus the ％ unit (100), puts the weight label where the ％ unit ends.
        pCell = datSpO2.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell

            .left += 220

            .FontSet(文字サイズ - 1, "ＭＳ ゴシック", False)
            .Text1 = "体重："
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .NoFrame = True
            .FontSet(文字サイズ, "ＭＳ ゴシック", True)
            .width = 180
            ' An empty weight still gets a blank underlined field, so the layout stays the same.
            If "" = s体重 Then
                .FontSet(文字サイズ - 3, "ＭＳ ゴシック", False)
                .Text1 = ""
            Else
                .Text1 = StrConv(s体重, VbStrConv.Wide)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        'ラインセル
        pCell.CellCreate直線(pdList, pCell.left, pCell.top + pCell.height, pCell.width, 4, en.印刷セル_線色.黒)


        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .NoFrame = True
            .FontSet(8, "ＭＳ ゴシック", False)
            .Text1 = " ㎏"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        'データフィールド
        Dim datフィールド臨時 As c印刷_Cell

        ' Copied below the title label for its left edge, then moved down to sit right under the
        ' SpO2 note.
        pCell = Cbuf_バイタル.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell

            .top = lineAtu2.top + lineAtu2.height

            .Text1 = "臨時測定"
        End With
        datフィールド臨時 = pCell

        ' Used as a multiplier: when no history is printed, space for four heading heights is
        ' reserved below the heading.
        Const grayLINE As Integer = 4

        '**************************バイタルデータ******************************************

        Dim dbl体温 As List(Of cデータ_バイタル) = c通所系日付別設定DataSet.f_Findバイタル記録リスト(i利用者データ.利用者キャッシュ.PK_Key, New String() {"体温"}, True)
        ' Clearing the list when the display flag is off makes the history loop skip that item,
        ' because an empty list fails the count check.
        If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_体温 Then
        Else
            dbl体温.Clear()
        End If

        Dim dbl血圧 As List(Of cデータ_バイタル) = c通所系日付別設定DataSet.f_Findバイタル記録リスト(i利用者データ.利用者キャッシュ.PK_Key, New String() {"血圧"}, True)
        If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_血圧 Then
        Else
            dbl血圧.Clear()
        End If

        Dim dbl脈拍 As List(Of cデータ_バイタル) = c通所系日付別設定DataSet.f_Findバイタル記録リスト(i利用者データ.利用者キャッシュ.PK_Key, New String() {"脈拍"}, True)
        If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_脈拍 Then
        Else
            dbl脈拍.Clear()
        End If

        Dim dblSpO2 As List(Of cデータ_バイタル) = c通所系日付別設定DataSet.f_Findバイタル記録リスト(i利用者データ.利用者キャッシュ.PK_Key, New String() {"SpO2"}, True)
        If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_SpO2 Then
        Else
            dblSpO2.Clear()
        End If

        '***********************************************************************************

        Dim print_Font As Integer = 7
        'データあり判断
        Dim b有 As Boolean = False

        ' The order of the four lists fixes the printed row order. Equals on a List compares
        ' references, which is how the item being printed is identified.
        For Each dblバイタル As List(Of cデータ_バイタル) In New List(Of cデータ_バイタル)() {dbl体温, dbl血圧, dbl脈拍, dblSpO2}

            ' The last record is never listed here, so at least two records are needed for a row
            ' to appear.
            If 1 < dblバイタル.Count Then
                Dim print_Width As Integer = 340

                ' This keeps at most three entries, ending one before the last. For example, Count
                ' = 6 gives iStart = max(0, 2) = 2 and iEnd = 4, so indices 2, 3 and 4. Count = 2
                ' gives only index 0.
                Dim iStart As Integer = Math.Max(0, dblバイタル.Count - 1 - 3)
                Dim iEnd As Integer = dblバイタル.Count - 1 - 1

                ' Set as soon as any item has a row, so the "(記録なし)" branch at the end is skipped.
                b有 = True

                Dim col As New List(Of c印刷_Cell)
                col.Add(New c印刷_Cell())
                ' pCell is still the heading cell on the first row and the previous history row
                ' afterwards, so rows stack without gaps for skipped items. The placeholder is
                ' removed right after the copy, so col then holds only this row's cells.
                pCell = pCell.CellCopy(col, en.印刷セル_コピー方向.下)
                col.RemoveAt(0)

                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .FontSet(print_Font, "ＭＳ ゴシック", False)
                    .width = 150

                    .Text1 = "　　"

                    If dbl体温.Equals(dblバイタル) Then
                        '体温
                        .Text1 &= "体温"

                        ' The data chain starts at the label's own position, so the first copy to
                        ' the right lands just past the 150-wide label. Each following reading
                        ' then sits 340 further right.
                        Dim pCell_data As c印刷_Cell = pCell.CellCopy(col, en.印刷セル_コピー方向.同位置)
                        For i = iStart To iEnd
                            pCell_data = pCell_data.CellCopy(col, en.印刷セル_コピー方向.右)
                            With pCell_data
                                .FontSet(9, "ＭＳ ゴシック", False)
                                .width = print_Width
                                .Text1 = " " & fc.d日付関係.時間HM(dblバイタル(i).記録日時, False) & " " & dblバイタル(i).体温 & "℃"
                            End With
                        Next
                    ElseIf dbl血圧.Equals(dblバイタル) Then
                        '血圧
                        .Text1 &= "血圧"

                        Dim pCell_data As c印刷_Cell = pCell.CellCopy(col, en.印刷セル_コピー方向.同位置)
                        For i = iStart To iEnd
                            pCell_data = pCell_data.CellCopy(col, en.印刷セル_コピー方向.右)

                            With pCell_data
                                .FontSet(9, "ＭＳ ゴシック", False)
                                .width = print_Width
                                ' Blood pressure is printed as high-low from separate fields,
                                ' unlike the carriage-return text used in the top part.
                                .Text1 = " " & fc.d日付関係.時間HM(dblバイタル(i).記録日時, False) & " " & dblバイタル(i).血圧_高 & "-" & dblバイタル(i).血圧_低 & " mmHg"
                            End With
                        Next
                    ElseIf dbl脈拍.Equals(dblバイタル) Then
                        .Text1 &= "脈拍"

                        Dim pCell_data As c印刷_Cell = pCell.CellCopy(col, en.印刷セル_コピー方向.同位置)
                        For i = iStart To iEnd
                            pCell_data = pCell_data.CellCopy(col, en.印刷セル_コピー方向.右)
                            With pCell_data

                                .FontSet(9, "ＭＳ ゴシック", False)
                                .width = print_Width
                                .Text1 = " " & fc.d日付関係.時間HM(dblバイタル(i).記録日時, False) & " " & dblバイタル(i).脈拍 & "回"
                            End With
                        Next
                    ElseIf dblSpO2.Equals(dblバイタル) Then
                        .Text1 &= "SpO2"

                        Dim pCell_data As c印刷_Cell = pCell.CellCopy(col, en.印刷セル_コピー方向.同位置)
                        For i = iStart To iEnd
                            pCell_data = pCell_data.CellCopy(col, en.印刷セル_コピー方向.右)
                            With pCell_data

                                .FontSet(9, "ＭＳ ゴシック", False)
                                .width = print_Width
                                .Text1 = " " & fc.d日付関係.時間HM(dblバイタル(i).記録日時, False) & " " & dblバイタル(i).酸素 & "％"
                            End With
                        Next
                    End If

                    ' This row's cells are moved into the shared list only after the whole row has
                    ' been built in col.
                    For Each c As c印刷_Cell In col
                        pdList.Add(c)
                    Next
                End With
            End If

        Next

        ' With history, the section ends at the bottom of the last row printed.
        If b有 Then
            iRet = pCell.top + pCell.height
        Else
            ' Without history, the heading is marked "(記録なし)" and the return value leaves room for
            ' grayLINE heading heights below its top.
            datフィールド臨時.Text1 &= " (記録なし)"

            iRet = datフィールド臨時.top + datフィールド臨時.height * grayLINE
        End If

        Return iRet
    End Function


End Class
