' Packages the resident tool's files into a .yz2a6 archive with the external yz2.exe, stores that
' archive in a database table as ordered hex-text rows, and later rebuilds and unpacks it on a
' client whose recorded update date is older. _Web常駐ソフト専用圧縮ファイル作成 must run before
' _Web最新のEXEをサーバーにアップロード in the same session, because it sets the module-level 常駐ソフト_最新バージョン番号
' that the upload writes to the management table. Upload and download share one format: 2048 bytes
' per row, each byte as two hex digits, rows ordered by Seq番号. The private file helpers report an
' exception in a message box and then end the application instead of returning failure.
Imports System.Runtime.InteropServices

Imports System.IO

Module m常駐ソフト関連
    ''' <summary>
    ''' Win32 imports used only by プログラムの起動 to wait for a started process to exit.
    ''' </summary>
    Private Declare Function _
    OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessID As Integer) As Integer

    Private Declare Function _
    WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer

    Private Declare Function _
    CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer

    ''' <summary>
    ''' WaitForSingleObject returns this when the interval ran out before the process handle was
    ''' signalled; プログラムの起動 keeps waiting while it sees this value.
    ''' </summary>
    Const WAIT_TIMEOUT As Integer = &H102

    REM ＥＸＥ専用圧縮ファイルのフォルダネーム
    REM 直接プログラムを変更してください
    Private FC_ダウンロードフォルダ名 As String = "download"
    Private FC_圧縮EXE名 As String = "yz2.exe"

    ''' <summary>
    ''' Names both the staging folder beside the executable and the archive file built from it,
    ''' which is this name plus the .yz2a6 extension.
    ''' </summary>
    Public Webダウンロードフォルダ名 As String = "Web_Download"

    Public Web常駐ソフト専用アップロードTBL名 As String = "K_アップロード_常駐ソフト"

    Public Web常駐ソフト名1 As String = "FCTool.exe"
    Public Web常駐ソフト名2 As String = "FCWebAccess.exe"
    Public Web常駐ソフト名3 As String = "FCtoolUpdater.exe"
    Public Web常駐ソフト名4 As String = "FcBackupKit.dll"
    Public Web常駐ソフト名5 As String = "FCLib.dll"

    ''' <summary>
    ''' Stays empty until _Web常駐ソフト専用圧縮ファイル作成 reads FCTool.exe's file version; the upload stores
    ''' whatever value it holds at that moment.
    ''' </summary>
    Public 常駐ソフト_最新バージョン番号 As String = ""
    Public Web常駐ソフト専用管理情報TBL名 As String = "K_管理情報"
    Public Web常駐ソフト専用アップロード日付フィールド名 As String = "常駐ソフト_最新プログラムアップロード日付"

    ''' <summary>
    ''' Returns False without a message when the source folder or any of the three required files is
    ''' missing, or when clearing the staging folder fails; it shows a message only when yz2.exe
    ''' cannot be run or leaves no archive behind.
    ''' </summary>
    Public Function _Web常駐ソフト専用圧縮ファイル作成() As Boolean
        Dim lcmd As String

        Dim ldownloadフォルダ名 As String

        ldownloadフォルダ名 = 実行時のEXEパスを追加した完全パスを作成(FC_ダウンロードフォルダ名)

        If Isフォルダが存在(ldownloadフォルダ名) = False Then
            Return False
        End If

        If Isファイルが存在(ldownloadフォルダ名 + "\" + Web常駐ソフト名1) = False Then
            Return False
        End If

        ' The version is read from the FCTool.exe in the download folder, so the stored version
        ' matches the copy that goes into the archive.
        Dim lFileVer As FileVersionInfo = FileVersionInfo.GetVersionInfo(ldownloadフォルダ名 + "\" + Web常駐ソフト名1)

        常駐ソフト_最新バージョン番号 = lFileVer.FileVersion


        Dim l本体_Fullpath As String
        Dim l補助_Fullpath As String
        Dim lアップデータ_Fullpath As String
        Dim l常駐ソフトライブラリー_Fullpath As String
        Dim lFC共通ライブラリー_Fullpath As String

        l本体_Fullpath = ldownloadフォルダ名 + "\" + Web常駐ソフト名1
        l補助_Fullpath = ldownloadフォルダ名 + "\" + Web常駐ソフト名2
        lアップデータ_Fullpath = ldownloadフォルダ名 + "\" + Web常駐ソフト名3
        l常駐ソフトライブラリー_Fullpath = ldownloadフォルダ名 + "\" + Web常駐ソフト名4
        lFC共通ライブラリー_Fullpath = ldownloadフォルダ名 + "\" + Web常駐ソフト名5

        If Isファイルが存在(l本体_Fullpath) = False Then
            Return False
        End If

        If Isファイルが存在(l補助_Fullpath) = False Then
            Return False
        End If

        If Isファイルが存在(lアップデータ_Fullpath) = False Then
            Return False
        End If

        Dim l常駐ソフトライブラリーも存在するか As Boolean

        ' The two DLLs are optional but travel as a pair: if either one is missing, neither is
        ' copied into the staging folder.
        l常駐ソフトライブラリーも存在するか =
            Isファイルが存在(l常駐ソフトライブラリー_Fullpath) AndAlso Isファイルが存在(lFC共通ライブラリー_Fullpath)

        Dim lWebArea_Folder As String

        lWebArea_Folder = 実行時のEXEパスを追加した完全パスを作成(Webダウンロードフォルダ名)

        ' An existing staging folder is emptied so files from an earlier run are not packed;
        ' element 0 of the returned list is always a blank entry and is skipped.
        If Isフォルダが存在(lWebArea_Folder) Then
            Dim lFilesPath() As String
            lFilesPath = ファイル名の全取得(lWebArea_Folder, "*.*")
            Dim lFNAP As String
            For Each lFNAP In lFilesPath
                If "" = lFNAP Then
                    Continue For
                End If
                If ファイルを削除(lFNAP) = False Then
                    Return False
                End If
            Next
        Else
            フォルダを作成(lWebArea_Folder)
        End If

        Dim l本体_WebArea_FNAP As String
        Dim l補助_WebArea_FNAP As String
        Dim lアップデータ_WebArea_FNAP As String
        Dim l常駐ソフトライブラリー_WebArea_FNAP As String
        Dim lFC共通ライブラリー_WebArea_FNAP As String

        l本体_WebArea_FNAP = lWebArea_Folder + "\" + Web常駐ソフト名1
        l補助_WebArea_FNAP = lWebArea_Folder + "\" + Web常駐ソフト名2
        lアップデータ_WebArea_FNAP = lWebArea_Folder + "\" + Web常駐ソフト名3

        ファイルを複写(l本体_Fullpath, l本体_WebArea_FNAP)
        ファイルを複写(l補助_Fullpath, l補助_WebArea_FNAP)
        ファイルを複写(lアップデータ_Fullpath, lアップデータ_WebArea_FNAP)

        If l常駐ソフトライブラリーも存在するか Then
            l常駐ソフトライブラリー_WebArea_FNAP = lWebArea_Folder + "\" + Web常駐ソフト名4
            lFC共通ライブラリー_WebArea_FNAP = lWebArea_Folder + "\" + Web常駐ソフト名5

            ファイルを複写(l常駐ソフトライブラリー_Fullpath, l常駐ソフトライブラリー_WebArea_FNAP)
            ファイルを複写(lFC共通ライブラリー_Fullpath, lFC共通ライブラリー_WebArea_FNAP)
        End If

        Dim lzipファイル As String

        lzipファイル = String.Format("{0}\{1}.yz2a6", fc.aシステム関係.実行時のEXEパス(), Webダウンロードフォルダ名)

        ' The old archive is removed first so that its presence after yz2.exe finishes shows the
        ' tool produced a new one.
        If Isファイルが存在(lzipファイル) Then
            If ファイルを削除(lzipファイル) = False Then
                Return False
            End If
        End If

        ' Runs yz2.exe with -e on the staging folder, hidden, and waits for it to exit before the
        ' archive check below.
        lcmd = String.Format("""{0}\yz2.exe"" -e ""{0}\{1}""", fc.aシステム関係.実行時のEXEパス(), Webダウンロードフォルダ名)

        If プログラムの起動(lcmd, True, AppWinStyle.Hide) = False Then
            MsgBox("プログラムの起動に失敗しました。")
            Return False
        End If

        If Isファイルが存在(lzipファイル) = False Then
            MsgBox("Web共通のアップロードファイルが作成できませんでした - " + lzipファイル)
            Return False
        End If


        Return True

    End Function


    ''' <summary>
    ''' Returns True only when every row was written and the local archive was then deleted; an
    ''' exception or a failed delete cancels the lock instead of releasing it and shows ErrMsg.
    ''' </summary>
    Public Function _Web最新のEXEをサーバーにアップロード() As Boolean
        Dim ErrMsg As String = ""
        Dim lcAdo As cAdo

        Dim lzipファイル As String

        lzipファイル = 実行時のEXEパスを追加した完全パスを作成(Webダウンロードフォルダ名 + ".yz2a6")

        If Isファイルが存在(lzipファイル) = False Then
            MsgBox("ファイルが存在しません。- " + lzipファイル)
            Return False
        End If

        Dim lReturn As Boolean

        lReturn = False

        ' The lock is held for the whole rewrite of the chunk table; the Finally block either
        ' releases or cancels it.
        lcAdo = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        Try

            With lcAdo
                Dim lフィールド As String

                .GetRs_Update(Web常駐ソフト専用管理情報TBL名, "[更新キー] Is Not Null")

                ' The flag reads 更新中 from before the old rows are removed until every new row is
                ' written, when it is set back to 完.
                .SetString("プログラム更新中フラグ", "更新中")
                .Update()

                Dim i As Integer

                ' Deletes old rows in Seq番号 windows of 1000 (0–999, 1000–1999, and so on) and
                ' stops at the first window that deleted nothing, or after the window starting at
                ' 100000.
                For i = 0 To 100000 Step 1000

                    .ExecCmd(String.Format("Delete From [{0}] Where [Seq番号] Between '{1}' And '{2}'", Web常駐ソフト専用アップロードTBL名, i, i + 999), False)

                    If 0 = .ExecCmd後の処理件数 Then
                        Exit For
                    End If

                Next i

                .GetRs_Update(Web常駐ソフト専用アップロードTBL名, "[更新キー] Is Not Null")

                Dim lSeq番号 As Integer
                Dim lファイルSize As Integer

                lSeq番号 = 0
                lファイルSize = CInt(ファイルのサイズを取得(lzipファイル))

                ' Each outer pass fills a buffer of up to 2048 bytes; the inner loop stops when
                ' the buffer is full or PeekChar reports the end of the stream.
                Dim biFileStream As FileStream = File.Open(lzipファイル, FileMode.Open, FileAccess.Read)
                Using binReader As BinaryReader = New BinaryReader(biFileStream, System.Text.Encoding.ASCII)
                    While binReader.PeekChar <> -1
                        Dim lファイル情報() As Byte = New Byte(2047) {}
                        Dim ccnt As Integer
                        Dim lDataList As List(Of String)
                        ccnt = -1

                        While binReader.PeekChar <> -1
                            ccnt += 1
                            lファイル情報(ccnt) = binReader.ReadByte
                            If ccnt = lファイル情報.Length - 1 Then Exit While
                        End While
                        ' ccnt stays -1 when no byte was read; otherwise the buffer is trimmed to
                        ' ccnt+1 bytes, so a 5000-byte archive gives passes of 2048, 2048 and 904
                        ' bytes.
                        If ccnt >= 0 Then
                            ReDim Preserve lファイル情報(ccnt)
                            ' A full 2048-byte buffer becomes exactly 4096 hex characters, the
                            ' split size of ConvertByte2String, so each pass yields one row; Seq番号
                            ' keeps counting across passes to preserve byte order.
                            lDataList = ConvertByte2String(lファイル情報)
                            Dim lDATA As String
                            For Each lDATA In lDataList
                                .Append()
                                ' Each row gets a fresh GUID in 更新キー, the column the table is
                                ' opened on with the Is Not Null filter.
                                .SetString("更新キー", System.Guid.NewGuid.ToString())
                                .SetInt("Seq番号", lSeq番号)
                                lSeq番号 += 1
                                .SetString("データ情報", lDATA)
                                .Update()
                            Next
                        End If
                    End While

                End Using

                ' The upload time is taken from the database server's clock, and clients compare
                ' this stored date with the date they pass in.
                .GetRs("Select GetDate() as SysDate")

                Dim lアップロード日時 As Date

                lアップロード日時 = .GetDate("SysDate")

                .GetRs_Update(Web常駐ソフト専用管理情報TBL名, "[更新キー] Is Not Null")

                .SetString("プログラム更新中フラグ", "完")
                lフィールド = Web常駐ソフト専用アップロード日付フィールド名
                .SetDate(lフィールド, lアップロード日時)
                .SetString("常駐ソフト_最新バージョン番号", 常駐ソフト_最新バージョン番号)

                .Update()

            End With

            ' The upload counts as successful only if fc.fファイル関係 reports the local archive
            ' deleted.
            If fc.fファイル関係.ファイルを削除(lzipファイル) Then
                lReturn = True
            End If

        Catch ex As Exception
            ErrMsg = "プログラムアップロード中にエラーが発生しました。- " + ex.Message + vbCr + ex.StackTrace
        Finally
            If lReturn Then
                UnLockDB(lcAdo, "", Date.MinValue)
            Else
                CancelLockDB(lcAdo)
                MsgBox(ErrMsg)
            End If
        End Try

        Return lReturn

    End Function

    ''' <summary>
    ''' End stops the whole application at once; the private helpers call it after reporting an
    ''' exception.
    ''' </summary>
    Private Sub 強制終了()
        End
    End Sub

    Private Function 実行時のEXEパス() As String

        Return My.Application.Info.DirectoryPath

    End Function
    ''' <summary>
    ''' Adds a separator only when inPath does not already start with one: "download" gives
    ''' "&lt;program dir&gt;\download", while "\download" is appended as is.
    ''' </summary>
    Private Function 実行時のEXEパスを追加した完全パスを作成(ByVal inPath As String) As String
        Dim lPath As String

        lPath = 実行時のEXEパス()

        If "\" <> Mid(inPath, 1, 1) Then
            lPath += "\"
        End If

        Return lPath + inPath
    End Function

    ''' <summary>
    ''' When waiting, opens the started process with SYNCHRONIZE access and waits in 500 ms slices,
    ''' calling fc._DoEvents between slices so the UI keeps processing messages; the loop ends on
    ''' any result other than a timeout. It returns True whenever it returns, since an exception
    ''' ends the application.
    ''' </summary>
    Private Function プログラムの起動(ByVal プログラム名_フルパス As String,
                        Optional ByVal is終了するまで待つ As Boolean = True,
                        Optional ByVal 起動後のウィンドウスタイル As AppWinStyle = AppWinStyle.NormalFocus) As Boolean

        Try

            If is終了するまで待つ Then
                Dim hWndProc As Integer, retval As Integer
                Dim lPID As Integer

                lPID = Shell(プログラム名_フルパス, 起動後のウィンドウスタイル)
                hWndProc = OpenProcess(&H100000, -1, lPID) '&H100000 = SYNCHRONIZE

                Do
                    retval = WaitForSingleObject(hWndProc, 500)
                    fc._DoEvents()
                Loop Until retval <> WAIT_TIMEOUT
                CloseHandle(hWndProc)
            Else
                Shell(プログラム名_フルパス, 起動後のウィンドウスタイル)
            End If

        Catch ex As Exception
            MsgBox("プログラムの起動:" + ex.Message)
            強制終了()
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Writes each byte as two lowercase hex digits (10 gives "a", padded to "0a") and starts a new
    ''' string every 4096 characters, that is every 2048 bytes; a shorter tail becomes a last,
    ''' shorter string, and an empty array gives an empty list.
    ''' </summary>
    Private Function ConvertByte2String(ByVal byteData() As Byte) As List(Of String)
        Dim lString As List(Of String) = New List(Of String)

        Dim lWork As Text.StringBuilder = New Text.StringBuilder
        Dim ci As Integer
        Dim cs As String

        For ci = 0 To byteData.Length - 1
            cs = Convert.ToString(byteData(ci), 16)
            If 1 = Len(cs) Then
                lWork.Append("0")
            End If

            lWork.Append(cs)

            If 4096 = lWork.Length Then
                lString.Add(lWork.ToString())
                lWork = New Text.StringBuilder
            End If
        Next

        If lWork.Length > 0 Then
            lString.Add(lWork.ToString())
        End If

        Return lString

    End Function

    ''' <summary>
    ''' Returns the length in bytes; on an exception the application ends, so the trailing 0 is not
    ''' returned to callers.
    ''' </summary>
    Private Function ファイルのサイズを取得(ByVal ファイルフルパス As String) As Long
        Try
            Dim fl As System.IO.FileInfo

            fl = My.Computer.FileSystem.GetFileInfo(ファイルフルパス)

            Return fl.Length
        Catch ex As Exception
            MsgBox("ファイルのサイズを取得:" + ex.Message)
            強制終了()
        End Try
        Return 0
    End Function
    Private Function Isフォルダが存在(ByVal フォルダフルパス As String) As Boolean
        Try
            Return (System.IO.Directory.Exists(フォルダフルパス))
        Catch ex As Exception
            MsgBox("Isフォルダが存在:" + ex.Message)
            強制終了()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' A final segment containing * or ? is treated as a pattern: "C:\x\*.dll" is true when the
    ''' folder holds at least one match, because ファイル名の全取得 puts a blank at index 0 and UBound &gt; 0
    ''' means a real entry exists. Any other path is checked with File.Exists.
    ''' </summary>
    Private Function Isファイルが存在(ByVal ファイルフルパス As String) As Boolean
        Try
            Dim lファイル名 As String = ""

            If InStrRev(ファイルフルパス, "\") > 0 Then
                Dim lフォルダ名 As String = ""

                lフォルダ名 = Mid(ファイルフルパス, 1, InStrRev(ファイルフルパス, "\") - 1)
                lファイル名 = Mid(ファイルフルパス, InStrRev(ファイルフルパス, "\") + 1)

                If InStr(lファイル名, "*") > 0 OrElse InStr(lファイル名, "?") > 0 Then
                    Dim lFiles As String()

                    lFiles = ファイル名の全取得(lフォルダ名, lファイル名)

                    If UBound(lFiles) > 0 Then
                        Return True
                    End If
                    Return False
                End If
            End If

            Return (System.IO.File.Exists(ファイルフルパス))
        Catch ex As Exception
            MsgBox("Isファイルが存在:" + ex.Message)
            強制終了()
        End Try
        Return False

    End Function
    Private Function ファイルを削除(ByVal ファイルフルパス As String) As Boolean
        Try
            System.IO.File.Delete(ファイルフルパス)
            Return True
        Catch ex As Exception
            MsgBox("ファイルを削除:" + ex.Message)
            強制終了()
        End Try

        Return False
    End Function

    Private Function ファイルを複写(ByVal ファイルフルパス_から As String, ByVal ファイルフルパス_へ As String) As Boolean
        Try
            System.IO.File.Copy(ファイルフルパス_から, ファイルフルパス_へ, True)
            Return True
        Catch ex As Exception
            MsgBox("ファイルを複写:" + ex.Message)
            強制終了()
        End Try

        Return False
    End Function
    Private Function フォルダを作成(ByVal フォルダフルパス As String) As Boolean
        Try
            System.IO.Directory.CreateDirectory(フォルダフルパス)
            Return True
        Catch ex As Exception
            MsgBox("フォルダを作成:" + ex.Message)
            強制終了()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The result always has "" at index 0 and the matched full paths from index 1; a folder with
    ''' no match gives the single-element array {""}, so callers skip blank entries or test UBound
    ''' &gt; 0.
    ''' </summary>
    Private Function ファイル名の全取得(ByVal フォルダフルパス As String, Optional ByVal ワイルドカード As String = "*.*") As String()
        Dim ファイル名一覧() As String

        Dim lReturn() As String = New String(0) {}

        lReturn(0) = ""

        Try
            ファイル名一覧 = System.IO.Directory.GetFiles(フォルダフルパス, ワイルドカード)

            If UBound(ファイル名一覧) < 0 Then
                Return lReturn
            End If

            ReDim lReturn(UBound(ファイル名一覧) + 1)

            lReturn(0) = ""

            For i As Integer = 0 To UBound(ファイル名一覧)
                lReturn(i + 1) = ファイル名一覧(i)
            Next

        Catch ex As Exception
            MsgBox("ファイル名の全取得:" + ex.Message)
            強制終了()
        End Try

        Return lReturn

    End Function

    ''' <summary>
    ''' Returns True without touching files when the management table has no row, its upload date is
    ''' null, that date is not later than 最新のアップデート日付, or the chunk table is empty; True therefore
    ''' means either already current or downloaded and unpacked. False follows an exception while
    ''' rebuilding the archive or a failed launch of yz2.exe.
    ''' </summary>
    Public Function Webローカルサーバーから最新プログラムをダウンロード(ByVal 最新のアップデート日付 As Date) As Boolean
        Dim lcAdo As cAdo

        Dim lcmd As String

        Dim lzipファイル As String
        Dim lダウンロードフォルダ As String


        lzipファイル = String.Format("{0}\{1}.yz2a6", 実行時のEXEパス(), Webダウンロードフォルダ名)

        Dim lReturn As Boolean

        lReturn = False

        lcAdo = fc.AdoObj_Seq

        Try

            Dim lアップデート日付 As Date

            With lcAdo
                .GetRs_SelectAll(Web常駐ソフト専用管理情報TBL名, "", "")

                If .EOF Then
                    Return True
                End If

                lアップデート日付 = .GetDate(Web常駐ソフト専用アップロード日付フィールド名)

                If mAdo.isNullDate(lアップデート日付) Then
                    Return True
                End If

                If lアップデート日付 <= 最新のアップデート日付 Then
                    Return True
                End If

                Dim lFileSize As Integer

                .GetRs(String.Format("Select count(*) As Cnt From [{0}] {1}", Web常駐ソフト専用アップロードTBL名, mAdo.AdoMakeSqlWhere("", True)))

                ' Row count times 2048 is an upper bound on the archive size; only its being zero
                ' is used, to skip the download.
                lFileSize = .GetInt("cnt") * 2048

                If 0 = lFileSize Then
                    Return True
                End If

                ' Rows are read in Seq番号 order, the order in which the upload wrote the chunks.
                .GetRs_SelectAll(Web常駐ソフト専用アップロードTBL名, "", "[seq番号]")

                Dim ccnt As Integer
                Dim m As Integer

                ccnt = 0

                ' FileMode.Create truncates any earlier archive of the same name.
                Dim biFileStream As FileStream = File.Open(lzipファイル, FileMode.Create, FileAccess.Write)
                Using binFileStream As BinaryWriter = New BinaryWriter(biFileStream, System.Text.Encoding.ASCII)
                    While Not .EOF


                        Dim lファイル情報() As Byte = New Byte(2047) {}
                        Dim i As Integer

                        m = -1
                        Dim lDataonce As String
                        lDataonce = .GetString("データ情報")

                        ' The buffer holds half as many bytes as the row has hex characters: a
                        ' 4096-character row gives 2048 bytes, and "0aff" gives bytes 10 and 255,
                        ' read through Mid's 1-based position i+1.
                        ReDim lファイル情報(CInt(Fix(lDataonce.Length / 2)) - 1)

                        For i = 0 To lDataonce.Length - 1 Step 2
                            m += 1
                            lファイル情報(m) = Convert.ToByte(Mid(lDataonce, i + 1, 2), 16)
                        Next
                        binFileStream.Write(lファイル情報)

                        .MoveNext()
                    End While
                End Using

            End With

            lReturn = True

        Catch ex As Exception
            MsgBox("プログラムダウンロード中にエラーが発生しました。- " + ex.Message + vbCr + ex.StackTrace)
        End Try

        If lReturn = False Then
            Return lReturn
        End If

        ' The staging folder is emptied or created before unpacking; unlike the upload side, the
        ' delete results are not checked here.
        lダウンロードフォルダ = String.Format("{0}\{1}", 実行時のEXEパス(), Webダウンロードフォルダ名)

        If Isフォルダが存在(lダウンロードフォルダ) Then
            Dim lFilesPath() As String
            lFilesPath = ファイル名の全取得(lダウンロードフォルダ, "*.*")
            Dim lFNAP As String
            For Each lFNAP In lFilesPath
                If "" = lFNAP Then
                    Continue For
                End If
                ファイルを削除(lFNAP)
            Next
        Else
            フォルダを作成(lダウンロードフォルダ)
        End If

        ' Runs yz2.exe with -d on the same folder name, hidden, and waits; the archive is then
        ' removed whatever the unpack produced.
        lcmd = String.Format("""{0}\yz2.exe"" -d ""{0}\{1}""", fc.aシステム関係.実行時のEXEパス(), Webダウンロードフォルダ名)

        If fc.aシステム関係.プログラムの起動(lcmd, True, AppWinStyle.Hide) = False Then
            MsgBox("プログラムの起動に失敗しました。")
            Return False
        End If

        If fc.fファイル関係.Isファイルが存在(lzipファイル) Then
            fc.fファイル関係.ファイルを削除(lzipファイル)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs the program named in Web常駐ソフト名2 without a window, passing "fcc" and the two quoted
    ''' values, and returns its whole standard output. ReadToEnd blocks until the child closes its
    ''' output, so the call waits on that process.
    ''' </summary>
    Public Function ExecFCCert(ByVal i事業所番号 As String, ByVal iクラウドID As String) As String

        Dim p As System.Diagnostics.Process
        Dim psi As New System.Diagnostics.ProcessStartInfo

        psi.FileName = Web常駐ソフト名2
        psi.CreateNoWindow = True
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True

        psi.Arguments = "fcc " & コマンド引数を引用(i事業所番号) & " " & コマンド引数を引用(iクラウドID)

        p = System.Diagnostics.Process.Start(psi)

        Dim r As String

        r = p.StandardOutput.ReadToEnd()
        p.Dispose()

        r = r.Replace(vbCr & vbCrLf, vbLf)
        Return r.Trim
    End Function

    ''' <summary>
    ''' Quotes one argument by the usual Windows command-line rules: backslashes before a quote are
    ''' doubled and the quote escaped, so a"b becomes "a\"b"; trailing backslashes are doubled, so
    ''' C:\d\ becomes "C:\d\\" and does not escape the closing quote. Nothing becomes an empty
    ''' quoted pair.
    ''' </summary>
    Private Function コマンド引数を引用(ByVal iValue As String) As String
        If iValue Is Nothing Then
            Return """"""
        End If
        Dim lEscaped As String = System.Text.RegularExpressions.Regex.Replace(iValue, "(\\*)""", "$1$1\""")
        lEscaped = System.Text.RegularExpressions.Regex.Replace(lEscaped, "(\\+)$", "$1$1")
        Return """" & lEscaped & """"
    End Function

    ''' <summary>
    ''' The shortcut name includes PropRes.SQL_DbName, so each database gets its own Startup entry;
    ''' after the shortcut is created in the user's Startup folder, the tool is launched once,
    ''' hidden and without waiting.
    ''' </summary>
    Public Sub スタートアップ登録_FCTool()
        Dim lShortCut As String
        Dim lDescr As String

        lShortCut = "FCTool(" & PropRes.SQL_DbName & ")"
        lDescr = "ファーストケアオプション機能です"

        MsgBox("「" & lShortCut & "」をスタートアップに登録します。" & vbCrLf & vbCrLf & _
               "※「ファーストケアクラウドのサービス」をご利用になるには" & vbCrLf & _
                "スタートアップに登録を行う必要があります。", MsgBoxStyle.Information)

        ショートカット作成(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup), 実行時のEXEパス(), lShortCut, Web常駐ソフト名1, lDescr)
        fc.aシステム関係.プログラムの起動(実行時のEXEパスを追加した完全パスを作成(Web常駐ソフト名1), False, AppWinStyle.Hide)

    End Sub


    ''' <summary>
    ''' Uses the WScript.Shell COM object through late binding: CreateShortcut returns a shortcut
    ''' object whose properties are set by name and which is then saved as
    ''' &lt;作成先フォルダ&gt;\&lt;ショートカットファイル名&gt;.lnk.
    ''' </summary>
    Public Sub ショートカット作成(ByVal 作成先フォルダ As String, ByVal 作成元フォルダ As String, ByVal ショートカットファイル名 As String, ByVal 作成元ファイル名 As String, ByVal コメント As String)
        Dim lLinkFile As String
        Dim lTargetFile As String

        lLinkFile = 作成先フォルダ & "\" & ショートカットファイル名 & ".lnk"
        lTargetFile = 作成元フォルダ & "\" & 作成元ファイル名

        ' Shell オブジェクトの作成
        Dim t As Type = Type.GetTypeFromProgID("WScript.Shell")
        Dim obj As Object = Activator.CreateInstance(t)

        ' ショートカット オブジェクトの作成
        Dim shObj As Object = t.InvokeMember("CreateShortcut", System.Reflection.BindingFlags.InvokeMethod, Nothing, obj, New Object() {lLinkFile})
        ' 対象パス（実行ファイルなど。必須）
        Dim tobj As Type = obj.GetType()
        ' InvokeMember on the COM wrapper type resolves members by name at run time, so the shell
        ' object's type also serves for calls made on shObj.
        tobj.InvokeMember("TargetPath", System.Reflection.BindingFlags.SetProperty, Nothing, shObj, New Object() {lTargetFile})
        ' コメント（省略可）
        tobj.InvokeMember("Description", System.Reflection.BindingFlags.SetProperty, Nothing, shObj, New Object() {コメント})
        ' アイコン位置（インデックスで指定）
        tobj.InvokeMember("IconLocation", System.Reflection.BindingFlags.SetProperty, Nothing, shObj, New Object() {lTargetFile & ", 0"})
        ' 作業フォルダ
        tobj.InvokeMember("WorkingDirectory", System.Reflection.BindingFlags.SetProperty, Nothing, shObj, New Object() {作成元フォルダ})
        ' ショート カットを作成
        tobj.InvokeMember("Save", System.Reflection.BindingFlags.InvokeMethod, Nothing, shObj, Nothing)
    End Sub

End Module
