''' <summary>
''' Controls the basic-record screen for one user: it builds and wires the form, loads the user
''' chosen in the shared user list into mData, shows it, checks it before saving, and keeps
''' in-memory caches in step after a save or delete. Data moves from the database into mData through
''' InvokeLoadData, onto the form through InvokeData2Screen, and back through MyBase.InvokeSaveData
''' once IsDataOK has passed. The photo is saved inside that same save by a handler that is attached
''' only for the length of the call. The hospital, dentist, third medical contact and pharmacy
''' combos are filled from the company's own establishments and from names already entered for other
''' valid users, and picking one copies that contact's details into the neighbouring fields. Two
''' nested helpers tie the per-service checkboxes to data fields by reflection and hold bank and
''' branch code lookups shared by every instance.
''' </summary>
Public Class c利用者_基本画面
    Inherits c画面_基本


    ''' <summary>
    ''' The form this controller owns. It is created in New and released by クライアントForm_Nothing, and
    ''' nearly all of its events are attached with AddHandler in AddHandler_Sub rather than through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_基本画面

    ''' <summary>
    ''' Table name passed to the data object in New and used again by the duplicate-name query in
    ''' bc保存時に二重登録の可否確認.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_利用者_個人"
    ''' <summary>
    ''' Filter pattern for InvokeLoadData; {0} takes key1, so a key of ABC gives [PK_利用者] = 'ABC'. A
    ''' non-empty findStr argument replaces this pattern for later loads as well.
    ''' </summary>
    Private mFindStr As String = "[PK_利用者] = '{0}'"
    ''' <summary>
    ''' Each mKey field keeps the last non-empty key passed to InvokeLoadData.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""
    ''' <summary>
    ''' The record being edited. It is built in New from the control list, and validation, saving,
    ''' deleting and the cache write-back in bc保存成功 all read it.
    ''' </summary>
    Private mData As cデータ_利用者_基本
    ''' <summary>
    ''' Own establishments that offer the 療養指導 service, rebuilt on every call to make病院名or薬局名リスト.
    ''' </summary>
    Private m病院or薬局リスト As cComboData()
    ''' <summary>
    ''' Manager instance of the nested cご利用サービス class, which keeps the service checkboxes in step
    ''' with mData fields.
    ''' </summary>
    Private mご利用サービスManager As cご利用サービス

    ''' <summary>
    ''' Order matters here: the extra controls are added, handlers attached and payment labels set
    ''' before CreateControlList and the data object are built, so the list is made from the final
    ''' set of controls.
    ''' </summary>
    Public Sub New()

        クライアントForm = New f利用者_基本画面

        Dim l As System.Collections.Generic.List(Of cItemData)
        Dim L1 As Label, L2 As Label, L3 As Label
        Dim myNmc同居家族 As MyNumeric
        With クライアントForm

            ' Shrinks the service start/stop group by 40 px to free a row beneath it for the
            ' short-stay day count added below.
            .grpサービス開始_中止情報.Height -= 40
            L3 = New Label
            ' Takes the month before 4/1/2012 (offset -1), formats it as a Japanese-era year and
            ' month, and the Replace drops a "年0" so a one-digit month shows without its leading
            ' zero.
            L3.Text = Replace(fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(#4/1/2012#, -1), False), "年0", "年") & "末までの短期入所利用累計日数："
            .grpサービス開始_中止情報.Parent.Controls.Add(L3)
            ' Puts the label 6 px below the bottom of the group box, after its height was reduced
            ' by 40 above.
            L3.Top = 2 + .grpサービス開始_中止情報.Top + .grpサービス開始_中止情報.Height + 4
            L3.Left = 150 + .grpサービス開始_中止情報.Left - 17
            L3.Width = 240

            ' A numeric box for the day count is placed straight after the 240 px wide label,
            ' raised 4 px so its text lines up with the label.
            myNmc同居家族 = New MyNumeric
            .grpサービス開始_中止情報.Parent.Controls.Add(myNmc同居家族)
            myNmc同居家族.BackColor = Color.White
            ' At most three characters, so the count can reach 999.
            myNmc同居家族.TextBox1.MaxLength = 3
            myNmc同居家族.Top = L3.Top - 4
            myNmc同居家族.Left = L3.Left + L3.Width + 0
            myNmc同居家族.Width = 28
            ' The tag uses the same "field,type" form as other bound controls on the form, naming
            ' the data field this box reads and writes.
            myNmc同居家族.Tag = "制度改正直前の短期入所利用_日数,int"

            L2 = New Label
            .grpサービス開始_中止情報.Parent.Controls.Add(L2)
            L2.Top = L3.Top
            L2.Left = myNmc同居家族.Left + myNmc同居家族.Width + 4
            L2.Text = "日"

            L1 = New Label
            .grpサービス開始_中止情報.Parent.Controls.Add(L1)
            ' The note sits just under the count row, overlapping it by 4 px, and AutoSize lets it
            ' take its full text width.
            L1.Top = L3.Top + L3.Height - 4
            L1.Left = L3.Left
            L1.Text = "※被保険者証の更新時には「0」日に戻してください。"
            L1.AutoSize = True

            ' Brought to the front because it overlaps the row above and would otherwise be hidden
            ' under those controls.
            L1.BringToFront()

            If fc.Is小規模多機能版_認証済み Then
                .MyDate2.BackColor = .txt姓.BackColor
                .chk定期巡回の利用者.Visible = False
            End If

        End With

        With クライアントForm
            ' The bank master button opens dlg銀行情報設定vb; it is only made visible when the debug
            ' flag is on.
            AddHandler .MyButton1._MyClick, AddressOf Me.クライアントForm_btn銀行マスターClick
            If fc._IsDebug Then
                .MyButton1.Visible = True
            Else
                .MyButton1.Visible = False
            End If
        End With

        初期処理前_コントロール非表示()
        With クライアントForm
            ' The radio captions come from data-class constants; IsDataOK compares .支払方法 with
            ' these Text values, so they have to be set before any load or check runs.
            .radioお支払い方法_集金.Text = cデータ_利用者_基本.支払い方法_現金集金
            .radioお支払い方法_指定口座振込.Text = cデータ_利用者_基本.支払い方法_口座振込み
            .radioお支払い方法_口座自動引落.Text = cデータ_利用者_基本.支払い方法_自動引落し
            .radioお支払い方法_その他.Text = cデータ_利用者_基本.支払い方法_その他
        End With
        ' These Furigana objects raise Converted as the user types a name, and the handlers at the
        ' end of the class append the reading to the kana boxes.
        m姓ふりがな = New IMEComp.Furigana(クライアントForm.txt姓)
        m名ふりがな = New IMEComp.Furigana(クライアントForm.txt名)
        Me.AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' Built only after every dynamic control is on the form, so the data object below sees
        ' them all.
        l = MyBase.CreateControlList()
        mData = New cデータ_利用者_基本(l, DB_TBL_NAME)

        クライアントForm.txt写真Key名.Left = -1000

        ' The 老健, 特養 and 生活介護 editions show every control in the service start/stop group, and
        ' only 特養 shows the old-placement checkbox. Other editions tie CheckBox14, CheckBox24 and
        ' the copy-facility-address button to the 高齢者住宅 edition.
        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is生活介護版 Then
            For Each ctl As System.Windows.Forms.Control In クライアントForm.grpサービス開始_中止情報.Controls
                ctl.Visible = True
            Next
            クライアントForm.chk旧措置入所者.Visible = fc.Is特養版
            クライアントForm.CheckBox24.Visible = False
            クライアントForm.btn施設住所から複写.Visible = False
        Else
            クライアントForm.CheckBox14.Visible = fc.Is高齢者住宅版_認証済み
            クライアントForm.CheckBox24.Visible = fc.Is高齢者住宅版_認証済み
            クライアントForm.btn施設住所から複写.Visible = fc.Is高齢者住宅版_認証済み
        End If

        ' Needs the cached establishment and user lists to be loaded, and the four combos to exist
        ' on the form.
        make病院名or薬局名リスト()

        Me.mご利用サービスManager = New cご利用サービス
        ' The last argument is read at indices 11 to 99 inside Init, so the list must reach at
        ' least index 99.
        Me.mご利用サービスManager.Init(Me.クライアントForm.RadioButton3,
                                       Me.クライアントForm.RadioButton4,
                                       Me.クライアントForm.GroupBox13,
                                       mCashManager.認証適用後のサービス種類別自社FK_事業所List)

    End Sub

    ''' <summary>
    ''' Runs when the screen is shown or a new user is picked. The record is reloaded and shown only
    ''' when the selected key differs from the loaded PK, so edits in progress on the same user are
    ''' kept.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        If mData.PK_利用者 <> mFirstCare_共通情報.Selected利用者Key Then
            Me.InvokeLoadData("", mFirstCare_共通情報.Selected利用者Key, "", "", "", "")
            Me.InvokeData2Screen()
        End If

        初期処理前_コントロール全表示(New System.Windows.Forms.Control() {Me.クライアントForm.zBase口座振替})

        ' Controls are enabled only when a user is selected; with an empty key the screen stays
        ' inert.
        MyBase.初期状態_コントロール全有効化(("" <> mFirstCare_共通情報.Selected利用者Key))

        Notifyカテゴリ別共通リスト_Refresh()

        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

        クライアントForm.Focus()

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

    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Checks run top to bottom and stop at the first failure, which shows a message, usually moves
    ''' focus to the offending control, and returns False. Some later checks also normalize values
    ''' in mData, such as kana names and the customer number.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With mData
            If .姓 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "姓")
                クライアントForm.txt姓.Focus()
                Return False
            End If
            If .姓_ﾌﾘｶﾞﾅ = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "姓のふりがな")
                クライアントForm.txt姓_かな.Focus()
                Return False
            End If
            If .名 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名")
                クライアントForm.txt名.Focus()
                Return False
            End If
            If .名_ﾌﾘｶﾞﾅ = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名のふりがな")
                クライアントForm.txt名_かな.Focus()
                Return False
            End If
            ' Because this is one ElseIf chain, only the first problem among gender, birth date
            ' and person in charge is reported.
            If .性別 = "" Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "性別")
                Return False
            ElseIf mAdo.isNullDate(.生年月日) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "生年月日")
                クライアントForm.date生年月日.Focus()
                Return False
            ' A person in charge is required only in 居宅支援 mode or the 小規模多機能 edition, and only
            ' when the user is not marked 自立.
            ElseIf .担当者コード_利用者 = "" Then
                If fc.Is居宅支援モード OrElse fc.Is小規模多機能版_認証済み Then
                    If .自立 = False Then
                        PropMsg.Show("6202", MsgBoxStyle.OkOnly, "担当者")
                        クライアントForm.MyCombo職員情報1.Focus()
                        Return False
                    End If
                End If
            End If

            ' Looks for another cached user with the same surname and given name. Only the first
            ' hit prompts; No blocks the save and Yes ends the search.
            Dim ary As cCashRiyosya() = mCashManager.mRiyosya
            For Each kensaku_Hit As cCashRiyosya In ary
                If kensaku_Hit Is Nothing Then Continue For
                If kensaku_Hit.Sei = .姓 AndAlso
                    kensaku_Hit.Mei = .名 AndAlso
                    kensaku_Hit.PK_Key <> mData.PK_利用者 Then
                    If PropMsg.Show("3305", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                        Return False
                    Else
                        Exit For
                    End If
                End If
            Next

            If fc.Is小規模多機能版_認証済み Then
                If mAdo.isNullDate(.サービス開始日) Then
                    MsgBox("「サービス提供事業所の開始日付」を指定してください。")
                    Return False
                End If
            End If

            ' A stop date and a stop reason must be given together or not at all; the inner tests
            ' report whichever of the two is missing.
            If mAdo.isNullDate(.サービス終了日) = False OrElse "" <> .サービス終了理由 Then
                If mAdo.isNullDate(.サービス終了日) Then
                    MsgBox("サービス中止理由を指定したときは、サービス中止日付を設定してください。")
                    Return False
                ElseIf "" = .サービス終了理由 Then
                    MsgBox("サービス中止日付を設定したときは、サービス中止理由を指定してください。")
                    Return False
                End If
            End If

            ' Choosing その他 requires its detail text.
            If .支払方法 = クライアントForm.radioお支払い方法_その他.Text AndAlso .支払方法_その他 = "" Then
                MsgBox("支払い方法が「その他」のとき、「その他の内容」を入力してください。")
                クライアントForm.histお支払い方法_その他.Focus()
                Return False
            ' The detail text may not repeat the caption of one of the other three payment
            ' methods, so that 支払方法_その他 always holds something the radios do not already cover.
            ElseIf .支払方法_その他 <> "" AndAlso _
                ( _
                    クライアントForm.radioお支払い方法_集金.Text = .支払方法_その他 OrElse _
                    クライアントForm.radioお支払い方法_指定口座振込.Text = .支払方法_その他 OrElse _
                    クライアントForm.radioお支払い方法_口座自動引落.Text = .支払方法_その他 _
                ) Then
                MsgBox("「その他の内容」には、「" & クライアントForm.radioお支払い方法_集金.Text & "」「" & _
                            クライアントForm.radioお支払い方法_指定口座振込.Text & _
                            "」「" & クライアントForm.radioお支払い方法_口座自動引落.Text & "」以外" & vbCr & "を指定してください。")
                クライアントForm.histお支払い方法_その他.Focus()
                Return False
            End If

            ' Bank-account checks run only when the ini flag is on and the payment method text
            ' contains the auto-debit caption.
            If PropIni.IsDebug_口座振替 Then

                If InStr(.支払方法, クライアントForm.radioお支払い方法_口座自動引落.Text) > 0 Then
                    ' The no-required-checks box jumps over the whole bank block to the label
                    ' below, skipping every bank and customer-number check.
                    If .引落し必須項目チェックなし Then
                        GoTo labelSkipValidation口座振替
                    End If
                    If .引落とし銀行番号 = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "金融機関コード")
                        クライアントForm.MyHistoryCombo4.Focus()
                        Return False
                    End If
                    ' A bank code must be exactly four digits. If Shift is held when the message
                    ' is closed, the check is waived and validation continues.
                    If fc.s文字関係.Is全部数字(.引落とし銀行番号) = False OrElse 4 <> Len(.引落とし銀行番号) Then
                        MsgBox("金融機関コードには、4桁の数字を入力してください。")
                        If My.Computer.Keyboard.ShiftKeyDown = False Then
                            クライアントForm.MyHistoryCombo4.Focus()
                            Return False
                        End If
                    End If

                    ' When the company's collection agency is the one named in the message, every
                    ' user's bank code must be 9900.
                    If mCashManager.mJisyaJoho.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString Then
                        If "9900" <> .引落とし銀行番号 Then
                            MsgBox("自社の集金代行業者が「ゆうちょ銀行」のとき、" & vbCr & _
                                   "利用者の金融機関コードは「9900(ゆうちょ銀行)」です。")
                            Return False
                        End If
                    End If

                    If .引落とし銀行名 = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "金融機関名")
                        クライアントForm.MyHistoryCombo1.Focus()
                        Return False
                    End If
                    If .引落とし銀行名_カナ = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "金融機関のカナ名")
                        クライアントForm.MyHistoryCombo1.Focus()
                        Return False
                    End If
                    ' The kana name is first converted to allowed characters and stored back in
                    ' mData; then the first character still invalid for the transfer format is
                    ' looked up.
                    .引落とし銀行名_カナ = cV4_データ_売掛入金.Convert一部の有効な文字列(.引落とし銀行名_カナ)
                    ' The result is a 1-based position, or 0 when every character is valid; a
                    ' result of 3 makes Mid pick out the third character for the message.
                    Dim iPos As Integer = cV4_データ_売掛入金.Find全銀フォーマット上での無効な文字(.引落とし銀行名_カナ, False, False)
                    If 0 < iPos Then
                        MsgBox("金融機関ｶﾅ名に使用できない文字が含まれています。 - " & iPos & " 文字目の「" & Mid(.引落とし銀行名_カナ, iPos, 1) & "」")
                        Return False
                    End If
                    If .引落とし銀行支店番号 = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "支店コード")
                        クライアントForm.MyHistoryCombo6.Focus()
                        Return False
                    End If
                    ' A branch code must be exactly three digits, with the same Shift override as
                    ' the bank code.
                    If fc.s文字関係.Is全部数字(.引落とし銀行支店番号) = False OrElse 3 <> Len(.引落とし銀行支店番号) Then
                        MsgBox("支店コードには、3桁の数字を入力してください。")
                        If My.Computer.Keyboard.ShiftKeyDown = False Then
                            クライアントForm.MyHistoryCombo6.Focus()
                            Return False
                        End If
                    End If
                    If .引落とし銀行支店名 = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "支店名")
                        クライアントForm.MyHistoryCombo2.Focus()
                        Return False
                    End If
                    If .引落とし銀行支店名_カナ = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "支店のカナ名")
                        クライアントForm.MyHistoryCombo2.Focus()
                        Return False
                    End If
                    .引落とし銀行支店名_カナ = cV4_データ_売掛入金.Convert一部の有効な文字列(.引落とし銀行支店名_カナ)
                    iPos = cV4_データ_売掛入金.Find全銀フォーマット上での無効な文字(.引落とし銀行支店名_カナ, False, False)
                    If 0 < iPos Then
                        MsgBox("支店ｶﾅ名に使用できない文字が含まれています。 - " & iPos & " 文字目の「" & Mid(.引落とし銀行支店名_カナ, iPos, 1) & "」")
                        Return False
                    End If

                    ' Only values whose number is 1 or 2 are accepted, matching the two items that
                    ' bcInitCombo puts in the 預金科目 combo.
                    If .預金科目 = "" OrElse (1 <> fc.ToInt(.預金科目, False) AndAlso 2 <> fc.ToInt(.預金科目, False)) Then
                        MsgBox("預金科目は「1.普通預金」「2.当座預金」のどちらかを選択してください。")
                        クライアントForm.cmb預金科目.Focus()
                        Return False
                    End If

                    ' For bank code 9900 the account type is forced to ordinary with a notice, but
                    ' validation carries on instead of failing.
                    If "9900" = .引落とし銀行番号 Then
                        If 1 <> fc.ToInt(.預金科目, False) Then
                            MsgBox("ゆうちょ銀行の預金科目は「1.普通預金」の固定です。")
                            .預金科目 = "1.普通預金"
                        End If
                    End If

                    If .口座番号 = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "口座番号")
                        クライアントForm.TextBox15.Focus()
                        Return False
                    End If
                    ' An account number must be all digits and at most 7 long; an empty one is
                    ' already caught above, so 1 to 7 digits pass.
                    If fc.s文字関係.Is全部数字(.口座番号) = False OrElse 7 < Len(.口座番号) Then
                        MsgBox("口座番号には、1～7桁の数字を入力してください。")
                        If My.Computer.Keyboard.ShiftKeyDown = False Then
                            クライアントForm.TextBox15.Focus()
                            Return False
                        End If
                    End If
                    If .預金者名 = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "口座名義")
                        クライアントForm.TextBox16.Focus()
                        Return False
                    End If
                    If .預金者名_カナ = "" Then
                        PropMsg.Show("6201", MsgBoxStyle.OkOnly, "口座名義のカナ名")
                        クライアントForm.TextBox16.Focus()
                        Return False
                    End If
                    .預金者名_カナ = cV4_データ_売掛入金.Convert一部の有効な文字列(.預金者名_カナ)
                    iPos = cV4_データ_売掛入金.Find全銀フォーマット上での無効な文字(.預金者名_カナ, False, False)
                    If 0 < iPos Then
                        MsgBox("口座名義に使用できない文字が含まれています。 - " & iPos & " 文字目の「" & Mid(.預金者名_カナ, iPos, 1) & "」")
                        Return False
                    End If

                    ' A start date is required; an end date is optional, but when present it may
                    ' not be earlier than the start.
                    If mAdo.isNullDate(.口座振替_開始日) Then
                        MsgBox("利用期間の開始日を入力してください。")
                        クライアントForm.MyDate5.Focus()
                        Return False
                    Else
                        If mAdo.isNullDate(.口座振替_終了日) = False Then
                            If .口座振替_開始日 > .口座振替_終了日 Then
                                MsgBox("利用期間の終了日が開始日よりも過去の日付です。")
                                クライアントForm.MyDate6.Focus()
                                Return False
                            End If
                        End If
                    End If
                    ' Writes the normalized kana values back onto the form so the screen shows
                    ' what will be saved.
                    Me.クライアントForm.MyHistoryCombo3._Myデータ取得または設定 = .引落とし銀行名_カナ
                    Me.クライアントForm.MyHistoryCombo9._Myデータ取得または設定 = .引落とし銀行支店名_カナ
                    Me.クライアントForm.TextBox20.Text = .預金者名_カナ

                    Dim cJyutaku As c集金代行業者_0基本
                    ' The agency object is built from the company settings; Nothing means there is
                    ' no agency and the customer-number checks are skipped.
                    cJyutaku = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, Date.MinValue, False)
                    If cJyutaku Is Nothing Then
                    Else
                        If cJyutaku._pIs利用者基本画面_顧客番号枠_表示 Then
                            ' Uppercased before the character check, so lowercase letters are
                            ' stored in upper case.
                            .顧客番号 = UCase(.顧客番号)
                            iPos = cV4_データ_売掛入金.Find全銀フォーマット上での無効な文字(.顧客番号, True, True)
                            If 0 < iPos Then
                                MsgBox("顧客番号に使用できない文字が含まれています。 - " _
                                       & iPos & " 文字目の「" & Mid(.顧客番号, iPos, 1) & "」")
                                Return False
                            End If
                            Dim c入力した顧客番号を使う利用者 As cCashRiyosya
                            ' Finds which cached user already holds this customer number; the PK
                            ' check further down tells whether that holder is someone else.
                            c入力した顧客番号を使う利用者 = cJyutaku.Get入力顧客番号_利用者キャッシュ(.顧客番号)
                            ' A required length of 0 turns off both the format check and the
                            ' ownership check.
                            If 0 = cJyutaku._p利用者基本_顧客番号_長さ Then
                            Else
                                Dim msg As String = cJyutaku.Check利用者基本_顧客番号(.顧客番号)
                                If msg <> "" Then
                                    MsgBox(msg)
                                    If My.Computer.Keyboard.ShiftKeyDown = False Then
                                        Return False
                                    End If
                                End If
                                ' The number is free if this user already holds it or no user
                                ' does. The form box is then made to match the value in mData.
                                If .PK_利用者 = c入力した顧客番号を使う利用者.PK_Key OrElse "" = c入力した顧客番号を使う利用者.PK_Key Then
                                    If クライアントForm.TextBox21.Text <> .顧客番号 Then
                                        クライアントForm.TextBox21.Text = .顧客番号
                                        MsgBox("顧客番号を20桁に調整しました。")
                                    End If
                                Else
                                    ' Names the other holder and adds 【無効】 when that user is no
                                    ' longer valid; Shift again waives the block.
                                    MsgBox("顧客番号「" & .顧客番号 & "」は既に他の利用者に指定済みです。 - " & c入力した顧客番号を使う利用者.simei & " " & IIf(c入力した顧客番号を使う利用者.IsYuko, "", "【無効】"))
                                    If My.Computer.Keyboard.ShiftKeyDown = False Then
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If

labelSkipValidation口座振替:
            End If

            ' lenMax counts half-width units, so 40 allows 20 full-width characters, the figure
            ' shown in the prompt.
            Dim lenMax As Integer = 40
            Dim msgFormat As String = "「{0}」が長すぎるので、全角{1}文字までとします。" & vbCr & vbCr & "続行しますか？"
            Dim work As String
            Dim mess() As String
            work = fc.s文字関係.EncodeChar(.主治医_病院名, True)
            ' MakeSentence breaks the encoded text into lines of lenMax / 2; ReDim Preserve makes
            ' sure index 2 exists even when fewer lines come back.
            mess = fc.s文字関係.MakeSentence(work, CInt(lenMax / 2), vbCrLf, False, False)
            ReDim Preserve mess(2)
            ' A non-empty third line means the name runs past two lines. The user can cancel the
            ' save, or accept truncation to lenMax half-width units.
            If "" <> mess(2) Then
                If MsgBox(String.Format(msgFormat, "主治医１病院名", CInt(lenMax / 2)), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
                ' The value stored is the encoded, truncated text, not the original entry.
                .主治医_病院名 = fc.s文字関係.Mid_半角文字数指定(work, lenMax, False)
            End If

            work = fc.s文字関係.EncodeChar(.歯科医_病院名, True)
            mess = fc.s文字関係.MakeSentence(work, CInt(lenMax / 2), vbCrLf, False, False)
            ReDim Preserve mess(2)
            If "" <> mess(2) Then
                ' The prompt calls this field 主治医２病院名 although it checks the dentist's hospital
                ' name.
                If MsgBox(String.Format(msgFormat, "主治医２病院名", CInt(lenMax / 2)), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
                .歯科医_病院名 = fc.s文字関係.Mid_半角文字数指定(work, lenMax, False)
            End If

            work = fc.s文字関係.EncodeChar(.医療情報3_病院名, True)
            mess = fc.s文字関係.MakeSentence(work, CInt(lenMax / 2), vbCrLf, False, False)
            ReDim Preserve mess(2)
            If "" <> mess(2) Then
                If MsgBox(String.Format(msgFormat, "主治医３病院名", CInt(lenMax / 2)), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
                .医療情報3_病院名 = fc.s文字関係.Mid_半角文字数指定(work, lenMax, False)
            End If

            work = fc.s文字関係.EncodeChar(.薬局_薬局名, True)
            mess = fc.s文字関係.MakeSentence(work, CInt(lenMax / 2), vbCrLf, False, False)
            ReDim Preserve mess(2)
            If "" <> mess(2) Then
                If MsgBox(String.Format(msgFormat, "薬局名", CInt(lenMax / 2)), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
                .薬局_薬局名 = fc.s文字関係.Mid_半角文字数指定(work, lenMax, False)
            End If

            ' Reached only after every check above has passed or been confirmed.
            Return True
        End With
    End Function

    ''' <summary>
    ''' Fills the four hospital and pharmacy combos from two sources: own establishments that offer
    ''' 療養指導, then names entered for valid cached users. A name coming from users replaces an
    ''' establishment entry with the same text.
    ''' </summary>
    Private Sub make病院名or薬局名リスト()

        ' Starts as an empty array whose UBound is -1, so the first ReDim Preserve grows it to one
        ' element at index 0.
        Me.m病院or薬局リスト = New cComboData() {}

        For Each 自社の事業_List As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If 自社の事業_List Is Nothing Then Continue For
            With 自社の事業_List
                If .GetTantoService(en.サービス種類.療養指導) = False Then Continue For
                ReDim Preserve m病院or薬局リスト(UBound(m病院or薬局リスト) + 1)
                m病院or薬局リスト(UBound(m病院or薬局リスト)) = New cComboData(.名称, .PK_サービス事業者)
            End With
        Next

        ' The combos are cleared first so that running this again after a save does not add
        ' duplicates; each establishment item goes into all four combos.
        With クライアントForm
            .cmb主治医_病院名.Items.Clear()
            .cmb歯科医_病院名.Items.Clear()
            .cmb医療情報3_病院名.Items.Clear()
            .cmb薬局名.Items.Clear()
            For Each item As cComboData In Me.m病院or薬局リスト
                .cmb主治医_病院名.Items.Add(item)
                .cmb歯科医_病院名.Items.Add(item)
                .cmb薬局名.Items.Add(item)
                .cmb医療情報3_病院名.Items.Add(item)
            Next
        End With

        ' Hospital-type names (doctor, dentist, third contact) and pharmacy names are collected
        ' separately, so pharmacies only reach the pharmacy combo.
        Dim ss_byoin As New cSqlString, ss_yakkyoku As New cSqlString
        For Each kensaku_Hit As cCashRiyosya In mCashManager.mRiyosya
            If kensaku_Hit Is Nothing Then Continue For
            If kensaku_Hit.IsYuko = False Then Continue For

            ' The extra value is the user PK, a tab, then a tag (医者, 歯科, 医3 or 薬局) that the click
            ' handler uses to find the source record and the kind of contact.
            If "" <> kensaku_Hit.Syujii_ByoinMei Then ss_byoin.Add(kensaku_Hit.Syujii_ByoinMei, True, "", ",", kensaku_Hit.PK_Key & vbTab & "医者")
            If "" <> kensaku_Hit.歯科医_病院名 Then ss_byoin.Add(kensaku_Hit.歯科医_病院名, True, "", ",", kensaku_Hit.PK_Key & vbTab & "歯科")
            If "" <> kensaku_Hit.医療情報3_病院名 Then ss_byoin.Add(kensaku_Hit.医療情報3_病院名, True, "", ",", kensaku_Hit.PK_Key & vbTab & "医3")
            If "" <> kensaku_Hit.薬局_薬局名 Then ss_yakkyoku.Add(kensaku_Hit.薬局_薬局名, True, "", ",", kensaku_Hit.PK_Key & vbTab & "薬局")
        Next
        ' List and ExtraList are read with the same index, so name i belongs to key i.
        For i As Integer = 0 To ss_byoin.List.Length - 1
            Dim item_Name As String = ss_byoin.List(i)
            Dim item_key As String = ss_byoin.ExtraList(i)
            Dim item_data As New cComboData(item_Name, item_key)
            ' Removes an establishment entry with the same display text before adding the
            ' user-derived entry, so each name appears once per combo.
            Me.remove病院名など二重登録のとき事業所情報を削除(クライアントForm.cmb主治医_病院名, item_Name)
            Me.remove病院名など二重登録のとき事業所情報を削除(クライアントForm.cmb歯科医_病院名, item_Name)
            Me.remove病院名など二重登録のとき事業所情報を削除(クライアントForm.cmb医療情報3_病院名, item_Name)

            クライアントForm.cmb主治医_病院名.Items.Add(item_data)
            クライアントForm.cmb歯科医_病院名.Items.Add(item_data)
            クライアントForm.cmb医療情報3_病院名.Items.Add(item_data)
        Next
        For i As Integer = 0 To ss_yakkyoku.List.Length - 1
            Dim item_Name As String = ss_yakkyoku.List(i)
            Dim item_key As String = ss_yakkyoku.ExtraList(i)
            Dim item_data As New cComboData(item_Name, item_key)
            Me.remove病院名など二重登録のとき事業所情報を削除(クライアントForm.cmb薬局名, item_Name)

            クライアントForm.cmb薬局名.Items.Add(item_data)
        Next

    End Sub

    ''' <summary>
    ''' Removes only the first item whose first display text equals the name. Leaving the loop at
    ''' once stops the For Each from going on over the changed collection, and every item must be a
    ''' cComboData or the cast fails.
    ''' </summary>
    Private Sub remove病院名など二重登録のとき事業所情報を削除(ByVal combo As ComboBox, ByVal i名称 As String)
        For Each item_data As cComboData In combo.Items
            If item_data.表示テキスト情報(0).表示テキスト = i名称 Then
                combo.Items.Remove(item_data)
                Exit For
            End If
        Next
    End Sub

    Private Sub クライアントForm_btnEmailClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If fc._IsDebug AndAlso My.Computer.Keyboard.ShiftKeyDown AndAlso
            0 < InStr(fc.nネットワーク関係.コンピュータ名, UCase("DEVPC")) Then
            For Each m As c医療_請求_利用者情報.c医療_政令指定都市 In c医療_請求_利用者情報.c医療_政令指定都市.pArr政令指定都市リスト
                Me.mData.姓 = m.pStr名称_保険者
                Me.mData.姓_ﾌﾘｶﾞﾅ = New IMEComp.Furigana(クライアントForm.txt姓).GetHashCode
                Me.mData.名 = m.pIsひとまとめ
                Me.mData.名_ﾌﾘｶﾞﾅ = fc.s文字関係.To半角カタカナ(m.pIsひとまとめ)
                Me.mData.有効フラグ = True
                Me.mData.生年月日 = fc.d日付関係.西暦YM_Int2Date月初(193001)
                Me.mData.性別 = "男性"
                If Me.InvokeSaveData(True) = False Then
                    Stop
                End If
            Next
        End If

        If fc._IsDebug AndAlso My.Computer.Keyboard.CtrlKeyDown AndAlso
            0 < InStr(fc.nネットワーク関係.コンピュータ名, UCase("DEVPC")) Then
            For Each m As c医療_請求_利用者情報.c医療_政令指定都市 In c医療_請求_利用者情報.c医療_政令指定都市.pArr政令指定都市リスト
                Me.mData.姓 = "退職者"
                Me.mData.姓_ﾌﾘｶﾞﾅ = "ﾀｲｼｮｸｼｬ"
                Me.mData.名 = m.pStr名称_保険者
                Me.mData.名_ﾌﾘｶﾞﾅ = New IMEComp.Furigana(クライアントForm.txt名).GetHashCode
                Me.mData.有効フラグ = True
                Me.mData.生年月日 = fc.d日付関係.西暦YM_Int2Date月初(193001)
                Me.mData.性別 = "男性"
                If Me.InvokeSaveData(True) = False Then
                    Stop
                End If
            Next
        End If

        ' The mail client is started only after the user confirms.
        If MsgBox("通常使うメーラーを起動しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The two arrays are matched by index: the button that raised the click picks the address
        ' box at the same position, and that address goes into a mailto link.
        Dim btn() As Button = New Button() {クライアントForm.btnEmail_本人, クライアントForm.btnEmail_連絡先1, クライアントForm.btnEmail_連絡先2, クライアントForm.btnEmail_連絡先3}
        Dim txt() As TextBox = New TextBox() {クライアントForm.TextBox2, クライアントForm.TextBox8, クライアントForm.TextBox10, クライアントForm.TextBox9}

        Dim i As Integer
        For i = 0 To btn.Length - 1
            If btn(i).Equals(sender) Then
                fc.aシステム関係.URLまたはMailで開く("mailto:" & txt(i).Text)
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the neighbouring detail fields when a hospital or pharmacy name is picked. An item
    ''' with no tab in its key is an own establishment, and its cached record is used as it is.
    ''' </summary>
    Private Sub クライアントForm_病院名or薬局名Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.SelectedItem Is Nothing Then Exit Sub

        Dim selectedItem As cComboData = CType(cmb.SelectedItem, cComboData)
        Dim data As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(selectedItem.内部キー)
        Dim heq利用者 As cCashRiyosya
        ' For a user-derived key the part before the tab is the user PK: for "ABC<tab>歯科", InStr
        ' finds the tab at 4 and Mid takes "ABC".
        If 0 < InStr(selectedItem.内部キー, vbTab) Then
            heq利用者 = mCashManager.Get利用者情報(Mid(selectedItem.内部キー, 1, InStr(selectedItem.内部キー, vbTab) - 1))

            With data
                Dim tanto担当者名 As String = ""
                Dim tanto病院科名 As String = ""
                Dim tantoTEL As String = ""
                Dim tantoFAX As String = ""
                Dim tanto郵便番号 As String = ""
                Dim tanto都道府県 As String = ""
                Dim tanto市区町村 As String = ""
                Dim tanto住所 As String = ""
                Dim tanto住所2 As String = ""
                ' The tag after the tab picks the set of contact fields: 歯科 for the dentist, 医3
                ' for the third medical contact, 薬局 for the pharmacy, and anything else (the 医者
                ' tag) for the main doctor.
                If 0 < InStr(selectedItem.内部キー, "歯科") Then
                    tanto担当者名 = heq利用者.歯科医_氏名
                    tanto病院科名 = heq利用者.歯科医_病院科名
                    tantoTEL = heq利用者.歯科医_TEL
                    tantoFAX = heq利用者.歯科医_FAX
                    tanto郵便番号 = heq利用者.歯科医_郵便番号
                    tanto都道府県 = heq利用者.歯科医_住所_都道府県
                    tanto市区町村 = heq利用者.歯科医_住所_市区町村
                    tanto住所 = heq利用者.歯科医_住所_その他1
                    tanto住所2 = ""
                ElseIf 0 < InStr(selectedItem.内部キー, "医3") Then
                    tanto担当者名 = heq利用者.医療情報3_氏名
                    tanto病院科名 = heq利用者.医療情報3_病院科名
                    tantoTEL = heq利用者.医療情報3_TEL
                    tantoFAX = heq利用者.医療情報3_FAX
                    tanto郵便番号 = heq利用者.医療情報3_郵便番号
                    tanto都道府県 = heq利用者.医療情報3_住所_都道府県
                    tanto市区町村 = heq利用者.医療情報3_住所_市区町村
                    tanto住所 = heq利用者.医療情報3_住所_その他1
                    tanto住所2 = heq利用者.医療情報3_住所_その他2
                ElseIf 0 < InStr(selectedItem.内部キー, "薬局") Then
                    tanto担当者名 = heq利用者.薬局_担当者名
                    tanto病院科名 = ""
                    tantoTEL = heq利用者.薬局_TEL
                    tantoFAX = heq利用者.薬局_FAX
                    tanto郵便番号 = heq利用者.薬局_郵便番号
                    tanto都道府県 = heq利用者.薬局_住所_都道府県
                    tanto市区町村 = heq利用者.薬局_住所_市区町村
                    tanto住所 = heq利用者.薬局_住所_その他1
                    tanto住所2 = ""
                Else
                    tanto担当者名 = heq利用者.Syujii_Simei
                    tanto病院科名 = heq利用者.Syujii_ByoinKaMei
                    tantoTEL = heq利用者.Syujii_TEL
                    tantoFAX = heq利用者.Syujii_FAX
                    tanto郵便番号 = heq利用者.Syujii_YubinNo
                    tanto都道府県 = heq利用者.Syujii_JusyoKen
                    tanto市区町村 = heq利用者.Syujii_JusyoSiku
                    tanto住所 = heq利用者.Syujii_JusyoSonota1
                    tanto住所2 = heq利用者.Syujii_JusyoSonota2
                End If
                ' The chosen values are written into data's 担当_1 and address fields, because the
                ' fill loop below reads only from data.
                .担当_1_氏名 = tanto担当者名
                .担当_1_肩書き = tanto病院科名
                .担当_1_TEL = tantoTEL
                .担当_1_FAX = tantoFAX

                .住所_郵便番号 = tanto郵便番号
                .住所_都道府県 = tanto都道府県
                .住所_市区町村 = tanto市区町村
                .住所_その他 = tanto住所
                .住所_その他2 = tanto住所2
            End With
        End If

        ' Scans the controls that share the combo's container and picks targets by tag text and
        ' control type, so each of the four groups only needs matching tags.
        For Each ctl As Object In cmb.Parent.Controls
            Dim tagStr As String = CType(ctl, Control).Tag
            ' The ElseIf order decides ties: a tag holding both 都道府県 and 主治医_住所 is filled with the
            ' prefecture, so the address branch at the end only catches tags that contain none of
            ' the earlier words.
            If InStr(tagStr, "氏名") > 0 OrElse InStr(tagStr, "担当者名") > 0 Then
                If TypeOf ctl Is TextBox Then
                    CType(ctl, TextBox).Text = data.担当_1_氏名
                End If
            ElseIf InStr(tagStr, "科名") > 0 Then
                If TypeOf ctl Is TextBox Then
                    CType(ctl, TextBox).Text = data.担当_1_肩書き
                End If
            ElseIf InStr(tagStr, "TEL") > 0 Then
                If TypeOf ctl Is MyTel Then
                    CType(ctl, MyTel)._My電話番号 = data.担当_1_TEL
                End If
            ElseIf InStr(tagStr, "FAX") > 0 Then
                If TypeOf ctl Is MyTel Then
                    CType(ctl, MyTel)._My電話番号 = data.担当_1_FAX
                End If
            ElseIf InStr(tagStr, "〒") > 0 OrElse InStr(tagStr, "郵便番号") > 0 Then
                If TypeOf ctl Is MyYubin Then
                    CType(ctl, MyYubin).Text = data.住所_郵便番号
                End If
            ElseIf InStr(tagStr, "都道府県") > 0 Then
                If TypeOf ctl Is MyHistoryCombo Then
                    CType(ctl, MyHistoryCombo)._Myデータ取得または設定 = data.住所_都道府県
                End If
            ElseIf InStr(tagStr, "市区町村") > 0 Then
                If TypeOf ctl Is MyHistoryCombo Then
                    CType(ctl, MyHistoryCombo)._Myデータ取得または設定 = data.住所_市区町村
                End If
            ElseIf InStr(tagStr, "主治医_住所") > 0 OrElse InStr(tagStr, "歯科医_住所") > 0 OrElse InStr(tagStr, "薬局_住所") > 0 OrElse
                InStr(tagStr, "医療情報3_住所") > 0 Then
                If TypeOf ctl Is TextBox Then
                    CType(ctl, TextBox).Text = data.住所_その他 & data.住所_その他2
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Called on VisibleChanged: the category list is shown while the form is visible and hidden
    ''' while it is not; a released form is ignored.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then
        ElseIf Me.クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Set in New; the Handles clauses at the end of the class receive their Converted events.
    ''' </summary>
    Private WithEvents m姓ふりがな As IMEComp.Furigana
    Private WithEvents m名ふりがな As IMEComp.Furigana

    ''' <summary>
    ''' Turns the IME on whenever the surname box gets focus, so Japanese input and furigana capture
    ''' start at once.
    ''' </summary>
    Private Sub クライアントForm_txt姓_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .txt姓.ImeMode = ImeMode.[On]
        End With
    End Sub

    ''' <summary>
    ''' Called once from New; calling it again would attach every handler a second time.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .txt姓.GotFocus, AddressOf Me.クライアントForm_txt姓_GotFocus
            AddHandler .VisibleChanged, AddressOf Me.クライアントForm_最小化
            AddHandler .txt姓.TextChanged, AddressOf txt姓_Changed
            AddHandler .txt姓_かな.TextChanged, AddressOf txt性_かな_Changed
            AddHandler .txt名.TextChanged, AddressOf txt名_Changed
            AddHandler .txt名_かな.TextChanged, AddressOf txt名_かな_Changed
            AddHandler .cmb主治医_病院名.SelectedIndexChanged, AddressOf Me.クライアントForm_病院名or薬局名Click
            AddHandler .cmb歯科医_病院名.SelectedIndexChanged, AddressOf Me.クライアントForm_病院名or薬局名Click
            AddHandler .cmb薬局名.SelectedIndexChanged, AddressOf Me.クライアントForm_病院名or薬局名Click
            AddHandler .cmb医療情報3_病院名.SelectedIndexChanged, AddressOf Me.クライアントForm_病院名or薬局名Click
            AddHandler .btnEmail_本人.Click, AddressOf Me.クライアントForm_btnEmailClick
            AddHandler .btnEmail_連絡先1.Click, AddressOf Me.クライアントForm_btnEmailClick
            AddHandler .btnEmail_連絡先2.Click, AddressOf Me.クライアントForm_btnEmailClick
            AddHandler .btnEmail_連絡先3.Click, AddressOf Me.クライアントForm_btnEmailClick
            AddHandler .cmb請求書送付先.SelectedIndexChanged, AddressOf Me.クライアントForm_cmb送付先指定Click

            ' Edits to the address parts of the user or of any contact refresh the invoice
            ' destination preview.
            AddHandler .hist都道府県_本人._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .hist市区町村_本人._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .txt住所１_本人.TextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .txt住所2_本人.TextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged

            AddHandler .hist都道府県_連絡先1._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .hist市区町村_連絡先1._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .txt住所１_連絡先1.TextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .MyHistoryCombo5._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged

            AddHandler .hist都道府県_連絡先2._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .hist市区町村_連絡先2._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .txt住所１_連絡先2.TextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .MyHistoryCombo7._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged

            AddHandler .hist都道府県_連絡先3._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .hist市区町村_連絡先3._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .txt住所１_連絡先3.TextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged
            AddHandler .MyHistoryCombo8._MyTextChanged, AddressOf Me.クライアントForm_lblお支払い方法関連_TextChanged

            AddHandler .btn設定のクリア.Click, AddressOf Me.クライアントForm_btn設定のクリアClick
            AddHandler .btn施設住所から複写.Click, AddressOf Me.クライアントForm_btn施設住所から複写Click
            AddHandler .CheckBox24.CheckedChanged, AddressOf Me.クライアントForm_chk入居の利用者Click

            AddHandler .MyImage1.TextChanged, AddressOf Me.クライアントForm_MyImage写真データChanged
            AddHandler .RadioButton1.CheckedChanged, AddressOf Me.クライアントForm_radio男性女性Click
            AddHandler .RadioButton2.CheckedChanged, AddressOf Me.クライアントForm_radio男性女性Click

            AddHandler .radioお支払い方法_口座自動引落.CheckedChanged, AddressOf Me.クライアントForm_radioお支払い方法_口座自動引落Click
            AddHandler .chk引落し必須項目チェックなし.CheckedChanged, AddressOf Me.クライアントForm_chk引落し必須チェックなしClick
        End With
    End Sub

    ''' <summary>
    ''' The four name handlers copy each edit into the user panel on the form as the user types.
    ''' </summary>
    Private Sub txt性_かな_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.My利用者パネル1._My氏名_姓_カナ = Me.クライアントForm.txt姓_かな.Text
    End Sub

    Private Sub txt姓_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.My利用者パネル1._My氏名_姓 = Me.クライアントForm.txt姓.Text
    End Sub

    Private Sub txt名_かな_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.My利用者パネル1._My氏名_名_カナ = Me.クライアントForm.txt名_かな.Text
    End Sub

    Private Sub txt名_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.My利用者パネル1._My氏名_名 = Me.クライアントForm.txt名.Text
    End Sub

    Private Sub クライアントForm_lblお支払い方法関連_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.show請求書送付先情報()
    End Sub

    ''' <summary>
    ''' Fills a combo according to the text in its Tag; a combo with no matching tag, or with a 担当者
    ''' tag, is left as it is.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        If combo Is Nothing Then Exit Sub
        If combo.Tag Is Nothing Then Exit Sub

        Dim tagStr As String = combo.Tag

        Dim ary() As String = Nothing

        With combo
            If InStr(tagStr, "世帯類型") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("1.ひとり暮らし", "1.ひとり暮らし"))
                .Items.Add(New cComboData("2.夫婦のみ世帯", "2.夫婦のみ世帯"))
                .Items.Add(New cComboData("3.その他家族と同居など", "3.その他家族と同居など"))

            ElseIf InStr(tagStr, "終了理由") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ary = mComSub.Get_中止理由
                For Each item As String In ary
                    .Items.Add(New cComboData(item, item))
                Next

            ElseIf InStr(tagStr, "退所後の状況") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ary = mComSub.Get_退所後の状況
                For Each item As String In ary
                    .Items.Add(New cComboData(item, item))
                Next

            ElseIf InStr(tagStr, "請求書") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("本人住所", ""))
                .Items.Add(New cComboData("連絡先1", "1.連絡先1"))
                .Items.Add(New cComboData("連絡先2", "2.連絡先2"))
                .Items.Add(New cComboData("連絡先3", "3.連絡先3"))

            ElseIf InStr(tagStr, "担当者") > 0 Then
            ElseIf 0 < InStr(tagStr, "預金科目") Then
                .Items.Clear()
                .Items.Add(New cComboData("1.普通預金", "1.普通預金"))
                .Items.Add(New cComboData("2.当座預金", "2.当座預金"))
            ElseIf 0 < InStr(tagStr, "新規コード") Then
                .Items.Clear()
                .Items.Add(New cComboData("1.初回", "1.初回"))
                .Items.Add(New cComboData("2.変更後初回", "2.変更後初回"))
                .Items.Add(New cComboData("0.その他", "0.その他"))
            End If

        End With

    End Sub

    ''' <summary>
    ''' Clears the screen through the base class, moves focus to the surname and deselects the user
    ''' list.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        クライアントForm.txt姓.Focus()
        Me.Notifyカテゴリ別共通リスト_非選択状態()
    End Function

    ''' <summary>
    ''' Non-empty arguments replace the stored filter, keys and sort text; empty ones leave the
    ''' stored values alone.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", _
                    Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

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

        ' The filter is formatted from the arguments as passed; with the default pattern only key1
        ' is used.
        mData.LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")

    End Sub

    ''' <summary>
    ''' Shows mData on the form and then refreshes everything the base class does not handle: the
    ''' invoice preview, service checkboxes, photo, bank-group enabling and the customer-number box.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        Dim is仮登録完了 As Boolean = False
        ' An empty update key is taken as a record not yet saved; in the 高齢者住宅 edition it also
        ' defaults to a resident.
        If "" = Me.mData.更新キー Then
            is仮登録完了 = True
            If fc.Is高齢者住宅版_認証済み Then
                Me.mData.高齢者住宅版_入居の利用者 = True
            End If
        End If

        ' The base display has to run first, because the steps after it read the values it puts on
        ' the form.
        MyBase.InvokeData2Screen()

        Me.show請求書送付先情報()

        ' For an unsaved record the service checkboxes default to the services the company offers.
        Me.mご利用サービスManager.Showご利用サービス(Me.mData, is仮登録完了)

        Me.set写真データ(Me.mData.性別)
        Me.show写真データ()

        Me.s_setEnabled口座自動引落し項目()

        ' The customer-number label and box start hidden and are shown only when the agency asks
        ' for that field.
        Dim f集金代行業者 As c集金代行業者_0基本
        f集金代行業者 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, Date.MinValue, False)
        Me.クライアントForm.Label62.Visible = False
        Me.クライアントForm.TextBox21.Visible = False
        If f集金代行業者 Is Nothing Then
        Else
            If f集金代行業者._pIs利用者基本画面_顧客番号枠_表示 Then
                Me.クライアントForm.Label62.Visible = True
                Me.クライアントForm.TextBox21.Visible = True
            End If
        End If

        If is大信田テストモード() Then
            Me.addHandler_銀行情報と支店情報()
        End If

        ' Reset after all the screen writes above, since they would otherwise leave the record
        ' marked as changed.
        Me.IsUpdate = False     ' アイコン点滅を停止

    End Sub

    ''' <summary>
    ''' The bank-account area is enabled exactly when the no-required-checks box is cleared.
    ''' </summary>
    Private Sub s_setEnabled口座自動引落し項目()
        Me.クライアントForm.zBase口座振替.Enabled = (クライアントForm.chk引落し必須項目チェックなし.Checked = False)
    End Sub

    Private Sub クライアントForm_chk引落し必須チェックなしClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.s_setEnabled口座自動引落し項目()
    End Sub

    ''' <summary>
    ''' Loads the image stored under the key held in the hidden box and repaints it.
    ''' </summary>
    Private Sub show写真データ()
        With クライアントForm
            .MyImage1._LoadData(.txt写真Key名.Text)
            .MyImage1.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Keeps the hidden key box in step with the image. Setting " " then "" forces a TextChanged
    ''' even when the box was already empty, because a TextBox does not raise it when the value
    ''' stays the same.
    ''' </summary>
    Private Sub クライアントForm_MyImage写真データChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm.MyImage1._IsEmpty Then
            クライアントForm.txt写真Key名.Text = " "
            クライアントForm.txt写真Key名.Text = ""
        Else
            クライアントForm.txt写真Key名.Text = ""
            With クライアントForm.txt写真Key名
                ' An existing key is kept unless it is empty or equal to 利用者__本人写真; otherwise a
                ' new key is built from the selected user key and a new GUID.
                .Text = IIf("" <> Me.mData.写真データKey AndAlso "利用者__本人写真" <> Me.mData.写真データKey, _
                                    Me.mData.写真データKey, _
                                "利用者_" & mFirstCare_共通情報.Selected利用者Key & "_本人写真_" & System.Guid.NewGuid.ToString())
            End With
        End If
    End Sub

    ''' <summary>
    ''' Any gender text containing 男 gets the male placeholder; everything else, including an empty
    ''' value, gets the female one.
    ''' </summary>
    Private Sub set写真データ(ByVal i性別 As String)
        If 0 < InStr(i性別, "男") Then
            クライアントForm.MyImage1._初期表示Image = My.Resources.写真未設定_利用者_男性
        Else
            クライアントForm.MyImage1._初期表示Image = My.Resources.写真未設定_利用者_女性
        End If
    End Sub

    ''' <summary>
    ''' Changing gender swaps the placeholder only while no photo key is set, so a real photo is
    ''' never cleared by this handler.
    ''' </summary>
    Private Sub クライアントForm_radio男性女性Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RB As RadioButton = sender
        If RB.Checked AndAlso "" = クライアントForm.txt写真Key名.Text Then
            If RB.Equals(Me.クライアントForm.RadioButton1) Then
                set写真データ("男性")
            Else
                set写真データ("女性")
            End If
            クライアントForm.MyImage1._Clear()
        End If
    End Sub

    ''' <summary>
    ''' Runs inside the save once the record is locked. For a new record with a photo, the key is
    ''' rebuilt from the PK at that point, and the image is written through the same adoObj as the
    ''' record.
    ''' </summary>
    Private Sub クライアントForm_SaveData_Lock直後(ByVal adoObj As cAdo, ByRef isCancel As Boolean)
        With クライアントForm
            If ("" = Me.mData.更新キー) AndAlso "" <> Me.mData.写真データKey Then
                Dim newKey As String = "利用者_" & Me.mData.PK_利用者 & "_本人写真_" & System.Guid.NewGuid.ToString()
                クライアントForm.txt写真Key名.Text = newKey
                Me.mData.写真データKey = newKey
            End If
            .MyImage1._SaveData(adoObj, .txt写真Key名.Text)
            ' Leaving isCancel False lets the save go on.
            isCancel = False
        End With
    End Sub

    ''' <summary>
    ''' Clears every payment setting after confirmation: the four radios, the bank and branch name
    ''' combos, the その他 detail, and each control inside the bank-account group by its type.
    ''' </summary>
    Private Sub クライアントForm_btn設定のクリアClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If MsgBox("「お支払い方法」の情報をクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        With Me.クライアントForm
            Dim rbs() As System.Windows.Forms.RadioButton = {.radioお支払い方法_集金, .radioお支払い方法_指定口座振込, .radioお支払い方法_口座自動引落, .radioお支払い方法_その他}
            Dim rb As RadioButton
            For Each rb In rbs
                rb.Checked = False
            Next

            Dim hss() As MyHistoryCombo = {.MyHistoryCombo1, .MyHistoryCombo2, .histお支払い方法_その他}
            Dim hs As MyHistoryCombo
            For Each hs In hss
                hs._Myデータ取得または設定 = ""
            Next

            For Each ctl As System.Windows.Forms.Control In Me.クライアントForm.zBase口座振替.Controls
                If TypeOf ctl Is System.Windows.Forms.RadioButton Then
                    CType(ctl, System.Windows.Forms.RadioButton).Checked = False
                End If
                If TypeOf ctl Is System.Windows.Forms.CheckBox Then
                    CType(ctl, System.Windows.Forms.CheckBox).Checked = False
                End If
                If TypeOf ctl Is System.Windows.Forms.ComboBox Then
                    CType(ctl, System.Windows.Forms.ComboBox).SelectedIndex = -1
                End If
                If TypeOf ctl Is System.Windows.Forms.TextBox Then
                    CType(ctl, System.Windows.Forms.TextBox).Text = ""
                End If
                If TypeOf ctl Is MyHistoryCombo Then
                    CType(ctl, MyHistoryCombo)._Myデータ取得または設定 = ""
                End If
                If TypeOf ctl Is MyDate Then
                    CType(ctl, MyDate)._My日付 = Nothing
                End If
            Next

            ' Clearing this box also re-enables the bank-account group through its CheckedChanged
            ' handler.
            Me.クライアントForm.chk引落し必須項目チェックなし.Checked = False
        End With

    End Sub

    Private Sub クライアントForm_cmb送付先指定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.show請求書送付先情報()
    End Sub

    ''' <summary>
    ''' Builds the invoice destination preview from the selected combo item: keys that parse to 1, 2
    ''' or 3 use that contact's address and name, and any other key uses the user's own address and
    ''' name with 本人.
    ''' </summary>
    Private Sub show請求書送付先情報()
        If クライアントForm.cmb請求書送付先.SelectedItem Is Nothing Then
            クライアントForm.lbl送付先指定_郵便番号.Text = ""
            クライアントForm.lbl送付先指定_住所と氏名情報.Text = ""
        Else
            ' The number is read from the start of the internal key, so "1.連絡先1" selects contact
            ' 1.
            If 1 = fc.ToInt(CType(クライアントForm.cmb請求書送付先.SelectedItem, cComboData).内部キー, False) Then
                クライアントForm.lbl送付先指定_郵便番号.Text = edit請求書送付先_郵便番号(クライアントForm.zip連絡先1.Text)
                クライアントForm.lbl送付先指定_住所と氏名情報.Text = _
                    edit請求書送付先_住所など(クライアントForm.hist都道府県_連絡先1._Myデータ取得または設定, _
                            クライアントForm.hist市区町村_連絡先1._Myデータ取得または設定, _
                            クライアントForm.txt住所１_連絡先1.Text, _
                            "", _
                            クライアントForm.TextBox13.Text, _
                            クライアントForm.MyHistoryCombo5._Myデータ取得または設定)

            ElseIf 2 = fc.ToInt(CType(Me.クライアントForm.cmb請求書送付先.SelectedItem, cComboData).内部キー, False) Then
                クライアントForm.lbl送付先指定_郵便番号.Text = edit請求書送付先_郵便番号(クライアントForm.zip連絡先2.Text)
                クライアントForm.lbl送付先指定_住所と氏名情報.Text = _
                    edit請求書送付先_住所など(クライアントForm.hist都道府県_連絡先2._Myデータ取得または設定, _
                            クライアントForm.hist市区町村_連絡先2._Myデータ取得または設定, _
                            クライアントForm.txt住所１_連絡先2.Text, _
                            "", _
                            クライアントForm.TextBox19.Text, _
                            クライアントForm.MyHistoryCombo7._Myデータ取得または設定)

            ElseIf 3 = fc.ToInt(CType(Me.クライアントForm.cmb請求書送付先.SelectedItem, cComboData).内部キー, False) Then
                クライアントForm.lbl送付先指定_郵便番号.Text = edit請求書送付先_郵便番号(クライアントForm.zip連絡先3.Text)
                クライアントForm.lbl送付先指定_住所と氏名情報.Text = _
                    edit請求書送付先_住所など(クライアントForm.hist都道府県_連絡先3._Myデータ取得または設定, _
                            クライアントForm.hist市区町村_連絡先3._Myデータ取得または設定, _
                            クライアントForm.txt住所１_連絡先3.Text, _
                            "", _
                            クライアントForm.TextBox1.Text, _
                            クライアントForm.MyHistoryCombo8._Myデータ取得または設定)

            Else '' 本人住所
                クライアントForm.lbl送付先指定_郵便番号.Text = edit請求書送付先_郵便番号(クライアントForm.zip本人.Text)
                クライアントForm.lbl送付先指定_住所と氏名情報.Text = _
                    edit請求書送付先_住所など(クライアントForm.hist都道府県_本人._Myデータ取得または設定, _
                            クライアントForm.hist市区町村_本人._Myデータ取得または設定, _
                            クライアントForm.txt住所１_本人.Text, _
                            クライアントForm.txt住所2_本人.Text, _
                            クライアントForm.txt姓.Text & " " & クライアントForm.txt名.Text, _
                            "本人")

            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty or "-"-only postal code gives no line; otherwise the 〒 mark is added in front, so
    ''' 123-4567 becomes 〒123-4567.
    ''' </summary>
    Private Function edit請求書送付先_郵便番号(ByVal i郵便番号 As String) As String
        If "" = Trim(i郵便番号) OrElse "-" = Trim(i郵便番号) Then
            Return ""
        Else
            Return "〒" & i郵便番号
        End If
    End Function

    ''' <summary>
    ''' Joins the address parts, a full-width space, the name and the relation in brackets. With
    ''' every part empty, the text is the space plus "()"; after Trim that is "()", and an empty
    ''' string is returned.
    ''' </summary>
    Private Function edit請求書送付先_住所など(ByVal i都道府県 As String, ByVal i市区町村 As String, ByVal i住所1 As String, _
                                       ByVal i住所2 As String, ByVal i氏名 As String, ByVal i続柄 As String) As String
        Dim mess As String = i都道府県 & i市区町村 & i住所1 & i住所2 & "　" & i氏名 & "(" & i続柄 & ")"
        If "()" = Trim(mess) Then
            Return ""
        Else
            Return mess
        End If
    End Function


    ''' <summary>
    ''' A ticked resident box disables the user's own address fields; clearing it enables them
    ''' again.
    ''' </summary>
    Private Sub クライアントForm_chk入居の利用者Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            Dim enb As Boolean = Not DirectCast(sender, CheckBox).Checked
            .zip本人.Enabled = enb
            .hist都道府県_本人.Enabled = enb
            .hist市区町村_本人.Enabled = enb
            .txt住所１_本人.Enabled = enb
            .txt住所2_本人.Enabled = enb
            .CheckBox4.Enabled = enb
        End With
    End Sub

    ''' <summary>
    ''' Copies the company's facility address into the user's address after confirmation, but only
    ''' when the facility municipality or street text is filled in.
    ''' </summary>
    Private Sub クライアントForm_btn施設住所から複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim data自社 As cデータ_登録_自社情報 = mCashManager.Get自社情報()
        If data自社 IsNot Nothing Then
            If "" <> data自社.施設住所_市区町村 OrElse _
               "" <> data自社.施設住所_その他 Then
                If MsgBox("自社情報の「施設住所」から住所を複写しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                With Me.クライアントForm
                    .zip本人._My郵便番号 = data自社.施設住所_郵便番号
                    .hist都道府県_本人._Myデータ取得または設定 = data自社.施設住所_都道府県
                    .hist市区町村_本人._Myデータ取得または設定 = data自社.施設住所_市区町村
                    .txt住所１_本人.Text = data自社.施設住所_その他
                    .txt住所2_本人.Text = data自社.施設住所_その他2
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Redraws the user panel from the cached record for the key; an empty key is also passed here
    ''' after a new record is started.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim h利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With Me.クライアントForm
            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, h利用者, Date.MinValue)
        End With
    End Sub

    ''' <summary>
    ''' Starts a new user. In debug, holding Shift opens the bulk add dialog instead. In 居宅支援 mode a
    ''' care manager must exist first.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(sender As Object, e As System.EventArgs)

        If fc._IsDebug Then
            If My.Computer.Keyboard.ShiftKeyDown Then
                Dim dlg As New dlg利用者追加()
                dlg.ShowDialog(Me.クライアントForm)
                Exit Sub
            End If
        End If

        ' Needs at least one staff member whose 職員区分43 is neither empty nor なし and who has a
        ' SenmonCode.
        If fc.Is居宅支援モード Then
            Dim nashi As Boolean = False
            For Each h As cデータ_ログイン In mCashManager.mSyokuinJoho
                If h Is Nothing Then Continue For
                If "" <> h.職員区分43 AndAlso
                   "なし" <> h.職員区分43 AndAlso
                   "" <> h.SenmonCode Then
                    nashi = True
                    Exit For
                End If
            Next
            If nashi = False Then
                MsgBox("各種登録情報の職員情報画面で、ケアマネジャーを登録してください")
                Exit Sub
            End If
        End If

        MyBase.Click_新規ボタン(sender, e)

        ' The follow-up steps run only when the base new-record flow succeeded or the user chose
        ' to carry on.
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse _
           mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
            If fc.Is居宅支援モード Then
                Dim f担当者 As cデータ_ログイン = Nothing
                ' A person in charge is preset only when exactly one staff member is flagged as
                ' care manager: the first match is kept, and a second match clears it and stops
                ' the search.
                For Each w担当者 As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If w担当者 Is Nothing Then Continue For
                    If w担当者.担当業務43_介護支援専門員 Then
                        If f担当者 IsNot Nothing Then
                            f担当者 = Nothing
                            Exit For
                        End If
                        f担当者 = w担当者
                    End If
                Next
                If f担当者 IsNot Nothing Then
                    Me.クライアントForm.MyCombo職員情報1._Selected職員Key = f担当者.SyokuinCode
                    Me.IsUpdate = False     ' アイコン点滅を停止
                    ' After the preset, the new button that raised the event is disabled.
                    DirectCast(sender, Button).Enabled = False
                End If
            End If

            Me.bcShow利用者パネル("")
            Me.Notifyカテゴリ別共通リスト_非選択状態()
        End If

    End Sub

    Public Overrides Sub Click_保存ボタン(sender As Object, e As System.EventArgs)
        MyBase.Click_保存ボタン(sender, e)
    End Sub

    ''' <summary>
    ''' Deletion is refused while any related table still holds rows for this user; the message
    ''' names the first such table.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(sender As Object, e As System.EventArgs)
        Dim 文字列 As String = Me.checkスケジュール存在()
        If "" <> 文字列 Then
            MsgBox("削除対象となっている利用者の " & 文字列 & " データが存在するので、削除できません。")
        Else
            MyBase.Click_削除ボタン(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Returns the label of the first related table that has rows for the current user, or "" when
    ''' none has.
    ''' </summary>
    Private Function checkスケジュール存在() As String
        Dim cAdoFCV5 As cAdo = fc.AdoObj_Seq
        Dim sql As String, sqls() As String
        Dim i As Integer
        Dim cAdoKensa As cAdo


        ' {1} receives the clause built by AdoMakeSqlWhere, placed straight before the FK
        ' condition; single quotes in the PK are doubled before it goes into the SQL text.
        sql = "Select Count(*) As Cnt From [{0}] {1} [FK_利用者] = '{2}'"
        ' The array holds pairs of table name and display label, walked with Step 2: for i = 4 the
        ' table is sqls(4) and the label returned is sqls(5).
        sqls = New String() {c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), "月間個人予定(医療)", _
                             c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), "月間個人実績(医療)", _
                             "T_入居管理_入居期間管理_部屋予約情報", "部屋予約情報", _
                             "T_実績管理_居住サービス割当", xConst.Get居住サービス_名称(), _
                             "T_実績管理_月単位情報", "月間個人実績", _
                             "T_予定管理_月単位情報", "月間個人予定", _
                             cV4_データ_売掛入金._TBL名, "売掛入金管理", _
                             "M_利用者情報_被保険者証", "被保険者証", _
                             "M_利用者情報_被保険者証_医療", "医療(被保険者証)", _
                             "M_利用者情報_公費_医療", "医療(公費)"}
        For i = 0 To sqls.Length - 1 Step 2
            cAdoKensa = cAdoFCV5
            cAdoKensa.GetRs(String.Format(sql, sqls(i), mAdo.AdoMakeSqlWhere("", False), Replace(Me.mData.PK_利用者, "'", "''")))

            If mAdo.Null2Int(cAdoKensa.GetInt("Cnt")) > 0 Then
                Return sqls(i + 1)
            End If
            cAdoKensa = Nothing
        Next
        Return ""
    End Function

    ''' <summary>
    ''' After a save, copies the doctor, dentist, third contact and pharmacy details into the cached
    ''' user record and rebuilds the combos, so the new names can be picked at once.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With Me.mData
            '' 選択利用者用のキャッシュにデータをリバース
            '' 画面での再表示は本来必要なし
            Dim cashRiyosya As cCashRiyosya

            ' Skipped while the screen is switching to another user, which the category list click
            ' marks with mIs画面切替え直前.
            If False = Me.mIs画面切替え直前 Then
                cashRiyosya = mCashManager.Get利用者情報(.PK_利用者)

                cashRiyosya.Syujii_Simei = .主治医_氏名
                cashRiyosya.Syujii_ByoinMei = .主治医_病院名
                cashRiyosya.Syujii_ByoinKaMei = .主治医_科名
                cashRiyosya.Syujii_JusyoKen = .主治医_都道府県
                cashRiyosya.Syujii_JusyoSiku = .主治医_市区町村
                cashRiyosya.Syujii_JusyoSonota1 = .主治医_住所
                cashRiyosya.Syujii_JusyoSonota2 = ""

                cashRiyosya.歯科医_氏名 = .歯科医_氏名
                cashRiyosya.歯科医_病院名 = .歯科医_病院名
                cashRiyosya.歯科医_病院科名 = .歯科医_科名
                cashRiyosya.歯科医_住所_都道府県 = .歯科医_都道府県
                cashRiyosya.歯科医_住所_市区町村 = .歯科医_市区町村
                cashRiyosya.歯科医_住所_その他1 = .歯科医_住所

                cashRiyosya.医療情報3_氏名 = .医療情報3_氏名
                cashRiyosya.医療情報3_病院名 = .医療情報3_病院名
                cashRiyosya.医療情報3_病院科名 = .医療情報3_科名
                cashRiyosya.医療情報3_住所_都道府県 = .医療情報3_都道府県
                cashRiyosya.医療情報3_住所_市区町村 = .医療情報3_市区町村
                cashRiyosya.医療情報3_住所_その他1 = .医療情報3_住所
                cashRiyosya.医療情報3_住所_その他2 = ""

                cashRiyosya.薬局_担当者名 = .薬局_担当者名
                cashRiyosya.薬局_薬局名 = .薬局_薬局名
                cashRiyosya.薬局_住所_都道府県 = .薬局_都道府県
                cashRiyosya.薬局_住所_市区町村 = .薬局_市区町村
                cashRiyosya.薬局_住所_その他1 = .薬局_住所

                Me.make病院名or薬局名リスト()
            Else
                System.Diagnostics.Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
            End If
        End With

    End Sub

    ''' <summary>
    ''' Checks the database, not the cache, for another user with the same surname and given name;
    ''' continuing needs Yes.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        With mData
            Dim adoObj As cAdo = fc.AdoObj_Seq
            ' The PK, surname and given name have single quotes doubled before they go into the
            ' SQL text.
            adoObj.GetRs(String.Format("select * From {0} {1} [PK_利用者] <> '{2}' And ([姓] = '{3}' And [名] = '{4}')", _
                                        DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), _
                                        Replace(.PK_利用者, "'", "''"), Replace(.姓, "'", "''"), Replace(.名, "'", "''")))
            If adoObj.EOF = False Then
                If MsgBox("同姓同名の利用者が存在します。処理を続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return False
                End If
            End If

        End With
        Return True

    End Function


    ''' <summary>
    ''' Shared by every instance of this screen, so bank and branch codes saved here stay available
    ''' for as long as the program runs.
    ''' </summary>
    Private Shared m銀行情報リスト As New System.Collections.Generic.List(Of c銀行または支店情報)
    Private Shared m支店情報リスト As New System.Collections.Generic.List(Of c銀行または支店情報)

    ''' <summary>
    ''' The photo handler is attached only for the length of this one save; on success the selected
    ''' key, preview and shared bank and branch lists are updated.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        AddHandler Me.mData._MySaveData_Lock直後, AddressOf Me.クライアントForm_SaveData_Lock直後
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        If InvokeSaveData Then
            mFirstCare_共通情報.Selected利用者Key = Me.mData.PK_利用者
            Me.show請求書送付先情報()
            ' Empty codes are ignored by Add, and an empty name or kana does not overwrite a value
            ' already stored for that code.
            c銀行または支店情報.Add(m銀行情報リスト, Me.mData.引落とし銀行番号, Me.mData.引落とし銀行名, Me.mData.引落とし銀行名_カナ)
            c銀行または支店情報.Add(m支店情報リスト, Me.mData.引落とし銀行支店番号, Me.mData.引落とし銀行支店名, Me.mData.引落とし銀行支店名_カナ)
        End If
        ' Removed after every save, whether it worked or not, because each AddHandler adds one
        ' more subscription and repeated saves would otherwise save the photo several times.
        RemoveHandler Me.mData._MySaveData_Lock直後, AddressOf Me.クライアントForm_SaveData_Lock直後
    End Function

    ''' <summary>
    ''' On success, deletes the stored photo, clears the image, empties the PK and deselects the
    ''' list. Re-running the start routine then reloads, because the empty PK no longer matches the
    ''' selected key.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then
            MyImage._DeleteData(Me.mData.写真データKey)
            Me.クライアントForm.MyImage1._Clear()
            Me.mData.PK_利用者 = ""
            m利用者リスト.UnSelectRiyosyaList()
            Me.クライアントForm_Myプログラム開始()
        End If
    End Function

    ''' <summary>
    ''' Each conversion appends its reading, so the kana boxes build up as the name is typed;
    ''' clearing a name does not clear its kana.
    ''' </summary>
    Private Sub m姓ふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles m姓ふりがな.Converted
        Me.クライアントForm.txt姓_かな.Text &= e.FuriganaString
    End Sub
    Private Sub m名ふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles m名ふりがな.Converted
        Me.クライアントForm.txt名_かな.Text &= e.FuriganaString
    End Sub

    ''' <summary>
    ''' Refreshes through the base class and then tells the shared category list to refresh.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' True only while the base class handles a click in the category list; code run during that
    ''' call, such as bc保存成功, can see it.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    ''' <summary>
    ''' A click with an empty key is ignored; otherwise the key becomes the selected user and the
    ''' screen reloads through the start routine.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then
        Else
            mFirstCare_共通情報.Selected利用者Key = PK_Riyosya
            Me.クライアントForm_Myプログラム開始()
        End If
    End Sub


    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

    ''' <summary>
    ''' Guards addHandler_銀行情報と支店情報 so that repeated calls attach the bank and branch handlers only
    ''' once.
    ''' </summary>
    Private mIsAddHandler済み As Boolean = False
    Private Sub addHandler_銀行情報と支店情報()
        If Me.mIsAddHandler済み Then
            Exit Sub
        End If

        AddHandler クライアントForm.MyHistoryCombo4._MyTextChanged, AddressOf Me.クライアントForm_銀行情報関連_TextChanged
        AddHandler クライアントForm.MyHistoryCombo6._MyTextChanged, AddressOf Me.クライアントForm_銀行情報関連_TextChanged

        AddHandler クライアントForm.MyHistoryCombo4.ComboBox1.DropDown, AddressOf Me.クライアントForm_銀行情報関連_選択リスト表示直前イベント
        AddHandler クライアントForm.MyHistoryCombo6.ComboBox1.DropDown, AddressOf Me.クライアントForm_銀行情報関連_選択リスト表示直前イベント

        AddHandler クライアントForm.MyHistoryCombo4.ComboBox1.Click, AddressOf Me.クライアントForm_銀行情報関連_選択リストクリック時のイベント
        AddHandler クライアントForm.MyHistoryCombo6.ComboBox1.Click, AddressOf Me.クライアントForm_銀行情報関連_選択リストクリック時のイベント

        Me.mIsAddHandler済み = True

    End Sub
    ''' <summary>
    ''' Before the drop-down opens, the items are rewritten to show code, name and kana; the
    ''' sender's parent tells whether this is the bank or the branch combo.
    ''' </summary>
    Private Sub クライアントForm_銀行情報関連_選択リスト表示直前イベント(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.Parent.Equals(クライアントForm.MyHistoryCombo4) Then
            Me.make銀行または支店情報(クライアントForm.MyHistoryCombo4, m銀行情報リスト, True)
        Else
            Me.make銀行または支店情報(クライアントForm.MyHistoryCombo6, m支店情報リスト, True)
        End If
    End Sub
    ''' <summary>
    ''' After an item is clicked, the box text becomes just the code held as the item's key, not the
    ''' longer display line.
    ''' </summary>
    Private Sub クライアントForm_銀行情報関連_選択リストクリック時のイベント(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim item_data As cComboData = CType(DirectCast(sender, ComboBox).SelectedItem, cComboData)
        cmb.Text = item_data.内部キー
        System.Diagnostics.Debug.Print("Combo Click! " & cmb.Text & ":" & item_data.内部キー)
    End Sub
    Private Sub クライアントForm_銀行情報関連_選択リスト閉じるときのイベント(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.Parent.Equals(クライアントForm.MyHistoryCombo4) Then
            Me.make銀行または支店情報(クライアントForm.MyHistoryCombo4, m銀行情報リスト, False)
        Else
            Me.make銀行または支店情報(クライアントForm.MyHistoryCombo6, m支店情報リスト, False)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the given lookup list from valid cached users whose payment method contains 引落,
    ''' then replaces every combo item whose first tab-separated text is a known code. With the
    ''' flag, code 1234 shows as "1234 name kana"; without it, as just 1234.
    ''' </summary>
    Private Sub make銀行または支店情報(ByVal historyCombo As MyHistoryCombo, _
                                       ByVal w銀行情報または支店情報リスト As System.Collections.Generic.List(Of c銀行または支店情報), _
                                       Optional ByVal isリスト表示直前にコード_名称_カナ行を生成する As Boolean = True)
        With Me.クライアントForm
            ' The shared list is cleared first, so after this it holds only codes found in the
            ' cache.
            w銀行情報または支店情報リスト.Clear()
            For Each h As cCashRiyosya In mCashManager.mRiyosya
                If h Is Nothing Then Continue For
                If h.IsYuko = False Then Continue For
                If 0 = InStr(h.支払方法, "引落") Then Continue For

                ' The combo passed in picks the fields: MyHistoryCombo4 reads bank fields, any
                ' other combo reads branch fields.
                If historyCombo.Equals(.MyHistoryCombo4) Then
                    c銀行または支店情報.Add(w銀行情報または支店情報リスト, h.引落とし銀行番号, h.引落とし銀行名, h.引落とし銀行名_カナ)
                Else
                    c銀行または支店情報.Add(w銀行情報または支店情報リスト, h.引落とし銀行支店番号, h.引落とし銀行支店名, h.引落とし銀行支店名_カナ)
                End If
            Next
            Dim i As Integer
            Dim item_data As cComboData
            Dim spl() As String
            Dim f銀行または支店情報 As c銀行または支店情報
            Dim item_data2 As cComboData

            For i = 0 To historyCombo.ComboBox1.Items.Count - 1
                item_data = historyCombo.ComboBox1.Items(i)
                spl = Split(item_data.表示テキスト情報(0).表示テキスト, vbTab)
                f銀行または支店情報 = c銀行または支店情報.Find(w銀行情報または支店情報リスト, spl(0))
                If f銀行または支店情報 IsNot Nothing Then
                    item_data2 = New cComboData(f銀行または支店情報.コード & " " & f銀行または支店情報.名称 & " " & f銀行または支店情報.カナ, f銀行または支店情報.コード)
                    If Not isリスト表示直前にコード_名称_カナ行を生成する Then
                        item_data2 = New cComboData(f銀行または支店情報.コード, f銀行または支店情報.コード)
                    End If
                    historyCombo.ComboBox1.Items(i) = item_data2
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' When the first 4 (bank) or 3 (branch) characters are all digits and a stored entry has both
    ''' name and kana, the code, name and kana fields are filled. Text such as "1234 name kana" is
    ''' cut back to "1234" by the same step.
    ''' </summary>
    Private Sub クライアントForm_銀行情報関連_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim コード As String = DirectCast(sender, ComboBox).Text
        If DirectCast(sender, Control).Parent.Equals(クライアントForm.MyHistoryCombo4) Then
            コード = Mid(コード, 1, 4)
            If 4 = Len(コード) AndAlso fc.s文字関係.Is全部数字(コード) Then
                Dim f銀行情報 As c銀行または支店情報 = c銀行または支店情報.Find(m銀行情報リスト, コード)
                If f銀行情報 IsNot Nothing AndAlso "" <> f銀行情報.名称 AndAlso "" <> f銀行情報.カナ Then
                    クライアントForm.MyHistoryCombo4._Myデータ取得または設定 = コード
                    クライアントForm.MyHistoryCombo1._Myデータ取得または設定 = f銀行情報.名称
                    クライアントForm.MyHistoryCombo3._Myデータ取得または設定 = f銀行情報.カナ
                End If
            End If
        Else
            コード = Mid(コード, 1, 3)
            If 3 = Len(コード) AndAlso fc.s文字関係.Is全部数字(コード) Then
                Dim f支店情報 As c銀行または支店情報 = c銀行または支店情報.Find(m支店情報リスト, コード)
                If f支店情報 IsNot Nothing AndAlso "" <> f支店情報.名称 AndAlso "" <> f支店情報.カナ Then
                    クライアントForm.MyHistoryCombo6._Myデータ取得または設定 = コード
                    クライアントForm.MyHistoryCombo2._Myデータ取得または設定 = f支店情報.名称
                    クライアントForm.MyHistoryCombo9._Myデータ取得または設定 = f支店情報.カナ
                End If
            End If
        End If
    End Sub

    Private Function is大信田テストモード() As Boolean
        Return False
    End Function

    Private Sub クライアントForm_radioお支払い方法_口座自動引落Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub クライアントForm_btn銀行マスターClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim w銀行マスター As New dlg銀行情報設定vb
        With w銀行マスター
            .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            .pHist銀行コード = クライアントForm.MyHistoryCombo4
            .pHist銀行名カナ = クライアントForm.MyHistoryCombo3
            .pHist銀行名漢字 = クライアントForm.MyHistoryCombo1
            .pHist支店コード = クライアントForm.MyHistoryCombo6
            .pHist支店名カナ = クライアントForm.MyHistoryCombo9
            .pHist支店名漢字 = クライアントForm.MyHistoryCombo2
            .pTxt口座名義人カナ = クライアントForm.TextBox20
            .pTxt口座名義人漢字 = クライアントForm.TextBox16
            .pCmb預金種別 = クライアントForm.cmb預金科目
            .pTxt口座番号 = クライアントForm.TextBox15
            .pDate開始日 = クライアントForm.MyDate5
            .pTxt顧客番号 = クライアントForm.TextBox21
            .pTxt名_カナ = クライアントForm.txt名_かな
            .pTxt姓_カナ = クライアントForm.txt姓_かな
            .pTxt名_漢字 = クライアントForm.txt名
            .pTxt姓_漢字 = クライアントForm.txt姓
            .pTxt連絡先1氏名 = クライアントForm.TextBox1
            .pTxt連絡先2氏名 = クライアントForm.TextBox19
            .pTxt連絡先3氏名 = クライアントForm.TextBox13
            If .ShowDialog(Me.クライアントForm) = DialogResult.OK Then
                Me.クライアントForm.radioお支払い方法_口座自動引落.Checked = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Serves two roles: one instance is the manager that holds the list and radio buttons, and
    ''' each list entry is an instance that links one checkbox to one Boolean data field.
    ''' </summary>
    Private Class cご利用サービス
        Private mデータ_利用者_基本 As cデータ_基本

        Public データ_FieldInfo As System.Reflection.FieldInfo
        Public 画面_CheckBox As CheckBox
        Public 画面_サービス種類_居宅 As Integer
        Public 画面_サービス種類_予防 As Integer

        Private mご利用サービス_リスト As New System.Collections.Generic.List(Of cご利用サービス)
        ''' <summary>
        ''' Indexed by service kind from 0 to 100; kind 0 is never set and stays False, and any kind
        ''' looked up must fall in that range.
        ''' </summary>
        Private m自社提供サービスList(100) As Boolean
        Private mRB_全てのサービスを利用 As RadioButton
        Private mRB_指定のサービスを利用 As RadioButton

        ''' <summary>
        ''' Collects every checkbox in the group whose tag starts with 種類 and names a public field
        ''' of cデータ_利用者_基本. The kind is the two characters after 種類, so a tag 種類13 gives 13 and its
        ''' prevention kind through Get居宅To予防_サービス種類.
        ''' </summary>
        Public Sub Init(ByVal iRadioButton全てのサービスを利用 As RadioButton, _
                        ByVal iRadioButton指定のサービスを利用 As RadioButton, _
                        ByVal iGroupBoxご利用サービス As GroupBox, _
                        ByVal i自社の認証情報List() As String)
            Dim CB As CheckBox
            For Each ctl As Control In iGroupBoxご利用サービス.Controls
                CB = TryCast(ctl, CheckBox)
                If CB Is Nothing Then
                Else
                    Dim spl() As String
                    spl = Split(CB.Tag, ",")
                    ' Pads the split tag to five slots so short tags can be read by index without
                    ' a range error.
                    ReDim Preserve spl(4)

                    If "" <> spl(0) AndAlso "種類" = Mid(spl(0), 1, 2) Then
                        Dim data_FieldInfo As System.Reflection.FieldInfo
                        For Each data_FieldInfo In GetType(cデータ_利用者_基本).GetFields()
                            If spl(0) = data_FieldInfo.Name Then
                                Dim f As New cご利用サービス
                                With f
                                    .データ_FieldInfo = data_FieldInfo
                                    .画面_CheckBox = CB
                                    Dim i居宅サービス_種類 As Integer = fc.ToInt(Mid(spl(0), 3, 2), False)
                                    .画面_サービス種類_居宅 = i居宅サービス_種類
                                    .画面_サービス種類_予防 = c請求_基本.Get居宅To予防_サービス種類(i居宅サービス_種類)
                                End With
                                mご利用サービス_リスト.Add(f)
                                Exit For
                            End If
                        Next
                    End If
                End If
            Next

            mRB_全てのサービスを利用 = iRadioButton全てのサービスを利用
            mRB_指定のサービスを利用 = iRadioButton指定のサービスを利用
            AddHandler mRB_全てのサービスを利用.CheckedChanged, AddressOf evRB全てのサービスを利用Click
            AddHandler mRB_指定のサービスを利用.CheckedChanged, AddressOf evRB指定のサービスを利用Click

            Dim i As Integer
            ' Marks kinds 11 to 99 as offered when the company's entry for that kind is non-empty;
            ' 43 and 46 are skipped and stay False.
            For i = 11 To 99
                If 43 = i OrElse 46 = i Then
                Else
                    Me.m自社提供サービスList(i) = ("" <> i自社の認証情報List(i))
                End If
            Next
        End Sub

        ''' <summary>
        ''' For an unsaved record, first sets each service field to True when the company offers its
        ''' standard or prevention kind. Any True field then selects the specified-services radio;
        ''' otherwise the all-services radio is selected.
        ''' </summary>
        Public Sub Showご利用サービス(ByVal ioData As cデータ_基本, ByVal is新規ボタンによる自社の提供サービスをデフォルトセットする As Boolean)
            mデータ_利用者_基本 = ioData
            Dim is全てのサービスを利用されていない As Boolean = True
            For Each wサービス As cご利用サービス In mご利用サービス_リスト
                With wサービス
                    If is新規ボタンによる自社の提供サービスをデフォルトセットする Then
                        .データ_FieldInfo.SetValue(ioData, _
                            IIf(Not Me.m自社提供サービスList(.画面_サービス種類_居宅) AndAlso Not Me.m自社提供サービスList(.画面_サービス種類_予防), _
                                    False, _
                                    True))
                    End If
                    If CBool(.データ_FieldInfo.GetValue(ioData)) Then
                        is全てのサービスを利用されていない = False
                    End If
                End With
            Next
            ' When the right radio is already checked, CheckedChanged will not fire, so the
            ' display is refreshed directly; otherwise setting Checked refreshes it through the
            ' handlers.
            If is全てのサービスを利用されていない Then
                If mRB_全てのサービスを利用.Checked Then
                    Me.showご利用サービス情報(True)
                Else
                    mRB_全てのサービスを利用.Checked = True
                End If
            Else
                If mRB_指定のサービスを利用.Checked Then
                    Me.showご利用サービス情報(False)
                Else
                    mRB_指定のサービスを利用.Checked = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Runs on both checking and unchecking, so unchecking the all-services radio also redraws
        ''' the boxes as specified.
        ''' </summary>
        Private Sub evRB全てのサービスを利用Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim rb As RadioButton = sender
            Me.showご利用サービス情報(rb.Checked)
        End Sub

        ''' <summary>
        ''' Acts only when this radio becomes checked.
        ''' </summary>
        Private Sub evRB指定のサービスを利用Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim rb As RadioButton = sender
            If rb.Checked Then
                Me.showご利用サービス情報(False)
            End If
        End Sub

        ''' <summary>
        ''' In all-services mode every box is disabled and unticked on screen, without changing the
        ''' data fields. In specified mode a box is enabled when the company offers either of its
        ''' kinds, or when its kind is 0, and each box shows its field value.
        ''' </summary>
        Private Sub showご利用サービス情報(ByVal i全てのサービスを利用 As Boolean)
            For Each wサービス As cご利用サービス In mご利用サービス_リスト
                With wサービス
                    If i全てのサービスを利用 Then
                        .画面_CheckBox.Enabled = False
                        .画面_CheckBox.Checked = False
                    Else
                        .画面_CheckBox.Enabled = False
                        ' Offered kinds above 0 are drawn blue; boxes with kind 0 are enabled but
                        ' keep their colour.
                        If Me.m自社提供サービスList(.画面_サービス種類_居宅) OrElse Me.m自社提供サービスList(.画面_サービス種類_予防) OrElse _
                            0 = .画面_サービス種類_居宅 Then
                            .画面_CheckBox.Enabled = True
                            If 0 < .画面_サービス種類_居宅 Then
                                .画面_CheckBox.ForeColor = Color.Blue
                            End If
                        End If
                        .画面_CheckBox.Checked = CBool(.データ_FieldInfo.GetValue(Me.mデータ_利用者_基本))
                    End If
                End With
            Next
        End Sub

    End Class

    ''' <summary>
    ''' One lookup row mapping a bank or branch code to its name and kana, used in the shared lists
    ''' of the outer class.
    ''' </summary>
    Private Class c銀行または支店情報

        Public コード As String
        Public 名称 As String
        Public カナ As String

        ''' <summary>
        ''' Adds or updates the row for a code: empty codes are ignored, a new code is appended, and
        ''' empty name or kana values leave the stored ones untouched.
        ''' </summary>
        Public Shared Sub Add(ByVal ioリスト As System.Collections.Generic.List(Of c銀行または支店情報), _
                              ByVal iコード As String, ByVal i名称 As String, ByVal iカナ As String)
            If "" = iコード Then
                Exit Sub
            End If
            Dim f情報 As c銀行または支店情報 = c銀行または支店情報.Find(ioリスト, iコード)
            If f情報 Is Nothing Then
                f情報 = New c銀行または支店情報
                ioリスト.Add(f情報)
            End If
            With f情報
                .コード = iコード
                If "" <> i名称 Then .名称 = i名称
                If "" <> iカナ Then .カナ = iカナ
            End With
        End Sub

        ''' <summary>
        ''' A linear search that returns the first row whose code matches exactly, or Nothing.
        ''' </summary>
        Public Shared Function Find(ByVal iリスト As System.Collections.Generic.List(Of c銀行または支店情報), _
                                    ByVal iコード As String) As c銀行または支店情報
            Dim f情報 As c銀行または支店情報
            For Each f情報 In iリスト
                If f情報.コード = iコード Then Return f情報
            Next
            Return Nothing
        End Function
    End Class

End Class
