''' <summary>
''' Plain data holder with three public string fields for bank codes and a bank name.
''' </summary>
Public Class cCashBank
    Public FK_銀行コード As String
    Public 銀行コード As String
    Public 銀行名 As String
End Class
