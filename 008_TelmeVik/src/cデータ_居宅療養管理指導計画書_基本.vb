''' <summary>
''' Base record of the home medical-management plan (one per client and month, PK_計画基準): client
''' and insurance details, the physician's hospital, the support office and the own office as
''' printed on every sheet of the plan. The other sheets copy its key when they are created.
''' </summary>
Public Class cデータ_居宅療養管理指導計画書_基本
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書

    Private Const TBL As String = "T_サービス計画_療養管理_薬剤師_計画書_基本情報"

    Public PK_計画基準 As Integer
    Public FK_利用者 As String
    Public 利用者氏名 As String
    Public 作成年月日 As Date
    ''' <summary>yyyyMM of the plan month.</summary>
    Public 対象年月 As String
    Public 提供書到着 As Boolean

    Public 利用者住所_郵便番号 As String
    Public 利用者住所_都道府県 As String
    Public 利用者住所_市区町村 As String
    Public 利用者住所_その他 As String
    Public 利用者住所_その他2 As String
    Public 利用者TEL As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 要介護度 As String
    Public 認定有効期間開始 As Date
    Public 認定有効期間終了 As Date
    Public 医療保険記号 As String
    Public 医療保険番号 As String
    Public 老人負担者番号 As String
    Public 受給者番号 As String
    Public 第1公費負担者番号 As String
    Public 第1公費受給者番号 As String
    Public 第2公費負担者番号 As String
    Public 第2公費受給者番号 As String

    Public 病院名 As String
    Public 主治医師名 As String
    Public 病院住所_郵便番号 As String
    Public 病院住所_都道府県 As String
    Public 病院住所_市区町村 As String
    Public 病院住所_その他 As String
    Public 病院TEL As String
    Public 病院FAX As String
    Public 支援事業者 As String

    Public 自社_事業所番号 As String
    Public 自社_担当者 As String
    Public 自社_TEL As String
    Public 自社_FAX As String
    Public 自社住所_郵便番号 As String
    Public 自社住所_都道府県 As String
    Public 自社住所_市区町村 As String
    Public 自社住所_その他 As String
    Public 自社住所_その他2 As String

    ''' <summary>Set while the screen copies the previous month into a new record.</summary>
    Public Property IsRunning複写処理 As Boolean

    Public Sub New()
        Me.New(Nothing, TBL)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' The keys have no control on the page: listed here so they are saved and read with the record, as the other pages list theirs.
        For Each f In {"FK_利用者", "PK_計画基準", "対象年月", "作成年月日", "利用者氏名"}
            ModifyList(f)
        Next
    End Sub

    Public ReadOnly Property Get対象年月() As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return 対象年月
        End Get
    End Property
    Public ReadOnly Property Get作成年月日() As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return 作成年月日
        End Get
    End Property
    Public ReadOnly Property GetPK_Key() As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            Return PK_計画基準
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>A new record (also a copy) belongs to the selected client and gets the next plan key over the table.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            利用者氏名 = mCashManager.Get利用者情報(FK_利用者).simei
            PK_計画基準 = Get最大_計画基準番号_改(adoObj, TBL, "PK_計画基準", True, "")
        End If
        Return True
    End Function
End Class
