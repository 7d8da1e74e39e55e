' Builds the footer block of the 様式第四 claim printout as print cells in pdList: a tall 合計 label, an
' insurance row and two public-funding rows, each split into claim, decision, co-payment and
' high-cost or public-amount boxes, plus a remarks box. Only the first cell is created directly
' and added to the list. Every later cell comes from CellCopy on the previous cell, with pdList
' passed along, and then gets only the properties that differ. Each area is a framed box followed
' by frameless overlays at the same place for the caption, the unit text and the value. Amounts
' and circle marks come from iData; the public co-payment figures also depend on a checkbox on
' クライアントForm.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic


Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本


    ''' <summary>
    ''' Fills pdList with the footer cells for iData. pdList is ByRef, but the shown code only adds
    ''' to it and passes it to CellCopy, so callers see the new cells in the list they passed in.
    ''' There is no return value, and nothing is checked for Nothing.
    ''' </summary>
    Sub Print様式第四_Footer(ByVal iData As cデータ_医療_保険請求, ByRef pdList As List(Of c印刷_Cell))

        ' w holds the remarks text after it is split into printable lines, and i walks through it
        ' near the end of the method.
        Dim w() As String
        Dim i As Integer

        ' This is the one cell built from scratch. Its font, alignment and colours become the
        ' starting point for the chain of CellCopy calls that follows.
        Dim pCell As New c印刷_Cell

        pdList.Add(pCell)

        ' The 合計 label spans the full footer height. Its 200 equals the three rows stacked beside
        ' it: 80 for insurance (2490 to 2570), plus 60 for 公費① (2570 to 2630), plus 60 for 公費②
        ' (2630 to 2690), which gives 2490 + 200 = 2690.
        With pCell
            .FrameBold = fc帳票罫線タイプ.太い下
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "合" & vbCrLf & vbCrLf & "計"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            ' Every row below is positioned from this top value. Changing it, or the heights 80
            ' and 60, means shifting the 2570 and 2630 tops set later as well, or the rows will
            ' overlap or leave gaps.
            .top = 2490
            .width = 30
            .left = 20
            .height = 200
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' Copies to the right for the 保険 row label. Its height of 80 matches the insurance row
        ' rather than the full 200 of 合計.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "保" & vbCrLf & vbCrLf & "険"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .height = 80
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' Framed claim box for the insurance row. It is 445 wide, and 80 + 445 = 525 is where the
        ' decision box is placed later.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)

        With pCell
            .width = 445
            .height = 80
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' From here on, the 同位置 copies stack unframed overlays on the framed box. The caption is
        ' given height 30 so it sits in the top strip. The next overlay sets no height, so it
        ' relies on what CellCopy gives it.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "請　　求"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The insurance claim amount is bottom-aligned across the full 80-high box so it sits
        ' under the caption and unit. Format with "#,###,###" prints 123456 as "123,456" and
        ' prints 0 as an empty string, so a zero claim shows a blank box.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(10, "ＭＳ ゴシック", False)
            .Text1 = Format(iData.請求金額_保険, "#,###,###")
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .height = 80
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The decision box restarts at left 525 with the same 445 width, which places its right
        ' edge at 970. That is the left edge used by the co-payment box.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .width = 445
            .left = 525
            .height = 80
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' The decision box gets only a caption and a unit. No amount is written, so the figure is
        ' left blank on the printout.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "※"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "決　　定"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The co-payment area runs from 970 to 1270 (300 wide). Its upper part holds the amount
        ' and its lower strip, starting at 2545, holds the reduction and exemption marks.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .width = 300
            .left = 970
            .height = 80
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "負担金額 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 90
            .height = 50
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The unit cell is copied to the right of the 90-wide caption and is 210 wide, so together
        ' they fill the 300 width of the co-payment box.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)

            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 210
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' Text is written only when 一部負担金 is positive; otherwise this block assigns no text. For
        ' example, 一部負担金 1500 with 一部負担金_公費分 500 gives Text1 " (500)" and Text2 "  1,500". With
        ' 公費分 at 0, only "  1,500" is shown, in Text1.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell

            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If iData.一部負担金 > 0 Then
                If 0 < iData.一部負担金_公費分 Then
                    .Text1 = " (" & Format(iData.一部負担金_公費分, "#,###,###") & ")"
                    .Text2 = "  " & Format(iData.一部負担金, "#,###,###")
                Else
                    .Text1 = "  " & Format(iData.一部負担金, "#,###,###")
                End If
            End If
        End With

        ' The reduction line starts at top 2545, the lower strip of the 2490 + 80 insurance row.
        ' The value is appended only when 負担金額_減額_有無 is exactly "減額"; any other value leaves the
        ' bare caption.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            If iData.負担金額_減額_有無 = "減額" Then
                .Text1 = "減額  " & iData.負担金額_減額_値.ToString
            Else
                .Text1 = "減額"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = 2545
            .width = 100
            .left = 970
            .height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "割"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 25
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' Each option below is a caption cell followed by a same-position cell shifted slightly
        ' right, whose WithCircle is CircleSize when the data matches and 0 otherwise. As a
        ' result, at most one of 割 and 円 is circled, and at most one of 免除 and 支払猶予.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            If iData.負担金額_減額_単位 = "割" Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            ' The offset is added to the left value taken over from the caption cell, so moving
            ' the caption also moves its circle. The offsets of 6, 15, 10 and 70 are tuned to each
            ' caption's text width.
            .left = .left + 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = CircleSize
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "(円)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 40
            .left = 1085
            .height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            If iData.負担金額_減額_単位 = "円" Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .left = .left + 15
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = CircleSize
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "免除・"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = 55
            .left = 1120
            .height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            ' 免除 and 支払猶予 are both tested against the same 負担金額_減額_状態 field, so a single value can
            ' circle only one of them.
            If iData.負担金額_減額_状態 = "免除" Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .left = .left + 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = CircleSize
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "    支払猶予"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 100
            .height = 25
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            If iData.負担金額_減額_状態 = "支払猶予" Then
                .WithCircle = CircleSize
            Else
                .WithCircle = 0
            End If
            .left = .left + 70
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = CircleSize
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' This block sets top, left, width and height explicitly, so it does not depend on the
        ' direction given to CellCopy. It starts the high-cost area of the insurance row at 1270,
        ' 210 wide.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

        With pCell
            .top = 2490
            .width = 210
            .left = 1270
            .height = 80
            .BackColor = Color.White
            .NoFrame = False
        End With

        ' A further framed 280-wide box sits to the right. The remarks box later takes the same
        ' 280 width at left 1480, directly below it.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)

        With pCell
            .width = 280
            .BackColor = Color.White
            .NoFrame = False
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "※高額療養費"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With


        ' The 公費① label sets its own top of 2570 and left of 50. This places it just right of the
        ' 30-wide 合計 label at 20, and it only begins with the second row.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "公" & vbCrLf & "費" & vbCrLf & "①"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = 2570
            .width = 30
            .left = 50
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 445
            .BackColor = Color.White
            .NoFrame = False
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With


        ' The 公費① claim amount is printed only when it differs from the insurance claim. For
        ' example, 10000 against 10000 stays blank, while 8000 against 10000 prints "8,000". When
        ' the figure is printed, zero comes out blank through the "#,###,###" format.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            If iData.請求金額_保険 <> iData.請求金額_公費１ Then
                .Text1 = Format(iData.請求金額_公費１, "#,###,###")
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = 2570
            .height = 60
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .width = 445
            .left = 525
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "※"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .width = 300
            .left = 970
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The public co-payment amount appears only when the form checkbox is ticked and the first
        ' 公費負担者番号 entry is not an empty string. A zero uses "#,###,##0" so it prints as "0" rather
        ' than the blank that "#,###,###" would give.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)

            If クライアントForm.chk負担金額_公費.Checked = True Then
                If iData.公費負担者番号(0) <> "" Then
                    If iData.負担金額_公費１ = 0 Then '119615
                        .Text1 = Format(iData.負担金額_公費１, "#,###,##0") '119615
                    Else '119615
                        .Text1 = Format(iData.負担金額_公費１, "#,###,###")
                    End If '119615
                End If '97118
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = 2570
            .height = 60
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .width = 210
            .left = 1270
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "※公費負担金額"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The second public-funding row repeats the 公費① layout one row lower, at top 2630. It
        ' reads 請求金額_公費２, 負担金額_公費２ and 公費負担者番号(1) in place of the first row's fields.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "公" & vbCrLf & "費" & vbCrLf & "②"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = 2630
            .width = 30
            .left = 50
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)

        With pCell
            .width = 445
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' The same equality rule applies here. The 公費② claim is hidden when it equals the
            ' insurance claim.
            If iData.請求金額_保険 <> iData.請求金額_公費２ Then
                .Text1 = Format(iData.請求金額_公費２, "#,###,###")
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .top = 2630
            .height = 60
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .width = 445
            .left = 525
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "※"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .width = 300
            .left = 970
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' This uses the same checkbox as 公費①, but tests payer number index 1, so the second
            ' amount can be printed while the first is blank, or the reverse.
            If クライアントForm.chk負担金額_公費.Checked = True Then
                If iData.公費負担者番号(1) <> "" Then
                    If iData.負担金額_公費２ = 0 Then '119615
                        .Text1 = Format(iData.負担金額_公費２, "#,###,##0") '119615
                    Else '119615
                        .Text1 = Format(iData.負担金額_公費２, "#,###,###")
                    End If '119615

                End If '97118
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = 2630
            .height = 60
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .width = 210
            .left = 1270
            .height = 60
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "※公費負担金額"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = txt円
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.White
            .NoFrame = True
        End With


        ' The remarks box spans both public rows. It runs from top 2570 with height 120, ending at
        ' 2690 together with the 合計 label, and from left 1480 with width 280.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .top = 2570
            .width = 280
            .left = 1480
            .height = 120
            .BackColor = Color.White
            .NoFrame = False
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "　備　考"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 30
            .BackColor = Color.White
            .NoFrame = True
        End With

        ' The remarks text goes through DecodeChar and is then split by MakeSentence into an array
        ' of lines joined by vbCrLf. The loop below gives each element its own row.
        w = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(iData.備考, True), 12, vbCrLf, False, False)

        ' The loop reads elements 1 through the upper bound of w. Each one is copied downward from
        ' the previous cell as a frameless, 30-high, left-aligned line, so the lines stack under
        ' the 備考 caption. When UBound is 0, no remarks lines are added.
        For i = 1 To UBound(w, 1)
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                .Text1 = w(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 30
                .BackColor = Color.White
                .NoFrame = True
            End With
        Next

    End Sub


End Class
