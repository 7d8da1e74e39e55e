''' <summary>
''' How c統計情報.MakeCombo基準年月 is asked for its list: 年月 lists months and selects the shared
''' selected month (its second argument 0 means "no month given").
''' </summary>
Public Enum en基準年月_年月日
    年月 = 0
End Enum
