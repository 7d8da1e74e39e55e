''' <summary>
''' Builds a broadcast FAX report from the sender details and an array of destination offices, then
''' either previews it or sends it directly. Both routes reach the private Send, which checks
''' internet access and stored credentials before it runs SendByWorker behind a modal progress
''' dialog. The worker splits the rendered document into one page group per office, using bookmarks.
''' It exports each group to a temporary PDF, builds one fax request per office and sends them one
''' at a time. It deletes the temporary files afterwards. SendFax and ShowMessage are overridable,
''' so subclasses can replace the provider call and the message boxes.
''' </summary>
Public Class c同報FAX

#Region "メンバー変数"

    ''' <summary>
    ''' Type code placed in the middle field of every fax subject.
    ''' </summary>
    Private Const FAX種別 As String = "同"

    Property 送信元事業所情報 As cCashJigyosyo '送信元
    Property 送信元事業所名 As String
    Property 送信元Is施設 As Boolean

    Property 送信者名 As String

    Property タイトル As String
    Property コメント As String

    Property 送信先事業所Array As cCashJigyosyo()

    Private mPreview As FcReports.c印刷プレビューActiveReports

#End Region


#Region "公開メソッド"

    ''' <summary>
    ''' Opens a preview with FAX sending enabled; its send command calls SendFromPreview with the
    ''' document already rendered there.
    ''' </summary>
    Public Sub ShowPreview()
        Dim rpt = CreateReport()
        Me.mPreview = New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.縦, "同報FAX", fcReport印刷.Get印刷設定(True, True), False)
        Me.mPreview.dForm_AR.FAX送信Enabled = True
        Me.mPreview.dForm_AR.SendFax = AddressOf SendFromPreview
        Me.mPreview.Show(rpt)
    End Sub

    ''' <summary>
    ''' Renders the report synchronously without a preview and sends it; the result is False if any
    ''' check fails, the worker fails or the dialog is cancelled.
    ''' </summary>
    Public Function Send(ByVal show送信履歴OnSent As Boolean) As Boolean

        Using rpt = CreateReport()
            rpt.Run(False)
            Return Send(rpt.Document, show送信履歴OnSent)
        End Using
    End Function


#End Region

#Region "プライベートメソッド"

    Private Function CreateReport() As rpt同報FAX
        Dim rpt = New rpt同報FAX
        rpt.送信元事業所情報 = Me.送信元事業所情報
        rpt.送信元事業所名 = Me.送信元事業所名
        rpt.送信元Is施設 = Me.送信元Is施設

        rpt.送信者名 = Me.送信者名

        rpt.タイトル = Me.タイトル
        rpt.コメント = Me.コメント

        ' One report record per destination office, in array order.
        rpt.DataSource = Me.送信先事業所Array
        Return rpt

    End Function

    Private Sub SendFromPreview(ByVal doc As DataDynamics.ActiveReports.Document.Document)

        Dim r = MsgBox("同報FAXを一括送信します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo)
        If r <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Send(doc, True)

    End Sub

    Private Function Send(ByVal doc As DataDynamics.ActiveReports.Document.Document, ByVal show送信履歴OnSent As Boolean) As Boolean

        If Not FcFaxProvider.FaximoProvider.TestInternetAccesible(True) Then Return False
        If String.IsNullOrEmpty(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId) Then
            Me.ShowMessage("FAX認証情報が設定されていません。")
            Return False
        End If

        ' Progress is sized by the number of destinations, but a static wait message is shown and
        ' cancelling is disabled.
        Using indicatior = New FcReports.d印刷インジケータ_base(AddressOf SendByWorker, doc, "FAXを送信依頼中です・・・", Me.送信先事業所Array.Length, 0)
            indicatior.SupportsCancellation = False
            indicatior.ShowStaticMessageInsteadOfProgress("しばらくお待ちください。")
            indicatior.StartPosition = FormStartPosition.CenterScreen
            indicatior.ShowDialog()

            ' An exception thrown in the worker, including a failed provider send, arrives here;
            ' it is logged rather than shown, and Send returns False.
            If Not indicatior.AsyncError Is Nothing Then
                PropLog.ErrCatchMsg = indicatior.AsyncError.ToString
                PropLog.ExceptionLog("FAX送信依頼エラー：" & System.Reflection.MethodBase.GetCurrentMethod().Name)
                Return False
            End If

            If indicatior.DialogResult = DialogResult.Cancel Then
                Me.ShowMessage("キャンセルされました。")
                Return False
            End If
        End Using
        Me.ShowMessage("FAX送信依頼が完了しました。")

        If show送信履歴OnSent Then Me.Show送信履歴画面()
        Return True
    End Function

    Protected Overridable Function SendFax(ByVal provider As FcFaxProvider.FaximoProvider, ByVal param As FcFaxProvider.FaxSendParameter) As FcFaxProvider.FaxSendResult
        Return provider.SendFax(param)
    End Function

    Protected Overridable Sub ShowMessage(ByVal message As String)
        MsgBox(message)
    End Sub

    Private Sub Show送信履歴画面()
        Using dlg = dlgFAX送信履歴.Create(Of dlgFAX送信履歴.FAX種別同報)()
            dlg.ShowDialog()
        End Using
    End Sub


    ''' <summary>
    ''' Groups pages by office. A page whose bookmarks include a label "支援事業所\&lt;office key&gt;"
    ''' opens a new group, and each following page without one joins the last group. For example,
    ''' bookmarks on pages 0 and 3 of five pages give [0,1,2] and [3,4].
    ''' </summary>
    Private Sub SendByWorker(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim worker As System.ComponentModel.BackgroundWorker = DirectCast(sender, System.ComponentModel.BackgroundWorker)
        Dim doc = DirectCast(e.Argument, DataDynamics.ActiveReports.Document.Document)

        Dim pageMap = New Dictionary(Of cCashJigyosyo, List(Of Integer))
        Dim pageList As List(Of Integer) = Nothing


        '事業所別にページ番号をグループ化
        For i = 0 To doc.Pages.Count - 1
            Dim pages = doc.Pages(i)
            For Each bm As DataDynamics.ActiveReports.Document.Bookmark In pages.Bookmarks
                Dim spl = bm.Label.Split("\"c)
                If spl.Length < 2 Then Continue For
                If spl(0) <> "支援事業所" Then Continue For

                pageList = New List(Of Integer)
                pageMap.Add(Me.Get送信先事業所(spl(1)), pageList)
                Exit For
            Next
            pageList.Add(i)
        Next

        Dim paramList = New List(Of FcFaxProvider.FaxSendParameter)

        For Each map In pageMap
            Dim jigyosyo = map.Key
            Dim pdf = FcReports.c印刷関連.ExportPagesToTempPdfFile(doc, map.Value.ToArray)

            Dim param = New FcFaxProvider.FaxSendParameter
            ' The parameter is new, so Files.Count is 0 and the name becomes "01_<office
            ' key>.pdf".
            Dim fileName = String.Format("{0:00}_{1}.pdf", param.Files.Count + 1, jigyosyo.PK_サービス事業者)
            param.AddFile(pdf, fileName, map.Value.Count)

            ' Each cloud code is left-padded to four digits, so "12" and "345" give "00120345",
            ' which serves as both the user key and the first subject field.
            Dim formid = String.Format("{0}{1}", PropDB.FC_クラウドコード1.PadLeft(4, "0"c), PropDB.FC_クラウドコード2.PadLeft(4, "0"c))
            Dim subject = String.Format("{0}|{1}|{2}", formid, FAX種別, jigyosyo.PK_サービス事業者)

            param.FaxNumbers = {jigyosyo.FAX}
            param.Subject = subject
            param.UserKey = formid
            param.HeaderText = "@d@ @t@  To: @T@  p.@p@"
            param.RetryCount = 3
            param.ResultMailAddress = ""
            paramList.Add(param)
        Next

        ' Every PDF is exported before the first send. The first failed send throws and skips the
        ' remaining offices. Finally deletes the files of all requests either way.
        Try
            For Each param In paramList
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit For
                End If
                ' A new provider is made for each fax from the stored user id and encrypted
                ' password.
                Dim provider = FcFaxProvider.FaximoProvider.CreateWithEncryptedPassword(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId, My.MySettings.Default.FcFaxProvider_faximoAPIFS_Password)
                Dim result = Me.SendFax(provider, param)
                If Not result.Success Then
                    Dim emg As New System.Text.StringBuilder
                    emg.AppendLine()
                    For Each err As KeyValuePair(Of String, String) In result.Erros
                        emg.AppendFormat("{0}：{1}", err.Key, err.Value)
                        emg.AppendLine()
                    Next
                    Throw New Exception("FAX送信でエラーが発生しました。" & emg.ToString)
                End If
            Next
        Finally
            For Each param In paramList
                param.DeleteFiles()
            Next
        End Try


    End Sub

    ''' <summary>
    ''' Linear search over the destinations; returns Nothing when no office key matches.
    ''' </summary>
    Private Function Get送信先事業所(ByVal pk As String) As cCashJigyosyo
        For Each jigyosyo In Me.送信先事業所Array
            If jigyosyo.PK_サービス事業者 = pk Then Return jigyosyo
        Next
        Return Nothing
    End Function

#End Region

End Class
