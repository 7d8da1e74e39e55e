''' <summary>
''' Report whose constructor splits the consent text and fills one text box with two of the parts.
''' </summary>
Public Class rpt_s居宅サービス居閏_同意欄_同意

    Public Sub New(Optional ByVal 同意欄文書 As String = "")
        InitializeComponent()
        '利用者同意欄用の文章を分割配置する
        Dim sentence() As String = m印刷処理.MakeSentence(同意欄文書, 20, vbNewLine, False)
        ' Resizes the array to exactly three elements, so indexes 1 and 2 exist and any later
        ' parts are dropped.
        ReDim Preserve sentence(2)
        txt同意文書_T1.Text = sentence(1) & vbNewLine & sentence(2)
    End Sub


End Class
