Namespace xData
    ''' <summary>The date and string helpers that callers write as methods of the value itself.</summary>
    Public Module 拡張
        <Extension()>
        Public Function DecodeChar(ByVal s As String) As String
            Return New s文字関係_DATA().DecodeChar(s)
        End Function
        <Extension()>
        Public Function 和暦YMD(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return New d日付関係_DATA().和暦YMD(d, isNull空白)
        End Function
        <Extension()>
        Public Function ToInt(ByVal s As String) As Integer
            Return fc.ToInt(s)
        End Function
    End Module
End Namespace
