''' <summary>
''' Runs one archive command per instance: do解凍 or do圧縮 hands a command letter and a failure message
''' to execute, which first runs GetUNLHA32dllFromKaiog_L, then calls Win32API.Unlha with the
''' handle, paths and msg given to the constructor. Any failure shows a message box and sets
''' IsFailed, which nothing resets to False.
''' </summary>
Public Class cLZH

    Public Property IsFailed() As Boolean = False
    Private hwnd As Integer
    Private lzhPath As String
    Private fileName As String
    Private msg As String

    Public Sub New(ByVal hwnd As Integer, ByVal lzhPath As String, ByVal fileName As String, ByVal msg As String)
        Me.hwnd = hwnd
        Me.lzhPath = lzhPath
        Me.fileName = fileName
        Me.msg = msg
    End Sub

    Public Sub do解凍()
        'unlha32.dll "e C:\facilities\kaigocare\mst.lzh C:\facilities\kaigocare"
        execute("e", "ファイルの解凍が失敗しました。")
    End Sub

    Public Sub do圧縮()
        'unlha32.dll ""a C:\facilities\kaigocare\kwnyc.lzh kwnyc.csv""
        execute("a", "圧縮ファイルを作成できませんでした。")
    End Sub

    Private Sub GetUNLHA32dllFromKaiog_L()
        Dim unLHA32dll As String = "UNLHA32.DLL"
        Dim kaigoL_dllDir As String = "C:\kaigo\Kaigo_L\Application"
        ' When the folder or the DLL inside it is absent, nothing is copied and execute goes on
        ' anyway.
        If fc.fファイル関係.Isフォルダが存在(kaigoL_dllDir) Then
            Dim dll_old As String = kaigoL_dllDir + "\" + unLHA32dll
            If fc.fファイル関係.Isファイルが存在(dll_old) Then
                fc.fファイル関係.ファイルを複写(dll_old, fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(unLHA32dll))
            End If
        End If

    End Sub

        Private Sub execute(ByVal szCmdLine As String, ByVal messageAtFailed As String)
            '解凍元ファイル　
            '解凍先パス　"C:\facilities\kaigocare\MST"　
            '画面出力バッファ1024 'unlha32.dll -x mst.lzh C:\facilities\kaigocare\MST
            GetUNLHA32dllFromKaiog_L()

            Dim result As Short

            Try
                ' With lzhPath "C:\x\a.lzh", fileName "b.csv" and do圧縮, the command line is "a
                ' C:\x\a.lzh b.csv".
                result = Win32API.Unlha(hwnd, szCmdLine & " " & lzhPath & " " & Me.fileName, msg, 1024) '解凍、圧縮の実施
                ' Success means the library returned 0 and the archive exists afterwards.
                If result <> 0 OrElse fc.fファイル関係.Isファイルが存在(lzhPath) = False Then
                    MsgBox(messageAtFailed & " - " & lzhPath)
                    Me.IsFailed = True
                End If
            Catch ex As Exception
                ' Any exception from the call lands here.
                MsgBox("国保連 伝送ソフトがインストールされているか確認してください。-" & vbCr & "エラー詳細：Unlha32.dll 呼び出し失敗")
                Me.IsFailed = True
            End Try
        End Sub

End Class
