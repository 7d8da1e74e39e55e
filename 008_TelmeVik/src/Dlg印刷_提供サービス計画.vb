''' <summary>
''' Dialog form whose constructor only builds its controls through InitializeComponent.
''' </summary>
Public Class Dlg印刷_提供サービス計画

    Public Sub New(ByVal SerivceNo As Integer)
        InitializeComponent()
    End Sub

End Class
