' Fills a consent-only report section with the consent text split into two printed lines, and
' blanks the proxy-writer fields when there is no proxy writer.
Partial Public Class rpt_s居宅サービス計画書_同意欄_同意のみ

    Public Sub New(Optional 同意欄文書 As String = "", Optional 代筆者有無 As Boolean = False)

        ' この呼び出しは、Active Report デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim 同意文書() As String = m印刷処理.MakeSentence(同意欄文書, 36, vbCrLf, False)
        ' Resizing to three entries makes sure indexes 1 and 2 exist even when the split text is
        ' short; entry 0 is never printed.
        ReDim Preserve 同意文書(2)
        txt同意文書.Text = 同意文書(1) & ControlChars.NewLine & 同意文書(2)

        If 代筆者有無 = False Then
            TextBox19.Text = ""
            TextBox15.Text = ""
            TextBox16.Text = "印"
        End If

    End Sub

End Class
