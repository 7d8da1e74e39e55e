' Builds the assessment top screen. It owns a client form that shows either a function-description
' page or a user-statistics page, and two tab-like buttons switch between them. The constructor
' lays out the form, sets button colours, wires the handlers and publishes the form through Run.
' クライアントForm_Myプログラム開始 then fills the count fields through c統計情報 and shows page Run.PageNo.
' Run.PageNo is the shared page selector: 0 is statistics and 1 is the description page, and it is
' forced to 1 when PropRes.IsUser統計情報_アセスメント is false.
Imports TelmeVik.cItemData.MyStandard_Kind

Public Class cアセスメント_TOP画面
    Inherits c画面_基本

    '統計情報関係==============================================
    Public 人数_要介護 As Integer
    Public 人数_要支援 As Integer
    Public 人数_不明 As Integer
    Public 人数_居宅_簡易版 As Integer
    Public 人数_居宅_ガイドライン As Integer
    Public 人数_居宅_混在 As Integer
    Public 人数_居宅_なし As Integer
    Public 人数_予防_簡易版 As Integer
    Public 人数_予防_ガイドライン As Integer
    Public 人数_予防_混在 As Integer
    Public 人数_予防_なし As Integer
    Public 人数_作成経過状況_4ヶ月未満 As Integer
    Public 人数_作成経過状況_5ヶ月未満 As Integer
    Public 人数_作成経過状況_6ヶ月未満 As Integer
    Public 人数_作成経過状況_7ヶ月未満 As Integer
    Public 人数_作成経過状況_7ヶ月以上 As Integer
    Public 人数_作成経過状況_データなし As Integer

    ''' <summary>
    ''' The form is created when the field is initialised, so the constructor can configure it
    ''' straight away.
    ''' </summary>
    Private WithEvents クライアントForm As New fアセスメント_TOP画面

    Public Sub New()

        MyBase.New()
        ''************************************************************
        '初期処理・・・前画面からの退避 '一般フィールド
        ''************************************************************
        初期処理前_コントロール非表示()

        Dim xItems As List(Of cItemData) 'あてはめ生成用

        With Me.クライアントForm
            ' Clears the design-time numbers on the statistics panel so no placeholder counts show
            ' before real ones are drawn.
            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)

            .PictureBox1.Image = RunNew_タブボタン_タブシート.GetTOP画面背景Image(Run.MajorNo)
            .pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)

            '-------------------------------------------------------------------------
            .zBase統計情報.Width = 1020
            ' Both panels take the same size and position and sit on top of each other; dispPage
            ' picks the visible one by sending the other to the back.
            .zBase統計情報.Height = 667
            .zBase統計情報.Top = 0
            .zBase統計情報.Left = 0

            .zBase機能説明.Width = .zBase統計情報.Width
            .zBase機能説明.Height = .zBase統計情報.Height
            .zBase機能説明.Top = .zBase統計情報.Top
            .zBase機能説明.Left = .zBase統計情報.Left
            '-------------------------------------------------------------------------

            '上面のボタンの設定
            '機能説明
            With .btn表示内容_機能説明
                ' dispPage disables whichever button is currently selected, so copying the
                ' selected colours into the disabled colours makes that disabled button still look
                ' selected.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With

            '利用者統計 
            With .btn表示内容_統計情報
                ' Only users with statistics permission get the same selected-look treatment on
                ' this button.
                If PropRes.IsUser統計情報_アセスメント Then

                    '退避
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色

                Else
                    ' Without permission the statistics page cannot be reached, so the start page
                    ' is forced to the description page (1).
                    .Enabled = False

                    Run.PageNo = 1
                End If
            End With

        End With

        'イベント RunControl-------------------------------------------------

        AddHandler_Sub()

        'グローバル変数
        Run.クライアントForm = Me.クライアントForm
        ' Set only after the handlers are attached and Run holds the form.
        Run.クライアントFormLoadCompeted = True 'データのリフレッシュができる

        xItems = MyBase.CreateControlList()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Counts must be computed before dispPage, because showPage reads these fields when page 0
        ' is drawn.
        Call calc統計情報()
        Me.dispPage(Run.PageNo)

        Dim confs As List(Of Control) = Nothing
        初期処理前_コントロール全表示(confs)
    End Sub

    Private Sub calc統計情報()

        ' Counts users by care level as of today's date.
        Call c統計情報.Sum合計_利用者要介護度ごと(fc.d日付関係.当日(), Me.人数_要支援, Me.人数_要介護, Me.人数_不明)
        Call c統計情報.Sum合計_アセスメント(Me.人数_居宅_簡易版, Me.人数_居宅_ガイドライン, Me.人数_居宅_混在, Me.人数_居宅_なし, Me.人数_作成経過状況_4ヶ月未満, Me.人数_作成経過状況_5ヶ月未満, Me.人数_作成経過状況_6ヶ月未満, Me.人数_作成経過状況_7ヶ月未満, Me.人数_作成経過状況_7ヶ月以上, Me.人数_作成経過状況_データなし)

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        ' After this, クライアントForm_最小化 returns early on its null check.
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Getデータ_基本 = Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Getフォーム_クライアント = Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Handles VisibleChanged: a visible form shows the category list normally, and a hidden one
    ''' hides it.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.クライアントForm Is Nothing Then Exit Sub

        If Me.クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If

    End Sub

    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            ' Both buttons raise the custom _MyClick event rather than Click.
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_統計情報._MyClick, AddressOf クライアントForm_btn統計情報Click
        End With
    End Sub

    Private Sub クライアントForm_btn機能説明Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Stores the page in Run so it is shared with the rest of the program before redrawing.
        Run.PageNo = 1
        Me.dispPage(Run.PageNo)
    End Sub

    Private Sub クライアントForm_btn統計情報Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Run.PageNo = 0
        Me.dispPage(Run.PageNo)
    End Sub


    ''' <summary>
    ''' pNo 0 selects statistics and 1 selects the description page. Any other value skips both
    ''' cases but still raises the button bar and calls showPage.
    ''' </summary>
    Private Sub dispPage(ByVal pNo As Integer)

        With Me.クライアントForm
            Select Case pNo
                Case 0
                    With .btn表示内容_統計情報
                        ' Selected button is disabled so clicking the current page again does
                        ' nothing.
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With
                    ' Sending the description panel back leaves the statistics panel on top.
                    .zBase機能説明.SendToBack()
                Case 1
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = False
                        ' Re-enables the statistics button only if the user has permission.
                        ' Otherwise it stays disabled on the description page.
                        .Enabled = PropRes.IsUser統計情報_アセスメント
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    .zBase統計情報.SendToBack()
            End Select
            ' The panels were just reordered, so the button bar's container is brought to the
            ' front to keep it above both of them.
            .btn表示内容_機能説明.Parent.BringToFront()

            showPage(pNo)
        End With

    End Sub

    ''' <summary>
    ''' Only page 0 has data to fill. For page 1 nothing is drawn because the description image was
    ''' set in the constructor.
    ''' </summary>
    Private Sub showPage(ByVal pNo As Integer)

        With Me.クライアントForm
            Select Case pNo
                Case 0

                    ' Each count is passed with the pattern #,##0 and the suffix " 名". In .NET
                    ' that pattern would turn 1234 into 1,234.
                    .lbl要支援合計.Text = c統計情報.EditNum(Me.人数_要支援, "#,##0", " 名")
                    .lbl要介護合計.Text = c統計情報.EditNum(Me.人数_要介護, "#,##0", " 名")
                    ' The second care-level label mirrors the first, so it is copied rather than
                    ' formatted again.
                    .lbl要介護合計2.Text = .lbl要介護合計.Text
                    .lbl不明合計.Text = c統計情報.EditNum(Me.人数_不明, "#,##0", " 名")
                    ' Grand total is the three care-level counts summed, e.g. 10 + 25 + 2 gives
                    ' 37.
                    .lbl総合計.Text = c統計情報.EditNum(Me.人数_要支援 + Me.人数_要介護 + Me.人数_不明, "#,##0", " 名")

                    ' The count, label, colour and second-label arrays are matched by index, so
                    ' their order must stay aligned. Slice colours come from the legend panels'
                    ' back colours, so the chart matches the legend.
                    c統計情報.Draw円グラフと統計情報(.My円グラフ_アセスメント_介護給付, _
                                                 New Integer() {Me.人数_居宅_簡易版, _
                                                                Me.人数_居宅_ガイドライン, _
                                                                Me.人数_居宅_混在, _
                                                                Me.人数_居宅_なし}, _
                                                 New Label() {.Label58, _
                                                              .Label56, _
                                                              .Label54, _
                                                              .Label32}, _
                                                 New Color() {.Panel5.BackColor, _
                                                              .Panel6.BackColor, _
                                                              .Panel7.BackColor, _
                                                              .Panel8.BackColor}, _
                                                              New Label() {.Label66, _
                                                                           .Label64, _
                                                                           .Label62, _
                                                                           .Label60}, _
                                                 "", "")

                    ' Same call for the six elapsed-time buckets. Each array must keep six entries
                    ' in the same bucket order.
                    c統計情報.Draw円グラフと統計情報(.My円グラフ_作成経過状況, _
                                                 New Integer() {Me.人数_作成経過状況_4ヶ月未満, _
                                                               Me.人数_作成経過状況_5ヶ月未満, _
                                                               Me.人数_作成経過状況_6ヶ月未満, _
                                                               Me.人数_作成経過状況_7ヶ月未満, _
                                                               Me.人数_作成経過状況_7ヶ月以上, _
                                                                Me.人数_作成経過状況_データなし}, _
                                                 New Label() {.Label95, _
                                                              .Label93, _
                                                              .Label91, _
                                                              .Label89, _
                                                              .Label12, _
                                                              .Label83}, _
                                               New Color() {.Panel20.BackColor, _
                                                            .Panel21.BackColor, _
                                                            .Panel22.BackColor, _
                                                            .Panel23.BackColor, _
                                                            .Panel10.BackColor, _
                                                            .Panel19.BackColor}, _
                                                              New Label() {.Label97, _
                                                                           .Label101, _
                                                                           .Label99, _
                                                                           .Label103, _
                                                                           .Label14, _
                                                                           .Label86}, _
                                                 "", "")


            End Select
        End With

    End Sub

    ''' <summary>
    ''' Overrides left empty because this screen uses no category list.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub

    ''' <summary>
    ''' Tells the base screen not to display a category-specific list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
