''' <summary>
''' Modal dialog for entering or editing one vital-sign record for the selected care recipient, with
''' its input and output passed through Shared fields rather than instance state. A caller fills
''' those fields (record time, current values, reference bounds, existing record times, schedule,
''' related-entry settings), shows the form, and after DialogResult.OK reads back the validated
''' values, with Is削除 = True marking a delete request instead of a save. Load copies the fields into
''' the controls and builds descending candidate lists from the bounds. OK_Button_Click validates in
''' a fixed order, writes the values back, and then isDataOK_支援経過など captures the reporter and the
''' optional progress-record, caution and mail settings. The Shared helpers take their controls as
''' parameters and share the same Shared state, and 利用者_スケジュール is reset when OK or Cancel closes the
''' form, so it must be assigned again before each showing.
''' </summary>
Public Class dバイタル_利用者
    ''' <summary>
    ''' Screen mode supplied by the caller; the value "5" together with Is新規 = False makes Load
    ''' disable all input, and makes btn削除 refuse deletion.
    ''' </summary>
    Public Shared 設定画面ID As String

    ''' <summary>
    ''' Is新規 is read only in Load's view-only test; Is削除 is set to True by btn削除 just before closing
    ''' with OK, which is how a delete request is told apart from a save.
    ''' </summary>
    Public Shared Is新規 As Boolean
    Public Shared Is削除 As Boolean

    ''' <summary>
    ''' Record times already stored for this person; OK_Button_Click walks it for an exact match, so
    ''' it must not be Nothing when OK is pressed.
    ''' </summary>
    Public Shared 記録日時リスト As List(Of Date)

    ''' <summary>
    ''' Read by Load to fill the date and time controls, then overwritten by OK_Button_Click with
    ''' the value the user entered.
    ''' </summary>
    Public Shared 記録日時 As Date
    Public Shared 利用者名 As String
    Public Shared 性別と年齢 As String

    ''' <summary>
    ''' Vital values are kept as raw combo texts, where an empty string means not entered; 体重 is the
    ''' integer part, a period and the tenths digit, for example "65.3".
    ''' </summary>
    Public Shared 脈拍 As String
    Public Shared 呼吸 As String
    Public Shared 血圧_高 As String
    Public Shared 血圧_低 As String
    Public Shared 体温 As String
    Public Shared 酸素 As String
    Public Shared コメント As String
    Public Shared 体重 As String

    ''' <summary>
    ''' Text bounds that only set the candidate ranges Load puts in the combos; entered values are
    ''' not checked against them. The temperature pair may carry one decimal.
    ''' </summary>
    Public Shared 脈拍_基準_上限値 As String
    Public Shared 脈拍_基準_下限値 As String
    Public Shared 呼吸_基準_上限値 As String
    Public Shared 呼吸_基準_下限値 As String
    Public Shared 血圧_基準_上限値 As String
    Public Shared 血圧_基準_下限値 As String
    Public Shared 体温_基準_上限値 As String
    Public Shared 体温_基準_下限値 As String
    Public Shared 酸素_基準_上限値 As String
    Public Shared 酸素_基準_下限値 As String


    ''' <summary>
    ''' Becomes True once isDataOK_支援経過など has stored a progress-record or caution choice; Load
    ''' restores chk注意事項にも反映 only after that.
    ''' </summary>
    Public Shared Is登録状況反映済み As Boolean
    Public Shared Is支援経過にも登録 As Boolean
    Public Shared Is注意事項にも登録 As Boolean

    ''' <summary>
    ''' This form sets the classification, reporter, reporter name and content but not the two
    ''' dates, which reach the save routine as the caller left them.
    ''' </summary>
    Public Shared 支援経過など_Date登録日 As Date
    Public Shared 支援経過など_Time登録日 As Date
    Public Shared 支援経過など_分類 As String
    Public Shared 支援経過など_報告者 As String
    Public Shared 支援経過など_報告者_氏名 As String
    Public Shared 支援経過など_報告連絡内容 As String
    Public Shared FK_利用者 As String

    Public Shared Is連絡メールにも通知 As Boolean
    Public Shared 連絡メール_グループ名 As String
    ''' <summary>
    ''' Loaded on the first save that finds it Nothing and reused by later calls.
    ''' </summary>
    Public Shared 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public Shared 選択済み_連絡メール_グループ名 As String
    Public Shared 連絡メール用_コメント As String

    ''' <summary>
    ''' Used to check whether the person is present at the entered time; set back to Nothing when OK
    ''' or Cancel closes the form.
    ''' </summary>
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Checked first because isDataOK_支援経過など copies this key into 支援経過など_報告者.
        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Return
        End If

        If chk連絡メールで通知.Checked Then
            ' Index 0 counts as no group, so a real group must sit at index 1 or later;
            ' isDataOK_支援経過など relies on this when it casts SelectedItem.
            If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                MsgBox("メールグループを選択してください")
                Return
            End If
        End If

        '--------------------------------------------------
        '記録日時
        If Not IsDate(date記録日時._My日付) OrElse mAdo.isNullDate(date記録日時._My日付) OrElse Not IsDate(time記録日時.Text) Then
            ' Shown when the date control is not a date or holds mAdo's null date, or when the
            ' time text is not a date.
            MsgBox("記録日時を入力して下さい")
            Return
        End If

        記録日時 = CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
        '------------------------

        Dim IsFound As Boolean = False
        ' Exact Date comparison: an existing 10:30 record blocks 10:30 but not 10:31 on the same
        ' day.
        For Each d In 記録日時リスト
            If d = 記録日時 Then
                IsFound = True
                Exit For
            End If
        Next

        If IsFound Then
            MsgBox("指定の記録日時は、すでに記録済みです")
            Return
        End If

        ' No schedule entry, or an overnight-stay entry, means the person is away at that time;
        ' the save goes on only if the user answers Yes.
        Dim current As cデータ_利用者_スケジュール情報.cスケジュール情報 = 利用者_スケジュール.Find利用者(mFirstCare_共通情報.Selected利用者Key, 記録日時, False, False)
        If current Is Nothing OrElse current.Is外泊 Then
            Dim msg As String = ""
            If current Is Nothing Then
                msg = "（スケジュールなし)"
            ElseIf current.Is外泊 Then
                msg = "（外泊中）"
            End If

            If MsgBoxResult.No = MsgBox("利用者は、" & fc.d日付関係.和暦YMDHM(記録日時) & " 時点では、" & vbCr & "不在" & msg & "ですが、設定を強行しますか？", MsgBoxStyle.YesNo) Then
                '強行せず: 今回のバイタル記録を設定しない
                Return
            End If
        End If

        脈拍 = cmb脈拍.Text
        呼吸 = cmb呼吸.Text
        血圧_高 = cmb血圧_高.Text
        血圧_低 = cmb血圧_低.Text
        体温 = cmb体温.Text
        酸素 = cmb酸素.Text
        コメント = histコメント._Myデータ取得または設定

        体重 = cmb体重.Text & "." & cmb体重_小数点第一位.Text
        ' zero is empty only when no weight was picked: blank combos give "." and then "", while
        ' "65.0" gives "65" and counts as entered. A lone "." is also cleared from 体重 so it is
        ' stored as empty.
        Dim zero As String = Replace(Replace(体重, ".0", ""), ".", "")
        If "." = 体重 Then
            体重 = ""
        End If

        ' Every item empty, comment included, aborts the save.
        If "" = zero AndAlso
            "" = 脈拍 AndAlso
         "" = 呼吸 AndAlso
        "" = 血圧_高 AndAlso
        "" = 血圧_低 AndAlso
        "" = 体温 AndAlso
        "" = 酸素 AndAlso
        "" = コメント Then

            MsgBox("全ての項目が未入力です")

            Return
        End If

        ' Blood pressure must come as a pair; one side alone is rejected.
        If ("" = 血圧_高 AndAlso "" <> 血圧_低) OrElse ("" <> 血圧_高 AndAlso "" = 血圧_低) Then
            MsgBox("血圧の一方が未入力です。高／低ともに入力してください")
            Return
        End If

        If "" <> 血圧_高 Then
            ' After the pair check a non-empty high implies a non-empty low; high must be strictly
            ' greater, so 120/120 and 80/120 are refused.
            If fc.ToInt(血圧_高, False) <= fc.ToInt(血圧_低, False) Then
                MsgBox("血圧の高／低が逆か、同じです")
                Return
            End If
        End If
        '----------
        If "" <> 体温 Then
            ' Rejected when fc.ToInt gives 0 for the text or when it ends in a period, such as
            ' "36." typed by hand.
            If 0 = fc.ToInt(体温, False) OrElse 体温.EndsWith(".") Then
                MsgBox("体温の値が、不正です")
                Return
            End If
        End If
        '----------
        If "" = cmb体重.Text AndAlso "" <> cmb体重_小数点第一位.Text Then
            ' A tenths digit without an integer part cannot form a weight.
            MsgBox("体重の値が、不正です")
            Return
        End If

        If "" <> cmb体重.Text AndAlso "" = cmb体重_小数点第一位.Text Then
            ' Fills the tenths combo with "0" for display; 体重 itself was already assembled above
            ' from the texts at that time.
            cmb体重_小数点第一位.SelectedIndex = cmb体重_小数点第一位.FindString("0")
        End If

        ' Related-entry checks run last, so on failure the form stays open with every vital
        ' intact.
        If False = isDataOK_支援経過など() Then
            Return
        End If

        ' The comment enters the history combo only after all checks have passed.
        histコメント._Myデータ保存(コメント)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Copies the reporter and related-entry settings into the Shared fields; returns False after a
    ''' message and focusing txt内容 when a chosen target has no content. Both OK and delete call it,
    ''' so a delete also records the reporter and settings.
    ''' </summary>
    Private Function isDataOK_支援経過など() As Boolean

        支援経過など_分類 = "バイタル記録"
        支援経過など_報告者 = MyCombo職員情報1._Selected職員Key
        支援経過など_報告者_氏名 = ""
        ' The name is looked up in the staff cache only for a non-empty key; otherwise it stays
        ' empty.
        If "" <> 支援経過など_報告者 Then
            支援経過など_報告者_氏名 = mCashManager.Get職員情報(支援経過など_報告者).氏名
        End If

        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked Then

            ' Line breaks are removed before the test, so content made only of line breaks counts
            ' as empty.
            If "" = Replace(txt内容.Text, vbCrLf, "") Then
                MsgBox("【関連情報への登録】の「内容」が未入力です")
                txt内容.Focus()
                Return False
            End If

            ' With neither box checked this block is skipped, leaving Is登録状況反映済み and the content
            ' unchanged.
            Is登録状況反映済み = True
            Is支援経過にも登録 = chk経過記録にも反映.Checked
            Is注意事項にも登録 = chk注意事項にも反映.Checked
            支援経過など_報告連絡内容 = txt内容.Text
        End If

        ' Reset first, so an unchecked mail box always ends with no notification and an empty
        ' group key.
        Is連絡メールにも通知 = False
        連絡メール_グループ名 = ""
        If chk連絡メールで通知.Checked Then

            If "" = txt内容.Text Then
                MsgBox("【関連情報への登録】の「内容」が未入力です")
                txt内容.Focus()
                Return False
            End If

            支援経過など_報告連絡内容 = txt内容.Text

            ' Only the group's internal key is stored; OK_Button_Click already required an index
            ' above 0.
            Is連絡メールにも通知 = chk連絡メールで通知.Checked
            連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー
            'ここでは、送信しない。

        End If

        Return True
    End Function

    ''' <summary>
    ''' Cancel does not undo the flags that setEnabled関連情報への登録 wrote while the boxes were toggled.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Moves the Shared fields into the controls; 記録日時 and the bounds must already be set, since
    ''' they are formatted and parsed here.
    ''' </summary>
    Private Sub Dlgバイタル管理_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbl記録日時.Text = fc.d日付関係.和暦YMD(記録日時, False)
        lbl記録日時.Text &= fc.d日付関係.曜日_カッコつき1文字(記録日時)

        lbl利用者名.Text = 利用者名
        lbl性別と年齢.Text = 性別と年齢

        ' Only the date part goes to the date control; the time goes to the text box as hours and
        ' minutes.
        date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(記録日時))
        time記録日時.Text = fc.d日付関係.時間HM(記録日時, False)

        cmb脈拍.Text = 脈拍
        ' One fixed drop-down height in pixels, copied to every vital combo below.
        cmb脈拍.DropDownHeight = 152

        cmb呼吸.Text = 呼吸
        cmb呼吸.DropDownHeight = cmb脈拍.DropDownHeight

        cmb血圧_高.Text = 血圧_高
        cmb血圧_高.DropDownHeight = cmb脈拍.DropDownHeight

        cmb血圧_低.Text = 血圧_低
        cmb血圧_低.DropDownHeight = cmb脈拍.DropDownHeight

        cmb体温.Text = 体温
        cmb体温.DropDownHeight = cmb脈拍.DropDownHeight

        cmb酸素.Text = 酸素
        cmb酸素.DropDownHeight = cmb脈拍.DropDownHeight

        histコメント._Myデータ取得または設定 = コメント

        'cmb体重
        '-------------------------
        Dim weight As String = 体重
        Dim weightDecimal As String = ""

        ' Splits 体重 at its period: "65.3" gives "65" and "3", "65." gives "65" and "0", and text
        ' without a period stays whole with "0" as the tenths digit.
        If 0 < InStr(weight, ".") Then

            weight = Mid(weight, 1, InStr(weight, ".") - 1)
            weight = CStr(fc.ToInt(weight, False))

            weightDecimal = Mid(体重, InStr(体重, ".") + 1)

            If "" = weightDecimal Then
                weightDecimal = "0"
            End If

        Else
            weightDecimal = "0"

        End If

        ' Whole-number candidates 20 to 110; typed values outside that range are not blocked here.
        For i As Integer = 20 To 110
            cmb体重.Items.Add(CStr(i))
        Next
        cmb体重.Text = weight

        For i As Integer = 0 To 9
            cmb体重_小数点第一位.Items.Add(CStr(i))
        Next
        ' The tenths digit is shown only with an integer part, so an empty weight leaves both
        ' combos blank.
        If "" <> weight Then
            cmb体重_小数点第一位.Text = weightDecimal
        End If

        '脈拍
        '-----------
        For i As Integer = fc.ToInt(脈拍_基準_上限値, False) To fc.ToInt(脈拍_基準_下限値, False) Step -1
            ' Candidates run from the upper bound down to the lower one: bounds 100 and 40 give 61
            ' items, 100 first, and an upper bound below the lower adds none.
            cmb脈拍.Items.Add(CStr(i))
        Next

        '呼吸
        '-----------
        For i As Integer = fc.ToInt(呼吸_基準_上限値, False) To fc.ToInt(呼吸_基準_下限値, False) Step -1
            cmb呼吸.Items.Add(CStr(i))
        Next

        '血圧
        '-------------------------------
        For i As Integer = fc.ToInt(血圧_基準_上限値, False) To fc.ToInt(血圧_基準_下限値, False) Step -1
            ' High and low start with the same list; combo_Focus later narrows the low list below
            ' the chosen high.
            cmb血圧_高.Items.Add(CStr(i))
            cmb血圧_低.Items.Add(CStr(i))
        Next

        '体温
        '-------------------------------

        For i As Integer = CInt(Math.Round(CDbl(体温_基準_上限値) * 10)) To CInt(Math.Round(CDbl(体温_基準_下限値) * 10)) Step -1
            ' Stepped in tenths through integers: bounds 42.0 and 34.0 give 420 down to 340, shown
            ' as "42.0" to "34.0"; the "00.0" format pads, so 9.5 would appear as "09.5".
            cmb体温.Items.Add(Format(i / 10, "00.0"))
        Next

        '酸素
        '-------------------------------
        For i As Integer = fc.ToInt(酸素_基準_上限値, False) To fc.ToInt(酸素_基準_下限値, False) Step -1
            cmb酸素.Items.Add(CStr(i))
        Next


        ' All six vital combos and both weight combos get the same KeyDown filter.
        Dim cs As ComboBox() = New ComboBox() {cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, cmb体重, cmb体重_小数点第一位}
        For Each c As ComboBox In cs
            AddHandler c.KeyDown, AddressOf combo_ValueChanged
        Next

        AddHandler cmb血圧_低.GotFocus, AddressOf combo_Focus
        ' The progress-record box starts from the stored setting each time, not from Is支援経過にも登録.
        chk経過記録にも反映.Checked = Not mCashManager.m初期値情報.バイタル画面_経過記録へ反映しない
        chk連絡メールで通知.Checked = Is連絡メールにも通知

        ' Without an earlier reflection the caution box keeps its designer state.
        If Not Is登録状況反映済み Then
            '初期化されていないので、セットしない
        Else
            chk注意事項にも反映.Checked = Is注意事項にも登録

        End If

        ' Handlers are attached after the starting states are set, so those assignments skip the
        ' Admin mail check; the enabling is then applied once directly.
        AddHandler chk経過記録にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged

        setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)

        '-------------------------
        MyCombo職員情報1._InitCombo()

        ' An empty stored reporter falls back to the logged-in user.
        If "" = 支援経過など_報告者 Then
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Else
            MyCombo職員情報1._Selected職員Key = 支援経過など_報告者
        End If

        txt内容.Text = 支援経過など_報告連絡内容

        Dim groupListAll As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, groupListAll, 連絡メール_グループ名, True)

        If PropIni.IsDebug_その他情報タブ表示 = False Then
            ' Hiding the container does not clear the Checked state set from Is連絡メールにも通知.
            chk連絡メールで通知.Parent.Visible = False
        End If

        With Me
            ' Records of screen "5" that are not new are view only: OK, delete and all three input
            ' groups are disabled and the label explains why.
            If "5" = 設定画面ID AndAlso
                    Is新規 = False Then
                .OK_Button.Enabled = False
                .btn削除.Enabled = False

                .grp記録日時.Enabled = False
                .grpバイタル情報.Enabled = False
                .grp関連情報への登録.Enabled = False

                .lblエラーメッセージ.Text = "訪問看護記録書Ⅱのバイタル情報です。" & vbCrLf & "編集・削除はできません。"
                .lblエラーメッセージ.Enabled = True
            Else
                ' This branch leaves OK_Button and btn削除 in their designer state.
                .grp記録日時.Enabled = True
                .grpバイタル情報.Enabled = True
                .grp関連情報への登録.Enabled = True

                .lblエラーメッセージ.Text = ""
                .lblエラーメッセージ.Visible = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' KeyDown filter: keys whose Case has an empty body pass through, and any key reaching the NG
    ''' label is swallowed through SuppressKeyPress.
    ''' </summary>
    Private Sub combo_ValueChanged(ByVal sender As Object, ByVal e As KeyEventArgs)
        Select Case e.KeyCode

            '機械で入力できるものはOK
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
            ' A period is accepted only in the temperature combo and only once; in the weight
            ' combo it moves focus to the tenths combo and is then suppressed.
            Case Keys.Decimal, Keys.OemPeriod
                ' 体温では、“.”の入力はＯＫ
                If sender.Equals(cmb体温) AndAlso cmb体温.Text.Contains(".") = False Then
                    ' OK
                Else
                    If sender.Equals(cmb体重) Then
                        cmb体重_小数点第一位.Focus()
                    End If

                    '--------------
                    GoTo NG
                End If

            '方向キー、退避キーはOK
            Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete
            ' All other keys, letters and symbols included, are suppressed.
            Case Else

' The period case jumps here with GoTo to share the suppression.
NG:
                e.SuppressKeyPress = True
                Return
        End Select

    End Sub

    ''' <summary>
    ''' Screen "5" only gets a message. Otherwise the related-entry settings are validated and
    ''' captured, and after Yes the form closes with OK and Is削除 = True; no deletion happens in this
    ''' form.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click

        If "5" = dバイタル_利用者.設定画面ID Then
            MsgBox("訪問看護記録書Ⅱのバイタル情報です。バイタルのみの削除はできません。")
        Else

            If False = isDataOK_支援経過など() Then
                Return
            End If
            If MsgBoxResult.No = MsgBox("削除しますか？", MsgBoxStyle.YesNo) Then
                Return
            End If

            Is削除 = True

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' With high 130 and lower bound 40 the low list becomes 129 down to 40; with no high entered
    ''' the list built in Load is kept.
    ''' </summary>
    Private Sub combo_Focus(ByVal sender As Object, ByVal e As EventArgs)
        '血圧高より低くなるように、候補を表示する


        If "" = cmb血圧_高.Text Then
            Return
        End If

        cmb血圧_低.Items.Clear()
        For i As Integer = fc.ToInt(cmb血圧_高.Text, False) - 1 To fc.ToInt(血圧_基準_下限値, False) Step -1
            cmb血圧_低.Items.Add(CStr(i))
        Next
    End Sub

    ''' <summary>
    ''' Overwrites txt内容 with a formatted summary of the current inputs.
    ''' </summary>
    Private Sub btnバイタル入力内容複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnバイタル入力内容複写.Click
        dバイタル_利用者.バイタル入力内容複写(cmb体重, cmb体重_小数点第一位, cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, histコメント, txt内容)
    End Sub

    ''' <summary>
    ''' Shared CheckedChanged handler for all three boxes. When Admin (compared without case) checks
    ''' mail, the box is unchecked again, which raises this handler once more and re-runs the
    ''' enabling with mail off.
    ''' </summary>
    Private Sub chk経過記録にも反映_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If sender.Equals(chk連絡メールで通知) AndAlso chk連絡メールで通知.Checked AndAlso LCase("admin") = LCase(PropRes.LoginUserId) Then
            MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            chk連絡メールで通知.Checked = False
            Return
        End If

        setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)
    End Sub

    ''' <summary>
    ''' Copies the three states to the Shared flags and enables every Button and TextBox in the
    ''' first box's parent only when at least one box is checked; other control types there are left
    ''' alone.
    ''' </summary>
    Public Shared Sub setEnabled関連情報への登録(ByVal chk経過記録にも反映 As CheckBox, ByVal chk注意事項にも反映 As CheckBox, ByVal chk連絡メールで通知 As CheckBox)
        Dim en As Boolean = False

        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked OrElse chk連絡メールで通知.Checked Then
            en = True
        End If

        Is支援経過にも登録 = chk経過記録にも反映.Checked
        Is注意事項にも登録 = chk注意事項にも反映.Checked

        Is連絡メールにも通知 = chk連絡メールで通知.Checked

        For Each ct As Control In chk経過記録にも反映.Parent.Controls
            If TypeOf ct Is Button OrElse TypeOf ct Is TextBox Then
                ct.Enabled = en
            End If
        Next

    End Sub

    ''' <summary>
    ''' Weight, pulse, respiration and blood pressure share the first line; Mid pads values to fixed
    ''' widths, so pulse "72" becomes "72 " and temperature "36.5" becomes "36.5 ".
    ''' </summary>
    Public Shared Sub バイタル入力内容複写(ByVal cmb体重 As ComboBox,
                                            ByVal cmb体重_小数点第一位 As ComboBox,
                                            ByVal cmb脈拍 As ComboBox,
                                            ByVal cmb呼吸 As ComboBox,
                                            ByVal cmb血圧_高 As ComboBox,
                                            ByVal cmb血圧_低 As ComboBox,
                                            ByVal cmb体温 As ComboBox,
                                            ByVal cmb酸素 As ComboBox,
                                            ByVal histコメント As MyHistoryCombo,
                                            ByVal txt内容 As TextBox)

        Dim temp As String = ""
        '･脈拍　xx回/分
        '･呼吸　xx回/分
        '･血圧　xxx/xxxmmHg
        '･体温　xx℃
        '･酸素　xx%
        '･体重　xx.xkg

        If cmb体重 IsNot Nothing AndAlso "" <> cmb体重.Text Then
            ' cmb体重 may be Nothing to leave weight out; the tenths digit is appended only when
            ' chosen.
            Dim w As String = cmb体重.Text
            If "" <> cmb体重_小数点第一位.Text Then
                w = w & "." & cmb体重_小数点第一位.Text
            End If
            temp &= "【体重】" & w & "Kg"
        End If

        If "" <> cmb脈拍.Text Then
            temp &= "【脈拍】" & Mid(cmb脈拍.Text & "   ", 1, 3) & "回/分"
        End If
        If "" <> cmb呼吸.Text Then
            temp &= "【呼吸】" & Mid(cmb呼吸.Text & "   ", 1, 3) & "回/分"
        End If
        If "" <> cmb血圧_高.Text Then
            temp &= "【血圧高/低】" & Mid(cmb血圧_高.Text & "   ", 1, 3) & "/" & Mid(cmb血圧_低.Text & "   ", 1, 3) & "mmHg"
        End If

        ' Temperature starts a new line when text precedes it and sets this flag, keeping oxygen
        ' on its line; otherwise oxygen opens its own line. Pulse, temperature and oxygen give two
        ' lines, and temperature with oxygen alone also gives two.
        Dim is体温送信済み As Boolean = False
        If "" <> cmb体温.Text Then
            If "" <> temp Then
                temp = temp & vbCrLf
                is体温送信済み = True
            End If

            ' 入力可能なので、5byte以上になることはない
            temp &= "【体温】" & Mid(cmb体温.Text & "     ", 1, 5) & "℃ "
        End If

        If "" <> cmb酸素.Text Then
            If "" <> temp AndAlso is体温送信済み = False Then
                temp = temp & vbCrLf
            End If

            temp &= "【血中酸素飽和度】" & Mid(cmb酸素.Text & "   ", 1, 3) & "％ "
        End If


        ' The comment block is appended even when no vital was entered.
        temp &= vbCrLf & vbCrLf & "コメント：" & vbCrLf
        temp &= " -------------------------------------------------------" & vbCrLf
        temp &= histコメント._Myデータ取得または設定

        txt内容.Text = temp
    End Sub
    ''' <summary>
    ''' Same layout for a TextBox comment, headed "メモ：" instead of "コメント：".
    ''' </summary>
    Public Shared Sub バイタル入力内容複写(ByVal cmb体重 As ComboBox,
                                            ByVal cmb体重_小数点第一位 As ComboBox,
                                            ByVal cmb脈拍 As ComboBox,
                                            ByVal cmb呼吸 As ComboBox,
                                            ByVal cmb血圧_高 As ComboBox,
                                            ByVal cmb血圧_低 As ComboBox,
                                            ByVal cmb体温 As ComboBox,
                                            ByVal cmb酸素 As ComboBox,
                                            ByVal txtコメント As TextBox,
                                            ByVal txt内容 As TextBox)

        Dim temp As String = ""
        '･脈拍　xx回/分
        '･呼吸　xx回/分
        '･血圧　xxx/xxxmmHg
        '･体温　xx℃
        '･酸素　xx%
        '･体重　xx.xkg

        If cmb体重 IsNot Nothing AndAlso "" <> cmb体重.Text Then
            Dim w As String = cmb体重.Text
            If "" <> cmb体重_小数点第一位.Text Then
                w = w & "." & cmb体重_小数点第一位.Text
            End If
            ' Val makes the text a number, so "65.0" shows as "65" and "65.3" as "65.3".
            temp &= "【体重】" & Val(w) & "Kg"
        End If

        If "" <> cmb脈拍.Text Then
            temp &= "【脈拍】" & Mid(cmb脈拍.Text & "   ", 1, 3) & "回/分"
        End If
        If "" <> cmb呼吸.Text Then
            temp &= "【呼吸】" & Mid(cmb呼吸.Text & "   ", 1, 3) & "回/分"
        End If
        If "" <> cmb血圧_高.Text Then
            temp &= "【血圧高/低】" & Mid(cmb血圧_高.Text & "   ", 1, 3) & "/" & Mid(cmb血圧_低.Text & "   ", 1, 3) & "mmHg"
        End If

        Dim is体温送信済み As Boolean = False
        If "" <> cmb体温.Text Then
            If "" <> temp Then
                temp = temp & vbCrLf
                is体温送信済み = True
            End If

            ' 入力可能なので、5byte以上になることはない
            temp &= "【体温】" & Mid(cmb体温.Text & "     ", 1, 5) & "℃ "
        End If

        If "" <> cmb酸素.Text Then
            If "" <> temp AndAlso is体温送信済み = False Then
                temp = temp & vbCrLf
            End If

            temp &= "【血中酸素飽和度】" & Mid(cmb酸素.Text & "   ", 1, 3) & "％ "
        End If


        temp &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
        temp &= " -------------------------------------------------------" & vbCrLf
        temp &= txtコメント.Text

        txt内容.Text = temp
    End Sub

    ''' <summary>
    ''' Inactive staff are skipped unless they match the stored reporter, or the login user when
    ''' none is stored, so an earlier reporter still appears. Items show surname and given name
    ''' keyed by staff code, sorted by cSortデータ_ログイン, and the first item with the selected key is
    ''' selected.
    ''' </summary>
    Public Shared Sub MakeCombo報告者(ByVal combo As ComboBox)
        Dim selected As cComboData = Nothing
        Dim selectedKey As String = 支援経過など_報告者

        If "" = selectedKey Then
            ' 新規画面からのバイタル記録時に、支援経過報告者が空になっていた時、以下で初期化されるので、
            selectedKey = PropRes.LoginUserId
        End If

        Dim list As New List(Of cデータ_ログイン)
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho

            ' Nothing entries in the staff cache are skipped.
            If s Is Nothing Then
                Continue For
            End If
            If selectedKey <> s.SyokuinCode AndAlso s.IsYuko = False Then
                Continue For
            End If

            list.Add(s)
        Next
        list.Sort(New cSortデータ_ログイン)

        Dim c As cComboData
        combo.Items.Clear()
        For Each s As cデータ_ログイン In list

            c = New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode)

            If selected Is Nothing Then
                If selectedKey = s.SyokuinCode Then
                    selected = c
                End If
            End If

            combo.Items.Add(c)
        Next

        If selected IsNot Nothing Then
            combo.SelectedItem = selected
        End If

    End Sub

    ''' <summary>
    ''' Hands the Shared related-entry state for FK_利用者 to the module's save routine and returns its
    ''' result, or returns False without saving when the cached recipient has an empty PK_Key.
    ''' </summary>
    Public Shared Function DBバイタルから経過記録や注意事項への保存Proc(adoObj As cAdo) As Boolean

        Dim 利用者Cash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

        If "" = 利用者Cash.PK_Key Then
            Return False
        End If

        Dim txt As String = 支援経過など_報告連絡内容

        ' Loaded through this connection only when the Shared list is still Nothing.
        If 連絡メール_グループ_リスト Is Nothing Then
            連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(adoObj, "")
        End If

        Return mBrivariaModule.DB経過記録や注意事項への保存Proc(Is支援経過にも登録, Is注意事項にも登録, Is連絡メールにも通知,
                                                利用者Cash.PK_Key,
                                                支援経過など_Date登録日,
                                                支援経過など_Time登録日,
                                                支援経過など_分類,
                                                支援経過など_報告者,
                                                txt,
                                                連絡メール_グループ_リスト,
                                                連絡メール_グループ名,
                                                fc.d日付関係.当日(), adoObj, "", False, Date.MinValue)
    End Function

    ''' <summary>
    ''' Order: Nothing first, then Admin-role staff, then surname reading, then given-name reading;
    ''' the relational string operators follow the file's Option Compare setting.
    ''' </summary>
    Private Class cSortデータ_ログイン
        Implements IComparer(Of cデータ_ログイン)

        Public Function Compare(x As cデータ_ログイン, y As cデータ_ログイン) As Integer Implements IComparer(Of cデータ_ログイン).Compare

            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then    'xからみてyがNullのとき=無限大と定義できる
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then    'xからみてyが有効な値 ' -∞と定義したい
                Return -1
            End If

            If x.Is権限_Admin AndAlso Not y.Is権限_Admin Then
                Return -1
            ElseIf Not x.Is権限_Admin AndAlso y.Is権限_Admin Then
                Return 1
            End If

            If x.SeiFurigana < y.SeiFurigana Then
                Return -1
            ElseIf x.SeiFurigana > y.SeiFurigana Then
                Return 1
            End If

            ' Identical readings give 0, and List.Sort does not keep the original order of such
            ' entries.
            If x.MeiFurigana < y.MeiFurigana Then
                Return -1
            ElseIf x.MeiFurigana > y.MeiFurigana Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

End Class
