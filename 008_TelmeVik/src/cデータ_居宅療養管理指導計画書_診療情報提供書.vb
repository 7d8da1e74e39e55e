''' <summary>
''' The medical information sheet of the home medical-management plan: diagnosis, history, course,
''' test results, prescriptions and remarks, one row per plan base (PK_計画基準).
''' </summary>
Public Class cデータ_居宅療養管理指導計画書_診療情報提供書
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書, Iデータ_計画書系_新規_複写_関連データ有

    Public PK_計画基準 As Integer
    Public FK_利用者 As String
    Public 対象年月 As String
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
        ModifyList("PK_計画基準")
        ModifyList("FK_利用者")
        ModifyList("対象年月")
    End Sub

    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_居宅療養管理指導計画書_診療情報提供書
    End Function
    ''' <summary>A new sheet takes the month's plan key, client and month from the basic-info record, as its sibling pages do.</summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With CType(ParentData, cデータ_居宅療養管理指導計画書_基本)
            PK_計画基準 = .PK_計画基準
            FK_利用者 = .FK_利用者
            対象年月 = .対象年月
        End With
    End Sub
    Public ReadOnly Property GetPK_Key As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            Return PK_計画基準
        End Get
    End Property
    Public ReadOnly Property Get作成年月日 As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return 作成年月日
        End Get
    End Property
    Public ReadOnly Property Get対象年月 As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return 対象年月
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
End Class
