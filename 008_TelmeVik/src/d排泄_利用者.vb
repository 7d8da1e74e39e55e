' Runs a modal dialog for entering, editing or deleting one excretion record for a resident,
' exchanging data with its caller through shared fields. The caller fills those fields before
' opening it. Load copies them into the controls, and the OK or continue handler validates the
' input and writes the results back, where they stay readable after Close. DialogResult, Is削除 and
' Is続けて登録 tell the caller what happened. DBバイタルから経過記録や注意事項への保存Proc then uses the flags and texts
' left in the same fields to append progress and caution rows and send a group mail through an
' open cAdo.
Imports Pelsalia.Reams.DB
Imports fc = Pelsalia.Common.FirstCareUtil
Public Class d排泄_利用者
    Public Shared Is続けて登録 As Boolean = False 'フォームの処理とは関係なするメンバー（Close されてから取り出し可能）

    Public Is新規ボタンClick As Boolean = False

    ''' <summary>
    ''' Read by Load: when True the delete button is hidden, otherwise the continue button is
    ''' hidden.
    ''' </summary>
    Public Shared Is新規 As Boolean
    Public Shared Is削除 As Boolean
    ''' <summary>
    ''' Times already recorded for this resident. OK refuses a time equal to any entry, so this must
    ''' be assigned before OK is pressed.
    ''' </summary>
    Public Shared 記録日時リスト As List(Of Date)
    ''' <summary>
    ''' Input to Load for the date label, date picker and time box, and output of OK as the picked
    ''' date joined with the typed time.
    ''' </summary>
    Public Shared 記録日時 As Date
    Public Shared 記録時間 As Date
    Public Shared 利用者名 As String
    Public Shared 性別と年齢 As String
    Public Shared 記録者 As String


    '排泄情報
    Public Shared 排泄用具 As String
    ''' <summary>
    ''' "1" when the incontinence box is checked, empty otherwise; Load checks the box only for "1".
    ''' </summary>
    Public Shared 失禁 As String
    Public Shared 排尿量 As String
    Public Shared 排尿形態 As String
    Public Shared 排便量 As String
    Public Shared 排便形態 As String
    Public Shared コメント As String


    '登録情報
    Public Shared Is登録状況反映済み As Boolean

    ''' <summary>
    ''' Both flags are mirrored from their checkboxes by setEnabled関連情報への登録 and by OK, and the save
    ''' proc reads them to choose which tables get a row.
    ''' </summary>
    Public Shared Is支援経過にも登録 As Boolean
    Public Shared Is注意事項にも登録 As Boolean
    ''' <summary>
    ''' The save proc uses these as the row date and time. Nothing in this class assigns them.
    ''' </summary>
    Public Shared 支援経過など_Date登録日 As Date
    Public Shared 支援経過など_Time登録日 As Date
    Public Shared 支援経過など_分類 As String
    Public Shared 支援経過など_報告連絡内容 As String
    ''' <summary>
    ''' Resident key the save proc looks up. An empty PK_Key on the looked-up data makes the proc
    ''' return False without writing.
    ''' </summary>
    Public Shared FK_利用者 As String

    Public Shared Is連絡メールにも通知 As Boolean
    Public Shared 連絡メール_グループ名 As String
    ''' <summary>
    ''' Filled in Load from the group lookup and searched by the save proc for the target group.
    ''' </summary>
    Public Shared 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    ''' <summary>
    ''' The save proc mails only the first group in the list whose name equals this value; with no
    ''' match, nothing is sent.
    ''' </summary>
    Public Shared 選択済み_連絡メール_グループ名 As String
    Public Shared 連絡メール用_コメント As String

    ''' <summary>
    ''' Built in OK for the month of the record date to check attendance, and set to Nothing once
    ''' the dialog closes.
    ''' </summary>
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報

    ''' <summary>
    ''' Serves both OK and continue. Each failed check shows a message and returns with the dialog
    ''' still open, so fields set before the failure keep their new values.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click, OK_Button.Click
        ' The empty If and ElseIf branches fall through to the message. Only a valid, non-null
        ' date together with a valid time text reaches the jump past it.
        If IsDate(Me.date記録日時._My日付) = False OrElse mAdo.isNullDate(CDate(Me.date記録日時._My日付)) Then
        ElseIf IsDate(Me.time記録日時.Text) = False Then
        Else
            GoTo cont
        End If
        MsgBox("記録日時を入力して下さい")
        Exit Sub
cont:

        記録日時 = CDate(fc.d日付関係.西暦YMD(Me.date記録日時._My日付) & " " & Me.time記録日時.Text)

        '重複しないこと
        Dim BoTorokuzumi As Boolean = False
        ' An exact Date match is a duplicate. Because the time comes from the time text, a record
        ' at the same minute on the same day is rejected.
        For Each kiroku As Date In 記録日時リスト
            If kiroku = 記録日時 Then
                BoTorokuzumi = True
                Exit For
            End If
        Next
        If BoTorokuzumi Then
            MsgBox("指定の記録日時は、すでに記録済みです")
            Exit Sub
        End If

        '利用者の在籍を確認
        利用者_スケジュール = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(記録日時), False)
        Dim s As cデータ_利用者_スケジュール情報.cスケジュール情報 = 利用者_スケジュール.Find利用者(Selected利用者Key, 記録日時, False, False)
        If s Is Nothing OrElse s.Is外泊 Then
            Dim Message As String = ""
            If s Is Nothing Then Message = "（スケジュールなし)" Else If s.Is外泊 Then Message = "（外泊中）"
            If MsgBox("利用者は、" & fc.d日付関係.和暦YMDHM(記録日時) & " 時点では、" & vbCr & "不在" & Message & "ですが、設定を強行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        ' A reporter is required, so the IIf below always takes the key of the selected item.
        If Me.cmb報告者名.SelectedItem Is Nothing Then
            MsgBox("報告者を選択してください")
            Exit Sub
        End If


        記録者 = IIf(Me.cmb報告者名.SelectedItem Is Nothing, "", DirectCast(Me.cmb報告者名.SelectedItem, cComboData).内部キー)

        排尿量 = Me.cmb排尿量.Text
        排尿形態 = Me.cmb排尿形態.Text
        排便量 = Me.cmb排便量.Text
        排便形態 = Me.cmb排便形態.Text

        コメント = Me.histコメント._Myデータ取得または設定

        If Me.chk失禁.Checked Then
            失禁 = "1"
        Else
            失禁 = ""
        End If

        '登録情報設定
        If Me.chk経過記録にも反映.Checked OrElse Me.chk注意事項にも反映.Checked Then
            ' Registering to progress records or cautions needs non-empty content.
            If "" = Me.txt内容.Text Then
                MsgBox("【関連情報への登録】の「内容」が未入力です")
                Exit Sub
            End If
            Is登録状況反映済み = True

            Is支援経過にも登録 = Me.chk経過記録にも反映.Checked
            Is注意事項にも登録 = Me.chk注意事項にも反映.Checked

            ' A fresh history combo stores the category under two history item names so both lists
            ' offer it later.
            Dim combo As New MyHistoryCombo
            combo._Myヒストリ項目名 = "支援経過(分類)"
            combo._Myデータ保存(支援経過など_分類)
            combo._Myヒストリ項目名 = "注意事項(分類)"
            combo._Myデータ保存(支援経過など_分類)

        End If
        ' Mail notification needs both content and a reporter. The group key is taken from the
        ' selected group item.
        If Me.chk連絡メールで通知.Checked Then
            If "" = Me.txt内容.Text Then
                MsgBox("【関連情報への登録】の「内容」が未入力です")
                Exit Sub
            End If
            If "" = Me.cmb報告者名.Text Then
                MsgBox("【関連情報への登録】の「報告者」が未入力です")
                Exit Sub
            End If
            Is連絡メールにも通知 = Me.chk連絡メールで通知.Checked
            連絡メール_グループ名 = DirectCast(Me.cmb連絡メール_グループ.SelectedItem, cComboData).内部キー
        End If

        支援経過など_報告連絡内容 = Me.txt内容.Text


        ' Closing is blocked while notification is on and no group key was chosen.
        If Is連絡メールにも通知 And "" = 連絡メール_グループ名 Then
            MsgBox("連絡メールの送信先グループが選択されていません。")
            Exit Sub
        End If

        ' The pressed button is told apart by its control name. Only the continue button sets
        ' Is続けて登録 to True.
        If DirectCast(sender, Button).Name = "btnContinue" Then
            Is続けて登録 = True
        Else
            Is続けて登録 = False
        End If

        ' The comment is added to the comment history before the dialog closes.
        Me.histコメント._Myデータ保存(コメント)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Returns Cancel without touching the record fields, and releases the schedule.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Set by the caller through ダイアログステータス. 新規 and 続けて登録 start with an empty time box, and 新規 and
    ''' カレンダー新規 make the login user the default reporter.
    ''' </summary>
    Public Enum numダイアログステータス
        新規
        変更
        カレンダー新規
        続けて登録
    End Enum
    Public Shared ダイアログステータス As numダイアログステータス
    Private Sub Dlgバイタル管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'ダイアログステータスの設定
        If Is新規 Then
            btn削除.Visible = False
        Else
            btnContinue.Visible = False
        End If

        ' Shows the record date in Japanese era form, followed by the weekday.
        Me.lbl記録日時.Text = fc.d日付関係.和暦YMD(記録日時, False)
        Me.lbl記録日時.Text &= fc.d日付関係.曜日_カッコつき1文字(記録日時)

        Me.lbl利用者名.Text = 利用者名
        Me.lbl性別と年齢.Text = 性別と年齢
        Me.date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(記録日時))


        ' For example, 変更 with 記録日時 at 14:05 fills the time box from that time, while 新規 leaves it
        ' empty so a time must be typed.
        If ダイアログステータス = numダイアログステータス.新規 Or ダイアログステータス = numダイアログステータス.続けて登録 Then
            Me.time記録日時.Text = ""
        Else
            Me.time記録日時.Text = fc.d日付関係.時間HM(記録日時, False)
        End If


        Me.lbl排泄用具.Text = ""

        ' Tools are stored tab-separated and shown comma-separated, for example "A<tab>B" shows as
        ' "A,B". An empty value yields one empty element and an empty label.
        Dim KEITAI As String() = Split(排泄用具, vbTab)
        For i As Integer = 0 To KEITAI.Length - 1
            Me.lbl排泄用具.Text &= KEITAI(i)
            If Not i = KEITAI.Length - 1 Then
                Me.lbl排泄用具.Text &= ","
            End If
        Next
        Me.cmb排尿量.Text = 排尿量
        ' All four entry combos share this drop-down height.
        Me.cmb排尿量.DropDownHeight = 152

        Me.cmb排尿形態.Text = 排尿形態
        Me.cmb排尿形態.DropDownHeight = Me.cmb排尿量.DropDownHeight

        Me.cmb排便量.Text = 排便量
        Me.cmb排便量.DropDownHeight = Me.cmb排尿量.DropDownHeight

        Me.cmb排便形態.Text = 排便形態
        Me.cmb排便形態.DropDownHeight = Me.cmb排尿量.DropDownHeight


        ' The selection is cleared before the stored comment is assigned to the history combo.
        Me.histコメント.ComboBox1.SelectedIndex = -1
        Me.histコメント._Myデータ取得または設定 = コメント

        If 失禁 = "1" Then
            Me.chk失禁.Checked = True
        Else
            Me.chk失禁.Checked = False
        End If


        '排尿量
        Dim Urine_Volume() As String = {"10", "50", "100", "150", "200", "300", "400", "500"}
        Me.cmb排尿量.Items.Clear()
        Me.cmb排尿量.Items.Add("")
        For Each v As String In Urine_Volume
            Me.cmb排尿量.Items.Add(v)
        Next

        '排尿形態
        Dim i排尿形態() As String = {"濃縮尿", "混濁あり", "尿臭あり", "混濁・尿臭あり", "浮遊物あり", "血尿"}
        Me.cmb排尿形態.Items.Clear()
        Me.cmb排尿形態.Items.Add("")
        For Each v As String In i排尿形態
            Me.cmb排尿形態.Items.Add(v)
        Next

        '排便量
        Dim HAIBEN_RYO() As String = {"中等量", "少量", "多量"}
        Me.cmb排便量.Items.Clear()
        Me.cmb排便量.Items.Add("")
        For Each v As String In HAIBEN_RYO
            Me.cmb排便量.Items.Add(v)
        Next

        '排便形態
        Dim HAIBEN_SHAPE() As String = {"コロコロ便", "硬い便", "やや硬い便", "普通便", "軟便", "泥状便", "水様便", "血便"}
        Me.cmb排便形態.Items.Clear()
        Me.cmb排便形態.Items.Add("")
        For Each v As String In HAIBEN_SHAPE
            Me.cmb排便形態.Items.Add(v)
        Next

        ' The progress box defaults to the stored initial setting; the caution and mail boxes
        ' start off.
        Me.chk経過記録にも反映.Checked = Not mCashManager.m初期値情報.排泄管理画面_経過記録へ反映しない
        Me.chk注意事項にも反映.Checked = False
        Me.chk連絡メールで通知.Checked = False

        ' The handlers are attached only after the initial Checked values are set, so those
        ' assignments fire nothing, and the enable state is then applied once directly.
        AddHandler Me.chk経過記録にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler Me.chk注意事項にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler Me.chk連絡メールで通知.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)

        MakeCombo報告者(Me.cmb報告者名)

        Me.txt内容.Text = 支援経過など_報告連絡内容

        'メールグループ一覧作成
        Dim list As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
        cデータ_連絡メール_グループ.MakeメールグループCombo(Me.cmb連絡メール_グループ, list, 連絡メール_グループ名, True)
        連絡メール_グループ_リスト = list

        'その他情報タブ
        If PropIni.IsDebug_その他情報タブ表示 = False Then
            ' The mail checkbox's container is hidden unless the debug setting shows that tab.
            Me.chk連絡メールで通知.Parent.Visible = False
        End If

        Me.txt内容.MaxLength = 1600

        ' When a non-admin opens a record reported by someone else, the input areas, OK and delete
        ' are disabled, leaving only Cancel.
        If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin = False _
            And 記録者 <> PropRes.LoginUserId _
            And 記録者 <> "" Then
            Me.Panel1.Enabled = False
            Me.Panel3.Enabled = False
            Me.GroupBox1.Enabled = False
            Me.GroupBox3.Enabled = False
            Me.OK_Button.Enabled = False
            Me.btn削除.Enabled = False
            Me.Cancel_Button.Enabled = True


        End If
    End Sub

    ''' <summary>
    ''' Key filter: backspace, left, right, delete and digit keys pass through. Every other key,
    ''' including the decimal and period keys whose Case is empty, reaches the suppress line and is
    ''' swallowed.
    ''' </summary>
    Private Sub combo_ValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete
                Exit Sub
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
                Exit Sub
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
                Exit Sub
            Case Keys.Decimal, Keys.OemPeriod
        End Select
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Deletion also returns OK, so the caller has to check Is削除 before treating OK as a save.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Is削除 = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub combo_Focus(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.cmb排便量.Text <> "" Then
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the content box with a summary built from the current entries.
    ''' </summary>
    Private Sub btnバイタル入力内容複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnバイタル入力内容複写.Click
        バイタル入力内容複写(lbl排泄用具, chk失禁, cmb排尿量, cmb排尿形態, cmb排便形態, cmb排便量, histコメント, txt内容)
    End Sub


    Private Sub chk経過記録にも反映_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)
    End Sub
    ''' <summary>
    ''' Enables every sibling of the first checkbox's container inside its grandparent when any box
    ''' is checked, and disables them otherwise. The container itself is skipped so the checkboxes
    ''' stay usable.
    ''' </summary>
    Public Shared Sub setEnabled関連情報への登録(ByVal chk経過記録にも反映 As CheckBox, ByVal chk注意事項にも反映 As CheckBox, ByVal chk連絡メールで通知 As CheckBox)

        Dim flgEnabled As Boolean = False
        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked OrElse chk連絡メールで通知.Checked Then flgEnabled = True

        Is支援経過にも登録 = chk経過記録にも反映.Checked
        Is注意事項にも登録 = chk注意事項にも反映.Checked
        Is連絡メールにも通知 = chk連絡メールで通知.Checked

        For Each c As Control In chk経過記録にも反映.Parent.Parent.Controls
            If c.Equals(chk経過記録にも反映.Parent) Then
            Else
                c.Enabled = flgEnabled
            End If
        Next

    End Sub

    ''' <summary>
    ''' Example: tools "A,B", incontinence checked, urine volume 100, no urine form and no stool
    ''' entries give "【排泄用具】A,B", a blank line, "失禁", a blank line, "【排尿量】100cc", a blank line, then
    ''' "【排便】なし".
    ''' </summary>
    Public Shared Sub バイタル入力内容複写(ByVal lbl排泄用具 As Label, ByVal chk失禁 As CheckBox, ByVal cmb排尿量 As ComboBox, ByVal cmb排尿形態 As ComboBox, ByVal cmb排便形態 As ComboBox, ByVal cmb排便量 As ComboBox, ByVal histコメント As MyHistoryCombo, ByVal txt内容 As TextBox)
        Dim str内容 As String = ""

        str内容 &= "【排泄用具】" & lbl排泄用具.Text & vbCrLf & vbCrLf

        If chk失禁.Checked Then
            str内容 &= "失禁" & vbCrLf & vbCrLf
        End If

        If cmb排尿量.Text <> "" Then
            str内容 &= "【排尿量】" & cmb排尿量.Text & "cc"
        Else
            str内容 &= "【排尿】なし"
        End If
        If cmb排尿形態.Text <> "" Then
            str内容 &= "【排尿形態】" & cmb排尿形態.Text
        End If

        ' Both branches above write text containing 排尿, so the blank line is always added.
        If InStr(str内容, "排尿") > 0 Then str内容 &= vbCrLf & vbCrLf

        If cmb排便量.Text <> "" Then
            str内容 &= "【排便量】" & cmb排便量.Text
        Else
            str内容 &= "【排便】なし"
        End If
        If cmb排便形態.Text <> "" Then
            str内容 &= "【排便形態】" & cmb排便形態.Text
        End If

        If histコメント._Myデータ取得または設定 <> "" Then
            str内容 &= vbCrLf & vbCrLf & "コメント：" & vbCrLf
            str内容 &= " -------------------------------------------------------" & vbCrLf
            str内容 &= histコメント._Myデータ取得または設定
        End If
        txt内容.Text = str内容
    End Sub

    ''' <summary>
    ''' Preselects the recorder, or the login user for new entries, and locks the combo when a
    ''' non-admin edits a record that already has a reporter.
    ''' </summary>
    Public Shared Sub MakeCombo報告者(ByVal combo As ComboBox)
        Dim selected職員 As cComboData = Nothing

        Dim keyValue As String = 記録者
        If ダイアログステータス = numダイアログステータス.新規 Or ダイアログステータス = numダイアログステータス.カレンダー新規 Then keyValue = PropRes.LoginUserId
        If keyValue <> PropRes.LoginUserId Then
            If keyValue <> "" Then
                combo.Enabled = False
            Else
                If "" = keyValue Then keyValue = PropRes.LoginUserId
            End If

        End If

        Dim list1 As New List(Of cデータ_ログイン)
        For Each work As cデータ_ログイン In mCashManager.mSyokuinJoho
            If work Is Nothing Then Continue For
            ' The preselected staff member is kept even when no longer valid, so an old record
            ' still shows its reporter; other invalid staff are skipped.
            If keyValue = work.SyokuinCode Then
            ElseIf work.IsYuko = False Then
                Continue For
            End If

            list1.Add(work)
        Next

        list1.Sort(New cSortデータ_ログイン)
        selected職員 = Nothing
        combo.Items.Clear()
        Dim combo_data As cComboData

        For Each データ_ログイン As cデータ_ログイン In list1
            combo_data = New cComboData(データ_ログイン.Sei & " " & データ_ログイン.Mei, データ_ログイン.SyokuinCode)
            If selected職員 Is Nothing Then
                If keyValue = データ_ログイン.SyokuinCode Then selected職員 = combo_data
            End If

            combo.Items.Add(combo_data)
        Next
        If selected職員 IsNot Nothing Then combo.SelectedItem = selected職員

        If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin = False _
            And 記録者 <> "" Then
            combo.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Orders Nothing first, then admins before others, then by surname reading and then by
    ''' given-name reading, using string comparison operators.
    ''' </summary>
    Private Class cSortデータ_ログイン
        Implements System.Collections.Generic.IComparer(Of cデータ_ログイン)

#Region " IComparer(Of cデータ_ログイン) メンバ "

        Public Function Compare(ByVal x As cデータ_ログイン, ByVal y As cデータ_ログイン) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_ログイン).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x.Is権限_Admin AndAlso y.Is権限_Admin = False Then
                Return -1
            ElseIf x.Is権限_Admin = False AndAlso y.Is権限_Admin Then
                Return 1

            ElseIf x.SeiFurigana < y.SeiFurigana Then
                Return -1
            ElseIf x.SeiFurigana > y.SeiFurigana Then
                Return 1
            ElseIf x.MeiFurigana < y.MeiFurigana Then
                Return -1
            ElseIf x.MeiFurigana > y.MeiFurigana Then
                Return 1
            End If

            Return 0
        End Function
#End Region
    End Class

    ''' <summary>
    ''' Uses the open connection passed in and returns True after the writes. Each table gets a new
    ''' row whose Seq番号 is the resident's current maximum plus one, for example 7 becomes 8.
    ''' </summary>
    Public Shared Function DBバイタルから経過記録や注意事項への保存Proc(ByVal adoObj As cAdo) As Boolean
        Dim cデータ As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

        If "" = cデータ.PK_Key Then
            Return False
        End If
        Dim ado As cAdo = adoObj

        If Is支援経過にも登録 Then
            ' The resident key has its single quotes doubled before it is placed in the SQL text.
            ado.GetRs(String.Format("Select Max([Seq番号]) as Cnt From [{0}] {1} [FK_利用者] = '{2}'", "T_サービス計画_介護支援経過", mAdo.AdoMakeSqlWhere("", False), Replace(cデータ.PK_Key, "'", "''")))
            Dim nowSeq As Integer = mAdo.Null2Int(ado.GetInt("cnt"))

            ado.GetRs_Update("T_サービス計画_介護支援経過", "[更新キー] Is Not Null")

            ado.Append()
            ado.SetInt("Seq番号", nowSeq + 1)
            ado.SetString("FK_利用者", cデータ.PK_Key)
            ado.SetString("姓名", cデータ.simei)

            ado.SetDate("年月日", 支援経過など_Date登録日)
            ado.SetDate("時刻", 支援経過など_Time登録日)


            ado.SetBoolean("印刷オプション", True)
            ado.SetString("分類", 支援経過など_分類)
            ado.SetString("報告者", 記録者)

            ado.SetString("支援経過内容", fc.s文字関係.EncodeChar(支援経過など_報告連絡内容, True))

            ' The service name depends on residence mode.
            If fc.Is居住モード Then
                ado.SetString("サービス名称", "居住")
            Else
                ado.SetString("サービス名称", "排泄")
            End If

            ado.Update()

            mBrivariaModule.経過記録作成日_Update(adoObj, cデータ.PK_Key)

        End If

        If Is注意事項にも登録 Then
            ado.GetRs(String.Format("Select Max([Seq番号]) as Cnt From [{0}] {1} [FK_利用者] = '{2}'", "T_利用者情報_注意事項", mAdo.AdoMakeSqlWhere("", False), Replace(cデータ.PK_Key, "'", "''")))
            Dim nowSeq As Integer = mAdo.Null2Int(ado.GetInt("Cnt"))

            ado.GetRs_Update("T_利用者情報_注意事項", "[更新キー] Is Not Null")

            ado.Append()
            ado.SetInt("Seq番号", nowSeq + 1)
            ado.SetString("区分", "") '空にしないと、sqlでクリアしたときに問題になる
            ado.SetString("FK_利用者", cデータ.PK_Key)
            ado.SetString("姓名", cデータ.simei)
            ado.SetDate("年月日", 支援経過など_Date登録日)
            ado.SetString("分類", 支援経過など_分類)
            ado.SetString("報告者", 記録者)
            ' The shared content field itself is cut to 1990 characters, so the mail below also
            ' sends the shortened text. A text of exactly 1990 characters is left unchanged.
            If 支援経過など_報告連絡内容.Length >= 1990 Then 支援経過など_報告連絡内容 = 支援経過など_報告連絡内容.Substring(0, 1990)

            ' The stored content starts with the registration time, its colon replaced by 時 and 分
            ' appended, followed by 排泄 and then the report text.
            ado.SetString("内容", fc.s文字関係.EncodeChar(Replace(fc.d日付関係.時間HM(支援経過など_Time登録日, False), ":", "時") & "分 排泄" & vbCrLf & 支援経過など_報告連絡内容, True))
            ado.Update()

            mBrivariaModule.経過記録作成日_Update(adoObj, cデータ.PK_Key)
        End If

        ' The login user is the sender and today is the date. The body holds the resident, the era
        ' date and time, the recorder's name and the content.
        If Is連絡メールにも通知 Then
            Dim 現在日 As Date = fc.d日付関係.当日
            Dim str氏名 As String
            Dim str複写 As String
            For Each cd As cデータ_連絡メール_グループ.cリスト_連絡メール_グループ In 連絡メール_グループ_リスト
                If cd.グループ名 = 選択済み_連絡メール_グループ名 Then
                    str氏名 = PropRes.LoginUserId
                    str複写 = cデータ.simei & " さま" & vbCrLf & vbCrLf _
                       & fc.d日付関係.和暦YMD(支援経過など_Time登録日, False) & " " & Replace(fc.d日付関係.時間HM(支援経過など_Time登録日, False), ":", "時") & "分 排泄" & _
                       " 【記録者】" & mCashManager.Get職員情報(記録者).氏名 & vbCrLf & vbCrLf & 支援経過など_報告連絡内容
                    cデータ_連絡メール_グループ.メール_グループ送信(adoObj, cd, str氏名, 現在日, "排泄記録", fc.s文字関係.EncodeChar(str複写, True))
                    Exit For
                End If
            Next
        End If

        ado = Nothing
        Return True

    End Function

    ''' <summary>
    ''' The current tools go to the tool dialog as an array. On OK, both the tab-joined stored value
    ''' and the comma-joined label are rebuilt from the returned array.
    ''' </summary>
    Private Sub btn排泄用具変更_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn排泄用具変更.Click
        Dim d排泄排泄用具 As New d排泄_排泄用具
        d排泄_排泄用具.排泄用具 = Split(排泄用具, vbTab)
        If d排泄排泄用具.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            排泄用具 = ""
            Me.lbl排泄用具.Text = ""

            For i As Integer = 0 To d排泄_排泄用具.排泄用具.Length - 1
                Me.lbl排泄用具.Text &= d排泄_排泄用具.排泄用具(i)
                排泄用具 &= d排泄_排泄用具.排泄用具(i)
                If Not i = d排泄_排泄用具.排泄用具.Length - 1 Then
                    Me.lbl排泄用具.Text &= ","
                    排泄用具 &= vbTab
                End If
            Next
        End If

    End Sub

    Private Sub date記録日時__MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles date記録日時._MyTextChanged
        Dim owner As Form = Run.クライアントForm

        ' Dates after today are reset to today; today itself is accepted.
        If date記録日時._My日付 > CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = fc.d日付関係.当日
        End If
        owner = Nothing
    End Sub

End Class
