''' <summary>
''' Shows a message box whose text is looked up by ID in the エラーコード section of the message ini.
''' "&amp;r_" becomes a line break, and pExtendMsg replaces the first "$"; when there is no "$", it
''' is appended.
''' </summary>
Module PropMsg
    Function Show(ByVal pMsgId As String, Optional ByVal pButton As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal pExtendMsg As String = "") As MsgBoxResult
        Dim wMsg As String
        Dim str左 As String, str右 As String

        wMsg = fc.IniMsg.GetString("エラーコード", pMsgId)
        wMsg = Replace(wMsg, "&r_", vbCr)
        str左 = "" : str右 = ""
        Dim pPos As Integer = InStr(wMsg, "$")
        If pPos > 0 Then
            If pPos > 1 Then
                str左 = Mid(wMsg, 1, pPos - 1)
            End If
            If pPos < Len(wMsg) Then
                str右 = Mid(wMsg, pPos + 1)
            End If
            wMsg = str左 & pExtendMsg & str右
            pExtendMsg = ""
        End If

        ' Val of the first character is above zero only for 1–9, so such IDs show the text alone.
        ' Any other ID adds its code below the text, and an empty text is reported as undefined,
        ' logged and returned as Cancel.
        If Val(Mid(pMsgId, 1, 1)) > 0 Then
            Return MsgBox(wMsg & " " & pExtendMsg, pButton, PropRes.AppTitle)
        Else
            If wMsg <> "" Then
                Return MsgBox(wMsg & pExtendMsg & vbCr & vbCr & vbCr & " <コード:" & pMsgId & ">", pButton, PropRes.AppTitle)
            Else
                MsgBox("未定義のエラー: " & pMsgId & " " & pExtendMsg, MsgBoxStyle.OkOnly, PropRes.AppTitle)
                PutLog(PropLog.LOG_ERROR, "メッセージ", "未定義のエラー: " & pMsgId & " " & pExtendMsg, "myMsgBox")
                Return MsgBoxResult.Cancel
            End If
        End If
    End Function
End Module
