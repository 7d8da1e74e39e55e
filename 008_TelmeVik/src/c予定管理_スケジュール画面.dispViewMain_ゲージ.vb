' Lays out and paints the main view area of the schedule screen for whichever display mode
' mView表示形式 holds: weekly, monthly, calendar or provision sheet. dispViewMain is the entry point.
' It resets each item's button state and calls the layout routines that size the gauges and blue
' guide lines. It then picks the plan or actual list from m請求計算情報 for the mode, fills the matching
' view and hides the others. The layout routines only set geometry and call Refresh, while the
' Paint handlers draw the gauge labels and read the same mView表示形式, so both sides depend on the
' mode being set first. The heavy part of dispViewMain runs only when mIsNeedRefreshView is set,
' and the method clears that flag itself.
Option Strict Off
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "プロパティ"

#End Region

    ''' <summary>
    ''' Rebuilds the whole main view. The lock button is updated on every call, but everything after
    ''' the mIsNeedRefreshView check runs only when a caller has set that flag to True. The layout
    ''' helpers run before the mode switch because the positioning below and layout青い線 read the
    ''' sizes they set.
    ''' </summary>
    Private Sub dispViewMain()

        ' The lock button is hidden first and shown again only in plan mode when the month's plan
        ' record is flagged confirmed. With no billing info or no monthly plan record, its
        ' visibility is left as it was.
        If m請求計算情報 IsNot Nothing AndAlso m請求計算情報.DB月単位情報_プラン IsNot Nothing Then
            With クライアントForm
                .btn確定ロック中.Visible = False
                If Isプラン AndAlso m請求計算情報.DB月単位情報_プラン.確定済フラグ Then
                    .btn確定ロック中.Visible = True
                End If
            End With
        End If

        ' The flag is cleared right after this check, so repeated calls without a new request
        ' return here and do nothing.
        If mIsNeedRefreshView = False Then
            Return
        End If
        mIsNeedRefreshView = False
        ' Any drag state is cancelled because the views are about to be refilled with new item
        ' lists.
        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone
        With クライアントForm
            ' The container stays hidden while controls are moved and is shown again, with
            ' Refresh, only after the mode switch.
            .baseビュー.Visible = False
            ' When no preferred office is set, the per-office unit list is left with no selection.
            If m提供票_指定表示優先事業所_FK_事業所 = "" Then
                .lst事業所別_単位数.ListIndex = -1
            Else
            End If
            ' Display items in each of the three views go back to the normal button state. Null
            ' lists and null entries are skipped.
            If .My週間ビュー1._My表示ViewManager.表示用スケジュールリスト IsNot Nothing Then
                For Each lst In .My週間ビュー1._My表示ViewManager.表示用スケジュールリスト
                    If lst Is Nothing = False Then
                        lst.Isボタン_状態 = en.ボタン_状態.通常
                    End If
                Next
            End If
            If .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト IsNot Nothing Then
                For Each lst In .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト
                    If lst Is Nothing = False Then
                        lst.Isボタン_状態 = en.ボタン_状態.通常
                    End If
                Next
            End If
            If .Myビュー_月間_カレンダー1._My表示ViewManager.表示用スケジュールリスト IsNot Nothing Then
                For Each lst In .Myビュー_月間_カレンダー1._My表示ViewManager.表示用スケジュールリスト
                    If lst Is Nothing = False Then
                        lst.Isボタン_状態 = en.ボタン_状態.通常
                    End If
                Next
            End If
        End With

        ' Order matters: these routines size the gauges and side lists, and the positioning below
        ' depends on them, for example the calendar view's Top being the gauge's Top plus its
        ' Height.
        dispボタン_サービス種類()
        layout曜日_日付ゲージ()
        layout時間ゲージ()
        layout計画書の活動状況または回数()
        layout月間_日単位()
        layout月間スケジュールリスト()
        layout事業所別_単位数リスト()

        Call layout単位数情報_負担額情報グループ()

        '月間のビュー
        With クライアントForm
            ' The monthly schedule view sits at the weekly view's position with a fixed size of
            ' 652x272. The short-term/welfare-equipment strip sits 1 px below it at the same width
            ' and 52 high, and its list lines up with the weekly activity list's column.
            With .My月間_スケジュールビュー1
                .Left = クライアントForm.My週間ビュー1.Left
                .Top = クライアントForm.My週間ビュー1.Top
                .Width = 652
                .Height = 272 - 0

            End With
            With .My月間_短期系_福祉用具ビュー1
                .Left = クライアントForm.My月間_スケジュールビュー1.Left
                .Top = クライアントForm.My月間_スケジュールビュー1.Top + クライアントForm.My月間_スケジュールビュー1.Height + 1
                .Width = クライアントForm.My月間_スケジュールビュー1.Width
                .Height = 52 + 0
            End With
            With クライアントForm.lst月間_短期系_福祉用具
                .Left = クライアントForm.lst週間活動_提供回数.Left
                .Width = クライアントForm.lst週間活動_提供回数.Width
                .Top = クライアントForm.My月間_短期系_福祉用具ビュー1.Top
                .Height = クライアントForm.My月間_短期系_福祉用具ビュー1.Height - 1
            End With


            'カレンダービュー
            With .Myビュー_月間_カレンダー1
                ' The calendar view starts directly under the day gauge and is 2 px wider than it.
                .Left = 0
                .Top = クライアントForm.pic曜日_日付ゲージ.Top + クライアントForm.pic曜日_日付ゲージ.Height
                .Width = クライアントForm.pic曜日_日付ゲージ.Width + 2
                .Height = 346

            End With

            '提供票ビュー
            With .Myビュー_提供票1
                ' The provision-sheet view is made visible here in every mode and scrolled back to
                ' its minimum. Every case of the switch below except the provision sheet hides it
                ' again.
                .Visible = True
                .Left = 34
                .Top = 214
                .scrl提供票.Value = .scrl提供票.Minimum
                .BringToFront()

            End With
            クライアントForm.baseプラン状態.BringToFront()

        End With

        ' This runs after the views are positioned because the lower blue line's Top is computed
        ' from the monthly view's Top and Height.
        layout青い線()
        m担当者コンボ.BringToFront()


        With クライアントForm
            ' Each case sizes the container, fills its own view and hides the views of the other
            ' modes. A mode value outside these four leaves visibility as it was.
            Select Case mView表示形式
                Case en.View表示形式.週間
                    .baseビュー.Left = 246
                    .baseビュー.Width = 718
                    .baseビュー.Height = 444


                    ' Even in weekly mode the monthly side list is filled from the monthly plan
                    ' list, and the weekly view itself is built from the weekly plan list.
                    Call dispList月間スケジュール(m請求計算情報.DB月間プラン_リスト)
                    Dim lst週間スケジュール As List(Of c表示用スケジュール_共通) = c表示用スケジュール_共通.Create週間スケジュールリスト(m請求計算情報.DB週間プラン_リスト)


                    .picゲージ_24時間.Visible = True
                    .My週間ビュー1.Visible = True
                    .lst週間活動_提供回数.Visible = True
                    Call dispView週間(lst週間スケジュール)

                    mChk実回数を表示.Visible = False

                    '計画書
                    If Me.Isプラン = True AndAlso fc.Isサービス提供モード = True Then
                        クライアントForm.chk計画書参照.Visible = False
                    Else

                        クライアントForm.chk計画書参照.Visible = True
                        クライアントForm.chk計画書参照.Text = "最新の居宅サービス計画書を参照"
                        クライアントForm.chk計画書参照.Checked = mChk計画書Value

                        ' When plan-document reference is checked, the weekly list built above is
                        ' replaced by the plan-document list. The view is then redrawn through the
                        ' plan-document path with 48 activity-status strings, indices 0 to 47,
                        ' since arr(47) declares 48 slots. In plan mode with service-provision
                        ' mode on, the checkbox is hidden and this step is skipped.
                        If .chk計画書参照.Checked Then
                            lst週間スケジュール = c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(m請求計算情報.DB週間計画書_リスト)
                            Dim arr(47) As String
                            For i As Integer = 0 To arr.Length - 1
                                arr(i) = m請求計算情報.DB週間計画書_活動状況リスト(i)
                            Next
                            Call dispView週間_計画書表示(lst週間スケジュール, arr)
                        End If
                    End If

                    .My月間_スケジュールビュー1.Visible = False
                    .My月間_短期系_福祉用具ビュー1.Visible = False
                    .lst月間_短期系_福祉用具.Visible = False
                    .Myビュー_月間_カレンダー1.Visible = False
                    .Myビュー_提供票1.Visible = False


                Case en.View表示形式.月間
                    .baseビュー.Left = 246
                    .baseビュー.Width = 720
                    .baseビュー.Height = 361


                    Dim lstスケジュール As List(Of c表示用スケジュール_共通) = Nothing
                    ' Plan mode shows the monthly plan and actual mode shows the monthly actuals.
                    ' Either list is combined with the service start/end records.
                    If Me.Isプラン Then
                        Call dispList月間スケジュール(m請求計算情報.DB月間プラン_リスト)
                        lstスケジュール = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間プラン_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                    Else
                        Call dispList月間スケジュール(m請求計算情報.DB月間実績_リスト)
                        lstスケジュール = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間実績_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                    End If

                    .picゲージ_24時間.Visible = True
                    .My月間_スケジュールビュー1.Visible = True
                    .lst週間活動_提供回数.Visible = True
                    .My月間_短期系_福祉用具ビュー1.Visible = True
                    .lst月間_短期系_福祉用具.Visible = True
                    Call dispView月間(lstスケジュール)


                    mChk実回数を表示.Visible = False

                    If Me.Isプラン = False Then
                        クライアントForm.chk計画書参照.Text = "プランの同時表示"
                    Else
                        クライアントForm.chk計画書参照.Text = "実績の同時表示"

                    End If
                    ' The checkbox offers the opposite data set: actuals in plan mode, plan in
                    ' actual mode. If its state differs from mChkプランまたは実績Value, it is synced and,
                    ' when checked, the opposite list is overlaid. If it already matches, the
                    ' CheckedChanged handler is called directly so its handling still runs without
                    ' a state change.
                    If クライアントForm.chk計画書参照.Checked <> Me.mChkプランまたは実績Value Then
                        クライアントForm.chk計画書参照.Checked = Me.mChkプランまたは実績Value
                        If .chk計画書参照.Checked Then
                            If Me.Isプラン Then
                                lstスケジュール = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間実績_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                            Else
                                lstスケジュール = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間プラン_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                            End If
                            Call dispView月間_ペアとなるプランまたは実績表示(lstスケジュール)
                        End If
                    Else
                        クライアントForm_chk計画書または実績またはプラン参照_CheckedChanged(クライアントForm.chk計画書参照, New EventArgs)
                    End If

                    .My週間ビュー1.Visible = False
                    .Myビュー_月間_カレンダー1.Visible = False
                    .Myビュー_提供票1.Visible = False

                Case en.View表示形式.カレンダー
                    .baseビュー.Left = 246
                    .baseビュー.Width = 719
                    .baseビュー.Height = 365
                    Dim lstスケジュール As List(Of c表示用スケジュール_共通) = Nothing

                    If Me.Isプラン Then
                        Call dispList月間スケジュール(m請求計算情報.DB月間プラン_リスト)
                        lstスケジュール = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間プラン_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)

                    Else
                        Call dispList月間スケジュール(m請求計算情報.DB月間実績_リスト)
                        lstスケジュール = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間実績_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                    End If
                    Call dispViewカレンダー(lstスケジュール)




                    .Myビュー_月間_カレンダー1.Visible = True
                    mChk実回数を表示.Visible = False
                    .picゲージ_24時間.Visible = False
                    .My週間ビュー1.Visible = False
                    .lst週間活動_提供回数.Visible = False
                    .My月間_スケジュールビュー1.Visible = False
                    .My月間_短期系_福祉用具ビュー1.Visible = False
                    .lst月間_短期系_福祉用具.Visible = False
                    .Myビュー_提供票1.Visible = False

                ' Provision-sheet mode uses the widest container (934 at Left 32) and is the only
                ' mode that shows the actual-count checkbox.
                Case en.View表示形式.提供票
                    .baseビュー.Left = 32
                    .baseビュー.Width = 934
                    .baseビュー.Height = 304

                    If Me.Isプラン Then
                        Call dispView提供票(m請求計算情報.予定_提供票リスト)
                        Call dispList月間スケジュール(m請求計算情報.DB月間プラン_リスト)
                    Else
                        Call dispView提供票(m請求計算情報.実績_提供票リスト)
                        Call dispList月間スケジュール(m請求計算情報.DB月間実績_リスト)
                    End If
                    mChk実回数を表示.Visible = True

                    .picゲージ_24時間.Visible = False
                    .My週間ビュー1.Visible = False
                    .lst週間活動_提供回数.Visible = False
                    .My月間_スケジュールビュー1.Visible = False
                    .My月間_短期系_福祉用具ビュー1.Visible = False
                    .lst月間_短期系_福祉用具.Visible = False
                    .Myビュー_月間_カレンダー1.Visible = False
            End Select
        End With

        クライアントForm.baseビュー.Visible = True
        クライアントForm.baseビュー.Refresh()

        With クライアントForm
            .baseビュー.Focus()

            .cmb対象年月.Visible = True
            ' The plan-status panel is hidden only when the app is not in 居宅支援 mode and the screen
            ' shows actuals. Every other combination shows it.
            .baseプラン状態.Visible = IIf(fc.Is居宅支援モード = False AndAlso Isプラン = False, False, True)


        End With

        ' Outside weekly mode, the provision-sheet entries are scanned, and only the first entry
        ' whose error code is not "none" is reported in a message box. The loop then stops, so
        ' later errors are not shown in this pass.
        If mView表示形式 <> en.View表示形式.週間 Then
            Dim lstシステムチェック As List(Of c請求_基本) = m請求計算情報.予定_提供票リスト
            ' Actual mode switches the check over to the actual provision-sheet list.
            If Me.Is実績 Then
                lstシステムチェック = m請求計算情報.実績_提供票リスト
            End If
            If lstシステムチェック IsNot Nothing Then
                For Each iii As c請求_基本 In lstシステムチェック
                    If iii.エラーコード <> en.請求_基本_エラーコード.エラー_なし Then
                        Dim strMsg As String = "スケジュールのエラーが見つかりました - " & iii.エラーコード.ToString()
                        strMsg &= vbCr & iii.Edit_エラーメッセージ()
                        MsgBox(strMsg)
                        Exit For
                    End If

                Next
            End If
        End If
        Call disp医療訪問看護情報()


    End Sub

    ''' <summary>
    ''' Positions the 1-pixel blue guide lines: an upper horizontal line under the day gauge, a
    ''' lower line and a short-term/welfare border line under the monthly view, and a vertical line
    ''' near the right edge. The upper line's visibility is never changed here; the other three are
    ''' shown or hidden by mode.
    ''' </summary>
    Private Sub layout青い線()

        With pic月間ビュー_青い横線_上段
            .Width = 1
            .BringToFront()
            Dim ゲージ幅 As Integer
            .Left = クライアントForm.baseビュー.Left + 2
            ゲージ幅 = 2
            ' Top is 2 plus the container's Top plus the gauge's Height minus 1. With the 34-high
            ' gauge of the weekly, monthly and provision-sheet modes, that is the container's Top
            ' plus 35.
            .Top = ゲージ幅 + クライアントForm.baseビュー.Top + クライアントForm.pic曜日_日付ゲージ.Height - 1

            Select Case mView表示形式
                Case en.View表示形式.週間
                    .Left = 248
                    .Width = 716
                Case en.View表示形式.カレンダー
                    .Left = 248
                    .Width = クライアントForm.pic曜日_日付ゲージ.Width

                Case en.View表示形式.月間
                    .Left = 248
                    .Width = 716

                Case en.View表示形式.提供票
                    .Left = 34
                    .Width = 930

                ' For a mode outside the four, the line keeps the container's Left plus 2 and
                ' spans the combined width of the three gauges.
                Case Else
                    .Width = クライアントForm.picゲージ_24時間.Width + クライアントForm.pic曜日_日付ゲージ.Width + クライアントForm.pic計画活動_提供回数.Width
            End Select

            .Height = 1
            .Refresh()
        End With

        With pic月間ビュー_青い横線_下段
            .Width = 1
            .BringToFront()
            .Left = pic月間ビュー_青い横線_上段.Left
            .Width = pic月間ビュー_青い横線_上段.Width
            Dim ゲージ幅 As Integer
            ゲージ幅 = 2
            ' The lower line sits just below the monthly schedule view, at 2 plus the container's
            ' Top minus 1 plus the view's Top and Height, and is shown only in monthly mode.
            .Top = ゲージ幅 + クライアントForm.baseビュー.Top - 1 + クライアントForm.My月間_スケジュールビュー1.Top + クライアントForm.My月間_スケジュールビュー1.Height
            .Height = pic月間ビュー_青い横線_上段.Height
            .Visible = (mView表示形式 = en.View表示形式.月間)
        End With


        With pic月間ビュー_青い横線_短期系と福祉用具の境界
            .Width = 1
            .BringToFront()
            ' The border line is indented 19 px from the upper line, sits 18 px below the lower
            ' line and is shown exactly when the lower line is.
            .Left = pic月間ビュー_青い横線_上段.Left + 19
            .Width = pic月間ビュー_青い横線_上段.Width - 19
            .Top = pic月間ビュー_青い横線_下段.Top + 18
            .Height = pic月間ビュー_青い横線_上段.Height
            .Visible = pic月間ビュー_青い横線_下段.Visible
        End With

        With pic月間ビュー_青い縦線
            .Height = 1
            .BringToFront()
            ' The default Left is the container's Left plus 2 plus the widths of the 24-hour and
            ' day gauges. Monthly and provision-sheet modes override it with the fixed columns 917
            ' and 918.
            .Left = 2 + クライアントForm.baseビュー.Left + クライアントForm.picゲージ_24時間.Width + クライアントForm.pic曜日_日付ゲージ.Width
            .Top = クライアントForm.baseビュー.Top + クライアントForm.pic曜日_日付ゲージ.Top
            .Width = 1

            Select Case mView表示形式
                Case en.View表示形式.週間
                Case en.View表示形式.月間
                    .Left = 917
                    .Height = クライアントForm.pic曜日_日付ゲージ.Height + クライアントForm.My月間_スケジュールビュー1.Height + クライアントForm.My月間_短期系_福祉用具ビュー1.Height

                Case en.View表示形式.提供票
                    .Height = クライアントForm.pic曜日_日付ゲージ.Height + クライアントForm.My月間_スケジュールビュー1.Height - 6
                    .Left = 918
                    .Top += 2
            End Select

            ' The vertical line is visible only in monthly and provision-sheet modes, which is why
            ' the weekly case sets nothing and calendar mode has no case.
            .Visible = ((mView表示形式 <> en.View表示形式.カレンダー) And (mView表示形式 <> en.View表示形式.週間))
        End With


    End Sub

    ''' <summary>
    ''' Shows the day-unit caption strip directly below the 24-hour gauge in monthly mode only;
    ''' every other mode hides it.
    ''' </summary>
    Private Sub layout月間_日単位()
        With クライアントForm.pic月間_日単位
            Select Case mView表示形式
                Case en.View表示形式.月間
                    .Visible = True
                    .Left = クライアントForm.picゲージ_24時間.Left
                    .Top = クライアントForm.picゲージ_24時間.Top + クライアントForm.picゲージ_24時間.Height
                    .Refresh()


                Case Else
                    .Visible = False
            End Select

        End With


    End Sub

    ''' <summary>
    ''' Paint handler for the caption strip. It fills the strip white and draws a bottom border, a
    ''' light line at y=1 and a right border. It then writes 日, 単 and 位 one under another at y = 7,
    ''' 22 and 36 to form a vertical caption. It does nothing in design mode.
    ''' </summary>
    Private Sub disp月間_日単位タイトル(ByVal sender As Object, ByVal e As PaintEventArgs)
        If fc._Isデザインモード() = True Then
            Exit Sub
        End If
        With クライアントForm
            Dim g As Graphics = e.Graphics
            Dim staX As Integer = 0
            Dim siteX As Integer = .pic月間_日単位.Width
            Dim staY As Integer = 0
            Dim siteY As Integer = .pic月間_日単位.Height

            fc.gグラフィック関係.draw四角形_塗りつぶし(g, staX, staY, staX + siteX, staY + siteY, Color.White, Color.White, 1)

            Call fc.gグラフィック関係.draw直線(g, staX, staY + siteY - 1, staX + siteX - 1, staY + siteY - 1, Color.FromArgb(178, 178, 210), 1)
            staY += 1
            Call fc.gグラフィック関係.draw直線(g, staX, staY, staX + siteX - 1, staY, Color.FromArgb(203, 203, 203), 1)

            Call fc.gグラフィック関係.draw直線(g, staX + siteX - 1, staY, staX + siteX - 1, staY + siteY, Color.FromArgb(168, 168, 168), 1)


            ' The font is created on each paint and disposed at the end of the handler.
            Dim d文字フont As New System.Drawing.Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
            staY = 7
            Call fc.gグラフィック関係.draw文字列(g, staX, staY, "日", Color.Black, d文字フont)
            staY += 15
            Call fc.gグラフィック関係.draw文字列(g, staX, staY, "単", Color.Black, d文字フont)
            staY += 14
            Call fc.gグラフィック関係.draw文字列(g, staX, staY, "位", Color.Black, d文字フont)

            d文字フont.Dispose()


        End With

    End Sub

    ''' <summary>
    ''' Sets the day gauge's Left, Height and Width for the mode. The gauge is 34 high for weekly,
    ''' monthly and provision sheet, which paint a second row of labels at y=20, and 18 high for
    ''' calendar, which paints weekday names only. Any other mode keeps the previous geometry, and
    ''' Refresh forces a repaint.
    ''' </summary>
    Private Sub layout曜日_日付ゲージ()
        With クライアントForm.pic曜日_日付ゲージ
            Select Case mView表示形式
                Case en.View表示形式.週間
                    .Left = 18
                    .Height = 34
                    .Width = 545

                Case en.View表示形式.月間
                    .Left = 18
                    .Height = 34
                    .Width = 651

                Case en.View表示形式.カレンダー
                    .Left = 1
                    .Height = 18
                    .Width = 715

                Case en.View表示形式.提供票
                    .Left = 232
                    .Height = 34
                    .Width = 651

            End Select
            .Refresh()

        End With
    End Sub

    ''' <summary>
    ''' Paints the day/weekday gauge for the month in view. The base month is the start of the
    ''' shared selected month unless the target-month combo has a selection, in which case the
    ''' combo's date is used. i末日 is the day number of that month's last day (28–31). Two gradient
    ''' bands form the background, then each mode draws its own labels.
    ''' </summary>
    Private Sub disp曜日_日付ゲージ(ByVal sender As Object, ByVal e As PaintEventArgs)
        If fc._Isデザインモード() = True Then
            Exit Sub
        End If
        Dim g As Graphics = e.Graphics
        Dim s文字 As String = ""
        Dim d基準年月 As Date = d日付関係.月初(mFirstCare_共通情報.Selected基準年月)
        If propSelected_Cmb対象年月 IsNot Nothing Then
            d基準年月 = propSelected_対象年月_年月日
        End If

        Dim i末日 As Integer = d日付関係.日付D_Int(d日付関係.月末(d基準年月))

        Dim d文字フont As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)

        With クライアントForm

            Dim tColor As Color
            Dim bColor As Color

            Dim x As Integer = 0
            Dim y As Integer = 0
            Dim w As Integer = .pic曜日_日付ゲージ.Width
            Dim h As Integer = 18
            tColor = Color.FromArgb(230, 234, 237)
            bColor = Color.FromArgb(212, 216, 220)

            fc.gグラフィック関係.draw四角形_グラデーション(g, x, y, .pic曜日_日付ゲージ.Width, h, bColor, tColor)

            y += 17

            fc.gグラフィック関係.draw直線(g, x, y, .pic曜日_日付ゲージ.Width, y + h, Color.FromArgb(228, 230, 233), 1)
            y += 1
            h = 16
            tColor = Color.FromArgb(231, 235, 238)
            bColor = Color.FromArgb(215, 219, 223)

            fc.gグラフィック関係.draw四角形_グラデーション(g, x, y, .pic曜日_日付ゲージ.Width, y + h, bColor, tColor)

            y = .pic曜日_日付ゲージ.Height - 1


            fc.gグラフィック関係.draw直線(g, x, 0, x, y, Color.White, 1)

            Select Case mView表示形式

                Case en.View表示形式.週間
                    Dim 左線 As Integer = 0
                    Dim 上線 As Integer = 0
                    Dim 幅線 As Integer = 0
                    Dim 縦線 As Integer = 0

                    Dim d左上線 As Integer = 0
                    ' Draws seven columns 78 px apart. 左線 takes the values 78, 156, …, 546, so
                    ' 左線/78 gives 1..7 into 月火水木金土日 and the columns run Monday to Sunday. Each
                    ' label starts 60 px left of its separator; for example, 月曜日 is at x = 18 with
                    ' the separator pair at 77/78.
                    For 左線 = 78 To 78 * 7 Step 78
                        Dim s曜 As String = Mid("月火水木金土日", CInt(左線 / 78), 1) & "曜日"
                        Dim c色 As Color = Color.Black
                        If Mid(s曜, 1, 1) = "土" Then
                            c色 = Color.Blue
                        ElseIf Mid(s曜, 1, 1) = "日" Then
                            c色 = Color.FromArgb(198, 64, 64)
                        End If
                        fc.gグラフィック関係.draw文字列(g, 左線 - 60, 3, s曜, c色)

                        fc.gグラフィック関係.draw直線(g, 左線 - 1, 3, 左線 - 1, 14, Color.FromArgb(168, 168, 168), 1)
                        fc.gグラフィック関係.draw直線(g, 左線, 3, 左線, 14, Color.White, 1)

                    Next

                    ' 配列 groups the month's dates by weekday index. Each date goes into the first
                    ' empty slot among 0..4 of its weekday's row, so a row holds that weekday's
                    ' dates in ascending order and 0 marks an empty slot. Slot 5 is never filled,
                    ' so the look-ahead at ii + 1 reads 0 after slot 4.
                    Dim 配列(7, 5) As Integer
                    For i As Integer = 1 To i末日
                        Dim n曜日 As Integer = d日付関係.曜日_Index(DateSerial(d日付関係.西暦Y_Int(d基準年月), d日付関係.西暦M_Int(d基準年月), i), False)
                        Dim ii As Integer = 0
                        For ii = 0 To 4
                            If 配列(n曜日, ii) = 0 Then
                                配列(n曜日, ii) = i
                                Exit For
                            End If
                        Next
                    Next

                    For i As Integer = 1 To 7
                        上線 = (i - 1) * .My週間ビュー1._MyTimeWidth

                        If 配列(i, 4) = 0 Then
                            上線 += 8
                        Else
                            If 配列(i, 0) = 1 Or 配列(i, 0) = 2 Then
                                上線 += 2
                            End If
                        End If

                        For ii As Integer = 0 To 4 - 0
                            If 配列(i, ii) = 0 Then
                                Exit For
                            Else
                                Dim s As String = 配列(i, ii)
                                ' A dot follows every date except the last one in its row.
                                If 配列(i, ii + 1) <> 0 Then
                                    s += "."
                                End If
                                Dim c色 As Color = Color.Black
                                ' Holidays from the cached holiday list are drawn in dark red; all
                                ' other dates are black.
                                If mCashManager.Holiday.IsHoliday(DateSerial(d日付関係.西暦Y_Int(d基準年月), d日付関係.西暦M_Int(d基準年月), 配列(i, ii))) Then
                                    c色 = Color.FromArgb(192, 0, 0)
                                End If
                                fc.gグラフィック関係.draw文字列(g, 上線, 20, s, c色)

                                ' The next date starts at the measured text width minus 1, so a
                                ' row's dates run together as one dot-separated string.
                                Dim sz As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, s, d文字フont)
                                上線 = 上線 + (CInt(sz.Width) - 1)
                            End If

                        Next

                    Next

                ' Monthly and provision-sheet modes draw one column of width _MyDayWidth per day.
                ' Here 曜日_Index is called with True, and its result indexes 日月火水木金土, so 1 is
                ' Sunday and 7 is Saturday.
                Case en.View表示形式.月間, en.View表示形式.提供票
                    Dim 開始のポジション As Integer = 0
                    Dim 幅 As Integer = .My月間_スケジュールビュー1._MyDayWidth

                    For i As Integer = 1 To i末日
                        Dim n曜日 As Integer = d日付関係.曜日_Index(DateSerial(d日付関係.西暦Y_Int(d基準年月), d日付関係.西暦M_Int(d基準年月), i), True)
                        Dim s As String = i
                        Dim sz As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, s, d文字フont)
                        Dim c色文字 As Color = Color.White
                        ' The focused date's column is filled white before its text is drawn. c色文字
                        ' holds White only for this fill and is reset to black right after.
                        If mフォーカス日付 = i Then
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, 開始のポジション + 2, 1, 開始のポジション + 幅, .pic曜日_日付ゲージ.Height - 1, c色文字, c色文字, 1)
                        End If

                        Dim b祝日 As Boolean = mCashManager.Holiday.IsHoliday(DateSerial(d日付関係.西暦Y_Int(d基準年月), d日付関係.西暦M_Int(d基準年月), i))
                        c色文字 = Color.Black
                        ' Sunday takes precedence over holiday. A Sunday holiday is red without
                        ' the holiday box, a holiday on any other day is red with a box, and a
                        ' Saturday that is not a holiday is blue.
                        If n曜日 = 1 Then
                            c色文字 = Color.FromArgb(195, 64, 64)
                        ElseIf b祝日 = True Then
                            c色文字 = Color.FromArgb(195, 64, 64)
                            fc.gグラフィック関係.draw四角形(g, 開始のポジション + 2, 2, 開始のポジション + 幅 - 2, 16, c色文字, 1)
                        ElseIf n曜日 = 7 Then
                            c色文字 = Color.Blue
                        End If


                        ' The date is centered in its column at x = start + (width − text
                        ' width)/2. For example, a width of 21 and a text width of 11 give an
                        ' offset of 5.
                        fc.gグラフィック関係.draw文字列(g, 開始のポジション + CInt((幅 - sz.Width) / 2), 4, s, c色文字)
                        Dim c黒 As Color = Color.FromArgb(168, 168, 168)
                        Dim c白 As Color = Color.White
                        Call fc.gグラフィック関係.draw直線(g, 開始のポジション + 幅, 4, 開始のポジション + 幅, 15, c黒, 1)
                        Call fc.gグラフィック関係.draw直線(g, 開始のポジション + 幅 + 1, 4, 開始のポジション + 幅 + 1, 15, c白, 1)

                        s = Mid("日月火水木金土", n曜日, 1)
                        sz = fc.gグラフィック関係.calc文字列_高さと幅(g, s, d文字フont)
                        fc.gグラフィック関係.draw文字列(g, 開始のポジション + CInt((幅 - sz.Width) / 2), 20, s, c色文字)

                        ' On the care-level change day, a vertical line in the configured color
                        ' marks the column's left edge from y = 18 down to 60.
                        If i = Myビュー_提供票._My要介護度変更日 Then
                            Call fc.gグラフィック関係.draw直線(g, 開始のポジション + 1, 18, 開始のポジション + 1, 60, Myビュー_提供票._My要介護度変更日_色, 1)

                        End If

                        開始のポジション = 開始のポジション + 幅

                    Next

                Case en.View表示形式.カレンダー
                    Dim 左線 As Integer = 0
                    Dim 上線 As Integer = 0
                    Dim 幅線 As Integer = 0
                    Dim 縦線 As Integer = 0

                    ' Calendar mode labels weekdays only, Sunday first, in seven 102 px columns.
                    ' 左線/102 gives 1..7, and each label starts 70 px left of its separator.
                    For 左線 = 102 To 102 * 7 Step 102
                        Dim s曜 As String = Mid("日月火水木金土", CInt(左線 / 102), 1) & "曜日"
                        Dim c色 As Color = Color.Black
                        If Mid(s曜, 1, 1) = "土" Then
                            c色 = Color.Blue
                        ElseIf Mid(s曜, 1, 1) = "日" Then
                            c色 = Color.FromArgb(198, 64, 64)
                        End If
                        fc.gグラフィック関係.draw文字列(g, 左線 - 70, 3, s曜, c色)

                        fc.gグラフィック関係.draw直線(g, 左線 - 1, 3, 左線 - 1, 14, Color.FromArgb(168, 168, 168), 1)
                        fc.gグラフィック関係.draw直線(g, 左線, 3, 左線, 14, Color.White, 1)

                    Next

            End Select

        End With

        d文字フont.Dispose()
    End Sub

#Region " ヘルパー要件・居宅介護支援事業所 "

#End Region

End Class
