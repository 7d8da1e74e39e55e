' Holds one pharmacist's home-care management report for a user and plan key, and lays it out as
' print cells. PrintKeikakusyo turns the report fields into six text blocks and lets
' m印刷処理.ChangePageList split them into pages. For each page it calls PrintHeader, then
' PrintGyoMidashi and PrintKeikakusyoBody for each row, and all of them move one vertical cursor
' passed ByRef. Each finished page goes into both the shared m印刷処理.PrintDataListOfList and a local
' list. The local list is walked last, so every page gets a footer that knows the final page
' count. Helpers of related classes add the pharmacy name and a closing prescription page.
Imports TelmeVik.m印刷処理
Imports TelmeVik.mAdo
Imports TelmeVik.mBrivariaModule

Partial Public Class cデータ_居宅療養管理指導計画書_薬学的管理指導報告書
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' SetParamaterTo関連データAt新規作成時 copies FK_利用者, PK_計画基準, 対象年月 and 利用者氏名 from the parent plan; the
    ''' constructor hands these four fields and 作成年月日 to ModifyList.
    ''' </summary>
    Public FK_利用者 As String
    Public PK_計画基準 As Integer
    Public 対象年月 As String
    ''' <summary>
    ''' Printed in every page header; a date that isNullDate accepts prints a blank year, month and
    ''' day template instead.
    ''' </summary>
    Public 作成年月日 As DateTime
    Public 利用者氏名 As String

    ''' <summary>
    ''' 訪問日 and 対象年月 drive the visit calendar on page one; a blank 訪問回数 prints as four spaces in "月
    ''' n 回"; 訪問備考 becomes at most eight lines of special notes.
    ''' </summary>
    Public 訪問日 As String
    Public 訪問回数 As String
    Public 訪問備考 As String

    Public 傷病名 As String
    Public 経過状況 As String

    ''' <summary>
    ''' These four fields are not printed one by one: 指導記録簿.Set服薬状況Str merges them into a single
    ''' body block.
    ''' </summary>
    Public 服薬状況 As String
    Public 服薬状況_管理者 As String
    Public 保管状況 As String
    Public 保管状況_管理者 As String
    ''' <summary>
    ''' Not part of the paged body; these two fields are printed only on the final prescription
    ''' page.
    ''' </summary>
    Public 栄養薬有無 As String
    Public 処方内容 As String
    Public 訪問時状況 As String
    Public 問題点と対策 As String
    Public 医師への連絡 As String

#Region "計画書複写新規"
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_居宅療養管理指導計画書_薬学的管理指導報告書
    End Function
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType throws InvalidCastException when the parent is not a cデータ_居宅療養管理指導計画書_基本; only the
        ' key, user, name and month are copied, so 作成年月日 and all report text start empty.
        With CType(ParentData, cデータ_居宅療養管理指導計画書_基本)
            PK_計画基準 = .PK_計画基準
            FK_利用者 = .FK_利用者
            利用者氏名 = .利用者氏名
            対象年月 = .対象年月
        End With
    End Sub
#End Region
#Region "Iデータ_居宅療養管理指導計画書"
    Public ReadOnly Property GetPK_Key As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            ' The plan key also serves as this record's key through the interface.
            Return PK_計画基準
        End Get
    End Property
    Public ReadOnly Property Get作成年月日 As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return 作成年月日
        End Get
    End Property
    Public ReadOnly Property Get対象年月 As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return 対象年月
        End Get
    End Property
#End Region

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function
    Public Sub New()
        ' The default constructor passes no item list and fixes the table this record maps to.
        Me.New(Nothing, "T_サービス計画_療養管理_薬剤師_薬学的管理指導報告書")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("PK_計画基準")
        ModifyList("対象年月")
        ModifyList("作成年月日")
        ModifyList("利用者氏名")
    End Sub
    ''' <summary>
    ''' Adds whole pages to m印刷処理.PrintDataListOfList: the paged body, then the pharmacy name, then
    ''' a prescription page. kd supplies the hospital, doctor and user data for the headers, and y
    ''' is the running vertical position on the current page.
    ''' </summary>
    Public Sub PrintKeikakusyo(kd As cデータ_居宅療養管理指導計画書_基本, printWidth As Integer, Is事業所控え As Boolean)

        Dim pdList As New List(Of c印刷_Cell)
        Dim 複数行List As New List(Of List(Of c複数行))
        Dim 行List As New List(Of c複数行)
        Dim Cell As New c複数行

        Dim x As Integer
        Dim PageNo, id As Integer
        Dim y As Integer = 0
        Dim rng(0 To 0) As Integer

        Dim OutputList As List(Of List(Of List(Of c複数行)))
        y = 0

        'メイン
        id = 0
        行List = New List(Of c複数行)
        Cell = New c複数行
        ' Headings wrap at 10 characters per line; bodies go through 行指定MakeSentence at 36.
        Cell.見出し = m印刷処理.MakeSentence("傷病名", 10, vbCrLf)
        Cell.本文 = 行指定MakeSentence(傷病名, 36, 5)
        ' A leading carriage return in the first body line is a marker: the page loop looks for it
        ' and prints the next numbered group title above the block. The 経過状況 block has no marker,
        ' so it stays under the same title as 傷病名.
        Cell.本文(1) = vbCr & Cell.本文(1)
        ' Both arrays are resized to 行数, so heading and body have the same number of lines; a
        ' block with no heading gets an array of empty slots.
        ReDim Preserve Cell.見出し(Cell.行数)
        ReDim Preserve Cell.本文(Cell.行数)
        行List.Add(Cell)
        複数行List.Add(行List)

        行List = New List(Of c複数行)
        Cell = New c複数行
        Cell.見出し = m印刷処理.MakeSentence("症状・治療の経過状況", 6, vbCrLf)
        Cell.本文 = 行指定MakeSentence(経過状況, 36, 3)
        ReDim Preserve Cell.見出し(Cell.行数)
        ReDim Preserve Cell.本文(Cell.行数)
        行List.Add(Cell)
        複数行List.Add(行List)

        行List = New List(Of c複数行)
        Cell = New c複数行
        ' Has no heading of its own; the group title printed above it is its only label.
        Cell.本文 = 行指定MakeSentence( _
            cデータ_居宅療養管理指導計画書_指導記録簿.Set服薬状況Str(服薬状況, 服薬状況_管理者, 保管状況, 保管状況_管理者), _
            36, 0)
        Cell.本文(1) = vbCr & Cell.本文(1)
        ReDim Preserve Cell.見出し(Cell.行数)
        ReDim Preserve Cell.本文(Cell.行数)
        行List.Add(Cell)
        複数行List.Add(行List)

        行List = New List(Of c複数行)
        Cell = New c複数行
        Cell.本文 = 行指定MakeSentence(訪問時状況, 36, 3)
        Cell.本文(1) = vbCr & Cell.本文(1)
        ReDim Preserve Cell.見出し(Cell.行数)
        ReDim Preserve Cell.本文(Cell.行数)
        行List.Add(Cell)
        複数行List.Add(行List)

        行List = New List(Of c複数行)
        Cell = New c複数行
        Cell.本文 = 行指定MakeSentence(問題点と対策, 36, 3)
        Cell.本文(1) = vbCr & Cell.本文(1)
        ReDim Preserve Cell.見出し(Cell.行数)
        ReDim Preserve Cell.本文(Cell.行数)
        行List.Add(Cell)
        複数行List.Add(行List)

        行List = New List(Of c複数行)
        Cell = New c複数行
        Cell.見出し = m印刷処理.MakeSentence("医師への連絡", 10, vbCrLf)
        Cell.本文 = 行指定MakeSentence(医師への連絡, 36, 3)
        Cell.本文(1) = vbCr & Cell.本文(1)
        ReDim Preserve Cell.見出し(Cell.行数)
        ReDim Preserve Cell.本文(Cell.行数)
        行List.Add(Cell)
        複数行List.Add(行List)


        x = 0
        id = 0
        PageNo = 0

        ' OutputList has one entry per page, and each entry is a list of row lists shaped like
        ' 複数行List.
        OutputList = m印刷処理.ChangePageList(複数行List, 40, 80, True)

        Dim ListsForMap As New List(Of List(Of c印刷_Cell))

        ' 行No counts group titles across all pages, so numbering carries on after a page break.
        ' The five marked blocks give 1 to 5, and 5 adds only a spacer because 医師への連絡 has its own
        ' heading cell.
        Dim 行No As Integer = 1
        Dim Count As Integer = 0
        For Each 複数行List In OutputList
            Count += 1
            ' From the second page on, the finished page is stored before a new cell list starts;
            ' the last page of the loop is stored later.
            If Count <> 1 Then
                y = 150
                id += 1

                ' The same list instance goes into both collections, so footer cells added later
                ' through ListsForMap also appear in PrintDataListOfList.
                m印刷処理.PrintDataListOfList.Add(pdList)
                ListsForMap.Add(pdList)
                pdList = New List(Of c印刷_Cell)
                '改ページ　
            End If
            ' PrintHeader sets y again: page one gets the address, identity and calendar block,
            ' and later pages get only the title and date.
            PrintHeader(kd, printWidth, pdList, y, Count, Is事業所控え)
            PageNo = 0
            For Each 行List In 複数行List
                PageNo += 1
                If InStr(行List.Item(0).本文(1), vbCr) > 0 Then
                    PrintGyoMidashi(行No, printWidth, pdList, y)
                    行No += 1
                End If

                PrintKeikakusyoBody(Count, pdList, y, 行List, PageNo, printWidth)
            Next
        Next

        ' After the body, y is the bottom of the last row. Past 2300 the page is closed, so the
        ' pharmacy name starts a new page numbered one past the pages stored so far.
        If y > 2300 Then
            m印刷処理.PrintDataListOfList.Add(pdList)
            ListsForMap.Add(pdList)
            pdList = New List(Of c印刷_Cell)
            PrintHeader(kd, printWidth, pdList, y, ListsForMap.Count + 1, Is事業所控え)
        End If

        ' The pharmacy name is placed at y on the current page, and that page is then always
        ' stored.
        cデータ_居宅療養管理指導計画書_指導記録簿.Print作成薬局名(kd, printWidth, pdList, y)

        m印刷処理.PrintDataListOfList.Add(pdList)
        ListsForMap.Add(pdList)
        pdList = New List(Of c印刷_Cell)

        ' The prescription contents always get a page of their own, so even a one-page body gives
        ' at least two pages.
        PrintHeader(kd, printWidth, pdList, y, ListsForMap.Count + 1, Is事業所控え)
        cデータ_居宅療養管理指導計画書_薬学的管理指導計画書.Print処方内容Page(printWidth, pdList, y, 処方内容, 栄養薬有無)

        m印刷処理.PrintDataListOfList.Add(pdList)
        ListsForMap.Add(pdList)

        '全ページのフッターを印刷
        For i As Integer = 0 To ListsForMap.Count - 1
            PrintFooter(kd, printWidth, ListsForMap(i), i + 1, ListsForMap.Count)
        Next

    End Sub
    ''' <summary>
    ''' Lays out the top of one page and leaves RefTop where the body should start. Page one gets
    ''' the hospital address, title, identity box, calendar, visit count and notes; any other page
    ''' gets only the title and date.
    ''' </summary>
    Private Sub PrintHeader(kd As cデータ_居宅療養管理指導計画書_基本, printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, PageNo As Integer, Is事業所控 As Boolean)
        Dim Cell, basecell As c印刷_Cell
        Dim Str() As String
        Dim wstr As String
        Dim cashTantou As cCashRiyosya

        Dim i As Integer

        If PageNo = 1 Then

            Print三つ折り線ガイド(printWidth, pdList)

            Cell = New c印刷_Cell
            pdList.Add(Cell)

            With Cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .NoFrame = True
                If kd.病院住所_郵便番号 <> "" Then
                    .Text1 = "〒" & kd.病院住所_郵便番号
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth
                .left = 20
                .top = 80
                .height = 50
            End With

            ' The hospital address wraps at 19 characters. ReDim keeps only slots 1 and 2 (slot 0
            ' is unused), so a third line is dropped and a one-line address leaves slot 2 as
            ' Nothing.
            Str = m印刷処理.MakeSentence(kd.病院住所_都道府県 & kd.病院住所_市区町村 & kd.病院住所_その他, 19, vbCrLf)
            ReDim Preserve Str(2)

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .FontBold = False
                .top += 50
                .Text1 = Str(1)
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell
                .top += 50
                .Text1 = Str(2)
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .FontBold = False
                .top += 50
                .Text1 = kd.病院名
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell
                .top += 50
                If kd.主治医師名 <> "" Then
                    .Text1 = "" _
                    & "　　　" _
                    & kd.主治医師名 & " 様"
                End If
            End With
            ' On page one the title starts 60 below the doctor line.
            RefTop = Cell.top + Cell.height + 60
        Else
            RefTop = 50
        End If

        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            .NoFrame = True
            .Text1 = "居宅療養管理報告書"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth
            .left = 0
            .top = RefTop
            .height = 50
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
        With Cell
            .Fontsize = 9
            If isNullDate(作成年月日) Then
                .Text1 = "作成年月日　　　　年　　月　　日"
            Else
                .Text1 = "作成年月日　" & fc.d日付関係.和暦YMD(作成年月日)
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 40
        End With

        ' Later pages start their body here; page one moves RefTop again further down.
        RefTop = Cell.top + Cell.height + 50

        If PageNo = 1 Then

            ' The identity box starts 20 below the date line: a framed 50×150 cell on the left
            ' holds "氏" and "名", each 75 high.
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)

            With Cell
                .top += 20
                .NoFrame = False
                .height = 150
                .width = 50
            End With

            basecell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With basecell
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 75
                .Text1 = "氏"
            End With
            basecell = basecell.CellCopy(basecell, pdList, en.印刷セル_コピー方向.下)
            With basecell
                .Text1 = "名"
            End With
            ' The birth-date row sits under the 150-high name frame. Its cells are a 200-wide
            ' label, a 450-wide value and a 100-wide gender label, and the gender value stretches
            ' to half the page.
            basecell = basecell.CellCopy(basecell, pdList, en.印刷セル_コピー方向.下)
            With basecell
                .height = 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = False
                .Text1 = "生年月日"
                .width = 200
            End With

            cashTantou = mCashManager.Get利用者情報(kd.FK_利用者)
            wstr = "　　　年　月　日 （　）歳"
            ' When the cached birth date is null, the blank template with empty age brackets is
            ' kept.
            If Not isNullDate(cashTantou.birth) Then
                wstr = fc.d日付関係.和暦YMD(cashTantou.birth) & String.Format("（ {0} ）歳", fc.d日付関係.年齢(cashTantou.birth))
            End If

            basecell = basecell.CellCopy(basecell, pdList, en.印刷セル_コピー方向.右)
            With basecell
                .Text1 = wstr
                .width = 450
            End With

            basecell = basecell.CellCopy(basecell, pdList, en.印刷セル_コピー方向.右)
            With basecell
                .Text1 = "性別"
                .width = 100
            End With
            basecell = basecell.CellCopy(basecell, pdList, en.印刷セル_コピー方向.右)
            With basecell
                .Text1 = cashTantou.seibetu
                .width = printWidth / 2 - .left
            End With

            ' Right of the 氏名 frame, a 50-high furigana row sits over a 100-high name row,
            ' together as tall as the 150 frame. Personal data passes through ConvertSecretString
            ' under the PropIni option.
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .width = printWidth / 2 - 50
                .Text1 = "(フリガナ)  " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, cashTantou.KanaSei & " " & cashTantou.KanaMei)
            End With


            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .Fontsize = 14
                .height = 100
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(kd.FK_利用者).simei)
            End With

            ' Copied to the right of the name and raised 50, so its top lines up with the furigana
            ' row; "住" and "所" stack inside it.
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .Fontsize = 9
                .top -= 50
                .NoFrame = False
                .height = 150
                .width = 50
            End With
            basecell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With basecell
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 75
                .Text1 = "住"
            End With
            basecell = basecell.CellCopy(basecell, pdList, en.印刷セル_コピー方向.下)
            With basecell
                .Text1 = "所"
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .width = (printWidth / 2) - 50
                .Text1 = "〒" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者住所_郵便番号)
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 100
            End With
            ' The user address wraps at 20 characters and is kept to three lines, shown as Text1
            ' to Text3 of one 100-high cell.
            Str = m印刷処理.MakeSentence(kd.利用者住所_都道府県 & kd.利用者住所_市区町村 & kd.利用者住所_その他 & kd.利用者住所_その他2, 20, vbCrLf)
            ReDim Preserve Str(3)
            basecell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With basecell
                .NoFrame = True
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Str(1))
                .Text2 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Str(2))
                .Text3 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Str(3))
            End With
            ' Moved 50 left and widened by 50, so the phone row also runs under the 住所 label
            ' column.
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .left -= 50
                .Text1 = "電話番号  " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者TEL)
                .width += 50
                .height = 50
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 0
                .height = 5
                .width = printWidth
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "訪問日"
                .height = 50
            End With

            ' The calendar is drawn directly below the "訪問日" label from 対象年月 and 訪問日.
            cデータ_居宅療養管理指導計画書_薬学的管理指導計画書.PrintKeikakusyoCalender(pdList, Cell.top + Cell.height, printWidth, 対象年月, 訪問日)

            ' This 700×500 frame encloses the calendar area, and its bottom becomes RefTop, where
            ' page one's body begins.
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ""
                .height = 500
                .width = 700
            End With

            RefTop = Cell.top + Cell.height

            If 訪問回数 = "" Then
                wstr = Space(4)
            Else
                wstr = 訪問回数
            End If

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = String.Format("月 {0} 回", wstr)
                .height = 50
                ' .width still holds the copied 700 when this is evaluated, so the count cell
                ' fills the rest: printWidth − 700.
                .width = printWidth - .width
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            ' The 450-high notes frame under the 50-high count cell makes the right column 500
            ' high, level with the calendar frame.
            Cell.height = 450

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "特記事項"
                .height = 50
            End With

            ' Notes wrap at 34 characters and are cut to eight lines. At 50 each under the 50-high
            ' label they fill the 450 frame: 50 + 8 × 50.
            Str = m印刷処理.MakeSentence(訪問備考, 34, vbCrLf)
            ReDim Preserve Str(8)

            For i = 1 To Str.Length - 1
                Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
                With Cell
                    .NoFrame = True
                    .Text1 = Str(i)
                End With
            Next
        End If
    End Sub

    ''' <summary>
    ''' Draws one row block: a framed 420-wide heading cell on the left and a framed body cell
    ''' filling the rest. Each text line is a frameless cell copied downward. RefTop moves by the
    ''' heading frame's height, and the body frame copies that height.
    ''' </summary>
    Private Sub PrintKeikakusyoBody(PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, StrList As List(Of c複数行), GyoKaisu As Integer, printWidth As Integer)
        Dim HeadHeight As Integer = 35
        Dim flg As Integer = 0
        Dim i As Integer
        Dim y As Integer = RefTop
        Dim Cell As c印刷_Cell
        Dim tblBase As c印刷_Cell
        Dim Str() As String
        Str = StrList(0).見出し
        ' A block with no heading lines still gets one empty slot, so its frame is at least
        ' HeadHeight + 10 high.
        If Str.Length <= 1 Then
            ReDim Preserve Str(1)
        End If
        ' A carriage return in the first heading line switches the line height from 35 to 10, for
        ' heading and body lines alike.
        If InStr(Str(1), vbCr) > 0 Then
            HeadHeight = 10
        End If

        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' For example, three heading lines (length 4) at 35 give 3 × 35 + 10 = 115.
            .height = ((Str.Length - 1) * HeadHeight) + 10
            .width = 420
        End With

        RefTop = Cell.top + Cell.height

        tblBase = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
        With tblBase
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = Str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = HeadHeight
        End With

        For i = 2 To Str.Length - 1
            tblBase = tblBase.CellCopy(tblBase, pdList, en.印刷セル_コピー方向.下)
            tblBase.Text1 = Str(i)
        Next

        Str = StrList(0).本文
        If Str.Length <= 1 Then
            ReDim Preserve Str(1)
        End If

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
        With Cell
            .NoFrame = False
            ' Copied to the right of the heading frame, then widened from its own left edge to the
            ' page width.
            .width = printWidth - .left
            .BackColor = Drawing.Color.White
        End With

        tblBase = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)

        With tblBase
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = Str(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Body text starts 5 below the frame top, while heading text starts 10 below.
            .top += 5
            .height = HeadHeight
        End With

        For i = 2 To Str.Length - 1
            tblBase = tblBase.CellCopy(tblBase, pdList, en.印刷セル_コピー方向.下)
            tblBase.Text1 = Str(i)
        Next
    End Sub
    Private Sub PrintFooter(kd As cデータ_居宅療養管理指導計画書_基本, printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), PageNo As Integer, MaxNo As Integer)
        Dim Cell As c印刷_Cell
        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(kd.FK_利用者).simei) & String.Format(" 様  {0} / {1}", PageNo, MaxNo)
            .top = PrintableSize.Top + PrintableSize.Height - 150
            .width = printWidth
            .left = 0
            .height = 40
        End With
    End Sub
    ''' <summary>
    ''' Adds a 5-high spacer at RefTop, then, for any number but 5, a bold 50-high group title.
    ''' RefTop ends at the bottom of the last cell: 55 lower for 1 to 4 and 5 lower for 5.
    ''' </summary>
    Private Sub PrintGyoMidashi(MidashiInt As Integer, printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        Dim Cell As c印刷_Cell

        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .top = RefTop
            .width = printWidth
            .left = 0
            .height = 5
        End With

        If MidashiInt <> 5 Then
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .FontBold = True
                ' The numbers follow the order of the marked blocks: 1 above 傷病名, 2 above the
                ' merged medication block, 3 above 訪問時状況 and 4 above 問題点と対策.
                Select Case MidashiInt
                    Case 1
                        .Text1 = "処方医からの情報"
                    Case 2
                        .Text1 = "服薬状況・保管に関する情報"
                    Case 3
                        .Text1 = "訪問時の状況・状態"
                    Case 4
                        .Text1 = "薬剤から考えられる問題点と対策（副作用・相互作用・その他）"
                End Select

                .height = 50
            End With
        End If

        RefTop = Cell.top + Cell.height

    End Sub

End Class
