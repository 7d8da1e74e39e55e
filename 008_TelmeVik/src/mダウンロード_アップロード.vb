''' <summary>
''' Transfers a single file between the disk and a web location with Basic authentication through
''' My.Computer.Network. Each call shows a progress dialog and waits up to 120 seconds. It returns
''' True on success. On user cancellation or any other failure it shows a message box and returns
''' False. The URL and file name are joined directly, so iUrl must already end with its separator.
''' </summary>
Module mダウンロード_アップロード

   Public Function DownloadFile(ByVal iUrl As String, _
                                ByVal iWeb上の入力ファイル名 As String, _
                                ByVal iBasic認証用のログインID As String, _
                                ByVal iBasic認証用のパスワード As String, _
                                ByVal iディスク上の出力ファイル名 As String) As Boolean
      DownloadFile = False
      Try
         ' Arguments: show the progress UI, a 120000 ms timeout, overwrite an existing output
         ' file, and raise OperationCanceledException when the user cancels.
         My.Computer.Network.DownloadFile(iUrl & iWeb上の入力ファイル名, iディスク上の出力ファイル名, iBasic認証用のログインID, iBasic認証用のパスワード, True, 120000, True, FileIO.UICancelOption.ThrowException)
         DownloadFile = True
      Catch ex As OperationCanceledException
         MsgBox("ユーザによってキャンセルされました")
         Return False
      Catch ex As Exception
         MsgBox("ダウンロードに失敗しました - " & ex.Message)
         Return False
      End Try

   End Function

   Public Function UploadFile(ByVal iUrl As String, _
                              ByVal iWeb上の出力ファイル名 As String, _
                              ByVal iBasic認証用のログインID As String, _
                              ByVal iBasic認証用のパスワード As String, _
                              ByVal iディスク上の入力ファイル名 As String) As Boolean
      UploadFile = False
      Try
         ' The upload overload has no overwrite flag; the other arguments match the download call.
         My.Computer.Network.UploadFile(iディスク上の入力ファイル名, iUrl & iWeb上の出力ファイル名, iBasic認証用のログインID, iBasic認証用のパスワード, True, 120000, FileIO.UICancelOption.ThrowException)
         UploadFile = True
      Catch ex As OperationCanceledException
         MsgBox("ユーザによってキャンセルされました")
         Return False
      Catch ex As Exception
         MsgBox("アップロードに失敗しました - " & ex.Message)
         Return False

      End Try

   End Function

End Module
