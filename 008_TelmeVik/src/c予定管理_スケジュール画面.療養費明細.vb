Partial Public Class c予定管理_スケジュール画面

    ''' <summary>
    ''' Opens the medical statement dialog on this month's medical billing data (plan or actual, as
    ''' shown). The dialog edits that data in place; a change marks the screen as changed so the
    ''' save writes it.
    ''' </summary>
    Private Sub クライアントForm_btn_療養費明細情報_ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If m請求計算情報_医療 Is Nothing Then Return
        Dim t月単位 As c医療_請求_月単位情報 = m請求計算情報_医療.DB月単位情報_予定
        If Is実績 Then t月単位 = m請求計算情報_医療.DB月単位情報_実績
        Using dlg As New dlg療養費明細書情報
            dlg療養費明細書情報.d月単位Data = t月単位
            dlg.dIs実績 = Is実績
            dlg.dIsプラン = Isプラン
            dlg.d対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
            dlg.dSelected利用者Key = m請求計算情報.FK_利用者
            dlg.Is指示書期間チェック = AddressOf m請求計算情報_医療.is期間指定あり_医療訪問看護_期間内チェックOK
            If dlg.ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.OK AndAlso dlg.isupdate Then
                Event_値変更(クライアントForm.btn_療養費明細情報, System.EventArgs.Empty)
            End If
        End Using
    End Sub
End Class
