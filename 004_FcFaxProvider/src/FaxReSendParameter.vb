''' <summary>
''' 再送信用パラメーター
''' </summary>
''' <remarks></remarks>
Public Class FaxReSendParameter
    ''' <summary>
    ''' 送信キー
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SendKey() As String

    ''' <summary>
    ''' 送信サブキー
    ''' </summary>
    Public Property SendSubKey() As String

    ''' <summary>
    ''' 再送信先FAX番号
    ''' </summary>
    Public Property FaxNumber() As String
End Class
