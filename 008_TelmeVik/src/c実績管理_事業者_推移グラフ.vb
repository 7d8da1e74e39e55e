' Builds a twelve-month trend view of billed service units for the selected facility: one graph
' line per service code, monthly totals and head counts, and a per-user list. A facility click,
' checkbox toggle or month change leads to クライアントForm_Myプログラム開始, which calls InvokeLoadData and
' then InvokeData2Screen. InvokeLoadData queries summed units per month, user and code, filters
' rows by insurance card, and folds them into c集計リスト_Data entries. InvokeData2Screen turns those
' entries into graph rows, headings and list rows. Panels, checkboxes and icon buttons are kept in
' arrays indexed by two-digit service code, with preventive codes pointing to the regular code's
' control.
Option Explicit On
''' <summary>
''' Screen controller for one line-graph form; it answers the base class hooks (form access,
''' refresh, category list clicks) and keeps all query and drawing state in the fields below.
''' </summary>
Public Class c実績管理_事業者_推移グラフ
    Inherits c画面_基本
    ''' <summary>
    ''' Created in the constructor and set to Nothing by クライアントForm_Nothing; the visibility handler
    ''' tests for Nothing before using it.
    ''' </summary>
    Private WithEvents クライアントForm As f実績管理_事業者_折れ線グラフ

    ''' <summary>
    ''' Table read by InvokeLoadData, whose unit column is summed per month, user and service code.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_実績管理_単位数管理"

    Dim mFindStr As String = "[FK_利用者] = '{0}'"
    Dim mKey1 As String = ""
    Dim mKey2 As String = ""
    Dim mKey3 As String = ""
    Dim mKey4 As String = ""
    Dim mOrderStr As String = ""
    ''' <summary>
    ''' Facility key of the last load. The program start reloads only when the current key differs,
    ''' so the checkbox and month handlers clear it to force a reload for the same facility.
    ''' </summary>
    Dim mOld_FK_Jigyosyo As String

    ''' <summary>
    ''' Twelve month heading labels, filled by InvokeData2Screen in index order 0 to 11.
    ''' </summary>
    Dim m月別_見出し年月_リスト As New List(Of System.Windows.Forms.Label)
    ''' <summary>
    ''' 101 entries indexed directly by service code 0 to 100. Slots without a panel stay Nothing,
    ''' and a preventive code shares the panel (hence the color) of its regular code, e.g. index 61
    ''' holds the same panel as 11.
    ''' </summary>
    Dim mサービス種類色_リスト As New List(Of System.Windows.Forms.Panel)
    ''' <summary>
    ''' The twelve checkboxes that are restacked in service-provider mode, in on-screen order.
    ''' </summary>
    Dim mサービス種類CheckBox_リスト As New List(Of System.Windows.Forms.CheckBox)
    ''' <summary>
    ''' Largest of the twelve monthly unit totals; handed to the graph as its maximum value.
    ''' </summary>
    Dim m最高単位数 As Integer
    ''' <summary>
    ''' When True, the next program start re-derives which service checkboxes are enabled. It is set
    ''' by initControls and by a facility click, and cleared once used.
    ''' </summary>
    Dim mIsリフレッシュ_chkサービス種類 As Boolean

    ''' <summary>
    ''' 一度実行した後はずっと処理省略する
    ''' </summary>
    ''' <remarks></remarks>
    Dim mIs初回のみ As Boolean = True

    ''' <summary>
    ''' One entry per distinct user and service code, each with twelve monthly unit slots. Nothing
    ''' until the first InvokeLoadData, then replaced by a new list on every load.
    ''' </summary>
    Dim 利用者別集計_リスト As List(Of c集計リスト_Data)

    ''' <summary>
    ''' True only while the base category-list Clicking handler runs.
    ''' </summary>
    Dim mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' Icon buttons indexed by service code; preventive codes point to the same button as their
    ''' regular code, so one button object can occupy two slots.
    ''' </summary>
    Dim mIconサービス種類コントロールリスト(99) As MyImageボタン

    ''' <summary>
    ''' Order matters: the form must exist before initControls builds its lookup lists, and handlers
    ''' are attached only after the lists and the month combo are ready.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f実績管理_事業者_折れ線グラフ
        初期処理前_コントロール非表示()

        initControls()
        AddHandler_Sub()

        ' Registers the form with the shared runner and marks it loaded, then resets the
        ' design-time numeric values on the form.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        c統計情報.Clear数値項目_デザイン値(クライアントForm)
        Dim columns As List(Of cItemData) = MyBase.CreateControlList()

    End Sub

    ''' <summary>
    ''' Fills the month combo and builds the label, color panel and checkbox lookups that the rest
    ''' of the class indexes by position or by service code. It then rearranges the layout for
    ''' service-provider mode.
    ''' </summary>
    Private Sub initControls()
        initCombo()

        With クライアントForm
            .Panel99.BackColor = Color.FromArgb(&HDB, &HB7, &HB7)

            Dim Labels(11) As Label
            Labels(0) = .Label5
            Labels(1) = .Label2
            Labels(2) = .Label6
            Labels(3) = .Label7
            Labels(4) = .Label8
            Labels(5) = .Label9
            Labels(6) = .Label10
            Labels(7) = .Label11
            Labels(8) = .Label12
            Labels(9) = .Label13
            Labels(10) = .Label14
            Labels(11) = .Label15

            For Each lbl As Label In Labels
                m月別_見出し年月_リスト.Add(lbl)
            Next

            ' Indexed by service code, not by position. The loop below copies every slot,
            ' including the Nothing ones, so the list index equals the code.
            Dim Panels(100) As System.Windows.Forms.Panel
            Panels(11) = .Panel10 '訪問介護 --2010.7.27
            Panels(61) = Panels(11) '予防は通常と色は同一
            Panels(12) = .Panel73 '訪問入浴
            Panels(62) = Panels(12) '予防は通常と色は同一
            Panels(13) = .Panel74 '訪問看護
            Panels(63) = Panels(13) '予防は通常と色は同一
            Panels(14) = .Panel76 '訪問リハ
            Panels(64) = Panels(14) '予防は通常と色は同一
            Panels(15) = .Panel75 '通所介護
            Panels(65) = Panels(15) '予防は通常と色は同一
            Panels(16) = .Panel77 '通所リハ
            Panels(66) = Panels(16) '予防は通常と色は同一
            Panels(17) = .Panel78 '福祉用具貸与
            Panels(67) = Panels(17) '予防は通常と色は同一

            Panels(21) = .Panel92 '短期生活 -2010
            Panels(24) = Panels(21) '予防は通常と色は同一
            Panels(22) = .Panel93 '短期老健
            Panels(25) = Panels(22) '予防は通常と色は同一
            Panels(23) = .Panel94 '短期医療
            Panels(26) = Panels(23) '予防は通常と色は同一

            Panels(31) = .Panel96 '療養管理 -2010.7.27
            Panels(34) = Panels(31) '予防は通常と色は同一

            Panels(38) = .Panel95 'GH短期
            Panels(39) = Panels(38) '予防は通常と色は同一

            Panels(27) = .Panel5 '特短
            Panels(28) = .Panel6 '地域特短

            Panels(71) = .Panel98 '夜間訪問
            Panels(72) = .Panel97 '認知通所
            Panels(74) = Panels(72) '予防視野
            Panels(73) = .Panel99 '小規模多
            Panels(75) = Panels(73) '予防視野に対する小規模多

            Panels(76) = .pnl定期巡回随時訪問介護看護
            Panels(77) = .pnl複合型サービス

            If fc.Is複合型サービス版_認証済み Then

            End If

            For Each p As System.Windows.Forms.Panel In Panels
                mサービス種類色_リスト.Add(p)
            Next

            initIconサービス種類()

            ' This order defines the stacking order below and pairs with pnls by index.
            Dim chks(11) As CheckBox
            chks(0) = .chk訪問介護
            chks(1) = .chk訪問入浴
            chks(2) = .chk訪問看護
            chks(3) = .chk訪問リハ
            chks(4) = .chk通所介護
            chks(5) = .chk通所リハ
            chks(6) = .chk用具貸与
            chks(7) = .chk療養管理
            chks(8) = .chk認知通所
            chks(9) = .chk夜間訪問
            chks(10) = .chk定期巡回随時訪問介護看護
            chks(11) = .chk複合型サービス

            For Each bm As CheckBox In chks
                mサービス種類CheckBox_リスト.Add(bm)
            Next

            ' In service-provider mode only twelve services are laid out. Checkbox i goes to y =
            ' 171 + 17 * i, with its color panel one pixel lower: i = 0 at 171, i = 2 at 205, i =
            ' 11 at 358. The left edges come from the first checkbox and its panel.
            If fc.Isサービス提供モード Then
                Dim pnls(11) As Panel
                pnls(0) = Panels(11)
                pnls(1) = Panels(12)
                pnls(2) = Panels(13)
                pnls(3) = Panels(14)
                pnls(4) = Panels(15)
                pnls(5) = Panels(16)
                pnls(6) = Panels(17)
                pnls(7) = Panels(31)

                pnls(8) = Panels(72)
                pnls(9) = Panels(71)

                pnls(10) = Panels(76) '定期巡回随時訪問介護看護
                pnls(11) = Panels(77) '複合型サービス

                'ある限りのコントロールを上にずらす
                Dim x As Integer = 171
                Dim chk_左 As Integer = .chk訪問介護.Left
                Dim pnl_左 As Integer = Panels(11).Left
                For i As Integer = 0 To mサービス種類CheckBox_リスト.Count - 1
                    mサービス種類CheckBox_リスト(i).Top = x : mサービス種類CheckBox_リスト(i).Left = chk_左
                    pnls(i).Top = x + 1 : pnls(i).Left = pnl_左
                    x += 17
                Next

                'チェックボックス
                .chk短期生活.SendToBack()
                .chk短期老健.SendToBack()
                .chk短期医療.SendToBack()
                .chkGH短期.SendToBack()
                .chk特定短期.SendToBack()
                .chk地域特定短期.SendToBack()
                .chk小規模多.SendToBack()
                .chk複合型サービス.SendToBack()
                'そして、パネルも
                Panels(21).SendToBack()
                Panels(22).SendToBack()
                Panels(23).SendToBack()
                Panels(27).SendToBack()
                Panels(28).SendToBack()
                Panels(38).SendToBack()
                Panels(73).SendToBack()
                Panels(77).SendToBack()

                ' Moves the total-color sample and its label to fixed coordinates below the
                ' restacked list.
                .panel合計色.Left = 62 : .panel合計色.Top = 357
                .lbl合計色.Left = 76 : .lbl合計色.Top = .panel合計色.Top

                .btn事業者別推移._My文字列 = "支援事業者別推移"

                'VSM-7:自社一覧
                .btn自社実績推移.Visible = True
            Else
                'VSM-7:自社一覧
                .btn自社実績推移.Visible = True
                ' Outside service-provider mode the own-results button is hidden when the small
                ' multi-function edition is certified.
                If fc.Is小規模多機能版_認証済み Then

                    .btn自社実績推移.Visible = False
                End If
            End If

            'x上記の条件と同値。以下の方がより容易(より汎用的)
            If fc.Isサービス提供モード Then
                If fc.Is小規模多機能版_認証済み Then
                    For Each chk As CheckBox In mサービス種類CheckBox_リスト
                        chk?.SendToBack()
                    Next

                    For Each pnl As Panel In mサービス種類色_リスト
                        pnl?.SendToBack()
                    Next
                    .panel合計色.SendToBack()
                    .lbl合計色.SendToBack()
                End If
            End If

            ' Makes the first program start compute checkbox enablement from the loaded data.
            mIsリフレッシュ_chkサービス種類 = True

        End With
    End Sub

#Region " クライアント "

    ''' <summary>
    ''' Shows or refreshes the screen. Data is reloaded only when the effective facility key
    ''' changed; after that the controls are shown and enabled, and the category list, name panel
    ''' and service icons are refreshed.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm

            ' The facility list is renewed once per instance, and later calls reuse it.
            If mIs初回のみ Then
                m事業所リスト.事業者_実績推移グラフ専用_Renew事業所リスト()
                mIs初回のみ = False
            End If

            Dim jigyosyoKey As String = mFirstCare_共通情報.Selected事業所Key
            ' When the last clicked facility key is empty, data is loaded with an empty key even
            ' if a shared selection exists.
            If "" = m事業所リスト.GetClick直前の事業所Key値() Then
                jigyosyoKey = ""
            End If

            ' The load, the drawing and the optional checkbox refresh run together under a wait
            ' cursor, and only when the key changed.
            If mOld_FK_Jigyosyo <> jigyosyoKey Then
                mOld_FK_Jigyosyo = jigyosyoKey
                Using New cWaitカーソル(クライアントForm, True)
                    InvokeLoadData("", jigyosyoKey, "", "", "", "")
                    InvokeData2Screen()
                    ' Enablement is recomputed only on first show or after a facility click, not
                    ' after a checkbox toggle, because recomputing also unchecks every service
                    ' checkbox.
                    If mIsリフレッシュ_chkサービス種類 Then
                        checkBoxサービス種類_有効無効化()
                        mIsリフレッシュ_chkサービス種類 = False
                    End If
                End Using
            End If

            '===============新版
            Dim ctls() As System.Windows.Forms.Control = {.baseサービス種類別プロパティ, _
                .panel色情報_グラフ線色, _
                .panel色情報リスト背景色, _
                .baseサービス種類別プロパティ, _
                .btn自社実績推移}
            初期処理前_コントロール全表示(ctls)

            ' Controls are enabled only when the shared information holds a selected facility;
            ' this test reads the shared key, not jigyosyoKey.
            Dim 比較できる As Boolean = ("" <> mFirstCare_共通情報.Selected事業所Key)
            ctls = New System.Windows.Forms.Control() {.chk訪問介護 _
            , .chk訪問入浴 _
            , .chk訪問看護 _
            , .chk訪問リハ _
            , .chk通所介護 _
            , .chk通所リハ _
            , .chk用具貸与 _
            , .chk短期生活 _
            , .chk短期老健 _
            , .chk短期医療 _
            , .chk療養管理 _
            , .chkGH短期 _
            , .chk特定短期 _
            , .chk地域特定短期 _
            , .chk夜間訪問 _
            , .chk認知通所 _
            , .chk小規模多 _
            , .btn利用者別推移 _
            , .btn事業者別推移 _
            , .btn自社実績推移 _
            , .chk定期巡回随時訪問介護看護 _
            , .chk複合型サービス _
            }
            MyBase.初期状態_コントロール全有効化(比較できる, ctls)

            ' These two lines must follow the bulk enable call, which would otherwise overwrite
            ' their permission-based state.
            .btn利用者別推移.Enabled = PropRes.IsUser推移グラフ_利用者別
            .btn自社実績推移.Enabled = PropRes.IsUser推移グラフ_自社実績推移
            '===============

            Notifyカテゴリ別共通リスト_Refresh()

            bcShow利用者パネル(jigyosyoKey)

            .Focus()

            ' Re-places the service icons for the currently selected facility on every call.
            ShowIconサービス種類()
        End With
    End Sub

    Private Sub initCombo()
        ' Fills the target-month combo; InvokeLoadData reads the selected item's internal key as a
        ' date.
        c統計情報.MakeCombo基準年月(クライアントForm.cmb対象年月, 0)
    End Sub

    ''' <summary>
    ''' Resets every service checkbox to disabled and unchecked, then enables those whose code
    ''' occurs in 利用者別集計_リスト. The CheckedChanged handlers are detached first so that clearing
    ''' Checked does not start a reload for each box.
    ''' </summary>
    Private Sub checkBoxサービス種類_有効無効化()
        With クライアントForm
            removeHandler_chkサービス種類()

            ' Indexed by service code, with preventive codes aliasing the regular checkbox; for
            ' example, a row with code 61 enables chk訪問介護.
            Dim chks(100) As CheckBox
            chks(11) = .chk訪問介護
            chks(61) = chks(11) '予防
            chks(11).Enabled = False : chks(11).Checked = False
            chks(12) = .chk訪問入浴
            chks(62) = chks(12) '予防
            chks(12).Enabled = False : chks(12).Checked = False
            chks(13) = .chk訪問看護
            chks(63) = chks(13) '予防
            chks(13).Enabled = False : chks(13).Checked = False
            chks(14) = .chk訪問リハ
            chks(64) = chks(14) '予防
            chks(14).Enabled = False : chks(14).Checked = False
            chks(15) = .chk通所介護
            chks(65) = chks(15) '予防
            chks(15).Enabled = False : chks(15).Checked = False
            chks(16) = .chk通所リハ
            chks(66) = chks(16) '予防
            chks(16).Enabled = False : chks(16).Checked = False
            chks(17) = .chk用具貸与
            chks(67) = chks(17) '予防
            chks(17).Enabled = False : chks(17).Checked = False
            chks(21) = .chk短期生活
            chks(24) = chks(21) '予防
            chks(21).Enabled = False : chks(21).Checked = False
            chks(22) = .chk短期老健
            chks(25) = chks(22) '予防
            chks(22).Enabled = False : chks(22).Checked = False
            chks(23) = .chk短期医療
            chks(26) = chks(23) '予防
            chks(23).Enabled = False : chks(23).Checked = False

            chks(31) = .chk療養管理
            chks(34) = chks(31) '予防
            chks(31).Enabled = False : chks(31).Checked = False

            chks(38) = .chkGH短期
            chks(39) = chks(38) '予防
            chks(38).Enabled = False : chks(38).Checked = False

            chks(27) = .chk特定短期
            chks(27).Enabled = False : chks(27).Checked = False
            chks(28) = .chk地域特定短期
            chks(28).Enabled = False : chks(28).Checked = False

            chks(71) = .chk夜間訪問
            chks(71).Enabled = False : chks(71).Checked = False
            chks(72) = .chk認知通所
            chks(74) = chks(72) '予防
            chks(72).Enabled = False : chks(72).Checked = False
            chks(73) = .chk小規模多
            chks(75) = chks(73) '予防
            chks(73).Enabled = False : chks(73).Checked = False

            chks(76) = .chk定期巡回随時訪問介護看護
            chks(76).Enabled = False : chks(76).Checked = False
            chks(77) = .chk複合型サービス
            chks(77).Enabled = False : chks(77).Checked = False

            ' With no loaded data, every box stays disabled.
            If 利用者別集計_リスト Is Nothing Then Exit Sub

            For Each c As c集計リスト_Data In 利用者別集計_リスト
                ' fc.ToInt of the stored service type is used directly as the index, so it must
                ' fall within 0..100.
                ' Codes with no mapped box leave the slot Nothing and are skipped.
                Dim chk As CheckBox = chks(fc.ToInt(c.サービス種類, False))
                If chk IsNot Nothing Then chk.Enabled = True
            Next
            addHandler_chkサービス種類()
        End With
    End Sub
    ''' <summary>
    ''' Releases the form reference; later handlers test for Nothing.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Returns Nothing, so the base class gets no data object from this screen.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives the base class the form created in the constructor.
    ''' </summary>
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    '****************************************************************
    '* 新規作成時の複写確認の必要性
    '****************************************************************
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Validation succeeds for every call.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' クライアントフォ－ム最小化時にカテゴリ別共通リストを非表示にする
    ''' </summary>
    ''' <param name="sender"> [in] SenderオブジェクトからのINSTANCE</param>
    ''' <param name="e"> [in] EventArgsオブジェクトからのINSTANCE</param>
    ''' <remarks>戻り値なし</remarks>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Guards against calls after クライアントForm_Nothing has released the form.
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
#End Region

#Region " イベントハンドラ定義 "
    ''' <summary>
    ''' Attaches the form-level handlers once, from the constructor. The checkbox handlers go
    ''' through addHandler_chkサービス種類 so they can be detached and reattached as a pair.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click


            addHandler_chkサービス種類()

            AddHandler .My一覧SelectList1._MyPainting, AddressOf クライアントForm_My一覧リスト_MyPainting

            AddHandler .btn利用者別推移._MyClick, AddressOf クライアントForm_btn利用者別一覧_Click
            AddHandler .btn自社実績推移._MyClick, AddressOf クライアントForm_btn自社支援一覧_Click
        End With
    End Sub

    ''' <summary>
    ''' Dispatches to the trend-graph tab sheet with a third argument of 0; the own-results button
    ''' uses 2.
    ''' </summary>
    Private Sub クライアントForm_btn利用者別一覧_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 0, False)
    End Sub


    Private Sub クライアントForm_btn自社支援一覧_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 2, False)
    End Sub
    ''' <param name="sender"> [in] SenderオブジェクトからのINSTANCE</param>
    ''' <param name="e"> [in] EventArgsオブジェクトからのINSTANCE</param>
    Private Sub クライアントForm_cmb対象年月Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler detaches itself during the refresh so that an index change raised meanwhile
        ' does not re-enter it. It clears the cached key so the same facility is reloaded for the
        ' new month.
        With クライアントForm
            RemoveHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
            mOld_FK_Jigyosyo = ""
            クライアントForm_Myプログラム開始()

            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
        End With
    End Sub
    ''' <summary>
    ''' The short-stay, small multi-function and last two service boxes get handlers only in
    ''' home-care support mode. removeHandler uses the same test, so every handler attached here is
    ''' also detached there.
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

            If fc.Is居宅支援モード Then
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
    ''' Mirrors addHandler_chkサービス種類 with the same mode test.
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


            If fc.Is居宅支援モード Then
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


#End Region
    ''' <summary>
    ''' Any checkbox toggle clears the cached key, which forces a reload for the current facility.
    ''' </summary>
    Private Sub クライアントForm_chkサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mOld_FK_Jigyosyo = ""
        クライアントForm_Myプログラム開始()
    End Sub
#Region " 抽出 "
    ''' <summary>
    ''' Rebuilds 利用者別集計_リスト from a grouped query over the twelve months ending at the selected
    ''' month. Rows are filtered by the checked services and the facility according to mode, and
    ''' only rows that pass the insurance-card test are kept.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
                              Optional ByVal key1 As String = "", _
                              Optional ByVal key2 As String = "", _
                              Optional ByVal key3 As String = "", _
                              Optional ByVal key4 As String = "", _
                              Optional ByVal orderStr As String = "")

        With fc.AdoObj_Upd
            Dim message As String = ""
            Dim jigyosyo As String = "", sql2 As String = ""
            Dim 事業所番号 As String
            Dim sql As New cSqlString
            事業所番号 = ""
            ' Box i pairs with row i of chks_Mem, so both must stay in the same order.
            Dim chks(18) As System.Windows.Forms.CheckBox
            With クライアントForm
                chks(0) = .chk訪問介護
                chks(1) = .chk訪問入浴
                chks(2) = .chk訪問看護
                chks(3) = .chk訪問リハ
                chks(4) = .chk通所介護
                chks(5) = .chk通所リハ
                chks(6) = .chk用具貸与
                chks(7) = .chk短期生活
                chks(8) = .chk短期老健
                chks(9) = .chk短期医療
                chks(10) = .chk療養管理
                chks(11) = .chkGH短期

                chks(12) = .chk特定短期
                chks(13) = .chk地域特定短期
                chks(14) = .chk夜間訪問
                chks(15) = .chk認知通所
                chks(16) = .chk小規模多

                chks(17) = .chk定期巡回随時訪問介護看護
                chks(18) = .chk複合型サービス
            End With

            ' Row i holds the two code prefixes, regular then preventive, matched for box i.
            ' Services with only one code repeat it, e.g. {27, 27}.
            Dim chks_Mem(,) As Integer = { _
            {11, 61}, {12, 62}, {13, 63}, {14, 64}, {15, 65}, _
            {16, 66}, {17, 67}, {21, 24}, {22, 25}, {23, 26}, _
            {31, 34}, {38, 39}, {27, 27}, {28, 28}, {71, 71}, _
            {72, 74}, {73, 75}, {76, 76}, {77, 77} _
            }

            ' Home-care support mode filters by the selected facility key, with single quotes
            ' doubled. Both codes of each checked box are added to the code condition built by
            ' cSqlString.
            If fc.Is居宅支援モード Then
                jigyosyo = String.Format(" And [FK_サービス提供事業所番号] = '{0}' ", Replace(mFirstCare_共通情報.Selected事業所Key, "'", "''"))
                For i As Integer = 0 To chks.Length - 1
                    If chks(i).Checked Then
                        sql.Add(CStr(chks_Mem(i, 0)), "'", ",", "")
                        sql.Add(CStr(chks_Mem(i, 1)), "'", ",", "")
                    End If
                Next
                sql2 = sql.Text("SubString([サービス種類コード], 1, 2)", True, True)

            Else
                ' Service-provider mode matches each service against its own facility key from the
                ' cache, so the condition becomes a list of OR-ed (code, facility) pairs.
                Dim 事業所cash As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mFirstCare_共通情報.Selected事業所Key)
                事業所番号 = 事業所cash.事業所番号
                ' When no box is checked, every service is included.
                Dim 全サービス確認 As Boolean = True
                For i As Integer = 0 To chks.Length - 1
                    If chks(i).Checked Then
                        全サービス確認 = False : Exit For
                    End If
                Next
                For i As Integer = 0 To chks.Length - 1
                    ' Services for which neither code has an own-facility key add nothing to the
                    ' condition.
                    If mCashManager.認証適用後のサービス種類別自社FK_事業所List(chks_Mem(i, 0)) = "" _
                    AndAlso mCashManager.認証適用後のサービス種類別自社FK_事業所List(chks_Mem(i, 1)) = "" Then
                        Continue For
                    End If

                    If 全サービス確認 = True OrElse chks(i).Checked Then
                        If "" <> sql2 Then sql2 &= " Or "
                        ' For example, including box 0 adds the pairs for codes 11 and 61, each
                        ' with its own facility key.
                        sql2 &= String.Format("(SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')", chks_Mem(i, 0), Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(chks_Mem(i, 0)), "'", "''"))
                        sql2 &= String.Format(" Or (SubString([サービス種類コード], 1, 2) = '{0}' And [FK_サービス提供事業所番号] = '{1}')", chks_Mem(i, 1), Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(chks_Mem(i, 1)), "'", "''"))

                    End If
                Next
                ' The OR list is wrapped in parentheses so it joins the month range as a single
                ' AND term.
                If "" <> sql2 Then sql2 = " And (" & sql2 & ")"

            End If

            ' The range is the selected month plus the eleven before it. DateSerial normalizes a
            ' negative month: for month 3 of year Y, 3 - 11 = -8 becomes month 4 of year Y - 1.
            Dim selectedDate1 As Date = CDate(CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー)
            Dim selectedDate2 As Date = DateSerial(fc.d日付関係.西暦Y_Int(selectedDate1), fc.d日付関係.西暦M_Int(selectedDate1) - 11, 1)
            ' Units are summed per month, service code and user, ordered by month then code. {1}
            ' is the base WHERE text, {2} the facility filter and {5} the service filter.
            message = String.Format("Select [年月],[FK_利用者],[サービス種類コード],Sum([訪通_当月単位数]) As [当月単位数] From [{0}] {1} [年月] between '{3}' And '{4}' {2} {5} Group By [年月], [サービス種類コード], [FK_利用者] Order By [年月], [サービス種類コード]", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), jigyosyo, fc.d日付関係.西暦YM_Int(selectedDate2), fc.d日付関係.西暦YM_Int(selectedDate1), sql2)
            利用者別集計_リスト = New List(Of c集計リスト_Data)
            .GetRs(message)
            While .EOF = False
                ' Rows whose summed units are zero or less are dropped.
                If mAdo.Null2Int(.GetInt("当月単位数")) > 0 Then
                    Dim 利用者Cash As cCashRiyosya = mCashManager.Get利用者情報(.GetString("FK_利用者"))
                    ' The insurance card is looked up as of the last day of the row's month.
                    Dim 保険証cash As cCashHokensyo = 利用者Cash.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(.GetInt("年月")), False, "")
                    ' Home-care support mode drops rows whose card has no insured number or is
                    ' flagged IsTajigyosyo.
                    If fc.Is居宅支援モード Then
                        If "" = 保険証cash.HihoNo OrElse 保険証cash.IsTajigyosyo Then
                            .MoveNext()
                            Continue While
                        End If
                    End If
                    If fc.Isサービス提供モード Then
                        ' Service-provider mode keeps a row only when the card's designated
                        ' facility number equals the selected facility's number; an empty facility
                        ' number drops every row.
                        If "" = 事業所番号 OrElse 保険証cash.SiteiJigyosyoNo43_Jno <> 事業所番号 Then
                            .MoveNext()
                            Continue While
                        End If
                    End If
                    Dim i月 As Integer = .GetInt("年月")
                    If i月 < 200001 Then
                        .MoveNext()
                        Continue While
                    End If
                    Dim d月 As Date = DateSerial(CInt(i月 / 100), i月 Mod 100, 1)

                    ' Converts yyyymm to a month count, year * 12 + month, so months subtract
                    ' across years. CInt of i月 / 100 rounds to the nearest integer, and since the
                    ' fraction is at most .12 the result is the year. E.g. 200103 gives 24015.
                    i月 = CInt(i月 / 100) * 12 + i月 Mod 100

                    Dim i開始月からの月別Idx As Integer

                    Dim i開始年月 As Integer = fc.d日付関係.西暦YM_Int(selectedDate2)
                    'm開始月から12ヶ月のindexなので、後から１２ヶ月より前の月は終端がオーバーフローしてしまっている
                    i開始年月 = CInt(i開始年月 / 100) * 12 + i開始年月 Mod 100

                    ' With a start of 200004 (24004) and a row of 200103 (24015), the index is 11.
                    ' The query's month range keeps the index within 0 to 11.
                    i開始月からの月別Idx = i月 - i開始年月

                    ' Merges the units into the existing entry for this user and code, or appends
                    ' a new entry.
                    c集計リスト_Data.Create(.GetString("サービス種類コード"), _
                        .GetString("FK_利用者"), _
                        i開始月からの月別Idx, _
                        mAdo.Null2Int(.GetInt("当月単位数")), _
                        利用者別集計_リスト)
                End If

                .MoveNext()
            End While
        End With

    End Sub


#End Region
    ''' <summary>
    ''' Sums units and counts entries per month and fills the month headings. It then builds one
    ''' graph row per distinct service code, fills the sorted user list and sets the per-month head
    ''' counts.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            ' The head count counts entries with units above zero, so a user with two service
            ' codes in one month counts twice.
            Dim i月別_単位数 As Integer() = New Integer(11) {}
            Dim i月別_人数 As Integer() = New Integer(11) {}

            For Each data As c集計リスト_Data In 利用者別集計_リスト
                For i As Integer = 0 To 11
                    i月別_単位数(i) += data.月別_単位数(i)
                    If data.月別_単位数(i) > 0 Then
                        i月別_人数(i) += 1
                    End If
                Next
            Next
            m最高単位数 = 0
            For i As Integer = 0 To 11
                If m最高単位数 < i月別_単位数(i) Then m最高単位数 = i月別_単位数(i)
            Next

            For i As Integer = 0 To 11
                ' Heading i shows combo item SelectedIndex + 11 - i, so heading 11 is the selected
                ' item and heading 0 is eleven items further down the list. When that index runs
                ' past the last item, the heading shows dashes.
                Dim idx年月 As Integer = クライアントForm.cmb対象年月.SelectedIndex + 11 - i
                If .cmb対象年月.Items.Count - 1 < idx年月 Then
                    m月別_見出し年月_リスト(i).Text = "---   "
                Else
                    Dim 表示年月 As Date = CDate(CType(クライアントForm.cmb対象年月.Items(idx年月), cComboData).内部キー)
                    Dim wareki As String = fc.d日付関係.和暦YM(表示年月, False)
                    ' Drops the first two characters of the era year-month text.
                    m月別_見出し年月_リスト(i).Text = Mid(wareki, 3)
                End If
            Next

            ' Collects distinct service codes, in first-seen order, into the first zero slot.
            ' cnt_行数 ends as the number of codes minus one; codes 11, 15, 11 give slots {11, 15}
            ' and 1. With no data it stays -1, and the arrays below have no rows.
            Dim cnt_行数 As Integer = -1
            Dim サービス種類(100) As Integer
            For Each d集計 As c集計リスト_Data In 利用者別集計_リスト
                For i As Integer = 0 To サービス種類.Length - 1
                    If fc.ToInt(d集計.サービス種類, False) = サービス種類(i) Then
                        Exit For
                    ElseIf 0 = サービス種類(i) Then
                        cnt_行数 += 1
                        サービス種類(i) = fc.ToInt(d集計.サービス種類, False)
                        Exit For
                    End If
                Next
            Next

            ' Row i of arrData and of Colors belongs to slot i of サービス種類, so both loops must
            ' search the array in the same way.
            Dim arrData(cnt_行数, 11) As Integer
            Dim Colors(cnt_行数) As System.Drawing.Color
            For Each d集計 As c集計リスト_Data In 利用者別集計_リスト
                For i As Integer = 0 To サービス種類.Length - 1
                    If fc.ToInt(d集計.サービス種類, False) = サービス種類(i) Then
                        ' Codes 11 and 61 draw in a dedicated line color. Other codes take their
                        ' panel's color, and codes without a panel keep the default color.
                        If 11 = サービス種類(i) OrElse 61 = サービス種類(i) Then
                            Colors(i) = .panel色_訪問介護_線色.BackColor
                        Else
                            If mサービス種類色_リスト(サービス種類(i)) IsNot Nothing Then
                                Colors(i) = mサービス種類色_リスト(サービス種類(i)).BackColor
                            End If
                        End If

                        For k As Integer = 0 To 11
                            arrData(i, k) += d集計.月別_単位数(k)
                        Next
                        Exit For
                    End If
                Next
            Next
            Dim labels(11) As Label
            labels(0) = .Label99
            labels(1) = .Label100
            labels(2) = .Label101
            labels(3) = .Label102
            labels(4) = .Label103
            labels(5) = .Label104
            labels(6) = .Label105
            labels(7) = .Label106
            labels(8) = .Label107
            labels(9) = .Label108
            labels(10) = .Label109
            labels(11) = .Label110

            ' The statistics labels are cleared before the graph call fills them.
            For Each l As Label In labels
                l.Text = ""
            Next

            ' The maximum is set before drawing so the lines scale to the largest monthly total.
            .My折れ線グラフ1._My最大数値 = m最高単位数
            c統計情報.Draw折れ線グラフと統計情報(.My折れ線グラフ1, arrData, Colors, labels, .panel合計色.BackColor)

            利用者別集計_リスト.Sort(New cソート_利用者別集計_リスト)
            With クライアントForm.My一覧SelectList1
                .ListClear()
                For Each d集計 As c集計リスト_Data In 利用者別集計_リスト
                    Dim サービス種類コード As Integer = fc.ToInt(d集計.サービス種類, False)
                    ' The default prefix (space, ideographic space, space) pads regular rows so
                    ' they line up with the "(予)" prefix.
                    Dim 予防 As String = " " & ChrW(12288) & " "
                    Dim サービス名 As String = c請求_基本.Getサービス種類名称(サービス種類コード, en.Getサービス種類名称_オプション.短縮名)
                    If InStr(サービス名, "予防") > 0 Then 予防 = "(予)"

                    ' The row key is the user key plus the service code, the same string the
                    ' painter compares to choose the row color.
                    Dim newCombo As New c一覧ComboData(False, "", "", d集計.FK_利用者 & d集計.サービス種類)
                    newCombo._MyAddItem(予防 & Mid(d集計.利用者名, 1, 12), True, Color.Black, 20)
                    ' Month columns start at x 220 and step by 60, so the twelfth column sits at
                    ' 880.
                    Dim p As Integer = 220, pitch As Integer = 60
                    For Each d As Integer In d集計.月別_単位数
                        ' The painter draws a month cell only when its trimmed text is non-empty.
                        newCombo._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(d, "###,###"), 7, False), True, Color.Black, p)
                        p += pitch
                    Next

                    .ListAdd(newCombo)
                Next
                .EndUpdate()
            End With

            Dim lbls(11) As Label
            lbls(0) = .Label86
            lbls(1) = .Label87
            lbls(2) = .Label88
            lbls(3) = .Label89
            lbls(4) = .Label111
            lbls(5) = .Label90
            lbls(6) = .Label91
            lbls(7) = .Label92
            lbls(8) = .Label93
            lbls(9) = .Label94
            lbls(10) = .Label95
            lbls(11) = .Label96
            For i As Integer = 0 To lbls.Length - 1
                ' Each label shows the month's entry count, padded to three half-width digits,
                ' followed by 名.
                lbls(i).Text = fc.s文字関係.To文字列_半角文字数桁固定(Format(i月別_人数(i), "##0"), 3, False) & " 名"
            Next
        End With
    End Sub

    ''' <summary>
    ''' Owner-draws one list row: a background gradient, then a filled cell and its text for the
    ''' first two columns and for each non-blank month column.
    ''' </summary>
    Private Sub クライアントForm_My一覧リスト_MyPainting(ByVal sender As MyButton, _
        ByVal g As System.Drawing.Graphics, _
        ByVal Status As en.ボタン_表示状態, _
        ByRef cd As cComboData, _
        ByRef IsNoDisp As Boolean, _
        ByRef g3dList As Collection _
        )

        Dim selectKey As Integer = fc.ToInt(cd.内部キー, False)
        IsNoDisp = True

        Dim col1 As Color = Color.FromArgb(&HCD, &HCD, &HCD)
        Dim col2 As Color = Color.FromArgb(&HC8, &HC8, &HC8)

        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 0 _
            , クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面暗色 _
            , クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面明色)
        Dim col As Color = クライアントForm.panel色_奇数行.BackColor
        ' The row color starts as the odd-row color. It switches to the even-row color when this
        ' row's key matches an entry at an even position of the sorted list, and the whole list is
        ' walked for every painted row.
        For i As Integer = 0 To 利用者別集計_リスト.Count - 1
            Dim y As Integer = sender.Height * i

            If 0 = i Mod 2 Then
                If cd.内部キー = 利用者別集計_リスト(i).FK_利用者 & 利用者別集計_リスト(i).サービス種類 Then
                    col = クライアントForm.panel色_偶数行.BackColor
                End If
            End If
        Next

        Dim l0 As cComboData.ComboTextItem = cd.表示テキスト情報(0)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, l0.表示位置, 0, 53, sender.Height - 1, col, col, 1) '塗りつぶし 2003.09.04

        fc.gグラフィック関係.draw文字列(g, l0.表示位置, 2, l0.表示テキスト)

        ' The second cell's fill runs from its own position to the first month column.
        Dim l1 As cComboData.ComboTextItem = cd.表示テキスト情報(1)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, l1.表示位置, 0, cd.表示テキスト情報(2).表示位置, sender.Height - 1, col, col, 1) '塗りつぶし 2003.09.04

        fc.gグラフィック関係.draw文字列(g, l1.表示位置, 2, l1.表示テキスト)
        ' Every month cell uses the width between the first two month columns.
        Dim w As Integer = cd.表示テキスト情報(3).表示位置 - cd.表示テキスト情報(2).表示位置

        ' Items 2 to 13 are the twelve month columns.
        For k As Integer = 2 To 13
            Dim l As cComboData.ComboTextItem = cd.表示テキスト情報(k)

            If "" <> Trim(l.表示テキスト) Then
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, l.表示位置, 0, l.表示位置 + w, sender.Height - 1, col, col, 1)

                fc.gグラフィック関係.draw文字列(g, l.表示位置, 2, l.表示テキスト)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the facility's names in the panel labels; the remaining label slots are passed as
    ''' Nothing.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)

        Dim 事業所cash As cCashJigyosyo
        事業所cash = mCashManager.Get_サービス事業所情報_PK_Key(PK_Key)

        With クライアントForm
            m利用者パネル情報.Set利用者パネル情報_事業所情報(事業所cash, .lbl名称ふりがな, .lbl名称, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Runs the base refresh first, then the same notify step that the program start uses.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' The flag brackets the base call, so it is True only while that call runs.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' Empty keys are ignored. A new key sets the checkbox refresh flag and becomes the shared
    ''' selection before the reload, so the program start sees a changed key.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Jigyosyo As String)
        If PK_Jigyosyo = "" Then Exit Sub

        mIsリフレッシュ_chkサービス種類 = True
        mFirstCare_共通情報.Selected事業所Key = PK_Jigyosyo
        クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>
    ''' Creates 19 hidden icon buttons on the service property panel. The code comes from the last
    ''' two characters of each name ("Iconサービス種類43" gives 43), and regular codes also fill their
    ''' preventive slots so a lookup by either code finds the same button.
    ''' </summary>
    Private Sub initIconサービス種類()
        Dim arrIcon_通常(18) As System.Drawing.Image
            arrIcon_通常(0) = My.Resources.アイコン_サービス事業所_43_通常
            arrIcon_通常(1) = My.Resources.アイコン_サービス事業所_46_通常
            arrIcon_通常(2) = My.Resources.アイコン_サービス事業所_11_通常
            arrIcon_通常(3) = My.Resources.アイコン_サービス事業所_12_通常
            arrIcon_通常(4) = My.Resources.アイコン_サービス事業所_13_通常
            arrIcon_通常(5) = My.Resources.アイコン_サービス事業所_14_通常
            arrIcon_通常(6) = My.Resources.アイコン_サービス事業所_15_通常
            arrIcon_通常(7) = My.Resources.アイコン_サービス事業所_16_通常
            arrIcon_通常(8) = My.Resources.アイコン_サービス事業所_17_通常
            arrIcon_通常(9) = My.Resources.アイコン_サービス事業所_21_通常
            arrIcon_通常(10) = My.Resources.アイコン_サービス事業所_22_通常
            arrIcon_通常(11) = My.Resources.アイコン_サービス事業所_23_通常
            arrIcon_通常(12) = My.Resources.アイコン_サービス事業所_38_通常
            arrIcon_通常(13) = My.Resources.特定施設_短期利用
            arrIcon_通常(14) = My.Resources.地域密着型特定施設

            arrIcon_通常(15) = My.Resources.アイコン_サービス事業所_31_通常
            arrIcon_通常(16) = My.Resources.アイコン_サービス事業所_71_通常
            arrIcon_通常(17) = My.Resources.アイコン_サービス事業所_72_通常
            arrIcon_通常(18) = My.Resources.アイコン_サービス事業所_73_通常

        Dim arrIcon_MO(18) As System.Drawing.Image
            arrIcon_MO(0) = My.Resources.アイコン_サービス事業所_43_MO
            arrIcon_MO(1) = My.Resources.アイコン_サービス事業所_46_MO
            arrIcon_MO(2) = My.Resources.アイコン_サービス事業所_11_MO
            arrIcon_MO(3) = My.Resources.アイコン_サービス事業所_12_MO
            arrIcon_MO(4) = My.Resources.アイコン_サービス事業所_13_MO
            arrIcon_MO(5) = My.Resources.アイコン_サービス事業所_14_MO
            arrIcon_MO(6) = My.Resources.アイコン_サービス事業所_15_MO
            arrIcon_MO(7) = My.Resources.アイコン_サービス事業所_16_MO
            arrIcon_MO(8) = My.Resources.アイコン_サービス事業所_17_MO
            arrIcon_MO(9) = My.Resources.アイコン_サービス事業所_21_MO
            arrIcon_MO(10) = My.Resources.アイコン_サービス事業所_22_MO
            arrIcon_MO(11) = My.Resources.アイコン_サービス事業所_23_MO
            arrIcon_MO(12) = My.Resources.アイコン_サービス事業所_38_MO
            arrIcon_MO(13) = My.Resources.特定施設_短期利用_MO
            arrIcon_MO(14) = My.Resources.地域密着型特定施設_MO
            arrIcon_MO(15) = My.Resources.アイコン_サービス事業所_31_MO
            arrIcon_MO(16) = My.Resources.アイコン_サービス事業所_71_MO
            arrIcon_MO(17) = My.Resources.アイコン_サービス事業所_72_MO
            arrIcon_MO(18) = My.Resources.アイコン_サービス事業所_73_MO


        Dim arrIcon_選択(18) As System.Drawing.Image
            arrIcon_選択(0) = My.Resources.アイコン_サービス事業所_43_選択
            arrIcon_選択(1) = My.Resources.アイコン_サービス事業所_46_選択
            arrIcon_選択(2) = My.Resources.アイコン_サービス事業所_11_選択
            arrIcon_選択(3) = My.Resources.アイコン_サービス事業所_12_選択
            arrIcon_選択(4) = My.Resources.アイコン_サービス事業所_13_選択
            arrIcon_選択(5) = My.Resources.アイコン_サービス事業所_14_選択
            arrIcon_選択(6) = My.Resources.アイコン_サービス事業所_15_選択
            arrIcon_選択(7) = My.Resources.アイコン_サービス事業所_16_選択
            arrIcon_選択(8) = My.Resources.アイコン_サービス事業所_17_選択
            arrIcon_選択(9) = My.Resources.アイコン_サービス事業所_21_選択
            arrIcon_選択(10) = My.Resources.アイコン_サービス事業所_22_選択
            arrIcon_選択(11) = My.Resources.アイコン_サービス事業所_23_選択
            arrIcon_選択(12) = My.Resources.アイコン_サービス事業所_38_選択
            arrIcon_選択(13) = My.Resources.特定施設_短期利用_選択
            arrIcon_選択(14) = My.Resources.地域密着型特定施設_選択

            arrIcon_選択(15) = My.Resources.アイコン_サービス事業所_31_選択
            arrIcon_選択(16) = My.Resources.アイコン_サービス事業所_71_選択
            arrIcon_選択(17) = My.Resources.アイコン_サービス事業所_72_選択
            arrIcon_選択(18) = My.Resources.アイコン_サービス事業所_73_選択
        Dim arrString() As String = { _
        "Iconサービス種類43", _
        "Iconサービス種類46", _
        "Iconサービス種類11", _
        "Iconサービス種類12", _
        "Iconサービス種類13", _
        "Iconサービス種類14", _
        "Iconサービス種類15", _
        "Iconサービス種類16", _
        "Iconサービス種類17", _
        "Iconサービス種類21", _
        "Iconサービス種類22", _
        "Iconサービス種類23", _
        "Iconサービス種類38", _
        "Iconサービス種類27", _
        "Iconサービス種類28", _
        "Iconサービス種類31", _
        "Iconサービス種類71", _
        "Iconサービス種類72", _
        "Iconサービス種類73"}

        Dim x As Integer = 385, y As Integer = 47
        For i As Integer = 0 To arrIcon_通常.Length - 1
            Dim img As New MyImageボタン
            Dim ctl As MyImageボタン : ctl = img
            Dim idx_サービス種類 As Integer
            クライアントForm.baseサービス種類別プロパティ.Controls.Add(img)
            idx_サービス種類 = fc.ToInt(Mid(arrString(i), Len(arrString(i)) - 1), False)
            mIconサービス種類コントロールリスト(idx_サービス種類) = img

            ' Codes 11 to 17 alias to 61 to 67, and 21 to 23 to 24 to 26. Codes 31, 38, 72 and 73
            ' alias to 34, 39, 74 and 75.
            If 11 <= idx_サービス種類 And idx_サービス種類 <= 17 Then
                '///訪問、通所 通常/予防 を同一コントロールにセット
                mIconサービス種類コントロールリスト(50 + idx_サービス種類) = img
            ElseIf 21 <= idx_サービス種類 And idx_サービス種類 <= 23 Then
                mIconサービス種類コントロールリスト(3 + idx_サービス種類) = img
            ElseIf 31 = idx_サービス種類 Then
                mIconサービス種類コントロールリスト(34) = img
            ElseIf 38 = idx_サービス種類 Then
                mIconサービス種類コントロールリスト(39) = img
            ElseIf 72 = idx_サービス種類 Then
                mIconサービス種類コントロールリスト(74) = img
            ElseIf 73 = idx_サービス種類 Then
                mIconサービス種類コントロールリスト(75) = img
            End If

            ' The button stays hidden until ShowIconサービス種類 places it; all four image states use
            ' the normal image.
            ctl.Visible = False
            ctl.Name = arrString(i)
            ctl._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
            ctl._Myイメージ_通常 = arrIcon_通常(i)
            ctl._Myイメージ_フォーカス = arrIcon_通常(i)
            ctl._Myイメージ_クリック = arrIcon_通常(i)
            ctl._Myイメージ_選択 = arrIcon_通常(i)

            ctl.Width = 60
            ctl.Height = 20
            ctl.Refresh()
            ctl.BringToFront()

            AddHandler img._MyClick, AddressOf クライアントForm_Clickサービス種類ボタン

            ctl = Nothing

        Next

    End Sub
    ''' <summary>
    ''' Hides all icons and sizes their container to two rows. It then shows the icon of each
    ''' service that the selected facility handles.
    ''' </summary>
    Private Sub ShowIconサービス種類()
        Dim 高さ As Integer = 0
        For Each ctl As MyImageボタン In mIconサービス種類コントロールリスト
            If ctl Is Nothing Then Continue For

            ctl.Visible = False
            ctl.Parent.Top = 43 '???デザインに無い
            高さ = ctl.Height
            ' The container height is two button heights plus a 2-pixel gap, e.g. 20 * 2 + 2 = 42.
            ctl.Parent.Height = 高さ * 2 + 2
        Next

        Dim cash As cCashJigyosyo
        cash = mCashManager.Get_サービス事業所情報_PK_Key(mFirstCare_共通情報.Selected事業所Key)

        Dim x1 As Integer = 0, x2 As Integer = x1
        Dim y1 As Integer = 0, y2 As Integer = y1
        ' Each row pairs a regular code with its preventive code, or with 0 when there is none;
        ' only the first code's button is placed.
        Dim chks(,) As Integer = { _
        {43, 0}, {46, 0}, _
        {11, 61}, {12, 62}, {13, 63}, {14, 64}, {15, 65}, {16, 66}, {17, 67}, {21, 24}, {22, 25}, {23, 26}, {31, 34}, {38, 39}, _
        {27, 0}, {28, 0}, _
        {71, 0}, {72, 74}, {73, 75} _
         }
        ' chks.Length counts all 38 elements, so i runs 0, 2, ..., 36 and i / 2 selects rows 0 to
        ' 18.
        For i As Integer = 0 To chks.Length - 1 Step 2
            Dim サービス種類1 As Integer = chks(CInt(i / 2), 0)
            Dim サービス種類2 As Integer = chks(CInt(i / 2), 1)
            If cash.GetTantoService(サービス種類1) OrElse cash.GetTantoService(サービス種類2) Then
                If mIconサービス種類コントロールリスト(サービス種類1) Is Nothing = False _
                OrElse mIconサービス種類コントロールリスト(サービス種類2) Is Nothing = False _
                Then
                    Dim ctl As MyImageボタン : ctl = mIconサービス種類コントロールリスト(サービス種類1)
                    With ctl
                        ' Codes 43 and 46 sit on the top row at x 0 and 67. Every other shown icon
                        ' goes on the second row, 67 pixels apart starting at x 0, so the third
                        ' one is at 134.
                        If 43 = サービス種類1 Then
                            .Left = x1 : .Top = y1
                        ElseIf 46 = サービス種類1 Then
                            .Left = x1 + 67 : .Top = y1
                        Else
                            .Left = x2 : x2 += 67 : .Top = y1 + 高さ + 2
                        End If

                        .Visible = True
                        .Refresh()
                    End With
                End If

            End If
        Next
    End Sub
    Private Sub クライアントForm_Clickサービス種類ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Tells the base class to show the facility list beside this screen.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

        Return en.XXリスト表示.事業所情報リスト

    End Function

#Region " 計算用Classインナークラス宣言 "

    ''' <summary>
    ''' Aggregate for one user and one service code, with twelve month slots indexed from the start
    ''' month.
    ''' </summary>
    Private Class c集計リスト_Data
        Public サービス種類, FK_利用者, 利用者名, 利用者かな As String
        Public 月別_単位数() As Integer = New Integer(11) {}
        ''' <summary>
        ''' Searches linearly for an entry with the same user key and the same numeric code. If one
        ''' is found, the units are added to its month slot and it keeps its original code string.
        ''' Otherwise a new entry gets the name and kana from the user cache and is appended. The
        ''' month index must be 0 to 11.
        ''' </summary>
        Public Shared Function Create(ByVal iサービス種類 As String, ByVal iFK_利用者 As String, ByVal i月別Idx As Integer, ByVal i単位数 As Integer, ByVal io集計リスト As List(Of c集計リスト_Data)) As c集計リスト_Data
            Dim 結果 As c集計リスト_Data
            For Each c As c集計リスト_Data In io集計リスト
                With c
                    If iFK_利用者 = .FK_利用者 _
                    AndAlso fc.ToInt(iサービス種類, False) = fc.ToInt(.サービス種類, False) Then

                        '存在。加算元にインクリメント
                        .月別_単位数(i月別Idx) += i単位数

                        Return c
                    Else
                        '存在しない。新規作成  
                    End If
                End With
            Next

            結果 = New c集計リスト_Data
            With 結果
                .サービス種類 = iサービス種類
                .FK_利用者 = iFK_利用者
                .月別_単位数(i月別Idx) = i単位数
                Dim 利用者Cash As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
                .利用者名 = 利用者Cash.simei
                .利用者かな = 利用者Cash.KanaSei & " " & 利用者Cash.KanaMei
            End With
            io集計リスト.Add(結果)
            Return 結果
        End Function
    End Class
    ''' <summary>
    ''' Orders entries by kana using VB string comparison. Equal kana compare as 0, and List.Sort
    ''' does not preserve their prior order.
    ''' </summary>
    Private Class cソート_利用者別集計_リスト
        Implements IComparer(Of c集計リスト_Data)
        Public Function Compare(ByVal x As c集計リスト_Data, ByVal y As c集計リスト_Data) As Integer Implements System.Collections.Generic.IComparer(Of c集計リスト_Data).Compare
            If x.利用者かな < y.利用者かな Then
                Return -1
            ElseIf x.利用者かな > y.利用者かな Then
                Return 1
            End If
            Return 0
        End Function
    End Class
#End Region
End Class
