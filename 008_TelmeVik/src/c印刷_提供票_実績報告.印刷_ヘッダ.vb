Partial Public Class c印刷_提供票_実績報告
    ''' <summary>
    ''' Top block of a page of the provision slip with its actual results: the same header as the
    ''' usage/provision slip appendix prints above the same detail table.
    ''' </summary>
    Private Sub print利用提供票_印刷_ヘッダ(ByVal i請求計算情報 As c請求_利用者情報, ByVal pageDataList As List(Of c印刷_Cell), ByVal isオプション As Boolean, ByVal is予防 As Boolean, ByVal is連携 As Boolean, ByVal i連携_加入者ID As String)
        c印刷_利用提供票_別表.print利用提供票_印刷_ヘッダ(en.プランまたは実績.実績, en.利用票または提供票.提供票, i請求計算情報, pageDataList, isオプション, is予防, is連携, i連携_加入者ID)
    End Sub
End Class
