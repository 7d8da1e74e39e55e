' Builds, filters and draws the staff selection list shown beside the main window. make職員リスト turns
' the cached staff records into SyokuinList: optional priority staff come first, then staff
' grouped under kana-row header entries whose codes start with a tab. RenewSyokuinList copies that
' array's non-empty entries in order into the form's name list, and Disp行情報 paints each row by
' looking its index back up in SyokuinList. The filter options are module-level fields that the
' list's event handlers change before calling RenewSyokuinList, which uses isNeedRenew to compare
' them with saved copies. Clicks are vetoed or accepted by the client class, and an accepted key
' is carried into Selected職員Key on the next rebuild.
Option Strict On
Option Explicit On

Imports TelmeVik.fc
Imports TelmeVik.fc.s文字関係
Imports TelmeVik.fc.gグラフィック関係
Imports TelmeVik.fc.u文字コード
Imports en = TelmeVik.FCL_ENUM

Module m職員リスト
    ''' <summary>
    ''' Result of make職員リスト: priority staff (if any), then header entries and staff in kana-row
    ''' order. Disp行情報 reads it by list-row index, so its non-empty entries must stay in the same
    ''' order as the name list rows.
    ''' </summary>
    Public SyokuinList() As cデータ_ログイン     '退職職員を省き、よみがな別に棒をいれた一覧を表示する.
    ''' <summary>
    ''' Counts staff that pass the valid/invalid filter, before the kana-row filter, so the footer
    ''' total does not shrink when a single row is chosen.
    ''' </summary>
    Public SyokuinList全職員数 As Integer        '一覧には退職時　グレーアウトして表示対象とだが、人数としてカウントしない
    ''' <summary>
    ''' Indexed by SyokuinListOptionSyurui. The chosen entry's staff are placed above the kana
    ''' sections when the list is unfiltered and shows valid staff.
    ''' </summary>
    Public 優先SyokuinList() As List(Of cデータ_ログイン)

    ''' <summary>
    ''' 1 shows every kana row, each with its header bar. A value above 1 keeps only row (value -
    ''' 1), so 3 keeps the か row.
    ''' </summary>
    Public SyokuinListOptionYomi As Integer = 1         'よみがなごとに絞り込み、または　行（カテゴリー）区別をしない。の場合、資料と異なる...[棒を入れるため]
    ''' <summary>
    ''' Starts at -1 so the first isNeedRenew call always reports a change.
    ''' </summary>
    Private oldSyokuinListOptionYomi As Integer = -1
    Private YOMI_KANA As String = "　あかさたなはまやらわ"
    ''' <summary>
    ''' Within this module it is only compared with its saved copy to decide whether a rebuild is
    ''' needed.
    ''' </summary>
    Public SyokuinListOptionNengetu As Date = Nothing   '在籍あり　でしぼりこみ＞在籍あり・なしあり　の場合参照がづきはnothing
    Private oldSyokuinListOptionNengetu As Date = Nothing
    ''' <summary>
    ''' True lists staff whose IsYuko is True; False lists only those whose IsYuko is False.
    ''' </summary>
    Public SyokuinListOptionYuko As Boolean = True
    Private oldSyokuinListOptionYuko As Boolean = True
    ''' <summary>
    ''' 0 turns the priority block off; any other value selects an entry of 優先SyokuinList.
    ''' </summary>
    Public SyokuinListOptionSyurui As Integer = 0           '利用者所属カテゴリー／サービス種類
    Private oldSyokuinListOptionSyurui As Integer = 0       '優先表示する職員

    ''' <summary>
    ''' Last accepted base-month item, restored into the combo when the client class cancels a
    ''' change.
    ''' </summary>
    Private m選択済_基準年月データ As cComboData     '職員リストのため   ＊参照のみ

    '初期化ルーチンはかならず　メインフレームForm_LoadEndで実行
    '@@@20090504
    '@@@20090505
    Public Sub 職員リスト_Init(ByVal cmb基準年月 As ComboBox)
        ' The form is created, wired and registered only once, so AddHandlerSub_職員リストForm never
        ' attaches duplicate handlers.
        If Run.職員リストForm Is Nothing Then
            Run.職員リストForm = New f職員リスト()
            Run.職員リストForm.Icon = iアイコン関係.Getアイコン()
            Run.職員リストForm.Tag = en.XXリスト表示.職員情報リスト.ToString
            AddHandlerSub_職員リストForm()
            Run.XXリストForm_リスト.Add(Run.職員リストForm)
            Run.XXリストForm_Show_リスト.Add(AddressOf Show職員リスト)
        End If
        ' RenewSyokuinList passes Nothing, which only makes sure the form exists without refilling
        ' the combo.
        If Not cmb基準年月 Is Nothing Then
            利用者リスト_make基準年月コンボ(cmb基準年月, Nothing)
        End If
        Run.職員リストForm.cmb基準年月.Visible = False
        Run.職員リストForm.lbl基準年月.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the inner controls while the visibility and location change, then shows them again.
    ''' </summary>
    Public Sub Show職員リスト(ByVal isVisible As Boolean)
        If Run.職員リストForm Is Nothing Then Return

        With Run.職員リストForm
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .cmb基準年月.Visible = False    '20090219
            .lbl基準年月.Visible = False    '20090219
            .MyNameList1.Visible = False    '20090219

            .Visible = isVisible
            If isVisible = False Then
                .TopMost = False            '%%%%%%%%%%%%%%%%%%%%%%20081120
            Else
                .Icon = iアイコン関係.Getアイコン()
                ' Default size and position are applied only on the first visible show; later
                ' shows keep where the user left the form.
                If Run.Is職員リスト座標初期化済み = False Then
                    Run.Is職員リスト座標初期化済み = True
                    .Width = 250
                    .Height = 663

                    Dim Fo As _fプログラム開始 = Run.メインフレームForm
                    Dim p As Point

                    ' Places the form just right of the main window, one system-metric width away,
                    ' but clamps its right edge to the working area. Example: main Left 0, Width
                    ' 800, metric 4, list width 250 gives 1054; on a 1920-wide area X = 804, on a
                    ' 1000-wide area X = 750.
                    p.X = Math.Min(Fo.Left + Fo.Width + Win32API.GetSystemMetrics(32) * 1 + Run.職員リストForm.Width, My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) - Run.職員リストForm.Width
                    ' Top is 70 pixels below the main window's top, offset by the working area's
                    ' top.
                    p.Y = (Fo.Top + 70) - My.Computer.Screen.WorkingArea.Top

                    Fo = Nothing
                    .Location = p

                End If

            End If

            ' The checkbox is shown only after positioning because the handler ignores clicks
            ' while it is hidden.
            .chk無効.Visible = True
            .cmb基準年月.Visible = False '20090219
            .lbl基準年月.Visible = False  '20090219
            .chk無効.Visible = True
            .MyNameList1.Visible = True     '20090219
        End With
    End Sub


    '＜＜》名前一覧　コード一覧　などの内部－表示を共通する
    Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean)
        ' isNoDisp is returned as True for both header and staff rows.
        isNoDisp = True
        With cd
            ' A leading tab marks a kana-row header entry created by make職員リスト; its key looks like
            ' tab + kana + "行" + " N名".
            If vbTab = Mid(.内部キー, 1, 1) Then
                isNoDisp = True

                Dim str As String
                str = Mid(.内部キー, 2)
                ' The catch-all row has an empty kana, so its key starts with "行"; it is shown as
                ' "その他" followed by the count part.
                If "行" = Mid(str, 1, 1) Then
                    str = "その他" + Mid(str, 2)
                End If
                Dim strKosu As String = ""
                ' Splits at the first space: the row label is drawn bold at x 10 and the " N名"
                ' count at x 60.
                If InStr(str, " ") > 0 Then
                    strKosu = Mid(str, InStr(str, " "))
                    str = Mid(str, 1, InStr(str, " "))
                End If
                '棒の表示
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)
                fc.gグラフィック関係.draw文字列(g, 10, 2, str, Color.Black, "ＭＳ ゴシック", 9, True)
                fc.gグラフィック関係.draw文字列(g, 60, 2, strKosu, Color.Black, "ＭＳ ゴシック", 9, False)

            Else
                Dim ss As Integer

                Dim obj As cデータ_ログイン
                ' Relies on list row Index matching the same position in SyokuinList, which
                ' RenewSyokuinList keeps by adding rows in array order.
                obj = m職員リスト.SyokuinList(Index + 0)

                '表示するか／しないか 表示色どうするか
                Dim statusBtn As en.ボタン_表示状態 = Status
                ' The row the user last clicked is painted as selected, whatever state the list
                ' passes in.
                If m職員リスト.Click職員_内部キー = cd.内部キー Then
                    statusBtn = en.ボタン_表示状態.選択
                End If

                Dim only色 As Color
                only色 = Color.FromArgb(247, 250, 254)
                Dim 文字色 As Color = Color.Black
                Select Case statusBtn
                    Case en.ボタン_表示状態.通常
                    Case en.ボタン_表示状態.選択
                        only色 = Color.FromArgb(192, 192, 192)      'たぶん、選択されたスタイルを処理する必要あり。
                        文字色 = Color.White
                    Case en.ボタン_表示状態.フォーカス
                        only色 = Color.FromArgb(225, 241, 253)
                End Select
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, only色, only色, 1)

                Dim ブラシ As Color = Color.Black
                ' In the daily-work tab or the other-information sheet, staff without a login
                ' setup are greyed out.
                If Run.MajorNo = en.タブボタン_番号.日常業務 OrElse Run.MinorNo = en.タブシート_番号.各種登録情報_その他情報 Then
                    If obj.Isユーザログイン設定済み = False Then
                        ブラシ = Color.Gray
                    End If
                End If
                ss = 2
                ' Code is drawn at x 2 and "Sei Mei" at x 52, both at y 2.
                fc.gグラフィック関係.draw文字列(g, 2, ss, obj.SyokuinCode, ブラシ, "ＭＳ ゴシック", 9, False)
                Dim strName As String = obj.Sei + " " + obj.Mei
                fc.gグラフィック関係.draw文字列(g, 52, ss, strName, ブラシ, "ＭＳ ゴシック", 9, False)

                Dim X As Integer = 0
                Dim strロ As String = ""

                X = 110
                ' Only the maintenance tab shows the login column at x 160: "登録" when a login is
                ' set, plus "(*)" for admin rights.
                If Run.MajorNo = en.タブボタン_番号.維持管理 Then
                    X = 160

                    文字色 = Color.Black
                    strロ = ""
                    If obj.Isユーザログイン設定済み Then
                        strロ = "登録"
                        If obj.Is権限_Admin Then
                            strロ = strロ & "(*)"
                        End If
                        fc.gグラフィック関係.draw文字列(g, X, ss, strロ, 文字色, "ＭＳ ゴシック", 9, False)
                    End If


                End If

                ' Extra columns for each staff row are drawn by a companion module, using the
                ' original Status rather than the forced selection state.
                m職員リスト_島村担当分.職員リスト_Extra表示処理(obj, g, sender.Width, sender.Height, Status)

            End If

        End With


    End Sub
    ''' <summary>
    ''' Called once from 職員リスト_Init; calling it again would attach each handler a second time.
    ''' </summary>
    Public Sub AddHandlerSub_職員リストForm()
        AddHandler Run.職員リストForm.MyNameList1._MyClicking, AddressOf 職員リストForm_MyClicking  '20091222
        AddHandler Run.職員リストForm.MyNameList1._MyClick, AddressOf 職員リストForm_MyClick
        AddHandler Run.職員リストForm.MyNameList1._MySelectYomi, AddressOf 職員リストForm_MySelectYomi  '20090515コードによる切り替え　機能追加
        AddHandler Run.職員リストForm.chk無効.Click, AddressOf 職員リストForm_無効_Click
        AddHandler Run.職員リストForm.cmb基準年月.SelectedIndexChanged, AddressOf 職員リストForm_基準年月_Click
    End Sub


    '20090226 code>>>
    Private mmClick職員_内部キー As String
    '20091222
    Public Property Click職員_内部キー() As String
        Get
            ' Key of the last clicked staff; Disp行情報 highlights the row whose key matches, and
            ' UnSelectSyokuinList clears it.
            Return mmClick職員_内部キー
        End Get
        Set(ByVal Value As String)
            mmClick職員_内部キー = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs before the list changes its selection and can cancel that change through isCancel.
    ''' </summary>
    Private Sub 職員リストForm_MyClicking(ByVal sender As MyButton _
                   , ByRef isCancel As Boolean _
                   , ByRef obj As cComboData _
                   , ByRef クリック直前のObj As cComboData _
                   , ByRef クリックされようとしているObj As cComboData)
        If Run.クライアントClass Is Nothing Then Return  '20090507
        ' Any key containing "行" is treated as a header bar and cannot be selected.
        If InStr(クリックされようとしているObj.内部キー, "行") > 0 Then
            isCancel = True
            Exit Sub
        End If

        ' The client class may cancel, for example to keep the current staff while its data is
        ' being edited.
        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel = False AndAlso (Not クリックされようとしているObj Is Nothing) Then
            ' The accepted key is held here and moved into Selected職員Key at the start of the next
            ' RenewSyokuinList.
            mClick直前の職員Key = クリックされようとしているObj.内部キー
        End If


    End Sub
    Private mClick直前の職員Key As String

    Private Sub 職員リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If Run.クライアントClass Is Nothing Then Return  '20090507

        ' Guards against re-entry when the click handler causes the list to raise another click;
        ' the flag is cleared at the end.
        If mIs再帰呼び出し回避 Then Exit Sub        'これを入れないと先頭の選択ができていない（１つ前だけ選択状態になっている。一つ前を選択しようとすると無限ループ）
        mIs再帰呼び出し回避 = True

        ' Re-clicking the already selected staff does not notify the client class again.
        If Not Selected職員Key = obj.内部キー Then     '20090428
            Selected職員Key = obj.内部キー     '20090428

            Run.クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
        End If

        mIs再帰呼び出し回避 = False

    End Sub
    Private mIs再帰呼び出し回避 As Boolean = False

    ''' <summary>
    ''' Index comes from the list's kana buttons and is stored directly as the row filter, then the
    ''' list is rebuilt.
    ''' </summary>
    Private Sub 職員リストForm_MySelectYomi(ByVal Index As Integer)
        SyokuinListOptionYomi = Index
        Call m職員リスト.RenewSyokuinList(isRenew:=True)
    End Sub


    Private Sub 職員リストForm_基準年月_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        ' Ignores changes while the combo is hidden, and ignores a cleared selection.
        If cmb.Visible = False Then Exit Sub

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim isCancel As Boolean = False
        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then
            ' Puts the previous item back when the client class refuses to switch.
            cmb.SelectedItem = m選択済_基準年月データ
            Exit Sub
        End If

        m選択済_基準年月データ = CType(cmb.SelectedItem, cComboData)
        ' The item's internal key holds the date in a form that CType can convert to Date.
        Dim 新しい基準年月 As Date = CType(m選択済_基準年月データ.内部キー, Date)

        ' Choosing the month that is already active does nothing.
        If 新しい基準年月 = m職員リスト.SyokuinListOptionNengetu Then Exit Sub

        m職員リスト.SyokuinListOptionNengetu = 新しい基準年月
        Call m職員リスト.RenewSyokuinList(isRenew:=True)

    End Sub

    Private Sub 職員リストForm_無効_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If chk.Visible = False Then Exit Sub

        ' A checked box means list invalid staff, so the valid-staff option is the inverse of
        ' Checked.
        Dim SET値 As Boolean = Not chk.Checked

        ' No rebuild when the option does not actually change.
        If SET値 = SyokuinListOptionYuko Then Exit Sub
        SyokuinListOptionYuko = SET値
        Call RenewSyokuinList(isRenew:=True)

    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '　表示処理：　　職員リスト
    '--------------------------------------------------------------
    '　職員情報リストにある職員を選択	　
    '	＊職員リストから選択（未選択時もあり）
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub SelectSyokuinList(ByVal 職員情報_更新キー As String)

        ' Finds the row whose key matches by linear search; header rows never match a staff key.
        For ss As Integer = 0 To Run.職員リストForm.MyNameList1.MySelectList1.List.Count - 1
            Dim obj As cComboData = Run.職員リストForm.MyNameList1.MySelectList1.List(ss)
            If obj.内部キー = 職員情報_更新キー Then
                Run.職員リストForm.MyNameList1.MySelectList1.ListIndex = ss
                Selected職員Key = 職員情報_更新キー
                Exit Sub
            End If
        Next
        '一覧に職員がいない
        Call UnSelectSyokuinList()
    End Sub
    ''' <summary>
    ''' Clears the click highlight, the list selection and the selected key together, so nothing
    ''' stays highlighted.
    ''' </summary>
    Public Sub UnSelectSyokuinList()
        Click職員_内部キー = ""
        Run.職員リストForm.MyNameList1.MySelectList1.ListIndex = -1
        Selected職員Key = ""

    End Sub
    Public Sub RefreshSyokuinList()
        ' Replaces each non-empty slot, header entries included, with the cache's current object
        ' for that code, keeping the order, then repaints.
        For ss As Integer = 0 To SyokuinList.Length - 1
            If SyokuinList(ss) Is Nothing Then Continue For
            SyokuinList(ss) = mCashManager.Get職員情報(SyokuinList(ss).SyokuinCode)
        Next

        Run.職員リストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True whenever the cache reported a change, even when isNoUpdate stops the list from
    ''' being rebuilt.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        Dim isUpdate As Boolean = False

        Dim 更新状態 As en.キャッシュ更新状態 = mCashManager.IsCash更新あり_職員情報
        ' The cache's flag is reset as soon as it is read, so each change is handled by one call
        ' only.
        mCashManager.IsCash更新あり_職員情報 = en.キャッシュ更新状態.更新なし
        Select Case 更新状態
            Case en.キャッシュ更新状態.更新あり

                If isNoUpdate = False Then
                    Dim iRecordCount As Integer = SyokuinList.Length

                    make職員リスト()
                    ' A different array length means rows were added or removed, so the list is
                    ' refilled from scratch.
                    If iRecordCount <> SyokuinList.Length Then
                        '???レコード増減　やれやれだ。
                        Call RenewSyokuinList(isRenew:=True)
                    Else
                        Dim isInsert As Boolean = False
                        Dim ii As Integer = -1
                        ' Compares non-empty array entries with list rows in order. ii counts only
                        ' non-empty slots because RenewSyokuinList skips Nothing when it adds
                        ' rows.
                        For ss As Integer = 0 To SyokuinList.Length - 1
                            If SyokuinList(ss) Is Nothing Then Continue For
                            ii += 1
                            If Not Run.職員リストForm Is Nothing AndAlso ii < Run.職員リストForm.MyNameList1.MySelectList1.List.Count Then   '@@@20080731
                                If Not SyokuinList(ss).SyokuinCode = Run.職員リストForm.MyNameList1.MySelectList1.List(ii).内部キー Then
                                    isInsert = True
                                    Exit For
                                End If
                            End If
                        Next
                        ' Any code mismatch means the order changed, so the list is refilled;
                        ' otherwise only the row objects are swapped and repainted.
                        If isInsert = True Then
                            Call RenewSyokuinList(isRenew:=True)
                        Else
                            Call RefreshSyokuinList()
                        End If

                    End If
                End If
                isUpdate = True
            ' Added or removed records always cause a full refill unless isNoUpdate is set.
            Case en.キャッシュ更新状態.更新_レコード増減あり
                If isNoUpdate = False Then
                    Call RenewSyokuinList(isRenew:=True)
                End If
                isUpdate = True
            Case Else

        End Select
        Return isUpdate
    End Function
    Public Sub RenewCashAndSyokuinList(Optional ByVal isRenew As Boolean = False)
        ' isRenew is passed as isNoUpdate: when a full rebuild follows, the cache step only takes
        ' the flag and does not rebuild the list a second time.
        Call キャッシュ自動更新(isRenew)

        If isRenew Then
            Call RenewSyokuinList(isRenew:=isRenew)
        End If
    End Sub


    '==========================================================================
    '職員情報が更新された場合、利用者リストも再更新
    '　機能：名称、明細を確認の上、必要なら再作成する。
    '--------------------------------------------------------------------------
    '@@@20080519
    Public Sub RenewSyokuinList(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化 _
                       , Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化 _
                       , Optional ByVal iPageNo As Integer = -1 _
                       , Optional ByVal isRenew As Boolean = False _
                       )

        職員リスト_Init(Nothing)

        ' Applies a key accepted in the clicking handler so that the rebuild reselects that staff.
        If mClick直前の職員Key <> "" Then
            Selected職員Key = mClick直前の職員Key
            mClick直前の職員Key = ""
        End If

        If Run.職員リストForm Is Nothing Then
            Return
        End If

        ' Without isRenew, the list is rebuilt only when the kana row, category or base month
        ' differs from the previous call.
        If isNeedRenew(isRenew) = False Then Exit Sub

        Dim 名前リスト As MyNameList = Run.職員リストForm.MyNameList1
        If 名前リスト Is Nothing Then
            MsgBox("MyNameListのインスタンスがNothing")
            If _IsDebug() Then
                Stop
            End If
        End If

        ' Negative values mean "leave unchanged", because the default enum value 0 is a real tab
        ' or sheet.
        If iMajorNo >= 0 Then
            Run.MajorNo = iMajorNo
        End If                   '-1は変更なし　（列挙の初期値は０なのでそれ以外の値を渡す）
        If iMinorNo >= 0 Then Run.MinorNo = iMinorNo         '-1は変更なし
        If iPageNo >= 0 Then Run.PageNo = iPageNo      '-1は変更なし

        With 名前リスト

            make職員リスト()

            ' An empty list or isRenew forces a full clear and re-add; otherwise existing rows are
            ' updated in place by index.
            If .ListCount() = 0 Or isRenew Then
                isRenew = True
                .ListClear()
            End If
            .BeginUpdate()
            Dim Index As Integer = 0
            Dim IndexSelectItem As Integer = -1
            ' Rows at or beyond the old row count are appended instead of updated.
            Dim yy As Integer = .ListCount()
            For Each cd As cデータ_ログイン In m職員リスト.SyokuinList
                Dim objCombo As cComboData
                Dim objText As cComboData.ComboTextItem
                If cd Is Nothing Then Continue For
                Dim straaName As String = cd.Sei + " " + cd.Mei
                Dim 背景色, 前面色 As Color
                前面色 = Color.Black
                背景色 = Run.Get背景色と枠色(Run.MajorNo)

                objCombo = New cComboData(" ", cd.SyokuinCode)

                objCombo.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
                objText = Nothing
                objText.表示位置 = 2  'コードのみの場合、真ん中、
                objText.表示色 = 前面色
                ' The shown text is a space plus the first 8 characters of "Sei Mei"; for a
                ' 5-character Sei and a 4-character Mei the last character of Mei is cut.
                objText.表示テキスト = String.Format("{0} {1}", "", Mid(straaName, 1, 8))
                objCombo.表示テキスト情報.Add(objText)

                If isRenew Or Index >= yy Then
                    .ListAdd(objCombo)
                Else
                    .ListUpd(Index, objCombo)
                End If

                ' Only the position is recorded here; it is applied after EndUpdate and only on a
                ' full refill.
                If cd.SyokuinCode = Selected職員Key Then
                    IndexSelectItem = Index
                End If

                Index = Index + 1
            Next
            ' Removes leftover rows from a longer previous list, from the end backwards so indexes
            ' stay valid. Example: 30 old rows and 27 new ones delete rows 29, 28 and 27.
            If UBound(m職員リスト.SyokuinList) - 1 < .ListCount() Then  '@@@20080322
                For ii As Integer = .ListCount - 1 To Index Step -1  '@@@20080304☆Step -1を追加しないとエラーになる
                    .ListDel(ii)
                Next
            End If
            .EndUpdate()
            If isRenew Then
                If IndexSelectItem >= 0 Then
                    .ListIndex = IndexSelectItem
                End If
            End If
        End With

        ' The user list's staff combo is refilled so it matches the staff data just loaded.
        If Run.利用者リストForm Is Nothing = False Then
            Call 利用者リスト_make担当者コンボ(Run.利用者リストForm.cmb担当者)
        End If
    End Sub


    ''' <summary>
    ''' Returns True when isRenew is set or any tracked option changed, and always saves the current
    ''' values, so a change is reported only once.
    ''' </summary>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
        Dim r As Boolean = False
        If isRenew Then r = True

        If SyokuinListOptionYomi <> oldSyokuinListOptionYomi Or _
           SyokuinListOptionSyurui <> oldSyokuinListOptionSyurui Or _
           SyokuinListOptionNengetu <> oldSyokuinListOptionNengetu Then r = True

        oldSyokuinListOptionYomi = SyokuinListOptionYomi
        oldSyokuinListOptionSyurui = SyokuinListOptionSyurui
        oldSyokuinListOptionNengetu = SyokuinListOptionNengetu
        ' The valid/invalid option is saved but not compared; its handler always passes isRenew
        ' instead.
        oldSyokuinListOptionYuko = SyokuinListOptionYuko

        Return r
    End Function
    ''' <summary>
    ''' Rebuilds SyokuinList from the staff cache: classifies each record into a kana row, filters
    ''' it, inserts header entries, appends head counts, places the priority staff first and
    ''' recounts each staff's assigned users.
    ''' </summary>
    Private Sub make職員リスト()
        Dim SyokuinListたし As cデータ_ログイン()
        '検索対象でない文字コードは呼び出さないことにする。

        Dim i As Integer
        Dim ii As Integer
        ' Room for every cached record plus two extra slots; in all-rows mode the buffer has room
        ' for all 11 header entries.
        ReDim SyokuinListたし(UBound(mCashManager.mSyokuinJoho) + 2)   '２＝イレギュラー行＋末尾にダミー（割り振ってはいけない職員）
        If 1 = SyokuinListOptionYomi Then
            ReDim SyokuinListたし(UBound(mCashManager.mSyokuinJoho) + 11)
        End If

        i = -1
        ' Flags for kana rows 1 to 11 (index 0 is not used) saying whether that row's header has
        ' already been emitted.
        Dim 初期化済 As Boolean() = {False, False, False, False, False, False, False, False, False, False, False, False}
        Dim ひらがな() As String = _
             {"", _
              "あいうえお", _
              "かきくけこがぎぐげご", _
              "さしすせそざじずぜぞ", _
              "たちつてとだぢづでど", _
              "なにぬねの", _
              "はひふへほばびぶべぼぱぴぷぺぽ", _
              "まみむめも", _
              "やゆよ", _
              "らりるれろ", _
              "わ"}
        SyokuinList全職員数 = 0

        ii = 0
        ' Records are taken in cache order, and a header is inserted the first time a row needs
        ' it.
        For j As Integer = 0 To mCashManager.mSyokuinJoho.Length - 1   'これに加えるのは在籍中の職員のみ
            Dim obj As cデータ_ログイン
            obj = mCashManager.mSyokuinJoho(j)
            If obj Is Nothing Then Continue For
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '  職員リストに表示する職員をフィルタリングする
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            ii = 10
            ' Searches rows 10 down to 1 for the first character of the reading, converted to
            ' full-width hiragana. Example: a reading starting with "ぱ" stops at row 6, the は row.
            Do
                '-------------------------------------------------------------------
                '       検索：　　職員名→？行
                '-------------------------------------------------------------------
                If "" <> obj.SeiFurigana AndAlso InStr(ひらがな(ii), fc.s文字関係.To全角ひらがな(Mid(obj.SeiFurigana, 1, 1))) > 0 Then
                    Exit Do
                End If
                ii -= 1
            Loop While 1 <= ii
            ' A reading that is empty or matches no row ends at 0 and goes to row 11, the
            ' catch-all row shown as "その他".
            If ii = 0 Then     '誤値の場合
                ii = 11
            End If
            Dim is対象データ As Boolean = True

            '有効・無効フラグの調整
            If obj.IsYuko <> m職員リスト.SyokuinListOptionYuko Then
                is対象データ = False
            End If

            ' The total is counted after the valid/invalid filter but before the kana-row filter.
            If is対象データ = True Then
                SyokuinList全職員数 += 1
            End If

            ' When a single row is chosen, only staff in row (SyokuinListOptionYomi - 1) are kept.
            If 1 < SyokuinListOptionYomi Then
                If ii <= 0 OrElse Not (SyokuinListOptionYomi = 1 Or ii = SyokuinListOptionYomi - 1) Then
                    is対象データ = False
                End If

            End If

            If is対象データ Then
                If 初期化済(ii) = False Then
                    Dim obj1 As New cデータ_ログイン
                    Dim iMin As Integer = 1
                    If 1 = SyokuinListOptionYomi Then
                        iMin = 1
                    Else
                        iMin = ii
                    End If

                    ' In all-rows mode, emits every header from row 1 up to this staff's row that
                    ' is still missing, so earlier empty rows still get a bar; otherwise only this
                    ' row's header is emitted.
                    For k1 As Integer = iMin To ii     '行以前に表示すべき行を作る（前の行が存在しないときは、必要な分の行を作る）
                        If 初期化済(k1) = False Then
                            初期化済(k1) = True
                            i += 1
                            obj1 = New cデータ_ログイン
                            With obj1
                                ' Header codes are tab + row kana + "行"; for row 11 the Mid
                                ' returns nothing, giving tab + "行".
                                .SyokuinCode = vbTab + Mid("あかさたなはまやらわ", k1, 1) + "行"

                            End With
                            SyokuinListたし(i) = obj1
                        End If
                    Next
                End If
                i += 1

                ' YomiIndex records the row the staff was placed under.
                obj.YomiIndex = ii
                SyokuinListたし(i) = obj
            End If
        Next

        ' In all-rows mode, headers for rows no staff used are appended at the end, so every row
        ' is shown, with 0名.
        If SyokuinListOptionYomi = 1 Then
            For j3 As Integer = 1 To 初期化済.Length - 1
                If 初期化済(j3) = False Then
                    i += 1
                    Dim obj1 As New cデータ_ログイン
                    With obj1
                        .SyokuinCode = vbTab + Mid("あかさたなはまやらわ", j3, 1) + "行"

                    End With

                    SyokuinListたし(i) = obj1
                End If
            Next
        End If

        '最後つめる
        ReDim Preserve SyokuinListたし(i)

        '★★★@@@20090417 正数カウント
        i = 0
        ' Walks backwards, counting staff until a header is reached, then appends " N名" to that
        ' header. Example: [あ行, A, B, か行, C] gives か行 1名 and あ行 2名.
        For ii = UBound(SyokuinListたし) To 0 Step -1
            If vbTab = Mid(SyokuinListたし(ii).SyokuinCode, 1, 1) Then
                With SyokuinListたし(ii)
                    .SyokuinCode = .SyokuinCode + " " + _
                              CStr(i) + "名"
                End With
                i = 0
            Else
                i += 1
            End If
        Next
        Dim head As Integer = 0


        ' Priority staff are used only in the unfiltered view of valid staff with a category
        ' chosen and a non-empty list for it.
        If SyokuinListOptionYomi <= 1 AndAlso SyokuinListOptionYuko AndAlso SyokuinListOptionSyurui > 0 AndAlso _
            優先SyokuinList(SyokuinListOptionSyurui) IsNot Nothing AndAlso _
            優先SyokuinList(SyokuinListOptionSyurui).Count > 0 Then
            Dim hList As List(Of cデータ_ログイン) = 優先SyokuinList(SyokuinListOptionSyurui)
            ReDim SyokuinList(-1)
            Dim isNoInsertOk As Boolean = True
            ' Adds each priority staff once, skipping codes already added; these entries are not
            ' filtered by kana row or validity and have no header.
            For jj As Integer = 0 To hList.Count - 1
                isNoInsertOk = True
                If Not SyokuinList Is Nothing Then
                    For Each w As cデータ_ログイン In SyokuinList
                        If w IsNot Nothing AndAlso "" = w.SyokuinCode Then Exit For
                        If w.SyokuinCode = hList(jj).SyokuinCode Then
                            isNoInsertOk = False
                            Exit For
                        End If
                    Next
                End If
                If isNoInsertOk = True Then
                    ReDim Preserve m職員リスト.SyokuinList(UBound(m職員リスト.SyokuinList) + 1)
                    m職員リスト.SyokuinList(UBound(m職員リスト.SyokuinList)) = hList(jj)
                End If
            Next

            ' head is where the kana section starts, just after the priority block.
            head = SyokuinList.Length

            ' Grows the array by exactly the buffer's length, so no empty slot is left.
            ReDim Preserve SyokuinList(UBound(SyokuinList) + SyokuinListたし.Length)
            hList = Nothing

        Else
            ' Without priority staff the array has one more slot than the buffer, so its last
            ' entry stays Nothing.
            ReDim SyokuinList(SyokuinListたし.Length)

            head = 0
        End If

        For ii = 0 To SyokuinListたし.Length - 1
            SyokuinList(head + ii) = SyokuinListたし(ii)
        Next

        '-----------------------------------------------------------------
        '　各職員の担当人数を集計
        '-----------------------------------------------------------------
        For Each obj As cデータ_ログイン In SyokuinList
            ' Assigned-user counts are reset before recounting so that repeated rebuilds do not
            ' add up.
            If obj Is Nothing Then Continue For
            With obj
                .居宅_担当人数 = 0
                .予防_担当人数 = 0
            End With
        Next

        '-----------------------------------------

        For Each riyosya As cCashRiyosya In mCashManager.mRiyosya
            ' Only users with a key and marked valid are counted.
            If riyosya Is Nothing OrElse "" = riyosya.PK_Key Then Continue For
            With riyosya
                If .IsYuko = False Then Continue For

                For Each 職員 As cデータ_ログイン In SyokuinList
                    If 職員 Is Nothing Then Continue For
                    With 職員
                        If .SyokuinCode = riyosya.TantosyaId Then

                            ' Reads the user's insurance information at a fixed reference date.
                            Dim hイムス As cCashHokensyo = riyosya.GetHokensyoInf(#12/31/2099#, False, "")

                            ' A user with an insured number is counted as preventive or home care
                            ' by IsYobo; one with no number is counted as home care.
                            If "" <> hイムス.HihoNo Then
                                If hイムス.IsYobo Then
                                    .予防_担当人数 += 1
                                Else
                                    .居宅_担当人数 += 1
                                End If
                            Else
                                .居宅_担当人数 += 1   '保険証未入力（居宅扱い）
                            End If

                            ' Only the first entry in list order with the matching code gets the
                            ' count.
                            Exit For
                        End If

                    End With
                Next
            End With

        Next

    End Sub

    ''' <summary>
    ''' Header panel: gradient background, a 2-pixel strip in the surface colour along the bottom,
    ''' the bold "職員名" caption at x 50, then the companion module's column headings.
    ''' </summary>
    Public Sub 職員リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 50, 4, "職員名", Color.Black, "ＭＳ ゴシック", 9, True)
        m職員リスト_島村担当分.職員リスト_ヘッダ表示処理(g, sender.Width, sender.Height, i表面色)
    End Sub
    Public Sub 職員リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        Dim strWork As String = ""
        Dim fontWork As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim SizeWork As SizeF = New SizeF()
        ' Shows the valid/invalid-filtered total with thousands separators, so 1234 becomes
        ' "1,234".
        strWork = "全職員数：" & Format(SyokuinList全職員数, "##,##0") & "名"
        SizeWork = g.MeasureString(strWork, fontWork)
        ' Measuring the text first lets it end 8 pixels from the panel's right edge whatever its
        ' width.
        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(SizeWork.Width) - 8, 4, strWork, Color.Black, fontWork)
        fontWork.Dispose()
    End Sub
End Module
