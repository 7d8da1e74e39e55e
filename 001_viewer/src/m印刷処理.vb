' Splits row data into pages, breaks text into lines by display width, and draws print pages built
' from positioned cells. A PrintDocument page handler calls PrintMain once per page; it draws page
' PrintCurPageNo+1 through ExecPrintPage, which takes that page's cells from PrintDataListOfList
' and passes them to PrintCellAll, which draws each cell's shape and then its text through
' printCell. InitPrintInfo has to run first, because every cell position is offset by the
' PrintableSize it sets. ChangePageList and MakeSentence are helpers that nothing in the drawing
' path here calls. All shared state lives in the module fields.
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Printing

''' <summary>
''' PrintCurPageNo and IsPrintCancel are read by PrintMain but never reset in this module, so they
''' must be set before each job (PrintCurPageNo = 0 starts at page 1).
''' </summary>
Module m印刷処理

    ''' <summary> 印刷用紙印刷時の印刷可能領域座標 </summary>
    Public PrintableSize As Rectangle

    ''' <summary> 
    ''' ページごとの印刷データ 
    ''' </summary> 
    Public PrintDataListOfList As List(Of List(Of c印刷_Cell))

    ''' <summary> 
    ''' プレビュー中かどうか 
    ''' </summary> 
    Public IsPreview As Boolean = False
    ''' <summary> 
    ''' 印刷中かどうか 
    ''' </summary> 
    Public IsPrinting As Boolean = False
    ''' <summary> 
    ''' 印刷をキャンセルするかどうか 
    ''' </summary> 
    Public IsPrintCancel As Boolean = False
    ''' <summary> 
    ''' 複数ページの印刷内容を”すべて”印刷するかどうか 
    ''' </summary>
    Public PrintAll As Boolean = False
    ''' <summary> 
    ''' 複数ページの印刷時に現在印刷しているページNo＜初期値=0＞ 
    ''' </summary>
    Public PrintCurPageNo As Integer = 0

    ''' <summary> 
    ''' 印刷が終了した際に発生するイベント 
    ''' </summary>
    Public Event _EndOfPrintPage()

    ''' <summary>
    ''' Returns pages, each a list of row groups. GyoList holds groups whose entries share one line
    ''' count, ページ内描画可能行数 is the room left on the current page, and Over1pageGyosu is the room on
    ''' each later page. A group that does not fit is cut into pieces across pages.
    ''' </summary>
    Public Function ChangePageList( _
            ByVal  GyoList As List(Of List(Of m印刷処理.c複数行)), _
            ByVal  ページ内描画可能行数 As Integer _
            , ByVal Over1pageGyosu As Integer _
        ) As List(Of List(Of List(Of m印刷処理.c複数行))) '得られた 

        Dim MasterGyoList As List(Of List(Of List(Of m印刷処理.c複数行)))

        Dim _k As Integer
        Dim ページ内Listlist As List(Of List(Of m印刷処理.c複数行)) '得られた 
        Dim ページ内List As List(Of m印刷処理.c複数行) '得られた 
        Dim Gyou1complex As m印刷処理.c複数行
        Dim MaxGyou As Integer = 0  'データ上の行数
        Dim iRest As Integer '残りi行
        Dim OrgList As List(Of m印刷処理.c複数行)

        Dim iGyoSu As Integer
        Dim gyoNo As Integer


        MasterGyoList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ページ内Listlist = New List(Of List(Of m印刷処理.c複数行))

        ページ内List = New List(Of m印刷処理.c複数行)
        Gyou1complex = New m印刷処理.c複数行


        For Each OrgList In GyoList
            gyoNo = gyoNo + 1

            ' 行数 is the upper array index, so a group holds MaxGyou+1 lines. Only the first entry
            ' is read, so every entry of a group is taken to have that count.
            MaxGyou = OrgList(0).行数

            Debug.Print( _
                "行番号：" & gyoNo _
                & "　最大行数:" & MaxGyou _
                & "  ページ内描画可能行数:" & ページ内描画可能行数 _
            )

            ' Example with room 10, later pages 20 and MaxGyou 35: indices 0..10 close the current
            ' page, 11..31 fill a full page, and 31..35 are left for a new open page. The room
            ' then becomes 20-5 = 15.
            If MaxGyou >= ページ内描画可能行数 Then
                _k = 0
                ' _k is the next source index to copy from OrgList's arrays.
                _k = ページ内描画可能行数 + 1
                For Each OrgGyo As m印刷処理.c複数行 In OrgList
                    Gyou1complex = New m印刷処理.c複数行
                    ' The loop runs 0 to room inclusive, so room+1 lines are copied. ReDim
                    ' Preserve grows the new arrays one slot per step.
                    For iGyoSu = 0 To (ページ内描画可能行数)
                        ReDim Preserve Gyou1complex.見出し(iGyoSu)
                        ReDim Preserve Gyou1complex.本文(iGyoSu)
                        Gyou1complex.見出し(iGyoSu) = OrgGyo.見出し(iGyoSu)
                        Gyou1complex.本文(iGyoSu) = OrgGyo.本文(iGyoSu)
                        Gyou1complex.強調表示 = OrgGyo.強調表示
                    Next iGyoSu
                    ページ内List.Add(Gyou1complex)
                Next OrgGyo
                ページ内Listlist.Add(ページ内List)

                Debug.Print( _
                    "行番号：" & gyoNo _
                   & "　保存　ページ内描画可能行数:" & 0 _
                   & "～" & ページ内描画可能行数 _
                 )

                Debug.Print( _
                    "行番号：" & gyoNo _
                    & "　ページ追加" _
                )
                ' The current page is closed here, because the group ran past its end.
                MasterGyoList.Add(ページ内Listlist)
                ページ内Listlist = New List(Of List(Of m印刷処理.c複数行))

                Debug.Print( _
                    "行番号：" & gyoNo _
                    & "　ページ内リストクリア:ページあふれ" _
                )

                ページ内List = New List(Of m印刷処理.c複数行)
                iRest = MaxGyou - ページ内描画可能行数
                'ページ内描画可能行数 = ２ページ目<以降>の行数
                ページ内描画可能行数 = Over1pageGyosu
                ' Builds one full later page per pass while more lines are left than a page holds.
                Do Until iRest <= ページ内描画可能行数
                    Debug.Print( _
                        "行番号：" & gyoNo _
                        & "　【LOOPイン】 はみ出し行数:" & iRest _
                        & " ページ内描画可能行数:" & ページ内描画可能行数 _
                    )
                    For Each OrgGyo As m印刷処理.c複数行 In OrgList
                        Gyou1complex = New m印刷処理.c複数行
                        For iGyoSu = 0 To (ページ内描画可能行数)
                            ReDim Preserve Gyou1complex.見出し(iGyoSu)
                            ReDim Preserve Gyou1complex.本文(iGyoSu)
                            Gyou1complex.見出し(iGyoSu) = OrgGyo.見出し(_k + iGyoSu)
                            Gyou1complex.本文(iGyoSu) = OrgGyo.本文(_k + iGyoSu)
                            Gyou1complex.強調表示 = OrgGyo.強調表示
                        Next iGyoSu
                        ページ内List.Add(Gyou1complex)
                    Next OrgGyo
                    ページ内Listlist.Add(ページ内List)

                    Debug.Print( _
                        "行番号：" & gyoNo _
                       & "　保存　Last行数:" & _k _
                       & "～" & _k + iGyoSu _
                     )

                    ' _k moves ahead by the room, and iRest drops by the same amount, which is
                    ' what ends the loop.
                    _k = _k + ページ内描画可能行数

                    iRest = iRest - ページ内描画可能行数

                    Debug.Print( _
                        "行番号：" & gyoNo _
                        & "　はみ出し行数:" & iRest _
                    )
                    '■画面描画可能行数に収まらない場合は、次のページリスト作成する。
                    Debug.Print( _
                        "行番号：" & gyoNo _
                        & "　ページ追加" _
                    )
                    MasterGyoList.Add(ページ内Listlist)

                    If iRest <= ページ内描画可能行数 Then
                        Debug.Print( _
                            "行番号：" & gyoNo _
                            & "　ページ内リストクリア:１行でページはみ出しした場合" _
                        )
                    End If
                    ページ内Listlist = New List(Of List(Of m印刷処理.c複数行))

                    ページ内List = New List(Of m印刷処理.c複数行)
                Loop

                '■以下の行ははみ出した（描画ページをまたいだ）行だから、保存だよね。
                If iRest <> 0 Then
                    ' The leftover lines go into slots 1..iRest, and slot 0 stays Nothing. They
                    ' are added to the open page, which stays open for the next group.
                    For Each OrgGyo As m印刷処理.c複数行 In OrgList

                        Gyou1complex = New m印刷処理.c複数行
                        For iGyoSu = 0 To (iRest - 1)
                            ReDim Preserve Gyou1complex.見出し(iGyoSu + 1)
                            ReDim Preserve Gyou1complex.本文(iGyoSu + 1)
                            Gyou1complex.見出し(iGyoSu + 1) = OrgGyo.見出し(_k + iGyoSu)
                            Gyou1complex.本文(iGyoSu + 1) = OrgGyo.本文(_k + iGyoSu)
                            Gyou1complex.強調表示 = OrgGyo.強調表示

                        Next iGyoSu
                        ページ内List.Add(Gyou1complex)
                    Next OrgGyo
                    ページ内Listlist.Add(ページ内List)
                    ページ内List = New List(Of m印刷処理.c複数行)

                    Debug.Print( _
                        "行番号：" & gyoNo _
                        & "　保存　はみ出し行数:" & iRest _
                        & "　Last行数:" & _k _
                        & "～" & _k + iGyoSu _
                    )
                Else
                    '//無
                End If

                ページ内描画可能行数 = ページ内描画可能行数 - iRest

            Else
                ' The group fits, so its original list is added as it is and the room shrinks by
                ' MaxGyou.
                Debug.Print( _
                    "行番号：" & gyoNo _
                    & "　保存" _
                )
                ページ内Listlist.Add(OrgList)

                ページ内描画可能行数 = ページ内描画可能行数 - MaxGyou

            End If

        Next OrgList

        ' The open page is always appended. The result therefore has at least one page, and its
        ' last page is empty when the input is empty or when a group ended exactly at a page
        ' boundary.
        MasterGyoList.Add(ページ内Listlist)

        Return MasterGyoList

    End Function


    ''' <summary>
    ''' Sets the paper orientation (and the printer, when a name is given) and takes the printable area
    ''' of the page into PrintableSize, in tenths of a millimetre from the paper's corner.
    ''' </summary>
    Public Sub InitPrintInfo(ByVal pd As PrintDocument, ByVal 方向 As en.印刷_方向, ByVal printerName As String)
        ' An empty name keeps the printer already selected in pd.
        If printerName <> "" Then pd.PrinterSettings.PrinterName = printerName
        pd.DefaultPageSettings.Landscape = (方向 = en.印刷_方向.よこ)
        Dim area As RectangleF = pd.DefaultPageSettings.PrintableArea
        ' PrintableArea may not follow the orientation just set. When its shape disagrees with
        ' Landscape, X/Y and width/height are swapped, so an 800x1100 area becomes 1100x800 for
        ' landscape.
        If pd.DefaultPageSettings.Landscape <> (area.Width > area.Height) Then
            area = New RectangleF(area.Y, area.X, area.Height, area.Width)
        End If
        With fc.gグラフィック関係
            ' PrintableSize's origin is what PrintCellAll and printCell add to every cell
            ' position.
            PrintableSize = New Rectangle(.Inch2Mili(area.X), .Inch2Mili(area.Y), .Inch2Mili(area.Width), .Inch2Mili(area.Height))
        End With
    End Sub

    ''' <summary>
    ''' Handles one PrintPage event. It draws the current page, then decides through e.HasMorePages
    ''' whether the framework calls again.
    ''' </summary>
    Public Sub PrintMain(ByVal pd As PrintDocument, ByVal e As PrintPageEventArgs)

        With pd
            IsPreview = .PrintController.IsPreview
        End With

        ' Drawing helpers work in millimetre units only for this page. The Finally block restores
        ' the flag even on an error or an early Exit Sub.
        fc.gグラフィック関係.Is単位_ミリ = True
        Try

            If IsPreview Then
                ' PrintCurPageNo is 0-based and ExecPrintPage takes a 1-based page number.
                ExecPrintPage(e, PrintCurPageNo + 1)
            Else
                ' On real output, the same page drawing is handed to ビットマップで印刷 as a callback that
                ' receives the arguments to draw on.
                xData.gグラフィック関係_Data.ビットマップで印刷(e, Sub(p) ExecPrintPage(p, PrintCurPageNo + 1))
            End If

            fc._DoEvents()

            ' A real print without PrintAll emits only the current page. PrintCurPageNo does not
            ' advance, and _EndOfPrintPage is not raised on this path.
            If IsPreview = False And PrintAll = False Then
                e.HasMorePages = False
                Exit Sub

            Else
                ' With 3 pages, the calls draw pages 1, 2 and 3 as the counter goes to 1, 2 and 3.
                ' At 3 < 3 the job ends and _EndOfPrintPage is raised. A cancel also ends it after
                ' the current page.
                PrintCurPageNo = PrintCurPageNo + 1
                If Not IsPrintCancel And PrintCurPageNo < PrintDataListOfList.Count Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False

                    '印刷が終了したことを通知する 
                    RaiseEvent _EndOfPrintPage()
                End If
            End If

        Catch ex As Exception
            ' On an error the job ends with a message and the end event is raised.
            IsPrinting = False
            e.HasMorePages = False
            MsgBox("印刷エラー：" & ex.Message, MsgBoxStyle.OkOnly)
            RaiseEvent _EndOfPrintPage()
            Exit Sub
        Finally
            fc.gグラフィック関係.Is単位_ミリ = False
        End Try

    End Sub


    ' <summary>表示イベントEx</summary>
    ''' <param name="e">[IN ]作画情報 </param> 
    ''' <param name="PageNo">[IN ]印刷するページNo.</param> 
    Public Sub ExecPrintPage(ByVal e As PrintPageEventArgs, ByVal PageNo As Integer)

        Dim cellData As List(Of c印刷_Cell)
        Dim r As Rectangle
        Dim PrintFileName As String 'Cellデータ一覧ファイル名

        ' IsPrinting is true while the page draws. If an exception escapes, PrintMain's Catch
        ' clears it.
        IsPrinting = True

        ' GetSortedPrintFileName returns a fixed non-empty string, so the block below always runs.
        PrintFileName = GetSortedPrintFileName(PageNo)
        If PrintFileName <> "" Then

            ' The margin rectangle is drawn only in preview, so the page outline appears on screen
            ' but not on paper.
            If IsPreview Then
                'プレビュー画面の枠線用四角（ページサイズの四角）
                r = e.MarginBounds

                fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, fc.gグラフィック関係.Inch2Mili(r.Left), fc.gグラフィック関係.Inch2Mili(r.Top), fc.gグラフィック関係.Inch2Mili(r.Right), fc.gグラフィック関係.Inch2Mili(r.Bottom), Color.FromArgb(220, 220, 220), Color.AliceBlue, 1)
            End If

            '単一cellのListをロード
            cellData = PrintDataListOfList(PageNo - 1)

            ' The watermark cell covers the whole printable area and is appended last, so it is
            ' drawn over the page's own cells.
            If PropRes.Is体験版 Then
                Dim w As New c印刷_Cell
                With w
                    .left = 0
                    .width = PrintableSize.Width
                    .height = PrintableSize.Height
                    .top = 0
                    .Text1 = "SAMPLE"
                    .FontColor = Color.FromArgb(220, 220, 220)
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 60
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .NoFrame = True
                End With
                cellData.Add(w)
            End If

            PrintCellAll(e, cellData)
        End If

        IsPrinting = False

    End Sub


    Private Function GetSortedPrintFileName( _
          ByVal  pageNo As Integer _
    ) As String

        Return "dummy"

    End Function


    ''' <summary> 
    ''' 印刷処理　印刷データファイルから読んだCell情報を印刷する 
    ''' &lt;param name="cellDataFileName"&gt;印刷データファイル名, &lt;param&gt;  
    ''' &lt;param name="e"&gt;作画情報, &lt;param&gt; 
    ''' </summary> 
    Public Sub PrintCellAll( _
          ByVal e As PrintPageEventArgs _
        , ByVal cellDataList As List(Of c印刷_Cell) _
    )

        Dim cellData As c印刷_Cell
        Dim Frame As Integer
        Dim col_PageBackcolor As Color = Color.White
        Dim col_PageForecolor As Color = Color.Black
        Dim f_Backcolor As Boolean = False
        Dim f_forecolor As Boolean = False

        ' A failing statement is skipped and the next one runs. A bad cell is drawn partly, and
        ' the loop goes on to the following cells.
        On Error Resume Next

        For Each cellData In cellDataList
            ' Only a non-white BackColor is filled. White means no fill for this cell.
            If cellData.BackColor <> Color.White Then
                '/白以外ならPage全域にかぶせる
                col_PageBackcolor = cellData.BackColor
                f_Backcolor = False
            Else
                f_Backcolor = True
            End If

            ' The test is against fully transparent black, not opaque black. A cell with that
            ' value inherits the fore color of the previous cell that set one, starting from
            ' Black.
            If cellData.FontColor <> Color.FromArgb(0, 0, 0, 0) Then
                '/黒以外ならPage全域にかぶせる
                col_PageForecolor = cellData.FontColor
                f_forecolor = False
            Else
                f_forecolor = True
            End If

            Dim x_left As Integer
            Dim x_top As Integer

            ' Cell coordinates are relative to the printable area's origin.
            x_left = PrintableSize.Left + cellData.left
            x_top = PrintableSize.Top + cellData.top

            ' The colors above are updated before this check, so a hidden cell still passes its
            ' fore color on to later cells.
            If cellData.noShow Then
                Continue For
            End If

            If cellData.AttrHardCopy Then
                If Run.MajorNo = 2 Then
                Else
                End If
            ElseIf cellData.AttrLineDot Then
                Dim lineH As Integer = 1
                If cellData.FrameBold > 0 Then
                    lineH = cellData.FrameBold
                End If

            ElseIf cellData.AttrLine Then
                ' A negative height reverses the slope. Width 100 and height -20 draw from (L,
                ' T+20) to (L+100, T), while height 20 draws from (L, T) to (L+100, T+20). Line
                ' width is at least 1.
                Dim y1 As Integer = 0
                Dim y2 As Integer

                y2 = cellData.height
                If y2 < 0 Then
                    y1 = 0 - y2
                    y2 = 0
                End If
                Dim lineH As Integer = Math.Max(1, cellData.FrameBold)

                fc.gグラフィック関係.draw直線(e.Graphics, _
                    x_left, x_top + y1, _
                    x_left + cellData.width, x_top + y2, _
                        col_PageForecolor, lineH _
                    )

            ElseIf cellData.AttrCircle Then
                ' The circle uses the cell's width as its size and the inherited fore color, not
                ' the cell's own FontColor.
                fc.gグラフィック関係.draw円(e.Graphics, _
                     x_left, x_top _
                    , cellData.width _
                    , col_PageForecolor _
                    , 3 _
                )

            ElseIf Not cellData.NoFrame Then
                ' The frame width is FrameBold when that is above 1, otherwise 1.
                Frame = 1
                If cellData.FrameBold > 1 Then
                    Frame = cellData.FrameBold
                End If

                ' A frame-only box is outlined in the cell's FontColor with no fill.
                If cellData.FrameOnly Then
                    Dim polyPoint(3) As System.Drawing.Point
                    polyPoint(0).X = x_left
                    polyPoint(0).Y = x_top
                    polyPoint(1).X = polyPoint(0).X + cellData.width
                    polyPoint(1).Y = polyPoint(0).Y
                    polyPoint(2).X = polyPoint(1).X
                    polyPoint(2).Y = polyPoint(1).Y + cellData.height
                    polyPoint(3).X = polyPoint(0).X
                    polyPoint(3).Y = polyPoint(2).Y

                    fc.gグラフィック関係.draw多角形(e.Graphics, polyPoint, cellData.FontColor, Frame)
                Else
                    Dim polyPoint2(3) As System.Drawing.Point
                    polyPoint2(0).X = x_left
                    polyPoint2(0).Y = x_top
                    polyPoint2(1).X = polyPoint2(0).X + cellData.width
                    polyPoint2(1).Y = polyPoint2(0).Y
                    polyPoint2(2).X = polyPoint2(1).X
                    polyPoint2(2).Y = polyPoint2(1).Y + cellData.height
                    polyPoint2(3).X = polyPoint2(0).X
                    polyPoint2(3).Y = polyPoint2(2).Y
                    ' The fill is drawn before the black outline so the outline stays visible on
                    ' top.
                    If Not f_Backcolor Then
                        fc.gグラフィック関係.draw多角形_塗りつぶし(e.Graphics, polyPoint2, col_PageBackcolor)
                    End If
                    fc.gグラフィック関係.draw多角形(e.Graphics, polyPoint2, Color.Black, Frame)
                End If

            Else
                ' A frameless cell gets only its background fill, and only when BackColor is not
                ' white.
                If Not f_Backcolor Then
                    fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, _
                        x_left, x_top + 0, x_left + cellData.width, x_top + cellData.height, col_PageBackcolor, col_PageBackcolor, 1)
                End If

            End If

            ' Draws a circle of size WithCircle around the cell's middle, shifted 2 units to the
            ' right, in FontColor.
            If cellData.WithCircle > 0 Then
                fc.gグラフィック関係.draw円(e.Graphics, _
                    x_left + CInt(cellData.width / 2) + 2 _
                    , x_top + CInt(cellData.height / 2) _
                    , cellData.WithCircle _
                    , cellData.FontColor _
                    , 3 _
                )
            End If

            ' Text is drawn last so it lies over the frame and fill.
            printCell(e, cellData)
        Next

    End Sub

    ''' <summary>
    ''' Returns the top offset that centres text of height iTextHeight in iHeight. Differences in
    ''' the listed bands are adjusted before halving.
    ''' </summary>
    Private Function calcHeightCenteringSize(ByVal iHeight As Integer, ByVal iTextHeight As Single) As Integer
        Dim s As Single = (iHeight - iTextHeight)
        If (s < 0) Then
            If -50 < s And s <= -30.1 Then
                s = s + 4
            ElseIf -30.1 < s And s <= -15.1 Then
                s = s + 2
            ElseIf -15.1 < s And s <= -5.1 Then
                s = s + 0
            End If
        Else
            If 5 <= s And s <= 7 Then
                s = 10
            ElseIf 7.1 <= s And s <= 10 Then
                s = 12
            ElseIf 10.1 <= s And s <= 15 Then
                s = 16
            End If
        End If
        ' Fix truncates toward zero. Height 40 and text 34 give s = 6, raised to 10, so the offset
        ' is 5. Height 20 and text 45 give s = -25, which becomes -23, so the offset is -11.
        Return Fix(s / 2)
    End Function

    ''' <summary>
    ''' 印刷処理　印刷データのcell情報を1 cell印刷する 
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="cellData">印刷データ一覧ファイル</param>
    ''' <remarks></remarks>
    Public Sub printCell(ByVal e As PrintPageEventArgs, ByVal cellData As c印刷_Cell)
        ' Any error jumps to L0, where the user can continue or end the program.
        On Error GoTo L0

        If cellData.noShow Then
            Exit Sub
        End If

        Dim h As Integer
        Dim objFont As Font = Nothing
        ' x and y start at the printable origin, and each alignment branch adds the cell offset.
        Dim x As Integer = PrintableSize.Left
        Dim w_x As Integer = PrintableSize.Left
        Dim y As Integer = PrintableSize.Top
        Dim w_y As Integer = PrintableSize.Top

        If cellData.Text1 <> "" Or cellData.Text2 <> "" Or cellData.Text3 <> "" Then
            'Cellの印刷
            objFont = fc.gグラフィック関係.drawフォント作成(cellData.FontName, cellData.Fontsize, cellData.FontBold)

            '####センタリング処理####
            Dim h1 As Integer
            Dim strSize As SizeF

            ' Only Text1 is measured. Text2 and Text3 reuse its x position and its line height.
            strSize = fc.gグラフィック関係.calc文字列_高さと幅(e.Graphics, cellData.Text1, objFont)
            If cellData.TextAlignH = en.印刷セル_テキスト印刷位置.センター Then
                ' Example: width 100 and text width 37.5 give an offset of CType(31.25) = 31.
                x = x + cellData.left + CType((cellData.width - strSize.Width) / 2, Integer)
                ' h is the block height: one line for Text1 plus one more for each non-empty Text2
                ' and Text3. It is used for vertical placement.
                h1 = Fix(strSize.Height)
                h = h1
                '' If 文字列なし then 行を空けない
                If cellData.Text2 <> "" Then
                    h = h + h1
                End If
                If cellData.Text3 <> "" Then
                    h = h + h1
                End If

                ' NoTextalignV places the text 2 units below the cell top. Otherwise 下寄せ puts the
                ' block's bottom 1 unit above the cell bottom, and any other value centres it.
                If cellData.NoTextalignV Then
                    y = y + cellData.top + 2
                Else
                    If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                        y = y + cellData.top + cellData.height - h - 1
                    Else
                        'センタリング処理
                        y = y + cellData.top + calcHeightCenteringSize(cellData.height, h)

                    End If
                End If

            ElseIf cellData.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ Then
                ' Right alignment puts the end of Text1 at the cell's right edge.
                x = x + cellData.left + cellData.width - CType(strSize.Width, Integer)
                h1 = Fix(strSize.Height)
                h = h1
                If cellData.Text2 <> "" Then
                    h = h + h1
                End If
                If cellData.Text3 <> "" Then
                    h = h + h1
                End If

                If cellData.NoTextalignV Then
                    y = y + cellData.top + 2
                Else
                    If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                        y = y + cellData.top + cellData.height - h - 1
                    Else
                        'センタリング処理
                        y = y + cellData.top + calcHeightCenteringSize(cellData.height, h)
                    End If
                End If

            Else
                ' Any other alignment indents the text 2 units from the cell's left edge.
                x = x + cellData.left + 2
                h1 = Fix(strSize.Height)
                h = h1
                If cellData.Text2 <> "" Then
                    h = h + h1
                End If
                If cellData.Text3 <> "" Then
                    h = h + h1
                End If
                If cellData.NoTextalignV Then
                    y = y + cellData.top + 2
                Else
                    If cellData.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ Then
                        y = y + cellData.top + cellData.height - h - 1
                    Else
                        'センタリング処理
                        y = y + cellData.top + calcHeightCenteringSize(cellData.height, h)
                    End If
                End If
            End If

            fc.gグラフィック関係.draw文字列(e.Graphics, x, y, cellData.Text1, cellData.FontColor, objFont)

            Dim liney As Integer
            Dim linex As Integer
            liney = CType(strSize.Height + 1, Integer)
            linex = CType(strSize.Width, Integer)

            ' Only Text1 is underlined, across its measured width, with WithUnderLine as the line
            ' width.
            If cellData.WithUnderLine > 0 Then
                fc.gグラフィック関係.draw直線(e.Graphics, _
                    x, _
                    y + liney, _
                    x + linex, _
                    y + liney, _
                    cellData.FontColor, _
                    cellData.WithUnderLine _
                )
            End If

            If cellData.Text2 <> "" Then
                fc.gグラフィック関係.draw文字列(e.Graphics, x, y + liney, cellData.Text2, cellData.FontColor, objFont)
            End If

            ' Text3 always sits on the third line, even when Text2 is empty, although h then
            ' counted only two lines.
            If cellData.Text3 <> "" Then
                fc.gグラフィック関係.draw文字列(e.Graphics, x, y + liney + liney, cellData.Text3, cellData.FontColor, objFont)
            End If

            objFont.Dispose()

        End If

        Exit Sub

L0:
        ' Cancel ends the program through 強制終了. OK just leaves this cell.
        If MsgBox("印刷Cell エラー：" & Err.Description & " ()", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            fc.aシステム関係.強制終了()
        End If

    End Sub


    ''' <summary>
    ''' 文章を分割する
    ''' </summary>
    ''' <param name="inSentence">入力元の文章</param>
    ''' <param name="mojiLen">IN 指定する文字数、または 文字列を分割して配列に包含する</param>
    ''' <param name="splitChar">IN デフォルトは\r\n</param>
    ''' <param name="isKaigyoChar">IN 改行も配列に格納する場合 TRUE それ以外は FALSE or 省略</param>
    ''' <returns>分割された文字列の配列型 string。eg., sen => sen(1),sen(2)    </returns>
    ''' <remarks></remarks>
    Public Function MakeSentence(ByVal inSentence As String, ByVal mojiLen As Integer, Optional ByVal splitChar As String = vbCrLf, Optional ByVal isKaigyoChar As Boolean = False) As String()
        ' Breaks each splitChar-separated part of inSentence into lines of at most mojiLen
        ' full-width characters. A full-width character counts 2 and a half-width character counts
        ' 1, against a limit of mojiLen*2.
        Dim JB As Integer
        Dim sen(0) As String
        Dim i As Integer
        Dim j As Integer
        Dim sl As Integer
        Dim il As Integer
        Dim idel As Integer
        Dim fzen As Integer

        ' Microsoft.VisualBasic.Split gives one empty element for an empty string, so empty input
        ' returns {Nothing, ""}.
        sen = Split(inSentence, splitChar)
        ' Results start at index 1 and index 0 stays Nothing. The array is sized for the most
        ' lines the input can yield.
        Dim outSen(Len(inSentence) + UBound(sen) + 1) As String
        JB = 0
        For il = 0 To UBound(sen)
            sl = 0
            idel = 1
            j = Len(sen(il))
            For i = idel To j
                ' A character counts as full-width when widening it leaves it unchanged.
                If Mid(sen(il), i, 1) = StrConv(Mid(sen(il), i, 1), VbStrConv.Wide) Then '全角
                    fzen = 2
                Else                                                                                         '半角
                    fzen = 1
                End If

                sl = sl + fzen
                ' When adding a character passes the limit, the text before it is stored and the
                ' character starts the next line. With mojiLen 3, "ABCDEFGH" gives "ABCDEF" and
                ' "GH", and "あいうえ" gives "あいう" and "え".
                If sl > mojiLen * 2 Then             '//現在行　印刷幅越え
                    JB = JB + 1
                    outSen(JB) = Mid(sen(il), idel, i - idel)       '//現在行格納
                    idel = i
                    sl = fzen
                End If
            Next i
            ' An empty part still takes a slot: "" by default, or vbCr when isKaigyoChar is True.
            If sl > 0 Then                                         '　残り行
                JB = JB + 1
                outSen(JB) = Mid(sen(il), idel)    '　現在行格納
            Else
                JB = JB + 1
                If isKaigyoChar Then
                    outSen(JB) = vbCr                                             ' 改行のみ
                Else
                    outSen(JB) = ""
                End If
            End If
        Next il

        '/文字サイズによって増減するので、(メモリの)あまっちょろい要素は削る
        ReDim Preserve outSen(JB)

        ' After the trim, UBound equals the number of lines produced.
        Return outSen

    End Function


    ''' <summary>
    ''' Holds one row's heading and body text as parallel arrays, line by line, plus a highlight
    ''' flag that ChangePageList copies to every piece of the row.
    ''' </summary>
    Public Class c複数行
        Public 強調表示 As Boolean
        Public 見出し As String()
        Public 本文 As String()
        Private _行数 As Integer

        ''' <summary>見出し、本文の要素数-1</summary>
        Public Property 行数 As Integer
            Get
                ' Gives the upper index of the longer array, or 0 when both are Nothing. 見出し of
                ' length 3 and 本文 of length 5 give 4, and two empty arrays give -1.
                If 見出し Is Nothing And 本文 Is Nothing Then
                    _行数 = 0
                ElseIf 見出し Is Nothing Then
                    _行数 = 本文.Length - 1
                ElseIf 本文 Is Nothing Then
                    _行数 = 見出し.Length - 1
                Else
                    If 見出し.Length > 本文.Length Then
                        _行数 = 見出し.Length - 1
                    ElseIf 見出し.Length < 本文.Length Then
                        _行数 = 本文.Length - 1
                    Else
                        _行数 = 本文.Length - 1
                    End If
                End If
                Return _行数
            End Get
            Set(ByVal value As Integer)
                value = _行数
            End Set
        End Property
    End Class


End Module
