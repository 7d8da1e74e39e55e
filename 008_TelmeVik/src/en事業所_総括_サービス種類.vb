''' <summary>Service kinds by which the own offices are looked up (認証適用後のサービス種類別自社FK_事業所List).</summary>
Public Enum en事業所_総括_サービス種類
    通所介護 = 15
End Enum
