' Loads medical-insurance billing records from CSV files in a folder the user picks and sorts them
' into 社保, 国保 and 後期 lists; a writer produces CSV text with a quoted header row. The button
' handler drives the round trip: confirm, read through do医療請求CSVデータ読込み, call do医療請求CSVデータ作成 while
' the shared m医療_請求Tempフォルダ名 names a timestamped backup folder, then build 様式 pages for preview.
' readCSV handles one file: is行が継続中 rejoins records that span lines, splitCols cuts each record
' into cells, and reflection maps each header name onto a public field of cデータ_医療_保険請求. A separate
' helper prepares the per-month folder for Excel output.
Option Explicit On

Imports System.Collections.Generic

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "Private  変数、定数"
    ' Excelファイルの作成場所とフォルダパスを一時変数に
    '保存するExcelフォルダ名（医療サブフォルダ） 
#End Region

#Region "CSVファイル関係"

#Region "CSVファイル作成処理"
    ''' <summary>
    ''' Builds the whole file in memory: a header row with every column name wrapped in double
    ''' quotes, then one row per record whose values are joined by commas exactly as given. No
    ''' quoting or escaping is added to values here, so a value holding a comma, quote or line break
    ''' must already be quoted by the caller. Splitting on CRLF and writing with WriteAllLines gives
    ''' the same line sequence, in Encoding.Default, the encoding readCSV reads with.
    ''' </summary>
    Private Shared Sub writeCSV(ByVal csvFullPath As String,
               ByVal colList As List(Of String),
               ByVal valListOfList As List(Of List(Of String)))
        Dim textCsv As String = ""    'ファイル書込み内容
        Dim oneLine As String = ""    'ファイル書込み行
        '列名の設定
        Dim colVal As String
        Dim oneRecord As List(Of String)
        For Each colVal In colList
            ' The comma is added only once oneLine is non-empty, so columns A and B give "A","B".
            If "" <> oneLine Then oneLine &= ","
            oneLine &= ChrW(34) & colVal & ChrW(34)
        Next
        textCsv &= oneLine

        For Each oneRecord In valListOfList
            oneLine = ""
            For Each colVal In oneRecord
                If "" <> oneLine Then oneLine &= ","
                oneLine &= colVal
            Next
            textCsv &= vbCrLf & oneLine
        Next
        'CSVファイルの書込み
        System.IO.File.WriteAllLines(csvFullPath, Split(textCsv, vbCrLf), System.Text.Encoding.Default)
    End Sub

#End Region

#Region "CSVファイル読込み処理"

    ''' <summary>
    ''' Handler for the CSV restore button. After a Yes answer it swaps in three new lists for the
    ''' reader to fill. If the folder dialog is cancelled, the lists stay empty and every 様式 block
    ''' below is skipped.
    ''' </summary>
    Private Sub クライアントForm_btn請求計算_Csv読込み用(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            If MsgBox("CSVからデータを復元しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return
            Me.m医療保険請求データリスト_社保 = New List(Of cデータ_医療_保険請求)
            Me.m医療保険請求データリスト_国保 = New List(Of cデータ_医療_保険請求)
            Me.m医療保険請求データリスト_後期 = New List(Of cデータ_医療_保険請求)

            'データの読込み
            c画面_請求_医療保険請求.do医療請求CSVデータ読込み(Me.m医療保険請求データリスト_社保, Me.m医療保険請求データリスト_国保, Me.m医療保険請求データリスト_後期)
            ' The shared folder name points at a timestamped path under 強制バックアップ\医療csv編集時 only
            ' while do医療請求CSVデータ作成 runs. Afterwards it is set back to 請求temp_医療, the folder the
            ' next read dialog opens on.
            m医療_請求Tempフォルダ名 = "強制バックアップ\医療csv編集時\" & fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(DateTime.Now)
            '医療用強制保存Tempフォルダ作成（医療用強制保存Tempをフルパス化する）
            Dim tempFullPath As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(c画面_請求_医療保険請求.m医療_請求Tempフォルダ名)
            ' A failure to create the folder is only reported, and execution still goes on to the
            ' CSV save.
            Try
                '医療用強制保存Tempフォルダが存在しなければ作成する
                If Not fc.fファイル関係.Isフォルダが存在(tempFullPath) Then
                    fc.fファイル関係.フォルダを作成(tempFullPath)
                End If
            Catch ex As Exception
                MsgBox("医療 請求データCSV書込処理でエラー発生 - " & ex.Message)
            End Try
            'CSV編集保存
            Dim tmpDatalistOfList(2) As List(Of cデータ_医療_保険請求)
            tmpDatalistOfList(0) = Me.m医療保険請求データリスト_社保
            tmpDatalistOfList(1) = Me.m医療保険請求データリスト_国保
            tmpDatalistOfList(2) = Me.m医療保険請求データリスト_後期
            c画面_請求_医療保険請求.do医療請求CSVデータ作成(tmpDatalistOfList)
            m医療_請求Tempフォルダ名 = "請求temp_医療"

            '画面に表示する
            Dim PreView As New c印刷プレビュー(en.印刷_方向.たて, "訪問看護療養費明細書")
            ' The same cells list and PrintDataListOfList go to every Print様式 call, so pages
            ' accumulate in call order. Each non-empty insurance type adds its own 様式 (第一, 第二 or
            ' 第三) followed by 様式第四.
            Dim cells As New List(Of c印刷_Cell)
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            '社保   様式第一 -> 様式第四
            If 0 < Me.m医療保険請求データリスト_社保.Count Then
                Call Me.Print様式第一(Me.m医療保険請求データリスト_社保, cells, m印刷処理.PrintDataListOfList)
                Call Me.Print様式第四(Me.m医療保険請求データリスト_社保, cells, m印刷処理.PrintDataListOfList)
            End If
            '国保   様式第二 -> 様式第四
            If 0 < Me.m医療保険請求データリスト_国保.Count Then
                Call Me.Print様式第二(Me.m医療保険請求データリスト_国保, cells, m印刷処理.PrintDataListOfList)
                Call Me.Print様式第四(Me.m医療保険請求データリスト_国保, cells, m印刷処理.PrintDataListOfList)
            End If
            '後期   様式第三 -> 様式第四
            If 0 < Me.m医療保険請求データリスト_後期.Count Then
                Call Me.Print様式第三(Me.m医療保険請求データリスト_後期, cells, m印刷処理.PrintDataListOfList)
                Call Me.Print様式第四(Me.m医療保険請求データリスト_後期, cells, m印刷処理.PrintDataListOfList)
            End If
            ' Shows pages from index 0 through the last one collected above.
            PreView.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End With
    End Sub

    '***********************************************************************************
    ' 処理名 : CSVから読込み
    '--- 　引数:out 取込社保リスト, out 取込国保リスト, out 取込後期リスト
    '***********************************************************************************
    Public Shared Sub do医療請求CSVデータ読込み(ByVal i医療保険請求データリスト_社保 As List(Of cデータ_医療_保険請求), ByVal i医療保険請求データリスト_国保 As List(Of cデータ_医療_保険請求), ByVal i医療保険請求データリスト_後期 As List(Of cデータ_医療_保険請求))
        ' Exceptions surface only as a message box, and the lists then keep any items added before
        ' the failure. The lists are filled in place, so the caller must pass existing instances.
        Try
            c画面_請求_医療保険請求._do医療請求CSVデータ読込み(i医療保険請求データリスト_社保, i医療保険請求データリスト_国保, i医療保険請求データリスト_後期)
        Catch ex As Exception
            MsgBox("医療 請求データCSV読込処理でエラー発生 - " & ex.Message)
        End Try
    End Sub

    Private Shared Sub _do医療請求CSVデータ読込み(ByVal i医療保険請求データリスト_社保 As List(Of cデータ_医療_保険請求), ByVal i医療保険請求データリスト_国保 As List(Of cデータ_医療_保険請求), ByVal i医療保険請求データリスト_後期 As List(Of cデータ_医療_保険請求))

        ' All three lists are emptied first, so items never accumulate across restores, even when
        ' the dialog is then cancelled.
        i医療保険請求データリスト_社保.Clear()
        i医療保険請求データリスト_国保.Clear()
        i医療保険請求データリスト_後期.Clear()

        ' The dialog starts at the folder named by the shared m医療_請求Tempフォルダ名 under the EXE path,
        ' but only if that folder exists.
        Dim iFolderFullPath As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(c画面_請求_医療保険請求.m医療_請求Tempフォルダ名)

        Dim fbDialog As System.Windows.Forms.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        fbDialog.Description = "フォルダーを選択してください"
        fbDialog.ShowNewFolderButton = False
        '存在すれば初期値設定
        If fc.fファイル関係.Isフォルダが存在(iFolderFullPath) Then
            fbDialog.SelectedPath = iFolderFullPath
        End If
        'フォルダーを選択するダイアログを表示する
        If System.Windows.Forms.DialogResult.OK = fbDialog.ShowDialog() Then
            If Not fc.fファイル関係.Isフォルダが存在(fbDialog.SelectedPath) Then
                MsgBox("フォルダが存在しません。 - " & fbDialog.SelectedPath)
                Exit Sub
            End If
            iFolderFullPath = fbDialog.SelectedPath

            'フォルダ内の全*.csvファイルを読込む
            Dim targetFolder() As String
            targetFolder = fc.fファイル関係.フォルダ名の全取得(iFolderFullPath, "*.*")
            Dim folderLevel As String
            Dim targetFiles() As String
            Dim targetFile As String
            Dim OneItems As List(Of cデータ_医療_保険請求)
            ' An empty entry in targetFolder stands for the chosen folder itself; any other entry
            ' is used as the path to read.
            For Each folderLevel In targetFolder
                '読込みフォルダ名決定
                Dim readCsvFileFullPath As String = iFolderFullPath
                If folderLevel <> "" Then
                    readCsvFileFullPath = folderLevel
                End If
                '対象フォルダ内のファイル名取得
                targetFiles = fc.fファイル関係.ファイル名の全取得(readCsvFileFullPath, "*.csv")

                For Each targetFile In targetFiles
                    If targetFile = "" Then Continue For
                    'ファイルの全データをリードしてリストに格納
                    OneItems = readCSV(targetFile)
                    'リストの各アイテムを種別別リストに格納
                    For Each item As cデータ_医療_保険請求 In OneItems
                        ' Routing compares 保険種類 with the enum member names as exact strings. For
                        ' example, 国保 goes to the 国保 list, while an empty or unrecognised value
                        ' goes to 社保.
                        If cデータ_医療_保険請求.en請求区分.社保.ToString = item.保険種類 Then
                            i医療保険請求データリスト_社保.Add(item)
                        ElseIf cデータ_医療_保険請求.en請求区分.国保.ToString = item.保険種類 Then
                            i医療保険請求データリスト_国保.Add(item)
                        ElseIf cデータ_医療_保険請求.en請求区分.後期.ToString = item.保険種類 Then
                            i医療保険請求データリスト_後期.Add(item)
                        Else
                            '入力種類が正しくないので社保に格納
                            i医療保険請求データリスト_社保.Add(item)
                        End If
                    Next
                Next targetFile
            Next folderLevel
            MsgBox("請求CSVから、復元しました - 社保：" & CStr(i医療保険請求データリスト_社保.Count) & "件 国保：" & CStr(i医療保険請求データリスト_国保.Count) & "件 後期：" & CStr(i医療保険請求データリスト_後期.Count) & "件")
            ' The dialog is disposed only on the OK path, after the count message.
            If Not fbDialog Is Nothing Then fbDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns one cデータ_医療_保険請求 per logical record. It returns an empty list when the file has no
    ''' lines or when its first header cell, once quotes are removed, is not 請求金額, so such CSVs in
    ''' the folder contribute nothing.
    ''' </summary>
    Private Shared Function readCSV(ByVal csvFullPath As String) As List(Of cデータ_医療_保険請求)
        Dim returnList As New List(Of cデータ_医療_保険請求)
        'ファイル内容の全取込
        Dim lines() As String = System.IO.File.ReadAllLines(csvFullPath, System.Text.Encoding.Default)
        If 0 = lines.Length Then Return returnList
        '1行目は必ずヘッダー行（データ列名）
        '列名の読込みと不要文字列（"文字を除去する）
        Dim dataCol() As String = Split(lines(0), ",")
        Dim ix As Integer
        For ix = 0 To dataCol.Length - 1
            ' Every double quote is removed from the header cells, so "請求金額" becomes 請求金額 and can
            ' match a field name.
            dataCol(ix) = Replace(dataCol(ix), ChrW(34), "")
        Next
        'データ列名が先頭にあることをチェックする
        If "請求金額" <> dataCol(0) Then Return returnList
        Dim Quot As String = ChrW(34)
        Dim rec As String

        For i As Integer = 1 To lines.Length - 1
            ' A quoted cell holding a line break spans several physical lines, so following lines
            ' are appended with CRLF while is行が継続中 reports an open quote in the joined record.
            rec = lines(i)
            '継続行のチェック
            Do While is行が継続中(rec)
                ' Advancing i inside the For loop stops the appended lines from being read again
                ' as records of their own.
                i += 1
                rec &= vbCrLf & lines(i)
            Loop
            Dim onecols As List(Of String) = splitCols(rec)
            'データの読込み変換
            Dim oneData As New cデータ_医療_保険請求
            ' Each header column j is matched by name against the public fields. The first field
            ' whose name equals dataCol(j) receives the converted cell, and the search stops
            ' there. Header names with no matching field are ignored, and fields with no column
            ' keep their default values.
            For j As Integer = 0 To dataCol.Length - 1
                'データアイテムへのセット
                For Each field As System.Reflection.FieldInfo In cデータ_医療_保険請求.MyPublicFields
                    Dim val As String = onecols(j)
                    ' splitCols has already removed one layer of quotes and collapsed doubled
                    ' quotes, so this strips a further surrounding pair. For example, the cell
                    ' """A""" comes out of splitCols as "A" and becomes A here. A value that is
                    ' exactly two quotes is kept as it is.
                    If Quot = Mid(val, 1, 1) AndAlso Quot = Mid(val, Len(val)) Then
                        If Quot & Quot <> val Then
                            val = Mid(val, 2, Len(val) - 2)
                        End If
                    End If
                    If field.Name = dataCol(j) Then
                        If "String" = field.FieldType.Name Then
                            field.SetValue(oneData, val)
                        ElseIf "Boolean" = field.FieldType.Name Then
                            ' Any text other than True, in any letter case, gives False; an empty
                            ' cell also gives False.
                            field.SetValue(oneData, CBool(IIf(LCase("True") = LCase(val), True, False)))
                        ElseIf "Int32" = field.FieldType.Name Then
                            ' A leading minus is removed and passed to fc.ToInt as a separate
                            ' flag; for example, -120 passes 120 with isMinus True.
                            Dim isMinus As Boolean = False
                            If "-" = Mid(val, 1, 1) Then
                                isMinus = True
                                val = Mid(val, 2)
                            End If
                            field.SetValue(oneData, fc.ToInt(val, isMinus))
                        ElseIf "DateTime" = field.FieldType.Name Then
                            ' An empty or unparseable date leaves the field at its default instead
                            ' of throwing.
                            If "" <> val AndAlso IsDate(val) Then
                                field.SetValue(oneData, CDate(val))
                            End If
                        ElseIf "String[]" = field.FieldType.Name Then
                            ' Array cells use ^ as the element separator. An empty cell still
                            ' yields one empty element, because Split returns a single empty
                            ' string for empty input.
                            Dim strList() As String = Split(val, "^")
                            If 0 < strList.Length Then
                                Dim workList(strList.Length - 1) As String
                                For ic As Integer = 0 To strList.Length - 1
                                    workList(ic) = strList(ic)
                                Next
                                field.SetValue(oneData, workList)
                            End If
                        ElseIf "Int32[]" = field.FieldType.Name Then
                            ' Uses the same ^ split, with minus handling applied to each element;
                            ' for example, 3^-2 passes 3, then 2 with isMinus True.
                            Dim strList() As String = Split(val, "^")
                            If 0 < strList.Length Then
                                Dim workList(strList.Length - 1) As Integer
                                For ic As Integer = 0 To strList.Length - 1
                                    Dim onestr As String = strList(ic)
                                    Dim isMinus As Boolean = False
                                    If "-" = Mid(onestr, 1, 1) Then
                                        isMinus = True
                                        onestr = Mid(onestr, 2)
                                    End If
                                    workList(ic) = fc.ToInt(onestr, isMinus)
                                Next
                                field.SetValue(oneData, workList)
                            End If
                        End If
                        Exit For
                    End If
                Next
            Next
            'データの一行をリストに追加
            returnList.Add(oneData)
        Next
        Return returnList
    End Function

    ''' <summary>
    ''' A double quote opens a quoted run that ends at the next lone quote. Inside the run a doubled
    ''' quote adds one quote character, and a comma right after the closing quote is consumed as the
    ''' separator. Outside quotes, each comma ends a cell. Trace: 1,"a,b",2 gives 1, a,b and 2.
    ''' </summary>
    Private Shared Function splitCols(ByVal line As String) As List(Of String)
        Dim cols As New List(Of String)
        Dim oneCol As String = ""
        Dim i As Integer
        Dim j As Integer
        Dim Quot As String = ChrW(34)

        For i = 1 To Len(line)
            If Quot = Mid(line, i, 1) Then
                '"文字が見つかれば次の"文字を待つ
                For j = i + 1 To Len(line)
                    If Quot = Mid(line, j, 1) Then
                        If Quot = Mid(line, j + 1, 1) Then
                            j += 1
                        Else
                            i = j
                            If "," = Mid(line, i + 1, 1) Then i += 1
                            Exit For
                        End If
                    End If
                    'データ領域内の場合
                    oneCol &= Mid(line, j, 1)
                Next
                'データ1項目終了
                cols.Add(oneCol)
                oneCol = ""
            Else
                If "," = Mid(line, i, 1) Then
                    'データ１項目終了
                    cols.Add(oneCol)
                    oneCol = ""
                Else
                    'データ領域内の場合
                    oneCol &= Mid(line, i, 1)
                End If
            End If
        Next
        '行末が区切りでない場合
        If 0 < Len(line) AndAlso Quot <> Mid(line, Len(line)) Then
            cols.Add(oneCol)
        End If
        Return cols
    End Function

    ' レコード行が継続中かどうかを判断
    Private Shared Function is行が継続中(ByVal line As String) As Boolean
        ' Pairs each quote with the next one and jumps past it, so the result stays True only when
        ' a quote has no partner. A doubled quote counts as a closed pair, so "a""b" is complete.
        ' By contrast, 1,"abc stays open until a line such as def",2 is appended.
        Dim result As Boolean = False
        Dim i As Integer
        Dim j As Integer
        Dim Quot As String = ChrW(34)

        For i = 1 To Len(line)
            If Quot = Mid(line, i, 1) Then
                result = True 'ここでは継続中フラグは真
                '"文字が見つかれば次の"文字を待つ
                For j = i + 1 To Len(line)
                    If Quot = Mid(line, j, 1) Then
                        '２番目の"文字が見つかったのでペア確定
                        result = False '継続中フラグが偽
                        i = j
                        Exit For
                    End If
                Next
            End If
        Next
        Return result
    End Function

#End Region

#End Region

#Region "Private EXCELファイル作成"

    '***********************************************************************************
    ' 処理名 : フォルダの準備
    '--- 　引数: iInt対象年月
    '--- 　戻値: True:成功 False:失敗 
    '***********************************************************************************
    Public Function do医療請求excelデータ_フォルダ準備(ByVal iInt対象年月 As Integer, ByRef iStr保険種類 As String) As Boolean

        '保存先フォルダがない場合、全体保存フォルダを作成する
        If "" = m原本フォルダPath Then
            ' When still empty, both paths default to the same folder under the EXE path.
            m原本フォルダPath = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(c画面_請求_医療保険請求.m医療_excelフォルダ名)
        End If
        If "" = m格納フォルダPath Then
            m格納フォルダPath = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(c画面_請求_医療保険請求.m医療_excelフォルダ名)
        End If
        '保存先フォルダがない場合、対象期間フォルダを作成する
        m格納フォルダPath = m格納フォルダPath & "\" & iInt対象年月

        ' m格納フォルダPath is extended in place on every call, so a second call without resetting it
        ' nests another level; for example, base\202404 becomes base\202404\202404. False is
        ' returned only when creating the month folder fails.
        If Not fc.fファイル関係.Isフォルダが存在((m格納フォルダPath)) Then
            If Not fc.fファイル関係.フォルダを作成((m格納フォルダPath)) Then
                Return False
            End If
        End If

        Return True

    End Function

    ' 様式第四のExcelファイルの作成 
    Private Sub Print様式第四_2Excel(ByVal iDatalist As List(Of cデータ_医療_保険請求))
        Dim iStr請求者番号 As String = ""
        Dim i帳票 As String = ""

    End Sub
#End Region

End Class
