''' <summary>
''' Kind codes under which an office number is looked up: first as care-plan office (43), then as
''' visiting-nurse station (13).
''' </summary>
Public Enum en_サービス事業所_サービス種類
    訪問看護ステーション = 13
    居宅介護支援事業 = 43
End Enum
