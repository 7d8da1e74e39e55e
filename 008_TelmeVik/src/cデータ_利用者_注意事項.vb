''' <summary>
''' Holds one user's caution notes ("注意事項") as records, loads and saves them through cAdo, and lays
''' them out as printable cell lists. Two entry points, Print注意事項 and Print注意事項_すべてかつ分類指定, each
''' filter 詳細行リスト by 指定_担当者ID and wrap every record into four c複数行 columns padded to a common line
''' count. They then split the rows into pages with m印刷処理.ChangePageList and build each page from a
''' header, one body call per row, and Print注意事項Footer. The two flags mPrintRiyosyaIsAll and
''' mPrintBunreiSitei are written by the entry points before any header runs, because
''' Print注意事項Header reads them to pick titles, positions and column labels. Each finished page is
''' appended to the caller's PrintDataListOfList, whose count also drives page numbering.
''' </summary>
Public Class cデータ_利用者_注意事項
    Inherits cデータ_記録系クラス_基本

    Public 計画作成者 As String
    Public 作成年月日 As Date
    Public 利用者氏名 As String
    ''' <summary>
    ''' When non-empty, both print routines skip records whose user's TantosyaId differs from this
    ''' value, and both headers print this staff member's name.
    ''' </summary>
    Public 指定_担当者ID As String
    ''' <summary>
    ''' Inserted into the title by both headers when the list is printed for all users with a
    ''' category given.
    ''' </summary>
    Public 分類名 As String
    Public 印刷用事業所名 As String

    ''' <summary>
    ''' Shared state between the print entry points and Print注意事項Header; each entry point overwrites
    ''' both flags on every call, so a header never sees values from an earlier print.
    ''' </summary>
    Private mPrintRiyosyaIsAll As Boolean = False
    Private mPrintBunreiSitei As Boolean = False

    ''' <summary>
    ''' Column widths for Print注意事項Header and Print注意事項Body, left to right: 300 + 240 + 330 + 940 =
    ''' 1810 units in total. The header and body must use the same values or the frames and text
    ''' will not line up.
    ''' </summary>
    Private Tate年月日width As Integer = 300
    Private Tate報告者width As Integer = 240
    Private Tate分類width As Integer = 330
    Private Tate内容width As Integer = 940

    ''' <summary>
    ''' Column widths for the _すべてかつ分類指定 layout, summing to 270 + 350 + 940 + 260 = 1820.
    ''' Sitei利用者width also sizes the 担当者 cell in both headers.
    ''' </summary>
    Private Sitei利用者width As Integer = 270
    Private Sitei年月日width As Integer = 350
    Private Sitei内容width As Integer = 940
    Private Sitei報告者width As Integer = 260

    ''' <summary>
    ''' Lets the base class fill the common record fields first, then adds 区分 and 内容. 内容 is passed
    ''' through fc.s文字関係.DecodeChar with True before it is stored.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As cAdo, ByVal n As Integer) As c記録系_基本
        Dim Ret As c記録系_基本
        Ret = MyBase.InvokeLoadInf(adoobj, n)
        With Ret
            .区分 = adoobj.GetString("区分")
            .内容 = fc.s文字関係.DecodeChar(adoobj.GetString("内容"), True)
        End With
        Return Ret

    End Function

    ''' <summary>
    ''' Writes all eight columns from the passed DataS record rather than from Me, so the same
    ''' instance can save any record in 詳細行リスト.
    ''' </summary>
    Public Overrides Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)

        With DataS
            adoobj.SetString("FK_利用者", .FK_利用者)
            adoobj.SetString("姓名", .姓名)
            adoobj.SetInt("Seq番号", .Seq番号)
            adoobj.SetDate("年月日", .年月日)
            adoobj.SetString("分類", .分類)
            adoobj.SetString("報告者", .報告者)
            adoobj.SetString("区分", .区分)
            adoobj.SetString("内容", .内容)
        End With
    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    ''' <summary>
    ''' Builds the standard list. Each record becomes four columns: first column, reporter, date
    ''' with 区分, and content. Rows are paginated, and one List(Of c印刷_Cell) per page is appended to
    ''' PrintDataListOfList. RiyosyaIsAll and BunreiSitei change what the first column and the
    ''' content column show.
    ''' </summary>
    Public Sub Print注意事項(ByVal printType As Integer, _
        ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), _
        Optional ByRef RiyosyaIsAll As Boolean = False, _
        Optional ByRef BunreiSitei As Boolean = False _
        )
        ' Must be stored before the page loop, because Print注意事項Header reads these fields and not
        ' the parameters.
        mPrintRiyosyaIsAll = RiyosyaIsAll
        mPrintBunreiSitei = BunreiSitei

        Dim PrintReportList As New List(Of List(Of m印刷処理.c複数行))
        Dim PrintPageReportList As New List(Of m印刷処理.c複数行)
        Dim Sentence As New m印刷処理.c複数行

        Dim PageReportList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim PageReport As List(Of c印刷_Cell)
        Dim PageReportWidth As Short
        Dim PageTop As Integer
        Dim Idx As Integer
        Dim rowsMax As Integer
        Dim reportNoLen() As Integer
        Dim rowsCounter As Integer = 0
        Dim Str, Name, YakusyokuStr, Bunrui As String

        For Each T注意事項 As c記録系_基本 _
                In Me.詳細行リスト

            ' An empty 指定_担当者ID means no filtering; otherwise the record's user is looked up and
            ' compared by TantosyaId.
            If Me.指定_担当者ID <> "" Then
                If Me.指定_担当者ID <> mCashManager.Get利用者情報(T注意事項.FK_利用者).TantosyaId Then
                    Continue For
                End If
            End If


            Dim Idx2 As Integer
            ' Seven slots, but only 0 to 3 are filled; the unused ones stay 0 and cannot raise the
            ' maximum computed below.
            ReDim reportNoLen(6)
            rowsCounter = 0
            PrintPageReportList = New List(Of m印刷処理.c複数行)
            Sentence = New m印刷処理.c複数行

            ' With both flags set, the first column shows the user's name and the heading reads
            ' "利用者"; otherwise it shows the record's 分類 under "分類". Text wraps at 15.
            If mPrintRiyosyaIsAll And mPrintBunreiSitei Then
                Sentence.本文 = m印刷処理.MakeSentence(mCashManager.Get利用者情報(T注意事項.FK_利用者).simei, 15, vbNewLine, False)
            Else
                Sentence.本文 = m印刷処理.MakeSentence(T注意事項.分類, 15, vbNewLine, False)
            End If

            ' The wrapped length is recorded before the resize below, so the maximum reflects
            ' MakeSentence's output.
            reportNoLen(0) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            Sentence = New m印刷処理.c複数行
            '*** 職員名 のところ
            YakusyokuStr = mCashManager.Get職員情報(T注意事項.報告者).Sei
            ' Guards against a missing surname so that .Length below cannot fail.
            If YakusyokuStr Is Nothing Then YakusyokuStr = ""
            ' A three-character surname gets two full-width spaces and anything else one
            ' half-width space before the given name; the result wraps at width 5.
            If YakusyokuStr.Length = 3 Then
                YakusyokuStr = YakusyokuStr & "　　"
            Else
                YakusyokuStr = YakusyokuStr & " "
            End If
            Name = YakusyokuStr & mCashManager.Get職員情報(T注意事項.報告者).Mei

            Sentence.本文 = m印刷処理.MakeSentence(Name, 5, vbNewLine, False)
            reportNoLen(1) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            Bunrui = ""
            ' The colon is added only when 区分 is non-empty, so a record without 区分 prints the bare
            ' era date.
            If T注意事項.区分 <> "" Then Bunrui = ":" & T注意事項.区分
            Sentence = New m印刷処理.c複数行
            ' Date and 区分 share the third column, wrapped at 13.
            Sentence.本文 = m印刷処理.MakeSentence(fc.d日付関係.和暦YMD(T注意事項.年月日, False) & Bunrui, 13, vbNewLine, False)
            reportNoLen(2) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            '*** 内容 のところ
            Str = T注意事項.内容
            ' When listing all users without a category, the content column carries the user's
            ' name in 【】 followed by a blank line, since the first column then shows 分類 instead of
            ' the name.
            If mPrintRiyosyaIsAll And Not mPrintBunreiSitei Then
                Str = "【" & mCashManager.Get利用者情報(T注意事項.FK_利用者).simei & "】" & vbNewLine & vbNewLine & Str
            End If

            Sentence = New m印刷処理.c複数行
            ' Content is the widest column and wraps at 28.
            Sentence.本文 = m印刷処理.MakeSentence(Str, 28, vbNewLine, False)
            reportNoLen(3) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            ' rowsCounter becomes the longest column's 本文 length, so every column of this record
            ' can be given the same height.
            For Each ReportIdx As Integer In reportNoLen
                If ReportIdx > rowsCounter Then
                    rowsCounter = ReportIdx
                End If
            Next
            ' rowsMax is one less than the longest length. For example, lengths 3, 2, 2 and 5 give
            ' rowsCounter 5 and rowsMax 4, so every column gets 行数 = 4.
            For Idx2 = 0 To PrintPageReportList.Count - 1
                With PrintPageReportList(Idx2)
                    rowsMax = rowsCounter - 1
                    .行数 = rowsMax
                End With
            Next
            ' Shorter columns are extended to upper bound rowsMax. The new trailing entries hold
            ' the element default, so those lines print empty.
            For Each StrBox As m印刷処理.c複数行 In PrintPageReportList
                With StrBox
                    ReDim Preserve .見出し(rowsMax)
                    ReDim Preserve .本文(rowsMax)
                End With
            Next
            ' One entry per record that passed the filter, each a list of four equal-height
            ' columns in the order the body expects.
            PrintReportList.Add(PrintPageReportList)
        Next

        ' Splits the record rows into a list of pages, each page a list of rows; every page then
        ' gets its own header, body rows and footer.
        PageReportList = m印刷処理.ChangePageList(PrintReportList, 60, 60, True)
        ' The printable width is narrowed to Short here and passed on as printWidth.
        PageReportWidth = m印刷処理.PrintableSize.Width
        PageReport = New List(Of c印刷_Cell)
        PageTop = 0
        Idx = 0
        ' Idx counts pages from 1. PageTop is reset per page; the header sets it to the bottom of
        ' the heading row and each body call advances it.
        For Each PageRows As List(Of List(Of m印刷処理.c複数行)) In PageReportList
            Idx += 1
            PageTop = 0
            Dim Gyo As Integer = 0
            PageReport = New List(Of c印刷_Cell)
            Print注意事項Header(printType, Idx, PageReport, PageTop, PageReportWidth)

            For Each PrintPageReportList In PageRows
                Gyo += 1
                Print注意事項Body(printType, PageReport, PageTop, PrintPageReportList, Gyo, Idx, PageReportWidth)
            Next
            ' The count is read before this page is added, so the footer prints count + 1 and
            ' numbering continues after any pages already in the list.
            Print注意事項Footer(printType, PageReport, PrintDataListOfList.Count, PageReportWidth)
            PrintDataListOfList.Add(PageReport)
        Next

    End Sub

    ''' <summary>
    ''' Adds the frameless print-date cell, 570 wide and placed against the right edge of the
    ''' printable width.
    ''' </summary>
    Private Sub Print注意事項Part印刷日(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim 印刷日 As New c印刷_Cell
        pdList.Add(印刷日)
        With 印刷日
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' A null 作成年月日 leaves Text1 unset, but the cell is still added.
            If Not mAdo.isNullDate(作成年月日) Then
                .Text1 = "印刷日：" & fc.d日付関係.和暦YMD(作成年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 570
            ' Right-aligns the cell: with a width of 1810, for example, left becomes 1810 − 570 =
            ' 1240.
            .left = printWidth - .width
            .top = 0
            .height = 50
        End With
    End Sub

    ''' <summary>
    ''' Builds one page's fixed top part: the title, the print date, the optional staff name, the
    ''' single-user name block and the column heading row with its tall frames. On return, RefTop
    ''' holds the y position where the first body row starts.
    ''' </summary>
    Private Sub Print注意事項Header(ByVal printType As Integer, _
           ByVal PageNo As Integer, _
           ByRef pdList As List(Of c印刷_Cell), _
           ByRef RefTop As Integer, _
           ByVal printWidth As Integer)

        '共通ヘッダーの作成
        Dim HeandL30 As Integer = 10
        Dim CellHeight As Integer = 30
        Dim stdHeightidx As Integer
        '見出しの作成
        Dim PrintDataList(0) As String

        Dim GrayColor As Long = RGB(212, 212, 212)
        Dim WrkCell As c印刷_Cell
        Dim PrevCell As c印刷_Cell

        WrkCell = New c印刷_Cell
        pdList.Add(WrkCell)
        With WrkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            ' Title text and vertical position depend on the flags: all-users lists place the
            ' title at 140, and single-user lists at 70, which leaves room for the name block.
            If mPrintRiyosyaIsAll And mPrintBunreiSitei Then
                .Text1 = "利用者" & 分類名 & "(注意事項)一覧"
                .top = 140
            Else
                .Text1 = "利用者注意事項一覧"
                If mPrintRiyosyaIsAll Then
                    .top = 140
                Else
                    .top = 70
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .height = 0
            .width = printWidth
        End With

        Print注意事項Part印刷日(pdList, printWidth)
        ' The staff name appears only when the list was filtered by 担当者, at left 1400 and top 150.
        If Me.指定_担当者ID <> "" Then
            WrkCell = New c印刷_Cell
            pdList.Add(WrkCell)
            With WrkCell
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "担当者：" & mCashManager.Get職員情報(Me.指定_担当者ID).氏名
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = Sitei利用者width
                .left = 1400
                .top = 150
                .height = 50
            End With

        End If

        ' The name block with its "様" cell and underline is printed only for a single-user list.
        If mPrintRiyosyaIsAll = False Then
            WrkCell = New c印刷_Cell
            pdList.Add(WrkCell)
            With WrkCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                If mPrintRiyosyaIsAll Then
                    .Text1 = "分類"
                Else
                    .Text1 = "利用者名"
                End If
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .left = 0 + 40
                .top = 150
                .width = 630
                ' These locals keep the label's left, width and top; CellHeight (150) places the
                ' underline below.
                HeandL30 = .left
                stdHeightidx = .width
                CellHeight = .top
            End With
            PrevCell = WrkCell
            ' The name cell starts as a copy of the label at the same position and then shifts
            ' right.
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With WrkCell
                ' Names longer than 8 characters drop from size 11 to size 8 and are split over
                ' two text lines.
                If Len(利用者氏名) > 8 Then
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                Else
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                End If


                If mPrintRiyosyaIsAll Then
                    .Text1 = 分類名
                Else
                    .Text1 = 利用者氏名
                    ' The split point is the first space position, which keeps the space on Text1;
                    ' with no space it is 8. For example, a 10-character name with a space at
                    ' position 4 gives 4 characters and then 6.
                    If Len(利用者氏名) > 8 Then
                        Dim Len01 As Integer
                        If InStr(利用者氏名, " ") > 0 Then
                            Len01 = InStr(利用者氏名, " ")
                        Else
                            Len01 = 8
                        End If
                        .Text1 = Mid(利用者氏名, 1, Len01)
                        .Text2 = Mid(利用者氏名, Len01 + 1)
                    End If
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The label starts at 40, so the name starts at 40 + 240 = 280.
                .left = .left + 240
                .width = 0
            End With
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With WrkCell
                .Fontsize = 11
                .FontBold = False
                If Not mPrintRiyosyaIsAll Then .Text1 = "様"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The "様" cell sits at 280 + 330 = 610.
                .left = .left + 330
            End With
            ' The underline is another copy of the label, turned into a bold line at 150 + 6 = 156
            ' with height 0.
            WrkCell = WrkCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With WrkCell
                .AttrLine = True
                .FrameBold = 4
                .top = CellHeight + 6
                .height = 0
            End With

        End If

        ' The heading row sits at top 206 with height 50. Each heading is copied right for the
        ' next column and copied down to form that column's frame.
        WrkCell = New c印刷_Cell
        pdList.Add(WrkCell)
        With WrkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            If mPrintRiyosyaIsAll And mPrintBunreiSitei Then
                .Text1 = "利用者"
            Else
                .Text1 = "分類"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = Tate年月日width
            .left = 0
            .top = 206
            .height = 50
        End With
        ' The downward copy becomes the column frame, 2 × 30 × 40 = 2400 units tall, covering the
        ' body area below the heading.
        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With PrevCell
            .height = 2 * 30 * 40
        End With
        WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.右, 1)

        With WrkCell
            .Text1 = "報告者"
            .width = Tate報告者width
        End With
        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)

        With PrevCell
            .height = 2 * 30 * 40
        End With
        WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.右, 1)

        With WrkCell
            .Text1 = "年月日・重要度"
            .width = Tate分類width
        End With
        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)

        With PrevCell
            .height = 2 * 30 * 40
        End With
        WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.右, 1)

        With WrkCell
            .Text1 = "内　　　容"
            ' In the all-users, no-category layout the content heading also mentions the user
            ' name, matching the 【name】 prefix added to the content.
            If mPrintRiyosyaIsAll And Not mPrintBunreiSitei Then
                .Text1 = "【利用者名】・" & .Text1
            End If
            .width = Tate内容width
        End With
        ' 206 + 50 = 256; the first body row of each page starts here.
        RefTop = WrkCell.top + WrkCell.height
        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With PrevCell
            .height = 2 * 30 * 40
        End With
    End Sub

    ''' <summary>
    ''' Prints one record row at RefTop: a framed cell per column, 行数 × 40 tall, with one frameless
    ''' 40-high text cell per wrapped line inside it. On return, RefTop points below the row.
    ''' StrList must be in build order: first column, reporter, date/区分, content.
    ''' </summary>
    Private Sub Print注意事項Body(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
           ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, _
           ByVal PageNo As Integer, ByVal printWidth As Integer)

        Dim ret_Height As Integer
        ' The columns are taken by position from the list built in Print注意事項.
        Dim List_利用者 As m印刷処理.c複数行 = StrList(0)
        Dim List_内容 As m印刷処理.c複数行 = StrList(3)
        Dim List_報告者 As m印刷処理.c複数行 = StrList(1)
        Dim List_分類 As m印刷処理.c複数行 = StrList(2)

        Dim StartTop As Integer
        Dim idx As Integer
        Dim WrkCell As c印刷_Cell
        Dim PrevCell As c印刷_Cell

        ' ret_Height keeps its default 0, so the first column starts at left 0.
        StartTop = RefTop + ret_Height


        WrkCell = New c印刷_Cell
        pdList.Add(WrkCell)
        With WrkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = ret_Height
            ' The frame height follows the padded line count; for example, 行数 = 4 gives 160, so
            ' the next row starts 160 lower.
            .height = List_利用者.行数 * 40
            .width = Tate年月日width
        End With

        ' RefTop is advanced now, before the text cells, so the caller's next row lands below this
        ' one.
        RefTop = WrkCell.top + WrkCell.height

        PrevCell = WrkCell

        ' The first printed line is 本文(1); index 0 is never printed by the body.
        WrkCell = WrkCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_利用者.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_利用者.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_利用者.本文(idx - 0)
            End With
        Next

        ' The frame for the next column is copied to the right of the previous frame and then
        ' given that column's width.
        PrevCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.右, 1)
        With PrevCell
            .width = Tate報告者width
        End With

        WrkCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_報告者.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_報告者.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_報告者.本文(idx - 0)
            End With
        Next

        PrevCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.右, 1)
        With PrevCell
            .width = Tate分類width
        End With
        WrkCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_分類.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_分類.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_分類.本文(idx - 0)
            End With
        Next
        PrevCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.右, 1)
        With PrevCell
            .width = Tate内容width
        End With
        WrkCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_内容.本文(1 - 0)


        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_内容.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_内容.本文(idx - 0)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Adds two frameless footer cells across the full width: the office name at top 2700 and the
    ''' page number centred at 2750.
    ''' </summary>
    Private Sub Print注意事項Footer(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)

        Dim Wrkcell As c印刷_Cell
        '----------------------------------------------------------------
        Wrkcell = New c印刷_Cell
        pdList.Add(Wrkcell)
        With Wrkcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = Me.印刷用事業所名
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0 + 0
            .top = 2700
            .width = printWidth
        End With

        '----------------------------------------------------------------
        Wrkcell = New c印刷_Cell
        pdList.Add(Wrkcell)
        With Wrkcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' PageCount is the number of pages already in the output list, so the first page
            ' prints 1.
            .Text1 = CStr(PageCount + 1)
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0 + 0
            .top = 2750
            .width = printWidth
        End With

    End Sub

    ''' <summary>
    ''' Builds the all-users, category-specified list. The column order is user name, date with 区分,
    ''' content and reporter, with its own header and body. Pagination and the footer work as in
    ''' Print注意事項.
    ''' </summary>
    Public Sub Print注意事項_すべてかつ分類指定(ByVal printType As Integer, _
       ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), _
       Optional ByRef RiyosyaIsAll As Boolean = False, _
        Optional ByRef BunreiSitei As Boolean = False _
       )
        ' Stored for consistency with Print注意事項, although the header used by this routine does not
        ' read these flags.
        mPrintRiyosyaIsAll = RiyosyaIsAll
        mPrintBunreiSitei = BunreiSitei

        Dim PrintReportList As New List(Of List(Of m印刷処理.c複数行))
        Dim PrintPageReportList As New List(Of m印刷処理.c複数行)
        Dim Sentence As New m印刷処理.c複数行

        Dim PageReportList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim PageReport As List(Of c印刷_Cell)
        Dim PageReportWidth As Short
        Dim PageTop As Integer
        Dim Idx As Integer
        Dim rowsMax As Integer
        Dim reportNoLen() As Integer
        Dim rowsCounter As Integer = 0
        Dim Str, Name, YakusyokuStr As String

        For Each T注意事項 As c記録系_基本 _
                In Me.詳細行リスト

            If Me.指定_担当者ID <> "" Then
                If Me.指定_担当者ID <> mCashManager.Get利用者情報(T注意事項.FK_利用者).TantosyaId Then
                    Continue For
                End If
            End If


            Dim Idx2 As Integer
            ' Exactly four slots here, one per column.
            ReDim reportNoLen(3)
            rowsCounter = 0
            PrintPageReportList = New List(Of m印刷処理.c複数行)
            Sentence = New m印刷処理.c複数行


            ' The first column here always shows the user's name, wrapped at 15.
            Sentence.本文 = m印刷処理.MakeSentence(mCashManager.Get利用者情報(T注意事項.FK_利用者).simei, 15, vbNewLine, False)

            reportNoLen(0) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)


            ' Str is reused, first for the ":区分" suffix and then for the content text.
            Str = ""
            If T注意事項.区分 <> "" Then Str = ":" & T注意事項.区分
            Sentence = New m印刷処理.c複数行
            Sentence.本文 = m印刷処理.MakeSentence(fc.d日付関係.和暦YMD(T注意事項.年月日, False) & Str, 13, vbNewLine, False)
            reportNoLen(1) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            '*** 内容 のところ
            Str = T注意事項.内容
            Sentence = New m印刷処理.c複数行
            Sentence.本文 = m印刷処理.MakeSentence(Str, 28, vbNewLine, False)
            reportNoLen(2) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            '*** 職員名 のところ
            Sentence = New m印刷処理.c複数行
            ' Same surname padding as in Print注意事項: two full-width spaces after a three-character
            ' surname, otherwise one half-width space.
            YakusyokuStr = mCashManager.Get職員情報(T注意事項.報告者).Sei
            If YakusyokuStr Is Nothing Then YakusyokuStr = ""
            If YakusyokuStr.Length = 3 Then
                YakusyokuStr = YakusyokuStr & "　　"
            Else
                YakusyokuStr = YakusyokuStr & " "
            End If
            Name = YakusyokuStr & mCashManager.Get職員情報(T注意事項.報告者).Mei

            Sentence.本文 = m印刷処理.MakeSentence(Name, 5, vbNewLine, False)
            reportNoLen(3) = Sentence.本文.Length
            ReDim Preserve Sentence.見出し(Sentence.行数)
            ReDim Preserve Sentence.本文(Sentence.行数)
            PrintPageReportList.Add(Sentence)

            ' Same equal-height padding as in Print注意事項: rowsMax is the longest length minus 1,
            ' and each column is resized to it.
            For Each ReportIdx As Integer In reportNoLen
                If ReportIdx > rowsCounter Then
                    rowsCounter = ReportIdx
                End If
            Next
            For Idx2 = 0 To PrintPageReportList.Count - 1
                With PrintPageReportList(Idx2)
                    rowsMax = rowsCounter - 1
                    .行数 = rowsMax
                End With
            Next
            For Each StrBox As m印刷処理.c複数行 In PrintPageReportList
                With StrBox
                    ReDim Preserve .見出し(rowsMax)
                    ReDim Preserve .本文(rowsMax)
                End With
            Next
            PrintReportList.Add(PrintPageReportList)
        Next

        ' Same pagination call and page loop as in Print注意事項, but with this layout's header and
        ' body.
        PageReportList = m印刷処理.ChangePageList(PrintReportList, 60, 60, True)
        PageReportWidth = m印刷処理.PrintableSize.Width
        PageReport = New List(Of c印刷_Cell)
        PageTop = 0
        Idx = 0
        For Each PageRows As List(Of List(Of m印刷処理.c複数行)) In PageReportList
            Idx += 1
            PageTop = 0
            Dim Gyo As Integer = 0
            PageReport = New List(Of c印刷_Cell)
            Print注意事項_すべてかつ分類指定Header(printType, Idx, PageReport, PageTop, PageReportWidth)

            For Each PrintPageReportList In PageRows
                Gyo += 1
                Print注意事項_すべてかつ分類指定Body(printType, PageReport, PageTop, PrintPageReportList, Gyo, Idx, PageReportWidth)
            Next
            ' Shares the footer, so page numbers continue from PrintDataListOfList.Count in the
            ' same way.
            Print注意事項Footer(printType, PageReport, PrintDataListOfList.Count, PageReportWidth)
            PrintDataListOfList.Add(PageReport)
        Next

    End Sub


    ''' <summary>
    ''' Header for the all-users, category-specified layout. It prints the title at a fixed top of
    ''' 140, the print date, the optional staff name and four column headings with 2400-unit frames,
    ''' then sets RefTop to 256.
    ''' </summary>
    Private Sub Print注意事項_すべてかつ分類指定Header(ByVal printType As Integer, _
           ByVal PageNo As Integer, _
           ByRef pdList As List(Of c印刷_Cell), _
           ByRef RefTop As Integer, _
           ByVal printWidth As Integer)

        '共通ヘッダーの作成
        Dim HeandL30 As Integer = 10
        Dim CellHeight As Integer = 30
        '見出しの作成
        Dim PrintDataList(0) As String

        Dim GrayColor As Long = RGB(212, 212, 212)
        Dim WrkCell As c印刷_Cell
        Dim PrevCell As c印刷_Cell

        WrkCell = New c印刷_Cell
        pdList.Add(WrkCell)
        With WrkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            ' 分類名 goes into the title, since every row in this layout already names its user.
            .Text1 = "利用者" & 分類名 & "一覧"
            .top = 140
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .height = 0
            .width = printWidth
        End With

        Print注意事項Part印刷日(pdList, printWidth)

        If Me.指定_担当者ID <> "" Then
            WrkCell = New c印刷_Cell
            pdList.Add(WrkCell)
            With WrkCell
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "担当者：" & mCashManager.Get職員情報(Me.指定_担当者ID).氏名
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = Sitei利用者width
                .left = 1400
                .top = 150
                .height = 50
            End With
        End If

        ' The heading row uses the Sitei widths, in the same order the body fills the columns.
        WrkCell = New c印刷_Cell
        pdList.Add(WrkCell)
        With WrkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = Sitei利用者width
            .left = 0
            .top = 206
            .height = 50
        End With
        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With PrevCell
            .height = 2 * 30 * 40
        End With

        WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With WrkCell
            .Text1 = "年月日・重要度"
            .width = Sitei年月日width
        End With

        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With PrevCell
            .height = 2 * 30 * 40
        End With

        WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.右, 1)

        With WrkCell
            .Text1 = "内　　　容"
            .width = Sitei内容width
        End With

        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With PrevCell
            .height = 2 * 30 * 40
        End With

        WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With WrkCell
            .Text1 = "報告者"
            .width = Sitei報告者width
        End With

        ' 206 + 50 = 256, the top of the first body row on each page.
        RefTop = WrkCell.top + WrkCell.height
        PrevCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)

        With PrevCell
            .height = 2 * 30 * 40
        End With


    End Sub

    ''' <summary>
    ''' Row printer for the _すべてかつ分類指定 layout, with the same framing and line mechanics as
    ''' Print注意事項Body but with Sitei widths and optional emphasis.
    ''' </summary>
    Private Sub Print注意事項_すべてかつ分類指定Body(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
           ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, _
           ByVal PageNo As Integer, ByVal printWidth As Integer)

        Dim ret_Height As Integer
        ' The columns are assigned by position from the build order (name, date/区分, content,
        ' reporter), so the variable names do not match their contents. List_内容 holds the date
        ' text and List_分類 holds the reporter.
        Dim List_利用者 As m印刷処理.c複数行 = StrList(0)
        Dim List_内容 As m印刷処理.c複数行 = StrList(1)
        Dim List_報告者 As m印刷処理.c複数行 = StrList(2)
        Dim List_分類 As m印刷処理.c複数行 = StrList(3)

        Dim StartTop As Integer
        Dim idx As Integer
        Dim WrkCell As c印刷_Cell
        Dim PrevCell As c印刷_Cell

        StartTop = RefTop + ret_Height


        WrkCell = New c印刷_Cell
        pdList.Add(WrkCell)
        With WrkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = ret_Height
            .height = List_利用者.行数 * 40
            .width = Sitei利用者width
            ' A row flagged with 強調表示 gets bold text and a heavier frame (5). Only this first
            ' column's frame is set here; the right-hand copies start from it.
            If List_利用者.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        RefTop = WrkCell.top + WrkCell.height

        PrevCell = WrkCell

        WrkCell = WrkCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_利用者.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_利用者.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_利用者.本文(idx - 0)
            End With
        Next

        PrevCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.右, 1)
        With PrevCell
            .width = Sitei年月日width
        End With

        WrkCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_内容.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_内容.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_内容.本文(idx - 0)
            End With
        Next

        ' The third column receives the content text (StrList(2)) and is 940 wide.
        PrevCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.右, 1)
        With PrevCell
            .width = Sitei内容width
        End With
        WrkCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_報告者.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_報告者.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_報告者.本文(idx - 0)
            End With
        Next
        PrevCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.右, 1)
        With PrevCell
            .width = Sitei報告者width
        End With
        ' The last column holds the reporter name, built last in the entry routine.
        WrkCell = PrevCell.CellCopy(PrevCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With WrkCell
            .NoFrame = True
            .height = 40
            .Text1 = List_分類.本文(1 - 0)
        End With
        '*** おなじカラムにのこりの行を表示
        For idx = 2 To List_分類.行数
            WrkCell = WrkCell.CellCopy(WrkCell, pdList, en.印刷セル_コピー方向.下, 1)
            With WrkCell
                .Text1 = List_分類.本文(idx - 0)
            End With
        Next

    End Sub

End Class
