' Holds one inquiry record as public fields: handling flags, a set of boolean kind flags,
' reception details, and contact and address data for the person concerned and for the consulting
' party. The parameterless constructor binds the record to the table T_入居管理_問合せ with no item list.
' The second constructor passes both values to the base class and then calls ModifyList with
' FK_利用者.
Partial Public Class cデータ_施設利用管理_問合せ
    Inherits cデータ_基本

#Region "フィールド"
    Public 非表示 As Boolean
    Public 処理済 As Boolean
    Public 処理済_年月日 As Date
    Public 要回答 As Boolean

    Public 種類_11 As Boolean
    Public 種類_12 As Boolean
    Public 種類_13 As Boolean
    Public 種類_14 As Boolean
    Public 種類_15 As Boolean
    Public 種類_16 As Boolean
    Public 種類_17 As Boolean
    Public 種類_21 As Boolean
    Public 種類_22 As Boolean
    Public 種類_31 As Boolean
    Public 種類_32 As Boolean
    Public 種類_33 As Boolean
    Public 種類_51 As Boolean
    Public 種類_52 As Boolean
    Public 種類_71 As Boolean
    Public 種類_72 As Boolean
    Public 種類_73 As Boolean

    Public 苦情対象サービス種類 As String

    Public 連絡区分 As String

    Public 問合せ_区分 As String
    Public 問合せ_内容 As String
    Public 受付_日付 As Date
    Public 受付_時刻 As Date
    Public 受付_担当者ID As String
    Public 受付_担当者カナ As String
    Public 受付_担当者名 As String

    Public FK_利用者 As String

    Public 本人_フリガナ As String
    Public 本人_氏名 As String
    Public 本人_性別 As String

    Public 本人_TEL As String
    Public 本人_携帯 As String
    Public 本人_要介護度 As String
    Public 本人_生年月日 As Date
    Public 本人_郵便番号 As String
    Public 本人_都道府県 As String
    Public 本人_市区町村 As String
    Public 本人_住所 As String
    Public 申立者と同居 As Boolean

    Public 相談者_フリガナ As String
    Public 相談者_氏名 As String
    Public 相談者_性別 As String

    Public 相談者_TEL As String
    Public 相談者_携帯 As String
    Public 相談者_本人との関係 As String

    Public 相談者_郵便番号 As String
    Public 相談者_都道府県 As String
    Public 相談者_市区町村 As String
    Public 相談者_住所 As String
#End Region

    Public Overrides Function GetDataClassType() As System.Type
        ' Returns the runtime type rather than this class, so a subclass reports its own type.
        Return Me.[GetType]()
    End Function

#Region "コンストラクタ等"
    Public Sub New()

        Me.New(Nothing, "T_入居管理_問合せ")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)


        ' Runs only after the base constructor has received the item list and table name.
        Me.ModifyList("FK_利用者")

    End Sub
#End Region


End Class
