''' <summary>
''' Vital-sign entry for one client at the time chosen on the list screen. Like dバイタル_利用者, the
''' caller fills the Shared fields before showing the dialog and reads them back after OK.
''' </summary>
Partial Public Class dバイタル_一覧設定
    ''' <summary>
    ''' 記録日時, 利用者名 and 性別と年齢 are only displayed by Load. OK never writes them back, so the caller's
    ''' values survive the dialog.
    ''' </summary>
    Public Shared 記録日時 As Date
    Public Shared 利用者名 As String
    Public Shared 性別と年齢 As String

    ''' <summary>
    ''' Load puts these seven values into the combos and the comment box. Only a successful OK
    ''' overwrites them, so after Cancel they still hold what the caller set.
    ''' </summary>
    Public Shared 脈拍 As String
    Public Shared 呼吸 As String
    Public Shared 血圧_高 As String
    Public Shared 血圧_低 As String
    Public Shared 体温 As String
    Public Shared 酸素 As String
    Public Shared コメント As String

    ''' <summary>
    ''' Load lists each bound pair from the upper value down to the lower one, so an upper below its
    ''' lower gives an empty list. The 体温 pair is read as decimals and the others as integers.
    ''' </summary>
    Public Shared 脈拍_基準_上限値 As String
    Public Shared 脈拍_基準_下限値 As String
    Public Shared 呼吸_基準_上限値 As String
    Public Shared 呼吸_基準_下限値 As String
    Public Shared 血圧_基準_上限値 As String
    Public Shared 血圧_基準_下限値 As String
    Public Shared 血圧低_基準_上限値 As String
    Public Shared 血圧低_基準_下限値 As String
    Public Shared 体温_基準_上限値 As String
    Public Shared 体温_基準_下限値 As String
    Public Shared 酸素_基準_上限値 As String
    Public Shared 酸素_基準_下限値 As String

    ''' <summary>
    ''' Load uses this to decide whether the checkboxes repeat the stored flags or the initial
    ''' settings. OK always sets it True, so a reopened dialog restores the last choice.
    ''' </summary>
    Public Shared Is登録状況反映済み As Boolean
    Public Shared Is支援経過にも登録 As Boolean
    Public Shared Is注意事項にも登録 As Boolean
    Public Shared Is連絡メールにも通知 As Boolean
    ''' <summary>
    ''' After OK this holds the chosen group's 内部キー, or "" when mail is not ticked.
    ''' </summary>
    Public Shared 連絡メール_グループ名 As String
    Public Shared 支援経過など_分類 As String
    Public Shared 支援経過など_報告者 As String
    Public Shared 支援経過など_報告者_氏名 As String
    Public Shared 支援経過など_報告連絡内容 As String

    Private Sub dバイタル_一覧設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl記録日時.Text = fc.d日付関係.和暦YMD(記録日時, False) & fc.d日付関係.曜日_カッコつき1文字(記録日時) & " " & fc.d日付関係.時間HM(記録日時, False)
        lbl利用者名.Text = 利用者名
        lbl性別と年齢.Text = 性別と年齢

        Fill(cmb脈拍, 脈拍_基準_上限値, 脈拍_基準_下限値, 脈拍)
        Fill(cmb呼吸, 呼吸_基準_上限値, 呼吸_基準_下限値, 呼吸)
        Fill(cmb血圧_高, 血圧_基準_上限値, 血圧_基準_下限値, 血圧_高)
        Fill(cmb血圧_低, 血圧低_基準_上限値, 血圧低_基準_下限値, 血圧_低)
        Fill(cmb酸素, 酸素_基準_上限値, 酸素_基準_下限値, 酸素)
        ' The bounds are scaled by 10 and rounded so that an integer loop can step by 0.1. For
        ' example, "37.5" to "35.0" runs 375 down to 350 and gives 26 items, "37.5" down to
        ' "35.0". CDbl throws on an empty or non-numeric bound.
        For i As Integer = CInt(Math.Round(CDbl(体温_基準_上限値) * 10)) To CInt(Math.Round(CDbl(体温_基準_下限値) * 10)) Step -1
            cmb体温.Items.Add(Format(i / 10, "00.0"))
        Next
        cmb体温.Text = 体温
        txtコメント.Text = コメント

        MyCombo職員情報1._InitCombo()
        ' An empty stored reporter falls back to the logged-in user.
        MyCombo職員情報1._Selected職員Key = If("" = 支援経過など_報告者, PropRes.LoginUserId, 支援経過など_報告者)
        txt内容.Text = 支援経過など_報告連絡内容
        ' Before the first OK, the 経過記録 box follows the initial setting and the 注意事項 box starts
        ' unticked. After an OK, both repeat the stored choice.
        chk経過記録にも反映.Checked = If(Is登録状況反映済み, Is支援経過にも登録, Not mCashManager.m初期値情報.バイタル画面_経過記録へ反映しない)
        chk注意事項にも反映.Checked = Is登録状況反映済み AndAlso Is注意事項にも登録
        chk連絡メールで通知.Checked = Is連絡メールにも通知
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, ""), 連絡メール_グループ名, True)
        If PropIni.IsDebug_その他情報タブ表示 = False Then chk連絡メールで通知.Visible = False
        ' With a Nothing sender the admin check is skipped, so this only enables 内容 and the group
        ' combo to match the restored ticks.
        chk_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Shared Sub Fill(ByVal combo As ComboBox, ByVal 上限 As String, ByVal 下限 As String, ByVal value As String)
        ' Each integer from upper down to lower is listed as text. For example, 100 to 60 gives 41
        ' items, "100" first.
        For i As Integer = fc.ToInt(上限, False) To fc.ToInt(下限, False) Step -1
            combo.Items.Add(CStr(i))
        Next
        combo.Text = value
    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk経過記録にも反映.CheckedChanged, chk注意事項にも反映.CheckedChanged, chk連絡メールで通知.CheckedChanged
        ' This applies only when the mail box itself is ticked. An "admin" login, in any letter
        ' case, is refused. Setting Checked to False raises CheckedChanged again, and that second
        ' pass updates the enabling.
        If sender Is chk連絡メールで通知 AndAlso chk連絡メールで通知.Checked AndAlso LCase("admin") = LCase(PropRes.LoginUserId) Then
            MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            chk連絡メールで通知.Checked = False
            Return
        End If
        txt内容.Enabled = chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked OrElse chk連絡メールで通知.Checked
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The checks run in order and stop at the first failure. The dialog stays open and the
        ' Shared fields stay unchanged.
        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Return
        End If
        ' Comparing the two Booleans is True exactly when one side is blank and the other is not.
        If ("" = cmb血圧_高.Text) <> ("" = cmb血圧_低.Text) Then
            MsgBox("血圧の一方が未入力です。高／低ともに入力してください")
            Return
        End If
        ' For example, 高 "80" with 低 "120" is rejected, and so is 高 equal to 低.
        If "" <> cmb血圧_高.Text AndAlso fc.ToInt(cmb血圧_高.Text, False) <= fc.ToInt(cmb血圧_低.Text, False) Then
            MsgBox("血圧の高／低が逆か、同じです")
            Return
        End If
        ' A value that fc.ToInt reads as 0, or a hand-typed value such as "36.", is refused.
        If "" <> cmb体温.Text AndAlso (0 = fc.ToInt(cmb体温.Text, False) OrElse cmb体温.Text.EndsWith(".")) Then
            MsgBox("体温の値が、不正です")
            Return
        End If
        ' Text made only of line breaks counts as empty.
        If (chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked OrElse chk連絡メールで通知.Checked) AndAlso "" = Replace(txt内容.Text, vbCrLf, "") Then
            MsgBox("【関連情報への登録】の「内容」が未入力です")
            txt内容.Focus()
            Return
        End If
        ' Index 0 is not accepted as a group.
        If chk連絡メールで通知.Checked AndAlso (cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex) Then
            MsgBox("メールグループを選択してください")
            Return
        End If

        脈拍 = cmb脈拍.Text
        呼吸 = cmb呼吸.Text
        血圧_高 = cmb血圧_高.Text
        血圧_低 = cmb血圧_低.Text
        体温 = cmb体温.Text
        酸素 = cmb酸素.Text
        コメント = txtコメント.Text

        支援経過など_分類 = "バイタル記録"
        支援経過など_報告者 = MyCombo職員情報1._Selected職員Key
        支援経過など_報告者_氏名 = mCashManager.Get職員情報(支援経過など_報告者).氏名
        支援経過など_報告連絡内容 = txt内容.Text
        Is登録状況反映済み = True
        Is支援経過にも登録 = chk経過記録にも反映.Checked
        Is注意事項にも登録 = chk注意事項にも反映.Checked
        Is連絡メールにも通知 = chk連絡メールで通知.Checked
        連絡メール_グループ名 = If(chk連絡メールで通知.Checked, CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー, "")

        ' The caller reads the Shared fields only after it gets OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnバイタル入力内容複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnバイタル入力内容複写.Click
        dバイタル_利用者.バイタル入力内容複写(Nothing, Nothing, cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, txtコメント, txt内容)
    End Sub
End Class
