' Offers progress-display calls with a default waiting message; each body is empty, so calls
' change nothing.
Imports System.Windows.Forms

Public Class cProgress
    Public Sub Show(Optional ByVal msg As String = "準備中です...", Optional ByVal isDisableButton As Boolean = False)
    End Sub

    Public Sub SetMax(ByVal value As Integer)
    End Sub

    Public Sub SetMessage(ByVal incValue As Long, ByVal msg As String)
    End Sub
End Class
