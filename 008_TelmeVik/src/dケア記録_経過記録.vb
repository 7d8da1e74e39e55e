''' <summary>
''' Entry dialog for one progress note (T_サービス計画_介護支援経過) of the care-record screens.
''' A new note gets the selected user, today, the current time and the login user as reporter;
''' 登録 writes the fields back into mdata and saves it, 削除 deletes it. Both close with OK so the
''' caller reloads its list.
''' </summary>
Public Class dケア記録_経過記録

    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_経過記録
    Private ReadOnly m設定画面ID As String

    Public Sub New(ByVal 設定画面ID As String)
        InitializeComponent()
        m設定画面ID = 設定画面ID
    End Sub

    Private Sub dケア記録_経過記録_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With mdata
            If Is新規 Then
                If "" = .FK_利用者 Then .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                .年月日 = fc.d日付関係.当日
                .時刻 = Now
                .報告者 = PropRes.LoginUserId
                .印刷オプション = "1"
            End If
            Dim riyosya = mCashManager.Get利用者情報(.FK_利用者)
            If "" = .姓名 Then .姓名 = riyosya.simei
            lbl利用者名.Text = .姓名

            date年月日._My日付 = .年月日
            time時刻.Text = fc.d日付関係.時間HM(.時刻, False)
            cmb分類._Myヒストリ項目名 = "経過記録_分類"
            cmb分類._Myデータ読込み()
            cmb分類._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.分類, True)
            cmb場所._Myヒストリ項目名 = "経過記録_場所"
            cmb場所._Myデータ読込み()
            cmb場所._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.場所, True)
            txt内容.Text = .表示用Decoded支援経過内容
            chk印刷.Checked = "1" = .印刷オプション
            Make報告者Combo(.報告者)
        End With
        btn削除.Enabled = Not Is新規
    End Sub

    ''' <summary>Valid staff plus the note's own reporter, so older notes still show who wrote them.</summary>
    Private Sub Make報告者Combo(ByVal 報告者 As String)
        cmb報告者.Items.Clear()
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            If s Is Nothing Then Continue For
            If Not s.IsYuko AndAlso s.SyokuinCode <> 報告者 Then Continue For
            Dim item As New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode)
            cmb報告者.Items.Add(item)
            If s.SyokuinCode = 報告者 Then cmb報告者.SelectedItem = item
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If mAdo.isNullDate(date年月日._My日付) Then
            MsgBox("年月日を入力してください。")
            Return
        End If
        If "" = txt内容.Text.Trim Then
            MsgBox("内容を入力してください。")
            Return
        End If
        With mdata
            .設定画面ID = m設定画面ID
            .年月日 = date年月日._My日付
            If "" <> time時刻.Text Then .時刻 = CDate(fc.d日付関係.西暦YMD(.年月日) & " " & time時刻.Text)
            .分類 = fc.s文字関係.EncodeChar(cmb分類._Myデータ取得または設定, True)
            .場所 = fc.s文字関係.EncodeChar(cmb場所._Myデータ取得または設定, True)
            If cmb報告者.SelectedItem IsNot Nothing Then .報告者 = CType(cmb報告者.SelectedItem, cComboData).内部キー
            .支援経過内容 = fc.s文字関係.EncodeChar(txt内容.Text, True)
            .印刷オプション = If(chk印刷.Checked, "1", "0")
            If Not .SaveData(Is新規) Then Return
        End With
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn削除_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If MsgBox("この経過記録を削除しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
        If Not mdata.DeleteData() Then Return
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
