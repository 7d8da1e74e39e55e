''' <summary>
''' Print of the home-help (訪問介護) provider plan: the dialog lists the plan's basic-info records by
''' number and date; the shared provider-plan print adds the client-condition record when it is
''' ticked, then the plan itself (its goals and service content) follows.
''' </summary>
Public Class c提供サービス計画書_印刷_訪問介護
    Inherits Abstract印刷_サービス計画_提供サービス計画書

    Private mDlg印刷 As AbstractDlg印刷_サービス計画_提供サービス計画書

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As cデータ_基本,
                   ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, en.サービス種類.訪問介護)
    End Sub

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問介護計画書"
        End Get
    End Property

    Protected Overrides Sub Create印刷Dialog()
        mDlg印刷 = New AbstractDlg印刷_サービス計画_提供サービス計画書
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷_提供サービス計画() As AbstractDlg印刷_サービス計画_提供サービス計画書
        Get
            Return mDlg印刷
        End Get
    End Property

    Protected Overrides Function Create印刷用_データ_基本情報インスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_訪問介護
    End Function

    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.訪問介護計画書_利用者同意欄文章
        End Get
        Set(ByVal Value As String)
            mCashManager.m初期値情報.訪問介護計画書_利用者同意欄文章 = Value
        End Set
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            Return "訪問介護計画書_利用者同意欄文章"
        End Get
    End Property

    ''' <summary>The plan of the chosen basic-info record, found by FK_計画基準 unless the screen's own plan is printed.</summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        MyBase.doPrint各計画書毎の印刷(arg印刷データ)
        Dim data計画書 As cデータ_提供サービス計画書_訪問介護計画書
        If TypeOf PrintTargetData Is cデータ_提供サービス計画書_訪問介護計画書 Then
            data計画書 = DirectCast(PrintTargetData, cデータ_提供サービス計画書_訪問介護計画書)
        Else
            data計画書 = New cデータ_提供サービス計画書_訪問介護計画書
            data計画書.LoadData("", String.Format("[FK_計画基準] = {0}", mKeyOf関連データ), "")
        End If
        data計画書.PrintKeikakusyo(データ_基本情報, m印刷処理.PrintableSize.Width, arg印刷データ, Is題名に介護予防をつける)
    End Sub

    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get
            Return "上記の訪問介護計画について説明を受け、同意しました。"
        End Get
    End Property
End Class
