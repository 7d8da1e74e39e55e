''' <summary>
''' 送信添付ファイル
''' </summary>
Public Class FaxSendFile
    ''' <summary>
    ''' ファイルのパス ローカル置き場
    ''' </summary>
    Public Property FilePath As String

    Private _sendFileName As String
    ''' <summary>
    ''' 送信時のファイル名
    ''' </summary>
    Public Property SendFileName() As String
        Get
            Return If(_sendFileName, System.IO.Path.GetFileName(FilePath))
        End Get
        Set(ByVal value As String)
            _sendFileName = value
        End Set
    End Property

    ''' <summary>
    ''' ページ数
    ''' </summary>
    Public Property PageCount As Integer
    ''' <summary>
    ''' バイトデータの読み取り
    ''' </summary>
    ''' <returns></returns>
    Public Function ReadFileBytes() As Byte()
        Return System.IO.File.ReadAllBytes(FilePath)
    End Function
    ''' <summary>
    ''' ファイルを削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteFile()
        Try
            System.IO.File.Delete(FilePath)
        Catch
        End Try
    End Sub
End Class
