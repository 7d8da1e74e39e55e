''' <summary>Service kind whose per-kind office name (cCashJigyosyo.GetKobetuMeisyo) names the care-plan office: 居宅介護支援, 43.</summary>
Public Enum 事業所名種類
    居宅介護支援事業者名 = 43
End Enum
