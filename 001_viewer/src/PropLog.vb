''' <summary>
''' Appends rows to the K_log table by building one INSERT statement and running it through
''' AdoObj.ExecCmd. The row holds the server time from AdoObj, the level code, action, message,
''' caller@LoginUser and PC name. Single quotes are doubled, except in the message, where they
''' become &amp;Q_; midByte then caps the message by byte count.
''' </summary>
Module PropLog
    Public Const LOG_INFORMATION = "I"
    Public Const LOG_FILE = "F"
    Public Const LOG_WARNING = "W"
    Public Const LOG_ERROR = "E"
    Public Const LOG_SERIOUS = "S"

    Public gLogPoolData As New List(Of String)

    Sub PutLog(ByVal level As String, ByVal action As String, ByVal msg As String, Optional ByVal funcName As String = "")
        Dim sql As New Text.StringBuilder
        sql.Append("INSERT INTO K_log (")
        sql.Append("[日時],[レベル],[操作内容],[メッセージ],[呼び出し元],[ログ書込PC名]) VALUES(")
        sql.Append("'" & Format(AdoObj.GetObjDate, "yyyy/MM/dd HH:mm:ss") & "'")
        sql.Append(",'" & Replace(level, "'", "''") & "'")
        sql.Append(",'" & Replace(action, "'", "''") & "'")
        sql.Append(",'" & midByte(Replace(msg, "'", "&Q_"), 5990) & "'")           'ＳＱＬコマンドのため
        sql.Append(",'" & Replace(funcName, "'", "''") & "@" & Replace(PropRes.LoginUser, "'", "''") & "'")
        sql.Append(",'" & Replace(AdoObj.ClientPCName, "'", "''") & "'")
        sql.Append(")")
        AdoObj.ExecCmd(sql, False)
    End Sub
    ''' <summary>
    ''' A character whose Asc code is outside 0–255 counts as two bytes, all others as one, and
    ''' copying stops before the character that would pass outLen. For example, "ab" followed by two
    ''' such characters with outLen 5 gives running counts 1, 2, 4, 6, so the result is "ab" plus
    ''' the first one.
    ''' </summary>
    Function midByte(ByVal inVal As String, ByVal outLen As Long) As String
        Dim strVal As String = ""
        Dim wLenDbole As Integer = 0
        Dim iLoop As Integer
        Dim onceStr As String
        Dim wLen As Integer

        wLen = Len(inVal)
        For iLoop = 1 To wLen
            onceStr = Mid(inVal, iLoop, 1)
            If Asc(onceStr) > 255 Or Asc(onceStr) < 0 Then
                wLenDbole = wLenDbole + 1
            End If
            wLenDbole = wLenDbole + 1

            ' バイト数が、outLen を超えたら
            If outLen < wLenDbole Then
                ' ループ終了
                Exit For
            End If
            strVal = strVal & Mid(inVal, iLoop, 1)

        Next
        Return strVal
    End Function

    Sub SqlLogPut(ByVal pLogStr As String, Optional ByVal isKyosei As Boolean = False)
    End Sub
End Module
