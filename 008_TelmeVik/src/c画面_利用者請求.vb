''' <summary>
''' Computes monthly bills and receipts for service users, prints them, and can push the results
''' into receivables records. The constructor builds the form's control tables, filters the
''' service-type rows by which codes have a configured office, and wires the events. make初期_利用者リスト
''' turns the cached users into per-user jobs with error codes, and make利用者リスト projects those jobs
''' onto the visible list by kana index; selection changes flow back into m全体_利用者リスト. The 請求計算
''' button runs the calculation on the selected jobs, writes a history row and enables the output
''' buttons for printing, CSV export and the receivables update. The mIsIgnore flags are raised
''' around programmatic control changes so that the handlers do not rebuild state in the middle of
''' an update.
''' </summary>
Public Class c画面_利用者請求
    Inherits c画面_基本
    '-----------------------------------
    '   利用者請求書作成
    '-----------------------------------
    Public Const DB_TBL_NAME As String = "T_請求管理_請求手順_定義"
    ''' <summary>
    ''' Form owned by this screen; クライアントForm_Nothing releases it, and every handler reaches its
    ''' controls through this field.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者請求
    Private mFindStr As String = "[更新キー] Is Not Null"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [対象年月]"
    ''' <summary>
    ''' Definition row handed to the base class through Getデータ_基本; it also carries the working 対象年月
    ''' and the selected-user count shown on screen.
    ''' </summary>
    Private mData As cデータ_請求手順定義
    Private m請求JOBリスト() As cデータ_請求手順定義
    Private mYYYYMM As Integer
    ''' <summary>
    ''' Wrapper around the form's user list panel; its selection events are handled below through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents mコントロール_利用者一覧リスト As cObj利用者請求_利用者一覧
    ''' <summary>
    ''' These four arrays are index-aligned: entry i of each belongs to the same service row, and
    ''' row i is paired with mSyuruiList(i) and mYoboList(i).
    ''' </summary>
    Private mChkサービス種類List() As System.Windows.Forms.CheckBox
    Private mLblサービス種類List() As System.Windows.Forms.Label
    Private mLblサービス種類_人数List() As System.Windows.Forms.Label
    Private mLblサービス種類_金額List() As System.Windows.Forms.Label
    ''' <summary>
    ''' Care-side service code for each row, used both to build the serviceList flags and to read
    ''' per-code totals after calculation.
    ''' </summary>
    Private mSyuruiList() As Integer = {11, 12, 13, 14, 15, 16, 17, 31, 76, 72, 71, 99}
    ''' <summary>
    ''' Preventive-side code paired with the same row; where it equals the mSyuruiList entry, the
    ''' row has only one code and totals are taken once.
    ''' </summary>
    Private mYoboList() As Integer = {61, 62, 63, 64, 65, 66, 67, 34, 76, 74, 71, 99}
    ''' <summary>
    ''' Last page passed to dispページ, replayed by bc保存成功 to redraw the same page after a save.
    ''' </summary>
    Private mページ番号 As en.請求_画面ページ番号

    ''' <summary>
    ''' Lets dispページ run defaultコントロール表示 only on its first call.
    ''' </summary>
    Private mIs起動_初回 As Boolean = True

    Private mIs請求データ登録_初回 As Boolean = False
    ''' <summary>
    ''' While True, cmb請求対象年月 selection changes do not rebuild the user list.
    ''' </summary>
    Private mIsIgnoreComboEvent As Boolean = False
    ''' <summary>
    ''' While True, radio CheckedChanged events are ignored so programmatic switches between 一括 and
    ''' 個別 do not clear or reselect users.
    ''' </summary>
    Private mIsIgnoreValueChangeEvent As Boolean = False
    Private mIsIgnoreListEvent As Boolean = False
    Private mIsInitDone As Boolean = False
    Private mIsNoUpdateStatus As Boolean = False
    ''' <summary>
    ''' Previous month selection, restored when the category list cancels a month change.
    ''' </summary>
    Private mOldCmb対象年月 As cComboData

    Private mIs利用者選択中のイベント As Boolean = False

    Private mIs請求計算可能 As Boolean = False
    Private m計算用_請求JOB_利用者List() As cデータ_請求手順_利用者別
    Private m請求計算結果_利用者リスト As New List(Of c請求_利用者情報)
    Private m印刷_請求計算 As c印刷_利用者請求書

    ''' <summary>
    ''' Set True in initControls and cleared when any service checkbox is unchecked; the receivables
    ''' update refuses to run while it is False unless Shift is held.
    ''' </summary>
    Private mIs売掛入金管理へ反映可能 As Boolean

    ''' <summary>
    ''' Controls disabled through setDisabledControl; entries are only ever added, so
    ''' setEnabledControl re-enables every control that was ever disabled.
    ''' </summary>
    Private mDisabledList As List(Of System.Windows.Forms.Control)

    ''' <summary>
    ''' Guards bc保存成功 so the page is not redrawn while a screen switch is in progress.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Every valid user for the month, with selection and error state; m利用者リスト holds the subset
    ''' shown for the current kana index, using the same job objects.
    ''' </summary>
    Private m全体_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private m利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private mIsよみ_強制リフレッシュ As Boolean = True
    ''' <summary>
    ''' Kana index last used to filter the list; -1 until the first explicit index arrives, and
    ''' indexes 0 and 1 both show everyone.
    ''' </summary>
    Private mOldYomiIndex As Integer = -1
    Private is売掛入金データを再作成する As Boolean
    ''' <summary>
    ''' Receivables rows already stored for the selected month, loaded at the start of each
    ''' receivables update.
    ''' </summary>
    Private m当月請求分_登録済み_売掛入金データリスト As New List(Of cV4_データ_売掛入金)
    ''' <summary>
    ''' New receivables rows to create and existing rows to overwrite, both rebuilt from scratch on
    ''' each update.
    ''' </summary>
    Private m当月請求分_追加リスト As New List(Of cV4_データ_売掛入金)
    Private m当月請求分_更新リスト As New List(Of cV4_データ_売掛入金)

    ''' <summary>
    ''' Disables a control and remembers it, creating the list on first use; calling this twice for
    ''' one control stores it twice, which is harmless because re-enabling is idempotent.
    ''' </summary>
    Private Sub setDisabledControl(ByVal ctl As System.Windows.Forms.Control)
        If (mDisabledList Is Nothing) Then
            mDisabledList = New List(Of System.Windows.Forms.Control)
        End If
        mDisabledList.Add(ctl)
        ctl.Enabled = False
    End Sub
    ''' <summary>
    ''' Needs at least one prior setDisabledControl call so mDisabledList exists; dispページ reaches
    ''' that call through s_set請求計算ボタン_無効 before any calculation can finish.
    ''' </summary>
    Private Sub setEnabledControl()

        For Each aCtl As System.Windows.Forms.Control In mDisabledList
            aCtl.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Builds the row tables, adapts them to the licensed edition, enables only rows whose codes
    ''' have an office, and loads printing defaults from the saved settings.
    ''' </summary>
    Private Sub initControls()
        With クライアントForm
            ' The list wrapper is given the panel, scrollbar, tooltip and the header labels so it
            ' can draw rows in the form's own container.
            mコントロール_利用者一覧リスト = New cObj利用者請求_利用者一覧(.base対象者リスト.Parent, .base対象者リスト, .scrl対象者リスト, .ToolTip1, .lbl氏名01,
                                                                .lbl被保番号01, .lbl中止日付01, .lbl中止理由01)


            '***** 対象年月 
            Dim d As Date
            ' Initial reference month: on day 10 or earlier the previous month is used, because
            ' bills are usually made early in the following month.
            d = fc.d日付関係.当日()
            If (fc.d日付関係.日付D_Int(d) <= 10) Then
                ' DateSerial rolls month 0 back a year, so on day 8 of month 1 in year Y this
                ' gives month 12 of year Y-1.
                d = DateSerial(fc.d日付関係.西暦Y_Int(d), fc.d日付関係.西暦M_Int(d) - 1, 1)
            End If
            ' This first fill is replaced later, because defaultコントロール表示 clears and refills the
            ' same combo.
            Call c統計情報.MakeCombo基準年月(.cmb請求対象年月, fc.d日付関係.西暦YM_Int(d))
            With .cmb請求対象年月
                .DropDownHeight += 6
            End With

            Dim i As Integer
            '***** サービス種類 
            mChkサービス種類List = New System.Windows.Forms.CheckBox() {.chk訪問介護, .chk訪問入浴, .chk訪問看護, .chk訪問リハビリ, .chk通所介護, .chk通所リハビリ _
                                        , .chk用具貸与, .chk療養指導, .chk定期巡回, .chk認知通所, .chk夜間訪問 _
                                        , .chk保険外, _
                                        .chk医療訪問看護}
            ' The ReDim calls only size the arrays to the checkbox count; the literals below
            ' replace them with 13 entries in the same row order as the checkboxes.
            ReDim mLblサービス種類List(mChkサービス種類List.Length - 1)
            ReDim mLblサービス種類_人数List(mChkサービス種類List.Length - 1)
            ReDim mLblサービス種類_金額List(mChkサービス種類List.Length - 1)
            '*****
            mLblサービス種類List = New System.Windows.Forms.Label() {.lbl訪問介護, .lbl訪問入浴, .lbl訪問看護, .lbl訪問リハビリ, .lbl通所介護, .lbl通所リハビリ _
                                        , .lbl用具貸与, .lbl療養指導, .lbl定期巡回, .lbl認知通所, .lbl夜間訪問 _
                                        , .lbl保険外, _
                                        .lbl医療訪問看護}

            '*****
            mLblサービス種類_人数List = New System.Windows.Forms.Label() {.lbl訪問介護_人数, .lbl訪問入浴_人数, .lbl訪問看護_人数, .lbl訪問リハビリ_人数, .lbl通所介護_人数, .lbl通所リハビリ_人数 _
                                        , .lbl用具貸与_人数, .lbl療養指導_人数, .lbl定期巡回_人数, .lbl認知通所_人数, .lbl夜間訪問_人数 _
                                        , .lbl保険外_人数, _
                                        .lbl医療訪問看護_人数}
            ' Count and amount labels start empty and are filled only after a successful
            ' calculation.
            For i = 0 To mLblサービス種類_人数List.Length - 1
                mLblサービス種類_人数List(i).Text = ""
            Next
            '*****
            mLblサービス種類_金額List = New System.Windows.Forms.Label() {.lbl訪問介護_金額, .lbl訪問入浴_金額, .lbl訪問看護_金額, .lbl訪問リハビリ_金額, .lbl通所介護_金額, .lbl通所リハビリ_金額 _
                                        , .lbl用具貸与_金額, .lbl療養指導_金額, .lbl定期巡回_金額, .lbl認知通所_金額, .lbl夜間訪問_金額 _
                                        , .lbl保険外_金額, _
                                        .lbl医療訪問看護_金額}
            For i = 0 To mLblサービス種類_金額List.Length - 1
                mLblサービス種類_金額List(i).Text = ""
            Next

            .lbl合計.Text = ""

            ' Whether the usage-day calendar is printed is restored from the last saved print
            ' option.
            .chkご利用日を印刷する.Checked = PropIni.PrintOption利用者請求書_ご利用日カレンダーを印刷する


            ' The checkbox list has 13 rows but the code lists have 12, so with this flag the code
            ' 3 is appended to both lists to give the 13th row its code; otherwise that row is
            ' hidden.
            If (mWelnolio_PropIni.IsDebug_訪問看護_医療保険) Then
                ReDim Preserve mSyuruiList(UBound(mSyuruiList) + 1)
                mSyuruiList(UBound(mSyuruiList)) = 3
                ReDim Preserve mYoboList(UBound(mYoboList) + 1)
                mYoboList(UBound(mYoboList)) = 3
                .chk医療保険請求額を出力.Checked = PropIni.PrintOption医療利用者請求書_保険請求額を印刷する
            Else
                .chk医療訪問看護.Visible = False
                .lbl医療訪問看護.Visible = False
                .lbl医療訪問看護_人数.Visible = False
                .lbl医療訪問看護_金額.Visible = False
                ' Removing the last row shrinks the panel by one picture-box height plus 2 px, and
                ' the total label and its caption move up to sit just below it.
                .Panel1.Height -= .PictureBox2.Height + 2
                .lbl合計.Top = .Panel1.Top + .Panel1.Height + 4
                .Label27.Top = .lbl合計.Top
                .chk医療保険請求額を出力.Visible = False
            End If

            ' When codes 71 and 76 both have an office, the 療養指導 row's panel is hidden and the
            ' 夜間訪問 panel takes over its position.
            If ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(71) AndAlso "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(76)) Then
                .lbl療養指導.Parent.Visible = False
                .lbl夜間訪問.Parent.Location = .lbl療養指導.Parent.Location
            End If

            ' In the small-multifunction edition rows 1 up to the row before 保険外 are hidden; row 0
            ' is kept and reused for the single edition-specific service.
            If fc.Is小規模多機能版_認証済み Then
                Dim PictureBoxs() As System.Windows.Forms.PictureBox = New System.Windows.Forms.PictureBox() {.PictureBox10, .PictureBox15, .PictureBox16, .PictureBox12, .PictureBox17, .PictureBox19, .PictureBox18, .PictureBox7, .PictureBox23, .PictureBox22, .PictureBox3, .PictureBox21}
                ' The loop stops at 保険外, so PictureBoxs is read only for indexes 1 to 10 of its 12
                ' entries.
                For i = 1 To mChkサービス種類List.Length - 1
                    If (mChkサービス種類List(i).Equals(.chk保険外)) Then
                        Exit For
                    End If
                    mChkサービス種類List(i).Visible = False
                    mLblサービス種類List(i).Visible = False
                    mLblサービス種類_人数List(i).Visible = False
                    mLblサービス種類_金額List(i).Visible = False
                    PictureBoxs(i).Visible = False
                Next

                ' The composite edition needs an office for code 77; when it has one, the tables
                ' shrink to two rows, row 0 for the composite service and row 1 for 保険外.
                If fc.Is複合型サービス版_認証済み Then
                    If ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(77)) Then
                        ' ReDim without Preserve discards the earlier entries, so only indexes 0
                        ' and 1 are valid afterwards; index 1 is filled after the edition
                        ' branches.
                        ReDim mChkサービス種類List(1)
                        ReDim mLblサービス種類List(1)
                        ReDim mLblサービス種類_人数List(1)
                        ReDim mLblサービス種類_金額List(1)
                        mChkサービス種類List(0) = .chk訪問介護
                        mLblサービス種類List(0) = .lbl訪問介護
                        mLblサービス種類_人数List(0) = .lbl訪問介護_人数
                        mLblサービス種類_金額List(0) = .lbl訪問介護_金額

                        .chk訪問介護.Text = "複合型サービス"
                        .lbl訪問介護.Text = .chk訪問介護.Text
                        ' With only two rows, care and preventive codes are the same for both
                        ' rows, so totals for codes 77 and 99 are each counted once.
                        mSyuruiList = New Integer() {77, 99}
                        mYoboList = New Integer() {77, 99}
                    Else
                        If (fc.IsUnitTesting = False) Then
                            MsgBox("複合型サービスの認証済みですが、" & vbCr & "自社サービスに事業所が設定されていません")
                        End If
                    End If
                Else
                    ' The small-multifunction service is offered when either its care code 73 or
                    ' its preventive code 75 has an office.
                    If ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(73) OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(75)) Then
                        ReDim mChkサービス種類List(1)
                        ReDim mLblサービス種類List(1)
                        ReDim mLblサービス種類_人数List(1)
                        ReDim mLblサービス種類_金額List(1)
                        mChkサービス種類List(0) = .chk訪問介護
                        mLblサービス種類List(0) = .lbl訪問介護
                        mLblサービス種類_人数List(0) = .lbl訪問介護_人数
                        mLblサービス種類_金額List(0) = .lbl訪問介護_金額

                        .chk訪問介護.Text = "小規模多機能居宅介護"
                        .lbl訪問介護.Text = .chk訪問介護.Text
                        ' Row 0 now maps to 73 on the care side and 75 on the preventive side, so
                        ' the calculated total for that row adds both codes.
                        mSyuruiList = New Integer() {73, 99}
                        mYoboList = New Integer() {75, 99}

                        ' The deduction wording option is relabelled for this edition, then hidden
                        ' and left unchecked; printing reads its Checked state into the
                        ' small-multifunction print flag.
                        .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Text = "医療系の介護保険サービスを併せて利用する場合のみ医療費控除対象額を印刷する"

                        .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked = PropIni.請求オプション_小規模多機能版_医療系サービスと併用の時のみ医療費控除対象額を印刷
                        .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Visible = False
                        .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked = False

                    Else
                        If (fc.IsUnitTesting = False) Then
                            MsgBox("小規模多機能居宅介護の認証済みですが、" & vbCr & "自社サービスに事業所が設定されていません")
                        End If
                    End If

                End If
                ' Row 1 is the 保険外 row in every small-multifunction layout and is moved left to
                ' line up with row 0.
                mChkサービス種類List(1) = .chk保険外
                .chk保険外.Left = mChkサービス種類List(0).Left
                mLblサービス種類List(1) = .lbl保険外
                mLblサービス種類_人数List(1) = .lbl保険外_人数
                mLblサービス種類_金額List(1) = .lbl保険外_金額
            Else
                ' Outside the small-multifunction edition the deduction wording is printed by
                ' default.
                .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked = True
            End If


            With mCashManager.Get自社情報()
                ' Each row is enabled when either its care code or its preventive code has an
                ' office; for example the first row is enabled if code 11 or code 61 has one.
                For i = 0 To mSyuruiList.Length - 1
                    Dim b As Boolean = ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(mSyuruiList(i)) OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(mYoboList(i)))
                    ' In the elderly-housing edition the 保険外 row does not depend on office
                    ' settings, so it is always enabled there.
                    If (mChkサービス種類List(i).Equals(クライアントForm.chk保険外) AndAlso fc.Is高齢者住宅版_認証済み) Then
                        '保険外課金分は、自費サービスとは別 - 事業所情報とは独立している
                        b = True
                    End If
                    If (mWelnolio_PropIni.IsDebug_訪問看護_医療保険) Then
                        If (mChkサービス種類List(i).Equals(クライアントForm.chk医療訪問看護)) Then
                            b = True
                        End If
                    End If

                    ' Enabled rows start checked, so a first calculation covers every available
                    ' service; disabled rows have their captions greyed out.
                    mChkサービス種類List(i).Enabled = b
                    If (mChkサービス種類List(i).Enabled = False) Then
                        mLblサービス種類List(i).ForeColor = Color.FromArgb(200, 200, 200)
                        mLblサービス種類_金額List(i).ForeColor = mLblサービス種類List(i).ForeColor
                        mLblサービス種類_金額List(i).ForeColor = mLblサービス種類List(i).ForeColor
                    Else
                        mChkサービス種類List(i).Checked = True
                    End If
                Next
            End With

            ' The screen opens in bulk mode, where the kana selector has no effect and is
            ' disabled.
            .radio一括.Checked = True
            .MySelectYomi1.Enabled = False

            .lbl選択利用者数.Text = " "
            .lbl表示利用者数.Text = " "

            ' A non-null selection list is needed because defaultコントロール表示 iterates it when
            ' restoring an individual selection.
            If (PropRes.Selected利用者請求書_個別_利用者選択リスト Is Nothing) Then
                PropRes.Selected利用者請求書_個別_利用者選択リスト = New List(Of String)
            End If
            ' If every print target was saved as off, all four are turned back on so a print run
            ' always has something to output.
            If (PropRes.Selected利用者請求書_印刷対象_請求書 = False AndAlso PropRes.Selected利用者請求書_印刷対象_請求書_控え = False AndAlso PropRes.Selected利用者請求書_印刷対象_領収書 = False AndAlso PropRes.Selected利用者請求書_印刷対象_領収書_控え = False) Then
                PropRes.Selected利用者請求書_印刷対象_請求書 = True
                PropRes.Selected利用者請求書_印刷対象_請求書_控え = True
                PropRes.Selected利用者請求書_印刷対象_領収書 = True
                PropRes.Selected利用者請求書_印刷対象_領収書_控え = True
            End If
            ' In debug runs the default of all four targets is narrowed to the receipt only.
            If (PropRes.Selected利用者請求書_印刷対象_請求書 AndAlso PropRes.Selected利用者請求書_印刷対象_請求書_控え AndAlso PropRes.Selected利用者請求書_印刷対象_領収書 AndAlso PropRes.Selected利用者請求書_印刷対象_領収書_控え) Then
                If (fc._IsDebug) Then
                    PropRes.Selected利用者請求書_印刷対象_請求書 = False
                    PropRes.Selected利用者請求書_印刷対象_請求書_控え = False
                    PropRes.Selected利用者請求書_印刷対象_領収書 = True
                    PropRes.Selected利用者請求書_印刷対象_領収書_控え = False
                End If
            End If
            .chk請求書.Checked = PropRes.Selected利用者請求書_印刷対象_請求書
            .chk請求書_控.Checked = PropRes.Selected利用者請求書_印刷対象_請求書_控え
            .chk領収書.Checked = PropRes.Selected利用者請求書_印刷対象_領収書
            .chk領収書_控.Checked = PropRes.Selected利用者請求書_印刷対象_領収書_控え

            .chk引き落とし日印字.Checked = False
            ' The debit date and its two wording boxes stay disabled until the debit-date checkbox
            ' is ticked.
            .date引落日.Enabled = .chk引き落とし日印字.Checked
            .txt引き落とし日文言１.Enabled = False
            .txt引き落とし日文言２.Enabled = False


            ' The invoice and receipt remark boxes share one position; the radio buttons decide
            ' which of the two is visible.
            .radio請求書_備考.Checked = True
            .txt請求書_備考.Text = mCashManager.mJisyaJoho.請求_請求書備考
            .txt領収書_備考.Text = mCashManager.mJisyaJoho.請求_領収書備考
            .txt領収書_備考.Left = .txt請求書_備考.Left
            .txt領収書_備考.Top = .txt請求書_備考.Top

            .chk医療費控除の金額を印刷する.Checked = True

            .date請求日._My日付 = fc.d日付関係.当日()
            .txt住所1.MaxLength = 100
            .txt住所2.MaxLength = 100


            Dim s As String = ""
            ' Name, postal code, prefecture, city, address lines and phone are loaded from the
            ' company record, matching what Set請求書用_名称や住所など saves at print time.
            mCashManager.mJisyaJoho.Get請求書用_名称や住所など(s, .txt名称.Text, .my郵便番号._My郵便番号, .hist都道府県._Myデータ取得または設定, .hist市区町村._Myデータ取得または設定, .txt住所1.Text, .txt住所2.Text, .My電話番号._My電話番号)

            .btnCSV.Visible = True

            Dim bln As Boolean = False
            ' The medical-deduction check panel is offered, outside the trial mode, when code 11
            ' has an office, or when 17 or 67 has one together with some other code from 11 to 98
            ' other than 43 and 46.
            If False = fc.Is体験版ボタン押下による体験版モード Then
                If ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(11)) Then
                    bln = True
                ElseIf ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(17) OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(67)) Then
                    For i = 11 To 98
                        If (17 = i OrElse 67 = i) Then
                        ElseIf (43 = i OrElse 46 = i) Then
                        Else
                            If ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i)) Then
                                bln = True
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
            .btn医療費控除利用者存在チェック.Parent.Visible = bln

            ' The first-visit addition check panel is visible when code 11 or 61 has an office;
            ' the constructor only forces it visible through an ini debug flag.
            .btn初回加算の算定利用者をチェック.Parent.Visible = ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(11) OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(61))

            .chk金額０円でも印刷する.Checked = PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷

            .btn売掛入金管理へ反映.Visible = PropIni.IsDebug_口座振替
            ' Each new screen starts with the receivables update allowed; unchecking a service row
            ' clears this.
            mIs売掛入金管理へ反映可能 = True


            ' Handlers are attached after the rows were checked above, so initial checking never
            ' clears mIs売掛入金管理へ反映可能.
            For Each ctlChk As System.Windows.Forms.CheckBox In mChkサービス種類List
                If (ctlChk IsNot Nothing) Then
                    AddHandler ctlChk.CheckedChanged, AddressOf クライアントForm_chkサービス種類Click
                End If
            Next
        End With
        ' Controls stay hidden until クライアントForm_Myプログラム開始 shows them again.
        Call 初期処理前_コントロール非表示()
    End Sub
    ''' <summary>
    ''' The order matters: mData must exist before InvokeClearData, initControls must fill the row
    ''' tables before AddHandler_Sub wires them, and both ignore flags stay raised until program
    ''' start.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f利用者請求
        ' Registers the form with the shared runner and marks it loaded.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The base class lists the form's bound controls, and mData is built from that list for
        ' the definition table.
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()

        mData = New cデータ_請求手順定義(itemList, DB_TBL_NAME)

        クライアントForm.btn医療費控除利用者存在チェック.Parent.Visible = False

        クライアントForm.btn初回加算の算定利用者をチェック.Parent.Visible = False
        ' The first-visit check button gets its handler only when the ini debug flag is on;
        ' otherwise the panel stays hidden here.
        If (PropIni.IsDebug_利用者請求書_訪問介護初回加算対象者チェック) Then
            クライアントForm.btn初回加算の算定利用者をチェック.Parent.Visible = True
            AddHandler クライアントForm.btn初回加算の算定利用者をチェック.Click, AddressOf クライアントForm_btn初回加算の算定利用者をチェックClick
        End If

        ReDim m請求JOBリスト(-1)

        Dim aJobAry_ユーザ() As cデータ_請求手順_利用者別 = {}

        ' An empty job array is set so mData never holds a null user-job list before the first
        ' calculation.
        mData.請求JOB_利用者List = aJobAry_ユーザ
        ' InvokeClearData runs with value-change events suppressed so resetting the key does not
        ' trigger radio handlers.
        mIsIgnoreValueChangeEvent = True
        Call InvokeClearData()
        mIsIgnoreValueChangeEvent = False
        initControls()
        Call AddHandler_Sub()
        ' Left raised on purpose; クライアントForm_Myプログラム開始 lowers both flags once the first page is
        ' drawn.
        mIsIgnoreValueChangeEvent = True
        mIsIgnoreComboEvent = True
    End Sub

    ''' <summary>
    ''' Makes the controls visible, draws the registration page, syncs the remark boxes, and only
    ''' then lets combo and radio events through.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' CSV and the deduction recheck group are passed in as exceptions to the show-all step;
        ' the group is hidden again just after.
        Dim ctlList() As System.Windows.Forms.Control = {クライアントForm.btnCSV, クライアントForm.gb医療費控除再チェック}
        Call 初期処理前_コントロール全表示(ctlList)
        クライアントForm.gb医療費控除再チェック.Visible = False
        dispページ(en.請求_画面ページ番号.請求データ登録)
        With クライアントForm
            .txt請求書_備考.Visible = .radio請求書_備考.Checked
            .txt領収書_備考.Visible = Not .txt請求書_備考.Visible
        End With
        mIsIgnoreComboEvent = False
        mIsIgnoreValueChangeEvent = False
    End Sub

    ''' <summary>
    ''' Only the registration page is handled; it disables the output buttons, runs the default
    ''' setup once, and shows the step buttons in their registration-page colours.
    ''' </summary>
    Private Sub dispページ(ByVal iPageNo As en.請求_画面ページ番号)
        mページ番号 = iPageNo
        With クライアントForm
            Select Case iPageNo
                Case en.請求_画面ページ番号.請求データ登録
                    s_set請求計算ボタン_無効()
                    ' The default setup runs only on the first call, with value-change events
                    ' suppressed, so later page redraws keep the user's choices.
                    If mIs起動_初回 Then
                        mIs起動_初回 = False
                        mIsIgnoreValueChangeEvent = True
                        defaultコントロール表示()
                        mIsIgnoreValueChangeEvent = False
                    End If
                    ' The step button is disabled but painted with its selected colours, so it
                    ' looks like the active step.
                    With .btn請求対象の計算
                        .Enabled = False
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My通常_右下枠色 = ._My選択中_右下枠色
                        .Refresh()
                    End With
                    ' The print step is disabled and drawn in plain grey-on-white until a
                    ' calculation succeeds.
                    With .btn帳票類の印刷
                        .Enabled = False
                        ._My無効_文字色 = Color.FromArgb(200, 200, 200)
                        ._My無効_表面色 = Color.White
                        ._My無効_左上枠色 = ._My通常_左上枠色
                        ._My通常_右下枠色 = ._My通常_右下枠色
                        .Refresh()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Returns whatever DeleteAllJob reports, so False means the stored jobs could not all be
    ''' removed.
    ''' </summary>
    Private Function cleanup請求データ() As Boolean
        Dim isOK As Boolean = mData.DeleteAllJob()
        Return isOK
    End Function

    ''' <summary>
    ''' Restores the last mode and month, fills the month and office combos, rebuilds the user list,
    ''' and reapplies the previous individual selection.
    ''' </summary>
    Private Sub defaultコントロール表示()
        Dim cmbList() As cComboData
        Dim selData As cComboData
        Dim yyyymm As Integer
        With クライアントForm
            .radio一括.Checked = Not PropRes.Selected利用者請求書_個別
            .radio個別.Checked = PropRes.Selected利用者請求書_個別
            cmbList = makeCmb対象年月()
            ' Month choice: a saved month wins; otherwise day 12 onward uses the current month and
            ' day 11 or earlier uses the previous month.
            yyyymm = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -1))
            If Not mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日) Then
                yyyymm = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日)
            Else
                If fc.d日付関係.日付D_Int(fc.d日付関係.当日()) > 11 Then
                    yyyymm = fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日()))
                End If
            End If
            selData = Nothing
            ' Items are added newest first; if no item matches yyyymm, the last item, which is the
            ' oldest month, is selected instead.
            With .cmb請求対象年月.Items
                .Clear()
                For Each aData As cComboData In cmbList
                    .Add(aData)
                    If fc.ToInt(aData.内部キー, False) = yyyymm Then
                        selData = aData
                    End If
                Next
            End With
            .cmb請求対象年月.SelectedItem = selData
            If selData Is Nothing Then
                .cmb請求対象年月.SelectedIndex = .cmb請求対象年月.Items.Count - 1
            End If
            makeCmb事業所情報()
            ' Builds the full list for the chosen month; in bulk mode every error-free user is
            ' preselected inside this call.
            make初期_利用者リスト(Nothing)
            If PropRes.Selected利用者請求書_個別 Then
                ' Each saved user key selects the matching job in the full list, restoring the
                ' last individual choice.
                If PropRes.Selected利用者請求書_個別_利用者選択リスト IsNot Nothing AndAlso 0 < PropRes.Selected利用者請求書_個別_利用者選択リスト.Count Then
                    For Each fkRiyosya As String In PropRes.Selected利用者請求書_個別_利用者選択リスト
                        cデータ_請求手順_利用者別.Select利用者(m全体_利用者リスト, fkRiyosya, True)
                    Next
                End If
            End If
            ' Passing -1 keeps the previous kana index, so the visible subset matches what the
            ' user last filtered.
            make利用者リスト(-1)
            ' Bulk mode selects everything, while individual mode only refreshes the counts for
            ' the restored selection.
            If Not PropRes.Selected利用者請求書_個別 Then
                selectAllList()
            Else
                disp選択済み_件数()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Recounts selected jobs across the full list, not just the visible subset, and enables 請求計算
    ''' only when at least one is selected.
    ''' </summary>
    Private Sub disp選択済み_件数()
        With クライアントForm
            ' Before the list wrapper exists, nothing is counted and the labels are left
            ' unchanged.
            If mコントロール_利用者一覧リスト Is Nothing Then
            Else
                With mData
                    .選択中の利用者数 = 0
                    クライアントForm.btn請求計算.Enabled = False
                    For Each aJob As cデータ_請求手順_利用者別 In m全体_利用者リスト
                        With aJob
                            If .Is選択済み Then
                                mData.選択中の利用者数 += 1
                                クライアントForm.btn請求計算.Enabled = True
                            End If
                        End With
                    Next
                End With
                .lbl選択利用者数.Text = " " & mData.選択中の利用者数 & "名"
                ' The second label shows the size of the full list, so filtering by kana does not
                ' change it.
                .lbl表示利用者数.Text = " " & m全体_利用者リスト.Count & "名"
            End If
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' No field checks are needed for this screen, so saving is always allowed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
        End With
        Return True
    End Function

    ''' <summary>
    ''' Shows the shared category list while the form is visible and hides it otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub クライアントForm_My請求JOBリストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        With クライアントForm
            カテゴリ別共通リスト_Clicking(isCancel)
        End With
    End Sub

    ''' <summary>
    ''' Selects every row in the wrapper and every job in the full list, then refreshes the counts
    ''' and the 請求計算 button.
    ''' </summary>
    Private Sub selectAllList()
        mコントロール_利用者一覧リスト.SelectAll()
        cデータ_請求手順_利用者別.SelectAll利用者(m全体_利用者リスト, False, False, True)
        disp選択済み_件数()
    End Sub

    ''' <summary>
    ''' Clears both the wrapper rows and the job flags, so nothing remains selected in any kana
    ''' page.
    ''' </summary>
    Private Sub selectClear()
        mコントロール_利用者一覧リスト.SelectClear()
        cデータ_請求手順_利用者別.SelectClear利用者(m全体_利用者リスト)
        disp選択済み_件数()
    End Sub

    ''' <summary>
    ''' On a month change, asks the category list for permission, resets to bulk mode, reloads users
    ''' for the new month and disables outputs from the previous calculation.
    ''' </summary>
    Private Sub クライアントForm_cmb請求対象年月_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreComboEvent Then
        Else
            Dim isCancel As Boolean
            If Not mIsNoUpdateStatus Then
                isCancel = False
                カテゴリ別共通リスト_Clicking(isCancel)
                If isCancel Then
                    If mOldCmb対象年月 IsNot Nothing Then
                        mIsIgnoreComboEvent = True
                        クライアントForm.cmb請求対象年月.SelectedItem = mOldCmb対象年月
                        mIsIgnoreComboEvent = False
                        Return
                    End If
                End If
            End If
            ' A null selection, as happens while the combo is cleared, is ignored.
            If CType(sender, System.Windows.Forms.ComboBox).SelectedItem Is Nothing Then
                Return
            End If
            mOldCmb対象年月 = CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData)
            クライアントForm.base1.Focus()
            ' Switching to bulk mode here must not trigger Value_Changed, which would otherwise
            ' rebuild the list a second time.
            mIsIgnoreValueChangeEvent = True
            クライアントForm.radio一括.Checked = True
            クライアントForm.MySelectYomi1.SelectYomi(1)
            クライアントForm.MySelectYomi1.Enabled = False
            mIsIgnoreValueChangeEvent = False
            With クライアントForm
                mData.対象年月 = fc.ToInt(mOldCmb対象年月.内部キー, False)
                ' The month is also kept in the shared common info, so defaultコントロール表示 and other
                ' screens reopen on the same month.
                mFirstCare_共通情報.Selected利用者請求_対象年月日 = fc.d日付関係.西暦YM_Int2Date月初(mData.対象年月)
                make初期_利用者リスト(Nothing)
                ' Kana index 1 shows all users, matching the selector reset just above.
                make利用者リスト(1)
                selectAllList()
                ' Results of any earlier calculation belong to another month, so the output
                ' buttons are disabled again.
                s_set請求計算ボタン_無効()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Stores the print-target choices in PropRes and, when the debit-date box is ticked, fills a
    ''' debit date and its wording from the company settings.
    ''' </summary>
    Private Sub クライアントForm_chk請求書などClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ado As cAdo
        With クライアントForm
            PropRes.Selected利用者請求書_印刷対象_請求書 = .chk請求書.Checked
            PropRes.Selected利用者請求書_印刷対象_請求書_控え = .chk請求書_控.Checked
            PropRes.Selected利用者請求書_印刷対象_領収書 = .chk領収書.Checked
            PropRes.Selected利用者請求書_印刷対象_領収書_控え = .chk領収書_控.Checked
            PropRes.Selected利用者請求書_印刷対象_口座引き落とし日 = .chk引き落とし日印字.Checked
            If PropRes.Selected利用者請求書_印刷対象_口座引き落とし日 Then
                .date引落日.Enabled = True
                .txt引き落とし日文言１.Enabled = True
                .txt引き落とし日文言２.Enabled = True
                ' A positive transfer day is placed in the next month or the month after; for
                ' target month M and day 27, "0.翌月" gives day 27 of M+1 and "1.翌々月" day 27 of M+2.
                If 0 < mCashManager.mJisyaJoho.振替日 Then
                    Select Case mCashManager.mJisyaJoho.振替月_区分
                        Case "0.翌月"
                            .date引落日._My日付 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date日指定(mData.対象年月, mCashManager.mJisyaJoho.振替日), 1)
                        Case "1.翌々月"
                            .date引落日._My日付 = fc.d日付関係.翌月または前月(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date日指定(mData.対象年月, mCashManager.mJisyaJoho.振替日), 1), 1)
                        Case Else
                    End Select
                End If
                ' Company wording is loaded first; the table read and the hard-coded texts below
                ' are used only for boxes that remain empty.
                mCashManager.Get自社情報().Get利用者請求_口座引き落とし日関連(.txt引き落とし日文言１.Text, .txt引き落とし日文言２.Text, True)
                If Not .chk引き落とし日印字.Checked Then
                    .chk引き落とし日印字.Checked = True
                End If
                If "" = .txt引き落とし日文言１.Text Then
                    ado = fc.AdoObj_Seq
                    ado.GetRs_SelectAll("M_登録情報_自社", "", "")
                    .txt引き落とし日文言１.Text = ado.GetString("利用者請求_口座引き落とし日文言_前")
                    .txt引き落とし日文言２.Text = ado.GetString("利用者請求_口座引き落とし日文言_後")
                End If
                If "" = .txt引き落とし日文言１.Text Then
                    .txt引き落とし日文言１.Text = "口座振替日 "
                End If
                If "" = .txt引き落とし日文言２.Text Then
                    .txt引き落とし日文言２.Text = "※金融機関休業日は翌営業日"
                End If
            Else
                ' Unticking clears the date with Date.MinValue, which the print check treats as
                ' not set.
                .date引落日._My日付 = Date.MinValue
                .txt引き落とし日文言１.Text = ""
                .txt引き落とし日文言２.Text = ""
                .date引落日.Enabled = False
                .txt引き落とし日文言１.Enabled = False
                .txt引き落とし日文言２.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Switches between individual and bulk selection; unchecked radio events are ignored because
    ''' each switch fires once for the old radio and once for the new one.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim radio As System.Windows.Forms.RadioButton
        If mIsIgnoreValueChangeEvent Then
        Else
            If TypeOf sender Is System.Windows.Forms.RadioButton Then
                radio = TryCast(sender, System.Windows.Forms.RadioButton)
                If Not radio.Checked Then
                    Return
                End If
            End If
            With クライアントForm
                ' Individual mode starts from an empty selection and enables the kana selector for
                ' browsing.
                If sender.Equals(.radio個別) Then
                    mData.請求JOB_利用者List = Nothing
                    selectClear()
                    .MySelectYomi1.Enabled = True
                ElseIf sender.Equals(.radio一括) Then
                    ' Bulk mode resets the kana filter to show everyone, rebuilds the visible
                    ' list, selects everything and locks the selector.
                    .MySelectYomi1.SelectYomi(1)
                    MySelectYomi1_MySelectYomi(1)
                    selectAllList()
                    .MySelectYomi1.Enabled = False
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs once from the constructor after initControls, so every control referenced here already
    ''' exists.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.btn帳票類の印刷._MyClick, AddressOf クライアントForm_btn請求の流れClick
        AddHandler クライアントForm.MySelectYomi1.Load, AddressOf MySelectYomi1_Load
        AddHandler クライアントForm.MySelectYomi1._MySelectYomi, AddressOf MySelectYomi1_MySelectYomi
        AddHandler クライアントForm.btn請求対象の計算._MyClick, AddressOf クライアントForm_btn請求対象の計算Click
        AddHandler クライアントForm.cmb請求対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb請求対象年月_Click
        AddHandler クライアントForm.radio一括.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio個別.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.btn請求計算.Click, AddressOf クライアントForm_btn請求計算Click
        AddHandler クライアントForm.btn請求書_領収書印刷.Click, AddressOf クライアントForm_btn請求書印刷Click
        AddHandler クライアントForm.btn請求一覧印刷.Click, AddressOf クライアントForm_btn請求一覧表印刷Click
        AddHandler クライアントForm.radio請求書_備考.CheckedChanged, AddressOf クライアントForm_radio請求書備考Click
        AddHandler クライアントForm.radio領収書_備考.CheckedChanged, AddressOf クライアントForm_radio請求書備考Click
        AddHandler クライアントForm.cmb事業所情報.SelectedIndexChanged, AddressOf クライアントForm_cmb事業所番号_Click
        AddHandler クライアントForm.btn右の事業所情報を反映.Click, AddressOf クライアントForm_btn右の事業所情報を反映Click
        AddHandler クライアントForm.btnCSV.Click, AddressOf クライアントForm_btnCSV_Click
        AddHandler クライアントForm.chk請求書.CheckedChanged, AddressOf クライアントForm_chk請求書などClick
        AddHandler クライアントForm.chk請求書_控.CheckedChanged, AddressOf クライアントForm_chk請求書などClick
        AddHandler クライアントForm.chk領収書.CheckedChanged, AddressOf クライアントForm_chk請求書などClick
        AddHandler クライアントForm.chk領収書_控.CheckedChanged, AddressOf クライアントForm_chk請求書などClick
        AddHandler クライアントForm.chk引き落とし日印字.CheckedChanged, AddressOf クライアントForm_chk請求書などClick
        AddHandler クライアントForm.btn売掛入金管理へ反映.Click, AddressOf クライアントForm_btn売掛入金管理へ反映
    End Sub

    ''' <summary>
    ''' Intentionally empty handler for the print step button.
    ''' </summary>
    Private Sub クライアントForm_btn請求の流れClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Prints the billing summary from the last calculation, leaving out zero-amount users unless
    ''' asked, and can filter and sort by payment method.
    ''' </summary>
    Private Sub クライアントForm_btn請求一覧表印刷Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim preview As c印刷プレビュー
        Dim print一覧表 As c印刷_利用者請求_一覧表
        Dim riyosyaList As List(Of c請求_利用者情報)
        Dim yyyymm As Integer
        Dim seikyuList As List(Of cデータ_請求_利用者請求書)
        Dim houkou As en.印刷_方向
        With クライアントForm
            PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 = .chk金額０円でも印刷する.Checked
            riyosyaList = New List(Of c請求_利用者情報)
            ' Uses the shared results of the last calculation, so this prints what the most recent
            ' 請求計算 produced.
            For Each aRiyosya As c請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト
                If aRiyosya.Is利用者請求書_金額が０円 Then
                    If PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 Then
                    Else
                        Debug.Print("利用者請求書の印刷で、金額０円のため印刷をスキップ >" & aRiyosya.氏名)
                        Continue For
                    End If
                End If
                riyosyaList.Add(aRiyosya)
            Next
            seikyuList = New List(Of cデータ_請求_利用者請求書)
            ' Bills with no detail rows are left out of the summary.
            For Each aSeikyu As cデータ_請求_利用者請求書 In c印刷_利用者請求書.請求書データ_リスト
                If 0 = aSeikyu.行ごとの請求データ_リスト.Count Then
                Else
                    seikyuList.Add(aSeikyu)
                End If
            Next
            c印刷_利用者請求_一覧表.Is支払方法_対応 = False
            If PropIni.IsDebug_New利用者請求書一覧印刷 Then
                c印刷_利用者請求_一覧表.Is支払方法_対応 = True
                ' Dialog choices: an empty key means all methods, then each distinct method name,
                ' then a tab-prefixed sentinel that selects the older combined layout.
                d利用者請求書一覧印刷.支払方法データ_リスト = New List(Of cComboData)
                Dim paymentList As New cSqlString
                For Each aRiyosya As c請求_利用者情報 In riyosyaList
                    paymentList.Add(aRiyosya.利用者請求書_お支払い方法, True, "", ",", "")
                Next
                d利用者請求書一覧印刷.支払方法データ_リスト.Add(New cComboData("(全ての「お支払い方法」別に印刷)", ""))
                For Each aPayment As String In paymentList.List
                    If "" = aPayment Then
                        Continue For
                    End If
                    d利用者請求書一覧印刷.支払方法データ_リスト.Add(New cComboData(aPayment, aPayment))
                Next
                d利用者請求書一覧印刷.支払方法データ_リスト.Add(New cComboData("「お支払い方法」を無視した一括印刷", vbTab & "旧方式の一括印刷"))
                Dim dlg As New d利用者請求書一覧印刷
                If dlg.ShowDialog(クライアントForm) <> DialogResult.OK Then
                    Return
                End If
                ' The sentinel turns payment-aware printing off; any other non-empty key filters
                ' the lists to one method.
                If vbTab & "旧方式の一括印刷" = d利用者請求書一覧印刷.選択後_支払方法 Then
                    c印刷_利用者請求_一覧表.Is支払方法_対応 = False
                ElseIf "" <> d利用者請求書一覧印刷.選択後_支払方法 Then
                    Dim newRiyosyaList As New List(Of c請求_利用者情報)
                    Dim newSeikyuList As New List(Of cデータ_請求_利用者請求書)
                    ' Each bill is matched to its user by FK; bills whose user was skipped as
                    ' zero-amount are dropped here.
                    For idx As Integer = 0 To seikyuList.Count - 1
                        Dim aSeikyu As cデータ_請求_利用者請求書 = seikyuList(idx)
                        Dim foundRiyosya As c請求_利用者情報 = Nothing
                        For j As Integer = 0 To riyosyaList.Count - 1
                            If riyosyaList(j).FK_利用者 = aSeikyu.FK_利用者 Then
                                foundRiyosya = riyosyaList(j)
                                Exit For
                            End If
                        Next
                        If foundRiyosya IsNot Nothing Then
                            Dim aCash As cCashRiyosya = mCashManager.Get利用者情報(foundRiyosya.FK_利用者)
                            Dim payment As String = aCash.支払方法
                            ' Effective method: the free-text method for "その他", the month-specific
                            ' method for debit users, and "その他" when that month has none.
                            If 0 < InStr(aCash.支払方法, "その他") Then
                                payment = aCash.支払方法_その他
                            ElseIf 0 < InStr(aCash.支払方法, "引落") Then
                                payment = aCash._p支払い方法(mData.対象年月)
                                If "" = payment Then
                                    payment = "その他"
                                End If
                            End If
                            If payment = d利用者請求書一覧印刷.選択後_支払方法 Then
                                newRiyosyaList.Add(foundRiyosya)
                                newSeikyuList.Add(aSeikyu)
                            End If
                        End If
                    Next
                    riyosyaList = newRiyosyaList
                    seikyuList = newSeikyuList
                End If
                ' Both lists are sorted by payment method so the summary groups users by how they
                ' pay.
                riyosyaList.Sort(New c請求_利用者情報.cソート_利用者請求書_お支払い方法())
                cデータ_請求_利用者請求書.ソート順 = en.印刷_ソート順.利用者請求書_お支払い方法順
                seikyuList.Sort(New cデータ_請求_利用者請求書.ソート_利用者請求書())
            End If
            yyyymm = fc.ToInt(CType(.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            c印刷_利用者請求_一覧表.印刷_請求日 = fc.d日付関係.当日()
            houkou = en.印刷_方向.たて
            print一覧表 = New c印刷_利用者請求_一覧表
            ' A wait cursor and a progress dialog cover the print build; the preview then shows
            ' every generated page, from 0 to PrintDataListOfList.Count - 1.
            Using New cWaitカーソル(Run.メインフレームForm, True)
                Dim dlgPrint As New d印刷中
                dlgPrint.InitContors("印刷中です...", "印刷準備をしています...")
                dlgPrint.Show()
                print一覧表.Exec利用者請求一覧表_印刷(yyyymm, seikyuList, riyosyaList)
                dlgPrint.Close()
            End Using
            preview = New c印刷プレビュー(houkou, "利用者請求一覧表")
            preview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End With
    End Sub

    ''' <summary>
    ''' After confirmation, saves the name, address, phone and both remark texts as the company's
    ''' billing defaults.
    ''' </summary>
    Private Sub クライアントForm_btn右の事業所情報を反映Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If MsgBox("現在の情報を反映しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Else
                mCashManager.mJisyaJoho.Set請求書用_名称や住所など(.txt名称.Text, .my郵便番号._My郵便番号, .hist都道府県._Myデータ取得または設定, .hist市区町村._Myデータ取得または設定, .txt住所1.Text, .txt住所2.Text, .My電話番号._My電話番号, .txt請求書_備考.Text, .txt領収書_備考.Text)
            End If
        End With
    End Sub

    Private Sub クライアントForm_radio請求書備考Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .txt請求書_備考.Visible = .radio請求書_備考.Checked
            .txt領収書_備考.Visible = Not .txt請求書_備考.Visible
        End With
    End Sub

    ''' <summary>
    ''' Copies the chosen office's postal code, name, address and phone into the issuer fields; a
    ''' lookup with an empty PK_サービス事業者 leaves the fields as they are.
    ''' </summary>
    Private Sub クライアントForm_cmb事業所番号_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim combo As System.Windows.Forms.ComboBox
        Dim aJigyosyo As cCashJigyosyo
        With クライアントForm
            combo = CType(sender, System.Windows.Forms.ComboBox)
            aJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(CType(combo.SelectedItem, cComboData).内部キー)
            If "" <> aJigyosyo.PK_サービス事業者 Then
                .my郵便番号._My郵便番号 = aJigyosyo.住所_郵便番号
                .txt名称.Text = aJigyosyo.名称
                .txt住所1.Text = aJigyosyo.住所_その他
                .txt住所2.Text = aJigyosyo.住所_その他2
                .hist都道府県._Myデータ取得または設定 = aJigyosyo.住所_都道府県
                .hist市区町村._Myデータ取得または設定 = aJigyosyo.住所_市区町村
                .My電話番号._My電話番号 = aJigyosyo.TEL
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds the month list from three months ahead back to a fixed start month, newest first,
    ''' capped at 100 entries.
    ''' </summary>
    Private Shared Function makeCmb対象年月() As cComboData()
        Dim idx As Integer
        Dim cmbList(100) As cComboData
        Dim targetDate As Date = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日()), fc.d日付関係.西暦M_Int(fc.d日付関係.当日()) + 3, 1)
        ' An ini setting can push the newest month further forward or back by a number of months.
        If 0 <> PropIni.IsDebug_各種年月コンボ延長月数 Then
            targetDate = fc.d日付関係.翌月または前月(targetDate, PropIni.IsDebug_各種年月コンボ延長月数)
        End If
        ' When the licence has expired, the newest month becomes the month after the licence end
        ' date.
        If m認証.Is認証期限切れ_機能制限中 Then
            targetDate = fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1)
        End If
        Dim startDate As Date = #4/1/2012#
        If PropIni.IsDebug_平成24年1月から表示 Then
            startDate = #1/1/2011#
        End If
        ' Each entry is added before stepping back one month; if stepping passes the start month
        ' at index k, the list keeps entries 0 to k, and a full run keeps all 100.
        For idx = 0 To 99
            cmbList(idx) = New cComboData(fc.d日付関係.和暦YM(targetDate, False), CStr(fc.d日付関係.西暦YM_Int(targetDate)))
            targetDate = DateSerial(fc.d日付関係.西暦Y_Int(targetDate), fc.d日付関係.西暦M_Int(targetDate) - 1, 1)
            If startDate > targetDate Then
                Exit For
            End If
        Next
        ReDim Preserve cmbList(Math.Min(idx, 99))
        Return cmbList
    End Function

    ''' <summary>
    ''' Fills the office combo with every licensed office, after a placeholder with an empty key
    ''' that selects nothing.
    ''' </summary>
    Private Sub makeCmb事業所情報()
        Dim pkList As cSqlString
        Dim i As Integer
        With クライアントForm.cmb事業所情報
            .BeginUpdate()
            With .Items
                .Clear()
                .Add(New cComboData("(反映させる自社の事業所を指定してください)", ""))
                pkList = New cSqlString
                ' Codes 43 and 46 are skipped, so support offices are never offered as the bill
                ' issuer.
                For i = 11 To 99
                    If 43 <> i AndAlso 46 <> i Then
                        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) Then
                            pkList.Add(mCashManager.認証適用後のサービス種類別自社FK_事業所List(i), True, "", ",", "")
                        End If
                    End If
                Next
                For Each aPK As String In pkList.List
                    If "" <> aPK Then
                        Dim aJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(aPK)
                        If "" <> aJigyosyo.PK_サービス事業者 Then
                            .Add(New cComboData(aJigyosyo.事業所番号 & " " & aJigyosyo.名称, aJigyosyo.PK_サービス事業者))
                        End If
                    End If
                Next
            End With
            .EndUpdate()
            ' Always starts on the placeholder, so the issuer fields are not overwritten until the
            ' user picks an office.
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Selects the combo item for mData.対象年月 with combo events suppressed, so loading data does not
    ''' rebuild the user list.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            For Each aData As cComboData In .cmb請求対象年月.Items
                If fc.ToInt(aData.内部キー, False) = mData.対象年月 Then
                    mIsIgnoreComboEvent = True
                    .cmb請求対象年月.SelectedItem = aData
                    mIsIgnoreComboEvent = False
                    Exit For
                End If
            Next
        End With
        MyBase.InvokeData2Screen()
    End Sub

    ''' <summary>
    ''' After a save the current page is redrawn and the dirty flag reset, except while a screen
    ''' switch is in progress.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If Not mIs画面切替え直前 Then
                dispページ(mページ番号)
                IsUpdate = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' After the base copies the bound fields, the month is taken from the selected combo item.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then
            Return False
        Else
            mData.対象年月 = fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Clearing only empties the update key, which marks the definition row as new.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        mData.更新キー = ""
        Return True
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' mIs画面切替え直前 is raised and lowered within this call, and isCancel is left unchanged.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
    End Sub

    ''' <summary>
    ''' The kana selector index is used as the filter for make利用者リスト.
    ''' </summary>
    Private Sub MySelectYomi1_MySelectYomi(ByVal Index As Integer)
        make利用者リスト(Index)
    End Sub

    Private Sub MySelectYomi1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.MySelectYomi1.SelectYomi(0)
    End Sub

    ''' <summary>
    ''' Rebuilds the full job list for mData.対象年月 from the cached users, assigning one error code
    ''' per user and restoring or setting the selection.
    ''' </summary>
    Private Sub make初期_利用者リスト(Optional ByVal i請求JOB登録済みリスト() As cデータ_請求手順_利用者別 = Nothing)
        ' Both lists are replaced, so earlier selections survive only through i請求JOB登録済みリスト or the
        ' later Select利用者 calls.
        m全体_利用者リスト = New List(Of cデータ_請求手順_利用者別)
        m利用者リスト = New List(Of cデータ_請求手順_利用者別)
        Dim aJisya As cデータ_登録_自社情報
        Dim targetDate As Date = fc.d日付関係.西暦YM_Int2Date月初(mData.対象年月)
        ' If the month is still 0, it is taken from the combo so the rest of this method has a
        ' real target month.
        If 0 = mData.対象年月 AndAlso クライアントForm.cmb請求対象年月.SelectedItem IsNot Nothing Then
            targetDate = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
            mData.対象年月 = fc.d日付関係.西暦YM_Int(targetDate)
        End If
        ' Paid-service and residence caches are rebuilt for the target month before any user is
        ' checked.
        cデータ_登録_有料サービス.CreateCash(False)
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(targetDate))
        Dim ninsyoList() As Boolean
        Dim sisetuRiyosyaList As New Dictionary(Of String, String)
        ReDim ninsyoList(100)
        m認証.Get新認証番号(ninsyoList)
        ' Only for certain licence numbers are monthly schedules read; users found there are later
        ' excluded as using facility services.
        If ninsyoList(21) OrElse ninsyoList(22) OrElse ninsyoList(24) OrElse ninsyoList(25) OrElse ninsyoList(51) OrElse ninsyoList(52) OrElse ninsyoList(54) Then
            For Each aAdo As cAdo In New SelectAll("Z_予定管理_提供票_月間", mV4_Ado.SQL_検索_対象年月(mData.対象年月, False), "", Nothing)
                Dim fkRiyosya As String = aAdo.GetString("FK_利用者")
                If "" = fkRiyosya Then
                Else
                    Dim registered As String = ""
                    ' TryGetValue leaves registered empty for unseen users, so each user key is
                    ' added only once.
                    sisetuRiyosyaList.TryGetValue(fkRiyosya, registered)
                    If "" = registered Then
                        sisetuRiyosyaList.Add(fkRiyosya, fkRiyosya)
                    End If
                End If
            Next
        End If
        aJisya = mCashManager.Get自社情報()
        For Each aRiyosya As cCashRiyosya In mCashManager.mRiyosya
            If aRiyosya IsNot Nothing Then
                ' Invalid users are skipped here, so the invalid-user branch further down cannot
                ' be reached from this loop.
                If Not aRiyosya.IsYuko Then
                    Continue For
                End If
                Dim aHokensyo As cCashHokensyo = aRiyosya.GetHokensyoInf(targetDate, False, "")
                Dim iryoHihoList As New List(Of cデータ_利用者_医療保険_被保)
                Dim iryoKohiList As New List(Of cデータ_利用者_医療保険_公費)
                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    iryoHihoList = aRiyosya.GetHokensyoInf_IryoN(targetDate)
                    iryoKohiList = aRiyosya.Get医療公費_n件分リスト(targetDate, Date.MinValue)
                End If
                Dim yoboJigyosyoPK As String = ""
                Dim yoboJigyosyoName As String = ""
                ' The support office is looked up under code 46 for preventive insurance and under
                ' code 43 otherwise.
                If aHokensyo.IsYobo AndAlso "" <> aHokensyo.SiteiJigyosyoNo43_Jno Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(46, aHokensyo.SiteiJigyosyoNo43_Jno, yoboJigyosyoPK, yoboJigyosyoName, False, "", "")
                End If
                Dim kyotakuJigyosyoPK As String = ""
                Dim kyotakuJigyosyoName As String = ""
                Dim otherJigyosyo As cCashJigyosyo = Nothing
                If Not aHokensyo.IsYobo AndAlso "" <> aHokensyo.SiteiJigyosyoNo43_Jno Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(43, aHokensyo.SiteiJigyosyoNo43_Jno, kyotakuJigyosyoPK, kyotakuJigyosyoName, False, "", "")
                    ' When no code-43 office matches, every office is scanned by number so the
                    ' error can name the office that holds the number.
                    If "" = kyotakuJigyosyoPK Then
                        For Each aJigyosyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                            If aJigyosyo Is Nothing Then
                                Continue For
                            End If
                            If aJigyosyo.事業所番号 = aHokensyo.SiteiJigyosyoNo43_Jno Then
                                otherJigyosyo = aJigyosyo
                                Exit For
                            End If
                        Next
                    End If
                End If
                Dim aJob As New cデータ_請求手順_利用者別
                With aJob
                    .FK_利用者 = aRiyosya.PK_Key
                    .氏名 = aRiyosya.simei
                    .氏名_フリガナ = aRiyosya.KanaSei & " " & aRiyosya.KanaMei
                    .サービス中止日付 = aRiyosya.ServiceSyuryoBi
                    .サービス中止理由 = aRiyosya.serviceSyuryoRiyu
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                    .ErrMsg = ""
                    .Is予防 = False
                    .Is他事業所 = False
                    .保険者番号 = ""
                    .被保険者番号 = ""
                    .要介護度 = ""
                    ' Error checks run in order; a later assignment replaces an earlier error
                    ' code, so the 申請区分 check below wins over the others it follows.
                    If "" = aRiyosya.PK_Key Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_削除された利用者
                        .ErrMsg = "削除された利用者です"
                    ElseIf Not aRiyosya.IsYuko Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_無効
                        .ErrMsg = "無効な利用者です"
                    Else
                        ' Without care insurance and without any medical insurance or medical
                        ' public expense, the user is an error unless living in elderly housing;
                        ' the message adds the period of the last known certificate.
                        If "" = aHokensyo.HihoNo Then
                            If 0 = iryoHihoList.Count AndAlso 0 = iryoKohiList.Count Then
                                If Not aRiyosya.Is高齢者住宅版_入居の利用者 Then
                                    aHokensyo = aRiyosya.GetHokensyoInf(#12/31/2099#, False, "")
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保_なし
                                    .ErrMsg = "被保険者証が存在しません"
                                    If "" <> aHokensyo.HihoNo Then
                                        .ErrMsg &= "(" & fc.d日付関係.和暦簡略Dot表示YMD(aHokensyo(False)) & " ～ " & fc.d日付関係.和暦簡略Dot表示YMD(aHokensyo.syuryoBi(False)) & ")"
                                    End If
                                End If
                            End If
                        Else
                            ' Care-insurance checks apply only when no medical insurance or
                            ' medical public expense exists for the month.
                            If 0 = iryoHihoList.Count AndAlso 0 = iryoKohiList.Count Then
                                If "" = aHokensyo.SiteiJigyosyoNo43_Jno Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_支援事業所が存在しない
                                    Dim lastDay As Date = fc.d日付関係.月末(targetDate)
                                    Dim todokeDate As Date = aHokensyo.JigyosyoNo43_KaisiBi_1
                                    ' The message shows the first of the three notification dates
                                    ' that falls after the month end; if the first date is
                                    ' earlier, the second is tried, then the third.
                                    If todokeDate <= lastDay Then
                                        todokeDate = aHokensyo.JigyosyoNo43_KaisiBi_2
                                        If todokeDate <= lastDay Then
                                            todokeDate = aHokensyo.JigyosyoNo43_KaisiBi_3
                                        End If
                                    End If
                                    .ErrMsg = "居宅支援事業所が未定義です。(届出年月日が" & fc.d日付関係.和暦YM(targetDate, False) & "よりも未来です - " & fc.d日付関係.和暦YMD(todokeDate, False) & ")"
                                ElseIf aHokensyo.IsYobo AndAlso "" = yoboJigyosyoPK Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_支援事業所が存在しない
                                    .ErrMsg = "居宅支援事業所(" & aHokensyo.SiteiJigyosyoNo43_Jno & ")の「46.予防支援」のサービスが指定されていません"
                                ElseIf Not aHokensyo.IsYobo AndAlso "" = kyotakuJigyosyoPK Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_支援事業所が存在しない
                                    If otherJigyosyo Is Nothing Then
                                        .ErrMsg = "居宅支援事業所(" & aHokensyo.SiteiJigyosyoNo43_Jno & ")が存在しません"
                                    Else
                                        .ErrMsg = "(" & otherJigyosyo.事業所番号 & " " & otherJigyosyo.名称 & ")は居宅支援事業所ではありません"
                                    End If
                                ElseIf "H" = Mid(aHokensyo.HihoNo, 1, 1) Then
                                    Dim endDate As Date = fc.d日付関係.月末(targetDate)
                                    If fc.d日付関係.西暦YM_Int(endDate) = fc.d日付関係.西暦YM_Int(aRiyosya.SisetuTaisyoBi) Then
                                        endDate = aRiyosya.SisetuTaisyoBi
                                    End If
                                    Dim isSeihoKohi As Boolean = False
                                    ' Overlap test: the record starts inside the range, or the
                                    ' range start or the range end lies inside the record's
                                    ' validity; single quotes in the key are doubled for the SQL
                                    ' text.
                                    For Each aKohi As cAdo In New SelectAll("M_利用者情報_公費", String.Format("[FK_利用者] = '{0}' And ([有効期間_開始] Between '{1}' And '{2}' Or '{1}' Between [有効期間_開始] And [有効期間_終了] Or '{2}' Between [有効期間_開始] And [有効期間_終了]) And SubString([制度], 1, 2) = '12'", aRiyosya.PK_Key.Replace("'", "''"), fc.d日付関係.西暦YMD(fc.d日付関係.月初(targetDate)), fc.d日付関係.西暦YMD(endDate)), "", fc.AdoObj_Seq)
                                        isSeihoKohi = True
                                    Next
                                    If Not isSeihoKohi Then
                                        .エラー要因 = en.請求_利用者JOB_定義.エラー_生保単独利用者で公費が未設定
                                        .ErrMsg = "生保単独2号保険者で、生保の公費が存在しません"
                                    End If
                                End If
                                ' An application category containing neither "認定" nor "その他" sets
                                ' the category error without adding a message.
                                If InStr(aHokensyo.SinseiKubun, "認定") = 0 AndAlso 0 = InStr(aHokensyo.SinseiKubun, "その他") Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_申請区分
                                End If
                                ' Insurance details are copied even when an error was set above,
                                ' so the list can still show the insured number.
                                .Is予防 = aHokensyo.IsYobo
                                .Is他事業所 = aHokensyo.IsTajigyosyo
                                .保険者番号 = aHokensyo.HokensyaNo
                                .被保険者番号 = aHokensyo.HihoNo
                                .要介護度 = aHokensyo.Yokaigodo
                            End If
                        End If
                    End If
                    ' Users with a monthly schedule in the collected set are excluded; the message
                    ' names the edition to use, chosen from licence flag 52.
                    If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        Dim sisetuValue As String = ""
                        If sisetuRiyosyaList.TryGetValue(.FK_利用者, sisetuValue) Then
                            .エラー要因 = en.請求_利用者JOB_定義.エラー_施設系サービスを利用しているため対象外
                            Dim versionName As String = "特養版"
                            If ninsyoList(52) Then
                                versionName = "老健版"
                            End If
                            .ErrMsg = String.Format("施設系のスケジュールが存在するので、{0}で利用者請求を行ってください", versionName)
                        End If
                    End If
                    ' Selection applies only to error-free users: a prior job list copies the
                    ' selection and stored keys and form types, otherwise bulk mode selects the
                    ' user.
                    If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        If i請求JOB登録済みリスト IsNot Nothing Then
                            Dim isFound As Boolean = False
                            For Each aOldJob As cデータ_請求手順_利用者別 In i請求JOB登録済みリスト
                                With aOldJob
                                    If .FK_利用者 = aJob.FK_利用者 Then
                                        isFound = True
                                        aJob.Is選択済み = True
                                        aJob.更新キー = .更新キー
                                        aJob.様式11_タイプ = .様式11_タイプ
                                        aJob.請求区分_様式７_区分 = .請求区分_様式７_区分
                                        aJob.請求区分_様式２_区分 = .請求区分_様式２_区分
                                        Exit For
                                    End If
                                End With
                            Next
                        Else
                            If クライアントForm.radio一括.Checked Then
                                .Is選択済み = True
                            End If
                        End If
                    End If
                End With
                m全体_利用者リスト.Add(aJob)
            End If
        Next
        ' Sorted ascending through cCashComparer, so the full list has a stable order for display
        ' and counting.
        m全体_利用者リスト.Sort(New cCashComparer(Of cデータ_請求手順_利用者別)(en.ソート順.昇順))
    End Sub

    ''' <summary>
    ''' Rebuilds the visible subset and redraws the wrapper; error information is refreshed for the
    ''' whole list before rows are drawn.
    ''' </summary>
    Private Sub make利用者リスト(Optional ByVal iYomiIndex As Integer = -1)
        m利用者リスト = New List(Of cデータ_請求手順_利用者別)
        ' -1 keeps the current filter; any other value becomes the new filter.
        If -1 <> iYomiIndex Then
            mOldYomiIndex = iYomiIndex
        End If
        Dim isSelected As Boolean = False
        Dim aJisya As cデータ_登録_自社情報
        Dim targetDate As Date
        For Each aJob As cデータ_請求手順_利用者別 In m全体_利用者リスト
            If aJob IsNot Nothing Then
                If aJob.Is選択済み Then
                    isSelected = True
                End If
                ' An index above 1 keeps only users whose kana index plus one equals it; index 3,
                ' for example, keeps users for which _よみインデックス returns 2.
                If mOldYomiIndex > 1 AndAlso mOldYomiIndex <> fc._よみインデックス(aJob.氏名_フリガナ) + 1 Then
                    Continue For
                End If
                m利用者リスト.Add(aJob)
            End If
        Next
        ' Same month fallback as make初期_利用者リスト, so error checks use the combo month when
        ' mData.対象年月 is 0.
        targetDate = fc.d日付関係.西暦YM_Int2Date月初(mData.対象年月)
        If 0 = mData.対象年月 AndAlso クライアントForm.cmb請求対象年月.SelectedItem IsNot Nothing Then
            targetDate = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
        End If
        aJisya = mCashManager.Get自社情報()
        With mコントロール_利用者一覧リスト
            .BeginUpdate()
            cデータ_請求手順_利用者別.Set請求エラー情報(targetDate, m全体_利用者リスト)
            For Each aJob As cデータ_請求手順_利用者別 In m利用者リスト
                Dim listData As New cObj利用者請求_利用者一覧.ObjListData
                With listData
                    .Is他事業所 = aJob.Is他事業所
                    .Is予防 = aJob.Is予防
                    .FK_利用者 = aJob.FK_利用者
                    .列1氏名 = aJob.氏名
                    .列2被保番号 = aJob.被保険者番号
                    .非表示_保険者番号 = aJob.保険者番号
                    .列3サービス中止日付 = ""
                    .列4サービス中止理由 = ""
                    If Not mAdo.isNullDate(aJob.サービス中止日付) Then
                        .列3サービス中止日付 = fc.d日付関係.和暦YMD(aJob.サービス中止日付, False)
                        .列4サービス中止理由 = aJob.サービス中止理由
                    End If
                    .エラー要因 = aJob.エラー要因
                    .ErrMsg = aJob.ErrMsg
                    ' Only error-free rows can appear selected; rows with an error are drawn
                    ' unselected whatever their job flag says.
                    If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        .Is選択行 = aJob.Is選択済み
                    End If
                End With
                .Items.Add(listData)
            Next
            .EndUpdate()
        End With
        クライアントForm.btn請求計算.Enabled = isSelected
    End Sub

    ''' <summary>
    ''' Mirrors a row's selection into the matching job in the full list, then recounts.
    ''' </summary>
    Private Sub mコントロール_利用者一覧リスト_MySelectedChanged(ByVal sender As cObj利用者請求_利用者一覧, ByVal changedData As cObj利用者請求_利用者一覧.ObjListData) Handles mコントロール_利用者一覧リスト._MySelectedChanged
        Dim aJob As cデータ_請求手順_利用者別
        With changedData
            aJob = cデータ_請求手順_利用者別.Select利用者(m全体_利用者リスト, .FK_利用者, .Is選択行)
            disp選択済み_件数()
        End With
    End Sub

    ''' <summary>
    ''' In bulk mode the list is read-only, so every selection change is cancelled.
    ''' </summary>
    Private Sub mコントロール_利用者一覧リスト_MySelectedChanging(ByVal sender As cObj利用者請求_利用者一覧, ByVal changedData As cObj利用者請求_利用者一覧.ObjListData, ByRef isCancel As Boolean) Handles mコントロール_利用者一覧リスト._MySelectedChanging
        If クライアントForm.radio一括.Checked Then
            isCancel = True
        End If
    End Sub

    ''' <summary>
    ''' A value edit on an unselected row first selects it, then the selection is synced as if
    ''' clicked.
    ''' </summary>
    Private Sub mコントロール_利用者一覧リスト_MyValueChanged(ByVal sender As cObj利用者請求_利用者一覧, ByVal changedData As cObj利用者請求_利用者一覧.ObjListData) Handles mコントロール_利用者一覧リスト._MyValueChanged
        If Not changedData.Is選択行 Then
            sender.SelectData(changedData)
        End If
        mコントロール_利用者一覧リスト_MySelectedChanged(sender, changedData)
    End Sub

    ''' <summary>
    ''' With Shift held, this loads medical billing CSV data instead; otherwise it asks for
    ''' confirmation, resets the totals, computes bills and records a history row.
    ''' </summary>
    Private Sub クライアントForm_btn請求計算Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If My.Computer.Keyboard.ShiftKeyDown Then
            Dim subList1 As List(Of cデータ_医療_保険請求)
            Dim subList2 As List(Of cデータ_医療_保険請求)
            Dim csvDataList As New List(Of cデータ_医療_保険請求)
            subList1 = New List(Of cデータ_医療_保険請求)
            subList2 = New List(Of cデータ_医療_保険請求)
            c画面_請求_医療保険請求.do医療請求CSVデータ読込み(csvDataList, subList1, subList2)
        Else
            If fc._IsDebug() Then
            Else
                If MsgBox("請求計算を行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return
                End If
            End If
            Dim i As Integer
            Dim ado As cAdo
            With クライアントForm
                For i = 0 To mChkサービス種類List.Length - 1
                    mLblサービス種類_人数List(i).Text = ""
                    mLblサービス種類_金額List(i).Text = ""
                Next
                .lbl合計.Text = ""
                ' Debit-date settings are reloaded from the company record and then from the
                ' table, and the checkbox follows the stored yes/no value.
                .chk引き落とし日印字.Checked = False
                mCashManager.Get自社情報().Get利用者請求_口座引き落とし日関連(.txt引き落とし日文言１.Text, .txt引き落とし日文言２.Text, .chk引き落とし日印字.Checked)
                If .chk引き落とし日印字.Checked Then
                    .txt引き落とし日文言１.Enabled = True
                    .txt引き落とし日文言２.Enabled = True
                End If
                If "" = .txt引き落とし日文言１.Text Then
                    ado = fc.AdoObj_Seq
                    ado.GetRs_SelectAll("M_登録情報_自社", "", "")
                    .txt引き落とし日文言１.Text = ado.GetString("利用者請求_口座引き落とし日文言_前")
                    .txt引き落とし日文言２.Text = ado.GetString("利用者請求_口座引き落とし日文言_後")
                    If "有" = ado.GetString("利用者請求_口座引き落とし日印字有無") Then
                        .chk引き落とし日印字.Checked = True
                        .txt引き落とし日文言１.Enabled = True
                        .txt引き落とし日文言２.Enabled = True
                    Else
                        .chk引き落とし日印字.Checked = False
                        .txt引き落とし日文言１.Enabled = False
                        .txt引き落とし日文言２.Enabled = False
                    End If
                End If
                ' The prefecture and city history boxes save their current entries before the
                ' calculation.
                .hist都道府県._Myデータ保存("")
                .hist市区町村._Myデータ保存("")
                ' The history row is dated at the end of the selected month and lists the jobs
                ' that were just computed.
                If exec請求JOB_計算処理() Then
                    make請求履歴(fc.d日付関係.西暦YM_Int2Date月末(fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)), m計算用_請求JOB_利用者List)
                    ' A calculation interrupted by the user leaves the outputs disabled and clears
                    ' the completion flag.
                    If c印刷_利用者請求書.Is処理中断 Then
                        c印刷_利用者請求書.Is処理完了 = False
                        s_set請求計算ボタン_無効()
                    Else
                        .grp印刷出力.Enabled = True
                        setEnabledControl()
                        If fc._IsDebug() Then
                            setEnabledControl()
                            クライアントForm_btn請求書印刷Click(Nothing, EventArgs.Empty)
                        End If
                    End If
                End If
                ' Brings the main frame back to the front after the calculation's dialogs and
                ' message boxes.
                Win32API.SetForegroundWindow(Run.メインフレームForm.Handle)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Any exception in the calculation is shown with its stack trace and reported as False, so no
    ''' history row is written.
    ''' </summary>
    Private Function exec請求JOB_計算処理() As Boolean
        m請求計算結果_利用者リスト = New List(Of c請求_利用者情報)
        Dim isOK As Boolean = False
        Try
            Using New cWaitカーソル(Run.メインフレームForm, True)
                calc請求計算(m請求計算結果_利用者リスト, Nothing)
                isOK = True
            End Using
        Catch ex As Exception
            MsgBox("請求計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        End Try
        Return isOK
    End Function

    ''' <summary>
    ''' Collects the selected jobs sorted by kana, flags the checked service codes, runs the
    ''' calculation, and fills the per-row counts and amounts.
    ''' </summary>
    Private Sub calc請求計算(ByRef o計算結果_利用者リスト As List(Of c請求_利用者情報), ByVal dlg As d請求計算_進行状況)
        ' The mode and the selected user keys are saved so defaultコントロール表示 can restore them next
        ' time.
        PropRes.Selected利用者請求書_個別 = クライアントForm.radio個別.Checked
        PropRes.Selected利用者請求書_個別_利用者選択リスト = New List(Of String)
        Dim idx As Integer = -1
        ' The array is sized for every user, then trimmed to the selected count; with nothing
        ' selected idx stays -1 and the array becomes empty.
        ReDim m計算用_請求JOB_利用者List(m全体_利用者リスト.Count - 1)
        Dim c As Integer
        Dim yomiList() As String
        Dim serviceList() As Boolean
        Dim yyyymm As Integer
        Dim total As Integer
        Dim kingaku As Integer
        Dim ninzu As Integer
        For Each aJob As cデータ_請求手順_利用者別 In m全体_利用者リスト
            If aJob.Is選択済み Then
                idx += 1
                m計算用_請求JOB_利用者List(idx) = aJob
                PropRes.Selected利用者請求書_個別_利用者選択リスト.Add(aJob.FK_利用者)
            End If
        Next
        ReDim Preserve m計算用_請求JOB_利用者List(idx)
        c = -1
        ReDim yomiList(m計算用_請求JOB_利用者List.Length - 1)
        For Each aJob As cデータ_請求手順_利用者別 In m計算用_請求JOB_利用者List
            c += 1
            yomiList(c) = aJob.氏名_フリガナ
        Next
        ' Array.Sort with a key array reorders the jobs by their kana readings.
        Array.Sort(yomiList, m計算用_請求JOB_利用者List)
        With クライアントForm
            ' The flags are indexed by service code 0 to 99; a checked row sets both its care code
            ' and its preventive code.
            ReDim serviceList(99)
            For c = 0 To mChkサービス種類List.Length - 1
                If mChkサービス種類List(c).Checked Then
                    serviceList(mSyuruiList(c)) = True
                    serviceList(mYoboList(c)) = True
                End If
            Next
            yyyymm = fc.ToInt(CType(.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            m印刷_請求計算 = New c印刷_利用者請求書
            m印刷_請求計算.Exec利用者請求書印刷_請求計算(yyyymm, m計算用_請求JOB_利用者List, serviceList, クライアントForm.chk保険外.Checked, False)
            ' Per-row figures are read only when the calculation reports completion.
            If c印刷_利用者請求書.Is処理完了 Then
                total = 0
                For c = 0 To mChkサービス種類List.Length - 1
                    If mChkサービス種類List(c).Checked Then
                        ninzu = c印刷_利用者請求書.サービス種類別_人数(mSyuruiList(c))
                        ' Row amount is the user-burden total minus the burden-reduction total for
                        ' the row's care code.
                        kingaku = c印刷_利用者請求書.サービス種類別_利用者負担額合計(mSyuruiList(c)) - c印刷_利用者請求書.サービス種類別_負担額減額合計(mSyuruiList(c))
                        ' Rows whose preventive code is the same as the care code (3, 71, 76, 77
                        ' and 99) are not added twice; other rows add the preventive code's count
                        ' and amount.
                        If 3 <> mSyuruiList(c) AndAlso 71 <> mSyuruiList(c) AndAlso 99 <> mSyuruiList(c) AndAlso 76 <> mSyuruiList(c) AndAlso 77 <> mSyuruiList(c) Then
                            ninzu += c印刷_利用者請求書.サービス種類別_人数(mYoboList(c))
                            kingaku += (c印刷_利用者請求書.サービス種類別_利用者負担額合計(mYoboList(c)) - c印刷_利用者請求書.サービス種類別_負担額減額合計(mYoboList(c)))
                        End If
                        mLblサービス種類_人数List(c).Text = Format(ninzu, "##0") & "名"
                        ' Amounts use a yen sign and thousands separators, for example 1234567
                        ' becomes \1,234,567.
                        mLblサービス種類_金額List(c).Text = "\" & Format(kingaku, "###,##0")
                        total += kingaku
                    Else
                        mLblサービス種類_人数List(c).Text = ""
                        mLblサービス種類_金額List(c).Text = ""
                    End If
                Next
                .lbl合計.Text = "\" & Format(total, "##,###,##0")
                ' After success, the outputs disabled earlier are enabled again, and the step
                ' buttons switch to their print-page colours.
                setEnabledControl()
                .btn請求書_領収書印刷.Enabled = True
                With .btn請求対象の計算
                    ._MyIs選択状態 = False
                    .Enabled = True
                    ._My無効_文字色 = Color.FromArgb(200, 200, 200)
                    ._My無効_表面色 = Color.White
                    ._My無効_左上枠色 = ._My通常_左上枠色
                    ._My通常_右下枠色 = ._My通常_右下枠色
                    .Refresh()
                End With
                With .btn帳票類の印刷
                    .Enabled = False
                    ._MyIs選択状態 = True
                    ._My無効_文字色 = Color.White
                    ._My無効_表面色 = Color.FromArgb(128, 128, 128)
                    ._My無効_左上枠色 = ._My無効_表面色
                    ._My通常_右下枠色 = Color.FromArgb(160, 160, 160)
                    .Refresh()
                End With
                ' Unless an ini flag silences it, a non-debug run reports whether the calculation
                ' finished or was cancelled.
                If Not PropIni.IsDebug利用者請求書_計算しましたメッセージなし Then
                    If fc._IsDebug() Then
                    Else
                        If c印刷_利用者請求書.Is処理中断 Then
                            MsgBox("請求計算がキャンセルされました。")
                        Else
                            MsgBox("請求計算が終了しました。印刷できます。")
                        End If
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Validates the debit date, saves the issuer and print settings, sets the printer's shared
    ''' options, and prints bills and receipts from the last calculation.
    ''' </summary>
    Private Sub クライアントForm_btn請求書印刷Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not PropIni.IsDebug利用者請求書_印刷しますかメッセージなし Then
            If fc._IsDebug() Then
            Else
                If MsgBox("請求書・領収書を印刷しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return
                End If
            End If
        End If
        Dim preview As c印刷プレビュー
        Dim houkou As en.印刷_方向
        Dim selectedCount As Integer
        Dim kojyoGaku As Integer
        Dim simei As String
        With クライアントForm
            ' With debit-date printing on, the date must be set and must not be before the billing
            ' date.
            If クライアントForm.chk引き落とし日印字.Checked Then
                If mAdo.isNullDate(クライアントForm.date引落日._My日付) Then
                    クライアントForm.date引落日.Focus()
                    MsgBox("口座振替日を指定してください")
                    Return
                End If
                If クライアントForm.date請求日._My日付 > クライアントForm.date引落日._My日付 Then
                    クライアントForm.date引落日.Focus()
                    MsgBox("口座振替日が請求日より前の日付となっています")
                    Return
                End If
            End If
            .hist都道府県._Myデータ保存("")
            .hist市区町村._Myデータ保存("")
            ' Debit wording and issuer details are saved first, so the next calculation and the
            ' reflect button start from what was printed.
            mCashManager.Get自社情報().Set利用者請求_口座引き落とし日関連(.txt引き落とし日文言１.Text, .txt引き落とし日文言２.Text, .chk引き落とし日印字.Checked)
            mCashManager.Get自社情報().Set請求書用_名称や住所など(.txt名称.Text, .my郵便番号._My郵便番号, .hist都道府県._Myデータ取得または設定, .hist市区町村._Myデータ取得または設定, .txt住所1.Text, .txt住所2.Text, .My電話番号._My電話番号, .txt請求書_備考.Text, .txt領収書_備考.Text)
            c印刷_利用者請求書.Is印刷_引き落とし日 = クライアントForm.chk引き落とし日印字.Checked
            c印刷_利用者請求書.引き落とし日文言_前 = .txt引き落とし日文言１.Text
            c印刷_利用者請求書.引き落とし日 = .date引落日._My日付
            c印刷_利用者請求書.引き落とし日文言_後 = .txt引き落とし日文言２.Text
            c印刷_利用者請求書.請求日 = .date請求日._My日付
            c印刷_利用者請求書.領収日 = .date領収日._My日付
            ' -1 means no manual deduction amount; the calculated amount is printed unless one is
            ' entered below.
            c印刷_利用者請求書.入力_医療費控除額 = -1
            PropIni.PrintOption医療利用者請求書_保険請求額を印刷する = .chk医療保険請求額を出力.Checked
            c印刷_利用者請求書.Is印刷_医療保険請求額 = PropIni.PrintOption医療利用者請求書_保険請求額を印刷する
            ' A typed deduction amount applies only when exactly one user is selected and the user
            ' confirms; with several users the calculated amounts are printed.
            If "" <> .num医療費控除額.TextBox1.Text Then
                selectedCount = 0
                mコントロール_利用者一覧リスト.count件数(selectedCount)
                If 1 = selectedCount Then
                    simei = ""
                    For Each aData As cObj利用者請求_利用者一覧.ObjListData In mコントロール_利用者一覧リスト.Items
                        If aData.Is選択行 Then
                            simei = aData.列1氏名
                        End If
                    Next
                    kojyoGaku = fc.ToInt(.num医療費控除額.TextBox1.Text, False)
                    If MsgBox(simei & " さんの医療費控除額を " & Format(kojyoGaku, "##,##0") & " 円で印刷しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        c印刷_利用者請求書.入力_医療費控除額 = kojyoGaku
                    End If
                ElseIf 0 <> selectedCount Then
                    MsgBox("利用者一名で指定されていないので、医療費控除額は従来どおり," & vbCr & "自動で計算された金額を印刷します。")
                End If
            End If
            c印刷_利用者請求書.Is印刷_請求書 = .chk請求書.Checked
            c印刷_利用者請求書.Is印刷_請求書控 = .chk請求書_控.Checked
            c印刷_利用者請求書.Is印刷_領収書 = .chk領収書.Checked
            c印刷_利用者請求書.Is印刷_領収書控 = .chk領収書_控.Checked
            c印刷_利用者請求書.Is封筒の窓付き印刷 = .chk窓付き封筒対応.Checked
            c印刷_利用者請求書.Is印刷_医療費控除_金額 = .chk医療費控除の金額を印刷する.Checked
            c印刷_利用者請求書.Is印刷_引き落とし日 = .chk引き落とし日印字.Checked
            PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 = .chk金額０円でも印刷する.Checked
            PropIni.PrintOption利用者請求書_ご利用日カレンダーを印刷する = .chkご利用日を印刷する.Checked
            ' The small-multifunction edition stores the wording option in the ini and in its own
            ' print flag; other editions use it as the general wording flag.
            If fc.Is小規模多機能版_認証済み Then
                PropIni.請求オプション_小規模多機能版_医療系サービスと併用の時のみ医療費控除対象額を印刷 = .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked
                c印刷_利用者請求書.Is印刷_小規模多機能_医療系サービスと併用の時に医療費控除対象額を印刷 = .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked
            Else
                c印刷_利用者請求書.Is印刷_医療費控除_文言印刷 = .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked
            End If
            houkou = en.印刷_方向.たて
            Using New cWaitカーソル(Run.メインフレームForm, True)
                Dim dlgPrint As New d印刷中
                dlgPrint.InitContors("印刷中です...", "印刷準備をしています...")
                dlgPrint.Show()
                ' Printing reuses the calculation object, so this requires a finished 請求計算 on the
                ' current screen.
                m印刷_請求計算.Exec利用者請求書印刷_印刷処理()
                dlgPrint.Close()
            End Using
            preview = New c印刷プレビュー(houkou, "請求書・領収書など")
            preview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End With
    End Sub

    ''' <summary>
    ''' Writes one billing-history row for the computed users, inside a user-table lock that is
    ''' released on success and cancelled on failure.
    ''' </summary>
    Private Function make請求履歴(ByVal i対象年月 As Date, ByVal i利用者請求用_一覧List() As cデータ_請求手順_利用者別) As Boolean
        Dim ado As cAdo
        Dim isOK As Boolean = False
        ' An empty or null list has nothing to record and counts as success.
        If i利用者請求用_一覧List Is Nothing OrElse i利用者請求用_一覧List.Length = 0 OrElse i利用者請求用_一覧List(0) Is Nothing Then
            Return True
        End If
        ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            Try
                With ado
                    Dim kubun As String = "一括"
                    If クライアントForm.radio個別.Checked Then
                        kubun = "個別"
                    End If
                    Dim aRireki As New cデータ_請求履歴
                    ' The filter matches no saved row, which gives an empty recordset to add the
                    ' new history row to.
                    .GetRs_Update("T_請求管理_請求履歴一覧", "[更新キー] Is Null")
                    With aRireki
                        .該当者数 = i利用者請求用_一覧List.Length
                        .請求対象年月 = i対象年月
                        .請求先 = "利用者"
                        .内容 = "利用者請求書"
                        .事業所番号 = ""
                        .帳票出力済み = True
                        .メモ = ""
                        .SetToコメント(i利用者請求用_一覧List)
                        ' Memo text: bulk gives "【一括】N 名"; individual gives the first name, plus "
                        ' 他 2 名" when three users were computed.
                        If "一括" = kubun Then
                            .メモ = "【一括】" & i利用者請求用_一覧List.Length & " 名"
                        Else
                            .メモ = i利用者請求用_一覧List(0).氏名
                            If i利用者請求用_一覧List.Length > 1 Then
                                .メモ &= " 他 " & (i利用者請求用_一覧List.Length - 1) & " 名"
                            End If
                        End If
                        .SaveData_Ado(ado, True)
                    End With
                End With
                isOK = True
            Catch ex As Exception
                PropLog.ErrCatchMsg = "請求計算 請求履歴の書出しでエラーが発生しました - " & ex.Message & vbCr & ex.StackTrace
            End Try
        Finally
            ' Errors are logged through PropLog, and the lock is cancelled rather than released so
            ' nothing partial is kept.
            If isOK Then
                mLock.UnLockDB(ado, "", Date.MinValue)
            Else
                mLock.CancelLockDB(ado)
                PropLog.ExceptionLog("利用者請求画面.make請求履歴()：")
            End If
        End Try
        Return isOK
    End Function

    ''' <summary>
    ''' Returns the screen to the registration step and disables the print group until another
    ''' calculation is done.
    ''' </summary>
    Private Sub クライアントForm_btn請求対象の計算Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            With .btn請求対象の計算
                .Enabled = False
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My通常_右下枠色 = ._My選択中_右下枠色
                .Refresh()
            End With
            With .btn帳票類の印刷
                .Enabled = False
                ._My無効_文字色 = Color.FromArgb(200, 200, 200)
                ._My無効_表面色 = Color.White
                ._My無効_左上枠色 = ._My通常_左上枠色
                ._My通常_右下枠色 = ._My通常_右下枠色
                .Refresh()
            End With
            .grp印刷出力.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Shows the first-visit addition check dialog, ignoring its errors, then enables the main
    ''' frame again.
    ''' </summary>
    Private Sub クライアントForm_btn初回加算の算定利用者をチェックClick(ByVal sener As Object, ByVal e As System.EventArgs)
        Try
            Dim dlg As New dlg訪問介護初回加算_チェック
            dlg.ShowDialog(クライアントForm)
        Catch ex As Exception
        End Try
        Run.メインフレームForm.Enabled = True
    End Sub

    ''' <summary>
    ''' When the deduction dialog reports that a recalculation is needed, the outputs are disabled
    ''' so stale figures cannot be printed or exported.
    ''' </summary>
    Private Sub クライアントForm_btn医療費控除再計算Click(ByVal sener As Object, ByVal e As System.EventArgs)
        Dim dlg As dlg医療費控除額_チェック
        Try
            dlg = New dlg医療費控除額_チェック
            dlg.ShowDialog(クライアントForm)
            If dlg医療費控除額_チェック.Is画面_再計算が必要 Then
                With クライアントForm
                    .btnCSV.Enabled = False
                    .btn請求書_領収書印刷.Enabled = False
                    .btn請求一覧印刷.Enabled = False
                End With
            End If
        Catch ex As Exception
        End Try
        Run.メインフレームForm.Enabled = True
    End Sub

    ''' <summary>
    ''' This screen uses no shared category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Merges the last calculation into receivables for the selected month: existing rows become
    ''' updates, missing ones additions, and after confirmation every other row of the month is
    ''' restored from a backup before saving.
    ''' </summary>
    Private Sub クライアントForm_btn売掛入金管理へ反映(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Unchecking a service after calculation blocks this step; holding Shift overrides the
        ' block after the warning.
        If Not mIs売掛入金管理へ反映可能 Then
            MsgBox("サービス種類の指定が変更されたので、売掛入金管理へ反映できません。")
            If Not My.Computer.Keyboard.ShiftKeyDown Then
                Return
            End If
        End If
        Dim ado As cAdo
        Dim isSaved As Boolean
        Dim yyyymm As Integer
        Dim backupList As List(Of cV4_データ_売掛入金)
        Dim riyosyaPKList As cSqlString
        Dim allList As List(Of cV4_データ_売掛入金)
        Dim newSeikyuList As List(Of cデータ_請求_利用者請求書)
        Dim updatedList As List(Of cV4_データ_売掛入金)
        Dim skipList As List(Of String)
        If mAdo.isNullDate(クライアントForm.date請求日._My日付) Then
            MsgBox("請求日を設定してください。")
            If クライアントForm.date請求日.Enabled Then
                クライアントForm.date請求日.Focus()
            End If
        Else
            ado = fc.AdoObj_Upd
            skipList = New List(Of String)
            m当月請求分_登録済み_売掛入金データリスト.Clear()
            m当月請求分_追加リスト.Clear()
            m当月請求分_更新リスト.Clear()
            yyyymm = fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            ' All receivables are loaded and recalculated, then narrowed to the selected month.
            allList = cV4_データ_売掛入金.Load全データ読込みと再計算による更新あり(ado)
            For Each aData As cV4_データ_売掛入金 In allList
                If yyyymm <> aData.対象年月 Then
                    Continue For
                End If
                m当月請求分_登録済み_売掛入金データリスト.Add(aData)
            Next
            ' Deep copies of the month's rows keep their state before the merge, so rows left out
            ' of the update can be restored.
            backupList = New List(Of cV4_データ_売掛入金)
            For Each aData As cV4_データ_売掛入金 In m当月請求分_登録済み_売掛入金データリスト
                Dim aCopy As New cV4_データ_売掛入金
                aCopy.Clone(aData)
                backupList.Add(aCopy)
            Next
            updatedList = New List(Of cV4_データ_売掛入金)
            newSeikyuList = New List(Of cデータ_請求_利用者請求書)
            riyosyaPKList = New cSqlString
            For Each aRiyosya As c請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト
                With aRiyosya
                    Dim aSeikyu As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(c印刷_利用者請求書.請求書データ_リスト, .FK_利用者)
                    If aSeikyu IsNot Nothing Then
                        riyosyaPKList.Add(aSeikyu.FK_利用者, True, "", ",", "")
                        For Each aData As cV4_データ_売掛入金 In m当月請求分_登録済み_売掛入金データリスト
                            If aData.FK_利用者 = aSeikyu.FK_利用者 Then
                                If Not aData.Is新規作成 Then
                                    updatedList.Add(aData)
                                End If
                                Exit For
                            End If
                        Next
                    End If
                End With
            Next
            For Each aRiyosya As c請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト
                With aRiyosya
                    Dim aSeikyu As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(c印刷_利用者請求書.請求書データ_リスト, .FK_利用者)
                    If aSeikyu IsNot Nothing Then
                        Dim hokenGaku As Integer = aSeikyu.合計_利用者負担額_保険請求分
                        ' Insured amount is the insurance-covered burden; uninsured is the sum of
                        ' ancillary services, uninsured charges and full self-pay.
                        Dim hokengaiGaku As Integer = aSeikyu.合計_利用者_付帯サービス + aSeikyu.合計_利用者_保険外課金分 + aSeikyu.合計_利用者負担額_全額自費分
                        Dim isExist As Boolean = False
                        Dim checkList As New List(Of cV4_データ_売掛入金)
                        For Each aData As cV4_データ_売掛入金 In m当月請求分_更新リスト
                            checkList.Add(aData)
                        Next
                        For Each aData As cV4_データ_売掛入金 In m当月請求分_追加リスト
                            checkList.Add(aData)
                        Next
                        ' If a user already has a pending add or update, the new amounts are added
                        ' to it instead of creating a second row.
                        For Each aData As cV4_データ_売掛入金 In checkList
                            If aSeikyu.FK_利用者 = aData.FK_利用者 Then
                                isExist = True
                                With aData
                                    If Not .更新抑止フラグ Then
                                        Dim aCash As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                                        Dim aHokensyo As cCashHokensyo = aCash.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(yyyymm), False, "")
                                        ._p保険者番号 = aHokensyo.HokensyaNo
                                        ._p被保険者番号 = aHokensyo.HihoNo
                                        .当月請求金額_保険内 += hokenGaku
                                        .当月請求金額_保険外 += hokengaiGaku
                                        .Set支払い方法_当月請求金額()
                                    End If
                                End With
                                Exit For
                            End If
                        Next
                        If isExist Then
                            Continue For
                        End If
                        newSeikyuList.Add(aSeikyu)
                        Dim aUriData As cV4_データ_売掛入金 = Nothing
                        Dim isFound As Boolean = False
                        ' A stored row for the user is cloned and re-initialised as an update
                        ' unless its update-suppression flag is set; otherwise a new row with a
                        ' fresh GUID key becomes an addition.
                        For Each aData As cV4_データ_売掛入金 In m当月請求分_登録済み_売掛入金データリスト
                            If aData.FK_利用者 = aSeikyu.FK_利用者 Then
                                aUriData = New cV4_データ_売掛入金
                                aUriData.Clone(aData)
                                isFound = True
                                Exit For
                            End If
                        Next
                        If isFound Then
                            With aUriData
                                If Not .更新抑止フラグ Then
                                    If mAdo.isNullDate(.請求データ作成_年月日) Then
                                        .請求データ作成_年月日 = fc.d日付関係.当日()
                                    End If
                                    Dim aCash As cCashRiyosya = mCashManager.Get利用者情報(aSeikyu.FK_利用者)
                                    .Set初期設定(aCash, aSeikyu.保険者番号, aSeikyu.被保険者番号, yyyymm, クライアントForm.date請求日._My日付, mCashManager.mJisyaJoho.振替日, hokenGaku, hokengaiGaku)
                                    ._p支払い方法_未回収フラグ = True
                                End If
                                m当月請求分_更新リスト.Add(aUriData)
                                m当月請求分_登録済み_売掛入金データリスト.Remove(aUriData)
                            End With
                        Else
                            Dim aCash As cCashRiyosya = mCashManager.Get利用者情報(aSeikyu.FK_利用者)
                            aUriData = New cV4_データ_売掛入金
                            With aUriData
                                .Set初期設定(aCash, aSeikyu.保険者番号, aSeikyu.被保険者番号, yyyymm, クライアントForm.date請求日._My日付, mCashManager.mJisyaJoho.振替日, hokenGaku, hokengaiGaku)
                                ._p状態 = cV4_データ_売掛入金.en状態.利用者請求書から作成済み
                                .Is新規作成 = True
                                .更新キー = Guid.NewGuid().ToString()
                                ._p支払い方法_未回収フラグ = True
                            End With
                            m当月請求分_追加リスト.Add(aUriData)
                        End If
                    End If
                End With
            Next
            Dim idx As Integer
            ' Each pending update is applied to the matching row in the full list for the same
            ' user and month, and that row's change flag is copied back.
            For idx = 0 To m当月請求分_更新リスト.Count - 1
                For Each aData As cV4_データ_売掛入金 In allList
                    With aData
                        If .FK_利用者 = m当月請求分_更新リスト(idx).FK_利用者 AndAlso .対象年月 = m当月請求分_更新リスト(idx).対象年月 Then
                            Dim aCash As cCashRiyosya = mCashManager.Get利用者情報(aData.FK_利用者)
                            Dim aHokensyo As cCashHokensyo = aCash.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(yyyymm), False, "")
                            .Set初期設定(aCash, aHokensyo.HokensyaNo, aHokensyo.HihoNo, yyyymm, クライアントForm.date請求日._My日付, mCashManager.mJisyaJoho.振替日, m当月請求分_更新リスト(idx).当月請求金額_保険内, m当月請求分_更新リスト(idx).当月請求金額_保険外)
                            m当月請求分_更新リスト(idx).Is更新あり = .Is更新あり
                            Exit For
                        End If
                    End With
                Next
            Next
            If 0 = m当月請求分_追加リスト.Count + m当月請求分_更新リスト.Count Then
                MsgBox("売掛入金管理へ反映する利用者は、存在しませんでした")
            Else
                Dim dlg As New dlg売掛入金管理への反映
                With dlg
                    .利用者_売掛入金データ_更新リスト = m当月請求分_更新リスト
                    .利用者_売掛入金データ_追加リスト = m当月請求分_追加リスト
                    ' Cancelling the confirmation dialog stops here, before anything is saved.
                    If .ShowDialog() <> DialogResult.OK Then
                        Return
                    End If
                End With
                Dim targetList As List(Of cV4_データ_売掛入金) = cV4_データ_売掛入金.Get対象年月分指定_リスト(allList, yyyymm)
                For Each aData As cV4_データ_売掛入金 In targetList
                    Dim isTarget As Boolean = False
                    For Each aAdd As cV4_データ_売掛入金 In m当月請求分_追加リスト
                        If aAdd.更新キー = aData.更新キー Then
                            isTarget = True
                            Exit For
                        End If
                    Next
                    If Not isTarget Then
                        For Each aUpd As cV4_データ_売掛入金 In m当月請求分_更新リスト
                            If aUpd.更新キー = aData.更新キー Then
                                isTarget = True
                                Exit For
                            End If
                        Next
                    End If
                    ' Rows of the month that are in neither list get their backup back and lose
                    ' their change flag, and their users go on the skip list.
                    If Not isTarget Then
                        skipList.Add(aData.FK_利用者)
                        For Each aBackup As cV4_データ_売掛入金 In backupList
                            If aData.対象年月 = aBackup.対象年月 AndAlso aData.FK_利用者 = aBackup.FK_利用者 Then
                                aData.Clone(aBackup)
                                Exit For
                            End If
                        Next
                        aData.Is更新あり = False
                    End If
                Next
                isSaved = False
                Dim isAdded As Boolean = False
                For Each aAdd As cV4_データ_売掛入金 In m当月請求分_追加リスト
                    Dim isSkip As Boolean = False
                    For Each fkRiyosya As String In skipList
                        With aAdd
                            If .FK_利用者 = fkRiyosya Then
                                isSkip = True
                                Exit For
                            End If
                        End With
                    Next
                    If Not isSkip Then
                        If Not aAdd.Is更新あり Then
                            If fc._IsDebug() Then
                                MsgBox("Debug:追加リストに含まれるのに、更新あり になっていない？")
                                Debugger.Break()
                            End If
                        End If
                        ' Pending rows whose users are on the skip list are not written to the
                        ' full list.
                        cV4_データ_売掛入金.Add(allList, aAdd, True)
                        isAdded = True
                    End If
                Next
                For Each aUpd As cV4_データ_売掛入金 In m当月請求分_更新リスト
                    Dim isSkip As Boolean = False
                    For Each fkRiyosya As String In skipList
                        With aUpd
                            If .FK_利用者 = fkRiyosya Then
                                isSkip = True
                                Exit For
                            End If
                        End With
                    Next
                    If Not isSkip Then
                        If Not aUpd.Is更新あり Then
                            If fc._IsDebug() Then
                                MsgBox("Debug:変更リストに含まれるのに、更新あり になっていない？")
                                Debugger.Break()
                            End If
                        End If
                        cV4_データ_売掛入金.Add(allList, aUpd, True)
                        isAdded = True
                    End If
                Next
                ' The full list is sorted and saved, with a recalculation before saving, only if
                ' at least one row was added or updated.
                If isAdded Then
                    allList = cV4_データ_売掛入金.Sort(allList)
                    If Not cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(allList, "") Then
                        If fc._IsDebug() Then
                            MsgBox("売掛入金管理へ反映: 保存でエラー？")
                            Debugger.Break()
                        End If
                        MsgBox("売掛入金管理へ反映できませんでした")
                    Else
                        isSaved = True
                    End If
                End If
                If isSaved Then
                    Dim msg As String = ""
                    Dim cnt As Integer = 0
                    m当月請求分_追加リスト = cV4_データ_売掛入金.s_Sort売掛入金データ(m当月請求分_追加リスト)
                    For Each aAdd As cV4_データ_売掛入金 In m当月請求分_追加リスト
                        cnt += 1
                        ' At most ten names are listed; on the eleventh the rest is summarised, so
                        ' 15 additions and 3 updates show ten names and "他 8 名".
                        If 10 < cnt Then
                            msg &= vbCr & "　　　... 他 " & (m当月請求分_追加リスト.Count + m当月請求分_更新リスト.Count - cnt + 1) & " 名"
                            Exit For
                        End If
                        msg &= vbCr & "    (追加)" & aAdd.氏名 & " さん"
                    Next
                    If 10 >= cnt Then
                        m当月請求分_更新リスト = cV4_データ_売掛入金.s_Sort売掛入金データ(m当月請求分_更新リスト)
                        For Each aUpd As cV4_データ_売掛入金 In m当月請求分_更新リスト
                            cnt += 1
                            If 10 < cnt Then
                                msg &= vbCr & "　　　... 他 " & (m当月請求分_追加リスト.Count + m当月請求分_更新リスト.Count - cnt + 1) & " 名"
                                Exit For
                            End If
                            msg &= vbCr & "    (更新)" & aUpd.氏名 & " さん"
                        Next
                    End If
                    MsgBox((m当月請求分_追加リスト.Count + m当月請求分_更新リスト.Count) & "名分、売掛入金管理に出力しました" & vbCr & msg)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills any combo with the billing months and selects the saved month, storing the default
    ''' month in the shared common info when none was saved.
    ''' </summary>
    Public Shared Sub Set利用者請求年月_MakeCombo請求年月(ByVal combo As System.Windows.Forms.ComboBox)
        Dim cmbList() As cComboData = makeCmb対象年月()
        Dim selData As cComboData
        Dim yyyymm As Integer = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -1))
        If Not mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日) Then
            yyyymm = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日)
        Else
            ' Same rule as defaultコントロール表示: day 12 onward picks the current month, and day 11 or
            ' earlier the previous month.
            If fc.d日付関係.日付D_Int(fc.d日付関係.当日()) > 11 Then
                yyyymm = fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日()))
            End If
            mFirstCare_共通情報.Selected利用者請求_対象年月日 = fc.d日付関係.西暦YM_Int2Date月初(yyyymm)
        End If
        selData = Nothing
        With combo.Items
            .Clear()
            For Each aData As cComboData In cmbList
                .Add(aData)
                If fc.ToInt(aData.内部キー, False) = yyyymm Then
                    selData = aData
                End If
            Next
        End With
        combo.SelectedItem = selData
    End Sub

    ''' <summary>
    ''' Unchecking any service row means the calculation no longer covers every service, so the
    ''' receivables update is blocked.
    ''' </summary>
    Private Sub クライアントForm_chkサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        If Not chk.Checked Then
            mIs売掛入金管理へ反映可能 = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the full job list for the given month and returns it as an array, changing mData.対象年月
    ''' as a side effect.
    ''' </summary>
    Public Function Get初期_利用者リスト(ByVal 対象年月 As Integer) As cデータ_請求手順_利用者別()
        mData.対象年月 = 対象年月
        make初期_利用者リスト(Nothing)
        Return m全体_利用者リスト.ToArray()
    End Function

    ''' <summary>
    ''' Disables the CSV, print, summary and receivables buttons and records them for
    ''' setEnabledControl.
    ''' </summary>
    Private Sub s_set請求計算ボタン_無効()
        With クライアントForm
            setDisabledControl(.btnCSV)
            setDisabledControl(.btn請求書_領収書印刷)
            setDisabledControl(.btn請求一覧印刷)
            setDisabledControl(.btn売掛入金管理へ反映)
        End With
    End Sub

    ''' <summary>
    ''' Copies the billing date and print options into the shared printer settings, sorts the last
    ''' results, then writes the detailed CSV.
    ''' </summary>
    Private Sub クライアントForm_btnCSV_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        c印刷_利用者請求書.請求日 = クライアントForm.date請求日._My日付
        c印刷_利用者請求書.Is印刷_医療費控除_金額 = クライアントForm.chk医療費控除の金額を印刷する.Checked
        PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 = クライアントForm.chk金額０円でも印刷する.Checked
        c印刷_利用者請求書.請求計算結果_利用者リスト = c印刷_利用者請求書.s_Sort請求利用者情報データ(c印刷_利用者請求書.請求計算結果_利用者リスト)
        Dim csv As New cCSV_利用者請求データ_詳細
        csv.Exec()
    End Sub

End Class
