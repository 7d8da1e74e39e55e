''' <summary>
''' Offers an FTP version-up check only to admin users, and skips it in trial mode (except a
''' time-limited trial) or when disabled in the ini. Outside the maintenance tab, a hidden notice
''' ends the check. Otherwise a notice dialog or a yes/no prompt must be accepted before the update
''' dialog runs. An OK result then refreshes the update history.
''' </summary>
Module mFTPによる自動バージョンアップ
    ''' <summary>
    ''' FTPによる自動バージョンアップ
    ''' </summary>
    Public Sub FTPによる自動バージョンアップ確認(Optional isDlgご案内非表示 As Boolean = False)


        If PropRes.IsUserAdmin = False Then Exit Sub 'adminログイン時のみ

        If fc.Is期間限定の体験版 = False AndAlso fc.Is体験版モード Then Exit Sub 'トライアル中は行わない
        If PropIni.IsFTPによる自動バージョンアップを行わない Then Exit Sub

        ' Outside the maintenance tab with the notice hidden, this branch logs the skip and ends
        ' the check.
        If Run.MajorNo <> en.タブボタン_番号.維持管理 Then
            If isDlgご案内非表示 Then
                PropLog.WriteTextLog("ログイン時の自動バージョンアップ回避 理由：ご案内非表示")
                Exit Sub
            End If
        End If
        If isDlgご案内非表示 = False Then
            Dim is次の処理に進む As Boolean = False
            Dim dlg As New dFTP自動バージョンアップのご案内()
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                is次の処理に進む = True
            End If
            ' The opt-out checkbox is saved whether or not the notice was accepted, so cancelling
            ' still stores the choice.
            PropIni.IsFTPによる自動バージョンアップを行わない = dlg.CheckBox1.Checked
            If is次の処理に進む = False Then Exit Sub
            If PropIni.IsFTPによる自動バージョンアップを行わない Then Exit Sub
        Else
            If MsgBox("最新にバージョンアップ可能かどうかを、今すぐサーバーに確認しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If


        Dim dlg2 As New dFTP自動バージョンアップ実行
        If dlg2.ShowDialog = Windows.Forms.DialogResult.OK Then 'バージョンアップ後
            '保存と同時にチェックをしている！！！
            PropDB.FC_更新履歴内容()
        End If

    End Sub

End Module
