' Appends timestamped log lines to one UTF-8 text file per day under the configured log root, but
' only while logging is enabled. Every write goes through Write, which takes a shared lock, opens
' or rolls over the file through GetWriter, and flushes after each line. The WriteInfo overloads
' choose what to write by argument type: a string is written as is, a result gets its type name
' plus a summary, and any other object gets only its type name.
Imports System
Imports System.IO
Imports System.Text

Public Class LogWriter
    Private Shared _enabled As Boolean

    Public Shared Property Enabled() As Boolean
        Get
            Return _enabled
        End Get
        Set(ByVal value As Boolean)
            _enabled = value
            ' Toggling closes the open file, so the next write reopens it; the lock keeps this
            ' from overlapping a write.
            SyncLock _writersyncobj
                If _writer IsNot Nothing Then
                    _writer.Writer.Close()
                End If
                _writer = Nothing
            End SyncLock
        End Set
    End Property

    Private Shared _writer As FileWriter

    Private Shared Function GetWriter() As FileWriter
        ' Called only under the lock in Write; if the date has changed since the file was opened,
        ' the old file is closed and the new day's file is opened.
        If _writer Is Nothing OrElse _writer.Date <> DateTime.Now.Date Then

            If _writer IsNot Nothing Then
                _writer.Writer.Close()
            End If

            ' The path is root, then year, month, and day plus ".txt"; the file is opened for
            ' appending, so a restart adds to the same day's file.
            Dim filepath As String = _
                Path.Combine(My.Settings.FaxServerLogRootDir, _
                    DateTime.Now.Year.ToString("0000"), _
                    DateTime.Now.Month.ToString("00"), _
                    DateTime.Now.Day.ToString("00") & ".txt")
            Dim dir = Path.GetDirectoryName(filepath)
            If Not Directory.Exists(dir) Then
                Directory.CreateDirectory(dir)
            End If
            _writer = New FileWriter(New StreamWriter(filepath, True, Encoding.UTF8), DateTime.Now.Date)
        End If
        Return _writer
    End Function

    Private Class FileWriter
        Public Writer As StreamWriter

        Public [Date] As DateTime

        Public Sub New(ByVal w As StreamWriter, ByVal d As DateTime)
            Writer = w
            [Date] = d
        End Sub
    End Class

    Private Shared ReadOnly _writersyncobj As New Object

    Private Shared Sub Write(ByVal tx As String)
        If Not Enabled Then Exit Sub
        SyncLock _writersyncobj
            Dim writer = GetWriter()
            writer.Writer.WriteLine(tx)
            ' Flushing after each line keeps the file complete if the process stops.
            writer.Writer.Flush()
        End SyncLock
    End Sub

    ' ログを出力する
    Public Shared Sub WriteInfo(ByVal caller As String, ByVal message As String)
        If Not Enabled Then Exit Sub
        Write(String.Format("{0} [{1}]INFO : {2}", DateTime.Now, caller, message))
    End Sub

    Public Shared Sub WriteInfo(ByVal caller As String, ByVal result As FaxResultBase)
        If Not Enabled Then Exit Sub
        If result Is Nothing Then Return
        Write(String.Format("{0} [{1}]INFO : {2}", DateTime.Now, caller, result.GetType().Name))
        Write(GetLogString(result))
    End Sub

    ' パラメーターの種類を出力する
    Public Shared Sub WriteInfo(ByVal caller As String, ByVal param As Object)
        If Not Enabled Then Exit Sub
        If param Is Nothing Then Return
        Write(String.Format("{0} [{1}]INFO : {2}", DateTime.Now, caller, param.GetType().Name))
    End Sub

    Private Shared Function GetLogString(ByVal item As FaxResultBase) As String
        Dim sb = New StringBuilder
        Dim sendResult = TryCast(item, FaxSendResult)
        ' Send keys are listed only for send results.
        If sendResult IsNot Nothing AndAlso sendResult.SendKeys IsNot Nothing Then
            sb.AppendLine(String.Format("    送信キー: {0}", String.Join(",", sendResult.SendKeys)))
        End If
        If item.Success Then
            sb.AppendLine(String.Format("    処理成功", ""))
        Else
            sb.AppendLine(String.Format("    処理失敗: {0}件", item.Erros.Count))
            ' エラーリスト
            For Each e In item.Erros
                ' Each error shows its code, the description looked up again for that code, and
                ' the stored description.
                sb.AppendLine(String.Format("        {0}:{1}   {2}", e.Key, FaximoClient.GetConnectionErrorDescription(e.Key), e.Value))
            Next
        End If
        Return sb.ToString()
    End Function

End Class
