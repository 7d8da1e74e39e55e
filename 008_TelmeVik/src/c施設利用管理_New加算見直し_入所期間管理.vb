' Runs a bed-vacancy and stay-period screen: it reads every room reservation once, lays out one
' view row per bed from the room master, and redraws the month view and the calendar marks
' whenever the floor, sex, period, reading-index or date filters change. m全予約データリスト is the
' in-memory copy of the reservation table shared by every method. make部屋情報データ, the calendar paint
' handler and the entry/move flagging all read it. サービス種類吹き出し_Closed_V4 writes to it after saving
' or deleting. Saves and deletes go through dbUpdateProc or dbDeleteProc under a DB lock, and both
' read the dialog's record from Run.吹き出し_予約_スケジュール. Both also trim room-move records and delete
' residence billing rows that the new dates no longer cover.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Public Class c施設利用管理_New加算見直し_入所期間管理
    Inherits TelmeVik.c画面_基本_XXリストなし

    Private WithEvents クライアントForm As f施設利用管理_空床管理
    Private mViewList() As cデータ_予約情報
    Private m全予約データリスト As New List(Of cデータ_予約情報)

    Private mCnt旧バージョン部屋情報メッセージ表示回数 As Integer

    ''' <summary>
    ''' Steps run in a fixed order. The cache is built, the form is created and its handlers are
    ''' attached, and the form is published on Run before initControls fills the controls. The
    ''' reservations are read last, so the make部屋情報データ call inside initControls sees an empty
    ''' m全予約データリスト. Bookings only appear once Renewデイスケジュール_ビュー runs from クライアントForm_Myプログラム開始.
    ''' </summary>
    Public Sub New()
        ' While this flag is True, クライアントForm_対象日Change and クライアントForm_カレンダーClick return at once,
        ' so calendar setup in initControls cannot start a refresh.
        mIs初期化中 = True

        'cコントロール_Base.Load時を待たずに主キーリストを作成する(cデータ_登録_有料サービス.CreateCash())
        cデータ_登録_有料サービス.CreateCash(False)

        クライアントForm = New f施設利用管理_空床管理()

        初期処理前_コントロール非表示()

        AddHandler_Sub()

        '最初にサービス内容を、次に基本コントロールをロードする
        Run.クライアントForm = クライアントForm
        ' Run.クライアントForm must be set before initControls, because the controls set up there may
        ' reach the form through Run.
        Run.クライアントFormLoadCompeted = True
        '基本コントロール
        Dim aList As List(Of cItemData) = CreateControlList()

        'FormのLoad完了後に実行
        initControls()
        mIs初期化中 = False

        '全部屋予約情報を作成
        For Each aAdo As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", "", "[開始日], [終了日]", Nothing)
            Dim d As New cデータ_予約情報()
            d.LoadData_Ado(aAdo)
            m全予約データリスト.Add(d)
        Next

    End Sub
    ''' <summary>
    ''' True from the start of the constructor until initControls has finished.
    ''' </summary>
    Private mIs初期化中 As Boolean
    ''' <summary>
    ''' Re-entrancy guard shared by the filter handlers. Any method that changes combo selections
    ''' sets it first, so the resulting SelectedIndexChanged events do not trigger another refresh.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean

    ''' <summary>
    ''' Sets the calendar defaults and the sex filter items, attaches the filter handlers, and
    ''' builds one view row per bed from the room master. It ends by calling make部屋情報データ, which
    ''' needs those rows already assigned to the view's Items.
    ''' </summary>
    Private Sub initControls()

        With クライアントForm
            .dateカレンダー._Myデフォルト年月 = fc.d日付関係.当日()
            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(fc.d日付関係.当日())
            .dateカレンダー.Is選択済みの日付の再クリックを無視 = True

            .lbl件数_全スケジュール.Text = ""

            .baseビュー_日常業務.Width -= 4
            .baseビュー_日常業務.Height -= 4

            .Myビュー_日常業務デイ1.対象日 = .dateカレンダー._Myデフォルト年月

            ' Each item's internal key is the enum member name. Renewデイスケジュール_ビュー maps the key
            ' back by comparing it with en.部屋情報_性別.男性.ToString and 女性.ToString.
            With .cmb性別.Items
                .Add(New cComboData("(指定なし)", en.部屋情報_性別.未定義.ToString()))
                .Add(New cComboData("男性のみ", en.部屋情報_性別.男性.ToString()))
                .Add(New cComboData("女性のみ", en.部屋情報_性別.女性.ToString()))
            End With
            .cmb性別.SelectedIndex = 0

            ' The flag is raised while the handlers are attached. Any event raised during
            ' attachment is then ignored by the handlers' mIsIgnoreEvent checks.
            mIsIgnoreEvent = True
            AddHandler .cmbフロア.SelectedIndexChanged, AddressOf クライアントForm_ChangeHistコンボ以外
            AddHandler .cmb性別.SelectedIndexChanged, AddressOf クライアントForm_ChangeHistコンボ以外
            AddHandler .hist期間._MyTextChanged, AddressOf クライアントForm_Change条件
            AddHandler .MySelectYomi1._MySelectYomi, AddressOf クライアントForm_よみClick
            mIsIgnoreEvent = False

            Dim aList As New List(Of Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data)
            Dim 対象日 As Date = .Myビュー_日常業務デイ1.対象日
            Dim bItem As New Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data()

            ' Each room record can hold up to four bed-type slots. A blank slot means there is no
            ' bed there, so it gets no row.
            For Each aAdo As cAdo In New SelectAll("M_登録情報_部屋", "", "", Nothing)
                Dim コード As String = fc.s文字関係.DecodeChar(aAdo.GetString("コード"), True)
                Dim 部屋名称 As String = fc.s文字関係.DecodeChar(aAdo.GetString("部屋名称"), True)
                Dim ベッド区分() As String = { _
                        fc.s文字関係.DecodeChar(aAdo.GetString("ベッド区分1"), True), _
                        fc.s文字関係.DecodeChar(aAdo.GetString("ベッド区分2"), True), _
                        fc.s文字関係.DecodeChar(aAdo.GetString("ベッド区分3"), True), _
                        fc.s文字関係.DecodeChar(aAdo.GetString("ベッド区分4"), True)}

                For Bed位置 As Integer = 0 To ベッド区分.Length - 1
                    If "" = ベッド区分(Bed位置) Then Continue For
                    ' The row key is the room code plus a 1-based bed number. For example, code
                    ' "A301" with the second slot filled gives "A301.2", and the floor passed in
                    ' is the second character, "3". The same "コード.n" form is matched against
                    ' FK_部屋コード in count空きベッド数.
                    bItem.Add部屋情報(aList, _
                                    コード & "." & (Bed位置 + 1), _
                                    Mid(コード, 2, 1), _
                                    部屋名称, _
                                    ベッド区分(Bed位置))
                Next
            Next
            .Myビュー_日常業務デイ1.Items = aList

            ' At this point m全予約データリスト is still empty when called from the constructor, so only
            ' the bed rows exist.
            make部屋情報データ()

        End With

    End Sub

    ''' <summary>
    ''' Shows the controls hidden before start-up and starts the one-second clock timer. It then
    ''' turns on extra calendar data, which drives the per-day vacancy marks, and runs the first
    ''' full refresh.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            Dim ctlList As List(Of System.Windows.Forms.Control) = Nothing
            初期処理前_コントロール全表示(ctlList)

            'timerの設定
            .Timer1.Interval = 1000
            .Timer1.Enabled = True

            '日常業務テストビュー
            .dateカレンダー._MyIsExtraデータ表示 = True

            Renewデイスケジュール_ビュー()
        End With

    End Sub

    ''' <summary>
    ''' A reading-index click takes the same path as any other filter change.
    ''' </summary>
    Private Sub クライアントForm_よみClick(ByVal yomi As Integer)
        If mIsIgnoreEvent Then Return
        クライアントForm_Change条件(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A floor or sex change clears the saved period text before refreshing, so the period filter
    ''' does not carry over to the new floor or sex selection.
    ''' </summary>
    Private Sub クライアントForm_ChangeHistコンボ以外(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent Then Return

        Dim hist期間 = クライアントForm.hist期間

        If "" <> hist期間._Myデータ取得または設定 Then _
            hist期間._Myデータ保存("")

        クライアントForm_Change条件(sender, e)
    End Sub

    Private Sub クライアントForm_Change条件(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent Then Return

        Renewデイスケジュール_ビュー()
    End Sub

    ''' <summary>
    ''' Copies the current filter state (clicked date, floor, period, sex, reading index) into the
    ''' view, rebuilds the view's reservations, and repaints the view and the calendar. It fills the
    ''' floor combo only on the first call, when it is still empty.
    ''' </summary>
    Public Sub Renewデイスケジュール_ビュー()

        With クライアントForm
            ' The caller's flag value is kept and restored at the end rather than reset to False.
            ' A call made while events are already suppressed therefore leaves them suppressed.
            Dim bIgnoreEvent As Boolean = mIsIgnoreEvent
            mIsIgnoreEvent = True
            With クライアントForm.Myビュー_日常業務デイ1
                .対象日 = クライアントForm.dateカレンダー._Myクリック年月日

                ' On the first call the floor combo has no items yet, so the floor filter keeps
                ' its previous value.
                If クライアントForm.cmbフロア.SelectedItem IsNot Nothing Then .絞込み_フロア情報 = CType(クライアントForm.cmbフロア.SelectedItem, cComboData).内部キー
                ' The period history text is converted to an integer filter. The cleared text
                ' written by the other handlers is what the view receives when no period is
                ' chosen.
                .絞込み_期間 = fc.ToInt(クライアントForm.hist期間._Myデータ取得または設定, False)

                ' The filter starts as 未定義 (the "(指定なし)" item) and changes only when the selected
                ' key matches 男性 or 女性.
                .絞込み_性別 = en.部屋情報_性別.未定義
                If CType(クライアントForm.cmb性別.SelectedItem, cComboData).内部キー = en.部屋情報_性別.男性.ToString Then
                    .絞込み_性別 = en.部屋情報_性別.男性
                End If
                If CType(クライアントForm.cmb性別.SelectedItem, cComboData).内部キー = en.部屋情報_性別.女性.ToString Then
                    .絞込み_性別 = en.部屋情報_性別.女性
                End If
                .絞込み_よみ = クライアントForm.MySelectYomi1._よみIndex

            End With

            make部屋情報データ()

            クライアントForm.Myビュー_日常業務デイ1.Refresh()
            クライアントForm_dateカレンダー_Refresh()

            ' The floor list is built from the floors found in the view's bed rows. The leading
            ' "(全フロア)" item has an empty key, meaning no floor filter. Because the fill runs only
            ' while the combo is empty, floors are collected once per screen.
            If 0 = .cmbフロア.Items.Count Then
                With .cmbフロア.Items
                    .Clear()
                    .Add(New cComboData("(全フロア)", ""))
                    For Each aComboData As cComboData In Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data.Makeフロア情報リスト(クライアントForm.Myビュー_日常業務デイ1.Items)
                        .Add(aComboData)
                    Next
                End With
                .cmbフロア.SelectedIndex = 0
            End If
            ' Puts back the flag value saved at the start.
            mIsIgnoreEvent = bIgnoreEvent
        End With

    End Sub
    Private Sub List2MySelectList()
        Dim s = ""
    End Sub
    ''' <summary>
    ''' 最後に呼び出されるイベント
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        'フォームの初期化
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True 'データ不正なし
    End Function

    ''' <summary>
    ''' The shared category list is shown or hidden along with the form's visibility, for example
    ''' when the form is minimised.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Return
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' The calendar's _MyClick event gets two handlers, attached in order. クライアントForm_対象日Change
    ''' runs first and clears the period text, then クライアントForm_カレンダーClick sets the default day and
    ''' refreshes. The month and year navigation buttons go straight to the condition refresh.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .Timer1.Tick, AddressOf クライアントForm_タイマー


            AddHandler .dateカレンダー._MyClick, AddressOf クライアントForm_対象日Change
            AddHandler .dateカレンダー._MyClick, AddressOf クライアントForm_カレンダーClick
            AddHandler .dateカレンダー._My前月ボタン_Click, AddressOf クライアントForm_Change条件
            AddHandler .dateカレンダー._My翌月ボタン_Click, AddressOf クライアントForm_Change条件
            AddHandler .dateカレンダー._My前年ボタン_Click, AddressOf クライアントForm_Change条件
            AddHandler .dateカレンダー._My翌年ボタン_Click, AddressOf クライアントForm_Change条件

            AddHandler クライアントForm.Myビュー_日常業務デイ1._Myビュー背景DoubleClick, AddressOf クライアントForm_ビュー背景DoubleClick
            AddHandler クライアントForm.Myビュー_日常業務デイ1._My予約情報DoubleClick, AddressOf クライアントForm_My予約情報DoubleClick
        End With
    End Sub

    ''' <summary>
    ''' Starts the screen again after the user-list dialog closes, unless that dialog returned
    ''' Cancel.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.Cancel Then

            クライアントForm_Myプログラム開始()
        End If
    End Sub

    Private Sub クライアントForm_カレンダー年月Changing(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
        クライアントForm_Change条件(Nothing, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Time of the last clock refresh. Null makes the next クライアントForm_タイマー call treat itself as a
    ''' first run and refresh at once.
    ''' </summary>
    Private mOldTime As DateTime = Nothing

    Private mOldTime_Data As DateTime = Nothing

    ''' <summary>
    ''' Moves the view to the clicked date and forces an immediate clock and bed-count update by
    ''' clearing mOldTime. It then clears the period filter text.
    ''' </summary>
    Private Sub クライアントForm_対象日Change(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If mIs初期化中 Then Return

        mOldTime = Nothing

        クライアントForm.Myビュー_日常業務デイ1.対象日 = clickDate
        クライアントForm_タイマー(Nothing, Nothing)

        クライアントForm.hist期間._Myデータ保存("")
    End Sub

    Private Sub クライアントForm_dateカレンダー_Refresh()

        クライアントForm.dateカレンダー.Refresh()

    End Sub

    ''' <summary>
    ''' Counts the beds that are free on i対象日 and stay free up to a limit given in days, once for
    ''' the care-facility limit and once for the short-stay limit. A day count of -1, or a limit
    ''' beyond the last valid date, means no upper limit. The two ByRef outputs are zeroed first, so
    ''' they read 0 when there are no rooms.
    ''' </summary>
    Private Sub count空きベッド数(ByVal i対象日 As DateTime, _
                                    ByVal i介護施設_日数 As Integer, _
                                    ByVal iショート_日数 As Integer, _
                                    ByRef o介護施設_ベッド数 As Integer, _
                                    ByRef oショート_空きベッド数 As Integer)

        o介護施設_ベッド数 = 0
        oショート_空きベッド数 = 0

        ' The date is sent through a year-month-day string and back, which drops any time of day
        ' before the comparisons.
        i対象日 = CDate(fc.d日付関係.西暦YMD(i対象日))
        ' DateSerial rolls extra days into later months. For example, day 28 plus 6 in a 30-day
        ' month gives day 4 of the next month.
        Dim d介護施設 As Date = DateSerial(Year(i対象日), Month(i対象日), fc.d日付関係.日付D_Int(i対象日) + i介護施設_日数)
        If -1 = i介護施設_日数 OrElse d介護施設 > #9999/12/31# Then d介護施設 = #9999/12/31#
        Dim dショート As Date = DateSerial(Year(i対象日), Month(i対象日), fc.d日付関係.日付D_Int(i対象日) + iショート_日数)
        If -1 = iショート_日数 OrElse dショート > #9999/12/31# Then dショート = #9999/12/31#

        Dim myList_介護施設 As New List(Of String)
        Dim myList_ショート As New List(Of String)

        ' Every filled bed slot of every cached room becomes an entry in "コード.n" form, and the
        ' same entry is added to both lists.
        For Each room As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
            If room Is Nothing Then Continue For

            Dim 最後の部屋文字列 As String = ""
            For i = 1 To 4
                If "" <> room(i) Then
                    myList_介護施設.Add(room.コード & "." & CStr(i))
                    myList_ショート.Add(room.コード & "." & CStr(i))
                End If
            Next
        Next

        ' A reservation takes its bed out of a list if it covers the target date, or if it starts
        ' after the target date but no later than that list's limit. With a 6-day short-stay
        ' limit, a booking starting 3 days later removes the bed from the short-stay list. With no
        ' limit, any future booking removes the bed from the care list.
        For Each aループ部屋情報 As cデータ_予約情報 In m全予約データリスト
            If (aループ部屋情報.開始日 <= i対象日 AndAlso i対象日 <= aループ部屋情報.終了日) _
                        OrElse _
                    (i対象日 < aループ部屋情報.開始日 AndAlso aループ部屋情報.開始日 <= d介護施設) Then

                ' Only the first matching entry is removed, and the loop is left right away. This
                ' keeps the enumerator from advancing over the list it has just changed. A second
                ' booking for the same bed then finds no entry and changes nothing.
                For Each str As String In myList_介護施設
                    If str = aループ部屋情報.FK_部屋コード Then
                        myList_介護施設.Remove(str)
                        Exit For
                    End If
                Next
            End If

            If (aループ部屋情報.開始日 <= i対象日 AndAlso i対象日 <= aループ部屋情報.終了日) _
                        OrElse _
                    (i対象日 < aループ部屋情報.開始日 AndAlso aループ部屋情報.開始日 <= dショート) Then

                For Each str As String In myList_ショート
                    If str = aループ部屋情報.FK_部屋コード Then
                        myList_ショート.Remove(str)
                        Exit For
                    End If
                Next
            End If
        Next

        ' Both results are the number of entries left in each list.
        o介護施設_ベッド数 = myList_介護施設.Count
        oショート_空きベッド数 = myList_ショート.Count

    End Sub

    ''' <summary>
    ''' Draws the vacancy mark on one day button of the calendar before it is painted. Item 1 of
    ''' g3dList is the button's existing date drawing. The handler puts a mark drawing in front of
    ''' it and keeps the original as the second item.
    ''' </summary>
    Private Sub クライアントForm_カレンダーpaint直前のリスト(ByVal sender As MyButton, ByVal status As en.ボタン_表示状態, ByRef g3dList As Microsoft.VisualBasic.Collection)
        Dim sColor As System.Drawing.Color = Drawing.Color.Black
        Dim str As String = "×"
        Dim g3D As xData.g3D_Data = CType(g3dList.Item(1), xData.g3D_Data)
        ' The position is the number after "MyButton" in the button's name, and the day is the
        ' button's caption.
        Dim week As Integer = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False)
        Dim num As Integer = fc.ToInt(sender._My文字列, False)

        ' A button in the first seven positions showing day 8 or later, or one past position 28
        ' showing day 14 or earlier, gets no mark.
        If week <= 7 AndAlso 8 <= num Then
            Exit Sub
        Else
            If 28 < week AndAlso num <= 14 Then
                Exit Sub
            End If
        End If

        Dim Am月初 As Date = fc.d日付関係.月初(クライアントForm.dateカレンダー._Myデフォルト年月)

        ' If the calendar has moved to another month, the view's target date moves to that month's
        ' first day.
        If fc.d日付関係.西暦YM_Int(Am月初) <> fc.d日付関係.西暦YM_Int(クライアントForm.Myビュー_日常業務デイ1.対象日) Then クライアントForm.Myビュー_日常業務デイ1.対象日 = Am月初

        Dim Am日付 As Date = DateSerial(Year(Am月初), Month(Am月初), num)
        Dim i空きベッド, i総ベッド As Integer

        Dim bItem As New Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data

        i空きベッド = 0
        i総ベッド = 0

        ' The edition flags choose the counting. 生活介護 and the default use no care limit and a
        ' 0-day short-stay limit. 特養 uses a 6-day short-stay limit. 老健 asks the view for
        ' availability instead. In every branch the first output (i空きベッド) decides the mark.
        If Is生活介護版 Then
            count空きベッド数(DateSerial(Year(Am月初), Month(Am月初), num), -1, 0, i空きベッド, i総ベッド)
        ElseIf Is特養版 Then
            count空きベッド数(DateSerial(Year(Am月初), Month(Am月初), num), -1, 6, i空きベッド, i総ベッド)
        ElseIf Is老健版 Then
            bItem.Getベッド空き状況(クライアントForm.Myビュー_日常業務デイ1.表示用_Items, Am日付, i空きベッド, i総ベッド, 90, 6)
        Else
            count空きベッド数(DateSerial(Year(Am月初), Month(Am月初), num), -1, 0, i空きベッド, i総ベッド)
        End If

        Dim ii総ベッド数 As Integer = クライアントForm.Myビュー_日常業務デイ1.表示用_Items.Count

        ' More than 6 free beds shows "○", 1 to 6 shows "△", and anything else keeps the black
        ' "×".
        If 6 < i空きベッド Then
            str = "○"
            sColor = System.Drawing.Color.FromArgb(128, 128, 128)
        ElseIf 1 <= i空きベッド Then
            str = "△"
            sColor = System.Drawing.Color.FromArgb(128, 128, 128)
        End If


        With g3D
            .文字列 = str
            .文字色 = sColor
        End With

        ' The selected button's mark is drawn in white and overrides the grey or black chosen
        ' above.
        If status = en.ボタン_表示状態.選択 Then
            g3D.文字色 = Drawing.Color.White   '作成処理_共通から移動
        End If

        g3D.文字表示位置 = en.表示位置.センタリング
        g3D.文字表示X座標 = 0
        g3D.文字表示Topマージン = 1


        g3D.文字フォント = gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 16, False)

        ' The collection is rebuilt in a fixed order: the mark first, then the original date
        ' drawing.
        Dim iDateG3D As Object = g3dList.Item(1)
        g3dList.Clear()
        g3dList.Add(g3D)
        g3dList.Add(iDateG3D)

    End Sub

    ''' <summary>
    ''' Makes the clicked day the calendar's default day and the view's target date. It then forces
    ''' the clock update and runs a full refresh with the new date, and gives focus back to the
    ''' calendar.
    ''' </summary>
    Private Sub クライアントForm_カレンダーClick(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If mIs初期化中 Then Return

        mOldTime = Nothing

        With クライアントForm
            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(clickDate)
            .Myビュー_日常業務デイ1.対象日 = clickDate

        End With

        クライアントForm_タイマー(Nothing, Nothing)

        Renewデイスケジュール_ビュー()

        クライアントForm.dateカレンダー.Focus()

    End Sub

    ''' <summary>
    ''' Updates the date panel every tick. The time axis and the bed-count label are refreshed on
    ''' the first run, after 60 seconds or more, or when the formatted time ends in "00".
    ''' </summary>
    Private Sub クライアントForm_タイマー(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With クライアントForm
            Dim time As String = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日)

            .My日付表示パネル1._My日付 = fc.d日付関係.当日
            ' Either field being null counts as a first run. Clearing mOldTime elsewhere is how
            ' other handlers force an immediate refresh.
            Dim is初期実行 As Boolean = mAdo.isNullDate(mOldTime)
            Dim is日付初期実行 As Boolean = mAdo.isNullDate(mOldTime_Data)

            If Not is初期実行 Then
                Dim doubleTime As Long = DateDiff(DateInterval.Second, mOldTime, fc.d日付関係.当日)
                If (doubleTime >= 60) Or ("00" = Mid(time, Len(time) - 1, 2)) Then
                    is初期実行 = True
                    doubleTime = DateDiff(DateInterval.Second, mOldTime_Data, fc.d日付関係.当日)
                    If doubleTime >= (60 * 15) Then
                        is日付初期実行 = True
                    End If
                End If
            End If
            If is初期実行 Then
                .Myビュー_日常業務デイ1.Set時間軸(fc.d日付関係.当日)
                mOldTime = fc.d日付関係.当日

                Dim i件数 As Integer = クライアントForm.Myビュー_日常業務デイ1.Items.Count
                ' The label shows how many bed rows the view holds, not how many beds are free.
                .lbl件数_全スケジュール.Text = "ベッド数：" & Format(i件数, "##0") & " 床"
            End If

        End With
    End Sub


    ''' <summary>
    ''' Adds to the view every reservation that touches the view's month, skipping bookings of
    ''' non-users. It replaces each booking's display name with the cached name and then recomputes
    ''' the entry and move flags for the whole list.
    ''' </summary>
    Private Sub make部屋情報データ()
        Dim newItem As New Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data

        With クライアントForm.Myビュー_日常業務デイ1
            Dim ビューList As List(Of Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data) = .Items
            Dim am月初 As Date = fc.d日付関係.月初(.対象日)
            Dim am月末 As Date = fc.d日付関係.月末(am月初)

            Dim is念の為 As Boolean = False
            Dim list20091201 As New List(Of cデータ_予約情報)

            For Each 予約 As cデータ_予約情報 In m全予約データリスト
                ' A booking is kept if it starts in the month, ends in the month, or starts on or
                ' before the first day and is still running on it. The upper bound is the day
                ' after month end, used with a strict less-than.
                With 予約
                    '月またぎの部屋スケジュールチェック
                    If am月初 <= .開始日 AndAlso .開始日 < fc.d日付関係.翌日または前日(am月末, 1) Then
                        '含む
                    ElseIf am月初 <= .終了日 AndAlso .終了日 < fc.d日付関係.翌日または前日(am月末, 1) Then
                        '含む
                    ElseIf .開始日 <= am月初 AndAlso am月初 < fc.d日付関係.翌日または前日(.終了日, 1) Then
                        '含む
                    Else
                        '含まない
                        Continue For
                    End If

                    Dim name As String = .利用者名
                    Dim user As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)

                    ' A filled user key that finds no cached user marks a record that is not a
                    ' resident, so it is left out.
                    If "" <> .FK_利用者 AndAlso "" = user.PK_Key Then
                        '非利用者(レクリエーションや地域包括等)
                        Continue For
                    End If

                    ' Sex comes from the cached user when one exists. For a deleted user it comes
                    ' from the booking's own 性別 text and stays 不明 if that text has neither
                    ' character.
                    Dim sei As en.部屋情報_性別 = en.部屋情報_性別.不明
                    If "" <> user.PK_Key Then
                        If InStr(user.seibetu, "男") > 0 Then
                            sei = en.部屋情報_性別.男性
                        Else
                            sei = en.部屋情報_性別.女性
                        End If
                        name = user.simei
                    Else
                        '削除ユーザー用
                        If InStr(.性別, "男") > 0 Then
                            sei = en.部屋情報_性別.男性
                        ElseIf InStr(.性別, "女") > 0 Then
                            sei = en.部屋情報_性別.女性
                        End If
                    End If
                    ' For a cached user the stored display name is overwritten with the cache's
                    ' name, so the view shows the current name.
                    .利用者名 = name
                    newItem.Add予約情報(ビューList, 予約)
                    If "" = 予約.初期値項目01 Then list20091201.Add(予約)
                End With
            Next
        End With

        '入退所、転室を設定()
        With Me
            ' Entry and move flags are computed over the full reservation list, not only the
            ' month's bookings, so a neighbouring record in another month can still be found.
            .s_Set入退所または転室情報()
        End With

        クライアントForm.Myビュー_日常業務デイ1.VScrollBar1.Value = 0
        クライアントForm.Myビュー_日常業務デイ1.Refresh()
    End Sub

    ''' <summary>
    ''' Runs the flagging for the view's current year-month.
    ''' </summary>
    Private Sub s_Set入退所または転室情報()
        s_set入退所または転室情報Sub(fc.d日付関係.西暦YM_Int(クライアントForm.Myビュー_日常業務デイ1.対象日), Me.m全予約データリスト)
    End Sub
    ''' <summary>
    ''' Shared entry point, so other screens can flag their own reservation lists.
    ''' </summary>
    Public Shared Sub s_Set入退所または転室情報(ByVal i対象年月YYYYMM_Int As Integer, ByVal iリスト As List(Of cデータ_予約情報))
        s_set入退所または転室情報Sub(i対象年月YYYYMM_Int, iリスト)
    End Sub
    ''' <summary>
    ''' For each reservation, it decides whether its start is an entry or a room move and whether
    ''' its end is a discharge or a room move. For moves it also records the label of the bed on the
    ''' other side. Every booking's move labels are cleared first, so old values never survive a
    ''' recount.
    ''' </summary>
    Private Shared Sub s_set入退所または転室情報Sub(ByVal i対象年月_YYYYMM_Int As Integer, ByVal iリスト As List(Of cデータ_予約情報))
        For Each 予約_loop As cデータ_予約情報 In iリスト
            With 予約_loop
                Dim user As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                Dim is転室元部屋情報あり As Boolean
                Dim is転室先部屋情報あり As Boolean
                Dim is送迎_同一利用者 As Boolean
                Dim la As cデータ_予約情報 = 予約_loop

                ' A start or end counts only when it falls in the target YYYYMM month.
                ._pIs開始日は入所日 = (i対象年月_YYYYMM_Int = fc.d日付関係.西暦YM_Int(la.開始日))
                ._pIs終了日は退所日 = (i対象年月_YYYYMM_Int = fc.d日付関係.西暦YM_Int(la.終了日))

                ._pIs開始日は転室日 = (i対象年月_YYYYMM_Int = fc.d日付関係.西暦YM_Int(la.開始日) AndAlso Not la._pIs開始日は入所日)
                ._pIs終了日は転室日 = (i対象年月_YYYYMM_Int = fc.d日付関係.西暦YM_Int(la.終了日) AndAlso Not la._pIs終了日は退所日)
                ._p転室元_部屋ベッド情報 = ""
                ._p転室先_部屋ベッド情報 = ""

                ' When the start is flagged as a move, the list is searched for a record of the
                ' same user, with the same short-stay or non-short-stay kind, that ends the day
                ' before this start.
                If ._pIs開始日は転室日 Then
                    is転室元部屋情報あり = False
                    For Each laSub As cデータ_予約情報 In iリスト
                        Dim s情報終了日 As String = fc.d日付関係.西暦YMD(fc.d日付関係.翌日または前日(laSub.終了日, 1))
                        is送迎_同一利用者 = (0 < InStr(la.利用形態, "ショート"))
                        Dim is転室の場合ショート As Boolean = (0 < InStr(laSub.利用形態, "ショート"))
                        '入所日かどうか
                        If fc.d日付関係.西暦YMD(la.開始日) = s情報終了日 Then
                            ' A matching record in the same room means the stay simply continues,
                            ' so neither flag applies. A record in a different room is the bed
                            ' moved out of.
                            If la.FK_利用者 = laSub.FK_利用者 AndAlso is送迎_同一利用者 = is転室の場合ショート Then
                                If la.FK_部屋コード = laSub.FK_部屋コード Then
                                    ._pIs開始日は入所日 = False
                                    ._pIs開始日は転室日 = False
                                Else
                                    Dim room As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(laSub.FK_部屋コード)
                                    ' The label is building, floor and room name, then the bed
                                    ' slot picked by the last character of the bed code. For
                                    ' "A301.2" that is slot "2".
                                    ._p転室元_部屋ベッド情報 = String.Concat(room.棟名, " ", room.フロア情報, " ", room.部屋名称, " ", room(Mid(laSub.FK_部屋コード, Len(laSub.FK_部屋コード), 1)))
                                End If
                                is転室元部屋情報あり = True
                                Exit For
                            End If
                        End If
                    Next
                    ' With no preceding record the start falls back to a plain entry.
                    If False = is転室元部屋情報あり Then
                        ._pIs開始日は入所日 = True
                        ._pIs開始日は転室日 = False
                    End If
                End If
                ' The same search in the other direction finds a record of the same user that
                ' starts the day after this one ends. A different room gives the destination
                ' label. When nothing is found, the end is treated as a discharge.
                If ._pIs終了日は転室日 Then
                    is転室先部屋情報あり = False
                    For Each laSub As cデータ_予約情報 In iリスト
                        Dim s情報開始日 As String = fc.d日付関係.西暦YMD(fc.d日付関係.翌日または前日(laSub.開始日, -1))
                        is送迎_同一利用者 = (0 < InStr(la.利用形態, "ショート"))
                        Dim is転室の場合ショート As Boolean = (0 < InStr(laSub.利用形態, "ショート"))
                        If fc.d日付関係.西暦YMD(la.終了日) = s情報開始日 Then
                            If la.FK_利用者 = laSub.FK_利用者 AndAlso is送迎_同一利用者 = is転室の場合ショート Then
                                If la.FK_部屋コード = laSub.FK_部屋コード Then
                                    ._pIs終了日は退所日 = False
                                    ._pIs終了日は転室日 = False
                                Else
                                    Dim room As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(laSub.FK_部屋コード)
                                    ._p転室先_部屋ベッド情報 = String.Concat(room.棟名, " ", room.フロア情報, " ", room.部屋名称, " ", room(Mid(laSub.FK_部屋コード, Len(laSub.FK_部屋コード), 1)))
                                End If
                                is転室先部屋情報あり = True
                                Exit For
                            End If
                        End If
                    Next
                    If False = is転室先部屋情報あり Then
                        ._pIs終了日は退所日 = True
                        ._pIs終了日は転室日 = False
                    End If
                End If

            End With
        Next
    End Sub

    ''' <summary>
    ''' Loads, through the given connection or AdoObj_Seq when none is passed, the reservations
    ''' whose start or end lies in the month or that run across its first day. It returns them with
    ''' entry and move flags already set.
    ''' </summary>
    Public Shared Function f_Load部屋情報(ByVal i対象年月YYYYMM_Int As Integer, Optional ByVal adoObj As cAdo = Nothing) As List(Of cデータ_予約情報)
        If adoObj Is Nothing Then adoObj = AdoObj_Seq
        Dim 部屋予約情報List As New List(Of cデータ_予約情報)
        Dim am月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
        Dim am月末 As Date = fc.d日付関係.月末_最終時間(am月初)
        'データ取得Where
        Dim s対象期間Where As String = _
                String.Format("(([開始日] Between '{0}' And '{1}') Or ([終了日] Between '{0}' And '{1}') Or ('{0}' Between [開始日] And [終了日]))", am月初, am月末)


        '対象年月に掛かるすべてのデータを取得
        For Each aAdo As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", s対象期間Where, "[開始日], [終了日]", adoObj)

            Dim d As New cデータ_予約情報()
            d.LoadData_Ado(aAdo)
            部屋予約情報List.Add(d)
        Next

        Call s_set入退所または転室情報Sub(i対象年月YYYYMM_Int, 部屋予約情報List)

        Return 部屋予約情報List

    End Function

    ''' <summary>
    ''' Selects the booking's user in the user list and remembers the booking and its confirmed
    ''' state for the close handler. It then opens the reservation dialog on that booking.
    ''' </summary>
    Private Sub クライアントForm_My予約情報DoubleClick(ByVal sender As Myビュー_施設利用管理_空床管理, ByVal Selected予約スケジュール As cデータ_予約情報)
        m利用者リスト.s_利用者リスト_行を選択(Selected予約スケジュール.FK_利用者)
        mSelected予約スケジュール = Selected予約スケジュール

        Dim sub吹き出しForm As New cV4_吹き出し_New予約_部屋(Selected予約スケジュール)
        mIs予約確定済み = Selected予約スケジュール.予約確定フラグ
        Run.Show予約情報吹き出し(sub吹き出しForm)

    End Sub

    ''' <summary>
    ''' The clicked row must exist in the view. The start date is built from the view's target
    ''' year-month and the clicked day number.
    ''' </summary>
    Private Sub クライアントForm_ビュー背景DoubleClick(ByVal 行Idx As Integer, ByVal 日付 As Integer)
        If 行Idx < 0 OrElse クライアントForm.Myビュー_日常業務デイ1.Items.Count <= 行Idx Then Exit Sub

        With クライアントForm.Myビュー_日常業務デイ1
            Show吹き出し_予約(.Items(行Idx).コード, DateSerial(Year(.対象日), Month(.対象日), 日付))
        End With
    End Sub

    ''' <summary>
    ''' Opens an empty reservation dialog for the clicked bed and day.
    ''' </summary>
    Private Sub Show吹き出し_予約(ByVal iFK_部屋コード As String, ByVal i開始日 As Date)
        Dim is予約確定済み As Boolean = False
        Dim 部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(iFK_部屋コード)

        Dim sub吹き出しForm As New cV4_吹き出し_New予約_部屋(iFK_部屋コード, i開始日, is予約確定済み, Nothing)
        Run.Show予約情報吹き出し(sub吹き出しForm)
    End Sub

    Private mIs予約確定済み As Boolean
    Private mSelected予約スケジュール As cデータ_予約情報
    Private mスケジュールの確定方法 As en.プランの確定方法

    ''' <summary>
    ''' Runs when the reservation dialog closes. OK saves under a DB lock, logs the change, updates
    ''' m全予約データリスト and the view, and handles the old half of a room move. Delete removes the row
    ''' under a lock, logs it, and drops the booking from the view and the list. Each branch returns
    ''' before any screen change if the locked update fails.
    ''' </summary>
    Public Overrides Sub サービス種類吹き出し_Closed_V4(ByRef iスケジュールデータ_基本 As cV4_請求_基本)
        ' Without a dialog record there is nothing to save or delete.
        If Run.吹き出し_予約_スケジュール Is Nothing Then Exit Sub

        Dim 元の予約情報 As cデータ_予約情報 = mSelected予約スケジュール
        mSelected予約スケジュール = Nothing

        Dim is再描画 As Boolean = False

        Dim adoObj As cAdo = AdoObj_Upd


        If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK Then

            ' Cleared before the save so only a second half produced by this dbUpdateProc call is
            ' added afterwards.
            m転室操作時に後半の期間の部屋スケジュール = Nothing

            If False = adoObj.LockありのDB更新(AddressOf dbUpdateProc) Then Return

            '更新ログ---Startここから
            Dim pLog As String = ""
            ' The log line holds building, room, bed code, user and key, period, usage type, bed
            ' type, confirmed state, any move source and the item contents.
            With Run.吹き出し_予約_スケジュール
                Dim 予約部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)
                Dim 予約利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                pLog &= 予約部屋情報.棟名 & 予約部屋情報.部屋名称 & "(" & .FK_部屋コード & ") " & .利用者名 & "(" & 予約利用者情報.PK_Key & ")"
                pLog &= " " & 和暦YMD(.開始日, False) & "～" & 和暦YMD(.終了日, False)
                pLog &= " " & .利用形態
                pLog &= " " & .ベッドの種類
                pLog &= " " & CStr(IIf(.予約確定フラグ, "予約確定", "未確定"))

                If Run.吹き出し_転室元_スケジュール IsNot Nothing Then
                    pLog &= " ※ " & Run.吹き出し_転室元_スケジュール.FK_部屋コード & " から 転室"
                End If
                pLog &= " 内容:" & .f_Makeログ用_初期値項目内容()

            End With
            PropLog.PutLog("I", Run.MinorNo.ToString() & "<<保存>> ", " " & pLog & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名() & ">", "")

            Dim 更新済み As Boolean = False
            'DB上、属するキー群に一致するデータがmAllリスト内に存在するか？
            For i As Integer = 0 To m全予約データリスト.Count - 1
                Dim loop_item As cデータ_予約情報 = m全予約データリスト(i)
                If loop_item.更新キー = Run.吹き出し_予約_スケジュール.更新キー Then
                    'Oldリストと入れ替えて終了
                    m全予約データリスト(i) = Run.吹き出し_予約_スケジュール
                    is再描画 = True
                    更新済み = True
                    Exit For
                End If
            Next
            If Not 更新済み Then
                '一致するデータが存在しない場合は追加
                m全予約データリスト.Add(Run.吹き出し_予約_スケジュール)

                is再描画 = True
            End If

            With クライアントForm.Myビュー_日常業務デイ1
                Dim sPa As New Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data
                'mViewList()は不要
                sPa.Add予約情報(.Items, Run.吹き出し_予約_スケジュール)

                ' Set by dbUpdateProc when a move ends before the source stay did. The remaining
                ' later part is a new row that must also appear in the view and the list.
                If m転室操作時に後半の期間の部屋スケジュール IsNot Nothing Then
                    sPa.Add予約情報(.Items, m転室操作時に後半の期間の部屋スケジュール)
                    m全予約データリスト.Add(m転室操作時に後半の期間の部屋スケジュール)
                    is再描画 = True
                End If


                ' The move source is read again by key. If the row still exists it was shortened,
                ' and the updated object is added back to the view. If it is gone it was deleted,
                ' and it is removed from every view row and from the list.
                If Run.吹き出し_転室元_スケジュール IsNot Nothing Then
                    Dim is転室先部屋情報に追加した As Boolean = False
                    For Each aAdo As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", _
                                                        SQL_検索_更新キー(Run.吹き出し_転室元_スケジュール.更新キー, False), "", adoObj)

                        sPa.Add予約情報(.Items, Run.吹き出し_転室元_スケジュール)

                        is転室先部屋情報に追加した = True
                    Next

                    If is転室先部屋情報に追加した = False Then
                        'ビューのItems(複数格納されている)のすべてから削除
                        For Each 親情報_Data As Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data In クライアントForm.Myビュー_日常業務デイ1.Items
                            For Each 予約情報 As cデータ_予約情報 In 親情報_Data.予約情報リスト
                                If 予約情報.更新キー = Run.吹き出し_転室元_スケジュール.更新キー Then
                                    ' Both loops are left right after the remove, so neither
                                    ' enumerator moves on over a list it has just changed.
                                    m全予約データリスト.Remove(Run.吹き出し_転室元_スケジュール)
                                    親情報_Data.予約情報リスト.Remove(予約情報)
                                    is再描画 = True
                                    is転室先部屋情報に追加した = True
                                    Exit For
                                End If
                            Next
                            If is転室先部屋情報に追加した Then Exit For
                        Next
                    End If
                End If
                '入退所または転室情報
                Call Me.s_Set入退所または転室情報()

                .Refresh()
            End With

        ElseIf Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除 Then

            ' The row is deleted under the DB lock. If that fails, nothing is logged and the
            ' screen is left unchanged.
            If adoObj.LockありのDB更新(AddressOf dbDeleteProc) = False Then Return

            MsgBox("削除しました")

            '更新ログ---Startここから
            Dim pLog As String = ""
            With Run.吹き出し_予約_スケジュール
                Dim 部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)
                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                pLog &= 部屋情報.棟名 & 部屋情報.部屋名称 & "(" & .FK_部屋コード & ") " & 利用者.PK_Key & "(" & 利用者.simei & ")"
                pLog &= " " & 和暦YMD(.開始日, False) & "～" & 和暦YMD(.終了日, False)
            End With
            PropLog.PutLog("I", Run.MinorNo.ToString() & "<<削除>> ", " " & pLog & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名() & ">", "")

            With クライアントForm.Myビュー_日常業務デイ1
                Dim sPa As New Myビュー_施設利用管理_空床管理.Myビュー_日常業務デイ_施設系_Data

                sPa.Remove予約情報(.Items, Run.吹き出し_予約_スケジュール)
                Call Me.s_Set入退所または転室情報()
                .Refresh()
            End With

            '該当する情報をオールリストから削除(IDは比較に使用できない)
            For Each loop_item As cデータ_予約情報 In m全予約データリスト
                ' Matching is by 更新キー, and the loop is left right after the remove so the list
                ' enumerator is not advanced.
                If loop_item.更新キー = Run.吹き出し_予約_スケジュール.更新キー Then
                    m全予約データリスト.Remove(loop_item)
                    is再描画 = True
                    Exit For
                End If
            Next

        End If

        ' The calendar is repainted only when a record was added, replaced or removed, so its
        ' marks reflect the change.
        If is再描画 Then
            クライアントForm.dateカレンダー.Refresh()    'スケジュール件数の反映
        End If
    End Sub

    ''' <summary>
    ''' Set by dbUpdateProc and read by the close handler right after the save.
    ''' </summary>
    Private m転室操作時に後半の期間の部屋スケジュール As cデータ_予約情報

    ''' <summary>
    ''' Called by LockありのDB更新 with the locked connection. It saves the dialog's reservation and
    ''' deletes residence rows for days dropped from either end. For a room move it splits or
    ''' shortens the source stay. It returns False as soon as a save fails.
    ''' </summary>
    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
        Dim is新規更新キー As Boolean = False
        Dim is新規 As Boolean = False

        With Run.吹き出し_予約_スケジュール
            ' An empty key marks a new record. It gets a fresh GUID, and SaveData_Ado is told it
            ' is new.
            If "" = .更新キー Then
                .更新キー = Guid.NewGuid.ToString()
                is新規更新キー = True
            End If
        End With

        Dim 予約情報 As cデータ_予約情報 = Run.吹き出し_予約_スケジュール
        '転室元も保存する場合の処理 Start
        '予約情報の変更前の開始、終了日を取得
        Dim old開始日 As New Date(2099, 12, 31)
        ' The start keeps its sentinel value when no stored row is found. The sentinel check
        ' further down uses that to tell a new booking from an edit.
        Dim old終了日 As Date = Nothing
        With adoObj

            ' The pickup add-on is moved between the source and the new booking before the save,
            ' so the saved record already carries the change.
            s_set送迎加算_転室(Run.吹き出し_転室元_スケジュール, 予約情報)
            .GetRs_Update("T_入居管理_入居期間管理_部屋予約情報", SQL_検索_更新キー(予約情報.更新キー, False))
            If Not .EOF Then
                old開始日 = .GetDate("開始日")
                old終了日 = .GetDate("終了日")
            End If
        End With

        ' The new dates are saved before the month checks below. Those queries read the table
        ' through the same connection.
        If 予約情報.SaveData_Ado(adoObj, is新規更新キー) = False Then Return False
        Dim is開始月を丸ごと削除 As Boolean = True
        Dim is終了月を丸ごと削除 As Boolean = True
        ' Month-unit rows are deleted only for an edited, confirmed booking and only when the user
        ' has no reservation left in that month. For a new or unconfirmed booking both flags stay
        ' False.
        If old開始日 <> #12/31/2099# AndAlso 予約情報.予約確定フラグ Then
            If is指定年月でFK_利用者の部屋予約情報が存在する(adoObj, 予約情報.FK_利用者, fc.d日付関係.西暦YM_Int(old開始日)) Then
                is開始月を丸ごと削除 = False
            End If
            If is指定年月でFK_利用者の部屋予約情報が存在する(adoObj, 予約情報.FK_利用者, fc.d日付関係.西暦YM_Int(old終了日)) Then
                is終了月を丸ごと削除 = False
            End If
        Else
            is開始月を丸ごと削除 = False
            is終了月を丸ごと削除 = False
        End If


        ' If the start moved later, residence rows from the old start to the day before the new
        ' start are deleted.
        If old開始日 < 予約情報.開始日 Then f_delete居住サービス_期間指定(adoObj, 予約情報.FK_利用者, old開始日, fc.d日付関係.翌日または前日(予約情報.開始日, -1), is開始月を丸ごと削除, False)
        If 予約情報.終了日 < old終了日 Then
            Dim aダミー終了日 As Date = fc.d日付関係.翌日または前日(予約情報.終了日, 1)
            ' If the day after the new end is the first of a month, the rest of the old period
            ' covers only whole months. Both month flags are then forced on so month-unit rows
            ' there go too.
            If 1 = fc.d日付関係.日付D_Int(aダミー終了日) Then is開始月を丸ごと削除 = True : is終了月を丸ごと削除 = True
            f_delete居住サービス_期間指定(adoObj, 予約情報.FK_利用者, aダミー終了日, old終了日, is開始月を丸ごと削除, is終了月を丸ごと削除)
        End If

        If Run.吹き出し_転室元_スケジュール IsNot Nothing Then

            ' A move that ends before the source stay ends splits it. For example, a source on
            ' days 1–30 moved for days 10–20 becomes days 1–9 in the old room and days 21–30 in a
            ' copy, while the new booking holds days 10–20.
            If Run.吹き出し_予約_スケジュール.終了日 < Run.吹き出し_転室元_スケジュール.終了日 Then
                'この場合、実際の部屋情報の終了日を短縮する必要があれば、終了日を決定する

                '別途入居期間管理用の部屋情報を追加する必要があれば、転室操作時に後半の期間の部屋スケジュール　に退避させておく
                Me.m転室操作時に後半の期間の部屋スケジュール = Run.吹き出し_転室元_スケジュール.Clone()

                ' The new booking is the source and the copy is the destination of the add-on
                ' move.
                s_set送迎加算_転室(予約情報, Me.m転室操作時に後半の期間の部屋スケジュール)

                With adoObj
                    ' The booking is saved again so its changed add-on is stored, but only if its
                    ' row is found by key.
                    .GetRs_Update("T_入居管理_入居期間管理_部屋予約情報", SQL_検索_更新キー(予約情報.更新キー, False))
                    If Not .EOF Then
                        If 予約情報.SaveData_Ado(adoObj, is新規更新キー) = False Then Return False
                    End If
                End With

                ' The copy gets a new key and runs from the day after the new booking ends to the
                ' source's old end. It is appended as a new row.
                With Me.m転室操作時に後半の期間の部屋スケジュール
                    .更新キー = Guid.NewGuid().ToString()
                    .開始日 = fc.d日付関係.翌日または前日(Run.吹き出し_予約_スケジュール.終了日, 1)
                    .終了日 = Run.吹き出し_転室元_スケジュール.終了日
                    For Each ado As cAdo In New SelectAppend("T_入居管理_入居期間管理_部屋予約情報", adoObj)
                        .SaveData_Ado(ado, True)
                    Next
                End With
            End If

            '転室元情報を削除 or 終了日をマイナス1に設定()
            If Run.吹き出し_転室元_スケジュール.開始日 = Run.吹き出し_予約_スケジュール.開始日 Then
                ' A source starting on the same day as the new booking is fully replaced, so its
                ' row is deleted.
                For Each ado As cAdo In New SelectUpdate("T_入居管理_入居期間管理_部屋予約情報", SQL_検索_更新キー(Run.吹き出し_転室元_スケジュール.更新キー, False), adoObj)
                    ado.Delete()
                    ado.Update()
                Next
            Else
                ' Otherwise the source is kept and ends the day before the new booking starts.
                For Each ado As cAdo In New SelectUpdate("T_入居管理_入居期間管理_部屋予約情報", SQL_検索_更新キー(Run.吹き出し_転室元_スケジュール.更新キー, False), adoObj)
                    Run.吹き出し_転室元_スケジュール.終了日 = fc.d日付関係.翌日または前日(予約情報.開始日, -1)
                    Run.吹き出し_転室元_スケジュール.SaveData_Ado(ado, False)
                Next
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' True when any reservation of the user overlaps the given month: starting in it, ending in
    ''' it, or running across its first day. Only the first row is needed.
    ''' </summary>
    Private Function is指定年月でFK_利用者の部屋予約情報が存在する(ByVal adoObj As cAdo, ByVal iFK_利用者 As String, ByVal i指定月YYYYMM_Int As Integer) As Boolean
        Dim rtn As Boolean = False
        Dim am月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(i指定月YYYYMM_Int)

        For Each ado As cAdo In New SelectUpdate( _
                                "T_入居管理_入居期間管理_部屋予約情報", _
                                SQL_検索_FK_利用者(iFK_利用者, False) & _
                                " And (" & _
                                  SQL_検索_任意のキー_Between("開始日", fc.d日付関係.西暦YMD(am月初), fc.d日付関係.西暦YMDHMS(fc.d日付関係.月末_最終時間(am月初))) & _
                                    " Or " & _
                                 SQL_検索_任意のキー_Between("終了日", fc.d日付関係.西暦YMD(am月初), fc.d日付関係.西暦YMDHMS(fc.d日付関係.月末_最終時間(am月初))) & _
                                    " Or ('" & fc.d日付関係.西暦YMD(am月初) & _
                            "' Between [開始日] And [終了日]))", _
                            adoObj)

            rtn = True
            Exit For

        Next
        Return rtn
    End Function
    ''' <summary>
    ''' Splits the pickup add-on across a room move. A full "送迎" source becomes "3.迎えのみ" and a "送"
    ''' source becomes "1.なし", and in both cases the destination gets "4.送りのみ". Nothing changes when
    ''' the source is missing, the destination is Nothing, or the text has neither.
    ''' </summary>
    Private Sub s_set送迎加算_転室(ByVal i転室元_部屋情報 As cデータ_予約情報, ByVal i転室先_部屋情報 As cデータ_予約情報)
        If i転室元_部屋情報 Is Nothing Then Exit Sub

        Dim s初期値項目 As String = i転室元_部屋情報.f_GetString初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, Nothing, Nothing)


        ' "送迎" is tested first because it also contains "送". The reverse order would send it into
        ' the second branch.
        If 0 < InStr(s初期値項目, "送迎") Then
            If i転室先_部屋情報 IsNot Nothing Then
                i転室元_部屋情報.f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, "3.迎えのみ", "", "")
                i転室先_部屋情報.f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, "4.送りのみ", "", "")
            End If
        ElseIf 0 < InStr(s初期値項目, "送") Then
            If i転室先_部屋情報 IsNot Nothing Then
                i転室元_部屋情報.f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, "1.なし", "", "")
                i転室先_部屋情報.f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, "4.送りのみ", "", "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Called under the DB lock. It deletes the dialog's reservation and, in 居住モード, the residence
    ''' rows of a confirmed booking. It then refreshes the user's management information and returns
    ''' False only when the delete fails.
    ''' </summary>
    Private Function dbDeleteProc(ByVal adoObj As cAdo) As Boolean
        Dim 予約情報 As cデータ_予約情報 = Run.吹き出し_予約_スケジュール

        With adoObj
            ' The row is positioned by key so DeleteData_Ado acts on that record.
            .GetRs_Update("T_入居管理_入居期間管理_部屋予約情報", SQL_検索_更新キー(予約情報.更新キー, False))
        End With

        If 予約情報.DeleteData_Ado(adoObj) = False Then Return False

        Dim is開始月を丸ごと削除 As Boolean = True
        Dim is終了月を丸ごと削除 As Boolean = True
        ' Month-unit rows are removed only for a confirmed booking and only for months where the
        ' user has no reservation left after the delete.
        If 予約情報.予約確定フラグ Then
            If is指定年月でFK_利用者の部屋予約情報が存在する(adoObj, 予約情報.FK_利用者, fc.d日付関係.西暦YM_Int(予約情報.開始日)) Then
                is開始月を丸ごと削除 = False
            End If
            If is指定年月でFK_利用者の部屋予約情報が存在する(adoObj, 予約情報.FK_利用者, fc.d日付関係.西暦YM_Int(予約情報.終了日)) Then
                is終了月を丸ごと削除 = False
            End If
        Else
            is開始月を丸ごと削除 = False
            is終了月を丸ごと削除 = False
        End If


        If Is居住モード Then
            If 予約情報.予約確定フラグ Then
                '最終月で、対象月単位がすべて日単位の場合

                Dim i最終月 As Integer = fc.d日付関係.西暦YM_Int(予約情報.終了日)

                ' The latest billing year-month at or before the booking's end month is found. If
                ' none exists, MAX returns null and the deletion is skipped.
                For Each ado As cAdo In New SelectSQL(cデータ_居住利用._TBL名, "Max([対象年月]) As MAX_対象年月", SQL_検索_FK_利用者(予約情報.FK_利用者, False) & " And [対象年月] <= '" & i最終月 & "'", "", adoObj)
                    i最終月 = ado.GetInt("MAX_対象年月")
                    Exit For
                Next

                If Not mAdo.isNullInt(i最終月) Then
                    Dim d終了日 As Date = 予約情報.終了日
                    ' If billing stops before the booking's end month, the deletion range ends on
                    ' the last day of that billing month.
                    If i最終月 < fc.d日付関係.西暦YM_Int(d終了日) Then d終了日 = fc.d日付関係.西暦YM_Int2Date月末(i最終月)
                    f_delete居住サービス_期間指定(adoObj, 予約情報.FK_利用者, 予約情報.開始日, d終了日, is開始月を丸ごと削除, is終了月を丸ごと削除)
                End If
            End If
        End If

        mCashManager.Update管理情報_利用者基本(adoObj, 予約情報.FK_利用者, False)
        Return True

    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub


    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        クライアントForm.hist期間._Myデータ保存("")
    End Sub

    '事業所（保険者）クリック時のイベント
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)

    End Sub

    ''' <summary>
    ''' Deletes one user's residence billing rows for a date range. Day and ad-hoc rows go only if
    ''' their day lies inside the range. Month rows go only when the matching flag is set, except
    ''' months strictly between the start and end month, which are deleted whole. In 居住モード, only
    ''' rows whose paid service type is blank or 5 are touched. It always returns True.
    ''' </summary>
    Private Function f_delete居住サービス_期間指定( _
                            ByVal adoObj As cAdo, _
                            ByVal iFK_利用者 As String, _
                            ByVal i開始日 As Date, _
                            ByVal i終了日 As Date, _
                            Optional ByVal is開始月の月単位を削除する As Boolean = False, _
                            Optional ByVal is終了月の月単位を削除する As Boolean = False _
                            ) As Boolean
        Dim s月単位更新キーList As New cSqlString

        ' The first pass covers only the start date's year-month.
        For Each ado As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, _
                                                 String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", Replace(iFK_利用者, "'", "''"), fc.d日付関係.西暦YM_Int(i開始日)), _
                                                 adoObj)
            Dim d居住サービス As New cデータ_居住利用()
            d居住サービス.LoadData_Ado(ado)
            If Is居住モード Then
                Dim d保険サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(d居住サービス.課金コード)
                If "" = d保険サービス.対象_サービス種類 OrElse 5 = fc.ToInt(d保険サービス.対象_サービス種類, False) Then
                Else
                    Continue For
                End If
            End If

            ' A day or ad-hoc row holds a single day, so it is deleted only if that day falls
            ' inside the range.
            If d居住サービス._p課金単位 = cデータ_居住利用.en課金単位.日単位 OrElse _
                    d居住サービス._p課金単位 = cデータ_居住利用.en課金単位.随時 Then
                If True = fc.d日付関係.Is期間の中に完全に含まれる(i開始日, i終了日, d居住サービス._対象年月日, d居住サービス._対象年月日) Then
                    ado.Delete()
                    ado.Update()
                End If
            ElseIf d居住サービス._p課金単位 = cデータ_居住利用.en課金単位.月単位 Then
                ' Month-unit keys are collected first and deleted in a separate query after this
                ' read loop ends.
                If is開始月の月単位を削除する Then

                    s月単位更新キーList.Add(ado.GetString("更新キー"), "'", ",", "")
                End If
            End If
        Next

        If s月単位更新キーList.IsEmpty = False Then
            For Each ado As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, _
                                                 s月単位更新キーList.Text("更新キー", False, False), _
                                                 adoObj)
                ado.Delete()
                ado.Update()
            Next
        End If

        ' Middle and end months are processed when the range crosses months, or within one month
        ' when the end-month flag is set. For a range from month M to month M+3, M+1 and M+2 go
        ' whole and M+3 is filtered like M. For a single month with the flag set, the middle step
        ' is skipped and the same month is passed through again, this time applying the end flag
        ' to its month rows.
        If fc.d日付関係.西暦YM_Int(i開始日) <> fc.d日付関係.西暦YM_Int(i終了日) OrElse is終了月の月単位を削除する Then
            '終了月の月単位削除

            Dim i開始月処理終了日 As Date = fc.d日付関係.翌月または前月(fc.d日付関係.月初(i開始日), 1)
            Dim i終了月処理開始日 As Date = fc.d日付関係.翌月または前月(fc.d日付関係.月初(i終了日), -1)

            ' The middle range can be empty. A range spanning only two adjacent months has no
            ' middle month.
            If fc.d日付関係.西暦YM_Int(i開始月処理終了日) <= fc.d日付関係.西暦YM_Int(i終了月処理開始日) Then
                For Each ado As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, _
                                                     String.Format("[FK_利用者] = '{0}' And [対象年月] Between '{1}' And '{2}'", Replace(iFK_利用者, "'", "''"), fc.d日付関係.西暦YM_Int(i開始月処理終了日), fc.d日付関係.西暦YM_Int(i終了月処理開始日)), _
                                                     adoObj)
                    Dim d居住サービス As New cデータ_居住利用()
                    d居住サービス.LoadData_Ado(ado)

                    If Is居住モード Then
                        Dim d保険サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(d居住サービス.課金コード)
                        If "" = d保険サービス.対象_サービス種類 OrElse 5 = fc.ToInt(d保険サービス.対象_サービス種類, False) Then
                        Else
                            Continue For
                        End If
                    End If

                    ado.Delete()
                    ado.Update()
                Next
            End If

            ' The key list is reset, so keys from the start month are not deleted a second time
            ' here.
            s月単位更新キーList = New cSqlString
            For Each ado As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, _
                                                 String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", Replace(iFK_利用者, "'", "''"), fc.d日付関係.西暦YM_Int(i終了日)), _
                                                 adoObj)
                Dim d居住サービス As New cデータ_居住利用()
                d居住サービス.LoadData_Ado(ado)

                If Is居住モード Then
                    Dim d保険サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(d居住サービス.課金コード)
                    If "" = d保険サービス.対象_サービス種類 OrElse 5 = fc.ToInt(d保険サービス.対象_サービス種類, False) Then
                    Else
                        Continue For
                    End If
                End If

                If d居住サービス._p課金単位 = cデータ_居住利用.en課金単位.日単位 OrElse _
                        d居住サービス._p課金単位 = cデータ_居住利用.en課金単位.随時 Then
                    If True = fc.d日付関係.Is期間の中に完全に含まれる(i開始日, i終了日, d居住サービス._対象年月日, d居住サービス._対象年月日) Then
                        ado.Delete()
                        ado.Update()
                    End If
                ElseIf d居住サービス._p課金単位 = cデータ_居住利用.en課金単位.月単位 Then
                    ' In the end month, month-unit rows are collected only when the end flag is
                    ' set.
                    If is終了月の月単位を削除する Then
                        s月単位更新キーList.Add(ado.GetString("更新キー"), "'", ",", "")
                    End If
                End If
            Next

            If s月単位更新キーList.IsEmpty = False Then
                For Each ado As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, _
                                                     s月単位更新キーList.Text("更新キー", False, False), _
                                                     adoObj)
                    ado.Delete()
                    ado.Update()
                Next

            End If
        End If
        Return True

    End Function
End Class
