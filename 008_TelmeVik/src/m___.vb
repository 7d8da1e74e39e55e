Option Strict On

Friend Module m保険者_初期データ
    ''' <summary>
    ''' Stays Nothing until assigned or ReDimmed, so check before reading.
    ''' </summary>
    Public 保険者_初期データリスト(,) As String
End Module
