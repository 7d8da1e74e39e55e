Namespace xData
    ''' <summary>
    ''' Program-level helpers used through fc.aシステム関係: paths and version of the running
    ''' program, starting other programs, ending, and machine information.
    ''' </summary>
    Public Structure aシステム関係_DATA
        ''' <summary>Edition of the running program (the caller's FC_エディション value).</summary>
        Public __Edition As Integer

        Private Shared Function 実行中のEXE() As String
            Dim asm As Assembly = Assembly.GetEntryAssembly()
            Return If(asm Is Nothing, Application.ExecutablePath, asm.Location)
        End Function
        ''' <summary>Folder of the running program, without a trailing "\".</summary>
        Public Function 実行時のEXEパス() As String
            Return IO.Path.GetDirectoryName(実行中のEXE())
        End Function
        ''' <summary>Name of the running program without its extension.</summary>
        Public Function 実行時のEXE名() As String
            Return IO.Path.GetFileNameWithoutExtension(実行中のEXE())
        End Function
        ''' <summary>The program folder, "\" and inPath; a file name that differs only in case ("TelmeVik.EXE") gets the name the file has.</summary>
        Public Function 実行時のEXEパスを追加した完全パスを作成(ByVal inPath As String) As String
            Dim dir As String = 実行時のEXEパス()
            Dim name As String = If(inPath.StartsWith("\"), inPath.Substring(1), inPath)
            If Not IO.File.Exists(IO.Path.Combine(dir, name)) AndAlso IO.Directory.Exists(dir) Then
                name = If(IO.Directory.GetFiles(dir).Select(Function(f) IO.Path.GetFileName(f)).FirstOrDefault(Function(f) String.Equals(f, name, StringComparison.OrdinalIgnoreCase)), name)
            End If
            Return dir & "\" & name
        End Function
        Public ReadOnly Property downloadフォルダ内のexePath As String
            Get
                Return 実行時のEXEパスを追加した完全パスを作成("download\" & 実行時のEXE名() & ".exe")
            End Get
        End Property

        Private Shared Function Ver() As Version
            Dim asm As Assembly = If(Assembly.GetEntryAssembly(), Assembly.GetExecutingAssembly())
            Return asm.GetName().Version
        End Function
        Private Shared Function 簡易(ByVal v As Version) As String
            Return String.Format("{0}.{1:00}.{2:0000}", v.Major, v.Minor, v.Build)
        End Function
        ''' <summary>"V." and the short number, so Mid(…, 3) is the number itself.</summary>
        Public Function バージョン番号() As String
            Return "V." & バージョン番号_簡易()
        End Function
        ''' <summary>Major.Minor.Build, for example 5.01.0034.</summary>
        Public Function バージョン番号_簡易() As String
            Return 簡易(Ver())
        End Function
        Public ReadOnly Property MajorNo As Integer
            Get
                Return Ver().Major
            End Get
        End Property
        ''' <summary>The digits of a version text as one number, so versions compare in order.</summary>
        Public Function GetIntegerVersionNumber(ByVal ver As String) As Long
            Dim digits As String = ""
            For Each c As Char In If(ver, "")
                If Char.IsDigit(c) Then digits &= c
            Next
            Return CLng(Val(digits))
        End Function
        ''' <summary>Version of the downloaded program, "" when none has been downloaded.</summary>
        Public Function downloadフォルダ内のexe_バージョン番号() As String
            If Not IO.File.Exists(downloadフォルダ内のexePath) Then Return ""
            Return 簡易(AssemblyName.GetAssemblyName(downloadフォルダ内のexePath).Version)
        End Function
        Public Function __Edition文字列() As String
            Return CStr(__Edition)
        End Function

        ''' <summary>
        ''' Starts a command line ("program args", the program optionally quoted); with
        ''' is終了するまで待つ, waits for it while the screen keeps responding. False when it cannot start.
        ''' </summary>
        Public Function プログラムの起動(ByVal コマンドライン As String, Optional ByVal is終了するまで待つ As Boolean = True, Optional ByVal スタイル As AppWinStyle = AppWinStyle.NormalFocus) As Boolean
            Dim file As String, args As String = ""
            コマンドライン = Trim(コマンドライン)
            If コマンドライン.StartsWith("""") Then
                Dim q As Integer = コマンドライン.IndexOf(""""c, 1)
                file = コマンドライン.Substring(1, q - 1) : args = コマンドライン.Substring(q + 1).Trim
            Else
                Dim p As Integer = コマンドライン.ToLower.IndexOf(".exe ")
                If p < 0 Then p = コマンドライン.IndexOf(" "c) Else p += 4
                file = If(p < 0, コマンドライン, コマンドライン.Substring(0, p))
                args = If(p < 0, "", コマンドライン.Substring(p).Trim)
            End If
            ' A program named without its ".exe" starts as on Windows, which adds it.
            If IO.Path.GetExtension(file.Replace("\"c, "/"c)) = "" AndAlso IO.File.Exists(file.Replace("\"c, IO.Path.DirectorySeparatorChar) & ".exe") Then file &= ".exe"
            ' Windows paths ("C:\dir\prog.exe", also in the arguments) name the same files with this system's separator.
            Dim psi As New ProcessStartInfo(file.Replace("\"c, IO.Path.DirectorySeparatorChar), args.Replace("\"c, IO.Path.DirectorySeparatorChar)) With {.UseShellExecute = False}
            If スタイル = AppWinStyle.Hide Then psi.WindowStyle = ProcessWindowStyle.Hidden : psi.CreateNoWindow = True
            If スタイル = AppWinStyle.MinimizedFocus OrElse スタイル = AppWinStyle.MinimizedNoFocus Then psi.WindowStyle = ProcessWindowStyle.Minimized
            Try
                Using p As Process = Process.Start(psi)
                    Do While is終了するまで待つ AndAlso Not p.WaitForExit(200)
                        Application.DoEvents()
                    Loop
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        Public Sub URLまたはMailで開く(ByVal url As String)
            Process.Start("xdg-open", """" & url & """") ' the desktop's opener by name (a URL or a document): Mono's shell-execute fails even where xdg-open is
        End Sub
        Public Sub ブラウザをIE限定で開く(ByVal url As String)
            URLまたはMailで開く(url)
        End Sub
        Public Sub センタリング_ウィンドウ(ByVal f As Form)
            Dim area As Rectangle = Screen.FromControl(f).WorkingArea
            f.Location = New Point(area.Left + (area.Width - f.Width) \ 2, area.Top + (area.Height - f.Height) \ 2)
        End Sub
        ''' <summary>Ends the process at once.</summary>
        Public Sub 強制終了()
            Environment.Exit(0)
        End Sub
        ''' <summary>Where _アウトプット sends a message: a message box, or (Web, a program without a window) the _evLog event.</summary>
        Public Enum _アウトプット_出力形式_enum
            画面
            Web
        End Enum
        Public Shared _アウトプット_出力形式 As _アウトプット_出力形式_enum = _アウトプット_出力形式_enum.画面
        Public Shared Event _evLog(ByVal msg As String, ByVal ex As Exception)
        Public Shared Event _evEnd()
        Public Sub _アウトプット(ByVal msg As String, Optional ByVal title As String = "")
            If _アウトプット_出力形式 = _アウトプット_出力形式_enum.Web Then
                RaiseEvent _evLog(If(title = "", "", title & "：") & msg, Nothing)
            Else
                MsgBox(msg, MsgBoxStyle.OKOnly, title)
            End If
        End Sub
        ''' <summary>Closes all forms and ends the message loop.</summary>
        Public Sub 終了処理()
            Application.Exit()
        End Sub
        ''' <summary>A stack trace trimmed for a message box: one frame a line, at most ten.</summary>
        Public Function Editスタックトレース(ByVal stackTrace As String) As String
            Dim lines As New List(Of String)
            For Each l As String In Split(If(stackTrace, ""), vbLf)
                If Trim(l) <> "" AndAlso lines.Count < 10 Then lines.Add(Trim(l).TrimEnd(ChrW(13)))
            Next
            Return String.Join(vbCr, lines)
        End Function

        ''' <summary>Win32 drive type code (0 unknown, 1 no root, 2 removable, 3 fixed, 4 network, 5 CD, 6 RAM).</summary>
        Public Function GetDriveType(ByVal drive As String) As Integer
            Try
                Return CInt(New IO.DriveInfo(drive).DriveType)
            Catch ex As Exception
                Return 1
            End Try
        End Function
        Public Function GetOS_VersionInfo() As String
            Return Environment.OSVersion.VersionString
        End Function
        Public ReadOnly Property GetCPU種別 As String
            Get
                Return If(Environment.Is64BitOperatingSystem, "64bit", "32bit") & " " & Environment.ProcessorCount & "CPU"
            End Get
        End Property
        Public Function Get物理メモリサイズ_MB単位() As Long
            Return CLng(New Devices.ComputerInfo().TotalPhysicalMemory \ (1024UL * 1024UL))
        End Function
        Public ReadOnly Property Get通常使うプリンター名 As String
            Get
                Return New Drawing.Printing.PrinterSettings().PrinterName
            End Get
        End Property
    End Structure
End Namespace
