' Passes the given code and a three-element array of empty strings to bankSub, returning its
' result.
Partial Public Class fc銀行コード辞書
    Private Function bankListProc0000(ByVal iCode As String) As String
        Dim otemp(2) As String
        otemp(0) = ""
        otemp(1) = ""
        otemp(2) = ""
        Return Me.bankSub(iCode, otemp)
    End Function
End Class
