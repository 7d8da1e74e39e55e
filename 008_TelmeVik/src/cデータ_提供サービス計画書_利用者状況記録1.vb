''' <summary>
''' Holds one row of T_サービス計画_提供_利用者状況記録1 (key columns, creation details and seven 生活状態 areas, each
''' with 必要性 and 介助 text) together with two companion records, 記録2データ and 記録3データ, that share its key
''' columns. LoadData reads this row through the base class and then reloads both companions with a
''' filter on FK_利用者, FK_計画基準 and サービス区分. SaveData_Lock直後 writes the companions, copying the keys
''' into them when inserting. PrintKeikakusyo lays out print cells from all three records section by
''' section, using Int1ページ目書き込み行, Int2ページ目以降行数 and Int書き込み可能行数 to decide how many wrapped lines
''' still fit on the current page. It then stamps PrintHeader on every page it produced. The
''' companions must exist, from the parameterless constructor or LoadData, before saving or
''' printing.
''' </summary>
Public Class cデータ_提供サービス計画書_利用者状況記録1
    Inherits cデータ_基本


    '利用者状況記録１〜３
    Public FK_計画基準 As Integer
    ''' <summary>
    ''' Copied into both companions when they are inserted; the printed header takes its plan number
    ''' from the kd argument, not from this field.
    ''' </summary>
    Public 計画書番号 As Integer
    ''' <summary>
    ''' Part of the filter LoadData uses to find the companion rows, and copied into them on insert.
    ''' </summary>
    Public サービス区分 As Integer

    ''' <summary>
    ''' Used in the companion filter, with single quotes doubled before it goes into the SQL text,
    ''' and passed to mCashManager to look up the name printed in the header.
    ''' </summary>
    Public FK_利用者 As String
    Public 利用者_氏名 As String

    ''' <summary>
    ''' Printed in the header only when mAdo.isNullDate reports it as set; otherwise only the label
    ''' is printed.
    ''' </summary>
    Public 作成日 As Date
    Public 作成者 As String


    ''' <summary>
    ''' Main text of each area, printed in the first text column of the 生活状態 table and wrapped at
    ''' width 14.
    ''' </summary>
    Public 生活状態_歩行 As String
    Public 生活状態_食事 As String
    Public 生活状態_排泄 As String
    Public 生活状態_入浴 As String
    Public 生活状態_整容 As String
    Public 生活状態_意思疎通 As String
    Public 生活状態_その他 As String

    ''' <summary>
    ''' Printed in the third column of the 生活状態 table, wrapped at width 5.
    ''' </summary>
    Public 生活状態_歩行_必要性 As String
    Public 生活状態_食事_必要性 As String
    Public 生活状態_排泄_必要性 As String
    Public 生活状態_入浴_必要性 As String
    Public 生活状態_整容_必要性 As String
    Public 生活状態_意思疎通_必要性 As String
    Public 生活状態_その他_必要性 As String

    ''' <summary>
    ''' Printed in the fourth column of the 生活状態 table, wrapped at width 5.
    ''' </summary>
    Public 生活状態_歩行_介助 As String
    Public 生活状態_食事_介助 As String
    Public 生活状態_排泄_介助 As String
    Public 生活状態_入浴_介助 As String
    Public 生活状態_整容_介助 As String
    Public 生活状態_意思疎通_介助 As String
    Public 生活状態_その他_介助 As String

    ''' <summary>
    ''' Replaced by a new instance on each successful LoadData; the parameterless constructor also
    ''' creates an empty one so saving and printing work before any load.
    ''' </summary>
    Public Property 記録2データ As cデータ_提供サービス計画書_利用者状況記録2
    Public Property 記録3データ As cデータ_提供サービス計画書_利用者状況記録3


    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    ''' <summary>
    ''' Chains to the two-argument constructor for the key registration, then creates empty
    ''' companions; that overload does not create them.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_利用者状況記録1")

        記録2データ = New cデータ_提供サービス計画書_利用者状況記録2
        記録3データ = New cデータ_提供サービス計画書_利用者状況記録3

    End Sub
    ''' <summary>
    ''' Callers using this overload directly get 記録2データ and 記録3データ as Nothing until LoadData runs or
    ''' they are assigned.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        'キー項目（更新条件に加える）
        ModifyList("FK_計画基準")
        ModifyList("計画書番号")

        ModifyList("サービス区分")

        ModifyList("FK_利用者")
        ModifyList("利用者_氏名")

    End Sub

    ''' <summary>
    ''' The companions are loaded only when the base load succeeds; on failure the old companion
    ''' instances are kept and False is returned.
    ''' </summary>
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim r As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        If Not r Then
            Return r
        Else
            ' The three key values are formatted as quoted literals. For example, FK_利用者 O'Neil,
            ' plan basis 5 and category 2 give [FK_利用者] = 'O''Neil' And [FK_計画基準] ='5' And
            ' [サービス区分] = '2'.
            Dim s As String = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}' And [サービス区分] = '{2}'", Replace(Me.FK_利用者, "'", "''"), Me.FK_計画基準, Me.サービス区分)
            記録2データ = New cデータ_提供サービス計画書_利用者状況記録2
            記録2データ.LoadData("T_サービス計画_提供_利用者状況記録2", s, "")

            記録3データ = New cデータ_提供サービス計画書_利用者状況記録3
            記録3データ.LoadData("T_サービス計画_提供_利用者状況記録3", s, "")
            ' The companions' own LoadData results are not examined; True follows from the base
            ' load alone.
            Return True
        End If
    End Function

    ''' <summary>
    ''' On insert, all five key values are pushed into each companion before it is saved as new, so
    ''' they join to this row. On update, only the user key and name are refreshed, from the user
    ''' currently selected in mFirstCare_共通情報, and each companion is saved with its own 更新キー. adoObj
    ''' is not used, and True is returned without checking the companions' save results.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
            記録2データ.サービス区分 = Me.サービス区分
            記録2データ.FK_計画基準 = Me.FK_計画基準
            記録2データ.計画書番号 = Me.計画書番号
            記録2データ.FK_利用者 = Me.FK_利用者
            記録2データ.利用者_氏名 = Me.利用者_氏名
            記録2データ.SaveData(True, "", "")
            記録3データ.サービス区分 = Me.サービス区分
            記録3データ.FK_計画基準 = Me.FK_計画基準
            記録3データ.計画書番号 = Me.計画書番号
            記録3データ.FK_利用者 = Me.FK_利用者
            記録3データ.利用者_氏名 = Me.利用者_氏名
            記録3データ.SaveData(True, "", "")
        Else
            記録2データ.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            記録2データ.利用者_氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
            記録2データ.SaveData(False, "", 記録2データ.更新キー)
            記録3データ.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            記録3データ.利用者_氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
            記録3データ.SaveData(False, "", 記録3データ.更新キー)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Groups the four texts of one 生活状態 area, so the table rows can be built in a single loop.
    ''' </summary>
    Private Class c必要性Str
        Public 見出し As String
        Public 本文 As String
        Public 介助 As String
        Public 必要性 As String
    End Class

    ''' <summary>
    ''' Lines already used on the current page. It is reset to 0 on each page break and read by
    ''' Int書き込み可能行数 to size the space left. It is set to 0 at the start of each PrintKeikakusyo call.
    ''' </summary>
    Dim Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Line capacity of every page after the first. Int書き込み可能行数 uses a fixed 25 for the first page
    ''' instead.
    ''' </summary>
    Dim Int2ページ目以降行数 As Integer = 65
    ''' <summary>
    ''' Appends cells for every section to printDataList while RefTop tracks the vertical position.
    ''' When a section spills over, the current list goes to m印刷処理.PrintDataListOfList and to PDL2,
    ''' and a fresh list starts at RefTop 200. Because printDataList is ByRef, the caller gets back
    ''' the last, unfinished page, which is not added to PrintDataListOfList here. kd only supplies
    ''' the plan number for the header.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal kd As cデータ_提供サービス計画書_基本, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, Optional ByVal iIsヘッダー印刷なし As Boolean = False, Optional ByVal iIs訪問看護 As Boolean = False)



        ' Completed pages in order, kept so headers and page numbers can be stamped after all
        ' content is laid out.
        Dim PDL2 As New List(Of List(Of c印刷_Cell))
        Dim List01_見出し As List(Of m印刷処理.c複数行)
        Dim list1 As List(Of List(Of m印刷処理.c複数行))
        Dim LineData As m印刷処理.c複数行
        Dim i As Integer
        Dim LineWidth() As Integer
        Dim maxLine As Integer

        list1 = New List(Of List(Of m印刷処理.c複数行))
        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行

        '''''''''''''''''''''''''''''' 1ページ目のデータ
        maxLine = 0
        ReDim LineWidth(0)
        maxLine = 0
        i = 0
        ' Starting at 0 makes the first pagination call see the full 25-line first-page capacity,
        ' whatever RefTop the caller passed in.
        Int1ページ目書き込み行 = 0

        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行
        ' Each single-cell section wraps its heading to a narrow width (8 here) and its body to
        ' 36, then prints through PrintKeikakusyoBody1.
        LineData.見出し = m印刷処理.MakeSentence("【健康状態】", _
                                               8, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録3データ.健康状態, _
                                               36, vbNewLine, False)

        ' Sizes both arrays to indices 0..行数, so the heading and body cover the same range. The
        ' print routines draw from index 1, so element 0 is never printed.
        ReDim Preserve LineData.見出し(LineData.行数)
        ReDim Preserve LineData.本文(LineData.行数)
        List01_見出し.Add(LineData)
        list1.Add(List01_見出し)

        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行
        LineData.見出し = m印刷処理.MakeSentence("【通院状況】", _
                                               8, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録3データ.通院状況, _
                                               36, vbNewLine, False)

        ReDim Preserve LineData.見出し(LineData.行数)
        ReDim Preserve LineData.本文(LineData.行数)
        List01_見出し.Add(LineData)
        list1.Add(List01_見出し)

        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行
        LineData.見出し = m印刷処理.MakeSentence("【ご家族の習慣的・個別的な介護方法】", _
                                               9, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録3データ.家族の介護方法, _
                                               36, vbNewLine, False)

        ReDim Preserve LineData.見出し(LineData.行数)
        ReDim Preserve LineData.本文(LineData.行数)
        List01_見出し.Add(LineData)
        list1.Add(List01_見出し)


        Dim RowCount As Integer = 0
        Dim Page数 As Integer = 0
        ' ChangePageList groups the rows into pages. The first group continues the current page,
        ' which has Int書き込み可能行数(Page数) lines free, and later groups use 65-line pages.
        Dim PageList As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(list1, Int書き込み可能行数(Page数), Int2ページ目以降行数, True)


        Dim iPage As Integer = 0
        For Each List01 As List(Of List(Of m印刷処理.c複数行)) In PageList
            iPage += 1
            ' Every group after the first begins a new page: RefTop moves to 200, the line count
            ' restarts, Page数 advances and the finished cell list is handed off. The same four
            ' steps recur before each later section's page breaks.
            If iPage <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PDL2.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            RowCount = 0
            For Each Row As List(Of m印刷処理.c複数行) In List01
                RowCount += 1
                ' Accumulates wrapped lines so the next section's ChangePageList call knows how
                ' much of the current page is used. Only the first cell's 行数 counts, which is why
                ' multi-cell rows are equalised first.
                Int1ページ目書き込み行 += Row(0).行数
                PrintKeikakusyoBody1(iPage, printDataList, RefTop, Row, RowCount, printWidth)
            Next
        Next


        '''''''''''''''''''''''''''''' 2ページ目以降　文字数が長いので複数行物を描画


        If RefTop >= 2200 Then
            ' A forced break when the cursor is at or below 2200, so the 生活状態 title and its table
            ' start on a fresh page.
            RefTop = 200
            Int1ページ目書き込み行 = 0
            Page数 += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            PDL2.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
        End If
        ' Draws the two-part header row of the 生活状態 table and moves RefTop below it.
        PrintKeikakusyoBody2Tytle(printDataList, RefTop, printWidth)


        Dim Str列() As c必要性Str
        ' Seven rows, indices 0 to 6, one per area, in fixed print order.
        ReDim Str列(6)
        Str列(0) = New c必要性Str
        Str列(0).見出し = "歩　　行"
        Str列(0).本文 = 生活状態_歩行
        Str列(0).介助 = 生活状態_歩行_介助
        Str列(0).必要性 = 生活状態_歩行_必要性
        Str列(1) = New c必要性Str
        Str列(1).見出し = "食　　事"
        Str列(1).本文 = 生活状態_食事
        Str列(1).介助 = 生活状態_食事_介助
        Str列(1).必要性 = 生活状態_食事_必要性
        Str列(2) = New c必要性Str
        Str列(2).見出し = "排　　泄"
        Str列(2).本文 = 生活状態_排泄
        Str列(2).介助 = 生活状態_排泄_介助
        Str列(2).必要性 = 生活状態_排泄_必要性
        Str列(3) = New c必要性Str
        Str列(3).見出し = "入　　浴"
        Str列(3).本文 = 生活状態_入浴
        Str列(3).介助 = 生活状態_入浴_介助
        Str列(3).必要性 = 生活状態_入浴_必要性
        Str列(4) = New c必要性Str
        Str列(4).見出し = "整　　容"
        Str列(4).本文 = 生活状態_整容
        Str列(4).介助 = 生活状態_整容_介助
        Str列(4).必要性 = 生活状態_整容_必要性
        Str列(5) = New c必要性Str
        Str列(5).見出し = "意思疎通"
        Str列(5).本文 = 生活状態_意思疎通
        Str列(5).介助 = 生活状態_意思疎通_介助
        Str列(5).必要性 = 生活状態_意思疎通_必要性
        Str列(6) = New c必要性Str
        Str列(6).見出し = "その他"
        Str列(6).本文 = 生活状態_その他
        Str列(6).介助 = 生活状態_その他_介助
        Str列(6).必要性 = 生活状態_その他_必要性

        list1 = New List(Of List(Of m印刷処理.c複数行))

        Dim data As c必要性Str

        For Each data In Str列
            ' Two slots, one per cell of the row: area label with text, and 必要性 with 介助.
            ReDim LineWidth(1)
            maxLine = 0

            List01_見出し = New List(Of m印刷処理.c複数行)
            LineData = New m印刷処理.c複数行
            LineData.見出し = m印刷処理.MakeSentence(data.見出し, _
                                                   8, vbNewLine, False)
            LineData.本文 = m印刷処理.MakeSentence(data.本文, _
                                                   14, vbNewLine, False)

            LineWidth(0) = LineData.行数
            List01_見出し.Add(LineData)

            LineData = New m印刷処理.c複数行
            LineData.見出し = m印刷処理.MakeSentence(data.必要性, _
                                                      5, vbNewLine, False)
            LineData.本文 = m印刷処理.MakeSentence(data.介助, _
                                                  5, vbNewLine, False)
            LineWidth(1) = LineData.行数
            List01_見出し.Add(LineData)

            ' The row height is the larger cell's line count. If the text cell wraps to 3 lines
            ' and the 必要性/介助 cell to 5, maxLine is 5 and both cells draw 5 lines.
            For Each i In LineWidth
                If i > maxLine Then
                    maxLine = i
                End If
            Next
            For Each LineData In List01_見出し
                LineData.行数 = maxLine
            Next
            For Each LineData In List01_見出し
                ' Pads or truncates every array to indices 0..maxLine so the four columns of the
                ' row line up.
                ReDim Preserve LineData.見出し(maxLine)
                ReDim Preserve LineData.本文(maxLine)
            Next
            list1.Add(List01_見出し)
        Next

        PageList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ' Page数 and Int1ページ目書き込み行 now reflect the first section, so the space left on the current
        ' page is computed from them.
        PageList = m印刷処理.ChangePageList(list1, Int書き込み可能行数(Page数), Int2ページ目以降行数, True)


        iPage = 0
        For Each List01 As List(Of List(Of m印刷処理.c複数行)) In PageList
            iPage += 1
            If iPage <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PDL2.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            RowCount = 0
            For Each Row As List(Of m印刷処理.c複数行) In List01
                RowCount += 1
                ' Adds the equalised row height to the running line count.
                Int1ページ目書き込み行 += Row(0).行数
                PrintKeikakusyoBody3(iPage, printDataList, RefTop, Row, RowCount, printWidth)
            Next
        Next


        list1 = New List(Of List(Of m印刷処理.c複数行))
        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行
        ' Heading wrapped at 10, body at 36. The content comes from 記録2データ, unlike the first three
        ' sections, which use 記録3データ.
        LineData.見出し = m印刷処理.MakeSentence("【ケアプランの概要】", _
                                               10, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録2データ.ケアプランの概要, _
                                               36, vbNewLine, False)

        ReDim Preserve LineData.見出し(LineData.行数)
        ReDim Preserve LineData.本文(LineData.行数)
        List01_見出し.Add(LineData)
        list1.Add(List01_見出し)

        PageList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        PageList = m印刷処理.ChangePageList(list1, Int書き込み可能行数(Page数), Int2ページ目以降行数, True)


        iPage = 0
        For Each List01 As List(Of List(Of m印刷処理.c複数行)) In PageList
            iPage += 1
            If iPage <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PDL2.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            RowCount = 0
            For Each Row As List(Of m印刷処理.c複数行) In List01
                RowCount += 1
                Int1ページ目書き込み行 += Row(0).行数
                PrintKeikakusyoBody1(iPage, printDataList, RefTop, Row, RowCount, printWidth)
            Next
        Next

        ' The break threshold here is 2400, lower on the page than the 2200 used before the 生活状態
        ' title.
        If RefTop >= 2400 Then
            RefTop = 200
            Int1ページ目書き込み行 = 0
            Page数 += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            PDL2.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
        End If

        PrintKeikakusyoBody4Tytle(printDataList, RefTop, printWidth)


        list1 = New List(Of List(Of m印刷処理.c複数行))
        ReDim LineWidth(1)
        maxLine = 0

        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行
        LineData.見出し = m印刷処理.MakeSentence("曜日・時間", _
                                               8, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録2データ.希望サービス曜日時間, _
                                               10, vbNewLine, False)
        LineWidth(0) = LineData.行数
        List01_見出し.Add(LineData)

        LineData = New m印刷処理.c複数行
        LineData.見出し = m印刷処理.MakeSentence("内　容", _
                                               5, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録2データ.希望サービス内容, _
                                               23, vbNewLine, False)
        LineWidth(1) = LineData.行数
        List01_見出し.Add(LineData)

        ' Same equalisation as the 生活状態 rows, so both cells report and draw maxLine lines.
        For Each i In LineWidth
            If i > maxLine Then
                maxLine = i
            End If
        Next
        For Each LineData In List01_見出し
            LineData.行数 = maxLine
        Next
        For Each LineData In List01_見出し
            ReDim Preserve LineData.見出し(maxLine)
            ReDim Preserve LineData.本文(maxLine)
        Next
        list1.Add(List01_見出し)

        PageList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ' The single row either fits in what remains of the current page or is moved onward by
        ' ChangePageList.
        PageList = m印刷処理.ChangePageList(list1, Int書き込み可能行数(Page数), Int2ページ目以降行数, True)
        iPage = 0
        For Each List01 As List(Of List(Of m印刷処理.c複数行)) In PageList
            iPage += 1
            If iPage <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PDL2.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            RowCount = 0
            For Each Row As List(Of m印刷処理.c複数行) In List01
                RowCount += 1
                Int1ページ目書き込み行 += Row(0).行数
                PrintKeikakusyoBody4(iPage, printDataList, RefTop, Row, RowCount, printWidth)
            Next
        Next


        list1 = New List(Of List(Of m印刷処理.c複数行))
        List01_見出し = New List(Of m印刷処理.c複数行)
        LineData = New m印刷処理.c複数行
        ' Last section. Its heading wraps at width 7 and its body at 36.
        LineData.見出し = m印刷処理.MakeSentence("【サービス提供上の留意点】", _
                                        7, vbNewLine, False)
        LineData.本文 = m印刷処理.MakeSentence(Me.記録2データ.サービス提供上の留意点, _
                                               36, vbNewLine, False)

        ReDim Preserve LineData.見出し(LineData.行数)
        ReDim Preserve LineData.本文(LineData.行数)
        List01_見出し.Add(LineData)
        list1.Add(List01_見出し)

        PageList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        PageList = m印刷処理.ChangePageList(list1, Int書き込み可能行数(Page数), Int2ページ目以降行数, True)


        iPage = 0
        For Each List01 As List(Of List(Of m印刷処理.c複数行)) In PageList
            iPage += 1
            ' Here Page数 and Int1ページ目書き込み行 are not advanced. No later step reads them, since no
            ' further pagination follows.
            If iPage <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PDL2.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            RowCount = 0
            For Each Row As List(Of m印刷処理.c複数行) In List01
                RowCount += 1
                PrintKeikakusyoBody1(iPage, printDataList, RefTop, Row, RowCount, printWidth)
            Next
        Next


        ' Pages are numbered in layout order. With two breaks, PDL2 holds two lists numbered 1 and
        ' 2, and the unfinished current list gets 3.
        Dim addPage As Integer = 1
        For Each PD As List(Of c印刷_Cell) In PDL2
            PrintHeader(kd, printWidth, PD, addPage, iIsヘッダー印刷なし, iIs訪問看護)

            addPage += 1
        Next
        '前のページに追加して現在のページを追加
        PrintHeader(kd, printWidth, printDataList, addPage, iIsヘッダー印刷なし, iIs訪問看護)

    End Sub


    ''' <summary>
    ''' Adds the header cells (optional out-of-frame date, user, plan number, creation date,
    ''' creator) and a page number to pdList. With iIsヘッダー印刷なし the header cells are skipped but the
    ''' page number is still added.
    ''' </summary>
    Private Sub PrintHeader(ByVal kd As cデータ_提供サービス計画書_基本, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, Optional ByVal iIsヘッダー印刷なし As Boolean = False, Optional ByVal iIs訪問看護 As Boolean = False)

        Dim 作成年月日Left As Integer
        Dim c As c印刷_Cell
        Dim 作成年月日Top As Integer

        If Not iIsヘッダー印刷なし Then

            ' The out-of-frame date cell appears only when the print setting holds a date, which
            ' is then shown in 和暦 form at the top-left.
            If Not mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then

                c = New c印刷_Cell
                pdList.Add(c)
                With c
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = " 作成年月日　　　年　　月　　日"
                    Else
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 500
                    .left = 0
                    .top = 0
                    .height = 50
                End With
            End If
            ' The user block starts at left 1300. 作成年月日Top is never assigned in this method, so
            ' its top is 20.
            c = New c印刷_Cell
            pdList.Add(c)
            With c
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "利用者:" & mCashManager.Get利用者情報(Me.FK_利用者).simei
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 1300
                作成年月日Left = .left
                .top = 作成年月日Top + 20
                .height = 30
                .width = 50
            End With

            ' Each CellCopy down places the next 30-high line of the block under the previous one:
            ' plan number, creation date, creator.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.Text1 = "No." & Space(2) & kd.計画書番号 & Space(2)

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            ' iIs訪問看護 only changes the label text; the date itself is printed only when 作成日 is
            ' set.
            If Not mAdo.isNullDate(作成日) Then
                If iIs訪問看護 = True Then
                    c.Text1 = "作成日:" & fc.d日付関係.和暦YMD(作成日, False)
                Else
                    c.Text1 = "作成年月日:" & fc.d日付関係.和暦YMD(作成日, False)
                End If
            Else
                If iIs訪問看護 = True Then
                    c.Text1 = "作成日:"
                Else
                    c.Text1 = "作成年月日:"
                End If
            End If

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.Text1 = "作成者:" & Me.作成者
        End If

        ' The page number comes from a copy of a blank cell, then is placed explicitly at top
        ' 2750, centred across printWidth, with no frame.
        c = New c印刷_Cell
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .top = 2750
            .left = 0
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = PageNo
            .NoFrame = True
        End With
    End Sub

    ''' <summary>
    ''' Draws one row of a single-cell section: a grey 420-wide framed label box on the left and a
    ''' framed white body box to its right, each with one unframed text cell per wrapped line.
    ''' RefTop advances by the label box height.
    ''' </summary>
    Private Sub PrintKeikakusyoBody1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim LineSpacing As Integer = 35
        Dim BehaviourType As Integer = 0
        Dim T1 As Integer = RefTop
        Dim str As String()


        Dim c1, c2 As c印刷_Cell
        str = StrList(0).見出し
        ' Guarantees that index 1 exists. An empty or one-element array gets one blank printable
        ' line. ReDim Preserve gives the local str a new array, so the row data is not changed.
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        ' If the first heading line contains a carriage return, the line pitch drops from 35 to
        ' 10.
        If InStr(str(1), vbCr) > 0 Then
            LineSpacing = 10
        End If


        c1 = New c印刷_Cell
        pdList.Add(c1)

        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' Height depends on the heading's line count. With 行数 4 (Length 5) at pitch 35, it is
            ' 4 × 35 + 10 = 150.
            .height = (str.Length - 1) * LineSpacing + 10
            .width = 420
            .BackColor = mPrintBackColor_Gray
        End With
        ' The next row starts directly below this box.
        RefTop = c1.top + c1.height


        ' The first text line sits inside the frame, offset 10 down and 1 right. Later lines are
        ' copied downward one pitch each.
        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(0).本文
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        ' The body box is copied to the right of the label, and only its width and colour are
        ' changed. It stretches to printWidth less its left edge.
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Body text is offset 5 down rather than 10 as in the label column.
            .top = .top + 5
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

    End Sub

    ''' <summary>
    ''' Draws the 生活状態 table header and moves RefTop 50 down. The left cell is 1050 wide, the width
    ''' the label and text columns of PrintKeikakusyoBody3 add up to (420 + 630).
    ''' </summary>
    Private Sub PrintKeikakusyoBody2Tytle(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim c1 As c印刷_Cell
        c1 = New c印刷_Cell
        pdList.Add(c1)

        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "生活状態"
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            .height = 50
            .width = 1020 + 30
            .BackColor = mPrintBackColor_Gray
        End With
        RefTop = c1.top + c1.height

        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .Text1 = "援助の必要性"
            ' The 援助の必要性 cell takes what is left of printWidth after the 1050-wide left cell.
            .width = printWidth - 1050
        End With
    End Sub
    ''' <summary>
    ''' Draws one 生活状態 row as four framed columns: a grey 420-wide area label, a 630-wide text, a
    ''' 260-wide 必要性 and a 510-wide 介助. The label's line count sets the box height, and RefTop
    ''' advances by it. Only the label cell is grey.
    ''' </summary>
    Private Sub PrintKeikakusyoBody3(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim LineSpacing As Integer = 35
        Dim BehaviourType As Integer = 0
        Dim T1 As Integer = RefTop
        Dim str As String()

        Dim c1, c2 As c印刷_Cell
        str = StrList(0).見出し
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        If InStr(str(1), vbCr) > 0 Then
            LineSpacing = 10
        End If

        c1 = New c印刷_Cell
        pdList.Add(c1)

        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            .height = (str.Length - 1) * LineSpacing + 10
            .width = 420
        End With
        RefTop = c1.top + c1.height

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .BackColor = Color.White
            ' Unlike PrintKeikakusyoBody1, the area label is centred and its text cell has a white
            ' background.
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = .top + 10
            .left = .left + 1
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(0).本文
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = 630
            .BackColor = Color.White
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(1).見出し
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        ' StrList(1) holds 必要性 in 見出し and 介助 in 本文, so the third and fourth columns come from the
        ' second cell of the row.
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = 260
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = .top + 5
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(1).本文
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = 510
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = .top + 5
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next
    End Sub
    ''' <summary>
    ''' Draws a full-width grey title row 50 high and moves RefTop below it.
    ''' </summary>
    Private Sub PrintKeikakusyoBody4Tytle(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim c1 As c印刷_Cell
        c1 = New c印刷_Cell
        pdList.Add(c1)

        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "希望するサービス内容"
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            .height = 50
            .width = printWidth
            .BackColor = mPrintBackColor_Gray
        End With
        RefTop = c1.top + c1.height
    End Sub
    Private Sub PrintKeikakusyoBody4(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim LineSpacing As Integer = 35
        Dim BehaviourType As Integer = 0
        Dim T1 As Integer = RefTop
        Dim str As String()

        Dim c1, c2 As c印刷_Cell
        str = StrList(0).見出し
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        If InStr(str(1), vbCr) > 0 Then
            LineSpacing = 10
        End If


        c1 = New c印刷_Cell
        pdList.Add(c1)

        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            .height = (str.Length - 1) * LineSpacing + 10
            .width = 260
            .BackColor = mPrintBackColor_Gray
        End With
        RefTop = c1.top + c1.height

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(0).本文
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = 420
            .BackColor = Color.White
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(1).見出し
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = 260
            .BackColor = mPrintBackColor_Gray
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            ' The second label's text is offset 2 to the right, against 1 for the first label.
            .left = .left + 2
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next

        str = StrList(1).本文
        If str.Length <= 1 Then
            ReDim Preserve str(1)
        End If
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)
        With c1
            .NoFrame = False
            .width = 880
            .BackColor = Color.White
        End With

        c2 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .height = LineSpacing
        End With

        For i = 2 To str.Length - 1
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = str(i)
        Next
    End Sub
    ''' <summary>
    ''' Free lines on the current page. On the first page it is 25 minus lines used, for example 25
    ''' − 10 = 15. On later pages it is 65 minus lines used, for example 65 − 40 = 25.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer
        If Page数 = 0 Then
            Return 25 - Int1ページ目書き込み行
        Else
            Return Int2ページ目以降行数 - Int1ページ目書き込み行
        End If
    End Function

End Class
