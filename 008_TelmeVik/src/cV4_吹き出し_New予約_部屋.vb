' Runs a popup form that creates, transfers or edits one room reservation in table
' T_入居管理_入居期間管理_部屋予約情報, holding the values being edited in mData. One of three constructors sets
' the registration mode: a new reservation, a room transfer from a cloned source reservation, or
' an update of an existing record. NewProc builds the form first, and the override
' クライアントForm_Myプログラム開始 then loads the data through 初期表示処理, attaching the change handlers only
' after that. Each screen edit passes through InvokeScreen2Data into mData and re-evaluates the OK
' button, while the mIsScreen2Dataの処理中 flag stops handlers from running during programmatic
' updates. IsDataOK checks for room and user overlaps and applies the confirmed-reservation rules
' before saving, and a far-future sentinel end date stands for an open-ended stay.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class cV4_吹き出し_New予約_部屋
    Inherits cV4_吹き出し_予約_共通

    ''' <summary>
    ''' Form this popup drives. NewProc creates it, the base class reaches it through the 画面_
    ''' properties and Getフォーム_クライアント, and クライアントForm_Nothing clears it.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_New部屋予約

    ''' <summary>
    ''' Parameterless construction goes to the new-reservation constructor with an empty room code,
    ''' an unset date and no short stay; being private, it cannot be called from outside the class.
    ''' </summary>
    Private Sub New()
        Me.New("", Nothing, False, Nothing)

    End Sub

    ''' <summary>
    ''' Setup shared by every constructor: creates the form, makes it Run's current client form,
    ''' sets the open-ended sentinel and builds a fresh, empty mData. Constructors that load a
    ''' reservation replace mData after this call, so NewProc must run before they assign it.
    ''' </summary>
    Private Sub NewProc(ByVal isショートステイ As Boolean)
        m初期表示_氏名 = "(利用者リストから選択)"
        クライアントForm = New f吹き出し_New部屋予約
        ' The previous Run client form is kept in Run.SaveクライアントForm before the new one takes its
        ' place, so the earlier form stays reachable from Run.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        Dim data項目リスト As List(Of cItemData)
        With クライアントForm
            .picタイトル.BackColor = Run.Get背景色と枠色(en.タブボタン_番号.入居状況管理)
            ' Sentinel end date meaning "no discharge date". The duration label, delete message,
            ' overlap messages and discharge button all compare against it by value, so it must be
            ' set before any of them run.
            m無期限_退所日 = #12/31/2099#
            If (fc.Is居住モード) Then
                .GroupBox4.Visible = True


            Else '特養版・老健版・その他の場合
            End If
        End With
        ' mData is bound to the control list from the base class and to the room-reservation table
        ' name. The transfer and edit paths later overwrite it with a clone.
        data項目リスト = MyBase.CreateControlList
        mData = New cデータ_予約情報(data項目リスト, "T_入居管理_入居期間管理_部屋予約情報")
    End Sub

    ''' <summary>
    ''' New-reservation constructor. If 転室元の部屋予約データ is given, it becomes a room transfer: the source
    ''' is cloned, its user is locked and the start date is frozen. Otherwise it is a blank
    ''' reservation for the given room. End-date defaults are chosen here and then reconciled by
    ''' s_show退所日カレンダーなどの設定_非設定.
    ''' </summary>
    Public Sub New(ByVal FK_部屋コード As String, ByVal 開始日 As Date, ByVal isショートステイ As Boolean, Optional ByVal 転室元の部屋予約データ As cデータ_予約情報 = Nothing)
        m利用者リスト.UnSelectRiyosyaList()

        enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成
        Run.吹き出し_転室元_スケジュール = Nothing
        ' For a fresh, non-transfer reservation in 老健 or 特養 builds, this one-shot flag makes the
        ' first run of s_show退所日カレンダーなどの設定_非設定 compute a default end date.
        If (転室元の部屋予約データ Is Nothing) Then

            If (fc.Is老健版 OrElse fc.Is特養版) Then
                mIs退所日_デフォルト設定 = True
            End If
        End If


        ' Must come before the transfer branch below: NewProc creates the form those lines
        ' configure, and it would replace a clone assigned earlier.
        NewProc(isショートステイ) '各画面の初期設定
        ' The first accepted user-list click skips the "services return to defaults" confirmation
        ' in カテゴリ別共通リスト_Clicking.
        mIs始めての利用者リストクリック = True

        '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        '新規入力の場合のデータのデフォルト値の設定
        '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

        If (転室元の部屋予約データ Is Nothing) Then
            クライアントForm.GroupBox4.Enabled = False
        End If
        ' Transfer path. The cloned source keeps its user, which is recorded as the initial user.
        ' As a result, later list clicks are refused, and IsDataOK accepts the overlap with the
        ' source reservation after a Yes.
        If (Not (転室元の部屋予約データ Is Nothing)) Then
            mData = 転室元の部屋予約データ.Clone
            m初期状態のFK_利用者 = mData.FK_利用者
            mFirstCare_共通情報.Selected利用者Key = mData.FK_利用者
            m利用者リスト.RefreshRiyosyaList()

            enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録
            ' The start date is fixed for a transfer. Calendar clicks are cancelled with a
            ' message, and the month and year navigation buttons are hidden.
            AddHandler クライアントForm.dateカレンダー_開始日._MyClicking, AddressOf クライアントForm_Calendar日付クリック拒否
            クライアントForm.dateカレンダー_開始日._MyIs前月_前年ボタン表示 = False
            クライアントForm.dateカレンダー_開始日._MyIs次月_翌年ボタン表示 = False

            Run.吹き出し_転室元_スケジュール = 転室元の部屋予約データ
        End If
        Dim 部屋情報 As cデータ_NewType_登録_部屋情報
        ' The room code, display name, floor and room name come from the cached room info for the
        ' room code passed in.
        With mData
            .FK_部屋コード = FK_部屋コード
            部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)
            .名称 = 部屋情報(.FK_部屋コード)
            mFloor = 部屋情報.フロア情報
            mRoom = 部屋情報.部屋名称

            ' End-date default: a fixed date in 居住 mode, otherwise the start moved 7 days by
            ' 翌日または前日. A non-short stay then switches to the open-ended sentinel, and a transfer
            ' finally takes the source's end date. Example: a non-居住 short stay starting on day D
            ' ends on D+7.
            .開始日 = 開始日
            If (fc.Is居住モード) Then
                .終了日 = #4/30/2017#
            Else
                .終了日 = fc.d日付関係.翌日または前日(.開始日, 7)
            End If

            If (isショートステイ = False) Then
                .終了日 = m無期限_退所日
            End If
            ' The reservation expiry is 10 days from the start, computed with the same helper.
            .予約有効期限 = fc.d日付関係.翌日または前日(.開始日, 10)
            .送迎区分 = "なし"
            .予約確定フラグ = False
            .ベッドの種類 = ""

            ' For a transfer, the source's end date, usage form and confirmed flag replace the
            ' defaults set above.
            If (Not (転室元の部屋予約データ Is Nothing)) Then
                .終了日 = 転室元の部屋予約データ.終了日
                .利用形態 = 転室元の部屋予約データ.利用形態
                .予約確定フラグ = 転室元の部屋予約データ.予約確定フラグ
            End If
            show生活介護版の自立用_加算と付帯サービスPanel(mData.FK_利用者)

        End With

        ' Brings the discharge button, the end calendar and mData.終了日 into line with the end date
        ' chosen above.
        s_show退所日カレンダーなどの設定_非設定()
        m利用者リスト.Show利用者リスト(True)
    End Sub
#Region "show生活介護版の自立用_加算と付帯サービスPanel"

    Private Sub show生活介護版の自立用_加算と付帯サービスPanel(ByVal iFK_利用者 As String)

    End Sub
#End Region
    ''' <summary>
    ''' Attached only for transfers. Setting isCancel makes the start calendar reject the click.
    ''' </summary>
    Private Sub クライアントForm_Calendar日付クリック拒否(ByVal sender As MyButton, ByRef isCancel As Boolean)
        MsgBox(enumスケジュールの登録方法.転室登録.ToString & "では開始日は変更できません")
        isCancel = True
    End Sub

    ''' <summary>
    ''' Edit constructor for an existing reservation. It keeps the original start and end for the
    ''' shortened-period warning in IsDataOK and sets the mode to 既存更新. The screen edits a clone of
    ''' the data, and the user list is shown only when the record has no user key.
    ''' </summary>
    Public Sub New(ByVal 予約情報_データ As cデータ_予約情報)


        m初期状態の開始日 = 予約情報_データ.開始日 : m初期状態の終了日 = 予約情報_データ.終了日
        m利用者リスト.Show利用者リスト(False)
        enスケジュールの登録方法 = enumスケジュールの登録方法.既存更新
        Run.吹き出し_転室元_スケジュール = Nothing
        ' Runs before the clone below, because NewProc builds a new empty mData that this
        ' constructor then replaces.
        NewProc(予約情報_データ._pIs利用はショートステイ) '各画面の初期設定
        mIs旧バージョンの部屋情報 = False

        m転室元の初期加算開始日 = 予約情報_データ._p転室元_初期加算開始日
        m転室元のリハビリ起算日 = 予約情報_データ._p転室元_リハビリ起算日


        mData = 予約情報_データ.Clone
        ' 更新キー is assigned explicitly after the clone. The overlap queries, the final prompt path
        ' and the delete button all depend on it being non-empty for an existing record.
        mData.更新キー = 予約情報_データ.更新キー
        Dim 部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(mData.FK_部屋コード)
        mData.名称 = 部屋情報(mData.FK_部屋コード)
        ' The floor text here is the building name looked up by the third character of the room
        ' code. The new-reservation path uses the room info's floor instead.
        mFloor = c登録_NewType_部屋情報画面.Get建物名称(Mid(mData.FK_部屋コード, 3, 1))
        mRoom = 部屋情報.部屋名称
        mData.送迎区分 = 予約情報_データ.送迎区分
        mData.予約確定フラグ = 予約情報_データ.予約確定フラグ

        m直前の予約確定フラグ = mData.予約確定フラグ
        mData.ベッドの種類 = 予約情報_データ.ベッドの種類
        mData.利用形態 = 予約情報_データ.利用形態
        ' A record with a user selects that user in the list and locks it as the initial user. A
        ' record without one clears the list and shows it, so a user can still be picked.
        If ("" <> mData.FK_利用者) Then
            mFirstCare_共通情報.Selected利用者Key = mData.FK_利用者
            m利用者リスト.RefreshRiyosyaList()
            m初期状態のFK_利用者 = mData.FK_利用者
        End If
        If ("" = mData.FK_利用者) Then
            m利用者リスト.UnSelectRiyosyaList()
            m利用者リスト.Show利用者リスト(True)
        End If
        show生活介護版の自立用_加算と付帯サービスPanel(mData.FK_利用者)

        クライアントForm.dateカレンダー_開始日._MyIs月固定 = False

        s_show退所日カレンダーなどの設定_非設定()

    End Sub

#Region "Overrides"
    ''' <summary>
    ''' The 画面_ overrides give the base class the concrete controls of this form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblサービス種類タイトル

        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return クライアントForm.dateカレンダー_開始日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    ''' <summary>
    ''' Runs once the form exists. It makes both calendars single-date, fills the gender combo,
    ''' mirrors the confirmed flag, and then lets 初期表示処理 load the data and attach handlers.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            If (fc.Is居住モード) Then
                If (fc.Is居住モード) Then
                    .zBase保険者情報.Visible = False
                End If
            End If
            'この吹き出しだけ、クライアントＦｏｒｍに吹き出し共通のコントロールを配置している
            InitContorols()

            .dateカレンダー_開始日.Visible = True
            .dateカレンダー_開始日._MyIs日付複数選択可 = False
            .dateカレンダー_終了日.Visible = True
            .dateカレンダー_終了日._MyIs日付複数選択可 = False

            .chk氏名を直接入力.Checked = False


            ' The item order fixes the index mapping 0 = 不明, 1 = 男性, 2 = 女性. 初期表示処理 and
            ' カテゴリ別共通リスト_Click set SelectedIndex 1 and 2 directly, so this order must not change.
            With .cmb性別
                .Items.Add(New cComboData("不明", "不明"))
                .Items.Add(New cComboData("男性", "男性"))
                .Items.Add(New cComboData("女性", "女性"))
                .SelectedIndex = 0
            End With

            .chk予約確定.Checked = mData.予約確定フラグ

            ' Once a reservation is confirmed the checkbox is disabled, so confirmation cannot be
            ' turned off from this screen.
            .chk予約確定.Enabled = Not (.chk予約確定.Checked)
            ' Direct name entry is possible only for a reservation that has no user key.
            .chk氏名を直接入力.Enabled = ("" = mData.FK_利用者)


        End With
        初期表示処理()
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
    ''' A confirmed reservation can be deleted only by a user with the monthly record update right
    ''' or admin rights, and only after a Yes to the warning that lists the period. Unconfirmed ones
    ''' pass straight to the base deletion here.
    ''' </summary>
    Public Overrides Sub Click吹き出し_削除ボタン()
        If (mData.予約確定フラグ) AndAlso _
    (Not (PropRes.IsUser権限_月間個人実績更新機能) AndAlso Not (PropRes.IsUserAdmin)) Then
            MsgBox("スケジュールの更新権限がないユーザーなので、削除できません")
            Exit Sub
        End If
        Dim msg As String = "【注意】" & vbCr & vbCr
        msg &= fc.d日付関係.和暦YMD(mData.開始日, False) & " ～ "
        ' An open-ended reservation shows (無期限) instead of the sentinel date.
        msg &= CType(IIf(mData.終了日 = m無期限_退所日, "(無期限) ", fc.d日付関係.和暦YMD(mData.終了日, False)), String)
        msg &= "の期間中の" & vbCr
        msg &= CType(IIf(fc.Is居住モード, "　　・居住サービス", ""), String)
        msg &= vbCr & vbCr & "の全てが削除されます。" & vbCr & vbCr & "続行しますか？"
        If (mData.予約確定フラグ) AndAlso (MsgBoxResult.No = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question)) Then
            Exit Sub
        End If

        MyBase.Click吹き出し_削除ボタン()
    End Sub

    ''' <summary>
    ''' Validation before saving; True lets the save go ahead, and Exit Function or Return Nothing
    ''' yield False. The order is: name present, room overlap, user overlap, then either an
    ''' unconfirmed-save prompt that returns early or the confirmed-only checks, and finally a save
    ''' prompt that depends on the mode. Holding Shift when an overlap message closes lets the save
    ''' continue.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim loc_Ado As cAdo = fc.AdoObj_Seq
        Dim SQL As String, Cash_利用者 As cCashRiyosya, Cash_保険者 As cCashHokensyo

        Dim HyoujiNyusyo_Text As String, HyoujiTaisyo_Text As String
        Dim service_shubetsu As Integer
        Dim msg_エラー予約表示 As String, msg_エラー利用者表示 As String
        With loc_Ado
            '-------------------------------------------------------------------------------------------------
            '部屋予約重複チェック
            '------------------------------------------------------------------------
            If ("" = mData.FK_利用者) Then
                ' Without a user key, a name that is empty or equal to the placeholder text is
                ' rejected.
                If (m初期表示_氏名 = mData.利用者名) OrElse ("" = mData.利用者名) Then
                    MsgBox("予約者氏名を入力してください。")
                    Return False
                End If
            End If
            If (fc.Is居住モード) Then

            Else
                service_shubetsu = 0
                If (mData._pIs利用はショートステイ) Then
                    service_shubetsu = IIf(fc.Is老健版, 22, 21)
                Else
                    service_shubetsu = IIf(fc.Is老健版, 52, fc.特養版_サービス種類)

                End If
            End If

            ' Room overlap query: same room, narrowed by 更新キー when the record already exists, plus
            ' any period that overlaps.
            SQL = mV4_Ado.SQL_検索_任意のキー("FK_部屋コード", mData.FK_部屋コード, False)

            If ("" <> mData.更新キー) Then
                SQL &= " And " & mV4_Ado.SQL_検索_更新キー(mData.更新キー, True)

            End If
            ' Together the three alternatives match every overlap of two closed ranges: the
            ' existing start lies inside the new range, the existing end lies inside it, or the
            ' new start lies inside the existing range. Example: a new D..D+7 against an existing
            ' D-10..D+20 is caught only by the third test.
            SQL &= " And (" & mV4_Ado.SQL_検索_任意のキー_Between("開始日", _
                                                           fc.d日付関係.西暦YMD(mData.開始日), fc.d日付関係.西暦YMD(mData.終了日))
            SQL &= " Or " & mV4_Ado.SQL_検索_任意のキー_Between("終了日", _
                                                           fc.d日付関係.西暦YMD(mData.開始日), fc.d日付関係.西暦YMD(mData.終了日))
            SQL &= " Or '" & fc.d日付関係.西暦YMD(mData.開始日) & "' Between [開始日] And [終了日]"
            SQL &= ")"

            .GetRs_SelectAll("T_入居管理_入居期間管理_部屋予約情報", SQL, "")
            If Not (.EOF) Then
                msg_エラー予約表示 = "指定の予約情報では、「部屋」が重複しています。 - "
                msg_エラー予約表示 &= vbCr & "利用者：" & .GetString("利用者名") & " さん "
                msg_エラー予約表示 &= fc.d日付関係.和暦YMD(.GetDate("開始日"), False) & " ～ " & CType(IIf(.GetDate("終了日") = m無期限_退所日, "(無期限)", fc.d日付関係.和暦YMD(.GetDate("終了日"), False)), String)
                MsgBox(msg_エラー予約表示)
                ' Only the first matching row is reported. Holding Shift while the message closes
                ' lets validation continue.
                If Not (My.Computer.Keyboard.ShiftKeyDown) Then
                    Exit Function
                End If

            End If
            '---------------------------------------------------------------------------------------------
            '利用者重複チェック

            If ("" <> mData.FK_利用者) Then
                ' The user overlap test uses the user key when there is one. Otherwise it uses the
                ' typed name, with single quotes doubled for the SQL literal. The period test is
                ' the same as for rooms.
                SQL = mV4_Ado.SQL_検索_FK_利用者(mData.FK_利用者, False)
            Else
                SQL = "[利用者名] = '" & Replace(mData.利用者名, "'", "''") & "'"
            End If
            If ("" <> mData.更新キー) Then
                SQL &= " And " & mV4_Ado.SQL_検索_更新キー(mData.更新キー, True)
            End If
            SQL &= " And (" & mV4_Ado.SQL_検索_任意のキー_Between("開始日", _
                                                           fc.d日付関係.西暦YMD(mData.開始日), fc.d日付関係.西暦YMD(mData.終了日))
            SQL &= " Or " & mV4_Ado.SQL_検索_任意のキー_Between("終了日", _
                                                           fc.d日付関係.西暦YMD(mData.開始日), fc.d日付関係.西暦YMD(mData.終了日))
            SQL &= " Or '" & fc.d日付関係.西暦YMD(mData.開始日) & "' Between [開始日] And [終了日]"
            SQL &= ")"

            .GetRs_SelectAll("T_入居管理_入居期間管理_部屋予約情報", SQL, "")
            If Not (.EOF) Then

                ' In a transfer, a hit on the initial user is the source reservation and only
                ' needs a Yes. Any other hit is an error unless Shift is held.
                If (.GetString("FK_利用者") = m初期状態のFK_利用者) AndAlso _
                 (enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録) Then
                    If (MsgBoxResult.No = MsgBox("転室登録を行います。よろしいですか？", MsgBoxStyle.YesNo)) Then
                        Return Nothing
                    End If

                Else

                    msg_エラー利用者表示 = "指定の予約情報では、「利用者」が重複しています。 - "
                    msg_エラー利用者表示 &= vbCr & "利用者：" & .GetString("利用者名") & " さん "
                    msg_エラー利用者表示 &= fc.d日付関係.和暦YMD(.GetDate("開始日"), False) & " ～ " & CType(IIf(.GetDate("終了日") = m無期限_退所日, "(無期限)", fc.d日付関係.和暦YMD(.GetDate("終了日"), False)), String)
                    MsgBox(msg_エラー利用者表示)


                    If Not (My.Computer.Keyboard.ShiftKeyDown) Then
                        Exit Function
                    End If
                End If
            End If
            '---------------------------------------------------------------------------------------------
            If Not (mData.予約確定フラグ) Then

                ' Unconfirmed reservations stop validating here. After a Yes they return True and
                ' skip every confirmed-only check below.
                If ("" <> mData.FK_利用者) Then
                    If (MsgBoxResult.No = MsgBox("「予約確定」が行われていないと、月間スケジュール画面での" & vbCr & _
                                      "予定や実績の展開ができません。" & vbCr & vbCr & _
                                     "続行しますか？", MsgBoxStyle.YesNo)) Then
                        Exit Function
                    End If
                Else
                    If (MsgBoxResult.No = MsgBox("保存しますか？", MsgBoxStyle.YesNo)) Then
                        Exit Function
                    End If

                End If
                Return True
            End If

            ' From here on the reservation is confirmed. In 居住 mode the user must be found in the
            ' cache; an empty PK_Key aborts with a message.
            Cash_利用者 = mCashManager.Get利用者情報(mData.FK_利用者)
            If (fc.Is居住モード) Then
                If ("" = Cash_利用者.PK_Key) Then
                    MsgBox(mData.利用者名 & " さんは、利用者情報に登録されていないので、「" & Me.クライアントForm.chk予約確定.Text & "」にはできません。")
                    Return False
                End If
            End If

            ' The message wording switches to 入居 and 退居 in 居住 mode.
            HyoujiNyusyo_Text = "入所"
            HyoujiTaisyo_Text = "退所"
            If (fc.Is居住モード) Then
                HyoujiNyusyo_Text = "入居" : HyoujiTaisyo_Text = "退居"
            End If

            '-------------------------------------------------------------------------------------------------------
            If Not (mAdo.isNullDate(Cash_利用者.SisetuNyusyoBi)) _
                AndAlso (mData.開始日 < Cash_利用者.SisetuNyusyoBi) _
                AndAlso (mData._pIs利用はショートステイ = False) Then
                ' For non-short stays these are warnings only: a start before the cached admission
                ' date, or a start on or after the cached discharge date. Answering No aborts the
                ' save.
                If (MsgBoxResult.No = MsgBox(mData.利用者名 & " さんは、まだ" & HyoujiNyusyo_Text & "していません（" & _
                                             fc.d日付関係.和暦YMD(Cash_利用者.SisetuNyusyoBi, False) & "）" & vbCr & "続行しますか？", MsgBoxStyle.YesNo)) Then
                    Exit Function
                End If
            End If
            '-------------------------------------------------------------------------------------------------------
            If Not (mAdo.isNullDate(Cash_利用者.SisetuTaisyoBi)) _
                AndAlso (Cash_利用者.SisetuTaisyoBi <= mData.開始日) _
                AndAlso (mData._pIs利用はショートステイ = False) Then
                If (MsgBoxResult.No = MsgBox(mData.利用者名 & " さんは、すでに" & HyoujiTaisyo_Text & "されています（" & _
                                             fc.d日付関係.和暦YMD(Cash_利用者.SisetuTaisyoBi, False) & "）" & vbCr & "続行しますか？", MsgBoxStyle.YesNo)) Then
                    Exit Function
                End If
            End If
            Cash_保険者 = Cash_利用者.GetHokensyoInf(mData.開始日, True, "")

            If (fc.Is居住モード) Then

            Else

            End If


            '---------------------------------------------------------------------------------------------------
            Dim 付帯サービス一覧_有り As List(Of String)
            付帯サービス一覧_有り = mData.f_Make付帯サービスあり_リスト()

            ' In 老健 and 特養 builds, having no additional service selected gives a warning, and No
            ' aborts.
            If (fc.Is老健版 OrElse fc.Is特養版) Then
                If (0 = 付帯サービス一覧_有り.Count) Then
                    If (MsgBoxResult.No = MsgBox("付帯サービスが設定されていません。(食事など)" & vbCr & "続行しますか？", MsgBoxStyle.YesNo)) Then
                        Return False
                    End If
                End If

            End If
            '-----------------------------------------------------
            '個数チェック
            Dim 個数合計 As Integer = 0
            ' The count starts at 1 in 老健 and 特養 builds. Each selected service then adds its
            ' quantity, which is the second field of its separator-split entry; ReDim Preserve
            ' makes sure that field exists. A total of 10 fails. Example: in 老健, quantities 3, 3,
            ' 3 give running totals 4, 7, 10, so the third is rejected, while other builds allow a
            ' total of 9.
            If (fc.Is老健版 OrElse fc.Is特養版) Then
                個数合計 = 1
            End If
            For Each DATA As String In 付帯サービス一覧_有り
                Dim Data分割() As String = Split(DATA, cデータ_予約情報._項目セパレート文字)
                ReDim Preserve Data分割(3)
                個数合計 += fc.ToInt(Data分割(1), False)
                If (10 <= 個数合計) Then
                    MsgBox("付帯サービスの指定にエラーがありました。" & vbCr & vbCr & "付帯サービスの個数は「合計で10件以上」登録できません")
                    Return False
                End If
            Next

            ' In 居住 mode, every selected service row with a zero unit price is gathered into one
            ' error message.
            If (fc.Is居住モード) Then
                Dim msg_居住サービスのエラー As String = ""
                For Each ITEM As My部屋吹き出し_付帯サービス一覧リスト.c一行データ In クライアントForm.My部屋吹き出し_居住サービス一覧リスト1.Items
                    If (ITEM.Is選択済み) AndAlso 0 = mAdo.Null2Int(ITEM.単価) Then
                        msg_居住サービスのエラー &= "「" & Trim(ITEM.名称) & "」の単価に「0円」は指定できません。" & vbCr
                    End If
                Next
                If ("" <> msg_居住サービスのエラー) Then
                    MsgBox("居住サービスの指定にエラーがありました。" & vbCr & vbCr & msg_居住サービスのエラー, MsgBoxStyle.OkOnly)
                    Return False
                End If


            End If
        End With

        Dim msg_サービス区分 As String = "居住サービス"

        ' The final prompt depends on the mode. A new reservation asks to save, and a transfer
        ' saves without asking. An update warns when the period has shrunk, because 居住 services
        ' outside the new period are deleted. Example: loaded as D..D+30 and edited to D..D+20
        ' gives the warning.
        If (enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成) Then
            If (MsgBoxResult.No = MsgBox("保存しますか？", MsgBoxStyle.YesNo)) Then
                Exit Function
            End If
        ElseIf (enスケジュールの登録方法 <> enumスケジュールの登録方法.転室登録) Then
            If (m初期状態の開始日 < mData.開始日 OrElse _
                mData.終了日 < m初期状態の終了日) Then
                If (MsgBoxResult.No = MsgBox("部屋予期間を変更した場合、" & vbCr & _
                                      "変更後は部屋予約期間外となる" & msg_サービス区分 & "は削除されます。" & vbCr & vbCr & _
                                      "保存しますか？", MsgBoxStyle.YesNo)) Then
                    Exit Function
                End If
            Else
                If (MsgBoxResult.No = MsgBox("保存しますか？", MsgBoxStyle.YesNo)) Then
                    Exit Function
                End If
            End If
        End If
        Return True


    End Function
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        Dim Is確認OK As Boolean = True

        Return Is確認OK
    End Function
#End Region
    Private mCtl As Control

    ''' <summary>
    ''' Loads mData into the form, rebuilds the service list, pushes the screen back into mData once
    ''' and only then attaches handlers. This order keeps the setup writes from firing the change
    ''' handlers.
    ''' </summary>
    Public Sub 初期表示処理()

        Dim Cash As cCashRiyosya, Cash_保険者 As cCashHokensyo
        With クライアントForm
            .lblサービス種類タイトル.Text = "部屋予約 " & mFloor & " " & mRoom & " " & mData.名称
            ' The calendars and name fields are filled only when a start date exists.
            If Not (mAdo.isNullDate(mData.開始日)) Then
                .dateカレンダー_開始日._Myデフォルト年月 = mData.開始日
                .dateカレンダー_開始日._Myデフォルト日付 = fc.d日付関係.日付D_Int(mData.開始日)
                .dateカレンダー_終了日._Myデフォルト年月 = mData.終了日
                .dateカレンダー_終了日._Myデフォルト日付 = fc.d日付関係.日付D_Int(mData.終了日)
                show開始_終了日_期間()

                '------------------------------------------------------------------------------------------------------'氏名
                .chk氏名を直接入力.Checked = If("" <> mData.FK_利用者 OrElse "" = mData.利用者名, False, True)
                ' Direct-name mode is on only for a typed name with no user key. An empty name
                ' shows the placeholder in blue.
                .txt予約者氏名.Text = mData.利用者名
                If ("" = mData.利用者名) Then
                    .txt予約者氏名.Text = m初期表示_氏名
                    .txt予約者氏名.ForeColor = Color.Blue
                End If

                .txt保険者番号.Text = mData.保険者番号
                .txt被保険者番号.Text = mData.被保険者番号
                ' With a user, the cached gender is used if it is set. The insurer data at the
                ' start date sets the preventive-care flag, which stays False when there is no
                ' insured number.
                If ("" <> mData.FK_利用者) Then
                    Cash = mCashManager.Get利用者情報(mData.FK_利用者)
                    If ("" <> Cash.seibetu) Then
                        mData.性別 = Cash.seibetu
                    End If
                    Cash_保険者 = Cash.GetHokensyoInf(mData.開始日, True, "")
                    If (mAdo.isNullDate(mData.開始日)) Then
                        Cash_保険者 = Cash.GetHokensyoInf(#12/31/2099#, False, "")
                    End If
                    mIs開始日での予防利用者 = False
                    If ("" <> Cash_保険者.HihoNo) Then
                        mIs開始日での予防利用者 = Cash_保険者.IsYobo
                    End If

                End If
                If (mData.en性別 = en.部屋情報_性別.男性) Then
                    .cmb性別.SelectedIndex = 1
                ElseIf (mData.en性別 = en.部屋情報_性別.女性) Then
                    .cmb性別.SelectedIndex = 2
                End If
                ' Calling the checkbox handler applies the read-only states for a user chosen from
                ' the list. On first display, its InvokeScreen2Data call returns early because the
                ' guard is still set.
                If Not (.chk氏名を直接入力.Checked) Then
                    'コントロールの状態の更新
                    クライアントForm_click氏名を直接入力(Nothing, Nothing)
                End If

                .chk予約確定.Checked = mData.予約確定フラグ
                If enスケジュールの登録方法 = enumスケジュールの登録方法.既存更新 Then
                Else

                End If
            End If
            '----------------------------------------------------------------------------------------------------------
            '入所かショートステイ
            '新規作成      の場合 ＝ True
            '新規作成（初期値情報）の場合 ＝ True（初期値情報表示）
            '転室登録      の場合 ＝ False	（初期値情報表示（部屋ごと体制加算は除く））
            '既存スケジュール変更の場合 ＝ False
            s_加減算設定_入所またはショートステイ_コントロール設定(enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成)
            '-------------------------------------------------------------------------------------------------------------
            mIsScreen2Dataの処理中 = False
            ' By now the guard is cleared, so this copies the initial screen state into mData and
            ' sets the OK and delete buttons.
            InvokeScreen2Data()
            ' Handlers are attached only after the data load, so filling the controls above does
            ' not trigger them.
            AddHandler_Sub()

            s_付帯サービス_AddHandlerSub()
        End With
    End Sub

    ''' <summary>
    ''' Copies the calendar, name, insurer, gender and confirmed values into mData, then recomputes
    ''' the buttons. While the flag is set, nested calls from handlers fired during this work return
    ''' at once.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If (mIsScreen2Dataの処理中) Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True
        With クライアントForm
            mData.開始日 = .dateカレンダー_開始日._Myクリック年月日
            mData.終了日 = .dateカレンダー_終了日._Myクリック年月日

            mData.利用者名 = .txt予約者氏名.Text
            mData.保険者番号 = .txt保険者番号.Text
            mData.被保険者番号 = .txt被保険者番号.Text
            ' Gender is stored as the selected item's 内部キー, so the combo must hold the cComboData
            ' items added in クライアントForm_Myプログラム開始.
            mData.性別 = DirectCast(.cmb性別.SelectedItem, cComboData).内部キー

            mData.予約確定フラグ = .chk予約確定.Checked

        End With
        setOKボタン_有効()

        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    Private Function f_check入所または短期専用の食事(ByVal isショートステイ As Boolean, ByVal iTag As String) As Boolean

        Return Nothing

    End Function
    Public Overrides Sub btnOK_Click_Extra()
        With クライアントForm

        End With
    End Sub

    ''' <summary>
    ''' Shared handler for the value controls. It does nothing while the guard is set and otherwise
    ''' resyncs mData.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        If (mIsScreen2Dataの処理中) Then
            Exit Sub
        End If
        Me.InvokeScreen2Data()
        mIsScreen2Dataの処理中 = False
    End Sub
    Private Function f_Is予防利用者の入所指定エラーなし(ByVal iFK_利用者 As String, ByVal i開始日 As Date, ByVal i終了日 As Date, ByVal i入所Text As String) As Boolean
        Dim 日付 As Date = i開始日, 期間終了 As Date = fc.d日付関係.翌日または前日(日付, 1096)
        If (i終了日 < 期間終了) Then
            期間終了 = i終了日
        End If

        While (日付 <= 期間終了)
            Dim Cash_保険者 As cCashHokensyo = mCashManager.Get利用者情報(IIf("" <> mData.FK_利用者, mData.FK_利用者, mFirstCare_共通情報.Selected利用者Key)).GetHokensyoInf(日付, True, "")
            If (0 < InStr(Cash_保険者.Yokaigodo, "要支援")) Then
                MsgBox("介護予防利用者は、利用形態に「" & i入所Text & "」を指定できません" & _
                      vbCr & "　　※ 被保険者証情報：" & fc.d日付関係.和暦YMD(Cash_保険者.hyojiKaisiBi, False) & " ～ " & fc.d日付関係.和暦YMD(Cash_保険者.hyojiSyuryoBi, False) & " (" & _
                      Cash_保険者.Yokaigodo & ")")
                Return False
            End If
            日付 = fc.d日付関係.翌日または前日(日付, 1)
        End While

        Return True

    End Function
    Private mIs開始日での予防利用者 As Boolean
    Public mData As cデータ_予約情報
    ''' <summary>
    ''' Switches direct-name mode: the checkbox makes the name, insurer numbers and gender editable.
    ''' Turning it on clears them, sets gender to 不明 and deselects the list user. Turning it off
    ''' asks Run to show the list again.
    ''' </summary>
    Private Sub クライアントForm_click氏名を直接入力(sender As Object, e As EventArgs)
        With クライアントForm

            .txt予約者氏名.ReadOnly = Not (.chk氏名を直接入力.Checked)
            .txt保険者番号.ReadOnly = .txt予約者氏名.ReadOnly
            .txt被保険者番号.ReadOnly = .txt予約者氏名.ReadOnly
            .cmb性別.Enabled = Not (.txt予約者氏名.ReadOnly)
            If (.chk氏名を直接入力.Checked) Then
                .txt予約者氏名.Text = ""
                .txt保険者番号.Text = ""
                .txt被保険者番号.Text = ""
                .txt予約者氏名.ForeColor = Color.Black
                .cmb性別.SelectedIndex = 0
                m利用者リスト.UnSelectRiyosyaList()
            Else
                Run.クライアントClass_Invokeカテゴリ別共通リスト_表示()

            End If
            InvokeScreen2Data()

        End With

    End Sub
#Region "AddHandlerSub"

    Private mIs付帯サービス_AddHandler済み As Boolean
    ''' <summary>
    ''' Attaches the form handlers; 初期表示処理 calls it after the data is loaded.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With クライアントForm

            AddHandler .dateカレンダー_開始日._MyClick, AddressOf クライアントForm_Clickカレンダー_開始日
            AddHandler .dateカレンダー_終了日._MyClick, AddressOf クライアントForm_Clickカレンダー_終了日
            AddHandler .dateカレンダー_終了日._My前月ボタン_Clicking, AddressOf クライアントForm_前月Click直前_カレンダー_終了日
            AddHandler .dateカレンダー_終了日._My前年ボタン_Clicking, AddressOf クライアントForm_前年Click直前_カレンダー_終了日
            ' Changing the name detaches the reservation from any list user; see
            ' クライアントForm_Change予約者氏名.
            AddHandler .txt予約者氏名.TextChanged, AddressOf クライアントForm_Change予約者氏名
            AddHandler .chk氏名を直接入力.CheckedChanged, AddressOf クライアントForm_click氏名を直接入力
            AddHandler .cmb性別.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .txt保険者番号.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .txt被保険者番号.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk予約確定.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .btn退所日の設定.Click, AddressOf クライアントForm_btn退所日を設定Click

        End With

    End Sub
#End Region

#Region "OK有効"
    ''' <summary>
    ''' OK is enabled only when both dates are set, the end is not before the start, and the name is
    ''' non-empty in direct-name mode. Example: start D and end D-1 give DateDiff -1, which disables
    ''' OK; the same day gives 0, which allows it. Delete needs an existing record, meaning a
    ''' non-empty 更新キー.
    ''' </summary>
    Private Sub setOKボタン_有効()
        Dim is有効 As Boolean = True
        With クライアントForm
            Dim 開始日 As Date = .dateカレンダー_開始日._Myクリック年月日, 終了日 As Date = .dateカレンダー_終了日._Myクリック年月日

            If (mAdo.isNullDate(開始日)) Then
                is有効 = False

            End If

            If (mAdo.isNullDate(終了日)) Then
                is有効 = False
            End If

            If (is有効) Then
                If (0 > DateDiff(DateInterval.Day, 開始日, 終了日)) Then
                    is有効 = False
                End If
            End If
            If (.chk氏名を直接入力.Checked) Then
                If ("" = .txt予約者氏名.Text) Then
                    is有効 = False
                End If

            End If
            .btnOK.Enabled = is有効
            .btn削除.Enabled = ("" <> mData.更新キー)
        End With
    End Sub

#End Region
    ''' <summary>
    ''' Runs before a user-list click; setting isCancel refuses the click. It is refused when there
    ''' is no initial user and the key is unknown, or when an edit or transfer has locked the user.
    ''' It is also refused when a start date is chosen and the user is not a resident. Switching
    ''' away from a user already chosen, after the first click, asks first because the services
    ''' return to their defaults.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        '利用者を特定できない場合にはキャンセル
        Dim Cash_利用者 As cCashRiyosya =
            mCashManager.Get利用者情報(m利用者リスト.クリックされようとしているFK_利用者)

        If ("" = m初期状態のFK_利用者) AndAlso ("" = Cash_利用者.PK_Key) Then
            MsgBox("利用者を特定できません - " &
                   m利用者リスト.クリックされようとしているFK_利用者)
            isCancel = True
            Return

        End If
        If ("" <> m初期状態のFK_利用者) Then
            MsgBox("利用者の変更はできません")
            isCancel = True
        End If
        If Not (mAdo.isNullDate(クライアントForm.dateカレンダー_開始日._Myクリック年月日)) Then
            Dim Cash_保険者 As cCashHokensyo = Cash_利用者.GetHokensyoInf(クライアントForm.dateカレンダー_開始日._Myクリック年月日, False, "")
            If (Cash_利用者.Is高齢者住宅版_入居の利用者) Then
            Else
                MsgBox(Cash_利用者.simei & " さんは、居住している利用者ではありません。")
                isCancel = True
            End If

        End If
        If Not (isCancel) Then
            If (Not (mData Is Nothing)) AndAlso ("" <> mData.FK_利用者) Then
                If Not (mIs始めての利用者リストクリック) Then
                    If (MsgBoxResult.No = MsgBox("利用者を切り替えると、加算や付帯サービスの状態がデフォルトに戻ります。" & vbCr & _
                         "続行しますか？", MsgBoxStyle.YesNo)) Then
                        isCancel = True
                        Return
                    End If
                End If

            End If
            ' Cleared only for an accepted click, so the first accepted click never asks.
            mIs始めての利用者リストクリック = False
        End If
    End Sub

    Dim mOld_PK_Key As String = ""
    Private mIs始めての利用者リストクリック As Boolean

    ''' <summary>
    ''' Applies a chosen list user: it fills the name, insurer numbers and gender, enables
    ''' GroupBox4, reloads the services and resyncs mData. Clicking the same key again does nothing.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        'かならず、カテゴリ別共通リストのAddhandlerを使用している子クラスで上書くこと！！
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        If (mOld_PK_Key = PK_Key) Then
            Exit Sub
        End If
        mOld_PK_Key = PK_Key
        '-----------------------------------------------------
        Dim Cash_利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

        ' An unknown key stops here. mOld_PK_Key is already set, so a repeat click on the same
        ' unknown key exits at the check above.
        If ("" = Cash_利用者.PK_Key) Then

            Exit Sub
        End If

        クライアントForm.GroupBox4.Enabled = True
        With クライアントForm

            show生活介護版の自立用_加算と付帯サービスPanel(Cash_利用者.PK_Key)
            ' Setting the name fires クライアントForm_Change予約者氏名, which clears mData.FK_利用者 and
            ' mOld_PK_Key. Both are assigned again below, after the controls are filled.
            .txt予約者氏名.Text = Cash_利用者.simei
            Dim Cash_保険者 As cCashHokensyo
            Cash_保険者 = Cash_利用者.GetHokensyoInf(mData.開始日, True, "")
            If (mAdo.isNullDate(mData.開始日)) Then
                Cash_保険者 = Cash_利用者.GetHokensyoInf(#12/31/2099#, False, "")
            End If
            mIs開始日での予防利用者 = False

            If Not ("" = Cash_保険者.HihoNo) Then
                .txt保険者番号.Text = Cash_保険者.HokensyaNo
                .txt被保険者番号.Text = Cash_保険者.HihoNo
                mIs開始日での予防利用者 = Cash_保険者.IsYobo

            End If


            mData.FK_利用者 = Cash_利用者.PK_Key
            mOld_PK_Key = PK_Key
            If (InStr(Cash_利用者.seibetu, "男") > 0) Then
                .cmb性別.SelectedIndex = 1
            ElseIf (InStr(Cash_利用者.seibetu, "女") > 0) Then
                .cmb性別.SelectedIndex = 2

            End If

            ' The guard makes the InvokeScreen2Data call inside the checkbox handler return early
            ' while direct-name mode is being switched off.
            mIsScreen2Dataの処理中 = True
            .chk氏名を直接入力.Checked = False

            mIsScreen2Dataの処理中 = False
            ' Rebuilds the service list with the initial-display flag set. Default values are
            ' written into mData only in 新規作成 mode or for an old-format record.
            s_加減算設定_入所またはショートステイ_コントロール設定(True)


        End With '----------------------
        ' In 居住 mode, refreshes the end-date controls for the newly picked user.
        set予約_終了日()

        InvokeScreen2Data()


        画面_base背景.Focus()

    End Sub

    Private Sub クライアントForm_radio入所またはショートClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim radio As RadioButton = DirectCast(sender, RadioButton)
        If (radio.Checked) Then
            mIs退所日_デフォルト設定 = True
            s_show退所日カレンダーなどの設定_非設定()
            show開始_終了日_期間()
        End If

        クライアントForm_Value_Changed(sender, e)
    End Sub


    ''' <summary>
    ''' In 居住 mode, re-evaluates the discharge controls and period labels with the guard held, then
    ''' restores the guard's previous value.
    ''' </summary>
    Private Sub set予約_終了日()

        If (mIsScreen2Dataの処理中) Then
            Exit Sub
        End If


        Dim i初期処理中 As Boolean

        With クライアントForm
            If (fc.Is居住モード) Then '一日退所対応版では実装されない。
                i初期処理中 = mIsScreen2Dataの処理中
                mIsScreen2Dataの処理中 = True
                If (fc.Is居住モード) Then

                    s_show退所日カレンダーなどの設定_非設定()
                Else
                End If


                show開始_終了日_期間()
                mIsScreen2Dataの処理中 = i初期処理中

            End If
        End With
    End Sub


    ''' <summary>
    ''' Calendar click: moves the calendar's default month and day to the clicked date, refreshes
    ''' the period labels and syncs mData. It is ignored while the guard is set.
    ''' </summary>
    Public Sub クライアントForm_Clickカレンダー_開始日(sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If (mIsScreen2Dataの処理中) Then
            Exit Sub
        End If
        With クライアントForm
            sender._Myデフォルト年月 = clickDate
            sender._Myデフォルト日付 = fc.d日付関係.日付D_Int(clickDate)

            show開始_終了日_期間()
        End With
        InvokeScreen2Data()
    End Sub


    Public Sub クライアントForm_Clickカレンダー_終了日(sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If (mIsScreen2Dataの処理中) Then
            Exit Sub
        End If
        With クライアントForm
            sender._Myデフォルト年月 = clickDate
            sender._Myデフォルト日付 = fc.d日付関係.日付D_Int(clickDate)

            show開始_終了日_期間()
        End With
        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Cancels moving the end calendar to a month before the start calendar's month; DateSerial
    ''' turns month 0 into December of the previous year. Example: with the start shown in month M
    ''' and the end calendar at M, the target M-1 is earlier, so the move is cancelled.
    ''' </summary>
    Private Sub クライアントForm_前月Click直前_カレンダー_終了日(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
        Dim 開始日 As Date = DateSerial(Year(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), Month(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), 1)

        Dim 新カレンダー_デフォルト年月 As Date = DateSerial(Year(sender._Myデフォルト年月), _
                                            Month(sender._Myデフォルト年月) - 1, 1)
        If (新カレンダー_デフォルト年月 < 開始日) Then
            isCancel = True
        End If
    End Sub

    ''' <summary>
    ''' The same rule applied to the previous-year button. Example: with the start in month M of
    ''' year Y and the end calendar at month M of Y+1, the target M of Y is not earlier, so the move
    ''' is allowed.
    ''' </summary>
    Private Sub クライアントForm_前年Click直前_カレンダー_終了日(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
        Dim 開始日 As Date = DateSerial(Year(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), Month(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), 1)

        Dim 新カレンダー_デフォルト年月 As Date = DateSerial(Year(sender._Myデフォルト年月) - 1, _
                                            Month(sender._Myデフォルト年月), 1)
        If (新カレンダー_デフォルト年月 < 開始日) Then
            isCancel = True
        End If
    End Sub
    ''' <summary>
    ''' Switches between an explicit discharge date and an open-ended stay; switching off stores the
    ''' sentinel. The default flag makes the refresh choose a fresh end date when the setting is
    ''' switched back on.
    ''' </summary>
    Private Sub クライアントForm_btn退所日を設定Click(sender As Object, e As EventArgs)
        mIs退所日を設定 = Not (mIs退所日を設定)
        If Not (mIs退所日を設定) Then
            mData.終了日 = m無期限_退所日
        End If
        mIs退所日_デフォルト設定 = True
        s_show退所日カレンダーなどの設定_非設定()
        show開始_終了日_期間()
        setOKボタン_有効()

    End Sub
    Private m無期限_退所日 As Date
    ''' <summary>
    ''' Whether the end calendar is in use. It is forced True for short stays and for any end date
    ''' other than the sentinel.
    ''' </summary>
    Private mIs退所日を設定 As Boolean
    ''' <summary>
    ''' One-shot request, consumed by s_show退所日カレンダーなどの設定_非設定, to overwrite the end date with a
    ''' computed default.
    ''' </summary>
    Private mIs退所日_デフォルト設定 As Boolean
    ''' <summary>
    ''' Brings the discharge state into line with mData. For short stays an end date is forced on
    ''' and the toggle is disabled, and any end other than the sentinel counts as set. When set, the
    ''' end calendar is shown and, if requested, filled once with a default. Otherwise the calendar
    ''' is hidden and mData.終了日 becomes the sentinel.
    ''' </summary>
    Private Sub s_show退所日カレンダーなどの設定_非設定()
        With クライアントForm
            If (mData._pIs利用はショートステイ) Then
                mIs退所日を設定 = True
                .btn退所日の設定.Enabled = False
            Else
                .btn退所日の設定.Enabled = True
            End If
            If (mData.終了日 <> m無期限_退所日) Then
                mIs退所日を設定 = True
            End If
            Dim str_設定 As String = "退所日を設定"
            Dim str_設定なし As String = "退所日の設定なし"
            If (mIs退所日を設定) Then
                .dateカレンダー_終了日.Visible = mIs退所日を設定
                .btn退所日の設定.Text = CType(IIf(mIs退所日を設定, str_設定なし, str_設定), String)

                If (mIs退所日_デフォルト設定) Then
                    mIs退所日_デフォルト設定 = False
                    ' Default end: for short stays, 7 days after the clicked start, falling back
                    ' to mData's start and then to today as is. For other stays it is today.
                    Dim 設定日 As Date = fc.d日付関係.当日()
                    If (mData._pIs利用はショートステイ) Then
                        設定日 = .dateカレンダー_開始日._Myクリック年月日
                        If (mAdo.isNullDate(設定日)) Then
                            設定日 = mData.開始日
                        End If
                        If (mAdo.isNullDate(設定日)) Then
                            設定日 = fc.d日付関係.当日
                        Else
                            設定日 = fc.d日付関係.翌日または前日(設定日, 7)
                        End If
                    Else
                        設定日 = fc.d日付関係.当日
                    End If
                    .dateカレンダー_終了日._Myデフォルト年月 = 設定日
                    .dateカレンダー_終了日._Myデフォルト日付 = fc.d日付関係.日付D_Int(設定日)
                    .dateカレンダー_終了日.Refresh()
                    mData.終了日 = 設定日

                End If

            Else
                .btn退所日の設定.Text = str_設定
                .dateカレンダー_終了日.Visible = False
                .dateカレンダー_終了日._Myデフォルト年月 = m無期限_退所日
                .dateカレンダー_終了日._Myデフォルト日付 = fc.d日付関係.日付D_Int(m無期限_退所日)
                mData.終了日 = m無期限_退所日
                .lblDuration.Text = "【 -- 日間】"
            End If
        End With
    End Sub
    ''' <summary>
    ''' Updates the start and end labels and the duration from the calendars' clicked dates. The
    ''' duration counts both ends, so D to D+6 gives 6 + 1 = 7 日間, and a reversed span shows 0. A
    ''' sentinel end shows -- and a blank end label.
    ''' </summary>
    Private Sub show開始_終了日_期間()
        With クライアントForm
            Dim 開始 As Date = .dateカレンダー_開始日._Myクリック年月日, 終了 As Date = .dateカレンダー_終了日._Myクリック年月日
            If Not (mAdo.isNullDate(開始)) Then
                .lbl期間_開始日._My文字列 = fc.d日付関係.和暦MD(開始, False)
                .lbl期間_開始日.Refresh()
            End If

            If Not (mAdo.isNullDate(終了)) Then
                .lbl期間_終了日._My文字列 = fc.d日付関係.和暦MD(終了, False)
                .lbl期間_終了日.Refresh()
            End If

            If Not (mAdo.isNullDate(開始) OrElse mAdo.isNullDate(終了)) Then
                Dim 期間 As String = "--"
                If (m無期限_退所日 <> 終了) Then
                    期間 = CType(Math.Max(0, DateDiff(DateInterval.Day, 開始, 終了) + 1), String)
                Else
                    .lbl期間_終了日._My文字列 = "  月  日"
                    .lbl期間_終了日.Refresh()
                End If
                .lblDuration.Text = "【 " & 期間 & " 日間】"
            End If
            ' Hides the end calendar whenever mData holds the sentinel.
            If (mData.終了日 = m無期限_退所日) Then
                .dateカレンダー_終了日.Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Typing a name detaches the reservation from the list user and resets mOld_PK_Key, so picking
    ''' the same user again is processed in full.
    ''' </summary>
    Public Sub クライアントForm_Change予約者氏名(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (mIsScreen2Dataの処理中) Then
            Exit Sub
        End If
        mData.FK_利用者 = ""
        mOld_PK_Key = ""

        クライアントForm_Value_Changed(sender, e)
    End Sub

    Private Function f_findコントロールByName(ByVal i親コンテナ As Control, ByVal iName As String) As Control
        For Each Ctl As Control In i親コンテナ.Controls
            If (0 < InStr(Ctl.Name, iName)) Then


                Return Ctl
            End If
            If (0 < Ctl.Controls.Count) Then
                Dim 内部検索 As Control =
                f_findコントロールByName(Ctl, iName)
                If Not (内部検索 Is Nothing) Then
                    Return 内部検索

                End If
            End If
        Next
        Return Nothing
    End Function

    Private Function f_find付帯サービス_初期値情報(ByVal iサービス As cデータ_登録_保険外サービス, Optional ByVal isショートステイ As Boolean = False, Optional ByVal is予防 As Boolean = False) As cデータ_登録_保険外サービス

        Return Nothing


    End Function

#Region "付帯サービス"
    ''' <summary>
    ''' Attaches the service-row handler at most once, guarded by mIs付帯サービス_AddHandler済み, so
    ''' repeated display calls do not add it twice.
    ''' </summary>
    Private Sub s_付帯サービス_AddHandlerSub()
        With クライアントForm
            If Not (mIs付帯サービス_AddHandler済み) Then
                mIs付帯サービス_AddHandler済み = True
                AddHandler クライアントForm.My部屋吹き出し_居住サービス一覧リスト1._ev行Changed, AddressOf クライアントForm_My居住サービス一覧リスト_行Changed
            End If

        End With

    End Sub
    ''' <summary>
    ''' Rebuilds the 居住 service list from the service cache. When is新規スケジュール is set, preselection
    ''' follows the service master; otherwise it follows values stored in mData. With both flags
    ''' set, preselected rows are also written into mData.
    ''' </summary>
    Private Sub s_disp付帯サービス(ByVal is初期表示処理 As Boolean, ByVal is新規スケジュール As Boolean)
        With クライアントForm

            Dim 一覧リスト As My部屋吹き出し_居住サービス一覧リスト = .My部屋吹き出し_居住サービス一覧リスト1

            cデータ_登録_有料サービス.CreateCash(False)
            一覧リスト._f_Clear行データ()

            For Each sabi As cデータ_登録_有料サービス In cデータ_登録_有料サービス.SortedArray(cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅, False)
                With sabi
                    ' Services charged 随時 or with an unknown charge unit are not listed.
                    If (._p課金単位 = cデータ_登録_有料サービス.en課金単位.随時 OrElse _
                        ._p課金単位 = cデータ_登録_有料サービス.en課金単位.不明) Then
                        Continue For
                    End If
                    ' Master preselection: monthly services marked for copying from the previous
                    ' month, and daily services marked for bulk copying to later months.
                    Dim Is前月から複写する As Boolean = False
                    If (._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位) Then
                        If (.前月から複写の対象とする) Then Is前月から複写する = True
                    ElseIf (._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位) Then
                        If (.日単位の翌月以降への一括複写対象とする) Then Is前月から複写する = True
                    End If
                    ' Quantity starts at 1. With 指定 pricing, the price is the default amount if it
                    ' exists and is positive, otherwise Integer.MinValue; with other pricing it is
                    ' the service amount.
                    Dim 数量 As Integer = 1, 初期値を持つ As Boolean = (._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.指定)
                    Dim 単価 As Integer = IIf(初期値を持つ, CInt(IIf(.初期値あり AndAlso (0 < .デフォルト金額), .デフォルト金額, Integer.MinValue)), .金額)
                    If (is新規スケジュール) Then
                    Else
                        Dim 初期値個数 As String = "", 初期値単価 As String = ""
                        Dim 表示用項目名 As String = ""
                        表示用項目名 = mData.f_GetString初期値項目(cデータ_予約情報.enum項目ID.居住, sabi.課金コード, 初期値個数, 初期値単価)
                        ' A non-zero stored value selects the row and supplies its quantity and
                        ' price; zero leaves the row unselected.
                        If (0 <> fc.ToInt(表示用項目名, True)) Then
                            Is前月から複写する = True
                            数量 = fc.ToInt(表示用項目名, True) : 単価 = fc.ToInt(初期値個数, True)
                        Else
                            Is前月から複写する = False
                        End If
                    End If
                    ' The guard is held while the row is added, so its change event does not write
                    ' into mData; the previous value is restored afterwards.
                    Dim 前の値 As Boolean = mIsScreen2Dataの処理中
                    mIsScreen2Dataの処理中 = True
                    Dim 選択可能 As Boolean = True, 単価固定 As Boolean = (._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.固定)
                    Dim 数量可能 As Boolean = True
                    クライアントForm.My部屋吹き出し_居住サービス一覧リスト1._f_Add一行(Is前月から複写する, .課金コード, fc.s文字関係.To文字列_半角文字数桁固定(.課金名称, 16, True),
                                                 ._p課金単位.ToString, 数量, 選択可能, 単価, 単価固定, 数量可能)

                    mIsScreen2Dataの処理中 = 前の値
                    If (is初期表示処理) Then
                        If (is新規スケジュール) Then
                            If (Is前月から複写する) Then
                                ' Values that mAdo treats as null integers are stored as "0".
                                mData.f_Set追加または変更(cデータ_予約情報.enum項目ID.居住, sabi.課金コード, IIf(mAdo.isNullInt(数量), "0", CStr(数量)), IIf(mAdo.isNullInt(単価), "0", CStr(単価)), sabi.課金名称)

                            End If
                        End If
                    End If
                End With
            Next
            一覧リスト._f_Adjust行数()

        End With
    End Sub

    ''' <summary>
    ''' Writes one edited service row into mData. An unselected row or a null quantity stores
    ''' quantity "0", and a null price stores "0". The assert reports a zero return from
    ''' f_Set追加または変更.
    ''' </summary>
    Private Sub クライアントForm_My居住サービス一覧リスト_行Changed(sender As Object, e As EventArgs)
        If (mIsScreen2Dataの処理中) Then
            Exit Sub
        End If

        Dim 選択行Change As My部屋吹き出し_付帯サービス一覧リスト.EventArgs部屋吹き出し = DirectCast(e, My部屋吹き出し_付帯サービス一覧リスト.EventArgs部屋吹き出し)


        Dim Selected行データ As My部屋吹き出し_付帯サービス一覧リスト.c一行データ = クライアントForm.My部屋吹き出し_居住サービス一覧リスト1.Items(選択行Change.int選択行Idx)

        Dim ret As Integer = mData.f_Set追加または変更(cデータ_予約情報.enum項目ID.居住, Selected行データ.Code, IIf(Selected行データ.Is選択済み AndAlso (Not (mAdo.isNullInt(Selected行データ.個数))), Selected行データ.個数, "0"), IIf(mAdo.isNullInt(Selected行データ.単価), "0", Selected行データ.単価), Selected行データ.名称)
        fc._Assert(0 <> ret, "居住サービスの登録失敗 - Items(" & 選択行Change.int選択行Idx & ") " & Selected行データ.Code & " " & Selected行データ.名称)

    End Sub



    Private Sub s_data2screen_介護保険加減算()

    End Sub
#End Region
#Region "加減算設定"
    Private Sub s_加減算_AddHandlerSub(ByVal i親コンテナ As Control)
        For Each コントロール As Control In i親コンテナ.Controls
            If (0 < コントロール.Controls.Count) Then
                s_加減算_AddHandlerSub(コントロール)
            Else
                If (TypeOf コントロール Is CheckBox) Then
                    AddHandler CType(コントロール, CheckBox).CheckedChanged, AddressOf クライアントForm_Value_Changed
                ElseIf (TypeOf コントロール Is RadioButton) Then
                    AddHandler CType(コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_Value_Changed
                ElseIf (TypeOf コントロール Is ComboBox) Then
                    AddHandler TryCast(コントロール, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
                End If

            End If

        Next


    End Sub
    Private Sub s_initCombo(ByVal i親コンテナ As Control)

    End Sub

    Private Function f_convertコントロール名称(ByVal iCtl As Control) As String

        Return iCtl.Text
    End Function
#End Region
    ''' <summary>
    ''' Holds the guard while the services are rebuilt, then leaves it cleared whatever its earlier
    ''' value was. The argument or an old-format record triggers initial-display handling; 新規作成 mode
    ''' or an old-format record selects master defaults.
    ''' </summary>
    Private Sub s_加減算設定_入所またはショートステイ_コントロール設定(ByVal is初期値情報からデフォルト表示する As Boolean)
        mIsScreen2Dataの処理中 = True
        s_disp付帯サービス(is初期値情報からデフォルト表示する OrElse mIs旧バージョンの部屋情報, enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成 OrElse mIs旧バージョンの部屋情報)
        mIsScreen2Dataの処理中 = False
    End Sub

    Private Sub s_コントロール状態変更_Enabledのみ設定(ByVal i親コンテナ As System.Windows.Forms.Control, ByVal is予防 As Boolean)

    End Sub


    ''' <summary>
    ''' Registration mode set by the constructor. It decides transfer handling, the final save
    ''' prompt and which service values are loaded.
    ''' </summary>
    Private enスケジュールの登録方法 As enumスケジュールの登録方法
    Private m直前の予約確定フラグ As Boolean
    Private mIs旧バージョンの部屋情報 As Boolean

    ''' <summary>
    ''' User key at load time. When non-empty it locks the user in the list and marks the transfer
    ''' source's user in the overlap check.
    ''' </summary>
    Private m初期状態のFK_利用者 As String
    ''' <summary>
    ''' Period at load time, which IsDataOK compares to detect a shortened period.
    ''' </summary>
    Private m初期状態の開始日 As Date, m初期状態の終了日 As Date
    Private mFloor As String
    Private mRoom As String

    Private m転室元の初期加算開始日 As Date
    Private m転室元のリハビリ起算日 As Date


    ''' <summary>
    ''' Placeholder shown in the name box; IsDataOK treats it as no name.
    ''' </summary>
    Private m初期表示_氏名 As String

    Private Enum enumスケジュールの登録方法
        新規作成 = 0
        転室登録 = 1
        既存更新 = 2
    End Enum

    ''' <summary>
    ''' Starts True, so the handlers and InvokeScreen2Data do nothing until the form has been filled
    ''' during initial display.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True


End Class
