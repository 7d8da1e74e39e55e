''' <summary>Home-visit nursing's service kind, care (13) and preventive (63): the kinds the 定期巡回 nurse code check walks.</summary>
Public Enum en予防_居宅
    居宅 = 13
    予防 = 63
End Enum
