''' <summary>Pen widths of the underline under a cell's first text line (c印刷_Cell.WithUnderLine): 二重下線 is the heavy one under totals.</summary>
Public Enum en印刷セル_アンダーライン種別
    下線 = 1
    二重下線 = 2
End Enum
