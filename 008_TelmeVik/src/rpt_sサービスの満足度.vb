''' <summary>
''' Fills a report section from monitoring-evaluation data, marking satisfaction choices and
''' stretching side boxes to the comment's height.
''' </summary>
Public Class rpt_sサービスの満足度
    Public Sub New(ByVal cモニタリング評価 As cデータ_モニタリング評価)
        MyBase.New()
        InitializeComponent()
        With cモニタリング評価
            ' Each label is matched by substring, so several can be marked at once.
            lblサービスの満足度_1.Text = IIf(InStr(.サービスの満足度, "ほぼ満足") > 0, "○", "")
            lblサービスの満足度_2.Text = IIf(InStr(.サービスの満足度, "一部変更・改善希望") > 0, "○", "")
            lblサービスの満足度_3.Text = IIf(InStr(.サービスの満足度, "どちらでもない・無関心") > 0, "○", "")
            ' Joins everything except element 0 of the MakeSentence result.
            txt考察.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.サービスの満足度_考察, 41, vbCrLf, False), 1, m印刷処理.MakeSentence(.サービスの満足度_考察, 41, vbCrLf, False).Length - 1)
        End With
    End Sub
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' The other boxes copy the comment's height so the row lines up.
        Dim xxx As Single = txt考察.Height
        txtサービスの満足度.Height = xxx
        txtT考察.Height = xxx
    End Sub
End Class
