' Draws a one-month grid of period-style schedules (welfare equipment, night-visit and small-scale
' multifunction period schedules, short-stay style entries) inside PictureBox1, with one column
' per day and category-based rows, and turns mouse actions into selection, click, focus,
' double-click and delete events for the host. Schedules arrive through LoadData into the shared
' view manager. Paint calls showAllTimeSchedule, which draws the background, assigns rows with
' f_Make表示行決定List and draws each schedule, writing its pixel rectangle back onto the schedule
' object. On a left-button mouse-up, Calcドット数To時間 reads that stored rectangle for the selected
' schedule and converts it back into start and end dates inside _My当月. Painting therefore has to
' run before such edits are read back.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports xData

Partial Public Class Myビュー_月間_短期系_福祉用具

    ''' <summary>
    ''' Host-facing events. _MyClick and _MyFocus can be raised with Nothing when no schedule is
    ''' under the mouse. _MyDel carries every schedule whose state is selected.
    ''' </summary>
    Public Event _MyWheel(ByVal e As MouseEventArgs)
    Public Event _MyClick(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyDel(ByVal sender As Object, ByVal delList As List(Of c表示用スケジュール_共通))
    Public Event _MyDoubleClick(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyFocus(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyChanged(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)

    Public _My当月 As Date = Nothing
    ''' <summary>
    ''' Day-of-month ranges, inclusive at both ends, highlighted on the first background row.
    ''' drawBackImage reads them only when the medical home-nursing debug flag is on.
    ''' </summary>
    Public _My医療訪問看護_背景色変更_開始日付1 As Integer
    Public _My医療訪問看護_背景色変更_終了日付1 As Integer
    Public _My医療訪問看護_背景色変更_開始日付2 As Integer
    Public _My医療訪問看護_背景色変更_終了日付2 As Integer
    ''' <summary>
    ''' Index of the first visible row. Rows whose index is below it are not drawn, and every drawn
    ''' row is shifted up by this amount.
    ''' </summary>
    Public _MyTop行 As Integer = 0
    ''' <summary>
    ''' Pixel width of one day column and height of one row. Both drawing and the pixel-to-date
    ''' conversion in Calcドット数To時間 use them, so the two must stay in step.
    ''' </summary>
    Public _MyDayWidth As Integer = 21
    Public _MyLineHeight As Integer = 17
    Public _My表示ViewManager As New c表示用スケジュール_短期系と福祉用具

    ''' <summary>
    ''' Last mouse position at which the tooltip was shown. It lets MouseMove skip re-showing the
    ''' same tip when the pointer has not moved.
    ''' </summary>
    Private mToolTipX As Integer = 0
    Private mToolTipY As Integer = 0
    ''' <summary>
    ''' Set by a double-click so the following MouseUp skips the pixel-to-date conversion once and
    ''' then clears the flag.
    ''' </summary>
    Private mIs直前にDoubleClickEventあり As Boolean = False

    ''' <summary>
    ''' The numeric order of these values sets the order of row groups built by f_Make表示行決定List:
    ''' night-visit basic first, then initial addition, then reduction codes, then welfare
    ''' equipment.
    ''' </summary>
    Private Enum enスケジュール_タイプ
        夜間訪問介護_基本 = 0
        初期加算 = 1
        地域密着型_減算系 = 2
        福祉用具 = 3
    End Enum

    '=========================================================================
    '	機能　：コンストラクタ
    '=========================================================================
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _My表示ViewManager.表示用スケジュールリスト = New List(Of c表示用スケジュール_共通)
    End Sub

    ''' <summary>
    ''' Hands the month's schedules to the view manager, which owns the list that painting and
    ''' hit-testing read.
    ''' </summary>
    Public Sub LoadData(ByRef i月間リスト As List(Of c表示用スケジュール_共通))
        _My表示ViewManager.LoadData(i月間リスト)
    End Sub

    ''' <summary>
    ''' Passes the paired plan-or-actual list to the view manager. Per showAllTimeSchedule, a
    ''' display-only list held by the manager is drawn semi-transparent and is not selectable here.
    ''' </summary>
    Public Sub LoadData_ペアとなるプランまたは実績(ByRef i月間リスト As List(Of c表示用スケジュール_共通))
        _My表示ViewManager.LoadData_ペアとなるプランまたは実績(i月間リスト)
    End Sub

    ''' <summary>
    ''' Selects every schedule whose service type and office key both match. With Ctrl held,
    ''' schedules already selected stay selected, so the selection grows; without Ctrl, selected
    ''' schedules that do not match are reset to normal.
    ''' </summary>
    Public Sub SelectSchedule(ByVal syurui As Integer, ByVal FK_Jigyosyo As String)
        If _My表示ViewManager.表示用スケジュールリスト Is Nothing Then Exit Sub
        For Each c As c表示用スケジュール_共通 In _My表示ViewManager.表示用スケジュールリスト
            If c.Isボタン_状態 = en.ボタン_状態.選択中 Then
                ' A type value that fc.ToInt turns into something other than syurui, or a
                ' different office key, counts as a mismatch.
                If fc.ToInt(c.対象_サービス種類, False) <> syurui OrElse c.FK_サービス事業所 <> FK_Jigyosyo Then
                    If (Not My.Computer.Keyboard.CtrlKeyDown) Then c.Isボタン_状態 = en.ボタン_状態.通常
                End If
            Else
                If fc.ToInt(c.対象_サービス種類, False) = syurui AndAlso c.FK_サービス事業所 = FK_Jigyosyo Then c.Isボタン_状態 = en.ボタン_状態.選択中
            End If
        Next
        ' The list is changed in place, so a repaint is needed to show the new selection.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Same selection rule as the overload above, but keyed on the update key. Entries that are
    ''' Nothing are skipped.
    ''' </summary>
    Public Sub SelectSchedule(ByVal i更新キー As String)
        If _My表示ViewManager.表示用スケジュールリスト Is Nothing Then Exit Sub

        For Each c As c表示用スケジュール_共通 In _My表示ViewManager.表示用スケジュールリスト
            If c IsNot Nothing Then
                If c.Isボタン_状態 = en.ボタン_状態.選択中 Then
                    If c.更新キー <> i更新キー AndAlso (Not My.Computer.Keyboard.CtrlKeyDown) Then c.Isボタン_状態 = en.ボタン_状態.通常
                Else
                    If c.更新キー = i更新キー Then c.Isボタン_状態 = en.ボタン_状態.選択中
                End If
            End If
        Next
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Repaints only the picture box, which raises PictureBox1_Paint and redraws the whole grid.
    ''' </summary>
    Public Overrides Sub Refresh()
        Me.PictureBox1.Refresh()
    End Sub

    '=========================================================================
    '	機能　：すべてのスケジュールを描画する
    '-------------------------------------------------------------------------
    '   3.0.4 : 2008/07/25　★重要更新★　他社スケジュールに対応する　
    '=========================================================================
    Private Sub showAllTimeSchedule(ByVal g As Graphics)
        ' The drawing area is the full picture box; width and height are reduced by one so right
        ' and bottom edges fall on the last pixel.
        Dim left As Integer = 0
        Dim width As Integer = Me.PictureBox1.Width - 1
        Dim top As Integer = 0
        Dim height As Integer = Me.PictureBox1.Height - 1

        'backGroundImage描画
        Call drawBackImage(g, 0, top, width, height, _MyLineHeight, 3, _MyDayWidth, _My当月)

        ' The background is drawn even when the list is missing, so the grid stays visible behind
        ' the message.
        If _My表示ViewManager.表示用スケジュールリスト Is Nothing Then
            MsgBox("短期系 リスト Is Null？", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Rows are decided from all three sources at once, so a schedule and its copy source or
        ' display-only partner land on the same row.
        Dim list As New List(Of List(Of c表示用スケジュール_共通))
        list.Add(_My表示ViewManager.表示用スケジュールリスト)
        list.Add(c表示用スケジュール_共通.複写元スケジュールリスト)
        list.Add(_My表示ViewManager.表示のみ_表示用スケジュールリスト)
        Dim 表示行決定List As cSqlString = f_Make表示行決定List(list.ToArray)

        'Datalist表示
        '複写元
        For Each スケジュール As c表示用スケジュール_共通 In _My表示ViewManager.表示用スケジュールリスト
            ' First pass draws normal and selected schedules from the main list. A later pass
            ' redraws every non-normal one, so selected items end up painted over their
            ' neighbours.
            If スケジュール.Isボタン_状態 = en.ボタン_状態.通常 Or スケジュール.Isボタン_状態 = en.ボタン_状態.選択中 Then
                ' Only these period types get their own row; everything else is drawn on the top
                ' line at y = top.
                If スケジュール.Is福祉用具 OrElse スケジュール.Is夜間訪問_期間あり_スケジュール OrElse スケジュール.Is小規模多機能_期間あり_スケジュール Then
                    Dim 行 As Integer = 表示行決定List.FindIndex(スケジュール.更新キー)
                    ' Reduction entries are keyed by service code in the row list rather than by
                    ' update key, so a miss on the update key falls back to the service code.
                    If 0 > 行 Then 行 = 表示行決定List.FindIndex(スケジュール.サービスコード)
                    ' Example: row 2, _MyTop行 0 and a line height of 17 give y = 0 + (2 - 0 + 1) *
                    ' 17 = 51. The +1 keeps row 0 below the top line used by non-row schedules.
                    If 行 >= Me._MyTop行 Then
                        Me.showTimeSchedule(g, スケジュール, 0, top + (行 - Me._MyTop行 + 1) * _MyLineHeight, _MyLineHeight, _MyDayWidth, _My当月)
                    Else
                        'スクロール戻し用
                        スケジュール.top = top + (行 - Me._MyTop行 + 1) * _MyLineHeight
                    End If
                Else
                    Me.showTimeSchedule(g, スケジュール, 0, top, _MyLineHeight, _MyDayWidth, _My当月)
                End If
            End If
        Next

        ' The copy-source list is shared across views. Only welfare equipment is placed by row
        ' here, with no service-code fallback.
        If c表示用スケジュール_共通.複写元スケジュールリスト IsNot Nothing Then
            For Each スケジュール As c表示用スケジュール_共通 In c表示用スケジュール_共通.複写元スケジュールリスト
                If スケジュール.Is福祉用具 Then
                    Dim 行 As Integer = 表示行決定List.FindIndex(スケジュール.更新キー)
                    If 行 >= Me._MyTop行 Then
                        Me.showTimeSchedule(g, スケジュール, 0, top + (行 - Me._MyTop行 + 1) * _MyLineHeight, _MyLineHeight, _MyDayWidth, _My当月)
                    End If
                Else
                    Me.showTimeSchedule(g, スケジュール, 0, top, _MyLineHeight, _MyDayWidth, _My当月)
                End If
            Next
        End If
        '移動先
        For Each スケジュール As c表示用スケジュール_共通 In _My表示ViewManager.表示用スケジュールリスト
            ' Any schedule not in the normal state is drawn again here, after the copy sources, so
            ' it appears on top of them.
            If スケジュール.Isボタン_状態 <> en.ボタン_状態.通常 Then
                If スケジュール.Is福祉用具 OrElse スケジュール.Is夜間訪問_期間あり_スケジュール OrElse スケジュール.Is小規模多機能_期間あり_スケジュール Then
                    Dim 行 As Integer = 表示行決定List.FindIndex(スケジュール.更新キー)
                    If 0 > 行 Then 行 = 表示行決定List.FindIndex(スケジュール.サービスコード)
                    If 行 >= Me._MyTop行 Then
                        Me.showTimeSchedule(g, スケジュール, 0, top + (行 - Me._MyTop行 + 1) * _MyLineHeight, _MyLineHeight, _MyDayWidth, _My当月)
                    End If
                Else
                    Me.showTimeSchedule(g, スケジュール, 0, top, _MyLineHeight, _MyDayWidth, _My当月)
                End If
            End If
        Next
        ' The display-only partner list is drawn last in the semi-transparent mode. The drawing
        ' routines skip the blue selection frame in that mode.
        If _My表示ViewManager.表示のみ_表示用スケジュールリスト IsNot Nothing Then
            For Each スケジュール As c表示用スケジュール_共通 In _My表示ViewManager.表示のみ_表示用スケジュールリスト
                If スケジュール.Is福祉用具 OrElse スケジュール.Is夜間訪問_期間あり_スケジュール OrElse スケジュール.Is小規模多機能_期間あり_スケジュール Then
                    Dim 行 As Integer = 表示行決定List.FindIndex(スケジュール.更新キー)
                    If 0 > 行 Then 行 = 表示行決定List.FindIndex(スケジュール.サービスコード)
                    If 行 >= Me._MyTop行 Then
                        Me.showTimeSchedule(g, スケジュール, 0, top + (行 - Me._MyTop行 + 1) * _MyLineHeight, _MyLineHeight, _MyDayWidth, _My当月, en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール)
                    End If
                Else
                    Me.showTimeSchedule(g, スケジュール, 0, top, _MyLineHeight, _MyDayWidth, _My当月, en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the row order for period schedules: keys are grouped by category in enum order, and
    ''' within a group they keep the order they were met across the input lists. A schedule's row is
    ''' its position in the returned list.
    ''' </summary>
    Public Shared Function f_Make表示行決定List(ByVal i表示対象リスト As List(Of c表示用スケジュール_共通)()) As cSqlString
        '優先度順SqlStringに入れる　入っていないものが表示順
        Dim ssリスト(3) As cSqlString
        For I As Integer = 0 To ssリスト.Length - 1
            ssリスト(I) = New cSqlString
        Next
        For Each スケジュールリスト As List(Of c表示用スケジュール_共通) In i表示対象リスト
            ' Missing lists, such as an empty copy-source list, are skipped rather than failing.
            If スケジュールリスト Is Nothing Then Continue For
            For Each sd As c表示用スケジュール_共通 In スケジュールリスト
                ' The checks run in this order, so a schedule that is both welfare equipment and
                ' another category goes only into the welfare equipment bucket.
                If sd.Is福祉用具 Then
                    ssリスト(enスケジュール_タイプ.福祉用具).Add(sd.更新キー, True, "'", ",", "")
                ElseIf sd.Is夜間訪問_期間あり_スケジュール Then
                    ssリスト(enスケジュール_タイプ.夜間訪問介護_基本).Add(sd.更新キー, True, "'", ",", "")
                ElseIf InStr(sd.サービスコード名称, "初期加算") > 0 Then
                    ssリスト(enスケジュール_タイプ.初期加算).Add(sd.更新キー, True, "'", ",", "")
                ElseIf InStr(sd.サービスコード名称, "利用減算") > 0 OrElse InStr(sd.サービスコード名称, "指示減算") > 0 Then
                    ' Reductions are stored by service code, so all reductions sharing one code
                    ' share a single row.
                    ssリスト(enスケジュール_タイプ.地域密着型_減算系).Add(sd.サービスコード, True, "'", ",", "")
                End If
            Next
        Next

        Dim result As New cSqlString
        ' An entry is placed before all category keys, so the collected keys follow it in the
        ' result.
        result.Add("", "'", ",", "")
        ' Buckets are concatenated in enum order to give the final row sequence.
        For Each ss As cSqlString In ssリスト
            For Each v As String In ss.List
                result.Add(v, True, "'", ",", "")
            Next
        Next
        Return result
    End Function
    '=========================================================================
    '	機能　：スケジュールを描画する
    '-------------------------------------------------------------------------
    '   3.0.0 : 2008/01/12　短期系と夜間訪問の障害者加算起動時間を逆割りするため
    '       引数enスケジュール_表示モード追加 >> 色を淡色にする
    '=========================================================================
    Private Sub showTimeSchedule(ByVal g As Graphics, ByRef sd As c表示用スケジュール_共通, _
                                 ByVal left As Integer, ByVal top As Integer, _
                                 ByVal lineHeight As Integer, ByVal dayWidth As Integer, _
                                 ByVal nengetu As Date, _
                                 Optional ByVal is表示モード As en.スケジュール_表示モード = en.スケジュール_表示モード.表示_通常スケジュール)
        ' Decides whether a schedule belongs on this view and which drawing routine it uses.
        ' Schedules that fail the test are neither drawn nor given a new position.
        With sd
            Dim サービス種類 As Integer = fc.ToInt(.対象_サービス種類, False)

            If .Is福祉用具 OrElse .Is期間あり_スケジュール OrElse .Is保険外_時間指定なし_スケジュール _
            OrElse .Is小規模多機能_宿泊スケジュール OrElse mAdo_Welnolio.Is医療_情報提供療養費スケジュール(.サービスコード) _
            OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(.サービスコード) _
            OrElse .小規模多機能_サービス種別 = en.小規模多機能サービス種別.初期加算 Then '小規模モード用（追加）
                ' Welfare equipment and night-visit period schedules go to the routine that also
                ' prints a label. The rest of the accepted types are drawn as plain bars.
                If .Is福祉用具 OrElse sd.Is夜間訪問_期間あり_スケジュール Then
                    Call drawスケジュール福祉用具(g, sd, left, _
                                            top, lineHeight, dayWidth, nengetu, is表示モード)
                Else
                    Call drawスケジュール短期系(g, sd, left, _
                                            top, lineHeight, dayWidth, nengetu, is表示モード)
                End If
            Else
                Exit Sub
            End If
        End With
    End Sub
    '=========================================================================
    '	機能　：短期系スケジュールを描画する
    '-------------------------------------------------------------------------
    '   3.0.0 : 2008/01/12　短期系と夜間訪問の障害者加算起動時間を逆割りするため
    '       引数enスケジュール_表示モード追加 >> 色を淡色にする
    '   3.0.4 : 2008/09/22　★重要更新★　医療訪問看護時は表示色を変える
    '=========================================================================
    Private Sub drawスケジュール短期系(ByVal g As Graphics, ByRef sd As c表示用スケジュール_共通, _
                                    ByVal left As Integer, ByVal top As Integer, _
                                    ByVal lineHeight As Integer, ByVal dayWidth As Integer, _
                                    ByVal nengetu As Date, _
                                    ByVal is表示モード As en.スケジュール_表示モード)
        With sd
            Dim サービス種類 As Integer = fc.ToInt(.対象_サービス種類, False)
            ' The assertion only reports a start later than the end; drawing goes on with whatever
            ' width results.
            Call fc._Assert(.サービス開始日時 <= .サービス終了日時, _
                "短期系・用具ビュー：drawスケジュール短期系() 開始・終了時間が矛盾 S=" & .サービス開始日時 & " E=" & .サービス終了日時)

            ' Example: start on the 3rd and end on the 5th with a day width of 21 give left = (3 -
            ' 1) * 21 = 42 and width = (2 + 1) * 21 = 63.
            left = (fc.d日付関係.日付D_Int(.サービス開始日時) - 1) * dayWidth
            Dim width As Integer = (DateDiff(DateInterval.Day, .サービス開始日時, .サービス終了日時) + 1) * dayWidth
            ' A null start date gives a zero-width bar just off the left edge, so nothing visible
            ' is drawn.
            If mAdo.isNullDate(.サービス開始日時) Then left = -1 : width = 0

            ' The rectangle is stored on the schedule so later hit-testing and Calcドット数To時間 can
            ' use it.
            .left = left
            .top = top
            .width = width
            .height = lineHeight

            Dim 色用サービス種類 As Integer = サービス種類
            ' For these service type codes, and only when the matching edition is licensed, the
            ' colour comes from the schedule's small-scale multifunction category rather than from
            ' the raw service type.
            If fc.Is小規模多機能版_認証済み AndAlso (サービス種類 = 73 Or サービス種類 = 75) Then
                色用サービス種類 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(.小規模多機能_サービス種別)
            End If
            If fc.Is複合型サービス版_認証済み AndAlso サービス種類 = 77 Then
                色用サービス種類 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(.小規模多機能_サービス種別)
            End If

            Dim t As New g3D_Data
            Dim t表示モード As en.定義_透明度 = en.定義_透明度.不透明
            If is表示モード = en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール Then
                t表示モード = en.定義_透明度.半透明
            End If
            t.表面色 = PropIni.SS_FaceColor(色用サービス種類, t表示モード, False)
            '訪問看護時（医療保険）表示色変更
            If mAdo_Welnolio.Is医療_情報提供療養費スケジュール(sd.サービスコード) OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(sd.サービスコード) Then
                t.表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
            End If
            t.明影色 = PropIni.SS_BrightShadowColor(色用サービス種類, t表示モード, False)
            t.暗影色 = PropIni.SS_DarkShadowColor(色用サービス種類, t表示モード, False)

            ' Other-company schedules are applied last, so their three colours override every
            ' earlier choice.
            If sd.Is他社スケジュール Then
                t.表面色 = PropIni.Get他社スケジュール_表面色
                t.暗影色 = PropIni.Get他社スケジュール_暗影色
                t.明影色 = PropIni.Get他社スケジュール_明影色
            End If

            Call fc.gグラフィック関係.draw3D矩形(g, left, top, left + width - 1, top + lineHeight - 1, t)

            ' The blue inner frame marks selection only in normal mode. It needs a width above one
            ' pixel to have an inside.
            If is表示モード = en.スケジュール_表示モード.表示_通常スケジュール AndAlso sd.Isボタン_状態 = en.ボタン_状態.選択中 Then
                If width > 1 Then
                    Call fc.gグラフィック関係.draw四角形(g, _
                        left + 1, top + 1, left + width - 1 - 1, top + lineHeight - 1 - 1, Color.Blue, 1)
                End If
            End If
        End With
    End Sub
    '=========================================================================
    '	機能　：引数sdの存在する場所に福祉用具を描画する
    '-------------------------------------------------------------------------
    '   3.0.4 : 2008/07/25　★重要更新★　他社スケジュールに対応する　
    '       プランまたは実績　半透明処理を追加
    '=========================================================================
    Private Sub drawスケジュール福祉用具(ByVal g As Graphics, ByRef sd As c表示用スケジュール_共通, _
                                    ByVal left As Integer, ByVal top As Integer, _
                                    ByVal lineHeight As Integer, ByVal dayWidth As Integer, _
                                    ByVal nengetu As Date, _
                                    ByVal is表示モード As en.スケジュール_表示モード)
        With sd
            Dim サービス種類 As Integer = fc.ToInt(.対象_サービス種類, False)
            Call fc._Assert(.サービス開始日時 <= .サービス終了日時, _
                "短期系・用具ビュー：drawスケジュール福祉用具() 開始・終了時間が矛盾 S=" & .サービス開始日時 & " E=" & .サービス終了日時)

            ' The same day-to-pixel mapping as the short-stay routine, so both kinds line up on
            ' the same columns.
            left = (fc.d日付関係.日付D_Int(.サービス開始日時) - 1) * dayWidth
            Dim width As Integer = (DateDiff(DateInterval.Day, .サービス開始日時, .サービス終了日時) + 1) * dayWidth
            If mAdo.isNullDate(.サービス開始日時) Then left = -1 : width = 0

            .left = left  'これをいれないと　隣のセルが表示されない【変更方向不定】
            .top = top
            .width = width  'これをいれないと　隣のセルが表示されない【変更方向不定】
            .height = lineHeight

            ' The geometry is stored before this exit, so a row scrolled above the view still has
            ' its position recorded.
            If top < 0 Then Exit Sub

            ' Text is black normally. In semi-transparent mode it becomes black at alpha 64, so
            ' labels fade along with the bar.
            Dim c As Color = Color.Black
            Dim t As New g3D_Data
            Dim t表示モード As en.定義_透明度 = en.定義_透明度.不透明
            If is表示モード = en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール Then
                t表示モード = en.定義_透明度.半透明
                c = Color.FromArgb(64, 0, 0, 0)
            End If
            t.表面色 = PropIni.SS_FaceColor(サービス種類, t表示モード, False)
            t.明影色 = PropIni.SS_BrightShadowColor(サービス種類, t表示モード, False)
            t.暗影色 = PropIni.SS_DarkShadowColor(サービス種類, t表示モード, False)

            If sd.Is他社スケジュール Then
                t.表面色 = PropIni.Get他社スケジュール_表面色
                t.暗影色 = PropIni.Get他社スケジュール_暗影色
                t.明影色 = PropIni.Get他社スケジュール_明影色
            End If

            Call fc.gグラフィック関係.draw3D矩形(g, left, top, left + width - 1, top + lineHeight - 1, t)

            ' Welfare equipment shows the rental item kind. Other schedules drawn here show the
            ' office name for their service type.
            If sd.Is福祉用具 Then
                Dim 品名 As String = sd.福祉用具_貸与品の種類
                ' With the debug flag on, the product code and name are added in parentheses when
                ' either is non-empty.
                If PropIni.IsDebug_その他情報タブ表示 AndAlso ("" <> sd.福祉用具_商品コード OrElse "" <> sd.福祉用具_商品名) Then
                    品名 &= " (" & sd.福祉用具_商品コード & " " & sd.福祉用具_商品名 & ")"
                End If
                Call fc.gグラフィック関係.draw文字列(g, left + 5, top + 3, 品名, c)
            Else
                Call fc.gグラフィック関係.draw文字列(g, left + 5, top + 3, sd.サービス種類別_サービス事業所名, c)
            End If

            If is表示モード = en.スケジュール_表示モード.表示_通常スケジュール AndAlso sd.Isボタン_状態 = en.ボタン_状態.選択中 Then
                If width > 1 Then
                    Call fc.gグラフィック関係.draw四角形(g, _
                        left + 1, top + 1, left + width - 1 - 1, top + lineHeight - 1 - 1, Color.Blue, 1)
                End If
            End If
        End With
    End Sub
    '=========================================================================
    '	機能　：背景画像を描画する
    '	　　　：left,top,width,height で示す領域を指定した月の、色で
    '	　　　：numOfLines 行表示できるよう背景を描画する。
    '=========================================================================
    Private Sub drawBackImage(ByVal g As Graphics, ByVal left As Integer, ByVal top As Integer, _
                            ByVal width As Integer, ByVal height As Integer, _
                            ByVal lineHeight As Integer, ByVal numOfLines As Integer, _
                            ByVal dayWidth As Integer, ByVal nengetu As Date)
        '休日色
        Dim sunday1 As Color = Color.FromArgb(241, 243, 246)
        ' Two pairs of light grey-blue gradient colours for the highlighted weekday columns.
        Dim sunday2 As Color = Color.FromArgb(231, 234, 238)
        Dim holiday1 As Color = Color.FromArgb(236, 238, 240)
        Dim holiday2 As Color = Color.FromArgb(226, 230, 233)
        ' The number of day columns is the last day of _My当月, for example 30 for a 30-day month.
        Dim dayCount As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月))


        '背景色
        For I As Integer = 0 To 2
            ' Three rows are painted regardless of numOfLines.
            Dim y As Integer = top + I * lineHeight
            Dim c1 As Color = Color.FromArgb(235, 239, 243)
            Dim c2 As Color = Color.FromArgb(247, 249, 252)

            Call fc.gグラフィック関係.draw四角形_グラデーション(g, left, y, width, y + lineHeight - 1, c1, c2)
        Next
        For I As Integer = 1 To dayCount
            ' With Sunday as the first day, DatePart returns 1 for Sunday and 7 for Saturday, so
            ' the first branch shades weekends and the second shades Tuesdays and Thursdays. Other
            ' days keep the row gradient.
            Dim dayWeeks As Integer = DatePart(DateInterval.Weekday, DateSerial(fc.d日付関係.西暦Y_Int(nengetu), fc.d日付関係.西暦M_Int(nengetu), I), FirstDayOfWeek.Sunday)
            Dim c1 As Color
            Dim c2 As Color
            If dayWeeks = 1 Or dayWeeks = 7 Then
                c1 = holiday1
                c2 = holiday2
            ElseIf dayWeeks = 3 Or dayWeeks = 5 Then
                c1 = sunday1
                c2 = sunday2
            Else
                Continue For
            End If
            ' Column x follows the same (day - 1) * _MyDayWidth rule as the schedule bars, so
            ' shading lines up with them.
            Dim x As Integer = (I - 1) * _MyDayWidth
            For j = 0 To 2
                Dim y As Integer = top + j * lineHeight
                ' The gradient colours are passed in reverse order to the row gradient, and the
                ' height is one pixel shorter, leaving the separator line visible.
                Call fc.gグラフィック関係.draw四角形_グラデーション(g, x, y, x + _MyDayWidth - 0, y + lineHeight - 1 - 1, c2, c1)
            Next
        Next
        For j = 0 To 2
            Dim y As Integer = top + j * lineHeight
            Dim c As Color = Color.FromArgb(203, 203, 203)
            ' Grey separator along the bottom pixel of each row.
            Call fc.gグラフィック関係.draw直線(g, left, y + lineHeight - 1, width, y + lineHeight - 1, c, 1)

            '訪問看護（医療保険）の日背景色をかえる
            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                ' The medical home-nursing highlight is applied only to the first row. There j is
                ' 0, so top2 equals y.
                If j = 0 Then
                    Dim top2 As Integer = 0
                    For I As Integer = 1 To dayCount
                        Dim x As Integer = (I - 1) * _MyDayWidth
                        top2 = y + j * lineHeight
                        ' Both ranges are inclusive. Example: start 5 and end 7 fill days 5, 6 and
                        ' 7.
                        If _My医療訪問看護_背景色変更_開始日付1 <= I AndAlso I <= _My医療訪問看護_背景色変更_終了日付1 Then
                            Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, top2, x + _MyDayWidth - 0, top2 + lineHeight - 1 - 1, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, 1)
                        End If
                        If _My医療訪問看護_背景色変更_開始日付2 <= I AndAlso I <= _My医療訪問看護_背景色変更_終了日付2 Then
                            Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, top2, x + _MyDayWidth - 0, top2 + lineHeight - 1 - 1, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, 1)
                        End If
                    Next
                End If
            End If
        Next
        '変更日ライン表示
        If 0 < Myビュー_提供票._My要介護度変更日 Then
            ' The care-level change day comes from a shared field of Myビュー_提供票. A value of zero or
            ' less draws no line.
            Dim x As Integer = (Myビュー_提供票._My要介護度変更日 - 1) * _MyDayWidth
            Dim y As Integer = 0
            Call fc.gグラフィック関係.draw直線(g, x, y, x, y + Me.Height, Myビュー_提供票._My要介護度変更日_色, 1)
        End If

        If Myビュー_提供票._My日割開始日リスト IsNot Nothing Then
            If 0 < Myビュー_提供票._My日割開始日リスト.Count Then
                For Each 日割開始日 As Integer In Myビュー_提供票._My日割開始日リスト
                    ' Prorated start-day lines are shifted one pixel right, so they stay visible
                    ' if they fall on the same day as the care-level line.
                    Dim x As Integer = 1 + (日割開始日 - 1) * _MyDayWidth
                    Dim y As Integer = 0
                    Call fc.gグラフィック関係.draw直線(g, x, y, x, y + Me.Height, Myビュー_提供票._My日割開始日_色, 1)
                Next
            End If
        End If
    End Sub

    '=========================================================================
    '	機能　：スケジュールのスケジュール情報をPicで計算して更新
    '	　　　：描画とは関係なし
    '-------------------------------------------------------------------------
    '	備考　：関連処理があるサービスオプションなし
    '=========================================================================
    Public Function Calcドット数To時間() As c表示用スケジュール_共通
        ' Returns the first selected schedule, or Nothing when none is selected.
        Calcドット数To時間 = Nothing

        For Each sd As c表示用スケジュール_共通 In _My表示ViewManager.表示用スケジュールリスト
            With sd
                If .Isボタン_状態 = en.ボタン_状態.選択中 Then
                    ' Conversion happens only when the schedule has a start date and an empty
                    ' office key. Other selected schedules are returned unchanged.
                    If mAdo.isNullDate(.サービス開始日時) = False AndAlso "" = .FK_サービス事業所 Then
                        '開始時間をドットから時間へ
                        Dim 日 As Integer = CInt((.left + _MyDayWidth - 1) / _MyDayWidth)
                        If 日 = 0 Then 日 = 1
                        .サービス開始日時 = DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), 日)
                        '終了時間をドットから時間へ 日を超えるようなら　日は画面の右端とする
                        Dim 日数 As Integer = CInt(Fix((.width + _MyDayWidth - 1) / _MyDayWidth))
                        If 日数 > 0 Then
                            日数 -= 1
                            .サービス終了日時 = DateAdd(DateInterval.Day, 日数, .サービス開始日時)
                            ' An end past the month's last day is clamped to that day, so a bar
                            ' stretched beyond the grid cannot leave the month.
                            If .サービス終了日時 > fc.d日付関係.月末(_My当月) Then _
                                .サービス終了日時 = fc.d日付関係.月末(_My当月)
                        End If
                    End If
                    Calcドット数To時間 = sd

                    ' Only the first selected schedule is converted, even when several are
                    ' selected.
                    Exit Function
                End If
            End With
        Next
    End Function
#Region " Pictureに対しての処理 "
    Private Sub PictureBox1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseWheel
        ' When the wheel event arrives outside the picture box, focus moves to the parent and no
        ' wheel event is raised to the host.
        If e.X < 0 OrElse PictureBox1.Width < e.X OrElse e.Y < 0 OrElse PictureBox1.Height < e.Y Then
            PictureBox1.Parent.Focus()
            Exit Sub
        End If
        RaiseEvent _MyWheel(e)
        PictureBox1.Focus()
    End Sub
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        If fc._Isデザインモード() Then Exit Sub
        showAllTimeSchedule(e.Graphics)
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' The view manager does the hit-test and selection change. The first argument is True here
        ' and False for double-clicks.
        Dim 対象スケジュール As c表示用スケジュール_共通 = _My表示ViewManager.MouseDown( _
            True, _
            CType(sender, PictureBox), _
            e.Button, _
            e.Location.X, e.Location.Y)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The context menu opens only when the right-clicked schedule is selected. Any other
            ' button raises _MyClick, with Nothing when empty space was clicked.
            If 対象スケジュール IsNot Nothing AndAlso 対象スケジュール.Isボタン_状態 = en.ボタン_状態.選択中 Then
                ContextMenuStrip1.Show(Me, e.X, e.Y)
            End If
        Else
            RaiseEvent _MyClick(Me, 対象スケジュール)
        End If

    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim myPicture As PictureBox = CType(sender, PictureBox)
        Dim 選択中 As c表示用スケジュール_共通 = _My表示ViewManager.MouseMove( _
            True, _
            myPicture, _
            e.Button, _
            e.Location.X, e.Location.Y, False, False)
        ' _MyFocus is raised on every move, including with Nothing, and the box takes focus so
        ' later wheel events reach it.
        RaiseEvent _MyFocus(Me, 選択中)
        PictureBox1.Focus()
        If 選択中 IsNot Nothing Then
            Dim tip As String = c表示用スケジュール_共通.Makeツールチップ情報(選択中)
            'もし今と異なっていれば
            If e.X <> mToolTipX OrElse e.Y <> mToolTipY Then
                mToolTipX = e.X
                mToolTipY = e.Y
                ToolTip1.Show(tip, PictureBox1, e.X + 5, e.Y + 10)
            End If
        Else
            ToolTip1.Hide(PictureBox1)
        End If
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        RaiseEvent _MyFocus(Me, Nothing)
        ToolTip1.Hide(PictureBox1)
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' After a double-click the conversion is skipped, and the manager's MouseUp still runs for
        ' any button.
        If mIs直前にDoubleClickEventあり Then
            mIs直前にDoubleClickEventあり = False
        Else
            ' Other buttons return here, so the manager's MouseUp runs only for left-button
            ' releases in this branch.
            If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

            ' Turns the selected bar's stored pixels into dates before the manager finishes the
            ' mouse-up.
            Dim sd As c表示用スケジュール_共通 = Calcドット数To時間()
        End If
        _My表示ViewManager.MouseUp( _
            CType(sender, PictureBox), _
            e.Button, _
            e.Location.X, e.Location.Y)
    End Sub
    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        ' Set before the hit-test so the MouseUp that follows this double-click skips the
        ' pixel-to-date step.
        mIs直前にDoubleClickEventあり = True
        Dim 対象スケジュール As c表示用スケジュール_共通 = _My表示ViewManager.MouseDown( _
            False, _
            CType(sender, PictureBox), _
            e.Button, _
            e.Location.X, e.Location.Y)
        If 対象スケジュール IsNot Nothing Then
            RaiseEvent _MyDoubleClick(Me, 対象スケジュール)
        End If
    End Sub
    ''' <summary>
    ''' Acts only on the highlighted menu item whose text contains the delete word, and gathers
    ''' every selected schedule, not just the one clicked.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click
        Dim item As ToolStripItem
        For Each item In ContextMenuStrip1.Items
            If item.Selected Then
                If InStr(item.Text, "削除") > 0 Then
                    Dim list As New List(Of c表示用スケジュール_共通)
                    For Each sd As c表示用スケジュール_共通 In _My表示ViewManager.表示用スケジュールリスト
                        If sd.Isボタン_状態 = en.ボタン_状態.選択中 Then list.Add(sd)
                    Next
                    If list.Count > 0 Then
                        ' The menu is closed before the confirmation box so it does not stay open
                        ' behind it. Answering No raises no event.
                        ContextMenuStrip1.Close()
                        If MsgBox("スケジュールを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                        ' The sender passed on is the menu strip, not this control.
                        RaiseEvent _MyDel(sender, list)
                    End If
                End If
            End If
        Next
    End Sub
#End Region
End Class
