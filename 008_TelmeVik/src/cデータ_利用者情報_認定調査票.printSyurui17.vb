' Holds the survey answers for items 5-3 to 5-6, the item 6 medical treatments and the two item 7
' independence ratings, and lays them out as print cells. printSyurui17 starts from an invisible
' anchor cell and has subPrint項目内容 draw each single-choice item below the previous one. It then
' builds the item 6 checklist inside a 350-high frame and the item 7 rating rows below that frame.
' Each cell is placed by CellCopy relative to an earlier cell and added to one list, which goes to
' m印刷処理.PrintDataListOfList. A chosen answer gets an extra narrow cell at the same position with
' WithCircle set.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    ''' <summary>
    ''' Each of these holds the chosen option number as text. subPrint項目内容 circles option n only
    ''' when the value equals CStr(n), so "3" circles the third option and any other value circles
    ''' nothing.
    ''' </summary>
    Public K5_3_日常の意思決定 As String
    Public K5_4_集団への不適応 As String
    Public K5_5_買い物 As String
    Public K5_6_簡単な調理 As String


    ''' <summary>
    ''' A True flag circles that treatment's number on the item 6 checklist.
    ''' </summary>
    Public K6_1_点滴の管理 As Boolean
    Public K6_2_中心静脈栄養 As Boolean
    Public K6_3_透析 As Boolean
    Public K6_4_ストーマの処置 As Boolean
    Public K6_5_酸素療法 As Boolean
    Public K6_6_レスピレーター As Boolean
    Public K6_7_気管切開の処置 As Boolean
    Public K6_8_疼痛の介護 As Boolean
    Public K6_9_経管栄養 As Boolean
    Public K6_10_モニター測定 As Boolean
    Public K6_11_じょくそうの処置 As Boolean
    Public K6_12_カテーテル As Boolean

    ''' <summary>
    ''' Read with Val, so "1" circles 自立 and "4" circles the fourth choice (Ａ１ or Ⅱｂ). Non-numeric
    ''' text gives 0 and circles nothing.
    ''' </summary>
    Public K7_1_障害高齢者の日常生活自立度 As String
    Public K7_2_認知症高齢者の日常生活自立度 As String


#Region " 印刷処理 5-3～6 "


    ''' <summary>
    ''' pd2 is the moving anchor: each placement copies it and replaces it, so the order of the
    ''' blocks below is the order they run down the page.
    ''' </summary>
    Private Sub printSyurui17(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        Dim pdList As New List(Of c印刷_Cell)
        Dim pd2 As New c印刷_Cell()
        pdList.Add(pd2)

        With pd2
            .NoFrame = True
            .top = 30
            .height = 10
        End With

        Dim aNaiyo5_3 As String()
        ' A one-element array passed only to fill the aStrData parameter; it is read only in
        ' multi-select mode, which none of these calls use.
        ReDim Preserve aNaiyo5_3(0)
        Dim StrMidashi As String
        StrMidashi = "5-3　日常の意思決定" & StrMidashi共通
        Dim aNaiyo5_3_2() As String = {"できる(特別な場合でもできる)", "特別な場合を除いてできる", "日常的に困難", "できない"}
        ' pd2 is passed ByRef, so after each call it points at that item's answer frame and the
        ' next item starts below it.
        subPrint項目内容(pdList, pd2, printWidth, StrMidashi, K5_3_日常の意思決定, aNaiyo5_3, aNaiyo5_3_2)

        StrMidashi = "5-4　集団への不適応" & StrMidashi共通
        Dim aNaiyo5_4_2() As String = {"ない", "ときどきある", "ある"}
        subPrint項目内容(pdList, pd2, printWidth, StrMidashi, K5_4_集団への不適応, aNaiyo5_3, aNaiyo5_4_2)

        StrMidashi = "5-5　買い物" & StrMidashi共通
        Dim aNaiyo5_5_2() As String = {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(pdList, pd2, printWidth, StrMidashi, K5_5_買い物, aNaiyo5_3, aNaiyo5_5_2)

        StrMidashi = "5-6　簡単な調理" & StrMidashi共通
        Dim aNaiyo5_6_2() As String = {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(pdList, pd2, printWidth, StrMidashi, K5_6_簡単な調理, aNaiyo5_3, aNaiyo5_6_2)

        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .top += 80
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Fontsize = 10
            .Text1 = "6　過去14日間に受けた医療について、あてはまる番号すべてに○印をつけてください。"
            .height = 50
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .Text1 = "　　(複数回答可)"
        End With

        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .NoFrame = False
            .height = 350
        End With
        ' The 350-high frame is kept so item 7 is placed below the frame itself rather than below
        ' the last checklist row.
        Dim pd3 As c印刷_Cell = pd2

        Dim aNaiyo6_ As String(,)
        aNaiyo6_ = {{"処置内容", "1.点滴の管理", "2.中心静脈栄養", "3.透析", "4.ストーマ（人工肛門）の処置"},
            {"", "5.酸素療法", "6.レスピレーター（人工呼吸器）", "7.気管切開の処置", ""},
            {"", "8.疼痛の看護", "9.経管栄養", "", ""},
            {"特別な対応", "10.モニター測定（血圧、心拍、酸素飽和度等）", "11.じょくそうの処置", "", ""},
            {"", "12.カテーテル（コンドームカテーテル、留置カテーテル、ウロストーマ等）", "", "", ""}}

        ' Index 0 is a False placeholder: blank table cells parse to 0 and map here, so they never
        ' get a circle. Indices 1 to 12 match the printed numbers.
        Dim aDtールーチン() As Boolean = New Boolean() {False, K6_1_点滴の管理, K6_2_中心静脈栄養, K6_3_透析, K6_4_ストーマの処置,
                K6_5_酸素療法, K6_6_レスピレーター, K6_7_気管切開の処置, K6_8_疼痛の介護, K6_9_経管栄養,
                K6_10_モニター測定, K6_11_じょくそうの処置, K6_12_カテーテル}
        ' Five table rows: the first is placed inside the frame, 20 down and 50 in, and the rest
        ' stack below it. Column 0 is the group label, blank on continuation rows.
        For i1 As Integer = 0 To 4
            If i1 = 0 Then
                pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pd2
                    .top += 20
                    .left += 50
                End With
            Else
                pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            End If
            With pd2
                .WithUnderLine = 1
                .NoFrame = True
                .height = 60
                .width = 350
                .Text1 = aNaiyo6_(i1, 0)
            End With
            Dim pd4 As New c印刷_Cell()
            For i2 As Integer = 1 To 4
                ' Val reads the label's leading number, e.g. "10.モニター測定..." gives 10 and "" gives
                ' 0. That number picks both the width and the flag.
                Dim i0 As Double = Val(Mid(aNaiyo6_(i1, i2), 1))
                If i2 = 1 Then
                    pd4 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
                Else
                    pd4 = pd4.CellCopy(pd4, pdList, en.印刷セル_コピー方向.右, 1)
                End If
                With pd4
                    .Text1 = aNaiyo6_(i1, i2)
                    ' Numbers not listed here (4, 7, 9, 11, 12 and 0) keep the width inherited
                    ' from the copied cell.
                    Select Case i0
                        Case 1, 5, 8, 3
                            .width = 250
                        Case 2
                            .width = 300
                        Case 6
                            .width = 550
                        Case 10
                            .width = 800
                    End Select
                End With
                ' The circle is a 30-wide cell over the start of the label, where its number is
                ' printed.
                If aDtールーチン(CInt(i0)) Then
                    With pd4.CellCopy(pd4, pdList, en.印刷セル_コピー方向.同位置, 1)
                        .width = 30
                        .WithCircle = 25
                    End With
                End If
            Next
        Next

        Dim aNaiyo7 As String(,)
        aNaiyo7 = {{"障害高齢者の日常生活自立度（寝たきり度）", "自立", "Ｊ１", "Ｊ２", "Ａ１", "Ａ２", "Ｂ１", "Ｂ２", "Ｃ１", "Ｃ２"},
                {"認知症高齢者の日常生活自立度", "自立", "Ⅰ", "Ⅱａ", "Ⅱｂ", "Ⅲａ", "Ⅲｂ", "Ⅳ", "Ｍ", ""}}

        ' Positioned from pd3, the frame, then 70 further down.
        pd2 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .NoFrame = True
            .top += 70
            .height = 70
            .Text1 = "7　日常生活自立度について、各々該当するものに一つだけ○をつけてください。"
        End With

        ' Row 0 is the disability rating and row 1 the dementia rating; column 0 is the row title
        ' and 1 to 9 are the choices.
        For i1 As Integer = 0 To UBound(aNaiyo7)
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .height = 80
                .NoFrame = False
                .width = 650
                .Text1 = aNaiyo7(i1, 0)
            End With
            Dim pd4 As c印刷_Cell
            pd4 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
            With pd4
                ' Stretches from its own left edge to printWidth; the choices are placed inside
                ' this cell.
                .width = printWidth - .left
            End With
            ' The first choice sits 60 inside that cell. Each later one is copied to the right of
            ' the previous cell, which after choices 1 to 6 is a separator.
            For i2 As Integer = 1 To 9
                If i2 = 1 Then
                    pd4 = pd4.CellCopy(pd4, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd4
                        .left += 60
                    End With
                Else
                    pd4 = pd4.CellCopy(pd4, pdList, en.印刷セル_コピー方向.右, 1)
                End If
                With pd4
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 80
                    .Text1 = aNaiyo7(i1, i2)
                    Select Case i1
                        Case 0
                            ' A choice is circled when the stored value equals its position, e.g.
                            ' "6" circles Ｂ１ in row 0 and Ⅲｂ in row 1.
                            If Val(K7_1_障害高齢者の日常生活自立度) = i2 Then
                                .WithCircle = 40
                            End If
                        Case 1
                            If Val(K7_2_認知症高齢者の日常生活自立度) = i2 Then
                                .WithCircle = 40
                            End If
                    End Select
                End With
                ' The 40-wide "・" separators follow choices 1 to 6 only, so choices 7 to 9 sit
                ' directly side by side.
                If i2 < 7 Then
                    pd4 = pd4.CellCopy(pd4, pdList, en.印刷セル_コピー方向.右, 1)
                    With pd4
                        .width = 40
                        .Text1 = "・"
                    End With
                End If
            Next
        Next

        m印刷処理.PrintDataListOfList.Add(pdList)
    End Sub


#Region " 印刷サブ20以降 "

    ''' <summary>
    ''' Draws one survey item: a left-aligned heading below pOrgCell, a bold-framed answer box, then
    ''' numbered options inside it with the chosen one circled. Options run left to right, or
    ''' downward when Is縦書き is set; that mode also makes the box 60 high per option.
    ''' </summary>
    Private Sub subPrint項目内容(ByRef pdList As List(Of c印刷_Cell), ByRef pOrgCell As c印刷_Cell, ByVal printWidth As Integer, ByVal StrMidashi As String, ByVal StrData As String, _
                              ByVal aStrData As String(), ByVal aStrNaiyo As String(), Optional ByVal Is縦書き As Boolean = False, Optional ByVal Is複数選択 As Boolean = False)

        Dim sNaiyoRetu As Integer
        Dim aLine() As String
        Dim pd As New c印刷_Cell


        ' The wrapped heading's first line is read from index 1, and any further lines from index
        ' 2 upward.
        aLine = m印刷処理.MakeSentence(StrMidashi, 55, vbCrLf, False)

        '中見出し
        pd = pd.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .NoFrame = True
            .top += 80
            .left = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Fontsize = 10
            .Text1 = aLine(1)
            ' When entries exist beyond index 2, each heading line is 35 high and the later lines
            ' stack below. Otherwise only aLine(1) is printed, in one 70-high cell.
            If UBound(aLine) > 2 Then
                .height = 35
            Else
                .height = 70
            End If
            .width = printWidth
        End With
        If UBound(aLine) > 2 Then
            For i As Integer = 2 To UBound(aLine)
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                With pd
                    .Text1 = aLine(i)
                End With
            Next
        End If
        '枠作成
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .FrameBold = 5
            .NoFrame = False
            If Is縦書き Then
                ' For example, 4 vertical options give a 240-high box.
                .height = 60 * aStrNaiyo.Length
            Else
                .height = 60
            End If
        End With
        ' Hands the frame back through ByRef, so the caller's next item is positioned below this
        ' box.
        pOrgCell = pd

        '内容
        Dim 間隔 As Integer
        ' The first option sits at the box's position, 40 in; later options go right of, or below,
        ' the previous option cell.
        For sNaiyoRetu = 0 To UBound(aStrNaiyo)
            If sNaiyoRetu = 0 Then
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pd
                    .left += 40
                End With
            ElseIf Is縦書き Then
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            Else
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            End If
            With pd
                .NoFrame = True
                .Fontsize = 9
                .Text1 = CStr(sNaiyoRetu + 1) & "." & aStrNaiyo(sNaiyoRetu)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If Is縦書き = False Then
                    間隔 = 0
                    Select Case aStrNaiyo.Length
                        Case 5, 6
                            間隔 = 40
                    End Select
                    ' Options share printWidth minus the 40 indent equally, less a further 40 when
                    ' there are 5 or 6. With a printWidth of 1640, 4 options get 400 each and 5
                    ' get 280.
                    .width = CInt((printWidth - 40) / aStrNaiyo.Length) - 間隔
                    ' The long first option of 5-3 gets 70 extra width.
                    If InStr(aStrNaiyo(sNaiyoRetu), "特別な場合でもできる") > 0 Then
                        .width += 70
                    End If
                End If
                .height = 60
            End With

            ' A 30-wide overlay at the option's left edge carries the circle around its number.
            With pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                .width = 30
                If Is複数選択 Then
                    ' Each option is checked against its own slot, so aStrData needs at least as
                    ' many elements as aStrNaiyo, and slot i must hold CStr(i+1) for that option
                    ' to be circled.
                    If aStrData(sNaiyoRetu) = CStr(sNaiyoRetu + 1) Then
                        .WithCircle = 20
                    End If
                Else
                    If StrData = CStr(sNaiyoRetu + 1) Then
                        .WithCircle = 20
                    End If
                End If
            End With
        Next

    End Sub

#End Region
#End Region

End Class
