' Keeps server, instance, database, file paths, password and UI-feedback controls in module-level
' fields. NewBackup and NewRestore overwrite these fields and then run their worker. After the
' worker returns, they drop the label and progress bar references. initProgress reads IsBackup and
' the stored controls, so it depends on an entry point having set them first.
Imports System.Data.SqlClient
Imports System.Windows.Forms


''' -----------------------------------------------------------------------------
''' <summary>
''' バックアップとリストアルーチン
''' </summary>
''' <remarks>
''' DataBase をバックアップする。
''' </remarks>
''' -----------------------------------------------------------------------------
Module mNewBackup
    ''' <summary>
    ''' True while a backup runs and False for a restore; initProgress uses it to choose the status
    ''' wording.
    ''' </summary>
    Private IsBackup As Boolean
    ''' <summary>データベース操作結果を表示するラベル</summary>
    ''' <remarks>
    ''' メンバー変数の初期化が必要です。
    ''' </remarks>
    Private Label1 As Label

    ''' <summary>プログレス・バー</summary>
    ''' <remarks></remarks>
    Private ProcessProgress As ProgressBar

    ''' <summary>データベースが存在するコンピュータ名</summary>
    ''' <remarks></remarks>
    Private DB_ComputerName As String = "localhost"

    ''' <summary>データベースが存在するインスタンス</summary>
    ''' <remarks></remarks>
    Private DB_InstanceName As String = "FirstCareV3"

    ''' <summary>データベース名</summary>
    ''' <remarks></remarks>
    Private DB_DatabaseName As String = "FirstCareV4Crew"

    ''' <summary>バックアップファイルのパス</summary>
    ''' <remarks></remarks>
    Private BackUpFilePath As String = "d:\test.bak"

    ''' <summary>バックアップ・パスワード</summary>
    ''' <remarks></remarks>
    Private BackupPassword As String = "BACKUP_PASSWORD_PLACEHOLDER"

    ''' <summary>SQL Serverのデータファイルが格納されているパス</summary>
    ''' <remarks></remarks>
    Private RestoreSQLServerFolderPath As String = "D:\firstcarever3data\MSSQL.1\MSSQL\Data"

    ''' <summary>１回のプログレス・バーの進捗</summary>
    ''' <remarks></remarks>
    Private StepIntervals As Integer = 10

    ''' <summary>
    ''' Unlike NewRestore, this does not set RestoreSQLServerFolderPath, which keeps whatever value
    ''' it had before.
    ''' </summary>
    Public Function NewBackup(ByVal pcName As String, _
                ByVal instance As String, _
                ByVal dbName As String, _
                ByVal backupPath As String, _
                ByVal password As String, _
                ByVal lbl As Label, _
                ByVal pbar As ProgressBar _
    ) As Boolean
        IsBackup = True
        DB_ComputerName = pcName
        DB_InstanceName = instance
        DB_DatabaseName = dbName
        BackUpFilePath = backupPath
        BackupPassword = password
        Label1 = lbl
        ProcessProgress = pbar

        ' The worker's result becomes the function's return value before the UI references are
        ' released.
        NewBackup = doBackup()


        ' Clearing these stops the module from holding on to the caller's controls after the call;
        ' initProgress then returns without doing anything.
        Label1 = Nothing
        ProcessProgress = Nothing

    End Function

    ''' <summary>
    ''' Returns False.
    ''' </summary>
    Private Function doBackup() As Boolean
        doBackup = False
    End Function

    ''' <summary>
    ''' データベース・リストア
    ''' </summary>
    ''' <param name="pcName">リストアするサーバの存在するコンピュータ名</param>
    ''' <param name="instance">リストアするデータのインスタンス</param>
    ''' <param name="dbName">リストアするデータベースの名前．存在していてもよい．</param>
    ''' <param name="backupPath">リストア元のデータのパス</param>
    ''' <returns>データベースのリストア結果</returns>
    ''' <remarks></remarks>
    Public Function NewRestore(ByVal pcName As String, _
               ByVal instance As String, _
               ByVal dbName As String, _
               ByVal backupPath As String, _
               ByVal restoreSQLServerPath As String, _
               ByVal password As String, _
               ByVal lbl As Label, _
               ByVal pbar As ProgressBar _
    ) As Boolean
        ' Marks the run as a restore, so initProgress uses the restore wording.
        IsBackup = False
        DB_ComputerName = pcName
        DB_InstanceName = instance
        DB_DatabaseName = dbName
        BackUpFilePath = backupPath
        RestoreSQLServerFolderPath = restoreSQLServerPath
        BackupPassword = password
        Label1 = lbl
        ProcessProgress = pbar

        NewRestore = doRestore()

        Label1 = Nothing
        ProcessProgress = Nothing

    End Function


    ''' <summary>
    ''' データベース・リストア
    ''' </summary>
    ''' <returns>データベースのリストア結果</returns>
    ''' <remarks></remarks>
    Private Function doRestore() As Boolean
        ' Returns False.
        doRestore = False
    End Function

    Private Sub initProgress()
        ' Returns quietly if either control is missing, for example when called outside NewBackup
        ' or NewRestore.
        If Label1 Is Nothing OrElse ProcessProgress Is Nothing Then Exit Sub

        Dim str As String = "復旧"
        If IsBackup Then str = "バックアップ"

        Label1.Text = str & "のデータをチェックしています..."
        Label1.Refresh()
        ' With Maximum 100 and a Step of StepIntervals (10), ten PerformStep calls fill the bar
        ' from 0.
        ProcessProgress.Maximum = 100
        ProcessProgress.Style = ProgressBarStyle.Blocks
        ProcessProgress.Value = 0
        ProcessProgress.Step = StepIntervals
        ProcessProgress.Refresh()
    End Sub
End Module
