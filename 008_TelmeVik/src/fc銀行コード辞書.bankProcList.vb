Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' One entry per bank code 0 to 9999: the code's bankListProcNNNN, or bankListProc0000 (no bank)
    ''' for a code without one.
    ''' </summary>
    Private bankProcList() As bankListProc

    Public Sub New()
        ReDim bankProcList(9999)
        Dim noBank As bankListProc = AddressOf bankListProc0000
        For i As Integer = 0 To 9999
            Dim m As System.Reflection.MethodInfo = Me.GetType.GetMethod("bankListProc" & i.ToString("0000"), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            bankProcList(i) = If(m Is Nothing, noBank, CType([Delegate].CreateDelegate(GetType(bankListProc), Me, m), bankListProc))
        Next
    End Sub

End Class
