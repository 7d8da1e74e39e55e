' Encrypts and decrypts strings with TripleDES, using a key and IV stored as Base64 in shared
' fields, so only this same pair of constants can read the output back. Plain text is handled as
' UTF-16 bytes and cipher text as Base64, and the two methods must keep these encodings matched.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Public Class FaxCryptoProvider
    ' 暗号化キー
    ''' <summary>
    ''' 暗号鍵
    ''' </summary>
    ''' <remarks>
    ''' このキーを変更する場合は以下コマンドから取得した文字列を指定する。
    ''' openssl rand -base64 24
    ''' </remarks>
    Private Shared ReadOnly _sK As String = "utBVkU+UZ57tqgFg2nGZcf5ehhkbQKA2"
    ''' <summary>
    ''' 初期化ベクトル
    ''' </summary>
    ''' <remarks>
    ''' このキーを変更する場合は以下コマンドから取得した文字列を指定する。 
    ''' openssl rand -base64 8
    ''' </remarks>
    Private Shared ReadOnly _sV As String = "FWps9Ir8uWs="

    Private Sub New()
    End Sub

    ''' <summary>
    ''' 暗号化
    ''' </summary>
    ''' <param name="plainText">プレーン文字列</param>
    ''' <returns>暗号化された文字列</returns>
    Public Shared Function Encrypt(ByVal plainText As String) As String
        ' Key and IV are decoded again on each call. TripleDES accepts a 16- or 24-byte key and
        ' needs an 8-byte IV, so any replacement string must decode to those lengths or
        ' CreateEncryptor throws.
        Dim kb As Byte() = Convert.FromBase64String(_sK)
        Dim ib As Byte() = Convert.FromBase64String(_sV)
        Dim cAlg = New TripleDESCryptoServiceProvider
        ' 文字列をバイト配列に変換
        Dim tb As Byte() = Encoding.Unicode.GetBytes(plainText)
        ' バッファストリーム作成
        Using bs = New MemoryStream
            ' ストリームに暗号化用クラス入力(EncryptするStream)を追加
            Using cs = New CryptoStream(bs, cAlg.CreateEncryptor(kb, ib), CryptoStreamMode.Write)
                ' 暗号化
                cs.Write(tb, 0, tb.Length)
                ' Writes the final padded block, which bs would otherwise lack. For example, "AB"
                ' is 4 UTF-16 bytes, is padded to one 8-byte block, and comes back as 12 Base64
                ' characters.
                cs.FlushFinalBlock()
                Return Convert.ToBase64String(bs.ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 複合化
    ''' </summary>
    ''' <param name="plainText">暗号化された文字列</param>
    ''' <returns>複号化された文字列</returns>
    Public Shared Function Decrypt(ByVal plainText As String) As String
        Dim kb As Byte() = Convert.FromBase64String(_sK)
        Dim ib As Byte() = Convert.FromBase64String(_sV)
        Dim cAlg = New TripleDESCryptoServiceProvider
        ' 文字列をバイト配列に変換
        Dim tb As Byte() = Convert.FromBase64String(plainText)
        ' バッファストリーム作成
        Using bs = New MemoryStream(tb)
            ' ストリームに複号化用クラス入力(DecryptするStream)を追加
            Using cs = New CryptoStream(bs, cAlg.CreateDecryptor(kb, ib), CryptoStreamMode.Read)
                ' 複号化
                Using sr = New StreamReader(cs, System.Text.Encoding.Unicode)
                    Return sr.ReadToEnd()
                End Using
            End Using
        End Using
    End Function
End Class
