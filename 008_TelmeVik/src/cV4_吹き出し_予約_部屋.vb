' Backs the room-reservation balloon for one room (called the move-in setting in residence mode).
' It builds an f吹き出し_部屋予約 form, fills it from a cデータ_予約情報 record, and keeps that record in step
' with the controls through InvokeScreen2Data. A constructor creates either a new record for a
' room and start date or a clone of an existing one. クライアントForm_Myプログラム開始 then lays out and seeds
' the controls and calls 初期表示処理, which clears the mIsScreen2Dataの処理中 guard and attaches the change
' handlers. Until then, handlers and syncing do nothing; code that sets several controls at once
' raises the guard again so that one sync runs afterwards. IsDataOK checks room and user overlaps,
' the name, and, for confirmed reservations, registration, insurance and permissions.
Option Strict Off
Option Explicit On

Public Class cV4_吹き出し_予約_部屋

	Inherits cV4_吹き出し_予約_共通

	''' <summary>
	''' The balloon's form; NewProc creates it and also makes it the current Run.クライアントForm.
	''' </summary>
	Public WithEvents クライアントForm As f吹き出し_部屋予約

#Region "メンバ変数======"
	''' <summary>
	''' Record edited by this balloon; Getデータ_基本 hands this same instance to the base class, and
	''' InvokeScreen2Data overwrites its fields from the controls.
	''' </summary>
	Public mData As cデータ_予約情報
	''' <summary>
	''' Confirmation flag as it was when an existing record was opened; the new-reservation
	''' constructor leaves it False, and IsDataOK uses it to choose the confirmation prompt.
	''' </summary>
	Private m直前の予約確定フラグ As Boolean

    ''' <summary>
    ''' User key of an existing record at opening; when it is non-empty, カテゴリ別共通リスト_Clicking refuses
    ''' any change of user.
    ''' </summary>
    Private m初期状態のFK_利用者 As String
    ''' <summary>
    ''' Floor and room text, used only to build the title in 初期表示処理.
    ''' </summary>
    Private mFloor As String
    Private mRoom As String
    ''' <summary>
    ''' Placeholder shown in the name box when no name exists; IsDataOK treats this text the same as
    ''' an empty name.
    ''' </summary>
    Private m初期表示_氏名 As String
    ''' <summary>
    ''' OnChangeイベントが発生した時に抑制するためのもの。
    ''' 逆に、画面に値をセットする場合もOnChangeイベントが発生するが、その場合は抑制されない。
    ''' </summary>
    ''' <remarks></remarks>
	Private mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' Shared setup for both constructors, which must call it before touching mData or クライアントForm
    ''' because it creates both.
    ''' </summary>
    Private Sub NewProc()
        m初期表示_氏名 = "(利用者リストから選択)"
        クライアントForm = New f吹き出し_部屋予約
        ' The previous Run.クライアントForm is kept in SaveクライアントForm before this balloon's form
        ' replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        クライアントForm.cmb多床室摘要理由.DropDownWidth = 230
        ' mData is bound to the base class's control list and to the reservation table that
        ' IsDataOK later queries for overlaps.
        Dim al As List(Of cItemData) = MyBase.CreateControlList()
        mData = New cデータ_予約情報(al, "T_入居管理_入居期間管理_部屋予約情報")
    End Sub
    ''' <summary>
    ''' Parameterless form forwards an empty room code and Date.MinValue to the new-reservation
    ''' constructor.
    ''' </summary>
    Private Sub New()
        Me.New("", Date.MinValue)
    End Sub
    ''' <summary>
    ''' New reservation for a room starting on 開始日; the room name, floor and room text come from the
    ''' room cache, and the end date depends on the mode.
    ''' </summary>
    Public Sub New(ByVal FK_部屋コード As String, ByVal 開始日 As Date)
        NewProc()
        With mData

            .FK_部屋コード = FK_部屋コード
            Dim dt部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)
            .名称 = dt部屋情報.item(.FK_部屋コード)

            mFloor = dt部屋情報.フロア情報
            mRoom = dt部屋情報.部屋名称
            .開始日 = 開始日
            ' 生活介護 mode uses a fixed end date, whatever the start date is.
            If FC.Is生活介護版 Then
                .終了日 = New Date(2017, 4, 30)
            ElseIf FC.Is居住モード Then
                ' Residence mode moves the start month's first day with 翌月または前月 and 23, then takes
                ' the end of that month; set予約_終了日 applies the same rule.
                Dim d3 As Date = FC.d日付関係.月初(開始日)
                d3 = FC.d日付関係.翌月または前月(d3, 23)
                .終了日 = FC.d日付関係.月末(d3)
            Else
                ' Every other mode derives the end from the start with 翌日または前日 and 7.
                .終了日 = FC.d日付関係.翌日または前日(.開始日, 7)
            End If
            ' The expiry is derived from the start date with 翌日または前日 and 10, in every mode.
            .予約有効期限 = FC.d日付関係.翌日または前日(.開始日, 10)

            ' New records start with no transport and unconfirmed. An empty bed type makes the
            ' form derive multi-bed or private from the room's bed categories.
            .送迎区分 = E_送迎区分.なし.ToString
            .予約確定フラグ = False

            .ベッドの種類 = ""
        End With
    End Sub
    ''' <summary>
    ''' 変更の場合のコンストラクタ
    ''' </summary>
    ''' <param name="予約情報_データ"></param>
    ''' <remarks></remarks>
	Public Sub New(ByVal 予約情報_データ As cデータ_予約情報)
        ' Edit constructor: NewProc runs first, then mData becomes a clone of the passed record,
        ' so form edits do not touch the caller's object until saved.
        NewProc()
		With 予約情報_データ
			mData = .Clone
			' The update key is copied explicitly next to Clone; a non-empty key marks an edit,
			' which enables delete and adds a key condition to the IsDataOK queries.
			mData.更新キー = .更新キー
            Dim dt部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(mData.FK_部屋コード)
            mData.名称 = dt部屋情報.item(mData.FK_部屋コード)

            ' Here the floor comes from Get建物名称 applied to the third character of the room code,
            ' while the new-reservation constructor uses the cached フロア情報.
            mFloor = c登録_NewType_部屋情報画面.Get建物名称(Mid(mData.FK_部屋コード, 3, 1))
            mRoom = dt部屋情報.部屋名称

            mData.送迎区分 = 予約情報_データ.送迎区分
            mData.予約確定フラグ = 予約情報_データ.予約確定フラグ
            ' Remembers the stored confirmation state before any edits.
            m直前の予約確定フラグ = mData.予約確定フラグ
            mData.ベッドの種類 = 予約情報_データ.ベッドの種類
            mData.利用形態 = 予約情報_データ.利用形態

            ' For a record tied to a registered user, that user is selected in the shared user
            ' list and the list is refreshed, and the key is remembered to lock the user.
            If "" <> mData.FK_利用者 Then
                mFirstCare_共通情報.Selected利用者Key = mData.FK_利用者
                Call m利用者リスト.RefreshRiyosyaList()
                m初期状態のFK_利用者 = mData.FK_利用者
            End If
            クライアントForm.dateカレンダー_開始日._MyIs月固定 = False
        End With
	End Sub

    ''' <summary>
    ''' These read-only overrides give the base class the matching controls of this balloon's form.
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
#End Region

#Region "   クライアントForm_Myプログラム開始/クライアントForm_Nothing======"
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
    ''' Loadイベント
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            ' The booking-person and expiry controls are hidden in every mode; InvokeScreen2Data
            ' still reads them, so their values are still saved.
            .Label3.Visible = False
            .hist予約担当者.Visible = False
            .Label4.Visible = False
            .date予約有効期限.Visible = False

            ' Compact layout for 生活介護 and residence modes: the bed and transport-to-care-manager
            ' panels are hidden and everything below them moves up.
            If FC.Is生活介護版 OrElse FC.Is居住モード Then
                ' When a day-care office key is returned, chk初期加算 moves into chk予約確定's container,
                ' lines up with it, and takes the hidden expiry field's left position.
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(en事業所_総括_サービス種類.通所介護) Then
                    Dim dumchk As CheckBox = .chk初期加算
                    .chk初期加算.Parent.Controls.Remove(.chk初期加算)
                    .chk予約確定.Parent.Controls.Add(dumchk)
                    .chk予約確定.Top = .chk予約確定.Top + 4
                    dumchk.Top = .chk予約確定.Top
                    dumchk.Left = .date予約有効期限.Left
                End If

                .zBaseベッド関連.Visible = False
                .zBase送迎からケアマネ氏名まで.Visible = False
                ' Shift amount: for a transport panel 100 high, labels move up 140 and the two
                ' checkboxes move up 120.
                Dim BaseサイズHENKOU As Integer = .zBase送迎からケアマネ氏名まで.Height + 40
                .Label3.Top -= BaseサイズHENKOU
                .hist予約担当者.Top -= BaseサイズHENKOU
                .Label4.Top -= BaseサイズHENKOU
                .date予約有効期限.Top -= BaseサイズHENKOU
                .chk予約確定.Top -= BaseサイズHENKOU - 20
                .chk初期加算.Top -= BaseサイズHENKOU - 20
                ' The form and container shrink by the shift plus the bed panel height minus 20,
                ' and the buttons move up by the same amount so they stay at the bottom.
                BaseサイズHENKOU += (.zBaseベッド関連.Height - 20)
                .Height -= BaseサイズHENKOU
                .chk予約確定.Parent.Height -= BaseサイズHENKOU
                .btn削除.Top -= BaseサイズHENKOU
                .btnOK.Top -= BaseサイズHENKOU
                .btnCancel.Top -= BaseサイズHENKOU
            End If
            If FC.Is居住モード Then
                .zBase保険者情報.Visible = False
            End If
            InitContorols()

            .dateカレンダー_開始日.Visible = True
            .dateカレンダー_開始日._MyIs日付複数選択可 = False
            .dateカレンダー_終了日.Visible = True
            .dateカレンダー_終了日._MyIs日付複数選択可 = False
            ' The three history boxes are loaded with an empty argument before 初期表示処理 writes the
            ' stored values into them.
            Call .histケアマネ氏名._Myデータ読込み("")
            Call .hist居宅介護支援事業所名._Myデータ読込み("")
            Call .hist予約担当者._Myデータ読込み("")

            .chk氏名を直接入力.Checked = False
            ' Item order matters: index 1 is male and 2 is female, in 初期表示処理 and カテゴリ別共通リスト_Click
            ' alike.
            With .cmb性別
                .Items.Add(New cComboData("不明", "不明"))
                .Items.Add(New cComboData("男性", "男性"))
                .Items.Add(New cComboData("女性", "女性"))
                .SelectedIndex = 0
            End With
            .radioなし.Checked = True

            .chk予約確定.Checked = mData.予約確定フラグ

            ' A stored bed type decides multi-bed directly. With none stored, a room whose only
            ' non-empty bed category is the first counts as private, and any other filled pattern
            ' counts as multi-bed.
            Dim b多床室 As Boolean = IIf(E_ベッド区分.多床室.ToString = mData.ベッドの種類, True, False)
            If "" = mData.ベッドの種類 Then
                If mData.FK_部屋コード <> "" Then
                    Dim dt部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(mData.FK_部屋コード)
                    If dt部屋.コード <> "" Then
                        If (dt部屋.ベッド区分1 <> "" AndAlso dt部屋.ベッド区分2 = "" AndAlso dt部屋.ベッド区分3 = "" AndAlso dt部屋.ベッド区分4 = "") Then
                            b多床室 = False
                        Else
                            b多床室 = True
                        End If
                    End If
                End If
            End If
            ' The office-name history gets merged candidates: existing history keys first, then
            ' office names from the cache, without duplicates.
            Dim AL申込み支援事業所名 As New List(Of String)
            For Each cItem As cComboData In .hist居宅介護支援事業所名.ComboBox1.Items
                AL申込み支援事業所名.Add(cItem.内部キー)
            Next
            ' Null entries are skipped, and an office's care-plan-author name is preferred over
            ' its counselor name when both services exist.
            For Each 事業所情報 In mCashManager.mJigyosyoJoho_V2
                If 事業所情報 Is Nothing Then Continue For
                Dim ケアマネ事業所名 As String = ""
                If 事業所情報.GetTantoService(事業所_担当者.事業所_担当者_計画作成者) Then
                    ケアマネ事業所名 = 事業所情報.GetKobetuMeisyo(事業所_担当者.事業所_担当者_計画作成者)

                ElseIf 事業所情報.GetTantoService(事業所_担当者.事業所_担当者_支援相談員) Then
                    ケアマネ事業所名 = 事業所情報.GetKobetuMeisyo(事業所_担当者.事業所_担当者_支援相談員)

                End If
                If "" <> ケアマネ事業所名 Then
                    ' Linear duplicate check against the list so far; for example, a name already
                    ' in the history is not added again.
                    Dim 重複している As Boolean = False
                    For Each a事業所名 In AL申込み支援事業所名
                        If a事業所名 = ケアマネ事業所名 Then
                            重複している = True
                            Exit For
                        End If
                    Next
                    If 重複している = False Then
                        AL申込み支援事業所名.Add(ケアマネ事業所名)
                    End If
                End If
            Next
            ' Rebuilds the office history list from the merged names.
            .hist居宅介護支援事業所名._Myデータリスト作成(AL申込み支援事業所名.ToArray)

            .radio多床室.Checked = b多床室
            .radio個室.Checked = Not (.radio多床室.Checked)
            ' Only outside 生活介護 and residence modes does the use form default to short-stay; 特養
            ' relabels the other option.
            If FC.Is生活介護版 = False AndAlso FC.Is居住モード = False Then
                .radioショート用.Checked = True
                If FC.Is特養版 Then
                    .radio老健用.Text = "特養用"
                End If
            End If
            .chk初期加算.Checked = True
        End With
        ' 初期表示処理 runs after the seeding above. The line after it overrides the enabled state it
        ' sets, so an already confirmed reservation cannot be unconfirmed here.
        Call 初期表示処理()
        クライアントForm.chk予約確定.Enabled = Not (クライアントForm.chk予約確定.Checked)
    End Sub

	''' <summary>
	''' Drops this class's reference to the form.
	''' </summary>
	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

#End Region

	''' <summary>
	''' Returns the live record, not a copy.
	''' </summary>
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return クライアントForm
	End Function

    ''' <summary>
    ''' A confirmed reservation may be deleted only by an admin or a user with the monthly personal
    ''' results update right; otherwise a mode-specific message is shown and the base delete is
    ''' skipped.
    ''' </summary>
    Public Overrides Sub Click吹き出し_削除ボタン()
        If mData.予約確定フラグ = True AndAlso _
             PropRes.IsUser権限_月間個人実績更新機能 = False AndAlso PropRes.IsUserAdmin = False Then
            If FC.Is居住モード Then
                MsgBox("有料サービス情報の更新権限がないユーザーなので、削除できません")
            Else
                MsgBox("スケジュールの更新権限がないユーザーなので、削除できません")

            End If
            Exit Sub
        End If

        MyBase.Click吹き出し_削除ボタン()
    End Sub

#Region " スタティック "


	''' <summary>
	''' Runs before saving. Returning False cancels the save; duplicate warnings let the user force
	''' the save by answering Yes.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim ado As cAdo = FC.AdoObj_Seq
        With ado
            ' A free-typed reservation (no user key) needs a real name; the placeholder text
            ' counts as missing.
            If "" = mData.FK_利用者 Then
                If m初期表示_氏名 = mData.利用者名 _
                    OrElse "" = mData.利用者名 Then
                    MsgBox("予約者氏名を入力してください")
                    Return False
                End If
            End If
            ' First check: other records for the same room whose period overlaps the entered one;
            ' when editing, the condition on this record's update key is added.
            Dim Wsql As String = mV4_Ado.SQL_検索_任意のキー("FK_部屋コード", mData.FK_部屋コード, False)
            If "" <> mData.更新キー Then
                Wsql = (Wsql & (" And " & mV4_Ado.SQL_検索_更新キー(mData.更新キー, True)))
            End If
            ' The three Between tests together catch every overlap. Take new 1st–10th: existing
            ' 5th–20th matches by start, existing 25th (prior month)–3rd matches by end, and an
            ' existing period enclosing 1st–10th matches by the third test.
            Wsql = (Wsql & (" And (" & mV4_Ado.SQL_検索_任意のキー_Between("開始日", FC.d日付関係.西暦YMD(mData.開始日), FC.d日付関係.西暦YMD(mData.終了日))))
            Wsql = (Wsql & (" Or " & mV4_Ado.SQL_検索_任意のキー_Between("終了日", FC.d日付関係.西暦YMD(mData.開始日), FC.d日付関係.西暦YMD(mData.終了日))))
            Wsql = (Wsql & (" Or '" & FC.d日付関係.西暦YMD(mData.開始日) & "' Between [開始日] And [終了日]"))
            Wsql = (Wsql & ")")
            ' Only the first matching row is shown in the warning.
            Call .GetRs_SelectAll("T_入居管理_入居期間管理_部屋予約情報", Wsql, "")
            If .EOF = False Then
                Dim message As String = "指定の予約情報では、「部屋」が重複しています。 - "
                If FC.Is居住モード Then
                    message = "指定の入居設定では、「部屋」が重複しています。 - "
                End If
                message = message & vbCr _
                        & "利用者：" & .GetString("利用者名") & " さん " _
                        & FC.d日付関係.和暦YMD(.GetDate("開始日"), False) _
                        & " ～ " _
                        & FC.d日付関係.和暦YMD(.GetDate("終了日"), False)
                message = message & vbCr & vbCr & _
                            "  登録を強行しますか？"
                ' No aborts the save; Yes continues to the user check.
                If vbNo = MsgBox(message, MsgBoxStyle.YesNo) Then
                    Return False
                End If
            End If
            '''利用者

            If "" <> mData.FK_利用者 Then
                ' Second check finds overlapping records of the same person: by user key when
                ' linked, otherwise by exact name.
                Wsql = mV4_Ado.SQL_検索_FK_利用者(mData.FK_利用者, False)
            Else
                ' Single quotes in the name are doubled so the SQL literal stays intact.
                Wsql = "[利用者名] = '" & Replace(mData.利用者名, "'", "''") & "'"
            End If

            If "" <> mData.更新キー Then
                Wsql = (Wsql & (" And " & mV4_Ado.SQL_検索_更新キー(mData.更新キー, True)))
            End If
            Wsql = (Wsql & (" And (" & mV4_Ado.SQL_検索_任意のキー_Between("開始日", FC.d日付関係.西暦YMD(mData.開始日), FC.d日付関係.西暦YMD(mData.終了日))))
            Wsql = (Wsql & (" Or " & mV4_Ado.SQL_検索_任意のキー_Between("終了日", FC.d日付関係.西暦YMD(mData.開始日), FC.d日付関係.西暦YMD(mData.終了日))))
            Wsql = (Wsql & (" Or '" & FC.d日付関係.西暦YMD(mData.開始日) & "' Between [開始日] And [終了日]"))
            Wsql = (Wsql & ")")
            Call .GetRs_SelectAll("T_入居管理_入居期間管理_部屋予約情報", Wsql, "")
            If .EOF = False Then
                Dim message As String = "指定の予約情報では、「利用者」が重複しています。 - "
                If (FC.Is居住モード) Then
                    message = "指定の入居設定では、「利用者」が重複しています。 - "
                End If
                message = (message _
                            & (vbCr _
                            & ("利用者：" _
                            & (.GetString("利用者名") & " さん " _
                            & (FC.d日付関係.和暦YMD(.GetDate("開始日"), False) _
                            & (" ～ " _
                            & FC.d日付関係.和暦YMD(.GetDate("終了日"), False)))))))
                message = (message & (vbCr & (vbCr _
                            & "  登録を強行しますか？")))
                If (MsgBoxResult.No = MsgBox(message, MsgBoxStyle.YesNo, Nothing)) Then
                    Return False
                End If
            End If


            ' Confirmation checks run only when the box is checked; unconfirmed records skip them.
            If mData.予約確定フラグ = True Then
                ' A user the cache does not know yields an empty PK_Key, which blocks confirmation
                ' in both branches.
                Dim dt利用者 As cCashRiyosya = mCashManager.Get利用者情報(mData.FK_利用者)
                If FC.Is居住モード Then

                    If "" = dt利用者.PK_Key Then
                        MsgBox(mData.利用者名 & " さんが、登録されていないので、「" & クライアントForm.chk予約確定.Text & "」にはできません。")
                        Return False
                    End If

                    If dt利用者.Is高齢者住宅版_入居の利用者 = False Then
                        MsgBox(mData.利用者名 & " さんが、【入居者】ではないので、「" & クライアントForm.chk予約確定.Text & "」にはできません。")
                        Return False
                    End If

                    ' Exit Function without a set result returns False, so the save is cancelled.
                    If PropRes.IsUserAdmin = False AndAlso PropRes.IsUserTab利用管理 = False Then
                        MsgBox("有料サービス情報の更新権限がないユーザーなので、保存できません")
                        Exit Function
                    End If

                    If m直前の予約確定フラグ = True Then
                        If MsgBoxResult.No = MsgBox("" & クライアントForm.chk予約確定.Text & "にします。有料サービス情報が設定されますがよろしいですか？", MsgBoxStyle.YesNo) Then
                            Return False
                        End If
                    Else
                        If MsgBoxResult.No = MsgBox("" & クライアントForm.chk予約確定.Text & "にします。有料サービス情報が設定されますがよろしいですか？", MsgBoxStyle.YesNo) Then
                            Return False
                        End If
                    End If

                Else

                    If "" = dt利用者.PK_Key Then
                        MsgBox(mData.利用者名 & " さんが、登録されていないので、「" & クライアントForm.chk予約確定.Text & "」にはできません。")
                        Return False
                    End If
                    ' The insurance card valid on the start date is required. When none is found,
                    ' the card fetched with the 2099-12-31 query decides the message: card end
                    ' before start means it has expired; otherwise it has not started yet.
                    Dim 被保険者証情報 As cCashHokensyo = dt利用者.GetHokensyoInf(mData.開始日, True, "")
                    If "" = 被保険者証情報.HihoNo Then
                        被保険者証情報 = dt利用者.GetHokensyoInf(New Date(2099, 12, 31), False, "")
                        If "" <> 被保険者証情報.HihoNo Then
                            If 被保険者証情報.syuryoBi(False) < mData.開始日 Then
                                MsgBox(FC.d日付関係.和暦YMD(mData.開始日, False) & " は、" & dt利用者.simei & " さんの被保険者証の有効期間の" & vbCr & "終了日後[～" & FC.d日付関係.和暦YMD(被保険者証情報.syuryoBi(False), False) & "]なので、「" & クライアントForm.chk予約確定.Text & _
                                       "」にはできません。")
                            Else
                                MsgBox(FC.d日付関係.和暦YMD(mData.開始日, False) & " は、" & dt利用者.simei & " さんの被保険者証の有効期間の" & vbCr & "開始日前[" & FC.d日付関係.和暦YMD(mData.開始日, False) & "～]なので、「" & クライアントForm.chk予約確定.Text & _
                                       "」にはできません。")
                            End If
                        Else
                            ' No card on record at all also refuses confirmation.
                            MsgBox(dt利用者.simei & " さんの被保険者証が、登録されていないので、「" & クライアントForm.chk予約確定.Text & "」にはできません。")
                        End If
                        Return False
                    Else
                        ' A card that is valid at the start but ends before the reservation end
                        ' only triggers a notice when no card covers the end date; the save is not
                        ' refused.
                        If 被保険者証情報.syuryoBi(False) < mData.終了日 Then
                            Dim 被保険者証情報2 As cCashHokensyo = dt利用者.GetHokensyoInf(mData.終了日, True, "")
                            If FC.Is居住モード = False AndAlso _
                                    "" = 被保険者証情報2.HihoNo Then
                                MsgBox(dt利用者.simei & " さんの被保険者証の有効期間終了月[ " & FC.d日付関係.和暦YM(被保険者証情報.syuryoBi(False), False) & " ]まで、作成します。")
                            End If
                        End If
                    End If

                    ' Non-residence confirmation needs the same right as delete, or admin.
                    If PropRes.IsUser権限_月間個人実績更新機能 = False AndAlso PropRes.IsUserAdmin = False Then
                        MsgBox("スケジュールの更新権限がないユーザーなので、保存できません")
                        Exit Function
                    End If

                    ' Both paths ask before the schedule is regenerated or created; only the
                    ' prompt text depends on the earlier confirmation state.
                    If m直前の予約確定フラグ = True Then
                        If (MsgBoxResult.No = MsgBox("" & クライアントForm.chk予約確定.Text & "にします。スケジュールが再作成されますがよろしいですか？", MsgBoxStyle.YesNo)) Then
                            Return False
                        End If
                    Else
                        If (MsgBoxResult.No = MsgBox("" & クライアントForm.chk予約確定.Text & "にします。スケジュールが同時に作成されますがよろしいですか？", MsgBoxStyle.YesNo)) Then
                            Return False
                        End If
                    End If

                End If
            End If

        End With
        ' Reached only when every check passed or the user forced past a duplicate.
        Return True
    End Function

    ''' <summary>
    ''' Returns True without inspecting either argument.
    ''' </summary>
    Public Overloads Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        Dim Success As Boolean = True

        Return Success
    End Function
#End Region

    ''' <summary>
    ''' Fills the form from mData and finally enables syncing and event handling; called once from
    ''' クライアントForm_Myプログラム開始.
    ''' </summary>
    Public Sub 初期表示処理()
        With クライアントForm
            If FC.Is居住モード Then
                ' Title shows the mode label, floor, room and room name.
                .lblサービス種類タイトル.Text = "入居設定 " & mFloor & " " & mRoom & " " & mData.名称
            Else
                .lblサービス種類タイトル.Text = "部屋予約 " & mFloor & " " & mRoom & " " & mData.名称
            End If

            With .cmb多床室摘要理由
                ' The blank first item keeps OK disabled in 老健 and 特養 modes until a numbered
                ' reason is chosen.
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("1.多床室入所", "1"))
                .Items.Add(New cComboData("2.経過措置", "2"))
                .Items.Add(New cComboData("3.感染症等による従来型個室への入所者", "3"))
                .Items.Add(New cComboData("4.居住面積が一定以下", "4"))
                .Items.Add(New cComboData("5.精神症状等による従来型個室への入所者", "5"))
            End With

            ' With no start date, the calendars and fields keep their defaults and only the last
            ' steps run.
            If mAdo.isNullDate(mData.開始日) = True Then
            Else
                .dateカレンダー_開始日._Myデフォルト年月 = mData.開始日
                .dateカレンダー_開始日._Myデフォルト日付 = FC.d日付関係.日付D_Int(mData.開始日)

                .dateカレンダー_終了日._Myデフォルト年月 = mData.終了日
                .dateカレンダー_終了日._Myデフォルト日付 = FC.d日付関係.日付D_Int(mData.終了日)
                Call show開始_終了日_期間()

                ' Direct input is on only for a name with no user key; a linked user or an empty
                ' name leaves it off.
                .chk氏名を直接入力.Checked = Not ("" <> mData.FK_利用者 OrElse "" = mData.利用者名)

                .txt予約者氏名.Text = mData.利用者名
                ' An empty name shows the placeholder in blue, and IsDataOK rejects that text.
                If "" = mData.利用者名 Then
                    .txt予約者氏名.Text = m初期表示_氏名
                    .txt予約者氏名.ForeColor = Color.Blue
                End If
                .txt保険者番号.Text = mData.保険者番号
                .txt被保険者番号.Text = mData.被保険者番号
                ' Unknown gender keeps index 0 from the seeding.
                If mData.en性別 = en.部屋情報_性別.男性 Then
                    .cmb性別.SelectedIndex = 1
                ElseIf mData.en性別 = en.部屋情報_性別.女性 Then
                    .cmb性別.SelectedIndex = 2
                End If
                .hist居宅介護支援事業所名._Myデータ取得または設定() = mData.申込み支援事業所名
                .histケアマネ氏名._Myデータ取得または設定() = mData.申込みケアマネ氏名
                .hist予約担当者._Myデータ取得または設定() = mData.担当者名
                ' The handler is called directly because changing Checked here does not fire it:
                ' handlers are not attached yet. It sets the boxes read-only and shows the user
                ' list.
                If .chk氏名を直接入力.Checked = False Then
                    Call クライアントForm_click氏名を直接入力(Nothing, Nothing)
                End If

                .date予約有効期限._My日付 = mData.予約有効期限
                ' In 特養 and 老健, no transport leaves the radios as seeded; otherwise they follow
                ' the stored text, with empty treated as none.
                If (FC.Is特養版 OrElse FC.Is老健版) AndAlso ("なし" = mData.送迎区分 OrElse "" = mData.送迎区分) Then
                Else
                    .radioなし.Checked = ("なし" = mData.送迎区分 OrElse "" = mData.送迎区分)
                    .radio迎えのみ.Checked = ("迎えのみ" = mData.送迎区分)
                    .radio送りのみ.Checked = ("送りのみ" = mData.送迎区分)
                    .radio送迎.Checked = ("送迎" = mData.送迎区分)
                End If

                .chk予約確定.Checked = mData.予約確定フラグ

                ' Confirmation can be ticked only for a linked user that is a resident according
                ' to Is高齢者住宅版_入居の利用者.
                Dim B予約確定チェックON可 As Boolean = True
                If "" = mData.FK_利用者 Then
                    B予約確定チェックON可 = False
                Else
                    Dim dt利用者 As cCashRiyosya = mCashManager.Get利用者情報(mData.FK_利用者)
                    If dt利用者.Is高齢者住宅版_入居の利用者 = False Then
                        B予約確定チェックON可 = False
                    End If
                End If
                .chk予約確定.Enabled = B予約確定チェックON可

                ' Here, without a stored bed type, multi-bed is the default and only a room with a
                ' lone first bed category becomes private. A room missing from the cache stays
                ' multi-bed.
                Dim b多床室 As Boolean = True
                If "" = mData.ベッドの種類 Then
                    Dim dt部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(mData.FK_部屋コード)
                    If dt部屋.コード <> "" Then
                        If (dt部屋.ベッド区分1 <> "" AndAlso dt部屋.ベッド区分2 = "" AndAlso dt部屋.ベッド区分3 = "" AndAlso dt部屋.ベッド区分4 = "") Then
                            b多床室 = False
                        End If
                    End If
                Else
                    b多床室 = IIf(E_ベッド区分.多床室.ToString = mData.ベッドの種類, True, False)
                End If

                .radio多床室.Checked = b多床室
                .radio個室.Checked = Not (.radio多床室.Checked)
                ' An empty stored use form selects the 老健/特養 option.
                .radio老健用.Checked = ("老健用" = mData.利用形態 OrElse "特養用" = mData.利用形態 OrElse "" = mData.利用形態)
                .radioショート用.Checked = ("ショート用" = mData.利用形態)
            End If

            ' Order matters: the guard is cleared, the record is synced once from the controls,
            ' and only then are handlers attached, so the population above fired nothing.
            mIsScreen2Dataの処理中 = False
            Call InvokeScreen2Data()
            Call AddHandler_Sub()
        End With
    End Sub


    ''' <summary>
    ''' 画面上の情報をデータに反映する。
    ''' スケジュール(パターン、予定)や、利用者カレンダーに反映させる必要がある
    ''' </summary>
    ''' <remarks></remarks>
	Public Overrides Function InvokeScreen2Data() As Boolean
        ' Reentry guard: returns at once while initialisation or grouped updates are running, and
        ' blocks nested calls from change events raised during the copy.
        If mIsScreen2Dataの処理中 Then Return True
        Me.mIsScreen2Dataの処理中 = True
		With クライアントForm
            mData.開始日 = .dateカレンダー_開始日._Myクリック年月日
            mData.終了日 = .dateカレンダー_終了日._Myクリック年月日

            mData.利用者名 = .txt予約者氏名.Text
            mData.保険者番号 = .txt保険者番号.Text
            mData.被保険者番号 = .txt被保険者番号.Text
            mData.担当者名 = .hist予約担当者._Myデータ取得または設定
            mData.申込み支援事業所名 = .hist居宅介護支援事業所名._Myデータ取得または設定
            mData.申込みケアマネ氏名 = .histケアマネ氏名._Myデータ取得または設定
            mData.予約有効期限 = .date予約有効期限._My日付

            ' The cast assumes a selection, which the seeding guarantees with index 0.
            mData.性別 = CType(.cmb性別.SelectedItem, cComboData).内部キー

            mData.予約確定フラグ = .chk予約確定.Checked


            ' Bed type and use form change only when a radio is checked; otherwise the previous
            ' value stays.
            If .radio多床室.Checked Then _
                mData.ベッドの種類 = E_ベッド区分.多床室.ToString
            If .radio個室.Checked Then _
                mData.ベッドの種類 = E_ベッド区分.個室.ToString

            If .radio老健用.Checked Then _
                mData.利用形態 = E_利用形態.老健用.ToString
            If .radioショート用.Checked Then _
                mData.利用形態 = E_利用形態.ショート用.ToString

            ' Transport resets to none and keeps a choice only for short-stay, so switching to the
            ' other use form always drops it.
            mData.送迎区分 = E_送迎区分.なし.ToString
            If .radioショート用.Checked Then
                If .radio迎えのみ.Checked Then _
                    mData.送迎区分 = E_送迎区分.迎えのみ.ToString
                If .radio送りのみ.Checked Then _
                    mData.送迎区分 = E_送迎区分.送りのみ.ToString
                If .radio送迎.Checked Then _
                    mData.送迎区分 = E_送迎区分.送迎.ToString
            End If

        End With

        ' OK and delete enabling is recomputed after every sync.
        Call setOKボタン_有効()

        Me.mIsScreen2Dataの処理中 = False
		Return True
	End Function


    ''' <summary>
    ''' After OK, the current texts of the three history boxes are saved to their histories.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        With クライアントForm
            Call .histケアマネ氏名._Myデータ保存("")
            Call .hist居宅介護支援事業所名._Myデータ保存("")
            Call .hist予約担当者._Myデータ保存("")
        End With
    End Sub

    ''' <summary>
    ''' Common handler for most controls; it forwards to InvokeScreen2Data unless a grouped update
    ''' is running.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As EventArgs)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        With クライアントForm

        End With
        Call InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' 「氏名を直接入力する」が変化した時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' chk氏名を直接入力チェックON時の処理
    ''' </remarks>
	Private Sub クライアントForm_click氏名を直接入力(ByVal sender As Object, ByVal e As EventArgs)
        ' Switches between free typing and picking a registered user. Typing unlocks name,
        ' insurance numbers and gender and clears them; picking locks them and shows the shared
        ' user list.
        With クライアントForm
            .txt予約者氏名.ReadOnly = Not (.chk氏名を直接入力.Checked)
            .txt保険者番号.ReadOnly = .txt予約者氏名.ReadOnly
            .txt被保険者番号.ReadOnly = .txt予約者氏名.ReadOnly
            .cmb性別.Enabled = Not (.txt予約者氏名.ReadOnly)
            If .chk氏名を直接入力.Checked = True Then
                .txt予約者氏名.Text = ""
                .txt保険者番号.Text = ""
                .txt被保険者番号.Text = ""
                .txt予約者氏名.ForeColor = Color.Black
                .cmb性別.SelectedIndex = 0
            Else
                Call Run.クライアントClass_Invokeカテゴリ別共通リスト_表示()
            End If
            Call InvokeScreen2Data()

        End With
	End Sub
#Region " ボタン無効管理処理 "
    ''' <summary>
    ''' Attaches every change handler; called once at the end of 初期表示処理, since each call would add
    ''' another copy of every handler.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With クライアントForm
            ''－－－開始日Click　カレンダー－－－
            AddHandler .dateカレンダー_開始日._MyClick, AddressOf クライアントForm_Clickカレンダー_開始日
            '－－－終了日Click　カレンダー－－－
            AddHandler .dateカレンダー_終了日._MyClick, AddressOf クライアントForm_Clickカレンダー_終了日
            ' These handlers can cancel month or year steps on the end calendar that would go
            ' before the start month.
            AddHandler .dateカレンダー_終了日._My前月ボタン_Clicking, AddressOf クライアントForm_前月Click直前_カレンダー_終了日
            AddHandler .dateカレンダー_終了日._My前年ボタン_Clicking, AddressOf クライアントForm_前年Click直前_カレンダー_終了日
            '－－－利用者－－－
            AddHandler .txt予約者氏名.TextChanged, AddressOf クライアントForm_Change予約者氏名
            ' The direct-input box has its own handler instead of the common one.
            AddHandler .chk氏名を直接入力.CheckedChanged, AddressOf クライアントForm_click氏名を直接入力
            AddHandler .hist予約担当者._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb性別.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .txt保険者番号.TextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .txt被保険者番号.TextChanged, AddressOf クライアントForm_Value_Changed
            '－－－送迎－－－
            AddHandler .radioなし.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio迎えのみ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio送りのみ.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio送迎.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .hist居宅介護支援事業所名._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .histケアマネ氏名._MyTextChanged, AddressOf クライアントForm_Value_Changed
            '－－－予約－－－
            AddHandler .date予約有効期限._MyTextChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk予約確定.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio多床室.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio個室.CheckedChanged, AddressOf クライアントForm_Value_Changed
            ' Use-form radios go through their own handler, which may reset transport and the end
            ' date.
            AddHandler .radio老健用.CheckedChanged, AddressOf クライアントForm_radio入所またはショートClick
            AddHandler .radioショート用.CheckedChanged, AddressOf クライアントForm_radio入所またはショートClick
            AddHandler .chk初期加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .cmb多床室摘要理由.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

        End With
    End Sub

    ''' <summary>
    ''' OK needs both dates, end not before start, and a name when typing directly. Residence mode
    ''' also needs a picked user, and 老健/特養 a multi-bed reason. Delete needs an existing record.
    ''' </summary>
    Private Sub setOKボタン_有効()
        Dim b As Boolean = True

        Dim d開始 As Date
        Dim d終了 As Date
        With クライアントForm
            d開始 = .dateカレンダー_開始日._Myクリック年月日
            d終了 = .dateカレンダー_終了日._Myクリック年月日

            If mAdo.isNullDate(d開始) Then b = False
            If mAdo.isNullDate(d終了) Then b = False
            If b Then
                ' Same-day start and end gives 0 and is allowed; an end one day before the start
                ' gives -1 and disables OK.
                Dim tmUmatu As Long = DateDiff(DateInterval.Day, CType(d開始, DateTime), CType(d終了, DateTime))
                If tmUmatu < 0 Then b = False
            End If


            If .chk氏名を直接入力.Checked = True Then
                If "" = .txt予約者氏名.Text Then
                    b = False
                End If
            End If
            If FC.Is居住モード Then
                ' Compares against the same literal as the placeholder m初期表示_氏名.
                If "(利用者リストから選択)" = .txt予約者氏名.Text Then
                    b = False
                End If
            End If
            If FC.Is老健版 OrElse FC.Is特養版 Then
                If .cmb多床室摘要理由.SelectedItem Is Nothing _
                    OrElse "" = DirectCast(.cmb多床室摘要理由.SelectedItem, cComboData).内部キー Then
                    b = False
                End If
            End If

            .btnOK.Enabled = b
            .btn削除.Enabled = Not ("" = mData.更新キー)
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Called before the shared user list changes selection; a record opened with a user cancels
    ''' the change.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        If "" <> m初期状態のFK_利用者 Then
            MsgBox("利用者の変更はできません")
            isCancel = True
        Else

        End If
    End Sub

    ''' <summary>
    ''' Last user key applied from the list, so repeated clicks on the same user are ignored; typing
    ''' a name resets it.
    ''' </summary>
    Dim mOld_PK_Key As String = ""
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        ' The base handler always runs, even when the key is unchanged.
        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        If mOld_PK_Key = PK_Key Then Exit Sub
        mOld_PK_Key = PK_Key

        '利用者情報見せて
        Dim riyosyaInfo As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        If "" = riyosyaInfo.PK_Key Then Exit Sub

        With クライアントForm
            ' Order matters: setting the name fires クライアントForm_Change予約者氏名, which clears the user
            ' key, the insurance fields and mOld_PK_Key. They are therefore filled and stored
            ' again after the name.
            .txt予約者氏名.Text = riyosyaInfo.simei
            ' Insurance numbers come from the card returned by the 2099-12-31 query; with no card,
            ' the cleared fields stay empty.
            Dim 被保険者証情報 As cCashHokensyo = riyosyaInfo.GetHokensyoInf(New Date(2099, 12, 31), False, "")
            If "" <> 被保険者証情報.HihoNo Then
                .txt保険者番号.Text = 被保険者証情報.HokensyaNo
                .txt被保険者番号.Text = 被保険者証情報.HihoNo
            End If
            mData.FK_利用者 = riyosyaInfo.PK_Key
            mOld_PK_Key = PK_Key
            ' Gender is matched by substring of the cached text; anything else leaves the combo as
            ' it was.
            If InStr(riyosyaInfo.seibetu, "男") > 0 Then
                .cmb性別.SelectedIndex = 1
            ElseIf InStr(riyosyaInfo.seibetu, "女") > 0 Then
                .cmb性別.SelectedIndex = 2
            End If

            ' Raises the guard so that the checkbox changes below do not each trigger a sync. It
            ' is cleared before set予約_終了日, which exits while the guard is set.
            mIsScreen2Dataの処理中 = True
            .chk氏名を直接入力.Checked = False
            ' Non-resident users lose and lock the confirmation box.
            If riyosyaInfo.Is高齢者住宅版_入居の利用者 = False Then
                .chk予約確定.Checked = False
                .chk予約確定.Enabled = False
            Else
                .chk予約確定.Enabled = True
            End If
            mIsScreen2Dataの処理中 = False

            ' The end date is recomputed for the new user before the single sync and refocus.
            Call set予約_終了日()

            InvokeScreen2Data()
            Me.画面_base背景.Focus()
        End With
    End Sub
    ''' <summary>
    ''' 入所用 or ショート用 回数自動設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_radio入所またはショートClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Short-stay only clears the guard. 老健/特養 selects no transport under the guard and then
        ' recalculates the end date; both paths end in the common sync.
        Dim rBut As RadioButton = CType(sender, RadioButton)
        If rBut.Checked Then
            If rBut.Equals(クライアントForm.radioショート用) Then
                mIsScreen2Dataの処理中 = False
            ElseIf rBut.Equals(クライアントForm.radio老健用) Then
                mIsScreen2Dataの処理中 = True
                クライアントForm.radioなし.Checked = True
                mIsScreen2Dataの処理中 = False
                Call set予約_終了日()
            End If
        End If
        Call クライアントForm_Value_Changed(sender, e)
    End Sub

    ''' <summary>
    ''' Sets the end calendar from the selected user in 生活介護 or residence mode, or when 老健/特養 is
    ''' selected in other modes. Does nothing during grouped updates or without a known user.
    ''' </summary>
    Private Sub set予約_終了日()
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            If FC.Is生活介護版 OrElse FC.Is居住モード Then
            Else
                If Not (.radio老健用.Checked) Then Exit Sub
            End If

            ' Saves and restores the guard so that the calendar changes below cause no sync.
            Dim bk As Boolean = mIsScreen2Dataの処理中
            mIsScreen2Dataの処理中 = True

            '利用者情報見せて
            Dim riyosyaInfo As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            If "" = riyosyaInfo.PK_Key Then
                mIsScreen2Dataの処理中 = bk
                Exit Sub
            End If

            ' Uses the card end date; with no card or an expired card, the end of the current
            ' month is written into the card's end date first and used instead.
            Dim 被保険者証情報 As cCashHokensyo = riyosyaInfo.GetHokensyoInf(New Date(2099, 12, 31), False, "")
            If ("" = 被保険者証情報.HihoNo) _
                OrElse (FC.d日付関係.当日 > 被保険者証情報.syuryoBi(False)) Then
                被保険者証情報.syuryoBi(False) = FC.d日付関係.月末(FC.d日付関係.当日)
            End If

            Dim D終了日 As Date = 被保険者証情報.syuryoBi(False)
            ' Residence mode ignores the card and applies the constructor's rule to the start
            ' calendar's date.
            If FC.Is居住モード Then
                D終了日 = .dateカレンダー_開始日._Myクリック年月日
                D終了日 = FC.d日付関係.月末(FC.d日付関係.翌月または前月(FC.d日付関係.月初(D終了日), 23))
            End If
            ' The calendar shows the end date's month and marks the end date itself.
            .dateカレンダー_終了日._Myデフォルト年月 = FC.d日付関係.月初(D終了日)
            .dateカレンダー_終了日._Myデフォルト日付 = FC.d日付関係.日付D_Int(D終了日)
            .dateカレンダー_終了日.Refresh()

            Call show開始_終了日_期間()

            mIsScreen2Dataの処理中 = bk

        End With
    End Sub

    ''' <summary>
    ''' A click on the start date marks it, refreshes the period labels and syncs.
    ''' </summary>
    Public Sub クライアントForm_Clickカレンダー_開始日(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            sender._Myデフォルト年月 = clickDate
            sender._Myデフォルト日付 = FC.d日付関係.日付D_Int(clickDate)
            Call show開始_終了日_期間()
        End With
        Call InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' A click on the end date does the same for the end calendar.
    ''' </summary>
    Public Sub クライアントForm_Clickカレンダー_終了日(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            sender._Myデフォルト年月 = clickDate
            sender._Myデフォルト日付 = FC.d日付関係.日付D_Int(clickDate)
            Call show開始_終了日_期間()
        End With
        Call InvokeScreen2Data()
    End Sub

    Private Sub クライアントForm_前月Click直前_カレンダー_終了日(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
        Dim before開始 As Date = DateSerial(Year(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), Month(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), 1)
        ' Month 0 rolls back in DateSerial, so stepping back from month 1 gives December of the
        ' previous year. The step is cancelled when that month falls before the start month.
        Dim afterお終い As Date = DateSerial(Year(sender._Myデフォルト年月), Month(sender._Myデフォルト年月) - 1, 1)
        If (afterお終い < before開始) Then
            isCancel = True
        End If
    End Sub
    Private Sub クライアントForm_前年Click直前_カレンダー_終了日(ByVal sender As MyCalendar, ByRef isCancel As Boolean)
        Dim before開始 As Date = DateSerial(Year(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), Month(クライアントForm.dateカレンダー_開始日._Myデフォルト年月), 1)
        ' Same check one year back: the step is cancelled when the same month of the previous year
        ' is before the start month.
        Dim afterお終い As Date = DateSerial(Year(sender._Myデフォルト年月) - 1, Month(sender._Myデフォルト年月), 1)
        If (afterお終い < before開始) Then
            isCancel = True
        End If
    End Sub
    ''' <summary>
    ''' Updates the start and end labels for set dates, and the day count only when both are set.
    ''' </summary>
    Private Sub show開始_終了日_期間()
        With クライアントForm
            Dim d開始 As Date = .dateカレンダー_開始日._Myクリック年月日
            Dim d終了 As Date = .dateカレンダー_終了日._Myクリック年月日
            If mAdo.isNullDate(d開始) = False Then
                .lbl期間_開始日._My文字列 = FC.d日付関係.和暦MD(d開始, False)
                .lbl期間_開始日.Refresh()
            End If
            If mAdo.isNullDate(d終了) = False Then
                .lbl期間_終了日._My文字列 = FC.d日付関係.和暦MD(d終了, False)
                .lbl期間_終了日.Refresh()
            End If
            If mAdo.isNullDate(d開始) = False AndAlso mAdo.isNullDate(d終了) = False Then
                ' The day count is inclusive and never negative. From the 1st to the 10th gives 9
                ' + 1 = 10 days; an end two days before the start gives -1, shown as 0.
                .lblDuration.Text = "【 " & Math.Max(0, DateDiff(DateInterval.Day, CType(d開始, DateTime), CType(d終了, DateTime)) + 1) & " 日間】"
            End If


        End With
    End Sub

	''' <summary>
	''' Typing a name unlinks any registered user: key and last-picked key are cleared and insurance
	''' numbers emptied. The name goes straight into mData, and only the OK state is recomputed.
	''' </summary>
	Public Sub クライアントForm_Change予約者氏名(ByVal sender As Object, ByVal e As EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        mData.FK_利用者 = ""
        mOld_PK_Key = ""
        With クライアントForm
            mData.利用者名 = .txt予約者氏名.Text
            .txt保険者番号.Text = ""
            .txt被保険者番号.Text = ""

        End With
        Call setOKボタン_有効()
    End Sub

End Class
