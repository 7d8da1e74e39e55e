''' <summary>
''' The medical information sheet of the home medical-management plan: diagnosis, history, course,
''' test results, prescriptions and remarks, one row per plan base (PK_計画基準).
''' </summary>
Public Class cデータ_居宅療養管理指導計画書_診療情報提供書
    Inherits cデータ_基本

    Public PK_計画基準 As Integer
    Public FK_利用者 As String
    Public 傷病名 As String
    Public 既往歴及び家族歴 As String
    Public 治療経過 As String
    Public 検査結果 As String
    Public 処方 As String
    Public 特記事項 As String
    Public 作成年月日 As Date
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 要介護度 As String
    Public 認定有効期間開始 As Date
    Public 認定有効期間終了 As Date
    Public 有効期間開始 As Date
    Public 有効期間終了 As Date

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_療養管理_薬剤師_診療情報提供書")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
End Class
