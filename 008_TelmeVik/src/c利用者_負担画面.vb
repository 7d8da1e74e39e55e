' Backs a screen for a user's burden-reduction records. It fills a list of the selected user's
' records, loads the clicked record into the shared mData object, validates it in IsDataOK and
' saves or deletes it through the base class. Radio-button handlers rebuild which controls are
' shown or enabled for each 制度 choice. Two flags coordinate the flow: mIs画面切替え直前 stops bc保存成功 from
' rebuilding the screen during a list switch, and mIsInvokeData2Screen tells クライアントForm_Click制度 it
' is replaying a loaded record rather than a user click. After a save or delete that succeeds,
' c利用者_公費画面.変更後の請求再計算処理 is called outside debug mode.
Option Explicit On
Option Strict Off
Imports System.Reflection

Partial Public Class c利用者_負担画面
    Inherits c画面_基本

    ''' <summary>
    ''' Declared WithEvents, but most of its handlers are attached by hand in AddHandler_Sub.
    ''' クライアントForm_Nothing sets it to Nothing, which is why クライアントForm_最小化 checks for Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_負担額減額画面
    Public Const DB_TBL_NAME As String = "T_利用者情報_負担額"
    ''' <summary>
    ''' The single record being edited. Loading, clearing, validating and saving all work on this
    ''' one object, so every method that touches it shares its state.
    ''' </summary>
    Private mData As cデータ_利用者_負担
    ''' <summary>
    ''' Cached rows in the same order as the list control, so list index i refers to mViewList(i).
    ''' クライアントForm_My負担額減額リストClicking relies on this.
    ''' </summary>
    Private mViewList() As cデータ_利用者_負担
    '============================================================================================================================================
    Public Sub New()

        クライアントForm = New f利用者_負担額減額画面()

        初期処理前_コントロール非表示()

        ' Handlers are attached before the form is given to Run, so the first visibility or radio
        ' events are already routed here.
        AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The control list comes from the base class and is passed with DB_TBL_NAME into the data
        ' object, which then knows which controls and table it serves.
        Dim iList As List(Of cItemData) = MyBase.CreateControlList
        mData = New cデータ_利用者_負担(iList, DB_TBL_NAME)

    End Sub
    ''' <summary>
    ''' Rebuilds the whole screen for the currently selected user. It clears data, reloads the list,
    ''' refills the insured-number combo, then resets visibility and enabled states. Saving,
    ''' deleting and switching users all end up here.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        Call MyBase.InvokeClearData()

        Me.クライアントForm.lst負担額減額.ListIndex = -1

        ' Controls are enabled only when a user is selected, that is, when Selected利用者Key is not
        ' empty.
        Call Me.InvokeEnabledControls(mData.ItemList, mFirstCare_共通情報.Selected利用者Key <> "")
        ' The user key goes in as key1 for {0}. The order string is stored, so later
        ' InvokeMakeList calls with an empty orderStr keep this order.
        Call Me.InvokeMakeList("[FK_利用者] = '{0}'", _
                                mFirstCare_共通情報.Selected利用者Key, "", "", "", _
                                "[有効期間_終了] Desc, [有効期間_開始] Desc")

        ' InvokeClearData already sets FK_利用者. It is set again after InvokeMakeList, so any new
        ' record still belongs to the shown user.
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

        Dim ワークリストMC被保険者番号() As cComboData = Me.makeCmb被保険者番号
        Dim Data As cComboData
        With Me.クライアントForm.cmb被保険者番号
            .Items.Clear()
            ' A blank first entry lets the combo show no selection when no number matches
            ' mData.被保険者番号.
            .Items.Add(New cComboData("", ""))
            For Each Data In ワークリストMC被保険者番号
                .Items.Add(Data)
                If Data.内部キー = mData.被保険者番号 Then
                    .SelectedItem = Data
                End If
            Next
        End With

        Dim wControlList As List(Of Control) = Nothing
        Call Me.初期処理前_コントロール全表示(wControlList)

        ' Both insurer combos are hidden here even though the previous line shows everything, so
        ' they are never visible on this screen after start.
        Me.クライアントForm.cmb保険者番号.Parent.Visible = False
        Me.クライアントForm.cmb被保険者番号.Parent.Visible = False

        ' The screen starts with all controls disabled. A list click or the new button is needed
        ' before editing.
        Call Me.初期状態_コントロール全有効化(False)

        ' The list panel is disabled when the user has no records, so it cannot be clicked while
        ' empty.
        Me.クライアントForm.lst負担額減額.Parent.Enabled = (Me.クライアントForm.lst負担額減額.List.Count > 0)

        Call Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Call Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' After the base new-record handling, empty fields get default radio choices. RadioButton10 is
    ''' set for an empty 小数点以下の調整方法, and RadioButton14 is set for an empty 軽減額の算定方法 only when
    ''' fc.Is施設系 is False.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        Call MyBase.Click_新規ボタン(sender, e)

        If "" = mData.小数点以下の調整方法 Then Me.クライアントForm.RadioButton10.Checked = True
        If "" = mData.軽減額の算定方法 Then
            If Not fc.Is施設系 Then
                Me.クライアントForm.RadioButton14.Checked = True
            End If
        End If

        ' The delete button is turned off when the new-record dialog closed with success, since
        ' the new record is not yet in the list.
        If Me.m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.成功 Then
            Call Me.SetForm削除ボタン(False)
        End If

    End Sub

    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            ' Copying into a new record is offered only while a list row is selected. ListIndex is
            ' -1 when none is selected.
            Return (Me.クライアントForm.lst負担額減額.ListIndex >= 0)
        End Get
    End Property
    ''' <summary>
    ''' Forwards only isEnable to the base class. The ignore-list argument is accepted but not
    ''' passed on.
    ''' </summary>
    Public Overrides Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean, _
                                                    Optional ByVal i無視するコントロールリスト() As Control = Nothing)
        With Me.クライアントForm
            MyBase.初期状態_コントロール全有効化(isEnable)
        End With
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' Returns False at the first failing check, after showing a message and usually focusing the
    ''' offending control. The order is: 制度 present, both validity dates present, start not after
    ''' end, at least one 種類 flag set, a ratio for every 制度 except those starting with "4", 助成費の支給方法
    ''' present, then range checks by the first character of 制度.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With mData

            If .制度 = "" Then
                Call PropMsg.Show("6202", MsgBoxStyle.OkOnly, "制度")
                Return False
            End If
            If mAdo.isNullDate(.有効期間_開始) Then
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "有効期間(開始)")
                Me.クライアントForm.date有効期間_開始.Focus()
                Return False
            End If
            If mAdo.isNullDate(.有効期間_終了) Then
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "有効期間(終了)")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If
            If .有効期間_開始 > .有効期間_終了 Then
                Call PropMsg.Show("7031", MsgBoxStyle.OkOnly, "")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            ' Finds the service-type flags by reflection rather than by name. A field qualifies
            ' when its name starts with "種類", has two digits next and then an underscore, as in
            ' "種類03_xxx". Type.GetFields without binding flags returns only public fields.
            Dim isOK種類 As Boolean = False
            Dim Fld As FieldInfo
            For Each Fld In mData.GetType.GetFields
                If "種類" = Mid(Fld.Name, 1, 2) AndAlso _
                    fc.s文字関係.Is全部数字(Mid(Fld.Name, 3, 2)) AndAlso _
                    "_" = Mid(Fld.Name, 5, 1) Then

                    ' CBool turns the field value into the flag. One True flag is enough to pass,
                    ' so the loop stops there.
                    If CBool(Fld.GetValue(mData)) Then
                        isOK種類 = True
                        Exit For
                    End If
                End If
            Next

            If Not isOK種類 Then
                Call PropMsg.Show("7041", MsgBoxStyle.OkOnly, "")
                Me.クライアントForm.CheckBox1.Focus()
                Return False
            End If

            ''先ず、一般的なNULL入力チェック

            ''給付方法
            If Mid(mData.制度, 1, 1) <> "4" Then
                ' 制度 values starting with "4" need no ratio, because クライアントForm_Click制度 hides the
                ' ratio textbox for RadioButton4.
                If mData.利用者負担割合_小数点付き = "" Then
                    Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, Me.クライアントForm.lbl給付方法.Text)
                    Me.クライアントForm.txt割合_小数点付き.Focus()
                    Return False
                End If
            End If

            ''助成費の支給方法
            If .助成費の支給方法 = "" Then
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, _
                                            "助成費の支給方法")
                Return False
            End If

            ''==============================================================================================================
            ''次に、範囲チェック
            ''制度ごとの範囲チェック

            ''給付方法
            If Mid$(mData.制度, 1, 1) = "1" Then
                ' 制度 "1" accepts a ratio from 0 to 10 inclusive. Val reads leading digits, so
                ' "10.0" passes and "10.5" fails.
                If (0 > Val(mData.利用者負担割合_小数点付き)) OrElse (Val(mData.利用者負担割合_小数点付き) > 10) Then

                    MsgBox("利用者負担割合は、0%～10%の範囲を指定して下さい")
                    Me.クライアントForm.txt割合_小数点付き.Focus()
                    Return False

                End If
            End If

            If Mid$(mData.制度, 1, 1) = "3" Then
                ' 制度 "3" needs more than 90 and at most 100. For example 90 is rejected while 90.5
                ' and 100 pass.
                If (90 >= Val(mData.利用者負担割合_小数点付き)) OrElse (Val(mData.利用者負担割合_小数点付き) > 100) Then
                    Call PropMsg.Show("7035", MsgBoxStyle.OkOnly, Me.クライアントForm.lbl給付方法.Text)
                    Me.クライアントForm.txt割合_小数点付き.Focus()
                    Return False
                End If
            End If
            If Mid$(mData.制度, 1, 1) = "2" Then
                ' 制度 "2" rejects any decimal point before the range test, so "50.0" fails even
                ' though its value is whole.
                If InStr(mData.利用者負担割合_小数点付き, ".") > 0 Then
                    MsgBox(Me.クライアントForm.lbl給付方法.Text & "は整数で入力してください。")
                    Me.クライアントForm.txt割合_小数点付き.Focus()
                    Return False
                End If
                If (0 <= fc.ToInt(mData.利用者負担割合_小数点付き, False) AndAlso fc.ToInt(mData.利用者負担割合_小数点付き, False) <= 100) Then
                Else
                    MsgBox(Me.クライアントForm.lbl給付方法.Text & "は0%～100%の範囲を指定してください。")
                    Me.クライアントForm.txt割合_小数点付き.Focus()
                    Return False
                End If

                ' Both social-welfare reduction rates must be within 0 to 100 inclusive, checked
                ' only for 制度 "2".
                If (0 <= mData.社福_食費のみ_軽減率 AndAlso mData.社福_食費のみ_軽減率 <= 100) Then
                Else
                    MsgBox(Me.クライアントForm.Label7.Text & "は0～100の範囲を指定してください。")
                    Me.クライアントForm.num社福_食費のみ_軽減率.Focus()
                    Return False
                End If
                If (0 <= mData.社福_居住費のみ_軽減率 AndAlso mData.社福_居住費のみ_軽減率 <= 100) Then
                Else
                    MsgBox(Me.クライアントForm.Label6.Text & "は0～100の範囲を指定してください。")
                    Me.クライアントForm.num社福_居住費のみ_軽減率.Focus()
                    Return False
                End If
                ' For 制度 "2" at least one of the ratio and the two rates must be nonzero. All
                ' three at 0 is rejected.
                If 0 = fc.ToInt(mData.利用者負担割合_小数点付き, False) AndAlso _
                    0 = mData.社福_食費のみ_軽減率 AndAlso _
                    0 = mData.社福_居住費のみ_軽減率 Then
                    MsgBox(Me.クライアントForm.lbl給付方法.Text & "・" & _
                                Me.クライアントForm.Label7.Text & "・" & _
                                Me.クライアントForm.Label6.Text & _
                                    " のいずれかを設定してください。")
                    Me.クライアントForm.txt割合_小数点付き.Focus()
                    Return False

                End If
            End If

        End With

        Return True
    End Function

    ''' <summary>
    ''' Handles VisibleChanged, so the category list is shown while the form is visible and hidden
    ''' when it is not.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.クライアントForm Is Nothing Then Exit Sub

        If Me.クライアントForm.Visible Then
            Call Me.カテゴリ別共通リスト_通常表示()
        Else
            Call Me.カテゴリ別共通リスト_非表示()
        End If

    End Sub

    ''' <summary>
    ''' True only while the base class handles a list switch. bc保存成功 reads it and skips rebuilding
    ''' the screen, which would otherwise reset the list mid-switch.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Runs before the list moves to another row. The base Clicking may save pending edits; if that
    ''' save succeeded, the current row is updated in place from mData rather than reloading the
    ''' whole list.
    ''' </summary>
    Private Sub クライアントForm_My負担額減額リストClicking(ByVal sender As MyButton, _
                                                            ByRef isCancel As Boolean, _
                                                            ByRef obj As cComboData)
        With Me.クライアントForm

            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False

            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                If .lst負担額減額.ListIndex >= 0 Then
                    ' mData and the cached entry at the current index go to cデータ_基本.CopyTo, and
                    ' the row text is rebuilt from mData. The list then shows the saved values
                    ' while the index-to-mViewList mapping stays intact.
                    cデータ_基本.CopyTo(mData, mViewList(.lst負担額減額.ListIndex))
                    .lst負担額減額.List(.lst負担額減額.ListIndex) = Me.editLine(mData)
                End If
            End If
            .lst負担額減額.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Loads the clicked record by filtering on 更新キー with the row's 内部キー, copies it to the screen
    ''' and enables all controls for editing.
    ''' </summary>
    Private Sub クライアントForm_My負担額減額リストClick(ByVal Index As Integer, _
                                                        ByRef obj As cComboData)
        With Me.クライアントForm

            Call Me.InvokeLoadData("[更新キー] = '{0}'", _
                                    obj.内部キー, "", "", "", "")
            ' Setting the flag first makes the replayed 制度 handler treat the change as loading, so
            ' saved checkbox values are not cleared.
            mIsInvokeData2Screen = True
            Call Me.InvokeData2Screen()

            Call MyBase.初期状態_コントロール全有効化(True)

        End With

    End Sub

    ''' <summary>
    ''' The selection is cleared after copying, so the new record is not tied to the source row and
    ''' Is新規作成時のダイアログで複写を有効にする returns False until another row is clicked.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With Me.クライアントForm
            .lst負担額減額.ListIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' True while InvokeData2Screen replays クライアントForm_Click制度. In that mode checkboxes keep their
    ''' loaded values, the branch logic always runs and IsUpdate is reset at the end.
    ''' </summary>
    Private mIsInvokeData2Screen As Boolean
    ''' <summary>
    ''' Shared Click handler for the 制度 radios 1, 2, 3, 4 and 9. It also runs from InvokeData2Screen
    ''' with e = Nothing. It relabels the ratio field, sets which service checkboxes may be ticked
    ''' and shows or hides RadioButton7 and GroupBox7 for each 制度.
    ''' </summary>
    Private Sub クライアントForm_Click制度(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iRadio As RadioButton = sender

        With Me.クライアントForm
            ' The ratio label, unit and textbox are hidden only for RadioButton4, which matches
            ' IsDataOK skipping the ratio check for 制度 "4".
            .lbl給付方法.Visible = (Not iRadio.Equals(.RadioButton4))
            .lbl単位.Visible = (Not iRadio.Equals(.RadioButton4))
            .txt割合_小数点付き.Visible = (Not iRadio.Equals(.RadioButton4))

            Dim FrCheckbox() As System.Windows.Forms.CheckBox = {.CheckBox1, _
                                                                 .CheckBox2, _
                                                                 .CheckBox3, _
                                                                 .CheckBox4, _
                                                                 .CheckBox5, _
                                                                 .CheckBox6, _
                                                                 .CheckBox7, _
                                                                 .CheckBox8, _
                                                                 .CheckBox9, _
                                                                 .CheckBox10, _
                                                                 .CheckBox11, _
                                                                 .CheckBox12, _
                                                                 .CheckBox13, _
                                                                 .CheckBox14, _
                                                                 .CheckBox15, _
                                                                 .CheckBox16, _
                                                                 .CheckBox17, _
                                                                 .CheckBox18, _
                                                                 .CheckBox19, _
                                                                 .CheckBox20, _
                                                                 .CheckBox21, _
                                                                 .CheckBox22, _
                                                                 .CheckBox23, _
                                                                 .CheckBox24}

            Dim FrChk As System.Windows.Forms.CheckBox
            ' Every checkbox is first re-enabled. They are cleared only on a user event whose
            ' sender ended up unchecked; on the load path ticks are kept.
            For Each FrChk In FrCheckbox
                FrChk.Enabled = True
                If mIsInvokeData2Screen = False AndAlso _
                iRadio.Checked = False Then
                    FrChk.Checked = False
                End If
            Next

            ' With no load in progress and an unchecked sender, nothing else changes.
            If Not mIsInvokeData2Screen AndAlso _
                Not iRadio.Checked Then
                '処理皆無。
            Else
                ' Taken before any branch changes the radios, so a choice the user already made
                ' among 5, 6 and 7 is not overwritten with the RadioButton6 default.
                Dim is事前に軽減段階表示あり As Boolean = (.RadioButton5.Checked OrElse _
                                                        .RadioButton6.Checked OrElse _
                                                        .RadioButton7.Checked)

                .num社福_食費のみ_軽減率.Parent.Visible = (False)

                ' RadioButton1 forces a single service type: all checkboxes are cleared and
                ' disabled, then CheckBox1 is ticked. This satisfies the at-least-one 種類 check in
                ' IsDataOK.
                If iRadio.Equals(.RadioButton1) Then

                    .lbl給付方法.Text = "利用者負担割合"
                    .lbl単位.Text = "%"
                    Dim Des As System.Windows.Forms.CheckBox
                    For Each Des In FrCheckbox
                        Des.Checked = False
                        Des.Enabled = False
                    Next
                    .CheckBox1.Checked = True
                    .RadioButton7.Visible = (False)
                    .RadioButton7.Checked = (False)
                    .GroupBox7.Visible = (False)
                    If Not is事前に軽減段階表示あり Then
                        .RadioButton6.Checked = True
                    End If

                ElseIf iRadio.Equals(.RadioButton2) Then

                    .lbl給付方法.Text = "軽減率"
                    .lbl単位.Text = "%"
                    .RadioButton7.Visible = (False)
                    .RadioButton7.Checked = (False)
                    .GroupBox7.Visible = (False)
                    .num社福_食費のみ_軽減率.Parent.Visible = True
                    If Not is事前に軽減段階表示あり Then
                        .RadioButton6.Checked = True
                    End If

                    Dim iChkBox As System.Windows.Forms.CheckBox
                    For Each iChkBox In FrCheckbox
                        ' For RadioButton2 only checkboxes whose caption contains one of these
                        ' service words stay usable; every other box is unticked and disabled.
                        If InStr(iChkBox.Text, "訪問介護") > 0 OrElse InStr(iChkBox.Text, "通所介護") > 0 _
                                OrElse InStr(iChkBox.Text, "小規模多機能") > 0 _
                                OrElse InStr(iChkBox.Text, "短期入所生活") > 0 _
                                OrElse InStr(iChkBox.Text, "定期巡回") > 0 _
                                OrElse InStr(iChkBox.Text, "複合") > 0 Then
                        Else
                            iChkBox.Checked = (False)
                            iChkBox.Enabled = (False)
                        End If
                    Next

                ElseIf iRadio.Equals(.RadioButton3) Then

                    .lbl給付方法.Text = "保険給付率"
                    .lbl単位.Text = "%"
                    .RadioButton7.Visible = True
                    .GroupBox7.Visible = True

                ElseIf iRadio.Equals(.RadioButton9) Then

                    .lbl給付方法.Text = "利用者負担割合"
                    .lbl単位.Text = "%"
                    .RadioButton7.Visible = (False)
                    .RadioButton7.Checked = (False)
                    .GroupBox7.Visible = (False)

                ElseIf iRadio.Equals(.RadioButton4) Then
                    .RadioButton7.Visible = (False)
                    .RadioButton7.Checked = (False)
                    .GroupBox7.Visible = (False)

                    If Not is事前に軽減段階表示あり Then
                        .RadioButton6.Checked = True
                    End If

                    ' e is Nothing on the InvokeData2Screen path, so the level dialog opens only
                    ' on a real click. It is seeded with the current ComboBox2 value read as an
                    ' integer.
                    If e IsNot Nothing Then
                        Dim Dlg As New dlg特定入所者減額認定
                        With Dlg
                            .食費 = fc.ToInt(Me.クライアントForm.ComboBox2.Text, False)
                            If .ShowDialog(Me.クライアントForm) = DialogResult.OK Then
                                ' Values are applied only when the dialog returns OK with a level
                                ' above 0. Then the five amount combos are filled and every
                                ' checkbox is disabled, with only those whose caption contains
                                ' 短期入所 or 老人 left ticked.
                                If 0 < .第n段階 Then
                                    Me.クライアントForm.ComboBox2.Text = .食費
                                    Me.クライアントForm.ComboBox6.Text = .個室
                                    Me.クライアントForm.ComboBox5.Text = .多床室
                                    Me.クライアントForm.ComboBox3.Text = .ユニット型個室
                                    Me.クライアントForm.ComboBox4.Text = .ユニット型準個室
                                    Dim R As System.Windows.Forms.CheckBox
                                    For Each R In FrCheckbox
                                        If InStr(R.Text, "短期入所") > 0 OrElse _
                                           InStr(R.Text, "老人") > 0 Then
                                            R.Checked = True
                                            R.Enabled = False
                                        Else
                                            R.Checked = False
                                            R.Enabled = False

                                        End If
                                    Next
                                End If
                            End If
                        End With
                    End If

                End If

                クライアントForm_助成費の支給方法Click(sender, e)

                ' Only the load path clears IsUpdate, so rearranging controls to show a loaded
                ' record is not left counted as an edit.
                If mIsInvokeData2Screen Then
                    IsUpdate = False
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Must run once, from the constructor. RadioButton5, 6 and 7 use CheckedChanged rather than
    ''' Click, so GroupBox5 and GroupBox7 also follow changes made in code.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .RadioButton1.Click, _
                                AddressOf クライアントForm_Click制度
            AddHandler .RadioButton2.Click, _
                                AddressOf クライアントForm_Click制度
            AddHandler .RadioButton3.Click, _
                                AddressOf クライアントForm_Click制度
            AddHandler .RadioButton4.Click, _
                                AddressOf クライアントForm_Click制度
            AddHandler .RadioButton9.Click, _
                                AddressOf クライアントForm_Click制度
            AddHandler .lst負担額減額._MyListClicking, _
                                AddressOf クライアントForm_My負担額減額リストClicking
            AddHandler .lst負担額減額._MyListClick, _
                                AddressOf Me.クライアントForm_My負担額減額リストClick
            AddHandler .date有効期間_開始._MyTextChanged, _
                                AddressOf クライアントForm_有効期間開始Changed
            AddHandler .RadioButton5.CheckedChanged, AddressOf クライアントForm_助成費の支給方法Click
            AddHandler .RadioButton6.CheckedChanged, AddressOf クライアントForm_助成費の支給方法Click
            AddHandler .RadioButton7.CheckedChanged, AddressOf クライアントForm_助成費の支給方法Click
        End With
    End Sub

    ''' <summary>
    ''' Fills only combos whose Tag starts with "保険者". Each entry is shown as "number name" with the
    ''' number as key, after a blank entry, and only for cached insurers whose IsYuko is True;
    ''' Nothing entries are skipped.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim cboTag As String = combo.Tag

        Dim Ary() As String = Nothing
        With combo
            If ("保険者" = Mid(cboTag, 1, 3)) Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                '' cCashManagerから直接取得するのは忍びないが、実害は無いはず
                Dim Hokensya As cデータ_保険者
                For Each Hokensya In mCashManager.mHokensyaJoho
                    If Hokensya Is Nothing Then Continue For
                    If Hokensya.IsYuko Then
                        .Items.Add(New cComboData(Hokensya.保険者番号 & " " & _
                                                  Hokensya.保険者名, Hokensya.保険者番号))
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the user's distinct insured numbers in first-seen order, or an empty array when the
    ''' cached user has an empty PK_Key.
    ''' </summary>
    Private Function makeCmb被保険者番号() As cComboData()

        Dim Data(100) As cComboData
        Dim idx As Integer = -1

        Dim mRiyosyaInf As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        If "" = mRiyosyaInf.PK_Key Then
            ReDim Data(-1)
            Return Data
        End If

        Dim hh As cCashHokensyo
        For Each hh In mRiyosyaInf.hokensyoData
            If hh Is Nothing Then Continue For
            Dim hihoNo As String = hh.HihoNo
            Dim iは保険証がある As Integer

            ' Linear duplicate check over the entries filled so far. If the loop finishes without
            ' Exit For, the counter ends at idx + 1. For example, with idx = 1 and a new number,
            ' the counter is 2, so idx becomes 2 and Data(2) is filled.
            For iは保険証がある = 0 To idx
                If Data(iは保険証がある).内部キー = hihoNo Then Exit For
            Next
            If iは保険証がある <= idx Then
            Else
                idx += 1
                Data(iは保険証がある) = New cComboData(hihoNo, hihoNo)

            End If
        Next

        ' Shrinks the array to the filled count. With no numbers idx stays -1 and an empty array
        ' is returned.
        ReDim Preserve Data(idx)

        Return Data

    End Function

    ''' <summary>
    ''' Adds an insurer entry only if no existing item has that number as 内部キー. The shown name is
    ''' cut to its first 10 characters, and an empty number adds nothing.
    ''' </summary>
    Private Sub addCombo保険者(ByVal combo As System.Windows.Forms.ComboBox, _
                               ByVal iHokensyaNo As String)
        If iHokensyaNo = "" Then Exit Sub

        Dim isExist As Boolean = False
        Dim d As cComboData
        For Each d In combo.Items
            If d.内部キー = iHokensyaNo Then
                isExist = True
                Exit For
            End If
        Next

        If Not isExist Then
            Dim Hoken As cデータ_保険者 = mCashManager.Get保険者情報(iHokensyaNo)
            combo.Items.Add(New cComboData(iHokensyaNo & " " & _
                            Mid(Hoken.保険者名, 1, 10), iHokensyaNo))
        End If

    End Sub

    ''' <summary>
    ''' Last-used filter state shared by InvokeMakeList and InvokeLoadData. An empty argument keeps
    ''' the stored value, so values persist between calls.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [有効期間_開始] desc, [有効期間_終了] desc"


    ''' <summary>
    ''' Builds the list query from the stored filter, not directly from the arguments. For example,
    ''' after the start routine stores key1 = user key, a later call with no arguments lists the
    ''' same user again.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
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

        Dim Zenkaku As String = ""
        Dim Near As String = ""
        Dim KouikiHo As String = ""

        ' {0} to {3} in mFindStr receive mKey1 to mKey4. The result replaces mViewList wholesale
        ' before the list control is refilled.
        mViewList = cデータ_基本.MakeList(Of cデータ_利用者_負担)( _
                                            mData.SQL_TblName, _
                                            String.Format(mFindStr, _
                                                          mKey1, mKey2, mKey3, mKey4), _
                                            mOrderStr, _
                                            KouikiHo)

        Call List2MySelectList()

    End Sub

    ''' <summary>
    ''' Builds one list row with column widths 240, 352 and 720. The columns hold the validity
    ''' period in Japanese-era form, the ratio with " %" padded to 10 half-width characters, 制度 and
    ''' 助成費の支給方法, with 更新キー passed last.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_利用者_負担) As cComboData

        Dim ToListLine As String = ""
        Dim Len1 As Integer = 240
        Dim Len2 As Integer = 352
        Dim Len3 As Integer = 720
        Dim LetterStr As String = ""
        Dim ZipCodeStr As String = ""
        Dim AddressStr As String = ""
        Dim TelStr As String = ""

        With data
            LetterStr = "   " & fc.d日付関係.和暦YMD(.有効期間_開始, False) & " ～ " & fc.d日付関係.和暦YMD(.有効期間_終了, False)
            ZipCodeStr = fc.s文字関係.To文字列_半角文字数桁固定(.利用者負担割合_小数点付き & " %", 10, False)

            ''以下のDescription項目は、自身以外で、参考にすることは有り得ない為、独自の言語使用が許容されている。
            AddressStr = .制度
            TelStr = .助成費の支給方法
            ToListLine = .更新キー
        End With

        Return New cComboData(LetterStr, ZipCodeStr, Len1, AddressStr, Len2, TelStr, Len3, ToListLine)

    End Function

    ''' <summary>
    ''' Refills the list in mViewList order, keeping row index equal to array index.
    ''' </summary>
    Private Sub List2MySelectList()

        Dim wAptStr As String = ""
        Dim idx As Integer

        With Me.クライアントForm.lst負担額減額
            .ListClear()
            For idx = 0 To mViewList.Length - 1

                .ListAdd(Me.editLine(mViewList(idx)))
            Next
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Stores any non-empty arguments as the new filter state, but the query for mData uses the
    ''' keys passed in this call rather than the stored ones.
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

        mData.LoadData("", _
                        String.Format(mFindStr, key1, key2, key3, key4), "")
    End Sub

    ''' <summary>
    ''' After the base clear, the cleared record is tied back to the current user and the list
    ''' selection is dropped, so a following new record is not linked to an old row.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        Call MyBase.InvokeClearData()

        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

        Dim iFrmD As f利用者_負担額減額画面 = Me.クライアントForm
        With iFrmD
            .lst負担額減額.ListIndex = -1
            .lst負担額減額.Refresh()
        End With

        Return True
    End Function

    Public Overrides Sub InvokeData2Screen()

        With Me.クライアントForm

            ' A record with no insurer number takes the insurer and insured numbers from the
            ' user's cached insurance info for the fixed date passed to GetHokensyoInf.
            If mData.保険者番号 = "" Then
                Dim iRiyosyaD As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                Dim wHokensyaD As cCashHokensyo = iRiyosyaD.GetHokensyoInf(#12/31/2099#, False, "")
                mData.保険者番号 = wHokensyaD.HokensyaNo
                mData.被保険者番号 = wHokensyaD.HihoNo
            End If

            ' The base class writes the data to the controls first, so the radio states tested
            ' below are the loaded ones.
            MyBase.InvokeData2Screen()

            ' Replays the 制度 handler for whichever of RadioButton1 to RadioButton4 is checked,
            ' with the flag set and e = Nothing. Layout follows the loaded record, checkboxes keep
            ' their values and no dialog opens.
            mIsInvokeData2Screen = True
            If .RadioButton1.Checked Then
                Call Me.クライアントForm_Click制度(.RadioButton1, Nothing)

            ElseIf .RadioButton2.Checked Then
                Call Me.クライアントForm_Click制度(.RadioButton2, Nothing)

            ElseIf .RadioButton3.Checked Then
                Call Me.クライアントForm_Click制度(.RadioButton3, Nothing)

            ElseIf .RadioButton4.Checked Then
                Call Me.クライアントForm_Click制度(.RadioButton4, Nothing)
            End If
            mIsInvokeData2Screen = (False)


        End With
    End Sub

    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim r As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

        With Me.クライアントForm
            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, r, Date.MinValue)
        End With
    End Sub

    ''' <summary>
    ''' After a save the whole screen is rebuilt, except during a list switch. There the Clicking
    ''' handler updates the single row instead.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With mData
            If Not mIs画面切替え直前 Then
                Call Me.クライアントForm_Myプログラム開始()
            End If
        End With

    End Sub
    ''' <summary>
    ''' Always allows saving without a duplicate-registration check.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean

        Return True

    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Runs only after the base save succeeds. Outside debug mode it then calls 変更後の請求再計算処理 for the
    ''' record's user, with Date.MinValue for both dates.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean = MyBase.InvokeSaveData(isNew)
        If Not ret Then Return ret
        If fc._IsDebug() Then Return ret

        c利用者_公費画面.変更後の請求再計算処理(mData.FK_利用者, Date.MinValue, Date.MinValue)

        Return ret
    End Function

    ''' <summary>
    ''' After a successful delete the screen is always rebuilt. The recalculation call runs only
    ''' outside debug mode.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim ret As Boolean = MyBase.InvokeDeleteData()
        If Not ret Then Return ret

        If fc._IsDebug() Then
            Call Me.クライアントForm_Myプログラム開始()

            Return ret
        End If

        c利用者_公費画面.変更後の請求再計算処理(mData.FK_利用者, Date.MinValue, Date.MinValue)
        Call Me.クライアントForm_Myプログラム開始()

        Return ret
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' Uses the same flag pattern as the list Clicking handler, so a save triggered by the base
    ''' class does not rebuild the screen mid-switch.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Private mOld_PK_Riyosya As String = ""
    ''' <summary>
    ''' Ignores an empty key and a repeat click on the user already shown, so the screen is rebuilt
    ''' only when the user actually changes.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then Exit Sub

        If mOld_PK_Riyosya = PK_Riyosya Then Exit Sub

        mOld_PK_Riyosya = PK_Riyosya
        Call Me.クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>
    ''' Suggests an end date only when the end field is empty and Shift is held. A start month from
    ''' 1 to 6 gives day 30 of month 6 in the same year; any later month gives the same day in the
    ''' next year. If none of RadioButton5 to RadioButton7 is checked, RadioButton6 is also
    ''' selected.
    ''' </summary>
    Private Sub クライアントForm_有効期間開始Changed(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs)
        If mAdo.isNullDate(Me.クライアントForm.date有効期間_終了._My日付) Then

            Dim m月_Int As Integer = 0
            Dim iべた指定 As Date
            If My.Computer.Keyboard.ShiftKeyDown _
                Then
                m月_Int = fc.d日付関係.西暦M_Int(Me.クライアントForm.date有効期間_開始._My日付)
                If (1 <= m月_Int AndAlso m月_Int <= 6) Then
                    iべた指定 = DateSerial(fc.d日付関係.西暦Y_Int(Me.クライアントForm.date有効期間_開始._My日付), 6, 30)
                Else
                    iべた指定 = DateSerial(fc.d日付関係.西暦Y_Int(Me.クライアントForm.date有効期間_開始._My日付) + 1, 6, 30)
                End If

                If Me.クライアントForm.RadioButton5.Checked = False AndAlso _
                        Me.クライアントForm.RadioButton6.Checked = False AndAlso _
                            Me.クライアントForm.RadioButton7.Checked = False Then
                    Me.クライアントForm.RadioButton6.Checked = True
                End If

            End If
            If Not mAdo.isNullDate(iべた指定) Then
                Me.クライアントForm.date有効期間_終了._My日付 = iべた指定
                Me.クライアントForm.date有効期間_終了.Refresh()
            End If

        End If

    End Sub

    ''' <summary>
    ''' GroupBox5 and GroupBox7 are shown only when RadioButton1 or RadioButton3 is checked together
    ''' with RadioButton6. It runs on changes to RadioButton5 to RadioButton7 and at the end of each
    ''' 制度 change.
    ''' </summary>
    Private Sub クライアントForm_助成費の支給方法Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim is何れかの社福が選択されている As Boolean = (Me.クライアントForm.RadioButton1.Checked OrElse Me.クライアントForm.RadioButton3.Checked) _
                                                        AndAlso Me.クライアントForm.RadioButton6.Checked
        Me.クライアントForm.GroupBox5.Visible = is何れかの社福が選択されている
        Me.クライアントForm.GroupBox7.Visible = is何れかの社福が選択されている

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

End Class
