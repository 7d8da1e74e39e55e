''' <summary>
''' Entry dialog for one excretion record of the care records: urine and stool amount and form, tools, incontinence and a comment (the amounts, forms and tools are held encoded, as the record shows them decoded).
''' A new record gets the selected client, the login user and today (or the date of the
''' day-service screen it was opened from) with the current time; OK saves it into its table.
''' </summary>
Public Class dケア記録_排泄

    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_排泄記録
    ''' <summary>Set by the day-service per-date screen; a new record then takes 通所日付別画面の対象年月日.</summary>
    Public Is通所日付別画面から呼び出し As Boolean
    Public 通所日付別画面の対象年月日 As Date
    Private ReadOnly m設定画面ID As String

    Public Sub New(ByVal 設定画面ID As String)
        InitializeComponent()
        m設定画面ID = 設定画面ID
    End Sub

    Private Sub dケア記録_排泄_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With mdata
            If Is新規 Then
                If "" = .FK_利用者 Then .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                Dim d As Date = fc.d日付関係.当日
                If Is通所日付別画面から呼び出し AndAlso Not mAdo.isNullDate(通所日付別画面の対象年月日) Then d = 通所日付別画面の対象年月日
                .記録日時 = CDate(fc.d日付関係.西暦YMD(d) & " " & fc.d日付関係.時間HM(Now, False))
                .記録者 = PropRes.LoginUserId
            End If
            If "" = .氏名 Then .氏名 = mCashManager.Get利用者情報(.FK_利用者).simei
            lbl利用者名.Text = .氏名
            date記録日._My日付 = .記録日時
            time記録時刻.Text = If(mAdo.isNullDate(.記録日時), "", fc.d日付関係.時間HM(.記録日時, False))
            hist排尿量._Myヒストリ項目名 = "ケア記録_排尿量"
            hist排尿量._Myデータ読込み()
            hist排尿量._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.排尿量, True)
            hist排尿形態._Myヒストリ項目名 = "ケア記録_排尿形態"
            hist排尿形態._Myデータ読込み()
            hist排尿形態._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.排尿形態, True)
            hist排便量._Myヒストリ項目名 = "ケア記録_排便量"
            hist排便量._Myデータ読込み()
            hist排便量._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.排便量, True)
            hist排便形態._Myヒストリ項目名 = "ケア記録_排便形態"
            hist排便形態._Myデータ読込み()
            hist排便形態._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.排便形態, True)
            hist排泄用具._Myヒストリ項目名 = "ケア記録_排泄用具"
            hist排泄用具._Myデータ読込み()
            hist排泄用具._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.排泄用具, True)
            chk失禁.Checked = ("1" = .失禁)
            txtメモ.Text = .コメント
            dケア記録_バイタル.Make記録者Combo(cmb記録者, .記録者)
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If mAdo.isNullDate(date記録日._My日付) OrElse Not IsDate(fc.d日付関係.西暦YMD(date記録日._My日付) & " " & time記録時刻.Text) Then
            MsgBox("記録日時を正しく入力してください。")
            Return
        End If
        With mdata
            .設定画面ID = m設定画面ID
            .記録日時 = CDate(fc.d日付関係.西暦YMD(date記録日._My日付) & " " & time記録時刻.Text)
            .排尿量 = fc.s文字関係.EncodeChar(hist排尿量._Myデータ取得または設定, True)
            hist排尿量._Myデータ保存("")
            .排尿形態 = fc.s文字関係.EncodeChar(hist排尿形態._Myデータ取得または設定, True)
            hist排尿形態._Myデータ保存("")
            .排便量 = fc.s文字関係.EncodeChar(hist排便量._Myデータ取得または設定, True)
            hist排便量._Myデータ保存("")
            .排便形態 = fc.s文字関係.EncodeChar(hist排便形態._Myデータ取得または設定, True)
            hist排便形態._Myデータ保存("")
            .排泄用具 = fc.s文字関係.EncodeChar(hist排泄用具._Myデータ取得または設定, True)
            hist排泄用具._Myデータ保存("")
            .失禁 = If(chk失禁.Checked, "1", "")
            .コメント = txtメモ.Text
            If cmb記録者.SelectedItem IsNot Nothing Then
                .記録者 = CType(cmb記録者.SelectedItem, cComboData).内部キー
            End If
            If Not .SaveData(Is新規) Then Return
        End With
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
