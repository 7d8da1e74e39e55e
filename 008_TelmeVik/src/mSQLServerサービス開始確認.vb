''' <summary>
''' Checks that a named Windows service is running and, if not, tries to bring it up, reporting each
''' outcome in a message box. IsSQL_Serverサービス中 hands the work to isInService. isInService loops at
''' most twice. The first pass reads the status and either returns True or issues Start or Continue.
''' The second pass polls once a second for up to five seconds, rebuilding the ServiceController
''' each time. Any exception shows a failure message with the guidance text and is logged through
''' PropLog.SqlLogPut. The controller is disposed in Finally.
''' </summary>
Public Module mSQLServerサービス開始確認
   Public Function IsSQL_Serverサービス中(ByVal serviceName As String, _
                                        Optional ByVal is開始メッセージ抑止 As Boolean = False) As Boolean
      ' The suppression flag only hides the "starting now" notice; the success, failure and
      ' guidance boxes still appear.
      If isInService(serviceName, is開始メッセージ抑止) = False Then Return False
      Return True
   End Function

   Private Function isInService(ByVal serviceName As String, _
                               ByVal is開始メッセージ抑止 As Boolean) As Boolean
      ' This guidance text is shown after a failed start only for the instance name tested below,
      ' and after any exception for every service name.
      Dim msg As String = _
        "サービスが開始できない理由として、以下のケースが考えられます。" & vbCr & _
      vbCr & "　①ネットワークタイプの場合、このPC[" & fc.nネットワーク関係.コンピュータ名 & "]は、サーバー機" & vbCr & _
      "　　ではなく、クライアント機のケース" & vbCr & _
      vbCr & "　②スタンダートタイプ、または、ネットワークタイプのサーバー機" & vbCr & _
      "　　の場合、セキュリティソフトが、SQL Server をブロックしているケース" & vbCr & _
      vbCr & "【ネットワークタイプ】とは、コンピューターが2台以上のご契約です" & vbCr & _
      "【スタンダートタイプ】とは、コンピューターが1台のみのご契約です" & vbCr & _
      vbCr & "①の場合、「サーバー名」右横の<再取得>ボタンを押して別のサーバー機を" & vbCr & _
      "　を選択してください。" & vbCr & _
      vbCr & "②の場合、セキュリティソフトのファイアウォールの設定で" & vbCr & _
      "　[SQL Server Windows NT]に対し、「アクセスを許可」を" & vbCr & _
      "　設定してください。" & vbCr & _
      "------------------------------------------------------------------------------------" & vbCr & _
      vbCr & " もし、サービスが開始できない時は、サービスを手動で開始してみて下さい。" & vbCr & _
      "　【手動でのサービスの開始手順】" & vbCr & _
      "　　コントロールパネル → 管理ツール → サービス → " & vbCr & _
      "　　　①「SQL Server (FirstCareV3)」と" & vbCr & _
      "　　　②「SQL Server Browser」の２つのサービス"

      ' isFirst separates the initial status check from the polling pass; after the first
      ' iteration it is False, so the loop body runs at most twice.
      Dim isFirst As Boolean = True
      Dim msgSt As String = ""
      Dim service As System.ServiceProcess.ServiceController = Nothing
      Try
         Do While True
            ' The previous controller is released before a new one replaces it, so only one handle
            ' is open at a time.
            If service IsNot Nothing Then service.Dispose()
            service = New System.ServiceProcess.ServiceController(serviceName)
            If isFirst = False Then
               Const 最大秒数 As Integer = 5
               'あまり長すぎるのもなんだんで数秒でタイムアウト
               Dim iCnt As Integer = 0
               ' Five iterations of a one-second sleep give a timeout of about 5 seconds; DoEvents
               ' around each sleep keeps the UI responsive while waiting.
               For iCnt = 1 To 最大秒数
                  fc._DoEvents()    'イベント・キューに入っているイベントを処理
                  fc._Sleep(1000)   '1秒待って
                  fc._DoEvents()    'イベント・キューに入っているイベントを処理
                  ' A fresh controller is created on each poll so Status reflects the service's
                  ' current state rather than a value read earlier.
                  service.Dispose()
                  service = New System.ServiceProcess.ServiceController(serviceName)
                  If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                     ' msgSt supplies the verb chosen on the first pass, e.g. "開始" after Start or
                     ' "再開" after Continue.
                     MsgBox("サービス[ " & serviceName & " ]を、" & msgSt & "しました")
                     isInService = True
                     Exit Function
                  End If
               Next
               'ここに来る = サービス開始に失敗

               If serviceName = "MSSQL$FIRSTCAREV3" Then
                  MsgBox(msg)
               End If
               Return False

            End If
            ' Cleared here so the next iteration takes the polling branch above.
            isFirst = False
            If service.Status <> ServiceProcess.ServiceControllerStatus.Running Then
               If is開始メッセージ抑止 = False Then
                  MsgBox("サービス[ " & serviceName & " ]を開始します" & vbCr & _
                         "　※ ファーストケアでは、このサービスが開始されている必要があります")
               End If
               ' A Stopped service needs Start. A Paused service is resumed with Continue; a pending
               ' state is left to finish while polling. msgSt records which word the success message uses.
               If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                  service.Start()
                  msgSt = "開始"
               ElseIf service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                  service.Continue()
                  msgSt = "再開"
               Else
                  ' A pending state issues no command and relies on the polling pass to see it
                  ' reach Running.
                  msgSt = "開始"
               End If
            Else
               ' Already running: returns True at once without any message.
               isInService = True
               Exit Function
            End If
         Loop

      Catch ex As Exception
         ' Reached on any exception, for example from Start, Continue or reading Status, including
         ' when no service of that name exists.
         MsgBox("サービス<<" & serviceName & ">>を開始できませんでした。" & _
                " - " & vbCr & msg)
         PropLog.SqlLogPut("エラー詳細：" & ex.Message, True)
         isInService = False
      Finally
         ' Runs on every exit path, including the Exit Function returns, so the last controller
         ' created is always disposed.
         If service IsNot Nothing Then service.Dispose()
      End Try

   End Function
End Module
