' Lays out the body of two instruction-form variants, a special and a psychiatric visiting-nursing
' instruction, as print cells. Each method builds its sections one at a time as a heading plus a
' wrapped body (c複数行), puts it in a list of lists and passes it to a shared print routine together
' with printDataList and RefTop. Finished pages are collected in a per-call page list. After the
' last section, the current page is closed if RefTop has reached 2100, and then the instruction
' column is printed. PrintHeader then runs on each collected page and last on the current one,
' with numbers counting up from 1. Both methods reset the shared Int1ページ目書き込み行 before their first
' section, and the psychiatric variant may add a placeholder drug to _pCls薬剤リスト and remove it
' later.
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降


    Public am As String



#Region "特別訪問看護指示書"
    ''' <summary>
    ''' 特別訪問看護指示書.病状・主訴から
    ''' </summary>
    Private Sub Print特別Shizisyo(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                              ByVal printWidth As Integer,
                              ByRef printDataList As System.Collections.Generic.List(Of c印刷_Cell),
                              ByRef RefTop As Integer,
                              ByVal 印刷種別 As Integer,
                              ByVal iIsヘッダー印刷なし As Boolean)

        ' Collects finished page lists for this form; it is passed to every section print call and
        ' to the page break at the end, and each entry later gets its own numbered header.
        Dim lPageHeaderList As New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))

        '1ページ目に印刷内容に挿入があればリストの1つめを1ページめそれ以降をそれ以降のページにする
        Dim rUnit見出し_本文 As m印刷処理.c複数行
        Dim rUnitListTop見出し As New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        Dim rUnitList見出し As New System.Collections.Generic.List(Of m印刷処理.c複数行)

        rUnit見出し_本文 = New m印刷処理.c複数行

        Dim iCells As Integer()

        Dim i行数最大 As Integer
        Dim i1ページ目印刷可能行数 As Integer

        Dim iブロック色替えに使う累行数 As Integer = 0
        Dim ii行数 As Integer
        Dim i行数 As Integer
        Dim i自ブロック累行数 As Integer

        ReDim iCells(0)
        iブロック色替えに使う累行数 = 0
        ii行数 = 0

        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
        rUnit見出し_本文 = New m印刷処理.c複数行
        i行数 = 0
        i自ブロック累行数 = 0

        'とりあえず現在の累IINT1ページ目書き込み行を記録
        Int1ページ目書き込み行 = 0

        rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)

        rUnit見出し_本文 = New m印刷処理.c複数行
        ' The heading wraps at 6 characters per row and the body at 55 with a fixed cap of 5 rows;
        ' the later sections take their cap from the rows left on the page instead.
        rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 病状・主訴", 6, vbCrLf, False)
        rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(特別_病状主訴, 55, 5)

        ' Resizes 本文 so its upper bound equals 行数, keeping the wrapped rows already present, so
        ' the array and 行数 describe the same rows.
        ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

        rUnitList見出し.Add(rUnit見出し_本文)

        rUnitListTop見出し.Add(rUnitList見出し)

        ' i自ブロック累行数 is passed to this call and then to Int書き込み可能行数, which works out the rows still
        ' free for the next section.
        Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lPageHeaderList, RefTop, i自ブロック累行数, 0, False)

        i1ページ目印刷可能行数 = 0
        '次の1ページ目の場合行数
        i行数最大 = 0
        '次の1ページ目の場合行数
        i1ページ目印刷可能行数 = Int書き込み可能行数(i自ブロック累行数)
        ' The row budget for the next section comes from the rows left on the current page, minus
        ' one.
        ' If nothing is left on this page, the budget is taken from a fresh page (Int2ページ目以降行数).
        If 0 >= i1ページ目印刷可能行数 Then i1ページ目印刷可能行数 = Int2ページ目以降行数
        i1ページ目印刷可能行数 -= 1
        ' Clamps the cap to 1..5 rows: 3 rows left gives 3-1=2; 1 row left gives 0, raised to 1;
        ' nothing left with a 40-row fresh page gives 39, cut to 5.
        i行数最大 = Math.Min(5, Math.Max(1, i1ページ目印刷可能行数))


        ' Each section gets fresh lists, so the print call only sees that one section.
        rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)

        rUnit見出し_本文 = New m印刷処理.c複数行
        rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 留意事項及び指示事項", 11, vbCrLf, False)
        ' Wraps at 55 characters, with the budget just computed as the row limit.
        rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(特別_留意事項及び指示事項, 55, i行数最大)


        ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

        rUnitList見出し.Add(rUnit見出し_本文)

        rUnitListTop見出し.Add(rUnitList見出し)

        Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lPageHeaderList, RefTop, i自ブロック累行数, 0, False)

        '次の1ページ目の場合行数
        i1ページ目印刷可能行数 = Int書き込み可能行数(i自ブロック累行数)
        If 0 >= i1ページ目印刷可能行数 Then i1ページ目印刷可能行数 = Int2ページ目以降行数
        i1ページ目印刷可能行数 -= 1
        ' Same budget calculation as above, now measured after the instructions section, for the
        ' drip-injection section.
        i行数最大 = Math.Min(5, Math.Max(1, i1ページ目印刷可能行数))

        rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)

        rUnit見出し_本文 = New m印刷処理.c複数行


        rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 点滴注射指示内容（投与薬剤・投与量・投与方法等）", 25, vbCrLf, False)
        rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(特別_点滴注射指示内容, 55, i行数最大)

        ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

        rUnitList見出し.Add(rUnit見出し_本文)

        rUnitListTop見出し.Add(rUnitList見出し)

        Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lPageHeaderList, RefTop, i自ブロック累行数, 0, False)

        '次の1ページ目の場合行数
        i1ページ目印刷可能行数 = Int書き込み可能行数(i自ブロック累行数)
        If 0 >= i1ページ目印刷可能行数 Then i1ページ目印刷可能行数 = Int2ページ目以降行数
        '次の1ページ目の場合行数
        i1ページ目印刷可能行数 -= 1
        ' Same budget calculation again, for the emergency-contact section.
        i行数最大 = Math.Min(5, Math.Max(1, i1ページ目印刷可能行数))

        rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)

        rUnit見出し_本文 = New m印刷処理.c複数行
        rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 緊急時の連絡先等", 9, vbCrLf, False)
        rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(特別_緊急時の連絡先, 55, i行数最大)


        ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

        rUnitList見出し.Add(rUnit見出し_本文)
        rUnitListTop見出し.Add(rUnitList見出し)
        ' Last section of this form; unlike the earlier calls it passes True as the final
        ' argument.
        Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lPageHeaderList, RefTop, i自ブロック累行数, 0, True)


        ' If the last section left RefTop at 2100 or more, the page is closed: it is queued on
        ' PrintDataListOfList and on lPageHeaderList, and a fresh page starts at 200 so the
        ' instruction column lands on the new page.
        If RefTop >= 2100 Then
            '新しいページに改行して印刷
            RefTop = 200
            m印刷処理.PrintDataListOfList.Add(printDataList)
            lPageHeaderList.Add(printDataList)
            printDataList = New System.Collections.Generic.List(Of c印刷_Cell)
        End If

        ' The instruction column follows all text sections, on whichever page is current.
        Call PrintShizisyo指示欄(printDataList, RefTop, printWidth, kd)

        'ヘッダーとして印刷
        Dim iTemp As Integer = 1
        ' With two closed pages, they get headers 1 and 2 and the current page gets 3.
        For Each lHeader As System.Collections.Generic.List(Of c印刷_Cell) In lPageHeaderList
            Call PrintHeader(kd, printWidth, lHeader, iTemp, 印刷種別, iIsヘッダー印刷なし)
            iTemp += 1
        Next
        ' The page still in progress is headed here with the next number.
        Call PrintHeader(kd, printWidth, printDataList, iTemp, 印刷種別, iIsヘッダー印刷なし)

    End Sub


#End Region

#Region "精神訪問看護指示書"
    ''' <summary>
    ''' 精神訪問看護指示書.現在の状況の病状・病識から　通常訪問看護指示書と同じように印刷
    '''                           .治療の目標～その他
    ''' </summary>
    Private Sub Print精神Shizisyo(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                              ByVal printWidth As Integer,
                              ByRef printDataList As System.Collections.Generic.List(Of c印刷_Cell),
                              ByRef RefTop As Integer,
                              ByVal 印刷種別 As Integer,
                              ByVal iIsヘッダー印刷なし As Boolean)

        ' Plays the same role as lPageHeaderList in Print特別Shizisyo: finished pages are collected
        ' for numbered headers, and the list is also given to the left-heading placement step.
        Dim lListNeのTestList As New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))

        '1ページ目に印刷内容に挿入があればリストの1つめを1ページめそれ以降をそれ以降のページにする
        Dim rUnit見出し_本文 As m印刷処理.c複数行
        Dim rUnitListTop見出し As New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        Dim rUnitList見出し As New System.Collections.Generic.List(Of m印刷処理.c複数行)

        rUnit見出し_本文 = New m印刷処理.c複数行
        Dim iCells As Integer()

        Dim s一行当たりの文字数_上段末尾 As Integer
        Dim s一行当たりの文字数_ある薬剤名の内容 As Integer
        Dim iAtama行当たりの文字数_長項目長文章 As Integer

        Dim s行数 As Integer
        Dim iわー As Integer
        Dim iブロック色替えに使う累行数 As Integer

        Dim i上段の行数 As Integer = 0

        ReDim iCells(0)
        i上段の行数 = 0
        iブロック色替えに使う累行数 = 0
        s一行当たりの文字数_上段末尾 = 47
        s一行当たりの文字数_ある薬剤名の内容 = 47
        iAtama行当たりの文字数_長項目長文章 = 55
        ' Overrides the 47 set two lines up, so the 病状・治療状況 and 病識 bodies wrap at 35 characters.
        s一行当たりの文字数_ある薬剤名の内容 = 35

        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
        rUnit見出し_本文 = New m印刷処理.c複数行

        rUnit見出し_本文.見出し = m印刷処理.MakeSentence("主たる傷病名", 7, vbCrLf, False)


        Dim st As String = ""
        Dim s一行の文字数 As Integer

        ' Each of the three disease-name slots is padded to 13 characters with full-width spaces
        ' so the slots line up: a 5-character name gets 8 spaces and an empty slot gets 13. A name
        ' of 13 or more characters is added unpadded and pushes the following slots to the right.
        s一行の文字数 = 13
        If "" = 主たる傷病名１ Then
            st = "（１）" & fc.s文字関係.RepeatString(s一行の文字数, "　")
        Else
            If s一行の文字数 > Len(主たる傷病名１) Then
                st = "（１）" & 主たる傷病名１ & fc.s文字関係.RepeatString(s一行の文字数 - Len(主たる傷病名１), "　")

            Else
                st = "（１）" & 主たる傷病名１
            End If
        End If

        If "" = 主たる傷病名２ Then
            st += "（２）" & fc.s文字関係.RepeatString(s一行の文字数, "　")
        Else
            If s一行の文字数 > Len(主たる傷病名２) Then
                st += "（２）" & 主たる傷病名２ & fc.s文字関係.RepeatString(s一行の文字数 - Len(主たる傷病名２), "　")
            Else
                st += "（２）" & 主たる傷病名２
            End If
        End If

        If "" = 主たる傷病名３ Then
            st += "（３）" & fc.s文字関係.RepeatString(s一行の文字数, "　")
        Else
            If s一行の文字数 > Len(主たる傷病名３) Then
                st += "（３）" & 主たる傷病名３ & fc.s文字関係.RepeatString(s一行の文字数 - Len(主たる傷病名３), "　")
            Else
                st += "（３）" & 主たる傷病名３
            End If
        End If

        If "" = 主たる傷病名他 Then
        Else
            ' Any further names go on their own line after a line break.
            st += vbCrLf & 主たる傷病名他

        End If


        ' The combined string is wrapped at 47 characters per row.
        rUnit見出し_本文.本文 = fc.s文字関係.MakeSentence(st, s一行当たりの文字数_上段末尾, vbCrLf, False, False)

        ' Heading and body are both resized to 行数 so that they span the same number of rows.
        ReDim Preserve rUnit見出し_本文.見出し(rUnit見出し_本文.行数)
        ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)


        rUnitList見出し.Add(rUnit見出し_本文)

        rUnitListTop見出し.Add(rUnitList見出し)


        iわー = 0
        s行数 = 0

        'とりあえず現在の累IINT1ページ目書き込み行を記録
        Int1ページ目書き込み行 = 0

        ' The opening block uses m_PrintShizisyoBody1, as the contact and absence blocks do later;
        ' the free-text sections use m_PrintShizisyoBody3.
        Call m_PrintShizisyoBody1(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, False)


        Dim s前に書き込んだ累行数指示内容 As Integer

        '病状．治療の状況

        s前に書き込んだ累行数指示内容 = 0

        '病状・主訴のサイズを知る
        Dim Top以前累行数 As Integer
        ' Snapshots RefTop so the height taken by the 病状・治療状況 block can be added to
        ' s前に書き込んだ累行数指示内容 once it is printed.
        Top以前累行数 = RefTop

        rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
        rUnit見出し_本文 = New m印刷処理.c複数行

        rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 病状・治療  状況", 20, vbCrLf, False)
        rUnit見出し_本文.本文 = m印刷処理.MakeSentence(精神_病状_治療状態, s一行当たりの文字数_ある薬剤名の内容, vbCrLf, False)


        ReDim Preserve rUnit見出し_本文.見出し(rUnit見出し_本文.行数)
        ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)


        rUnitList見出し.Add(rUnit見出し_本文)

        rUnitListTop見出し.Add(rUnitList見出し)

        Call m_Print指示書_現在の状況_病状や病識など(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, False)

        s前に書き込んだ累行数指示内容 += RefTop - Top以前累行数

        '現在の状況
        Dim Top薬剤1行目累行数 As Integer

        Top薬剤1行目累行数 = RefTop
        ' Drugs are loaded only when the list is missing or empty, so a list the object already
        ' holds is used as it is.
        If _pCls薬剤リスト Is Nothing OrElse _pCls薬剤リスト.Count < 1 Then
            s_Load薬剤(Nothing)
        End If

        '現在の状況 薬剤
        rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
        rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)


        '薬剤
        rUnit見出し_本文 = New m印刷処理.c複数行


        Dim iFIrst薬剤 As Boolean
        Dim i上段汎用 As Integer = RefTop

        iFIrst薬剤 = False

        Dim i累行数_1行目時点から薬剤一つ分 As Integer
        Dim i累行数_1行目時点から薬剤累行数 As Integer
        Dim i一番上段の累行数 As Integer

        Dim m引数Cls薬剤 As cデータ_提供サービス計画書_訪問看護指示書_薬剤


        '1行目と違い薬剤が空の場合も想定する
        i累行数_1行目時点から薬剤累行数 = 1

        i累行数_1行目時点から薬剤一つ分 = 0
        i一番上段の累行数 = 0

        iCells = {0, 0, 0, 0, 0}
        If 1 > _pCls薬剤リスト.Count Then
            ' An empty list gets one placeholder whose name is the literal "dummy", so the drug
            ' table still prints one blank row under its column headings; it is taken out again
            ' after printing.
            m引数Cls薬剤 = New cデータ_提供サービス計画書_訪問看護指示書_薬剤(" ", "dummy", " ", " ", " ", " ", Integer.MinValue)

            i累行数_1行目時点から薬剤累行数 = 1
            _pCls薬剤リスト.Add(m引数Cls薬剤)
        End If

        For Each a薬剤 As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In _pCls薬剤リスト
            rUnit見出し_本文 = New m印刷処理.c複数行

            ' Column headings appear only on the first drug's row, and later drugs get an empty
            ' 1-character heading. iFIrst薬剤 is set only at the last column (備考) so all five
            ' columns of the first drug get headings.
            If iFIrst薬剤 = False Then
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("薬剤名", 3, vbCrLf, False)
            Else
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            rUnit見出し_本文.本文 = m印刷処理.MakeSentence(a薬剤.p薬剤名, Me.m一行当たりの文字数_薬剤_薬剤名, vbCrLf, False)

            ' iCells holds the wrapped row count of each of the five columns for the current drug,
            ' in column order.
            iCells(0) = rUnit見出し_本文.行数

            rUnitList見出し.Add(rUnit見出し_本文)


            '用量
            rUnit見出し_本文 = New m印刷処理.c複数行

            If iFIrst薬剤 = False Then
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("用量", 3, vbCrLf, False)
            Else
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            ' Unlike the drug name, the dose, usage, period and remarks texts go through
            ' DecodeChar before wrapping.
            rUnit見出し_本文.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(a薬剤.p用量, True), Me.m一行当たりの文字数_薬剤_用量, vbCrLf, False, False)

            iCells(1) = rUnit見出し_本文.行数

            rUnitList見出し.Add(rUnit見出し_本文)

            '用法
            rUnit見出し_本文 = New m印刷処理.c複数行


            If iFIrst薬剤 = False Then
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("用法", 3, vbCrLf, False)
            Else
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            rUnit見出し_本文.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(a薬剤.p用法, True), Me.m一行当たりの文字数_薬剤_用法, vbCrLf, False, False)

            iCells(2) = rUnit見出し_本文.行数

            rUnitList見出し.Add(rUnit見出し_本文)

            '期間
            rUnit見出し_本文 = New m印刷処理.c複数行

            If iFIrst薬剤 = False Then
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("期間", 3, vbCrLf, False)
            Else
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            rUnit見出し_本文.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(a薬剤.p期間, True), Me.m一行当たりの文字数_薬剤_期間, vbCrLf, False, False)

            iCells(3) = rUnit見出し_本文.行数

            rUnitList見出し.Add(rUnit見出し_本文)

            '備考
            rUnit見出し_本文 = New m印刷処理.c複数行

            If iFIrst薬剤 = False Then
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("備考", 3, vbCrLf, False)
                iFIrst薬剤 = True
            Else
                rUnit見出し_本文.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            rUnit見出し_本文.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(a薬剤.p備考, True), Me.m一行当たりの文字数_薬剤_備考, vbCrLf, False, False)

            iCells(4) = rUnit見出し_本文.行数

            rUnitList見出し.Add(rUnit見出し_本文)

            ' The tallest of the five columns sets the drug's row height; for example, rows 1, 2,
            ' 1, 3, 1 give 3.
            For Each i項目行数 As Integer In iCells
                If i項目行数 > i上段の行数 Then
                    i上段の行数 = i項目行数
                End If
            Next

            i累行数_1行目時点から薬剤一つ分 += i上段の行数

            ' Sets 行数 on every cell collected in rUnitList見出し so far to that height.
            For Each r行リスト As m印刷処理.c複数行 In rUnitList見出し

                r行リスト.行数 = i上段の行数

            Next

            ' The running total starts at 1, not 0; two drugs of heights 2 and 3 give 1+2+3 = 6.
            i累行数_1行目時点から薬剤累行数 += i累行数_1行目時点から薬剤一つ分


            i累行数_1行目時点から薬剤一つ分 = 0

            ' Must return to 0 here; otherwise the next drug's height could never come out lower
            ' than this one's.
            i上段の行数 = 0

        Next
        rUnitListTop見出し.Add(rUnitList見出し)

        ' The table is printed only if its total rows fit in a full page (Int2ページ目以降行数); for
        ' example, 45 rows against 40 asks the user to remove 5 rows.
        If (Int2ページ目以降行数 < i累行数_1行目時点から薬剤累行数) Then
            MsgBox("行数が多すぎるため、正しく印刷できません" &
                   vbCrLf & "指示書No" & kd.計画書番号 & "-" & 指示書番号 & "の「４.　投薬中の薬剤の用量・用法」の行数を " & (i累行数_1行目時点から薬剤累行数 - Int2ページ目以降行数).ToString & " 行減らしてください。")
            ' On overflow the current page is emptied and taken off PrintDataListOfList, and
            ' nothing after the drug table is printed, including the instruction column and
            ' headers.
            Call printDataList.Clear()
            m印刷処理.PrintDataListOfList.Remove(printDataList)

        Else
            Dim iAftor累行数薬剤 As Integer
            iAftor累行数薬剤 = 0

            ' Receives the assembled drug columns together with the total row count from the loop;
            ' iAftor累行数薬剤 starts at 0.
            Call m_Print指示書_現在の状況_薬剤の用量や用法(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, i累行数_1行目時点から薬剤累行数, iAftor累行数薬剤, False)

            s前に書き込んだ累行数指示内容 += RefTop - Top薬剤1行目累行数

            ' Removes the placeholder added above, recognised as the only entry named "dummy", so
            ' an empty drug list stays empty afterwards.
            If 1 = _pCls薬剤リスト.Count AndAlso "dummy" = _pCls薬剤リスト(0).p薬剤名 Then
                _pCls薬剤リスト.Clear()
            End If


            '病識
            Dim Top病識を以前累行数 As Integer

            Top病識を以前累行数 = RefTop


            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 病　　識", 6, vbCrLf, False)
            rUnit見出し_本文.本文 = m印刷処理.MakeSentence(精神_病識, s一行当たりの文字数_ある薬剤名の内容, vbCrLf, False)


            ReDim Preserve rUnit見出し_本文.見出し(rUnit見出し_本文.行数)
            ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_Print指示書_現在の状況_病状や病識など(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, False)

            ' Printed right after 病識 and before the height since Top病識を以前累行数 is added, so its rows
            ' count toward that height.
            Call m_Print指示書_現在の状況_日常生活自立度(printDataList, RefTop, printWidth, kd, m印刷_現在の状況ブロック_見出し横幅, False)

            s前に書き込んだ累行数指示内容 += RefTop - Top病識を以前累行数

            ' Runs only after every part of the 現在の状況 block (病状, drugs, 病識, 日常生活自立度) is on the
            ' page, and gets the collected page list as well as the current one.
            Call m_Print指示書_現在の状況_左端の見出し_位置決め後印刷(lListNeのTestList, printDataList)


            '治療の目標
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行


            rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 治療の目標", 6, vbCrLf, False)
            ' Here the row-limit argument, which Print特別Shizisyo fills from its page budget, is
            ' fixed at 1 and the width is 55.
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_治療の目標, iAtama行当たりの文字数_長項目長文章, 1)
            ' Adds an estimate of 35 per body row plus 10 (2 rows add 80), instead of measuring
            ' RefTop as the blocks above do.
            s前に書き込んだ累行数指示内容 += rUnit見出し_本文.行数 * 35 + 10

            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)


            '訪問看護に関する留意事項及び指示事項

            '１　生活習慣
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            ' This heading combines the group title with item 1 and wraps at 21 characters; items
            ' 2 to 7 below wrap at 22 and are indented with full-width spaces.
            rUnit見出し_本文.見出し = m印刷処理.MakeSentence(" 精神訪問看護に関する留意事項及び指示事項　　１　生活習慣、生活リズムの確立", 21, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_生活習慣, iAtama行当たりの文字数_長項目長文章, 1)

            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            '２　生活技術、家事能力、社会技能等の獲得
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("　　２　生活技術、家事能力、社会技能等の獲得", 22, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_生活技術, iAtama行当たりの文字数_長項目長文章, 1)
            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            '３　対人関係の改善
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("　　３　対人関係の改善", 22, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_対人関係, iAtama行当たりの文字数_長項目長文章, 1)
            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            '４　社会資源活用の支援
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("　　４　社会資源活用の支援", 22, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_社会資源, iAtama行当たりの文字数_長項目長文章, 1)
            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            '５　薬物療法継続への援助
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("　　５　薬物療法継続への援助", 22, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_薬物療法, iAtama行当たりの文字数_長項目長文章, 1)
            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            '６　身体合併症の発症・悪化の防止
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("　　６　身体合併症の発症・悪化の防止", 22, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_身体合併症, iAtama行当たりの文字数_長項目長文章, 1)
            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            '７　その他
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("　　７　その他", 22, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_留意事項_その他, iAtama行当たりの文字数_長項目長文章, 1)
            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, False)

            Int1ページ目書き込み行 += 2


            '緊急時の連絡先
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("緊急時の連絡先", 7, vbCrLf, False)
            ' The contact and absence blocks wrap at 47 characters like the disease-name block,
            ' and print through m_PrintShizisyoBody1 with heading and body resized to the same 行数.
            rUnit見出し_本文.本文 = m印刷処理.MakeSentence(精神_緊急時の連絡先, s一行当たりの文字数_上段末尾, vbCrLf, False)


            ReDim Preserve rUnit見出し_本文.見出し(rUnit見出し_本文.行数)
            ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

            rUnitList見出し.Add(rUnit見出し_本文)

            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody1(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, False)


            '不在時の対応法
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)
            rUnit見出し_本文 = New m印刷処理.c複数行

            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("不在時の対応法", 7, vbCrLf, False)
            rUnit見出し_本文.本文 = m印刷処理.MakeSentence(精神_不在時の対応法, s一行当たりの文字数_上段末尾, vbCrLf, False)


            ReDim Preserve rUnit見出し_本文.見出し(rUnit見出し_本文.行数)
            ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)

            rUnitList見出し.Add(rUnit見出し_本文)

            rUnitListTop見出し.Add(rUnitList見出し)

            Call m_PrintShizisyoBody1(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, False)


            '特記すべき留意事項
            rUnitListTop見出し = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of m印刷処理.c複数行))
            rUnitList見出し = New System.Collections.Generic.List(Of m印刷処理.c複数行)

            rUnit見出し_本文 = New m印刷処理.c複数行

            ' The heading wraps at 32 characters and only the body is resized; as the last section
            ' it passes True as the final argument, as in Print特別Shizisyo.
            rUnit見出し_本文.見出し = m印刷処理.MakeSentence("特記すべき留意事項", 32, vbCrLf, False)
            rUnit見出し_本文.本文 = mBrivariaModule.行指定MakeSentence(精神_特記すべき留意事項, iAtama行当たりの文字数_長項目長文章, 1)
            ReDim Preserve rUnit見出し_本文.本文(rUnit見出し_本文.行数)


            rUnitList見出し.Add(rUnit見出し_本文)
            rUnitListTop見出し.Add(rUnitList見出し)
            Call m_PrintShizisyoBody3(rUnitListTop見出し, printWidth, printDataList, lListNeのTestList, RefTop, s行数, 0, True)


            ' Same page break as in Print特別Shizisyo: RefTop at 2100 or more closes the page so the
            ' instruction column starts on a new one at 200.
            If RefTop >= 2100 Then
                '新しいページに改行して印刷
                RefTop = 200
                m印刷処理.PrintDataListOfList.Add(printDataList)
                lListNeのTestList.Add(printDataList)
                printDataList = New System.Collections.Generic.List(Of c印刷_Cell)
            End If

            Call PrintShizisyo指示欄(printDataList, RefTop, printWidth, kd)

            'ヘッダーとして印刷
            Dim iTemp As Integer = 1
            ' Closed pages are numbered from 1 upward, then the current page gets the next number.
            For Each lHeader As System.Collections.Generic.List(Of c印刷_Cell) In lListNeのTestList
                Call PrintHeader(kd, printWidth, lHeader, iTemp, 印刷種別, iIsヘッダー印刷なし)
                iTemp += 1
            Next
            Call PrintHeader(kd, printWidth, printDataList, iTemp, 印刷種別, iIsヘッダー印刷なし)
        End If

    End Sub

#End Region
End Class
