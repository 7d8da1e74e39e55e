Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Public Class FaxCryptoProvider
    ''' <summary>
    ''' 暗号鍵
    ''' </summary>
    ''' <remarks>
    ''' このキーを変更する場合は以下コマンドから取得した文字列を指定する。
    ''' openssl rand -base64 24
    ''' </remarks>
    Private Shared Readonly _keyString As String = "<BASE64_TRIPLEDES_KEY>"

    ''' <summary>
    ''' 初期化ベクトル
    ''' </summary>
    ''' <remarks>
    ''' このキーを変更する場合は以下コマンドから取得した文字列を指定する。 
    ''' openssl rand -base64 8
    ''' </remarks>
    Private Shared Readonly _ivString As String = "<BASE64_TRIPLEDES_IV>"

    Private Sub New()
    End Sub

    ''' <summary>
    ''' 文字列を暗号化する
    ''' </summary>
    ''' <param name="rawValue"></param>
    ''' <returns></returns>
    Friend Shared Function Encrypt(ByVal rawValue As String) As String
        Dim aesBytes = Encoding.Unicode.GetBytes(rawValue)

        Dim aes = New TripleDESCryptoServiceProvider

        Dim key = Convert.FromBase64String(_keyString)
        Dim iv = Convert.FromBase64String(_keyString)

        Using stream As New MemoryStream
            Using encryptStream = New CryptoStream(stream, aes.CreateEncryptor(key, iv), CryptoStreamMode.Write)
                encryptStream.Write(aesBytes, 0, aesBytes.Length)
            End Using
            Dim encryptBytes = stream.ToArray()
            Return Convert.ToBase64String(encryptBytes)
        End Using
    End Function

    ''' <summary>
    ''' 暗号化した文字列を元に戻す
    ''' </summary>
    ''' <param name="encrypted"></param>
    ''' <returns></returns>
    Public Shared Function Decrypt(ByVal encrypted As String) As String
        Dim encryptBytes = Convert.FromBase64String(encrypted)

        Dim aes = New TripleDESCryptoServiceProvider

        Dim iv = Convert.FromBase64String(_keyString)
        Dim key = Convert.FromBase64String(_keyString)

        Using stream As New MemoryStream
            Using encryptStream = New CryptoStream(stream, aes.CreateDecryptor(iv, key), CryptoStreamMode.Write)
                encryptStream.Write(encryptBytes, 0, encryptBytes.Length)
            End Using

            Dim plainBytes = stream.ToArray()
            Return Encoding.Unicode.GetString(plainBytes)
        End Using
    End Function

End Class
