''' <summary>
''' Once shown, this dialog downloads a message file from the update server, checks the version on
''' its first line against the running build, and enables OK only when a newer build exists or Shift
''' is held. Load starts Timer1 so the check runs after the form appears. The tick sets
''' 最新のFC圧縮EXE_パス, which OK_Button_Click then downloads while recording start and end times on
''' RunTOP画面. On success the dialog returns OK; on failure it deletes any file at that path and
''' returns Cancel.
''' </summary>
Public Class dFTP自動バージョンアップ実行

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        RunTOP画面.FTP_最新EXEのDownload開始日時 = fc.d日付関係.当日()
        ' The server file name is the text after the last backslash of the local path, so
        ' "...\fc_k_123.ex_" requests "fc_k_123.ex_".
        If DownloadFile("https://update.example/customer_download/v5/", Mid$(最新のFC圧縮EXE_パス, InStrRev(最新のFC圧縮EXE_パス, "\") + 1), "<DOWNLOAD_USER>", "<DOWNLOAD_PASSWORD>", 最新のFC圧縮EXE_パス) = True Then
            RunTOP画面.FTP_最新EXEのDownload終了日時 = fc.d日付関係.当日()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            If fc.fファイル関係.Isファイルが存在(最新のFC圧縮EXE_パス) Then
                fc.fファイル関係.ファイルを削除(最新のFC圧縮EXE_パス)
            End If
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dFTP自動バージョンアップ実行_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
        OK_Button.Enabled = False
    End Sub


    Dim msgTxt_Version As String
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the check run once per showing.
        Timer1.Enabled = False

        Dim Dlダウンロード先 As String = fc.aシステム関係.実行時のEXEパス() & "\" & "download"
        空のDownloadフォルダを作成(Dlダウンロード先)
        ' Every early exit leaves OK disabled, so nothing can be downloaded.
        If DownloadFile("https://update.example/customer_download/v5/", "message.txt", "<DOWNLOAD_USER>", "<DOWNLOAD_PASSWORD>", Dlダウンロード先 & "\" & "message.txt") = False Then
            '取得に失敗
            Exit Sub
        End If
        Dim パスmessageTxt As String = Dlダウンロード先 & "\" & "message.txt"
        If fc.fファイル関係.Isファイルが存在(パスmessageTxt) = False Then
            Exit Sub
        End If
        Dim メッセージ中 As String = My.Computer.FileSystem.ReadAllText(パスmessageTxt, System.Text.Encoding.Default)

        '文字列を行で分ける
        Dim KB_aryDIR() As String = Split(Replace(Replace(メッセージ中, vbCrLf, vbCr), vbLf, vbCr), vbCr)

        '行がない場合、処理を抜ける
        If KB_aryDIR Is Nothing OrElse KB_aryDIR.Length = 0 Then Exit Sub

        ' Only the "5." prefix and characters 5–7 are validated; for "5.1.234" the build part
        ' "234" must be numeric, while characters 3–4 are not checked.
        If "5." <> Mid$(KB_aryDIR(0), 1, 2) OrElse fc.s文字関係.Is数値(Mid$(KB_aryDIR(0), 5, 3), True, True) = False Then
            MsgBox("ダウンロード情報が不正のため更新できません。バージョン番号が「5.N.NNN」ではありません。- " & KB_aryDIR(0))
            Exit Sub
        Else
            msgTxt_Version = Mid$(KB_aryDIR(0), 1, 7)
            Dim msgTxt_Version_ As String = fc.aシステム関係.バージョン番号_簡易()
            '最新版のEXEファイル名を生成
            最新のFC圧縮EXE_パス = String.Format("{0}\{1}{2}{3}", fc.aシステム関係.実行時のEXEパス(), "fc_k_", Mid$(KB_aryDIR(0), 5, 3), ".ex_")
            ' Only the three-character build parts are compared as integers: current "5.1.120"
            ' against "5.1.123" gives 120 < 123, so the update is offered.
            If (fc.ToInt(Mid$(msgTxt_Version_, 5, 3), False) < fc.ToInt(Mid$(KB_aryDIR(0), 5, 3), False)) = True Then
                'バージョンup
                lblVersion確認メッセージ.Text = "最新のバージョンに更新できます。 （現バージョン：Ver " & msgTxt_Version_ & " <  最新バージョン：Ver " & Mid$(KB_aryDIR(0), 1, 7) & "）"
                lblVersion確認メッセージ.ForeColor = Color.FromArgb(0, 128, 0)
                OK_Button.Enabled = True
            Else
                'バージョンup済み
                lblVersion確認メッセージ.Text = "現在ご利用のバージョンは最新です。【現在のバージョン：Ver " & msgTxt_Version_ & "】"
                lblVersion確認メッセージ.ForeColor = Color.FromArgb(0, 0, 220)
                ' Holding Shift lets an up-to-date installation download the build again.
                If My.Computer.Keyboard.ShiftKeyDown Then
                    OK_Button.Enabled = True
                Else
                    OK_Button.Enabled = False
                End If
            End If

            If KB_aryDIR.Length > 1 Then
                Dim boolReady As Boolean = False
                ' Lines are skipped until one starting with "----<"; every later line, but not the
                ' marker, is appended to the history text.
                For i As Integer = 1 To KB_aryDIR.Length - 1
                    If "----<" = Mid$(KB_aryDIR(i), 1, 5) Then
                        boolReady = True
                    ElseIf boolReady Then
                        Me.txtメッセージ.Text &= KB_aryDIR(i) & vbCrLf
                    End If
                Next

                '更新履歴内容の保存
                PropDB.更新履歴内容 = Me.txtメッセージ.Text
            End If
        End If
    End Sub

    Private Sub My3Dパネル1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles My3Dパネル1.Load

    End Sub
End Class
