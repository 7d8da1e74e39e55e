''' <summary>
''' Base of the home medical-management plan prints: the created plans (by 対象年月) fill the dialog's
''' list, the consent text is the office default, and chk控印刷 keeps the ini setting
''' 計画書_療養管理指導_控印刷 that makes the plan print a second time as the provider's copy.
''' </summary>
Public MustInherit Class Abstract印刷_居宅療養管理指導計画書
    Inherits Abstract印刷_計画書関連_作成リストあり_サービス計画書系

    Private m作成状況リスト() As Iデータ_居宅療養管理指導計画書

    Protected MustOverride ReadOnly Property Its印刷ダイアログ() As AbstractDlg印刷_居宅療養管理指導計画書
    ''' <summary>The plan named in chk控印刷's text, e.g. "在宅医療".</summary>
    Protected MustOverride ReadOnly Property 控印刷CheckBoxキャプション() As String

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, _
                   ByVal argArray作成状況リスト() As Iデータ_居宅療養管理指導計画書, ByVal argSelected作成状況リストIndex As Integer, _
                   ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New("対象年月", ParentFom, argFK_利用者, _
                   If(argArray作成状況リスト Is Nothing, New cデータ_基本() {}, argArray作成状況リスト.Cast(Of cデータ_基本)().ToArray()), _
                   argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
        m作成状況リスト = If(argArray作成状況リスト, New Iデータ_居宅療養管理指導計画書() {})
    End Sub

    Protected ReadOnly Property 居宅療養管理指導計画書_作成状況リスト() As Iデータ_居宅療養管理指導計画書()
        Get
            Return m作成状況リスト
        End Get
    End Property

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系() As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
        Get
            Return Its印刷ダイアログ
        End Get
    End Property

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        With Its印刷ダイアログ.chk控印刷
            .Text = 控印刷CheckBoxキャプション & "計画書の利用者控・事業者控を印刷"
            .Checked = (PropIni.計画書_療養管理指導_控印刷 <> "")
        End With
    End Sub

    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        PropIni.計画書_療養管理指導_控印刷 = If(Its印刷ダイアログ.chk控印刷.Checked, "1", "")
    End Sub
End Class
