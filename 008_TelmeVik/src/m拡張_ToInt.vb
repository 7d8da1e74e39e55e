Namespace 拡張
    ''' <summary>
    ''' s.ToInt(isマイナス記号_許可) as an extension, doing what fc.ToInt(s, isマイナス記号_許可) does (001's
    ''' 拡張.ToInt has the one-argument form only). Kept in its own namespace, imported by the project,
    ''' so unqualified ToInt(x, b) calls still bind to fc.ToInt.
    ''' </summary>
    Public Module m拡張_ToInt
        <System.Runtime.CompilerServices.Extension()>
        Public Function ToInt(ByVal s As String, ByVal isマイナス記号_許可 As Boolean) As Integer
            Return fc.ToInt(s, isマイナス記号_許可)
        End Function
    End Module
End Namespace
