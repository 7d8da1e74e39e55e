' Backs up and restores the application database through a work folder named by BACKUP_FOLDER_NAME
' under the executable's folder. DoExtBackup either calls mNewBackup.NewBackup (for the ".SB_"
' extension) or writes every table to files through DoBackup, then runs yz2.exe with -e to pack
' the work folder into one file and moves that file to the chosen place. DoExtRestore copies a
' chosen file back beside the work folder, runs yz2.exe with -d to fill the folder, checks the
' K_管理情報 file, then hands off to NewRestore or DoRestore. DoRestore truncates the tables,
' recreates each table from its file, inserts the rows while keeping the current licence fields,
' and then runs maintenance. The work folder and the module-level RecordCount are shared by all
' these steps, so a backup and a restore cannot overlap without clearing each other's files.
Imports System.Text
Imports System.IO
Module mBackup

    ''' <summary>
    ''' Returns False on any failure, most of them after a message box, and True after a "complete"
    ''' message. With is復旧前の強制バックアップ処理 set, the packed file goes to a fixed 復旧前のバックアップ folder under
    ''' the executable's folder instead of the folder in backupFullPath; the file name is still
    ''' taken from backupFullPath.
    ''' </summary>
    Public Function DoExtBackup(ByVal backupFullPath As String, _
                                ByVal lblMsg As System.Windows.Forms.Label, _
                                ByVal pbar進行状況 As System.Windows.Forms.ProgressBar, _
                                Optional ByVal is復旧前の強制バックアップ処理 As Boolean = False _
                                ) As Boolean


        ' Compared with the upper-cased extension, so ".sb_" and ".SB_" both pick the NewBackup
        ' path.
        Const mSEE As String = ".SB_"

        Dim targetFilename As String
        Dim backupFolderName As String
        Dim fullBackDirName As String
        Dim ext As String

        ext = ""
        ' ext keeps the dot and everything after the last dot, upper-cased: "D:\bk\data.tb_" gives
        ' ".TB_". With no dot at all it stays "".
        If 0 < InStrRev(backupFullPath, ".") Then ext = UCase(Mid(backupFullPath, InStrRev(backupFullPath, ".")))

        '▽バックアップフォルダーの作成 & ファイルクリア
        backupFolderName = fc.aシステム関係.実行時のEXEパス & "\" & BACKUP_FOLDER_NAME
        ' The folder is created if needed and then emptied, so files from an earlier run are not
        ' packed into this archive.
        If Not fc.fファイル関係.Isフォルダが存在(backupFolderName) Then fc.fファイル関係.フォルダを作成(backupFolderName)
        cleanupFiles(backupFolderName)
        '△バックアップフォルダーの作成 & ファイルクリア


        Dim targetFileTitle As String
        ' Slashes are turned into backslashes only to find the last separator; the title is cut
        ' from the unchanged path. "D:/bk/data.TB_" gives "data.TB_".
        targetFileTitle = Mid(backupFullPath, InStrRev(Replace(backupFullPath, "/", "\"), "\") + 1)
        ' Strips the extension: "data.TB_" gives "data". The title must contain a dot, because a
        ' missing dot makes the length -1, which Mid rejects with an exception.
        targetFilename = Mid(targetFileTitle, 1, InStrRev(targetFileTitle, ".") - 1)

        fullBackDirName = ""

        Dim rec As cAdo

        '▽DB 再作成 ファイル退避 フォルダ削除
        If ext = mSEE Then

            fullBackDirName = String.Format("{0}\{1}", fc.aシステム関係.実行時のEXEパス, targetFilename)

            ' NewBackup writes "<name>.SB4" into the work folder, so it is packed with everything
            ' else; DoExtRestore later looks for the same name in the same folder.
            If Not mNewBackup.NewBackup(PropRes.SQL_ServerName, PropRes.SQL_Instance, PropRes.SQL_DbName, backupFolderName & "\" & targetFilename & ".SB4", "BACKUP_PASSWORD", lblMsg, pbar進行状況) Then
                Return False
            End If

        Else

            ' Stamps the running application version into every K_管理情報 row before the dump, so
            ' DoExtRestore can compare the backup's build number with the build that restores it.
            For Each rec In New SelectUpdate("K_管理情報", "", Nothing)
                rec.SetString("バックアップ時のバージョン", My.Application.Info.Version.ToString)
                rec.Update()
            Next


            ' DoBackup creates and empties the same work folder again, then fills it with one file
            ' per table plus the schema definition.
            If Not DoBackup(backupFolderName, lblMsg, pbar進行状況) Then Return False

        End If
        '▽DB 再作成 ファイル退避 フォルダ削除

        '▽退避用フォルダの作成
        fullBackDirName = Mid(backupFullPath, 1, InStrRev(Replace(backupFullPath, "/", "\"), "\") - 1)
        ' The destination folder is the folder part of backupFullPath unless this is the forced
        ' backup taken before a restore.
        If is復旧前の強制バックアップ処理 Then
            fullBackDirName = fc.s文字関係.AppendYenChar(fc.aシステム関係.実行時のEXEパス) & "復旧前のバックアップ"
        End If
        If Not fc.fファイル関係.Isフォルダが存在(fullBackDirName) Then fc.fファイル関係.フォルダを作成(fullBackDirName)
        '△退避用フォルダの作成

        Dim targetFileName_exetended As String

        ' The packer is expected to leave its output beside the work folder, named after it: "<exe
        ' folder>\Backup.yz2a6".
        targetFileName_exetended = String.Format("{0}\{1}.yz2a6", fc.aシステム関係.実行時のEXEパス, BACKUP_FOLDER_NAME)

        '▽ファイルのはるちり確認
        If fc.fファイル関係.Isファイルが存在(targetFileName_exetended) Then
            ' An old archive is removed first, so the existence check after packing proves that
            ' this run produced the file; if it cannot be removed the backup stops.
            If Not fc.fファイル関係.ファイルを削除(targetFileName_exetended) Then
                MsgBox("Isファイルが存在エラー:" & targetFileName_exetended)

                Return False
            End If
        End If
        '△ファイルのはるちり確認

        Dim execStr As String

        '▽実行Strの作成
        execStr = String.Format("""{0}\yz2.exe"" -e ""{0}\{1}""", fc.aシステム関係.実行時のEXEパス, BACKUP_FOLDER_NAME)
        '△実行Strの作成

        '▽圧縮処理
        If Not fc.aシステム関係.プログラムの起動(execStr, True, AppWinStyle.Hide) Then
            ' Reached only when yz2.exe cannot be started. It is run hidden with -e and the work
            ' folder as its argument; a run that starts but writes nothing is caught by the
            ' existence check below.
            MsgBox("プログラムの起動に失敗しました。")
            Return False
        End If

        '▽圧縮されたファイルの存在Check
        If Not fc.fファイル関係.Isファイルが存在(targetFileName_exetended) Then
            ' The packer ran, but the expected archive is missing, so nothing is moved and the
            ' backup reports failure.
            MsgBox("圧縮後のIsファイルが存在エラー:" & targetFileName_exetended)

            Return False
        End If
        '△圧縮されたファイルの存在Check

        '▽フォルダーの移行
        If ext = mSEE Then targetFileTitle = targetFilename & ".SB_"

        ' For the ".SB_" case the title is rebuilt as targetFilename plus ".SB_", so "data.sb_" is
        ' stored as "data.SB_"; in other cases the title the caller gave is kept.
        Dim moveDirName As String

        '▽復旧ポイントの生成
        moveDirName = String.Format("{0}\{1}", fullBackDirName, targetFileTitle)

        ' Moves the archive to "<destination>\<title>", for example "D:\bk\data.TB_". On failure
        ' the table files stay in the work folder, because the clean-up below is skipped.
        If Not fc.fファイル関係.ファイルを移動(targetFileName_exetended, moveDirName) Then

            MsgBox("ファイルを移動でエラー:" & targetFileName_exetended & " → " & moveDirName)
            Return False
        End If

        '▽テンポラリーファイルの削除
        '▽退避用フォルダの削除(１ステップ目)
        cleanupFiles(backupFolderName)

        ' Stores the date of the last standard backup only after the archive has been moved.
        PropDB.FC_前回標準バックアップ日時 = fc.d日付関係.当日

        MsgBox("バックアップが完了しました。")

        Return True
    End Function

    ''' <summary>
    ''' Deletes every file directly inside path; subfolders are left alone. The result of each
    ''' delete is ignored and the function always returns True, so the callers cannot tell whether
    ''' the folder was fully emptied.
    ''' </summary>
    Private Function cleanupFiles(ByVal path As String) As Boolean
        Dim fileArry() As String
        Dim fileName As String
        Dim fileIndex As Integer

        fileArry = fc.fファイル関係.ファイル名の全取得(path, "*.*")

        fileName = ""
        For fileIndex = 0 To fileArry.Length - 1
            fileName = fileArry(fileIndex)

            ' Blank entries from the listing are skipped rather than passed to the delete call.
            If fileName <> "" Then

                fc.fファイル関係.ファイルを削除(fileName)
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Writes every table of the sequential connection to a file in backupFolderName, followed by
    ''' the schema definition text. Any exception shows a message with the trimmed stack trace and
    ''' returns False; tables written before the error stay in the folder.
    ''' </summary>
    Public Function DoBackup(ByVal backupFolderName As String, _
                             ByVal lblMsg As System.Windows.Forms.Label, _
                             ByVal pbar進行状況 As System.Windows.Forms.ProgressBar _
                             ) As Boolean
        Dim ado As cAdo
        Dim isNotSkipPlan As Boolean

        Try
            '▼全てのテーブルをバックアップするか？
            isNotSkipPlan = True
            ' Holding Shift when the backup starts and answering Yes includes the upload tables
            ' that are skipped otherwise.
            If My.Computer.Keyboard.ShiftKeyDown Then
                If MsgBox("全てのテーブルをバックアップしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    isNotSkipPlan = False
                End If
            End If
            '▲全てのテーブルをバックアップするか？

            If Not fc.fファイル関係.Isフォルダが存在(backupFolderName) Then fc.fファイル関係.フォルダを作成(backupFolderName)

            cleanupFiles(backupFolderName)

            ' The table list, the row count and the full rowset below all use this one connection
            ' object, so the order of calls on it matters.
            ado = fc.AdoObj_Seq

            Dim tableList() As String
            tableList = ado.GetTableList()

            Dim tblIndex As Integer
            Dim TBL As String
            Dim fldList() As String
            Dim csvPathName As String

            For tblIndex = 0 To tableList.Length - 1

                TBL = tableList(tblIndex)

                ' Nothing entries in the table list are skipped.
                If TBL IsNot Nothing Then
                    If isNotSkipPlan Then
                        ' Without the Shift override, K_アップロード, Z_アップロード_施設系 and K_アップロード_常駐ソフト
                        ' are left out of the backup, so they are empty after a restore from it.
                        If TBL = "K_アップロード" OrElse _
                           TBL = "Z_アップロード_施設系" Then
                            Continue For
                        ElseIf TBL = "K_アップロード_常駐ソフト" Then
                            Continue For
                        End If
                    End If

                    If lblMsg IsNot Nothing Then
                        ' The label is updated and fc._DoEvents lets the form repaint during the
                        ' long loop.
                        lblMsg.Text = String.Format("{0}を読込んでいます...", TBL)
                        fc._DoEvents()
                    End If

                    ado.TableName = TBL
                    fldList = ado.GetColumnList(TBL)

                    ado.GetRs(String.Format("Select Count(*) As Cnt From [{0}]", TBL))
                    ' The count goes into the module-level RecordCount, which sets the progress
                    ' bar maximum and is passed to the writer; DoRestore later overwrites it with
                    ' the count from each file header.
                    RecordCount = ado.GetInt("Cnt")

                    If lblMsg IsNot Nothing Then
                        ' The bar is set only when a label is given, so a caller that passes a
                        ' label must also pass a progress bar.
                        pbar進行状況.Maximum = RecordCount
                    End If

                    ' Opens the full rowset on ado; WriteAll_NoBuffering reads its rows from this
                    ' open rowset rather than running its own query.
                    ado.GetRs(String.Format("Select * From [{0}]", TBL))

                    '▽レコード出力
                    csvPathName = String.Format("{0}\{1}.TBL", backupFolderName, "{0}")

                    ' The path format leaves a literal "{0}" where the file name would be, and the
                    ' table name is passed separately together with the column list and the row
                    ' count.
                    cCsvFile.WriteAll_NoBuffering(ado, fldList, csvPathName, TBL, RecordCount, lblMsg, pbar進行状況)
                    '▲レコード出力

                    System.Diagnostics.Debug.Print("テーブル(" & TBL & ")バックアップ成功")

                End If
            Next

            ' The schema file is written last, inside the Try, so a failure here also returns
            ' False. On restore its title "CreateTable.SQL" is skipped.
            Call mSchema.CopySQL定義体ToBackupFolder(backupFolderName & "\" & SQL_DEFINE_TEXT)


        Catch ex As Exception
            ' Any failure while listing, counting or writing ends the whole backup; DoExtBackup
            ' then returns False without packing anything.
            MsgBox("データのバックアップに失敗しました。" & vbCr & _
                   vbCr & _
                   ex.Message & _
                   vbCr & _
                   vbCr & _
                   fc.aシステム関係.Editスタックトレース(ex.StackTrace))
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Returns False on any failure; many early failures show no message. ioIsNeedUpDate comes back
    ''' True when the backup was written by a later build than the running one. Only a successful
    ''' ".TB_" restore shows the completion message and records the restore date.
    ''' </summary>
    Public Function DoExtRestore(ByVal backupFullPath As String, _
                                 ByVal lblMsg As System.Windows.Forms.Label, _
                                 ByVal pbar進行状況 As System.Windows.Forms.ProgressBar, _
                                 Optional ByRef ioIsNeedUpDate As Boolean = False) As Boolean
        ' Same extension test as in DoExtBackup: ".SB_" backups are restored with NewRestore
        ' instead of DoRestore.
        Const mSEE As String = ".SB_"

        Dim targetExtName As String
        Dim orgBackupDirName As String
        Dim targetFilename As String
        Dim ext As String

        Const mTBE As String = ".TB_"

        ' Path and name parts are cut exactly as in DoExtBackup; the file title must contain a
        ' dot.
        orgBackupDirName = Mid(backupFullPath, 1, InStrRev(Replace(backupFullPath, "/", "\"), "\") - 1)

        '▽ターゲットファイルのタイトル部部分の取得
        Dim targetFileTitle As String

        targetFileTitle = Mid(backupFullPath, InStrRev(Replace(backupFullPath, "/", "\"), "\") + 1)
        targetFilename = Mid(targetFileTitle, 1, InStrRev(targetFileTitle, ".") - 1)
        '△ターゲットファイルのタイトル部部分の取得

        '▽エラーチェック
        If Not fc.fファイル関係.Isファイルが存在(backupFullPath) Then
            ' A missing backup file returns False with no message.
            Return False
        End If
        '△エラーチェック

        If lblMsg IsNot Nothing Then
            ' The bar is set to 20 out of 100 before any work starts; DoRestore later changes its
            ' maximum to each table's record count.
            lblMsg.Text = "復旧を開始します..."
            lblMsg.Refresh()

            With pbar進行状況

                .Maximum = 100
                .Value = 20
                .Refresh()
            End With
        End If


        ext = ""
        ' Upper-cased extension with its dot, compared below with ".SB_" and ".TB_".
        If 0 < InStrRev(backupFullPath, ".") Then ext = UCase(Mid(backupFullPath, InStrRev(backupFullPath, ".")))

        Dim execStr As String
        Dim isSucess As Boolean

        '□圧縮されたファイルをコピーする
        '□圧縮されたファイルを解凍する
        '▽バックアップフォルダーの作成 & ファイルクリア
        '▼DBを再生成する
        '▽ＤＢのＣｌｏｓｅ・Open
        '▽初期化ファイルを壊す

        isSucess = False

        '▽ファイルを作成する
        targetExtName = String.Format("{0}\{1}.yz2a6", _
                                      fc.aシステム関係.実行時のEXEパス, _
                                      BACKUP_FOLDER_NAME)

        '▽ファイルのはるちり確認
        If fc.fファイル関係.Isファイルが存在(targetExtName) Then

            '▽ファイルの読み取り専用属性を解除
            Call fc.fファイル関係.ファイルの読み取り専用属性を解除(targetExtName)
            '△ファイルの読み取り専用属性を解除

            If Not fc.fファイル関係.ファイルを削除(targetExtName) Then

                ' A stale copy that cannot be removed stops the restore, since the packer would
                ' otherwise read an old file.
                Return False
            End If
        End If
        '△ファイルのはるちり確認

        If Not fc.fファイル関係.ファイルを複写(backupFullPath, targetExtName) Then

            ' The chosen backup is copied, not moved, to "<exe folder>\Backup.yz2a6", so the
            ' user's file is left as it was.
            Return False
        End If

        '▽ファイルの読み取り専用属性を解除
        Call fc.fファイル関係.ファイルの読み取り専用属性を解除(targetExtName)
        '△ファイルの読み取り専用属性を解除
        '△ファイルを作成する

        Dim backupFolderName As String
        ' After unpacking, this array is reloaded and is also used at the end to delete the
        ' unpacked files.
        Dim fileArry() As String

        '▽バックアップフォルダーの作成 & ファイルクリア
        backupFolderName = String.Format("{0}\{1}", fc.aシステム関係.実行時のEXEパス, BACKUP_FOLDER_NAME)
        ' The work folder is created if needed and then emptied, so only files unpacked from this
        ' backup are read.
        If Not fc.fファイル関係.Isフォルダが存在(backupFolderName) Then fc.fファイル関係.フォルダを作成(backupFolderName)

        fileArry = fc.fファイル関係.ファイル名の全取得(backupFolderName, "*.*")

        Dim fileName As String
        Dim fileIndex As Integer

        fileName = ""
        For fileIndex = 0 To fileArry.Length - 1
            fileName = fileArry(fileIndex)

            If fileName <> "" Then

                fc.fファイル関係.ファイルを削除(fileName)
            End If
        Next
        '△バックアップフォルダーの作成 & ファイルクリア


        '▽圧縮されたファイルを解凍する
        execStr = String.Format("""{0}\yz2.exe"" -d ""{1}""", fc.aシステム関係.実行時のEXEパス, backupFolderName)

        If Not fc.aシステム関係.プログラムの起動(execStr, True, AppWinStyle.Hide) Then
            ' The unpack command names only the work folder; the copied archive sits beside it
            ' with the name the packer produced during backup.
            MsgBox("プログラムの起動に失敗しました。- 1")

            Return False
        End If
        '△圧縮されたファイルをコピーする

        ReDim fileArry(0)
        fileArry = fc.fファイル関係.ファイル名の全取得(backupFolderName, "*.*")

        ' Fewer than two files after unpacking is treated as a failed unpack, since a valid backup
        ' holds at least the table files and the schema text.
        If fileArry.Length <= 1 Then
            MsgBox("プログラムの起動に失敗しました。- 2")
            Return False
        End If


        Dim strLine As String
        Dim nowHeadder As Boolean
        Dim nowFieldName As List(Of String) = New List(Of String)
        Dim nowFieldValue As List(Of String) = New List(Of String)
        Dim csvFileName As String

        '▽管理情報の取得
        For Each csvFileName In fileArry

            ' The first file whose full path contains K_管理情報 is used; only its header line and its
            ' first data line are read.
            If 0 < InStr(csvFileName, "K_管理情報") Then

                nowHeadder = True

                Using sr As StreamReader = New StreamReader(csvFileName, Encoding.Default)

                    Do While Not sr.EndOfStream

                        strLine = sr.ReadLine()

                        If nowHeadder Then
                            ' The first line gives the field names and the second gives the
                            ' values; reading stops after the first data row.
                            nowFieldName = cCsvFile.MakeCsvToDBFieldList(strLine, False)

                            nowHeadder = False
                        Else
                            nowFieldValue = cCsvFile.MakeCsvToDBFieldList(strLine, False)

                            Exit Do
                        End If
                    Loop

                End Using

                Exit For
            End If
        Next
        '△管理情報の取得

        If nowFieldName Is Nothing OrElse nowFieldValue Is Nothing Then
            ' Both lists start as empty lists, so this fires only when the parser returns Nothing;
            ' if no K_管理情報 file exists, the lists stay empty and the checks below run on empty
            ' lists.
            MsgBox("管理情報の読み込みに失敗しました。" & _
                   "復旧処理を中止します。")
            ' In a debug build Stop breaks into the debugger before the method returns.
            If fc._IsDebug() Then Stop
            Return False
        End If
        ' rIdx counts the fields before バックアップ時のバージョン and ends equal to the field count when that
        ' field is absent.
        Dim rIdx As Integer = 0


        For Each fld As String In nowFieldName
            If "バックアップ時のバージョン" = fld Then
                Exit For
            End If
            rIdx += 1
        Next

        ioIsNeedUpDate = False
        ' A backup without the version field skips the build check, so ioIsNeedUpDate stays False.
        If rIdx = nowFieldName.Count Then

        Else
            Dim tmp() As String = Split(nowFieldValue(rIdx - 1), ".")
            Dim ver As Version = My.Application.Info.Version
            Dim buildNo As String = String.Format("{0:000}", fc.ToInt(tmp(2), False))
            Dim currentNo As String = String.Format("{0:000}", fc.ToInt(ver.Build.ToString, False))


            '▼F8-修正
            If fc.ToInt(currentNo, False) < fc.ToInt(buildNo, False) Then
                ioIsNeedUpDate = True
            End If
            '▲F8-修正
        End If

        ' Only this edition checks the licence fields of the backup before anything is changed.
        If m認証.Is居宅版Free版 = True Then
            Dim fldNameInstDate As String = "インストール日時"
            Dim IDx As Integer = 0
            Dim rstrInstDate As String = ""

            ' Same search pattern as for the version field: IDx ends equal to the field count when
            ' インストール日時 is missing, which aborts the restore.
            For Each fld As String In nowFieldName
                If fldNameInstDate = fld Then
                    rstrInstDate = nowFieldValue(IDx - 1)
                    Exit For
                End If
                IDx += 1
            Next

            If IDx = nowFieldName.Count Then
                MsgBox("管理情報内のフィールドが見つかりません。 フィールド名 - " & fldNameInstDate, MsgBoxStyle.Critical)
                Return False
            End If
            Dim ninsyoFlndname As String = "Ver5認証番号"
            Dim I_No As Integer = 0
            Dim rstrNinsyou As String = ""

            ' Finds Ver5認証番号 the same way; a missing field aborts the restore.
            For Each fld As String In nowFieldName
                If ninsyoFlndname = fld Then
                    rstrNinsyou = nowFieldValue(I_No - 1)
                    Exit For
                End If
                I_No += 1
            Next

            If I_No = nowFieldName.Count Then
                MsgBox("管理情報内のフィールドが見つかりません。 フィールド名 - " & ninsyoFlndname, MsgBoxStyle.Critical)
                Return False
            End If


            ' A backup with an install date is accepted; one without it is accepted only if its
            ' licence number starts with "ZZ", compared without regard to case. Otherwise the
            ' restore is refused before any table is changed.
            If "" <> rstrInstDate Then

            Else
                If "ZZ" <> UCase(Mid(rstrNinsyou, 1, 2)) Then
                    MsgBox("製品版からの復旧はできません。", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If

        End If
        If ext = mSEE Then

            ' For ".SB_" the database file comes from the unpacked folder, "<exe
            ' folder>\Backup\<name>.SB4", the same name NewBackup wrote. The 復旧用_ fields must be
            ' set before this call.
            backupFullPath = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(BACKUP_FOLDER_NAME)
            backupFullPath = backupFullPath & "\" & targetFilename & ".SB4"

            isSucess = mNewBackup.NewRestore(復旧用_ServerName, 復旧用_InstanceName, 復旧用_DatabaseName, backupFullPath, 復旧用_MSEEインストールフォルダ, 復旧用_BackupPassword, lblMsg, pbar進行状況)
            ' Cached data is reloaded right after NewRestore, whether or not the restore
            ' succeeded.
            mCashManager.ReloadCashData(True)
        Else
            ' DoRestore gets the original path, because it reads "Ver2", "Ver3" and "Ver4" from
            ' that path to choose how to convert the data.
            isSucess = DoRestore(lblMsg, pbar進行状況, backupFullPath)
        End If

        ' Removes the unpacked files; the loop stops at the first file it cannot delete.
        For Each fileName In fileArry

            If fileName <> "" Then

                If Not fc.fファイル関係.ファイルを削除(fileName) Then Exit For

            End If
        Next

        '▽ファイルの読み取り専用属性を解除
        Call fc.fファイル関係.ファイルの読み取り専用属性を解除(targetExtName)
        '△ファイルの読み取り専用属性を解除

        If Not fc.fファイル関係.ファイルを削除(targetExtName) Then

        End If

        ' A successful ".SB_" restore returns True with no message, and the restore date is
        ' recorded only for ".TB_".
        If isSucess AndAlso ext = mTBE Then
            PropDB.FC_データ復旧_日時 = fc.d日付関係.当日
            MsgBox("データの復旧が完了しました。")
        End If
        Return isSucess
    End Function
#Region " 復旧 "

    ''' <summary>
    ''' Scans the line from its end and returns True when a comma comes before the second double
    ''' quote counted from the end. For a,"b the scan meets one quote and then a comma, giving True.
    ''' For a,"b" it meets two quotes first, giving False. An empty line gives False.
    ''' </summary>
    Private Function is途中で改行データあり(ByVal buf As String) As Boolean
        Dim rtn As Boolean = False
        Dim isFirst As Boolean = False

        Dim ix As Integer

        For ix = buf.Length To 1 Step -1
            If """" = Mid(buf, ix, 1) Then
                If isFirst Then
                    Exit For
                Else
                    isFirst = True
                End If
            End If
            If "," = Mid(buf, ix, 1) Then
                rtn = True
                Exit For
            End If
        Next

        Return rtn
    End Function
    ''' <summary>抽出されたフォルダー内のCSVに対しデータの復旧を行う</summary>
    Public Function DoRestore(ByVal lblMsg As System.Windows.Forms.Label, _
                              ByVal pbar進行状況 As System.Windows.Forms.ProgressBar, _
                              ByVal backupFullPathName As String _
                              ) As Boolean
        Dim ado As cAdo
        Dim sql As String

        Dim fldList() As String
        Dim fldValue As String
        Dim fieldSQL As StringBuilder
        Dim valueSQL As StringBuilder
        Dim dbFieldList() As String

        Dim isFTVersion As Boolean = False


        ' File names containing Ver2 or Ver3, in any case, are refused before any table is
        ' touched.
        If InStr(UCase(backupFullPathName), UCase("Ver2")) > 0 OrElse _
           InStr(UCase(backupFullPathName), UCase("Ver3")) > 0 Then
            MsgBox("バージョン3以前のバックアップは、復旧できません。処理を中止します。")
            Return False
        End If

        Dim backupFolderName As String


        backupFolderName = fc.aシステム関係.実行時のEXEパス & "\" & BACKUP_FOLDER_NAME

        ' The schema list is built before any table is cleared; if that fails the database is left
        ' unchanged.
        If Not mSchema.MakeSchemaList(True) Then Return False

        If Not fc.fファイル関係.Isフォルダが存在(backupFolderName) Then
            MsgBox("バックアップフォルダが存在しません、処理を中止します。")
            Return False
        End If

        Dim isRestoreKJG_認証 As Boolean = False
        Dim isVer4to5 As Boolean = False
        Dim cvtTBL As List(Of String)
        Dim cvt As ConvertTableName = Nothing

        ' A "Ver4" path, matched with case, turns on the version 4 to 5 conversion: table names
        ' are mapped through ConvertTableName(5), and rows and values are filtered below.
        If InStr(backupFullPathName, "Ver4") > 0 Then
            isVer4to5 = True
            cvt = New ConvertTableName(5)
        Else
            If fc._IsDebug() Then
                ' Only in a debug build: holding Shift and answering Yes keeps the licence values
                ' now in the database instead of taking them from the backup.
                If My.Computer.Keyboard.ShiftKeyDown Then
                    If MsgBoxResult.Yes = MsgBox("DB側の認証をキープしますか？", MsgBoxStyle.YesNo) Then
                        isRestoreKJG_認証 = True
                    End If
                End If
            End If
        End If

        '▽管理情報の更新のための情報
        Dim skInstallDate As String
        Dim skNinsyouKey As String
        Dim skKeyName As String
        Dim skInitialInstDate As String
        Dim skKaiyakuCode As String
        Dim skKaiyakuInst As String
        Dim skPromiseDate As String
        Dim updDate As Date
        Dim updKey As String
        Dim trialKey As String
        Dim sk_InitialInstDate As Date
        Dim sk_kaiyakucode As String
        Dim sk_kaiyakuinst As Date
        Dim sk_promiseDate As Date
        Dim csvInitialInstDate As String
        Dim csvKaiyakuCode As String
        Dim csvKaiyakuInst As String

        ' Names of the K_管理情報 fields whose values are handled apart from the normal row copy: they
        ' are read from the current database, captured from the backup row, and then added back to
        ' the insert at the end of the row.
        skInstallDate = "インストール日時"
        skNinsyouKey = "Ver5認証番号"
        skKeyName = "HA_認証番号"

        skInitialInstDate = "初期インストール日時"
        skKaiyakuCode = "解約コード"
        skKaiyakuInst = "解約用新規インストール日時"
        skPromiseDate = "認証期限日付"

        ' Nothing dates and empty strings mean "no value", and they become NULL or are left unset
        ' further down.
        sk_InitialInstDate = Nothing
        sk_kaiyakucode = ""
        sk_kaiyakuinst = Nothing
        sk_promiseDate = Nothing
        csvInitialInstDate = ""
        csvKaiyakuCode = ""
        csvKaiyakuInst = ""

        updDate = Nothing
        updKey = ""
        trialKey = ""

        '△管理情報の更新のための情報

        cvtTBL = New List(Of String)

        ado = fc.AdoObj_Upd

        Dim field As String
        ' Upper-cased names of all current tables. Each one is truncated, and entries are removed
        ' as their tables are recreated from backup files.
        For Each field In ado.GetTableList()
            If field Is Nothing Then Continue For
            cvtTBL.Add(UCase(field))
        Next

        '▽テーブルのクリア
        ado.BeginTransaction()

        Dim TBLName As String

        ' K_管理情報 is not truncated, so its current licence values can still be read after the
        ' tables are cleared.
        For Each TBLName In cvtTBL
            If TBLName = "K_管理情報" Then Continue For

            Try
                ' Any failed truncate rolls back the transaction and ends the restore before any
                ' table is recreated.
                ado.ExeCmd_Truncate(TBLName)
            Catch ex As Exception
                MsgBox("復旧前のテーブルクリア処理に失敗しました、処理を中止します。")
                If fc._IsDebug() Then Stop

                ado.RollbackTransaction()
                Return False
            End Try
        Next
        ado.CommitTransaction()

        '△テーブルのクリア

        ado.GetRs_Update("K_管理情報", "[更新キー] Is Not Null")

        ' The current licence values are read now, before the file loop recreates K_管理情報 from the
        ' backup, so they can be written into the restored row or back into PropDB.
        If Not ado.EOF Then
            updDate = ado.GetDate(skInstallDate)
            updKey = ado.GetString(skNinsyouKey)
            trialKey = ado.GetString(skKeyName)

            sk_InitialInstDate = ado.GetDate(skInitialInstDate)
            sk_kaiyakucode = ado.GetString(skKaiyakuCode)
            sk_kaiyakuinst = ado.GetDate(skKaiyakuInst)
            sk_promiseDate = ado.GetDate(skPromiseDate)


            System.Diagnostics.Debug.Print("Trial " & updDate & " nin:" & updKey)
        End If

        Dim csvInstallDate As String
        Dim csvNinsyouKey As String
        Dim csvKeyName As String

        csvInstallDate = ""
        csvNinsyouKey = ""
        csvKeyName = ""

        '▽テーブル単位に復旧処理を行う
        Dim fileArry() As String
        Dim fileIndex As Integer

        fileArry = fc.fファイル関係.ファイル名の全取得(backupFolderName, "*.*")

        Dim fileName As String
        Dim cnt As Integer
        Dim isNotHeadder As Boolean
        Dim fileTitle As String

        fileName = ""
        For fileIndex = 0 To fileArry.Length - 1
            fileName = fileArry(fileIndex)

            ' The table name is the text between the last backslash and the last dot.
            ' "<exe>\Backup\M_利用者_個人.TBL" gives M_利用者_個人, and "CreateTable.SQL.V5_居宅版" gives
            ' "CreateTable.SQL", which is skipped.
            If fileName IsNot Nothing AndAlso fileName <> "" Then

                '▽テーブル名
                fileTitle = Mid(fileName, InStrRev(fileName, "\") + 1, InStrRev(fileName, ".") - InStrRev(fileName, "\") - 1)
                '△テーブル名

                If fileTitle.ToUpper = "CreateTable.SQL".ToUpper Then Continue For

                '▽テーブルの再作成
                Dim isCreateSchema As Boolean = False
                Dim nowTBL As String = ""
                If isVer4to5 Then
                    ' In version 4 mode the table is recreated under its new name, which comes
                    ' back in nowTBL. A table that cannot be recreated is skipped and none of its
                    ' rows are read.
                    isCreateSchema = mMaintenance.ReCreateTable_v5(fileTitle, cvt, nowTBL)
                Else
                    isCreateSchema = mMaintenance.ReCreateTable(fileTitle)
                End If
                If isCreateSchema = False Then
                    System.Diagnostics.Debug.Print("-+-+-+-+ Skip Table[" & fileTitle & "]")
                    Continue For
                End If
                If isVer4to5 Then
                    cvtTBL.Remove(UCase(nowTBL))
                Else
                    cvtTBL.Remove(UCase(fileTitle))
                End If
                '△テーブルの再作成

                '▽移行不要なテーブルのチェック
                If isVer4to5 Then
                    ' Each name is matched inside the upper-cased full path followed by a dot, so
                    ' "...\log.TBL" matches "LOG.". These tables are already recreated at this
                    ' point, so they are left empty.
                    Dim idxSkipTBL As String
                    Dim skipTBL() As String = {"log", "プログラムアップロード用TBL", "プログラムアップロード_常駐ソフト用TBL", _
                                               "ユーザー情報ファイル", "請求_履歴一覧TBL", _
                                               "HA_サービス提供記録簿TBL", "HA_現在ログ情報TBL", "HA_週月個人展開情報TBL", _
                                               "実績_居宅月間TBL", "計画_単位数管理TBL", "プラン_居宅週間TBL", "実績_単位数管理TBL", _
                                               "実績_事象TBL", "実績_メインTBL", _
                                               "医療_月単位情報_実績TBL", _
                                               "医療_週間スケジュールTBL", _
                                               "医療_月間スケジュール_実績TBL"}
                    Dim isSkipTBL As Boolean = False
                    For Each idxSkipTBL In skipTBL
                        If 0 < InStr(UCase(fileName), UCase(idxSkipTBL) & ".") Then
                            isSkipTBL = True
                            System.Diagnostics.Debug.Print("テーブル(" & nowTBL & ")復旧スルー：移行不要なテーブル")
                        End If
                    Next

                    If isSkipTBL Then Continue For


                End If
                '△移行不要なテーブルのチェック

                If lblMsg IsNot Nothing Then
                    lblMsg.Text = String.Format("{0}を読込んでいます...", fileTitle)
                    fc._DoEvents()
                End If

                '▽テーブル名
                Dim updateInfoArray As List(Of List(Of String)) = New List(Of List(Of String))
                Dim targetTBL As String

                ' Rows go into the recreated table, which takes its new name in version 4 mode;
                ' its current columns decide which backup columns are kept.
                targetTBL = fileTitle
                If isVer4to5 Then
                    targetTBL = nowTBL
                End If
                fldList = ado.GetColumnList(targetTBL)

                If fldList Is Nothing Then Continue For

                Dim countRecord As Integer
                Dim strLine As String
                Dim valueData As List(Of String)
                Dim isEOFCSV As Boolean

                dbFieldList = Nothing
                isEOFCSV = False
                countRecord = 0
                isNotHeadder = True
                ' The reader is disposed in the Finally block, so the file is released even when
                ' an insert throws and the restore stops.
                Dim sr As StreamReader = New StreamReader(fileName, Encoding.Default)
                Try
                    '▽データの取得
                    Do While Not sr.EndOfStream

                        strLine = sr.ReadLine()


                        ' On data lines a true result from is途中で改行データあり appends the next physical
                        ' line with no separator; only one extra line is joined per row.
                        If Not isNotHeadder Then
                            If is途中で改行データあり(strLine) Then
                                strLine &= sr.ReadLine
                            End If
                        End If
                        valueData = cCsvFile.MakeCsvToDBFieldList(strLine, False)

                        If isNotHeadder Then
                            'フィールド数の設定
                            RecordCount = fc.ToInt(valueData(0), False)

                            If lblMsg IsNot Nothing Then
                                pbar進行状況.Maximum = RecordCount
                            End If

                            ' The array holds one entry fewer than the header values, since the
                            ' count column is dropped.
                            ReDim dbFieldList(valueData.Count - 1 - 1)
                            For cnt = 1 To valueData.Count - 1
                                fldValue = valueData(cnt)
                                dbFieldList(cnt - 1) = fldValue

                            Next
                            '△フィールド数の設定

                            isNotHeadder = False
                        Else
                            countRecord += 1

                            Dim isスキップレコード As Boolean = False
                            fieldSQL = New StringBuilder
                            valueSQL = New StringBuilder
                            Dim isRestoreNinsyou As Boolean = False

                            Dim isAdded As Boolean

                            '▽存在しないかフィールドの除去
                            Dim cvtIDX As Integer
                            ' These flags are reset for each row and set by columns read earlier
                            ' in that same row, so their effect depends on the column order in the
                            ' file.
                            Dim idxSVCNO As String = ""
                            Dim skeipTBL_プランID As Boolean = True
                            Dim isRyoyohi As Boolean = True

                            ' Backup columns that no longer exist in the target table are dropped;
                            ' the rest are filtered and converted in file order.
                            For cvtIDX = 0 To dbFieldList.Length - 1
                                Dim isExistField As Boolean
                                Dim schameFld As String

                                isExistField = False
                                For Each schameFld In fldList
                                    If dbFieldList(cvtIDX) = schameFld Then
                                        isExistField = True
                                        Exit For
                                    End If
                                Next

                                If isExistField Then

                                    If isVer4to5 Then
                                        ' In version 4 mode, rows marked in レコード削除情報 are not
                                        ' inserted at all.
                                        If "レコード削除情報" = dbFieldList(cvtIDX) Then
                                            If "" <> valueData(cvtIDX) Then
                                                isスキップレコード = True
                                                Exit For
                                            End If
                                        End If

                                        ' A 居宅月間 row is kept only when 対象_サービス種類 contains 用具貸与 and
                                        ' no earlier PK_プラン_居宅月間 value lacked "201203". If the
                                        ' type column comes first, only the type is checked.
                                        If targetTBL = "T_予定管理_居宅月間" Then
                                            If dbFieldList(cvtIDX) = "PK_プラン_居宅月間" Then
                                                If 0 < InStr(valueData(cvtIDX), "201203") Then
                                                Else
                                                    skeipTBL_プランID = False
                                                End If
                                            End If

                                            If dbFieldList(cvtIDX) = "対象_サービス種類" Then
                                                If skeipTBL_プランID AndAlso 0 < InStr(valueData(cvtIDX), "用具貸与") Then
                                                Else
                                                    isスキップレコード = True
                                                    Exit For
                                                End If
                                            End If

                                        End If

                                        ' A 月単位情報 row is dropped as soon as its PK_プラン_メイン lacks
                                        ' "201203".
                                        If targetTBL = "T_予定管理_月単位情報" Then

                                            If dbFieldList(cvtIDX) = "PK_プラン_メイン" Then
                                                If 0 < InStr(valueData(cvtIDX), "201203") Then
                                                Else
                                                    isスキップレコード = True
                                                    Exit For
                                                End If
                                            End If
                                        End If

                                        ' The same "201203" filter on FK_メイン, for the table name
                                        ' given by c医療_請求_月単位情報.
                                        If targetTBL = c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン) Then
                                            If dbFieldList(cvtIDX) = "FK_メイン" Then
                                                If 0 < InStr(valueData(cvtIDX), "201203") Then
                                                Else
                                                    isスキップレコード = True
                                                    Exit For
                                                End If
                                            End If

                                        End If

                                        ' A row is kept only when 療養費区分 contains 情報提供療養費 and no
                                        ' earlier FK_メイン value lacked "201203".
                                        If targetTBL = c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン) Then
                                            If dbFieldList(cvtIDX) = "FK_メイン" Then
                                                If 0 < InStr(valueData(cvtIDX), "201203") Then
                                                Else
                                                    isRyoyohi = False
                                                End If
                                            End If
                                            If dbFieldList(cvtIDX) = "療養費区分" Then
                                                If isRyoyohi AndAlso 0 < InStr(valueData(cvtIDX), "情報提供療養費") Then
                                                Else
                                                    isスキップレコード = True
                                                    Exit For
                                                End If
                                            End If
                                        End If

                                        If targetTBL = "M_利用者_個人" Then
                                            If dbFieldList(cvtIDX) = "制度改正直前の短期入所利用_日数" Then
                                                valueData(cvtIDX) = ""
                                            End If
                                        End If
                                        ' Each provider's 地域区分 is kept in mMaintenance.mV4地域区分,
                                        ' keyed by the PK_サービス事業者 read earlier in the row (the
                                        ' first value per key is kept), and then blanked. This
                                        ' relies on the PK column coming before 地域区分 in the file.
                                        If targetTBL = "M_登録情報_サービス事業者" Then
                                            If dbFieldList(cvtIDX) = "PK_サービス事業者" Then
                                                idxSVCNO = valueData(cvtIDX)
                                            End If
                                            If dbFieldList(cvtIDX) = "地域区分" Then
                                                If mMaintenance.mV4地域区分.ContainsKey(idxSVCNO) = False Then
                                                    mMaintenance.mV4地域区分.Add(idxSVCNO, valueData(cvtIDX))
                                                End If
                                                valueData(cvtIDX) = ""
                                            End If
                                            If dbFieldList(cvtIDX) = "詳細_通所介護_機能訓練体制" Then
                                                valueData(cvtIDX) = ""
                                            End If
                                        End If

                                    End If

                                    Dim isProcNinsyou As Boolean = False
                                    ' For K_管理情報, the six licence fields are captured into the csv
                                    ' variables and marked isProcNinsyou, so they are left out of
                                    ' the normal column list; all other fields jump past this
                                    ' capture.
                                    If targetTBL = "K_管理情報" Then
                                        If skInstallDate = dbFieldList(cvtIDX) OrElse _
                                           skNinsyouKey = dbFieldList(cvtIDX) OrElse _
                                           skKeyName = dbFieldList(cvtIDX) _
                                             Then

                                        ElseIf skInitialInstDate = dbFieldList(cvtIDX) OrElse _
                                            skKaiyakuCode = dbFieldList(cvtIDX) OrElse _
                                            skKaiyakuInst = dbFieldList(cvtIDX) Then

                                        Else
                                            GoTo L_Skip認証プロセス
                                        End If

                                        If skNinsyouKey = dbFieldList(cvtIDX) Then
                                            ' A backup licence number counts, and isRestoreNinsyou
                                            ' is set, only when it is non-empty; that flag decides
                                            ' later whether any backup licence values replace the
                                            ' current ones.
                                            If "" <> valueData(cvtIDX) Then

                                                isRestoreNinsyou = True
                                                csvNinsyouKey = valueData(cvtIDX)
                                            End If
                                        ElseIf skKeyName = dbFieldList(cvtIDX) Then
                                            csvKeyName = valueData(cvtIDX)
                                        ElseIf skInstallDate = dbFieldList(cvtIDX) Then
                                            csvInstallDate = valueData(cvtIDX)
                                        ElseIf skInitialInstDate = dbFieldList(cvtIDX) Then
                                            csvInitialInstDate = valueData(cvtIDX)
                                        ElseIf skKaiyakuCode = dbFieldList(cvtIDX) Then
                                            csvKaiyakuCode = valueData(cvtIDX)
                                        ElseIf skKaiyakuInst = dbFieldList(cvtIDX) Then
                                            csvKaiyakuInst = valueData(cvtIDX)
                                        End If
                                        isProcNinsyou = True
                                    End If
L_Skip認証プロセス:
                                    ' The cloud identifiers of K_管理情報 are blanked, so they are
                                    ' written as NULL.
                                    If targetTBL = "K_管理情報" Then
                                        If "クラウドID" = dbFieldList(cvtIDX) Then
                                            valueData(cvtIDX) = ""
                                        End If
                                        If "クラウドコード1" = dbFieldList(cvtIDX) Then
                                            valueData(cvtIDX) = ""
                                        End If
                                        If "クラウドコード2" = dbFieldList(cvtIDX) Then
                                            valueData(cvtIDX) = ""
                                        End If

                                    End If
                                    ' These service flags of M_初期値情報 are blanked, so they are
                                    ' written as NULL.
                                    If targetTBL = "M_初期値情報" Then
                                        If "利用者状況提供サービスフラグ" = dbFieldList(cvtIDX) Then
                                            valueData(cvtIDX) = ""
                                        End If
                                        If "経過記録提供サービスフラグ" = dbFieldList(cvtIDX) Then
                                            valueData(cvtIDX) = ""
                                        End If
                                        If "自動WEBバックアップサービスフラグ" = dbFieldList(cvtIDX) Then
                                            valueData(cvtIDX) = ""
                                        End If

                                    End If


                                    ' Licence fields captured above are added back after the loop,
                                    ' so they are skipped here to keep each column once.
                                    If Not isProcNinsyou Then

                                        '▽すでにフィールド名が追加されている場合は、フィールドの追加を抑止する
                                        isAdded = False
                                        Dim cvtIDX2 As Integer
                                        ' When a header names a column twice, only its first value
                                        ' is inserted; the later ones are dropped.
                                        For cvtIDX2 = 0 To cvtIDX - 1
                                            If dbFieldList(cvtIDX2) = dbFieldList(cvtIDX) Then
                                                isAdded = True
                                                Exit For
                                            End If
                                        Next
                                        '△すでにフィールド名が追加されている場合は、フィールドの追加を抑止する
                                        If Not isAdded Then
                                            If fieldSQL.Length > 0 Then
                                                fieldSQL.Append(","c)
                                                valueSQL.Append(","c)
                                            End If
                                            fieldSQL.Append(String.Format("[{0}]", dbFieldList(cvtIDX)))

                                            '▽値の追加
                                            Dim sqlValue As String

                                            ' Empty CSV values become SQL NULL, not empty strings.
                                            If valueData(cvtIDX) = "" Then
                                                valueSQL.Append("NULL")
                                            Else
                                                sqlValue = valueData(cvtIDX)

                                                ' 短期_送迎 codes move up by one, checked in this order
                                                ' so each value moves only once: "1.迎…" becomes
                                                ' "2.迎え", "2.送…" becomes "3.送り", "3.送迎…" becomes
                                                ' "4.送迎", and a leading "N" gives "1.なし". For other
                                                ' fields a leading Y or N becomes 2 or 1, so "Y.あり"
                                                ' becomes "2.あり".
                                                If "M_初期値情報" = targetTBL Then
                                                    '▼F8-修正
                                                    If "短期_送迎" = dbFieldList(cvtIDX) Then
                                                        If "1.迎" = Mid(sqlValue, 1, 3) Then sqlValue = "2.迎え"
                                                        If "2.送" = Mid(sqlValue, 1, 3) Then sqlValue = "3.送り"
                                                        If "3.送迎" = Mid(sqlValue, 1, 4) Then sqlValue = "4.送迎"

                                                        If "N" = Mid(sqlValue, 1, 1) Then sqlValue = "1.なし"
                                                    Else
                                                        If "Y" = Mid(sqlValue, 1, 1) Then
                                                            sqlValue = "2" & Mid(sqlValue, 2)
                                                        ElseIf "N" = Mid(sqlValue, 1, 1) Then
                                                            sqlValue = "1" & Mid(sqlValue, 2)
                                                        End If
                                                    End If
                                                    '▲F8-修正

                                                End If
                                                If targetTBL = "M_利用者_個人" Then
                                                    If isFTVersion Then

                                                        If "認定調査_最新作成日" = dbFieldList(cvtIDX) Then
                                                            sqlValue = ""
                                                        ElseIf "ガイドライン_最新作成番号" = dbFieldList(cvtIDX) OrElse _
                                                           "ガイドライン_最新作成日" = dbFieldList(cvtIDX) OrElse _
                                                           "ガイドライン_認定調査作成番号" = dbFieldList(cvtIDX) OrElse _
                                                           "ガイドライン_認定調査実施日" = dbFieldList(cvtIDX) Then
                                                            sqlValue = ""
                                                        End If
                                                    End If
                                                End If


                                                ' A value blanked by the rules above is still
                                                ' written as NULL.
                                                If "" = sqlValue Then
                                                    valueSQL.Append("NULL")
                                                Else
                                                    If isVer4to5 Then
                                                        sqlValue = f_ConvertValue(targetTBL, dbFieldList(cvtIDX), sqlValue)
                                                    End If
                                                    ' Single quotes are doubled before the value is
                                                    ' quoted, so O'Neil is written as 'O''Neil'.
                                                    valueSQL.Append(String.Format("'{0}'", Replace(sqlValue, "'", "''")))
                                                End If
                                            End If
                                            '△値の追加
                                        End If
                                    End If

                                End If
                            Next
                            '△存在しないかフィールドの除去

                            If fileTitle = "K_管理情報" Then

                                ' The licence columns of the restored row default to the values
                                ' read from the current database. They take the backup's values
                                ' only when the backup had a licence number and the debug keep
                                ' option is off.
                                Dim updVal_認証キー As String
                                Dim updVal_介護員キー As String
                                Dim updVal_インストール日時 As String
                                Dim updVal_初回インストール日時 As String

                                Dim updVal_解約コード As String
                                Dim updVal_解約インストール日時 As String
                                '▽値のコンバートの必要性
                                updVal_認証キー = updKey
                                updVal_介護員キー = trialKey
                                updVal_インストール日時 = CStr(updDate)
                                ' A null install date is written as NULL rather than as the text
                                ' of an empty date.
                                If mAdo.isNullDate(updDate) Then updVal_インストール日時 = ""
                                updVal_初回インストール日時 = CStr(sk_InitialInstDate)
                                updVal_解約コード = sk_kaiyakucode
                                updVal_解約インストール日時 = CStr(sk_kaiyakuinst)


                                ' With a backup licence number, all six backup values replace the
                                ' current ones as a set, not one field at a time.
                                If isRestoreNinsyou AndAlso Not isRestoreKJG_認証 Then
                                    updVal_認証キー = csvNinsyouKey
                                    updVal_介護員キー = csvKeyName
                                    updVal_インストール日時 = csvInstallDate
                                    If "" = updVal_認証キー AndAlso CDate(updVal_インストール日時) < updDate Then
                                        updVal_インストール日時 = fc.d日付関係.西暦YMDHMS(updDate)
                                    End If
                                    updVal_初回インストール日時 = csvInitialInstDate
                                    updVal_解約コード = csvKaiyakuCode
                                    updVal_解約インストール日時 = csvKaiyakuInst
                                End If
                                '△値のコンバートの必要性

                                If isVer4to5 Then
                                Else
                                    ' The appended parts start with a comma, so at least one other
                                    ' column must already be in fieldSQL. In version 4 mode the
                                    ' licence number column is not written.
                                    fieldSQL.Append(String.Format(",[{0}]", skNinsyouKey))
                                    If "" = updVal_認証キー Then
                                        valueSQL.Append(",NULL")
                                    Else
                                        valueSQL.Append(String.Format(",'{0}'", Replace(updVal_認証キー, "'", "''")))
                                    End If
                                End If

                                fieldSQL.Append(String.Format(",[{0}]", skKeyName))
                                If "" = updVal_介護員キー Then
                                    valueSQL.Append(",NULL")
                                Else
                                    valueSQL.Append(String.Format(",'{0}'", Replace(updVal_介護員キー, "'", "''")))
                                End If

                                fieldSQL.Append(String.Format(",[{0}]", skInstallDate))
                                If "" = updVal_インストール日時 Then
                                    valueSQL.Append(",NULL")
                                Else
                                    valueSQL.Append(String.Format(",'{0}'", Replace(updVal_インストール日時, "'", "''")))
                                End If

                                fieldSQL.Append(String.Format(",[{0}]", skInitialInstDate))
                                If "" = updVal_初回インストール日時 Then
                                    valueSQL.Append(",NULL")
                                Else
                                    valueSQL.Append(String.Format(",'{0}'", Replace(updVal_初回インストール日時, "'", "''")))
                                End If

                                fieldSQL.Append(String.Format(",[{0}]", skKaiyakuCode))
                                If "" = updVal_解約コード Then
                                    valueSQL.Append(",NULL")
                                Else
                                    valueSQL.Append(String.Format(",'{0}'", Replace(updVal_解約コード, "'", "''")))
                                End If

                                fieldSQL.Append(String.Format(",[{0}]", skKaiyakuInst))
                                If "" = updVal_解約インストール日時 Then
                                    valueSQL.Append(",NULL")
                                Else
                                    valueSQL.Append(String.Format(",'{0}'", Replace(updVal_解約インストール日時, "'", "''")))
                                End If
                            End If

                            ' Skipped rows still count toward countRecord and the progress
                            ' display.
                            If Not isスキップレコード Then
                                sql = String.Format("Insert Into [{0}] ({1}) Values ({2})", targetTBL, fieldSQL.ToString, valueSQL.ToString)

                                Call ado.ExecCmd(sql, False)
                            End If

                            ' Progress is redrawn on records 1, 51, 101 and so on, and the bar
                            ' value is capped at the header's count.
                            If countRecord Mod 50 = 1 Then
                                If lblMsg IsNot Nothing Then

                                    lblMsg.Text = String.Format("{0}を処理しています...({1}/{2})", fileTitle, countRecord, RecordCount)

                                    pbar進行状況.Value = Math.Min(countRecord, pbar進行状況.Maximum)
                                End If

                            End If

                            '▲データの登録処理(InsertCmdの作成とExecuteCmdの発行)

                            fc._DoEvents()

                        End If

                    Loop
                    '△データの取得
                    isEOFCSV = True
                Finally
                    sr.Dispose()
                End Try

                ' The shared cache is cleared after each table, so later steps do not read data
                ' from before the restore.
                Call mFirstCare_共通情報.Clear() '★★★　キャッシュのクリア

                If isVer4to5 Then
                    System.Diagnostics.Debug.Print("テーブル(" & targetTBL & ")復旧成功")
                Else
                    System.Diagnostics.Debug.Print("テーブル(" & fileTitle & ")復旧成功")
                End If

                If lblMsg IsNot Nothing Then
                    ' Fills the bar for this table before moving to the next file.
                    pbar進行状況.Value = RecordCount
                End If

            End If
        Next


        If lblMsg IsNot Nothing Then
            lblMsg.Text = "DBのメンテナンスを行なっています..."
            lblMsg.Refresh()
        End If
        ' After all tables are loaded, maintenance runs with a forced column check, the caches are
        ' reloaded, and the fee recalculation patch runs, in that order.
        mMaintenance.Is強制DBカラム更新チェック = True
        Call mMaintenance.DoMaintenance(lblMsg, pbar進行状況)
        Call mCashManager.ReloadCashData(True)

        Call mMaintenance.Patch_平成26年度4月報酬改定_請求再計算(lblMsg, pbar進行状況)

        If isVer4to5 Then
            ' In version 4 mode these steps run after maintenance, using values such as the 地域区分
            ' entries kept during the row loop.
            Call mMaintenance.s_Set施設区分_v5()
            Call mMaintenance.s_set地域区分_V5()
            Call mMaintenance.s_switchDB項目_v4tov5()
        End If

        If isVer4to5 Then
            ' In version 4 mode, the licence values read from the database before the restore are
            ' written back into PropDB; the trial install date is cleared when a licence number
            ' exists.
            PropDB.FC_体験版用インストール日時 = updDate ' 復旧プロセスの重要な部分
            PropDB.FC_認証番号 = updKey
            PropDB.FC_ヘルパーアサイン認証番号 = trialKey
            PropDB.FC_初期インストール日時 = sk_InitialInstDate
            PropDB.FC_解約コード = sk_kaiyakucode
            PropDB.FC_解約用インストール日時 = sk_kaiyakuinst
            ' The licence deadline is written only when the database held a real date.
            If Not mAdo.isNullDate(sk_promiseDate) Then
                PropDB.FC_認証期限日付 = sk_promiseDate
            End If

            If "" <> updKey Then
                PropDB.FC_体験版用インストール日時 = Nothing
            End If
        Else
            ' Otherwise, the trial install date is cleared when the restored licence number passes
            ' the check against the business number.
            If m認証.Check認証番号の妥当性(PropDB.FC_認証時の事業所番号(False), PropDB.FC_認証番号) Then
                PropDB.FC_体験版用インストール日時 = Nothing
            End If

        End If

        Return True

    End Function
#End Region


    Public Sub dummy()

    End Sub
    ''' <summary>
    ''' 任意の文字列の変換を行う
    ''' </summary>
    Public Function f_ConvertValue(ByVal iTableName As String, ByVal iFieldName As String, ByVal iValue As String) As String
        ' Values of the listed table and field pairs are left-trimmed, turned into katakana and
        ' then into half-width, so " やまだ" becomes "ﾔﾏﾀﾞ". Other pairs come back unchanged, and
        ' names must match exactly.
        Dim rValue As String = iValue
        Dim wlist As List(Of ConvertValue) = New List(Of ConvertValue)


        wlist.Add(New ConvertValue("M_利用者_個人", "姓_ﾌﾘｶﾞﾅ"))
        wlist.Add(New ConvertValue("M_利用者_個人", "名_ﾌﾘｶﾞﾅ"))
        '▽F10-修正
        wlist.Add(New ConvertValue("M_登録情報_サービス事業者", "名称_ﾌﾘｶﾞﾅ"))
        '△F10-修正
        wlist.Add(New ConvertValue("M_登録情報_保険者", "保険者名_フリガナ"))
        wlist.Add(New ConvertValue("M_登録情報_保険外サービス", "名称カナ"))

        wlist.Add(New ConvertValue("M_登録情報_職員", "職員名称_姓F"))
        wlist.Add(New ConvertValue("M_登録情報_職員", "職員名称_名F"))

        wlist.Add(New ConvertValue("M_登録情報_居住サービス", "名称カナ"))
        wlist.Add(New ConvertValue("M_登録情報_福祉用具", "商品名_カナ"))


        Dim ix As ConvertValue

        For Each ix In wlist
            If ix.TableName = iTableName AndAlso _
               ix.FieldName = iFieldName Then

                rValue = StrConv(StrConv(LTrim(iValue), vbKatakana), vbNarrow)
            End If
        Next

        Return rValue
    End Function

    ''' <summary>
    ''' A table and field name pair that marks a value for conversion in f_ConvertValue.
    ''' </summary>
    Public Class ConvertValue
        Public TableName As String
        Public FieldName As String

        Public Sub New(ByVal iTBL As String, ByVal iFLD As String)
            TableName = iTBL
            FieldName = iFLD
        End Sub
    End Class
    ''' <summary>
    ''' Name of the schema file written into the work folder during backup; on restore its title is
    ''' "CreateTable.SQL", which the table loop skips.
    ''' </summary>
    Public Const SQL_DEFINE_TEXT As String = "CreateTable.SQL.V5_居宅版"
    ''' <summary>
    ''' Name of the work folder under the executable's folder; the packed archive takes the same
    ''' name with a .yz2a6 extension beside it.
    ''' </summary>
    Public Const BACKUP_FOLDER_NAME As String = "Backup"
    Public mBackupRestoreFullPath As String

    ''' <summary>DBのレコード数</summary>
    Public RecordCount As Integer = 0
    ''' <summary>
    ''' Connection, folder and password settings passed to NewRestore for ".SB_" restores; they must
    ''' be set before DoExtRestore is called with such a file.
    ''' </summary>
    Public 復旧用_ServerName As String
    Public 復旧用_InstanceName As String
    Public 復旧用_DatabaseName As String
    Public 復旧用_MSEEインストールフォルダ As String
    Public 復旧用_BackupPassword As String
End Module
