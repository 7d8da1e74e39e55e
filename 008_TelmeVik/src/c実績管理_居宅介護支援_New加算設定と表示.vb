''' <summary>
''' Runs the monthly add-on and subtraction screen for 居宅介護支援. For the month picked in cmb基準年月 it
''' loads each user's monthly record and marks rows that need a check. The user sets the fee level
''' and each add-on through per-row combo buttons, and the screen saves the changed rows together
''' with the office-level radio settings. The constructor builds the form and wires the handlers.
''' initControls lays out eleven per-column combo definitions indexed by enカラム情報, and a month change
''' runs show居宅サービス事業所_対象年月_加減算情報, then createRiyosyaList, then Show表示件数. calc必要な数値 turns the full
''' user list and care manager staffing into case counts and automatic fee-level counts, and
''' calc居宅介護支援費を居宅利用者に適用 rewrites each row's fee level, but only while m並べ替え後に支援費を再計算する is set.
''' cSort表示順 reads the shared mSort表示順, so any code that sorts must set that value first.
''' </summary>
Public Class c実績管理_居宅介護支援_New加算設定と表示
    Inherits TelmeVik.c一覧表示_基本クラス

    ''' <summary>
    ''' Total page count. InvokePrintData sets it before any heading is drawn, so PrintHeader can
    ''' print "page/total" on every page.
    ''' </summary>
    Private m全体ページ数 As Integer

    ''' <summary>
    ''' PrintHeader sizes this to the number of print heading columns (eleven). PrintFooter利用者別
    ''' reads only its length to size its own counters, so a heading must be printed before the
    ''' footer.
    ''' </summary>
    Private a加算毎件数() As Integer
    ''' <summary>
    ''' Shared width of the name column in the print heading, body and footer, so the three parts
    ''' line up.
    ''' </summary>
    Private wid利用者名_年月日 As Integer = 240
    Private クライアントForm As f実績管理_居宅介護支援_加減算設定
    ''' <summary>
    ''' Any non-empty value ("非表示") makes Is条件_一致 drop rows that are unused or cannot be set. An
    ''' empty value shows every row.
    ''' </summary>
    Private Option対象外を非表示 As String
    ''' <summary>
    ''' Inner key of the selected 申請区分 filter item. Empty means all; otherwise Is条件_一致 looks for
    ''' "申請中" or "認定" in it.
    ''' </summary>
    Private Option被保険者証の申請区分 As String

    '---------------------------------------------------
    '全体の合計件数
    Private m合計件数List() As Label
    ''' <summary>
    ''' Column heading buttons for setting columns 1 to 10, in column order. initControls places
    ''' each per-row combo button at the Left and Width of the matching button.
    ''' </summary>
    Private m見出し_加減算ボタンList() As MyButton
    '----------------------------------------------------------
    '計算結果
    Private mCareManagerList As New List(Of c統計情報.cCareManager) ' 居宅事業所に登録されているケアマネをまとめておく

    '支援費の自動判定に使用する計算結果情報----------------------------------------
    Private mIs居宅支援費_申請中を含む As Boolean
    ''' <summary>
    ''' Every figure in this group is rebuilt by calc必要な数値 on each Show表示件数 and feeds the summary
    ''' labels, the print footer and the shared fields of dlg_居宅介護支援_支援費自動計算. 給付管理延べ件数 adds 1 per
    ''' eligible care user and 0.5 per eligible 予防 user, so it can end in .5.
    ''' </summary>
    Private m居宅支援費_計算情報_給付管理延べ件数 As Double
    Private m居宅支援費_計算情報_給付管理平均_件数 As Double
    Private m居宅支援費_計算情報_居宅のみ給付管理_件数 As Integer
    Private m居宅支援費_計算情報_支援費Ⅰ_件数 As Integer
    Private m居宅支援費_計算情報_支援費Ⅱ_件数 As Integer
    Private m居宅支援費_計算情報_支援費Ⅲ_件数 As Integer
    ''' <summary>
    ''' Monthly total of care manager working hours. show居宅サービス事業所_対象年月_加減算情報 resets it to 0, which
    ''' makes createRiyosyaList fall back to summing the staff 常勤換算時間; calc必要な数値 later overwrites it
    ''' with the statistics total.
    ''' </summary>
    Private m居宅支援費_計算情報_勤務延べ時間数 As Double
    ''' <summary>
    ''' Full-time-equivalent number of care managers, filled by c統計情報.Sum合計_申請区分ごと. It is multiplied
    ''' by 40 and 60 to get the case ranks where fee levels Ⅱ and Ⅲ start.
    ''' </summary>
    Private m居宅支援費_計算情報_常勤換算算定員数 As Double
    ''' <summary>
    ''' Weekly full-time hours, read from PropIni in the constructor.
    ''' </summary>
    Private m居宅支援費_計算情報_週当たりの常勤勤務時間数 As Double
    ''' <summary>
    ''' Fee-level counts that the automatic rule would give. They are shown in brackets next to the
    ''' current counts, and any mismatch makes the matching 要確認 label visible.
    ''' </summary>
    Private m居宅支援費_自動計算_支援費Ⅰ_件数 As Integer
    Private m居宅支援費_自動計算_支援費Ⅱ_件数 As Integer
    Private m居宅支援費_自動計算_支援費Ⅲ_件数 As Integer

    Private m選択中利用者_行番号 As Integer = -1
    ''' <summary>
    ''' First day of the month on screen. It is the month key for saving and the month printed in
    ''' the heading, and it changes only when cmb基準年月 moves to a different year-month.
    ''' </summary>
    Private mクリック直前_Cmb対象年月日 As Date
    ''' <summary>
    ''' Gate for calc居宅介護支援費を居宅利用者に適用. createRiyosyaList and a confirmed calculation dialog set it;
    ''' a successful save clears it, so a later sort does not rewrite fee levels that were just
    ''' saved.
    ''' </summary>
    Private m並べ替え後に支援費を再計算する As Boolean
    '----------------------------------------------------------
    Private mData As cデータ_付帯サービス_ダミー
    ''' <summary>
    ''' Shared because the nested comparer cSort表示順 reads it. The values are 0 for contract date, 1
    ''' for name and 2 for care level, and they match the order of the items in ComboBox1.
    ''' </summary>
    Private Shared mSort表示順 As Integer
    ''' <summary>
    ''' All users loaded for the month, kept in the current sort order. Calculations and saving work
    ''' on this array, while the base class filters it into 表示データリスト for display.
    ''' </summary>
    Private m利用者_全利用者List() As TelmeVik.c一覧表示_データクラス
    Private m利用者_画面表示用List() As TelmeVik.c一覧表示_データクラス
    ''' <summary>
    ''' One combo definition per enカラム情報 column, eleven entries at indices 0 to 10. initControls
    ''' fills them and hands them to the list control.
    ''' </summary>
    Private mExtraCntlList(CInt(enカラム情報.__最終カラム__) - 1) As My一覧SelectListコントロール付き.cExtraコントロール_定義
    '-------------------------------------
    ''' <summary>
    ''' 一覧に表示されている各項目の件数
    ''' </summary>
    ''' <remarks></remarks>
    Private m加減算件数List() As Integer
    ''' <summary>
    ''' １行毎の選択ボタンの表示色。[sender.絶対位置]()なので注意！！
    ''' </summary>
    ''' <remarks></remarks>
    Private m選択ボタン_非選択時_表示色情報() As xData.g3D_Data
    ''' <summary>
    ''' initControls sizes both colour arrays to the column count.
    ''' </summary>
    Private m選択ボタン_選択時_表示色情報() As xData.g3D_Data
    Dim Option未利用も表示 As Boolean
    '-------------------------
    Private mIsIgnoreEvent As Boolean
    ''' <summary>
    ''' While set, refresh一覧 skips reloading the on-screen list.
    ''' </summary>
    Private mIsIgnoreRenew As Boolean
    ''' <summary>
    ''' initControls sets it from the shared selected user.
    ''' </summary>
    Dim mクリック直前_FK_利用者 As String
    '----------------------------------------------------------
    Public Overrides Function InvokePrintData() As Boolean
        Dim XX As Boolean
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            Dim i As Integer
            Dim p As c印刷プレビュー = New c印刷プレビュー(en.印刷_方向.よこ, "居宅介護支援 加算設定一覧表")
            Dim RowCount As Integer
            Dim PrintDataList As List(Of c印刷_Cell)

            ' ヘッダー計算用----------------------------
            Dim pageHeaderTop As Integer
            Dim renkeiNo As Integer

            Const pageMax As Integer = 28    '1ページの最大行数
            Dim PrintWidth As Integer = m印刷処理.PrintableSize.Width
            Dim renketuNo As Integer = 0

            PrintDataList = New List(Of c印刷_Cell)()
            ' Ceiling division over 28 rows per page: 57 rows give Fix(84/28) = 3 pages, 56 rows
            ' give 2, and no rows give 0.
            m全体ページ数 = CInt(Fix((表示データリスト.Count + pageMax - 1) / pageMax))

            ' RowCount is the row position on the current page, starting at 1. renkeiNo numbers
            ' rows across the whole print, and renketuNo is the page number passed to the heading.
            RowCount = 1
            renkeiNo = 1
            For i = 0 To 表示データリスト.Count - 1
                ' The first row of a page starts a fresh cell list and draws the heading.
                ' pageHeaderTop starts at 0 and each helper moves it down through its ByRef
                ' argument.
                If RowCount = 1 Then
                    '新しいページ
                    renketuNo += 1
                    pageHeaderTop = 0

                    PrintDataList = New List(Of c印刷_Cell)()
                    PrintHeader(Run.PageNo, pageHeaderTop, PrintDataList, PrintWidth, mクリック直前_Cmb対象年月日, "", "", Nothing, renketuNo)
                    PrintBody利用者別(renkeiNo, pageHeaderTop, PrintDataList, PrintWidth, 表示データリスト(i))

                ElseIf RowCount = pageMax Then
                    '最終行
                    PrintBody利用者別(renkeiNo, pageHeaderTop, PrintDataList, PrintWidth, 表示データリスト(i))
                    m印刷処理.PrintDataListOfList.Add(PrintDataList)
                    RowCount = 0

                Else
                    PrintBody利用者別(renkeiNo, pageHeaderTop, PrintDataList, PrintWidth, 表示データリスト(i))
                End If
                RowCount += 1
                renkeiNo += 1
            Next
            ' Runs only when at least one page was started. The footer goes onto the current list.
            ' If the last page was exactly full, that list is already stored, so the footer is
            ' drawn on it and the list is not added a second time.
            If renketuNo > 0 Then
                PrintFooter利用者別(pageHeaderTop, PrintDataList, PrintWidth, 表示データリスト.Count)
                If RowCount <> 1 Then m印刷処理.PrintDataListOfList.Add(PrintDataList)
            End If
            ' Shows the pages from index 0 to the last stored list.
            p.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        Return XX
    End Function
    ''' <summary>
    ''' Draws a page heading: print date and page count at top right; month and staff filter at
    ''' left; the title; a gray band; then the column headings. RefTop comes back as the y position
    ''' of the first body row.
    ''' </summary>
    Private Sub PrintHeader(ByVal PageNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, _
         ByVal d対象年月日 As Date, ByVal Selected利用者名 As String, ByVal Selected基準年月 As String, ByVal d退院日または認定日 As Date, ByVal ページ番号 As Integer)
        Dim 件数文字 As String = ""
        Dim Selected利用者名2 As String = ""
        Dim Selected基準年月2 As String = ""
        Dim com_basic As c印刷_Cell
        Dim flds(0) As String
        Dim SW As Integer
        Dim Cashed As c印刷_Cell
        Dim i As Integer

        '頁印字
        com_basic = New c印刷_Cell()
        PrintDataList.Add(com_basic)
        With com_basic
            .NoFrame = True
            .Text1 = "印刷：" & fc.d日付関係.和暦YMD(Now, False)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            ' A width of 0 at left = PrintWidth with right alignment pins the text to the right
            ' edge of the page.
            .left = PrintWidth : .top = 0
            SW = .top
            .width = 0 : .height = 40
        End With
        ' A copy 10 below the date cell carries "page/total", built from ページ番号 and m全体ページ数.
        Cashed = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cashed
            .top += 10
            .Text1 = ページ番号 & "/" & m全体ページ数 & " ページ"
        End With

        com_basic = New c印刷_Cell()
        PrintDataList.Add(com_basic)
        With com_basic
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0 : .top = SW
            .width = 0 : .height = 40
        End With
        Cashed = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cashed
            ' The month comes from d対象年月日 (the last selected month) and is printed in Japanese era
            ' form.
            .Text1 = fc.d日付関係.和暦YM(d対象年月日, False)
            .width = 400
        End With
        Cashed = Cashed.CellCopy(Cashed, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cashed
            .Text1 = "担当者指定："
            ' An empty Option担当者 means no staff filter and prints as 全員; otherwise the staff name
            ' comes from the cache.
            If Option担当者 = "" Then
                .Text1 &= "全員"
            Else
                .Text1 &= mCashManager.Get職員情報(Option担当者).氏名
            End If
        End With

        ' Cell from x = 1110 to the right edge on the same row; no text is set on it here.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .Fontsize = 9
            .FontBold = False
            .FontColor = Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1110
            .width = PrintWidth - .left
            .height = 40
        End With


        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "居宅介護支援　加減算一覧表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .width = PrintWidth : .height = 50
        End With

        ' Gray band across the page between the title and the column headings.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic
            .BackColor = mPrintBackColor_Gray : .NoFrame = True
            .left = SW : .height = 20
            .width = PrintWidth
        End With
        ' First heading cell, 80 wide, 30 below the band, heading the serial-number column. It is
        ' kept in Cashed so the closing strip can be placed under it.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic
            .NoFrame = False
            .top += 30 : .left = .left
            .Fontsize = 10 : .FontBold = False
            .BackColor = Color.White
            .height = 80
            .width = 80
        End With
        Cashed = com_basic
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .Text1 = "利用者氏名"
            .width = wid利用者名_年月日
        End With
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .Text1 = "申請区分"
            .width = 170
        End With
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .Text1 = "要介護度"
            .width = 170
        End With
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .Text1 = "契約日"
            .width = 170
        End With

        ' Eleven heading texts in enカラム情報 order. PrintBody利用者別 prints the values in the same
        ' order, and PrintFooter利用者別 sizes its counters from this count.
        Dim s() As String = New String() {"【支援費】", "初回加算", "退院・退所", "認知症", "独居高齢者", "中山間利用", "入院連携", "緊急ｶﾝﾌｧﾚﾝｽ", "小規模連携", "複合連携", "運営基準減算"}
        ReDim a加算毎件数(s.Length - 1)
        For i = 0 To s.Length - 1
            com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With com_basic
                ' Headings wrap at 10 characters. ReDim Preserve fixes the array at three entries,
                ' so flds(1) and flds(2) always exist whatever count MakeSentence returns; they
                ' become the cell's two text lines.
                flds = m印刷処理.MakeSentence(s(i), 10, vbNewLine, False)
                ReDim Preserve flds(2)
                .Text1 = flds(1)
                .Text2 = flds(2)
                ' Only the first setting column sets a width: the width left after the fixed
                ' columns, split evenly over eleven. Later columns are copied from the one before
                ' and keep it.
                If i = 0 Then
                    .width = CInt((m印刷処理.PrintableSize.Width - (.left)) / s.Length)
                End If

                .Fontsize = 8
            End With
        Next
        ' A 5-high full-width strip under the heading row. RefTop ends at its bottom edge.
        com_basic = com_basic.CellCopy(Cashed, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic
            .left = 0 : .width = PrintWidth : .height = 5
        End With
        RefTop = com_basic.top + com_basic.height
    End Sub
    ''' <summary>
    ''' Draws one user row: serial number, name, 申請区分, care level, contract date and the eleven
    ''' setting columns. Crossed-out and check states are added as extra cells drawn at the same
    ''' position.
    ''' </summary>
    Private Sub PrintBody利用者別(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), _
                          ByVal PrintWidth As Integer, ByVal i利用者データ As c一覧表示_データクラス)
        Dim com_basic As New c印刷_Cell()
        Dim ii As Integer
        Dim defColor As Color
        PrintDataList.Add(com_basic)

        With com_basic
            .NoFrame = False
            .top = RefTop
            .AttrLine = False
            .height = 45 : .width = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = 通しNo
            ' Even serial numbers get a light gray fill, so rows alternate.
            If 通しNo Mod 2 = 0 Then
                .BackColor = Color.FromArgb(&HF4, &HF4, &HF4)
            Else
                .BackColor = Color.White
            End If
        End With
        ' RefTop moves down by the row height before the rest of the row is drawn, so the next
        ' call starts below this row.
        RefTop = com_basic.top + com_basic.height
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Name cut to 15 half-width characters.
            .Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.利用者キャッシュデータ.simei, 15, False)
            .width = wid利用者名_年月日

            ' Inactive users get red text plus a black same-position copy with AttrLine set. The
            ' following cells repeat this overlay for inactive users.
            If Not i利用者データ.利用者キャッシュデータ.IsYuko Then
                .FontColor = Color.Red
                Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                With c
                    .FontColor = Color.Black
                    .AttrLine = True
                End With
            End If
        End With
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontColor = Color.Black
            ' Only the words 認定済 or 申請中 inside SinseiKubun are recognised; any other value prints
            ' その他 in red.
            If InStr(i利用者データ.被保険者証データ.SinseiKubun, "認定済") > 0 Then
                .Text1 = "認定済"
            ElseIf InStr(i利用者データ.被保険者証データ.SinseiKubun, "申請中") > 0 Then
                .Text1 = "申請中"
            Else
                .Text1 = "その他"
                .FontColor = Color.Red
            End If
            .width = 170
            If Not i利用者データ.利用者キャッシュデータ.IsYuko Then
                Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                With c
                    .AttrLine = True
                End With
            End If
        End With

        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontColor = Color.Black
            .Text1 = i利用者データ.要介護度
            .width = 170

            If Not i利用者データ.利用者キャッシュデータ.IsYuko Then
                Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                With c

                    .AttrLine = True
                End With
            End If
        End With

        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' A null contract date leaves the cell empty.
            If Not mAdo.isNullDate(i利用者データ.居宅支援_契約日) Then .Text1 = fc.d日付関係.和暦簡略Dot表示YMD(i利用者データ.居宅支援_契約日)
            If Not i利用者データ.利用者キャッシュデータ.IsYuko Then
                .FontColor = Color.Red
                Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                With c
                    .FontColor = Color.Black
                    .AttrLine = True
                End With
            End If
            .width = 170
        End With

        ' Eleven stored keys in column order, matching the heading list in PrintHeader.
        Dim flds() As String = New String() {i利用者データ.居宅支援_居宅介護支援費, i利用者データ.居宅支援_初回加算, i利用者データ.居宅支援_退院_退所加算 _
        , i利用者データ.居宅支援_認知症加算, i利用者データ.居宅支援_独居高齢者加算 _
        , i利用者データ.居宅支援_中山間地域加算, i利用者データ.居宅支援_入院時連携加算 _
        , i利用者データ.居宅支援_緊急時カンファレンス加算, i利用者データ.居宅支援_小規模多機能連携加算 _
        , i利用者データ.居宅支援_複合型サービス連携加算, i利用者データ.居宅支援_運営基準減算}
        ' Per-column flag meaning the user meets that column's condition: first-time check,
        ' dementia, living alone or hilly area. Only columns 1, 3, 4 and 5 act on it.
        Dim 色足らないフラグ() As Boolean = New Boolean() {False, i利用者データ.居宅支援_Is初回加算_要確認, False, i利用者データ.被保険者証データ.Is認知症 _
    , i利用者データ.利用者キャッシュデータ.Is独居高齢者, i利用者データ.利用者キャッシュデータ.Is中山間地域に居住 _
    , False, False, False, False, False}
        ' defColor is the row fill chosen by the serial-number shading; later steps reset cells to
        ' it.
        defColor = com_basic.BackColor
        For ii = 0 To flds.Length - 1
            com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With com_basic
                ' A key containing あり, such as "2.あり", prints as 該当. The column cases below
                ' overwrite that text where they apply.
                If InStr(flds(ii), "あり") > 0 Then .Text1 = "該当"

                ' Column 0 prints the key after its first two characters, so "2.Ⅱ" becomes 支援費Ⅱ,
                ' and 予防 users print 予防支援費. Unused rows then print 実績なし with zero units and 暫定状態
                ' otherwise. An empty 申請区分, or one starting with N, wins over all of these and
                ' prints dashes.
                Select Case ii
                    Case 0
                        If i利用者データ.Chk予防 Then
                            .Text1 = "予防支援費"
                        Else
                            .Text1 = String.Format("支援費{0}", Mid(flds(ii), 3))
                        End If
                        If i利用者データ.居宅支援_Is未利用 Then
                            If i利用者データ.居宅支援_合計_利用単位数 = 0 Then .Text1 = "実績なし" Else .Text1 = "暫定状態"
                        End If
                        If i利用者データ.被保険者証データ.SinseiKubun = "" Or Mid(i利用者データ.被保険者証データ.SinseiKubun, 1, 1) = "N" Then
                            .Text1 = "--------"
                        End If
                    ' Hospital liaison prints the key tail, for example "2.加算Ⅰ" becomes 加算Ⅰ.
                    Case 6
                        If Not flds(ii) = "" Then
                            .Text1 = String.Format("{0}", Mid(flds(ii), 3))
                        End If
                    ' Discharge and emergency conference wrap the tail, for example "3.２回" becomes
                    ' 加算(２回).
                    Case 2, 7
                        If Not flds(ii) = "" Then
                            .Text1 = String.Format("加算({0})", Mid(flds(ii), 3))
                        End If
                    ' The subtraction column turns "2.あり" into 減算(あり), replacing the 該当 set above.
                    Case 10
                        If Not flds(ii) = "" Then
                            .Text1 = String.Format("減算({0})", Mid(flds(ii), 3))
                        End If
                End Select
                ' Same even split of the remaining width as the heading, so body columns sit under
                ' their headings.
                If ii = 0 Then .width = CInt((m印刷処理.PrintableSize.Width - (.left)) / flds.Length)
                ' On flagged condition columns the cell keeps the row fill for 予防 users or when a
                ' value is set. When the condition holds but nothing is set, the cell turns darker
                ' gray to point at a possibly missing add-on.
                If 色足らないフラグ(ii) Then
                    Select Case ii
                        Case 1, 3, 4, 5
                            If i利用者データ.Chk予防 Then
                                .BackColor = defColor
                            Else
                                If .Text1 <> "" Then
                                    .BackColor = defColor
                                Else
                                    .BackColor = Color.FromArgb(&HB4, &HB4, &HB4)
                                End If
                            End If
                    End Select

                Else
                    ' Unflagged columns 1, 3, 4 and 5 that still hold a value get a small
                    ' transparent overlay, shifted a third of the width to the right. It reads 要確認
                    ' unless the row cannot be set.
                    .BackColor = defColor
                    Select Case ii
                        Case 1, 3, 4, 5
                            If Not .Text1 = "" Then
                                Dim SC As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                                With SC

                                    .top += 1
                                    .FontName = "ＭＳ ゴシック"
                                    .Fontsize -= 2
                                    .left = CInt(.left + .width / 3) : If Not i利用者データ.居宅支援_Is設定不可 Then .Text1 = "要確認"
                                    .NoFrame = True
                                    .BackColor = Color.Transparent
                                End With
                            End If
                    End Select
                End If
                .Fontsize = 7
                ' 予防 users keep only columns 0, 1 and 8. The others get the AttrLine overlay and
                ' blank text, which matches the combos offered by クライアントForm_My一覧_Requestボタン値.
                If i利用者データ.Chk予防 Then
                    Select Case ii
                        Case 2, 3, 4, 5, 6, 7, 9, 10
                            Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                            With c

                                .AttrLine = True
                            End With
                            com_basic.Text1 = ""
                    End Select
                End If

                ' Rows with no 申請区分, one starting with N, or unused with zero units have every
                ' setting column blanked and overlaid. Column 0 keeps its text and is overlaid
                ' only for inactive users.
                If i利用者データ.被保険者証データ.SinseiKubun = "" Or _
                    Mid(i利用者データ.被保険者証データ.SinseiKubun, 1, 1) = "N" Or _
                     ((i利用者データ.居宅支援_Is未利用) And i利用者データ.居宅支援_合計_利用単位数 = 0) Then
                    .FontColor = Color.Black
                    If ii <> 0 Or Not i利用者データ.利用者キャッシュデータ.IsYuko Then
                        Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                        With c

                            .AttrLine = True
                        End With
                    End If
                    If ii <> 0 Then
                        com_basic.Text1 = ""
                    End If
                    .BackColor = defColor
                Else
                    ' Other rows of inactive users get the overlay on every column, in black on
                    ' the row fill.
                    If Not i利用者データ.利用者キャッシュデータ.IsYuko Then
                        .FontColor = Color.Black
                        Dim c As c印刷_Cell = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
                        With c

                            .AttrLine = True
                        End With
                        .BackColor = defColor
                    End If
                End If

            End With
        Next
        ' Zero-height full-width cell under the row, used as the row's closing line.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic

            .left = 0 : .AttrLine = True : .width = PrintWidth : .height = 0
        End With
    End Sub

    ''' <summary>
    ''' Draws the footer after the last row: a double rule, the counts line, per-column totals,
    ''' fee-level counts beside the automatic figures, and the office-level radio choices read live
    ''' from the form.
    ''' </summary>
    Private Sub PrintFooter利用者別(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, _
         ByVal 利用者数 As Integer)
        Dim com_basic As c印刷_Cell = New c印刷_Cell()
        Dim Cashed As c印刷_Cell
        PrintDataList.Add(com_basic)

        With com_basic
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth : .height = 0
        End With

        ' Second rule 4 below the first.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With com_basic
            .top += 4
        End With

        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic
            .AttrLine = False : .NoFrame = True
            .left = 0 : .height = 45 : .width = 80 + wid利用者名_年月日 + 510
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "表示件数：" & 表示データリスト.Count & "件"
            ' 有効件数 is m居宅支援費_計算情報_給付管理延べ件数. It is computed from the full user list, not only the
            ' printed rows.
            .Text1 &= "   " & "有効件数：" & m居宅支援費_計算情報_給付管理延べ件数 & "件"
            .Text1 &= " （予防は0.5で算定）"
        End With
        Cashed = com_basic
        Dim 加算数() As Integer
        Dim a As Integer
        ' One counter per heading column. Counters 0 to 9 hold columns 1 to 10, from 初回加算 to
        ' 運営基準減算.
        ReDim 加算数(a加算毎件数.Length - 1)
        ' Counts only rows that can be set and have units. 初回加算 and 小規模連携 count for every user,
        ' the rest only for non-予防 users. Columns whose list offers only the "2.あり" choice compare
        ' with = 2; the others use >= 2, so any count choice is included.
        For Each rd As c一覧表示_データクラス In 表示データリスト
            If rd.居宅支援_Is設定不可 Then
                Continue For
            End If
            If rd.居宅支援_合計_利用単位数 = 0 Then
                Continue For
            End If
            If fc.ToInt(rd.居宅支援_初回加算, False) >= 2 Then
                加算数(0) += 1
            End If
            If rd.被保険者証データ.IsYobo = False Then
                If fc.ToInt(rd.居宅支援_退院_退所加算, False) >= 2 Then
                    加算数(1) += 1
                End If
                If fc.ToInt(rd.居宅支援_認知症加算, False) = 2 Then
                    加算数(2) += 1
                End If
                If fc.ToInt(rd.居宅支援_独居高齢者加算, False) = 2 Then
                    加算数(3) += 1
                End If
                If fc.ToInt(rd.居宅支援_中山間地域加算, False) = 2 Then
                    加算数(4) += 1
                End If
                If fc.ToInt(rd.居宅支援_入院時連携加算, False) >= 2 Then
                    加算数(5) += 1
                End If
                If fc.ToInt(rd.居宅支援_緊急時カンファレンス加算, False) >= 2 Then
                    加算数(6) += 1
                End If
                If fc.ToInt(rd.居宅支援_複合型サービス連携加算, False) >= 2 Then
                    加算数(8) += 1
                End If
                If fc.ToInt(rd.居宅支援_運営基準減算, False) >= 2 Then
                    加算数(9) += 1
                End If
            End If
            If fc.ToInt(rd.居宅支援_小規模多機能連携加算, False) = 2 Then
                加算数(7) += 1
            End If
        Next
        For a = 0 To 加算数.Length - 1
            com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With com_basic
                ' Cell 0, under the fee column, holds the 合計 label. Cell a shows counter a-1, so
                ' the totals sit under setting columns 1 to 10.
                If a = 0 Then
                    .Text1 = "合計："
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                Else
                    .Text1 = "計 " & 加算数(a - 1) & "件"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End If
                If a = 0 Then
                    .width = CInt((m印刷処理.PrintableSize.Width - (.left)) / 加算数.Length)
                End If

            End With
        Next
        Dim 予防数 As Integer
        Dim 居宅数 As Integer
        予防数 = 0
        居宅数 = 0
        For Each ri As c一覧表示_データクラス In m利用者_全利用者List
            If ri.居宅支援_Is未利用 Then
                Continue For
            End If
            If ri.被保険者証データ.IsYobo Then
                Continue For
            End If
            If fc.ToInt(ri.居宅支援_居宅介護支援費, False) >= 2 Then
                居宅数 += 1
            Else
                予防数 += 1
            End If
        Next

        ' Starting 40 below the counts line: three lines for 支援費Ⅰ to Ⅲ. Each shows the current
        ' count and, in brackets, the automatic count, padded to 3 half-width digits.
        com_basic = com_basic.CellCopy(Cashed, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With com_basic
            .top += 40
            .width = 80 + wid利用者名_年月日 + 340
            .Text1 = "居宅介護支援費Ⅰ： " & fc.s文字関係.To文字列_半角文字数桁固定(m居宅支援費_計算情報_支援費Ⅰ_件数, 3, False) & " 件 (" & fc.s文字関係.To文字列_半角文字数桁固定(m居宅支援費_自動計算_支援費Ⅰ_件数, 3, False) & "件)"
            .Text2 = "居宅介護支援費Ⅱ： " & fc.s文字関係.To文字列_半角文字数桁固定(m居宅支援費_計算情報_支援費Ⅱ_件数, 3, False) & " 件 (" & fc.s文字関係.To文字列_半角文字数桁固定(m居宅支援費_自動計算_支援費Ⅱ_件数, 3, False) & "件)"
            .Text3 = "居宅介護支援費Ⅲ： " & fc.s文字関係.To文字列_半角文字数桁固定(m居宅支援費_計算情報_支援費Ⅲ_件数, 3, False) & " 件 (" & fc.s文字関係.To文字列_半角文字数桁固定(m居宅支援費_自動計算_支援費Ⅲ_件数, 3, False) & "件)"

        End With
        ' The office add-on choices are read from the form's radio buttons at print time, so
        ' unsaved changes print as they are shown.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            Dim ck() As RadioButton = New RadioButton() {クライアントForm.RadioButton3, クライアントForm.RadioButton4 _
                , クライアントForm.RadioButton5}
            .width = 350

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "【特定事業所加算】"
            For Each c As RadioButton In ck
                If c.Checked Then
                    .Text2 = "　　" & c.Text
                End If
            Next
        End With
        ' The 中山間 block adds Label20's 該当 or 非該当 text as the requirement state.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            Dim ck() As RadioButton = New RadioButton() {クライアントForm.RadioButton7, クライアントForm.RadioButton6}
            .width = 700
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "【中山間地域等における小規模事業所加算】"

            For Each c As RadioButton In ck
                If c.Checked Then
                    .Text2 = "　　　　" & c.Text
                End If
            Next
            .Text2 &= "　　　　加算要件：" & クライアントForm.Label20.Text

        End With

        ' 特定事業所集中減算 choice from RadioButton1 or RadioButton2.
        com_basic = com_basic.CellCopy(com_basic, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With com_basic
            Dim ck() As RadioButton = New RadioButton() {クライアントForm.RadioButton1, クライアントForm.RadioButton2}
            .width = 400

            .Text1 = "【特定事業所集中減算】"

            For Each c As RadioButton In ck
                If c.Checked Then
                    .Text2 = "　　　" & c.Text
                End If
            Next

        End With
    End Sub

    ''' <summary>
    ''' The base class reaches the form through this override and the ones that follow.
    ''' </summary>
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    '----------------------------------------------------------
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property
    ''' <summary>
    ''' These read-only properties give the base class the form's list, reading selector, month
    ''' combo, 居宅/予防 buttons and staff combo, so the shared list logic works on this form's
    ''' controls.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property
    '
    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb基準年月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return クライアントForm.btn居宅
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return クライアントForm.btn予防
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb担当者
        End Get
    End Property
    '-----------------------------------------------------------

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        '----------------------------------------
        m居宅支援費_計算情報_週当たりの常勤勤務時間数 = PropIni.週当たりの常勤換算時間数
        クライアントForm = New f実績管理_居宅介護支援_加減算設定

        ' The data object gets a fresh GUID as its update key. The form is registered with Run and
        ' marked as loaded before setup starts.
        Me.mData = New cデータ_付帯サービス_ダミー
        mData.更新キー = System.Guid.NewGuid.ToString
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        '------------------------------------------------
        Using wc As New cWaitカーソル(クライアントForm, True)
            With クライアントForm
                Try
                    mIsIgnoreEvent = True
                    ' The combo is filled before any handler is attached, so its SelectedIndex = 0
                    ' raises nothing.
                    makeCmb申請区分(.cmb申請区分)
                    initControls()
                    ' CheckBox2 only shows the initial-value setting for counting 申請中 users; the
                    ' setting itself is kept in mIs居宅支援費_申請中を含む for the calculations.
                    .CheckBox2.Enabled = False
                    mIs居宅支援費_申請中を含む = mCashManager.m初期値情報.実績_初期値_申請中も含む
                    .CheckBox2.Checked = mIs居宅支援費_申請中を含む


                    ' Every radio button in the three office-level groups shares one handler that
                    ' only marks the screen unsaved.
                    AddHandler .btn保存.Click, AddressOf Click_保存ボタン
                    AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                    AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_chk対象外を非表示Click
                    AddHandler .cmb申請区分.SelectedIndexChanged, AddressOf クライアントForm_cmb申請区分Click
                    AddHandler .ComboBox1.SelectedIndexChanged, AddressOf クライアントForm_cmb表示順Click
                    AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン値, AddressOf クライアントForm_My一覧_Requestボタン値
                    AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン表示色, AddressOf クライアントForm_My一覧_Requestボタン表示色
                    AddHandler .My一覧SelectListコントロール付き1._MyButtonClicking, AddressOf クライアントForm_My一覧_該当ButtonClicking
                    AddHandler .My一覧SelectListコントロール付き1._MyButtonClick, AddressOf クライアントForm_My一覧_該当ButtonClick
                    AddHandler .RadioButton1.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .RadioButton2.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .RadioButton7.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .RadioButton6.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .RadioButton3.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .RadioButton4.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .RadioButton5.CheckedChanged, AddressOf クライアントForm_radio特定事業所加算など
                    AddHandler .Button2.Click, AddressOf クライアントForm_btn支援費情報算定基礎データClick

                    '--------------------------------------------------------
                    m合計件数List = New Label() { _
                              .Label1 _
                              , .Label3 _
                              , .Label6 _
                              , .Label10 _
                              , .Label11 _
                              , .Label14 _
                              , .Label18 _
                              , .Label13 _
                              , .Label19 _
                              , .Label63 _
                              }

                    ' mIsIgnoreRenew is set so refresh calls made while the office settings for
                    ' the start month load do nothing.
                    mIsIgnoreRenew = True
                    show居宅サービス事業所_対象年月_加減算情報(mクリック直前_Cmb対象年月日)
                    '--------------------------------------------------------------------
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(43) Then

                        ' Warns only when entry 43 of the office list has a key and the weekly
                        ' full-time hours setting is 0 or empty, because the fee calculation needs
                        ' those hours.
                        If 0 = mAdo.Null2Int(mCashManager.m初期値情報.居宅介護支援_週当たりの常勤換算時間数) Then
                            Dim s As String = "「常勤勤務時間数」が設定されていません。" & vbCrLf & _
                                              "支援費を正しく計算するために、" & vbCrLf & _
                                              "<<各種登録情報>><初期値情報>「居宅介護支援」の" & vbCrLf & _
                                              "「常勤勤務時間数」を設定してください。"
                            MsgBox(s)
                        End If
                    End If
                    ' Both ignore flags are cleared and the screen marked unchanged before the
                    ' row-click handler is attached, so the initial load does not count as an
                    ' edit.
                    Me.mIsIgnoreRenew = False
                    mIsIgnoreEvent = False
                    IsUpdate = False

                    AddHandler .My一覧SelectListコントロール付き1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_行Click
                    '------------------------------------------------
                Catch ex As Exception
                    MsgBox("スケジュール実績 加算設定と表示 でエラー" _
                           & " - " & ex.Message & vbCr & ex.StackTrace)
                    ' Stops in the debugger only when fc._IsDebug() is true.
                    If fc._IsDebug() Then Stop
                End Try
            End With
        End Using
    End Sub
    ''' <summary>
    ''' Prepares the form: the start month, the heading button look, the sort combo, blank labels
    ''' and default radios. It also builds the eleven per-row combo definitions and the month combo,
    ''' and warns about care managers without full-time-equivalent hours.
    ''' </summary>
    Private Sub initControls()
        With クライアントForm

            ' btnサンプル's disabled face is made equal to its normal face;
            ' クライアントForm_My一覧_Requestボタン表示色 uses that colour as the warning colour.
            .btnサンプル._My無効_表面色 = .btnサンプル._My通常_表面色
            Dim yyyymmdd As Integer = 0
            ' The start month is the shared selected month when one is set, otherwise today. It is
            ' reduced to a year-month integer and then turned into the first day of that month.
            If Not mAdo.isNullDate(mFirstCare_共通情報.Selected実績一覧用_基準年月日) Then
                yyyymmdd = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected実績一覧用_基準年月日)
            Else
                yyyymmdd = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日())
            End If
            mクリック直前_Cmb対象年月日 = fc.d日付関係.西暦YM_Int2Date月初(yyyymmdd)
            m見出し_加減算ボタンList = New MyButton() { _
                .MyButton1, .MyButton2, .MyButton3, .MyButton4, .MyButton5, .MyButton6, .MyButton10, .MyButton7, .MyButton11, .MyButton8 _
                }


            ' Heading buttons are disabled but drawn with their selected colours, so they look
            ' pressed instead of grayed out.
            For Each b As MyButton In m見出し_加減算ボタンList
                With b
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    .Enabled = False
                End With
            Next


            ' The item order must match mSort表示順 values 0, 1 and 2: the stored order is used as
            ' SelectedIndex here, and cSort表示順 reads it by number.
            .ComboBox1.Items.Add(New cComboData("契約日", "契約日"))
            .ComboBox1.Items.Add(New cComboData("利用者名", "利用者名"))
            .ComboBox1.Items.Add(New cComboData("要介護度", "要介護度"))
            mSort表示順 = PropIni.居宅介護支援_加減算_表示順
            ' mIsIgnoreEvent is still set, so this selection starts no sort.
            .ComboBox1.SelectedIndex = mSort表示順


            .lbl表示件数.Text = ""
            .Label52.Text = ""
            .Label1.Text = ""
            .Label3.Text = ""
            .Label6.Text = ""
            .Label10.Text = ""
            .Label11.Text = ""
            .Label14.Text = ""
            .Label18.Text = ""
            .Label13.Text = ""
            .Label19.Text = ""
            .Label63.Text = ""
            .Label43.Text = ""
            .Label7.Text = ""
            .Label44.Text = ""
            .Label45.Text = ""
            .Label9.Text = ""
            .Label15.Text = ""
            .Label22.Text = ""
            .Label47.Text = ""
            .Label24.Text = ""
            .lbl要確認_支援費Ⅰ.Visible = False
            .lbl要確認_支援費Ⅱ.Visible = False
            .lbl要確認_支援費Ⅲ.Visible = False
            .RadioButton3.Checked = True
            .RadioButton4.Checked = False
            .RadioButton5.Checked = False

            .RadioButton7.Checked = True
            .RadioButton6.Checked = False
            .Label20.Text = ""
            ' 該当 when the office record for entry 43 has 詳細_サービス計画_中山間地域事業所 at 2 or more.
            ' show居宅サービス事業所_対象年月_加減算情報 sets it again for each month.
            If 2 <= fc.ToInt(mCashManager.Get_サービス事業所情報_PK_Key( _
            mCashManager.認証適用後のサービス種類別自社FK_事業所List(43)).詳細_サービス計画_中山間地域事業所, False) Then
                .Label20.Text = "該当"
            End If

            .RadioButton1.Checked = True
            .RadioButton2.Checked = False

            Dim i As Integer
            Dim Left As Integer
            Dim Index As Integer
            Index = -1 : Left = 1 + .MyButton1.Width
            i = 1
            ' One colour slot per column.
            ReDim m選択ボタン_非選択時_表示色情報(mExtraCntlList.Length - 1)
            ReDim m選択ボタン_選択時_表示色情報(mExtraCntlList.Length - 1)
            Dim 最後のLeft As Integer = 0
            Dim 定義 As My一覧SelectListコントロール付き.cExtraコントロール_定義

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            ' Column 0 (fee level) is placed from lbl居宅介護支援費 rather than from a heading button.
            ' Its keys "1.Ⅰ" to "3.Ⅲ" are stored in 居宅支援_居宅介護支援費, and the counts compare them by
            ' the number fc.ToInt gives.
            mExtraCntlList(0) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = クライアントForm.lbl居宅介護支援費.Left + 32 - 2 - 1
                .width = クライアントForm.lbl居宅介護支援費.Width - 1
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("支援費Ⅰ", "1.Ⅰ") _
                                , New cComboData("支援費Ⅱ", "2.Ⅱ") _
                                , New cComboData("支援費Ⅲ", "3.Ⅲ") _
                         } '支援費Ⅰ
                最後のLeft = .left + .width + 4 - 4
                .SelectedIndex値以上の文字色変更 = 1
                .SelectedIndex値以上の文字色 = Color.Black
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            ' Columns 1 to 10 each sit under heading button n-1. "---" has an empty key, meaning
            ' not set. The other keys start at "2." and are written straight into the row field
            ' and saved.
            mExtraCntlList(1) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(0).Left
                .width = m見出し_加減算ボタンList(0).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("該当", "2.あり") _
                         } '初回加算
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            ' Discharge offers one to three times, keys 2 to 4. show表示行_編集 draws the three-times
            ' text 11 further to the left.
            mExtraCntlList(2) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(1).Left
                .width = m見出し_加減算ボタンList(1).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("１回", "2.１回") _
                                , New cComboData("２回", "3.２回") _
                                , New cComboData("３回", "4.３回") _
                         } '退院・退所加算
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            mExtraCntlList(3) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(2).Left
                .width = m見出し_加減算ボタンList(2).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("該当", "2.あり") _
                         } '認知症加算
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            mExtraCntlList(4) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(3).Left
                .width = m見出し_加減算ボタンList(3).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("該当", "2.あり") _
                         } '独居高齢者加算
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            mExtraCntlList(5) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(4).Left
                .width = m見出し_加減算ボタンList(4).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("該当", "2.あり") _
                         } '中山間地域加算
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            ' Hospital liaison has two levels. show表示行_編集 draws 該当 for inactive rows only at level
            ' Ⅰ (value 2).
            mExtraCntlList(6) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(5).Left
                .width = m見出し_加減算ボタンList(5).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("加算Ⅰ", "2.加算Ⅰ") _
                                 , New cComboData("加算Ⅱ", "3.加算Ⅱ") _
                         } '入院連携加算
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            mExtraCntlList(7) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(6).Left
                .width = m見出し_加減算ボタンList(6).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("１回", "2.１回") _
                                 , New cComboData("２回", "3.２回") _
                         } '緊急ｶﾝﾌｧﾚﾝｽ
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            mExtraCntlList(8) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(7).Left
                .width = m見出し_加減算ボタンList(7).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("該当", "2.あり") _
                         } '小規模連携
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            mExtraCntlList(9) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(8).Left
                .width = m見出し_加減算ボタンList(8).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("該当", "2.あり") _
                         } '複合連携
            End With

            定義 = New My一覧SelectListコントロール付き.cExtraコントロール_定義
            ' Column 10 is the subtraction; Requestボタン表示色 gives its selected state a different
            ' face colour.
            mExtraCntlList(10) = 定義
            With 定義
                .ctl = New MyComboButton()
                .left = m見出し_加減算ボタンList(9).Left
                .width = m見出し_加減算ボタンList(9).Width
                .noNonSelItem = True
                .comboList = New cComboData() { _
                                New cComboData("---", "") _
                                , New cComboData("減算", "2.あり") _
                         } '運営基準減算
            End With

            '--------------------------------------------------------
            .My一覧SelectListコントロール付き1._CreateControl(mExtraCntlList, 0)

            '-----------------------------------------------------
            mクリック直前_FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            ' Fills the month combo for the start month.
            c統計情報.MakeCombo基準年月(.cmb基準年月, yyyymmdd)
            ' The save and print buttons are handed to the base-class fields so it can enable
            ' them.
            mBtn保存 = .btn保存
            '-------------------------------------
            mBtn印刷 = .btn印刷


            Dim lst As New List(Of String)

            ' Collects active in-house care managers whose 常勤換算時間 is exactly 0.0; those staff are
            ' left out of the hours and are listed in the message below.
            For Each sy As cデータ_ログイン In mCashManager.mSyokuinJoho
                With sy
                    If sy Is Nothing Then Continue For
                    If Not sy.IsYuko Then
                        Continue For
                    End If
                    If sy.委託先_介護支援専門員 Then
                        Continue For
                    End If
                    If .担当業務43_介護支援専門員 Then
                        If 0.0 = .常勤換算時間 Then
                            lst.Add(.Sei & " " & .Mei)
                        End If
                    End If
                End With
            Next

            If 0 < lst.Count Then
                Dim s2 As New cSqlString

                ' Lists at most five names. At index 4 a tail line is added with the rest: for 8
                ' names the message shows the first five and "以下 3 名" (8 - 4 - 1).
                For Index = 0 To lst.Count - 1

                    s2.Add("　" & lst(Index) & " さん", "", vbCr, "")
                    If 4 <= Index AndAlso Index < lst.Count Then
                        s2.Add("   以下 " & lst.Count - Index - 1 & " 名", "'", ",", "")
                        Exit For
                    End If
                Next
                MsgBox("常勤換算時間が設定済みのケアマネジャーのみ計算しました。" & vbCr & vbCr & _
                            "【常勤換算時間が未設定のケアマネジャー】" & vbCr & s2.Text("", False, True))
            End If
        End With
    End Sub

    ''' <summary>
    ''' When the automatic calculation dialog closes with OK, the gate is set, fee levels are
    ''' recomputed and written to the rows, the list and totals refresh, and the screen is marked
    ''' changed.
    ''' </summary>
    Private Sub クライアントForm_btn支援費情報算定基礎データClick(sender As Object, e As EventArgs)
        Dim dlg As New dlg_居宅介護支援_支援費自動計算
        If dlg.ShowDialog(クライアントForm) = DialogResult.OK Then
            Me.m並べ替え後に支援費を再計算する = True
            calc居宅介護支援費を居宅利用者に適用()
            refresh一覧()
            Show表示件数()
            Me.IsUpdate = True
        End If
    End Sub

    ''' <summary>
    ''' On a sort-order change: stores the choice in PropIni, resorts the full list, and then
    ''' reassigns fee levels in the new order if the gate is still set.
    ''' </summary>
    Private Sub クライアントForm_cmb表示順Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not mIsIgnoreEvent Then
            If 0 < InStr(CType(クライアントForm.ComboBox1.SelectedItem, cComboData).内部キー, "契約日") Then
                mSort表示順 = 0 ' 契約日
            ElseIf 0 < InStr(CType(クライアントForm.ComboBox1.SelectedItem, cComboData).内部キー, "利用者") Then
                mSort表示順 = 1 '利用者名
            ElseIf 0 < InStr(CType(クライアントForm.ComboBox1.SelectedItem, cComboData).内部キー, "要介護") Then
                mSort表示順 = 2 '要介護度
            End If
            ' The value kept is the combo's SelectedIndex, so the item order added in initControls
            ' defines the meaning.
            mSort表示順 = クライアントForm.ComboBox1.SelectedIndex
            PropIni.居宅介護支援_加減算_表示順 = mSort表示順
            sortRiyosyaList()
            ' Exits at once unless m並べ替え後に支援費を再計算する is set.
            calc居宅介護支援費を居宅利用者に適用()

        End If
    End Sub
    ''' <summary>
    ''' On a month change: asks the base class whether switching is allowed, then reloads the office
    ''' settings, user list and totals for the new month.
    ''' </summary>
    Private Sub クライアントForm_cmb基準年月Click(sender As Object, e As EventArgs)

        Dim cancel As Boolean

        If Not mIsIgnoreEvent Then
            cancel = False
            カテゴリ別共通リスト_Clicking(cancel)
            ' When the base class cancels, nothing is reloaded. Removing and re-adding the handler
            ' leaves exactly one subscription.
            If cancel Then
                With クライアントForm

                    RemoveHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

                End With
                Exit Sub
            End If

            ' The order matters. The office settings come first (this also zeroes the working
            ' hours), then the user list (which reloads hours and flags), then the totals that
            ' depend on both.
            show居宅サービス事業所_対象年月_加減算情報(CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー))
            createRiyosyaList()
            Show表示件数()
        End If
        With クライアントForm
            ' The remembered month and the shared selection move only when the year-month really
            ' changes. This check runs even while events are ignored.
            If fc.d日付関係.西暦YM_Int(mクリック直前_Cmb対象年月日) <> fc.d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)) Then
                mクリック直前_Cmb対象年月日 = CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
                mFirstCare_共通情報.Selected実績一覧用_基準年月日 = mクリック直前_Cmb対象年月日

            End If
        End With
    End Sub
    ''' <summary>
    ''' Any non-empty option hides rows that are unused or cannot be set; refresh一覧 then refilters.
    ''' </summary>
    Private Sub クライアントForm_chk対象外を非表示Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Option対象外を非表示 = ""
        If CType(sender, CheckBox).Checked Then
            Option対象外を非表示 = "非表示"
        End If
        refresh一覧()
    End Sub

    ''' <summary>
    ''' Marks the screen unsaved; the radio values themselves are read at save and print time.
    ''' </summary>
    Private Sub クライアントForm_radio特定事業所加算など(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsUpdate = True
    End Sub


    ''' <summary>
    ''' Supplies the value for the combo in one row and column, or Nothing where the row offers no
    ''' choice. Checks run in order: 予防 rows offer only columns 1 and 8, rows that cannot be set
    ''' offer nothing, unused rows offer no fee level, and unused rows with zero units offer no
    ''' add-ons.
    ''' </summary>
    Private Sub クライアントForm_My一覧_Requestボタン値(ByRef value As Object, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer, ctl As Control)
        ' データ絶対位置_Index is an absolute index into 表示データリスト, not a visible row number.
        If 表示データリスト(データ絶対位置_Index).被保険者証データ.IsYobo Then
            '予防の場合は初回加算と小規模連携だけ
            If 1 <> カラムIndex AndAlso 8 <> カラムIndex Then
                value = Nothing
                Exit Sub
            End If
        End If

        If 表示データリスト(データ絶対位置_Index).居宅支援_Is設定不可 Then
            value = Nothing
            Exit Sub
        End If
        If 0 = カラムIndex Then
            If 表示データリスト(データ絶対位置_Index).居宅支援_Is未利用 Then
                value = Nothing : Exit Sub
            End If
        End If

        Dim b As Boolean = 表示データリスト(データ絶対位置_Index).居宅支援_Is未利用 _
                            AndAlso 0 = 表示データリスト(データ絶対位置_Index).居宅支援_合計_利用単位数

        If 0 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_居宅介護支援費
            ' An empty fee level is shown as "1.Ⅰ"; the row field is not changed here.
            If "" = CStr(value) Then
                value = "1.Ⅰ"
            End If

            Exit Sub
        Else
            If b Then
                value = Nothing : Exit Sub
            End If
        End If
        If 1 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_初回加算
        ElseIf 2 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_退院_退所加算
        ElseIf 3 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_認知症加算
        ElseIf 4 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_独居高齢者加算
        ElseIf 5 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_中山間地域加算
        ElseIf 6 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_入院時連携加算
        ElseIf 7 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_緊急時カンファレンス加算
        ElseIf 8 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_小規模多機能連携加算
        ElseIf 9 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_複合型サービス連携加算
        ElseIf 10 = カラムIndex Then
            value = 表示データリスト(データ絶対位置_Index).居宅支援_運営基準減算
        End If
    End Sub
    ''' <summary>
    ''' Sets the faces of one row's combo button. White is the default unset face, a warning colour
    ''' marks a condition the user meets, green marks a set add-on, and an unset choice ("---")
    ''' keeps the unset look even when selected.
    ''' </summary>
    Private Sub クライアントForm_My一覧_Requestボタン表示色(ByVal btn As MyComboButton, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer)
        Dim bkColor加算色Nomal As Color = Color.FromArgb(180, 213, 184)
        ' The warning colour is btnサンプル's disabled face, which initControls made equal to its
        ' normal face.
        Dim bkColor加算色Warning As Color = クライアントForm.btnサンプル._My無効_表面色

        Dim c As New cComboData("", "")
        With btn
            ._My選択時_表面色 = Color.FromArgb(192, 192, 192)
            ._My選択時_明影色 = ._My非選択_暗影色
            If .SelectedItem IsNot Nothing Then c = CType(.SelectedItem, cComboData)
            ._My非選択_表面色 = Color.White
            ' Column 1: warning face when the first-time check is flagged for the row, otherwise a
            ' green face when selected.
            If 1 = カラムIndex Then
                If 表示データリスト(データ絶対位置_Index).居宅支援_Is初回加算_要確認 Then
                    ._My非選択_表面色 = bkColor加算色Warning
                Else
                    ._My選択時_表面色 = bkColor加算色Nomal
                End If
            ElseIf 3 = カラムIndex Then '認知症
                ' Columns 3 to 5: warning face when the user has dementia, lives alone or lives in
                ' a hilly area. Otherwise the face is green for a non-empty choice.
                If 表示データリスト(データ絶対位置_Index).被保険者証データ.Is認知症 Then
                    ._My非選択_表面色 = bkColor加算色Warning
                Else
                    If "" <> c.内部キー Then
                        ._My選択時_表面色 = bkColor加算色Nomal
                    End If
                End If
            ElseIf 4 = カラムIndex Then '独居
                If 表示データリスト(データ絶対位置_Index).利用者キャッシュデータ.Is独居高齢者 Then
                    ._My非選択_表面色 = bkColor加算色Warning
                Else
                    If "" <> c.内部キー Then
                        ._My選択時_表面色 = bkColor加算色Nomal
                    End If
                End If
            ElseIf 5 = カラムIndex Then '中山間
                If 表示データリスト(データ絶対位置_Index).利用者キャッシュデータ.Is中山間地域に居住 Then
                    ._My非選択_表面色 = bkColor加算色Warning
                Else
                    If "" <> c.内部キー Then
                        ._My選択時_表面色 = bkColor加算色Nomal
                    End If
                End If
            End If
            ._My非選択_明影色 = Color.FromArgb(230, 230, 230)
            ._My非選択_暗影色 = Color.FromArgb(160, 160, 160)
            ._My非選択_文字色 = Color.Black
            ' Selecting "---" (empty key) copies every unselected colour, so the button looks
            ' unset. Any real choice gets white text, and column 10 also gets a reddish-brown
            ' face.
            If .SelectedItem IsNot Nothing Then
                If "" = c.内部キー Then
                    ._My選択時_表面色 = ._My非選択_表面色
                    ._My選択時_明影色 = ._My非選択_明影色
                    ._My選択時_暗影色 = ._My非選択_暗影色
                    ._My選択時_文字色 = ._My非選択_文字色
                Else
                    If 10 = カラムIndex Then
                        ._My選択時_表面色 = Color.FromArgb(188, 143, 143)
                        ._My選択時_明影色 = Color.FromArgb(128, 128, 128)
                    End If
                    ._My選択時_暗影色 = ._My非選択_明影色
                    ._My選択時_文字色 = Color.White
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs before a choice is applied. Choosing "---" always passes. Choosing 初回加算 while 退院・退所 is
    ''' set, or the other way round, shows a message and cancels.
    ''' </summary>
    Private Sub クライアントForm_My一覧_該当ButtonClicking(sender As MyComboButton, _
            i絶対位置_Index As Integer, cd As cComboData, カラムidx As Integer, ByRef isCancel As Boolean)
        If 0 < 表示データリスト.Count Then
            If i絶対位置_Index < 表示データリスト.Count Then
                If cd Is Nothing Then Return
                If cd.内部キー = "" Then Return

                If 1 = カラムidx AndAlso (表示データリスト(i絶対位置_Index).居宅支援_退院_退所加算 <> "") Then
                    MsgBox("初回加算と退院・退所加算は同時に設定できません")
                    isCancel = True
                End If
                If 2 = カラムidx AndAlso (表示データリスト(i絶対位置_Index).居宅支援_初回加算 <> "") Then
                    MsgBox("退院・退所加算と初回加算は同時に設定できません")
                    isCancel = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs after a choice. Stores the chosen key (empty when nothing is chosen) in the column's
    ''' field and marks the row changed so InvokeSaveData writes it. Then refreshes the totals and
    ''' marks the screen unsaved. Unknown column indexes change nothing.
    ''' </summary>
    Private Sub クライアントForm_My一覧_該当ButtonClick(ByVal sender As Object, ByVal データ絶対位置_Index As Integer, cd As cComboData, カラムIndex As Integer)
        Dim v As String

        Dim cb As MyComboButton = CType(sender, MyComboButton)
        Dim c As cComboData = cb.SelectedItem

        If c Is Nothing Then
            v = ""
        Else
            v = c.内部キー
        End If
        If 0 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_居宅介護支援費 = v
        ElseIf 1 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_初回加算 = v

        ElseIf 2 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_退院_退所加算 = v
        ElseIf 3 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_認知症加算 = v
        ElseIf 4 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_独居高齢者加算 = v
        ElseIf 5 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_中山間地域加算 = v
        ElseIf 6 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_入院時連携加算 = v
        ElseIf 7 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_緊急時カンファレンス加算 = v
        ElseIf 8 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_小規模多機能連携加算 = v
        ElseIf 9 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_複合型サービス連携加算 = v
        ElseIf 10 = カラムIndex Then
            表示データリスト(データ絶対位置_Index).居宅支援_運営基準減算 = v
        Else
            Exit Sub
        End If

        表示データリスト(データ絶対位置_Index).居宅支援_Is変更あり = True
        Show表示件数()
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' A row click makes that row's user the shared selected user, after clearing the selection in
    ''' the shared user list. Rows without a user key are ignored.
    ''' </summary>
    Private Sub クライアントForm_行Click(Index As Integer, ByRef obj As c一覧ComboData)
        If 0 < 表示データリスト.Count Then
            If "" <> 表示データリスト(Index).利用者キャッシュデータ.PK_Key Then
                m利用者リスト.UnSelectRiyosyaList()
                mFirstCare_共通情報.Selected利用者Key = 表示データリスト(Index).利用者キャッシュデータ.PK_Key
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reloads the on-screen list unless mIsIgnoreRenew is set.
    ''' </summary>
    Private Sub refresh一覧()
        If Not mIsIgnoreRenew Then
            MyBase.Reload画面上のリスト(True)
        End If
    End Sub

    ''' <summary>
    ''' After a successful save the gate is cleared, so a later sort keeps the saved fee levels.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        MyBase.bc保存成功()
        Me.m並べ替え後に支援費を再計算する = False
    End Sub

    ''' <summary>
    ''' Rebuilds m利用者_全利用者List for the month in cmb基準年月. It reads monthly records with units and
    ''' previous states, builds care manager statistics and working hours, then fills insurance
    ''' data, sorts the list and sets the 初回加算 check flags. It ends with the gate set and the screen
    ''' unchanged.
    ''' </summary>
    Private Sub createRiyosyaList(Optional ByVal isRefresh As Boolean = True)
        Dim 対象年月AsDate As Date = CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー)
        Dim yyyymm前 As Integer
        Dim yyyymm前の前 As Integer
        Dim yyyymm対象 As Integer
        Dim mCashHokensyo As cCashHokensyo
        Dim m利用者確認用_行 As c一覧表示_データクラス

        ' The previous month and the one before it, as year-month integers, for the state
        ' sub-queries.
        yyyymm前 = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(対象年月AsDate, -1))
        yyyymm前の前 = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(対象年月AsDate, -2))
        yyyymm対象 = fc.d日付関係.西暦YM_Int(対象年月AsDate)
        '-------------------------------------------------------------
        ReDim m利用者_全利用者List(2000)
        ' The user array starts with 2001 empty slots and is cut to the filled count after the
        ' read. The care manager list is rebuilt from scratch.
        mCareManagerList.Clear()
        '------------------------------------------------------
        Dim StrSql As String = ""
        Dim your As cAdo = fc.AdoObj_Seq
        StrSql = "Select * "

        ' Sum of this month's units from T_実績管理_単位数管理 for the same user.
        StrSql &= String.Format(",(Select Sum([訪通_当月単位数]) From [{0}] {1} [年月] = '{2}' And M.[FK_利用者] = [FK_利用者]" _
                                    , "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), yyyymm対象)
        StrSql &= ") As [単位数管理_合計_利用単位数] "

        ' The states of the previous month and of the month before it come from the same monthly
        ' table, keyed by user.
        StrSql &= String.Format(",(Select Distinct [実績_状態] From [{0}] {1} [実績_対象年月] = '{2}' And M.[FK_利用者] = [FK_利用者]" _
                                    , "T_実績管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), yyyymm前)
        StrSql &= ") As [前月_実績状態] "

        StrSql &= String.Format(",(Select Distinct [実績_状態] From [{0}] {1} [実績_対象年月] = '{2}' And M.[FK_利用者] = [FK_利用者]" _
                                    , "T_実績管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), yyyymm前の前)
        StrSql &= ") As [前前月_実績状態] "

        ' Main rows are every monthly record for the target month, aliased M so the sub-queries
        ' can refer to M.[FK_利用者].
        StrSql &= String.Format(" From [{0}] M {1} [実績_対象年月] = '{2}'" _
                                    , "T_実績管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), yyyymm対象)
        '-----------------------------------------------------
        Dim j As Integer = -1

        your.GetRs(StrSql)
        Dim rd As c一覧表示_データクラス
        Dim 利用者キャッシュデータ As cCashRiyosya
        Dim k As Integer
        Dim flg要確認 As Boolean
        Dim 比べfrom月末 As Date
        Dim moto月末介護度 As String
        Dim 今月_要介護度 As Integer
        Dim mot月末_要介護度 As Integer

        Do While Not your.EOF
            '--------------------------------------
            For k = 0 To m利用者_全利用者List.Length - 1
                If m利用者_全利用者List(k) IsNot Nothing Then
                    Continue For
                End If
                利用者キャッシュデータ = mCashManager.Get利用者情報(your.GetString("FK_利用者"))
                If 利用者キャッシュデータ Is Nothing OrElse "" = 利用者キャッシュデータ.PK_Key Then
                    Exit For
                End If
                '被保険者証取得の際に開始月が対象月より後の場合にはnullデータ取得になるので
                '------------------------------------------------
                mCashHokensyo = 利用者キャッシュデータ.GetHokensyoInf(対象年月AsDate, False, "")
                If "" = mCashHokensyo.HihoNo Then
                    Exit For
                End If
                If mCashHokensyo.IsTajigyosyo Then
                    Exit For
                End If
                j += 1
                m利用者確認用_行 = New TelmeVik.c一覧表示_データクラス
                m利用者_全利用者List(j) = m利用者確認用_行
                With m利用者確認用_行
                    .利用者キャッシュデータ = 利用者キャッシュデータ
                    .よみ = 利用者キャッシュデータ.simeiKana
                    'デフォルトの内部キーをセットしとく
                    .内部キー_更新キー = your.GetString("更新キー")
                    .担当者 = your.GetString("ケアプラン_担当者コード")
                    .居宅支援_対象年月01日 = 対象年月AsDate
                    .居宅支援_合計_利用単位数 = your.GetInt("単位数管理_合計_利用単位数")
                    .居宅支援_実績状態 = your.GetString("実績_状態")
                    .居宅支援_前月_実績状態 = your.GetString("前月_実績状態")
                    .居宅支援_前前月_実績状態 = your.GetString("前前月_実績状態")
                    .居宅支援_居宅介護支援費 = your.GetString(enカラム情報.居宅介護支援費.ToString())
                    .居宅支援_初回加算 = your.GetString(enカラム情報.居宅介護支援_初回加算.ToString())
                    .居宅支援_運営基準減算 = your.GetString(enカラム情報.H15_43_運営基準減算.ToString())
                    .居宅支援_中山間地域加算 = your.GetString(enカラム情報.中山間地域_サービス提供加算.ToString())
                    .居宅支援_入院時連携加算 = your.GetString(enカラム情報.入院時連携加算.ToString())
                    .居宅支援_退院_退所加算 = your.GetString(enカラム情報.退院_退所加算.ToString())
                    .居宅支援_認知症加算 = your.GetString(enカラム情報.認知症加算.ToString())
                    .居宅支援_独居高齢者加算 = your.GetString(enカラム情報.独居高齢者加算.ToString())
                    .居宅支援_小規模多機能連携加算 = your.GetString(enカラム情報.小規模多機能連携加算.ToString())
                    .居宅支援_緊急時カンファレンス加算 = your.GetString(enカラム情報.緊急時カンファレンス連携加算.ToString())
                    .居宅支援_複合型サービス連携加算 = your.GetString(enカラム情報.複合型サービス連携加算.ToString())

                    ' A user counts as used only with units above 0 and state 確定. Anything else,
                    ' including zero units in a 確定 month, is 未利用.
                    .居宅支援_Is未利用 = Not (0 < .居宅支援_合計_利用単位数 AndAlso "確定" = .居宅支援_実績状態)
                    ' Only active, used users whose 申請区分 lacks その他 are added to the care manager
                    ' statistics.
                    If 利用者キャッシュデータ.IsYuko AndAlso 0 = InStr(mCashHokensyo.SinseiKubun, "その他") AndAlso Not .居宅支援_Is未利用 Then
                        Call c統計情報.CreateCareManagerList(利用者キャッシュデータ, .担当者 _
                                , mCashHokensyo.HihoNo <> "" _
                                , mCashHokensyo.SinseiKubun, mCashHokensyo.IsYobo, mCashHokensyo.Yokaigodo _
                                , .居宅支援_実績状態 _
                                , Me.mCareManagerList, False)
                    End If
                End With
                Exit For
            Next
            your.MoveNext()
        Loop
        ' With no rows j stays -1 and the array becomes empty.
        ReDim Preserve m利用者_全利用者List(j)
        your = Nothing
        ' Adds every active staff member with a code to the care manager list, then removes
        ' entries that are not care managers.
        For Each sy As cデータ_ログイン In mCashManager.mSyokuinJoho
            '※居宅介護支援事業所に所属するケアマネジャーを管理する
            '※外部委託先の介護支援専門員は選択場所から排除する
            If sy Is Nothing OrElse "" = sy.SyokuinCode Then
                Continue For
            ElseIf sy.IsYuko Then

            Else
                Continue For
            End If
            Dim cr As c統計情報.cCareManager
            cr = c統計情報.CreateCareManagerList(sy, Me.mCareManagerList)
            If cr IsNot Nothing Then
                If cr.Isケアマネ = False Then
                    mCareManagerList.Remove(cr)
                End If
            End If

        Next
        Dim j1件数 As Double
        Dim j2件数 As Double
        Dim j1回数 As Integer
        Dim j2回数 As Integer
        Dim j3回数 As Integer
        Dim j4回数 As Integer
        Dim j5回数 As Integer
        Dim j6回数 As Integer

        ' From this call only 常勤換算算定員数 is kept in a field. The working hours passed in come from
        ' the current value, which the month reload has zeroed.
        j1件数 = 0 : j2件数 = Me.m居宅支援費_計算情報_勤務延べ時間数
        Call c統計情報.Sum合計_申請区分ごと(Me.mCareManagerList _
                , j1回数, j2回数, j3回数, j4回数 _
                , j5回数 _
                , j6回数 _
                , j1件数 _
                , Me.m居宅支援費_計算情報_常勤換算算定員数 _
                , j2件数 _
                    )
        ' When no working hours are known, they become the sum of 常勤換算時間 over active staff with
        ' the care manager duty.
        If 0.0 = m居宅支援費_計算情報_勤務延べ時間数 Then
            j1件数 = 0.0
            For Each sy As cデータ_ログイン In mCashManager.mSyokuinJoho
                If sy Is Nothing OrElse sy.IsYuko = False Then
                    Continue For
                End If
                If Not sy.担当業務43_介護支援専門員 Then
                    Continue For
                End If
                j1件数 += sy.常勤換算時間
                System.Diagnostics.Debug.Print(sy.氏名 & " total:" & j1件数 & "  time:" & sy.常勤換算時間)
            Next
            Me.m居宅支援費_計算情報_勤務延べ時間数 = j1件数
        End If

        '--------------------------------------
        dlg_居宅介護支援_支援費自動計算.対象年月 = 対象年月AsDate

        ' Care level, insurance card and contract date must be set before sortRiyosyaList, because
        ' cSort表示順 compares them.
        For Each rd In m利用者_全利用者List
            With rd
                mCashHokensyo = .利用者キャッシュデータ.GetHokensyoInf(rd.居宅支援_対象年月01日, False, "")
                .要介護度 = mCashHokensyo.Yokaigodo
                .被保険者証データ = mCashHokensyo
                .居宅支援_契約日 = mCashHokensyo.SiteiJigyosyoNo43_KaisiBi
            End With
        Next
        sortRiyosyaList()
        flg要確認 = False
        For Each m利用者確認用_行 In m利用者_全利用者List
            mCashHokensyo = Nothing
            With m利用者確認用_行
                mCashHokensyo = .利用者キャッシュデータ.GetHokensyoInf(.居宅支援_対象年月01日, False, "")
                .要介護度 = mCashHokensyo.Yokaigodo
                .被保険者証データ = mCashHokensyo
                .居宅支援_契約日 = mCashHokensyo.SiteiJigyosyoNo43_KaisiBi
            End With
            ' 初回加算 check: a user with neither of the two previous months confirmed is flagged.
            If m利用者確認用_行.居宅支援_前月_実績状態 <> "確定" AndAlso m利用者確認用_行.居宅支援_前前月_実績状態 <> "確定" Then
                m利用者確認用_行.居宅支援_Is初回加算_要確認 = True
            Else
                比べfrom月末 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(m利用者確認用_行.居宅支援_対象年月01日, -1))
                mCashHokensyo = m利用者確認用_行.利用者キャッシュデータ.GetHokensyoInf(比べfrom月末, False, "")
                moto月末介護度 = mCashHokensyo.Yokaigodo
                '前月が未確定で前々月が確定している場合は前々月末の要介護度と比べる
                If "確定" <> m利用者確認用_行.居宅支援_前月_実績状態 AndAlso "確定" = m利用者確認用_行.居宅支援_前前月_実績状態 Then
                    mCashHokensyo = m利用者確認用_行.利用者キャッシュデータ.GetHokensyoInf(fc.d日付関係.翌月または前月(比べfrom月末, -1), False, "")
                    moto月末介護度 = mCashHokensyo.Yokaigodo
                End If
                ' Level codes are 12 for 要支援２, 21 to 25 for 要介護１ to ５, and 11 for anything else. A
                ' gap above 1 flags the row: 要介護２ to 要介護３ is 1 (no flag), 要介護１ to 要介護３ is 2, and
                ' 要支援２ to 要介護１ is 9.
                mot月末_要介護度 = 11 '何もしない状態
                If "要支援２" = moto月末介護度 Then
                    mot月末_要介護度 = 12
                ElseIf "要介護１" = moto月末介護度 Then
                    mot月末_要介護度 = 21
                ElseIf "要介護２" = moto月末介護度 Then
                    mot月末_要介護度 = 22
                ElseIf "要介護３" = moto月末介護度 Then
                    mot月末_要介護度 = 23
                ElseIf "要介護４" = moto月末介護度 Then
                    mot月末_要介護度 = 24
                ElseIf "要介護５" = moto月末介護度 Then
                    mot月末_要介護度 = 25
                End If
                今月_要介護度 = 11 '何もしない状態
                If "要支援２" = m利用者確認用_行.要介護度 Then
                    今月_要介護度 = 12
                ElseIf "要介護１" = m利用者確認用_行.要介護度 Then
                    今月_要介護度 = 21
                ElseIf "要介護２" = m利用者確認用_行.要介護度 Then
                    今月_要介護度 = 22
                ElseIf "要介護３" = m利用者確認用_行.要介護度 Then
                    今月_要介護度 = 23
                ElseIf "要介護４" = m利用者確認用_行.要介護度 Then
                    今月_要介護度 = 24
                ElseIf "要介護５" = m利用者確認用_行.要介護度 Then
                    今月_要介護度 = 25
                End If
                If 1 < System.Math.Abs(mot月末_要介護度 - 今月_要介護度) Then
                    m利用者確認用_行.居宅支援_Is初回加算_要確認 = True
                Else
                    ' A different insurer-plus-insured number from the earlier card also flags the
                    ' row.
                    If mCashHokensyo.HokensyaNo & mCashHokensyo.HihoNo <> m利用者確認用_行.被保険者証データ.HokensyaNo & m利用者確認用_行.被保険者証データ.HihoNo Then
                        '再委託した可能性もある
                        m利用者確認用_行.居宅支援_Is初回加算_要確認 = True
                    End If
                End If

                ' A different office number flags the row when the earlier card has one.
                If mCashHokensyo.SiteiJigyosyoNo43_Jno <> "" AndAlso Not mCashHokensyo.SiteiJigyosyoNo43_Jno = m利用者確認用_行.被保険者証データ.SiteiJigyosyoNo43_Jno Then
                    m利用者確認用_行.居宅支援_Is初回加算_要確認 = True
                End If
            End If
            ' Non-予防 users with no fee level get "1.Ⅰ".
            If Not m利用者確認用_行.被保険者証データ.IsYobo AndAlso "" = m利用者確認用_行.居宅支援_居宅介護支援費 Then
                m利用者確認用_行.居宅支援_居宅介護支援費 = "1.Ⅰ"
            End If
        Next

        If flg要確認 Then
            '要確認マーク経由
            Me.m並べ替え後に支援費を再計算する = True
            calc居宅介護支援費を居宅利用者に適用()
            SetForm保存ボタン(True)
            IsUpdate = True

        Else
            ' The gate is set so the next sort-order change or dialog confirmation reassigns fee
            ' levels. The freshly loaded list counts as saved, so the save button is turned off.
            Me.m並べ替え後に支援費を再計算する = True

            SetForm保存ボタン(False)
            IsUpdate = False
        End If
    End Sub

    ''' <summary>
    ''' Sorts the full list with the shared mSort表示順, rebuilds the base display list from it and
    ''' reloads the screen, so mSort表示順 must hold the wanted order first.
    ''' </summary>
    Private Sub sortRiyosyaList()
        Array.Sort(Of c一覧表示_データクラス)(Me.m利用者_全利用者List, New cSort表示順())
        Make初期データリスト(m利用者_全利用者List)
        Me.Reload画面上のリスト(True)

    End Sub

    ''' <summary>
    ''' Recomputes every figure shown in the summary from the full user list. It counts eligible
    ''' users (used, can be set, and 認定, or 申請中 when that option is on), gets staffing totals from
    ''' c統計情報, and derives the automatic fee-level counts. The results are also copied to the
    ''' dialog's shared fields.
    ''' </summary>
    Private Sub calc必要な数値()
        m居宅支援費_計算情報_給付管理延べ件数 = 0
        m居宅支援費_計算情報_居宅のみ給付管理_件数 = 0
        m居宅支援費_計算情報_支援費Ⅰ_件数 = 0
        m居宅支援費_計算情報_支援費Ⅱ_件数 = 0
        m居宅支援費_計算情報_支援費Ⅲ_件数 = 0
        Dim 勤務時間数_月間累計 As Double
        Dim プレビュー情報_勤務延べ時間数 As Double = m居宅支援費_計算情報_勤務延べ時間数
        Dim i以下のケアマネジャー_予防_申請中 As Integer
        Dim i以下のケアマネジャー_予防_申請済み As Integer
        Dim i以下のケアマネジャー_居宅_申請中 As Integer
        Dim i以下のケアマネジャー_居宅_申請済み As Integer
        Dim m_Admin職員 As cデータ_ログイン
        Dim m職員_未設定_人数 As Integer
        Dim m職員_設定済_人数 As Integer
        Dim i As Integer
        For Each r As c一覧表示_データクラス In Me.m利用者_全利用者List

            ' In the 包括支援版, users whose staff member is an outsourced care manager are left out.
            If m認証.Is包括支援版 Then
                m_Admin職員 = mCashManager.Get職員情報(r.担当者)
                If m_Admin職員.委託先_介護支援専門員 Then Continue For
            End If

            If Not r.居宅支援_Is未利用 AndAlso Not r.居宅支援_Is設定不可 Then
                ' Eligible 予防 users add 0.5 to the total cases only.
                If r.被保険者証データ.IsYobo Then
                    If 0 < InStr(r.被保険者証データ.SinseiKubun, "認定") OrElse (mIs居宅支援費_申請中を含む AndAlso 0 < InStr(r.被保険者証データ.SinseiKubun, "申請中")) Then
                        Me.m居宅支援費_計算情報_給付管理延べ件数 += 0.5
                    End If
                Else

                    ' Eligible care users add 1 to both the care-only count and the total, and to
                    ' the count of their current fee level.
                    If 0 < InStr(r.被保険者証データ.SinseiKubun, "認定") OrElse (mIs居宅支援費_申請中を含む AndAlso 0 < InStr(r.被保険者証データ.SinseiKubun, "申請中")) Then
                        Me.m居宅支援費_計算情報_居宅のみ給付管理_件数 += 1

                        ' Fee key 3 counts as Ⅲ, 2 as Ⅱ, and anything below 2, including empty, as
                        ' Ⅰ.
                        If 2 <= fc.ToInt(r.居宅支援_居宅介護支援費, False) Then
                            If 3 = fc.ToInt(r.居宅支援_居宅介護支援費, False) Then
                                Me.m居宅支援費_計算情報_支援費Ⅲ_件数 += 1
                            Else
                                Me.m居宅支援費_計算情報_支援費Ⅱ_件数 += 1
                            End If
                        Else
                            Me.m居宅支援費_計算情報_支援費Ⅰ_件数 += 1
                        End If
                        m居宅支援費_計算情報_給付管理延べ件数 += 1
                    End If
                End If
            End If
        Next
        '--------------
        勤務時間数_月間累計 = 0
        ' Returns the user counts per application state, the numbers of staff with and without
        ' hours, the monthly working hours and the full-time-equivalent count.
        Call c統計情報.Sum合計_申請区分ごと(Me.mCareManagerList _
                , i以下のケアマネジャー_居宅_申請中 _
                , i以下のケアマネジャー_居宅_申請済み _
                , i以下のケアマネジャー_予防_申請中 _
                , i以下のケアマネジャー_予防_申請済み _
                , m職員_設定済_人数 _
                , m職員_未設定_人数 _
                , 勤務時間数_月間累計 _
                , Me.m居宅支援費_計算情報_常勤換算算定員数 _
                , 0.0 _
                    )

        '--------------------------------------------------------------------------------------------------
        m居宅支援費_計算情報_勤務延べ時間数 = 勤務時間数_月間累計
        ' The average cases per care manager comes from c統計情報.Calc支援費_取り扱い件数, using the total
        ' cases and the working hours.
        m居宅支援費_計算情報_給付管理平均_件数 = c統計情報.Calc支援費_取り扱い件数(Me.m居宅支援費_計算情報_給付管理延べ件数, Me.m居宅支援費_計算情報_勤務延べ時間数)
        Dim n40名 As Integer
        Dim n60名 As Integer
        ' Ranks where levels Ⅱ and Ⅲ start. With 2.5 full-time equivalents: n40 = 100 and n60 =
        ' 150, and 160.5 total cases loop i from 1 to 160. That gives 50 cases of Ⅱ (100 to 149)
        ' and 11 of Ⅲ (150 to 160). With 0 full-time equivalents both ranks are 0 and every case
        ' counts as Ⅲ.
        n40名 = CInt(Fix(Me.m居宅支援費_計算情報_常勤換算算定員数 * 40))
        n60名 = CInt(Fix(Me.m居宅支援費_計算情報_常勤換算算定員数 * 60))

        Me.m居宅支援費_自動計算_支援費Ⅱ_件数 = 0
        Me.m居宅支援費_自動計算_支援費Ⅲ_件数 = 0
        For i = 1 To CInt(Fix(Me.m居宅支援費_計算情報_給付管理延べ件数))
            If n60名 <= i Then
                Me.m居宅支援費_自動計算_支援費Ⅲ_件数 += 1
            ElseIf n40名 <= i Then
                Me.m居宅支援費_自動計算_支援費Ⅱ_件数 += 1
            End If
        Next
        ' Ⅰ is the care-only count minus the automatic Ⅱ and Ⅲ, never below 0. In the example, 150
        ' care users give 150 - 61 = 89.
        Me.m居宅支援費_自動計算_支援費Ⅰ_件数 = Math.Max(0, Me.m居宅支援費_計算情報_居宅のみ給付管理_件数 - (Me.m居宅支援費_自動計算_支援費Ⅱ_件数 + Me.m居宅支援費_自動計算_支援費Ⅲ_件数))
        ' These values are pushed into the dialog's shared fields for display there.
        dlg_居宅介護支援_支援費自動計算.利用者数_居宅_申請中 = i以下のケアマネジャー_居宅_申請中
        dlg_居宅介護支援_支援費自動計算.利用者数_居宅_申請済み = i以下のケアマネジャー_居宅_申請済み
        dlg_居宅介護支援_支援費自動計算.利用者数_予防_申請中 = i以下のケアマネジャー_予防_申請中
        dlg_居宅介護支援_支援費自動計算.利用者数_予防_申請済み = i以下のケアマネジャー_予防_申請済み
        dlg_居宅介護支援_支援費自動計算.勤務時間延べ時間数 = Me.m居宅支援費_計算情報_勤務延べ時間数
        dlg_居宅介護支援_支援費自動計算.職員_設定済み_人数 = m職員_設定済_人数
        dlg_居宅介護支援_支援費自動計算.職員_未設定_人数 = m職員_未設定_人数

        dlg_居宅介護支援_支援費自動計算.常勤換算値_現在値 = Me.m居宅支援費_計算情報_常勤換算算定員数
        dlg_居宅介護支援_支援費自動計算.給付管理平均_件数 = Me.m居宅支援費_計算情報_給付管理平均_件数
        dlg_居宅介護支援_支援費自動計算.給付管理_延べ件数 = Me.m居宅支援費_計算情報_給付管理延べ件数
        dlg_居宅介護支援_支援費自動計算.勤務_延べ時間数 = Me.m居宅支援費_計算情報_勤務延べ時間数
        dlg_居宅介護支援_支援費自動計算.自動計算後の支援費Ⅰ_人数 = Me.m居宅支援費_自動計算_支援費Ⅰ_件数
        dlg_居宅介護支援_支援費自動計算.自動計算後の支援費Ⅱ_人数 = Me.m居宅支援費_自動計算_支援費Ⅱ_件数
        dlg_居宅介護支援_支援費自動計算.自動計算後の支援費Ⅲ_人数 = Me.m居宅支援費_自動計算_支援費Ⅲ_件数

    End Sub

    ''' <summary>
    ''' Rewrites the fee level of every row from the figures of calc必要な数値. Eligible users are ranked
    ''' by contract date, and 予防 users count 0.5 ahead of the care users.
    ''' </summary>
    Private Sub calc居宅介護支援費を居宅利用者に適用()
        Dim i As Integer
        Dim y As Integer
        Dim z As Double
        Dim 利用者List() As c一覧表示_データクラス

        Dim m支援費2_基準件数 As Double
        Dim m支援費3_基準件数 As Double
        Dim i利用者数 As Double
        Dim sienhi As String

        If Not m並べ替え後に支援費を再計算する Then
            Exit Sub
        End If
        '要支援の利用者を除いた実際の数（実人数）
        Call calc必要な数値()
        '介護度の高い順に支援費3,支援費2の順位付けをする
        ReDim 利用者List(m利用者_全利用者List.Length - 1)
        ' Works on a copy, so the display order of m利用者_全利用者List stays unchanged. The copy holds
        ' the same row objects, so the fee changes show on screen.
        Array.Copy(m利用者_全利用者List, 利用者List, m利用者_全利用者List.Length)
        ' The comparer reads the shared mSort表示順, so it is set to 0 (contract date) for this sort
        ' and restored afterwards.
        y = mSort表示順
        mSort表示順 = 0
        Array.Sort(Of c一覧表示_データクラス)(利用者List, New cSort表示順())
        mSort表示順 = y
        ' Default thresholds above the number of users. With an average below 40, z can never
        ' reach them, so every eligible user gets Ⅰ.
        m支援費2_基準件数 = Math.Max(40, 利用者List.Length + 1)
        m支援費3_基準件数 = Math.Max(60, 利用者List.Length + 1)
        i利用者数 = Math.Max(40, 利用者List.Length)
        sienhi = "2.Ⅱ"
        If 60 <= Me.m居宅支援費_計算情報_給付管理平均_件数 Then
            sienhi = "3.Ⅲ"
        End If
        If 0 = Me.m居宅支援費_計算情報_給付管理平均_件数 Then
            i利用者数 = 99999
        ElseIf 40 <= Me.m居宅支援費_計算情報_給付管理平均_件数 Then
            i利用者数 = Fix(40 * Me.m居宅支援費_計算情報_常勤換算算定員数)
            m支援費2_基準件数 = Fix(40 * Me.m居宅支援費_計算情報_常勤換算算定員数)
            If 60 <= Me.m居宅支援費_計算情報_給付管理平均_件数 Then
                m支援費3_基準件数 = Fix(60 * Me.m居宅支援費_計算情報_常勤換算算定員数)
            End If
        End If
        Dim is以下のケアマネジャーで予防利用者を除く_件数 As Boolean
        Dim is以下データなし利用者 As Boolean
        ' z starts with 0.5 for each used 予防 user who counts under the same eligibility test.
        z = 0
        For i = 0 To 利用者List.Length - 1
            is以下のケアマネジャーで予防利用者を除く_件数 = False
            If 利用者List(i).居宅支援_Is設定不可 Then
                is以下のケアマネジャーで予防利用者を除く_件数 = True
            Else
                If Not mIs居宅支援費_申請中を含む Then
                    If 0 = InStr(利用者List(i).被保険者証データ.SinseiKubun, "認定") Then
                        is以下のケアマネジャーで予防利用者を除く_件数 = True
                    End If
                End If
            End If
            If 利用者List(i).被保険者証データ.IsYobo AndAlso Not is以下のケアマネジャーで予防利用者を除く_件数 Then

                If Not 利用者List(i).居宅支援_Is未利用 Then
                    z += 0.5
                End If
            End If
        Next
        Dim m支援費2_利用者数 As Integer
        Dim m支援費3_利用者数 As Integer
        Dim m支援費1_利用者数 As Integer
        m支援費1_利用者数 = 0
        m支援費2_利用者数 = 0
        m支援費3_利用者数 = 0

        ' Care users then take ranks z in contract-date order. Example: 1.0 full-time equivalent,
        ' average 45, 10 予防 users (z = 5) and 45 care users among 55 rows. Ⅱ starts at 40 and Ⅲ
        ' stays at 60, so z 6 to 39 give 34 users Ⅰ and z 40 to 50 give 11 users Ⅱ.
        For i = 0 To 利用者List.Length - 1
            is以下データなし利用者 = False
            If 利用者List(i).居宅支援_Is設定不可 Then
                is以下データなし利用者 = True
            Else
                If Not mIs居宅支援費_申請中を含む Then
                    If 0 = InStr(利用者List(i).被保険者証データ.SinseiKubun, "認定") Then
                        is以下データなし利用者 = True
                    End If
                End If
            End If

            If Not 利用者List(i).被保険者証データ.IsYobo AndAlso Not is以下データなし利用者 AndAlso Not 利用者List(i).居宅支援_Is未利用 Then
                '--------------------
                z += 1
                If z < m支援費2_基準件数 AndAlso z < m支援費3_基準件数 Then
                    利用者List(i).居宅支援_居宅介護支援費 = "1.Ⅰ"
                    m支援費1_利用者数 += 1
                    System.Diagnostics.Debug.Print("Ⅰ：" & 利用者List(i).Dis利用者名)

                ElseIf z < m支援費3_基準件数 Then
                    利用者List(i).居宅支援_居宅介護支援費 = "2.Ⅱ"
                    m支援費2_利用者数 += 1
                    System.Diagnostics.Debug.Print("Ⅱ：" & 利用者List(i).Dis利用者名)


                Else
                    利用者List(i).居宅支援_居宅介護支援費 = "3.Ⅲ"
                    m支援費3_利用者数 += 1

                End If

                利用者List(i).居宅支援_Is変更あり = True

            Else
                利用者List(i).居宅支援_居宅介護支援費 = ""
            End If
        Next
    End Sub
    ''' <summary>
    ''' Adds this screen's filters to the base match: staff, the hide-unused option and the 申請区分
    ''' choice. A row must pass every filter that is set.
    ''' </summary>
    Public Overrides Function Is条件_一致(id As c一覧表示_データクラス) As Boolean

        Is条件_一致 = MyBase.Is条件_一致(id)
        If Is条件_一致 Then
            If Option担当者 <> "" Then
                If id.担当者 <> Option担当者 Then
                    Return False
                End If
            End If
            If "" <> Option対象外を非表示 Then
                If id.居宅支援_Is未利用 OrElse id.居宅支援_Is設定不可 Then
                    Return False
                End If
            End If

            ' The "申請中" choice keeps cards containing 申請中. The "認定済み" choice keeps cards
            ' containing 認定, and a missing card fails either choice.
            If "" <> Option被保険者証の申請区分 Then
                If id.被保険者証データ Is Nothing Then
                    Return False
                End If
                If 0 < InStr(Option被保険者証の申請区分, "申請中") Then
                    If 0 = InStr(id.被保険者証データ.SinseiKubun, "申請中") Then
                        Return False
                    End If
                ElseIf 0 < InStr(Option被保険者証の申請区分, "認定") Then
                    If 0 = InStr(id.被保険者証データ.SinseiKubun, "認定") Then
                        Return False
                    End If

                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Rows without cached user data are not drawn.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        If id.利用者キャッシュデータ IsNot Nothing Then
            show表示行_編集(cd, id)
        End If
    End Sub
    ''' <summary>
    ''' Builds the display item list for one row: name, 申請区分, care level, contract date and a fee
    ''' label. Inactive rows also get gray add-on texts placed where the combo buttons sit.
    ''' </summary>
    Private Sub show表示行_編集(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim s As String
        Dim mayBlue As Boolean
        Dim c As System.Drawing.Color
        Dim fontS As Integer

        ' An empty update key is replaced by "#なし#" plus a GUID, so every row item gets a distinct
        ' key.
        s = id.内部キー_更新キー
        If "" = s Then
            s = "#なし#" & System.Guid.NewGuid.ToString
        End If
        cd = New c一覧ComboData(False, "", "", s)
        Dim sy As cデータ_ログイン
        Dim 文字色 As System.Drawing.Color = System.Drawing.Color.Black
        fontS = 2
        ' Name cut to 13 half-width characters.
        s = fc.s文字関係.Mid_半角文字数指定(id.利用者キャッシュデータ.simei, 13, False)
        Dim カラー_管理者委託色 As System.Drawing.Color = Color.FromArgb(156, 149, 54)
        sy = mCashManager.Get職員情報(id.利用者キャッシュデータ.TantosyaId)
        ' Name colour priority: outsourced care manager in the 包括支援版, then inactive (dark red),
        ' unused (brown) and 予防 (blue).
        If m認証.Is包括支援版 AndAlso sy.委託先_介護支援専門員 Then
            '外部委託のケアマネジャーは区別して表示する
            文字色 = カラー_管理者委託色
        Else
            If id.利用者キャッシュデータ.IsYuko = False Then
                文字色 = Color.FromArgb(192, 0, 0)
            ElseIf id.居宅支援_Is未利用 Then
                文字色 = Color.FromArgb(128, 64, 0)
                '-------------------
            ElseIf id.被保険者証データ.IsYobo Then
                文字色 = Color.Blue
            End If
        End If
        ' The fourth argument carries column offsets (2, 85, 135, 187, 243, and the extra
        ' controls' left values), so items line up with the headings.
        cd._MyAddItem(s, True, 文字色, fontS)
        c = System.Drawing.Color.Black
        mayBlue = False
        fontS = 85
        ' 申請中 shows in green, 認定済 in black, and anything else in dark red. The dark-red case sets
        ' mayBlue, which later replaces the fee label with dashes for non-予防 users.
        If 0 < InStr(id.被保険者証データ.SinseiKubun, "申請中") Then
            s = "申請中"
            c = System.Drawing.Color.Green
        ElseIf 0 < InStr(id.被保険者証データ.SinseiKubun, "認定済") Then
            s = "認定済"
        Else
            s = "その他"
            c = Color.FromArgb(192, 0, 0)
            mayBlue = True
        End If
        cd._MyAddItem(s, True, c, 85)

        c = System.Drawing.Color.Black
        If id.被保険者証データ.IsYobo Then
            c = System.Drawing.Color.Blue
        End If
        fontS = 135
        cd._MyAddItem(id.要介護度, True, c, 135)
        c = 文字色
        fontS = 187
        cd._MyAddItem(fc.d日付関係.__和暦HYYdotMMdotDD_内部用(id.居宅支援_契約日), True, c, fontS)

        c = 文字色
        s = ""
        fontS = 145
        If Not id.利用者キャッシュデータ.IsYuko Then
            c = Color.FromArgb(192, 0, 0)
        End If
        ' Fee label order: unused rows show 実績なし or 暫定状態, unrecognised 申請区分 shows dashes, 予防 shows
        ' 【予防】 or 【委託】, and the rest show 支援費Ⅰ to Ⅲ.
        If id.居宅支援_Is未利用 Then
            If "#なし#" = Mid(id.内部キー_更新キー, 1, 4) OrElse 0 = mAdo.Null2Int(id.居宅支援_合計_利用単位数) Then
                s = " 実績なし "
            Else

                s = " 暫定状態 "
            End If
        ElseIf Not id.被保険者証データ.IsYobo AndAlso mayBlue Then
            s = " -------- "
        ElseIf id.被保険者証データ.IsYobo Then
            c = Color.FromArgb(128, 128, 128)
            If m認証.Is包括支援版 AndAlso sy.委託先_介護支援専門員 Then
                c = カラー_管理者委託色
                s = " 【委託】"
            Else
                s = " 【予防】"
            End If
        Else
            If 2 = fc.ToInt(id.居宅支援_居宅介護支援費, False) Then
                s = " 支援費Ⅱ"
            ElseIf 3 = fc.ToInt(id.居宅支援_居宅介護支援費, False) Then
                s = " 支援費Ⅲ"
            Else
                s = " 支援費Ⅰ"
            End If
        End If
        fontS = 243
        cd._MyAddItem(s, True, c, fontS)

        ' Inactive rows that have an insured number and no その他 get gray texts at the combo
        ' positions for each set value.
        If Not id.利用者キャッシュデータ.IsYuko AndAlso id.被保険者証データ IsNot Nothing Then
            If "" <> id.被保険者証データ.HihoNo AndAlso 0 = InStr(id.被保険者証データ.SinseiKubun, "その他") Then
                Dim col加算色 As Color = Color.Gray
                '加算(1)：初回加算
                If 2 = fc.ToInt(id.居宅支援_初回加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(1).left)
                End If
                fontS = mExtraCntlList(2).left
                '加算(2)：退院・退所加算
                If 2 = fc.ToInt(id.居宅支援_退院_退所加算, False) Then
                    cd._MyAddItem("１回", True, col加算色, fontS)
                ElseIf 3 = fc.ToInt(id.居宅支援_退院_退所加算, False) Then
                    cd._MyAddItem("２回", True, col加算色, fontS)
                ElseIf 4 = fc.ToInt(id.居宅支援_退院_退所加算, False) Then
                    cd._MyAddItem("３回", True, col加算色, fontS - 11)
                End If
                '加算(3)：認知症加算
                If 2 = fc.ToInt(id.居宅支援_認知症加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(3).left)
                End If

                '加算(4)：独居高齢者加算
                If 2 = fc.ToInt(id.居宅支援_独居高齢者加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(4).left)
                End If

                '加算(5)：中山間地域
                If 2 = fc.ToInt(id.居宅支援_中山間地域加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(5).left)
                End If
                '入院時連携加算
                If 2 = fc.ToInt(id.居宅支援_入院時連携加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(6).left)
                End If
                '緊急時カンファレンス加算
                If 2 = fc.ToInt(id.居宅支援_緊急時カンファレンス加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(7).left)
                End If

                '小規模多機能連携加算
                If 2 = fc.ToInt(id.居宅支援_小規模多機能連携加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(8).left)
                End If
                '複合型サービス連携加算
                If 2 = fc.ToInt(id.居宅支援_複合型サービス連携加算, False) Then
                    cd._MyAddItem("該当", True, col加算色, mExtraCntlList(9).left)
                End If
                fontS = mExtraCntlList(10).left
                '運営基準減算
                If 2 = fc.ToInt(id.居宅支援_運営基準減算, False) Then
                    cd._MyAddItem("該当", True, col加算色, fontS)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the summary. calc必要な数値 runs first, then add-ons are counted over the displayed
    ''' rows, skipping rows that cannot be set or have zero units. 予防 rows count only 初回加算 and
    ''' 小規模連携.
    ''' </summary>
    Public Overrides Sub Show表示件数()
        MyBase.Show表示件数()
        With クライアントForm
            .Label52.Text = ""
            calc必要な数値()
            Dim 項目別件数(Me.m合計件数List.Length - 1) As Integer

            For Each id As c一覧表示_データクラス In Me.表示データリスト
                If id.居宅支援_Is設定不可 Then
                    Continue For
                End If
                If 0 = id.居宅支援_合計_利用単位数 Then
                    Continue For
                End If
                If 2 <= fc.ToInt(id.居宅支援_初回加算, False) Then
                    項目別件数(0) += 1
                End If
                If id.被保険者証データ.IsYobo = False Then
                    If 2 <= fc.ToInt(id.居宅支援_退院_退所加算, False) Then
                        項目別件数(1) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_認知症加算, False) Then
                        項目別件数(2) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_独居高齢者加算, False) Then
                        項目別件数(3) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_中山間地域加算, False) Then
                        項目別件数(4) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_入院時連携加算, False) Then
                        項目別件数(5) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_緊急時カンファレンス加算, False) Then
                        項目別件数(6) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_複合型サービス連携加算, False) Then
                        項目別件数(8) += 1
                    End If
                    If 2 <= fc.ToInt(id.居宅支援_運営基準減算, False) Then
                        項目別件数(9) += 1
                    End If

                End If
                If 2 <= fc.ToInt(id.居宅支援_小規模多機能連携加算, False) Then
                    項目別件数(7) += 1
                End If

            Next
            Dim hoge As Integer
            ' The ten labels in m合計件数List match setting columns 1 to 10 in order.
            For hoge = 0 To Me.m合計件数List.Length - 1
                Me.m合計件数List(hoge).Text = "計 " & Format(項目別件数(hoge), "##0") & " 件"
            Next
            .Label52.Text = Format(Me.m居宅支援費_計算情報_給付管理延べ件数, "##0.0") & "件"

            .Label43.Text = Format(Me.m居宅支援費_計算情報_支援費Ⅰ_件数, "##0") & "件"
            .Label44.Text = Format(Me.m居宅支援費_計算情報_支援費Ⅱ_件数, "##0") & "件"
            .Label15.Text = Format(Me.m居宅支援費_計算情報_支援費Ⅲ_件数, "##0") & "件"
            .Label22.Text = .Label52.Text
            .Label24.Text = Format(Me.m居宅支援費_計算情報_給付管理平均_件数, "#0.0") & "件"
            .Label47.Text = Format(Me.m居宅支援費_計算情報_常勤換算算定員数, "##0.0") & "人"

            .Label7.Text = "(" & Format(Me.m居宅支援費_自動計算_支援費Ⅰ_件数, "##0") & "件)"
            .Label45.Text = "(" & Format(Me.m居宅支援費_自動計算_支援費Ⅱ_件数, "##0") & "件)"
            .Label9.Text = "(" & Format(Me.m居宅支援費_自動計算_支援費Ⅲ_件数, "##0") & "件)"

            ' Each 要確認 label shows when the current count of its fee level differs from the
            ' automatic count.
            .lbl要確認_支援費Ⅰ.Visible = Not (Me.m居宅支援費_計算情報_支援費Ⅰ_件数 = Me.m居宅支援費_自動計算_支援費Ⅰ_件数)
            .lbl要確認_支援費Ⅱ.Visible = Not (Me.m居宅支援費_計算情報_支援費Ⅱ_件数 = Me.m居宅支援費_自動計算_支援費Ⅱ_件数)
            .lbl要確認_支援費Ⅲ.Visible = Not (Me.m居宅支援費_計算情報_支援費Ⅲ_件数 = Me.m居宅支援費_自動計算_支援費Ⅲ_件数)
        End With
    End Sub
    ''' <summary>
    ''' Loads the office-level radio settings for a month from the saved records, or from the office
    ''' master when there is none. It also zeroes the working hours so the next createRiyosyaList
    ''' recomputes them.
    ''' </summary>
    Private Sub show居宅サービス事業所_対象年月_加減算情報(ByVal i対象年月 As Date)
        Dim i As Integer
        Dim ji1 As cデータ_実績事象 = Nothing
        Dim ji2 As cデータ_実績事象 = Nothing
        Dim ji事業所 As cCashJigyosyo
        Dim 比べる As Integer
        比べる = fc.d日付関係.西暦YM_Int(i対象年月)
        m居宅支援費_計算情報_勤務延べ時間数 = 0

        For Each d As cデータ_実績事象 In mCashManager.mJissekiJisyo
            With d
                If 200904 > fc.d日付関係.西暦YM_Int(.TaisyoBi) Then Continue For
                '対象年月日にぴったりだったらそれを取得
                If fc.d日付関係.西暦YM_Int(.TaisyoBi) = 比べる AndAlso 3 = fc.ToInt(.Jisyo, False) Then
                    ji1 = d
                    Exit For
                End If
                If fc.d日付関係.西暦YM_Int(.TaisyoBi) < 比べる AndAlso 3 = fc.ToInt(.Jisyo, False) Then
                    '対象年月日にぴったりが居なかったら直近の前を入れる
                    If ji2 Is Nothing Then
                        ji2 = d
                    ElseIf ji2.TaisyoBi < .TaisyoBi Then
                        ji2 = d
                    End If
                End If

            End With
        Next

        If ji1 Is Nothing Then
            ji1 = ji2
        End If
        ji事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(43))
        ' Entries 49, 44 and 48 of TaisyoService select the radios: below 2 picks the first radio
        ' of the group, 2 or 3 the others. InvokeSaveData writes these same keyed strings.
        If ji1 IsNot Nothing Then
            With ji1
                i = fc.ToInt(.TaisyoService(49), False)
                クライアントForm.RadioButton3.Checked = (i < 2)
                クライアントForm.RadioButton4.Checked = (2 = i)
                クライアントForm.RadioButton5.Checked = (3 = i)

                i = fc.ToInt(.TaisyoService(44), False)
                クライアントForm.RadioButton1.Checked = (i < 2)
                クライアントForm.RadioButton2.Checked = (2 = i)
                i = fc.ToInt(.TaisyoService(48), False)
                クライアントForm.RadioButton7.Checked = (i < 2)
                クライアントForm.RadioButton6.Checked = (2 = i)
                クライアントForm.Label20.Text = CStr(IIf(2 = fc.ToInt(ji事業所.詳細_サービス計画_中山間地域事業所, False), "該当", "非該当"))
            End With
        Else
            ' With no saved record, 特定事業所加算 comes from the office master and the other two groups
            ' fall back to their defaults, with 中山間 following Label20.
            If 1 < fc.ToInt(ji事業所.詳細_サービス計画_特定事業所加算, False) Then
                クライアントForm.RadioButton4.Checked = (2 = fc.ToInt(ji事業所.詳細_サービス計画_特定事業所加算, False))
                クライアントForm.RadioButton5.Checked = (3 = fc.ToInt(ji事業所.詳細_サービス計画_特定事業所加算, False))
            Else
                クライアントForm.RadioButton3.Checked = True
            End If
            クライアントForm.RadioButton1.Checked = True
            If "該当" = クライアントForm.Label20.Text Then
                クライアントForm.RadioButton6.Checked = True
            Else
                クライアントForm.RadioButton7.Checked = True
            End If

        End If

        ' The 中山間 group is locked while the office is marked 2 for 特別地域 and the first choice is
        ' checked.
        If 2 = fc.ToInt(ji事業所.詳細_サービス計画_特別地域, False) AndAlso クライアントForm.RadioButton7.Checked Then
            クライアントForm.RadioButton7.Parent.Enabled = False
        Else
            クライアントForm.RadioButton7.Parent.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' After the base class refilters, all per-row extra controls are hidden.
    ''' </summary>
    Public Overrides Sub Renew表示用リストBy条件一致()
        'リスト更新（一旦追加コントロール見えなくする）

        MyBase.Renew表示用リストBy条件一致()
        Me.クライアントForm.My一覧SelectListコントロール付き1._ShowAllButton(False)

    End Sub

    Private Sub show合計_金額と件数()

    End Sub

    ''' <summary>
    ''' Saves under a user lock. It writes the month's kind-3 record from the radios, then writes
    ''' all eleven columns for rows marked changed. The lock is released or cancelled in Finally,
    ''' and the cache reloads only on success.
    ''' </summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim your As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim IsSuccess As Boolean = False
        Try
            With your

                '------------------------
                Dim y As Integer = fc.d日付関係.西暦YM_Int(Me.mクリック直前_Cmb対象年月日)
                Dim mGamen As New cデータ_実績事象
                Dim is既存データ As Boolean = False
                ' Reuses the existing kind-3 record for the month if one is found; otherwise a new
                ' record is filled.
                For Each mtd As cデータ_実績事象 In mCashManager.mJissekiJisyo
                    If y = fc.d日付関係.西暦YM_Int(mtd.TaisyoBi) Then
                        If 3 = fc.ToInt(mtd.Jisyo, False) Then
                            mGamen = mtd
                            is既存データ = True
                            Exit For
                        End If
                    End If
                Next
                With mGamen
                    ' The radios are stored as keyed strings that show居宅サービス事業所_対象年月_加減算情報 reads
                    ' back with fc.ToInt.
                    .TaisyoBi = fc.d日付関係.西暦YM_Int2Date月初(y)
                    .TaisyoService(44) = CStr(IIf(クライアントForm.RadioButton1.Checked, "1.なし", "2.あり"))
                    .TaisyoService(48) = CStr(IIf(クライアントForm.RadioButton7.Checked, "1.非該当", "2.該当"))
                    .TaisyoService(49) = CStr(IIf(クライアントForm.RadioButton3.Checked, "1.なし", CStr(IIf(クライアントForm.RadioButton4.Checked, "2.加算（Ⅰ）", "3.加算（Ⅱ）"))))

                End With
                ' Opens the month's kind-3 rows for update; SaveData_Ado_居宅介護支援_加減算 then writes
                ' mGamen through that recordset.
                .GetRs_Update("T_実績管理_月単位_加減算情報", String.Format("[対象日] = '{0}' And SubString([事象], 1, 1) = '3'", fc.d日付関係.西暦YM_Int2Date月初(y)))
                Call mGamen.SaveData_Ado_居宅介護支援_加減算(your)

                Dim s As New cSqlString
                Dim ri1 As c一覧表示_データクラス
                Dim ri2 As c一覧表示_データクラス
                ' Keys of changed rows that have a non-empty 更新キー are collected as a quoted list
                ' for the update query.
                For Each ri1 In Me.m利用者_全利用者List
                    If ri1.内部キー_更新キー = "" Then Continue For
                    If ri1.居宅支援_Is変更あり Then
                        s.Add(ri1.内部キー_更新キー, True, "'", ",", "")
                    End If
                Next
                .GetRs_Update("T_実績管理_月単位情報", s.Text("更新キー", False, False))

                ' For each record, the row with the same 更新キー has all eleven columns written, and
                ' its change flag is cleared.
                Do While Not .EOF
                    For Each ri2 In Me.m利用者_全利用者List
                        With ri2
                            If .内部キー_更新キー = your.GetString("更新キー") Then
                                your.SetString(enカラム情報.居宅介護支援費.ToString(), .居宅支援_居宅介護支援費)
                                your.SetString(enカラム情報.居宅介護支援_初回加算.ToString(), .居宅支援_初回加算)
                                your.SetString(enカラム情報.退院_退所加算.ToString(), .居宅支援_退院_退所加算)
                                your.SetString(enカラム情報.認知症加算.ToString(), .居宅支援_認知症加算)
                                your.SetString(enカラム情報.独居高齢者加算.ToString(), .居宅支援_独居高齢者加算)
                                your.SetString(enカラム情報.中山間地域_サービス提供加算.ToString(), .居宅支援_中山間地域加算)
                                your.SetString(enカラム情報.入院時連携加算.ToString(), .居宅支援_入院時連携加算)
                                your.SetString(enカラム情報.緊急時カンファレンス連携加算.ToString(), .居宅支援_緊急時カンファレンス加算)
                                your.SetString(enカラム情報.複合型サービス連携加算.ToString(), .居宅支援_複合型サービス連携加算)
                                your.SetString(enカラム情報.小規模多機能連携加算.ToString(), .居宅支援_小規模多機能連携加算)
                                your.SetString(enカラム情報.H15_43_運営基準減算.ToString(), .居宅支援_運営基準減算)
                                your.Update()
                                .居宅支援_Is変更あり = False
                                Exit For
                            End If
                        End With
                    Next
                    .MoveNext()
                Loop
                mCashManager.Update管理情報_利用者基本(your, "", False)
                mCashManager.Update管理情報_実績事象(your)
                IsSuccess = True
                '------------------------
            End With

        Catch ex As Exception
            PropLog.ErrCatchMsg = ex.Message & vbCr & ex.StackTrace
        Finally
            ' On failure the lock is cancelled and the error logged; on success it is released and
            ' the cache reloaded.
            If Not IsSuccess Then
                mLock.CancelLockDB(your)
            Else
                mLock.UnLockDB(your, "", Nothing)
            End If
            If Not IsSuccess Then
                PropLog.ExceptionLog("実績 居宅介護支援版 加算設定:データ保存")
            Else
                mCashManager.ReloadCashData(False)
            End If
        End Try

        ' On failure the save button and IsUpdate are left as they were, so the user can retry.
        If Not IsSuccess Then Return False
        SetForm保存ボタン(False)
        IsUpdate = False
        Return True
    End Function
    ''' <summary>
    ''' This screen uses no shared category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
    Private Sub makeCmb申請区分(cmb As System.Windows.Forms.ComboBox)
        With cmb
            .Items.Clear()
            '
            .Items.Add(New cComboData("(全て)", ""))
            ' "認定済み" contains 認定, which is what Is条件_一致 looks for.
            .Items.Add(New cComboData("認定済のみ", "認定済み"))
            .Items.Add(New cComboData("申請中のみ", "申請中"))
            .SelectedIndex = 0

            .Width += 6
        End With
    End Sub

    Private Sub クライアントForm_cmb申請区分Click(sender As Object, e As EventArgs)
        Option被保険者証の申請区分 = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
        refresh一覧()
    End Sub
    ''' <summary>
    ''' 表示順（契約日・利用者名・要介護度）でソートする
    ''' </summary>
    ''' <remarks></remarks>
    Private Class cSort表示順
        Implements IComparer(Of c一覧表示_データクラス)
        ''' <summary>
        ''' Null rows sort first. Otherwise up to three keys are compared in the order chosen by the
        ''' shared mSort表示順, and the first difference decides.
        ''' </summary>
        Public Function Compare(ByVal x As c一覧表示_データクラス, _
                                ByVal y As c一覧表示_データクラス) As Integer Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス).Compare
            If (x Is Nothing) AndAlso (y Is Nothing) Then
                Return 0
            ElseIf (x Is Nothing) AndAlso (y IsNot Nothing) Then
                Return -1
            ElseIf (x IsNot Nothing) AndAlso (y Is Nothing) Then
                Return 1
            Else
                Dim getSortNo As Integer
                Dim getSortNo2 As Integer
                ' Order 0 is contract date, care level, name; 1 is name, care level, contract
                ' date; 2 is care level, name, contract date.
                Dim SortOrder() As Integer = New Integer() {0, 2, 1}
                If 1 = mSort表示順 Then
                    SortOrder = New Integer() {1, 2, 0}
                ElseIf 2 = mSort表示順 Then
                    SortOrder = New Integer() {2, 1, 0}
                End If
                For Each idx As Integer In SortOrder
                    Select Case idx
                        ' Earlier contract dates come first; a tie falls through to the next key.
                        Case 0
                            '契約日
                            If x.居宅支援_契約日 < y.居宅支援_契約日 Then
                                Return -1
                            ElseIf x.居宅支援_契約日 > y.居宅支援_契約日 Then
                                Return 1
                            End If
                        ' Name readings are compared in binary order after f_Adjustソート用_姓名.
                        Case 1
                            '利用者のフリガナ
                            If StrComp(cCashComparer(Of c一覧表示_データクラス).f_Adjustソート用_姓名(x.利用者キャッシュデータ.simeiKana_Trimなし), cCashComparer(Of c一覧表示_データクラス).f_Adjustソート用_姓名(y.利用者キャッシュデータ.simeiKana_Trimなし), CompareMethod.Binary) < 0 Then
                                Return -1
                            ElseIf StrComp(cCashComparer(Of c一覧表示_データクラス).f_Adjustソート用_姓名(x.利用者キャッシュデータ.simeiKana_Trimなし), cCashComparer(Of c一覧表示_データクラス).f_Adjustソート用_姓名(y.利用者キャッシュデータ.simeiKana_Trimなし), CompareMethod.Binary) > 0 Then
                                Return 1
                            End If
                        Case 2
                            ' Care levels map to 11, 12 and 21 to 25. A larger code returns -1, so
                            ' higher care levels sort first.
                            getSortNo = 11    'm未認定
                            getSortNo2 = 11    'm未認定
                            If "要支援２" = x.要介護度 Then
                                getSortNo = 12
                            End If

                            If "要介護１" = x.要介護度 Then
                                getSortNo = 21
                            End If
                            If "要介護２" = x.要介護度 Then
                                getSortNo = 22
                            End If
                            If "要介護３" = x.要介護度 Then
                                getSortNo = 23
                            End If
                            If "要介護４" = x.要介護度 Then
                                getSortNo = 24
                            End If
                            If "要介護５" = x.要介護度 Then
                                getSortNo = 25
                            End If
                            If "要支援２" = y.要介護度 Then
                                getSortNo2 = 12
                            End If
                            If "要介護１" = y.要介護度 Then
                                getSortNo2 = 21
                            End If
                            If "要介護２" = y.要介護度 Then
                                getSortNo2 = 22
                            End If
                            If "要介護３" = y.要介護度 Then
                                getSortNo2 = 23
                            End If
                            If "要介護４" = y.要介護度 Then
                                getSortNo2 = 24
                            End If
                            If "要介護５" = y.要介護度 Then
                                getSortNo2 = 25
                            End If
                            If (getSortNo < getSortNo2) Then
                                Return 1
                            ElseIf (getSortNo > getSortNo2) Then
                                Return -1
                            End If
                    End Select

                Next
                ' All keys equal gives 0.
                Return 0
            End If
        End Function
    End Class


    Private Class c一覧_実績_加減算データ
        ''' <summary>
        ''' 表示元になったキャッシュデータへのリンク
        ''' </summary>
        ''' <remarks></remarks>
        Public cr As cCashRiyosya
        ''' <summary>
        ''' このデータは変更情報を含んでいる
        ''' </summary>
        ''' <remarks></remarks>
        Public Is更新あり As Boolean
        '----------------------------------------
        Public Is未利用 As Boolean
        ''' <summary>
        ''' 一覧表示キー兼 利用者マスター参照へのリンク
        ''' </summary>
        ''' <remarks></remarks>
        Public FK_利用者 As String
        Public 利用者名 As String
        Public 要介護度 As String
        '---------------------------------------------
        Public Is予防 As Boolean
        ''' <summary>
        ''' 種類単位数５桁＋単位未満上2桁
        ''' </summary>
        ''' <remarks></remarks>
        Public 利用単位数 As Integer

        ''' <summary>
        ''' 当月の支払い情報
        ''' </summary>
        ''' <remarks></remarks>
        Public 実績_メイン As c請求_月単位情報
    End Class
    ''' <summary>
    ''' Column order 0 to 10 is shared by the combo definitions, the combo callbacks and the print
    ''' columns. Each member's ToString is also the database column name read in createRiyosyaList
    ''' and written in InvokeSaveData. __最終カラム__ is the column count (11).
    ''' </summary>
    Private Enum enカラム情報
        居宅介護支援費 = 0
        居宅介護支援_初回加算
        退院_退所加算
        認知症加算
        独居高齢者加算
        中山間地域_サービス提供加算
        入院時連携加算
        緊急時カンファレンス連携加算
        小規模多機能連携加算
        複合型サービス連携加算
        H15_43_運営基準減算
        __最終カラム__
    End Enum
End Class
