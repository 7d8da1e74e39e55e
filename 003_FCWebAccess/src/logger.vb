''' <summary>
''' Trace log of the helper. Lines go to "&lt;ログファイル名&gt;.log" in the program folder, never to the
''' console, whose one line is the command's result.
''' </summary>
Public Module logger
    Public ログファイル名 As String = "FCWebAccess"
    ''' <summary>Set from the ini's [FCWebAccess] Debug; lets the lines marked debug-only through.</summary>
    Public Isデバッグ As Boolean = False

    Public Sub WriteTraceLog(ByVal msg As String, ByVal ex As Exception, ByVal 区分 As String, ByVal isデバッグ時のみ As Boolean)
        If isデバッグ時のみ AndAlso Not Isデバッグ Then Return
        Dim line As String = String.Format("{0:yyyy/MM/dd HH:mm:ss} [{1}] {2}", Now, 区分, msg)
        If ex IsNot Nothing Then line &= vbCrLf & ex.ToString()
        Try
            IO.File.AppendAllText(IO.Path.Combine(My.Application.Info.DirectoryPath, ログファイル名 & ".log"), line & vbCrLf)
        Catch e As IO.IOException
        End Try
    End Sub
End Module
