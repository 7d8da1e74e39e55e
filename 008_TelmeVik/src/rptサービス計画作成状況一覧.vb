' Report that sets up its layout first, then uses the list given to its constructor as its data
' source.
Partial Public Class rptサービス計画作成状況一覧
    Inherits FcReports.AbstractRptFc標準フォーマット_横

    Public Sub New(ByVal listOfデータ_居宅サービス計画_一覧印刷 As List(Of cデータ_居宅サービス計画_一覧印刷))

        MyBase.New()

        Me.InitializeComponent()
        Me.DataSource = listOfデータ_居宅サービス計画_一覧印刷
    End Sub
    
End Class
