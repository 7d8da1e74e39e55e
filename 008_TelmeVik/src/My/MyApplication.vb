' Catches any exception nobody else caught, logs it with the time and stack trace, shows it to the
' user, then ends the program.
Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' キャッチしていない例外で（ログ）保存して、メッセージを表示してから終了

            Dim t予期せぬエラー = fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
            Dim sMsg As String = "予期せぬエラーが発生しました。終了します。" & vbCr & "詳細：" & e.Exception.Message
            ' The same timestamp goes into the log and the message box, so a user's report can be
            ' matched to its log entry.
            PropLog.WriteTextLog(t予期せぬエラー & " " & sMsg & vbCr & vbCr & fc.aシステム関係.Editスタックトレース(e.Exception.StackTrace))
            MsgBox(sMsg & " (" & t予期せぬエラー & ")")
            End

            'TRYではないのでFinallyは無し
        End Sub

        ''' <summary>
        ''' Runs on a second launch while this one is open; it does nothing.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        End Sub
    End Class
End Namespace
