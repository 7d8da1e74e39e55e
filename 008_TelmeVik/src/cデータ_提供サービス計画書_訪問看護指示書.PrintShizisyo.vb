' Lays out the standard home-visit nursing instruction sheet as print cells, or hands off to the
' special or psychiatric layouts instead. Each section is built as a c複数行 (wrapped heading lines
' plus wrapped body lines) inside a tList and passed to a body-printing helper, which advances
' RefTop and tExtra and may move earlier pages into labelBodies. The medication table is checked
' against Int2ページ目以降行数 first; if it is too tall the whole print is dropped. After the last
' section, every page in labelBodies and then the current printDataList receives a header with
' page numbers counting up from 1.
Option Strict Off
Option Explicit On

Imports TelmeVik.m印刷処理
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本

#Region "Variables"


    Public al As String

#End Region

    ''' <summary>
    ''' Fills printDataList with the cells for one instruction sheet, using RefTop as the running
    ''' vertical position shared by all the section helpers. printDataList is ByRef because it can
    ''' be replaced by a fresh page list when the sheet overflows.
    ''' </summary>
    Public Sub PrintShizisyo(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer, _
                           ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                           ByVal 印刷種別 As Integer, _
                           ByVal iIsヘッダー印刷なし As Boolean _
                           )

        ' Special and psychiatric instruction sheets have their own layouts, so only the standard
        ' sheet continues past this block.
        If My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = _m指示書区分 Then
            Print特別Shizisyo(kd, printWidth, printDataList, RefTop, 印刷種別, iIsヘッダー印刷なし)
            Exit Sub
        ElseIf My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = _m指示書区分 Then
            Print精神Shizisyo(kd, printWidth, printDataList, RefTop, 印刷種別, iIsヘッダー印刷なし)
            Exit Sub
        End If

        Dim Y As Integer
        Dim I1 As Integer
        Dim d2() As Integer
        Dim tExtra As Integer
        Dim iItem最大行数 As Integer

        Dim m_一行当たりの文字数_現在の状態_状態 As Integer = 35
        Dim m_一行当たりの文字数_現在の状態_薬剤名 As Integer = 10
        Dim m_一行当たりの文字数_現在の状態_用法 As Integer = 6
        Dim m_一行当たりの文字数_現在の状態_備考 As Integer = 6
        Dim m_一行当たりの文字数_現在の状態_用量 As Integer = 9
        Dim m_一行当たりの文字数_現在の状態_期間 As Integer = 14

        m_一行当たりの文字数_現在の状態_状態 = 35
        m_一行当たりの文字数_現在の状態_用量 = 7
        m_一行当たりの文字数_現在の状態_期間 = 7

        Dim labelBodies As New List(Of List(Of c印刷_Cell))
        Dim tList As New List(Of List(Of m印刷処理.c複数行))
        Dim T1 As New List(Of m印刷処理.c複数行)
        Dim t2 As New m印刷処理.c複数行

        iItem最大行数 = 0

        ReDim d2(0)
        iItem最大行数 = 0

        I1 = 0
        ' Shared row counter for the first page, which the page-break check before the notes title
        ' reads. It must start at zero for each sheet.
        Int1ページ目書き込み行 = 0

        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()

        ' Every heading is wrapped with MakeSentence at its own width; here 7 characters per line.
        t2.見出し = MakeSentence("主たる傷病名", 7, vbCrLf, False)

        Dim 主たる傷病名 As String = ""
        Dim m_一行当たりの文字数 As Integer
        m_一行当たりの文字数 = 11
        ' Each of the three diagnosis slots gets a （n） prefix and is padded with full-width spaces
        ' to 11 characters so the slots line up. An empty name gives 11 spaces, and a name of 11
        ' or more characters is kept whole without padding. For example, a 4-character name gets 7
        ' spaces.
        If "" = 主たる傷病名１ Then
            主たる傷病名 = "（１）" & fc.s文字関係.RepeatString(m_一行当たりの文字数, "　")
        ElseIf m_一行当たりの文字数 > Len(主たる傷病名１) Then
            主たる傷病名 = "（１）" & 主たる傷病名１ & fc.s文字関係.RepeatString(m_一行当たりの文字数 - Len(主たる傷病名１), "　")
        Else
            主たる傷病名 = "（１）" & 主たる傷病名１
        End If
        If "" = 主たる傷病名２ Then
            主たる傷病名 &= "（２）" & fc.s文字関係.RepeatString(m_一行当たりの文字数, "　")
        ElseIf m_一行当たりの文字数 > Len(主たる傷病名２) Then
            主たる傷病名 = 主たる傷病名 & "（２）" & 主たる傷病名２ & fc.s文字関係.RepeatString(m_一行当たりの文字数 - Len(主たる傷病名２), "　")
        Else
            主たる傷病名 = 主たる傷病名 & "（２）" & 主たる傷病名２
        End If
        If "" = 主たる傷病名３ Then
            主たる傷病名 &= "（３）" & fc.s文字関係.RepeatString(m_一行当たりの文字数, "　")
        ElseIf m_一行当たりの文字数 > Len(主たる傷病名３) Then
            主たる傷病名 = 主たる傷病名 & "（３）" & 主たる傷病名３ & fc.s文字関係.RepeatString(m_一行当たりの文字数 - Len(主たる傷病名３), "　")
        Else
            主たる傷病名 = 主たる傷病名 & "（３）" & 主たる傷病名３
        End If


        ' The three padded slots form the first line, and the other diagnoses follow after a line
        ' break. The whole text is wrapped at 47 characters.
        t2.本文 = fc.s文字関係.MakeSentence(主たる傷病名 & vbCrLf & 主たる傷病名他, 47, vbCrLf, False, False)

        ' Resizes heading and body to the same upper bound, t2.行数, so both columns of the cell
        ' hold the same number of lines.
        ReDim Preserve t2.見出し(t2.行数)
        ReDim Preserve t2.本文(t2.行数)


        T1.Add(t2)
        tList.Add(T1)
        Y = 0
        tExtra = 0

        ' tExtra starts at 0 and is handed unchanged to every later section call in this method.
        m_PrintShizisyoBody1(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, False)
        Dim Int1ページ目現在地 As Integer
        Dim RefTopBackUp As Integer
        Dim int1ページ目書き込み行BackUp As Integer
        Dim Int2ページ目以降行数BackUp As Integer
        Int1ページ目現在地 = 0
        ' Snapshots taken after the diagnosis block; RefTopBackUp is later used to measure how far
        ' the following sections moved RefTop.
        RefTopBackUp = RefTop
        int1ページ目書き込み行BackUp = Int1ページ目書き込み行
        Int2ページ目以降行数BackUp = tExtra


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence(" 病状・治療  状態", 20, vbCrLf, False)
        ' The condition and treatment text is wrapped at 35 characters per line.
        t2.本文 = MakeSentence(病状_治療状態, m_一行当たりの文字数_現在の状態_状態, vbCrLf, False)

        ReDim Preserve t2.見出し(t2.行数)
        ReDim Preserve t2.本文(t2.行数)
        T1.Add(t2)
        tList.Add(T1)

        m_Print指示書_現在の状況_病状や病識など(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, False)
        int1ページ目書き込み行BackUp += t2.行数

        ' Loads the medication list when it is missing or empty, so the table can print stored
        ' entries.
        If _pCls薬剤リスト Is Nothing OrElse _pCls薬剤リスト.Count < 1 Then
            s_Load薬剤(Nothing)
        End If

        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()

        Dim RefTopAfter現在の状態 As Integer = RefTop

        Dim bフィールド名のみ As Boolean = False
        Dim 差 As Integer
        Dim iItemIndex As Integer = 1
        Dim iItemExtraRow As Integer


        iItemExtraRow = 0
        差 = 0

        ReDim d2(4)

        Dim p薬剤 As cデータ_提供サービス計画書_訪問看護指示書_薬剤

        If 1 > _pCls薬剤リスト.Count Then
            ' With no medication, one blank row named "dummy" is added so the table still draws a
            ' row. iItemIndex becomes 2 to count it.
            p薬剤 = New cデータ_提供サービス計画書_訪問看護指示書_薬剤(" ", "dummy", " ", " ", " ", " ", Int32.MinValue)
            iItemIndex = 2
            _pCls薬剤リスト.Add(p薬剤)
        End If

        ' Each medication adds five cells (name, dose, usage, period, remarks), each wrapped at
        ' its own class-level width. d2 records the line count of each cell.
        For Each 薬剤 As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In _pCls薬剤リスト
            t2 = New m印刷処理.c複数行()
            If Not bフィールド名のみ Then
                t2.見出し = MakeSentence("薬剤名", 3, vbCrLf, False)
            Else
                t2.見出し = MakeSentence("", 1, vbCrLf, False)
            End If
            t2.本文 = MakeSentence(薬剤.p薬剤名, m一行当たりの文字数_薬剤_薬剤名, vbCrLf, False)
            d2(0) = t2.行数
            T1.Add(t2)

            t2 = New m印刷処理.c複数行()
            If Not bフィールド名のみ Then
                t2.見出し = MakeSentence("用量", 3, vbCrLf, False)
            Else
                t2.見出し = MakeSentence("", 1, vbCrLf, False)
            End If
            t2.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(薬剤.p用量, True), m一行当たりの文字数_薬剤_用量, vbCrLf, False, False)
            d2(1) = t2.行数
            T1.Add(t2)

            t2 = New m印刷処理.c複数行()
            If Not bフィールド名のみ Then
                t2.見出し = MakeSentence("用法", 3, vbCrLf, False)
            Else
                t2.見出し = MakeSentence("", 1, vbCrLf, False)
            End If
            t2.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(薬剤.p用法, True), m一行当たりの文字数_薬剤_用法, vbCrLf, False, False)
            d2(2) = t2.行数
            T1.Add(t2)

            t2 = New m印刷処理.c複数行()
            If Not bフィールド名のみ Then
                t2.見出し = MakeSentence("期間", 3, vbCrLf, False)
            Else
                t2.見出し = MakeSentence("", 1, vbCrLf, False)
            End If
            t2.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(薬剤.p期間, True), m一行当たりの文字数_薬剤_期間, vbCrLf, False, False)
            d2(3) = t2.行数
            T1.Add(t2)

            t2 = New m印刷処理.c複数行()
            If Not bフィールド名のみ Then
                t2.見出し = MakeSentence("備考", 3, vbCrLf, False)
                ' Column names appear only on the first medication; later rows get blank headings.
                bフィールド名のみ = True
            Else
                t2.見出し = MakeSentence("", 1, vbCrLf, False)
            End If
            t2.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(薬剤.p備考, True), m一行当たりの文字数_薬剤_備考, vbCrLf, False, False)
            d2(4) = t2.行数
            T1.Add(t2)

            ' A medication row is as tall as its tallest cell. The maximum of d2 is written into
            ' 行数 of the cells in T1 so the row's columns share one height.
            For Each i As Integer In d2
                If i > iItem最大行数 Then
                    iItem最大行数 = i
                End If
            Next i
            iItemExtraRow += iItem最大行数

            For Each t As m印刷処理.c複数行 In T1
                t.行数 = iItem最大行数
            Next t

            ' iItemIndex accumulates row heights from its starting value. For example, two
            ' medications whose tallest cells have 2 and 1 lines give 1 + 2 + 1 = 4.
            iItemIndex += iItemExtraRow
            iItemExtraRow = 0
            iItem最大行数 = 0

        Next 薬剤
        tList.Add(T1)

        ' 行数チェック。
        If Int2ページ目以降行数 < iItemIndex Then
            ' The message names the plan and sheet numbers and the surplus line count. For
            ' example, with iItemIndex 12 and a limit of 10, it asks for 2 fewer lines. The partly
            ' built list is then cleared and removed from PrintDataListOfList so none of this
            ' sheet is printed.
            MsgBox("行数が多すぎるため、正しく印刷できません" & vbCrLf & "指示書No" & kd.計画書番号 & "-" & 指示書番号 & "の「４.　投薬中の薬剤の用量・用法」の行数を " & (iItemIndex - Int2ページ目以降行数).ToString & " 行減らしてください。")
            printDataList.Clear()
            m印刷処理.PrintDataListOfList.Remove(printDataList)
            Exit Sub
        End If

        Dim Heightページ内位置 As Integer = 0

        If 1 = _pCls薬剤リスト.Count AndAlso 2 = iItemIndex Then
        End If
        m_Print指示書_現在の状況_薬剤の用量や用法(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, iItemIndex, Heightページ内位置, False)

        ' Removes the blank placeholder after printing, so the stored medication list goes back to
        ' being empty.
        If 1 = _pCls薬剤リスト.Count AndAlso "dummy" = _pCls薬剤リスト.Item(0).p薬剤名 Then
            _pCls薬剤リスト.Clear()
        End If

        ' Int1ページ目現在地 adds up how far RefTop moved in each block since its backup.
        Int1ページ目現在地 += RefTop - RefTopBackUp
        Dim RefTopBackUp2 As Integer
        RefTopBackUp2 = RefTop

        Int1ページ目現在地 += RefTop - RefTopBackUp2

        Dim RefTopBackUp4 As Integer
        RefTopBackUp4 = RefTop

        Dim i固定行欄行数 As Integer = 40
        ' Fixed-row block drawn with a row count of 40.
        m_PrintShizisyo固定行欄(printDataList, labelBodies, RefTop, printWidth, kd, i固定行欄行数, tExtra)
        Int1ページ目現在地 += RefTop - RefTopBackUp4

        ' Runs after the fixed-row block, using the labelBodies filled by the preceding section
        ' calls.
        m_Print指示書_現在の状況_左端の見出し_位置決め後印刷(labelBodies, printDataList)

        Dim is改ページ未発生 As Boolean
        ' Asks the page-break helper, with 3 rows and the current first-page row counter, whether
        ' to break before the notes title. The counter is then advanced by one for the title row.
        is改ページ未発生 = f_ChangePage_行数指定で改ページ(3, Int1ページ目書き込み行, printDataList, labelBodies, RefTop, tExtra)

        Int1ページ目書き込み行 += 1

        m_PrintShizisyo留意事項タイトル(printDataList, RefTop, printWidth)

        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()

        ' The notes sections each wrap their body with 行指定MakeSentence at 55 and keep only heading
        ' index 1. The body is resized to 行数 to match.
        t2.見出し = MakeSentence("Ⅰ　療養生活指導上の留意事項", 14, vbCrLf, False)
        t2.本文 = mBrivariaModule.行指定MakeSentence(療養生活指導上の留意事項, 55, 1)
        ReDim Preserve t2.見出し(1)
        T1.Add(t2)

        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("Ⅱ　１．リハビリテーション", 22, vbCrLf, False)
        t2.本文 = mBrivariaModule.行指定MakeSentence(留意事項_リハビリ, 55, 1)
        ReDim Preserve t2.見出し(1)
        ReDim Preserve t2.本文(t2.行数)

        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("　　２．褥瘡の処置等", 22, vbCrLf, False)
        t2.本文 = mBrivariaModule.行指定MakeSentence(留意事項_褥瘡の処置, 55, 1)

        ReDim Preserve t2.見出し(1)
        ReDim Preserve t2.本文(t2.行数)
        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()

        t2.見出し = MakeSentence("　　３．装着・使用医療機器等の操作援助・管理", 22, vbCrLf, False)

        t2.本文 = mBrivariaModule.行指定MakeSentence(留意事項_医療機器, 55, 1)
        ReDim Preserve t2.見出し(1)
        ReDim Preserve t2.本文(t2.行数)

        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("　　４．その他", 22, vbCrLf, False)
        t2.本文 = mBrivariaModule.行指定MakeSentence(留意事項_その他, 55, 1)
        ReDim Preserve t2.見出し(1)
        ReDim Preserve t2.本文(t2.行数)

        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)

        ' Counts two more first-page rows before the drip-injection section.
        Int1ページ目書き込み行 += 2

        '在宅患者訪問点滴注射に関する指示（投与薬剤・投与量・投与方法等）
        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("在宅患者訪問点滴注射に関する指示（投与薬剤・投与量・投与方法等）", 32, vbCrLf, False)
        t2.本文 = mBrivariaModule.行指定MakeSentence(在宅患者点滴指示, 55, 1)
        ReDim Preserve t2.見出し(1)
        ReDim Preserve t2.本文(t2.行数)

        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("緊急時の連絡先", 7, vbCrLf, False)
        ' Emergency contact and absence handling use the narrower 47-character body layout of
        ' m_PrintShizisyoBody1.
        t2.本文 = MakeSentence(緊急時の連絡先, 47, vbCrLf, False)

        ReDim Preserve t2.見出し(t2.行数)
        ReDim Preserve t2.本文(t2.行数)
        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody1(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("不在時の対応法", 7, vbCrLf, False)
        t2.本文 = MakeSentence(不在時の対応法, 47, vbCrLf, False)

        ReDim Preserve t2.見出し(t2.行数)
        ReDim Preserve t2.本文(t2.行数)
        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody1(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("特記すべき留意事項", 32, vbCrLf, False)
        t2.本文 = mBrivariaModule.行指定MakeSentence(特記すべき留意事項, 55, 1)
        ReDim Preserve t2.見出し(1)

        ReDim Preserve t2.本文(t2.行数)

        T1.Add(t2)
        tList.Add(T1)
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 0, False)


        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("他の訪問看護ステーションへの指示", 32, vbCrLf, False)

        ' A "1.なし" or empty answer prints the label with blank space. A station name under 37
        ' characters is padded or cut to 37 and wrapped at 55. A longer name is split across
        ' lines.
        If 他のステーションへの指示 = "1.なし" OrElse 他のステーションへの指示 = "" Then
            t2.本文 = MakeSentence("  無　有：指定訪問看護ステーション名 " & fc.s文字関係.RepeatString(25, " "), 46, vbCrLf, False)
        ElseIf 37 > Len(他のステーションへの指示_ステーション名) Then
            t2.本文 = MakeSentence("  無　有：指定訪問看護ステーション名 " & Mid(他のステーションへの指示_ステーション名 & fc.s文字関係.RepeatString(37, " "), 1, 37), 55, vbCrLf, False)
        Else
            ' The first line comes from the label plus the first 37 name characters. The rest of
            ' the name, starting after the name characters on that first line, is wrapped at 36.
            ' The loop copies that wrap into the body from the end backwards. For example, a
            ' 3-element wrap gives body(3) = wrap(2) and body(2) = wrap(1), and body(1) takes the
            ' first line.
            Dim m_shijiy As String() = MakeSentence("  無　有：指定訪問看護ステーション名 " & Mid(他のステーションへの指示_ステーション名, 1, 37), 55, vbCrLf, False)
            Dim m_shijiy1 As String = m_shijiy(1)
            Dim m_shijiy2 As String() = MakeSentence(Mid(他のステーションへの指示_ステーション名, m_shijiy1.Length - Len("  無　有：指定訪問看護ステーション名 ") + 1), 36, vbCrLf, False)
            ReDim Preserve t2.本文(m_shijiy2.Length)
            Dim L2 As Integer = 1
            For I1 = t2.本文.Length - 1 To 2 Step -1
                t2.本文(I1) = m_shijiy2(m_shijiy2.Length - L2)
                L2 += 1
            Next
            t2.本文(1) = m_shijiy1
        End If
        ReDim Preserve t2.見出し(1)

        ReDim Preserve t2.本文(t2.行数)

        T1.Add(t2)
        tList.Add(T1)
        ' The circle's vertical position is taken before the section prints, 50 units below the
        ' current RefTop, so it lands on the section's own row.
        Dim i他ステーション用RefTopBackup As Integer = RefTop + 50
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 605, True)

        Dim m_丸No之 As en他STへの指示 = en他STへの指示.未記入

        '未記入 1なし 2あり

        Select Case 他のステーションへの指示
            ' Maps the stored answer to the circle to draw; any value other than "2.あり" or "1.なし",
            ' including empty, becomes 未記入.
            Case "2.あり"
                m_丸No之 = en他STへの指示.あり
            Case "1.なし"
                m_丸No之 = en他STへの指示.なし
            Case Else
                m_丸No之 = en他STへの指示.未記入
        End Select
        m_Print他ステーションへの指示_丸(printDataList, i他ステーション用RefTopBackup, printWidth, kd, m_丸No之)

        tList = New List(Of List(Of m印刷処理.c複数行))
        T1 = New List(Of m印刷処理.c複数行)
        t2 = New m印刷処理.c複数行()
        t2.見出し = MakeSentence("たんの吸引等実施のための訪問介護事業所への指示", 46, vbCrLf, False)

        ' The care-office section follows the same three cases as the station section, with a
        ' 42-character name limit and a 41-character continuation wrap.
        If 介護事業所への指示 = "1.なし" OrElse 介護事業所への指示 = "" Then
            t2.本文 = MakeSentence("  無　有：訪問介護事業所名 " & fc.s文字関係.RepeatString(25, ""), 46, vbCrLf, False)
        ElseIf 42 > Len(介護事業所への指示_事業所名) Then
            t2.本文 = MakeSentence("  無　有：訪問介護事業所名 " & Mid(介護事業所への指示_事業所名 & fc.s文字関係.RepeatString(42, ""), 1, 42), 60, vbCrLf, False)
        Else
            Dim m_shijiy As String() = MakeSentence("  無　有：訪問介護事業所名 " & Mid(介護事業所への指示_事業所名, 1, 42), 55, vbCrLf, False)
            Dim m_shijiy1 As String = m_shijiy(1)
            Dim m_shijiy2 As String() = MakeSentence(Mid(介護事業所への指示_事業所名, m_shijiy1.Length - Len("  無　有：訪問介護事業所名 ") + 1), 41, vbCrLf, False)
            ReDim Preserve t2.本文(m_shijiy2.Length)
            Dim L2 As Integer = 1
            For I1 = t2.本文.Length - 1 To 2 Step -1
                t2.本文(I1) = m_shijiy2(m_shijiy2.Length - L2)
                L2 += 1
            Next
            t2.本文(1) = m_shijiy1
        End If
        ReDim Preserve t2.見出し(1)

        ReDim Preserve t2.本文(t2.行数)

        ' Drops a trailing empty body line so the section does not print an extra blank row.
        If "" = t2.本文(t2.本文.Length - 1) Then
            ReDim Preserve t2.本文(t2.本文.Length - 2)
        End If
        T1.Add(t2)
        tList.Add(T1)
        i他ステーション用RefTopBackup = RefTop + 50
        m_PrintShizisyoBody3(tList, printWidth, printDataList, labelBodies, RefTop, tExtra, 441, True)

        Dim m_丸No之2 As en介護事業所への指示 = en介護事業所への指示.未記入

        '1なし 2あり
        Select Case 介護事業所への指示
            Case "2.あり"
                m_丸No之2 = en介護事業所への指示.あり
            Case "1.なし"
                m_丸No之2 = en介護事業所への指示.なし
            Case Else
                m_丸No之2 = en介護事業所への指示.未記入
        End Select


        m_Print介護事業所への指示_丸(printDataList, i他ステーション用RefTopBackup, printWidth, kd, m_丸No之2)

        ' If RefTop has reached 2100, the current page is closed. It is added to
        ' PrintDataListOfList and labelBodies, a new list is started, and RefTop restarts at 200
        ' for the instruction block.
        If 2100 <= RefTop Then
            RefTop = (50 * 4)
            m印刷処理.PrintDataListOfList.Add(printDataList)
            labelBodies.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
        End If

        PrintShizisyo指示欄(printDataList, RefTop, printWidth, kd)

        Dim iPageNo As Integer = 1


        ' Pages are numbered in the order they sit in labelBodies, and the current list gets the
        ' last number. For example, two stored pages are numbered 1 and 2 and the current list 3.
        For Each M As List(Of c印刷_Cell) In labelBodies

            PrintHeader(kd, printWidth, M, iPageNo, 印刷種別, iIsヘッダー印刷なし)
            iPageNo += 1
        Next M
        PrintHeader(kd, printWidth, printDataList, iPageNo, 印刷種別, iIsヘッダー印刷なし)


    End Sub

End Class
