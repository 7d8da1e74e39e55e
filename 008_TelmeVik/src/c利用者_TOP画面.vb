' Tallies statistics about active clients from the client cache and shows them on a screen that
' switches between a statistics page and a function-description page. The constructor builds the
' form, sizes the two overlapping panels, sets up the page buttons and attaches handlers, then
' hands the form to Run. At program start, calc統計情報 fills the public counters, and then dispPage
' shows the page held in Run.PageNo. dispPage sets the button states and the panel z-order, then
' calls showPage, which turns the counters into labels and pie charts through c統計情報. Run.PageNo is
' shared state: the constructor and the two page buttons write it, and program start reads it.
Imports System.Windows.Forms
Imports fc = FcCommon.Functions
Imports en = FcCommon.Variables
Imports FcCommon
Imports FcCommon.Variables
Imports FcCommon.Functions
Imports Run = 利用者TOP画面.clsRun
Imports TelmeVik.Run

''' <summary>
''' The public Integer fields below are the only link between calc統計情報, which adds to them, and
''' showPage, which reads them. Because they are public, any caller can change them between those
''' two steps.
''' </summary>
Public Class c利用者_TOP画面
    Inherits c画面_基本

    '現時点なので定数等をこの印の上下に記載。

    '【統計】人数【要介護度】
    Public 要支援合計 As Integer
    ''' <summary>
    ''' Each counted client adds exactly one to one of 要支援合計, 要介護合計 or 不明合計, whichever branch it
    ''' takes. Their sum, shown as 総合計, therefore equals the number of clients that passed the
    ''' filters in calc統計情報.
    ''' </summary>
    Public 要介護合計 As Integer
    Public 不明合計 As Integer

    Public 要支援1_男性人数 As Integer
    Public 要支援1_女性人数 As Integer
    Public 要支援2_男性人数 As Integer
    Public 要支援2_女性人数 As Integer
    Public 経過介護_男性人数 As Integer
    Public 経過介護_女性人数 As Integer
    Public 要介護1_男性人数 As Integer
    Public 要介護1_女性人数 As Integer
    Public 要介護2_男性人数 As Integer
    Public 要介護2_女性人数 As Integer
    Public 要介護3_男性人数 As Integer
    Public 要介護3_女性人数 As Integer
    Public 要介護4_男性人数 As Integer
    Public 要介護4_女性人数 As Integer
    Public 要介護5_男性人数 As Integer
    Public 要介護5_女性人数 As Integer

    ''' <summary>
    ''' Besides clients without an insured number or a 4/5 申請区分, these also catch any Yokaigodo text
    ''' that no Case in the per-sex Select matches exactly.
    ''' </summary>
    Public 要介護度不明_男性人数 As Integer
    Public 要介護度不明_女性人数 As Integer

    '【統計】人数【申請区分】
    Public 新規申請中人数 As Integer
    ''' <summary>
    ''' 新規, 変更, 更新 and その他 are filled only for clients judged unknown. 認定済み and 期限間近認定済み are filled
    ''' only for clients with a known care level.
    ''' </summary>
    Public 変更申請中人数 As Integer
    Public 更新申請中人数 As Integer
    Public 認定済み人数 As Integer
    Public 期限間近認定済み人数 As Integer
    Public その他人数 As Integer

    '【統計】人数【世帯類型】
    Public ひとり暮らし人数 As Integer
    ''' <summary>
    ''' Each counted client adds exactly one to one of the four household counters, so these four
    ''' also sum to the number of counted clients.
    ''' </summary>
    Public 夫婦のみ世帯人数 As Integer
    Public その他家族と同居人数 As Integer
    Public 未設定人数 As Integer

    '【統計】人数【平均】
    Public 年齢_男性 As Integer
    ''' <summary>
    ''' These hold sums of ages in years, not averages; showPage divides them by the per-sex
    ''' headcounts.
    ''' </summary>
    Public 年齢_女性 As Integer
    Public 年齢_男女 As Integer

    ''' <summary>
    ''' Handlers are attached through AddHandler_Sub rather than Handles clauses. The reference
    ''' becomes Nothing after クライアントForm_Nothing, and the visibility handler then returns early.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_TOP画面

    ''' <summary>
    ''' Order matters here: the controls are hidden first, the form is configured, handlers are
    ''' attached, the form is published to Run, and CreateControlList runs last.
    ''' </summary>
    Public Sub New()
        Me.クライアントForm = New f利用者_TOP画面

        初期処理前_コントロール非表示()

        With Me.クライアントForm
            '2008.08.01
            If fc.Is高齢者住宅版_認証済み Then
            Else
                ' Without 高齢者住宅版 authentication, "自立および" is removed from the label text.
                .Label1.Text = Replace(.Label1.Text, "自立および", "")
            End If

            ' The background and description images are chosen from Run.MajorNo and Run.MinorNo,
            ' so the same class shows different artwork depending on which tab opened it.
            .PictureBox1.Image = RunNew_タブボタン_タブシート.GetTOP画面背景Image(Run.MajorNo)
            .pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)

            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)
            .zBase統計情報.Width = 1020
            .zBase統計情報.Height = 667
            .zBase統計情報.Top = 0
            .zBase統計情報.Left = 0

            ' This panel copies the statistics panel's bounds, so the two overlap exactly and
            ' z-order alone decides which one shows.
            .zBase機能説明.Width = .zBase統計情報.Width
            .zBase機能説明.Height = .zBase統計情報.Height
            .zBase機能説明.Top = .zBase統計情報.Top
            .zBase機能説明.Left = .zBase統計情報.Left

            ' In 居住モード only the function description page is ever shown, and both switch buttons
            ' are hidden.
            If fc.Is居住モード Then
                ' 居住モード forces the description page no matter what Run.PageNo held before.
                Run.PageNo = 1
                .btn表示内容_機能説明.Visible = False
                .btn表示内容_統計情報.Visible = False
            Else
                With .btn表示内容_機能説明
                    ' The disabled colours are copied from the selected colours, so the disabled,
                    ' selected button looks selected rather than greyed out.
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                End With
                '2008.04.30
                With .btn表示内容_統計情報
                    ' With statistics permission, the statistics button gets the same
                    ' disabled-looks-selected colouring as the description button.
                    If PropRes.IsUser統計情報_利用者 Then
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My無効_右下枠色 = ._My選択中_右下枠色
                    Else
                        ' Without statistics permission the statistics button stays disabled and
                        ' the screen opens on the function description page.
                        .Enabled = False
                        Run.PageNo = 1
                    End If
                End With
            End If
        End With
        '-------------------------------------------------------------

        Me.AddHandler_Sub()

        ' Run keeps the form and the load flag. Both are set only after the handlers are attached.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' Runs only after every control on the form has been configured and the handlers attached.
        MyBase.CreateControlList()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' The counts must be computed before dispPage, because showPage reads them straight away.
        Me.calc統計情報()

        ' Run.PageNo is 1 here whenever the constructor forced it. Otherwise it is whatever Run
        ' holds, for example the page last chosen with a button.
        Me.dispPage(Run.PageNo)

        初期処理前_コントロール全表示()
    End Sub

    ''' <summary>
    ''' For each active client, today's insurance record decides the care-level bucket by sex, the
    ''' support/care/unknown total, and the application-status bucket; Setai decides the household
    ''' bucket. Example: a male with HihoNo set, SinseiKubun starting with 4, Yokaigodo 要介護２ and an
    ''' end date in the current month adds one each to 要介護2_男性人数, 期限間近認定済み人数, 要介護合計, and one
    ''' household counter.
    ''' </summary>
    Private Sub calc統計情報()
        ' Every counter is only ever added to, and nothing in this class resets them. Each call
        ' therefore adds on top of earlier totals.
        For Each x利用者基本 As cCashRiyosya In mCashManager.mRiyosya

            ' Entries that are Nothing, have an empty PK_Key or have IsYuko False are skipped
            ' entirely. They count nowhere, not even in the household or age totals.
            If x利用者基本 Is Nothing Then Continue For
            If "" = x利用者基本.PK_Key Then Continue For
            With x利用者基本
                If .IsYuko = False Then Continue For

                ' Today's date is used both to pick the insurance record and as the reference
                ' month for the expiry test further down.
                Dim xDay As Date = fc.d日付関係.当日()
                ' Every later test reads HihoNo, SinseiKubun, Yokaigodo and syuryoBi from this
                ' single record.
                Dim x保険証情報 As cCashHokensyo = .GetHokensyoInf(xDay, False, "")

                ' A client counts as having a known care level only with an insured number and a
                ' 申請区分 starting with 4 or 5. Anything else goes to 不明, whatever Yokaigodo holds.
                If "男" = Mid(.seibetu, 1, 1) Then
                    ' An empty SinseiKubun matches neither 4 nor 5, so it is counted as unknown.
                    If "" = x保険証情報.HihoNo OrElse
                    (False = ("4" = Mid(x保険証情報.SinseiKubun, 1, 1)) AndAlso
                     False = ("5" = Mid(x保険証情報.SinseiKubun, 1, 1))) Then
                        Me.要介護度不明_男性人数 += 1
                    Else
                        ' The Case strings use full-width digits, so a half-width value such as
                        ' 要介護1 falls to Case Else and is counted as unknown.
                        Select Case x保険証情報.Yokaigodo

                            Case "要支援１"
                                Me.要支援1_男性人数 += 1
                            Case "要支援２"
                                Me.要支援2_男性人数 += 1
                            ' 経過介護 is counted per sex, but showPage has no per-sex label for it.
                            ' It appears only in the pie chart and the per-sex totals.
                            Case "経過介護"
                                Me.経過介護_男性人数 += 1
                            Case "要介護１"
                                Me.要介護1_男性人数 += 1
                            Case "要介護２"
                                Me.要介護2_男性人数 += 1
                            Case "要介護３"
                                Me.要介護3_男性人数 += 1
                            Case "要介護４"
                                Me.要介護4_男性人数 += 1
                            Case "要介護５"
                                Me.要介護5_男性人数 += 1
                            Case Else
                                Me.要介護度不明_男性人数 += 1
                        End Select
                    End If

                    '2008.02.19
                    Me.年齢_男性 += fc.d日付関係.年齢(x利用者基本.birth, Date.MinValue)

                Else
                    ' This branch takes every client whose seibetu does not start with 男,
                    ' including an empty value, so all such clients are counted as female.
                    If "" = x保険証情報.HihoNo OrElse
                    (False = ("4" = Mid(x保険証情報.SinseiKubun, 1, 1)) AndAlso
                     False = ("5" = Mid(x保険証情報.SinseiKubun, 1, 1))) Then
                        Me.要介護度不明_女性人数 += 1
                    Else
                        Select Case x保険証情報.Yokaigodo

                            Case "要支援１"
                                Me.要支援1_女性人数 += 1
                            Case "要支援２"
                                Me.要支援2_女性人数 += 1
                            Case "経過介護"
                                Me.経過介護_女性人数 += 1
                            Case "要介護１"
                                Me.要介護1_女性人数 += 1
                            Case "要介護２"
                                Me.要介護2_女性人数 += 1
                            Case "要介護３"
                                Me.要介護3_女性人数 += 1
                            Case "要介護４"
                                Me.要介護4_女性人数 += 1
                            Case "要介護５"
                                Me.要介護5_女性人数 += 1
                            Case Else
                                Me.要介護度不明_女性人数 += 1
                        End Select
                    End If

                    '2008.02.19
                    Me.年齢_女性 += fc.d日付関係.年齢(x利用者基本.birth, Date.MinValue)
                End If

                '2008.02.19
                If "" = x保険証情報.HihoNo OrElse
                (False = ("4" = Mid(x保険証情報.SinseiKubun, 1, 1)) AndAlso
                 False = ("5" = Mid(x保険証情報.SinseiKubun, 1, 1))) Then

                    ' This adds to 不明合計 under the same test that sent the client to a per-sex
                    ' 要介護度不明 counter above.
                    Me.不明合計 += 1
                    ' Only prefixes 1, 2, 3 and N reach an application-status counter here. A 4 or
                    ' 5 prefix with an empty HihoNo falls in none, so the 申請区分 chart can total
                    ' less than 総合計.
                    If "1" = Mid(x保険証情報.SinseiKubun, 1, 1) Then
                        Me.新規申請中人数 += 1
                    ElseIf "2" = Mid(x保険証情報.SinseiKubun, 1, 1) Then
                        Me.変更申請中人数 += 1
                    ElseIf "3" = Mid(x保険証情報.SinseiKubun, 1, 1) Then
                        Me.更新申請中人数 += 1
                    ElseIf "N" = Mid(x保険証情報.SinseiKubun, 1, 1) Then
                        Me.その他人数 += 1
                    End If

                Else
                    If "4" = Mid(x保険証情報.SinseiKubun, 1, 1) Or _
                    "5" = Mid(x保険証情報.SinseiKubun, 1, 1) Then
                        '****************************************
                        '期限切れが迫っているのを除外。

                        If fc.d日付関係.西暦YM_Int(x保険証情報.syuryoBi(False)) <= fc.d日付関係.西暦YM_Int(xDay) Then
                            ' Only year and month are compared. An end date in the current month,
                            ' or in any earlier month, counts as near expiry; one in next month
                            ' counts as 認定済み.
                            Me.期限間近認定済み人数 += 1
                        Else
                            Me.認定済み人数 += 1
                        End If
                        '****************************************
                    End If

                    ' 支援 is tested before 介護. "経過介護" contains 介護, so it adds to 要介護合計.
                    If InStr(x保険証情報.Yokaigodo, "支援") > 0 Then
                        Me.要支援合計 += 1
                    ElseIf InStr(x保険証情報.Yokaigodo, "介護") > 0 Then
                        ' Matching here is by substring, unlike the exact per-sex Select. A
                        ' half-width 要介護1 adds to 要介護合計 here but to the per-sex 不明 counter above,
                        ' so the two breakdowns can differ.
                        Me.要介護合計 += 1
                    Else
                        Me.不明合計 += 1
                    End If
                End If

                '世帯類型・人数
                If InStr(x利用者基本.Setai, "ひとり") > 0 Then
                    ひとり暮らし人数 += 1
                ElseIf InStr(x利用者基本.Setai, "夫婦") > 0 Then
                    ' The tests run in order, so a Setai containing both ひとり and 夫婦 counts only as
                    ' ひとり暮らし. Text matching none of the three, including an empty value, goes to
                    ' 未設定.
                    Me.夫婦のみ世帯人数 += 1
                ElseIf InStr(x利用者基本.Setai, "家族") > 0 Then
                    Me.その他家族と同居人数 += 1
                Else
                    Me.未設定人数 += 1
                End If

            End With
        Next

        ' This holds the sum of all ages, not an average.
        Me.年齢_男女 = Me.年齢_男性 + Me.年齢_女性
    End Sub

    ''' <summary>
    ''' After this, Getフォーム_クライアント returns Nothing and the visibility handler does nothing.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' This screen has no data object of its own.
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' There is no input on this screen, so validation always passes.
        Return True
    End Function


    ''' <summary>
    ''' Attached to the form's VisibleChanged event in AddHandler_Sub, so it runs on every show and
    ''' hide, not only when the form is minimised.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then Return

        If Me.クライアントForm Is Nothing Then
            Return
        End If

        ' The common list follows this screen's visibility: it is shown when the screen appears
        ' and hidden when it goes away.
        If Me.クライアントForm.Visible Then
            'この画面が00秒で開いたときは必ず表示したい。
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If

    End Sub

#Region " クライアントForm-----------------------------------------------------------------------------"


    ''' <summary>
    ''' Called once, from the constructor. Calling it again would attach each handler a second time,
    ''' so each would run twice per event.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With Me.クライアントForm

            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            ' These use the buttons' own _MyClick event rather than the standard Click event.
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_統計情報._MyClick, AddressOf クライアントForm_btn統計情報Click

        End With
    End Sub

    Private Sub クライアントForm_btn機能説明Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Writing to Run.PageNo, not just to the display, makes the chosen page the one shown at
        ' the next program start.
        Run.PageNo = 1
        Me.dispPage(Run.PageNo)

    End Sub

    Private Sub クライアントForm_btn統計情報Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Run.PageNo = 0
        Me.dispPage(Run.PageNo)

    End Sub
    '**********************************************
    'ページＮｏは 0と1の切り替えのため、 0=統計情報を表示 1=機能内容を表示　とする。
    '統計情報を表示しようとして押されたのに、それが選ばれていれば動作をしない。その逆も同様。
    '**********************************************
    Private Sub dispPage(ByVal pNo As Integer)
        ' A pNo other than 0 or 1 matches neither Case, so the buttons and panels keep their
        ' state. The button container is still raised, and showPage is still called but fills
        ' nothing.
        With Me.クライアントForm
            Select Case pNo
                Case 0
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = True
                        ' The selected button is disabled, so clicking the page already shown does
                        ' nothing.
                        .Enabled = False
                        .Refresh()
                    End With

                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With

                    ' Both panels share one size and position, so sending the other panel back is
                    ' what shows the chosen page.
                    .zBase機能説明.SendToBack()

                Case 1
                    ' Without statistics permission, both buttons end up disabled on this page, so
                    ' the user cannot leave the description page.
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = False

                        '2008.04.30
                        .Enabled = PropRes.IsUser統計情報_利用者

                        .Refresh()
                    End With

                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With

                    ' Sending the statistics panel back leaves the description panel, which has
                    ' the same bounds, on top.
                    .zBase統計情報.SendToBack()
            End Select

            ' This raises the buttons' container above both panels, so they stay visible after
            ' SendToBack.
            .btn表示内容_機能説明.Parent.BringToFront()

            Me.showPage(pNo)
        End With

    End Sub

    ''' <summary>
    ''' Only reads the counters; it does not compute them. calc統計情報 must have run first, or every
    ''' label and chart shows zero.
    ''' </summary>
    Private Sub showPage(ByVal pNo As Integer)

        With Me.クライアントForm
            ' Only page 0 fills labels and charts. Page 1 is the static description image set in
            ' the constructor.
            If 0 = pNo Then
                '0のとき 統計情報 次のような内容の画面を表示する。

                '**********************************************
                '要支援、要介護、不明の内訳計　ここは転用できそう？
                '**********************************************
                .lbl要支援合計.Text = c統計情報.EditNum(Me.要支援合計, "##,##0", " 名")
                .lbl要介護合計.Text = c統計情報.EditNum(Me.要介護合計, "##,##0", " 名")
                .lbl不明.Text = c統計情報.EditNum(Me.不明合計, "##,##0", " 名")

                ' Each client is in exactly one of these three totals, so this figure matches the
                ' number of active clients counted.
                .lbl総合計.Text = c統計情報.EditNum(Me.要支援合計 + Me.要介護合計 + Me.不明合計, "##,##0", " 名")

                '**********************************************
                '一人暮らし・人数 ラベル？・割合 と その他の円グラフ。
                '**********************************************
                c統計情報.Draw円グラフと統計情報(.My円グラフ_世帯類型, _
                      New Integer() {Me.ひとり暮らし人数, _
                                     Me.夫婦のみ世帯人数, _
                                     Me.その他家族と同居人数, _
                                     Me.未設定人数}, _
                      New Label() {.lbl人数ひとり暮らし, _
                                   .lbl人数夫婦のみ世帯, _
                                   .lbl人数その他家族と同居など, _
                                   .lbl人数未設定}, _
                      New Color() {.panel色ひとり暮らし.BackColor, _
                                   .panel色夫婦のみ世帯.BackColor, _
                                   .panel色その他家族と同居など.BackColor, _
                                   .panel色未設定.BackColor}, _
                      New Label() {.lbl割合ひとり暮らし, _
                                   .lbl割合夫婦のみ世帯, _
                                   .lbl割合その他家族と同居など, _
                                   .lbl割合未設定}, "", "")

                '**********************************************
                '申請区分・人数 ラベル？・割合 と その他の円グラフ。
                '**********************************************
                c統計情報.Draw円グラフと統計情報(.My円グラフ_申請区分, _
                       New Integer() {Me.新規申請中人数, _
                                      Me.変更申請中人数, _
                                      Me.更新申請中人数, _
                                      Me.認定済み人数, _
                                      Me.期限間近認定済み人数, _
                                      Me.その他人数}, _
                       New Label() {.lbl人数新規申請中, _
                                    .lbl人数変更申請中, _
                                    .lbl人数更新申請中, _
                                    .lbl人数認定済み, _
                                    .lbl人数認定済み_期限, _
                                    .lbl人数その他}, _
                       New Color() {.panel色新規申請中.BackColor, _
                                    .panel色変更申請中.BackColor, _
                                    .panel色更新申請中.BackColor, _
                                    .panel色認定済み.BackColor, _
                                    .panel色認定済み_期限.BackColor, _
                                    .panel色その他.BackColor}, _
                       New Label() {.lbl割合新規申請中, _
                                    .lbl割合変更申請中, _
                                    .lbl割合更新申請中, _
                                    .lbl割合認定済み, _
                                    .lbl割合認定済み_期限, _
                                    .lbl割合その他}, "", "")

                '**********************************************
                ' 要介護度別・男女別の人数
                '**********************************************
                .lbl男性_要支援1.Text = c統計情報.EditNum(Me.要支援1_男性人数, "#,##0", " 名")
                ' Only the labels are filled here; the 経過介護 counts have no label, but they are
                ' still included in 男性_合計 and 女性_合計 below.
                .lbl男性_要支援2.Text = c統計情報.EditNum(Me.要支援2_男性人数, "#,##0", " 名")
                .lbl男性_要介護1.Text = c統計情報.EditNum(Me.要介護1_男性人数, "#,##0", " 名")
                .lbl男性_要介護2.Text = c統計情報.EditNum(Me.要介護2_男性人数, "#,##0", " 名")
                .lbl男性_要介護3.Text = c統計情報.EditNum(Me.要介護3_男性人数, "#,##0", " 名")
                .lbl男性_要介護4.Text = c統計情報.EditNum(Me.要介護4_男性人数, "#,##0", " 名")
                .lbl男性_要介護5.Text = c統計情報.EditNum(Me.要介護5_男性人数, "#,##0", " 名")
                .lbl男性_不明.Text = c統計情報.EditNum(Me.要介護度不明_男性人数, "#,##0", " 名")

                .lbl女性_要支援1.Text = c統計情報.EditNum(Me.要支援1_女性人数, "#,##0", " 名")
                .lbl女性_要支援2.Text = c統計情報.EditNum(Me.要支援2_女性人数, "#,##0", " 名")
                .lbl女性_要介護1.Text = c統計情報.EditNum(Me.要介護1_女性人数, "#,##0", " 名")
                .lbl女性_要介護2.Text = c統計情報.EditNum(Me.要介護2_女性人数, "#,##0", " 名")
                .lbl女性_要介護3.Text = c統計情報.EditNum(Me.要介護3_女性人数, "#,##0", " 名")
                .lbl女性_要介護4.Text = c統計情報.EditNum(Me.要介護4_女性人数, "#,##0", " 名")
                .lbl女性_要介護5.Text = c統計情報.EditNum(Me.要介護5_女性人数, "#,##0", " 名")
                .lbl女性_不明.Text = c統計情報.EditNum(Me.要介護度不明_女性人数, "#,##0", " 名")

                '----------
                Dim 男性_合計 As Integer = Me.要支援1_男性人数 + Me.要支援2_男性人数 + Me.経過介護_男性人数 + Me.要介護1_男性人数 + Me.要介護2_男性人数 + Me.要介護3_男性人数 + Me.要介護4_男性人数 + Me.要介護5_男性人数 + Me.要介護度不明_男性人数
                ' These totals cover every care-level bucket, including 経過介護 and 不明. Age was added
                ' for each of those same clients, so dividing by them gives an average over every
                ' counted client of that sex.
                Dim 女性_合計 As Integer = Me.要支援1_女性人数 + Me.要支援2_女性人数 + Me.経過介護_女性人数 + Me.要介護1_女性人数 + Me.要介護2_女性人数 + Me.要介護3_女性人数 + Me.要介護4_女性人数 + Me.要介護5_女性人数 + Me.要介護度不明_女性人数

                ' The arrays are parallel by index. The third slot is 経過介護: its count is passed,
                ' but its label, colour and ratio entries are Nothing.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_要介護度, _
                       New Integer() {Me.要支援1_男性人数 + Me.要支援1_女性人数, _
                                      Me.要支援2_男性人数 + Me.要支援2_女性人数, _
                                      Me.経過介護_男性人数 + Me.経過介護_女性人数, _
                                      Me.要介護1_男性人数 + Me.要介護1_女性人数, _
                                      Me.要介護2_男性人数 + Me.要介護2_女性人数, _
                                      Me.要介護3_男性人数 + Me.要介護3_女性人数, _
                                      Me.要介護4_男性人数 + Me.要介護4_女性人数, _
                                      Me.要介護5_男性人数 + Me.要介護5_女性人数, _
                                      Me.要介護度不明_男性人数 + Me.要介護度不明_女性人数}, _
                       New Label() {.lbl男女_要支援1, .lbl男女_要支援2, Nothing, .lbl男女_要介護1, .lbl男女_要介護2, .lbl男女_要介護3, .lbl男女_要介護4, .lbl男女_要介護5, .lbl男女_不明}, _
                       New Color() {.panel色要支援1.BackColor, .panel色要支援2.BackColor, Nothing, .panel色要介護1.BackColor, .panel色要介護2.BackColor, .panel色要介護3.BackColor, .panel色要介護4.BackColor, .panel色要介護5.BackColor, .panel色不明.BackColor}, _
                       New Label() {.lbl割合要支援1, .lbl割合要支援2, Nothing, .lbl割合要介護1, .lbl割合要介護2, .lbl割合要介護3, .lbl割合要介護4, .lbl割合要介護5, .lbl割合不明}, _
                        " 名", "")


                ' 平均年齢

                .lbl平均年齢_男性.Text = c統計情報.EditPercent(Me.年齢_男性 / 男性_合計, 1)
                ' The operands are Integers, but VB's / operator returns a Double. Example: 年齢_女性
                ' 170 over 2 women gives 85. With no women, 0 / 0 gives NaN instead of raising an
                ' error.
                .lbl平均年齢_女性.Text = c統計情報.EditPercent(Me.年齢_女性 / 女性_合計, 1)
                ' Weighted by headcount, not the mean of the two averages. Example: men 245 over 3
                ' and women 170 over 2 give 415 / 5 = 83.
                .lbl平均年齢_合計.Text = c統計情報.EditPercent((Me.年齢_男性 + Me.年齢_女性) / (女性_合計 + 男性_合計), 1)
            End If
        End With
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        '何もしない
    End Sub

    ''' <summary>
    ''' isCancel is left unchanged, so a click on the list is never cancelled here.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        '何もしない
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
        '有り得ない処理(2008.10.22)
        '何もしない。
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This tab shows no category list, which is why the list handlers below do nothing.
        Return en.XXリスト表示.リスト表示なし
    End Function

#End Region 'クライアントForm-----------------------------------------------------------------------------

End Class
