' Fills a report's consent-section controls from the given consent text in the constructor,
' clearing two boxes and showing 印 when there is no proxy writer.
Partial Public Class rpt_s居宅サービス計画書_同意欄

    Public Sub New(Optional ByVal 同意欄文書 As String = "", Optional ByVal 代筆者有無 As Boolean = False)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim tmp As String() = m印刷処理.MakeSentence(同意欄文書, 20, vbCrLf, False)

        ' Fixes the array at three elements so tmp(1) and tmp(2) always exist; extra entries are
        ' dropped and missing ones concatenate as empty.
        ReDim Preserve tmp(2)

        txt同意文書.Text = tmp(1) & vbCrLf & tmp(2)

        If 代筆者有無 = False Then
            TextBox19.Text = ""
            TextBox15.Text = ""
            TextBox16.Text = "印"
        End If

    End Sub

End Class
