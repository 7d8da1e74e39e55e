''' <summary>
''' Runs the staff registration screen: it builds the form, keeps only the tabs the licence flags
''' allow, binds the form's controls to a staff record in M_登録情報_職員, and checks, saves and deletes
''' that record. The constructor's order matters. Tags are rewritten and handlers are attached
''' first. CreateControlList then calls ItemList追加直前 for each control, which fills the two lists
''' that keep same-tagged controls in step. Only after that is mData built, and setEvent runs over
''' its items. Display runs InvokeLoadData, then InvokeData2Screen, then bcShow利用者パネル, all keyed by
''' mFirstCare_共通情報.Selected職員Key. Save adds IsDataOK, a same-name check and photo storage. Delete
''' is refused while the staff is still referenced elsewhere. The three sync handlers share the
''' mIsDisableEvent flag.
''' </summary>
Public Class c登録_職員画面
    Inherits c画面_基本

    '''<summary>
    '''【必須】
    '''クライアントFormフィールド
    '''</summary>
    '''<remarks></remarks>
    Private WithEvents クライアントForm As f登録_職員画面
    ''' <summary>
    ''' Used both as the table behind mData and as the table in the same-name query in
    ''' bc保存時に二重登録の可否確認.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_登録情報_職員"

    ''' <summary>
    ''' Format template filled by InvokeLoadData; only {0} appears, so only key1 ends up in the
    ''' condition. For example, key1 "S01" gives "[職員コード] = 'S01'".
    ''' </summary>
    Private mFindStr As String = "[職員コード] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""
    ''' <summary>
    ''' The one record object for this screen, built in the constructor from the control list.
    ''' Loading, validation, save and delete all read or write through it.
    ''' </summary>
    Private mData As cデータ_登録_職員
    ''' <summary>
    ''' Cached users whose TantosyaId equals the selected staff key. make担当利用者一覧リスト rebuilds it and
    ''' InvokeClearData empties it.
    ''' </summary>
    Private mViewList() As cCashRiyosya

    ''' <summary>
    ''' The form must exist before anything else, because the tab trimming, furigana helpers,
    ''' handlers and CreateControlList all reach into it.
    ''' </summary>
    Sub New()
        MyBase.New()

        Me.クライアントForm = New f登録_職員画面()

        ' When this flag is set, a tab survives only if its caption contains 居宅介護支援 or 小規模多機能.
        If fc.Is小規模多機能版_認証済み Then
            Dim page_sm As Control = Nothing
            ' The loop walks backward so that RemoveAt(i) only shifts pages already visited. With
            ' five pages, removing page 2 moves pages 3 and 4 down, but those were handled first.
            For i As Integer = Me.クライアントForm.TabControl1.TabPages.Count - 1 To 0 Step -1
                If 0 < InStr(Me.クライアントForm.TabControl1.TabPages(i).Text, "居宅介護支援") _
                    OrElse 0 < InStr(Me.クライアントForm.TabControl1.TabPages(i).Text, "小規模多機能") Then
                    ' Because the walk is backward, page_sm ends as the lowest-indexed page whose
                    ' caption contains 小規模多機能.
                    If 0 < InStr(Me.クライアントForm.TabControl1.TabPages(i).Text, "小規模多機能") Then
                        page_sm = Me.クライアントForm.TabControl1.TabPages(i)
                    End If
                Else
                    Me.クライアントForm.TabControl1.TabPages.RemoveAt(i)
                End If
            Next
            ' This relies on the trimming loop having found a 小規模多機能 page, since page_sm is still
            ' Nothing otherwise.
            If fc.Is複合型サービス版_認証済み Then
                page_sm.Text = "複合型サービス"
                With Me.クライアントForm
                    ' These five radios have 職員区分73 in their tags replaced by 職員区分77. This happens
                    ' before CreateControlList reads the controls at the end of the constructor,
                    ' so the rewritten tags are the ones seen there. Radios that then carry 職員区分77
                    ' get the 担当77 handler in setEvent instead of the 担当73 handler.
                    .RadioButton61.Tag = Replace(.RadioButton61.Tag, "職員区分73", "職員区分77")
                    .RadioButton62.Tag = Replace(.RadioButton62.Tag, "職員区分73", "職員区分77")
                    .RadioButton59.Tag = Replace(.RadioButton59.Tag, "職員区分73", "職員区分77")
                    .RadioButton60.Tag = Replace(.RadioButton60.Tag, "職員区分73", "職員区分77")
                    .RadioButton58.Tag = Replace(.RadioButton58.Tag, "職員区分73", "職員区分77")
                End With
            End If

        End If

        Me.初期処理前_コントロール非表示()

        ' Each helper watches one name box. Its Converted event, handled at the bottom of the
        ' class, appends the reading to the matching kana box.
        Me.m姓ふりがな = New TelmeVik.IMEComp.Furigana(Me.クライアントForm.txt姓)
        Me.m名ふりがな = New TelmeVik.IMEComp.Furigana(Me.クライアントForm.txt名)

        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' While this runs, ItemList追加直前 fills m資格関連_コントロールリスト and m従業者関連_コントロールリスト. Both lists are
        ' therefore complete before mData exists.
        Dim items As List(Of cItemData) = MyBase.CreateControlList()
        ' setEvent must come after this line because it walks mData.ItemList.
        Me.mData = New cデータ_登録_職員(items, DB_TBL_NAME)

        '写真keyはtxtからの入力は、不可とするため
        Me.クライアントForm.txt写真Key名.Left = -1000
        '入力補助ボタンclick時の処理を記述。
        Me.setEvent()

        ' These are Shared fields, so every construction resets them. Until the first
        ' construction, the Shared Get職員_担当サービス would hand out the default Color.
        mColor_担当サービス_有効 = Color.Blue
        mColor_担当サービス_無効 = Color.Silver

        ' The 委託先 checkbox shows only when m認証.Is包括支援版 is true.
        Me.クライアントForm.chk委託先_介護支援専門員.Visible = m認証.Is包括支援版
    End Sub

    ''' <summary>
    ''' 初期表示処理・・タブ遷移後や新規ユーザー作成後実装されるメソッド。必須
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' The selected staff key goes in as key1 of mFindStr. The panel call must follow the load
        ' because it copies its names from mData.
        Me.InvokeLoadData(, mFirstCare_共通情報.Selected職員Key)
        Me.InvokeData2Screen()
        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected職員Key)

        '「削除」時の初期表示・・・・コントロールをすべて表示
        Call Me.初期処理前_コントロール全表示()
        ' The first argument is true only when a staff key is selected, which is not the case for
        ' a new entry.
        MyBase.初期状態_コントロール全有効化(mFirstCare_共通情報.Selected職員Key <> "", Nothing)

        Me.Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    ''' <summary>
    ''' 「複写新規」を行ったら Trueを返す
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            ' Always False, so this screen never reports a copy-new.
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()

        ' After this, クライアントForm_最小化 returns at once. Other members still dereference the form.
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本

        Return Me.mData

    End Function

    Public Overrides Function Getフォーム_クライアント() As Form

        Return Me.クライアントForm
    End Function

    ''' パラメータのcデータ_基本の内容が有効かを判定する
    ''' 　**** 追加項目がある場合は、s登録errorでも対応必要
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' The checks run in a fixed order: code, update key, the four name parts, admin disable,
        ' care-manager rules, then photo key. The first failure shows its message, usually focuses
        ' the field, and returns False.
        Dim d As cデータ_登録_職員 = Me.mData
        If d.職員コード = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "職員コード")
            Me.クライアントForm.txt職員コード.Focus()
            Return False
        End If

        ' When the cached login record for this code carries a non-empty 更新キー that differs from
        ' the one loaded into mData, the save is refused with 8101. Because InvokeClearData blanks
        ' mData's key, a new entry that reuses an existing code hits this message.
        Dim dataConLogin As cデータ_ログイン = mCashManager.Get職員情報(d.職員コード)
        If dataConLogin.更新キー <> "" Then
            If dataConLogin.更新キー <> d.更新キー Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "職員名[" & dataConLogin.Sei & " " & dataConLogin.Mei & "]")
                Me.クライアントForm.txt職員コード.Focus()
                Return False
            End If
        End If

        If d.職員名称_姓 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "姓")
            Me.クライアントForm.txt姓.Focus()
            Return False
        End If
        If d.職員名称_姓F = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "姓のふりがな")
            Me.クライアントForm.txt姓_かな.Focus()
            Return False
        End If

        If d.職員名称_名 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名")
            Me.クライアントForm.txt名.Focus()
            Return False
        End If
        If d.職員名称_名F = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名のふりがな")
            Me.クライアントForm.txt名_かな.Focus()
            Return False
        End If

        ' A record may be set to invalid only when the cached login for its code is absent (empty
        ' SyokuinCode) or lacks admin rights.
        If Not Me.mData.有効フラグ Then
            'データ__登録職員ログインで「システム管理者権限」を持つ者を取得
            Dim data_ログイン As cデータ_ログイン = mCashManager.Get職員情報(Me.mData.職員コード)
            If "" <> data_ログイン.SyokuinCode Then
                If data_ログイン.Is権限_Admin = True Then
                    MsgBox("【システム管理者権限】を持つ職員は、「無効」にできません" & vbCr & vbCr _
                           & "　※ 【システム管理者権限】は、維持管理のログインユーザー設定画面で" & vbCr & _
                            "　　 設定・解除できます")
                    Return False
                End If
            End If
        End If

        '介護支援専門員
        If d.担当業務43_介護支援専門員 Then
            ' The number must be exactly eight digits. For example, "1234567" fails on length and
            ' "1234567A" fails on digits; both get the same message.
            If d.介護支援専門員番号 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "介護支援専門員番号")
                Return False
                'ケアマネコード、数値をチェック
            ElseIf fc.s文字関係.Is全部数字(d.介護支援専門員番号) _
                AndAlso (8 = Len(d.介護支援専門員番号)) Then
                'okです
            Else
                MsgBox("介護支援専門員番号が、８桁の数字ではありません。")
                Return False
            End If

            ' The loop warns once for each other cached staff holding the same number, skipping
            ' entries whose number gives 0 from fc.ToInt. Yes moves on to the next entry; No
            ' aborts the check.
            For Each item As cデータ_ログイン In mCashManager.mSyokuinJoho
                If item Is Nothing Then Continue For

                If item.SenmonCode = d.介護支援専門員番号 _
                    AndAlso item.SyokuinCode <> d.職員コード _
                    AndAlso fc.ToInt(item.SenmonCode, False) <> 0 Then

                    If PropMsg.Show("7702", MsgBoxStyle.YesNo, item.Sei & " " & item.Mei) = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            Next

            ' When 担当業務43 is set, 勤務形態 (職員区分43) must also be chosen.
            If d.職員区分43 = "" Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "勤務形態")
                Return False
            End If
        End If

        ' A new key is made only for a new record that already has a photo key, or for any record
        ' still holding the placeholder "利用者__本人写真". Every other case passes without touching the
        ' key.
        If isNew AndAlso Me.mData.写真データKey <> "" Then
            '続行
        ElseIf Me.mData.写真データKey = "利用者__本人写真" Then
            '続行
        Else
            Return True
        End If

        ' For code "S001" this gives "職員_S001_本人写真_" followed by a fresh GUID, so each save gets a
        ' unique key. The key is written to both the hidden text box and mData.
        Dim strPhoto As String = "職員_" & Me.mData.職員コード & "_本人写真_" & System.Guid.NewGuid.ToString
        Me.クライアントForm.txt写真Key名.Text = strPhoto
        Me.mData.写真データKey = strPhoto

        Return True
    End Function


    ''' <summary>
    ''' Attached to VisibleChanged, so the category list appears and disappears with the form.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then Return

        If Me.クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Excelマクロで設定されたIMEモードは、無視されます。なので(?)、このプログラムにて制御する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub クライアントForm_txt姓_GotFocus(ByVal sender As Object, _
                                           ByVal e As System.EventArgs)
        With Me.クライアントForm
            ' The IME is forced on each time the surname box gets focus, rather than relying on a
            ' mode set elsewhere.
            .txt姓.ImeMode = ImeMode.On
        End With
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.txt姓.GotFocus, AddressOf クライアントForm_txt姓_GotFocus

        AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        AddHandler Me.クライアントForm.txt姓.TextChanged, AddressOf txt姓_Changed

        AddHandler Me.クライアントForm.txt姓_かな.TextChanged, AddressOf txt性_かな_Changed

        AddHandler Me.クライアントForm.txt名.TextChanged, AddressOf txt名_Changed

        AddHandler Me.クライアントForm.txt名_かな.TextChanged, AddressOf txt名_かな_Changed

        ' The Selecting handler only logs the index and never cancels the tab change.
        AddHandler Me.クライアントForm.TabControl1.Selecting, AddressOf クライアントForm_TabPageChanged

        AddHandler Me.クライアントForm.lbl職員コード.DoubleClick, AddressOf クライアントForm_lbl職員コードDoubleClick

        AddHandler Me.クライアントForm.MyImage1.TextChanged, AddressOf クライアントForm_MyImage写真データChanged

        ' Both gender radios share one handler, which reacts only to the radio that becomes
        ' checked.
        AddHandler Me.クライアントForm.RadioButton1.CheckedChanged, AddressOf クライアントForm_radio男性女性Click
        AddHandler Me.クライアントForm.RadioButton2.CheckedChanged, AddressOf クライアントForm_radio男性女性Click

    End Sub

    Private Sub クライアントForm_lbl職員コードDoubleClick(ByVal sender As Object, _
                                                      ByVal e As System.EventArgs)
        ' The login switch needs Shift held during the double-click, then a Yes to the
        ' confirmation.
        If My.Computer.Keyboard.ShiftKeyDown = False Then Exit Sub

        If MsgBox("ログインを " & Me.mData.職員名称_姓 & " " & _
                   Me.mData.職員名称_名 & " さんに切り替えますか？", _
                   MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If RunTOP画面.Debug用ログインユーザ切替え(Me.mData.職員コード) = False Then
            MsgBox("ユーザの切替に失敗しました")
            Exit Sub
        End If
        ' After a successful switch, the title is rebuilt and the view jumps to the 維持管理 top page.
        Run.メインフレームForm.MakeTitle()
        Run.DispatchPage(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_TOP, 0, False)
    End Sub

    Private Sub クライアントForm_TabPageChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs)
        Dim s As TabControl = CType(sender, TabControl)
        Dim selIndex As Integer = s.SelectedIndex

        Debug.Print("Page{0} Click", selIndex.ToString)

    End Sub

    ''' <summary>
    ''' Each item named 職員区分nn gets the handler that recolours lblサービスnn. Any item with one of these
    ''' names must be a RadioButton, or the cast throws. An item name matches at most one of these
    ''' blocks.
    ''' </summary>
    Private Sub setEvent()
        For Each item As cItemData In Me.mData.ItemList

            Select Case item.DB_項目名
                Case "職員区分43"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当43_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分11"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当11_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分12"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当12_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分13"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当13_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分14"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当14_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分15"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当15_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分16"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当16_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分17"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当17_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分71"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当71_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分72"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当72_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分73"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当73_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分31"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当31_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分76"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当76_CheckedChanged
            End Select
            Select Case item.DB_項目名
                Case "職員区分77"
                    AddHandler CType(item.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当77_CheckedChanged
            End Select

        Next
    End Sub
    Private Shared mColor_担当サービス_有効 As Color
    Private Shared mColor_担当サービス_無効 As Color
    ''' <summary>
    ''' m資格関連 holds the 資格_ checkboxes, the 資格_その他名称 history combo, and any other CheckBox that
    ''' reaches the final Add. m従業者関連 holds only the 担当業務_ checkboxes. The sync handlers look up
    ''' peers in these lists.
    ''' </summary>
    Private m資格関連_コントロールリスト As New List(Of Control)
    Private m従業者関連_コントロールリスト As New List(Of Control)
    ''' <summary>
    ''' CreateControlListで、ControlリストをmDataにセットする直前に呼ばれるメソッド
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <param name="tag"></param>
    ''' <remarks></remarks>
    Public Overrides Sub ItemList追加直前(ByVal ctl As System.Windows.Forms.Control, ByVal tag As String)

        ' Only the tag text before the first comma counts. For example, "資格_A,1" becomes "資格_A",
        ' and a tag without a comma is used whole.
        Dim tag_no_comma As String = CType(ctl.Tag, String)
        If InStr(tag_no_comma, ",") > 0 Then
            tag_no_comma = Mid(tag_no_comma, 1, InStr(tag_no_comma, ",") - 1)
        End If
        ' A history combo is kept only for tag 資格_その他名称. Other non-CheckBox controls return
        ' without being listed. A CheckBox that is neither 資格_ nor 担当業務_ still falls through to
        ' the final Add, without a handler.
        If TypeOf (ctl) Is MyHistoryCombo Then
            If tag_no_comma <> "資格_その他名称" Then
                Return
            End If

            AddHandler CType(ctl, MyHistoryCombo)._MyTextChanged, AddressOf クライアントForm_txt資格その他_Changed
        ElseIf TypeOf (ctl) Is CheckBox Then
            ' "資格_" is three characters and "担当業務_" is five, matching the Mid lengths.
            If "資格_" = Mid(tag_no_comma, 1, 3) Then
                AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf クライアントForm_chk資格_Changed
            ElseIf "担当業務_" = Mid(tag_no_comma, 1, 5) Then
                AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf クライアントForm_chk担当業務_共通_Changed
                Me.m従業者関連_コントロールリスト.Add(ctl)
                Return
            End If
        Else
            Return
        End If
        Me.m資格関連_コントロールリスト.Add(ctl)
    End Sub

    ''' <summary>
    ''' ラジオボタンをクリックしたらタブ内担当サービス色を変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub クライアントForm_担当43_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        ' A checked radio passes its Text and an unchecked one passes "". ForeColor goes through a
        ' ByRef parameter, so VB copies the result back into the label. For example, Text "常勤専従"
        ' gives Blue and "" gives Silver.
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス43.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当11_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス11.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当12_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス12.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当13_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス13.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当14_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス14.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当15_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス15.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当16_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス16.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当17_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス17.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当71_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス71.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当72_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス72.ForeColor)
        End With
    End Sub
    Private Sub クライアントForm_担当73_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス73.ForeColor)
        End With
    End Sub

    '不定期	31	看護職員（非常勤）

    Private Sub クライアントForm_担当31_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス31.ForeColor)
        End With
    End Sub
    ''' <summary>
    ''' 職員区分76は 常勤専従
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_担当76_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス76.ForeColor)
        End With
    End Sub

    ''' <summary>
    ''' Under 複合型サービス the radios retagged in the constructor arrive here, so lblサービス77 is recoloured
    ''' instead of lblサービス73.
    ''' </summary>
    Private Sub クライアントForm_担当77_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)
        With Me.クライアントForm
            Get職員_担当サービス(IIf(CType(sender, RadioButton).Checked, CType(sender, RadioButton).Text, ""), _
                        .lblサービス77.ForeColor)
        End With
    End Sub

    ''' <summary>
    ''' Only these four exact strings give the enabled colour; any other text, including "" and
    ''' "なし", gives the disabled one. The method is Shared, so it reads the colours last set by a
    ''' constructor.
    ''' </summary>
    Public Shared Sub Get職員_担当サービス(ByVal i職員区分nn As String, _
                                           ByRef o色情報 As System.Drawing.Color)
        If "常勤専従" = i職員区分nn OrElse _
           "常勤非専従" = i職員区分nn OrElse _
           "非常勤専従" = i職員区分nn OrElse _
           "非常勤非専従" = i職員区分nn Then
            o色情報 = c登録_職員画面.mColor_担当サービス_有効
        Else
            o色情報 = c登録_職員画面.mColor_担当サービス_無効
        End If
    End Sub

    ''' <summary>
    ''' 従業者関連コントロールのうち、CheckBox型のコントロールが選択された場合、すべてのコントロールに同調する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_chk担当業務_共通_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting Checked on a peer raises that peer's CheckedChanged. The flag makes that nested
        ' call return at once, so one click updates each peer exactly once. The same flag also
        ' blocks the other two sync handlers meanwhile.
        If mIsDisableEvent Then Return '無限ループ機会を阻止
        mIsDisableEvent = True

        Dim s As CheckBox = CType(sender, CheckBox)

        Dim thisTag As String = CType(s.Tag, String)
        If InStr(thisTag, ",") > 0 Then
            thisTag = Mid(thisTag, 1, InStr(thisTag, ",") - 1)
        End If

        Dim subject_tag As String

        For Each item As Control In Me.m従業者関連_コントロールリスト
            ' The sender is skipped. Every entry in this list came from the CheckBox branch of
            ' ItemList追加直前, so the cast below matches what was stored.
            If sender.Equals(item) Then Continue For

            subject_tag = CType(item.Tag, String)
            If InStr(subject_tag, ",") > 0 Then
                subject_tag = Mid(subject_tag, 1, InStr(subject_tag, ",") - 1)
            End If

            ' Peers match on the tag prefix, so several controls showing the same field end up
            ' with the same Checked value.
            If subject_tag = thisTag Then
                CType(item, CheckBox).Checked = s.Checked
            End If
        Next

        mIsDisableEvent = False     '無限ループ機会を許可
    End Sub

    ''' <summary>
    ''' 資格関連コントロールのうち、CheckBox型のコントロールが選択された場合、すべてのコントロールに同調する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_chk資格_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsDisableEvent Then Return '無限ループ機会を阻止
        mIsDisableEvent = True

        Dim s As CheckBox = CType(sender, CheckBox)

        Dim thisTag As String = CType(s.Tag, String)
        If InStr(thisTag, ",") > 0 Then
            thisTag = Mid(thisTag, 1, InStr(thisTag, ",") - 1)
        End If

        Dim subject_tag As String

        ' This list also holds the history combo. A peer is cast to CheckBox only when its tag
        ' prefix equals the sender's.
        For Each item As Control In Me.m資格関連_コントロールリスト
            If sender.Equals(item) Then Continue For

            subject_tag = CType(item.Tag, String)
            If InStr(subject_tag, ",") > 0 Then
                subject_tag = Mid(subject_tag, 1, InStr(subject_tag, ",") - 1)
            End If

            If subject_tag = thisTag Then
                CType(item, CheckBox).Checked = s.Checked
            End If
        Next

        mIsDisableEvent = False     '無限ループ機会を許可
    End Sub

    ''' <summary>
    ''' The sender is handled as a ComboBox whose Parent carries the tag. So the tag is read from
    ''' Parent, Parent is the entry skipped, and peers get the text through _Myデータ取得または設定.
    ''' </summary>
    Private Sub クライアントForm_txt資格その他_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsDisableEvent Then Return  '無限ループ機会を阻止
        mIsDisableEvent = True

        Dim s As ComboBox = CType(sender, ComboBox)

        Dim thisTag As String = CType(s.Parent.Tag, String)
        If InStr(thisTag, ",") > 0 Then
            thisTag = Mid(thisTag, 1, InStr(thisTag, ",") - 1)
        End If

        Dim subject_tag As String

        For Each item As Control In Me.m資格関連_コントロールリスト
            If s.Parent.Equals(item) Then Continue For

            subject_tag = CType(item.Tag, String)
            If InStr(subject_tag, ",") > 0 Then
                subject_tag = Mid(subject_tag, 1, InStr(subject_tag, ",") - 1)
            End If

            If subject_tag = thisTag Then
                CType(item, MyHistoryCombo)._Myデータ取得または設定 = s.Text
            End If
        Next

        mIsDisableEvent = False     '無限ループ機会を許可
    End Sub

    ''' <summary>
    ''' 　　■ 次の４つにより読みの部分の値を調整
    '''   lbl姓_かな lbl名_かな lbl姓 lbl名
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt性_かな_Changed(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs)
        ' The four name boxes are mirrored live into the panel labels, which bcShow利用者パネル also
        ' fills on load.
        Me.クライアントForm.lbl姓_かな.Text = Me.クライアントForm.txt姓_かな.Text
    End Sub
    Private Sub txt姓_Changed(ByVal sender As System.Object, _
         ByVal e As System.EventArgs)
        Me.クライアントForm.lbl姓.Text = Me.クライアントForm.txt姓.Text
    End Sub
    Private Sub txt名_かな_Changed(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs)
        Me.クライアントForm.lbl名_かな.Text = Me.クライアントForm.txt名_かな.Text
    End Sub
    Private Sub txt名_Changed(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs)
        Me.クライアントForm.lbl名.Text = Me.クライアントForm.txt名.Text
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        '２回目、３回目・・のクリアーで発生するエラーメッセージの表示を抑止
        MyBase.InvokeClearData()

        ' Resetting the view list to an empty array, rather than Nothing, keeps later reads valid.
        Me.mViewList = New cCashRiyosya() {}

        With Me.クライアントForm
            ' "なし" is not one of the four accepted texts, so lblサービス43 gets the disabled colour.
            ' The loop below then copies that colour to every CheckBox in the group.
            Get職員_担当サービス("なし", .lblサービス43.ForeColor)

            For Each c As Object In .grp担当する介護サービス.Controls
                If TypeOf (c) Is CheckBox Then
                    CType(c, CheckBox).ForeColor = .lblサービス43.ForeColor
                End If
            Next

            ' A blank update key makes IsDataOK refuse any code whose cached record has a key.
            Me.mData.更新キー = ""
            .txt職員コード.Focus()
        End With

        Me.Notifyカテゴリ別共通リスト_非選択状態()
    End Function

    ''' <summary>
    ''' Non-empty arguments are remembered, but the condition is built from the arguments passed in
    ''' this call. Calling with an empty key1 therefore yields "[職員コード] = ''".
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
                               Optional ByVal key1 As String = "", _
                               Optional ByVal key2 As String = "", _
                               Optional ByVal key3 As String = "", _
                               Optional ByVal key4 As String = "", _
                               Optional ByVal orderStr As String = "")
        If findStr <> "" Then
            Me.mFindStr = findStr
        End If
        If key1 <> "" Then
            Me.mKey1 = key1
        End If
        If key2 <> "" Then
            Me.mKey2 = key2
        End If
        If key3 <> "" Then
            Me.mKey3 = key3
        End If
        If key4 <> "" Then
            Me.mKey4 = key4
        End If

        If orderStr <> "" Then
            Me.mOrderStr = orderStr
        End If

        ' Single quotes are doubled. For example, key "S'01" becomes "[職員コード] = 'S''01'".
        Me.mData.LoadData("", String.Format(Me.mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")

        '補正処理
        If "" <> Me.mData.介護支援専門員番号 Then
            Me.mData.担当業務43_介護支援専門員 = True
        End If

    End Sub

    ''' <summary>
    ''' The base push comes first, then the user list and code lock. The code box stays editable
    ''' only while the code is empty. Then come the placeholder and photo, and IsUpdate is cleared
    ''' last, after all of those control changes.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        Me.make担当利用者一覧リスト(mFirstCare_共通情報.Selected職員Key)
        Me.List2MySelectList()

        '新規でない場合は、ユーザーコードを変更することはできない
        Me.クライアントForm.txt職員コード.Enabled = (Me.mData.職員コード = "")

        ' The male placeholder is used when 性別 contains 男; anything else, including empty, gets
        ' the female one.
        set写真データ(Me.mData.性別)

        Me.show写真データ()

        Me.IsUpdate = False

    End Sub

    ''' <summary>
    ''' The photo is loaded by the key in the off-screen text box, not by mData's field.
    ''' </summary>
    Private Sub show写真データ()

        With Me.クライアントForm
            .MyImage1._LoadData(.txt写真Key名.Text)
            .MyImage1.Refresh()
        End With

    End Sub

    ''' <summary>
    ''' When the image is empty, the box is set to " " and then to "", so a change event fires even
    ''' if it already held "". Otherwise the box is first cleared, then set to the stored key, or to
    ''' a new "職員_&lt;selected key&gt;_本人写真_&lt;GUID&gt;" when the stored key is empty or the
    ''' placeholder. For a new staff the selected key may be empty, which gives "職員__本人写真_…";
    ''' IsDataOK then replaces that key for new records.
    ''' </summary>
    Private Sub クライアントForm_MyImage写真データChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm.MyImage1._IsEmpty Then
            Me.クライアントForm.txt写真Key名.Text = " "
            Me.クライアントForm.txt写真Key名.Text = ""
        Else
            Me.クライアントForm.txt写真Key名.Text = ""
            With Me.クライアントForm.txt写真Key名
                .Text = IIf(Me.mData.写真データKey = "" OrElse _
                            Me.mData.写真データKey = "利用者__本人写真", _
                            "職員_" & mFirstCare_共通情報.Selected職員Key & "_本人写真_" & System.Guid.NewGuid.ToString, _
                            Me.mData.写真データKey)
            End With
        End If
    End Sub

    Private mIsDisableEvent As Boolean = False
    ''' <summary>
    ''' テキスト利用して参照する状態
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub set写真データ(ByVal i性別 As String)

        If 0 < InStr(i性別, "男") Then
            Me.クライアントForm.MyImage1._初期表示Image = My.Resources.写真未設定_職員_男性
        Else
            Me.クライアントForm.MyImage1._初期表示Image = My.Resources.写真未設定_職員_女性
        End If
    End Sub

    ''' <summary>
    ''' This acts only for the radio that became checked and only while no photo key is set.
    ''' Clearing the image then shows the newly chosen placeholder.
    ''' </summary>
    Private Sub クライアントForm_radio男性女性Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rd As RadioButton = CType(sender, RadioButton)
        If rd.Checked AndAlso Me.クライアントForm.txt写真Key名.Text = "" Then
            If rd.Equals(Me.クライアントForm.RadioButton1) Then
                Me.set写真データ("男性")
            Else
                Me.set写真データ("女性")
            End If
            Me.クライアントForm.MyImage1._Clear()
        End If
    End Sub

    ''' <summary>
    ''' The image is saved under the key currently in txt写真Key名, using the cAdo object handed over
    ''' by mData's save.
    ''' </summary>
    Private Sub クライアントForm_SaveData_Lock直後(ByVal adoObj As cAdo, ByRef isCancel As Boolean)
        Me.クライアントForm.MyImage1._SaveData(adoObj, Me.クライアントForm.txt写真Key名.Text)
        isCancel = False
    End Sub

    ''' <summary>
    ''' ReDim to -1 gives an empty array, which then grows by one per match. Entries that are
    ''' Nothing or have an empty PK_Key are skipped, and an empty tantosyaId leaves the list empty.
    ''' For example, with three cached users, two of them with TantosyaId "S01", the list ends with
    ''' length 2.
    ''' </summary>
    Private Sub make担当利用者一覧リスト(ByVal tantosyaId As String)

        '作成
        ReDim Me.mViewList(-1)
        Dim cnt As Integer

        For k2 As Integer = 0 To mCashManager.mRiyosya.Length - 1
            Dim riyosya As cCashRiyosya = mCashManager.mRiyosya(k2)

            If riyosya Is Nothing OrElse _
                "" = riyosya.PK_Key Then Continue For

            If "" <> tantosyaId Then
                '担当者指定あり
                If riyosya.TantosyaId = tantosyaId Then
                    ReDim Preserve Me.mViewList(cnt)

                    Me.mViewList(cnt) = riyosya

                    cnt += 1
                End If
            End If
        Next

    End Sub

    Private Sub List2MySelectList()
    End Sub


    ''' <summary>
    ''' 最上部の利用者パネルの表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub bcShow利用者パネル(ByVal 職員コード As String)
        ' The cached login record's code and name fields are overwritten with mData's current
        ' values before the panel labels are set. 性別 and 年齢 labels are passed but not set here.
        Dim obj As cデータ_ログイン = mCashManager.Get職員情報(職員コード)
        With Me.クライアントForm
            obj.SyokuinCode = Me.mData.職員コード
            obj.Sei = Me.mData.職員名称_姓
            obj.SeiFurigana = Me.mData.職員名称_姓F
            obj.Mei = Me.mData.職員名称_名
            obj.MeiFurigana = Me.mData.職員名称_名F

            m利用者パネル情報.Set利用者パネル情報_職員(obj, .lbl姓_かな, .lbl名_かな, .lbl姓, .lbl名 _
                                  , .lbl性別, .lbl年齢)
        End With
    End Sub

    ''' <summary>
    ''' 保存ボタンをクリックして、データを保存する処理の中から呼ばれる
    ''' **** 記述しないと、QMボタンで重複チェックを行ってくれない
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only the base save runs; overriding it is what the summary says the QM duplicate check
        ' depends on.
        MyBase.Click_保存ボタン(sender, e)
    End Sub
    ''' <summary>
    ''' データの保存に成功した場合に実行される
    ''' （Click_保存ボタン内から呼ばれます）
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub bc保存成功()
        ' mIs画面切替え直前 is true only during カテゴリ別共通リスト_Clicking. A save that succeeds inside that
        ' call therefore skips the reload.
        If Not Me.mIs画面切替え直前 Then
            'メソッド初期表示処理・・タブ遷移後や新規ユーザー作成後　呼び出し。　	  利用者リストのリフレッシュに必要	 
            Me.クライアントForm_Myプログラム開始()
        Else
            Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
        End If
    End Sub

    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean

        Dim data As cデータ_登録_職員 = Me.mData
        Dim adoObj As cAdo = fc.AdoObj_Seq
        With adoObj
            ' The query finds other codes with exactly the same surname and given name, with
            ' quotes doubled. The text from mAdo.AdoMakeSqlWhere sits between the table and the
            ' condition. Any hit asks the user, and No stops the save.
            .GetRs(String.Format("select * From {0} {1} [職員コード] <> '{2}' And ([職員名称_姓] = '{3}' And [職員名称_名] = '{4}')", _
                   DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), _
                   Replace(data.職員コード, "'", "''"), Replace(data.職員名称_姓, "'", "''"), Replace(data.職員名称_名, "'", "''")))
            If Not .EOF Then
                If MsgBox("同姓同名の職員が存在します。処理を続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End With
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' The photo hook is attached only for this save and removed afterward, so the image is
        ' written inside mData's locked save and nowhere else.
        AddHandler Me.mData._MySaveData_Lock直後, AddressOf クライアントForm_SaveData_Lock直後

        Dim b As Boolean = MyBase.InvokeSaveData(isNew)
        If b Then

            ' On success the selected key follows the saved code, so the next initial display
            ' reloads this same staff.
            mFirstCare_共通情報.Selected職員Key = Me.mData.職員コード

        End If

        RemoveHandler Me.mData._MySaveData_Lock直後, AddressOf クライアントForm_SaveData_Lock直後

        Return b
    End Function

    ''' <summary>
    ''' Three reference counts run in order: user assignments, monthly schedules, then schedule
    ''' actuals. The first non-zero count shows its own message and returns False before the base
    ''' delete.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean

        Dim flag As Boolean = True
        Dim safeCode As String = Replace(Me.mData.職員コード, "'", "''")

        Dim adoObj As cAdo = fc.AdoObj_Seq
        adoObj.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [担当者コード_利用者] = '{2}'", _
                                "M_利用者_個人", mAdo.AdoMakeSqlWhere("", False), _
                                safeCode))

        ' A count of 0 clears flag. For example, Cnt 2 leaves it True and the delete is refused.
        If adoObj.GetInt("Cnt") = 0 Then
            flag = False
        End If

        If flag Then
            MsgBox("この職員は、利用者の担当者として指定されているので削除できません。")
            Return False
        End If
        '*******************************************************
        '********  担当者指定されている月間スケジュールがあるか？
        '*******************************************************
        flag = True
        adoObj.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [ケアプラン_担当者コード] = '{2}'", _
                                "T_予定管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), _
                                safeCode))

        If adoObj.GetInt("Cnt") = 0 Then
            flag = False
        End If

        If flag Then
            MsgBox("この職員は、月間スケジュールの担当者として指定されているので削除できません。")
            Return False
        End If

        '*******************************************************
        '********  担当者指定されているスケジュール実績があるか？
        '*******************************************************
        flag = True
        adoObj.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [ケアプラン_担当者コード] = '{2}'", _
                            "T_実績管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), _
                            safeCode))

        If adoObj.GetInt("Cnt") = 0 Then
            flag = False
        End If

        If flag Then
            MsgBox("この職員は、スケジュール実績の担当者として指定されているので削除できません。")
            Return False
        End If

        '************************************
        '　逝きますよ。
        Dim wkStr As Boolean = MyBase.InvokeDeleteData()

        ' Only after the base delete succeeds are the photo data and image cleared, the code
        ' blanked and the staff list deselected.
        If wkStr Then   '成功
            MyImage._DeleteData(Me.mData.写真データKey)
            Me.クライアントForm.MyImage1._Clear()

            Me.mData.職員コード = ""

            m職員リスト.UnSelectSyokuinList()
        End If

        Return wkStr
    End Function

    Private WithEvents m姓ふりがな As TelmeVik.IMEComp.Furigana
    Private WithEvents m名ふりがな As TelmeVik.IMEComp.Furigana

    ''' <summary>
    ''' Readings are appended rather than replaced, so a name typed in several conversions builds
    ''' its kana piece by piece. Earlier kana stays until the user edits it.
    ''' </summary>
    Private Sub m姓ふりがな_Converted(ByVal sender As Object, ByVal e As TelmeVik.IMEComp.ConvertedEventArgs) Handles m姓ふりがな.Converted
        With Me.クライアントForm
            .txt姓_かな.Text = .txt姓_かな.Text & e.FuriganaString
        End With
    End Sub

    Private Sub m名ふりがな_Converted(ByVal sender As Object, ByVal e As TelmeVik.IMEComp.ConvertedEventArgs) Handles m名ふりがな.Converted
        With Me.クライアントForm
            .txt名_かな.Text = .txt名_かな.Text & e.FuriganaString
        End With
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' This is set only around the base Clicking call and read in bc保存成功.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 更新キー As String)
        If 更新キー = "" Then Exit Sub  '新規クリック

        ' Choosing an existing entry makes it the selected staff and reruns the full initial
        ' display.
        mFirstCare_共通情報.Selected職員Key = 更新キー

        Me.クライアントForm_Myプログラム開始()

    End Sub

    ''' <summary>
    ''' Tells the base to show the staff list as this screen's common list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function

End Class
