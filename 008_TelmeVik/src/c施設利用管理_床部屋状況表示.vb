' Drives a screen that shows, for one chosen day, each configured bed slot with any reservation
' covering it, and marks each calendar day with an availability symbol. The constructor loads
' every room reservation once into m全予約データリスト. Every later redraw works from that in-memory list
' together with the room cache mCashManager.mRoom. Renew予約管理ビュー is the single rebuild path: the
' filter checkboxes, the floor combo, calendar clicks and the calendar's own paint callback all
' end in it. A one-second timer updates the date panel and, roughly once a minute, the bed view
' and its count label, while mIsIgnoreEvent stops control changes made during a rebuild from
' starting another one.
Option Explicit On 

Partial Public Class c施設利用管理_床部屋状況表示
    Inherits c画面_基本

    Private WithEvents クライアントForm As f施設利用管理_床部屋状況表示

    Private mViewList() As cデータ_施設系_空床管理_ダミー
    Private mChkBox条件List() As CheckBox
    ''' <summary>
    ''' Holds every row of the reservation table, ordered by start then end date. It is filled only
    ''' in New and never reloaded here, so reservations saved after the screen opens are not
    ''' reflected.
    ''' </summary>
    Private m全予約データリスト As New List(Of cデータ_予約情報)

#Region " 処理前処理の初期化 "

    ''' <summary>
    ''' Stays True until the constructor has loaded the reservations. Both calendar click handlers
    ''' return early while it is set, so a click cannot rebuild the view from a half-filled list.
    ''' </summary>
    Private mIs初期化中 As Boolean = True
    Public Sub New()

        クライアントForm = New f施設利用管理_床部屋状況表示

        Me.初期処理前_コントロール非表示()

        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim dammy As List(Of cItemData)
        dammy = MyBase.CreateControlList()

        Me.initControls()


        ' Reads the whole reservation table with no condition, copying each record's public fields
        ' into a new cデータ_予約情報.
        For Each sql As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", "", "[開始日], [終了日]", Nothing)
            Dim dt As New cデータ_予約情報

            sql.Load_1レコード(dt, cデータ_予約情報.MyPublicFieldList)

            Me.m全予約データリスト.Add(dt)
        Next
        mIs初期化中 = False


    End Sub

    ''' <summary>
    ''' While True, クライアントForm_Change条件 returns at once. Renew予約管理ビュー sets it so that its own
    ''' SelectedIndex = 0 assignment does not re-enter the rebuild.
    ''' </summary>
    Dim mIsIgnoreEvent As Boolean

    Private Sub initControls()
        With Me.クライアントForm
            .dateカレンダー._Myデフォルト年月 = fc.d日付関係.当日
            ' The default date is today's day-of-month number, while the default month takes the
            ' full date.
            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(fc.d日付関係.当日())
            .dateカレンダー.Is選択済みの日付の再クリックを無視 = True
            .lbl件数_全スケジュール.Text = ""

            .baseビュー_日常業務.Width -= 4
            .baseビュー_日常業務.Height -= 4
            .Myビュー_予約管理_ベッド単位1.対象日 = fc.d日付関係.当日

            '条件絞込
            Dim widget As Windows.Forms.CheckBox()
            ' Order matters: Renew予約管理ビュー reads indexes 0 to 4 as 絞込み_利用中, 絞込み_未利用, 絞込み_本日入所,
            ' 絞込み_本日退所 and 絞込み_本日外泊, and index 4 is hidden at start.
            widget = New Windows.Forms.CheckBox() {.CheckBox1, .CheckBox2, .CheckBox3, .CheckBox4, .CheckBox5}

            ReDim Me.mChkBox条件List(widget.Length - 1)
            Array.Copy(widget, Me.mChkBox条件List, widget.Length)

            mIsIgnoreEvent = True
            ' The floor combo and all five checkboxes share one handler, so any filter change
            ' rebuilds the whole item list.
            AddHandler .cmbフロア.SelectedIndexChanged, AddressOf Me.クライアントForm_Change条件
            For Each chk As CheckBox In mChkBox条件List
                AddHandler chk.CheckedChanged, AddressOf Me.クライアントForm_Change条件
            Next
            mIsIgnoreEvent = False
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            '2008.11.06 床部屋管理情報=notで使っていないので非表示に
            Me.mChkBox条件List(4).Visible = False
            Me.初期処理前_コントロール全表示(New Control() {Me.mChkBox条件List(4)})
            ' Each 1000 ms tick runs クライアントForm_タイマー.
            .Timer1.Interval = 1000
            .Timer1.Enabled = True
            Me.Renew予約管理ビュー()
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Follows VisibleChanged: the shared category list is shown while the form is visible and
    ''' hidden otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then Exit Sub

        If Me.クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
#End Region
    Private Sub AddHandler_Sub()
        ' Both クライアントForm_対象日Change and クライアントForm_カレンダーClick are attached to _MyClick, so each
        ' click runs both of them in this order, and each one rebuilds the view.
        AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler Me.クライアントForm.Timer1.Tick, AddressOf クライアントForm_タイマー
        AddHandler Me.クライアントForm.dateカレンダー._MyClick, AddressOf クライアントForm_対象日Change
        ' Lets クライアントForm_カレンダーpaint直前のリスト replace each day button's text with an availability
        ' symbol before it is drawn.
        AddHandler Me.クライアントForm.dateカレンダー._MyPaint直前のリスト, AddressOf クライアントForm_カレンダーpaint直前のリスト
        AddHandler Me.クライアントForm.dateカレンダー._MyPainted, AddressOf クライアントForm_カレンダーPainted
        AddHandler Me.クライアントForm.dateカレンダー._MyClick, AddressOf クライアントForm_カレンダーClick
    End Sub

    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        ' On Cancel the screen stays as it is. Otherwise the start routine runs again, which
        ' re-hides the fifth checkbox, restarts the timer and rebuilds the view.
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel Then

            Exit Sub
        End If

        Me.クライアントForm_Myプログラム開始()
    End Sub

    Private Sub クライアントForm_Change条件(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent = True Then Exit Sub

        Renew予約管理ビュー()
    End Sub

    Private Sub Renew予約管理ビュー()
        ' The previous flag is restored at the end rather than set to False. A nested call
        ' (calendar Refresh, then the paint callback, then this method) therefore leaves the outer
        ' call still guarded.
        Dim isDummyIgnore As Boolean = mIsIgnoreEvent
        mIsIgnoreEvent = True

        With Me.クライアントForm.Myビュー_予約管理_ベッド単位1
            If Me.クライアントForm.cmbフロア.SelectedItem IsNot Nothing Then
                ' The "(全フロア)" entry carries an empty key, so choosing it passes "" as the floor
                ' filter.
                .絞込み_フロア情報 = DirectCast(Me.クライアントForm.cmbフロア.SelectedItem, cComboData).内部キー
            End If

            .絞込み_利用中 = Me.mChkBox条件List(0).Checked
            .絞込み_未利用 = Me.mChkBox条件List(1).Checked
            .絞込み_本日入所 = Me.mChkBox条件List(2).Checked
            .絞込み_本日退所 = Me.mChkBox条件List(3).Checked
            .絞込み_本日外泊 = Me.mChkBox条件List(4).Checked
        End With

        With Me.クライアントForm
            Dim day As Date = fc.d日付関係.西暦YMD(.Myビュー_予約管理_ベッド単位1.対象日)
            ' col is the zero-based day of the month. For example, a target of the 15th gives 14.
            Dim col As Integer = DateDiff(DateInterval.Day, fc.d日付関係.月初(day), day)

            'リスト（予約）の作成
            Dim headerList As New List(Of Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data)

            'リスト（部屋）の作成
            Dim info As New Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data
            ' Adds one row for each filled bed slot 1 to 4, keyed as room code plus "." plus slot
            ' number; a room with slots 1 and 3 filled yields code.1 and code.3. Occupant fields
            ' start as blank placeholders.
            For Each room As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
                If room Is Nothing Then Continue For
                With info
                    If "" <> room.ベッド区分1 Then
                        .Add部屋情報(headerList, room.コード & ".1", room.フロア情報, room.部屋名称, room.ベッド区分1, day, col, "", #1/1/0001#, #1/1/0001#, False, "", "", "", en.部屋情報_性別.不明)
                    End If
                    If "" <> room.ベッド区分2 Then
                        .Add部屋情報(headerList, room.コード & ".2", room.フロア情報, room.部屋名称, room.ベッド区分2, day, col, "", #1/1/0001#, #1/1/0001#, False, "", "", "", en.部屋情報_性別.不明)
                    End If
                    If "" <> room.ベッド区分3 Then
                        .Add部屋情報(headerList, room.コード & ".3", room.フロア情報, room.部屋名称, room.ベッド区分3, day, col, "", #1/1/0001#, #1/1/0001#, False, "", "", "", en.部屋情報_性別.不明)
                    End If
                    If "" <> room.ベッド区分4 Then
                        .Add部屋情報(headerList, room.コード & ".4", room.フロア情報, room.部屋名称, room.ベッド区分4, day, col, "", #1/1/0001#, #1/1/0001#, False, "", "", "", en.部屋情報_性別.不明)
                    End If
                End With
            Next

            'リスト（入居者）の作成
            For Each d As cデータ_予約情報 In Me.m全予約データリスト
                ' Coverage is inclusive at both ends: a stay from the 3rd to the 10th is placed on
                ' every target day from the 3rd to the 10th. Placement uses FK_部屋コード, which
                ' count空きベッド数 also compares directly with the code.n keys.
                If d.開始日 <= day AndAlso day <= d.終了日 Then
                    info.Add利用者情報(headerList, d.FK_部屋コード, day, d.FK_利用者, d.開始日, d.終了日, d.予約確定フラグ, d.ベッドの種類, d.利用形態, d.利用者名, d.en性別)
                End If
            Next

            '利用者に「入居日」「退居日」をセット
            info.Set入退居関連情報(headerList, Me.m全予約データリスト)

            .Myビュー_予約管理_ベッド単位1.Items = headerList
            .Myビュー_予約管理_ベッド単位1.Refresh()
            .dateカレンダー.Refresh()


            'フロア情報コンボの作成
            If 0 = .cmbフロア.Items.Count Then
                Dim list As List(Of cComboData) = Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Makeフロア情報リスト(.Myビュー_予約管理_ベッド単位1.Items)

                .cmbフロア.Items.Add(New cComboData("(全フロア)", ""))
                For Each tmp As cComboData In list
                    .cmbフロア.Items.Add(tmp)
                Next

                .cmbフロア.SelectedIndex = 0
            End If
        End With

        Me.クライアントForm.Myビュー_予約管理_ベッド単位1.Refresh()

        mIsIgnoreEvent = isDummyIgnore
    End Sub

    Private Sub クライアントForm_対象日Change(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If mIs初期化中 Then Exit Sub

        ' Moves the view to the clicked date before the rebuild, which recomputes day and col from
        ' it.
        Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日 = clickDate
        Renew予約管理ビュー()
    End Sub

    ''' <summary>
    ''' Counts the bed slot keys left after removing beds whose reservation starts between the
    ''' target date and a look-ahead date. The first pair of arguments and results uses the
    ''' care-facility offset and the second pair uses the short-stay offset.
    ''' </summary>
    Private Sub count空きベッド数(ByVal i対象日 As Date, ByVal i介護施設_日数 As Integer, ByVal iショート_日数 As Integer, _
                                ByRef o介護施設_ベッド数 As Integer, _
                                                   ByRef oショート_空きベッド数 As Integer)
        i対象日 = fc.d日付関係.西暦YMD(i対象日)

        o介護施設_ベッド数 = 0
        oショート_空きベッド数 = 0

        ' DateSerial carries day overflow into the following month, so the 28th of a 30-day month
        ' plus 6 becomes the 4th of the next month.
        Dim day As Date = DateSerial(Year(i対象日), Month(i対象日), fc.d日付関係.日付D_Int(i対象日) + i介護施設_日数)
        ' An offset of -1 sets the end to a fixed floor date. For targets after that floor the
        ' start-date range below is empty, so no bed is removed and the result equals the total
        ' number of filled slots.
        If i介護施設_日数 = -1 OrElse day < #1/1/2009# Then
            day = #1/1/2009#
        End If
        Dim day1 As Date = DateSerial(Year(i対象日), Month(i対象日), fc.d日付関係.日付D_Int(i対象日) + iショート_日数)
        If iショート_日数 = -1 OrElse day1 < #1/1/2009# Then
            day1 = #1/1/2009#
        End If

        ' Both lists start with the same code.n key for each filled slot, built with the same
        ' numbering as the view rows.
        Dim l As New List(Of String)
        Dim l1 As New List(Of String)

        Dim room As cデータ_NewType_登録_部屋情報
        For Each room In mCashManager.mRoom
            If room Is Nothing Then Continue For
            Dim bed As String = ""
            Dim index As Integer = 1
            Do
                If "" <> room.Item(index) Then
                    l.Add(room.コード & "." & index)
                    l1.Add(room.コード & "." & index)
                End If
                index += 1
            Loop Until index > 4
        Next

        '予約チェック
        For Each saveData As cデータ_予約情報 In m全予約データリスト
            ' A reservation covering neither the target date nor day skips only the first removal.
            ' The GoTo lands on the second check rather than moving to the next record.
            If saveData.開始日 <= i対象日 AndAlso i対象日 <= saveData.終了日 Then
            ElseIf saveData.開始日 <= day AndAlso day <= saveData.終了日 Then
            Else
                GoTo JMP01
            End If


            ' Only stays that start inside the target-to-day range free no slot. With a target of
            ' the 10th and offset 6, a stay starting on the 12th removes its bed, but one started
            ' on the 8th and still running does not.
            If i対象日 <= saveData.開始日 AndAlso saveData.開始日 <= day Then
                For Each str As String In l
                    If str = saveData.FK_部屋コード Then
                        ' Exit For follows right after Remove, so the loop never continues over
                        ' the list it just changed. One reservation removes at most one key.
                        l.Remove(str)
                        Exit For
                    End If
                Next
            End If
JMP01:
            If saveData.開始日 <= i対象日 AndAlso i対象日 <= saveData.終了日 Then
            ElseIf saveData.開始日 <= day1 AndAlso day1 <= saveData.終了日 Then
            Else
                Continue For
            End If

            If i対象日 <= saveData.開始日 AndAlso saveData.開始日 <= day1 Then
                For Each str As String In l1
                    If str = saveData.FK_部屋コード Then
                        l1.Remove(str)
                        Exit For
                    End If
                Next
            End If
        Next

        o介護施設_ベッド数 = l.Count
        oショート_空きベッド数 = l1.Count

    End Sub

    ''' <summary>
    ''' Draws each calendar day button as ○, △ or × based on the first count from count空きベッド数.
    ''' </summary>
    Private Sub クライアントForm_カレンダーpaint直前のリスト(ByVal sender As MyButton, ByVal status As en.ボタン_表示状態, ByRef g3dList As Collection)
        Dim txtColor As Color = Color.Black
        Dim text As String = "×"
        ' VB Collection indexes start at 1, so this is the first drawing element.
        Dim textData As xData.g3D_Data = CType(g3dList.Item(1), xData.g3D_Data)

        ' c is the grid position taken from the button name suffix, and day is the number shown on
        ' the button.
        Dim c As Integer = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False)
        Dim day As Integer = fc.ToInt(sender._My文字列, False)

        ' These two checks skip first-row cells showing 8 or more and cells past position 28
        ' showing 14 or less. Such numbers cannot be in the displayed month at that grid position,
        ' so those cells keep their normal drawing.
        If c <= 7 AndAlso 8 <= day Then Exit Sub
        If 28 < c AndAlso day <= 14 Then Exit Sub

        Dim monthFirst As Date = fc.d日付関係.月初(Me.クライアントForm.dateカレンダー._Myデフォルト年月)
        ' When the calendar is showing a different month from the view, the target moves to the
        ' first of the shown month and the view is rebuilt. Once the months match, the nested
        ' repaint no longer re-enters this branch.
        If fc.d日付関係.西暦YM_Int(monthFirst) <> fc.d日付関係.西暦YM_Int(Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日) Then
            Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日 = monthFirst
            Me.Renew予約管理ビュー()
        End If

        Dim col As Integer = DateDiff(DateInterval.Day, fc.d日付関係.月初(Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日), DateSerial(Year(monthFirst), Month(monthFirst), day)) + 1
        Dim ベッド数 As Integer = 0
        Dim 空きベッド数 As Integer = 0
        Dim l_Dummy_Dammy As New Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data

        ' Each edition passes its own look-ahead offsets. Only 老健版 uses a non -1 first offset
        ' (90), so it is the only edition where the symbol can reflect upcoming stays.
        If fc.Is生活介護版 = True Then
            count空きベッド数(DateSerial(Year(monthFirst), Month(monthFirst), day), -1, 0, ベッド数, 空きベッド数)
        ElseIf fc.Is特養版 = True Then
            count空きベッド数(DateSerial(Year(monthFirst), Month(monthFirst), day), -1, 6, ベッド数, 空きベッド数)
        ElseIf fc.Is老健版 = True Then
            count空きベッド数(DateSerial(Year(monthFirst), Month(monthFirst), day), 90, 6, ベッド数, 空きベッド数)
        Else
            count空きベッド数(DateSerial(Year(monthFirst), Month(monthFirst), day), -1, 0, ベッド数, 空きベッド数)
        End If
        ' Only the first count is used: 7 or more gives ○, 1 to 6 gives △, and 0 keeps the black
        ' ×.
        If 7 <= ベッド数 Then
            text = "○"
            txtColor = Color.FromArgb(128, 128, 128)
        ElseIf 1 <= ベッド数 Then
            text = "△"
            txtColor = Color.FromArgb(128, 128, 128)
        End If

        textData.文字列 = text
        textData.文字色 = txtColor

        If status = en.ボタン_表示状態.選択 Then
            textData.文字色 = Color.White
        End If
        textData.文字表示位置 = en.表示位置.センタリング
        textData.文字表示X座標 = 0
        textData.文字表示Topマージン = 1
        textData.文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 16, False)

        '入れ替え
        Dim temp As Object = g3dList.Item(1)
        ' The collection is cleared and refilled from the modified first element.
        g3dList.Clear()
        g3dList.Add(textData)
        g3dList.Add(temp)
    End Sub

    Private Sub クライアントForm_カレンダーPainted(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal status As en.ボタン_表示状態, ByVal dayValue As Date)
    End Sub

    Private Sub クライアントForm_カレンダーClick(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If mIs初期化中 Then Exit Sub

        ' mOldTime is reset to the Date default and the timer routine is run directly. If
        ' isNullDate recognises that default, the count label updates at click time instead of
        ' waiting for the next tick.
        Me.mOldTime = Nothing

        Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日 = clickDate


        クライアントForm_タイマー(Nothing, Nothing)

        Me.Renew予約管理ビュー()
        Me.クライアントForm.dateカレンダー.Focus()
    End Sub

    Private mOldTime As Date
    Private mOldTime_Data As Date
    Private Sub クライアントForm_タイマー(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim toの時刻表記 As String = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日())

            .My日付表示パネル1._My日付 = fc.d日付関係.当日()
            ' OK starts True only when mOldTime is unset, as on the first tick.
            Dim OK As Boolean = mAdo.isNullDate(Me.mOldTime)
            Dim OK_data As Boolean = mAdo.isNullDate(Me.mOldTime_Data)
            If OK = False Then
                Dim sa As Long = DateDiff(DateInterval.Second, Me.mOldTime, fc.d日付関係.当日)
                ' The refresh runs once 60 seconds have passed, or when the time text ends in
                ' "00", whichever comes first.
                If 60 <= sa Or "00" = Mid(toの時刻表記, Len(toの時刻表記) - 1, 2) Then
                    OK = True
                    sa = DateDiff(DateInterval.Second, Me.mOldTime_Data, fc.d日付関係.当日)
                    If 15 * 60 <= sa Then
                        OK_data = True
                    End If
                End If
            End If
            If OK Then
                Me.loadAndSort_月間実績スケジュール()
                mOldTime = fc.d日付関係.当日
                ' The label shows how many beds the view is currently displaying after its filters
                ' are applied.
                Dim ベッド数表示 As Integer = Me.クライアントForm.Myビュー_予約管理_ベッド単位1.表示中_ベッド数
                .lbl件数_全スケジュール.Text = "ベッド数：" & Format(ベッド数表示, "##0") & " 床"
            End If
        End With
    End Sub

    Private Sub loadAndSort_月間実績スケジュール()
        Me.クライアントForm.Myビュー_予約管理_ベッド単位1.Refresh()
    End Sub

#Region " 予約管理関係 "

#End Region


#Region " カテゴリ別共通リスト "


    ''' <summary>
    ''' The category-list hooks do nothing on this screen, and the display query below reports that
    ''' no list is shown.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

#End Region


End Class
