' Makes a compressed backup of the database in one of two ways, chosen by the target file's
' suffix. For ".SB_", mNewBackup.NewBackup writes a password-protected server backup into a
' "Backup" staging folder beside the executable. For any other suffix, the running program's file
' version is stamped into K_管理情報 and DoBackup dumps every table to .TBL files, plus the SQL
' definition file. yz2.exe then compresses the staging folder into Backup.yz2a6, which is moved to
' the target folder, and the staging folder is emptied. DoBackup pumps UI messages between tables
' and stops when the shared flag Is強制終了 is True.
Imports System.Windows.Forms

Public Module mBackup

  Public mBackupRestoreFullPath As String
  Public 復旧用_ServerName As String
  Public 復旧用_InstanceName As String
  Public 復旧用_DatabaseName As String
  Public 復旧用_MSEEインストールフォルダ As String
  Public 復旧用_BackupPassword As String
  ''' <summary>
  ''' Row count of the table DoBackup is currently dumping; overwritten for each table and passed on
  ''' to the CSV writer.
  ''' </summary>
  Public RecordCount As Integer = 0
  ''' <summary>
  ''' Read by DoBackup after each label update; when True the dump stops and returns False.
  ''' </summary>
  Public Is強制終了 As Boolean = False

  ''' <summary>
  ''' Processes queued UI messages so that labels repaint and clicks are handled during long loops;
  ''' mNewBackup calls it too.
  ''' </summary>
  Public Sub _DoEvents()
    Application.DoEvents()
  End Sub

  ''' --------------------------------------------------------------
  ''' <summary>
  '''     データベースのバックアップをとる(これは直接呼出して使う).</summary>
  ''' <param name="backupFullPath">バックアップ先のファイルパスを指定.</param>
  ''' <param name="lblMsg">        ユーザーへのメッセージを表示するためのラベルコントロール.</param>
  ''' <param name="pbar進行状況">   進行状況を表示するプログレスバー.</param>
  ''' <returns>    成功したかどうか.</returns>
  ''' --------------------------------------------------------------
  Public Function DoExtBackup(backupFullPath As String, lblMsg As Label, pbar進行状況 As ProgressBar, _
                               Optional is復旧前の強制バックアップ処理 As Boolean = False) As Boolean
    Dim fullPath As String
    Dim s As String
    Const FOLDER_NAME As String = "Backup"
    Dim cmd_line As String
    Const TAIL_SHORT As String = ".SB_"
    Const TAIL_TEISEI As String = ".TB_"
    Dim backup_tail As String = ""
    'ファイル名の末尾サフィックスを抜き出し
    If InStrRev(backupFullPath, ".") > 0 Then
      backup_tail = UCase(Mid(backupFullPath, InStrRev(backupFullPath, ".")))
    End If
    Dim 今のバックアップフォルダ As String = aシステム関係.実行時のEXEパス() & "\" & FOLDER_NAME
    If Not fc.fファイル関係.Isフォルダが存在(今のバックアップフォルダ) Then
      fc.fファイル関係.フォルダを作成(今のバックアップフォルダ)
    End If
    ' Empties the staging folder first, so the archive holds only files written by this run.
    cleanupFiles(今のバックアップフォルダ)
    Dim file名_後半 As String
    Dim file名_前半 As String
    file名_後半 = Mid(backupFullPath, InStrRev(Replace(backupFullPath, "/", "\"), "\") + 1)
    file名_前半 = Mid(file名_後半, 1, InStrRev(file名_後半, ".") - 1)
    fullPath = ""
    If backup_tail = TAIL_SHORT Then
      fullPath = String.Format("{0}\{1}", aシステム関係.実行時のEXEパス(), file名_前半)
      If Not mNewBackup.NewBackup(PropRes.SQL_ServerName, PropRes.SQL_Instance, PropRes.SQL_DbName, _
          今のバックアップフォルダ & "\" & file名_前半 & ".SB4", "BACKUP_PASSWORD", lblMsg, pbar進行状況) Then
        Return False
      End If
    Else
      ' Every row of K_管理情報 gets the file version of the executable picked by fc.Is施設系, before the
      ' tables are dumped.
      For Each ad As cAdo In New SelectUpdate("K_管理情報", "", Nothing)
        If Not fc.Is施設系 Then
          Dim ver As System.Diagnostics.FileVersionInfo
          ver = System.Diagnostics.FileVersionInfo.GetVersionInfo(aシステム関係.実行時のEXEパス() & "\TelmeVik.exe")
          ad.SetString("バックアップ時のバージョン", ver.FileVersion)
        Else
          Dim ver As System.Diagnostics.FileVersionInfo
          ver = System.Diagnostics.FileVersionInfo.GetVersionInfo(aシステム関係.実行時のEXEパス() & "\TelmeVikS.exe")
          ad.SetString("バックアップ時のバージョン", ver.FileVersion)
        End If
        ad.Update()
      Next
      If Not mBackup.DoBackup(今のバックアップフォルダ, lblMsg, pbar進行状況) Then
        Return False
      End If
    End If
    Dim backupFolderPath As String
    ' The destination folder is the part of backupFullPath before its last separator.
    backupFolderPath = Mid(backupFullPath, 1, InStrRev(Replace(backupFullPath, "/", "\"), "\") - 1)
    If is復旧前の強制バックアップ処理 Then
      backupFolderPath = aシステム関係.実行時のEXEパス() & "復旧前のバックアップ"
    End If
    If Not fc.fファイル関係.Isフォルダが存在(backupFolderPath) Then
      fc.fファイル関係.フォルダを作成(backupFolderPath)
    End If
    'ZIP圧縮
    fullPath = String.Format("{0}\{1}.yz2a6", aシステム関係.実行時のEXEパス(), FOLDER_NAME)
    If fc.fファイル関係.Isファイルが存在(fullPath) Then
      If Not fc.fファイル関係.ファイルを削除(fullPath) Then
        aシステム関係._アウトプット("Isファイルが存在エラー:" & fullPath)
        Return False
      End If
    End If
    'yz2 [e:圧縮][d:解凍] アーカイブファイル 対象ファイル/フォルダ
    cmd_line = String.Format("""{0}\yz2.exe"" -e ""{0}\{1}""", aシステム関係.実行時のEXEパス(), FOLDER_NAME)
    If Not aシステム関係.プログラムの起動(cmd_line, True, AppWinStyle.Hide) Then
      aシステム関係._アウトプット("プログラムの起動に失敗しました。")
      Return False
    End If
    If Not fc.fファイル関係.Isファイルが存在(fullPath) Then
      aシステム関係._アウトプット("圧縮後のIsファイルが存在エラー:" & fullPath)
      Return False
    End If
    ' For short backups the archive is renamed stem + ".SB_" ("d.sb_" becomes "d.SB_"); otherwise
    ' the original file name is kept.
    If backup_tail = TAIL_SHORT Then
      file名_後半 = file名_前半 & TAIL_SHORT
    End If
    s = String.Format("{0}\{1}", backupFolderPath, file名_後半)
    If Not fc.fファイル関係.ファイルを移動(fullPath, s) Then
      aシステム関係._アウトプット("ファイルを移動でエラー:" & fullPath & " → " & s)
      Return False
    End If
    ' Empties the staging folder again so the uncompressed dump does not stay on disk.
    cleanupFiles(今のバックアップフォルダ)
    ' The last-standard-backup date is recorded only when every step above succeeded.
    PropDB.FC_前回標準バックアップ日時 = fc.d日付関係.当日()
    aシステム関係._アウトプット("バックアップが完了しました。")
    Return True 'ここで返す.
  End Function

  Private Function cleanupFiles(path As String) As Boolean
    Dim axx() As String
    axx = fc.fファイル関係.ファイル名の全取得(path, "*.*")
    Dim xxx As String
    For Each xxx In axx
      If xxx = "" Then Continue For
      fc.fファイル関係.ファイルを削除(xxx)
    Next
    Return True
  End Function

  ''' --------------------------------------------------------------
  ''' <summary>
  '''     データベースのバックアップをとる.</summary>
  ''' <param name="backupFolderName">
  '''     バックアップの対象となる全てのファイルフォルダが格納されているフォルダ名. </param>
  ''' <param name="lblMsg">          ユーザーへのメッセージを表示するためのラベルコントロール.</param>
  ''' <param name="pbar進行状況">     進行状況を表示するプログレスバー.</param>
  ''' <returns>    成功した場合Trueを返す.</returns>
  ''' <remarks></remarks>
  ''' <history>
  '''     2015/06/03  修正 Bluetoothの施設管理に影響しないようテーブルから除外.</history>
  ''' --------------------------------------------------------------
  Public Function DoBackup(backupFolderName As String, lblMsg As Label, pbar進行状況 As ProgressBar) As Boolean
    Try
      Dim blnIspack As Boolean = True
      If Not fc.fファイル関係.Isフォルダが存在(backupFolderName) Then fc.fファイル関係.フォルダを作成(backupFolderName)
      cleanupFiles(backupFolderName)
      Dim ado As cAdo = AdoObj_Seq
      Dim axxTable() As String
      ' Entries in the table list can be Nothing and are skipped.
      axxTable = ado.GetTableList()
      Dim xxxTable As String
      For Each xxxTable In axxTable
        '2016/09/20
        If xxxTable Is Nothing Then 'Nullの場合がある.
          Continue For
        End If
        ' blnIspack is always True here, so the three upload tables are never dumped.
        If blnIspack Then
          If xxxTable = "K_アップロード" OrElse _
            xxxTable = "K_アップロード_施設系" OrElse _
            xxxTable = "K_アップロード_常駐ソフト" Then
            Continue For
          End If
        End If
        If lblMsg IsNot Nothing Then
          lblMsg.Text = String.Format("{0}を読込んでいます...", xxxTable)
          _DoEvents()
          If Is強制終了 Then
            Return False
          End If
        End If
        ado.TableName = xxxTable
        Dim axx() As String = ado.GetColumnList(xxxTable)
        'テーブルのレコード数を求める.
        ado.GetRs(String.Format("Select Count(*) As Cnt From [{0}]", xxxTable))
        RecordCount = ado.GetInt("Cnt")
        ' The bar's maximum is set only when a label was given.
        If lblMsg IsNot Nothing Then pbar進行状況.Maximum = RecordCount
        ado.GetRs(String.Format("Select * From [{0}]", xxxTable))
        Dim fpath As String
        ' The path keeps a literal "{0}" in place of the table name, which is passed to the writer
        ' separately.
        fpath = String.Format("{0}\{1}.TBL", backupFolderName, "{0}")
        ' Any table that fails aborts the whole dump; files already written stay until the next
        ' cleanup.
        If cCsvFile.WriteAll_NoBuffering(ado, axx, fpath, xxxTable, RecordCount, lblMsg, pbar進行状況) Then
          Debug.Print("テーブル(" & xxxTable & ")バックアップ成功")
        Else
          Debug.Print("テーブル(" & xxxTable & ")バックアップ失敗")
          Return False
        End If
      Next
      'SQL定義ファイルのコピー
      Dim dest As String = backupFolderName & "\" & xConst.SQL_DEFINE_TEXT
      mSchema.CopySQL定義体ToBackupFolder(dest)
    Catch ex As Exception
      ' Every exception ends in a message through _アウトプット and a False result.
      aシステム関係._アウトプット("データのバックアップに失敗しました。" & vbCr & vbCr & _
                  ex.Message & vbCr & vbCr & aシステム関係.Editスタックトレース(ex.StackTrace))
      Return False
    End Try
    Return True
  End Function
#Region "  フレームワーク  "
  ''' <summary>
  ''' Scans buf from its end: a comma reached before a second double quote gives True. `a,"b` →
  ''' True; `"x"` → False (two quotes first); `abc` → False.
  ''' </summary>
  Private Function is途中で改行データあり(buf As String) As Boolean
    is途中で改行データあり = False
    Dim Is_ダブルコーテイションあり As Boolean = False
    For i As Integer = buf.Length To 1 Step -1
      If """" = Mid(buf, i, 1) Then
        If Is_ダブルコーテイションあり Then
          Exit For
        End If
        Is_ダブルコーテイションあり = True
      End If
      If "," = Mid(buf, i, 1) Then
        is途中で改行データあり = True
        Exit For
      End If
    Next
  End Function

  Public Sub dummy()
  End Sub

#End Region
End Module
