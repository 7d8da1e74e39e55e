' Runs one data operation chosen at construction (clearing all tables, backup, forced backup or
' restore) inside a progress dialog. The constructor creates the form and hooks its Load, Shown
' and FormClosing events. Load sets the title and resets the progress bar, and Shown starts the
' operation. The Closing handler refuses to close unless mIs強制終了 is True, so each finishing path
' sets that flag before calling Close. Failures are reported through the shared error flag, which
' each construction resets.
Option Strict On
Option Explicit On
Public Class cダイアログ_バックアップと復旧
	''' <summary>
	''' Read after a successful restore to decide whether to offer the automatic version upgrade.
	''' </summary>
	Private mIsNeedUpDate As Boolean
	''' <summary>
	''' Must be True before Close is called, or the Closing handler cancels the close and shows a
	''' message.
	''' </summary>
	Private mIs強制終了 As Boolean
	''' <summary>
	''' Shared, so it holds the outcome of the most recently constructed dialog only.
	''' </summary>
	Public Shared Isエラーあり_バックアップまたは復旧 As Boolean

	Private m実行コマンド As enバックアップ_コマンド
	Enum enバックアップ_コマンド
		未定義 = 0
		復旧
		バックアップ
		強制バックアップ
		データクリア
	End Enum

	Private mBackupRestoreFullPath As String = ""
	Private is初期化済み As Boolean = False
	Public Isバックアップ完了 As Boolean

	Public Function Getフォーム_クライアント() As Form
		Return クライアントForm
	End Function
	Public Sub New(ByVal i実行コマンド As enバックアップ_コマンド)
		Isエラーあり_バックアップまたは復旧 = False
		m実行コマンド = i実行コマンド
		クライアントForm = New TelmeVik.dダイアログ_バックアップと復旧
		AddHandler_Sub()
	End Sub
	Private Sub AddHandler_Sub()
		AddHandler クライアントForm.FormClosing, AddressOf クライアントForm_Closing
		AddHandler クライアントForm.Load, AddressOf クライアントForm_プログラム開始
		AddHandler クライアントForm.Shown, AddressOf クライアントForm_初期表示完了
	End Sub

	Private Sub クライアントForm_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
		If mIs強制終了 = False Then
			MsgBox("キャンセルできません")
			e.Cancel = True
		Else
		End If
	End Sub
	Private クライアントForm As dダイアログ_バックアップと復旧
	Private Sub クライアントForm_実行(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim w As dダイアログ_バックアップと復旧 = Me.クライアントForm
		mIs強制終了 = False
		'データクリア要求があったら
		If m実行コマンド = enバックアップ_コマンド.データクリア Then
			'前回取込日時を残しておき、すべてのテーブルをカラにする
			'データクリア
			w.Text = "データのクリア"

			With fc.AdoObj_Upd
				Try
					.BeginTransaction()
					Dim mIs居宅版 As Boolean = m認証.Is居宅版Free版

					' Values are saved and written back by the same index, so the order here
					' defines the pairing.
					Dim 退避対象項目() As String = New String() { _
					 "前回取込日時" _
					 , "初期インストール日時" _
					 , "認証期限日付" _
					 , "事業所番号" _
					 , "Ver5認証番号" _
					 }

					Dim d退避用配列 As New List(Of String)
					Dim it As String

					'退避データがある場合
					.GetRs_Update("K_管理情報", "")
					' When the management table has no row, nothing is saved and the write-back at
					' the later Count check is skipped.
					If .EOF = False Then
						For Each it In 退避対象項目
							d退避用配列.Add(.GetString(it))
						Next
					End If

					Dim tb_list() As String
					Dim idx As Integer

					tb_list = .GetTableList
					' Value grows by one for every entry, blank names included, so the bar ends
					' exactly at Maximum.
					w.pbar進行状況.Maximum = tb_list.Length
					w.pbar進行状況.Minimum = 0
					Dim tb_name As String
					For Each tb_name In tb_list
						If tb_name <> "" Then
							.ExeCmd_Truncate(UCase(tb_name))
						End If
						w.lblMsg.Text = tb_name
						w.lblMsg.Refresh()
						w.pbar進行状況.Value += 1
						w.pbar進行状況.Refresh()
					Next

					'データの初期化
					If mIs居宅版 Then
						.GetRs_Update("K_管理情報", "")
						' The truncation leaves the table empty, so this branch appends one fresh
						' row with the saved values, 登録番号 0 and today as the last backup date.
						If .EOF Then
							.Append()
							If d退避用配列.Count > 0 Then
								For idx = 0 To 退避対象項目.Length - 1
									.SetString(退避対象項目(idx), d退避用配列(idx))
								Next
							End If
							.SetInt("登録番号", 0)
							.SetDate("前回標準バックアップ日時", fc.d日付関係.当日)
							.Update()
						End If
					End If

					.CommitTransaction()
				Catch ex As Exception
					MsgBox("テーブルクリア処理に失敗しました、処理を中止します。")
					If fc._IsDebug Then Stop
					.RollbackTransaction()
					Isエラーあり_バックアップまたは復旧 = True
				End Try
			End With
			mIs強制終了 = True
			w.Close()
			Exit Sub
		End If

		Const c_旧TB_拡張子 As String = ".TB_"

		Dim backup_exe As String = ".SB_"

		If PropIni.IsProgram_バックアップ旧形式 Then backup_exe = c_旧TB_拡張子

		Dim backupFullPath As String = mBackup.mBackupRestoreFullPath

		Dim result As Boolean

		If m実行コマンド = enバックアップ_コマンド.バックアップ OrElse m実行コマンド = enバックアップ_コマンド.強制バックアップ Then
			Me.Isバックアップ完了 = False

			w.Text = "バックアップ中です..."
			w.lblMsg.Text = "バックアップ中です..."
			w.lblMsg.Refresh()
			fc._DoEvents()
			If m実行コマンド = enバックアップ_コマンド.強制バックアップ Then
				' A forced backup ignores the stored path and builds a timestamped name, using
				' ".TB_" or ".SB_" as chosen above.
				backupFullPath = "x\" + fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日) + "_強制バックアップ" + backup_exe
			End If

			result = mBackup.DoExtBackup(backupFullPath, w.lblMsg, w.pbar進行状況, m実行コマンド = enバックアップ_コマンド.強制バックアップ)
			If result = True Then Me.Isバックアップ完了 = True

		End If

		If m実行コマンド = enバックアップ_コマンド.復旧 Then
			w.Text = "復旧中です..."
			w.lblMsg.Text = "データの復旧中です..."
			w.lblMsg.Refresh()
			fc._DoEvents()
			result = mBackup.DoExtRestore(backupFullPath, w.lblMsg, w.pbar進行状況, mIsNeedUpDate)

		End If

		' result starts False, so a 未定義 command reaches here without running anything and is
		' flagged as an error.
		If result = False Then
			Isエラーあり_バックアップまたは復旧 = True
			mIs強制終了 = True
			w.Close()
		Else
			If result = False Then
				w.lblMsg.Text = ""
				Exit Sub
			Else
				If mIsNeedUpDate Then
					'体験版なら
					If fc.Is体験版モード Then
						'体験版モード時はバージョンアップしない
					Else
						If MsgBox("自動バージョンアップを行います。") = MsgBoxResult.Ok Then
							' Holding Shift when the confirmation is accepted closes the dialog
							' without running the upgrade.
							If My.Computer.Keyboard.ShiftKeyDown Then
								'  復元した時に本と異なるデータが入っていたらどうなっているのか確認する為強制終了する
								mIs強制終了 = True
								w.Close()
								Exit Sub
							End If
						End If
						Dim dlg As New dFTP自動バージョンアップ実行
						If dlg.ShowDialog = DialogResult.OK Then
							RunTOP画面.Do最新のEXEダウンロード後の処理()
						Else
							' If the upgrade dialog is not accepted, the program relaunches its
							' own EXE with the login user argument and then terminates the current
							' process.
							Dim mProg As String = """" + fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名() + ".EXE") + """"
							Dim tmp As String = ""
							If (fc.コマンドライン.Length < 1) Then
								tmp = "-0"
							Else
								tmp = fc.コマンドライン(0)
							End If
							mProg += " -u" + PropRes.LoginUserId + " -fc4649"
							fc.aシステム関係.プログラムの起動(mProg, False, AppWinStyle.NormalFocus)
							fc.aシステム関係.強制終了()
						End If
					End If
				End If
				mIs強制終了 = True
				w.Close()
				Exit Sub
			End If
		End If
	End Sub
	Private Sub クライアントForm_プログラム開始(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim w As dダイアログ_バックアップと復旧 = Me.クライアントForm
		If m実行コマンド = enバックアップ_コマンド.バックアップ OrElse m実行コマンド = enバックアップ_コマンド.強制バックアップ Then
			w.Text = "バックアップ"
		Else
			w.Text = "データの復旧"

			If PropIni.IsProgram_バックアップ旧形式 = False Then
				クライアントForm.TopMost = True
				クライアントForm.StartPosition = FormStartPosition.CenterScreen
			End If
		End If
		w.lblMsg.Text = "お待ちください..."
		With w.pbar進行状況
			.Minimum = 0
			.Value = 0
			' Maximum equals Minimum (0), so the bar stays empty until an operation sets its own
			' range.
			.Maximum = .Minimum

		End With
	End Sub
	''' <summary>
	''' The operation starts only after the form is visible, so its progress updates can be seen.
	''' </summary>
	Private Sub クライアントForm_初期表示完了(ByVal sender As Object, ByVal e As System.EventArgs)
		クライアントForm_実行(Nothing, Nothing)
	End Sub
End Class
