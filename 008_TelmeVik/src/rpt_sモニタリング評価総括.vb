''' <summary>
''' Fills the report's check marks and remarks from a monitoring-evaluation record when constructed,
''' then matches a companion box's height at print time.
''' </summary>
Public Class rpt_sモニタリング評価総括
    Public Sub New(ByVal cモニタリング評価 As cデータ_モニタリング評価)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        With cモニタリング評価

            ''モニタリングによる評価・総括
            Me.lblプラン変更の必要性_1.Text = IIf(.プラン変更の必要性 = "なし", "○", "")
            ' Any value other than なし or 有り leaves both marks blank.
            Me.lblプラン変更の必要性_2.Text = IIf(.プラン変更の必要性 = "有り", "○", "")

            Me.lbl再アセスメントの必要性_1.Text = IIf(.再アセスメントの必要性 = "なし", "○", "")
            Me.lbl再アセスメントの必要性_2.Text = IIf(.再アセスメントの必要性 = "有り", "○", "")

            Me.lbl連絡調整の必要性_1.Text = IIf(.連絡調整の必要性 = "なし", "○", "")
            Me.lbl連絡調整の必要性_2.Text = IIf(.連絡調整の必要性 = "有り", "○", "")

            ' The join starts at index 1, so the first element is dropped.
            Me.txt考察.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.評価_考察, 52, vbCrLf, False), 1, m印刷処理.MakeSentence(.評価_考察, 52, vbCrLf, False).Length - 1)

        End With

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' Both boxes print equally tall.
        Me.txtT考察.Height = Me.txt考察.Height

    End Sub
End Class
