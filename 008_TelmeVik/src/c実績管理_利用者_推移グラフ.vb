''' <summary>
''' Shows, for the selected care user, a twelve-month line chart, a care-level row and a per-office
''' list of unit totals read from T_実績管理_単位数管理, with the period ending at the month chosen in
''' cmb対象年月. The constructor builds the client form, fills lookup tables that are indexed by
''' two-digit service code, and registers the event handlers. クライアントForm_Myプログラム開始 is the entry
''' point: when the selected user differs from mOld_FK_利用者 it calls InvokeLoadData, which fills
''' 事業所別集計_リスト, and then InvokeData2Screen, which draws from that list. The month combo and the
''' service checkboxes clear mOld_FK_利用者 to force a reload. Checkbox enable states are rebuilt from
''' the loaded list only while mIsリフレッシュ_chkサービス種類 is True.
''' </summary>
Public Class c実績管理_利用者_推移グラフ
    Inherits c画面_基本

    ''' <summary>
    ''' Line-chart form driven by this screen. クライアントForm_Nothing sets it to Nothing, and the
    ''' visibility handler checks for that before using it.
    ''' </summary>
    Private WithEvents クライアントForm As f実績管理_利用者_折れ線グラフ

#Region "SQL文の為の変数"
    ''' <summary>
    ''' Table read by the load query; it fills the {0} slot of the SQL text built in InvokeLoadData.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_実績管理_単位数管理"
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""
    ''' <summary>
    ''' Key of the user whose data was last loaded. Clearing it to "" makes the next
    ''' クライアントForm_Myプログラム開始 call reload even if the user is unchanged.
    ''' </summary>
    Private mOld_FK_利用者 As String
#End Region

    Public Sub New()
        MyBase.New()

        クライアントForm = New f実績管理_利用者_折れ線グラフ

        ' Controls hidden here are shown again by 初期処理前_コントロール全表示 in クライアントForm_Myプログラム開始.
        Call 初期処理前_コントロール非表示() 'Designerで「非表示」にしておく必要あり！

        'クライアントFormの初期化
        initControls()

        'イベントハンドラー登録
        Call AddHandler_Sub()

        'クライアントForm_Loadが終わっていないフラグを設定
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Call c統計情報.Clear数値項目_デザイン値(クライアントForm)

        'リストに登録
        Dim xList As List(Of cItemData) = MyBase.CreateControlList

    End Sub

    'クライアントFormの初期化
    Private Sub initControls()

        ' The combo must be filled first, because the load and display methods take the period
        ' from its items.
        initCombo()

        クライアントForm.Panel99.BackColor = クライアントForm.panel色要介護5.BackColor

        Dim xLabels() As Label
        ' Twelve month-header labels in chart-column order: element i is column i in
        ' InvokeData2Screen, and column 11 is the selected month.
        Dim xLabels_月別_左上_年月() As Label = New Label(11) {}
        xLabels_月別_左上_年月(0) = クライアントForm.Label5
        xLabels_月別_左上_年月(1) = クライアントForm.Label2
        xLabels_月別_左上_年月(2) = クライアントForm.Label6
        xLabels_月別_左上_年月(3) = クライアントForm.Label7
        xLabels_月別_左上_年月(4) = クライアントForm.Label8
        xLabels_月別_左上_年月(5) = クライアントForm.Label9
        xLabels_月別_左上_年月(6) = クライアントForm.Label10
        xLabels_月別_左上_年月(7) = クライアントForm.Label11
        xLabels_月別_左上_年月(8) = クライアントForm.Label12
        xLabels_月別_左上_年月(9) = クライアントForm.Label13
        xLabels_月別_左上_年月(10) = クライアントForm.Label14
        xLabels_月別_左上_年月(11) = クライアントForm.Label15

        xLabels_月別_左上_年月 = xLabels_月別_左上_年月
        For Each x As Label In xLabels_月別_左上_年月
            m月別_見出し年月_リスト.Add(x)
        Next
        ' Twelve care-level labels, in the same column order as the month headers.
        Dim xLabels_月別_要介護度() As Label = New Label(11) {}
        xLabels_月別_要介護度(0) = クライアントForm.Label86
        xLabels_月別_要介護度(1) = クライアントForm.Label87
        xLabels_月別_要介護度(2) = クライアントForm.Label88
        xLabels_月別_要介護度(3) = クライアントForm.Label89
        xLabels_月別_要介護度(4) = クライアントForm.Label111
        xLabels_月別_要介護度(5) = クライアントForm.Label90
        xLabels_月別_要介護度(6) = クライアントForm.Label91
        xLabels_月別_要介護度(7) = クライアントForm.Label92
        xLabels_月別_要介護度(8) = クライアントForm.Label93
        xLabels_月別_要介護度(9) = クライアントForm.Label94
        xLabels_月別_要介護度(10) = クライアントForm.Label95
        xLabels_月別_要介護度(11) = クライアントForm.Label96
        xLabels = xLabels_月別_要介護度
        For Each x As Label In xLabels
            m月別_要介護度_リスト.Add(x)
        Next

        ' Legend panels indexed directly by two-digit service code, 0 to 100. Paired codes (11 and
        ' 61, 21 and 24, 31 and 34, 72 and 74, and so on) point at the same panel, and every other
        ' slot stays Nothing.
        Dim Panel色_サービス種類() As Panel = New Panel(100) {}
        Panel色_サービス種類(11) = クライアントForm.Panel10
        Panel色_サービス種類(61) = Panel色_サービス種類(11)

        Panel色_サービス種類(12) = クライアントForm.Panel73
        Panel色_サービス種類(62) = Panel色_サービス種類(12)

        Panel色_サービス種類(13) = クライアントForm.Panel74
        Panel色_サービス種類(63) = Panel色_サービス種類(13)

        Panel色_サービス種類(14) = クライアントForm.Panel76
        Panel色_サービス種類(64) = Panel色_サービス種類(14)

        Panel色_サービス種類(15) = クライアントForm.Panel75
        Panel色_サービス種類(65) = Panel色_サービス種類(15)

        Panel色_サービス種類(16) = クライアントForm.Panel77
        Panel色_サービス種類(66) = Panel色_サービス種類(16)

        Panel色_サービス種類(17) = クライアントForm.Panel78
        Panel色_サービス種類(67) = Panel色_サービス種類(17)

        Panel色_サービス種類(21) = クライアントForm.Panel92
        Panel色_サービス種類(24) = Panel色_サービス種類(21)

        Panel色_サービス種類(22) = クライアントForm.Panel93
        Panel色_サービス種類(25) = Panel色_サービス種類(22)

        Panel色_サービス種類(23) = クライアントForm.Panel94
        Panel色_サービス種類(26) = Panel色_サービス種類(23)

        Panel色_サービス種類(31) = クライアントForm.Panel96
        Panel色_サービス種類(34) = Panel色_サービス種類(31)
        Panel色_サービス種類(38) = クライアントForm.Panel95
        Panel色_サービス種類(39) = Panel色_サービス種類(38)

        Panel色_サービス種類(27) = クライアントForm.Panel4

        Panel色_サービス種類(28) = クライアントForm.Panel5

        Panel色_サービス種類(71) = クライアントForm.Panel98
        Panel色_サービス種類(72) = クライアントForm.Panel97
        Panel色_サービス種類(74) = Panel色_サービス種類(72)
        Panel色_サービス種類(73) = クライアントForm.Panel99
        Panel色_サービス種類(75) = Panel色_サービス種類(73)

        Panel色_サービス種類(76) = クライアントForm.pnl定期巡回随時訪問介護看護
        Panel色_サービス種類(77) = クライアントForm.pnl複合型サービス

        If Is複合型サービス版_認証済み Then

        End If


        Panel色_サービス種類 = Panel色_サービス種類
        ' All 101 slots, Nothing ones included, are copied, so a position in mサービス種類色_リスト equals
        ' its service code. InvokeData2Screen and the list painter rely on this to look up colours
        ' by code.
        For Each x As Panel In Panel色_サービス種類
            mサービス種類色_リスト.Add(x)
        Next


        Dim xChks_サービス種類() As CheckBox
        ' Twelve service checkboxes, in the order that the own-service layout below pairs with
        ' xPanelAry.
        ReDim xChks_サービス種類(11)
        xChks_サービス種類(0) = クライアントForm.chk訪問介護
        xChks_サービス種類(1) = クライアントForm.chk訪問入浴
        xChks_サービス種類(2) = クライアントForm.chk訪問看護
        xChks_サービス種類(3) = クライアントForm.chk訪問リハ
        xChks_サービス種類(4) = クライアントForm.chk通所介護
        xChks_サービス種類(5) = クライアントForm.chk通所リハ
        xChks_サービス種類(6) = クライアントForm.chk用具貸与
        xChks_サービス種類(7) = クライアントForm.chk療養管理
        xChks_サービス種類(8) = クライアントForm.chk認知通所
        xChks_サービス種類(9) = クライアントForm.chk夜間訪問
        xChks_サービス種類(10) = クライアントForm.chk定期巡回随時訪問介護看護
        xChks_サービス種類(11) = クライアントForm.chk複合型サービス


        xChks_サービス種類 = xChks_サービス種類
        For Each x As CheckBox In xChks_サービス種類
            mサービス種類CheckBox_リスト.Add(x)
        Next

        If Isサービス提供モード Then
            '自社サービスのとき

            Dim xPanelAry() As Panel = New Panel(11) {}
            xPanelAry(0) = Panel色_サービス種類(11)
            xPanelAry(1) = Panel色_サービス種類(12)
            xPanelAry(2) = Panel色_サービス種類(13)
            xPanelAry(3) = Panel色_サービス種類(14)
            xPanelAry(4) = Panel色_サービス種類(15)
            xPanelAry(5) = Panel色_サービス種類(16)
            xPanelAry(6) = Panel色_サービス種類(17)
            xPanelAry(7) = Panel色_サービス種類(31)
            xPanelAry(8) = Panel色_サービス種類(72)
            xPanelAry(9) = Panel色_サービス種類(71)
            xPanelAry(10) = Panel色_サービス種類(76)
            xPanelAry(11) = Panel色_サービス種類(77)

            ' Stacks the twelve rows from y = 171 in steps of 17, with each panel one pixel below
            ' its checkbox; for example, row 2 is placed at 205 and its panel at 206.
            Dim xTop As Integer = 171
            Dim xChkLeft As Integer = クライアントForm.chk訪問介護.Left
            Dim xPanelLeft As Integer = Panel色_サービス種類(11).Left

            For i As Integer = 0 To mサービス種類CheckBox_リスト.Count - 1
                mサービス種類CheckBox_リスト(i).Top = xTop
                mサービス種類CheckBox_リスト(i).Left = xChkLeft

                xPanelAry(i).Top = xTop + 1
                xPanelAry(i).Left = xPanelLeft

                xTop += 17
            Next


            クライアントForm.chk短期生活.SendToBack()
            クライアントForm.chk短期老健.SendToBack()
            クライアントForm.chk短期医療.SendToBack()
            クライアントForm.chkGH短期.SendToBack()
            クライアントForm.chk特定短期.SendToBack()
            クライアントForm.chk地域特定短期.SendToBack()
            クライアントForm.chk小規模多.SendToBack()
            クライアントForm.chk複合型サービス.SendToBack()

            ' Legend panels for codes outside this layout are pushed behind the stacked rows.
            Panel色_サービス種類(21).SendToBack()
            Panel色_サービス種類(22).SendToBack()
            Panel色_サービス種類(23).SendToBack()
            Panel色_サービス種類(38).SendToBack()
            Panel色_サービス種類(27).SendToBack()
            Panel色_サービス種類(28).SendToBack()
            Panel色_サービス種類(73).SendToBack()
            Panel色_サービス種類(77).SendToBack()

            クライアントForm.panel合計色.Left = 62
            クライアントForm.panel合計色.Top = 357
            クライアントForm.lbl合計色.Left = 76
            クライアントForm.lbl合計色.Top = クライアントForm.panel合計色.Top

            クライアントForm.btn事業者別推移._My文字列 = "支援事業者別推移"
            クライアントForm.lbl見出し_事業者名.Text = "自社サービス提供事業所名"

            ' Inside this branch the first condition is already True, so only the 小規模多機能 edition
            ' takes this path. It sends every service checkbox and legend panel, and the total
            ' legend, to the back, skipping the Nothing slots of the code-indexed list.
            If Isサービス提供モード AndAlso Is小規模多機能版_認証済み Then
                For Each p As Panel In mサービス種類色_リスト
                    If p Is Nothing = False Then
                        p.SendToBack()
                    End If
                Next
                For Each p_chk As CheckBox In mサービス種類CheckBox_リスト
                    If p_chk Is Nothing = False Then
                        p_chk.SendToBack()
                    End If
                Next

                クライアントForm.panel合計色.SendToBack()
                クライアントForm.lbl合計色.SendToBack()
            End If

            クライアントForm.btn自社実績推移.Visible = True

        Else

            クライアントForm.btn自社実績推移.Visible = True
            ' Outside own-service mode, the own-results button is shown unless the 小規模多機能 edition
            ' is authenticated.
            If Is小規模多機能版_認証済み Then
                クライアントForm.btn自社実績推移.Visible = False
            End If

        End If


        '初期化後処理 =    以上は初期化前処理
        '=====================================================================

        mIsリフレッシュ_chkサービス種類 = True
    End Sub


    ''' <summary>
    ''' Reloads and redraws only when the selected user changed since the last load. After that it
    ''' always refreshes the user panel, control visibility, enable states and the shared list.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm

            ' mOld_FK_利用者 starts as Nothing, and VB compares a Nothing string as equal to "", so
            ' nothing is loaded while no user is selected and 事業所別集計_リスト stays Nothing.
            If mOld_FK_利用者 <> mFirstCare_共通情報.Selected利用者Key Then
                mOld_FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                ' The Using block restores the cursor even if loading or drawing throws.
                Using xWaitCursor As New cWaitカーソル(クライアントForm, True)
                    ' The query takes the user key from mFirstCare_共通情報 itself, together with the
                    ' current checkbox and combo states.
                    Call InvokeLoadData("", mFirstCare_共通情報.Selected利用者Key, "", "", "", "")
                    Call InvokeData2Screen()
                    ' Enable states come from the list just loaded, so this must run after the
                    ' load. It also unchecks every box, so running it on a checkbox toggle would
                    ' discard the user's choice; the flag limits it to the first load and to list
                    ' clicks.
                    If mIsリフレッシュ_chkサービス種類 = True Then
                        Call checkBoxサービス種類_有効無効化()
                        mIsリフレッシュ_chkサービス種類 = False
                    End If
                End Using
            End If

            Call bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

            Call 初期処理前_コントロール全表示(New Control() {.panel色情報_要介護度, .panel色情報_グラフ線色, .btn自社実績推移})
            ' The first argument is True only when a user key is selected, so without a user the
            ' service checkboxes and buttons stay disabled.
            Call MyBase.初期状態_コントロール全有効化(mFirstCare_共通情報.Selected利用者Key <> "",
                                                      New Control() {.chk訪問介護, .chk訪問入浴, .chk訪問看護, .chk訪問リハ, .chk通所介護, .chk通所リハ, .chk用具貸与, .chk短期生活, .chk短期老健, .chk短期医療, .chk療養管理,
                                                      .chkGH短期, .chk特定短期, .chk地域特定短期, .chk夜間訪問, .chk認知通所, .chk小規模多, .btn事業者別推移, .btn利用者別推移, .btn自社実績推移, .chk定期巡回随時訪問介護看護, .chk複合型サービス})
            ' Set after the enable-all call so that these permission flags win over it.
            .btn事業者別推移.Enabled = PropRes.IsUser推移グラフ_事業者別
            .btn自社実績推移.Enabled = PropRes.IsUser推移グラフ_自社実績推移

            Call Notifyカテゴリ別共通リスト_Refresh()

            .Focus()
        End With
    End Sub

    Private Sub initCombo()
        ' Fills cmb対象年月. Its items carry dates in 内部キー, which InvokeLoadData and InvokeData2Screen
        ' parse with CDate.
        c統計情報.MakeCombo基準年月(クライアントForm.cmb対象年月, 0)
    End Sub


    ''' <summary>
    ''' Unchecks and disables all service checkboxes, then enables only the ones whose code appears
    ''' in the loaded data.
    ''' </summary>
    Private Sub checkBoxサービス種類_有効無効化()
        With クライアントForm

            ' The handlers are unhooked first, because setting Checked = False below raises
            ' CheckedChanged, which would otherwise reload the screen once for each box.
            removeHandler_chkサービス種類()

            ' Same code-indexed layout as the legend panels. Both codes of a pair map to one
            ' checkbox, so data under either code enables it.
            Dim xChks_サービス種類() As CheckBox = New CheckBox(100) {}
            xChks_サービス種類(11) = .chk訪問介護
            xChks_サービス種類(61) = xChks_サービス種類(11)
            xChks_サービス種類(11).Enabled = False
            xChks_サービス種類(11).Checked = False

            xChks_サービス種類(12) = .chk訪問入浴
            xChks_サービス種類(62) = xChks_サービス種類(12)
            xChks_サービス種類(12).Enabled = False
            xChks_サービス種類(12).Checked = False

            xChks_サービス種類(13) = .chk訪問看護
            xChks_サービス種類(63) = xChks_サービス種類(13)
            xChks_サービス種類(13).Enabled = False
            xChks_サービス種類(13).Checked = False

            xChks_サービス種類(14) = .chk訪問リハ
            xChks_サービス種類(64) = xChks_サービス種類(14)
            xChks_サービス種類(14).Enabled = False
            xChks_サービス種類(14).Checked = False

            xChks_サービス種類(15) = .chk通所介護
            xChks_サービス種類(65) = xChks_サービス種類(15)
            xChks_サービス種類(15).Enabled = False
            xChks_サービス種類(15).Checked = False

            xChks_サービス種類(16) = .chk通所リハ
            xChks_サービス種類(66) = xChks_サービス種類(16)
            xChks_サービス種類(16).Enabled = False
            xChks_サービス種類(16).Checked = False

            xChks_サービス種類(17) = .chk用具貸与
            xChks_サービス種類(67) = xChks_サービス種類(17)
            xChks_サービス種類(17).Enabled = False
            xChks_サービス種類(17).Checked = False


            xChks_サービス種類(21) = .chk短期生活
            xChks_サービス種類(24) = xChks_サービス種類(21)
            xChks_サービス種類(21).Enabled = False
            xChks_サービス種類(21).Checked = False

            xChks_サービス種類(22) = .chk短期老健
            xChks_サービス種類(25) = xChks_サービス種類(22)
            xChks_サービス種類(22).Enabled = False
            xChks_サービス種類(22).Checked = False

            xChks_サービス種類(23) = .chk短期医療
            xChks_サービス種類(26) = xChks_サービス種類(23)
            xChks_サービス種類(23).Enabled = False
            xChks_サービス種類(23).Checked = False

            xChks_サービス種類(31) = .chk療養管理
            xChks_サービス種類(34) = xChks_サービス種類(31)
            xChks_サービス種類(31).Enabled = False
            xChks_サービス種類(31).Checked = False

            xChks_サービス種類(38) = .chkGH短期
            xChks_サービス種類(39) = xChks_サービス種類(38)
            xChks_サービス種類(38).Enabled = False
            xChks_サービス種類(38).Checked = False

            xChks_サービス種類(27) = .chk特定短期
            xChks_サービス種類(27).Enabled = False
            xChks_サービス種類(27).Checked = False

            xChks_サービス種類(28) = .chk地域特定短期
            xChks_サービス種類(28).Enabled = False
            xChks_サービス種類(28).Checked = False

            xChks_サービス種類(71) = .chk夜間訪問
            xChks_サービス種類(71).Enabled = False
            xChks_サービス種類(71).Checked = False

            xChks_サービス種類(72) = .chk認知通所
            xChks_サービス種類(74) = xChks_サービス種類(72)
            xChks_サービス種類(72).Enabled = False
            xChks_サービス種類(72).Checked = False

            xChks_サービス種類(73) = .chk小規模多
            xChks_サービス種類(75) = xChks_サービス種類(73)
            xChks_サービス種類(73).Enabled = False
            xChks_サービス種類(73).Checked = False

            xChks_サービス種類(76) = .chk定期巡回随時訪問介護看護
            xChks_サービス種類(76).Enabled = False
            xChks_サービス種類(76).Checked = False

            xChks_サービス種類(77) = .chk複合型サービス
            xChks_サービス種類(77).Enabled = False
            xChks_サービス種類(77).Checked = False


            ' Before the first load the list is Nothing, and all boxes stay disabled and
            ' unchecked.
            If 事業所別集計_リスト Is Nothing Then
                Exit Sub
            Else
                For Each x As c集計リスト_Data In 事業所別集計_リスト
                    ' Each loaded entry enables the box for its code; fc.ToInt turns the stored
                    ' code string into the array index.
                    xChks_サービス種類(fc.ToInt(x.サービス種類, False)).Enabled = True
                Next
            End If

            ' Handlers are restored only after all Checked changes above have been made.
            Call addHandler_chkサービス種類()

        End With
    End Sub


    '[クライアントForm_Dispose]　クライアントForm_Dispose
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' This screen has no editable data object.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    '新規作成時の複写機能を有効にする場合は Overridable で Property を定義し Trueを返します
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            ' Copy-on-create is off for this screen.
            Return False
        End Get
    End Property

    'Updated Success か Insertｘ Success しかこない。
    'ステータス=Insert で戻ってきた場合は Insert 成功しているので、
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        ' Nothing is saved here, so the check always passes.
        Return True
    End Function

#Region "リスト関係"

    ''' <summary>
    ''' MyEnabledChanged発生後にカテゴリ別共通リストを制御しようとした場合に組込まれる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Guards against VisibleChanged arriving after クライアントForm_Nothing has released the form.
        If クライアントForm Is Nothing Then Exit Sub

        ' The shared category list follows the form's visibility: shown with it, hidden without
        ' it.
        If クライアントForm.Visible Then
            Call カテゴリ別共通リスト_通常表示()
        Else
            Call カテゴリ別共通リスト_非表示()
        End If
    End Sub
#End Region

    'クライアントForm内の各種イベントハンドラーをまとめて登録
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            'Master画面関連ハンドラー
            'ロジック　計画書画面用　MasterとDataを画面上に構築編
            'オリジナル　ユーザーコントロール・イベントハンドラーに追加してください！！
            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click

            ' The checkbox handlers are attached through the same routine that
            ' checkBoxサービス種類_有効無効化 uses, so the set of attached boxes stays the same.
            Call addHandler_chkサービス種類()

            AddHandler .My一覧SelectList1._MyPainting, AddressOf クライアントForm_My一覧リスト_MyPainting

            ' Both trend buttons dispatch to other pages of the same tab sheet.
            AddHandler .btn事業者別推移._MyClick, AddressOf クライアントForm_btn事業者別一覧_Click
            AddHandler .btn自社実績推移._MyClick, AddressOf クライアントForm_btn自社支援一覧_Click

        End With
    End Sub

    Private Sub クライアントForm_btn事業者別一覧_Click(sender As Object, e As EventArgs)
        ' Opens page index 1 of the trend-graph tab sheet; the own-results button uses index 2.
        Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 1, False)

    End Sub

    Private Sub クライアントForm_btn自社支援一覧_Click(sender As Object, e As EventArgs)
        Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 2, False)

    End Sub


    Private Sub クライアントForm_cmb対象年月Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler is detached during the reload so that a selection change made inside it
        ' cannot re-enter.
        With クライアントForm

            '保険証期間内 切替え
            RemoveHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click

            ' Clearing the stored key forces a reload for the new month even though the user is
            ' unchanged. Because the refresh flag is False after the first load, checkbox enable
            ' states are kept as they were.
            mOld_FK_利用者 = ""

            Call クライアントForm_Myプログラム開始()
            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
        End With
    End Sub


    ''' <summary>
    ''' Ten boxes always trigger a reload, and the remaining nine only in 居宅支援 mode.
    ''' removeHandler_chkサービス種類 must mirror this list exactly; otherwise a box could end up with its
    ''' handler attached twice and reload twice per click.
    ''' </summary>
    Private Sub addHandler_chkサービス種類()
        With クライアントForm
            AddHandler .chk訪問介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk訪問入浴.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk訪問看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk訪問リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk通所介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk通所リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk用具貸与.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk療養管理.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk夜間訪問.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            AddHandler .chk認知通所.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click

            If Is居宅支援モード Then
                AddHandler .chk短期生活.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk短期老健.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk短期医療.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chkGH短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk特定短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk地域特定短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk小規模多.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk定期巡回随時訪問介護看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                AddHandler .chk複合型サービス.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            End If

        End With
    End Sub

    ''' <summary>
    ''' Mirror of addHandler_chkサービス種類, including the 居宅支援 condition.
    ''' </summary>
    Private Sub removeHandler_chkサービス種類()
        With クライアントForm
            RemoveHandler .chk訪問介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk訪問入浴.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk訪問看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk訪問リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk通所介護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk通所リハ.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk用具貸与.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk療養管理.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk夜間訪問.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            RemoveHandler .chk認知通所.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click

            If Is居宅支援モード Then
                RemoveHandler .chk短期生活.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk短期老健.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk短期医療.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chkGH短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk特定短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk地域特定短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk小規模多.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk定期巡回随時訪問介護看護.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                RemoveHandler .chk複合型サービス.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
            End If
        End With
    End Sub


    ''' <summary>
    ''' Any checkbox change forces a full reload with the new service filter.
    ''' </summary>
    Private Sub クライアントForm_chkサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mOld_FK_利用者 = ""
        Call クライアントForm_Myプログラム開始()
    End Sub

#Region "loadData "
    '画面データ読込み
    '1回　選択されたとき読み込み
    '再度、再生アイコンがクリックされたときにも呼ばれる！
    '=======================================================
    'オリジナル　ユーザーコントロール・イベントハンドラーに追加してください！！
    'キーが入ってきているので、それでデータアクセス
    'データアクセスオブジェクト利用
    'DataGridViewの編集をしない場合
    ''' <summary>
    ''' データ読込み
    ''' </summary>
    ''' <param name="findStr"></param>
    ''' <param name="key1"></param>
    ''' <param name="key2"></param>
    ''' <param name="key3"></param>
    ''' <remarks></remarks>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Builds a query for the selected user over the twelve months ending at the combo month,
        ' narrowed by the service checkboxes. Each result row is folded into 事業所別集計_リスト by office
        ' and service code.
        Dim xAdo As cAdo = fc.AdoObj_Upd
        Dim xSql As String = ""
        Dim xServisSSQL As String = ""

        Dim xCNV As New cSqlString()

        With クライアントForm
            ' Nineteen checkboxes. Box i owns the code pair xKeys_サービス種類(i*2) and
            ' xKeys_サービス種類(i*2+1).
            Dim xChks_サービス種類() As CheckBox = New CheckBox(18) {}
            xChks_サービス種類(0) = .chk訪問介護
            xChks_サービス種類(1) = .chk訪問入浴
            xChks_サービス種類(2) = .chk訪問看護
            xChks_サービス種類(3) = .chk訪問リハ
            xChks_サービス種類(4) = .chk通所介護
            xChks_サービス種類(5) = .chk通所リハ
            xChks_サービス種類(6) = .chk用具貸与
            xChks_サービス種類(7) = .chk短期生活
            xChks_サービス種類(8) = .chk短期老健
            xChks_サービス種類(9) = .chk短期医療
            xChks_サービス種類(10) = .chk療養管理
            xChks_サービス種類(11) = .chkGH短期
            xChks_サービス種類(12) = .chk特定短期
            xChks_サービス種類(13) = .chk地域特定短期
            xChks_サービス種類(14) = .chk夜間訪問
            xChks_サービス種類(15) = .chk認知通所
            xChks_サービス種類(16) = .chk小規模多
            xChks_サービス種類(17) = .chk定期巡回随時訪問介護看護
            xChks_サービス種類(18) = .chk複合型サービス


            ' Two codes per checkbox, in checkbox order, and codes without a partner are listed
            ' twice. For example, box 7 (短期生活) uses elements 14 and 15, which are codes 21 and 24.
            Dim xKeys_サービス種類() As Integer = New Integer(37) {}
            xKeys_サービス種類(0) = 11 : xKeys_サービス種類(1) = 61
            xKeys_サービス種類(2) = 12 : xKeys_サービス種類(3) = 62
            xKeys_サービス種類(4) = 13 : xKeys_サービス種類(5) = 63
            xKeys_サービス種類(6) = 14 : xKeys_サービス種類(7) = 64
            xKeys_サービス種類(8) = 15 : xKeys_サービス種類(9) = 65
            xKeys_サービス種類(10) = 16 : xKeys_サービス種類(11) = 66
            xKeys_サービス種類(12) = 17 : xKeys_サービス種類(13) = 67

            xKeys_サービス種類(14) = 21 : xKeys_サービス種類(15) = 24
            xKeys_サービス種類(16) = 22 : xKeys_サービス種類(17) = 25
            xKeys_サービス種類(18) = 23 : xKeys_サービス種類(19) = 26

            xKeys_サービス種類(20) = 31 : xKeys_サービス種類(21) = 34
            xKeys_サービス種類(22) = 38 : xKeys_サービス種類(23) = 39

            xKeys_サービス種類(24) = 27 : xKeys_サービス種類(25) = 27

            xKeys_サービス種類(26) = 28 : xKeys_サービス種類(27) = 28

            xKeys_サービス種類(28) = 71 : xKeys_サービス種類(29) = 71

            xKeys_サービス種類(30) = 72 : xKeys_サービス種類(31) = 74
            xKeys_サービス種類(32) = 73 : xKeys_サービス種類(33) = 75

            xKeys_サービス種類(34) = 76 : xKeys_サービス種類(35) = 76
            xKeys_サービス種類(36) = 77 : xKeys_サービス種類(37) = 77

            ' In 居宅支援 mode the filter is on the code prefix only, across all offices. Each checked
            ' box adds both of its codes as quoted items, and xCNV.Text builds the condition on
            ' the first two characters of サービス種類コード.
            If Is居宅支援モード Then
                For i As Integer = 0 To xChks_サービス種類.Length - 1
                    If xChks_サービス種類(i).Checked Then
                        xCNV.Add(CStr(xKeys_サービス種類(i * 2)), "'", ",", "")
                        xCNV.Add(CStr(xKeys_サービス種類(i * 2 + 1)), "'", ",", "")
                    End If
                Next
                xServisSSQL = xCNV.Text("SubString([サービス種類コード], 1, 2)", True, True)

            Else
                ' Stays True when no box is checked; in that case every service that has an own
                ' office is included.
                Dim xisSystem As Boolean = True ' xCheckされていなければ
                For i As Integer = 0 To xChks_サービス種類.Length - 1
                    If xChks_サービス種類(i).Checked = True Then
                        xisSystem = False
                        Exit For
                    End If
                Next

                For i As Integer = 0 To xChks_サービス種類.Length - 1
                    ' A box is skipped when neither of its codes has an own office in
                    ' mCashManager's list.
                    If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(xKeys_サービス種類(i * 2)) AndAlso
                        "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(xKeys_サービス種類(i * 2 + 1)) Then
                        Continue For
                    End If
                    ' Each included box adds two office-bound conditions joined by Or. For
                    ' example, a checked 訪問介護 with own office A for both 11 and 61 yields (prefix
                    ' '11' And office 'A') Or (prefix '61' And office 'A'), with quotes in the
                    ' office key doubled.
                    If xisSystem OrElse xChks_サービス種類(i).Checked = True Then
                        If xServisSSQL <> "" Then
                            xServisSSQL &= " Or "
                        End If
                        xServisSSQL &= String.Format("(SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')", xKeys_サービス種類(i * 2), Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(xKeys_サービス種類(i * 2)), "'", "''"))
                        xServisSSQL &= String.Format(" Or (SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')", xKeys_サービス種類(i * 2 + 1), Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(xKeys_サービス種類(i * 2 + 1)), "'", "''"))
                    End If
                Next
                ' Prefixed with And so it extends the WHERE clause. When no box qualified it stays
                ' empty, and the query is then not narrowed by service.
                If "" <> xServisSSQL Then
                    xServisSSQL = " And (" & xServisSSQL & ")"
                End If

            End If

            ' The period runs from the first day of the month eleven months before the selected
            ' month up to the selected month. DateSerial rolls a negative month back into the
            ' previous year: month 3 of year Y gives DateSerial(Y, -8, 1), which is month 4 of
            ' year Y-1.
            Dim xIdxMax As Date = CDate(CType(.cmb対象年月.SelectedItem, cComboData).内部キー)
            Dim x12か月前 As Date = DateSerial(d日付関係.西暦Y_Int(xIdxMax), d日付関係.西暦M_Int(xIdxMax) - 11, 1)

            ' {1} takes the text from mAdo.AdoMakeSqlWhere ahead of the user condition, {3} and
            ' {4} take the yyyymm integers of the period, and {5} takes the service filter. Units
            ' are summed per month, code and office.
            xSql = "Select [年月],[FK_サービス提供事業所番号],[サービス種類コード],Sum([訪通_当月単位数]) As [当月単位数] From [{0}] {1} [FK_利用者] = '{2}' And [年月] between '{3}' And '{4}' {5} Group By [年月], [サービス種類コード], [FK_サービス提供事業所番号] Order By [年月], [サービス種類コード]"
            xSql = String.Format(xSql, DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), d日付関係.西暦YM_Int(x12か月前), d日付関係.西暦YM_Int(xIdxMax), xServisSSQL)

            ' A fresh list on every load, so rows from the previous user, month or filter are
            ' dropped.
            ReDim 月別_単位数(11)
            事業所別集計_リスト = New List(Of c集計リスト_Data)

            With xAdo
                .GetRs(xSql)
                Do Until .EOF
                    ' Rows whose summed units are 0 or less are ignored, so they produce no entry
                    ' and enable no checkbox.
                    If mAdo.Null2Int(.GetInt("当月単位数")) > 0 Then
                        Dim xTekiyouTuki As Integer = .GetInt("年月")
                        ' Rows whose 年月 value is below 200001 are skipped.
                        If xTekiyouTuki >= 200001 Then
                            Dim x適用年月 As Date = DateSerial(CInt(xTekiyouTuki / 100), xTekiyouTuki Mod 100, 1)
                            ' Turns yyyymm into year*12+month so that months can be subtracted
                            ' across a year end. CInt rounds ym/100, but a month part of at most
                            ' .12 always rounds down.
                            xTekiyouTuki = CInt(xTekiyouTuki / 100) * 12 + xTekiyouTuki Mod 100

                            '表示開始月　からの差額を求める
                            Dim xHajimariTuki As Integer = d日付関係.西暦YM_Int(x12か月前)
                            xHajimariTuki = CInt(xHajimariTuki / 100) * 12 + xHajimariTuki Mod 100
                            ' The offset 0..11 is the chart column. For example, start month 4 of
                            ' year Y gives Y*12+4, a row for month 2 of Y+1 gives Y*12+14, and the
                            ' offset is 10.
                            Dim xSaGaku As Integer = xTekiyouTuki - xHajimariTuki

                            ' Adds the units to slot xSaGaku of the entry for this office and
                            ' code, creating the entry the first time that pair is seen.
                            Call c集計リスト_Data.Create(.GetString("サービス種類コード"), .GetString("FK_サービス提供事業所番号"), xSaGaku, mAdo.Null2Int(.GetInt("当月単位数")), 事業所別集計_リスト)
                        End If
                    End If
                    .MoveNext()
                Loop
            End With

        End With
    End Sub

#End Region

#Region "画面データ表示"
    '画面データ表示
    '=======================================================
    'オリジナル　ユーザーコントロール・イベントハンドラーに追加してください！！
    'データ表示設定
    'データ編集をしない場合  DataGridViewの編集をしない場合
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            ' Reset so that the limit reflects only the twelve displayed months.
            m最高基準限度額 = 0

            For i As Integer = 0 To 11
                ' Column i shows combo entry SelectedIndex+11-i. Column 11 is therefore the
                ' selected entry, and column 0 is the entry eleven places further down, which
                ' lines up with offset 0 of the loaded data.
                Dim xTuki As Integer = クライアントForm.cmb対象年月.SelectedIndex + 11 - i

                ' When that entry lies past the end of the combo, the column shows dashes on grey.
                If xTuki > .cmb対象年月.Items.Count - 1 Then
                    '進み過ぎ
                    m月別_見出し年月_リスト.Item(i).Text = "---   "
                    m月別_要介護度_リスト.Item(i).Text = "---   "
                    m月別_要介護度_リスト.Item(i).BackColor = Color.FromArgb(235, 235, 235)
                Else
                    Dim x年月 As Date = CDate(CType(クライアントForm.cmb対象年月.Items(xTuki), cComboData).内部キー)
                    Dim x和暦 As String = d日付関係.和暦YM(x年月, False)

                    Dim x利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                    ' The care level for that month comes from the user's insurance record; an
                    ' empty or unlisted value is shown on grey.
                    Dim x保険証 As cCashHokensyo = x利用者.GetHokensyoInf(x年月, False, "")

                    m月別_要介護度_リスト.Item(i).Text = x保険証.Yokaigodo

                    Select Case x保険証.Yokaigodo
                        Case "要支援１"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要支援1.BackColor
                        Case "要支援２"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要支援2.BackColor
                        Case "経過介護"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色経過介護.BackColor
                        Case "要介護１"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要介護1.BackColor
                        Case "要介護２"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要介護2.BackColor
                        Case "要介護３"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要介護3.BackColor
                        Case "要介護４"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要介護4.BackColor
                        Case "要介護５"
                            m月別_要介護度_リスト.Item(i).BackColor = .panel色要介護5.BackColor
                        Case Else
                            '保険申請のとき
                            m月別_要介護度_リスト.Item(i).BackColor = Color.FromArgb(235, 235, 235)
                    End Select


                    ' Keeps the highest monthly payment limit among the shown months' care levels,
                    ' which later serves as the floor for the chart maximum.
                    If x保険証.Yokaigodo <> "" Then
                        If m最高基準限度額 < c請求_基本.Get月内_最高支給限度額(d日付関係.西暦YM_Int(x年月), x保険証.Yokaigodo) Then
                            m最高基準限度額 = c請求_基本.Get月内_最高支給限度額(d日付関係.西暦YM_Int(x年月), x保険証.Yokaigodo)
                        End If
                    End If

                    ' The header shows the era-style year-month text without its first two
                    ' characters.
                    m月別_見出し年月_リスト.Item(i).Text = Mid(x和暦, 3)
                End If
            Next

            ' Collects the distinct service codes in first-seen order. A slot value of 0 marks a
            ' free slot, so each scan stops at the first match or the first free slot. The index
            ' ends at the count minus one, or -1 when the list is empty.
            Dim xKey_サービス種類_Idx As Integer = -1
            Dim xKey_サービス種類(100) As Integer
            For Each x As c集計リスト_Data In 事業所別集計_リスト

                For i As Integer = 0 To xKey_サービス種類.Length - 1
                    If fc.ToInt(x.サービス種類, False) = xKey_サービス種類(i) Then
                        '既にキーが登録済みのとき
                        Exit For
                    Else
                        If 0 = xKey_サービス種類(i) Then
                            xKey_サービス種類_Idx += 1
                            xKey_サービス種類(i) = fc.ToInt(x.サービス種類, False)
                            Exit For
                        End If
                    End If
                Next
            Next

            ' One chart row per distinct code, so entries for different offices with the same code
            ' are summed into one line.
            Dim xDatas(xKey_サービス種類_Idx, 11) As Integer
            Dim xColors(xKey_サービス種類_Idx) As Color

            For Each x As c集計リスト_Data In 事業所別集計_リスト
                For i As Integer = 0 To xKey_サービス種類.Length - 1
                    If fc.ToInt(x.サービス種類, False) = xKey_サービス種類(i) Then

                        ' Codes 11 and 61 take a dedicated line-colour panel instead of their
                        ' legend panel.
                        If 11 = xKey_サービス種類(i) OrElse
                           61 = xKey_サービス種類(i) Then

                            xColors(i) = .panel色_訪問介護_線色.BackColor
                        Else
                            xColors(i) = mサービス種類色_リスト.Item(xKey_サービス種類(i)).BackColor
                        End If


                        ' Adds the entry's twelve monthly totals into its row.
                        For i2 As Integer = 0 To 11

                            xDatas(i, i2) += x.月別_単位数(i2)
                        Next

                        Exit For
                    End If
                Next
            Next

            '[折れ線グラフ_Draw]
            .My折れ線グラフ1._My最大数値 = m最高基準限度額

            '折れ線グラフの最大数値を求める
            For i As Integer = 0 To 11
                Dim x積上数値 As Integer = 0
                For Each x As c集計リスト_Data In 事業所別集計_リスト
                    x積上数値 += x.月別_単位数(i)
                Next
                If .My折れ線グラフ1._My最大数値 < x積上数値 Then
                    .My折れ線グラフ1._My最大数値 = x積上数値
                End If
            Next

            ' Twelve labels handed to the drawing routine, together with the colour used for the
            ' total.
            Dim xLabels() As Label = New Label(11) {}
            xLabels(0) = .Label99
            xLabels(1) = .Label100
            xLabels(2) = .Label101
            xLabels(3) = .Label102
            xLabels(4) = .Label103
            xLabels(5) = .Label104
            xLabels(6) = .Label105
            xLabels(7) = .Label106
            xLabels(8) = .Label107
            xLabels(9) = .Label108
            xLabels(10) = .Label109
            xLabels(11) = .Label110

            c統計情報.Draw折れ線グラフと統計情報(.My折れ線グラフ1,
                                  xDatas,
                                  xColors,
                                  xLabels,
                                  .panel合計色.BackColor)


            '表示
            事業所別集計_リスト.Sort(New cソート_事業所別集計_リスト)

            With .My一覧SelectList1

                .ListClear()
                For Each x As c集計リスト_Data In 事業所別集計_リスト

                    Dim xサービス種類 As Integer = fc.ToInt(x.サービス種類, False)

                    ' Short service name, replaced with 定期巡回 for code 76 and then cut to four
                    ' characters. The row key is the numeric code, which the painter uses to
                    ' choose the colour.
                    Dim xサービス種類名 As String = c請求_基本.Getサービス種類名称(xサービス種類, en.Getサービス種類名称_オプション.短縮名)
                    If 76 = xサービス種類 Then
                        xサービス種類名 = "定期巡回"
                    End If
                    Dim xcItemData As New c一覧ComboData(False, "", Mid(xサービス種類名, 1, 4), CStr(fc.ToInt(x.サービス種類, False)))
                    ' Office name, cut to twelve characters, is placed at x = 60.
                    xcItemData._MyAddItem(Mid(x.事業所名称, 1, 12), True, Color.Black, 60)

                    ' Month cells start at x = 220 in steps of 60, so the last month is placed at
                    ' 880.
                    Dim xleft As Integer = 220
                    Dim xWidth As Integer = 60
                    For Each xValue As Integer In x.月別_単位数
                        ' A zero formats to an empty string under "##,###"; after padding to seven
                        ' half-width characters, the painter trims it and leaves that cell blank.
                        xcItemData._MyAddItem(s文字関係.To文字列_半角文字数桁固定(Format(xValue, "##,###"), 7, False), True, Color.Black, xleft)
                        xleft += xWidth
                    Next

                    .ListAdd(xcItemData)
                Next

                .EndUpdate()
            End With

        End With
    End Sub

    'オリジナル　ユーザーコントロール・イベントハンドラーに追加してください！！
    Private Sub クライアントForm_My一覧リスト_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        '------------------------------------
        Dim xKey As Integer = fc.ToInt(cd.内部キー, False)
        '------------------------------------
        '表示非表示

        IsNoDisp = True

        ' Custom row painting: IsNoDisp is set True, the gradient background is drawn first, and
        ' the coloured cells are drawn on top of it.
        Call fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面暗色, クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面明色)        '対象者の境の線

        ' Row colour is the legend panel for the row's service code, so paired codes share one
        ' colour.
        Dim xColor As Color = mサービス種類色_リスト(xKey).BackColor
        Dim i As Integer
        With cd.表示テキスト情報(0)
            ' The fourth argument acts as the right edge: cell 0 ends at 60, where the office name
            ' starts.
            Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, .表示位置, 0, 60, CInt(sender.Height - 1), xColor, xColor, 1)
            Call fc.gグラフィック関係.draw文字列(g, .表示位置, 2, .表示テキスト)
        End With
        With cd.表示テキスト情報(1)
            ' The office cell is filled up to the start of the first month cell (text 2, at 220).
            Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, .表示位置, 0, cd.表示テキスト情報(2).表示位置, CInt(sender.Height - 1), xColor, xColor, 1)
            Call fc.gグラフィック関係.draw文字列(g, .表示位置, 2, .表示テキスト)

        End With
        ' The month cell width is the distance between the first two month positions: 280 - 220 =
        ' 60.
        Dim width As Integer = cd.表示テキスト情報(3).表示位置 - cd.表示テキスト情報(2).表示位置

        ' Texts 2 to 13 are the twelve months; blank cells, which hold zero totals, are left
        ' unpainted.
        For i = 2 To 13
            With cd.表示テキスト情報(i)
                If "" <> Trim(.表示テキスト) Then
                    Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, .表示位置, 0, .表示位置 + width, sender.Height - 1, xColor, xColor, 1)
                    Call fc.gグラフィック関係.draw文字列(g, .表示位置, 2, .表示テキスト)
                End If
            End With
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Looks up the cached user and shows that user in the form's user panel.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim x利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With クライアントForm

            Call m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, x利用者, Nothing)

        End With
    End Sub


    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' The flag is True only while the base class handles the click.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    'カテゴリ別選択リストのLeaveイベント発生時に組込まれる...と思いきや　mcsub選択変更が呼ばれる
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        ' An empty user key is ignored.
        If PK_Riyosya = "" Then Exit Sub

        ' Raises the flag so that checkbox enable states are rebuilt for the newly chosen user,
        ' and clears it afterwards.
        mIsリフレッシュ_chkサービス種類 = True
        Call クライアントForm_Myプログラム開始()
        mIsリフレッシュ_chkサービス種類 = False
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

    ''' <summary>
    ''' One row per office and numeric service code, holding twelve monthly unit sums. Slot 0 is the
    ''' month eleven months before the selected one.
    ''' </summary>
    Private Class c集計リスト_Data
        Public サービス種類 As String
        Public FK_事業所 As String
        Public 事業所名称 As String
        Public 月別_単位数(11) As Integer

        Public Shared Function Create(ByVal iサービス種類 As String,
                                      ByVal iFK_事業所 As String,
                                      ByVal i月別Idx As Integer,
                                      ByVal i単位数 As Integer,
                                      ByVal io集計リスト As List(Of c集計リスト_Data)) As c集計リスト_Data
            ' Entries match on office key and on the code compared as a number; a match
            ' accumulates units instead of adding a duplicate row.
            For Each x As c集計リスト_Data In io集計リスト
                With x
                    If iFK_事業所 = .FK_事業所 AndAlso
                       fc.ToInt(iサービス種類, False) = fc.ToInt(.サービス種類, False) Then

                        .月別_単位数(i月別Idx) += i単位数
                        Return x
                    End If
                End With
            Next

            Dim x集計リスト As New c集計リスト_Data
            With x集計リスト
                .サービス種類 = iサービス種類
                .FK_事業所 = iFK_事業所
                .月別_単位数(i月別Idx) = i単位数

                ' The display name of the office for this service code comes from the cached
                ' office information.
                Dim x事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)
                .事業所名称 = x事業所.GetKobetuMeisyo(fc.ToInt(.サービス種類, False))

            End With

            io集計リスト.Add(x集計リスト)

            Return x集計リスト
        End Function
    End Class

    Private Class cソート_事業所別集計_リスト
        Implements IComparer(Of c集計リスト_Data)
        ''' <summary>
        ''' Ascending by numeric service code.
        ''' </summary>
        Public Function Compare(ByVal x As c集計リスト_Data, ByVal y As c集計リスト_Data) As Integer Implements IComparer(Of c集計リスト_Data).Compare

            Return fc.ToInt(x.サービス種類, False) - fc.ToInt(y.サービス種類, False)
        End Function
    End Class

    ''' <summary>
    ''' True until the first load and during list clicks; this is when checkBoxサービス種類_有効無効化 is
    ''' allowed to run.
    ''' </summary>
    Private mIsリフレッシュ_chkサービス種類 As Boolean
    ''' <summary>
    ''' Nothing until the first load; it is rebuilt by every InvokeLoadData call.
    ''' </summary>
    Private 事業所別集計_リスト As List(Of c集計リスト_Data)
    Private 月別_単位数(11) As Integer
    ''' <summary>
    ''' Month-header and care-level labels, twelve each, in chart-column order.
    ''' </summary>
    Private m月別_見出し年月_リスト As New List(Of Label)
    Private m月別_要介護度_リスト As New List(Of Label)
    Private mサービス種類CheckBox_リスト As New List(Of CheckBox)
    ''' <summary>
    ''' Indexed by service code 0..100, with Nothing where a code has no legend panel.
    ''' </summary>
    Private mサービス種類色_リスト As New List(Of Panel)
    Private m最高要介護度 As String
    ''' <summary>
    ''' Highest monthly payment limit over the displayed months; it is the lower bound for the chart
    ''' maximum.
    ''' </summary>
    Private m最高基準限度額 As Integer
    Private mIs画面切替え直前 As Boolean = False

End Class
