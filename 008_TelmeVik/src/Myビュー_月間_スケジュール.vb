' Draws one month of schedules on PictureBox1 as a grid, with day columns _MyDayWidth pixels wide
' and hour rows _MyTimeHeight pixels high, and turns mouse edits of the drawn blocks back into
' start and end times. Each paint runs showAllTimeSchedule, which lays down the background, then
' the schedules in layers, then the month label. showTimeSchedule writes each block's pixel left,
' top, width and height back into its c表示用スケジュール_共通 object. Mouse input goes to _My表示ViewManager;
' MouseDown stores the pressed block's geometry in mOrgLeft/Top/Height/Width, and MouseUp calls
' Calcドット数To時間, which compares selected blocks with that geometry, snaps them to half hours and
' days, and raises _MyChanged. Selection lives in each object's Isボタン_状態, and the drag state
' c表示用スケジュール_共通.IsInDrag is shared by the class, so this control resets it on construction and on
' mouse leave.
Imports TelmeVik.xData
Public Class Myビュー_月間_スケジュール
    ' Myビュー_月間_スケジュール
    '
    Public _MyDayWidth As Integer = 21
    ''' <summary>
    ''' Pixel height of one hour row, used with the day width above; a block on day 5 starting at
    ''' 9:00 with _MyTop時間 = 0 is drawn at left 84 and top 152.
    ''' </summary>
    Public _MyTimeHeight As Integer = 17
    '
    ' ----- 当月
    Public _My当月 As DateTime = Nothing
    ''' <summary>
    ''' LoadData sets this to False; while it is True, showNengetu draws the month label in
    ''' half-transparent red instead of translucent black.
    ''' </summary>
    Public _Myエラー月表示 As Boolean
    ''' <summary>
    ''' Inclusive day-of-month ranges whose cells showBackImage fills with the medical home nursing
    ''' background colour, only while IsDebug_訪問看護_医療保険 is on; a range whose start is above its end,
    ''' or that ends below day 1, fills nothing.
    ''' </summary>
    Public _My医療訪問看護_背景色変更_開始日付1 As Integer
    Public _My医療訪問看護_背景色変更_終了日付1 As Integer
    Public _My医療訪問看護_背景色変更_開始日付2 As Integer
    Public _My医療訪問看護_背景色変更_終了日付2 As Integer
    ''' <summary>
    ''' Hour shown at the top row; showTimeSchedule measures block tops from this hour, and
    ''' Calcドット数To時間 adds it back when it turns a top into a time.
    ''' </summary>
    Public _MyTop時間 As Integer = 0
    ''' <summary> スケジュール・時間割提供票 表示情報 </summary>
    ''' <remarks> 全サービスのスケジュールまたは時間割提供票の表示用情報を格納する </remarks>
    Public _My表示ViewManager As New c表示用スケジュール_共通
    ''' <summary>
    ''' Events raised to the host: _MyClick on a press with any button but the right one (clickObj
    ''' may be Nothing), _MyDel after delete is confirmed, _MyDoubleClick on a double click over a
    ''' block, _MyFocus on every mouse move and on leave, and _MyWheel for wheel turns inside the
    ''' picture box.
    ''' </summary>
    Public Delegate Sub _MyClickEventHandler(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyClick As _MyClickEventHandler
    Public Delegate Sub _MyDelEventHandler(ByVal sender As Object, ByVal delList As List(Of c表示用スケジュール_共通))
    Public Event _MyDel As _MyDelEventHandler
    Public Delegate Sub _MyDoubleClickEventHandler(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyDoubleClick As _MyDoubleClickEventHandler
    Public Delegate Sub _MyFocusEventHandler(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyFocus As _MyFocusEventHandler
    Public Delegate Sub _MyWheelEventHandler(ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event _MyWheel As _MyWheelEventHandler

    ''' <summary>
    ''' Geometry of the block pressed in MouseDown; -10000 marks no stored press, which differs from
    ''' any real block's rectangle by far more than the 3-pixel tolerance in Calcドット数To時間.
    ''' </summary>
    Private mOrgLeft As Integer = -10000
    Private mOrgTop As Integer = -10000
    Private mOrgHeight As Integer = -10000
    Private mOrgWidth As Integer = -10000
    ''' <summary>
    ''' Pointer position where the tooltip was last shown, so MouseMove re-shows it only after the
    ''' pointer has moved.
    ''' </summary>
    Private mToolTipX As Integer = 0
    Private mToolTipY As Integer = 0
    ''' <summary>
    ''' Raised from MouseUp with the block whose times Calcドット数To時間 has just rewritten.
    ''' </summary>
    Public Event _MyChanged(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)
    ''' <summary>
    ''' Set by a double click so the MouseUp that follows skips time conversion; that MouseUp clears
    ''' it again.
    ''' </summary>
    Private mIs直前にDoubleClickEventあり As Boolean = False

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' An empty list exists from construction, so painting and selection have a list before
        ' LoadData is called.
        Me._My表示ViewManager.表示用スケジュールリスト = New List(Of c表示用スケジュール_共通)
        ' ----- 全てのスケジュールをDragNone にする
        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone
    End Sub

    ''' <summary>
    ''' Hands the month's schedules to the view manager and clears the error-month flag, so a caller
    ''' that wants the red label must set _Myエラー月表示 after each load.
    ''' </summary>
    Public Sub LoadData(ByRef i月間リスト As List(Of c表示用スケジュール_共通))
        Me._My表示ViewManager.LoadData(i月間リスト)
        Me._Myエラー月表示 = False
    End Sub
    ''' <summary>
    ''' Loads the paired plan-or-result list through the view manager; unlike LoadData it leaves
    ''' _Myエラー月表示 as it is.
    ''' </summary>
    Public Sub LoadData_ペアとなるプランまたは実績(ByRef i月間リスト As List(Of c表示用スケジュール_共通))
        Me._My表示ViewManager.LoadData_ペアとなるプランまたは実績(i月間リスト)
    End Sub

    ''' <summary> サービス種類を選択状態にする </summary>
    ''' <remarks> </remarks>
    Public Sub SelectSchedule(ByVal syurui As Integer, ByVal FK_Jigyosyo As String)
        ' Selects each block that is not selected and whose service type (through fc.ToInt) and
        ' provider key both match. Selected blocks that do not match go back to normal unless Ctrl
        ' is held, so Ctrl adds to the current selection. Blocks that are neither selected nor
        ' matching keep their state.
        If Me._My表示ViewManager.表示用スケジュールリスト Is Nothing Then Exit Sub
        For Each seg月間of内部_共通 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            ' ----- 既に選択中・・・
            If seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.選択中 Then
                ' ----- サービス種類が異なれば、通常にする
                If (fc.ToInt(seg月間of内部_共通.対象_サービス種類, False)) <> syurui OrElse _
                    seg月間of内部_共通.FK_サービス事業所 <> FK_Jigyosyo Then
                    ' ----- [Ctrl]キーが押されていれば、通常を無視する
                    If My.Computer.Keyboard.CtrlKeyDown Then
                    Else : seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.通常
                    End If
                End If
            Else
                ' ----- 通常・・・
                If fc.ToInt(seg月間of内部_共通.対象_サービス種類, False) = syurui AndAlso _
                    seg月間of内部_共通.FK_サービス事業所 = FK_Jigyosyo Then
                    seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.選択中
                End If
            End If
        Next
        Me.Refresh()
    End Sub
    ''' <summary> サービス種類を選択状態にする </summary>
    ''' <remarks> </remarks>
    Public Sub SelectSchedule(ByVal i更新キー As String)
        ' Same selection rule as the overload above, keyed on 更新キー alone; Nothing entries in the
        ' list are skipped here.
        If Me._My表示ViewManager.表示用スケジュールリスト Is Nothing Then Exit Sub
        For Each seg月間of内部_共通 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If seg月間of内部_共通 Is Nothing Then Continue For
            ' ----- 既に選択中・・・
            If seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.選択中 Then
                ' ----- 更新キーが異なれば、通常にする
                If seg月間of内部_共通.更新キー <> i更新キー Then
                    ' ----- [Ctrl]キーが押されていれば、通常を無視する
                    If My.Computer.Keyboard.CtrlKeyDown Then
                    Else : seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.通常
                    End If
                End If
            Else
                ' ----- 通常・・・
                If seg月間of内部_共通.更新キー = i更新キー Then
                    seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.選択中
                End If
            End If
        Next
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Repaints only PictureBox1, where all drawing happens; SelectSchedule relies on this to show
    ''' a changed selection.
    ''' </summary>
    Public Overrides Sub Refresh()
        Me.PictureBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Paint order decides what covers what: the background first, then normal blocks, then the
    ''' shared copy-source list, then every block not in the normal state, so selected blocks sit
    ''' above normal ones. After that the display-only list is drawn half transparent, and the month
    ''' label comes last.
    ''' </summary>
    Private Sub showAllTimeSchedule(ByVal g As Graphics)
        Me.showBackImage(g)
        If Me._My表示ViewManager.表示用スケジュールリスト Is Nothing Then
            MsgBox("月間 リスト Is Null？")
            Stop
            Exit Sub
        End If
        For Each seg月間of内部_共通 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.通常 Then
                Me.showTimeSchedule(g, seg月間of内部_共通)
            End If
        Next
        If c表示用スケジュール_共通.複写元スケジュールリスト IsNot Nothing Then
            For Each sd1 As c表示用スケジュール_共通 In c表示用スケジュール_共通.複写元スケジュールリスト
                Me.showTimeSchedule(g, sd1, en.スケジュール_表示モード.表示_複写元スケジュール)
            Next
        End If
        For Each seg月間of内部_共通 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If Not seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.通常 Then
                Me.showTimeSchedule(g, seg月間of内部_共通)
            End If
        Next
        If Me._My表示ViewManager.表示のみ_表示用スケジュールリスト IsNot Nothing Then
            For Each sd1 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示のみ_表示用スケジュールリスト
                Me.showTimeSchedule(g, sd1, en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール)
            Next
        End If
        ' While any block is selected the stored press geometry is kept; once none is, left, top
        ' and height go back to the -10000 marker.
        Dim isNone選択中 As Boolean = True
        For Each seg月間of内部_共通 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            If seg月間of内部_共通.Isボタン_状態 = en.ボタン_状態.選択中 Then
                isNone選択中 = False
                Exit For
            End If
        Next
        If isNone選択中 = True Then
            Me.mOrgLeft = -10000
            Me.mOrgTop = -10000
            Me.mOrgHeight = -10000
        End If

        ' The month label is drawn only while a user key is set in mFirstCare_共通情報.
        If mFirstCare_共通情報.Selected利用者Key <> "" Then
            showNengetu(g)

        End If
    End Sub

    ''' <summary>
    ''' bas = -1 lifts every row by one pixel, so row h spans y = 17h - 1 to 17h + 16. Day columns,
    ''' hour lines, optional medical nursing fills and then the vertical marker lines from Myビュー_提供票
    ''' are drawn over the hourly bands in that order.
    ''' </summary>
    Private Sub showBackImage(ByVal g As Graphics)
        Dim startY As Integer = 0

        Dim endTime As Integer

        Dim startX As Integer = 0
        Dim width As Integer = MyClass.Width
        Dim height As Integer = MyClass.Height
        Dim bas As Integer = -1

        Dim col_border As Color = Color.FromArgb(203, 203, 203)


        Dim clo_time1 As Color
        Dim clo_time2 As Color
        Dim color_sun_day1 As Color = Color.FromArgb(231, 234, 238)
        Dim color_sun_day2 As Color = Color.FromArgb(241, 243, 246)
        Dim color_sat_day1 As Color = Color.FromArgb(226, 230, 233)
        Dim color_sat_day2 As Color = Color.FromArgb(236, 238, 240)

        '時間ごとの背景を描く
        Dim i時 As Integer = 0
        Dim atop As Integer = 0
        Dim abottom As Integer = 0
        ' Exactly 16 hour rows are drawn whatever the control height, counted from the top of the
        ' picture and not from _MyTop時間.
        For i時 = 0 To 15
            clo_time1 = Color.FromArgb(235, 239, 243)
            clo_time2 = Color.FromArgb(247, 249, 252)
            atop = bas + i時 * Me._MyTimeHeight
            abottom = atop + Me._MyTimeHeight

            fc.gグラフィック関係.draw四角形_グラデーション(g, startX, atop, startX + width, abottom, clo_time1, clo_time2)

        Next i時
        '--------------------------------------------
        '曜日ごとの背景を描く
        '--------------------------------------------
        endTime = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月))

        Dim start曜日色1 As Color
        Dim start曜日色2 As Color
        Dim select曜日 As Integer

        Dim aLeat As Integer = 0
        Dim i日 As Integer = 0
        ' endTime is the month-end day of _My当月, for example 31 for a 31-day month. The column for
        ' day d starts at x = (d - 1) * _MyDayWidth, so day 3 starts at 42.
        For i日 = 1 To endTime

            select曜日 = fc.d日付関係.曜日_Index(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), i日), True)

            start曜日色1 = Nothing

            start曜日色2 = Nothing
            ' Day indexes 1 and 7 use one palette and 3 and 5 the other; any other index draws no
            ' column, so the hourly band shows through.
            If 1 = select曜日 Or 7 = select曜日 Then
                start曜日色1 = color_sat_day2

                start曜日色2 = color_sat_day1
            ElseIf 3 = select曜日 Or 5 = select曜日 Then
                start曜日色1 = color_sun_day2


                start曜日色2 = color_sun_day1
            Else
                Continue For
            End If


            aLeat = (i日 - 1) * Me._MyDayWidth

            Dim aihtu As Integer = 0
            For aihtu = 0 To 15
                abottom = bas + aihtu * Me._MyTimeHeight
                ' Each cell runs from the row top to top + 15, stopping one pixel above that row's
                ' hour line at top + 16.
                fc.gグラフィック関係.draw四角形_グラデーション(g, aLeat, abottom, aLeat + Me._MyDayWidth - 0, abottom + Me._MyTimeHeight - 1 - 1, start曜日色2, start曜日色1)
            Next aihtu
        Next i日

        For i時 = 0 To 15
            ' 時間のバー
            abottom = bas + i時 * Me._MyTimeHeight + Me._MyTimeHeight - 1
            ' The hour line sits on the last pixel of each row: y = 15 for row 0 and y = 32 for
            ' row 1.
            fc.gグラフィック関係.draw直線(g, startX, abottom, width, abottom, col_border, 1)

            ' Days inside either configured range get a solid fill on every hour row. The fill is
            ' drawn after the day gradients, so it covers them.
            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                ' ----- 色付け日付・・・該当する色を色付
                Dim i日_1 As Integer

                For i日_1 = 1 To endTime
                    aLeat = (i日_1 - 1) * Me._MyDayWidth
                    abottom = bas + i時 * Me._MyTimeHeight

                    If Me._My医療訪問看護_背景色変更_開始日付1 <= i日_1 AndAlso i日_1 <= Me._My医療訪問看護_背景色変更_終了日付1 Then
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, aLeat, abottom, aLeat + Me._MyDayWidth - 0, abottom + Me._MyTimeHeight - 1 - 1, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, 1)
                    End If

                    If Me._My医療訪問看護_背景色変更_開始日付2 <= i日_1 AndAlso i日_1 <= Me._My医療訪問看護_背景色変更_終了日付2 Then
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, aLeat, abottom, aLeat + Me._MyDayWidth - 0, abottom + Me._MyTimeHeight - 1 - 1, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, mAdo_Welnolio.Get医療訪問看護_ビュー背景色, 1)
                    End If
                Next i日_1

            End If
        Next i時
        ' 要介護度変更 線
        If 0 < Myビュー_提供票._My要介護度変更日 Then
            ' A positive _My要介護度変更日 draws a full-height line at the left edge of that day's
            ' column; day 10 gives x = 189.
            Dim aX As Integer
            Dim aLineTop As Integer
            aX = (Myビュー_提供票._My要介護度変更日 - 1) * Me._MyDayWidth
            aLineTop = 0
            fc.gグラフィック関係.draw直線(g, aX, aLineTop, aX, aLineTop + Me.Height, Myビュー_提供票._My要介護度変更日_色, 1)
        End If
        ' Each day-split start day gets a full-height line one pixel right of its column edge, so
        ' day 10 gives x = 190.
        If Myビュー_提供票._My日割開始日リスト IsNot Nothing AndAlso 0 < Myビュー_提供票._My日割開始日リスト.Count Then
            For Each j日 As Integer In Myビュー_提供票._My日割開始日リスト
                Dim aX As Integer
                Dim aLineTop As Integer
                aX = 1 + (j日 - 1) * Me._MyDayWidth
                aLineTop = 0
                fc.gグラフィック関係.draw直線(g, aX, aLineTop, aX, aLineTop + Me.Height, Myビュー_提供票._My日割開始日_色, 1)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Places the label in the top-right corner. 月 is drawn in 30-pt MS Gothic 10 px from the right
    ''' edge, then the month number in 40-pt bold Times New Roman to its left, raised to y = -10.
    ''' Both use black at alpha 64, or red at alpha 128 when _Myエラー月表示 is set, and each font is
    ''' disposed right after use.
    ''' </summary>
    Private Sub showNengetu(ByVal g As Graphics)
        ' ===== 年月表示
        Dim asize As SizeF
        Dim bsize As SizeF
        '
        Dim aName As String
        Dim useFont As Font
        Dim color扱い月 As Color
        '
        useFont = New Font("ＭＳ ゴシック", 30, FontStyle.Regular)
        aName = "月"
        asize = fc.gグラフィック関係.calc文字列_高さと幅(g, aName, useFont)
        color扱い月 = Color.FromArgb(64, 0, 0, 0)
        If Me._Myエラー月表示 Then
            ' 上記の条件以外はエラー
            color扱い月 = Color.FromArgb(128, 255, 0, 0)
        End If
        fc.gグラフィック関係.draw文字列(g, Me.PictureBox1.Width - asize.Width - 10, 2, aName, color扱い月, useFont)
        useFont.Dispose()
        useFont = New Font("Times New Roman", 40, FontStyle.Bold)
        aName = fc.ToInt(Format(Me._My当月, "M"), False)
        bsize = fc.gグラフィック関係.calc文字列_高さと幅(g, aName, useFont)
        ' The number's x is PictureBox1.Width - width of 月 - number width - 14, which leaves a
        ' 4-pixel gap before 月.
        fc.gグラフィック関係.draw文字列(g, Me.PictureBox1.Width - asize.Width - bsize.Width - 10 - 4, -10, aName, color扱い月, useFont)
        useFont.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one block and stores its on-screen rectangle back into sd; Calcドット数To時間 later reads
    ''' these stored values.
    ''' </summary>
    Private Sub showTimeSchedule(ByVal g As Graphics, ByRef sd As c表示用スケジュール_共通, _
                                         Optional ByVal is表示モード As en.スケジュール_表示モード = en.スケジュール_表示モード.表示_通常スケジュール)

        Dim with1 As c表示用スケジュール_共通 = sd
        Dim サービス種類 As Integer = fc.ToInt(with1.対象_サービス種類, False)
        ' Welfare equipment, period-type and untimed non-insurance schedules, 小規模多機能 stay
        ' schedules and the two medical fee service codes checked below are not drawn.
        If with1.Is福祉用具 OrElse with1.Is期間あり_スケジュール OrElse with1.Is保険外_時間指定なし_スケジュール Then
            Exit Sub
        Else
            If (Not with1.Is小規模多機能_宿泊スケジュール) AndAlso (Not mAdo_Welnolio.Is医療_情報提供療養費スケジュール(with1.サービスコード)) AndAlso
               (Not mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(with1.サービスコード)) Then
            Else
                Exit Sub
            End If
        End If

        Dim cashJigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(with1.FK_サービス事業所)
        fc._Assert(with1.サービス開始日時 <= with1.サービス終了日時, "月間ビュー：showTimeSchedule() 開始・終了時間が矛盾 S=" & with1.サービス開始日時 & " E=" & with1.サービス終了日時)
        Dim start時間 As DateTime = fc.d日付関係.時間HM(with1.サービス開始日時, False)
        Dim end時間 As DateTime = fc.d日付関係.時間HM(with1.サービス終了日時, False)
        ' The colour key is the service type. For 73 or 75 under the 小規模多機能 licence flag, and for
        ' 77 under the 複合型 flag, it is replaced by the colour type mapped from 小規模多機能_サービス種別.
        Dim 色決めサービス種類 As Integer = サービス種類
        If fc.Is小規模多機能版_認証済み AndAlso (サービス種類 = 73 Or サービス種類 = 75) Then
            色決めサービス種類 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(with1.小規模多機能_サービス種別)
        End If
        If fc.Is複合型サービス版_認証済み AndAlso 77 = サービス種類 Then
            色決めサービス種類 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(with1.小規模多機能_サービス種別)
        End If
        Dim Color表面 As Color = PropIni.SS_FaceColor(色決めサービス種類, en.定義_透明度.不透明, with1.Is通所日付別専用の保険外単独サービス)
        Dim Color左上 As Color = PropIni.SS_BrightShadowColor(色決めサービス種類, en.定義_透明度.不透明, with1.Is通所日付別専用の保険外単独サービス)
        Dim Color右下 As Color = PropIni.SS_DarkShadowColor(色決めサービス種類, en.定義_透明度.不透明, with1.Is通所日付別専用の保険外単独サービス)
        ' Under the medical nursing debug setting, medical home nursing service codes take their
        ' own three button colours in place of the type colours.
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            If mAdo_Welnolio.Is医療訪問看護_サービスコード(with1.サービスコード) Then
                Color表面 = mAdo_Welnolio.医療訪問看護_ボタン表面色
                Color左上 = mAdo_Welnolio.医療訪問看護_ボタン左上色
                Color右下 = mAdo_Welnolio.医療訪問看護_ボタン右下色
            End If
        End If
        ' Pixels per minute: 17 * 24 / 1440 = 17/60, about 0.283, so one hour fills one row.
        Dim aHeight As Double = (Me._MyTimeHeight * 24 * 1) / (60 * 24)

        ' A 9:00 start gives 540 * 17/60 = 153 pixels from midnight; with _MyTop時間 = 8 the origin
        ' on the next line is 136, leaving s差 = 17.
        Dim start時間top As Integer = aHeight * (DateDiff(DateInterval.Minute, CDate("0:0"), start時間))
        Dim 描画開始top As Integer = aHeight * (DateDiff(DateInterval.Minute, CDate("0:0"), CDate(Me._MyTop時間 & ":0")))
        Dim height As Integer = with1.height
        Dim top As Integer = with1.top
        Dim left As Integer = with1.left
        ' Geometry is recomputed from the times only when no drag is under way; during a drag the
        ' left, top and height already stored on the object are drawn unchanged.
        If c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone Then

            Dim s差 As Integer = start時間top - 描画開始top
            Dim 分 As Integer = fc.ToInt(Format(with1.サービス開始日時, "mm"), False)

            ' A start on the hour whose offset is not a multiple of the row height is pulled back
            ' to the row boundary; s差 = 155 becomes 153.
            If 分 = 0 AndAlso s差 Mod Me._MyTimeHeight <> 0 Then
                s差 = s差 - (s差 Mod Me._MyTimeHeight)
            End If

            ' top is one pixel above the row boundary, in line with bas = -1 in showBackImage;
            ' 9:00 with _MyTop時間 = 0 gives 152.
            top = s差 - 1
            ' A 90-minute service gives 90 * 17/60 = 25.5, which is stored as 26 because the
            ' Double-to-Integer conversion rounds half to even.
            height = aHeight * (DateDiff(DateInterval.Minute, with1.サービス開始日時, with1.サービス終了日時))
            ' A start on day 5 gives left = 4 * 21 = 84.
            left = ((fc.d日付関係.日付D_Int(with1.サービス開始日時)) - 1) * Me._MyDayWidth

        End If


        ' A zero-length service has height 0, so it is not drawn and its stored rectangle is not
        ' updated.
        If height > 0 Then
            Dim data1 As New g3D_Data
            data1.表面色 = Color表面
            data1.暗影色 = Color右下
            data1.明影色 = Color左上
            ' Colour priority: another company's schedule first, then copy-source mode (surface
            ' takes the light-shadow colour), then half-transparent plan-or-result mode, then a
            ' block being changed, drawn very transparent.
            If sd.Is他社スケジュール Then
                data1.表面色 = PropIni.Get他社スケジュール_表面色
                data1.暗影色 = PropIni.Get他社スケジュール_暗影色
                data1.明影色 = PropIni.Get他社スケジュール_明影色
            ElseIf is表示モード = en.スケジュール_表示モード.表示_複写元スケジュール Then
                data1.表面色 = Color左上
                data1.暗影色 = Color右下
                data1.明影色 = Color右下
            ElseIf is表示モード = en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール Then
                data1.表面色 = PropIni.SS_FaceColor(色決めサービス種類, en.定義_透明度.半透明, False)
                data1.暗影色 = PropIni.SS_DarkShadowColor(色決めサービス種類, en.定義_透明度.半透明, False)
                data1.明影色 = PropIni.SS_BrightShadowColor(色決めサービス種類, en.定義_透明度.半透明, False)
            ElseIf sd.Is変更中スケジュール Then
                data1.表面色 = PropIni.SS_FaceColor(色決めサービス種類, en.定義_透明度.かなり透明, False)
                data1.暗影色 = PropIni.SS_DarkShadowColor(色決めサービス種類, en.定義_透明度.かなり透明, False)
                data1.明影色 = PropIni.SS_BrightShadowColor(色決めサービス種類, en.定義_透明度.かなり透明, False)
            End If
            ' Calcドット数To時間 compares these stored values with the mOrg geometry and converts them
            ' back to times; the stored width is one pixel less than the column.
            with1.left = left
            with1.top = top
            with1.width = Me._MyDayWidth - 1
            with1.height = height
            If with1.Is変更中スケジュール Then
                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + Me._MyDayWidth - 1, top + height - 1, data1)
            Else
                fc.gグラフィック関係.draw3Dボタン(g, left, top, left + Me._MyDayWidth - 1, top + height - 1, data1)
            End If


            Dim msg As String = ""
            ' The marker is * when either helper name is non-blank, and 〆 goes in front when a
            ' closing record exists, giving at most 〆*.
            If "" <> Trim(with1.ヘルパー1氏名) OrElse "" <> Trim(with1.ヘルパー2氏名) Then
                msg = "*" & msg
            End If
            If with1.Is〆記録あり Then
                msg = "〆" & msg
            End If

            Dim msgColor As Color = Color.FromArgb(96, 96, 96)
            ' Single-day non-insurance day-service blocks use their own text colour in 9-pt MS
            ' Gothic, two pixels lower than other blocks' text.
            If with1.Is通所日付別専用の保険外単独サービス Then
                msgColor = PropIni.SS_文字色_通所日付別専用の保険外単独サービス_月間個人XX画面
                fc.gグラフィック関係.draw文字列(g, left + 2, top + 4, msg, msgColor, "ＭＳ ゴシック", 9, True)
            Else
                fc.gグラフィック関係.draw文字列(g, left + 2, top + 2, msg, msgColor)
            End If
            ' The blue selection border is drawn only in normal or half-transparent mode and only
            ' when height is over 1, inset one pixel on every side.
            If (is表示モード = en.スケジュール_表示モード.表示_通常スケジュール) Or (is表示モード = en.スケジュール_表示モード.表示_プランまたは実績_半透明スケジュール) Then

                If sd.Isボタン_状態 = en.ボタン_状態.選択中 Then

                    If 1 < height Then
                        fc.gグラフィック関係.draw四角形(g, left + 1, top + 1, left + Me._MyDayWidth - 1 - 1, top + height - 1 - 1, Color.Blue, 1)
                    End If
                End If
            End If
        End If
        with1 = Nothing
    End Sub
    ''' <summary>
    ''' Maps a block's left back to a day of _My当月 by snapping to the nearest column. i半日 is 10,
    ''' since 10.5 rounds half to even. A left of 73 gives Fix(84 / 21) = 4, which is day 5, while
    ''' 72 gives Fix(83 / 21) = 3, which is day 4. The result is clamped to day 1 through month end,
    ''' so a block dragged past either edge lands on the first or last day.
    ''' </summary>
    Public Function Calcドット数To日付(ByVal i表示用スケジュール As c表示用スケジュール_共通) As DateTime
        Dim aX As Integer = 0
        Dim aHi As Integer = 0
        Dim i半日 As Integer = Me._MyDayWidth / 2

        aX = Fix((i表示用スケジュール.left + Me._MyDayWidth - i半日) / Me._MyDayWidth) * Me._MyDayWidth

        aHi = CInt(Fix(aX / Me._MyDayWidth)) + 1

        Dim iEndDay As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月))

        If aHi < 1 Then
            aHi = 1
        ElseIf iEndDay < aHi Then
            aHi = iEndDay
        End If
        ' ----- 
        Dim ret As DateTime = New DateTime(Me._My当月.Year, Me._My当月.Month, aHi)
        Return ret
    End Function
    ''' <summary>
    ''' Turns the selected blocks' dragged rectangles into new start and end times and returns the
    ''' last block whose times changed, or Nothing. It needs the geometry stored by MouseDown. The
    ''' first selected block within 3 pixels of it in all four values ends the whole call with
    ''' Nothing.
    ''' </summary>
    Public Function Calcドット数To時間() As c表示用スケジュール_共通
        Dim ret As c表示用スケジュール_共通 = Nothing
        Dim seg月間of内部_共通 As c表示用スケジュール_共通
        Dim aY As DateTime
        Dim aX1 As Integer
        Dim aX1date As Integer
        Dim sX As Long
        Dim sY As Long

        For Each seg月間of内部_共通 In Me._My表示ViewManager.表示用スケジュールリスト
            With seg月間of内部_共通
                If .Isボタン_状態 = en.ボタン_状態.選択中 Then
                    ' Every selected block is measured against the single press geometry stored in
                    ' MouseDown.
                    Dim 移動量X As Integer = Me.mOrgLeft - .left
                    Dim 移動量Y As Integer = Me.mOrgTop - .top
                    Dim Height移動量 As Integer = Me.mOrgHeight - .height
                    Dim width移動量 As Integer = Me.mOrgWidth - .width
                    ' ----- XY及び大きさ変更無しの場合
                    If (-3 < 移動量Y AndAlso 移動量Y < 3) AndAlso (-3 < 移動量X AndAlso 移動量X < 3) AndAlso _
                       (-3 < Height移動量 AndAlso Height移動量 < 3) AndAlso (-3 < width移動量 AndAlso width移動量 < 3) Then
                        Return Nothing
                    End If
                    ' ----- プロパティ数値最新化
                    .更新直前_開始時間 = .サービス開始日時
                    .更新直前_終了時間 = .サービス終了日時
                    .更新直前_HA_サービスコード = .サービスコード


                    ' ----- 新規スケジュールの場合
                    If mAdo.isNullDate(.サービス開始日時) Then
                        Continue For
                    End If

                    ' ----- 時間決定
                    Dim hokan As Integer = Me._MyTimeHeight / 2
                    Dim 高さadd半分 As Integer = .height + CInt(hokan / 2)
                    Dim ptableY As Integer = 0
                    If .top < 0 Then
                        ptableY = .top - CInt(hokan / 2)
                    Else
                        ptableY = .top + CInt(hokan / 2)
                    End If
                    ' Truncates to half hours, each 8.5 pixels. A top of 152 gives ptableY = 156
                    ' and 156 / 17 * 2 = 18.35, which Fix cuts to 18, so 540 minutes after
                    ' _MyTop時間. Fix rounds toward zero.
                    Dim 分 As Integer = (0 +
                        (Fix((ptableY) / Me._MyTimeHeight * 60 / 30)) * 30)

                    aY = DateAdd(DateInterval.Minute, 分, CDate(Format(.サービス開始日時, "yyyy-MM-dd") & " " & Me._MyTop時間 & ":0"))
                    Dim dt1 As DateTime = .サービス開始日時
                    dt1 = DateAdd(DateInterval.Minute, 分, CDate(Format(.サービス開始日時, "yyyy-MM-dd") & " " & Me._MyTop時間 & ":0"))
                    ' If the offset moves the start off its own date in either direction, the
                    ' start falls back to 0:00 of that date.
                    If fc.d日付関係.西暦YMD(.サービス開始日時) <> fc.d日付関係.西暦YMD(dt1) Then
                        dt1 = CDate(fc.d日付関係.西暦YMD(.サービス開始日時))
                    End If
                    .サービス開始日時 = dt1


                    ' ----- 
                    分 = (0 +
                        (Fix((高さadd半分) / Me._MyTimeHeight * 60 / 30)) * 30)
                    ' Duration is height + 4 truncated the same way: height 26 gives 30 / 17 * 2 =
                    ' 3.53, which is 90 minutes. In DragMiddle the original duration is kept
                    ' instead, so a move never resizes the block.
                    If c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragMiddle Then
                        分 = DateDiff(DateInterval.Minute, .更新直前_開始時間, .更新直前_終了時間)
                    End If
                    ' ----- [サービス終了日時]は[サービス開始日時]に分を足したものにする。


                    .サービス終了日時 = DateAdd(DateInterval.Minute, 分, .サービス開始日時)


                    ' ----- 該当Viewの日付を求める
                    aX1 = Me._MyDayWidth / 2
                    ' Day column found the same way as in Calcドット数To日付, then clamped to the
                    ' month's days.
                    aX1date = (Fix((.left + Me._MyDayWidth - aX1) / Me._MyDayWidth)) * Me._MyDayWidth
                    Dim 該当日D As Integer = CInt(Fix(aX1date / Me._MyDayWidth)) + 1

                    ' ----- 画面内に収める
                    Dim iEndDay As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月))
                    If 該当日D < 1 Then
                        該当日D = 1
                    ElseIf iEndDay < 該当日D Then
                        該当日D = iEndDay
                    End If

                    ' ----- 日付決定      
                    Dim aDT As DateTime = DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), 該当日D)
                    ' Start and end are rebuilt from date text plus HH:mm and converted back to
                    ' DateTime on assignment, so only the clock time is kept from the steps above.
                    .サービス開始日時 = aDT & " " & Format(.サービス開始日時, "HH:mm")
                    .サービス終了日時 = aDT & " " & Format(.サービス終了日時, "HH:mm")
                    ' An end that falls earlier than the start is moved to the next day, so 23:00
                    ' to 01:00 ends on the following date.
                    If .サービス開始日時 > .サービス終了日時 Then
                        ' ----- 日をまたがる場合、終了日時を翌日にする
                        .サービス終了日時 = DateAdd(DateInterval.Minute, 24 * 60, .サービス終了日時)
                    End If

                    ' ----- プロパティオリジナルと最新が異なれば変更
                    If .更新直前_開始時間 <> .サービス開始日時 OrElse .更新直前_終了時間 <> .サービス終了日時 Then
                        ' A change of less than 10 minutes at both ends counts as no change and
                        ' restores the original times; the block is still marked 変更中 and returned.
                        sX = DateDiff(DateInterval.Minute, .更新直前_開始時間, .サービス開始日時)
                        sY = DateDiff(DateInterval.Minute, .更新直前_終了時間, .サービス終了日時)
                        If (-10 < sX AndAlso sX < 10) AndAlso (-10 < sY AndAlso sY < 10) Then
                            .サービス開始日時 = .更新直前_開始時間
                            .サービス終了日時 = .更新直前_終了時間
                        End If
                        .Is変更中スケジュール = True


                        ' All changed selected blocks are rewritten, but the one later in the list
                        ' becomes the return value.
                        ret = seg月間of内部_共通

                    End If ' //  「 If .更新直前_開始時間 <> .開始時間 OrElse .更新直前_終了時間 <> .終了時間 Then 」の終わり
                End If ' // 「 If .ボタン_状態 = en.ボタン_状態.選択中 Then 」
            End With
        Next seg月間of内部_共通

        Return ret
    End Function

    ''' <summary>
    ''' A wheel turn outside the picture box bounds moves focus to the parent and is not raised; one
    ''' inside raises _MyWheel and keeps focus on the picture box.
    ''' </summary>
    Private Sub PictureBox1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                                          Handles PictureBox1.MouseWheel
        ' ----- エリア外なら以降処理しない
        If e.X < 0 OrElse Me.PictureBox1.Width < e.X OrElse
             e.Y < 0 OrElse Me.PictureBox1.Height < e.Y Then
            Me.PictureBox1.Parent.Focus()
            Exit Sub
        End If
        RaiseEvent _MyWheel(e)
        Me.PictureBox1.Focus()
    End Sub


    ''' <summary>
    ''' Nothing is painted in design mode, so the designer never touches the schedule data.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        If fc._Isデザインモード() Then
            ' 何もしない
        Else

            showAllTimeSchedule(e.Graphics)


        End If

    End Sub

    ''' <summary>
    ''' A right press opens the context menu only over a selected block. Other presses store the hit
    ''' block's rectangle for Calcドット数To時間 and raise _MyClick even when nothing was hit.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        '
        Dim clickObj As c表示用スケジュール_共通 = Me._My表示ViewManager.MouseDown(False,
            DirectCast(sender, PictureBox), e.Button, e.Location.X, e.Location.Y)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' 右クリックの場合なら
            If clickObj IsNot Nothing AndAlso clickObj.Isボタン_状態 = en.ボタン_状態.選択中 Then
                Me.ContextMenuStrip1.Show(Me, e.X, e.Y)
            End If
        Else
            If clickObj IsNot Nothing Then
                Me.mOrgLeft = clickObj.left
                Me.mOrgTop = clickObj.top
                Me.mOrgHeight = clickObj.height
                Me.mOrgWidth = clickObj.width
            End If
            RaiseEvent _MyClick(Me, clickObj)
        End If
    End Sub

    ''' <summary>
    ''' _MyFocus fires on every move, and focusing the picture box lets it receive wheel events. The
    ''' tooltip text is rebuilt on each move but shown only at a new position.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim s As PictureBox = DirectCast(sender, PictureBox)
        Dim clickObj As c表示用スケジュール_共通 = Me._My表示ViewManager.MouseMove(False, s, e.Button, e.Location.X, e.Location.Y, False, False)

        RaiseEvent _MyFocus(Me, clickObj)
        Me.PictureBox1.Focus()
        If clickObj IsNot Nothing Then

            Dim tipMsg As String = c表示用スケジュール_共通.Makeツールチップ情報(clickObj)
            If e.X <> Me.mToolTipX OrElse e.Y <> Me.mToolTipY Then
                Me.mToolTipX = e.X
                Me.mToolTipY = e.Y

                Me.ToolTip1.Show(tipMsg, Me.PictureBox1, e.X + 5, e.Y + 10)
            End If

        Else

            Me.ToolTip1.Hide(Me.PictureBox1)
        End If

    End Sub

    ''' <summary>
    ''' Leaving the picture box resets the shared drag state to DragNone, so showTimeSchedule
    ''' recomputes geometry from times on the next paint.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        RaiseEvent _MyFocus(Me, Nothing)
        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone
        Me.ToolTip1.Hide(Me.PictureBox1)
    End Sub

    ''' <summary>
    ''' The MouseUp right after a double click only clears the flag. Otherwise only a left release
    ''' converts pixels to times; releases of other buttons leave before the view manager's MouseUp.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        '
        If mIs直前にDoubleClickEventあり Then
            mIs直前にDoubleClickEventあり = False
        Else

            If e.Button = Windows.Forms.MouseButtons.Left Then

            Else
                Exit Sub
            End If
            ' A returned block means times moved, so the stored press geometry is cleared before
            ' _MyChanged is raised.
            Dim changedSD As c表示用スケジュール_共通 = Me.Calcドット数To時間()
            If changedSD IsNot Nothing Then
                ' ----- 変更スケジュールを求める
                Me.mOrgLeft = -10000
                Me.mOrgTop = -10000
                Me.mOrgHeight = -10000
                Me.mOrgWidth = -10000
                If changedSD.Is変更中スケジュール Then
                    RaiseEvent _MyChanged(Me, changedSD)
                End If
            End If
        End If

        ' The view manager's MouseUp runs last, after any _MyChanged handler has run.
        Me._My表示ViewManager.MouseUp(DirectCast(sender, PictureBox), e.Button, e.Location.X, e.Location.Y)
    End Sub
    ''' <summary>
    ''' Sets the flag that makes the next MouseUp skip conversion, runs the view manager's MouseDown
    ''' hit test again and clears the stored geometry before raising _MyDoubleClick.
    ''' </summary>
    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        mIs直前にDoubleClickEventあり = True
        Dim clickObj As c表示用スケジュール_共通 = Me._My表示ViewManager.MouseDown(False, DirectCast(sender, PictureBox), e.Button, e.Location.X, e.Location.Y)
        If clickObj IsNot Nothing Then
            Me.mOrgLeft = -10000
            Me.mOrgTop = -10000
            Me.mOrgHeight = -10000
            Me.mOrgWidth = -10000
            RaiseEvent _MyDoubleClick(Me, clickObj)
        End If
    End Sub

    ''' <summary>
    ''' Acts only on the highlighted item whose text contains 削除 (binary compare). It collects every
    ''' selected block, asks for Yes/No after closing the menu, and raises _MyDel unless the answer
    ''' is No; nothing happens when no block is selected.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click
        Dim item1 As ToolStripItem
        For Each item1 In Me.ContextMenuStrip1.Items
            If item1.Selected Then
                If InStr(item1.Text, "削除", CompareMethod.Binary) > 0 Then
                    Dim delSdList As New List(Of c表示用スケジュール_共通)
                    For Each sd1 As c表示用スケジュール_共通 In Me._My表示ViewManager.表示用スケジュールリスト
                        If sd1.Isボタン_状態 = en.ボタン_状態.選択中 Then
                            delSdList.Add(sd1)
                        End If
                    Next
                    '
                    If 0 < delSdList.Count Then
                        Me.ContextMenuStrip1.Close()
                        If MsgBox("スケジュールを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        ' sender here is the ContextMenuStrip, not this control.
                        RaiseEvent _MyDel(sender, delSdList)

                    End If
                End If
            End If
        Next
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
End Class
