' Drives the accounts-receivable and payment screen for one billing month. The constructor loads
' every cached user and every stored receivable record (all months). Make初期データリスト then links each
' user row to that user's record for the month in m対象年月1日, creating a blank one where none exists.
' Rows pass through Is条件_一致 and are drawn by Display1行分, which also adds up the column totals.
' Editing a row opens a dialog and saves at once. Separate buttons write the auto-debit request
' text file, read the debit result file to clear records, reset record states and print; each
' first saves any pending change, since every one rereads or rewrites the shared record list.
Option Strict Off
Option Explicit On

Public Class cV4_請求_売掛入金管理
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Shadows the base form field with the concrete form type so this class can handle its events.
    ''' Every screen property below reads controls through it.
    ''' </summary>
    Shadows WithEvents クライアントForm As fV4_請求_売掛入金管理

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    '========================================================================
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            ' The base list logic gets its select list from the composite control that
            ' initControls fills with one extra button column.
            Return クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_請求対象年月combo() As System.Windows.Forms.ComboBox
        Get
            ' This screen hands the base class no month combo through this property. Month changes
            ' are handled by クライアントForm_cmb請求対象年月Click, wired in initControls.
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    '========================================================================
    Private m対象年月1日 As Date
    Private cmbNengetuList As New cSqlString
    ''' <summary>
    ''' Re-entry guard for the month combo handler. The handler may reselect the previous month,
    ''' which raises SelectedIndexChanged again while the flag is still set.
    ''' </summary>
    Private mIs画面イベント拒否 As Boolean
    ''' <summary>
    ''' Filled by Make初期データリスト with one line per user whose auto-debit data fails its check. Cleared
    ''' again by show自動引落しエラー情報 after it is shown, so each reload reports only its own findings.
    ''' </summary>
    Private m自動引落しエラーチェックMsg As New List(Of String)
    ''' <summary>
    ''' One row per non-null cached user, sorted ascending. Make初期データリスト re-links each row to the
    ''' record of the current target month.
    ''' </summary>
    Private m全利用者_一覧リスト As New List(Of c一覧表示_データクラス)
    ''' <summary>
    ''' Every receivable record for every user and month. Carry-over recalculation, saving, printing
    ''' and the consistency checks all run over this whole list, not just the displayed rows.
    ''' </summary>
    Private m全利用者_売掛入金データ_リスト As New List(Of cV4_データ_売掛入金)
    ''' <summary>
    ''' Parallel arrays: mLbl合計List(i) shows m合計金額List(i). Indexes 0 to 7 follow the column order
    ''' fixed in initControls, from unpaid total on the left to next-month carry-over on the right.
    ''' </summary>
    Private mLbl合計List() As Label
    Private m合計金額List() As Integer

    ''' <summary>
    ''' Holds the inner key of the last clicked list row. The value is never empty when set, because
    ''' a null row object leaves the previous key unchanged.
    ''' </summary>
    Private mClick行_更新キー As String
    Private is再入不可 As Boolean

    ''' <summary>
    ''' Records chosen for the current debit request export, or for the current result import. Each
    ''' button handler clears it and refills it before use.
    ''' </summary>
    Private m引落し情報作成済みデータ_リスト As New List(Of cV4_データ_売掛入金)
    ''' <summary>
    ''' Only the records whose database row dbUpdate振替情報出力済み actually changed. Comparing its count
    ''' with the export list reveals records that were written to the file but not marked as
    ''' exported.
    ''' </summary>
    Private m振替依頼情報出力済みデータ_リスト As New List(Of cV4_データ_売掛入金)


    ''' <summary>
    ''' Stores the clicked row's inner key only when the row object is supplied.
    ''' </summary>
    Public Overrides Sub クライアントForm_一覧リストClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        If obj IsNot Nothing Then

            mClick行_更新キー = obj.内部キー
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. initControls sets m対象年月1日, which create全利用者List needs to pick each
    ''' user's insurance card. create全利用者List must fill both master lists before Make初期データリスト links
    ''' rows to records. Only after that can the auto-debit errors gathered during the link be
    ''' shown.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fV4_請求_売掛入金管理()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        クライアントForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            With クライアントForm
                initControls()
                '****請求対象一覧、設定
                create全利用者List()
                Make初期データリスト(m全利用者_一覧リスト.ToArray)        ''comboList
                '
                show自動引落しエラー情報()
                ' An empty user list disables list printing and tells the user there is nobody to
                ' manage. The screen still opens.
                If 0 < m全利用者_一覧リスト.Count Then
                Else
                    クライアントForm.btn一覧印刷.Enabled = False
                    MsgBox("売掛入金管理の対象利用者は、存在しません")
                End If

            End With
        Catch ex As Exception
            MsgBox("売掛入金管理画面 でエラー" & " - " & ex.Message & vbCr & ex.StackTrace)
            If _IsDebug() Then Stop
        End Try
        クライアントForm.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    '=========================================================================
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        s_select一覧表示リスト_行選択()
    End Sub

    ''' <summary>
    ''' Joins the queued auto-debit error lines into one message box and then clears the queue. An
    ''' empty queue shows nothing.
    ''' </summary>
    Private Sub show自動引落しエラー情報()
        If 0 < m自動引落しエラーチェックMsg.Count Then
            Dim msg As String = "以下の利用者の自動引落し情報がエラーです"
            For i As Integer = 0 To m自動引落しエラーチェックMsg.Count - 1
                ' Lists at most ten names. For 13 entries, indexes 0 to 9 are listed, then at i =
                ' 10 the loop adds "以下、3 名" and stops.
                If 10 = i Then
                    msg &= vbCr & "　　...以下、" & (m自動引落しエラーチェックMsg.Count - i).ToString & " 名"
                    Exit For
                Else
                    msg &= vbCr & " " & m自動引落しエラーチェックMsg.Item(i)
                End If
            Next
            MsgBox(msg)
            m自動引落しエラーチェックMsg.Clear()
        End If
    End Sub
    '=========================================================================
    Private Sub initControls()
        With クライアントForm
            ' The month combo is filled by the shared billing-month builder first. Three more
            ' months are then appended, each stepped back one month from a fixed starting date by
            ' 翌月または前月 with offset -1.
            c画面_利用者請求.Set利用者請求年月_MakeCombo請求年月(.cmb請求対象年月)
            Dim w As Date
            w = d日付関係.翌月または前月(New Date(2012, 4, 1), -1)
            .cmb請求対象年月.Items.Add(New cComboData(d日付関係.和暦YM(w, False), d日付関係.西暦YM_Int(w)))
            w = d日付関係.翌月または前月(w, -1)
            .cmb請求対象年月.Items.Add(New cComboData(d日付関係.和暦YM(w, False), d日付関係.西暦YM_Int(w)))
            '
            w = d日付関係.翌月または前月(w, -1)
            .cmb請求対象年月.Items.Add(New cComboData(d日付関係.和暦YM(w, False), d日付関係.西暦YM_Int(w)))

            ' The initial target month comes from shared state, not from the combo's selection.
            ' Later changes come from 一覧表示データ_読み直し, which reads the combo.
            m対象年月1日 = mFirstCare_共通情報.Selected利用者請求_対象年月日

            Dim lblTitle() As Label = New System.Windows.Forms.Label() {.Label8, .Label7, .Label13, .Label6, _
                                                                        .Label15, .Label9, .Label10, .Label1}
            Dim lblKingaku() As Label = New System.Windows.Forms.Label() {.lbl合計_未収分累計, .lbl合計_前月繰越分, .lbl合計_介護保険分, .lbl合計_保険外分, _
                                                                            .lbl合計_調整分, .lbl合計_合計, .lbl合計_当月回収金額, .lbl合計_次月繰越分}
            ' lblTitle and lblKingaku are matched by index, and the total labels are copied so
            ' later code can loop over them. m合計金額List is sized to match, with every slot starting
            ' at 0.
            ReDim mLbl合計List(lblKingaku.Length - 1)
            Array.Copy(lblKingaku, mLbl合計List, lblKingaku.Length)
            ReDim m合計金額List(mLbl合計List.Length - 1)
            For i As Integer = 0 To lblKingaku.Length - 1
                ' Right-aligns each total label under its heading. For a title at Left 100 and
                ' Width 80 with a total label 60 wide, Left becomes 100 + 80 - 60 = 120.
                lblKingaku(i).Left = lblTitle(i).Left + lblTitle(i).Width - lblKingaku(i).Width
                lblKingaku(i).SendToBack()
                lblKingaku(i).Text = ""
            Next
            '***********************************************
            Dim leftNow As Integer = 80
            '
            Dim cCntl As New My一覧SelectListコントロール付き.cExtraコントロール_定義
            ' Defines the single extra control placed on each list row: a button at left 45, 80
            ' wide, with no combo choices. Its text comes from クライアントForm_MyRequestボタン値 and its
            ' click runs クライアントForm_MyButtonClick.
            With cCntl
                .ctl = New Button
                .left = 45
                .width = 80
                .comboList = New cComboData() {}
            End With
            '
            .My一覧SelectListコントロール付き1._CreateControl(New My一覧SelectListコントロール付き.cExtraコントロール_定義() {cCntl}, 0)
            '
            AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン値, AddressOf クライアントForm_MyRequestボタン値
            AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン情報初期化, AddressOf クライアントForm_MyRequestボタン情報初期化
            AddHandler .My一覧SelectListコントロール付き1._MyButtonClicking, AddressOf クライアントForm_MyButtonClicking
            AddHandler .My一覧SelectListコントロール付き1._MyButtonClick, AddressOf クライアントForm_MyButtonClick
            AddHandler .My一覧SelectListコントロール付き1._MyListDoubleClick, AddressOf クライアントForm_MyListDoubleClick
            '
            AddHandler .btn保存.Click, AddressOf Click_保存ボタン
            AddHandler .btn一覧印刷.Click, AddressOf btn一覧印刷Click
            AddHandler .btn年額レポート印刷.Click, AddressOf btn年次レポート印刷Click
            AddHandler .cmb請求対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb請求対象年月Click
            AddHandler .cmb検索_支払い方法.SelectedIndexChanged, AddressOf クライアントForm_検索条件変更
            AddHandler .cmb検索_状態.SelectedIndexChanged, AddressOf クライアントForm_検索条件変更
            AddHandler .cmb検索_振替結果.SelectedIndexChanged, AddressOf クライアントForm_検索条件変更
            AddHandler .btn振替依頼情報出力.Click, AddressOf クライアントForm_btn振替依頼情報出力Click
            AddHandler .btn振替結果情報取得.Click, AddressOf クライアントForm_btn振替結果情報取得Click
            AddHandler .btn情報リセット.Click, AddressOf クライアントForm_btn売掛入金管理_状態のリセットClick
            ' The debit export and result import buttons are enabled only when the auto-debit
            ' authorization is on. The save button stays hidden because row edits save immediately
            ' in setダイアログ売掛入金管理金額設定.
            .btn振替依頼情報出力.Enabled = m認証.Is自動引落し認証
            .btn振替結果情報取得.Enabled = m認証.Is自動引落し認証
            .btn保存.Visible = False
            .btn保留状態お知らせ.Visible = False
            AddHandler .chk無効利用者も表示.CheckedChanged, AddressOf クライアントForm_検索条件変更
            AddHandler .chk合計0円も表示.CheckedChanged, AddressOf クライアントForm_検索条件変更
            '
            AddHandler .My一覧SelectListコントロール付き1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_MyListClick
        End With
    End Sub

    ''' <summary>
    ''' Besides the base flag, the setter enables or disables the save button. Every assignment to
    ''' IsUpdate in this class therefore updates the button state too.
    ''' </summary>
    Public Overrides Property IsUpdate() As Boolean
        Get
            Return MyBase.IsUpdate
        End Get
        Set(ByVal Value As Boolean)
            MyBase.IsUpdate = Value
            クライアントForm.btn保存.Enabled = Value
        End Set
    End Property

    '========================================================================
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' Saves the full record list, every user and every month, through the class-level save
        ' that recalculates first. The unsaved flag is cleared only when that save reports
        ' success.
        Dim isOK As Boolean = cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(m全利用者_売掛入金データ_リスト, "")
        If isOK Then
            IsUpdate = False
        End If
        Return isOK
    End Function

    ''' <summary>
    ''' Clears the per-record change flag on all records, not just the displayed ones. Callers that
    ''' will reload anyway pass False to skip the extra list refresh.
    ''' </summary>
    Private Sub reset更新あり(Optional ByVal is一覧リストのリフレッシュ必要 As Boolean = True)
        For Each d As cV4_データ_売掛入金 In m全利用者_売掛入金データ_リスト
            d.Is更新あり = False
        Next
        If is一覧リストのリフレッシュ必要 Then
            Reload画面上のリスト(True)
        End If
        IsUpdate = False
    End Sub
    '=========================================================================
    '    明細データ表示リスト. コンボボックス 請求年月のClickイベント処理
    '
    Private Sub クライアントForm_cmb請求対象年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '
        If mIs画面イベント拒否 Then Exit Sub
        ' Raised before any work, so a reselect done below cannot re-enter this handler.
        mIs画面イベント拒否 = True
        '
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                reset更新あり(False)
            Else
                ' When saving failed, m対象年月1日 still holds the old month, because 一覧表示データ_読み直し has
                ' not run yet. The matching combo item is reselected so unsaved edits stay on the
                ' screen.
                Dim li As cComboData
                For Each li In クライアントForm.cmb請求対象年月.Items
                    If d日付関係.西暦YM_Int(m対象年月1日) = ToInt(li.内部キー, False) Then
                        クライアントForm.cmb請求対象年月.SelectedItem = li
                        Exit For
                    End If
                Next
                mIs画面イベント拒否 = False
                Exit Sub
            End If
        End If
        一覧表示データ_読み直し()
        クライアントForm.My一覧SelectListコントロール付き1.Focus()
        mIs画面イベント拒否 = False
    End Sub

    Private Sub create全利用者List()
        ' Rebuilds the user list from the cache. Entries that are Nothing are skipped, so the row
        ' count can be lower than the cache count.
        m全利用者_一覧リスト.Clear()
        '
        '***1.全員を対象に一覧を作成
        Dim riyosya As cCashRiyosya
        For Each riyosya In mCashManager.mRiyosya
            If riyosya Is Nothing Then Continue For

            Dim i全利用者 As New c一覧表示_データクラス
            With i全利用者
                .利用者キャッシュデータ = riyosya
                .内部キー_FK_利用者 = riyosya.PK_Key
                .よみ = riyosya.simeiKana
                ' The insurance card data is taken as of m対象年月1日. That field must therefore be
                ' set, by initControls, before this runs.
                .被保険者証データ = riyosya.GetHokensyoInf(m対象年月1日, False, "")
                .Dis申請区分 = .被保険者証データ.SinseiKubun
                .Dis要介護度 = .被保険者証データ.Yokaigodo
                .Dis被保険者番号 = .被保険者証データ.HokensyaNo & "・" & .被保険者証データ.HihoNo
            End With
            m全利用者_一覧リスト.Add(i全利用者)
        Next

        ' Sorts ascending with the shared cache comparer before any record is linked, so every
        ' later list and loop walks users in this order.
        m全利用者_一覧リスト.Sort(New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順))
        '
        '***売上データ取得
        m全利用者_売掛入金データ_リスト = cV4_データ_売掛入金.Load全データ読込みと再計算による更新あり(Nothing)
        '
        Dim errList1 As List(Of String) = f_check回収済みなのに回収済み金額なし(m全利用者_売掛入金データ_リスト)
        '@ｮｰ支払い方法_回収済み金額がNonon 等で、回収済みなのに 回収済み金額が０円の場合 
        If 0 < errList1.Count Then
            ' Shows up to 20 warnings and a count of the rest. With 25 warnings, indexes 0 to 19
            ' are added, then at i = 20 the line "... 以下 5 名" ends the message. With exactly 20
            ' warnings the loop exits at i = 20 before adding any count line.
            Dim errMsg As String = ""
            Dim LineMax As Integer = 20
            For i As Integer = 0 To LineMax
                If i = errList1.Count Then Exit For
                If "" <> errMsg Then
                    errMsg &= vbCr
                End If

                If i = LineMax Then
                    errMsg &= "   ... 以下 " & (errList1.Count - i).ToString & " 名"
                    Exit For
                Else
                    errMsg &= errList1.Item(i)
                End If
            Next
            MsgBox(errMsg, MsgBoxStyle.Exclamation)
        End If
        '
        '
        '11)自動引落し済み後、売掛金額が変わった場合等
        f_check自動引落し_振替済みも引落し金額不一致(m全利用者_売掛入金データ_リスト, 0, True)
        '12.)消込不能の場合
        f_check自動引落し_消込不能(m全利用者_売掛入金データ_リスト, 0, True)
    End Sub


    '
    '@ｮｰ支払い方法_回収済み金額がNonon 等で、回収済みなのに 回収済み金額が０円の場合 
    Private Function f_check回収済みなのに回収済み金額なし(ByVal i全利用者_一覧リスト As List(Of cV4_データ_売掛入金)) As List(Of String)
        ' Builds one warning per record that is not auto-debit, is not flagged as unpaid, and has
        ' a collected amount of 0.
        Dim errList As New List(Of String)
        '
        For Each d As cV4_データ_売掛入金 In i全利用者_一覧リスト
            With d
                ' The empty Then branch is the accepted case: auto-debit records are handled by
                ' the debit checks below, and records flagged as unpaid are allowed to have
                ' nothing collected.
                If ._p支払い方法 = cV4_データ_売掛入金.en支払い方法.口座自動引落 OrElse ._p支払い方法_未回収フラグ Then '._p支払い方法_未回収フラグならOK
                ElseIf 0 = ._p支払い方法_回収済み金額 Then
                    Dim err As String = _
                        String.Format("{0}さん{1}分「{2}」が未回収のままです。" _
                                             , .氏名, d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(.対象年月), False) _
                                             , CType(._p支払い方法, cV4_データ_売掛入金.en支払い方法).ToString)
                    errList.Add(err)
                End If
            End With
        Next
        '
        Return errList
    End Function

    Private Function f_check自動引落し_振替済みも引落し金額不一致(ByVal i全利用者_一覧リスト As List(Of cV4_データ_売掛入金) _
                                                                , ByVal iチェック対象年月 As Integer _
                                                                , ByVal isメッセージ表示あり As Boolean) As List(Of String)
        Dim errList As New List(Of String)
        For Each d As cV4_データ_売掛入金 In i全利用者_一覧リスト
            With d
                ' A target month of 0 means every month; any other value limits the check to
                ' records whose 対象年月 equals it.
                If 0 = iチェック対象年月 OrElse .対象年月 = iチェック対象年月 Then
                Else
                    Continue For
                End If
                '
                If ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.口座振替_引落し金額不一致 Then
                    ' A record with the amount-mismatch debit result is reported only when
                    ' collected amount plus carry-over differs from the billed amount. For
                    ' example, billed 10000 with 8000 collected and 2000 carried over gives 10000
                    ' and no warning. With nothing carried over the total is 8000, and a warning
                    ' is added.
                    Dim 引落し対象額 As Integer = ._p当月_回収済み金額 + .合計_次月繰越し分
                    If 引落し対象額 <> ._p当月_請求金額 Then
                        Dim eMsg As String = String.Format("{0}さん {1}分の引落し金額が不一致です。" _
                                        , .氏名, d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(.対象年月), False))
                        errList.Add(eMsg)
                    End If
                End If

            End With
        Next
        ' Same 20-line message layout as in create全利用者List. The list is returned either way, so
        ' callers can use it without a message box.
        If isメッセージ表示あり Then
            If 0 < errList.Count Then
                Dim msg As String = ""
                Dim LineMax As Integer = 20
                For i As Integer = 0 To LineMax
                    If i = errList.Count Then Exit For
                    If "" <> msg Then
                        msg &= vbCr
                    End If

                    If i = LineMax Then
                        msg &= "   ... 以下 " & (errList.Count - i).ToString & " 名"
                        Exit For
                    Else
                        msg &= errList.Item(i)
                    End If
                Next
                MsgBox(msg, MsgBoxStyle.Exclamation)
            End If
        End If
        '
        Return errList
    End Function
    '
    Private Function f_check自動引落し_消込不能(ByVal i全利用者_一覧リスト As List(Of cV4_データ_売掛入金) _
                                                       , ByVal iチェック対象年月 As Integer _
                                                       , ByVal isメッセージ表示あり As Boolean) As List(Of String)
        Dim errList As New List(Of String)
        For Each d As cV4_データ_売掛入金 In i全利用者_一覧リスト
            With d
                If 0 = iチェック対象年月 OrElse .対象年月 = iチェック対象年月 Then
                Else
                    Continue For
                End If
                '
                If 25 = ToInt(.自動引落し_振替結果, True) _
                Then
                    Dim eMsg As String = String.Format("{0}さん {1}分が「消込み不能」です。" _
                                    , .氏名, d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(.対象年月), False))
                    errList.Add(eMsg)
                Else
                    Continue For
                End If

            End With
        Next
        If isメッセージ表示あり Then
            If 0 < errList.Count Then
                Dim msg As String = ""
                Dim LineMax As Integer = 20
                For i As Integer = 0 To LineMax
                    If i = errList.Count Then Exit For
                    If "" <> msg Then
                        msg &= vbCr
                    End If

                    If i = LineMax Then
                        msg &= "   ... 以下 " & (errList.Count - i).ToString & " 名"
                        Exit For
                    Else
                        msg &= errList.Item(i)
                    End If
                Next
                MsgBox(msg, MsgBoxStyle.Exclamation)
            End If
        End If
        '
        Return errList
    End Function

    '========================================================================
    Public Overrides Sub 一覧表示データ_読み直し()
        ' The combo's inner key is a year-month integer. It is turned into the first day of that
        ' month, which every later month calculation uses.
        m対象年月1日 = d日付関係.西暦YM_Int2Date月初(ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
        '
        Make初期データリスト(Nothing)
        ' Labels are set to a single space rather than an empty string.
        s_clear合計金額()
        Reload画面上のリスト(True)
        show自動引落しエラー情報()
        s_select一覧表示リスト_行選択()
    End Sub

    Private Sub s_clear合計金額()
        For Each lb As Label In mLbl合計List
            lb.Text = " "
        Next
    End Sub


    ''' <summary>
    ''' Selects the first displayed row whose user key matches the shared selected user. If no row
    ''' matches, the current selection is left alone.
    ''' </summary>
    Private Sub s_select一覧表示リスト_行選択()
        For i As Integer = 0 To 表示データリスト.Count - 1
            Dim cdata As c一覧表示_データクラス = 表示データリスト(i)
            ' The shared key is set by クライアントForm_MyListClick, so the user stays selected across
            ' reloads and filter changes.
            If mFirstCare_共通情報.Selected利用者Key = cdata.内部キー_FK_利用者 Then
                クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex = i
                クライアントForm.My一覧SelectListコントロール付き1.Refresh()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each user, a blank record for the target month is built and offered to the master list.
    ''' The record that comes back becomes the row's data for all later display, filtering and
    ''' editing.
    ''' </summary>
    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        一覧データリスト = New List(Of c一覧表示_データクラス)
        '***
        Dim s対象年月 As Integer = d日付関係.西暦YM_Int(m対象年月1日)
        Dim filterCmb As New cSqlString()
        Dim Card As cAdo = fc.AdoObj_Seq
        m自動引落しエラーチェックMsg.Clear()
        For Each value As c一覧表示_データクラス In m全利用者_一覧リスト
            ' The insurer and insured numbers for the blank record come from the card valid in the
            ' target month.
            Dim hk As cCashHokensyo = value.利用者キャッシュデータ.GetHokensyoInf(m対象年月1日, False, "")
            Dim d As New cV4_データ_売掛入金
            ' The blank record starts flagged as unpaid, new and unchanged, so creating it alone
            ' does not mark the screen as modified.
            d.Set初期設定(value.利用者キャッシュデータ, hk.HokensyaNo, hk.HihoNo, s対象年月, Date.MinValue, mCashManager.mJisyaJoho.振替日, 0, 0)
            d._p支払い方法_未回収フラグ = True
            d.Is新規作成 = True
            d.Is更新あり = False
            value.売掛入金管理_データ = cV4_データ_売掛入金.Insertデータが存在しないときだけ(m全利用者_売掛入金データ_リスト, d)
            value.売掛入金管理_データ.氏名 = value.利用者キャッシュデータ.simei
            value.売掛入金管理_データ._p引落し必須項目チェックなし = value.利用者キャッシュデータ.引落し必須項目チェックなし
            '
            Dim pName As String = CType(value.売掛入金管理_データ._p支払い方法, cV4_データ_売掛入金.en支払い方法).ToString
            If "" = pName Then pName = "無指定"
            filterCmb.Add(pName, True, "", ",", "")

            ' Users whose auto-debit data fails the check are queued for show自動引落しエラー情報. Rows are
            ' still added either way.
            If Not value.売掛入金管理_データ.Check利用者_自動引落し情報(mCashManager.mJisyaJoho) Then
                m自動引落しエラーチェックMsg.Add(value.売掛入金管理_データ.氏名 & "さん 【" & cV4_データ_売掛入金.エラー詳細_利用者_自動引落し情報 & "】")
            End If
            '
            一覧データリスト.Add(value)
        Next
        ' Recalculates carry-over and on-hold amounts across all users after new blank records may
        ' have been inserted.
        cV4_データ_売掛入金.Calc利用者指定_前月_次月繰越分と保留分(m全利用者_売掛入金データ_リスト, "", Nothing)
        '
        makeCombo検索_支払い方法()
        makeCombo検索_状態()
        makeCombo検索_振替結果()
        '
        Me.IsUpdate = False
    End Sub

    ''' <summary>
    ''' Collects the payment method names present in any record of any month. They are returned in a
    ''' fixed order: cash, bank transfer, auto-debit, other, then 無指定.
    ''' </summary>
    Private Function make支払い方法選択リスト() As List(Of String)
        Dim liList As List(Of String) = New List(Of String)
        '***
        Dim filterCmb As New cSqlString()
        For Each d As cV4_データ_売掛入金 In m全利用者_売掛入金データ_リスト
            Dim pName As String = CType(d._p支払い方法, cV4_データ_売掛入金.en支払い方法).ToString
            If "" = pName Then pName = "無指定"

            filterCmb.Add(pName, True, "", ",", "")
        Next
        ' Each fixed name is added at most once, and only if some record's method name equals it
        ' exactly. Method names outside these five never appear.
        For Each scSel As String In New String() {cデータ_利用者_基本.支払い方法_現金集金(), cデータ_利用者_基本.支払い方法_口座振込み() _
                            , cデータ_利用者_基本.支払い方法_自動引落し(), cデータ_利用者_基本.支払い方法_その他(), "無指定"}
            For Each 表示順 As String In filterCmb.List
                If scSel = 表示順 Then
                    liList.Add(表示順)
                    Exit For
                End If
            Next
        Next
        Return liList
    End Function

    Private Sub makeCombo検索_支払い方法()
        Dim v As ComboBox = クライアントForm.cmb検索_支払い方法
        Dim vItem As cComboData = Nothing
        Dim selItem As String = ""
        ' The previous selection's key is read before Items.Clear so it can be restored after the
        ' rebuild.
        If v.SelectedItem IsNot Nothing Then
            selItem = CType(v.SelectedItem, cComboData).内部キー
        End If
        '
        v.Items.Clear()
        ' Index 0 is always the "all" entry with an empty key, which Is条件_一致 treats as no filter.
        v.Items.Add(New cComboData("(全てを対象)", ""))
        For Each filterItem As String In make支払い方法選択リスト()
            Dim cmb1 As New cComboData(filterItem, filterItem)

            If filterItem = selItem Then
                vItem = cmb1
            End If

            v.Items.Add(cmb1)
        Next
        ' Falls back to the "all" entry when the old method no longer exists. Changing the
        ' selection can raise SelectedIndexChanged, which is wired to クライアントForm_検索条件変更.
        If vItem IsNot Nothing Then
            v.SelectedItem = vItem
        Else
            v.SelectedIndex = 0
        End If
    End Sub

    Private Sub makeCombo検索_状態()
        Dim v As ComboBox = クライアントForm.cmb検索_状態
        Dim vItem As cComboData = Nothing
        Dim selItem As String = ""
        If v.SelectedItem IsNot Nothing Then
            selItem = CType(v.SelectedItem, cComboData).内部キー
        End If
        '
        v.Items.Clear()
        v.Items.Add(New cComboData("(全てを対象)", ""))
        ' The keys drive Is条件_一致. "---" and "振替中" need an exact status text match. Keys containing
        ' 中 keep black rows, and keys containing 済 keep rows in any other color.
        Dim selectList() As cComboData = New cComboData() _
                    {New cComboData("---", "---") _
                    , New cComboData("振替中", "振替中") _
                    , New cComboData("処理中(黒色)", "処理中") _
                    , New cComboData("処理済(青色)", "処理済")
        }
        For Each cid As cComboData In selectList
            If cid.内部キー = selItem Then
                vItem = cid
            End If
            v.Items.Add(cid)
        Next
        '
        If vItem IsNot Nothing Then
            v.SelectedItem = vItem
        Else
            v.SelectedIndex = 0
        End If

    End Sub
    '
    Private Sub makeCombo検索_振替結果()
        Dim v As ComboBox = クライアントForm.cmb検索_振替結果
        Dim vItem As cComboData = Nothing
        Dim selItem As String = ""
        If v.SelectedItem IsNot Nothing Then
            selItem = CType(v.SelectedItem, cComboData).内部キー
        End If
        '
        v.Items.Clear()
        v.Items.Add(New cComboData("(全てを対象)", ""))

        ' Keys -1 to 25 are compared with the record's debit result. The pseudo keys -2 (neither
        ' unknown nor debited) and -3 (forced clearing) get special handling in Is条件_一致.
        For Each cid As cComboData In New cComboData() _
            {New cComboData("---", "-1") _
            , New cComboData("振替済み", "0") _
            , New cComboData("---・振替済み以外", "-2") _
            , New cComboData("資金不足", "1") _
            , New cComboData("預金取引なし", "2") _
            , New cComboData("振替停止(利)", "3") _
            , New cComboData("依頼書なし", "4") _
            , New cComboData("データエラー", 5) _
            , New cComboData("ﾕｳﾁｮ ｴﾗｰ", 7) _
            , New cComboData("振替停止(事)", "8") _
            , New cComboData("その他", "9") _
            , New cComboData("金額不一致", 24) _
            , New cComboData("消込不能", 25) _
            , New cComboData("強制消込", "-3") _
            , New cComboData("ｴﾗｰ(A)", 14) _
            , New cComboData("ｴﾗｰ(B)", 15) _
            , New cComboData("ｴﾗｰ(C)", 16) _
            , New cComboData("ｴﾗｰ(D)", 17) _
            , New cComboData("ｴﾗｰ(E)", 12) _
            , New cComboData("ｴﾗｰ(F)", 18) _
            , New cComboData("ｴﾗｰ(G)", 19) _
            , New cComboData("ｴﾗｰ(H)", 20) _
            , New cComboData("ｴﾗｰ(I)", 21) _
            , New cComboData("ｴﾗｰ(J)", 22) _
            , New cComboData("ｴﾗｰ(N)", 13) _
            , New cComboData("ｴﾗｰ(Z)", 23) _
            }
            If cid.内部キー = selItem Then
                vItem = cid
            End If
            v.Items.Add(cid)
        Next
        '
        If vItem IsNot Nothing Then
            v.SelectedItem = vItem
        Else
            v.SelectedIndex = 0
        End If
    End Sub

    '
    Public Overrides Sub Renew表示用リストBy条件一致()
        クライアントForm.My一覧SelectListコントロール付き1._Myコントロール全非表示()
        ' Re-dims the totals to zero before the base rebuild, since Display1行分 only adds to them.
        ' Without this, each filter change would stack the totals again.
        ReDim m合計金額List(mLbl合計List.Length - 1)
        '
        MyBase.Renew表示用リストBy条件一致()
    End Sub
    '
    Private Sub クライアントForm_検索条件変更(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any filter change blanks the totals, redraws the list, then reselects the shared
        ' selected user.
        s_clear合計金額()
        '
        Reload画面上のリスト(True)
        クライアントForm.My一覧SelectListコントロール付き1.Focus()
        s_select一覧表示リスト_行選択()
    End Sub
    '***
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        ' Runs the base filters first. This screen's conditions are checked only for rows the base
        ' accepts.
        Dim ret As Boolean = MyBase.Is条件_一致(id)
        If ret Then
            With クライアントForm
                '****このリストから請求されてない人を無視を追加
                '
                If Not .chk無効利用者も表示.Checked AndAlso Not id.利用者キャッシュデータ.IsYuko Then
                    ret = False
                    Exit Function
                End If
                '=========================================================
                If Not .chk合計0円も表示.Checked Then
                    If 0 = id.売掛入金管理_データ.合計_当月請求金額 Then
                        ret = False
                        Exit Function
                    End If
                End If

                '****支払い方法
                If .cmb検索_支払い方法.SelectedItem Is Nothing _
                OrElse "" = CType(.cmb検索_支払い方法.SelectedItem, cComboData).内部キー Then
                Else
                    ' Compares the combo key with the record's payment method enum name. 無指定
                    ' matches only if the enum name itself equals that text.
                    Dim i検索支払い方法 As String = CType(.cmb検索_支払い方法.SelectedItem, cComboData).内部キー
                    If i検索支払い方法 <> CType(id.売掛入金管理_データ._p支払い方法, cV4_データ_売掛入金.en支払い方法).ToString Then
                        ret = False
                    End If
                End If
                '******
                If ret Then
                    Dim 状態_画面と印刷用 As String = ""
                    Dim 表示色 As Color = Color.Black
                    ' Status text and color come from the record. Filters based on color depend on
                    ' that method painting in-progress rows black.
                    id.売掛入金管理_データ.Get状態_画面と印刷用_表示色も含む(状態_画面と印刷用, 表示色)
                    '
                    If .cmb検索_状態.SelectedItem Is Nothing OrElse "" = CType(.cmb検索_状態.SelectedItem, cComboData).内部キー Then
                    ElseIf "---" = CType(.cmb検索_状態.SelectedItem, cComboData).内部キー _
                        AndAlso "---" <> Trim(状態_画面と印刷用) Then
                        ret = False
                    ElseIf "振替中" = CType(.cmb検索_状態.SelectedItem, cComboData).内部キー _
                        AndAlso "振替中" <> Trim(状態_画面と印刷用) Then
                        ret = False
                    Else
                        ' Key 処理中 contains 中 and drops rows that are not black. Key 処理済 contains 済
                        ' and drops black rows.
                        Dim s状態キー As String = CType(.cmb検索_状態.SelectedItem, cComboData).内部キー
                        If 0 < InStr(s状態キー, "中") AndAlso 表示色 <> Color.Black Then
                            ret = False
                        ElseIf 0 < InStr(s状態キー, "済") AndAlso 表示色 = Color.Black Then
                            ret = False
                        End If
                    End If
                End If
                '***
                If ret Then
                    If .cmb検索_振替結果.SelectedItem Is Nothing _
                    OrElse "" = CType(.cmb検索_振替結果.SelectedItem, cComboData).内部キー Then
                    Else
                        ' The -2 key keeps only rows whose result is neither unknown nor debited,
                        ' i.e. the failed or odd results.
                        Dim i振替結果 As Integer = ToInt(CType(.cmb検索_振替結果.SelectedItem, cComboData).内部キー, True)
                        If -2 = i振替結果 Then
                            If c集金代行業者_0基本.en振替結果.不明 = id.売掛入金管理_データ._p自動引落し_振替結果 _
                            OrElse c集金代行業者_0基本.en振替結果.振替済み = id.売掛入金管理_データ._p自動引落し_振替結果 Then
                                ret = False
                            End If
                        ElseIf -3 = i振替結果 Then
                            If c集金代行業者_0基本.en振替結果.振替済み = id.売掛入金管理_データ._p自動引落し_振替結果 _
                            AndAlso id.売掛入金管理_データ.自動引落し_強制消込みフラグ Then
                            Else
                                ret = False
                            End If
                        Else
                            ' Any other key, including -1, must equal the record's debit result
                            ' exactly.
                            If i振替結果 <> id.売掛入金管理_データ._p自動引落し_振替結果 Then
                                ret = False
                            End If
                        End If
                    End If
                End If
            End With
        End If
        Return ret
    End Function
    '
    '***
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' The row's inner key is replaced with the billing history update key. That key is what
        ' クライアントForm_一覧リストClick later stores.
        MyBase.Display1行分(cd, id)
        cd.内部キー = id.内部キー_請求履歴TBL_更新キー
        '
        行データ作成_一覧設定(cd, id)
        '
        If id.売掛入金管理_データ IsNot Nothing Then
            With id.売掛入金管理_データ
                ' Totals add up every row drawn since the last reset in Renew表示用リストBy条件一致. Values
                ' go through Null2Int before being added.
                m合計金額List(0) += Null2Int(.当月時点_未収分累計)
                m合計金額List(1) += Null2Int(.合計_前月繰越し分)
                m合計金額List(2) += Null2Int(.当月請求金額_保険内)
                m合計金額List(3) += Null2Int(.当月請求金額_保険外)
                m合計金額List(4) += Null2Int(.当月調整金額1)
                m合計金額List(5) += Null2Int(.合計_当月請求金額)
                m合計金額List(6) += Null2Int(.合計_回収済み金額)
                m合計金額List(7) += Null2Int(.合計_次月繰越し分)
            End With
            '
            For i As Integer = 0 To mLbl合計List.Length - 1
                ' Only the unpaid total (index 0) turns dark red, and only when it is above 0. All
                ' other totals stay black.
                If 0 = i AndAlso 0 < m合計金額List(i) Then
                    mLbl合計List(i).ForeColor = Color.FromArgb(&HC0, 0, 0)
                Else
                    mLbl合計List(i).ForeColor = Color.Black
                End If
                ' All eight labels are rewritten after each row, so they always show the running
                ' sums of the rows drawn so far.
                mLbl合計List(i).Text = editKingaku(m合計金額List(i), 10)
            Next
        End If
        '
    End Sub

    Private Function editKingaku(ByVal value As Integer, ByVal len As Integer) As String
        value = Null2Int(value)
        ' Pads with len spaces, adds the yen sign and the comma-formatted number, then keeps the
        ' rightmost len characters. For 12345 and len 10, "\12,345" becomes "   \12,345". A value
        ' such as 12,345,678 yields 11 characters and loses its leading yen sign.
        Dim s As String = Right(fc.s文字関係.RepeatString(len, " ") & "\" & Format(value, "##,##0"), len)
        Return s
    End Function

    ''' <summary>
    ''' Sets the row button to toggle through an unselected state whose text is "0円".
    ''' </summary>
    Private Sub クライアントForm_MyRequestボタン情報初期化(ByVal cmbButton As MyComboButton, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer)
        Dim d As cV4_データ_売掛入金 = 表示データリスト(データ絶対位置_Index).売掛入金管理_データ
        With cmbButton
            ._MyIsクリックのトグル条件に非選択状態あり = True
            ._My非選択時_文字列 = "0円"
        End With

    End Sub
    ''' <summary>
    ''' The row button shows the user's full name.
    ''' </summary>
    Private Sub クライアントForm_MyRequestボタン値(ByRef value As Object, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer, ByVal ctl As System.Windows.Forms.Control)
        Dim data As c一覧表示_データクラス = 表示データリスト(データ絶対位置_Index)
        value = data.利用者キャッシュデータ.simei
    End Sub
    ''' <summary>
    ''' A double-click runs the same edit path as the row button, with empty combo data and column
    ''' -1.
    ''' </summary>
    Private Sub クライアントForm_MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        Dim isSelect As Boolean = False

        クライアントForm_MyButtonClick(Nothing, Index, New cComboData("", ""), -1)
    End Sub

    ''' <summary>
    ''' Saves the clicked user's key to shared state, so reloads and other screens can reselect that
    ''' user.
    ''' </summary>
    Private Sub クライアントForm_MyListClick(ByVal データ絶対位置_Index As Integer, ByRef obj As c一覧ComboData)
        Dim data As c一覧表示_データクラス = 表示データリスト(データ絶対位置_Index)
        mFirstCare_共通情報.Selected利用者Key = data.売掛入金管理_データ.FK_利用者
    End Sub
    '
    Private Sub クライアントForm_MyButtonClicking(ByVal sender As MyComboButton, ByVal i絶対位置_Index As Integer _
                                                 , ByVal cd As cComboData, ByVal カラムidx As Integer, ByRef isCancel As Boolean)
        ' Returns without touching isCancel, so this handler never cancels a click.
        Exit Sub
    End Sub
    ''' <summary>
    ''' Edits one row's record through the dialog, which saves before returning. The row is then
    ''' redrawn, the user is selected in m利用者リスト and the whole list is reloaded.
    ''' </summary>
    Private Sub クライアントForm_MyButtonClick(ByVal sender As Object, ByVal データ絶対位置_Index As Integer _
                                                 , ByVal cd As cComboData, ByVal カラムIndex As Integer)
        Dim data As c一覧表示_データクラス = 表示データリスト(データ絶対位置_Index)
        Dim i売掛入金データ As cV4_データ_売掛入金 = data.売掛入金管理_データ

        Dim e_前月売掛 As cV4_データ_売掛入金.en支払い方法 = i売掛入金データ._p支払い方法
        '
        Dim bRet As System.Windows.Forms.DialogResult = setダイアログ売掛入金管理金額設定(i売掛入金データ)
        ' The flag is captured right after the dialog, before set更新情報 forces it True.
        Dim isDlgUpS As Boolean = IsUpdate
        set更新情報(i売掛入金データ, データ絶対位置_Index)

        m利用者リスト.s_利用者リスト_行を選択(i売掛入金データ.FK_利用者)
        '
        Dim isUpS As Boolean = IsUpdate
        一覧表示データ_読み直し()
        ' The reload ends in Make初期データリスト, which sets IsUpdate to False. The last assignment wins,
        ' so the flag ends as it was just after the dialog.
        IsUpdate = isUpS
        IsUpdate = isDlgUpS
    End Sub
    '========================================================================
    Private Function setダイアログ売掛入金管理金額設定(ByVal i売掛入金データ As cV4_データ_売掛入金) As System.Windows.Forms.DialogResult
        ' Opens the amount dialog for one record with its previous and next month records from the
        ' same user's list. On OK it updates the record's state, may create next month's
        ' carry-over record, recalculates and saves everything.
        Dim 売掛入金ダイアログ As New dlg利用者請求_売掛入金管理金額設定
        '
        With 売掛入金ダイアログ
            .売掛入金データ = i売掛入金データ
            '
            Dim dリスト As List(Of cV4_データ_売掛入金) = cV4_データ_売掛入金.Get利用者指定_売掛入金データ_リスト(m全利用者_売掛入金データ_リスト, .売掛入金データ.FK_利用者)
            ' Finds the record's month in that user's list to pick its neighbours. The first month
            ' has no previous record and the last has no next one.
            For i As Integer = 0 To dリスト.Count
                Dim d As cV4_データ_売掛入金 = dリスト.Item(i)
                If d.対象年月 = .売掛入金データ.対象年月 Then
                    If 0 < i Then .前月分_売掛入金データ = dリスト.Item(i - 1)
                    If i + 1 < dリスト.Count Then .翌月分_売掛入金データ = dリスト.Item(i + 1)
                    Exit For
                End If
            Next
            ' Cancel returns at once, before the state, change flags or save are touched.
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
                Return System.Windows.Forms.DialogResult.Cancel
            End If
            '
            If i売掛入金データ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み _
            OrElse i売掛入金データ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済み Then
            ElseIf i売掛入金データ._p状態 <> cV4_データ_売掛入金.en状態.振替依頼情報消し込み済みから出力済みへ変更 Then
                i売掛入金データ._p状態 = cV4_データ_売掛入金.en状態.売掛入金管理画面で変更
            End If
            i売掛入金データ.Is更新あり = True
            IsUpdate = True
            ' A positive next-month carry-over makes a next-month record from this one. It is
            ' inserted only if absent, and the log note is written only when a new record was
            ' actually created.
            If 0 < i売掛入金データ._p支払い方法_次月繰越分 Then
                '***前月データから、当月仮売掛データの作成
                Dim d翌月 As cV4_データ_売掛入金 = cV4_データ_売掛入金.Set前月からの繰越し分による翌月データ(i売掛入金データ)
                Dim d当月 As cV4_データ_売掛入金 = cV4_データ_売掛入金.Insertデータが存在しないときだけ(m全利用者_売掛入金データ_リスト, d翌月)
                If d当月.Is新規作成 Then
                    d当月.ログ設定("翌月繰越しとして自動生成")
                End If
            End If
            '
            '2017.2.4 fcPrjKaigoSSより同期
            cV4_データ_売掛入金.Calc利用者指定_前月_次月繰越分と保留分(m全利用者_売掛入金データ_リスト, "", Nothing)

            '***確認メッセージ抑制(保存中のみ)
            Dim csp As Boolean = PropIni.Is保存確認メッセージなし
            ' Turns the save confirmation off only for this call. The old setting is put back
            ' afterwards, so the edit saves without asking.
            PropIni.Is保存確認メッセージなし = True

            ' Passing the real save button and EventArgs.Empty runs the normal save path with the
            ' full list.
            Click_保存ボタン(クライアントForm.btn保存, System.EventArgs.Empty)

            PropIni.Is保存確認メッセージなし = csp
            Return System.Windows.Forms.DialogResult.OK
        End With


    End Function

    ''' <summary>
    ''' Redraws just one list row in place instead of reloading. IsUpdate is set first, which also
    ''' enables the save button.
    ''' </summary>
    Private Sub set更新情報(ByVal iData As cV4_データ_売掛入金, ByVal データ絶対位置_Index As Integer)
        IsUpdate = True
        Dim data As c一覧表示_データクラス = 表示データリスト(データ絶対位置_Index)
        ' The replacement row is keyed by the user's primary key, not by the billing history key
        ' that Display1行分 sets.
        Dim cd As New c一覧ComboData(False, "", "  ", data.利用者キャッシュデータ.PK_Key)
        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        行データ作成_一覧設定(cd, data)
        '
        クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.ListUpd(cd, データ絶対位置_Index)
        クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Refresh()
    End Sub
    '
    Private Sub 行データ作成_一覧設定(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' Builds the display cells for one row: a payment method marker, eight amount columns,
        ' status, debit result and remarks, each at a left position taken from the header labels.
        Dim iColor_未回収 As Color = Color.Black
        '
        Dim sp状態 As String = ""
        Dim cLeft_SP状態 As Integer = 5
        Dim cShift_Kingaku As Integer = 10
        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        '
        With id.売掛入金管理_データ
            '===============================================================================
            Dim colorBack As Color = Color.Black
            ' Marker text and color come from the legend label for the payment method: its first
            ' character and its ForeColor.
            If cV4_データ_売掛入金.en支払い方法.口座自動引落 = ._p支払い方法 Then
                colorBack = クライアントForm.lblコメント_自動引落し.ForeColor
                sp状態 = Mid(クライアントForm.lblコメント_自動引落し.Text, 1, 1)
            ElseIf cV4_データ_売掛入金.en支払い方法.現金集金 = ._p支払い方法 Then
                colorBack = クライアントForm.lblコメント_現金集金.ForeColor
                sp状態 = Mid(クライアントForm.lblコメント_現金集金.Text, 1, 1)
            ElseIf cV4_データ_売掛入金.en支払い方法.指定口座振込 = ._p支払い方法 Then
                colorBack = クライアントForm.lblコメント_口座振込.ForeColor
                sp状態 = Mid(クライアントForm.lblコメント_口座振込.Text, 1, 1)
            ElseIf cV4_データ_売掛入金.en支払い方法.その他 = ._p支払い方法 Then
                colorBack = クライアントForm.lblコメント_その他.ForeColor
                sp状態 = Mid(クライアントForm.lblコメント_その他.Text, 1, 1)
            Else
                colorBack = クライアントForm.lblコメント_未設定.ForeColor
                ' For an unset method, the first two characters of the legend label are used.
                sp状態 = Mid(クライアントForm.lblコメント_未設定.Text, 1, 2)
            End If

            cLeft_SP状態 = 2
            ' Records whose update is suppressed get a gray marker, whatever their payment method.
            If .更新抑止フラグ Then
                colorBack = Color.Gray
            End If
            Create表示項目(cd, sp状態, cLeft_SP状態, colorBack, False, False, 9)

            '***各一覧に合わせ定数設定
            Dim cShift_請求状況 As Integer = 66
            ' Amount columns end 66 pixels before the right edge of their header label. With
            ' editKingaku's fixed width of 10, the numbers line up under the headings.
            Dim sLeft利用者 As Integer = クライアントForm.Label4.Left + 5
            Dim sLeft未収分累計 As Integer = クライアントForm.Label8.Left + クライアントForm.Label8.Width - cShift_請求状況
            Dim sLeft前月繰越分 As Integer = クライアントForm.Label7.Left + クライアントForm.Label7.Width - cShift_請求状況
            Dim sLeft介護保険 As Integer = クライアントForm.Label13.Left + クライアントForm.Label13.Width - cShift_請求状況
            Dim sLeft保険外 As Integer = クライアントForm.Label6.Left + クライアントForm.Label6.Width - cShift_請求状況
            Dim s_Left調整金額 As Integer = クライアントForm.Label15.Left + クライアントForm.Label15.Width - cShift_請求状況
            Dim s_Left当月分合計 As Integer = クライアントForm.Label9.Left + クライアントForm.Label9.Width - cShift_請求状況
            Dim s_Left当月分回収金額 As Integer = クライアントForm.Label10.Left + クライアントForm.Label10.Width - cShift_請求状況
            Dim s_Left次月繰越し分 As Integer = クライアントForm.Label1.Left + クライアントForm.Label1.Width - cShift_請求状況
            Dim s_Left状態 As Integer = クライアントForm.Label2.Left + 0
            Dim s_Left振替理由 As Integer = クライアントForm.Label11.Left + 2
            Dim sLeft備考 As Integer = クライアントForm.Label14.Left + 0
            '
            Dim st利用者 As String = id.利用者キャッシュデータ.simei
            cLeft_SP状態 = sLeft利用者

            colorBack = iColor_未回収
            Dim iKingaku As Integer = .当月時点_未収分累計
            ' A positive unpaid total is drawn dark red. Zero or negative amounts stay black.
            If 0 < iKingaku Then
                colorBack = Color.FromArgb(&HC0, 0, 0)
            End If
            Create表示項目(cd, editKingaku(iKingaku, cShift_Kingaku), sLeft未収分累計, colorBack, False, False, 9)
            '
            Create表示項目(cd, editKingaku(._p支払い方法_前月繰越分, cShift_Kingaku), sLeft前月繰越分, iColor_未回収, False, False, 9)
            '介護保険
            Create表示項目(cd, editKingaku(.当月請求金額_保険内, cShift_Kingaku), sLeft介護保険, iColor_未回収, False, False, 9)
            '保険対象外
            Create表示項目(cd, editKingaku(.当月請求金額_保険外, cShift_Kingaku), sLeft保険外, iColor_未回収, False, False, 9)
            '
            Create表示項目(cd, editKingaku(.当月調整金額1, cShift_Kingaku), s_Left調整金額, iColor_未回収, False, False, 9)
            '
            colorBack = iColor_未回収
            iKingaku = ._p当月_請求金額
            Create表示項目(cd, editKingaku(iKingaku, cShift_Kingaku), s_Left当月分合計, iColor_未回収, False, False, 9)
            '
            Create表示項目(cd, editKingaku(._p支払い方法_回収済み金額, cShift_Kingaku), s_Left当月分回収金額, iColor_未回収, False, False, 9)
            '
            Create表示項目(cd, editKingaku(._p支払い方法_次月繰越分, cShift_Kingaku), s_Left次月繰越し分, iColor_未回収, False, False, 9)
            '
            .Get状態_画面と印刷用_表示色も含む(sp状態, colorBack)
            Create表示項目(cd, sp状態, s_Left状態, colorBack, False, False, 9)
            ''
            colorBack = iColor_未回収
            sp状態 = ._p振替結果_画面と印刷用

            ' Debit result text is red unless it contains 振替済, 待 or "-". For example, 資金不足 turns
            ' red and "---" stays black.
            If 0 < InStr(sp状態, "振替済") _
            OrElse 0 < InStr(sp状態, "待") Then
            ElseIf Not 0 < InStr(sp状態, "-") Then
                colorBack = Color.FromArgb(&HC0, 0, 0)
            End If

            Create表示項目(cd, sp状態, s_Left振替理由, colorBack, False, False, 9)
            ''
            sp状態 = fc.s文字関係.Mid_半角文字数指定(.備考, 16, True)
            ' Remarks are cut to 16 half-width characters before drawing.
            Create表示項目(cd, sp状態, sLeft備考, iColor_未回収, False, False, 9)
        End With
    End Sub
    '========================================================================
    ''' <summary>
    ''' 自動引落し情報作成 ボタンClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btn振替依頼情報出力Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stops at once when the company's auto-debit settings fail their check. The first
        ' collection agent instance is used only to validate customer numbers.
        Dim isJisya自動引落設定あり As Boolean = cV4_データ_売掛入金.Check自社_自動引落し情報(mCashManager.mJisyaJoho)
        Dim jis As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, #1/1/2000#, False)
        If isJisya自動引落設定あり = False Then Exit Sub

        ' Pending edits are saved first. If the save fails, the export is abandoned so the file
        ' cannot differ from the stored data.
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                reset更新あり(True)
            Else
                Exit Sub
            End If
        End If
        '=======================================================================

        '*******売掛入金データの各利用者でのチェック
        '
        Dim is消し込み済みも対象に追加 As Boolean = False
        ' Always True here, so records already marked as exported are included again, even with a
        ' zero amount.
        is消し込み済みも対象に追加 = True
        '
        Dim is請求額がマイナスの人は出ていけ As List(Of cV4_データ_売掛入金) = New List(Of cV4_データ_売掛入金)
        Dim is支払い方法が自動引落し以外なので除外 As List(Of cV4_データ_売掛入金) = New List(Of cV4_データ_売掛入金)
        Dim is口座振替え開始前なのでスルー As List(Of cV4_データ_売掛入金) = New List(Of cV4_データ_売掛入金)
        Dim is利用者情報_口座振替_金融機関等が未入力 As List(Of cV4_データ_売掛入金) = New List(Of cV4_データ_売掛入金)
        Dim is口座自動引落し情報が不整合 As List(Of String) = New List(Of String)
        m引落し情報作成済みデータ_リスト.Clear()

        ' Sorts each auto-debit record into one of five outcomes: not started yet, payment method
        ' not auto-debit in the user master, negative amount, missing or invalid account data, or
        ' export target. Only export targets end up in the file.
        For Each cli As c一覧表示_データクラス In m全利用者_一覧リスト
            With cli.売掛入金管理_データ
                If ._p支払い方法 <> cV4_データ_売掛入金.en支払い方法.口座自動引落 Then
                    Continue For
                End If

                ' Year-month integers are compared. A debit start date in a later month than the
                ' target month skips the user.
                If d日付関係.西暦YM_Int(m対象年月1日) < d日付関係.西暦YM_Int(cli.利用者キャッシュデータ.口座振替_開始日) Then
                    is口座振替え開始前なのでスルー.Add(cli.売掛入金管理_データ)
                    Continue For
                End If
                Dim cRiyo As cCashRiyosya = mCashManager.Get利用者情報(cli.売掛入金管理_データ.FK_利用者)
                ' The user master's payment method for the target month must also be auto-debit,
                ' not only the record's own method.
                Dim p As String = cRiyo._p支払い方法(d日付関係.西暦YM_Int(m対象年月1日))
                If p <> cV4_データ_売掛入金.en支払い方法.口座自動引落.ToString Then
                    is支払い方法が自動引落し以外なので除外.Add(cli.売掛入金管理_データ)
                    Continue For
                End If
                '
                If 0 > ._p当月_請求金額 Then
                    is請求額がマイナスの人は出ていけ.Add(cli.売掛入金管理_データ)
                    Continue For
                End If

                ' Users whose required-field check is disabled are never exported. Those with a
                ' positive amount are listed so the user can confirm before going on.
                If cli.売掛入金管理_データ._p引落し必須項目チェックなし Then
                    If 0 < ._p当月_請求金額 Then
                        is利用者情報_口座振替_金融機関等が未入力.Add(cli.売掛入金管理_データ)
                    End If
                Else
                    Dim chkMsg As String
                    chkMsg = jis.Check利用者基本_顧客番号(cli.利用者キャッシュデータ.顧客番号)
                    If "" <> chkMsg Then
                        ' Rewrites the agent's instruction wording into a statement of what is
                        ' wrong before it is shown.
                        chkMsg = Replace(chkMsg, "を入力してください", "が未入力です")
                        chkMsg = Replace(chkMsg, "で入力してください", "ではありません")
                        is口座自動引落し情報が不整合.Add(String.Format("【{0}】さん {1}", cli.利用者キャッシュデータ.simei, chkMsg))
                    Else
                        ' Only records created from the billing statement, or changed on this
                        ' screen, with a positive amount are new export targets.
                        If ._p状態 = cV4_データ_売掛入金.en状態.利用者請求書から作成済み _
                        OrElse ._p状態 = cV4_データ_売掛入金.en状態.売掛入金管理画面で変更 Then
                            If 0 < ._p当月_請求金額 Then
                                m引落し情報作成済みデータ_リスト.Add(cli.売掛入金管理_データ)
                            End If
                        ElseIf is消し込み済みも対象に追加 AndAlso ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み Then
                            m引落し情報作成済みデータ_リスト.Add(cli.売掛入金管理_データ)
                        End If
                    End If
                End If
            End With
        Next
        '**********************************************
        If 0 < is利用者情報_口座振替_金融機関等が未入力.Count Then
            ' Lists up to ten names. After the loop iMax is one past the last index shown, so 15
            ' names list indexes 0 to 9 and then add "他 5 名".
            Dim msgRTK As String = "口座自動引落し情報が未設定の利用者が存在します。"
            Dim max返事 As Integer = 9
            Dim iMax As Integer
            For iMax = 0 To Math.Min(is利用者情報_口座振替_金融機関等が未入力.Count - 1, max返事)
                msgRTK &= vbCr & " 【" & is利用者情報_口座振替_金融機関等が未入力(iMax).氏名 & "】さん"
            Next
            If iMax < is利用者情報_口座振替_金融機関等が未入力.Count Then
                msgRTK &= vbCr & "　　...他 " & (is利用者情報_口座振替_金融機関等が未入力.Count - iMax).ToString & " 名"
            End If
            msgRTK &= vbCr & vbCr & "このまま続行しますか？"
            ' Answering No cancels the whole export.
            If MsgBoxResult.No = MsgBox(msgRTK, MsgBoxStyle.YesNo) Then
                Exit Sub
            End If
        End If
        '
        If 0 < is口座自動引落し情報が不整合.Count Then
            Dim msgError口座自動引落し情報が不整合 As String = "口座自動引落し情報が不正です。"
            Dim max返事 As Integer = 9
            Dim iMax As Integer
            For iMax = 0 To Math.Min(is口座自動引落し情報が不整合.Count - 1, max返事)
                msgError口座自動引落し情報が不整合 &= vbCr & is口座自動引落し情報が不整合(iMax)
            Next
            If iMax < is口座自動引落し情報が不整合.Count Then
                msgError口座自動引落し情報が不整合 &= vbCr & "　　...他 " & (is口座自動引落し情報が不整合.Count - iMax).ToString & " 名"
            End If
            MsgBox(msgError口座自動引落し情報が不整合)
            ' Invalid account data aborts the export unless Shift is held down when the message
            ' box closes.
            If Not My.Computer.Keyboard.ShiftKeyDown Then Exit Sub
        End If
        '
        If 0 < is口座振替え開始前なのでスルー.Count Then
            ' The remaining three messages only report who was excluded. The export goes on after
            ' each one.
            Dim msg口座振替開始前なのでスルー As String = "口座振替開始日前なので、" & is口座振替え開始前なのでスルー.Count & " 名の利用者を除外しました。"
            Dim max返事 As Integer = 9
            Dim iMax As Integer
            For iMax = 0 To Math.Min(is口座振替え開始前なのでスルー.Count - 1, max返事)
                Dim s口座振替開始日 As String = _
                    d日付関係.和暦YM(mCashManager.Get利用者情報(is口座振替え開始前なのでスルー(iMax).FK_利用者).口座振替_開始日, False)
                msg口座振替開始前なのでスルー &= vbCr & (iMax + 1) & "." & is口座振替え開始前なのでスルー(iMax).氏名 & " さま・・・" _
                                            & s口座振替開始日 & " から"
            Next
            If iMax < is口座振替え開始前なのでスルー.Count Then
                msg口座振替開始前なのでスルー &= vbCr & "　　...他 " & (is口座振替え開始前なのでスルー.Count - iMax).ToString & " 名"
            End If
            MsgBox(msg口座振替開始前なのでスルー, MsgBoxStyle.Exclamation)
        End If
        '
        If 0 < is請求額がマイナスの人は出ていけ.Count Then
            Dim msgIs請求額がマイナスの人は出ていけ As String = "引落し金額がマイナスなので、" & is請求額がマイナスの人は出ていけ.Count & " 名の利用者を除外しました。"
            Dim max返事 As Integer = 9
            Dim iMax As Integer
            For iMax = 0 To Math.Min(is請求額がマイナスの人は出ていけ.Count - 1, max返事)
                Dim s金額 As String = String.Format("{0:C}", is請求額がマイナスの人は出ていけ(iMax)._p当月_請求金額)
                msgIs請求額がマイナスの人は出ていけ &= vbCr & (iMax + 1) & "." & is請求額がマイナスの人は出ていけ(iMax).氏名 & " さま・・・ " & s金額
            Next
            If iMax < is請求額がマイナスの人は出ていけ.Count Then
                msgIs請求額がマイナスの人は出ていけ &= vbCr & "　　...他 " & (is請求額がマイナスの人は出ていけ.Count - iMax).ToString & " 名"
            End If
            MsgBox(msgIs請求額がマイナスの人は出ていけ, MsgBoxStyle.Exclamation)
        End If
        '
        If 0 < is支払い方法が自動引落し以外なので除外.Count Then
            Dim msgIs支払い方法が自動引落し以外なので除外 As String = "利用者情報で支払い方法が「自動引落し」以外だったので、" & is支払い方法が自動引落し以外なので除外.Count & " 名の利用者を除外しました。"
            Dim max返事 As Integer = 9
            Dim iMax As Integer
            For iMax = 0 To Math.Min(is支払い方法が自動引落し以外なので除外.Count - 1, max返事)
                Dim s支払い方法 As String = mCashManager.Get利用者情報(is支払い方法が自動引落し以外なので除外(iMax).FK_利用者)._p支払い方法(d日付関係.西暦YM_Int(m対象年月1日))
                msgIs支払い方法が自動引落し以外なので除外 &= vbCr & (iMax + 1) & "." & is支払い方法が自動引落し以外なので除外(iMax).氏名 & " さま・・・「" & s支払い方法 & "」"
            Next
            If iMax < is支払い方法が自動引落し以外なので除外.Count Then
                msgIs支払い方法が自動引落し以外なので除外 &= vbCr & "　　...他 " & (is支払い方法が自動引落し以外なので除外.Count - iMax).ToString & " 名"
            End If
            MsgBox(msgIs支払い方法が自動引落し以外なので除外, MsgBoxStyle.Exclamation)
        End If
        '
        If 0 = m引落し情報作成済みデータ_リスト.Count Then
            ' Nothing to export for the month ends the run before any date, file or database work.
            MsgBox(d日付関係.和暦YM(m対象年月1日, False) & "分の引落しデータがありません。")
            Exit Sub
        End If
        '***振替日設定
        Dim 振替対象年月日 As Date = d日付関係.翌月または前月(m対象年月1日, 1) '来月
        ' The debit date starts one month after the target month, and one more month is added when
        ' the company's debit month setting converts to 1.
        If 1 = ToInt(mCashManager.mJisyaJoho.振替月_区分, False) Then
            振替対象年月日 = d日付関係.翌月または前月(振替対象年月日, 1)
        End If
        ' With a debit day of 30, the date keeps the first day of the computed month. A fixed
        ' debit day is set directly. Otherwise the user picks the date, and cancelling stops the
        ' export.
        If 30 = mCashManager.mJisyaJoho.振替日 Then
            '末日の場合は 前月末日とする
        ElseIf jis._pIs振替日は固定 Then
            振替対象年月日 = d日付関係.西暦YMD_Date日指定(振替対象年月日, mCashManager.mJisyaJoho.振替日)
        Else
            Dim dlg As New dlg売掛入金データ_振替日設定
            dlg.選択済み_振替日 = 振替対象年月日
            If dlg.ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
            振替対象年月日 = dlg.選択済み_振替日
        End If
        ' The agent object is created again with the final debit date, so the file name and the
        ' file contents use that date.
        jis = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, 振替対象年月日, False)
        '
        Dim oTxtFileName As String = ""
        ' The suggested extension is everything after the first dot of the agent's default name.
        ' For "abc.txt" that is "txt". A name without a dot falls back to the agent's default
        ' extension.
        oTxtFileName = jis.f_Make振替結果出力用Textファイル名()
        '****Dlg OpenFile:デフォルトのファイル名と拡張子を得る
        Dim sExt As String = jis._pIs振替結果出力用Textファイルのデフォルト拡張子
        If 0 < InStr(oTxtFileName, ".") Then
            sExt = Mid(oTxtFileName, InStr(oTxtFileName, ".") + 1)
        End If

        With クライアントForm.SaveFileDialog1
            .Title = "振替依頼情報を出力するフォルダとファイル名を指定してください。"
            .CheckPathExists = True
            ' An empty or missing saved folder is replaced by the desktop, and that choice is
            ' stored for later runs.
            If "" = PropIni.売掛入金管理_自動引落しText書出しフォルダ名 Then
                MsgBox("出力する場所は、「デスクトップ」を指定しました")
                PropIni.売掛入金管理_自動引落しText書出しフォルダ名 = fc.fファイル関係.デスクトップ_フォルダ名取得()
            ElseIf fc.fファイル関係.Isフォルダが存在(PropIni.売掛入金管理_自動引落しText書出しフォルダ名) = False Then
                MsgBox("出力するフォルダが存在しないので、「デスクトップ」を指定しました")
                PropIni.売掛入金管理_自動引落しText書出しフォルダ名 = fc.fファイル関係.デスクトップ_フォルダ名取得()
            End If
            .InitialDirectory = PropIni.売掛入金管理_自動引落しText書出しフォルダ名
            If "" = sExt Then
                .Filter = "全てのファイル(*.*)|*.*"
            Else
                .Filter = "振替依頼情報テキストデータ(*." & sExt & ")|*." & sExt & ""
            End If
            .FileName = oTxtFileName

            Dim isStopVerify As Boolean = False
            ' Keeps reopening the dialog until the agent accepts the chosen name. Cancelling the
            ' dialog ends the export without writing anything.
            While Not isStopVerify
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    oTxtFileName = .FileName

                    isStopVerify = jis.f_Verify振替結果出力用Textファイル名(oTxtFileName)
                    If isStopVerify = False Then Continue While

                    ' The chosen folder, without its trailing backslash, is stored as the next
                    ' default.
                    If 0 < InStrRev(.FileName, "\") Then
                        PropIni.売掛入金管理_自動引落しText書出しフォルダ名 = Mid(.FileName, 1, InStrRev(.FileName, "\") - 1)
                    End If
                Else
                    Exit Sub
                End If
            End While
        End With
        '
        If cV4_データ_売掛入金.Write口座振替用テキストデータ(m引落し情報作成済みデータ_リスト, 振替対象年月日, oTxtFileName) Then
            ' Records are marked as exported only after the text file is written. The marking runs
            ' under the database lock through dbUpdate振替情報出力済み.
            If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdate振替情報出力済み) Then
                '
                For Each data As cV4_データ_売掛入金 In m振替依頼情報出力済みデータ_リスト
                    ' In-memory state is updated only for the records the database update touched.
                    data._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み
                Next
                ' Counts differ when some exported records had no matching database row. The
                ' export still counts as done.
                If m引落し情報作成済みデータ_リスト.Count <> m振替依頼情報出力済みデータ_リスト.Count Then
                    MsgBox(m引落し情報作成済みデータ_リスト.Count & "件に対し、" & m振替依頼情報出力済みデータ_リスト.Count & "件を出力しました")
                End If

                ' A failure while copying the log only shows a message. The export and the
                ' database marks stay in place.
                Try
                    Dim logDirRoot As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("売掛入金管理ログ")
                    If fc.fファイル関係.Isフォルダが存在(logDirRoot) = False Then
                        fc.fファイル関係.フォルダを作成(logDirRoot)
                    End If
                    '
                    Dim logDir As String = ""
                    Dim dirSeq As Integer = 1
                    Dim dirName As String
                    ' Finds an unused folder name for today's date. If the plain name exists, "-2"
                    ' is tried, then "-3", and so on.
                    Do
                        dirName = "\依頼用_" & fc.d日付関係.__西暦YYYYMMDD_内部用(fc.d日付関係.当日())
                        If "" = logDir Then
                            logDir = logDirRoot & dirName
                        Else
                            dirSeq += 1
                            logDir = logDirRoot & dirName & "-" & dirSeq
                        End If
                    Loop While fc.fファイル関係.Isフォルダが存在(logDir)
                    fc.fファイル関係.フォルダを作成(logDir)
                    '
                    fc.fファイル関係.ファイルを複写(oTxtFileName, logDir & Mid(oTxtFileName, InStrRev(oTxtFileName, "\")))
                Catch ex As Exception
                    MsgBox("ログファイル書き込みエラーです" & " - " & ex.Message)
                End Try
                '
                Reload画面上のリスト(True)
                Exit Sub
            End If
        End If
        MsgBox("問題が発生し、処理が完了できませんでした")
    End Sub
    '
    Private Function dbUpdate振替情報出力済み(ByVal adoObj As cAdo) As Boolean
        ' Runs inside the database lock. It selects the stored rows whose update key is among the
        ' export targets, writes the exported state into each one, and collects the matching
        ' in-memory records.
        Dim isUpdated As Boolean = False
        '
        Dim sql As New cSqlString
        For Each d As cV4_データ_売掛入金 In m引落し情報作成済みデータ_リスト
            sql.Add(d.更新キー, True, "'", ",", "")
        Next
        ' An empty key list returns False, which the caller treats as a failed update.
        If 0 = sql.List.Length Then Return False
        '
        m振替依頼情報出力済みデータ_リスト.Clear()
        For Each Card As cAdo In New SelectUpdate(cV4_データ_売掛入金._TBL名, sql.Text("更新キー", False, False), adoObj)
            Dim st更新キー As String = Card.GetString("更新キー")
            For Each d As cV4_データ_売掛入金 In m引落し情報作成済みデータ_リスト
                If d.更新キー = st更新キー Then
                    ' The state column holds the number 2, a dot and the enum name of the exported
                    ' state.
                    Card.SetString("状態", 2 & "." & cV4_データ_売掛入金.en状態.振替依頼情報出力済み.ToString)
                    Card.Update()
                    m振替依頼情報出力済みデータ_リスト.Add(d)
                    Exit For
                End If
            Next
        Next
        ' Returns True after the loop even if no row matched. The caller detects that case by
        ' comparing list counts.
        isUpdated = True
        Return isUpdated
    End Function
    '========================================================================
    ''' <summary>
    ''' 口座振替え結果受領 ボタンClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btn振替結果情報取得Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Checks the company settings and saves pending edits first, as the export does. A failed
        ' save abandons the import.
        Dim isJisya自動引落設定あり As Boolean = cV4_データ_売掛入金.Check自社_自動引落し情報(mCashManager.mJisyaJoho)
        If isJisya自動引落設定あり = False Then Exit Sub
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                reset更新あり(True)
            Else
                Exit Sub
            End If
        End If
        Dim oTxtFileName As String = ""

        ' Counts records already cleared, so an empty target list can be explained as "everyone
        ' cleared" rather than "nothing exported".
        Dim is既にファイルに書き込み済み As Integer = 0
        Dim list全員_売掛入金データ As New List(Of cV4_データ_売掛入金)
        m引落し情報作成済みデータ_リスト.Clear()
        ' Every row's record goes to the reader, but only exported records with a positive amount
        ' count as expected results.
        For Each cli As c一覧表示_データクラス In m全利用者_一覧リスト
            With cli.売掛入金管理_データ
                list全員_売掛入金データ.Add(cli.売掛入金管理_データ)
                If ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み _
                OrElse ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済みから出力済みへ変更 Then
                    If 0 < ._p当月_請求金額 Then
                        m引落し情報作成済みデータ_リスト.Add(cli.売掛入金管理_データ)
                    End If

                ElseIf cli.売掛入金管理_データ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済み Then
                    is既にファイルに書き込み済み += 1
                End If
            End With
        Next

        ' With no expected results, one of two messages is shown and the file dialog never opens.
        If 0 = m引落し情報作成済みデータ_リスト.Count Then
            If 0 < is既にファイルに書き込み済み Then
                MsgBox(d日付関係.和暦YM(m対象年月1日, False) & "分は、全員が口座振替えの消込み処理済みです")
            Else
                MsgBox(d日付関係.和暦YM(m対象年月1日, False) & "分の振替依頼出力済み情報がありません")
            End If
            Exit Sub
        End If
        '
        Dim iJis As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, Nothing, False)
        '
        '****Dlg OpenFile:デフォルトのファイル名と拡張子を得る
        With クライアントForm.OpenFileDialog1
            .Title = "口座振替消込みテキストファイル名を指定してください。"
            .CheckPathExists = False
            .InitialDirectory = PropIni.売掛入金管理_自動引落しText書出しフォルダ名
            ' The filter extension is taken from the last dot of the agent's default clearing file
            ' name, including the dot. "name.csv" gives "*.csv"; with no dot, "*.txt" is used.
            Dim oName As String = iJis._pデフォルト_消込み用Textのファイル名
            Dim sExt As String = ".txt"
            If 0 < InStrRev(oName, ".") Then
                sExt = Mid(oName, InStrRev(oName, "."))
            End If
            sExt = "*" & sExt
            .Filter = "口座振替消込みテキストデータ(" & sExt & ")|" & sExt & _
                        "|全てのファイル(*.*)|*.*"
            .FileName = oName

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                oTxtFileName = .FileName
            Else
                Exit Sub
            End If
        End With
        Dim i消込み処理した利用者 As List(Of cV4_データ_売掛入金) = Nothing
        ' The reader receives the target month as a month-only integer, all records and the file.
        ' It returns the records it cleared through the last argument.
        If cV4_データ_売掛入金.Read口座振替消し込み用テキストデータ(d日付関係.西暦M_Int(m対象年月1日), list全員_売掛入金データ, oTxtFileName, i消込み処理した利用者) Then
            Dim str処理した利用者 As String = ""
            Dim textLine As Integer = -1
            For Each dt As cV4_データ_売掛入金 In i消込み処理した利用者

                textLine += 1
                ' Lists up to eleven names. With 15 cleared records, indexes 0 to 10 are listed,
                ' then at textLine 11 the loop adds "他 4 名" and stops.
                If 10 < textLine Then
                    str処理した利用者 &= vbCr & "　　　... 他" & (i消込み処理した利用者.Count - textLine) & " 名"
                    Exit For
                End If

                str処理した利用者 &= vbCr & "   " & dt.氏名 & " さん "
            Next
            ' The message, carry-over recalculation and log copy happen only when at least one
            ' record was cleared.
            If "" <> str処理した利用者 Then
                MsgBox(i消込み処理した利用者.Count & " 名の口座振替消し込みを行ないました。" & vbCr & str処理した利用者)
                cV4_データ_売掛入金.Calc利用者指定_前月_次月繰越分と保留分(m全利用者_売掛入金データ_リスト, "", Nothing)
                Try
                    Dim logDirRoot As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("売掛入金管理ログ")
                    If fc.fファイル関係.Isフォルダが存在(logDirRoot) = False Then
                        fc.fファイル関係.フォルダを作成(logDirRoot)
                    End If
                    '
                    Dim logDir As String = ""
                    Dim dirSeq As Integer = 1
                    Dim dirName As String
                    Do
                        dirName = "\消込用_" & fc.d日付関係.__西暦YYYYMMDD_内部用(fc.d日付関係.当日())
                        If "" = logDir Then
                            logDir = logDirRoot & dirName
                        Else
                            dirSeq += 1
                            logDir = logDirRoot & dirName & "-" & dirSeq
                        End If
                    Loop While fc.fファイル関係.Isフォルダが存在(logDir)

                    fc.fファイル関係.フォルダを作成(logDir)
                    '
                    fc.fファイル関係.ファイルを複写(oTxtFileName, logDir & Mid(oTxtFileName, InStrRev(oTxtFileName, "\")))
                Catch ex As Exception
                    MsgBox("ログファイル書き込みエラーです" & " - " & ex.Message)
                End Try
            End If
            i消込み処理した利用者 = Nothing
            Reload画面上のリスト(True)

            ' After the reload, the two debit checks run for the target month only and display any
            ' warnings.
            f_check自動引落し_振替済みも引落し金額不一致(m全利用者_売掛入金データ_リスト, d日付関係.西暦YM_Int(m対象年月1日), True)
            '12.)消込不能の場合
            f_check自動引落し_消込不能(m全利用者_売掛入金データ_リスト, d日付関係.西暦YM_Int(m対象年月1日), True)

        Else
            MsgBox("問題が発生し、処理が完了できませんでした")
        End If
    End Sub
    '=======================================================================
    ''' <summary>
    ''' 売掛入金管理：　状態を初期に戻す
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btn売掛入金管理_状態のリセットClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Pending edits are saved before the reset dialog opens. If the save fails, the reset is
        ' abandoned.
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                reset更新あり(True)
            Else
                Exit Sub
            End If
        End If
        '
        Dim form As New dlg売掛入金データ_状態のリセット
        With form
            ' The dialog gets the user rows, not the raw record list, and reaches the records
            ' through each row.
            .全利用者_売掛入金データ_リスト = m全利用者_一覧リスト
            '※自動引落しの月と売掛入金データの月が異なっていれば、売掛入金データの自動引落し情報は更新しない
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' After OK, every record is saved and the list is reloaded before carry-over is
                ' recalculated. The recalculated amounts are not saved here.
                cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(m全利用者_売掛入金データ_リスト, "")
                Reload画面上のリスト(True)

                '2017.2.4 fcPrjKaigoSS より同期
                cV4_データ_売掛入金.Calc利用者指定_前月_次月繰越分と保留分(m全利用者_売掛入金データ_リスト, "", Nothing)

            End If
        End With
    End Sub

    '========================================================================
    Private Sub btn一覧印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Print settings are passed through shared members of the dialog class, reset before each
        ' run. The list print ends at the current target month, with no user and no payment method
        ' chosen.
        cDlg印刷_売掛入金管理一覧.選択済み利用者Key = ""
        cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_終了 = m対象年月1日
        cDlg印刷_売掛入金管理一覧.選択済み支払い方法 = ""
        '
        cDlg印刷_売掛入金管理一覧.支払い方法_リスト = New List(Of cComboData)
        Dim 支払い方法選択リスト As List(Of String) = make支払い方法選択リスト()
        cDlg印刷_売掛入金管理一覧.支払い方法_リスト.Add(New cComboData("(全てを対象)", ""))
        For Each dt As String In 支払い方法選択リスト
            cDlg印刷_売掛入金管理一覧.支払い方法_リスト.Add(New cComboData(dt, dt))
        Next
        '
        mType印刷帳票 = en印刷_印刷帳票タイプ.一覧印刷
        ' mType印刷帳票, set just before, tells 利用者一覧リスト付き_ダイアログ_Closed which report to build when the
        ' dialog closes.
        Run.Show利用者一覧リスト付き_ダイアログ(New cDlg印刷_売掛入金管理一覧, True, False, False)
    End Sub

    Private Sub btn年次レポート印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cDlg印刷_売掛入金管理_年額レポート.選択済み利用者Key = ""
        cDlg印刷_売掛入金管理_年額レポート.選択済み支払い方法 = ""
        '
        cDlg印刷_売掛入金管理_年額レポート.支払い方法_リスト = New List(Of cComboData)
        Dim 支払い方法選択リスト As List(Of String) = make支払い方法選択リスト()
        cDlg印刷_売掛入金管理_年額レポート.支払い方法_リスト.Add(New cComboData("(全てを対象)", ""))
        For Each dt As String In 支払い方法選択リスト
            cDlg印刷_売掛入金管理_年額レポート.支払い方法_リスト.Add(New cComboData(dt, dt))
        Next
        '
        mType印刷帳票 = en印刷_印刷帳票タイプ.年額レポート
        Run.Show利用者一覧リスト付き_ダイアログ(New cDlg印刷_売掛入金管理_年額レポート, True, False, False)
    End Sub
    ''' <summary>
    ''' Chooses which report 利用者一覧リスト付き_ダイアログ_Closed builds after the shared dialog closes.
    ''' </summary>
    Private Enum en印刷_印刷帳票タイプ As Integer
        一覧印刷 = 0
        年額レポート = 1
    End Enum
    Private mType印刷帳票 As en印刷_印刷帳票タイプ
    ''' <summary>
    ''' Builds the chosen report into m印刷処理's page list and opens a preview of every page. Nothing
    ''' happens unless the dialog returned OK.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.OK Then
            Exit Sub
        End If
        ' A fresh page list is made before the print routine fills it, so pages from an earlier
        ' print are not shown again.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        ' The list report prints landscape and the yearly report portrait.
        Dim type As en.印刷_方向 = en.印刷_方向.よこ
        Dim paperTitle As String = ""
        Dim s対象年月開始 As Integer = d日付関係.西暦YM_Int(cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_開始)
        Dim s対象年月終了 As Integer = d日付関係.西暦YM_Int(cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_終了)
        paperTitle = "印刷ドキュメント"
        If mType印刷帳票 = en印刷_印刷帳票タイプ.年額レポート Then
            type = en.印刷_方向.たて
            '****年次報告書
            Dim eType As cV4_データ_売掛入金.en年額レポート_印刷タイプ = cV4_データ_売掛入金.en年額レポート_印刷タイプ.全事業所
            ' The option text picks the yearly report scope. "全利用者" is checked before "指定", and
            ' any other text keeps the whole-office default.
            If 0 < InStr(cDlg印刷_売掛入金管理_年額レポート.選択済みオプション_事業所全体_全利用者_指定利用者, "全利用者") Then
                eType = cV4_データ_売掛入金.en年額レポート_印刷タイプ.全利用者
            ElseIf 0 < InStr(cDlg印刷_売掛入金管理_年額レポート.選択済みオプション_事業所全体_全利用者_指定利用者, "指定") Then
                eType = cV4_データ_売掛入金.en年額レポート_印刷タイプ.指定利用者
            End If
            cV4_データ_売掛入金.PrintMain売掛入金管理年額レポート(eType, m全利用者_売掛入金データ_リスト, m全利用者_一覧リスト, _
                                           cDlg印刷_売掛入金管理_年額レポート.選択済み対象年月1日, cDlg印刷_売掛入金管理_年額レポート.選択済み利用者Key)
        Else
            ' The last argument is the inverse of the "print 0円" option, so True asks the routine
            ' to leave out zero-yen users.
            cV4_データ_売掛入金.PrintMain売掛入金管理一覧_印刷処理(m全利用者_売掛入金データ_リスト, m全利用者_一覧リスト, cDlg印刷_売掛入金管理一覧.選択済み利用者Key _
                                                , s対象年月開始, s対象年月終了 _
                                                , cDlg印刷_売掛入金管理一覧.選択済み支払い方法 _
                                                , PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷, Not PropIni.PrintOption売掛入金管理印刷_一覧表で0円は印刷する)
        End If

        ' Pages 0 to Count - 1 are previewed, covering everything the print routine added.
        Dim prv As New c印刷プレビュー(type, paperTitle)
        prv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub
    '
    Private Class cSortあかさたな順
        Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス)

        ''' <summary>
        ''' Orders rows by the user's kana name. A Nothing row sorts before any real row, and two
        ''' Nothing rows are equal.
        ''' </summary>
        Public Function Compare(ByVal x As c一覧表示_データクラス, ByVal y As c一覧表示_データクラス) As Integer Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then
                Return -1
            ElseIf x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class


End Class
