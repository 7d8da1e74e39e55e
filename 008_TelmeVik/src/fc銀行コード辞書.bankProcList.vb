Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until an array is assigned.
    ''' </summary>
    Private bankProcList() As bankListProc

End Class
