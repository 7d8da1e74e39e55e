' Builds and drives the top screen for monthly schedule status, which has a status page and a
' function-description page stacked in the same spot. The constructor lays out the form, sets
' which page and buttons apply for the current mode and permission, wires events and preselects a
' month in the year-month combo. Each start, or each combo change, runs calc統計情報 and then
' dispPage. calc統計情報 refreshes the count fields and rebuilds one PictureBox row per
' CareManagerList entry. showPage fills labels, the pie chart and the weighted progress rate from
' those fields. Row controls and CareManagerList entries stay index-aligned, so the shared row
' Paint handler can match a sender to its data.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class c予定管理_TOP画面
    Inherits c画面_基本


    '=====================================================================
    '統計情報grpの表示内容
    '=====================================================================
    Private 統計情報_全利用者氏名リスト As List(Of String)
    ''' <summary>
    ''' These name lists are passed to Make月間スケジュール作成状況リスト; only the pending-application list is
    ''' read afterwards, for the count label and tooltip in showPage.
    ''' </summary>
    Private 統計情報_無効利用者氏名リスト As List(Of String)
    Private 統計情報_申請中利用者氏名リスト As List(Of String)
    Private 統計情報_その他利用者氏名リスト As List(Of String)
    Public 全利用者数 As Integer
    ''' <summary>
    ''' The six totals come from Sum合計_ケアマネごと over CareManagerList and feed both the pie chart and
    ''' show進捗率.
    ''' </summary>
    Public 人数_確定_要介護 As Integer
    Public 人数_確定_要支援 As Integer
    Public 人数_暫定_要介護 As Integer
    Public 人数_暫定_要支援 As Integer
    Public 人数_未作成_要介護 As Integer
    Public 人数_未作成_要支援 As Integer
    ''' <summary>
    ''' Holds a percentage, set in show進捗率 and read by the overall progress bar's Paint handler.
    ''' </summary>
    Public 全体進捗率 As Double
    ''' <summary>
    ''' Each coefficient is the matching PropIni percentage divided by 100, so a setting of 50
    ''' becomes 0.5.
    ''' </summary>
    Public 係数_全要支援 As Double
    Public 係数_暫定要介護 As Double
    Public 係数_暫定要支援 As Double
    ''' <summary>
    ''' Entry i describes the row drawn by mケアマネ行_コントロールリスト(i); both lists are cleared and refilled
    ''' together in calc統計情報.
    ''' </summary>
    Public CareManagerList As New List(Of c統計情報.cCareManager)
    ''' <summary>
    ''' This is 0 normally and 50 in service-provision mode; any value above 0 also switches the row
    ''' bars from per-person to percentage scaling.
    ''' </summary>
    Dim m提供モードグラフ調整_幅 As Integer = 0 'サービス提供モード時のグラフ区間を狭める
    Dim mケアマネ行_コントロールリスト As New List(Of PictureBox) 'ケアマネ行のコントロールが入る

    '=====================================================================
    'プロパティ
    '=====================================================================
    Private WithEvents クライアントForm As f予定管理_TOP画面

    '=====================================================================
    '生成時
    '=====================================================================
    Public Sub New()
        クライアントForm = New f予定管理_TOP画面()
        初期処理前_コントロール非表示()

        With クライアントForm
            ' The background image depends on Run.MajorNo and the description image on
            ' Run.MinorNo.
            .PictureBox1.Image = RunNew_タブボタン_タブシート.GetTOP画面背景Image(Run.MajorNo)
            .pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)

            ' Both base panels share this size and origin; dispPage shows one page by sending the
            ' other panel to the back.
            .zBase設定現況.Width = 1020
            .zBase設定現況.Height = 667
            .zBase設定現況.Top = 0
            .zBase設定現況.Left = 0
            c統計情報.Clear数値項目_デザイン値(.zBase設定現況)

            .zBase機能説明.Width = .zBase設定現況.Width
            .zBase機能説明.Height = .zBase設定現況.Height
            .zBase機能説明.Top = .zBase設定現況.Top
            .zBase機能説明.Left = .zBase設定現況.Left


            ' In 居住モード only the description page is used, so both page buttons are hidden.
            If fc.Is居住モード Then
                Run.PageNo = 1
                .btn表示内容_機能説明.Visible = False
                .btn表示内容_設定現況.Visible = False
            Else
                ' The disabled look is copied from the selected look because dispPage disables the
                ' active page's button, which should look selected rather than greyed out.
                With .btn表示内容_機能説明
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                End With
                With .btn表示内容_設定現況
                    ' Without this permission the status button stays disabled and the description
                    ' page becomes the start page.
                    If PropRes.IsUser設定現況_月間スケジュール Then
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My無効_右下枠色 = ._My選択中_右下枠色
                        Run.PageNo = 0
                    Else
                        .Enabled = False
                        Run.PageNo = 1
                    End If
                End With
            End If
            ' The row PictureBoxes copy this sample width in calc統計情報.
            .zサンプル_ケアマネ行.Width += 5 '都合枠分
            ' In service-provision mode the headings change, and the text columns and gauge move
            ' right by 50 px to line up with the percentage-scaled bars drawn in the row Paint
            ' handler.
            If fc.Isサービス提供モード Then
                .grpケアマネ進捗状況.Text = "【支援事業所進捗状況】"
                .lblケアマネ_支援事業所名.Text = "支援事業所名"
                m提供モードグラフ調整_幅 = 50
                .lbl見出し_確定_暫定_未作成.Left += m提供モードグラフ調整_幅
                .lblゲージ.Text = "0----1----2----3----4----5----6----7----8----9----100"
                .lblゲージ.Left += m提供モードグラフ調整_幅
                .lblゲージ.Width -= m提供モードグラフ調整_幅
            End If

        End With
        AddHandler_Sub()

        ' The form is registered with Run before the combo is filled, and it is flagged as loaded.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True       'フォームのロードが完了した

        Dim tmpKyodoNameList As List(Of cItemData) = MyBase.CreateControlList()

        '年月のコンボを作る
        c統計情報.MakeCombo基準年月_月間スケジュールTOP画面(クライアントForm.cmb対象年月, 0)
        '今月の分をデフォルト選択する。
        For Each dt As cComboData In クライアントForm.cmb対象年月.Items
            ' Months are compared as year-month integers, so the day part of either date is
            ' ignored; the target is what 翌月または前月 returns for today with offset 1.
            If fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日, 1)) = fc.d日付関係.西暦YM_Int(dt.内部キー) Then
                クライアントForm.cmb対象年月.SelectedItem = dt
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds which row raised Paint by searching the control list for the sender and uses the same
    ''' index into CareManagerList. It then draws the name, the confirmed, provisional and
    ''' not-created counts, the total, and a stacked bar of six segments.
    ''' </summary>
    Private Sub クライアントForm_ケアマネ行_Paint(sender As Object, e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        For lineCount As Integer = 0 To mケアマネ行_コントロールリスト.Count - 1
            Dim pic As PictureBox = mケアマネ行_コントロールリスト(lineCount)
            If sender.Equals(pic) Then
                With CareManagerList(lineCount)
                    Dim 氏名 As String = .氏名

                    Dim kakutei_youkaigo As Integer = .人数_確定_要介護
                    Dim kakutei_youshien As Integer = .人数_確定_要支援
                    Dim zanntei_youkaigo As Integer = .人数_暫定_要介護
                    Dim zanntei_youshien As Integer = .人数_暫定_要支援
                    Dim mi_youkaigo As Integer = .人数_未作成_要介護
                    Dim mi_youshien As Integer = .人数_未作成_要支援

                    ' The row total covers all three states for both care levels and is the
                    ' divisor for percentage bars.
                    Dim all As Integer = kakutei_youkaigo + kakutei_youshien + zanntei_youkaigo + zanntei_youshien + mi_youkaigo + mi_youshien

                    Dim kakutei_expression As String = fc.s文字関係.To文字列_半角文字数桁固定(kakutei_youkaigo + kakutei_youshien, 3) & "件"
                    Dim zanntei_expression As String = fc.s文字関係.To文字列_半角文字数桁固定(zanntei_youkaigo + zanntei_youshien, 3) & "件"
                    Dim mi_expression As String = fc.s文字関係.To文字列_半角文字数桁固定(mi_youkaigo + mi_youshien, 3) & "件"
                    ' The result is written as the total, then the 要介護 and 要支援 parts in a 3- and
                    ' 2-character fixed-width layout; 7 要介護 and 5 要支援 give the form "12(7/5)名".
                    Dim all_expression As String = fc.s文字関係.To文字列_半角文字数桁固定(all, 3) & "(" & fc.s文字関係.To文字列_半角文字数桁固定(kakutei_youkaigo + zanntei_youkaigo + mi_youkaigo, 2) & "/" & fc.s文字関係.To文字列_半角文字数桁固定(kakutei_youshien + zanntei_youshien + mi_youshien, 2) & ")名"

                    With pic
                        '四角を書く
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, pic.Width - 1, pic.Height, Color.FromArgb(240, 240, 240), Color.FromArgb(240, 240, 240))

                        fc.gグラフィック関係.draw文字列(g, 1, 1, 氏名)

                        ' The count columns sit at fixed x offsets, shifted by the service-mode
                        ' adjustment.
                        fc.gグラフィック関係.draw文字列(g, m提供モードグラフ調整_幅 + 88, 1, kakutei_expression, Color.Maroon)
                        fc.gグラフィック関係.draw文字列(g, m提供モードグラフ調整_幅 + 117, 1, zanntei_expression, Color.Maroon)
                        fc.gグラフィック関係.draw文字列(g, m提供モードグラフ調整_幅 + 150, 1, mi_expression, Color.Maroon)

                        fc.gグラフィック関係.draw文字列(g, 0 + pic.Width - 66 - 10, 1, all_expression, Color.Maroon)

                        ' The bar area starts at 196 px plus the adjustment; right first holds the
                        ' area's width, measured up to 77 px before the row's right edge.
                        Dim left As Integer = m提供モードグラフ調整_幅 + 158 + 38
                        Dim right As Integer = 0 + pic.Width - 45 - 32 - left
                        Dim bottom As Integer = pic.Height - 2
                        Dim line_Color As Color = Color.Gray

                        ' Normally 60 persons fill the bar area: a 300 px area gives 5 px per
                        ' person.
                        Dim rateOfhanyou As Double = right / 60

                        ' In service-provision mode, 100 units fill the area, so each segment's
                        ' width follows its percentage of the row total.
                        If 0 < m提供モードグラフ調整_幅 Then
                            rateOfhanyou = right / 100
                        End If
                        ' After this, right is an absolute x coordinate used as the clipping edge.
                        right += (left + 0)
                        Dim width As Integer


                        '確定、要介護
                        width = Fix(kakutei_youkaigo * rateOfhanyou)
                        If 0 < m提供モードグラフ調整_幅 Then
                            ' The percentage is truncated before scaling: 3 of 12 gives 25, times
                            ' the per-unit width.
                            width = Fix(kakutei_youkaigo / all * 100) * rateOfhanyou
                        End If
                        ' Math.Min keeps the segment from running past the right edge; left still
                        ' advances by the unclipped width.
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, 1, Math.Min((left + width), right), bottom, line_Color, クライアントForm.panel色確定_要介護.BackColor)
                        left += width

                        '確定、要支援
                        width = Fix(kakutei_youshien * rateOfhanyou)
                        If 0 < m提供モードグラフ調整_幅 Then
                            width = Fix(kakutei_youshien / all * 100) * rateOfhanyou
                        End If
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, 1, Math.Min((left + width), right), bottom, line_Color, クライアントForm.panel色確定_要支援.BackColor)
                        left += width

                        '暫定、要介護
                        width = Fix(zanntei_youkaigo * rateOfhanyou)
                        If 0 < m提供モードグラフ調整_幅 Then
                            width = Fix(zanntei_youkaigo / all * 100) * rateOfhanyou
                        End If
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, 1, Math.Min((left + width), right), bottom, line_Color, クライアントForm.panel色暫定_要介護.BackColor)
                        left += width

                        '暫定、要支援
                        width = Fix(zanntei_youshien * rateOfhanyou)
                        If 0 < m提供モードグラフ調整_幅 Then
                            width = Fix(zanntei_youshien / all * 100) * rateOfhanyou
                        End If
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, 1, Math.Min((left + width), right), bottom, line_Color, クライアントForm.panel色暫定_要支援.BackColor)
                        left += width

                        '未作成、要介護
                        width = Fix(mi_youkaigo * rateOfhanyou)
                        ' In service-provision mode the not-created segments are not drawn, so the
                        ' bar shows only confirmed and provisional shares.
                        If 0 < m提供モードグラフ調整_幅 Then
                        Else
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, 1, Math.Min((left + width), right), bottom, line_Color, クライアントForm.panel色未作成_要介護.BackColor)
                        End If
                        left += width

                        '未作成、要支援
                        width = Fix(mi_youshien * rateOfhanyou)
                        If 0 < m提供モードグラフ調整_幅 Then
                        Else
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, 1, Math.Min((left + width), right), bottom, line_Color, クライアントForm.panel色未作成_要支援.BackColor)
                        End If
                    End With
                End With
            End If
        Next
    End Sub

    '=====================================================================
    'クライアントFormのロードの実行
    '=====================================================================
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' The wait cursor stays on while counts are recalculated and the page is redrawn.
        Using New cWaitカーソル(Run.メインフレームForm)
            Call calc統計情報()
            ' calc統計情報 must run first because showPage reads the fields it refreshes.
            dispPage(Run.PageNo)                'クリックは発生しないので明示的なページ描画
        End Using

        With クライアントForm

            'コントロール全表示
            初期処理前_コントロール全表示(New Control() {.cmb対象年月, .zBase全体進捗率})

            ' Focus goes to the status base panel once the controls are visible.
            .zBase設定現況.Focus()

        End With
    End Sub

    ''' <summary>
    ''' Refreshes all statistics for the selected month and rebuilds the row controls; it runs again
    ''' on every combo change.
    ''' </summary>
    Private Sub calc統計情報()
        CareManagerList.Clear()
        '表示すべきデータを作成する
        '全利用者数と進捗状況を求める
        Dim seginningOfMonth As Date

        'まず元にするケアマネージャーリストを作る

        For Each iPic As PictureBox In mケアマネ行_コントロールリスト
            ' Old rows are unhooked, removed and disposed so that repeated recalculation does not
            ' pile up controls or Paint handlers.
            RemoveHandler iPic.Paint, AddressOf クライアントForm_ケアマネ行_Paint
            クライアントForm.zBase棒グラフ.Controls.Remove(iPic)
            iPic.Dispose()
        Next
        mケアマネ行_コントロールリスト.Clear()

        seginningOfMonth = Nothing                      '抽出基準月 
        Dim dt As cComboData = CType(クライアントForm.cmb対象年月.SelectedItem, cComboData)
        ' With no combo selection, a fixed month is used as the extraction base.
        If dt Is Nothing Then
            seginningOfMonth = #4/1/2012#
        Else
            seginningOfMonth = dt.内部キー
        End If


        'コンボに応じて条件を変更
        Dim hokensyaSelection As en.居宅介護支援事業所_指定 = en.居宅介護支援事業所_指定.自社および他事業所

        ' The mode chooses which support offices count: 居宅支援 mode takes only its own,
        ' service-provision mode only others, and any other mode both.
        If fc.Is居宅支援モード Then         '居宅支援モード
            hokensyaSelection = en.居宅介護支援事業所_指定.自社のみ
        ElseIf fc.Isサービス提供モード Then
            hokensyaSelection = en.居宅介護支援事業所_指定.他事業所のみ
        End If
        ' The selected month, office filter, user-count field, CareManagerList and the four name
        ' lists are all passed here; showPage later reads the count and the pending-application
        ' list.
        c統計情報.Make月間スケジュール作成状況リスト(hokensyaSelection, seginningOfMonth, 全利用者数, CareManagerList, 統計情報_全利用者氏名リスト, 統計情報_無効利用者氏名リスト, 統計情報_申請中利用者氏名リスト, 統計情報_その他利用者氏名リスト)

        c統計情報.Sum合計_ケアマネごと(CareManagerList, 人数_確定_要介護, 人数_確定_要支援, 人数_暫定_要介護, 人数_暫定_要支援, 人数_未作成_要介護, 人数_未作成_要支援)


        With クライアントForm
            ' The bar panel is one sample-row height per entry; for example, 8 entries of 20 px
            ' give 160 px, and the rows are stacked from the top.
            .zBase棒グラフ.Height = .zサンプル_ケアマネ行.Height * CareManagerList.Count
            Dim top As Integer = 0
            Dim left As Integer = 0
            Dim height As Integer = .zサンプル_ケアマネ行.Height
            Dim width As Integer = .zサンプル_ケアマネ行.Width
            For Each TMGvol As c統計情報.cCareManager In Me.CareManagerList
                Dim obj As New PictureBox()
                With obj
                    .Left = left
                    .Top = top
                    .Width = width
                    .Height = height
                End With
                ' Every row shares one Paint handler, which identifies the row by its position in
                ' mケアマネ行_コントロールリスト.
                AddHandler obj.Paint, AddressOf クライアントForm_ケアマネ行_Paint


                .zBase棒グラフ.Controls.Add(obj)

                mケアマネ行_コントロールリスト.Add(obj)
                top += height
            Next
        End With

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' This screen has no data object.
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' There is no input to validate, so this always returns True.
        Return True
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' VisibleChanged can still fire after クライアントForm_Nothing has cleared the form, so the
        ' handler leaves when it is Nothing.
        If クライアントForm Is Nothing Then
            Exit Sub
        End If

        ' The category list is hidden while the form is hidden and shown normally while it is
        ' visible.
        If Not クライアントForm.Visible Then
            カテゴリ別共通リスト_非表示()
        Else
            カテゴリ別共通リスト_通常表示()
        End If
    End Sub


    ''' <summary>
    ''' イベント処理をAddHandlerする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click                          '機能 機能説明
            AddHandler .btn表示内容_設定現況._MyClick, AddressOf クライアントForm_btn統計情報Click                         '機能 統計情報
            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click                     '機能 年月一覧コンボボックス 
            AddHandler .pic棒グラフ_全体進捗率.Paint, AddressOf クライアントForm_棒グラフ全体進捗率Paint
        End With
    End Sub

    '================================================================================
    'イベント処理
    '================================================================================
    Private Sub クライアントForm_棒グラフ全体進捗率Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The fill is the control width times the rate; for example, 200 px at 37.5 percent gives
        ' 75 px over a white background.
        Dim targetControl As PictureBox = CType(sender, PictureBox)
        Dim 進捗分量 As Double = targetControl.Width * (全体進捗率 / 100)

        fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, targetControl.Width - 1, targetControl.Height - 1, Color.White, Color.White)
        fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, 進捗分量, targetControl.Height - 1, Color.FromArgb(192, 192, 255), Color.FromArgb(192, 192, 255))
    End Sub
    ''' <summary>
    ''' Changing the month updates and hides the month label, then reruns the whole start sequence
    ''' so counts and rows are rebuilt.
    ''' </summary>
    Private Sub クライアントForm_cmb対象年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        クライアントForm.lbl表示対象年月.Text = CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).表示テキスト情報(0).表示テキスト
        クライアントForm.lbl表示対象年月.Visible = False
        クライアントForm_Myプログラム開始()
    End Sub

    Private Sub クライアントForm_btn機能説明Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.PageNo = 1
        dispPage(Run.PageNo)
    End Sub

    Private Sub クライアントForm_btn統計情報Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.PageNo = 0
        dispPage(Run.PageNo)
    End Sub

    '=====================================================================
    '選択されたページ（統計情報、機能説明）だけを表示する
    'Page番号は0から
    '=====================================================================
    Private Sub dispPage(ByVal pNo As Integer)
        ' Page 0 is the status page and page 1 the description page. The active button is marked
        ' selected and disabled so it cannot be clicked again, and the other base panel is sent
        ' back.
        With クライアントForm
            Select Case pNo
                Case 0          'pNoは選択されたタブNo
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
                        ' Leaving the description page re-enables the status button only when the
                        ' user has that permission.
                        .Enabled = PropRes.IsUser設定現況_月間スケジュール
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    .zBase設定現況.SendToBack()

            End Select

            showPage(pNo)
        End With

    End Sub

    '=====================================================================
    ' ページを表示する
    '=====================================================================
    Private Sub showPage(ByVal pNo As Integer)
        With クライアントForm
            ' Only page 0 fills data; the description page is static.
            .cmb対象年月.Visible = True

            '==========================
            '統計情報
            '==========================
            If 0 = pNo Then
                ' Each care-level total adds its confirmed, provisional and not-created counts.
                .lbl要介護計.Text = c統計情報.EditNum(人数_確定_要介護 + 人数_暫定_要介護 + 人数_未作成_要介護, "##0")
                .lbl要支援計.Text = c統計情報.EditNum(人数_確定_要支援 + 人数_暫定_要支援 + 人数_未作成_要支援, "##0")

                .lbl全利用者数.Text = c統計情報.EditNum(全利用者数, "#,##0")
                ' The tooltip lists each pending applicant's name on its own line after a heading.
                .lbl申請中利用者コメント.Text = String.Format("（申請中の利用者 {0} 名を含む）", 統計情報_申請中利用者氏名リスト.Count)
                Dim newtooltiptext As String = "【申請中の利用者氏名】"
                For Each 氏名 As String In 統計情報_申請中利用者氏名リスト
                    newtooltiptext &= vbCr & 氏名
                Next
                .ToolTip1.SetToolTip(.lbl申請中利用者コメント, newtooltiptext)
                ' The count, label, colour and rate-label arrays must keep the same order of six
                ' categories, since they are matched by position.
                c統計情報.Draw円グラフと統計情報(.My円グラフ1, _
                 New Integer() {人数_確定_要介護, 人数_確定_要支援, 人数_暫定_要介護, 人数_暫定_要支援, 人数_未作成_要介護, 人数_未作成_要支援}, New Label() {.lbl人数確定_要介護, .lbl人数確定_要支援, .lbl人数暫定_要介護, .lbl人数暫定_要支援, .lbl人数未作成_要介護, .lbl人数未作成_要支援}, _
                   New Color() {.panel色確定_要介護.BackColor, .panel色確定_要支援.BackColor, .panel色暫定_要介護.BackColor, .panel色暫定_要支援.BackColor, .panel色未作成_要介護.BackColor, .panel色未作成_要支援.BackColor}, _
                     New Label() {.lbl割合確定_要介護, .lbl割合確定_要支援, .lbl割合暫定_要介護, .lbl割合暫定_要支援, .lbl割合未作成_要介護, .lbl割合未作成_要支援}, "", "")

                show進捗率()
            End If
        End With

    End Sub

    ''' <summary>
    ''' 統計情報の表示の進捗率の部分を計算し表示する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub show進捗率()

        係数_全要支援 = PropIni.係数_全要支援 / 100
        係数_暫定要介護 = PropIni.係数_暫定_要介護 / 100
        係数_暫定要支援 = PropIni.係数_暫定_要支援 / 100

        With クライアントForm
            ' The labels show the raw PropIni percentages, and the fields hold the same values as
            ' fractions.
            .lbl係数_全要支援.Text = c統計情報.EditNum(PropIni.係数_全要支援, "#0") & "%"
            .lbl係数_全要支援2.Text = .lbl係数_全要支援.Text
            .lbl係数_暫定_要介護.Text = c統計情報.EditNum(PropIni.係数_暫定_要介護, "#0") & "%"
            .lbl係数_暫定_要支援.Text = c統計情報.EditNum(PropIni.係数_暫定_要支援, "#0") & "%"

            Dim allCount As Double
            Dim numerator As Double
            Dim numeratorAtNoKakutei As Double
            Dim rate As Double
            ' Every 要介護 user counts as 1 and every 要支援 user as the all-要支援 coefficient. Confirmed
            ' users add their full weight, and provisional ones use their own coefficients. With
            ' coefficients of 50, 50 and 25 percent, confirmed, provisional and not-created counts
            ' of 10, 4 and 6 for 要介護 and 4, 4 and 0 for 要支援, the result is 20 + 4 = 24 in the
            ' denominator. The numerator is 10 + 2 + 2 + 1 = 15, so the rate is 62.5.
            allCount = 人数_確定_要介護 + 人数_暫定_要介護 + 人数_未作成_要介護 + _
                  (人数_確定_要支援 + 人数_暫定_要支援 + 人数_未作成_要支援) * 係数_全要支援

            numerator = 人数_確定_要介護 + 人数_確定_要支援 * 係数_全要支援
            numeratorAtNoKakutei = 人数_暫定_要介護 * 係数_暫定要介護 + 人数_暫定_要支援 * 係数_暫定要支援

            ' A zero denominator shows 0.0 and sets the rate to 0 instead of dividing.
            If 0 = allCount Then
                全体進捗率 = 0
                .lbl全体進捗率.Text = "0.0"
            Else
                rate = (numerator + numeratorAtNoKakutei) / allCount
                全体進捗率 = rate * 100
                .lbl全体進捗率.Text = c統計情報.EditPercent(全体進捗率, 1)
            End If
            クライアントForm.pic棒グラフ_全体進捗率.Refresh()

        End With

    End Sub


    ''' <summary>
    ''' This screen has no category list, so the list hooks do nothing.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)

    End Sub


    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' The category list is never shown on this screen.
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
