Public Class FaxGetSendListParameter
    ''' <summary>
    ''' 指定開始日付け
    ''' </summary>
    Public Property SendDateFrom As Date?

    ''' <summary>
    ''' 指定終了日付け
    ''' </summary>
    Public Property SendDateTo As Date?

    ''' <summary>
    ''' 送信先fax番号
    ''' </summary>
    Public Property FaxNumber As String

    ''' <summary>
    ''' ユーザーキー
    ''' </summary>
    Public Property UserKey As String

    ''' <summary>
    ''' 件名
    ''' </summary>
    Public Property Subject As String

    ''' <summary>
    ''' 送信キー
    ''' </summary>
    Public Property SendKey As String

    ''' <summary>
    ''' 応答コード
    ''' </summary>
    Public Property StatusCode As String

    ''' <summary>
    ''' 取得レコード数
    ''' </summary>
    Public Property ResultMax As Integer

End Class
