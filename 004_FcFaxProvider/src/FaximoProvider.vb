' Sends, resends and queries faxes through the web service behind FaximoClient, turning this
' library's parameter objects into service requests and the responses into FaxResultBase-derived
' results. Each public operation builds a fresh client from the stored credentials through
' CreateFaximoClient, checks the overall response code first, and then walks the per-item
' responses. A response code for which FaximoClient.GetConnectionErrorDescription returns a
' description is recorded as an error; a Nothing description counts as success. Fax numbers are
' normalised, date ranges are sent as UTC whole seconds, and calls and results go to LogWriter.
Imports System
Imports System.IO
Imports System.Collections.Generic
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Linq
Imports System.Text

Imports FcFaxProvider.faximoAPIFS

''' <summary>
''' FAXインプラ Faxモ実装クラス
''' </summary>
Public Class FaximoProvider
    Private ReadOnly _userId As String
    Private ReadOnly _password As String

    ' インターネットに接続されているか
    <DllImport("wininet.dll")> _
    Private Shared Function InternetGetConnectedState(ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Boolean
    End Function

    '管理が大変なのと、ユーザー業務を考慮し、
    'デフォルト設定を60日としました。
    ''' <summary>
    ''' リストの保存時間
    ''' </summary>
    Private Shared ReadOnly _listStrageHours As Integer = 60 * 24

    ''' <summary>
    ''' インターネット接続可否
    ''' </summary>
    ''' <returns>True アクセス可</returns>
    ''' <remarks></remarks>
    Public Shared Function TestInternetAccesible(Optional ByVal showMessageOnNG As Boolean = False) As Boolean
        Dim lpdwFlags As Integer
        ' A reported network interface is enough; only when none is available does the method
        ' probe the service host.
        Dim result As Boolean = System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()

        ' 接続されていれば結果をreturn
        If result Then Return True

        ' Keeps only the scheme, host and port of the configured service URL, so the probe goes to
        ' the server root rather than to the API path.
        Dim url = New Uri(My.Settings.FcFaxProvider_faximoAPIFS_faximoAPIService).GetLeftPart(UriPartial.Authority)
        Dim req = DirectCast(System.Net.HttpWebRequest.Create(url), System.Net.HttpWebRequest)

        Try
            req.Method = "HEAD"
            ' Any response counts as reachable; failures, including error statuses that
            ' GetResponse raises as WebException, end up in the Catch.
            Using resq = DirectCast(req.GetResponse(), System.Net.HttpWebResponse)
                Return True
            End Using
        Catch
            If showMessageOnNG Then
                Dim tx As New StringBuilder
                tx.AppendLine("インターネット接続が確認できませんでした。")
                tx.AppendLine("FAX送信、履歴確認を行うためにはインターネット接続が必要です。")
                MsgBox(tx.ToString)
            End If
            Return False
        End Try

    End Function

    ' 1ファイルが1度に送れるページ数
    Public Shared ReadOnly MaxPagesInFile As Integer = 50

    ' ログ出力の有無
    Public Shared Property LogEnabled() As Boolean
        Get
            Return LogWriter.Enabled
        End Get
        Set(ByVal value As Boolean)
            LogWriter.Enabled = value
        End Set
    End Property

    ' コンストラクタ
    Public Sub New(ByVal userId As String, ByVal password As String)
        Me._userId = userId
        Me._password = password
    End Sub

    ' パスワードが暗号化されている場合のコンストラクタ
    Public Shared Function CreateWithEncryptedPassword(ByVal userId As String, ByVal encryptedPassword As String) As FaximoProvider
        ' The instance stores the decrypted form of the password.
        Return New FaximoProvider(userId, FaxCryptoProvider.Decrypt(encryptedPassword))
    End Function

    ' FAX送信
    Public Overridable Function SendFax(ByVal param As FaxSendParameter) As FaxSendResult
        ' Only the parameter's type name is logged, through the Object overload of WriteInfo.
        LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, param)

        Dim sendDatas As New List(Of SendData)

        ' 1文書あたりのページ数

        Dim FilePages As Integer = 0

        ' Files are packed in order into SendData batches of at most MaxPagesInFile pages: with
        ' files of 30, 15 and 10 pages, the first two share a batch (45), and the third starts a
        ' new one because 45 + 10 exceeds 50.
        For Each faxfile As FaxSendFile In param.Files

            ' A single file over the limit is never split, so it is rejected up front.
            If faxfile.PageCount > MaxPagesInFile Then
                Throw New ArgumentException(String.Format("1ファイルのページ数が {0} を超えています。", MaxPagesInFile), "param")
            End If

            Dim send As SendData
            ' Each new batch copies every send setting from param, so all batches go to the same
            ' numbers with the same header, retry and mail settings.
            If sendDatas.Count = 0 OrElse FilePages + faxfile.PageCount > MaxPagesInFile Then

                send = New SendData
                sendDatas.Add(send)

                'FilePagesの初期化
                FilePages = faxfile.PageCount

                send.sendto = CorrectFaxNumbers(param.FaxNumbers)
                send.userkey = param.UserKey
                send.tsid = param.UserKey

                ' ヘッダーを自社名にする
                send.headerinfo = param.HeaderText
                ' リトライ回数
                If param.RetryCount.HasValue Then
                    send.retrynum = param.RetryCount.Value
                    send.retrynumSpecified = True
                Else
                    ' With retrynumSpecified False, the retry count is left out of the request.
                    send.retrynumSpecified = False
                End If
                send.resaddress = param.ResultMailAddress
                send.subject = param.Subject
                send.body = param.Body
            Else
                send = sendDatas(sendDatas.Count - 1)
                'FilePagesを加算する
                FilePages = FilePages + faxfile.PageCount
            End If

            ' ファイルを追加
            Dim attachment As New Attachment
            attachment.attachmentname = faxfile.SendFileName
            attachment.attachmentdata = faxfile.ReadFileBytes()

            ' Attachment is an array, so each file rebuilds it with the new file appended at the
            ' end.
            Dim att As List(Of Attachment) = New List(Of Attachment)()
            If send.Attachment IsNot Nothing Then
                att.AddRange(send.Attachment)
            End If
            att.Add(attachment)
            send.Attachment = att.ToArray()
        Next

        ' SubjectGeneratorがあれば実行
        If param.SubjectConverter IsNot Nothing Then
            For Each sendData In sendDatas
                ' 添付ファイル名の配列
                Dim attachmentNames As List(Of String) = New List(Of String)()
                For Each attachment In sendData.Attachment
                    attachmentNames.Add(attachment.attachmentname)
                Next
                sendData.subject = param.SubjectConverter(attachmentNames.ToArray())
            Next
        End If

        ' 送信
        Dim client = CreateFaximoClient(_userId, _password)
        ' Any exception from the request propagates; the result object is created only after the
        ' call returns.
        Dim sendResponse = client.DoSendRequest(sendDatas.ToArray())


        Dim result = New FaxSendResult

        Try
            ' 通信結果が失敗ならエラー
            Dim res = FaximoClient.GetConnectionErrorDescription(sendResponse.result)
            ' An overall failure ends processing before any per-item result is read; the Finally
            ' block still logs the result.
            If res IsNot Nothing Then
                result.AddError(sendResponse.result, res)
                Return result
            End If

            ' 送信結果
            For i As Integer = 0 To sendResponse.SendDataResponse.Length - 1
                Dim s = sendResponse.SendDataResponse(i)

                ' 受付日時を設定
                If i = 0 Then
                    result.AcceptedAt = s.accepttime
                End If

                ' 結果
                res = FaximoClient.GetConnectionErrorDescription(s.result)
                If res IsNot Nothing Then
                    result.AddError(s.result, res)
                End If

                ' 受付できていればキー追加
                If result.Success OrElse Not String.IsNullOrEmpty(s.idxcnt) Then
                    result.AddSendKey(s.idxcnt)
                End If
            Next

            Return result
        Finally
            LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, result)
        End Try
    End Function

    ' 再送信
    Public Overridable Function ReSendFax(ByVal params As FaxReSendParameter()) As FaxSendResult
        LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, params)

        Dim reSendData As New List(Of ReSendData)

        ' 再送対象を作成
        For Each param In params
            ' Without a sub key, the first item of a send-list query for this key with status code
            ' "5" supplies one; if there is no such item, the entry is skipped silently.
            Dim sendSubKey = param.SendSubKey

            ' SendSubkeyが空ならsendKeyからlistを検索してsubkeyを決定
            If String.IsNullOrEmpty(sendSubKey) Then
                Dim getListParam = New FaxGetSendListParameter() With {
                    .SendKey = param.SendKey,
                    .StatusCode = "5"
                }
                ' This calls the public GetSendList, so the lookup makes its own client and
                ' request.
                Dim currentList = GetSendList(getListParam)

                If currentList.Items.Length = 0 Then
                    Continue For
                End If
                sendSubKey = currentList.Items(0).SendSubKey
            End If

            Dim item = New ReSendData With {
                .idxcnt = param.SendKey,
                .subidxcnt = sendSubKey,
                .resendto = CorrectFaxNumber(param.FaxNumber)
            }
            reSendData.Add(item)
        Next

        ' Returns Nothing, not an empty result, when no entry could be resolved, and no request is
        ' sent.
        If reSendData.Count = 0 Then Return Nothing

        ' 再送信実行
        Dim client = CreateFaximoClient(_userId, _password)
        Dim reSendResponse = client.DoReSendRequest(reSendData.ToArray())
        Dim result As New FaxSendResult

        Try
            ' 通信結果が失敗ならエラー
            Dim res = FaximoClient.GetConnectionErrorDescription(reSendResponse.result)
            If res IsNot Nothing Then
                result.AddError(reSendResponse.result, res)
                Return result
            End If

            ' 送信結果
            For i As Integer = 0 To reSendResponse.SendDataResponse.Length - 1
                Dim s = reSendResponse.SendDataResponse(i)

                ' 受付日時を設定
                If i = 0 Then
                    result.AcceptedAt = s.accepttime
                End If

                ' Unlike SendFax, every response item's key is added, whatever its result.
                result.AddSendKey(s.idxcnt)
                ' 結果
                res = FaximoClient.GetConnectionErrorDescription(s.result)
                If res IsNot Nothing Then
                    result.AddError(s.result, res)
                End If
            Next

            Return result
        Finally
            LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, result)
        End Try
    End Function

    ' 送信一覧取得
    Public Overridable Function GetSendList(ByVal param As FaxGetSendListParameter) As FaxGetSendListResult
        ' 条件作成
        Dim request As New FcFaxProvider.faximoAPIFS.FAXSendListRequest
        request.SendListSearchCondition = New FcFaxProvider.faximoAPIFS.SendListSearchCondition
        With request.SendListSearchCondition

            ' 条件に送信日付範囲が入っている場合は計算
            If param.SendDateFrom IsNot Nothing Then
                .from = TruncateMilliseconds(param.SendDateFrom.Value.ToUniversalTime())
                .fromSpecified = True
                .to = TruncateMilliseconds(If(param.SendDateTo, DateTime.Now).ToUniversalTime())
                .toSpecified = True
            ElseIf param.SendDateTo IsNot Nothing Then
                ' SendDateFrom is Nothing in this branch, so the default start is always the one
                ' used.
                .from = TruncateMilliseconds(If(param.SendDateFrom, DateTime.Now.AddHours(_listStrageHours * -1)).ToUniversalTime())
                .fromSpecified = True
                .to = TruncateMilliseconds(param.SendDateTo.Value.ToUniversalTime())
                .toSpecified = True
            End If

            '送信先ファクシミリ番号 省略可
            .sendto = param.FaxNumber
            ' ユーザーキー 省略可
            .userkey = param.UserKey
            ' 件名
            .subject = param.Subject

            ' 一意キー
            .idxcnt = param.SendKey
            ' 送信ステータス
            .status = param.StatusCode
            ' 最大結果数
            If param.ResultMax > 0 Then
                .maximumresponse = param.ResultMax
                .maximumresponseSpecified = True
            End If
        End With

        ' 呼び出し
        Dim client = CreateFaximoClient(_userId, _password)
        Dim response = client.GetSendList(request)
        ' 結果整形
        Dim result As New FaxGetSendListResult

        Try
            'リクエストの成否確認
            Dim res = FaximoClient.GetConnectionErrorDescription(response.result)
            If res IsNot Nothing Then
                result.AddError(response.result, res)
                Return result
            End If

            '結果数分ループ
            If response.count > 0 Then
                For Each r In response.SendResultList
                    ' An empty statusdetail is stored as Nothing, so an empty detail and a missing
                    ' detail look the same.
                    Dim item = New FaxSendItem() _
                    With {
                        .SendKey = r.idxcnt,
                        .SendSubKey = r.subidxcnt,
                        .UserKey = r.userkey,
                        .SendDate = r.senddate,
                        .FaxNumber = r.sendto,
                        .Subject = r.subject,
                        .PageCount = r.pagenum,
                        .StatusCode = r.status,
                        .SendErrorCode = If(String.IsNullOrEmpty(r.statusdetail), Nothing, r.statusdetail)
                    }
                    ' レスポンス書場を詰める
                    result.AddItem(item)
                Next
            End If


            Return result
        Finally
            ' Unlike the other operations, a list request is logged only when it failed.
            If Not result.Success Then
                LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, param)
                LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, result)
            End If
        End Try
    End Function

    ''' <summary>
    ''' 送信詳細の取得　送信から1時間以内
    ''' </summary>
    ''' <param name="sendKey">送信キー</param>
    ''' <param name="sendSubKey">送信サブキー</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function GetSendDetails(ByVal sendKey As String, ByVal sendSubKey As String) As FaxGetSendDetailResult
        ' Logged as "sendKey-subKey", so the string overload of WriteInfo records the keys
        ' themselves.
        LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, String.Format("{0}-{1}", sendKey, sendSubKey))
        Dim lsti As New faximoAPIFS.IdxList
        lsti.idxcnt = sendKey
        lsti.subidxcnt = sendSubKey

        ' 呼び出し
        Dim client = CreateFaximoClient(_userId, _password)
        ' One key pair is sent per request, but every returned detail becomes an item.
        Dim detailresponse = client.GetSendDetail(New faximoAPIFS.IdxList() {lsti})

        Dim result As New FaxGetSendDetailResult

        Try
            '通信結果が失敗ならエラー
            Dim res = FaximoClient.GetConnectionErrorDescription(detailresponse.result)
            If res IsNot Nothing Then
                result.AddError(detailresponse.result, res)
                Return result
            End If

            ' 結果数分ループ
            If detailresponse.SendDetail IsNot Nothing Then
                For Each r In detailresponse.SendDetail
                    Dim item = New FaxSendDetailItem() _
                    With {
                        .SendKey = r.idxcnt,
                        .SendSubKey = r.subidxcnt,
                        .UserKey = r.userkey,
                        .SendDate = r.senddate,
                        .FaxNumber = r.sendto,
                        .Subject = r.subject,
                        .PageCount = r.pagenum,
                        .StatusCode = r.status,
                        .SendErrorCode = If(String.IsNullOrEmpty(r.statusdetail), Nothing, r.statusdetail)
                    }
                    ' sendpicture holds the Base64 text as UTF-8 bytes; decoding that text gives
                    ' the image bytes that GetFaxImage reads.
                    If r.sendpicture IsNot Nothing Then
                        ' base64データらしい Unicode文字列にしてから
                        item.FaxImage = Convert.FromBase64String(Encoding.UTF8.GetString(r.sendpicture))
                    End If
                    ' レスポンス書場を詰める
                    result.AddItem(item)
                Next
            End If
            Return result
        Finally
            LogWriter.WriteInfo(Reflection.MethodInfo.GetCurrentMethod.Name, result)
        End Try
    End Function

    ''' <summary>
    ''' テスト用
    ''' </summary>
    ''' <param name="userId"></param>
    ''' <param name="password"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Overridable Function CreateFaximoClient(ByVal userId As String, ByVal password As String) As FaximoClient
        ' Returns a client built from this instance's user id and password; because it is Friend
        ' Overridable, a subclass in the assembly can supply another client.
        Return New FaximoClient(Me._userId, Me._password)
    End Function

    ''' <summary>
    ''' Faxモが要求するフォーマットに修正
    ''' </summary>
    ''' <param name="paramnumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function CorrectFaxNumber(ByVal paramNumber As String) As String
        If String.IsNullOrEmpty(paramNumber) Then
            Return paramNumber
        End If
        ' Narrow turns full-width characters into half-width ones before hyphens and spaces are
        ' removed, so "０１２－３４" becomes "01234"; Nothing or empty input is returned unchanged.
        Return StrConv(paramNumber, VbStrConv.Narrow).Replace("-", "").Replace(" ", "")
    End Function

    ''' <summary>
    ''' FAX番号の修正
    ''' </summary>
    ''' <param name="paramNumbers"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function CorrectFaxNumbers(ByVal paramNumbers As String()) As String()
        ' Nothing or an empty array is passed through as is; otherwise each number is normalised
        ' in order.
        If paramNumbers Is Nothing OrElse paramNumbers.Length = 0 Then
            Return paramNumbers
        End If
        Dim result = New List(Of String)
        For Each n In paramNumbers
            result.Add(CorrectFaxNumber(n))
        Next
        Return result.ToArray()
    End Function

    ' ms以下を削除する
    Private Shared Function TruncateMilliseconds(ByVal d As DateTime) As DateTime
        ' Drops the sub-second ticks (10,000,000 per second), so 12:34:56.789 becomes 12:34:56.000
        ' and the original Kind is kept.
        Dim truncTicks = d.Ticks - d.Ticks Mod (TimeSpan.TicksPerSecond)
        Dim result As New DateTime(truncTicks, d.Kind)
        Return result
    End Function
End Class
