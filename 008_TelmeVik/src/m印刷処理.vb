' Holds the shared state and helpers for printing pages built from c印刷_Cell lists through a
' PrintDocument. It also has routines that split multi-line table rows (c複数行) into pages, and
' routines that mask, wrap or decorate text before printing. InitPrintInfo must run first so that
' PrintableSize holds the page offset that every cell is shifted by. The caller fills
' PrintDataListOfList with one cell list per page. Each PrintPage event then goes PrintMain →
' ExecPrintPage → PrintCellAll → printCell, and PrintCurPageNo, PrintAll and IsPrintCancel decide
' across events whether another page follows. Images met while drawing are kept in
' mImagePrintingList until 印刷データの後始末 disposes them after the job.
Imports VB = Microsoft.VisualBasic

Public Module m印刷処理

    ''
    ' 印刷用 public変数
    ''
    Public PrintableSize As Rectangle ' 印刷可能サイズ 単位インチ! By f_set印刷可能サイズ_For印刷

    Private mMarginLeft As Integer ' 余白の左幅 Set item of System.Drawing.Graphics.PageUnitの単位である。
    Private mMarginTop As Integer ' 余白の上幅 Set item of System.Drawing.Graphics.PageUnitの単位である。

    Private mCaptureDrawingWidth As Integer  ' 印刷対象サイズ（グラフ部分）幅（単位:ミリ）
    Private mCaptureDrawingHeight As Integer ' 印刷対象サイズ（グラフ部分）高さ（単位:ミリ）

    Public PrintDirection As en.印刷_方向
    Public HardCopyImage As Bitmap

    ' 印刷用のオブジェクト
    Private mImagePrintingList As New List(Of c印刷_Imageデータ)
    ''' <summary>
    ''' The outer index is the page number minus one, because ExecPrintPage reads Item(PageNo - 1).
    ''' PrintMain compares its Count with PrintCurPageNo to decide whether more pages follow.
    ''' Convert印刷CellsToActiveReports clears it and sets it to Nothing, so it has to be filled again
    ''' before the next print run.
    ''' </summary>
    Public PrintDataListOfList As List(Of List(Of c印刷_Cell)) ' 印刷対象データリスト

    ''' <summary>
    ''' PrintMain overwrites this from the PrintController at the start of every page, so any value
    ''' set beforehand is replaced. ExecPrintPage reads it to decide whether the margin area is
    ''' painted before the cells are drawn.
    ''' </summary>
    Public IsPreview As Boolean = False
    ''' <summary>
    ''' ExecPrintPage sets this to True at the start of a page and back to False at its end.
    ''' </summary>
    Public IsPrinting As Boolean = False ' 印刷中ならTrue
    ''' <summary>
    ''' PrintMain reads this after each page. Once it is True, HasMorePages is set to False, so the
    ''' job ends after the page just drawn.
    ''' </summary>
    Public IsPrintCancel As Boolean = False ' 印刷中に印刷キャンセルする時はTrue
    Public IsA3 As Boolean = False ' A3かそれ以外かの判定フラグ
    ''' <summary>
    ''' When printing for real rather than previewing and this is False, PrintMain stops after one
    ''' page and does not advance PrintCurPageNo. Preview walks the whole page list whatever this
    ''' holds.
    ''' </summary>
    Public PrintAll As Boolean = False    ' 全件印刷（プレビュー）ならTrue

    ''PrintCurPageNo プレビューの時に使う印刷対象ページ
    Public PrintCurPageNo As Integer = 0    '' 現在のページ

    ''
    ' 完了処理
    ''
    Public Sub 印刷データの後始末()
        ' Entries whose IsDispose禁止 flag is set are left undisposed here; every other registered
        ' image is disposed. The list is then emptied, so the next AddImagePrintingList call
        ' starts again at index 0. Any img_savedIndex kept in a cell from before this call no
        ' longer refers to the same image, so call this only after the last page has been drawn.
        If 0 < mImagePrintingList.Count Then
            For Each iImg As c印刷_Imageデータ In mImagePrintingList
                If Not iImg.IsDispose禁止 Then
                    Call iImg.ImageData.Dispose()
                End If
            Next
            Call mImagePrintingList.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Searches the list from index 0 for an entry that Equals the given image and returns its
    ''' position if found. Otherwise it wraps the image and flag f in a new c印刷_Imageデータ, appends it
    ''' and returns the new last index (Count - 1). PrintCellAll stores the returned index in
    ''' img_savedIndex and later uses it to fetch ImageData for DrawImage.
    ''' </summary>
    Public Function AddImagePrintingList(ByVal i As Image, ByVal f As Boolean) As Integer
        Dim i1 As Integer
        Dim i2 As Boolean = False
        Dim i0 As Integer = 0

        For i1 = i0 To (mImagePrintingList.Count - 1)
            If mImagePrintingList(i1).Equals(i) Then
                Return i1
            End If
        Next

        Dim o As New c印刷_Imageデータ(i, f)
        mImagePrintingList.Add(o)
        Return (mImagePrintingList.Count - 1)
    End Function

    ''' <summary>
    ''' Splits rows into pages. Each element of GyoList is one row, given as a list of c複数行 columns
    ''' whose height is taken from the first column's 行数. ページ内描画可能行数 is the number of lines left on
    ''' the current page and Over1pageGyosu is the capacity of each following page. The result is a
    ''' list of pages, each page a list of rows. Line arrays are read from index 0 up to 行数, so
    ''' every column needs at least that many 見出し and 本文 entries.
    ''' </summary>
    Public Function ChangePageList(ByVal GyoList As List(Of List(Of c複数行)), ByVal ページ内描画可能行数 As Integer, ByVal Over1pageGyosu As Integer, Optional ByVal Is空ページチェックする As Boolean = True) As List(Of List(Of List(Of c複数行)))
        '' 印刷_印刷専用(,フリーFax,インポート一覧等の改ページ対象のリストから改ページを行う。
        Dim i, i1, i2, 最大行数, i3, i4 As Integer
        i3 = 0 : i4 = 0 : Dim ページ = New List(Of List(Of List(Of c複数行)))
        Dim ページ内 = New List(Of List(Of c複数行)) : Dim ページ内行 = New List(Of c複数行)
        Dim one行 As New c複数行

        ' Each pass either appends the whole row to the open page or cuts the row into pieces. The
        ' first piece closes the current page, whole middle pieces each fill a page of their own,
        ' and the last piece opens a new page.
        For Each 行デ As List(Of c複数行) In GyoList
            i4 += 1
            最大行数 = 行デ(0).行数
            Debug.Print("行番号：" & i4 & "　最大行数:" & 最大行数 & "  ページ内描画可能行数:" & ページ内描画可能行数)

            If 最大行数 >= ページ内描画可能行数 Then '' ページからあふれるときは現在のページを一覧に追加する。 
                ' i3 is the first source line not yet copied. The first piece takes indexes 0
                ' through ページ内描画可能行数, so copying resumes one line after that.
                i3 = 0 : i3 = ページ内描画可能行数 + 1
                If i3 <> 0 Then
                    For Each oneGyo As c複数行 In 行デ
                        one行 = New c複数行

                        ' The first piece keeps the source's own indexes, slot 0 included, so it
                        ' reads like the row cut short at the page end.
                        For i1 = 0 To ページ内描画可能行数
                            ReDim Preserve one行.見出し(i1), one行.本文(i1)
                            one行.見出し(i1) = oneGyo.見出し(i1)
                            one行.本文(i1) = oneGyo.本文(i1)
                            one行.強調表示 = oneGyo.強調表示
                            one行.データ通しNo = oneGyo.データ通しNo
                        Next
                        ページ内行.Add(one行)
                    Next
                    ページ内.Add(ページ内行)
                End If
                Debug.Print("行番号：" & i4 & "　保存　ページ内描画可能行数:" & 0 & "～" & ページ内描画可能行数)

                Debug.Print("行番号：" & i4 & "　ページ追加")
                ページ.Add(ページ内)

                ページ内 = New List(Of List(Of c複数行))
                Debug.Print("行番号：" & i4 & "　ページ内リストクリア:ページあふれ")
                ページ内行 = New List(Of c複数行)
                ' i is the count of lines still to place. From here on, the remaining space is
                ' measured against the full capacity of a fresh page.
                i = 最大行数 - ページ内描画可能行数 : ページ内描画可能行数 = Over1pageGyosu
                Do Until i <= (ページ内描画可能行数)
                    Debug.Print("行番号：" & i4 & "　【LOOPイン】 はみ出し行数:" & i & " ページ内描画可能行数:" & ページ内描画可能行数)
                    For Each oneGyo As c複数行 In 行デ
                        one行 = New c複数行

                        ' Continuation pieces are written from index 1 upward and leave slot 0 as
                        ' Nothing, matching the convention that lines start at 1.
                        For i1 = 0 To (ページ内描画可能行数 - 1)

                            ReDim Preserve one行.見出し(i1 + 1), one行.本文(i1 + 1)
                            one行.見出し(i1 + 1) = oneGyo.見出し(i3 + i1)
                            one行.本文(i1 + 1) = oneGyo.本文(i3 + i1)
                            one行.強調表示 = oneGyo.強調表示
                            one行.データ通しNo = oneGyo.データ通しNo
                        Next
                        ページ内行.Add(one行)
                    Next
                    ページ内.Add(ページ内行)
                    Debug.Print("行番号：" & i4 & "　保存　Last行数:" & i3 & "～" & (i3 + i1))
                    i3 = i3 + ページ内描画可能行数 : i = i - ページ内描画可能行数
                    Debug.Print("行番号：" & i4 & "　はみ出し行数:" & i)
                    Debug.Print("行番号：" & i4 & "　ページ追加")
                    ページ.Add(ページ内)
                    If i <= (ページ内描画可能行数) Then
                        Debug.Print("行番号：" & i4 & "　ページ内リストクリア:１行でページはみ出しした場合")
                    End If
                    ページ内 = New List(Of List(Of c複数行))
                    ページ内行 = New List(Of c複数行)
                Loop
                ' The tail piece goes on the new open page, which is only added to ページ when a
                ' later row overflows or the loop ends. Later rows can therefore still join it.
                If i <> 0 Then
                    For Each oneGyo As c複数行 In 行デ
                        one行 = New c複数行

                        For i1 = 0 To i - 1

                            ReDim Preserve one行.見出し(i1 + 1), one行.本文(i1 + 1)
                            one行.見出し(i1 + 1) = oneGyo.見出し(i3 + i1)
                            one行.本文(i1 + 1) = oneGyo.本文(i3 + i1)
                            one行.強調表示 = oneGyo.強調表示
                            one行.データ通しNo = oneGyo.データ通しNo
                        Next
                        ページ内行.Add(one行)
                    Next
                    ページ内.Add(ページ内行) : ページ内行 = New List(Of c複数行)
                    Debug.Print("行番号：" & i4 & "　保存　はみ出し行数:" & i & "　Last行数:" & i3 & "～" & (i3 + i1))
                Else
                End If
                ページ内描画可能行数 = ページ内描画可能行数 - i
            Else
                Debug.Print("行番号：" & i4 & "　保存")
                ページ内.Add(行デ)
                ページ内描画可能行数 = ページ内描画可能行数 - 最大行数

            End If
        Next

        ページ.Add(ページ内)
        ' When requested, pages with no rows are dropped. An empty GyoList then yields an empty
        ' list; without the check it yields a single empty page.
        If Is空ページチェックする Then '' ページあふれの時
            Dim dummyPage = New List(Of List(Of List(Of c複数行)))
            For Each ページ内2 As List(Of List(Of c複数行)) In ページ
                '' ページ内のリストの項目が１件以上存在する時、ページに追加する。
                If 0 <> ページ内2.Count Then
                    dummyPage.Add(ページ内2)
                End If
            Next
            Return dummyPage
        Else
            Return ページ
        End If
    End Function

    ''' <summary>
    ''' Same page splitting as ChangePageList, but headings are handled differently. Every piece of
    ''' a row gets the heading array of the row's first column, resized to the piece's length.
    ''' Headings therefore start again from their first line on each piece, while body lines
    ''' continue from where the previous piece stopped. Only 本文 is copied line by line.
    ''' </summary>
    Public Function ChangePageList_訪問看護計画書専用(ByVal GyoList As List(Of List(Of c複数行)), ByVal ページ内描画可能行数 As Integer, ByVal Over1pageGyosu As Integer, Optional ByVal Is空ページチェックする As Boolean = True) As List(Of List(Of List(Of c複数行)))
        '' 　現印字位置の実績-生活リハビリ改善の項目が無く期間区分のみの時は１ページ内描画可能行数にて対応する。
        Dim i, i1, i2, i5, 最大行数, i3, i4 As Integer
        i3 = 0 : i4 = 0 : Dim ページ = New List(Of List(Of List(Of c複数行)))
        Dim ページ内 = New List(Of List(Of c複数行)) : Dim ページ内行 = New List(Of c複数行)
        Dim one行 As New c複数行
        Dim 見出しs As New List(Of String())
        ' 見出しs gets one entry per row, in GyoList order. A Nothing heading becomes {""}, so the
        ' later index 見出しs(i5) is never Nothing. The list is filled only when GyoList and its
        ' first row hold data.
        If (Not (GyoList Is Nothing)) AndAlso (0 < GyoList.Count) AndAlso (Not (GyoList(0) Is Nothing)) AndAlso (0 < GyoList(0).Count) Then
            For Each 行デ As List(Of c複数行) In GyoList
                Dim 見出し() As String = 行デ(0).見出し
                If 見出し Is Nothing Then
                    見出し = New String() {""}
                End If
                見出しs.Add(見出し)
            Next
        End If
        i5 = -1
        For Each 行デ As List(Of c複数行) In GyoList

            i5 += 1
            i4 += 1
            最大行数 = 行デ(0).行数
            Debug.Print("行番号：" & i4 & "　最大行数:" & 最大行数 & "  ページ内描画可能行数:" & ページ内描画可能行数)

            If 最大行数 >= ページ内描画可能行数 Then '' ページからあふれるときは現在のページを一覧に追加する。 
                i3 = 0 : i3 = ページ内描画可能行数 + 1
                If i3 <> 0 Then
                    For Each oneGyo As c複数行 In 行デ
                        one行 = New c複数行
                        ' The shared heading array is assigned first. The ReDim Preserve below
                        ' then creates a new, resized array for this piece, so the arrays in 見出しs
                        ' keep their original length.
                        one行.見出し = 見出しs(i5)

                        For i1 = 0 To ページ内描画可能行数
                            ReDim Preserve one行.本文(i1)
                            one行.本文(i1) = oneGyo.本文(i1)
                            one行.強調表示 = oneGyo.強調表示
                            one行.データ通しNo = oneGyo.データ通しNo
                        Next
                        ' The heading array is cut or padded to the body's length, so 行数 of the
                        ' piece equals the number of body lines copied.
                        ReDim Preserve one行.見出し(one行.本文.Length - 1)
                        ページ内行.Add(one行)
                    Next
                    ページ内.Add(ページ内行)
                End If
                Debug.Print("行番号：" & i4 & "　保存　ページ内描画可能行数:" & 0 & "～" & ページ内描画可能行数)

                Debug.Print("行番号：" & i4 & "　ページ追加")
                ページ.Add(ページ内)

                ページ内 = New List(Of List(Of c複数行))
                Debug.Print("行番号：" & i4 & "　ページ内リストクリア:ページあふれ")
                ページ内行 = New List(Of c複数行)
                i = 最大行数 - ページ内描画可能行数 : ページ内描画可能行数 = Over1pageGyosu
                ' Same condition as Do Until i <= ページ内描画可能行数 in ChangePageList: full continuation
                ' pages are cut while more lines remain than a page holds.
                Do While ページ内描画可能行数 < i
                    Debug.Print("行番号：" & i4 & "　【LOOPイン】 はみ出し行数:" & i & " ページ内描画可能行数:" & ページ内描画可能行数)
                    For Each oneGyo As c複数行 In 行デ
                        one行 = New c複数行
                        one行.見出し = 見出しs(i5)

                        For i1 = 0 To (ページ内描画可能行数 - 1)


                            ReDim Preserve one行.本文(i1 + 1)
                            one行.本文(i1 + 1) = oneGyo.本文(i3 + i1)
                            one行.強調表示 = oneGyo.強調表示
                            one行.データ通しNo = oneGyo.データ通しNo
                        Next
                        ReDim Preserve one行.見出し(one行.本文.Length - 1)
                        ページ内行.Add(one行)
                    Next
                    ページ内.Add(ページ内行)
                    Debug.Print("行番号：" & i4 & "　保存　Last行数:" & i3 & "～" & (i3 + i1))
                    i3 = i3 + ページ内描画可能行数 : i = i - ページ内描画可能行数
                    Debug.Print("行番号：" & i4 & "　はみ出し行数:" & i)
                    Debug.Print("行番号：" & i4 & "　ページ追加")
                    ページ.Add(ページ内)
                    If i <= (ページ内描画可能行数) Then
                        Debug.Print("行番号：" & i4 & "　ページ内リストクリア:１行でページはみ出しした場合")
                    End If
                    ページ内 = New List(Of List(Of c複数行))
                    ページ内行 = New List(Of c複数行)
                Loop
                If i <> 0 Then
                    For Each oneGyo As c複数行 In 行デ
                        one行 = New c複数行
                        one行.見出し = 見出しs(i5)

                        For i1 = 0 To i - 1

                            ReDim Preserve one行.本文(i1 + 1)
                            one行.本文(i1 + 1) = oneGyo.本文(i3 + i1)
                            one行.強調表示 = oneGyo.強調表示
                            one行.データ通しNo = oneGyo.データ通しNo
                        Next
                        ' For the tail piece, s becomes the larger of the body's upper index and
                        ' the last heading index holding text. Heading lines with text are
                        ' therefore kept even past the body's end. For example, with 3 body lines
                        ' (upper index 3) and text at heading index 5, both arrays grow to 0–5 and
                        ' body slots 4 and 5 are Nothing.
                        Dim j, s As Integer
                        s = one行.本文.Length - 1
                        If Not one行.見出し Is Nothing Then
                            For j = one行.見出し.Length - 1 To 0 Step -1
                                If "" <> one行.見出し(j) Then
                                    If j > s Then
                                        s = j
                                    End If
                                    Exit For
                                End If
                            Next
                        End If
                        ReDim Preserve one行.見出し(s)
                        ReDim Preserve one行.本文(s)
                        ページ内行.Add(one行)
                    Next
                    ページ内.Add(ページ内行) : ページ内行 = New List(Of c複数行)
                    Debug.Print("行番号：" & i4 & "　保存　はみ出し行数:" & i & "　Last行数:" & i3 & "～" & (i3 + i1))
                Else
                End If
                ページ内描画可能行数 = ページ内描画可能行数 - i
            Else
                Debug.Print("行番号：" & i4 & "　保存")
                ページ内.Add(行デ)
                ページ内描画可能行数 = ページ内描画可能行数 - 最大行数

            End If
        Next

        ページ.Add(ページ内)
        If Is空ページチェックする Then '' ページあふれの時
            Dim dummyPage = New List(Of List(Of List(Of c複数行)))
            For Each ページ内2 As List(Of List(Of c複数行)) In ページ
                '' ページ内のリストの項目が１件以上存在する時、ページに追加する。
                If 0 <> ページ内2.Count Then
                    dummyPage.Add(ページ内2)
                End If
            Next
            Return dummyPage
        Else
            Return ページ
        End If
    End Function

    ''' <summary>
    ''' Prints the data down the page. Body lines from index 1 of every column of every row are laid
    ''' into one stream and cut into page-sized chunks. Each chunk becomes a page holding one row
    ''' with a single c複数行. That entry shares the first row's first-column heading array and has ""
    ''' in body slot 0. Headings in other rows are not carried over.
    ''' </summary>
    Public Function ChangePageList_Vertical_訪問看護計画書専用(ByVal GyoList As List(Of List(Of c複数行)), ByVal ページ内描画可能行数 As Integer, ByVal Over1pageGyosu As Integer, Optional ByVal Is空ページチェックする As Boolean = True) As List(Of List(Of List(Of c複数行)))
        '' ＤＢを縦軸にて印刷する
        Dim i, i1, i3, i4 As Integer
        i3 = 0 : i4 = 0 : Dim ページ = New List(Of List(Of List(Of c複数行)))
        Dim ページ内 = New List(Of List(Of c複数行)) : Dim ページ内行 = New List(Of c複数行)
        Dim one行 As New c複数行

        ページ内描画可能行数 -= 1
        Over1pageGyosu -= 1

        Dim 見出し() As String = New String() {""}
        If (Not (GyoList Is Nothing)) AndAlso (0 < GyoList.Count) AndAlso (Not (GyoList(0) Is Nothing)) AndAlso (0 < GyoList(0).Count) Then
            見出し = GyoList(0)(0).見出し
        End If

        ' This counter is the room left in the current chunk. It starts at the first page's
        ' capacity and is reset to the later-page capacity after every cut. A chunk is closed only
        ' when the counter reaches exactly 0, so with a capacity of 1 (0 after the decrement) the
        ' counter goes below zero and no cut happens.
        Dim Over1pageGyosuOld As Integer = ページ内描画可能行数
        Dim 本文s As New List(Of List(Of String))
        Dim 本文 As New List(Of String)
        For Each 行デ As List(Of c複数行) In GyoList
            For Each oneGyo As c複数行 In 行デ
                For i1 = 1 To oneGyo.本文.Length - 1
                    本文.Add(oneGyo.本文(i1))
                    Over1pageGyosuOld -= 1
                    If 0 = Over1pageGyosuOld Then
                        本文s.Add(本文)
                        本文 = New List(Of String)
                        Over1pageGyosuOld = Over1pageGyosu
                    End If
                Next
            Next
        Next
        ' The last, partly filled chunk is kept as its own page. An empty GyoList produces no
        ' chunks and so returns no pages.
        If 0 < 本文.Count Then
            本文s.Add(本文)
        End If

        For Each 本文 In 本文s
            one行 = New c複数行
            one行.見出し = 見出し
            本文.Insert(0, "")
            one行.本文 = 本文.ToArray
            ページ内行.Add(one行)
            ページ内.Add(ページ内行)
            ページ.Add(ページ内)

            ページ内 = New List(Of List(Of c複数行))
            ページ内行 = New List(Of c複数行)
        Next

        Return ページ
    End Function

    Public Function f_Make看護計画書_薬剤などXXリスト_改ページ対応(ByVal i複数列項目リスト As List(Of List(Of c複数行)) _
                                                            , ByVal iPage数 As Integer _
                                                            , ByVal i最初のページの残り行数 As Integer _
                                                            , ByVal i次ページ以降の印刷可能行数 As Integer _
                                                            , ByVal i列数 As Integer _
                                                            ) As List(Of List(Of c複数行))
        ''==================================================
        ''　訪問看護計画書中の項目リストを改ページの関係で
        ''　余っている行を無くして、一列目の枠外の長さを合わせる 
        '' Return As List(Of c複数行) 戻り値は、リスト[n][列数] n：データ数、列数：一行あたりの印刷可能列数
        ''================================================== 
        Dim m As New List(Of List(Of c複数行))

        Dim 行数 As Integer
        Dim i, j, k, l, n As Integer
        Dim 項目リスト As List(Of c複数行)
        Dim i最大行数 As Integer = 0
        For Each 項目リスト In i複数列項目リスト
            ' i is the index of the first entry of each group. i最大行数 is the tallest 行数 in that
            ' group, and every entry is padded to it.
            For i = 0 To (項目リスト.Count - 1) Step i列数
                i最大行数 = 0
                For j = 0 To (i列数 - 1)
                    If i最大行数 < 項目リスト(i + j).行数 Then
                        i最大行数 = 項目リスト(i + j).行数
                    End If
                Next
                For l = 0 To (i列数 - 1)
                    ' ReDim Preserve enlarges shorter entries with Nothing. The loops below then
                    ' replace trailing entries that compare equal to "" (Nothing does too, in VB
                    ' string comparison) with " ", stopping at the first line with text. Index 0
                    ' is never touched.
                    ReDim Preserve 項目リスト(i + l).見出し(i最大行数)
                    ReDim Preserve 項目リスト(i + l).本文(i最大行数)
                    行数 = 項目リスト(i + l).行数
                    For k = 項目リスト(i + l).見出し.Length - 1 To 1 Step -1
                        If "" <> 項目リスト(i + l).見出し(k) Then
                            Exit For
                        End If
                        項目リスト(i + l).見出し(k) = " "
                    Next
                    For n = 項目リスト(i + l).本文.Length - 1 To 1 Step -1
                        If "" <> 項目リスト(i + l).本文(n) Then
                            Exit For
                        End If
                        項目リスト(i + l).本文(n) = " "
                    Next

                Next
            Next
        Next

        ''１ページ目に６行もない時は抜ける
        Dim iCordCount As Integer = i最初のページの残り行数
        ' Four lines of the first page are kept for the list's header lines. When only five or
        ' fewer lines remain there, a Nothing page is recorded and the list starts on the next
        ' page. The four lines are subtracted only this once, before the first page is filled.
        Dim i見出し行数 As Integer = 4
        If (i見出し行数 + 1) >= iCordCount Then
            m.Add(Nothing)
            iCordCount = i次ページ以降の印刷可能行数
        End If
        iCordCount -= i見出し行数

        Dim 項目リスト2 As New List(Of c複数行)
        For Each 項目リスト In i複数列項目リスト
            For k = 0 To 項目リスト.Count - 1 Step i列数
                For l = 0 To (i列数 - 1)
                    項目リスト2.Add(項目リスト(k + l))
                Next
                ' After levelling, the first column's 行数 stands for the whole group. The group's
                ' entries are already in 項目リスト2, so the three cases below only decide whether the
                ' page stays open, closes exactly, or closes with the group split.
                If 項目リスト(k).行数 < iCordCount Then
                    iCordCount -= 項目リスト(k).行数
                ElseIf 項目リスト(k).行数 = iCordCount Then
                    m.Add(項目リスト2)
                    項目リスト2 = New List(Of c複数行)
                    iCordCount = i次ページ以降の印刷可能行数

                    n = k + i列数

                    If n < 項目リスト.Count Then
                        For i列数Count As Integer = 0 To (i列数 - 1)
                            i複数列項目リスト(0)(n + i列数Count).見出し(1) = i複数列項目リスト(0)(i列数Count).見出し(1)
                        Next
                    End If
                Else
                    ' Overflow case. The page is closed with the whole group in it, then each
                    ' column's lines that do not fit are moved into new dummy entries on the next
                    ' page.
                    m.Add(項目リスト2)
                    項目リスト2 = New List(Of c複数行)
                    Dim dummy(i列数) As c複数行
                    '１件登録して改ページ
                    Dim iCount As Integer = 項目リスト(k).行数 - iCordCount
                    For l = 0 To (i列数 - 1)
                        dummy(l) = New c複数行

                        ReDim dummy(l).見出し(iCount), dummy(l).本文(iCount)

                        For M0 As Integer = 1 To (iCount)
                            dummy(l).見出し(M0) = " "
                            dummy(l).本文(M0) = " "
                        Next
                        dummy(l).見出し(1) = i複数列項目リスト(0)(l).見出し(1)
                        ' The copy count is Length − iCordCount − 1, which after levelling equals
                        ' iCount, so the dummy's body lines are filled exactly.
                        Array.Copy(項目リスト(k + l).本文, iCordCount + 1, dummy(l).本文, 1, 項目リスト(k + l).本文.Length - iCordCount - 1)
                        Dim xx As Integer = dummy(l).行数
                        xx = 項目リスト(k + l).行数
                        項目リスト2.Add(dummy(l))
                    Next
                    ' The entries in the page just added are the same objects as in the source
                    ' lists. Shortening them by iCount lines leaves the split row with only the
                    ' lines that fit on its page.
                    Dim 前ページ As List(Of c複数行) = m(m.Count - 1)
                    ' Only the last i列数 entries of the page just closed are shortened; these are
                    ' the columns of the split group. An entry whose line count is not larger than
                    ' iCount is left as it is.
                    For iRow As Integer = (前ページ.Count - 1) To (前ページ.Count - i列数) Step -1
                        Dim 要素数 As Integer = 前ページ(iRow).本文.Length - 1
                        If 要素数 > iCount Then

                            ReDim Preserve 前ページ(iRow).本文(要素数 - iCount), 前ページ(iRow).見出し(要素数 - iCount)
                            Dim 行数XX As Integer = 前ページ(iRow).行数
                        End If
                    Next
                    ' The next page starts at full capacity minus (iCount − 1). In the example
                    ' above, with 20 lines per page, 16 lines remain.
                    iCordCount = i次ページ以降の印刷可能行数

                    iCordCount -= iCount - 1
                End If


            Next
        Next
        ' The last partly filled page is added only when it holds entries, so an input that ends
        ' exactly at a page end adds no empty page.
        If 0 < 項目リスト2.Count Then
            m.Add(項目リスト2)
        End If

        Return m
    End Function

    ''=========================================================
    '' 画面をコピーしてください
    ''=========================================================

    Public Sub 画面ハードコピー(ByVal is画面全体 As Boolean)
        ' Captures a screen area into a new bitmap of the same size, drawn from the bitmap's
        ' origin pt1.
        Dim pt1 As System.Drawing.Point    ''コピー先の座標
        Dim pt2 As System.Drawing.Point    ''コピー元の座標
        Dim g As System.Drawing.Graphics

        pt1 = New System.Drawing.Point(0, 0)

        ' True captures the whole primary screen from (0,0). Otherwise the capture takes the main
        ' form's size from its Left/Top position on screen.
        If is画面全体 Then
            fc._印刷ビットマップ_データ = New System.Drawing.Bitmap(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height)
            pt2 = New System.Drawing.Point(0, 0)
        Else
            fc._印刷ビットマップ_データ = New System.Drawing.Bitmap(Run.メインフレームForm.Width, Run.メインフレームForm.Height)
            pt2 = New System.Drawing.Point(Run.メインフレームForm.Left, Run.メインフレームForm.Top)
        End If

        ' The Graphics is made on the bitmap that was just stored, so the capture lands in
        ' _印刷ビットマップ_データ and replaces whatever it held before.
        g = System.Drawing.Graphics.FromImage(fc._印刷ビットマップ_データ)
        g.CopyFromScreen(pt2, pt1, fc._印刷ビットマップ_データ.Size)
        g.Dispose()

    End Sub

    ''=========================================================
    '' 印刷処理
    ''=========================================================

    ''' <summary>
    ''' Sets the paper orientation (and the printer, when a name is given) and takes the printable area
    ''' of the page into PrintableSize, in the units of the print cells.
    ''' </summary>
    Public Sub InitPrintInfo(ByVal pd As Drawing.Printing.PrintDocument, ByVal 方向 As en.印刷_方向, ByVal printerName As String)
        ' An empty printer name keeps whichever printer pd is already set to.
        If printerName <> "" Then pd.PrinterSettings.PrinterName = printerName
        ' Orientation is set before PrintableArea is read. PrintableArea is in hundredths of an
        ' inch, and these values are passed through Inch2Mili into PrintableSize.
        pd.DefaultPageSettings.Landscape = (方向 = en.印刷_方向.よこ)
        Dim area As RectangleF = pd.DefaultPageSettings.PrintableArea
        ' Mono's printer settings report an empty printable area: the whole sheet is taken then.
        If area.IsEmpty Then area = New RectangleF(0, 0, pd.DefaultPageSettings.PaperSize.Width, pd.DefaultPageSettings.PaperSize.Height)
        ' If the area's shape does not match the requested orientation, X with Y and width with
        ' height are swapped. For example, an 800×1100 area on a landscape request becomes
        ' 1100×800.
        If pd.DefaultPageSettings.Landscape <> (area.Width > area.Height) Then
            area = New RectangleF(area.Y, area.X, area.Height, area.Width)
        End If
        With fc.gグラフィック関係_印刷専用
            PrintableSize = New Rectangle(.Inch2Mili(area.X), .Inch2Mili(area.Y), .Inch2Mili(area.Width), .Inch2Mili(area.Height))
        End With
    End Sub

    ''' <summary>
    ''' The PrintPage handler. It draws page PrintCurPageNo + 1 and then sets HasMorePages.
    ''' PrintCurPageNo is only advanced here, so the caller must set it before the job starts.
    ''' </summary>
    Public Sub PrintMain(ByVal pd As Drawing.Printing.PrintDocument, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ''
        ' 印刷処理の実行（ページ単位）
        '　 PrintCurPageNo : 現在の印刷ページ
        ''

        IsPreview = pd.PrintController.IsPreview()

        pd = Nothing

        ' This unit flag stays set only while this page is drawn; the Finally block clears it
        ' again even when drawing throws.
        fc.gグラフィック関係_印刷専用.Is単位_ミリ = True '' 印刷用のミリメートル単位にＵｎｉｔを変更

        Try
            ' Preview draws straight onto the event's Graphics. Real printing hands the same page
            ' drawing to ビットマップで印刷 as a callback that receives the event arguments to draw on.
            If IsPreview Then
                ExecPrintPage(e, PrintCurPageNo + 1)
            Else
                xData.gグラフィック関係_Data.ビットマップで印刷(e, Sub(p) ExecPrintPage(p, PrintCurPageNo + 1))
            End If
            Call fc._DoEvents()
            ' A real print without PrintAll ends after this single page, and PrintCurPageNo is not
            ' advanced.
            If (IsPreview = False) And (PrintAll = False) Then
                e.HasMorePages = False
                Exit Sub
            End If

            ' Example with 3 pages: after the first page PrintCurPageNo becomes 1 and 1 < 3, so
            ' more follow. After the third it becomes 3 and the job ends. A cancel request ends it
            ' at once.
            PrintCurPageNo += 1

            ' PrintDataListOfList must not be Nothing here; any exception is caught below, and
            ' HasMorePages keeps the value it had, so the job can end early.
            If IsPrintCancel = False And PrintCurPageNo < PrintDataListOfList.Count Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch ex As Exception

        Finally
            fc.gグラフィック関係_印刷専用.Is単位_ミリ = False '' ミリメートル単位を解除
        End Try

    End Sub

    Public Sub ExecPrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                             ByVal PageNo As Integer)

        ' PageNo is 1-based. Page 1 reads PrintDataListOfList item 0.
        IsPrinting = True
        Dim sortName As String = GetSortedPrintFileName(PageNo)
        If "" <> sortName Then
            ''
            ' プレビューモードならばキャンパスの初期化
            ''
            If IsPreview Then
                ' In preview the margin rectangle, given in hundredths of an inch, is converted
                ' with Inch2Mili and filled before the cells are drawn.
                With e.MarginBounds
                    Call fc.gグラフィック関係_印刷専用.draw四角形_塗りつぶし(e.Graphics, _
                                   fc.gグラフィック関係_印刷専用.Inch2Mili(.Left), fc.gグラフィック関係_印刷専用.Inch2Mili(.Top), _
                                   fc.gグラフィック関係_印刷専用.Inch2Mili(.Right), fc.gグラフィック関係_印刷専用.Inch2Mili(.Bottom), _
                                   Color.FromArgb(220, 220, 220), Color.AliceBlue, 1)
                End With
            End If

            ''
            ' 印刷対象データを検索
            ''
            Dim DataList As List(Of c印刷_Cell) = PrintDataListOfList.Item(PageNo - 1)

            ' The watermark cell starts at 0,0 and spans PrintableSize, and PrintCellAll adds the
            ' printable origin to it, so it covers the printable area. It is appended after the
            ' page's own cells and so is drawn on top of them. Because it is added to the stored
            ' page list itself, it stays in that list for later passes over the same page.
            If fc.Is体験版モード Then
                ''
                ' 体験版ならば"SAMPLE"の文字を印刷
                ''
                Dim ImgData As c印刷_Cell = New c印刷_Cell
                With ImgData
                    .left = 0 ' 単位mm
                    .width = PrintableSize.Width ' 単位mm
                    .height = PrintableSize.Height ' 単位mm
                    .top = 0 ' 単位mm
                    .Text1 = "SAMPLE"
                    .FontColor = Color.FromArgb(220, 220, 220)
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 60
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                End With

                DataList.Add(ImgData)
            End If
            Call PrintCellAll(e, DataList)
        End If
        IsPrinting = False
    End Sub

    Private Function GetSortedPrintFileName(ByVal pageNo As Integer) _
                                            As String

        Return "dummy"
    End Function

    Public Sub PrintCellAll(ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                            ByVal cellDataList As List(Of c印刷_Cell))

        ' On Error Resume Next skips any failing statement, so one broken cell does not stop the
        ' remaining cells from being drawn.
        On Error Resume Next

        Dim BackColor As Color = Color.White
        Dim AttrLine As Boolean = False
        Dim FrameBold As Integer
        Dim FrameColor As Color = Color.Black
        Dim NoFrame As Boolean = False

        ' Cells are drawn in list order, so later cells cover earlier ones. For each cell the
        ' shape is drawn first and its text last.
        For Each cellData As c印刷_Cell In cellDataList

            ' A white background means no fill for this cell. BackColor keeps the last non-white
            ' colour, but it is only used when a fill is made.
            If cellData.BackColor <> Color.White Then
                BackColor = cellData.BackColor
                NoFrame = False
            Else
                NoFrame = True
            End If

            ' A fully transparent black FontColor (ARGB 0,0,0,0) leaves FrameColor as it was for
            ' the previous cell. It starts as Black.
            If cellData.FontColor <> Color.FromArgb(0, 0, 0, 0) Then
                FrameColor = cellData.FontColor
                AttrLine = False
            Else
                AttrLine = True
            End If

            ' Cell coordinates are relative to the printable area; adding PrintableSize.Left/Top
            ' places them on the page.
            Dim printLeft As Integer = PrintableSize.Left + (cellData.left)
            Dim printTop As Integer = PrintableSize.Top + (cellData.top)

            If cellData.noShow = False Then
                If cellData.AttrHardCopy Then
                    Dim work_Width, work_Height As Integer
                    With cellData
                        ' A zero width or height means the image is drawn at its own pixel size.
                        If (.width = 0) Or (.height = 0) Then
                            work_Width = .img_data.Width
                            work_Height = .img_data.Height
                        Else
                            work_Width = .width
                            work_Height = .height
                        End If
                        ' The image is registered again on every draw, and the index stored in the
                        ' cell selects what DrawImage paints. When img_data is Nothing, the index
                        ' already in the cell is used.
                        If (cellData.img_data Is Nothing) = False Then
                            cellData.img_savedIndex = AddImagePrintingList(cellData.img_data, False)
                        End If
                        e.Graphics.DrawImage(mImagePrintingList(cellData.img_savedIndex).ImageData,
                                             fc.gグラフィック関係_印刷専用.M2I(printLeft),
                                             fc.gグラフィック関係_印刷専用.M2I(printTop),
                                             fc.gグラフィック関係_印刷専用.M2I(work_Width),
                                             fc.gグラフィック関係_印刷専用.M2I(work_Height))
                    End With
                Else
                    If cellData.AttrLineDot Then
                        FrameBold = 1
                        If cellData.FrameBold > 0 Then
                            FrameBold = cellData.FrameBold
                        End If
                    Else

                        ' Graph lines run from the cell's top-left corner to (left+width,
                        ' top+height). Their thickness is FrameBold, but at least 1.
                        If cellData.AttrGraphLine Then
                            With cellData
                                Dim top As Integer = 0
                                Dim bottom As Integer = .height
                                Dim _FrameBold As Integer = Math.Max(1, .FrameBold) '太字対応
                                fc.gグラフィック関係_印刷専用.draw直線(e.Graphics, printLeft, printTop + top,
                                                        printLeft + .width, printTop + bottom,
                                                        FrameColor, _FrameBold)
                            End With

                        ElseIf cellData.AttrLine Then
                            '' 方眼紙ならば直線を引く
                            With cellData
                                Dim top As Integer = 0
                                Dim bottom As Integer = .height
                                ' A negative height moves the line down instead of drawing it
                                ' upward. With top 100 and height −5, the line runs from y 105 to
                                ' y 100 rather than from 100 to 95.
                                If bottom < 0 Then ' 単位mm
                                    top = 0 - bottom
                                    bottom = 0
                                End If

                                Dim _FrameBold As Integer = Math.Max(1, .FrameBold) '太字対応
                                fc.gグラフィック関係_印刷専用.draw直線(e.Graphics, printLeft, printTop + top,
                                                        printLeft + .width, printTop + bottom,
                                                        FrameColor, _FrameBold)
                            End With
                        Else
                            ' The circle uses the cell width as its size, always with a fixed last
                            ' argument of 5.
                            If cellData.AttrCircle Then
                                fc.gグラフィック関係_印刷専用.draw円(e.Graphics, printLeft, printTop, cellData.width, FrameColor, 5) '移動フレーム対応
                            Else
                                If cellData.AttrCircleFill Then
                                    fc.gグラフィック関係_印刷専用.draw円_塗りつぶし(e.Graphics, printLeft, printTop, cellData.width, FrameColor) '移動フレーム対応
                                Else


                                    ' Framed cells get a 1-unit border unless FrameBold is above
                                    ' 1. FrameOnly draws just the outline in FontColor. Otherwise
                                    ' the rectangle is filled when the background is not white and
                                    ' outlined in black.
                                    If cellData.NoFrame = False Then            '移動フレーム対応

                                        FrameBold = 1
                                        If cellData.FrameBold > 1 Then
                                            FrameBold = cellData.FrameBold
                                        End If

                                        If cellData.FrameOnly Then
                                            Dim drawPoints As Point() = New Point(3) {}

                                            drawPoints(0).X = printLeft
                                            drawPoints(0).Y = printTop
                                            drawPoints(1).X = drawPoints(0).X + cellData.width
                                            drawPoints(1).Y = drawPoints(0).Y
                                            drawPoints(2).X = drawPoints(1).X
                                            drawPoints(2).Y = drawPoints(1).Y + cellData.height
                                            drawPoints(3).X = drawPoints(0).X
                                            drawPoints(3).Y = drawPoints(2).Y
                                            fc.gグラフィック関係_印刷専用.draw多角形(e.Graphics, drawPoints, cellData.FontColor, FrameBold)
                                        Else
                                            Dim drawPoints As Point() = New Point(3) {}

                                            drawPoints(0).X = printLeft
                                            drawPoints(0).Y = printTop
                                            drawPoints(1).X = drawPoints(0).X + cellData.width
                                            drawPoints(1).Y = drawPoints(0).Y
                                            drawPoints(2).X = drawPoints(1).X
                                            drawPoints(2).Y = drawPoints(1).Y + cellData.height
                                            drawPoints(3).X = drawPoints(0).X
                                            drawPoints(3).Y = drawPoints(2).Y
                                            If False = NoFrame Then
                                                fc.gグラフィック関係_印刷専用.draw多角形_塗りつぶし(e.Graphics, drawPoints, BackColor)
                                            End If
                                            fc.gグラフィック関係_印刷専用.draw多角形(e.Graphics, drawPoints, Color.Black, FrameBold)
                                        End If     '移動フレーム対応

                                    Else

                                        ' Unframed cells are only filled, and only when their
                                        ' background is not white.
                                        If False = NoFrame Then ''Falseの時は塗っちゃって
                                            With cellData
                                                fc.gグラフィック関係_印刷専用.draw四角形_塗りつぶし(e.Graphics, printLeft, printTop + 0,
                                                                           printLeft + (.width),
                                                                           printTop + (.height),
                                                                           BackColor, BackColor, 1)
                                            End With


                                        End If
                                    End If        '移動フレーム対応
                                End If
                            End If
                        End If
                    End If

                End If
                ' The extra circle sits at the cell's centre shifted 2 units right, sized by
                ' WithCircle and coloured with FontColor.
                If cellData.WithCircle > 0 Then fc.gグラフィック関係_印刷専用.draw円(e.Graphics, printLeft + (CInt(cellData.width / 2) + 2), printTop + (CInt(cellData.height / 2)), cellData.WithCircle, cellData.FontColor, 5)

                ' Text is drawn after all shapes, so it stays visible on top of fills.
                printCell(e, cellData)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the vertical offset that centres text in a cell: half the gap, truncated toward
    ''' zero, after fixed adjustments. A cell of 20 with text of 14 gives gap 6, which becomes 10,
    ''' so the offset is 5. A cell of 10 with text of 30 gives −20, which becomes −18, so the offset
    ''' is −9.
    ''' </summary>
    Private Function calcHeightCenteringSize(ByVal iHeight As Integer, ByVal iTextHeight As Single) As Integer
        Dim iRet As Single

        iRet = iHeight - iTextHeight
        ' Negative gaps from −50 to −5.1 are made smaller by 4, 2 or 0 in three bands. Positive
        ' gaps from 5 to 15 are raised to 10, 12 or 16. All other gaps stay as they are. printCell
        ' passes whole numbers, so the .1 band edges are only met by whole values.
        If iRet < 0 Then
            If -50 < iRet And iRet <= -30.1 Then
                iRet = iRet + 4
            ElseIf -30.1 < iRet And iRet <= -15.1 Then
                iRet = iRet + 2
            ElseIf -15.1 < iRet And iRet <= -5.1 Then
                iRet = iRet + 0
            End If
        Else
            If 5 <= iRet And iRet <= 7 Then
                iRet = 10
            ElseIf 7.1 <= iRet And iRet <= 10 Then
                iRet = 12
            ElseIf 10.1 <= iRet And iRet <= 15 Then
                iRet = 16
            End If
        End If
        Return Fix(iRet / 2)
    End Function

    ''' <summary>
    ''' Masks text for printing. 一部虫食い masks every second character counted from the end and also
    ''' the second character, but keeps the first. 全部墨塗り masks everything except half- and
    ''' full-width spaces. Any other type returns the text unchanged. A positive i最大文字数 then cuts
    ''' the result to that many characters.
    ''' </summary>
    Public Function ConvertSecretString(ByVal secretType As en.印刷_セキュリティ考慮, _
                                        ByVal i文字列 As String, _
                                        Optional ByVal i最大文字数 As Integer = 0) As String

        ' 文字列をセキュリティ印刷文字に変換 ex. 【抽出表示＝*印】

        If i文字列 = "" Then Return ""

        Dim MaskCharHalf = "■"
        Dim MaskCharFUL = "X"

        If secretType = en.印刷_セキュリティ考慮.一部虫食い Then
            ' A one-character string is masked whole with ■, so the keep-the-first rule does not
            ' reveal it.
            If Len(i文字列) = 1 Then
                Return MaskCharHalf
            End If

            Dim U0, C0, C1, C2 As String
            C0 = Mid(i文字列, 1, 1)
            Dim strb As New System.Text.StringBuilder
            For iLoop As Integer = 1 To Len(i文字列)
                strb.Append(Mid(i文字列, iLoop, 1))
            Next
            ' Walks back from the last index in steps of 2 and replaces each non-space character
            ' there with X when Len equals LenB for it, or with ■ otherwise. For "ABCDE" with m as
            ' a mask, this gives m B m D m.
            For UB As Integer = strb.Length - 1 To 0 Step -2
                U0 = Mid(strb.ToString, UB + 1, 1)
                If U0 <> " " And U0 <> "　" Then
                    strb.Remove(UB, 1)
                    strb.Insert(UB, CStr(IIf(Len(U0) = fc.s文字関係.LenB(U0), MaskCharFUL, MaskCharHalf)))
                End If
            Next
            ' The first character is then restored and the second is replaced in every case, so
            ' "ABCDE" ends as A m m D m.
            C1 = Mid(strb.ToString, 2, 1)
            C2 = C0 & Mid(strb.ToString, 2)
            Dim U1 As String = C1
            If MaskCharHalf <> C1 Or MaskCharFUL <> C1 Then
                If fc.s文字関係.LenB(C1) <> Len(C1) Then
                    U1 = MaskCharHalf
                Else
                    U1 = MaskCharFUL
                End If
                C2 = C0 & U1 & Mid(strb.ToString, 3)
            End If

            If 0 < i最大文字数 Then
                Return Mid(C2, 1, i最大文字数)
            Else
                Return C2
            End If
        ElseIf secretType = en.印刷_セキュリティ考慮.全部墨塗り Then
            Dim BU, U0 As String
            Dim strb As New System.Text.StringBuilder
            ' Spaces are copied as they are, so word gaps stay visible. Every other character is
            ' replaced by X or ■ using the same Len/LenB test.
            For UB As Integer = 1 To Len(i文字列)
                If " " = Mid(i文字列, UB, 1) Or "　" = Mid(i文字列, UB, 1) Then

                    strb.Append(Mid(i文字列, UB, 1))
                Else
                    U0 = Mid(i文字列, UB, 1)
                    strb.Append(CStr(IIf(Len(U0) = fc.s文字関係.LenB(U0), MaskCharFUL, MaskCharHalf)))
                End If
            Next

            If 0 < i最大文字数 Then
                Return Mid(strb.ToString, 1, i最大文字数)
            Else
                Return strb.ToString
            End If
        Else
            Return i文字列
        End If

    End Function

    ''' <summary>
    ''' Tries to fit cellData.TextStrings inside the cell by reducing the font size. It returns the
    ''' Font it drew with, which the caller must dispose. It returns Nothing when there is nothing
    ''' to draw, or when the flag asks for the fitted size to be found without drawing.
    ''' PrintableSize shifts the cell onto the page as in PrintCellAll.
    ''' </summary>
    Private Function f_printCell文字列_枠内調整あり(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal cellData As c印刷_Cell, ByVal is枠内に印刷できない時はNothingで戻る As Boolean) As Font
        Dim PrintLeft As Integer = cellData.left + PrintableSize.Left
        Dim PrintTop As Integer = cellData.top + PrintableSize.Top
        Dim PrintWidth As Integer = cellData.width
        Dim PrintHeight As Integer = cellData.height
        If PropIni.IsDeug枠内文字列自動調整印刷時の赤枠表示 Then
            Dim drawPoints As Point() = New Point(3) {}

            drawPoints(0).X = PrintLeft
            drawPoints(0).Y = PrintTop
            drawPoints(1).X = drawPoints(0).X + PrintWidth
            drawPoints(1).Y = drawPoints(0).Y
            drawPoints(2).X = drawPoints(1).X
            drawPoints(2).Y = drawPoints(1).Y + PrintHeight
            drawPoints(3).X = drawPoints(0).X
            drawPoints(3).Y = drawPoints(2).Y
            fc.gグラフィック関係_印刷専用.draw多角形(e.Graphics, drawPoints, Color.Red, 1)
        End If

        Dim Texts() As String = cellData.TextStrings
        If Texts Is Nothing OrElse (Texts.Length = 0) Then Return Nothing
        ''String配列をList(Of String)に変換する
        Dim TextsList = New List(Of String)(Texts)
        ' The list gets at least two entries unless the option is 指定_1行固定, so the two-line
        ' branches can always read items 0 and 1.
        If (0 = TextsList.Count) Then
            TextsList.Add("")
        End If
        If c印刷_Cell.enText拡張Option.指定_1行固定 <> cellData.ExTextOption Then
            If 1 = TextsList.Count Then
                TextsList.Add("")
            End If
        End If

        ' The single-line attempt measures all lines joined together.
        Dim TotalText = ""

        ' セルデータの全文字列の長さを取得する
        ' フォントサイズを小さくし、この長さがセル幅に収まるようにする
        For Each ln In TextsList
            TotalText &= ln
        Next
        If "" = TotalText Then Return Nothing

        Dim font_name As String = cellData.FontName
        Dim font_point As Integer = cellData.Fontsize
        ' An empty font name falls back to a default face at 9 points and ignores Fontsize. A
        ' MinFontSize of 0 means 4.
        If "" = font_name Then
            font_name = "ＭＳ ゴシック"
            font_point = 9
        End If

        Dim font_style As FontStyle = FontStyle.Regular
        If (cellData.FontBold) Then
            font_style = FontStyle.Bold
        End If
        Dim minFontSize As Integer = cellData.MinFontSize
        If 0 = minFontSize Then
            minFontSize = 4
        End If

        Dim retDrawFont As Font = Nothing
        Dim textHW As SizeF

        Dim setSizeOK As Boolean = False
        ' Both 1行優先 options and 指定_1行固定 try one line first, as does any other option when there is
        ' exactly one string. All other cells go straight to the multi-line layouts.
        If cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_1行固定 _
        OrElse cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行可変 Then
        ElseIf cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行固定 Then
        ElseIf cellData.TextStrings.Length <> 1 Then
            GoTo L_2行以上を印字
        End If

        '' １行で印字する時
        Dim 変化する値か小数点か As Single = 1
        Dim sFontSize As Single = font_point
        ' The size drops 1 point at a time. At the first size that fits below the starting size,
        ' the step becomes 0.2 and the search climbs 1 point and comes back down. For example,
        ' starting at 9, if 7 is the first fit the search then tries 7.8, 7.6 and so on, and keeps
        ' the first of those that fits.
        Do While sFontSize >= minFontSize
            If Not (retDrawFont Is Nothing) Then retDrawFont.Dispose()
            retDrawFont = fc.gグラフィック関係_印刷専用.drawフォント作成(font_name, sFontSize, font_style)
            textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, TotalText, retDrawFont)

            If textHW.Width <= PrintWidth Then
                If 0.2F = 変化する値か小数点か OrElse font_point = sFontSize Then
                    setSizeOK = True
                    Exit Do
                Else
                    変化する値か小数点か = 0.2F
                    minFontSize = sFontSize
                    sFontSize += 1
                End If
            End If
            sFontSize -= 変化する値か小数点か
        Loop

        ' 指定_1行固定 is drawn even when nothing fits, using the last, smallest font tried. 左寄せ in
        ' TextAlignV is centred like センター, 下寄せ goes to the bottom, and any other value keeps the
        ' top.
        If cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_1行固定 OrElse setSizeOK Then
            If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.センター OrElse cellData.TextAlignV = en.印刷セル_テキスト印刷位置.左寄せ Then
                PrintTop += CInt(Fix(PrintHeight - textHW.Height) / 2)
            ElseIf cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                PrintTop += PrintHeight - CInt(textHW.Height)
            End If

            fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, PrintLeft + cellData.AdjTextLeft, PrintTop + cellData.AdjTextTop, _
                              TotalText, cellData.FontColor, retDrawFont)

            Return retDrawFont
        End If

' Cells reach here when the single-line search failed without 指定_1行固定, or when they skipped it. An
' option that matches none of the branches below gets back the font from the single-line search,
' or Nothing when that search did not run.
L_2行以上を印字:
        '２行以上のセルデータを印字する場合
        'デフォルトフォントで印刷してみる
        If cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行可変 Then
            ' For each size the text is split into the first part and a tail of iLineCnt
            ' characters, with the tail growing up to half the length. "ABCDEFGH" tries
            ' "ABCDEFG"/"H" up to "ABCD"/"EFGH". The first split where both parts fit the width
            ' wins.
            For iFontSize As Integer = font_point To minFontSize Step -1
                If Not (retDrawFont Is Nothing) Then retDrawFont.Dispose()
                retDrawFont = fc.gグラフィック関係_印刷専用.drawフォント作成(font_name, iFontSize, font_style)
                For iLineCnt As Integer = 1 To Fix(Len(TotalText) / 2)
                    Dim ln1stUB = Mid(TotalText, 1, Len(TotalText) - iLineCnt)
                    Dim ln2ndUB = Mid(TotalText, Len(TotalText) - iLineCnt + 1)

                    textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, ln1stUB, retDrawFont)

                    If textHW.Width <= PrintWidth Then
                        textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, ln2ndUB, retDrawFont)

                        If textHW.Width <= PrintWidth Then
                            TextsList.Item(0) = ln1stUB
                            TextsList.Item(1) = ln2ndUB
                            setSizeOK = True
                            Exit For
                        End If
                    End If
                Next
                If setSizeOK Then
                    Exit For
                End If
            Next

            If is枠内に印刷できない時はNothingで戻る Then
                Return Nothing  '' フリーFaxの時は１行印字でなくて戻る処理が必要
            End If

            ' If no split fitted, the original first two strings are drawn at the smallest size.
            ' When the cell is between two and three line heights tall, the two-line block is
            ' centred.
            PrintTop += cellData.AdjTextTop

            If CInt(textHW.Height * 2) <= PrintHeight _
            AndAlso PrintHeight <= CInt(textHW.Height * 3) Then
                Dim PrintTopDelta As Integer = Fix((PrintHeight - (textHW.Height * 2)) / 2)

                PrintTop += PrintTopDelta
            End If

            fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, PrintLeft + cellData.AdjTextLeft, PrintTop, _
                              TextsList.Item(0), cellData.FontColor, retDrawFont)

            PrintTop += CInt(textHW.Height)

            fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, PrintLeft + cellData.AdjTextLeft, PrintTop, _
                              TextsList.Item(1), cellData.FontColor, retDrawFont)

            Return retDrawFont
        ElseIf cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_2行固定 OrElse _
                cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行固定 Then
            ' The two lines are kept as given. The size is reduced until both fit the width and
            ' two line heights fit the cell height.
            For iFontSize As Integer = font_point To minFontSize Step -1
                If Not (retDrawFont Is Nothing) Then retDrawFont.Dispose()
                retDrawFont = fc.gグラフィック関係_印刷専用.drawフォント作成(font_name, iFontSize, font_style)
                Dim ln1st = TextsList.Item(0)
                Dim ln2nd = TextsList.Item(1)
                textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, ln1st, retDrawFont)

                If textHW.Width <= PrintWidth Then
                    textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, ln2nd, retDrawFont)

                    If textHW.Width <= PrintWidth Then
                        If (textHW.Height * 2) <= cellData.height Then
                            setSizeOK = True
                            Exit For
                        End If
                    End If
                End If

            Next

            If is枠内に印刷できない時はNothingで戻る Then
                Return Nothing  '' フリーFaxの時は１行印字でなくて戻る処理が必要
            End If

            PrintTop += cellData.AdjTextTop

            If CInt(textHW.Height * 2) <= PrintHeight _
            AndAlso PrintHeight <= CInt(textHW.Height * 3) Then
                Dim PrintTopDelta As Integer = Fix((PrintHeight - (textHW.Height * 2)) / 2)

                PrintTop += PrintTopDelta
            End If

            fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, PrintLeft + cellData.AdjTextLeft, PrintTop, _
                              TextsList.Item(0), cellData.FontColor, retDrawFont)

            PrintTop += CInt(textHW.Height)

            fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, PrintLeft + cellData.AdjTextLeft, PrintTop, _
                              TextsList.Item(1), cellData.FontColor, retDrawFont)

            Return retDrawFont
        ElseIf cellData.ExTextOption = c印刷_Cell.enText拡張Option.指定_n行 Then
            ' The widest line is found at the first size and remembered in oneList. Later sizes
            ' only measure that line until it fits the width. If every line measures zero width,
            ' each size measures all lines again.
            Dim oneList As String = ""
            For iFontSize As Integer = font_point To minFontSize Step -1
                If Not (retDrawFont Is Nothing) Then retDrawFont.Dispose()
                retDrawFont = fc.gグラフィック関係_印刷専用.drawフォント作成(font_name, iFontSize, font_style)

                If "" = oneList Then
                    Dim maxW As Double = 0
                    Dim maxFlag As Boolean = False
                    For Each oneLine In TextsList
                        textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, oneLine, retDrawFont)
                        If maxW < textHW.Width Then
                            maxW = textHW.Width
                            oneList = oneLine
                            maxFlag = (textHW.Width <= PrintWidth)
                        End If
                    Next
                    If maxFlag Then
                        Exit For
                    End If
                Else
                    textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, oneList, retDrawFont)

                    If textHW.Width <= PrintWidth Then
                        Exit For
                    End If
                End If
            Next
            If is枠内に印刷できない時はNothingで戻る Then
                Return Nothing  '' フリーFaxの時は１行印字でなくて戻る処理が必要
            End If

            ' Every line is drawn one line height below the previous one, using the height of the
            ' last line measured.
            PrintTop += cellData.AdjTextTop
            For Each oneLine In TextsList
                fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, PrintLeft + cellData.AdjTextLeft, PrintTop, _
                                  oneLine, cellData.FontColor, retDrawFont)
                PrintTop += CInt(textHW.Height)
            Next
            Return retDrawFont
        End If
        Return retDrawFont
    End Function
    Public Sub printCell(ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                         ByVal cellData As c印刷_Cell)

        ' Any error shows an OK/Cancel message; Cancel calls 強制終了 and OK returns without drawing
        ' the rest of the cell.
        On Error GoTo L0

        If cellData.noShow Then Exit Sub

        ' Cells that use TextStrings go through the fitting routine. A returned font means the
        ' text has been drawn, so the font is disposed and the Text1–Text3 drawing below is
        ' skipped.
        If cellData.ExTextOption = c印刷_Cell.enText拡張Option.何もしない Then
        Else
            If cellData.TextStrings Is Nothing OrElse (cellData.TextStrings.Length = 0) Then
            Else
                Dim mFontW As Font = f_printCell文字列_枠内調整あり(e, cellData, False)
                If Not (mFontW Is Nothing) Then
                    mFontW.Dispose()
                    Exit Sub
                End If
            End If
        End If
        ' Each of the three lines is masked separately according to secretPrint before being
        ' measured and drawn.
        Dim inputData As String = ConvertSecretString(cellData.secretPrint, cellData.Text1, 0)
        Dim inputData2 As String = ConvertSecretString(cellData.secretPrint, cellData.Text2, 0)
        Dim inputData3 As String = ConvertSecretString(cellData.secretPrint, cellData.Text3, 0)

        Dim retDrawFont As Font = Nothing
        Dim printLeft As Integer
        Dim clalHorz As Integer

        '　印刷可能サイズの時と全体の時の表示を分けている理由はどこなのか分からない
        '　印刷用紙全体の中で印刷出来る領域を原点(0,0)とする座標を使用しているのならば
        '　Left は常に左余白を示す必要が有ります。
        printLeft = PrintableSize.Left
        clalHorz = PrintableSize.Left

        Dim printTop As Integer = PrintableSize.Top
        Dim iPrintTop As Integer = PrintableSize.Top

        If inputData <> "" Or _
           inputData2 <> "" Or _
           inputData3 <> "" Then
            ' Unlike the fitting routine, this font takes FontName and Fontsize as they stand,
            ' with no default for an empty name.
            retDrawFont = fc.gグラフィック関係_印刷専用.drawフォント作成(cellData.FontName, cellData.Fontsize, cellData.FontBold)
            Dim textHW As SizeF
            ' Only the first line's size is measured; the horizontal position and line spacing of
            ' all three lines come from it.
            textHW = fc.gグラフィック関係_印刷専用.calc文字列_高さと幅(e.Graphics, inputData, retDrawFont)

            Dim alignHeight As Integer
            Dim workHeight As Integer

            ' Vertical text fills the cell box and ignores the alignment settings below.
            If cellData.direction > 0 Then
                workHeight = cellData.height
                Dim workWidth As Integer = cellData.width
                printLeft += cellData.left
                printTop += cellData.top

                fc.gグラフィック関係_印刷専用.draw文字列_たて_印刷専用(e.Graphics, _
                                         printLeft, printTop, _
                                         workWidth, workHeight, _
                                         inputData, cellData.FontColor, _
                                         retDrawFont)

                retDrawFont.Dispose()
                Exit Sub
            End If
            ' The three horizontal alignments differ only in where printLeft lands: centred on the
            ' first line's width, right-aligned to it, or 2 units in from the left. workHeight
            ' counts the first line plus each non-empty second and third line. The vertical choice
            ' is the same in each case: top + 2, bottom − workHeight − 1, or centred through
            ' calcHeightCenteringSize.
            If cellData.TextAlignH = en.印刷セル_テキスト印刷位置.センター Then
                printLeft += cellData.left + CInt((cellData.width - textHW.Width) / 2)
                alignHeight = Fix(textHW.Height)
                workHeight = alignHeight

                If inputData2 <> "" Then
                    workHeight += alignHeight
                End If
                If inputData3 <> "" Then
                    workHeight += alignHeight
                End If


                If cellData.NoTextalignV OrElse (cellData.Isレポート機能からの呼び出し AndAlso _
                                                    cellData.TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ) Then
                    printTop += cellData.top + 2
                Else
                    If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                        printTop += cellData.top + cellData.height - workHeight - 1
                    Else '' センタリング
                        printTop += cellData.top + calcHeightCenteringSize(cellData.height, workHeight)
                    End If
                End If
            ElseIf cellData.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ Then
                printLeft += cellData.left + cellData.width - CInt(textHW.Width)
                alignHeight = Fix(textHW.Height)
                workHeight = alignHeight

                If inputData2 <> "" Then
                    workHeight += alignHeight
                End If
                If inputData3 <> "" Then
                    workHeight += alignHeight
                End If

                If cellData.NoTextalignV OrElse (cellData.Isレポート機能からの呼び出し AndAlso _
                                                    cellData.TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ) Then
                    printTop += cellData.top + 2
                Else
                    If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                        printTop += cellData.top + cellData.height - workHeight - 1
                    Else '' センタリング
                        printTop += cellData.top + calcHeightCenteringSize(cellData.height, workHeight)
                    End If
                End If
            Else
                printLeft += cellData.left + 2
                alignHeight = Fix(textHW.Height)
                workHeight = alignHeight

                If inputData2 <> "" Then
                    workHeight += alignHeight
                End If
                If inputData3 <> "" Then
                    workHeight += alignHeight
                End If

                If cellData.NoTextalignV OrElse (cellData.Isレポート機能からの呼び出し AndAlso _
                                                    cellData.TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ) Then
                    printTop += cellData.top + 2
                Else
                    If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                        printTop += cellData.top + cellData.height - workHeight - 1
                    Else '' センタリング
                        printTop += cellData.top + calcHeightCenteringSize(cellData.height, workHeight)
                    End If
                End If
            End If

            fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, printLeft + cellData.AdjTextLeft, printTop + cellData.AdjTextTop, _
                              inputData, cellData.FontColor, retDrawFont)

            Dim moveTop As Integer = CInt(textHW.Height + 1)
            Dim iWidth As Integer = CInt(textHW.Width)

            ' The underline runs under the first line only, as wide as that line, with thickness
            ' WithUnderLine. It does not use the AdjTextLeft/AdjTextTop offsets.
            If cellData.WithUnderLine > 0 Then
                fc.gグラフィック関係_印刷専用.draw直線(e.Graphics, printLeft, printTop + moveTop, _
                                   printLeft + iWidth, printTop + moveTop, _
                                   cellData.FontColor, cellData.WithUnderLine)

            End If
            If inputData2 <> "" Then
                fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, printLeft + cellData.AdjTextLeft, printTop + moveTop + cellData.AdjTextTop, _
                                  inputData2, cellData.FontColor, retDrawFont)
            End If
            If inputData3 <> "" Then
                fc.gグラフィック関係_印刷専用.draw文字列(e.Graphics, printLeft + cellData.AdjTextLeft, printTop + moveTop + moveTop + cellData.AdjTextTop, _
                                  inputData3, cellData.FontColor, retDrawFont)
            End If
            retDrawFont.Dispose()
        End If
        Exit Sub
L0:
        If MsgBox("印刷Cell エラー：" & Err.Description & " ()", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            fc.aシステム関係.強制終了()
        End If
    End Sub

    ''' <summary>
    ''' Splits at splitChar, then wraps each part so its width stays within mojiLen * 2. A character
    ''' counts 2 when StrConv to wide leaves it unchanged and 1 otherwise. Lines start at index 1;
    ''' index 0 stays Nothing.
    ''' With splitChar vbCrLf a lone LF splits as well: a break typed in a text box is one on Mono.
    ''' </summary>
    Public Function MakeSentence(ByVal inSentence As String, ByVal mojiLen As Integer _
                                 , Optional ByVal splitChar As String = vbCrLf _
                                 , Optional ByVal isKaigyoChar As Boolean = False) As String()

        Dim i2 As Integer
        Dim 変数 As Integer
        Dim iPos As Integer
        Dim sentence(0) As String
        Dim Word As Integer
        Dim i3 As Integer
        Dim k As Integer

        ' Turning CRLF into LF first keeps existing CRLF pairs from becoming CR CR LF when every
        ' LF is then turned into CRLF.
        If splitChar = vbCrLf Then inSentence = VB.Replace(VB.Replace(inSentence, vbCrLf, vbLf), vbLf, vbCrLf)
        sentence = VB.Split(inSentence, splitChar)


        ' The output array has a fixed size of 1025 slots. When i3 reaches that length, wrapping
        ' stops and no further text is added.
        Dim workText(1024) As String
        For k = 0 To UBound(sentence)
            変数 = 0
            iPos = 1
            i2 = Len(sentence(k))
            For i1 As Integer = iPos To i2
                ' Example with mojiLen 3, which allows 6 units: a line of characters that count 1
                ' each wraps after 6, so "ABCDEFGH" becomes "ABCDEF" and "GH". Characters that
                ' count 2 wrap after 3. The character that overflows starts the next line.
                If Mid(sentence(k), i1, 1) = StrConv(Mid(sentence(k), i1, 1), VbStrConv.Wide) Then
                    Word = 2
                Else
                    Word = 1
                End If

                変数 += Word
                If 変数 > mojiLen * 2 Then
                    i3 += 1
                    If i3 >= workText.Length Then
                        Exit For
                    End If
                    workText(i3) = Mid(sentence(k), iPos, (i1 - iPos))
                    iPos = i1
                    変数 = Word
                End If
            Next i1

            ' A part that produced no characters, such as the empty part between two consecutive
            ' breaks, becomes "" or vbCr when isKaigyoChar is set. An empty input thus returns
            ' {Nothing, ""}.
            If 変数 > 0 Then

                i3 += 1
                If i3 >= workText.Length Then
                    Exit For
                End If
                workText(i3) = Mid(sentence(k), iPos)
            Else
                i3 += 1
                If i3 >= workText.Length Then
                    Exit For
                End If
                If isKaigyoChar Then
                    workText(i3) = VB.vbCr
                Else
                    workText(i3) = ""
                End If
            End If
        Next

        ReDim Preserve workText(i3)

        Return workText
    End Function

    Public Function SenteceToString(ByVal argText As String, ByVal argLineLength As Integer) As String
        ' The text is decoded with DecodeChar, wrapped by MakeSentence, and the lines from index 1
        ' on are joined with CRLF, leaving slot 0 out. {Nothing, "ab", "cd"} gives "ab", CRLF,
        ' "cd".
        Dim orgText() As String = MakeSentence(fc.s文字関係.DecodeChar(argText, True), argLineLength)
        Dim sText As String = ""
        For i As Integer = 1 To orgText.Length - 1
            sText &= orgText(i)
            If i < orgText.Length - 1 Then sText &= vbCrLf
        Next i

        Return sText
    End Function

    ''
    ' Converts the data Of this object into data for ActiveReports.
    ''
    Public Function Convert印刷CellsToActiveReports() _
                    As List(Of List(Of FcReports.c印刷_Cell))

        ' Pages are converted one by one in order with c印刷_Cell.ConvertForActiveReports. The
        ' source list is then cleared and set to Nothing, so PrintMain cannot use it until it is
        ' filled again.
        Dim PrintDataListOfList1 = New List(Of List(Of FcReports.c印刷_Cell))

        Dim oneListOfCell As List(Of c印刷_Cell)
        For Each oneListOfCell In PrintDataListOfList
            Dim MyData1 = c印刷_Cell.ConvertForActiveReports(oneListOfCell)
            PrintDataListOfList1.Add(MyData1)
        Next
        PrintDataListOfList.Clear()
        PrintDataListOfList = Nothing

        Return PrintDataListOfList1
    End Function
    Public Function append敬称_様など(ByVal i文字列 As String, _
                                      Optional ByVal i敬称 As String = "様", _
                                      Optional ByVal is文字列と敬称の間に空白あり As Boolean = True) As String
        ' Text that is empty, or that already ends in 様 or 殿, is returned unchanged, and so is any
        ' text when the honorific is empty. For 先生 and 机下, the InStr test runs first and
        ' guarantees at least two characters, so Mid never starts at position 0.
        If "" = i文字列 _
        OrElse "様" = Mid(i文字列, Len(i文字列)) _
        OrElse "殿" = Mid(i文字列, Len(i文字列)) _
        OrElse (0 < InStr(i文字列, "先生") AndAlso "先生" = Mid(i文字列, Len(i文字列) - 1)) _
        OrElse (0 < InStr(i文字列, "机下") AndAlso "机下" = Mid(i文字列, Len(i文字列) - 1)) _
        OrElse "" = i敬称 Then
            Return i文字列
        End If
        If "" <> i敬称 Then
            ' Text that already ends with the given honorific is left alone. The InStr test
            ' guarantees the text is long enough for the Mid start to stay at 1 or above.
            If 0 < InStr(i文字列, i敬称) AndAlso i敬称 = Mid(i文字列, Len(i文字列) - Len(i敬称) + 1) Then
                Return i文字列
            End If
        End If

        ' Otherwise the honorific is appended, after one space by default, so "ABC" becomes "ABC
        ' 様".
        If CBool(is文字列と敬称の間に空白あり) Then
            i文字列 &= " "
        End If
        Return i文字列 + i敬称
    End Function
    ''' <summary>
    ''' One column of a table row: heading and body lines kept in parallel arrays. Line k of the row
    ''' is index k of each array, and slot 0 is not counted as a line. The paging routines copy
    ''' entries of this type into pieces that fit a page.
    ''' </summary>
    Public Class c複数行
        ''' <summary>
        ''' 改ページありの時に強調表示を有効にするbool型
        ''' </summary>
        ''' <remarks></remarks>
        Public 強調表示 As Boolean

        ''' <summary>
        ''' The two arrays may differ in length; 行数 takes the longer one, and the paging routines
        ''' resize them to match.
        ''' </summary>
        Public 見出し() As String
        Public 本文() As String
        ''' <summary>
        ''' A cache that 行数's Get recomputes on every read; ToString shows the value from the last
        ''' read.
        ''' </summary>
        Private _行数 As Integer
        ''' <summary>
        ''' Copied unchanged into every piece cut from this entry, so split pieces keep the number
        ''' of the entry they came from.
        ''' </summary>
        Public データ通しNo As Integer

        Public Overrides Function ToString() As String
            '見た目が自分と分からんから作った
            Dim st見出し As String = "" : Dim st本文 As String = ""
            If Not 見出し Is Nothing AndAlso 2 <= 見出し.Length Then st見出し = 見出し(1)
            If Not 本文 Is Nothing AndAlso 2 <= 本文.Length Then st本文 = 本文(1)

            Return MyBase.ToString() & "  行数:" & _行数 & " 見出し:" & st見出し & " 本文:" & st本文
        End Function

        ''' <summary>
        ''' Length minus one of the longer array, or of the only array that is not Nothing. A
        ''' heading of length 4 and a body of length 6 give 5. When 見出し is Nothing, 本文 must not be.
        ''' </summary>
        Public Property 行数() As Integer
            Get
                If 見出し Is Nothing Then
                    _行数 = 本文.Length - 1
                ElseIf 本文 Is Nothing Then
                    _行数 = 見出し.Length - 1
                Else
                    If 見出し Is Nothing And 本文 Is Nothing Then
                        _行数 = 0
                    Else
                        If 見出し.Length > 本文.Length Then
                            _行数 = 見出し.Length - 1
                        ElseIf 見出し.Length < 本文.Length Then
                            _行数 = 本文.Length - 1
                        Else
                            _行数 = 本文.Length - 1
                        End If
                    End If
                End If
                Return _行数
            End Get
            Set(ByVal Value As Integer)
                Value = _行数
            End Set
        End Property
    End Class
End Module
