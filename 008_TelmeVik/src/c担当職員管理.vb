''' <summary>
''' Shows one month of service records for the selected user in a button grid. Each of six staff
''' combo boxes is a column, the operator marks or clears which staff serve each record, and the
''' result is written back to T_実績管理_居宅_月間. createRiyosyaList loads the month chosen in cmb基準年月 into
''' m利用者日付別_全利用者List, and Renew表示用リストBy条件一致 narrows it to m利用者日付別_画面表示用List by 更新キー; the grid,
''' totals, print and save all read the narrowed list. Each record holds four staff slots, with
''' "---" for an empty slot. The six column choices in m選択済み_担当職員コードList are saved per user and
''' service to a history file and reloaded by getヒストリ, while mIsIgnoreEvent and mIsIgnoreRenew
''' suppress handlers and refreshes during programmatic filling.
''' </summary>
Public Class c担当職員管理
    Inherits c一覧表示_基本クラス

#Region "印刷処理"
    ''' <summary>
    ''' Builds every page into m印刷処理.PrintDataListOfList before the preview opens, then shows the
    ''' page range from 0 to the last index. The list is replaced first, so pages from an earlier
    ''' print are not carried over. The month comes from mFirstCare_共通情報 as 和暦 text. The staff
    ''' columns, the displayed records and the per-column totals are the same arrays that drive the
    ''' screen, so the printout matches the grid at the moment of printing.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim p As New c印刷プレビュー(en.印刷_方向.よこ, "付帯サービス一覧表")

        Dim isCancel As Boolean

        Print担当職員管理一覧(m印刷処理.PrintableSize.Width, _
           fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected担当職員管理_基準年月日, False), _
           mFirstCare_共通情報.Selected利用者Key, _
           Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類, _
           m選択済み_担当職員コードList, m利用者日付別_画面表示用List, m担当職員件数List)

        p.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        Return isCancel
    End Function
    ''' <summary>
    ''' Lays out the records 30 to a page. The counter i日付 runs from 1 to 30: at 1 a new page starts
    ''' with a header, and after the 30th body row the page is added and the counter restarts.
    ''' RefTop is passed ByRef, so PrintHeader and each PrintBody call move it down for the next
    ''' cells. For example, 65 records give pages of 30, 30 and 5, and the third page is still open
    ''' when the footer is added.
    ''' </summary>
    Private Sub Print担当職員管理一覧(ByVal PrintWidth As Integer, _
                                 ByVal d基準年月 As String, ByVal selected利用者 As String, ByVal Selectedサービス種類 As Integer, _
                                 ByVal mSelected担当職員List() As String, _
                                 ByVal m日付別List() As c担当職員管理.c一覧_日常業務_担当者管理, ByVal mNow件数List() As Integer)
        Dim i日付 As Integer
        Dim PrintDataList As New List(Of c印刷_Cell)

        i日付 = 1
        Dim RefTop As Integer

        Dim PageNo As Integer
        For i As Integer = 0 To m日付別List.Length - 1
            If i日付 = 1 Then
                '新しくページを作る時
                PageNo += 1
                RefTop = 0
                PrintDataList = New List(Of c印刷_Cell)

                Me.PrintHeader(RefTop, PrintDataList, PrintWidth, Selectedサービス種類, selected利用者, d基準年月, mSelected担当職員List, PageNo)
                Me.PrintBody(RefTop, PrintDataList, PrintWidth, m日付別List(i), mSelected担当職員List)
            Else
                ' On the 30th row the page is closed. Setting i日付 to 0 lets the increment below
                ' bring it back to 1, so the next record opens a fresh page with its own header
                ' and page number.
                If i日付 = 30 Then
                    '現在のデータを出力
                    Me.PrintBody(RefTop, PrintDataList, PrintWidth, m日付別List(i), mSelected担当職員List)
                    m印刷処理.PrintDataListOfList.Add(PrintDataList)
                    i日付 = 0
                Else
                    '現在データを作る
                    Me.PrintBody(RefTop, PrintDataList, PrintWidth, m日付別List(i), mSelected担当職員List)
                End If

            End If

            i日付 += 1
        Next

        ' The footer goes onto the last open page. When there are no rows, that page holds only
        ' the footer and has no header. A last page closed at 30 rows is already added and is not
        ' added again.
        Me.PrintFooter(RefTop, PrintDataList, PrintWidth, m日付別List.Length, mNow件数List)

        ' For example, exactly 30 records leave i日付 at 1, so the footer cells join the list that
        ' was already added as page 1. 31 records leave it at 2, so the second page, holding one
        ' row and the footer, is added here.
        If i日付 <> 1 OrElse m日付別List.Length = 0 Then m印刷処理.PrintDataListOfList.Add(PrintDataList)

    End Sub
    ''' <summary>
    ''' Adds one page's header cells: the print date and page number at the right, the user name and
    ''' month on the left, the centred title, a grey band, the fixed column headings, and one
    ''' heading per staff column. Each cell after the first is produced by CellCopy from the
    ''' previous cell in a given direction, then only the properties that differ are set. RefTop
    ''' comes back 40 below the bottom of the last heading, which is where PrintBody starts the
    ''' first row.
    ''' </summary>
    Private Sub PrintHeader(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), _
                       ByVal PrintWidth As Integer, ByVal Selectedサービス種類 As Integer, ByVal Selected利用者名 As String, ByVal Selected基準年月 As String, _
                       ByVal mSelected担当職員List() As String, ByVal ページ番号 As Integer)
        Dim mBackFrame() As String
        Dim aFrameColor As Color
        Dim BackImageName As String


        Dim CopyTop As Integer
        Dim p As c印刷_Cell
        Dim p2 As c印刷_Cell

        aFrameColor = mBrivariaModule.mPrintBackColor_Gray
        BackImageName = ""
        ReDim mBackFrame(0)
        Dim DaySpan As Integer

        p = New c印刷_Cell
        PrintDataList.Add(p)
        With p
            .NoFrame = True
            .Text1 = "印刷：" & fc.d日付関係.和暦YMD(Now, False)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .left = PrintWidth

            .top = 0
            CopyTop = .top

            .width = 0
            .height = 40
        End With
        ' The page number cell is copied downward from the print-date cell and pushed another 10
        ' down, so the two stack at the right edge.
        p2 = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p2
            .top += 10
            .Text1 = CStr(ページ番号) & "ページ"
        End With


        p = New c印刷_Cell
        PrintDataList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .left = 0

            .top = CopyTop

            .width = 0
            .height = 40

        End With

        p2 = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p2
            ' The caller passes the user key in this parameter, and the printed name is the simei
            ' looked up from it in the cache.
            .Text1 = "利用者名：" & mCashManager.Get利用者情報(Selected利用者名).simei
        End With

        p2 = p2.CellCopy(p2, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p2
            .left += 500
            .Text1 = Selected基準年月
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .Fontsize = 9
            .FontBold = False
            .FontColor = Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1110
            .width = PrintWidth - .left
            .height = 40

        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True

            ' The title is the service name without its number plus 担当職員一覧表, and 介護予防 is put in
            ' front when Option居宅予防 is 2.
            .Text1 = c請求_基本.Getサービス種類名称(Selectedサービス種類, en.Getサービス種類名称_オプション.番号なし) & " 担当職員一覧表"
            If Me.Option居宅予防 = 2 Then .Text1 = "介護予防" & .Text1

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True

            .left = 0
            .width = PrintWidth
            .height = 50

        End With

        '尾幅の２行前
        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p
            .BackColor = aFrameColor
            .NoFrame = True

            .left = CopyTop
            .height = 20
            .width = PrintWidth
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p
            .top += 30
            .left += 50
            .Fontsize = 10
            .FontBold = False
            .BackColor = Color.White

            .Text1 = "月日"
            .width = 240
            .height = 40

        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .Text1 = "開始-終了"
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .Text1 = "介護保険サービス名称"
            .width = 450
        End With


        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .Text1 = "職員数"
            .width = 150
        End With


        ' All six staff headings are laid out even when a column is empty, so they line up with
        ' the six marker columns that PrintBody writes. Only slots not holding "---" get a staff
        ' name.
        For i = 0 To 5
            p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)

            If mSelected担当職員List(i) <> "---" Then
                With p
                    .NoFrame = True
                    .Text1 = mCashManager.Get職員情報(mSelected担当職員List(i)).氏名
                    .width = 250
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With

            End If

        Next


        RefTop = p.top + p.height + 40

    End Sub
    ''' <summary>
    ''' Adds one record row: a zero-height rule at RefTop, then the date with a one-character
    ''' weekday, the start-end time, the service name, the number of filled staff slots, and six
    ''' marker cells. RefTop is moved to the bottom of the date cell, so consecutive calls stack the
    ''' rows without the caller tracking heights.
    ''' </summary>
    Private Sub PrintBody(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), _
                        ByVal PrintWidth As Integer, ByVal i利用者データ As c担当職員管理.c一覧_日常業務_担当者管理, _
                        ByVal mSelected担当職員List() As String)
        Dim SetHeight As Integer
        Dim p As c印刷_Cell
        Dim Daicyou As String
        Dim is存在 As Boolean

        p = New c印刷_Cell
        PrintDataList.Add(p)
        With p
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p
            .AttrLine = False
            .NoFrame = True
            .height = 45
            .width = 250
            .left = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Mid(...,1,1) keeps only the first character of the weekday string, as the screen's
            ' Display1行分 also does.
            .Text1 = fc.d日付関係.和暦MD(i利用者データ.サービス日, False) & "(" & Mid(fc.d日付関係.曜日_String(i利用者データ.サービス日), 1, 1) & ")"
        End With

        RefTop = p.top + p.height


        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .Text1 = fc.d日付関係.時間HM(i利用者データ.開始時間, False) & "-" & fc.d日付関係.時間HM(i利用者データ.終了時間, False)
            ' Records of the 宿泊 kind print an empty time range instead of start-end.
            If i利用者データ.小規模多機能サービス種別 = en.小規模多機能サービス種別.宿泊 Then .Text1 = ""
            .width = 240
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .Text1 = i利用者データ.サービス名称
            .width = 450
        End With

        SetHeight = 0
        ' Counts the slots that are not "---". For slots A, ---, B, --- the count is 2 and prints
        ' as a three-character half-width field followed by 件. A count of zero leaves the cell
        ' blank.
        Dim SetDaicyou As Integer = 0
        For Each Daicyou2 As String In i利用者データ.担当職員コードList
            Daicyou = Daicyou2
            If Daicyou <> "---" Then SetDaicyou += 1
        Next

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            If SetDaicyou <> 0 Then
                .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(SetDaicyou), 3, False) & " 件"
            End If
            .width = 100
        End With

        ' A column gets 該当 when any non-empty slot of the record equals that column's selected
        ' code. A column holding "---" never matches, because "---" slots are skipped before the
        ' comparison.
        For i = 0 To 5
            p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
            is存在 = False
            With p
                .NoFrame = True
                For Each Daicyou2 As String In i利用者データ.担当職員コードList
                    Daicyou = Daicyou2
                    If Daicyou <> "---" Then
                        If Daicyou = mSelected担当職員List(i) Then
                            is存在 = True
                        End If
                    End If

                Next

                If is存在 Then
                    .Text1 = "該当"
                Else
                    .Text1 = ""
                End If
                .width = 250
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With
        Next

    End Sub
    ''' <summary>
    ''' Adds the closing rules, the number of records and 合計, then the six column totals from
    ''' mSelected付帯サービス件数List, leaving zero totals blank. サービス件数 is the length of the whole record
    ''' list rather than the page's row count, so it is the total for the whole printout.
    ''' </summary>
    Private Sub PrintFooter(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), _
                       ByVal PrintWidth As Integer, ByVal サービス件数 As Integer, ByVal mSelected付帯サービス件数List() As Integer)
        Dim p As c印刷_Cell

        p = New c印刷_Cell
        PrintDataList.Add(p)
        With p
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With

        ' A second rule is copied at the same spot and moved 4 down, so the footer opens with a
        ' pair of lines.
        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With p
            .top += 4
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With p
            .AttrLine = False
            .NoFrame = True
            .left = 160
            .height = 45
            .width = 80
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "介護保険サービス件数：" & CStr(サービス件数) & "件"
        End With

        p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With p
            .left = 800
            .Text1 = "合計："
        End With


        For i = 0 To 5
            p = p.CellCopy(p, PrintDataList, en.印刷セル_コピー方向.右, 1)

            With p

                ' Only the first total is pinned at 1150. The rest follow it to the right through
                ' CellCopy, each 250 wide like the body's marker columns.
                If i = 0 Then .left = 1150
                If mSelected付帯サービス件数List(i) <> 0 Then .Text1 = CStr(mSelected付帯サービス件数List(i)) & " 件"
                .width = 250
            End With

        Next

    End Sub

#End Region


    Public Overrides Function Getフォーム_クライアント() As Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property
    ''' <summary>
    ''' The list control the base class works with is the inner SelectList of the 付帯 grid control.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1
        End Get
    End Property
    ''' <summary>
    ''' This screen supplies none of these base-class controls: yomi selector, month combo, 居宅 and
    ''' 予防 buttons, office and staff combos, invalid checkbox. Each property returns Nothing, and
    ''' the month combo cmb基準年月 is wired by this class itself.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所情報combo() As System.Windows.Forms.ComboBox
        Get
            'このコンボボックスは、ただ一つでなければならない重要なコンボボックスです
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            'このコンボボックスは、ただ一つでなければならない重要なコンボボックスです
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' The setter ignores a value that mAdo.isNullDate treats as null, so Option基準年月 keeps its
    ''' previous month.
    ''' </summary>
    Public Overrides Property 画面_基準年月() As Date
        Get
            Return Me.Option基準年月
        End Get
        Set(ByVal value As Date)
            If mAdo.isNullDate(value) = False Then
                Me.Option基準年月 = value
            End If
        End Set
    End Property
    Public Overrides ReadOnly Property 画面_Myサービス種類Button() As Myサービス種類ボタン
        Get
            Return クライアントForm.Myサービス種類ボタン1
        End Get
    End Property

    ''' <summary>
    ''' mData is a dummy data object whose 更新キー is set to a new GUID in the constructor.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    ''' <summary>
    ''' The form is created with the instance, so its controls exist before the constructor attaches
    ''' handlers to them.
    ''' </summary>
    Private クライアントForm As New f担当職員管理()
    Private mPageNo As Integer
    ''' <summary>
    ''' Six staff columns. initControls sizes m選択済み_担当職員コードList from this value, and the grid builds
    ''' this many buttons per row.
    ''' </summary>
    Private m一行当りのボタン数 As Integer = 6
    ''' <summary>
    ''' The service type and kind selected before the latest service-button click. The outgoing
    ''' column choices are saved under the history file name built from these values.
    ''' </summary>
    Private mクリック直前_小規模多機能サービス種別 As en.小規模多機能サービス種別
    Private mクリック直前_サービス種類 As Integer
    Private mIs強制クリックモード As Boolean
    ''' <summary>
    ''' Sets up the screen in order: register the form with Run, attach handlers, gather the six
    ''' staff combos, total labels and bulk buttons into arrays, then run initControls and the first
    ''' createRiyosyaList. mIsIgnoreEvent stays True throughout, so SelectedIndexChanged events
    ''' raised while combos are filled do nothing. mIsIgnoreRenew keeps refresh一覧 from running
    ''' during the first load. Any exception is shown with its stack trace in a message box instead
    ''' of being rethrown.
    ''' </summary>
    Public Sub New()
        mData.更新キー = System.Guid.NewGuid().ToString()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Using aWaitCursor As New cWaitカーソル(クライアントForm, True)
            With クライアントForm
                Try
                    mIsIgnoreEvent = True
                    mPageNo = Run.PageNo

                    AddHandler .btn保存.Click, AddressOf Click_保存ボタン
                    AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click

                    .My一覧SelectList_日常業務_付帯1._MyIsポップアップメニューなし = True

                    AddHandler .My一覧SelectList_日常業務_付帯1._MyButtonClick, AddressOf クライアントForm_My一覧_付帯_ButtonClick
                    AddHandler .My一覧SelectList_日常業務_付帯1._MyPost付帯サービスボタン_該当情報, AddressOf クライアントForm_My一覧_付帯_キャプション決定

                    Dim i As Integer
                    ' The order of this array sets the column index used throughout: combo i is
                    ' grid column i, label i shows its total, and bulk button i acts on it.
                    ' setCombo担当職員 fills these combos with staff.
                    Dim c担当職員Cmb() As System.Windows.Forms.ComboBox = New System.Windows.Forms.ComboBox() _
                        { _
                        .cmb介護保険サービス名称1, _
                        .cmb介護保険サービス名称2, _
                        .cmb介護保険サービス名称3, _
                        .cmb介護保険サービス名称4, _
                        .cmb介護保険サービス名称5, _
                        .cmb介護保険サービス名称6 _
                        }
                    ReDim mCmb担当職員List(c担当職員Cmb.Length - 1)
                    For i = 0 To c担当職員Cmb.Length - 1
                        mCmb担当職員List(i) = c担当職員Cmb(i)
                        mCmb担当職員List(i).DropDownWidth = 200
                        AddHandler mCmb担当職員List(i).SelectedIndexChanged, AddressOf クライアントForm_cmb担当職員Click
                    Next

                    Dim c合計件数() As System.Windows.Forms.Label = New System.Windows.Forms.Label() _
                        { _
                        .Label1, _
                        .Label3, _
                        .Label6, _
                        .Label10, _
                        .Label11, _
                        .Label14 _
                        }

                    Dim j As Integer
                    ReDim m合計件数List(c合計件数.Length - 1)
                    For j = 0 To c合計件数.Length - 1
                        m合計件数List(j) = c合計件数(j)
                    Next

                    Dim c一括設定() As System.Windows.Forms.Button = New System.Windows.Forms.Button() _
                        { _
                        .btn一括設定1, _
                        .btn一括設定2, _
                        .btn一括設定3, _
                        .btn一括設定4, _
                        .btn一括設定5, _
                        .btn一括設定6 _
                        }
                    Dim k As Integer
                    ReDim m一括設定ボタンList(c一括設定.Length - 1)
                    For k = 0 To c一括設定.Length - 1
                        m一括設定ボタンList(k) = c一括設定(k)
                        AddHandler m一括設定ボタンList(k).Click, AddressOf クライアントForm_btn一括設定Click
                    Next

                    AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
                    AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click

                    initControls()

                    ' The first load runs with refresh一覧 blocked. The displayed list is then built
                    ' by the base class's later list handling rather than inside this constructor.
                    mIsIgnoreRenew = True
                    createRiyosyaList()
                    mIsIgnoreRenew = False

                    mIsIgnoreEvent = False
                Catch ex As Exception
                    MsgBox("日常業務 担当職員管理 でエラー - " & ex.Message & vbCr & ex.StackTrace)
                    If fc._IsDebug Then Stop
                End Try
            End With
        End Using

    End Sub
    ''' <summary>
    ''' Runs after the base start. The staff summary combo cmb担当職員一覧 is visible only when the ini
    ''' debug flag is set, and the month label and combo are brought to the front so other controls
    ''' do not cover them.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        With クライアントForm
            .cmb担当職員一覧.Visible = PropIni.IsDebug担当職員コンボ表示

            .lbl基準年月.BringToFront()
            .cmb基準年月.BringToFront()

            show氏名()

        End With
    End Sub
    ''' <summary>
    ''' Switches to another user. An empty key does nothing. Otherwise the key is stored, the name
    ''' labels are refreshed, and when the user list carries a month, that month is selected in
    ''' cmb基準年月. If that month is already selected, assigning SelectedItem would raise no change
    ''' event, so the month handler is called directly to force the reload.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        Dim cdText As cComboData

        If PK_Key = "" Then
        Else
            mFirstCare_共通情報.Selected利用者Key = PK_Key
            Me.show氏名()
            IsUpdate = False
            If mAdo.isNullDate(m利用者リスト.RiyosyaListOptionNengetu) = False Then
                For Each cdText In クライアントForm.cmb基準年月.Items
                    If CDate(cdText.内部キー) = m利用者リスト.RiyosyaListOptionNengetu Then
                        If cdText.Equals(クライアントForm.cmb基準年月.SelectedItem) Then
                            Me.クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, System.EventArgs.Empty)
                        Else
                            クライアントForm.cmb基準年月.SelectedItem = cdText
                        End If

                        Exit For
                    End If
                Next
            End If
        End If


    End Sub
    Private Sub show氏名()
        Dim cr As cCashRiyosya
        cr = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .lbl姓_かな.Text = cr.KanaSei
            .lbl名_かな.Text = cr.KanaMei
            .lbl姓.Text = cr.Sei
            .lbl名.Text = cr.Mei
        End With
    End Sub
    ''' <summary>
    ''' Places the grid buttons under the first staff combo: its Left plus its parent's Left, one
    ''' pixel above the grid, and two pixels wider than the combo. It also fills the month combo
    ''' with the remembered year-month (0 means none stored), sizes the six column choices, and
    ''' hands the save and print buttons to the base fields.
    ''' </summary>
    Private Sub initControls()

        With クライアントForm
            .My一覧SelectList_日常業務_付帯1._CreateButton(m一行当りのボタン数, .cmb介護保険サービス名称1.Left + .cmb介護保険サービス名称1.Parent.Left, .My一覧SelectList_日常業務_付帯1.Top - 1, .cmb介護保険サービス名称1.Width + 2)

            Dim k As Integer = 0
            If 0 <> mFirstCare_共通情報.Selected基準年月 Then k = mFirstCare_共通情報.Selected基準年月
            c統計情報.MakeCombo基準年月(.cmb基準年月, k)

            ' ReDim clears any earlier column choices. createRiyosyaList reloads them from history
            ' for the current user and service.
            ReDim m選択済み_担当職員コードList(m一行当りのボタン数 - 1)
            mBtn保存 = .btn保存
            mBtn印刷 = .btn印刷

        End With

    End Sub

    Private mData As New cデータ_担当職員管理_ダミー()


#Region "Click"
    ''' <summary>
    ''' Both radios share this handler, and the sender decides the caption of all six bulk buttons.
    ''' The bulk click handler reads radio一括解除 and radio一括設定 again itself, so the captions are only
    ''' a label for the user.
    ''' </summary>
    Private Sub クライアントForm_radio一括関連Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            For Each ctl As System.Windows.Forms.Button In m一括設定ボタンList
                If sender.Equals(.radio一括設定) Then
                    ctl.Text = "一括設定"
                Else
                    ctl.Text = "一括解除"
                End If
            Next
        End With

    End Sub
    ''' <summary>
    ''' A month change reloads the records unless events are suppressed. The chosen date is stored
    ''' in mFirstCare_共通情報 only when its year-month differs, and Selected基準年月 keeps that month as an
    ''' integer for initControls to restore.
    ''' </summary>
    Private Sub クライアントForm_cmb基準年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent = False Then
            createRiyosyaList()
        End If


        With クライアントForm
            If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected担当職員管理_基準年月日) <> fc.d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)) Then
                mFirstCare_共通情報.Selected担当職員管理_基準年月日 = CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
                mFirstCare_共通情報.Selected基準年月 = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected担当職員管理_基準年月日)

            End If

        End With

    End Sub

    Private mCmb担当職員List() As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Refills all six staff combos with valid staff sorted by kana, each combo starting with a
    ''' blank entry, and reselects each column's stored code. With a specific service selected, a
    ''' staff member needs a non-empty GetTantoService for it; 77 or 73 replaces the service in
    ''' those editions, and 99 skips the test. With all services (0), staff appear only if they have
    ''' any of 11 to 17, or 77 or 73 in those editions.
    ''' </summary>
    Private Sub setCombo担当職員()
        ' Starts with room for indexes 0–100 and grows as needed. The array is trimmed below to the number of eligible staff.
        Dim m職員List(100) As cデータ_ログイン
        ' -1 means none found yet. If no staff qualify, ReDim Preserve to -1 leaves an empty
        ' array, and every combo gets only the blank entry.
        Dim syokuinCnt As Integer = -1
        Dim mIsデフォルト As Boolean = (0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類)
        With クライアントForm
            '２０１２年４月１０日　ヘルパーを表示する
            For Each syo As cデータ_ログイン In mCashManager.mSyokuinJoho
                If syo Is Nothing Then Continue For
                If syo.IsYuko = False Then Continue For

                Dim is対象 As Boolean = True
                If 0 < Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                    Dim mSyubetu As Integer = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
                    If fc.Is複合型サービス版_認証済み Then
                        mSyubetu = 77
                    ElseIf fc.Is小規模多機能版_認証済み Then
                        mSyubetu = 73
                    End If
                    ' 99 : 介護保険外
                    '   99は、フラグが立たないのでデフォルトとする
                    If 99 <> mSyubetu Then
                        is対象 = ("" <> syo.GetTantoService(mSyubetu))
                        mIsデフォルト = False
                    End If

                End If

                If is対象 Then
                    Dim 介護保険外職員を表示する As Boolean = True

                    '2015/8/13　介護保険外は表示する

                    If mIsデフォルト Then
                        ' 介護保険外を作るかのチェックがはいっていなければ
                        介護保険外職員を表示する = False
                        For i1 As Integer = 11 To 17
                            If "" <> syo.GetTantoService(i1) Then
                                介護保険外職員を表示する = True
                                Exit For
                            End If
                        Next
                        ' 複合型サービス:77 小規模多機能:73のいずれか
                        If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
                            If fc.Is複合型サービス版_認証済み Then
                                If "" <> syo.GetTantoService(77) Then 介護保険外職員を表示する = True
                            Else
                                If "" <> syo.GetTantoService(73) Then 介護保険外職員を表示する = True
                            End If
                        End If
                    End If

                    If 介護保険外職員を表示する Then
                        syokuinCnt += 1
                        ' The capacity doubles on overflow. Storing index 101 resizes the array to
                        ' indexes 0 to 202, and the ReDim after the loop trims it to the count
                        ' actually used.
                        If syokuinCnt > UBound(m職員List) Then ReDim Preserve m職員List(syokuinCnt * 2)
                        m職員List(syokuinCnt) = syo
                    End If
                End If

            Next

            ReDim Preserve m職員List(syokuinCnt)

            Dim mList(UBound(m職員List)) As String

            For i As Integer = 0 To m職員List.Length - 1
                mList(i) = m職員List(i).SeiFurigana & " " & m職員List(i).MeiFurigana
            Next

            ' Sorting with keys reorders m職員List together with the furigana strings, so the staff
            ' appear in sei-then-mei kana order.
            Array.Sort(mList, m職員List)

            ' Clearing and refilling the combos raises SelectedIndexChanged, so events are
            ' suppressed here to keep クライアントForm_cmb担当職員Click from treating the refill as a user
            ' choice.
            mIsIgnoreEvent = True
            For i As Integer = 0 To mCmb担当職員List.Length - 1
                With mCmb担当職員List(i).Items
                    .Clear()
                    .Add(New cComboData("", ""))
                    For Each syo As cデータ_ログイン In m職員List

                        .Add(New cComboData(syo.Sei & " " & syo.Mei, syo.SyokuinCode))
                        ' Reselecting the entry whose code matches restores the column. A code
                        ' that is no longer eligible leaves the combo with no selection, because
                        ' Clear reset its index, while m選択済み_担当職員コードList still holds that code.
                        If syo.SyokuinCode = m選択済み_担当職員コードList(i) Then
                            mCmb担当職員List(i).SelectedIndex = mCmb担当職員List(i).Items.Count - 1
                            m選択済み_担当職員コードList(i) = syo.SyokuinCode
                        End If


                    Next

                End With

            Next


            mIsIgnoreEvent = False
        End With

    End Sub
    ''' <summary>
    ''' Runs before the service selection changes. After the base check, the user-list save hook
    ''' stores the current column choices in history. Moving to service 11 is refused when a
    ''' helper-assign authorization number is set, with a message pointing the user to ヘルパーアサイン.
    ''' </summary>
    Public Overrides Sub evMyサービス種類Button_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
        MyBase.evMyサービス種類Button_Clicking(sender, isCancel)
        Me.カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel Then
        Else
            If 11 = クライアントForm.Myサービス種類ボタン1._選択しようとしている_サービス種類 Then
                If isヘルパーアサイン認証済による無効(11) Then
                    MsgBox("担当職員(ヘルパー)の割当ては、ヘルパーアサインで行ってください。")
                    isCancel = True

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs after the service selection has changed. The six current choices are saved under the
    ''' previous service's file name; for example, service 5 with no kind gives 担当職員管理_05, and kind
    ''' 2 gives 担当職員管理_05_2. The previous-selection fields then take the new service, and unless
    ''' events are ignored the new service's choices are loaded from history, the combos refilled
    ''' and the records reloaded.
    ''' </summary>
    Public Overrides Sub evMyサービス種類Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.evMyサービス種類Button_Click(sender, e)

        '2015.9.27 6ツに増やす
        Dim mSelect介護保険サービス名称() As String = New String(mCmb担当職員List.Length - 1) {}

        Dim i As Integer
        For i = 0 To mCmb担当職員List.Length - 1
            If mCmb担当職員List(i).SelectedItem Is Nothing Then
                mSelect介護保険サービス名称(i) = ""
            ElseIf mCmb担当職員List(i).SelectedIndex = 0 Then
                mSelect介護保険サービス名称(i) = ""
            Else
                mSelect介護保険サービス名称(i) = CType(mCmb担当職員List(i).SelectedItem, cComboData).内部キー
            End If
        Next

        ' The file name uses the service that was selected before this click, because the combos
        ' still show that service's staff.
        Dim 保存FileName As String = Format(mクリック直前_サービス種類, "00")

        If mクリック直前_小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義 Then
            保存FileName = 保存FileName & "_" & Format(CInt(mクリック直前_小規模多機能サービス種別), "0")
        End If

        c付帯サービス設定と表示.Save利用者別ヒストリ("担当職員管理_" & 保存FileName, mクリック直前_FK_利用者, mSelect介護保険サービス名称)

        mクリック直前_サービス種類 = Me.selectedサービス種類ボタン番号()
        mクリック直前_小規模多機能サービス種別 = Me.selectedサービス種類ボタン番号_小規模多機能サービス種別()

        If mIsIgnoreEvent = False Then
            For i = 0 To m選択済み_担当職員コードList.Length - 1
                m選択済み_担当職員コードList(i) = getヒストリ(i)
            Next
            setCombo担当職員()
            createRiyosyaList()

        End If

    End Sub
    ''' <summary>
    ''' Handles a change in one staff column, ignoring it while events are suppressed or the combo
    ''' is hidden. The loop finds the column index and its previous code. If the new staff member is
    ''' already chosen in another column, a message is shown and the combo goes back to the previous
    ''' code, or to no selection if that code is not among its items. Otherwise the new code is
    ''' stored, all combos are refilled and the list is reloaded.
    ''' </summary>
    Private Sub クライアントForm_cmb担当職員Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim idx As Integer
        Dim mToday_SyainID As String
        Dim mSelectedInternalKey As String = ""
        Dim cdFind As cComboData
        If mIsIgnoreEvent Then Exit Sub
        If CType(sender, System.Windows.Forms.Control).Visible = False Then Exit Sub

        cdFind = CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, cComboData)

        idx = 0
        mSelectedInternalKey = ""
        For idx = 0 To mCmb担当職員List.Length - 1
            If sender.Equals(mCmb担当職員List(idx)) Then
                mSelectedInternalKey = m選択済み_担当職員コードList(idx)
                Exit For
            End If
        Next
        mToday_SyainID = ""

        ' Choosing the blank entry gives an empty key. That skips the duplicate check and clears
        ' the column's stored code.
        If CType(sender, System.Windows.Forms.ComboBox).SelectedItem IsNot Nothing Then mToday_SyainID = CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, cComboData).内部キー

        If "" <> mToday_SyainID Then
            For i As Integer = 0 To mCmb担当職員List.Length - 1
                Dim tmp As System.Windows.Forms.ComboBox = mCmb担当職員List(i)
                If sender.Equals(tmp) Then
                Else
                    If "" <> mToday_SyainID Then
                        If tmp.SelectedItem IsNot Nothing AndAlso _
                            mToday_SyainID = CType(tmp.SelectedItem, cComboData).内部キー Then
                            MsgBox("すでに、他の場所で選択済みです。")
                            Dim cd2 As cComboData
                            With CType(sender, System.Windows.Forms.ComboBox)
                                For Each cd2 In .Items
                                    If cd2.内部キー = mSelectedInternalKey Then
                                        mIsIgnoreEvent = True
                                        .SelectedItem = cd2
                                        mIsIgnoreEvent = False
                                        Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()
                                        Exit Sub
                                    End If
                                Next
                            End With
                            mIsIgnoreEvent = True
                            CType(sender, System.Windows.Forms.ComboBox).SelectedItem = Nothing
                            mIsIgnoreEvent = False

                            Exit Sub
                        End If
                    End If
                End If

            Next

        End If

        Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()


        m選択済み_担当職員コードList(idx) = mToday_SyainID
        Me.setCombo担当職員()
        Me.refresh一覧()

    End Sub

#Region "My一覧制御"
    ''' <summary>
    ''' The grid asks this callback for cell (row, column). It reports is該当 with count 1 when the
    ''' row's record has the column's staff code in any slot. It reports is無効 when the first two
    ''' digits of the record's 6-digit code fall under the helper-assign rule. An out-of-range row
    ''' or column, or a column with nothing selected, leaves every output at its cleared value.
    ''' </summary>
    Private Sub クライアントForm_My一覧_付帯_キャプション決定(ByVal sender As MyButton, ByVal 行Idx As Integer, ByVal 列Idx As Integer, ByRef is該当 As Boolean, ByRef is無効 As Boolean, ByRef o個数 As Integer, ByRef oキャプション文字列 As String, ByRef oツールチップ文字列 As String)
        is該当 = False
        is無効 = False
        o個数 = 0
        oキャプション文字列 = ""
        oツールチップ文字列 = ""

        If 行Idx > m利用者日付別_画面表示用List.Length - 1 Then
            Exit Sub
        End If
        If 列Idx > m一行当りのボタン数 - 1 Then
            Exit Sub
        End If
        If mCmb担当職員List(列Idx).SelectedItem Is Nothing Then
            Exit Sub
        End If
        is無効 = Me.isヘルパーアサイン認証済による無効(fc.ToInt(Mid(m利用者日付別_画面表示用List(行Idx).サービスコード6桁, 1, 2), False))

        Dim s担当職員内部コード = CType(mCmb担当職員List(列Idx).SelectedItem, cComboData).内部キー
        For Each s As String In m利用者日付別_画面表示用List(行Idx).担当職員コードList
            If s担当職員内部コード = s Then
                is該当 = True
                o個数 = 1
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' True when a helper-assign authorization number is configured and the service type is 11 or
    ''' 61. The same test greys out grid cells, stops service 11 from being chosen, and makes bulk
    ''' setting skip rows.
    ''' </summary>
    Private Function isヘルパーアサイン認証済による無効(ByVal syurui As Integer) As Boolean
        Return ("" <> PropDB.FC_ヘルパーアサイン認証番号 _
               AndAlso (11 = syurui OrElse 61 = syurui))

    End Function
    ''' <summary>
    ''' Toggles one cell. A button whose text is "---" is unassigned, so the click marks it and adds
    ''' the column's staff code to the record; any other text clears it and removes the code. The
    ''' record object is the same one held in m利用者日付別_全利用者List, so this change is what
    ''' InvokeSaveData later compares and writes.
    ''' </summary>
    Private Sub クライアントForm_My一覧_付帯_ButtonClick(ByVal sender As MyButton, ByVal itemsIdx As Integer, ByVal cd As cComboData, ByVal column As Integer)
        If 0 <= column AndAlso column <= mCmb担当職員List.Length - 1 Then
            If mCmb担当職員List(column).SelectedItem Is Nothing Then
                MsgBox("「担当職員" & CStr(column + 1) & "」を選択してください")
                Exit Sub
            End If

            Dim sSyainNaibuKey As String = CType(mCmb担当職員List(column).SelectedItem, cComboData).内部キー

            If "---" = sender._My文字列 Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 1)
                Me.set担当職員コード(m利用者日付別_画面表示用List(itemsIdx), sSyainNaibuKey, True)
            Else
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                Me.set担当職員コード(m利用者日付別_画面表示用List(itemsIdx), sSyainNaibuKey, False)

            End If
            Me.IsUpdate = True

        End If

    End Sub

    ''' <summary>
    ''' Returns True when every displayed record falls under the helper-assign rule, and also when
    ''' no records are displayed. A single other record makes it False.
    ''' </summary>
    Private Function isHelperAssign() As Boolean

        For i As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
            If Not isヘルパーアサイン認証済による無効(fc.ToInt(Mid(m利用者日付別_画面表示用List(i).サービスコード6桁, 1, 2), False)) Then
                Return False
            End If
        Next

        Return True

    End Function
    ''' <summary>
    ''' Finds the column of the clicked bulk button and checks that a staff member is chosen there.
    ''' It refuses when every row is a helper-assign row, and asks for confirmation. It then sets or
    ''' clears that staff member on each displayed record outside the helper-assign rule, following
    ''' radio一括設定. For example, 10 rows of which 3 are type 11 under an authorization number change
    ''' 7 rows.
    ''' </summary>
    Private Sub クライアントForm_btn一括設定Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To m一括設定ボタンList.Length - 1
            If sender.Equals(m一括設定ボタンList(i)) Then
                If mCmb担当職員List(i).SelectedItem Is Nothing Then
                    MsgBox("「担当職員" & CStr(i + 1) & "」を選択してください")
                    Exit For
                End If
                If isHelperAssign() Then
                    MsgBox("担当職員(ヘルパー)の割当ては、ヘルパーアサインで行ってください。")
                    Exit For
                End If
                Dim sAction As String
                sAction = "設定"
                If クライアントForm.radio一括解除.Checked Then
                    sAction = "解除"
                End If
                If MsgBox("「" & CType(mCmb担当職員List(i).SelectedItem, cComboData).表示テキスト情報(0).表示テキスト & "」さんの一括" & sAction & "を行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit For

                For j As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
                    Dim bSet As Boolean = クライアントForm.radio一括設定.Checked
                    If isヘルパーアサイン認証済による無効(fc.ToInt(Mid(m利用者日付別_画面表示用List(j).サービスコード6桁, 1, 2), False)) Then
                        Continue For
                    End If
                    Me.set担当職員コード(m利用者日付別_画面表示用List(j), CType(mCmb担当職員List(i).SelectedItem, cComboData).内部キー, bSet)
                    Me.IsUpdate = True
                Next

                ' mIsIgnoreRenew is reset so the refresh below runs even if an earlier load left
                ' it set.
                mIsIgnoreRenew = False
                Me.refresh一覧()
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Clearing replaces only the first slot equal to the code with "---". Every call, set or
    ''' clear, recomputes the column totals shown under the grid.
    ''' </summary>
    Private Sub set担当職員コード(ByRef o一覧利用者データ As c担当職員管理.c一覧_日常業務_担当者管理, ByVal i担当職員コード As String, ByVal isSet As Boolean)
        Dim Idx As Integer
        If isSet = False Then
            For Idx = 0 To o一覧利用者データ.担当職員コードList.Length - 1
                If i担当職員コード = o一覧利用者データ.担当職員コードList(Idx) Then
                    If isSet = False Then
                        o一覧利用者データ.担当職員コードList(Idx) = "---"
                        Exit For
                    End If
                End If
            Next
        Else
            ' Setting does nothing when a slot already holds this code, and otherwise fills the
            ' first empty slot. When all four hold other staff, nothing is added.
            If Array.IndexOf(o一覧利用者データ.担当職員コードList, i担当職員コード) < 0 Then
                ' For example, slots A, ---, B, --- with C set become A, C, B, ---, so the first
                ' empty slot is filled.
                For Idx = 0 To o一覧利用者データ.担当職員コードList.Length - 1
                    If "---" = o一覧利用者データ.担当職員コードList(Idx) OrElse _
                        i担当職員コード = o一覧利用者データ.担当職員コードList(Idx) Then
                        o一覧利用者データ.担当職員コードList(Idx) = i担当職員コード
                        Exit For
                    End If
                Next
            End If

        End If

        Me.show合計_金額と件数()

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Reloads the month's records. It builds a filter of service type and own-office pairs, reads
    ''' the month-level billing data, then reads each service record of the month and recomputes its
    ''' code from that data. For each record it keeps up to four assigned staff, resolves the
    ''' service name and hides some kinds. Kept records are sorted and passed to the base list
    ''' through Make初期データリスト, and the column choices are reloaded from history, the combos refilled
    ''' and the grid refreshed.
    ''' </summary>
    Private Sub createRiyosyaList()
        Dim aWaitCursor As cWaitカーソル

        aWaitCursor = New cWaitカーソル(Run.メインフレームForm, True)
        Try
            With クライアントForm
                .My一覧SelectList_日常業務_付帯1._ShowAllButton(False)
                Me.UnSelect()
                Dim strAdd As String = ""
                Dim 対象月初日 As Date = fc.d日付関係.月初(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー))
                ' Giving the month end the time 23:59:59 lets Between include records that start
                ' during the last day. For a month ending on the 30th, the range runs to the 30th
                ' at 23:59:59.
                Dim 対象月末日 As Date = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.月末(対象月初日)) & " 23:59:59")
                Dim 全サービス表示 As Boolean = (0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類)

                If "" <> mFirstCare_共通情報.Selected利用者Key Then

                    ' Single quotes in the user key are doubled so the key sits inside the SQL
                    ' literal as one value.
                    strAdd = String.Format(" And [FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key.Replace("'", "''"))

                Else
                    strAdd = " And [更新キー] Is Null"
                End If
                Dim mSqlText As String = ""

                If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
                    mクリック直前_小規模多機能サービス種別 = Me.selectedサービス種類ボタン番号_小規模多機能サービス種別
                End If

                Dim cSqlS As New cSqlString
                Dim s As String
                ' Service types 11 to 99 are scanned, skipping 43 and 46. In the 複合型 or 小規模多機能
                ' editions the first pass adds 77, or 73 and 75, plus 99 when all services or 99
                ' are chosen, and then leaves the loop. In other editions, showing all services
                ' adds each type that has an own office. Otherwise only the selected type and its
                ' 予防 counterpart are added, the counterpart only when it has an office.
                For Idx As Integer = 11 To 99

                    Dim sc As Integer
                    Dim FK_Service As String

                    If 43 = Idx OrElse 46 = Idx Then
                        Continue For
                    End If

                    If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
                        '複合、小規模なら、全てを表示するわけだ
                        Dim sc2 As Integer = 73
                        If fc.Is複合型サービス版_認証済み Then
                            sc2 = 77
                            cSqlS.Add(CStr(sc2), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(sc2))
                        Else
                            sc = 75
                            cSqlS.Add(CStr(sc2), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(sc2))
                            cSqlS.Add(CStr(sc), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(sc))
                        End If

                        If 全サービス表示 OrElse _
                            99 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                            '介護保険外
                            If 99 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                                ' Selecting 99 in these editions discards the 77, 73 or 75 pairs,
                                ' so only 99 records are read.
                                cSqlS = New cSqlString
                            End If

                            cSqlS.Add(CStr(99), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(99))
                        End If
                        Exit For
                    Else
                        FK_Service = mCashManager.認証適用後のサービス種類別自社FK_事業所List(Idx)
                        If 全サービス表示 Then
                            If "" <> FK_Service Then
                                cSqlS.Add(CStr(Idx), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(Idx))
                            End If
                        Else

                            If Idx = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                                cSqlS.Add(CStr(Idx), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(Idx))

                                sc = c請求_基本.Get居宅To予防_サービス種類(Idx)
                                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(sc) Then
                                    cSqlS.Add(CStr(sc), "'", ",", mCashManager.認証適用後のサービス種類別自社FK_事業所List(sc))
                                End If

                            End If
                        End If
                    End If
                Next

                ' Each pair becomes a condition on the first two characters of 対象_サービス種類 and on
                ' FK_サービス事業所, and the conditions are joined with Or. Two pairs give "And ((A) Or
                ' (B))". With no pairs the service filter is left out.
                For Idx As Integer = 0 To cSqlS.List.Length - 1
                    s = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' And [FK_サービス事業所] = '{1}')", cSqlS.List(Idx), cSqlS.ExtraList(Idx))
                    'FK_サービス事業所
                    mSqlText = fc.s文字関係.connect文字列(mSqlText, s, " Or ")
                Next

                If "" <> mSqlText Then
                    mSqlText = " And (" & mSqlText & ")"
                End If

                Dim sAdo As cAdo = fc.AdoObj_Seq
                With sAdo
                    Dim 月間List As New List(Of c請求_月単位情報)
                    Dim 月単位情報 As c請求_月単位情報
                    .GetRs_SelectAll("T_実績管理_月単位情報", _
                                         String.Format("[実績_対象年月] = '{0}' ", fc.d日付関係.西暦YM_Int(対象月初日)) & strAdd, "")
                    While .EOF = False
                        月単位情報 = New c請求_月単位情報(.GetString("FK_利用者"), fc.d日付関係.西暦YM_Int(対象月初日))
                        月単位情報.LoadData_Ado(sAdo, en.プランまたは実績.実績)
                        月間List.Add(月単位情報)
                        .MoveNext()
                    End While


                    '2013 4/10 全てのデータを取得し、一覧_サービスコード表示_基本の中で、 表示データリストにＤａｔａ追加を判定する。

                    .GetRs_SelectAll("T_実績管理_居宅_月間", _
                                     String.Format("[サービス開始日時] Between '{0}' And '{1}' {2} {3}", 対象月初日, 対象月末日, mSqlText, strAdd), _
                                     "[サービス開始日時]")
                    Dim Idx2 As Integer = -1
                    ' Room for 5001 records. After the loop the array is trimmed to the number
                    ' actually kept.
                    m利用者日付別_全利用者List = New c担当職員管理.c一覧_日常業務_担当者管理(5000) {}
                    Do Until .EOF()
                        Dim m_c1 As New c担当職員管理.c一覧_日常業務_担当者管理()
                        ' Every record gets four slots that start as "---", which the totals,
                        ' printing and saving all treat as empty.
                        ReDim m_c1.担当職員コードList(3)
                        Dim idx1 As Integer
                        For idx1 = 0 To m_c1.担当職員コードList.Length - 1
                            m_c1.担当職員コードList(idx1) = "---"
                        Next
                        m_c1.更新キー = .GetString("更新キー")
                        m_c1.FK_利用者 = .GetString("FK_利用者")
                        m_c1.cr = mCashManager.Get利用者情報(m_c1.FK_利用者)
                        m_c1.サービス日 = CDate(fc.d日付関係.西暦YMD(.GetDate("サービス開始日時")))
                        m_c1.開始時間 = .GetDate("サービス開始日時")
                        m_c1.終了時間 = .GetDate("サービス終了日時")
                        Dim 居宅単位 As New c月間DB_データ()
                        居宅単位.LoadData_Ado(sAdo, en.プランまたは実績.実績)
                        ' Records that are insurance-excluded one-time schedules are skipped
                        ' entirely and never shown.
                        If 居宅単位.Is保険外_一回単位_スケジュール Then
                            .MoveNext()
                            Continue Do
                        End If

                        Dim r As c請求_月単位情報
                        ' The service code is recomputed with the first month-level entry for the
                        ' same user. A record whose user has no entry keeps its stored code.
                        For Each r In 月間List
                            If r.FK_利用者 = m_c1.FK_利用者 Then

                                居宅単位.Setサービスコード再計算(r, m_c1.cr)
                                Exit For
                            End If

                        Next

                        Dim idiyou As Integer = -1

                        ' Non-empty 担当者_ID1..4 values that resolve to a known staff member fill
                        ' the slots from the front, closing gaps. For example, IDs (blank, X,
                        ' blank, Y) become X, Y, ---, ---.
                        For idx1 = 0 To m_c1.担当職員コードList.Length - 1

                            If "" <> .GetString("担当者_ID" & CStr(idx1 + 1)) Then
                                Dim syo As cデータ_ログイン
                                syo = mCashManager.Get職員情報(.GetString("担当者_ID" & CStr(idx1 + 1)))

                                If "" <> syo.SyokuinCode Then
                                    idiyou += 1

                                    m_c1.担当職員コードList(idiyou) = syo.SyokuinCode
                                End If
                            End If
                        Next

                        ' Records whose user is not found in the cache, so PK_Key is empty, are
                        ' dropped.
                        If "" <> m_c1.cr.PK_Key Then
                            m_c1.保険証情報 = m_c1.cr.GetHokensyoInf(fc.d日付関係.月末(m_c1.サービス日), False, "")
                            Dim is表示 As Boolean = True
                            m_c1.サービスコード6桁 = Mid(居宅単位.対象_サービス種類, 1, 2) & 居宅単位.対象_サービスコード
                            '2013/10/29
                            Dim hantei As String = ""
                            Dim hantei2 As String = ""
                            Dim sc As Integer = 0
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(m_c1.サービス日, m_c1.サービスコード6桁, hantei, sc)
                            m_c1.サービス名称 = hantei

                            If UBound(m利用者日付別_全利用者List) <= Idx2 + 1 Then
                                Idx2 = 0
                            End If
                            If 居宅単位.Is保険外_スケジュール Then
                                m_c1.サービス名称 = 居宅単位.サービスコード名称
                            End If

                            ' For 73, 75 and 77 records, the kinds 初期加算 and 訪問看護特別指示減算 are hidden.
                            ' When the service button names a kind, records of any other kind are
                            ' hidden too. The name is shortened to its shortest form.
                            If m_c1.Is小規模多機能 Then
                                m_c1.小規模多機能サービス種別 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(居宅単位.対象_7X_小規模多機能_サービス種別)
                                If m_c1.小規模多機能サービス種別 = en.小規模多機能サービス種別.初期加算 Then is表示 = False
                                If m_c1.小規模多機能サービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then is表示 = False
                                If mクリック直前_小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義 _
                                    AndAlso fc.ToInt(居宅単位.対象_7X_小規模多機能_サービス種別, False) <> CInt(mクリック直前_小規模多機能サービス種別) Then
                                    is表示 = False
                                End If
                                m_c1.サービス名称 = c共通_各サービス.小規模多機能.Get小規模多機能_略称_最短(m_c1.サービス名称, m_c1.サービスコード6桁, m_c1.小規模多機能サービス種別)

                            End If

                            ' Type 13 records whose 対象_13_サービス種別 is 2 are not shown.
                            If 13 = 居宅単位.Intサービス種類 Then
                                If 2 = fc.ToInt(居宅単位.対象_13_サービス種別, False) Then
                                    is表示 = False
                                End If
                            End If

                            If is表示 Then
                                Idx2 += 1
                                m利用者日付別_全利用者List(Idx2) = m_c1
                            End If

                        End If
                        .MoveNext()
                    Loop

                    ' When nothing was kept, Idx2 is still -1 and the array becomes empty.
                    ReDim Preserve Me.m利用者日付別_全利用者List(Idx2)

                    ' Sorts by the user's kana surname, then kana given name, then start time.
                    Array.Sort(m利用者日付別_全利用者List, New cソート_利用者別())

                    Make初期データリスト(m利用者日付別_全利用者List)

                    ' mクリック直前_FK_利用者 names the user whose history getヒストリ reads now and whose
                    ' choices are saved on the next switch.
                    mクリック直前_FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                    For i As Integer = 0 To m選択済み_担当職員コードList.Length - 1
                        m選択済み_担当職員コードList(i) = getヒストリ(i)
                    Next
                    Me.setCombo担当職員()

                    ' The records were just read from the database, so nothing is pending and the
                    ' update flag is cleared.
                    IsUpdate = False
                End With
                refresh一覧()
            End With
        Finally
            If aWaitCursor IsNot Nothing Then aWaitCursor.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' True while code fills or resets combos, so the SelectedIndexChanged handlers skip their
    ''' work.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean


    ''' <summary>
    ''' Copies the insurance card valid for the chosen month into the row data when its HihoNo is
    ''' not empty. Rows without cached user data or without a number are left as they are.
    ''' </summary>
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)

        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        Dim mHokenSyoData As cCashHokensyo

        'カナ順で名前を表示 
        mHokenSyoData = id.利用者キャッシュデータ.GetHokensyoInf(CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー), False, "")
        If "" <> mHokenSyoData.HihoNo Then '現在いる事業所で有効な保険情報
            id.被保険者証データ = mHokenSyoData
            id.要介護度 = mHokenSyoData.Yokaigodo
            id.Dis要介護度 = mHokenSyoData.Yokaigodo
            id.Chk予防 = mHokenSyoData.IsYobo
        Else
        End If


    End Sub
    ''' <summary>
    ''' Set while the constructor does its first load, so refresh一覧 returns without reloading.
    ''' </summary>
    Private mIsIgnoreRenew As Boolean

    Private Sub refresh一覧()
        If mIsIgnoreRenew Then Exit Sub

        MyBase.Reload画面上のリスト(True)

    End Sub
    ''' <summary>
    ''' A user is listed only when an insurance card with a non-empty HihoNo exists for the chosen
    ''' month.
    ''' </summary>
    Public Overrides Function Is利用者_一覧リスト_登録可能(ByVal cr As cCashRiyosya) As Boolean
        Dim isSet As Boolean = True

        Dim mHokenSyoData As cCashHokensyo

        mHokenSyoData = cr.GetHokensyoInf(CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー), False, "")
        If "" = mHokenSyoData.HihoNo Then
            isSet = False
        Else
        End If

        Return isSet

    End Function
    ''' <summary>
    ''' Builds one grid row's text at fixed x positions: the date at 2, the weekday at 52, the time
    ''' range at 102, and the first 10 characters of the service name at 184. Saturday and Sunday
    ''' weekdays get their own colours. In the 複合型 and 小規模多機能 editions the name is abbreviated
    ''' before it is cut to 10 characters.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
        Dim nowPoint As Integer
        Dim c As Color = Color.Black
        Dim 色 As Color = Color.Black
        nowPoint = 2
        Dim mName As String = ""
        Call Create表示項目(cd, fc.d日付関係.和暦MD(id.表示用_サービス日, False), nowPoint, 色, False, False, 9)
        Dim dowColor As Color = 色

        Select Case Mid(fc.d日付関係.曜日_String(id.表示用_サービス日), 1, 1)
            Case "土"
                dowColor = Color.FromArgb(70, 130, 180)
            Case "日"
                dowColor = Color.FromArgb(255, 96, 96)
        End Select

        nowPoint = nowPoint + 50
        Call Create表示項目(cd, "(" & Mid(fc.d日付関係.曜日_String(id.表示用_サービス日), 1, 1) & ")", nowPoint, dowColor, False, False, 9)
        nowPoint = nowPoint + 50
        Call Create表示項目(cd, id.表示用_サービス開始_終了時間, nowPoint, 色, False, False, 9)
        nowPoint = nowPoint + 82
        mName = id.表示用_サービス名称
        If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
            mName = c共通_各サービス.小規模多機能.Get小規模多機能_略称(mName)
        End If
        Call Create表示項目(cd, Mid(mName, 1, 10), nowPoint, 色, False, False, 9)
        Dim lineIdx As Integer
        With クライアントForm.My一覧SelectList_日常業務_付帯1
            lineIdx = Math.Max(0, .My一覧SelectList1._My行頭Index)
        End With
    End Sub


    Private m利用者日付別_全利用者List() As c一覧_日常業務_担当者管理
    Private m利用者日付別_画面表示用List() As c一覧_日常業務_担当者管理
    ''' <summary>
    ''' After the base filter, keeps each displayed entry's record by matching 更新キー, in the base
    ''' list's order, and trims the array to the matches. It then recomputes the totals and fills
    ''' the debug combo cmb担当職員一覧 with every distinct staff code assigned across all loaded records,
    ''' shown as code, sei and mei.
    ''' </summary>
    Public Overrides Sub Renew表示用リストBy条件一致()
        MyBase.Renew表示用リストBy条件一致()
        ReDim m利用者日付別_画面表示用List(Me.表示データリスト.Count - 1)

        Dim Idx As Integer = -1
        For Each id As c一覧表示_データクラス In Me.表示データリスト
            For Each create As c担当職員管理.c一覧_日常業務_担当者管理 In m利用者日付別_全利用者List
                If create.更新キー = id.内部キー_更新キー Then
                    Idx += 1
                    m利用者日付別_画面表示用List(Idx) = create
                    Exit For
                End If
            Next
        Next

        ReDim Preserve m利用者日付別_画面表示用List(Idx)

        With クライアントForm
            .My一覧SelectList_日常業務_付帯1._ShowAllButton(False)

            show合計_金額と件数()

            .cmb担当職員一覧.BeginUpdate()

            Dim strArray() As String
            Dim mRiyosyaWork As c一覧_日常業務_担当者管理
            ' Buffer of 301 entries for distinct codes. A code is recorded in the first empty
            ' entry unless it is already present, and the first "" entry marks the end of the
            ' codes found.
            ReDim strArray(300)
            For Each mRiyosyaWork In m利用者日付別_全利用者List
                For ef As Integer = 0 To mRiyosyaWork.担当職員コードList.Length - 1
                    If "---" = mRiyosyaWork.担当職員コードList(ef) Then Continue For

                    For kf As Integer = 0 To strArray.Length - 1
                        If mRiyosyaWork.担当職員コードList(ef) = strArray(kf) Then
                            Exit For
                        End If
                        If "" = strArray(kf) Then
                            strArray(kf) = mRiyosyaWork.担当職員コードList(ef)
                            Exit For
                        End If

                    Next

                Next

            Next


            With .cmb担当職員一覧.Items
                .Clear()

                For lf As Integer = 0 To strArray.Length - 1
                    If "" = strArray(lf) Then Exit For
                    Dim Syo As cデータ_ログイン = mCashManager.Get職員情報(strArray(lf))
                    If "" <> Syo.SyokuinCode Then
                        .Add(Syo.SyokuinCode & " " & Syo.Sei & " " & Syo.Mei)

                    End If

                Next

            End With

            .cmb担当職員一覧.EndUpdate()

            .cmb担当職員一覧.BringToFront()

        End With


    End Sub

    ''' <summary>
    ''' For each of the six column staff, counts the slot entries across the displayed records that
    ''' hold that staff member's code, and writes 計 n 件 into the matching label. A "---" column or
    ''' an unknown code counts 0, and a "---" column shows an empty label. The same counts feed the
    ''' printed footer.
    ''' </summary>
    Private Sub show合計_金額と件数()
        Dim Idx As Integer
        Dim スタッフ As cデータ_ログイン
        Dim Idx2 As Integer = 0

        m担当職員件数List = New Integer(UBound(m選択済み_担当職員コードList)) {}

        For Idx = 0 To m選択済み_担当職員コードList.Length - 1
            If "---" = m選択済み_担当職員コードList(Idx) Then Continue For
            スタッフ = mCashManager.Get職員情報(m選択済み_担当職員コードList(Idx))
            If "" = スタッフ.SyokuinCode Then Continue For
            For E1 As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
                For E2 As Integer = 0 To m利用者日付別_画面表示用List(E1).担当職員コードList.Length - 1
                    If スタッフ.SyokuinCode = m利用者日付別_画面表示用List(E1).担当職員コードList(E2) Then
                        m担当職員件数List(Idx) += 1
                    End If
                Next

            Next

        Next

        For ef As Integer = 0 To m合計件数List.Length - 1
            If "---" <> m選択済み_担当職員コードList(ef) Then
                m合計件数List(ef).Text = "計 " & Format(m担当職員件数List(ef), "##0") & " 件"

            Else
                m合計件数List(ef).Text = ""
            End If
        Next


    End Sub
    Private m合計件数List() As Label
    Private m一括設定ボタンList() As Button
    Private m担当職員件数List() As Integer

    ''' <summary>
    ''' Under a user lock, opens the rows of the displayed records. For each row it compares the
    ''' stored 担当者_ID1..4 with the record's non-"---" slots packed from the front, at most four, and
    ''' writes all four columns and updates only when they differ. For example, slots (---, A, ---,
    ''' B) give A, B and two Nothing values. VB string comparison treats Nothing as equal to "", so
    ''' empty stored IDs match those unused positions.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        '担当職員
        Dim aLock As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim is成功 As Boolean = False

        Try

            With aLock
                Dim cSql As New cSqlString

                For Each create1 As c担当職員管理.c一覧_日常業務_担当者管理 In Me.m利用者日付別_画面表示用List
                    cSql.Add(create1.更新キー, "'", ",", "")

                Next
                .GetRs_Update("T_実績管理_居宅_月間", cSql.Text("更新キー", False, False))

                Do While .EOF = False

                    Dim is変化有 As Boolean = False
                    Dim 更新キー As String = .GetString("更新キー")
                    For Each create1 As c担当職員管理.c一覧_日常業務_担当者管理 In Me.m利用者日付別_画面表示用List
                        If 更新キー = create1.更新キー Then
                            Dim selected As String() = New String(3) {}
                            For idx As Integer = 0 To selected.Length - 1
                                selected(idx) = .GetString("担当者_ID" & CStr(idx + 1))

                            Next

                            Dim Idx2 As Integer = -1
                            Dim mユーザー(3) As String
                            For i1 As Integer = 0 To create1.担当職員コードList.Length - 1
                                If "---" = create1.担当職員コードList(i1) Then Continue For

                                If Idx2 = 3 Then
                                    Exit For
                                End If
                                Idx2 += 1
                                mユーザー(Idx2) = create1.担当職員コードList(i1)

                            Next

                            For i As Integer = 0 To selected.Length - 1
                                If selected(i) <> mユーザー(i) Then
                                    is変化有 = True

                                    Exit For
                                End If
                            Next

                            If is変化有 Then
                                For i2 As Integer = 0 To mユーザー.Length - 1
                                    .SetString("担当者_ID" & CStr(i2 + 1), mユーザー(i2))
                                Next
                                .Update()
                            End If
                        End If

                    Next
                    .MoveNext()
                Loop
            End With

            is成功 = True
        Catch ex As Exception
            PropLog.ErrCatchMsg = ex.Message & vbCr & ex.StackTrace
        Finally
            ' On failure the lock is cancelled instead of released normally, and the exception
            ' text already stored in PropLog.ErrCatchMsg is logged under this screen's name.
            If is成功 = False Then
                mLock.CancelLockDB(aLock)
            Else
                mLock.UnLockDB(aLock, "", Date.MinValue)
            End If


            If is成功 = False Then
                PropLog.ExceptionLog("日常業務（担当職員管理）:データ保存")
            End If
        End Try

        If is成功 Then SetForm保存ボタン(False)

        ' Returns whether the save succeeded. A failed save is recorded through PropLog, and the
        ' save button stays enabled.
        Return is成功

    End Function

    ''' <summary>
    ''' One service record on the grid. It holds four staff slots ("---" is empty), the 更新キー that
    ''' ties it to its database row, and the date, times, code and name used for display and
    ''' printing. Is福祉用具 and Is小規模多機能 look only at the first two characters of サービスコード6桁.
    ''' </summary>
    Public Class c一覧_日常業務_担当者管理
        Public FK_利用者 As String
        Public cr As cCashRiyosya
        Public 保険証情報 As cCashHokensyo
        Public サービス日 As Date
        Public 開始時間 As Date
        Public 終了時間 As Date
        Public サービスコード6桁 As String
        Public サービス名称 As String
        Public 小規模多機能サービス種別 As en.小規模多機能サービス種別
        Public 担当職員コードList() As String

        Public 更新キー As String
        Public ReadOnly Property Is福祉用具() As Boolean
            Get
                Return ("17" = Mid(Me.サービスコード6桁, 1, 2) OrElse "67" = Mid(Me.サービスコード6桁, 1, 2))
            End Get
        End Property
        Public ReadOnly Property Is小規模多機能() As Boolean
            Get

                Dim is小規模多機能_ As Boolean = ("73" = Mid(Me.サービスコード6桁, 1, 2) OrElse "75" = Mid(Me.サービスコード6桁, 1, 2) _
                                                OrElse "77" = Mid(Me.サービスコード6桁, 1, 2))
                Return is小規模多機能_


            End Get
        End Property

        Public Sub New()
            小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義
        End Sub
    End Class

    ''' <summary>
    ''' Orders records by kana surname, then kana given name, then start time. A Nothing entry sorts
    ''' before any record, and two Nothing entries count as equal.
    ''' </summary>
    Private Class cソート_利用者別
        Implements IComparer(Of c担当職員管理.c一覧_日常業務_担当者管理)

        Public Function Compare(ByVal x As c担当職員管理.c一覧_日常業務_担当者管理, ByVal y As c担当職員管理.c一覧_日常業務_担当者管理) As Integer Implements IComparer(Of c担当職員管理.c一覧_日常業務_担当者管理).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x.cr.KanaSei < y.cr.KanaSei Then
                Return -1
            ElseIf x.cr.KanaSei > y.cr.KanaSei Then
                Return 1
            ElseIf x.cr.KanaMei < y.cr.KanaMei Then
                Return -1
            ElseIf x.cr.KanaMei > y.cr.KanaMei Then
                Return 1
            ElseIf x.開始時間 < y.開始時間 Then
                Return -1
            ElseIf x.開始時間 > y.開始時間 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

    Private mクリック直前_FK_利用者 As String

#Region "ヒストリ処理"
    Private Function selectedサービス種類ボタン番号() As Integer
        Return Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
    End Function
    ''' <summary>
    ''' Converts the selected service button number to a 小規模多機能 kind. 未定義 means the history file
    ''' name uses the plain two-digit service number alone.
    ''' </summary>
    Private Function selectedサービス種類ボタン番号_小規模多機能サービス種別() As en.小規模多機能サービス種別
        Return c共通_各サービス.小規模多機能.Cast擬似サービス種類_To_小規模多機能サービス種別(Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類)
    End Function
    ''' <summary>
    ''' Before the user selection changes, saves the six column choices under the current service's
    ''' file name for the user whose records are on screen. getヒストリ reads them back when that user
    ''' and service are shown again.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        Dim mサービス As Integer = Me.selectedサービス種類ボタン番号()
        Dim m小規模多機能サービス種別 As en.小規模多機能サービス種別 = Me.selectedサービス種類ボタン番号_小規模多機能サービス種別()

        Dim mSelect介護保険サービス名称() As String = New String(mCmb担当職員List.Length - 1) {}

        Dim i As Integer

        For i = 0 To mCmb担当職員List.Length - 1
            If mCmb担当職員List(i).SelectedItem Is Nothing Then
                mSelect介護保険サービス名称(i) = ""
            ElseIf mCmb担当職員List(i).SelectedIndex = 0 Then
                mSelect介護保険サービス名称(i) = ""
            Else
                mSelect介護保険サービス名称(i) = CType(mCmb担当職員List(i).SelectedItem, cComboData).内部キー
            End If
        Next

        Dim 保存FileName As String = Format(mサービス, "00")

        If m小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義 Then
            保存FileName = 保存FileName & "_" & Format(CInt(m小規模多機能サービス種別), "0")
        End If
        c付帯サービス設定と表示.Save利用者別ヒストリ("担当職員管理_" & 保存FileName, mクリック直前_FK_利用者, mSelect介護保険サービス名称)

    End Sub
    ''' <summary>
    ''' Loads the six saved choices for the current service and for user mクリック直前_FK_利用者, and returns
    ''' entry i番号, or "" outside 0 to 5. The file is read on every call, so restoring all six
    ''' columns reads it six times.
    ''' </summary>
    Private Function getヒストリ(ByVal i番号 As Integer) As String
        Dim m選択Service(5) As String

        Dim mサービス As Integer = Me.selectedサービス種類ボタン番号()
        Dim m小規模多機能サービス種別 As en.小規模多機能サービス種別 = Me.selectedサービス種類ボタン番号_小規模多機能サービス種別()


        Dim 保存FileName As String = Format(mサービス, "00")

        If m小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義 Then
            保存FileName = 保存FileName & "_" & Format(CInt(m小規模多機能サービス種別), "0")
        End If
        c付帯サービス設定と表示.Load利用者別ヒストリ("担当職員管理_" & 保存FileName, mクリック直前_FK_利用者, m選択Service)
        If 0 <= i番号 AndAlso i番号 <= m選択Service.Length - 1 Then
            Return m選択Service(i番号)
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' The staff code chosen in each of the six columns. Totals and the print header treat "---" as
    ''' no staff.
    ''' </summary>
    Private m選択済み_担当職員コードList(5) As String
#End Region

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
