''' <summary>
''' Entry dialog for one bathing record of the care records: date, 時間帯 (午前/午後) or bath time, whether and how the client bathed, and a memo.
''' A new record gets the selected client, the login user and today (or the date of the
''' day-service screen it was opened from) with the current time; OK saves it into its table.
''' </summary>
Public Class dケア記録_入浴

    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_入浴記録
    ''' <summary>Set by the day-service per-date screen; a new record then takes 通所日付別画面の対象年月日.</summary>
    Public Is通所日付別画面から呼び出し As Boolean
    Public 通所日付別画面の対象年月日 As Date
    Private ReadOnly m設定画面ID As String

    Public Sub New(ByVal 設定画面ID As String)
        InitializeComponent()
        m設定画面ID = 設定画面ID
    End Sub

    Private Sub dケア記録_入浴_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With mdata
            If Is新規 Then
                If "" = .FK_利用者 Then .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                Dim d As Date = fc.d日付関係.当日
                If Is通所日付別画面から呼び出し AndAlso Not mAdo.isNullDate(通所日付別画面の対象年月日) Then d = 通所日付別画面の対象年月日
                .対象年月日 = d
                .入浴時刻 = CDate(fc.d日付関係.西暦YMD(d) & " " & fc.d日付関係.時間HM(Now, False))
                .職員コード = PropRes.LoginUserId
            End If
            If "" = .氏名 Then .氏名 = mCashManager.Get利用者情報(.FK_利用者).simei
            lbl利用者名.Text = .氏名
            date記録日._My日付 = .対象年月日
            time記録時刻.Text = If(mAdo.isNullDate(.入浴時刻), "", fc.d日付関係.時間HM(.入浴時刻, False))
            cmb時間帯.SelectedItem = .時間帯
            hist入浴方法._Myヒストリ項目名 = "ケア記録_入浴方法"
            hist入浴方法._Myデータ読込み()
            hist入浴方法._Myデータ取得または設定 = fc.s文字関係.DecodeChar(.入浴方法, True)
            chk入浴実施.Checked = ("実施" = .入浴実施)
            txtメモ.Text = .メモ
            dケア記録_バイタル.Make記録者Combo(cmb記録者, .職員コード)
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If mAdo.isNullDate(date記録日._My日付) OrElse ("" <> Trim(time記録時刻.Text) AndAlso Not IsDate(fc.d日付関係.西暦YMD(date記録日._My日付) & " " & time記録時刻.Text)) Then
            MsgBox("記録日時を正しく入力してください。")
            Return
        End If
        With mdata
            .設定画面ID = m設定画面ID
            .対象年月日 = date記録日._My日付
            .入浴時刻 = If("" = Trim(time記録時刻.Text), Nothing, CDate(fc.d日付関係.西暦YMD(date記録日._My日付) & " " & time記録時刻.Text))
            .時間帯 = If(cmb時間帯.SelectedItem Is Nothing, "", CStr(cmb時間帯.SelectedItem))
            .入浴方法 = fc.s文字関係.EncodeChar(hist入浴方法._Myデータ取得または設定, True)
            hist入浴方法._Myデータ保存("")
            .入浴実施 = If(chk入浴実施.Checked, "実施", "")
            .メモ = txtメモ.Text
            If cmb記録者.SelectedItem IsNot Nothing Then
                .職員コード = CType(cmb記録者.SelectedItem, cComboData).内部キー
                .職員名 = cmb記録者.SelectedItem.ToString
            End If
            If Not .SaveData(Is新規) Then Return
        End With
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
