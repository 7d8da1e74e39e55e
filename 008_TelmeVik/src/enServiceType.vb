''' <summary>
''' Service kind codes as the office lists loop over them (11 to 98, skipping the care-plan kinds 43 and 46).
''' </summary>
Public Enum enServiceType
    訪問介護 = 11
    居宅介護支援 = 43
    介護予防支援 = 46
End Enum
