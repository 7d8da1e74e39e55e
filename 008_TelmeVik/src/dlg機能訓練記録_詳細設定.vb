''' <summary>
''' A modal editor for one functional-training record detail, shown against its training master and
''' the matching detail of a training plan. The caller sets the public fields before showing it. On
''' Load, initControls clones the record into 編集用_機能訓練記録_詳細, finds or builds the plan detail, and
''' sets up the controls. data2screen then fills them, and only after that does s_addHandler attach
''' change tracking. On OK, the values are validated unless the form was cleared, screen2data writes
''' them into the clone, and the clone replaces 機能訓練記録_詳細 for the caller to read. Cancel leaves the
''' public record untouched.
''' </summary>
Public Class dlg機能訓練記録_詳細設定

    ''' <summary>
    ''' Used only as the date part when screen2data turns the start and end time text into full
    ''' date-times.
    ''' </summary>
    Public 対象年月日 As Date

    '初期化時に必須
    Public Is記録データ_クリア As Boolean
    ''' <summary>
    ''' Input record; it is replaced by the edited clone only when OK succeeds, so after Cancel it
    ''' still refers to the object passed in.
    ''' </summary>
    Public 機能訓練記録_詳細 As cデータ_機能訓練記録02_詳細
    Public 機能訓練計画書_基本 As cデータ_提供サービス計画_機能訓練計画01_基本

    '初期化時に作成
    Private 機能訓練計画書_詳細 As cデータ_提供サービス計画_機能訓練計画02_詳細
    Private 編集用_機能訓練記録_詳細 As cデータ_機能訓練記録02_詳細
    Private Is新規 As Boolean        'PK_機能訓練記録_詳細を使うほうが正攻法か？
    Private isUpdate As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A cleared form skips isDataOK, so it saves with no radio checked and is stored as
        ' "1.未実施" with empty results.
        If Is記録データ_クリア Then
            screen2data()
            機能訓練記録_詳細 = 編集用_機能訓練記録_詳細
        Else
            If isDataOK() Then
            Else
                Exit Sub
            End If
            screen2data()
            機能訓練記録_詳細 = 編集用_機能訓練記録_詳細
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close() 'Form が閉じられる
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The confirmation appears only after an edit has fired evValueChanged; an untouched or
        ' just-cleared form closes without asking.
        If isUpdate = True Then
            If vbNo = MsgBox("キャセルしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then Exit Sub
        End If
        Me.DialogResult = DialogResult.Cancel
        Me.Close() 'Form が閉じられる
    End Sub
    Private Sub evBtnクリアClick(sender As Object, e As EventArgs) Handles btnクリア.Click
        If vbNo = MsgBox("記録をクリアします。続行しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then Exit Sub
        ' Clearing the controls fires the change handlers, which set isUpdate to True and the
        ' clear flag to False. The two flags must therefore be reset after this call, not before
        ' it.
        s_clearControl(Me)
        Me.isUpdate = False
        Me.Is記録データ_クリア = True
    End Sub
    Private Sub s_clearControl(ByVal iContainer As Control)
        Dim ctl As Control
        For Each ctl In iContainer.Controls
            ' Controls that contain children are either one of the custom composite inputs, which
            ' are reset through their own properties, or plain containers, which are searched
            ' recursively.
            If 0 < ctl.Controls.Count Then
                If TypeOf ctl Is MyHistoryCombo Then
                    TryCast(ctl, MyHistoryCombo)._Myデータ取得または設定 = ""
                ElseIf TypeOf ctl Is MyTime Then
                    TryCast(ctl, MyTime).Text = ""
                ElseIf TypeOf ctl Is MyDate Then
                    TryCast(ctl, MyDate)._My日付 = Nothing
                Else
                    s_clearControl(ctl)
                End If
            Else
                If TypeOf ctl Is TextBox Then
                    TryCast(ctl, TextBox).Text = ""
                ElseIf TypeOf ctl Is RadioButton Then
                    TryCast(ctl, RadioButton).Checked = False
                ElseIf TypeOf ctl Is CheckBox Then
                    TryCast(ctl, CheckBox).Checked = False
                ElseIf TypeOf ctl Is ComboBox Then
                    Dim cmb As ComboBox = TryCast(ctl, ComboBox)
                    ' A DropDownList combo has no free text, so it is reset to its first item; in
                    ' this form, that item is the blank entry.
                    If ComboBoxStyle.DropDownList = cmb.DropDownStyle Then
                        cmb.SelectedIndex = 0
                    Else
                        cmb.Text = ""
                    End If
                End If
            End If
        Next
    End Sub


#Region "*********************************** コントロール設定  ***********************************"

    Private Sub GL_dlg機能訓練記録_詳細設定_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Handlers are attached last so that loading values into the controls does not mark the
        ' form as edited.
        initControls()
        data2screen()
        s_addHandler()
    End Sub

    Private Sub initControls()
        編集用_機能訓練記録_詳細 = 機能訓練記録_詳細.Clone

        ' A record counts as new when it has no primary key yet or no status. A new record with no
        ' reporter defaults to the logged-in user.
        Is新規 = (0 = 編集用_機能訓練記録_詳細.PK_機能訓練記録_詳細 OrElse "" = 編集用_機能訓練記録_詳細.実施状況)
        If Is新規 Then
            If "" = 編集用_機能訓練記録_詳細.報告者 Then 編集用_機能訓練記録_詳細.報告者 = LoginUserId
        End If

        If 機能訓練計画書_基本 IsNot Nothing Then
            ' Looks for the plan detail whose PK equals the record's FK; the first match wins.
            For Each c As cデータ_提供サービス計画_機能訓練計画02_詳細 In 機能訓練計画書_基本.mListデータ_詳細.ToArray
                If c.PK_機能訓練計画書_詳細 = 編集用_機能訓練記録_詳細.FK_機能訓練計画書_詳細 Then
                    機能訓練計画書_詳細 = c
                    Exit For
                End If
            Next
        End If
        ' With no matching plan detail, a placeholder is built. It holds "---" as the target for
        ' each unit the master defines and "" otherwise, so the target labels show "---" where a
        ' result is expected but no plan value exists.
        If 機能訓練計画書_詳細 Is Nothing Then
            機能訓練計画書_詳細 = New cデータ_提供サービス計画_機能訓練計画02_詳細
            With 機能訓練計画書_詳細
                .目標_強度 = IIf("" <> 機能訓練記録_詳細._p機能訓練マスター.単位_強度, "---", "")
                .目標_量 = IIf("" <> 機能訓練記録_詳細._p機能訓練マスター.単位_量, "---", "")
                .目標_セット = IIf("" <> 機能訓練記録_詳細._p機能訓練マスター.単位_セット, "---", "")
            End With
        End If


        cmb目標_強度.MaxLength = 10
        cmb目標_量.MaxLength = 10
        cmb目標_セット数.MaxLength = 10
        cmb目標_強度.Items.Add("")
        cmb目標_量.Items.Add("")
        cmb目標_セット数.Items.Add("")
        ' Gives 102 items per combo: the blank at index 0, then 0 to 100.
        For i As Integer = 0 To 100
            cmb目標_強度.Items.Add(i)
            cmb目標_量.Items.Add(i)
            cmb目標_セット数.Items.Add(i)
        Next
        cmb目標_強度.SelectedIndex = 0
        cmb目標_量.SelectedIndex = 0
        cmb目標_セット数.SelectedIndex = 0
        cmb目標_強度.DropDownHeight = 150
        cmb目標_量.DropDownHeight = 150
        cmb目標_セット数.DropDownHeight = 150

        ' Each Borg entry uses the same string as key and display text. The blank first entry is
        ' the fallback when a saved value matches nothing.
        For Each s As String In _
            {"", "6 :安静", "7 :非常に楽", "8 :", "9 :かなり楽", "10:", "11:楽に感じる", "12:", "13:ややきつい", "14:", "15:きつい", "16:", "17:かなりきつい", "18:", "19:非常にきつい", "20:もうだめ"}
            Dim c As cComboData = New cComboData(s, s)
            cmbボルグスケール.Items.Add(c)
        Next

        For Each s As String In {"", "可", "不可", "良"}
            Dim c As cComboData = New cComboData(s, s)
            cmb達成度.Items.Add(c)
        Next


        txt特記事項.MaxLength = 320

        s_visible実施結果やボルグスケールなど()

        ' Any status that converts to 1 or less is replaced with "2.実施", so data2screen, which
        ' compares the converted status with 2 and 3, preselects the 実施 radio.
        If 1 >= fc.ToInt(編集用_機能訓練記録_詳細.実施状況, False) Then 編集用_機能訓練記録_詳細.実施状況 = "2.実施"
        Me.MyCombo職員情報1._InitCombo()
        If Is新規 Then
            Me.MyCombo職員情報1._Selected職員Key = LoginUserId
        Else
            Me.MyCombo職員情報1._Selected職員Key = 編集用_機能訓練記録_詳細.報告者
        End If

        ' The reporter can be changed only when the login id is exactly "admin". The editable
        ' check below compares it lower-cased.
        MyCombo職員情報1.Enabled = "admin" = LoginUserId

        s_set有効_無効Byログインユーザ()
    End Sub

    Private Sub s_set有効_無効Byログインユーザ()
        Dim e1 As Boolean = False
        ' Editing is allowed for a new record, for the record's own reporter, or for admin.
        ' Otherwise every input panel, the Clear button and OK are disabled, so the dialog can
        ' only be cancelled.
        If Is新規 OrElse LoginUserId = 編集用_機能訓練記録_詳細.報告者 Then
            '新規、また、本人なら変更可
            e1 = True
        ElseIf "admin" = LCase(LoginUserId) Then
            '管理者は変更可
            e1 = True
        Else

            'それ以外は変更不可
            e1 = False
        End If

        Me.Panel7.Enabled = e1
        Me.Panel9.Enabled = e1
        Me.Panel11.Enabled = e1
        Me.Panel13.Enabled = e1
        Me.pnlボルグスケール.Enabled = e1
        Me.pnl達成度.Enabled = e1
        Me.pnlメモ.Enabled = e1

        Me.btnクリア.Enabled = e1
        Me.OK_Button.Enabled = e1
    End Sub


    ''' <summary>
    ''' 計画書（マスター or 個人）の設定に従い、実施状況や達成度、ボルグスケールの入力有無を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_visible実施結果やボルグスケールなど()
        With 機能訓練記録_詳細
            ' Input is shown when any plan target or any master unit is non-blank. Each result
            ' combo also needs its own master unit, so a field with no unit stays hidden even when
            ' the others show.
            Dim i入力項目を表示 As Boolean = ("" <> 機能訓練計画書_詳細.目標_強度 OrElse "" <> 機能訓練計画書_詳細.目標_量 OrElse "" <> 機能訓練計画書_詳細.目標_セット _
                OrElse "" <> ._p機能訓練マスター.単位_強度 OrElse "" <> ._p機能訓練マスター.単位_量 OrElse "" <> ._p機能訓練マスター.単位_セット)

            Dim cld1 As Color = Color.FromArgb(&H80, &H80, &H80)

            Me.cmbボルグスケール.Visible = ._p機能訓練マスター.ボルグスケールを表示する

            Me.cmb目標_強度.Visible = (i入力項目を表示 AndAlso "" <> ._p機能訓練マスター.単位_強度)
            Me.lbl単位_強度.Visible = i入力項目を表示
            Me.lbl目標_強度.Visible = True  '機能訓練計画書_詳細か機能訓練マスター X 項目＝計画書_詳細　＞　項目＝機能訓練マスタ　＞　対象外

            Me.cmb目標_量.Visible = (i入力項目を表示 AndAlso "" <> ._p機能訓練マスター.単位_量)
            Me.lbl単位_量.Visible = i入力項目を表示
            Me.lbl目標_量.Visible = True

            Me.cmb目標_セット数.Visible = (i入力項目を表示 AndAlso "" <> ._p機能訓練マスター.単位_セット)
            Me.lbl単位_セット.Visible = i入力項目を表示
            Me.lbl目標_セット.Visible = True

            ' A hidden input gets a greyed caption and an added "入力設定：無" label at the combo's left
            ' edge, 8 pixels from the top of its parent.
            If Not cmbボルグスケール.Visible Then
                lblボルグスケール.ForeColor = cld1
                Dim lbl1 = f_createLabel非表示(cld1)
                cmbボルグスケール.Parent.Controls.Add(lbl1)
                lbl1.Location = New Point(cmbボルグスケール.Left, 8)
            End If

            If Not i入力項目を表示 Then
                lbl目標回数.ForeColor = cld1
                Dim lbl1 = f_createLabel非表示(cld1)
                lbl目標_強度.Parent.Controls.Add(lbl1)
                lbl1.BringToFront()
                lbl1.Location = New Point(cmb目標_強度.Left, 8)

                lbl実施回数.ForeColor = cld1
                lbl1 = f_createLabel非表示(cld1)
                cmb目標_強度.Parent.Controls.Add(lbl1)
                lbl1.Location = New Point(cmb目標_強度.Left, 8)
            End If

        End With
    End Sub

    Private Function f_createLabel非表示(ByVal i文字色 As Color) As Label
        Dim lbl1 As Label = New Label
        With lbl1
            .Text = "入力設定：無"
            .ForeColor = i文字色
            .Visible = True
        End With
        Return lbl1
    End Function


    ''' <summary>
    ''' 更新フラグの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_addHandler()
        AddHandler radio実施.CheckedChanged, AddressOf evValueChanged
        AddHandler radio中止.CheckedChanged, AddressOf evValueChanged
        ' Every editable input, including the inner text boxes of both time controls, feeds the
        ' same handler, so any change marks the form as updated.
        AddHandler hist中止理由._MyTextChanged, AddressOf evValueChanged
        AddHandler tim開始時刻.TextBox1.TextChanged, AddressOf evValueChanged
        AddHandler tim終了時刻.TextBox1.TextChanged, AddressOf evValueChanged
        AddHandler cmb目標_強度.TextChanged, AddressOf evValueChanged
        AddHandler cmb目標_量.TextChanged, AddressOf evValueChanged
        AddHandler cmb目標_セット数.TextChanged, AddressOf evValueChanged
        AddHandler cmbボルグスケール.SelectedIndexChanged, AddressOf evValueChanged
        AddHandler txt特記事項.TextChanged, AddressOf evValueChanged
        AddHandler cmb達成度.SelectedIndexChanged, AddressOf evValueChanged

    End Sub
    Private Sub evValueChanged(sender As Object, e As EventArgs)
        Me.isUpdate = True
        ' Any edit after Clear cancels the cleared state, so OK validates again.
        Me.Is記録データ_クリア = False

        ' In debug builds, holding Shift while choosing an achievement other than blank or "不可"
        ' copies the plan targets into the result combos, skipping "---" placeholders.
        If sender.Equals(cmb達成度) Then
            If fc._IsDebug() Then
                Dim str = DirectCast(cmb達成度.SelectedItem, cComboData).内部キー
                If My.Computer.Keyboard.ShiftKeyDown Then
                    If 機能訓練計画書_詳細 IsNot Nothing AndAlso "" <> str AndAlso "不可" <> str Then
                        If "---" <> 機能訓練計画書_詳細.目標_強度 Then Me.cmb目標_強度.Text = 機能訓練計画書_詳細.目標_強度
                        If "---" <> 機能訓練計画書_詳細.目標_量 Then Me.cmb目標_量.Text = 機能訓練計画書_詳細.目標_量
                        If "---" <> 機能訓練計画書_詳細.目標_セット Then Me.cmb目標_セット数.Text = 機能訓練計画書_詳細.目標_セット
                    End If
                End If
            End If
        End If
    End Sub


#End Region

#Region "*********************************** 読み込み  ***********************************"
    Private Sub data2screen()

        With 編集用_機能訓練記録_詳細

            Me.MyCombo職員情報1._Selected職員Key = .報告者

            Me.lblカテゴリ1.Text = ._p機能訓練マスター.カテゴリ1
            Me.lblカテゴリ2.Text = ._p機能訓練マスター.カテゴリ2
            Dim s_name As String = ._p機能訓練マスター.訓練内容名
            ' An inactive master item is prefixed "*無効* " before the name is passed with a width
            ' of 74 for the label.
            If Not ._p機能訓練マスター.有効フラグ Then s_name = "*無効* " & s_name
            Me.lbl訓練内容.Text = fc.s文字関係.Mid_半角文字数指定(s_name, 74, True)
            Me.txtメニューの特記.Text = fc.s文字関係.DecodeChar(._p機能訓練マスター.特記事項, True)
            Me.txt個人の特記.Text = fc.s文字関係.DecodeChar(機能訓練計画書_詳細.特記事項, True)

            ' If the status converts to neither 2 nor 3, both radios stay unchecked, and isDataOK
            ' will then block OK.
            Me.radio実施.Checked = 2 = fc.ToInt(.実施状況, False)
            Me.radio中止.Checked = 3 = fc.ToInt(.実施状況, False)
            ' The history combo is loaded before its value is set; screen2data calls the matching
            ' save method with the same empty argument.
            hist中止理由._Myデータ読込み("")
            hist中止理由._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.中止理由, True)

            If Not isNullDate(.開始時刻) Then Me.tim開始時刻.Text = fc.d日付関係.時間HM(.開始時刻, False)
            If Not isNullDate(.終了時刻) Then Me.tim終了時刻.Text = fc.d日付関係.時間HM(.終了時刻, False)
            ' The cmb目標_* combos hold the recorded results, while the lbl目標_* labels show the plan
            ' targets next to them.
            Me.cmb目標_強度.Text = .結果_強度
            Dim i1 As Integer = 12
            Me.lbl単位_強度.Text = fc.s文字関係.Mid_半角文字数指定(._p機能訓練マスター.単位_強度, i1, True)
            Me.lbl単位_目標_強度.Text = Me.lbl単位_強度.Text
            Me.lbl目標_強度.Text = Me.機能訓練計画書_詳細.目標_強度

            Me.cmb目標_量.Text = .結果_量
            Me.lbl単位_量.Text = fc.s文字関係.Mid_半角文字数指定(._p機能訓練マスター.単位_量, i1, True)
            Me.lbl単位_目標_量.Text = Me.lbl単位_量.Text
            Me.lbl目標_量.Text = Me.機能訓練計画書_詳細.目標_量

            Me.cmb目標_セット数.Text = .結果_セット
            Me.lbl単位_セット.Text = fc.s文字関係.Mid_半角文字数指定(._p機能訓練マスター.単位_セット, i1, True)
            Me.lbl単位_目標_セット.Text = Me.lbl単位_セット.Text
            Me.lbl目標_セット.Text = Me.機能訓練計画書_詳細.目標_セット

            ' The saved value is matched by internal key. When nothing matches, index 0, the blank
            ' entry, is selected, so screen2data always finds a SelectedItem.
            For Each c1 As cComboData In Me.cmbボルグスケール.Items
                If c1.内部キー = .ボルグスケール Then
                    Me.cmbボルグスケール.SelectedItem = c1
                    Exit For
                End If
            Next
            If Me.cmbボルグスケール.SelectedItem Is Nothing Then Me.cmbボルグスケール.SelectedIndex = 0

            For Each c1 As cComboData In Me.cmb達成度.Items
                If c1.内部キー = .達成度 Then
                    Me.cmb達成度.SelectedItem = c1
                    Exit For
                End If
            Next
            If Me.cmb達成度.SelectedItem Is Nothing Then Me.cmb達成度.SelectedIndex = 0


            Me.txt特記事項.Text = fc.s文字関係.DecodeChar(.特記事項, True)

        End With
    End Sub

#End Region

#Region "*********************************** データチェック  ***********************************"
    ''' <summary>
    ''' Returns False after showing the first failing message. The first two checks run for every
    ''' save, and the time and result checks only run when 実施 is chosen.
    ''' </summary>
    Private Function isDataOK() As Boolean

        If radio実施.Checked OrElse radio中止.Checked Then
        Else
            MsgBox("実施か中止を選択してください。")
            Return False
        End If

        If "" = Me.MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください。")
            Return False
        End If

        If radio実施.Checked Then

            ' The order of the times is checked only when both texts parse; a missing or
            ' unparsable time passes.
            If IsDate(tim開始時刻.Text) AndAlso IsDate(tim終了時刻.Text) Then
                If CDate(tim開始時刻.Text) > CDate(tim終了時刻.Text) Then
                    MsgBox("開始時刻 ＞ 終了時刻です。")
                    Return False
                End If
            End If

            ' A result is required when its combo is visible and its plan label is non-empty. For
            ' example, with a placeholder target of "---" and a master unit for intensity, a blank
            ' intensity result is rejected.
            If Me.cmb目標_強度.Visible AndAlso "" <> Me.lbl目標_強度.Text AndAlso "" = Me.cmb目標_強度.Text Then
                MsgBox("実施回数(" & Me.lbl単位_強度.Text & ")を入力してください。")
                Return False
            End If
            If Me.cmb目標_量.Visible AndAlso "" <> Me.lbl目標_量.Text AndAlso "" = Me.cmb目標_量.Text Then
                MsgBox("実施回数(" & Me.lbl単位_量.Text & ")を入力してください。")
                Return False
            End If
            If Me.cmb目標_セット数.Visible AndAlso "" <> Me.lbl目標_セット.Text AndAlso "" = Me.cmb目標_セット数.Text Then
                MsgBox("実施回数(" & Me.lbl単位_セット.Text & ")を入力してください。")
                Return False
            End If

        End If

        Return True

    End Function
#End Region

#Region "*********************************** 保存  ***********************************"

    Private Sub screen2data()

        With 編集用_機能訓練記録_詳細

            .報告者 = Me.MyCombo職員情報1._Selected職員Key

            ' The status defaults to "1.未実施" and is overwritten only by a checked radio, which is
            ' how a cleared form gets saved.
            .実施状況 = "1.未実施"
            If Me.radio実施.Checked Then
                .実施状況 = "2.実施"
            ElseIf Me.radio中止.Checked Then
                .実施状況 = "3.中止"
            End If

            .中止理由 = ""
            ' A stop reason is kept only for 中止; any other status stores an empty reason.
            If Me.radio中止.Checked Then .中止理由 = Me.hist中止理由._Myデータ取得または設定

            .開始時刻 = Nothing
            If IsDate(tim開始時刻.Text) Then
                ' The time text is joined to the target date's year-month-day, so "09:30" on the
                ' target date becomes 9:30 that day. Text that does not parse leaves the time as
                ' Nothing.
                .開始時刻 = CDate(fc.d日付関係.西暦YMD(Me.対象年月日) & " " & tim開始時刻.Text)
            End If
            .終了時刻 = Nothing
            If IsDate(tim終了時刻.Text) Then
                .終了時刻 = CDate(fc.d日付関係.西暦YMD(Me.対象年月日) & " " & tim終了時刻.Text)
            End If
            .結果_強度 = cmb目標_強度.Text
            .結果_量 = cmb目標_量.Text
            .結果_セット = cmb目標_セット数.Text

            ' DirectCast needs a selected item; data2screen guarantees one by falling back to
            ' index 0.
            .ボルグスケール = DirectCast(cmbボルグスケール.SelectedItem, cComboData).内部キー
            .達成度 = DirectCast(cmb達成度.SelectedItem, cComboData).内部キー

            ' The inverse of the DecodeChar call in data2screen, so the note survives a load and
            ' save unchanged.
            .特記事項 = fc.s文字関係.EncodeChar(txt特記事項.Text, True)

            Me.hist中止理由._Myデータ保存("")

        End With

    End Sub

#End Region

End Class
