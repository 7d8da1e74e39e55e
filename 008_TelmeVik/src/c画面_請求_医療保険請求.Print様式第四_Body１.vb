' Builds the middle body of the 様式第四 claim sheet as a chain of positioned print cells, filling
' them from one cデータ_医療_保険請求 record. Print様式第四_Body１ appends the first cell to pdList itself, and
' every later cell comes from CellCopy on the previous one, placed to its right, below it, or at
' the same spot. Each step depends on the one before, so reordering blocks moves everything after
' them. The left column holds the mind-and-body state, main diagnoses, condition checks and
' instruction periods. The right column holds visit start and end, real day counts, the
' end-of-visit status, death details and the attending doctor.
Option Strict Off
Option Explicit On
Imports fc.ReportsCls
Imports fc.DateClass
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本


    ''' <summary>
    ''' Writes into the caller's pdList rather than returning a list. Apart from the first cell,
    ''' each cell's position comes from the cell before it plus any explicit Top and Left set here,
    ''' so lCell always holds the most recent cell in the chain.
    ''' </summary>
    Public Sub Print様式第四_Body１(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        ' The first cell is the only one added to pdList directly. Every later cell is created by
        ' CellCopy, which is handed pdList each time.
        Dim lCell As New c印刷_Cell
        pdList.Add(lCell)
        ' cMojisuH1 is the character cap for a diagnosis line, and cMojisuC1 is the line width
        ' passed to MakeSentence for the state text.
        Const cMojisuH1 As Integer = 33
        Const cMojisuC1 As Integer = 38
        ' cMojisuV1 is both the maximum number of state lines printed and the divisor for their
        ' height. cMojisuV2 and cMojisuV3 are passed as the first argument of FontSet.
        Const cMojisuV1 As Integer = 5
        Const cMojisuV2 As Integer = 6
        Const cMojisuV3 As Integer = 7
        Dim lngMoji As Integer

        ' These three arrays are reused for unrelated label and text sets further down, each time
        ' by reassignment.
        Dim moji1() As String = New String() {}
        Dim moji2() As String = New String() {}
        Dim moji3() As String = New String() {}
        Dim 状態有無() As Boolean
        Dim 実日数() As Integer
        ' There are four entries in a fixed order. The last one, 別途, is printed without a number
        ' prefix by the loop below.
        Dim 主たる傷病名() As String = New String() {iData.主たる傷病名１, iData.主たる傷病名２, iData.主たる傷病名３, iData.主たる傷病名_別途}
        ' Holds the death-place code, but only when a terminal-care amount exists. Otherwise it
        ' stays empty and no place is circled from stored data.
        Dim ポインタ As String = ""

        Dim I As Integer = 0

        ' Every left-column title cell starts at this Left. The content cells beside them start at
        ' 80, which is 20 plus the 60-wide title.
        Const Cell_LeftMargin As Integer = 20
        With lCell '心
            .FrameBold = en.印刷セル_枠の太さ.外枠のみ
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "心" & vbCrLf & "身" & vbCrLf & "の" & vbCrLf & "状" & vbCrLf & "態"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Left column band: the state block runs from 425 to 545 (height 120), the diagnoses
            ' from 545 to 715 (height 170), and the instruction period starts at 715.
            .Top = 425
            .Width = 60
            .Left = Cell_LeftMargin
            .Height = 120
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' The content box to the right of the title. No Top or Height is set here, so this cell
        ' relies on what CellCopy leaves in place from the title cell.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '心身内容
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上寄せ
            .Width = 890
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' The framed box stays as the border. The text lines below are copied onto the same spot
        ' with NoFrame True, so they print inside it without their own frames.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The decoded state text is cut into lines by MakeSentence at width cMojisuC1. The loop
        ' starts at index 1, so element 0 of the result is never printed.
        moji1 = m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(iData.心身の状態, True), cMojisuC1, vbCrLf, False)
        lngMoji = cMojisuV1
        ' An empty result (UBound -1) or a single element prints no line. The Exit For caps output
        ' at five lines (I = 1 to 5).
        For I = 1 To UBound(moji1)
            If I > cMojisuV1 Then Exit For
            With lCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(cMojisuV2, "ＭＳ ゴシック", False)
                .Text1 = "　" & moji1(I)
                .TextAlignH = en.印刷セル_テキスト印刷位置.上寄せ
                .Width = 890
                ' Worked value: 120 / 5 = 24, so each line is 24 high and five lines exactly fill
                ' the 120-high box.
                .Height = fc.ToInt((120 / lngMoji).ToString, False) '2行目    
                .BackColor = Color.White
                .NoFrame = True
            End With
            ' Each line is copied downward, so after the loop lCell sits one line-height below the
            ' last printed line.
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)

        Next

        ' Top and Left are set explicitly because, after the loop, lCell's position depends on how
        ' many state lines were printed.
        With lCell '傷病名
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' FontSet is called twice in a row. The call with cMojisuV3 comes last.
            .FontSet(cMojisuV3, "ＭＳ ゴシック", False)
            .Text1 = "主" & vbCrLf & "た" & vbCrLf & "る" & vbCrLf & "傷" & vbCrLf & "病" & vbCrLf & "名"
            .NoTextalignV = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Top = 545
            .Width = 60
            .Left = Cell_LeftMargin
            .Height = 170
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '傷病名
        For I = 0 To UBound(主たる傷病名)
            With lCell
                .FontName = "ＭＳ ゴシック"
                If I < UBound(主たる傷病名) Then
                    .Text1 = "　" & (CStr(I + 1) & "." & Mid(Trim(主たる傷病名(I)), 1, cMojisuH1 - 1))
                Else
                    .Text1 = "　" & Mid(Trim(主たる傷病名(I)), 1, cMojisuH1)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Width = 890
                ' Four rows of 28 make 112. The condition row added below takes the next 29 of the
                ' 170-high diagnosis band.
                .Height = 28
                .BackColor = Color.White
                .NoFrame = True
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        Next

        ' After the loop, lCell is one row below the last name. This framed 29-high box holds the
        ' 告示 row and the three condition checks.
        With lCell
            .FrameBold = en.印刷セル_枠の太さ.外枠
            .Width = 890
            .Height = 29
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell '基準告示第２の１に規定する疾病等の有無
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "基準告示第２の１に規定する疾病等の有無"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 470
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' The same pattern appears everywhere below: a circle cell of width CircleSize is laid at
        ' the same position as its label. The circle shows only when that choice matches the data.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '告示２の１に規定
            ' The stored value is converted with fc.ToInt. 1 circles "1 有" and 0 circles "2 無".
            ' Any other value leaves both uncircled.
            If 1 = fc.ToInt(iData.基準告示第２の１に規定する疾病等の有無, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = CircleSize
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell '1 有
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "1 有"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 80
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' Moves right to the "無" choice. Its circle uses the opposite test (value 0), so at most
        ' one of the pair is circled.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '告示２の１に規定
            If 0 = fc.ToInt(iData.基準告示第２の１に規定する疾病等の有無, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = CircleSize
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell '2 無
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "2 無"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 80
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' Left is reset to 80 so the condition row lines up under the diagnosis content, not under
        ' the last choice cell.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell
            .FrameBold = en.印刷セル_枠の太さ.外枠
            .Width = 890
            .Left = 80
            .Height = 29
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' moji2 ends up referring to the same array as moji1, because array assignment copies the
        ' reference only.
        moji1 = New String() {"1 人工呼吸器使用の状態", "2 気管カニューレ使用の状態", "3 真皮を超える褥瘡の状態"}
        moji2 = moji1
        状態有無 = New Boolean() {iData.人工呼吸器使用の状態, iData.気管カニューレ使用の状態, iData.真皮を超える褥瘡の状態}

        ' Each pass lays a circle and its 280-wide label at the same spot, then steps right. So
        ' the three conditions print side by side on one row.
        For I = 0 To UBound(状態有無)
            With lCell 'チェック人工呼吸器　気管カニューレ　褥瘡
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                If 状態有無(I) Then
                    .WithCircle = CircleSize
                Else
                    .WithCircle = 0
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Width = CircleSize
                .BackColor = Color.White
                .NoFrame = True
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With lCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSss, "ＭＳ ゴシック", False)
                .Text1 = moji2(I)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Width = 280
                .BackColor = Color.White
                .NoFrame = True
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        Next
        ' With Top 545, Left 80 and height 170, this outlines the whole diagnosis content area
        ' after its inner rows are done. It takes no part in flow position except as the base for
        ' the next downward copy.
        With lCell '指示期間　指示期間２
            .FrameBold = en.印刷セル_枠の太さ.外枠のみ
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Top = 545
            .Width = 890
            .Left = 80
            .Height = 170
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' Copies below the outline. Top and Left are then set explicitly to 715 and 20 for the
        ' instruction period title.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell '指示期間タイトル
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "指示" & vbCrLf & "期間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Top = 715
            .Width = 60
            .Left = Cell_LeftMargin
            ' Height 66 equals the two 33-high rows to its right: the normal period row and the
            ' special instruction row.
            .Height = 66
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '指示期間　指示期間２
            .FrameBold = en.印刷セル_枠の太さ.外枠のみ
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 890
            .Height = 33
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' The labels and dates are overlaid on the framed 33-high row at the same start position.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell '指示期間
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "指示期間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 90
            .Height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' The same rule holds for every date below: Date.MinValue means no date and prints blank.
        ' Any other value is formatted by 和暦YMD.
        With lCell '指示期間開始
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.指示期間_開始 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.指示期間_開始, False)
            End If
            ' Start dates are right-aligned and end dates left-aligned, so both sit against the
            ' "～" between them.
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Width = 165
            .Height = 33
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '～
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "～"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '指示期間終了
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.指示期間_終了 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.指示期間_終了, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 165
            .Height = 33
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' "／" separates the first instruction period from the second on the same row.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '／
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "／"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '指示期間２開始
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.指示期間２_開始 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.指示期間２_開始, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Width = 165
            .Height = 33
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '～
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "～"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '指示期間２終了
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.指示期間２_終了 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.指示期間２_終了, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 165
            .Height = 33
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' Moves down to the second row. Left is reset to 80 so the special instruction row starts
        ' under the first row's content.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell
            .FrameBold = en.印刷セル_枠の太さ.外枠のみ
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 890
            .Left = 80
            .Height = 33
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell '特別指示期間
            .FontName = "ＭＳ ゴシック"
            ' Unlike the dates in the row above, the special instruction date cells set no Height.
            ' They keep whatever the copy chain carries, following this 33-high label.
            .Text1 = "(特別指示期間)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 145
            .Height = 33
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '特別指示期間
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.特別指示１_開始 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.特別指示１_開始, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Width = 165
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '～
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "～"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '特別指示期間終了
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.特別指示１_終了 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.特別指示１_終了, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 165
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '/
            .FontName = "ＭＳ ゴシック"
            .Text1 = "／"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '特別指示期間２
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.特別指示２_開始 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.特別指示２_開始, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Width = 165
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '～
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "～"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Width = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '特別指示期間２終了
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.特別指示２_終了 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.特別指示２_終了, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Width = 165
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The down copy is only a starting point: Top 425 and Left 970 are set explicitly to start
        ' the right column level with the state block.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        ' From here on, lngMoji is the character cap applied to the institution name and doctor
        ' name at the bottom. It no longer relates to the state-line divisor.
        lngMoji = 29
        With lCell ' 訪問開始(年月日)
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "訪問開始"
            .Text2 = "年 月 日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Top = 425
            .Width = 100
            .Left = 970
            ' Visit start occupies 425 to 475. The visit-end block below is 120 high.
            .Height = 50
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '訪問開始(年月日)
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.訪問開始年月日 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.訪問開始年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 510
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' Copies below the start row. Left is then forced back to 970 because the value cell it
        ' comes from sits further right.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell '訪問終了(年月日時刻)
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = " 訪問終了"
            .Text2 = "年月日時刻"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 100
            .Left = 970
            .Height = 120
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '訪問終了(年月日)
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 510
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' The framed 510-wide box is the border. The date and time are overlaid inside it without
        ' frames.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell '訪問終了(年月日)
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            If Date.MinValue = iData.訪問終了年月日 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(iData.訪問終了年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 290
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '訪問終了時刻
            .FontName = "ＭＳ ゴシック"
            ' Visit end time follows the MinValue-means-blank rule but is formatted by H時M分. Its
            ' Top is forced to 480 so it does not follow the date cell's vertical position.
            If Date.MinValue = iData.訪問終了時刻 Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.H時M分(iData.訪問終了時刻, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Top = 480
            .Width = 220
            .Height = 110
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' moji3 shares the moji2 array. These stacked labels name the three day-count rows:
        ' insurance, public expense ① and public expense ②.
        moji2 = New String() {"保" & vbCrLf & "険", "公" & vbCrLf & "費" & vbCrLf & "①", "公" & vbCrLf & "費" & vbCrLf & "②"}
        moji3 = moji2
        ' ReDim to upper bound 2 gives three slots, matching the three labels.
        ReDim 実日数(2)
        実日数(0) = iData.実日数_保険 '実日数
        ' A public-expense count equal to the insurance count prints only when the client form's
        ' chk実日数 is checked. Otherwise it is forced to 0, which prints blank. Example: insurance
        ' 8, 公費１ 8, unchecked gives a blank row; 公費２ 5 prints 5.
        If iData.実日数_保険 = iData.実日数_公費１ Then
            If クライアントForm.chk実日数.Checked Then
                実日数(1) = iData.実日数_公費１ '希望により表示
            Else
                実日数(1) = 0
            End If
        Else
            実日数(1) = iData.実日数_公費１   '実日数
        End If
        ' The same rule applies to 公費２. A different count always prints as it is.
        If iData.実日数_保険 = iData.実日数_公費２ Then
            If クライアントForm.chk実日数.Checked Then
                実日数(2) = iData.実日数_公費２ '希望により表示
            Else
                実日数(2) = 0
            End If
        Else
            実日数(2) = iData.実日数_公費２   '実日数
        End If
        With lCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "実" & vbCrLf & "日" & vbCrLf & "数"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Top = 425
            .Width = 30
            ' Height 170 equals the three rows beside it: 50 + 60 + 60.
            .Height = 170
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' Each pass draws the label at Left 1610, then a 120-wide box to its right with the
        ' number. "日 " is overlaid at the same spot, right-aligned, so the unit sits at the box's
        ' right edge. The pass ends one row down.
        For I = 0 To UBound(実日数)
            With lCell 'そのたなど
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                .Text1 = moji3(I)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Left = 1610
                .Width = 30
                ' The first (insurance) row is 50 high and the two public-expense rows are 60.
                If 0 = I Then
                    .Height = 50
                Else
                    .Height = 60
                End If
                .BackColor = Color.White
                .NoFrame = False
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)

            With lCell '実日数数字
                ' Zero prints blank. This covers both a real zero count and the suppressed equal
                ' counts above.
                If 0 <> 実日数(I) Then
                    .Text1 = CStr(実日数(I))
                Else
                    .Text1 = ""
                End If
                .Width = 120
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With lCell
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Text1 = "日 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        Next

        ' Left is forced to 970 after the day-count loop. The status block continues the right
        ' column below the visit-end rows.
        With lCell '死の状況とか
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "訪問終了"
            .Text2 = "の 状 況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 100
            .Left = 970
            .Height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '状況からその他
        With lCell '訪問終了の状況
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = ""
            .Width = 690
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' The status has five choices on two rows. fc.ToInt of 訪問終了の状況 equal to 1–5 circles
        ' exactly that choice, and any other value circles none.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1) '1軽快
        With lCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            If 1 = fc.ToInt(iData.訪問終了の状況, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .Width = CircleSize
            ' Each circle sits just right of where its label text begins (1120 against 1115, 1320
            ' against 1310, 1530 against 1520), which puts it near the choice's leading numeral.
            .Left = 1120
            .Height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .Text1 = "１軽快"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 200
            .Left = 1115
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '2施設
        With lCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            If 2 = fc.ToInt(iData.訪問終了の状況, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .Left = 1320
            .Width = CircleSize
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "２施設"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 240
            .Left = 1310
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '3医療機関
        With lCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            If 3 = fc.ToInt(iData.訪問終了の状況, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .Width = CircleSize
            .Left = 1530
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "３医療機関"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 180
            .Left = 1520
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' Moving down starts the second status row. Left is reset to 1120 to line up under choice
        ' 1.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1) '４死亡
        With lCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            If 4 = fc.ToInt(iData.訪問終了の状況, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .Width = CircleSize
            .Left = 1120
            .Height = 30
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "４死亡"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 200
            .Left = 1115
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '5その他
        With lCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            If 5 = fc.ToInt(iData.訪問終了の状況, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .Left = 1320
            .Width = CircleSize
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            ' The free text is padded with 13 full-width spaces and cut to 13 characters, so the
            ' parentheses always enclose a fixed 13-character field. Example: a 4-character entry
            ' prints followed by 9 spaces.
            .Text1 = "５その他（" & Mid(iData.訪問終了の状況_その他 & fc.s文字関係.RepeatString(13, "　"), 1, 13) & "）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 420
            .Left = 1310
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' This begins the death block: a 60-high title spanning the two 30-high time and place
        ' rows to its right.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell '死の状況　とその他の場所
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "死亡の"
            .Text2 = "状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 65
            .Left = 970
            .Height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '死の時刻
        With lCell '時刻
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "時刻"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 65
            .Left = 1035
            .Height = 30
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell '年月日
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 660
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1) '年月日
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.死亡の状況_年月日 Then
                .Text1 = ""
            Else
                ' The death date prints only when the three terminal-care amounts sum to nonzero.
                ' Example: 0 + 0 + 0 leaves it blank even when a date is stored.
                If 0 = iData.訪問看護ターミナルケア療養費_金額 + iData.訪問看護ターミナルケア療養費_公費金額１ + iData.訪問看護ターミナルケア療養費_公費金額２ Then
                    .Text1 = ""
                Else
                    .Text1 = fc.d日付関係.和暦YMD(iData.死亡の状況_年月日, False)
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 260
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '時刻
        With lCell
            .FontName = "ＭＳ ゴシック"
            If Date.MinValue = iData.死亡の状況_時刻 Then
                .Text1 = ""
            Else
                ' The time uses the same two gates as the date: MinValue means blank, and a zero
                ' terminal-care total means blank.
                If 0 = iData.訪問看護ターミナルケア療養費_金額 + iData.訪問看護ターミナルケア療養費_公費金額１ + iData.訪問看護ターミナルケア療養費_公費金額２ Then
                    .Text1 = ""
                Else
                    .Text1 = fc.d日付関係.H時M分(iData.死亡の状況_時刻, False)
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            ' Top 655 is set explicitly so the time stays on the first death row regardless of the
            ' date cell's position.
            .Top = 655
            .Width = 200
            .Height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell '場所
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "場所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 65
            .Left = 1035
            .Height = 30
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1) '場所リスト など
        With lCell 'その他など
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 660
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1) '場所選択
        ' The same zero-total test gates the place. When it fails, the stored place code and its
        ' free text are both ignored.
        If 0 = iData.訪問看護ターミナルケア療養費_金額 + iData.訪問看護ターミナルケア療養費_公費金額１ + iData.訪問看護ターミナルケア療養費_公費金額２ Then
            ポインタ = ""
        Else
            ポインタ = iData.死亡の状況_場所
        End If
        moji1 = New String() {"１自宅", "２施設", "３病院", "４診療所"}
        moji2 = moji1
        For I = 0 To UBound(moji2)
            With lCell
                If I + 1 = fc.ToInt(ポインタ, False) Then
                    .WithCircle = CircleSize
                Else
                    .WithCircle = 0
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Width = CircleSize
                .BackColor = Color.White
                .NoFrame = True
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With lCell
                .FontName = "ＭＳ ゴシック"
                .Text1 = moji2(I)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .Width = 100
                .BackColor = Color.White
                .NoFrame = True
            End With
            lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        Next
        With lCell
            ' Code 5 circles "その他", which follows the four fixed places on the same row.
            If 5 = fc.ToInt(ポインタ, False) Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .Width = CircleSize
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            If 0 = iData.訪問看護ターミナルケア療養費_金額 + iData.訪問看護ターミナルケア療養費_公費金額１ + iData.訪問看護ターミナルケア療養費_公費金額２ Then
                ' With a zero terminal-care total, only padding fills the parentheses. Otherwise
                ' the free text is padded to and cut at 6 characters, like the 13-character field
                ' above.
                .Text1 = "５その他(" & Mid("" & fc.s文字関係.RepeatString(6, "　"), 1, 6) & ")"
            Else
                .Text1 = "５その他(" & Mid(iData.死亡の状況_場所_その他 & fc.s文字関係.RepeatString(6, "　"), 1, 6) & ")"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 260
            .BackColor = Color.White
            .NoFrame = True
        End With
        ' The last two rows span the full right column (Left 970, width 790): institution name,
        ' then doctor name.
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell '主治医の属する医療機関名
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 790
            .Left = 970
            .Height = 33
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "主治医の属する医療機関の名称"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 265
            .Height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            ' Cut to lngMoji (29) characters so a long name stays within the 520-wide cell.
            .Text1 = Mid(iData.主治医の属する医療機関の名称, 1, lngMoji)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 520
            .Height = 33
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.下, 1)
        With lCell '主治医氏名
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .Width = 790
            .Left = 970
            .Height = 32
            .BackColor = Color.White
            .NoFrame = False
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "主治医の氏名 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 150
            .Height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.右, 1)
        With lCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' The doctor name uses the same 29-character cap, in a wider 640 cell.
            .Text1 = Mid(iData.主治医の氏名, 1, lngMoji)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Width = 640
            .Height = 32
            .BackColor = Color.White
            .NoFrame = True
        End With
        lCell = lCell.CellCopy(lCell, pdList, en.印刷セル_コピー方向.同位置, 1)
    End Sub

End Class
