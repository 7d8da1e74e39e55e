''' <summary>
''' A controller that creates the backup/restore dialog form and wires its Load, FormClosing and
''' start-button events. The constructor flag chooses backup (True) or restore (False). The start
''' button moves through the texts 開始, キャンセル and 完了: clicking asks for a file with showFolderDialog,
''' then runs mBackup.DoExtBackup or DoExtRestore, passing the form's label and progress bar. The
''' text キャンセル marks a running job, and while it shows, closing the form is refused.
''' </summary>
Public Class cダイアログ_バックアップと復旧
    Private mIsBackupOrRestore As Boolean = True
    Private mBackupRestoreFullPath As String = ""
    Private クライアントForm As dダイアログ_バックアップと復旧
    Public Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function
    Public Sub New(ByVal isBackupOrRestore As Boolean)
        Me.mIsBackupOrRestore = isBackupOrRestore
        Me.クライアントForm = New dダイアログ_バックアップと復旧()
        Me.AddHandler_Sub()
    End Sub
    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.FormClosing, AddressOf Me.クライアントForm_Closing
        AddHandler Me.クライアントForm.Load, AddressOf Me.クライアントForm_プログラム開始
        AddHandler Me.クライアントForm.btn開始.Click, AddressOf Me.クライアントForm_実行
    End Sub

    Private Sub クライアントForm_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' The form cannot be closed while a backup or restore is running.
        If Me.クライアントForm.btn開始.Text = "キャンセル" Then
            MsgBox("キャンセルできません")
            e.Cancel = True
        Else
        End If
    End Sub
    ''' <summary>
    ''' []ボタンをクリックされた場合に実行される。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>[閉じる]ボタン用・・・に使ったったのを流用</remarks>
    Private Sub クライアントForm_実行(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As Boolean
        With Me.クライアントForm
            ' After a successful run, the same button only closes the form.
            If .btn開始.Text = "完了" Then
                .Close()
                Return
            End If

            result = Me.showFolderDialog()
            ' An empty path means the file dialog was cancelled, so nothing starts.
            If mBackupRestoreFullPath = "" Then Return
            .btn開始.Text = "キャンセル"
            ' The button is disabled so it cannot be clicked again mid-run.
            .btn開始.Enabled = False
            If mIsBackupOrRestore Then
                .lblMsg.Text = "バックアップ中です..."
                result = mBackup.DoExtBackup(mBackupRestoreFullPath _
                 , .lblMsg, .pbar進行状況)
            Else
                .lblMsg.Text = "データの復旧中です..."
                result = mBackup.DoExtRestore(mBackupRestoreFullPath _
                 , .lblMsg, .pbar進行状況)
            End If

            .btn開始.Enabled = True
            ' On failure the button returns to 開始 so the user can try again.
            If Not result Then
                .lblMsg.Text = ""
                .btn開始.Text = "開始"
            Else
                .btn開始.Text = "完了"
                .lblMsg.Text = "完了ボタンを押してください。"
            End If
        End With
    End Sub

    Private Sub クライアントForm_プログラム開始(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            If mIsBackupOrRestore Then
                .Text = "バックアップ"
            Else
                .Text = "データの復旧"
            End If
            .lblMsg.Text = .Text & "を行うには、開始ボタンを押してください。"
            With .pbar進行状況
                .Minimum = 0
                .Value = 0
                .Maximum = .Minimum
            End With
            fc._DoEvents()
        End With
    End Sub

    Private Function showFolderDialog() As Boolean
        Dim assem名 As Version = My.Application.Info.Version
        Dim バージョンと時刻 As String
        Dim バックアップファイル名 As String
        ' With version 1.5, the suggested name comes out as "MM月dd日HH時mm分.Ver1_005【預り金】.TB_". The
        ' month, day, hour and minute fields come from Now.
        Dim ファイルの表示名称 As String = String.Format("Ver{0}_{1:000}【預り金】", assem名.Major, assem名.Minor)
        Dim バックアップ日付の名称 As String = Format(Now, "MM月dd日HH時mm分")
        バージョンと時刻 = String.Format("{0}.{1}" _
         , バックアップ日付の名称, ファイルの表示名称)
        バックアップファイル名 = バージョンと時刻 & ".TB_"
        ' The initial folder is the first three characters of the executable path, normally the
        ' drive root, followed by a fixed folder name.
        mBackupRestoreFullPath = Mid(fc.aシステム関係.実行時のEXEパス(), 1, 3) & "VeltaTixバックアップ"
        If mIsBackupOrRestore Then
            With Me.クライアントForm.SaveFileDialog1
                .Title = "バックアップデータを保存するフォルダとファイル名を指定してください。"
                .CheckPathExists = True
                .FileName = バックアップファイル名
                .InitialDirectory = Me.mBackupRestoreFullPath
                ' The path is cleared before the dialog opens, so Cancel leaves it empty for the
                ' caller's check.
                mBackupRestoreFullPath = ""
                If .ShowDialog() = DialogResult.OK Then
                    mBackupRestoreFullPath = .FileName
                End If
            End With
        Else
            With Me.クライアントForm.OpenFileDialog1
                .Title = "復旧データが存在するファイルを選択してください。"
                .CheckFileExists = True
                .FileName = ""
                .InitialDirectory = Me.mBackupRestoreFullPath
                mBackupRestoreFullPath = ""
                If .ShowDialog() = DialogResult.OK Then
                    mBackupRestoreFullPath = .FileName
                End If
            End With
        End If
        Dim f As Integer
        ' Six 100 ms pauses with message pumping let the form repaint after the dialog closes.
        For f = 0 To 5
            System.Threading.Thread.Sleep(100)
            fc._DoEvents()
        Next
    End Function
End Class
