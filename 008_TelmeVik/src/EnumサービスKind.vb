''' <summary>
''' Service kind codes of the offices the client screens look up (居宅介護支援 43, 介護予防支援 46,
''' 小規模多機能 73 and 75, 複合型 77), passed where cCashJigyosyo and the cache take a kind code.
''' </summary>
Public Enum EnumサービスKind
    居宅介護支援 = 43
    予防居宅介護支援 = 46
    小規模多機能型居宅介護 = 73
    介護予防小規模多機能型居宅介護 = 75
    複合型サービス = 77
End Enum
