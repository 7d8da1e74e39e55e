''' <summary>
''' Which staff of an office a lookup means, by the service kind the office's staff are registered
''' under (cCashJigyosyo.GetTantoService / GetKobetuMeisyo take the kind number).
''' </summary>
Public Enum en担当者種別
    居宅介護支援事業所の従業者 = EnumサービスKind.居宅介護支援
End Enum
