' Loads billing CSV files, rejects any file with a bad row, groups the rows of the remaining files
' and drives printing of those groups from a list screen. Paths come from the load dialog or, when
' PropRes.IsFC起動, from every *.csv under 起動時データパス. They pass through Csv読み込み (split, strip quotes,
' ErrorCheck per row) and CSVデータToメモリ into ListAllRecord. Every print-button run then regroups
' into ListOfListReocord, rebuilds List様式リストコントロール and the ListView together, and prints every
' group. ListView clicks index List様式リストコントロール by row position, so both must be rebuilt in the
' same order; m共通情報.Is一覧印刷 carries the chosen mode between handlers.
Partial Public Class c請求viewer_メイン画面
    Inherits c画面_基本
    ''' <summary>
    ''' Created in the constructor and handed to Run and Getフォーム_クライアント; every handler works on this
    ''' one instance.
    ''' </summary>
    Private クライアントForm As f請求viewer_メイン画面

    ''' <summary>
    ''' Filter for the highlighted ListView row; a new empty object is made on every print-button
    ''' run and its fields are blanked on deselect.
    ''' </summary>
    Private selected様式リスト As c様式リスト
    ''' <summary>
    ''' -1 means no row is selected; a click on the row with this index deselects it instead of
    ''' selecting it again.
    ''' </summary>
    Private selectedListViewIndex As Integer = -1

    ''' <summary>
    ''' Every row with at least three fields from all accepted files, replaced wholesale on each
    ''' load.
    ''' </summary>
    Private ListAllRecord As New List(Of cRecord)
    ''' <summary>
    ''' Groups built from ListAllRecord; rebuilt on each print-button run and also passed to the
    ''' print settings dialog.
    ''' </summary>
    Private ListOfListReocord As New List(Of cListRecord)()
    ''' <summary>
    ''' One entry per ListView row in the same order, read by the ListView click handler through
    ''' SelectedIndices(0); stays Nothing until make様式リスト first runs.
    ''' </summary>
    Private List様式リストコントロール As List(Of c様式リスト)

#Region "デフォルトメンバー"

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' The screen edits no data object, so Nothing is returned here and IsDataOK accepts every
        ' state.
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

#End Region

    ''' <summary>
    ''' The form is made and registered with Run first, so that Run.クライアントForm is set before
    ''' anything below runs; in FC mode loading and the first print also happen inside this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        'フォームの生成
        クライアントForm = New f請求viewer_メイン画面()

        'Runへの登録
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' In FC mode files come from 起動時データパス, so the load button is hidden and the print settings
        ' button moves up 13 pixels.
        If PropRes.IsFC起動 Then
            With クライアントForm
                .btnデータ読み込み.Visible = False
                With .btn印刷設定
                    .Top = .Top - 13
                End With

                ' Both branches do the same thing: in these certificate modes only form printing
                ' is offered.
                If PropRes.Is様式二_証明書 Or PropRes.Is様式七_証明書 Then
                    .btn一覧印刷.Enabled = False
                ElseIf PropRes.Is様式三_証明書 OrElse PropRes.Is様式四_証明書 OrElse PropRes.Is様式八_証明書 OrElse PropRes.Is様式九_証明書 OrElse PropRes.Is様式六_証明書 Then
                    .btn一覧印刷.Enabled = False
                End If
            End With
        End If
        'listViewの設定
        With クライアントForm.ListView_様式
            ' Details view with full-row select lets a click anywhere on a row select it, which
            ' the click handler relies on through SelectedIndices(0).
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .HeaderStyle = ColumnHeaderStyle.Nonclickable
        End With

        AddHandler_Event()

        If PropRes.IsFC起動 Then
            ' The print handler is called directly with a button as sender, and that button's Name
            ' picks form or list printing; certificate modes always use form printing, other modes
            ' follow PropRes.Is起動時_一覧印刷.
            CSVデータToメモリ(Csv読み込み(FC起動時_ファイル読み込み()))

            If PropRes.Is様式二_証明書 Or PropRes.Is様式七_証明書 Then
                クライアントForm_btn様式印刷Click(クライアントForm.btn様式印刷, Nothing)
            ElseIf PropRes.Is様式三_証明書 OrElse PropRes.Is様式四_証明書 OrElse PropRes.Is様式六_証明書 OrElse PropRes.Is様式八_証明書 OrElse PropRes.Is様式九_証明書 Then
                クライアントForm_btn様式印刷Click(クライアントForm.btn様式印刷, Nothing)
            Else
                If PropRes.Is起動時_一覧印刷 Then
                    クライアントForm_btn様式印刷Click(クライアントForm.btn一覧印刷, Nothing)
                Else
                    クライアントForm_btn様式印刷Click(クライアントForm.btn様式印刷, Nothing)
                End If
            End If
        End If

    End Sub

    Private Sub AddHandler_Event()
        'アプリケーションのメインのイベントハンドラを登録
        AddHandler クライアントForm.Load, AddressOf クライアントForm_Myプログラム開始

        AddHandler クライアントForm.btnデータ読み込み.Click, AddressOf クライアントForm_btnデータ読み込みClick
        AddHandler クライアントForm.btn様式印刷.Click, AddressOf クライアントForm_btn様式印刷Click
        ' Both print buttons share one handler, which tells them apart by the sender's Name.
        AddHandler クライアントForm.btn一覧印刷.Click, AddressOf クライアントForm_btn様式印刷Click
        AddHandler クライアントForm.ListView_様式.Click, AddressOf クライアントForm_ListView_様式Click

        AddHandler クライアントForm.btn印刷設定.Click, AddressOf クライアントForm_btn印刷設定Click


    End Sub


    ''' <summary>
    ''' Shows the print settings dialog over the current groups; on OK the print path is rerun in
    ''' whatever mode m共通情報.Is一覧印刷 then holds.
    ''' </summary>
    Private Sub クライアントForm_btn印刷設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dlg印刷設定form As New Dlg印刷設定
        dlg印刷設定form.ListRecord = Me.ListOfListReocord
        dlg印刷設定form.ShowDialog(Run.メインフレームForm)
        If (dlg印刷設定form.IsOk) Then
            If m共通情報.Is一覧印刷 Then
                クライアントForm_btn様式印刷Click(クライアントForm.btn一覧印刷, Nothing)
            Else
                クライアントForm_btn様式印刷Click(クライアントForm.btn様式印刷, Nothing)
            End If
        End If
        ' Disposed only after IsOk has been read, because the dialog is shown modally and its
        ' result is still needed.
        dlg印刷設定form.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the load dialog modally; on OK its file list is read and loaded, then a second dialog
    ''' picks form or list printing.
    ''' </summary>
    Private Sub クライアントForm_btnデータ読み込みClick(ByVal sender As Object, ByVal e As System.EventArgs)
        'データ読み込み
        Dim f As New c請求viewer_データ読み込み()
        f.Getフォーム_クライアント.ShowDialog(Run.メインフレームForm)
        If f.IsOk Then
            CSVデータToメモリ(Csv読み込み(f.List_CSVファイルリスト))
            Dim dllg様式or一覧 As New Dlg様式or一覧
            dllg様式or一覧.ShowDialog(Run.メインフレームForm)
            ' The choice is turned into the button passed as sender, since the print handler reads
            ' the mode from the button's Name.
            If dllg様式or一覧.IsClick一覧 Then
                クライアントForm_btn様式印刷Click(クライアントForm.btn一覧印刷, Nothing)
            Else
                クライアントForm_btn様式印刷Click(クライアントForm.btn様式印刷, Nothing)
            End If
            dllg様式or一覧.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' sender must be a Button, because CType throws for any other type; the name "btn様式印刷" selects
    ''' form printing and any other button selects list printing.
    ''' </summary>
    Private Sub クライアントForm_btn様式印刷Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn様式 As Button = CType(sender, Button)

        ' A fresh selection object and index -1 make sure a row filter from before the regroup is
        ' not carried over.
        Me.selected様式リスト = New c様式リスト()
        Me.selectedListViewIndex = -1

        ' The pressed button turns blue and the other black, so the screen shows which mode is
        ' active.
        btn様式.ForeColor = Color.Blue
        If btn様式.Name = "btn様式印刷" Then
            クライアントForm.btn一覧印刷.ForeColor = Color.Black
            m共通情報.Is一覧印刷 = False
        Else
            クライアントForm.btn様式印刷.ForeColor = Color.Black
            ' The 医療分 flag is reset first and set only when the database name contains one of the
            ' three substrings and the dialog did not pick the conventional list; for any other
            ' database it stays False.
            m共通情報.Is一覧印刷_医療分 = False
            If 0 < InStr(PropRes.SQL_DbName, "老健") OrElse 0 < InStr(PropRes.SQL_DbName, "特養") OrElse 0 < InStr(PropRes.SQL_DbName, "小特") Then
                Dim dlg様式or一覧 As New dlg一覧印刷選択
                With dlg様式or一覧
                    .ShowDialog()
                    If .Is選択_従来の一覧印刷 Then
                    Else
                        m共通情報.Is一覧印刷_医療分 = True
                    End If

                End With
            End If
            m共通情報.Is一覧印刷 = True
        End If

        ' Regrouping from all records is needed on every run because list mode drops the 7111
        ' groups while form mode keeps them; the grouping, the row list and the print must run in
        ' this order.
        Me.ListOfListReocord = makeListFromAllRecored(Me.ListAllRecord, m共通情報.Is一覧印刷)
        make様式リスト()
        メモリTo印刷(Nothing)

        ' No row is selected after a regroup, so every highlight is cleared.
        With クライアントForm.ListView_様式
            For Each item As ListViewItem In .Items
                item.BackColor = Color.White
            Next
        End With
    End Sub

    ''' <summary>
    ''' Toggles the row filter: a new row highlights orange and prints only that row's data, while
    ''' the same row again clears the filter and prints everything.
    ''' </summary>
    Private Sub クライアントForm_ListView_様式Click(ByVal sender As Object, ByVal e As System.EventArgs)

        With クライアントForm.ListView_様式

            For Each item As ListViewItem In .Items
                item.BackColor = Color.White
            Next
            ' With no sender the cleared filter object itself is passed on, whereas deselecting
            ' below passes Nothing.
            If sender Is Nothing Then
                With Me.selected様式リスト
                    .事業所番号 = ""
                    .様式番号 = ""
                    .年月 = ""
                    .件数 = 0
                    .交換情報識別番号 = ""
                End With
                メモリTo印刷(Me.selected様式リスト)
            Else
                If Me.selectedListViewIndex = .SelectedIndices(0) Then
                    With Me.selected様式リスト
                        .事業所番号 = ""
                        .様式番号 = ""
                        .年月 = ""
                        .件数 = 0
                        .交換情報識別番号 = ""
                    End With
                    Me.selectedListViewIndex = -1
                    メモリTo印刷(Nothing)
                Else
                    ' The keys come from List様式リストコントロール at the same index, and the count comes
                    ' from the ListView's fourth column.
                    Me.selectedListViewIndex = .SelectedIndices(0)

                    Me.selected様式リスト.事業所番号 = Me.List様式リストコントロール(Me.selectedListViewIndex).事業所番号
                    Me.selected様式リスト.様式番号 = Me.List様式リストコントロール(Me.selectedListViewIndex).様式番号
                    Me.selected様式リスト.年月 = Me.List様式リストコントロール(Me.selectedListViewIndex).年月
                    ' make様式リスト writes "" for a zero count, so empty text maps back to 0; text
                    ' "12" gives 12.
                    If "" <> .SelectedItems(0).SubItems(3).Text Then
                        Me.selected様式リスト.件数 = CInt(.SelectedItems(0).SubItems(3).Text)
                    Else
                        Me.selected様式リスト.件数 = 0
                    End If
                    Me.selected様式リスト.交換情報識別番号 = Me.List様式リストコントロール(Me.selectedListViewIndex).交換情報識別番号
                    .SelectedItems(0).BackColor = Color.Orange
                    メモリTo印刷(Me.selected様式リスト)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns full paths of all *.csv files under 起動時データパス, subfolders included, in the order
    ''' GetFiles returns them.
    ''' </summary>
    Private Function FC起動時_ファイル読み込み() As List(Of String)

        Dim List起動時Csv As New List(Of String)

        Dim di As New System.IO.DirectoryInfo(m共通情報.起動時データパス)
        Dim files As New List(Of System.IO.FileInfo)()
        Dim listOfFiles As New List(Of String)()

        files.Clear()
        files.AddRange(di.GetFiles("*.csv", System.IO.SearchOption.AllDirectories))
        For Each file As System.IO.FileInfo In files
            List起動時Csv.Add(file.FullName)
        Next

        Return List起動時Csv


    End Function

    ''' <summary>
    ''' Returns one list of split rows per accepted file, in input order. A file with any row error
    ''' is left out whole, and all of its messages are shown in one MsgBox.
    ''' </summary>
    Private Function Csv読み込み(ByVal p_csvFilesList As List(Of String)) As List(Of List(Of String()))

        Dim List_ReadOneCsvFile_List As New List(Of List(Of String()))
        Dim errorMsg As String

        ' Declared outside the file loop, so the first row of a file is checked against the last
        ' row of the previous file.
        Dim PrevLine(0) As String
        For Each csvFileName As String In p_csvFilesList
            '// CSV ファイルを読み込む
            Dim OneCsvFile_List As New List(Of String())
            Dim ErrorMsgList As New List(Of String)

            ' The reader is opened before Try, and the Finally block closes it even when reading
            ' or checking throws.
            Dim f As New System.IO.StreamReader(csvFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Try
            Dim line As String = f.ReadLine()
            Dim OneGyoValues() As String
            Dim i As Integer
            Dim gyo As Integer
            Dim AllErrorMsg As String
            ' One-based row number used in error messages.
            gyo = 1
            AllErrorMsg = ""
            ' 末尾まで繰り返す
            While Not IsNothing(line)
                ' // カンマで分割して配列に格納する
                OneGyoValues = line.Split(","c)
                ' Quotes are removed after splitting on every comma, so a quoted value that
                ' contains a comma ends up as two fields.
                For i = 0 To UBound(OneGyoValues)
                    If 0 <> InStr(OneGyoValues(i), """") Then
                        OneGyoValues(i) = OneGyoValues(i).Replace("""", "")
                    End If
                Next
                OneCsvFile_List.Add(OneGyoValues)
                line = f.ReadLine()
                errorMsg = Me.ErrorCheck(csvFileName, OneGyoValues, PrevLine, gyo)
                gyo = gyo + 1
                If "" <> errorMsg Then
                    ErrorMsgList.Add(errorMsg)
                End If
                PrevLine = OneGyoValues
            End While
            If 0 <> ErrorMsgList.Count Then
                For Each msg As String In ErrorMsgList
                    ' Each message is wrapped in vbCr on both sides, so messages are separated by
                    ' blank lines in the box.
                    AllErrorMsg = AllErrorMsg + vbCr + msg + vbCr
                Next
                MsgBox("エラーが見つかったので、このcsvファイルは読み込みません。" + vbCr + csvFileName + vbCr + AllErrorMsg)
            Else
                List_ReadOneCsvFile_List.Add(OneCsvFile_List)
            End If
            Finally
            f.Close()
            End Try
        Next

        ' ここから　古いファイルの抹消   

        Dim di As New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath + "\csvfiles")
        ' After reading, the csvfiles folder beside the program is created if missing and then
        ' emptied, whatever the source of the files.
        If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath + "\csvfiles") Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\csvfiles")
        End If

        Dim files As New List(Of System.IO.FileInfo)()
        files.AddRange(di.GetFiles("*", System.IO.SearchOption.AllDirectories))
        ' Files are deleted first because the non-recursive DirectoryInfo.Delete only removes
        ' empty folders; a top-level folder that still holds a subfolder makes it throw.
        For Each file As System.IO.FileInfo In files
            file.Delete()
        Next
        Dim folder As System.IO.DirectoryInfo
        Dim folderDirectoryInfoArray As System.IO.DirectoryInfo() = di.GetDirectories()
        For Each folder In folderDirectoryInfoArray 'フォルダをすべて削除する
            folder.Delete()
        Next

        Return List_ReadOneCsvFile_List

    End Function

    ''' <summary>
    ''' Replaces ListAllRecord with the records of all given files.
    ''' </summary>
    Private Sub CSVデータToメモリ(ByVal p_csvDataList As List(Of List(Of String())))
        Me.ListAllRecord = New List(Of cRecord)
        For Each OneCsvFileData As List(Of String()) In p_csvDataList
            Dim 提出年月 As String = ""
            If 0 < OneCsvFileData.Count Then
                ' ReDim Preserve makes a new 12-element array for the local only, so the stored
                ' row is untouched; when the first row is short, field 10 reads as Nothing instead
                ' of failing, and an empty file leaves 提出年月 as "".
                Dim 一行目 As String() = OneCsvFileData(0)
                ReDim Preserve 一行目(11)
                提出年月 = 一行目(10)
            End If
            For Each OneGyo As String() In OneCsvFileData
                ' A row such as "3,5" has UBound 1 and is skipped, while a row with three or more
                ' fields becomes a record.
                If 2 > UBound(OneGyo) Then 'レコード種別がない行から除く
                    Continue For
                End If
                Dim OneRecord As New cRecord()
                OneRecord.SetRecord(OneGyo)
                ' Every record of a file gets the submission month from that file's first row.
                OneRecord.提出年月 = 提出年月
                Me.ListAllRecord.Add(OneRecord)
            Next
        Next
    End Sub

    ''' <summary>
    ''' 全レコードからcListRecord群を作る 
    ''' </summary>
    Public Function makeListFromAllRecored(ByVal iAllrecord As List(Of cRecord), ByVal iIs一覧印刷 As Boolean) As List(Of cListRecord)
        ' Records with an empty 交換情報識別番号 are skipped. A record is added to every existing group
        ' that ComparClass matches, since the loop does not stop at the first match, and it starts
        ' a new group only when none matches.
        Dim newList As New List(Of cListRecord)()

        For Each rcd As cRecord In iAllrecord
            If rcd._交換情報識別番号 <> "" Then
                'すでにあるListRecordに属するか調べる
                Dim isNotExist As Boolean = True
                For Each lrcd As cListRecord In newList
                    If cListRecord.ComparClass(lrcd, rcd) Then
                        lrcd._MyListOfRecord.Add(rcd)
                        isNotExist = False
                    End If
                Next
                '          すでにあるListRecordに属さない場合   新しいListRecordを作る
                If isNotExist Then
                    Dim lrcd As New cListRecord(rcd)
                    ' In list mode a group whose ID gives Val 7111 is not added; for example,
                    ' "7111" is dropped with iIs一覧印刷 True and kept with False.
                    If Not (iIs一覧印刷 And Val(lrcd.交換情報識別番号) = 7111) Then newList.Add(lrcd)
                End If
            End If
        Next

        Return newList

    End Function

    ''' <summary>
    ''' Each group appends its rows to List様式リストコントロール, and the ListView is rebuilt from that list
    ''' in the same order, which the click handler's index lookup depends on.
    ''' </summary>
    Private Sub make様式リスト()
        Me.List様式リストコントロール = New List(Of c様式リスト)()
        For Each ListRcd As cListRecord In Me.ListOfListReocord
            ListRcd.MakeSelectList(Me.List様式リストコントロール)
        Next
        Dim Index As Integer
        With クライアントForm.ListView_様式
            .Columns.Clear()
            .Columns.Add("事業所番号", 95, HorizontalAlignment.Center)
            .Columns.Add("様式", 80, HorizontalAlignment.Center)
            .Columns.Add("年月", 60, HorizontalAlignment.Center)
            .Columns.Add("人数", 45, HorizontalAlignment.Center)
            .Items.Clear()
            For Each clist As c様式リスト In Me.List様式リストコントロール
                ' Index is both the new item's position, since Items was just cleared, and its
                ' image index.
                .Items.Add(clist.事業所番号, Index)
                .Items(Index).SubItems.Add(clist.様式番号)
                .Items(Index).SubItems.Add(clist.年月_表示用)
                ' A zero count is shown as "", which the click handler turns back into 0.
                If 0 <> clist.件数 Then
                    .Items(Index).SubItems.Add(CStr(clist.件数))
                Else
                    .Items(Index).SubItems.Add("")
                End If
                ' This fifth subitem has no column header, so Details view does not show it.
                .Items(Index).SubItems.Add(clist.交換情報識別番号)
                Index = Index + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Print data and the 利用者 list are reset before printing so results do not pile up across runs;
    ''' each group prints under the filter, where Nothing means no filter, and then the preview is
    ''' closed and the print form and 利用者 list are renewed.
    ''' </summary>
    Private Sub メモリTo印刷(ByVal SelecteedListData As c様式リスト)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        fc.cカーソル関係.WaitCursor(Nothing)

        m共通情報.mRiyosyaList.Clear()
        For Each mSelectedRecordList As cListRecord In Me.ListOfListReocord
            mSelectedRecordList.Print(SelecteedListData)
        Next
        fc.cカーソル関係.DefaultCursor(Nothing)
        Run.印刷プレビューForm.Close()
        Run.印刷FormRenew()
        Run.RenewRiyosyaList(m共通情報.mRiyosyaList, True)
    End Sub

    ''' <summary>
    ''' Returns "" for a good row, otherwise one message. Field 0 picks control ("1"), data ("2") or
    ''' end ("3") checks, and a row with fewer than two fields is rejected.
    ''' </summary>
    Private Function ErrorCheck(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        If 2 <= NowLine.Length Then
            Select Case NowLine(0)
                Case "1"
                    ReturnError = CtlRecordCheck(FileName, NowLine, PrevLine, GyoNo)
                Case "2"
                    ' Val turns the exchange ID text into a number, so "7111" and " 7111" land in
                    ' the same Case.
                    ' Short rows are padded in a local copy so that missing fields read as empty.
                    If 6 > NowLine.Length Then ReDim Preserve NowLine(5)
                    Dim dis交換情報 As Double = Val(NowLine(2))
                    Select Case dis交換情報
                        Case 7111
                            ReturnError = 様式第一Check(FileName, NowLine, PrevLine, GyoNo)
                        Case 7121
                            ReturnError = 様式第一Check(FileName, NowLine, PrevLine, GyoNo)
                        Case 7131, 7132, 7143, 7144, 7155, 7156, _
                                7171, 7172, 7173, 7174, 7175, 7176, _
                                     7177, 7183, 7194, 7195
                            ReturnError = 様式第二Check(FileName, NowLine, PrevLine, GyoNo)
                        Case 8124, 8122
                            ' The date checks compare strings, which works for equal-length digit
                            ' strings: "200603" < "200604" gives an error, while "200604" and
                            ' "200712" pass; these IDs read the date from field 5, and 8211 and
                            ' 8222 read it from field 3.
                            If "200604" > NowLine(5) Then
                                ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
                            End If
                        Case 8125, 8123
                            If "200604" > NowLine(5) Then
                                ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
                            End If
                        Case 8211
                            If "200604" > NowLine(3) Then
                                ' Unlike the other cases, this message carries no row number.
                                ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName
                            End If
                        Case 8222
                            If "200604" > NowLine(3) Then
                                ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
                            End If
                        ' Val stops at the first letter, so "71A1" and "71A2" both become 71, and
                        ' a row whose ID text is one of them arrives here through the Val above;
                        ' every ID in this case is rejected outright.
                        Case 8121, 7141, 7151, 7161, 7162, 7181, 7191, Val("71A1"), _
                                7142, 7151, 7163, 7182, 7192, Val("71A2")
                            ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
                        Case Else
                            ' Any other ID is rejected with item 3, including text that Val reads
                            ' as 0, such as "".
                            ReturnError = "交換情報識別番号が設定されていません。" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo) + "項番：" + CStr(3)
                    End Select
                Case "3"
                    ReturnError = EndRecordCheck(FileName, NowLine, PrevLine, GyoNo)
                Case Else
                    ReturnError = "レコード種別が判別できません。" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo) + "項番：" + CStr(1)
            End Select
        Else
            ReturnError = "項目が少なすぎます。" + FileName + CStr(GyoNo)
        End If
        Return ReturnError
    End Function

    ''' <summary>
    ''' A control record must have exactly 12 fields; with 11 fields the "too few" message reports
    ''' 11 as the item number.
    ''' </summary>
    Private Function CtlRecordCheck(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        If 12 > NowLine.Length Then
            ReturnError = "コントロールレコードの項目が少なすぎます" + vbCr + FileName + vbCr + "項番：" + CStr(NowLine.Length)
        ElseIf 12 < NowLine.Length Then
            ReturnError = "コントロールレコードの項目が多すぎます" + vbCr + FileName + vbCr + "項番：" + CStr(NowLine.Length)
        End If
        Return ReturnError
    End Function

    Private Function EndRecordCheck(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' ErrorCheck only gets here with at least two fields, so index 1 exists.
        If "" = NowLine(1) Then
            ReturnError = "エンドレコードにレコード番号がありません。" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
        End If
        Return ReturnError
    End Function

    Private Function 様式第一Check(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' A missing field is padded as Nothing, which VB compares as "", and "" sorts below
        ' "200604", so such a row is rejected.
        If "200604" > NowLine(3) Then
            ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
        End If
        Return ReturnError
    End Function

    Private Function 様式第二Check(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' Field 3 picks the subtype; "11" is accepted with no check, and an unknown subtype is
        ' reported against item 4.
        Select Case NowLine(3)
            Case "01"
                ReturnError = 様式第二_基本Check(FileName, NowLine, PrevLine, GyoNo)
            Case "02"
                ReturnError = 様式第二_明細Check(FileName, NowLine, PrevLine, GyoNo)
            Case "03", "13"
                ReturnError = 様式第二_明細Check(FileName, NowLine, PrevLine, GyoNo)
            Case "10"
                ReturnError = 様式第二_集計Check(FileName, NowLine, PrevLine, GyoNo)
            Case "11"
            Case "12"
                ReturnError = 様式第二_社会福祉Check(FileName, NowLine, PrevLine, GyoNo)
            Case "04"
                ReturnError = 様式第二_明細Check(FileName, NowLine, PrevLine, GyoNo)
            Case Else
                ReturnError = "レコード種別番号が見つかりません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo) + "項番：" + CStr(4)
        End Select
        Return ReturnError
    End Function

    Private Function 様式第二_基本Check(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' Field 4 is within the six fields ErrorCheck pads to, so a short row reads it as empty
        ' and fails the date check.
        If "200604" > NowLine(4) Then
            ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
        End If
        Return ReturnError
    End Function

    Private Function 様式第二_明細Check(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' Used for subtypes "02", "03", "13" and "04"; the test is the same as the basic record's.
        If "200604" > NowLine(4) Then
            ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
        End If
        Return ReturnError
    End Function

    Private Function 様式第二_集計Check(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' Same field 4 date test, for subtype "10".
        If "200604" > NowLine(4) Then
            ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
        End If
        Return ReturnError
    End Function

    Private Function 様式第二_社会福祉Check(ByVal FileName As String, ByVal NowLine() As String, ByVal PrevLine() As String, ByVal GyoNo As Integer) As String
        Dim ReturnError As String = ""
        ' Same field 4 date test, for subtype "12".
        If "200604" > NowLine(4) Then
            ReturnError = "2006年3月以前のデータは再生できません" + vbCr + FileName + vbCr + "行番号：" + CStr(GyoNo)
        End If
        Return ReturnError
    End Function
End Class
