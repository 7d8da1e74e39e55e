' Tests the merge of an older and a newer benefit-management CSV by the 給付管理票の返戻対応ツール program in
' two ways: once by running the copied exe under mono with the arguments "5" and the newer file's
' path, once by driving ReturnHandler directly. MakeRun builds a throwaway folder with the exe,
' the older file in 給付管理Temp and the newer one in 請求Temp\J<office>0, and each test deletes that
' folder at its end. The first test checks the merged file and the completion marker; the second
' gives the newer file a different office number and checks that the handler refuses.
Imports System.IO
Imports System.Text
Imports Xunit
Imports 給付管理票の返戻対応ツール

' 002: the merge of an older and a newer benefit-management file, started as 008 starts it.
<Collection("WinForms")>
Public Class Part002Tests
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")

    ' A tool folder as 008 leaves it: the exe, the older file in 給付管理Temp, the newer one under 請求Temp.
    Private Shared Function MakeRun(新事業所番号 As String, ByRef 新ファイル As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "t002_" & Guid.NewGuid().ToString("N"))
        Dim tmp As String = Path.Combine(dir, "給付管理Temp")
        Dim j As String = Path.Combine(dir, "請求Temp", "J" & 新事業所番号 & "0")
        Directory.CreateDirectory(tmp)
        Directory.CreateDirectory(j)
        File.Copy(GetType(ReturnHandler).Assembly.Location, Path.Combine(dir, "給付管理票の返戻対応ツール.exe"))
        ' Header, two details (months 201203 and 201202) and trailer "3,4"; the header's fourth
        ' field is 2, the number of details.
        File.WriteAllText(Path.Combine(tmp, "K2403_01.csv"),
            "1,1,0,2,821,0,131011,1234567890,13,0,201203,0" & vbCrLf &
            "2,2,8222,201203,131011,1234567890,1,0000000001,19400101" & vbCrLf &
            "2,3,8222,201202,131011,1234567890,1,0000000002,19410202" & vbCrLf &
            "3,4" & vbCrLf, SJIS)
        新ファイル = Path.Combine(j, "K2404_01.csv")
        ' The given office number goes into both the header and the detail, so a different number
        ' makes the offices differ.
        File.WriteAllText(新ファイル,
            "1,1,0,1,821,0,131011," & 新事業所番号 & ",13,0,201204,0" & vbCrLf &
            "2,2,8222,201204,131011," & 新事業所番号 & ",1,0000000003,19420303" & vbCrLf &
            "3,3" & vbCrLf, SJIS)
        Return dir
    End Function

    <Fact>
    Public Sub MergesOlderAndNewerFileAs008StartsIt()
        Dim 新ファイル As String = Nothing
        Dim dir As String = MakeRun("1234567890", 新ファイル)
        Dim p As Process = Process.Start(New ProcessStartInfo("mono",
            """" & Path.Combine(dir, "給付管理票の返戻対応ツール.exe") & """ 5 """ & 新ファイル & """") With {.UseShellExecute = False})
        Assert.True(p.WaitForExit(60000))
        Assert.Equal(0, p.ExitCode)
        Assert.True(File.Exists(Path.Combine(dir, "給付管理Temp", "処理完了.txt")))
        ' Named after the earliest month (201202 = 平成24年2月); it replaces the newer file.
        Dim 結合 As String = Path.Combine(Path.GetDirectoryName(新ファイル), "K2402_99.csv")
        Assert.False(File.Exists(新ファイル))
        ' Header count 3 = 2 + 1, details renumbered 2 to 4 with the older file's lines first and
        ' their fields from the third on quoted, and the trailer's number becomes 5.
        Assert.Equal({
            "1,1,0,3,821,0,131011,1234567890,13,0,201203,0",
            "2,2,""8222"",""201203"",""131011"",""1234567890"",""1"",""0000000001"",""19400101""",
            "2,3,""8222"",""201202"",""131011"",""1234567890"",""1"",""0000000002"",""19410202""",
            "2,4,""8222"",""201204"",""131011"",""1234567890"",""1"",""0000000003"",""19420303""",
            "3,5"}, File.ReadAllLines(結合))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub RefusesFilesOfDifferentOffices()
        Dim 新ファイル As String = Nothing
        Dim dir As String = MakeRun("9999999999", 新ファイル)
        Dim h As New ReturnHandler With {.Fname = Path.Combine(dir, "給付管理Temp"), .チェック判定 = 1, .でんそう君ファイル = {新ファイル}}
        Dim 表題 As String = Nothing
        ' Closes the warning the handler shows and keeps its caption.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       ' Message box windows are types nested in MessageBox, so
                                       ' DeclaringType picks them out.
                                       If f.GetType().DeclaringType Is GetType(MessageBox) Then 表題 = f.Text : f.Close()
                                   Next
                               End Sub
            t.Start()
            h.Get給付管理Tempファイル()
            h.number1()
        End Using
        Assert.Equal(2, h.終了フラグ)
        Assert.Equal("警告", 表題)
        ' Only the older file stays in 給付管理Temp; the refused run adds no K file there.
        Assert.Equal(1, Directory.GetFiles(Path.Combine(dir, "給付管理Temp"), "K*").Length)
        Directory.Delete(dir, True)
    End Sub
End Class
