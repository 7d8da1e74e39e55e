''' <summary>
''' Holds one staff login record: names, duty flags per office type, permission flags, staff
''' category codes and password data, saved through the base record class. The parameterless
''' constructor binds it to the table "M_登録情報_職員" with no item list. The full constructor hands both
''' arguments to the base and then calls ModifyList for the 居宅サービス提供版 permission and for each 職員区分
''' field. SaveData_Ado refreshes the cached staff information only after the base save succeeds.
''' </summary>
Public Class cデータ_ユーザログイン
    Inherits cデータ_基本
    Public 職員コード As String
    Public 職員名称_姓 As String
    Public 職員名称_名 As String
    Public 職員名称_姓F As String
    Public 職員名称_名F As String
    Public 有効フラグ As Boolean
    ''' <summary>
    ''' Fields with suffix 43 belong to the 居宅介護事業所 duties, and those with suffix 11 to the 訪問介護事業所
    ''' duties.
    ''' </summary>
    Public 担当業務43_主任介護支援専門員 As Boolean '居宅介護事業所
    Public 担当業務43_事務員 As Boolean
    Public 担当業務43_その他 As Boolean
    Public 担当業務43_その他名称 As String
    Public 担当業務43_管理者 As Boolean
    Public 担当業務11_訪問介護員 As Boolean '訪問介護事業所
    Public 担当業務11_サービス提供責任者 As Boolean
    Public 担当業務11_事務員 As Boolean
    Public 担当業務11_その他 As Boolean
    Public 担当業務11_その他名称 As String
    Public 担当業務11_管理者 As Boolean
    Public パスワード As String
    Public パスワード変更日 As Date

    Public 権限_居宅介護支援版 As Boolean


    Public 権限_居宅サービス提供版 As Boolean
    Public 権限_訪問介護 As Boolean
    Public 権限_訪問入浴 As Boolean
    Public 権限_訪問看護 As Boolean
    Public 権限_訪問リハ As Boolean
    Public 権限_通所介護 As Boolean
    Public 権限_通所リハ As Boolean
    Public 権限_福祉用具 As Boolean
    Public 権限_夜間訪問 As Boolean
    Public 権限_認知通所 As Boolean
    Public 権限_小規模多 As Boolean

    Public 権限_定期巡回随時訪問介護看護 As Boolean
    Public 権限_複合型サービス As Boolean

    Public 権限_療養指導 As Boolean

    Public 権限_利用者情報機能 As Boolean

    Public 権限_各種登録機能 As Boolean

    Public 権限_職員情報機能 As Boolean

    Public 権限_請求機能 As Boolean


    Public 権限_請求機能_支援のみ As Boolean
    Public 権限_請求機能_提供のみ As Boolean

    Public 権限_Admin As Boolean
    Public 権限_Helper_Admin As Boolean

    Public 権限_統計情報_利用者情報 As Boolean
    Public 権限_統計情報_アセスメント As Boolean
    Public 権限_統計情報_スケジュール実績 As Boolean
    Public 権限_統計情報_各種登録情報 As Boolean

    Public 権限_設定現況_サービス計画 As Boolean
    Public 権限_設定現況_月間スケジュール As Boolean
    Public 権限_設定現況_スケジュール実績 As Boolean

    Public 権限_推移グラフ_利用者別 As Boolean
    Public 権限_推移グラフ_事業者別 As Boolean

    Public 権限_推移グラフ_自社実績推移 As Boolean


    Public 権限_加減算設定 As Boolean
    Public 権限_マスタ管理 As Boolean

    ''' <summary>
    ''' Every one of these 職員区分 string fields is named again in the constructor's ModifyList calls.
    ''' </summary>
    Public 職員区分43 As String
    Public 職員区分11 As String
    Public 職員区分12 As String
    Public 職員区分13 As String
    Public 職員区分14 As String
    Public 職員区分15 As String
    Public 職員区分16 As String
    Public 職員区分17 As String
    Public 職員区分31 As String

    Public 職員区分71 As String
    Public 職員区分72 As String
    Public 職員区分73 As String
    Public 職員区分76 As String

    Public 日誌の閲覧 As String

    '高齢者専用住宅
    Public 権限_高齢者専用住宅版 As Boolean
    Public 権限_居住者情報 As Boolean
    Public 権限_入居状況管理 As Boolean
    Public 権限_健康管理 As Boolean
    Public 権限_利用管理 As Boolean
    Public 権限_事業所予定表更新機能 As Boolean
    ''' <summary>
    ''' Returns the runtime type, so a subclass reports its own type rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function
    Public Sub New()
        Me.New(Nothing, "M_登録情報_職員")
    End Sub
    ''' <summary>
    ''' ModifyList runs only after the base constructor has received itemList and tblName; the
    ''' strings passed match the field names exactly, so keep them in step if a field is renamed.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("権限_居宅サービス提供版")
        Me.ModifyList("職員区分43")
        Me.ModifyList("職員区分11")
        Me.ModifyList("職員区分12")
        Me.ModifyList("職員区分13")
        Me.ModifyList("職員区分14")
        Me.ModifyList("職員区分15")
        Me.ModifyList("職員区分16")
        Me.ModifyList("職員区分17")
        Me.ModifyList("職員区分31")
        Me.ModifyList("職員区分71")
        Me.ModifyList("職員区分72")
        Me.ModifyList("職員区分73")
        Me.ModifyList("職員区分76")

    End Sub


    ''' <summary>
    ''' A False from the base save returns False at once and leaves the cache untouched; after a
    ''' successful save the cache update runs and True is returned without checking its outcome.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
        End If
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False


        '1.マスタ
        mCashManager.Update管理情報_職員情報(adoObj)


        Return True
    End Function


End Class
