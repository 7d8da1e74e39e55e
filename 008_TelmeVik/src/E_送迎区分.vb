''' <summary>Pick-up and drop-off of a room reservation; its name is what the reservation stores.</summary>
Public Enum E_送迎区分
    なし
    迎えのみ
    送りのみ
    送迎
End Enum
