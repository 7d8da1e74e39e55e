Option Strict On

Friend Module m保険者_初期データ
    ''' <summary>
    ''' The national insurer table (code, name, kana per row); its data is not in the project, so it starts empty.
    ''' </summary>
    Public 保険者_初期データリスト(,) As String = New String(-1, 2) {}
End Module
