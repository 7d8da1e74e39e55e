''' <summary>Service kind codes of an office's business as the short-stay (23) screens compare them.</summary>
Public Enum en介護保険サービス_事業所_事業種類
    短期入所療養介護 = 23
End Enum
