''' <summary>
''' Both address boxes cap input at 255 characters; Cancel_Button returns DialogResult.Cancel.
''' </summary>
Public Class Fcメールアドレス設定Dlg

    ' この呼び出しは Windows フォーム デザイナで必要です。
    Public Sub New()
        InitializeComponent()

    End Sub

End Class
