''' <summary>
''' Forwards an address and a postal code unchanged to fc.fcDll郵便番号辞書.GetJusyo.
''' </summary>
Module m郵便番号辞書DLL呼出し用
    Public Function f_Get郵便番号辞書_住所から郵便番号の逆引き(i住所 As String, i郵便番号 As String) As String
        Return fc.fcDll郵便番号辞書.GetJusyo(i住所, i郵便番号)
    End Function
End Module
