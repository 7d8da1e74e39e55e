Partial Public Class Ver5平成24年4月度対応_サービスコード表

    ''' <summary>
    ''' クラスのインスタンス
    ''' </summary>
    Public Sub New()

    End Sub

End Class
