''' <summary>Use of a reserved bed; its name is what the reservation stores as 利用形態.</summary>
Public Enum E_利用形態
    老健用
    ショート用
End Enum
