''' <summary>
''' Keeps one executable in step across clients through the database. An uploader hex-encodes a
''' local file into rows of K_アップロード and records the upload date and version in K_管理情報. Clients
''' compare that version with their own, rebuild the file from the rows in sequence order, and run
''' yz2.exe on the download folder. If the download folder then holds fcUpdater.exe, it is launched
''' and this program ends. The flag プログラム更新中フラグ is "更新中" while an upload runs and "完" once it is
''' done, and Is最新のEXEをサーバーにアップロード必要 reads it to decide whether another upload may start.
''' </summary>
Module mローカルのEXE自動アップデート
    ''' <summary>
    ''' Set by the download function to &lt;exe folder&gt;\fc_k_&lt;version&gt;.ex_; the rebuilt
    ''' file is written there and later renamed to download.yz2a6.
    ''' </summary>
    Public 最新のFC圧縮EXE_パス As String


    '----------------------------------------------------------------------------------------
    'PURPOSE : ローカルEXE自動アップデート
    'PARAM IN: 作成したEXEファイル名
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public UploadProgram As String
    '----------------------------------------------------------------------------------------
    'PURPOSE : ローカルEXE自動アップデート
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public Function f_EX_ファイル名の取得() As String

        ' Stays empty unless the checks below succeed, so callers get "" when there is nothing to
        ' use.
        Dim wEXE As String = ""

        ' The existence check uses the fc_k_* pattern, but the listing below takes every *.ex_
        ' file in the folder.
        If fc.fファイル関係.Isファイルが存在(fc.aシステム関係.実行時のEXEパス & "\fc_k_*.ex_") = True Then
            Dim files() As String
            files = fc.fファイル関係.ファイル名の全取得(fc.aシステム関係.実行時のEXEパス, "*.ex_")
            ' Only a listing of exactly two entries is accepted, and then the second entry is
            ' returned; any other count leaves the result empty.
            If files.Length <> 2 Then
                '２つ以外はスルー
                Debug.Print("ex_ ファイル複数存在のため自動アップデートスルー")
                If fc._IsDebug() = True Then
                    Stop
                End If
            Else
                wEXE = files(1)
            End If
        End If

        Return wEXE

    End Function

    '----------------------------------------------------------------------------------------
    'PURPOSE : 最新のEXEをサーバーにアップロード必要
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public Function Is最新のEXEをサーバーにアップロード必要() As Boolean

        ' The standard edition never uploads.
        If fc.Isスタンダードタイプ = True Then
            Return False
        End If

        Dim wAdo As cAdo
        Dim wLastUpdDt As DateTime = Nothing

        wAdo = fc.AdoObj_Seq
        With wAdo
            Dim sqlCol As String = "プログラムアップロード日付"

            .GetRs(String.Format("Select * From [{0}]", "K_管理情報", sqlCol))
            If .EOF = False Then
                wLastUpdDt = .GetDate(sqlCol)
            End If

            ' An empty flag means no upload has ever completed, so an upload is allowed and the
            ' note "最初の更新" is written to the ini file with today's date.
            If "" = .GetString("プログラム更新中フラグ") Then
                PropIni.SetString("Program", "アップロード確認", "最初の更新 " & fc.d日付関係.当日(), "firstCare.ini")
                Return True
            ElseIf "完" <> .GetString("プログラム更新中フラグ") Then
                PropIni.SetString("Program", "アップロード確認", "更新中のためスキップ (" & .GetString("プログラム更新中フラグ") & ") " & fc.d日付関係.当日(), "firstCare.ini")
                Return False
            End If
        End With

        ' Reached only when the flag is "完".
        Return True

    End Function

    '----------------------------------------------------------------------------------------
    'PURPOSE : 最新のEXEをサーバーにアップロード
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public Function 最新のEXEをサーバーにアップロード(ByVal formx As Form, ByVal lblMsg As Label, ByVal pBar As ProgressBar) As Boolean

        formx.Text = "ローカルサーバー(" & PropRes.SQL_ServerName & ")に最新プログラムをアップロード中..."

        Dim wExeFile As String = fc.aシステム関係.実行時のEXEパス & "\" & UploadProgram
        Dim wAdo As cAdo
        Dim ret As Boolean
        Dim wRet As Boolean = False

        If fc.fファイル関係.Isファイルが存在(wExeFile) = False Then
            MsgBox("ファイルが存在しません。- " & wExeFile)
            Return False
        End If

        ' The lock is held for the whole upload; the Finally block releases it with UnLockDB on
        ' success or CancelLockDB on failure.
        wAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        Try

            With wAdo
                ' Marks the upload as in progress before the old rows are removed, so other
                ' clients checking the flag skip their own upload.
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                .SetString("プログラム更新中フラグ", "更新中")
                .Update()

                If True Then

                    '削除が時間がかかるため分割処理  2010/07/13 18:23:53
                    For ctr As Integer = 0 To 100000 Step 1000
                        ' Deletes in blocks of 1000 sequence numbers, because Between is inclusive
                        ' (0–999, 1000–1999, ...). The loop stops at the first block that deletes
                        ' nothing, which works because uploads number rows from 0 without gaps.
                        .ExecCmd(String.Format("Delete From [{0}] Where [Seq番号] Between '{1}' And '{2}'", "K_アップロード", ctr, ctr + 999), False)
                        If 0 = .ExecCmd後の処理件数 Then
                            Exit For
                        End If
                    Next

                Else
                    .ExecCmd(String.Format("Delete From [{0}]", "K_アップロード"), False)
                End If

                .GetRs_Update("K_アップロード", "[更新キー] Is Not Null")
            End With

            Dim seq As Integer = 0
            ' The progress bar counts raw file bytes, not hex characters.
            Dim wMaxSIze As Integer = fc.fファイル関係.ファイルのサイズを取得(wExeFile)

            With pBar
                .Maximum = wMaxSIze
                .Value = 0
                .Refresh()
            End With

            Dim fr As System.IO.FileStream
            Dim fin As System.IO.BinaryReader

            fr = System.IO.File.Open(wExeFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            fin = New System.IO.BinaryReader(fr, System.Text.Encoding.ASCII)

            Dim byteData() As Byte
            Dim sqlBuff As String
            Dim wCtr As Integer

            Using fin
                ' Each pass of the outer loop reads one chunk of at most 2048 bytes and stores it
                ' as one row.
                While fin.PeekChar <> -1
                    ReDim byteData(2048 - 1)
                    wCtr = -1

                    ' Fills byteData until the stream ends or the buffer is full; wCtr ends as the
                    ' index of the last byte read.
                    While fin.PeekChar <> -1
                        wCtr += 1
                        If wCtr = 70 Then
                            wCtr = wCtr
                        End If
                        byteData(wCtr) = fin.ReadByte()
                        If wCtr = byteData.Length - 1 Then
                            Exit While
                        End If
                    End While

                    ' wCtr is still -1 when no byte was read, so an empty chunk writes no row.
                    If wCtr >= 0 Then

                        ' Shrinks the last, partial chunk to its real length. For a 5000-byte file
                        ' the chunks are 2048, 2048 and 904 bytes.
                        ReDim Preserve byteData(wCtr)

                        ' A 2048-byte chunk gives exactly one 4096-character hex string, so every
                        ' chunk becomes one row.
                        Dim buffList As List(Of String) = ConvertByte2String(byteData)

                        For Each sqlBuff In buffList

                            With wAdo
                                .Append()
                                ' Each row gets a fresh GUID key, and seq rises by one across the
                                ' whole file. The 5000-byte file gives rows 0, 1 and 2, with hex
                                ' lengths 4096, 4096 and 1808.
                                .SetString("更新キー", Guid.NewGuid.ToString())
                                .SetInt("Seq番号", seq)
                                seq += 1
                                .SetString("データ情報", sqlBuff)
                                .Update()
                            End With
                        Next
                    End If

                    With pBar
                        .Value += (byteData.Length)
                        .Refresh()
                        ' Sizes are shown in whole kilobytes, truncated with Fix.
                        lblMsg.Text = "全体の " & Format(Fix(.Maximum / 1024), "#,###,##0") & "K バイト中、" & Format(Fix(.Value / 1024), "#,###,##0") & "K バイトが完了しました"
                        lblMsg.Refresh()
                        ' Lets the form repaint between chunks during the long loop.
                        fc._DoEvents()
                    End With

                End While
            End Using

            ' The upload date is taken from the database server's clock, not the local one.
            wAdo.GetRs("Select GetDate() as SysDate")
            Dim wDate As DateTime = wAdo.GetDate("SysDate")

            With wAdo
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                .SetString("プログラム更新中フラグ", "完")
                .SetDate("プログラムアップロード日付", wDate)

                ' The date and version go into the columns for the running edition; the download
                ' function reads the version back from the same column pair.
                If fc.Is施設系 = True Then
                    .SetDate("施設系_最新プログラムアップロード日付", wDate)
                    ' The version recorded is taken from the executable in the download folder,
                    ' not from the uploaded file itself.
                    .SetString("施設系_最新バージョン番号", fc.aシステム関係.downloadフォルダ内のexe_バージョン番号())
                Else
                    .SetDate("居宅版_最新プログラムアップロード日付", wDate)
                    .SetString("居宅版_最新バージョン番号", fc.aシステム関係.downloadフォルダ内のexe_バージョン番号())
                End If

                .Update()
            End With

            wRet = True

        Catch ex As Exception
            PropLog.ErrCatchMsg = "プログラムアップロード中にエラーが発生しました。- " & ex.Message & vbCr & ex.StackTrace
            If fc._IsDebug() = True Then
                Stop
            End If
        Finally
            ' Success is known only through wRet, so any exception after the lock was taken ends
            ' in CancelLockDB and an exception log entry.
            If wRet = True Then
                mLock.UnLockDB(wAdo, "", DateTime.MinValue)
            Else
                mLock.CancelLockDB(wAdo)
                PropLog.ExceptionLog("最新のEXEをサーバーにアップロード()：")
            End If
        End Try

        Return wRet

    End Function

    '----------------------------------------------------------------------------------------
    'PURPOSE : EXEをファイルに
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Private Function ConvertByte2String(ByVal byteData() As Byte) As List(Of String)

        ' 4096 hex characters hold 2048 bytes, which matches the chunk size used by the upload.
        Const L_MAX As Integer = 2048 * 2

        Dim strBuff As New List(Of String)
        Dim sb As New System.Text.StringBuilder
        Dim ctr As Integer
        Dim s As String

        For ctr = 0 To byteData.Length - 1
            ' Bytes below 16 give one lowercase digit and get a leading zero, so 10 becomes "0a".
            ' Every byte therefore takes exactly two characters, which the download relies on when
            ' it reads pairs.
            s = Convert.ToString(byteData(ctr), 16)
            If 1 = Len(s) Then
                sb.Append("0")
            End If
            sb.Append(s)
            If L_MAX = sb.Length Then
                strBuff.Add(sb.ToString)
                sb = New System.Text.StringBuilder
            End If
        Next
        ' Adds the final, shorter string; an empty input array returns an empty list.
        If sb.Length > 0 Then
            strBuff.Add(sb.ToString)
        End If

        Return strBuff

    End Function

    '----------------------------------------------------------------------------------------
    'PURPOSE : 最新のEXEをサーバーにあげる
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public Sub 空のDownloadフォルダを作成(ByVal downloadPath As String)

        Dim wFolders() As String
        Dim wFiles() As String = Nothing
        Dim folder As String
        Dim file As String

        ' An existing folder is emptied: the files of each direct subfolder are deleted, then the
        ' subfolder, then the top-level files. A missing folder is created instead.
        If fc.fファイル関係.Isフォルダが存在(downloadPath) Then
            wFolders = fc.fファイル関係.フォルダ名の全取得(downloadPath, "*.*")
            For Each folder In wFolders
                ' Empty entries returned by the listing helpers are skipped here and in both file
                ' loops.
                If "" = folder Then
                    Continue For
                End If
                wFiles = fc.fファイル関係.ファイル名の全取得(folder, "*.*")

                For Each file In wFiles
                    If "" = file Then
                        Continue For
                    End If
                    fc.fファイル関係.ファイルを削除(file)
                Next

                fc.fファイル関係.フォルダを削除(folder)

            Next

            wFiles = fc.fファイル関係.ファイル名の全取得(downloadPath, "*.*")
            For Each file In wFiles
                If "" = file Then
                    Continue For
                End If
                fc.fファイル関係.ファイルを削除(file)
            Next

        Else
            '存在しないのでフォルダを作成
            fc.fファイル関係.フォルダを作成(downloadPath)
        End If

    End Sub

    '----------------------------------------------------------------------------------------
    'PURPOSE : 最新のEXEをサーバーにあげる
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public Function 最新のEXEをサーバーからダウンロード(ByVal formx As Form, _
                                            ByVal lblMsg As Label, _
                                            ByVal pBar As ProgressBar, _
                                            ByVal pTextbox As TextBox) As Boolean

        ' True means "carry on"; all early exits that skip the update return True, and only
        ' failures return False.
        If fc.Isスタンダードタイプ = True Then
            Return True
        End If

        ' In development login mode the user may decline the download.
        If PropRes.IsLogin_開発モード = True Then
            If MsgBox("【ファーストケア ヘルプデスクによるログイン】" & vbCr & _
                         "最新プログラムをローカルサーバーからダウンロードしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return True
            End If
        End If

        ' Holding Shift at this point asks for confirmation before downloading.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If MsgBox("【確認】" & vbCr & _
                         "最新プログラムをローカルサーバーからダウンロードしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return True
            End If
        End If

        formx.Text = "最新のプログラムをローカルサーバー(" & PropRes.SQL_ServerName & ")からダウンロード中..."

        Dim wAdo As cAdo
        Dim r As Boolean = False
        Dim cmdLine As String
        Dim downloadPath As String
        Dim exeFile As String
        Dim ret As Boolean = False

        wAdo = fc.AdoObj_Seq

        Try
            Dim wDate As DateTime
            Dim wVer As String
            Dim sqlWhere As String

            With wAdo

                .GetRs_SelectAll("K_管理情報", "", "")
                If fc.Is施設系 = True Then
                    wVer = .GetString("施設系_最新バージョン番号")
                Else
                    wVer = .GetString("居宅版_最新バージョン番号")
                End If
                '最新のバージョンを作成

                最新のFC圧縮EXE_パス = System.IO.Path.Combine(fc.aシステム関係.実行時のEXEパス, "fc_k_") _
                                               & String.Format("{0:###}", wVer) & ".ex_"

                ' Nothing is downloaded unless the server's version number is strictly greater
                ' than the running one.
                If fc.aシステム関係.GetIntegerVersionNumber(wVer) <= fc.aシステム関係.GetIntegerVersionNumber(fc.aシステム関係.バージョン番号_簡易()) Then
                    Return True
                End If

                ' The change history is shown only when bit value 8 of that setting is clear.
                If 0 = (PropIni.IsMSEE_クルーさまVPN関連調査 And 8) Then
                    pTextbox.Text = fc.s文字関係.DecodeChar(.GetString("バージョンアップ更新履歴"), True)
                    pTextbox.Refresh()
                End If

                sqlWhere = mAdo.AdoMakeSqlWhere("", True)
                .GetRs(String.Format("Select count(*) As Cnt From [{0}] {1}", "K_アップロード", sqlWhere))

                ' The progress maximum assumes 2048 bytes per row. For the 5000-byte example, 3
                ' rows give 6144, so the bar finishes below its maximum.
                Dim wMaxSize As Integer = .GetInt("cnt") * (2048)

                ' With no uploaded rows there is nothing to rebuild.
                If 0 = wMaxSize Then
                    Return True
                End If

                With pBar
                    .Maximum = wMaxSize
                    .Value = 0
                    .Refresh()
                End With

                ' Rows must be read in seq order so the chunks are written back in their original
                ' order.
                .GetRs_SelectAll("K_アップロード", "", "[seq番号]")


                Dim writer As System.IO.BinaryWriter
                Dim fs As System.IO.FileStream
                Dim seq As Integer = 0

                ' FileMode.Create replaces any earlier file with the same version name.
                fs = System.IO.File.Open(最新のFC圧縮EXE_パス, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                writer = New System.IO.BinaryWriter(fs, System.Text.Encoding.ASCII)

                Dim byteData() As Byte
                Dim h As String
                Dim wCtr As Integer

                Using writer
                    While .EOF = False
                        ReDim byteData(2048 - 1)
                        wCtr = -1

                        h = .GetString("データ情報")

                        ' Sizes the buffer at half the hex length, so 4096 characters give 2048
                        ' bytes and 1808 characters give 904.
                        ReDim byteData(Fix(h.Length / 2) - 1)


                        Dim i As Integer
                        For i = 0 To h.Length - 1 Step 2
                            wCtr += 1
                            ' Mid is 1-based, hence i + 1. Each two-character pair, such as "0a",
                            ' is parsed as base 16.
                            byteData(wCtr) = Convert.ToByte((Mid(h, i + 1, 2)), 16)
                        Next
                        writer.Write(byteData)

                        With pBar
                            .Value += byteData.Length
                            .Refresh()
                            lblMsg.Text = "全体の " & Format(Fix(.Maximum / 1024), "#,###,##0") & "K バイト中、" & Format(Fix(.Value / 1024), "#,###,##0") & "K バイトが完了しました"
                            lblMsg.Refresh()
                            fc._DoEvents()
                        End With
                        .MoveNext()
                    End While
                End Using
            End With

            ret = True

        Catch ex As Exception
            MsgBox("プログラムダウンロード中にエラーが発生しました。- " & ex.Message & vbCr & ex.StackTrace)
            If fc._IsDebug() = True Then
                Stop
            End If
        End Try

        ' A failed rebuild stops here, before the download folder is touched.
        If ret = False Then
            Return ret
        End If


        downloadPath = String.Format("{0}\{1}", fc.aシステム関係.実行時のEXEパス, "download")
        空のDownloadフォルダを作成(downloadPath)

        ' A stale download.yz2a6 is deleted first so the rename below does not collide with it.
        exeFile = String.Format("{0}\{1}.yz2a6", fc.aシステム関係.実行時のEXEパス, "download")
        If fc.fファイル関係.Isファイルが存在(exeFile) Then
            fc.fファイル関係.ファイルを削除(exeFile)
        End If
        fc.fファイル関係.ファイルの変名(最新のFC圧縮EXE_パス, exeFile)
        ' yz2.exe is run from the executable folder with "-d" and the path of the download folder
        ' without extension; the call below starts it hidden.
        cmdLine = String.Format("""{0}\yz2.exe"" -d ""{0}\{1}""", fc.aシステム関係.実行時のEXEパス, "download")

        If fc.aシステム関係.プログラムの起動(cmdLine, True, AppWinStyle.Hide) = False Then
            MsgBox("プログラムの起動に失敗しました。")
            If fc._IsDebug() = True Then
                Stop
            End If
            Return False
        End If

        ' The archive is removed once the external program has returned successfully.
        If fc.fファイル関係.Isファイルが存在(exeFile) Then
            fc.fファイル関係.ファイルを削除(exeFile)
        End If

        DownloadフォルダからEXEのバージョンアップ()

        Return ret

    End Function

    '----------------------------------------------------------------------------------------
    'PURPOSE : Download フォルダから exe をcopy
    'PARAM IN:
    'PARAM OUT:
    'RETURN  :
    '----------------------------------------------------------------------------------------
    Public Sub DownloadフォルダからEXEのバージョンアップ()

        Dim wAdo As cAdo
        Dim wDate As DateTime

        wAdo = fc.AdoObj_Seq
        ' Server time is again used for the last-update date stored in the ini file.
        wAdo.GetRs("Select GetDate() As SysDate")
        wDate = wAdo.GetDate("SysDate")

        Dim files() As String
        Dim cmdLine As String
        Dim fromPath As String = String.Format("{0}\{1}\{2}", fc.aシステム関係.実行時のEXEパス, "download", "fcUpdater.exe")

        files = fc.fファイル関係.ファイル名の全取得(String.Format("{0}\{1}", fc.aシステム関係.実行時のEXEパス, "download"), "*.*")

        ' An empty download folder, or a listing with one empty entry, only records the date.
        If files.Length = 0 OrElse (files.Length = 1 AndAlso "" = files(0)) Then
            PropIni.サーバーからのEXE最新更新日 = wDate
        Else
            ' When the folder has content but no fcUpdater.exe, nothing is recorded or launched.
            If fc.fファイル関係.Isファイルが存在(fromPath) Then

                ' The updater is copied out of the download folder and started from the executable
                ' folder.
                fc.fファイル関係.ファイルを複写(fromPath, fc.aシステム関係.実行時のEXEパス & "\fcUpdater.exe")
                PropIni.サーバーからのEXE最新更新日 = wDate
                Dim DownloadAfterupdater As String
                Dim updaterExe As String = """" & fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名() & ".EXE") & """"  'ファーストケア

                Dim WaitSec As String = ""   '待ち時間
                ' The wait argument is the first command-line argument of this program, or "-0"
                ' when there is none.
                If fc.コマンドライン.Length < 1 Then
                    WaitSec = "-0"
                Else
                    WaitSec = fc.コマンドライン(0)
                End If

                ' The updater's arguments are the quoted path of this executable, the wait
                ' argument, "-u" followed by the login user id, and a fixed switch.
                updaterExe = updaterExe & " " & WaitSec & " -u" & PropRes.LoginUserId & " -fc4649"
                DownloadAfterupdater = """" & fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("fcUpdater.exe") & """" & " " & updaterExe   'ファーストケア_Updater.exe  -fc4649  2006以降は副は「4649」固定

                fc.aシステム関係.プログラムの起動(DownloadAfterupdater, False, AppWinStyle.NormalFocus)
                ' This program ends right after the updater is started.
                fc.aシステム関係.強制終了()
            End If

        End If

        '最新プログラムのアップデートはダウンロード後にfcupdater.exeが載せるため処理を止める

    End Sub

End Module
