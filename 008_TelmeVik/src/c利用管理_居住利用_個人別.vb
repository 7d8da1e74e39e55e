' Shows and edits one resident's per-day extra charges for a chosen month, with one list row per
' day and charge columns shown six at a time. createRiyosyaList builds the rows from the shared
' charge cache, the schedule data and, in service-provision mode, the month's service records;
' refresh画面 then redraws headers and totals, and the list control fetches cell content through the
' MyRequest handlers. Edits change cached charge objects in place and mark them, and set更新情報
' redraws the row. InvokeSaveData later sorts every marked cache entry into add, change and delete
' lists, which dbUpdateProc writes under a lock.
Imports FcSystem1
Imports BrivariaCommon.Win32api.KeyEventManager
Imports TelmeVik.FirstCare_Common.MyDefine

Public Class c利用管理_居住利用_個人別
    Inherits c一覧表示_基本クラス

#Region " プライベート変数 "
    ''' <summary>
    ''' Holds FC.Isサービス提供モード. When True, every day becomes a row, the second column is filled from
    ''' service records, and the room and rent checks are skipped. When False, only days with a room
    ''' and a month rent record get rows.
    ''' </summary>
    Private mIs全エディション_ただし高齢者住宅版を除く As Boolean
    ''' <summary>
    ''' Number of charge columns visible at once. The label, button and total arrays are all sized
    ''' from it, and the scroll buttons move this window over mカラム_有料サービス_リスト one column at a time.
    ''' </summary>
    Private m一行当りの項目数 As Integer = 6
    Private クライアントForm As f利用管理_居住利用_個人別
#End Region


#Region " IMyDispCtl/IキャッシュDataクライアント のプロパティー/メソッドの実装 "
    Public Overrides ReadOnly Property 画面_背景Picture() As PictureBox
        Get
            Return クライアントForm.PictureBox1
        End Get
    End Property

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1
        End Get
    End Property


    ''' <summary>
    ''' The setter ignores null dates and keeps the replaced month in m直前の対象年月日 before storing the
    ''' new one.
    ''' </summary>
    Public Overrides Property 画面_基準年月() As Date
        Get
            Return Option基準年月
        End Get
        Set(ByVal Value As Date)
            If mAdo.isNullDate(Value) = True Then Exit Property
            m直前の対象年月日 = Option基準年月
            Option基準年月 = Value
        End Set
    End Property
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
#End Region


    ''' <summary>
    ''' The form and the data object exist before Run is told about the form, and initControls runs
    ''' with mIsIgnoreEvent set, so filling the month combo and wiring handlers do not rebuild the
    ''' list; the first rebuild happens in クライアントForm_Myプログラム開始.
    ''' </summary>
    Public Sub New()
        mIs全エディション_ただし高齢者住宅版を除く = FC.Isサービス提供モード
        クライアントForm = New f利用管理_居住利用_個人別
        If FC.Is居住モード Then

        Else
            クライアントForm.Label1.Visible = False
        End If
        If mIs全エディション_ただし高齢者住宅版を除く = True Then
            With クライアントForm
                .lbl外出_外泊状況.Text = "サービス"
            End With
        End If
        With クライアントForm
            AddHandler .Myサービス種類ボタン1.btnサービス種類Clicking, AddressOf クライアントForm_btnサービス種類Clicking
            AddHandler .Myサービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_btnサービス種類Click
        End With
        mData = New cデータ_付帯サービス_ダミー
        ' A fresh GUID gives the placeholder data object a non-empty update key.
        mData.更新キー = System.Guid.NewGuid.ToString

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Using New cWaitカーソル(クライアントForm, True)

            With クライアントForm

                Try
                    mIsIgnoreEvent = True

                    Call initControls()

                    mIsIgnoreRenew = True

                    mIsIgnoreRenew = False
                    mIsIgnoreEvent = False
                Catch ex As Exception
                    ' A failure during setup is shown with its stack trace, and construction still
                    ' completes.
                    MsgBox(
                        "利用管理 居住利用（月単位）画面 でエラー - " & ex.Message & vbCr & ex.StackTrace
                    )
                    If FC._IsDebug Then Stop
                End Try

            End With
        End Using
    End Sub

    Private Sub initControls()
        Dim i As Integer

        With クライアントForm

            .btn印刷.Visible = PropIni.IsDebug_利用管理_居住利用画面印刷

            ' The start month is the shared selected date, else the resident list's month, else
            ' today. Any date in the current month is replaced by today's date, so the first of
            ' this month becomes today.
            Dim wDate As Date = mFirstCare_共通情報.Selected付帯サービス_基準年月日
            If mAdo.isNullDate(wDate) Then
                wDate = m利用者リスト.RiyosyaListOptionNengetu
                If mAdo.isNullDate(wDate) Then wDate = FC.d日付関係.当日()
            End If
            If FC.d日付関係.西暦YM_Int(wDate) = FC.d日付関係.西暦YM_Int(FC.d日付関係.当日) Then
                wDate = FC.d日付関係.当日
            End If
            Me.画面_基準年月 = wDate

            .lblタイトル部屋情報.Text = ""
            .lbl姓.Text = ""
            .lbl姓_かな.Text = ""
            .lbl名.Text = ""
            .lbl名_かな.Text = ""
            c統計情報.MakeCombo基準年月(.cmb基準年月, FC.d日付関係.西暦YM_Int(Me.画面_基準年月))

            MyBase.mBtn保存 = .btn保存
            AddHandler .btn保存.Click, AddressOf Click_保存ボタン
            MyBase.mBtn印刷 = .btn印刷
            AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン

            Dim wLabelカラム名称(),
                wLabelカラム件数(),
                wLabelカラム金額() As Label
            Dim wBtn一括設定() As Button
            Dim wLeftS As Integer
            Dim wLeft As Integer
            Dim wColonW As Integer
            Dim w行間 As Integer
            Dim myKoumokuList() As My一覧SelectListコントロール付き.cExtraコントロール_定義
            Dim myKoumokuX As My一覧SelectListコントロール付き.cExtraコントロール_定義
            Dim wLeftEnd As Integer

            Dim wLabelc As Label
            Dim l As Label
            wLabelカラム名称 = {.Label28, .Label29, .Label32, .Label34, .Label33, .Label4}
            wLabelカラム件数 = {.Label3, .Label6, .Label10, .Label40, .Label42, .Label11}
            wLabelカラム金額 = {.Label22, .Label21, .Label18, .Label38, .Label41, .Label16}
            wBtn一括設定 = {.btn一括設定1, .btn一括設定2, .btn一括設定3, .btn一括設定4, .btn一括設定5, .btn一括設定0}

            ' Each column is 78 wide with a 13 gap, so columns step by 91. Header labels start at
            ' 270 (308 - 38) and combo buttons at 308, giving labels at 270, 361, 452 and buttons
            ' at 308, 399, 490. The back button sits 16 to the left of the first label, at 254.
            wLeftS = 78
            wLeftEnd = 308
            wLeft = wLeftEnd - 38
            w行間 = 13

            With .Button1
                .Left = wLeft - 16
            End With

            ' The arrays are copied into fields because refresh画面 and the bulk handlers index them
            ' by visible column, 0 to 5.
            ReDim mLabelカラム名称List(wLabelカラム名称.Length - 1)
            Array.Copy(wLabelカラム名称, mLabelカラム名称List, wLabelカラム名称.Length)
            For Each l In mLabelカラム名称List
                l.Text = ""
                l.Left = wLeft
                wLeft += wLeftS + w行間
            Next
            ReDim mLabelカラム件数List(wLabelカラム件数.Length - 1)
            Array.Copy(wLabelカラム件数, mLabelカラム件数List, wLabelカラム件数.Length)
            For Each wLabelc In mLabelカラム件数List
                wLabelc.Text = ""
            Next
            ReDim mLabelカラム金額List(wLabelカラム金額.Length - 1)
            Array.Copy(wLabelカラム金額, mLabelカラム金額List, wLabelカラム金額.Length)
            For Each wLabelc In mLabelカラム金額List
                wLabelc.Text = ""
            Next
            .Label11.Text = ""
            .Label16.Text = ""
            .Label15.Text = ""
            .lbl表示件数.Text = ""

            ' Bulk buttons start hidden. refresh画面 shows only those above a column whose price
            ' calculation unit is 固定.
            ReDim m一括設定ボタンList(wBtn一括設定.Length - 1)
            For i = 0 To wBtn一括設定.Length - 1
                m一括設定ボタンList(i) = wBtn一括設定(i)
                AddHandler m一括設定ボタンList(i).Click, AddressOf クライアントForm_btn一括設定Click
                m一括設定ボタンList(i).Visible = False
                m一括設定ボタンList(i).Left += -2
            Next

            ' Both radios share one handler that relabels every bulk button. The click handler
            ' later reads that label to decide between setting and clearing.
            AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
            AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
            wColonW = 18

            ' One MyComboButton definition is made per visible column. The list control creates
            ' the cells, and their items are filled on demand by クライアントForm_MyRequestボタン情報初期化,
            ' using the column index plus mカラム開始Index.
            ReDim myKoumokuList(m一行当りの項目数 - 1)
            For i = 0 To myKoumokuList.Length - 1

                myKoumokuX = New My一覧SelectListコントロール付き.cExtraコントロール_定義
                With myKoumokuX
                    .ctl = New MyComboButton
                    .ctl.Height = wColonW
                    .left = wLeftEnd
                    .width = wLeftS
                    .comboList = New cComboData() {}
                End With
                myKoumokuList(i) = myKoumokuX
                wLeftEnd += wLeftS + w行間
            Next
            .My一覧SelectListコントロール付き1._CreateControl(myKoumokuList, -2)

            ' An empty MyGradSelectList is placed exactly over the real list and brought to the
            ' front. refresh画面 removes it the first time it runs, so the real list shows only
            ' after the first full refresh.
            mDummyList = New MyGradSelectList
            クライアントForm.Controls.Add(mDummyList)
            With mDummyList
                .Left = クライアントForm.My一覧SelectListコントロール付き1.Left
                .Width = クライアントForm.My一覧SelectListコントロール付き1.Width
                .Height = クライアントForm.My一覧SelectListコントロール付き1.Height
                .Top = クライアントForm.My一覧SelectListコントロール付き1.Top
                .BeginUpdate()
                .EndUpadte()
                .BringToFront()
            End With

            AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン情報初期化, AddressOf クライアントForm_MyRequestボタン情報初期化
            AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン値, AddressOf クライアントForm_MyRequestボタン値
            AddHandler .My一覧SelectListコントロール付き1._MyButtonClicking, AddressOf クライアントForm_MyButtonClicking
            AddHandler .My一覧SelectListコントロール付き1._MyButtonClick, AddressOf クライアントForm_MyButtonClick

            AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
            AddHandler .Button1.Click, AddressOf クライアントForm_btn前へClick
            AddHandler .Button2.Click, AddressOf クライアントForm_btn次へClick
            .Button2.BringToFront()
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            If FC.Is居住モード Then
                .Myサービス種類ボタン1.Visible = False
            End If
        End With

    End Sub
    ''' <summary>
    ''' Runs when the screen opens. The month handler is called directly to build the first list,
    ''' because the combo was filled in initControls while events were ignored.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            初期処理前_コントロール全表示(New Control() {.btn印刷, .cmb基準年月, .Myサービス種類ボタン1})
            ' The month box lies over the date panel, which the form adds first.
            .lbl基準年月.BringToFront()
            .cmb基準年月.BringToFront()

            クライアントForm_cmb基準年月Click(.cmb基準年月, EventArgs.Empty)

        End With
    End Sub
    ''' <summary>
    ''' Rebuilds everything for the selected month. mIsIgnoreEvent blocks re-entry, including the
    ''' SelectedIndexChanged raised when the cancel path puts the combo back.
    ''' </summary>
    Private Sub クライアントForm_cmb基準年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent Then Exit Sub

        クライアントForm.PictureBox1.Focus()

        mIsIgnoreEvent = True
        ' If there are unsaved edits, the base class is asked first. If it cancels, the combo is
        ' reset to the item whose key date equals the current month, and nothing is rebuilt.
        If Me.IsUpdate Then
            Dim isCancel As Boolean = False
            カテゴリ別共通リスト_Clicking(isCancel)

            If isCancel Then
                mIsIgnoreEvent = True
                For Each item As cComboData In CType(sender, ComboBox).Items
                    If CDate(item.内部キー) = Me.画面_基準年月 Then
                        CType(sender, ComboBox).SelectedItem = item
                        Exit For
                    End If
                Next
                mIsIgnoreEvent = False
                Exit Sub
            End If
        End If

        ' The order matters: store the month, rebuild the rows, reload the list control, then
        ' redraw headers and totals, which read the rebuilt rows.
        Me.画面_基準年月 = CDate(CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー)
        createRiyosyaList()
        Reload画面上のリスト(True)
        refresh画面()
        mIsIgnoreEvent = False

        ' Only a different year-month is written back to the shared selection, so a day already
        ' chosen inside the same month is kept.
        If FC.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> FC.d日付関係.西暦YM_Int(Me.画面_基準年月) Then mFirstCare_共通情報.Selected付帯サービス_基準年月日 = Me.画面_基準年月

    End Sub
    ''' <summary>
    ''' Rebuilds mカラム_有料サービス_リスト (the charge columns) and m全利用者_居住利用リスト (one row per shown day of
    ''' the selected resident) for 画面_基準年月. It then hands the rows to Make初期データリスト and clears the
    ''' unsaved flag.
    ''' </summary>
    Private Sub createRiyosyaList()
        m日単位の翌月への複写あり_有料サービス_リスト.Clear()

        Dim 居住カテゴリ情報 As cデータ_利用者_スケジュール情報.cスケジュール情報
        Dim d対象年月日 = Me.画面_基準年月

        m部屋情報 = ""

        m居住情報 = New cデータ_利用者_スケジュール情報(d対象年月日, FC.d日付関係.月末(d対象年月日), 0, False)
        cデータ_登録_有料サービス.CreateCash(False)
        Me.mカラム_有料サービス_リスト.Clear()
        ' The filter depends on the mode: residence mode takes unspecified and senior-housing
        ' charges, service-provision mode takes unspecified and care-insurance service types, and
        ' any other mode takes all. The same value later sorts the cache list.
        Dim is区分別_サービス表示_基準年度 = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象
        If FC.Is居住モード Then
            is区分別_サービス表示_基準年度 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅
        ElseIf FC.Isサービス提供モード Then
            is区分別_サービス表示_基準年度 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類
        End If
        ' Outside residence and 小規模多機能 modes, a chosen service type keeps only charges whose
        ' 対象_サービス種類 matches it; 0 means no type is chosen. Monthly charges never become columns.
        For Each d In cデータ_登録_有料サービス.SortedList(is区分別_サービス表示_基準年度, False)
            If FC.Is居住モード Then
            Else
                If FC.Is小規模多機能版_認証済み Then
                Else
                    If 0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                    Else
                        If (FC.ToInt(d.対象_サービス種類, False) <> Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類) Then
                            Continue For
                        End If
                    End If
                End If
            End If

            If d._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then

            Else
                Me.mカラム_有料サービス_リスト.Add(d)
            End If
        Next
        Dim wIs初期加算入り = True


        Dim 選択サービス種類 As Integer = 0
        If FC.Is小規模多機能版_認証済み Then
            選択サービス種類 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
        End If

        ' Loads the month's charge cache. All later lookups and added placeholder entries go to
        ' this shared cache, which InvokeSaveData scans.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(FC.d日付関係.西暦YM_Int(d対象年月日))
        Dim sortedList = cデータ_居住利用.CashList_居住利用一覧用リスト.Sort_フリガナ(is区分別_サービス表示_基準年度)
        m全利用者_居住利用リスト = New List(Of c一覧表示_データクラス)


        ' With no selected resident, no rows are built and the list stays empty.
        If "" <> mFirstCare_共通情報.Selected利用者Key Then
            Dim 利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            m姓 = 利用者情報.Sei
            m姓_かな = 利用者情報.KanaSei
            m名 = 利用者情報.Mei
            m名_かな = 利用者情報.KanaMei

            ' Makes one pass per day of the month, for example 30 passes for a 30-day month.
            Dim wKariNissu = FC.d日付関係.日付D_Int(FC.d日付関係.月末(d対象年月日))
            For dayvalue As Integer = 1 To wKariNissu
                Dim d対象日付 = FC.d日付関係.西暦YM_Int2Date日指定(FC.d日付関係.西暦YM_Int(d対象年月日), dayvalue)

                居住カテゴリ情報 = Nothing
                居住カテゴリ情報 = m居住情報.Find利用者(利用者情報.PK_Key, d対象日付, False, False)

                ' In service-provision mode every day gets a row with an empty schedule entry.
                ' This keeps each row's index equal to its day minus one, which the record loops
                ' below rely on when they index rows by day.
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    居住カテゴリ情報 = New cデータ_利用者_スケジュール情報.cスケジュール情報
                Else
                    If 居住カテゴリ情報 Is Nothing Then
                        Continue For
                    End If
                    ' In the other modes a day needs a schedule entry with a room name, and the
                    ' room text is the floor plus the room.
                    If "" = 居住カテゴリ情報.部屋名称 Then
                        Continue For
                    End If
                End If
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    m部屋情報 = ""
                Else
                    m部屋情報 = 居住カテゴリ情報.フロア情報 & " " & 居住カテゴリ情報.部屋名称
                End If

                Dim 表示行 = New c一覧表示_データクラス
                With 表示行
                    .内部キー_FK_利用者 = 利用者情報.PK_Key
                    .よみ = 利用者情報.simeiKana
                    .Dis利用者名 = 利用者情報.simei
                    .利用者キャッシュデータ = 利用者情報
                    .居住利用_対象年月日 = d対象日付
                    .居住利用_利用者氏名 = 利用者情報.simei
                    .居住利用_居室情報 = m部屋情報
                    .居住利用_外出_外泊状況 = ""

                    If mIs全エディション_ただし高齢者住宅版を除く Then
                    Else
                        ' This is the month's rent lookup (the rent code on the month's first day). When no
                        ' rent record is found, the day gets no row at all.
                        Dim cashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(cデータ_登録_有料サービス.Make家賃キー(利用者情報.PK_Key, d対象年月日))
                        If cashData Is Nothing Then
                            Continue For
                        End If
                        .居住利用_家賃 = mAdo.Null2Int(CType(cashData.mData, cデータ_居住利用).単価)
                    End If


                    .居住利用_有料サービス_リスト = New List(Of cデータ_居住利用)
                    ' Each column gets a charge object for this day, found by the resident key,
                    ' the day in 西暦YMD form and the charge code joined with "_". A missing object
                    ' is created with count 0 and added to the shared cache. Every row therefore
                    ' holds one object per column, in column order, so bulk setting and cell edits
                    ' can index by column.
                    For Each c In mカラム_有料サービス_リスト
                        Dim t = 利用者情報.PK_Key & "_" & FC.d日付関係.西暦YMD(d対象日付) & "_" & c.課金コード
                        Dim cashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(t)

                        Dim t有料 As cデータ_居住利用 = Nothing
                        If cashData Is Nothing Then
                            t有料 = New cデータ_居住利用
                            With t有料
                                .Set利用者情報(利用者情報)
                                .対象年月 = FC.d日付関係.西暦YM_Int(d対象日付)
                                .日付 = FC.d日付関係.日付D_Int(d対象日付)
                                .Set有料サービス情報(c)
                                .個数 = 0
                            End With
                            cashData = New cデータ_居住利用.c一覧表示用データ
                            cashData.mData = t有料
                            cデータ_居住利用.CashList_居住利用一覧用リスト.Add(cashData, False)
                        Else
                            t有料 = CType(cashData.mData, cデータ_居住利用)
                        End If
                        .居住利用_有料サービス_リスト.Add(t有料)
                    Next
                    .居住利用_対象外の合計値 = 0
                    ' 居住利用_対象外の合計値 ends as the total of all this resident's cached entries, each
                    ' given its daily proration from the schedule data, minus the total of this
                    ' row's column entries.
                    For Each c In sortedList
                        If 利用者情報.PK_Key <> CType(c.mData, cデータ_居住利用).FK_利用者 Then Continue For

                        Dim d = CType(c.mData, cデータ_居住利用)

                        d.Set月単位の日割り情報(m居住情報)

                        .居住利用_対象外の合計値 += d._金額
                    Next
                    .居住利用_対象外の合計値 -= cデータ_居住利用.Calc合計金額(.居住利用_有料サービス_リスト)
                End With
                m全利用者_居住利用リスト.Add(表示行)
            Next

            ' In service-provision mode the row's second column is filled from this resident's
            ' actual-service records for the month.
            If mIs全エディション_ただし高齢者住宅版を除く Then


                Dim list介護福祉 As New List(Of c月間DB_データ)
                ' Records are selected by resident and by start time, from the month's first day
                ' to its last moment. Quotes in the resident key are doubled before the key goes
                ' into the filter.
                For Each drCurr As cAdo In New SelectAll("T_実績管理_居宅_月間", String.Format("[FK_利用者] = '{0}' And [サービス開始日時] Between '{1}' And '{2}'", Replace(利用者情報.PK_Key, "'", "''"), FC.d日付関係.西暦YMD(d対象年月日), FC.d日付関係.月末_最終時間(d対象年月日)), "", FC.AdoObj_Seq)
                    Dim d月間DB_データ As New c月間DB_データ
                    d月間DB_データ.LoadData_Ado(drCurr, en.プランまたは実績.実績)

                    ' Records from any office other than the own office configured for their
                    ' service type are skipped.
                    If d月間DB_データ.FK_サービス事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(d月間DB_データ.Intサービス種類) Then Continue For

                    Dim d日付int = FC.d日付関係.日付D_Int(d月間DB_データ.サービス開始日時)

                    ' Insurance records are limited by edition to the service type codes listed,
                    ' while non-insurance schedules pass. Initial-addition and
                    ' standalone-reduction rows are never counted, and welfare equipment is set
                    ' aside for the range loop below.
                    If d月間DB_データ.Is保険外_スケジュール Then
                    Else
                        If FC.Is複合型サービス版_認証済み Then
                            If 77 <> d月間DB_データ.Intサービス種類 Then Continue For
                        ElseIf FC.Is小規模多機能版_認証済み AndAlso 73 <> d月間DB_データ.Intサービス種類 AndAlso 75 <> d月間DB_データ.Intサービス種類 Then
                            Continue For
                        End If
                    End If
                    If d月間DB_データ.Is地域密着型_7X_初期加算行 Then Continue For
                    If d月間DB_データ.Is地域密着型_7X_減算独立行 Then Continue For

                    If d月間DB_データ.Is福祉用具 Then
                        list介護福祉.Add(d月間DB_データ)
                        Continue For
                    End If

                    ' The row is found from the record's start day. This works because in this
                    ' mode every day of the month has a row.
                    Dim d一覧表示_データクラス = m全利用者_居住利用リスト.Item(d日付int - 1)

                    ' In 小規模多機能 mode, each of the kind codes 1, 2, 6 and 3 adds its label only
                    ' when that label is not already in the day's text, and non-insurance records
                    ' add 保険外 the same way. Repeated records on one day therefore add each label
                    ' once. For example, empty text plus code 1 gives "・通い", trimmed to "通い"; a
                    ' second record with code 2 makes "通い・訪問".
                    If FC.Is小規模多機能版_認証済み Then
                        Dim 通い = ""
                        If "" = d一覧表示_データクラス.居住利用_居室情報 OrElse 0 = InStr(d一覧表示_データクラス.居住利用_居室情報, "通い") Then
                            If 1 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False) Then 通い = "・通い"
                        End If
                        Dim 訪問 = ""
                        Dim 訪問名称 = "訪問"
                        If FC.Is複合型サービス版_認証済み Then 訪問名称 = "訪介"
                        If "" = d一覧表示_データクラス.居住利用_居室情報 OrElse 0 = InStr(d一覧表示_データクラス.居住利用_居室情報, 訪問名称) Then
                            If 2 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False) Then 訪問 = "・" & 訪問名称
                        End If
                        Dim 宿泊 = ""
                        If "" = d一覧表示_データクラス.居住利用_居室情報 OrElse 0 = InStr(d一覧表示_データクラス.居住利用_居室情報, "訪看") Then
                            If 6 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False) Then 宿泊 = "・訪看"
                        End If

                        Dim s訪看 = ""
                        If "" = d一覧表示_データクラス.居住利用_居室情報 OrElse 0 = InStr(d一覧表示_データクラス.居住利用_居室情報, "宿泊") Then
                            If 3 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False) Then 宿泊 = "・宿泊"
                        End If
                        Dim 保険外 = ""
                        If d月間DB_データ.Is保険外_スケジュール Then
                            If "" = d一覧表示_データクラス.居住利用_居室情報 OrElse 0 = InStr(d一覧表示_データクラス.居住利用_居室情報, "保険外") Then
                                保険外 = "・保険外"
                            End If
                        End If

                        ' The usage count rises when no service type is chosen, or when the chosen
                        ' type pairs with the record's kind code as listed: 11 with 2, 13 with 6,
                        ' 15 with 1, 21 with 3.
                        If 0 = 選択サービス種類 OrElse (11 = 選択サービス種類 AndAlso 2 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False)) OrElse _
                            (13 = 選択サービス種類 AndAlso 6 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False)) OrElse _
                            (15 = 選択サービス種類 AndAlso 1 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False)) OrElse _
                            (21 = 選択サービス種類 AndAlso 3 = FC.ToInt(d月間DB_データ.対象_7X_小規模多機能_サービス種別, False)) Then
                            d一覧表示_データクラス.表示用_利用回数 += 1
                        End If
                        If FC.Is小規模多機能版_認証済み Then
                        ElseIf FC.Isサービス提供モード Then

                            If 0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 OrElse
                                c請求_基本.Get予防To居宅_サービス種類(d月間DB_データ.Intサービス種類) = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                                d一覧表示_データクラス.表示用_利用回数 += 1
                            End If
                        ElseIf FC.Is居住モード Then
                            d一覧表示_データクラス.表示用_利用回数 += 1
                        End If

                        Dim s = 保険外 & 訪問 & 宿泊 & 通い & s訪看
                        If "" <> s Then
                            d一覧表示_データクラス.居住利用_居室情報 &= s
                            ' Strips the leading "・" that appears when the text was empty before
                            ' the labels were added.
                            If "・" = Mid(d一覧表示_データクラス.居住利用_居室情報, 1, 1) Then
                                d一覧表示_データクラス.居住利用_居室情報 = Mid(d一覧表示_データクラス.居住利用_居室情報, 2)
                            End If
                        End If

                    Else
                        ' In other editions, each record's service code name plus a comma is
                        ' appended to the slot for its service type. The number of non-empty slots
                        ' then tells how many service types the day had.
                        d一覧表示_データクラス.居住利用_提供したサービス種類List(d月間DB_データ.Intサービス種類) &= d月間DB_データ.サービスコード名称 & ","

                        ' A non-insurance day-service record with a known non-insurance code also
                        ' appends its 保険外単独専用_サービス種類 text to the slot, after the comma.
                        If d月間DB_データ.Is保険外_スケジュール AndAlso d月間DB_データ.Is通所系スケジュール Then
                            Dim d99 = mCashManager.Get保険外サービス情報(d月間DB_データ.対象_99_保険外コード)
                            If "" <> d99.課金コード Then
                                d一覧表示_データクラス.居住利用_提供したサービス種類List(d月間DB_データ.Intサービス種類) &= d99.保険外単独専用_サービス種類
                            End If
                        End If

                        Dim sum = 0
                        For i = 0 To d一覧表示_データクラス.居住利用_提供したサービス種類List.Length - 1
                            If "" <> d一覧表示_データクラス.居住利用_提供したサービス種類List(i) Then
                                sum += 1
                            End If
                        Next
                        ' With one used slot, the text is this record's service code name. With
                        ' several, the short names of the used slots are joined by "・" inside
                        ' "［］", for example "［A・B］". A slot with a second comma part gets "自費"
                        ' appended, and a second part of "15", "16" or "72" first swaps the name
                        ' as written.
                        If sum <= 1 Then
                            d一覧表示_データクラス.居住利用_居室情報 = d月間DB_データ.サービスコード名称
                        Else
                            d一覧表示_データクラス.居住利用_居室情報 = ""
                            For i = 0 To d一覧表示_データクラス.居住利用_提供したサービス種類List.Length - 1
                                If "" = d一覧表示_データクラス.居住利用_提供したサービス種類List(i) Then Continue For

                                If "" <> d一覧表示_データクラス.居住利用_居室情報 Then
                                    d一覧表示_データクラス.居住利用_居室情報 &= "・"
                                End If
                                Dim サービス種類名 As String = c請求_基本.Getサービス種類名称(c請求_基本.Get予防To居宅_サービス種類(i), en.Getサービス種類名称_オプション.超短縮名)
                                Dim d名称() = Split(d一覧表示_データクラス.居住利用_提供したサービス種類List(i), ",")
                                ' ReDim Preserve makes index 1 exist even when the slot text
                                ' splits into fewer parts.
                                ReDim Preserve d名称(2)
                                If "" <> d名称(1) Then
                                    If "15" = d名称(1) Then
                                        サービス種類名 = "通所"
                                    ElseIf "16" = d名称(1) Then
                                        サービス種類名 = "通リハ"
                                    ElseIf "72" = d名称(1) Then
                                        サービス種類名 = "認通所"
                                    End If
                                    サービス種類名 &= "自費"
                                End If
                                d一覧表示_データクラス.居住利用_居室情報 &= サービス種類名
                            Next
                            d一覧表示_データクラス.居住利用_居室情報 = "［" & d一覧表示_データクラス.居住利用_居室情報 & "］"
                        End If


                        ' The count is recomputed from scratch for each record. It is the number
                        ' of used slots from 1 upward whose type, mapped from 予防 to 居宅, matches
                        ' the chosen type, or all used slots when no type is chosen.
                        d一覧表示_データクラス.表示用_利用回数 = 0
                        For i = 1 To d一覧表示_データクラス.居住利用_提供したサービス種類List.Length - 1
                            If "" <> d一覧表示_データクラス.居住利用_提供したサービス種類List(i) Then
                                If 0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 OrElse
                                    c請求_基本.Get予防To居宅_サービス種類(i) = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                                    d一覧表示_データクラス.表示用_利用回数 += 1
                                End If
                            End If
                        Next

                    End If
                Next
                ' Welfare equipment spans its start day to its end day. Each day in that range
                ' gets a leading tab once, which 行データ作成_一覧設定 and PrintBody show as "■", and a day
                ' with no other usage counts as one.
                If 0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 OrElse 17 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                    '////////福祉用具-------------------
                    For Each dr介護福祉 In list介護福祉
                        Dim 開始日付int = FC.d日付関係.日付D_Int(dr介護福祉.サービス開始日時)
                        Dim 終了日付int = FC.d日付関係.日付D_Int(dr介護福祉.サービス終了日時)

                        For i = 開始日付int To 終了日付int
                            Dim d一覧表示_データクラス = m全利用者_居住利用リスト(i - 1)
                            If Mid(d一覧表示_データクラス.居住利用_居室情報, 1, 1) <> vbTab Then
                                d一覧表示_データクラス.居住利用_居室情報 = vbTab & d一覧表示_データクラス.居住利用_居室情報
                                If 0 = d一覧表示_データクラス.表示用_利用回数 Then d一覧表示_データクラス.表示用_利用回数 = 1
                            End If
                        Next

                    Next

                End If

                ' For the month's medical records, 情報提供療養費 records are neither shown nor counted,
                ' ターミナルケア records are skipped, and every other record marks its day.
                If 0 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 OrElse 13 = Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then

                    For Each drCurr As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), mTBL.サービス開始日時Between(d対象年月日, Nothing) & "" _
                            & String.Format(" And [FK_利用者] = '{0}'", Replace(利用者情報.PK_Key, "'", "''")), "", FC.AdoObj_Seq)

                        Dim d月間DB_データ As New c医療_月間DB_データ
                        d月間DB_データ.LoadData_Ado(drCurr)

                        If d月間DB_データ._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                        ElseIf d月間DB_データ._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                            '解放ボタンはターミナルケア療養費関連に変更され、計上しないこととする
                            Continue For
                        Else

                            Dim d日付int = FC.d日付関係.日付D_Int(d月間DB_データ.サービス開始日時)

                            Dim d一覧表示_データクラス = m全利用者_居住利用リスト(d日付int - 1)
                            ' The first medical record of a day adds "(医療訪問看護)" to empty text, or
                            ' puts "(医療)・" in front of existing text, keeping any tab marker
                            ' first. For example, tab + "通所" becomes tab + "(医療)・通所". Later
                            ' records on the same day only raise the count.
                            If "" <> d一覧表示_データクラス.居住利用_居室情報 AndAlso 0 < InStr(d一覧表示_データクラス.居住利用_居室情報, "医療") Then
                            Else
                                Dim 居室情報 = d一覧表示_データクラス.居住利用_居室情報
                                Dim e = ""
                                If vbTab = Mid(居室情報, 1, 1) Then
                                    e = Mid(居室情報, 1, 1)
                                    居室情報 = Mid(居室情報, 2)
                                End If
                                If "" = 居室情報 Then
                                    d一覧表示_データクラス.居住利用_居室情報 = e & "(医療訪問看護)"
                                Else
                                    d一覧表示_データクラス.居住利用_居室情報 = e & "(医療)" & "・" & 居室情報
                                End If
                            End If
                            d一覧表示_データクラス.表示用_利用回数 += 1
                        End If

                    Next
                End If
            End If

        End If

        ' With a service type chosen, days without any counted usage are removed. Walking
        ' backwards keeps the remaining indices valid during removal.
        If 0 < Me.クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
            For i = m全利用者_居住利用リスト.Count - 1 To 0 Step -1
                Dim d一覧表示_データクラス = m全利用者_居住利用リスト(i)
                If 0 = d一覧表示_データクラス.表示用_利用回数 Then
                    m全利用者_居住利用リスト.RemoveAt(i)
                End If
            Next
        End If

        クライアントForm.My一覧SelectListコントロール付き1._ShowAllButton(False)
        Dim arr() As c一覧表示_データクラス = m全利用者_居住利用リスト.ToArray

        Make初期データリスト(arr)
        Me.IsUpdate = False

    End Sub
    ''' <summary>
    ''' Relabels every bulk button. クライアントForm_btn一括設定Click then decides between set and clear by
    ''' whether that label contains "設定".
    ''' </summary>
    Private Sub クライアントForm_radio一括関連Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            For Each btn In Me.m一括設定ボタンList
                If sender.Equals(.radio一括設定) Then

                    btn.Text = "一括設定"
                Else
                    btn.Text = "一括解除"
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' After confirmation, sets the count of the button's column to 1 (set) or 0 (clear) on every
    ''' row. set更新情報 is then applied per row, refreshing the screen only for the last row so the
    ''' list redraws once.
    ''' </summary>
    Private Sub クライアントForm_btn一括設定Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim btn As Button = CType(sender, Button)

        If MsgBox(btn.Text & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub


        Dim ddd_list As New List(Of cデータ_居住利用)
        Dim dd_y_list As New List(Of Integer)
        Dim arg一括設定 As Boolean
        arg一括設定 = (0 < InStr(btn.Text, "設定"))
        Dim btnColumnPosition As Integer
        For i1 As Integer = 0 To Me.m一括設定ボタンList.Length - 1
            If Me.m一括設定ボタンList(i1).Equals(sender) Then
                ' The button index is a visible column, so mカラム開始Index converts it to a charge
                ' column; for example, the third button with offset 2 edits column 4.
                btnColumnPosition = i1 + mカラム開始Index
                For i2 As Integer = 0 To Me.m全利用者_居住利用リスト.Count - 1
                    Dim C = Me.m全利用者_居住利用リスト(i2).居住利用_有料サービス_リスト(btnColumnPosition)
                    C.個数 = IIf(arg一括設定 = True, 1, 0)
                    ddd_list.Add(C)
                    dd_y_list.Add(i2)
                Next
            End If
        Next

        If 0 < dd_y_list.Count Then
            For i As Integer = 0 To ddd_list.Count - 1
                set更新情報(ddd_list(i), dd_y_list(i), IIf(i = ddd_list.Count - 1, True, False))
            Next

            ' When the first changed entry is marked for copying from the previous month and the
            ' action is a clear, entries with the same charge code are removed from
            ' m日単位の翌月への複写あり_有料サービス_リスト.
            If ddd_list(0)._最新_日単位のサービスで前月から複写の対象とする Then
                Dim kingakuYokouutushi_CurrentPageAttachKey As String = ddd_list(0).課金コード
                If arg一括設定 Then
                Else
                    Dim FlgSearchcashData As Boolean = False
                    For i As Integer = m日単位の翌月への複写あり_有料サービス_リスト.Count - 1 To 0 Step -1

                        Dim d = m日単位の翌月への複写あり_有料サービス_リスト(i)
                        If d.課金コード = kingakuYokouutushi_CurrentPageAttachKey Then
                            m日単位の翌月への複写あり_有料サービス_リスト.RemoveAt(i)
                        End If
                    Next
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Scrolls the window of charge columns by one. Going back stops at 0, and going forward stops
    ''' once the last column is visible; with 8 columns, for example, the offset reaches at most 2.
    ''' </summary>
    Private Sub クライアントForm_btn前へClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If 0 < mカラム開始Index Then mカラム開始Index -= 1
        refresh画面()
    End Sub

    Private Sub クライアントForm_btn次へClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If (mカラム開始Index + m一行当りの項目数) < mカラム_有料サービス_リスト.Count Then mカラム開始Index += 1
        refresh画面()
    End Sub
    ''' <summary>
    ''' Redraws everything above and below the list from stored fields and rows: resident name, room
    ''' text trimmed to 18 half-width characters, column titles and tooltips, scroll and bulk button
    ''' states, per-column totals and the grand total.
    ''' </summary>
    Private Sub refresh画面()

        With クライアントForm
            .My日付表示パネル1._My日付 = Me.Option基準年月

            .lbl姓.Text = m姓

            .lbl姓_かな.Text = m姓_かな

            .lbl名.Text = m名

            .lbl名_かな.Text = m名_かな

            .lblタイトル部屋情報.Text = FC.s文字関係.Mid_半角文字数指定(m部屋情報, 18, True)

            Dim i0 = 0
            For i0 = 0 To Me.mLabelカラム名称List.Length - 1
                Me.mLabelカラム名称List(i0).Text = ""
                .ToolTip1.SetToolTip(Me.mLabelカラム名称List(i0), "")
                .BringToFront()

            Next

            .Button2.BringToFront()

            Dim i As Integer
            For i = mカラム開始Index To mカラム_有料サービス_リスト.Count - 1
                Dim サービス行 = mカラム_有料サービス_リスト.Item(i)
                Dim name = サービス行.課金名称


                If 1 = Len(name) Then
                    name = "　　 " & name & " 　　"
                ElseIf 2 = Len(name) Then
                    name = "　　" & name & "　　"
                ElseIf 3 = Len(name) Then
                    name = "　 " & name & " 　"
                ElseIf 4 = Len(name) Then
                    name = "　" & name & "　"
                ElseIf 5 = Len(name) Then
                    name = " " & name & " "
                Else
                    name = Mid(name, 1, 6)
                End If
                mLabelカラム名称List(i - mカラム開始Index).Text = "［" & name & "］"
                ' The tooltip price shows, for 指定 units, the default amount or a note that it must
                ' be set. For other units it shows the amount adjusted for the month's days.
                Dim s単価 As String = " 単価："
                If サービス行._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.指定 Then
                    If サービス行.初期値あり Then
                        s単価 &= "初期値(" & Format(サービス行.デフォルト金額, "##,##0") & "円)"
                    Else
                        s単価 &= "(設定必要)"
                    End If
                Else
                    s単価 &= "(" & Format(サービス行._金額_日数調整後(Me.Option基準年月, -1), "##,##0") & "円)"
                End If
                Dim sYokouutushi As String = ""
                If PropIni.IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み Then
                    If サービス行.前月から複写の対象とする OrElse サービス行.日単位の翌月以降への一括複写対象とする Then
                        If FC.Is小規模多機能版_認証済み Then
                            sYokouutushi = "【一括展開で作成】"
                        End If
                    End If
                End If
                .ToolTip1.SetToolTip(
                    mLabelカラム名称List(i - mカラム開始Index),
                    "コード：(" & サービス行.課金コード & ") " & サービス行._p利用者請求書用課金名称 & vbCr _
                        & "課金単位：" & サービス行._p課金単位.ToString & "  " & sYokouutushi & vbCr _
                        & "料金計算単位：" & サービス行._p料金計算単位.ToString & s単価
                    )

                ' Stops after the sixth visible column. i then holds the last shown index, which
                ' the forward button test uses.
                If i - mカラム開始Index = mLabelカラム名称List.Length - 1 Then Exit For
            Next
            .Button1.Enabled = 0 < mカラム開始Index
            ' After Exit For, i is the offset plus 5, so forward stays enabled only while more
            ' columns remain. With 8 columns, offset 0 gives 5 < 7 (enabled) and offset 2 gives 7
            ' < 7 (disabled). When the loop runs out instead, i is past the end and forward is
            ' disabled.
            .Button2.Enabled = i < mカラム_有料サービス_リスト.Count - 1

            For i = 0 To m一括設定ボタンList.Length - 1
                Dim R As cデータ_登録_有料サービス = Nothing
                If mカラム開始Index + i < mカラム_有料サービス_リスト.Count Then
                    R = mカラム_有料サービス_リスト.Item(mカラム開始Index + i)
                End If
                m一括設定ボタンList(i).Visible = R IsNot Nothing _
                                    AndAlso R._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.固定


            Next

            Dim sum_total金額 As Integer

            sum_total金額 = 0
            Dim sum_計数() As Integer
            sum_計数 = New Integer(m一行当りの項目数 - 1) {}
            Dim sum_計金額() As Integer
            sum_計金額 = New Integer(UBound(sum_計数)) {}

            ' For each visible column, counts the rows whose entry has a count above 0 and sums
            ' their amounts. A row with fewer entries stops early.
            For Each d In m全利用者_居住利用リスト

                For i = 0 To sum_計数.Length - 1
                    If mカラム開始Index + i >= d.居住利用_有料サービス_リスト.Count Then Exit For

                    If 0 < d.居住利用_有料サービス_リスト.Item(mカラム開始Index + i).個数 Then
                        sum_計数(i) += 1
                        sum_計金額(i) += d.居住利用_有料サービス_リスト.Item(mカラム開始Index + i)._金額
                        sum_total金額 += d.居住利用_有料サービス_リスト.Item(mカラム開始Index + i)._金額
                    End If
                Next

            Next


            For i = 0 To Me.mLabelカラム件数List.Length - 1
                If mカラム開始Index + i >= mカラム_有料サービス_リスト.Count Then
                    mLabelカラム件数List(i).Text = ""
                    mLabelカラム金額List(i).Text = ""
                Else
                    mLabelカラム件数List(i).Text = "計 " & sum_計数(i) & " 件"
                    mLabelカラム金額List(i).Text = "\" & Format(sum_計金額(i), "##,##0")
                    mLabelカラム金額List(i).ForeColor = Color.Black
                    If sum_計金額(i) < 0 Then mLabelカラム金額List(i).ForeColor = Color.FromArgb(192, 0, 0)
                End If
            Next

            ' The grand total is recomputed from 表示データリスト with Calc合計金額 over each row's full
            ' charge list, not only the six visible columns. The running sum above is reset first.
            sum_total金額 = 0
            Dim 区分情報 As c一覧表示_データクラス
            For Each 区分情報 In 表示データリスト
                sum_total金額 += cデータ_居住利用.Calc合計金額(区分情報.居住利用_有料サービス_リスト)
            Next

            .Label15.Text = "\" & Format(sum_total金額, "##,##0")
            .Label15.ForeColor = Color.Black
            If sum_total金額 < 0 Then .Label15.ForeColor = Color.FromArgb(192, 0, 0)

            ' Removes the overlay from initControls, on the first refresh only.
            If mDummyList IsNot Nothing Then
                .My一覧SelectListコントロール付き1._ShowAllButton(False)
                クライアントForm.Controls.Remove(mDummyList)
                mDummyList = Nothing
            End If
            .My一覧SelectListコントロール付き1.Refresh()

            ' Print is enabled only while the list has items.
            .btn印刷.Enabled = (0 < .My一覧SelectListコントロール付き1.My一覧SelectList1.Items.Count)

        End With
    End Sub
    ''' <summary>
    ''' Marks one changed charge object and the screen as unsaved, then rebuilds that row's display
    ''' entry and replaces it at the same list index. Because the row is read from m全利用者_居住利用リスト at
    ''' that index, both indices must refer to the same day.
    ''' </summary>
    Private Sub set更新情報(ByVal iData As cデータ_居住利用, ByVal データ絶対位置_Index As Integer, Optional ByVal is画面更新あり As Boolean = True)

        iData.Is更新あり = True
        Me.IsUpdate = True
        Dim display = Me.m全利用者_居住利用リスト(データ絶対位置_Index)
        Dim cd As New c一覧ComboData(False, "", "  ", display.利用者キャッシュデータ.PK_Key)

        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        行データ作成_一覧設定(cd, display)
        クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.ListUpd(cd, データ絶対位置_Index)
        If is画面更新あり Then
            クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Refresh()
            refresh画面()
        End If

    End Sub
    ''' <summary>
    ''' Fills one cell's drop-down when the list control asks. The visible column index plus
    ''' mカラム開始Index selects the charge, and cells past the row's last entry are left as they are.
    ''' Each item's key is "price*count", which クライアントForm_MyButtonClicking splits again.
    ''' </summary>
    Private Sub クライアントForm_MyRequestボタン情報初期化( _
        ByVal cmbButton As MyComboButton, _
        ByVal データ絶対位置_Index As Integer, _
        ByVal カラムIndex As Integer _
        )

        If m全利用者_居住利用リスト Is Nothing Then Exit Sub

        カラムIndex += mカラム開始Index

        If カラムIndex >= m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト.Count Then Exit Sub

        Dim d As cデータ_居住利用 = m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト(カラムIndex)


        Dim CashData = mカラム_有料サービス_リスト.Item(カラムIndex)

        With cmbButton

            .Enabled = True
            ._MyIsクリックのトグル条件に非選択状態あり = True
            ._My非選択時_文字列 = "----"
            ._MyTag = CashData._p課金単位.ToString & "/" & CashData._p料金計算単位.ToString


            .SelectedIndex = -1
            .Items.Clear()

            ' For 固定 prices, the price is the month-adjusted amount. For 随時 charges with shown
            ' amounts, items run from 1 up to the count limit; if the stored count is above the
            ' limit, the second item carries that count instead and is selected. For example,
            ' limit 5, price 500, count 7 gives "\500" and "\500 * 7" (key "500*7"), with the
            ' second selected.
            If 0 < InStr(._MyTag, cデータ_登録_有料サービス.en料金計算単位.固定.ToString) Then
                Dim s単価 As String = ""
                Dim i単価 As Integer = CashData._金額_日数調整後(FC.d日付関係.西暦YM_Int2Date月末(d.対象年月), -1)
                Dim s件数 As Integer
                If 0 < InStr(cmbButton._MyTag, cデータ_登録_有料サービス.en課金単位.随時.ToString) _
                        AndAlso CashData.金額を表示しない = False Then


                    For s件数 = 1 To dlg利用管理詳細設定.制限個数
                        s単価 = "\" & Format(i単価, "##,##0")

                        If 1 = s件数 Then
                            .Items.Add(New cComboData(s単価, i単価 & "*" & s件数))
                        Else

                            If d.個数 > dlg利用管理詳細設定.制限個数 Then
                                Dim kakeru As String = " * "
                                ' Uses a tighter separator once the digits of price and count
                                ' together reach 8, for example price 123456 with count 12.
                                If 8 <= Len(CStr(i単価)) + Len(CStr(d.個数)) Then kakeru = "*"
                                .Items.Add(New cComboData(s単価 & kakeru & d.個数, i単価 & "*" & d.個数))

                                .SelectedIndex = s件数 - 1
                                Exit For
                            Else
                                .Items.Add(New cComboData(s単価 & " * " & s件数, i単価 & "*" & s件数))
                            End If
                        End If
                        If s件数 = d.個数 Then .SelectedIndex = s件数 - 1
                    Next

                Else

                    If CashData.金額を表示しない Then
                        s単価 = "該当"
                    Else
                        s単価 = "\" & Format(i単価, "##,##0")
                    End If
                    .Items.Add(New cComboData(s単価, i単価 & "*" & 1))
                    If 0 < d.個数 Then
                        .SelectedIndex = 0
                    End If
                End If
            Else

                ' For 指定 prices, the amount comes from the stored price when the count is above 0,
                ' else from the default if one exists. Otherwise it stays Integer.MinValue, and
                ' the isNullInt test decides whether price items are offered.
                Dim i単価 As Integer = -1
                Dim kingaku As Integer = Integer.MinValue
                Dim s単価 As String = "0"
                If 0 < d.個数 Then
                    kingaku = d.単価
                    i単価 = 0
                Else
                    If CashData.初期値あり Then kingaku = CashData.デフォルト金額
                End If

                If CashData.金額を表示しない = False _
                        AndAlso 0 < InStr(cmbButton._MyTag, cデータ_登録_有料サービス.en課金単位.随時.ToString) _
                        AndAlso mAdo.isNullInt(kingaku) = False Then

                    For s件数 = 1 To dlg利用管理詳細設定.制限個数
                        s単価 = "\" & Format(kingaku, "##,##0")
                        If 1 = s件数 Then
                            .Items.Add(New cComboData(s単価, kingaku & "*" & s件数))
                        Else
                            If d.個数 > dlg利用管理詳細設定.制限個数 Then
                                Dim kakeru As String = " * "
                                If 8 <= Len(CStr(kingaku)) + Len(CStr(d.個数)) Then kakeru = "*"
                                .Items.Add(New cComboData(s単価 & kakeru & d.個数, kingaku & "*" & d.個数))

                                .SelectedIndex = s件数 - 1
                                Exit For
                            Else
                                .Items.Add(New cComboData(s単価 & " * " & s件数, kingaku & "*" & s件数))
                            End If
                        End If
                        If s件数 = d.個数 Then .SelectedIndex = s件数 - 1
                    Next
                Else
                    If False = mAdo.isNullInt(kingaku) Then
                        s単価 = "\" & Format(kingaku, "##,##0")
                        .Items.Add(New cComboData(s単価, kingaku & "*" & 1))
                        If 0 < d.個数 Then
                            .SelectedIndex = 0
                        End If
                    End If
                End If
                ' "直接入力" always comes last, with key "0*1". Choosing it sets the price to 0, which
                ' makes クライアントForm_MyButtonClicking open the detail dialog.
                .Items.Add(New cComboData("直接入力", 0 & "*" & 1))
            End If

        End With
    End Sub
    ''' <summary>
    ''' Runs before a cell takes a choice. A pop-up menu pick is applied directly unless it leaves
    ''' the price at 0. Otherwise, for columns whose tag holds 指定 or 随時 (except 固定 columns with
    ''' hidden amounts), the detail dialog edits price, count and comment. Setting isCancel to True
    ''' tells the control not to apply its own selection, because the data is already updated.
    ''' </summary>
    Private Sub クライアントForm_MyButtonClicking(sender As MyComboButton, _
                                                 i絶対位置_Index As Integer, _
                                                 cd As cComboData, _
                                                 カラムidx As Integer, _
                                                 ByRef isCancel As Boolean)
        カラムidx += mカラム開始Index
        Dim d As cデータ_居住利用 = m全利用者_居住利用リスト(i絶対位置_Index).居住利用_有料サービス_リスト(カラムidx)


        If sender.Isポップアップメニューのクリック動作 Then
            Dim isDialog表示 As Boolean = False
            If cd Is Nothing Then
                d.個数 = 0
            Else
                ' Key "500*3" sets price 500 and count 3. A key without "*" still gets two parts
                ' from ReDim Preserve, and Math.Max raises its count to 1. An empty key keeps the
                ' price and sets the count to 0.
                Dim sを分解() = Split(cd.内部キー, "*")
                ReDim Preserve sを分解(1)

                Dim i件数 As Integer = Math.Max(1, FC.ToInt(sを分解(1), False))
                Dim i単価 As Integer = FC.ToInt(sを分解(0), True)

                If "" = cd.内部キー Then
                    i件数 = 0
                Else
                    d.単価 = i単価
                End If
                If 0 = d.単価 Then isDialog表示 = True
                d.個数 = i件数
            End If
            If Not isDialog表示 Then Exit Sub
        End If

        Dim CashData = mカラム_有料サービス_リスト.Item(カラムidx)

        With sender
            If 0 < InStr(._MyTag, "固定") AndAlso CashData.金額を表示しない Then

            ElseIf 0 < InStr(._MyTag, "指定") OrElse 0 < InStr(._MyTag, "随時") Then

                Dim dlg As New dlg利用管理詳細設定

                dlg利用管理詳細設定.見出し = "月日："
                Dim 見出し内容数字 = FC.d日付関係.西暦YM_Int2Date日指定(d.対象年月, d.日付)
                dlg利用管理詳細設定.見出し内容 = FC.d日付関係.和暦MD(見出し内容数字, False)

                dlg利用管理詳細設定.見出し表示色 = get曜日_表示色(見出し内容数字)
                dlg利用管理詳細設定.課金名称 = CashData.課金コード & " " & CashData.課金名称
                dlg利用管理詳細設定.Is削除ボタン_無効 = CashData._Is家賃

                ' 固定 locks the amount to the month-adjusted price, only 随時 allows a count to be
                ' entered, and rent charges cannot be deleted.
                dlg利用管理詳細設定.Is金額_入力不可 = (0 < InStr(._MyTag, "固定"))
                dlg利用管理詳細設定.Is個数_入力不可 = (0 = InStr(._MyTag, "随時"))


                dlg利用管理詳細設定.金額 = d.単価

                If dlg利用管理詳細設定.Is金額_入力不可 Then
                    dlg利用管理詳細設定.金額 = CashData._金額_日数調整後(FC.d日付関係.西暦YM_Int2Date月末(d.対象年月), -1)
                Else
                    If 0 = d.単価 Then
                        dlg利用管理詳細設定.金額 = 0
                        If CashData.初期値あり Then dlg利用管理詳細設定.金額 = CashData.デフォルト金額
                    End If
                End If
                dlg利用管理詳細設定.個数 = d.個数
                dlg利用管理詳細設定.コメント = d.コメント
                Dim ARet As DialogResult = dlg.ShowDialog(クライアントForm)
                dlg.Dispose()
                If ARet = Windows.Forms.DialogResult.Cancel Then
                    isCancel = True
                    Exit Sub


                Else

                    If dlg利用管理詳細設定.Is削除 Then
                        d.個数 = 0
                        If cd Is Nothing Then
                            isCancel = False
                            'clientFormで非選択状態で空白にされる

                        Else
                            isCancel = True 'clientFormで非選択状態で空白にされる
                        End If

                    Else
                        d.単価 = dlg利用管理詳細設定.金額
                        d.個数 = dlg利用管理詳細設定.個数
                        d.コメント = dlg利用管理詳細設定.コメント
                    End If
                    ' Delete and edit both end by redrawing the row through set更新情報, so the saved
                    ' marks are set before the cell is refreshed.
                    set更新情報(d, i絶対位置_Index, True)

                    isCancel = True
                End If

            End If
        End With

    End Sub
    ''' <summary>
    ''' Tells the list there is no value for cells past the row's last charge entry; other cells
    ''' keep the value passed in.
    ''' </summary>
    Private Sub クライアントForm_MyRequestボタン値(ByRef value As Object, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer, ByVal ctl As System.Windows.Forms.Control)
        カラムIndex += mカラム開始Index
        If カラムIndex >= m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト.Count Then
            value = Nothing
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' After a selection, 固定 columns get count 0 when nothing is selected, and otherwise at least
    ''' 1, keeping any larger count. Other columns rely on the data already set in the Clicking
    ''' handler. The row is then redrawn.
    ''' </summary>
    Private Sub クライアントForm_MyButtonClick(sender As Object, _
                                              ByVal データ絶対位置_Index As Integer, _
                                              cd As cComboData, _
                                              カラムIndex As Integer)
        カラムIndex += mカラム開始Index
        Dim d = m全利用者_居住利用リスト(データ絶対位置_Index).居住利用_有料サービス_リスト(カラムIndex)
        Dim btn As MyComboButton = CType(sender, MyComboButton)
        If 0 < InStr(btn._MyTag, "固定") Then
            If btn.SelectedItem Is Nothing Then
                d.個数 = 0
            Else
                Dim kingaku As String = btn.SelectedItem.内部キー
                d.個数 = Math.Max(d.個数, 1)
            End If
        Else
        End If


        set更新情報(d, データ絶対位置_Index, True)

    End Sub

    ''' <summary>
    ''' Builds the list entry for one row. A row without resident data becomes a blank entry with
    ''' key " "; otherwise the key is the day in 西暦YMD form.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        cd = New c一覧ComboData(False, "", "  ", " ")
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        cd = New c一覧ComboData(False, "", "  ", FC.d日付関係.西暦YMD(id.居住利用_対象年月日))

        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        行データ作成_一覧設定(cd, id)

    End Sub
    ''' <summary>
    ''' Sunday or a holiday takes one colour, Saturday another, and all other days black. The
    ''' holiday test is what colours a weekday holiday.
    ''' </summary>
    Private Function get曜日_表示色(ByVal yyyymmdd As Date) As Color
        Dim 曜日 As String = FC.d日付関係.曜日_カッコつき1文字(yyyymmdd)
        If 0 < InStr(曜日, "日") OrElse mCashManager.Holiday.IsHoliday(yyyymmdd) Then
            get曜日_表示色 = Color.FromArgb(165, 42, 42)
        ElseIf 0 < InStr(曜日, "土") Then
            get曜日_表示色 = Color.FromArgb(0, 0, 255)
        Else
            get曜日_表示色 = Color.Black
        End If

    End Function
    ''' <summary>
    ''' Draws one row: the date with its weekday at x=10, then the second column, then the row's
    ''' charge total right-aligned to end at 905.
    ''' </summary>
    Private Sub 行データ作成_一覧設定(ByRef cd As c一覧ComboData, _
                              ByVal id As c一覧表示_データクラス _
                               )

        Dim wLeftEnd As Integer

        Dim wColor As Color = Color.Black
        Dim wdStrX As String = ""
        Dim wTextColor As Color = wColor

        wLeftEnd = 10
        Dim 曜日Text As String
        Dim 曜日色 As Color = get曜日_表示色(id.居住利用_対象年月日)

        曜日Text = FC.d日付関係.曜日_カッコつき1文字(id.居住利用_対象年月日)
        Create表示項目(cd, FC.d日付関係.和暦MD(id.居住利用_対象年月日, False) & 曜日Text, wLeftEnd, 曜日色, False, False, 9)

        wdStrX = ""
        Dim wPen_色 As Color = wTextColor

        ' In service-provision mode, the day's service text from createRiyosyaList goes at x=98. A
        ' leading tab becomes a "■" 12 units to the left, and brackets and parentheses are dropped
        ' before the text is trimmed to 28 half-width characters.
        If Me.mIs全エディション_ただし高齢者住宅版を除く Then
            wdStrX = id.居住利用_居室情報
            wLeftEnd = 98
            If vbTab = Mid(wdStrX, 1, 1) Then

                Create表示項目(cd, "■", wLeftEnd - 12, PropIni.SS_FaceColor(17, en.定義_透明度.不透明, False), False, False, 9)

                wdStrX = Mid(wdStrX, 2)

            End If
            wdStrX = Replace(Replace(wdStrX, "(", ""), ")", "")
            wdStrX = Replace(Replace(wdStrX, "［", ""), "］", "")
            wdStrX = FC.s文字関係.Mid_半角文字数指定(wdStrX, 28, True)
            Create表示項目(cd, wdStrX, wLeftEnd, wPen_色, False, False, 9)

        Else
            ' In residence mode, the schedule entry at 00:00:01 of the day decides the text,
            ' checked in the order visit, consultation, outing, overnight stay. An overnight stay
            ' shows its start time on its first day, its end time on its last day, and only the
            ' word on the days between.
            Dim wEscapeK As cデータ_利用者_スケジュール情報.cスケジュール情報 = m居住情報.Find利用者(id.利用者キャッシュデータ.PK_Key, CDate(id.居住利用_対象年月日 & " 00:00:01"), False, False)
            If wEscapeK.Is面会 Then
                wPen_色 = Color.FromArgb(&H23, &HC0, &H4F)
                wdStrX = "面会 " & FC.d日付関係.時間HM(wEscapeK.面会_開始日時, False) & "～" & FC.d日付関係.時間HM(wEscapeK.面会_終了日時, False)
                wdStrX &= " " & FC.s文字関係.Mid_半角文字数指定(wEscapeK.面会者, 12, True)

            ElseIf wEscapeK.Is受診 Then
                wPen_色 = Color.FromArgb(&H88, &H88, &HFF)
                wdStrX = "受診 " & FC.d日付関係.時間HM(wEscapeK.受診_開始日時, False) & "～" & FC.d日付関係.時間HM(wEscapeK.受診_終了日時, False)
                If wEscapeK.受診料_払い済みフラグ Then
                    wdStrX &= "✓"
                Else
                    wdStrX &= "  "
                End If
                wdStrX &= FC.s文字関係.Mid_半角文字数指定(wEscapeK.受診先, 12, True)

            ElseIf wEscapeK.Is外出 Then
                wPen_色 = Color.FromArgb(0, &H80, 0)
                wdStrX = "外出 " & FC.d日付関係.時間HM(wEscapeK.外出_開始日時, False) & "～" & FC.d日付関係.時間HM(wEscapeK.外出_終了日時, False)
            ElseIf wEscapeK.Is外泊 Then
                wdStrX = "外泊 "
                wPen_色 = Color.FromArgb(&H80, 0, 0)
                If FC.d日付関係.西暦YMD(wEscapeK.外泊_開始日時) = FC.d日付関係.西暦YMD(id.居住利用_対象年月日) Then
                    wdStrX &= FC.d日付関係.時間HM(wEscapeK.外泊_開始日時, False) & "～"
                ElseIf FC.d日付関係.西暦YMD(wEscapeK.外泊_終了日時) = FC.d日付関係.西暦YMD(id.居住利用_対象年月日) Then
                    wdStrX &= "     ～" & FC.d日付関係.時間HM(wEscapeK.外泊_終了日時, False)
                End If
            End If

            wLeftEnd = 90
            Create表示項目(cd, wdStrX, wLeftEnd, wPen_色, False, False, 9)

        End If


        Dim to金額 As Integer = cデータ_居住利用.Calc合計金額(id.居住利用_有料サービス_リスト)

        wLeftEnd = 905
        show金額_右寄せ(cd, to金額, wLeftEnd, wTextColor, False)

    End Sub
    ''' <summary>
    ''' Draws the amount one character at a time from the right end leftwards, 7 units apart. For
    ''' example, "\1,200" puts "0" at left and "\" at left - 35.
    ''' </summary>
    Private Sub show金額_右寄せ(ByVal cd As c一覧ComboData,
                                ByVal kingaku As Integer,
                                ByVal left As Integer,
                                ByVal wColor As Color,
                                ByVal is太字 As Boolean)

        Dim space = 7

        Dim s = "\" & Format(kingaku, "##,##0")
        For i = Len(s) To 1 Step -1
            Create表示項目(cd, Mid(s, i, 1), left, wColor, is太字, False, 9)
            left -= space
        Next

    End Sub
    ''' <summary>
    ''' Right-aligns the amount in eight characters; 1200, for example, gives "  \1,200". Longer
    ''' texts lose their leftmost characters.
    ''' </summary>
    Private Function edit金額(ByVal kingaku As Integer) As String
        Return Right("        \" & Format(kingaku, "##,##0"), 8)
    End Function

    ''' <summary>
    ''' Scans the whole shared cache, not only the shown rows, and sorts marked entries: no update
    ''' key and count above 0 means add, a key and count above 0 means change, and a key and count 0
    ''' means delete. Entries with no key and count 0 are dropped, so placeholders from
    ''' createRiyosyaList that stayed at 0 are never written.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim isSuccess As Boolean = False

        m追加リスト = New List(Of cデータ_居住利用)
        m削除リスト = New List(Of cデータ_居住利用)
        m変更リスト = New List(Of cデータ_居住利用)

        For Each wCash In cデータ_居住利用.CashList_居住利用一覧用リスト.Sort_フリガナ( _
                cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)

            Dim cData As cデータ_居住利用 = CType(wCash.mData, cデータ_居住利用)
            With cData
                If .Is更新あり Then
                    If "" = .更新キー Then
                        If 0 < .個数 Then
                            cData.設定画面ID = "2"
                            m追加リスト.Add(cData)
                        Else
                        End If
                    Else
                        If 0 < .個数 Then
                            cData.設定画面ID = "2"
                            m変更リスト.Add(cData)
                        Else
                            m削除リスト.Add(cData)
                        End If
                    End If
                Else

                End If
            End With

        Next

        ' The locked DB update runs only when there is something to write; a save with nothing to
        ' write counts as success.
        If 0 < m追加リスト.Count OrElse
            0 < m変更リスト.Count OrElse
            0 < m削除リスト.Count Then
            isSuccess = FC.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc)
        Else
            isSuccess = True
        End If
        ' The cache's update marks, the copy list and the unsaved flag are cleared only after
        ' success, so a failed save keeps all edits pending.
        If isSuccess Then
            cデータ_居住利用.Reset更新あり()
            m日単位の翌月への複写あり_有料サービス_リスト.Clear()

            Me.IsUpdate = False
            'データをセットしたあとに更新スイッチをOffにする
        End If

        Return isSuccess

    End Function
    ''' <summary>
    ''' Runs inside the lock, using the add, change and delete lists that InvokeSaveData filled. Any
    ''' failed save or delete returns False at once.
    ''' </summary>
    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
        Dim result As Boolean = False

        With adoObj
            If 0 < m追加リスト.Count Then
                ' The insert recordset is opened with a filter on a null update key.
                .GetRs_Update(cデータ_居住利用._TBL名, "[更新キー] Is Null")
                For Each c As cデータ_居住利用 In m追加リスト
                    If Not c.SaveData_Ado(adoObj, True) Then Return False
                Next
            End If

            ' Changed rows are fetched with a key list built from their update keys, and each
            ' fetched row is matched back to its object by key.
            If 0 < m変更リスト.Count Then
                Dim s As New cSqlString
                For Each c As cデータ_居住利用 In m変更リスト
                    s.Add(c.更新キー, "'", ",", "")
                Next
                For Each rdWest In New SelectUpdate(cデータ_居住利用._TBL名, s.Text("更新キー", False, False), adoObj)
                    Dim 更新キー As String = rdWest.GetString("更新キー")
                    For Each c As cデータ_居住利用 In m変更リスト
                        If c.更新キー = 更新キー _
                        Then
                            If Not c.SaveData_Ado(rdWest, False) Then Return False
                            Exit For
                        End If
                    Next
                Next
            End If

            If 0 < m削除リスト.Count Then
                Dim s As New cSqlString
                For Each c As cデータ_居住利用 In m削除リスト
                    s.Add(c.更新キー, "'", ",", "")
                Next
                For Each rdWest In New SelectUpdate(cデータ_居住利用._TBL名, s.Text("更新キー", False, False), adoObj)
                    Dim 更新キー As String = rdWest.GetString("更新キー")
                    For Each c As cデータ_居住利用 In m削除リスト
                        If c.更新キー = 更新キー Then
                            If Not c.DeleteData_Ado(rdWest) Then Return False
                            Exit For
                        End If
                    Next
                Next
            End If
            ' Deleted objects lose their key, so if their count is raised again they are treated
            ' as new in a later save.
            For Each c As cデータ_居住利用 In m削除リスト
                c.更新キー = ""
            Next
            result = True
        End With
        Return result

    End Function

    ''' <summary>
    ''' Shows or hides the shared resident list as the form becomes visible or hidden.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' mIs画面切替え直前 is True only while the base class decides whether unsaved edits may be left.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    ''' <summary>
    ''' Shows the clicked resident. If the list month is in the combo and already selected, the
    ''' handler is called directly, because no SelectedIndexChanged would fire; otherwise selecting
    ''' the item raises the event.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then Exit Sub

        mFirstCare_共通情報.Selected利用者Key = PK_Riyosya
        Me.IsUpdate = False
        Dim is表示済み As Boolean = False
        If Not mAdo.isNullDate(m利用者リスト.RiyosyaListOptionNengetu) Then
            For Each item As cComboData In クライアントForm.cmb基準年月.Items
                If CDate(item.内部キー) = m利用者リスト.RiyosyaListOptionNengetu Then
                    If item.Equals(クライアントForm.cmb基準年月.SelectedItem) Then
                        クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, EventArgs.Empty)
                    Else
                        クライアントForm.cmb基準年月.SelectedItem = item
                    End If
                    is表示済み = True
                    Exit For
                End If
            Next
        End If
        ' A list month the page does not offer (its months end with 平成29年04月) shows the clicked resident in the page's month.
        If Not is表示済み Then クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, EventArgs.Empty)
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

    Private Sub クライアントForm_btnサービス種類Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
        カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    ''' <summary>
    ''' A new service type refilters both columns and rows, so the column window restarts at the
    ''' first column.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not mIsIgnoreEvent Then
            mカラム開始Index = 0
            createRiyosyaList()
            Reload画面上のリスト(True)
            refresh画面()
            mIsIgnoreEvent = False
        End If
    End Sub

#Region " Local項目のため分離中 "

    Public Class c一行_項目
    End Class

    ''' <summary>
    ''' Index of the first charge column shown. Visible column i maps to mカラム_有料サービス_リスト(mカラム開始Index
    ''' + i) and to the same position in each row's charge list.
    ''' </summary>
    Private mカラム開始Index As Integer = 0
    Private m直前の対象年月日 As Date

    ''' <summary>
    ''' Placeholder data object returned by Getデータ_基本.
    ''' </summary>
    Private mData As cデータ_付帯サービス_ダミー
    ''' <summary>
    ''' Suppresses the combo and service-type handlers during setup and while a handler is running.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean

    Private mIsIgnoreRenew As Boolean

    Private mIs画面切替え直前 As Boolean

    Private m居住情報 As cデータ_利用者_スケジュール情報
    Private m一括設定ボタンList(m一行当りの項目数 - 1) As Button
    Private mLabelカラム名称List(m一行当りの項目数 - 1),
            mLabelカラム件数List(m一行当りの項目数 - 1),
            mLabelカラム金額List(m一行当りの項目数 - 1) As Label

    ''' <summary>
    ''' Charge definitions shown as columns, in the order that every row's 居住利用_有料サービス_リスト follows.
    ''' </summary>
    Private mカラム_有料サービス_リスト As New List(Of cデータ_登録_有料サービス)
    ''' <summary>
    ''' Rows of the current screen, one per shown day. set更新情報 and the list handlers index it by the
    ''' list control's row position.
    ''' </summary>
    Private m全利用者_居住利用リスト As List(Of c一覧表示_データクラス)


    Private m姓 As String,
        m姓_かな As String,
        m名 As String,
        m名_かな As String

    Private m部屋情報 As String

    ''' <summary>
    ''' Cleared on each rebuild and after each save; a bulk clear removes entries from it by charge
    ''' code.
    ''' </summary>
    Private m日単位の翌月への複写あり_有料サービス_リスト As New List(Of cデータ_居住利用)

    Private mDummyList As MyGradSelectList

    ''' <summary>
    ''' Filled by InvokeSaveData and read by dbUpdateProc.
    ''' </summary>
    Private m追加リスト As List(Of cデータ_居住利用),
        m削除リスト As List(Of cデータ_居住利用),
        m変更リスト As List(Of cデータ_居住利用)

    Private mIs強制クリックモード As Boolean

    ''' <summary>
    ''' Print column widths, set in InvokePrintData before any page is laid out.
    ''' </summary>
    Private wid居住者名 As Integer,
            wid居室情報 As Integer,
            wid課金 As Integer,
            wid月単位計 As Integer,
            wid当月請求合計 As Integer

#End Region

#Region " Print "

    ''' <summary>
    ''' Prints once the base class agrees. Columns are split into groups by GetカラムList, and each
    ''' group prints on its own pages: a header on its first page and again every 33 rows, and one
    ''' footer after its last row. The number in the page footer is the group number.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean


        If MyBase.InvokePrintData Then

            Dim aカラムListList As New List(Of cデータ_登録_有料サービス())
            aカラムListList = c利用管理_居住利用_共通_全利用者.GetカラムList(mカラム_有料サービス_リスト)
            Dim p As New c印刷プレビュー(en.印刷_方向.よこ, "付帯サービス一覧表")
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            Dim pdList As New List(Of c印刷_Cell)

            Dim pc As Integer = 0
            Dim p_list1 As Integer = 1

            Me.wid居住者名 = 250
            Me.wid居室情報 = 300
            Me.wid課金 = 320
            Me.wid月単位計 = 250
            Me.wid当月請求合計 = 300

            Dim page_holz = 1
            Dim i利用者Key As String = mFirstCare_共通情報.Selected利用者Key
            For Each aカラムList In aカラムListList
                pdList = New List(Of c印刷_Cell)
                pc = 0
                PrintHeader(pdList, i利用者Key, aカラムList, pc, p_list1, page_holz, aカラムListList.Count)
                m印刷処理.PrintDataListOfList.Add(pdList)
                For i = 0 To m全利用者_居住利用リスト.Count - 1
                    ' A new page starts at rows 33, 66 and so on, never at row 0, which already
                    ' has its header.
                    If False = (i = 0) And i Mod 33 = 0 Then
                        pdList = New List(Of c印刷_Cell)
                        pc = 0

                        PrintHeader(pdList, i利用者Key, aカラムList, pc, p_list1, page_holz, aカラムListList.Count)
                        p_list1 += 1
                        m印刷処理.PrintDataListOfList.Add(pdList)

                    End If

                    PrintBody(pdList, aカラムList, m全利用者_居住利用リスト(i), pc)

                Next
                PrintFooter(pdList, aカラムList, pc, p_list1)

                page_holz += 1
            Next

            p.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
            Return True
        End If

    End Function
    ''' <summary>
    ''' Lays out the title, month, resident name and room, print date, a grey band, the column
    ''' header row and the page footer band. RefTop returns the bottom of the column header row,
    ''' where PrintBody starts.
    ''' </summary>
    Private Sub PrintHeader( _
                            ByVal pdList As List(Of c印刷_Cell), _
                            ByVal i利用者Key As String, _
                            ByVal aカラムList() As cデータ_登録_有料サービス, _
                            ByRef RefTop As Integer, _
                            ByVal PageNo As Integer, _
                            ByVal Page_holz_No As Integer, _
                            ByVal Page_holz_cnt As Integer _
                            )


        Dim pageWidth = m印刷処理.PrintableSize.Width
        Dim pd As New c印刷_Cell
        pdList.Add(pd)

        With pd
            .NoFrame = True
            .Text1 = "利用料金一覧表"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 50
            .width = pageWidth
            .height = 50
        End With
        Dim pfooter = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With pfooter
            .Fontsize = 10
            .top = 1700
            .NoFrame = True
            .Text1 = "P " & Page_holz_No
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = m印刷処理.PrintableSize.Width
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .Text1 = FC.d日付関係.和暦YM(画面_基準年月, False)
            .width = 250
            .height = 70
        End With
        Dim pdname = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdname
            .Fontsize = 12

            .width = 500
            .Text1 = mCashManager.Get利用者情報(i利用者Key).simei & " 様"
        End With
        pdname = pdname.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdname
            .Fontsize = 10
            .Text1 = m部屋情報
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .Text1 = "日単位／随時設定"
            .height = 40
        End With

        pdname = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

        With pdname
            .Text1 = "印刷日：" & FC.d日付関係.和暦YMD(FC.d日付関係.当日(), False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = pageWidth
        End With
        Dim pdhackline1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdhackline1
            .BackColor = mPrintBackColor_Gray
            .NoFrame = True
            .height = 20
            .width = pageWidth
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top += 50
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "月日"
            .width = wid居住者名
            .height = 50

        End With

        RefTop = pd.top + pd.height

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            If FC.Is小規模多機能版_認証済み Then
                .Text1 = "サービス"
            ElseIf FC.Is居住モード Then
                .Text1 = "外出・外泊状況"
            Else
                .Text1 = "サービス"
            End If
            .width = wid居室情報
        End With
        For Each c As cデータ_登録_有料サービス In aカラムList
            If c Is Nothing Then c = New cデータ_登録_有料サービス
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .Text1 = c.課金名称
                .width = wid課金
            End With
        Next
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .Text1 = "日／随時合計"
            .width = wid月単位計
        End With

        pdhackline1 = pdhackline1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdhackline1
            .top = 1650
        End With

        pd = pdhackline1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top += 10
            .BackColor = Color.Transparent
            If FC.Is居住モード Then
                .Text1 = mCashManager.Get自社情報.施設_名称
            Else
                .Text1 = mCashManager.Get自社情報.事業所名称
            End If
            .height = 40
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .left -= 800
            If FC.Is居住モード Then
                .Text1 = "TEL:" & mCashManager.Get自社情報.施設_TEL
            Else
                .Text1 = "TEL:" & mCashManager.Get自社情報.電話番号
            End If
            .width = 400
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            If FC.Is居住モード Then
                .Text1 = "FAX:" & mCashManager.Get自社情報.施設_FAX
            Else
                .Text1 = "FAX:" & mCashManager.Get自社情報.FAX番号
            End If
        End With

    End Sub

    ''' <summary>
    ''' Prints one day row at RefTop and moves RefTop down by 40. The second cell shows the 小規模多機能
    ''' service text, the residence schedule text, or the service text, where a tab marker prints as
    ''' a grey "■" over the cell.
    ''' </summary>
    Private Sub PrintBody( _
                 ByVal pdList As List(Of c印刷_Cell), _
                 ByVal aカラムList() As cデータ_登録_有料サービス, _
                 ByVal id As c一覧表示_データクラス, _
                 ByRef RefTop As Integer _
                )

        Dim pd As New c印刷_Cell
        pdList.Add(pd)

        With pd
            .NoFrame = False
            .Text1 = FC.d日付関係.和暦MD(id.居住利用_対象年月日, False) & FC.d日付関係.曜日_カッコつき1文字(id.居住利用_対象年月日)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = RefTop
            .width = wid居住者名
            .height = 40

        End With
        RefTop = pd.top + pd.height

        Dim pTh = m居住情報.Find利用者(id.利用者キャッシュデータ.PK_Key, CDate(id.居住利用_対象年月日 & " 00:00:01"), False, False)
        Dim s外出外泊情報 As String = ""
        Dim 事故復帰情報 As String = ""
        If FC.Is小規模多機能版_認証済み Then
            s外出外泊情報 = id.居住利用_居室情報
        ElseIf FC.Is居住モード Then
            If pTh.Is外出 Then
                s外出外泊情報 = "外出 " & FC.d日付関係.時間HM(pTh.外出_開始日時, False) & "～" & FC.d日付関係.時間HM(pTh.外出_終了日時, False)
            ElseIf pTh.Is外泊 Then
                s外出外泊情報 = "外泊 "
                If FC.d日付関係.西暦YMD(pTh.外泊_開始日時) = FC.d日付関係.西暦YMD(id.居住利用_対象年月日) Then
                    s外出外泊情報 &= FC.d日付関係.時間HM(pTh.外泊_開始日時, False) & "～"
                ElseIf FC.d日付関係.西暦YMD(pTh.外泊_終了日時) = FC.d日付関係.西暦YMD(id.居住利用_対象年月日) Then
                    s外出外泊情報 &= "     ～" & FC.d日付関係.時間HM(pTh.外泊_終了日時, False)
                End If

            ElseIf pTh.Is面会 Then
                s外出外泊情報 = "面会 " & FC.d日付関係.時間HM(pTh.面会_開始日時, False) & "～" & FC.d日付関係.時間HM(pTh.面会_終了日時, False)
            ElseIf pTh.Is受診 Then
                s外出外泊情報 = "受診 " & FC.d日付関係.時間HM(pTh.受診_開始日時, False) & "～" & FC.d日付関係.時間HM(pTh.受診_終了日時, False)
                If pTh.受診料_払い済みフラグ Then s外出外泊情報 &= " ✔"

            End If
        Else

            Dim wdStrX = id.居住利用_居室情報
            If vbTab = Mid(wdStrX, 1, 1) Then
                事故復帰情報 = "■"
                wdStrX = Mid(wdStrX, 2)

            End If
            wdStrX = "　" & wdStrX
            wdStrX = Replace(Replace(Replace(Replace(wdStrX, "［", ""), "］", ""), "(", ""), ")", "")
            s外出外泊情報 = FC.s文字関係.Mid_半角文字数指定(wdStrX, 22, True)
        End If

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = s外出外泊情報
            .FontSet(7, "ＭＳ ゴシック", False)
            .width = wid居室情報
        End With

        If "" <> 事故復帰情報 Then
            With pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                .NoFrame = True
                .FontColor = Color.FromArgb(160, 160, 160)
                .Text1 = 事故復帰情報
                .width = 0

            End With
        End If


        For i = 0 To aカラムList.Length - 1
            If aカラムList(i) Is Nothing Then aカラムList(i) = New cデータ_登録_有料サービス

            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                .FontSet(8, "ＭＳ ゴシック", False)
                Dim CashKiroku As cデータ_居住利用
                For Each CashKiroku In id.居住利用_有料サービス_リスト
                    If aカラムList(i).課金コード = CashKiroku.課金コード Then


                        ' Zero-amount entries print nothing. Counts above 1 print price × count,
                        ' for example "\500 × 3".
                        If 0 <> CashKiroku._金額 Then
                            If 1 < CashKiroku.個数 Then
                                .Text1 = "\" & Format(CashKiroku.単価, "##,##0") & " × " & CashKiroku.個数
                            Else
                                .Text1 = "\" & Format(CashKiroku._金額, "##,##0")
                            End If
                        End If
                    End If
                Next
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = wid課金

            End With

        Next

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            If 0 <> cデータ_居住利用.Calc合計金額(id.居住利用_有料サービス_リスト) Then
                .Text1 = "\" & Format(cデータ_居住利用.Calc合計金額(id.居住利用_有料サービス_リスト), "##,##0")
            End If
            .width = wid月単位計
        End With
    End Sub
    ''' <summary>
    ''' Prints the row count, a note that depends on the mode, per-column counts and amounts over
    ''' all rows (entries with count above 0), and the sum of the row totals.
    ''' </summary>
    Private Sub PrintFooter( _
                 ByVal pdList As List(Of c印刷_Cell), _
                 ByVal aカラムList() As cデータ_登録_有料サービス, _
                 ByRef RefTop As Integer, _
                 ByVal PageNo As Integer _
                )


        Dim pd As New c印刷_Cell
        pdList.Add(pd)

        With pd
            .NoFrame = False
            .Text1 = "表示件数：" & m全利用者_居住利用リスト.Count & " 件"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = RefTop
            .width = wid居住者名 + wid居室情報
            .height = 80

        End With
        If FC.Is居住モード Then
            With pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                .NoFrame = True
                .left += 300
                .FontSet(7, "ＭＳ ゴシック", False)
                .Text1 = "✔は受診料払い済み"
            End With

        Else
            ' The welfare equipment note appears only when one of the two listed service types has
            ' an own office.
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(17) _
                OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(67) Then
                With pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    .NoFrame = True
                    .left = pd.left
                    .FontSet(7, "ＭＳ ゴシック", False)
                    .Text1 = "※■は福祉用具です。"
                End With
            End If

        End If

        Dim i As Integer
        For i = 0 To aカラムList.Length - 1
            If aカラムList(i) Is Nothing Then aカラムList(i) = New cデータ_登録_有料サービス

            Dim s金額 As Integer = 0
            Dim s件数 As Integer = 0

            Dim mrManager As c一覧表示_データクラス
            For Each mrManager In m全利用者_居住利用リスト
                Dim m As cデータ_居住利用
                For Each m In mrManager.居住利用_有料サービス_リスト
                    If aカラムList(i).課金コード = m.課金コード And 0 < m.個数 Then
                        s金額 += m._金額
                        s件数 += 1
                    End If

                Next

            Next

            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd
                If 0 < s件数 Then .Text1 = "計" & FC.s文字関係.To文字列_半角文字数桁固定(CStr(s件数), 3, False) & " 件"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = wid課金
                .height = 40

            End With

            With pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
                If 0 <> s金額 Then .Text1 = "\" & Format(s金額, "##,##0")
            End With

        Next

        Dim 金額単位計件 As Integer = 0
        Dim 金額単位計 As Integer = 0
        Dim 該当件数 As Integer = 0

        ' The last cell shows the sum of each row's Calc合計金額 over all rows, not only the columns
        ' of this group.
        For Each mrManager In m全利用者_居住利用リスト
            If 0 <> cデータ_居住利用.Calc合計金額(mrManager.居住利用_有料サービス_リスト) Then 金額単位計件 += 1
            金額単位計 += cデータ_居住利用.Calc合計金額(mrManager.居住利用_有料サービス_リスト)
            該当件数 += mrManager.居住利用_行全体の合計金額
        Next
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            If 0 <> 金額単位計 Then .Text1 = "\" & Format(金額単位計, "##,##0")
            .width = wid月単位計
            .height = 80
        End With

    End Sub
#End Region


End Class
