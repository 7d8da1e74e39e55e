' Builds print preview pages for the service-type add-on/deduction list in one of four layouts
' chosen by mPageNo: by date for all users (0), by user for a base month (1), monthly by date (2)
' and monthly by user (3). InvokePrintData reads the selected service-type button, stops for type
' 17, sets the home-care/prevention flag and the column widths, then passes the layout's rows to a
' layout routine. Print利用者別 splits rows into 30-line pages and calls PrintHeader at the start of
' each page, so every page repeats the title and column headings. PrintHeader, Is死亡日_退院日あり and
' GetコンボボックスNo all read the shared Selectedサービス種類, Option居宅予防 and m画面_Is居宅 state, so
' InvokePrintData sets these before any layout is built. Finished pages are collected in
' m印刷処理.PrintDataListOfList, and the preview then shows all of them.
Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Service type code taken from the first selected service-type button in InvokePrintData.
    ''' Because it is a field, it keeps its previous value when no button is selected. The header,
    ''' the column-list mapping and the date-column check all read it.
    ''' </summary>
    Private Selectedサービス種類 As Integer
    ''' <summary>
    ''' Header column widths set in InvokePrintData (240, 140, 200, 450) and read by PrintHeader for
    ''' the user name, date, start-end and service name columns.
    ''' </summary>
    Private wid利用者名 As Integer
    Private wid月日 As Integer
    Private wid開始終了 As Integer
    Private widサービス名称 As Integer
    ''' <summary>
    ''' Resized in InvokePrintData to one slot per add-on/deduction of the selected service type,
    ''' the same count PrintHeader loops over for its add-on columns.
    ''' </summary>
    Private a加算毎件数 As Integer()
    Private Left合計Start As Integer
    Private m月別表示日付毎_合計利用者数 As Integer
    Private m月別表示日付毎_合計利用回数 As Integer
    Private m月別表示日付毎_合計件数 As Integer
    Private m月別表示日付毎_合計金額 As Integer
    Private m月別表示利用者毎_合計利用者数 As Integer
    Private m月別表示利用者毎_合計件数 As Integer
    Private m月別表示利用者毎_合計金額 As Integer
    ''' <summary>
    ''' Selects the print layout. Values 0 and 1 go through Print利用者別 and 2 and 3 through the
    ''' monthly routines. PrintHeader also branches on it for subtitles and columns.
    ''' </summary>
    Private mPageNo As Integer
    Private mLbl月別表示用_回数合計 As Label
    Private mスケジュールの更新方法 As enスケジュール更新方法
    Private mデータ_実績事象 As cデータ_実績事象
    Private mBase実績事象_11 As Panel
    Private mBase実績事象_11_lbl特定事業所加算 As Label
    Private mBase実績事象_11_lbl特定事業所加算要件 As Label
    Private mBase実績事象_11_lbl中山間事業所加算 As Label
    Private mBase実績事象_11_lbl中山間事業所加算要件 As Label
    Private mBase実績事象_12 As Panel
    Private mBase実績事象_12_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_12_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_12_lbl中山間事業所加算 As Label
    Private mBase実績事象_12_lbl中山間事業所加算要件 As Label
    Private mBase実績事象_13 As Panel
    Private mBase実績事象_13_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_13_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_13_lbl中山間事業所加算 As Label
    Private mBase実績事象_13_lbl中山間事業所加算要件 As Label
    Private mBase実績事象_14 As Panel
    Private mBase実績事象_14_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_14_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_15 As Panel
    Private mBase実績事象_15_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_15_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_15_lbl減算指定 As Label
    Private mBase実績事象_16 As Panel
    Private mBase実績事象_16_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_16_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_16_lbl減算指定 As Label
    Private mBase実績事象_72 As Panel
    Private mBase実績事象_72_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_72_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_72_lbl減算指定 As Label
    Private mBase実績事象_73 As Panel
    Private mBase実績事象_73_lblサービス提供体制強化加算 As Label
    Private mBase実績事象_73_lblサービス提供体制強化加算要件 As Label
    Private mBase実績事象_73_lbl減算指定 As Label
    Private mBase実績事象_17 As Panel
    Private mBase実績事象_17_lbl中山間事業所加算 As Label
    Private mBase実績事象_17_lbl中山間事業所加算要件 As Label
    Private mサービス種類別選択中オプションList As String()
    ''' <summary>
    ''' Parallel to m居宅_サービスList: the index of the selected button is used to read the service type
    ''' code from that list.
    ''' </summary>
    Private mサービス種類ボタンList As MyButton()
    Private mCmb加減算List As ComboBox()
    Private m合計件数List As Label()
    Private m一括設定ボタンList As Button()
    Private m月別表示_利用者毎_全利用者分List As c一覧_実績_加減算_月別表示_利用者毎用()
    Private m月別表示_利用者毎_表示用List As c一覧_実績_加減算_月別表示_利用者毎用()
    Private mIsIgnoreEvent As Boolean
    Private mIsIgnoreRenew As Boolean
    ''' <summary>
    ''' Its Japanese-era year-month is printed in the header for layouts 1 to 3.
    ''' </summary>
    Private mクリック直前_Cmb対象年月日 As Date
    Private mクリック直前_Date日付 As Date
    Private mクリック直前_FK_利用者 As String
    Private mページボタン As cV4_ページボタン
    Private mIs画面遷移または対象年月変更 As Boolean
    Private mIs居宅と予防ボタンクリック As Boolean
    Private mIs強制クリックモード As Boolean


    '---印刷--------------------
#Region "c印刷関連"

    'ページ数
    Public Overrides Function InvokePrintData() As Boolean
        ' Starts from an empty page list, so pages from an earlier print run are not shown again.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim printPreview As New c印刷プレビュー(印刷_方向.よこ, "サービス種類別加算設定一覧表")

        '印刷可能幅
        Dim PrintWidth As Integer = m印刷処理.PrintableSize.Width


        ' Only the first selected button counts, because Exit For stops the scan there.
        For builder As Integer = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(builder)._MyIs選択状態 = True Then
                Me.Selectedサービス種類 = Me.m居宅_サービスList(builder)
                Exit For
            End If

        Next

        ' Type 17 has no printable add-on column and GetコンボボックスNo has no case for it, so printing
        ' stops here and False is returned.
        If Me.Selectedサービス種類 = 17 Then
            MsgBox("福祉用具貸与は印刷できる加算・減算サービスがありません。")
            Return False
        End If

        '印刷用に選択された加算を取得する
        Dim 選択済み As String() = New String(Me.m選択済み_加減算List.Length - 1) {}
        For builder As Integer = 0 To Me.mCmb加減算List.Length - 1
            If Me.mCmb加減算List(builder).SelectedIndex >= 1 Then
                選択済み(builder) = CType(Me.mCmb加減算List(builder).SelectedItem, cComboData).内部キー
            Else
                選択済み(builder) = "---"
            End If

        Next

        ' Any value other than 1 or 2 leaves m画面_Is居宅 unchanged. Is死亡日_退院日あり depends on this flag.
        If Me.Option居宅予防 = 1 Then
            Me.m画面_Is居宅 = True
        ElseIf Me.Option居宅予防 = 2 Then
            Me.m画面_Is居宅 = False
        End If

        '-----
        'コモン
        '-----
        Me.m全体ページ数 = 0
        ' Widths are in print units. With the 80-wide first column, the fixed headings take
        ' 80+240+200+450 = 970 in layout 0 and 80+140+200+450 = 870 in layout 1, before the add-on
        ' columns start.
        Me.wid利用者名 = 240
        Me.wid月日 = 140
        Me.wid開始終了 = 200
        Me.widサービス名称 = 450

        ' Maps the service type and home/prevention option to the index of its add-on list. The
        ' count array is sized to match that list.
        Dim CmbNo As Integer = GetコンボボックスNo(Me.Selectedサービス種類)
        ReDim Me.a加算毎件数(mサービス種類別加減算List(CmbNo).Length - 1)

        '-----
        '各ページ用に印刷データリストを作成
        '-----
        Select Case Me.mPageNo
            ' Layouts 0 and 1 share one routine, fed with the screen's target date and its
            ' per-date/per-user rows. The monthly layouts get the base month as an era year-month
            ' string and the selected user key.
            Case 0, 1
                Print利用者別(Me.mPageNo, PrintWidth, Me.クライアントForm.date対象年月日._My日付, Me.m利用者日付別_画面表示用List)
            Case 2
                Print月別表示日付毎(Me.mPageNo, PrintWidth, _
                                    d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日, False), mFirstCare_共通情報.Selected利用者Key, Me.m月別表示_日付毎用List)
            Case 3
                Print月別表示利用者毎(Me.mPageNo, PrintWidth, _
                                      d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日, False), mFirstCare_共通情報.Selected利用者Key, Me.m月別表示_利用者毎_表示用List)
        End Select

        ' Shows pages 0 through Count-1, which covers every page the layout routine added.
        printPreview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Function


    ''' <summary>
    ''' 利用者別設定用帳票
    ''' </summary>
    Private Sub Print利用者別(ByVal PageNo As Integer, ByVal PrintWidth As Integer, _
                              ByVal d対象年月日 As Date, ByVal m利用者List As c一覧_実績_加減算_日付別())

        ' p is the row position on the current page, from 1 to 30. intPageNo is the number of the
        ' page being built.
        Dim p As Integer
        Dim PrintDataList As List(Of c印刷_Cell)
        Dim Top As Integer

        Dim intPageNo As Integer = 0
        PrintDataList = New List(Of c印刷_Cell)
        Me.m対象日数合計件数 = 0

        ' Total pages is a ceiling division: 61 rows give Fix((61+29)/30) = 3. PrintHeader prints
        ' this value as the page total.
        Const Page_Gyo_Num As Integer = 30
        Me.m全体ページ数 = CInt(Fix((m利用者List.Length + Page_Gyo_Num - 1) / Page_Gyo_Num))


        ' A new page (fresh list, Top reset to 0, header) starts whenever p is 1. The 30th row
        ' closes the page by adding the list and setting p to 0, which the increment below turns
        ' back to 1.
        p = 1
        For builder As Integer = 0 To m利用者List.Length - 1
            If p = 1 Then

                intPageNo = intPageNo + 1
                Top = 0
                PrintDataList = New List(Of c印刷_Cell)
                PrintHeader(PageNo, Top, PrintDataList, PrintWidth, _
                                                    d対象年月日, "", "", Nothing, intPageNo)
                ' Rows are numbered across pages, so the 31st row is numbered 31 on page 2.
                PrintBody利用者別(builder + 1, Top, PrintDataList, PrintWidth, m利用者List(builder))

            ElseIf p = Page_Gyo_Num Then
                PrintBody利用者別(builder + 1, Top, PrintDataList, PrintWidth, m利用者List(builder))
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
                p = 0
            Else
                PrintBody利用者別(builder + 1, Top, PrintDataList, PrintWidth, m利用者List(builder))
            End If

            p = p + 1

        Next

        ' With no rows no page is started, so nothing is added and no footer is made.
        If intPageNo > 0 Then
            PrintFooter利用者別(Top, PrintDataList, PrintWidth, m利用者List.Length)
            ' If the row count is an exact multiple of 30, p is back to 1 and the last list was
            ' already added, so the footer lands on that added page and the page is not added
            ' twice. Otherwise the partly filled page is added here.
            If p <> 1 Then
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Appends one page's header cells to PrintDataList and returns in RefTop the y-position where
    ''' body rows start. Cells are chained with CellCopy in a direction (below, right or same
    ''' place), so each cell is placed relative to the cell it is copied from.
    ''' </summary>
    Private Sub PrintHeader(ByVal PageNo As Integer, ByRef RefTop As Integer, _
                            ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, _
                            ByVal d対象年月日 As Date, ByVal Selected利用者名 As String, _
                            ByVal Selected基準年月 As String, ByVal d退院日または認定日 As Date, _
                            ByVal ページ番号 As Integer)

        Dim FillColor As Color = mBrivariaModule.mPrintBackColor_Gray
        Dim Sentence(0) As String
        Dim Top As Integer

        '利用者情報'印刷項目選択クラスにて条件が発生した時に利用

        Dim FC利用者退所年月日 As String = ""
        Dim FC利用者都道府県番号 As String = ""
        Dim FC事業所である場合は都道府県番号 As String = ""

        '印刷日付
        Dim cell印刷日付 As New c印刷_Cell
        ' Right-aligned at left = PrintWidth with zero width, so the print date sits against the
        ' right edge of the page.
        PrintDataList.Add(cell印刷日付)
        With cell印刷日付
            .NoFrame = True
            .Text1 = "印刷：" & d日付関係.和暦YMD(Now, False)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = 印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = 印刷セル_テキスト印刷位置.センター
            .left = PrintWidth
            .top = 0
            Top = .top
            .width = 0
            .height = 40
        End With

        'ページ番号
        Dim cellページ番号 As c印刷_Cell
        ' Placed below the print date and moved 10 further down, showing current/total pages, e.g.
        ' 2/3 ページ.
        cellページ番号 = cell印刷日付.CellCopy(cell印刷日付, PrintDataList, 印刷セル_コピー方向.下, 1)
        With cellページ番号
            .top = .top + 10
            .Text1 = ページ番号 & "/" & Me.m全体ページ数 & " ページ"
        End With

        ' Unframed, empty anchor at the top-left. The date or user line and the title cells are
        ' copied from it.
        Dim cell1 As New c印刷_Cell
        PrintDataList.Add(cell1)
        With cell1
            .Text1 = ""
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            .TextAlignV = 印刷セル_テキスト印刷位置.センター


            .left = 0
            .top = Top
            .width = 0
            .height = 40
        End With
        Dim cell11 As c印刷_Cell
        cell11 = cell1.CellCopy(cell1, PrintDataList, 印刷セル_コピー方向.下, 1)
        With cell11
            ' Layout 0 shows the target date with its weekday and layout 1 shows the selected
            ' user's name. No text is set here for layouts 2 and 3.
            If Me.mPageNo = 0 Then
                .Text1 = d日付関係.和暦YMD(d対象年月日, False) & "：" & d日付関係.曜日_String(d対象年月日)
            ElseIf Me.mPageNo = 1 Then
                .Text1 = "利用者名：" & mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
            End If
        End With
        ' For layouts 1 to 3, the year-month of the date saved before the last click is printed
        ' 500 units to the right.
        If 1 <= Me.mPageNo Then
            Dim ss As c印刷_Cell = cell11.CellCopy(cell11, PrintDataList, 印刷セル_コピー方向.右, 1)
            With ss
                .left += 500
                .Text1 = d日付関係.和暦YM(mクリック直前_Cmb対象年月日, False)
            End With
        End If

        Dim cellタイトル As c印刷_Cell
        cellタイトル = cell1.CellCopy(cell1, PrintDataList, 印刷セル_コピー方向.右, 1)
        With cellタイトル
            .Fontsize = 9
            .FontBold = False
            .FontColor = Color.Black
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            ' Starts at x = 1110 and runs to the right margin.
            .left = 1110
            .width = PrintWidth - .left
            .height = 40


        End With

        Dim cellタイトル2 As c印刷_Cell
        cellタイトル2 = cellタイトル.CellCopy(cellタイトル, PrintDataList, 印刷セル_コピー方向.下, 1)

        With cellタイトル2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            ' Service type name without its number plus the list name, prefixed with 介護予防 when
            ' Option居宅予防 is 2.
            .Text1 = c請求_基本.Getサービス種類名称(Selectedサービス種類, en.Getサービス種類名称_オプション.番号なし) & " 利用者加減算一覧表"
            If Me.Option居宅予防 = 2 Then
                .Text1 = "介護予防" & .Text1
            End If

            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .TextAlignV = 印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .width = PrintWidth
            .height = 50
        End With

        Dim cell2 As c印刷_Cell
        ' Copied to the title's position, then moved 800 right in a smaller font, so the layout's
        ' subtitle sits beside the centred title.
        cell2 = cellタイトル2.CellCopy(cellタイトル2, PrintDataList, 印刷セル_コピー方向.同位置, 1)
        With cell2

            .Fontsize = 10
            .FontBold = False
            .left = .left + 800

            If Me.mPageNo = 0 Then
                .Text1 = "（日付別設定：全利用者）"

            ElseIf Me.mPageNo = 1 Then
                .Text1 = "（利用者別設定：基準年月）"

            ElseIf Me.mPageNo = 2 Then

                .Text1 = "（月別表示：日付毎）"

            ElseIf Me.mPageNo = 3 Then
                .Text1 = "（月別表示：利用者毎）"

            End If

        End With

        Dim cell3 As c印刷_Cell
        ' A gray band 20 high under the title separates it from the column headings.
        cell3 = cellタイトル2.CellCopy(cellタイトル2, PrintDataList, 印刷セル_コピー方向.下, 1)
        With cell3

            .BackColor = FillColor '背景色変更
            .NoFrame = True
            .left = 0
            .height = 20
            .width = PrintWidth

        End With

        Dim cell4 As c印刷_Cell
        ' First heading column, 80 by 80, placed 30 below the band, framed on white. The other
        ' headings are copied rightward from it.
        cell4 = cell3.CellCopy(cell3, PrintDataList, 印刷セル_コピー方向.下, 1)
        With cell4
            .NoFrame = False
            .top = .top + 30
            .left = .left
            .Fontsize = 10
            .FontBold = False
            .BackColor = System.Drawing.Color.White
            .height = 80
            .width = 80
        End With

        Dim cell5 As c印刷_Cell
        cell5 = cell4.CellCopy(cell4, PrintDataList, 印刷セル_コピー方向.右, 1)
        With cell5

            ' The first named column is the user name for layouts 0 and 3 and the date for layouts
            ' 1 and 2.
            If Me.mPageNo = 0 Or Me.mPageNo = 3 Then
                .Text1 = "利用者氏名"
                .width = wid利用者名
            ElseIf Me.mPageNo = 1 Or Me.mPageNo = 2 Then
                .Text1 = "月日"
                .width = wid月日
            End If

        End With

        If Me.mPageNo = 0 Or Me.mPageNo = 1 Then
            Dim cell5_6 As c印刷_Cell
            cell5_6 = cell5.CellCopy(cell5, PrintDataList, 印刷セル_コピー方向.右, 1)
            With cell5_6
                .Text1 = "開始-終了"
                .width = wid開始終了
            End With

            Dim cell5_7 As c印刷_Cell
            cell5_7 = cell5_6.CellCopy(cell5_6, PrintDataList, 印刷セル_コピー方向.右, 1)
            With cell5_7
                .Text1 = "介護保険サービス名称"
                .width = widサービス名称
            End With
            cell5 = cell5_7
        ElseIf Me.mPageNo = 2 Or Me.mPageNo = 3 Then
            Dim cell5_6 As c印刷_Cell
            cell5_6 = cell5.CellCopy(cell5, PrintDataList, 印刷セル_コピー方向.右, 1)
            With cell5_6
                If Me.mPageNo = 2 Then
                    .Text1 = "利用者数"

                ElseIf Me.mPageNo = 3 Then
                    .Text1 = "利用回数"

                End If
                .width = 200
            End With

            Dim cell5_7 As c印刷_Cell
            cell5_7 = cell5_6.CellCopy(cell5_6, PrintDataList, 印刷セル_コピー方向.右, 1)
            With cell5_7
                .Text1 = "件数※"
            End With
            cell5 = cell5_7
        End If
        ' Remembers the last fixed heading. The spacer under the headings is later copied downward
        ' from this cell rather than from the last add-on column.
        Dim Top_開始時用 As c印刷_Cell = cell5

        Dim CmbNo As Integer = GetコンボボックスNo(Me.Selectedサービス種類)

        ' One heading column per add-on/deduction of the selected service type, in list order.
        For builder As Integer = 0 To mサービス種類別加減算List(CmbNo).Length - 1

            cell5 = cell5.CellCopy(cell5, PrintDataList, 印刷セル_コピー方向.右, 1)
            With cell5
                'サービス名称を複数行に分割する
                Sentence = Get印刷用加算名称(mサービス種類別加減算List(CmbNo)(builder).表示テキスト情報(0).表示テキスト)
                ' ReDim Preserve gives the array exactly three slots, so Sentence(1) and
                ' Sentence(2) can be read even for a one-line name; any added slots are Nothing.
                ' Slot 0 is not printed.
                ReDim Preserve Sentence(2)
                .Text1 = Sentence(1)
                .Text2 = Sentence(2)


                ' Only the first add-on column gets an explicit width: the printable width left
                ' after the fixed columns, divided by the add-on count, plus one when layout 0
                ' needs a date column. For example, 1800 units left with 8 add-ons and that extra
                ' column give 1800/9 = 200.
                If builder = 0 Then
                    Dim 幅つめ用 As Integer = 0

                    If Me.mPageNo = 0 Then
                        If Is死亡日_退院日あり(Selectedサービス種類) = True Then
                            幅つめ用 = 1
                        End If

                    End If

                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / (mサービス種類別加減算List(CmbNo).Length + 幅つめ用))

                End If

                ' Layout 0 uses a smaller font because it can carry the extra date column.
                If Me.mPageNo = 0 Then
                    .Fontsize = 7
                Else
                    .Fontsize = 8
                End If
            End With

        Next

        ' Layout 0 adds a final column holding the death date for type 13, or the
        ' discharge/certification date for other types that Is死亡日_退院日あり accepts.
        If Me.mPageNo = 0 Then
            If Is死亡日_退院日あり(Selectedサービス種類) = True Then

                cell5 = cell5.CellCopy(cell5, PrintDataList, 印刷セル_コピー方向.右, 1)
                With cell5

                    If Selectedサービス種類 = 13 Then
                        .Text1 = "死亡日"

                    Else
                        .Text1 = "退院日・"
                        .Text2 = "認定日"
                    End If
                End With
            End If
        End If

        ' Copied downward from the last fixed heading, then stretched to full width and 5 high as
        ' a spacer. RefTop is set to its bottom, so the first body row is placed under the
        ' headings.
        cell11 = cell5.CellCopy(Top_開始時用, PrintDataList, 印刷セル_コピー方向.下, 1)
        With cell11
            .left = 0
            .width = PrintWidth
            .height = 5

        End With
        RefTop = cell11.top + cell11.height


    End Sub

    ''' <summary>
    ''' Decides from the Selectedサービス種類 field and m画面_Is居宅, not from iNo. Home-care types 13, 14 and
    ''' 16 and prevention type 14 get the date column, which changes PrintHeader's column count and
    ''' widths.
    ''' </summary>
    Public Function Is死亡日_退院日あり(ByVal iNo As Integer) As Boolean

        Select Case Me.m画面_Is居宅
            Case True

                If 13 = Selectedサービス種類 Or _
                    14 = Selectedサービス種類 Or _
                    16 = Selectedサービス種類 Then
                    Return True
                Else
                    Return False
                End If

            Case False

                If 14 = Selectedサービス種類 Then

                    Return True
                Else
                    Return False
                End If
            Case Else

                Return False
        End Select

    End Function

    ''' <summary>
    ''' Picks the split length passed to MakeSentence, with vbCrLf as the separator. The checks run
    ''' in order and the first match wins. The default is 4. A name of exactly 5 characters gets 5
    ''' before any keyword test, so a 5-character name containing 中山間 gets 5, not 3. Names
    ''' containing 薬学的管理指導 or 情報提供なし use their full length.
    ''' </summary>
    Private Function Get印刷用加算名称(ByVal Str加算名称 As String) As String()
        Dim selected As Integer = 4
        If Str加算名称.Length = 5 Then
            selected = 5
        ElseIf InStr(Str加算名称, "３級ヘルパー") > 0 Then
            selected = 6
        ElseIf InStr(Str加算名称, "薬学的管理指導") > 0 OrElse InStr(Str加算名称, "情報提供なし") > 0 Then
            selected = Str加算名称.Length
        ElseIf InStr(Str加算名称, "欠員") > 0 OrElse InStr(Str加算名称, "中山間") > 0 Then
            selected = 3
        ElseIf InStr(Str加算名称, "若年性") > 0 OrElse _
         InStr(Str加算名称, "リハ・") > 0 OrElse _
         InStr(Str加算名称, "療法士体制") > 0 OrElse _
         InStr(Str加算名称, "特定事業所") > 0 OrElse _
         InStr(Str加算名称, "緊急時訪問") > 0 Then
            selected = 5
        End If

        Return m印刷処理.MakeSentence(Str加算名称, selected, vbCrLf, False)

    End Function

    ''' <summary>
    ''' Maps a service type code and Option居宅予防 to an index into mサービス種類別加減算List. Home-care types 11
    ''' to 16 map to 0 to 5 and their prevention forms to 12 to 17. Type 31 maps to 7/19, 72 to 8/20
    ''' and 73 to 10/22, while 71 maps to 9 under either option. Type 17, an unlisted type, or an
    ''' option other than 1 or 2 reaches the end of the function and returns Integer's default of 0.
    ''' </summary>
    Private Function GetコンボボックスNo(ByVal syurui As Integer) As Integer

        Select Case syurui
            Case 11
                If Me.Option居宅予防 = 1 Then
                    Return 0
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 12
                End If

            Case 12
                If Me.Option居宅予防 = 1 Then
                    Return 1
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 13
                End If

            Case 13
                If Me.Option居宅予防 = 1 Then
                    Return 2
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 14
                End If

            Case 14
                If Me.Option居宅予防 = 1 Then
                    Return 3
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 15
                End If

            Case 15
                If Me.Option居宅予防 = 1 Then
                    Return 4
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 16
                End If

            Case 16
                If Me.Option居宅予防 = 1 Then
                    Return 5
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 17
                End If

            Case 17

            Case 31
                If Me.Option居宅予防 = 1 Then
                    Return 7
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 19
                End If


            Case 71
                Return 9


            Case 72
                If Me.Option居宅予防 = 1 Then
                    Return 8
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 20
                End If

            Case 73
                If Me.Option居宅予防 = 1 Then
                    Return 10
                ElseIf Me.Option居宅予防 = 2 Then
                    Return 22
                End If
        End Select

    End Function


#End Region


End Class
