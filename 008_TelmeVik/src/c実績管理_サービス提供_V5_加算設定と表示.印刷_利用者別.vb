' Builds the landscape print preview for the add-on settings list by turning the displayed rows
' into pages of positioned print cells. InvokePrintData resets the page list and the column
' widths, then picks a layout by Run.PageNo: per-user rows for one day or one month (0, 1), or
' monthly summaries (2, 3). The per-user path splits rows into pages of 30. Each page starts with
' s_printHeader, which lays out titles and column headings and passes the body's starting top back
' through RefTop. s_printBody利用者別 then adds one row per entry and accumulates counts in a加算毎件数 and
' m対象日数合計件数, which s_printFooter利用者別 prints on the last page. Add-on values are read from schedule
' properties by name through reflection, and header, body and footer each compute the same add-on
' column width so the columns line up.
Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス
    '印刷処理
#Region "印刷処理"

    ''' <summary>
    ''' Sum of each row's count of add-ons whose value parses to 2 or more, over the per-user
    ''' listing; reset at the start of s_print利用者別 and added to once per row by s_printBody利用者別.
    ''' </summary>
    Private m対象日数合計件数 As Integer '合計件数
    ''' <summary>
    ''' Set in InvokePrintData before any page is built; the header and the body rows both read
    ''' these widths, so a heading and the cells under it keep the same width.
    ''' </summary>
    Private m印刷Cell幅_開始終了 As Integer
    Private m印刷Cell幅_サービス名称 As Integer
    ''' <summary>
    ''' Right edge of the start–end column, written by each body row; the footer starts its 450-wide
    ''' "合計：" label here, which puts it under the 450-wide service name column and lets the totals
    ''' after it line up with the add-on columns.
    ''' </summary>
    Private Left合計Start As Integer
    '月別表示用
    '月別表示用
    Private m月別表示利用者毎_合計利用者数 As Integer
    Private m月別表示利用者毎_合計件数 As Integer
    Private m月別表示利用者毎_合計金額 As Integer

    Private m列数 As Integer

    Private m元に戻すための対象年月日 As Date
    Private mIsIgnoreEvent As Boolean

    Private mIs短期集中リハ加算_三ヶ月以内を強制で選択する As Boolean

    Private m更新キーList As cSqlString
    Private m更新キーList_月単位情報 As cSqlString
    Private mFK_利用者List As cSqlString

    Private mIs画面遷移または対象年月変更 As Boolean


    ''' <summary>
    ''' Counts, across every schedule of one day, how many add-on values parse to 2 or more, both
    ''' per item (in o加減算別_件数List, in item order) and in total (the return value). For example, two
    ''' schedules where item A holds "2" and "0" and item B holds "3" and "2" give counts {1, 2} and
    ''' return 3.
    ''' </summary>
    Private Function f_count日付単位の合計(ByVal iDic一日のスケジュール As Dictionary(Of String, c月間DB_データ), ByVal i加減算_項目List() As c加減算_項目, ByRef o加減算別_件数List() As Integer) As Integer
        Dim R_CNT As Integer = 0
        ' ReDim gives a fresh zeroed array with one slot per item, so counts never carry over from
        ' an earlier call.
        ReDim o加減算別_件数List(i加減算_項目List.Length - 1)

        Dim de As KeyValuePair(Of String, c月間DB_データ)
        Dim infes As cFor(Of c加減算_項目)
        Dim r_schedule As c月間DB_データ
        Dim r_pi As Reflection.PropertyInfo
        Dim r_getValue As String
        Dim r As c加減算_項目
        For Each de In iDic一日のスケジュール
            r_schedule = de.Value
            infes = New cFor(Of c加減算_項目)(i加減算_項目List, cFor(Of c加減算_項目).en処理順.先頭から)
            For Each r In infes
                ' Each item names the schedule property holding its value; if the schedule type
                ' has no such property, GetProperty returns Nothing and the GetValue call fails.
                r_pi = r_schedule.GetType().GetProperty(r.スケジュール_プロパティ名)
                r_getValue = CStr(r_pi.GetValue(r_schedule, Nothing))
                Select Case fc.ToInt(r_getValue, False)
                    Case Is >= 2
                        ' The loop's current index picks the output slot, keeping counts in the
                        ' same order as i加減算_項目List.
                        o加減算別_件数List(infes._pInt処理中Index) += 1
                        R_CNT += 1
                End Select
            Next
        Next
        Return R_CNT
    End Function
#End Region

    ''' <summary>
    ''' Builds every page for the current display mode and opens them in a landscape preview.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean

        ' A new outer list on each call keeps pages from an earlier print out of this preview;
        ' each inner list becomes one page.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim r_frm印刷プレビュー As New c印刷プレビュー(en.印刷_方向.よこ, "サービス種類別加算設定一覧表")
        Dim r_true基本情報印刷とするか As Boolean

        Dim r_view幅 As Integer = m印刷処理.PrintableSize.Width

        Dim r_項目List() As c加減算_項目 = f_get加減算_項目List(f_get選択中_サービス種類())
        ' Per-column totals that body rows increment and the footer prints; they must be sized and
        ' zeroed before any row is printed.
        ReDim a加算毎件数(r_項目List.Length - 1)

        m全体ページ数 = 0

        ' Fixed column widths shared by header and body; they must be set before the page builders
        ' run.
        m印刷Cell幅_利用者名 = 240
        m印刷Cell幅_月日 = 140
        m印刷Cell幅_開始終了 = 200
        m印刷Cell幅_サービス名称 = 450

        ' Mode 0 lists the day on the client form, mode 1 the month start of _p対象年月, and modes 2
        ' and 3 get the month as a Japanese-era year-month string plus the selected user key.
        Select Case Run.PageNo
            Case 0
                s_print利用者別(r_view幅, クライアントForm.date対象年月日._My日付, 表示データリスト)
            Case 1
                s_print利用者別(r_view幅, fc.d日付関係.月初(_p対象年月), 表示データリスト)
            Case 2
                s_print月別表示日付毎(r_view幅, fc.d日付関係.和暦YM(fc.d日付関係.月初(_p対象年月), False), mFirstCare_共通情報.Selected利用者Key, 表示データリスト)
            Case 3
                s_print月別表示利用者毎(r_view幅, fc.d日付関係.和暦YM(fc.d日付関係.月初(_p対象年月), False), mFirstCare_共通情報.Selected利用者Key, 表示データリスト)
        End Select

        ' The preview range covers every page the builders added, from the first (0) to the last.
        r_frm印刷プレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        Return r_true基本情報印刷とするか

    End Function


    ''' <summary>
    ''' Lays out the per-user listing at 30 rows per page, opening each page with a header and
    ''' closing the last one with the footer.
    ''' </summary>
    Private Sub s_print利用者別(ByVal i一行_印刷最大幅 As Integer, ByVal i対象年月日 As Date, ByVal i一覧データ_リスト As List(Of c一覧表示_データクラス))
        Dim idx As Integer
        Dim PrintDataList As List(Of c印刷_Cell)
        Dim RefTop As Integer
        Dim r_ページ当たり行数 As Integer
        Dim ページ数 As Integer = 0

        PrintDataList = New List(Of c印刷_Cell)
        m対象日数合計件数 = 0
        r_ページ当たり行数 = 30
        ' Ceiling division: 61 rows give Fix((61 + 29) / 30) = 3 pages; the header prints this as
        ' the page total.
        m全体ページ数 = CInt(Fix((i一覧データ_リスト.Count + r_ページ当たり行数 - 1) / r_ページ当たり行数))

        idx = 1
        Dim i As Integer
        For i = 0 To i一覧データ_リスト.Count - 1
            ' idx is the row's position on the current page, 1 to 30; position 1 opens a new page
            ' list with its header.
            If idx = 1 Then
                ページ数 += 1
                RefTop = 0
                PrintDataList = New List(Of c印刷_Cell)
                s_printHeader(RefTop, PrintDataList, i一行_印刷最大幅, i対象年月日, "", "", System.DateTime.MinValue, ページ数)
                s_printBody利用者別(i + 1, RefTop, PrintDataList, i一行_印刷最大幅, i一覧データ_リスト(i))
            ElseIf idx = r_ページ当たり行数 Then
                s_printBody利用者別(i + 1, RefTop, PrintDataList, i一行_印刷最大幅, i一覧データ_リスト(i))
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
                idx = 0
            Else
                s_printBody利用者別(i + 1, RefTop, PrintDataList, i一行_印刷最大幅, i一覧データ_リスト(i))
            End If
            idx += 1
        Next i

        ' With no rows no page exists, so neither a footer nor an empty page is added.
        If ページ数 > 0 Then
            ' When the row count is an exact multiple of 30, the last page was already added when
            ' its 30th row closed it, and the footer cells still land on it because that page is
            ' the same list object; only a partly filled last page still has to be added here.
            s_printFooter利用者別(RefTop, PrintDataList, i一行_印刷最大幅, i一覧データ_リスト.Count)
            If idx <> 1 Then
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Lays out the page heading: print date, page number, date or user line, title, mode caption
    ''' and column headings, then returns through RefTop the top at which body rows start.
    ''' </summary>
    Private Sub s_printHeader(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal d対象年月日 As Date, ByVal Selected利用者名 As String, ByVal Selected基準年月 As String, ByVal d退院日または認定日 As Date, ByVal ページ番号 As Integer)
        Dim r_left As Integer
        Dim r_backColor As Color
        Dim r_cell As c印刷_Cell
        Dim r_copy As c印刷_Cell
        Dim r_名称(0) As String
        r_backColor = mBrivariaModule.mPrintBackColor_Gray
        Dim r_top As Integer

        r_cell = New c印刷_Cell
        PrintDataList.Add(r_cell)
        Dim r_項目List() As c加減算_項目
        Dim i As Integer
        Dim r_列追加 As Integer

        With r_cell
            .NoFrame = True
            .Text1 = "印刷：" & fc.d日付関係.和暦YMD(Now, False)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            ' A zero-width right-aligned cell at the right edge puts the print date flush right;
            ' the page-number copy below sits 10 lower.
            .left = PrintWidth
            .top = 0
            r_top = .top
            .width = 0
            .height = 40
        End With
        r_copy = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_copy
            .top += 10
            ' Reads m全体ページ数, so the page total has to be computed before the first header is
            ' built.
            .Text1 = CStr(ページ番号) & "/" & CStr(m全体ページ数) & " ページ"
        End With

        r_cell = New c印刷_Cell
        PrintDataList.Add(r_cell)
        With r_cell
            .Text1 = ""
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = r_top
            .width = 0
            .height = 40
        End With
        r_copy = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_copy
            ' Mode 0 shows the listed date with its weekday, mode 1 the selected user's name.
            Select Case Run.PageNo
                Case 0
                    .Text1 = fc.d日付関係.和暦YMD(d対象年月日, False) & "：" & fc.d日付関係.曜日_String(d対象年月日)
                Case 1
                    .Text1 = "利用者名：" & mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
            End Select
        End With

        Select Case Run.PageNo
            Case 1, 2, 3
                ' Modes 1 to 3 add the month label 500 to the right of that line.
                r_copy = r_copy.CellCopy(r_copy, PrintDataList, en.印刷セル_コピー方向.右, 1)
                With r_copy
                    .left += 500
                    .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.月初(_p対象年月), False)
                End With
        End Select

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With r_cell
            .Fontsize = 9
            .FontBold = False
            .FontColor = Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1110
            .width = PrintWidth - .left
            .height = 40
        End With

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            ' Title built from the selected service type's name without its number.
            .Text1 = c請求_基本.Getサービス種類名称(f_get選択中_サービス種類(), en.Getサービス種類名称_オプション.番号なし) & " 利用者加減算一覧表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .width = PrintWidth
            .height = 50
        End With
        ' Mode caption placed in the same spot as the title but shifted 800 right and in a smaller
        ' font.
        r_copy = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With r_copy
            .Fontsize = 10
            .FontBold = False
            .left += 800
            Select Case Run.PageNo
                Case 0
                    .Text1 = "（日付別設定：全利用者）"
                Case 1
                    .Text1 = "（利用者別設定：基準年月）"
                Case 2
                    .Text1 = "（月別表示：日付毎）"
                Case 3
                    .Text1 = "（月別表示：利用者毎）"
            End Select
        End With

        ' Grey band, 20 high, across the full width under the title.
        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_cell
            .BackColor = r_backColor
            .NoFrame = True
            .left = r_left
            .height = 20
            .width = PrintWidth
        End With

        ' Heading row starts 30 below the band; this first 80-wide cell is the row number column,
        ' matching the body's 80-wide number cell.
        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_cell
            .NoFrame = False
            .top += 30
            .left = .left
            .Fontsize = 10
            .FontBold = False
            .BackColor = Color.White
            .height = 80
            .width = 80
        End With

        ' Modes 0 and 3 list users, so the second column is the user name; modes 1 and 2 list
        ' days, so it is the date.
        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With r_cell
            Select Case Run.PageNo
                Case 0, 3
                    .Text1 = "利用者氏名"
                    .width = m印刷Cell幅_利用者名
                Case 1, 2
                    .Text1 = "月日"
                    .width = m印刷Cell幅_月日
            End Select
        End With

        Select Case Run.PageNo
            Case 0, 1
                r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
                With r_cell
                    .Text1 = "開始-終了"
                    .width = m印刷Cell幅_開始終了
                End With
                r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
                With r_cell
                    .Text1 = "介護保険サービス名称"
                    .width = m印刷Cell幅_サービス名称
                End With
            Case 2, 3
                r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
                With r_cell
                    Select Case Run.PageNo
                        Case 2
                            .Text1 = "利用者数"
                        Case 3
                            .Text1 = "利用回数"
                    End Select
                    .width = 200
                End With
                r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
                With r_cell
                    .Text1 = "件数※"
                End With
        End Select

        ' Keeps the last fixed heading cell so the closing separator can be placed under it once
        ' the add-on columns are done.
        r_copy = r_cell
        r_項目List = f_get加減算_項目List(f_get選択中_サービス種類())
        For i = 0 To r_項目List.Length - 1
            r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With r_cell
                ' ReDim Preserve to three elements makes indexes 1 and 2 always exist (a missing
                ' piece stays Nothing) and drops any pieces past the third; those two pieces
                ' become the two heading lines.
                r_名称 = Get印刷用加算名称(r_項目List(i).見出し列名)
                ReDim Preserve r_名称(2)
                .Text1 = r_名称(1)
                .Text2 = r_名称(2)
                If i = 0 Then
                    r_列追加 = 0
                    If Run.PageNo = 0 AndAlso Is死亡日_退院日あり(f_get選択中_サービス種類()) Then r_列追加 = 1
                    ' The width is set only on the first add-on column and later columns are
                    ' copied from it; the space right of it is shared by all items plus the date
                    ' column when present, e.g. 900 left over 8 items plus 1 gives CInt(900 / 9) =
                    ' 100.
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / (r_項目List.Length + r_列追加))
                End If
                If Run.PageNo = 0 Then
                    .Fontsize = 7
                Else
                    .Fontsize = 8
                End If
            End With
        Next i

        ' The extra date column appears only in mode 0 for service type 14 or 16, the same case
        ' that added 1 to the divisor above.
        If Run.PageNo = 0 AndAlso Is死亡日_退院日あり(f_get選択中_サービス種類()) Then
            r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With r_cell
                .Text1 = "退院日・"
                .Text2 = "認定日"
            End With
        End If

        ' A 5-high full-width separator under the headings; RefTop is set to its bottom so the
        ' first body row starts there.
        r_cell = r_cell.CellCopy(r_copy, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_cell
            .left = 0
            .width = PrintWidth
            .height = 5
        End With
        RefTop = r_cell.top + r_cell.height

    End Sub


    ''' <summary>
    ''' True only when the service type from f_get選択中_サービス種類 is 14 or 16; this decides whether mode
    ''' 0 prints the discharge/certification date column.
    ''' </summary>
    Public Function Is死亡日_退院日あり(ByVal iNo As Integer) As Boolean
        If 14 = f_get選択中_サービス種類() Or 16 = f_get選択中_サービス種類() Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Uses MakeSentence to wrap an add-on heading at 10 characters per piece; s_printHeader prints
    ''' pieces 1 and 2.
    ''' </summary>
    Private Function Get印刷用加算名称(ByVal Str加算名称 As String) As String()
        Dim r_文字数 As Integer = 10
        Return m印刷処理.MakeSentence(Str加算名称, r_文字数, vbCrLf, False)
    End Function


    ''' <summary>
    ''' Adds one 45-high row: number, user name or date, time, service name, one cell per add-on,
    ''' and in mode 0 for types 14/16 a date cell; it also feeds the footer totals.
    ''' </summary>
    Private Sub s_printBody利用者別(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal i利用者データ As c一覧表示_データクラス)
        Dim r_件数 As Integer
        Dim r_cell As New c印刷_Cell
        PrintDataList.Add(r_cell)
        Dim r_サービス種類 As Integer
        Dim r_該当プロパティ名List As List(Of String)
        Dim r_項目List() As c加減算_項目
        Dim r_pi As Reflection.PropertyInfo
        Dim r_getValue As String
        Dim r As c加減算_項目
        Dim i As Integer
        Dim r_列追加 As Integer

        With r_cell
            .NoFrame = False
            .top = RefTop
            .AttrLine = False
            .height = 45
            .width = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = CStr(通しNo)
            ' Even row numbers get a light grey background so rows alternate.
            If 通しNo Mod 2 = 0 Then
                .BackColor = Color.FromArgb(244, 244, 244)
            Else
                .BackColor = Color.White
            End If
        End With
        ' RefTop moves past this row now; the other cells copy their top from this one, so the
        ' next row starts directly below.
        RefTop = r_cell.top + r_cell.height

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With r_cell
            If Run.PageNo = 0 Then
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The user name is cut to 15 half-width characters to fit the 240-wide column.
                .Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.利用者キャッシュデータ.simei, 15, False)
                .width = m印刷Cell幅_利用者名
            Else
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = fc.d日付関係.日付D(i利用者データ.月間スケジュール.サービス開始日時) & "日" & fc.d日付関係.曜日_カッコつき1文字(i利用者データ.月間スケジュール.サービス開始日時)
                .width = m印刷Cell幅_月日
            End If
        End With

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With r_cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The time text depends on the schedule kind; see f_editサービス日付String.
            .Text1 = f_editサービス日付String(Mid(i利用者データ.月間スケジュール.対象_サービス種類, 1, 2) & i利用者データ.月間スケジュール.対象_サービスコード, i利用者データ.月間スケジュール.サービス開始日時, i利用者データ.月間スケジュール.サービス終了日時, i利用者データ.月間スケジュール.Is福祉用具, i利用者データ.月間スケジュール.Is通院乗降)
            .width = m印刷Cell幅_開始終了
        End With
        Left合計Start = r_cell.left + r_cell.width

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With r_cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = "ＭＳ ゴシック"
            ' Longer service names get smaller fonts: more than 17 characters gives 6, 13 to 17
            ' gives 7, and 12 or fewer gives 8.
            If Len(i利用者データ.月間スケジュール.サービスコード名称) > 12 Then
                If Len(i利用者データ.月間スケジュール.サービスコード名称) > 17 Then
                    .Fontsize = 6
                Else
                    .Fontsize = 7
                End If
            Else
                .Fontsize = 8
            End If
            .Text1 = i利用者データ.月間スケジュール.サービスコード名称
            .width = m印刷Cell幅_サービス名称
        End With

        r_件数 = 0
        ' The row's applied count, used for m対象日数合計件数, counts only values that parse to 2 or more.
        r_項目List = f_get加減算_項目List(f_get選択中_サービス種類())
        r_該当プロパティ名List = New List(Of String)
        For Each r In r_項目List
            r_pi = i利用者データ.月間スケジュール.GetType().GetProperty(r.スケジュール_プロパティ名)
            r_getValue = CStr(r_pi.GetValue(i利用者データ.月間スケジュール, Nothing))
            If 2 <= fc.ToInt(r_getValue, False) Then
                r_該当プロパティ名List.Add(r.スケジュール_プロパティ名)
                r_件数 += 1
            End If
        Next

        For i = 0 To r_項目List.Length - 1
            r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With r_cell
                r_pi = i利用者データ.月間スケジュール.GetType().GetProperty(r_項目List(i).スケジュール_プロパティ名)
                r_getValue = CStr(r_pi.GetValue(i利用者データ.月間スケジュール, Nothing))
                ' An empty value or one containing "なし" or "非該当" prints "---" and is not counted
                ' in the column total.
                If r_getValue = "" OrElse InStr(r_getValue, "なし") > 0 OrElse InStr(r_getValue, "非該当") > 0 Then
                    .Text1 = "---"
                Else
                    ' The footer total for a column counts every value that did not print "---",
                    ' which is a different test from the 2-or-more test used for the row count
                    ' above.
                    a加算毎件数(i) += 1
                    ' A reduction heading whose value parses to 2 prints "減算", a value with ".あり"
                    ' prints "該当", and any other dotted value prints the text after the first dot
                    ' with "と" turned into "・", e.g. "3.AとB" prints "A・B".
                    If InStr(r_項目List(i).見出し列名, "減算") > 0 AndAlso fc.ToInt(r_getValue, False) = 2 Then
                        .Text1 = "減算"
                    ElseIf InStr(r_getValue, ".あり") > 0 Then
                        .Text1 = "該当"
                    ElseIf InStr(r_getValue, ".") > 0 Then
                        .Text1 = Mid(r_getValue, InStr(r_getValue, ".") + 1)
                        .Text1 = Replace(.Text1, "と", "・")
                    End If
                End If
                If i = 0 Then
                    r_列追加 = 0
                    If Run.PageNo = 0 And Is死亡日_退院日あり(f_get選択中_サービス種類()) Then r_列追加 = 1
                    ' Same width formula as the header, so row cells sit under their headings.
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / (r_項目List.Length + r_列追加))
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Fontsize = 7
            End With
        Next i

        r_サービス種類 = fc.ToInt(i利用者データ.月間スケジュール.対象_サービス種類, False)
        ' The extra date cell is added only when the header has that column (selected type 14 or
        ' 16), and its content follows each row's own service type (14, 16, 64, 66). Types 64 and
        ' 14 share the 対象_14 date. Type 66 gets a cell but no date.
        If Run.PageNo = 0 AndAlso Is死亡日_退院日あり(f_get選択中_サービス種類()) Then
            Select Case r_サービス種類
                Case 14, 16, 64, 66
                    r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
                    With r_cell
                        If r_サービス種類 = 14 OrElse r_サービス種類 = 64 Then
                            If Not mAdo.isNullDate(i利用者データ.月単位情報.対象_14_退院日) Then .Text1 = fc.d日付関係.和暦簡略Dot表示YMD(i利用者データ.月単位情報.対象_14_退院日)
                        ElseIf r_サービス種類 = 16 Then
                            If Not mAdo.isNullDate(i利用者データ.月単位情報.対象_16_退院日) Then .Text1 = fc.d日付関係.和暦簡略Dot表示YMD(i利用者データ.月単位情報.対象_16_退院日)
                        End If
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 8
                    End With
            End Select
        End If

        m対象日数合計件数 += r_件数

        ' Zero-height full-width line drawn under the row.
        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_cell
            .left = 0
            .AttrLine = True
            .width = PrintWidth
            .height = 0
        End With

    End Sub


    ''' <summary>
    ''' Welfare equipment prints a day range such as "5日 ～ 20日", hospital-visit rides print only the
    ''' start time, and everything else prints start and end times joined by "-".
    ''' </summary>
    Private Function f_editサービス日付String(ByVal サービスコード As String, ByVal StartDate As Date, ByVal EndDate As Date, Optional ByVal is福祉用具 As Boolean = False, Optional ByVal is通院乗降 As Boolean = False) As String
        If is福祉用具 Then
            Return fc.d日付関係.日付D(StartDate) & "日 ～ " & fc.d日付関係.日付D(EndDate) & "日"
        ElseIf is通院乗降 Then
            Return fc.d日付関係.時間HM(StartDate, False)
        Else
            Return fc.d日付関係.時間HM(StartDate, False) & "-" & fc.d日付関係.時間HM(EndDate, False)
        End If
    End Function


    ''' <summary>
    ''' Draws a double rule under the last row, the row count, and one "計 n件" total per add-on
    ''' column.
    ''' </summary>
    Private Sub s_printFooter利用者別(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal 利用者数 As Integer)
        Dim r_cell As New c印刷_Cell
        PrintDataList.Add(r_cell)
        Dim i As Integer
        Dim r_列追加 As Integer

        With r_cell
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With

        ' A second rule 4 below the first makes a double line.
        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With r_cell
            .top += 4
        End With

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With r_cell
            .AttrLine = False
            .NoFrame = True
            .left = 80
            .height = 45
            .width = 220
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' 利用者数 is the caller's full row count, not a count of distinct users.
            .Text1 = "介護保険サービス件数：" & CStr(利用者数) & "件"
        End With

        r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With r_cell
            .left = Left合計Start
            .width = 450
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "合計："
        End With

        ' a加算毎件数 was sized in InvokePrintData to the item count, so this loop yields one total
        ' cell per heading column.
        For i = 0 To UBound(a加算毎件数)
            r_cell = r_cell.CellCopy(r_cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With r_cell
                ' A zero total leaves the cell without a "計" text.
                If a加算毎件数(i) <> 0 Then .Text1 = "計 " & CStr(a加算毎件数(i)) & "件"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If i = 0 Then
                    r_列追加 = 0
                    Select Case f_get選択中_サービス種類()
                        Case 14, 16
                            If Run.PageNo = 0 Then r_列追加 = 1
                    End Select
                    ' Same width formula as header and body; types 14 and 16 in mode 0 reserve the
                    ' date column, matching Is死亡日_退院日あり.
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / (f_get加減算_項目List(f_get選択中_サービス種類()).Length + r_列追加))
                End If
            End With
        Next i

    End Sub


    ''' <summary>
    ''' Prints the monthly per-day summary as one page: the header once, then every row, then the
    ''' footer.
    ''' </summary>
    Private Sub s_print月別表示日付毎(ByVal PrintWidth As Integer, ByVal d基準年月 As String, ByVal selected利用者 As String, ByVal i一覧データ_リスト As List(Of c一覧表示_データクラス))
        Dim PrintDataList As List(Of c印刷_Cell)
        Dim RefTop As Integer
        Dim ページ数 As Integer = 0

        ' The page total is fixed at 1 because idx is never reset, so all rows stay on a single
        ' page list.
        m全体ページ数 = 1

        PrintDataList = New List(Of c印刷_Cell)
        '列見出し項目カウント
        m月別表示日付毎_合計利用者数 = 0
        m月別表示日付毎_合計件数 = 0
        Dim i As Integer
        Dim re一覧データ As c一覧表示_データクラス

        Dim idx As Integer = 1

        For i = 0 To i一覧データ_リスト.Count - 1
            re一覧データ = i一覧データ_リスト(i)

            If idx = 1 Then
                ページ数 += 1
                RefTop = 0
                PrintDataList = New List(Of c印刷_Cell)
                s_printHeader(RefTop, PrintDataList, PrintWidth, System.DateTime.MinValue, selected利用者, d基準年月, System.DateTime.MinValue, ページ数)
                s_printBody月別表示日付毎(i + 1, RefTop, PrintDataList, PrintWidth, re一覧データ)
            Else
                s_printBody月別表示日付毎(i + 1, RefTop, PrintDataList, PrintWidth, re一覧データ)
            End If

            idx += 1
        Next i

        If ページ数 > 0 Then
            s_printFooter月別表示日付毎(RefTop, PrintDataList, PrintWidth, i一覧データ_リスト.Count)
            ' The single page is added only when there was at least one row.
            m印刷処理.PrintDataListOfList.Add(PrintDataList)
        End If

    End Sub

End Class
