' Backs up every database table to files in a Backup folder beside the executable, and restores
' tables from those files. DoExtBackup runs DoBackup, has yz2.exe process that folder with -e, and
' moves the resulting temporary file to the chosen path. DoExtRestore copies a chosen file to that
' temporary path and has yz2.exe process it with -d into the Backup folder. It then runs DoRestore
' and deletes the files that appeared there. The Backup folder and the temporary path are shared
' by both directions, and RecordCount is reset for each table to drive the progress bar.
Imports System.Text
Imports System.IO
Friend Module mBackup
	Public Const SQL_DEFINE_TEXT As String = "CreateTable.SQL.V3"
	Public Const BACKUP_FOLDER_NAME As String = "Backup"
	Public RecordCount As Integer = 0

	''' <summary>
	''' Splitting backupFullPath at its last backslash gives the destination folder and the file
	''' name; for example, D:\bk\data.bak gives D:\bk and data.bak. DoBackup runs before the
	''' destination folder is checked, so its table files are written even when the call then
	''' returns False.
	''' </summary>
	Public Function DoExtBackup(ByVal backupFullPath As String, ByVal lblMsg As System.Windows.Forms.Label, ByVal pbar進行状況 As System.Windows.Forms.ProgressBar) As Boolean
		Dim backupFolder As String = fc.aシステム関係.実行時のEXEパス() & "\" & BACKUP_FOLDER_NAME
		If DoBackup(backupFolder, lblMsg, pbar進行状況) = False Then
			Return False
		End If
		Dim targetFolder As String = Mid(backupFullPath, 1, InStrRev(backupFullPath, "\") - 1)
		Dim srcFn As String = Mid(backupFullPath, InStrRev(backupFullPath, "\") + 1)
		If fc.fファイル関係.Isフォルダが存在(targetFolder) = False Then
			Return False
		End If
		' A leftover temporary file is deleted first, so the existence check after the program run
		' passes only for a file produced by that run.
		Dim zipTmpFullpath As String = String.Format("{0}\{1}.yz2a6", fc.aシステム関係.実行時のEXEパス(), BACKUP_FOLDER_NAME)
		If fc.fファイル関係.Isファイルが存在(zipTmpFullpath) Then
			If fc.fファイル関係.ファイルを削除(zipTmpFullpath) = False Then
				Return False
			End If
		End If
		Dim exeString As String = String.Format("""{0}\yz2.exe"" -e ""{0}\{1}""", fc.aシステム関係.実行時のEXEパス(), BACKUP_FOLDER_NAME)
		' Whether the run worked is judged by checking for the temporary file afterwards. If that
		' file is missing, the function returns False without a message.
		If fc.aシステム関係.プログラムの起動(exeString, True, AppWinStyle.MinimizedNoFocus) = False Then
			MsgBox("プログラムの起動に失敗しました。")
			Return False
		End If
		If fc.fファイル関係.Isファイルが存在(zipTmpFullpath) = False Then
			Return False
		End If
		Dim moved As String = String.Format("{0}\{1}", targetFolder, srcFn)
		If fc.fファイル関係.ファイルを移動(zipTmpFullpath, moved) = False Then
			Return False
		End If
		cleanupFiles(backupFolder)
		MsgBox("バックアップが完了しました。")
		Return True
	End Function

	''' <summary>
	''' Deletes each non-empty name returned for path, ignores any deletion failures and always
	''' returns True.
	''' </summary>
	Private Function cleanupFiles(ByVal path As String) As Boolean
		Dim list = fc.fファイル関係.ファイル名の全取得(path, "*.*")
		Dim fname As String = ""
		For Each fname In list
			If fname <> "" Then
				fc.fファイル関係.ファイルを削除(fname)
			End If
		Next
		Return True
	End Function

	''' <summary>
	''' Empties backupFolderName, then writes one file per table holding its rows, and finally
	''' copies the schema definition file next to them. Any exception shows a message with the stack
	''' trace and returns False, leaving in place whatever files were already written.
	''' </summary>
	Public Function DoBackup(ByVal backupFolderName As String, ByVal lblMsg As System.Windows.Forms.Label, ByVal pbar進行状況 As System.Windows.Forms.ProgressBar) As Boolean
		Try
			If fc.fファイル関係.Isフォルダが存在(backupFolderName) = False Then
				fc.fファイル関係.フォルダを作成(backupFolderName)
			End If
			cleanupFiles(backupFolderName)
			Dim ado As cAdo = fc.AdoObj_Seq
			Dim tableList As String() = ado.GetTableList()
			Dim i As Integer

			For i = 0 To tableList.Length - 1
				Dim table = tableList(i)
				If table Is Nothing = True Then
					Continue For
				End If
				If lblMsg Is Nothing = False Then
					lblMsg.Text = String.Format("{0}を読込んでいます...", table)
					fc._DoEvents()
				End If
				ado.TableName = table
				Dim fields As String() = ado.GetColumnList(table)
				ado.GetRs(String.Format("Select Count(*) As Cnt From [{0}]", table))
				RecordCount = ado.GetInt("Cnt")
				If lblMsg Is Nothing = False Then
					pbar進行状況.Maximum = RecordCount
				End If
				ado.GetRs(String.Format("Select * From [{0}]", table))
				Dim ThisFileName As String = String.Format("{0}\{1}.TBL", backupFolderName, "{0}")
				cCsvFile.WriteAll(ado, fields, ThisFileName, table, RecordCount, lblMsg, pbar進行状況)
				System.Diagnostics.Debug.Print("テーブル(" & table & ")バックアップ成功")
			Next
			fc.fファイル関係.ファイルを複写(fc.aシステム関係.実行時のEXEパス() & "\Data\" & SQL_DEFINE_TEXT, backupFolderName & "\" & SQL_DEFINE_TEXT)
		Catch ex As Exception
			MsgBox("データのバックアップに失敗しました。" & vbCr & vbCr & ex.Message & vbCr & vbCr & fc.aシステム関係.Editスタックトレース(ex.StackTrace))
			Return False
		End Try
		Return True
	End Function

	Public Function DoExtRestore(ByVal backupFullPath As String, ByVal lblMsg As System.Windows.Forms.Label, ByVal pbar進行状況 As System.Windows.Forms.ProgressBar) As Boolean
		Dim targetFolder As String = Mid(backupFullPath, 1, InStrRev(backupFullPath, "\") - 1)
		Dim srcFn As String = Mid(backupFullPath, InStrRev(backupFullPath, "\") + 1)
		If fc.fファイル関係.Isファイルが存在(backupFullPath) = False Then
			Return False
		End If
		Dim zipTmpFullpath As String = String.Format("{0}\{1}.yz2a6", fc.aシステム関係.実行時のEXEパス(), BACKUP_FOLDER_NAME)
		If fc.fファイル関係.Isファイルが存在(zipTmpFullpath) Then
			If fc.fファイル関係.ファイルを削除(zipTmpFullpath) = False Then
				Return False
			End If
		End If

		' The chosen file is copied, not moved, so the original backup stays where it was.
		If fc.fファイル関係.ファイルを複写(backupFullPath, zipTmpFullpath) = False Then
			Return False
		End If
		Dim backupFolder As String = String.Format("{0}\{1}", fc.aシステム関係.実行時のEXEパス(), BACKUP_FOLDER_NAME)
		If fc.fファイル関係.Isフォルダが存在(backupFolder) = False Then
			fc.fファイル関係.フォルダを作成(backupFolder)
		End If
		Dim fileList As String() = fc.fファイル関係.ファイル名の全取得(backupFolder, "*.*")
		Dim fname As String = ""
		For Each fname In fileList
			If fname <> "" Then
				fc.fファイル関係.ファイルを削除(fname)
			End If
		Next
		Dim exeString As String = String.Format("""{0}\yz2.exe"" -d ""{1}""", fc.aシステム関係.実行時のEXEパス(), backupFolder)
		If fc.aシステム関係.プログラムの起動(exeString, True, AppWinStyle.MinimizedNoFocus) = False Then
			MsgBox("プログラムの起動に失敗しました。- 1")
			Return False
		End If
		ReDim fileList(0 To 0)
		fileList = fc.fファイル関係.ファイル名の全取得(backupFolder, "*.*")
		' After the -d run the folder must hold at least two files; one file or none is treated as
		' a failed run.
		If fileList.Length <= 1 Then
			MsgBox("プログラムの起動に失敗しました。- 2")
			Return False
		End If
		Dim forceErr As Boolean = True
		' forceErr takes DoRestore's result and is also the return value. Only True leads to
		' mMaintenance.DoMaintenance and the completion message.
		forceErr = DoRestore(lblMsg, pbar進行状況)

		' The extracted files are deleted whatever the restore result, and the loop stops at the
		' first deletion that fails.
		For Each fname In fileList
			If fname <> "" Then
				If fc.fファイル関係.ファイルを削除(fname) = False Then
					Exit For
				End If
			End If
		Next
		If fc.fファイル関係.ファイルを削除(zipTmpFullpath) = False Then
		End If
		If forceErr Then
			mMaintenance.DoMaintenance()
			MsgBox("データの復旧が完了しました。")
		End If
		Return forceErr
	End Function

	Public Function DoRestore(ByVal lblMsg As System.Windows.Forms.Label, ByVal pbar進行状況 As System.Windows.Forms.ProgressBar) As Boolean
		Dim backupFolder As String = fc.aシステム関係.実行時のEXEパス() & "\" & BACKUP_FOLDER_NAME
		Try
			mSchema.MakeSchemaList(True)
			If fc.fファイル関係.Isフォルダが存在(backupFolder) = False Then
				MsgBox("バックアップフォルダが存在しません、処理を中止します。")
				Return False
			End If
			Dim ado As cAdo = fc.AdoObj
			Dim fileList As String() = fc.fファイル関係.ファイル名の全取得(backupFolder, "*.*")

			Dim fname As String = ""
			For Each fname In fileList
				If fname <> "" Then
					' The table name is the text between the last backslash and the last dot. For
					' example, ...\Backup\Orders.TBL gives Orders, and CreateTable.SQL.V3 gives
					' CreateTable.SQL, which the next check skips.
					Dim tableName As String = Mid(fname, InStrRev(fname, "\") + 1, InStrRev(fname, ".") - InStrRev(fname, "\") - 1)
					If tableName.ToUpper = "CreateTable.SQL".ToUpper Then
						Continue For
					End If
					' A table that cannot be recreated is skipped, so rows are only inserted
					' into a recreated table.
					If mMaintenance.ReCreateTable(tableName) = False Then
						Continue For
					End If
					If lblMsg Is Nothing = False Then
						lblMsg.Text = String.Format("{0}を読込んでいます...", tableName)
						fc._DoEvents()
					End If

					Dim lines As New List(Of List(Of String))
					cCsvFile.ReadAll(fname, lines)
					' The first line is a header: item 0 is the row count and the rest are column
					' names. For example, 120,ID,Name gives a RecordCount of 120 and the fields ID
					' and Name. An empty file makes lines(0) throw, which ends the whole restore
					' through the Catch.
					Dim hdr As List(Of String) = lines(0)

					Dim fields As String() = New String(hdr.Count - 2) {}
					RecordCount = CInt(Val(hdr(0)))
					If lblMsg Is Nothing = False Then
						pbar進行状況.Maximum = RecordCount
					End If

					Dim i As Integer
					Dim col_name_list As String()
					For i = 1 To hdr.Count - 1
						fields(i - 1) = hdr(i)
					Next
					col_name_list = ado.GetColumnList(tableName)
					Dim row_index As Integer
					For row_index = 1 To lines.Count - 1
						Dim row As List(Of String) = lines(row_index)
						Dim colName As New StringBuilder
						Dim colData As New StringBuilder

						' Columns that are not in the recreated table are left out of the insert.
						' Empty values become NULL, and single quotes are doubled inside the
						' quoted literal.
						For col_index As Integer = 0 To fields.Length - 1
							Dim isValidField As Boolean = False
							For Each it As String In col_name_list
								If fields(col_index) = it Then
									isValidField = True
									Exit For
								End If
							Next
							If isValidField Then
								If colName.Length > 0 Then
									colName.Append(","c)
									colData.Append(","c)
								End If
								colName.Append(fields(col_index))
								If row(col_index) = "" Then
									colData.Append("NULL")
								Else
									colData.Append(String.Format("'{0}'", row(col_index).Replace("'", "''")))
								End If
							End If
						Next
						Dim sql As String
						sql = String.Format("Insert Into [{0}] ({1}) Values ({2})", tableName, colName.ToString, colData.ToString)
						ado.ExecCmd(sql, False)
						' The label and bar update on rows 1, 51, 101 and so on, while _DoEvents
						' still runs after every row.
						If (row_index Mod 50) = 1 Then
							If lblMsg Is Nothing = False Then
								lblMsg.Text = String.Format("{0}を処理しています...({1}/{2})", tableName, row_index, RecordCount)
								pbar進行状況.Value = fc._MinValue(row_index, pbar進行状況.Maximum)
							End If
						End If
						fc._DoEvents()
					Next
					System.Diagnostics.Debug.Print("テーブル(" & tableName & ")復旧成功")
					If lblMsg Is Nothing = False Then
						pbar進行状況.Value = RecordCount
					End If

				End If
			Next
		Catch ex As Exception
			MsgBox("データの復旧に失敗しました。" & vbCr & vbCr & ex.Message & vbCr & vbCr & fc.aシステム関係.Editスタックトレース(ex.StackTrace))
			Return False
		End Try
		Return True
	End Function

End Module
