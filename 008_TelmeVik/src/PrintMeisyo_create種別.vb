''' <summary>Service kind whose per-kind office name (cCashJigyosyo.GetKobetuMeisyo) is printed as the care plan's author: 居宅介護支援, 43.</summary>
Public Enum PrintMeisyo_create種別
    ケアプラン_事業者名 = 43
End Enum
