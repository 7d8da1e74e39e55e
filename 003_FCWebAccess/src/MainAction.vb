' Command-line tool that exchanges a facility's data with an HTTPS upload service and prints one
' result line to the console for a calling process. Main first builds the service URLs from an ini
' file. It then runs one task chosen by the first argument: building, zipping and uploading data
' files and writing the server's replies into the database; creating or uploading a backup;
' reading or setting service flags, mail settings and facility information; or resetting the
' facility. Each network call opens its own TLS stream through the shared sslCreator and writes
' HTTP/1.0 requests by hand. Most tasks print an eight-character code: a four-character inner code
' followed by a four-character server code. ReturnWriteLine stamps "99" over the last two
' characters once any call has flagged a communication error.
Imports FcBackupKit
Imports System.IO

Module MainAction

#Region "変数宣言"
    ''' <summary>
    ''' Shared by every request helper; WithEvents lets the certificate handler below decide which
    ''' server certificates the stream creator accepts.
    ''' </summary>
    Private WithEvents sslCreator As New SslStreamCreator
    ''' <summary>
    ''' Full paths of the zips built in this run. MakeZip adds to it, UploadUpdateFile_ sends each
    ''' entry, and FcWebUpload later deletes each entry's folder, so it must be filled before the
    ''' upload starts.
    ''' </summary>
    Private strSendFileNames As New List(Of String)
    ''' <summary>
    ''' Request URLs built by ReadUploadURL. They stay empty when the ini patterns cannot be read,
    ''' and several tasks check for that and report 9300.
    ''' </summary>
    Private strURLupdatedate As String = ""
    Private strURLupload As String = ""
    Private strURLresetfacl As String = ""
    Private strURLrefreshaccount As String = ""
    Private strURLbkupupload As String = ""
    Private strURLfaclmailset As String = ""
    Private strURLfaclmailget As String = ""
    Private strURLfaclinfoset As String = ""
    Private strURLdownload As String = ""
    Private strURLdeleteCSV As String = ""

    ''' <summary>
    ''' Backing fields for the properties below; the network helpers set the communication flag and
    ''' ReturnWriteLine reads it when printing.
    ''' </summary>
    Private mis通信エラー As Boolean = False
    Private misDBエラー As Boolean = False
    Private strProxy As String = ""
#End Region

#Region "エラーコード"
#Region "ステータス"
    ''' <summary>
    ''' Data kinds passed to GetAndMakeFiles_BinaryData to choose which binary data set is written
    ''' out.
    ''' </summary>
    Public Const EXEC_USERINFO As Integer = 1
    Public Const EXEC_PROCESSINFO As Integer = 2
    Public Const EXEC_STAFFINFO As Integer = 3
#End Region

#Region "ファイル更新"
    ''' <summary>
    ''' Four-character inner codes. A task prints one of them followed by a four-character server
    ''' code, so inner code "9500" with server reply "0012" is printed as "95000012".
    ''' </summary>
    Private Const INNERRET_NOTGET_JIGYOSHONUM As String = "9100"
    Private Const INNERRET_PARAMETERERROR As String = "9200"
    Private Const INNERRET_NOTGET_UPLOADURL As String = "9300"
    Private Const INNERRET_NOTGET_UPDATADATE As String = "9400"
    Private Const INNERRET_UPLOAD_WRONGURL As String = "9500"
    Private Const INNERRET_RESET_WRONGURL As String = "9600"
    Private Const INNERRET_REFLESH_WRONGURL As String = "9700"
    Private Const INNERRET_UPLOAD_EXCEPTION As String = "9800"
#End Region

#Region "バックアップ"
    ''' <summary>
    ''' Backups go into this folder under the executable's folder with this extension. Creation is
    ''' refused when the target drive has less than 1024*1024*500 = 524,288,000 bytes free.
    ''' </summary>
    Private Const バックアップ作業フォルダ As String = "work"
    Private Const バックアップ拡張子 As String = ".TB_"
    Private Const バックアップ必要空き容量 As Long = 1024 * 1024 * 500
    Private Const INNERRET_MAKEBKUP_EXISTS As String = "8100"
    Private Const INNERRET_MAKEBKUP_CAPACITY As String = "8200"
    Private Const INNERRET_MAKEBKUP_EXCEPTION As String = "8300"

    Private Const INNERRET_BKUPUPLOAD_EXISTS As String = "8400"
    Private Const INNERRET_BKUPUPLOAD_WRONGURL As String = "8500"
    Private Const INNERRET_BKUPUPLOAD_EXCEPTION As String = "8600"
#End Region

#Region "その他"
    ''' <summary>
    ''' 7100 is also the first half of the code returned by FcWebZipToDB書き込み when any database write
    ''' or server delete reports errors.
    ''' </summary>
    Private Const INNERRET_DOWNLOAD_EXCEPTION As String = "7100"

    Private Const INNERRET_FCCERT_NOTFACL As String = "1100"
    Private Const INNERRET_FCCERT_WRONGURL As String = "1200"
    Private Const INNERRET_FCCERT_EXCEPTION As String = "1300"

    Private Const INNERRET_MAIL_EXEPTION As String = "1400"
    Private Const INNERRET_MAIL_WRONGURL As String = "1500"

    Private Const INNERRET_NOTGET_FACLSET As String = "1600"

    ''' <summary>
    ''' 9999 marks a run stopped by the user, either while creating a backup or while uploading one.
    ''' </summary>
    Private Const INNERRET_TERMINATE As String = "9999"
#End Region
#End Region

#Region "ファイル定義"
    ''' <summary>
    ''' The ini file is looked up in the application folder. The domain and folder constants double
    ''' as the ini defaults, and each page name is appended to them to build its request URL.
    ''' </summary>
    Private Const FCToolINIfile As String = "FCtool.ini"
    Private Const WEB_定義_ドメイン As String = "www.uploadhost.example"
    Private Const WEB_定義_アップロードフォルダ As String = "uploader"
    Private Const WEB_定義_更新日時取得画面 As String = "getlatestdate.php"          '[in]jn,ci,[out]ステータス
    Private Const WEB_定義_アップロード画面 As String = "upload.php"          '[multipart]ufファイル/mdファイル/jn,ci,ver,=>[out]戻り値
    Private Const WEB_定義_施設情報リセット画面 As String = "resetfacl.php"
    Private Const WEB_定義_アカウントリフレッシュ画面 As String = "refreshaccount.php"
    Private Const WEB_定義_バックアップアップロード画面 As String = "uploadbkup.php"
    Private Const WEB_定義_メール設定変更画面 As String = "faclmailset.php"
    Private Const WEB_定義_メール情報取得画面 As String = "getfaclinfo.php"          '[in]jn,ci,[out]ｽﾃｰﾀｽ,ﾒｰﾙｱｶｳﾝﾄ
    Private Const WEB_定義_ダウンロード画面 As String = "makeCSVintoZip.php"
    Private Const WEB_定義_CSV削除画面 As String = "deleteCSV.php"
    Private Const WEB_定義_施設情報登録画面 As String = "faclinfoset.php"

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Set to True by the network helpers on socket errors and on argument errors while talking to
    ''' the server. Once True, every later ReturnWriteLine call in the same run overwrites
    ''' characters 7 and 8 of its output with "99".
    ''' </summary>
    Public Property is通信エラー() As Boolean
        Get
            Return mis通信エラー
        End Get
        Set(value As Boolean)
            mis通信エラー = value
        End Set
    End Property
    Public Property isDB接続エラー() As Boolean
        Get
            Return misDBエラー
        End Get
        Set(value As Boolean)
            misDBエラー = value
        End Set
    End Property
#End Region

    'True：昇順、降順
    Private Function 作成日時順(x As IO.FileInfo, y As IO.FileInfo) As Integer
        ' Comparison for List.Sort that orders files oldest first by creation time, so
        ' earlier-written files are packed into the earlier zips.
        Return x.CreationTime.CompareTo(y.CreationTime)
    End Function
    Private Function ファイル名順(x As IO.FileInfo, y As IO.FileInfo) As Integer
        Return x.Name.CompareTo(y.Name)
    End Function

#Region "イベント"
    'End文が使用できない為、イベントを作成し、イベント発生時にApp.Exitを行う
    Public Sub evEnd()
        End
    End Sub
    ''' <summary>
    ''' Forwards log requests raised by the shared library to the trace log without the debug flag.
    ''' </summary>
    Public Sub evLog(ByVal msg As String, ByVal ex As Exception)
        WriteTraceLog(msg, ex, "", False)
    End Sub
#End Region

    Sub Main(ByVal CmdArgs As String())
        ' The library raises these events instead of ending the process or logging by itself, so
        ' the handlers must be wired before any task runs.
        AddHandler aシステム関係_DATA._evEnd, AddressOf evEnd
        AddHandler aシステム関係_DATA._evLog, AddressOf evLog
        Try
            ' With no arguments nothing runs and nothing is printed.
            If 0 < CmdArgs.Length Then
                ' The URLs must be built before dispatching, because every task that contacts the
                ' server reads them from the module fields.
                ReadUploadURL()

                ' The first argument picks the task, case-insensitively. Any word not listed here,
                ' including "pkn", falls through to the file upload, which reads the same argument
                ' array again.
                Select Case CmdArgs(0).ToLower
                    Case "ubk" 'バックアップアップロード
                        logger.ログファイル名 = "bkuplog"
                        UploadBKUP(CmdArgs)
                    Case "mbk" 'バックアップ作成
                        logger.ログファイル名 = "bkuplog"
                        MakeBKUP(CmdArgs)
                    Case "gsv" 'サービス取得
                        GetService(CmdArgs)
                    Case "fcc" 'FCサービス利用認証
                        FcCert(CmdArgs)
                    Case "gum" 'アップデートモジュールダウンロード
                        GetUploadModule(CmdArgs)
                    Case "ddl" 'DB初期化[DB定義]
                        ' Needs a second argument; without it the index error is caught below and
                        ' only logged.
                        DB定義出力(CmdArgs(1))
                    Case "pem" 'メールアドレス登録[プロビジョニングメール送信]
                        ProvEntryMailAddress(CmdArgs)
                    Case "gma" 'メールアドレス取得
                        GetMailAddress(CmdArgs)
                    Case "ufi" '[最優先]施設情報更新[認証番号のアップデート]
                        UploadFaclInfo(CmdArgs)
                    Case "del" 'FcWeb[施設情報]リセット
                        FcWebReset(CmdArgs)
                    Case Else '[優先1]ファイルのアップデート
                        FcWebUpload(CmdArgs)
                End Select
            End If

        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
        Finally
            ' The exit code is always 0, so callers must read the result from the printed line
            ' rather than from the exit status.
            Environment.Exit(0)
        End Try
        End
    End Sub

    ''' <summary>
    ''' Runs the main sync. It gets the facility number and cloud id from the database and learns
    ''' which data sets are enabled, from the server or, for "pkn", from the database. It writes the
    ''' data files into Temp, packs them into zips of at most 50,000 files each and uploads them.
    ''' Then it deletes the local zips, asks the server to refresh the account and writes the
    ''' server's replies into the database. Each exit path prints a result line first.
    ''' </summary>
    Private Sub FcWebUpload(ByVal CmdArgs() As String)
        WriteTraceLog("Start", Nothing, "デバッグ", True)

#Region "戻り値"
        ' ret carries the server's four-character code and innerret the local one; both start at
        ' "0000", meaning no error.
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
#End Region
        Try
#Region "変数宣言"
            Dim isServerAccount As String
            Dim isError As Boolean
            Dim ret_is利用者 As String = "0"
            Dim ret_is課程記録 As String = "0"
            Dim ret_isサービス提供記録 As String = "0"
            Dim jigyosho_num As String
            Dim cloud_id As String
            ' These four keys come from the server reply, or from the "pkn" argument. Each is
            ' handed to the file-making calls of its own data set.
            Dim ret_jgsh_num As String = ""
            Dim ret_genモード As String = ""
            Dim ret_angモード As String = ""
            Dim ret_stfモード As String = ""
            Dim parm As String = ""
            Dim isdl_suc As Boolean = False
            Dim isFc_file As Boolean = True
            Dim nowFilesPath As New List(Of String)
            Dim isupload_suc As Boolean = False
            Dim isksk As Boolean = False
#End Region
#Region "引数定義"
            ' Only "pkn" takes a value from the command line: its second argument becomes all four
            ' data keys, which later makes the service flags come from the database instead of the
            ' server. Without that second argument the run stops with 9200.
            If 0 < CmdArgs.Length Then
                Dim workBuff As String = CmdArgs(0)
                Select Case workBuff.ToLower
                    Case "pkn"                      'パッケージ１コマンド
                        isFc_file = False
                        'パッケージ１　コマンド
                        If 1 < CmdArgs.Length Then
                            ret_jgsh_num = CmdArgs(1)
                            ret_genモード = CmdArgs(1)
                            ret_angモード = CmdArgs(1)
                            ret_stfモード = CmdArgs(1)
                        Else
                            innerret = INNERRET_PARAMETERERROR
                        End If
                    Case Else
                        isFc_file = False
                End Select
            Else
                isFc_file = False
            End If
            ' With a pattern made of plain digits, Like works as an exact comparison here.
            If innerret Like "0000" = False Then
                '戻り値
                ReturnWriteLine(String.Concat(innerret, ret))
                WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：引数が不正です。", Nothing, "", False)
                Exit Sub
            End If
#End Region

            Using sqlSA As New SQLServerAccess(True, False)
#Region "事業所番号・認証情報・認証キー取得"

                ' Both the date-query URL and the upload URL are required; they are empty when
                ' ReadUploadURL could not read the ini patterns.
                If "" = strURLupdatedate Or "" = strURLupload Then
                    innerret = INNERRET_NOTGET_UPLOADURL
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：iniの読み込みに失敗しました。", Nothing, "", False)
                    Exit Sub
                End If

                '事業所番号取得
                jigyosho_num = sqlSA.GetJigyoshoNum()
                'アカウント取得
                cloud_id = sqlSA.GetCloudId()

                '事業所番号取得できない場合は施設が空のため、終了
                If "" = jigyosho_num OrElse "" = cloud_id Then
                    innerret = INNERRET_NOTGET_JIGYOSHONUM
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    Exit Sub
                End If

                ' A non-empty key here means "pkn" supplied it, so the server query is skipped and
                ' the three flags are read from the database.
                If "" <> ret_jgsh_num Then
                    sqlSA.GetServiceFlags(ret_is利用者, ret_is課程記録, ret_isサービス提供記録)
                Else
                    '事業所番号存在時、更新日時を取得する
                    ret = GetUpdateDateString(jigyosho_num, cloud_id)
                    ' The reply must have at least five comma-separated fields: a flag string
                    ' (user data, process records, service records) followed by four keys. For
                    ' "110,A,B,C,D" the keys become A to D and the flags "1", "1", "0". An empty
                    ' reply from a failed connection splits into a single empty field and ends in
                    ' 9400.
                    Dim lstBuffs() As String = Split(ret, ",")
                    ' ret is reset so that the failure line below carries "0000" rather than the
                    ' raw reply.
                    ret = "0000"
                    If 5 > lstBuffs.Length Then
                        innerret = INNERRET_NOTGET_UPDATADATE
                        ReturnWriteLine(String.Concat(innerret, ret))
                        WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：戻り値が不正です。", Nothing, "", False)
                        Exit Sub
                    End If
                    ret_jgsh_num = lstBuffs(1)
                    ret_genモード = lstBuffs(2)
                    ret_angモード = lstBuffs(3)
                    ret_stfモード = lstBuffs(4)
                    ' A flag string shorter than three characters leaves all flags at "0", so no
                    ' files are generated.
                    If 3 <= lstBuffs(0).Length Then
                        ret_is利用者 = Mid(lstBuffs(0), 1, 1)
                        ret_is課程記録 = Mid(lstBuffs(0), 2, 1)
                        ret_isサービス提供記録 = Mid(lstBuffs(0), 3, 1)
                    End If
                End If
#End Region

#Region "CSV,zip作成"
                WriteTraceLog("ファイル作成開始：", Nothing, "デバッグ", True)

                ' Relative to the current directory. The generated files are counted and collected
                ' below from the Temp folder under the application folder.
                Dim tempFolder As String = "Temp"
                ' Empties the folder before generating, so files left by an earlier run are not
                ' uploaded again.
                CleanTempFolder(tempFolder)

                '戻り値から施設情報更新が必要な施設とわかったのでファイル操作実施
                Dim dtStarttime As DateTime = Now
                ' Files are made only when user data or process records are enabled. nowFilesPath
                ' is filled by these calls and later passed to FcWebZipToDB書き込み as its list of
                ' sent keys. With process records enabled, the newer record format and the history
                ' are written; otherwise the older format is written without history.
                If "1" = ret_is利用者 Or "1" = ret_is課程記録 Then
                    'ファイル作成処理
                    '利用者に関連するCSV
                    isError = sqlSA.GetAndMakeFiles_BinaryData(EXEC_USERINFO, ret_jgsh_num, nowFilesPath)
                    isError = sqlSA.GetAndMakeFiles_UserInfo(ret_jgsh_num)
                    isError = sqlSA.GetAndMakeFiles_BinaryData(EXEC_STAFFINFO, ret_genモード, nowFilesPath)
                    isError = sqlSA.GetAndMakeFiles_StaffInfo(ret_genモード)
                    If "1" = ret_is課程記録 Then
                        'FC5.2以降
                        '課程記録
                        isError = sqlSA.GetAndMakeFiles_BinaryData(EXEC_PROCESSINFO, ret_angモード, nowFilesPath)
                        'サービス実行記録[施設]
                        isError = sqlSA.GetAndMakeFiles_KeikaKiroku(True, ret_angモード, nowFilesPath)

                        isError = sqlSA.GetAndMakeFiles_history(ret_stfモード, nowFilesPath)
                    Else
                        'FC5.2以前
                        '課程記録
                        isError = sqlSA.GetAndMakeFiles_BinaryData(EXEC_PROCESSINFO, ret_angモード, nowFilesPath)
                        isError = sqlSA.GetAndMakeFiles_KeikaKiroku(False, ret_angモード, nowFilesPath)
                    End If
                End If
                WriteTraceLog("ファイル作成完了：", Nothing, "デバッグ", True)

                'ファイルを一旦DirectoryInfoより各Tempフォルダへコピー
                'Tempフォルダヘ移動後、Tempフォルダの中にあるファイル全てをZip圧縮
                Dim tempprintFolder As String = My.Application.Info.DirectoryPath
                ' Counts the generated files; zero means no data set was enabled or nothing was
                ' produced, so zipping and upload are skipped.
                Dim dirInfo As New DirectoryInfo(tempprintFolder + "\Temp")
                Dim filesCount As Integer = dirInfo.GetFiles("*").Length
                If 0 < filesCount Then
#Region "Zipファイル作成"
                    ' fileindex counts the files in the current batch folder (Temp1, Temp2, …) and
                    ' tempindex numbers that folder. Example: 120,000 files go 50,000 to Temp1,
                    ' 50,000 to Temp2 and 20,000 to Temp3, giving three zips.
                    Dim fileindex As Integer = 0
                    Dim tempindex As Integer = 1
                    fファイル関係.フォルダを作成(tempFolder & tempindex)
                    CleanTempFolder(tempFolder & tempindex)
                    Dim fiList As New List(Of IO.FileInfo)
                    ' The files are copied into a list first so they can be sorted before any are
                    ' moved.
                    For Each fi As IO.FileInfo In dirInfo.GetFiles("*")
                        fiList.Add(fi)
                    Next
                    '昇順にソートされる
                    fiList.Sort(AddressOf 作成日時順)
                    WriteTraceLog(tempFolder & tempindex & "移動開始", Nothing, "デバッグ", True)
                    For Each objFileinfo As IO.FileInfo In fiList
                        ' A full batch is zipped before the next file is moved, and a fresh,
                        ' emptied folder is started. A zip failure aborts the run through the
                        ' outer catch with 9800.
                        If 50000 <= fileindex Then
                            WriteTraceLog(tempFolder & tempindex & "移動完了→圧縮開始", Nothing, "デバッグ", True)
                            'Zip圧縮
                            If Not MakeZip(jigyosho_num, cloud_id, tempFolder & tempindex, dtStarttime) Then Throw New Exception("Zipファイルの作成に失敗しました。")
                            WriteTraceLog(tempFolder & tempindex & "圧縮完了", Nothing, "デバッグ", True)
                            tempindex += 1
                            fileindex = 0
                            fファイル関係.フォルダを作成(tempFolder & tempindex)
                            CleanTempFolder(tempFolder & tempindex)
                            WriteTraceLog(tempFolder & tempindex & "移動開始", Nothing, "デバッグ", True)
                        End If
                        ' Moving rather than copying empties Temp as the batches fill.
                        fファイル関係.ファイルを移動(objFileinfo.FullName, Path.Combine(tempFolder & tempindex, objFileinfo.Name))
                        fileindex += 1
                    Next
                    ' The last, partly filled batch is zipped after the loop; fileindex is 0 here
                    ' only when the loop never ran.
                    If 0 < fileindex Then
                        WriteTraceLog(tempFolder & tempindex & "移動完了→圧縮開始", Nothing, "デバッグ", True)
                        'Zip圧縮
                        'ループを抜けてなのでそのまま圧縮
                        If Not MakeZip(jigyosho_num, cloud_id, tempFolder & tempindex, dtStarttime) Then Throw New Exception("Zipファイルの作成に失敗しました。")
                        WriteTraceLog(tempFolder & tempindex & "圧縮完了", Nothing, "デバッグ", True)
                    End If
#End Region
#Region "送信処理と復帰処理"
                    WriteTraceLog("送信開始", Nothing, "デバッグ", True)
                    ' Sends every zip in strSendFileNames; ret is the first failing reply, or the last reply when all succeed.
                    ret = UploadUpdateFile_(jigyosho_num, cloud_id)
                    WriteTraceLog("送信完了", Nothing, "デバッグ", True)
                    '戻り値
                    If Not ret Like "0000" Then
                        innerret = INNERRET_UPLOAD_WRONGURL
                        If ret.Length <> 4 Then ret = "0000"
                    End If
                    ' Marks that an upload was attempted, whatever its reply; this becomes the
                    ' fourth character of the printed inner code.
                    isupload_suc = True
#End Region
                Else
                    '戻り値
                    ret = "0000"
                    isupload_suc = False
                End If
#End Region

#Region "一時ファイル除去"
                WriteTraceLog("Tempファイル削除開始", Nothing, "デバッグ", True)
                ' Each zip lies in its own batch folder together with the data files moved there.
                ' So every file in that folder is deleted, then the folder itself. A failure is
                ' logged and the next entry is tried.
                For Each addfilesPath As String In strSendFileNames
                    If Not File.Exists(addfilesPath) Then
                    Else
                        'ZIPファイル除去
                        Try
                            Dim dirPath As String = System.IO.Path.GetDirectoryName(addfilesPath)
                            For Each delfilePath As String In System.IO.Directory.GetFiles(dirPath)
                                System.IO.File.Delete(delfilePath)
                            Next
                            fファイル関係.フォルダを削除(dirPath)
                        Catch ex As Exception
                            WriteTraceLog("Tempフォルダ削除エラー：", ex, "", False)
                        End Try
                    End If
                Next
                WriteTraceLog("Tempファイル削除完了", Nothing, "デバッグ", True)
#End Region
#Region "アカウントチェック"
                WriteTraceLog("アカウントチェック開始", Nothing, "デバッグ", True)
                If "1" = ret_is利用者 Or "1" = ret_is課程記録 Then
                    ' The refresh is requested only when both the data key and the first mode key
                    ' start with "1" and no error has been recorded. A reply other than "0000"
                    ' stops the run with 9700 and the reply's first four characters.
                    If ret_genモード Like "1*" AndAlso ret_jgsh_num Like "1*" AndAlso innerret = "0000" Then
                        'アップデートフラグ更新指示
                        isServerAccount = ExecRefreshAccount(jigyosho_num, cloud_id)
                        If isServerAccount.Trim = "0000" Then
                            WriteTraceLog("==FCWebAccount Refresh (" & String.Concat(innerret, ret) & ")==", Nothing, "", False)
                        Else
                            innerret = INNERRET_REFLESH_WRONGURL
                            ret = Left(isServerAccount, 4)
                            ReturnWriteLine(String.Concat(innerret, ret))
                            WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：戻り値が不正です。", Nothing, "", False)
                            Exit Sub
                        End If
                    End If
                End If
                WriteTraceLog("アカウントチェック完了", Nothing, "デバッグ", True)
#End Region

#Region "ファイル処理/DB書き込み/アップロード戻り値取得"
                If "1" = ret_is利用者 Or "1" = ret_is課程記録 Then
                    WriteTraceLog("DB書き込み開始", Nothing, "デバッグ", True)
                    ' The download runs only when the inner code starts with "00" and the server
                    ' code is "0000"; for example, "95000012" skips it. The third and fourth inner
                    ' characters are not checked here because they are rewritten below.
                    If (innerret & ret) Like "00##0000" Then
                        'Zip圧縮ファイルを解凍
                        'json読み込み
                        'DB書き込み
                        Dim strbuff As String = FcWebZipToDB書き込み(sqlSA, "FCCDownload.zip", nowFilesPath)
                        ' A result outside the pattern, such as "71000000", replaces the inner
                        ' code. A third character of "1" means processed entries were sent to the
                        ' server for deletion.
                        If Not strbuff Like "00##0000" Then innerret = Left(strbuff, 4)
                        If strbuff Like "##1#0000" Then
                            isksk = True
                        End If
                    End If
                    WriteTraceLog("DB書き込み終了", Nothing, "デバッグ", True)
                End If
#End Region
                ' Inner code characters 3 and 4 become status flags. Character 3 is "1" when
                ' downloaded entries were processed; character 4 is "1" when an upload was
                ' attempted. For a clean run with both, "0000" becomes "0011" and the line reads
                ' "00110000".
                Dim isup As Integer = IIf(isupload_suc = True, 1, 0)
                Dim issktsDB As Integer = IIf(isksk = True, 1, 0)
                Mid(innerret, 4, 1) = isup
                Mid(innerret, 3, 1) = issktsDB

                '戻り値
                ReturnWriteLine(String.Concat(innerret, ret))
            End Using

        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_UPLOAD_EXCEPTION
            ' ret keeps whatever server code it held when the exception occurred.
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try

        ' Logged after the normal end and after an exception, but not on the early Exit Sub
        ' returns above.
        WriteTraceLog("==FCWebAccess Finished (" & String.Concat(innerret, ret) & ")==", Nothing, "", False)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Creates the folder when it is missing, then deletes the files directly inside it; subfolders
    ''' are left alone. The name is taken relative to the current directory.
    ''' </summary>
    Private Sub CleanTempFolder(ByVal フォルダ名 As String)
        Dim printFolder As String
        printFolder = My.Application.Info.DirectoryPath
        System.IO.Directory.CreateDirectory(フォルダ名)
        'フォルダ内にあるファイル一覧を取得する
        Dim dirInfo As New DirectoryInfo(フォルダ名)
        For Each fileInfo As FileInfo In dirInfo.GetFiles("*")
            fileInfo.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Zips one batch folder into jn_ci_yyyyMMddHHmmss.zip. The archive is built in the application
    ''' folder and only then moved into the batch folder, because building it inside the folder
    ''' being zipped would let it include itself. On success the final path is recorded for upload;
    ''' any exception is logged and returns False.
    ''' </summary>
    Private Function MakeZip(ByVal jgNum As String, ByVal cId As String, _
                             ByVal フォルダ名 As String, ByVal 作成日時 As DateTime) As Boolean
        Dim printFolder As String
        printFolder = My.Application.Info.DirectoryPath
        Dim dirInfo As New DirectoryInfo(Path.Combine(printFolder, フォルダ名))
        Dim retint As Integer = 0
        Try
            Dim srcFolder As String = dirInfo.FullName
            Dim fz As New ICSharpCode.SharpZipLib.Zip.FastZip
            Dim zipfile_temp As String = jgNum & "_" & cId & "_" & 作成日時.ToString("yyyyMMddHHmmss") & ".zip"
            Dim zipfile_srcpath As String = Path.Combine(printFolder, zipfile_temp)
            Dim zipfile_dstpath As String = Path.Combine(srcFolder, zipfile_temp)
            ' With recurse set to True and no filters, FastZip.CreateZip packs the whole folder
            ' tree.
            fz.CreateZip(zipfile_srcpath, srcFolder, True, CStr(Nothing), CStr(Nothing))
            ' The batch folder was emptied when it was created, so no earlier zip of the same name
            ' blocks the move.
            File.Move(zipfile_srcpath, zipfile_dstpath)
            '送信済みとしてzipフォルダ名を保持しておく
            strSendFileNames.Add(zipfile_dstpath)
            retint = 0
        Catch ex As Exception
            retint = 1
            WriteTraceLog("予期せぬエラー：", ex, "", False)
        End Try
        Return retint = 0
    End Function

    Private Sub SslStreamCreator_RemoteCertificationValidation(ByVal sender As Object, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors, ByVal e As RemoteCertificationValidationArgs) Handles sslCreator.RemoteCertificationValidation
        ' A certificate is accepted only when the platform reports no policy errors; any chain or
        ' name error makes the stream creator refuse the connection.
        e.IsAccept = (sslPolicyErrors = System.Net.Security.SslPolicyErrors.None)
    End Sub

    ''' <summary>
    ''' Sends a GET with jn, ci and the program version in the query. Returns the reply text, or an
    ''' empty string when the connection fails.
    ''' </summary>
    Private Function GetUpdateDateString(ByVal jgNum As String, ByVal cId As String) As String
        Dim ret As String = ""
        Dim uri As New Uri(String.Concat(strURLupdatedate, "?jn=", jgNum, "&ci=", cId, "&ver=", My.Application.Info.Version.ToString()))
        Try
            Using sslS As Stream = sslCreator.CreateStream(uri.Host)
                Try
                    Dim encS As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
                    Dim bwS As New BinaryWriter(sslS)
                    'ヘッダ書き込み
                    bwS.Write(encS.GetBytes("GET /" & uri.PathAndQuery & " HTTP/1.0" & ControlChars.CrLf))
                    bwS.Write(encS.GetBytes("HOST: " & uri.Host & ControlChars.CrLf))
                    bwS.Write(encS.GetBytes(ControlChars.CrLf))
                    bwS.Flush()
                    'データ取得
                    Dim srS As New StreamReader(sslS, System.Text.Encoding.Default)
                    Dim sbS As New System.Text.StringBuilder
                    ' The builder is replaced on every line, so headers and earlier lines are
                    ' dropped and ret holds only the final line plus a line break.
                    While Not srS.EndOfStream
                        sbS = New System.Text.StringBuilder
                        sbS.AppendLine(srS.ReadLine())
                    End While
                    ret = sbS.ToString()
                Catch ex As ArgumentException
                    WriteTraceLog("予期せぬエラー：", ex, "", False)
                    is通信エラー = True
                End Try
            End Using
        Catch ex As System.Net.Sockets.SocketException
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            is通信エラー = True
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Posts ma (the address) and sm (the send flag from the command line) to the mail-setting page
    ''' and returns the trimmed last reply line.
    ''' </summary>
    Private Function SetProvEntryMailAddress(jgNum As String, cId As String, mailAddress As String, Optional sendmail As String = "") As String
        Dim uri As New Uri(strURLfaclmailset)
        Dim その他 As String = "&ma=" & mailAddress & "&sm=" & sendmail
        Dim logname As String = "pem"
        Return PostStreem(jgNum, cId, uri, その他, logname)
    End Function

    ''' <summary>
    ''' Posts only the common fields to the mail-info page; the reply line comes back trimmed and
    ''' otherwise unchanged.
    ''' </summary>
    Private Function GetMailAddressInfo(jgNum As String, cId As String) As String
        Dim uri As New Uri(strURLfaclmailget)
        Dim その他 As String = ""
        Dim logname As String = "gma"
        Return PostStreem(jgNum, cId, uri, その他, logname)
    End Function

    ''' <summary>
    ''' Posts the certification number as nn, the enabled service indexes joined with commas as sv,
    ''' and the update key as uk.
    ''' </summary>
    Private Function SetFaclInfo(ByVal jgNum As String, ByVal cId As String, _
                                 ByVal 認証番号 As String, ByVal 有効サービス As String, ByVal 管理情報更新キー As String) As String
        Dim uri As New Uri(strURLfaclinfoset)
        Dim その他 As String = ("&nn=" & 認証番号 & "&sv=" & 有効サービス & "&uk=" & 管理情報更新キー)
        Dim logname As String = "sfi"
        Return PostStreem(jgNum, cId, uri, その他, logname)
    End Function

    ''' <summary>
    ''' Writes the download page's reply body into the named file. The returned string is always
    ''' empty, so the result lives only in the file.
    ''' </summary>
    Private Function GetDownLoadData(ByVal jgNum As String, ByVal cId As String, ByVal ファイル名 As String) As String
        Dim uri As New Uri(strURLdownload)
        Dim その他 As String = ""
        Dim logname As String = "gdl"
        Return PostStreemGetFile(jgNum, cId, uri, ファイル名, その他, logname)
    End Function

    ''' <summary>
    ''' Asks the server to delete the listed keys, sent as repeated fl[] fields, and returns the
    ''' server's error count. A reply of "error count =0" yields 0. A reply that is not numeric
    ''' after that prefix is removed, such as an empty one from a failed connection, is logged and
    ''' yields -1.
    ''' </summary>
    Private Function deleteDownLoadData(ByVal jgNum As String, ByVal cId As String, ByVal deletekeys As String()) As Integer
        Dim uri As New Uri(strURLdeleteCSV)
        Dim その他 As String = ""
        For Each key As String In deletekeys
            その他 &= "&fl[]=" & key
        Next

        Dim logname As String = "del"
        Dim wk_stridx As String = PostStreem(jgNum, cId, uri, その他, logname).Replace("error count =", "")
        Dim ret_int As Integer
        If IsNumeric(wk_stridx) Then
            ret_int = wk_stridx
        Else
            WriteTraceLog("予期せぬエラー：" & vbCrLf & "戻り値（" & wk_stridx & ")が数値に変換できません。", Nothing, "", False)
            Return -1
        End If
        Return ret_int
    End Function

    ''' <summary>
    ''' Sends the same form request as PostStreem, but streams the reply body after the header into
    ''' filename, which is created or overwritten.
    ''' </summary>
    Private Function PostStreemGetFile(ByVal jgNum As String, ByVal cId As String, ByVal url As Uri, ByVal filename As String,
                                       Optional ByVal addpostData As String = "", Optional ByVal LogName As String = "File") As String
        Dim ret As String = ""
        Try
            'SSLストリームの作成（パスは指定方法が不明なので保留）
            Using ssl As Stream = sslCreator.CreateStream(url.Host)
                Try
                    Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
                    Dim postData As String = "jn=" & jgNum & "&ci=" & cId & "&ver=" & My.Application.Info.Version.ToString() & addpostData
                    Dim bD() As Byte = enc.GetBytes(postData)
                    Dim bw As New BinaryWriter(ssl)
                    'ヘッダ書き込み
                    bw.Write(enc.GetBytes("POST /" & url.PathAndQuery & " HTTP/1.0" & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("HOST: " & url.Host & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("Content-Type: application/x-www-form-urlencoded;" & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("Content-Length:" & postData.Length.ToString() & ControlChars.CrLf))
                    bw.Write(enc.GetBytes(ControlChars.CrLf))
                    'URLエンコード
                    bw.Write(enc.GetBytes(postData))
                    bw.Flush()
                    'データの読み取り
                    Dim sr As New StreamReader(ssl, System.Text.Encoding.Default)
                    Dim sb As New System.Text.StringBuilder
                    Dim buff As String = ""
                    Dim totalBytes As Integer = 0
                    Dim chunkSize As Integer = 32768
                    Dim buffers(chunkSize - 1) As Byte
                    Dim bytes As Integer = 1
                    'ファイルストリームリソースの生成
                    Using fs As FileStream = New FileStream(filename, FileMode.Create)
                    'バッファ読み込み
                    SkipHttpHeader(ssl)
                    'ファイル内へバッファの読み込み分書き込み
                    While 0 < bytes
                        bytes = ssl.Read(buffers, 0, chunkSize)
                        fs.Write(buffers, 0, bytes)
                    End While
                    fs.Close()
                    End Using
                Catch ex As ArgumentException
                    WriteTraceLog("予期せぬエラー：", ex, "", False)
                    is通信エラー = True
                End Try
            End Using
        Catch ex As System.Net.Sockets.SocketException
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            is通信エラー = True
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Consumes bytes up to the blank line that ends the HTTP header (CR LF CR LF) or until the
    ''' stream ends. matched counts how much of that sequence has been seen: even counts expect CR
    ''' (13) and odd counts expect LF (10). A CR out of place restarts at 1 because it can begin a
    ''' new sequence; any other byte resets to 0. Example: CR CR LF CR LF steps 1, 1, 2, 3, 4.
    ''' </summary>
    Private Sub SkipHttpHeader(ByVal s As Stream)
        Dim matched As Integer = 0
        While matched < 4
            Dim b As Integer = s.ReadByte()
            If b < 0 Then Exit While
            If b = If(matched Mod 2 = 0, 13, 10) Then
                matched += 1
            ElseIf b = 13 Then
                matched = 1
            Else
                matched = 0
            End If
        End While
    End Sub

    ''' <summary>
    ''' Posts jn, ci, the program version and any extra fields as a form body over HTTP/1.0. Returns
    ''' the last reply line trimmed, or an empty string when the connection or request fails.
    ''' </summary>
    Private Function PostStreem(ByVal jgNum As String, ByVal cId As String, ByVal url As Uri,
                                Optional ByVal addpostData As String = "", Optional ByVal LogName As String = "Post") As String
        Dim ret As String = ""
        Try
            'SSLストリームの作成（パスは指定方法が不明なので保留）
            Using ssl As Stream = sslCreator.CreateStream(url.Host)
                Try
                    Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
                    Dim postData As String = "jn=" & jgNum & "&ci=" & cId & "&ver=" & My.Application.Info.Version.ToString() & addpostData
                    Dim bD() As Byte = enc.GetBytes(postData)
                    Dim bw As New BinaryWriter(ssl)
                    'ヘッダ書き込み
                    bw.Write(enc.GetBytes("POST /" & url.PathAndQuery & " HTTP/1.0" & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("HOST: " & url.Host & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("Content-Type: application/x-www-form-urlencoded;" & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("Content-Length:" & postData.Length.ToString() & ControlChars.CrLf))
                    bw.Write(enc.GetBytes(ControlChars.CrLf))
                    'URLエンコード
                    bw.Write(enc.GetBytes(postData))
                    bw.Flush()
                    'データの読み取り
                    Dim sr As New StreamReader(ssl, System.Text.Encoding.Default)
                    Dim sb As New System.Text.StringBuilder
                    Dim buff As String = ""
                    ' Each line replaces the builder, so only the final reply line reaches ret.
                    While Not sr.EndOfStream
                        sb = New System.Text.StringBuilder
                        sb.AppendLine(sr.ReadLine())
                        buff &= sb.ToString()
                    End While
                    ret = sb.ToString().Trim
                Catch ex As ArgumentException
                    WriteTraceLog("予期せぬエラー：", ex, "", False)
                    is通信エラー = True
                End Try
            End Using
        Catch ex As System.Net.Sockets.SocketException
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            is通信エラー = True
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Asks the server to refresh the account; FcWebUpload treats "0000" as success.
    ''' </summary>
    Private Function ExecRefreshAccount(jgNum As String, cId As String) As String
        Dim uri As New Uri(strURLrefreshaccount)
        Dim logname As String = "rac"
        Return PostStreem(jgNum, cId, uri, "", logname)
    End Function

    ''' <summary>
    ''' The password is percent-encoded so that characters such as &amp; and = stay inside its own
    ''' field.
    ''' </summary>
    Private Function ExecResetFacl(jgNum As String, cId As String, 管理者ID As String, 管理者PW As String) As String
        Dim uri As New Uri(strURLresetfacl)
        Dim その他 As String = "&ad=" & 管理者ID & "&pw=" & Uri.EscapeDataString(管理者PW)
        Dim logname As String = "del"
        Return PostStreem(jgNum, cId, uri, その他, logname)
    End Function

    ''' <summary>
    ''' Uploads each recorded zip on its own connection as multipart/form-data. Returns the first
    ''' four characters of the first reply that is not "0000", or of the last reply when all succeed.
    ''' </summary>
    Private Function UploadUpdateFile_(ByVal jgNum As String, ByVal cId As String) As String
        'アップロード
        Dim printFolder As String
        Dim ret_str As String = ""
        Dim isFirstReply As Boolean = True
        printFolder = My.Application.Info.DirectoryPath
        ' A missing zip ends the loop at once with "0000", dropping any reply gathered so far and
        ' sending no later zip.
        For Each crrFilename As String In strSendFileNames
            'ufファイルの存在チェック
            If Not File.Exists(crrFilename) Then
                '一つでも存在しなければ取得終了
                Return "0000"
            End If
            Dim strZipFilename As String = Path.GetFileName(crrFilename)
            Dim crr_ret As String = ""
            ' The tick count serves as the multipart boundary; it is also quoted in the
            ' Content-Type header below.
            Dim delimiter As String = System.Environment.TickCount.ToString()
            Dim uri As New Uri(strURLupload)
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
            Dim postHead_before As String = ""
            ' Four parts in order: jn, ci, ver, then the file as userfile. The zip bytes go
            ' between this opening text and the closing boundary.
            postHead_before = "--" & delimiter & ControlChars.CrLf &
                        "Content-Disposition: form-data; name=""jn""" & ControlChars.CrLf & ControlChars.CrLf & jgNum & ControlChars.CrLf &
                        "--" & delimiter & ControlChars.CrLf &
                        "Content-Disposition: form-data; name=""ci""" & ControlChars.CrLf & ControlChars.CrLf & cId & ControlChars.CrLf &
                        "--" & delimiter & ControlChars.CrLf &
                        "Content-Disposition: form-data; name=""ver""" & ControlChars.CrLf & ControlChars.CrLf & My.Application.Info.Version.ToString() & ControlChars.CrLf &
                        "--" & delimiter & ControlChars.CrLf &
                        "Content-Disposition: form-data; name=""userfile""; filename=""" & strZipFilename & """" & ControlChars.CrLf &
                        "Content-Type: application/octet-stream" & ControlChars.CrLf &
                        "Content-Transfer-Encoding: binary" & ControlChars.CrLf & ControlChars.CrLf
            Dim bPostData_before() As Byte = enc.GetBytes(postHead_before)
            ' The same variable is reused for the closing boundary text.
            postHead_before = ControlChars.CrLf & "--" & delimiter & "--" & ControlChars.CrLf
            Dim bPostData_after() As Byte = enc.GetBytes(postHead_before)
            'Zipファイルへのストリームを開く
            Dim fsZip As FileStream = New FileStream(crrFilename, FileMode.Open, FileAccess.Read)

            'POSTデータの長さ=ヘッダ長さ+データ長さ
            Dim length As Integer = bPostData_before.Length + bPostData_after.Length + fsZip.Length()

            Try
                Using sslS As Stream = sslCreator.CreateStream(uri.Host)
                    Try
                        'ヘッダ書き込み
                        Dim bwS As New BinaryWriter(sslS)
                        bwS.Write(enc.GetBytes("POST " & uri.PathAndQuery & " HTTP/1.0" & ControlChars.CrLf))
                        bwS.Write(enc.GetBytes("HOST: " & uri.Host & ControlChars.CrLf))
                        bwS.Write(enc.GetBytes("Content-Type:multipart/form-data; boundary=""" & delimiter & """" & ControlChars.CrLf))
                        bwS.Write(enc.GetBytes("Content-Length:" & length & ControlChars.CrLf))
                        ' The empty line ends the headers; the multipart body follows.
                        bwS.Write(enc.GetBytes(ControlChars.CrLf))
                        'Post本文書き込み
                        bwS.Write(bPostData_before)
                        'Zipファイルのread/write
                        'バッファのbyte配列数を変更すると転送速度が変わる？
                        'http://dobon.net/vb/dotnet/file/readfile.html
                        Dim buff(4096) As Byte
                        Dim readSize As Integer = 0
                        While True
                            readSize = fsZip.Read(buff, 0, buff.Length)
                            'ファイルの読み込み終了
                            If 0 = readSize Then
                                Exit While
                            End If
                            bwS.Write(buff, 0, readSize)
                        End While
                        bwS.Write(bPostData_after, 0, bPostData_after.Length)
                        bwS.Write(enc.GetBytes(ControlChars.CrLf))
                        'Post送信
                        bwS.Flush()
                        'データの読み取り
                        Dim srS As New StreamReader(sslS, System.Text.Encoding.Default)
                        Dim sbS As New System.Text.StringBuilder
                        While Not srS.EndOfStream
                            sbS = New System.Text.StringBuilder
                            sbS.AppendLine(srS.ReadLine())
                        End While
                        ' Takes the first four characters of the last reply line. A shorter line
                        ' throws ArgumentOutOfRangeException, which derives from
                        ' ArgumentException, so it is logged as a communication error and crr_ret
                        ' stays empty.
                        crr_ret = sbS.ToString().Substring(0, 4)
                    Catch ex As ArgumentException
                        WriteTraceLog("予期せぬエラー：", ex, "", False)
                        is通信エラー = True
                    End Try
                End Using
            Catch ex As System.Net.Sockets.SocketException
                WriteTraceLog("予期せぬエラー：", ex, "", False)
                is通信エラー = True
            Catch ex As Exception
                WriteTraceLog("予期せぬエラー：", ex, "", False)
            End Try
            fsZip.Close()
            ' Example: replies "0000", "1234", "0000" leave ret_str at "0000", then "1234", which
            ' then stays.
            If isFirstReply OrElse ret_str = "0000" Then ret_str = crr_ret
            isFirstReply = False
        Next
        Return ret_str
    End Function

#Region "バックアップ作成"
    Private Sub TestMakeBKUP(ByVal CmdArgs() As String)
        'コマンドラインを偽装
        Dim arg(2) As String
        arg(0) = ""
        arg(1) = "*"
        arg(2) = "1"
        MakeBKUP(arg)
    End Sub
    ''' <summary>
    ''' Creates a backup file through the backup dialog. Argument 1 is the target path; "*" or no
    ''' argument means a generated name in the work folder. Argument 2 "0" runs without showing the
    ''' dialog. Prints 8100 when the file already exists, 8200 when the drive lacks space, 9999 when
    ''' the run was aborted, 8300 for other failures, and on success the code, a space and the path.
    ''' </summary>
    Private Sub MakeBKUP(ByVal CmdArgs() As String)
#Region "変数宣言"
#Region "戻り値"
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
#End Region
        Dim BKUPClient As cダイアログ_バックアップと復旧
        Dim strBkup_file As String
        Dim BKUPVersion As String
#End Region

        Try
            Dim strFC_NINSHO As String = PropDB.FC_認証番号
            Dim bln_enable_service() As Boolean = Nothing
            '認証種類を取得
            Dim strKomoku As String = m認証.Getエディション名(strFC_NINSHO, bln_enable_service)
            '「社会福祉法人」「管理者」はファイル化の対象とするため、施設版として統一する
            If Not fc.Is施設系 Then
                xConst.SQL_DEFINE_TEXT = "CreateTable.SQL.V5_居宅版"
            Else
                xConst.SQL_DEFINE_TEXT = "CreateTable.SQL.V5_施設版"
            End If

            'バックアップファイル指定
            If 1 < CmdArgs.Length AndAlso CmdArgs(1) <> "*" Then
                mBackup.mBackupRestoreFullPath = CmdArgs(1)
            Else
                '起動パスのファイルに対して情報を割り当てる
                Dim fvi As System.Diagnostics.FileVersionInfo
                If Not fc.Is施設系 Then
                    fvi = System.Diagnostics.FileVersionInfo.GetVersionInfo(fc.aシステム関係.実行時のEXEパス() & "\TelmeVik.exe")
                Else
                    fvi = System.Diagnostics.FileVersionInfo.GetVersionInfo(fc.aシステム関係.実行時のEXEパス() & "\TelmeVikS.exe")
                End If
                Dim strVer As String = fvi.ProductVersion
                Dim lngVerfition As Integer = Val(Mid(strVer, 1, 1))
                Dim lngVersion As Integer = 0
                Dim lngRevision As Integer = 0
                If "5." = Mid(strVer, 1, 2) Then
                    lngVersion = Fix(Val(Mid(strVer, 3)))
                    lngRevision = Fix(Val(Mid(strVer, 5)))
                End If
                BKUPVersion = String.Format("Ver{0}_{1}_{2:000}_{3}【{4}{5}】", lngVerfition, lngVersion, lngRevision,
                PropDB.FC_認証時の事業所番号(False), strKomoku, CStr(IIf(fc.Is体験版モード, "_体験版", "")))

                ' The month, day, hour and minute prefix makes names differ per minute; a second
                ' run within the same minute hits the existence check and prints 8100.
                strBkup_file = String.Format("{0}.{1}", Format(Now, "MM月dd日HH時mm分"), BKUPVersion)
                mBackup.mBackupRestoreFullPath = fc.aシステム関係.実行時のEXEパス() & "\" & バックアップ作業フォルダ & "\" & strBkup_file & バックアップ拡張子
            End If

#Region "バックアップファイルの存在確認"
            If File.Exists(mBackup.mBackupRestoreFullPath) Then
                innerret = INNERRET_MAKEBKUP_EXISTS
                WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：同一のファイル名がすでに存在するため、作成を中止しました。", Nothing, "", False)
                ReturnWriteLine(String.Concat(innerret, ret))
                Exit Sub
            End If
#End Region

#Region "空き容量を確認する"
            ' The drive comes from the path's first character, so a path that does not start with
            ' a drive letter makes DriveInfo throw and ends in 8300. A drive that is not ready
            ' skips the space check.
            Dim drp As New System.IO.DriveInfo(mBackup.mBackupRestoreFullPath.Substring(0, 1))
            If drp.IsReady Then
                WriteTraceLog("ドライブ全体の空きバイト数:" & mFCLib.LongToバイト単位文字列(drp.TotalFreeSpace), Nothing, "", False)
                If drp.TotalFreeSpace < バックアップ必要空き容量 Then
                    innerret = INNERRET_MAKEBKUP_CAPACITY
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：ドライブ全体の空き容量が" & mFCLib.LongToバイト単位文字列(バックアップ必要空き容量) & "未満の為、処理を続行できません。", Nothing, "", False)
                    ReturnWriteLine(String.Concat(innerret, ret))
                    Exit Sub
                End If
            End If
#End Region

            BKUPClient = New cダイアログ_バックアップと復旧(True, False)
            BKUPClient.Getフォーム_クライアント.TopMost = False

            ' Both branches set the output format to Web; only the "0" argument runs the backup in
            ' the background without showing the form.
            If CmdArgs.Length > 2 AndAlso CmdArgs(2) = "0" Then
                BKUPClient.Is画面表示 = False
                aシステム関係_DATA._アウトプット_出力形式 = aシステム関係_DATA._アウトプット_出力形式_enum.Web
                BKUPClient.クライアントForm_実行_BG()
            Else
                aシステム関係_DATA._アウトプット_出力形式 = aシステム関係_DATA._アウトプット_出力形式_enum.Web
                BKUPClient.Getフォーム_クライアント().ShowDialog()
            End If

            ' The form is disposed on both the failure and the success path before the result is
            ' printed.
            If Not BKUPClient.Isバックアップ完了 Then
                If BKUPClient.Is強制終了実施 Then
                    innerret = INNERRET_TERMINATE
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：処理を中断されました。", Nothing, "", False)
                Else
                    innerret = INNERRET_MAKEBKUP_EXCEPTION
                End If
                BKUPClient.Getフォーム_クライアント.Dispose()
                ReturnWriteLine(String.Concat(innerret, ret))
                Exit Sub
            End If
            BKUPClient.Getフォーム_クライアント.Dispose()
            ReturnWriteLine(String.Concat(innerret, ret, " ", mBackup.mBackupRestoreFullPath))

        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_MAKEBKUP_EXCEPTION
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub
#End Region

#Region "バックアップアップロード"
    ''' <summary>
    ''' Uploads a backup file as multipart/form-data. Argument 1 is the file path and argument 2 "1"
    ''' turns on the progress bar. The facility number and cloud id are read from the database only
    ''' when a path is given; without one, the empty path fails the existence check and prints 8400.
    ''' </summary>
    Private Sub UploadBKUP(ByVal CmdArgs() As String)
#Region "変数宣言"
        '戻り値
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
        '引数チェック
        Dim PostData As String
        Dim delimiter As String
        Dim length As Integer
        Dim cltFilePath As String
        Dim cltFileName As String
        Dim cltFileStream As FileStream
        Dim progress As cバックアップアップロード状況
        Dim enc As System.Text.Encoding
        Dim postHead_before() As Byte
#End Region
        Dim isProgressDisp As Boolean = False
        Dim jgsh_num As String = ""
        Dim cloud_id As String = ""
        Dim postHead_after() As Byte
        Dim strFilePath As String = ""
        Dim uri As Uri
        If 1 < CmdArgs.Length Then
            strFilePath = CmdArgs(1)
            '事業所番号取得
            Using sqlSA As New SQLServerAccess(True, False)
                If 2 < CmdArgs.Length Then
                    If "1" = CmdArgs(2) Then isProgressDisp = True
                End If
                'アカウント取得
                jgsh_num = sqlSA.GetJigyoshoNum()
                cloud_id = sqlSA.GetCloudId()
            End Using
        End If

        If "" = strURLupload Then
            innerret = INNERRET_NOTGET_UPLOADURL
            WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：URLの取得に失敗しました。", Nothing, "", False)
            ReturnWriteLine(String.Concat(innerret, ret))
            Exit Sub
        End If

        '送信するファイルのパス
        cltFilePath = strFilePath
        '送信するファイルのファイル名
        cltFileName = Path.GetFileName(strFilePath)

        If Not fファイル関係.Isファイルが存在(cltFilePath) Then
            innerret = INNERRET_BKUPUPLOAD_EXISTS
            WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：バックアップファイルが存在しません。", Nothing, "", False)
            ReturnWriteLine(String.Concat(innerret, ret))
            Exit Sub
        End If

        'アップロード先のURL
        uri = New Uri(strURLbkupupload)
        enc = System.Text.Encoding.GetEncoding("UTF-8")
        '適当に決めた文字列をdelimiterとする
        delimiter = System.Environment.TickCount.ToString()
        PostData = ""
        ' The file stays open through the request and is closed after the reply, or when the user
        ' cancels.
        cltFileStream = New FileStream(cltFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' Parts in order: jn, ci, fs (the file size in bytes), ver, then the file as userfile.
        PostData = "--" & delimiter & ControlChars.CrLf &
                    "Content-Disposition: form-data; name=""jn""" & ControlChars.CrLf & ControlChars.CrLf & jgsh_num & ControlChars.CrLf &
                    "--" & delimiter & ControlChars.CrLf &
                    "Content-Disposition: form-data; name=""ci""" & ControlChars.CrLf & ControlChars.CrLf & cloud_id & ControlChars.CrLf &
                    "--" & delimiter & ControlChars.CrLf &
                    "Content-Disposition: form-data; name=""fs""" & ControlChars.CrLf & ControlChars.CrLf & cltFileStream.Length.ToString() & ControlChars.CrLf &
                    "--" & delimiter & ControlChars.CrLf &
                    "Content-Disposition: form-data; name=""ver""" & ControlChars.CrLf & ControlChars.CrLf & My.Application.Info.Version.ToString() & ControlChars.CrLf &
                    "--" & delimiter & ControlChars.CrLf &
                    "Content-Disposition: form-data; name=""userfile""; filename=""" & cltFileName & """" & ControlChars.CrLf &
                    "Content-Type: application/octet-stream" & ControlChars.CrLf &
                    "Content-Transfer-Encoding: binary" & ControlChars.CrLf & ControlChars.CrLf
        postHead_before = enc.GetBytes(PostData)

        PostData = ControlChars.CrLf & "--" & delimiter & "--" & ControlChars.CrLf

        postHead_after = enc.GetBytes(PostData)

        '進捗状況の処理
        progress = New cバックアップアップロード状況
        progress.Getフォーム_クライアント.TopMost = False
        ' The progress form is shown in every case; only with the display option is its maximum
        ' set to the file length.
        progress.Show()
        If isProgressDisp Then
            progress.pbarMaximum = cltFileStream.Length
            progress.Visible = isProgressDisp
            progress.Show()
        End If

        'POSTデータの長さ=ヘッダ長さ+データ長さ
        length = postHead_before.Length + postHead_after.Length + cltFileStream.Length

        Try
            Using ssl As Stream = sslCreator.CreateStream(uri.Host)
                WriteTraceLog("バックアップファイル送信開始：", Nothing, "", False)
                Try
                    'ヘッダ書き込み
                    Dim bw As New BinaryWriter(ssl)
                    bw.Write(enc.GetBytes("POST " & uri.PathAndQuery & " HTTP/1.0" & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("HOST: " & uri.Host & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("Content-Type:multipart/form-data; boundary=""" & delimiter & """" & ControlChars.CrLf))
                    bw.Write(enc.GetBytes("Content-Length:" & length & ControlChars.CrLf))
                    bw.Write(enc.GetBytes(ControlChars.CrLf))
                    'Post本文書き込み
                    bw.Write(postHead_before)

                    'バッファのbyte配列数を変更すると転送速度が変わる？
                    'http://dobon.net/vb/dotnet/file/readfile.html
                    Dim buff(4096) As Byte
                    Dim readSize As Integer = 0
                    Dim filesize As Integer = 0

                    ' Each pass logs the running byte count, capped at the file size for the final
                    ' zero-length read, and updates the bar. When the bar reports a cancel, the
                    ' form and the file are closed, 9999 is printed and the method returns without
                    ' sending the closing boundary.
                    While True
                        readSize = cltFileStream.Read(buff, 0, buff.Length)
                        filesize += readSize
                        WriteTraceLog("バックアップファイルを送信中です...(" & Math.Min(filesize, cltFileStream.Length) & "byte /" & cltFileStream.Length & "byte )", Nothing, "", False)
                        If isProgressDisp Then
                            If progress.pbar進行状況_View(filesize) = True Then
                                progress.Close()
                                cltFileStream.Close()
                                innerret = INNERRET_TERMINATE
                                ReturnWriteLine(String.Concat(innerret, ret))
                                Exit Sub
                            End If
                        End If
                        'ファイルの読み込み終了
                        If 0 = readSize Then
                            Exit While
                        End If
                        bw.Write(buff, 0, readSize)
                    End While

                    bw.Write(postHead_after, 0, postHead_after.Length)
                    bw.Write(enc.GetBytes(ControlChars.CrLf))
                    'Post送信
                    bw.Flush()

                    'データの読み取り
                    Dim sr As New StreamReader(ssl, System.Text.Encoding.Default)
                    Dim sb As New System.Text.StringBuilder
                    While Not sr.EndOfStream
                        sb = New System.Text.StringBuilder
                        sb.AppendLine(sr.ReadLine())
                    End While

                    '受信したデータの先頭4文字を戻り値とする
                    ret = sb.ToString().Substring(0, 4)
                    progress.Close()
                    ' The reply must start with four digits; otherwise 8500 is printed with those
                    ' four characters. A reply shorter than four characters throws in Substring
                    ' and is caught as a communication error, leaving ret at "0000".
                    If Not ret Like "####" Then
                        innerret = INNERRET_BKUPUPLOAD_WRONGURL
                        WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：戻り値が不正です。", Nothing, "", False)
                    End If
                    WriteTraceLog("バックアップファイル送信完了：", Nothing, "", False)
                Catch ex As ArgumentException
                    WriteTraceLog("予期せぬエラー：", ex, "", False)
                    is通信エラー = True
                End Try
            End Using
        Catch ex As System.Net.Sockets.SocketException
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            is通信エラー = True
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
        End Try
        ' Closed on every path except the cancel, which closes it itself.
        cltFileStream.Close()
        '戻り値
        ReturnWriteLine(String.Concat(innerret, ret))
    End Sub
#End Region

    Private Function OnRemoteCertificateValidationCallback(sender As Object, certificate As Security.Cryptography.X509Certificates.X509Certificate, chain As Security.Cryptography.X509Certificates.X509Chain, sslPolicyErrors As Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Three-character codes used only by GetService; the facility-missing and not-certified codes
    ''' share "000".
    ''' </summary>
    Private Const INNERRET_GETSERVICE_EXEPTION As String = "999"
    Private Const INNERRET_GETSERVICE_NOTFACL As String = "000"
    Private Const INNERRET_GETSERVICE_NOTCERT As String = "000"
    ''' <summary>
    ''' Prints the three service flags from the database followed by a comma and the update key,
    ''' such as "110,&lt;key&gt;". It prints "000" when the facility number or cloud id is missing
    ''' and "999" on an exception. All-zero flags are still printed; the missing contract is only
    ''' logged.
    ''' </summary>
    Private Sub GetService(ByVal CmdArgs() As String)
        Dim is利用者 As String = "0"
        Dim is課程記録 As String = "0"
        Dim isサービス提供記録 As String = "0"
        Dim jgNum As String = ""
        Dim cId As String = ""
        Dim cloudkey As String = ""
        Try
            Using sqlSA As New SQLServerAccess(True, False)
                jgNum = sqlSA.GetJigyoshoNum()
                cId = sqlSA.GetCloudId()
                cloudkey = sqlSA.Get管理情報更新キー()
                If jgNum = "" OrElse cId = "" Then
                    WriteTraceLog("ERROR_000：認証情報が不足しています。", Nothing, "", False)
                    ReturnWriteLine(INNERRET_GETSERVICE_NOTFACL)
                    Exit Sub
                End If
                '施設管理機能チェック
                sqlSA.GetServiceFlags(is利用者, is課程記録, isサービス提供記録)
                ReturnWriteLine(is利用者 & is課程記録 & isサービス提供記録 & "," & cloudkey)
                If (is利用者 & is課程記録 & isサービス提供記録) Like "000*" Then WriteTraceLog("ERROR_000：契約がありません。", Nothing, "", False)
            End Using
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            ReturnWriteLine(INNERRET_GETSERVICE_EXEPTION)
        End Try
    End Sub

    ''' <summary>
    ''' Builds every request URL from the ini file in the application folder, and turns on debug
    ''' logging when FCWebAccess/Debug reads "true" in any letter case. ES0 and ES1 hold the domain
    ''' and the folder: a value equal to its default is used as is, and any other value is read as a
    ''' pattern.
    ''' </summary>
    Private Function ReadUploadURL() As Integer
        Dim appFolder As String = My.Application.Info.DirectoryPath
        If Not appFolder.EndsWith("\") Then appFolder &= "\"
        Dim iniPath As String = appFolder & FCToolINIfile

        Dim ps As System.Text.StringBuilder
        ps = New System.Text.StringBuilder
        ps.Capacity = 256
        Dim strDebug As String
        strDebug = GetIni("FCWebAccess", "Debug", "False", iniPath)
        If "TRUE" = strDebug.ToUpper Then
            logger.Isデバッグ = True
        End If

#Region "ドメイン設定とフォルダ設定"
        Dim workDomein As String = GetIni("FCWebAccess", "ES0", WEB_定義_ドメイン, iniPath)
        Dim Domain As String = ""
        If workDomein = WEB_定義_ドメイン Then
            Domain = WEB_定義_ドメイン
        Else
            Dim idxLoop As Integer
            Dim entryCount As Integer
            Dim P1 As String
            ' The pattern keeps one character, then a digit n gives how many filler characters to
            ' skip. For "a2xyb0": keep "a", skip "xy", keep "b", skip none, giving "ab". A kept
            ' character not followed by a digit, including a last character, returns at once and
            ' leaves every URL empty.
            For idxLoop = 1 To workDomein.Length
                Domain &= Mid(workDomein, idxLoop, 1)
                'コントロール文字
                P1 = Mid(workDomein, idxLoop + 1, 1)
                If P1 Like "#" Then
                    entryCount = Integer.Parse(P1)
                    idxLoop = idxLoop + entryCount + 1
                Else
                    Return 0
                End If
            Next
        End If
#End Region
#Region "アップロードフォルダ設定"
        Dim workUploadDirectory As String = GetIni("FCWebAccess", "ES1", WEB_定義_アップロードフォルダ, iniPath)
        Dim UploadDirectory As String = ""
        If workUploadDirectory = WEB_定義_アップロードフォルダ Then
            UploadDirectory = WEB_定義_アップロードフォルダ
        Else
            Dim condLoop As Integer
            Dim entryCount As Integer
            Dim P1 As String
            ' Read with the same pattern rule as the domain above.
            For condLoop = 1 To workUploadDirectory.Length
                UploadDirectory &= Mid(workUploadDirectory, condLoop, 1)
                'コントロール文字
                P1 = Mid(workUploadDirectory, condLoop + 1, 1)
                If P1 Like "#" Then
                    entryCount = Integer.Parse(P1)
                    condLoop = condLoop + entryCount + 1
                Else
                    Return 0
                End If
            Next
        End If
#End Region

#Region "ファイル類のURLを設定"
        ' All URLs share one scheme, domain and folder and differ only in the page name.
        strURLupdatedate = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_更新日時取得画面
        strURLupload = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_アップロード画面
        strURLresetfacl = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_施設情報リセット画面
        strURLrefreshaccount = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_アカウントリフレッシュ画面
        strURLbkupupload = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_バックアップアップロード画面
        strURLfaclmailset = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_メール設定変更画面
        strURLfaclmailget = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_メール情報取得画面
        strURLdownload = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_ダウンロード画面
        strURLdeleteCSV = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_CSV削除画面
#Region "第3優先(施設情報)"
        strURLfaclinfoset = "https://" & Domain & "/" & UploadDirectory & "/" & WEB_定義_施設情報登録画面
#End Region
#End Region
        ' Returns 0 whether or not the URLs were built; callers detect failure by the empty URL
        ' fields.
        Return 0
    End Function

    Private Sub GetUploadModule(ByVal CmdArgs() As String)
#Region "戻り値"
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
#End Region
        Dim isupdate As Boolean = False
        Try
            Dim ret_str As String
            Dim current_version As String = "1.0.0.1"
            ret_str = ""

            If 1 < CmdArgs.Length Then
                current_version = CmdArgs(1)
            End If

            Using sqlSA As New SQLServerAccess(True, False)
                isupdate = sqlSA.GetIsUpdateBySQLServer_Ver(current_version, ret_str)
                If isupdate = True Then
                    sqlSA.ExtractUpdateFromSQLServer()
                    Mid(innerret, 3, 1) = "1"
                Else
                    Mid(innerret, 3, 1) = "0"
                End If

                ReturnWriteLine(String.Concat(innerret, ret, " ", ret_str))
            End Using

        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_FCCERT_EXCEPTION
            ret = "0000"
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub

    ''' <summary>
    ''' Sends the mail registration with argument 1 as the send flag and argument 2 as the address.
    ''' The server reply is appended to "0000" unchanged, whatever its length. An exception prints
    ''' 1400.
    ''' </summary>
    Private Sub ProvEntryMailAddress(ByVal CmdArgs() As String)
#Region "戻り値"
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
#End Region
        Try
            Using sqlSA As New SQLServerAccess(True, False)
                Dim jgNum As String = ""
                Dim cId As String = ""
                Dim mailad As String = ""
                Dim sendmail As String = ""
                jgNum = sqlSA.GetJigyoshoNum()
                cId = sqlSA.GetCloudId()
                If 1 < CmdArgs.Length Then
                    sendmail = CmdArgs(1)
                End If
                If 2 < CmdArgs.Length Then
                    mailad = CmdArgs(2)
                End If
                '事業所番号取得できない場合は施設が空のため、終了
                If "" = jgNum OrElse "" = cId Then
                    innerret = INNERRET_NOTGET_JIGYOSHONUM
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    Exit Sub
                End If
                ret = SetProvEntryMailAddress(jgNum, cId, mailad, sendmail)
                ReturnWriteLine(String.Concat(innerret, ret))
            End Using
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_MAIL_EXEPTION
            ret = "0000"
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub

    ''' <summary>
    ''' On success prints the trimmed server reply directly, with no code prefix. An empty reply
    ''' prints 1500 and an exception prints 1300.
    ''' </summary>
    Private Sub GetMailAddress(ByVal CmdArgs() As String)
#Region "戻り値"
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
#End Region
        Try
            Using sqlSA As New SQLServerAccess(True, False)
                Dim jgNum As String = ""
                Dim cId As String = ""
                jgNum = sqlSA.GetJigyoshoNum()
                cId = sqlSA.GetCloudId()
                '事業所番号取得できない場合は施設が空のため、終了
                If "" = jgNum OrElse "" = cId Then
                    innerret = INNERRET_NOTGET_JIGYOSHONUM
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    Exit Sub
                End If
                Dim ret_mail_info As String = GetMailAddressInfo(jgNum, cId)
                '戻り値
                If ret_mail_info.Trim = "" Then
                    innerret = INNERRET_MAIL_WRONGURL
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    ReturnWriteLine(String.Concat(innerret, ret))
                Else
                    ReturnWriteLine(ret_mail_info.Trim)
                End If
            End Using
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_FCCERT_EXCEPTION
            ret = "0000"
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub
#Region "FCサービス利用認証"
    ''' <summary>
    ''' Brings the service flags in the database in line with those the server reports. When both
    ''' are given, arguments 1 and 2 replace the facility number and cloud id read from the
    ''' database.
    ''' </summary>
    Private Sub FcCert(ByVal CmdArgs() As String)
        Dim cert_flag As Boolean = True
        '戻り値
        Dim ret As String = "0000"
        Dim innerret As String = "0000"
        Try
            Dim is使用可能管理機能Flag_利用者など As String
            Dim is使用可能管理機能Flag_課程記録 As String
            Dim is使用可能管理機能Flag_サービス提供記録 As String
            Dim is使用可能管理機能Flag_利用者など_tmp As String
            Dim is使用可能管理機能Flag_課程記録_tmp As String
            Dim is使用可能管理機能Flag_サービス提供記録_tmp As String
            is使用可能管理機能Flag_利用者など_tmp = "0"
            is使用可能管理機能Flag_課程記録_tmp = "0"
            is使用可能管理機能Flag_サービス提供記録_tmp = "0"

            Using sqlSA As New SQLServerAccess(True, False)
                Dim jigyosho_num As String
                Dim cloud_id As String
                If 2 < CmdArgs.Length Then
                    jigyosho_num = CmdArgs(1)
                    cloud_id = CmdArgs(2)
                Else
                    'アカウント取得
                    jigyosho_num = sqlSA.GetJigyoshoNum()
                    'アカウント取得
                    cloud_id = sqlSA.GetCloudId()
                End If
                '事業所番号取得できない場合は施設が空のため、終了
                If "" = jigyosho_num OrElse "" = cloud_id Then
                    innerret = INNERRET_NOTGET_JIGYOSHONUM
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    Exit Sub
                End If

                If "" = strURLupdatedate Then
                    innerret = INNERRET_NOTGET_UPLOADURL
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：iniの読み込みに失敗しました。", Nothing, "", False)
                    Exit Sub
                End If

                '事業所番号存在時、更新日時を取得する
                ret = GetUpdateDateString(jigyosho_num, cloud_id)
                ' Needs at least four fields here, one fewer than FcWebUpload, and uses only the
                ' flag field.
                Dim lstBuffs() As String = Split(ret, ",")
                '「次の機能を使用するために必要となる権限を設定する」のファイル更新と同じ
                '古いアプリケーションに互換性を持たせる為ファイル更新処理を実施
                If 4 > lstBuffs.Length Then
                    innerret = INNERRET_NOTGET_UPDATADATE
                    ret = "0000"
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：戻り値が不正です。", Nothing, "", False)
                    Exit Sub
                End If
                ' Flags are taken only from a field of exactly three characters; otherwise all
                ' three stay "0", and a database with any flag set is rewritten to "000". Example:
                ' server "110" and database "100" differ in the second flag, so "1", "1", "0" is
                ' written.
                If 3 = lstBuffs(0).Length Then
                    is使用可能管理機能Flag_利用者など_tmp = Mid(lstBuffs(0), 1, 1)
                    is使用可能管理機能Flag_課程記録_tmp = Mid(lstBuffs(0), 2, 1)
                    is使用可能管理機能Flag_サービス提供記録_tmp = Mid(lstBuffs(0), 3, 1)
                End If
                '変更がない場合は、返答を求めず終了
                '変更がある場合の処理
                is使用可能管理機能Flag_利用者など = ""
                is使用可能管理機能Flag_課程記録 = ""
                is使用可能管理機能Flag_サービス提供記録 = ""
                sqlSA.GetServiceFlags(is使用可能管理機能Flag_利用者など, is使用可能管理機能Flag_課程記録, is使用可能管理機能Flag_サービス提供記録)
                If is使用可能管理機能Flag_利用者など_tmp <> is使用可能管理機能Flag_利用者など OrElse _
                        is使用可能管理機能Flag_課程記録_tmp <> is使用可能管理機能Flag_課程記録 OrElse _
                        is使用可能管理機能Flag_サービス提供記録_tmp <> is使用可能管理機能Flag_サービス提供記録 Then
                    cert_flag = sqlSA.SetServiceFlags(is使用可能管理機能Flag_利用者など_tmp, is使用可能管理機能Flag_課程記録_tmp, is使用可能管理機能Flag_サービス提供記録_tmp)

                    ' A failed write prints 1100. When nothing differs, the database is left
                    ' untouched and "00000000" is printed.
                    If cert_flag = False Then
                        innerret = INNERRET_FCCERT_NOTFACL
                        ret = "0000"

                        '戻り値
                        ReturnWriteLine(String.Concat(innerret, ret))
                        WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証に失敗しました。", Nothing, "", False)
                        Exit Sub
                    End If
                End If
                '戻り値
                ret = "0000"
                ReturnWriteLine(String.Concat(innerret, ret))
            End Using
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_FCCERT_EXCEPTION
            ret = "0000"
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub
#End Region

#Region "ini"
    '
    ' 説明  : iniファイル用関数
    '
    Function GetIni(ByVal ApName As String, ByVal KeyName As String, ByVal Defaults As String, ByVal Filename As String) As String
        ' Reads an ini value through the program's own ini reader. Returns the default when the key
        ' (or the file) is absent or the value is empty.
        Dim wrk As String = New cIniFile(Filename).GetString(ApName, KeyName)
        Return If(wrk = "", Defaults, wrk)
    End Function

    Sub PutIni(ByVal ApName As String, ByVal KeyName As String, ByVal Param As String, ByVal Filename As String)
        Call New cIniFile(Filename).PutString(ApName, KeyName, Param)
    End Sub
#End Region

    ''' <summary>
    ''' Downloads the server's reply zip for this facility, extracts it beside the zip and writes
    ''' its .kif, .hif and .bif files into the database. It then asks the server to delete the
    ''' processed entries. Returns "00000000" when nothing was processed, "00100000" when entries
    ''' were processed and deleted without errors, and "71000000" on any write or delete error or on
    ''' an exception. The zip and the extracted files are removed afterwards.
    ''' </summary>
    Private Function FcWebZipToDB書き込み(ByRef sqlSA As SQLServerAccess, zipファイル名 As String, 送信済み更新キーリスト As List(Of String)) As String
        Dim ret2 As String = "0000"
        Dim innerret As String
        Dim ret As String
        Dim errRet As String = "0000"
        Dim jigyoshoNo As String = ""
        ret = ""
        Try
            '「クラウド利用認証されたユーザーのアカウントに紐づく最新の課程記録」
            'ZipへDL
            jigyoshoNo = sqlSA.GetJigyoshoNum()
            ' ret is reused to hold the cloud id for both server calls; it is not part of the
            ' returned code.
            ret = sqlSA.GetCloudId()
            GetDownLoadData(jigyoshoNo, ret, zipファイル名)

            '解凍フォルダにzip解凍
            Dim 解凍先フォルダ名 As String = zipファイル名.Remove(zipファイル名.Length - 4)
            fファイル関係.フォルダを作成(解凍先フォルダ名)
            OpenZip(zipファイル名, 解凍先フォルダ名)

            '解凍フォルダ名の中にあるファイルからデータを読み込む
            Dim lngukCount As Integer

            'ファイル内にある.kifファイルの数だけ+1
            Dim lst_keikadata As New List(Of String())
            ' Each file is read whole and split on commas into one array, so each file becomes a
            ' single entry in the list.
            For Each stemp As String In System.IO.Directory.GetFiles(解凍先フォルダ名, "*.kif", System.IO.SearchOption.TopDirectoryOnly)
                lst_keikadata.Add(ファイル読み込み(stemp).Split(","))
            Next

            Dim dtHead As DataTable

            dtHead = New DataTable
            dtHead.ReadXmlSchema(GetXMLリソース(sqlSA.TBL_KEIKA))

            Dim strDone As New List(Of String)
            ' The write helpers return error counts and add the keys they processed to strDone.
            ' The person-level update then reuses the same .kif data and schema.
            lngukCount = sqlSA.CSVリストToDB書き込み(lst_keikadata, dtHead, 送信済み更新キーリスト, strDone, ".kif")
            sqlSA.M_利用者_個人_更新処理(lst_keikadata, dtHead)

            dtHead = New DataTable
            dtHead.ReadXmlSchema(GetXMLリソース(sqlSA.TBL_HISTORY))

            Dim lst_history_data As New List(Of String())
            For Each stemp As String In System.IO.Directory.GetFiles(解凍先フォルダ名, "*.hif", System.IO.SearchOption.TopDirectoryOnly)
                lst_history_data.Add(ファイル読み込み(stemp).Split(","))
            Next
            lngukCount += sqlSA.履歴CSVリストToDB書き込み(lst_history_data, dtHead, 送信済み更新キーリスト, strDone, ".hif")

            dtHead = New DataTable
            dtHead.ReadXmlSchema(GetXMLリソース(sqlSA.TBL_BINARY))

            Dim lst_binary_data As New List(Of String())
            For Each stemp As String In System.IO.Directory.GetFiles(解凍先フォルダ名, "*.bif", System.IO.SearchOption.TopDirectoryOnly)
                lst_binary_data.Add(ファイル読み込み(stemp).Split(","))
            Next
            lngukCount += sqlSA.CSVリストToDB書き込み(lst_binary_data, dtHead, 送信済み更新キーリスト, strDone, ".bif")

            Dim lngdlCount As Integer = 0
            ' Deletion is requested only when something was processed; the third character of
            ' errRet records that it was.
            If 0 < strDone.Count Then
                lngdlCount = deleteDownLoadData(jigyoshoNo, ret, strDone.ToArray)
                Mid(errRet, 3, 1) = "1"
            End If

            ' Any write error, or a delete reply that is nonzero or unreadable (-1), replaces the
            ' code with 7100, which also drops that third-character mark.
            If lngukCount = 0 AndAlso lngdlCount = 0 Then

            Else
                errRet = INNERRET_DOWNLOAD_EXCEPTION
                WriteTraceLog(String.Format("更新処理で{0}件のエラーが発生しました。", lngukCount), Nothing, "", False)
                WriteTraceLog(String.Format("削除処理で{0}件のエラーが発生しました。", lngdlCount), Nothing, "", False)
            End If

            ' Cleanup failures are logged but do not change the result.
            Try
                fファイル関係.ファイルを削除(zipファイル名)
                For Each fileName As String In Directory.GetFiles(解凍先フォルダ名)
                    File.Delete(fileName)
                Next
                fファイル関係.フォルダを削除(解凍先フォルダ名)
            Catch ex As Exception
                WriteTraceLog("ダウンロードファイルの削除エラー：", ex, "", False)
            End Try

        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            errRet = INNERRET_DOWNLOAD_EXCEPTION
        End Try
        Return errRet & ret2

    End Function

    ''' <summary>
    ''' Extracts the archive into the target folder, restoring file attributes and time stamps and
    ''' creating empty folders; a non-empty password is set for encrypted archives.
    ''' </summary>
    Public Sub OpenZip(ByVal Zipファイル名 As String, ByVal 展開先フォルダ As String, Optional ByVal パスワード As String = "")
        Dim Fz As ICSharpCode.SharpZipLib.Zip.FastZip
        Dim str展開先 As String = ""

        Fz = New ICSharpCode.SharpZipLib.Zip.FastZip
        Fz.RestoreAttributesOnExtract = True
        Fz.RestoreDateTimeOnExtract = True
        Fz.CreateEmptyDirectories = True
        If パスワード <> "" Then Fz.Password = パスワード
        Fz.ExtractZip(Zipファイル名, 展開先フォルダ, str展開先)
    End Sub


    ''' <summary>
    ''' Returns an empty string when the file is missing; otherwise returns its whole text decoded
    ''' with the named encoding.
    ''' </summary>
    Public Function ファイル読み込み(ByVal ファイル名 As String, Optional ByVal 文字コード As String = "UTF-8") As String

        If Not System.IO.File.Exists(ファイル名) Then Return ""
        Using sr As System.IO.StreamReader = New System.IO.StreamReader(ファイル名, System.Text.Encoding.GetEncoding(文字コード))
            Return sr.ReadToEnd()
        End Using

    End Function


    '参考@http://dobon.net/vb/dotnet/programming/getresource.html
    Public Function GetXMLリソース(ByVal テーブル名 As String) As System.IO.Stream
        ' The resource name is the assembly name, the table name and ".xml";
        ' GetManifestResourceStream returns Nothing when no such resource is embedded.
        Dim asm As System.Reflection.Assembly = _
            System.Reflection.Assembly.GetExecutingAssembly()
        Return asm.GetManifestResourceStream(My.Application.Info.AssemblyName & "." & _
            テーブル名 & ".xml")
    End Function

    ''' <summary>
    ''' Returns the indexes of the True entries joined with commas; {False, True, False, True} gives
    ''' "1,3" and an all-False array gives "".
    ''' </summary>
    Public Function Getサービス種類の文字列(ByVal serviceList As Boolean()) As String
        Dim serviceIndexList As New List(Of String)
        For i As Integer = 0 To serviceList.Length - 1
            If Not serviceList(i) Then Continue For
            serviceIndexList.Add(i.ToString)
        Next
        Return String.Join(",", serviceIndexList.ToArray)
    End Function

    ''' <summary>
    ''' Registers the facility's certification number, enabled services and update key on the
    ''' server. The reply must match "00##" for success; success prints the code, the reply, a space
    ''' and the update key.
    ''' </summary>
    Private Sub UploadFaclInfo(ByVal CmdArgs() As String)
        '戻り値
        Dim ret As String = "0000"
        Dim innerret As String = "0000"

        ' Slots 0 to 100, that is 101 entries. The array is passed to Getエディション名 and then turned
        ' into the index list sent as sv.
        Dim serviceList As Boolean() = New Boolean(100) {}
        Dim エディション名 As String = ""

        Try
            '事業所番号・認証キー
            Using sqlSA As New SQLServerAccess(True, False)
                Dim jgNum As String = ""
                Dim cId As String = ""
                Dim senderId As String = ""
                エディション名 = m認証.Getエディション名(PropDB.FC_認証番号, serviceList)
                jgNum = sqlSA.GetJigyoshoNum()
                cId = sqlSA.GetCloudId()
                senderId = sqlSA.Get管理情報更新キー()
                '事業所番号取得できない場合は施設が空のため、終了
                If "" = jgNum OrElse "" = cId Then
                    innerret = INNERRET_NOTGET_JIGYOSHONUM
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    Exit Sub
                End If
                ret = SetFaclInfo(jgNum, cId, PropDB.FC_認証番号, Getサービス種類の文字列(serviceList), sqlSA.Get管理情報更新キー())
                ' A last character of "1" is logged as a database mismatch but does not fail the
                ' call on its own: "0001" logs the warning and still succeeds, while "1001" fails
                ' with 1600.
                If ret Like "###1" Then
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：前回の送信時とDBが異なります。", Nothing, "", False)
                End If

                If Not ret Like "00##" Then
                    innerret = INNERRET_NOTGET_FACLSET
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：施設情報の設定に失敗しました。", Nothing, "", False)
                    Exit Sub
                End If

                '戻り値
                ReturnWriteLine(String.Concat(innerret, ret, " ", senderId))
            End Using
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_FCCERT_EXCEPTION
            ret = "0000"
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub

    ''' <summary>
    ''' Resets the facility on the server using the administrator id and password from CmdArgs(1)
    ''' and (2). An exception is logged and reported with the exception code.
    ''' </summary>
    Private Sub FcWebReset(ByVal CmdArgs() As String)
        '戻り値
        Dim ret As String = "0000"
        Dim innerret As String = "0000"

        Try
            Using sqlSA As New SQLServerAccess(True, False)
                Dim jgNum As String = ""
                Dim cId As String = ""
                Dim id As String = ""
                Dim pw As String = ""
                '事業所番号・認証キー
                jgNum = sqlSA.GetJigyoshoNum()
                cId = sqlSA.GetCloudId()
                ' Missing arguments leave the id or password empty, and they are sent that way.
                If 1 < CmdArgs.Length Then
                    id = CmdArgs(1)
                End If
                If 2 < CmdArgs.Length Then
                    pw = CmdArgs(2)
                End If
                '事業所番号取得できない場合は施設が空のため、終了
                If "" = jgNum OrElse "" = cId Then
                    innerret = INNERRET_NOTGET_JIGYOSHONUM
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：認証情報が不足しています。", Nothing, "", False)
                    Exit Sub
                End If

                ret = ExecResetFacl(jgNum, cId, id, pw)

                ' A reply other than "0000" prints 9600. A reply that is not four characters long,
                ' such as an empty one after a failed connection, is printed as "0000".
                If Not ret Like "0000" Then
                    innerret = INNERRET_RESET_WRONGURL
                    If ret.Length <> 4 Then ret = "0000"
                    ReturnWriteLine(String.Concat(innerret, ret))
                    WriteTraceLog("ERROR_" & String.Concat(innerret, ret) & "：施設情報の削除に失敗しました。", Nothing, "", False)
                    Exit Sub
                End If

                '戻り値
                ReturnWriteLine(String.Concat(innerret, ret))
            End Using
        Catch ex As Exception
            WriteTraceLog("予期せぬエラー：", ex, "", False)
            innerret = INNERRET_FCCERT_EXCEPTION
            ret = "0000"
            ReturnWriteLine(String.Concat(innerret, ret))
        End Try
    End Sub

    ''' <summary>
    ''' Prints the result line for the calling process. When a communication error was flagged,
    ''' characters 7 and 8 are overwritten with "99", so "00000000" becomes "00000099".
    ''' </summary>
    Sub ReturnWriteLine(ByVal retstr As String)
        If is通信エラー = True Then
            Mid(retstr, 7, 2) = "99"
            Console.WriteLine(retstr)
        Else
            Console.WriteLine(retstr)
        End If
    End Sub
End Module
