''' <summary>
''' PropIni.計画書_居宅_署名欄 as the plan print dialog stores it: 0 issuer and consent boxes, 1 issuer
''' only, 2 consent only, 3 neither. The report prints the issuer date for the first two and the consent
''' box for 0 and 2.
''' </summary>
Public Enum EnumPropIni_計画書_署名欄
    常に兼用 = 0
    常に別々 = 1
    希望者のみ兼用 = 2
    希望者のみ別々 = 3
End Enum
