''' <summary>
''' Wipes all application data after a password check and a mandatory backup, then restarts the
''' program. The constructor wires the form's buttons to handlers and, for non-admin users whose
''' staff record has an empty password, hides the password panel. On the initialize button, Isログイン可能
''' authenticates, the user confirms, BackUpData writes a timestamped backup, DeleteData truncates
''' every table inside a transaction, and on success the executable is relaunched for the same user
''' while this process is force-terminated. Any failed or cancelled step re-enables the controls and
''' leaves the data untouched.
''' </summary>
Public Class c維持管理_データクリア

    ''' <summary>
    ''' The dialog is created with this instance and reused by Show and every handler, so the
    ''' constructor must wire its events before it is shown.
    ''' </summary>
    Private クライアントForm As New f維持管理_データクリア

    Sub New()
        With クライアントForm
            AddHandler .btn初期化.Click, AddressOf OK_Click
            AddHandler .chkパスワード表示.CheckedChanged, AddressOf CheckBox1_CheckedChanged
            AddHandler .btnキャンセル.Click, AddressOf btnキャンセル_Click

            .lblMsg.Text = ""
            .PasswordTextBox.Text = ""
            .PasswordTextBox.PasswordChar = "*"
            .PanelUser.Visible = True
            .PanelUser.Enabled = True

            Dim lc As cデータ_ログイン
            lc = New cデータ_ログイン

            ' The built-in admin user skips this lookup and always sees the password panel; other
            ' users with a blank stored password get an empty text box, which then matches in
            ' Isログイン可能.
            If PropRes.LoginUserId <> "admin" Then
                Dim ado As cAdo = fc.AdoObj_Seq
                With ado
                    ' Single quotes are doubled to keep the id inside the SQL literal, e.g. O'Neil
                    ' becomes O''Neil.
                    .GetRs_SelectAll("M_登録情報_職員", _
                        String.Format("[職員コード] = '{0}' And [有効フラグ] Is Not Null", _
                        Replace(PropRes.LoginUserId, "'", "''")), "")
                    If .EOF = False Then
                        lc.LoadData_Ado(ado)
                    End If
                End With
                If lc.Password = "" Then
                    '空の場合、
                    .PanelUser.Visible = False
                    .PanelUser.Enabled = False
                    .lbl注釈.Visible = False
                End If
            End If
        End With
    End Sub


    Public Sub Show(ByRef form As f維持管理_TOP画面)
        クライアントForm.ShowDialog(form)
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Isログイン可能(PropRes.LoginUserId, クライアントForm.PasswordTextBox.Text) = False Then
        Else
            ' Cancelling here returns before any control is disabled, so the dialog stays usable.
            If MsgBox("データの初期化を実行します。この操作は元に戻せません。", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            クライアントForm.PanelUser.Enabled = False
            クライアントForm.btnキャンセル.Enabled = False
            クライアントForm.btn初期化.Enabled = False
            ' Controls stay disabled during backup and deletion; both failure paths re-enable
            ' them.
            If BackUpData() = False Then
                'キャンセルの場合、
                クライアントForm.PanelUser.Enabled = True
                クライアントForm.btnキャンセル.Enabled = True
                クライアントForm.btn初期化.Enabled = True
            Else
                クライアントForm.lblMsg.Text = "削除中"
                If DeleteData() = False Then
                    クライアントForm.PanelUser.Enabled = True
                    クライアントForm.btnキャンセル.Enabled = True
                    クライアントForm.btn初期化.Enabled = True
                    Exit Sub
                End If

                'データ削除後、プログラムを再起動
                '-------------------------------------------------
                Dim hEXE As String : hEXE = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名())
                ' The path is quoted when it contains a space so the command line stays one
                ' argument, then the current login id is appended after -u for the relaunched
                ' process.
                If InStr(hEXE, " ") > 0 Then hEXE = """" & hEXE & """"
                hEXE = hEXE & " -u" & PropRes.LoginUserId
                fc.aシステム関係.プログラムの起動(hEXE, False, AppWinStyle.NormalFocus)
                ' The process is terminated right after the launch so the new instance starts
                ' against the emptied data.
                fc.aシステム関係.強制終了()
                '-------------------------------------------------
            End If
        End If
    End Sub

    ''' <summary>
    ''' データ初期化前の全量バックアップ
    ''' </summary>
    Private Function BackUpData() As Boolean
        'ｘフォルダへのバックアップ
        With クライアントForm
            ' The backup extension is normally .SB_, switched to .TB_ when the ini selects the old
            ' backup format.
            Dim tableBackup_FileSP As String = ".SB_"
            Dim tableBackup_FileNew As String = ".TB_"
            If PropIni.IsProgram_バックアップ旧形式 Then
                tableBackup_FileSP = tableBackup_FileNew
            End If

            Dim strBackupRestoreFullPathNew As String = mBackup.mBackupRestoreFullPath
            Dim IsBackUp_exe As Boolean = False

            .Text = "バックアップ中です..."
            .lblMsg.Text = "バックアップ中です..."
            .lblMsg.Refresh()
            fc._DoEvents()

            ' The target is a file under x\ named by the current Japanese-era timestamp plus
            ' _強制バックアップ and the chosen extension.
            strBackupRestoreFullPathNew = "x\" & fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日()) & "_強制バックアップ" & tableBackup_FileSP

            ' Progress is shown on the dialog's label and bar; only a True result counts as a
            ' completed backup, anything else makes the caller abort before deleting.
            If mBackup.DoExtBackup(strBackupRestoreFullPathNew, .lblMsg, .pbar進行状況, True) = True Then

                IsBackUp_exe = True

            End If

            If IsBackUp_exe = False Then
                'キャンセルの場合、
                Return False
            End If

            If IsBackUp_exe = False Then
                .lblMsg.Text = ""
            End If

        End With
        Return True
    End Function

    ''' <summary>
    ''' データ初期化の実行
    ''' </summary>
    Private Function DeleteData() As Boolean
        With fc.AdoObj_Upd
            Try
                .BeginTransaction()
                ' The progress bar maximum is the full list length, so a list of 5 names with one
                ' blank still reaches Value 5.
                Dim tableArr As String() = .GetTableList
                クライアントForm.pbar進行状況.Maximum = tableArr.Length
                クライアントForm.pbar進行状況.Minimum = 0
                For Each tableID As String In tableArr
                    ' Blank names are skipped, but the bar still advances for them.
                    If tableID <> "" Then .ExeCmd_Truncate(UCase(tableID))

                    クライアントForm.pbar進行状況.Value += 1
                Next

                .CommitTransaction()
            Catch ex As Exception
                MsgBox("テーブルクリア処理に失敗しました、処理を中止します。")

                If fc._IsDebug() Then Stop

                ' On any exception the transaction is rolled back and False makes the caller
                ' re-enable the controls without restarting.
                .RollbackTransaction()
                Return False
            End Try
        End With
        MsgBox("データの初期化が完了しました。" & vbCr & "再起動します。")
        Return True
    End Function

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If クライアントForm.chkパスワード表示.Checked = True Then
            クライアントForm.PasswordTextBox.PasswordChar = ""
        Else
            クライアントForm.PasswordTextBox.PasswordChar = "*"
        End If
    End Sub

    Private Function Isログイン可能(ByVal userId As String, ByVal password As String) As Boolean

        Dim lc As New cデータ_ログイン

        ' The built-in admin/admin login succeeds only while no active staff record with the admin
        ' flag exists; once one does, the user is told to log in as a registered user.
        If userId = "admin" Then
            If password = "admin" Then
                lc.SyokuinCode = userId
                lc.Sei = userId
                lc.Password = userId
                lc.IsYuko = True
                lc.Is権限_Admin = True

                Dim ado As cAdo = fc.AdoObj_Seq
                With ado
                    .GetRs_SelectAll("M_登録情報_職員", "[権限_Admin] Is Not Null And [有効フラグ] Is Not Null", "")
                    If .EOF = False Then
                        If password = vbTab Then
                            lc.LoadData_Ado(ado)
                            userId = lc.SyokuinCode
                        Else
                            Dim dlg As MsgBox_FC = New MsgBox_FC("認証できません。(登録済みのユーザーでログインしてください)", vbOKOnly, "", "", "", "OK", True)
                            dlg.ShowDialog()
                            Return False
                        End If
                    Else
                        Return True
                    End If
                End With
                Return True
            End If
        Else
            ' Non-admin users must pass this admin-rights check before their staff record is even
            ' loaded.
            If RunNew_タブボタン_タブシート.IsAdmin権限() = False Then
                MsgBox("データの初期化は管理者ユーザーのみ実行できます。")
                Return False
            End If

            Dim ado As cAdo = fc.AdoObj_Seq
            With ado
                .GetRs_SelectAll("M_登録情報_職員", _
                                 String.Format("[職員コード] = '{0}' And [有効フラグ] Is Not Null", _
                                               Replace(userId, "'", "''")), "")
                If .EOF = False Then
                    lc.LoadData_Ado(ado)
                End If
            End With
        End If

        With lc
            ' Authentication needs the loaded record's code to equal userId and its password to
            ' match exactly; a mismatch on either ends at the failure dialog.
            If .SyokuinCode = userId Then

                If .Password <> password Then
                    GoTo ERR_LOGIN
                End If

                Return True
            End If
        End With

ERR_LOGIN:
        Dim dlg2 As MsgBox_FC = New MsgBox_FC("認証できません。(パスワードが違っていませんか？)", vbOKOnly, "", "", "", "OK", True)
        dlg2.ShowDialog()
        Return False

    End Function

    ''' <summary>
    ''' Cancel closes the dialog with DialogResult.Cancel, ending ShowDialog in Show.
    ''' </summary>
    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        クライアントForm.Close()

    End Sub

End Class
