''' <summary>
''' Records application events in two places: PutLog inserts a row into the K_log table through
''' fc.AdoObj_Upd, and WriteTextLog appends a line to a text file named for the current day of the
''' month, next to the executable. The debug wrappers write to that file only when their PropIni
''' switch is on. CleanupLogText keeps the day-numbered files from growing across months.
''' ErrCatchMsg is shared state: something sets it, and ExceptionLog writes it out, shows it and
''' clears it. PropMsg.Show looks up message text by id and logs undefined ids through PutLog.
''' </summary>
Module PropLog
    Public ErrCatchMsg As String
    Public gLogPoolData As New List(Of String)

#Region "トレースログパラメタ"
    Public Const LOG_INFORMATION As String = "I"
    Public Const LOG_FILE As String = "F"
    Public Const LOG_WARNING As String = "W"
    Public Const LOG_ERROR As String = "E"
    Public Const LOG_SERIOUS As String = "S"
#End Region

    Public Sub PutLog(ByVal level As String,
        ByVal action As String,
        ByVal msg As String,
        Optional ByVal funcName As String = "")
        Dim sql As New System.Text.StringBuilder
        sql.Append("INSERT INTO K_log (")
        sql.Append("[日時],[レベル],[操作内容],[メッセージ],[呼び出し元],[ログ書込PC名]) VALUES(")
        ' The timestamp is taken through the same update connection that runs the insert, not from
        ' the local clock.
        sql.Append("'" & fc.d日付関係.西暦YMDHMS(fc.AdoObj_Upd.GetObjDate(False)) & "'")
        sql.Append(",'" & Replace(level, "'", "''") & "'")
        sql.Append(",'" & Replace(action, "'", "''") & "'")
        ' Quotes are replaced with the &Q_ token before truncation, so each token counts three
        ' bytes toward the 5990 limit.
        sql.Append(",'" & midByte(Replace(msg, "'", "&Q_"), 5990) & "'") 'SQLServer 2000の __varchar  の最大バイト数?
        ' The caller column holds "funcName@LoginUser", so an empty funcName still records the
        ' user, for example "@user".
        sql.Append(",'" & Replace(funcName, "'", "''") & "@" & Replace(PropRes.LoginUser, "'", "''") & "'")
        sql.Append(",'" & Replace(fc.AdoObj_Upd.ClientPCName, "'", "''") & "'")
        sql.Append(")")
        fc.AdoObj_Upd.ExecCmd(sql, False)
    End Sub
    ''' <summary>
    ''' Characters whose Asc is above 255 or below 0 count as two bytes. For "aあb" with outLen 2,
    ''' "a" reaches 1 byte, "あ" reaches 3 and stops the loop, and the result is "a". A character is
    ''' never split.
    ''' </summary>
    Public Function midByte(ByVal inVal As String, ByVal outLen As Long) As String '指定バイトで切り捨て2010/02/07
        Dim outVal As String = "" '無くすと、前回の値?が残ってしまう?
        Dim nowByte As Integer = 0
        Dim i As Integer
        Dim wWork As String
        For i = 1 To Len(inVal)
            wWork = Mid(inVal, i, 1)
            If (Asc(wWork) > 255) Or (Asc(wWork) < 0) Then
                nowByte += 1
            End If
            nowByte += 1
            ' The loop exits at the first character that would overflow, so no later single-byte
            ' character is appended after a skipped wide one.
            If outLen < nowByte Then
                Exit For
            End If
            outVal = outVal & Mid(inVal, i, 1)
        Next i
        Return outVal
    End Function

#Region "debug log"
    '=========================================================================================
    '  デバッグログテキスト出力。通常は使用しない
    Public Sub SqlLogPut(ByVal pLogStr As String, Optional ByVal isKyosei As Boolean = False)
        If PropIni.IsIniDebug Then
            WriteTextLog(pLogStr)
        End If
    End Sub
    Private Function makeLogFileName(ByVal dd As Integer) As String
        Return fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(String.Format("log{0}.txt", Format(dd, "00")))
    End Function
    Public Sub CleanupLogText()
        ' Files cycle from log01 to log31. Deleting the next six days makes an appended file start
        ' fresh when its day number comes around again. If today is the 28th, the deleted days are
        ' 29, 30, 31, 1, 2 and 3.
        For i As Integer = 1 To 6 ' 翌日から６日分の日付のテスト用ログテキストファイルがあれば、削除
            Dim d As Integer = i + fc.d日付関係.日付D_Int(fc.d日付関係.当日())
            If d > 31 Then d -= 31
            Dim fn As String = makeLogFileName(d)
            If fc.fファイル関係.Isファイルが存在(fn) Then
                fc.fファイル関係.ファイルを削除(fn)
            End If
        Next i
    End Sub
    Public Sub WriteTextLog(ByVal logMsg As String)
        Dim fn As String = makeLogFileName(fc.d日付関係.日付D_Int(fc.d日付関係.当日()))
        ' Write failures are swallowed, so logging can never interrupt the caller.
        Try
            Using sw As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(fn, True)
                sw.WriteLine(fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日()) & ">" & logMsg)
                sw.Flush() '2021/09/06
                sw.Close()
            End Using
        Catch ex As Exception
            '何もしない
        End Try
    End Sub
    Public Sub ExceptionLog(ByVal methodEntryName As String)
        If "" = ErrCatchMsg Then Exit Sub
        ' Kept in a local first.
        Dim m As String = ErrCatchMsg
        WriteTextLog(methodEntryName & ":" & m)
        MsgBox(m)
        ' ErrCatchMsg is cleared after display, so a second call logs and shows nothing until it
        ' is set again.
        ErrCatchMsg = ""
    End Sub
    Public Sub Debugログ出力(ByVal logMsg As String)
        If Not PropIni.IsDebug_ログ出力 Then Exit Sub
        WriteTextLog(logMsg)
    End Sub
    Public Sub Debug週間計画書Log(ByVal iMsg As String)
        If PropIni.IsDebug週間計画書Log Then
            WriteTextLog(iMsg)
        End If
    End Sub
#End Region
End Module


''' <summary>
''' Shows messages from the ini file's エラーコード section.
''' </summary>
Module PropMsg

    '=========================================================================================
    '  メッセージボックスを出す
    ''' <summary>
    ''' メッセージボックスを出す
    ''' </summary>
    ''' <param name="pMsgId">初期化ファイルからのId(前が?なら質問)</param>
    ''' <param name="pButton">ボタンの種類</param>
    ''' <param name="pExtendMsg">付加メッセージ</param>
    ''' <returns>MsgBoxResult.XX</returns>
    ''' <remarks>まず先頭が異常系・通常系コード (pMsgId)で判定。
    ''' Msgは$で左右に分割されるのでそれをpExtendMsg へ引数にして入れる。
    ''' 無いなら、連結。$に一致しないなら連結</remarks>
    Public Function Show(ByVal pMsgId As String,
            Optional ByVal pButton As MsgBoxStyle = vbOKOnly,
                         Optional ByVal pExtendMsg As String = "") As MsgBoxResult
        ' キーはNull不可
        Dim wMsg As String = fc.IniMsg.GetString("エラーコード", pMsgId)
        wMsg = Replace(wMsg, "&r_", vbCr)
        Dim wLeft As String = ""
        Dim wRight As String = ""
        Dim wInPos As Integer = InStr(wMsg, "$")
        ' The first "$" is the insertion point for pExtendMsg. Clearing pExtendMsg afterward stops
        ' it from being appended a second time below.
        If 0 < wInPos Then
            If 1 < wInPos Then
                wLeft = Mid$(wMsg, 1, wInPos - 1)
            End If
            If wInPos < Len(wMsg) Then
                wRight = Mid$(wMsg, wInPos + 1)
            End If
            wMsg = wLeft & pExtendMsg & wRight
            pExtendMsg = ""
        End If

        ' Only a leading digit from 1 to 9 gives a plain message. An id like "E01" or "?01" gives
        ' Val 0 and takes the coded-error path.
        If Val(Mid$(pMsgId, 1, 1)) > 0 Then
            '付加文字列は連結
            Return MsgBox(wMsg & " " & pExtendMsg,
                          MsgBoxStyle.SystemModal Or pButton, PropRes.AppTitle)
        Else
            If wMsg <> "" Then
                Return MsgBox(wMsg & pExtendMsg &
                              vbCr & vbCr & vbCr & " <コード:" &
                              pMsgId & ">",
                              pButton Or MsgBoxStyle.SystemModal, PropRes.AppTitle)
            Else
                ' An unknown id still produces a box. It is also logged, and Cancel is returned
                ' whatever pButton was.
                MsgBox("未定義のエラー: " & pMsgId & " " & pExtendMsg, MsgBoxStyle.SystemModal, PropRes.AppTitle)
                PutLog(LOG_ERROR, "メッセージ", "未定義のエラー: " & pMsgId & " " & pExtendMsg, "myMsgBox")
                Return MsgBoxResult.Cancel
            End If
        End If
    End Function

End Module
