''' <summary>Pen widths of printed frames (c印刷_Cell.FrameBold): 太い下 is the heavy frame of a totals block.</summary>
Public Enum fc帳票罫線タイプ
    細い = 1
    太い下 = 4
End Enum
