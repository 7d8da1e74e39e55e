''' <summary>
''' Data holder with public fields and no behavior: a cCashBank reference, two branch-code strings
''' and a branch name.
''' </summary>
Public Class cCashSiten
    Public BankInf As cCashBank
    Public PK_支店コード As String
    Public 支店コード As String
    Public 支店名 As String
End Class
