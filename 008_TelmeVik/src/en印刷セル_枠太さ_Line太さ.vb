''' <summary>Frame widths of printed cells beyond the plain line: the section underline width (Fat) and twice that for headings (ExtraFat).</summary>
Public Enum en印刷セル_枠太さ_Line太さ
    Fat = 4
    ExtraFat = 8
End Enum
