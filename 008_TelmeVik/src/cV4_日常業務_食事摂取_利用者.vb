' Records what one selected user ate and drank in one month: breakfast, lunch and dinner, morning
' and afternoon snacks, and other fluid intake, one list row per intake. クライアントForm_Myプログラム開始 is
' the reload path. It checks the user's schedule for the month chosen in cmb基準年月, loads the user's
' meal-plan entries into m食事箋データList and queries saved rows into mViewList through InvokeMakeList.
' List2MySelectList then builds m表示用List by creating one placeholder row per scheduled day and
' allowed meal kind, overlaying the saved rows and filtering by the check boxes. Clicking a row
' copies it into mData and onto the screen, and the Clicking event first writes any pending edit
' back. mIs再入禁止 stops the search-changed handler from reacting to changes the code makes itself.
Imports fc.fcAppConst
Imports fc.d日付関係
Imports fc.s文字関係
Imports TelmeVik.xConst

''' <summary>
''' Screen controller built on the base screen that has a user list; the base calls the overrides
''' below for loading, saving, deleting and user switching.
''' </summary>
Public Class cV4_日常業務_食事摂取_利用者
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Declared WithEvents, but every handler is attached by hand in AddHandler_Sub; it is set to
    ''' Nothing when the screen closes, which the VisibleChanged handler checks.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常生活_食事摂取_利用者
    ''' <summary>
    ''' Table holding the intake rows; used for list queries, the row save paths and the TextBox1
    ''' context menu.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_日常業務_食事摂取記録"

    ''' <summary>
    ''' Record being edited; bound to the control list from CreateControlList, and replaced with a
    ''' fresh instance when a fluid entry is added.
    ''' </summary>
    Private mData As cデータ_食事摂取
    ''' <summary>
    ''' Saved rows of the shown user and month as returned by InvokeMakeList; new and saved rows are
    ''' appended at the end rather than kept in order.
    ''' </summary>
    Private mViewList() As cデータ_食事摂取
    ''' <summary>
    ''' Today's date as formatted by 西暦YMD; used only to seed MyDate1 in the constructor.
    ''' </summary>
    Private mDate As Date
    ''' <summary>
    ''' Kept so the fluid-add handler can build a new cデータ_食事摂取 bound to the same controls as the
    ''' first one.
    ''' </summary>
    Private myItemList As List(Of cItemData)
    ''' <summary>
    ''' Single schedule lookup object used for residency checks, the per-day placeholders, IsDataOK
    ''' and the outing marker in editLine.
    ''' </summary>
    Private mスケジュール情報 As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' First day of the month being shown; set on each reload and used by IsDataOK and to restore
    ''' the month combo when a switch is cancelled.
    ''' </summary>
    Private m検索条件_対象年月1日 As Date
    ''' <summary>
    ''' This and the next five flags hold the last accepted check-box states so
    ''' クライアントForm_検索条件Changed can put the boxes back when leaving is refused.
    ''' </summary>
    Private m検索条件_朝食 As Boolean
    Private m検索条件_昼食 As Boolean
    Private m検索条件_おやつ As Boolean
    Private m検索条件_夕食 As Boolean
    Private m検索条件_その他水分摂取 As Boolean
    Private m検索条件_未入力のみ表示 As Boolean

    Private Enum en画面モード
        一覧設定 = 0
        利用者別設定
    End Enum

    ''' <summary>
    ''' Supplies the form's background picture box to the base screen.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_背景Picture() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.PictureBox1
        End Get
    End Property

    ''' <summary>
    ''' Order matters here: meal defaults are loaded before the combo buttons read them, layout
    ''' moves happen before controls are hidden, and the data object is built only after the base
    ''' has collected the control list.
    ''' </summary>
    Sub New()
        クライアントForm = New fV4_日常生活_食事摂取_利用者


        ' Must run first, because the six default values copied onto the combo buttons just below
        ' come from this initialisation.
        cV4_日常業務_食事摂取_一覧設定.Init食事摂取_デフォルト値()
        'クライアントFormにコントロールセット実行中  ******************************************************
        With クライアントForm
            '入力支援ボタン_デフォルト値
            .MyComboButton1._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_主食
            .MyComboButton2._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_副食
            .MyComboButton3._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_汁物
            .MyComboButton4._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_お茶類
            .MyComboButton5._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_おやつ_おやつ
            .MyComboButton6._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_おやつ_飲み物

            ' Schedule data for the fixed span 2009/4/1 to 2020/12/31; every Find call in this
            ' class reads from this one object.
            mスケジュール情報 = New cデータ_利用者_スケジュール情報(#4/1/2009#, #12/31/2020#, 0, False) '平成21年4月1日～2020/12/31


            ' With afternoon-only snacks the morning snack button is hidden and the later buttons
            ' slide one slot left. Each assignment reads a Left not yet overwritten: dinner takes
            ' the pm-snack slot, pm-snack takes lunch's slot, and lunch takes the am-snack slot.
            If "午後のみ" = mCashManager.m初期値情報.食事_おやつ Then
                .btn食事_amおやつ.Visible = False
                .btn食事_夕食.Left = .btn食事_pmおやつ.Left
                .btn食事_pmおやつ.Left = .btn食事_昼食.Left
                .btn食事_昼食.Left = .btn食事_amおやつ.Left
            End If

            ' Moves the add-fluid button out of its group box onto the form itself, so that
            ' disabling the group no longer disables the button.
            Dim aParent As Control = .btn食事_その他水分摂取.Parent
            Dim aBtn As Button = .btn水分摂取の追加
            Dim X As Integer = aBtn.Left
            Dim Y As Integer = aBtn.Top
            aParent.Controls.Remove(aBtn)
            .Controls.Add(aBtn)
            ' The old Left/Top were relative to the group, so the group's offset is added to keep
            ' the same spot on screen; a group at (100,50) and a button at (10,20) gives (110,70).
            aBtn.Left = aParent.Left + X
            aBtn.Top = aParent.Top + Y
            ' Brought to the front so the group box, now a sibling, does not cover it.
            aBtn.BringToFront()

        End With
        '↑ ここまでは安全にコントロール操作可能 ***********************************************************

        初期処理前_コントロール非表示()


        mDate = fc.d日付関係.西暦YMD(fc.d日付関係.当日())

        'イベントハンドラーはまとめた方が見やすくなる ↓
        AddHandler_Sub()

        'MDI配下にすることで全てのフォームでメインメニューを表示する
        Run.クライアントForm = クライアントForm
        ' Published to Run together with the form so the main menu shows over this screen.
        Run.クライアントFormLoadCompeted = True


        With クライアントForm


        End With
        'クライアントFormにコントロールセット実行中  ******************************************************


        'データクラス作成 & MakeListのコントロールセット
        Dim aList As List(Of cItemData) = MyBase.CreateControlList()
        ' Kept for the fluid-add handler, which creates a new data object bound to these same
        ' controls.
        myItemList = aList '項目リスト

        ' The data object binds these controls to rows of DB_TBL_NAME; the base screen's load,
        ' show and save calls go through it.
        mData = New cデータ_食事摂取(aList, DB_TBL_NAME)


        With クライアントForm

            ' initControls later sets the date again to today on every reload.
            .MyDate1._My日付 = mDate

            ' The context menu gets the table name and the part of TextBox1.Tag before its first
            ' comma.
            .TextBox1.ContextMenuStrip = New cMyContextMenu(DB_TBL_NAME, fc.s文字関係.Mid_指定文字直前まで(.TextBox1.Tag, ","), "", Nothing, Nothing)

            '# MyComboButtonの選択肢
            'データ種類別のSetData
            Dim iComboDatas As cComboData()() = New cComboData()() _
                                            {cデータ_食事摂取.ComboData_食事_主食, _
                                            cデータ_食事摂取.ComboData_食事_副食, _
                                            cデータ_食事摂取.ComboData_食事_汁物, _
                                            cデータ_食事摂取.ComboData_食事_お茶類, _
                                            cデータ_食事摂取.ComboData_おやつ_おやつ, _
                                            cデータ_食事摂取.ComboData_おやつ_飲み物, _
                                            cデータ_食事摂取.ComboData_その他_水分摂取}

            ' Paired by index with iComboDatas: the j-th option set fills the j-th button, so both
            ' arrays must keep the same order and the same seven entries.
            Dim iComboButtons As MyComboButton() = New MyComboButton() _
                                            {.MyComboButton1, _
                                            .MyComboButton2, _
                                            .MyComboButton3, _
                                            .MyComboButton4, _
                                            .MyComboButton5, _
                                            .MyComboButton6, _
                                            .MyComboButton7}
            Dim j, k As Integer
            For j = 0 To iComboButtons.Length - 1
                iComboButtons(j).Items = New List(Of cComboData)
                With iComboButtons(j).Items
                    .Clear()
                    For k = 0 To iComboDatas(j).Length - 1
                        .Add(iComboDatas(j)(k))
                    Next
                End With
            Next

            ' Fills the reference-month combo, then drops months whose key lies after today.
            c統計情報.MakeCombo基準年月(.cmb基準年月, 0)
            Dim i As Integer
            ' Walks backwards so RemoveAt does not shift items that have not been checked yet.
            For i = .cmb基準年月.Items.Count - 1 To 0 Step -1
                Dim e As cComboData = .cmb基準年月.Items(i)
                If e.内部キー > fc.d日付関係.当日() Then
                    .cmb基準年月.Items.RemoveAt(i)
                End If
            Next


            ' Meal-plan labels start blank; show食事箋データ fills them once a row with a date is shown.
            .Label30.Text = "" '食種区分_text"
            .Label29.Text = "" '主食区分_text"
            .Label26.Text = "" '主食区分_主食量_text"
            .Label28.Text = "" '副食形態_text"
            .Label27.Text = "" '使用道具_text"
            'テスト用 ↑

            If (Is居住モード) Then
                ' Residential mode has no meal-plan panel, and show食事箋データ hides it again on every
                ' call.
                .zBase食事箋_連絡票情報.Parent.Visible = False
            End If

        End With
        'クライアントFormにコントロールセット実行中  ******************************************************


    End Sub

    ''' <summary>
    ''' Full reload for the selected user and month; user switches, month changes, deletions and
    ''' saves with no row selected all come back here.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            .btn一覧設定._MyIs選択状態 = False
            .btn利用者別設定._MyIs選択状態 = True
            .btn一覧設定.Refresh()
            .btn利用者別設定.Refresh()
        End With

        ' Clearing the data can change the combo and check boxes, and the guard makes the
        ' search-changed handler ignore those changes.
        mIs再入禁止 = True
        MyBase.InvokeClearData()
        mIs再入禁止 = False

        クライアントForm.lst食事一覧.ListIndex = -1

        ' Defaults to the current month and is replaced by the combo's selected month when there
        ' is one.
        m検索条件_対象年月1日 = fc.d日付関係.月初(fc.d日付関係.当日())
        If クライアントForm.cmb基準年月.SelectedItem IsNot Nothing Then
            m検索条件_対象年月1日 = CType(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー, Date)
        End If

        Dim aRiyosya As cCashRiyosya = mCashManager.Get利用者情報(Selected利用者Key)
        Dim aSchedule As cデータ_利用者_スケジュール情報.cスケジュール情報

        ' A user with no residency for the month is deselected and mOld_PK_Riyosya is emptied,
        ' which disables the list panel further down.
        aSchedule = mスケジュール情報.Find入居中の利用者_対象年月分(aRiyosya.PK_Key, fc.d日付関係.西暦YM_Int(m検索条件_対象年月1日), True)
        If aSchedule Is Nothing Then
            m利用者リスト.UnSelectRiyosyaList()
            mOld_PK_Riyosya = ""


        Else
            mOld_PK_Riyosya = Selected利用者Key
        End If

        ' Meal-plan entries are loaded before the list is built, because List2MySelectList creates
        ' placeholder rows only where a plan entry exists.
        If "" <> mOld_PK_Riyosya Then
            load食事箋データ(mOld_PK_Riyosya)
            show食事箋データ()
        End If


        ' Queries the user's rows from the first to the last day of the month, newest record
        ' first; arguments passed as empty strings keep the previously stored values inside
        ' InvokeMakeList.
        InvokeMakeList("[FK_利用者] = '{0}' And [対象年月日] Between '{1}' And '{2}'", mOld_PK_Riyosya, fc.d日付関係.西暦YMD(m検索条件_対象年月1日), fc.d日付関係.西暦YMD(fc.d日付関係.月末(m検索条件_対象年月1日)), "", _
                       "[レコード作成情報] desc")

        ' initControls leaves only the meal group box visible and resets the date to today.
        initControls()

        With クライアントForm
            ' The meal-kind group stays disabled until a row is clicked; enabled対象日から水分摂取ボタンまで
            ' then opens only parts of it.
            .btn食事_朝食.Parent.Enabled = False '対象日から以降が無効にされていた場合の対応

            .btn食事_その他水分摂取.Enabled = True
            .Button1.Visible = False

        End With

        初期処理前_コントロール全表示(New Control() {クライアントForm.Button1})

        ' Enables everything except the two screen-switch buttons and the meal-kind group.
        MyBase.初期状態_コントロール全有効化(False, New Control() _
                                       {クライアントForm.btn一覧設定, _
                                       クライアントForm.btn利用者別設定, _
                                       クライアントForm.btn食事_朝食.Parent})


        ' An empty update key makes the next save treat mData as a new row.
        mData.更新キー = ""
        If "" = mOld_PK_Riyosya Then
            クライアントForm.lst食事一覧.Parent.Enabled = False
            クライアントForm.btn水分摂取の追加.Enabled = False

            bcShow利用者パネル("")

        Else
            クライアントForm.lst食事一覧.Parent.Enabled = True

            If "" <> mOld_PK_Riyosya Then
                ' Rows saved from now on belong to this user.
                mData.FK_利用者 = mOld_PK_Riyosya
            End If

            bcShow利用者パネル(mOld_PK_Riyosya)
            クライアントForm.btn水分摂取の追加.Enabled = True

        End If


        ' Tells the shared user list to refresh, and the dirty flag is cleared last so that none
        ' of the steps above leaves the screen marked as edited.
        Notifyカテゴリ別共通リスト_Refresh()

        IsUpdate = False

    End Sub

    ''' <summary>
    ''' Fills m食事箋データList, the per-user meal-plan entries that decide which meals get a placeholder
    ''' row and which plan details are shown.
    ''' </summary>
    Private Sub load食事箋データ(ByVal PK_Key As String)
        Dim A As New List(Of cデータ_食事管理情報)


        ' Residential mode reads nothing from the table: it builds one entry for the selected user
        ' whose period runs from 2000/1/1 breakfast to 2099/12/31 dinner, with the non-empty ID
        ' that List2MySelectList requires.
        If Is居住モード Then
            Dim aRiyosya As cCashRiyosya = mCashManager.Get利用者情報(Selected利用者Key)
            Dim X As New cデータ_食事管理情報
            With X
                .FK_利用者 = aRiyosya.PK_Key
                .利用者名 = aRiyosya.simei
                .食事管理ID = "1"
                .期間_開始_年月日 = CType("2000/1/1", Date)
                .期間_開始_食事 = "朝食"
                .期間_終了_年月日 = CType("2099/12/31", Date)
                .期間_終了_食事 = "夕食"
            End With
            A.Add(X)
            ReDim Me.m食事箋データList(0)
            Me.m食事箋データList(0) = A.Item(0)

            Exit Sub
        End If

        'cAdo を 配列から List に入れ替え
        For Each aAdo As cAdo In New SelectAll("Z_健康管理_食事管理情報", SQL_検索_FK_利用者(PK_Key, False), "", Nothing)
            Dim X As New cデータ_食事管理情報
            aAdo.Load_1レコード(X, cデータ_食事管理情報.MyPublicFieldList)
            X.作成日時 = aAdo.GetDate("レコード作成情報")
            A.Add(X)
        Next

        ' With no rows this is ReDim (-1), which in VB gives an empty array rather than Nothing,
        ' so later loops simply run zero times.
        ReDim Me.m食事箋データList(A.Count - 1)


        For i As Integer = 0 To A.Count - 1
            Me.m食事箋データList(i) = A.Item(i)
        Next

    End Sub

    ''' <summary>
    ''' Shows the plan entry that applies to the current record's date and meal time in the plan
    ''' labels and TextBox1; with no date or no plan list it returns before clearing the labels.
    ''' </summary>
    Private Sub show食事箋データ()

        With クライアントForm


            If Is居住モード Then
                .zBase食事箋_連絡票情報.Parent.Visible = False


            Else

                ' A record without a date has no plan period to match, so the labels keep their
                ' previous text.
                If isNullDate(mData.対象年月日) Then
                    Exit Sub
                End If

                If m食事箋データList Is Nothing Then
                    Exit Sub
                End If

                ' The time key is the first character of the main meals: 朝 by default (breakfast,
                ' morning snack, fluid), 昼 for lunch and the afternoon snack, 夕 for dinner.
                Dim aKind As String = "朝"
                If .btn食事_昼食._MyIs選択状態 _
                OrElse .btn食事_pmおやつ._MyIs選択状態 Then

                    aKind = "昼"

                ElseIf .btn食事_夕食._MyIs選択状態 Then

                    aKind = "夕"

                End If
                ' Same lookup and same one-character keys that List2MySelectList uses for the main
                ' meals.
                Dim A As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, _
                                                mData.対象年月日, aKind)



                .Label30.Text = "" '食種区分_text"
                .Label29.Text = "" '主食区分_text"
                .Label26.Text = "" '主食区分_主食量_text"
                .Label28.Text = "" '副食形態_text"
                .Label27.Text = "" '使用道具_text"
                'テスト用 ↑


                .TextBox1.Text = ""

                If A IsNot Nothing Then
                    .Label30.Text = A.食種区分

                    ' For the other category the first six characters of its note replace the
                    ' category name.
                    If "その他" = A.食種区分 Then
                        .Label30.Text = Mid(A.食種区分_その他_備考, 1, 6)

                    End If


                    .Label29.Text = A.主食区分

                    ' For 他 the note, cut to 20 half-width columns, replaces the category.
                    If "他" = A.主食区分 Then
                        .Label29.Text = fc.s文字関係.Mid_半角文字数指定(A.主食区分_他_備考, 20, False)
                    End If


                    ' Appends the bread-meal detail after a full-width colon and cuts again to 20
                    ' columns; 他 in the detail field itself is shown as it stands.
                    If "他" = A.主食区分_パン食時_他_備考 Then
                        .Label29.Text = fc.s文字関係.Mid_半角文字数指定(.Label29.Text + "：" + A.主食区分_パン食時_他_備考, 20, False)
                    Else
                        .Label29.Text = fc.s文字関係.Mid_半角文字数指定(.Label29.Text + "：" + A.主食区分_パン食時, 20, False)

                    End If


                    ' The remaining fields are copied straight from the plan entry, with 他 again
                    ' swapped for its note in the side-dish form.
                    .Label26.Text = A.主食区分_主食量

                    .Label28.Text = A.副食形態

                    If "他" = A.副食形態 Then
                        .Label28.Text = A.副食形態_他_備考
                    End If


                    .Label27.Text = A.使用道具
                    .TextBox1.Text = A.備考
                    If "" <> A.注意事項 Then

                    End If

                End If


            End If

        End With

    End Sub

    ''' <summary>
    ''' The three entry group boxes share GroupBox1's position, so only the visible one is seen; the
    ''' kind buttons switch which one that is.
    ''' </summary>
    Private Sub initControls()

        With クライアントForm

            .zBase見出し.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .zBase食事箋_連絡票情報.BackColor = .zBase見出し.BackColor
            .zBase備考.BackColor = .zBase見出し.BackColor
            .MyDate1._My日付 = fc.d日付関係.西暦YMD(fc.d日付関係.当日())
            .MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = True

            IsUpdate = False

            ' GroupBox1 holds the main-meal inputs, GroupBox3 the snack inputs and GroupBox5 the
            ' fluid inputs.
            .GroupBox1.Visible = True
            .GroupBox3.Visible = False
            .GroupBox3.Left = .GroupBox1.Left
            .GroupBox3.Top = .GroupBox1.Top

            .GroupBox5.Visible = False
            .GroupBox5.Left = .GroupBox1.Left
            .GroupBox5.Top = .GroupBox1.Top
        End With
    End Sub

    ''' <summary>
    ''' New records never start as a copy of the current one.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    '#終了処理
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing

    End Sub

    '#データクラスの生成と取得
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function


    '#クライアントフォームの取得
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    '#カテゴリ別共通リスト関係手続き
    '#カテゴリ別共通リスト_最小化
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The form reference is set to Nothing on close while this handler can still run.
        If クライアントForm Is Nothing Then  '閉じるとNothingになる
            Return
        End If

        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()  'カテゴリ別共通リストを通常モードで表示
        Else
            カテゴリ別共通リスト_非表示()  'カテゴリ別共通リストを非表示
        End If

    End Sub


    '#単票形式入力手続き(あるいは、連続処理の単票連動部分)

    '#入力_DataOK
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Three checks before a save: the date must lie in the shown month, must not be after
        ' today, and must be a scheduled day that also appears among the shown rows.
        With mData


            ' Compares year-month numbers; with March shown, a date of 4/1 is rejected.
            If fc.d日付関係.西暦YM_Int(m検索条件_対象年月1日) <> fc.d日付関係.西暦YM_Int(mData.対象年月日) Then
                MsgBox("対象日に基準年月以外の年月は指定できません")
                Return False
            End If

            ' Compares the two dates as the strings formatted by 西暦YMD.
            If fc.d日付関係.西暦YMD(mData.対象年月日) > fc.d日付関係.西暦YMD(fc.d日付関係.当日()) Then
                MsgBox("対象日に翌日以降は指定できません")
                Return False
            End If

            Dim aSchedule As cデータ_利用者_スケジュール情報.cスケジュール情報
            aSchedule = mスケジュール情報.Find利用者(mOld_PK_Riyosya, mData.対象年月日, False, False)
            Dim aFind As Boolean = False
            ' The date counts only if some shown row has the same day, so days the list left out
            ' (no schedule, no plan entry, or filtered away) cannot be saved.
            For Each aDb As cデータ_食事摂取 In Me.m表示用List

                If fc.d日付関係.西暦YMD(mData.対象年月日) = fc.d日付関係.西暦YMD(aDb.対象年月日) Then
                    aFind = True
                    Exit For
                End If

            Next

            ' Both a shown row on that day and a schedule entry are required.
            If Not aFind OrElse aSchedule Is Nothing Then
                MsgBox("対象日にスケジュールが無いので登録できません")
                Return False
            End If

        End With

        Return True

    End Function

    ''' <summary>
    ''' A new record needs a selected user; after the base prepares it, GroupBox10 is enabled for
    ''' input.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        If "" = Selected利用者Key Then
            MsgBox("利用者が選択されていません")
            Return

        End If

        MyBase.Click_新規ボタン(sender, e)

        With クライアントForm


            .GroupBox10.Enabled = True

        End With
    End Sub

    '#手続き
    '#btnClickで動作する手続き
    Private Sub クライアントForm_My食事情報一覧リストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)

        ' Called with sender Nothing from the fluid-add button. For a row marked as out overnight,
        ' the user confirms with the text before the first hyphen of the row label, and answering
        ' No cancels the row change.
        If Not sender Is Nothing AndAlso InStr(sender._My文字列, "外泊中") > 0 Then
            If MsgBox("「" & Mid(sender._My文字列, 1, InStr(sender._My文字列, "-") - 1) & _
                                "」は、外泊中となっていますが、登録を強行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                isCancel = True
                Return
            End If
        End If

        ' Pending edits are written back before the selection moves; nothing is saved when
        ' IsUpdate is False.
        If IsUpdate Then
            '#保存処理
            Dim aSelIndex As Integer = クライアントForm.lst食事一覧.ListIndex

            'データ変更が有る場合の処理
            InvokeScreen2Data()


            Dim aIns As Boolean = False

            Dim インサート位置 As Integer



            ' A new fluid row is placed directly in the displayed list. The code finds that day's
            ' dinner row, then scans forward to the first row with a later date or a later fluid
            ' time. Example: [D1 dinner, D1 fluid 10:00, D2 breakfast] with a new D1 fluid at
            ' 15:00 stops at index 2, the array grows to four and D2 breakfast moves to index 3.
            If InStr(Me.mData.食事摂取_区分, "その他") > 0 Then

                If "" = Me.mData.更新キー Then

                    Dim インサート項目 As cデータ_食事摂取

                    For 項目_index As Integer = 0 To Me.m表示用List.Length - 1

                        '同一の場合
                        If Me.mData.対象年月日 = Me.m表示用List(項目_index).対象年月日 _
                        AndAlso "夕食" = Me.m表示用List(項目_index).食事摂取_区分 Then

                            '行き先を指定
                            インサート位置 = 0
                            ' If no row stops the scan, the For counter ends at Length, which is
                            ' exactly the new last slot after the ReDim below.
                            For インサート位置 = 項目_index + 1 To Me.m表示用List.Length - 1

                                If Me.mData.対象年月日 < Me.m表示用List(インサート位置).対象年月日 Then
                                    Exit For
                                End If

                                If Me.mData.その他水分摂取_時刻 < Me.m表示用List(インサート位置).その他水分摂取_時刻 Then
                                    Exit For
                                End If

                            Next


                            ' VB takes the upper bound, so passing the old Length grows the array
                            ' by exactly one element.
                            ReDim Preserve Me.m表示用List(Me.m表示用List.Length)

                            'インサート
                            If インサート位置 < Me.m表示用List.Length Then
                                ' Shifts the tail right from the end so that no element is
                                ' overwritten before it has been copied.
                                For i As Integer = Me.m表示用List.Length - 1 To インサート位置 + 1 Step -1
                                    Me.m表示用List(i) = Me.m表示用List(i - 1)
                                Next

                            End If

                            'インサート項目設定
                            インサート項目 = New cデータ_食事摂取
                            インサート項目.Clone(Me.mData)


                            インサート項目.更新キー = Guid.NewGuid.ToString

                            ' The new row gets a fresh GUID key and is written through a recordset
                            ' opened with an empty-key filter and SaveData_Ado with True, the same
                            ' path used for unsaved placeholders below.
                            Dim aAdo As cAdo = AdoObj_Upd
                            aAdo.GetRs_Update(DB_TBL_NAME, SQL_検索_更新キー("", False))

                            インサート項目.SaveData_Ado(aAdo, True)

                            aIns = True

                            Me.m表示用List(インサート位置) = インサート項目
                            クライアントForm.lst食事一覧.ListInsert(インサート位置, editLine(インサート項目))


                            '⇒_mViewListは単純にAddする
                            ReDim Preserve Me.mViewList(Me.mViewList.Length)
                            ' mViewList only has to contain the row; its order does not matter,
                            ' since List2MySelectList places rows by day and kind.
                            Me.mViewList(Me.mViewList.Length - 1) = インサート項目

                            Exit For

                        End If

                    Next

                End If

            End If


            ' Otherwise the edit goes into the selected shown row, whether a placeholder or a
            ' saved record.
            If Not aIns Then

                ' Skipped when no row is selected (-1) or the index is outside the shown array.
                If 0 <= aSelIndex AndAlso aSelIndex < Me.m表示用List.Length Then

                    Dim X As cデータ_食事摂取

                    X = Me.m表示用List(aSelIndex)
                    X.Clone(Me.mData)

                    ' A placeholder has no key yet, so it gets a GUID and is inserted; a saved row
                    ' is found again by its key and updated in place.
                    If "" = X.更新キー Then
                        X.更新キー = Guid.NewGuid.ToString

                        Dim aAdo As cAdo = AdoObj_Upd
                        aAdo.GetRs_Update(DB_TBL_NAME, SQL_検索_更新キー("", False))

                        X.SaveData_Ado(aAdo, True)

                    Else

                        ' Only rows matching the key are written, so a key that no longer exists
                        ' updates nothing.
                        For Each aAdo As cAdo In New SelectUpdate(DB_TBL_NAME, SQL_検索_更新キー(X.更新キー, False), AdoObj_Upd)

                            X.SaveData_Ado(aAdo, False)
                        Next

                    End If

                    クライアントForm.lst食事一覧.List.Item(aSelIndex) = editLine(X)

                    クライアントForm.lst食事一覧.Refresh()

                End If

            End If


        End If
    End Sub
    ''' <summary>
    ''' Loads the clicked row: the database row by key first, then a copy of the shown item, so that
    ''' placeholder rows, whose empty key matches nothing, still give mData a kind and a date.
    ''' </summary>
    Private Sub クライアントForm_My食事情報一覧リストClick(ByVal Index As Integer, ByRef obj As cComboData)
        With クライアントForm
            ' InvokeLoadData also stores this filter in mFindStr, the same field that
            ' InvokeMakeList reads.
            InvokeLoadData("[更新キー] = '{0}'", obj.内部キー, "", "", "", "")
            ' Index is the list position, which lines up with m表示用List because both are filled in
            ' the same loop.
            mData.Clone(Me.m表示用List(Index))
            InvokeData2Screen()

            'テスト用↓
            show食事箋データ()
            'テスト用 ↑

            show平均_喫食率_喫飲量()

            bcShow利用者パネル(Selected利用者Key)

            ' The date stays locked for existing rows, and only the fluid-add button in the kind
            ' group stays usable.
            enabled対象日から水分摂取ボタンまで(False)


        End With
    End Sub

    ''' <summary>
    ''' Enables all base controls, then walks the direct children of the kind group: the date
    ''' follows the argument, the add-fluid button is on, and everything else is off.
    ''' </summary>
    Private Sub enabled対象日から水分摂取ボタンまで(ByVal is対象日を有効にする As Boolean)

        MyBase.初期状態_コントロール全有効化(True, Nothing)

        ' Only the group's direct children are visited; the add-fluid button was moved onto the
        ' form in the constructor.
        For Each ctrl As Control In クライアントForm.btn食事_朝食.Parent.Controls
            If ctrl.Equals(クライアントForm.MyDate1) Then
                ctrl.Enabled = is対象日を有効にする

            ElseIf ctrl.Equals(クライアントForm.btn水分摂取の追加) Then
                ctrl.Enabled = True

            Else
                ctrl.Enabled = False

            End If

        Next

    End Sub

    ''' <summary>
    ''' Starts a new fluid entry: pending edits are saved first through the row-change path, then a
    ''' fresh record is shown with its date left editable.
    ''' </summary>
    Private Sub クライアントForm_btn水分摂取の追加Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Passing Nothing as sender skips the overnight confirmation, so the save runs without
        ' asking.
        If IsUpdate Then
            Dim aChk As Boolean = False
            Dim cmb As New cComboData("", "")
            クライアントForm_My食事情報一覧リストClicking(Nothing, aChk, cmb)
            If aChk Then
                Exit Sub
            End If
        End If

        クライアントForm.lst食事一覧.ListIndex = -1
        クライアントForm.lst食事一覧.Refresh()

        '新規データ生成 ※クリア処理が扱っている変数より利用者情報は上位
        '新規生成することでFK_利用者等の保持もまかせる
        mData = New cデータ_食事摂取(Me.myItemList, DB_TBL_NAME)

        ' The new record is a fluid entry timed at 当日(), before the month correction below.
        mData.食事摂取_区分 = "その他水分摂取"
        mData.その他水分摂取_時刻 = fc.d日付関係.当日()
        ' When the shown month is not the current month, the time moves to that month's last day,
        ' so viewing February during March starts the entry on February's last day.
        If クライアントForm.cmb基準年月.SelectedItem IsNot Nothing Then
            Dim m As Integer = fc.d日付関係.西暦YM_Int(CType(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー, Date))
            If m <> fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) Then  '表示中の月が当日ではない場合
                mData.その他水分摂取_時刻 = fc.d日付関係.西暦YM_Int2Date月末(m)  '対象年月度に補正する
            End If
        End If
        ' The date is derived from the time by formatting it with 和暦YMD and converting the text
        ' back to a Date.
        mData.対象年月日 = CType(fc.d日付関係.和暦YMD(mData.その他水分摂取_時刻, False), Date)

        ' With an empty update key, InvokeData2Screen selects the fluid button and shows the time.
        InvokeData2Screen()

        'テスト用↓
        show食事箋データ()
        'テスト用 ↑

        enabled対象日から水分摂取ボタンまで(True)

        クライアントForm.MyTime2.Focus()

    End Sub

    ''' <summary>
    ''' Choosing a kind clears that kind's inputs and marks the screen as edited, so the next row
    ''' change saves it.
    ''' </summary>
    Private Sub クライアントForm_btn食事_おやつ_その他Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        set食事_おやつ_その他コントロール関係(sender)

        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Makes the kind buttons behave like radio buttons and shows the matching input group with its
    ''' inputs cleared; any sender not a meal or snack button counts as fluid.
    ''' </summary>
    Private Sub set食事_おやつ_その他コントロール関係(ByVal sender As MyButton)

        With クライアントForm


            Dim aBtns() As MyButton = New MyButton() _
            {.btn食事_朝食, .btn食事_amおやつ, _
                .btn食事_昼食, .btn食事_pmおやつ, _
                .btn食事_夕食, .btn食事_その他水分摂取}


            Dim aB As MyButton

            For Each aB In aBtns
                If sender.Equals(aB) Then
                    aB._MyIs選択状態 = True
                Else
                    aB._MyIs選択状態 = False
                End If
                aB.Refresh()
            Next


            ' Main meals use combo buttons 1 to 4, snacks 5 and 6, and fluid 7 together with the
            ' content history box.
            If sender.Equals(.btn食事_朝食) _
            OrElse sender.Equals(.btn食事_昼食) _
            OrElse sender.Equals(.btn食事_夕食) Then

                .GroupBox1.Visible = True

                .MyComboButton1.SelectedIndex = -1
                .MyComboButton2.SelectedIndex = -1
                .MyComboButton3.SelectedIndex = -1
                .MyComboButton4.SelectedIndex = -1

                .GroupBox3.Visible = False

                .GroupBox5.Visible = False

            ElseIf sender.Equals(.btn食事_amおやつ) _
            OrElse sender.Equals(.btn食事_pmおやつ) Then

                .GroupBox1.Visible = False

                .GroupBox3.Visible = True

                .MyComboButton5.SelectedIndex = -1
                .MyComboButton6.SelectedIndex = -1

                .GroupBox5.Visible = False

            Else
                .GroupBox1.Visible = False

                .GroupBox3.Visible = False

                .GroupBox5.Visible = True

                .MyComboButton7.SelectedIndex = -1
                .histその他水分摂取_内容._Myデータ読込み("")

            End If

            ' The memo is cleared for every kind.
            .txtメモ.Text = ""

        End With

    End Sub

    ''' <summary>
    ''' The per-user button gets only a Clicking handler, which always cancels, so clicking the
    ''' screen already shown does nothing.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm

            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .lst食事一覧._MyListClicking, AddressOf クライアントForm_My食事情報一覧リストClicking
            AddHandler .lst食事一覧._MyListClick, AddressOf クライアントForm_My食事情報一覧リストClick
            AddHandler .btn一覧設定._MyClicking, AddressOf クライアントForm_画面遷移Clicking
            AddHandler .btn一覧設定._MyClick, AddressOf クライアントForm_画面遷移Click
            AddHandler .btn利用者別設定._MyClicking, AddressOf クライアントForm_画面遷移Clicking
            AddHandler .btn食事_朝食._MyClick, AddressOf クライアントForm_btn食事_おやつ_その他Click
            AddHandler .btn食事_昼食._MyClick, AddressOf クライアントForm_btn食事_おやつ_その他Click
            AddHandler .btn食事_夕食._MyClick, AddressOf クライアントForm_btn食事_おやつ_その他Click
            AddHandler .btn食事_amおやつ._MyClick, AddressOf クライアントForm_btn食事_おやつ_その他Click
            AddHandler .btn食事_pmおやつ._MyClick, AddressOf クライアントForm_btn食事_おやつ_その他Click
            AddHandler .btn食事_その他水分摂取._MyClick, AddressOf クライアントForm_btn食事_おやつ_その他Click
            AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .CheckBox2.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .CheckBox3.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .CheckBox4.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .CheckBox5.CheckedChanged, AddressOf クライアントForm_検索条件Changed
            AddHandler .CheckBox6.CheckedChanged, AddressOf クライアントForm_検索条件Changed

            AddHandler .btn水分摂取の追加.Click, AddressOf クライアントForm_btn水分摂取の追加Click

        End With

    End Sub
    ''' <summary>
    ''' Switching to the list-settings screen goes through the user list's Clicking check, which can
    ''' cancel the switch.
    ''' </summary>
    Private Sub クライアントForm_画面遷移Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

        If sender.Equals(クライアントForm.btn利用者別設定) Then
            isCancel = True
        Else
            カテゴリ別共通リスト_Clicking(isCancel)
        End If

    End Sub
    Private Sub クライアントForm_画面遷移Click(sender As Object, e As EventArgs)
        ' Minor page 0 of the current major number is opened.
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 0, False)

    End Sub
    ''' <summary>
    ''' While True, クライアントForm_検索条件Changed returns at once; set around code that changes the combo
    ''' or check boxes itself.
    ''' </summary>
    Private mIs再入禁止 As Boolean
    ''' <summary>
    ''' Asks the user-list check whether leaving the current state is allowed. When it is refused,
    ''' the combo and boxes are put back from the saved fields; otherwise the new states are saved
    ''' and the list is rebuilt.
    ''' </summary>
    Private Sub クライアントForm_検索条件Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs再入禁止 Then
            Return
        End If


        With クライアントForm
            Dim aIsClick As Boolean = False
            MyBase.カテゴリ別共通リスト_Clicking(aIsClick)

            ' aIsClick is the cancel flag coming back from the check, so True here means the
            ' change is undone.
            If aIsClick Then

                mIs再入禁止 = True
                For Each aCmb As cComboData In .cmb基準年月.Items
                    ' Matches the combo key against the stored first day with hyphens turned into
                    ' slashes.
                    If aCmb.内部キー = Replace(fc.d日付関係.西暦YMD(m検索条件_対象年月1日), "-", "/") Then
                        .cmb基準年月.SelectedItem = aCmb
                        Exit For
                    End If
                Next
                .CheckBox1.Checked = m検索条件_朝食
                .CheckBox2.Checked = m検索条件_昼食
                .CheckBox3.Checked = m検索条件_夕食
                .CheckBox4.Checked = m検索条件_おやつ
                .CheckBox5.Checked = m検索条件_その他水分摂取
                .CheckBox6.Checked = m検索条件_未入力のみ表示

                mIs再入禁止 = False

            Else
                m検索条件_朝食 = .CheckBox1.Checked
                m検索条件_昼食 = .CheckBox2.Checked
                m検索条件_夕食 = .CheckBox3.Checked
                m検索条件_おやつ = .CheckBox4.Checked
                m検索条件_その他水分摂取 = .CheckBox5.Checked
                m検索条件_未入力のみ表示 = .CheckBox6.Checked

                ' A new month needs a fresh query, while a check-box change only refilters the
                ' rows already loaded.
                If sender.Equals(.cmb基準年月) Then
                    クライアントForm_Myプログラム開始()

                Else
                    List2MySelectList()
                    IsUpdate = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Only combos with a Tag and 基準年月 in their name are refilled; others are left as they are.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If

        Dim aCtrlName As String = CType(combo.Tag, String)
        Dim aPara() As String = Nothing

        With combo
            If 0 < InStr(.Name, "基準年月") Then
                c統計情報.MakeCombo基準年月(combo, 0)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Stored query parts shared by InvokeMakeList and InvokeLoadData; each call replaces only the
    ''' parts it passes as non-empty.
    ''' </summary>
    Private mFindStr As String = "[更新キー] Is Not Null"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [レコード作成情報] desc"
    ''' <summary>
    ''' Builds mViewList from mFindStr with the four stored keys put into {0} to {3}, each quote
    ''' doubled so that a'b becomes a''b; the local orderStr, not mOrderStr, goes to MakeList.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If findStr <> "" Then
            mFindStr = findStr
        End If
        If key1 <> "" Then
            mKey1 = key1
        End If
        If key2 <> "" Then
            mKey2 = key2
        End If
        If key3 <> "" Then
            mKey3 = key3
        End If
        If key4 <> "" Then
            mKey4 = key4
        End If
        If orderStr <> "" Then
            mOrderStr = orderStr
        End If


        Dim aFROM句 As String = ""
        Dim aOrderBy句 As String = ""
        Dim aテーブル名 As String = ""

        aテーブル名 = ""

        ' The list shown on screen is always rebuilt right after the query.
        mViewList = cデータ_基本.MakeList(Of cデータ_食事摂取)( _
                                                    mData.SQL_TblName, _
                                                    String.Format(mFindStr, Replace(mKey1, "'", "''"), Replace(mKey2, "'", "''"), Replace(mKey3, "'", "''"), Replace(mKey4, "'", "''")), _
                                                    orderStr, aテーブル名)

        List2MySelectList()
    End Sub

    ''' <summary>
    ''' Builds one list row: nine text columns placed at x positions 2, 190, 238, 288, 336, 406,
    ''' 460, 516 and 640 (a 32 offset is added to all but the first), and the record's update key
    ''' becomes the row key passed on click.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_食事摂取) As cComboData
        Dim Ret As cComboData

        Dim 更新キー As String = ""

        Dim aLine1 As String = ""
        Dim aLine2の1 As String = ""
        Dim aLine2の2 As String = ""
        Dim aLine2の3 As String = ""
        Dim aLine2の4 As String = ""
        Dim aLine2の5 As String = ""
        Dim aLine2の6 As String = ""
        Dim aLine2の7 As String = ""
        Dim aLine3 As String = ""

        Dim aTitleColor As Color = Color.Black
        Dim aEtcColor As Color = Color.Black

        With data


            ' The first column is the month and day followed by the weekday in brackets, then the
            ' kind or the fluid time.
            aLine1 = fc.d日付関係.和暦MD(.対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(.対象年月日)

            ' Fluid rows leave the six food columns as dashes and show the fluid amount label plus
            ' the first four characters of the content in the seventh column.
            If 0 < InStr(.食事摂取_区分, "水分") Then
                If Not isNullDate(.その他水分摂取_時刻) Then
                    aLine1 &= " 水分摂取 " & fc.d日付関係.時間HM(.その他水分摂取_時刻, False)
                Else
                End If

                ' An empty value has LenB 0, which editリスト項目_漢字3文字 turns into six dashes.
                aLine2の1 = editリスト項目_漢字3文字("", Nothing)
                aLine2の2 = aLine2の1
                aLine2の3 = aLine2の1
                aLine2の4 = aLine2の1
                aLine2の5 = aLine2の1
                aLine2の6 = aLine2の1
                aLine2の7 = editリスト項目_漢字3文字(.その他水分摂取_水分, cデータ_食事摂取.ComboData_その他_水分摂取) & ":" & Mid(.その他水分摂取_内容, 1, 4)

            Else

                ' Meal and snack rows fill all six food columns and fix the seventh as dashes.
                aLine1 &= " " & .食事摂取_区分

                aLine2の1 = editリスト項目_漢字3文字(.食事_主食, cデータ_食事摂取.ComboData_食事_主食)
                aLine2の2 = editリスト項目_漢字3文字(.食事_副食, cデータ_食事摂取.ComboData_食事_副食)
                aLine2の3 = editリスト項目_漢字3文字(.食事_汁物, cデータ_食事摂取.ComboData_食事_汁物)
                aLine2の4 = editリスト項目_漢字3文字(.食事_お茶類, cデータ_食事摂取.ComboData_食事_お茶類)

                aLine2の5 = editリスト項目_漢字3文字(.おやつ_おやつ, cデータ_食事摂取.ComboData_おやつ_おやつ)
                aLine2の6 = editリスト項目_漢字3文字(.おやつ_飲み物, cデータ_食事摂取.ComboData_おやつ_飲み物)
                aLine2の7 = "------------"
                If 0 < InStr(.食事摂取_区分, "おやつ") Then
                    If "" <> .おやつ_おやつ AndAlso "" = .おやつ_飲み物 Then

                    End If
                Else
                    If "" = .食事_主食 OrElse "" = .食事_副食 _
                    OrElse "" = .食事_汁物 _
                    OrElse "" = .食事_お茶類 Then

                    End If
                End If

            End If

        End With

        Dim aSchedule As cデータ_利用者_スケジュール情報.cスケジュール情報

        ' The date is checked at its own time first and then at 23:59 of that day; an outing match
        ' prefixes the memo and colours that column.
        aSchedule = mスケジュール情報.Find利用者(Selected利用者Key, data.対象年月日, False, True)
        If aSchedule Is Nothing Then
            'aScheduleは外泊中の時間以外を表す 時間関係なく見るように設定
            aSchedule = mスケジュール情報.Find利用者(Selected利用者Key, CType(fc.d日付関係.西暦YMD(data.対象年月日) & " 23:59", Date), False, True)
        End If
        ' Outing rows show up to 30 columns of memo, other rows the first 20 characters.
        If Not aSchedule Is Nothing AndAlso aSchedule.Is外泊 Then
            aLine3 = "[外泊中]：" & fc.s文字関係.Mid_半角文字数指定(data.メモ, 30, True)
            aEtcColor = xConst.外出外泊_外泊中_文字色()
        Else
            aLine3 = Mid(data.メモ, 1, 20)
        End If

        更新キー = data.更新キー

        ' 日時　　　　　　　   漢字　3    4  文字
        ' 1011345678901234567890123456789012345678901234567890123456 以下説明

        ' 05/04 火      　主食   　　副食     汁物 茶類/　時刻　　メモ
        ' 01234567890123456789012345678901234567890123456789012345678901234567890
        ' 0        1         2         3         4         5         6         7         8    
        '5/15  月水分摂取 12:20-13:10 甘金: さむらい　            

        Dim aLinesがその他 As String() = {aLine1, aLine2の1, aLine2の2, aLine2の3, aLine2の4, aLine2の5, aLine2の6, aLine2の7, aLine3}
        ' Column positions in pixels, index-aligned with aLinesがその他.
        Dim aOffset As Integer = 32
        Dim aXs() As Integer = {2, 158 + aOffset, 206 + aOffset, 256 + aOffset, 304 + aOffset, 374 + aOffset, 428 + aOffset, 484 + aOffset, 608 + aOffset}

        Dim i As Integer

        Ret = New cComboData("", 更新キー)
        For i = 0 To aLinesがその他.Length - 1
            ' The outing colour goes to any column whose text equals aLine3.
            If aLinesがその他(i).Equals(aLine3) Then
                Ret._MyAddItem(aLinesがその他(i), True, aEtcColor, aXs(i))
            Else
                Ret._MyAddItem(aLinesがその他(i), True, aTitleColor, aXs(i))
            End If
        Next


        Return Ret

    End Function
    ''' <summary>
    ''' Turns an internal key into its display text through the option list, then pads it to a fixed
    ''' width by LenB: 5 gets a trailing space, 4 one space each side, 2 and 1 full-width spaces; 0
    ''' or more than 6 becomes six dashes.
    ''' </summary>
    Private Function editリスト項目_漢字3文字(ByVal i文字列 As String, ByVal iComboList() As cComboData) As String

        ' Without a list, or with no match, the value itself is padded.
        If Not iComboList Is Nothing Then
            Dim aCode As cComboData
            For Each aCode In iComboList
                If aCode.内部キー = i文字列 Then
                    i文字列 = aCode.表示テキスト情報(0).表示テキスト
                    Exit For
                End If
            Next
        End If

        ' Six is already the full width, and the cut keeps it at six columns.
        If 6 = fc.s文字関係.LenB(i文字列) Then
            Return fc.s文字関係.Mid_半角文字数指定(i文字列, 6, False)
        ElseIf 5 = fc.s文字関係.LenB(i文字列) Then
            Return i文字列 & " "
        ElseIf 4 = fc.s文字関係.LenB(i文字列) Then
            Return " " & i文字列 & " "
        ElseIf 3 = fc.s文字関係.LenB(i文字列) Then
            Return " " & i文字列 & "  "

        ElseIf 2 = fc.s文字関係.LenB(i文字列) Then
            Return "　" & i文字列 & "　"
        ElseIf 1 = fc.s文字関係.LenB(i文字列) Then
            Return "　" & i文字列 & "　 "
        Else
            Return "------"
        End If
    End Function


    ''' <summary>
    ''' Rebuilds m表示用List and the list control in several stages: placeholders per scheduled day and
    ''' allowed meal kind, saved rows laid over them, empty fluid placeholders dropped, rows
    ''' filtered by the check boxes, the previous selection restored and the averages recalculated.
    ''' </summary>
    Private Sub List2MySelectList()
        'MyList(Of cデータ_食事摂取) 等に差し替える作業
        Dim aList As New List(Of cデータ_食事摂取)
        Dim m対象年 As Integer


        ' The month comes from the combo, so a month must be selected before this runs.
        m対象年 = fc.d日付関係.西暦YM_Int(CType(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー, Date))

        Dim aSchedule As cデータ_利用者_スケジュール情報.cスケジュール情報

        ' Runs from the 1st to the month's last day and stops at the first day after today.
        For i対象日 As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(m対象年))
            Dim m対象日 As Date = fc.d日付関係.西暦YM_Int2Date日指定(m対象年, i対象日)

            If m対象日 > CType(fc.d日付関係.西暦YMD(fc.d日付関係.当日()), Date) Then
                'add20140226
                Exit For
            End If

            ' Days with no schedule entry get no rows; residential mode also skips days outside
            ' the contract, and other modes need a day-care, short-stay or admission day.
            aSchedule = mスケジュール情報.Find利用者(mOld_PK_Riyosya, m対象日, False, False)
            If aSchedule Is Nothing Then
                Continue For
            End If

            If Is居住モード Then
                If aSchedule.Is未契約 Then '入居中に入っていない場合は表示させない
                    Continue For
                End If

            Else
                If aSchedule Is Nothing OrElse (Not aSchedule.Is通所 AndAlso Not aSchedule.Is短期 AndAlso Not aSchedule.Is入所) Then 'スケジュールなし日にデータを不必要に出さないため
                    Continue For
                End If
            End If


            'List Add対象_設定されていない食事を追加
            Dim aKind As String = "朝食"

            ' Placeholders are added per day in the order breakfast, morning snack, lunch,
            ' afternoon snack, dinner, fluid, which is the order shown. Each needs a plan entry
            ' for that date and time that is not 中止 and has an ID.
            Dim aDb食事箋 As cデータ_食事管理情報
            Dim aNew As cデータ_食事摂取

            ' Main meals look up by their first character, while snacks and fluid pass their whole
            ' kind name.
            aDb食事箋 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, m対象日, _
                                                       Mid(aKind, 1, 1))
            If Not aDb食事箋 Is Nothing _
            AndAlso aDb食事箋.区分 <> "中止" _
            AndAlso aDb食事箋.食事管理ID <> "" Then
                aNew = New cデータ_食事摂取
                With aNew
                    .食事摂取_区分 = aKind
                    .対象年月日 = m対象日
                End With

                aList.Add(aNew)
            End If

            ' The morning snack is considered only when the setting is empty or 午前と午後; the
            ' afternoon snack is always considered.
            If "" = mCashManager.m初期値情報.食事_おやつ _
            OrElse "午前と午後" = mCashManager.m初期値情報.食事_おやつ Then

                aKind = "amおやつ"
                aDb食事箋 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, m対象日, aKind)
                If Not aDb食事箋 Is Nothing _
                AndAlso aDb食事箋.区分 <> "中止" _
                AndAlso aDb食事箋.食事管理ID <> "" Then
                    aNew = New cデータ_食事摂取
                    With aNew
                        .食事摂取_区分 = aKind
                        .対象年月日 = m対象日
                    End With

                    aList.Add(aNew)
                End If

            End If


            ' Same plan check as breakfast, keyed by 昼.
            aKind = "昼食"
            aDb食事箋 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, m対象日, _
                                                       Mid(aKind, 1, 1))
            If Not aDb食事箋 Is Nothing _
            AndAlso aDb食事箋.区分 <> "中止" _
            AndAlso aDb食事箋.食事管理ID <> "" Then
                aNew = New cデータ_食事摂取
                With aNew
                    .食事摂取_区分 = aKind
                    .対象年月日 = m対象日
                End With

                aList.Add(aNew)
            End If

            ' The afternoon snack uses its whole kind name as the lookup key.
            aKind = "pmおやつ"
            aDb食事箋 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, m対象日, aKind)
            If Not aDb食事箋 Is Nothing _
            AndAlso aDb食事箋.区分 <> "中止" _
            AndAlso aDb食事箋.食事管理ID <> "" Then
                aNew = New cデータ_食事摂取
                With aNew
                    .食事摂取_区分 = aKind
                    .対象年月日 = m対象日
                End With

                aList.Add(aNew)
            End If

            aKind = "夕食"
            aDb食事箋 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, m対象日, _
                                                       Mid(aKind, 1, 1))
            If Not aDb食事箋 Is Nothing _
            AndAlso aDb食事箋.区分 <> "中止" _
            AndAlso aDb食事箋.食事管理ID <> "" Then
                aNew = New cデータ_食事摂取
                With aNew
                    .食事摂取_区分 = aKind
                    .対象年月日 = m対象日
                End With

                aList.Add(aNew)
            End If

            ' The fluid placeholder is only a marker for where that day's fluid rows go; unused
            ' ones are removed after the overlay.
            aKind = "その他水分摂取"
            aDb食事箋 = cデータ_食事管理情報.Get日付_範囲内(Me.m食事箋データList, m対象日, aKind)
            If Not aDb食事箋 Is Nothing _
            AndAlso aDb食事箋.区分 <> "中止" _
            AndAlso aDb食事箋.食事管理ID <> "" Then
                aNew = New cデータ_食事摂取
                With aNew
                    .食事摂取_区分 = aKind
                    .対象年月日 = m対象日
                End With

                aList.Add(aNew)
            End If

        Next


        'データベースより入力済み列を追加
        Dim aDb As cデータ_食事摂取

        ' Each saved row takes the place of the first placeholder of the same kind and day. Saved
        ' rows whose day or kind got no placeholder are not shown at all.
        If Not mViewList Is Nothing Then
            For Each aDb In mViewList
                Dim aSet As cデータ_食事摂取 = aDb
                For i As Integer = 0 To aList.Count - 1
                    If aList.Item(i).食事摂取_区分 = aSet.食事摂取_区分 AndAlso aList.Item(i).対象年月日 = aSet.対象年月日 Then
                        '食事情報にデータベースのデータを入れる
                        If 0 < InStr(aList.Item(i).食事摂取_区分, "水分摂取") Then
                            Dim aInsert As Boolean = False
                            ' Fluid rows are kept in time order from that day's first fluid slot:
                            ' the saved row goes before a later fluid row or before the next
                            ' non-fluid row, or it fills an empty placeholder. Example: 10:00
                            ' fills the placeholder, then 08:00 goes in front of it and 15:00 goes
                            ' after it.
                            For ii As Integer = i To aList.Count - 1
                                If aList(ii).その他水分摂取_時刻 > aSet.その他水分摂取_時刻 _
                                OrElse 0 = InStr(aList(ii).食事摂取_区分, "水分摂取") Then

                                    aList.Insert(ii, aSet)
                                    aInsert = True

                                    Exit For

                                ElseIf isNullDate(aList(ii).その他水分摂取_時刻) Then
                                    ' A placeholder with no time is replaced, so a day's first
                                    ' fluid row takes its slot.
                                    aList(ii) = aSet
                                    aInsert = True
                                    Exit For
                                End If

                            Next

                            ' Appended when the list ends before any later row is found.
                            If Not aInsert Then
                                aList.Add(aSet)
                            End If


                        Else
                            aList.Item(i) = aSet

                        End If

                        Exit For
                    End If
                Next
            Next

            ' Fluid placeholders left without a time are removed, so fluid rows appear only when
            ' recorded; the walk runs backwards because of RemoveAt.
            For ii As Integer = aList.Count - 1 To 0 Step -1
                If 0 < InStr(aList(ii).食事摂取_区分, "水分摂取") _
                AndAlso isNullDate(aList(ii).その他水分摂取_時刻) Then
                    aList.RemoveAt(ii)
                End If
            Next

        End If


        ' Sized for every candidate row, filled up to j, and cut back to j + 1 rows after the
        ' loop.
        ReDim Me.m表示用List(aList.Count - 1)

        Dim aF(6) As Integer
        Dim aC(UBound(aF)) As Integer
        Dim 設定 As Integer = -1
        Dim 更新キー As String = ""
        ' Remembers the selected row's key so the same record is selected again after the rebuild.
        If クライアントForm.lst食事一覧.ListIndex >= 0 Then
            更新キー = クライアントForm.lst食事一覧.List(クライアントForm.lst食事一覧.ListIndex).内部キー
        End If


        Dim j As Integer = -1

        With クライアントForm

            For Each i As cデータ_食事摂取 In aList
                If i Is Nothing Then
                    Continue For
                End If


                ' Rows outside the selected month are skipped; the combo key is compared with the
                ' row's first-of-month value.
                If Not .cmb基準年月.SelectedItem Is Nothing _
                AndAlso CType(.cmb基準年月.SelectedItem, cComboData).内部キー <> fc.d日付関係.月初(i.対象年月日) Then
                    Continue For
                End If

                ' If any box is ticked, a row stays only if at least one ticked box matches it: 1
                ' breakfast, 2 lunch, 3 dinner, 5 snacks, 6 fluid, and 4 rows with a blank field.
                ' With no box ticked every row stays.
                If .CheckBox1.Checked OrElse _
                .CheckBox2.Checked OrElse _
                .CheckBox3.Checked OrElse .CheckBox5.Checked OrElse _
                .CheckBox6.Checked OrElse _
                .CheckBox4.Checked Then

                    Dim aInsert As Boolean = False

                    If .CheckBox1.Checked AndAlso "朝食" = i.食事摂取_区分 Then
                        aInsert = True
                    End If
                    If .CheckBox2.Checked AndAlso "昼食" = i.食事摂取_区分 Then
                        aInsert = True
                    End If
                    If .CheckBox3.Checked AndAlso "夕食" = i.食事摂取_区分 Then
                        aInsert = True
                    End If
                    If .CheckBox5.Checked AndAlso 0 < InStr(i.食事摂取_区分, "おやつ") Then
                        aInsert = True
                    End If
                    If .CheckBox6.Checked AndAlso 0 < InStr(i.食事摂取_区分, "水分") Then
                        aInsert = True
                    End If
                    ' Kinds containing 食 are the three main meals; snack and fluid kind names do
                    ' not contain that character.
                    If .CheckBox4.Checked Then
                        If 0 < InStr(i.食事摂取_区分, "食") Then
                            If "" = i.食事_主食 OrElse "" = i.食事_副食 _
                            OrElse "" = i.食事_汁物 _
                            OrElse "" = i.食事_お茶類 Then

                                aInsert = True
                            End If
                        ElseIf 0 < InStr(i.食事摂取_区分, "おやつ") Then
                            If "" = i.おやつ_おやつ OrElse "" = i.おやつ_飲み物 Then
                                aInsert = True
                            End If
                        ElseIf 0 < InStr(i.食事摂取_区分, "水分") Then
                            If isNullDate(i.その他水分摂取_時刻) _
                            OrElse "" = i.その他水分摂取_水分 _
                            OrElse "" = i.その他水分摂取_内容 Then

                                aInsert = True

                            End If

                        End If

                    End If


                    If Not aInsert Then
                        Continue For
                    End If

                End If

                ' j counts the kept rows, so m表示用List stays index-aligned with the list control.
                j += 1

                Me.m表示用List(j) = i

                If "" <> 更新キー AndAlso i.更新キー = 更新キー Then
                    設定 = j
                End If


                Dim mix主該当, mix副該当 As Integer
                If 0 < InStr(i.食事摂取_区分, "食") Then
                    mix主該当 = ToInt(Mid(i.食事_主食, 1, 1), False)
                    mix副該当 = ToInt(Mid(i.食事_主食, 3, 1), False)

                    If "" <> i.食事_主食 Then
                        aF(0) += ToInt(i.食事_主食, False)
                        aC(0) += 1
                    End If
                    mix主該当 = ToInt(Mid(i.食事_副食, 1, 1), False)
                    mix副該当 = ToInt(Mid(i.食事_副食, 3, 1), False)
                    If "" <> i.食事_副食 Then
                        aF(1) += ToInt(i.食事_副食, False)
                        aC(1) += 1
                    End If
                    aF(2) += ToInt(i.食事_汁物, False)
                    If "" <> i.食事_汁物 Then
                        aC(2) += 1
                    End If
                    aF(3) += ToInt(i.食事_お茶類, False)
                    If "" <> i.食事_お茶類 Then
                        aC(3) += 1
                    End If

                ElseIf 0 < InStr(i.食事摂取_区分, "おやつ") Then

                    mix主該当 = ToInt(Mid(i.おやつ_おやつ, 1, 1), False)
                    mix副該当 = ToInt(Mid(i.おやつ_おやつ, 3, 1), False)
                    If "" <> i.おやつ_おやつ Then
                        aF(4) += ToInt(i.おやつ_おやつ, False)
                        aC(4) += 1
                    End If
                    aF(5) += ToInt(i.おやつ_飲み物, False)
                    If "" <> i.おやつ_飲み物 Then
                        aC(5) += 1
                    End If

                ElseIf 0 < InStr(i.食事摂取_区分, "水分") Then
                    aF(6) += ToInt(i.その他水分摂取_水分, False)
                    If "" <> i.その他水分摂取_水分 Then
                        aC(6) += 1
                    End If

                End If


            Next


            ' With no kept row j is -1, and the array becomes empty.
            ReDim Preserve Me.m表示用List(j)

            With クライアントForm.lst食事一覧

                .ListClear()
                For i As Integer = 0 To Me.m表示用List.Length - 1
                    .ListAdd(editLine(Me.m表示用List(i)))

                Next
                ._My行頭Index = Math.Max(0, Me.m表示用List.Length - 0)
                ' 設定 stays -1 when the earlier selection was filtered out or no row was selected
                ' before.
                .ListIndex = 設定

                .Refresh()

            End With


            ' With no selection, every combo button and text box in the group boxes next to the
            ' entry groups is cleared, so no stale values remain.
            If 設定 < 0 Then
                Dim aG As Control
                For Each aG In クライアントForm.MyComboButton1.Parent.Parent.Controls
                    If TypeOf (aG) Is GroupBox Then
                        Dim aC2 As Object
                        For Each aC2 In aG.Controls
                            If TypeOf (aC2) Is MyComboButton Then
                                DirectCast(aC2, MyComboButton).SelectedIndex = -1

                            ElseIf TypeOf (aC2) Is TextBox Then
                                DirectCast(aC2, TextBox).Text = ""
                            End If

                        Next
                    End If
                Next
            End If

            show平均_喫食率_喫飲量()


        End With

    End Sub

    ''' <summary>
    ''' Shown rows, index-aligned with lst食事一覧; the save, click, validation and average code all
    ''' index into it.
    ''' </summary>
    Private m表示用List() As cデータ_食事摂取
    ''' <summary>
    ''' Meal-plan entries for the current user; filled by load食事箋データ.
    ''' </summary>
    Private m食事箋データList() As cデータ_食事管理情報

    ''' <summary>
    ''' Averages over the shown rows per column: index 0 staple, 1 side dish, 2 soup, 3 tea, 4
    ''' snack, 5 snack drink, 6 fluid. Each sum of ToInt values is divided by the count of non-empty
    ''' values, so 70, 80 and blank give 150 / 2 = 75.
    ''' </summary>
    Private Sub show平均_喫食率_喫飲量()

        Dim aF(6) As Integer
        Dim aC(UBound(aF)) As Integer

        Dim mix主該当, mix副該当 As Integer

        Dim aD As cデータ_食事摂取
        For Each aD In Me.m表示用List
            If aD Is Nothing Then
                Continue For
            End If

            ' The same kind tests as the list filter decide which columns a row adds to.
            If 0 < InStr(aD.食事摂取_区分, "食") Then
                mix主該当 = ToInt(Mid(aD.食事_主食, 1, 1), False)
                mix副該当 = ToInt(Mid(aD.食事_主食, 3, 1), False)

                If "" <> aD.食事_主食 Then
                    aF(0) += ToInt(aD.食事_主食, False)
                    aC(0) += 1
                End If
                mix主該当 = ToInt(Mid(aD.食事_副食, 1, 1), False)
                mix副該当 = ToInt(Mid(aD.食事_副食, 3, 1), False)
                If "" <> aD.食事_副食 Then
                    aF(1) += ToInt(aD.食事_副食, False)
                    aC(1) += 1
                End If
                aF(2) += ToInt(aD.食事_汁物, False)
                If "" <> aD.食事_汁物 Then
                    aC(2) += 1
                End If
                aF(3) += ToInt(aD.食事_お茶類, False)
                If "" <> aD.食事_お茶類 Then
                    aC(3) += 1
                End If

            ElseIf 0 < InStr(aD.食事摂取_区分, "おやつ") Then

                mix主該当 = ToInt(Mid(aD.おやつ_おやつ, 1, 1), False)
                mix副該当 = ToInt(Mid(aD.おやつ_おやつ, 3, 1), False)
                If "" <> aD.おやつ_おやつ Then
                    aF(4) += ToInt(aD.おやつ_おやつ, False)
                    aC(4) += 1
                End If
                aF(5) += ToInt(aD.おやつ_飲み物, False)
                If "" <> aD.おやつ_飲み物 Then
                    aC(5) += 1
                End If

            ElseIf 0 < InStr(aD.食事摂取_区分, "水分") Then
                aF(6) += ToInt(aD.その他水分摂取_水分, False)
                If "" <> aD.その他水分摂取_水分 Then
                    aC(6) += 1
                End If

            End If
        Next

        With クライアントForm
            Dim aML As Label() = {.Label38, .Label39, .Label40, .Label41, .Label71, .Label70, .Label72}
            Dim k As Integer
            For k = 0 To aML.Length - 1
                Dim aFomat As String = " ml"
                ' Columns 0, 1 and 4 are shown as percentages, the rest in millilitres.
                If 0 = k OrElse 1 = k OrElse 4 = k Then
                    aFomat = " %"
                End If

                ' A zero count shows 0 instead of dividing; CInt rounds halves to even, so 2.5
                ' shows as 2.
                aML(k).Text = Format(CInt(IIf(0 = aC(k), 0, aF(k) / aC(k))), "##0") & aFomat
            Next
            .lbl表示件数.Text = "表示：" & Me.m表示用List.Length & " 件"
        End With

    End Sub

    ''' <summary>
    ''' Loads one record into mData. The parts are stored like InvokeMakeList does, but the query is
    ''' formatted from the arguments given in this call, not from the stored keys.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If findStr <> "" Then
            mFindStr = findStr
        End If
        If key1 <> "" Then
            mKey1 = key1
        End If
        If key2 <> "" Then
            mKey2 = key2
        End If
        If key3 <> "" Then
            mKey3 = key3
        End If
        If key4 <> "" Then
            mKey4 = key4
        End If
        If orderStr <> "" Then
            mOrderStr = orderStr
        End If

        ' Quotes are doubled before the keys are put into the filter.
        mData.LoadData("", _
                   String.Format(mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")
    End Sub

    ''' <summary>
    ''' After the base fills the controls, marks the matching kind button as selected and fills the
    ''' notes box from the user's latest meal and medication notes.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        ' The base may change the combo or check boxes, and the guard keeps the search-changed
        ' handler from reloading meanwhile.
        mIs再入禁止 = True

        MyBase.InvokeData2Screen()

        mIs再入禁止 = False

        With クライアントForm

            Dim aBtnGrp(5) As MyButton
            aBtnGrp(0) = .btn食事_朝食
            aBtnGrp(1) = .btn食事_amおやつ
            aBtnGrp(2) = .btn食事_昼食
            aBtnGrp(3) = .btn食事_pmおやつ
            aBtnGrp(4) = .btn食事_夕食
            aBtnGrp(5) = .btn食事_その他水分摂取
            Dim aBtn As MyButton
            ' All kind buttons are cleared and given the normal colours with grey text for their
            ' disabled look; the selected one gets the selected colours below.
            For Each aBtn In aBtnGrp
                With aBtn
                    ._MyIs選択状態 = False
                    ._My無効_表面色 = ._My通常_表面色
                    ._My無効_左上枠色 = ._My通常_左上枠色
                    ._My無効_右下枠色 = ._My通常_右下枠色
                    ._My無効_文字色 = Color.FromArgb(192, 192, 192)
                    .Refresh()

                End With

            Next

            ' A new record has no key yet, so its kind is matched by substring and the kind setup
            ' also clears the inputs; saved records match a button's text exactly.
            If "" = mData.更新キー Then
                'branchにでは選択するべき条件が無いため全てのコントロールを選択不可能にしている
                mData.FK_利用者 = Selected利用者Key

                Dim aDate As Date = mData.対象年月日
                Dim aChk As Boolean = False

                .MyDate1._My日付 = aDate

                .histその他水分摂取_内容._Myデータ取得または設定 = ""

                ' The checks run in kind order; for fluid the saved time is also written into
                ' MyTime2.
                If 0 < InStr(mData.食事摂取_区分, "朝食") Then
                    set食事_おやつ_その他コントロール関係(.btn食事_朝食)

                ElseIf 0 < InStr(mData.食事摂取_区分, "amおやつ") Then
                    set食事_おやつ_その他コントロール関係(.btn食事_amおやつ)

                ElseIf 0 < InStr(mData.食事摂取_区分, "昼食") Then
                    set食事_おやつ_その他コントロール関係(.btn食事_昼食)

                ElseIf 0 < InStr(mData.食事摂取_区分, "pmおやつ") Then
                    set食事_おやつ_その他コントロール関係(.btn食事_pmおやつ)

                ElseIf 0 < InStr(mData.食事摂取_区分, "夕食") Then
                    set食事_おやつ_その他コントロール関係(.btn食事_夕食)

                ElseIf 0 < InStr(mData.食事摂取_区分, "水分摂取") Then
                    set食事_おやつ_その他コントロール関係(.btn食事_その他水分摂取)
                    If Not isNullDate(mData.その他水分摂取_時刻) Then
                        .MyTime2.Text = fc.d日付関係.時間HM(mData.その他水分摂取_時刻, False)
                    End If
                End If


            Else
                ' The group box shown follows the kind: 食 for main meals, おやつ for snacks, 水分 for
                ' fluid.
                For Each aBtn In aBtnGrp
                    If aBtn._My文字列 = mData.食事摂取_区分 Then

                        aBtn._MyIs選択状態 = True

                        If 0 < InStr(mData.食事摂取_区分, "食") Then
                            .GroupBox1.Visible = True
                            .GroupBox3.Visible = False
                            .GroupBox5.Visible = False

                        ElseIf 0 < InStr(mData.食事摂取_区分, "おやつ") Then
                            .GroupBox1.Visible = False
                            .GroupBox3.Visible = True
                            .GroupBox5.Visible = False

                        ElseIf 0 < InStr(mData.食事摂取_区分, "水分") Then
                            .GroupBox1.Visible = False
                            .GroupBox3.Visible = False
                            .GroupBox5.Visible = True
                        End If

                    Else
                        aBtn._MyIs選択状態 = False
                    End If

                    aBtn.Refresh()

                Next
            End If

            ' The kind group is usually disabled while a row is shown, so the selected button's
            ' disabled look copies its selected colours to stay visible.
            For Each aBtn In aBtnGrp

                With aBtn
                    If ._MyIs選択状態 Then
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My無効_右下枠色 = ._My選択中_右下枠色
                        ._My無効_文字色 = ._My選択中_文字色
                        .Refresh()

                    End If
                End With
            Next


            .TextBox2.Text = ""

            ' Only the newest meal note, by date and then sequence number, is read.
            For Each aAdo As cAdo In New SelectAll("T_利用者情報_注意事項", String.Format("[FK_利用者] = '{0}' And ([分類] = '食事' Or [分類] = '[食事]')", Replace(mData.FK_利用者, "'", "''")), "[年月日] desc, [seq番号] desc", Nothing)
                .TextBox2.Text &= fc.s文字関係.DecodeChar(aAdo.GetString("内容"), True)

                Exit For
            Next

            ' When a medication note exists, headings are added around both notes; with only a
            ' meal note its text appears with no heading.
            For Each aAdo As cAdo In New SelectAll("T_利用者情報_注意事項", String.Format("[FK_利用者] = '{0}' And ([分類] = '服薬' Or [分類] = '[服薬]')", Replace(mData.FK_利用者, "'", "''")), "[年月日] desc, [seq番号] desc", Nothing)

                .TextBox2.Text = "【食事】" & vbCrLf _
                                & .TextBox2.Text

                .TextBox2.Text &= vbCrLf _
                                & "【服薬】" & vbCrLf

                .TextBox2.Text &= fc.s文字関係.DecodeChar(aAdo.GetString("内容"), True)

                Exit For
            Next


        End With


        Me.IsUpdate = False

    End Sub

    ''' <summary>
    ''' After the base copies the controls into mData, fills in staff, user and kind, clears every
    ''' kind-specific field, then sets only the fields of the selected kind, so switching kind
    ''' leaves no old values behind.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim Ret As Boolean = MyBase.InvokeScreen2Data()

        If Ret Then

            ' Screen ID 2 marks rows saved from this screen.
            mData.設定画面ID = 2
            mData.職員コード = PropRes.LoginUserId
            mData.職員名 = mCashManager.Get職員情報(mData.職員コード).氏名

            mData.FK_利用者 = Selected利用者Key
            mData.利用者名 = mData.本人_氏名

            With クライアントForm


                Dim aBtns() As MyButton = New MyButton() _
                            {.btn食事_朝食, _
                            .btn食事_昼食, _
                            .btn食事_夕食, _
                            .btn食事_amおやつ, _
                            .btn食事_pmおやつ, _
                            .btn食事_その他水分摂取}

                Dim aBtn As MyButton

                ' The kind is the text of the selected button; if none is selected, the previous
                ' kind stays.
                For Each aBtn In aBtns
                    If aBtn._MyIs選択状態 Then
                        mData.食事摂取_区分 = aBtn._My文字列
                    End If
                Next

                ' Clearing first means a meal row never keeps snack or fluid values, and the other
                ' way round.
                mData.食事_主食 = ""
                mData.食事_副食 = ""
                mData.食事_汁物 = ""
                mData.食事_お茶類 = ""
                mData.おやつ_おやつ = ""
                mData.おやつ_飲み物 = ""
                mData.その他水分摂取_時刻 = Nothing
                mData.その他水分摂取_水分 = ""
                mData.その他水分摂取_内容 = ""

                If .btn食事_朝食._MyIs選択状態 _
                OrElse .btn食事_昼食._MyIs選択状態 _
                OrElse .btn食事_夕食._MyIs選択状態 Then

                    mData.食事_主食 = mData.Get表示文字列から内部キー値(.MyComboButton1, cデータ_食事摂取.ComboData_食事_主食)
                    mData.食事_副食 = mData.Get表示文字列から内部キー値(.MyComboButton2, cデータ_食事摂取.ComboData_食事_副食)
                    mData.食事_汁物 = mData.Get表示文字列から内部キー値(.MyComboButton3, cデータ_食事摂取.ComboData_食事_汁物)
                    mData.食事_お茶類 = mData.Get表示文字列から内部キー値(.MyComboButton4, cデータ_食事摂取.ComboData_食事_お茶類)

                ElseIf .btn食事_amおやつ._MyIs選択状態 _
                OrElse .btn食事_pmおやつ._MyIs選択状態 Then
                    mData.おやつ_おやつ = mData.Get表示文字列から内部キー値(.MyComboButton5, cデータ_食事摂取.ComboData_おやつ_おやつ)
                    mData.おやつ_飲み物 = mData.Get表示文字列から内部キー値(.MyComboButton6, cデータ_食事摂取.ComboData_おやつ_飲み物)

                ElseIf .btn食事_その他水分摂取._MyIs選択状態 Then
                    ' The fluid time is the record date plus MyTime2's text, and it is set only
                    ' when that text parses as a date.
                    If IsDate(.MyTime2.Text) Then
                        mData.その他水分摂取_時刻 = CType(fc.d日付関係.西暦YMD(mData.対象年月日) & " " & .MyTime2.Text, Date)

                    End If

                    mData.その他水分摂取_水分 = mData.Get表示文字列から内部キー値(.MyComboButton7, cデータ_食事摂取.ComboData_その他_水分摂取)
                    mData.その他水分摂取_内容 = .histその他水分摂取_内容._Myデータ取得または設定


                    mData.対象年月日 = .MyDate1._My日付

                End If

                mData.メモ = .txtメモ.Text

            End With

        End If

        Return Ret

    End Function

    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)

        With クライアントForm


            Dim aRiyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, _
                aRiyosya, _
                Nothing)

        End With

    End Sub

    ''' <summary>
    ''' After a save with no row selected the screen reloads. Otherwise the selected row's text, its
    ''' shown item and the averages are updated, and mViewList gets the record changed by key or
    ''' added as a copy.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With mData
            ' The fluid content is added to the history only when it is not empty.
            If "" <> クライアントForm.histその他水分摂取_内容._Myデータ取得または設定 Then
                クライアントForm.histその他水分摂取_内容._Myデータ保存("")

            End If

            ' -1 means no row was selected, so the whole screen is rebuilt.
            If -1 = クライアントForm.lst食事一覧.ListIndex Then
                クライアントForm_Myプログラム開始()

            Else
                クライアントForm.lst食事一覧.List.Item(クライアントForm.lst食事一覧.ListIndex) = editLine(mData)
                Me.m表示用List(クライアントForm.lst食事一覧.ListIndex).Clone(mData)

                show平均_喫食率_喫飲量()

                Dim aChk As Boolean = False
                ' Matched by update key; a record not found there is appended as a copy, so later
                ' rebuilds still contain it.
                For Each aDb As cデータ_食事摂取 In Me.mViewList
                    If aDb.更新キー = mData.更新キー Then
                        aDb.Clone(mData)
                        aChk = True
                        Exit For
                    End If
                Next

                If Not aChk Then
                    ReDim Preserve Me.mViewList(UBound(Me.mViewList) + 1)
                    Me.mViewList(UBound(Me.mViewList)) = New cデータ_食事摂取
                    Me.mViewList(UBound(Me.mViewList)).Clone(mData)

                End If

                クライアントForm.lst食事一覧.Refresh()
            End If


        End With

    End Sub

    ''' <summary>
    ''' After a successful delete the screen reloads, so the row disappears from both lists.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim Ret As Boolean = MyBase.InvokeDeleteData()

        If Ret Then

            クライアントForm_Myプログラム開始()


        End If

        Return Ret

    End Function


    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub


    ''' <summary>
    ''' In residential mode a user with no residency in the shown month cannot be chosen: the
    ''' pending user key is cleared and the click is cancelled. The message says 入居 in the 生活介護版 and
    ''' 入所 otherwise.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        If "" <> m利用者リスト.クリックされようとしているFK_利用者 Then

            ' Residency is checked for the shown month, the same check that クライアントForm_Myプログラム開始
            ' applies.
            If Is居住モード Then
                Dim aRiyosya As cCashRiyosya = mCashManager.Get利用者情報(m利用者リスト.クリックされようとしているFK_利用者)

                If mスケジュール情報.Find入居中の利用者_対象年月分(aRiyosya.PK_Key, fc.d日付関係.西暦YM_Int(m検索条件_対象年月1日), True) Is Nothing Then
                    Dim str入所かどうか As String = "入所"

                    If Is生活介護版 Then
                        str入所かどうか = "入居"
                    End If

                    MsgBox(str入所かどうか & "されていないか、不在の" & str入所かどうか & "者は選択できません")
                    m利用者リスト.クリックされようとしているFK_利用者 = ""
                    isCancel = True
                    Exit Sub
                End If
            End If

        End If

        ' The flag is raised only for the duration of the base check.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    Private mIs画面切替え直前 As Boolean = False

    Private mOld_PK_Riyosya As String = ""

    ''' <summary>
    ''' Reloads only when a non-empty key differs from the user shown; the key is stored first, and
    ''' the reload may clear it again if the user has no residency that month.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
        If PK_Riyosya = "" Then
            Exit Sub
        End If
        ' Clicking the user already shown does not reload, so no unsaved edit is lost.
        If mOld_PK_Riyosya <> PK_Riyosya Then
            mOld_PK_Riyosya = PK_Riyosya
            クライアントForm_Myプログラム開始()
        End If
    End Sub

End Class
