''' <summary>
''' Layout of the preventive support-plan print (PropRes.Dlg予防計画書_支援計画表_印刷形式).
''' </summary>
Public Enum tpPrintType
    A3 = 0
    A4_三枚分割 = 1
    A4_二枚分割 = 2
    A4_三枚_二枚_両立 = 3
End Enum
