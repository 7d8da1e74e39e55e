Namespace 拡張
    ''' <summary>
    ''' Lets an enum value format itself as en.enumToString does: value.enumToString(True) gives
    ''' "1.訪問". In Namespace 拡張 (imported by the project) so unqualified enumToString(x, b) calls
    ''' keep binding to en.enumToString.
    ''' </summary>
    Public Module m列挙拡張
        <System.Runtime.CompilerServices.Extension()>
        Public Function enumToString(ByVal value As [Enum], Optional ByVal Is数値付き As Boolean = True) As String
            Return en.enumToString(value, Is数値付き)
        End Function
    End Module
End Namespace
