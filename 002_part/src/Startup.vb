' Start of the tool as 008 runs it: "<exe> 5 <newer K file>". The older file already waits in
' 給付管理Temp beside the exe; the merged K<era yyMM>_99.csv takes the newer file's place, and
' 処理完了.txt in 給付管理Temp tells 008 that the merge went through.
Module Startup
    <STAThread>
    Sub Main()
        Dim 結合 As New ReturnHandler
        Dim 新ファイル As String = My.Application.CommandLineArgs(1)
        結合.Fname = My.Application.Info.DirectoryPath & "\給付管理Temp"
        結合.チェック判定 = 1
        結合.でんそう君ファイル = {新ファイル}
        結合.Get給付管理Tempファイル()
        If 結合.終了フラグ = 0 Then 結合.number1()
        ' Every step that sets 終了フラグ has already told the user why; stop without the marker.
        If 結合.終了フラグ <> 0 Then Environment.Exit(結合.終了フラグ)
        結合.結合ファイル名の和暦決定()
        結合.number2()
        Dim 結合ファイル As String = "K" & 結合.Wareki & "_99.csv"
        System.IO.File.Delete(新ファイル)
        System.IO.File.Copy(結合.Fname & "\" & 結合ファイル, System.IO.Path.GetDirectoryName(新ファイル) & "\" & 結合ファイル, True)
        System.IO.File.WriteAllText(結合.Fname & "\処理完了.txt", "")
    End Sub
End Module
