' Lays out two sections of the user invoice as print cells added to a shared cell list: a
' day-by-day service calendar for the billing month, and a two-row question table about medical
' services in the care plan. Each method places its cells relative to a ByRef reference cell. Each
' then hands back a new reference below its output, so the caller can go on with the next section.
' The calendar is drawn only when the ini print option is on; otherwise the reference comes back
' at the incoming top.
Option Explicit On

Imports System.Drawing.Color
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl


Partial Public Class c印刷_利用者請求書

#Region "   印刷処理"


#Region "   サービス提供日カレンダー"
    ''' <summary>
    ''' For each day three cells are stacked: the day number, the weekday character and the service
    ''' mark. Weekend and holiday numbers are shaded and get a gray ○ overlay.
    ''' </summary>
    Private Sub m_printサービス提供日カレンダー( _
                    ByVal pdList As List(Of c印刷_Cell), _
                    ByVal seikyusyoData As cデータ_請求_利用者請求書, _
                    ByVal iLeft As Int32, _
                    ByRef ioTop参照Cell As c印刷_Cell, _
                    ByVal printWidth As Int32, _
                    ByVal is居宅サービスあり As Boolean, _
                    ByVal is医療サービスあり As Boolean)

        Dim wcell As c印刷_Cell = Nothing

        'カレンダー外枠左上
        Dim SFcell As New c印刷_Cell
        ' Fallback reference when no calendar is printed. Inside the loop it is replaced by each
        ' day's mark cell, so afterwards it holds the last day's bottom cell.
        With SFcell
            .left = iLeft
            .top = ioTop参照Cell.top
        End With

        Dim sfXL As Int32 = 0
        If PropIni.PrintOption利用者請求書_ご利用日カレンダーを印刷する Then
            'カレンダーの色

            'DARK_HEAD 土・日・祝日曜
            Dim DARK_CALENDAR_ELEMENT As Color = Color.FromArgb(192, 0, 0)
            Dim DARK_CALENDAR_SAT As Color = Color.Blue
            Dim SOFT_CALENDAR_ELEMENT As Color = Color.FromArgb(230, 230, 230)

            '土日単色バージョン
            DARK_CALENDAR_ELEMENT = Color.Black
            ' These overrides make Sunday, holiday and Saturday numbers print black, so only the
            ' light gray background sets them apart.
            DARK_CALENDAR_SAT = Color.Black
            Dim SOFT_HEAD_WEEK As Int32 = 100
            Dim SOFT_HEAD_HIGH As Int32 = 54 'ただし最大可
            ' Splits the printable width into 31 truncated columns, e.g. printWidth 2000 and iLeft
            ' 100 give Fix(1900/31) = 61, so a 31-day month fits.
            Dim SOFT_CALENDAR_WIDTH As Int32 = Fix((printWidth - iLeft) / 31)    '１マス幅

            '一行目「■ご利用日」
            wcell = New c印刷_Cell(pdList)
            With wcell
                .FontSet(11, "ＭＳ ゴシック", False)
                .NoFrame = True
                .left = iLeft
                .top = ioTop参照Cell.top + 70
                .height = SOFT_HEAD_HIGH
                .width = printWidth - .left
                .Text1 = "■ご利用日"
            End With

            Dim wCellCal As c印刷_Cell = wcell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wCellCal
                .FontSet(8, "ＭＳ ゴシック", False)

                .top += 4
                .left += 250
                .Text1 = "ご利用日は"
                Dim defTitle居宅 As String = "□(居宅サービス)"
                Dim def名称医療訪問 As String = "☆(医療訪問看護サービス)"
                If is居宅サービスあり AndAlso is医療サービスあり Then
                    .Text1 &= defTitle居宅 & "、" & def名称医療訪問
                ElseIf is居宅サービスあり Then
                    ' With one service kind only its mark is kept, e.g. Mid("□(居宅サービス)",1,1)
                    ' yields "ご利用日は□で記されます。".
                    .Text1 &= Mid(defTitle居宅, 1, 1)
                ElseIf is医療サービスあり Then
                    .Text1 &= Mid(def名称医療訪問, 1, 1)
                End If
                .Text1 &= "で記されます。"
                If is居宅サービスあり = False AndAlso is医療サービスあり = False Then
                    .Text1 = ""
                End If
            End With

            ' Runs up to the day number of the billing month's last day, so short months draw
            ' fewer columns.
            For index As Int32 = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
                ' Each day is copied rightward from the previous day's number cell. Day 1 is
                ' pulled back to iLeft and moved 60 below the header.
                wcell = wcell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                With wcell
                    .NoFrame = False
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .FrameBold = 4
                    If index = 1 Then
                        .left = iLeft
                        .top += 60
                    End If
                    .width = SOFT_CALENDAR_WIDTH
                    .height = 35
                    .BackColor = Color.White
                    .FontColor = Color.Black
                End With

                Dim sfwDate2 As Date = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(cデータ_請求_利用者請求書.請求対象年月), index)
                Dim dateWeek2 As String = fc.d日付関係.曜日_カッコつき1文字(sfwDate2)
                Dim isHoliday As Boolean = mCashManager.Holiday.IsHoliday(sfwDate2)

                '０行目　日付の縦書き
                Dim wCell1 As c印刷_Cell = wcell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With wCell1
                    .Text1 = index
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    If isHoliday OrElse Mid(dateWeek2, 2, 1) = "土" Then
                    ElseIf Mid(dateWeek2, 2, 1) = "日" Then
                    End If
                    .BackColor = Color.White
                    .FontColor = Color.Black
                    ' The holiday test comes first, so a holiday on a Saturday gets the
                    ' Sunday/holiday colour.
                    If mCashManager.Holiday.IsHoliday(sfwDate2) Then
                        .BackColor = SOFT_CALENDAR_ELEMENT
                        .FontColor = DARK_CALENDAR_ELEMENT
                    Else
                        If InStr(dateWeek2, "日") > 0 Then
                            .BackColor = SOFT_CALENDAR_ELEMENT
                            .FontColor = DARK_CALENDAR_ELEMENT
                        ElseIf InStr(dateWeek2, "土") > 0 Then
                            .BackColor = SOFT_CALENDAR_ELEMENT
                            .FontColor = DARK_CALENDAR_SAT
                        End If
                    End If
                End With

                ' The overlay is a separate frameless cell over the same box, nudged 4 right and 2
                ' down.
                If isHoliday OrElse Mid(dateWeek2, 2, 1) = "土" OrElse Mid(dateWeek2, 2, 1) = "日" Then
                    wcell = New c印刷_Cell(pdList, False, wCell1.left, wCell1.top, wCell1.width, wCell1.height, Color.White)
                    With wcell
                        .left += 4
                        .top += 2
                        .FontSet(10, "ＭＳ ゴシック", False)
                        .NoFrame = True
                        .FontColor = Color.Gray
                        .Text1 = "○"
                    End With
                End If

                '一行目　曜日(民)
                wcell = wCell1
                ' wcell was reset to the number cell, so the next day copies right from it and not
                ' from the overlay. The weekday shown is the second character of the date text.
                Dim wCell2 As c印刷_Cell = wCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With wCell2
                    .Text1 = Mid(dateWeek2, 2, 1)
                End With

                '二行目　サービス利用マーク　文字のサイズがちがうため、解説2つ必要
                Dim wCell3 As c印刷_Cell = wCell2.CellCopy(pdList, en.印刷セル_コピー方向.下)

                With wCell3
                    .FontSet(10, "ＭＳ ゴシック", False)
                    .height += 4

                    If seikyusyoData.f_Getサービス利用日(index, cデータ_請求_利用者請求書.en印刷マーク_サービス種類別.居宅サービスのみ) Then
                        .Text1 = "□"
                    End If

                    ' When both checks pass, ☆ goes in its own cell at the same position and
                    ' prints over the □ instead of replacing it.
                    If seikyusyoData.f_Getサービス利用日(index, cデータ_請求_利用者請求書.en印刷マーク_サービス種類別.医療訪問看護のみ) Then
                        Dim cell_医療訪問看護 As c印刷_Cell = wCell3.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                        cell_医療訪問看護.Text1 = "☆"
                    End If
                End With

                SFcell = wCell3
                If sfXL = 0 Then
                    sfXL = wCell3.top + wCell3.height - 70 - ioTop参照Cell.top
                End If
            Next

        End If

        ' The returned reference is a white copy of the last cell. Removing the list's last entry
        ' drops that copy again, so it serves only as a position for the caller.
        ioTop参照Cell = SFcell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With ioTop参照Cell
            .BackColor = Color.White
        End With
        pdList.RemoveAt(pdList.Count - 1)
    End Sub

    '文字列だけの改行
    Private Sub m_print医療系サービスが位置づけられている_文言(ByVal pdList As List(Of c印刷_Cell), _
                                                ByRef io印刷基準Cell As c印刷_Cell, _
                                                ByVal printWidth As Int32, _
                                                ByVal isサイズ小 As Boolean)

        Dim cTemp基準Cell As c印刷_Cell = io印刷基準Cell
        '一行目項目の後に文言
        Dim Fontsize_EM As Int32 = 10
        ' Used as the row height: 70, or 45 in the small layout, where the font also drops from 10
        ' to 8.
        Dim Fontsize_JP As Int32 = 70

        If isサイズ小 Then
            Fontsize_EM -= 2
            Fontsize_JP = 45
        End If

        '1行目
        '下へ行を開けてから
        cTemp基準Cell = io印刷基準Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With cTemp基準Cell
            .Fontsize = Fontsize_EM
            .NoFrame = False
            .FrameBold = en.印刷_枠有りの場合の太さ.細い細い
            .Text1 = "居宅サービス計画に医療系サービスが位置付けられているか？"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1090
            .height = Fontsize_JP

            '二行目はへ下へ送る
            .top += 40
        End With

        ' The question cell is kept so the second row lines up under it rather than under the
        ' answer cell.
        Dim cTemp移動前Cell As c印刷_Cell = cTemp基準Cell
        cTemp基準Cell = cTemp基準Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cTemp基準Cell
            .Text1 = "はい　・　いいえ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth - .left
        End With

        cTemp基準Cell = cTemp移動前Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cTemp基準Cell
            .Text1 = "サービスの種類"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The label column is fixed at 310; the service list beside it fills up to printWidth.
            .width = 310
            .height = Fontsize_JP
        End With

        cTemp基準Cell = cTemp基準Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cTemp基準Cell
            .Text1 = "訪問介護（生活援助中心を除く）・訪問入浴・通所介護・短期入所生活介護"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth - .left
        End With

        '二行目はへ下へ送る
        io印刷基準Cell = cTemp基準Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)

        ' A frameless, zero-height cell 40 below the table, so the next section starts after that
        ' gap with no visible box.
        With io印刷基準Cell
            .BackColor = Color.White
            .NoFrame = True
            .top += 40
            .height = 0
        End With
    End Sub

#End Region


#End Region

End Class
