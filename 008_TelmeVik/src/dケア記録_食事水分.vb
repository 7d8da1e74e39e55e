''' <summary>
''' Entry dialog for one meal or fluid record of the care records: which meal (朝食, amおやつ, 昼食, pmおやつ, 夕食, その他水分摂取), what was eaten and drunk, and a memo.
''' A new record gets the selected client, the login user and today (or the date of the
''' day-service screen it was opened from) with the current time; OK saves it into its table.
''' </summary>
Public Class dケア記録_食事水分

    ''' <summary>
    ''' The caller sets this before showing the dialog. When it is true, Load fills in the defaults,
    ''' and it is passed on to SaveData.
    ''' </summary>
    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_食事摂取記録
    ''' <summary>Set by the day-service per-date screen; a new record then takes 通所日付別画面の対象年月日.</summary>
    Public Is通所日付別画面から呼び出し As Boolean
    ''' <summary>
    ''' Read only when Is通所日付別画面から呼び出し is true and this is not a null date. Otherwise today is used.
    ''' </summary>
    Public 通所日付別画面の対象年月日 As Date
    ''' <summary>
    ''' Fixed at construction and written into the record on each OK.
    ''' </summary>
    Private ReadOnly m設定画面ID As String

    Public Sub New(ByVal 設定画面ID As String)
        InitializeComponent()
        m設定画面ID = 設定画面ID
    End Sub

    Private Sub dケア記録_食事水分_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With mdata
            If Is新規 Then
                ' A client key the caller has already set is kept. Only an empty key falls back to
                ' the selected client.
                If "" = .FK_利用者 Then .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                Dim d As Date = fc.d日付関係.当日
                If Is通所日付別画面から呼び出し AndAlso Not mAdo.isNullDate(通所日付別画面の対象年月日) Then d = 通所日付別画面の対象年月日
                .対象年月日 = d
                ' The chosen day is joined with the current clock time. For example, opening at
                ' 14:05 gives that day at 14:05.
                .食事摂取_時刻 = CDate(fc.d日付関係.西暦YMD(d) & " " & fc.d日付関係.時間HM(Now, False))
                .職員コード = PropRes.LoginUserId
            End If
            ' When the record carries no name, it is looked up in the cache by FK_利用者.
            If "" = .利用者名 Then .利用者名 = mCashManager.Get利用者情報(.FK_利用者).simei
            lbl利用者名.Text = .利用者名
            date記録日._My日付 = .対象年月日
            ' Fluid-only records keep their time in その他水分摂取_時刻.
            Dim t As Date = If(食事摂取記録_定数.SUIBUN = .食事摂取_区分, .その他水分摂取_時刻, .食事摂取_時刻)
            time記録時刻.Text = If(mAdo.isNullDate(t), "", fc.d日付関係.時間HM(t, False))
            cmb食事摂取_区分.SelectedItem = .食事摂取_区分
            ' For each history box, the item name is set, then its history is loaded, then its
            ' value. These texts are copied as they are, without the EncodeChar/DecodeChar the
            ' other care-record dialogs use.
            hist食事_主食._Myヒストリ項目名 = "ケア記録_食事_主食"
            hist食事_主食._Myデータ読込み()
            hist食事_主食._Myデータ取得または設定 = .食事_主食
            hist食事_副食._Myヒストリ項目名 = "ケア記録_食事_副食"
            hist食事_副食._Myデータ読込み()
            hist食事_副食._Myデータ取得または設定 = .食事_副食
            hist食事_汁物._Myヒストリ項目名 = "ケア記録_食事_汁物"
            hist食事_汁物._Myデータ読込み()
            hist食事_汁物._Myデータ取得または設定 = .食事_汁物
            hist食事_お茶類._Myヒストリ項目名 = "ケア記録_食事_お茶類"
            hist食事_お茶類._Myデータ読込み()
            hist食事_お茶類._Myデータ取得または設定 = .食事_お茶類
            histおやつ_おやつ._Myヒストリ項目名 = "ケア記録_おやつ_おやつ"
            histおやつ_おやつ._Myデータ読込み()
            histおやつ_おやつ._Myデータ取得または設定 = .おやつ_おやつ
            histおやつ_飲み物._Myヒストリ項目名 = "ケア記録_おやつ_飲み物"
            histおやつ_飲み物._Myデータ読込み()
            histおやつ_飲み物._Myデータ取得または設定 = .おやつ_飲み物
            histその他水分摂取_水分._Myヒストリ項目名 = "ケア記録_その他水分摂取_水分"
            histその他水分摂取_水分._Myデータ読込み()
            histその他水分摂取_水分._Myデータ取得または設定 = .その他水分摂取_水分
            histその他水分摂取_内容._Myヒストリ項目名 = "ケア記録_その他水分摂取_内容"
            histその他水分摂取_内容._Myデータ読込み()
            histその他水分摂取_内容._Myデータ取得または設定 = .その他水分摂取_内容
            txtメモ.Text = .メモ
            dケア記録_バイタル.Make記録者Combo(cmb記録者, .職員コード)
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The date is required, but the time may be left blank. A time that is given must parse
        ' together with the date, so "25:00" is rejected.
        If mAdo.isNullDate(date記録日._My日付) OrElse ("" <> Trim(time記録時刻.Text) AndAlso Not IsDate(fc.d日付関係.西暦YMD(date記録日._My日付) & " " & time記録時刻.Text)) Then
            MsgBox("記録日時を正しく入力してください。")
            Return
        End If
        With mdata
            .設定画面ID = m設定画面ID
            .対象年月日 = date記録日._My日付
            ' A blank time stores Nothing, which is the default Date.
            .食事摂取_時刻 = If("" = Trim(time記録時刻.Text), Nothing, CDate(fc.d日付関係.西暦YMD(date記録日._My日付) & " " & time記録時刻.Text))
            .食事摂取_区分 = If(cmb食事摂取_区分.SelectedItem Is Nothing, "", CStr(cmb食事摂取_区分.SelectedItem))
            ' For fluid-only records the time moves to その他水分摂取_時刻, matching where Load reads it.
            If 食事摂取記録_定数.SUIBUN = .食事摂取_区分 Then
                .その他水分摂取_時刻 = .食事摂取_時刻
                .食事摂取_時刻 = Nothing
            End If
            ' Each box's value is copied into the record, and then that box's history is saved.
            .食事_主食 = hist食事_主食._Myデータ取得または設定
            hist食事_主食._Myデータ保存("")
            .食事_副食 = hist食事_副食._Myデータ取得または設定
            hist食事_副食._Myデータ保存("")
            .食事_汁物 = hist食事_汁物._Myデータ取得または設定
            hist食事_汁物._Myデータ保存("")
            .食事_お茶類 = hist食事_お茶類._Myデータ取得または設定
            hist食事_お茶類._Myデータ保存("")
            .おやつ_おやつ = histおやつ_おやつ._Myデータ取得または設定
            histおやつ_おやつ._Myデータ保存("")
            .おやつ_飲み物 = histおやつ_飲み物._Myデータ取得または設定
            histおやつ_飲み物._Myデータ保存("")
            .その他水分摂取_水分 = histその他水分摂取_水分._Myデータ取得または設定
            histその他水分摂取_水分._Myデータ保存("")
            .その他水分摂取_内容 = histその他水分摂取_内容._Myデータ取得または設定
            histその他水分摂取_内容._Myデータ保存("")
            .メモ = txtメモ.Text
            ' With no recorder selected, the code and name that were loaded stay as they are.
            If cmb記録者.SelectedItem IsNot Nothing Then
                .職員コード = CType(cmb記録者.SelectedItem, cComboData).内部キー
                .職員名 = cmb記録者.SelectedItem.ToString
            End If
            ' If SaveData fails, the dialog stays open and DialogResult is left unset.
            If Not .SaveData(Is新規) Then Return
        End With
        ' Setting DialogResult closes the modal dialog with OK.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
