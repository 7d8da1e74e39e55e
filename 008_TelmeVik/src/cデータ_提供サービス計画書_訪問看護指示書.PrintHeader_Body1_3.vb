' Builds the print cells for the header and body rows of a visiting-nursing instruction sheet.
' Every routine appends c印刷_Cell objects to pdList and places each new cell relative to the
' previous one through CellCopy with a direction value. PrintHeader lays out the fixed header:
' creation info, page number and, on page 1, the instruction periods and the insurance or facility
' box. The three PrintShizisyoBody routines each render one heading-and-value row from
' StrList.Item(0) and advance the ByRef RefTop so that successive rows stack. In the 見出し and 本文
' arrays, element 0 is never printed; text is read from index 1 onward.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本


    '**************************************************
    '
    '*************************************************
    Private Sub PrintHeader(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, _
                        ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, _
                        ByVal 印刷種別 As Integer, ByVal iIsヘッダー印刷なし As Boolean)

        ' Fixed horizontal anchor for the header. It is the left edge of the user-name block and
        ' the base for the period label, which sits at 1300 - 660 = 640.
        Dim 表題Center As Integer
        Dim td As c印刷_Cell
        Dim Top三つ折り As Integer
        ' Vertical offset that pushes the header below the tri-fold guide. It is reset to 0
        ' whenever the guide is not printed.
        Top三つ折り = 350     ' Top350 

        Dim cl As c印刷_Cell
        Dim v As String         ' 利用者名用ワーク
        Dim v_cell As c印刷_Cell
        Dim s指示書期間_開始 As String
        Dim s指示書期間_終了 As String
        Dim s点滴期間_開始 As String
        Dim s点滴期間_終了 As String
        Dim s施設名() As String

        ' ######################
        ' ##  三つ折り線用表示
        ' ######################
        If PageNo = 1 And (印刷種別 = 1 Or 印刷種別 = 2) Then
            ' The guide is drawn only on page 1 and only for print types 1 and 2; those are the
            ' same conditions under which the 350 offset is kept.
            Print三つ折り線ガイド(printWidth, pdList)
        Else
            Top三つ折り = 0
        End If

        ' ######################
        '   表題中央揃えでよいわけだが....
        ' #####################
        表題Center = 1300

        '*********************************************************
        '　★　枠外印刷
        '*********************************************************
        '年月日のヘッダーを「供給者情報」や「作成者」(居宅サービス計画書など)と同じ位置に変更
        If iIsヘッダー印刷なし = True Then
        Else
            ' The outside-frame creation date cell is added only when the print setting holds a
            ' real date.
            If isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False Then
                cl = New c印刷_Cell
                pdList.Add(cl)
                With cl
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9 : .FontBold = False
                    If isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = True _
                     Then
                        .Text1 = " 作成年月日　　　年　　月　　日"
                    Else
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    ' Placed at the far left with the same top as the user label, so the date and
                    ' the label share one line.
                    .width = 500 : .left = 0
                    .top = Top三つ折り + 0
                    .height = 50
                End With
            End If
            '
            cl = New c印刷_Cell
            pdList.Add(cl)
            With cl
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 表題Center
                If PageNo = 1 And (印刷種別 = 1 Or 印刷種別 = 2) Then
                    .top = Top三つ折り + 0
                Else
                    .top = 0
                End If
                .height = 30 : .width = 50
                .Text1 = "利用者:"
            End With

            ' The user's name gets the 様 suffix after passing through ConvertSecretString, which
            ' applies the ini option for suppressing personal information on plans and
            ' assessments.
            v = append敬称_様など(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0), "様", True)
            '
            td = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, cl, v, 0, 0, 0, cl.left + 120, printWidth - cl.left - 120)


            ' ４．No
            cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
            With cl
                ' The "0#" format pads to at least two digits. For example, plan number 3 and
                ' instruction number 12 give "No.  03 - 12".
                .Text1 = "No." & Space(2) & Format(kd.計画書番号, "0#") & Space(1) & "-" & Space(1) & Format(指示書番号, "0#")
            End With
            ' ２．作成日
            cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
            With cl
                ' When there is no creation date, only the label is printed, leaving space to fill
                ' in by hand.
                If isNullDate(作成日) = False Then
                    .Text1 = "作成日:" & fc.d日付関係.和暦YMD(作成日, False)
                Else
                    .Text1 = "作成日:"
                End If
            End With
            ' ３．作成者
            cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
            'TextSet
            With cl
                ' Only the label is set here; the shared author routine that follows fills in the
                ' author details from this cell.
                .Text1 = "作成者:"
            End With
            '---------------------------------------------------------------------
            '作成者情報を別関数に切り出して処理を共通化(No.1315)
            Abstract提供サービス計画書_印刷_訪問看護.s_Print右上のヘッダー情報_作成者(cl, pdList, 作成者)
            '---------------------------------------------------------------------

        End If

        ' ######################
        ' ##  ページ番号
        ' ######################
        cl = New c印刷_Cell
        ' The page number cell is created even when header printing is turned off. It spans the
        ' full print width, centred at the fixed top of 2750, and later page-1 cells are copied
        ' from it.
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With cl
            .top = 2750
            .left = 0
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = CStr(PageNo)
            .NoFrame = True
        End With

        ' ######################
        ' ##  指示期間
        ' ######################
        If 1 = PageNo Then
            ' Period information exists only on page 1. The copy is made at the same position,
            ' then its left, top and size are overwritten.
            cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
            With cl
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                ' The psychiatric kind has a single-line label. The special kind and every other
                ' kind add a second line for the drip-injection period.
                If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = _m指示書区分 Then
                    .Text1 = "指示期間"
                    .Text2 = ""
                ElseIf My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = _m指示書区分 Then
                    .Text1 = "特別看護指示期間"
                    .Text2 = "点滴注射指示期間"
                Else
                    .Text1 = "訪問看護指示期間"
                    .Text2 = "点滴注射指示期間"
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .left = 表題Center - 660
                .top = Top三つ折り + 190
                .height = 70
                .width = 500
                .BackColor = Color.White
            End With

            ' Circle-mark cells are skipped for the psychiatric kind. The first cell sits over the
            ' label's first line and is circled when 指示期間_看護 contains "2"; for example, "12" gives
            ' InStr = 2 > 0, so WithCircle becomes 20.
            If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 <> _m指示書区分 Then
                v_cell = cl.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With v_cell
                    .top = -10
                    .NoFrame = True
                    .FontBold = True
                    .height = 50
                    .left = 290
                    If InStr(指示期間_看護, "2") > 0 Then .WithCircle = 20
                    .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                End With
                ' The second circle cell is copied downward from the first, for the drip-injection
                ' line, and is driven by 指示期間_点滴 instead.
                v_cell = v_cell.CellCopy(v_cell, pdList, en.印刷セル_コピー方向.下, 1)
                With v_cell
                    If InStr(指示期間_点滴, "2") > 0 Then .WithCircle = 20
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                End With
            End If

            cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
            With cl
                .FontName = "ＭＳ ゴシック"
                ' With no "2" in the flag, a blank date template is printed. Otherwise each null
                ' date falls back to the blank era placeholder, so a missing end date still yields
                ' a complete bracketed range.
                If InStr(指示期間_看護, "2") <= 0 Then
                    .Text1 = "（平成　年　月　日 ～ 平成　年　月　日）"
                Else
                    s指示書期間_開始 = "平成　年　月　日"
                    s指示書期間_終了 = "平成　年　月　日"
                    If isNullDate(指示書期間_開始) = False Then s指示書期間_開始 = fc.d日付関係.和暦YMD(指示書期間_開始, False)
                    If isNullDate(指示書期間_終了) = False Then s指示書期間_終了 = fc.d日付関係.和暦YMD(指示書期間_終了, False)
                    .Text1 = "（" & s指示書期間_開始 & " ～ " & s指示書期間_終了 & "）"
                End If
                ' The psychiatric kind assigns no drip-period text to this cell.
                If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = _m指示書区分 Then
                Else
                    If InStr(指示期間_点滴, "2") <= 0 Then
                        .Text2 = "（平成　年　月　日 ～ 平成　年　月　日）"
                    Else
                        s点滴期間_開始 = "平成　年　月　日"
                        s点滴期間_終了 = "平成　年　月　日"
                        If isNullDate(点滴期間_開始) = False Then s点滴期間_開始 = fc.d日付関係.和暦YMD(点滴期間_開始, False)
                        If isNullDate(点滴期間_終了) = False Then s点滴期間_終了 = fc.d日付関係.和暦YMD(点滴期間_終了, False)
                        .Text2 = "（" & s点滴期間_開始 & " ～ " & s点滴期間_終了 & "）"
                    End If
                End If
                .height = 70
                .width = 500
            End With

            ' The box below the period text shows 保険区分 for the normal kind and the wrapped
            ' facility name for the psychiatric kind. For the special kind the cell is copied but
            ' given no content here.
            cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
            If My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = _m指示書区分 Then
                With cl
                    .BackColor = Color.White
                    .left = 1600
                    .width = 150
                    .top = .top + 10
                    .height = 70
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = 保険区分
                End With
            ElseIf My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = _m指示書区分 Then
                ' The facility name is wrapped with MakeSentence using 9 and vbCrLf. Because
                ' s施設名(1) is read in both branches, the result must have at least two elements.
                s施設名 = MakeSentence(精神_施設名, 9, vbCrLf, False)
                ' Two text lines are used only when a third element exists. Otherwise only element
                ' 1 is printed and any further wrapped text is dropped.
                If 2 < s施設名.Length Then
                    With cl
                        .Fontsize = 8
                        .BackColor = Color.White
                        .left = 1600
                        .width = 150
                        .top = .top + 10
                        .height = 70
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = s施設名(1)
                        .Text2 = s施設名(2)
                    End With
                Else
                    With cl
                        .Fontsize = 8
                        .BackColor = Color.White
                        .left = 1600
                        .width = 150
                        .top = .top + 10
                        .height = 70
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = s施設名(1)
                    End With
                End If
            End If
        End If

    End Sub



    ''' <summary>
    ''' Draws one row with a gray heading frame, 250 wide at the left, and a white value frame that
    ''' fills the rest of printWidth. RefTop is advanced by the heading frame's height.
    ''' </summary>
    Private Sub PrintShizisyoBody1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                            ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        ' Each printed line is given 35 units of height. This value is shared by the heading lines
        ' and the value lines.
        Dim GyoHeight As Integer = 35
        Dim i As Integer
        Dim cell1 As c印刷_Cell
        Dim cell2 As c印刷_Cell
        Dim sBody() As String       ' 本文

        sBody = StrList.Item(0).見出し
        ' Padding to two elements guarantees that index 1 exists when the array has zero or one
        ' elements; the added slot is left empty.
        If sBody.Length <= 1 Then ReDim Preserve sBody(0 To 1)
        ' If the first heading line contains a carriage return, the line height drops to 10 for
        ' every line in the row, including the value lines.
        If InStr(sBody(1), vbCr) > 0 Then GyoHeight = 10
        '--------------------------------------------------
        '《１》 見出し
        '-------------------------------------------------
        cell1 = New c印刷_Cell
        pdList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
            '
            .Text1 = ""
            .NoFrame = False : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' The frame height is the number of printed lines times the line height plus a 10-unit
            ' margin. For example, 3 elements give 2 lines, so 2 × 35 + 10 = 80.
            .height = (sBody.Length - 1) * GyoHeight + 10
            .width = 250
            .BackColor = mPrintBackColor_Gray
        End With
        ' RefTop moves to the bottom of the heading frame, which is where the next row starts.
        RefTop = cell1.top + cell1.height
        '----------------------
        cell2 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = sBody(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The text is inset 10 down and 1 right and given a transparent background, so the
            ' gray frame stays visible behind it.
            .top = .top + 10 : .left = .left + 1
            .height = GyoHeight : .BackColor = Color.Transparent
        End With

        ' Each later line is copied downward from the previous text cell, so it keeps that cell's
        ' height and style.
        For i = 2 To sBody.Length - 1
            cell2 = cell2.CellCopy(cell2, pdList, en.印刷セル_コピー方向.下, 1)
            cell2.Text1 = sBody(i)
        Next
        '----------------------------
        '　値
        '
        sBody = StrList.Item(0).本文
        If sBody.Length <= 1 Then ReDim Preserve sBody(0 To 1)
        ' The value frame is copied to the right of the heading frame. Its width is then stretched
        ' so that its right edge meets printWidth.
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .NoFrame = False : .width = printWidth - .left
            .BackColor = System.Drawing.Color.White
        End With
        '----------------------
        cell2 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell2
            .Fontsize = 9
            .FontBold = False
            '
            .NoFrame = True
            .Text1 = sBody(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Value text is inset only 5 down, compared with 10 for the heading text.
            .top = .top + 5
            .height = GyoHeight : .BackColor = Color.White
        End With
        '----------------------------
        For i = 2 To sBody.Length - 1
            cell2 = cell2.CellCopy(cell2, pdList, en.印刷セル_コピー方向.下, 1)
            cell2.Text1 = sBody(i)
        Next

    End Sub

    ''' <summary>
    ''' Same layout as PrintShizisyoBody1, but the heading frame starts 40 in and is 210 wide. Its
    ''' right edge still lands at 250, so the value column lines up with the Body1 rows.
    ''' </summary>
    Private Sub PrintShizisyoBody2(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                            ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim GyoHeight As Integer = 35
        Dim i As Integer
        Dim cell1 As c印刷_Cell
        Dim cell2 As c印刷_Cell
        Dim sBody() As String       ' 本文

        Dim celLeft As Integer
        '---------------------
        sBody = StrList(0).見出し
        If sBody.Length <= 1 Then ReDim Preserve sBody(0 To 1)
        ' As in Body1, a carriage return in the first heading line shrinks every line of the row
        ' to 10.
        If InStr(sBody(1), vbCr) > 0 Then GyoHeight = 10
        celLeft = 40

        cell1 = New c印刷_Cell
        pdList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
            .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = celLeft
            .height = (sBody.Length - 1) * GyoHeight + 10
            .width = 210
            .BackColor = mPrintBackColor_Gray

        End With
        RefTop = cell1.top + cell1.height
        '--------
        cell2 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell2
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = sBody(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1
            .height = GyoHeight : .BackColor = Color.Transparent

        End With

        For i = 2 To sBody.Length - 1
            cell2 = cell2.CellCopy(cell2, pdList, en.印刷セル_コピー方向.下, 1)
            cell2.Text1 = sBody(i)
        Next

        sBody = StrList(0).本文
        If sBody.Length <= 1 Then ReDim Preserve sBody(0 To 1)
        cell1 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With cell1
            .NoFrame = False
            ' The width is computed after the rightward copy, so .left here is the value frame's
            ' own left edge.
            .width = printWidth - .left
            .BackColor = System.Drawing.Color.White
        End With
        '----------------------
        cell2 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = sBody(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .height = GyoHeight : .BackColor = Color.White
        End With
        '----------------------------
        For i = 2 To sBody.Length - 1
            cell2 = cell2.CellCopy(cell2, pdList, en.印刷セル_コピー方向.下, 1)
            cell2.Text1 = sBody(i)
        Next

    End Sub

    ''' <summary>
    ''' Stacks a full-width gray heading band above a full-width white value band. Either band is
    ''' skipped when its array is Nothing, and RefTop advances past each band that is drawn.
    ''' </summary>
    Private Sub PrintShizisyoBody3(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                    ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer _
                     , Optional ByVal i2GyomeLeft As Integer = 0)

        Dim GyoHeight As Integer = 35
        Dim i As Integer
        Dim cell1 As c印刷_Cell
        Dim cell2 As c印刷_Cell
        Dim sBody() As String       ' 本文

        '----------------------
        sBody = StrList.Item(0).見出し
        If sBody IsNot Nothing Then
            If sBody.Length <= 1 Then ReDim Preserve sBody(0 To 1)
            ' The line height is only reduced when a heading is present. The value band then
            ' reuses whatever height was set here.
            If InStr(sBody(1), vbCr) > 0 Then GyoHeight = 10
            cell1 = New c印刷_Cell
            pdList.Add(cell1)
            With cell1
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "" : .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = RefTop
                .left = 0
                .height = (sBody.Length - 1) * GyoHeight + 10
                .width = printWidth
                .BackColor = mPrintBackColor_Gray
            End With
            RefTop = cell1.top + cell1.height
            '----------------------
            cell2 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = sBody(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 10 : .left = .left + 1
                .height = GyoHeight
            End With
            For i = 2 To sBody.Length - 1
                cell2 = cell2.CellCopy(cell2, pdList, en.印刷セル_コピー方向.下, 1)
                cell2.Text1 = sBody(i)
            Next

        End If

        sBody = StrList.Item(0).本文
        If sBody IsNot Nothing Then
            If sBody.Length <= 1 Then ReDim Preserve sBody(0 To 1)
            ' The value frame is a fresh cell rather than a copy, so it sets only its position,
            ' size, frame and colour.
            cell1 = New c印刷_Cell
            pdList.Add(cell1)
            With cell1
                .top = RefTop
                ' The band height uses the same formula as the heading. For example, 4 elements at
                ' height 35 give 3 × 35 + 10 = 115.
                .height = (sBody.Length - 1) * GyoHeight + 10
                .width = printWidth
                .NoFrame = False : .BackColor = System.Drawing.Color.White
            End With
            RefTop = cell1.top + cell1.height
            cell2 = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With cell2
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                ' An empty first value line is replaced by a single space, which gives the first
                ' text cell non-empty text.
                If "" = sBody(1) Then
                    .Text1 = " "
                Else
                    .Text1 = sBody(1)
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 5
                .height = GyoHeight
            End With
            '----------------------------
            For i = 2 To sBody.Length - 1
                cell2 = cell2.CellCopy(cell2, pdList, en.印刷セル_コピー方向.下, 1)
                cell2.left = i2GyomeLeft
                cell2.Text1 = sBody(i)
            Next
        End If

    End Sub

End Class
