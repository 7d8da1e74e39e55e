''' <summary>
''' ﾛｸﾞｲﾝﾕｰｻﾞｰ設定 (maintenance, administrators only): the staff member chosen in the staff list gets
''' a password and permissions (cデータ_ユーザログイン, kept in the staff table). Staff are added and
''' removed on the staff screen, so this screen only loads and saves an existing staff record.
''' </summary>
Public Class c登録_ユーザログイン
    Inherits c画面_基本

    Private WithEvents クライアントForm As f登録_ユーザログイン
    Public Const DB_TBL_NAME As String = "M_登録情報_職員"

    Private mData As cデータ_ユーザログイン
    Private m読込み時_パスワード As String = ""
    Private mIs画面切替え直前 As Boolean = False

    Public Sub New()
        クライアントForm = New f登録_ユーザログイン
        初期処理前_コントロール非表示()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        mData = New cデータ_ユーザログイン(MyBase.CreateControlList(), DB_TBL_NAME)
    End Sub

    ''' <summary>Loads the staff member selected in the staff list (none gives a disabled screen).</summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim key As String = mFirstCare_共通情報.Selected職員Key
        Dim 職員 As cデータ_ログイン = mCashManager.Get職員情報(key)
        If "" = key OrElse "" = 職員.更新キー Then
            mData.ClearData()
        Else
            mData.LoadDataBy更新キー(職員.更新キー)
        End If
        m読込み時_パスワード = mData.パスワード
        InvokeData2Screen()
        クライアントForm.lbl職員.Text = If("" = mData.職員コード, "（職員を選択してください）", mData.職員コード & "  " & mData.職員名称_姓 & " " & mData.職員名称_名)

        初期処理前_コントロール全表示()
        MyBase.初期状態_コントロール全有効化("" <> mData.更新キー)
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides ReadOnly Property Is新規作成の許可あり() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return "" <> mData.更新キー
    End Function

    ''' <summary>
    ''' Before a save: a changed password records the day of the change, as the login dialog's change
    ''' does; the service-provision right is held exactly when a service kind is allowed, as the login
    ''' reads any per-kind right as that right.
    ''' </summary>
    Public Shared Sub 保存前の補正(ByVal data As cデータ_ユーザログイン, ByVal 読込み時_パスワード As String, ByVal 当日 As Date)
        If data.パスワード <> 読込み時_パスワード Then data.パスワード変更日 = 当日
        With data
            .権限_居宅サービス提供版 = .権限_訪問介護 OrElse .権限_訪問入浴 OrElse .権限_訪問看護 OrElse .権限_訪問リハ OrElse
                .権限_通所介護 OrElse .権限_通所リハ OrElse .権限_福祉用具 OrElse .権限_療養指導 OrElse .権限_夜間訪問 OrElse
                .権限_認知通所 OrElse .権限_小規模多 OrElse .権限_定期巡回随時訪問介護看護 OrElse .権限_複合型サービス
        End With
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        保存前の補正(mData, m読込み時_パスワード, fc.d日付関係.当日())
        Dim r As Boolean = MyBase.InvokeSaveData(False)
        If r Then m読込み時_パスワード = mData.パスワード
        Return r
    End Function

    Public Overrides Sub bc保存成功()
        If Not mIs画面切替え直前 Then クライアントForm_Myプログラム開始()
    End Sub

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 職員コード As String)
        If "" = 職員コード Then Exit Sub
        mFirstCare_共通情報.Selected職員Key = 職員コード
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function
End Class
