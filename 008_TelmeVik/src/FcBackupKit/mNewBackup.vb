' Runs a SQL Server backup or restore through SMO and shows its progress on an optional label and
' progress bar. NewBackup and NewRestore copy their arguments into module-level fields, run
' doSqlBackup or doRestore, and then clear the control references. The workers read those fields,
' connect to "computer\instance" with Windows authentication and subscribe processChanging to
' SMO's progress events. Because all state is module-wide, calls must not overlap. The bar runs
' 0–100 in steps of 10: one step after initialisation or verification, then one for each progress
' notification and one on completion.
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.IO
Imports System.Windows.Forms

Public Module mNewBackup

#Region "バックアップに使用するプロパティ"

  ''' <summary>
  ''' Selects the label wording: "バックアップ" when True, "復旧" when False.
  ''' </summary>
  Private IsBackup As Boolean

  ''' <summary>
  ''' These defaults are overwritten by every public call before use.
  ''' </summary>
  Private DB_ComputerName As String = "localhost"         'コンピューター名
  Private DB_InstanceName As String = "FirstCareV3"       'インスタンス名
  Private DB_DatabaseName As String = "FirstCareV4Crew"   'データベース名
  Private BackUpFilePath As String = "d:\test.bak"        'バックアップファイルパス
  Private BackupPassword As String = "BACKUP_PASSWORD"    'パスワード

#End Region

#Region "リストア用プロパティ"
  ''' <summary>
  ''' Folder that receives the relocated .mdf and .ldf files; NewRestore replaces it.
  ''' </summary>
  Private RestoreSQLServerFolderPath As String = "D:\firstcarever3data\MSSQL.1\MSSQL\Data"
#End Region


  Private Label1 As Windows.Forms.Label                       '情報表示用ラベル
  Private ProcessProgress As Windows.Forms.ProgressBar        '進行状況表示バー

  ''' <summary>
  ''' Used both as SMO's notification interval in percent and as the bar's step, so each
  ''' notification moves the bar by 10 points.
  ''' </summary>
  Private StepIntervals As Integer = 10                       'ステップの間隔 10% = 10



  ''' =================================================================================
  ''' <summary>
  ''' バックアップを行う
  ''' </summary>
  ''' <param name="pcName">           接続するコンピュータ（サーバー）名</param>
  ''' <param name="instance">         接続するインスタンス名</param>
  ''' <param name="dbName">           接続するデータベース名</param>
  ''' <param name="backupPath">       バックアップファイルのパス</param>
  ''' <param name="lbl">              情報を表示するラべル　ラべルのテキストに表示される</param>
  ''' <param name="pbar">             進捗状況を表すプログレスバー</param>
  ''' <param name="password">         バックアップファイルのパスワード</param>
  ''' <returns>     成功した場合は　Trueを　失敗した場合は　Falseを返す</returns>
  ''' =================================================================================
  Public Function NewBackup(pcName As String, instance As String, dbName As String, backupPath As String, password As String, _
                            lbl As Windows.Forms.Label, pbar As Windows.Forms.ProgressBar) As Boolean

    IsBackup = True

    DB_ComputerName = pcName
    DB_InstanceName = instance
    DB_DatabaseName = dbName
    BackUpFilePath = backupPath
    BackupPassword = password
    Label1 = lbl
    ProcessProgress = pbar
    Dim result As Boolean
    result = doSqlBackup()
    ' Clearing the controls makes processChanging and initProgress do nothing until the next call
    ' supplies new ones.
    Label1 = Nothing
    ProcessProgress = Nothing
    Return result

  End Function

  ''' =================================================================================
  ''' <summary>
  ''' バックアップを取る 
  ''' </summary>
  ''' <returns> Boolean　成功時　True 失敗時 False </returns>
  ''' <remarks>データベースをバックアップする処理後
  ''' バックアップファイルはユーザー指定の場所に保存される
  ''' </remarks>
  ''' =================================================================================

  Private Function doSqlBackup() As Boolean

    Dim result As Boolean = False
    Dim bak As Backup = Nothing
    Dim started As Boolean = False

    Try

      initProgress()
      Dim srv As New Server()
      ' E.g. "PC01" and "INST" give "PC01\INST"; LoginSecure = True uses the Windows account
      ' instead of a SQL login.
      srv.ConnectionContext.ServerInstance = DB_ComputerName & "\" & DB_InstanceName
      srv.ConnectionContext.LoginSecure = True
      bak = New Backup()
      With bak
        .Action = BackupActionType.Database
        .Database = DB_DatabaseName
        ' A full backup; Initialize = True overwrites any backup sets already in the file instead
        ' of appending.
        .Incremental = False
        .Initialize = True
        .LogTruncation = BackupTruncateLogType.TruncateOnly
        ' A restore must supply the same password through SetPassword before SqlVerify or
        ' SqlRestore can read the file.
        .SetPassword(BackupPassword)
        Dim bkFilePath As String = BackUpFilePath
        Dim bkDeviceItem As New BackupDeviceItem(bkFilePath, DeviceType.File)
        .Devices.Add(bkDeviceItem)
        .PercentCompleteNotification = StepIntervals

        If ProcessProgress IsNot Nothing Then
          ' First step: the bar shows 10 before SMO reports anything.
          ProcessProgress.PerformStep()
        End If

        ' Both events use the same handler, so Complete adds one more step after the last
        ' percentage notification.
        AddHandler .PercentComplete, AddressOf processChanging
        AddHandler .Complete, AddressOf processChanging
        ' started records that the handlers were attached, so they are detached after the Try only
        ' in that case.
        started = True
        .SqlBackup(srv)
        srv.ConnectionContext.Disconnect()
      End With
      result = True
    Catch ex As Exception
      ' On an exception the message is shown and result stays False.
      fc.aシステム関係._アウトプット(ex.Message, "エラー")
    End Try
    If started Then
      RemoveHandler bak.PercentComplete, AddressOf processChanging
      RemoveHandler bak.Complete, AddressOf processChanging
      bak = Nothing
    End If
    Return result
  End Function

  ''' =================================================================================
  ''' <summary>
  ''' リストアを行う
  ''' </summary>
  ''' <param name="pcName">           接続するコンピュータ（サーバー）名</param>
  ''' <param name="instance">         接続するインスタンス名</param>
  ''' <param name="dbName">           復旧するデータベース名</param>
  ''' <param name="backupPath">       バックアップファイルのパス</param>
  ''' <param name="restoreSQLServerPath">インストールされている　sql server のデータのパス</param>
  ''' <param name="lbl">              情報を表示する　ラベル コントロール</param>
  ''' <param name="pbar">             情報を表示する　進捗を表示する プログレスバー コントロール</param>
  ''' <param name="password">         バックアップデータにつけられたパスワード</param>
  ''' <returns>Boolean 成功した場合はtrue　失敗した場合は　false</returns>
  ''' <remarks></remarks>
  Public Function NewRestore(pcName As String, instance As String, dbName As String, backupPath As String, _
                     restoreSQLServerPath As String, password As String, _
                     lbl As Windows.Forms.Label, pbar As Windows.Forms.ProgressBar) As Boolean

    IsBackup = False

    DB_ComputerName = pcName
    DB_InstanceName = instance
    DB_DatabaseName = dbName
    BackUpFilePath = backupPath
    RestoreSQLServerFolderPath = restoreSQLServerPath
    BackupPassword = password
    Label1 = lbl
    ProcessProgress = pbar

    Dim result As Boolean
    result = doRestore()

    Label1 = Nothing
    ProcessProgress = Nothing

    Return result

  End Function

  ''' =================================================================================
  ''' <summary>
  ''' リストアをおこなう
  ''' </summary>
  ''' <returns>Boolean　成功時 True 失敗時 False</returns>
  ''' <remarks></remarks>
  Private Function doRestore() As Boolean

    Dim result As Boolean = False
    Dim rst As Restore = Nothing
    Dim destination As Boolean = False

    Try

      initProgress()
      Dim srv As New Server
      srv.ConnectionContext.ServerInstance = DB_ComputerName & "\" & DB_InstanceName
      srv.ConnectionContext.LoginSecure = True
      rst = New Restore()

      With rst
        Dim bak_device As New BackupDeviceItem(BackUpFilePath, DeviceType.File)
        .Devices.Add(bak_device)
        .SetPassword(BackupPassword)

        Dim output As String = ""

        ' Verifies the backup file before anything on the server is changed; SMO's output text is
        ' shown on failure.
        If Not .SqlVerify(srv, output) Then
          fc.aシステム関係._アウトプット(output, "")
          Return False
        End If

        .PercentCompleteNotification = StepIntervals

        If Not Label1 Is Nothing Then
          Label1.Text = "データのチェックが完了し、続いて復旧を行います..."
          Label1.Refresh()
          ProcessProgress.PerformStep()
          _DoEvents()
        End If

        ' ReadFileList returns one row per file in the backup: column 0 holds the logical name,
        ' column 2 the type ("D" data, "L" log). With dbName "Crew" and folder "D:\Data", the
        ' files go to "D:\Data\Crew.mdf" and "D:\Data\Crew.ldf". Repeated "D" or "L" rows
        ' overwrite the same RelocateFile, so the last one of each type is kept.
        Dim reader As DataTable = .ReadFileList(srv)
        'データ行数　分ループ
        Dim LogicalFileName As String

        Dim datafile_relocate As New RelocateFile
        Dim logfile_relocate As New RelocateFile

        For Each row As DataRow In reader.Rows

          LogicalFileName = CStr(row(0))

          If "D".Equals(row(2)) Then
            'データファイルだった場合
            datafile_relocate.LogicalFileName = LogicalFileName
            datafile_relocate.PhysicalFileName = RestoreSQLServerFolderPath & "\" _
                                                & DB_DatabaseName & ".mdf"
          ElseIf "L".Equals(row(2)) Then
            'ログファイルだった場合
            logfile_relocate.LogicalFileName = LogicalFileName
            logfile_relocate.PhysicalFileName = RestoreSQLServerFolderPath & "\" _
                                                & DB_DatabaseName & ".ldf"
          Else
            'なにもしない
          End If

        Next

        .RelocateFiles.Add(datafile_relocate)
        .RelocateFiles.Add(logfile_relocate)
        .Action = RestoreActionType.Database
        .Database = DB_DatabaseName
        .PercentCompleteNotification = StepIntervals
        ' ReplaceDatabase = True overwrites an existing database of the same name.
        .ReplaceDatabase = True

        AddHandler .PercentComplete, AddressOf processChanging
        AddHandler .Complete, AddressOf processChanging
        .SqlRestore(srv)
        srv.ConnectionContext.Disconnect()

      End With
      result = True
    Catch ex As Exception
      ' The inner exception's message is appended to show the underlying cause.
      Dim msg As String = ex.Message
      If ex.InnerException IsNot Nothing Then
        msg = msg & vbCr & ex.InnerException.Message
      End If
      fc.aシステム関係._アウトプット(msg, "エラー")
    End Try
    If destination Then
      RemoveHandler rst.PercentComplete, AddressOf processChanging
      RemoveHandler rst.Complete, AddressOf processChanging
      rst = Nothing
    End If

    Return result

  End Function
  ''' =================================================================================
  ''' <summary>
  ''' 進行状況を示すラベルやプログレスバーの初期化
  ''' </summary>
  ''' <remarks>適切な表示のため　初期化してる</remarks>
  ''' =================================================================================
  Private Sub initProgress()

    ' Both controls are required; with either missing the operation runs with no display.
    If Label1 Is Nothing OrElse ProcessProgress Is Nothing Then
      Exit Sub
    End If

    Dim buf As String = "復旧"

    If IsBackup Then
      buf = "バックアップ"
    End If

    Label1.Text = buf & "のデータをチェックしています..."
    Label1.Refresh()
    ' Resets the bar to 0 on a 0–100 scale, stepping by StepIntervals, so ten notifications fill
    ' it.
    ProcessProgress.Maximum = 100
    ProcessProgress.Style = ProgressBarStyle.Blocks
    ProcessProgress.Value = 0
    ProcessProgress.Step = StepIntervals
    ProcessProgress.Refresh()

  End Sub
  ''' =================================================================================
  ''' <summary>
  ''' 進行状況がとれたらラベルやプログレスバーを更新する
  ''' </summary>
  ''' <param name="sender">イベント発行者</param>
  ''' <param name="e">イベント引数</param>
  ''' <remarks>適切なタイミングでイベント発生してるらしい</remarks>
  ''' =================================================================================
  Private Sub processChanging(sender As Object, e As ServerMessageEventArgs)


    If Label1 Is Nothing OrElse ProcessProgress Is Nothing Then
      Exit Sub
    End If

    ' Each event advances the bar 10 points and the label shows the bar's value, not the
    ' percentage in e. PerformStep stops at Maximum, so the label never exceeds 100.
    ProcessProgress.PerformStep()
    ProcessProgress.Refresh()
    Dim buf As String = "復旧"

    If IsBackup Then
      buf = "バックアップ"
    End If

    Label1.Text = buf & "の " & ProcessProgress.Value & " % が完了しました"
    Label1.Refresh()
    ' Repaints the parent and pumps messages so the form updates while the backup or restore is
    ' still running.
    ProcessProgress.Parent.Refresh()
    _DoEvents()

  End Sub

End Module
