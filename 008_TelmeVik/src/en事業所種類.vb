''' <summary>Service kind codes of community-based offices as the billing checks compare them.</summary>
Public Enum en事業所種類
    定期巡回随時訪問介護看護 = 76
End Enum
