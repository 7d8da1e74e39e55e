' Draws a week of schedule blocks into PictureBox1 and turns mouse actions on them into events for
' the host. There is one column per weekday from Monday to Sunday, and one _MyTimeHeight step for
' each 30 minutes below the _MyTop時間 hour. _My表示ViewManager does the hit testing and drag
' tracking. showTimeSchedule writes each block's pixel rectangle back onto its schedule object,
' and Calcドット数To時間 turns a dragged rectangle back into a weekday, a start and an end on mouse up.
' MouseDown records the block's rectangle in mOrgLeft/mOrgTop/mOrgHeight so that a release that
' barely moved it can be ignored, and -10000 there means no origin. While the shared
' c表示用スケジュール_共通.IsInDrag is not DragNone, blocks are drawn at their stored positions instead of
' from their times.
Option Explicit On

Public Class Myビュー_週間_スケジュール
    Public Event _MyClick(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    ''' <summary>
    ''' Raised from the context menu with every selected schedule after the user confirms; the
    ''' sender passed is the menu strip, not this control.
    ''' </summary>
    Public Event _MyDel(ByVal sender As Object, ByVal delList As List(Of c表示用スケジュール_共通))
    Public Event _MyDoubleClick(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    ''' <summary>
    ''' Raised from MouseUp with the last selected schedule whose weekday or times Calcドット数To時間
    ''' changed.
    ''' </summary>
    Public Event _MyChanged(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通 _
                            )
    ''' <summary>
    ''' Raised only for wheel moves whose pointer lies within PictureBox1's bounds.
    ''' </summary>
    Public Event _MyWheel(ByVal e As System.Windows.Forms.MouseEventArgs)

    Public _My当月 As Date
    ''' <summary>
    ''' Used as the width in pixels of one weekday column; column left edges are multiples of it and
    ''' blocks are drawn one pixel narrower.
    ''' </summary>
    Public _MyTimeWidth As Integer = 78       '１分間の長さ
    ''' <summary>
    ''' Pixels per 30 minutes: the drawing scale is _MyTimeHeight / 30 pixels per minute, so the
    ''' default 17 makes one hour 34 pixels tall.
    ''' </summary>
    Public _MyTimeHeight As Integer = 17      '幾つの幅を高さにするか？
    ''' <summary>
    ''' When True the month label is drawn in translucent red instead of translucent black; LoadData
    ''' clears it.
    ''' </summary>
    Public _Myエラー月表示 As Boolean
    ''' <summary>
    ''' Hour of day placed at y = 0; schedules starting before it get negative tops.
    ''' </summary>
    Public _MyTop時間 As Integer = 0

    ''' <summary>
    ''' Holds the displayed schedule list and the plan list, and does the hit testing for the mouse
    ''' handlers.
    ''' </summary>
    Public _My表示ViewManager As New c表示用スケジュール_共通

    Public Sub New()

        Me.InitializeComponent()

        ' Starts with an empty list so the paint and selection loops have something to iterate
        ' before LoadData is called.
        Me._My表示ViewManager.表示用スケジュールリスト = New List(Of c表示用スケジュール_共通)

        ' The drag state belongs to the class rather than the instance, so a new view clears any
        ' drag state left by another.
        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone

    End Sub

    Public Sub LoadData(ByRef i週間リスト As List(Of c表示用スケジュール_共通))
        Me._My表示ViewManager.LoadData(i週間リスト)
        ' Loading new weekly data clears the red month warning.
        Me._Myエラー月表示 = False
    End Sub

    Public Sub LoadData_計画書(ByRef i計画書_週間リスト As List(Of c表示用スケジュール_共通))
        Me._My表示ViewManager.LoadData_計画書(i計画書_週間リスト)
    End Sub

    '******************************************************************************
    '
    '
    '******************************************************************************
    Public Sub SelectSchedule(ByVal i更新キー As String)

        If Me._My表示ViewManager.表示用スケジュールリスト Is Nothing Then
            Return
        End If

        For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If v Is Nothing = False Then

                If v.Isボタン_状態 = en.ボタン_状態.選択中 Then
                    If v.更新キー <> i更新キー Then
                        ' Holding Ctrl keeps other selections, giving multi-select; without it
                        ' each selected schedule with a different key is deselected.
                        If My.Computer.Keyboard.CtrlKeyDown = False Then
                            v.Isボタン_状態 = en.ボタン_状態.通常
                        End If
                    End If
                Else
                    ' An unselected schedule matching the key becomes selected; one already
                    ' selected with that key stays selected, so repeated calls do not toggle it.
                    If v.更新キー = i更新キー Then
                        v.Isボタン_状態 = en.ボタン_状態.選択中

                    End If
                End If

            End If
        Next

        Me.Refresh()
    End Sub
    '******************************************************************************
    '
    '
    '******************************************************************************
    Public Overrides Sub Refresh()
        ' Only the drawing surface is repainted; its Paint handler redraws every block from the
        ' current state.
        Me.PictureBox1.Refresh()

    End Sub

    Private Sub showAllTimeSchedule(ByVal g As Graphics)
        '******************************************************************************
        '
        '
        '******************************************************************************
        If Me._My表示ViewManager.表示用スケジュールリスト Is Nothing Then
            MsgBox("週間 リスト Is Null？")
            ' Stop halts here under a debugger; the sub then exits without drawing anything.
            Stop
            Exit Sub
        End If

        '全てのスケジュールを表示
        '①[保険外・一日単位サービス]スケジュールを表示
        '②通常サービス(変更状態でない)を表示
        For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If v.Isボタン_状態 <> en.ボタン_状態.通常 Then
                Continue For
            End If
            ' Select Case True matches when either listed expression is True; every other schedule
            ' is left for the next loop.
            Select Case True
                Case v.Is保険外_一回単位_スケジュール OrElse v.Is地域密着型_7X_減算行 _
                    , v.Is小規模多機能_宿泊スケジュール
                Case Else
                    Continue For
            End Select
            Me.showTimeSchedule(g, v)

        Next

        ' Second pass draws the remaining normal-state schedules, skipping those drawn above so
        ' none is drawn twice.
        For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If v.Isボタン_状態 <> en.ボタン_状態.通常 OrElse
                v.Is保険外_一回単位_スケジュール OrElse v.Is地域密着型_7X_減算行 _
                    OrElse v.Is小規模多機能_宿泊スケジュール Then
                Continue For
            End If

            Me.showTimeSchedule(g, v)
        Next

        '複写元スケジュールの表示
        If c表示用スケジュール_共通.複写元スケジュールリスト Is Nothing = False Then
            ' The copy-source list is held by the class, not by this view, and is drawn in the
            ' flat copy-source colours with no text.
            For Each v As c表示用スケジュール_共通 In c表示用スケジュール_共通.複写元スケジュールリスト
                Me.showTimeSchedule(g, v, en.スケジュール_表示モード.表示_複写元スケジュール)
            Next
        End If

        '変更中スケジュールの表示
        For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If v.Isボタン_状態 = en.ボタン_状態.通常 Then
                Continue For
            End If

            Me.showTimeSchedule(g, v)
        Next

        '計画書の期間のスケジュールを半透明で表示
        Dim is未選択状態 As Boolean = True

        For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If v.Isボタン_状態 = en.ボタン_状態.選択中 Then
                is未選択状態 = False
                Exit For
            End If
        Next

        ' With nothing selected, the MouseDown origin is cleared so a later release is not
        ' compared against a stale rectangle.
        If is未選択状態 Then
            ' 通常スケジュール未選択 ---> 計画書スケジュールの描画に利用される左上を設定
            mOrgLeft = -10000
            mOrgTop = -10000
            mOrgHeight = -10000

        End If

        ' Outside the general service-plan mode the plan schedules are overlaid semi-transparently
        ' and the month label is drawn; in that mode neither is drawn.
        If Run.Isサービス計画書_全般() = False Then
            Dim is計画書_半透明 As en.スケジュール_表示モード = en.スケジュール_表示モード.表示_計画書_半透明スケジュール

            If Me._My表示ViewManager.表示用サービス計画書リスト Is Nothing = False Then
                For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用サービス計画書リスト
                    Me.showTimeSchedule(g, v, is計画書_半透明)
                Next
            End If

            showNengetu(g)
        End If

    End Sub

    Private Sub showNengetu(ByVal g As Graphics)
        '******************************************************************************
        '
        '******************************************************************************
        Dim f As New Font("ＭＳ ゴシック", 30, FontStyle.Regular)
        Dim s As String = "月"
        Dim sz1 As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, s, f)
        Dim 月色 As System.Drawing.Color = System.Drawing.Color.FromArgb(64, 0, 0, 0)
        If Me._Myエラー月表示 Then
            月色 = System.Drawing.Color.FromArgb(128, 255, 0, 0)
        End If
        fc.gグラフィック関係.draw文字列(g, CInt(PictureBox1.Width - sz1.Width - 10), 2, s, 月色, f)
        f.Dispose()

        f = New Font("Times New Roman", 40, FontStyle.Bold)
        ' The number comes from _My当月, is drawn bold at 40 points in the same colour, 4 pixels
        ' left of 月 and at y = -10.
        s = CStr(fc.ToInt(Format(Me._My当月, "M"), False))
        Dim sz2 As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, s, f)

        fc.gグラフィック関係.draw文字列(g, _
                        CInt(PictureBox1.Width - sz1.Width - sz2.Width - 10 - 4), _
                        -10, s, 月色, f)
        f.Dispose()
    End Sub

    '******************************************************************************
    ' sd  時間表示にしたいスケジュール
    '******************************************************************************
    Private Sub showTimeSchedule(ByVal g As Graphics, _
                                 ByRef sd As c表示用スケジュール_共通, _
                                 Optional ByVal is表示モード As en.スケジュール_表示モード = en.スケジュール_表示モード.表示_通常スケジュール _
                                    )
        '******************************************************************************
        '
        '******************************************************************************
        Dim clObj As c表示用スケジュール_共通 = sd

        ' Builds one block's rectangle from its weekday and times, or takes it from the object
        ' during a drag, stores it back on the object and draws the 3D button with up to three
        ' text lines. Both print settings below apply only on the care-plan tab; elsewhere they
        ' stay False.
        Dim initSetteiServis As Boolean = False
        Dim is時間表示 As Boolean = False
        If Run.MajorNo = en.タブボタン_番号.居宅サービス計画 Then
            initSetteiServis = PropIni.Is印刷_週間計画書_サービス事業所名なし

            is時間表示 = PropIni.Is印刷_週間計画書_サービス提供時間あり
        End If


        ' The first two characters of the service type give the numeric service kind that drives
        ' colour and label choices below.
        Dim sst As Integer = fc.ToInt(Mid(clObj.対象_サービス種類, 1, 2), False)
        Dim cc事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(clObj.FK_サービス事業所)
        ' Requires that the start is not after the end; the message carries both values.
        fc._Assert(clObj.サービス開始日時 <= clObj.サービス終了日時, _
                    "週間ビュー：showTimeSchedule() 開始・終了時間が矛盾 S=" & _
                    clObj.サービス開始日時 & " E=" & clObj.サービス終了日時)

        Dim stHM As Date = fc.d日付関係.時間HM(clObj.サービス開始日時, False)
        Dim edHM As Date = fc.d日付関係.時間HM(clObj.サービス終了日時, False)

        ' The colour key is normally the service kind, but kinds 73/75 under the small
        ' multi-function edition and kind 77 under the composite edition take it from the
        ' schedule's own service category.
        Dim service_シャドウ色 As Integer = sst
        If fc.Is小規模多機能版_認証済み Then
            If 73 = sst Or 75 = sst Then
                service_シャドウ色 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(clObj.小規模多機能_サービス種別)

            End If
        End If
        If fc.Is複合型サービス版_認証済み Then
            If 77 = sst Then
                service_シャドウ色 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(clObj.小規模多機能_サービス種別)

            End If
        End If

        Dim fcolor As System.Drawing.Color = _
            PropIni.SS_FaceColor(service_シャドウ色 _
                        , en.定義_透明度.不透明 _
                        , clObj.Is通所日付別専用の保険外単独サービス)

        Dim bcolor As System.Drawing.Color = _
            PropIni.SS_BrightShadowColor(service_シャドウ色 _
                        , en.定義_透明度.不透明 _
                        , clObj.Is通所日付別専用の保険外単独サービス)

        Dim dcolor As System.Drawing.Color = _
            PropIni.SS_DarkShadowColor(service_シャドウ色 _
                        , en.定義_透明度.不透明 _
                        , clObj.Is通所日付別専用の保険外単独サービス)

#If DEBUG Then
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            If mAdo_Welnolio.Is医療訪問看護_サービスコード(clObj.サービスコード) Then
                fcolor = mAdo_Welnolio.医療訪問看護_ボタン表面色
                bcolor = mAdo_Welnolio.医療訪問看護_ボタン左上色
                dcolor = mAdo_Welnolio.医療訪問看護_ボタン右下色
            End If
        End If
#End If

        '１分間の長さをドット数に変換する係数 "20" は１時間１分毎に
        '描かれるので２※１０で２０とした
        Dim Ratio As Double = (_MyTimeHeight * 24 * 2) / (24 * 60)
        Dim sT As Integer = CInt(Ratio * DateDiff(DateInterval.Minute, CDate("0:0"), stHM))
        Dim eT As Integer = CInt(Ratio * DateDiff(DateInterval.Minute, CDate("0:0"), CDate(Me._MyTop時間 & ":0")))

        Dim len As Integer = clObj.height
        Dim top As Integer = clObj.top
        Dim left As Integer = clObj.left

        ' Outside a drag the rectangle is rebuilt from the times; during a drag the stored left,
        ' top and height are kept so the block follows the mouse.
        If c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone Then
            Dim 新top As Integer = sT - eT
            Dim 経過分数 As Integer = fc.ToInt(Format(clObj.サービス開始日時, "mm"), False)

            ' Starts on the hour or half hour are floored to a multiple of _MyTimeHeight,
            ' absorbing the separate rounding of sT and eT. Example with height 17 and top hour 8:
            ' 9:00 gives 306 - 272 = 34, already a multiple, so top becomes 33.
            If 経過分数 = 0 Or 経過分数 = 30 Then
                If 新top Mod Me._MyTimeHeight <> 0 Then
                    新top = 新top - (新top Mod Me._MyTimeHeight)
                End If

            End If

            ' The extra pixel up does not change the converted time, since Calcドット数To時間 adds half
            ' a step before dividing (33 + 8 and 34 + 8 both give 2 steps).
            top = 新top - 1

            ' Height covers the full duration; for example 90 minutes at height 17 gives 51
            ' pixels.
            len = CInt(Ratio * DateDiff(DateInterval.Minute _
                    , clObj.サービス開始日時, clObj.サービス終了日時))

            ' The first character of the weekday picks the column: 月 gives 0 and 水 gives 2 *
            ' _MyTimeWidth.
            left = ((InStr("月火水木金土日", Mid(clObj.対象_曜日, 1, 1)) - 1) * Me._MyTimeWidth)

        End If

        ' Zero-length schedules are neither drawn nor given a new rectangle.
        If len > 0 Then
            Dim an3d_data As New xData.g3D_Data

            an3d_data.表面色 = fcolor
            an3d_data.暗影色 = dcolor
            an3d_data.明影色 = bcolor

            ' Colour precedence: another company's schedule first; then copy-source mode (bright
            ' face, dark for both edges); then the plan overlay at half transparency; then a
            ' schedule being changed at high transparency. Otherwise the opaque colours stay.
            If sd.Is他社スケジュール Then
                an3d_data.表面色 = PropIni.Get他社スケジュール_表面色()
                an3d_data.暗影色 = PropIni.Get他社スケジュール_暗影色()
                an3d_data.明影色 = PropIni.Get他社スケジュール_明影色()

            ElseIf is表示モード = en.スケジュール_表示モード.表示_複写元スケジュール Then
                an3d_data.表面色 = bcolor
                an3d_data.暗影色 = dcolor
                an3d_data.明影色 = dcolor

            ElseIf is表示モード = en.スケジュール_表示モード.表示_計画書_半透明スケジュール Then
                an3d_data.表面色 = PropIni.SS_FaceColor(service_シャドウ色 _
                                                        , en.定義_透明度.半透明, False)
                an3d_data.暗影色 = PropIni.SS_DarkShadowColor(service_シャドウ色 _
                                                        , en.定義_透明度.半透明, False)
                an3d_data.明影色 = PropIni.SS_BrightShadowColor(service_シャドウ色 _
                                                        , en.定義_透明度.半透明, False)

            Else
                If sd.Is変更中スケジュール Then
                    an3d_data.表面色 = PropIni.SS_FaceColor(service_シャドウ色 _
                                                            , en.定義_透明度.かなり透明, False)
                    an3d_data.暗影色 = PropIni.SS_DarkShadowColor(service_シャドウ色 _
                                                            , en.定義_透明度.かなり透明, False)
                    an3d_data.明影色 = PropIni.SS_BrightShadowColor(service_シャドウ色 _
                                                            , en.定義_透明度.かなり透明, False)
                End If

            End If

            ' The drawn rectangle is stored on the object; Calcドット数To時間 reads left, top and height
            ' back to compute new times, and a drag redraws from them.
            clObj.left = left
            clObj.top = top
            clObj.width = _MyTimeWidth - 1
            clObj.height = len

            If clObj.Is変更中スケジュール Then
                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + _MyTimeWidth - 1, top + len - 1, an3d_data)
            Else
                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + _MyTimeWidth - 1, top + len - 1, an3d_data)
            End If

            '文字列の描写
            If is表示モード = en.スケジュール_表示モード.表示_通常スケジュール _
                        Or is表示モード = en.スケジュール_表示モード.表示_計画書_半透明スケジュール Then
                Dim sl As Integer = left + 1
                Dim sT2 As Integer = top + 4
                Dim s As String = c請求_基本.Getサービス種類名称(sst, en.Getサービス種類名称_オプション.短縮名)


#If DEBUG Then
                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(clObj.サービスコード) Then
                        s = Replace( _
                                    s, "予防", "")
                    End If

                End If
#End If

                ' Later rules override earlier ones: kind 99 shows its service code name, small
                ' multi-function and composite kinds show their short category name, and kind 76
                ' shows a fixed label.
                If 99 = sst Then
                    s = clObj.サービスコード名称
                End If


                If fc.Is小規模多機能版_認証済み Then
                    If 73 = sst Or 75 = sst Then


                        If clObj.小規模多機能_サービス種別 <> en.小規模多機能サービス種別.未定義 Then
                            s = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(sst, clObj.小規模多機能_サービス種別)

                        End If
                    End If
                End If
                If fc.Is複合型サービス版_認証済み Then
                    If 77 = sst Then
                        s = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(sst, clObj.小規模多機能_サービス種別)

                    End If
                End If

                If 76 = sst Then
                    s = "定期巡回"
                End If

                'express でヘルパー名が記載されているサービスにマークを付加
                If "" <> Trim(clObj.ヘルパー1氏名) _
                OrElse "" <> Trim(clObj.ヘルパー2氏名) Then
                    s = "*" & s
                End If


                Dim 時刻str As String = ""
                Dim jigyosyo_name As String = ""            '２行目のサービス事業所名
                Dim val2_color As Color = Color.FromArgb(128, 128, 255)

                ' The second line defaults to the first six characters of the provider name, uses
                ' the plan display name in general plan mode, and is blank when the provider-name
                ' print setting is on.
                jigyosyo_name = Mid(clObj.サービス種類別_サービス事業所名, 1, 6)
                If Run.Isサービス計画書_全般() Then
                    jigyosyo_name = clObj.サービス計画書表示用_サービス事業所名
                End If
                If initSetteiServis Then
                    jigyosyo_name = ""
                End If

                Dim is時間表示_改めて As Boolean = is時間表示

                ' With time display on and the provider name suppressed, the start-end time moves
                ' into the second line in black and the separate time line is dropped.
                If is時間表示_改めて Then
                    時刻str = fc.d日付関係.時間HM(clObj.サービス開始日時, False) & _
                                                "-" & fc.d日付関係.時間HM(clObj.サービス終了日時, False)

                    If initSetteiServis = True Then
                        jigyosyo_name = 時刻str
                        val2_color = Color.Black
                        時刻str = ""

                        is時間表示_改めて = False
                    End If
                End If

                If len > (_MyTimeHeight * 3) Then
                    sT2 = top + 6
                End If

                Dim 文字_color As System.Drawing.Color = Drawing.Color.Black
                If is表示モード = en.スケジュール_表示モード.表示_計画書_半透明スケジュール Then
                    文字_color = Color.FromArgb(64, 0, 0, 0)
                ElseIf PropIni.IsDebug提供モード_他社スケジュール表示 Then
                    文字_color = PropIni.Get他社スケジュール_文字色()
                End If
                fc.gグラフィック関係.draw文字列(g, sl, sT2, s, 文字_color)

                ' Short blocks pull the lower lines up: by 4 at two steps or less in general plan
                ' mode; otherwise by 3 at exactly two steps, with the provider line blanked below
                ' two steps; by 2 up to three steps. Example: 90 minutes at height 17 gives len
                ' 51, so the provider line lands at top + 4 - 2 + 18 = top + 20 and the time at
                ' top + 34.
                If len <= (_MyTimeHeight * 2) Then
                    If Run.Isサービス計画書_全般() Then
                        sT2 = sT2 - 4
                    Else
                        If len < (_MyTimeHeight * 2) Then
                            jigyosyo_name = ""
                        Else
                            sT2 = sT2 - 3
                        End If
                    End If
                ElseIf len <= (_MyTimeHeight * 3) Then
                    sT2 = sT2 - 2
                End If
                sT2 = sT2 + 18

                Dim serviceN_PosY As Integer = sT2
                Dim timeH_Position As Integer = serviceN_PosY + 14

                ' When time display is on and the provider name is not suppressed, the time takes
                ' the upper slot and the provider name moves 14 pixels below it.
                If initSetteiServis = True Then
                Else
                    If is時間表示_改めて Then
                        timeH_Position = sT2
                        serviceN_PosY = timeH_Position + 14
                    End If
                End If

                fc.gグラフィック関係.draw文字列(g, sl, serviceN_PosY, jigyosyo_name, val2_color)

                If is時間表示_改めて Then
                    fc.gグラフィック関係.draw文字列(g, sl, timeH_Position, 時刻str, 文字_color)
                End If

                ' Selected blocks get a blue outline one pixel inside the button edge.
                If sd.Isボタン_状態 = en.ボタン_状態.選択中 Then
                    If len > 1 Then
                        Dim w As Integer = 1
                        fc.gグラフィック関係.draw四角形(g, left + w, top + w, left + _MyTimeWidth - 1 - w, top + len - 1 - w, Color.Blue, 1)
                    End If
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns each selected block's stored rectangle back into weekday, start and end, snapping to
    ''' 30-minute steps and whole columns after saving the old values in the 更新直前_ fields. Returns
    ''' the last selected schedule whose values changed, or Nothing when none changed or a block is
    ''' still near its MouseDown origin.
    ''' </summary>
    Public Function Calcドット数To時間() As c表示用スケジュール_共通

        Dim 変更対象 As c表示用スケジュール_共通 = Nothing
        For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            Dim cl As c表示用スケジュール_共通 = v

            If cl.Isボタン_状態 <> en.ボタン_状態.選択中 Then
                Continue For
            End If

            cl.更新直前_開始時間 = cl.サービス開始日時
            cl.更新直前_終了時間 = cl.サービス終了日時
            cl.更新直前_曜日 = cl.対象_曜日
            cl.更新直前_HA_サービスコード = cl.サービスコード

            Dim d左, d上, d高さ As Integer
            d左 = (mOrgLeft - cl.left)
            d上 = (mOrgTop - cl.top)
            d高さ = (mOrgHeight - cl.height)

            ' A block under 5 pixels from its origin vertically and under 3 horizontally and in
            ' height counts as a click: the whole call returns Nothing at once and later selected
            ' schedules are not converted.
            If -5 < d上 AndAlso d上 < 5 Then
                If -3 < d左 AndAlso d左 < 3 Then
                    If -3 < d高さ AndAlso d高さ < 3 Then
                        Return Nothing
                    End If

                End If
            End If

            ' Half a step is added, or subtracted for negative tops, so the division rounds to the
            ' nearest step. Example at height 17: top 33 becomes 33 + 8 = 41 (CInt rounds 8.5 to
            ' even), 41 / 17 truncates to 2, so 60 minutes after _MyTop時間.
            Dim 刻み1 As Integer = CInt(Me._MyTimeHeight / 1.0)
            Dim len As Integer = (cl.height + CInt(刻み1 / 2))
            Dim answer_top = 0

            If cl.top < 0 Then
                answer_top = cl.top - CInt(刻み1 / 2)
            Else
                answer_top = cl.top + CInt(刻み1 / 2)
            End If

            ' The * 30 / 30 cancels out, so this is whole steps times 30 minutes; Fix truncates
            ' toward zero, which fits the sign-dependent half step above.
            Dim 時間刻み As Integer = CInt(Fix(answer_top / Me._MyTimeHeight * 30 / 30)) * 30

            Dim newStartTime As DateTime = DateAdd(DateInterval.Minute, 時間刻み, _
                            CDate(Format(cl.サービス開始日時, "yyyy-MM-dd") & " " & Me._MyTop時間 & ":0"))

            Dim 比較時間 As DateTime = cl.サービス開始日時
            比較時間 = DateAdd(DateInterval.Minute, 時間刻み, CDate(fc.d日付関係.西暦YMD(cl.サービス開始日時) & " " & Me._MyTop時間 & ":0"))
            ' A start pushed past midnight is clamped to 0:00 of the original date rather than
            ' moved to the next day.
            If fc.d日付関係.西暦YMD(cl.サービス開始日時) <> _
                fc.d日付関係.西暦YMD(比較時間) Then

                '開始時刻が翌日に跨がるとき
                比較時間 = CDate(fc.d日付関係.西暦YMD(cl.サービス開始日時))
            End If
            cl.サービス開始日時 = 比較時間


            ' Length snaps the same way: height 51 plus 8 is 59, and 59 / 17 truncates to 3,
            ' giving 90 minutes.
            Dim len刻み2 As Integer = CInt(Fix(len / Me._MyTimeHeight * 30 / 30)) * 30

            ' A middle drag keeps the original duration instead of the snapped height.
            If c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragMiddle Then
                len刻み2 = CInt(DateDiff(DateInterval.Minute, cl.更新直前_開始時間, cl.更新直前_終了時間))

            End If

            cl.サービス終了日時 = DateAdd(DateInterval.Minute, len刻み2, cl.サービス開始日時)

            ' Adding half a column before truncating picks the nearest column; at width 78, left
            ' 100 gives (100 + 39) / 78, which truncates to 1, so the weekday index is 2, 火.
            Dim 刻み3 As Integer = CInt(Me._MyTimeWidth / 2)
            Dim left刻み As Integer = CInt(Fix((cl.left + Me._MyTimeWidth - 刻み3) / Me._MyTimeWidth)) * Me._MyTimeWidth

            '左端であっても半分を超えれば次の曜日にカウント
            Dim val = CInt(Fix(left刻み / Me._MyTimeWidth)) + 1
            ' Indexes past Sunday wrap to Monday and indexes below 1 clamp to Monday.
            If val > 7 Then
                val = 1
            End If
            If val < 1 Then
                val = 1
            End If
            cl.対象_曜日 = Mid("月火水木金土日", val, 1) & "曜日"

            ' Any difference in weekday, start or end marks the schedule as being changed and
            ' makes it the return value; a later changed schedule replaces an earlier one.
            If cl.更新直前_曜日 <> cl.対象_曜日 OrElse _
                cl.更新直前_開始時間 <> cl.サービス開始日時 OrElse _
                cl.更新直前_終了時間 <> cl.サービス終了日時 Then

                cl.Is変更中スケジュール = True
                変更対象 = v

                Debug.Print("週間ビュー：変更あり●●●●")

            Else
                Debug.Print("週間ビュー：変更なし★")

            End If

        Next

        Return 変更対象

    End Function

    Private Sub PictureBox1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseWheel
        '******************************************************************************
        'ピクチャボックス外は無視
        '******************************************************************************
        If e.X < 0 OrElse Me.PictureBox1.Width < e.X Then
            Me.PictureBox1.Parent.Focus()
            Return
        End If
        If e.Y < 0 OrElse Me.PictureBox1.Height < e.Y Then
            Me.PictureBox1.Parent.Focus()
            Exit Sub
        End If

        RaiseEvent _MyWheel(e)
        Me.PictureBox1.Focus()

    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Design-time painting is skipped.
        If fc._Isデザインモード() Then
            Exit Sub
        End If
        Me.showAllTimeSchedule(e.Graphics)

    End Sub


    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        '******************************************************************************
        '
        '******************************************************************************
        Dim clObj As c表示用スケジュール_共通 = Me._My表示ViewManager.MouseDown(False, CType(sender, PictureBox), e.Button, e.Location.X, e.Location.Y)

        ' A right click opens the context menu only over a selected schedule, and never records an
        ' origin or raises _MyClick.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If clObj Is Nothing = False Then
                If clObj.Isボタン_状態 = en.ボタン_状態.選択中 Then
                    Me.ContextMenuStrip1.Show(Me, e.X, e.Y)
                End If
            End If
            Exit Sub
        End If

        ' The block's rectangle at press time is the origin Calcドット数To時間 compares against on
        ' release.
        If clObj Is Nothing = False Then
            mOrgLeft = clObj.left
            mOrgTop = clObj.top
            mOrgHeight = clObj.height

        End If

        ' _MyClick is raised for presses on empty space too, with Nothing.
        RaiseEvent _MyClick(Me, clObj)
    End Sub

    ''' <summary>
    ''' Origin rectangle of the block under the last left press; -10000 marks no origin and puts
    ''' every offset in Calcドット数To時間 far outside its tolerance for blocks near the visible area.
    ''' </summary>
    Private mOrgLeft As Integer = -10000
    Private mOrgTop As Integer = -10000
    Private mOrgHeight As Integer = -10000


    ''' <summary>
    ''' Pointer position at which the tooltip was last shown.
    ''' </summary>
    Private mToolTipX As Integer = 0
    Private mToolTipY As Integer = 0

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim clObj As c表示用スケジュール_共通 = Me._My表示ViewManager.MouseMove(False, CType(sender, System.Windows.Forms.PictureBox), e.Button, e.Location.X, e.Location.Y, False, False)
        Me.PictureBox1.Focus()

        If clObj Is Nothing = False Then
            Dim s As String = c表示用スケジュール_共通.Makeツールチップ情報(clObj)
            ' The tooltip is shown again only when the pointer coordinates change, offset 5 right
            ' and 10 down; over empty space it is hidden.
            If e.X <> Me.mToolTipX OrElse e.Y <> Me.mToolTipY Then
                Me.mToolTipX = e.X
                Me.mToolTipY = e.Y
                Me.ToolTip1.Show(s, Me.PictureBox1, e.X + 5, e.Y + 10)
            End If
            Exit Sub
        Else
            Me.ToolTip1.Hide(Me.PictureBox1)
        End If

    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.ToolTip1.Hide(Me.PictureBox1)
        ' Leaving the picture box ends any drag, so the next paint places blocks from their times
        ' again.
        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone

    End Sub

    ''' <summary>
    ''' Set by MouseDoubleClick so that the MouseUp that follows skips the time conversion once.
    ''' </summary>
    Private mIs直前にDoubleClickEventあり As Boolean = False
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        '******************************************************************************
        '
        '******************************************************************************

        If mIs直前にDoubleClickEventあり Then
            mIs直前にDoubleClickEventあり = False
        Else
            If e.Button <> Windows.Forms.MouseButtons.Left Then
                Exit Sub
            End If
            ' The conversion runs before the view manager receives the release, so the drag mode
            ' it reads is the one in effect before the manager handles it.
            Dim FcSc As c表示用スケジュール_共通 = Me.Calcドット数To時間()

            If FcSc Is Nothing = False Then
                ' A real change clears the origin so the next release is not compared against it.
                mOrgLeft = -10000
                mOrgTop = -10000
                mOrgHeight = -10000

                If FcSc.Is変更中スケジュール Then
                    RaiseEvent _MyChanged(Me, FcSc)
                End If
            End If
        End If

        ' The manager receives the release after a double-click or a left release; other buttons
        ' exit earlier and never reach it.
        Me._My表示ViewManager.MouseUp(CType(sender, System.Windows.Forms.PictureBox) _
            , e.Button, e.Location.X, e.Location.Y)
    End Sub

    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        '******************************************************************************
        '
        '******************************************************************************
        mIs直前にDoubleClickEventあり = True

        Dim clObj As c表示用スケジュール_共通 = Me._My表示ViewManager.MouseDown(False, CType(sender, PictureBox), e.Button, e.Location.X, e.Location.Y)

        If clObj Is Nothing Then
            Exit Sub
        End If

        mOrgLeft = -10000
        mOrgTop = -10000
        mOrgHeight = -10000

        RaiseEvent _MyDoubleClick(Me, clObj)

    End Sub

    Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click
        '******************************************************************************
        '
        '******************************************************************************
        Dim dst As Windows.Forms.ToolStripItem
        ' Only the highlighted item whose text contains 削除 acts, and it collects every selected
        ' schedule.
        For Each dst In Me.ContextMenuStrip1.Items
            If dst.Selected Then
                If InStr(dst.Text, "削除") > 0 Then
                    Dim delList As New List(Of c表示用スケジュール_共通)
                    For Each v As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
                        If v.Isボタン_状態 = en.ボタン_状態.選択中 Then
                            delList.Add(v)
                        End If
                    Next

                    If delList.Count > 0 Then
                        Me.ContextMenuStrip1.Close()

                        ' Declining the confirmation leaves the selection and the origin
                        ' unchanged.
                        If MsgBox("スケジュールを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Exit Sub
                        End If

                        mOrgLeft = -10000
                        mOrgTop = -10000
                        mOrgHeight = -10000

                        RaiseEvent _MyDel(sender, delList)

                    End If
                End If
            End If

        Next


    End Sub
End Class
