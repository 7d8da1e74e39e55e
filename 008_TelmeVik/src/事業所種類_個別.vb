''' <summary>Office kinds the TMS upload looks the client's care-plan office up by: care-management support (43) and preventive support (46).</summary>
Public Enum 事業所種類_個別
    介護_居宅介護支援_内部 = 43
    予防_介護予防支援_内部2 = 46
End Enum
