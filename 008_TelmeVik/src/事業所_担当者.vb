''' <summary>
''' The office staff a room reservation names as the applicant's care manager, by the service kind
''' the office is registered under: plan writers of a care-management office (43), or of a
''' preventive-care support centre (46).
''' </summary>
Public Enum 事業所_担当者
    事業所_担当者_計画作成者 = EnumサービスKind.居宅介護支援
    事業所_担当者_支援相談員 = EnumサービスKind.予防居宅介護支援
End Enum
