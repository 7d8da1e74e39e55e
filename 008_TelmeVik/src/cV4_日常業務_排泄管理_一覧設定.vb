''' <summary>
''' Runs a screen that shows the excretion records in table T_日常業務_排泄記録 for each resident scheduled
''' on a chosen target date, and lets the user add, edit and delete those records through the
''' d排泄_利用者 dialog. クライアントForm_Myプログラム開始 loads schedules, and loadAndSort_月間実績スケジュール reads records
''' from a start date derived by 翌月または前月(target, -1) up to the target date into 排泄集計_リスト. It then
''' calls Reload画面上のリスト, which filters residents through Is条件_一致 and rebuilds the view, the day list
''' and the warning list. Edits only change the in-memory lists, using the IsAdd and IsUpdate flags
''' and 排泄削除_リスト, and set IsUpdate. InvokeSaveData later writes them all in one locked updateProc
''' pass. The filter controls change the m検索条件_ fields and rebuild the screen without reading the
''' database again.
''' </summary>
Public Class cV4_日常業務_排泄管理_一覧設定
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Form whose controls this class fills and whose events it handles; クライアントForm_Nothing drops
    ''' the reference.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常生活_排泄管理_一覧設定
    Private mYomi As Integer = 1 '初期値は全て
    ''' <summary>
    ''' Rows of T_日常業務_報告連絡 for the target date, filled by InvokeMakeList; List2MySelectList renders
    ''' them, and the report double-click handler finds a row here by matching 更新キー.
    ''' </summary>
    Private mViewList() As cデータ_日常業務_報告と連絡
    ''' <summary>
    ''' True only while the constructor runs; the date and combo handlers exit at once while it is
    ''' set, so events raised during control setup cause no reload.
    ''' </summary>
    Private mIs初期化中 As Boolean

    Private mMakeComboJigyosyoByDate As Date '一覧のスケジュールを元にコンボボックスを再構成する時に使用
    'サービス種類ボタン関連
    Private mSyuruiControlList() As MyButton
    Private mSyuruiList As Integer() = {11, 12, 13, 14, 15, 16, 17, 31, 72, 71}
    Private mYoboList As Integer() = {61, 62, 63, 64, 65, 66, 67, 34, 74, 71}
    ''' <summary>
    ''' When True, クライアントForm_btnサービス種類Click skips its reload; is対象年月日チェック raises it while it resets
    ''' the date, and クライアントForm_検索コントロールChange puts it back to False.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean

    ''' <summary>
    ''' Built in the constructor with the base control list and the excretion table; the base class
    ''' receives it through Getデータ_基本.
    ''' </summary>
    Private mData As cデータ_排泄管理

    ''' <summary>
    ''' Schedule entries for the target date; in facility mode Is条件_一致 looks residents up here, so
    ''' it must be refreshed before each reload after the date changes.
    ''' </summary>
    Private mスケジュールList As New List(Of cデータ_利用者_スケジュール情報.cスケジュール情報)

    ''' <summary>
    ''' Built in the constructor over a fixed range; DoubleClick can replace it with one built for a
    ''' record's month, and later reloads and date changes then use that instance.
    ''' </summary>
    Private m利用者スケジュール情報 As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' While True, クライアントForm_btnサービス種類Click clears every button instead of selecting the sender.
    ''' </summary>
    Private mIs強制クリックモード As Boolean

    Private mOldTime As Date = Nothing

    Private mOldTime_Data As Date = Nothing

    '検索後の排泄集計。警告が必要な時、内部で使う
    Private m検索後_排泄集計_リスト As List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
    Enum eダイアログ
        スケジュール
        利用者リスト
        データビュー
    End Enum
    ''' <summary>
    ''' Rebuilt on each program start and handed to the dialog as 利用者_スケジュール by setダイアログ初期値.
    ''' </summary>
    Private mスケジュール情報 As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' Warnings gathered from every shown resident's 利用者単位集計データ during Reload画面上のリスト, then sorted,
    ''' reversed and rendered by make警告一覧リスト.
    ''' </summary>
    Private List排泄警告データ As List(Of cV4_日常業務_排泄管理_利用者.c排泄警告Class)
    ''' <summary>
    ''' Per-resident view parameters, rebuilt from scratch on each reload and assigned to the view's
    ''' Items.
    ''' </summary>
    Dim wRiyosyaList As New List(Of Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ)

    '全利用者の集計データ（排泄集計_利用者単位.mData_建物区分内よりも過去の分も含む）
    Private 排泄集計_リスト As New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)

    '画面上で削除したデータを保存しておく
    Private 排泄削除_リスト As New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)

    ''' <summary>
    ''' Quoted keys of edited records that already exist in the database, built by InvokeSaveData
    ''' and read by updateProc to select the rows to rewrite.
    ''' </summary>
    Private mUpdSql As cSqlString

    ''' <summary>
    ''' Each type filter holds its literal label while its check box is ticked and "" otherwise;
    ''' Is条件_一致 treats "" as no restriction.
    ''' </summary>
    Private m検索条件_施設入所区分_通所 As String
    Private m検索条件_施設入所区分_ショート As String
    Private m検索条件_施設入所区分_入所 As String
    Private m検索条件_施設入所区分_居住 As String
    ''' <summary>
    ''' 内部キー of the selected building combo item ("" for the all-floors item); Is条件_一致 compares it
    ''' with the schedule's フロア情報.
    ''' </summary>
    Private m検索条件_建物区分 As String

    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            ' Each call returns a new, empty select list.
            Return New My一覧SelectList
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数() As Label
        Get
            ' No record-count label on this screen, so the base class gets Nothing.
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property

    ''' <summary>
    ''' Sets mIs初期化中 first, creates the form and the handlers, gives the form to Run, builds mData
    ''' from the base control list, and runs InitContorols before the flag is cleared, so no setup
    ''' step starts a reload.
    ''' </summary>
    Sub New()
        MyBase.New()
        Me.mIs初期化中 = True
        クライアントForm = New fV4_日常生活_排泄管理_一覧設定

        With クライアントForm
            ' The background image depends on the facility-type setting.
            If fc.Is施設系 Then
                .PictureBox1.Image = My.Resources.背景_4_日常業務
            Else
                .PictureBox1.Image = My.Resources.背景_3_プラン
            End If
        End With

        ' Initial schedule source over a fixed date range, used until DoubleClick replaces it.
        Me.m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報(#4/1/2009#, #12/31/2020#, 0, False)

        初期処理前_コントロール非表示()

        ' AddHandler_Sub needs the form created above, because every handler it attaches is on
        ' クライアントForm controls.
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        ' The base class builds this control list, and it is passed with the table name to create
        ' the data object.
        Dim ControlList As List(Of cItemData) = MyBase.CreateControlList()


        mData = New cデータ_排泄管理(ControlList, "T_日常業務_排泄記録")

        ' Runs while mIs初期化中 is still True, so setting the date there does not trigger
        ' クライアントForm_対象日Change work.
        Me.InitContorols()
        Me.mIs初期化中 = False
    End Sub

    ''' <summary>
    ''' 新規登録時にコントロールを初期化する際に使用
    ''' クライアントFormのLoad時にも呼ばれる
    ''' Protectedにすると cCtrlLoader.ctrlLoad から呼べないようだ。
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InitContorols()
        ' Runs the base setup first and then fills the building combo; on the first call the combo
        ' is filled before its SelectedIndexChanged handler is attached below, so selecting index
        ' 0 starts no reload.
        MyBase.InitContorols()

        makeCmb建物区分()

        With クライアントForm
            ' Both date displays start at the current day, and mOld_Date takes the same value so
            ' クライアントForm_対象日Change can tell when the date really changes.
            .My日付表示パネル1._My日付 = fc.d日付関係.当日
            .date対象年月日._My日付 = fc.d日付関係.当日
            mOld_Date = .date対象年月日._My日付


            Dim OKコントロール As Control() = Nothing

            ' Changing any of these filter controls rebuilds the list through
            ' クライアントForm_検索コントロールChange; the loop attaches the event that fits each control type.
            OKコントロール = New Control() {.CheckBox1, .CheckBox2, .CheckBox3, .cmb建物区分}
            ' In this edition the three type check boxes are hidden, so they stay at their
            ' design-time state and the type filter depends only on that state.
            If fc.Is生活介護版 Then
                .CheckBox1.Visible = False
                .CheckBox2.Visible = False
                .CheckBox3.Visible = False
            End If
            For Each ctrl As Control In OKコントロール
                If TypeOf ctrl Is ComboBox Then
                    AddHandler CType(ctrl, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_検索コントロールChange
                ElseIf TypeOf ctrl Is CheckBox Then
                    AddHandler CType(ctrl, CheckBox).CheckedChanged, AddressOf クライアントForm_検索コントロールChange
                ElseIf TypeOf ctrl Is MyButton Then
                    AddHandler CType(ctrl, MyButton)._MyClick, AddressOf クライアントForm_検索コントロールChange
                End If
            Next

            .MyGradSelectList1.Refresh()

            ' Selects the reading index held in mYomi before the control is repainted.
            .MySelectYomi1.SelectYomi(mYomi)
            .MySelectYomi1.Refresh()
            readDB値()
        End With

    End Sub

    Private Sub readDB値()
        With fc.AdoObj_Seq
            .GetRs_SelectAll("M_初期値情報", "", "")
            If Not .EOF Then

            End If
        End With
    End Sub


    ''' <summary>
    ''' Loads the screen: shows controls, builds the base list of all residents, starts the timer,
    ''' gets the date's schedules, and only then loads records; that order matters because the load
    ''' ends in Is条件_一致, which reads mスケジュールList.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Dim ctrlList As Control()
            ctrlList = New Control() {.btn新規, .btn印刷, .btn削除, .CheckBox1, .CheckBox2, .CheckBox3}
            ' Facility setups show every control; other setups show only the buttons and check
            ' boxes listed above.
            If fc.Is施設系 Then
                初期処理前_コントロール全表示()
            Else
                初期処理前_コントロール全表示(ctrlList)
            End If

            'カテゴリー共通リストの利用者は全員（共通リスト非表示）
            Make初期データリスト(mCashManager.mRiyosya)

            ' The timer fires every second (1000 ms) once enabled.
            .Timer1.Interval = 1000
            .Timer1.Enabled = True

            mスケジュールList = Me.m利用者スケジュール情報.Getスケジュール情報リスト(Me.クライアントForm.date対象年月日._My日付, True, True)

            '排泄集計を開く対象という意味
            Me.mスケジュール情報 = New cデータ_利用者_スケジュール情報(#4/1/2009#, #12/31/2020#, 0, True)


            ' Fills MyGradSelectList1 with report rows first; loadAndSort_月間実績スケジュール then clears
            ' that control and refills it with excretion rows, so the excretion rows are what
            ' remain shown.
            Renewイベントリスト()

            ''''''''集計データも取ってくる
            loadAndSort_月間実績スケジュール()
            SetForm新規ボタン(True)

        End With
    End Sub
    ''' <summary>
    ''' Loads the reports for the target date, with the date string from 西暦YMD put into the {0}
    ''' placeholder and rows sorted by time and then sequence number.
    ''' </summary>
    Public Sub Renewイベントリスト()
        With Me.クライアントForm
            InvokeMakeList("[年月日] = '{0}'", fc.d日付関係.西暦YMD(.date対象年月日._My日付), "", "", "", "[時刻], [Seq番号]")
        End With
    End Sub
    ''' <summary>
    ''' String.Format puts key1 to key4 into placeholders {0} to {3} of findStr; placeholders the
    ''' filter does not use simply take no value, and an empty findStr gives no filter.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", _
                        Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        Dim RiyosyaKey As String = ""

        mViewList = cデータ_基本.MakeList(Of cデータ_日常業務_報告と連絡)("T_日常業務_報告連絡", String.Format(findStr, key1, key2, key3, key4), orderStr, RiyosyaKey)


        List2MySelectList()
    End Sub

    ''' <summary>
    ''' Rebuilds MyGradSelectList1 from mViewList, one row per report, with the row's 内部キー set to
    ''' the report's 更新キー so a double-click can find it again.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim RiyosyaKey As String = ""
        With クライアントForm.MyGradSelectList1
            .ListIndex = -1
            .ListClear()

            Dim timeLen As Integer = 0
            Dim syubetuLen As Integer = 0
            Dim buildingLen As Integer = 0
            Dim nameLen As Integer = 0

            Dim gyou As cComboData
            Dim time, syubetu As String
            Dim mojiColor As Color
            Dim size As Integer
            Dim yobikaku As String
            Dim yobikaku_color As Color
            Dim fontsize As Integer
            For n As Integer = 0 To mViewList.Length - 1
                size = 40
                fontsize = 130
                time = ""
                syubetu = ""
                yobikaku = ""
                mojiColor = Color.Black
                yobikaku_color = Color.FromArgb(200, 200, 200)

                With mViewList(n)
                    time = ""
                    ' The time column stays blank when the report has a null date/time instead of
                    ' a time.
                    If mAdo.isNullDate(.時刻) = False Then
                        time = fc.d日付関係.時間HM(.時刻, False)
                    End If

                    syubetu = .分類
                    ' The label is the category by default, or the person's name when the display
                    ' kind is 利用者名.
                    If .表示区分 = "利用者名" Then
                        syubetu = .姓名
                    End If

                    ' Text colour follows 表示色: 緑 gives dark green, 赤 dark red, 青 dark blue; any
                    ' other value stays black.
                    If .表示色 = "緑" Then
                        mojiColor = Color.FromArgb(0, 128, 0)
                    ElseIf .表示色 = "赤" Then
                        mojiColor = Color.FromArgb(192, 0, 0)
                    ElseIf .表示色 = "青" Then
                        mojiColor = Color.FromArgb(0, 0, 192)
                    End If

                    yobikaku = "■"
                    RiyosyaKey = .更新キー
                End With


                gyou = New cComboData(time, Color.Black, 1, syubetu, mojiColor, size, yobikaku, yobikaku_color, fontsize, RiyosyaKey)

                .ListAdd(gyou)
            Next
            ' Sets the head index to the number of rows just added.
            ._My行頭Index = .List.Count - 0
            .Refresh()
        End With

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
    ''' No validation happens at this level; every save request is accepted.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Shows the shared category list while the form is visible and hides it otherwise; nothing
    ''' happens once the form has been released.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Attaches the form's event handlers; both screen buttons share one Clicking/Click pair, and
    ''' MyGradSelectList1's double-click gets two handlers, the report one and the excretion one.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.date対象年月日._MyTextChanged, AddressOf クライアントForm_対象日Change
        AddHandler クライアントForm.MyGradSelectList1._MyListDoubleClick, AddressOf クライアントForm_SelectList報告と連絡DoubleClick
        AddHandler クライアントForm.Myビュー_日常業務_排泄一覧1._My氏名DoubleClick, AddressOf クライアントForm_Myビュー_氏名DoubleClick
        AddHandler クライアントForm.Myビュー_日常業務_排泄一覧1._MyスケジュールDoubleClick, AddressOf クライアントForm_Myビュー_スケジュールDoubleClick


        AddHandler クライアントForm.btn一覧設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
        AddHandler クライアントForm.btn一覧設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
        AddHandler クライアントForm.btn利用者別設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
        AddHandler クライアントForm.btn利用者別設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick

        ' Runs on the same double-click as the report handler; row keys made by
        ' make一覧リストかつビュー表示用スケジュール have the form FK_利用者_記録日時, which DoubleClick looks up.
        AddHandler クライアントForm.MyGradSelectList1._MyListDoubleClick, AddressOf クライアントForm_lst一覧Double_Click

        AddHandler クライアントForm.警告List._MyListClick, AddressOf クライアントForm_警告List_Click

    End Sub

    ''' <summary>
    ''' Searches mViewList for the report whose 更新キー equals the clicked row's 内部キー, opens the report
    ''' dialog for the first match and stops; without a match nothing happens.
    ''' </summary>
    Private Sub クライアントForm_SelectList報告と連絡DoubleClick(ByVal Index As Integer, ByRef obj As cComboData)

        For Each kobetu As cデータ_日常業務_報告と連絡 In mViewList
            If obj.内部キー = kobetu.更新キー Then
                Run.日常業務吹き出し_データ = kobetu
                Run.Show利用者一覧リスト付き_ダイアログ(New c日常業務吹き出し_報告と連絡, True, False, False)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts a new report; it takes the resident from the view's last clicked name, otherwise it
    ''' sets empty content when a schedule was clicked, and a non-empty resident also becomes the
    ''' shared selected resident.
    ''' </summary>
    Private Sub クライアントForm_btn報告と連絡Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.日常業務吹き出し_データ = New cデータ_日常業務_報告と連絡

        With Run.日常業務吹き出し_データ
            If "" <> クライアントForm.Myビュー_日常業務_排泄一覧1.Click利用者 Then
                .FK_利用者 = クライアントForm.Myビュー_日常業務_排泄一覧1.Click利用者
            ElseIf クライアントForm.Myビュー_日常業務_排泄一覧1.Clickスケジュール IsNot Nothing Then
                Dim naiyou As String = ""
                .報告連絡内容 = naiyou
            End If

            If "" <> .FK_利用者 Then
                mFirstCare_共通情報.Selected利用者Key = .FK_利用者
            End If
        End With

        Run.Show利用者一覧リスト付き_ダイアログ(New c日常業務吹き出し_報告と連絡, True, False, False)
    End Sub

    Private Sub クライアントForm_btn文字色説明設定Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Shows the text-colour description dialog modally over the form; an OK result leads to no
        ' further step.
        Dim dia As New d文字色説明設定
        With Me.クライアントForm

            Dim dResult As Windows.Forms.DialogResult = dia.ShowDialog(Me.クライアントForm)
            If dResult = Windows.Forms.DialogResult.OK Then
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clicking a button that is already selected runs the Click handler in forced mode, which
    ''' deselects every button including the sender, and then cancels the normal click, so a second
    ''' click clears the selection.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        '通常時にはキャンセル
        If sender._MyIs選択状態 Then
            mIs強制クリックモード = True
            クライアントForm_btnサービス種類Click(sender, Nothing)
            mIs強制クリックモード = False
            isCancel = True
        End If
    End Sub

    ''' <summary>
    ''' Outside forced mode only the sender ends up selected and every other selected button is
    ''' cleared; the records are then reloaded unless mIsIgnoreEvent is set.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim mybtn As MyButton
        For Each mybtn In mSyuruiControlList
            If sender.Equals(mybtn) AndAlso mIs強制クリックモード = False Then
                mybtn._MyIs選択状態 = True
                mybtn.Refresh()
            Else
                If mybtn._MyIs選択状態 Then
                    mybtn._MyIs選択状態 = False
                    mybtn.Refresh()
                End If
            End If
        Next

        If mIsIgnoreEvent = False Then
            loadAndSort_月間実績スケジュール()
        End If

    End Sub

    ''' <summary>
    ''' A name double-click opens the new-record flow for that resident.
    ''' </summary>
    Private Sub クライアントForm_Myビュー_氏名DoubleClick(ByVal sender As Myビュー_日常業務_排泄一覧, ByVal SelectedFK_利用者 As String)
        Me.DoubleClick(eダイアログ.利用者リスト, Nothing, SelectedFK_利用者)
    End Sub
    ''' <summary>
    ''' A record double-click passes the record; DoubleClick chooses new or edit from its
    ''' Isダブルクリック新規 flag.
    ''' </summary>
    Private Sub クライアントForm_Myビュー_スケジュールDoubleClick(ByVal sender As Myビュー_日常業務_排泄一覧, ByVal Selectedスケジュール As cV4_日常業務_排泄管理_利用者.c排泄_Data)
        Me.DoubleClick(eダイアログ.スケジュール, Selectedスケジュール, "")
    End Sub

    ''' <summary>
    ''' Unless the dialog returned Cancel, the whole screen is reloaded through the program-start
    ''' routine.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.Cancel Then
            Me.クライアントForm_Myプログラム開始()
        End If
    End Sub

    ''' <summary>
    ''' Reads the date from the control and ignores the parameter; a date later than the start of
    ''' today is refused and reset to today, while today itself passes because the comparison is
    ''' strictly greater.
    ''' </summary>
    Private Function is対象年月日チェック(ByVal i設定日付 As Date) As Boolean
        With Me.クライアントForm

            If CDate(クライアントForm.date対象年月日._My日付) > CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)) Then
                MsgBox("当日以降の日付は設定できません")
                mIsIgnoreEvent = True
                .date対象年月日._My日付 = fc.d日付関係.当日
                mIsIgnoreEvent = False
                Return False
            Else
                Return True
            End If

        End With
    End Function

    ''' <summary>
    ''' Reacts only when the date differs from mOld_Date; the shared category list may cancel the
    ''' change, and then the old date is restored; restoring raises this event again, but the value
    ''' then equals mOld_Date, so that call does nothing.
    ''' </summary>
    Private Sub クライアントForm_対象日Change(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs初期化中 Then Exit Sub 'コントロールロードイベントで呼ばれることがある

        If is対象年月日チェック(Me.クライアントForm.date対象年月日._My日付) = False Then
            Exit Sub
        End If
        Dim cancel As Boolean = False


        If mOld_Date <> Me.クライアントForm.date対象年月日._My日付 Then
            カテゴリ別共通リスト_Clicking(cancel)
            If cancel Then
                Me.クライアントForm.date対象年月日._My日付 = mOld_Date
            Else
                mOldTime = Nothing
                mOld_Date = Me.クライアントForm.date対象年月日._My日付

                With クライアントForm
                    .Myビュー_日常業務_排泄一覧1.対象日 = .date対象年月日._My日付
                End With

                Renewイベントリスト()

                クライアントForm.date対象年月日.Focus()
            End If
            ' Runs after both branches, so schedules and records are reloaded for whichever date
            ' the control holds now, the new one or the restored old one.
            mスケジュールList = Me.m利用者スケジュール情報.Getスケジュール情報リスト(Me.クライアントForm.date対象年月日._My日付, True, True)

            Me.loadAndSort_月間実績スケジュール()
        End If
    End Sub

    Private Sub クライアントForm_cmb担当者Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Ignored while the constructor is running; otherwise the records are reloaded.
        If mIs初期化中 Then Exit Sub 'コントロールロードイベントで呼ばれることがある

        Me.loadAndSort_月間実績スケジュール()
    End Sub

    Private Sub クライアントForm_cmbサービス提供事業者Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs初期化中 Then Exit Sub 'コントロールロードイベントで呼ばれることがある
        Me.loadAndSort_月間実績スケジュール()
    End Sub

    ''' <summary>
    ''' カレンダー上の対象日関連の リストを再ロード
    ''' 　DB値のsortはここでやる
    '''   実際の表示は make一覧リストかつビュー表示用スケジュールで
    ''' </summary>
    ''' <remarks></remarks>
    Overrides Sub Reload画面上のリスト(Optional ByVal isRenew As Boolean = False)
        ' For each schedule entry on the target date it finds the base-list entries for that
        ' resident, keeps those that pass Is条件_一致, and builds the view parameters from the
        ' in-memory records without reading the database.
        wRiyosyaList = New List(Of Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ)

        'データベースロードを行わず、DBLoader時にロードされている内容を使う
        For Each スケジュール As cデータ_利用者_スケジュール情報.cスケジュール情報 In Me.m利用者スケジュール情報.Getスケジュール情報リスト(Me.クライアントForm.date対象年月日._My日付, True, True)
            For Each 一覧データ As c一覧表示_データクラス In Me.一覧データリスト
                If スケジュール.FK_利用者 = 一覧データ.利用者キャッシュデータ.PK_Key Then
                    If Is条件_一致(一覧データ) = False Then Continue For

                    Dim id As New Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ

                    'ビューにセットする情報の作成
                    id.FK_利用者 = 一覧データ.利用者キャッシュデータ.PK_Key
                    id.氏名 = 一覧データ.利用者キャッシュデータ.simei
                    id.一覧データ = 一覧データ


                    ' Collects every loaded record of this resident, including days before the
                    ' target date, in the order 排泄集計_リスト holds them.
                    id.個別パラメータリスト = New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
                    For Each 集計 As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.排泄集計_リスト
                        If 集計.FK_利用者 = id.FK_利用者 Then
                            id.個別パラメータリスト.Add(集計)
                        End If
                    Next

                    ' The per-resident summary object gets that record list; the loop below reads
                    ' its _排泄警告リスト.
                    id.利用者単位集計データ = New cV4_日常業務_排泄管理_利用者.排泄_利用者単位集計データ
                    id.利用者単位集計データ.排泄集計リスト = id.個別パラメータリスト
                    wRiyosyaList.Add(id)
                End If
            Next
        Next

        ' Second pass: gathers every shown resident's warnings and the records whose 和暦 date
        ' string equals the target date's, so the time of day does not matter; a record at 23:50
        ' on the target date is included and one at 00:10 the next day is not.
        Me.m検索後_排泄集計_リスト = New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)

        Me.List排泄警告データ = New List(Of cV4_日常業務_排泄管理_利用者.c排泄警告Class)

        For Each 利用者_data As Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ In Me.wRiyosyaList

            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄警告Class In 利用者_data.利用者単位集計データ._排泄警告リスト
                Me.List排泄警告データ.Add(kobetu)
            Next

            '検索後の集計
            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In 利用者_data.個別パラメータリスト
                If fc.d日付関係.和暦YMD(kobetu.記録日時, False) = fc.d日付関係.和暦YMD(クライアントForm.date対象年月日._My日付, False) Then
                    Me.m検索後_排泄集計_リスト.Add(kobetu)
                End If
            Next
        Next

        ' Sort uses the default comparison of c排泄警告Class, and Reverse turns that into descending
        ' order.
        Me.List排泄警告データ.Sort()
        Me.List排泄警告データ.Reverse()


        クライアントForm.Myビュー_日常業務_排泄一覧1.Items = wRiyosyaList
        クライアントForm.Myビュー_日常業務_排泄一覧1.Refresh()

        ' The view is filled first, then the day list and the warning list from the collections
        ' built above.
        make一覧リストかつビュー表示用スケジュール()
        make警告一覧リスト()
    End Sub
    ''' <summary>
    ''' A resident passes only if the base check passes and the resident is valid. Facility setups
    ''' also need a schedule entry in mスケジュールList on the target date, then apply the type and floor
    ''' filters. Other setups need a Find利用者 entry with a non-empty bed type, then apply the floor
    ''' filter.
    ''' </summary>
    Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        If MyBase.Is条件_一致(id) Then

            If id.利用者キャッシュデータ.IsYuko = False Then Return False

            If fc.Is施設系 Then
                Dim Is在所 As Boolean = False
                ' Replaced by the first matching entry; if none matches, the function returns
                ' before this value is used.
                Dim sc1 As New cデータ_利用者_スケジュール情報.cスケジュール情報
                For Each sc As cデータ_利用者_スケジュール情報.cスケジュール情報 In Me.mスケジュールList
                    If sc.FK_利用者 = id.利用者キャッシュデータ.PK_Key Then
                        sc1 = sc
                        'スケジュールが入っていない場合は、対象外とする
                        Is在所 = True
                        Exit For
                    End If
                Next
                If Is在所 = False Then Return False

                With id
                    ' With no type box ticked, all types pass; otherwise the filters are ORed:
                    ' with 通所 and 入所 ticked, a short-stay-only resident is rejected.
                    If Me.m検索条件_施設入所区分_通所 = "" AndAlso Me.m検索条件_施設入所区分_ショート = "" AndAlso Me.m検索条件_施設入所区分_入所 = "" Then
                        '通常のため、次へ
                    Else
                        Dim Is種別条件一致 As Boolean = False
                        If Me.m検索条件_施設入所区分_通所 <> "" AndAlso sc1.Is通所 Then Is種別条件一致 = True
                        If Me.m検索条件_施設入所区分_ショート <> "" AndAlso sc1.Is短期 Then Is種別条件一致 = True
                        If Me.m検索条件_施設入所区分_入所 <> "" AndAlso sc1.Is入所 Then Is種別条件一致 = True
                        If Is種別条件一致 = False Then
                            Return False
                        End If
                    End If

                    ' An empty floor key means all floors; otherwise the schedule's フロア情報 must
                    ' equal it exactly.
                    If Me.m検索条件_建物区分 <> "" Then
                        If Me.m検索条件_建物区分 <> sc1.フロア情報 Then Return False
                    End If
                End With
            Else
                Dim sc1 As cデータ_利用者_スケジュール情報.cスケジュール情報
                sc1 = Me.m利用者スケジュール情報.Find利用者(id.利用者キャッシュデータ.PK_Key, クライアントForm.date対象年月日._My日付, True, False)
                If sc1.ベッドの種類 <> "" Then
                    If Me.m検索条件_建物区分 <> "" Then
                        If Me.m検索条件_建物区分 <> sc1.フロア情報 Then Return False
                    End If

                Else
                    'スケジュールが入っていない場合は、対象外とする
                    Return False
                End If
            End If


            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Last accepted target date, used to detect real date changes and to restore the date when a
    ''' change is refused.
    ''' </summary>
    Private mOld_Date As Date

    ''' <summary>
    ''' Replaces 排泄集計_リスト with every record between the start of the derived earlier day and
    ''' 23:59:59 of the target date, then rebuilds the screen; the new list drops any in-memory
    ''' entries still flagged IsAdd or IsUpdate.
    ''' </summary>
    Private Sub loadAndSort_月間実績スケジュール()
        '新規登録に切り替わる可能性があるため、ADO切り替え
        With fc.AdoObj_Upd
            Dim findStr As String = ""
            Dim orderStr As String = ""
            Dim sql As New cSqlString
            排泄集計_リスト = New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
            For Each ado As cAdo In New SelectSQL("T_日常業務_排泄記録", "", _
                       String.Format("[記録日時] >= '{0} 00:00:00' And [記録日時] <= '{1} 23:59:59'", fc.d日付関係.西暦YMD_SQL形式111_Slash(fc.d日付関係.翌月または前月(Me.クライアントForm.date対象年月日._My日付, -1)), fc.d日付関係.西暦YMD_SQL形式111_Slash(Me.クライアントForm.date対象年月日._My日付)), "", Nothing)
                ' c排泄_Data.Add takes the target list as its last argument and builds the entry
                ' from the row's columns.
                cV4_日常業務_排泄管理_利用者.c排泄_Data.Add(ado.GetString("更新キー"), ado.GetString("設定画面ID"), ado.GetString("FK_利用者"), _
                                    ado.GetDate("記録日時"), ado.GetString("記録者"), ado.GetString("排泄用具"), _
                                    ado.GetString("排尿量"), ado.GetString("排尿形態"), ado.GetString("排便量"), _
                                    ado.GetString("排便形態"), ado.GetString("コメント"), ado.GetString("失禁"), 排泄集計_リスト)
            Next

        End With


        mData.更新キー = "dammy"

        Reload画面上のリスト(True)

    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub
    '共通リストから被共保険者による検索の要求
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub


    ''' <summary>
    ''' Clicking the button of the screen already shown is cancelled; otherwise the screen is marked
    ''' as leaving, and the flag is cleared again if the shared category list refuses.
    ''' </summary>
    Private Sub クライアントForm_一覧表示ボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            isCancel = True
        Else
            Me.Is他の画面へ移ろうとしているとき = True
            カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then Me.Is他の画面へ移ろうとしているとき = False
        End If
    End Sub
    Private Sub クライアントForm_一覧表示ボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Switches to page 1 of the current major and minor numbers.
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 1, False)
    End Sub

    ''' <summary>
    ''' Prepares the dialog state read and written through the name d排泄_利用者: schedule, target date,
    ''' resident, the resident's name, and a "sex age歳" string, for example seibetu 女 and age 85
    ''' give "女 85歳", plus cleared record fields. Callers must set ダイアログステータス first, because the
    ''' linked-entry options are cleared only for 新規 and 続けて登録.
    ''' </summary>
    Private Sub setダイアログ初期値(ByVal 利用者Key As String)
        d排泄_利用者.利用者_スケジュール = Me.mスケジュール情報
        d排泄_利用者.記録日時リスト = New List(Of Date)

        d排泄_利用者.記録日時 = クライアントForm.date対象年月日._My日付
        d排泄_利用者.FK_利用者 = 利用者Key
        Dim cashR As cCashRiyosya = mCashManager.Get利用者情報(利用者Key)
        d排泄_利用者.利用者名 = cashR.simei
        d排泄_利用者.性別と年齢 = cashR.seibetu & " " & fc.d日付関係.年齢(cashR.birth, Date.MinValue) & "歳"
        d排泄_利用者.記録者 = ""
        d排泄_利用者.排泄用具 = ""
        d排泄_利用者.失禁 = ""
        d排泄_利用者.排尿量 = ""
        d排泄_利用者.排尿形態 = ""
        d排泄_利用者.排便量 = ""
        d排泄_利用者.排便形態 = ""
        d排泄_利用者.コメント = ""
        d排泄_利用者.Is新規 = False
        d排泄_利用者.Is削除 = False

        If d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規 Or _
            d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.続けて登録 Then
            d排泄_利用者.Is支援経過にも登録 = False
            d排泄_利用者.Is注意事項にも登録 = False
            d排泄_利用者.Is連絡メールにも通知 = False
            d排泄_利用者.支援経過など_分類 = ""
            d排泄_利用者.支援経過など_報告連絡内容 = ""
            d排泄_利用者.連絡メール_グループ名 = ""
        End If
    End Sub

    Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' New records are not created from this button; the message points the user to the name
        ' double-click.
        MessageBox.Show("新規登録は、「一覧表示」で利用者名をダブルクリックしてください。")
    End Sub


    ''' <summary>
    ''' Three entry modes: 利用者リスト (Key is the resident), スケジュール (a record is passed, and its FK
    ''' replaces Key), and データビュー (Key is FK_利用者 &amp; "_" &amp; 記録日時). A name double-click or a
    ''' record flagged Isダブルクリック新規 starts the new-record loop; every other case edits or deletes one
    ''' existing record.
    ''' </summary>
    Private Sub DoubleClick(ByVal Isビュー As eダイアログ, ByVal Selected排泄管理パラメータ As cV4_日常業務_排泄管理_利用者.c排泄_Data, ByVal Key As String)

        Dim isDoubleClickNew As Boolean = False

        If Selected排泄管理パラメータ IsNot Nothing Then
            isDoubleClickNew = Selected排泄管理パラメータ.Isダブルクリック新規
            Key = Selected排泄管理パラメータ.FK_利用者
        End If

        If Isビュー = eダイアログ.利用者リスト OrElse isDoubleClickNew Then
            If Selected排泄管理パラメータ IsNot Nothing Then
                ' Rebuilds the schedule source for the month of the clicked record; later reloads
                ' use this instance until it is replaced.
                Me.m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(Selected排泄管理パラメータ.記録日時), False)

                Dim sc As cデータ_利用者_スケジュール情報.cスケジュール情報 = m利用者スケジュール情報.Find利用者(Selected排泄管理パラメータ.FK_利用者, Selected排泄管理パラメータ.記録日時, False, False)
                ' Asks for confirmation when the resident has no schedule or is staying out at
                ' that time; No ends the call before any dialog opens.
                If sc Is Nothing OrElse sc.Is外泊 Then
                    Dim msg As String = ""
                    If sc Is Nothing Then
                        msg = "（スケジュールなし)"
                    ElseIf sc.Is外泊 Then
                        msg = "（外泊中）"
                    End If
                    If MsgBox("利用者は、" & fc.d日付関係.和暦YMDHM(Selected排泄管理パラメータ.記録日時) & _
                        " 時点では、" & vbCr & "不在" & msg & _
                        "ですが、設定を強行しますか？", vbYesNo) = vbNo Then Exit Sub
                End If
            End If

            Dim dia As New d排泄_利用者
            d排泄_利用者.Is続けて登録 = True
            Dim McountFirst As Integer = 0
            ' Shows the dialog again while d排泄_利用者.Is続けて登録 stays True; the first pass uses status
            ' 新規 (カレンダー新規, with the clicked record's time, for a calendar request) and later
            ' passes use 続けて登録.
            Do While d排泄_利用者.Is続けて登録
                If McountFirst = 0 Then
                    d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規
                Else
                    d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.続けて登録
                End If
                McountFirst += 1
                setダイアログ初期値(Key)
                If d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規 And isDoubleClickNew Then
                    d排泄_利用者.記録日時 = Selected排泄管理パラメータ.記録日時
                    d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.カレンダー新規
                End If
                'この日の登録済み記録時間をセット
                For Each kiroku As cV4_日常業務_排泄管理_利用者.c排泄_Data In 排泄集計_リスト
                    If kiroku.FK_利用者 = Key Then
                        d排泄_利用者.記録日時リスト.Add(kiroku.記録日時)
                    End If
                Next

                d排泄_利用者.Is新規 = True
                With dia

                    ' Cancel on the first dialog (count 1) leaves at once with nothing changed;
                    ' Cancel on a later pass leaves the loop, so entries already added are kept
                    ' and the screen is marked updated and reloaded.
                    If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                        If d排泄_利用者.Is続けて登録 And McountFirst > 1 Then
                            Exit Do
                        Else
                            Exit Sub
                        End If
                    End If
                End With
                Dim mAdd As Boolean = True

                ' Each confirmed entry becomes a new record flagged IsAdd with 設定画面ID "2"; it has
                ' no 更新キー until updateProc gives it a GUID.
                Dim kobetu As New cV4_日常業務_排泄管理_利用者.c排泄_Data
                With kobetu
                    .IsAdd = True
                    .設定画面ID = "2"
                    .記録日時 = d排泄_利用者.記録日時
                    .FK_利用者 = Key
                    .記録者 = d排泄_利用者.記録者
                    .排泄用具 = d排泄_利用者.排泄用具
                    .排尿量 = d排泄_利用者.排尿量
                    .排尿形態 = d排泄_利用者.排尿形態
                    .排便量 = d排泄_利用者.排便量
                    .排便形態 = d排泄_利用者.排便形態
                    .コメント = d排泄_利用者.コメント
                    .失禁 = d排泄_利用者.失禁

                    .Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み
                    .Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
                    .Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
                    .Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
                    .連絡メール_グループ = d排泄_利用者.連絡メール_グループ名
                    .支援経過など_分類 = d排泄_利用者.支援経過など_分類
                    .支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容

                    ' Inserts the entry before the first record with a later time, so equal times
                    ' go after existing ones; for times 9:00 and 12:00, a new 10:30 entry is
                    ' placed at index 1.
                    For i As Integer = 0 To 排泄集計_リスト.Count - 1

                        If kobetu.記録日時 < CType(排泄集計_リスト.Item(i), cV4_日常業務_排泄管理_利用者.c排泄_Data).記録日時 Then
                            排泄集計_リスト.Insert(i, kobetu)
                            mAdd = False

                            Exit For
                        End If
                    Next
                End With


                ' No later record was found, so the entry goes at the end.
                If mAdd Then
                    排泄集計_リスト.Add(kobetu)
                End If
            Loop

        Else
            ' Edit/delete path: finds the record, shows it in the dialog, then either queues it
            ' for deletion or puts it back in time order.
            Dim selectedPosition As Integer = 0
            Dim old_排泄_Data As New cV4_日常業務_排泄管理_利用者.c排泄_Data

            d排泄_利用者.記録日時リスト = New List(Of Date)

            ' スケジュール mode matches by 更新キー; データビュー mode rebuilds the FK_利用者 & "_" & 記録日時 string the
            ' same way make一覧リストかつビュー表示用スケジュール builds row keys.
            For i As Integer = 0 To Me.排泄集計_リスト.Count - 1
                If Isビュー = eダイアログ.スケジュール Then
                    If Selected排泄管理パラメータ.更新キー = Me.排泄集計_リスト.Item(i).更新キー Then
                        old_排泄_Data = CType(Me.排泄集計_リスト.Item(i), cV4_日常業務_排泄管理_利用者.c排泄_Data)
                        selectedPosition = i
                        Exit For
                    End If
                Else
                    If Key = Me.排泄集計_リスト.Item(i).FK_利用者 & "_" & Me.排泄集計_リスト.Item(i).記録日時 Then
                        old_排泄_Data = CType(Me.排泄集計_リスト.Item(i), cV4_日常業務_排泄管理_利用者.c排泄_Data)
                        selectedPosition = i
                        Exit For
                    End If
                End If
            Next

            Dim dia As New d排泄_利用者
            ' Status 変更 is set before setダイアログ初期値, so the linked-entry options are not cleared
            ' there; the stored values are copied in right after.
            d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.変更
            setダイアログ初期値(old_排泄_Data.FK_利用者)
            d排泄_利用者.記録者 = old_排泄_Data.記録者
            d排泄_利用者.記録日時 = old_排泄_Data.記録日時
            d排泄_利用者.排泄用具 = old_排泄_Data.排泄用具
            d排泄_利用者.排尿量 = old_排泄_Data.排尿量
            d排泄_利用者.排尿形態 = old_排泄_Data.排尿形態
            d排泄_利用者.排便量 = old_排泄_Data.排便量
            d排泄_利用者.排便形態 = old_排泄_Data.排便形態
            d排泄_利用者.コメント = old_排泄_Data.コメント
            d排泄_利用者.失禁 = old_排泄_Data.失禁

            d排泄_利用者.Is登録状況反映済み = old_排泄_Data.Is登録状況反映済み
            d排泄_利用者.Is支援経過にも登録 = old_排泄_Data.Is支援経過にも登録
            d排泄_利用者.Is注意事項にも登録 = old_排泄_Data.Is注意事項にも登録
            d排泄_利用者.Is連絡メールにも通知 = old_排泄_Data.Is連絡メールにも登録
            d排泄_利用者.連絡メール_グループ名 = old_排泄_Data.連絡メール_グループ
            d排泄_利用者.支援経過など_分類 = old_排泄_Data.支援経過など_分類
            d排泄_利用者.支援経過など_報告連絡内容 = old_排泄_Data.支援経過など_報告連絡内容


            With dia

                If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End With

            ' The list item itself is reused; it is removed and then either queued for deletion or
            ' re-inserted, so a changed time moves it to its new position.
            Dim new_排泄_Data As cV4_日常業務_排泄管理_利用者.c排泄_Data = CType(Me.排泄集計_リスト.Item(selectedPosition), cV4_日常業務_排泄管理_利用者.c排泄_Data)


            Me.排泄集計_リスト.RemoveAt(selectedPosition)

            ' A record never saved (empty 更新キー) just disappears from the list, because there is no
            ' database row to delete.
            If d排泄_利用者.Is削除 Then
                'delete_dataBase時にGO
                If "" <> new_排泄_Data.更新キー Then
                    new_排泄_Data.IsDelete = True
                    Me.排泄削除_リスト.Add(new_排泄_Data)
                End If
            Else
                Dim mAdd As Boolean = True
                With new_排泄_Data
                    ' An unsaved entry keeps IsAdd as well, and InvokeSaveData queues updates only
                    ' for records with a 更新キー, so such an entry is inserted rather than updated.
                    .IsUpdate = True
                    .設定画面ID = "2"
                    .記録日時 = d排泄_利用者.記録日時
                    .記録者 = d排泄_利用者.記録者
                    .排泄用具 = d排泄_利用者.排泄用具
                    .排尿量 = d排泄_利用者.排尿量
                    .排尿形態 = d排泄_利用者.排尿形態
                    .排便量 = d排泄_利用者.排便量
                    .排便形態 = d排泄_利用者.排便形態
                    .コメント = d排泄_利用者.コメント
                    .失禁 = d排泄_利用者.失禁
                    .Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み 'DB登録時にセット

                    .Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
                    .Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
                    .Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
                    .連絡メール_グループ = d排泄_利用者.連絡メール_グループ名
                    .支援経過など_分類 = d排泄_利用者.支援経過など_分類
                    .支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容


                    ' Same ordered insertion as for new entries: before the first record with a
                    ' later time, otherwise at the end.
                    For i As Integer = 0 To Me.排泄集計_リスト.Count - 1

                        If new_排泄_Data.記録日時 < CType(Me.排泄集計_リスト.Item(i), cV4_日常業務_排泄管理_利用者.c排泄_Data).記録日時 Then
                            Me.排泄集計_リスト.Insert(i, new_排泄_Data)
                            mAdd = False

                            Exit For
                        End If
                    Next

                    If mAdd = True Then
                        Me.排泄集計_リスト.Add(new_排泄_Data)
                    End If

                End With
            End If
        End If

        ' Marks the screen as changed so the base class will ask for a save, then rebuilds the
        ' lists.
        Me.IsUpdate = True
        Reload画面上のリスト(True)
    End Sub


    ''' <summary>
    ''' Collects update keys, detects adds, and returns True without touching the database when
    ''' there are no adds, deletes or updates; otherwise updateProc runs under LockありのDB更新 and its
    ''' result is returned.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        If 排泄集計_リスト Is Nothing Then
            Me.IsUpdate = False
            Return True
        End If


        Dim mIsReloadRenewSchedule As Boolean = False
        Dim mIsAdd As Boolean = False
        mUpdSql = New cSqlString

        For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.排泄集計_リスト
            If kobetu.IsUpdate AndAlso "" <> kobetu.更新キー Then
                ' Only edited records that already have a database key are queued, with ' quoting
                ' and a , separator.
                mUpdSql.Add(kobetu.更新キー, "'", ",", "")
                If kobetu.Is支援経過にも登録 OrElse kobetu.Is注意事項にも登録 Then
                    mIsReloadRenewSchedule = True
                End If
            End If
            If kobetu.IsAdd Then mIsAdd = True

        Next


        If mIsAdd = False AndAlso Me.排泄削除_リスト.Count = 0 AndAlso mUpdSql.List.Length = 0 Then
            Me.IsUpdate = False
            Return True
        End If

        Dim b As Boolean = fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf updateProc))
        Return b

    End Function
    Public Overrides Sub bc保存成功()
        ' After a successful save, reloads the cached data and refreshes the resident list.
        mCashManager.ReloadCashData(False)
        m利用者リスト.RefreshRiyosyaList()

    End Sub

    ''' <summary>
    ''' Writes in a fixed order: updates, deletes, inserts, linked entries, then flag reset. A
    ''' linked-entry failure returns False before the flags and the deletion list are cleared, so
    ''' they stay for the next attempt.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean

        Dim sql As cSqlString
        With adoObj
            '更新処理
            For Each ado As cAdo In New SelectUpdate("T_日常業務_排泄記録", mUpdSql.Text("[更新キー]", False, False), adoObj)
                For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.排泄集計_リスト
                    If kobetu.IsUpdate AndAlso kobetu.更新キー = ado.GetString("更新キー") Then
                        ado.SetString("設定画面ID", kobetu.設定画面ID)
                        ado.SetDate("記録日時", kobetu.記録日時)
                        ado.SetString("記録者", kobetu.記録者)
                        ado.SetString("排泄用具", kobetu.排泄用具)
                        ado.SetString("排尿量", kobetu.排尿量)
                        ado.SetString("排尿形態", kobetu.排尿形態)
                        ado.SetString("排便量", kobetu.排便量)
                        ado.SetString("排便形態", kobetu.排便形態)
                        ado.SetString("コメント", kobetu.コメント)
                        ado.SetString("失禁", kobetu.失禁)
                        ado.Update()
                        Exit For
                    End If
                Next

            Next


            '削除処理
            sql = New cSqlString
            ' Deletions are queried only when at least one key was queued.
            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In 排泄削除_リスト
                sql.Add(kobetu.更新キー, "'", ",", "")
            Next

            If sql.List.Length > 0 Then
                For Each ado As cAdo In New SelectUpdate("T_日常業務_排泄記録", sql.Text("[更新キー]", False, False), adoObj)
                    For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In 排泄削除_リスト
                        If kobetu.IsDelete AndAlso kobetu.更新キー = ado.GetString("更新キー") Then
                            ' Each matched row is deleted and the change committed with Update.
                            ado.Delete()
                            ado.Update()
                            Exit For
                        End If
                    Next

                Next
            End If


            '新規データ書き込み

            .GetRs_Update("T_日常業務_排泄記録", SQL_検索_更新キー("", False))
            ' Appends one row per record flagged IsAdd, with a new GUID written back to the
            ' record, and takes FK_利用者 and 氏名 from the resident cache.
            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.排泄集計_リスト
                If kobetu.IsAdd Then
                    adoObj.Append()
                    kobetu.更新キー = System.Guid.NewGuid.ToString
                    adoObj.SetString("更新キー", kobetu.更新キー)
                    Dim cashR As cCashRiyosya = mCashManager.Get利用者情報(kobetu.FK_利用者)
                    adoObj.SetString("FK_利用者", cashR.PK_Key)
                    adoObj.SetString("氏名", cashR.simei)
                    adoObj.SetString("設定画面ID", kobetu.設定画面ID)
                    adoObj.SetDate("記録日時", kobetu.記録日時)
                    adoObj.SetString("記録者", kobetu.記録者)
                    adoObj.SetString("排泄用具", kobetu.排泄用具)
                    adoObj.SetString("排尿量", kobetu.排尿量)
                    adoObj.SetString("排尿形態", kobetu.排尿形態)
                    adoObj.SetString("排便量", kobetu.排便量)
                    adoObj.SetString("排便形態", kobetu.排便形態)
                    adoObj.SetString("コメント", kobetu.コメント)
                    adoObj.SetString("失禁", kobetu.失禁)
                    adoObj.Update()

                End If
            Next

            '共通入力欄へリンク
            Dim oldDate As Date = fc.d日付関係.当日
            ' Saves linked entries for every added or updated record. The timestamp starts at
            ' today's date and goes up one second for every record in the list, whether or not it
            ' is saved, so three records get today, +1 s and +2 s.
            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.排泄集計_リスト
                If kobetu.IsAdd OrElse kobetu.IsUpdate Then
                    If DB経過記録や注意事項への保存Proc(kobetu.Is支援経過にも登録, kobetu.Is注意事項にも登録, kobetu.Is連絡メールにも登録, kobetu.FK_利用者, fc.d日付関係.西暦YMD(kobetu.記録日時), fc.d日付関係.西暦YMDHM(kobetu.記録日時), "排泄記録", kobetu.記録者, kobetu.支援経過など_報告連絡内容, d排泄_利用者.連絡メール_グループ_リスト, kobetu.連絡メール_グループ, oldDate, adoObj, "", False, Date.MinValue) = False Then
                        Return False
                    End If
                End If
                oldDate = oldDate.AddSeconds(1)
            Next

            ' Resets the change flags and the linked-entry fields of every record so the next save
            ' does not repeat this work.
            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.排泄集計_リスト
                With kobetu
                    .IsUpdate = False
                    .IsAdd = False
                    .IsDelete = False
                    .Is支援経過にも登録 = False
                    .Is注意事項にも登録 = False
                    .Is連絡メールにも登録 = False
                    .支援経過など_報告連絡内容 = ""
                    .連絡メール_グループ = ""
                End With
            Next
        End With
        Me.排泄削除_リスト = New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
        Return True

    End Function


    ''' <summary>
    ''' 検索用データが更新された時 処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_検索コントロールChange(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Updates the building filter only when the combo raised the event; the type filters are
        ' always recomputed from all three check boxes. The lists are then rebuilt from the data
        ' in memory.
        With クライアントForm

            mIsIgnoreEvent = False
            Dim IsEnter実行 As Boolean = False
            If sender.Equals(.cmb建物区分) Then
                ' The selected item is a cComboData whose 内部キー is "" for the all-floors entry.
                m検索条件_建物区分 = CType(.cmb建物区分.SelectedItem, cComboData).内部キー
            End If

            m検索条件_施設入所区分_通所 = ""
            m検索条件_施設入所区分_ショート = ""
            m検索条件_施設入所区分_入所 = ""
            m検索条件_施設入所区分_居住 = ""


            If .CheckBox1.Checked Then m検索条件_施設入所区分_通所 = "通所"
            If .CheckBox2.Checked Then m検索条件_施設入所区分_ショート = "ショート"
            If .CheckBox3.Checked Then m検索条件_施設入所区分_入所 = "入所"


            Reload画面上のリスト(True)
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the building combo: an all-floors item with key "" first, then one item per string
    ''' collected from the cached rooms, with the same text as label and key, and selects the first
    ''' item.
    ''' </summary>
    Private Sub makeCmb建物区分()

        With クライアントForm.cmb建物区分.Items
            .Clear()
            .Add(New cComboData("（全フロア）", ""))

            Dim stBuild As New cSqlString
            For Each dRoom As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
                If dRoom Is Nothing Then Continue For

                ' The building name comes from the character at position 3 of the room code (Mid
                ' is 1-based), and the label is that name, a space, and the floor information.
                Dim str建物 As String = c登録_NewType_部屋情報画面.Get建物名称(Mid((dRoom.コード), 3, 1))

                stBuild.Add(str建物 & " " & dRoom.フロア情報, True, "", ",", "")
            Next

            For Each s As String In stBuild.List
                .Add(New cComboData(s, s))
            Next

        End With

        クライアントForm.cmb建物区分.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Fills MyGradSelectList1 with the target date's records in descending order of their default
    ''' comparison; each row's key is FK_利用者 &amp; "_" &amp; 記録日時, the format DoubleClick looks up
    ''' in データビュー mode.
    ''' </summary>
    Private Sub make一覧リストかつビュー表示用スケジュール()
        With クライアントForm
            Dim index As Integer = 0
            Dim gyou As cComboData = Nothing
            .MyGradSelectList1.ListClear()
            Me.m検索後_排泄集計_リスト.Sort()
            Me.m検索後_排泄集計_リスト.Reverse()

            Dim IsMark As Boolean
            For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄_Data In Me.m検索後_排泄集計_リスト
                IsMark = False

                Dim key As String = kobetu.FK_利用者 & "_" & kobetu.記録日時
                Dim kobetuGyou As New cComboData("", key)
                Dim txt As String = ""
                txt = mCashManager.Get利用者情報(kobetu.FK_利用者).simei
                ' Columns: name at offset 1 and time at offset 90.
                kobetuGyou._MyAddItem(txt, True, Color.Black, 1)
                txt = fc.d日付関係.時間HM(kobetu.記録日時, False)
                kobetuGyou._MyAddItem(txt, True, Color.Black, 90)

                ' When both amounts are filled, two bars in the urine and stool colours are drawn
                ' at offsets 123 and 128; otherwise one square in the record's own colour at 125.
                If kobetu.排尿量 <> "" And kobetu.排便量 <> "" Then
                    txt = "┃"
                    kobetuGyou._MyAddItem(txt, True, m排尿Color, 123)
                    txt = "┃"
                    kobetuGyou._MyAddItem(txt, True, m排便Color, 128)
                Else
                    txt = "■"
                    kobetuGyou._MyAddItem(txt, True, kobetu._色, 125)
                End If

                .MyGradSelectList1.ListAdd(kobetuGyou)
            Next

            If gyou IsNot Nothing Then
                .MyGradSelectList1.ListSelect(gyou)
            Else
            End If
            .MyGradSelectList1.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Renders one row per warning: the resident's name at offset 1 and the message in red at
    ''' offset 121 (1 + 120); the row key is the resident's FK, which the click handler uses.
    ''' </summary>
    Private Sub make警告一覧リスト()
        With クライアントForm
            Dim index As Integer = 0
            Dim gyou As cComboData = Nothing
            .警告List.ListClear()
            If Me.List排泄警告データ.Count > 0 Then
                Dim sijiNo As Integer
                For Each kobetu As cV4_日常業務_排泄管理_利用者.c排泄警告Class In Me.List排泄警告データ
                    Dim key As String = kobetu.排泄データ.FK_利用者
                    Dim kobetuGyou As New cComboData("", key)
                    Dim txt As String = ""
                    sijiNo = 1
                    txt = mCashManager.Get利用者情報(kobetu.排泄データ.FK_利用者).simei
                    kobetuGyou._MyAddItem(txt, True, Color.Black, 1)
                    sijiNo += 120
                    txt = kobetu.メッセージ
                    kobetuGyou._MyAddItem(txt, True, Color.Red, sijiNo)
                    .警告List.ListAdd(kobetuGyou)
                Next
                If gyou IsNot Nothing Then
                    .警告List.ListSelect(gyou)
                Else
                End If
            End If
            .警告List.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Clears the resident-list selection, redraws it, then makes the warning's resident the shared
    ''' selected resident.
    ''' </summary>
    Private Sub クライアントForm_警告List_Click(ByVal Index As Integer, ByRef obj As cComboData)
        m利用者リスト.mClick利用者_内部キー = ""
        m利用者リスト.UnSelectRiyosyaList()

        '文字を赤くする
        m利用者リスト.RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)

        mFirstCare_共通情報.Selected利用者Key = obj.内部キー
    End Sub

    Private Sub クライアントForm_lst一覧Double_Click(ByVal Index As Integer, ByRef obj As cComboData)
        Me.DoubleClick(eダイアログ.データビュー, Nothing, obj.内部キー)
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen shows no category list.
        Return en.XXリスト表示.リスト表示なし
    End Function

#Region "スケジュール関連"

    ''' <summary>
    ''' Orders monthly schedule entries by a string key: a 7-digit zero-padded rank followed by the
    ''' kana name, so equal ranks fall back to name order.
    ''' </summary>
    Private Class c時間軸ソート_月間スケジュール_比較

        Implements IComparer(Of c月間DB_データ)

        Public Function Compare(ByVal o1 As c月間DB_データ, ByVal o2 As c月間DB_データ) As Integer Implements IComparer(Of c月間DB_データ).Compare
            ' Nothing sorts before any entry, and two Nothing entries are equal.
            If o1 Is Nothing Then
                If o2 Is Nothing Then Return 0
                Return -1
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                End If

                Dim s1 As String = ""
                Dim s2 As String = ""
                Dim wintNumber As Integer
                Dim startTime As Date
                Dim endTime As Date

                Dim serverNowTime As Date = fc.d日付関係.当日
                ' The display window runs from 4:00 today until 3:59:59 the next day; DateSerial
                ' with day + 1 rolls over into the next month at month end.
                Dim startDay_0 As Date = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日) & " 4:0:0") '表示対象開始日
                Dim startDay_4 As Date = CDate(DateSerial(Year(startDay_0), Month(startDay_0), fc.d日付関係.日付D_Int(startDay_0) + 1) & " 3:59:59") ' ※スケジュールのDBは1秒単位なことに注意

                wintNumber = 0
                With CType(o1, c月間DB_データ)
                    wintNumber = 0
                    startTime = CDate(fc.d日付関係.西暦YMD(.サービス開始日時) & " 4:0:0")
                    endTime = .サービス終了日時
                    ' 100000 is added when the service type code starts with 2 or 3, so those
                    ' entries sort after all the others.
                    If "2" = Mid(.対象_サービス種類, 1, 1) OrElse "3" = Mid(.対象_サービス種類, 1, 1) Then wintNumber = 100000

                    ' Starts outside the window get 40000 plus signed minutes from a 4:00
                    ' reference. Inside the window, running services get 10000 plus minutes to
                    ' their end, upcoming ones 20000 plus minutes to their start, and finished
                    ' ones 30000 plus minutes since their end. With now 10:00, a 9:00 to 12:00
                    ' service gives 10120 and an 11:30 start gives 20090.
                    If .サービス開始日時 < startDay_0 Then
                        wintNumber += 40000 + CInt(DateDiff(DateInterval.Minute, startDay_0, .サービス開始日時))
                    ElseIf startDay_4 < .サービス開始日時 Then
                        wintNumber += 40000 + CInt(DateDiff(DateInterval.Minute, startTime, .サービス開始日時))
                    Else
                        If .サービス開始日時 <= serverNowTime AndAlso serverNowTime < endTime Then
                            wintNumber += 10000 + CInt(DateDiff(DateInterval.Minute, serverNowTime, endTime))
                        ElseIf serverNowTime <= .サービス開始日時 Then
                            wintNumber += 20000 + CInt(DateDiff(DateInterval.Minute, serverNowTime, .サービス開始日時))
                        Else
                            wintNumber += 30000 + CInt(DateDiff(DateInterval.Minute, endTime, serverNowTime))
                        End If
                    End If
                    ' Zero padding to seven digits keeps the string order the same as the numeric
                    ' order for non-negative ranks.
                    s1 = Format(wintNumber, "0000000")
                    s1 &= o1.氏名_カナ
                End With

                wintNumber = 0
                With CType(o2, c月間DB_データ)
                    wintNumber = 0
                    startTime = CDate(fc.d日付関係.西暦YMD(.サービス開始日時) & " 4:0:0")
                    endTime = .サービス終了日時
                    ' Same rank calculation as for o1.
                    If "2" = Mid(.対象_サービス種類, 1, 1) OrElse "3" = Mid(.対象_サービス種類, 1, 1) Then wintNumber = 100000

                    If .サービス開始日時 < startDay_0 Then
                        wintNumber += 40000 + CInt(DateDiff(DateInterval.Minute, startDay_0, .サービス開始日時))
                    ElseIf startDay_4 < .サービス開始日時 Then
                        wintNumber += 40000 + CInt(DateDiff(DateInterval.Minute, startTime, .サービス開始日時))
                    Else
                        If .サービス開始日時 <= serverNowTime AndAlso serverNowTime < endTime Then
                            wintNumber += 10000 + CInt(DateDiff(DateInterval.Minute, serverNowTime, endTime))
                        ElseIf serverNowTime <= .サービス開始日時 Then
                            wintNumber += 20000 + CInt(DateDiff(DateInterval.Minute, serverNowTime, .サービス開始日時))
                        Else
                            wintNumber += 30000 + CInt(DateDiff(DateInterval.Minute, endTime, serverNowTime))
                        End If
                    End If

                    s2 = Format(wintNumber, "0000000")
                    s2 &= o2.氏名_カナ
                End With

                ' Compares the two key strings and maps the result to 1, 0 or -1.
                If s1 > s2 Then
                    Return 1
                ElseIf s1 = s2 Then
                    Return 0
                Else
                    Return -1
                End If
            End If
        End Function


     End Class

#End Region

End Class
