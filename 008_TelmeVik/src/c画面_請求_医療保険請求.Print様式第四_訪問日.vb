' Builds the print cells for the visit-day calendar on form 4 of the medical insurance claim: a
' framed 7-by-6 grid of day numbers, with visit marks overlaid on each day that belongs to the
' target month. Both calendar routines work the same way: they set properties on the current
' c印刷_Cell, pass it to CellCopy together with pdList, and carry on with the cell CellCopy returns.
' Print様式第四_Body２_訪問日 stacks every mark at the day's position. Print様式第四_Body２_訪問日_Option orders
' the marks by configured symbol strings and lays them out according to a rule value, using the
' two private helpers. The file also draws a 20-unit dotted grid sheet, inserts cloned report
' pages, and declares the category enums used by the claim forms.
Option Strict Off
Option Explicit On

Imports FcCalendarString.fc.d日付関係
Imports FcCalendarString
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports FcCalendarString.fc.s文字関係
Imports FcCalendarString.fc.u入力補助関係

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "フィールド"

    ''' <summary>
    ''' Font size passed to FontSet for the small day numbers in all three calendar routines. It is
    ''' not assigned in this file, so it holds the Int32 default of zero until something else sets
    ''' it.
    ''' </summary>
    Public F_FSXS As Int32
#End Region

#Region "クライアントフォーム"
#End Region

#Region "印刷_様式４_Body２_訪問日"
    ''' --------------------------------------------
    ''' <summary>
    '''   印刷_様式４_Body２_訪問日の印刷処理
    ''' </summary>
    ''' <param name="iData"></param>
    ''' <param name="pdList"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------
    Public Sub Print様式第四_Body２_訪問日(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        ' Size and font face for the visit marks. The day numbers instead use F_FSXS with a Gothic
        ' face.
        Const F_FSize As Int32 = 14
        Const F_FName As String = "ＭＳ 明朝"
        ' 印刷セル
        Dim oPCell As New c印刷_Cell
        ' The first cell is added to pdList directly. Every later cell arrives through CellCopy,
        ' which also receives pdList.
        pdList.Add(oPCell)

        ' 汎用バッファ
        Dim i, j, k, f, h, iLine As Int32
        Dim sVal() As String
        Dim iday As Integer
        Dim iDayCount As Integer


        '訪問日
        With oPCell
            ' Outer frame of the visit-day box. The cells after it reuse its position and only
            ' adjust size and text.
            .FrameBold = en.枠種類.標準
            .top = 1590
            .width = 760
            .left = 940
            .height = 270
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' The returned cell replaces oPCell, and the label settings below are applied to that new
        ' cell.
        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oPCell
            .top = 1630
            .width = 760
            .left = 940
            .height = 30
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "訪問日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        '------------------------------
        '日設定
        ReDim sVal(42) '121_142対策

        ' sVal holds the 6-week grid in slots 1 to 42. iDay is the weekday index of the 1st of the
        ' month, and iDayCount is the day number of the last day, which is the month's length. For
        ' example, with iDay = 3 and a 30-day month, slots 1–2 are blank and slots 3–32 hold 1 to
        ' 30.
        iDay = fc.d日付関係.曜日_Index(fc.d日付関係.月初(iData.出力対象年月), True)
        iDayCount = fc.d日付関係.日付D_Int(fc.d日付関係.月末(iData.出力対象年月))

        For i = 1 To (iDay - 1)
            sVal(i) = ""
        Next

        f = 1
        For i = iDay To iDay + iDayCount - 1
            sVal(i) = f
            f = f + 1
        Next

        ' This loop starts at iDay + iDayCount + 1, so in the example it blanks slots 34–42 and
        ' leaves slot 33 as Nothing. VB string comparison treats Nothing as equal to "", so the <>
        ' "" tests below still skip that slot.
        For i = iDay + 1 + iDayCount To 42
            sVal(i) = ""
        Next

        ' Grid geometry: j is the top of the current row, h is the left of the first column, and k
        ' is both the column step and the cell width. f is the row height.
        j = 1640
        h = 1020
        k = 90
        f = 35

        '訪問日印刷
        Dim item As Integer = 1
        ' item walks sVal from 1 to 42 in row-major order, so each row shows one week.
        For iLine = 1 To 6
            For i = 1 To 7
                ' At the start of each row, the left edge is reset to h − k so that the += k below
                ' puts the first column at exactly h. Columns then fall at 1020, 1110, 1200 and so
                ' on.
                If (i = 1) Then
                    oPCell.width = k
                    oPCell.left = h - k
                End If

                With oPCell
                    .Text1 = sVal(item)
                    .left = .left + k
                    .top = j
                    .height = f
                    .FontSet(F_FSXS, "ＭＳ ゴシック", False)
                    .FontColor = Color.Black
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                    .NoFrame = True
                End With
                ' The day number is emitted first. Every mark for that day is then drawn at the
                ' same position on top of it.
                oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                ' Blank grid slots get only the empty number cell and no marks.
                If sVal(item) <> "" Then
                    ' When the checkbox is on and the day has a special-multiple value, that value
                    ' is drawn in light grey at the large size. The day number is then redrawn in
                    ' black above it, so the number stays readable over the mark.
                    If クライアントForm.chk訪問日.Checked AndAlso iData.訪問日_特別複数回(sVal(item)) <> "" Then
                        With oPCell
                            .Text1 = iData.訪問日_特別複数回(sVal(item))
                            .FontSet(F_FSize, F_FName, False)
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                            .BackColor = Color.Empty
                            .FontColor = Color.FromArgb(&HDC, &HDC, &HDC)
                        End With
                        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With oPCell
                            .Text1 = sVal(item)
                            .FontColor = Color.Black
                            .FontSet(F_FSXS, "ＭＳ ゴシック", False)
                        End With
                        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)

                    Else
                        ' Otherwise the performed-visit, second-visit and third-visit values are
                        ' overlaid in turn at the mark size. An empty value gives a cell with
                        ' empty text.
                        With oPCell 'Null→""  ※初期値を追加してから。
                            .Text1 = iData.訪問日_実施日(sVal(item))
                            .FontSet(F_FSize, F_FName, False)
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                            .BackColor = Color.Empty
                        End With
                        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With oPCell
                            .Text1 = iData.訪問日_２回(sVal(item))
                            .FontSet(F_FSize, F_FName, False)
                        End With
                        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With oPCell
                            .Text1 = iData.訪問日_３回(sVal(item))
                            .FontSet(F_FSize, F_FName, False)
                        End With
                        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                    End If
                    ' These three marks are drawn for every in-month day, whichever branch ran
                    ' above.
                    With oPCell
                        .Text1 = iData.訪問日_特別(sVal(item))
                        .FontSet(F_FSize, F_FName, False)
                    End With
                    oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With oPCell
                        .Text1 = iData.訪問日_長時間(sVal(item))
                        .FontSet(F_FSize, F_FName, False)
                    End With
                    oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With oPCell
                        .Text1 = iData.訪問日_複数名(sVal(item))
                        .FontSet(F_FSize, F_FName, False)
                    End With
                    oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                    '20120501 緊急訪問追加対応 ---->>>>
                    If クライアントForm.chk訪問日.Checked Then
                        ' The emergency-visit mark is added only when the same checkbox is on.
                        With oPCell
                            .Text1 = iData.訪問日_緊急訪問(sVal(item))
                            .FontSet(F_FSize, F_FName, False)
                        End With
                        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                    End If
                    '<<<<<<<<-----
                End If
                item = item + 1
            Next
            ' Advances the row by the current cell's height, which the day-cell setup above sets
            ' to f.
            j = j + oPCell.height
        Next

    End Sub
#End Region

#Region "様式第四Body2訪問日_Option"
    ''' --------------------------------------------
    ''' <summary>
    '''   印刷_様式四_Body２_訪問日_Option
    ''' </summary>
    ''' <param name="iData"></param>
    ''' <param name="pdList"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------
    Private Sub m_Print訪問日_記号指定(ByRef oPCell As c印刷_Cell, ByRef oPdList As List(Of c印刷_Cell), ByVal i記号_size As Integer, ByVal i記号_FontName As String, ByVal i記号 As String, Optional ByVal i記号_order As Integer = 0)
        ' The starting position is saved so that the caller's cell is returned to the same
        ' geometry afterwards.
        Dim iCellLeft As Integer = oPCell.left
        Dim iCellWidth As Integer = oPCell.width
        ''印刷位置調整
        If 0 < i記号_order Then
            For ii As Integer = 1 To i記号_order
                oPCell = oPCell.CellCopy(oPCell, oPdList, en.印刷セル_コピー方向.右, 1)
                If 1 = ii Then
                    oPCell.width -= 15
                End If
            Next
        End If

        ' At order 0 the mark is nudged 5 units left, and that shift is reversed after the copy.
        With oPCell
            '基本設定
            If 0 = i記号_order Then .left -= 5

            .Text1 = i記号
            .FontSet(i記号_size, i記号_FontName, False)
            .FontColor = Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .BackColor = Color.Empty
        End With
        oPCell = oPCell.CellCopy(oPCell, oPdList, en.印刷セル_コピー方向.同位置, 1)

        ' The caller's cell is passed ByRef, so it is left at its original left and width, or
        ' shifted back by 5. The next mark or day can then start from the same spot.
        If 0 < i記号_order Then
            oPCell.left = iCellLeft
            oPCell.width = iCellWidth
        Else
            oPCell.left += 5
        End If
    End Sub

    Private Sub m_Print訪問日_特別複数回(ByRef oPCell As c印刷_Cell, ByRef oPdList As List(Of c印刷_Cell), ByVal i記号_size As Integer, ByVal i記号_FontName As String, ByVal i日付 As String, Optional ByVal i記号_order As Integer = 0)
        With oPCell

            If 0 = i記号_order Then
                .Text1 = "▲"
            Else
                ''ベースを取得
                .Text1 = Mid(.Text1 & fc.s文字関係.RepeatString(i記号_order + 1, "　"), 1, i記号_order + 1) & "▲"
            End If
            ' The horizontal offset shrinks as order grows: order 0 shifts left 5, order 1 shifts
            ' left 3, and order 2 shifts left 1. The same amount is added back when the day number
            ' is drawn.
            .left -= (5 - i記号_order * 2)

            .FontSet(i記号_size, i記号_FontName, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .BackColor = Color.Empty
            .FontColor = Color.FromArgb(&HDC, &HDC, &HDC)
        End With

        ' The grey mark is emitted before the number, so the black day number sits on top of it.
        oPCell = oPCell.CellCopy(oPCell, oPdList, en.印刷セル_コピー方向.同位置, 1)

        With oPCell
            .Text1 = i日付
            .FontColor = Color.Black
            .FontSet(F_FSXS, "ＭＳ ゴシック", False)
            .left += (5 - i記号_order * 2)
        End With
        oPCell = oPCell.CellCopy(oPCell, oPdList, en.印刷セル_コピー方向.同位置, 1)

        ' The background is cleared on the cell handed back to the caller, so the next day cell
        ' starts without a fill.
        With oPCell
            .BackColor = Color.Empty
        End With

    End Sub

    ''' <summary>
    ''' Variant of the calendar in which a day's marks are collected, ordered and then printed
    ''' according to the 医療看護_訪問日記号_ルール setting, rather than all being stacked.
    ''' </summary>
    Public Sub Print様式第四_Body２_訪問日_Option(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        Const F_FSize As Int32 = 13
        Const F_FName As String = "ＭＳ 明朝"
        ' 印刷セル
        Dim oPCell As New c印刷_Cell
        pdList.Add(oPCell)

        ' 汎用バッファ
        Dim j, k, f, h, iLine As Int32
        Dim sVal() As String
        Dim iday As Integer
        Dim iDayCount As Integer


        '訪問日
        With oPCell
            .FrameBold = en.枠種類.標準
            ' This frame is placed lower and slightly wider than the one in Print様式第四_Body２_訪問日.
            .top = 1860
            .width = 790
            .left = 970
            .height = 220
            .BackColor = Color.White
            .NoFrame = False
        End With

        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With oPCell
            .top = 1870
            .width = 760
            .left = 970
            .height = 25
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "訪問日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        '------------------------------
        '日設定
        ReDim sVal(42) '121_142対策

        ' Same calendar fill as in Print様式第四_Body２_訪問日: the 1st of the month goes in slot iDay,
        ' and blanks fill the slots around the month.
        iDay = fc.d日付関係.曜日_Index(fc.d日付関係.月初(iData.出力対象年月), True)
        iDayCount = fc.d日付関係.日付D_Int(fc.d日付関係.月末(iData.出力対象年月))

        For i As Integer = 1 To (iDay - 1)
            sVal(i) = ""
        Next

        f = 1
        For i As Integer = iDay To iDay + iDayCount - 1
            sVal(i) = f
            f = f + 1
        Next

        For i As Integer = iDay + 1 + iDayCount To 42
            sVal(i) = ""
        Next

        ' In this layout the width (k = 45) and the column step (l = 105) differ. The first column
        ' therefore sits at 1050 − 105 + 105 = 1050, and the next ones at 1155, 1260 and so on,
        ' leaving room to the right for side-by-side marks.
        j = 1900
        h = 1050
        k = 45
        Dim l As Integer = 105
        f = 30

        '訪問日印刷
        Dim item As Integer = 1
        For iLine = 1 To 6
            For i As Integer = 1 To 7
                If (i = 1) Then
                    oPCell.width = k
                    oPCell.left = h - l
                End If

                With oPCell
                    .Text1 = sVal(item)
                    .left = .left + l
                    .top = j
                    .height = f
                    .FontSet(F_FSXS, "ＭＳ ゴシック", False)
                    .FontColor = Color.Black
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                    .BackColor = Color.Empty
                    .NoFrame = True
                End With
                oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                ' The marks of an in-month day are gathered into sList_Value. Each value is added
                ' only when it is non-empty, so the list never contains "".
                If sVal(item) <> "" Then
                    Dim sList_Value As New List(Of String)

                    ' With the checkbox on, a special-multiple value replaces the second-visit,
                    ' third-visit and special marks. Otherwise those three are added if set.
                    If クライアントForm.chk訪問日.Checked AndAlso iData.訪問日_特別複数回(sVal(item)) <> "" Then
                        sList_Value.Add(iData.訪問日_特別複数回(sVal(item)))
                    Else
                        If iData.訪問日_２回(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_２回(sVal(item)))
                        If iData.訪問日_３回(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_３回(sVal(item)))
                        If iData.訪問日_特別(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_特別(sVal(item)))
                    End If

                    If iData.訪問日_実施日(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_実施日(sVal(item)))
                    If iData.訪問日_長時間(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_長時間(sVal(item)))
                    If iData.訪問日_複数名(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_複数名(sVal(item)))
                    '20120501 緊急訪問追加対応 ---->>>>
                    If クライアントForm.chk訪問日.Checked AndAlso iData.訪問日_緊急訪問(sVal(item)) <> "" Then sList_Value.Add(iData.訪問日_緊急訪問(sVal(item)))
                    '<<<<<<<<-----

                    With mCashManager.m初期値情報
                        ' sList_Date is the print order. The special-multiple value comes first,
                        ' then the emergency value, then the remaining values in the order of the
                        ' six configured symbol strings.
                        Dim sList_Date As New List(Of String)

                        If sList_Value.Contains(iData.訪問日_特別複数回(sVal(item))) Then sList_Date.Add(iData.訪問日_特別複数回(sVal(item)))
                        If sList_Value.Contains(iData.訪問日_緊急訪問(sVal(item))) AndAlso Not sList_Date.Contains(iData.訪問日_緊急訪問(sVal(item))) Then sList_Date.Add(iData.訪問日_緊急訪問(sVal(item)))

                        ' A value is kept only if it occurs inside one of the six configured
                        ' symbol strings, compared case-sensitively. Values found in none of them
                        ' are never printed, apart from the two placed first above.
                        For Each sVal_Mark As String In {.医療看護_訪問日記号_一, .医療看護_訪問日記号_二, .医療看護_訪問日記号_三, .医療看護_訪問日記号_四, .医療看護_訪問日記号_五, .医療看護_訪問日記号_六}
                            For Each sVal_Date As String In sList_Value
                                If 0 < InStr(sVal_Mark, sVal_Date, CompareMethod.Binary) AndAlso Not sList_Date.Contains(sVal_Date) Then sList_Date.Add(sVal_Date)
                            Next
                        Next

                        ' Rule "一" prints only the first non-empty entry of the ordered list. It
                        ' uses the ▲ routine when that entry equals the day's special-multiple
                        ' value.
                        If "一" = .医療看護_訪問日記号_ルール Then
                            For Each sVal_Date In sList_Date
                                If iData.訪問日_特別複数回(sVal(item)) = sVal_Date Then
                                    m_Print訪問日_特別複数回(oPCell, pdList, F_FSize, F_FName, sVal(item))
                                    Exit For
                                ElseIf "" <> sVal_Date Then
                                    m_Print訪問日_記号指定(oPCell, pdList, F_FSize, F_FName, sVal_Date)
                                    Exit For
                                End If
                            Next

                        Else
                            ' sList refers to the same list object as sList_Date.
                            Dim sList As New List(Of String)
                            sList = sList_Date

                            If "右" = .医療看護_訪問日記号_ルール Then
                                Dim ii_オプション As Integer = 0
                                Dim iSize As Integer
                                For Each sVal_Date In sList
                                    ' Rule "右" lays up to three marks side by side. The first is
                                    ' drawn at size 13 and the later ones at 13 − 6 = 7. ii_オプション
                                    ' is the position passed as order to the helpers.
                                    iSize = F_FSize - CInt(IIf(0 < ii_オプション, 1, 0)) * 6
                                    If iData.訪問日_特別複数回(sVal(item)) = sVal_Date Then
                                        m_Print訪問日_特別複数回(oPCell, pdList, iSize, F_FName, sVal(item), ii_オプション)
                                        ii_オプション += 1
                                    ElseIf "" <> sVal_Date Then
                                        m_Print訪問日_記号指定(oPCell, pdList, iSize, F_FName, sVal_Date, ii_オプション)
                                        ii_オプション += 1
                                    End If
                                    ' Stops after the third placed mark. Empty entries do not
                                    ' advance the position.
                                    If 3 = ii_オプション Then Exit For


                                Next
                            ElseIf "重" = .医療看護_訪問日記号_ルール Then
                                ' Rule "重" overlays every entry at order 0 and full size. Any
                                ' other rule value prints only the day number.
                                For Each sVal_Date In sList
                                    If iData.訪問日_特別複数回(sVal(item)) = sVal_Date Then
                                        m_Print訪問日_特別複数回(oPCell, pdList, F_FSize, F_FName, sVal(item))
                                    ElseIf "" <> sVal_Date Then
                                        m_Print訪問日_記号指定(oPCell, pdList, F_FSize, F_FName, sVal_Date)
                                    End If
                                Next


                            End If
                        End If
                    End With
                End If
                item = item + 1
            Next
            ' As in the other calendar, the next row starts one current cell-height lower.
            j = j + oPCell.height
        Next

    End Sub
#End Region


#Region "印刷_方眼紙"
    ''' --------------------------------------------
    ''' <summary>
    '''   印刷_方眼紙の印刷処理
    ''' </summary>
    ''' <param name="pdList"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------
    Public Sub Print方眼紙(ByRef pdList As List(Of c印刷_Cell), ByRef pdListOfList As List(Of List(Of c印刷_Cell)))

        ' 印刷セル
        Dim oPCell As New c印刷_Cell
        pdList.Add(oPCell)

        '用紙サイズ
        Dim iWidthPWD As Integer = m印刷処理.PrintableSize.Width
        ' Fills the printable area with 20-unit dotted squares, row by row. Because the tests use
        ' <=, a square also starts exactly at the right and bottom limits. For example, a width of
        ' 100 gives columns at 0, 20, …, 100, which is six squares.
        Dim iHeightPWD As Integer = m印刷処理.PrintableSize.Height

        '印刷開始
        Dim iL As Integer = 0
        Dim iT As Integer = 0
        Dim iDig As Integer = 20
        While iT <= iHeightPWD
            While iL <= iWidthPWD
                With oPCell
                    .FrameBold = en.枠種類.点線
                    .NoFrame = False
                    .top = iT
                    .left = iL
                    .height = iDig
                    .width = iDig
                    .Text1 = ""
                End With

                oPCell = oPCell.CellCopy(oPCell, pdList, en.印刷セル_コピー方向.同位置, 1)

                ' After each row, left is reset to 0 and top advances by one square.
                iL += iDig
            End While

            iT += iDig
            iL = 0
        End While

        ' The finished cell list is appended to pdListOfList as one page.
        pdListOfList.Add(pdList)

    End Sub

#End Region

#Region "印刷_様式第四_H26_ページ挿入"
    ''' <summary>
    ''' Inserts a clone of page 0 of each stored report at its stored page index, in list order.
    ''' Each insertion shifts the pages after it, so later indices apply to the document as already
    ''' changed by earlier entries.
    ''' </summary>
    Private Sub m様式第四_H26ページ挿入(ByVal doc As DataDynamics.ActiveReports.Document.Document)
        For Each oPage As 印刷_様式第四_H26_ページ数管理 In list印刷_様式第四_H26
            doc.Pages.Insert(oPage.ページ, oPage.レポート.Document.Pages(0).Clone())
        Next
    End Sub
#End Region

#Region "データ項目"
    ''' <summary>
    ''' Category rows of form 2. The values are consecutive from 0, grouped under the three headings
    ''' in the doc comments.
    ''' </summary>
    Public Enum en様式二
        ''' <summary>
        ''' ア　国保（高一、高７、本又は家、６）
        ''' </summary>
        国保_高齢一般 = 0
        国保_高齢７割 = 1
        国保_本人家族 = 2
        国保_６歳 = 3
        ''' <summary>
        ''' イ　退職者（本又は家、６歳）
        ''' </summary>
        退職者_本人 = 4
        退職者_家族 = 5
        退職者_６歳 = 6
        ''' <summary>
        ''' ウ　公費使用
        ''' </summary>
        公費使用 = 7
    End Enum

    ''' <summary>
    ''' Public-expense law categories with explicit values that are not in ascending order. Code
    ''' that relies on them must use the values, not the declaration order.
    ''' </summary>
    Public Enum 公費法別
        生活保護法_医療扶助 = 12 '不要項目
        結核予防法 = 11
        戦傷病者_療養給付 = 13
        戦傷病者_更生医療 = 14
        原爆_認定疾病 = 18
        心身喪失等 = 30
        精神通院医療 = 21
        更生医療 = 15
        育成医療 = 16
        療養介護医療 = 24
        原爆_一般疾病 = 19
        特定疾患治療 = 51

        '20170512 ---->>>>
        ''' <summary>
        ''' 肝炎治療
        ''' </summary>
        ''' <remarks></remarks>
        肝炎治療 = 38
        小児慢性特定疾患治 = 52
        ''' <summary>
        ''' 児童福祉法の措置等
        ''' </summary>
        ''' <remarks></remarks>
        児童福祉法の措置等 = 53
        '<<<<<<<<-----

        ''' <summary>
        '''臨時特例追加対応
        ''' </summary>
        石綿 = 66

        ''' <summary>
        '''新規中国帰国生活支援対応
        ''' </summary>
        中国残留邦人等 = 25


    End Enum

    ''' <summary>
    ''' Row categories of form 3, numbered from 0.
    ''' </summary>
    Public Enum en様式三
        ''' <summary>
        ''' 高齢受給者番号（一般所得者に限る）・老人（７割）低所得者
        ''' </summary>
        ''' <remarks></remarks>
        高齢一般低所得 = 0

        ''' <summary>
        ''' 高齢受給者番号（一般所得者に限る）・老人（７割）低所得者
        ''' </summary>
        ''' <remarks></remarks>
        高齢７割 = 1

        公費使用 = 2
    End Enum

    ''' <summary>
    ''' Insurer categories for form 1. Values above 100 mark separate rows alongside their base
    ''' categories, and 200–204 are the total and subtotal rows, kept apart from the category
    ''' values.
    ''' </summary>
    Public Enum en様式一
        公費併用 = 0
        協会 = 1

        '船員保険 職務上  Sql Ser = 02
        船_職務上 = 102

        '船員保険 職務外
        船_職務外 = 2
        日雇 = 3
        日雇特別 = 4

        '国家公務員共済
        共済_国家公務 = 31
        共済_国家公務_下船3月 = 131
        '地方公務員等共済
        共済_地方公務 = 32
        共済_地方公務_下船3月 = 132
        '警察共済制度
        共済_警察 = 33
        共済_警察_下船3月 = 133
        '学校職員共済制度
        共済_学校 = 34
        共済_学校_下船3月 = 134
        組合 = 6
        自衛 = 7

        退職_特定健保 = 63

        退職_国家公務 = 72
        退職_地方公務 = 73
        退職_警察 = 74
        退職_学校 = 75

        合計_船 = 200
        合計_共済_一般 = 201
        合計_共済_下船3月 = 202
        合計_退職 = 203
        小計 = 204


    End Enum

#End Region

#Region "印刷_様式第四_H26_Ver"
    ''' <summary>
    ''' Pairs a target page index with a report whose first page is cloned into the output document
    ''' by m様式第四_H26ページ挿入.
    ''' </summary>
    Private Class 印刷_様式第四_H26_ページ数管理
        Public ページ As Integer
        Public レポート As rpt訪問看護療養費明細書H26

        ''' <summary>
        ''' Stores the index and the report as given. Nothing is validated here.
        ''' </summary>
        Public Sub New(ByVal argページ As Integer, ByVal argレポート As rpt訪問看護療養費明細書H26)
            ページ = argページ
            レポート = argレポート
        End Sub

    End Class
#End Region
End Class
