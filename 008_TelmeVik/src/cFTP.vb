' Copies binary files between an FTP server and local disk with WebRequest, one shared method per
' direction. Each builds a request, sets credentials and the FTP method, then pumps bytes through
' a buffer until Read returns zero. Download lets every failure escape as an exception, while
' upload turns a WebException into a message box and False.
Imports System.Net

Imports System.IO

Public Class cFTP


    '--------------------------------------------------------
    Public Shared Function FTP_DownloadFile() As Boolean
        'このファイルはFTPサーバ上に存在する/pub/secret.pngというファイルです
        '作成されるファイル
        Dim disk上のファイル As String

        Dim url As String
        Dim request As WebRequest                        'WebRequestクラスのインスタンスを取得(FTPプロトコルに対応)

        ' Source path and local target are fixed, so every call fetches the same remote file into
        ' the same relative file name in the current directory.
        url = "ftp://servername/pub/secret.png"   'URLを作成
        disk上のファイル = "tmp.png"

        request = WebRequest.Create(url)          'WebRequestにURLを設定

        request.Credentials = _
            New NetworkCredential("user01", "mypassword")
        request.Method = WebRequestMethods.Ftp.DownloadFile   'WebRequestメソッドに方法を設定

        ' Failures from GetResponse or the streams are not caught here and reach the caller as
        ' exceptions.
        Using response As WebResponse = request.GetResponse()                               'WebRequestメソッドの実行
            Using disk上のファイルストリーム As Stream = response.GetResponseStream()      'レスポンスストリームを取得
                Using スクリプトwrとm上のファイル As FileStream = New FileStream(disk上のファイル, FileMode.Create)  'バイナリファイルの保存用のストリームを作成
                    ' Dim buffer(1024) gives indices 0 to 1024, so each Read asks for up to 1025
                    ' bytes; the final zero-byte Read writes nothing.
                    Dim buffer(1024) As Byte
                    Dim アップバイト数 As Integer = 0
                    Do
                        アップバイト数 = disk上のファイルストリーム.Read(buffer, 0, buffer.Length)  'バイナリファイルの入力ストリームの読込み
                        スクリプトwrとm上のファイル.Write(buffer, 0, アップバイト数)                'バイナリファイルの保存ストリームに書き込み
                    Loop While アップバイト数 <> 0
                End Using
            End Using
        End Using
        Return True
    End Function


    Public Shared Function FTP_UploadFile(ByVal iUrl As String, ByVal iWeb上の出力ファイル名 As String, _
                                          ByVal iBasic認証用のログインID As String, ByVal iBasic認証用のパスワード As String, _
                                          ByVal iディスク上の入力ファイル名 As String) As Boolean
        Dim url As String
        Dim request As Net.WebRequest                        'WebRequestクラスのインスタンスを取得(FTPプロトコルに対応)

        Dim disk上のファイル As String
        Dim login As String
        Dim passwd As String

        ' The name is appended with no separator, so iUrl must already end with the slash that
        ' precedes it.
        url = iUrl & iWeb上の出力ファイル名   'URLを作成
        disk上のファイル = iディスク上の入力ファイル名
        login = iBasic認証用のログインID
        passwd = iBasic認証用のパスワード

        request = Net.WebRequest.Create(url)          'WebRequestにURLを設定

        request.Credentials = _
            New NetworkCredential(login, passwd)
        request.Method = WebRequestMethods.Ftp.UploadFile   'WebRequestメソッドに方法を設定

        Try
            ' The request stream is opened before the local file, so the server connection is made
            ' even when the input file is missing; that IOException is not a WebException and
            ' escapes the Catch.
            Using スクリプトwrとm上のストリーム As Stream = request.GetRequestStream()               'ストリームに入力
                Using スクリプトwrとm上のファイル As FileStream = New FileStream(disk上のファイル, FileMode.Open)       'バイナリファイルの読込み用のストリームを作成

                    Dim buffer(1024) As Byte
                    Dim アップバイト数 As Integer = 0

                    Do
                        アップバイト数 = _
                            スクリプトwrとm上のファイル.Read(buffer, 0, buffer.Length)   'バイナリファイルの入力ストリームの読込み
                        スクリプトwrとm上のストリーム.Write(buffer, 0, アップバイト数)   'バイナリファイルの保存ストリームに書き込み
                    Loop While アップバイト数 <> 0

                    スクリプトwrとm上のファイル.Flush()
                End Using

                スクリプトwrとm上のストリーム.Flush()
            End Using
        Catch ex As WebException
            ' Response is Nothing when no server reply arrived, so the status falls back to the
            ' exception message.
            Dim fr As FtpWebResponse = _
                DirectCast(ex.Response, FtpWebResponse)
            Dim status As String = ex.Message
            If fr IsNot Nothing Then
                status = fr.StatusDescription
            End If
            Debug.Print("FTP UploadFile error - " & status)
            MsgBox("ファイルのアップロードでエラーが発生しました。- " & status)
            Return False
        End Try

        Return True
    End Function
End Class
