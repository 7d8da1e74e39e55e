''' <summary>
''' Entry dialog for one vital-sign record of the care records: pulse, breathing, blood pressure,
''' temperature, oxygen saturation, weight and a memo. A new record gets the selected client, the
''' login user and today (or the date of the day-service screen it was opened from) with the
''' current time; OK saves it into its table.
''' </summary>
Public Class dケア記録_バイタル

    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_バイタル記録
    ''' <summary>Set by the day-service per-date screen; a new record then takes 通所日付別画面の対象年月日.</summary>
    Public Is通所日付別画面から呼び出し As Boolean
    Public 通所日付別画面の対象年月日 As Date
    Private ReadOnly m設定画面ID As String

    Public Sub New(ByVal 設定画面ID As String)
        InitializeComponent()
        m設定画面ID = 設定画面ID
    End Sub

    Private Sub dケア記録_バイタル_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With mdata
            If Is新規 Then
                If "" = .FK_利用者 Then .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                Dim d As Date = fc.d日付関係.当日
                If Is通所日付別画面から呼び出し AndAlso Not mAdo.isNullDate(通所日付別画面の対象年月日) Then d = 通所日付別画面の対象年月日
                .記録日時 = CDate(fc.d日付関係.西暦YMD(d) & " " & fc.d日付関係.時間HM(Now, False))
                .職員コード = PropRes.LoginUserId
            End If
            If "" = .氏名 Then .氏名 = mCashManager.Get利用者情報(.FK_利用者).simei
            lbl利用者名.Text = .氏名
            date記録日時._My日付 = .記録日時
            time記録日時.Text = fc.d日付関係.時間HM(.記録日時, False)
            txt脈拍.Text = .脈拍
            txt呼吸.Text = .呼吸
            txt血圧_高.Text = .血圧_高
            txt血圧_低.Text = .血圧_低
            txt体温.Text = .体温
            txt酸素.Text = .酸素
            txt体重.Text = .体重
            txtコメント.Text = .コメント
            Make記録者Combo(cmb記録者, .職員コード)
        End With
    End Sub

    ''' <summary>Valid staff plus the record's own recorder, so older records still show who wrote them (also for the other care-record dialogs).</summary>
    Friend Shared Sub Make記録者Combo(ByVal cmb記録者 As ComboBox, ByVal 職員コード As String)
        cmb記録者.Items.Clear()
        If mCashManager.mSyokuinJoho Is Nothing Then Return
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            If s Is Nothing Then Continue For
            If Not s.IsYuko AndAlso s.SyokuinCode <> 職員コード Then Continue For
            Dim item As New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode)
            cmb記録者.Items.Add(item)
            If s.SyokuinCode = 職員コード Then cmb記録者.SelectedItem = item
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If mAdo.isNullDate(date記録日時._My日付) OrElse Not IsDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text) Then
            MsgBox("記録日時を正しく入力してください。")
            Return
        End If
        With mdata
            .設定画面ID = m設定画面ID
            .記録日時 = CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
            .脈拍 = Trim(txt脈拍.Text)
            .呼吸 = Trim(txt呼吸.Text)
            .血圧_高 = Trim(txt血圧_高.Text)
            .血圧_低 = Trim(txt血圧_低.Text)
            .体温 = Trim(txt体温.Text)
            .酸素 = Trim(txt酸素.Text)
            .体重 = Trim(txt体重.Text)
            .コメント = txtコメント.Text
            If cmb記録者.SelectedItem IsNot Nothing Then
                .職員コード = CType(cmb記録者.SelectedItem, cComboData).内部キー
                .職員名 = cmb記録者.SelectedItem.ToString
            End If
            If Not .SaveData(Is新規) Then Return
        End With
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
