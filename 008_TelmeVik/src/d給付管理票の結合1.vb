' Merges a care-management (給付管理) CSV dated before a fixed cutover month with the current-version
' CSV by running an external merge tool that sits beside the executable. The older file comes from
' one of three sources picked by radio button: an LZH archive under a kaigo_d\DataSend folder on a
' fixed drive, a removable drive, or the subfolders of でんそう君フォルダ. Exactly one candidate must be
' found, and it is copied into the 給付管理Temp folder. The newer file is the K*.csv in a J??????????0
' folder under 請求temp. Both files are checked by get給付管理情報 for header format, office number and
' month range, and their office numbers must match. After the user confirms, the tool is launched,
' and success is judged by a 処理完了.txt marker in the Temp folder.
Option Strict On

Public Class d給付管理票の結合1
    ''' <summary>
    ''' Shared flag that only changes the final completion message: when True, the user is told to
    ''' repeat the merge for every office instead of being shown the merged months.
    ''' </summary>
    Public Shared Is包括支援センター請求画面 As Boolean
    Public Shared Isデフォルト_伝送データ As Boolean

    ''' <summary>
    ''' Root folder scanned in Load and in the third source branch; Load reads it, so it must be
    ''' assigned before the form is shown, and an absent folder simply yields no candidates.
    ''' </summary>
    Public でんそう君フォルダ As String                    '2006.09.14 追加
    ''' <summary>
    ''' Overwritten with each scanned CSV's bare file name, and with the full path when a name
    ''' passes the numeric-pattern check, so after a scan it holds whichever of these was written
    ''' last.
    ''' </summary>
    Public でんそう君フォルダ内の給付管理ファイル名 As String   '2006.09.14 追加

    ''' <summary>
    ''' The merge tool is looked up next to the running executable; OK_Button_Click stops before
    ''' doing anything if it is missing, and the same name is used to launch it.
    ''' </summary>
    Private 給付管理マージツールEXE名 As String = "給付管理票の返戻対応ツール.exe"
    ''' <summary>
    ''' Work folder under the executable's folder; it is emptied at the start of each merge, so the
    ''' completion marker checked afterwards can only come from the current run.
    ''' </summary>
    Private 給付管理Temp As String = "給付管理Temp"
    ''' <summary>
    ''' Folder under the executable that is searched for J??????????0 subfolders holding the
    ''' current-version K*.csv.
    ''' </summary>
    Private 請求Temp As String = "請求temp"

    ''' <summary>
    ''' Shared, so its contents outlive the dialog instance; holds the original (pre-copy) path of
    ''' the older file chosen in the last merge, and is reset on Load and at the start of every OK
    ''' click.
    ''' </summary>
    Public Shared 三月以前_給付管理データ_ファイル名_リスト As New List(Of String)
    ''' <summary>
    ''' Collects the H-type and 請求明細 paths found in the chosen source; it is cleared when a floppy
    ''' prompt is cancelled or when no single 給付管理 archive is found, and it is replaced wholesale at
    ''' the end of Load.
    ''' </summary>
    Public Shared 三月以前分_でんそう君用_計画費や明細書_リスト As New List(Of String)

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Display label for the month before the fixed cutover, used in the "以前" messages and the
        ' confirmation text; str当月_YM is the cutover month itself.
        Dim str前月_YM As String = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(#4/1/2012#, -1), False)
        Dim str当月_YM As String = fc.d日付関係.和暦YM(#4/1/2012#, False)

        ' Despite its name this holds an integer major version; messages print it for the newer
        ' data and strVer - 1 for the older data.
        Dim strVer As Integer '2006.09.07 追加

        strVer = fc.aシステム関係.MajorNo  '2006.09.07 追加

        Dim str六月以降_ファイル As String = ""
        Dim str三月分_ファイル As String = ""
        Dim str六月以降データ_事業所番号 As String = ""

        三月以前_給付管理データ_ファイル名_リスト = New List(Of String)
        三月以前分_でんそう君用_計画費や明細書_リスト = New List(Of String)

        ' Checked first so that no Temp folder cleanup or file copying happens when the merge
        ' cannot run.
        If Not fc.fファイル関係.Isファイルが存在(addYen(fc.aシステム関係.実行時のEXEパス()) & 給付管理マージツールEXE名) Then
            MsgBox("給付管理票の返戻対応ツールが存在しないので、結合できません")
            Exit Sub
        End If

        Dim strFileFullPath As String
        ' 作業用Tempフォルダのパスを確認する
        Dim str給付管理Folder_Temp As String = addYen(fc.aシステム関係.実行時のEXEパス()) & 給付管理Temp

        ' 作業用Tempフォルダをクリア
        ' 一応、ファイルはすべて消す。
        Try
            ' Any failure while creating or emptying the folder aborts the merge and shows the
            ' exception message.
            If Not fc.fファイル関係.Isフォルダが存在(str給付管理Folder_Temp) Then
                ' なければ作る
                fc.fファイル関係.フォルダを作成(str給付管理Folder_Temp)
            Else

                ' あればファイルを消す
                For Each strFileFullPath In fc.fファイル関係.ファイル名の全取得(str給付管理Folder_Temp, "*.*")
                    ' Empty names in the returned arrays are skipped here and in every later loop
                    ' over file and folder lists.
                    If "" = strFileFullPath Then Continue For
                    ' ファイルを消す
                    fc.fファイル関係.ファイルを削除(strFileFullPath)
                Next strFileFullPath
            End If
        Catch ex As Exception
            MsgBox("給付管理データの作業中にエラーが発生しました" & vbCr & ex.Message)
            Exit Sub
        End Try

        ' Each branch must leave str三月分_ファイル pointing to a copy of exactly one older 給付管理 CSV
        ' inside the Temp folder, or exit the sub.
        If radio国保連伝送データ.Checked Then
            '*****************************
            ' 三月の給付管理データを取得 1
            '*****************************

            If cmbドライブ_伝送データ.SelectedItem Is Nothing Then
                ' An empty combo means the load-time scan found no drive with exactly one archive,
                ' so the message asks for the data to be recreated rather than for a selection.
                If 0 = cmbドライブ_伝送データ.Items.Count Then
                    MsgBox("国保連伝送フォルダの中にVer4の給付管理データが見つからない" & vbCr & _
                            "ので、再作成してください")
                Else
                    MsgBox("伝送データのインストールされているドライブを選択してください")
                End If
                Exit Sub
            End If

            Dim str給付管理データの見つかったフルパス As String
            Dim str給付管理データの見つかったフルパス_外す As String
            Dim str解凍後ファイル名 As String
            Dim strTempフルパス_として使用することにする As String
            Dim sbuffer As String
            Dim lzh As cLZH
            Dim his給付管理データのファイルの年月 As Integer

            ' Passing False enables the not-found and multiple-found messages inside the search,
            ' which is why an empty result exits silently below.
            str給付管理データの見つかったフルパス = get伝送データ内の給付管理情報(
                            CType(cmbドライブ_伝送データ.SelectedItem, cComboData).内部キー, False)
            If "" = str給付管理データの見つかったフルパス Then Exit Sub   '一度メッセージ出してあります

            ' A buffer of 1024 spaces, handed to cLZH together with the window handle.
            sbuffer = fc.s文字関係.RepeatString(1024, " ")

            str給付管理データの見つかったフルパス_外す = str給付管理データの見つかったフルパス

            ' Bare file name: the text after the last backslash of the archive path, passed
            ' through Mid_指定文字直前まで with "." and given a .csv extension. It has no folder part,
            ' unlike the Temp path built next from the same text.
            str解凍後ファイル名 = fc.s文字関係.Mid_指定文字直前まで(Mid(str給付管理データの見つかったフルパス_外す, _
                InStrRev(str給付管理データの見つかったフルパス_外す, "\") + 1), ".") & ".csv"

            strTempフルパス_として使用することにする = addYen(str給付管理Folder_Temp) & _
                fc.s文字関係.Mid_指定文字直前まで(Mid(str給付管理データの見つかったフルパス_外す, _
                InStrRev(str給付管理データの見つかったフルパス_外す, "\") + 1), ".") & ".csv"

            ' The archive is only read here; on IsFailed the sub exits with no further message
            ' from this code.
            lzh = New cLZH(CInt(Me.Handle), str給付管理データの見つかったフルパス_外す, str解凍後ファイル名, sbuffer)
            lzh.do解凍()
            If lzh.IsFailed Then Exit Sub

            ' The unpacked file must look like 給付管理 data; 0 means one of the header or date checks
            ' failed.
            his給付管理データのファイルの年月 = f_get給付管理データ_ファイルの年月(str解凍後ファイル名)

            If 0 = his給付管理データのファイルの年月 Then
                '中止
                MsgBox("給付管理データではありません。 - " & str給付管理データの見つかったフルパス_外す)
                Exit Sub
            End If

            ' The unpacked CSV is moved into the Temp folder under the same name, so the merge
            ' tool and the later checks work on that copy.
            fc.fファイル関係.ファイルを移動(str解凍後ファイル名, strTempフルパス_として使用することにする)

            str三月分_ファイル = strTempフルパス_として使用することにする
            三月以前_給付管理データ_ファイル名_リスト.Add(str給付管理データの見つかったフルパス)

        ElseIf radioフロッピィ.Checked Then
            ' FDドライブ１
            If cmbドライブ_フロッピィ.SelectedItem Is Nothing Then
                MsgBox("フロッピィ（または、USBメモリなど）ドライブの選択を行ってください")
                Exit Sub
            End If

            '*****************************
            ' 三月の給付管理データを取得 2
            '*****************************

            Dim strSfile_Fullpath給付管理ファイル_三月以前_情報リスト As New List(Of String)
            ' The internal key holds the drive string set by the floppy combo fill, and only its
            ' first character is compared below.
            Dim fd_Drive As String = CType(cmbドライブ_フロッピィ.SelectedItem, cComboData).内部キー
            Dim isフロッピィにセットされた As Boolean = False

            ' Repeats until the chosen drive letter exists and reports ready. Each unready pass
            ' prompts the user, and Cancel clears the H list and aborts. The inner Exit For leaves
            ' the drive scan, so the missing-drive prompt does not follow in the same pass.
            Do Until isフロッピィにセットされた = True
                Dim isドライブ一致 As Boolean = False
                For Each dd As IO.DriveInfo In IO.DriveInfo.GetDrives

                    ' Drive letters are compared case-insensitively on the first character only,
                    ' e.g. "a:\" matches "A:\".
                    If LCase(Mid(fd_Drive, 1, 1)) = LCase(Mid(dd.Name, 1, 1)) Then
                        isドライブ一致 = True
                        If dd.IsReady Then
                            isフロッピィにセットされた = True

                            ' While the drive is ready, every CSV whose header carries a 6-digit
                            ' month at column 11 is recorded as detail data alongside the 給付管理
                            ' file.
                            For Each sFile As String In fc.fファイル関係.ファイル名の全取得(dd.Name, "*.csv")
                                If "" = sFile Then Continue For

                                Dim his請求明細データのファイルの年月 As Integer = f_get請求明細データ_ファイルの年月(sFile)

                                If 0 < his請求明細データのファイルの年月 Then
                                    ' とりあえず、あったよ
                                    三月以前分_でんそう君用_計画費や明細書_リスト.Add(sFile)
                                End If
                            Next sFile
                        Else
                            If vbCancel = MsgBox("ドライブ " & Mid(fd_Drive, 1, 1) & " にフロッピィをセットしてください", vbOKCancel) Then
                                MsgBox("キャンセルします")
                                三月以前分_でんそう君用_計画費や明細書_リスト.Clear()
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next dd
                ' Reached when no drive has that letter at all, such as after a USB stick is
                ' removed; the same OK/Cancel prompt is shown, and OK retries the scan.
                If Not isドライブ一致 AndAlso vbCancel = MsgBox("ドライブ " & Mid(fd_Drive, 1, 1) & " にフロッピィをセットしてください", vbOKCancel) Then
                    MsgBox("キャンセルします")
                    三月以前分_でんそう君用_計画費や明細書_リスト.Clear()
                    Exit Sub
                End If
            Loop

            Dim strSfile_Fullpath給付管理ファイル_見つかる As String
            Dim his給付管理データのファイルの年月 As Integer

            ' The same CSVs are scanned a second time, now for 給付管理 data; a file can be counted by
            ' both scans, because both functions accept the same header.
            For Each strSfile_Fullpath給付管理ファイル_見つかる In fc.fファイル関係.ファイル名の全取得(fd_Drive, "*.csv")

                If "" = strSfile_Fullpath給付管理ファイル_見つかる Then Continue For

                his給付管理データのファイルの年月 = f_get給付管理データ_ファイルの年月(strSfile_Fullpath給付管理ファイル_見つかる)

                If 0 < his給付管理データのファイルの年月 Then
                    ' Any 給付管理 file whose creation month is at or after the cutover month aborts
                    ' the whole merge, because only older data may be merged in; the month is the
                    ' yyyymm integer from f_get給付管理データ_ファイルの年月.
                    If his給付管理データのファイルの年月 >= fc.d日付関係.西暦YM_Int(#4/1/2012#) Then
                        MsgBox("不正な給付管理ファイルです - " & strSfile_Fullpath給付管理ファイル_見つかる)
                        Exit Sub
                    End If

                    ' とりあえず、あったよ
                    strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Add(strSfile_Fullpath給付管理ファイル_見つかる)

                End If
            Next strSfile_Fullpath給付管理ファイル_見つかる

            ' Exactly one older file is required; zero or several both abort, and the count is
            ' shown.
            If 0 = strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Count Then
                MsgBox(str前月_YM & "以前の給付管理データが見つかりませんでした" & _
                        " - " & fd_Drive)
                Exit Sub
            ElseIf 1 < strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Count Then
                MsgBox(str前月_YM & "以前の給付管理データが複数見つかりました" & _
                        " - " & fd_Drive & " " & strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Count & "個")
                Exit Sub
            Else
                三月以前_給付管理データ_ファイル名_リスト.Add(strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Item(0))
                ' The copy keeps the file name (the text after the last backslash) but lives in
                ' the Temp folder; the original path is what goes into the Shared list.
                Dim strSfile_Fullpath給付管理ファイル_三月以前_コピー先 As String = _
                            addYen(str給付管理Folder_Temp) & _
                            Mid(strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Item(0), InStrRev(strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Item(0), "\") + 1)
                fc.fファイル関係.ファイルを複写(strSfile_Fullpath給付管理ファイル_三月以前_情報リスト.Item(0), strSfile_Fullpath給付管理ファイル_三月以前_コピー先)

                ' 以前の給付管理ファイルのフルパスは下記に特定された
                str三月分_ファイル = strSfile_Fullpath給付管理ファイル_三月以前_コピー先
            End If

        ElseIf radioでんそう君ソフトへ引き継ぎ.Checked Then

            '**********************
            ' ホントの三月
            '**********************
            If Not fc.fファイル関係.Isフォルダが存在(でんそう君フォルダ) Then
                ' ない場合
                ' マイドキュメントフォルダが無い時はそれだけの事。
            Else
                ' The same scan as in Load, repeated so that the label and the H list reflect the
                ' folder at click time.
                Dim すべてのDIR_UP = fc.fファイル関係.フォルダ名の全取得(でんそう君フォルダ, "*.*")

                For Each strDir_UP In すべてのDIR_UP
                    If "" = strDir_UP Then Continue For
                    Dim is後のVer = False

                    Dim すべてのCSVファイル As String() = fc.fファイル関係.ファイル名の全取得(addYen(strDir_UP), "*.csv")

                    For Each sFile_UP In すべてのCSVファイル
                        If "" = sFile_UP Then Continue For

                        でんそう君フォルダ内の給付管理ファイル名 = Mid(sFile_UP,
                            InStrRev(sFile_UP, "\") + 1)

                        ' Names starting with H (any case) are treated as detail data and
                        ' collected for the Shared list.
                        If "H" = UCase((Mid(Mid(sFile_UP, InStrRev(sFile_UP, "\") + 1), 1, 1))) Then

                            '2006.04.06 追加
                            三月以前分_でんそう君用_計画費や明細書_リスト.Add(sFile_UP)

                        ElseIf fc.s文字関係.Is全部数字(Mid(でんそう君フォルダ内の給付管理ファイル名, 2, 4)) _
                                AndAlso "_" = Mid(でんそう君フォルダ内の給付管理ファイル名, 6, 1) _
                                AndAlso fc.s文字関係.Is全部数字(Mid(でんそう君フォルダ内の給付管理ファイル名, 7, 2)) Then

                            ' A name such as "X1234_56.csv" passes the pattern (chars 2–5 digits,
                            ' char 6 "_", chars 7–8 digits). With 1234 ≤ 2403 and a "J" in the
                            ' path, the label shows the path from its last J onward.
                            If 2403 >= fc.ToInt(Mid(でんそう君フォルダ内の給付管理ファイル名, 2, 4), False) Then
                                If 0 < InStr(UCase(sFile_UP), "J") Then
                                    Dim strオペラ開始 As String = Mid(sFile_UP, InStrRev(UCase(sFile_UP), "J"))
                                    lblでんそう君フォルダ.Text = "...\" & strオペラ開始

                                    でんそう君フォルダ内の給付管理ファイル名 = sFile_UP
                                End If
                            End If
                        End If
                    Next sFile_UP

                Next strDir_UP
            End If

            ' Independent of the scan above: every CSV in every subfolder is tested as 給付管理 data,
            ' with the same cutover and exactly-one rules as the removable-drive branch.
            Dim ilist As New List(Of String)
            Dim すべてのDIRからドライブには直接こない As String() = fc.fファイル関係.フォルダ名の全取得(でんそう君フォルダ, "*.*")

            Dim stcDir As String
            For Each stcDir In すべてのDIRからドライブには直接こない
                If "" = stcDir Then Continue For
                Dim isそれぞれのEXEに渡す As Boolean = False

                Dim すべてのCSVファイルは As String() = fc.fファイル関係.ファイル名の全取得(addYen(stcDir), "*.CSV")

                For Each s As String In すべてのCSVファイルは
                    If "" = s Then Continue For

                    Dim his給付管理データのファイルの年月 As Integer = f_get給付管理データ_ファイルの年月(s)

                    If 0 < his給付管理データのファイルの年月 Then
                        '2006.07.22
                        If his給付管理データのファイルの年月 >= fc.d日付関係.西暦YM_Int(#4/1/2012#) Then
                            MsgBox("不正な給付管理ファイルです - " & s)
                            Exit Sub
                        End If

                        ilist.Add(s)
                    End If
                Next s
            Next stcDir

            If 0 = ilist.Count Then
                MsgBox(str前月_YM & "以前の給付管理データが見つかりませんでした" & _
                        " - " & でんそう君フォルダ)
                Exit Sub
            ElseIf 1 < ilist.Count Then
                MsgBox(str前月_YM & "以前の給付管理データが複数見つかりました" & _
                        " - " & でんそう君フォルダ & " " & ilist.Count & "個")
                Exit Sub
            Else
                三月以前_給付管理データ_ファイル名_リスト.Add(ilist.Item(0))
                Dim strSfile_Fullpath給付管理ファイル_三月以前_コピー先 As String = _
                            addYen(str給付管理Folder_Temp) & _
                            Mid(ilist.Item(0), InStrRev(ilist.Item(0), "\") + 1)
                fc.fファイル関係.ファイルを複写(ilist.Item(0), strSfile_Fullpath給付管理ファイル_三月以前_コピー先)

                ' 以前の給付管理ファイルのフルパスは下記に特定された
                str三月分_ファイル = strSfile_Fullpath給付管理ファイル_三月以前_コピー先
            End If

        End If

        ' メモリにリスト取得

        Dim lis六月以降 As New List(Of String)
        Dim 給付管理ファイル群_今月のデータが格納されているフォルダ名_先月 As String
        Dim abuf As String = addYen(addYen(fc.aシステム関係.実行時のEXEパス()) & 請求Temp)
        ' Each folder name matches J followed by ten characters and a trailing 0. The ten
        ' characters after "\J" are recorded for the office-number mismatch message, e.g.
        ' "...\J12345678900" records "1234567890".
        For Each 給付管理ファイル群_今月のデータが格納されているフォルダ名_先月 In fc.fファイル関係.フォルダ名の全取得(abuf, "J??????????0")
            If "" = 給付管理ファイル群_今月のデータが格納されているフォルダ名_先月 Then Continue For
            lis六月以降.Add(Mid(給付管理ファイル群_今月のデータが格納されているフォルダ名_先月, InStrRev(給付管理ファイル群_今月のデータが格納されているフォルダ名_先月, "\J") + 2, 10))
            If "" <> str六月以降データ_事業所番号 Then
                If 0 = InStr(給付管理ファイル群_今月のデータが格納されているフォルダ名_先月, str六月以降データ_事業所番号) Then
                    ' 違う事業所のデータ
                    Continue For
                End If
            End If
            ' Only folders containing at least one K*.csv supply the current-version file; a later
            ' matching folder replaces a path chosen from an earlier one.
            If fc.fファイル関係.Isファイルが存在(
                addYen(給付管理ファイル群_今月のデータが格納されているフォルダ名_先月) & "K*.csv") Then
                Dim 給付管理ファイル群_今月のKデータが格納されているフォルダ名_先月 As String()
                給付管理ファイル群_今月のKデータが格納されているフォルダ名_先月 = fc.fファイル関係.ファイル名の全取得(
                               addYen(給付管理ファイル群_今月のデータが格納されているフォルダ名_先月), "K*.csv")
                ' とりあえず、あった場合
                str六月以降_ファイル = 給付管理ファイル群_今月のKデータが格納されているフォルダ名_先月(1)

            End If
        Next 給付管理ファイル群_今月のデータが格納されているフォルダ名_先月

        ' An empty path means no folder supplied a K*.csv. If no J folders exist at all, the user
        ' is told to recreate the data; otherwise the office-number message is shown, using the
        ' first recorded folder number.
        If "" = str六月以降_ファイル Then
            '六月以降分のデータがない
            If 0 = lis六月以降.Count Then
                MsgBox("Ver" & strVer & " の給付管理データが見つかりませんでした" & vbCr & _
                        "請求計算をやり直して、給付管理を作成してください")
            Else
                ' 存在しているが、違う事業所のデータの場合
                Dim i当月以降月名AddDelim_結合後サンプル As String = "包括支援センター"
                ' The message names the office type to create, based on the current tab number
                ' held in Run.MinorNo.
                If Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 Then
                    i当月以降月名AddDelim_結合後サンプル = "居宅介護支援事業所"
                End If

                MsgBox("Ver" & strVer & _
                        " の給付管理データの事業所番号が不一致です(" & _
                            lis六月以降.Item(0) & ")" & vbCr & _
                        i当月以降月名AddDelim_結合後サンプル & _
                        "(" & str六月以降データ_事業所番号 & ")" & _
                        "の給付管理を作成してください")
            End If

            Exit Sub
        End If

        ' 結合ツール

        Dim strコマンドライン As String
        ' The leading space separates the arguments from the executable path they are appended to.
        ' The path is quoted so that spaces inside it stay one argument, and the order is "5"
        ' followed by the newer file.
        strコマンドライン = " 5 """ & str六月以降_ファイル & """ "

        Dim str不正FileName As String = ""
        Dim str以前事業所番号 As String = ""
        Dim str以降事業所番号 As String = ""
        Dim str以降年月リスト As New List(Of String)
        Dim str以前年月リスト As New List(Of String)

        ' The newer file is validated first, and every detail month must be at or after the
        ' cutover; on any failure str不正FileName becomes non-empty and carries the reason.
        get給付管理情報(str六月以降_ファイル, en給付管理データ_作成年月指定.四月以降が対象, str以降事業所番号, _
                        str以降年月リスト, str不正FileName)
        If "" <> str不正FileName Then
            MsgBox("Ver" & strVer & "の給付管理データエラーです" & vbCr & str不正FileName)
            Exit Sub
        End If

        ' The older file is then checked with the opposite month rule, and its office number is
        ' compared below.
        get給付管理情報(str三月分_ファイル, en給付管理データ_作成年月指定.三月以前が対象, str以前事業所番号, _
                        str以前年月リスト, str不正FileName)
        If "" <> str不正FileName Then
            MsgBox("Ver" & strVer - 1 & "の給付管理データエラーです" & vbCr & str不正FileName)
            Exit Sub
        End If

        ' 同一事業所でないと結合出来ない
        If str以降事業所番号 <> str以前事業所番号 Then
            MsgBox("結合する給付管理データの事業所番号が違います - " & vbCr & _
                "  Ver" & strVer - 1 & "以前の事業所番号：" & str以前事業所番号 & vbCr & _
                "  Ver" & strVer & "以後の事業所番号：" & str以降事業所番号)

            Exit Sub
        End If

        ' メッセージの前半部分作成
        Dim strメッセージ As String = "【" & str前月_YM & "以前のデータ】"
        For Each strline In str以前年月リスト
            strメッセージ = strメッセージ & vbCr & "    " & strline
        Next strline

        ' メッセージの後半部分作成
        strメッセージ = strメッセージ & vbCr & vbCr & "【" & str当月_YM & "以降のデータ】"
        For Each strline In str以降年月リスト
            strメッセージ = strメッセージ & vbCr & "    " & strline
        Next strline

        ' 確認メッセージ
        strメッセージ = strメッセージ & vbCr & vbCr & _
            "上記の給付管理データを結合します。よろしいですか？"

        ' Choosing No leaves the copied files in Temp; the next run's cleanup removes them.
        If vbNo = MsgBox(strメッセージ, MsgBoxStyle.YesNo) Then Exit Sub

        ' 結合処理実行
        Using New cWaitカーソル(Me, True)
            '2006.09.07 追加
            fc.aシステム関係.プログラムの起動(addYen(fc.aシステム関係.実行時のEXEパス()) & 給付管理マージツールEXE名 & strコマンドライン, True, AppWinStyle.NormalFocus)
        End Using

        ' マージツールがフォーカスを移しているため、この画面を前面に戻す
        Win32API.SetForegroundWindow(Me.Handle)

        ' The marker file is expected from the merge tool; because the Temp folder was emptied at
        ' the start, its presence means this run finished.
        If Not fc.fファイル関係.Isファイルが存在(addYen(str給付管理Folder_Temp) & "処理完了.txt") Then
            MsgBox("給付管理結合ツールが正常に終了できませんでした")
            Exit Sub
        End If

        ' 結合後の給付管理データの年月を取得
        For Each UpperS As String In fc.fファイル関係.ファイル名の全取得(
            Mid(str六月以降_ファイル, 1, InStrRev(str六月以降_ファイル, "\") - 1), "K*.csv")

            If "" = UpperS Then Continue For

            ' Re-reads the file with no month restriction. Months are appended to str以降年月リスト,
            ' which still holds the pre-merge months, and get給付管理情報 skips duplicates.
            get給付管理情報(
                UpperS, en給付管理データ_作成年月指定.全データが対象, str以降事業所番号, _
                    str以降年月リスト, str不正FileName)
            If "" <> str不正FileName Then
                MsgBox("結合後の給付管理データエラーです" & vbCr & str不正FileName)
                Exit Sub
            End If

            ' Replaces the confirmation text with the merged month list; only the first non-empty
            ' K*.csv is read, because of the Exit For below.
            strメッセージ = vbCr & vbCr & "【結合後の給付管理データ】"
            For Each str As String In str以降年月リスト
                strメッセージ = strメッセージ & vbCr & "    " & str
            Next

            Exit For

        Next UpperS

        ' On the 包括支援センター screen the summary is left out, and the user is told to repeat the merge
        ' for each office.
        If Is包括支援センター請求画面 Then
            MsgBox("給付管理データの結合が完了しました" & vbCr & vbCr & _
                   "※ 複数の包括支援センター向けの給付管理データが存在する場合、" & vbCr & _
                   "　 次のフロッピィをセットして、全事業所分繰り返してください")
        Else
            MsgBox("給付管理データの結合が完了しました" & strメッセージ)
        End If
        ' DialogResult.OK tells the caller that the merge completed; every early exit leaves the
        ' dialog open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects the month-range rule in get給付管理情報: 全データが対象 checks nothing, 三月以前が対象 rejects months on
    ''' or after the cutover, and 四月以降が対象 rejects months before it.
    ''' </summary>
    Public Enum en給付管理データ_作成年月指定
        全データが対象 = 0
        三月以前が対象 = 1
        四月以降が対象 = 2
    End Enum

    ''' <summary>
    ''' Returns the yyyymm creation month of a 給付管理 CSV, or 0 when the file is not one. The first
    ''' line must have 12 columns, with "1" in column 1 and "821" in column 5. Column 4 of the
    ''' second line is then read, surrounding quotes are removed, and it must be all digits. Read
    ''' errors are not caught here.
    ''' </summary>
    Private Function f_get給付管理データ_ファイルの年月(ByVal iファイル_フルパス As String) As Integer
        Dim l() As String
        Dim OneLine_CSV() As String

        Dim str年月 As String

        ' The whole file is read in the system default code page and split on CRLF, so a file with
        ' LF-only line ends becomes one line and fails the column check.
        l = Split(My.Computer.FileSystem.ReadAllText(iファイル_フルパス, System.Text.Encoding.Default), vbCrLf)

        ' ファイル自体が空なら請求年月なし
        If l Is Nothing OrElse l.Length = 0 Then
            Return 0
        End If

        OneLine_CSV = Split(l(0), ",")

        ' 12カラムでなければ給付管理データではない
        If OneLine_CSV Is Nothing OrElse 12 <> OneLine_CSV.Length Then
            Return 0
        End If

        ' レイアウトコードが1、給付管理種別区分コードが821でなければ給付管理データではない
        If "1" <> OneLine_CSV(0) OrElse "821" <> OneLine_CSV(4) Then
            Return 0
        End If

        ' Fewer than three elements means there is no detail line followed by a further element,
        ' so 0 is returned. Text ending in CRLF splits with a trailing empty element, so a header
        ' plus one detail line, each ending in CRLF, gives three elements.
        If l.Length < 3 Then
            Return 0
        Else
            OneLine_CSV = Split(l(1), ",")
            ' 4カラム未満なら給付管理データではない
            If OneLine_CSV Is Nothing OrElse 4 > OneLine_CSV.Length Then
                Return 0
            End If
            str年月 = OneLine_CSV(3)
            ' A quoted field loses its first and last character, e.g. an 8-character "\"nnnnnn\""
            ' becomes the 6 digits inside.
            If """" = Mid(str年月, 1, 1) Then
                str年月 = Mid(str年月, 2, Len(str年月) - 2)
            End If
            ' 数字でなければ
            If Not fc.s文字関係.Is全部数字(str年月) Then
                Return 0
            Else
                Return fc.ToInt(str年月, False)
            End If
        End If
    End Function

    ''' <summary>
    ''' Accepts the same header as f_get給付管理データ_ファイルの年月 but takes the month from the header itself,
    ''' at column 11, which must be exactly 6 digits; no second line is needed.
    ''' </summary>
    Private Function f_get請求明細データ_ファイルの年月(ByVal iファイル_フルパス As String) As Integer
        Dim l() As String
        Dim OneLine_CSV() As String

        l = Split(My.Computer.FileSystem.ReadAllText(iファイル_フルパス, System.Text.Encoding.Default), vbCrLf)

        ' ファイル自体が空なら請求年月なし
        If l Is Nothing OrElse l.Length = 0 Then
            Return 0
        End If

        OneLine_CSV = Split(l(0), ",")

        ' 12カラムでなければ対象データではない
        If OneLine_CSV Is Nothing OrElse 12 <> OneLine_CSV.Length Then
            Return 0
        End If

        ' レイアウトコードが1、種別区分コードが821でなければ対象データではない
        If "1" <> OneLine_CSV(0) OrElse "821" <> OneLine_CSV(4) Then
            Return 0
        End If

        ' 年月は6桁の数字
        If 6 <> Len(OneLine_CSV(10)) _
            OrElse Not fc.s文字関係.Is全部数字(OneLine_CSV(10)) Then
            Return 0
        End If

        Return fc.ToInt(OneLine_CSV(10), False)
    End Function

    ''' <summary>
    ''' Appends a backslash unless the path already ends with one, e.g. "C:\Temp" becomes "C:\Temp\"
    ''' and "C:\" is unchanged; an empty string is returned as is rather than becoming "\".
    ''' </summary>
    Private Function addYen(ByVal s As String) As String
        If "" = s Then Return s
        If "\" <> Mid(s, Len(s)) Then s = s & "\"
        Return s
    End Function

    ''' <summary>
    ''' Reads a 給付管理 CSV and returns, through ByRef parameters, its office number, its distinct
    ''' creation months as display strings, and an error text. Callers treat a non-empty oエラー情報 as
    ''' failure, and o事業所番号 is set only after the header passes. Any exception, including a missing
    ''' file, becomes a generic read error naming the path.
    ''' </summary>
    Private Sub get給付管理情報(ByVal i給付管理フルパス As String, ByVal i給付管理データ作成時期確認 As en給付管理データ_作成年月指定, _
        ByRef o事業所番号 As String, ByRef o年月情報 As List(Of String), ByRef oエラー情報 As String _
            )

        Try

            Dim str年月_表示用 As String

            Dim l() As String
            Dim OneLine_CSV() As String
            Dim isすでにある_年月リストに As Boolean
            Dim i As Integer

            l = Split(My.Computer.FileSystem.ReadAllText(i給付管理フルパス, System.Text.Encoding.Default), vbCrLf)

            ' ファイル自体が空なら請求年月なし
            If 0 = l.Length Then
                oエラー情報 = "行が存在しません"
                Exit Sub
            End If

            OneLine_CSV = Split(l(0), ",")

            ' 12カラムでなければ給付管理データではない
            If 12 <> OneLine_CSV.Length Then
                oエラー情報 = "フォーマットエラー：ヘッダ情報のカラム数が不正"
                Exit Sub
            End If

            ' Unlike f_get給付管理データ_ファイルの年月, this header check does not look at the layout code in
            ' column 1.
            If "821" <> OneLine_CSV(4) Then
                oエラー情報 = "フォーマットエラー：ヘッダ情報の給付管理種別区分コードが不正：" & OneLine_CSV(4)
                Exit Sub
            End If

            Dim s事業所番号 As String

            s事業所番号 = OneLine_CSV(7)

            ' The office number is column 8; it must be numeric and exactly 10 characters long.
            If Not fc.s文字関係.Is数値(s事業所番号, True, True) _
                OrElse 10 <> Len(s事業所番号) Then

                oエラー情報 = "フォーマットエラー：ヘッダ情報の事業所番号が不正：" & s事業所番号
                Exit Sub
            End If

            o事業所番号 = s事業所番号

            ' Detail lines start at index 1; the last split element, which is the empty text after
            ' a final CRLF, is never examined.
            For i = 1 To l.Length - 1 - 1
                OneLine_CSV = Split(l(i), ",")

                ' 空の行はとばして次の行に
                If 0 = OneLine_CSV.Length Then
                    Exit For
                Else
                    ' 明細データ の レイアウトコード は2
                    If "2" <> OneLine_CSV(0) Then
                        Exit For
                    End If
                End If

                Dim str記入年月は As String = OneLine_CSV(3)
                If """" = Mid(str記入年月は, 1, 1) Then
                    str記入年月は = Mid(OneLine_CSV(3), 2, Len(OneLine_CSV(3)) - 2)
                End If

                ' 数字でなければ
                If Not fc.s文字関係.Is数値(str記入年月は, True, True) Then
                    oエラー情報 = "フォーマットエラー：明細情報の作成年月が不正 - " & _
                            i + 1 & "行目：" & OneLine_CSV(3)
                    Exit Sub
                End If

                ' 作成年月なので 当月の月始まりとする
                str年月_表示用 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(str記入年月は, False)), False) & "分"

                ' 一覧内にすでにあったらOKだ
                isすでにある_年月リストに = False
                ' Each month appears only once; a month already in o年月情報 when the call starts is
                ' neither added again nor range-checked.
                For Each strTBuf As String In o年月情報

                    If strTBuf = str年月_表示用 Then
                        isすでにある_年月リストに = True
                        Exit For
                    End If

                Next strTBuf

                ' メモリに保存してないことが判明
                If Not isすでにある_年月リストに Then

                    If i給付管理データ作成時期確認 = en給付管理データ_作成年月指定.三月以前が対象 Then
                        ' チェック必要
                        If #4/1/2012# <= fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(str記入年月は, False)) Then
                            oエラー情報 = "データエラー：処理対象年月が「" & fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(#4/1/2012#, -1), False) & "以前」ではありません - " & str年月_表示用
                            Exit Sub
                        End If
                    ElseIf i給付管理データ作成時期確認 = en給付管理データ_作成年月指定.四月以降が対象 Then
                        ' 現在取得しようとしている給付管理データが
                        ' 当月以後のデータでない場合、結合処理の必要は無い
                        If fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(str記入年月は, False)) < #4/1/2012# Then
                            oエラー情報 = "データエラー：処理対象年月が「" & fc.d日付関係.和暦YM(#4/1/2012#, False) & "以降」ではありません - " & str年月_表示用
                            Exit Sub
                        End If
                    End If
                    o年月情報.Add(str年月_表示用)

                End If
            Next i

        Catch ex As Exception
            oエラー情報 = "給付管理データを読み込めませんでした - " & i給付管理フルパス
        End Try

    End Sub

    ''' <summary>
    ''' Searches the drive's top-level folders whose names contain "kaigo" (any case) for
    ''' kaigo_d\DataSend, and in each of its subfolders collects K*.LZH as archives and H*.LZH into
    ''' the Shared list. Only the first kaigo folder with DataSend is used. Exactly one K archive
    ''' returns its path; zero or several clear the Shared list and return "", with a message when
    ''' isNoMsg is False.
    ''' </summary>
    Private Function get伝送データ内の給付管理情報(ByVal iDrive As String, Optional ByVal isNoMsg As Boolean = True) As String
        Dim すべてのドライブ名 As String() = fc.fファイル関係.フォルダ名の全取得(addYen(iDrive), "*.*")

        Dim i事業所検索 As String

        Dim onenen_sel_path_dir As List(Of String)

        For Each i事業所検索 In すべてのドライブ名
            If "" = i事業所検索 Then Continue For
            If 0 < InStr(LCase(i事業所検索), LCase("kaigo")) Then
                Dim srcドライブ_ファイル_事業所別_差込用 = "kaigo_d\DataSend"

                If fc.fファイル関係.Isフォルダが存在(addYen(i事業所検索) & srcドライブ_ファイル_事業所別_差込用) Then
                    ' 数は1であるべき
                    onenen_sel_path_dir = New List(Of String)
                    Dim strAllのすべて_ As String()
                    Dim strAllのすべて_差込用 As String()

                    strAllのすべて_ = fc.fファイル関係.フォルダ名の全取得(addYen(i事業所検索) & srcドライブ_ファイル_事業所別_差込用, "*.*")

                    For Each strDir As String In strAllのすべて_
                        If "" = strDir Then Continue For
                        strAllのすべて_差込用 = fc.fファイル関係.ファイル名の全取得(strDir, "K*.LZH")

                        If 0 < strAllのすべて_差込用.Length Then
                            For Each str差込USB_Ver3 As String In strAllのすべて_差込用
                                If "" = str差込USB_Ver3 Then Continue For
                                onenen_sel_path_dir.Add(str差込USB_Ver3)
                            Next str差込USB_Ver3
                        End If

                        strAllのすべて_差込用 = fc.fファイル関係.ファイル名の全取得(strDir, "H*.LZH")

                        If 0 < strAllのすべて_差込用.Length Then
                            For Each str差込USB_Ver3 As String In strAllのすべて_差込用
                                If "" = str差込USB_Ver3 Then Continue For
                                三月以前分_でんそう君用_計画費や明細書_リスト.Add(str差込USB_Ver3)
                            Next str差込USB_Ver3
                        End If

                    Next strDir
                    If 0 = onenen_sel_path_dir.Count Then
                        If Not isNoMsg Then
                            MsgBox( _
                                fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(#4/1/2012#, -1), False) & _
                                         "以前の給付管理データが" & _
                                            "見つかりませんでした" & _
                                            " - " & addYen(i事業所検索) & srcドライブ_ファイル_事業所別_差込用)
                        End If
                        Exit For
                    ElseIf 1 < onenen_sel_path_dir.Count Then
                        If Not isNoMsg Then
                            MsgBox( _
                                fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(#4/1/2012#, -1), False) & _
                                                     "以前の給付管理データが" & _
                                                "複数見つかりました" & _
                                    " - " & _
                                    addYen(i事業所検索) & srcドライブ_ファイル_事業所別_差込用 & " " & _
                                    onenen_sel_path_dir.Count & "個")
                        End If

                        Exit For
                    End If

                    ' 1件の時
                    Return onenen_sel_path_dir.Item(0)
                End If
            End If
        Next i事業所検索

        三月以前分_でんそう君用_計画費や明細書_リスト.Clear()
        Return ""
    End Function

    ''' <summary>
    ''' Lists only fixed drives on which get伝送データ内の給付管理情報 finds exactly one archive, searched
    ''' silently using its default isNoMsg. The first such drive is preselected, and its root name
    ''' (d.Name) is the internal key read by OK_Button_Click.
    ''' </summary>
    Private Sub クライアントForm_makeCmbドライブ_伝送データ()
        With cmbドライブ_伝送データ.Items
            Dim select_Item As cComboData = Nothing
            .Clear()

            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives

                Dim add_str As String = ""
                Dim tmp_str As String = ""

                If d.IsReady Then
                    ' 2005.05.20 追加
#If DEBUG Then
                    System.Diagnostics.Debug.Print(d.ToString & " " & d.Name & " " & d.VolumeLabel)
#End If

                    Dim add可能 As Boolean = False

                    Select Case d.DriveType
                        Case IO.DriveType.CDRom
                            add_str = "CD-ROM"
                            Continue For
                        Case IO.DriveType.Fixed
                            add_str = d.VolumeLabel

                            tmp_str = get伝送データ内の給付管理情報(d.Name)
                            If "" <> tmp_str Then
                                add可能 = True
                            End If

                        ' Removable drives get a label here, but add可能 stays False, so they do not
                        ' appear in this combo.
                        Case IO.DriveType.Removable
                            add_str = "リムーバブル"

                            If "A" = Mid(d.ToString, 1, 1) OrElse "B" = Mid(d.ToString, 1, 1) Then
                                add_str = "フロッピィ"
                            End If

                        Case Else
                            add_str = "不明"
                            Continue For
                    End Select

                    If add可能 Then
                        Dim c1 As New cComboData(d.ToString & "" & add_str, d.Name)
                        .Add(c1)

                        If select_Item Is Nothing Then
                            select_Item = c1
                        End If
                    End If
                End If
            Next d
            If Not select_Item Is Nothing Then
                cmbドライブ_伝送データ.SelectedItem = select_Item
            End If
        End With
    End Sub


    ''' <summary>
    ''' Fills the removable-drive combo and is also wired to btn再取得 in Load. Fixed disks are listed
    ''' only while Ctrl and Shift are both held. Because select_Item1 is overwritten for every added
    ''' drive, the last listed drive ends up selected.
    ''' </summary>
    Private Sub クライアントForm_btnドライブ再表示_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With cmbドライブ_フロッピィ.Items
            Dim select_Item1 As cComboData = Nothing
            Dim select_Item2 As cComboData = Nothing
            .Clear()

            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives

                Dim add_str As String = ""

                If d.IsReady Then
                    ' 2005.05.20 追加
#If DEBUG Then
                    System.Diagnostics.Debug.Print(d.ToString & " " & d.Name & " " & d.VolumeLabel)
#End If

                    Dim add可能 As Boolean = False

                    Select Case d.DriveType
                        Case IO.DriveType.CDRom
                            add_str = "CD-ROM"
                            Continue For
                        Case IO.DriveType.Fixed
                            add_str = "ディスク " & d.VolumeLabel
                            If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then
                                add可能 = True
                            Else
                                Continue For
                            End If

                        Case IO.DriveType.Removable
                            add_str = "リムーバブル"
                            ' Drives A and B are labeled as floppy and the rest as removable; both
                            ' labels are for display only.
                            If "A" = Mid(d.ToString, 1, 1) OrElse "B" = Mid(d.ToString, 1, 1) Then
                                add_str = "フロッピィ"
                            End If
                            add可能 = True
                        Case Else
                            add_str = "不明"
                            Continue For
                    End Select

                    If add可能 Then
                        Dim c1 As New cComboData(d.ToString & "" & add_str, d.ToString)
                        .Add(c1)

                        select_Item1 = c1

                        If select_Item2 Is Nothing Then
                            select_Item2 = c1
                        End If

                    End If
                End If
            Next d
            If Not select_Item1 Is Nothing Then
                cmbドライブ_フロッピィ.SelectedItem = select_Item1
            ElseIf Not select_Item2 Is Nothing Then
                cmbドライブ_フロッピィ.SelectedItem = select_Item2
            End If
        End With
    End Sub

    ''' <summary>
    ''' Resets both Shared lists and scans でんそう君フォルダ the same way as the third branch of
    ''' OK_Button_Click, then fills both drive combos. At the end the H list is replaced with the
    ''' files found in the scan, discarding anything the combo fill added.
    ''' </summary>
    Private Sub d給付管理票の結合1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        三月以前_給付管理データ_ファイル名_リスト = New List(Of String)
        三月以前分_でんそう君用_計画費や明細書_リスト = New List(Of String)

        Dim すべてのでんそう君フォルダ内の給付管理ファイル As New List(Of String)

        If fc.fファイル関係.Isフォルダが存在(でんそう君フォルダ) Then
            Dim すべてのDIR As String() = fc.fファイル関係.フォルダ名の全取得(でんそう君フォルダ, "*.*")
            Dim stcDir_UP As String
            Dim isそれぞれのEXEに渡せるであろう_正しい請求ファイルが存在する As Boolean

            For Each stcDir_UP In すべてのDIR
                If "" = stcDir_UP Then Continue For
                isそれぞれのEXEに渡せるであろう_正しい請求ファイルが存在する = False

                Dim すべてのCSVファイル As String() = fc.fファイル関係.ファイル名の全取得(addYen(stcDir_UP), "*.csv")
                Dim sFile_UP As String

                For Each sFile_UP In すべてのCSVファイル
                    If "" = sFile_UP Then Continue For

                    でんそう君フォルダ内の給付管理ファイル名 = Mid(sFile_UP,
                        InStrRev(sFile_UP, "\") + 1)

                    If "H" = UCase((Mid(Mid(sFile_UP, InStrRev(sFile_UP, "\") + 1), 1, 1))) Then
                        ' とりあえず、あったよ
                        すべてのでんそう君フォルダ内の給付管理ファイル.Add(sFile_UP)
                    ElseIf fc.s文字関係.Is全部数字(Mid(でんそう君フォルダ内の給付管理ファイル名, 2, 4)) _
                        AndAlso "_" = Mid(でんそう君フォルダ内の給付管理ファイル名, 6, 1) _
                        AndAlso fc.s文字関係.Is全部数字(Mid(でんそう君フォルダ内の給付管理ファイル名, 7, 2)) Then
                        If 2403 >= fc.ToInt(Mid(でんそう君フォルダ内の給付管理ファイル名, 2, 4), False) Then
                            If 0 < InStr(UCase(sFile_UP), "J") Then
                                Dim strオペラ開始 As String = Mid(sFile_UP, InStrRev(UCase(sFile_UP), "J"))
                                lblでんそう君フォルダ.Text = "...\" & strオペラ開始
                                でんそう君フォルダ内の給付管理ファイル名 = sFile_UP
                            End If
                        End If
                    End If
                Next sFile_UP
            Next stcDir_UP

        Else
            ' ない場合
            ' マイドキュメントフォルダが無い時はそれだけの事。
        End If

        クライアントForm_makeCmbドライブ_伝送データ()

        クライアントForm_btnドライブ再表示_Click(Nothing, Nothing)

        ' Attached here rather than through Handles, so the same routine can first be called
        ' directly above with Nothing arguments.
        AddHandler btn再取得.Click, AddressOf クライアントForm_btnドライブ再表示_Click

        三月以前分_でんそう君用_計画費や明細書_リスト = すべてのでんそう君フォルダ内の給付管理ファイル
    End Sub
End Class
