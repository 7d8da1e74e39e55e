' Lets the user pick where claim CSV files come from: the startup data folder, the transmission
' folder of .lzh archives, or the root of a chosen drive. Each source handler clears the lists and
' the tree, then calls ツリービュー表示, which picks its scan mode by comparing the root path with
' 起動時データパス and 伝送データパス. Archives are first expanded by Lzh解凍 into a csvfiles folder beside the
' executable. Button Enabled states mark the current source, and btn実行 sets IsOk and closes the
' form, leaving the gathered paths in List_CSVファイルリスト.
Partial Public Class c請求viewer_データ読み込み : Inherits c画面_基本
    ''' <summary>
    ''' Becomes True only through btn実行; cancel closes without setting it.
    ''' </summary>
    Public IsOk As Boolean = False

    Dim クライアントForm As f請求viewer_データ読み込み
    Public List_CSVファイルリスト As New List(Of String)
    ''' <summary>
    ''' Each entry is a three-item list: archive full path, name of the folder directly holding it,
    ''' and file name; Lzh解凍 reads items 0 and 1.
    ''' </summary>
    Public List_LZHファイルリスト As New List(Of List(Of String))

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' No backing data record is used by this screen, and IsDataOK accepts every state.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Sub クライアントForm_Myプログラム開始(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
        End With

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Sub New()
        クライアントForm = New f請求viewer_データ読み込み


        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Call AddHandler_Event()
        With クライアントForm
            ' Execute, refresh and drive choice stay off until one of the source buttons enables
            ' them.
            .btn実行.Enabled = False
            .btn更新.Enabled = False
            .cmbフロッピー.Enabled = False
        End With

    End Sub
    Private Sub AddHandler_Event()
        AddHandler クライアントForm.Load, AddressOf クライアントForm_Myプログラム開始
        AddHandler クライアントForm.btn請求temp.Click, AddressOf クライアントForm_btn請求tempClick
        AddHandler クライアントForm.btn伝送.Click, AddressOf クライアントForm_btn伝送Click
        AddHandler クライアントForm.btnフロッピー.Click, AddressOf クライアントForm_btnフロッピーClick
        AddHandler クライアントForm.cmbフロッピー.SelectedIndexChanged, AddressOf cmbフロッピーSelectedIndexChanged
        AddHandler クライアントForm.btn更新.Click, AddressOf クライアントForm_btn更新Click
        AddHandler クライアントForm.btn実行.Click, AddressOf クライアントForm_btn実行Click
        AddHandler クライアントForm.btnキャンセル.Click, AddressOf クライアントForm_btnキャンセルClick
    End Sub

    Private Sub クライアントForm_btn請求tempClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            List_CSVファイルリスト.Clear()
            List_LZHファイルリスト.Clear()

            With クライアントForm
                .treevファイル.Nodes.Clear()
                Call ツリービュー表示(起動時データパス)
                .btnフロッピー.Enabled = False
                ' Same rule ツリービュー表示 applies at its end: execute is possible only when at least
                ' one CSV was found.
                .btn実行.Enabled = (List_CSVファイルリスト.Count <> 0)
                .btn伝送.Enabled = True
                .cmbフロッピー.Enabled = True
                .btn更新.Enabled = True
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub クライアントForm_btn伝送Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            List_CSVファイルリスト.Clear()
            List_LZHファイルリスト.Clear()

            With クライアントForm
                .treevファイル.Nodes.Clear()

                ' Checked before scanning because reading subdirectories of a missing folder
                ' throws.
                If System.IO.Directory.Exists(伝送データパス) Then

                    Call ツリービュー表示(伝送データパス)
                    .btn伝送.Enabled = False
                    .btnフロッピー.Enabled = True
                    .btn実行.Enabled = (List_CSVファイルリスト.Count <> 0)
                    .cmbフロッピー.Enabled = False
                    .btn更新.Enabled = False


                Else
                    ' With the folder missing, both source buttons stay clickable so another
                    ' source can be picked, and execute stays off.
                    MsgBox("伝送データフォルダが見つかりません" & vbCr & 伝送データパス)


                    .btn伝送.Enabled = True
                    .btnフロッピー.Enabled = True
                    .btn実行.Enabled = False
                    .cmbフロッピー.Enabled = False
                    .btn更新.Enabled = False
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Precondition: treevファイル must be empty, because the new root is read back as Nodes(0); every
    ''' caller clears the nodes first. With a single root, Nodes(0).FullPath is just RootName, so it
    ''' serves both as the folder to scan and as the mode key.
    ''' </summary>
    Private Sub ツリービュー表示(ByVal RootName As String)
        Dim dir_Info As System.IO.DirectoryInfo
        Dim File_List As List(Of System.IO.FileInfo)

        With クライアントForm
            .treevファイル.Nodes.Add(RootName)

            dir_Info = New System.IO.DirectoryInfo(.treevファイル.Nodes(0).FullPath)
            File_List = New List(Of System.IO.FileInfo)

            Dim ファイルリスト As New List(Of String)

            ' Exact string comparison: a path differing only in case or a trailing backslash falls
            ' to the other branches.
            If クライアントForm.treevファイル.Nodes(0).FullPath = 伝送データパス Then

                Dim dateLZH作成 As DateTime

                For Each dir_In As System.IO.DirectoryInfo In dir_Info.GetDirectories()
                    .treevファイル.Nodes(0).Nodes.Add(dir_In.Name)


                    File_List.Clear()
                    ' Archives are found at any depth, but the child node shows only the top-level
                    ' subfolder; the archive's own folder name goes into the entry.
                    File_List.AddRange(dir_In.GetFiles("*.lzh", System.IO.SearchOption.AllDirectories))

                    For Each File_In As System.IO.FileInfo In File_List
                        ファイルリスト = New List(Of String)

                        ファイルリスト.Add(File_In.FullName)
                        ファイルリスト.Add(File_In.Directory.Name)
                        ファイルリスト.Add(File_In.Name)
                        List_LZHファイルリスト.Add(ファイルリスト)

                        ' Label is the file name, a dotted leader and its creation time, placed
                        ' under the latest subfolder node.
                        .treevファイル.Nodes(0).Nodes(.treevファイル.Nodes(0).Nodes.Count - 1).Nodes.Add(File_In.Name & " ・・・・・・・・・・ " & File_In.CreationTime & "　作成")
                    Next

                Next

                ' The whole list is replaced with every CSV under csvfiles; Lzh解凍 empties
                ' csvfiles first, so only CSVs from these archives are listed.
                List_CSVファイルリスト = Lzh解凍(List_LZHファイルリスト)

            Else

                File_List.Clear()
                ' Only files inside subfolders are collected in this mode; CSVs lying directly in
                ' the root folder are not listed.
                If .treevファイル.Nodes(0).FullPath = 起動時データパス Then

                    For Each dir_In As System.IO.DirectoryInfo In dir_Info.GetDirectories()
                        .treevファイル.Nodes(0).Nodes.Add(dir_In.Name)

                        File_List.Clear()
                        File_List.AddRange(dir_In.GetFiles("*.csv", System.IO.SearchOption.AllDirectories))

                        For Each File_In As System.IO.FileInfo In File_List
                            ファイルリスト = New List(Of String)

                            ファイルリスト.Add(File_In.FullName)
                            ファイルリスト.Add(File_In.Directory.Name)
                            ファイルリスト.Add(File_In.Name)
                            List_CSVファイルリスト.Add(File_In.FullName)

                            .treevファイル.Nodes(0).Nodes(.treevファイル.Nodes(0).Nodes.Count - 1).Nodes.Add(File_In.Name & " ・・・・・・・・・・ " & File_In.CreationTime & "　作成")
                        Next
                    Next
                Else

                    ' Any other root is treated as a drive: only *.csv at its top level is read,
                    ' with no subfolders.
                    File_List.AddRange(dir_Info.GetFiles("*.csv"))

                    .treevファイル.Nodes(0).Nodes.Clear()

                    For Each File_In As System.IO.FileInfo In File_List
                        List_CSVファイルリスト.Add(File_In.FullName)
                        .treevファイル.Nodes(0).Nodes.Add(File_In.Name & " ・・・・・・・・・・ " & File_In.CreationTime & "　作成")
                    Next
                End If
            End If

            ' Example: a drive root with two CSVs gives Count 2 and enables execute; an empty one
            ' disables it.
            If List_CSVファイルリスト.Count <> 0 Then
                .btn実行.Enabled = True
            Else
                .btn実行.Enabled = False
            End If


            '(2)すべてのノードを展開します
            .treevファイル.ExpandAll()
        End With

    End Sub

    ''' <summary>
    ''' Empties and recreates csvfiles next to the executable, makes one subfolder per distinct
    ''' parent-folder name of the archives, extracts each archive into its subfolder through Unlha,
    ''' then returns every CSV under csvfiles at any depth.
    ''' </summary>
    Private Function Lzh解凍(ByVal p_LzhFilesList As List(Of List(Of String))) As List(Of String)
        Dim ZipFilelist As New List(Of String) '●ファイル一覧を取得します

        Dim Cmd As String
        Dim i As Integer
        Dim Msg As String
        Dim ZipFilePath As String

        ZipFilePath = My.Application.Info.DirectoryPath & "\csvfiles"

        ' Deleting first keeps CSVs from earlier runs out of the result, since the final scan
        ' takes everything under csvfiles.
        If System.IO.Directory.Exists(ZipFilePath) Then
            System.IO.Directory.Delete(ZipFilePath, True)
        End If
        System.IO.Directory.CreateDirectory(ZipFilePath)

        For Each file As List(Of String) In p_LzhFilesList

            ' Archives from folders with the same name share one subfolder; CreateDirectory on an
            ' existing folder does nothing.
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\csvfiles\" & file(1))

        Next

        For Each file As List(Of String) In p_LzhFilesList

            ' Builds "e", the quoted archive path, then the quoted target folder ending in a
            ' backslash, e.g. e "D:\x\a.lzh" "C:\app\csvfiles\x\".
            Cmd = "e " & """" & file(0) & """ """ & My.Application.Info.DirectoryPath & "\csvfiles\" & file(1) & "\"""

            ' コマンド名(xにも入る）や設定ファイル、メッセージファイル、ワークディレクトリは常に
            '省略できる。ただし、引数が省略された場合は、設定ファイルから読み込まれる。
            'lha command[{/|-}readlha-options][/message_file][/setting_file][/current_dir] Arg ... 

            Msg = ""
            ' A nonzero return is shown in hex and the next archive is still processed, so the
            ' result can lack that archive's files.
            i = Unlha(0, Cmd, Msg, 0)
            If i <> 0 Then
                MsgBox("Error/Warning : 0x" & Hex(i))
            End If

        Next

        Dim dir_Info As System.IO.DirectoryInfo
        Dim List_File_Info As List(Of System.IO.FileInfo)

        dir_Info = New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath & "\csvfiles")
        List_File_Info = New List(Of System.IO.FileInfo)
        List_File_Info.AddRange(dir_Info.GetFiles("*.csv", System.IO.SearchOption.AllDirectories))
        For Each File_In As System.IO.FileInfo In List_File_Info
            ZipFilelist.Add(File_In.FullName)
        Next

        Return ZipFilelist

    End Function

    ''' <summary>
    ''' Fills the drive combo; the selection made there triggers the tree listing through
    ''' cmbフロッピーSelectedIndexChanged.
    ''' </summary>
    Private Sub クライアントForm_btnフロッピーClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


            List_CSVファイルリスト.Clear()
            List_LZHファイルリスト.Clear()

            With クライアントForm
                Call フロッピー読み込み(.cmbフロッピー)
                .btnフロッピー.Enabled = False
                .btn伝送.Enabled = True
                .cmbフロッピー.Enabled = True
                .btn更新.Enabled = True
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the CSV list before reloading drives; List_LZHファイルリスト is left as it was.
    ''' </summary>
    Private Sub クライアントForm_btn更新Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            List_CSVファイルリスト.Clear()

            With クライアントForm
                Call フロッピー読み込み(.cmbフロッピー)

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lists every drive name, such as A:\, in a fixed-choice combo and selects A:\ when present,
    ''' otherwise the first drive. Items.Clear resets the selection, so setting SelectedIndex
    ''' afterwards changes it and raises SelectedIndexChanged, which scans that drive. With no
    ''' drives, index 0 is out of range and the exception reaches the caller's Try.
    ''' </summary>
    Private Sub フロッピー読み込み(ByVal cmb As ComboBox)
        Dim disk_Drive_Info As System.IO.DriveInfo
        cmb.Items.Clear()
        cmb.DropDownStyle = ComboBoxStyle.DropDownList
        For Each disk_Drive_Info In System.IO.DriveInfo.GetDrives()
            cmb.Items.Add(disk_Drive_Info.Name)
        Next
        If cmb.Items.Contains("A:\") Then
            cmb.SelectedIndex = cmb.Items.IndexOf("A:\")
        Else
            cmb.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' The selected drive name becomes the tree root, so ツリービュー表示 takes its drive branch unless the
    ''' name equals one of the two data paths.
    ''' </summary>
    Private Sub cmbフロッピーSelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            List_CSVファイルリスト.Clear()
            クライアントForm.treevファイル.Nodes.Clear()
            Call ツリービュー表示(CStr(クライアントForm.cmbフロッピー.SelectedItem))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Closes with IsOk True and List_CSVファイルリスト kept, so the chosen paths stay readable after the
    ''' form is gone.
    ''' </summary>
    Private Sub クライアントForm_btn実行Click(ByVal sender As Object, ByVal e As System.EventArgs)
        IsOk = True
        クライアントForm.Close()


    End Sub
    Private Sub クライアントForm_btnキャンセルClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            クライアントForm.Close()
            ' Runs after Close, so the list is emptied and IsOk stays False unless execute set it
            ' earlier.
            List_CSVファイルリスト.Clear()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
