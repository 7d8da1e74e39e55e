Imports System.Collections.Generic
''' <summary>
''' Fax送信情報
''' </summary>
''' <remarks></remarks>
Public Class FaxSendParameter
    ''' <summary>
    ''' 追加された添付ファイル一覧
    ''' </summary>
    Private ReadOnly _files As New List(Of FaxSendFile)

    ''' <summary>
    ''' 送信先FAX番号
    ''' </summary>
    Public Property FaxNumbers As String()

    ''' <summary>
    ''' ヘッダーテキスト
    ''' </summary>
    Public Property HeaderText As String

    ''' <summary>
    ''' ユーザーキー
    ''' </summary>
    Public Property UserKey As String

    ''' <summary>
    ''' リトライ回数
    ''' </summary>
    Private _retryCount As Integer? = Nothing
    Public Property RetryCount() As Integer?
        Get
            Return _retryCount
        End Get
        Set(ByVal value As Integer?)
            _retryCount = value
        End Set
    End Property

    ''' <summary>
    ''' 結果通知先メールアドレス
    ''' </summary>
    Public Property ResultMailAddress As String

    ''' <summary>
    ''' 件名
    ''' </summary>
    Public Property Subject As String

    ''' <summary>
    ''' 件名生成関数
    ''' </summary>
    Public Property SubjectConverter As Converter(Of String(), String)

    ''' <summary>
    ''' 本文
    ''' </summary>
    Public Property Body As String

    ''' <summary>
    ''' ファイル情報のリスト
    ''' </summary>
    Public ReadOnly Property Files As List(Of FaxSendFile)
        Get
            Return _files
        End Get
    End Property

    ''' <summary>
    ''' ファイルを追加します。
    ''' </summary>
    '''<param name="pageCount">ページ数</param>
    Public Sub AddFile(ByVal filePath As String, ByVal pageCount As Integer)
        ' 対象ファイルのfilename属性のデフォルトは元のファイル名
        AddFile(filePath, Nothing, pageCount)
    End Sub

    ''' <summary>
    ''' ファイルを追加します。
    ''' </summary>
    '''<param name="sendFileName">添付ファイル名 省略可</param>
    Public Sub AddFile(ByVal filePath As String, ByVal sendFileName As String, ByVal pageCount As Integer)
        Dim f As New FaxSendFile()
        f.FilePath = filePath
        f.PageCount = pageCount
        If sendFileName IsNot Nothing Then
            f.SendFileName = sendFileName
        End If
        Files.Add(f)
    End Sub

    ''' <summary>
    ''' ファイルを削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteFiles()
        For Each t In Files
            t.DeleteFile()
        Next
    End Sub
End Class
