' Drives the resident outing and overnight-stay screen. The constructor loads every room
' reservation and builds one view row per filled bed slot from the room master. It then attaches
' the confirmed reservations for the shown month, fills the floor filter, and loads all outing
' records, flagging those that overlap no reservation of the same user. Renew外出外泊_ビュー rebuilds the
' month-filtered and type-filtered list and hands it, with the floor and yomi filters, to the
' calendar view. Edits open the d外出外泊 dialog, which is given the shared full, deleted and
' reservation lists. Saving runs dbUpdateProc under a locked update, and a one-second timer keeps
' the clock and time axis current.
Imports System.Windows.Forms

''' <summary>利用者の「外出外泊」を管理するためのクラスです。</summary>
Public Class cV4_日常業務_外出外泊
    Inherits c画面_基本
    ''' <summary>
    ''' Form owned by this controller: created in the constructor and released by
    ''' クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常業務_外出外泊
    '基本的に全てのフォームで使用する内部メンバ
    Private mViewList() As cデータ_外出外泊
    ''' <summary>
    ''' Every reservation row, loaded once in the constructor; used for conflict flagging, for bed
    ''' counting and by the edit dialog, and not reloaded when the month changes.
    ''' </summary>
    Private m全予約データリスト As New List(Of cデータ_予約情報)      '全予約リスト
    ''' <summary>
    ''' Loaded once by create初期_外出外泊情報; edited records are flagged Is更新あり and the whole list is
    ''' passed to Saveデータ on save.
    ''' </summary>
    Private m全外出外泊データリスト As New List(Of cデータ_外出外泊)     '一覧リストは常にすべてのデータがはいっている 
    ''' <summary>
    ''' Rebuilt on every refresh with the records that touch the displayed month; single-click
    ''' selection frames are set only on these.
    ''' </summary>
    Private m対象年月分のみ外出外泊データリスト As New List(Of cデータ_外出外泊)   'CalendarView用 表示データリスト
    ''' <summary>
    ''' Records shown after the month and type filters; its count is the number shown in lbl件数_外出外泊.
    ''' </summary>
    Private mビュー表示用_外泊データリスト As New List(Of cデータ_外出外泊)
    ''' <summary>
    ''' Passed to the edit dialog; dbUpdateProc writes a deletion entry for each record, deletes
    ''' them all and then empties the list.
    ''' </summary>
    Private m削除済み_外出外泊データリスト As New List(Of cデータ_外出外泊)
    ''' <summary>
    ''' True while the constructor runs; the month-combo and radio handlers return early while it is
    ''' set.
    ''' </summary>
    Private mIs初期化中 As Boolean
    ''' <summary>
    ''' Anchor date of the displayed month: today on start, later the key of the chosen month-combo
    ''' item.
    ''' </summary>
    Private m対象年月日 As Date
    ''' <summary>
    ''' Text of the checked radio button; "外出", "外泊", "受診" and "面会" filter by type, and any other
    ''' text shows every type.
    ''' </summary>
    Private m検索_外出外泊 As String
    Private mData As New cデータ_外出外泊
    ''' <summary>
    ''' Set during a refresh so that control changes made by the refresh do not start another
    ''' refresh through the filter handlers.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    ''' <summary>
    ''' Time of the last time-axis update, checked by the timer.
    ''' </summary>
    Private mOldTime As New Date
    Private mOldTime_Data As New Date
    ''' <summary>
    ''' Key of the last list row the user picked, used to restore the selection after the list is
    ''' rebuilt.
    ''' </summary>
    Private mSelObj As String = ""

    ''' <summary>
    ''' Guards the edit double-click so a second double-click while a dialog is open does nothing.
    ''' </summary>
    Private mIs再入不可 As Boolean
    Private mIs予約確定済み As Boolean

    Private mSelected予約スケジュール As cデータ_予約情報

#Region " ----- メソッドの項目 ------  Sub , Function , Property"

    ''' <summary>
    ''' Order matters: the form, handlers and control list must exist before initControls, and the
    ''' room rows must be on the view before reservations are attached to them.
    ''' </summary>
    Sub New()
        mIs初期化中 = True
        クライアントForm = New fV4_日常業務_外出外泊
        ' mData is what Getデータ_基本 returns; it gets a fresh GUID as its update key.
        mData.更新キー = System.Guid.NewGuid().ToString
        Me.初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        MyBase.CreateControlList()
        '初期化
        initControls()
        mIs初期化中 = False
        With クライアントForm
            Dim aAdo As cAdo
            ' Loads every reservation row, with no filter, into m全予約データリスト.
            For Each aAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", , "[開始日], [終了日]")
                Dim obj予約 As New cデータ_予約情報
                aAdo.Load_1レコード(obj予約, cデータ_予約情報.MyPublicFieldList)
                m全予約データリスト.Add(obj予約)
            Next

            'ビューの部屋リスト
            Dim aList As New List(Of Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data)
            Dim aDate = .Myビュー_日常業務_外出外泊.対象日
            Dim aView部屋 As New Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data
            ' Each room master row yields one view row per non-empty bed slot. The row key is the
            ' room code, a dot and the slot number (1 to 4), and the second character of the code
            ' is passed alongside the room name and bed type.
            For Each aAdo In New SelectAll("M_登録情報_部屋")
                Dim aCode = aAdo.GetString("コード").DecodeChar
                Dim aName = aAdo.GetString("部屋名称").DecodeChar
                Dim aBeds() As String = {aAdo.GetString("ベッド区分1").DecodeChar, _
                                         aAdo.GetString("ベッド区分2").DecodeChar, _
                                         aAdo.GetString("ベッド区分3").DecodeChar, _
                                         aAdo.GetString("ベッド区分4").DecodeChar}
                For I As Integer = 0 To aBeds.Length - 1
                    ' An empty slot is skipped but the slot number is kept. A room with slots 1
                    ' and 3 filled gives keys ending ".1" and ".3", not ".1" and ".2".
                    If "" = aBeds(I) Then Continue For
                    aView部屋.Add部屋情報(aList, aCode & "." & (I + 1), _
                                               Mid(aCode, 2, 1), _
                                               aName, _
                                               aBeds(I))
                Next
            Next
            ' The items must be assigned here because create部屋_予約情報データ reads them back from the
            ' view.
            .Myビュー_日常業務_外出外泊.Items = aList

            '部屋予約者データの取得
            create部屋_予約情報データ()

            ' The first entry has an empty key and means no floor filter; the other entries come
            ' from the room rows just loaded.
            With .cmbフロア.Items
                .Clear()
                .Add(New cComboData("(全フロア)", ""))
                For Each a In Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data.Makeフロア情報リスト(クライアントForm.Myビュー_日常業務_外出外泊.Items)
                    .Add(a)
                Next
            End With
            ' Selecting index 0 fires the floor handler, which refreshes the view before the
            ' outing records are loaded on the next step. The refresh in クライアントForm_Myプログラム開始 then
            ' shows them.
            .cmbフロア.SelectedIndex = 0

            create初期_外出外泊情報()
        End With

    End Sub

    ''' <summary>
    ''' Sets the month combo and the view to today's date, and wires the floor and yomi filters to
    ''' the shared refresh path.
    ''' </summary>
    Private Sub initControls()
        With クライアントForm
            .lbl件数_全スケジュール.Text = ""
            .radioなし.Checked = True
            ' Shrinks the view area by 4 pixels in each direction.
            .baseビュー_日常業務.Width -= 4
            .baseビュー_日常業務.Height -= 4

            m対象年月日 = fc.d日付関係.西暦YMD(fc.d日付関係.当日())
            fc.d日付関係.MakeCmb対象年月(.cmb対象年月, m対象年月日, Nothing)
            .cmb対象年月.DropDownWidth = .cmb対象年月.Width
            .Myビュー_日常業務_外出外泊.対象日 = m対象年月日

            mIsIgnoreEvent = True

            AddHandler .cmbフロア.SelectedIndexChanged, AddressOf クライアントForm_ChangeHistコンボ以外
            AddHandler .MySelectYomi1._MySelectYomi, AddressOf クライアントForm_よみClick

            mIsIgnoreEvent = False
        End With
    End Sub

    ''' <summary>
    ''' Shows the controls, starts the one-second clock timer and renders the list and view.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Me.初期処理前_コントロール全表示()
            .Timer1.Interval = 1000
            .Timer1.Enabled = True
            Renew外出外泊_ビュー()
        End With
    End Sub

    ''' <summary>
    ''' The floor and yomi handlers both go through クライアントForm_Change条件, so the mIsIgnoreEvent check
    ''' applies to each of them.
    ''' </summary>
    Private Sub クライアントForm_よみClick(ByVal yomi As Integer)
        If mIsIgnoreEvent Then Return
        クライアントForm_Change条件(Nothing, Nothing)
    End Sub
    Private Sub クライアントForm_ChangeHistコンボ以外(ByVal sender As Object, ByVal e As EventArgs)
        If mIsIgnoreEvent Then Return
        クライアントForm_Change条件(sender, e)
    End Sub
    Private Sub クライアントForm_Change条件(ByVal sender As Object, ByVal e As EventArgs)
        If mIsIgnoreEvent Then Return
        Renew外出外泊_ビュー()
    End Sub
    ''' <summary>
    ''' Adds confirmed reservations that overlap the displayed month to the view rows. The filter
    ''' keeps a row if it starts in the month, ends in the month, or spans the first of the month. A
    ''' stay that starts before the month and ends after it matches only the third clause.
    ''' </summary>
    Private Sub create部屋_予約情報データ()

        Dim aList = クライアントForm.Myビュー_日常業務_外出外泊.Items
        Dim aView部屋 As New Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data
        Dim start月初 = fc.d日付関係.月初(クライアントForm.Myビュー_日常業務_外出外泊.対象日)
        Dim end月末 = fc.d日付関係.月末(start月初)
        Dim SQL = String.Format("(([開始日] Between '{0}' And '{1}') OR " & _
                                "([終了日] Between '{0}' And '{1}') OR " & _
                                "('{0}' Between [開始日] And [終了日]))", _
                                start月初, end月末)

        For Each aAdo As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", SQL)
            Dim obj予約 As New cデータ_予約情報
            obj予約.LoadData_Ado(aAdo)
            With obj予約
                '予約確定されているもの以外はのぞく
                If False = .予約確定フラグ Then
                    Continue For
                End If
                Dim 予約入居者名 = .利用者名
                Dim cash利用者 = mCashManager.Get利用者情報(.FK_利用者)
                ' A reservation with a user key whose cache entry has a blank PK_Key is skipped. A
                ' reservation with no user key still goes on.
                If "" <> .FK_利用者 AndAlso "" = cash利用者.PK_Key Then
                    '利用者がキャッシュ上存在しない = 退去したか削除されたもの
                    Continue For
                End If

                Dim s性別 = en.部屋情報_性別.不明
                ' Cache gender containing "男" counts as male and any other value as female. DB
                ' gender falls back to unknown when it has neither "男" nor "女".
                If "" <> cash利用者.PK_Key Then
                    'キャッシュ上、同一データが存在するものは、より新しい(と思える)利用者名や性別が取得可能
                    If InStr(cash利用者.seibetu, "男") > 0 Then
                        s性別 = en.部屋情報_性別.男性
                    Else
                        s性別 = en.部屋情報_性別.女性
                    End If
                    予約入居者名 = cash利用者.simei
                Else
                    'キャッシュ上、存在しないものは、DB上のキャッシュ生成時点の利用者名や性別を取得
                    If InStr(.性別, "男") > 0 Then
                        s性別 = en.部屋情報_性別.男性
                    ElseIf InStr(.性別, "女") > 0 Then
                        s性別 = en.部屋情報_性別.女性
                    End If
                End If
                ' The reservation object itself is handed to the view row list.
                aView部屋.Add予約情報(aList, obj予約)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Marks each record as conflicting by default and clears the flag at the first reservation of
    ''' the same user whose period overlaps it. A record whose user has no reservation at all stays
    ''' flagged.
    ''' </summary>
    Private Sub create初期_外出外泊情報()

        'かなり大雑把に今月の日付は必ず含むところまで取得
        cデータ_外出外泊.Loadデータ(m全外出外泊データリスト, "2009/4/1", DateSerial(Year(fc.d日付関係.当日()) + 1, 12, 31))
        mビュー表示用_外泊データリスト.Clear()
        For Each 外出外泊 As cデータ_外出外泊 In m全外出外泊データリスト
            外出外泊.Is部屋予約情報と矛盾 = True
            For Each obj予約 In m全予約データリスト
                With obj予約
                    If .FK_利用者 <> 外出外泊.FK_利用者 Then Continue For
                    '同一利用者のデータのみ対象
                    If fc.d日付関係.Isお互いの期間が重なっている(外出外泊.開始日時, 外出外泊.終了日時, _
                                                                 obj予約.開始日, obj予約.終了日, True) Then
                        外出外泊.Is部屋予約情報と矛盾 = False
                        Exit For
                    End If
                End With
            Next

            ' Every record is added whether it conflicts or not; the flag only changes how it is
            ' drawn.
            mビュー表示用_外泊データリスト.Add(外出外泊)
        Next

    End Sub

    ''' <summary>
    ''' Saves and restores mIsIgnoreEvent instead of just clearing it, so a refresh nested in
    ''' another suppressed section leaves the outer state intact.
    ''' </summary>
    Public Sub Renew外出外泊_ビュー()
        With クライアントForm
            Dim old無視 = mIsIgnoreEvent
            mIsIgnoreEvent = True
            make外出外泊一覧リストかつビュー表示用スケジュール()
            .lbl件数_外出外泊.Text = "計 " & mビュー表示用_外泊データリスト.Count & " 件"
            With .Myビュー_日常業務_外出外泊
                .対象日 = m対象年月日
                ' The floor filter is pushed only when a floor item is selected, so an empty combo
                ' leaves the view's previous filter in place.
                If クライアントForm.cmbフロア.SelectedItem IsNot Nothing Then .絞込み_フロア情報 = CType(クライアントForm.cmbフロア.SelectedItem, cComboData).内部キー
                .絞込み_よみ = クライアントForm.MySelectYomi1._よみIndex
                .Items_外出外泊 = mビュー表示用_外泊データリスト
            End With
            クライアントForm.Myビュー_日常業務_外出外泊.Refresh()

            クライアントForm_dateカレンダー_Refresh()

            mIsIgnoreEvent = old無視

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the grid list and mビュー表示用_外泊データリスト for the month of m対象年月日. It restores the user's
    ''' selection, or otherwise clears it.
    ''' </summary>
    Private Sub make外出外泊一覧リストかつビュー表示用スケジュール()

        'ビュー表示対象となっている年月分の外出外泊情報取得
        Dim 選択Cmb As cComboData = Nothing
        With クライアントForm
            Dim count As Integer = 0
            mビュー表示用_外泊データリスト.Clear()
            .MyGradSelectList1.ListClear()
            Dim start月初 = fc.d日付関係.月初(m対象年月日)
            ' The window runs from the first of the month to the last moment of its last day, so a
            ' record ending late on the final day still counts.
            Dim end月末 = fc.d日付関係.月末_最終時間(start月初)
            m対象年月分のみ外出外泊データリスト.Clear()
            '対象月初から月末までに、部分的にでも含まれるものか判定
            For Each 外泊 As cデータ_外出外泊 In m全外出外泊データリスト
                ' A record is kept if it starts or ends inside the window, or starts before the
                ' window and is still running at its first moment. A record running from the
                ' previous month into the next month is kept only by the second test.
                If (start月初 <= 外泊.開始日時 AndAlso 外泊.開始日時 <= end月末) OrElse _
                   (start月初 <= 外泊.終了日時 AndAlso 外泊.終了日時 <= end月末) Then
                Else
                    '外出外泊開始、終了時間が範囲外の場合にも、
                    '範囲外をまたいで対象となっている場合もここに含まれる
                    If 外泊.開始日時 <= start月初 AndAlso start月初 <= 外泊.終了日時 Then
                    Else
                        Continue For
                    End If
                End If
                m対象年月分のみ外出外泊データリスト.Add(外泊)
            Next

            'リストに追加
            For Each obj外出外泊 In m対象年月分のみ外出外泊データリスト
                With obj外出外泊
                    ' Only one of these four tests can match, because the filter text holds a
                    ' single value.
                    If "外出" = m検索_外出外泊 AndAlso Not obj外出外泊.Is外出 Then Continue For
                    If "外泊" = m検索_外出外泊 AndAlso Not obj外出外泊.Is外泊 Then Continue For
                    If "受診" = m検索_外出外泊 AndAlso Not obj外出外泊.Is受診 Then Continue For
                    If "面会" = m検索_外出外泊 AndAlso Not obj外出外泊.Is面会 Then Continue For

                    Dim key As String = obj外出外泊.Key
                    Dim aComboData = New cComboData("", key)
                    Dim haikei色 = Color.Black
                    ' A record in progress right now is drawn in dark red; all others are drawn in
                    ' black.
                    If obj外出外泊.開始日時 <= fc.d日付関係.当日() AndAlso fc.d日付関係.当日() <= obj外出外泊.終了日時 Then
                        haikei色 = Color.FromArgb(192, 0, 0)
                    End If
                    Dim strValue As String = ""
                    ' If more than one type flag is set, the later line wins: 面会 over 受診 over 外泊
                    ' over 外出.
                    If obj外出外泊.Is外出 Then strValue = "外出"
                    If obj外出外泊.Is外泊 Then strValue = "外泊"
                    If obj外出外泊.Is受診 Then strValue = "受診"
                    If obj外出外泊.Is面会 Then strValue = "面会"
                    aComboData._MyAddItem(strValue, True, haikei色, 1) '種別

                    strValue = ""
                    ' Builds "MM/DD HH:MM ～ MM/DD HH:MM", with the month and day zero-padded to
                    ' two digits.
                    strValue &= Format(fc.d日付関係.西暦M_Int(obj外出外泊.開始日時), "00") & "/" & _
                                Format(fc.d日付関係.日付D_Int(obj外出外泊.開始日時), "00") & " " & _
                                fc.d日付関係.時間HM(obj外出外泊.開始日時)
                    strValue &= " ～ "
                    strValue &= Format(fc.d日付関係.西暦M_Int(obj外出外泊.終了日時), "00") & "/" & _
                                Format(fc.d日付関係.日付D_Int(obj外出外泊.終了日時), "00") & " " & _
                                fc.d日付関係.時間HM(obj外出外泊.終了日時)

                    aComboData._MyAddItem(strValue, True, haikei色, 32) '開始

                    ' Name and destination are cut with Mid_半角文字数指定 at limits of 15 and 20.
                    strValue = fc.s文字関係.Mid_半角文字数指定(obj外出外泊.本人_氏名, 15, False)
                    aComboData._MyAddItem(strValue, True, haikei色, 200) '利用者名

                    strValue = fc.s文字関係.Mid_半角文字数指定(obj外出外泊.外出外泊先, 20, False)
                    aComboData._MyAddItem(strValue, True, haikei色, 307) '外泊先

                    Dim コメント開始位置 As Integer = 444

                    ' A record with no matching reservation shows a fixed warning in dark red
                    ' instead of its comment.
                    If obj外出外泊.Is部屋予約情報と矛盾 Then
                        strValue = "【--------- 部屋情報が存在しません ---------】"
                        aComboData._MyAddItem(strValue, True, Color.FromArgb(&HC0, &H0, &H0), コメント開始位置) 'コメント
                    Else
                        ' Only the first CRLF-separated line of the comment is shown, cut at 40 +
                        ' 12 = 52.
                        Dim comm As String() = Split(obj外出外泊.コメント, vbCrLf)
                        strValue = fc.s文字関係.Mid_半角文字数指定(comm(0), 40 + 12, False)
                        aComboData._MyAddItem(strValue, True, haikei色, コメント開始位置) 'コメント
                    End If

                    strValue = ""
                    strValue &= Format(fc.d日付関係.西暦M_Int(obj外出外泊.報告日時), "00") & "/" & _
                                Format(fc.d日付関係.日付D_Int(obj外出外泊.報告日時), "00") & " " & _
                                fc.d日付関係.時間HM(obj外出外泊.報告日時)
                    aComboData._MyAddItem(strValue, True, haikei色, 785) '報告日時
                    クライアントForm.MyGradSelectList1.ListAdd(aComboData)
                    ' Remembers the rebuilt item whose key equals the last user selection so it
                    ' can be reselected below.
                    If key = mSelObj Then
                        選択Cmb = aComboData
                    End If
                    mビュー表示用_外泊データリスト.Add(obj外出外泊)
                End With
            Next
            ' If the earlier selection survived the rebuild it is reselected. Otherwise the list
            ' is scanned for a row whose key's second underscore-separated part is today's date.
            If Not 選択Cmb Is Nothing Then
                .MyGradSelectList1.ListSelect(選択Cmb)
            Else

                'クライアント選択リスト

                Dim hitComboData As cComboData
                For Each hitComboData In .MyGradSelectList1.List
                    Dim sarr() = Split(hitComboData.内部キー, "_")
                    If fc.d日付関係.西暦YMD(sarr(1)) = fc.d日付関係.西暦YMD(fc.d日付関係.当日()) Then
                        .MyGradSelectList1.ListSelect(hitComboData)
                        Exit For
                    End If
                Next
                .MyGradSelectList1.ListIndex = -1
                ' Clears the selection frame on every loaded record, not only on this month's
                ' records.
                For Each 外泊 As cデータ_外出外泊 In m全外出外泊データリスト
                    外泊.Is選択枠表示 = False
                Next
            End If
            .MyGradSelectList1.Refresh()
        End With
    End Sub

    Private Sub List2MySelectList()
        Dim Key As String = ""
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Accepts any state; nothing is checked before saving.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Shows the shared category list when the form becomes visible and hides it when the form is
    ''' hidden.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Return
        If クライアントForm.Visible Then

            カテゴリ別共通リスト_通常表示()

        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Called from the constructor; all five type radios share one handler.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.Timer1.Tick, AddressOf クライアントForm_タイマー

        AddHandler クライアントForm.radio外出.CheckedChanged, AddressOf クライアントForm_radio外出外泊Click
        AddHandler クライアントForm.radio外泊.CheckedChanged, AddressOf クライアントForm_radio外出外泊Click
        AddHandler クライアントForm.radioなし.CheckedChanged, AddressOf クライアントForm_radio外出外泊Click
        AddHandler クライアントForm.radio受診.CheckedChanged, AddressOf クライアントForm_radio外出外泊Click
        AddHandler クライアントForm.radio面会.CheckedChanged, AddressOf クライアントForm_radio外出外泊Click

        AddHandler クライアントForm.cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_対象日Change
        AddHandler クライアントForm.Myビュー_日常業務_外出外泊._Myビュー背景DoubleClick, AddressOf クライアントForm_ビュー背景DoubleClick
        AddHandler クライアントForm.Myビュー_日常業務_外出外泊._My予約情報DoubleClick, AddressOf クライアントForm_My部屋情報DoubleClick
        AddHandler クライアントForm.Myビュー_日常業務_外出外泊._My外出外泊Click, AddressOf クライアントForm_Myビュー外出外泊スケジュールClick
        AddHandler クライアントForm.Myビュー_日常業務_外出外泊._My外出外泊DoubleClick, AddressOf クライアントForm_Myビュー外出外泊スケジュールDoubleClick
        AddHandler クライアントForm.MyGradSelectList1._MyListDoubleClick, AddressOf クライアントForm_lst外出外泊一覧Double_Click
        AddHandler クライアントForm.MyGradSelectList1._MyListClick, AddressOf クライアントForm_lst外出外泊一覧Click
    End Sub

    ''' <summary>
    ''' Re-renders the screen unless the user-list dialog was cancelled.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.Cancel Then
            クライアントForm_Myプログラム開始()
        End If
    End Sub


    Private Sub クライアントForm_カレンダー年月Changing(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
        クライアントForm_Change条件(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' On a new month the time axis is reset, reservations for that month are attached, and the
    ''' list is rebuilt.
    ''' </summary>
    Private Sub クライアントForm_対象日Change(ByVal sender As Object, ByVal e As EventArgs)
        If mIs初期化中 Then Return
        ' The timer below checks mOldTime through mAdo.isNullDate to decide whether to redraw the
        ' time axis.
        mOldTime = Nothing
        With クライアントForm
            m対象年月日 = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
            .Myビュー_日常業務_外出外泊.対象日 = m対象年月日
        End With
        クライアントForm_タイマー(Nothing, Nothing)
        create部屋_予約情報データ()
        Renew外出外泊_ビュー()
    End Sub
    Private Sub クライアントForm_dateカレンダー_Refresh()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both the radio being cleared and the one being set. Only the checked
    ''' one goes on, so a switch causes a single refresh.
    ''' </summary>
    Private Sub クライアントForm_radio外出外泊Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIs初期化中 Then Return
        Dim radio As RadioButton = sender
        If Not radio.Checked Then Return

        m検索_外出外泊 = radio.Text
        Renew外出外泊_ビュー()
    End Sub

    ''' <summary>
    ''' Counts beds that stay free between the target date and two horizons. A horizon is the target
    ''' plus the given days, or today when the day count is -1 or the result is earlier than today.
    ''' </summary>
    Private Sub count空きベッド数(ByVal i対象日 As Date, ByVal i介護施設_日数 As Integer, ByVal iショート_日数 As Integer, _
                               ByRef o介護施設_ベッド数 As Integer, ByRef oショート_空きベッド数 As Integer)
        o介護施設_ベッド数 = 0
        oショート_空きベッド数 = 0

        i対象日 = fc.d日付関係.西暦YMD(i対象日)
        ' DateSerial carries overflowing days into the next month: day 28 plus 5 gives day 33,
        ' which becomes the 3rd or so of the following month.
        Dim d介護施設 As Date = DateSerial(Year(i対象日), Month(i対象日), fc.d日付関係.日付D_Int(i対象日) + i介護施設_日数)
        If -1 = i介護施設_日数 OrElse d介護施設 < fc.d日付関係.当日App() Then
            d介護施設 = fc.d日付関係.当日App()
        End If

        Dim dショート As Date = DateSerial(Year(i対象日), Month(i対象日), fc.d日付関係.日付D_Int(i対象日) + iショート_日数)
        If -1 = iショート_日数 OrElse dショート < fc.d日付関係.当日App() Then
            dショート = fc.d日付関係.当日App()
        End If

        Dim all部屋リスト As New List(Of String)
        Dim ショート部屋リスト As New List(Of String)

        ' Starts from every non-empty bed slot of each cached room, as room code, a dot and slot
        ' number 1 to 4.
        For Each aRoom In mCashManager.mRoom
            If aRoom Is Nothing Then Continue For
            Dim sCode As String = ""
            Dim i As Integer = 1
            Do
                If "" <> aRoom.Item(i) Then
                    all部屋リスト.Add(aRoom.コード & "." & i)
                    ショート部屋リスト.Add(aRoom.コード & "." & i)
                End If
                i += 1
            Loop While i <= 4
        Next


        For Each obj予約 In m全予約データリスト
            '介護施設
            With obj予約
                ' A reservation removes its bed only if it covers the target date or the horizon,
                ' and it starts between the two. A stay already running before the target date is
                ' kept by the first test but dropped by the second.
                If .開始日 <= i対象日 AndAlso i対象日 <= .終了日 Then
                ElseIf .開始日 <= d介護施設 AndAlso d介護施設 <= .終了日 Then
                Else
                    '予約されていない
                    Continue For
                End If
                If i対象日 <= .開始日 AndAlso .開始日 <= d介護施設 Then
                Else
                    '期間外なので空きベッドのまま
                    Continue For
                End If
                ' Removes only the first matching bed entry, then stops scanning.
                For Each del部屋 In all部屋リスト
                    If del部屋 = .FK_部屋コード Then
                        all部屋リスト.Remove(del部屋)
                        Exit For
                    End If
                Next
            End With
        Next

        For Each obj予約 In m全予約データリスト
            With obj予約
                If .開始日 <= i対象日 AndAlso i対象日 <= .終了日 Then
                ElseIf .開始日 <= dショート AndAlso dショート <= .終了日 Then
                Else
                    '空室のまま、とくにチェックすべき項目はないので、とりあえず終了
                    Continue For
                End If
                If i対象日 <= .開始日 AndAlso .開始日 <= dショート Then
                Else
                    '空室のまま、とくにチェックすべき項目はないので、とりあえず終了
                    Continue For
                End If

                For Each del部屋 In ショート部屋リスト
                    If del部屋 = .FK_部屋コード Then
                        ショート部屋リスト.Remove(del部屋)
                        Exit For
                    End If
                Next

            End With
        Next

        ' Both outputs are the numbers of bed entries left after removal.
        o介護施設_ベッド数 = all部屋リスト.Count
        oショート_空きベッド数 = ショート部屋リスト.Count
    End Sub

    Private Sub クライアントForm_カレンダーpaint直前のリスト(ByVal sender As MyButton, ByVal status As en.ボタン_表示状態, ByRef g3dList As Microsoft.VisualBasic.Collection)

    End Sub

    Private Sub クライアントForm_カレンダーPainted(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal status As en.ボタン_表示状態, ByVal dayValue As System.DateTime)

    End Sub

    Private Sub クライアントForm_カレンダーClick(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)

    End Sub

    ''' <summary>
    ''' Updates the clock on each tick. The time axis and bed label are redrawn when mOldTime is
    ''' unset, when 60 seconds have passed, or when the timestamp's last two characters are "00".
    ''' </summary>
    Private Sub クライアントForm_タイマー(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            Dim timeStr As String = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日())
            .My日付表示パネル1._My日付 = fc.d日付関係.当日()

            Dim is時刻_Old = mAdo.isNullDate(mOldTime)
            Dim isData更新_Old = mAdo.isNullDate(mOldTime_Data)
            If is時刻_Old = False Then
                Dim aDateDiffNum As Long = DateDiff(DateInterval.Second, mOldTime, fc.d日付関係.当日())
                If aDateDiffNum >= 60L Or "00" = Mid(timeStr, Len(timeStr) - 1, 2) Then
                    is時刻_Old = True
                    aDateDiffNum = DateDiff(DateInterval.Second, mOldTime_Data, fc.d日付関係.当日())
                    ' Sets isData更新_Old when 900 seconds have passed since mOldTime_Data.
                    If aDateDiffNum >= 900L Then '900秒 = 15分
                        isData更新_Old = True
                    End If
                End If
            End If
            If is時刻_Old Then
                .Myビュー_日常業務_外出外泊.Set時間軸(fc.d日付関係.当日())
                mOldTime = fc.d日付関係.当日()
                Dim count As Integer

                count = クライアントForm.Myビュー_日常業務_外出外泊.Items.Count
                ' The label shows the number of view rows, one per bed slot built in the
                ' constructor.
                .lbl件数_全スケジュール.Text = "ベッド数：" & Format(count, "##0") & " 床"
            End If

        End With
    End Sub

    ''' <summary>
    ''' Shows the selection frame on the clicked record alone, among this month's records, and
    ''' redraws the view.
    ''' </summary>
    Private Sub クライアントForm_lst外出外泊一覧Click(ByVal Index As Integer, ByRef obj As cComboData)
        mSelObj = obj.内部キー
        For Each aData As cデータ_外出外泊 In m対象年月分のみ外出外泊データリスト
            Dim key As String = aData.Key
            If obj.内部キー = key Then
                aData.Is選択枠表示 = True
            Else
                aData.Is選択枠表示 = False
            End If
        Next
        クライアントForm.Myビュー_日常業務_外出外泊.Refresh()
    End Sub
    ''' <summary>
    ''' Edits the record whose key matches the clicked item. The record is searched in the full
    ''' list, so rows from any month can be edited.
    ''' </summary>
    Private Sub クライアントForm_lst外出外泊一覧Double_Click(ByVal Index As Integer, _
                                                             ByRef obj As cComboData)
        '再入チェック
        If mIs再入不可 Then
            Return
        End If
        mIs再入不可 = True

        mSelObj = obj.内部キー
        Dim SelectedData As cデータ_外出外泊 = Nothing
        For Each aData As cデータ_外出外泊 In m全外出外泊データリスト
            Dim key As String = aData.Key
            If obj.内部キー = key Then
                ' The dialog opens with the record's own type and True as its last argument; the
                ' shared lists are passed in.
                Dim dlg As New d外出外泊(aData.外出外泊_種別, aData, m全外出外泊データリスト, m削除済み_外出外泊データリスト, m全予約データリスト, True)
                ' On Cancel the guard is released and nothing is marked changed.
                If dlg.ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                    dlg.Dispose()
                    '再入チェック
                    mIs再入不可 = False
                    Return
                End If
                dlg.Dispose()
                ' Marks the record for save and sets IsUpdate so the base class treats the screen
                ' as changed.
                aData.Is更新あり = True
                IsUpdate = True
                Renew外出外泊_ビュー()
                Exit For
            End If
        Next
        mIs再入不可 = False

    End Sub

    ''' <summary>
    ''' Selects the grid row whose key matches the record clicked in the view.
    ''' </summary>
    Private Sub クライアントForm_Myビュー外出外泊スケジュールClick(ByVal sender As Myビュー_日常業務_外出外泊管理, ByVal Selected外出外泊スケジュール As Global.TelmeVik.cデータ_外出外泊)
        Dim i As Integer = 0
        For i = 0 To クライアントForm.MyGradSelectList1.List.Count - 1
            If クライアントForm.MyGradSelectList1.List.Item(i).内部キー = Selected外出外泊スケジュール.Key Then
                クライアントForm.MyGradSelectList1.ListIndex = i
                クライアントForm.MyGradSelectList1.Refresh()
                Exit For
            End If
        Next
        ' A For loop that ends without Exit For leaves i equal to the count, so an unmatched
        ' record clears the grid selection.
        If i >= クライアントForm.MyGradSelectList1.List.Count Then
            クライアントForm.MyGradSelectList1.ListIndex = -1
            クライアントForm.MyGradSelectList1.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Reuses the list's edit path by wrapping the record key in a throwaway combo item.
    ''' </summary>
    Private Sub クライアントForm_Myビュー外出外泊スケジュールDoubleClick(ByVal sender As Global.TelmeVik.Myビュー_日常業務_外出外泊管理, ByVal Selected外出外泊スケジュール As Global.TelmeVik.cデータ_外出外泊)
        クライアントForm_lst外出外泊一覧Double_Click(-1, New cComboData("", Selected外出外泊スケジュール.Key))
    End Sub


    ''' <summary>
    ''' Creates a new record for the reservation's user. It first clears every selection and asks
    ''' for a type, then opens the edit dialog for the clicked day.
    ''' </summary>
    Private Sub クライアントForm_My部屋情報DoubleClick(ByVal sender As Global.TelmeVik.Myビュー_日常業務_外出外泊管理, ByVal Selected部屋スケジュール As Global.TelmeVik.cデータ_予約情報)
        Do
            クライアントForm.MyGradSelectList1.ListIndex = -1
            クライアントForm.MyGradSelectList1.Refresh()
            mSelObj = ""
            For Each 外泊 As cデータ_外出外泊 In クライアントForm.Myビュー_日常業務_外出外泊.表示用Items_外出外泊
                外泊.Is選択枠表示 = False
            Next
            クライアントForm.Myビュー_日常業務_外出外泊.Refresh()

            ' Combines the year and month of the view's target date with the day the view reports
            ' for the click.
            Dim sel予約日 = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(クライアントForm.Myビュー_日常業務_外出外泊.対象日), _
                                                      クライアントForm.Myビュー_日常業務_外出外泊._MyEvent日付)

            Dim aData = New cデータ_外出外泊(Selected部屋スケジュール.FK_利用者)
            Dim 種別名 As String = ""

            Dim 選択ダイアログ As New d外出外泊種類_選択
            With 選択ダイアログ
                ' Cancelling the type dialog ends the whole action.
                If Windows.Forms.DialogResult.Cancel = .ShowDialog(クライアントForm) Then
                    mIs再入不可 = False
                    Return
                End If
                種別名 = .選択内容
            End With

            Dim dlg As New d外出外泊(種別名, aData, m全外出外泊データリスト, m削除済み_外出外泊データリスト, m全予約データリスト, False, sel予約日)
            Select Case dlg.ShowDialog(クライアントForm)
                ' Cancelling the edit dialog loops back to the type choice rather than leaving.
                Case System.Windows.Forms.DialogResult.Cancel
                    '種類の選択からやり直す
                Case Else
                    IsUpdate = True
                    Renew外出外泊_ビュー()
                    Exit Do
            End Select
        Loop
    End Sub

    Private Sub クライアントForm_ビュー背景DoubleClick(ByVal 行Idx As Integer, ByVal 日付 As Integer)

    End Sub


    ''' <summary>
    ''' Loads the mail group list into d外出外泊 first, then runs dbUpdateProc under the locked update.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        d外出外泊.連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト()
        With fc.AdoObj_Upd
            If .LockありのDB更新(AddressOf dbUpdateProc) Then
                ' IsUpdate is cleared only when the locked update reports success, and the method
                ' returns whether it did.
                IsUpdate = False
                Return True
            End If
        End With
        Return False
    End Function
    Public Overrides Sub bc保存成功()
        Renew外出外泊_ビュー()
    End Sub
    ''' <summary>
    ''' Only changed records that ask for a support record or a mail notice produce output. The
    ''' values are passed through d外出外泊 shared members before calling its save proc.
    ''' </summary>
    Private Sub 支援経過や連絡メールの設定(ByVal adoObj As cAdo, ByVal item As cデータ_外出外泊, ByVal i更新または削除 As String)
        With item
            If .Is更新あり Then
                If .Is支援経過にも登録 OrElse .Is連絡メールで通知 Then
                    d外出外泊.Is支援経過にも登録 = .Is支援経過にも登録
                    d外出外泊.Is連絡メールで通知 = .Is連絡メールで通知
                    d外出外泊.選択済み_連絡メール_グループ名 = .連絡メール_グループ名
                    d外出外泊.支援経過など_FK_利用者 = .FK_利用者
                    ' The registration date is the date part of the report time, and the
                    ' registration time is the full report time.
                    d外出外泊.支援経過など_Date登録日 = CDate(fc.d日付関係.西暦YMD(.報告日時))
                    d外出外泊.支援経過など_Time登録日 = .報告日時
                    d外出外泊.支援経過など_分類 = "外出外泊記録"
                    d外出外泊.支援経過など_報告者 = .職員コード
                    Dim s更新または削除 As String = ""
                    ' A non-empty label such as "【削除】" goes on its own line before the text.
                    If "" <> i更新または削除 Then
                        s更新または削除 = i更新または削除 & vbCrLf
                    End If
                    ' Uses the report text when there is one, otherwise the record's comment; the
                    ' same encoded text becomes the mail comment.
                    If "" <> .支援経過など_報告連絡内容 Then
                        d外出外泊.支援経過など_報告内容 = fc.s文字関係.EncodeChar(s更新または削除 & .支援経過など_報告連絡内容, True)
                    Else
                        d外出外泊.支援経過など_報告内容 = fc.s文字関係.EncodeChar(s更新または削除 & .コメント, True)
                    End If
                    d外出外泊.連絡メール用_コメント = d外出外泊.支援経過など_報告内容
                    d外出外泊.DB外出外泊から経過記録や連絡メールへの保存Proc(adoObj)
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes support and mail entries for changed records and saves the full list. Each deleted
    ''' record is then forced to changed so it always gets a deletion entry, and the deleted records
    ''' are removed.
    ''' </summary>
    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
        For Each 外出外泊 As cデータ_外出外泊 In m全外出外泊データリスト
            With 外出外泊
                支援経過や連絡メールの設定(adoObj, 外出外泊, "")
            End With
        Next

        cデータ_外出外泊.Saveデータ(adoObj, m全外出外泊データリスト)

        For Each 外出外泊 As cデータ_外出外泊 In m削除済み_外出外泊データリスト
            With 外出外泊
                .Is更新あり = True
                支援経過や連絡メールの設定(adoObj, 外出外泊, "【削除】")
            End With
        Next
        cデータ_外出外泊.Deleteデータ(adoObj, m削除済み_外出外泊データリスト)
        ' Emptied after deletion so the next save does not delete the same records again.
        m削除済み_外出外泊データリスト.Clear()
        Return True
    End Function
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    ''' <summary>
    ''' Defers to the base class behaviour.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)

    End Sub
    ''' <summary>
    ''' This screen shows no category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

#End Region
End Class
