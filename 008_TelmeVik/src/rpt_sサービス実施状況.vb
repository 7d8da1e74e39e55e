''' <summary>
''' Prints one detail band per service evaluation row and, before each band prints, stretches the
''' row's boxes to txt備考's height, stacking 本人 above 家族.
''' </summary>
Public Class rpt_sサービス実施状況
    Private 現在行 As Integer = 0
    Public Sub New(ByVal 詳細_サービス評価行データ() As cデータ_モニタリング_サービス評価行)
        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
        ' The array is copied into a List for binding, so a Nothing array throws
        ' ArgumentNullException.
        Me.DataSource = New List(Of cデータ_モニタリング_サービス評価行)(詳細_サービス評価行データ)
    End Sub
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        Dim lineHeight As Single = txt備考.Height

        Me.txtサービス評価項目.Height = lineHeight
        Me.txt実施状況.Height = lineHeight
        Me.txt本人.Height = lineHeight / 2
        Me.txt本人満足度.Height = lineHeight / 2
        Me.txt家族.Top = Me.txt本人.Height
        ' Subtracting instead of halving again keeps 家族 ending exactly at lineHeight, e.g. 0.5
        ' gives 0.25 each.
        Me.txt家族.Height = lineHeight - Me.txt本人.Height
        Me.txt家族満足度.Top = Me.txt本人満足度.Height
        Me.txt家族満足度.Height = lineHeight - Me.txt本人満足度.Height

        Me.lbl家族満足度_1.Top = Me.txt本人.Height
        Me.lbl家族満足度_2.Top = Me.txt本人.Height
        Me.lbl家族満足度_3.Top = Me.txt本人.Height
    End Sub
    ''' <summary>
    ''' Counts each formatted detail band.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        現在行 += 1
    End Sub

End Class
