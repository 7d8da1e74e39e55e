''' <summary>
''' Entry dialog for one charge (T_実績管理_居住サービス割当) of the care-record screens. A screen that
''' has just saved a record sets Is続けて課金を登録 and the 課金画面用… values, then opens a new charge
''' with them: the billed day, the record time, the service kind whose paid services are offered
''' first, and the care-record category. 登録 writes the fields back into mdata and saves it, 削除
''' deletes it; both close with OK so the caller reloads its list.
''' </summary>
Public Class dケア記録_課金記録

    ''' <summary>Set by a record screen after saving, so it opens this dialog once for a charge.</summary>
    Public Shared Is続けて課金を登録 As Boolean
    Public Shared 課金画面用記録日時 As Date
    Public Shared 課金画面用記録時刻 As DateTime
    Public Shared 課金画面用サービス種類 As String = ""
    Public Shared 課金画面用ケア記録分類 As String = ""

    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_課金記録
    Private ReadOnly m設定画面ID As String

    Public Sub New(ByVal 設定画面ID As String)
        InitializeComponent()
        m設定画面ID = 設定画面ID
    End Sub

    Private Sub dケア記録_課金記録_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With mdata
            If Is新規 Then
                If "" = .FK_利用者 Then .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                .Set利用者情報(mCashManager.Get利用者情報(.FK_利用者))
                Dim d対象 As Date = If(mAdo.isNullDate(課金画面用記録日時), fc.d日付関係.当日, 課金画面用記録日時)
                .対象年月 = fc.d日付関係.西暦YM_Int(d対象)
                .日付 = fc.d日付関係.日付D_Int(d対象)
                .記録日時 = If(mAdo.isNullDate(課金画面用記録時刻), Now, 課金画面用記録時刻)
                .職員コード = PropRes.LoginUserId
                .ケア記録分類 = 課金画面用ケア記録分類
                .個数 = 1
            Else
                .load有料サービス情報Atケア記録()
            End If
            lbl利用者名.Text = .氏名
            date対象年月日._My日付 = ._対象年月日
            time記録時刻.Text = fc.d日付関係.時間HM(.記録日時, False)
            Make課金Combo(.課金コード)
            num単価.Value = Math.Max(num単価.Minimum, Math.Min(num単価.Maximum, .単価))
            num個数.Value = Math.Max(num個数.Minimum, Math.Min(num個数.Maximum, .個数))
            txtコメント.Text = .コメント
        End With
        btn削除.Enabled = Not Is新規
    End Sub

    ''' <summary>
    ''' Valid paid services, those of 課金画面用サービス種類 first, plus the record's own charge so an
    ''' older record still shows what it billed.
    ''' </summary>
    Private Sub Make課金Combo(ByVal 課金コード As String)
        cmb課金.Items.Clear()
        Dim i種類 As Integer = fc.ToInt(課金画面用サービス種類, False)
        Dim lst As List(Of cデータ_登録_有料サービス) = cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象, False)
        Dim 並び As New List(Of cデータ_登録_有料サービス)(lst.FindAll(Function(y) 0 < i種類 AndAlso y.intサービス種類 = i種類))
        並び.AddRange(lst.FindAll(Function(y) Not (0 < i種類 AndAlso y.intサービス種類 = i種類)))
        If "" <> 課金コード AndAlso Not 並び.Exists(Function(y) y.課金コード = 課金コード) Then 並び.Add(cデータ_登録_有料サービス.Find(課金コード))
        For Each y As cデータ_登録_有料サービス In 並び
            Dim item As New cComboData(y.課金名称, y.課金コード)
            cmb課金.Items.Add(item)
            If y.課金コード = 課金コード Then cmb課金.SelectedItem = item
        Next
    End Sub

    ''' <summary>A fixed-price service takes its price from the master, so only a 指定 price is editable.</summary>
    Private Sub cmb課金_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb課金.SelectedIndexChanged
        If cmb課金.SelectedItem Is Nothing Then Return
        Dim y As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(CType(cmb課金.SelectedItem, cComboData).内部キー)
        num単価.Enabled = (y._p料金計算単位 <> cデータ_登録_有料サービス.en料金計算単位.固定)
        If y._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.固定 Then
            num単価.Value = Math.Max(num単価.Minimum, Math.Min(num単価.Maximum, mAdo.Null2Int(y._金額_日数調整後(date対象年月日._My日付, -1))))
        ElseIf y.初期値あり AndAlso 0 = num単価.Value Then
            num単価.Value = Math.Max(num単価.Minimum, Math.Min(num単価.Maximum, mAdo.Null2Int(y.デフォルト金額)))
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If mAdo.isNullDate(date対象年月日._My日付) Then
            MsgBox("対象年月日を入力してください。")
            Return
        End If
        If cmb課金.SelectedItem Is Nothing Then
            MsgBox("課金を選択してください。")
            Return
        End If
        With mdata
            .設定画面ID = m設定画面ID
            .対象年月 = fc.d日付関係.西暦YM_Int(date対象年月日._My日付)
            .日付 = fc.d日付関係.日付D_Int(date対象年月日._My日付)
            If "" <> time記録時刻.Text Then .記録日時 = CDate(fc.d日付関係.西暦YMD(date対象年月日._My日付) & " " & time記録時刻.Text)
            .Set有料サービス情報(cデータ_登録_有料サービス.Find(CType(cmb課金.SelectedItem, cComboData).内部キー))
            If num単価.Enabled Then .単価 = CInt(num単価.Value)
            .個数 = CInt(num個数.Value)
            .コメント = txtコメント.Text
            If Not .SaveData(Is新規) Then Return
        End With
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn削除_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If MsgBox("この課金記録を削除しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
        If Not mdata.DeleteData() Then Return
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
