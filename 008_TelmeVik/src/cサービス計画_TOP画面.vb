' Drives the service-plan top screen, which lays two pages over each other: page 0 shows
' statistics (care-level totals and four pie charts) and page 1 shows a function-description
' image. The constructor builds the form, places both panels on the same rectangle, sets how the
' page buttons look and wires events. クライアントForm_Myプログラム開始 must run after that, because calc統計情報
' fills the public count fields that showPage later reads. dispPage takes the page number from the
' shared Run.PageNo, sets the two page buttons and the z-order, then calls showPage; the button
' handlers write Run.PageNo before they redisplay.
Imports fc.FcConst
Imports TelmeVik.fc
Imports ut = fc.util


Public Class cサービス計画_TOP画面
    Inherits c画面_基本

#Region "Mod Field"
    ''' <summary>
    ''' Count fields for the whole screen. Only calc統計情報 writes them, and showPage reads them; all
    ''' stay 0 until クライアントForm_Myプログラム開始 runs. The monitoring and support-record groups are passed
    ''' to Sum合計_サービス計画書 with 今月未作成_前月作成済み first, but showPage lists 今月_前月ともに作成済み first, so both
    ''' orders must be updated when a status is added.
    ''' </summary>
    Public 人数_要介護 As Integer
    Public 人数_要支援 As Integer
    Public 人数_不明 As Integer
    '追加
    Public 人数_1ヶ月_モニタリング_今月未作成_前月作成済み As Integer
    Public 人数_1ヶ月_モニタリング_今月_前月ともに作成済み As Integer
    Public 人数_1ヶ月_モニタリング_前々月以前に作成 As Integer
    Public 人数_1ヶ月_モニタリング_データなし As Integer

    Public 人数_支援経過記録_今月未作成_前月作成済み As Integer
    Public 人数_支援経過記録_今月_前月ともに作成済み As Integer
    Public 人数_支援経過記録_前々月以前に作成 As Integer
    Public 人数_支援経過記録_データなし As Integer

    Public 人数_3ヶ月_予防サービス計画書_1ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_2ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_3ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_4ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_4ヶ月以上 As Integer
    Public 人数_3ヶ月_予防サービス計画書_データなし As Integer

    '変更
    Public 人数_6ヶ月_居宅サービス計画書_4ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_5ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_6ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_7ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_7ヶ月以上 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_データなし As Integer

    '--------------------------------------------
#End Region

    ''' <summary>
    ''' Form owned by this screen. Its events are connected in AddHandler_Sub, and
    ''' クライアントForm_Nothing sets it to Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As fサービス計画_TOP画面

#Region " New / Load "
    Public Sub New()
        MyBase.New()
        Me.クライアントForm = New fサービス計画_TOP画面
        Me.初期処理前_コントロール非表示()
        With Me.クライアントForm
            .PictureBox1.Image = RunNew_タブボタン_タブシート.GetTOP画面背景Image(Run.MajorNo)
            .pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)

            ' Clears the numeric items of the statistics panel before any count is written to it.
            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)

            ' Both pages share one rectangle at the origin, sized from en.LenSetteingValue. Which
            ' page is visible depends only on which panel dispPage sends to the back, so the two
            ' bounds must stay equal.
            .zBase統計情報.Width = en.LenSetteingValue.TOP画面_幅
            .zBase統計情報.Height = en.LenSetteingValue.TOP画面_縦
            .zBase統計情報.Top = 0
            .zBase統計情報.Left = 0
            .zBase機能説明.Width = .zBase統計情報.Width
            .zBase機能説明.Height = .zBase統計情報.Height
            .zBase機能説明.Top = .zBase統計情報.Top
            .zBase機能説明.Left = .zBase統計情報.Left

            .pic背景_機能説明.BringToFront()
            .pic背景_機能説明.Dock = System.Windows.Forms.DockStyle.Fill

            ' dispPage disables whichever page button is selected. Its disabled colours are
            ' therefore copied from the selected colours, so the current page's button still looks
            ' selected instead of greyed out.
            With .btn表示内容_機能説明
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
            With .btn表示内容_設定現況
                ' The statistics page needs the 設定現況 permission and 居宅支援 mode. Without both, the
                ' button stays disabled and Run.PageNo is forced to 1, so the start-up dispPage
                ' cannot open page 0.
                If PropRes.IsUser設定現況_サービス計画 AndAlso fc.Is居宅支援モード Then
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                Else
                    .Enabled = False
                    'エラー防止策
                    Run.PageNo = 1
                End If
            End With
        End With
        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim controlList As List(Of cItemData) = MyBase.CreateControlList()
    End Sub

    ''' <summary>
    ''' Order matters: counts first, then the page from Run.PageNo, then the controls that the
    ''' constructor hid are shown again.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Me.calc統計情報()
        Me.dispPage(Run.PageNo)
        Me.初期処理前_コントロール全表示()
    End Sub

    Private Sub calc統計情報()
        ' Care-level counts are computed for today's date, with the fields passed in the order
        ' 要支援, 要介護, 不明.
        c統計情報.Sum合計_利用者要介護度ごと(fc.d日付関係.当日(), Me.人数_要支援, Me.人数_要介護, Me.人数_不明)
        ' The last argument is 0 here. The provided-service screen passes the Tag of its selected
        ' service-type button in this position.
        c統計情報.Sum合計_サービス計画書(Me.人数_1ヶ月_モニタリング_今月未作成_前月作成済み, Me.人数_1ヶ月_モニタリング_今月_前月ともに作成済み, Me.人数_1ヶ月_モニタリング_前々月以前に作成, Me.人数_1ヶ月_モニタリング_データなし, Me.人数_支援経過記録_今月未作成_前月作成済み, Me.人数_支援経過記録_今月_前月ともに作成済み, Me.人数_支援経過記録_前々月以前に作成, Me.人数_支援経過記録_データなし, Me.人数_3ヶ月_予防サービス計画書_1ヶ月未満, Me.人数_3ヶ月_予防サービス計画書_2ヶ月未満, Me.人数_3ヶ月_予防サービス計画書_3ヶ月未満, Me.人数_3ヶ月_予防サービス計画書_4ヶ月未満, Me.人数_3ヶ月_予防サービス計画書_4ヶ月以上, Me.人数_3ヶ月_予防サービス計画書_データなし, Me.人数_6ヶ月_居宅サービス計画書_4ヶ月未満, Me.人数_6ヶ月_居宅サービス計画書_5ヶ月未満, Me.人数_6ヶ月_居宅サービス計画書_6ヶ月未満, Me.人数_6ヶ月_居宅サービス計画書_7ヶ月未満, Me.人数_6ヶ月_居宅サービス計画書_7ヶ月以上, Me.人数_6ヶ月_居宅サービス計画書_データなし, 0)
    End Sub

#End Region
#Region "Release"
    ''' <summary>
    ''' Only the reference is cleared; the handlers added in AddHandler_Sub are not removed.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
#End Region
#Region "Get関連"
    ''' <summary>
    ''' This screen edits no record, so it has no data object and IsDataOK accepts every state.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
#End Region

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
#Region "クライアントFormイベント"
    ''' <summary>
    ''' VisibleChanged handler: the shared category list is shown normally while the form is visible
    ''' and hidden otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.クライアントForm Is Nothing Then
            '解放された後に通ることがある
            Exit Sub
        End If

        If Me.クライアントForm.Visible = True Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

#End Region

#Region "イベントAddHandler"

    ''' <summary>
    ''' Called once from the constructor. The page buttons are hooked through their _MyClick event.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .VisibleChanged, AddressOf Me.クライアントForm_最小化
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf Me.クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_設定現況._MyClick, AddressOf Me.クライアントForm_btn設定現況Click
        End With
    End Sub
#End Region

#Region "イベント"
    ''' <summary>
    ''' Both click handlers store the page in Run.PageNo before redisplaying, so Run.PageNo names
    ''' the page on screen and クライアントForm_Myプログラム開始 reopens that page.
    ''' </summary>
    Private Sub クライアントForm_btn機能説明Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.PageNo = 1
        Me.dispPage(Run.PageNo)
    End Sub


    Private Sub クライアントForm_btn設定現況Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.PageNo = 0
        Me.dispPage(Run.PageNo)
    End Sub

    ''' <summary>
    ''' 0 means statistics and 1 means description. The selected button is disabled so it cannot be
    ''' clicked again, and the other panel is sent to the back. Example: dispPage(1) without
    ''' permission leaves 設定現況 disabled and also disables 機能説明, so no page button is enabled. Any
    ''' other pNo changes nothing.
    ''' </summary>
    Private Sub dispPage(ByVal pNo As Integer)
        With Me.クライアントForm
            Select Case pNo
                Case 0
                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With
                    .zBase機能説明.SendToBack()
                Case 1
                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = False
                        ' Re-enabled only under the same permission and mode test that the
                        ' constructor uses.
                        .Enabled = PropRes.IsUser設定現況_サービス計画 AndAlso fc.Is居宅支援モード
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    .zBase統計情報.SendToBack()
            End Select
            Me.showPage(pNo)
        End With
    End Sub

    ''' <summary>
    ''' Fills page 0 only; page 1 is a static image. The format strings are .NET custom numeric
    ''' formats: "#,##0" groups thousands (1234 gives "1,234"), while "##0" does not.
    ''' </summary>
    Private Sub showPage(ByVal pNo As Integer)
        With Me.クライアントForm
            Select Case pNo
                Case 0
                    .lbl要支援合計.Text = c統計情報.EditNum(Me.人数_要支援, "#,##0", " 名")
                    .lbl要介護合計.Text = c統計情報.EditNum(Me.人数_要介護, "#,##0", " 名")
                    .lbl要介護合計2.Text = c統計情報.EditNum(Me.人数_要介護, "##0", "")
                    .lbl要介護合計3.Text = .lbl要介護合計2.Text
                    .lbl不明合計.Text = c統計情報.EditNum(Me.人数_不明, "#,##0", " 名")
                    ' Total is the sum of the three care-level fields, for example 3 + 5 + 1 = 9.
                    ' Each chart call below takes four parallel arrays (counts, value labels,
                    ' legend panel colours, second labels) whose positions must line up: four
                    ' entries for the record charts and six for the plan charts.
                    .lbl総合計.Text = c統計情報.EditNum(Me.人数_要支援 + Me.人数_要介護 + Me.人数_不明, "#,##0", " 名")


                    '追加　1ヶ月モニタリング円グラフ
                    c統計情報.Draw円グラフと統計情報( _
                    .My円グラフ_モニタリング_1ヶ月, _
                    New Integer() { _
                    Me.人数_1ヶ月_モニタリング_今月_前月ともに作成済み, _
                    Me.人数_1ヶ月_モニタリング_今月未作成_前月作成済み, _
                    Me.人数_1ヶ月_モニタリング_前々月以前に作成, _
                    Me.人数_1ヶ月_モニタリング_データなし}, _
                    New Windows.Forms.Label() {.Label54, .Label117, .Label110, .Label45}, _
                    New Drawing.Color() {.Panel30.BackColor, .Panel32.BackColor, .Panel31.BackColor, .Panel26.BackColor}, _
                    New Windows.Forms.Label() {.Label56, .Label119, .Label112, .Label47})

                    '追加　支援経過記録
                    c統計情報.Draw円グラフと統計情報( _
                    .My円グラフ_支援経過記録, _
                    New Integer() { _
                    Me.人数_支援経過記録_今月_前月ともに作成済み, _
                    Me.人数_支援経過記録_今月未作成_前月作成済み, _
                    Me.人数_支援経過記録_前々月以前に作成, _
                    Me.人数_支援経過記録_データなし}, _
                    New Windows.Forms.Label() {.Label7, .Label75, .Label68, .Label17}, _
                    New Drawing.Color() {.Panel2.BackColor, .Panel16.BackColor, .Panel15.BackColor, .Panel24.BackColor}, _
                    New Windows.Forms.Label() {.Label9, .Label77, .Label70, .Label30})

                    '予防3ヶ月
                    c統計情報.Draw円グラフと統計情報( _
                    .My円グラフ_予防サービス計画書_3ヶ月, _
                    New Integer() { _
                    Me.人数_3ヶ月_予防サービス計画書_1ヶ月未満, _
                    Me.人数_3ヶ月_予防サービス計画書_2ヶ月未満, _
                    Me.人数_3ヶ月_予防サービス計画書_3ヶ月未満, _
                    Me.人数_3ヶ月_予防サービス計画書_4ヶ月未満, _
                    Me.人数_3ヶ月_予防サービス計画書_4ヶ月以上, _
                    Me.人数_3ヶ月_予防サービス計画書_データなし}, _
                      New Windows.Forms.Label() {.Label37, .Label28, .Label25, .Label23, .Label13, .Label49}, _
                    New Drawing.Color() {.Panel6.BackColor, .Panel7.BackColor, .Panel8.BackColor, .Panel9.BackColor, .Panel5.BackColor, .Panel11.BackColor}, _
                    New Windows.Forms.Label() {.Label39, .Label43, .Label41, .Label51, .Label20, .Label60})
                    '居宅6ヶ月
                    c統計情報.Draw円グラフと統計情報( _
                    .My円グラフ_居宅サービス計画書_3ヶ月, _
                    New Integer() { _
                    Me.人数_6ヶ月_居宅サービス計画書_4ヶ月未満, _
                    Me.人数_6ヶ月_居宅サービス計画書_5ヶ月未満, _
                    Me.人数_6ヶ月_居宅サービス計画書_6ヶ月未満, _
                    Me.人数_6ヶ月_居宅サービス計画書_7ヶ月未満, _
                    Me.人数_6ヶ月_居宅サービス計画書_7ヶ月以上, _
                    Me.人数_6ヶ月_居宅サービス計画書_データなし}, _
                      New Windows.Forms.Label() {.Label95, .Label93, .Label91, .Label89, .Label3, .Label83}, _
                    New Drawing.Color() {.Panel20.BackColor, .Panel21.BackColor, .Panel22.BackColor, .Panel23.BackColor, .Panel10.BackColor, .Panel19.BackColor}, _
                    New Windows.Forms.Label() {.Label97, .Label101, .Label99, .Label103, .Label12, .Label86})
            End Select
        End With
    End Sub
#End Region

#Region " Impliment "
    ''' <summary>
    ''' No category list is used on this screen, so these callbacks do nothing and the method below
    ''' reports リスト表示なし.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub

#End Region

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
