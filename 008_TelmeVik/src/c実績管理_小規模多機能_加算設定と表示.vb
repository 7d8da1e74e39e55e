''' <summary>
''' Shows, edits, prints and saves the per-user monthly add-on and reduction options (加減算) for
''' service types 73 and 75. createRiyosyaList loads every schedule row of the base month into
''' m利用者月別_全利用者List and collapses rows with the same user and type into one counted entry per user
''' for display. Renew表示用リストBy条件一致 maps the rows on screen back to those entries. Grid buttons,
''' popup menus, bulk buttons and the event dialog all go through set加減算オプション, which edits one
''' entry, copies the result onto every row of that user and type, and flags them Is更新あり.
''' InvokeSaveData writes only the flagged rows under a user lock, can also rewrite plan tables,
''' recalculates billing for the touched users and then clears the flags. mIsIgnoreEvent and
''' mIsIgnoreRenew stop handlers and list reloads from running while the code fills controls itself.
''' </summary>
Public Class c実績管理_小規模多機能_加算設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' すべてのページの合計ページ数
    ''' </summary>
    ''' <remarks>(印刷時）</remarks>
    Private m全体ページ数 As Integer
    ''' <summary>
    ''' Service type of the selected type button, captured at print time. The header, body and
    ''' footer use it to decide whether an extra empty option column is reserved.
    ''' </summary>
    Private Selectedサービス種類 As Integer
    ''' <summary>
    ''' Column widths in print units, assigned in InvokePrintData. The name cell spans wid利用者名 +
    ''' wid開始終了 (240 + 200 = 440) and the usage-count cell is wid開始終了 (200) wide.
    ''' </summary>
    Private wid利用者名 As Integer
    Private wid月日 As Integer
    Private wid開始終了 As Integer
    Private widサービス名称 As Integer
    ''' <summary>
    ''' Running total of option entries over all printed users. It is reset at the start of
    ''' Print利用者別 and increased by each body row.
    ''' </summary>
    Private m対象日数合計件数 As Integer
    ''' <summary>
    ''' One counter per option column of the current 居宅/予防 mode. PrintBody利用者別 adds 1 when a user
    ''' has that option, and PrintFooter利用者別 prints the counts as "計 n件".
    ''' </summary>
    Private a加算毎件数() As Integer
    ''' <summary>
    ''' X coordinate just right of the usage-count cell. It is recomputed for every body row.
    ''' </summary>
    Private Left合計Start As Integer


    ''' <summary>
    ''' Copied from Run.PageNo in the constructor. Values 0 and 1 select the monthly per-user views,
    ''' and header texts, font sizes, extra columns and list-click handling all branch on it.
    ''' </summary>
    Private mPageNo As Integer

    ''' <summary>
    ''' Builds the print pages into m印刷処理.PrintDataListOfList from the rows currently on screen,
    ''' then opens a landscape preview over all pages built.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean

        ' Starts a fresh page list on every call, so pages from an earlier print are never shown
        ' again.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim Prev As New c印刷プレビュー(en.印刷_方向.よこ, "サービス種類別加算設定一覧表")
        Dim Is印刷 As Boolean
        Dim wid As Integer

        ' The printable width from the print settings becomes the right edge for header text and
        ' the width of the full-width rules.
        wid = m印刷処理.PrintableSize.Width

        Dim IsチェックON() As String
        ' One slot per selected-option entry. A combo whose index is 1 or more stores its key;
        ' index 0 is the blank item that setCombo加減算 puts first, and it is stored as "---".
        ReDim IsチェックON(UBound(m選択済み_加減算List))
        For ix As Integer = 0 To mCmb加減算List.Length - 1
            If mCmb加減算List(ix).SelectedIndex >= 1 Then
                IsチェックON(ix) = CType(mCmb加減算List(ix).SelectedItem, cComboData).内部キー
            Else
                IsチェックON(ix) = "---"
            End If
        Next


        '全体ページ数を求める----------------------------
        m全体ページ数 = 0
        '------------------------------------------------

        Selectedサービス種類 = selectedサービス種類ボタン番号()
        ' Fixed widths in print units. The name cell uses 240 + 200 = 440 and the count cell uses
        ' 200.
        wid利用者名 = 240
        wid月日 = 140
        wid開始終了 = 200
        widサービス名称 = 450

        ' One counter per option of the current mode. Mode 1 has four options (indices 0..3) and
        ' mode 2 has two. Because ReDim runs without Preserve, the counts of an earlier print are
        ' zeroed.
        ReDim a加算毎件数(mサービス種類別加減算List(Option居宅予防 - 1).Length - 1)

        ' Prints only the users shown on screen (m利用者日付別_画面表示用List), not the full loaded set. The
        ' header month comes from mクリック直前_Cmb対象年月日.
        Print利用者別(mPageNo, wid, クライアントForm.date対象年月日._My日付, m利用者日付別_画面表示用List)

        ' Preview range is page 0 to the last page added. With no users this is 0 to −1.
        Prev.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        Return Is印刷

    End Function


    ''' <summary>
    ''' Splits the users into pages of 30 rows. The first row of a page starts a new cell list and
    ''' header, the 30th row closes the page and adds it, and after the loop the footer goes onto
    ''' the last list. Example with 31 users: page 1 holds users 1–30 and is added when i reaches
    ''' 30. User 31 opens page 2, the loop ends with i = 2, the footer is appended and page 2 is
    ''' added. With no users nothing is added.
    ''' </summary>
    Private Sub Print利用者別(ByVal PageNo As Integer, ByVal PrintWidth As Integer, ByVal d対象年月日 As Date, ByVal m利用者List() As c一覧_実績_加減算_FK_利用者ごとの月別)

        Dim i As Integer
        Dim PrintDataList As List(Of c印刷_Cell)
        Dim RefTop As Integer
        Dim Ck1 As Integer
        Dim ページ番号 As Integer = 0

        PrintDataList = New List(Of c印刷_Cell)

        ' Cleared here so each print counts only its own rows.
        m対象日数合計件数 = 0

        ' Rows per page. Changing it changes both the page split and the page total below.
        Ck1 = 30

        ' Ceiling of users / 30: 61 users give Fix(90 / 30) = 3 pages, and 60 users give Fix(89 /
        ' 30) = 2 pages.
        m全体ページ数 = Fix((m利用者List.Length + Ck1 - 1) / Ck1)

        i = 1
        For n As Integer = 0 To m利用者List.Length - 1

            ' i counts the position within the current page: 1 is the first row, Ck1 the last.
            If i = 1 Then
                ページ番号 += 1

                ' Each page lays out its cells from the top again.
                RefTop = 0
                PrintDataList = New List(Of c印刷_Cell)

                ' The header advances RefTop to below the column headings, so the body row starts
                ' there.
                PrintHeader(PageNo, RefTop, PrintDataList, PrintWidth, d対象年月日, "", "", Nothing, ページ番号)

                ' n + 1 numbers the rows continuously across pages (31, 32, … on page 2), not per
                ' page.
                PrintBody利用者別(n + 1, RefTop, PrintDataList, PrintWidth, m利用者List(n))

            ElseIf i = Ck1 Then

                PrintBody利用者別(n + 1, RefTop, PrintDataList, PrintWidth, m利用者List(n))
                ' A full page is added here. PrintDataList keeps referring to it until the next
                ' page replaces it.
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
                ' i is set to 0 so that the increment below makes the next user row 1 of a new
                ' page.
                i = 0
            Else
                PrintBody利用者別(n + 1, RefTop, PrintDataList, PrintWidth, m利用者List(n))
            End If
            i += 1
        Next

        ' ページ番号 is 0 only when there were no users, so an empty list prints neither footer nor
        ' page.
        If ページ番号 > 0 Then
            ' With exactly 30 users the footer cells go into the list already added for page 1, so
            ' the footer still prints there.
            PrintFooter利用者別(RefTop, PrintDataList, PrintWidth, m利用者List.Length)
            ' i = 1 means the last page was already added at its 30th row, so adding it again
            ' would duplicate it.
            If i <> 1 Then
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Lays out one page header: print date and "page/total" at top right, the base month at top
    ''' left, the title, and the column heading row whose option columns mirror the ones the body
    ''' draws. RefTop is left just below the heading row for PrintBody利用者別.
    ''' </summary>
    Private Sub PrintHeader(ByVal PageNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer,
                            ByVal d対象年月日 As Date, ByVal Selected利用者名 As String, ByVal Selected基準年月 As String, ByVal d退院日または認定日 As Date,
                            ByVal ページ番号 As Integer)
        Dim i As Integer
        Dim Left As Integer
        Dim w As Integer
        Dim pc As c印刷_Cell, p2 As c印刷_Cell
        Dim Str() As String
        ReDim Str(0)

        ' Gray fill for the band drawn above the column headings.
        Dim BackColor As Color = mPrintBackColor_Gray

        Dim Top As Integer

        Dim Str高額件名 As String = "", Str高額件数 As String = "", Str高額金額 As String = ""

        '月別表示用（目次）
        pc = New c印刷_Cell
        PrintDataList.Add(pc)
        With pc
            .NoFrame = True
            .Text1 = "印刷：" & fc.d日付関係.和暦YMD(Now())
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            ' Left at the printable width with zero width and right alignment, so the date sits
            ' against the right margin.
            .left = PrintWidth
            .top = 0
            Top = .top
            .width = 0
            .height = 40
        End With
        ' Page number cell placed below the date, then moved 10 units further down.
        p2 = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p2
            .top += 10
            ' Example "2/3 ページ". m全体ページ数 must already hold the total before the first header is
            ' drawn.
            .Text1 = ページ番号 & "/" & m全体ページ数 & " ページ"
        End With

        pc = New c印刷_Cell
        PrintDataList.Add(pc)
        With pc
            .Text1 = ""
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = Top
            .width = 0
            .height = 40
        End With
        p2 = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p2
            ' The month shown is the base month chosen in the combo (mクリック直前_Cmb対象年月日), not the
            ' d対象年月日 argument.
            .Text1 = fc.d日付関係.和暦YM(mクリック直前_Cmb対象年月日)
        End With

        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With pc
            .Fontsize = 9
            .FontBold = False
            .FontColor = Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Right-hand block starts at x = 1110 and runs to the printable width.
            .left = 1110
            .width = PrintWidth - .left
            .height = 40
        End With

        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)

        '一行目
        With pc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            ' Title is the service-type name plus a fixed suffix. In mode 2 (予防) it gets the 介護予防
            ' prefix below.
            .Text1 = c請求_基本.Getサービス種類名称(Selectedサービス種類, en.Getサービス種類名称_オプション.番号なし) & " 利用者加減算一覧表"
            If Option居宅予防 = 2 Then
                .Text1 = "介護予防" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .width = PrintWidth
            .height = 50
        End With

        '２行目
        p2 = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With p2
            .Fontsize = 10
            .FontBold = False

            .left += 800
            If 0 = mPageNo Then
                .Text1 = "（月別設定：全利用者）"
            End If

        End With


        'カラム名称
        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With pc
            .BackColor = BackColor
            .NoFrame = True
            ' The local Left is still 0 here, so the gray band starts at the left margin and spans
            ' the full width.
            .left = Left
            .height = 20
            .width = PrintWidth
        End With

        ' Heading row sits 30 units below the band, 80 high. Its first 80-wide cell matches the
        ' row-number cell of the body.
        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With pc
            .NoFrame = False
            .top = .top + 30
            .left = .left
            .Fontsize = 10
            .FontBold = False
            .BackColor = Color.White
            .height = 80
            .width = 80
        End With
        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With pc
            .Text1 = "利用者氏名"
            ' Same width as the body name cell (240 + 200), so the columns line up.
            .width = wid利用者名 + wid開始終了
        End With

        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With pc
            .Text1 = "利用回数"
            .width = wid開始終了
        End With


        ' Keeps the count-heading cell so the closing spacer can be placed below it after the
        ' option cells.
        p2 = pc
        Dim n As Integer = GetコンボボックスNo(Selectedサービス種類)
        For i = 0 To mサービス種類別加減算List(Option居宅予防 - 1).Length - 1
            pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With pc
                ' The option's display text is wrapped by Get印刷用加算名称. ReDim Preserve to three
                ' elements makes sure Str(1) and Str(2) exist even when fewer lines come back.
                Str = Get印刷用加算名称(mサービス種類別加減算List(Option居宅予防 - 1)(i).表示テキスト情報(0).表示テキスト)
                ReDim Preserve Str(2)

                .Text1 = Str(1)
                .Text2 = Str(2)
                ' Width is set only on the first option cell, and the later copies inherit it.
                ' Example: options start at x = 720 (80 + 440 + 200), printable width 1600, four
                ' options → (1600 − 720) / 4 = 220 each. For types 13, 14, 16 and 64 on page 0 one
                ' extra slot is reserved.
                If i = 0 Then
                    w = 0
                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 64    '対象がない場合も表示
                            If 0 = mPageNo Then
                                w = 1
                            End If
                    End Select
                    .width = (m印刷処理.PrintableSize.Width - .left) / (mサービス種類別加減算List(Option居宅予防 - 1).Length + w)
                End If

                ' Smaller heading font on page 0 than on other pages.
                If 0 = mPageNo Then
                    .Fontsize = 7
                Else
                    .Fontsize = 8
                End If
            End With
        Next

        ' Thin full-width spacer below the headings. Its bottom becomes the first body row's top.
        pc = pc.CellCopy(p2, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With pc
            .left = 0
            .width = PrintWidth
            .height = 5
        End With

        RefTop = pc.top + pc.height

    End Sub

    ''' <summary>
    ''' Chooses a wrap length in characters for an option name and lets m印刷処理.MakeSentence split the
    ''' name with vbCrLf. The default is 4, and the tests run in order, so the first match wins.
    ''' Examples: a 5-character name uses 5; names with "欠員" or "中山間" use 3; names with "薬学的管理指導"
    ''' use their full length. "事業開始支援" (6 characters) matches no phrase and gets 4.
    ''' </summary>
    Private Function Get印刷用加算名称(ByVal Str加算名称 As String) As String()

        Dim Length As Integer = 4
        If 5 = Str加算名称.Length Then
            Length = 5
        ElseIf 0 < InStr(Str加算名称, "３級ヘルパー") Then
            Length = 6
        ElseIf 0 < InStr(Str加算名称, "薬学的管理指導") OrElse 0 < InStr(Str加算名称, "情報提供なし") Then
            Length = Str加算名称.Length
        ElseIf 0 < InStr(Str加算名称, "欠員") OrElse 0 < InStr(Str加算名称, "中山間") Then
            Length = 3
        ElseIf 0 < InStr(Str加算名称, "若年性") OrElse 0 < InStr(Str加算名称, "リハ・") OrElse 0 < InStr(Str加算名称, "療法士体制") OrElse
                0 < InStr(Str加算名称, "特定事業所") OrElse 0 < InStr(Str加算名称, "緊急時訪問") Then
            Length = 5
        End If


        Return m印刷処理.MakeSentence(Str加算名称, Length, vbCrLf, False)

    End Function
    ''' <summary>
    ''' Maps a service type to a combo position: 11→0, 12→1 … 71→9, 73→10. In mode 2, 11 is added,
    ''' or 12 for type 73, so type 73 in mode 2 gives 22. Unlisted types start from N = 0, and a
    ''' mode other than 1 or 2 returns 0.
    ''' </summary>
    Private Function GetコンボボックスNo(ByVal syurui As Integer) As Integer
        Dim N As Integer
        Select Case syurui
            Case 11 : N = 0
            Case 12 : N = 1
            Case 13 : N = 2
            Case 14 : N = 3
            Case 15 : N = 4
            Case 16 : N = 5
            Case 17 : N = 6
            Case 31 : N = 7
            Case 72 : N = 8
            Case 71 : N = 9
            Case 73 : N = 10
        End Select

        If Option居宅予防 = 1 Then
            GetコンボボックスNo = N
        ElseIf Option居宅予防 = 2 Then
            If syurui = 73 Then
                GetコンボボックスNo = N + 12
            Else
                GetコンボボックスNo = N + 11
            End If
        End If
    End Function

    ''' <summary>
    ''' Draws one user row: sequence number, name cut to 15 half-width characters, usage count, one
    ''' cell per option of the current mode, an optional extra cell, and a zero-height rule below.
    ''' It moves RefTop down by the 45-unit row height and feeds a加算毎件数 and m対象日数合計件数 for the
    ''' footer.
    ''' </summary>
    Private Sub PrintBody利用者別(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer,
                             ByVal i利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別)

        Dim pc As c印刷_Cell
        Dim n As Integer, i As Integer
        Dim 加減算() As String
        Dim s加減算_値 As String


        pc = New c印刷_Cell
        PrintDataList.Add(pc)
        With pc
            .NoFrame = False
            .top = RefTop
            .AttrLine = False
            .height = 45 ' バックに色をつけたいのでこうしてる
            .width = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = CStr(通しNo)
            ' Even sequence numbers get a light gray fill, so rows alternate.
            If 0 = 通しNo Mod 2 Then
                .BackColor = Color.FromArgb(244, 244, 244)
            Else
                .BackColor = Color.White
            End If
        End With
        ' RefTop is advanced once per row from the first cell; the cells copied to the right share
        ' its top.
        RefTop = pc.top + pc.height

        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With pc
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.cr.simei, 15)
            .width = wid利用者名 + wid開始終了
        End With


        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With pc
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Usage count padded to 3 half-width digits and followed by " 回", so counts line up.
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(i利用者データ.利用回数), 3) & " 回"
            .width = wid開始終了
        End With

        '合計開始座標を求めておく
        Left合計Start = pc.left + pc.width

        n = 0

        For Each s As String In i利用者データ.Make加減算List
            If s <> "---" Then
                n += 1
            End If
        Next

        Dim コンボNo As Integer = GetコンボボックスNo(Selectedサービス種類)

        ' One cell per option in the same order as the header columns, so a column always means
        ' the same option on every page.
        For i = 0 To mサービス種類別加減算List(Option居宅予防 - 1).Length - 1
            pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)

            加減算 = i利用者データ.Make加減算List

            With pc
                For Each s As String In 加減算
                    ' InStr is a substring test, so the key "対象_73_認知症" also matches the entry
                    ' "対象_73_認知症,3", and the ",3" check below then picks 加算Ⅱ. Exit For counts only
                    ' the first matching entry, so each user adds at most 1 to a column.
                    If InStr(s, mサービス種類別加減算List(Option居宅予防 - 1)(i).内部キー) > 0 Then
                        s加減算_値 = i利用者データ.Get加減算オプション_値(s)
                        a加算毎件数(i) += 1

                        ' Each of the three graded options shows 加算Ⅱ when its entry carries ",3"
                        ' and 加算Ⅰ otherwise. 'Or' evaluates all three InStr calls.
                        If InStr(s, "対象_73_認知症") > 0 Or InStr(s, "対象_7X_事業開始支援") > 0 Or InStr(s, "対象_73_看護職員配置") > 0 Then
                            If InStr(s, ",3") > 0 Then
                                .Text1 = "加算Ⅱ"
                            Else
                                .Text1 = "加算Ⅰ"
                            End If
                        ElseIf InStr(s, "対象_7X_過少サービス") > 0 Then
                            ' 過少サービス has no grades and is shown as 該当.
                            .Text1 = "該当"
                        End If
                        Exit For
                    End If
                Next


                ' Width is computed on the first option cell only, with the same formula as the
                ' header so the body columns stay under their headings.
                If i = 0 Then
                    Dim w As Integer = 0

                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 63, 64, 66    '対象がない場合も表示
                            If 0 = mPageNo Then
                                w = 1
                            End If
                    End Select

                    .width = (m印刷処理.PrintableSize.Width - .left) / (mサービス種類別加減算List(Option居宅予防 - 1).Length + w)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Fontsize = 7

            End With
        Next

        ' On page 0, rows of the listed service types get one more empty cell in a different font.
        Dim サービス種類 As Integer = fc.ToInt(i利用者データ.実績スケジュール.対象_サービス種類)
        If 0 = mPageNo Then
            Select Case サービス種類
                Case 13, 14, 16, 63, 64, 66    '対象がない場合も表示
                    pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
                    With pc
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 8
                    End With
            End Select
        End If

        i = 0

        For Each s As String In i利用者データ.Make加減算List
            If s <> "---" Then
                i = i + 1
            End If
        Next

        ' Adds this user's entry count to the print-wide total.
        m対象日数合計件数 += i

        ' Zero-height full-width cell with AttrLine set, drawn as a separator under the row.
        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With pc
            .left = 0
            .AttrLine = True
            .width = PrintWidth
            .height = 0
        End With

    End Sub
    Private Sub PrintFooter利用者別(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal 利用者数 As Integer)

        Dim i As Integer
        Dim pc As c印刷_Cell

        pc = New c印刷_Cell
        PrintDataList.Add(pc)
        With pc
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With
        ' Second line copied at the same spot and moved 4 down, giving a double rule.
        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With pc
            .top = .top + 4
        End With

        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With pc
            .AttrLine = False
            .NoFrame = True
            .left = 0
            .height = 45
            .width = 0
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With pc
            ' Same x as the body count cell (row number 80 + name 440), so the label sits in the
            ' count column.
            .left = 80 + wid利用者名 + wid開始終了
            .width = wid開始終了
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "合計："
        End With

        Dim n As Integer = GetコンボボックスNo(Selectedサービス種類)

        ' Runs over a加算毎件数, which InvokePrintData sized to the option count of the current mode.
        For i = 0 To UBound(a加算毎件数)
            pc = pc.CellCopy(pc, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With pc
                ' Zero counts print as an empty cell rather than "計 0件".
                If 0 <> a加算毎件数(i) Then
                    .Text1 = "計 " & a加算毎件数(i) & "件"
                Else
                    .Text1 = ""
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If i = 0 Then
                    Dim w As Integer = 0

                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 64    '対象がない場合も表示
                            If 0 = mPageNo Then
                                w = 1
                            End If
                    End Select

                    ' First footer option cell uses the header's width formula, so the totals sit
                    ' under their columns.
                    .width = (m印刷処理.PrintableSize.Width - .left) / (mサービス種類別加減算List(Option居宅予防 - 1).Length + w)
                End If

            End With
        Next

    End Sub


    ''' <summary>
    ''' Formats a service time span. For 福祉用具 it is a day range "d日 ～ d日", for 通院乗降 only the start
    ''' time, otherwise "start-end" times. When both flags are true the 福祉用具 form is used.
    ''' </summary>
    Private Function サービス日付String(ByVal サービスコード As String, ByVal StartDate As Date, ByVal EndDate As Date,
                                   Optional ByVal is福祉用具 As Boolean = False, Optional ByVal is通院乗降 As Boolean = False) As String
        If is福祉用具 Then
            Return fc.d日付関係.日付D(StartDate) & "日 ～ " & fc.d日付関係.日付D(EndDate) & "日"
        Else
            If is通院乗降 Then
                Return fc.d日付関係.時間HM(StartDate)
            Else
                Return fc.d日付関係.時間HM(StartDate) & "-" & fc.d日付関係.時間HM(EndDate)
            End If
        End If
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_lbl表示件数() As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1
        End Get
    End Property

    ''' <summary>
    ''' This screen hands no 居宅/予防 buttons to the base class. Its own MyBtn居宅 and MyBtn予防 are wired
    ''' in the constructor.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides Property 画面_基準年月() As Date
        Get
            Return Option基準年月
        End Get
        Set(ByVal value As Date)
            ' Null dates are ignored, so the earlier base month stays.
            If mAdo.isNullDate(value) = False Then Option基準年月 = value
        End Set
    End Property

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function


#Region " 変数 "
    Private クライアントForm As f実績管理_サービス提供_加減算設定

    Private mLbl月別表示用_回数合計 As Label

    ''' <summary>
    ''' Decides at save time whether plan tables are rewritten and whether billing also reads plan
    ''' data. The event dialog sets it; a reload and a successful save reset it to なし.
    ''' </summary>
    Private mスケジュールの更新方法 As enスケジュール更新方法

    ''' <summary>
    ''' Month event record for the base month, taken from the cache or created by setデータ_実績事象. Its
    ''' Jisyo and サービス提供体制強化(73) feed the panel labels, plan code regeneration and the saved month
    ''' row.
    ''' </summary>
    Private mデータ_実績事象 As cデータ_実績事象
    Private mBase実績事象_73 As Panel
    Private mBase実績事象_73_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_73_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_73_lbl減算指定 As Label
    Private mBase実績事象_73_lbl減算状況要件 As Label

    ''' <summary>
    ''' Option key chosen for each slot of the paged option list; the index is combo index +
    ''' ページ先頭_Index. Emptied when the type or mode changes so that setCombo加減算 refills it in list
    ''' order.
    ''' </summary>
    Private mサービス種類別選択中オプションList() As String

    ''' <summary>
    ''' The type buttons and m居宅_サービスList are parallel: button i stands for type m居宅_サービスList(i).
    ''' Here there is only type 73, with 75 as its 予防 counterpart.
    ''' </summary>
    Private mサービス種類ボタンList() As MyButton
    Private m居宅_サービスList() As Integer
    Private m予防_サービスList() As Integer

    ''' <summary>
    ''' Option lists by index: 0 holds the four 居宅 options, 1 the two 予防 options, 2 is Nothing.
    ''' Print code indexes it as (Option居宅予防 − 1), so mode 1 uses index 0 and mode 2 uses index 1.
    ''' </summary>
    Private mサービス種類別加減算List()() As cComboData

    ''' <summary>
    ''' The combos, total labels and bulk buttons are parallel arrays of five column controls.
    ''' m選択済み_加減算List holds each column's key, or "---" when the column is blank.
    ''' </summary>
    Private mCmb加減算List() As ComboBox
    Private m選択済み_加減算List() As String
    Private m合計件数List() As Label
    Private m一括設定ボタンList() As Button

    Private m選択中利用者_行番号 As Integer = -1

    Private mData As cデータ_付帯サービス_ダミー

    ''' <summary>
    ''' Every loaded schedule row of the month, one per database row rather than one per user. Edits
    ''' are copied across rows with the same user and type, and saving reads the Is更新あり flags from
    ''' here.
    ''' </summary>
    Private m利用者月別_全利用者List() As c一覧_実績_加減算_FK_利用者ごとの月別

    ''' <summary>
    ''' Entries behind the rows on screen, in display order. Click and popup handlers index it by
    ''' grid row.
    ''' </summary>
    Private m利用者日付別_画面表示用List() As c一覧_実績_加減算_FK_利用者ごとの月別

    ''' <summary>
    ''' 更新_月間DBリスト
    ''' </summary>
    Private m更新_月間DBリスト As New List(Of c月間DB_データ)
    Private m削除_提供票_月間DBリスト As New List(Of c月間DB_データ)

    ''' <summary>
    ''' Per-column option counts for the screen totals, rebuilt by show合計_金額と件数.
    ''' </summary>
    Private m加減算件数List() As Integer
#End Region

    ''' <summary>
    ''' True while the code itself changes controls, so the combo, type and 居宅/予防 handlers return
    ''' early instead of reloading.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    ''' <summary>
    ''' When True, refresh一覧 skips the base list reload. It is set around the first load in the
    ''' constructor.
    ''' </summary>
    Private mIsIgnoreRenew As Boolean

    ''' <summary>
    ''' Base month chosen in the combo. It drives the load query, the header month and insurance
    ''' lookups, and the combo is put back to it when a month change is cancelled.
    ''' </summary>
    Private mクリック直前_Cmb対象年月日 As Date
    Private mクリック直前_Date日付 As Date
    Private mクリック直前_FK_利用者 As String


    ''' <summary>
    ''' Pager over the option slots. ページ先頭_Index is the slot shown in combo 0, and 全個数 is the number
    ''' of slots.
    ''' </summary>
    Private mページボタン As cV4_ページボタン

    Private mIs画面遷移または対象年月変更 As Boolean
    Private mIs居宅と予防ボタンクリック As Boolean

    Private mIs強制クリックモード As Boolean

    ''' <summary>
    ''' Buttons per grid row. The constructor lowers it to 5 to match the five combos.
    ''' </summary>
    Private m一行当りのボタン数 As Integer = 6

    ''' <summary>
    ''' Creates the form and wires every handler, keeps only the type-73 button active, builds the
    ''' pager, removes the first combo, label and bulk button and moves the other five 50 units
    ''' left, then runs initControls and the first load. Events are ignored and list reloads
    ''' suppressed meanwhile, so handlers never see half-built state.
    ''' </summary>
    Public Sub New()

        Dim i As Integer, j As Integer, N As Integer, k As Integer
        Dim Control As MyButton()
        Dim cbo() As ComboBox, lbl() As Label

        Dim Left As Integer, Top As Integer, Width As Integer

        ' Parallel to the type buttons: index 0 is type 73 in 居宅 mode and type 75 in 予防 mode.
        m居宅_サービスList = New Integer() {73}
        m予防_サービスList = New Integer() {75}

        mサービス種類別加減算List = New cComboData(2)() {
                                    New cComboData() {New cComboData("認知症", "対象_73_認知症"), New cComboData("事業開始支援", "対象_7X_事業開始支援"),
                                                        New cComboData("過少サービス減算", "対象_7X_過少サービス"), New cComboData("看護職員配置", "対象_73_看護職員配置")},
                                   New cComboData() {New cComboData("事業開始支援", "対象_7X_事業開始支援"), New cComboData("過少サービス減算", "対象_7X_過少サービス")},
                                    Nothing}
        ' Temporary size; initControls re-dimensions it to one entry per column.
        ReDim m選択済み_加減算List(5)

        クライアントForm = New f実績管理_サービス提供_加減算設定
        m一行当りのボタン数 = 5

        mData = New cデータ_付帯サービス_ダミー
        ' A new Guid as update key for the dummy data object.
        mData.更新キー = System.Guid.NewGuid.ToString                    '更新される
        Run.クライアントForm = クライアントForm


        Run.クライアントFormLoadCompeted = True

        mスケジュールの更新方法 = enスケジュール更新方法.なし

        Using New cWaitカーソル(クライアントForm)
            With クライアントForm
                .btn利用者別設定_基準年月.Visible = False
                .btn日付別設定_全利用者._My文字列 = "月別設定（全利用者）"

                .lbl開始時間.Text = ""
                .lbl介護保険サービス名称.Left = .lbl開始時間.Left + 100
                .lbl介護保険サービス名称.Text = "利用回数"

                Try
                    mIsIgnoreEvent = True

                    mPageNo = Run.PageNo


                    AddHandler .btn保存.Click, AddressOf Click_保存ボタン
                    AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン

                    .dateその他日付.Visible = False
                    .date対象年月日.Visible = False

                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

                    AddHandler .MyBtn居宅._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking
                    AddHandler .MyBtn予防._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking

                    AddHandler .MyBtn居宅._MyClick, AddressOf クライアントForm_btn居宅_予防Click
                    AddHandler .MyBtn予防._MyClick, AddressOf クライアントForm_btn居宅_予防Click

                    AddHandler .btn日付別設定_全利用者._MyClick, AddressOf クライアントForm_btn画面遷移Click
                    AddHandler .btn利用者別設定_基準年月._MyClick, AddressOf クライアントForm_btn画面遷移Click
                    AddHandler .btn月別表示_日付毎._MyClick, AddressOf クライアントForm_btn画面遷移Click
                    AddHandler .btn月別表示_利用者毎._MyClick, AddressOf クライアントForm_btn画面遷移Click

                    AddHandler .My一覧SelectList_日常業務_付帯1._MyポップアップメニューClicking, AddressOf クライアントForm_My一覧_加減算該当ボタン_MyポップアップメニューClicking
                    AddHandler .My一覧SelectList_日常業務_付帯1._MyポップアップメニューClick, AddressOf クライアントForm_My一覧_加減算_MyポップアップメニューClick
                    AddHandler .My一覧SelectList_日常業務_付帯1._MyButtonClick, AddressOf クライアントForm_My一覧_加減算_ButtonClick
                    AddHandler .My一覧SelectList_日常業務_付帯1._MyPost付帯サービスボタン_該当情報, AddressOf クライアントForm_My一覧_加減算_キャプション決定

                    AddHandler .My一覧SelectList_日常業務_付帯1.My一覧SelectList1._MyListDoubleClick, AddressOf クライアントForm_My一覧リスト_MyListDoubleClick

                    AddHandler .My一覧SelectList_日常業務_付帯1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_My一覧リスト_MyListClick

                    AddHandler .My一覧SelectList_日常業務_付帯1._My呼び出し元からポップアップメニュー文字列の取得, AddressOf クライアントForm_ポップアップメニュー文字列の返却

                    With .btn種類_99
                        ._My通常_表面色 = Color.FromArgb(198, 227, 162)
                        ._My通常_左上枠色 = Color.FromArgb(225, 240, 206)
                        ._My通常_右下枠色 = Color.FromArgb(85, 124, 37)
                        .Visible = False
                    End With

                    Control = New MyButton() {.btn訪問介護11, .btn訪問入浴12, .btn訪問看護13, .btn訪問リハ14, .btn通所介護15,
                        .btn通所リハ16, .btn福祉用具17, .btn療養管理31, .btn認知通所72, .btn夜間訪問71, .btn種類_73, .btn種類_99}

                    ' First every type button is deselected and disabled, then the list is cut
                    ' down to btn種類_73 alone, so index 0 matches m居宅_サービスList(0) = 73.
                    ReDim mサービス種類ボタンList(Control.Length - 1)

                    '非表示
                    For i = 0 To Control.Length - 1
                        mサービス種類ボタンList(i) = Control(i)
                        mサービス種類ボタンList(i)._MyIs選択状態 = False
                        mサービス種類ボタンList(i).Enabled = False
                    Next


                    '73,75だけ押せる

                    ReDim mサービス種類ボタンList(0)

                    mサービス種類ボタンList(0) = .btn種類_73
                    .btn種類_73._MyIs選択状態 = True
                    .btn種類_73.Refresh()


                    ' Three pager rows at top 317, 340 and 363 (step Width + 3 = 23) and three
                    ' more at 906, 929 and 952, each 16 buttons of width 20 starting at x = 144.
                    Width = 20
                    N = 16
                    Left = 144
                    Top = 317
                    j = 906
                    mページボタン = New cV4_ページボタン(クライアントForm, Top, Left, Width, N, Top + Width + 3, Left, Width, N, Top + (Width + 3) * 2, Left, Width, N,
                                        j, Left, Width, N,
                                        j + Width + 3, Left, Width, N,
                                        j + (Width + 3) * 2, Left, Width, N,
                                        m一行当りのボタン数, 0, AddressOf クライアントForm_btnページClick)

                    k = 50

                    ' Combo 1 is taken off the form, and combos 2–6 move 50 left to close the gap.
                    ' Labels and bulk buttons below are treated the same way so the columns stay
                    ' aligned.
                    .cmb加減算1.Parent.Controls.Remove(.cmb加減算1)
                    cbo = New ComboBox() {.cmb加減算2, .cmb加減算3, .cmb加減算4, .cmb加減算5, .cmb加減算6}
                    ReDim mCmb加減算List(cbo.Length - 1)
                    For i = 0 To cbo.Length - 1
                        mCmb加減算List(i) = cbo(i)
                        mCmb加減算List(i).DropDownWidth = 200
                        AddHandler mCmb加減算List(i).SelectedIndexChanged, AddressOf クライアントForm_cmb加減算Click

                        mCmb加減算List(i).Left = mCmb加減算List(i).Left - k
                    Next

                    .Label1.Parent.Controls.Remove(.Label1)
                    lbl = New Label() {.Label3, .Label6, .Label10, .Label11, .Label14}
                    ReDim m合計件数List(lbl.Length - 1)
                    For i = 0 To lbl.Length - 1
                        m合計件数List(i) = lbl(i)
                        m合計件数List(i).Left = m合計件数List(i).Left - k
                    Next


                    .btn一括設定1.Parent.Controls.Remove(.btn一括設定1)

                    Dim btn() As Button = New Button() {.btn一括設定2, .btn一括設定3, .btn一括設定4, .btn一括設定5, .btn一括設定6}

                    ReDim m一括設定ボタンList(btn.Length - 1)

                    For i = 0 To btn.Length - 1
                        m一括設定ボタンList(i) = btn(i)
                        AddHandler m一括設定ボタンList(i).Click, AddressOf クライアントForm_btn一括設定Click

                        m一括設定ボタンList(i).Left = m一括設定ボタンList(i).Left - k
                    Next

                    AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
                    AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click

                    ' initControls selects the type and fills the combos before the first list
                    ' load needs them.
                    initControls()

                    ' The first load runs with reloads suppressed; the base class shows the list
                    ' afterwards.
                    mIsIgnoreRenew = True
                    createRiyosyaList()
                    mIsIgnoreRenew = False

                    mIsIgnoreEvent = False

                Catch ex As Exception
                    ' Any setup error is reported with its stack trace rather than stopping form
                    ' creation.
                    MsgBox("スケジュール実績 加算設定と表示 でエラー - " & ex.Message & vbCr & ex.StackTrace)
                    If fc._IsDebug() Then Stop
                End Try
            End With
        End Using
    End Sub

    ''' <summary>
    ''' フォームのプロパティ設定後、レコードソース、コントロールソースを設定する前に呼ばれる
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' On page 0 hides the name and day-level labels and shows the year-month labels and the
        ' base-month combo. IsUpdate is cleared so opening the screen does not count as an unsaved
        ' change.
        MyBase.クライアントForm_Myプログラム開始()

        With クライアントForm
            If 0 = mPageNo Then

                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False
                .lbl年月_年.Visible = True
                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = False
                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True
                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False
                .date対象年月日.Visible = False
                .lbl対象日.Visible = False
                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True
            End If
        End With

        Me.IsUpdate = False

    End Sub


#Region "ボタン関連"

    ''' <summary>
    ''' Returns the type number of the first selected type button, or 0 when none is selected.
    ''' </summary>
    Private Function selectedサービス種類ボタン番号() As Integer

        Dim IsFind As Boolean = True, i As Integer

        For i = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(i)._MyIs選択状態 Then
                Return m居宅_サービスList(i)
            End If
        Next

        Return 0


    End Function


    ''' <summary>
    ''' Runs the base leave check only when leaving the screen or changing the month. The selection
    ''' list built afterwards is discarded, and mサービス種類別選択中オプションList is emptied so the next
    ''' setCombo加減算 rebuilds the column choices from list order.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        If Is他の画面へ移ろうとしているとき OrElse mIs画面遷移または対象年月変更 Then
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        End If

        Dim i As Integer
        Dim 選択中オプションList() As String

        Dim sc As Integer = selectedサービス種類ボタン番号()

        ReDim 選択中オプションList(mCmb加減算List.Length - 1)
        For i = 0 To mCmb加減算List.Length - 1
            If mCmb加減算List(i).SelectedItem Is Nothing OrElse 0 = mCmb加減算List(i).SelectedIndex Then
                選択中オプションList(i) = ""
            Else
                選択中オプションList(i) = CType(mCmb加減算List(i).SelectedItem, cComboData).内部キー
            End If
        Next
        ReDim mサービス種類別選択中オプションList(-1)

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)

    End Sub

    ''' <summary>
    ''' Marks a screen change so the base check can ask about unsaved edits. If it is not cancelled,
    ''' moves to page 2 (by date) or 3 (by user), unless fc.Is施設系 is set.
    ''' </summary>
    Private Sub クライアントForm_btn画面遷移Click(ByVal sender As Object, ByVal e As System.EventArgs)

        mIs画面遷移または対象年月変更 = True

        Dim isCancel As Boolean = False

        カテゴリ別共通リスト_Clicking(isCancel)

        mIs画面遷移または対象年月変更 = False

        If isCancel Then
            Return
        End If

        With クライアントForm

            If sender.Equals(.btn月別表示_日付毎) Then
                クライアントForm.MyBtn居宅.Visible = False
                クライアントForm.MyBtn予防.Visible = False
                If fc.Is施設系 Then Exit Sub
                Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 2)

            ElseIf sender.Equals(.btn月別表示_利用者毎) Then
                クライアントForm.MyBtn居宅.Visible = False
                クライアントForm.MyBtn予防.Visible = False
                If fc.Is施設系 Then Exit Sub
                Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_加算と表示, 3)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Moves a panel from the parts form onto this form at the position of zBase実績事象_項目無し, routes
    ''' every button on it to the event dialog handler and brings it to the front.
    ''' </summary>
    Private Function set実績_事象パネル(ByVal basePanel As Panel) As Panel
        basePanel.Parent.Controls.Remove(basePanel)
        Dim clientForm As f実績管理_サービス提供_加減算設定

        clientForm = クライアントForm
        With clientForm
            .Controls.Add(basePanel)

            basePanel.Left = .zBase実績事象_項目無し.Left
            basePanel.Top = .zBase実績事象_項目無し.Top

            Dim c As Control
            For Each c In basePanel.Controls
                If TypeOf c Is Button Then
                    AddHandler c.Click, AddressOf クライアントForm_btn実績事象_設定Click
                End If
            Next c

            basePanel.BringToFront()
        End With
        Return basePanel
    End Function

    ''' <summary>
    ''' Takes the type-73 event panel from a parts form, creates the grid's option buttons aligned
    ''' with the first combo, enables type buttons only where an own office exists, picks the first
    ''' type, fills the base-month combo and loads each column's saved option before filling the
    ''' combos.
    ''' </summary>
    Private Sub initControls()
        With クライアントForm
            With New fサービス提供_加減算_介護給付パーツ
                mBase実績事象_73 = set実績_事象パネル(.zBase月指定_73_小規模多機能)
                mBase実績事象_73_lblサービス提供体制強化加算 = .lblサービス提供体制強化加算_73
                .lblサービス提供体制強化加算要件_73.Text = ""
                mBase実績事象_73_lblサービス提供体制強化加算要件 = .lblサービス提供体制強化加算要件_73
                .lbl減算指定_73.Text = ""
                mBase実績事象_73_lbl減算指定 = .lbl減算指定_73
                mBase実績事象_73_lbl減算状況要件 = .lbl減算状況要件_73
                mBase実績事象_73_lbl減算状況要件.Text = ""
            End With

            ' Grid buttons start at the first combo's x on the form (combo left + parent left),
            ' one per column, each 2 wider than a combo.
            .My一覧SelectList_日常業務_付帯1._CreateButton(m一行当りのボタン数, mCmb加減算List(0).Left + mCmb加減算List(0).Parent.Left, .My一覧SelectList_日常業務_付帯1.Top - 1, mCmb加減算List(0).Width + 2)

            'サービス種類（ないサービス種類は非表示に）

            Dim i As Integer, Renban As Integer

            'サービス種類ボタン
            For i = 0 To m居宅_サービスList.Length - 1
                ' A type button is enabled only when an office key exists for that type after
                ' authorization.
                mサービス種類ボタンList(i).Enabled = Not ("" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(m居宅_サービスList(i)))
            Next

            .btn日付別設定_全利用者._MyIs選択状態 = False

            ' The screen always opens in 居宅 mode.
            Option居宅予防 = 1
            With .MyBtn居宅
                ._MyIs選択状態 = True
                .Refresh()
            End With

            ' −1 means no enabled type was found yet, −2 means the stored type was found and
            ' selected, and 0 or more is the first enabled index, used as a fallback.
            Dim NoSelectCount As Integer = -1


            For i = 0 To m居宅_サービスList.Length - 1
                Renban = m居宅_サービスList(i)
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(Renban) Then

                    With mサービス種類ボタンList(i)
                        If Renban = fc.ToInt(mFirstCare_共通情報.Selected加減算設定_サービス種類) Then
                            ._MyIs選択状態 = True
                            .Refresh()
                            NoSelectCount = -2
                            Exit For
                        End If
                    End With

                    If -1 = NoSelectCount Then

                        NoSelectCount = i
                    End If
                End If
            Next


            ' Fallback: select the first enabled type and store it as the shared choice for next
            ' time.
            If 0 <= NoSelectCount Then
                mサービス種類ボタンList(NoSelectCount)._MyIs選択状態 = True
                .Refresh()

                mFirstCare_共通情報.Selected加減算設定_サービス種類 = CStr(m居宅_サービスList(NoSelectCount))
            End If


            With .dateその他日付
                .Visible = False
                .Top = クライアントForm.zBase表示パネル.Top - 4
                .Left = クライアントForm.zBase表示パネル.Left + クライアントForm.zBase表示パネル.Width - .Width
                .BringToFront()
            End With

            With .lblその他日付
                .Visible = False
                .Top = クライアントForm.dateその他日付.Top + 4
                .Left = クライアントForm.dateその他日付.Left - .Width
                .BringToFront()
            End With

            If 0 = mPageNo Then
                Dim Ym As Integer = 0
                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    Ym = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
                    ' Earlier months are raised to 200904. With no stored date Ym stays 0.
                    If Ym < 200904 Then Ym = 200904
                End If
                c統計情報.MakeCombo基準年月(.cmb基準年月, Ym)

                With .btn日付別設定_全利用者
                    .Enabled = False
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)
                    ._My無効_文字色 = Color.White
                End With
            End If

            ' One saved key per column, read from settings entries 1..5.
            ReDim m選択済み_加減算List(m一行当りのボタン数 - 1)
            For i = 0 To m選択済み_加減算List.Length - 1
                m選択済み_加減算List(i) = PropIni.Get付帯サービス_コンボ項目(0, i + 1)
            Next
            Call setCombo加減算()

            mBtn保存 = .btn保存
            mBtn印刷 = .btn印刷
        End With

    End Sub

    ''' <summary>
    ''' Relabels every bulk button to match the chosen radio: 一括設定 or 一括解除.
    ''' </summary>
    Private Sub クライアントForm_radio一括関連Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn As Button
        With クライアントForm
            For Each btn In m一括設定ボタンList
                If sender.Equals(.radio一括設定) Then
                    btn.Text = "一括設定"
                Else
                    btn.Text = "一括解除"
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Changing the base month: unless events are ignored, the base leave check runs first. On
    ''' cancel the combo goes back to mクリック直前_Cmb対象年月日's month. Otherwise the new month is stored in
    ''' shared state and the labels, combos, user list and event data are reloaded.
    ''' </summary>
    Private Sub クライアントForm_cmb基準年月Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If mIsIgnoreEvent = False Then
            mIs画面遷移または対象年月変更 = True

            Dim isCancel As Boolean = False

            カテゴリ別共通リスト_Clicking(isCancel)

            mIs画面遷移または対象年月変更 = False
            If isCancel Then
                Dim cbd As cComboData
                With クライアントForm
                    ' The handler is detached while the old item is selected again, so that change
                    ' does not re-enter this method.
                    RemoveHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                    For Each cbd In .cmb基準年月.Items
                        If CDate(cbd.内部キー) = fc.d日付関係.月初(mクリック直前_Cmb対象年月日) Then
                            .cmb基準年月.SelectedItem = cbd
                            Exit For
                        End If
                    Next
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                End With
                Return
            End If
        End If

        With クライアントForm

            ' Written only when the year-month really differs, so the same month picked again
            ' leaves the shared value untouched.
            If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> fc.d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)) Then
                mFirstCare_共通情報.Selected付帯サービス_基準年月日 = CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
            End If

            .lbl年月_年.Text = Mid(fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日), 3, 2)
            .lbl年月_月.Text = Mid(fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日), 6, 2)

            ' Recorded before createRiyosyaList, which reads it for the month range.
            mクリック直前_Cmb対象年月日 = mFirstCare_共通情報.Selected付帯サービス_基準年月日

            setCombo加減算()
            createRiyosyaList()

            Dim d対象日 As Date = fc.d日付関係.月初(mFirstCare_共通情報.Selected付帯サービス_基準年月日)

            setデータ_実績事象(d対象日)

            .My一覧SelectList_日常業務_付帯1.Focus()

        End With

    End Sub


    ''' <summary>
    ''' Finds the cached month event record that has an entry for the selected type, or creates a
    ''' new one with a fresh Guid and the month's first day. For type 73 the panel labels are filled
    ''' from it and from office settings.
    ''' </summary>
    Private Sub setデータ_実績事象(ByVal i年月_1日 As Date)

        Dim IsFind As Boolean = False

        Dim Selectedサービス種類 As Integer = 0
        Dim i As Integer
        For i = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(i)._MyIs選択状態 Then
                Selectedサービス種類 = m居宅_サービスList(i)
                Exit For
            End If
        Next

        For Each d As cデータ_実績事象 In mCashManager.mJissekiJisyo
            ' Cache slots may be Nothing.
            If d Is Nothing Then Continue For
            If fc.d日付関係.西暦YM_Int(d.TaisyoBi) = fc.d日付関係.西暦YM_Int(i年月_1日) Then
                If "" <> d.TaisyoService(Selectedサービス種類) Then
                    mデータ_実績事象 = d
                    IsFind = True
                    Exit For
                End If
            End If
        Next

        If Not IsFind Then
            mデータ_実績事象 = New cデータ_実績事象
            mデータ_実績事象.更新キー = System.Guid.NewGuid.ToString
            mデータ_実績事象.TaisyoBi = i年月_1日
        End If
        With mデータ_実績事象

            Dim cd As cCashJigyosyo = Nothing
            Dim GamzanSiteiSyubetu As String = ""
            Select Case Selectedサービス種類
                Case 73
                    GamzanSiteiSyubetu = mCashManager.認証適用後のサービス種類別自社FK_事業所List(73)
                    ' Jisyo holds "n.text": "2.職員欠員" shows as "職員欠員", and an empty value shows as
                    ' "なし".
                    mBase実績事象_73_lbl減算指定.Text = Mid(.Jisyo, 3)
                    If "" = mBase実績事象_73_lbl減算指定.Text Then mBase実績事象_73_lbl減算指定.Text = "なし"

                    mBase実績事象_73_lbl減算状況要件.Text = "なし"
                    ' Without an own type-73 office the type-75 office supplies the requirement
                    ' texts.
                    If GamzanSiteiSyubetu = "" Then
                        cd = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(75))

                        mBase実績事象_73_lblサービス提供体制強化加算要件.Text = Mid(cd.詳細_介護予防小規模多機能_サービス提供体制強化加算, 3)
                        ' An office 欠員 value of 2 or more shows 職員欠員 as the reduction requirement.
                        If 2 <= fc.ToInt(cd.詳細_介護予防小規模多機能_職員欠員) Then
                            mBase実績事象_73_lbl減算状況要件.Text = "職員欠員"
                        End If

                    Else
                        cd = mCashManager.Get_サービス事業所情報_PK_Key(GamzanSiteiSyubetu)

                        mBase実績事象_73_lblサービス提供体制強化加算要件.Text = Mid(cd.詳細_小規模多機能_サービス提供体制強化加算, 3)
                        If 2 <= fc.ToInt(cd.詳細_小規模多機能_職員欠員) Then
                            mBase実績事象_73_lbl減算状況要件.Text = "職員欠員"
                        End If
                    End If

                    ' "---" when nothing is stored; otherwise the text after the "n." prefix, e.g.
                    ' "3.加算Ⅱ" → "加算Ⅱ".
                    mBase実績事象_73_lblサービス提供体制強化加算.Text = IIf("" = .サービス提供体制強化(73), "---", Mid(.サービス提供体制強化(73), 3))

            End Select

        End With
        show実績_事象パネル()

    End Sub
    ''' <summary>
    ''' Brings the event panel of the selected type to the front; only type 73 has one.
    ''' </summary>
    Private Sub show実績_事象パネル()

        Dim i As Integer, Selectedサービス種類 As Integer

        For i = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(i)._MyIs選択状態 Then
                Selectedサービス種類 = m居宅_サービスList(i)
                Exit For
            End If
        Next


        Select Case Selectedサービス種類
            Case 73 : mBase実績事象_73.BringToFront()

        End Select

    End Sub

    ''' <summary>
    ''' Updates the date labels and weekday colour from date対象年月日 (Saturday blue, Sunday red),
    ''' remembers the date, reloads the month event data and, unless events are ignored, the user
    ''' list.
    ''' </summary>
    Private Sub set日付情報()
        With クライアントForm
            .lbl年月_年.Text = Mid(fc.d日付関係.和暦YMD(.date対象年月日._My日付), 3, 2)
            .lbl年月_月.Text = Mid(fc.d日付関係.和暦YMD(.date対象年月日._My日付), 6, 2)
            .lbl年月_日.Text = Mid(fc.d日付関係.和暦YMD(.date対象年月日._My日付), 9, 2)
            .lbl年月_曜日.Text = fc.d日付関係.曜日_String(.date対象年月日._My日付)


            If Mid(.lbl年月_曜日.Text, 1, 1) = "土" Then
                .lbl年月_曜日.ForeColor = Color.Blue
            ElseIf Mid(.lbl年月_曜日.Text, 1, 1) = "日" Then
                .lbl年月_曜日.ForeColor = Color.Red
            Else
                .lbl年月_曜日.ForeColor = Color.Black
            End If

            mクリック直前_Date日付 = .date対象年月日._My日付

            setデータ_実績事象(fc.d日付関係.月初(.date対象年月日._My日付))

            If mIsIgnoreEvent = False Then
                createRiyosyaList()
            End If

        End With
    End Sub
    ''' <summary>
    ''' A click on the already selected button is cancelled. Otherwise the leave check runs: on
    ''' cancel the previous selection is put back and Option居宅予防 reasserted; if not cancelled, the
    ''' other button is cleared and the mode becomes 1 (居宅) or 2 (予防).
    ''' </summary>
    Public Overrides Sub 利用者リストForm_居宅予防ボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            isCancel = True
            Exit Sub
        End If

        Debug.Print("居宅予防ボタンクリック" & IIf(sender.Equals(クライアントForm.MyBtn居宅), "居宅", "yobo"))
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then

            If クライアントForm.MyBtn居宅._MyIs選択状態 = False Then
                With クライアントForm.MyBtn居宅
                    ._MyIs選択状態 = False
                    .Refresh()
                End With
                With クライアントForm.MyBtn予防
                    ._MyIs選択状態 = True
                    .Refresh()
                    Option居宅予防 = 2
                End With
            Else
                With クライアントForm.MyBtn予防
                    ._MyIs選択状態 = False
                    .Refresh()
                End With
                With クライアントForm.MyBtn居宅
                    ._MyIs選択状態 = True
                    .Refresh()
                    Option居宅予防 = 1
                End With
            End If
        Else
            If sender.Equals(クライアントForm.MyBtn居宅) Then
                With クライアントForm.MyBtn予防
                    ._MyIs選択状態 = False
                    .Refresh()
                End With
                Option居宅予防 = 1
            Else
                With クライアントForm.MyBtn居宅
                    ._MyIs選択状態 = False
                    .Refresh()
                End With
                Option居宅予防 = 2
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a mode switch the column choices are dropped and refilled in list order. Pages 0–1
    ''' only refresh the list, other pages reload it.
    ''' </summary>
    Private Sub クライアントForm_btn居宅_予防Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If mIsIgnoreEvent Then Return

        mサービス種類別選択中オプションList = New String() {}
        setCombo加減算()
        If mPageNo <= 1 Then
            refresh一覧()
        Else
            mIs居宅と予防ボタンクリック = True
            createRiyosyaList()
            mIs居宅と予防ボタンクリック = False
        End If

    End Sub
    ''' <summary>
    ''' Fills each of the five combos with a blank item plus every option of the selected type, and
    ''' selects the option stored for that column's slot at the pager offset. In mode 2 the type
    ''' becomes its 予防 counterpart and the 予防 list is searched with offset m居宅_サービスList.Length (1),
    ''' which hits index 1 of the option lists.
    ''' </summary>
    Private Sub setCombo加減算()

        Dim sc As Integer = selectedサービス種類ボタン番号()

        Dim Renban() As Integer = m居宅_サービスList
        Dim iOffset As Integer = 0

        If 2 = Option居宅予防 Then
            sc = c請求_基本.Get居宅To予防_サービス種類(sc)
            Renban = m予防_サービスList
            iOffset = m居宅_サービスList.Length
        End If

        ' The caller's ignore flag is saved and put back rather than forced to False, so nested
        ' callers keep their own suppression.
        Dim IsIgnoreEventBack As Boolean = mIsIgnoreEvent
        mIsIgnoreEvent = True

        Dim i As Integer, j As Integer, k As Integer, l As Integer

        For i = 0 To Renban.Length - 1
            ' Index i + iOffset selects the option list, and a Nothing entry is skipped.
            If sc = Renban(i) AndAlso Not mサービス種類別加減算List(i + iOffset) Is Nothing Then
                With mサービス種類別加減算List(i + iOffset)
                    ' With no choices yet, Max(4, n − 1) + 1 slots are made, which is 5 in both
                    ' modes (4 options or 2 options), and filled with the options in order. Extra
                    ' slots stay Nothing. The pager count follows the slot count.
                    If mサービス種類別選択中オプションList Is Nothing OrElse 0 = mサービス種類別選択中オプションList.Length Then
                        ReDim mサービス種類別選択中オプションList(Math.Max(4, .Length - 1))
                        mページボタン.全個数 = mサービス種類別選択中オプションList.Length
                        For j = 0 To .Length - 1
                            mサービス種類別選択中オプションList(j) = mサービス種類別加減算List(i + iOffset)(j).内部キー
                        Next
                    End If

                    ' Combo c shows slot ページ先頭_Index + c.
                    j = mページボタン.ページ先頭_Index
                    For Each cmb As ComboBox In mCmb加減算List

                        With cmb
                            .BeginUpdate()
                            .Items.Clear()
                            .Items.Add(New cComboData("", ""))
                            k = 0
                            For l = 0 To mサービス種類別加減算List(i + iOffset).Length - 1
                                .Items.Add(mサービス種類別加減算List(i + iOffset)(l))
                                ' k is the item position of the slot's key, +1 because item 0 is
                                ' blank. Example: slot holds "対象_7X_過少サービス" in mode 1 → l = 2 →
                                ' SelectedIndex 3. An empty or unmatched slot leaves k = 0, the
                                ' blank item.
                                If j < mサービス種類別選択中オプションList.Length _
                                    AndAlso mサービス種類別選択中オプションList(j) = mサービス種類別加減算List(i + iOffset)(l).内部キー Then
                                    k = l + 1
                                End If
                            Next
                            ' Only slots below the item count are selected; after Items.Clear the
                            ' other combos keep no selection. In mode 2 with head 0 there are 3
                            ' items, so combos for slots 3 and 4 stay unselected.
                            If j < .Items.Count Then
                                .SelectedIndex = k
                            End If
                            .EndUpdate()
                            j += 1
                        End With
                    Next

                End With
            End If
        Next

        mIsIgnoreEvent = IsIgnoreEventBack

    End Sub

    ''' <summary>
    ''' A page change shows other slots in the combos, then the grid is redrawn for them.
    ''' </summary>
    Private Sub クライアントForm_btnページClick()
        Call setCombo加減算()
        refresh一覧()

    End Sub

    ''' <summary>
    ''' サービス種類別
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btnサービス種類Clicking(sender As MyButton, ByRef isCancel As Boolean)
        ' A click on the already selected type is cancelled. After the leave check, if the sender
        ' has become selected in the meantime, the click runs in forced mode, which deselects
        ' every type button, and the normal click is cancelled.
        If sender._MyIs選択状態 Then
            isCancel = True
            Exit Sub
        End If

        mIs画面遷移または対象年月変更 = True

        カテゴリ別共通リスト_Clicking(isCancel)

        mIs画面遷移または対象年月変更 = False

        If isCancel Then Exit Sub

        If sender._MyIs選択状態 Then
            mIs強制クリックモード = True
            クライアントForm_btnサービス種類Click(sender, Nothing)

            mIs強制クリックモード = False
            isCancel = True

        End If
    End Sub

    ''' <summary>
    ''' サービス種類変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btnサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Selects the clicked type, stores it as the shared choice and deselects the rest. In
        ' forced mode every selected button is deselected. Unless events are ignored, column
        ' choices, combos, users and event data are then rebuilt for the new type.
        Dim i As Integer
        Dim ボタン As MyButton

        For i = 0 To mサービス種類ボタンList.Length - 1

            ボタン = mサービス種類ボタンList(i)
            If sender.Equals(ボタン) AndAlso Not mIs強制クリックモード Then
                ボタン._MyIs選択状態 = True
                ボタン.Refresh()
                mFirstCare_共通情報.Selected加減算設定_サービス種類 = CStr(m居宅_サービスList(i))


            Else
                If ボタン._MyIs選択状態 Then
                    ボタン._MyIs選択状態 = False
                    ボタン.Refresh()
                End If
            End If

        Next i

        If Not mIsIgnoreEvent Then
            mサービス種類別選択中オプションList = New String() {}
            setCombo加減算()
            createRiyosyaList()
            setデータ_実績事象(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
            show実績_事象パネル()
        End If


    End Sub

    Public Overrides Function Is居宅予防ボタン_完全トグル仕様() As Boolean
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Str is never filled, so the tooltip is set to an empty text in both branches.
    ''' </summary>
    Private Sub setCmb加減算_ツールチップ(combo As ComboBox)

        If combo.SelectedItem Is Nothing Then
            クライアントForm.ToolTip1.SetToolTip(combo, "")
        Else
            Dim Str As String = ""

            クライアントForm.ToolTip1.SetToolTip(combo, Str)
        End If

    End Sub

    ''' <summary>
    ''' A column combo changed: the column index is found, a key already held by another slot is
    ''' refused by restoring the column's previous key, and otherwise the key is stored in the
    ''' column list and the paged slot list and the grid is redrawn.
    ''' </summary>
    Private Sub クライアントForm_cmb加減算Click(sender As Object, e As EventArgs)

        If mIsIgnoreEvent Then Return


        Dim Index As Integer, Str As String

        ' Hidden combos are ignored.
        If Not TryCast(sender, Control).Visible Then Exit Sub

        Dim SrcカレントSelectValue As String = ""

        Index = 0

        For Index = 0 To mCmb加減算List.Length - 1
            If sender.Equals(mCmb加減算List(Index)) Then
                ' Previous key of this column; "---" means it was blank.
                SrcカレントSelectValue = m選択済み_加減算List(Index)
                Exit For
            End If
        Next
        Str = ""
        If CType(sender, ComboBox).SelectedItem IsNot Nothing Then
            Str = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
        End If

        Dim cbo As ComboBox

        Dim SrcItem As cComboData
        Dim UpdateDestニューSelectItem As cComboData

        ' The value is always 1, so the first branch (checking all paged slots) is the one that
        ' runs.
        Dim iSameValueCancel As Integer = 1

        If "" <> Str Then
            If 0 <> iSameValueCancel Then
                For i As Integer = 0 To mサービス種類別選択中オプションList.Length - 1
                    If Str = mサービス種類別選択中オプションList(i) Then

                        MsgBox("すでに、他の場所で選択済みです。")
                        For Each SrcItem In CType(sender, ComboBox).Items
                            ' "---" becomes "", which matches the blank first item, so a
                            ' previously blank column returns to blank.
                            If SrcItem.内部キー = Replace(SrcカレントSelectValue, "---", "") Then
                                ' Suppressed so the restoring selection does not re-enter this
                                ' handler.
                                mIsIgnoreEvent = True
                                CType(sender, ComboBox).SelectedItem = SrcItem
                                mIsIgnoreEvent = False

                                クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()

                                Exit Sub
                            End If
                        Next
                    End If
                Next
            Else


                For i As Integer = 0 To mCmb加減算List.Length - 1
                    cbo = mCmb加減算List(i)
                    If Not sender.Equals(cbo) Then
                        If cbo.SelectedItem IsNot Nothing Then
                            If Str = CType(cbo.SelectedItem, cComboData).内部キー Then

                                MsgBox("すでに、他の場所で選択済みです。")
                                For Each UpdateDestニューSelectItem In CType(sender, ComboBox).Items
                                    If UpdateDestニューSelectItem.内部キー = Replace(SrcカレントSelectValue, "---", "") Then
                                        mIsIgnoreEvent = True
                                        CType(sender, ComboBox).SelectedItem = UpdateDestニューSelectItem
                                        mIsIgnoreEvent = False

                                        クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()

                                        Exit Sub
                                    End If
                                Next
                            End If
                        End If
                    End If
                Next
            End If
        End If
        setCmb加減算_ツールチップ(CType(sender, ComboBox))

        クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()

        Me.m選択済み_加減算List(Index) = Str
        ' The paged slot is the column plus the page head, e.g. column 2 with head 5 → slot 7.
        Me.mサービス種類別選択中オプションList(Index + mページボタン.ページ先頭_Index) = Str

        refresh一覧()

    End Sub


    ''' <summary>
    ''' On pages 0–1 the clicked row is found by schedule update key, and its user and row index are
    ''' stored. On page 3 only keys that begin with "KY" are stored as the selected user.
    ''' </summary>
    Private Sub クライアントForm_My一覧リスト_MyListClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        If mPageNo <= 1 Then
            Dim i As Integer
            Dim i利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別

            For i = 0 To m利用者日付別_画面表示用List.Length - 1
                i利用者データ = m利用者日付別_画面表示用List(i)
                If i利用者データ.実績スケジュール.更新キー = obj.内部キー Then


                    mFirstCare_共通情報.Selected利用者Key = i利用者データ.FK_利用者

                    m選択中利用者_行番号 = i

                    Exit Sub

                End If
            Next

        ElseIf 3 = mPageNo Then
            If "KY" = Mid(obj.内部キー, 1, 2) Then
                mFirstCare_共通情報.Selected利用者Key = obj.内部キー
            End If
        End If

    End Sub


    Private Sub クライアントForm_My一覧リスト_MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)

        '未使用

    End Sub

    ''' <summary>
    ''' Called by the grid for each button at (row, column) to set its caption and count. For the
    ''' three graded options the base key gives 加算Ⅰ and the ",3" key gives 加算Ⅱ, each with count 1.
    ''' Other options count exact key matches. A row or column out of range, or a column without a
    ''' selection, keeps the defaults: not applicable, empty.
    ''' </summary>
    Private Sub クライアントForm_My一覧_加減算_キャプション決定(sender As MyButton, 行Idx As Integer, 列Idx As Integer, ByRef is該当 As Boolean, ByRef is無効 As Boolean, ByRef o個数 As Integer, ByRef oキャプション文字列 As String, ByRef oツールチップ文字列 As String)
        is該当 = False
        is無効 = False
        o個数 = 0
        oキャプション文字列 = ""
        oツールチップ文字列 = ""
        ' Guards against rows beyond the screen list and columns beyond the five combos.
        If 行Idx > m利用者日付別_画面表示用List.Length - 1 Then Exit Sub
        If 列Idx > m一行当りのボタン数 - 1 Then Exit Sub
        If mCmb加減算List(列Idx).SelectedItem Is Nothing Then Exit Sub

        Dim Str加算Key As String = CType(mCmb加減算List(列Idx).SelectedItem, cComboData).内部キー

        Dim Str加算 As String
        For Each Str加算 In m利用者日付別_画面表示用List(行Idx).Make加減算List

            If Str加算Key = "対象_73_認知症" Then
                If Str加算 = "対象_73_認知症" Then
                    oキャプション文字列 = "加算Ⅰ"

                    is該当 = True
                    o個数 = 1
                ElseIf Str加算 = "対象_73_認知症,3" Then
                    oキャプション文字列 = "加算Ⅱ"

                    is該当 = True
                    o個数 = 1
                End If

            ElseIf Str加算Key = "対象_7X_事業開始支援" Then

                If Str加算 = "対象_7X_事業開始支援" Then
                    oキャプション文字列 = "加算Ⅰ"

                    is該当 = True
                    o個数 = 1
                ElseIf Str加算 = "対象_7X_事業開始支援,3" Then
                    oキャプション文字列 = "加算Ⅱ"

                    is該当 = True
                    o個数 = 1
                End If

            ElseIf Str加算Key = "対象_73_看護職員配置" Then

                If Str加算 = "対象_73_看護職員配置" Then
                    oキャプション文字列 = "加算Ⅰ"

                    is該当 = True
                    o個数 = 1
                ElseIf Str加算 = "対象_73_看護職員配置,3" Then
                    oキャプション文字列 = "加算Ⅱ"

                    is該当 = True
                    o個数 = 1
                End If


            ElseIf Str加算Key = Str加算 Then
                is該当 = True
                o個数 += 1

            End If
        Next


    End Sub

    ''' <summary>
    ''' Graded options offer なし/加算Ⅰ/加算Ⅱ and others 非該当/該当. For a blank column ("---") the array is
    ''' left as passed in.
    ''' </summary>
    Private Sub クライアントForm_ポップアップメニュー文字列の返却(ByRef oポップアップメニュー文字列List() As String, i列番号 As Integer)

        If "---" = m選択済み_加減算List(i列番号) Then Return


        If "対象_73_認知症" = m選択済み_加減算List(i列番号) OrElse
                "対象_7X_事業開始支援" = m選択済み_加減算List(i列番号) OrElse
                "対象_73_看護職員配置" = m選択済み_加減算List(i列番号) Then

            oポップアップメニュー文字列List = New String(2) {"なし", "加算Ⅰ", "加算Ⅱ"}

        Else
            oポップアップメニュー文字列List = New String(1) {"非該当", "該当"}

        End If

    End Sub


    Private Sub クライアントForm_My一覧_加減算該当ボタン_MyポップアップメニューClicking(sender As MyButton, menuText As String, itemsIdx As Integer, cd As cComboData, column As Integer, ByRef isCancel As Boolean)

    End Sub

    ''' <summary>
    ''' Applies a popup choice. Clearing always uses the column's base key with isSet False, which
    ''' sets the field to "1.なし" whatever its grade was. 加算Ⅱ sets the ",3" key.
    ''' </summary>
    Private Sub クライアントForm_My一覧_加減算_MyポップアップメニューClick(sender As MyButton, menuText As String, itemsIdx As Integer, cd As cComboData, column As Integer)

        Dim Str加算Key As String = CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー

        If "対象_73_認知症" = Str加算Key Then
            If "なし" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)

                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), Str加算Key, False)

            ElseIf "加算Ⅰ" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), "対象_73_認知症", True)
            ElseIf "加算Ⅱ" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)

                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), "対象_73_認知症,3", True)

            End If
        ElseIf "対象_7X_事業開始支援" = Str加算Key Then
            If "なし" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)

                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), Str加算Key, False)

            ElseIf "加算Ⅰ" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), "対象_7X_事業開始支援", True)
            ElseIf "加算Ⅱ" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)

                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), "対象_7X_事業開始支援,3", True)
            End If
        ElseIf "対象_73_看護職員配置" = Str加算Key Then
            If "なし" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)

                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), Str加算Key, False)

            ElseIf "加算Ⅰ" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), "対象_73_看護職員配置", True)
            ElseIf "加算Ⅱ" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)

                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), "対象_73_看護職員配置,3", True)
            End If
        Else

            If "非該当" = menuText Then
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), Str加算Key, False)
            Else
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 1)
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), Str加算Key, True)
            End If

        End If


        showサービス名称再表示(itemsIdx, cd)

        ' Marks the screen as changed so leaving asks about saving.
        Me.IsUpdate = True

    End Sub

    Private Sub showサービス名称再表示(itemsIdx As Integer, cd As cComboData)
    End Sub

    ''' <summary>
    ''' A button click steps its state. Graded options go blank → 加算Ⅰ → 加算Ⅱ → blank, and other
    ''' options go blank ↔ 該当. The caption in sender._My文字列 decides the step: "---" or 加算Ⅰ lead to
    ''' setting (Str加減算 is then forced to "---"), and any other caption clears.
    ''' </summary>
    Private Sub クライアントForm_My一覧_加減算_ButtonClick(sender As MyButton, itemsIdx As Integer, cd As cComboData, column As Integer)
        ' Columns beyond the combos are ignored.
        If 0 > column OrElse column > mCmb加減算List.Length - 1 Then Return
        ' The column needs a chosen option before its buttons can be toggled.
        If mCmb加減算List(column).SelectedItem Is Nothing OrElse "" = CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー Then
            MsgBox("「加減算オプション" & column + 1 & "」を選択してください")
            Exit Sub
        End If

        Dim Cancel As Boolean = False

        クライアントForm_My一覧_加減算該当ボタン_MyポップアップメニューClicking(sender, "", itemsIdx, cd, column, Cancel)

        If Cancel Then Exit Sub

        'あとはサービス開始時間をみればわかる
        Dim Str加減算 As String = sender._My文字列

        Dim sKey As String, sValue As String

        sKey = "該当"
        sValue = CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー


        If CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー = "対象_73_認知症" Then
            If Str加減算 = "---" Then
                sKey = "加算Ⅰ"
                Str加減算 = "---"
            ElseIf Str加減算 = "加算Ⅰ" Then
                sValue = "対象_73_認知症,3"
                sKey = "加算Ⅱ"
                Str加減算 = "---"
            End If

        ElseIf CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー = "対象_7X_事業開始支援" Then
            If Str加減算 = "---" Then
                sKey = "加算Ⅰ"
                Str加減算 = "---"
            ElseIf Str加減算 = "加算Ⅰ" Then
                sValue = "対象_7X_事業開始支援,3"
                sKey = "加算Ⅱ"
                Str加減算 = "---"
            End If

        ElseIf CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー = "対象_73_看護職員配置" Then
            If Str加減算 = "---" Then
                sKey = "加算Ⅰ"
                Str加減算 = "---"
            ElseIf Str加減算 = "加算Ⅰ" Then
                sValue = "対象_73_看護職員配置,3"
                sKey = "加算Ⅱ"
                Str加減算 = "---"
            End If

        End If

        If Str加減算 = "---" Then

            If InStr(CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー, "対象_73_認知症") > 0 OrElse
                InStr(CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー, "対象_7X_事業開始支援") > 0 OrElse
                InStr(CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー, "対象_73_看護職員配置") > 0 Then

                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, sKey)
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), sValue, True)

            Else

                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 1)
                ' If the option could not be applied, the button goes back to unset so it matches
                ' the data.
                If Not set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー, True) Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                End If

            End If

        Else
            クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
            set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー, False)
        End If

        showサービス名称再表示(itemsIdx, cd)

        Me.IsUpdate = True

    End Sub

    ''' <summary>
    ''' Opens the type-73 dialog filled with the current month's values, falling back to the office
    ''' setting when the stored 強化加算 value converts to 0. On OK the chosen radios become option keys
    ''' in l while labels and mデータ_実績事象 receive "n.text" values. Then the user chooses whether plan
    ''' schedules are updated too, and every key is applied to every loaded row.
    ''' </summary>
    Private Sub クライアントForm_btn実績事象_設定Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ModoriSyurui1 As Integer
        Dim cd As cCashJigyosyo
        Dim Str加算 As String

        Dim l As New List(Of String)
        Dim i As Integer
        ModoriSyurui1 = fc.ToInt(mFirstCare_共通情報.Selected加減算設定_サービス種類)

        cd = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(ModoriSyurui1))

        Dim dlg As dlg加減算_73_小規模多機能
        Dim k As Integer

        Select Case ModoriSyurui1
            Case 73
                dlg = New dlg加減算_73_小規模多機能
                With dlg
                    dlg加減算_73_小規模多機能.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi)
                    dlg加減算_73_小規模多機能.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(73)
                    If 0 = fc.ToInt(dlg加減算_73_小規模多機能.サービス提供体制強化加算) Then
                        dlg加減算_73_小規模多機能.サービス提供体制強化加算 = cd.詳細_介護予防小規模多機能_サービス提供体制強化加算
                    End If

                    dlg加減算_73_小規模多機能.サービス提供体制強化加算要件 = mBase実績事象_73_lblサービス提供体制強化加算要件.Text

                    dlg加減算_73_小規模多機能.減算指定 = mデータ_実績事象.Jisyo
                    dlg加減算_73_小規模多機能.減算指定要件 = mBase実績事象_73_lbl減算状況要件.Text

                    If .ShowDialog() = DialogResult.OK Then

                        Me.IsUpdate = True

                        If .radio提供サービス体制強化加算_なし.Checked Then
                            ' The ",なし" suffix marks a key to be cleared rather than set when
                            ' applied below.
                            l.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,なし")
                            mBase実績事象_73_lblサービス提供体制強化加算.Text = "非該当"
                            mデータ_実績事象.サービス提供体制強化(73) = "1." & mBase実績事象_73_lblサービス提供体制強化加算.Text
                        End If
                        If .radio提供サービス体制強化加算_Ⅰ.Checked Then
                            l.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ")
                            mBase実績事象_73_lblサービス提供体制強化加算.Text = "加算Ⅰ"
                            mデータ_実績事象.サービス提供体制強化(73) = "2." & mBase実績事象_73_lblサービス提供体制強化加算.Text
                        End If
                        If .radio提供サービス体制強化加算_Ⅱ.Checked Then
                            l.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2")
                            mBase実績事象_73_lblサービス提供体制強化加算.Text = "加算Ⅱ"
                            mデータ_実績事象.サービス提供体制強化(73) = "3." & mBase実績事象_73_lblサービス提供体制強化加算.Text
                        End If
                        If .radio提供サービス体制強化加算_Ⅲ.Checked Then
                            l.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3")
                            mBase実績事象_73_lblサービス提供体制強化加算.Text = "加算Ⅲ"
                            mデータ_実績事象.サービス提供体制強化(73) = "4." & mBase実績事象_73_lblサービス提供体制強化加算.Text
                        End If


                        If .radio減算指定_なし.Checked Then
                            l.Add("対象_XX_減算指定,なし")

                            mBase実績事象_73_lbl減算指定.Text = "なし"
                            mデータ_実績事象.Jisyo = ""
                        End If
                        If .radio減算指定_定員超過.Checked Then
                            l.Add("対象_XX_減算指定")

                            mBase実績事象_73_lbl減算指定.Text = "定員超過"
                            mデータ_実績事象.Jisyo = "1." & mBase実績事象_73_lbl減算指定.Text
                        End If
                        If .radio減算指定_職員欠員.Checked Then
                            ' ",欠" makes Do加減算オプション設定 pick 職員欠員 as the reduction, while the plain
                            ' 減算指定 key gives 定員超過.
                            l.Add("対象_XX_減算指定,欠")

                            mBase実績事象_73_lbl減算指定.Text = "職員欠員"
                            mデータ_実績事象.Jisyo = "2." & mBase実績事象_73_lbl減算指定.Text
                        End If

                    Else
                        ' Cancel leaves data and update mode unchanged.
                        dlg.Dispose()
                        Return
                    End If

                End With
                dlg.Dispose()


        End Select

        Using New cWaitカーソル(クライアントForm)
            If MsgBoxResult.Yes = MsgBox("実績管理の月間スケジュールと同時に、" & vbCr &
                       "予定管理（月間・週間）のスケジュールも更新しますか？" & vbCr & vbCr _
                       & "　※ 「保存」ボタンを押下後にデータは更新されます", MsgBoxStyle.YesNo) Then
                ' The choice is applied only at save: both plan and actual tables, or actuals
                ' only.
                mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方
            Else
                mスケジュールの更新方法 = enスケジュール更新方法.実績のみ
            End If

            For i = 0 To m利用者月別_全利用者List.Length - 1

                For Each Str加算 In l
                    Dim IsGen As Boolean = True
                    ' Example: "対象_XX_減算指定,なし" is cut to "対象_XX_減算指定" and applied with isSet
                    ' False.
                    If 0 < InStr(Str加算, "なし") Then
                        IsGen = False
                        Str加算 = fc.s文字関係.Mid_指定文字直前まで(Str加算, ",")
                    End If
                    set加減算オプション(m利用者月別_全利用者List(i), Str加算, IsGen)
                Next

                Me.IsUpdate = True
            Next


            ' Copies the recomputed service names into the display data, relying on 表示データリスト and
            ' the screen list having the same order and length.
            For k = 0 To 表示データリスト.Count - 1
                表示データリスト(k).表示用_サービス名称 = m利用者日付別_画面表示用List(k).実績スケジュール.サービスコード名称
            Next k

            ' Reloads are allowed again so the grid shows the new state.
            mIsIgnoreRenew = False
            refresh一覧()
        End Using

    End Sub

    ''' <summary>
    ''' For the column whose bulk button was pressed, and after confirmation, sets or clears that
    ''' column's option on every row on screen according to the radio buttons.
    ''' </summary>
    Private Sub クライアントForm_btn一括設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn As Button, i As Integer
        Dim Str一括 As String, IsGen加算 As Boolean, k As Integer

        For i = 0 To m一括設定ボタンList.Length - 1
            btn = m一括設定ボタンList(i)
            If btn.Equals(sender) Then

                ' Index 0 is the blank item, so a real option must be chosen first.
                If mCmb加減算List(i).SelectedItem Is Nothing OrElse 0 = mCmb加減算List(i).SelectedIndex Then
                    MsgBox("「加減算オプション" & i + 1 & "」を選択してください")
                    Exit Sub
                End If

                Str一括 = "設定"
                If クライアントForm.radio一括解除.Checked Then Str一括 = "解除"

                If MsgBoxResult.No = MsgBox("「" & CType(mCmb加減算List(i).SelectedItem, cComboData).表示テキスト情報(0).表示テキスト & "」の一括" & Str一括 & "を行いますか？", MsgBoxStyle.YesNo) Then Exit Sub


                For k = 0 To m利用者日付別_画面表示用List.Length - 1

                    IsGen加算 = クライアントForm.radio一括設定.Checked
                    set加減算オプション(m利用者日付別_画面表示用List(k), CType(mCmb加減算List(i).SelectedItem, cComboData).内部キー, IsGen加算)

                    Me.IsUpdate = True

                Next

                For k = 0 To 表示データリスト.Count - 1
                    表示データリスト(k).表示用_サービス名称 = m利用者日付別_画面表示用List(k).実績スケジュール.サービスコード名称
                Next k

                mIsIgnoreRenew = False
                refresh一覧()

            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the option to the given row, then copies the resulting service code, name and add-on
    ''' fields to every all-users entry with the same service type and user. Those entries are
    ''' flagged Is更新あり so that InvokeSaveData writes them. The return value is False when the option
    ''' could not be applied, otherwise isSet.
    ''' </summary>
    Private Function set加減算オプション(ByRef o一覧利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別, ByVal i加減算コード As String, ByVal isSet As Boolean) As Boolean

        ' Is更新あり is cleared before the call so that afterwards it tells whether this call changed
        ' anything. On failure the earlier flag is restored, keeping earlier unsaved edits marked.
        Dim Is更新あり_前 As Boolean = o一覧利用者データ.Is更新あり
        o一覧利用者データ.Is更新あり = False
        o一覧利用者データ.Do加減算オプション設定(i加減算コード, isSet)
        If Not o一覧利用者データ.Is更新あり Then
            o一覧利用者データ.Is更新あり = Is更新あり_前
            Return False
        End If


        Dim i利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別
        For Each i利用者データ In m利用者月別_全利用者List
            ' Matching is by type and user, not by update key, so every row of that user in the
            ' month, including the edited one, gets the same code and add-on values.
            If o一覧利用者データ.実績スケジュール.Intサービス種類 = i利用者データ.実績スケジュール.Intサービス種類 AndAlso o一覧利用者データ.実績スケジュール.FK_利用者 = i利用者データ.実績スケジュール.FK_利用者 Then
                With i利用者データ.実績スケジュール
                    .対象_サービスコード = o一覧利用者データ.実績スケジュール.対象_サービスコード
                    .対象_サービスコード名称 = o一覧利用者データ.実績スケジュール.対象_サービスコード名称
                    .対象_7X_小規模多機能_看護職員配置加算 = o一覧利用者データ.実績スケジュール.対象_7X_小規模多機能_看護職員配置加算
                    .対象_7X_小規模多機能_事業開始時支援加算 = o一覧利用者データ.実績スケジュール.対象_7X_小規模多機能_事業開始時支援加算
                    .対象_7X_小規模多機能_認知症加算 = o一覧利用者データ.実績スケジュール.対象_7X_小規模多機能_認知症加算

                    .対象_XX_サービス提供体制強化加算 = o一覧利用者データ.実績スケジュール.対象_XX_サービス提供体制強化加算
                End With

                i利用者データ.Is更新あり = True
            End If
        Next
        ' Column totals are recounted after every change.
        show合計_金額と件数()
        Return isSet

    End Function

    ''' <summary>
    ''' Loads the month info rows for the base month, then each type 73/75 schedule row of
    ''' T_実績管理_居宅_月間 for the month at own offices. Valid users with 種別 1–3 are kept, month info is
    ''' attached and the service code recomputed, the rows are sorted and collapsed to one entry per
    ''' user and type with 利用回数 = row count. The result feeds Make初期データリスト, and the change flags are
    ''' reset.
    ''' </summary>
    Private Sub createRiyosyaList(Optional ByVal isRefresh As Boolean = True)
        Dim i As Integer
        Dim a As cAdo
        Dim Str契約者他, Str提供票Str As String
        Dim EndDay As Date
        Dim 対象年月_1日 As Date
        Dim Renban As Integer
        Dim Is達成 As Boolean

        Dim List月間 As List(Of c請求_月単位情報)
        Dim c提供票List As c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別()

        Dim a月間 As cAdo
        Dim amt As c請求_月単位情報
        Dim os As cCashHokensyo
        Dim k As Integer
        Dim i利用者データ As c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別

        Using New cWaitカーソル(Run.メインフレームForm)
            With クライアントForm

                .My一覧SelectList_日常業務_付帯1._ShowAllButton(False)

                Str契約者他 = ""


                対象年月_1日 = fc.d日付関係.月初(mクリック直前_Cmb対象年月日)

                EndDay = fc.d日付関係.月末_最終時間(対象年月_1日)

                Dim WhereFK_利用者 As String = ""
                Dim WhereFK_サービス事業所 As String = ""

                Dim IsIgnore同月内の契約変更 As Boolean = True

                Str提供票Str = ""

                Dim 訪介事業所 As String

                訪介事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(73)
                If "" <> 訪介事業所 Then

                    ' Single quotes in office keys are doubled before going into the SQL text.
                    Str提供票Str = Str提供票Str & " (" & mTBL.サービス種類SubString(73, True) &
                        " And [FK_サービス事業所] = '" & Replace(訪介事業所, "'", "''") & "') "

                End If

                訪介事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(75)
                If "" <> 訪介事業所 Then

                    Str提供票Str = Str提供票Str & " Or (" & mTBL.サービス種類SubString(75, True) &
                        " And [FK_サービス事業所] = '" & Replace(訪介事業所, "'", "''") & "') "

                End If

                If "" <> Str提供票Str Then

                    ' Without any own office for 73 or 75 no office condition is added.
                    WhereFK_サービス事業所 = WhereFK_サービス事業所 & " And (" & Str提供票Str & ")"

                End If

                a = fc.AdoObj_Seq

                With a
                    List月間 = New List(Of c請求_月単位情報)
                    For Each a月間 In New SelectAll("T_実績管理_月単位情報", "[実績_対象年月] = '" & CStr(fc.d日付関係.西暦YM_Int(対象年月_1日)) & "' " & Str契約者他, "",
                                     Nothing)
                        amt = New c請求_月単位情報(.GetString("[FK_利用者]"), fc.d日付関係.西暦YM_Int(対象年月_1日))
                        amt.LoadData_Ado(a月間, en.プランまたは実績.実績)
                        List月間.Add(amt)

                    Next


                    m更新_月間DBリスト.Clear()

                    ' Buffer of 5001 entries, trimmed to the filled part after the loop.
                    m利用者月別_全利用者List = New c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別(5000) {}


                    k = -1
                    For Each a月間 In New SelectAll("T_実績管理_居宅_月間",
                                   String.Format("{3} And [サービス開始日時] Between '{0}' And '{1}' {2}", 対象年月_1日, EndDay, WhereFK_サービス事業所, mTBL.サービス種類SubString(99)),
                                        "[サービス開始日時]", Nothing)

                        i利用者データ = New c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別()
                        i利用者データ.FK_利用者 = a.GetString("FK_利用者")


                        i利用者データ.cr = mCashManager.Get利用者情報(i利用者データ.FK_利用者)

                        ' Users whose cache entry is not valid are skipped.
                        If Not i利用者データ.cr.IsYuko Then Continue For

                        i利用者データ.実績スケジュール = New c月間DB_データ
                        i利用者データ.実績スケジュール.LoadData_Ado(a, en.プランまたは実績.実績)

                        ' Only rows with 種別 1, 2 or 3 are kept.
                        Select Case fc.ToInt(i利用者データ.実績スケジュール.対象_7X_小規模多機能_サービス種別)
                            Case 1, 2, 3

                            Case Else
                                Continue For

                        End Select

                        For Each 月単位 As c請求_月単位情報 In List月間
                            If 月単位.FK_利用者 = i利用者データ.FK_利用者 Then

                                i利用者データ.実績メイン = 月単位
                                ' The service code is recomputed against the user's month info
                                ' before display.
                                i利用者データ.実績スケジュール.Setサービスコード再計算(月単位, i利用者データ.cr)

                                Exit For
                            End If
                        Next
                        If "" = i利用者データ.cr.PK_Key Then
                            Continue For
                        End If

                        ' Insurance data is taken at the month end of the service start date.
                        os = i利用者データ.cr.GetHokensyoInf(fc.d日付関係.月末(i利用者データ.実績スケジュール.サービス開始日時))
                        i利用者データ.保険証情報 = os

                        If UBound(m利用者月別_全利用者List) <= k + 1 Then
                            k = 0

                        End If
                        k += 1
                        m利用者月別_全利用者List(k) = i利用者データ
                    Next
                    ' Trimmed to k + 1 entries; with no rows k = −1 gives an empty array.
                    ReDim Preserve m利用者月別_全利用者List(k)
                    Array.Sort(m利用者月別_全利用者List, New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順))

                    ' Grouping: user A with three type-73 rows becomes one entry, A's first row
                    ' after sorting, with 利用回数 3.
                    ReDim c提供票List(k)
                    k = -1
                    For i = 0 To m利用者月別_全利用者List.Length - 1
                        Is達成 = False

                        For Renban = 0 To k
                            If c提供票List(Renban).実績スケジュール.Intサービス種類 = m利用者月別_全利用者List(i).実績スケジュール.Intサービス種類 _
                                    AndAlso c提供票List(Renban).FK_利用者 = m利用者月別_全利用者List(i).FK_利用者 Then
                                c提供票List(Renban).利用回数 += 1
                                Is達成 = True
                                Exit For
                            End If
                        Next

                        If Not Is達成 Then
                            k += 1
                            c提供票List(k) = m利用者月別_全利用者List(i)
                            c提供票List(k).利用回数 = 1


                        End If
                    Next
                    ReDim Preserve c提供票List(k)

                    ' No row is selected after a reload.
                    m選択中利用者_行番号 = -1

                    Make初期データリスト(c提供票List)

                End With

                If isRefresh Then
                    refresh一覧()
                End If

                ' A fresh load has no unsaved edits and no pending schedule update mode.
                Me.IsUpdate = False
                Me.mスケジュールの更新方法 = enスケジュール更新方法.なし


            End With
        End Using

    End Sub


    ''' <summary>
    ''' 初期表示リストの作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)

        ' Insurance data is taken for the base month and used only when an insured number exists,
        ' so rows without one keep their earlier values.
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        Dim h As cCashHokensyo
        h = id.利用者キャッシュデータ.GetHokensyoInf(mクリック直前_Cmb対象年月日)
        If "" <> h.HihoNo Then
            id.被保険者証データ = h
            id.要介護度 = h.Yokaigodo
            id.Dis要介護度 = h.Yokaigodo
            id.Chk予防 = h.IsYobo   '非表示
        End If

    End Sub

    ''' <summary>
    ''' Reloads the base list unless reloads are suppressed.
    ''' </summary>
    Private Sub refresh一覧()

        If Not mIsIgnoreRenew Then
            MyBase.Reload画面上のリスト()
        End If
    End Sub


    ''' <summary>
    ''' Users with no insured number for the base month are left out of the list.
    ''' </summary>
    Public Overrides Function Is利用者_一覧リスト_登録可能(ByVal cr As cCashRiyosya) As Boolean
        Dim Flag As Boolean, os As cCashHokensyo

        Flag = True
        os = cr.GetHokensyoInf(mクリック直前_Cmb対象年月日)
        If "" = os.HihoNo Then
            Flag = False
        End If
        Return Flag

    End Function


    ''' <summary>
    ''' 画面上リストへの挿入列データの作成
    ''' </summary>
    ''' <param name="cd"></param>
    ''' <param name="id">Nothingの場合、空レコード</param>
    ''' <remarks></remarks>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' Builds one grid line: the name cut to 13 half-width characters at column 2, coloured for
        ' 予防 insurance, and the usage count 200 units to the right.
        Dim Column As Integer
        Dim Color名称 As Color, 背景Color As Color

        If id.利用者キャッシュデータ IsNot Nothing Then

            cd = New c一覧ComboData(False, "", "", id.内部キー_FK_利用者)
            Color名称 = Color.Black
            背景Color = Color.Black

            Column = 2

            '名称-----------------------------------------------------------------------------------
            If id.被保険者証データ.IsYobo Then 背景Color = PropIni.Get介護予防_文字色()

            Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.Dis利用者名, 13),
                Column, 背景Color, False, False)


            Column += 200


            Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_利用回数), 3) & "回",
                Column, Color名称, False, False)

        End If

    End Sub

    ''' <summary>
    ''' Adds a mode filter to the base match. Mode 1 keeps only types for which is居宅 is true, and
    ''' mode 2 keeps the rest.
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim Flag As Boolean = MyBase.Is条件_一致(id)

        If Flag Then
            If 1 = Option居宅予防 Then
                If Not is居宅(fc.ToInt(id.表示用_サービス種類)) Then
                    Flag = False
                End If
            ElseIf 2 = Option居宅予防 Then
                If is居宅(fc.ToInt(id.表示用_サービス種類)) Then
                    Flag = False
                End If
            End If
        End If
        Return Flag
    End Function
    ''' <summary>
    ''' Types 11–23, 31, 32, 33, 38, 51, 52, 71, 72 and 73 count as 居宅. Every other type, e.g. 75,
    ''' returns False and is shown in 予防 mode.
    ''' </summary>
    Private Function is居宅(ByVal iSyurui As Integer) As Boolean
        Select Case iSyurui


            Case 11 To 23 : Return True
            Case 31 : Return True

            Case 33 : Return True
            Case 32 : Return True

            Case 38 : Return True
            Case 71 : Return True
            Case 72 : Return True
            Case 73 : Return True

            Case 51 : Return True
            Case 52 : Return True
            Case Else
                Return False
        End Select

    End Function


    Public Overrides Sub Renew表示用リストBy条件一致()

        MyBase.Renew表示用リストBy条件一致()

        If (mPageNo = 0) OrElse (mPageNo = 1) Then

            ' Sized to the shown rows. Each row is matched to its loaded entry by schedule update
            ' key, and the array is then cut to the matches.
            m利用者日付別_画面表示用List = New c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別(表示データリスト.Count - 1) {}


            Dim j As Integer = -1

            For Each id As c一覧表示_データクラス In 表示データリスト
                For Each i利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別 In m利用者月別_全利用者List
                    If i利用者データ.実績スケジュール.更新キー = id.内部キー_更新キー Then
                        j += 1
                        m利用者日付別_画面表示用List(j) = i利用者データ
                        Exit For
                    End If
                Next
            Next

            ReDim Preserve m利用者日付別_画面表示用List(j)
        End If

        With クライアントForm
            .My一覧SelectList_日常業務_付帯1._ShowAllButton(False)
        End With

        ' Totals follow the filtered rows.
        show合計_金額と件数()

    End Sub

    ''' <summary>
    ''' Rebuilds each column's key from its combo ("---" when blank) and counts, per column, every
    ''' Make加減算List entry of the shown rows that contains the key. Because InStr is a substring
    ''' test, "対象_73_認知症" also counts "対象_73_認知症,3". On page 0 the overall label sums all entries.
    ''' </summary>
    Private Sub show合計_金額と件数()
        Dim 対象月REST As String = ""
        Dim i As Integer, c As Integer, j As Integer, 加減算() As String, Str() As String
        Dim k As Integer

        ReDim m選択済み_加減算List(mCmb加減算List.Length - 1)
        For i = 0 To mCmb加減算List.Length - 1
            m選択済み_加減算List(i) = "---"
            If mCmb加減算List(i).SelectedItem IsNot Nothing AndAlso "" <> CType(mCmb加減算List(i).SelectedItem, cComboData).内部キー Then
                m選択済み_加減算List(i) = CType(mCmb加減算List(i).SelectedItem, cComboData).内部キー
            End If
        Next

        c = 0
        ' At least 5 counters even when there are fewer columns.
        ReDim m加減算件数List(Math.Max(4, UBound(m選択済み_加減算List)))

        For i = 0 To m選択済み_加減算List.Length - 1
            If "---" <> m選択済み_加減算List(i) Then
                Str = Nothing
                If 0 = mPageNo OrElse 1 = mPageNo Then
                    For j = 0 To m利用者日付別_画面表示用List.Length - 1
                        k = fc.d日付関係.日付D_Int(m利用者日付別_画面表示用List(j).実績スケジュール.サービス開始日時)

                        Str = m利用者日付別_画面表示用List(j).Make加減算List()

                        For k = 0 To Str.Length - 1
                            If 0 < InStr(Str(k), m選択済み_加減算List(i)) Then
                                m加減算件数List(i) += 1

                            End If

                        Next

                    Next
                End If
            End If
        Next
        For i = 0 To m合計件数List.Length - 1
            If "---" <> m選択済み_加減算List(i) Then
                ' The "##0" format prints 0 as "0", so a chosen column with no hits shows "計 0 件".
                m合計件数List(i).Text = "計 " & Format(m加減算件数List(i), "##0") & " 件"
            Else
                m合計件数List(i).Text = ""
            End If
        Next


        c = 0
        If 0 = mPageNo Then

            k = fc.d日付関係.日付D_Int(クライアントForm.date対象年月日._My日付)

            For i = 0 To m利用者日付別_画面表示用List.Length - 1
                加減算 = m利用者日付別_画面表示用List(i).Make加減算List()

                c += 加減算.Length
            Next
        End If

        対象月REST = "対象月"

        クライアントForm.lbl画面別_対象XX件数.Text = 対象月REST + "件数 " & Format(c, "#,##0") & " 件"

    End Sub

#Region "保存"
    ''' <summary>
    ''' The base save runs under a wait cursor.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        Using New cWaitカーソル(クライアントForm)

            MyBase.Click_保存ボタン(sender, e)

        End Using
    End Sub

    ''' <summary>
    ''' Saves under a user lock. Option fields of every flagged row are written; when the mode is
    ''' 予定と実績の両方, service codes in the month's plan week and month tables are regenerated; billing
    ''' is recalculated for the flagged users; the month event row is written; the flags are
    ''' cleared. DestAdoObjection decides between unlock and cancelled lock and sets the return
    ''' value.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Dim DestAdoObjection As Boolean

        Dim j As Integer
        Dim Day最初, Day最終 As Date

        ' The save month comes from the base-month combo.
        Day最初 = fc.d日付関係.月初(CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー))
        Day最終 = fc.d日付関係.月末(Day最初)
        ' j fixes the type-73 paths for the plan filter and the event row.
        j = 73


        Dim i利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別
        Dim a As cAdo

        a = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        DestAdoObjection = False
        Try
            Dim SqlUpdate As cSqlString
            Dim SQLAll更新 As cSqlString
            Dim Is更新 As Boolean
            Dim j利用者データ As c一覧_実績_加減算_FK_利用者ごとの月別

            With a

                SQLAll更新 = New cSqlString

                ' Only rows flagged by set加減算オプション are selected for update.
                For Each j利用者データ In m利用者月別_全利用者List
                    If j利用者データ.Is更新あり Then
                        SQLAll更新.Add(j利用者データ.実績スケジュール.更新キー, "'")
                    End If
                Next
                For Each l月間 As cAdo In New SelectUpdate("T_実績管理_居宅_月間",
                           SQLAll更新.Text("更新キー", False, False), a)

                    With l月間

                        Is更新 = False

                        Dim Str更新キー As String = .GetString("更新キー")

                        For Each j利用者データ In m利用者月別_全利用者List

                            If Str更新キー = j利用者データ.実績スケジュール.更新キー Then

                                ' The row object writes its option columns into the current record
                                ' before Update.
                                Call j利用者データ.Save加減算オプション(l月間)
                                .Update()
                                Exit For
                            End If
                        Next
                    End With

                Next

            End With

            If mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方 Then

                Dim Str加算 As String = ""
                Dim 認証適用後サービス種類 As Integer = 75
                ' Office filter: with both offices " And ((73 cond) Or (75 cond))"; with only the
                ' 75 office " And ((75 cond))".
                If 0 < j Then

                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(j) Then
                        Str加算 = String.Format("({0} And [FK_サービス事業所] = '{1}')", mTBL.サービス種類SubString(j, True), Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(j), "'", "''"))
                    End If


                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(認証適用後サービス種類) Then
                        If "" <> Str加算 Then
                            Str加算 = "(" & Str加算 & " Or "
                        Else
                            Str加算 = "("
                        End If
                        Str加算 &= String.Format("({0} And [FK_サービス事業所] = '{1}')", mTBL.サービス種類SubString(認証適用後サービス種類, True), Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(認証適用後サービス種類), "'", "''"))

                        Str加算 &= ")"

                    End If
                    If "" <> Str加算 Then
                        Str加算 = " And " & Str加算
                    End If

                End If

                Dim str対象年月 As New cSqlString()

                Dim b予定月間 As cAdo
                Dim TableNameList() As String

                ' Plan headers of the month with state 暫定 or 確定 provide the plan keys.
                For Each b予定月間 In New SelectAll("T_予定管理_月単位情報",
                                                    String.Format("[ケアプラン_対象年月] = '{0}' And ([ケアプラン_状態] = '暫定' Or [ケアプラン_状態] = '確定')", fc.d日付関係.西暦YM_Int(Day最初)),
                                                    "", a)

                    str対象年月.Add(b予定月間.GetString("PK_プラン_メイン"), True)
                Next


                ' Without matching plans no plan tables are touched.
                If 0 < str対象年月.List.Length Then
                    TableNameList = New String() {"T_予定管理_居宅週間", "T_予定管理_居宅月間"}
                    For Each TableName As String In TableNameList
                        For Each b予定月間 In New SelectUpdate(TableName,
                                                 str対象年月.Text("FK_プラン_メイン", False, False) & Str加算, a)

                            Dim サービス種類 As Integer = 0
                            Dim Key値 As String = ""
                            Dim 同一建物居住場所 As Boolean = False

                            If TableName = "T_予定管理_居宅週間" Then
                                Dim SS月間週間 As New c週間DB_データ()
                                SS月間週間.LoadData_Ado(b予定月間)
                                SS月間週間._対象年月 = fc.d日付関係.西暦YM_Int(Day最初)
                                サービス種類 = fc.ToInt(SS月間週間.対象_サービス種類)
                                Key値 = SS月間週間.サービスコード名称
                                同一建物居住場所 = SS月間週間.Is同一建物居住減算
                            Else
                                Dim SS月間月間 As New c月間DB_データ()
                                SS月間月間.LoadData_Ado(b予定月間, en.プランまたは実績.プラン)
                                サービス種類 = fc.ToInt(SS月間月間.対象_サービス種類)
                                Key値 = SS月間月間.サービスコード名称
                                同一建物居住場所 = SS月間月間.Is同一建物居住減算

                            End If

                            Dim si75 As String = ""
                            Dim strSqlSendコード As String = ""
                            Dim Str実績コードと内容F As String = ""

                            Select Case サービス種類
                                Case 73, 75

                                    Select Case サービス種類
                                        Case 73, 75


                                            ' The code name is read again from the record itself
                                            ' before the flags below are derived from it.
                                            Key値 = b予定月間.GetString("対象_サービスコード名称")

                                            Dim os As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(b予定月間.GetString("FK_サービス事業所"))


                                            Dim s服薬1 As Date = b予定月間.GetDate("サービス開始日時")
                                            Dim e服薬1 As Date = b予定月間.GetDate("サービス終了日時")
                                            Dim 対象年月_1日_Int As Date = Day最初
                                            Dim cr As cCashRiyosya = mCashManager.Get利用者情報(b予定月間.GetString("FK_利用者"))
                                            Dim os保険 As cCashHokensyo = cr.GetHokensyoInf(対象年月_1日_Int, True, "")


                                            ' Flags from the current code name: "延" for extension,
                                            ' "日割" gives i日割 = 1, otherwise −1.
                                            Dim Is延長 As Boolean = 0 < InStr(Key値, "延")
                                            Dim i日割 As Integer = IIf(0 < InStr(Key値, "日割"), 1, -1)

                                            Dim yk As String = os保険.Yokaigodo


                                            Select Case サービス種類

                                                Case 73

                                                    Dim Is設定後 As Boolean = 0 < InStr(Key値, "少")
                                                    Dim Is過少非該当 As Boolean = False

                                                    ' The month event's Jisyo becomes the reduction
                                                    ' input, so plan codes follow the reduction chosen
                                                    ' in the dialog.
                                                    Ver4対応_サービスコード.Get_73_ServiceCode(Is過少非該当, yk, mデータ_実績事象.Jisyo, i日割, s服薬1, e服薬1, Is設定後, 同一建物居住場所,
                                    si75, strSqlSendコード, Str実績コードと内容F)

                                                Case 75
                                                    Dim Is設定後 As Boolean = 0 < InStr(Key値, "少")
                                                    Dim is1900年問題施設 As Boolean = False


                                                    Ver4対応_サービスコード.Get_75_ServiceCode(is1900年問題施設, yk, mデータ_実績事象.Jisyo, i日割, s服薬1, e服薬1, Is設定後, 同一建物居住場所,
                                                si75, strSqlSendコード, Str実績コードと内容F)

                                            End Select


                                            ' The code and name are overwritten only when a code
                                            ' came back.
                                            If "" <> strSqlSendコード Then
                                                b予定月間.SetString("対象_サービスコード", strSqlSendコード)
                                                b予定月間.SetString("対象_サービスコード名称", si75)

                                            End If

                                            ' Only the weekly table also stores the reduction
                                            ' setting.
                                            If TableName = "T_予定管理_居宅週間" Then
                                                b予定月間.SetString("対象_XX_減算指定", mデータ_実績事象.Jisyo)
                                            End If

                                    End Select
                                    ' Every type 73/75 plan row is updated, changed or not.
                                    b予定月間.Update()
                            End Select


                        Next
                    Next

                End If

            End If
            Dim 実績事象データ_Key As Date

            SqlUpdate = New cSqlString

            ' Collects the keys of users with flagged rows. The date key ends as the month of the
            ' last flagged row.
            For Each i利用者データ In m利用者月別_全利用者List
                If i利用者データ.Is更新あり Then
                    SqlUpdate.Add(i利用者データ.実績スケジュール.FK_利用者, True, "", ",", "")
                    実績事象データ_Key = fc.d日付関係.月初(i利用者データ.実績スケジュール.サービス開始日時)
                End If
            Next

            Dim dlg進行状況 As d請求計算_進行状況 = Nothing

            ' The form is disabled during billing and re-enabled in Finally. A billing error is
            ' shown and the save goes on.
            Try
                クライアントForm.Enabled = False
                クライアントForm.Cursor = Cursors.WaitCursor

                dlg進行状況 = New d請求計算_進行状況
                dlg進行状況.Show()

                calc請求計算(SqlUpdate.List, 実績事象データ_Key, dlg進行状況)
            Catch ex As Exception
                MsgBox("請求計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
            Finally
                If dlg進行状況 IsNot Nothing Then
                    dlg進行状況.Close()
                End If
                クライアントForm.Cursor = Cursors.Default
                クライアントForm.Enabled = True
            End Try


            ' The event row is written only when the dialog set an update mode.
            If mスケジュールの更新方法 <> enスケジュール更新方法.なし Then

                If 0 < j Then

                    Dim Is件数増加 As Boolean = False
                    Dim list実績スケジュール As cAdo
                    Dim Where件数事象 As String = ""

                    If 73 = j Then
                        Where件数事象 = " And ([種類73_小規模多機能] = '1' Or [種類75_介護予防小規模多機能] = '1')"

                    End If


                    ' The loop only tests whether a row already exists for the month date.
                    For Each list実績スケジュール In New SelectUpdate("T_実績管理_月単位_加減算情報", String.Format("[対象日] = '{0}' {1}", mデータ_実績事象.TaisyoBi, Where件数事象), a)

                        Is件数増加 = True
                        Exit For
                    Next

                    With a
                        Dim データ変更 As Boolean = False

                        ' Without one, a new row is appended with a fresh key and the date.
                        If Not Is件数増加 Then
                            .Append()
                            .SetString("更新キー", System.Guid.NewGuid().ToString)
                            .SetDate("対象日", mデータ_実績事象.TaisyoBi)
                            データ変更 = True
                        End If


                        Select Case j
                            Case 73
                                ' Fields are written only when they differ; every change also sets
                                ' both type flags to "1".
                                If .GetString("種類73_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(73) Then
                                    .SetString("種類73_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(73))

                                    .SetString("種類73_小規模多機能", "1")
                                    .SetString("種類75_介護予防小規模多機能", "1")
                                    データ変更 = True
                                End If
                                If .GetString("事象") <> mデータ_実績事象.Jisyo Then
                                    .SetString("事象", mデータ_実績事象.Jisyo)
                                    .SetString("種類73_小規模多機能", "1")
                                    .SetString("種類75_介護予防小規模多機能", "1")
                                    データ変更 = True
                                End If
                        End Select

                        If データ変更 Then
                            .Update()
                        End If

                    End With

                End If

            End If

            ' Refreshes the cached event data from the locked connection before the flags are
            ' cleared.
            mCashManager.Update管理情報_実績事象(a)
            For Each RiyosyaDt As c実績管理_小規模多機能_加算設定と表示.c一覧_実績_加減算_FK_利用者ごとの月別 In m利用者月別_全利用者List
                RiyosyaDt.Is更新あり = False
            Next

            DestAdoObjection = True

        Catch ex As Exception

            PropLog.ErrCatchMsg = ex.Message & vbCr & ex.StackTrace

        Finally

            ' A failed save cancels the lock; a successful one unlocks and reloads the cache.
            If Not DestAdoObjection Then
                mLock.CancelLockDB(a)
            Else
                mLock.UnLockDB(a, "", Date.MinValue)
                mCashManager.ReloadCashData(False)
            End If

            If Not DestAdoObjection Then
                Call PropLog.ExceptionLog("サービス提供モード 実績 加減算設定:データ保存")
            End If

        End Try
        mCashManager.自動キャッシュ更新()

        ' On failure the screen keeps its unsaved state and flags.
        If Not DestAdoObjection Then Return False

        SetForm保存ボタン(False)

        Me.IsUpdate = False

        mスケジュールの更新方法 = enスケジュール更新方法.なし


        Return True

    End Function
    ''' <summary>
    ''' 請求計算
    ''' </summary>
    ''' <param name="iFK_利用者List"></param>
    ''' <param name="i対象年月_1日"></param>
    ''' <remarks></remarks>
    Private Sub calc請求計算(ByVal iFK_利用者List() As String, ByVal i対象年月_1日 As Date, ByVal dlg As d請求計算_進行状況)

        ' For each user key: loads the month's billing data (plan data too in 予定と実績の両方 mode),
        ' builds schedules, unit lists, 提供票 and 別表, sums units and amounts, and writes back unit
        ' records belonging to own offices. The progress bar maximum is the user count, and the
        ' loop stops when the dialog is force-closed.
        Dim Str As String = fc.d日付関係.和暦YM(i対象年月_1日) & "分"

        Dim i利用者データ As c請求_利用者情報
        Dim cr As cCashRiyosya
        Dim No As Integer

        Dim FK_利用者 As String

        Dim os As cCashHokensyo
        Dim OptionInit As en.請求_初期DB読込み_オプション

        Dim ProgressValue As Integer = 0


        With dlg.pbar進行状況
            dlg.pbar進行状況.Value = dlg.pbar進行状況.Minimum
            dlg.pbar進行状況.Maximum = iFK_利用者List.Length
            dlg.pbar進行状況.Refresh()
        End With
        dlg.lblMsg.Text = ""
        dlg.lblMsg.Refresh()


        Dim ListService As List(Of en.プランまたは実績)
        Dim List月単位情報 As List(Of c請求_月単位情報)
        Dim List月間DB As List(Of List(Of c月間DB_データ))
        Dim ListTanDBList As List(Of List(Of c単位数管理DB_データ))
        Dim List単位数管理_DB As List(Of c単位数管理DB_データ)
        Dim ListTable As List(Of String)
        Dim is会議に含む As Boolean
        Dim index As Integer
        Dim st() As Integer
        Dim iEigyoubi_単位数 As Integer
        Dim iEigyoubi_金額 As Integer
        Dim i基本_単位数 As Integer
        Dim i限度内訳_単位数 As Integer
        Dim i請求用_限度内訳外_単位数 As Integer
        Dim i事業対象_単位数 As Integer
        Dim i自己負担_金額 As Integer
        Dim i総請求額_金額 As Integer
        Dim i精算減額 As Integer
        Dim i基本利用者負担額 As Integer
        Dim _高額介護合算療養费の対象となる額 As Integer

        Dim cList As List(Of c請求_基本)

        For No = 0 To iFK_利用者List.Length - 1
            FK_利用者 = iFK_利用者List(No)
            i利用者データ = New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
            With i利用者データ


                cr = mCashManager.Get利用者情報(FK_利用者)
                os = cr.GetHokensyoInf(i対象年月_1日)


                If dlg.Is強制終了 Then
                    Exit For

                End If

                ProgressValue += 1

                With dlg

                    ' The label counts up as "(001/012)" and names the user being calculated.
                    .lblMsg.Text = Str & " (" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(ProgressValue), 3) & "/" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(dlg.pbar進行状況.Maximum), 3) & ")  " &
    cr.simei & " さんを計算中です..."
                    .lblMsg.Refresh()
                    With .pbar進行状況
                        ' Capped at the maximum so the bar never overflows.
                        .Value = Math.Min(ProgressValue, .Maximum)
                        .Refresh()
                    End With
                    fc._DoEvents()

                End With

                .請求年月_月初 = i対象年月_1日
                OptionInit = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ
                If mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方 Then
                    OptionInit = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ
                End If
                .InitLoad(FK_利用者, .請求年月_月初, OptionInit, True)

                .Make公費情報(.請求年月_月末, Nothing)
                .Make負担額減額(.請求年月_月末, Nothing)


                ListService = New List(Of en.プランまたは実績)
                ListService.Add(en.プランまたは実績.実績)
                List月間DB = New List(Of List(Of c月間DB_データ))
                List月間DB.Add(.DB月間実績_リスト)
                List月単位情報 = New List(Of c請求_月単位情報)
                List月単位情報.Add(.DB月単位情報_実績)
                ListTanDBList = New List(Of List(Of c単位数管理DB_データ))
                ListTanDBList.Add(.DB単位数管理実績_リスト)

                ListTable = New List(Of String)
                ListTable.Add("T_実績管理_単位数管理")

                If mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方 Then
                    ' Plan data is inserted at index 0, so plan is processed before 実績 with
                    ' matching indexes in all four lists.
                    ListService.Insert(0, en.プランまたは実績.プラン)
                    List月間DB.Insert(0, .DB月間プラン_リスト)
                    List月単位情報.Insert(0, .DB月単位情報_プラン)
                    ListTanDBList.Insert(0, .DB単位数管理プラン_リスト)

                    ListTable.Insert(0, "T_予定管理_単位数管理")

                End If

                For index = 0 To List月間DB.Count - 1

                    Dim List月間DB_データ As c月間DB_データ
                    For Each List月間DB_データ In List月間DB(index)
                        .Makeサービス種類別スケジュール_リスト追加(List月単位情報(index), List月間DB_データ, ListService(index))
                    Next
                    is会議に含む = False
                    .Makeサービス種類別単位数リスト初期化(List月間DB(index),
                        List月単位情報(index), ListTanDBList(index))


                    .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, ListService(index), False)


                    cList = .Make別表リスト(ListService(index), is会議に含む, False)

                    iEigyoubi_単位数 = 0
                    iEigyoubi_金額 = 0
                    i基本_単位数 = 0
                    i限度内訳_単位数 = 0
                    i請求用_限度内訳外_単位数 = 0
                    i事業対象_単位数 = 0
                    i精算減額 = 0
                    i基本利用者負担額 = 0
                    _高額介護合算療養费の対象となる額 = 0
                    i自己負担_金額 = 0
                    i総請求額_金額 = 0

                    ' Fresh 100-element work array for each service pass.
                    ReDim st(99)

                    List単位数管理_DB = ListTanDBList(index)


                    .Sum単位数_金額(cList, st, List単位数管理_DB,
                    iEigyoubi_単位数,
                    iEigyoubi_金額,
                    i基本_単位数, i限度内訳_単位数, i請求用_限度内訳外_単位数, i事業対象_単位数,
                        i精算減額, i基本利用者負担額, _高額介護合算療養费の対象となる額, i自己負担_金額, i総請求額_金額)


                    .実績_別表リスト = cList
                    Dim strSql As New cSqlString()
                    Dim tableName As String = ListTable(index)
                    Dim SS単位数管理 As cAdo

                    For Each 単位数管理 As c単位数管理DB_データ In List単位数管理_DB
                        ' Only unit records whose office equals the own office for their type are
                        ' written.
                        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(単位数管理.サービス種類コード)) AndAlso 単位数管理.FK_サービス提供事業所番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(単位数管理.サービス種類コード)) Then

                            strSql.Add(単位数管理.更新キー, "'")

                        End If

                    Next

                    For Each SS単位数管理 In New SelectUpdate(tableName,
                                                               strSql.Text("更新キー", False, False),
                                                                 fc.AdoObj_Upd)

                        For Each 単位数管理 As c単位数管理DB_データ In List単位数管理_DB

                            ' Each selected record is matched back to its data object by update
                            ' key.
                            If SS単位数管理.GetString("更新キー") = 単位数管理.更新キー Then
                                Call 単位数管理.SaveData_Ado(SS単位数管理)
                                SS単位数管理.Update()
                                Exit For
                            End If

                        Next
                    Next

                Next

            End With
        Next

    End Sub

#Region "過去利用者作成"

    Public Shared Sub Save利用者別ヒストリ(ByVal iPrefix As String, ByVal iFK_利用者 As String, ByVal iコンボList() As String)

    End Sub

    ''' <summary>
    ''' Reads the M_履歴 row named iPrefix_iFK_利用者 and splits its decoded value by commas into
    ''' iコンボList. Without a row the list stays as passed.
    ''' </summary>
    Public Shared Sub Load利用者別ヒストリ(ByVal iPrefix As String, ByVal iFK_利用者 As String, ByRef iコンボList() As String)

        Dim adoObj As cAdo = fc.AdoObj_Seq

        Dim RS As String = ""

        Dim 項目名 As String
        Dim Str() As String

        With adoObj
            項目名 = iPrefix & "_" & iFK_利用者
            ' Single quotes in the item name are doubled for the SQL text.
            .GetRs_SelectAll("M_履歴", String.Format("[項目名] = '{0}'", Replace(項目名, "'", "''")), "")
            If Not .EOF Then
                Str = Split(.GetDecodeString("値"), ",")
                ReDim iコンボList(UBound(Str))
                Array.Copy(Str, iコンボList, Str.Length)
            End If
        End With

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' The shared user list is shown only on page 1.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        If 1 = mPageNo Then
            Return en.XXリスト表示.利用者情報リスト
        End If
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Plan and actual tables at save: なし leaves plans alone, 実績のみ writes actuals only, 予定と実績の両方
    ''' also regenerates plan codes and includes plan data in billing.
    ''' </summary>
    Private Enum enスケジュール更新方法
        なし
        実績のみ
        予定と実績の両方
    End Enum

    ''' <summary>
    ''' One monthly schedule row with its user, insurance and month data. It lists, sets and saves
    ''' the option fields that the screen edits.
    ''' </summary>
    Public Class c一覧_実績_加減算_FK_利用者ごとの月別

#Region "共通"
        Public FK_利用者 As String
        Public cr As cCashRiyosya
        Public 保険証情報 As cCashHokensyo
        Public 実績スケジュール As c月間DB_データ
        Public 実績メイン As c請求_月単位情報

        ''' <summary>
        ''' Set when this row's option fields changed since load or save; InvokeSaveData writes only
        ''' rows with the flag set.
        ''' </summary>
        Public Is更新あり As Boolean

        ''' <summary>
        ''' Number of rows for the same user and type; set only on the collapsed display entries.
        ''' </summary>
        Public 利用回数 As Integer
#End Region

        ''' <summary>
        ''' Turns field prefixes into keys: first character "2" gives the base key and "3" the ",3"
        ''' key; 過少 only has "2". Example: 認知症加算 "3.加算Ⅱ" and 看護 "2.加算Ⅰ" give {"対象_73_認知症,3",
        ''' "対象_73_看護職員配置"}. No schedule or another type gives an empty array.
        ''' </summary>
        Public Function Make加減算List() As String()
            Dim n As Integer
            Dim 加減算() As String = New String() {}
            n = -1

            If 実績スケジュール Is Nothing Then
                Return 加減算
            End If

            With 実績スケジュール
                Select Case fc.ToInt(.対象_サービス種類)
                    Case 73, 75
                        If "2" = Mid(.対象_7X_小規模多機能_認知症加算, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_73_認知症"
                        End If
                        If "3" = Mid(.対象_7X_小規模多機能_認知症加算, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_73_認知症,3"
                        End If
                        If "2" = Mid(.対象_7X_小規模多機能_事業開始時支援加算, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_7X_事業開始支援"
                        End If
                        If "3" = Mid(.対象_7X_小規模多機能_事業開始時支援加算, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_7X_事業開始支援,3"
                        End If
                        If "2" = Mid(.対象_7X_小規模多機能_過少サービス減算あり, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_7X_過少サービス"
                        End If
                        If "2" = Mid(.対象_7X_小規模多機能_看護職員配置加算, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_73_看護職員配置"
                        End If
                        If "3" = Mid(.対象_7X_小規模多機能_看護職員配置加算, 1, 1) Then
                            n += 1
                            ReDim Preserve 加減算(n)
                            加減算(n) = "対象_73_看護職員配置,3"
                        End If
                End Select
            End With
            Return 加減算
        End Function

        ''' <summary>
        ''' Writes the field for a key: isSet True stores "2.加算Ⅰ" or "3.加算Ⅱ", False stores "1.なし".
        ''' Keys containing "少" or "対象_XX_減算指定" also recompute the service code. Is更新あり is set only
        ''' when the method runs to the end.
        ''' </summary>
        Public Sub Do加減算オプション設定(ByVal i加減算_フィールド名称 As String, ByVal isSet As Boolean)
            Dim 事業所 As cCashJigyosyo
            Dim サービスコード As String, サービス名称 As String, コード内容 As String
            Dim 減算指定 As String
            Dim 利用者 As cCashRiyosya
            Dim 保険証 As cCashHokensyo
            Dim i日割 As Integer
            Dim Is過少非該当 As Boolean, Is同一建物 As Boolean, Is過少 As Boolean

            If 実績スケジュール Is Nothing Then Exit Sub

            ' 初期加算 rows are left untouched and not flagged.
            If 実績スケジュール.Is地域密着型_7X_初期加算行 Then Return

            With 実績スケジュール
                サービス名称 = ""
                サービスコード = ""
                コード内容 = ""
                事業所 = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

                Select Case fc.ToInt(.対象_サービス種類)
                    Case 73, 75
                        ' 強化加算 keys map to "2.Ⅰ", "3.Ⅱ" or "4.Ⅲ" when set and "1.なし" when cleared.
                        If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = i加減算_フィールド名称 Then .対象_XX_サービス提供体制強化加算 = IIf(isSet, "2.Ⅰ", "1.なし")
                        If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2" = i加減算_フィールド名称 Then .対象_XX_サービス提供体制強化加算 = IIf(isSet, "3.Ⅱ", "1.なし")
                        If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3" = i加減算_フィールド名称 Then .対象_XX_サービス提供体制強化加算 = IIf(isSet, "4.Ⅲ", "1.なし")

                        If "対象_73_認知症" = i加減算_フィールド名称 Then
                            If isSet Then
                                .対象_7X_小規模多機能_認知症加算 = "2.加算Ⅰ"
                            Else
                                .対象_7X_小規模多機能_認知症加算 = "1.なし"
                            End If
                        End If
                        If "対象_73_認知症,3" = i加減算_フィールド名称 Then
                            If isSet Then
                                .対象_7X_小規模多機能_認知症加算 = "3.加算Ⅱ"
                            Else
                                .対象_7X_小規模多機能_認知症加算 = "1.なし"
                            End If
                        End If
                        If "対象_73_看護職員配置" = i加減算_フィールド名称 Then
                            If isSet Then
                                .対象_7X_小規模多機能_看護職員配置加算 = "2.加算Ⅰ"
                            Else
                                .対象_7X_小規模多機能_看護職員配置加算 = "1.なし"
                            End If
                        End If
                        If "対象_73_看護職員配置,3" = i加減算_フィールド名称 Then
                            If isSet Then
                                .対象_7X_小規模多機能_看護職員配置加算 = "3.加算Ⅱ"
                            Else
                                .対象_7X_小規模多機能_看護職員配置加算 = "1.なし"
                            End If
                        End If
                        If "対象_7X_事業開始支援" = i加減算_フィールド名称 Then
                            If isSet Then
                                .対象_7X_小規模多機能_事業開始時支援加算 = "2.加算Ⅰ"
                            Else
                                .対象_7X_小規模多機能_事業開始時支援加算 = "1.なし"
                            End If
                        End If
                        If "対象_7X_事業開始支援,3" = i加減算_フィールド名称 Then
                            If isSet Then
                                .対象_7X_小規模多機能_事業開始時支援加算 = "3.加算Ⅱ"
                            Else
                                .対象_7X_小規模多機能_事業開始時支援加算 = "1.なし"
                            End If
                        End If

                        減算指定 = ""
                        ' Only 過少 and 減算指定 keys change the base code; add-on keys change only
                        ' their fields.
                        If 0 < InStr(i加減算_フィールド名称, "少") OrElse 0 < InStr(i加減算_フィールド名称, "対象_XX_減算指定") Then

                            ' For 減算指定 keys only the exact key with isSet gives 定員超過. For 少 keys
                            ' the reduction is taken from the current code name: "欠" gives 職員欠員,
                            ' "超" gives 定員超過.
                            If 0 < InStr(i加減算_フィールド名称, "対象_XX_減算指定") Then
                                If "対象_XX_減算指定" = i加減算_フィールド名称 Then
                                    If isSet Then 減算指定 = "定員超過"
                                End If
                            Else
                                If 0 < InStr(.サービスコード名称, "欠") Then
                                    減算指定 = "職員欠員"
                                ElseIf 0 < InStr(.サービスコード名称, "超") Then
                                    減算指定 = "定員超過"
                                End If
                            End If
                            ' Example: "対象_XX_減算指定,欠" with isSet True gives 職員欠員.
                            If 0 < InStr(i加減算_フィールド名称, "欠") Then
                                If isSet Then 減算指定 = "職員欠員"
                            End If

                            Is過少 = False
                            ' A 少 key sets 過少 from isSet; other keys keep 過少 when the current code
                            ' name contains "少".
                            If 0 < InStr(i加減算_フィールド名称, "少") Then
                                If isSet Then Is過少 = True
                            Else
                                If 0 < InStr(.サービスコード名称, "少") Then Is過少 = True
                            End If

                            Is同一建物 = False
                            If 0 < InStr(.サービスコード名称, "同") Then Is同一建物 = True

                            ' i日割 is 1 when the code name contains "日割", otherwise
                            ' Integer.MinValue.
                            i日割 = IIf(0 < InStr(.対象_サービスコード名称, "日割"), 1, Integer.MinValue)
                            Is過少非該当 = False

                            利用者 = mCashManager.Get利用者情報(.FK_利用者)
                            保険証 = 利用者.GetHokensyoInf(.サービス開始日時, True, "")

                            If 73 = fc.ToInt(.対象_サービス種類) Then
                                Ver4対応_サービスコード.Get_73_ServiceCode(Is過少非該当, 保険証.Yokaigodo, 減算指定, i日割, .サービス開始日時, .サービス終了日時, Is過少, Is同一建物, サービス名称, サービスコード, コード内容)
                            Else
                                Ver4対応_サービスコード.Get_75_ServiceCode(Is過少非該当, 保険証.Yokaigodo, 減算指定, i日割, .サービス開始日時, .サービス終了日時, Is過少, Is同一建物, サービス名称, サービスコード, コード内容)
                            End If

                            If "" <> サービスコード Then
                                .対象_サービスコード = サービスコード
                                .対象_サービスコード名称 = サービス名称
                            End If

                            ' Without a code the user is told, and the method returns before
                            ' Is更新あり is set, so set加減算オプション reports failure.
                            If "" = .対象_サービスコード OrElse "" = .対象_サービスコード名称 Then
                                MsgBox("加減算設定ができませんでした")
                                Return
                            End If
                        End If
                End Select
            End With

            Is更新あり = True

        End Sub

        ''' <summary>
        ''' Writes the code, code name and 事業開始 add-on (個別項目03) for types 73 and 75. Only type 73
        ''' also writes 認知症 (04) and 看護 (05). 強化加算 is written for both.
        ''' </summary>
        Public Sub Save加減算オプション(ByVal adoObj As cAdo)
            Dim サービス種類 As Integer

            If 実績スケジュール Is Nothing Then Exit Sub

            With 実績スケジュール
                サービス種類 = fc.ToInt(.対象_サービス種類)
                Select Case サービス種類
                    Case 73, 75
                        adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                        adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                        adoObj.SetString("対象_個別項目03", .対象_7X_小規模多機能_事業開始時支援加算)
                        If 73 = サービス種類 Then
                            adoObj.SetString("対象_個別項目04", .対象_7X_小規模多機能_認知症加算)
                            adoObj.SetString("対象_個別項目05", .対象_7X_小規模多機能_看護職員配置加算)
                        End If
                        adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                End Select
            End With
        End Sub

        ''' <summary>
        ''' Returns the raw field for the three base keys. No schedule gives "(なし)", "---" or ""
        ''' gives "", and any other key, including the ",3" keys, gives "(不明)".
        ''' </summary>
        Public Function Get加減算オプション_値(ByVal i加減算_オプション名称 As String) As String
            If 実績スケジュール Is Nothing Then
                Return "(なし)"
            ElseIf "---" = i加減算_オプション名称 OrElse "" = i加減算_オプション名称 Then
                Return ""
            End If

            With 実績スケジュール
                Select Case fc.ToInt(.対象_サービス種類)
                    Case 73, 75
                        If i加減算_オプション名称 = "対象_73_認知症" Then Return .対象_7X_小規模多機能_認知症加算
                        If i加減算_オプション名称 = "対象_7X_事業開始支援" Then Return .対象_7X_小規模多機能_事業開始時支援加算
                        If i加減算_オプション名称 = "対象_73_看護職員配置" Then Return .対象_7X_小規模多機能_看護職員配置加算
                End Select
            End With
            Return "(不明)"
        End Function

    End Class

End Class
