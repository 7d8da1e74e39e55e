Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Xunit
Imports FCtool

' 005: the tray tool's timer cycle and menu jobs, run against a helper that answers like FCWebAccess.exe
' and logs every command line it gets.
<Collection("WinForms")>
Public Class FCtoolTests
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    Private ReadOnly appDir As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "t005_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly messages As New List(Of String)

    ' Puts FCWebAccess.exe on PATH: it logs its arguments and prints the answer given for the command.
    Private Sub Helper(fcc As String, gsv As String, Optional nextBackup As String = "2000/01/01 12:30:00", Optional ufi As String = "00000000 KEY1")
        Directory.CreateDirectory(work)
        Dim exe As String = Path.Combine(work, "FCWebAccess.exe")
        File.WriteAllText(exe, "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & work & "/calls.log""" & vbLf &
            "case $1 in fcc) echo " & fcc & ";; gsv) echo " & gsv & ";; ufi) echo '" & ufi & "';; gma) echo '2,';;" &
            " mbk) touch " & work & "/bk.zip; echo '00000000 " & work & "/bk.zip';; *) echo 00000000;; esac" & vbLf)
        Process.Start("chmod", "+x """ & exe & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", work & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' A database name of its own keeps the one-instance mutex apart from other tests; the backup is due unless told.
        File.WriteAllText(Path.Combine(appDir, "FirstCare.ini"), "[MSEE]" & vbCrLf & "db=" & Path.GetFileName(work) & vbCrLf, SJIS)
        File.WriteAllText(Path.Combine(appDir, "FCtool.ini"), "[FCtool]" & vbCrLf & "NextBkupTime=" & nextBackup & vbCrLf, SJIS)
    End Sub

    Private Function Calls() As String()
        Return File.ReadAllLines(Path.Combine(work, "calls.log"))
    End Function

    Private Shared Sub Pump(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>A member of the tool or of one of its dialogs (their controls are Friend, the dialogs private fields).</summary>
    Private Shared Function M(o As Object, name As String) As Object
        Dim p As PropertyInfo = o.GetType().GetProperty(name, Flags)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, Flags).GetValue(o))
    End Function

    ' Starts the tool as its MyApplication does, sets the timer going every 300 ms instead of 5 minutes
    ' and returns the helper's command lines once the cycle has run `passes` times (each pass starts
    ' with fcc) or `seconds` have gone by.
    Private Function Run(passes As Integer, Optional seconds As Integer = 30) As String()
        Dim f As New Form1 With {.ShowInTaskbar = False}
        f.Show()
        Dim timer As Threading.Timer = CType(GetType(Form1).GetField("Timer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Threading.Timer)
        If timer IsNot Nothing Then timer.Change(0, 300)
        Pump(Function() Calls().Count(Function(l) l = "fcc") >= passes, seconds)
        f.Timer_Enabled = False
        Threading.Thread.Sleep(1000)
        Pump(Function() Not f.nowExec) ' a tick's balloon waits for the UI thread
        Return Close(f)
    End Function

    ' Starts the tool with its message boxes recorded (each answered Yes), lets its first timer pass end,
    ' stops the timer and empties the helper's log.
    Private Function Open() As Form1
        Dim f As New Form1 With {.ShowInTaskbar = False}
        f.Show()
        GetType(Form1).GetField("MessageBoxShow_Delegate", Flags).SetValue(f, New Form1.MsgBox_Delegate(
            Function(msg, title, buttons)
                messages.Add(CStr(msg))
                Return DialogResult.Yes
            End Function))
        Pump(Function() Calls().Contains("pnn") AndAlso Not f.nowExec)
        f.Timer_Enabled = False
        File.WriteAllText(Path.Combine(work, "calls.log"), "")
        Return f
    End Function

    Private Function Close(f As Form1) As String()
        ' The timer's pass ends and balloons are taken down before the form goes.
        f.Timer_Enabled = False
        Pump(Function() Not f.nowExec)
        CType(M(f, "NotifyIcon1"), NotifyIcon).Visible = False
        f.Dispose()
        Dim lines As String() = Calls()
        Directory.Delete(work, True)
        Return lines
    End Function

    <Fact>
    Public Sub TimerSyncsEveryCycleAndBacksUpOncePerDay()
        Helper("00000000", "111,KEY1")
        Dim calls As String() = Run(4)
        Dim ini As String = File.ReadAllText(Path.Combine(appDir, "FCtool.ini"), SJIS)
        Assert.Equal({"gsv", "ufi", "gum 0.0.0.0", "fcc", "gsv", "gum 0.0.0.0", "pnn", "fcc", "mbk * 1"}, calls.Take(9))
        ' Every pass after the first syncs without a backup.
        Assert.Equal({"fcc", "gsv", "gum 0.0.0.0", "pnn"}, calls.Skip(10).Take(4))
        Assert.Equal(calls.Count(Function(l) l = "gsv") - 1, calls.Count(Function(l) l = "pnn"))
        ' The overdue backup runs on the first pass, its file is uploaded, and the next one is tomorrow.
        Assert.Equal(1, calls.Count(Function(l) l.StartsWith("mbk")))
        Assert.Contains("ubk " & work & "/bk.zip 1", calls)
        Assert.Contains("NextBkupTime=" & Today.AddDays(1).AddHours(12).AddMinutes(30).ToString(), ini)
    End Sub

    <Fact>
    Public Sub CommunicationErrorStopsThePass()
        Helper("94000099", "111,KEY1")
        Dim calls As String() = Run(3)
        Assert.Equal(3, calls.Count(Function(l) l = "fcc"))
        Assert.DoesNotContain("pnn", calls)
        Assert.DoesNotContain(calls, Function(l) l.StartsWith("mbk"))
    End Sub

    <Fact>
    Public Sub NoContractStopsTheTimer()
        Helper("00000000", "000,KEY1")
        Dim calls As String() = Run(1, 2)
        Assert.Equal({"gsv", "ufi", "gum 0.0.0.0"}, calls)
    End Sub

    ''' <summary>When the web server reports that the office key differs from the database's, the tool starts with its reset dialog open; リセット asks for the office administrator, and リセット承認 with the administrator's ID ends both dialogs, shows that the first send follows, and the menu's sync runs after it.</summary>
    <Fact>
    Public Sub ApprovedResetEndsBothDialogsAndTheMenuStillSyncs()
        Helper("00000000", "111,KEY1", "2100/01/01 12:30:00", "00000001 KEY2")
        Dim f As New Form1 With {.ShowInTaskbar = False}
        f.Show()
        Pump(Function() Calls().Count(Function(l) l = "gum 0.0.0.0") = 2 AndAlso Not f.nowExec) ' the start and the timer's first pass
        Helper("00000000", "111,KEY2", "2100/01/01 12:30:00", "00000000 KEY2") ' the web side takes the new key
        Dim dlg = CType(M(f, "m_FcリセットDlg"), Form), admin As Form = Nothing, deadline As Date = Now.AddSeconds(20)
        Assert.True(dlg IsNot Nothing AndAlso dlg.Visible)
        Using t As New Timer With {.Interval = 200}
            ' answers the administrator's dialog, and records and closes each message box shown
            AddHandler t.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(w) w.Visible AndAlso w.GetType().Name = "MessageBoxForm")
                                   If box IsNot Nothing Then
                                       messages.Add(CStr(box.GetType().GetField("msgbox_text", Flags).GetValue(box)))
                                       box.DialogResult = DialogResult.OK
                                   ElseIf admin Is Nothing AndAlso Application.OpenForms.OfType(Of Fc施設管理者確認Dlg)().Any(Function(w) w.Visible) Then
                                       admin = CType(M(f, "m_Fc施設管理者確認Dlg"), Form)
                                       CType(M(admin, "TxtユーザID"), TextBox).Text = "kanri"
                                       CType(M(admin, "Txtパスワード"), TextBox).Text = "pass1"
                                       admin.BeginInvoke(New MethodInvoker(AddressOf CType(M(admin, "Btnリセット承認"), Button).PerformClick)) ' from the message loop, as a click comes
                                   ElseIf Now > deadline Then
                                       Throw New TimeoutException("the reset dialog's ShowDialog never returned") ' leaves the loop it hangs in
                                   End If
                               End Sub
            t.Start()
            CType(M(dlg, "Btnリセット"), Button).PerformClick()
            deadline = Date.MaxValue
            Assert.Equal({"リセットが完了しました。続けて初回のデータ送信を開始します。"}, messages)
            Assert.True(dlg.IsDisposed AndAlso admin.IsDisposed)
            ' the first send runs at once; then the menu's sync
            Pump(Function() Calls().Contains("pnn") AndAlso Not f.nowExec)
            Dim menu = CType(M(f, "ContextMenuStrip1"), ContextMenuStrip)
            menu.Show(Cursor.Position)
            CType(M(f, "データを送信ToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Pump(Function() messages.Count = 2)
            menu.Close()
        End Using
        Assert.Equal("送信を正常終了しました。", messages.Last())
        Assert.Equal(2, Close(f).Count(Function(l) l = "pnn"))
    End Sub

    <Fact>
    Public Sub SyncNowUploadsAndReportsTheResult()
        Helper("00000000", "111,KEY1", "2100/01/01 12:30:00")
        Dim f As Form1 = Open()
        GetType(Form1).GetMethod("Exec_データを送信", Flags).Invoke(f, Nothing)
        Assert.Equal({"gsv", "pnn"}, Close(f))
        Assert.Equal({"送信を正常終了しました。"}, messages)
    End Sub

    ''' <summary>The menu's backup runs on a thread of its own; its balloon is made on the UI thread, where Mono paints it.</summary>
    <Fact>
    Public Sub BackupNowUploadsTheArchiveAndShowsItsBalloon()
        Helper("00000000", "111,KEY1", "2100/01/01 12:30:00")
        Dim f As Form1 = Open()
        CType(M(f, "即時実行ToolStripMenuItem"), ToolStripMenuItem).PerformClick()
        Pump(Function() Calls().Any(Function(l) l.StartsWith("ubk")) AndAlso Not f.nowExec)
        Assert.False(File.Exists(Path.Combine(work, "bk.zip")))
        Assert.Equal("バックアップが完了しました。", CType(M(f, "NotifyIcon1"), NotifyIcon).BalloonTipText)
        Dim balloons As Form() = Application.OpenForms.Cast(Of Form)().Where(Function(w) w.GetType().Name = "BalloonWindow").ToArray()
        Assert.NotEmpty(balloons)
        Assert.All(balloons, Sub(w) Assert.False(w.InvokeRequired))
        Assert.Equal({"mbk * 1", "ubk " & work & "/bk.zip 1"}, Close(f))
        Assert.Equal({"あずけてねっとの即時実行を行います" & vbCrLf & vbCrLf & "よろしいですか？"}, messages)
    End Sub

    <Fact>
    Public Sub SettingsAreWrittenToTheIni()
        Helper("00000000", "111,KEY1", "2100/01/01 12:30:00")
        Dim f As Form1 = Open()
        Dim at As Date = Today.AddHours(9).AddMinutes(5)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim dlg = TryCast(M(f, "m_設定Dlg"), Form)
                                   If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                   t.Stop()
                                   CType(M(dlg, "CBUploadProcess"), CheckBox).Checked = False
                                   CType(M(dlg, "DTPバックアップ時刻"), DateTimePicker).Value = at
                                   CType(M(dlg, "OK_Button"), Button).PerformClick()
                               End Sub
            t.Start()
            CType(M(f, "設定ToolStripMenuItem"), ToolStripMenuItem).PerformClick()
        End Using
        Close(f)
        Dim ini As String = File.ReadAllText(Path.Combine(appDir, "FCtool.ini"), SJIS)
        Assert.Contains("SendProcess=False", ini)
        Assert.Contains("BkupTime=9:05", ini)
        Assert.Contains("NextBkupTime=" & If(at < Now, at.AddDays(1), at).ToString(), ini)
    End Sub

    ''' <summary>From the settings dialog, the mail dialog reads the service's state, registers an address and closes both dialogs.</summary>
    <Fact>
    Public Sub MailDialogRegistersTheAddress()
        Helper("00000000", "111,KEY1", "2100/01/01 12:30:00")
        Dim f As Form1 = Open()
        Dim dlg As Form = Nothing, ticks As Integer
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   dlg = TryCast(M(f, "m_設定Dlg"), Form)
                                   Dim mail = TryCast(M(f, "m_メールアドレス設定Dlg"), Form)
                                   If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                   ticks += 1
                                   If mail Is Nothing Then
                                       ' clicked from the message loop, as the dialog it opens is modal
                                       If ticks = 1 Then dlg.BeginInvoke(New MethodInvoker(AddressOf CType(M(dlg, "BtnMailConfig"), Button).PerformClick))
                                   ElseIf mail.Visible AndAlso messages.Count = 0 Then
                                       CType(M(mail, "RdoSendMail_ON"), RadioButton).Checked = True
                                       CType(M(mail, "txtメールアドレス1"), TextBox).Text = "care@example.jp"
                                       CType(M(mail, "txtメールアドレス2"), TextBox).Text = "care@example.jp"
                                       CType(M(mail, "BtnProvEntryMailAddress"), Button).PerformClick()
                                   ElseIf ticks > 50 Then
                                       dlg.DialogResult = DialogResult.Abort ' left open: ends the test
                                   End If
                               End Sub
            t.Start()
            CType(M(f, "設定ToolStripMenuItem"), ToolStripMenuItem).PerformClick()
        End Using
        Assert.Equal({"gma", "pem 1 care@example.jp"}, Close(f))
        Assert.StartsWith("あずけてねっとメール通知サービスにご登録ありがとうございました。", messages.Single())
        Assert.Equal(DialogResult.Cancel, dlg.DialogResult)
    End Sub
End Class
