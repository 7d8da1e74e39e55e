''' <summary>
''' Builds a screen that charts, for the office picked at construction, twelve months of care-plan
''' units up to the month chosen in the combo, and lists them per care manager. Opening the screen,
''' changing the month, toggling the two filter buttons or clicking the common category list all run
''' the start routine again. That routine runs InvokeLoadData and then InvokeData2Screen.
''' InvokeLoadData reads confirmed monthly records and fills the per-manager list. InvokeData2Screen
''' totals that list into the line graph, the month headers, the per-month people labels and the
''' owner-drawn list, whose paint handler reads the same list to pick row colours.
''' </summary>
Public Class c実績管理_自社支援_推移グラフ
    Inherits c画面_基本

    '********************************************
    'クライアントフォームのインスタンス
    '********************************************
#Region "クライアントフォーム定義"

    ''' <summary>
    ''' Created in the constructor and handed to Run, so every handler here assumes it is not
    ''' Nothing until クライアントForm_Nothing clears it.
    ''' </summary>
    Private WithEvents クライアントForm As f実績管理_自社支援_折れ線グラフ
#End Region


    '********************************************
    'データベース定数
    '********************************************
#Region "データベース定数定義"


    ''' <summary>
    ''' Table summed by the per-record units subquery in InvokeLoadData.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_実績管理_単位数管理"
#End Region

    '********************************************
    '定数
    '********************************************
#Region "定数定義"
    Private mFindStr As String = "[FK_利用者] = '{0}'"

    'Detailsフォーム遷移用キー
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""

    '検索条件指定時に必要
    Private mOrderStr As String = ""
    ''' <summary>
    ''' Office key taken from entry 43 of the cached office list; the panel header and every
    ''' per-manager record use it.
    ''' </summary>
    Private m自社PK_Jigyosyo As String
#End Region


    '********************************************
    '変数
    '********************************************
#Region "変数定義"
    ''' <summary>
    ''' The twelve month header labels, in the order added by initControls; index 0 is the oldest
    ''' month and index 11 the selected month, matching the data arrays.
    ''' </summary>
    Private m月別_見出し年月_リスト As New List(Of Label)
    Private mサービス種類色_リスト As New List(Of Panel)
    ''' <summary>
    ''' Highest all-manager monthly total, recomputed on each redraw and given to the graph as its
    ''' maximum value.
    ''' </summary>
    Private m最高単位数 As Integer
    ''' <summary>
    ''' Shared state: InvokeLoadData clears and refills it, InvokeData2Screen totals and sorts it,
    ''' and the row paint handler looks rows up in it by staff code.
    ''' </summary>
    Private mケアマネージャ別集計_リスト As New List(Of c統計情報.cCareManager)
    Private mIs画面切替え直前 As Boolean = False
#End Region


    '********************************************
    '初期処理（コンストラクタ　初期化）
    '********************************************
#Region "初期処理"
    '（コンストラクタ）
    Public Sub New()
        '画面インスタンスの生成
        クライアントForm = New f実績管理_自社支援_折れ線グラフ()


        '基本プロパティの設定
        '-------------------------------
        初期処理前_コントロール非表示()


        'スクリーン全体、コントロールの初期化
        '-------------------------------
        initControls()


        'イベントハンドラー登録
        '-------------------------------
        AddHandler_Sub()


        'フォームのプロパティ登録
        '-------------------------------
        Run.クライアントForm = クライアントForm
        ' The form is registered with Run before the control list is built below, so both steps
        ' see a form that is already registered.
        Run.クライアントFormLoadCompeted = True


        '数値項目のデザイン値の記憶
        '               ver 2.0.0.7  追加
        '----------------------------------------------------
        c統計情報.Clear数値項目_デザイン値(クライアントForm)


        'コントロールツールのコントロール_Itemデータの生成
        '-------------------------------
        Dim xList_dammy As List(Of cItemData) = CreateControlList()

        ' Read last, after the form and handlers exist; nothing in the constructor needs it,
        ' because data is only loaded when the start routine runs.
        m自社PK_Jigyosyo = mCashManager.認証適用後のサービス種類別自社FK_事業所List(43)

    End Sub

    ''' <summary>
    ''' Fills the month combo and collects the twelve header labels in left-to-right order, which
    ''' fixes the index mapping used by InvokeData2Screen.
    ''' </summary>
    Private Sub initControls()

        '項目初期化
        initCombo()

        Dim lbls() As Label
        ' The order of this array, not the label names, decides which label shows which month.
        lbls = New Label() { _
            Me.クライアントForm.Label5, _
            Me.クライアントForm.Label2, _
            Me.クライアントForm.Label6, _
            Me.クライアントForm.Label7, _
            Me.クライアントForm.Label8, _
            Me.クライアントForm.Label9, _
            Me.クライアントForm.Label10, _
            Me.クライアントForm.Label11, _
            Me.クライアントForm.Label12, _
            Me.クライアントForm.Label13, _
            Me.クライアントForm.Label14, _
            Me.クライアントForm.Label15 _
        }

        Dim xlbl As Label
        With クライアントForm
            For Each xlbl In lbls
                Me.m月別_見出し年月_リスト.Add(xlbl)
            Next
        End With
    End Sub
#End Region

    '********************************************
    'プロパティ終端
    '********************************************
#Region "終端共通プロパティ"
    ''' <summary>
    ''' Full reload and redraw: shows the office panel, enables the buttons, refreshes the common
    ''' list, then loads and renders under a wait cursor. It is re-entered from the combo, the
    ''' filter buttons and the category list click.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Me.bcShow利用者パネル(m自社PK_Jigyosyo)

            '単位数内容説明パネル表示
            Me.初期処理前_コントロール全表示(New Control() {.baseサービス種類別プロパティ, _
                                                                .panel色情報_グラフ線色, _
                                                                .panel色情報リスト背景色, _
                                                                .baseサービス種類別プロパティ _
                                                                })

            '初回表示
            MyBase.初期状態_コントロール全有効化(True, New Control() {.btn利用者別推移, .btn事業者別推移, .btn自社実績推移})

            ' The enable-all call above turns the buttons on, then these two lines narrow them to
            ' the user's rights; the own-results button stays enabled.
            .btn利用者別推移.Enabled = PropRes.IsUser推移グラフ_利用者別

            .btn事業者別推移.Enabled = PropRes.IsUser推移グラフ_事業者別

            'カテゴリ共通リストを設定する。
            Notifyカテゴリ別共通リスト_Refresh()

            ' Painted and messages pumped before the slow load, so the newly shown panels appear
            ' before the wait cursor blocks the screen.
            .Refresh()
            Call _DoEvents()

            ' Load must run before InvokeData2Screen, which only reads the list the load fills.
            Using New cWaitカーソル(クライアントForm, True)
                Me.InvokeLoadData()
                Me.InvokeData2Screen()
            End Using


            'フォーカスセット
            .Focus()

        End With
    End Sub

    Private Sub initCombo()

        ' The combo's SelectedItem is cast to cComboData and its internal key parsed as a date, so
        ' the combo must hold those items before any load runs.
        Call c統計情報.MakeCombo基準年月(クライアントForm.cmb対象年月, 0)

    End Sub

    ''' <summary>
    ''' After this call any handler that still fires exits or fails on the null form; クライアントForm_最小化
    ''' checks for it.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        '画面インスタンスの削除
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' No single data record backs this screen, so there is nothing to return.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing is edited here, so validation always passes.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    '最小化アイコンのクリック
    Private Sub クライアントForm_最小化(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' VisibleChanged can fire after the form reference has been cleared.
        If クライアントForm Is Nothing Then Exit Sub

        If クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If

    End Sub

#End Region

    '********************************************
    '各イベントハンドラーの定義
    '********************************************
#Region "イベントハンドラー定義"

    ''' <summary>
    ''' Wired once, from the constructor; the combo handler is later removed and re-added around
    ''' each reload.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            'コンボクリック
            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
            ' Rows in the result list are owner-drawn by the paint handler below.
            AddHandler .My一覧SelectList1._MyPainting, AddressOf クライアントForm_My一覧リスト_MyPainting

            'ボタンクリック  
            AddHandler .btn利用者別推移._MyClick, AddressOf クライアントForm_btn利用者別一覧_Click
            AddHandler .btn事業者別推移._MyClick, AddressOf クライアントForm_btn事業者別一覧_Click

            'ボタンクリック  居宅、予防
            AddHandler .MyBtn居宅._MyClick, AddressOf クライアントForm_MyBtn居宅_予防Click
            ' Click and unclick share one handler, so either toggle leaves at most one filter
            ' button selected and then reloads.
            AddHandler .MyBtn居宅._MyUnClick, AddressOf クライアントForm_MyBtn居宅_予防Click
            AddHandler .MyBtn予防._MyClick, AddressOf クライアントForm_MyBtn居宅_予防Click
            AddHandler .MyBtn予防._MyUnClick, AddressOf クライアントForm_MyBtn居宅_予防Click
        End With
    End Sub

    ''' <summary>
    ''' Switches to the same graph tab with sub-index 0; the other button below passes 1.
    ''' </summary>
    Private Sub クライアントForm_btn利用者別一覧_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 0, False)

    End Sub
    Private Sub クライアントForm_btn事業者別一覧_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_推移グラフ, 1, False)

    End Sub

    ''' <summary>
    ''' Makes the two filter buttons mutually exclusive. When both end up unselected, the load
    ''' counts every insured user; otherwise it counts only non-preventive users (first button) or
    ''' only preventive users (second button).
    ''' </summary>
    Private Sub クライアントForm_MyBtn居宅_予防Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With クライアントForm

            ' sender is compared by identity with the first button; anything else counts as the
            ' second.
            If sender.Equals(.MyBtn居宅) Then
                .MyBtn予防._MyIs選択状態 = False
                .MyBtn予防.Refresh()

            Else
                .MyBtn居宅._MyIs選択状態 = False
                .MyBtn居宅.Refresh()
            End If
        End With

        ' Reuses the combo handler so the reload runs with the combo event detached.
        Call クライアントForm_cmb対象年月Click(Nothing, Nothing)

    End Sub

    Private Sub クライアントForm_cmb対象年月Click(ByVal sender As Object, ByVal e As System.EventArgs)


        '１カ所変更時
        With クライアントForm
            ' Detached during the reload so that a selection change made while reloading does not
            ' re-enter this handler; it is re-attached afterwards.
            RemoveHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
            Call クライアントForm_Myプログラム開始()
            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
        End With

    End Sub

#End Region

#Region "public Sub InvokeLoadData"
    ''' <summary>
    ''' The optional arguments are not read; the range always comes from the combo's selected month.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "" _
                              , Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "" _
                              , Optional ByVal orderStr As String = "")

        Dim xAdo As cAdo = AdoObj_Seq
        Dim mSQLstr As String = ""
        Dim xSQL As New cSqlString

        Dim xCash利用者 As cCashRiyosya
        Dim xCash保険 As cCashHokensyo
        Dim 利用者KEY As String
        Dim S1 As String
        Dim S2 As String


        With クライアントForm


            ' The selected month is the last of the twelve months loaded.
            Dim mSelectedYM As Date = CDate(CType(.cmb対象年月.SelectedItem, cComboData).内部キー)
            ' DateSerial accepts a month below 1, e.g. June 2024 gives month -5, which rolls back
            ' to July 2023, the first of the twelve months.
            Dim xStartYM As Date = DateSerial(fc.d日付関係.西暦Y_Int(mSelectedYM), fc.d日付関係.西暦M_Int(mSelectedYM) - 11, 1)

            '結果取得SQL
            S1 = String.Format("(Select Sum(訪通_当月単位数) From [{0}] {1} [FK_利用者] = M.FK_利用者 And [年月] = M.[実績_対象年月] And SubString([サービス種類コード], 1, 2) <> '31' And SubString([サービス種類コード], 1, 2) <> '34')" & " As [当月単位数]", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False))
            ' S1, just above, sums the record's units for the same user and month, leaving out
            ' service codes whose first two characters are '31' or '34'. S2 counts undeleted
            ' schedule rows linked to the record; both become extra columns of the main query.
            S2 = String.Format(",(Select Count(*) From [{0}] S Where S.[レコード削除情報] Is Null And S.[FK_実績_メイン] = M.[PK_実績_メイン])" & " As [実績スケジュール件数]", "T_実績管理_居宅_月間")

            'ケアマネ別にまとめる
            mSQLstr = String.Format("Select *,{4}{5} From [{0}] M {1} [実績_対象年月] between '{2}' And '{3}' And [実績_状態] = '確定' Order By [FK_利用者]" _
                                    , "T_実績管理_月単位情報" _
                                    , mAdo.AdoMakeSqlWhere("", False) _
                                    , fc.d日付関係.西暦YM_Int(xStartYM) _
                                    , fc.d日付関係.西暦YM_Int(mSelectedYM) _
                                    , S1 _
                                    , S2)

            'データ取得
            mケアマネージャ別集計_リスト.Clear()

            ' Per-month office setting values, filled for kinds 44, 49 and 48; index 0 is the
            ' oldest month and index 11 the selected month.
            Dim xJissekiJisyo44(11) As String
            Dim xJissekiJisyo49(11) As String
            Dim xJissekiJisyo48(11) As String

            ' Office record used as the fallback source for kinds 48 and 49.
            Dim mCashJigyosyo_Jisseki As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m自社PK_Jigyosyo)

            Dim xDate As Date = mSelectedYM
            ' Walks backwards from the selected month, so index i always pairs with the same month
            ' as the record index computed below.
            For i As Integer = 11 To 0 Step -1
                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(xDate _
                                                                                 , 44 _
                                                                                 , xJissekiJisyo44(i) _
                                                                                 )

                '中山間事業所48
                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(xDate _
                                                                                 , 48 _
                                                                                 , xJissekiJisyo48(i) _
                                                                                 )
                ' When the monthly lookup returns nothing, the office's fixed setting is used;
                ' kind 44 has no fallback and may stay empty.
                If "" = xJissekiJisyo48(i) Then
                    xJissekiJisyo48(i) = mCashJigyosyo_Jisseki.詳細_サービス計画_中山間地域事業所
                End If
                '事業所加算49
                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(xDate _
                                                                                 , 49 _
                                                                                 , xJissekiJisyo49(i) _
                                                                                 )
                If "" = xJissekiJisyo49(i) Then
                    xJissekiJisyo49(i) = mCashJigyosyo_Jisseki.詳細_サービス計画_特定事業所加算
                End If
                ' Steps to the first day of the previous month; DateSerial rolls January back to
                ' December of the previous year.
                xDate = DateSerial(fc.d日付関係.西暦Y_Int(xDate), fc.d日付関係.西暦M_Int(xDate) - 1, 1) '１月前

            Next


            xCash利用者 = Nothing
            xCash保険 = Nothing
            利用者KEY = ""

            With xAdo
                ' Runs the main query: records in state '確定' whose month lies between the start
                ' and selected months, ordered by user so the user cache below reloads only when
                ' the user changes.
                .GetRs(mSQLstr)

                Do While .EOF = False

                    'スケジュール件数
                    Dim xCnt As Integer = mAdo.Null2Int(.GetInt("実績スケジュール件数"))
                    '詳細集計の場合、スケジュールのないものは無効とする
                    Dim mTanisu As Integer = mAdo.Null2Int(.GetInt("当月単位数"))
                    ' Records with no units or no schedule rows are skipped. A null value is read
                    ' as 0 and so skipped too.
                    If mTanisu <= 0 OrElse xCnt <= 0 Then GoTo NextRecord '単位０はパス

                    Dim S4 As Integer = .GetInt("実績_対象年月")
                    ' Months before 200001 are dropped; this also stops the index below from being
                    ' computed on a malformed value.
                    If S4 < 200001 Then GoTo NextRecord

                    'データの実績年月入れ直し
                    Dim SD4 As Date = DateSerial(CInt(S4 / 100), S4 Mod 100, 1)
                    ' Turns yyyymm into a month count so that months can be subtracted. CInt of
                    ' S4/100 rounds, but the fraction is at most .12, so it always truncates to
                    ' the year.
                    S4 = CInt(S4 / 100) * 12 + (S4 Mod 100)

                    Dim xTmp_KE_YM As Integer = fc.d日付関係.西暦YM_Int(xStartYM)

                    ' Worked example: with a start of 202307, 2023*12+7 = 24283, and a record for
                    ' 202406 gives 2024*12+6 = 24294, so the index is 11, the last slot; 202307
                    ' gives 0.
                    xTmp_KE_YM = CInt(xTmp_KE_YM / 100) * 12 + xTmp_KE_YM Mod 100

                    'セットする配列Index
                    Dim xIdx As Integer = S4 - xTmp_KE_YM


                    '契約していた保険証を取得
                    If 利用者KEY <> .GetString("FK_利用者") Then
                        ' Reloaded only when the user key changes, which the query's ordering
                        ' makes once per user.
                        xCash利用者 = mCashManager.Get利用者情報(.GetString("FK_利用者"))
                        利用者KEY = xCash利用者.PK_Key
                    End If

                    ' The insurance record is chosen for that record's month, so the filter below
                    ' can differ month by month for the same user.
                    xCash保険 = xCash利用者.GetHokensyoInf(SD4, False, "")

                    '介護度の指定
                    Dim x要支援対象利用者の対象要介護 As Integer = 0
                    ' 0 means no filter, 1 keeps non-preventive users and 2 keeps preventive
                    ' users.
                    If クライアントForm.MyBtn居宅._MyIs選択状態 Then
                        x要支援対象利用者の対象要介護 = 1
                    ElseIf クライアントForm.MyBtn予防._MyIs選択状態 Then
                        x要支援対象利用者の対象要介護 = 2
                    End If

                    ' Only users with an insured number, and whose insurance is not flagged as
                    ' another office, are counted; all other records are silently dropped.
                    If "" <> xCash保険.HihoNo AndAlso xCash保険.IsTajigyosyo = False Then


                        ' The empty Then branch means 'accept'; any mismatch jumps to the next
                        ' record.
                        If 0 = x要支援対象利用者の対象要介護 _
                        OrElse (1 = x要支援対象利用者の対象要介護 AndAlso xCash保険.IsYobo = False) _
                        OrElse (2 = x要支援対象利用者の対象要介護 AndAlso xCash保険.IsYobo = True) Then
                        Else
                            GoTo NextRecord
                        End If

                        Dim xタントウシャCODE As String = .GetString("ケアプラン_担当者コード")
                        ' Falls back to the user's assigned staff ID when the record names no care
                        ' manager.
                        If "" = xタントウシャCODE Then xタントウシャCODE = xCash利用者.TantosyaId
                        'ケアマネージャ、担当者別レコード登録
                        Call c統計情報.CreateCareManagerList(SD4, xCash利用者, xタントウシャCODE, xIdx, m自社PK_Jigyosyo _
                                                   , .GetString("居宅介護支援費") _
                                                   , xJissekiJisyo44(xIdx) _
                                                   , .GetString("H15_43_運営基準減算") _
                                                   , xJissekiJisyo48(xIdx) _
                                                   , .GetString("中山間地域_サービス提供加算") _
                                                   , .GetString("居宅介護支援_初回加算") _
                                                   , xJissekiJisyo49(xIdx) _
                                                   , .GetString("入院時連携加算") _
                                                   , .GetString("退院_退所加算") _
                                                   , .GetString("認知症加算") _
                                                   , .GetString("独居高齢者加算") _
                                                   , .GetString("緊急時カンファレンス連携加算") _
                                                   , .GetString("複合型サービス連携加算") _
                                                   , .GetString("小規模多機能連携加算") _
                                                   , xCash保険.Yokaigodo _
                                                   , xCash保険.IsYobo _
                                                   , mケアマネージャ別集計_リスト)

                    End If

' Every skip path lands here, so the cursor always advances; pumping messages keeps the
' wait-cursor screen responsive on long loads.
NextRecord:
                    Call .MoveNext()
                    Call _DoEvents()
                Loop

            End With

        End With
    End Sub


#End Region

#Region "Public Overrides Sub InvokeData2Screen"

    ''' <summary>
    ''' Reads only mケアマネージャ別集計_リスト and the combo, so it can be rerun without reloading.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen() ' データを画面項目に展開
        With クライアントForm


            '初期化
            Dim xSum単位数_月別(11) As Integer
            Dim xSum人数_月別(11) As Integer

            ' Adds each manager's twelve monthly values into all-manager totals; slot i is the
            ' same month in every array.
            For Each xカアマネージャ As c統計情報.cCareManager In mケアマネージャ別集計_リスト

                For i As Integer = 0 To 11
                    xSum単位数_月別(i) += xカアマネージャ.単位数_月別_利用単位数(i)
                    xSum人数_月別(i) += xカアマネージャ.人数_月別_利用者数(i)
                Next
            Next


            ' Stays 0 when the list is empty, which is then passed as the graph maximum.
            m最高単位数 = 0

            For i As Integer = 0 To 11
                If m最高単位数 < xSum単位数_月別(i) Then
                    m最高単位数 = xSum単位数_月別(i)
                End If
            Next


            'コンボ月から集める数値準備

            For i As Integer = 0 To 11
                '先頭に戻り設定している

                Dim xMM As Integer = (Me.クライアントForm.cmb対象年月.SelectedIndex + 11) - i
                ' Label i reads combo item SelectedIndex+11-i, e.g. with index 0 selected, label
                ' 11 shows item 0 and label 0 shows item 11. Items past the end of the combo show
                ' a placeholder.
                If .cmb対象年月.Items.Count - 1 < xMM Then
                    '切れた場合は古いものはブランクにするためcontinueする
                    m月別_見出し年月_リスト(i).Text = "---   "
                    Continue For
                End If


                Dim xDate As Date = CDate(CType(Me.クライアントForm.cmb対象年月.Items(xMM), cComboData).内部キー)
                Dim xWA_対象年月Str As String = fc.d日付関係.和暦YM(xDate, False)
                ' Drops the first two characters of the formatted era year-month.
                m月別_見出し年月_リスト(i).Text = Mid(xWA_対象年月Str, 3)

            Next


            Dim xProdIDX As Integer = -1


            Dim xMMList(100) As Integer
            ' A single-row series holding the all-manager monthly totals, in the two-dimensional
            ' shape the graph routine takes.
            Dim xYY(0, 11) As Integer

            For Each xカアマネージャ As c統計情報.cCareManager In mケアマネージャ別集計_リスト


                '年月別の利用単位数を取得
                For i As Integer = 0 To 11

                    xYY(0, i) += xカアマネージャ.単位数_月別_利用単位数(i)
                Next
            Next

            ' One colour, for the single total series.
            Dim xColors() As Color = New Color() {.panel合計色.BackColor}
            Dim xPrices() As Label = New Label() {.Label99, .Label100, .Label101, .Label102, .Label103, .Label104, _
                                                  .Label105, .Label106, .Label107, .Label108, .Label109, .Label110}

            '合計のみの表示とする
            For Each xpri As Label In xPrices
                xpri.Text = ""
            Next

            ' The maximum is set before drawing so the graph scales to the largest monthly total.
            .My折れ線グラフ1._My最大数値 = Me.m最高単位数
            c統計情報.Draw折れ線グラフと統計情報(.My折れ線グラフ1, xYY, xColors, xPrices, .panel合計色.BackColor)

            '一覧表示
            mケアマネージャ別集計_リスト.Sort(New cソート_ケアマネージャ別集計_リスト())
            With .My一覧SelectList1
                'MyList初期化
                .ListClear()
                ' Sorted by kana name just above, so row order and the even/odd shading in the
                ' paint handler follow that order.
                For Each xCareManager As c統計情報.cCareManager In mケアマネージャ別集計_リスト
                    Dim xData As New c一覧ComboData(False, "", "", xCareManager.職員コード)

                    xData._MyAddItem(Mid(xCareManager.氏名, 1, 12), True, Color.Black, 20)

                    ' Month columns start at x=162 and step 65 pixels, giving twelve columns after
                    ' the name drawn at x=20.
                    Dim tmpX_人数単位数 As Integer = 162
                    Dim tmpW_人数単位数 As Integer = 65

                    For i As Integer = 0 To xCareManager.人数_月別_利用者数.Length - 1
                        Dim xKariNinzuu As Integer = xCareManager.人数_月別_利用者数(i)
                        Dim xKariRiyousyasuu As Integer = xCareManager.単位数_月別_利用単位数(i)
                        ' Each cell reads as units followed by the user count in brackets, padded
                        ' to 10 half-width characters.
                        xData._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(xKariRiyousyasuu, "##,###") _
                                                                   & "(" & Format(xKariNinzuu, "##") & ")" _
                                                                   , 10 _
                                                                   , False _
                                                                   ) _
                                                                   , True _
                                                                   , Color.Black _
                                                                   , tmpX_人数単位数 _
                                                                   )
                        tmpX_人数単位数 += tmpW_人数単位数
                    Next

                    .ListAdd(xData)
                Next
                .EndUpdate()
            End With

            '人数表示
            xPrices = New Label() {.Label86, .Label87, .Label88, .Label89, .Label111, .Label90, .Label91, .Label92, _
                                   .Label93, .Label94, .Label95, .Label96}

            ' Each label shows one month's total number of users; its index is the month slot used
            ' in the header labels.
            For i As Integer = 0 To xPrices.Length - 1
                xPrices(i).Text = fc.s文字関係.To文字列_半角文字数桁固定(Format(xSum人数_月別(i), "##0") _
                                                            , 3 _
                                                            , False _
                                                           ) _
                                                            & " 名"
            Next

        End With

    End Sub

#End Region

#Region "One_Sibets一覧 Myパネル描画"

    ''' <summary>
    ''' Custom-paints one row; setting IsNoDisp tells the list that this handler has drawn the row
    ''' itself.
    ''' </summary>
    Private Sub クライアントForm_My一覧リスト_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef sD As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)

        Dim xLine色 As Color
        Dim X As Integer = ToInt(sD.内部キー, False)
        IsNoDisp = True


        '一覧行背景色
        Call fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height _
                                      , クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面暗色 _
                                      , クライアントForm.My一覧SelectList1.MyGradSelectList1._My通常_表面明色)


        '背景

        xLine色 = クライアントForm.panel色_奇数行.BackColor

        '偶数行は背景色を変える
        For xIDX As Integer = 0 To Me.mケアマネージャ別集計_リスト.Count - 1
            ' Linear search by staff code; the row's zero-based position in the sorted list picks
            ' the colour, so the first row gets the even-row colour.
            If sD.内部キー = Me.mケアマネージャ別集計_リスト(xIDX).職員コード Then
                If 0 = xIDX Mod 2 Then xLine色 = クライアントForm.panel色_偶数行.BackColor
            End If
        Next


        Dim xITEM1 As cComboData.ComboTextItem
        xITEM1 = sD.表示テキスト情報(0)

        ' The first text item gets a fixed 163-pixel background.
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, xITEM1.表示位置, 0, xITEM1.表示位置 + 163 _
                                    , sender.Height - 1, xLine色, xLine色, 1 _
                                    )

        Call fc.gグラフィック関係.draw文字列(g, xITEM1.表示位置, 2, xITEM1.表示テキスト)


        '２項目目以降
        Dim xITEM2 As cComboData.ComboTextItem
        xITEM2 = sD.表示テキスト情報(1)

        ' The second item's background runs up to where the third item starts.
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, xITEM2.表示位置, 0, sD.表示テキスト情報(2).表示位置, sender.Height - 1, xLine色, xLine色, 1)
        Call fc.gグラフィック関係.draw文字列(g, xITEM2.表示位置, 2, xITEM2.表示テキスト)

        ' Column width is taken from the gap between the third and fourth items and used for every
        ' later cell.
        Dim xh As Integer = sD.表示テキスト情報(3).表示位置 - sD.表示テキスト情報(2).表示位置

        ' Cells whose text is blank after trimming are neither filled nor written, so they keep
        ' the gradient background.
        For i As Integer = 2 To 13

            xITEM2 = sD.表示テキスト情報(i)
            '中身があれば描画（単位のみ削除している場合があり）
            If "" <> Trim(xITEM2.表示テキスト) Then
                Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, xITEM2.表示位置, 0, xITEM2.表示位置 + xh, sender.Height - 1, xLine色, xLine色, 1)

                '単位のみ削除している場合があり）
                Call fc.gグラフィック関係.draw文字列(g, xITEM2.表示位置, 2, xITEM2.表示テキスト)
            End If
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Fills only the two name labels of the shared panel from the office record.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)

        Dim xJigyou As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(PK_Key)

        With クライアントForm
            m利用者パネル情報.Set利用者パネル情報_事業所情報(xJigyou, .lbl名称ふりがな, .lbl名称, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        End With

    End Sub

#Region "カテゴリ別共通リスト"
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        'カテゴリ共通リストを設定する。
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' The flag is set only while the base class handles the click.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        mIs画面切替え直前 = True

        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        mIs画面切替え直前 = False
    End Sub


    ''' <summary>
    ''' An empty key is ignored; any other key becomes the shared selected office and triggers a
    ''' full reload.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Jigyosyo As String)

        If PK_Jigyosyo = "" Then
            Exit Sub
        End If

        mFirstCare_共通情報.Selected事業所Key = PK_Jigyosyo
        クライアントForm_Myプログラム開始()

    End Sub

#End Region

    Private Class cソート_ケアマネージャ別集計_リスト
        Implements IComparer(Of c統計情報.cCareManager)

        ''' <summary>
        ''' Orders managers by kana name using VB string comparison. Equal names return 0, and
        ''' List.Sort is not stable, so such rows may swap places between redraws.
        ''' </summary>
        Public Function Compare(ByVal x As c統計情報.cCareManager, ByVal y As c統計情報.cCareManager) As Integer Implements IComparer(Of c統計情報.cCareManager).Compare


            If x.氏名_かな < y.氏名_かな Then

                Return -1
            ElseIf x.氏名_かな > y.氏名_かな Then
                Return 1
            Else
                Return 0
            End If
        End Function


    End Class


    ''' <summary>
    ''' The category list is not shown for this tab.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class 'end of Class c実績管理_自社支援_推移グラフ
