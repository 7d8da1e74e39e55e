''' <summary>
''' Check the statement dialog runs before printing: is the month's instruction-sheet period in
''' order for these billing data (planned or actual)?
''' </summary>
Public Delegate Function Is指示書期間チェックFunc(ByVal d月単位Data As c医療_請求_月単位情報, ByVal is実績 As Boolean) As Boolean
