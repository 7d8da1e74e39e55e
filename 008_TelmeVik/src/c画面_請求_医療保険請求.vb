' Builds and drives the screen for registering medical insurance billing jobs: the target month,
' which users are included, and the station details printed on the claim forms. The constructor
' creates the form and the job data object and leaves the combo and value-change ignore flags set;
' クライアントForm_Myプログラム開始 later shows the registration page and clears them. On the first page
' display old job data is deleted, then a default month is picked and the matching registered job
' or a fresh all-selected user list is loaded. Changing the month switches to that month's job or
' starts a new one. The register button saves the selected users as a job and rebuilds the job
' list.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

    '****************************************************************
    ' Property Variables
    '****************************************************************
    Public Const DB_TBL_NAME As String = "T_請求管理_請求手順_定義"

    '****************************************************************
    ' Private Member Variables
    '****************************************************************
    Private mFindStr As String = "[更新キー] Is Not Null"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [対象年月]"

    ''' <summary>
    ''' The single data object for the current job; it holds the job's user array and the
    ''' per-insurance counts that disp_件数 recomputes.
    ''' </summary>
    Private mData As cデータ_請求手順定義

    Private mYYYYMM As Integer
    ''' <summary>
    ''' Created in initControls from the form's user list panel, scrollbar, tooltip and header
    ''' labels; selectAllList and selectClear change its selection alongside the data list.
    ''' </summary>
    Private WithEvents mコントロール_利用者一覧リスト As cObj医療保険請求_利用者一覧
    Private mIs包括支援_データ出力 As Boolean

    ''' <summary>
    ''' Set by dispページ to the page being shown.
    ''' </summary>
    Private mページ番号 As en.請求_画面ページ番号

    ''' <summary>
    ''' Cleared by dispページ after its first run, so old job data is deleted and default controls are
    ''' set only once per instance.
    ''' </summary>
    Private mIs起動_初回 As Boolean = True

    Private mIs請求データ登録_初回 As Boolean = False

    ''' <summary>
    ''' While set, the month combo click handler returns at once; code sets it around programmatic
    ''' selections so they do not reload data.
    ''' </summary>
    Private mIsIgnoreComboEvent As Boolean = False
    Private mIsIgnoreValueChangeEvent As Boolean = False
    Private mIsIgnoreListEvent As Boolean = False
    Private mIsInitDone As Boolean = False
    Private mIsNoUpdateStatus As Boolean = False

    ''' <summary>
    ''' Last accepted month; restored into the combo when the category Clicking check cancels a
    ''' change.
    ''' </summary>
    Private mOldCmb対象年月 As cComboData

    Private mIs利用者選択中のイベント As Boolean = False

    Private mIs請求計算可能 As Boolean = False
    Private mIsデータ出力可能 As Boolean = False

    Private mIsデータ出力先_選択_国保連 As Boolean = False
    Private mIsデータ出力_伝送ソフト As Boolean = False

    Private m医療保険請求データリスト_社保 As New List(Of cデータ_医療_保険請求)
    Private m医療保険請求データリスト_国保 As New List(Of cデータ_医療_保険請求)
    Private m医療保険請求データリスト_後期 As New List(Of cデータ_医療_保険請求)

    Private mIs請求_提供費権限あり As Boolean
    Private mIs請求_給付管理権限あり As Boolean
    Private mIs請求_計画費権限あり As Boolean

    Private 印刷時ステーション所在地 As String
    Private m請求先_様式二 As String
    Private m請求先_様式三 As String

    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Full user list for the current month; each entry's Is選択済み flag drives the counts and decides
    ''' who is registered.
    ''' </summary>
    Private m全体_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private m利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private mIsよみ_強制リフレッシュ As Boolean = True

    Private pageカウント As Integer = 0
    Private list印刷_様式第四_H26 As New List(Of 印刷_様式第四_H26_ページ数管理)
    Public txtRange As String
    Private m原本フォルダPath As String = ""
    Private m格納フォルダPath As String = ""
    Private mA4_たて_width As Integer = 1740
    Private mA4_たて_height As Integer = 2560
    Private mA4_上端_top As Integer = 120
    Private mA4_左端_left As Integer = 0
    Private 一行あたりの文字数_ステーション住所 As Integer = 32
    Private 公費種類数 As Integer = 0
    Private 社保_リアルな請求金額 As Integer = 0
    ''' <summary>
    ''' Field initializers run once, so with F_FSM at 7, F_FSS is 6 and F_FSss is 5; changing F_FSM
    ''' afterwards does not change the other two.
    ''' </summary>
    Public F_FSM As Integer = 7
    Public F_FSS As Integer = F_FSM - 1
    Public F_FSss As Integer = F_FSM - 2
    Public CircleSize As Integer = 13
    Public txt円 As String = "円 "

    ''' <summary>
    ''' Stores the billing destination for form two; the next setter does the same for form three.
    ''' </summary>
    Public Sub set請求先_様式二(ByVal value As String)
        Me.m請求先_様式二 = value
    End Sub
    Public Sub set請求先_様式三(ByVal value As String)
        Me.m請求先_様式三 = value
    End Sub

    ''' <summary>
    ''' A unit-test instance returns before any form or data object is created.
    ''' </summary>
    Public Sub New(Optional ByVal isUnitTest As Boolean = False)
        If isUnitTest Then
            Exit Sub
        End If

        クライアントForm = New f請求_医療保険請求
        ' Registers the new form with Run and marks its load as complete.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'データ情報作成
        Dim Items As List(Of cItemData) = MyBase.CreateControlList()
        ' The data object is bound to the base class's control list and the job definition table.
        mData = New cデータ_請求手順定義(Items, DB_TBL_NAME)
        ' Zero-length arrays (upper bound -1), so loops over Length run zero times instead of
        ' failing on Nothing.
        Dim arLst1(-1) As cデータ_請求手順定義
        m請求JOBリスト = arLst1

        Dim arLst2(-1) As cデータ_請求手順_利用者別
        mData.請求JOB_利用者List = arLst2

        ' Clears the data with value-change handling suppressed so the clearing does not trigger
        ' reloads.
        mIsIgnoreValueChangeEvent = True
        InvokeClearData()
        mIsIgnoreValueChangeEvent = False

        '初期処理
        initControls()

        'イベントハンドラの定義
        AddHandler_Sub()

        '初期取出し
        mIsIgnoreValueChangeEvent = True
        mIsIgnoreComboEvent = True
    End Sub

    Private mDisabledList As List(Of Control)
    ''' <summary>
    ''' Creates the list on first use, records the control and disables it.
    ''' </summary>
    Private Sub setDisabledControl(ByVal ctl As Control)
        If mDisabledList Is Nothing Then
            mDisabledList = New List(Of Control)
        End If
        mDisabledList.Add(ctl)
        ctl.Enabled = False
    End Sub

    Private Sub initControls()
        With クライアントForm

            mコントロール_利用者一覧リスト = New cObj医療保険請求_利用者一覧((.base対象者リスト.Parent), .base対象者リスト, .scrl対象者リスト,
                        .ToolTip1, .lbl氏名01, .lbl保険種類01, .lbl保険者番号01, .lbl記号番号01)
            Dim d日付 As Date = fc.d日付関係.当日

            ' On days 1 to 10 the default month steps back one. On the 5th of March it becomes 1
            ' February. On the 5th of January the month argument is 0, and DateSerial rolls it to
            ' 1 December of the previous year.
            If fc.d日付関係.日付D_Int(d日付) <= 10 Then
                '1～10日までは前月
                d日付 = DateSerial(fc.d日付関係.西暦Y_Int(d日付), fc.d日付関係.西暦M_Int(d日付) - 1, 1)  'Yに前月のYを、Mに前月のMをセットします
            End If
            ' Fills the month combo around the chosen year-month.
            c統計情報.MakeCombo基準年月(.cmb請求対象年月, fc.d日付関係.西暦YM_Int(d日付))
            .cmb請求対象年月.DropDownHeight += 6
            .radio一括.Checked = True
            .MySelectYomi1.Enabled = False
            .chk社保.Checked = True
            .chk国保.Checked = True
            .chk後期高齢者.Checked = True
            .lst請求JOB.Refresh()
            .lbl社保件数.Text = " "
            .lbl国保件数.Text = ""
            .lbl後期高齢者件数.Text = ""
            .lbl表示利用者数.Text = " "

            '自社情報を設定する
            Dim 自 As cデータ_登録_自社情報 = mCashManager.Get自社情報()
            自.Get医療_請求書用_名称や住所など(.txt医療印刷用_ステーション名称.Text, .txt医療印刷用_ステーション所在地１.Text, .txt医療印刷用_ステーション所在地２.Text, .txt医療印刷用_法人名.Text, .txt医療印刷用_事業者氏名.Text, .tel医療印刷用_TEL._My電話番号, .zip自社._My郵便番号, .hist都道府県._Myデータ取得または設定, .hist市区町村._Myデータ取得または設定)

            ' If the cached company info lacks a station name or first address line, the print
            ' fields are read straight from the company master table.
            If (.txt医療印刷用_ステーション名称.Text = "") OrElse (.txt医療印刷用_ステーション所在地１.Text = "") Then
                Dim ado As cAdo = fc.AdoObj_Seq
                ado.GetRs_SelectAll("M_登録情報_自社", "", "")
                .txt医療印刷用_ステーション名称.Text = ado.GetString("医療_請求印刷時_ステーション名称")
                .txt医療印刷用_ステーション所在地１.Text = ado.GetString("医療_請求印刷時_ステーション所在地")
                .txt医療印刷用_ステーション所在地２.Text = ado.GetString("医療_請求印刷時_ステーション所在地2")
                .txt医療印刷用_法人名.Text = ado.GetString("医療_請求印刷時_法人名")
                .txt医療印刷用_事業者氏名.Text = ado.GetString("医療_請求印刷時_事業者氏名")
                .tel医療印刷用_TEL._My電話番号 = ado.GetString("医療_請求印刷時_TEL")
                .zip自社._My郵便番号 = ado.GetString("医療_請求印刷時_ステーション郵便番号")
                .hist都道府県._Myデータ取得または設定 = ado.GetString("医療_請求印刷時_ステーション都道府県")
                .hist市区町村._Myデータ取得または設定 = ado.GetString("医療_請求印刷時_ステーション市区町村")
            End If
            ' If they are still empty, the company-info button handler is run to fill them.
            If (.txt医療印刷用_ステーション名称.Text = "") OrElse (.txt医療印刷用_ステーション所在地１.Text = "") Then
                クライアントForm_btn医療自社情報を取得_Click(Nothing, Nothing)
            End If

            ' Print options from PropIni preset the form-four checkboxes; the handler call after
            ' the public-expense pair syncs any controls that depend on it.
            If PropIni.PrintOption医療保険請求_様式四_Is保険種別が同じでも訪問開始年月日を区別する Then
                .chk訪問開始日_同保険種別での区別.Checked = True
            End If
            If PropIni.PrintOption医療保険請求_様式四_Is訪問開始年月日変更時は変更後の訪問初日を記載する Then
                .chk訪問開始日_変更後の訪問初日を記載.Checked = True
            End If
            .chk負担金額_公費.Checked = PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載
            .chk負担金額_公費_0円でも記載.Checked = PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載
            クライアントForm_chk負担金額_公費_Changed(.chk負担金額_公費, Nothing)

            If PropIni.PrintOption医療保険請求_様式四_Is公費の実日数を強制記載 Then
                .chk実日数.Checked = True
            End If
            If PropIni.PrintOption医療保険請求_様式四_Is訪問日に特殊記号を使用 Then
                .chk訪問日.Checked = True
            End If
            If PropIni.PrintOption医療保険請求_様式四_Is公費単独で10割給付 Then
                .chk給付率.Checked = True
            End If
        End With

        初期処理前_コントロール非表示()
    End Sub

    ''' <summary>
    ''' Shows all controls hidden during setup, displays the registration page, then releases the
    ''' ignore flags left set by the constructor.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim lst As List(Of Control) = Nothing
        初期処理前_コントロール全表示(lst)

        dispページ(en.請求_画面ページ番号.請求データ登録)
        mIsIgnoreComboEvent = False
        mIsIgnoreValueChangeEvent = False
    End Sub

    ''' <summary>
    ''' Each registration page display disables the calculation button. Only the first display
    ''' deletes old jobs, asking for confirmation only when Shift is held or in debug mode. It then
    ''' sets the default controls.
    ''' </summary>
    Private Sub dispページ(ByVal iPageNo As en.請求_画面ページ番号)

        mページ番号 = iPageNo

        With クライアントForm
            Select Case iPageNo
                Case en.請求_画面ページ番号.請求データ登録
                    setDisabledControl(.btn請求計算)

                    If mIs起動_初回 = True Then
                        If My.Computer.Keyboard.ShiftKeyDown OrElse fc._IsDebug() Then

                            If MsgBox("請求リストをクリアしますか？", vbYesNo) = vbYes Then
                                Call cleanup請求データ()
                            End If
                        Else
                            Call cleanup請求データ()
                        End If
                        mIs起動_初回 = False


                        mIsIgnoreValueChangeEvent = True
                        Call defaultコントロール表示()
                        mIsIgnoreValueChangeEvent = False
                    End If

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Returns DeleteAllJob's result; the callers in this class do not check it.
    ''' </summary>
    Private Function cleanup請求データ() As Boolean

        '古い請求データを削除する
        Return mData.DeleteAllJob

    End Function

    ''' <summary>
    ''' Picks the default month: the month 翌月または前月 returns with -1, or the current month after the
    ''' 11th, floored at 201204. On the 20th of May 2024 it gives 202405. On the 8th it gives the
    ''' month from 翌月または前月.
    ''' </summary>
    Private Sub defaultコントロール表示()

        With クライアントForm
            .radio一括.Checked = True

            '対象年月を設定
            Dim 対象年月配列() As cComboData = makeCmb対象年月()
            Dim rstYYYYMM As Integer
            rstYYYYMM = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日, -1))

            If fc.d日付関係.日付D_Int(fc.d日付関係.当日) > 11 Then
                rstYYYYMM = fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日))
            End If
            If rstYYYYMM < 201204 Then
                rstYYYYMM = 201204
            End If

            ' Stays Nothing if no combo entry matches, in which case nothing is loaded.
            Dim rst対象年月 As cComboData = Nothing
            With .cmb請求対象年月.Items
                .Clear()
                Dim wkCombo対象年月 As cComboData
                For Each wkCombo対象年月 In 対象年月配列
                    .Add(wkCombo対象年月)

                    If fc.ToInt(wkCombo対象年月.内部キー, False) = rstYYYYMM Then
                        rst対象年月 = wkCombo対象年月
                    End If
                Next
            End With

            '前月を初期設定する
            .cmb請求対象年月.SelectedItem = rst対象年月

            If rst対象年月 IsNot Nothing Then
                ' Rebuilds the job list for the month. If a job row ends up selected, it is loaded
                ' as if clicked. Otherwise a fresh user list is built and every user is selected.
                make請求JOBリスト("", "", "", "", "", "")
                disp請求JOBリスト(True, fc.ToInt(rst対象年月.内部キー, False))
                If .lst請求JOB.ListIndex >= 0 Then
                    クライアントForm_My請求JOBリストClick(
                            .lst請求JOB.ListIndex,
                            .lst請求JOB.List(.lst請求JOB.ListIndex))
                    Call disp_件数()
                Else
                    make初期_利用者リスト(Nothing)
                    make利用者リスト(-1)
                    selectAllList()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Recounts from the full list: each selected user adds to the total and to one insurance
    ''' bucket chosen by Get保険種類No on the insurer number. Other types count only toward the total.
    ''' The register button is enabled only when at least one user is selected.
    ''' </summary>
    Private Sub disp_件数()
        With クライアントForm
            If mコントロール_利用者一覧リスト Is Nothing Then Exit Sub

            Dim rst選択数 As Integer = 0

            With mData
                .選択中の利用者数 = 0
                .医療_請求_対象者数 = 0
                .医療_社保_対象者数 = 0
                .医療_国保_対象者数 = 0
                .医療_後期高齢者_対象者数 = 0

                For Each c利用者 As cデータ_請求手順_利用者別 In m全体_利用者リスト
                    With c利用者
                        If .Is選択済み Then
                            mData.選択中の利用者数 += 1
                            mData.医療_請求_対象者数 += 1

                            Select Case c医療_請求_利用者情報.Get保険種類No(.医療_保険者番号)
                                Case en保険種類.社保
                                    mData.医療_社保_対象者数 += 1
                                Case en保険種類.国保
                                    mData.医療_国保_対象者数 += 1
                                Case en保険種類.後期高齢者
                                    mData.医療_後期高齢者_対象者数 += 1
                                Case Else

                            End Select
                        End If
                    End With
                Next
            End With

            .lbl選択数.Text = " " & mData.選択中の利用者数 & "件"

            .lbl社保件数.Text = " " & mData.医療_社保_対象者数 & "件"
            .lbl国保件数.Text = " " & mData.医療_国保_対象者数 & "件"
            .lbl後期高齢者件数.Text = " " & mData.医療_後期高齢者_対象者数 & "件"
            .lbl表示利用者数.Text = " " & m全体_利用者リスト.Count & "件"

            .btn請求対象として登録.Enabled = (mData.選択中の利用者数 > 0)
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

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            '特にチェックなし
        End With

        ' No checks are made; every save passes.
        Return True
    End Function

    ''' <summary>
    ''' Shows the shared category list while the form is visible and hides it otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub

        If クライアントForm.Visible Then
            Call カテゴリ別共通リスト_通常表示()
        Else
            Call カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub クライアントForm_My請求JOBリストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        With クライアントForm
            ' Lets the shared category list set isCancel to block the job row change.
            Call カテゴリ別共通リスト_Clicking(isCancel)
        End With
    End Sub

    ''' <summary>
    ''' Finds the clicked job by 更新キー with a linear search and returns if none matches. It loads
    ''' that job, reloads its users by 作成番号, and restores the mode radio and month combo. Both
    ''' ignore flags are saved and restored around the changes.
    ''' </summary>
    Private Sub クライアントForm_My請求JOBリストClick(ByVal Index As Integer, ByRef obj As cComboData)
        Dim m As cデータ_請求手順定義 = Nothing

        For idx As Integer = 0 To m請求JOBリスト.Length - 1
            If m請求JOBリスト(idx).更新キー = obj.内部キー Then
                m = m請求JOBリスト(idx)
                Exit For
            End If
        Next

        If m Is Nothing Then
            Exit Sub
        End If

        Call InvokeLoadData("[更新キー] = '{0}'", m.更新キー, "", "", "", "")

        Dim rC対象年月 As cComboData

        With クライアントForm

            Dim rBln前 As Boolean = mIsIgnoreValueChangeEvent
            mIsIgnoreValueChangeEvent = True
            ' Single quotes in the key are doubled so the filter string stays a valid literal.
            mData.請求JOB_利用者List = cデータ_基本.MakeList(Of cデータ_請求手順_利用者別)("T_請求管理_請求手順_利用者別", String.Format("[作成番号] = '{0}'", Replace(CStr(mData.作成番号), "'", "''")), "", "")
            If (mData.一括または特定 = "一括") Then
                .radio一括.Checked = True
            Else
                .radio個別.Checked = True
            End If

            .MySelectYomi1.Enabled = .radio個別.Checked

            Dim rBln前3 As Boolean = mIsIgnoreComboEvent
            mIsIgnoreComboEvent = True
            For idx As Integer = 0 To .cmb請求対象年月.Items.Count - 1
                rC対象年月 = CType(.cmb請求対象年月.Items(idx), cComboData)
                If fc.ToInt(rC対象年月.内部キー, False) = mData.対象年月 Then
                    .cmb請求対象年月.SelectedItem = rC対象年月
                    Exit For
                End If
            Next
            mIsIgnoreComboEvent = rBln前3
            make初期_利用者リスト(mData.請求JOB_利用者List)
            make利用者リスト(-1)
            disp_件数()
            mIsIgnoreValueChangeEvent = rBln前

        End With
    End Sub

    ''' <summary>
    ''' Marks every user selected in both the control and the data list and ticks all three
    ''' insurance checkboxes before recounting.
    ''' </summary>
    Private Sub selectAllList()
        mコントロール_利用者一覧リスト.SelectAll()
        cデータ_請求手順_利用者別.SelectAll利用者_医療(m全体_利用者リスト)
        With クライアントForm
            .chk社保.Checked = True
            .chk国保.Checked = .chk社保.Checked
            .chk後期高齢者.Checked = .chk社保.Checked
        End With
        Call disp_件数()
    End Sub
    Private Sub selectClear()
        mコントロール_利用者一覧リスト.SelectClear()
        cデータ_請求手順_利用者別.SelectClear利用者_医療(m全体_利用者リスト)
        Call disp_件数()
    End Sub


    Private mOldYomiIndex As Integer = -1
    ''' <summary>
    ''' Runs the category Clicking check first. If it cancels and a previous month exists, the old
    ''' month is put back; with no previous month the change goes ahead. The user must then reset to
    ''' bulk mode.
    ''' </summary>
    Private Sub クライアントForm_cmb請求対象年月_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If mIsIgnoreComboEvent Then Exit Sub

        Using カーソル As New cWaitカーソル(クライアントForm, True)

            If Not mIsNoUpdateStatus Then
                Dim Rtn As Boolean = False
                Call カテゴリ別共通リスト_Clicking(Rtn)
                If Rtn Then
                    '取消の場合は、旧値をセットする
                    If mOldCmb対象年月 IsNot Nothing Then
                        mIsIgnoreComboEvent = True
                        クライアントForm.cmb請求対象年月.SelectedItem = mOldCmb対象年月
                        mIsIgnoreComboEvent = False
                        Exit Sub
                    End If
                End If
            End If

            If CType(sender, System.Windows.Forms.ComboBox).SelectedItem Is Nothing Then
                Exit Sub
            End If
            mOldCmb対象年月 = CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData)

            クライアントForm.base1.Focus()

            mIsIgnoreValueChangeEvent = True


            クライアントForm.radio一括.Checked = True
            クライアントForm.MySelectYomi1.SelectYomi(1)

            クライアントForm.MySelectYomi1.Enabled = False

            mIsIgnoreValueChangeEvent = False

            ' A registered job whose month matches the selection is selected in the job list
            ' without firing combo handling, and the current user list is redisplayed.
            For idx As Integer = 0 To m請求JOBリスト.Length - 1
                Dim m As cデータ_請求手順定義 = m請求JOBリスト(idx)
                If CType(m.対象年月, String) = CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, cComboData).内部キー Then
                    With クライアントForm
                        mIsIgnoreComboEvent = True
                        .lst請求JOB.ListIndex = idx
                        mIsIgnoreComboEvent = False
                        mData.対象年月 = fc.ToInt(mOldCmb対象年月.内部キー, False)
                        make利用者リスト(-1)
                        disp_件数()
                        .lst請求JOB.Refresh()
                    End With
                    Exit Sub
                End If

            Next
            ' With no job for the month, an empty unsaved job (blank 更新キー) is started, a fresh
            ' user list is built and all users are selected.
            With クライアントForm
                Dim temp(-1) As cデータ_請求手順_利用者別
                mData.請求JOB_利用者List = temp
                mData.更新キー = ""
                mData.対象年月 = fc.ToInt(mOldCmb対象年月.内部キー, False)
                make初期_利用者リスト(Nothing)
                make利用者リスト(1)
                selectAllList()

                .lst請求JOB.ListIndex = -1

            End With
        End Using
    End Sub


    ''' <summary>
    ''' After confirmation, deletes every job and rebuilds the list. The startup routine is then
    ''' re-run, but because the first-run flag is already cleared it only disables the calculation
    ''' button and releases the ignore flags.
    ''' </summary>
    Private Sub クライアントForm_btn全JOBクリアClick(ByVal sender As Object, ByVal e As System.EventArgs)

        With クライアントForm

            If MsgBox("登録分を消去しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            mData.DeleteAllJob()

            Call make請求JOBリスト("", "", "", "", "", "")
            If .cmb請求対象年月.SelectedItem IsNot Nothing Then
                Call disp請求JOBリスト(True, fc.ToInt(CType(.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
            End If
            .lst請求JOB.Refresh()

            クライアントForm_Myプログラム開始()

        End With

    End Sub

    ''' <summary>
    ''' Copies selected users into the job's array and saves it. The array is first sized to the
    ''' whole list and then trimmed with ReDim Preserve. With 5 users and 2 selected, cntSelect ends
    ''' at 1 and the array keeps 2 elements.
    ''' </summary>
    Private Sub クライアントForm_btn請求対象として登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using カーソル As New cWaitカーソル(クライアントForm, True)

            Dim cntSelect As Integer
            Dim blnUser As Boolean = False
            Dim blnRiyousyu As Boolean = False

            mData.請求JOB_利用者List = New cデータ_請求手順_利用者別(m全体_利用者リスト.Count - 1) {}
            cntSelect = -1

            For Each c利用者 As cデータ_請求手順_利用者別 In m全体_利用者リスト
                blnUser = True

                If c利用者.Is選択済み Then
                    blnRiyousyu = True
                    cntSelect += 1
                    mData.請求JOB_利用者List(cntSelect) = c利用者
                End If
            Next

            ' blnUser stays False only when the full list is empty; blnRiyousyu stays False when
            ' nobody is selected.
            If blnUser = False Then
                MsgBox("請求計算が可能な利用者を選択してください")
                Exit Sub
            End If

            If blnRiyousyu = False Then
                MsgBox("選択された利用者の請求区分（療養費）を選択してください")
                Exit Sub
            End If

            With クライアントForm
                .hist都道府県._Myデータ保存("")
                .hist市区町村._Myデータ保存("")
            End With

            ' IsUpdate is set before calling the shared save routine, which stores mData with its
            ' trimmed user array.
            IsUpdate = True
            With mData
                ReDim Preserve .請求JOB_利用者List(cntSelect)
            End With

            Call Click_保存ボタン(sender, e)

            ' Rebuilds the job list so the new job appears for the selected month, then moves
            ' focus to the calculation button if it is enabled.
            Call make請求JOBリスト("", "", "", "", "", "")
            Call disp請求JOBリスト(True, fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))

            If クライアントForm.btn請求計算.Enabled Then クライアントForm.btn請求計算.Focus()
        End Using

        クライアントForm.lst請求JOB.Refresh()
    End Sub

End Class
