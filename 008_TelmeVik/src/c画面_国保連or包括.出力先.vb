''' <summary>
''' Output-destination part of the claim screen: which medium the created claim data goes to (the
''' 国保連 transmission software, its internet claim, でんそう君, a CD-R folder, or an MO/floppy drive),
''' as last chosen (PropIni 請求オプション_*), and the drives an MO/floppy output can use.
''' </summary>
Partial Public Class c画面_国保連or包括
    Inherits c画面_基本

    ''' <summary>Registers the selected clients as the month's claim job, then calculates it when the job is ready.</summary>
    Private Sub クライアントForm_btn請求計算対象の登録と計算Click(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm_btn請求対象として登録_Click(sender, e)
        If Me.クライアントForm.btn請求計算.Enabled Then
            クライアントForm_btn請求計算Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Unlocks what dispページ disabled outside the calculation group (the destination choice, its
    ''' contents, the created-data list), then shows the destination chosen last time and its contents.
    ''' </summary>
    Private Sub disp請求データ出力先の指定と出力()
        For Each ctl As Control In Me.mDisabledList
            If ctl.Parent IsNot Me.クライアントForm.grp請求計算対象の登録と計算 Then ctl.Enabled = True
        Next
        With Me.クライアントForm
            ' The radios share one container, so at most one of them stays checked.
            If PropIni.請求オプション_伝送による請求 Then
                .radio国保連伝送ソフトへ引継ぎ.Checked = True
            ElseIf PropIni.請求オプション_インターネット請求 Then
                .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True
            ElseIf PropIni.請求オプション_でんそう君へ引継ぎ Then
                .radioでんそう君ソフトへ引き継ぎ.Checked = True
            ElseIf PropIni.請求オプション_CD_Rに出力 Then
                .radioCD_R用データ作成.Checked = True
            ElseIf "" <> PropIni.請求オプション_FDまたはMO Then
                .radioMOフロッピィ.Checked = True
            End If
            .chkMOに出力.Checked = PropIni.請求オプション_MOに出力
            .chk複数メディア分割.Checked = PropIni.請求オプション_ファイル分割
            mCD_R用の年月Folder = PropIni.請求オプション_CD_R出力フォルダ
        End With
        クライアントForm_btnドライブ再表示_Click(Nothing, Nothing)
        クライアントForm_radio国保連伝送ソフトへ引継ぎ_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Lists the removable and optical drives for MO/floppy output, as "E:" keys, and selects the
    ''' drive used last time.
    ''' </summary>
    Private Sub クライアントForm_btnドライブ再表示_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm.cmbドライブ_国保連
            .Items.Clear()
            For Each drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                If drive.DriveType <> System.IO.DriveType.Removable AndAlso drive.DriveType <> System.IO.DriveType.CDRom Then Continue For
                Dim key As String = Left(drive.Name, 2)
                Dim item As New cComboData(key & IIf(drive.IsReady, "", "（未挿入）"), key)
                .Items.Add(item)
                If "" <> PropIni.請求オプション_FDまたはMO AndAlso Left(key, 1) = PropIni.請求オプション_FDまたはMO Then .SelectedItem = item
            Next
            If .SelectedIndex < 0 AndAlso 0 < .Items.Count Then .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' A destination radio or the drive was changed: only the MO/floppy choice uses the drive list
    ''' and its options, only でんそう君 its status check; then the destination's contents are shown.
    ''' </summary>
    Private Sub クライアントForm_radio国保連伝送ソフトへ引継ぎ_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim isMO As Boolean = .radioMOフロッピィ.Checked
            .cmbドライブ_国保連.Enabled = isMO
            .btnMO_フロッピィ再表示.Enabled = isMO
            .chkMOに出力.Enabled = isMO
            .chk複数メディア分割.Enabled = isMO
            .btnでんそう君状態確認.Enabled = .radioでんそう君ソフトへ引き継ぎ.Checked
            mIsデータ出力_伝送ソフト = .radio国保連伝送ソフトへ引継ぎ.Checked OrElse .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked
            mIsデータ出力先_選択_国保連 = isMO OrElse mIsデータ出力_伝送ソフト OrElse .radioでんそう君ソフトへ引き継ぎ.Checked OrElse .radioCD_R用データ作成.Checked
        End With
        クライアントForm_btn再表示_Click(sender, e)
    End Sub
End Class
