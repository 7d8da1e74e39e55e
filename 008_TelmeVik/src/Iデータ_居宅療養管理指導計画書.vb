''' <summary>
''' Two read-only contracts: one exposes a plan's target month, creation date and integer key; the
''' other exposes initial-addition strings and a lookup by service number.
''' </summary>
Public Interface Iデータ_居宅療養管理指導計画書

    ReadOnly Property Get対象年月() As String
    ReadOnly Property Get作成年月日() As DateTime
    ReadOnly Property GetPK_Key() As Integer

End Interface

Public Interface I介護スケジュール_初回加算

    ReadOnly Property I初回加算用_訪問介護_初回加算() As String
    ReadOnly Property I初回加算用_訪問看護_初回加算() As String
    ReadOnly Property I初回加算用_対象_サービス種類() As String
    ReadOnly Property I初回加算用_FK_サービス事業所() As String
    Function I初回加算用_get初回加算_値_byサービス番号(ByVal serviceNo As Integer) As String

End Interface
