Partial Public Class c週間DB_データ
    ''' <summary>
    ''' Qualification of the second visitor of a 13/63 visit, which Do週月展開 copies to the monthly
    ''' row (c月間DB_データ.対象_13_資格者区分2). No column holds it, so it lives only in memory.
    ''' </summary>
    Public Property 対象_13_資格者区分2 As String
End Class
