' Shows one month of care schedules as a grid of six week rows by seven weekday columns, painted
' onto PictureBox1. LoadData hands the month's list to _My表示ViewManager, and setCalendarData
' spreads those entries into mListカレンダー by week, weekday and slot. The Paint handler redraws the
' background and the entries from that array. Each drawn entry has its pixel bounds written back
' onto its own object, and the tooltip hit test reads those bounds later. _My当月 must hold the
' target month before LoadData runs, because every week index, day number and month edge is
' derived from it.
Option Explicit On 

Imports VB = Microsoft.VisualBasic

Public Class Myビュー_カレンダー

    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised from MouseDown with whatever schedule _My表示ViewManager.MouseDown returns for the
    ''' click point.
    ''' </summary>
    Public Delegate Sub _MyClickEventHandler(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyClick As _MyClickEventHandler

    '変更したら呼ぶ
    Public Delegate Sub _MyChangedEventHandler(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)
    Public Event _MyChanged As _MyChangedEventHandler

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The control starts with an empty list and a freshly built grid, so a paint or mouse move
    ''' before LoadData finds an array and a non-Nothing list instead of failing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim List As List(Of c表示用スケジュール_共通) = New List(Of c表示用スケジュール_共通)

        _My表示ViewManager.表示用スケジュールリスト = List

        setCalendarData()
    End Sub

#End Region

    ''' <summary>
    ''' The month being shown. The 1st, the last day and the week numbering of the grid are all
    ''' computed from this date.
    ''' </summary>
    Public _My当月 As Date
    ''' <summary>
    ''' Pixel width of one day column. Seven columns plus one pixel give the background width, for
    ''' example 7 * 102 + 1 = 715.
    ''' </summary>
    Public _MyDayWidth As Integer = 102
    ''' <summary>
    ''' Height of one text row. A day cell is four rows plus one pixel, which is 14 + 1 + 14 * 3 =
    ''' 57 with the default.
    ''' </summary>
    Public _MyDayHeight As Integer = 14

    ''' <summary>
    ''' When True, the month watermark in the last cell is drawn in translucent red instead of
    ''' translucent gray. LoadData resets it to False.
    ''' </summary>
    Public _Myエラー月表示 As Boolean

    Public _My表示ViewManager As c表示用スケジュール_共通 = New c表示用スケジュール_共通
    ''' <summary>
    ''' Indexed as (week 1-6, weekday 1-7, slot). Slot 0 holds a period schedule, and slots 1-8 hold
    ''' other entries in arrival order. Index 0 of the first two dimensions is never filled.
    ''' </summary>
    Private mListカレンダー(,,) As c表示用スケジュール_共通

    ''' <summary>
    ''' Rebuilds the grid from the new list without repainting; callers repaint through Refresh or a
    ''' later Paint.
    ''' </summary>
    Public Sub LoadData(ByRef i月間リスト As List(Of c表示用スケジュール_共通))
        _Myエラー月表示 = False

        With _My表示ViewManager
            .LoadData(i月間リスト)
        End With

        setCalendarData()
    End Sub
    ''' <summary>
    ''' Highlights entries whose service type and provider both match. It resets slots 0-3 of every
    ''' cell first, so exactly the matching visible entries stay selected. Slots 4-8 are never drawn
    ''' and are left untouched.
    ''' </summary>
    Public Sub SelectSchedule(ByVal syurui As Integer, ByVal FK_Jigyosyo As String)
        Dim wCkaIdx As Integer, wDowIdx As Integer
        For wCkaIdx = 1 To 6
            For wDowIdx = 1 To 7
                Dim i As Integer
                For i = 0 To 3

                    Dim obj As c表示用スケジュール_共通 = mListカレンダー(wCkaIdx, wDowIdx, i)
                    If obj Is Nothing Then
                    Else
                        obj.Isボタン_状態 = en.ボタン_状態.通常
                        ' The service type is stored as text, so it is converted to an integer
                        ' before comparing with syurui.
                        If fc.ToInt(obj.対象_サービス種類, False) = syurui _
                            AndAlso obj.FK_サービス事業所 = FK_Jigyosyo Then
                            obj.Isボタン_状態 = en.ボタン_状態.選択中
                        End If

                    End If
                Next
            Next
        Next

        Refresh()

    End Sub
    ''' <summary>
    ''' Highlights by update key. The second comparison also catches the per-day copies of a period
    ''' schedule, because each copy carries its original's key in カレンダー用_Org_更新キー.
    ''' </summary>
    Public Sub SelectSchedule(ByVal i更新キー As String)
        Dim wCkaIdx As Integer, wDowIdx As Integer
        For wCkaIdx = 1 To 6
            For wDowIdx = 1 To 7
                Dim i As Integer
                For i = 0 To 3
                    Dim obj As c表示用スケジュール_共通 = mListカレンダー(wCkaIdx, wDowIdx, i)
                    If obj Is Nothing Then
                    Else
                        obj.Isボタン_状態 = en.ボタン_状態.通常
                        If obj.更新キー = i更新キー _
                            OrElse obj.カレンダー用_Org_更新キー = i更新キー Then
                            obj.Isボタン_状態 = en.ボタン_状態.選択中
                        End If
                    End If
                Next
            Next
        Next

        Refresh()

    End Sub

    ''' <summary>
    ''' Converts a day of _My当月 into grid coordinates, with Sunday-first weeks counted relative to
    ''' the week holding the 1st.
    ''' </summary>
    Private Sub calc日付To週Index _
                (ByVal i日付 As Integer _
                , ByRef o何週目Idx As Integer, ByRef o何曜日Idx As Integer)
        Dim st年初の週 As Integer = DatePart(DateInterval.WeekOfYear, fc.d日付関係.月初(_My当月), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        o何週目Idx = DatePart(DateInterval.WeekOfYear, DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), i日付), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' Subtracting the 1st's week number makes the first row 1 for any month. For example, if
        ' the 1st falls on Wednesday, day 1 is row 1 and the following Sunday, day 5, is row 2.
        o何週目Idx = o何週目Idx - st年初の週 + 1

        ' The drawing code paints column 1 with the 日曜日 color and column 7 with the 土曜日 color, so
        ' this index is expected to run 1-7 from Sunday.
        o何曜日Idx = fc.d日付関係.曜日_Index(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), i日付), True)
    End Sub
    ''' <summary>
    ''' Inverse of calc日付To週Index. It returns 0 for cells before the 1st, after the last day, or
    ''' with a week index below 1; drawBackImage uses that 0 to leave a cell blank.
    ''' </summary>
    Private Sub calc週IndexTo日付 _
                (ByVal i何週目idx As Integer, ByVal i何曜日idx As Integer _
                , ByRef o日付 As Integer)
        Dim st末 As Integer
        o日付 = 0
        Dim st年初の週 As Integer = DatePart(DateInterval.WeekOfYear, fc.d日付関係.月初(_My当月), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Dim st月初の曜日Idx As Integer = fc.d日付関係.曜日_Index(fc.d日付関係.月初(_My当月), True)

        If i何週目idx < 1 Then

        ElseIf i何週目idx = 1 Then
            '１日 ～
            If i何曜日idx < st月初の曜日Idx Then
            Else
                ' First row only. The 1st sits in the column of its own weekday, so with the 1st
                ' in column 4, column 4 gives day 1 and column 7 gives day 4.
                o日付 = i何曜日idx - st月初の曜日Idx + 1
            End If
        Else
            '二日 ～
            st末 = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月))
            ' With the 1st in column 4, row 2 column 1 gives (2 - 1) * 7 + 1 - 4 + 1 = 5.
            o日付 = ((i何週目idx - 1) * 7) + i何曜日idx - st月初の曜日Idx + 1
            ' Cells past the month's last day, in rows 5 and 6, yield 0.
            If st末 < o日付 Then
                o日付 = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' The grid is rebuilt from scratch on each call, so entries from an earlier month or list
    ''' never remain. The scan tests every schedule against every day of the month, placing each one
    ''' in each day it covers.
    ''' </summary>
    Private Sub setCalendarData()
        '表示用空データセット
        ReDim mListカレンダー(0 To 6, 0 To 7, 0 To 8)

        '表示データセット
        Dim 何週目 As Integer = 0
        Dim 何曜日 As Integer = 0

        ' The last day number, such as 30 or 31, bounds the day loop and marks "runs past month
        ' end" below.
        Dim st末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月))
        Dim st年初の週 As Integer = DatePart(DateInterval.WeekOfYear, fc.d日付関係.月初(_My当月), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        Dim wDateIdx As Integer

        For wDateIdx = 1 To st末
            calc日付To週Index(wDateIdx, 何週目, 何曜日)
            If _My表示ViewManager.表示用スケジュールリスト Is Nothing Then
            Else
                Dim スケジュール As c表示用スケジュール_共通
                For Each スケジュール In _My表示ViewManager.表示用スケジュールリスト
                    With スケジュール
                        Dim syurui As Integer = fc.ToInt(.対象_サービス種類, False)

                        ' Welfare-equipment entries are never placed, so they never appear in this
                        ' view.
                        If .Is福祉用具 Then
                            'カレンダー形式・エリア形式(日)には… 福祉用具は出ないです
                        Else
                            ' An ordinary entry that crosses midnight is shown only on its start
                            ' day. Continue For moves on to the next schedule, not the next day.
                            If .Is期間あり_スケジュール = False _
                                    AndAlso fc.d日付関係.日付D_Int(.サービス開始日時) <> fc.d日付関係.日付D_Int(.サービス終了日時) Then
                                '「期間あり」では無く 「２日以上」にまたがるイベントの時
                                If wDateIdx <> fc.d日付関係.日付D_Int(.サービス開始日時) Then
                                    Continue For
                                End If
                            End If
                            Dim startDateIdx As Integer
                            Dim endDateIdx As Integer
                            ' Days before or after the shown month are placed at its edges.
                            startDateIdx = fc.d日付関係.日付D_Int(スケジュール.サービス開始日時)
                            endDateIdx = fc.d日付関係.日付D_Int(スケジュール.サービス終了日時)
                            ' A start in an earlier month becomes day 0 and an end in a later
                            ' month becomes last day + 1. That way the range test below covers day
                            ' 1 and the last day of the shown month.
                            If スケジュール.サービス開始日時 < fc.d日付関係.月初(_My当月) Then
                                startDateIdx = 0
                            End If
                            If スケジュール.サービス終了日時 >= DateAdd(DateInterval.Month, 1, fc.d日付関係.月初(_My当月)) Then
                                endDateIdx = st末 + 1
                            End If
                            ' Keeps the range from being inverted. For example, start 20 and end 5
                            ' becomes end 21.
                            If endDateIdx < startDateIdx Then
                                endDateIdx = startDateIdx + 1
                            End If

                            If startDateIdx <= wDateIdx _
                                And wDateIdx <= endDateIdx Then

                                Dim wCheck025 As Integer
                                ' Only eight slots exist; if all are taken, the entry is not
                                ' placed on that day.
                                For wCheck025 = 1 To 8
                                    If スケジュール.Is期間あり_スケジュール Then
                                        '期間ありの時は、間に入れる間隔がない　第一行に入れる
                                        If startDateIdx <> wDateIdx Then
                                            '２日目以降はコピーして変更
                                            Dim obj As c表示用スケジュール_共通 = New c表示用スケジュール_共通
                                            ' On later days of a period schedule, a separate copy
                                            ' is stored so each day gets its own drawing bounds.
                                            ' The copy keeps the original key so selection by key
                                            ' reaches every day.
                                            obj.Clone(スケジュール)
                                            obj.カレンダー用_Org_更新キー = スケジュール.更新キー
                                            mListカレンダー(何週目, 何曜日, 0) = obj
                                        Else
                                            ' A second period schedule covering the same day
                                            ' overwrites slot 0, so the last one in list order
                                            ' wins.
                                            mListカレンダー(何週目, 何曜日, 0) = スケジュール
                                            スケジュール.カレンダー用_Org_更新キー = スケジュール.更新キー
                                        End If
                                        ' Period schedules always go to slot 0 on the first pass
                                        ' of this loop and never take a numbered slot.
                                        Exit For

                                    ElseIf mListカレンダー(何週目, 何曜日, wCheck025) Is Nothing Then
                                        ' The first empty numbered slot takes the entry, so slot
                                        ' order follows list order.
                                        mListカレンダー(何週目, 何曜日, wCheck025) = スケジュール
                                        Exit For
                                    End If
                                Next
                            End If

                        End If

                    End With
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' SelectSchedule relies on this to make highlight changes visible.
    ''' </summary>
    Public Overrides Sub Refresh()

        'Meはエラーなんで
        PictureBox1.Refresh()
    End Sub


    ''' <summary>
    ''' Background first, then for each cell the slot-0 bar on the date row, then up to three
    ''' entries in the rows below it.
    ''' </summary>
    Private Sub showAllTimeSchedule(ByVal g As Graphics)
        drawBackImage(g)

        ' Must match drawBackImage so entries line up with the painted rows.
        Dim wDayHeight As Integer = _MyDayHeight + 1 + _MyDayHeight * 3
        Dim wDayWidth As Integer = _MyDayWidth


        Dim wCkaIdx As Integer, wDowIdx As Integer, w上ドット As Integer, w左ドット As Integer
        Dim S As c表示用スケジュール_共通
        For wCkaIdx = 1 To 6
            For wDowIdx = 1 To 7

                ' Cell origin: with defaults, column 3 row 2 starts at x = 205, y = 58.
                w左ドット = (wDowIdx - 1) * wDayWidth + 1

                Dim w右ドット As Integer = w左ドット + 1
                Dim w下ドット As Integer = (wCkaIdx - 1) * wDayHeight + 1
                Dim height As Integer = _MyDayHeight
                w上ドット = w下ドット

                Dim listIdx As Integer = 0
                ' The slot-0 bar is 68 px wide, which leaves the right part of the date row free
                ' for the day number drawn by drawBackImage.
                S = mListカレンダー(wCkaIdx, wDowIdx, listIdx)

                If S Is Nothing Then
                Else
                    With S
                        ' Bounds for hit testing are stored here; draw短期系スケジュール clears them
                        ' for a schedule it does not draw.
                        .left = w右ドット
                        .top = w上ドット
                        .width = 68
                        .height = height
                    End With
                    ' Bounds are written just before drawing so findスケジュールInポイント can hit-test this
                    ' bar.
                    draw短期系スケジュール(g, S, w右ドット, w上ドット, 68, height)
                End If
                ' The extra pixel skips the line under the date row.
                w上ドット = w上ドット + 1

                Dim w3cnt As Integer
                ' Entry rows sit 14, 28 and 42 px (one, two and three row heights) below the cell
                ' origin plus one. Drawing stops at the first empty slot, and slots 4-8 are never
                ' drawn.
                For w3cnt = 1 To 3
                    listIdx = w3cnt
                    S = mListカレンダー(wCkaIdx, wDowIdx, listIdx)
                    If S Is Nothing Then Exit For
                    w上ドット = w上ドット + _MyDayHeight
                    draw通常スケジュール(g, S, w右ドット, w上ドット, wDayWidth - 2, height)
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws the slot-0 bar as a 3D button, colored by service type, with a centered short service
    ''' name.
    ''' </summary>
    Private Sub draw短期系スケジュール(ByVal g As Graphics, ByVal sd As c表示用スケジュール_共通, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
        '小規模は「通い」は表示しない
        Dim gg3D As xData.g3D_Data

        Dim stService As Integer
        With sd

            '訪問系の表示方式
            stService = fc.ToInt(.対象_サービス種類, False)

            gg3D = New xData.g3D_Data

            ' In the small-scale multifunction branch only the 初期加算 kind sets colors and text
            ' here. Other kinds keep whatever defaults g3D_Data has.
            If fc.Is小規模多機能版_認証済み _
                    AndAlso (stService = en.サービス種類.小規模多 _
                        OrElse stService = en.サービス種類.予防小規模多機能 _
                        OrElse stService = en.サービス種類.複合型サービス) Then

                Select Case sd.小規模多機能_サービス種別
                    Case en.小規模多機能サービス種別.初期加算
                        Dim w予定管理色サービス種類 As Integer
                        w予定管理色サービス種類 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(sd.小規模多機能_サービス種別)
                        gg3D.表面色 = PropIni.SS_FaceColor(w予定管理色サービス種類, en.定義_透明度.不透明, False)

                        gg3D.明影色 = PropIni.SS_BrightShadowColor(w予定管理色サービス種類, en.定義_透明度.不透明, False)
                        gg3D.暗影色 = PropIni.SS_DarkShadowColor(w予定管理色サービス種類, en.定義_透明度.不透明, False)

                        gg3D.文字列 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(stService, sd.小規模多機能_サービス種別)
                End Select

                gg3D.文字色 = Color.Black
                gg3D.文字フォント = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)
                gg3D.文字表示位置 = en.表示位置.センタリング
                gg3D.文字表示Topマージン = 1

                ' Entries from another company override the service colors in both branches.
                If sd.Is他社スケジュール Then
                    gg3D.表面色 = PropIni.Get他社スケジュール_表面色
                    gg3D.暗影色 = PropIni.Get他社スケジュール_暗影色
                    gg3D.明影色 = PropIni.Get他社スケジュール_明影色
                    gg3D.文字色 = PropIni.Get他社スケジュール_文字色
                End If

            Else

                ' Zero size makes the hit test's range left..left+width-1 empty, so the hidden row
                ' never matches the mouse.
                If sd.Is地域密着型_7X_減算行 Then
                    'サービスコード「地密減算」が来た場合、非表示にする
                    sd.width = 0
                    sd.height = 0
                    Return
                End If

                gg3D.表面色 = PropIni.SS_FaceColor(stService, en.定義_透明度.不透明, False)

                ' Medical information or terminal-care service codes take the medical
                ' visiting-nurse face color; the shadow colors still come from the service type.
                If mAdo_Welnolio.Is医療_情報提供療養費スケジュール(sd.サービスコード) _
                    OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(sd.サービスコード) Then
                    gg3D.表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
                End If

                gg3D.明影色 = PropIni.SS_BrightShadowColor(stService, en.定義_透明度.不透明, False)
                gg3D.暗影色 = PropIni.SS_DarkShadowColor(stService, en.定義_透明度.不透明, False)

                gg3D.文字列 = c請求_基本.Getサービス種類名称(stService, en.Getサービス種類名称_オプション.短縮名)

                ' Long names containing 訪問介護看護 are shortened to 定期巡回 so they fit the bar.
                gg3D.文字列 = Replace(gg3D.文字列, "訪問介護看護", "定期巡回")

                gg3D.文字色 = Color.Black
                gg3D.文字フォント = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)
                gg3D.文字表示位置 = en.表示位置.センタリング
                gg3D.文字表示Topマージン = 1

                If sd.Is他社スケジュール Then
                    gg3D.表面色 = PropIni.Get他社スケジュール_表面色
                    gg3D.暗影色 = PropIni.Get他社スケジュール_暗影色
                    gg3D.明影色 = PropIni.Get他社スケジュール_明影色
                    gg3D.文字色 = PropIni.Get他社スケジュール_文字色
                End If

            End If

        End With

        ' The right and bottom edges are inclusive, hence the minus 1.
        fc.gグラフィック関係.draw3Dボタン(g, left, top, left + width - 1, top + height - 1 _
                , gg3D)

        gg3D.文字フォント.Dispose()

        ' The selected outline is inset one pixel from the button edge and is skipped when the bar
        ' is only one pixel high.
        If sd.Isボタン_状態 = en.ボタン_状態.選択中 Then
            '上下線
            If height > 1 Then
                fc.gグラフィック関係.draw四角形(g, left + 1, top + 1, left + width - 1 - 1, top + height - 1 - 1, Color.Blue, 1)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Draws one entry row: a text-less 3D button, then the time range and the service label as
    ''' separate strings.
    ''' </summary>
    Private Sub draw通常スケジュール(ByVal g As Graphics, ByVal sd As c表示用スケジュール_共通, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
        '小規模は「通い」は表示しない
        With sd
            Dim stService As Integer

            '訪問系の表示方式
            stService = fc.ToInt(.対象_サービス種類, False)
            Dim stTop As String
            ' Start must not be after end, otherwise the time label would read backwards.
            fc._Assert(.サービス開始日時 <= .サービス終了日時, "カレンダービュー：draw通常スケジュール() 開始・終了時間が矛盾 S=" & .サービス開始日時 & " E=" & .サービス終了日時)
            Dim Str開始時間 As String = fc.d日付関係.時間HM(.サービス開始日時)
            Dim str種類 As String = ""
            stTop = fc.d日付関係.時間HM(.サービス開始日時)
            ' Transport-assist entries show only the start time; the else branch builds
            ' "HH:MM-HH:MM" for everyone else.
            If .Is通院乗降 Then
                stTop = stTop & " (通乗)"
                str種類 = "通院乗降"
            Else
                stTop = stTop & "-" & fc.d日付関係.時間HM(.サービス終了日時)
                Str開始時間 = Str開始時間 & "-" & fc.d日付関係.時間HM(.サービス終了日時)
            End If

            Dim gg3D As xData.g3D_Data

            gg3D = New xData.g3D_Data


            ' Small-scale multifunction entries are colored by their kind, mapped to a scheduling
            ' color type, rather than by service type.
            If fc.Is小規模多機能版_認証済み _
                    AndAlso (stService = en.サービス種類.小規模多 _
                        OrElse stService = en.サービス種類.予防小規模多機能 _
                        OrElse stService = en.サービス種類.複合型サービス) Then

                Dim w予定管理色サービス種類 As Integer
                w予定管理色サービス種類 = c共通_各サービス.小規模多機能.小規模多機能サービス種別To予定管理色サービス種類(sd.小規模多機能_サービス種別)

                gg3D.表面色 = PropIni.SS_FaceColor(w予定管理色サービス種類, en.定義_透明度.不透明, False)

                gg3D.明影色 = PropIni.SS_BrightShadowColor(w予定管理色サービス種類, en.定義_透明度.不透明, False)
                gg3D.暗影色 = PropIni.SS_DarkShadowColor(w予定管理色サービス種類, en.定義_透明度.不透明, False)

                str種類 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(stService, sd.小規模多機能_サービス種別)
                ' Overnight stays drop the time text, so only the kind label is drawn at the left
                ' edge.
                If sd.小規模多機能_サービス種別 = en.小規模多機能サービス種別.宿泊 Then
                    Str開始時間 = ""
                End If

            Else


                ' For other services, the label is the calendar display name of the service type.
                str種類 = c請求_基本.Getサービス種類名称(stService, en.Getサービス種類名称_オプション.カレンダー表示名称)

                stTop = stTop & " " & c請求_基本.Getサービス種類名称(stService, en.Getサービス種類名称_オプション.短縮名)

                If mAdo_Welnolio.Is医療訪問看護_サービスコード(sd.サービスコード) Then
                    gg3D.表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
                    gg3D.明影色 = mAdo_Welnolio.医療訪問看護_ボタン左上色
                    gg3D.暗影色 = mAdo_Welnolio.医療訪問看護_ボタン右下色
                Else
                    gg3D.表面色 = PropIni.SS_FaceColor(stService, en.定義_透明度.不透明, False)
                    gg3D.明影色 = PropIni.SS_BrightShadowColor(stService, en.定義_透明度.不透明, False)
                    gg3D.暗影色 = PropIni.SS_DarkShadowColor(stService, en.定義_透明度.不透明, False)
                End If

            End If

            ' Same shortening as on the slot-0 bar, applied to the label.
            str種類 = Replace(str種類, "訪問介護看護", "定期巡回")

            ' The button text stays empty because the strings are drawn separately below, after
            ' the colors, including any other-company override, are final.
            gg3D.文字列 = ""
            gg3D.文字色 = Color.Black
            gg3D.文字フォント = New Font("ＭＳ Ｐゴシック", 8, FontStyle.Regular)
            gg3D.文字表示位置 = en.表示位置.指定なし
            gg3D.文字表示X座標 = -3

            If sd.Is他社スケジュール Then
                gg3D.表面色 = PropIni.Get他社スケジュール_表面色
                gg3D.暗影色 = PropIni.Get他社スケジュール_暗影色
                gg3D.明影色 = PropIni.Get他社スケジュール_明影色
                gg3D.文字色 = PropIni.Get他社スケジュール_文字色
            End If

            fc.gグラフィック関係.draw3Dボタン(g, left, top, left + width - 1, top + height - 1 _
                , gg3D)

            ' Bounds are stored from the same rectangle that was drawn, for hit testing.
            .left = left
            .top = top
            .width = width
            .height = height

            Dim gmf存在管理表_色 As Color = gg3D.文字色

            If Str開始時間 = "" Then
                fc.gグラフィック関係.draw文字列(g, left + 2, top + 2, str種類, gmf存在管理表_色, "ＭＳ Ｐゴシック", 8, False)
            Else
                fc.gグラフィック関係.draw文字列(g, left + 2, top + 2, Str開始時間, gmf存在管理表_色, "ＭＳ Ｐゴシック", 8, False)
                ' The label starts 52 px right of the time so both fit in a 100 px row.
                fc.gグラフィック関係.draw文字列(g, left + 2 + 52, top + 2, str種類, gmf存在管理表_色, "ＭＳ Ｐゴシック", 8, False)
            End If
            gg3D.文字フォント.Dispose()


            If sd.Isボタン_状態 = en.ボタン_状態.選択中 Then
                '上下線
                If height > 1 Then
                    fc.gグラフィック関係.draw四角形(g, left + 1, top + 1, left + width - 1 - 1, top + height - 1 - 1, Color.Blue, 1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Paints the grid: the outer fill, cell borders, and then for each real date a header band
    ''' with a colored day number, a "*" overflow mark and three row bands. The month watermark goes
    ''' in the last cell.
    ''' </summary>
    Private Sub drawBackImage(ByVal g As Graphics)

        ' Same cell height as showAllTimeSchedule; the two must agree.
        Dim wDayHeight As Integer = _MyDayHeight + 1 + _MyDayHeight * 3
        Dim wDayWidth As Integer = _MyDayWidth
        Dim w休日表示行数 As Integer

        w休日表示行数 = 3

        Dim w1日のTop色 As Color = Color.FromArgb(168, 168, 168)
        Dim w1日のLeft_BOTTOM色 As Color = Color.FromArgb(202, 202, 202)
        Dim w1日以外_暗線色 As Color = Color.FromArgb(224, 224, 224)
        Dim w1日以外LEFT色 As Color = Color.FromArgb(230, 234, 237)
        Dim w1日以外TOP色 As Color = Color.FromArgb(214, 218, 222)
        Dim w1日以外RIGHT色 As Color = Color.FromArgb(249, 253, 255)
        Dim w1日以外BOTTOM色 As Color = Color.FromArgb(237, 241, 244)
        Dim w日曜日色 As Color = Color.FromArgb(197, 67, 68)
        ' Column 1 and holidays use the 日曜日 color, column 7 the 土曜日 color, and all other days
        ' black.
        Dim w土曜日色 As Color = Color.FromArgb(59, 135, 248)

        '最初の1ラインは罫線なし
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, wDayWidth * 7 + 1, wDayHeight * 6, w1日のTop色, Color.White, 1)

        Dim wCkaIdx As Integer, wDowIdx As Integer, w上ドット As Integer, w左ドット As Integer
        For wCkaIdx = 1 To 6
            For wDowIdx = 1 To 7

                w左ドット = (wDowIdx - 1) * wDayWidth + 1

                w上ドット = (wCkaIdx - 1) * wDayHeight + 1

                ' Each cell draws only its bottom and right borders; the outer fill supplies the
                ' top and left edges.
                fc.gグラフィック関係.draw直線(g, w左ドット, w上ドット + wDayHeight - 1, w左ドット + wDayWidth - 1, w上ドット + wDayHeight - 1, w1日のTop色, 1)
                fc.gグラフィック関係.draw直線(g, w左ドット + wDayWidth - 1, w上ドット, w左ドット + wDayWidth - 1, w上ドット + wDayHeight - 1, w1日のTop色, 1)

                Dim w色 As Color = Color.Black
                Dim w暦日 As Integer = 0
                ' 0 means no date in this cell, so the header and row bands are skipped and only
                ' the borders show.
                calc週IndexTo日付(wCkaIdx, wDowIdx, w暦日)
                If 0 < w暦日 Then
                    Dim isB_Red As Boolean
                    isB_Red = mCashManager.Holiday.IsHoliday(DateSerial(fc.d日付関係.西暦Y_Int(_My当月), fc.d日付関係.西暦M_Int(_My当月), w暦日))

                    w左ドット = w左ドット + 1

                    If wDowIdx = 1 _
                            OrElse isB_Red Then
                        w色 = w日曜日色
                    ElseIf wDowIdx = 7 Then

                        w色 = w土曜日色
                    End If


                    Dim w暦日上ドット As Integer
                    w暦日上ドット = w上ドット + 0
                    fc.gグラフィック関係.draw四角形_グラデーション(g, w左ドット, w暦日上ドット, w左ドット + wDayWidth - 3, w暦日上ドット + _MyDayHeight - 0, w1日以外TOP色, w1日以外LEFT色)
                    fc.gグラフィック関係.draw直線(g, w左ドット, w暦日上ドット + _MyDayHeight - 0, w左ドット + wDayWidth - 3, w暦日上ドット + _MyDayHeight - 0, w1日のLeft_BOTTOM色, 1)

                    ' Moves the day number 5 px further left for two-digit days so it stays
                    ' right-aligned.
                    Dim w桁数 As Integer = 25
                    If 9 < w暦日 Then w桁数 = w桁数 + 5
                    fc.gグラフィック関係.draw文字列(g, w左ドット + wDayWidth - w桁数, w上ドット + 2, w暦日, w色)

                    '******************************************
                    Dim 犬 As c表示用スケジュール_共通
                    犬 = mListカレンダー(wCkaIdx, wDowIdx, w休日表示行数 + 1)
                    ' Slot 4 is the first slot below the three drawn rows. If it holds anything,
                    ' the day has more entries than are shown, and "*" marks that in the header.
                    If 犬 Is Nothing Then
                    Else

                        Dim w印字 As String = "*"
                        fc.gグラフィック関係.draw文字列(g, w左ドット + wDayWidth - 15 + 2, w上ドット + 2, w印字)

                    End If
                    '******************************************

                    w暦日上ドット = w暦日上ドット + 1
                    ' The first two row separators use the lighter line and the last uses the
                    ' border color, so cells stay visually distinct.
                    For ww As Integer = 1 To w休日表示行数
                        w暦日上ドット = w暦日上ドット + _MyDayHeight
                        fc.gグラフィック関係.draw四角形_グラデーション(g, w左ドット, w暦日上ドット, w左ドット + wDayWidth - 3, w暦日上ドット + _MyDayHeight - 1 - 0, w1日以外BOTTOM色, w1日以外RIGHT色)

                        If ww < w休日表示行数 Then
                            w色 = w1日以外_暗線色
                        Else
                            w色 = w1日のTop色
                        End If

                        fc.gグラフィック関係.draw直線(g, w左ドット, w暦日上ドット + _MyDayHeight - 1 _
                                    , w左ドット + wDayWidth - 1 - 1, w暦日上ドット + _MyDayHeight - 1, w色, 1)
                    Next
                End If

                ' Only row 6, column 7 carries the watermark. If that cell has a date, w左ドット was
                ' already shifted by 1.
                If wCkaIdx = 6 AndAlso 7 = wDowIdx Then

                    Dim c As Color
                    c = Color.FromArgb(64, 0, 0, 0)

                    ' Alpha 64 gray is the normal watermark; alpha 128 red flags the error month.
                    If _Myエラー月表示 Then
                        c = Color.FromArgb(128, 255, 0, 0)
                    End If


                    Dim f As Font = New Font("ＭＳ ゴシック", 30, FontStyle.Regular)
                    Dim 月 As String = "月"
                    Dim size As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, 月, f)
                    fc.gグラフィック関係.draw文字列(g, w左ドット + wDayWidth - size.Width - 10, w上ドット + 12, 月, c, f)
                    f.Dispose()

                    f = New Font("Times New Roman", 40, FontStyle.Bold)

                    Dim month As Integer = _My当月.Month
                    Dim str月 As String = month
                    Dim sizeM As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, str月, f)

                    ' The month number is placed so it ends 4 px before where "月" starts, which
                    ' makes the two read as one label.
                    fc.gグラフィック関係.draw文字列(g, w左ドット + wDayWidth - size.Width - sizeM.Width - 10 - 4, w上ドット, str月, c, f)
                    f.Dispose()


                End If

            Next
        Next

    End Sub


    Private Sub showTimeSchedule(ByVal g As Graphics, ByRef sd As c表示用スケジュール_共通 _
                        , Optional ByVal is表示モード As en.スケジュール_表示モード = en.スケジュール_表示モード.表示_通常スケジュール)

        Dim stService As Integer
        Dim str種別 As String
        With sd
            '訪問系の表示方式
            stService = fc.ToInt(.対象_サービス種類, False)
            str種別 = c請求_基本.Getサービス種類名称(stService, en.Getサービス種類名称_オプション.短縮名)

            If .Is期間あり_スケジュール Then

            Else


            End If


        End With
    End Sub

    Private Function calcドット数To時間() As c表示用スケジュール_共通
        calcドット数To時間 = Nothing
        MsgBox("calcドット数To時間() 未作成")
    End Function

    Private Sub PictureBox1_Paint _
            (ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
            Handles PictureBox1.Paint
        ' Skipped in the designer, because painting needs the runtime helpers and data.
        If fc._Isデザインモード() Then
            Exit Sub
        End If

        showAllTimeSchedule(e.Graphics)
    End Sub

    Private Sub PictureBox1_MouseDown _
            (ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PictureBox1.MouseDown


        Debug.Print("カレンダー形式 MouseDown では、「表示のみ」のみサポート")

        Dim wret As c表示用スケジュール_共通
        ' The hit test here is done by the manager rather than by findスケジュールInポイント, and its result
        ' goes to _MyClick unchanged.
        wret = Me._My表示ViewManager.MouseDown(False, sender, e.Button, e.Location.X, e.Location.Y)

        RaiseEvent _MyClick(Me, wret)

    End Sub

    Private Sub PictureBox1_MouseMove _
            (ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PictureBox1.MouseMove

        ' Uses the bounds stored during the last paint, so this tooltip works only after the grid
        ' has been drawn.
        Dim w変更スケジュール As c表示用スケジュール_共通 = findスケジュールInポイント(e.Location.X, e.Location.Y)
        Dim s As String

        If w変更スケジュール Is Nothing Then
            mToolTipText = ""
            ToolTip1.Hide(PictureBox1)
        Else
            s = c表示用スケジュール_共通.Makeツールチップ情報(w変更スケジュール)

            ' The tooltip is shown again only when its text changes, so small moves inside the
            ' same entry do not reposition it.
            If s = mToolTipText Then
            Else
                mToolTipText = s
                ToolTip1.Show(s, PictureBox1, e.X + 5, e.Y + 10)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Text of the tooltip now on screen, or empty when none is shown; MouseMove compares against
    ''' it.
    ''' </summary>
    Private mToolTipText As String = ""
    ''' <summary>
    ''' Clearing the remembered text makes the tooltip show again when the mouse re-enters over the
    ''' same entry.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave _
            (ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles PictureBox1.MouseLeave
        mToolTipText = ""
        ToolTip1.Hide(PictureBox1)
    End Sub
    ''' <summary>
    ''' Returns the first grid entry whose stored bounds contain the point, or Nothing.
    ''' </summary>
    Private Function findスケジュールInポイント _
            (ByVal x As Integer, ByVal y As Integer) As c表示用スケジュール_共通
        With Me

            ' Even with the list present, every array element is tested, including empty and
            ' unused indexes.
            If ._My表示ViewManager.表示用スケジュールリスト Is Nothing Then
                Return Nothing
            End If

            Dim suche As c表示用スケジュール_共通
            ' The enumerator walks the array with the slot index changing fastest, so when bounds
            ' overlap the earliest week, then weekday, then slot wins.
            Dim w As System.Collections.IEnumerator = mListカレンダー.GetEnumerator

            While (w.MoveNext())
                suche = w.Current
                If suche Is Nothing Then
                Else
                    With suche
                        ' Bounds are inclusive: an entry at left 205 with width 100 matches x from
                        ' 205 to 304.
                        If .left <= x And x <= .left + .width - 1 _
                                And .top <= y And y <= .top + .height - 1 Then
                            Return suche
                        End If
                    End With
                End If
            End While
        End With

        Return Nothing
    End Function

    ''' <summary>
    ''' Mouse-up does nothing in this view beyond the debug message.
    ''' </summary>
    Private Sub PictureBox1_MouseUp _
            (ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PictureBox1.MouseUp

        Debug.Print("カレンダー形式 MouseUP では、「表示のみ」のみサポート")
        Exit Sub


    End Sub
End Class
