' Stand-in for the yz2.exe archiver: "-e FOLDER" packs FOLDER into FOLDER.yz2a6, "-d FOLDER" unpacks FOLDER.yz2a6 into FOLDER.

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 2 OrElse (args(0) <> "-e" AndAlso args(0) <> "-d") Then
            Console.Error.WriteLine("usage: yz2.exe -e FOLDER | -d FOLDER")
            Return 2
        End If
        ' Callers pass Windows paths; the separators follow this machine.
        Dim folder As String = Path.GetFullPath(String.Join(" ", args.Skip(1)).Replace("\"c, Path.DirectorySeparatorChar).TrimEnd(Path.DirectorySeparatorChar))
        Dim archive As String = folder & ".yz2a6"
        Try
            If args(0) = "-e" Then
                If File.Exists(archive) Then File.Delete(archive)
                ZipFile.CreateFromDirectory(folder, archive)
            Else
                Directory.CreateDirectory(folder)
                Using z As ZipArchive = ZipFile.OpenRead(archive)
                    For Each entry In z.Entries
                        Dim target As String = Path.Combine(folder, entry.FullName)
                        If entry.Name = "" Then Directory.CreateDirectory(target) : Continue For
                        Directory.CreateDirectory(Path.GetDirectoryName(target))
                        entry.ExtractToFile(target, True)
                    Next
                End Using
            End If
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        Return 0
    End Function
End Module
