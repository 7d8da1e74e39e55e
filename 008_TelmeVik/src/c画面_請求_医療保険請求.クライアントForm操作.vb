' Drives the medical-insurance billing screen: it fills the billing-month combo and the list of
' saved billing jobs, builds the per-user insurance entries for the chosen month, and lets the
' user pick entries in bulk (一括), per user (個別) or per insurance kind before running the
' calculation and print. m全体_利用者リスト holds every candidate entry, and make利用者リスト copies it,
' filtered by reading index, into m利用者リスト and the list control, whose row indexes map back into
' m利用者リスト when a selection changes. The job list m請求JOBリスト is loaded by make請求JOBリスト and drawn by
' disp請求JOBリスト, and save and delete reselect or reload it afterwards. The flags
' mIsIgnoreValueChangeEvent, mIsIgnoreComboEvent and mIsNoUpdateStatus let the code change
' controls without its own handlers reacting.
Imports FcReports
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

    ''' <summary>
    ''' Shared CheckedChanged handler for the two mode radios and the three insurance-kind
    ''' checkboxes, wired in AddHandler_Sub. Any real change enables the register button.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Set while code fills the controls itself, so programmatic changes don't rebuild
        ' selections.
        If mIsIgnoreValueChangeEvent = True Then Exit Sub

        ' A radio group raises CheckedChanged on the button being unchecked as well as on the one
        ' being checked; only the checked one is handled. Checkboxes pass through whether checked
        ' or not, because unchecking must also deselect.
        If TypeOf sender Is RadioButton Then
            Dim ro As RadioButton = TryCast(sender, RadioButton)
            If ro.Checked = False Then Exit Sub
        End If

        クライアントForm.btn請求対象として登録.Enabled = True
        With クライアントForm
            ' Per-user mode: the kind checkboxes are disabled, every selection is dropped and the
            ' reading-index filter is enabled so the user picks users by hand.
            If sender.Equals(.radio個別) Then
                .chk社保.Enabled = False
                .chk国保.Enabled = .chk社保.Enabled
                .chk後期高齢者.Enabled = .chk社保.Enabled
                mData.請求JOB_利用者List = Nothing 'クリア  セーブ時に「createSetting_一括」を行わせるのはOK。
                Me.selectClear() '一旦、全て外す。this.利用者リストは全体リストから作成。
                .MySelectYomi1.Enabled = True
            ElseIf sender.Equals(.radio一括) Then
                .chk社保.Enabled = True
                .chk国保.Enabled = .chk社保.Enabled
                .chk後期高齢者.Enabled = .chk社保.Enabled
                .MySelectYomi1.SelectYomi(1) 'ア行を選択する
                ' The handler is called directly as well, so the list is rebuilt even if the
                ' control raises no event. make利用者リスト filters only for indexes above 1, so index 1
                ' leaves every entry visible.
                MySelectYomi1_MySelectYomi(1) 'インデックス　1ア 2か 3さ
                Me.selectAllList() '一旦、全て選択する。this.利用者リストは全体リストから作成。 
                .MySelectYomi1.Enabled = False
            ElseIf sender.Equals(.chk社保) OrElse sender.Equals(.chk国保) OrElse sender.Equals(.chk後期高齢者) Then
                For Each s1 As cデータ_請求手順_利用者別 In Me.m全体_利用者リスト
                    If s1.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        ' Kind number 0 maps to 社保, 1 to 国保 and 2 to 後期高齢者; any other value leaves
                        ' the entry's selection unchanged.
                        Select Case c医療_請求_利用者情報.Get保険種類No(s1.医療_保険者番号)
                            Case 0
                                s1.Is選択済み = .chk社保.Checked
                            Case 1
                                s1.Is選択済み = .chk国保.Checked
                            Case 2
                                s1.Is選択済み = .chk後期高齢者.Checked
                        End Select
                    End If
                Next
                ' The flags changed on the master list, so the visible list, the control and the
                ' counts are rebuilt in that order.
                make利用者リスト()
                Me.mコントロール_利用者一覧リスト.Refresh()

                disp_件数()

            End If
        End With

    End Sub

    ''' <summary>
    ''' Copies the company's own office data into the print-header fields for the visiting-nursing
    ''' forms, so the user can edit them before printing.
    ''' </summary>
    Private Sub クライアントForm_btn医療自社情報を取得_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.保険請求対象サービス.医療_訪問看護))

            With クライアントForm
                ' The service-specific name wins when it is not empty; otherwise the office's
                ' general name is used.
                If "" <> jigyo.GetKobetuMeisyo(en.保険請求対象サービス.医療_訪問看護) Then
                    .txt医療印刷用_ステーション名称.Text = jigyo.GetKobetuMeisyo(en.保険請求対象サービス.医療_訪問看護)
                Else
                    .txt医療印刷用_ステーション名称.Text = jigyo.名称
                End If
                .zip自社._My郵便番号 = jigyo.住所_郵便番号
                .hist都道府県._Myデータ取得または設定 = jigyo.住所_都道府県
                .hist市区町村._Myデータ取得または設定 = jigyo.住所_市区町村
                .txt医療印刷用_ステーション所在地１.Text = jigyo.住所_その他
                .txt医療印刷用_ステーション所在地２.Text = jigyo.住所_その他2
                .tel医療印刷用_TEL._My電話番号 = jigyo.TEL
                .txt医療印刷用_法人名.Text = jigyo.正式名称
                .txt医療印刷用_事業者氏名.Text = jigyo.詳細_訪問看護_医療_事業者名
            End With
    End Sub

    ''' <summary>
    ''' Wires every form event to this class; it must run once before the form is used, or a second
    ''' call would attach each handler twice.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        AddHandler クライアントForm.lst請求JOB._MyListClicking, AddressOf クライアントForm_My請求JOBリストClicking
        AddHandler クライアントForm.lst請求JOB._MyListClick, AddressOf クライアントForm_My請求JOBリストClick

        ''操作ボタン
        AddHandler クライアントForm.MySelectYomi1.Load, AddressOf MySelectYomi1_Load
        AddHandler クライアントForm.MySelectYomi1._MySelectYomi, AddressOf MySelectYomi1_MySelectYomi
        AddHandler クライアントForm.cmb請求対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb請求対象年月_Click
        AddHandler クライアントForm.chk社保.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk国保.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk後期高齢者.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio一括.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio個別.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.btn請求対象として登録.Click, AddressOf クライアントForm_btn請求対象として登録_Click
        AddHandler クライアントForm.btn請求計算.Click, AddressOf クライアントForm_btn請求計算Click
        AddHandler クライアントForm.btn_csv読込保守.Click, AddressOf クライアントForm_btn請求計算_Csv読込み用
        AddHandler クライアントForm.btn医療_自社情報を取得.Click, AddressOf クライアントForm_btn医療自社情報を取得_Click

        ' chk後期高齢者 has two CheckedChanged handlers; they run in attach order, so the selection
        ' update above runs before this one.
        AddHandler クライアントForm.chk後期高齢者.CheckedChanged, AddressOf Debug_政令指定都市
        AddHandler クライアントForm.chk訪問開始日_同保険種別での区別.MouseHover, AddressOf クライアントForm_chk訪問開始日MouseOver
        AddHandler クライアントForm.chk負担金額_公費.CheckedChanged, AddressOf クライアントForm_chk負担金額_公費_Changed

    End Sub
    ''' <summary>
    ''' Shows a tooltip for 20 seconds; senders other than the one checkbox get an empty text.
    ''' </summary>
    Private Sub クライアントForm_chk訪問開始日MouseOver(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            Dim txt As String = ""
            sender = CType(sender, CheckBox)

            If sender.Equals(.chk訪問開始日_同保険種別での区別) Then
                txt = "同一保険種別での保険者番号変更時も、訪問開始年月日の記載を変更します" & vbCrLf & "例）　社保→社保、国保→国保、後期高齢→後期高齢　でも記載を変更"

            End If
            .ToolTip1.Show(txt, sender, 20000)
        End With
    End Sub

    ''' <summary>
    ''' Builds the billing-month combo items, newest first, each showing the Japanese-era year and
    ''' month with a YYYYMM integer as key.
    ''' </summary>
    Private Function makeCmb対象年月() As cComboData()
        Dim list(100) As cComboData
        Dim iList As Integer = -1
        Dim dt As Date
        Dim i月数 As Integer = 3
        ' The start month is the current month plus three (six in the debug setting); DateSerial
        ' rolls a month past 12 into the next year, so month 11 plus 3 becomes month 2.
        If PropIni.IsDebugVer4請求対象年月6月分 Then i月数 = 6
        dt = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日), fc.d日付関係.西暦M_Int(fc.d日付関係.当日) + i月数, 1) 'コード定数よりも,今日の日付月が基本。
        ' Once authentication has expired, the list starts one month after the expiry date
        ' instead.
        If m認証.Is認証期限切れ_機能制限中 Then
            dt = fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1)
        ElseIf Is体験版モード AndAlso Is期間限定の体験版() Then

        End If

        ' Earliest month kept; the debug setting moves it earlier.
        Dim minDate As Date = #4/1/2012#  '2012年4月より前の資料は不要
        If PropIni.IsDebug_平成24年1月から表示 Then
            minDate = #1/1/2011# '2011年1月より前の資料は不要。
        End If

        ' Steps back one month per pass. The first month is always stored, and each later month is
        ' stored only if it is not before minDate.
        iList = 0
        Do
            Dim item As New cComboData(fc.d日付関係.和暦YM(dt, False), fc.d日付関係.西暦YM_Int(dt))
            list(iList) = item

            dt = DateSerial(fc.d日付関係.西暦Y_Int(dt), fc.d日付関係.西暦M_Int(dt) - 1, 1)
            If minDate > dt Then Exit Do

            ' The array holds 101 slots; stopping at index 99 caps the combo at 100 months.
            If 99 <= iList Then Exit Do
            iList = iList + 1
        Loop
        ' Trims the unused slots, so the result has iList + 1 entries.
        ReDim Preserve list(iList)
        Return list
    End Function

    ''' <summary>
    ''' Reloads m請求JOBリスト, the saved billing jobs, keeping only rows whose update key is set.
    ''' Non-empty keys and order are stored in the fields, so empty arguments keep the previous
    ''' values.
    ''' </summary>
    Public Sub make請求JOBリスト( _
                                Optional ByVal findStr As String = "" _
                                , Optional ByVal key1 As String = "" _
                                , Optional ByVal key2 As String = "" _
                                , Optional ByVal key3 As String = "" _
                                , Optional ByVal key4 As String = "" _
                                , Optional ByVal orderStr As String = "" _
                                )

        mFindStr = "[更新キー] Is Not Null"
        If "" <> key1 Then mKey1 = key1
        If "" <> key2 Then mKey2 = key2
        If "" <> key3 Then mKey3 = key3
        If "" <> key4 Then mKey4 = key4
        If "" <> orderStr Then mOrderStr = orderStr

        Dim find, order, limit As String

        Dim key5 As String = ""
        order = ""
        limit = ""
        find = ""
        Me.m請求JOBリスト = cデータ_基本.MakeList(Of cデータ_請求手順定義)(Me.mData.SQL_TblName, String.Format(Me.mFindStr, Me.mKey1, Me.mKey2, Me.mKey3, Me.mKey4), Me.mOrderStr, find)

    End Sub

    ''' <summary>
    ''' Draws m請求JOBリスト into the job list control and selects the row for the given YYYYMM month.
    ''' With isリスト新規作成 false, rows are overwritten by index, so the control must already hold at
    ''' least as many rows as the job list.
    ''' </summary>
    Private Sub disp請求JOBリスト( _
                                  ByVal isリスト新規作成 As Boolean _
                                  , ByVal i請求対象年月_YYYYMM As Integer _
                                  )
        Dim key As String = ""
        Dim selectIndex As Integer = -1
        With クライアントForm.lst請求JOB
            'ヘッダ
            If isリスト新規作成 Then .ListClear()

            Dim cmbItem As cComboData '年月表示と内部キー保持用
            Dim col1Width As Integer
            Dim col2Width As Integer
            Dim nen As String
            Dim kubun As String
            Dim colX As String
            Dim coly As Integer
            Dim colz As Integer
            Dim col3KensuSyaho As Integer '対象者数（件数）　社保
            Dim col3KensuKokuho As Integer '対象者数（件数） 国保
            Dim col3KensuKoki As Integer  '対象者数（件数） 後期高齢
            Dim col3KensuKei As Integer  '対象者数（件数）　計

            Dim dt As Date
            For i As Integer = 0 To Me.m請求JOBリスト.Length - 1
                col1Width = 82
                col2Width = 110
                '見出し１
                nen = ""
                '区分
                kubun = ""
                colX = ""

                With Me.m請求JOBリスト(i)
                    ' The month part is at most 12, so the quotient's fraction stays below .5 and
                    ' CInt yields the year: 202406 / 100 = 2024.06 gives 2024.
                    dt = DateSerial(CInt(.対象年月 / 100), .対象年月 Mod 100, 1)
                    nen = "" & fc.d日付関係.和暦YM(dt, False)
                    kubun = .一括または特定
                    ' Stored value "特定" is shown as "個別" to match the radio label.
                    If "特定" = kubun Then
                        kubun = "個別"
                    End If

                    '一覧表示
                    col3KensuSyaho = mAdo.Null2Int(.医療_社保_対象者数)
                    col3KensuKokuho = mAdo.Null2Int(.医療_国保_対象者数)
                    col3KensuKoki = mAdo.Null2Int(.医療_後期高齢者_対象者数)
                    col3KensuKei = mAdo.Null2Int(.医療_請求_対象者数)

                    key = .更新キー
                    ' If several jobs share the month, the last one is selected; with none,
                    ' selectIndex stays -1 and no row is selected.
                    If .対象年月 = i請求対象年月_YYYYMM Then
                        selectIndex = i
                    End If
                End With

                cmbItem = make請求JOB_行データ(nen, kubun, col3KensuSyaho, col3KensuKokuho, col3KensuKoki, col3KensuKei, key)

                If isリスト新規作成 Then
                    .ListAdd(cmbItem)
                Else
                    .List(i) = cmbItem
                End If
            Next i
            .Refresh()

            .ListIndex = selectIndex

            クライアントForm.btn請求計算.Enabled = (.List.Count > 0)
            クライアントForm.btn削除.Enabled = (.List.Count > 0)

            クライアントForm.btn_csv読込保守.Enabled = True


        End With


    End Sub

    ''' <summary>
    ''' Stores any non-empty criteria in the fields, then loads mData with the filter formatted from
    ''' the arguments as passed.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If "" <> findStr Then mFindStr = findStr
        If "" <> key1 Then mKey1 = key1
        If "" <> key2 Then mKey2 = key2
        If "" <> key3 Then mKey3 = key3
        If "" <> key4 Then mKey4 = key4
        If "" <> orderStr Then mOrderStr = orderStr

        Me.mData.LoadData("", String.Format(Me.mFindStr, key1, key2, key3, key4), "")
    End Sub

    'Cls=>Data
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            Dim cmb As cComboData
            For Each cmb In .cmb請求対象年月.Items
                If fc.ToInt(cmb.内部キー, False) = Me.mData.対象年月 Then
                    Me.mIsIgnoreComboEvent = True
                    .cmb請求対象年月.SelectedItem = cmb
                    Me.mIsIgnoreComboEvent = False
                    Exit For
                End If
            Next
        End With

        MyBase.InvokeData2Screen()

        With クライアントForm
        End With

    End Sub

    ''' <summary>
    ''' After a save, redraws the current page and clears the dirty flag, unless a screen switch is
    ''' about to happen.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With Me.mData
            If Me.mIs画面切替え直前 = False Then
                Call dispページ(Me.mページ番号)
                Me.IsUpdate = False '通常保存であれば、解除
            End If
        End With
    End Sub
    'Screen=>Data
    Public Overrides Function InvokeScreen2Data() As Boolean
        If MyBase.InvokeScreen2Data() = False Then Return False

        With Me.mData
            .対象年月 = fc.ToInt(DirectCast(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            Dim isExist As Boolean = False
            Dim maxNo As Integer = 0
            ' Finds the highest creation number among the saved jobs and whether the month already
            ' has a job.
            For Each r As cデータ_請求手順定義 In Me.m請求JOBリスト
                If maxNo < r.作成番号 Then
                    maxNo = r.作成番号
                End If
                If r.対象年月 = .対象年月 Then isExist = True
            Next
            ' A month with no job gets the next number: saved numbers 1, 2 and 4 give 5, and an
            ' empty job list gives 1. An existing month keeps mData's current number.
            If isExist = False Then
                maxNo = maxNo + 1
                .作成番号 = maxNo
            End If
        End With

        Return True
    End Function


    ''' <summary>
    ''' After a successful save with no job row selected, the new job's row is found by matching its
    ''' first column text with the combo's month text.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim isOK As Boolean = MyBase.InvokeSaveData(isNew)

        If isOK Then
            With クライアントForm
                ' The screen is reloaded through クライアントForm_Myプログラム開始 even when the save failed,
                ' with row-status display paused meanwhile.
                If .lst請求JOB.ListIndex < 0 Then
                    Dim text As String = DirectCast(.cmb請求対象年月.SelectedItem, cComboData).表示テキスト情報(0).表示テキスト
                    For idx As Integer = 0 To .lst請求JOB.List.Count - 1
                        Dim item As cComboData = .lst請求JOB.List(idx)
                        If text = item.表示テキスト情報(0).表示テキスト Then
                            .lst請求JOB.ListIndex = idx
                            Exit For
                        End If
                    Next
                End If
            End With
        End If

        '行のステータス表示操作終了
        Me.mIsNoUpdateStatus = True

        クライアントForm_Myプログラム開始()
        '行のステータス表示操作開始
        Me.mIsNoUpdateStatus = False
        Return isOK
    End Function

    ''' <summary>
    ''' After a successful delete: clears the key, reloads and redraws the job list, then rebuilds
    ''' the user list for the month still shown in the combo.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim ret As Boolean = MyBase.InvokeDeleteData()
        If ret Then
            InvokeClearData()

            Me.mIsNoUpdateStatus = True '行のステータス表示操作終了
            クライアントForm.lst請求JOB.ListIndex = -1
            Me.make請求JOBリスト("", "", "", "", "", "")

            Dim dt As Integer = 0
            ' With no combo selection the month becomes 0, so no job row matches and none is
            ' selected.
            If Nothing IsNot クライアントForm.cmb請求対象年月.SelectedItem Then
                dt = fc.ToInt(DirectCast(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            End If
            Me.disp請求JOBリスト(True, dt)

            ' In per-user mode every manual selection is dropped; bulk mode keeps its flags.
            If クライアントForm.radio個別.Checked Then
                For Each moto As cデータ_請求手順_利用者別 In Me.m全体_利用者リスト
                    moto.Is選択済み = False
                Next
            End If

            mData.対象年月 = dt

            Me.make利用者リスト()
            Me.disp_件数()
            Me.mIsNoUpdateStatus = False '行のステータス表示操作開始
        End If
        Return ret
    End Function


    'ステータス　正常
    Public Overrides Function InvokeClearData() As Boolean
        mData.更新キー = ""
        Return True
    End Function
    ''' <summary>
    ''' Left empty so the shared category list is not redrawn from this screen.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        '更新してはいけない。
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True

        Me.mIs画面切替え直前 = False
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
    End Sub
    ''' <summary>
    ''' Reading-index filter handler; the index is stored and the visible list rebuilt.
    ''' </summary>
    Private Sub MySelectYomi1_MySelectYomi(ByVal Index As Integer)
        make利用者リスト(Index)
    End Sub
    Private Sub MySelectYomi1_Load(sender As Object, e As System.EventArgs)
        クライアントForm.MySelectYomi1.SelectYomi(0) '絞込みを外す。ソート順にだけする。
    End Sub

    ''' <summary>
    ''' Builds m全体_利用者リスト, every candidate insurance entry of every valid user for the billing
    ''' month. Entries that match a registered job entry are marked selected and reuse its update
    ''' key.
    ''' </summary>
    Private Sub make初期_利用者リスト(Optional ByVal i請求JOB登録済みリスト() As cデータ_請求手順_利用者別 = Nothing)
        Me.m全体_利用者リスト = New List(Of cデータ_請求手順_利用者別)

        'この時は、登録済み依存。
        Me.m利用者リスト = New List(Of cデータ_請求手順_利用者別)
        Dim taisyoNengetu As Date = fc.d日付関係.西暦YM_Int2Date月初(mData.対象年月)

        ' When mData has no month yet (0), the month selected in the combo is used.
        If 0 = mData.対象年月 AndAlso Nothing IsNot クライアントForm.cmb請求対象年月.SelectedItem Then
            taisyoNengetu = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(DirectCast(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
        End If

        '利用者リスト作成
        For Each r As cCashRiyosya In mCashManager.mRiyosya
            ' Null and invalid users are skipped; the insurance and public-expense data are read
            ' as of a far-future date.
            If Nothing IsNot r Then
                If r.IsYuko = False Then Continue For

                Dim hokensyaBangou As String = ""

                Dim toriatukai_保険番号_記号 As String = ""
                Dim toriatukai_保険番号_番号 As String = ""
                Dim hihokenMark As String = ""
                Dim hihokenNo As String = ""
                Dim taisyoList As List(Of cデータ_請求手順_利用者別)
                Dim yuko_ho As cデータ_利用者_医療保険_被保
                Dim yuko_ko As cデータ_利用者_医療保険_公費
                Dim jigyosyo As cCashJigyosyo = Nothing

                yuko_ho = r.GetHokensyoInf_Iryo(#12/31/2099#, False, "")
                yuko_ko = r.GetKohiInf_Iryo(#12/31/2099#, False, "")

                toriatukai_保険番号_記号 = ""
                toriatukai_保険番号_番号 = ""

                hihokenMark = ""
                hihokenNo = ""


                ' Users with neither an insurance symbol and number nor a public-expense recipient
                ' number get no entries.
                If "" <> yuko_ho.記号_番号 OrElse "" <> yuko_ko.公費受給者番号 Then
                    '### ここで有効な保険を持っているかフィルタリング。 ####
                    taisyoList = c医療_請求_利用者情報.get対象保険証(r, taisyoNengetu, yuko_ho)

                    '利用者ごとに同じ保険があると、同じ保険を複数回表示してしまう。               
                    For Each hokenitem As cデータ_請求手順_利用者別 In taisyoList
                        If hokenitem.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                            ' An error-free entry counts as registered only if user, insurance
                            ' kind, in-month start and end days and public-expense start and end
                            ' dates all equal those of a registered entry.
                            If i請求JOB登録済みリスト IsNot Nothing Then

                                Dim isSetted As Boolean = False
                                For Each taisyoHokensyaItem As cデータ_請求手順_利用者別 In i請求JOB登録済みリスト
                                    With taisyoHokensyaItem
                                        If .FK_利用者 = hokenitem.FK_利用者 AndAlso .医療_保険種類 = hokenitem.医療_保険種類 AndAlso _
                                            .医療_月内_保険開始日DD = hokenitem.医療_月内_保険開始日DD AndAlso _
                                            .医療_月内_保険終了日DD = hokenitem.医療_月内_保険終了日DD AndAlso _
                                            .医療_公費_当月開始日 = hokenitem.医療_公費_当月開始日 AndAlso _
                                            .医療_公費_当月終了日 = hokenitem.医療_公費_当月終了日 Then
                                            isSetted = True
                                            hokenitem.Is選択済み = True
                                            hokenitem.更新キー = .更新キー
                                            Exit For
                                        End If
                                    End With
                                Next
                                ' An unregistered entry gets a fresh key but stays unselected.
                                If isSetted = False Then
                                    hokenitem.更新キー = System.Guid.NewGuid.ToString
                                End If
                            Else
                                ' With no registered list, bulk mode selects every error-free
                                ' entry and gives it a key; in per-user mode the entry stays as
                                ' returned.
                                If クライアントForm.radio一括.Checked Then
                                    hokenitem.Is選択済み = True
                                    hokenitem.更新キー = System.Guid.NewGuid.ToString
                                End If
                            End If

                        End If
                        ' Entries with errors are added too, so they appear in the list with their
                        ' message.
                        Me.m全体_利用者リスト.Add(hokenitem)
                    Next
                End If
            End If
        Next

        ' Error information is set on the whole list before sorting, which then uses the entries'
        ' comparer in ascending order.
        cデータ_請求手順_利用者別.Set請求エラー情報_医療(taisyoNengetu, Me.m全体_利用者リスト)
        Me.m全体_利用者リスト = Me.m全体_利用者リスト

        'ソート   
        Me.m全体_利用者リスト.Sort(New cCashComparer(Of cデータ_請求手順_利用者別)(en.ソート順.昇順))

    End Sub

    ''' <summary>
    ''' Copies the master list into m利用者リスト, filtered by reading index, and adds one row per entry
    ''' to the list control. Row indexes are later used to index m利用者リスト, so both must stay in the
    ''' same order.
    ''' </summary>
    Private Sub make利用者リスト(Optional ByVal iYomiIndex As Integer = -1)
        Me.m利用者リスト = New List(Of cデータ_請求手順_利用者別)

        '#### この時は、請求JOBリスト表示済み依存。後から取り込み日時をまたいだデータが代入されても無効。

        If -1 <> iYomiIndex Then mOldYomiIndex = iYomiIndex

        For Each moto As cデータ_請求手順_利用者別 In m全体_利用者リスト
            If Nothing IsNot moto Then
                ' Indexes 0 and 1 keep every entry. Higher indexes keep only entries whose reading
                ' index plus one equals them: index 3 keeps entries where _よみインデックス returns 2.
                If 1 < mOldYomiIndex Then
                    If mOldYomiIndex <> fc._よみインデックス(moto.氏名_フリガナ) + 1 Then
                        Continue For
                    End If
                End If
                Me.m利用者リスト.Add(moto)
            End If
        Next

        'm利用者リスト: サービス事業所一括 利用者一覧 にセットされたリストとする。

        Dim taisyoNengetu As Date = fc.d日付関係.西暦YM_Int2Date月初(mData.対象年月)

        If 0 = mData.対象年月 AndAlso Nothing IsNot クライアントForm.cmb請求対象年月.SelectedItem Then
            taisyoNengetu = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(DirectCast(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
        End If

        Dim jigyo As cデータ_登録_自社情報 = mCashManager.Get自社情報

        '### この時は、前回選択依存。
        Dim taisyo As cObj医療保険請求_利用者一覧.ObjListData
        With Me.mコントロール_利用者一覧リスト
            .BeginUpdate()
            For Each item As cデータ_請求手順_利用者別 In Me.m利用者リスト
                taisyo = New cObj医療保険請求_利用者一覧.ObjListData
                With taisyo
                    .FK_利用者 = item.FK_利用者
                    .列1氏名 = item.氏名
                    .列2保険種類 = item.医療_保険種類
                    .列3保険者番号 = item.医療_保険者番号
                    .列4記号番号 = item.医療_記号番号
                    .エラー要因 = item.エラー要因
                    .ErrMsg = item.ErrMsg


                    ' Selection is shown only for error-free rows; rows with errors keep the row
                    ' object's default.
                    If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        .Is選択行 = item.Is選択済み
                    End If

                End With
                .Items.Add(taisyo)
            Next
            .EndUpdate()
        End With

    End Sub
    'Add Start 2014/3/28
    Private Sub mコントロール_利用者一覧リスト_MySelectedChanged(ByVal sender As cObj医療保険請求_利用者一覧, ByVal changedData As cObj医療保険請求_利用者一覧.ObjListData, ByVal idx As Integer) Handles mコントロール_利用者一覧リスト._MySelectedChanged
        Dim service As cデータ_請求手順_利用者別 = Me.m利用者リスト(idx)

        IsUpdate = True

        With service

            .作成番号 = mData.作成番号
            '更新キー
            If "" = .更新キー Then .更新キー = System.Guid.NewGuid.ToString

            .Is選択済み = changedData.Is選択行

        End With

        Me.disp_件数()
    End Sub
    'Add End 2014/3/28

    'Add Start 2014/3/28
    Private Function make請求JOB_行データ( _
                                        ByVal col1NenStr As String _
                                        , ByVal col2Kubun As String _
                                        , ByVal col3SyahoKensu As Integer _
                                        , ByVal col3KokuhoKensu As Integer _
                                        , ByVal col3KoukiKensu As Integer _
                                        , ByVal col3Kensu As Integer _
                                        , ByVal key As String _
                                        ) As cComboData
        Dim col1Width As Integer = 82
        '見出し１
        Dim col3 As String
        Dim col3Width As Integer = 110
        '見出し１
        col3 = ""
        ' Format "##0" prints at least one digit, so 0 shows as "0"; each count is then fixed to
        ' three half-width characters so the columns line up.
        col3 = col3 & " 社保(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3SyahoKensu, "##0"), 3, False) & "件)"
        col3 = col3 & " 国保(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3KokuhoKensu, "##0"), 3, False) & "件)"
        col3 = col3 & " 後期(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3KoukiKensu, "##0"), 3, False) & "件)"
        col3 = col3 & " 対象(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3Kensu, "##0"), 3, False) & "件)"

        Return New cComboData(col1NenStr, col2Kubun, col1Width, col3, col3Width, key)

    End Function
    'Add End 2014/3/28

    Private Sub mコントロール_利用者一覧リスト_MySelectedChanging(ByVal sender As cObj医療保険請求_利用者一覧, ByVal changedData As cObj医療保険請求_利用者一覧.ObjListData, ByRef isCancel As Boolean) Handles mコントロール_利用者一覧リスト._MySelectedChanging
        If クライアントForm.radio一括.Checked Then isCancel = True
    End Sub

    ''' <summary>
    ''' Editing a value in a row also selects that row before the change is applied to the entry.
    ''' </summary>
    Private Sub mコントロール_利用者一覧リスト_MyValueChanged(ByVal sender As cObj医療保険請求_利用者一覧, ByVal changedData As cObj医療保険請求_利用者一覧.ObjListData, ByVal idx As Integer) Handles mコントロール_利用者一覧リスト._MyValueChanged
        If changedData.Is選択行 = False Then
            sender.SelectData(changedData)
        End If

        mコントロール_利用者一覧リスト_MySelectedChanged(sender, changedData, idx)
    End Sub

    ''' <summary>
    ''' Runs the billing calculation and form printing after a Yes/No prompt. Holding Shift and Ctrl
    ''' skips the prompt and runs the CSV-read handler instead.
    ''' </summary>
    Private Sub クライアントForm_btn請求計算Click(ByVal sender As Object, ByVal e As System.EventArgs)

        '### Shift_ctrl+クリックで csv読込スルー + トレース表示 
        If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then
            Me.クライアントForm_btn請求計算_Csv読込み用(クライアントForm.btn_csv読込保守, Nothing)
            Exit Sub
        Else
            If MsgBoxResult.No = MsgBox("様式印刷を行いますか？", MsgBoxStyle.YesNo) Then Exit Sub
        End If
        Dim isPrinted As Boolean = False

        With クライアントForm
            ' Stores the prefecture and city entries in the input history before their values are
            ' read below.
            .hist都道府県._Myデータ保存("")
            .hist市区町村._Myデータ保存("")
        End With

        isPrinted = False
        With クライアントForm
            ' The print-header fields on the form are written into the company data so the forms
            ' print with them.
            mCashManager.Get自社情報().Set医療_請求書用_名称や住所など(.txt医療印刷用_ステーション名称.Text, .txt医療印刷用_ステーション所在地１.Text, .txt医療印刷用_ステーション所在地２.Text, .txt医療印刷用_法人名.Text, .txt医療印刷用_事業者氏名.Text, .tel医療印刷用_TEL._My電話番号, .zip自社._My郵便番号, .hist都道府県._Myデータ取得または設定, .hist市区町村._Myデータ取得または設定)

            m請求先_様式二 = mCashManager.m初期値情報.医療看護_請求先_様式二
            m請求先_様式三 = mCashManager.m初期値情報.医療看護_請求先_様式三

            ' Empty settings fall back to "両方" for form 2 and "保険者名" for form 3.
            If "" = m請求先_様式二 Then m請求先_様式二 = "両方"
            If "" = m請求先_様式三 Then m請求先_様式三 = "保険者名"


            ' The form 4 print options are copied from the checkboxes into the settings before the
            ' calculation reads them.
            PropIni.PrintOption医療保険請求_様式四_Is保険種別が同じでも訪問開始年月日を区別する = .chk訪問開始日_同保険種別での区別.Checked
            PropIni.PrintOption医療保険請求_様式四_Is訪問開始年月日変更時は変更後の訪問初日を記載する = .chk訪問開始日_変更後の訪問初日を記載.Checked
            PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載 = .chk負担金額_公費.Checked
            PropIni.PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載 = .chk負担金額_公費_0円でも記載.Checked
            PropIni.PrintOption医療保険請求_様式四_Is公費の実日数を強制記載 = .chk実日数.Checked
            PropIni.PrintOption医療保険請求_様式四_Is訪問日に特殊記号を使用 = .chk訪問日.Checked
            PropIni.PrintOption医療保険請求_様式四_Is公費単独で10割給付 = .chk給付率.Checked

            '実行
            If exec請求JOB_計算処理() Then
                '### ここでエラー情報を表示 ####
                If Me.m医療保険請求データリスト_社保.Count = 0 And Me.m医療保険請求データリスト_国保.Count = 0 And Me.m医療保険請求データリスト_後期.Count = 0 Then
                    Dim s As String = "請求計算した利用者は、０名でした"

                    MsgBox(s)

                    isPrinted = False
                Else
                    '大丈夫
                End If
            End If
        End With
    End Sub

End Class
