''' <summary>
''' Service kinds of the monthly schedules, valued by their two-digit service kind code.
''' </summary>
Public Class c月間スケジュールBase
    Public Enum enサービス
        訪問介護 = 11
        訪問入浴 = 12
        訪問看護 = 13
        訪問リハビリテーション = 14
        通所介護 = 15
        通所リハビリテーション = 16
        介護予防_訪問介護 = 61
        介護予防_訪問入浴介護 = 62
        介護予防_訪問看護 = 63
        介護予防_訪問リハビリテーション = 64
        介護予防_通所介護 = 65
        地域密着型介護予防_通所介護 = 74
        定期巡回_随時対応型訪問介護看護 = 76
    End Enum
End Class
