''' <summary>
''' Base for assessment prints: the dialog lists the client's assessments and the one chosen is
''' printed (PrintTargetData).
''' </summary>
Public MustInherit Class Abstract印刷_アセスメント
    Inherits Abstract印刷_計画書関連_作成リストあり

    Protected MustOverride ReadOnly Property Dlg印刷ダイアログ_アセスメント() As AbstractDlg印刷_アセスメント

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As cデータ_基本, ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New("アセスメント作成日を選択", ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり() As AbstractDlg印刷_計画書関連_作成リストあり
        Get
            Return Dlg印刷ダイアログ_アセスメント
        End Get
    End Property
End Class
