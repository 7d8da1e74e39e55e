' Builds the report and shows the second and third MakeSentence pieces of the consent text in its
' text box.
Imports System
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class rpt_s居宅サービス計画書_同意欄_交付のみ

    Public Sub New(Optional ByVal 同意欄文書 As String = "")

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim WK() As String = MakeSentence(同意欄文書, 36, vbCrLf, False)
        ' Three slots guarantee that indices 1 and 2 exist; any extra pieces are dropped.
        ReDim Preserve WK(2)

        txt同意文書.Text = WK(1) & vbCrLf & WK(2)

    End Sub

End Class
