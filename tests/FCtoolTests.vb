Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Xunit
Imports FCtool

' 005: the tray tool's timer cycle, run against a helper that answers like FCWebAccess.exe and logs
' every command line it gets.
<Collection("WinForms")>
Public Class FCtoolTests
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private ReadOnly appDir As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "t005_" & Guid.NewGuid().ToString("N"))

    ' Puts FCWebAccess.exe on PATH: it logs its arguments and prints the answer given for the command.
    Private Sub Helper(fcc As String, gsv As String)
        Directory.CreateDirectory(work)
        Dim exe As String = Path.Combine(work, "FCWebAccess.exe")
        File.WriteAllText(exe, "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & work & "/calls.log""" & vbLf &
            "case $1 in fcc) echo " & fcc & ";; gsv) echo " & gsv & ";; ufi) echo '00000000 KEY1';;" &
            " mbk) touch " & work & "/bk.zip; echo '00000000 " & work & "/bk.zip';; *) echo 00000000;; esac" & vbLf)
        Process.Start("chmod", "+x """ & exe & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", work & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' A database name of its own keeps the one-instance mutex apart from other tests; the backup is due.
        File.WriteAllText(Path.Combine(appDir, "FirstCare.ini"), "[MSEE]" & vbCrLf & "db=" & Path.GetFileName(work) & vbCrLf, SJIS)
        File.WriteAllText(Path.Combine(appDir, "FCtool.ini"), "[FCtool]" & vbCrLf & "NextBkupTime=2000/01/01 12:30:00" & vbCrLf, SJIS)
    End Sub

    ' Starts the tool as its MyApplication does, sets the timer going every 300 ms instead of 5 minutes
    ' and returns the helper's command lines once the cycle has run `passes` times (each pass starts
    ' with fcc) or `seconds` have gone by.
    Private Function Run(passes As Integer, Optional seconds As Integer = 30) As String()
        Dim f As New Form1 With {.ShowInTaskbar = False}
        f.Show()
        Dim timer As Threading.Timer = CType(GetType(Form1).GetField("Timer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Threading.Timer)
        If timer IsNot Nothing Then timer.Change(0, 300)
        Dim log As String = Path.Combine(work, "calls.log")
        Dim until As Date = Now.AddSeconds(seconds)
        Do While Now < until AndAlso File.ReadAllLines(log).Count(Function(l) l = "fcc") < passes
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        f.Timer_Enabled = False
        Threading.Thread.Sleep(1000)
        Do While f.nowExec
            Threading.Thread.Sleep(50)
        Loop
        ' Balloons shown from the timer's thread are taken down before the form goes.
        CType(GetType(Form1).GetProperty("NotifyIcon1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), NotifyIcon).Visible = False
        f.Dispose()
        Dim lines As String() = File.ReadAllLines(log)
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
End Class
