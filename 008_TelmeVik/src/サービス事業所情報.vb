''' <summary>
''' Names the per-kind name slots of a service office (cCashJigyosyo.GetKobetuMeisyo takes the kind
''' number). 基本情報 is the care-management kind 43 that the own office is registered under; when it
''' has no name of its own, GetKobetuMeisyo gives the office's general name.
''' </summary>
Public Class サービス事業所情報
    Public Enum 個別名称_
        基本情報 = EnumサービスKind.居宅介護支援
    End Enum
End Class
