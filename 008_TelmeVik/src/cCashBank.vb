''' <summary>
''' Plain holder of three public string fields for bank code data, with no logic or validation.
''' </summary>
Public Class cCashBank
    Public FK_銀行コード As String
    Public 銀行コード As String
    Public 銀行名 As String

End Class
