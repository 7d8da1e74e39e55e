''' <summary>Office kinds by the service kind number the office is registered under.</summary>
Public Enum EnumJigyoKbn
    支援事業所_居宅介護支援 = EnumサービスKind.居宅介護支援
End Enum
