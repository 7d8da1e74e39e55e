''' <summary>
''' Holds the fields of a day-service provision plan and turns them into positioned c印刷_Cell objects
''' for printing. PrintKeikakusyo draws the sections from top to bottom, passing a vertical cursor
''' (RefTop) by reference through every step. Free-text sections go through the same steps:
''' MakeSentence wraps them, rows are padded to equal line counts, m印刷処理.ChangePageList splits them
''' against a remaining-line budget, and a PrintBody routine draws each row. PrintPageBreak closes
''' the current cell list into m印刷処理.PrintDataListOfList and ThisBlockPdList, starts a new list and
''' reprints the header. Derived classes supply the title, statement texts, provider cache and the
''' closing consent/issue block, and can build it from the Protected PrintParts helpers.
''' </summary>
Public MustInherit Class Abstractデータ_提供サービス計画書_通所系共通
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

    '**********************************************
    '### 基本情報
    Public FK_計画基準 As Integer

    ''' <summary>
    ''' Copied from the parent basic-info record on new creation and printed as "No. " in every page
    ''' header.
    ''' </summary>
    Public 計画書番号 As Integer

    Public FK_利用者 As String
    Public 利用者名 As String
    ''' <summary>
    ''' Set from the parent's 計画基準日 on new creation; it is used for the header date and as the
    ''' reference day for the printed age.
    ''' </summary>
    Public 作成年月日 As Date

    ''' <summary>
    ''' When empty, the header prints the label followed by 16 spaces so the underlined field keeps
    ''' its width.
    ''' </summary>
    Public 作成者名 As String '枠外の方に出力する
    '### データ項目
    Public 解決すべき課題 As String
    ''' <summary>
    ''' Printed in the goals row: 解決すべき課題 is wrapped at 24 characters per line, while 長期目標 and 短期目標
    ''' are wrapped at 12.
    ''' </summary>
    Public 長期目標 As String
    Public 短期目標 As String
    Public 本人家族の希望 As String
    Public お願い As String
    '###送迎
    Public 送り_有無 As String
    ''' <summary>
    ''' Compared against exactly "有" or "無" when the schedule is drawn; any other value leaves both
    ''' choices uncircled.
    ''' </summary>
    Public 迎え_有無 As String

    '###プログラム
    Public プログラム_時刻1 As Date
    ''' <summary>
    ''' Times 1 to 16 fill the time column of the schedule one row each; a value that
    ''' mAdo.isNullDate treats as empty leaves its cell blank.
    ''' </summary>
    Public プログラム_時刻2 As Date
    Public プログラム_時刻3 As Date
    Public プログラム_時刻4 As Date
    Public プログラム_時刻5 As Date
    Public プログラム_時刻6 As Date
    Public プログラム_時刻7 As Date
    Public プログラム_時刻8 As Date
    Public プログラム_時刻9 As Date
    Public プログラム_時刻10 As Date
    Public プログラム_時刻11 As Date
    Public プログラム_時刻12 As Date
    Public プログラム_時刻13 As Date
    Public プログラム_時刻14 As Date
    Public プログラム_時刻15 As Date
    Public プログラム_時刻16 As Date

    ''' <summary>
    ''' Each content text is cut to its first 14 characters with Left, with no wrapping; rows print
    ''' in the order 1 to 5, then 14_旧昼食, then 6 to 13.
    ''' </summary>
    Public プログラム_内容1 As String
    Public プログラム_内容2 As String
    Public プログラム_内容3 As String
    Public プログラム_内容4 As String
    Public プログラム_内容5 As String
    Public プログラム_内容6 As String
    Public プログラム_内容7 As String
    Public プログラム_内容8 As String
    Public プログラム_内容9 As String
    Public プログラム_内容10 As String
    Public プログラム_内容11 As String
    Public プログラム_内容12 As String
    Public プログラム_内容13 As String

    ''' <summary>
    ''' Printed in the schedule between 内容5 and 内容6, so it takes the seventh content row.
    ''' </summary>
    Public プログラム_内容14_旧昼食 As String

    '### 個別援助項目
    Public 項目_午前 As String
    ''' <summary>
    ''' Morning, daytime and afternoon items make up the three rows of the individual-support table;
    ''' each row wraps 項目 at 5, 内容 at 8 and 留意事項 at 14 characters.
    ''' </summary>
    Public 項目_日中 As String
    Public 項目_午後 As String
    Public 内容_午前 As String
    Public 内容_日中 As String
    Public 内容_午後 As String
    Public 留意事項_午前 As String
    Public 留意事項_日中 As String
    Public 留意事項_午後 As String



    ''' <summary>
    ''' Both times are formatted with 時間HM into the provision-time cells of the weekly table,
    ''' without a null check.
    ''' </summary>
    Public 提供開始時刻 As Date
    Public 提供終了時刻 As Date
    ''' <summary>
    ''' Printed as-is before "時間以上" and "時間未満"; an empty value prints two spaces so the gap stays
    ''' visible.
    ''' </summary>
    Public 報酬区分_最低時間 As String
    Public 報酬区分_最高時間 As String
    ''' <summary>
    ''' Each flag prints as "■" when set and "□" otherwise, under the matching weekday header.
    ''' </summary>
    Public Is利用予定_月 As Boolean
    Public Is利用予定_火 As Boolean
    Public Is利用予定_水 As Boolean
    Public Is利用予定_木 As Boolean
    Public Is利用予定_金 As Boolean
    Public Is利用予定_土 As Boolean
    Public Is利用予定_日 As Boolean

    '## 評価
    Public 評価年月日 As Date
    ''' <summary>
    ''' Printed as-is in the last cell of the evaluation header row.
    ''' </summary>
    Public 評価者名 As String
    ''' <summary>
    ''' Wrapped at 29 characters per line and drawn by PrintBody評価 in the 1070-wide box under the
    ''' evaluation header.
    ''' </summary>
    Public 評価 As String

    ''' <summary>
    ''' Factory that derived classes implement; Createデータインスタンス only forwards to it.
    ''' </summary>
    Public MustOverride Function Createデータ_提供サービス計画書_通所系インスタンス() As cデータ_基本

    ''' <summary>
    ''' Printed in the header title cell, or on the line below "介護予防" when the preventive flag is
    ''' on.
    ''' </summary>
    Protected MustOverride ReadOnly Property 計画書タイトル() As String
    Protected MustOverride ReadOnly Property 提供証明文() As String
    ''' <summary>
    ''' Passed to GetKobetuMeisyoWrapper of the provider cache to pick the provider name printed in
    ''' PrintParts同意欄_交付欄.
    ''' </summary>
    Protected MustOverride ReadOnly Property 事業所個別名称_取得番号() As Integer
    Protected MustOverride Function get印刷用CashJigyosyo() As cCashJigyosyo
    ''' <summary>
    ''' Called last by PrintKeikakusyo, after the final space check, with the cursor below the
    ''' weekly and evaluation blocks; derived classes fill it, for example from PrintParts同意欄_交付欄
    ''' and the signature helpers below.
    ''' </summary>
    Protected MustOverride Sub PrintBody同意欄_交付欄(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
    ''' <summary>
    ''' Both texts are measured with ByteLengthFromString, and their font shrinks as they get
    ''' longer, using the three thresholds declared below.
    ''' </summary>
    Protected MustOverride ReadOnly Property 同意文() As String
    Protected MustOverride ReadOnly Property 交付文() As String

    ''' <summary>
    ''' Set at the start of each PrintKeikakusyo call and read by PrintHeaderタイトルなど, so headers
    ''' reprinted on page breaks keep the same two-line or one-line title.
    ''' </summary>
    Private Is帳票タイトルに介護予防を付ける As Boolean

#Region "Implements Iデータ_計画書系_新規_複写_関連データ有"


    ''' <summary>
    ''' Interface entry point; the concrete instance comes from the derived class's factory.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return Me.Createデータ_提供サービス計画書_通所系インスタンス
    End Function

    ''' <summary>
    ''' 新規作成時、引数に取る親データValue_Objectを参照して、自身に設定すべきパラメータを呼ぶ。
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType throws InvalidCastException when the parent is not a Abstractデータ_提供サービス計画書_基本情報v5,
        ' so only that parent type is accepted.
        With CType(ParentData, Abstractデータ_提供サービス計画書_基本情報v5)
            FK_計画基準 = .PK_計画基準
            計画書番号 = .計画書番号
            FK_利用者 = .FK_利用者
            利用者名 = .利用者_氏名

            作成年月日 = .計画基準日


        End With
    End Sub

#End Region

    ''' <summary>
    ''' The base constructor receives the item list and table name; the four ModifyList calls then
    ''' register column names with the base class.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("FK_計画基準") '更新対象レコードの特定に利用するため
        ModifyList("計画書番号")
        ModifyList("FK_利用者")
        ' The column name registered here is "利用者_氏名", while the field on this class is 利用者名.
        ModifyList("利用者_氏名") '選択時の表示に利用
    End Sub

    ''' <summary>
    ''' Byte-length thresholds for 同意文 and 交付文: a length above 56 and up to 62 drops the font to 8,
    ''' above 62 and up to 70 to 7, and any other length keeps 9; a text measuring 60 prints at size
    ''' 8.
    ''' </summary>
    Private m同意欄_交付欄_印刷全角文字数28 As Integer = 56
    Private m同意欄_交付欄_印刷全角文字数31 As Integer = 62
    Private m同意欄_交付欄_印刷全角文字数35 As Integer = 70

    ''' <summary>
    ''' Draws the whole plan into printDataList in a fixed order: header, user info, goals, wishes,
    ''' schedule with individual support beside it, weekly table with evaluation beside it, then the
    ''' derived consent block. printDataList is ByRef because page breaks replace it with a fresh
    ''' list, so the caller ends up holding the last page.
    ''' </summary>
    Public Overridable Sub PrintKeikakusyo(ByVal mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByVal argIs介護予防 As Boolean)

        ' Collects each page closed by a page break during this call, so page numbers can be
        ' stamped afterwards; the page still open at the end is not in it.
        Dim ThisBlockPdList As List(Of List(Of c印刷_Cell))
        Dim FirstPageWritablelineCount As Integer
        ' Lines already used on the current page; each text section adds its rows' line counts,
        ' and PrintPageBreak resets it to 0.
        Dim Int1ページ目書き込み行 As Integer = 0
        Dim OneGamenWritableLineCount As Integer
        Dim Page数 As Integer
        Dim TopOf支援区分 As Integer


        Is帳票タイトルに介護予防を付ける = argIs介護予防
        ' Per-page line budget of 58, passed on as Int2ページ目以降行数 to every section.
        OneGamenWritableLineCount = 50 + 8 '標準で8が印刷 '58

        Page数 = 0
        ThisBlockPdList = New List(Of List(Of c印刷_Cell))()

        '新ページごとにリセットする,改ページの度にPageNoが必要
        'パラメータにしないのは追加の文字列があるから

        FirstPageWritablelineCount = 0
        ' Vertical cursor shared by every print step; each step reads it as its top and moves it
        ' below what it drew.
        TopOf支援区分 = 0

        ' The header leaves the cursor 50 below the title cell, and the user-info block then
        ' starts there.
        PrintHeaderタイトルなど(mデータ_基本情報, printWidth, printDataList, TopOf支援区分)
        '提供開始時刻等 (平成20.11追加)
        PrintHeader利用者情報(mデータ_基本情報, printWidth, printDataList, TopOf支援区分)
        'タイトルを印刷する(半分は介護度で埋まっている)

        PrintHeaderタイトル行(printDataList, TopOf支援区分)

        '項目の印刷
        PrintParts課題目標(mデータ_基本情報, printWidth, printDataList, Int1ページ目書き込み行, OneGamenWritableLineCount, ThisBlockPdList, FirstPageWritablelineCount, Page数, TopOf支援区分)

        ' Counts the single-line wishes header as one line of the page budget before the wishes
        ' rows are split.
        Int1ページ目書き込み行 += 1
        PrintBody2Tytle(printDataList, TopOf支援区分, printWidth)
        '本人近親者等の印刷
        PrintParts希望お願い(mデータ_基本情報, printWidth, printDataList, Int1ページ目書き込み行, OneGamenWritableLineCount, ThisBlockPdList, FirstPageWritablelineCount, Page数, TopOf支援区分)

        ' Breaks the page when less than 1200 units remain below the cursor, because the schedule
        ' block that follows is drawn in one piece and is never split across pages.
        If m印刷処理.PrintableSize.Height - TopOf支援区分 < 1200 Then
            PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, TopOf支援区分, Page数, printDataList, ThisBlockPdList) '改ページ処理
        End If
        '該当欄の印刷を行う

        Dim mScheduleTop As Integer
        mScheduleTop = 0 '概念的にはいらない印刷処理！
        ' PrintBodySchedule does not move the cursor; it reports the schedule column's bottom in
        ' mScheduleTop, so the individual-support table can start at the same top to the right of
        ' it.
        PrintBodySchedule(printDataList, TopOf支援区分, printWidth, mScheduleTop)

        ' Reserves two budget lines for the support-table heading and header row drawn next.
        Int1ページ目書き込み行 += 2

        PrintBody3Tytle(printDataList, TopOf支援区分, printWidth)

        PrintParts個別援助内容(mデータ_基本情報, printWidth, printDataList, Int1ページ目書き込み行, OneGamenWritableLineCount, ThisBlockPdList, FirstPageWritablelineCount, Page数, TopOf支援区分, mScheduleTop)
        ' Moves the cursor to whichever column ends lower, so the weekly table starts below both
        ' the schedule and the support table.
        If mScheduleTop > TopOf支援区分 Then TopOf支援区分 = mScheduleTop
        ' A smaller reserve than before the schedule: the weekly table is about 300 units tall
        ' before the evaluation text.
        If m印刷処理.PrintableSize.Height - TopOf支援区分 < 300 Then
            PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, TopOf支援区分, Page数, printDataList, ThisBlockPdList) '改ページ処理
        End If


        Dim mSyukanTop As Integer
        ' PrintBody週間 leaves the cursor under the evaluation header on the right and returns the
        ' bottom of its weekday-mark row in mSyukanTop.
        PrintBody週間(printDataList, TopOf支援区分, printWidth, mSyukanTop)

        '評価の欄
        PrintParts評価(mデータ_基本情報, printWidth, printDataList, Int1ページ目書き込み行, OneGamenWritableLineCount, ThisBlockPdList, FirstPageWritablelineCount, Page数, TopOf支援区分, mSyukanTop)
        ' As with the schedule, the cursor moves to the lower of the weekly table and the
        ' evaluation text.
        If mSyukanTop > TopOf支援区分 Then TopOf支援区分 = mSyukanTop


        ' Keeps at least 500 units for the derived consent/issue block; otherwise it moves to a
        ' new page.
        If m印刷処理.PrintableSize.Height - TopOf支援区分 < 500 Then
            PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, TopOf支援区分, Page数, printDataList, ThisBlockPdList) '改ページ処理
        End If

        PrintBody同意欄_交付欄(printDataList, TopOf支援区分, printWidth)

        'ページ数の横書き

        Dim PageNo As Integer
        ' Pages closed by breaks are numbered 1..n in order, and the page still open gets n+1;
        ' after two breaks the pages read 1, 2 and 3.
        PageNo = 1
        For Each mPrintDataList In ThisBlockPdList
            PrintPageNo(printWidth, mPrintDataList, PageNo)
            PageNo += 1
        Next
        PrintPageNo(printWidth, printDataList, PageNo)
    End Sub
    ''' <summary>
    ''' Builds one three-column row (issue, long-term, short-term goals), gives the three columns
    ''' the same line count, pads them to at least six slots, and lets ChangePageList split it
    ''' against the lines left on the page. Every resulting page after the first starts with a page
    ''' break. printDataList and the counters are ByRef so the break's new list and reset values
    ''' flow back to PrintKeikakusyo, and ThisBlockPdList is shared by reference.
    ''' </summary>
    Private Sub PrintParts課題目標(ByVal mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef Int1ページ目書き込み行 As Integer, ByVal Int2ページ目以降行数 As Integer, ByVal ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef GyoKaisu As Integer, ByRef Page数 As Integer, ByRef RefTop As Integer)
        Dim st As m印刷処理.c複数行
        Dim mPrintDataList As List(Of List(Of m印刷処理.c複数行))
        mPrintDataList = New List(Of List(Of m印刷処理.c複数行))()

        Dim LineCount As Integer
        Dim mLineList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim mItemStrList As List(Of m印刷処理.c複数行)
        mItemStrList = New List(Of m印刷処理.c複数行)()

        '-------------------------------
        st = New m印刷処理.c複数行()
        LineCount = 0

        Dim GyoKazu_M書き出し行数 As Integer
        GyoKazu_M書き出し行数 = 0

        Dim mLinecountList As List(Of Integer)

        mLinecountList = New List(Of Integer)()

        st = New m印刷処理.c複数行()
        ' The wrapped lines go into 本文, and the line count is read from st.行数 right after, for the
        ' maximum below.
        st.本文 = MakeSentence(解決すべき課題, 24, vbCrLf, False)
        mLinecountList.Add(st.行数)
        mItemStrList.Add(st)

        '-------------------------------
        st = New m印刷処理.c複数行()
        st.本文 = MakeSentence(長期目標, 12, vbCrLf, False)
        mLinecountList.Add(st.行数)
        mItemStrList.Add(st)

        '-------------------------------
        st = New m印刷処理.c複数行()
        st.本文 = MakeSentence(短期目標, 12, vbCrLf, False)
        mLinecountList.Add(st.行数)
        mItemStrList.Add(st)

        ' The row height is the largest line count of the three columns; for example counts 2, 4
        ' and 1 give 4.
        For Each i In mLinecountList
            If i > GyoKazu_M書き出し行数 Then GyoKazu_M書き出し行数 = i
        Next

        '最大行数に統一
        For Each S In mItemStrList
            ' Every column gets the same 行数, so later steps can read the row's height from column
            ' 0 alone.
            S.行数 = GyoKazu_M書き出し行数
        Next

        For Each S In mItemStrList
            ' Pads 本文 to upper bound 5 (six slots) when the text is short; PrintBody1 sizes the
            ' box from the array length, so the box is (6-1)*35+10 = 185 units tall even for a
            ' single line. The padded slots hold Nothing and print empty.
            If GyoKazu_M書き出し行数 <= 5 Then
                ReDim Preserve S.見出し(5)
                ReDim Preserve S.本文(5)

            Else
                ReDim Preserve S.見出し(GyoKazu_M書き出し行数)
                ReDim Preserve S.本文(GyoKazu_M書き出し行数)
            End If

        Next


        mPrintDataList.Add(mItemStrList)
        ' The first split uses the lines left on the current page (58 minus lines used), and later
        ' pages get the full 58.
        mLineList = m印刷処理.ChangePageList(mPrintDataList, Int書き込み可能行数(Page数, Int1ページ目書き込み行, Int2ページ目以降行数), Int2ページ目以降行数, True)

        Dim Pn As Integer
        Pn = 0
        For Each mPageData In mLineList
            Pn += 1

            ' Breaks before every page after the first; the break resets the cursor and the line
            ' counter, so the rows that follow are drawn under the reprinted header.
            If Pn <> 1 Then
                PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, RefTop, Page数, printDataList, ThisBlockPdList)
            End If

            '１ページ目に
            GyoKaisu = 0
            For Each RowData In mPageData
                GyoKaisu += 1
                ' Charges the row's equalized line count, not its padded height, against the page
                ' budget.
                Int1ページ目書き込み行 += RowData(0).行数
                '複数行
                PrintBody1(Pn, printDataList, RefTop, RowData, GyoKaisu, printWidth)

            Next
        Next
    End Sub
    ''' <summary>
    ''' Same wrap, equalize, pad and split steps as PrintParts課題目標, for a two-column row (wishes and
    ''' requests), both wrapped at 24 characters, drawn by PrintBody2.
    ''' </summary>
    Private Sub PrintParts希望お願い(ByVal mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef Int1ページ目書き込み行 As Integer, ByVal Int2ページ目以降行数 As Integer, ByVal ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef GyoKaisu As Integer, ByRef Page数 As Integer, ByRef RefTop As Integer)
        Dim st As m印刷処理.c複数行
        Dim mPrintDataList As List(Of List(Of m印刷処理.c複数行))
        mPrintDataList = New List(Of List(Of m印刷処理.c複数行))()

        Dim mItemStrList As List(Of m印刷処理.c複数行)
        Dim LineCount As Integer = 0

        mItemStrList = New List(Of m印刷処理.c複数行)()

        Dim mLinecountList As List(Of Integer)

        mLinecountList = New List(Of Integer)()


        st = New m印刷処理.c複数行()
        st.本文 = MakeSentence(本人家族の希望, 24, vbCrLf, False)
        mLinecountList.Add(st.行数)
        mItemStrList.Add(st)

        st = New m印刷処理.c複数行()
        st.本文 = MakeSentence(お願い, 24, vbCrLf, False)
        mLinecountList.Add(st.行数)
        mItemStrList.Add(st)


        Dim i As Integer
        ' LineCount becomes the larger of the two columns' line counts.
        For Each i In mLinecountList
            If i > LineCount Then LineCount = i
        Next

        '最大行数に統一
        For Each S In mItemStrList
            S.行数 = LineCount
        Next

        For Each S In mItemStrList
            ' Pads to upper bound 5 so the box is at least 185 units tall, as in the goals row.
            If LineCount <= 5 Then
                ReDim Preserve S.見出し(5)
                ReDim Preserve S.本文(5)

            Else
                ReDim Preserve S.見出し(LineCount)
                ReDim Preserve S.本文(LineCount)

            End If

        Next

        mPrintDataList.Add(mItemStrList)
        Dim mLineList As List(Of List(Of List(Of m印刷処理.c複数行)))

        mLineList = New List(Of List(Of List(Of m印刷処理.c複数行)))()

        mLineList = m印刷処理.ChangePageList(mPrintDataList, Int書き込み可能行数(Page数, Int1ページ目書き込み行, Int2ページ目以降行数), Int2ページ目以降行数, True)  '1page->2page（要素もーっと多い)

        Dim Pn As Integer
        Pn = 0
        For Each mPageData In mLineList
            Pn += 1

            If Pn <> 1 Then
                PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, RefTop, Page数, printDataList, ThisBlockPdList)
            End If

            '１ページ目に
            GyoKaisu = 0

            For Each RowData In mPageData

                GyoKaisu += 1
                Int1ページ目書き込み行 += RowData(0).行数


                '複数行
                PrintBody2(Pn, printDataList, RefTop, RowData, GyoKaisu, printWidth)

            Next
        Next

    End Sub
    ''' <summary>
    ''' Builds three rows (morning, daytime, afternoon), each with item, content and notes columns,
    ''' and splits and prints them like the other sections through PrintBody3 at left 710.
    ''' ScheduleTop is cleared on a page break so the schedule's bottom from the old page is not
    ''' used on the new one.
    ''' </summary>
    Private Sub PrintParts個別援助内容(ByVal mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef Int1ページ目書き込み行 As Integer, ByVal Int2ページ目以降行数 As Integer, ByVal ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef GyoKaisu As Integer, ByRef Page数 As Integer, ByRef RefTop As Integer, ByRef ScheduleTop As Integer)
        Dim st As m印刷処理.c複数行
        Dim mPrintDataList As List(Of List(Of m印刷処理.c複数行))
        mPrintDataList = New List(Of List(Of m印刷処理.c複数行))()

        Dim mItemStrList As List(Of m印刷処理.c複数行)

        Dim mLinecountList As List(Of Integer)


        '-------------------------------
        Dim mStr As List(Of List(Of String))
        ' Each inner list holds item, content and notes in that order; indexes 0 to 2 are read
        ' below.
        mStr = New List(Of List(Of String))()

        Dim mDT1 As List(Of String)

        mDT1 = New List(Of String)()
        mDT1.Add(項目_午前)
        mDT1.Add(内容_午前)
        mDT1.Add(留意事項_午前)
        mStr.Add(mDT1)

        '-------------------------------
        mDT1 = New List(Of String)()
        mDT1.Add(項目_日中)
        mDT1.Add(内容_日中)
        mDT1.Add(留意事項_日中)
        mStr.Add(mDT1)
        '-------------------------------
        mDT1 = New List(Of String)()
        mDT1.Add(項目_午後)
        mDT1.Add(内容_午後)
        mDT1.Add(留意事項_午後)
        mStr.Add(mDT1)


        Dim GyoKazu_M書き出し行数 As Integer
        GyoKazu_M書き出し行数 = 0

        Dim mLineList As List(Of List(Of List(Of m印刷処理.c複数行)))

        Dim i As Integer

        ' GyoKazu_M書き出し行数 is not reset inside this loop, so each row's line count is the maximum
        ' over that row and all earlier rows.
        For Each mDT1 In mStr

            mItemStrList = New List(Of m印刷処理.c複数行)()

            mLinecountList = New List(Of Integer)()


            st = New m印刷処理.c複数行()
            ' Column widths of 5, 8 and 14 characters match the header cells of 220, 320 and 540
            ' units.
            st.本文 = MakeSentence(mDT1(0), 5, vbCrLf, False)
            mLinecountList.Add(st.行数)
            mItemStrList.Add(st)

            st = New m印刷処理.c複数行()
            st.本文 = MakeSentence(mDT1(1), 8, vbCrLf, False)
            mLinecountList.Add(st.行数)
            mItemStrList.Add(st)

            st = New m印刷処理.c複数行()
            st.本文 = MakeSentence(mDT1(2), 14, vbCrLf, False)
            mLinecountList.Add(st.行数)
            mItemStrList.Add(st)

            For Each i In mLinecountList
                If i > GyoKazu_M書き出し行数 Then GyoKazu_M書き出し行数 = i
            Next

            '最大行数に統一
            For Each S In mItemStrList
                S.行数 = GyoKazu_M書き出し行数
            Next

            For Each S In mItemStrList
                ' Pads to upper bound 9 (ten slots), so each row is at least (10-1)*35+10 = 325
                ' units tall.
                If GyoKazu_M書き出し行数 <= 9 Then '余白の為(10)+1
                    ReDim Preserve S.見出し(9)
                    ReDim Preserve S.本文(9)

                Else
                    ReDim Preserve S.見出し(GyoKazu_M書き出し行数)
                    ReDim Preserve S.本文(GyoKazu_M書き出し行数)

                End If
            Next


            mPrintDataList.Add(mItemStrList)
        Next


        mLineList = New List(Of List(Of List(Of m印刷処理.c複数行)))()
        mLineList = m印刷処理.ChangePageList(mPrintDataList, Int書き込み可能行数(Page数, Int1ページ目書き込み行, Int2ページ目以降行数), Int2ページ目以降行数, True)  '1page->2page（要素もーっと多い)

        Dim Pn As Integer
        Pn = 0
        For Each mPageData In mLineList
            Pn += 1

            If Pn <> 1 Then
                ' Clearing ScheduleTop makes the comparison after this call use only the new
                ' page's cursor.
                ScheduleTop = 0
                PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, RefTop, Page数, printDataList, ThisBlockPdList)
            End If

            '１ページ目に
            GyoKaisu = 0

            For Each RowData In mPageData
                GyoKaisu += 1
                Int1ページ目書き込み行 += RowData(0).行数

                '複数行
                PrintBody3(Pn, printDataList, RefTop, RowData, GyoKaisu, printWidth)

            Next
        Next
    End Sub
    ''' <summary>
    ''' Wraps the single evaluation text at 29 characters, pads it to at least four slots, and
    ''' prints it through PrintBody評価 under the evaluation header. SyukanTop is cleared on a page
    ''' break for the same reason as ScheduleTop.
    ''' </summary>
    Private Sub PrintParts評価(ByVal mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef Int1ページ目書き込み行 As Integer, ByVal Int2ページ目以降行数 As Integer, ByVal ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef GyoKaisu As Integer, ByRef Page数 As Integer, ByRef RefTop As Integer, ByRef SyukanTop As Integer)
        '評価の欄
        Dim st As m印刷処理.c複数行
        Dim mPrintDataList As List(Of List(Of m印刷処理.c複数行))
        mPrintDataList = New List(Of List(Of m印刷処理.c複数行))()

        Dim mLineList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim mItemStrList As List(Of m印刷処理.c複数行)

        '-------------------------------
        Dim mLinecountList As List(Of Integer)


        Dim GyoKazu_M書き出し行数 As Integer
        GyoKazu_M書き出し行数 = 0

        mItemStrList = New List(Of m印刷処理.c複数行)()
        mLinecountList = New List(Of Integer)()

        st = New m印刷処理.c複数行()
        ' One column only, so the maximum below equals this count.
        st.本文 = MakeSentence(評価, 29, vbCrLf, False)
        mLinecountList.Add(st.行数)
        mItemStrList.Add(st)

        For Each i In mLinecountList
            If i > GyoKazu_M書き出し行数 Then GyoKazu_M書き出し行数 = i
        Next

        '最大行数に統一
        For Each S In mItemStrList
            S.行数 = GyoKazu_M書き出し行数
        Next

        For Each S In mItemStrList
            ' Pads to upper bound 3, giving a minimum box height of (4-1)*35+10 = 115 units.
            If GyoKazu_M書き出し行数 <= 3 Then '余白の為(4)+1だから
                ReDim Preserve S.見出し(3)
                ReDim Preserve S.本文(3)

            Else
                ReDim Preserve S.見出し(GyoKazu_M書き出し行数)
                ReDim Preserve S.本文(GyoKazu_M書き出し行数)
            End If

        Next

        mPrintDataList.Add(mItemStrList)
        mLineList = New List(Of List(Of List(Of m印刷処理.c複数行)))()
        mLineList = m印刷処理.ChangePageList(mPrintDataList, Int書き込み可能行数(Page数, Int1ページ目書き込み行, Int2ページ目以降行数), Int2ページ目以降行数, True)  '1page->2page（要素もーっと多い)

        Dim Pn As Integer
        Pn = 0
        For Each mPageData In mLineList
            Pn += 1

            If Pn <> 1 Then
                SyukanTop = 0
                PrintPageBreak(Int1ページ目書き込み行, mデータ_基本情報, printWidth, RefTop, Page数, printDataList, ThisBlockPdList)
            End If

            '１ページ目に
            GyoKaisu = 0
            For Each RowData In mPageData
                GyoKaisu += 1
                Int1ページ目書き込み行 += RowData(0).行数


                '複数行
                PrintBody評価(Pn, printDataList, RefTop, RowData, GyoKaisu, printWidth)

            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds a frameless, centred page number at vertical position 2820 across the full print width;
    ''' the integer PageNo is converted to text by assignment.
    ''' </summary>
    Private Sub PrintPageNo(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer)

        Dim cell As New c印刷_Cell() : pdList.Add(cell)
        With cell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .top = 2820
            .left = 0
            .width = printWidth
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .Text1 = PageNo

        End With
    End Sub

    ''' <summary>
    ''' Closes the current page and starts a new one: it resets the cursor and line counter, stores
    ''' the filled list in both the shared module list and this plan's block list, swaps in an empty
    ''' list, and reprints only the title header, not the user-info block.
    ''' </summary>
    Private Sub PrintPageBreak(ByRef Int1ページ目書き込み行 As Integer, ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef RefTop As Integer, ByRef Page数 As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)))

        ' Restarting the cursor at 0 lets the reprinted header lay out from the top of the new
        ' page.
        RefTop = 0 '１ページ目に空白を発生さす
        Int1ページ目書き込み行 = 0 'Page=1,を明示的に表しておく

        Page数 += 1

        ' Only pages closed here are added to the shared list; the last page stays in
        ' printDataList when PrintKeikakusyo returns.
        m印刷処理.PrintDataListOfList.Add(printDataList)
        ThisBlockPdList.Add(printDataList)
        ' A new list object, so cells added later do not change the stored page.
        printDataList = New List(Of c印刷_Cell)

        '*** 改ページ 次のページの作成**********************

        PrintHeaderタイトルなど(kd, printWidth, printDataList, RefTop)

        ' The header leaves the cursor 50 below the title, and 10 more keeps the continued rows
        ' off it.
        RefTop += 10 '隙間

    End Sub
    ''' <summary>
    ''' 現在のページに書き込み可能な行数を取得
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer, ByVal Int1ページ目書き込み行 As Integer, ByVal Int2ページ目以降行数 As Integer) As Integer

        ' The result depends only on the two line counts: a budget of 58 with 12 lines used leaves
        ' 46.
        Return Int2ページ目以降行数 - Int1ページ目書き込み行
    End Function
    ''' <summary>
    ''' Draws the page header: an optional date line outside the frame, the plan number at the top
    ''' left, the title at left 600, and the creator name and creation date to the right of the
    ''' title. It sets RefTop to 50 below the title's first line and is reused on every page break.
    ''' </summary>
    Private Sub PrintHeaderタイトルなど(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim C As c印刷_Cell
        Dim st(0) As String
        Dim Cash利用者情報 As cCashRiyosya 'という用途でのみ使っている
        Cash利用者情報 = mCashManager.Get利用者情報(kd.FK_利用者)

        With kd


            ' The outside-frame date row is printed only when the print setting holds a date.
            If Not mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                '枠外の文字の印刷
                C = New c印刷_Cell() : pdList.Add(C)
                With C

                    'セル内部の設定（文字の設定）
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False

                    If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = "作成年月日　　　年　　月　　日"
                        '※初期設定では今までの動作を保つ

                    Else
                        ' The setting's date is shown in Japanese era format by 和暦YMD.
                        .Text1 = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)

                    End If

                    .TextAlignH = 印刷セル_テキスト印刷位置.センター
                    .width = 570
                    .left = 0
                    .top = 0
                    .height = 50
                End With
            End If


            '左ヘッダーを印刷する
            C = New c印刷_Cell() : pdList.Add(C)
            With C
                'セル内部の設定（文字の設定）
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .NoFrame = True
                .Text1 = "No. " & kd.計画書番号

                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .left = 0
                .top = 50
                .height = 50
                .width = 600
            End With


            'タイトル
            C = New c印刷_Cell() : pdList.Add(C)
            With C
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 13
                .FontBold = True
                .NoFrame = True

                ' With the flag on, the title cell reads "介護予防" and a copy one row below carries
                ' the real title.
                If Is帳票タイトルに介護予防を付ける Then
                    .Text1 = "介護予防"
                Else
                    .Text1 = Me.計画書タイトル
                End If
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .left = 600
                .top = 50
                .height = 50
                .width = 600
            End With

            If Is帳票タイトルに介護予防を付ける Then
                Dim c介護予防 As c印刷_Cell = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)
                With c介護予防
                    .Text1 = Me.計画書タイトル
                End With
            End If


            ' Uses the first title cell, not the preventive copy, so RefTop is 50+50+50 = 150 in
            ' both cases.
            RefTop = (C.top + C.height) + 50


            '期
            C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
            With C
                If Me.作成者名 <> "" Then
                    .Text1 = "作成者氏名：" & Me.作成者名
                Else
                    .Text1 = "作成者氏名：" & Space(16)
                End If

                .Fontsize = 9
                .FontBold = False
                .FontName = "ＭＳ ゴシック"

                .height = 45
                ' Shifts the creator cell right from where the copy placed it.
                .left += 100

                .NoFrame = True
                .WithUnderLine = 1
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            End With

            ' The date cell goes under the creator cell and keeps its position and underline
            ' style.
            C = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)
            With C
                If Not mAdo.isNullDate(Me.作成年月日) Then
                    .Text1 = "作成年月日：" & fc.d日付関係.和暦YMD(Me.作成年月日, False)
                Else
                    .Text1 = "作成年月日：平成　年　月　日"
                End If

                .WithUnderLine = 1
            End With

        End With
    End Sub

    ''' <summary>
    ''' Draws the "【援助目標】" label and the header row of the goals table (890, 450 and 450 wide), and
    ''' leaves the cursor at the header row's bottom, where PrintBody1 starts.
    ''' </summary>
    Private Sub PrintHeaderタイトル行(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim ct As c印刷_Cell
        ct = New c印刷_Cell() : pdList.Add(ct)

        With ct
            .top = RefTop

            .Text1 = "【援助目標】"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .BackColor = System.Drawing.Color.White
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9

        End With

        ' This two-argument CellCopy overload places the header row below the label cell.
        ct = ct.CellCopy(pdList, 印刷セル_コピー方向.下)

        With ct
            .Text1 = "解決すべき課題（目標）"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .height = 50
            .width = 890

            .FontName = "ＭＳ ゴシック"

        End With
        ' Set before the right-hand copies; they share this row's top and height, so the value
        ' holds for all three cells.
        RefTop = ct.top + ct.height
        ' The short-term cell keeps the 450 width copied from the long-term cell.
        ct = ct.CellCopy(ct, pdList, 印刷セル_コピー方向.右, 1)

        '次に同じ行に書く場合
        With ct
            .FontName = "ＭＳ ゴシック"

            .Text1 = "長期目標"
            .width = 450

        End With

        ct = ct.CellCopy(ct, pdList, 印刷セル_コピー方向.右, 1)

        '三段目
        With ct
            .Text1 = "短期目標"


            .FontName = "ＭＳ ゴシック"
        End With

    End Sub
    ''' <summary>
    ''' Draws three framed rows of user and insurance data, each 1790 units wide. Row one holds
    ''' name, sex, birth date, age and care level, row two the insured and insurer numbers and the
    ''' certification period, and row three the address and phone. C上段1 builds row two while c moves
    ''' on to row three.
    ''' </summary>
    Private Sub PrintHeader利用者情報(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim c As c印刷_Cell
        Dim C上段1 As c印刷_Cell
        Dim Cash利用者情報 As cCashRiyosya 'という用途でのみ使っている
        Dim st(0) As String
        Dim String都道府県以降 As String
        ' The name, sex and birth date come from this cache lookup, while the insurance and
        ' address fields come from kd.
        Cash利用者情報 = mCashManager.Get利用者情報(kd.FK_利用者)
        With kd

            '利用者様の情報
            c = New c印刷_Cell() : pdList.Add(c)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .Text1 = "利用者"
                .Text2 = "氏　名"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .TextAlignV = 印刷セル_テキスト印刷位置.センター
                .NoFrame = False
                .left = 0
                .top = RefTop
                .height = 70
                .width = 150
                .BackColor = mPrintBackColor_Gray
            End With

            ' Copied under the first label before that label's neighbours are added, so row two
            ' starts at left 0.
            C上段1 = c.CellCopy(c, pdList, 印刷セル_コピー方向.下, 1)

            '利用者氏名
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c

                .FontName = "ＭＳ ゴシック"
                ' The name passes through ConvertSecretString with the personal-information print
                ' option, as do the insured number, address, postal code and phone.
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Cash利用者情報.simei, 0)
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .width = 390
                .BackColor = System.Drawing.Color.White

            End With

            '性別
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = "性別"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .width = 100
                .BackColor = mPrintBackColor_Gray
            End With

            '性別内容
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = Cash利用者情報.seibetu

                .width = 100
                .BackColor = System.Drawing.Color.White
            End With

            '生年月日
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = "生年月日"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

                .width = 180
                .BackColor = mPrintBackColor_Gray
            End With

            '生年月日の内容
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)

            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = fc.d日付関係.和暦YMD(Cash利用者情報.birth, False)
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .width = 310
                .BackColor = System.Drawing.Color.White
            End With

            '年齢
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = "年齢"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

                .width = 100
                .BackColor = mPrintBackColor_Gray
            End With

            '年齢内容
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                ' Age is computed at this plan's 作成年月日, not at the print day.
                .Text1 = fc.d日付関係.年齢(Cash利用者情報.birth, Me.作成年月日) & " 歳"
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

                .width = 120
                .BackColor = System.Drawing.Color.White
            End With

            '要介護度
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = "要介護度"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .width = 160
                .BackColor = mPrintBackColor_Gray
            End With

            '要介護度 内容
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = kd.要介護度
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .width = 180
                .BackColor = System.Drawing.Color.White
            End With

            '被保険者番号
            With C上段1

                .FontName = "ＭＳ ゴシック"
                .Text1 = "被保険者番号"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

                .width = 270
                .BackColor = mPrintBackColor_Gray
            End With
            ' Copying under the insured-number label gives the third row's first cell, which later
            ' becomes the address label.
            c = C上段1.CellCopy(C上段1, pdList, 印刷セル_コピー方向.下, 1)

            C上段1 = C上段1.CellCopy(C上段1, pdList, 印刷セル_コピー方向.右, 1)
            With C上段1
                .FontName = "ＭＳ ゴシック"
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.被保険者番号, 0)
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

                .width = 220
                .BackColor = System.Drawing.Color.White
            End With

            '保険者番号
            C上段1 = C上段1.CellCopy(C上段1, pdList, 印刷セル_コピー方向.右, 1)
            With C上段1
                .FontName = "ＭＳ ゴシック"
                .Text1 = "保険者番号"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

                .width = 220
                .BackColor = mPrintBackColor_Gray
            End With


            '保険者番号の内容
            C上段1 = C上段1.CellCopy(C上段1, pdList, 印刷セル_コピー方向.右, 1)
            With C上段1
                .FontName = "ＭＳ ゴシック"
                ' Only the first six characters of the insurer number are printed.
                .Text1 = Left(kd.保険者番号, 6)
                .width = 130
                .BackColor = System.Drawing.Color.White
            End With

            '認定の有効期間
            C上段1 = C上段1.CellCopy(C上段1, pdList, 印刷セル_コピー方向.右, 1)
            With C上段1
                .FontName = "ＭＳ ゴシック"
                .Text1 = "認定の有効期間"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .width = 300
                .BackColor = mPrintBackColor_Gray
            End With


            '認定の有効期間内容

            C上段1 = C上段1.CellCopy(C上段1, pdList, 印刷セル_コピー方向.右, 1)

            With C上段1
                .FontName = "ＭＳ ゴシック"
                Dim 有効期間開始 As String
                Dim 有効期間終了 As String


                ' An empty start or end date prints a blank era-date placeholder, so the "～" range
                ' always appears.
                If Not mAdo.isNullDate(kd.認定有効期間開始) Then
                    有効期間開始 = fc.d日付関係.和暦YMD(kd.認定有効期間開始, False)
                Else
                    有効期間開始 = "　　　年　月　日"
                End If

                If Not mAdo.isNullDate(kd.認定有効期間終了) Then
                    有効期間終了 = fc.d日付関係.和暦YMD(kd.認定有効期間終了, False)
                Else
                    有効期間終了 = "　　　年　月　日"
                End If

                .Text1 = 有効期間開始 & "～" & 有効期間終了
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .width = 650
                .BackColor = System.Drawing.Color.White
            End With

            '利用者の住所
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = "住　所"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

                .width = 150
                .BackColor = mPrintBackColor_Gray

            End With


            ' c is the third-row address label here, so the cursor moves below all three rows.
            RefTop = c.top + c.height

            ' Prefecture, city and both address lines are joined with no separator before masking
            ' and wrapping.
            String都道府県以降 = kd.本人連絡先_都道府県 & kd.本人連絡先_市区町村 & kd.利用者_住所1 & kd.利用者_住所2
            st = MakeSentence(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, String都道府県以降, 0), 34, vbCrLf, False)
            ' Keeps exactly slots 1 and 2; a third wrapped line of 34 characters is dropped, and a
            ' short address gets empty second-line slots.
            ReDim Preserve st(2)
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)

            '住所上段
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = "〒 " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者_郵便番号, 0)

                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

                .width = 1240
                .BackColor = System.Drawing.Color.White
            End With


            '上段2（二列の余裕がある）
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.同位置, 1)

            ' Frameless overlay on the postal-code cell, moved 2 down and 220 right, so the two
            ' address lines sit beside "〒".
            With c
                .top += 2
                .FontName = "ＭＳ ゴシック"

                .NoFrame = True

                .left = c.left + 220

                .Text1 = st(1)
                .Text2 = st(2)
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = 印刷セル_テキスト印刷位置.センター
                .width = 1240
                .BackColor = System.Drawing.Color.White
                .height = .height
                ' A second address line switches the overlay to size 8 so both lines fit the
                ' 70-unit row.
                If st(2) <> "" Then
                    .Fontsize = 8

                End If
            End With


            '電話番号
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .top -= 2

                .FontName = "ＭＳ ゴシック"

                .NoFrame = False
                ' Takes back the overlay's 220 offset so the phone label begins right after the
                ' framed 1240-wide address cell.
                .left = c.left - 220
                .Text1 = "電話番号"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
                .width = 160
                .BackColor = mPrintBackColor_Gray
                .height = .height
            End With

            '電話番号内容
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者_TEL, 0)
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .width = 240
                .BackColor = System.Drawing.Color.White

            End With

        End With
    End Sub
    ''' <summary>
    ''' Draws one goals row: a framed box per column whose height comes from the padded line array,
    ''' with frameless one-line text cells stacked inside it. The row is drawn at the cursor, and
    ''' the cursor moves to the row's bottom. The 行数 fields are not read here; the height comes from
    ''' the array length alone.
    ''' </summary>
    Private Sub PrintBody1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim 基準の行高さ As Integer = 35
        Dim nextRefTop As Integer = 0
        Dim fImportantTop As Integer = RefTop
        Dim StrArray() As String
        Dim g As Integer
        Dim C As c印刷_Cell
        Dim FocusCell As c印刷_Cell


        StrArray = StrList(0).本文
        ' Makes sure slot 1 exists so the first-line read below cannot fail on empty text. If that
        ' first line contains vbCr, the line step drops to 10.
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        '行送りをする
        'ほとんどの場合2行にもならない
        If InStr(StrArray(1), vbCr) > 0 Then 基準の行高さ = 10


        '解決すべき課題
        C = New c印刷_Cell() : pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' Slot 0 is never printed, so Length-1 is the number of lines; with slots up to 5 the
            ' box is 5*35+10 = 185 units.
            .height = (StrArray.Length - 1) * 基準の行高さ + 10
            .width = 890
        End With
        ' Set from the first column; the other columns are copied right from it and share the same
        ' top and height.
        RefTop = C.top + C.height

        ' The first text line goes inside the frame, 5 units down and 1 unit in.
        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .left += 1
            .height = 基準の行高さ
        End With
        ' Each further line is copied below the previous text cell, one line-height lower.
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next

        '長期目標
        StrArray = StrList(1).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        ' Copied from the framed box, not the text cell, so the next column gets the box's full
        ' height and is placed to its right.
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        With C

            .NoFrame = False
            .width = 450
            .BackColor = System.Drawing.Color.White
        End With

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next

        '短期目標
        StrArray = StrList(2).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        With C

            .NoFrame = False
            .width = 450
        End With

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next

    End Sub
    ''' <summary>
    ''' Draws the two-column header for wishes and requests (890 and 900 wide) and moves the cursor
    ''' below it.
    ''' </summary>
    Private Sub PrintBody2Tytle(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        '本人及び家族の希望
        Dim ctd As New c印刷_Cell() : pdList.Add(ctd)
        With ctd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "本人及び家族の希望"
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            .height = 50
            .width = 890
            .BackColor = mPrintBackColor_Gray

        End With
        RefTop = ctd.top + ctd.height

        ' The right header cell copies the grey style and height of the left one.
        ctd = ctd.CellCopy(ctd, pdList, 印刷セル_コピー方向.右, 1)
        With ctd
            .Text1 = "お願い（サービス提供上の留意点）"
            .width = 900

        End With

    End Sub
    ''' <summary>
    ''' Draws one wishes and requests row in the same way as PrintBody1, with two columns 890 and
    ''' 900 wide.
    ''' </summary>
    Private Sub PrintBody2(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim 基準の行高さ As Integer = 35
        Dim nextRefTop As Integer = 0
        Dim fImportantTop As Integer = RefTop
        Dim StrArray() As String
        Dim g As Integer
        Dim C As c印刷_Cell
        Dim FocusCell As c印刷_Cell


        ' Slot 1 is guaranteed here, and the same vbCr rule sets the line step for both columns.
        StrArray = StrList(0).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        '行送りをする
        'ほとんどの場合2行にもならない
        If InStr(StrArray(1), vbCr) > 0 Then 基準の行高さ = 10


        '本人及び家族の希望
        C = New c印刷_Cell() : pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' Both columns use this height, taken from the first column's padded array.
            .height = (StrArray.Length - 1) * 基準の行高さ + 10
            .width = 890
        End With
        RefTop = C.top + C.height

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .left += 1
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next

        'お願い
        StrArray = StrList(1).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        With C

            .NoFrame = False
            .width = 900
            .BackColor = System.Drawing.Color.White
        End With

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next
    End Sub


    ''' <summary>
    ''' Draws the left-hand schedule block: a "【援助内容】" label, a 690-wide "プログラム" header, then a
    ''' 150-wide time column and a 540-wide content column of 18 rows each. Times 1 to 16 line up
    ''' with "サービス提供開始" through "サービス提供終了". The pick-up choice overlays the top content row and the
    ''' drop-off choice overlays the bottom row. It does not move RefTop; the block's bottom is
    ''' returned in ScheduleTop.
    ''' </summary>
    Private Sub PrintBodySchedule(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer, ByRef ScheduleTop As Integer)

        Dim CMulti As c印刷_Cell
        Dim C As c印刷_Cell
        Dim cc As c印刷_Cell
        '一行
        Dim st(0) As String

        Dim Cスケジュール As c印刷_Cell

        ' The label and the blank cell C share one position; C is used only as the instance for
        ' the copies below.
        Cスケジュール = New c印刷_Cell() : pdList.Add(Cスケジュール)

        With Cスケジュール
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "【援助内容】"
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            .height = 60
            .width = 600
        End With

        C = New c印刷_Cell() : pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            .height = 60
            .width = 600

        End With
        cc = C.CellCopy(Cスケジュール, pdList, 印刷セル_コピー方向.下, 1)

        'C時刻 (ここから下に書いていく)
        cc.Text1 = "プログラム"
        ' The program header sits below the label.
        cc.TextAlignH = 印刷セル_テキスト印刷位置.センター
        cc.width = 690
        cc.height = 50

        cc.NoFrame = False
        cc.BackColor = mPrintBackColor_Gray

        ' The time column's top row starts at the program header's bottom and stays blank on the
        ' time side.
        CMulti = C.CellCopy(Cスケジュール, pdList, 印刷セル_コピー方向.下, 1)
        '時刻

        CMulti.top = cc.top + cc.height
        CMulti.width = 150
        CMulti.NoFrame = False

        ' Row one of the time column; its grey fill matches the "サービス提供開始" cell beside it.
        cc = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻1) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻1, False)
        cc.TextAlignH = 印刷セル_テキスト印刷位置.センター
        cc.BackColor = mPrintBackColor_Gray
        cc.FontName = "ＭＳ ゴシック"


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻2) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻2, False)
        cc.BackColor = System.Drawing.Color.White

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻3) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻3, False)


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻4) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻4, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻5) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻5, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻6) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻6, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻7) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻7, False)


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻8) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻8, False)
        cc.BackColor = System.Drawing.Color.White

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻9) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻9, False)


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻10) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻10, False)


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻11) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻11, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻12) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻12, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻13) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻13, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻14) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻14, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻15) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻15, False)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        If Not mAdo.isNullDate(プログラム_時刻16) Then cc.Text1 = fc.d日付関係.時間HM(プログラム_時刻16, False)

        cc.BackColor = mPrintBackColor_Gray

        ' A blank 18th row, level with the row that carries the drop-off choice.
        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = ""

        cc.BackColor = System.Drawing.Color.White

        'プログラムの内容指定

        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.右, 1)
        ' The content column's top row, right of the blank time cell, carries the pick-up overlay.
        CMulti.width = 540
        ' The content cells start one row down, so "サービス提供開始" pairs with time 1.
        cc = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.下, 1)


        ' Frameless overlay row for pick-up; a WithCircle of 20 marks whichever of "有" or "無"
        ' equals 迎え_有無.
        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.同位置, 1)
        CMulti.NoFrame = True
        CMulti.Text1 = "迎え"
        CMulti.left += 50
        CMulti.width = 100
        CMulti.TextAlignH = 印刷セル_テキスト印刷位置.センター
        CMulti.FontName = "ＭＳ ゴシック"

        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.右, 1)
        CMulti.Text1 = "（"
        CMulti.width = 70

        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.右, 1)
        CMulti.Text1 = "有"
        If 迎え_有無 = "有" Then CMulti.WithCircle = 20

        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.右, 1)
        CMulti.Text1 = "・"

        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.右, 1)
        CMulti.Text1 = "無"
        If 迎え_有無 = "無" Then CMulti.WithCircle = 20

        CMulti = CMulti.CellCopy(CMulti, pdList, 印刷セル_コピー方向.右, 1)
        CMulti.Text1 = "）"

        ' Row one gets the grey "start" label, and the content rows then switch to white and
        ' left-aligned text.
        With cc

            .BackColor = mPrintBackColor_Gray
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .Text1 = "サービス提供開始"
            .FontName = "ＭＳ ゴシック"
        End With
        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容1, 14)
        cc.BackColor = System.Drawing.Color.White
        cc.FontName = "ＭＳ ゴシック"

        cc.TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容2, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容3, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容4, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容5, 14)

        '昼食取れ
        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        ' The old lunch text takes the seventh content row, level with time 6.
        cc.Text1 = Left(プログラム_内容14_旧昼食, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容6, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容7, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容8, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容9, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容10, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容11, 14)


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容12, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = Left(プログラム_内容13, 14)

        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        ' The grey "end" label is in row 16, level with time 16.
        cc.Text1 = "サービス提供終了"
        cc.BackColor = mPrintBackColor_Gray
        cc.FontName = "ＭＳ ゴシック"
        cc.TextAlignH = 印刷セル_テキスト印刷位置.センター


        cc = cc.CellCopy(cc, pdList, 印刷セル_コピー方向.下, 1)
        cc.Text1 = ""
        cc.BackColor = System.Drawing.Color.White
        cc.FontName = "ＭＳ ゴシック"
        '次のセルの上にする（基本情報列用該当行にのせる)
        ScheduleTop = cc.top + cc.height

        ' The last cell's bottom is stored in ScheduleTop, and the 送り overlay is built from the
        ' last row cell cc in the same way as 迎え.
        cc = CMulti.CellCopy(cc, pdList, 印刷セル_コピー方向.同位置, 1)
        cc.NoFrame = True
        cc.Text1 = "送り"
        cc.left += 50
        cc.width = 100
        cc.TextAlignH = 印刷セル_テキスト印刷位置.センター

        cc = CMulti.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "（"
        cc.width = 70

        cc = CMulti.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "有"
        ' Circled only on an exact match, as with pick-up.
        If 送り_有無 = "有" Then cc.WithCircle = 20

        cc = CMulti.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "・"

        cc = CMulti.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "無"
        If 送り_有無 = "無" Then cc.WithCircle = 20

        cc = CMulti.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "）"

    End Sub
    ''' <summary>
    ''' Draws the "【個別援助内容】" label and a three-column header (220, 320 and 540 wide) starting at
    ''' left 710, so it ends at 1790 beside the schedule block; the cursor moves below the header.
    ''' </summary>
    Private Sub PrintBody3Tytle(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        '利用者の情報（基本を含む）
        Dim C As c印刷_Cell
        C = New c印刷_Cell() : pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "【個別援助内容】"
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            ' Leaves 20 units between this table and the 690-wide schedule block.
            .left = 710
            .height = 60
            .width = 1200
        End With

        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)
        With C
            .Text1 = "項　目"
            .width = 220
            .height = 50
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With
        ' The right-hand header cells share this row, so the cursor is set before they are copied.
        RefTop = C.top + C.height

        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        '次に同じ行に書く場合
        With C
            .Text1 = "内　容"
            .width = 320

        End With

        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        '三段目
        With C

            .Text1 = "留意事項"
            .width = 540

        End With
    End Sub
    ''' <summary>
    ''' Draws one support row in the same way as PrintBody1, at left 710 with columns 220, 320 and
    ''' 540 wide.
    ''' </summary>
    Private Sub PrintBody3(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim 基準の行高さ As Integer = 35
        Dim nextRefTop As Integer = 0
        Dim fImportantTop As Integer = RefTop
        Dim StrArray() As String
        Dim g As Integer
        Dim C As c印刷_Cell
        Dim FocusCell As c印刷_Cell


        StrArray = StrList(0).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        '行送りをする
        'ほとんどの場合2行にもならない
        If InStr(StrArray(1), vbCr) > 0 Then 基準の行高さ = 10


        '項目
        C = New c印刷_Cell() : pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            ' Places the row right of the schedule block that starts at the same top.
            .left = 710
            .height = (StrArray.Length - 1) * 基準の行高さ + 10
            .width = 220
        End With
        RefTop = C.top + C.height

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .left += 1
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next

        '内容
        StrArray = StrList(1).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        With C

            .NoFrame = False
            .width = 320
            .BackColor = System.Drawing.Color.White
        End With

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next


        '留意事項
        StrArray = StrList(2).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        With C

            .NoFrame = False
            .width = 540
        End With

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next
    End Sub
    ''' <summary>
    ''' Draws the weekly table on the left: provision time and fee band (250+440), usage days
    ''' (220+470) with weekday headers and ■/□ marks. It then draws the evaluation header row on the
    ''' right (250+400+150+270 = 1070 wide at left 720). SyukanTop receives the bottom of the mark
    ''' row, and RefTop moves under the evaluation header, where PrintBody評価 draws the text.
    ''' </summary>
    Private Sub PrintBody週間(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer, ByRef SyukanTop As Integer)


        Dim C As c印刷_Cell
        Dim cc As c印刷_Cell
        Dim ccT As c印刷_Cell '(期間上下にヘッダーをもつ)
        Dim cc内容 As c印刷_Cell

        '一行
        Dim st(0) As String

        C = New c印刷_Cell() : pdList.Add(C)
        With C

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "【週間予定表】"
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            ' Starts 10 below the cursor.
            .top = RefTop + 10
            .left = 0
            .height = 60
            .width = 690
        End With

        ' Copied right of the 690-wide label before the label moves, then reused later as the
        ' "【評価】" label; after its 30 shift it starts at 720.
        cc内容 = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)
        With C

            .Text1 = "提供時間"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .height = 50
            .width = 250
        End With

        ' Placed below the header now, then moved and resized later for the usage-day row.
        ccT = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)


        '時間（開始）
        cc = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)


        cc.BackColor = System.Drawing.Color.White

        ' The framed time cell under the header gets frameless overlays for start time, "～" and
        ' end time.
        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.同位置, 1)
        With cc
            .NoFrame = True
            .width = 100


            .Text1 = fc.d日付関係.時間HM(Me.提供開始時刻, False)

            .FontName = "ＭＳ ゴシック"

        End With

        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "～"
        cc.width = 50


        '時間（終了）
        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = fc.d日付関係.時間HM(Me.提供終了時刻, False)
        cc.width = 100

        '報酬区分
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        C.Text1 = "報酬区分"

        C.width = 440

        '以上/未満以外？
        cc = C.CellCopy(C, pdList, 印刷セル_コピー方向.下, 1)
        cc.BackColor = System.Drawing.Color.White
        cc.TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.同位置, 1)
        ' An empty fee value prints two spaces so the "時間以上" text stays in place.
        If Me.報酬区分_最低時間 <> "" Then cc.Text1 = Me.報酬区分_最低時間 Else cc.Text1 = Space(2)
        cc.NoFrame = True
        cc.width = 40
        cc.FontName = "ＭＳ ゴシック"

        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        cc.Text1 = "時間以上"
        cc.width = 180


        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)

        If Me.報酬区分_最高時間 <> "" Then cc.Text1 = Me.報酬区分_最高時間 Else cc.Text1 = Space(2)
        cc.width = 40

        '"※４"(以上/未満のみ)
        cc = C.CellCopy(cc, pdList, 印刷セル_コピー方向.右, 1)
        '"時間未満
        cc.Text1 = "時間未満"
        cc.width = 180


        ' Moves the usage-day cell below the time row and makes it 100 tall, the height of both
        ' the weekday row and the mark row.
        ccT.top += 50
        ccT.height = 100

        ccT.Text1 = "利用予定"

        ccT.width = 220
        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)
        ccT.BackColor = System.Drawing.Color.White
        ccT.width = 470
        ' The weekday headers are 65 wide each, so seven of them take 455 of the 470-wide cell.
        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.同位置, 1)
        ccT.Text1 = "月"
        ccT.FontName = "ＭＳ ゴシック"
        ccT.height = 50
        ccT.width = 65
        ccT.NoFrame = True

        ' The mark row starts under the "月" header and follows the same 65-unit steps.
        C = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.下, 1)
        SyukanTop = C.top + C.height

        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)

        ccT.Text1 = "火"

        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)

        ccT.Text1 = "水"

        '木
        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)
        ccT.Text1 = "木"

        '金
        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)
        ccT.Text1 = "金"

        '土
        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)
        ccT.Text1 = "土"

        '日
        ccT = C.CellCopy(ccT, pdList, 印刷セル_コピー方向.右, 1)
        ccT.Text1 = "日"

        '月
        If Me.Is利用予定_月 Then C.Text1 = "■" Else C.Text1 = "□"

        '火
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        ' Each weekday mark is copied right of the previous one, so the marks stay under their
        ' headers.
        If Me.Is利用予定_火 Then C.Text1 = "■" Else C.Text1 = "□"

        '水
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        If Me.Is利用予定_水 Then C.Text1 = "■" Else C.Text1 = "□"

        '木
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        If Me.Is利用予定_木 Then C.Text1 = "■" Else C.Text1 = "□"

        '金
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        If Me.Is利用予定_金 Then C.Text1 = "■" Else C.Text1 = "□"

        '土
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        If Me.Is利用予定_土 Then C.Text1 = "■" Else C.Text1 = "□"

        '日
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        If Me.Is利用予定_日 Then C.Text1 = "■" Else C.Text1 = "□"

        '５行目
        cc内容.Text1 = "【評価】"
        ' Starts the evaluation block at 690+30 = 720, the same left edge PrintBody評価 uses.
        cc内容.left += 30
        cc内容.FontName = "ＭＳ ゴシック"

        '評価年月日
        C = C.CellCopy(cc内容, pdList, 印刷セル_コピー方向.下, 1)
        C.Text1 = "評価年月日"
        C.NoFrame = False
        C.BackColor = mPrintBackColor_Gray
        C.height = 50
        C.width = 250

        C.TextAlignH = 印刷セル_テキスト印刷位置.センター
        C.FontName = "ＭＳ ゴシック"

        ' The cursor moves under the evaluation header so the evaluation text starts there, beside
        ' the weekly table.
        RefTop = C.top + C.height

        '内容

        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        C.BackColor = System.Drawing.Color.White
        C.width = 400
        C.TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        ' An empty date prints a blank era placeholder.
        If Not mAdo.isNullDate(Me.評価年月日) Then
            C.Text1 = fc.d日付関係.和暦YMD(Me.評価年月日, False)

        Else
            C.Text1 = "平成　　年　月　日"

        End If

        C.FontName = "ＭＳ ゴシック"
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)
        C.Text1 = "評価者"
        C.width = 150
        C.BackColor = mPrintBackColor_Gray

        C.TextAlignH = 印刷セル_テキスト印刷位置.センター
        C.FontName = "ＭＳ ゴシック"


        '次に同じ行に書く場合
        C = C.CellCopy(C, pdList, 印刷セル_コピー方向.右, 1)

        C.Text1 = Me.評価者名


        C.TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        C.FontName = "ＭＳ ゴシック"
        C.width = 270
        C.BackColor = System.Drawing.Color.White

    End Sub
    ''' <summary>
    ''' Helper for derived classes: prints 提供証明文 as one frameless line at the cursor and moves the
    ''' cursor 50 down.
    ''' </summary>
    Protected Sub PrintParts提供明示文(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        '### 画面左上 なぞのスペース

        Dim cMeisiCell As New c印刷_Cell() : pdList.Add(cMeisiCell)
        With cMeisiCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = 提供証明文

            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            ' The -10 left offset matches the consent-block cell in PrintParts同意欄_交付欄.
            .left = -10
            .height = 50
            .width = 690

        End With
        RefTop = cMeisiCell.top + cMeisiCell.height

    End Sub

    ''' <summary>
    ''' Helper for derived classes: prints the provider name chosen by 事業所個別名称_取得番号 and the provider
    ''' phone in the cell below. It does not move RefTop, so the caller must set the next top.
    ''' </summary>
    Protected Sub PrintParts同意欄_交付欄(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        Dim 事業所名称 As String

        事業所名称 = Me.get印刷用CashJigyosyo.GetKobetuMeisyoWrapper(事業所個別名称_取得番号)


        Dim mimumPc As New c印刷_Cell()
        pdList.Add(mimumPc)
        With mimumPc
            .top = RefTop
            .NoFrame = True
            .left = -10

            ''求められている他文字数をチェックする
            Dim 印刷用小名称() As String

            ' A name longer than 18 characters is wrapped into two lines in a 90-tall cell, and
            ' anything past the second line is dropped; a shorter name uses one 50-tall line.
            If 事業所名称.Length > 18 Then

                印刷用小名称 = MakeSentence(事業所名称, 18, vbCrLf, False)
                ' Keeps exactly slots 1 and 2, as the Text1 and Text2 reads below need.
                ReDim Preserve 印刷用小名称(2)

                .Text1 = "事業者名称：" & 印刷用小名称(1)
                .Text2 = "　　　　　　" & 印刷用小名称(2)

                .height = 90
            Else
                .Text1 = "事業者名称：" & 事業所名称

                .height = 50
            End If


            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .width = 900
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
        End With


        '事業所の連絡先
        mimumPc = mimumPc.CellCopy(mimumPc, pdList, 印刷セル_コピー方向.下, 1)
        ' The phone row is copied below the name cell and takes that cell's height, 50 or 90.
        With mimumPc
            .Fontsize = 9
            .Text1 = "事業所連絡先：" & Me.get印刷用CashJigyosyo.TEL

        End With
    End Sub
    ''' <summary>
    ''' Helper for derived classes: prints 同意文 and a consent block at the right half of the page
    ''' (date row, signature box and seal mark) and leaves RefTop at the signature box's bottom.
    ''' </summary>
    Protected Sub PrintParts利用者同意氏名欄(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        'ページ幅から
        Const Const_PageRightMargin = 10
        ' 900 minus a margin of 10 gives 890 as the block's left edge.
        Const Const_RightEnd = 900 - Const_PageRightMargin

        Dim L26 As New c印刷_Cell()
        pdList.Add(L26)
        With L26
            .NoFrame = True
            .top = RefTop
            .left = Const_RightEnd

            .BackColor = System.Drawing.Color.Transparent
            .TextAlignV = 印刷セル_テキスト印刷位置.センター
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 同意文
            .FontSet(9, "ＭＳ ゴシック", False)
            '15行に収まらない場合バグるな･･･）

            Dim 総文字数 As Integer = fc.s文字関係.ByteLengthFromString(.Text1)

            ' Shrinks the consent text to fit one 700-wide line; see the thresholds at the top of
            ' the class.
            If m同意欄_交付欄_印刷全角文字数28 < 総文字数 AndAlso 総文字数 <= m同意欄_交付欄_印刷全角文字数31 Then
                .FontSet(8, "ＭＳ ゴシック", False)
            ElseIf m同意欄_交付欄_印刷全角文字数31 < 総文字数 AndAlso 総文字数 <= m同意欄_交付欄_印刷全角文字数35 Then
                .FontSet(7, "ＭＳ ゴシック", False)
            End If
            .height = 50

            .width = 700

        End With

        Dim ctOneLineFromRowStart As c印刷_Cell
        L26 = L26.CellCopy(L26, pdList, 印刷セル_コピー方向.下, 1)
        ctOneLineFromRowStart = L26
        With ctOneLineFromRowStart


            ' The framed rows start at 890+10 = 900, 10 below the statement.
            .left += Const_PageRightMargin
            .top += 10

            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .Text1 = "同意日"
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            .height = 50
            .width = 350

        End With

        Dim ctTopYearWareki As c印刷_Cell
        ' A 540-wide placeholder right of the 350-wide label ends at 900+350+540 = 1790.
        ctTopYearWareki = L26.CellCopy(L26, pdList, 印刷セル_コピー方向.右, 1)
        With ctTopYearWareki
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .BackColor = System.Drawing.Color.Transparent
            .Text1 = "　　　　　年" & "　　　" & "月" & "　　　日 "
            .width = 540
        End With


        Dim ctHalfUpDown As c印刷_Cell
        L26 = L26.CellCopy(L26, pdList, 印刷セル_コピー方向.下, 1)
        ctHalfUpDown = L26
        With ctHalfUpDown

            .Text1 = "利用者同意署名欄"
            .Text2 = "（代筆者署名欄）"

            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            .NoFrame = False

            .width = 350
            ' A 120-tall box leaves room for a signature; the seal mark is overlaid inside the
            ' matching cell to its right.
            .height = 120
            .FontName = "ＭＳ ゴシック"
        End With
        ' Set from the signature box, which is the lowest framed row of this block.
        RefTop = ctHalfUpDown.top + ctHalfUpDown.height

        '### 利用者同意 (印)

        '左は接続している
        L26 = L26.CellCopy(L26, pdList, 印刷セル_コピー方向.右, 1)
        With L26

            .BackColor = System.Drawing.Color.Transparent
            .width = 540
        End With

        '上から下に書いていく場合
        L26 = L26.CellCopy(L26, pdList, 印刷セル_コピー方向.同位置, 1)
        With L26
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            ' The seal overlay sits 40 into the 120-tall cell, with a parenthesised blank on the
            ' next 40-unit line.
            .top += 40
            .height = 40
            .Text1 = "印　"

        End With
        L26 = L26.CellCopy(L26, pdList, 印刷セル_コピー方向.下, 1)
        With L26
            .Text1 = "（" & Space(14) & "）"

        End With

    End Sub
    ''' <summary>
    ''' Helper for derived classes: lays out the issue statement, issue date and issuer signature
    ''' like the consent block, starting 30 below the given top, and leaves the top at the signature
    ''' row's bottom.
    ''' </summary>
    Protected Sub PrintParts交付日_交付者署名欄(ByRef pdList As List(Of c印刷_Cell), ByRef TopOf同意欄の開始 As Integer)

        ' Moves the caller's value down 30 before drawing.
        TopOf同意欄の開始 += 30


        Const Const_PageRightMargin = 10
        Const Const_RightEnd = 900 - Const_PageRightMargin
        Dim ctMimum As New c印刷_Cell() : pdList.Add(ctMimum)
        With ctMimum
            .NoFrame = True
            .top = TopOf同意欄の開始
            .left = Const_RightEnd
            .BackColor = System.Drawing.Color.Transparent
            .TextAlignV = 印刷セル_テキスト印刷位置.センター
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 交付文
            .FontSet(9, "ＭＳ ゴシック", False)
            '15行に収まらない場合バグるな･･･）

            Dim 総文字数 As Integer = fc.s文字関係.ByteLengthFromString(.Text1)

            ' Uses the same font-size thresholds as the consent statement.
            If m同意欄_交付欄_印刷全角文字数28 < 総文字数 AndAlso 総文字数 <= m同意欄_交付欄_印刷全角文字数31 Then
                .FontSet(8, "ＭＳ ゴシック", False)
            ElseIf m同意欄_交付欄_印刷全角文字数31 < 総文字数 AndAlso 総文字数 <= m同意欄_交付欄_印刷全角文字数35 Then
                .FontSet(7, "ＭＳ ゴシック", False)
            End If
            .height = 50

            .width = 700

        End With

        Dim ctOneLineFromRowStart As c印刷_Cell
        ctMimum = ctMimum.CellCopy(ctMimum, pdList, 印刷セル_コピー方向.下, 1)
        ctOneLineFromRowStart = ctMimum
        With ctOneLineFromRowStart

            .left += Const_PageRightMargin
            .top += 10

            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .Text1 = "交付日"
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            .height = 50
            .width = 350

        End With

        Dim ctTopYearWareki As c印刷_Cell
        ctTopYearWareki = ctMimum.CellCopy(ctMimum, pdList, 印刷セル_コピー方向.右, 1)
        With ctTopYearWareki
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .BackColor = System.Drawing.Color.Transparent

            .Text1 = "　　　　　年" & "　　　" & "月" & "　　　日 "
            .width = 540
        End With


        Dim ctHalfUpDown As c印刷_Cell
        ctMimum = ctMimum.CellCopy(ctMimum, pdList, 印刷セル_コピー方向.下, 1)
        ctHalfUpDown = ctMimum
        With ctHalfUpDown
            .Text1 = "交付者署名欄"

            .TextAlignH = 印刷セル_テキスト印刷位置.センター

            .NoFrame = False
            ' The issuer row is 60 tall, half the consent signature box.
            .height = 60
            .width = 350
            .FontName = "ＭＳ ゴシック"
        End With
        TopOf同意欄の開始 = ctHalfUpDown.top + ctHalfUpDown.height

        '### 交付者 (印)

        '左は接続している
        ctMimum = ctMimum.CellCopy(ctMimum, pdList, 印刷セル_コピー方向.右, 1)
        With ctMimum

            .BackColor = System.Drawing.Color.Transparent
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .width = 540
            ' 26 spaces before "印" push the seal mark toward the right inside the centred cell.
            .Text1 = Space(26) & "印"
            .FontName = "ＭＳ ゴシック"

        End With

    End Sub
    ''' <summary>
    ''' Draws the evaluation text box at left 720 and 1070 wide, using the same line stacking as
    ''' PrintBody1 with one column.
    ''' </summary>
    Private Sub PrintBody評価(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim 基準の行高さ As Integer = 35
        Dim nextRefTop As Integer = 0
        Dim fImportantTop As Integer = RefTop
        Dim StrArray() As String
        Dim g As Integer
        Dim C As c印刷_Cell
        Dim FocusCell As c印刷_Cell


        StrArray = StrList(0).本文
        If StrArray.Length < 2 Then
            ReDim Preserve StrArray(1)
        End If
        '行送りをする
        'ほとんどの場合2行にもならない
        If InStr(StrArray(1), vbCr) > 0 Then 基準の行高さ = 10


        '評価
        C = New c印刷_Cell() : pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            ' 720 matches the left edge of the evaluation header row drawn in PrintBody週間.
            .left = 720
            .height = (StrArray.Length - 1) * 基準の行高さ + 10
            .width = 1070
        End With
        RefTop = C.top + C.height

        FocusCell = C.CellCopy(C, pdList, 印刷セル_コピー方向.同位置, 1)
        With FocusCell
            .FontBold = False
            .NoFrame = True
            .Text1 = StrArray(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .left += 1
            .height = 基準の行高さ
        End With
        For g = 2 To StrArray.Length - 1
            FocusCell = FocusCell.CellCopy(FocusCell, pdList, 印刷セル_コピー方向.下, 1)
            FocusCell.Text1 = StrArray(g)
        Next

    End Sub
    ''' <summary>
    ''' Helper for derived classes: adds a 10-unit gap, then two 50-tall rows (explanation date with
    ''' a blank date, explainer with a seal mark); RefTop ends at the second row's bottom.
    ''' </summary>
    Protected Sub PrintParts説明日_説明者(ByRef RefTop As Integer, ByVal pdList As List(Of c印刷_Cell))

        RefTop += 10

        Dim c1 As New c印刷_Cell
        pdList.Add(c1)
        Dim cC1 As c印刷_Cell
        With c1
            .top = RefTop
            .left = 0
            .NoFrame = False
            .Text1 = "説明日"
            .width = 140
            .height = 50
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
        End With

        cC1 = c1.CellCopy(c1, pdList, 印刷セル_コピー方向.右, 1)
        With cC1
            .Text1 = "平成" & Space(8) & "年　　月　　日"
            .width = 750
            .BackColor = System.Drawing.Color.White

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With

        c1 = c1.CellCopy(c1, pdList, 印刷セル_コピー方向.下, 1)
        With c1
            .Text1 = "説明者"
        End With
        ' Taken from the label column; the right-hand cells have the same top and height.
        RefTop = c1.top + c1.height

        cC1 = cC1.CellCopy(cC1, pdList, 印刷セル_コピー方向.下, 1)
        With cC1
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "印　　"
        End With

    End Sub

End Class
