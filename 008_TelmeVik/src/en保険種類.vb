''' <summary>Medical insurer kind as c医療_請求_利用者情報.Get保険種類No returns it (0 employee insurance, 1 national health insurance, 2 late-stage elderly).</summary>
Public Enum en保険種類
    社保 = 0
    国保 = 1
    後期高齢者 = 2
End Enum
