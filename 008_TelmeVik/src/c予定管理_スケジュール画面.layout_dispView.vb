' Lays out and paints the schedule screen's panels for the view mode held in mView表示形式: weekly,
' monthly, calendar or provision sheet. The layout routines set visibility, position and
' scroll-bar ranges on the client form's controls. The two paint handlers draw the activity-title
' strip and the hour gauge. The disp routines hand data, the billing month and cell geometry to
' the view controls, then refresh them. The scroll bar of lst週間活動_提供回数 is shared state: layout
' sets its range and start position from the stored top hour, and dispView週間 and dispView月間 read
' its Value to choose the first hour drawn.
Option Strict On
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits TelmeVik.c画面_基本

#Region "メンバ変数"


#End Region


    ''' <summary>
    ''' Sizes and places the activity panel and the list beneath it for the current mode. In weekly
    ''' mode the panel is 152 wide and the scroll bar counts half-hour rows (0–35, large step 12).
    ''' In monthly and provision-sheet modes it is 48 wide and counts whole hours (0–23, large step
    ''' 16). Calendar and other modes change only visibility.
    ''' </summary>
    Private Sub layout計画書の活動状況または回数()
        With クライアントForm.pic計画活動_提供回数

            ' The panel is shown in every mode except calendar, and the list follows the panel.
            ' The plan-reference checkbox appears only in weekly and monthly modes.
            .Visible = (mView表示形式 <> en.View表示形式.カレンダー)
            クライアントForm.lst週間活動_提供回数.Visible = .Visible
            クライアントForm.chk計画書参照.Visible = (mView表示形式 = en.View表示形式.週間 OrElse mView表示形式 = en.View表示形式.月間)

            Select Case mView表示形式
                Case en.View表示形式.週間
                    ' The panel sits directly right of the day/date gauge at the same top. The
                    ' list then copies the panel's left and width, and takes the 24-hour gauge's
                    ' height so its rows line up with the hour bands.
                    .Top = (クライアントForm.pic曜日_日付ゲージ.Top)
                    .Left = (クライアントForm.pic曜日_日付ゲージ.Left + クライアントForm.pic曜日_日付ゲージ.Width)
                    .Height = (34)
                    .Width = 152
                    With クライアントForm.lst週間活動_提供回数
                        .Left = (クライアントForm.pic計画活動_提供回数.Left)
                        .Width = (クライアントForm.pic計画活動_提供回数.Width)
                        .Height = (クライアントForm.picゲージ_24時間.Height)
                        Dim i As Integer
                        ' Each row's internal key becomes its index as text, so row 5 gets "5".
                        ' dispView週間_計画書表示 later rebuilds rows 0–47 with keys in the same form.
                        For i = 0 To .List.Count - 1
                            .List.Item(i).内部キー = CStr(i)
                        Next i
                        ' The range is in half-hour rows, so the stored top hour is doubled when
                        ' the start row is set. For example, top hour 7 starts at row 14.
                        With .VScrollBar1
                            .SmallChange = (2)
                            .LargeChange = (12)
                            .Minimum = (0)
                            .Maximum = (35)
                        End With
                        クライアントForm.lst週間活動_提供回数.SetVScroll_TopIndex(mView週間_Top時間 * 2)
                    End With
                Case en.View表示形式.月間, en.View表示形式.提供票
                    .Top = (クライアントForm.pic曜日_日付ゲージ.Top)
                    .Left = (クライアントForm.pic曜日_日付ゲージ.Left + クライアントForm.pic曜日_日付ゲージ.Width)
                    .Height = (34)
                    .Width = 48
                    With クライアントForm.lst週間活動_提供回数
                        .Left = (クライアントForm.pic計画活動_提供回数.Left)
                        .Width = (クライアントForm.pic計画活動_提供回数.Width)
                        .Height = (クライアントForm.picゲージ_24時間.Height)
                        ' Here the range is in whole hours, so the stored monthly top hour is
                        ' passed on unchanged as the start row.
                        With .VScrollBar1
                            .SmallChange = ((1))
                            .LargeChange = (16)
                            .Minimum = (0)
                            .Maximum = (23)
                        End With
                        クライアントForm.lst週間活動_提供回数.SetVScroll_TopIndex(mView月間_Top時間)
                    End With
                Case en.View表示形式.カレンダー

                Case Else

            End Select

            .Refresh()

        End With
    End Sub

    ''' <summary>
    ''' Paints the title strip of the activity panel. It draws a gradient band from y 0 to 18 and a
    ''' light separator at y 17. A second band runs from 18 to 34, which is the panel height layout
    ''' gives it. Border lines run the full height of the day/date gauge: dark grey with a white
    ''' highlight on the left, and dark grey on the right. Only weekly mode draws a caption.
    ''' </summary>
    Private Sub disp計画活動_提供回数タイトル(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Nothing is drawn at design time, so the designer never reaches the form's runtime state.
        If fc._Isデザインモード() Then Exit Sub

        With クライアントForm
            Dim g As System.Drawing.Graphics = e.Graphics
            Dim GradientUpColor As System.Drawing.Color = New System.Drawing.Color
            Dim GradientLowColor As System.Drawing.Color = New System.Drawing.Color
            Dim 左 As Integer = 0
            Dim 幅 As Integer = .pic計画活動_提供回数.Width

            Dim 上 As Integer = 0
            Dim 縦 As Integer = 0

            縦 = 18
            GradientUpColor = System.Drawing.Color.FromArgb(230, 234, 237)
            GradientLowColor = System.Drawing.Color.FromArgb(212, 216, 220)
            ' The rectangle is passed as two corners, so the right edge is 幅 - 1 rather than a
            ' width.
            fc.gグラフィック関係.draw四角形_グラデーション(g, 左, 上, 左 + 幅 - 1, 縦, GradientLowColor, GradientUpColor)


            上 = 上 + 17
            fc.gグラフィック関係.draw直線(g, 左, 上, 左 + 幅 - 1, 上, System.Drawing.Color.FromArgb(228, 230, 233), 1)
            上 = 上 + 1
            縦 = 16

            GradientUpColor = System.Drawing.Color.FromArgb(231, 235, 238)
            GradientLowColor = System.Drawing.Color.FromArgb(215, 219, 223)
            fc.gグラフィック関係.draw四角形_グラデーション(g, 左, 上, 左 + 幅 - 1, 上 + 縦, GradientLowColor, GradientUpColor)

            上 = (.pic曜日_日付ゲージ.Height - 1)

            ' The vertical borders stop at the day/date gauge height minus one, not at the
            ' 34-pixel band height.
            fc.gグラフィック関係.draw直線(g, 左, 0, 左, 上, System.Drawing.Color.FromArgb(168, 168, 168), 1)
            fc.gグラフィック関係.draw直線(g, 左 + 1, 0, 左 + 1, 上, System.Drawing.Color.White, 1)
            fc.gグラフィック関係.draw直線(g, 左 + 幅 - 1, 0, 左 + 幅 - 1, 上, System.Drawing.Color.FromArgb(168, 168, 168), 1)

            If mView表示形式 = en.View表示形式.週間 Then
                Dim font As System.Drawing.Font
                ' The caption is bold while plan reference is on and regular otherwise.
                ' dispView週間_計画書表示 refreshes the panel so the weight follows the checkbox.
                If .chk計画書参照.Checked Then
                    font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10, System.Drawing.FontStyle.Bold)
                Else
                    font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10, System.Drawing.FontStyle.Regular)
                End If
                fc.gグラフィック関係.draw文字列(g, 5, 10, "主な日常生活上の活動", System.Drawing.Color.Black, font)
                ' A new font is made on every paint, so it is disposed right after the text is
                ' drawn.
                font.Dispose()
            ElseIf mView表示形式 = en.View表示形式.提供票 Then

            End If

        End With
    End Sub

    ''' <summary>
    ''' Shows the hour gauge only in weekly and monthly modes. 408 is 24 bands of 17 px, and 272 is
    ''' 16 bands of 17 px. Both match the 17-px row height that dispView週間 and dispView月間 give their
    ''' views.
    ''' </summary>
    Private Sub layout時間ゲージ()
        Dim pic As System.Windows.Forms.PictureBox = クライアントForm.picゲージ_24時間
        pic.Visible = (mView表示形式 = en.View表示形式.週間 OrElse mView表示形式 = en.View表示形式.月間)
        Select Case mView表示形式
            Case en.View表示形式.週間
                pic.Height = 408
            Case en.View表示形式.月間
                pic.Height = 272
            Case en.View表示形式.カレンダー

            Case en.View表示形式.提供票

        End Select
        pic.Refresh()
        pic = Nothing
    End Sub

    ''' <summary>
    ''' Paints the hour gauge as stacked bands. Band height comes from the matching view's
    ''' _MyTimeHeight, and the first hour comes from the stored top hour for that view. Each band
    ''' gets a gradient and an outline. Hours 8–17 use day colours, hours below 6 or from 22 up use
    ''' deep-night colours, and the rest use night/morning colours.
    ''' </summary>
    Private Sub disp時間ゲージ(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        If fc._Isデザインモード() Then Exit Sub

        With クライアントForm
            Dim g As System.Drawing.Graphics = e.Graphics
            Dim 左 As Integer = 0
            Dim 上 As Integer = 0
            Dim 縦 As Integer = 0
            Dim 幅 As Integer = .picゲージ_24時間.Width
            Dim 一時間 As Integer = 0
            Dim width_目盛 As Integer = 0
            Dim 時刻 As Integer = 0
            Dim color_目盛 As System.Drawing.Color = System.Drawing.Color.FromArgb(209, 210, 179)
            ' The flag flips on every band, and a label is drawn only while it is False. In weekly
            ' mode each hour spans two half-hour bands. With a top hour of 7, band 0 is labelled "
            ' 7", band 1 has no label and raises the hour to 8, and band 2 is labelled " 8".
            Dim b短縮時間 As Boolean = False

            Select Case mView表示形式
                Case en.View表示形式.週間
                    b短縮時間 = False
                    一時間 = .My週間ビュー1._MyTimeHeight
                    時刻 = mView週間_Top時間


                    Dim i As Integer
                    ' Twenty-five bands are drawn, one more than the 24 that fit in 408 px, so the
                    ' last one extends past the bottom.
                    For i = 0 To 24
                        Dim cl_27夜TOP As System.Drawing.Color
                        Dim cd_27夜TOP As System.Drawing.Color
                        cl_27夜TOP = Color_夜朝_明色
                        cd_27夜TOP = Color_夜朝_暗色
                        ' The hour keeps counting past 23. Starting at hour 14, the last band
                        ' reaches 26, which falls in the 22-and-up deep-night colours.
                        If 8 <= 時刻 And 時刻 < 18 Then
                            cl_27夜TOP = Color_日中_明色
                            cd_27夜TOP = Color_日中_暗色
                        ElseIf 時刻 < 6 Or 22 <= 時刻 Then
                            cl_27夜TOP = Color_深夜_明色
                            cd_27夜TOP = Color_深夜_暗色
                        End If
                        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 上, 幅 - 1, 上 + 一時間 - 0, cd_27夜TOP, cl_27夜TOP)
                        width_目盛 = 0
                        ' Only the first band's outline is pulled up one pixel. Afterwards 上 drops
                        ' to -1 before the step, so band tops run 0, 16, 33, 50 and so on, and
                        ' each later outline overlaps the previous bottom edge.
                        If 上 = 0 Then
                            width_目盛 = 1
                        End If
                        fc.gグラフィック関係.draw四角形(g, 0, 上, 幅 - 1, 上 + 一時間 - width_目盛, Color_時間帯_枠色, 1)

                        ' The label sits 7 px above the band top so it straddles the boundary.
                        ' "{0,2}" right-aligns it in two characters, so 7 prints as " 7".
                        If b短縮時間 = False Then fc.gグラフィック関係.draw文字列(g, 1, 上 - 7, String.Format("{0,2}", 時刻), System.Drawing.Color.Black, "Times New Roman", 10, True)
                        b短縮時間 = (b短縮時間 = False)
                        If b短縮時間 = False Then 時刻 = 時刻 + 1
                        If 上 = 0 Then 上 = 上 - 1
                        上 = 上 + (一時間 - 0)

                    Next i
                ' In monthly and provision-sheet modes every band is a full hour and the hour
                ' rises on each band, but labels alternate. An odd top hour starts the flag at
                ' True, so only even hours are labelled. With top hour 7, hours 8, 10 and 12 get
                ' labels.
                Case en.View表示形式.月間, en.View表示形式.提供票
                    時刻 = mView月間_Top時間
                    b短縮時間 = False
                    If 時刻 Mod 2 > 0 Then b短縮時間 = True
                    一時間 = .My月間_スケジュールビュー1._MyTimeHeight


                    Dim i As Integer
                    ' Seventeen bands are drawn against the 16 that fit in the 272-px gauge.
                    For i = 0 To 16
                        Dim cl_27夜TOP As System.Drawing.Color
                        Dim cd_27夜TOP As System.Drawing.Color
                        cl_27夜TOP = Color_夜朝_明色
                        cd_27夜TOP = Color_夜朝_暗色
                        If 8 <= 時刻 And 時刻 < 18 Then
                            cl_27夜TOP = Color_日中_明色
                            cd_27夜TOP = Color_日中_暗色
                        ElseIf 時刻 < 6 Or 22 <= 時刻 Then
                            cl_27夜TOP = Color_深夜_明色
                            cd_27夜TOP = Color_深夜_暗色
                        End If
                        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 上, 幅 - 1, 上 + 一時間 - 0, cd_27夜TOP, cl_27夜TOP)
                        width_目盛 = 0
                        If 上 = 0 Then
                            width_目盛 = 1
                        End If
                        fc.gグラフィック関係.draw四角形(g, 0, 上, 幅 - 1, 上 + 一時間 - width_目盛, Color_時間帯_枠色, 1)

                        If b短縮時間 = False Then fc.gグラフィック関係.draw文字列(g, 1, 上 - 7, String.Format("{0,2}", 時刻), System.Drawing.Color.Black, "Times New Roman", 10, True)
                        b短縮時間 = (b短縮時間 = False)
                        時刻 = 時刻 + 1
                        If 上 = 0 Then 上 = 上 - 1
                        上 = 上 + (一時間 - 0)

                    Next i

                Case en.View表示形式.カレンダー

            End Select
        End With
    End Sub


    ''' <summary>
    ''' Places the per-office unit panel at y 542 and shows it in every mode except weekly. It
    ''' relabels the excess label in dark red. In in-home support mode, the adjustment button
    ''' follows the panel's visibility and gets new text. Otherwise that button and the three
    ''' priority buttons are hidden.
    ''' </summary>
    Private Sub layout事業所別_単位数リスト()

        With クライアントForm.base事業所別_単位数
            .Top = (542)
            .Visible = (mView表示形式 = en.View表示形式.月間 Or mView表示形式 = en.View表示形式.カレンダー Or mView表示形式 = en.View表示形式.提供票)
        End With

        With クライアントForm.lbl自費優先
            .Text = "超過分"
            .Width = 100
            .ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        End With
        クライアントForm.Label14.Visible = False

        If fc.Is居宅支援モード Then

            クライアントForm.btn自費優先順位のクリア.Visible = クライアントForm.base事業所別_単位数.Visible
            クライアントForm.btn自費優先順位のクリア.Text = "超過単位数の調整"
        Else
            クライアントForm.btn自費優先順位のクリア.Visible = False

            クライアントForm.btn自費優先1.Visible = False
            クライアントForm.btn自費優先2.Visible = False
            クライアントForm.btn自費優先3.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The monthly schedule list is hidden only in provision-sheet mode.
    ''' </summary>
    Private Sub layout月間スケジュールリスト()
        With クライアントForm.base月間_スケジュール
            .Visible = (mView表示形式 <> en.View表示形式.提供票)
        End With

    End Sub

    ''' <summary>
    ''' Swaps between the summary tab and the three provision-sheet groups, so exactly one of the
    ''' two sets is visible in the listed modes. Both branches then lay out the care/medical toggle.
    ''' The medical visiting-nursing group is finally set to y 610, given the unit-info group's
    ''' width, and aligned with the month combo.
    ''' </summary>
    Private Sub layout単位数情報_負担額情報グループ()

        With クライアントForm
            Select Case mView表示形式
                Case en.View表示形式.月間, en.View表示形式.週間, en.View表示形式.カレンダー
                    .tab一覧や単位数情報.Visible = True
                    Me.mGrp提供票View_単位数情報.Visible = False
                    Me.mGrp提供票View_負担額情報.Visible = False
                    Me.mGrp提供票View_ショート日数.Visible = False

                    layout介護のみ_医療のみトグルボタン()

                Case en.View表示形式.提供票
                    .tab一覧や単位数情報.Visible = False
                    Me.mGrp提供票View_単位数情報.Visible = True
                    Me.mGrp提供票View_負担額情報.Visible = True
                    Me.mGrp提供票View_ショート日数.Visible = True

                    layout介護のみ_医療のみトグルボタン()


            End Select

            .grp医療訪問看護情報.Top = (610)
            .grp医療訪問看護情報.Width = (Me.mGrp提供票View_単位数情報.Width)
            .grp医療訪問看護情報.Left = (.cmb対象年月.Left)

        End With

    End Sub

    Private Sub dispView週間(ByRef weekList As List(Of c表示用スケジュール_共通))

        With クライアントForm
            Dim g As Myビュー_週間_スケジュール
            g = .My週間ビュー1
            '--------------------------------------------------------------------------
            ' 主な日常生活上の活動 の表示も同時にしてしまう
            '--------------------------------------------------------------------------
            クライアントForm.lst週間活動_提供回数.Refresh()
            g._My当月 = m請求計算情報.請求年月_月初
            ' The weekly scroll bar counts half-hour rows, so halving it gives the top hour.
            ' Integer division drops the half: a value of 3 gives hour 1, and 5 gives hour 2.
            g._MyTop時間 = (クライアントForm.lst週間活動_提供回数.VScrollBar1.Value \ 2)
            ' disp時間ゲージ reads this same _MyTimeHeight to space its bands. The 17 here is what
            ' makes the labels line up with the 408-px gauge.
            g._MyTimeHeight = 17
            g._MyTimeWidth = 78
            g.LoadData(weekList)
            g._Myエラー月表示 = m請求計算情報.Is保険証期限切れ
            g.Refresh()
            g = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Loads plan data into the weekly view, then replaces list rows 0–47 (the day's half-hour
    ''' rows) with the given activity texts. Keys are the row index as text. katudoList must
    ''' therefore hold at least 48 entries. The title panel is repainted last so the caption weight
    ''' matches.
    ''' </summary>
    Private Sub dispView週間_計画書表示(ByRef keikakuWeekList As List(Of c表示用スケジュール_共通), ByRef katudoList() As String)

        With クライアントForm
            Dim g As Myビュー_週間_スケジュール = .My週間ビュー1
            g.LoadData_計画書(keikakuWeekList)
            g.Refresh()
            g = Nothing
            With .lst週間活動_提供回数
                Dim i As Integer
                For i = 0 To 47
                    .List(i) = New cComboData(katudoList(i), CStr(i))
                Next i
                .Refresh()
            End With
            .pic計画活動_提供回数.Refresh()
        End With
    End Sub

    Private Sub dispView月間_ペアとなるプランまたは実績表示(ByRef iScheduleList As List(Of c表示用スケジュール_共通))
        ' Sorts the caller's list in place before loading. The monthly view and the
        ' short-stay/equipment view both receive the same sorted order.
        iScheduleList.Sort(New c予定管理_スケジュール画面.cソート_月間_期間スケジュール())

        With クライアントForm
            Dim g As Myビュー_月間_スケジュール
            g = .My月間_スケジュールビュー1
            g.LoadData_ペアとなるプランまたは実績(iScheduleList)
            g.Refresh()
            g = Nothing

            Dim g_福祉用具 As Myビュー_月間_短期系_福祉用具 = .My月間_短期系_福祉用具ビュー1
            g_福祉用具.LoadData_ペアとなるプランまたは実績(iScheduleList)
            g_福祉用具.Refresh()
            g_福祉用具 = Nothing

        End With

    End Sub

    ''' <summary>
    ''' Calendar cells are 102 px wide and 14 px tall. The billing month and data are set, then the
    ''' expired-insurance flag, then the view is repainted.
    ''' </summary>
    Private Sub dispViewカレンダー(ByRef monthList As List(Of c表示用スケジュール_共通))
        With クライアントForm
            Dim timeHeight As Integer
            Dim timeWidth As Integer
            timeHeight = 14
            timeWidth = 102

            Dim g As Myビュー_カレンダー
            g = .Myビュー_月間_カレンダー1

            g._My当月 = m請求計算情報.請求年月_月初

            g._MyDayWidth = timeWidth
            g._MyDayHeight = timeHeight
            g.LoadData(monthList)
            g._Myエラー月表示 = m請求計算情報.Is保険証期限切れ

            g.Refresh()
            g = Nothing
        End With

    End Sub


    ''' <summary>
    ''' Shows the provision-sheet view at a fixed 930×267. It passes the billing month and the
    ''' expired-insurance flag. It also passes the medical instruction period, whose dates drive the
    ''' background shading for medical services.
    ''' </summary>
    Private Sub dispView提供票(ByRef i請求計算後の提供票リスト As List(Of c請求_基本))
        With クライアントForm
            Dim g As Myビュー_提供票
            g = .Myビュー_提供票1
            g.Visible = True
            g.Width = 930
            g.Height = 267
            g._My当月 = m請求計算情報.請求年月_月初
            If Isプラン = True Then
            Else
            End If

            g._Myエラー月表示 = m請求計算情報.Is保険証期限切れ

            '--------------------------------
            ' 医療系サービスの背景色変更
            g._My医療訪問看護_背景色変更_開始日付1 = m請求計算情報_医療.スケジュール表示用_指示期間開始日
            g._My医療訪問看護_背景色変更_終了日付1 = m請求計算情報_医療.スケジュール表示用_指示期間終了日

            g.Refresh()
            g = Nothing
        End With

    End Sub

    ''' <summary>
    ''' Sorts the month list and loads the monthly view with 17×21-px cells. The first hour is taken
    ''' directly from the shared scroll bar, which counts whole hours in this mode. It then rebuilds
    ''' the short-stay/equipment strip and draws it through dispView月間_短期系と福祉用具.
    ''' </summary>
    Private Sub dispView月間(ByRef monthList As List(Of c表示用スケジュール_共通))

        monthList.Sort(New c予定管理_スケジュール画面.cソート_月間_期間スケジュール())

        With クライアントForm

            Dim timeHeight As Integer
            Dim timeWidth As Integer
            timeHeight = 17
            timeWidth = 21
            Dim g As Myビュー_月間_スケジュール
            g = .My月間_スケジュールビュー1
            g._My当月 = m請求計算情報.請求年月_月初

            g._MyTop時間 = クライアントForm.lst週間活動_提供回数.VScrollBar1.Value
            g._MyTimeHeight = timeHeight
            g._MyDayWidth = timeWidth
            g.LoadData(monthList)
            g._Myエラー月表示 = m請求計算情報.Is保険証期限切れ

            '--------------------------------
            ' 医療系サービスの背景色変更
            g._My医療訪問看護_背景色変更_開始日付1 = m請求計算情報_医療.スケジュール表示用_指示期間開始日
            g._My医療訪問看護_背景色変更_終了日付1 = m請求計算情報_医療.スケジュール表示用_指示期間終了日

            '---------------
            g.Refresh()
            g = Nothing

            '---------------------------------------------------------------------------------
            ' 短期入所と福祉用具貸与 の処理を行う
            '---------------------------------------------------------------------------------
            With .lst月間_短期系_福祉用具
                .BeginUpdate()
                .ListClear()
                ._My行表示_無変化 = True
                Dim List行数 As Integer = 0
                Dim iListArray(0) As List(Of c表示用スケジュール_共通)
                iListArray(0) = monthList
                ' The row count comes from the short-stay/equipment view's own row planner, fed a
                ' one-element array wrapping monthList. It is raised to at least 3, and that many
                ' blank placeholder rows are added.
                List行数 = Myビュー_月間_短期系_福祉用具.f_Make表示行決定List(iListArray).List.Length
                List行数 = Math.Max(3, List行数)
                Dim i As Integer
                For i = 1 To List行数
                    .ListAdd(New cComboData(" ", ""))
                Next
                .EndUpadte()
                With .VScrollBar1
                    Dim left As Integer = .Left
                    Dim top As Integer = .Top
                    .Dock = System.Windows.Forms.DockStyle.None
                    .Left = (31)
                    .Top = (16)
                    .Height = 35
                    .Minimum = (0)
                    ' The scroll bar is docked off and placed by hand at (31,16), 35 px high, with
                    ' range 0 to rows-1. For example, 5 rows give a maximum of 4. Value is reset
                    ' to 0 because the next call reads it as the view's top row, so a reload
                    ' always starts at the first row.
                    .Value = (0)
                    .Maximum = (List行数 - 1)
                    .SmallChange = (1)
                    .LargeChange = 2
                    .Enabled = (List行数 > .LargeChange)
                End With
                .Refresh()

            End With
            '------------------------------------------------
            '前月から延長されてくるもの及び次月に延長されるもの の表示.
            dispView月間_短期系と福祉用具(monthList)

        End With

    End Sub

    ''' <summary>
    ''' Loads the short-stay and equipment-rental strip, including stays carried over from the
    ''' previous month and into the next. The top row comes from the strip list's scroll bar, so
    ''' dispView月間 must set that value first. Line height and day width are the same 17 and 21 that
    ''' dispView月間 uses, so the day columns line up.
    ''' </summary>
    Private Sub dispView月間_短期系と福祉用具(ByRef monthList As List(Of c表示用スケジュール_共通))
        Dim timeHeight As Integer
        Dim timeWidth As Integer
        Dim 当月 As Date
        当月 = fc.d日付関係.月初(mFirstCare_共通情報.Selected基準年月)
        timeHeight = 17
        timeWidth = 21
        With クライアントForm
            '----------------------------
            ' 短期入所・福祉用具貸与

            '----------------------------------
            Dim g As Myビュー_月間_短期系_福祉用具
            g = .My月間_短期系_福祉用具ビュー1
            g._My当月 = m請求計算情報.請求年月_月初
            g._MyTop行 = .lst月間_短期系_福祉用具.VScrollBar1.Value
            g._MyLineHeight = timeHeight
            g._MyDayWidth = timeWidth
            g.LoadData(monthList)

            '--------------------------------
            ' 医療系サービスの背景色変更
            g._My医療訪問看護_背景色変更_開始日付1 = m請求計算情報_医療.スケジュール表示用_指示期間開始日
            g._My医療訪問看護_背景色変更_終了日付1 = m請求計算情報_医療.スケジュール表示用_指示期間終了日

            g.Refresh()
            g = Nothing

        End With

    End Sub


    ''' <summary>
    ''' Sorts the month records and builds per-kind display entries. It counts only entries whose
    ''' internal key is non-empty, then refills the per-kind list. The count label uses
    ''' "{0,3:###}件", so 5 shows as "  5件", and zero prints as spaces because "###" renders nothing
    ''' for 0. The unit label copies the used-units text.
    ''' </summary>
    Private Sub dispList月間スケジュール(ByRef monthList As List(Of c月間DB_データ))
        monthList.Sort(New c予定管理_スケジュール画面.cソート_月間_値比較())
        Dim iList種類別 As New List(Of cComboData)
        make種類別_月間スケジュールリスト(monthList, iList種類別)
        Dim i As cComboData
        Dim my種類別件数 As Integer
        With クライアントForm

            my種類別件数 = 0
            For Each i In iList種類別
                If i.内部キー <> "" Then

                    my種類別件数 += 1
                End If
            Next
            .lbl月間スケジュール_件数.Text = String.Format("{0,3:###}件", my種類別件数)
            .lbl月間スケジュール_単位数.Text = .単位数_利用分.Text
            With .lst種類別_月間スケジュール
                .ListClear()
                .BeginUpdate()
                For Each sCombo As cComboData In iList種類別
                    .ListAdd(sCombo)
                Next sCombo
                .EndUpadte()
            End With

        End With

    End Sub


End Class
