''' <summary>Room type of a reservation; its name is what the reservation stores as ベッドの種類.</summary>
Public Enum E_ベッド区分
    多床室
    個室
End Enum
