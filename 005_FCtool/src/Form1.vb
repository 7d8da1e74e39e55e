' Runs as a tray icon that drives the external uploader tool for certification, contract lookup,
' data upload, backups and self-update, reading the tool's trimmed standard output as result codes
' matched with Like patterns. A System.Threading.Timer calls Timer_Tick on a pool thread every
' five minutes, menu clicks start their own threads, and the shared nowExec flag keeps these paths
' from overlapping, while ExecProcess also waits for any running copy of the tool by process name.
' Settings live in ini files that GetIniData rereads on each tick and that the settings dialog and
' each scheduled backup write back. Messages from worker threads reach the UI through Invoke with
' delegates that FCTool_init sets up, so it must run before anything is shown. The contract string
' flg_サービス契約状況 and IsDB不整合 decide which menus, dialog groups and upload steps are live.
Imports System.Reflection

Public Class Form1
    ''' <summary>
    ''' Delegate types for Control.Invoke, letting timer and worker threads create message boxes and
    ''' tray dialogs on the UI thread and wait for their result.
    ''' </summary>
    Public Delegate Function MsgBox_Delegate(ByVal msg As Object, ByVal title As String, ByVal buttons As MessageBoxButtons) As DialogResult
    Public Delegate Sub MsgBox_Fctool_Delegate(ByVal msg As String)

    Private Const FORMAT_MESSAGE_FROM_SYSTEM As Integer = &H1000
    Private Const UPLOADER_PS_NAME As String = "FCWebAccess"
    Private Const UPLOADER As String = "FCWebAccess.exe"
    Private Const INIFILE As String = "\FCtool.ini"
    Private Const INIFILE_FC As String = "\FirstCare.ini"
    Private Const DOWNLOAD_FOLDER As String = "Web_Download"
    Private Const UPDATER As String = "FCtoolUpdater.exe"
    Private Const DEF_BKUPTIME As String = "12:30"

    ''' <summary>
    ''' Today's date at DEF_BKUPTIME, computed in FCTool_init; it is the NextBkupTime default,
    ''' handed to GetIni as text and parsed back with Date.Parse, so both conversions use the
    ''' current culture.
    ''' </summary>
    Private DEF_NEXT_BKUPTIME As Date
    ''' <summary>
    ''' Scheduled backups stop once mErrCnt_BKUP reaches this count; ChangeIcon switches to the red
    ''' icon at the same value, written there as the literal 3.
    ''' </summary>
    Private Const ERRCNT_MAX_BKUP As Integer = 3

    ''' <summary>
    ''' Set for the whole of a tick, a manual send, a manual backup or a reset approval, each of
    ''' which checks it first and gives up rather than waiting. The tick and both manual runs clear
    ''' it in a Finally; the reset approval clears it itself on failure and leaves it set on success
    ''' until FCTool_init clears it.
    ''' </summary>
    Private mnowExec As Boolean      '処理中フラグ
    Public Property nowExec() As Boolean
        Get
            Return mnowExec
        End Get
        Set(value As Boolean)
            mnowExec = value
        End Set
    End Property

    Private m_設定Dlg As FCtoolDlg              '設定情報
    Private m_メールアドレス設定Dlg As Fcメールアドレス設定Dlg
    ''' <summary>
    ''' Set once アップデート確認_実行 finds a newer version; from then on Timer_Tick skips the update check.
    ''' </summary>
    Private isExistUpdate As Boolean

    Private iniVAL_isSendData As Boolean
    Private iniVAL_lastSentData As Date
    Private iniVAL_lastToolUpdate As Date
    Private m_FcToolMsg As FcToolMsg         'FC送信待ちメッセージ表示 フォーム
    Private iniVAL_bkupTime As String
    Private iniVAL_nextBkupTime As Date
    Private iniVAL_isBkupView As Boolean
    ''' <summary>
    ''' Counts failed scheduled backup steps: BKUP実行 adds one per failure, sets 99 on a 9999####
    ''' code and resets it to 0 only after an upload succeeds, and メニュー_最適化 sets 99 when there is no
    ''' contract. Exec_即時実行 restores the value it had before, so manual runs never change it.
    ''' </summary>
    Private mErrCnt_BKUP As Integer
    Private m_FcリセットDlg As FcリセットDlg
    Private m_Fc施設管理者確認Dlg As Fc施設管理者確認Dlg

    Private iniVAL_dbName As String

    Private コマンドライン As String()
    ''' <summary>
    ''' Contract flags as text, one digit per service position, taken from the first comma-separated
    ''' field of the gsv output; the "___" set before the first lookup matches none of the Is
    ''' properties because # only matches digits.
    ''' </summary>
    Private flg_サービス契約状況 As String
    ''' <summary>
    ''' True once a facility upload reports a mismatch while an おたより or ケアレポ contract exists; it
    ''' turns IsおたよりNet and IsケアレポNet off and blocks further facility uploads until FCTool_init
    ''' clears it after a reset.
    ''' </summary>
    Private IsDB不整合 As Boolean
    ''' <summary>
    ''' Text after the first 9 characters of a ufi result, later compared with the key gsv returns;
    ''' empty means no key since FCTool_init, so 契約情報の取得 uploads facility info again.
    ''' </summary>
    Private 管理情報更新キー As String

    Private 正常終了コード As String
    Private 通信エラーコード As String
    Private DBエラーコード As String

    Private ERRMSG_通信 As String
    Private ERRMSG_DB接続 As String
    Private ERRMSG_施設情報アップロード As String
    Private ERRMSG_DB不整合 As String
    Private ERRMSG_通信中 As String
    Private DB側の最新Ver As String

    ''' <summary>
    ''' Created lazily by Timer_Enabled; its callback runs on a thread-pool thread, not the UI
    ''' thread.
    ''' </summary>
    Private Timer As System.Threading.Timer
    Private mTimer_Enabled As Boolean
    Public Enum _enum_Icon状態
        通常
        エラー
    End Enum
    ''' <summary>
    ''' Held as Object and starting as Nothing, which the late-bound = in ChangeIcon treats as 通常
    ''' (0), so the designer's icon stays until the first switch to red.
    ''' </summary>
    Private mIcon状態 As Object
    Private mタイトル As String


    Private MessageBoxShow_Delegate As MsgBox_Delegate
    Private MsgBox_Fctool_Reset_Delegate As MsgBox_Fctool_Delegate
    Private MsgBox_Fctool_Show_Delegate As MsgBox_Fctool_Delegate

    ''' <summary>
    ''' Polling step and limit in milliseconds for ExecProcess; with 500 and 10000 it gives up on
    ''' the 21st wait, after about 10.5 seconds.
    ''' </summary>
    Private mプロセス待機時間_最大 As Integer
    Private mプロセス待機時間 As Integer

    ''' <summary>
    ''' Kept in a field so the named mutex taken in Is二重起動 stays owned while the process lives.
    ''' </summary>
    Private mMutex As System.Threading.Mutex
    ''' <summary>
    ''' Notification state read from the server when the mail dialog opened; the send button is
    ''' enabled for OFF only when this is True, so only a real change can be sent.
    ''' </summary>
    Private mIsメール通知 As Boolean

#Region "API"
    ' The kernel32 ini and error functions and the user32 window calls, done in managed code as Mono
    ' has no Windows DLLs. Ini files are read and written as Shift-JIS like the ANSI functions did.
    Private Shared iniエラー As Integer
    Private Shared ReadOnly iniEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    ' Index of the key's line in the section, or -1; 末尾 gets the section's last non-blank line (-1 when no section).
    Private Shared Function iniの行(lines As List(Of String), app As String, key As String, ByRef 末尾 As Integer) As Integer
        Dim inSec As Boolean = False
        末尾 = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") Then
                ' Any later header turns inSec off and a repeated header for the same section
                ' turns it on again, so all same-named sections are searched and 末尾 ends in the
                ' last one.
                inSec = String.Equals(t.TrimStart("["c).TrimEnd("]"c).Trim(), app, StringComparison.OrdinalIgnoreCase)
                If inSec Then 末尾 = i
            ElseIf inSec AndAlso t <> "" Then
                末尾 = i
                ' Split takes only the text before the first '=', so a value may itself contain
                ' '='; a line without '=' still moves 末尾.
                If t.Contains("=") AndAlso String.Equals(t.Split("="c)(0).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

    Private Shared Function iniの内容(lpFileName As String) As List(Of String)
        ' iniエラー becomes 0, or 2 for a missing file, which GetIni ignores; a missing file reads as
        ' empty instead of throwing, while other read failures still throw.
        iniエラー = If(System.IO.File.Exists(lpFileName), 0, 2)
        Return New List(Of String)(If(iniエラー = 0, System.IO.File.ReadAllLines(lpFileName, iniEnc), New String() {}))
    End Function

    ''' <summary>
    ''' Rewrites the whole file on every call: the key's line is replaced in place as key=value with
    ''' the key spelled as passed, or a new line goes after the section's last entry, creating the
    ''' file when absent. Returns 1 whenever the write completes; a failing write throws out of here
    ''' instead.
    ''' </summary>
    Shared Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = iniの内容(lpFileName)
        Dim 末尾 As Integer
        Dim i As Integer = iniの行(lines, lpAppName, lpKeyName, 末尾)
        If i >= 0 Then
            lines(i) = lpKeyName & "=" & lpString
        Else
            ' With no such section, the header is appended at the end of the file and the key goes
            ' right after it.
            If 末尾 < 0 Then lines.Add("[" & lpAppName & "]") : 末尾 = lines.Count - 1
            lines.Insert(末尾 + 1, lpKeyName & "=" & lpString)
        End If
        System.IO.File.WriteAllLines(lpFileName, lines, iniEnc)
        iniエラー = 0
        Return 1
    End Function

    Shared Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = iniの内容(lpFileName)
        Dim 末尾 As Integer
        Dim i As Integer = iniの行(lines, lpAppName, lpKeyName, 末尾)
        ' The value is everything after the first '=' on the line, trimmed, or lpDefault when the
        ' key is absent, cut to nSize - 1 characters as a Win32 buffer would; GetIni's
        ' 255-character buffer allows 254.
        Dim v As String = Strings.Left(If(i < 0, lpDefault, lines(i).Substring(lines(i).IndexOf("="c) + 1).Trim()), nSize - 1)
        ' GetIni cuts the result at this trailing null; the return counts only the characters
        ' before it, so an empty value returns 0.
        lpReturnedString = v & vbNullChar
        Return v.Length
    End Function

    ''' <summary>
    ''' Reports only iniエラー from the last ini read or write, never an operating-system error.
    ''' </summary>
    Public Shared Function GetLastError() As Integer
        Return iniエラー
    End Function

    Public Shared Function FormatMessage(ByVal dwFlags As Integer, ByRef lpSource As IntPtr, ByVal dwMessageId As Integer, ByVal dwLanguageId As Integer, ByVal lpBuffer As System.Text.StringBuilder, ByVal nSize As Integer, ByRef Arguments As IntPtr) As Integer
        ' Flags, source and language are not used; the text for the code comes from
        ' Win32Exception, appended after whatever the builder already holds, and the return is the
        ' builder's whole length.
        lpBuffer.Append(New System.ComponentModel.Win32Exception(dwMessageId).Message)
        Return lpBuffer.Length
    End Function

    ' There is no desktop window to hand the foreground to; a form's handle activates that form.
    Public Shared Function GetDesktopWindow() As Integer
        ' Control.FromHandle finds no control for a zero handle, so SetForegroundWindow returns
        ' False and SetForgroundDesktop changes nothing.
        Return 0
    End Function

    Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
        Dim c As Control = Control.FromHandle(hWnd)
        ' FindForm gives the form holding the control, so a child control's handle activates its
        ' form.
        If c IsNot Nothing Then c.FindForm().Activate()
        Return c IsNot Nothing
    End Function
#End Region

    ''' <summary>
    ''' Each Is property reads one character position of flg_サービス契約状況 with Like, where # is any
    ''' digit: for "110", IsおたよりNet and IsケアレポNet are True and Isあずけてねっと is False. The two upload
    ''' services also need IsDB不整合 False; the backup service does not.
    ''' </summary>
    Private ReadOnly Property IsおたよりNet() As Boolean
        Get
            Return flg_サービス契約状況 Like "1##*" And IsDB不整合 = False
        End Get
    End Property

    Private ReadOnly Property IsケアレポNet() As Boolean
        Get
            Return flg_サービス契約状況 Like "#1#*" And IsDB不整合 = False
        End Get
    End Property

    Private ReadOnly Property Isあずけてねっと() As Boolean
        Get
            Return flg_サービス契約状況 Like "##1*"
        End Get
    End Property

    ''' <summary>
    ''' Any text starting 000 counts, and メニュー_最適化 then stops the timer.
    ''' </summary>
    Private ReadOnly Property Is未契約() As Boolean
        Get
            Return flg_サービス契約状況 Like "000*"
        End Get
    End Property

    ''' <summary>
    ''' Any text starting 999 counts as an error; FCTool_init sets "999" after an exception.
    ''' </summary>
    Private ReadOnly Property Isエラー() As Boolean
        Get
            Return flg_サービス契約状況 Like "999*"
        End Get
    End Property

    ''' <summary>
    ''' Acts only when the value changes. Enabling calls Change(0, 300000), so the first tick runs
    ''' at once and then every 300000 ms (5 minutes); disabling stops future callbacks but does not
    ''' wait for one already running.
    ''' </summary>
    Public Property Timer_Enabled() As Boolean
        Get
            Return mTimer_Enabled
        End Get
        Set(ByVal value As Boolean)
            If mTimer_Enabled <> value Then

                '変更がある場合にタイマー開始・停止
                If Timer Is Nothing Then
                    ' Created stopped, with Infinite due time and period, so only the branch below
                    ' decides when it runs.
                    Timer = New System.Threading.Timer(AddressOf Timer_Tick, Nothing, Threading.Timeout.Infinite, Threading.Timeout.Infinite)
                End If
                If value Then
                    Timer.Change(0, 300000)         '開始：5分間隔設定
                Else
                    Timer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
                End If

                mTimer_Enabled = value
            End If

        End Set
    End Property


    ''' <summary>
    ''' Application.ThreadException sees only exceptions from UI-thread message handling; the timer
    ''' and worker threads catch their own in Try blocks.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler System.Windows.Forms.Application.ThreadException, AddressOf 未処理例外
        FCTool_init()
    End Sub

    ''' <summary>
    ''' Order matters: result codes, message texts and the Invoke delegates come first so later
    ''' steps can report; GetIniData must precede Is二重起動 because the mutex name uses the database
    ''' name; the Finally refreshes the menus and starts the timer unless the contract flags start
    ''' with 000. Rerun after a reset, it clears 管理情報更新キー, IsDB不整合 and nowExec and so forces a new
    ''' facility upload.
    ''' </summary>
    Private Sub FCTool_init()
        ' Result codes of FCWebAccess: 8 characters, success "00000000" (some followed by a space and
        ' a value); a communication error puts "99" in characters 7-8.
        正常終了コード = "00000000*"
        通信エラーコード = "######99*"
        ' Same 8-character layout: 98 in characters 7-8 is a database connection error, which
        ' 特殊エラーメッセージ出力 tests before 99.
        DBエラーコード = "######98*"
        ERRMSG_通信 = "クラウドサービスとの通信に失敗しました。"
        ERRMSG_DB接続 = "データベースに接続できませんでした。"
        ERRMSG_施設情報アップロード = "施設情報のアップロードに失敗しました。"
        ERRMSG_DB不整合 = "クラウドサービスの施設情報とデータベースが一致しません。リセットしてください。"
        ERRMSG_通信中 = "通信中です。しばらくしてから実行してください。"
        mプロセス待機時間 = 500
        mプロセス待機時間_最大 = 10000
        ' Computed here because bkuptimeToDate needs the current date: "12:30" becomes today at
        ' 12:30:00.
        DEF_NEXT_BKUPTIME = bkuptimeToDate(DEF_BKUPTIME)
        MessageBoxShow_Delegate = AddressOf MessageBoxShow
        MsgBox_Fctool_Reset_Delegate = AddressOf MsgBox_Fctool_Reset
        MsgBox_Fctool_Show_Delegate = AddressOf MsgBox_Fctool_Show
        Try
            '処理中のため、ダイアログ表示なし
            '=======================================================================
            Me.Visible = False
            Me.ShowInTaskbar = False
            Me.NotifyIcon1.Visible = False
            ' Nothing assigns Date.MinValue, meaning no successful send yet.
            iniVAL_lastSentData = Nothing
            管理情報更新キー = ""
            IsDB不整合 = False

            nowExec = False
            Timer_Enabled = False
            ' Reset before the menu call below so both service menu items stay hidden until a
            ' contract has been read.
            flg_サービス契約状況 = "___"    '初期化

            メニュー_最適化()

            GetIniData()

            ' A second process for the same database finds the mutex held and quits; End stops it
            ' at once, without running the Finally's menu refresh.
            If Is二重起動("FCTool(" & iniVAL_dbName & ")") Then
                Me.NotifyIcon1.Visible = False
                Application.Exit()
                End
            End If

            契約情報の取得()

            '#1 アップデート確認
            アップデート確認_実行()


        Catch ex As Exception
            MsgBox_Fctool("【未処理例外】" & ex.Message)
            ' Makes Isエラー True, so the Finally's menu refresh shows the contract error balloon;
            ' since 999 is not 000, the timer still starts and the next tick tries again.
            flg_サービス契約状況 = "999"

        Finally
            'メニュー状態取得とフォーム表示
            Timer_Enabled = メニュー_最適化()
            Me.NotifyIcon1.Visible = True  'タスクトレイに常駐
        End Try

    End Sub

    ''' <summary>
    ''' Rereads the send, backup and tooltip settings and the database name; Timer_Tick calls it on
    ''' every tick, so edits to the ini file take effect within five minutes. Boolean.Parse and
    ''' Date.Parse throw on text they cannot read, and the callers' Try blocks turn that into an
    ''' error balloon.
    ''' </summary>
    Public Sub GetIniData()
        'ini設定
        iniVAL_isSendData = Boolean.Parse(GetIni("FCtool", "SendProcess", "True", My.Application.Info.DirectoryPath & INIFILE))
        Me.NotifyIcon1.Text = GetIni("FCtool", "ToolText", "NoTitle", My.Application.Info.DirectoryPath & INIFILE)

        iniVAL_dbName = GetIni("MSEE", "db", "", My.Application.Info.DirectoryPath & INIFILE_FC)
        ' The balloon title follows the tooltip text, whichever way it was set.
        If Me.NotifyIcon1.Text = "NoTitle" Then Me.NotifyIcon1.Text = "FirstCare Cloud Service(" & iniVAL_dbName & ")"
        Me.NotifyIcon1.BalloonTipTitle = Me.NotifyIcon1.Text

        iniVAL_bkupTime = GetIni("FCtool", "BkupTime", DEF_BKUPTIME, My.Application.Info.DirectoryPath & INIFILE)
        ' A stored NextBkupTime overrides the default even when already past, which makes the next
        ' tick run the backup.
        iniVAL_nextBkupTime = Date.Parse(GetIni("FCtool", "NextBkupTime", DEF_NEXT_BKUPTIME, My.Application.Info.DirectoryPath & INIFILE))

        iniVAL_isBkupView = Boolean.Parse(GetIni("FCtool", "BkupView", "True", My.Application.Info.DirectoryPath & INIFILE))

    End Sub

    ''' <summary>
    ''' One tick: skip if busy, reload settings, certify and refresh contracts, check once for an
    ''' update, upload data for the upload services, then back up when due. Running on a pool
    ''' thread, it reaches the UI only through the message helpers and Invoke.
    ''' </summary>
    Private Sub Timer_Tick(state As Object)

        If nowExec Then Exit Sub

        Try
            nowExec = True

            GetIniData()

            Dim ret As String
            If iniVAL_isSendData Then
                '#2 アップロード処理--
                ret = ExecFCCert()
                ' A certification failure ends the tick at once, skipping the contract refresh,
                ' upload and backup; the Finally still clears nowExec, so the next tick tries
                ' again. When SendProcess is False no certification is done here.
                If ret Like 正常終了コード Then
                    '処理継続

                Else
                    ' A 99 code is reported here directly, so on this path 特殊エラーメッセージ出力 below only
                    ' adds the 98 case.
                    If ret Like 通信エラーコード Then
                        MsgBox_Fctool(ERRMSG_通信 & vbCrLf & "(コード:" & ret & ")")
                        Exit Sub
                    End If

                    If 特殊エラーメッセージ出力(ret) Then Exit Sub

                    MsgBox_Fctool("認証に失敗しました。" & vbCrLf & "(コード:" & ret & ")")
                    Exit Sub
                End If

            End If
            契約情報の取得()
            Timer_Enabled = メニュー_最適化()

            ' アップデート処理 starts the updater and exits the application when the updater file exists.
            If isExistUpdate = False Then アップデート確認_実行()

            Dim retUl As String
            If iniVAL_isSendData Then
                If IsおたよりNet OrElse IsケアレポNet Then
                    retUl = ExecUploader()
                    ' ExecUploader has cut the result to 8 characters, so this exact-length
                    ' pattern works, with any digits in positions 3-4. A failed upload is only
                    ' reported and the tick goes on to the backup step.
                    If retUl Like "00##0000" Then
                        '処理継続
                    Else
                        If 特殊エラーメッセージ出力(retUl) Then Exit Sub
                        MsgBox_Fctool("データの送信に失敗しました。" & vbCrLf & "(コード:" & retUl & ")")
                    End If

                End If
            End If

            '#3 BKUP処理--
            If iniVAL_nextBkupTime < Now Then
                ' Once three failures are counted, a due backup is skipped on every tick, but
                ' ChangeIcon still runs and keeps the red icon.
                If mErrCnt_BKUP < ERRCNT_MAX_BKUP Then
                    ' Certifies again before backing up, whatever SendProcess says; its result is
                    ' not checked, and BKUP実行 reports any later failure.
                    ExecFCCert()

                    If Isあずけてねっと Then
                        If BKUP実行() Then
                            ' The next run is tomorrow at the configured time however late today's
                            ' run was: with 12:30, a backup done at 23:00 sets tomorrow 12:30. On
                            ' failure the stored time stays in the past, so the next tick retries.
                            iniVAL_nextBkupTime = bkuptimeToDate(iniVAL_bkupTime).AddDays(1)
                            PutIni("FCtool", "NextBkupTime", iniVAL_nextBkupTime.ToString, My.Application.Info.DirectoryPath & INIFILE)

                            Me.NotifyIcon1.BalloonTipText = "バックアップが完了しました。"
                            Me.NotifyIcon1.Visible = True
                            ' ShowBalloonTip is marshalled to the UI thread because this code runs
                            ' on the timer thread.
                            Invoke(Sub() Me.NotifyIcon1.ShowBalloonTip(500))
                        End If
                    End If

                Else
                    ' 3回まではリトライ

                End If
                ChangeIcon()
            End If
        Catch ex As Exception
            MsgBox_Fctool("【未処理例外】" & ex.Message)
        Finally
            nowExec = False
        End Try

    End Sub

    ''' <summary>
    ''' Reads contract flags and the facility key with gsv, then uploads facility info with ufi when
    ''' no key is known yet or the server's key has changed. A ufi code with 1 in position 8 while
    ''' an upload service is contracted sets IsDB不整合 and opens the reset dialog, which stops further
    ''' uploads until a reset.
    ''' </summary>
    Private Sub 契約情報の取得()

        ' Remembered before the call so a key change reported by gsv can be detected below.
        Dim 最終の事業所管理更新キー As String = 管理情報更新キー

        'DB側のバージョン、各サービスの契約状況を取得
        Dim ret As String = ExecGetService()

        Dim retary As String()
        ' The gsv output has the form flags,key; output without a comma becomes the whole contract
        ' string, so an error code is read by the same Is patterns.
        retary = ret.Split(","c)
        If 0 < retary.Length Then
            flg_サービス契約状況 = retary(0)
            If 1 < retary.Length Then
                ' The key from gsv is taken only once a key is already known; on the first run the
                ' key comes from the ufi result below instead.
                If 最終の事業所管理更新キー <> "" Then
                    管理情報更新キー = retary(1)
                End If
            End If
        End If

        If 管理情報更新キー = "" AndAlso IsDB不整合 = False Then
            Dim retVal As String = ExecUploadFaclInfo()
            ' Any digit may sit in position 8 here; that position is tested separately below for
            ' the mismatch flag.
            If retVal Like "0000000#*" Then
                '正常終了
            Else
                If Not 特殊エラーメッセージ出力(retVal) Then MsgBox_Fctool(ERRMSG_施設情報アップロード & vbCrLf & "(コード:" & Strings.Left(retVal, 8) & ")")
            End If

            ' The Is checks here still see IsDB不整合 as False, so they depend on the contract flags
            ' alone.
            If retVal Like "#######1*" Then
                'おたより、ケアレポに契約がある場合
                If IsケアレポNet OrElse IsおたよりNet Then
                    '処理中止
                    IsDB不整合 = True
                    MsgBox_Fctool(ERRMSG_DB不整合 & vbCrLf & "(コード:" & Strings.Left(retVal, 8) & ")", True, True)
                End If
            End If

            ' Skips the 8-character code and its separator: "00000000 K1" gives "K1". A result of
            ' 8 characters or fewer leaves the key empty, so the next call uploads again.
            If 8 < retVal.Length Then 管理情報更新キー = retVal.Substring(9)
        End If

        If 最終の事業所管理更新キー <> "" Then
            ' Only a key that gsv changed since the last call triggers this second upload, whose
            ' result is handled exactly like the first one.
            If 最終の事業所管理更新キー <> 管理情報更新キー AndAlso IsDB不整合 = False Then
                Dim retVal As String = ExecUploadFaclInfo()
                If retVal Like "0000000#*" Then
                    '正常終了
                Else
                    If Not 特殊エラーメッセージ出力(retVal) Then MsgBox_Fctool(ERRMSG_施設情報アップロード & vbCrLf & "(コード:" & Strings.Left(retVal, 8) & ")")
                End If

                If retVal Like "#######1*" Then
                    'おたより、ケアレポに契約がある場合
                    If IsケアレポNet OrElse IsおたよりNet Then

                        '処理中止
                        IsDB不整合 = True
                        MsgBox_Fctool(ERRMSG_DB不整合 & vbCrLf & "(コード:" & Strings.Left(retVal, 8) & ")", True, True)

                    End If
                End If

            End If
        End If

    End Sub

    'FC 即時アップロード ============================================================================================================================
    Private Sub Exec_データを送信ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles データを送信ToolStripMenuItem.Click
        ' Runs on its own thread so the tray menu returns at once; results come back through
        ' MsgBox_Normal, which marshals to the UI thread.
        Dim ThExec As System.Threading.Thread
        ThExec = New System.Threading.Thread(AddressOf Exec_データを送信)
        ThExec.Start()
    End Sub

    ''' <summary>
    ''' User-started send: refuses while another operation runs, refreshes contracts first and
    ''' reports every outcome in a message box instead of a balloon. A DB mismatch ends it without a
    ''' message of its own.
    ''' </summary>
    Private Sub Exec_データを送信()

        If nowExec Then
            MsgBox_Normal(ERRMSG_通信中)
            Exit Sub
        End If
        nowExec = True

        Try
            契約情報の取得()
            Timer_Enabled = メニュー_最適化()

            If IsDB不整合 Then
                nowExec = False
                Exit Sub
            End If

            Dim ret As String

            ret = ExecUploader()

            If ret Like "00##0000" Then
                MsgBox_Normal("送信を正常終了しました。")
            Else
                If 特殊エラーメッセージ出力(ret, en_MSG種類.MsgBox_Normal) Then
                Else
                    MsgBox_Normal("データの送信に失敗しました。" & vbCrLf & "(コード:" & ret & ")")
                End If
            End If

        Catch ex As Exception
            MsgBox_Normal("【未処理例外】" & ex.Message)
        Finally
            nowExec = False
        End Try

    End Sub

    ''' <summary>
    ''' The confirmation runs on the UI thread before the worker thread starts.
    ''' </summary>
    Private Sub 即時実行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 即時実行ToolStripMenuItem.Click
        If Windows.Forms.DialogResult.Yes <> MsgBox_Normal("あずけてねっとの即時実行を行います" & vbCrLf & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo) Then
            Exit Sub
        End If

        Dim ThExec As System.Threading.Thread
        ThExec = New System.Threading.Thread(AddressOf Exec_即時実行)
        ThExec.Start()
    End Sub

    ''' <summary>
    ''' Manual backup: the count is saved before and restored in the Finally, so neither failures, a
    ''' 99 stop nor a success reset affect scheduled backups, and the next scheduled time is left
    ''' alone. Passing True makes BKUP実行 repeat any failure text in a message box.
    ''' </summary>
    Private Sub Exec_即時実行()

        If nowExec Then
            MsgBox_Normal(ERRMSG_通信中)
            Exit Sub
        End If
        nowExec = True


        Dim lErrcnt As Integer = mErrCnt_BKUP
        Try
            If BKUP実行(True) Then
                Me.NotifyIcon1.BalloonTipText = "バックアップが完了しました。"
                Me.NotifyIcon1.Visible = True
                Invoke(Sub() Me.NotifyIcon1.ShowBalloonTip(500))
            End If

        Catch ex As Exception
            MsgBox_Fctool("【未処理例外】" & ex.Message)
        Finally
            mErrCnt_BKUP = lErrcnt
            nowExec = False
        End Try
    End Sub

    '設定ダイアログ制御 =========================================================================================================
    Private Sub 設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設定ToolStripMenuItem.Click

        ' Only one settings dialog at a time: a second click focuses the open one.
        If m_設定Dlg Is Nothing OrElse m_設定Dlg.IsDisposed Then
            m_設定Dlg = createFCtoolDlg()
        Else
            m_設定Dlg.Focus()
            Exit Sub
        End If

        m_設定Dlg.CBUploadProcess.Checked = iniVAL_isSendData

        m_設定Dlg.StartPosition = FormStartPosition.CenterScreen

        m_設定Dlg.Chk処理画面表示.Checked = iniVAL_isBkupView
        ' Setting this value fires the ValueChanged handler, which rewrites Txt次回実行日時 to the next
        ' occurrence, so the stored next run time has to be written after it, as the next line
        ' does.
        m_設定Dlg.DTPバックアップ時刻.Value = bkuptimeToDate(iniVAL_bkupTime)
        m_設定Dlg.Txt次回実行日時.Text = iniVAL_nextBkupTime.ToString("yyyy-MM-dd HH:mm:ss")
        ' Stays read-only until a double-click and confirmation in dlgTxt次回実行日時_DoubleClick.
        m_設定Dlg.Txt次回実行日時.ReadOnly = True

        m_設定Dlg.Lblおたより.Enabled = IsおたよりNet
        m_設定Dlg.Lblケアレポ.Enabled = IsケアレポNet
        m_設定Dlg.Lblバックアップ.Enabled = Isあずけてねっと

        ' Blocks until the dialog closes; settings reach the ini only through dlgOK_Button_Click.
        Dim ret As Integer = m_設定Dlg.ShowDialog
        m_設定Dlg.Dispose()

    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem.Click
        ' Quitting is refused while an operation is running; End then stops the process at once.
        Dim ret As MsgBoxResult = MsgBox_Normal("終了しますか？", MessageBoxButtons.YesNo)
        If ret = MsgBoxResult.Yes Then
            If nowExec Then
                MsgBox_Normal("処理中です。")
                Exit Sub
            End If
            NotifyIcon1.Visible = False
            Application.Exit()
            End
        End If

    End Sub

    ''' <summary>
    ''' Returns whether the timer should run: False only when the contract flags start with 000.
    ''' Menu items are shown and enabled per service, and the icon is refreshed from the backup
    ''' count.
    ''' </summary>
    Private Function メニュー_最適化() As Boolean
        Dim retVal As Boolean = True
        If Is未契約 Then
            ' Counts as 99 failures, which stops scheduled backups and makes ChangeIcon show the
            ' red icon; the message below also opens the message window.
            mErrCnt_BKUP = "99"
            MsgBox_Fctool("契約情報がありません。FCToolを停止します。", True)
            retVal = False
        End If
        If Isエラー Then
            MsgBox_Fctool("契約情報の取得時にエラーが発生しました。")
        End If

        If IsおたよりNet OrElse IsケアレポNet Then
            データを送信ToolStripMenuItem.Visible = True
            データを送信ToolStripMenuItem.Enabled = True
        Else
            データを送信ToolStripMenuItem.Visible = False
            データを送信ToolStripMenuItem.Enabled = False
        End If

        If Isあずけてねっと Then
            即時実行ToolStripMenuItem.Visible = True
            即時実行ToolStripMenuItem.Enabled = True
        Else
            即時実行ToolStripMenuItem.Visible = False
            即時実行ToolStripMenuItem.Enabled = False
        End If

        ChangeIcon()
        Return retVal
    End Function

    ''' <summary>
    ''' Loads an icon only when the state crosses the threshold, not on every call: the normal icon
    ''' below 3 failures, the red one from 3 on.
    ''' </summary>
    Private Sub ChangeIcon()
        Dim myAssembly As [Assembly] = [Assembly].GetExecutingAssembly()
        If mErrCnt_BKUP < 3 Then
            If mIcon状態 = _enum_Icon状態.エラー Then
                mIcon状態 = _enum_Icon状態.通常
                NotifyIcon1.Icon = New System.Drawing.Icon(myAssembly.GetManifestResourceStream("FCtool.bee_16nn.ico"))
            End If
        Else
            If mIcon状態 = _enum_Icon状態.通常 Then
                mIcon状態 = _enum_Icon状態.エラー
                NotifyIcon1.Icon = New System.Drawing.Icon(myAssembly.GetManifestResourceStream("FCtool.bee_red16.ico"))
            End If
        End If
    End Sub

    Public ReadOnly Property タイトル As String
        Get
            If mタイトル = "" Then
                mタイトル = タイトルToolStripMenuItem.Text
                タイトルToolStripMenuItem.Text = ""
            End If
            Return mタイトル
        End Get
    End Property


    ''' <summary>
    ''' Left clicks open the tray menu too; any click then raises the open dialogs so they are not
    ''' left behind other windows, ignoring errors from dialogs closing meanwhile.
    ''' </summary>
    Private Sub NotifyIcon1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim t As Type = NotifyIcon1.GetType()
            ' Calls NotifyIcon's non-public ShowContextMenu, so a left click opens the same menu
            ' as a right click; Mono's NotifyIcon has no such method, so the menu is shown at the cursor.
            Dim mi As MethodInfo = t.GetMethod("ShowContextMenu", BindingFlags.Instance Or BindingFlags.NonPublic)
            If mi Is Nothing Then ContextMenuStrip1.Show(Cursor.Position) Else mi.Invoke(NotifyIcon1, Nothing)
        End If
        Try
            If m_設定Dlg IsNot Nothing AndAlso Not m_設定Dlg.IsDisposed Then
                m_設定Dlg.BringToFront()
            End If
            'その他ボタン
            If m_FcToolMsg IsNot Nothing AndAlso Not m_FcToolMsg.IsDisposed Then
                m_FcToolMsg.BringToFront()
            End If
            If m_FcリセットDlg IsNot Nothing AndAlso Not m_FcリセットDlg.IsDisposed Then
                m_FcリセットDlg.BringToFront()
            End If
            If m_Fc施設管理者確認Dlg IsNot Nothing AndAlso Not m_Fc施設管理者確認Dlg.IsDisposed Then
                m_Fc施設管理者確認Dlg.BringToFront()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        NotifyIcon1.Visible = False
    End Sub

    ''' <summary>
    ''' A user close only hides the form back to the tray; other close reasons, such as
    ''' Application.Exit, go ahead.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
            NotifyIcon1.Visible = True
            NotifyIcon1.ShowBalloonTip(500)
        End If
    End Sub

    ''' <summary>
    ''' Any key pressed while the menu is open closes it.
    ''' </summary>
    Private Sub ContextMenuStrip1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles ContextMenuStrip1.PreviewKeyDown
        Call SetForgroundDesktop()
        ContextMenuStrip1.Close()
    End Sub
    ''' <summary>
    ''' Attached to each dialog's FormClosed by the methods that create the dialogs.
    ''' </summary>
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs)
        Call SetForgroundDesktop()

    End Sub
    Private Sub SetForgroundDesktop()
        SetForegroundWindow(GetDesktopWindow())
    End Sub

    Public Function MessageBoxShow(msg As String, title As String, buttons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(Me, msg, title, buttons)
    End Function
    ''' <summary>
    ''' Invoke runs the box on the UI thread and blocks the caller until it closes, from any thread;
    ''' it needs MessageBoxShow_Delegate from FCTool_init and a created form handle.
    ''' </summary>
    Public Function MsgBox_Normal(ByVal msg As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK) As DialogResult

        Dim ret As Object = Invoke(MessageBoxShow_Delegate, msg, "FirstCare Cloud Service", buttons)
        SetForgroundDesktop()
        Return ret
    End Function

    ''' <summary>
    ''' Chooses how 特殊エラーメッセージ出力 reports: balloon only, message box, or balloon plus message window.
    ''' </summary>
    Public Enum en_MSG種類
        MsgBox_Fctool = 0       '画面・通知
        MsgBox_Normal = 1       'メッセージボックス
        MsgBox_Fctool_Show = 2  '通知
    End Enum

    ''' <summary>
    ''' Every call updates and shows the tray balloon; 強制表示 also opens a window through Invoke, the
    ''' reset dialog when リセット表示 is set and the message log otherwise, so it can be called from any
    ''' thread.
    ''' </summary>
    Public Sub MsgBox_Fctool(ByVal msg As String, Optional ByVal 強制表示 As Boolean = False, Optional ByVal リセット表示 As Boolean = False)

        NotifyIcon1.BalloonTipText = msg
        NotifyIcon1.Visible = True
        ' on the UI thread: Mono paints a balloon on the thread that shows it; a tick's message after the form is gone shows none
        If IsHandleCreated Then Invoke(Sub() NotifyIcon1.ShowBalloonTip(500))

        If 強制表示 Then
            If リセット表示 Then
                Invoke(MsgBox_Fctool_Reset_Delegate, msg)
            Else
                Invoke(MsgBox_Fctool_Show_Delegate, msg)
            End If
        End If

    End Sub

    Public Sub MsgBox_Fctool_Show(ByVal msg As String)

        If (m_FcToolMsg Is Nothing OrElse m_FcToolMsg.IsDisposed) Then
            m_FcToolMsg = New FcToolMsg(Me.NotifyIcon1.Text)
            m_FcToolMsg.Show()
        End If

        ' The newest message goes on top with a MM/dd HH:mm:ss stamp; one window collects all
        ' messages until it is closed.
        m_FcToolMsg.TxtErrMsg.Text = Now.ToString("MM/dd HH:mm:ss") & "　：" & msg & vbCrLf & m_FcToolMsg.TxtErrMsg.Text
        _DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True only for a 98 or 99 result code after showing its own message, so callers fall
    ''' back to their generic text only on False. 98 is tested first, and the message keeps the
    ''' first 8 characters: "00000199 x" reports the communication error with code 00000199.
    ''' </summary>
    Private Function 特殊エラーメッセージ出力(エラーコード As String, Optional ByVal MSG種類 As en_MSG種類 = en_MSG種類.MsgBox_Fctool) As Boolean
        Dim メッセージ As String = ""
        If エラーコード Like DBエラーコード Then
            メッセージ = ERRMSG_DB接続 & vbCrLf & "(コード:" & Strings.Left(エラーコード, 8) & ")"
        ElseIf エラーコード Like 通信エラーコード Then
            メッセージ = ERRMSG_通信 & vbCrLf & "(コード:" & Strings.Left(エラーコード, 8) & ")"
        End If
        If メッセージ = "" Then Return False

        Select Case MSG種類
            Case en_MSG種類.MsgBox_Fctool
                MsgBox_Fctool(メッセージ)
            Case en_MSG種類.MsgBox_Normal
                MsgBox_Normal(メッセージ)
            Case en_MSG種類.MsgBox_Fctool_Show
                MsgBox_Fctool(メッセージ, True)
        End Select
        Return True

    End Function

    Public Sub MsgBox_Fctool_Reset(ByVal msg As String)

        ' Created once while open, so repeated mismatch reports neither stack dialogs nor add the
        ' handlers again.
        If m_FcリセットDlg Is Nothing OrElse m_FcリセットDlg.IsDisposed Then
            m_FcリセットDlg = New FcリセットDlg(Me.NotifyIcon1.Text)
            With m_FcリセットDlg
                AddHandler .Btnリセット.Click, AddressOf dlgbtnリセット_Click
                AddHandler .FormClosed, AddressOf Form_Closed

                .Show()

            End With
        End If

        _DoEvents()
    End Sub

    ''' <summary>
    ''' Opens the administrator check modally over the reset dialog; only an OK result, set by
    ''' dlgbtnリセット承認_Click after a successful reset, closes both and reruns FCTool_init. A cancelled
    ''' check keeps the same dialog object, so its handlers are not added twice.
    ''' </summary>
    Private Sub dlgbtnリセット_Click(sender As Object, e As EventArgs)

        With m_FcリセットDlg
            If m_Fc施設管理者確認Dlg Is Nothing OrElse m_Fc施設管理者確認Dlg.IsDisposed Then
                m_Fc施設管理者確認Dlg = New Fc施設管理者確認Dlg
                AddHandler m_Fc施設管理者確認Dlg.Btnリセット承認.Click, AddressOf dlgbtnリセット承認_Click
                AddHandler m_Fc施設管理者確認Dlg.FormClosed, AddressOf Form_Closed

            End If
            If m_Fc施設管理者確認Dlg.ShowDialog(m_FcリセットDlg) = Windows.Forms.DialogResult.OK Then
                m_Fc施設管理者確認Dlg.Dispose()
                m_FcリセットDlg.Close()
                m_FcリセットDlg.Dispose()

                MsgBox_Normal("リセットが完了しました。続けて初回のデータ送信を開始します。")
                FCTool_init()

                ' After FCTool_init this is True only when the new contract flags do not start
                ' with 000.
                If Timer_Enabled Then
                    MsgBox_Fctool("クラウドサービス利用の準備ができました。")
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the form waits while the del command runs. Only an exact 00000000
    ''' is success; then nowExec stays set until FCTool_init in dlgbtnリセット_Click clears it.
    ''' 8-character codes ending 9901 or 9902 get the wrong-credential message.
    ''' </summary>
    Private Sub dlgbtnリセット承認_Click(sender As Object, e As EventArgs)
        With m_Fc施設管理者確認Dlg
            Dim ユーザID As String
            Dim ユーザPass As String
            Dim retVal As String

            ' Disabled during the attempt so it cannot be clicked twice, and enabled again on
            ' every path.
            .Btnリセット承認.Enabled = False
            If nowExec Then
                MsgBox_Normal(ERRMSG_通信中)
                .Btnリセット承認.Enabled = True
                Exit Sub
            End If
            nowExec = True

            ユーザID = .TxtユーザID.Text
            ユーザPass = .Txtパスワード.Text

            retVal = ExecFcWebReset(ユーザID, ユーザPass)

            If retVal Like "00000000" Then
                IsDB不整合 = False
                ' ends its ShowDialog, after which dlgbtnリセット_Click ends both dialogs: Mono never ended the loop of a dialog disposed inside it
                .DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                If retVal Like "####9901" OrElse retVal Like "####9902" Then
                    MsgBox_Normal("施設管理者のユーザIDもしくは、パスワードが正しくありません。：エラーコード（" & retVal & ")")
                Else
                    If 特殊エラーメッセージ出力(retVal, en_MSG種類.MsgBox_Normal) Then
                    Else
                        MsgBox_Normal("リセットに失敗しました。：エラーコード（" & retVal & ")")
                    End If
                End If
                nowExec = False
            End If

            .Btnリセット承認.Enabled = True
        End With
    End Sub

    '#2 アップロード
    Private Function ExecUploader() As String
        ' Sends the pnn command and returns at most the first 8 characters. Only a code with 1 in
        ' position 4, matching 00#10000, records the send time: 00010000 does, while 00000000
        ' passes Timer_Tick's success test without recording it.
        Dim Result_Code As String
        Dim 最終データ送信日時 As Date
        Dim cmdArg As String = ""

        '実行時間を記録
        最終データ送信日時 = Now

        cmdArg = "pnn"

        Result_Code = ExecFcWebAccess(cmdArg)

        If Result_Code.Length > 8 Then Result_Code = Result_Code.Substring(0, 8)
        If Result_Code Like "00#10000" Then
            iniVAL_lastSentData = 最終データ送信日時
            '発行処理成功
        End If

        If Result_Code Like "001#0000" Then
            '事業所登録を解除された場合：
        End If

        If Result_Code Like "17##0000" Then
            'クラウドサーバーの通信が不調でした場合、エラー
        End If

        Return Result_Code
    End Function

    Public Function ExecFCCert(Optional ByVal i事業所番号 As String = "", Optional ByVal iクラウドID As String = "") As String
        Dim cmdArg As String = ""
        'デフォルトの場合：引数を不要とする
        If i事業所番号 = "" OrElse iクラウドID = "" Then
            ' Without both values the command carries no arguments; with both, each is wrapped in
            ' double quotes.
            cmdArg = "fcc "
        Else
            cmdArg = "fcc """ & i事業所番号 & """ """ & iクラウドID & """"
        End If

        '認証メソッド実行
        Return ExecFcWebAccess(cmdArg)

    End Function

    'メール設定時　画面表示用の現在設定されているメールアドレス取得
    Public Function ExecGetMailAddress() As String
        ' The result has the form flag,address and is split by createFcメール設定Dlg.
        Return ExecFcWebAccess("gma ")
    End Function


    ''' <summary>
    ''' The ufi result is an 8-character code, and the text after position 9 becomes the facility
    ''' key in 契約情報の取得.
    ''' </summary>
    Public Function ExecUploadFaclInfo() As String
        Return ExecFcWebAccess("ufi ")
    End Function

    Public Function ExecFcWebReset(ByVal i管理者ID As String, ByVal i管理者PW As String) As String

        ' The credentials go on the command line, each in double quotes; dlgbtnリセット承認_Click reads
        ' the code.
        Return ExecFcWebAccess("del """ & i管理者ID & """ """ & i管理者PW & """")
    End Function


    Private Function ExecUploadModule(latestVersionNumber As String) As String
        ' Sends this program's version; アップデート確認_実行 reads from the result whether a newer one
        ' exists.
        Dim cmdArg As String = "gum " & latestVersionNumber

        Return ExecFcWebAccess(cmdArg)

    End Function

    'メール通知設定更新実行
    Public Function ExecProvEntryMailAddress(ByVal iメール通知 As String, ByVal iメールアドレス As String) As String
        ' Flag 1 with an address turns notification on, flag 2 with an empty address turns it off,
        ' as dlg_fm_BtnProvEntryMail_Click builds them.
        Return ExecFcWebAccess("pem """ & iメール通知 & """ """ & iメールアドレス & """")
    End Function


    Private Function ExecMakeBkup(isBkupView As Boolean) As String
        Dim cmdArg As String = ""
        ' The last argument is 1 when iniVAL_isBkupView is True, else 0; BKUP実行 takes the created
        ' file's path from the text after the code.
        If iniVAL_isBkupView Then
            cmdArg = "mbk ""*"" ""1"""
        Else
            cmdArg = "mbk ""*"" ""0"""
        End If

        Return ExecFcWebAccess(cmdArg)
    End Function

    Private Function ExecUploadBkup(filename As String, isBkupView As Boolean) As String
        Dim cmdArg As String = ""
        ' Uploads the file named in the ExecMakeBkup result, with the same 1 or 0 flag from
        ' iniVAL_isBkupView.
        If iniVAL_isBkupView Then
            cmdArg = "ubk """ & filename & """ ""1"""
        Else
            cmdArg = "ubk """ & filename & """ ""0"""
        End If

        Return ExecFcWebAccess(cmdArg)
    End Function

    ''' <summary>
    ''' The result holds the contract flags, then a comma and the facility key.
    ''' </summary>
    Private Function ExecGetService() As String
        Dim cmdArg As String = "gsv "
        Return ExecFcWebAccess(cmdArg)
    End Function

    ''' <summary>
    ''' Starts UPLOADER by file name, reads its standard output to the end, which waits until the
    ''' tool closes it, and returns the text trimmed. StandardOutput is read whatever the arguments
    ''' say, so callers must keep redirectStandardOutput True and useShellExecute False.
    ''' </summary>
    Public Function ExecFcWebAccess(arguments As String, Optional ByVal createNoWindow As Boolean = True, Optional ByVal useShellExecute As Boolean = False, Optional ByVal redirectStandardOutput As Boolean = True) As String
        Dim retVal As String
        Dim psInfo As New ProcessStartInfo()

        psInfo.FileName = UPLOADER
        psInfo.CreateNoWindow = createNoWindow
        psInfo.UseShellExecute = useShellExecute
        psInfo.RedirectStandardOutput = redirectStandardOutput
        psInfo.Arguments = arguments

        ' ExecProcess first waits for any other running copy and throws after about 10 seconds.
        Dim ps As Process = ExecProcess(psInfo, UPLOADER_PS_NAME)
        retVal = ps.StandardOutput.ReadToEnd()

        ps.Dispose()
        ' Turns CR CR LF into LF: "00000000\r\r\n" becomes "00000000\n", and Trim then leaves
        ' "00000000".
        retVal = retVal.Replace(vbCr & vbCrLf, vbLf)
        Return retVal.Trim
    End Function

    ''' <summary>
    ''' Polls every 500 ms while a process named psName exists, calling Application.DoEvents between
    ''' sleeps, and throws once the wait passes 10000 ms; only then is the new process started.
    ''' </summary>
    Function ExecProcess(ByRef psInfo As ProcessStartInfo, Optional ByVal psName As String = UPLOADER_PS_NAME)
        Dim wkCount As Integer
        wkCount = 0
        Do While Not CheckProcess(psName)
            wkCount = wkCount + 1
            System.Threading.Thread.Sleep(mプロセス待機時間)
            Application.DoEvents()
            ' wkCount * 500 first exceeds 10000 when wkCount is 21.
            If wkCount * mプロセス待機時間 > mプロセス待機時間_最大 Then
                Throw New System.Exception("「" & psName & "」が実行中のため、処理を継続できませんでした。")
            End If

        Loop
        Return Process.Start(psInfo)

    End Function

    ''' <summary>
    ''' Returns True when no process of that name is running, so ExecProcess keeps waiting while it
    ''' returns False; the name comparison is exact and case-sensitive.
    ''' </summary>
    Function CheckProcess(Optional ByVal psName As String = UPLOADER_PS_NAME)
        ' Only processes of that name are listed: under Mono reading the name of a process that has
        ' just exited throws.
        Dim ps() As Process = System.Diagnostics.Process.GetProcessesByName(psName)
        Dim p As Process
        For Each p In ps
            If p.ProcessName = psName Then
                Return False
            End If
        Next

        Return True
    End Function


    Public Sub _DoEvents()
        Application.DoEvents()
    End Sub

    Public Sub 未処理例外(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        'キャッチした例外はeから取得できる
        Dim ex As Exception = e.Exception
        If ex IsNot Nothing Then
            MsgBox_Fctool("【未処理例外】" & ex.Message)
        End If
    End Sub

    Public Function Is二重起動(システム名 As String) As Boolean
        mMutex = New Threading.Mutex(False, システム名)
        ' WaitOne(0) tries to take the named mutex without waiting; False means another holder for
        ' the same database has it.
        If mMutex.WaitOne(0, False) = False Then
            Return True
        End If
        Return False
    End Function

    Public Sub スタートアップから削除()
        ' The shortcut name is the mutex name plus .lnk, so each database has its own startup
        ' entry.
        Dim linkfile As String = "FCTool(" & iniVAL_dbName & ").lnk"
        Dim linkfilepath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\" & linkfile
        If System.IO.File.Exists(linkfilepath) Then
            If Windows.Forms.DialogResult.Yes = MsgBox_Normal(linkfile & "を" & vbCrLf & vbCrLf & "スタートアップから削除しますか？" & vbCrLf & vbCrLf & "※再登録はTelmeVikの認証画面から行ってください。", MessageBoxButtons.YesNo) Then
                System.IO.File.Delete(linkfilepath)
            End If
        End If
    End Sub


    Private Sub アップデート確認_実行()
        Dim Result_Code As String = ExecUploadModule(My.Application.Info.Version.ToString)
        ' Position 3 of the code is 1 when a newer version exists, followed by a space and a
        ' dotted version, which is stored and the update starts without asking.
        If Result_Code Like "##1##### *.*" Then
            DB側の最新Ver = Result_Code.Substring(9)
            isExistUpdate = True
            アップデート処理(True)

        End If
    End Sub

    ''' <summary>
    ''' Starts the updater from the download folder, passing the download folder and the program
    ''' folder as quoted arguments, hides the tray icon and asks the application to exit. Without
    ''' the updater file it only says so and keeps running, and isExistUpdate stays True so ticks do
    ''' not check again.
    ''' </summary>
    Private Sub アップデート処理(Optional ByVal Is確認なし As Boolean = False)
        Dim updater As String = My.Application.Info.DirectoryPath & "\" & DOWNLOAD_FOLDER & "\" & UPDATER
        Dim appCmd As String = """" & updater & """ """ & My.Application.Info.DirectoryPath & "\" & DOWNLOAD_FOLDER & """ """ & My.Application.Info.DirectoryPath & """"

        If Is確認なし OrElse Windows.Forms.DialogResult.Yes = MsgBox_Normal("FirstCare Cloud Serviceのアップデートを行いますか？", MessageBoxButtons.YesNo) Then
            If System.IO.File.Exists(updater) Then
                Me.NotifyIcon1.Visible = False
                Shell(appCmd, AppWinStyle.MinimizedFocus, False)
                Windows.Forms.Application.Exit()
            Else
                MsgBox_Normal("アップデート対象ファイルがありません")
            End If
        End If
    End Sub


    ''' <summary>
    ''' The handlers wired here read m_設定Dlg rather than sender, so the caller must store the dialog
    ''' there before showing it. Each group is enabled only for its contracted services.
    ''' </summary>
    Private Function createFCtoolDlg() As FCtoolDlg
        Dim dlg As New FCtoolDlg
        With dlg
            AddHandler .OK_Button.Click, AddressOf dlgOK_Button_Click
            AddHandler .Cancel_Button.Click, AddressOf dlgCancel_Button_Click
            AddHandler .DTPバックアップ時刻.ValueChanged, AddressOf dlgDTPバックアップ時刻_ValueChanged
            AddHandler .Txt次回実行日時.DoubleClick, AddressOf dlgTxt次回実行日時_DoubleClick
            AddHandler .BtnMailConfig.Click, AddressOf dlgBtnMailConfig_Button_Click
            AddHandler .FormClosed, AddressOf Form_Closed


            'アップロードフレーム
            If IsおたよりNet OrElse IsケアレポNet Then
                .Grpアップロード.Enabled = True
            Else
                .Grpアップロード.Enabled = False
            End If

            'あずけてねっとフレーム
            If Isあずけてねっと Then
                .Grpバックアップ.Enabled = True
            Else
                .Grpバックアップ.Enabled = False
            End If
        End With
        Return dlg
    End Function

    ''' <summary>
    ''' Checks the next run time only when the backup group is enabled: it must parse and not lie in
    ''' the past, otherwise nothing is saved. Then all four settings are written to the ini and
    ''' DialogResult OK ends ShowDialog.
    ''' </summary>
    Private Sub dlgOK_Button_Click(sender As Object, e As EventArgs)
        If m_設定Dlg.Grpバックアップ.Enabled Then
            Dim wkNextBkup As Date
            If (Date.TryParse(m_設定Dlg.Txt次回実行日時.Text, wkNextBkup) = False) Then
                MsgBox_Normal("次回実行日時の形式が正しくありません。" & vbCrLf & vbCrLf & "例）2011-04-01 12:30")
                Exit Sub
            End If
            If wkNextBkup < Now Then
                MsgBox_Normal("次回実行日時に過去の日付が設定されています。")
                Exit Sub
            End If
        End If

        iniVAL_isSendData = m_設定Dlg.CBUploadProcess.Checked
        PutIni("FCtool", "SendProcess", iniVAL_isSendData.ToString, My.Application.Info.DirectoryPath & INIFILE)

        ' Stored as H:mm, for example 9:05, which bkuptimeToDate accepts.
        iniVAL_bkupTime = m_設定Dlg.DTPバックアップ時刻.Value.Hour & ":" & m_設定Dlg.DTPバックアップ時刻.Value.Minute.ToString("00")
        iniVAL_nextBkupTime = Date.Parse(m_設定Dlg.Txt次回実行日時.Text.Trim())

        iniVAL_isBkupView = m_設定Dlg.Chk処理画面表示.Checked
        PutIni("FCtool", "NextBkupTime", iniVAL_nextBkupTime.ToString, My.Application.Info.DirectoryPath & INIFILE)
        PutIni("FCtool", "BkupTime", iniVAL_bkupTime.ToString, My.Application.Info.DirectoryPath & INIFILE)
        PutIni("FCtool", "BkupView", iniVAL_isBkupView.ToString, My.Application.Info.DirectoryPath & INIFILE)

        m_設定Dlg.DialogResult = System.Windows.Forms.DialogResult.OK
        m_設定Dlg.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing anything, so the ini keeps its old values.
    ''' </summary>
    Private Sub dlgCancel_Button_Click(sender As Object, e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        m_設定Dlg.Close()
    End Sub

    Private Sub dlgDTPバックアップ時刻_ValueChanged(sender As Object, e As EventArgs)
        ' Next occurrence of the chosen time, at 0 seconds: at 14:00, picking 12:30 gives tomorrow
        ' 12:30:00 and picking 15:00 gives today 15:00:00.
        Dim wkDate As New DateTime(Now.Year, Now.Month, Now.Day, m_設定Dlg.DTPバックアップ時刻.Value.Hour, m_設定Dlg.DTPバックアップ時刻.Value.Minute, 0)

        If wkDate < Now Then
            wkDate = wkDate.AddDays(1)
        End If

        m_設定Dlg.Txt次回実行日時.Text = wkDate.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    ''' <summary>
    ''' A directly typed time is checked only on OK, by dlgOK_Button_Click.
    ''' </summary>
    Private Sub dlgTxt次回実行日時_DoubleClick(sender As Object, e As EventArgs)
        Dim ret As DialogResult = MsgBox_Normal("次回実行日時を直接入力しますか？", MessageBoxButtons.YesNo)
        If ret = Windows.Forms.DialogResult.Yes Then
            m_設定Dlg.Txt次回実行日時.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the current setting with gma before building the dialog; a 98 or 99 code shows a box
    ''' and returns Nothing. A "1,address" result checks ON and fills both address boxes, any other
    ''' two-part result checks OFF, and output with another number of parts leaves both unchecked.
    ''' </summary>
    Private Function createFcメール設定Dlg() As Fcメールアドレス設定Dlg
        Dim dlg As New Fcメールアドレス設定Dlg

        Dim ret As String = ExecGetMailAddress()

        If 特殊エラーメッセージ出力(ret, en_MSG種類.MsgBox_Normal) Then
            Return Nothing
        End If
        Dim arrRet As String() = Split(ret, ",")

        With dlg
            If arrRet.Length = 2 Then
                If arrRet(0) = "1" Then
                    'Enabled 有効
                    .lblメール通知.Text = "通知する"
                    .RdoSendMail_ON.Checked = True
                    .lblメールアドレス.Text = arrRet(1)
                    .txtメールアドレス1.Text = arrRet(1)
                    .txtメールアドレス2.Text = arrRet(1)
                    mIsメール通知 = True
                Else
                    'Disabled 無効
                    .lblメール通知.Text = "停止"
                    .RdoSendMail_OFF.Checked = True
                    .txtメールアドレス1.Enabled = False
                    .txtメールアドレス2.Enabled = False
                    mIsメール通知 = False
                End If
            End If

            AddHandler .BtnProvEntryMailAddress.Click, AddressOf dlg_fm_BtnProvEntryMail_Click
            AddHandler .Cancel_Button.Click, AddressOf dlg_fm_Cancel_Button_Click

            AddHandler .RdoSendMail_ON.CheckedChanged, AddressOf dlg_fm_RdoSendMail_CheckedChanged
            AddHandler .RdoSendMail_OFF.CheckedChanged, AddressOf dlg_fm_RdoSendMail_CheckedChanged
            AddHandler .txtメールアドレス1.TextChanged, AddressOf dlg_fm_txtメールアドレス_TextChanged
            AddHandler .txtメールアドレス2.TextChanged, AddressOf dlg_fm_txtメールアドレス_TextChanged

            AddHandler .FormClosed, AddressOf Form_Closed

        End With
        Return dlg
    End Function

    ''' <summary>
    ''' Refuses while another operation runs, and disables the settings dialog while the mail dialog
    ''' runs modally over it.
    ''' </summary>
    Private Sub dlgBtnMailConfig_Button_Click(sender As Object, e As EventArgs)

        If nowExec Then
            MsgBox_Normal(ERRMSG_通信中)
            Exit Sub
        End If

        With m_設定Dlg
            .Enabled = False

            If m_メールアドレス設定Dlg Is Nothing OrElse m_メールアドレス設定Dlg.IsDisposed Then
                m_メールアドレス設定Dlg = createFcメール設定Dlg()
                If m_メールアドレス設定Dlg Is Nothing Then
                    '取得に失敗した場合
                    .Enabled = True
                    Exit Sub
                End If

                ' Run before ShowDialog so the dialog opens with the right height and button
                ' state.
                dlg_fm_SubCheckBtnProvEntryMail()
            Else
                m_メールアドレス設定Dlg.Focus()
                Exit Sub
            End If

            ' The mail dialog is disposed after it closes, so the next click builds a new one and
            ' reads gma again.
            m_メールアドレス設定Dlg.ShowDialog(m_設定Dlg)
            m_設定Dlg.Enabled = True
            m_メールアドレス設定Dlg.Dispose()

        End With

    End Sub

    Private Sub dlg_fm_Cancel_Button_Click(sender As Object, e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        m_メールアドレス設定Dlg.Close()
    End Sub

    Private Sub dlg_fm_RdoSendMail_CheckedChanged(sender As Object, e As EventArgs)
        With m_メールアドレス設定Dlg

            dlg_fm_SubCheckBtnProvEntryMail()

        End With
    End Sub

    Private Sub dlg_fm_txtメールアドレス_TextChanged(sender As Object, e As EventArgs)
        dlg_fm_SubCheckBtnProvEntryMail()

    End Sub

    ''' <summary>
    ''' Sizes the dialog for the chosen mode, taller when ON to show the address boxes, and enables
    ''' the send button only for a real change: ON needs both boxes equal, different from the
    ''' current address and passing Isメールアドレスチェック; OFF needs notification to be on now. Example:
    ''' with current address a@b and a@b typed in both boxes the button stays disabled.
    ''' </summary>
    Private Sub dlg_fm_SubCheckBtnProvEntryMail()
        With m_メールアドレス設定Dlg

            m_メールアドレス設定Dlg.txtメールアドレス1.Enabled = .RdoSendMail_ON.Checked
            m_メールアドレス設定Dlg.txtメールアドレス2.Enabled = .RdoSendMail_ON.Checked
            If .RdoSendMail_ON.Checked Then
                .Grpメール設定.Height = 112
                .Height = 257
            Else
                .Grpメール設定.Height = 37
                .Height = 182
            End If
            Dim wkAble As Boolean = True

            If .RdoSendMail_ON.Checked Then
                If .txtメールアドレス1.Text = .lblメールアドレス.Text Then
                    wkAble = False
                End If
                If .txtメールアドレス1.Text <> .txtメールアドレス2.Text Then
                    wkAble = False
                End If
                If Not Isメールアドレスチェック(.txtメールアドレス1.Text) Then
                    wkAble = False
                End If
            Else
                If mIsメール通知 = False Then
                    wkAble = False
                End If
            End If

            .BtnProvEntryMailAddress.Enabled = wkAble
        End With
    End Sub

    ''' <summary>
    ''' False when Is文字列確認 finds a single quote, double quote or backslash, when Is半角 returns False,
    ''' or when Is文字列確認 finds no @.
    ''' </summary>
    Private Function Isメールアドレスチェック(ByVal メールアドレス As Object) As Boolean

        If Is文字列確認(CStr(メールアドレス), {"'", """", "\"}) Then
            Return False
        End If
        If Is半角(CStr(メールアドレス)) = False Then
            Return False
        End If
        If Is文字列確認(CStr(メールアドレス), {"@"}) = False Then
            Return False
        End If
        Return True


    End Function

    ''' <summary>
    ''' ON sends flag 1 with the first address box; OFF asks for confirmation and sends flag 2 with
    ''' no address; with neither checked it only asks for a choice. The dialog is disabled during
    ''' the call.
    ''' </summary>
    Private Sub dlg_fm_BtnProvEntryMail_Click(sender As Object, e As EventArgs)
        With m_メールアドレス設定Dlg
            Dim 確認メッセージ As String = ""
            Dim message As String = ""

            If .RdoSendMail_ON.Checked Then
                message = "あずけてねっとメール通知サービスにご登録ありがとうございました。" & vbCrLf & vbCrLf & _
                          "登録されたメールアドレスに確認用のメールを送信しました。" & vbCrLf & _
                          "受信メールを確認し、お手続きを完了させてください。"
            Else
                If .RdoSendMail_OFF.Checked Then
                    確認メッセージ = "あずけてねっとメール通知サービスを停止します。" & vbCrLf & _
                    "よろしいですか？" & vbCrLf & _
                    vbCrLf & _
                    "メール通知を停止しても、バックアップファイルお預かりサービスはご利用いただけます。"
                    message = "あずけてねっとメール通知サービスを停止しました。"

                    Dim ret As DialogResult = MsgBox_Normal(確認メッセージ, MessageBoxButtons.YesNo)
                    If ret <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                Else
                    MsgBox_Normal("メール通知の有無を選んでください。")
                    Exit Sub
                End If
            End If

            .Enabled = False

            If nowExec Then
                MsgBox_Normal(ERRMSG_通信中)
                .Enabled = True
                Exit Sub
            End If

            Dim Email As String = ""
            Dim メール通知区分 As String = ""
            Dim ret2 As String = ""

            If .RdoSendMail_ON.Checked Then
                メール通知区分 = "1"
                Email = .txtメールアドレス1.Text
            Else
                メール通知区分 = "2"
            End If

            ret2 = ExecProvEntryMailAddress(メール通知区分, Email)
            ' On success the mail dialog closes and the settings dialog's DialogResult is set as
            ' well, so the settings dialog also closes once the mail dialog returns, without its
            ' OK handler writing the ini.
            If ret2 Like 正常終了コード Then

                MsgBox_Normal(message)
                .Enabled = True

                .Close()
                m_設定Dlg.DialogResult = System.Windows.Forms.DialogResult.Cancel ' ends its ShowDialog: Mono ignores Close on a disabled form under another modal one
            Else
                .Enabled = True
                MsgBox_Fctool("送信に失敗しました。(コード:" & ret2 & ")")

            End If

        End With
    End Sub

    ''' <summary>
    ''' Creates the backup with mbk, then uploads the file with ubk and deletes the local copy; a
    ''' 00000000 create code is followed by a separator and the file path from position 9. 9999####
    ''' codes set the count to 99 and open the message window, other failures add one. Returns True
    ''' only when the upload succeeded.
    ''' </summary>
    Private Function BKUP実行(Optional ByVal 手動実行 As Boolean = False) As Boolean
        Dim fileName As String
        Dim Result_Code As String
        Dim Result_Msg As String = ""
        Dim ret As Boolean = False

        Result_Code = ExecMakeBkup(iniVAL_isBkupView)
        fileName = ""
        Result_Msg = ""

        If Result_Code Like 正常終了コード Then
            fileName = Result_Code.Substring(9)
            ret = True
        ElseIf Result_Code Like "9999####" Then
            mErrCnt_BKUP = 99
            Result_Msg = "バックアップファイルの作成を中止しました。(コード:" & Result_Code & ")"
            MsgBox_Fctool(Result_Msg, True)
        Else
            ' Example: at count 2 a failure makes 3, after which Timer_Tick skips scheduled
            ' backups and ChangeIcon shows the red icon.
            mErrCnt_BKUP = mErrCnt_BKUP + 1
            Result_Msg = "バックアップファイルの作成に失敗しました。(コード:" & Result_Code & " カウント:" & mErrCnt_BKUP & ")"
            MsgBox_Fctool(Result_Msg)
        End If

        If ret Then
            ret = False
            Dim Result_Upload As String = ExecUploadBkup(fileName, iniVAL_isBkupView)
            If Result_Upload Like 正常終了コード Then
                ret = True
                ' Only a completed upload resets the count.
                mErrCnt_BKUP = 0
                Try
                    ' A failed delete is reported but the backup still counts as successful.
                    System.IO.File.Delete(fileName)
                Catch ex As Exception
                    Result_Msg = "生成したバックアップファイルの削除に失敗しました。"
                    MsgBox_Fctool(Result_Msg)
                End Try
            ElseIf Result_Upload Like "9999####" Then
                mErrCnt_BKUP = 99
                Result_Msg = "バックアップファイルの転送を中止しました。(コード:" & Result_Upload & ")"
                MsgBox_Fctool(Result_Msg, True)
            ElseIf 特殊エラーメッセージ出力(Result_Upload) Then
                ' 特殊エラーメッセージ出力 has already shown the 98 or 99 message and Result_Msg stays empty,
                ' so a manual run shows no extra box for it.
                mErrCnt_BKUP = mErrCnt_BKUP + 1
            Else
                Result_Msg = "バックアップファイルの転送に失敗しました。(コード:" & Result_Upload & " カウント:" & mErrCnt_BKUP & ")"
                mErrCnt_BKUP = mErrCnt_BKUP + 1
                MsgBox_Fctool(Result_Msg)
            End If
        End If

        ' Manual runs repeat the failure text in a message box on top of the balloon.
        If 手動実行 Then
            If Result_Msg <> "" Then
                MsgBox_Normal(Result_Msg)
            End If
        End If
        Return ret

    End Function



    ''' <summary>
    ''' Today's date at the given H:mm time; text that is not two digit groups, or has an hour of 24
    ''' or more or a minute of 60 or more, falls back to 12:30. Examples: "7:5" gives 07:05:00 and
    ''' "25:00" gives 12:30:00.
    ''' </summary>
    Public Function bkuptimeToDate(iBkupTime As String) As DateTime

        Dim retDate As DateTime = Now
        Dim timestringDefault As String = DEF_BKUPTIME

        Dim ary As String()


        If System.Text.RegularExpressions.Regex.IsMatch(iBkupTime, "^\d+:\d+$") Then
            ary = iBkupTime.Split(":"c)
            If Int(ary(0)) < 24 AndAlso Int(ary(1)) < 60 Then
                timestringDefault = iBkupTime
            End If
        End If

        ary = timestringDefault.Split(":"c)

        retDate = New DateTime(retDate.Year, retDate.Month, retDate.Day, Int(ary(0)), Int(ary(1)), 0)


        Return retDate
    End Function

    Public Function GetIni(ApName As String, KeyName As String, Defaults As String, Filename As String) As String
        Dim result As Integer
        Dim buff As String
        ' The buffer length caps the value: anything past 254 characters is cut.
        buff = Space(255)
        result = GetPrivateProfileString(ApName, KeyName, Defaults, buff, Len(buff), Filename)
        ' A zero length is normal for an empty value or, with code 2, a missing file; other codes
        ' show a balloon with the system text for the code.
        If result = 0 Then
            Dim lastError As Integer = GetLastError()
            Select Case lastError
                Case 0
                Case 2
                Case Else
                    ' Win32 APIエラーコードのメッセージを取得する
                    Dim sbMessage As New System.Text.StringBuilder(255)
                    FormatMessage(FORMAT_MESSAGE_FROM_SYSTEM, Nothing, lastError, 0, sbMessage, sbMessage.Capacity, Nothing)
                    MsgBox_Fctool("【iniファイル書き込み】" & lastError & " 項目名：" & ApName & KeyName & vbCrLf & sbMessage.ToString)

            End Select
        End If

        ' Cuts at the null that GetPrivateProfileString always appends, so a missing key returns
        ' Defaults unchanged.
        Return Strings.Left(buff, InStr(buff, vbNullChar) - 1)

    End Function

    ''' <summary>
    ''' Writes one key, creating the file, section or key as needed; an exception from the file
    ''' write reaches the caller's Try rather than the result check here.
    ''' </summary>
    Public Sub PutIni(ApName As String, KeyName As String, Param As String, Filename As String)
        Dim result As Integer
        result = WritePrivateProfileString(ApName, KeyName, Param, Filename)

        If result = 0 Then
            Dim lastError As Integer = GetLastError()
            Select Case lastError
                Case 0
                Case Else
                    Dim sbMessage As New System.Text.StringBuilder(255)
                    FormatMessage(FORMAT_MESSAGE_FROM_SYSTEM, Nothing, lastError, 0, sbMessage, sbMessage.Capacity, Nothing)
                    MsgBox_Fctool("【iniファイル書き込み】" & sbMessage.ToString)

            End Select
        End If

    End Sub

End Class
