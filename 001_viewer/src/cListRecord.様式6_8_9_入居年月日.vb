' Lays out one block of a printed record form as c印刷_Cell boxes appended to pDataList: the
' admission and leaving dates, the actual-day and overnight-day counts, then the rows of numbered
' choices for the situation before admission and after leaving. Each cell is placed with CellCopy
' relative to an earlier cell, so the order of the calls sets the geometry. A few locals carry
' widths from the date rows into the later rows: w1PlusW2, cx and cy. endOfTop is read for the
' starting top and written back as the bottom of the last label row plus a 10-unit gap.
Imports fc

Partial Public Class cListRecord
#Region "  様式6 開始時記録票 & 様式7,8 中止時記録票"
    ''' <summary>
    ''' yd._交換情報識別番号 picks the wording: 7183, 7194 and 7195 give the 入所/退所 labels with 60-high title
    ''' cells, and any other code gives 入居/退居 with 80-high cells. Only 7194 and 7195 set
    ''' InputCurrent, which adds the main-diagnosis cells and a four-per-row choice layout.
    ''' </summary>
    Private Sub print様式6_8_9_基本情報_入居年月日(ByRef pDataList As List(Of c印刷_Cell), ByVal yd As cRecord, ByRef endOfTop As Integer)
        Dim cy As Integer
        Dim cx As Integer
        Dim w1PlusW2 As Integer
        Dim nyuDate As DateTime
        Dim taiDate As DateTime
        Dim errDate As DateTime
        Dim InputCurrent As Boolean
        Dim Col As String

        Dim Gengo As String, nen As String, gatu As String, ii As Integer

        Dim kihon As New c印刷_Cell
        Dim kihon_1 As c印刷_Cell
        Dim kihon_2 As c印刷_Cell

        InputCurrent = False
        If Val(yd._交換情報識別番号) = 7194 _
        Or Val(yd._交換情報識別番号) = 7195 Then InputCurrent = True

        Dim col1 As Integer = 10 '最初の桁の左位置

        ' kihon_1 keeps this first label so that the lower rows can later be copied straight below
        ' it.
        kihon = New c印刷_Cell : pDataList.Add(kihon)
        With kihon
            .top = endOfTop + 10
            .FrameBold = 5
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .left = col1 : .width = 80
            Select Case Val(yd._交換情報識別番号)
            Case 7183, 7194, 7195 : .height = 60 : .Text1 = "入所"   '入所　年月日
            Case Else : .height = 80 : .Text1 = "入居"   '入居　年月日
            End Select
            .Text2 = "年月日"
        End With
        kihon_1 = kihon
        ' w1PlusW2 starts as the label's left edge (col1). It is turned into a width once the
        ' fourth digit cell is placed.
        w1PlusW2 = kihon.left

        ' The date string is read as four characters of year, then two of month, then two of day
        ' (yyyyMMdd), and rebuilt as "yyyy/MM/dd 00:00:00" for CDate. When the string is empty,
        ' nyuDate keeps its default DateTime, which isNullDate is then asked about.
        If yd.入所_院_年月日 <> "" Then
            Gengo = Left(yd.入所_院_年月日, 4)
            nen = Mid(yd.入所_院_年月日, 5, 2)
            gatu = Mid(yd.入所_院_年月日, 7, 2)
            nyuDate = CDate(Gengo & "/" & nen & "/" & gatu & " 00:00:00")
        End If
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            .Fontsize = 8
            ' Only the first two characters of the 和暦YM text go into this cell.
            If Not isNullDate(nyuDate) Then
                .Text1 = Mid(d日付関係.和暦YM(nyuDate), 1, 2)
            Else
                .Text1 = Mid(d日付関係.和暦YM(errDate), 1, 2)
            End If
            .width = 90
        End With

        ' kihon_2 is a bold-framed copy 90 wide that becomes the first of the frames laid over the
        ' digit cells.
        kihon_2 = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon_2
            .FrameBold = 5
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = 90
        End With
        ' The blank pattern "  年  月  日" is nine characters long, matching the nine one-character
        ' cells below. This keeps 年, 月 and 日 printed in cells 3, 6 and 9 even with no date.
        ' Otherwise, characters 3 to 11 of the 和暦YMD text fill the same nine cells.
        If isNullDate(nyuDate) Then
            Col = "  年  月  日"
        Else
            Col = Mid(d日付関係.和暦YMD(nyuDate), 3, 9)
        End If
        For ii = 1 To 9
            kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
            With kihon
                .width = 45 : .FrameBold = 1
                .Text1 = Mid(Col, ii, 1)
            End With
            ' At the fourth cell, w1PlusW2 becomes that cell's left minus the label's left. That
            ' value is reused as the width of the label cells in the lower rows.
            If ii = 4 Then
                w1PlusW2 = kihon.left - w1PlusW2
            End If
        Next

        ' kihon_2 is appended after the digit cells, then copied rightward with alternating halved
        ' and doubled widths: 90, 45, 90, 45, 90, 45. The six bold frames total 405, the width of
        ' the nine 45-wide digit cells. The last copy becomes the next label and is reset to width
        ' 80.
        pDataList.Add(kihon_2)
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width /= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width *= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width /= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width *= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width /= 2
        kihon = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)

        With kihon
            .FrameBold = 5
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .width = 80

            Select Case Val(yd._交換情報識別番号)
            Case 7183, 7194, 7195 : .height = 60 : .Text1 = "退所"   '退所　年月日
            Case Else : .height = 80 : .Text1 = "退居"   '退居　年月日
            End Select
            .Text2 = "年月日"
        End With
        If yd.退所_院_年月日 <> "" Then
            Gengo = Left(yd.退所_院_年月日, 4)
            nen = Mid(yd.退所_院_年月日, 5, 2)
            gatu = Mid(yd.退所_院_年月日, 7, 2)
            taiDate = CDate(Gengo & "/" & nen & "/" & gatu & " 00:00:00")
        End If
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            .Fontsize = 8
            If Not isNullDate(taiDate) Then
                .Text1 = Mid(d日付関係.和暦YM(taiDate), 1, 2)
            Else
                .Text1 = Mid(d日付関係.和暦YM(errDate), 1, 2)
            End If
            .width = 90
        End With

        kihon_2 = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon_2
            .FrameBold = 5
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = 90
        End With
        If isNullDate(taiDate) Then
            Col = "  年  月  日"
        Else
            Col = Mid(d日付関係.和暦YMD(taiDate), 3, 9)
        End If
        ' This loop repeats the leaving-date digit cells and also measures for the lower rows. cx
        ' is the fourth cell's left minus w1PlusW2, and cy adds up the widths of cells 5 to 7 (3 ×
        ' 45 = 135 from its initial 0).
        For ii = 1 To 9
            kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
            With kihon
                .width = 45 : .FrameBold = 1
                .Text1 = Mid(Col, ii, 1)
            End With
            Select Case ii
            Case 4 : cx = kihon.left - w1PlusW2
            Case 5, 6, 7 : cy += kihon.width
            End Select

        Next

        pDataList.Add(kihon_2)
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width /= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width *= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width /= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width *= 2
        kihon_2 = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        kihon_2.width /= 2
        kihon = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)

        With kihon
            .FrameBold = 5
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = 150
            Select Case Val(yd._交換情報識別番号)
            Case 7183, 7194, 7195 : .Text1 = "入所"
            Case Else : .Text1 = "入居"
            End Select
            .Text1 &= "実日数"
        End With
        ' Each count is a 90-wide box. kihon_2 keeps a bold-framed copy in the same position, and
        ' the thin-framed copy is split into two 45-wide halves for the two digits.
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        kihon.width = 90
        kihon_2 = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
        With kihon
            .FrameBold = 1
            .width /= 2
            ' The leading zero is suppressed, and "00" leaves both halves blank. For example, "05"
            ' prints blank then 5, while "12" prints 1 then 2.
            If "0" <> Mid(yd.入所_院_実日数, 1, 1) Then .Text1 = Mid(yd.入所_院_実日数, 1, 1)
        End With
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            If yd.入所_院_実日数 <> "00" Then .Text1 = Mid(yd.入所_院_実日数, 2, 1)
        End With
        ' The bold frame is appended after the digit halves, and the overnight-days box is copied
        ' to its right.
        pDataList.Add(kihon_2)

        '外泊日数
        kihon = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            .FrameBold = 5
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = 150
            .Text1 = "外泊日数"
        End With
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        kihon.width = 90
        kihon_2 = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
        With kihon
            .FrameBold = 1
            .width /= 2
            If "0" <> Mid(yd.外泊日数, 1, 1) Then .Text1 = Mid(yd.外泊日数, 1, 1)
        End With
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            If yd.外泊日数 <> "00" Then .Text1 = Mid(yd.外泊日数, 2, 1)
        End With
        pDataList.Add(kihon_2)

        ' The next cell starts right of the overnight box and stretches to m共通情報.printWidth. A
        ' bold-2 copy of it with AttrLine set and a negated height follows. Its right edge is kept
        ' in rightOfBox to size the before-admission choices.
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
        kihon = kihon.CellCopy(kihon_2, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            .width = m共通情報.printWidth - .left
        End With
        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
        With kihon
            .FrameBold = 2
            .AttrLine = True
            .height = -.height
        End With
        Dim rightOfBox As Integer = kihon.left + kihon.width

#Region "  中止の理由 及び 紹介したサービス"
        ' Only the first character of each entry, a full-width digit, is compared with the
        ' record's code. In taichuu the numbers run 1 and then 3 to 8, so a code of 2 circles
        ' nothing there.
        Dim shictyu() As String = {"１．居宅", "２．医療機関", "３．介護老人福祉施設", "４．介護老人保健施設", _
        "５．介護療養型医療施設", "６．認知症対応型共同生活介護", "７．特定施設入居者生活介護", "８．その他"}
        Dim taichuu() As String = {"１．居宅", "３．医療機関入院", "４．死亡", "５．その他", "６．介護老人福祉施設入所", "７．介護老人保健施設入所", "８．介護療養型医療施設入院"}

        Dim last_cell As New c印刷_Cell
        Dim leftCol As Integer
        Dim cc As Integer, cnt As Integer
        Dim cc2 As Integer
        ' For 7194/7195, a 主傷病 label w1PlusW2 wide goes under kihon_1, and the text is wrapped by
        ' MakeSentence at 28.
        If Val(yd._交換情報識別番号) = 7194 _
        Or Val(yd._交換情報識別番号) = 7195 Then
            '通所サービス
            kihon = kihon.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.下, 1)
            With kihon
                .height = 60 : .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .Text1 = "主傷病"
                .width = w1PlusW2
            End With

            last_cell = kihon
            Dim S() As String = MakeSentence(yd.主傷病, 28, vbCrLf, False)
            ' ReDim Preserve S(2) guarantees that S(1) and S(2) exist, so a short diagnosis cannot
            ' throw on those indexes.
            ReDim Preserve S(2)
            kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
            With kihon
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .Text1 = S(1) : .Text2 = S(2)
                ' cx - 10 makes this text cell end 10 units short of where the cell after it
                ' begins.
                .width = cx - 10
                .Fontsize = 5
            End With
            kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
            kihon.Fontsize = 6

        Else
            kihon = kihon.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.下, 1)
        End If
        With kihon
            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            Select Case Val(yd._交換情報識別番号)
            Case 7183, 7194, 7195 : .Text1 = "入所"
            Case Else : .Text1 = "入居"
            End Select
            .Text1 &= "前の状況"
            ' For 7194/7195 this label sits right of the diagnosis text and is cy wide. Otherwise
            ' it sits under kihon_1 and is w1PlusW2 wide.
            If Val(yd._交換情報識別番号) = 7194 _
            Or Val(yd._交換情報識別番号) = 7195 Then
                .width = cy
            Else
                .width = w1PlusW2
            End If
        End With
        ' last_cell decides what the after-leaving row is placed under. Without InputCurrent it is
        ' this 70-high label; with InputCurrent it is the diagnosis label set earlier.
        If Not InputCurrent Then
            kihon.height = 70
            last_cell = kihon
        End If

        endOfTop = kihon.top + kihon.height + 10

        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            If InputCurrent Then
                ' The choice area takes what remains of the print width with InputCurrent, and
                ' otherwise runs to rightOfBox from the row above.
                .width = m共通情報.printWidth - (w1PlusW2 + cx + cy)
            Else
                .width = rightOfBox - kihon.left
            End If
        End With

        ' cnt is the index where the choices wrap to a second row. InputCurrent gives rows of 4
        ' and 4; otherwise the rows hold 6 and 2.
        If InputCurrent Then
            cnt = 4
        Else
            cnt = 6
        End If

        ' Each choice takes a pair of cells: a 10-wide frameless number cell, and a name cell to
        ' its right. leftCol lets the second row restart under the first number.
        For cc = 0 To shictyu.Length - 1
            If cc = 0 Then
                kihon_1 = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
                With kihon_1
                    .left += 10
                    leftCol = kihon_1.left '２行目から戻すための左位置
                End With
            ElseIf cc = cnt Then
                '二段目の始まり
                kihon_1 = kihon_1.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.下, 1)
                kihon_1.left = leftCol
            Else
                '同じ段の右
                kihon_1 = kihon_1.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.右, 1)
            End If

            With kihon_1
                .Fontsize = 6
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .Text1 = StrConv(Mid(shictyu(cc), 1, 1), VbStrConv.Wide)
                ' The number cell of the choice whose number equals Val(yd.中止理由コード) gets
                ' WithCircle = 15.
                If Val(yd.中止理由コード) = CInt(Left(shictyu(cc), 1)) Then .WithCircle = 15
                .width = 10
                If InputCurrent Then
                    .height = 30
                    If cc > 3 Then .Fontsize -= 1
                Else
                    .height = 35
                End If
            End With

            ' Name widths are fixed per index, and the set used depends on which layout is active.
            kihon_1 = kihon_1.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.右, 1)
            With kihon_1
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                If InputCurrent Then
                    Select Case cc
                    Case 0, 7 : .width = 100
                    Case 1 : .width = 150
                    Case 4 : .width = 190
                    Case Else : .width = 240
                    End Select
                Else
                    Select Case cc
                    Case 0, 7 : .width = 100
                    Case 1 : .width = 120
                    Case 2 : .width = 220
                    Case 3 : .width = 220
                    Case 4 : .width = 240
                    Case 5 : .width = 220
                    Case Else : .width = 280
                    End Select
                End If

                ' Mid from character 3 drops the number and the full-width point. For example,
                ' "２．医療機関" prints as ".医療機関".
                .Text1 = "." & Mid(shictyu(cc), 3)
            End With
        Next

        ' The after-leaving label sits under last_cell, and endOfTop is moved to its bottom plus
        ' 10 as the value returned to the caller.
        kihon = kihon.CellCopy(last_cell, pDataList, 印刷セル_コピー方向.下, 1)
        With kihon
            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            Select Case Val(yd._交換情報識別番号)
            Case 7183, 7194, 7195 : .Text1 = "退所"
            Case Else : .Text1 = "退居"
            End Select
            .Text1 &= "後の状況"
        End With
        kihon_1 = kihon
        endOfTop = kihon.top + kihon.height + 10

        kihon = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.右, 1)
        With kihon
            .width = m共通情報.printWidth - .left
        End With

        kihon_2 = kihon

        ' All seven after-leaving choices stay on one row with no wrap. Their name widths are 100,
        ' 180, 100, 100, 300, 300 and 300.
        For cc2 = 0 To taichuu.Length - 1
            If cc2 = 0 Then
                kihon_1 = kihon.CellCopy(kihon, pDataList, 印刷セル_コピー方向.同位置, 1)
                With kihon_1
                    .left += 10
                End With
            Else
                '同じ段の右
                kihon_1 = kihon_1.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.右, 1)
            End If

            With kihon_1
                .Fontsize = 6
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .Text1 = StrConv(Mid(taichuu(cc2), 1, 1), VbStrConv.Wide)
                ' The choice circled here is the one matching Val(yd.退所_院_後の状態コード).
                If Val(yd.退所_院_後の状態コード) = CInt(Left(taichuu(cc2), 1)) Then .WithCircle = 15
                .width = 10
            End With

            kihon_1 = kihon_1.CellCopy(kihon_1, pDataList, 印刷セル_コピー方向.右, 1)
            With kihon_1
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                Select Case cc2
                Case 0, 2, 3 : .width = 100
                Case 1 : .width = 180
                Case Else : .width = 300
                End Select
                .Text1 = "." & Mid(taichuu(cc2), 3)
            End With
        Next
        ' The container cell kihon_2 spans to printWidth and is appended after the choice cells.
        pDataList.Add(kihon_2)
#End Region

    End Sub
#End Region
End Class
