''' <summary>
''' Kind codes under which the visiting-nurse report's addressee office is looked up: 訪問看護 (13),
''' then the station registered for preventive visiting nursing (63).
''' </summary>
Public Enum en事業所サービス種別
    訪問看護 = 13
    訪問看護ステーション = 63
End Enum
