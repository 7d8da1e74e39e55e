''' <summary>
''' Drives the results-management top screen. It builds and lays out its form, then shows one of
''' three overlapping pages chosen by the shared Run.PageNo: settings status (0), statistics (1) or
''' function description (2). Every page switch goes through dispPage, which first recalculates that
''' page's figures into the class fields with a calc method, then restyles the three page buttons;
''' showPage then writes those fields into labels and pie charts. The settings-status calculation
''' walks the month's rows of T_実績管理_単位数管理 grouped by user to count fully, partly and un-checked
''' users and per-office report states. The statistics calculation aggregates care-level, household
''' and benefit-management counts for the selected month and for the same month a year earlier.
''' Changing the base-month combo re-runs the whole start sequence, so every figure is recalculated
''' from the newly selected item.
''' </summary>
Public Class c実績管理_TOP画面
    Inherits TelmeVik.c画面_基本

#Region "変数･プロパティ･部品"
    '全人数
    Private 全利用者数 As Integer

    '実績状態確定(暫定）利用者数
    Public 人数_確定, 人数_暫定, 人数_未作成 As Integer

    '実績暫定利用者数
    Private 実績暫定利用者数 As Integer
    '実績確定利用者数
    Private 実績確定利用者数 As Integer
    '実績データなし利用者数
    Private 実績データなし利用者数 As Integer

    '全チェック人数
    Private 全チェック利用者数 As Integer
    '一部チェック人数
    Private 一部チェック利用者数 As Integer
    'チェックなし人数
    Private チェックなし利用者数 As Integer
    'チェック状況データなし利用者数
    Private チェック状況データなし利用者数 As Integer

    '全事業所数
    Private 全事業所数 As Integer
    '未報告件数
    Private 未報告件数 As Integer
    '一部報告件数
    Private 一部報告件数 As Integer
    '報告完了件数
    Private 報告完了件数 As Integer

    '全利用者氏名リスト
    Private 統計情報_全利用者氏名リスト As List(Of String)
    '無効利用者指名リスト
    Private 統計情報_無効利用者指名リスト As List(Of String)
    '申請中利用者氏名リスト
    Private 統計情報_申請中利用者氏名リスト As List(Of String)
    'その他利用者氏名リスト
    Private 統計情報_その他利用者氏名リスト As List(Of String)

    '統計情報ページ用データ
    Private 基準年月_全利用者数 As Integer
    ''' <summary>
    ''' Prior-year total users, set at the end of calc統計情報_統計情報ページ as the sum of the four prior-year
    ''' household counts.
    ''' </summary>
    Private 前年同月_全利用者数 As Integer

    ''' <summary>
    ''' 給付管理延べ件数 counts 介護 cases in full and 予防 cases at half; 平均給付管理件数 is derived from it and
    ''' 勤務延べ時間数 through Calc支援費_取り扱い件数.
    ''' </summary>
    Private 給付管理延べ件数 As Double
    Private 勤務延べ時間数 As Double
    Private 常勤換算算定員数 As Double
    Private 平均給付管理件数 As Double

    ''' <summary>
    ''' Household counts for the base month; they drive the household pie chart and are summed into
    ''' 基準年月_全利用者数.
    ''' </summary>
    Private 人数_ひとり暮らし As Integer
    Private 人数_夫婦のみ世帯 As Integer
    Private 人数_その他家族と同居など As Integer
    Private 人数_未設定 As Integer

    ''' <summary>
    ''' Base-month counts by sex and care level, filled by Sum合計_ケアマネごと. The total field is
    ''' recomputed in showPage from 経過介護 and 要介護1–5 only, leaving out 要支援1/2.
    ''' </summary>
    Private 基準年月_人数_要介護合計 As Integer
    Private 基準年月_男性人数_要支援1 As Integer
    Private 基準年月_男性人数_要支援2 As Integer
    Private 基準年月_男性人数_経過介護 As Integer
    Private 基準年月_男性人数_要介護1 As Integer
    Private 基準年月_男性人数_要介護2 As Integer
    Private 基準年月_男性人数_要介護3 As Integer
    Private 基準年月_男性人数_要介護4 As Integer
    Private 基準年月_男性人数_要介護5 As Integer
    Private 基準年月_女性人数_要支援1 As Integer
    Private 基準年月_女性人数_要支援2 As Integer
    Private 基準年月_女性人数_経過介護 As Integer
    Private 基準年月_女性人数_要介護1 As Integer
    Private 基準年月_女性人数_要介護2 As Integer
    Private 基準年月_女性人数_要介護3 As Integer
    Private 基準年月_女性人数_要介護4 As Integer
    Private 基準年月_女性人数_要介護5 As Integer

    ''' <summary>
    ''' Same layout for the same month one year earlier, filled by a second Sum合計_ケアマネごと call on the
    ''' rebuilt CareManagerList.
    ''' </summary>
    Private 前年同月_人数_要介護合計 As Integer
    Private 前年同月_男性人数_要支援1 As Integer
    Private 前年同月_男性人数_要支援2 As Integer
    Private 前年同月_男性人数_経過介護 As Integer
    Private 前年同月_男性人数_要介護1 As Integer
    Private 前年同月_男性人数_要介護2 As Integer
    Private 前年同月_男性人数_要介護3 As Integer
    Private 前年同月_男性人数_要介護4 As Integer
    Private 前年同月_男性人数_要介護5 As Integer
    Private 前年同月_女性人数_要支援1 As Integer
    Private 前年同月_女性人数_要支援2 As Integer
    Private 前年同月_女性人数_経過介護 As Integer
    Private 前年同月_女性人数_要介護1 As Integer
    Private 前年同月_女性人数_要介護2 As Integer
    Private 前年同月_女性人数_要介護3 As Integer
    Private 前年同月_女性人数_要介護4 As Integer
    Private 前年同月_女性人数_要介護5 As Integer

    ''' <summary>
    ''' Shared by both calc methods. It is cleared at the start of the settings-status calculation,
    ''' and on the statistics page it is built for the base month and then rebuilt for the
    ''' prior-year month.
    ''' </summary>
    Public CareManagerList As New List(Of c統計情報.cCareManager)
    ''' <summary>
    ''' One entry per office, recreated on every settings-status calculation; its Total, Ari and
    ''' flag values decide the three report counts.
    ''' </summary>
    Private m事業所集計リスト As List(Of c統計情報.cJigyosyo_Data)


    ''' <summary>
    ''' Handlers for this form are attached with AddHandler in AddHandler_Sub, not through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents クライアントForm As f実績管理_TOP画面
#End Region

    ''' <summary>
    ''' Builds the form and fixes its layout before it is shown: background images for the current
    ''' major and minor numbers, the three page panels stacked on identical bounds, and the
    ''' page-button styling. Run.PageNo may be forced to 2 here when the mode or the menu
    ''' permissions rule out the other pages; that is the page クライアントForm_Myプログラム開始 opens first.
    ''' </summary>
    Public Sub New()

        クライアントForm = New f実績管理_TOP画面()
        初期処理前_コントロール非表示()

        With クライアントForm
            .PictureBox1.Image = RunNew_タブボタン_タブシート.GetTOP画面背景Image(Run.MajorNo)
            .PictureBox2.Image = RunNew_タブボタン_タブシート.GetTOP画面背景Image(Run.MajorNo)
            .pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)


            ' The base-month panel sits at a fixed spot. dispPage raises it on every page change
            ' so it stays above whichever page panel is showing.
            .zBase基準年月.Top = 120
            .zBase基準年月.Left = 100

            ' The settings-status panel defines the page area, and the description and statistics
            ' panels copy its size and position below. Because the panels overlap exactly,
            ' SendToBack alone decides which page is visible.
            .zBase設定現況.Width = 1020
            .zBase設定現況.Height = 667
            .zBase設定現況.Top = 0
            .zBase設定現況.Left = 0

            c統計情報.Clear数値項目_デザイン値(.zBase設定現況)

            .zBase機能説明.Width = .zBase設定現況.Width
            .zBase機能説明.Height = .zBase設定現況.Height
            .zBase機能説明.Top = .zBase設定現況.Top
            .zBase機能説明.Left = .zBase設定現況.Left

            .zBase統計情報.Width = .zBase設定現況.Width
            .zBase統計情報.Height = .zBase設定現況.Height
            .zBase統計情報.Top = .zBase設定現況.Top
            .zBase統計情報.Left = .zBase設定現況.Left

            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)

            ' In residence mode only the description page is reachable, so the start page is set
            ' to 2 and all three page buttons are hidden.
            If fc.Is居住モード Then
                Run.PageNo = 2
                .btn表示内容_機能説明.Visible = False
                .btn表示内容_設定現況.Visible = False
                .btn表示内容_統計情報.Visible = False
            Else
                With .btn表示内容_機能説明
                    ' dispPage disables whichever button stands for the current page. Copying the
                    ' selected-state colours into the disabled-state colours makes that disabled
                    ' button look selected rather than greyed.
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                End With
                With .btn表示内容_設定現況
                    'メニュー設定で 制限がある場合は 設定現況は非活性とする
                    If PropRes.IsUser設定現況_スケジュール実績 = True Then
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My無効_右下枠色 = ._My選択中_右下枠色

                    Else
                        ' Without the permission the button stays disabled and the start page
                        ' falls back to 2. If both permissions are granted, Run.PageNo keeps
                        ' whatever value it already had.
                        .Enabled = False
                        Run.PageNo = 2
                    End If
                End With
                With .btn表示内容_統計情報
                    If PropRes.IsUser統計情報_スケジュール実績 = True Then
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My無効_右下枠色 = ._My選択中_右下枠色
                    Else
                        .Enabled = False
                        Run.PageNo = 2
                    End If
                End With
            End If

            ' サービス提供 mode hides the average-benefit group and moves the office-status block by
            ' iずらし量 (20 px). Several captions are also relabelled for this mode, for example the
            ' confirmed/provisional legend becomes 請求対象/請求対象外.
            If fc.Isサービス提供モード Then
                'ラベルの大きさ調整
                'grp介護支援専門員１人当たりの平均給付管理件数
                .grp介護支援専門員１人当たりの平均給付管理件数.Visible = False
                Dim iずらし量 As Integer = 20
                With .grp事業所状況
                    .Top += iずらし量
                    .Height -= iずらし量
                End With
                With .lbl提供事業所実績報告確認状況
                    .Top -= iずらし量
                End With
                .lbl提供事業所実績報告確認状況.Text = "<" & "支援事業所実績報告確認状況" & ">"
                With .My円グラフ_提供事業所実績報告確認状況
                    .Top -= iずらし量
                End With
                With .zBase事業所状況_割合
                    .Top -= iずらし量
                End With
                .Label25.Text = "（基準年月での居宅介護支援の事業所数）"
                With .Label25
                    .Left -= 10
                End With

                .lbl確定状態.Text = "請求対象"
                .lbl暫定状態.Text = "請求対象外"
            End If

        End With

        ' Fills the base-month combo. The 内部キー of its selected item holds the Date that both calc
        ' methods read.
        c統計情報.MakeCombo基準年月(クライアントForm.cmb対象年月, 0)

        ' Attached only after the combo has been filled, so no selection made while filling
        ' reaches クライアントForm_cmb対象年月Click.
        AddHandler_Sub()


        ' The form and the load-completed flag are published on Run only after layout and handlers
        ' are in place.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'ｺﾝﾄﾛｰﾙ一覧
        Dim iCtrlList As List(Of cItemData) = MyBase.CreateControlList()
    End Sub

    ''' <summary>
    ''' Start sequence: repaints the form, lets pending messages run, then draws the current page
    ''' under a wait cursor, because dispPage recalculates from the database. It is called again
    ''' after every base-month change, so it also runs on a form that is already shown.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        'form初期化処理
        With クライアントForm
            .Refresh()
            fc._DoEvents()

            Using New cWaitカーソル(Run.メインフレームForm, True)
                dispPage(Run.PageNo)
            End Using
            初期処理前_コントロール全表示(New System.Windows.Forms.Control() {.zBase基準年月, .Myサービス種類ボタン1})

            .zBase設定現況.Focus() '最初にFocusをあてる
        End With
    End Sub

    ''' <summary>
    ''' Drops this class's reference to the form; クライアントForm_最小化 checks for Nothing before touching
    ''' it.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing

    End Sub

    ''' <summary>
    ''' No data object backs this screen; it only reads and summarises, which is also why IsDataOK
    ''' always passes.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function


    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True '入力データのチェックはない
    End Function

    ''' <summary>
    ''' Runs on VisibleChanged: shows the category common list while the form is visible and hides
    ''' it otherwise. It does nothing once the form reference has been cleared.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
    ''' <summary>
    ''' Called once from the constructor. Calling it a second time would attach every handler twice,
    ''' so each event would fire its handler twice.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_設定現況._MyClick, AddressOf クライアントForm_btn設定現況Click
            AddHandler .btn表示内容_統計情報._MyClick, AddressOf クライアントForm_btn統計情報Click

            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click

            AddHandler .Myサービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_サービス種類ボタン_Click
        End With
    End Sub
#Region " コントロールイベント "

    Private Sub クライアントForm_btnヘルパーアサインの起動Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Expects every combo item to be a cComboData whose 内部キー converts to a Date. The date is
    ''' stored as an integer year-month in Selected基準年月 and m利用者リスト is moved to that month. The
    ''' start sequence then re-runs so the current page is recalculated for the new month.
    ''' </summary>
    Private Sub クライアントForm_cmb対象年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dt As Date = CDate(CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, cComboData).内部キー)

        Selected基準年月 = fc.d日付関係.西暦YM_Int(dt)

        m利用者リスト.Select基準年月(dt)

        クライアントForm_Myプログラム開始()
    End Sub
    ''' <summary>
    ''' Page buttons only set the shared page number and redraw: 2 is the description page, 1 the
    ''' statistics page and 0 the settings-status page.
    ''' </summary>
    Private Sub クライアントForm_btn機能説明Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Run.PageNo = 2
        dispPage(Run.PageNo)

    End Sub
    Private Sub クライアントForm_btn統計情報Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Run.PageNo = 1
        dispPage(Run.PageNo)

    End Sub

    Private Sub クライアントForm_btn設定現況Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Run.PageNo = 0
        dispPage(Run.PageNo)

    End Sub

    ''' <summary>
    ''' Single entry point for page changes. For pages 0 and 1 it first runs the matching
    ''' calculation, then marks the current page's button selected and disabled and enables the
    ''' others according to the menu permissions. It sends the other two page panels to the back,
    ''' lets showPage fill the labels, and raises the function-button and base-month panels last so
    ''' they sit over the page.
    ''' </summary>
    Private Sub dispPage(ByVal pNo As Integer)

        With クライアントForm
            Select Case pNo
                Case 0
                    ' The calculation must come before showPage, because showPage only reads the
                    ' fields the calculation fills.
                    calc統計情報_設定現況ページ()

                    .zBase基準年月.Visible = True

                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = False
                        ' The statistics button follows the menu permission instead of being
                        ' forced on, which matches the rule applied in the constructor.
                        .Enabled = PropRes.IsUser統計情報_スケジュール実績
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With

                    ' The service-kind button only matters on the statistics page, so every other
                    ' page hides it.
                    .Myサービス種類ボタン1.Visible = False

                    .zBase統計情報.SendToBack()
                    .zBase機能説明.SendToBack()
                Case 1
                    calc統計情報_統計情報ページ()

                    .zBase基準年月.Visible = True

                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = False
                        .Enabled = PropRes.IsUser設定現況_スケジュール実績
                        .Refresh()
                    End With
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With


                    .zBase設定現況.SendToBack()
                    .zBase機能説明.SendToBack()

                    ' In サービス提供 mode the service-kind button is shown on the statistics page
                    ' unless one of the two authenticated-edition flags is set. Its selection is
                    ' read by calc統計情報_統計情報ページ through _選択済み_サービス種類.
                    If fc.Isサービス提供モード Then
                        If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
                            .Myサービス種類ボタン1.Visible = False
                        Else
                            '★サービス提供の統計情報とスケジュール実績合算時で法人により表示を変えるためサービス種類ボタンを表示する
                            With .Myサービス種類ボタン1
                                .Visible = True
                                .BringToFront()
                                .Top = 120
                                .Left = 700
                            End With
                            .Myサービス種類ボタン1.Visible = True
                        End If
                    Else
                        .Myサービス種類ボタン1.Visible = False
                    End If

                Case 2
                    ' The description page has no figures, so no calculation runs and the
                    ' base-month picker is hidden.
                    .zBase基準年月.Visible = False

                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = False
                        .Enabled = PropRes.IsUser設定現況_スケジュール実績
                        .Refresh()
                    End With
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = False
                        .Enabled = PropRes.IsUser統計情報_スケジュール実績
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With

                    .zBase統計情報.SendToBack()
                    .zBase設定現況.SendToBack()

                    .Myサービス種類ボタン1.Visible = False
            End Select

            showPage(pNo)

            .zBase機能ボタン.BringToFront()
            .zBase基準年月.BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Writes the calculated fields into labels and charts. It branches on Run.PageNo rather than
    ''' on pNo, so it always draws the shared current page; the service-kind button calls
    ''' dispPage(1) only while page 1 is showing. Page 2 matches neither branch and draws nothing.
    ''' </summary>
    Private Sub showPage(ByVal pNo As Integer)

        With クライアントForm
            If Run.PageNo = 0 Then

                .lbl全利用者数.Text = c統計情報.EditNum(全利用者数, "#,##0", "")

                ' Both pages end with the invalid-user note, whose list comes from the most recent
                ' calculation.
                set無効利用者情報(.lbl無効利用者コメント_設定現況)


                ' Each chart takes parallel arrays in the same index order: counts, count labels,
                ' slice colours and percentage labels. The colours are taken from the legend
                ' panels' BackColor so legend and slices use the same colour.
                Dim 態様等数() As Integer = {実績確定利用者数, 実績暫定利用者数, 実績データなし利用者数}
                Dim 人数lbl() As Windows.Forms.Label = {.lbl人数_確定状態, .lbl人数_暫定状態, .lbl人数_設定状況データなし}
                Dim 円グラフ色() As Color = {.panel色_確定状態.BackColor, .panel色_暫定状態.BackColor, .panel色_チェック状況データなし.BackColor}
                Dim 割合lbl() As Windows.Forms.Label = {.lbl割合_確定状態, .lbl割合_暫定状態, .lbl割合_設定状況データなし}
                c統計情報.Draw円グラフと統計情報(.My円グラフ_実績状態設定状況, 態様等数, 人数lbl, 円グラフ色, 割合lbl, "", "")

                ' Its no-data slice uses the same count as the status chart's no-data slice,
                ' because the calculation copies 実績データなし利用者数 into チェック状況データなし利用者数.
                Dim 利用者数() As Integer = {全チェック利用者数, 一部チェック利用者数, チェックなし利用者数, チェック状況データなし利用者数}
                人数lbl = {.lbl人数_全チェック, .lbl人数_一部あり, .lbl人数_チェックなし, .lbl人数_チェック状況データなし}
                円グラフ色 = {.panel色_全チェック.BackColor, .panel色_一部あり.BackColor, .panel色_チェックなし.BackColor, .panel色_チェック状況データなし.BackColor}
                割合lbl = {.lbl割合_全チェック, .lbl割合_一部あり, .lbl割合_チェックなし, .lbl割合_チェック状況データなし}

                c統計情報.Draw円グラフと統計情報(.My円グラフ_利用者実施チェック状況, 利用者数, 人数lbl, 円グラフ色, 割合lbl, "", "")

                .lbl全事業所数.Text = c統計情報.EditNum(全事業所数, "#,##0", "")


                ' Slices are ordered complete, partial, unreported. In 居宅支援 mode each office in
                ' m事業所集計リスト falls into exactly one of them, so the three counts add up to 全事業所数.
                Dim 対応件数() As Integer = {報告完了件数, 一部報告件数, 未報告件数}
                人数lbl = {.lbl件数_報告完了, .lbl件数_一部報告, .lbl件数_未報告}
                円グラフ色 = {.panel色_報告完了.BackColor, .panel色_一部報告.BackColor, .panel色_未報告.BackColor}
                割合lbl = {.lbl割合_報告完了, .lbl割合_一部報告, .lbl割合_未報告}
                c統計情報.Draw円グラフと統計情報(.My円グラフ_提供事業所実績報告確認状況, 対応件数, 人数lbl, 円グラフ色, 割合lbl, "", "")

            ElseIf Run.PageNo = 1 Then


                '前年同月比

                前年同月_人数_要介護合計 = 前年同月_男性人数_経過介護 + 前年同月_女性人数_経過介護 + 前年同月_男性人数_要介護1 + _
                                              前年同月_女性人数_要介護1 + 前年同月_男性人数_要介護2 + 前年同月_女性人数_要介護2 + _
                                              前年同月_男性人数_要介護3 + 前年同月_女性人数_要介護3 + 前年同月_男性人数_要介護4 + _
                                              前年同月_女性人数_要介護4 + 前年同月_男性人数_要介護5 + 前年同月_女性人数_要介護5
                ' The care total just computed adds 経過介護 and 要介護1–5 for both sexes and leaves out
                ' 要支援1/2. For example, 12 経過介護 plus 60 across 要介護1–5 shows as 72 名.
                .lbl人数_前年同月合計.Text = c統計情報.EditNum(前年同月_人数_要介護合計, "#,##0", "") & " 名"

                基準年月_人数_要介護合計 = 基準年月_男性人数_経過介護 + 基準年月_女性人数_経過介護 + 基準年月_男性人数_要介護1 + _
                                             基準年月_女性人数_要介護1 + 基準年月_男性人数_要介護2 + 基準年月_女性人数_要介護2 + _
                                             基準年月_男性人数_要介護3 + 基準年月_女性人数_要介護3 + 基準年月_男性人数_要介護4 + _
                                             基準年月_女性人数_要介護4 + 基準年月_男性人数_要介護5 + 基準年月_女性人数_要介護5
                .lbl人数_基準年月合計.Text = c統計情報.EditNum(基準年月_人数_要介護合計, "#,##0", "") & " 名"


                set無効利用者情報(.lbl無効利用者コメント_統計情報)

                ' These Double figures are formatted through EditPercent with a digit argument of
                ' 2.
                .lbl給付管理延べ件数.Text = c統計情報.EditPercent(給付管理延べ件数, 2)
                .lbl勤務時間延べ時間数.Text = c統計情報.EditPercent(勤務延べ時間数, 2)
                .lbl常勤換算算定員数.Text = c統計情報.EditPercent(常勤換算算定員数, 2)
                .lbl平均給付管理件数.Text = c統計情報.EditPercent(平均給付管理件数, 2)


                ' Year-on-year change is measured against the prior-year total. With prior 80 and
                ' base 92 the label shows '+' with (92−80)/80×100 = 15; with base 70 it shows '-'
                ' with (80−70)/80×100 = 12.5. Equal totals take the '-' branch with a zero
                ' difference. With no prior-year total only ' %' is shown, so there is never a
                ' division by zero.
                If 前年同月_人数_要介護合計 > 0 Then
                    If 基準年月_人数_要介護合計 > 前年同月_人数_要介護合計 Then
                        .lbl割合_比率.Text = ("+" & (c統計情報.EditPercent(((基準年月_人数_要介護合計 - 前年同月_人数_要介護合計) / 前年同月_人数_要介護合計) * 100, 1) & " %"))
                    Else
                        .lbl割合_比率.Text = ("-" & (c統計情報.EditPercent(((前年同月_人数_要介護合計 - 基準年月_人数_要介護合計) / 前年同月_人数_要介護合計) * 100, 1) & " %"))
                    End If
                Else
                    .lbl割合_比率.Text = (" %")
                End If

                ' Household chart. Its four categories are the same counts that the calculation
                ' sums into 基準年月_全利用者数.
                Dim 世帯類型数() As Integer = {人数_ひとり暮らし, 人数_夫婦のみ世帯, 人数_その他家族と同居など, 人数_未設定}
                Dim 人数lbl() As Windows.Forms.Label = {.lbl人数_ひとり暮らし, .lbl人数_夫婦のみ世帯, .lbl人数_その他家族と同居など, .lbl人数_未設定}
                Dim 円グラフ色() As Color = {.panel色_ひとり暮らし.BackColor, .panel色_夫婦のみ世帯.BackColor, .panel色_その他家族と同居など.BackColor, .panel色_未設定.BackColor}
                Dim 割合lbl() As Windows.Forms.Label = {.lbl割合_ひとり暮らし, .lbl割合_夫婦のみ世帯, .lbl割合_その他家族と同居など, .lbl割合_未設定}
                c統計情報.Draw円グラフと統計情報(.My円グラフ_世帯類型比率, 世帯類型数, 人数lbl, 円グラフ色, 割合lbl, " 名", "")

                Dim iTmp_数() As Integer
                Dim iTmp_lbl() As Windows.Forms.Label
                Dim iTmp_色() As System.Drawing.Color
                Dim iTmp_色なし As System.Drawing.Color
                Dim iTmp_割合lbl() As Windows.Forms.Label

                '前年同月
                iTmp_数 = {前年同月_男性人数_要支援1 + 前年同月_女性人数_要支援1, 前年同月_男性人数_要支援2 + 前年同月_女性人数_要支援2, 前年同月_男性人数_経過介護 + 前年同月_女性人数_経過介護, _
                           前年同月_男性人数_要介護1 + 前年同月_女性人数_要介護1, 前年同月_男性人数_要介護2 + 前年同月_女性人数_要介護2, 前年同月_男性人数_要介護3 + 前年同月_女性人数_要介護3, _
                           前年同月_男性人数_要介護4 + 前年同月_女性人数_要介護4, 前年同月_男性人数_要介護5 + 前年同月_女性人数_要介護5}


                ' The third slot is 経過介護: its count enters the chart but it has no legend label,
                ' colour panel or percentage label. Nothing and the default (empty) Color are
                ' passed in that position so the arrays stay aligned with the counts.
                iTmp_lbl = {.lbl人数_前年同月_要支援1, .lbl人数_前年同月_要支援2, Nothing, _
                            .lbl人数_前年同月_要介護1, .lbl人数_前年同月_要介護2, .lbl人数_前年同月_要介護3, .lbl人数_前年同月_要介護4, .lbl人数_前年同月_要介護5}
                iTmp_色 = {.panel色_前年同月_要支援1.BackColor, .panel色_前年同月_要支援2.BackColor, iTmp_色なし, _
                           .panel色_前年同月_要介護1.BackColor, .panel色_前年同月_要介護2.BackColor, .panel色_前年同月_要介護3.BackColor, .panel色_前年同月_要介護4.BackColor, .panel色_前年同月_要介護5.BackColor}
                iTmp_割合lbl = {.lbl割合_前年同月_要支援1, .lbl割合_前年同月_要支援2, Nothing, _
                           .lbl割合_前年同月_要介護1, .lbl割合_前年同月_要介護2, .lbl割合_前年同月_要介護3, .lbl割合_前年同月_要介護4, .lbl割合_前年同月_要介護5}

                c統計情報.Draw円グラフと統計情報(.My円グラフ_前年同月, iTmp_数, iTmp_lbl, iTmp_色, iTmp_割合lbl, " 名", "")

                '基準年月
                iTmp_数 = {基準年月_男性人数_要支援1 + 基準年月_女性人数_要支援1, 基準年月_男性人数_要支援2 + 基準年月_女性人数_要支援2, 基準年月_男性人数_経過介護 + 基準年月_女性人数_経過介護, _
                           基準年月_男性人数_要介護1 + 基準年月_女性人数_要介護1, 基準年月_男性人数_要介護2 + 基準年月_女性人数_要介護2, 基準年月_男性人数_要介護3 + 基準年月_女性人数_要介護3, _
                           基準年月_男性人数_要介護4 + 基準年月_女性人数_要介護4, 基準年月_男性人数_要介護5 + 基準年月_女性人数_要介護5}


                iTmp_lbl = {.lbl人数_基準年月_要支援1, .lbl人数_基準年月_要支援2, Nothing, _
                            .lbl人数_基準年月_要介護1, .lbl人数_基準年月_要介護2, .lbl人数_基準年月_要介護3, .lbl人数_基準年月_要介護4, .lbl人数_基準年月_要介護5}
                iTmp_色 = {.panel色_基準年月_要支援1.BackColor, .panel色_基準年月_要支援2.BackColor, iTmp_色なし, _
                           .panel色_基準年月_要介護1.BackColor, .panel色_基準年月_要介護2.BackColor, .panel色_基準年月_要介護3.BackColor, .panel色_基準年月_要介護4.BackColor, .panel色_基準年月_要介護5.BackColor}
                iTmp_割合lbl = {.lbl割合_基準年月_要支援1, .lbl割合_基準年月_要支援2, Nothing, _
                           .lbl割合_基準年月_要介護1, .lbl割合_基準年月_要介護2, .lbl割合_基準年月_要介護3, .lbl割合_基準年月_要介護4, .lbl割合_基準年月_要介護5}

                c統計情報.Draw円グラフと統計情報(.My円グラフ_基準年月, iTmp_数, iTmp_lbl, iTmp_色, iTmp_割合lbl, " 名", "")


                ' Per-sex table for the base month. Each sex's total below uses 経過介護 and 要介護1–5,
                ' the same scope as the overall care total.
                .lbl男性人数_基準年月_要介護1.Text = c統計情報.EditNum(基準年月_男性人数_要介護1, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護2.Text = c統計情報.EditNum(基準年月_男性人数_要介護2, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護3.Text = c統計情報.EditNum(基準年月_男性人数_要介護3, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護4.Text = c統計情報.EditNum(基準年月_男性人数_要介護4, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護5.Text = c統計情報.EditNum(基準年月_男性人数_要介護5, "##0", "") & " 名"

                Dim iDan男性人数_基準年月_合計 As Integer = 基準年月_男性人数_経過介護 + 基準年月_男性人数_要介護1 + 基準年月_男性人数_要介護2 + _
                                                        基準年月_男性人数_要介護3 + 基準年月_男性人数_要介護4 + 基準年月_男性人数_要介護5
                .lbl男性人数_基準年月_合計.Text = c統計情報.EditNum(iDan男性人数_基準年月_合計, "##0", "") & " 名"
                .lbl男性人数_基準年月_要支援1.Text = c統計情報.EditNum(基準年月_男性人数_要支援1, "##0", "") & " 名"
                .lbl男性人数_基準年月_要支援2.Text = c統計情報.EditNum(基準年月_男性人数_要支援2, "##0", "") & " 名"

                .lbl女性人数_基準年月_要介護1.Text = c統計情報.EditNum(基準年月_女性人数_要介護1, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護2.Text = c統計情報.EditNum(基準年月_女性人数_要介護2, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護3.Text = c統計情報.EditNum(基準年月_女性人数_要介護3, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護4.Text = c統計情報.EditNum(基準年月_女性人数_要介護4, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護5.Text = c統計情報.EditNum(基準年月_女性人数_要介護5, "##0", "") & " 名"
                Dim iDan女性人数_基準年月_合計 As Integer = 基準年月_女性人数_経過介護 + 基準年月_女性人数_要介護1 + 基準年月_女性人数_要介護2 + _
                                                        基準年月_女性人数_要介護3 + 基準年月_女性人数_要介護4 + 基準年月_女性人数_要介護5
                .lbl女性人数_基準年月_合計.Text = c統計情報.EditNum(iDan女性人数_基準年月_合計, "##0", "") & " 名"
                .lbl女性人数_基準年月_要支援1.Text = c統計情報.EditNum(基準年月_女性人数_要支援1, "##0", "") & " 名"
                .lbl女性人数_基準年月_要支援2.Text = c統計情報.EditNum(基準年月_女性人数_要支援2, "##0", "") & " 名"

                ' Repeats the two care totals in a second pair of labels, this time in the plain
                ' '##0' format.
                .lbl人数_前年同月_合計.Text = c統計情報.EditNum(前年同月_人数_要介護合計, "##0", "") & " 名"

                .lbl人数_基準年月_合計.Text = c統計情報.EditNum(基準年月_人数_要介護合計, "##0", "") & " 名"

                ' Prior-year per-sex totals use the same scope and are only used for the
                ' change-ratio labels below.
                Dim iDan_男性人数_前年同月_計 As Integer = 前年同月_男性人数_経過介護 + 前年同月_男性人数_要介護1 + 前年同月_男性人数_要介護2 + _
                                                  前年同月_男性人数_要介護3 + 前年同月_男性人数_要介護4 + 前年同月_男性人数_要介護5

                Dim iDan_女性人数_前年同月_計 As Integer = 前年同月_女性人数_経過介護 + 前年同月_女性人数_要介護1 + 前年同月_女性人数_要介護2 + _
                                                  前年同月_女性人数_要介護3 + 前年同月_女性人数_要介護4 + 前年同月_女性人数_要介護5

                ' Per-sex change works like the overall ratio. When the prior-year total for that
                ' sex is 0, the label is left untouched and keeps its earlier text.
                If iDan_男性人数_前年同月_計 > 0 Then
                    If iDan男性人数_基準年月_合計 > iDan_男性人数_前年同月_計 Then
                        .lbl男性割合_基準年月_合計.Text = ("+" & (c統計情報.EditPercent(((iDan男性人数_基準年月_合計 - iDan_男性人数_前年同月_計) / iDan_男性人数_前年同月_計) * 100, 1) & " %"))
                    Else
                        .lbl男性割合_基準年月_合計.Text = ("-" & (c統計情報.EditPercent(((iDan_男性人数_前年同月_計 - iDan男性人数_基準年月_合計) / iDan_男性人数_前年同月_計) * 100, 1) & " %"))
                    End If
                End If

                If iDan_女性人数_前年同月_計 > 0 Then
                    If iDan女性人数_基準年月_合計 > iDan_女性人数_前年同月_計 Then
                        .lbl女性割合_基準年月_合計.Text = ("+" & (c統計情報.EditPercent(((iDan女性人数_基準年月_合計 - iDan_女性人数_前年同月_計) / iDan_女性人数_前年同月_計) * 100, 1) & " %"))
                    Else
                        .lbl女性割合_基準年月_合計.Text = ("-" & (c統計情報.EditPercent(((iDan_女性人数_前年同月_計 - iDan女性人数_基準年月_合計) / iDan_女性人数_前年同月_計) * 100, 1) & " %"))
                    End If
                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Puts the number of invalid users in the label and their names in its tooltip, one per line
    ''' separated by carriage returns. The list is filled by whichever calc method ran last, so one
    ''' of them must run before this is called.
    ''' </summary>
    Private Sub set無効利用者情報(ByVal iLabel As System.Windows.Forms.Label)
        iLabel.Text = ("※無効の利用者 " & 統計情報_無効利用者指名リスト.Count & " 名を含みます。")
        Dim toolText As String = "【無効利用者名】"
        For Each item In 統計情報_無効利用者指名リスト
            toolText &= ("" & ControlChars.Cr & item)
        Next
        クライアントForm.ToolTip1.SetToolTip(iLabel, toolText)
    End Sub

    ''' <summary>
    ''' Redraws the statistics page when another service kind is picked; calc統計情報_統計情報ページ reads the
    ''' button's current selection.
    ''' </summary>
    Private Sub クライアントForm_サービス種類ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dispPage(1)
    End Sub

#End Region

    ''' <summary>
    ''' The category-list hooks are left empty; this screen reacts to none of those events.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub

    ''' <summary>
    ''' Builds the settings-status figures for the selected month. It first has c統計情報 build
    ''' per-care-manager status data and sums it into confirmed, provisional and no-data users. It
    ''' then scans the month's unit-management rows user by user, classifying each user's result
    ''' collection as all, part or none checked. Along the way it tallies per-office totals, which
    ''' are finally bucketed into complete, partial and unreported reports.
    ''' </summary>
    Private Sub calc統計情報_設定現況ページ()
        ' Cleared here so that figures left by the statistics page do not mix into this page's
        ' sums.
        CareManagerList.Clear()

        Dim sel基準年月 As cComboData = CType(クライアントForm.cmb対象年月.SelectedItem, cComboData)

        ' When no month is selected, nothing is recalculated and every field keeps its previous
        ' value.
        If sel基準年月 Is Nothing Then Exit Sub


        Dim sel基準年月_Date As Date = CType(sel基準年月.内部キー, Date)


        ' 居宅支援 mode counts only users of its own designated support office. Every other mode,
        ' サービス提供 included, counts own and other offices.
        Dim isHokensya_自社Only As en.居宅介護支援事業所_指定 = en.居宅介護支援事業所_指定.自社および他事業所
        If fc.Is居宅支援モード Then
            isHokensya_自社Only = en.居宅介護支援事業所_指定.自社のみ
        ElseIf fc.Isサービス提供モード Then
            isHokensya_自社Only = en.居宅介護支援事業所_指定.自社および他事業所
        End If
        c統計情報.Makeスケジュール実績作成状況リスト(isHokensya_自社Only,
                                             CType(sel基準年月.内部キー, Date), _
                                             False, _
                                             全利用者数, _
                                             CareManagerList, _
                                             統計情報_全利用者氏名リスト, _
                                             統計情報_無効利用者指名リスト, _
                                             統計情報_申請中利用者氏名リスト, _
                                             統計情報_その他利用者氏名リスト, False)


        Dim dan_実績確定数 = 0
        Dim dan_作成済確定数 = 0

        Dim dan_実績暫定数 = 0
        Dim dan_作成済暫定数 = 0

        Dim dan_実績データなし = 0
        Dim dan_作成済データなし = 0

        ' Each status adds the two counts returned for it. For example, 10 confirmed results plus
        ' 3 created-and-confirmed gives 13 for 実績確定利用者数.
        c統計情報.Sum合計_ケアマネごと(CareManagerList, _
                                dan_実績確定数, _
                                dan_作成済確定数, _
                                dan_実績暫定数, _
                                dan_作成済暫定数, _
                                dan_実績データなし, _
                                dan_作成済データなし)

        実績確定利用者数 = dan_実績確定数 + dan_作成済確定数
        実績暫定利用者数 = dan_実績暫定数 + dan_作成済暫定数
        実績データなし利用者数 = dan_実績データなし + dan_作成済データなし


        'チェック状況' 事業所' 事業所の項目はグラフリストに作成する。  更新はされないデータになる
        m事業所集計リスト = New List(Of c統計情報.cJigyosyo_Data)

        '     ＊実績の状況

        '    （ア）すべてチェック済み

        '    （イ）一部チェック済み 

        '    （ウ）チェック無し . 

        '     ＊事業所の確認状況

        全チェック利用者数 = 0
        一部チェック利用者数 = 0
        チェックなし利用者数 = 0
        チェック状況データなし利用者数 = 実績データなし利用者数

        ' Flags indexed by service type code 0–99, filled by m認証. In サービス提供 mode a row is skipped
        ' when the flag for its type code is not set; a type code outside 0–99 would fall outside
        ' the array.
        Dim a実績管理使用認証番号(99) As Boolean
        m認証.Get新認証番号(a実績管理使用認証番号)
        ' Per-category user dictionaries keyed by FK_利用者 with the user's name as value. Checking
        ' TryGetValue before Add keeps each user at most once per dictionary.
        Dim hash_すべてチェックあり = New Dictionary(Of String, String)
        Dim hash_すべてではないチェックあり = New Dictionary(Of String, String)
        Dim hash_チェックなし = New Dictionary(Of String, String)

        ' Records each user when first seen. The entry is removed again when the user is skipped
        ' as another office's client, and when the user's group is flushed.
        Dim hash_利用者 = New Dictionary(Of String, String) '利用者数確認ようのテーブル

        Dim cn As cAdo = fc.AdoObj_Seq
        Dim iSQL As String = ""
        With cn
            ' Filters on the month as an integer year-month. The loop below detects a new user by
            ' comparing consecutive FK_利用者 values, so it relies on rows for one user arriving
            ' together.
            iSQL = String.Format("[年月] = '{0}'", fc.d日付関係.西暦YM_Int(sel基準年月_Date))
            cn.GetRs_SelectAll("T_実績管理_単位数管理", iSQL, "[FK_利用者]")

            ' Per-user state, reset after each flush. isチェックあり turns True when any counted row is
            ' collected; isチェックなし starts True and turns False when any counted row is not
            ' collected. So both True means all checked, あり True with なし False means partly
            ' checked, and あり False means none checked, which also covers a user with no counted
            ' rows.
            Dim isチェックあり As Boolean = False
            Dim isチェックなし As Boolean = True

            ' These three values describe the user being accumulated; they change only after the
            ' previous user has been flushed.
            Dim fk_利用者 As String = ""
            Dim simei As String = ""

            Dim cl_保険情報 As cCashHokensyo = Nothing
            Dim cl_保険情報_集計 As cCashHokensyo = Nothing

            ' For each row: look up the user and skip the row if it is outside this mode's scope.
            ' When FK_利用者 differs from the user being accumulated, flush that previous user into
            ' the counters before accumulating the new one.
            Do Until cn.EOF
                Dim cl_利用者 As cCashRiyosya = mCashManager.Get利用者情報(cn.GetString("FK_利用者"))
                Dim iTemp_利用者 As String = ""
                If hash_利用者.TryGetValue(cl_利用者.PK_Key, iTemp_利用者) = False Then hash_利用者.Add(cl_利用者.PK_Key, cl_利用者.simei)

                If fc.Isサービス提供モード Then
                    ' サービス提供 mode keeps only rows for its own provider office of that service type
                    ' whose type code is authorised. Every skip path calls MoveNext before
                    ' Continue Do, so the loop always advances.
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(fc.ToInt(cn.GetString("サービス種類コード"), False), cn.GetString("FK_サービス提供事業所番号")) = False OrElse a実績管理使用認証番号(fc.ToInt(cn.GetString("サービス種類コード"), False)) = False Then
                        cn.MoveNext()
                        Continue Do
                    End If
                End If

                cl_保険情報 = cl_利用者.GetHokensyoInf(sel基準年月_Date, False, "")

                If fc.Is居宅支援モード Then
                    ' 居宅支援 mode skips users whose insurance record is IsTajigyosyo and takes them
                    ' back out of hash_利用者.
                    If cl_保険情報.IsTajigyosyo = True Then
                        Dim iTemp_利用者2 As String = ""
                        If hash_利用者.TryGetValue(cl_利用者.PK_Key, iTemp_利用者2) = True Then hash_利用者.Remove(cl_利用者.PK_Key)
                        cn.MoveNext()
                        Continue Do
                    End If
                End If


                'これが自社指定居宅支援事業所による事業所の場合のみ、チェック状況ごとに取り扱う事業所の数をカウントする
                If cl_保険情報.HihoNo = "" Then
                    '国保データベースに登録されていない・・契約を解除した場合、ヘルパーサービスを取り扱っていない（ショートステイサービスのみ） などの場合、
                    'チェック状況集計の対象外とする
                Else

                    ' The first counted row (fk_利用者 still empty) and further rows of the same user
                    ' only accumulate. A different user triggers the flush below, using the
                    ' previous user's state.
                    If fk_利用者 = "" OrElse fk_利用者 = cn.GetString("FK_利用者") Then '前のデータと同じデータ nop
                    Else
                        Dim iTemp As String = ""
                        If hash_利用者.TryGetValue(fk_利用者, iTemp) = True Then hash_利用者.Remove(fk_利用者)
                        If isチェックあり Then
                            If isチェックなし = True Then

                                '全てチェック済み
                                全チェック利用者数 += 1
                                Dim iTempData As String = ""
                                If hash_すべてチェックあり.TryGetValue(fk_利用者, iTempData) = False Then
                                    hash_すべてチェックあり.Add(fk_利用者, simei)
                                End If
                            Else
                                '一部チェック済み
                                一部チェック利用者数 += 1
                                Dim iTempData As String = ""
                                If hash_すべてではないチェックあり.TryGetValue(fk_利用者, iTempData) = False Then
                                    hash_すべてではないチェックあり.Add(fk_利用者, simei)
                                Else
                                    ' '前にデータがあるので登録しない 
                                End If
                            End If
                        Else
                            'チェック無し
                            チェックなし利用者数 += 1

                            Dim iTempData As String = ""
                            If hash_チェックなし.TryGetValue(fk_利用者, iTempData) = False Then
                                hash_チェックなし.Add(fk_利用者, simei)
                            Else
                                ' '前にデータがあるので登録しない 
                            End If
                        End If
                        ' Per-user office tally in サービス提供 mode. The user's support office is
                        ' looked up as service type 43, or 46 when the insurance is IsYobo, using
                        ' cl_保険情報_集計. That field still holds the previous user's insurance,
                        ' because it is reassigned only after this flush. Any unchecked row clears
                        ' the office's all-checked flag, and any checked row sets its at-least-one
                        ' flag.
                        If fc.Isサービス提供モード Then
                            'サービス種類
                            Dim iSvc2 As Integer = 43
                            If cl_保険情報_集計.IsYobo Then iSvc2 = 46
                            Dim iSvcJigyosyoNo43_46 As String = ""
                            Dim 事業所番号サービス種類 As String = ""
                            mCashManager.Get_サービス事業所情報_JigyosyoNo(iSvc2, cl_保険情報_集計.SiteiJigyosyoNo43_Jno, _
                                                                           iSvcJigyosyoNo43_46, _
                                                                           事業所番号サービス種類, _
                                                                           False, "", "")
                            If "" <> iSvcJigyosyoNo43_46 Then
                                Dim dt As c統計情報.cJigyosyo_Data = c統計情報.cJigyosyo_Data.CreateJigyosyoData(iSvcJigyosyoNo43_46, m事業所集計リスト)
                                dt.Total += 1
                                If isチェックなし = False Then dt.Is提供モード_事業所単位で全チェックあり = False '全チェックではない
                                If isチェックあり = True Then dt.Is提供モード_事業所単位で最低一つ以上のチェックあり = True '一部かすべてチェック
                            End If
                        End If

                        isチェックあり = False  '最初の１件なので届けは無い
                        isチェックなし = True '0 件なので
                    End If
                    fk_利用者 = cn.GetString("FK_利用者")
                    simei = cl_利用者.simei
                    ' Must come after the flush, so that the flush sees the previous user's
                    ' insurance rather than the new one.
                    cl_保険情報_集計 = cl_保険情報
                    ' Only rows with visit units or private-pay units above 0 take part. A user
                    ' whose rows all have zero units therefore ends up as none checked.
                    If 0 < mAdo.Null2Int(cn.GetInt("訪通_当月単位数")) OrElse 0 < mAdo.Null2Int(cn.GetInt("自費分振分け単位数")) Then
                        Dim dan As c統計情報.cJigyosyo_Data = Nothing
                        If fc.Is居宅支援モード Then

                            ' 居宅支援 mode tallies per provider office, row by row: Total counts rows
                            ' with units and Ari counts the collected ones. For example, Total 5
                            ' with Ari 3 later counts as a partial report.
                            dan = c統計情報.cJigyosyo_Data.CreateJigyosyoData(cn.GetString("FK_サービス提供事業所番号"), m事業所集計リスト)
                            dan.Total += 1
                            If cn.GetBoolean("実績回収") = True Then
                                isチェックあり = True

                                dan.Ari += 1
                            Else
                                isチェックなし = False
                            End If
                        Else
                            '支援払提供票
                            If cn.GetBoolean("サービス提供_実績回収") = True Then
                                isチェックあり = True
                            Else
                                isチェックなし = False
                            End If
                        End If
                    End If
                End If
                ' Both MoveNext and DoEvents run for every row that is not skipped, so a long scan
                ' still lets the form respond.
                cn.MoveNext() '点検用
                fc._DoEvents()

            Loop
            '一人しか表示されないバグの修正
            If "" <> fk_利用者 Then
                ' The loop flushes only on a change of user, so the last user is flushed here with
                ' the same rules as inside the loop.
                Dim iTemp_CheckTemp As String = ""
                If hash_利用者.TryGetValue(fk_利用者, iTemp_CheckTemp) = True Then hash_利用者.Remove(fk_利用者)

                If isチェックあり Then

                    If isチェックなし = True Then
                        '全てチェック済み
                        全チェック利用者数 += 1

                        Dim iTempData As String = ""
                        If hash_すべてチェックあり.TryGetValue(fk_利用者, iTempData) = False Then
                            hash_すべてチェックあり.Add(fk_利用者, simei)
                        End If
                    Else
                        '一部チェック済み
                        一部チェック利用者数 += 1

                        Dim iTempData As String = ""
                        If hash_すべてではないチェックあり.TryGetValue(fk_利用者, iTempData) = False Then
                            hash_すべてではないチェックあり.Add(fk_利用者, simei)
                        Else
                            ' '前にデータがあるので登録しない 
                        End If
                    End If
                Else
                    'チェック無し
                    チェックなし利用者数 += 1

                    Dim iTempData As String = ""
                    If hash_チェックなし.TryGetValue(fk_利用者, iTempData) = False Then
                        hash_チェックなし.Add(fk_利用者, simei)
                    Else
                        ' '前にデータがあるので登録しない 
                    End If
                End If

                '------------------------------
                If fc.Isサービス提供モード Then

                    未報告件数 = 0
                    一部報告件数 = 0
                    報告完了件数 = 0

                    'サービス種類
                    Dim iSvc2 As Integer = 43
                    ' Same office lookup as in the loop, applied to the last user's insurance.
                    If cl_保険情報_集計.IsYobo Then iSvc2 = 46
                    Dim iSvcJigyosyoNo43_46 As String = ""
                    Dim 事業所番号サービス種類 As String = ""
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(iSvc2, cl_保険情報_集計.SiteiJigyosyoNo43_Jno, _
                                                                   iSvcJigyosyoNo43_46, _
                                                                   事業所番号サービス種類, _
                                                                   False, "", "")
                    If "" <> iSvcJigyosyoNo43_46 Then
                        Dim dt As c統計情報.cJigyosyo_Data = c統計情報.cJigyosyo_Data.CreateJigyosyoData(iSvcJigyosyoNo43_46, m事業所集計リスト)
                        dt.Total += 1
                        If isチェックなし = False Then dt.Is提供モード_事業所単位で全チェックあり = False '全チェックではない
                        If isチェックあり = True Then dt.Is提供モード_事業所単位で最低一つ以上のチェックあり = True '一部かすべてチェック
                    End If
                    ' Offices are bucketed: both the all-checked and at-least-one flags set means
                    ' complete, only at-least-one means partial, anything else means unreported.
                    ' In サービス提供 mode the three counts are reset and recomputed only here, that is,
                    ' only when at least one user was accumulated.
                    For Each item In m事業所集計リスト
                        If item.Is提供モード_事業所単位で全チェックあり AndAlso item.Is提供モード_事業所単位で最低一つ以上のチェックあり Then
                            '1-1.報告完了件数　（黄緑色）
                            '全てチェックあり
                            報告完了件数 += 1
                        ElseIf item.Is提供モード_事業所単位で最低一つ以上のチェックあり Then
                            '1-2.一部報告件数　（黄色）
                            '一部チェックあり
                            一部報告件数 += 1
                        Else
                            '1-3.未報告件数　（オレンジ色）
                            '全てチェックなし
                            未報告件数 += 1
                        End If
                    Next
                End If
                '------------------------------------------

            End If
        End With

        全事業所数 = m事業所集計リスト.Count

        ' 居宅支援 mode buckets by row counts: Ari 0 is unreported, Ari different from Total is
        ' partial, anything else is complete. For example, Total 4 with Ari 4 is complete and
        ' Total 4 with Ari 0 is unreported.
        If fc.Is居宅支援モード Then
            未報告件数 = 0
            一部報告件数 = 0
            報告完了件数 = 0
            For Each item In m事業所集計リスト
                If 0 = item.Ari Then '0=チェックなし
                    '1-3.未報告件数　（オレンジ色）
                    未報告件数 += 1
                ElseIf item.Ari <> item.Total Then
                    '1-2.一部報告件数　（黄色）
                    一部報告件数 += 1
                Else
                    '1-1.報告完了件数　（黄緑色）
                    '全てチェックあり
                    報告完了件数 += 1
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Fills the statistics-page fields for the selected month and for the same month one year
    ''' earlier. Care-level, sex and household counts come from summing CareManagerList after each
    ''' month's build. Benefit-management figures are added for the base month, except in サービス提供
    ''' mode on the 実績管理 tab. It expects the combo to have a selected item.
    ''' </summary>
    Private Sub calc統計情報_統計情報ページ()
        Dim 介護件数_1 As Integer
        Dim 介護件数_2 As Integer
        Dim 予防件数_1 As Integer
        Dim 予防件数_2 As Integer
        Dim 他件数_1 As Integer
        Dim 他件数_2 As Integer
        Dim p基準年月_全利用者数 As Integer

        Dim sel基準年月 As cComboData = CType(クライアントForm.cmb対象年月.SelectedItem, cComboData)

        ' The scope differs from the settings page: here サービス提供 mode counts other offices only.
        Dim isHokensya_自社Only As en.居宅介護支援事業所_指定 = en.居宅介護支援事業所_指定.自社および他事業所
        If fc.Is居宅支援モード Then
            isHokensya_自社Only = en.居宅介護支援事業所_指定.自社のみ
        ElseIf fc.Isサービス提供モード Then
            isHokensya_自社Only = en.居宅介護支援事業所_指定.他事業所のみ
        End If

        Dim sel基準年月_Date As Date = CType(sel基準年月.内部キー, Date)
        ' Prior-year date: the base year minus one, the same month, day 1.
        Dim p前年同月_Date As Date = DateSerial(fc.d日付関係.西暦Y_Int(sel基準年月_Date) - 1, fc.d日付関係.西暦M_Int(sel基準年月_Date), 1)

        ' The service kind chosen on the service-kind button; it is passed only to the builder
        ' used in サービス提供 mode on the 実績管理 tab.
        Dim iダミーAs003 As Integer = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類

        If fc.Isサービス提供モード AndAlso Run.MajorNo = en.タブボタン_番号.実績管理 Then
            c統計情報.Makeスケジュール実績作成状況リスト_提供モードの実績画面(sel基準年月_Date, iダミーAs003, _
                                               p基準年月_全利用者数, CareManagerList, 統計情報_全利用者氏名リスト, 統計情報_無効利用者指名リスト, True)

        Else
            c統計情報.Makeスケジュール実績作成状況リスト(isHokensya_自社Only, _
                                                 sel基準年月_Date, _
                                                 True, _
                                                 p基準年月_全利用者数, _
                                                 CareManagerList, _
                                                 統計情報_全利用者氏名リスト, _
                                                 統計情報_無効利用者指名リスト, _
                                                 統計情報_申請中利用者氏名リスト, _
                                                 統計情報_その他利用者氏名リスト, True)
        End If

        '合計計算
        c統計情報.Sum合計_ケアマネごと(CareManagerList, _
                                "", _
                                基準年月_男性人数_要支援1, _
                                基準年月_男性人数_要支援2, _
                                基準年月_男性人数_経過介護, _
                                基準年月_男性人数_要介護1, _
                                基準年月_男性人数_要介護2, _
                                基準年月_男性人数_要介護3, _
                                基準年月_男性人数_要介護4, _
                                基準年月_男性人数_要介護5, _
                                基準年月_女性人数_要支援1, _
                                基準年月_女性人数_要支援2, _
                                基準年月_女性人数_経過介護, _
                                基準年月_女性人数_要介護1, _
                                基準年月_女性人数_要介護2, _
                                基準年月_女性人数_要介護3, _
                                基準年月_女性人数_要介護4, _
                                基準年月_女性人数_要介護5, _
                                人数_ひとり暮らし, _
                                人数_夫婦のみ世帯, _
                                人数_その他家族と同居など, _
                                人数_未設定, _
                                勤務延べ時間数)

        基準年月_全利用者数 = 人数_ひとり暮らし + 人数_夫婦のみ世帯 + 人数_その他家族と同居など + 人数_未設定


        '給付管理情報
        If fc.Isサービス提供モード AndAlso Run.MajorNo = en.タブボタン_番号.実績管理 Then
            'サービス提供実績管理モードなら給付管理情報を取得しない
        Else
            ' Adds benefit-management data to CareManagerList. It then removes the entries of
            ' valid, coded staff who are not care managers, so those staff do not enter the
            ' application-category sums below.
            c統計情報.Make給付管理情報専用リスト(sel基準年月_Date, _
                                               True, _
                                               p基準年月_全利用者数, _
                                               CareManagerList)

            For Each item In mCashManager.mSyokuinJoho
                If item Is Nothing Then Continue For
                If "" = item.SyokuinCode Then Continue For
                If item.IsYuko = False Then Continue For
                Dim cl As c統計情報.cCareManager = c統計情報.CreateCareManagerList(item, CareManagerList)
                If Not (cl Is Nothing) AndAlso cl.Isケアマネ = False Then CareManagerList.Remove(cl)

            Next

        End If

        ' Sums application-category counts over the remaining list. 予防 cases then count half in
        ' 給付管理延べ件数: 介護 30 + 10 with 予防 5 + 2 gives 40 + 7/2 = 43.5, since / yields a Double.
        c統計情報.Sum合計_申請区分ごと(CareManagerList, _
                                介護件数_1, _
                                介護件数_2, _
                                予防件数_1, _
                                予防件数_2, _
                                他件数_1, _
                                他件数_2, _
                                勤務延べ時間数, _
                                常勤換算算定員数, _
                                0)
        給付管理延べ件数 = 介護件数_1 + 介護件数_2 + (予防件数_1 + 予防件数_2) / 2
        平均給付管理件数 = c統計情報.Calc支援費_取り扱い件数(給付管理延べ件数, 勤務延べ時間数)


        ' The prior-year pass reuses CareManagerList. Its name lists are locals, so only the 前年同月_
        ' care-level fields and 前年同月_全利用者数 remain after this method.
        Dim p前年同月_全利用者数 As Integer = 0
        Dim 前年同月_勤務延べ時間数 As Double = 0
        Dim 前年同月_全利用者氏名リスト As List(Of String) = Nothing
        Dim 前年同月_無効利用者氏名リスト As List(Of String) = Nothing
        Dim 前年同月_申請中利用者氏名リスト As List(Of String) = Nothing
        Dim 前年同月_その他利用者氏名リスト As List(Of String) = Nothing

        If fc.Isサービス提供モード AndAlso Run.MajorNo = en.タブボタン_番号.実績管理 Then
            c統計情報.Makeスケジュール実績作成状況リスト_提供モードの実績画面(p前年同月_Date, iダミーAs003, _
                                                       p基準年月_全利用者数, CareManagerList, 前年同月_全利用者氏名リスト, _
                                                       前年同月_無効利用者氏名リスト, False)
        Else
            c統計情報.Makeスケジュール実績作成状況リスト(isHokensya_自社Only, p前年同月_Date, True, _
                                                 p前年同月_全利用者数, _
                                                 CareManagerList, _
                                                 前年同月_全利用者氏名リスト, _
                                                 前年同月_無効利用者氏名リスト, _
                                        前年同月_申請中利用者氏名リスト, _
                                        前年同月_その他利用者氏名リスト, False)

        End If

        '前年同月比

        Dim 前年同月_人数_ひとり暮らし = 0
        ' Prior-year household counts are locals; only their sum is kept, in 前年同月_全利用者数.
        Dim 前年同月_人数_夫婦のみ世帯 = 0
        Dim 前年同月_人数_その他家族と同居など = 0
        Dim 前年同月_人数_未設定 = 0

        '合計計算
        c統計情報.Sum合計_ケアマネごと(CareManagerList, _
                                "", _
                               前年同月_男性人数_要支援1, _
                               前年同月_男性人数_要支援2, _
                               前年同月_男性人数_経過介護, _
                               前年同月_男性人数_要介護1, _
                               前年同月_男性人数_要介護2, _
                               前年同月_男性人数_要介護3, _
                               前年同月_男性人数_要介護4, _
                               前年同月_男性人数_要介護5, _
                               前年同月_女性人数_要支援1, _
                               前年同月_女性人数_要支援2, _
                               前年同月_女性人数_経過介護, _
                               前年同月_女性人数_要介護1, _
                               前年同月_女性人数_要介護2, _
                               前年同月_女性人数_要介護3, _
                               前年同月_女性人数_要介護4, _
                               前年同月_女性人数_要介護5, _
                               前年同月_人数_ひとり暮らし, _
                               前年同月_人数_夫婦のみ世帯, _
                               前年同月_人数_その他家族と同居など, _
                               前年同月_人数_未設定, _
                               前年同月_勤務延べ時間数)

        前年同月_全利用者数 = 前年同月_人数_ひとり暮らし + 前年同月_人数_夫婦のみ世帯 + 前年同月_人数_その他家族と同居など + 前年同月_人数_未設定

    End Sub

    ''' <summary>
    ''' Returns リスト表示なし: this screen asks for no category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
