''' <summary>
''' Drives a form for recording inquiries. Each record has a reception date and time, a staff
''' member, a contact kind, an inquiry category and content, and 要回答/処理済 flags, and is loaded and
''' saved through mData on table DB_TBL_NAME. The constructor builds the form, the month picker and
''' the event wiring. クライアントForm_Myプログラム開始 resets the screen and reloads mViewList with the records
''' received on or after m選択中_対象年月1日. Each list row is drawn by editLine from one mViewList entry;
''' rows of 非表示 records are left out unless chk全表示 is ticked, so ToViewIndex turns a row number into
''' its mViewList index. Clicking a row reloads that record by its 更新キー, and after a save either
''' bc保存成功 or the Clicking handler writes mData back into mViewList and redraws the row.
''' </summary>
Public Class cV4_日常業務_苦情処理

    Inherits c画面_基本


#Region "クライアントForm"
    ''' <summary>
    ''' The form this controller owns. クライアントForm_Nothing sets it to Nothing, which is why the
    ''' VisibleChanged handler checks it first.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常業務_苦情処理
#End Region

    ''' <summary>
    ''' The order matters here. The form is created and its hidden controls are handled before it is
    ''' published to Run. The 生活介護版 controls are removed before MyBase.CreateControlList builds the
    ''' list that mData binds to. Handlers are added last, once every combo has been filled.
    ''' </summary>
    Public Sub New()

        クライアントForm = New fV4_日常業務_苦情処理()

        '非表示コントロールの設定前に実行する処理
        初期処理前_コントロール非表示()

        ' Run is given the form before the Load-completed flag is set, so code that reads the flag
        ' finds the form already assigned.
        Run.クライアントForm = クライアントForm

        'クライアントFormのLoadが完了したことをフラグに保持します
        Run.クライアントFormLoadCompeted = True

        With クライアントForm

            .btn印刷.Visible = True

            If fc.Is生活介護版 Then
                ' In 生活介護版, Panel1 and both service-kind labels are taken off their parents rather
                ' than hidden, so they are gone from the form before the control list is built.
                .Panel1.Parent.Controls.Remove(.Panel1)
                .lblサービス種類.Parent.Controls.Remove(.lblサービス種類)
                .lbl見出し_サービス種類.Parent.Controls.Remove(.lbl見出し_サービス種類)
            ElseIf fc.Is老健版 OrElse fc.Is特養版 Then

            End If

        End With

        ' Built from the form as it stands after the removals above; mData is constructed from
        ' this list and the table name.
        Dim controlList = MyBase.CreateControlList()

        'データインスタンスの作成(SQL_TABLE)
        mData = New cデータ_苦情処理(controlList, DB_TBL_NAME)

        With クライアントForm

            'ふりがな機能付与(各テキストコントロールに４８文字)
            m相談者ふりがな = New IMEComp.Furigana(.txt相談者氏名)
            ' One reading helper per name box. Their Converted events append the reading to the
            ' matching フリガナ box.
            m本人氏名ふりがな = New IMEComp.Furigana(.txt本人氏名)

            .My日常業務_報告連絡PageButton1.Location = New Point(440, 45)

            '内容欄のコンテキストメニュー作る
            .txt問合せ_内容.ContextMenuStrip = New cMyContextMenu(DB_TBL_NAME, fc.s文字関係.Mid_指定文字直前まで(.txt問合せ_内容.Tag, ","), "", Nothing, Nothing)

            .MyTime2.TextBox1.BackColor = Color.FromArgb(232, 255, 232)

            '選択中年月を前月の1日に設定
            m選択中_対象年月1日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日()), -1)

            'クライアントFormのラベルに表示しておく
            showタイトル年月()

            'BaseUcontrol制御サービス種類=========
            'サービス種類は出し分け 
            If fc.Is居住モード OrElse fc.Is居宅支援モード OrElse fc.Isサービス提供モード Then
                ' In these modes only the residence version of the service-kind control is shown.
                ' It is moved into the hidden control's place, 6 pixels higher.
                .baseサービス種類.Visible = False
                .base居住用_サービス種類.Top = .baseサービス種類.Top - 6
                .base居住用_サービス種類.Left = .baseサービス種類.Left
            Else
                '単独版なので表示はどちらか.
                .base居住用_サービス種類.Visible = False
            End If

            '表示開始月
            Dim f As Date = #4/1/2012#
            ' Lists one entry per month from a fixed start date. The display text is the era
            ' year-month and the key is the Western date string. The entry equal to the selected
            ' month is preselected.
            Me.クライアントForm.cmb表示開始月.Items.Clear()
            Dim i As Integer = 0
            Do
                Me.クライアントForm.cmb表示開始月.Items.Add(New cComboData(fc.d日付関係.和暦YM(f, False), fc.d日付関係.西暦YMD(f)))
                If m選択中_対象年月1日 = f Then Me.クライアントForm.cmb表示開始月.SelectedIndex = i

                ' f moves on one month. The loop stops once f is past today, so the month holding
                ' today is the last one added, unless the cap is reached first.
                f = fc.d日付関係.翌月または前月(f, 1)
                If fc.d日付関係.当日() < f Then
                    Exit Do
                End If
                ' i counts the entries added. Because the check comes after the increment, at most
                ' 36 months are listed (i = 0 to 35).
                i += 1
            Loop While i <= 35

            '===============================利用者基本情報から取得 コンボ.Items作成.
            With Me.クライアントForm.cmb利用者基本情報から取得
                ' Each item's key is what cmb利用者基本情報から取得Click matches on. The first item has an
                ' empty key, which only clears the consultant fields.
                .Items.Clear()

                .Items.Add(New cComboData("(利用者基本情報から取得)", ""))

                .Items.Add(New cComboData("連絡先１", "連絡先1"))
                .Items.Add(New cComboData("連絡先２", "連絡先2"))
                .Items.Add(New cComboData("主治医１", "主治医1"))
                .Items.Add(New cComboData("主治医２", "主治医2"))
                .Items.Add(New cComboData("主治医３", "主治医3"))
                .Items.Add(New cComboData("薬局", "薬局"))
            End With
            '=======================================

            '---------------------------------------------------
            'イベントの設定
            'クリックとかModelessで開いているウィンドーが閉じる時とかのイベントの設定
            AddHandler_Sub()
            '---------------------------------------------------

        End With

    End Sub

    ''' <summary>
    ''' Puts the screen back into its browse state. It clears mData and the selections, rebuilds the
    ''' list for the selected month, disables every input, then re-enables only the month picker,
    ''' the page button and the list. Month changes, deletes and some saves call it.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With Me.クライアントForm

            MyBase.InvokeClearData()
            .lst問合せ.ListIndex = -1
            m利用者リスト.UnSelectRiyosyaList()
            ' Resetting to the first entry while the combo sat elsewhere runs its
            ' SelectedIndexChanged handler, which empties the consultant fields.
            .cmb利用者基本情報から取得.SelectedIndex = 0
            .cmb利用者基本情報から取得.Enabled = False

            ' Only key1 is given: the selected month as a date string, which fills {0} in "[受付_日付]
            ' >= '{0}'".
            InvokeMakeList("", fc.d日付関係.西暦YMD(m選択中_対象年月1日), "", "", "", mOrderStr)

            Dim enableList As List(Of Control) = Nothing

            初期処理前_コントロール全表示(enableList)

            ' Disables everything; the lines after it re-enable just the browsing controls.
            MyBase.初期状態_コントロール全有効化(False, Nothing)

            .Label20.Enabled = True
            .cmb表示開始月.Enabled = True
            .My日常業務_報告連絡PageButton1.Enabled = True
            .lst問合せ.Parent.Enabled = True
            ' The list is usable only when the month produced at least one row.
            .lst問合せ.Enabled = (クライアントForm.lst問合せ.List.Count > 0)

            bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

            Notifyカテゴリ別共通リスト_Refresh()

            'クライアントFormのラベルに表示しておく
            showタイトル年月()

            ' Cleared last, so the control changes made above do not count as unsaved edits.
            IsUpdate = False

        End With

    End Sub

    '=================================================================================================================================
    '新規作成時の複写を行うか否かを設定します。
    '※このプロパティをオーバライドし、Trueを返すことにより、
    '  新規作成時の複写が動作するようになります
    '=================================================================================================================================
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            ' Returning True enables the base class's copy-on-new behaviour for this screen.
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            ' Copy is offered in the new-record dialog only when a list row is selected.
            Return クライアントForm.lst問合せ.ListIndex >= 0
        End Get
    End Property

    '=================================================================================================================================
    '複写した後の処理
    '
    '新規作成時に複写が選択されたときの、複写後の処理を記述します。
    'このメソッドは、データの複写が成功したときのみ呼ばれます
    '=================================================================================================================================
    Public Overrides Sub 新規作成のデータ複写後の処理()
        ' Clearing 更新キー makes the copy a new record: callers treat an empty key as isNew when
        ' saving. The reception date and time become now, and both flags and the processed date
        ' are reset.
        With Me.mData
            .更新キー = ""

            .受付_日付 = fc.d日付関係.西暦YMD(fc.d日付関係.当日())
            .受付_時刻 = fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
            .要回答 = False
            .処理済 = False
            .処理済_年月日 = Nothing
        End With
        ' With 更新キー empty, InvokeData2Screen also applies the new-record defaults and clears
        ' IsUpdate.
        InvokeData2Screen()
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
    ''' Wired to VisibleChanged, so the shared category list is shown or hidden together with the
    ''' form.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order. The first failure shows one message naming the field and
    ''' returns False. isNew is not consulted.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim wData As cデータ_苦情処理 = Me.mData

        If mAdo.isNullDate(wData.受付_日付) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "受付日付")
            Return False
        End If
        If mAdo.isNullDate(wData.受付_時刻) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "受付時刻")
            Return False
        End If
        If wData.受付_担当者ID = "" Then
            PropMsg.Show("6202", MsgBoxStyle.OkOnly, "担当者")
            Return False
        End If
        If wData.連絡区分 = "" Then
            PropMsg.Show("6202", MsgBoxStyle.OkOnly, "連絡区分")
            Return False
        End If
        ' A record needs at least one of 要回答 or 処理済 set; both False is rejected.
        If wData.要回答 = False AndAlso wData.処理済 = False Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "「要回答」または「処理済」")
            Return False
        End If
        If wData.問合せ_区分 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "問合せ区分")
            Return False
        End If
        If wData.問合せ_内容 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "問合せ内容")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs before the list selection moves. mIs画面切替え直前 is raised around the base switch so that
    ''' bc保存成功 skips its own list update. If the base reports a successful save, the row still
    ''' selected is refreshed here from mData.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        Dim frm = Me.クライアントForm

        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False

        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
            'データ移し変えとComboの１行文字列移し変えを行う
            If frm.lst問合せ.ListIndex >= 0 Then
                ' ToViewIndex is needed because hidden records may be missing from the list. With
                ' mViewList = A, B(hidden), C and show-all off, row 1 is C, which is mViewList(2).
                cデータ_基本.CopyTo(mData, mViewList(ToViewIndex(frm.lst問合せ.ListIndex)))
                frm.lst問合せ.List(frm.lst問合せ.ListIndex) = editLine(mData)
            End If
        End If
        frm.lst問合せ.Refresh()
    End Sub

    ''' <summary>
    ''' Loads the clicked record by its 更新キー (the row's internal key set by editLine), shows it and
    ''' enables the inputs for editing.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClick(ByVal Index As Integer, ByRef obj As cComboData)
        Dim frm = Me.クライアントForm

        ' This sets mFindStr to the key filter. InvokeMakeList resets mFindStr at its start, so
        ' later list builds are unaffected.
        InvokeLoadData("[更新キー] = '{0}'", obj.内部キー, "", "", "", "")
        InvokeData2Screen()
        bcShow利用者パネル("")

        MyBase.初期状態_コントロール全有効化(True, Nothing)

    End Sub

    Private Sub AddHandler_Sub()
        With クライアントForm

            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .PictureBox5.Paint, AddressOf クライアントForm_見出し背景_Paint

            ' Both postal-code controls share one handler, which tells them apart by sender.
            AddHandler .zip住所.Searched, AddressOf クライアントForm_SearchedMyYubin
            AddHandler .MyYubin1.Searched, AddressOf クライアントForm_SearchedMyYubin

            AddHandler .lst問合せ._MyListClicking, AddressOf クライアントForm_My問合せリストClicking
            '単なるクリックの場合
            AddHandler .lst問合せ._MyListClick, AddressOf クライアントForm_My問合せリストClick

            AddHandler .chk全表示.CheckedChanged, AddressOf クライアントForm_全表示Click

            AddHandler .cmb利用者基本情報から取得.SelectedIndexChanged, AddressOf クライアントForm_cmb利用者基本情報から取得Click
            AddHandler .cmb表示開始月.SelectedIndexChanged, AddressOf クライアントForm_cmb表示開始月Click

            AddHandler .chk処理済み.CheckedChanged, AddressOf クライアントForm_chk処理済Click

        End With
    End Sub

    '================================================================================================
    '印刷ボタンイベント
    '================================================================================================
    Public Overrides Sub Click_印刷ボタン(sender As Object, e As System.EventArgs)
        ' proView keeps the unsaved-edit state so it can be restored after printing. A Yes answer
        ' that saves successfully sets it to False. Cancel returns before printing; any failure in
        ' the save path restores IsUpdate and returns without printing.
        Dim proView As Boolean = IsUpdate
        If IsUpdate Then
            Dim ret = MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel) '保存
            If ret = vbCancel Then Exit Sub
            If ret = vbYes Then
                '印刷時は保存. 保存失敗は中止
                If InvokeScreen2Data() = False Then
                    IsUpdate = proView
                    Exit Sub
                End If
                If IsDataOK(Me.mData.更新キー = "") = False Then
                    IsUpdate = proView
                    Exit Sub
                End If

                If InvokeSaveData(Me.mData.更新キー = "") = False Then
                    IsUpdate = proView
                    Exit Sub
                End If
                proView = False
            End If

            Dim obj As cデータ_苦情処理
            With クライアントForm.lst問合せ
                If 0 <= .ListIndex Then
                    obj = New cデータ_苦情処理
                    cデータ_基本.CopyTo(mData, obj)
                    ' Stores a fresh copy rather than mData itself, so later edits to mData do not
                    ' change the list entry.
                    mViewList(ToViewIndex(.ListIndex)) = obj
                    .List.Item(.ListIndex) = editLine(obj)

                End If
                .Refresh()
            End With
        End If

        MyBase.Click_印刷ボタン(sender, e)

        ' IsUpdate is set after the base print: False if a save succeeded just before, otherwise
        ' its value before printing.
        IsUpdate = proView
    End Sub

    ''' <summary>
    ''' Fills a combo according to a word found in its Tag; a combo with no Tag is left untouched.
    ''' Each branch starts with an empty item, so a blank choice stays possible.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim kName() As String
        Dim obj As cデータ_ログイン
        Dim s As String

        Dim mTag As String = combo.Tag
        kName = Nothing

        With combo

            If 0 < InStr(mTag, "担当者") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For Each obj In mCashManager.mSyokuinJoho
                    If obj Is Nothing Then Continue For

                    s = obj.氏名

                    If obj.IsYuko = False Then
                        ' Staff who are no longer valid are still listed, marked with a prefix, so
                        ' older records can still show their staff member.
                        s = "*無効* " & s
                    End If

                    .Items.Add(New cComboData(s, obj.SyokuinCode))
                Next
            ElseIf 0 < InStr(mTag, "性別") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("男性", "男性"))
                .Items.Add(New cComboData("女性", "女性"))
            ElseIf 0 < InStr(mTag, "要介護") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            ElseIf 0 < InStr(mTag, "サービス種類") Then
                .Items.Add(New cComboData("", ""))
                ' Internal key 9 is the "その他" entry. editLine shows the same text for 9 instead of
                ' looking up a name.
                .Items.Add(New cComboData("その他", "9"))
                Dim tmpArr() As Integer = {43, 11, 12, 13, 14, 15, 16, 17, 31 _
                                            , 71, 72, 73}
                Dim sCode As Integer
                For Each sCode In tmpArr
                    ' A service kind from the fixed code list is offered only when the cache holds
                    ' a non-empty office entry for it.
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(sCode) Then
                        .Items.Add(New cComboData(c請求_基本.Getサービス種類名称(sCode, en.Getサービス種類名称_オプション.短縮名), sCode))
                    End If
                Next

                .SelectedIndex = 0
            End If
        End With

    End Sub

    Private Sub クライアントForm_見出し背景_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics
        g = e.Graphics
        Dim l As PictureBox
        l = sender
        Dim c1, c2 As Color
        c1 = Color.FromArgb(228, 230, 233) '上側
        c2 = Color.FromArgb(212, 216, 220)
        ' Fills the header box with a vertical gradient from c2 to c1, then draws a 1-pixel line
        ' on its bottom pixel row (Height - 1).
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, l.Width, l.Height, c2, c1)
        fc.gグラフィック関係.draw直線(g, 0, l.Height - 1, l.Width, l.Height - 1, Color.FromArgb(0, 153, 255), 1)

    End Sub

    Private Sub クライアントForm_全表示Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.lst問合せ.ListIndex = -1
        ' Toggling show-all drops the selection and rebuilds the list, because the row-to-entry
        ' mapping changes.
        InvokeMakeList("", fc.d日付関係.西暦YMD(m選択中_対象年月1日), "", "", "", mOrderStr)
    End Sub

    Private Sub クライアントForm_cmb表示開始月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' mIsEventIgnore lets code change the month picker without triggering a reload.
        If mIsEventIgnore Then Exit Sub

        ' The item key is the Western date string from the constructor; it converts to the Date
        ' held as the selected month. The full reset then reloads the list from that month.
        m選択中_対象年月1日 = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
        クライアントForm_Myプログラム開始()
    End Sub

    '表示年月に基づき、右クライアントFormのラベルに表示しておく
    Private Sub showタイトル年月()
        With クライアントForm
            .My日付表示パネル1._My日付 = m選択中_対象年月1日
        End With
    End Sub

    Private Sub クライアントForm_chk処理済Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only ticking matters. The processed date is filled with today when empty, and an
        ' existing date is kept. Unticking leaves the date as it is.
        If CType(sender, CheckBox).Checked = False Then Exit Sub

        If mAdo.isNullDate(クライアントForm.MyDate1._My日付) Then
            クライアントForm.MyDate1._My日付 = fc.d日付関係.当日()
        End If
    End Sub

    '================================================================================================
    '相談者情報　「利用者基本情報から取得」クリック
    '================================================================================================
    Private Sub クライアントForm_cmb利用者基本情報から取得Click(sender As System.Object, e As System.EventArgs)
        ' Copies a contact, a doctor entry or the pharmacy of the record's user into the
        ' consultant fields. The selected item's key picks which one. Every field is cleared
        ' first, so the empty first item acts as a clear. Code that sets SelectedIndex to 0 while
        ' another item is chosen also lands here.
        Dim objRiyosya As cCashRiyosya
        Dim wTag As String
        With クライアントForm
            wTag = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
            .txt相談者フリガナ.Text = ""
            .txt相談者氏名.Text = ""
            .txt相談者TEL.TextBox1.Text = ""
            .MyTel2.TextBox1.Text = ""

            .MyHistoryCombo2._Myデータ取得または設定 = ""
            .zip住所.TextBox1.Text = ""
            .hist都道府県._Myデータ取得または設定 = ""

            .hist市区町村._Myデータ取得または設定 = ""
            .txt住所１.Text = ""

            If "" = wTag Then
                '利用者基本情報から取得なし（orクリア）
                Exit Sub
            End If

            ' The user comes from mData.FK_利用者. The combo is enabled only once that key is set (in
            ' InvokeData2Screen and カテゴリ別共通リスト_Click).
            objRiyosya = mCashManager.Get利用者情報(mData.FK_利用者)

            If wTag = "連絡先1" Then
                .txt相談者氏名.Text = objRiyosya.Renraku1_Simei
                .txt相談者TEL.TextBox1.Text = objRiyosya.Renraku1_TEL
                .MyTel2.TextBox1.Text = objRiyosya.Renraku1_TEL_Keitai
                .MyHistoryCombo2._Myデータ取得または設定 = objRiyosya.Renraku1_Kankei
                .zip住所.TextBox1.Text = objRiyosya.Renraku1_YubinNo
                .hist都道府県._Myデータ取得または設定 = objRiyosya.Renraku1_JusyoKen
                .hist市区町村._Myデータ取得または設定 = objRiyosya.Renraku1_JusyoSiku
                ' The contact entries have two free-address parts, and they are joined with no
                ' separator.
                .txt住所１.Text = objRiyosya.Renraku1_JusyoSonota1 & objRiyosya.Renraku1_JusyoSonota2

            ElseIf wTag = "連絡先2" Then
                .txt相談者氏名.Text = objRiyosya.Renraku2_Simei
                .txt相談者TEL.TextBox1.Text = objRiyosya.Renraku2_TEL
                .MyTel2.TextBox1.Text = objRiyosya.Renraku2_TEL_Keitai
                .MyHistoryCombo2._Myデータ取得または設定 = objRiyosya.Renraku2_Kankei
                .zip住所.TextBox1.Text = objRiyosya.Renraku2_YubinNo
                .hist都道府県._Myデータ取得または設定 = objRiyosya.Renraku2_JusyoKen
                .hist市区町村._Myデータ取得または設定 = objRiyosya.Renraku2_JusyoSiku
                .txt住所１.Text = objRiyosya.Renraku2_JusyoSonota1 & objRiyosya.Renraku2_JusyoSonota2

            ElseIf wTag = "主治医1" Then
                .txt相談者氏名.Text = objRiyosya.Syujii_Simei
                .txt相談者TEL.TextBox1.Text = objRiyosya.Syujii_TEL
                ' The doctor and pharmacy entries carry no mobile number or relation, so these
                ' fields stay empty.
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = objRiyosya.Syujii_YubinNo
                .hist都道府県._Myデータ取得または設定 = objRiyosya.Syujii_JusyoKen
                .hist市区町村._Myデータ取得または設定 = objRiyosya.Syujii_JusyoSiku
                .txt住所１.Text = objRiyosya.Syujii_JusyoSonota1 & objRiyosya.Syujii_JusyoSonota2

            ElseIf wTag = "主治医2" Then
                .txt相談者氏名.Text = objRiyosya.歯科医_氏名
                .txt相談者TEL.TextBox1.Text = objRiyosya.歯科医_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = objRiyosya.歯科医_郵便番号
                .hist都道府県._Myデータ取得または設定 = objRiyosya.歯科医_住所_都道府県
                .hist市区町村._Myデータ取得または設定 = objRiyosya.歯科医_住所_市区町村
                .txt住所１.Text = objRiyosya.歯科医_住所_その他1

            ElseIf wTag = "主治医3" Then
                .txt相談者氏名.Text = objRiyosya.医療情報3_氏名
                .txt相談者TEL.TextBox1.Text = objRiyosya.医療情報3_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = objRiyosya.医療情報3_郵便番号
                .hist都道府県._Myデータ取得または設定 = objRiyosya.医療情報3_住所_都道府県
                .hist市区町村._Myデータ取得または設定 = objRiyosya.医療情報3_住所_市区町村
                .txt住所１.Text = objRiyosya.医療情報3_住所_その他1

            ElseIf wTag = "薬局" Then
                .txt相談者氏名.Text = objRiyosya.薬局_担当者名
                .txt相談者TEL.TextBox1.Text = objRiyosya.薬局_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = objRiyosya.薬局_郵便番号
                .hist都道府県._Myデータ取得または設定 = objRiyosya.薬局_住所_都道府県
                .hist市区町村._Myデータ取得または設定 = objRiyosya.薬局_住所_市区町村
                .txt住所１.Text = objRiyosya.薬局_住所_その他1

            End If
        End With
    End Sub

    '================================================================================================
    '相談者フリガナ　変換後（ふりがな）
    '================================================================================================
    Private Sub 相談者ふりがな_Converted(ByVal sender As Object, ByVal e As Global.TelmeVik.IMEComp.ConvertedEventArgs) Handles m相談者ふりがな.Converted
        クライアントForm.txt相談者フリガナ.Text &= e.FuriganaString
    End Sub

    '================================================================================================
    '本人氏名フリガナ　変換後（ふりがな）
    '================================================================================================
    Private Sub 本人氏名ふりがな_Converted(ByVal sender As Object, ByVal e As Global.TelmeVik.IMEComp.ConvertedEventArgs) Handles m本人氏名ふりがな.Converted
        クライアントForm.txt本人氏名フリガナ.Text &= e.FuriganaString
    End Sub


    ''' <summary>
    ''' Fills the address fields from a postal-code lookup: zip住所 feeds the consultant address and
    ''' MyYubin1 feeds the person's address.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(ByVal sender As MyYubin, ByVal addr As MyYubin.Yubin_Address)

        'ロード処理中の場合
        If IsData2Screen処理中 = True Then Exit Sub

        With クライアントForm

            If sender.Equals(.zip住所) Then
                .hist都道府県._Myデータ取得または設定 = addr.PrefectureKanji
                .hist市区町村._Myデータ取得または設定 = addr.CityKanji
                .txt住所１.Text = addr.AreaKanji
            Else
                .MyHistoryCombo4._Myデータ取得または設定 = addr.PrefectureKanji
                .MyHistoryCombo1._Myデータ取得または設定 = addr.CityKanji
                .TextBox1.Text = addr.AreaKanji
            End If

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds mViewList and the list. The filter is always the reception-date condition; findStr
    ''' is ignored. Empty keys keep their earlier values, so a later call with no keys reuses the
    ''' last month.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                                  Optional ByVal key1 As String = "", _
                                  Optional ByVal key2 As String = "", _
                                  Optional ByVal key3 As String = "", _
                                  Optional ByVal key4 As String = "", _
                                  Optional ByVal orderStr As String = "")

        ' Resetting the filter here also discards any key filter that InvokeLoadData left in
        ' mFindStr.
        mFindStr = "[受付_日付] >= '{0}'"

        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        Dim orderColm As String = ""

        '表示リストのコレクションの作成
        mViewList = cデータ_基本.MakeList(Of cデータ_苦情処理)(mData.SQL_TblName, _
                            String.Format(mFindStr, Replace(mKey1, "'", "''"), Replace(mKey2, "'", "''"), Replace(mKey3, "'", "''"), Replace(mKey4, "'", "''")), orderStr, orderColm)
        ' The list holds only the entries that Is一覧表示 passes, in mViewList order.
        List2MySelectList()
    End Sub

    ''' <summary>
    ''' Builds one list row of nine columns from a record. The row key is 更新キー. Text is grey for
    ''' hidden records, blue when an answer is needed but the record is not yet processed, and black
    ''' otherwise.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_苦情処理) As cComboData
        Dim buf As cComboData = Nothing
        Dim tmpKey As String = ""
        Dim tmpList(), tmpName, tmpTime, tmpTarget_SyokuinID, tmpSoudansya_name, tmpHonnin_name, tmpTaisyou_Service, tmpSoudanNaiyou, tmpRaiji, tmpkanryouHi As String
        tmpList = Nothing
        tmpName = ""
        tmpTime = ""
        tmpTarget_SyokuinID = ""
        tmpSoudansya_name = ""
        tmpHonnin_name = ""
        tmpTaisyou_Service = ""
        tmpSoudanNaiyou = ""
        tmpRaiji = ""
        tmpkanryouHi = ""

        Dim obj As cデータ_ログイン
        Dim i As Integer

        With data

            ' The date column is the era date, the first character of the weekday in parentheses,
            ' then the hour and minute.
            tmpTime = " " & fc.d日付関係.和暦YMD(.受付_日付, False) & _
                        "(" & Mid(fc.d日付関係.曜日_String(.受付_日付), 1, 1) & ")" & _
                fc.d日付関係.時間HM(.受付_時刻, False)

            tmpName = .連絡区分

            obj = mCashManager.Get職員情報(.受付_担当者ID)
            ' Names are cut by half-width width to 13, then to at most 13 characters, so they fit
            ' the column.
            tmpTarget_SyokuinID = Mid(fc.s文字関係.Mid_半角文字数指定(obj.氏名, 13, False), 1, 13)

            tmpSoudansya_name = Mid(fc.s文字関係.Mid_半角文字数指定(.相談者_氏名, 13, False), 1, 13)
            tmpHonnin_name = Mid(fc.s文字関係.Mid_半角文字数指定(.本人_氏名, 13, False), 1, 13)


            If 9 = fc.ToInt(.苦情対象サービス種類, False) Then
                tmpTaisyou_Service = "その他"
            Else
                tmpTaisyou_Service = cV4_請求_基本.Getサービス種類名称(fc.ToInt(.苦情対象サービス種類, False), en.Getサービス種類名称_オプション.短縮名)
                tmpTaisyou_Service = Replace(tmpTaisyou_Service, "サービス", "")
            End If

            tmpSoudanNaiyou = fc.s文字関係.Mid_半角文字数指定(.問合せ_区分, 18, True)
            If .要回答 = True Then
                tmpRaiji = "要回答"
            Else
                ' Three full-width spaces take the place of the three-character word, so the
                ' middle dot stays in the same position whether the flag is on or off.
                tmpRaiji = "" & "　" & "　" & "　"
            End If
            tmpRaiji = tmpRaiji & "・"
            If .処理済 = True Then
                tmpRaiji = tmpRaiji & "処理済み"
            Else
                tmpRaiji = tmpRaiji & "　" & "　" & "　"
            End If

            If mAdo.isNullDate(.処理済_年月日) = False Then
                tmpkanryouHi = fc.d日付関係.和暦YMD(.処理済_年月日, False)
            End If

            tmpKey = .更新キー

        End With

        tmpList = New String() {tmpTime,
                               tmpName,
                               tmpTarget_SyokuinID,
                               tmpSoudansya_name,
                               tmpHonnin_name,
                               tmpTaisyou_Service,
                               tmpSoudanNaiyou,
                               tmpRaiji,
                               tmpkanryouHi
        }

        ' One x position per column, in the same order as tmpList.
        Dim lPos() As Integer = {4, 172, 225, 316, 408, 507, 588, 695, 797}

        buf = New cComboData("", tmpKey)

        Dim foreColor As Color
        For i = 0 To tmpList.Length - 1
            foreColor = Color.Black
            If data.非表示 = True Then
                foreColor = Color.FromArgb(160, 160, 160)
            Else
                If data.要回答 AndAlso Not data.処理済 Then
                    foreColor = Color.Blue
                End If
            End If
            buf._MyAddItem(tmpList(i), True, foreColor, lPos(i))
        Next

        editLine = buf
    End Function


    Private Sub List2MySelectList()
        Dim i As Integer
        With Me.クライアントForm.lst問合せ
            ' Rows are added in mViewList order, skipping entries that fail Is一覧表示; ToViewIndex
            ' depends on this same filter. The list is then scrolled to the top.
            .ListClear()

            For i = 0 To Me.mViewList.Length - 1
                If Not Is一覧表示(mViewList(i)) Then Continue For
                .ListAdd(editLine(mViewList(i)))
            Next
            ._My行頭Index = 0
            .Refresh()
            .Enabled = (クライアントForm.lst問合せ.List.Count > 0)
        End With

    End Sub

    ''' <summary>
    ''' A record is listed when show-all is ticked or when it is not marked 非表示.
    ''' </summary>
    Private Function Is一覧表示(ByVal d As cデータ_苦情処理) As Boolean
        Return クライアントForm.chk全表示.Checked OrElse d.非表示 = False
    End Function

    ' Maps a row of lst問合せ to its position in mViewList, counting the entries List2MySelectList lists.
    Private Function ToViewIndex(ByVal listIndex As Integer) As Integer
        ' Returns -1 when listIndex is -1 or beyond the number of listed entries, because n is
        ' incremented before each comparison.
        Dim n As Integer = -1
        For i As Integer = 0 To mViewList.Length - 1
            If Is一覧表示(mViewList(i)) Then
                n += 1
                If n = listIndex Then Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Loads one record into mData. Stored keys are updated, but the filter is formatted from the
    ''' arguments themselves, so an omitted key fills its placeholder with an empty string.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
                          Optional ByVal key1 As String = "", _
                          Optional ByVal key2 As String = "", _
                          Optional ByVal key3 As String = "", _
                          Optional ByVal key4 As String = "", _
                          Optional ByVal orderStr As String = "")

        If findStr <> "" Then mFindStr = findStr

        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        ' Single quotes in keys are doubled so they stay inside the quoted literal in the filter.
        mData.LoadData("", String.Format(mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")
    End Sub

    ''' <summary>The time box gives the time alone (on 1900/01/01); the reception time is held on the reception day, as a new entry's is.</summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim isOK As Boolean = MyBase.InvokeScreen2Data()
        ' Runs after the base binding, because that binding sets 受付_時刻 from the time box.
        mData.受付_時刻 = 受付日の時刻(mData.受付_日付, クライアントForm.MyTime2, mData.受付_時刻)
        Return isOK
    End Function

    ''' <summary>The time typed in the time box on the reception day; the bound value when either is empty.</summary>
    Friend Shared Function 受付日の時刻(ByVal 受付日 As Date, ByVal 時刻 As MyTime, ByVal 既定 As Date) As Date
        If "" = 時刻.Text OrElse mAdo.isNullDate(受付日) Then Return 既定
        ' For example, a reception day and a box text of 9:30 give that day at 9:30.
        Return CDate(fc.d日付関係.西暦YMD(受付日) & " " & 時刻.Text)
    End Function

    ''' <summary>
    ''' The base fills the screen first. A record with no 更新キー is then treated as new: the row
    ''' selection is dropped, the date and time become now, the contact kind is set to 電話, and the
    ''' login user is chosen as staff when that user is in the combo.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        Dim obj As cComboData
        With クライアントForm

            ' The source combo is usable only when the record has a user.
            If "" <> mData.FK_利用者 Then
                .cmb利用者基本情報から取得.SelectedIndex = 0
                .cmb利用者基本情報から取得.Enabled = True
            Else
                '未選択.(主に新規作成時)
                .cmb利用者基本情報から取得.Enabled = False
            End If

            If "" = mData.更新キー Then
                .lst問合せ.ListIndex = -1

                .MyDate2._My日付 = fc.d日付関係.当日()
                .MyTime2.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
                .radio連絡区分_電話.Checked = True
                For Each obj In .cmb受付担当.Items
                    If "" <> PropRes.LoginUserId AndAlso PropRes.LoginUserId = obj.内部キー Then
                        .cmb受付担当.SelectedItem = obj
                        Exit For
                    End If
                Next
                ' Cleared so the defaults just applied do not count as unsaved edits.
                IsUpdate = False
            End If

        End With
    End Sub

    ''' <summary>
    ''' Nothing is shown for the user panel on this screen.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        With Me.クライアントForm

        End With
    End Sub

    ''' <summary>
    ''' Updates the list after a save, except while a row or category switch is under way
    ''' (mIs画面切替え直前), when the switching code handles it. A saved hidden record with show-all off
    ''' would leave an empty row, so the screen resets instead.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With mData
            If mIs画面切替え直前 = False Then
                '単なるList上での選択切り替えと単なる保存ボタンの場合

                If mData.非表示 AndAlso クライアントForm.chk全表示.Checked = False Then
                    'その場で空行になる --> どこか選択する必要がある. 
                    クライアントForm_Myプログラム開始()
                Else
                    ' With a valid row selected, the entry and its row are replaced. Otherwise,
                    ' for example a new record with no row, a full reset reloads the list so it
                    ' includes the record.
                    If 0 <= クライアントForm.lst問合せ.ListIndex AndAlso クライアントForm.lst問合せ.ListIndex < mViewList.Length Then
                        Dim obj As cデータ_苦情処理 = New cデータ_苦情処理
                        cデータ_基本.CopyTo(mData, obj)

                        mViewList(ToViewIndex(クライアントForm.lst問合せ.ListIndex)) = obj
                        クライアントForm.lst問合せ.List(クライアントForm.lst問合せ.ListIndex) = editLine(obj)
                        クライアントForm.lst問合せ.Refresh()
                    Else
                        クライアントForm_Myプログラム開始()
                    End If
                End If
            End If

        End With
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        ' On success the screen is reset, which drops the deleted row and returns to browse state.
        Dim rtn As Boolean = MyBase.InvokeDeleteData()
        If rtn = True Then
            クライアントForm_Myプログラム開始()
        End If
        Return rtn
    End Function

    Private Sub クライアントForm_Page遷移ボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    'この処理も　i_共通基本 の中で定義されたカテゴリ別共通リストの表示リストの更新を行うので
    'またもや内容がかぶる部分となる
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        ' The base refresh comes first, then the notification for the control-panel side of the
        ' shared list.
        MyBase.bcカテゴリ別共通リスト_Refresh()

        'カテゴリ別共通リストが継承している i_コントロールパネル側の処理も実行しておく必要がある
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        ' A click in the user list is refused while txt本人氏名 is disabled, which is the browse state
        ' set by クライアントForm_Myプログラム開始. Once editing is allowed, the click passes without the save
        ' check.
        If m利用者リスト.Is利用者リストの実クリック直前 Then
            If クライアントForm.txt本人氏名.Enabled = False Then
                MsgBox("新規ボタンを押すか、データを選択した後、利用者を選択できます")
                isCancel = True
                Exit Sub
            End If
            Exit Sub
        End If

        ' Other switches go through the base, with the flag raised so bc保存成功 leaves the list
        ' untouched.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False

    End Sub


    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)

        ' Sets the record's user and copies the user's name, gender, care level, birth date,
        ' phones and address into the person fields. An unknown user, with an empty PK_Key,
        ' changes nothing.
        Dim ryosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Riyosya)

        If "" = ryosya.PK_Key Then Exit Sub

        With Me.クライアントForm
            mData.FK_利用者 = ryosya.PK_Key

            .txt本人氏名フリガナ.Text = ryosya.simeiKana
            .txt本人氏名.Text = ryosya.simei
            .ComboBox1.SelectedIndex = 0
            Dim a As cComboData
            ' The gender combo is reset to the first item and then moved to the item whose key
            ' matches; if none matches, the first item stays.
            For Each a In .ComboBox1.Items
                If ryosya.seibetu = a.内部キー Then
                    .ComboBox1.SelectedItem = a
                    Exit For
                End If
            Next

            Dim kObj As cCashHokensyo
            ' Insurance data is read as of the end of this month. If that gives no insurer number,
            ' it is read again at a fixed far-off date.
            kObj = ryosya.GetHokensyoInf(fc.d日付関係.月末(fc.d日付関係.当日()), False, "")
            If "" = kObj.HokensyaNo Then
                kObj = ryosya.GetHokensyoInf(#12/31/2099#, False, "")
            End If

            ' The care level stays unselected when there is no care level or no item matches it.
            .cmb要介護度.SelectedIndex = -1
            If "" <> kObj.Yokaigodo Then
                Dim c As cComboData
                For Each c In .cmb要介護度.Items
                    If kObj.Yokaigodo = c.内部キー Then
                        .cmb要介護度.SelectedItem = c
                        Exit For
                    End If
                Next
            End If

            .date生年月日._My日付 = ryosya.birth

            .MyTel1.TextBox1.Text = ryosya.TEL
            .MyTel3.TextBox1.Text = ryosya.TEL_keitai

            ' Resetting to the first item can clear the consultant fields (see its handler). The
            ' combo is then enabled because the record now has a user.
            .cmb利用者基本情報から取得.SelectedIndex = 0
            .cmb利用者基本情報から取得.Enabled = True

            .MyYubin1.TextBox1.Text = ryosya.yubinNo
            .MyHistoryCombo4._Myデータ取得または設定 = ryosya.JusyoKen
            .MyHistoryCombo1._Myデータ取得または設定 = ryosya.JusyoSiku

            .TextBox1.Text = ryosya.JusyoSonota1 & ryosya.JusyoSonota2
        End With

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen shows the user information list as its shared category list.
        Return en.XXリスト表示.利用者情報リスト
    End Function


    ''' <summary>
    ''' Used both for the data instance and for the content box's context menu.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "Z_日常業務_苦情処理"
    ''' <summary>
    ''' {0} is filled with the first day of the selected month as a date string.
    ''' </summary>
    Private mFindStr As String = "[受付_日付] >= '{0}'"

    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""

    ''' <summary>
    ''' Newest first: by reception date, then time. The constructor and the month reset pass this
    ''' value to InvokeMakeList.
    ''' </summary>
    Private mOrderStr As String = "Order By [受付_日付] desc, [受付_時刻] desc"
    ''' <summary>
    ''' The first day of the month whose records are listed, from that day onward.
    ''' </summary>
    Private m選択中_対象年月1日 As Date


    Private mData As cデータ_苦情処理
    ''' <summary>
    ''' The records behind the list, in query order. List rows map into this array through
    ''' ToViewIndex.
    ''' </summary>
    Private mViewList() As cデータ_苦情処理
    Private m表示用List() As cデータ_苦情処理

    Private WithEvents m相談者ふりがな As TelmeVik.IMEComp.Furigana
    Private WithEvents m本人氏名ふりがな As TelmeVik.IMEComp.Furigana

    ''' <summary>
    ''' When True, changes to the month picker are ignored.
    ''' </summary>
    Private mIsEventIgnore As Boolean
    ''' <summary>
    ''' Raised only while a base switch is running, so bc保存成功 knows to skip its list update.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    Private mOld_PK_Riyosya As String = ""

    '----------------------------------------------------------------
End Class
