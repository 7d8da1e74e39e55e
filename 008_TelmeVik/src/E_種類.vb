''' <summary>Service-kind buttons that some screens leave out, by the kind number their names end with.</summary>
Public Enum E_種類
    生活介護17 = 17
    定期巡回76 = 76
    保険外99 = 99
End Enum
