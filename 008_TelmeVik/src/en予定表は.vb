''' <summary>
''' Pages of the schedule screen, in the order of its page buttons (Run.PageNo).
''' </summary>
Public Enum en予定表は
    事業所の予定表 = 0
    職員行動予定表 = 1
    自己行動予定表 = 2
End Enum
