' Lays out the printed cells for the lower blocks of a home-nursing instruction form: the issuing
' doctor's signature block with the office name, the condition/insight section, and the medication
' dosage section. The m_-prefixed methods split their rows into pages with the m印刷処理 helpers and
' then call the per-row drawing method for each row. They share the instance counter
' Int1ページ目書き込み行, and they update RefTop, Page数 and printDataList by reference. On each page break
' they reset RefTop to 200 and the counter to 0, and push the finished printDataList into both
' m印刷処理.PrintDataListOfList and ThisBlockPdList before starting a new list. Int書き込み可能行数 turns the
' counter into the rows still free on the current page, and every m_ method reads it before
' splitting.
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本

    ''' <summary>
    ''' Builds the closing block as a chain of cells starting below RefTop + 50. Each new cell comes
    ''' from CellCopy relative to the previous one, and only the properties set here are overridden.
    ''' RefTop itself is not advanced. When PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない is set, each
    ''' doctor-related cell keeps its label but its value is blanked.
    ''' </summary>
    Private Sub PrintShizisyo指示欄(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護)
        Dim 主治医_病院名1 As String = Me.主治医_病院名1 ''指示した医師の所属する医療機関名
        Dim 主治医_病院名2 As String = Me.主治医_病院名2
        Dim 主治医_医師名 As String = Me.主治医_医師名
        Dim 主治医住所_郵便番号 As String = "〒" & Me.主治医住所_郵便番号
        Dim 主治医住所_都道府県 As String = Me.主治医住所_都道府県
        Dim 主治医住所_市区町村 As String = Me.主治医住所_市区町村
        Dim 主治医住所_その他 As String = Me.主治医住所_その他
        Dim 主治医_TEL As String = Me.主治医_TEL
        Dim 主治医_FAX As String = Me.主治医_FAX
        ' The first cell is added to pdList before it is configured, so the later CellCopy calls
        ' can place cells relative to it.
        Dim p As New c印刷_Cell ''まず一つセルを作って置き正規のものを追加していく。
        pdList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            ' Psychiatric instruction forms get the wording that names designated home nursing;
            ' all other form types get the short sentence.
            If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = Me._m指示書区分 Then
                .Text1 = "上記のとおり、指定訪問看護の実施を指示いたします。"
            Else
                .Text1 = "上記のとおり、指示いたします。"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 0
            .top = RefTop + 50
            .height = 50
            .width = 1790
        End With

        ' This is the date line with blank year, month and day, centred in a 600-wide cell at x
        ' 1200.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .Text1 = "平成　　年　　月　　日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 1200
            .height = 50
            .width = 600
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "医療機関名 "
            .top = .top
            .left = 660
            .height = 45
            .width = 195 * 1
        End With

        ' The institution name fills from the label's right edge to printWidth.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 主治医_病院名1
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = ""
            End If
            ' Names longer than four characters drop to 8 pt so they are more likely to fit the
            ' 45-high cell.
            If Len(主治医_病院名1) > 4 Then
                .FontSet(8, "ＭＳ ゴシック", False)
            End If
            .top = .top
            .height = 45
            .width = printWidth - .left
        End With

        Dim VbStr As String
        VbStr = "住　　　所 "
        ' The label is part of VbStr, so it counts toward the first line's width.
        ' ConvertSecretString receives the personal-data suppression option together with the
        ' joined postal code and address.
        VbStr = VbStr & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医住所_郵便番号 & " " & 主治医住所_都道府県 & 主治医住所_市区町村 & 主治医住所_その他, 0)
        Dim PrintAryList As New List(Of String)
        ' The first line takes 62 half-width units. For example, the label uses 9 units (four
        ' full-width characters plus one space), which leaves 53 units for the address.
        PrintAryList.Add(fc.s文字関係.Mid_半角文字数指定(VbStr, 31 * 2, False)) '半角計算
        VbStr = VbStr.Replace(PrintAryList(0), Nothing)
        Dim i As Integer = 1
        ' Each continuation line takes 40 half-width units. The taken text is removed from VbStr
        ' until nothing is left.
        Do While VbStr.Length > 0
            PrintAryList.Add(fc.s文字関係.Mid_半角文字数指定(VbStr, 20 * 2, False)) '半角計算
            VbStr = VbStr.Replace(PrintAryList(i), Nothing)
            i = i + 1
        Loop

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .left = 660
            .Text1 = PrintAryList(0)
            .FontSet(10, "ＭＳ ゴシック", False)
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = "住　　　所 "
            End If
        End With

        Dim ix As Integer
        For ix = 1 To PrintAryList.Count - 1
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                ' The leading spaces line continuation lines up under the value rather than under
                ' the label.
                .Text1 = "　　　　　　 　　　　 " + PrintAryList(ix)
                If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                    .Text1 = ""
                End If
            End With
        Next

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .Text1 = "電　　　話 " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_TEL, 0)
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = "電　　　話 "
            End If
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .Text1 = "（ＦＡＸ） " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_FAX, 0)
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = "（ＦＡＸ）"
            End If
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            ' The name is padded with spaces and cut to exactly 30 characters, so the seal cell
            ' copied to the right starts at the same offset for any name length.
            .Text1 = "医師　氏名 　　　　　　　　 " & Mid(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_医師名, 0) & Space(30), 1, 30)
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = "医師　氏名 "
            End If
        End With

        ' p3 is an extra overlay cell and is not assigned back to p, so the chain continues from
        ' the doctor-name cell.
        Dim p3 As c印刷_Cell = p.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p3
            .left += 200 ''実印を打つべき場所に持ってくるため
            .top += 4
            .FontSet(7, "ＭＳ ゴシック", False)
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = 主治医_病院名2
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = ""
            End If
        End With
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .Text1 = "　印"
            If PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない Then
                .Text1 = "　印"
            End If
        End With
        ' The office label returns to x 0 with an extra 50-unit gap below the seal line.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .Text1 = "事業所名"
            .top += 50
            .left = 0
            .height = 40
            .width = 900
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .NoFrame = True
            .Fontsize = 12
            .left = 1350 - 0
            .width = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top += 20

            Dim VbStrAry() As String
            ' The office name is wrapped at 25 characters.
            VbStrAry = fc.s文字関係.MakeSentence(mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_13).GetKobetuMeisyo(13), 25, vbCrLf, False, False)
            ' The array is resized to indices 0 to 2, so index 2 always exists. Only indices 1 and
            ' 2 are printed, and any further wrapped lines are dropped.
            ReDim Preserve VbStrAry(2)
            ' In VB, an unset element left by ReDim compares equal to "". A single-line name
            ' therefore stays right-aligned, while a two-line name moves to x 200, left-aligned,
            ' with one line each in Text1 and Text2.
            If "" = VbStrAry(2) Then
                .Text1 = VbStrAry(1)
            Else
                .left = 200
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = VbStrAry(1)
                .Text2 = VbStrAry(2)
            End If
        End With

        ' The honorific cell sits at x 1350, to the right of the office name.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .Fontsize = 10
            .left = 1350 - 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 殿"
        End With
    End Sub

    ''' <summary>
    ''' Page 0 allows 60 rows, and later pages allow Int2ページ目以降行数. For example, 45 rows used on page
    ''' 0 gives 15, and 70 rows used gives 0 rather than −10.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer
        If Page数 = 0 Then
            Return Math.Max(0, 60 - Int1ページ目書き込み行)
        Else
            Return Math.Max(0, Me.Int2ページ目以降行数 - Int1ページ目書き込み行)
        End If
    End Function

    Private Sub m_PrintShizisyoBody1(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer _
                             , ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)) _
                             , ByRef RefTop As Integer, ByRef Page数 As Integer, Optional ByVal isEnd As Boolean = False)
        ' The value is True only when the current page has no free rows left.
        Dim IsPrintable As Boolean = (0 >= Int書き込み可能行数(Page数))
        Dim iPage As Integer
        Dim GyoList As New List(Of List(Of List(Of m印刷処理.c複数行)))
        ' The result is a list of pages, each a list of rows. The first page is sized to the rows
        ' left on the current page, and later pages use the full page height.
        GyoList = m印刷処理.ChangePageList_訪問看護計画書専用(iGyoList, Int書き込み可能行数(Page数), Int2ページ目以降行数, isEnd)
        iPage = 0
        For Each gg As List(Of List(Of m印刷処理.c複数行)) In GyoList
            iPage += 1
            ' When no rows were free, the first page group is skipped once. The next group then
            ' has iPage 2 and so starts with a page break.
            If IsPrintable Then
                IsPrintable = Not IsPrintable
                Continue For
            End If
            ' Every page after the first finishes the current cell list and starts a new one at
            ' top 200.
            If iPage <> 1 Then
                '改ページ処理
                RefTop = 200 + 0
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            Dim RowIndex As Integer = 0
            For Each tGyoList As List(Of m印刷処理.c複数行) In gg '行ごとのリスト
                RowIndex += 1
                ' Empty rows are skipped, which keeps tGyoList(0) below from failing.
                If tGyoList.Count = 0 Then
                    Continue For
                End If
                ' Only the first item's 行数 counts toward the page-row counter.
                Int1ページ目書き込み行 += tGyoList(0).行数
                Me.PrintShizisyoBody1(iPage, printDataList, RefTop, tGyoList, RowIndex, printWidth)
            Next
        Next
    End Sub

    Private Sub m_Print指示書_現在の状況_病状や病識など(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer _
                                                  , ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)) _
                                                  , ByRef RefTop As Integer, ByRef Page数 As Integer, Optional ByVal isEnd As Boolean = False)
        Dim Int書き込み可能行数_当該Page As Integer = Int書き込み可能行数(Page数)
        Dim GyoList As New List(Of List(Of List(Of m印刷処理.c複数行)))
        GyoList = m印刷処理.ChangePageList_訪問看護計画書専用(iGyoList, Int書き込み可能行数_当該Page, Int2ページ目以降行数, isEnd)

        Dim bIsbelieveEmptyBlockExist As Boolean = False
        ' When there are at least two pages and the first holds only one row whose height is 0
        ' rows, that page is dropped.
        If 2 <= GyoList.Count Then
            If 1 = GyoList(0).Count Then
                If 0 = GyoList(0)(0)(0).行数 Then '空行のみの場合を示す。
                    bIsbelieveEmptyBlockExist = True
                    GyoList.RemoveAt(0)
                End If
            End If
        End If

        Dim iPage As Integer = 0
        For Each gg As List(Of List(Of m印刷処理.c複数行)) In GyoList
            iPage += 1
            ' After that drop, a page break is forced even before the first remaining page, so the
            ' content starts on a new page.
            If bIsbelieveEmptyBlockExist OrElse iPage <> 1 Then
                '改ページ処理
                RefTop = 200 + 0
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            Dim RowIndex As Integer = 0
            For Each tGyoList As List(Of m印刷処理.c複数行) In gg '行ごとのリスト
                RowIndex += 1
                ' Unlike m_PrintShizisyoBody1, this loop does not skip empty rows, so each row
                ' must contain at least one item.
                Int1ページ目書き込み行 += tGyoList(0).行数
                Me.Print指示書_現在の状況_病状や病識など(iPage, printDataList, RefTop, tGyoList, RowIndex, printWidth)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws one row: a gray heading frame at x m印刷_現在の状況ブロック_見出し横幅 and a white body frame to its
    ''' right reaching printWidth. Both frames share the height derived from the heading lines. Text
    ''' cells without frames are laid over each frame.
    ''' </summary>
    Private Sub Print指示書_現在の状況_病状や病識など(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        'GyoKaisu=行の何行目
        Dim CellHeight As Integer = 35
        Dim CellHeightM As Integer = m印刷_現在の状況ブロック_見出し横幅
        Dim i As Integer
        Dim Top As Integer = RefTop

        Dim tTitles() As String = StrList(0).見出し
        ' Text lines are read from index 1 upward, so the array is grown to make sure index 1
        ' exists.
        If tTitles.Length <= 1 Then
            ReDim Preserve tTitles(1)
        End If

        ' A carriage return in the first heading line shrinks the line height from 35 to 10.
        If InStr(tTitles(1), vbCr) > 0 Then
            CellHeight = 10
        End If

        Dim p As New c印刷_Cell
        pdList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = CellHeightM - 0
            ' For example, four array entries give three lines, so the height is 3 × 35 + 10 =
            ' 115.
            .height = (tTitles.Length - 1) * CellHeight + 10
            .width = 630 - .left - 20 - 10
            .BackColor = mPrintBackColor_Gray
        End With
        ' RefTop moves to the bottom of the heading frame, which is also the bottom of the body
        ' frame.
        RefTop = p.top + p.height

        Dim w2 As c印刷_Cell = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)
        With w2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = tTitles(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 10
            .left += 1
            .height = CellHeight
            .BackColor = Color.Transparent
        End With
        For i = 2 To tTitles.Length - 1
            w2 = w2.CellCopy(w2, pdList, en.印刷セル_コピー方向.下, 1)
            w2.Text1 = tTitles(i)
        Next

        Dim tMains() As String = StrList(0).本文
        If tMains.Length <= 1 Then
            ReDim Preserve tMains(1)
        End If
        '本文
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .NoFrame = False
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        w2 = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)
        With w2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = tMains(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = CellHeight
            .BackColor = Color.White
        End With
        For i = 2 To tMains.Length - 1
            w2 = w2.CellCopy(w2, pdList, en.印刷セル_コピー方向.下, 1)
            w2.Text1 = tMains(i)
        Next

    End Sub

    ''' <summary>
    ''' Each element returned by f_Make看護計画書_薬剤などXXリスト_改ページ対応 becomes its own page. Each row on it
    ''' is drawn by Print指示書_現在の状況_薬剤の用量や用法など with five columns per record, and O薬剤ブロック then adds
    ''' the side label.
    ''' </summary>
    Private Sub m_Print指示書_現在の状況_薬剤の用量や用法(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer _
                           , ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)) _
                           , ByRef RefTop As Integer, ByRef Page数 As Integer, ByVal iGoukeiGyosu As Integer, Optional ByRef ioBottom As Integer = 0, Optional ByVal isEnd As Boolean = False)

        Dim 項目数 As Integer = 5

        Dim iPage As Integer
        Dim Int書き込み可能行数_当該Page As Integer = Int書き込み可能行数(Page数)
        Dim Int書き込み可能行数_次Page As Integer = Math.Max(0, Me.Int2ページ目以降行数)
        Dim GyoList As List(Of List(Of m印刷処理.c複数行)) = m印刷処理.f_Make看護計画書_薬剤などXXリスト_改ページ対応(iGyoList, Page数, Int書き込み可能行数_当該Page, Int書き込み可能行数_次Page, 項目数)

        iPage = 0
        ' The five column titles come from index 1 of the 見出し arrays of the first five items in
        ' the first input row, so that row needs at least five items.
        Dim TytleStrs() As String = iGyoList(0)(0).見出し

        Dim TytleStr1 As String = TytleStrs(1)
        Dim TytleStr2 As String = iGyoList(0)(1).見出し(1)
        Dim TytleStr3 As String = iGyoList(0)(2).見出し(1)
        Dim TytleStr4 As String = iGyoList(0)(3).見出し(1)
        Dim TytleStr5 As String = iGyoList(0)(4).見出し(1)
        Dim rList As New List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim tList As List(Of List(Of m印刷処理.c複数行))
        ' Each row is wrapped as a one-row page, so every row after the first triggers a page
        ' break in the loop below.
        For Each ss As List(Of m印刷処理.c複数行) In GyoList
            tList = New List(Of List(Of m印刷処理.c複数行))
            tList.Add(ss)
            rList.Add(tList)
        Next
        iPage = 0

        Dim ip As Integer
        Dim top As Integer
        Dim WakuSen_h As Integer
        Dim CellHeight As Integer
        For Each gg As List(Of List(Of m印刷処理.c複数行)) In rList
            iPage += 1
            If iPage <> 1 Then
                '改ページ処理
                RefTop = 200 + 0
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            ' A missing page, or a page holding only Nothing, still causes the page break above
            ' but draws nothing.
            If gg Is Nothing OrElse (1 = gg.Count AndAlso gg(0) Is Nothing) Then
                '何も出力しない
            Else
                ip = 0
                For Each tGyoList As List(Of m印刷処理.c複数行) In gg '行ごとのリスト
                    ip += 1
                    '行リスト・・1行
                    For iItem As Integer = 0 To tGyoList.Count - 1 Step 項目数
                        Int1ページ目書き込み行 += tGyoList(iItem).行数
                    Next
                    '見出し
                    top = RefTop
                    WakuSen_h = 0
                    CellHeight = 35
                    Print指示書_現在の状況_薬剤の用量や用法など(iPage, printDataList, RefTop, tGyoList, ip, printWidth, WakuSen_h, CellHeight _
                                                          , TytleStr1 _
                                                          , TytleStr2 _
                                                          , TytleStr3 _
                                                          , TytleStr4 _
                                                          , TytleStr5)
                    ' top is the row's starting y. The label height is WakuSen_h minus top, so it
                    ' spans down to the WakuSen_h value left by the preceding call.
                    O薬剤ブロック(printDataList, top, printWidth, Nothing, m印刷_現在の状況ブロック_見出し横幅, WakuSen_h - top)
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Draws the gray "投与中の薬剤の用量・用法" label at ileft with the given height, then a frame from its
    ''' right edge to printWidth.
    ''' </summary>
    Private Sub O薬剤ブロック(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer, ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal ileft As Integer, ByVal iHeight As Integer)

        Dim p As New c印刷_Cell
        pdList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " 投与中の薬剤の用量・用法"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = ileft
            .top = Reftop
            .height = iHeight
            ' The label ends 30 units short of x 630. For example, ileft 100 gives a width of 500.
            .width = 630 - ileft - 20 - 10 '図形塗潰し部分…
            .BackColor = mPrintBackColor_Gray
        End With
        ' Reftop is moved to the label's bottom. The caller passes its own local top variable, so
        ' the caller's RefTop is not changed by this call.
        Reftop = p.top + p.height
        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .width = printWidth - .left
            .BackColor = Color.Empty
        End With
    End Sub
End Class
