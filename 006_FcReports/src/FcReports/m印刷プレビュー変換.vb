' Builds the print preview in three steps. InitPrintInfo sets the paper, direction and
' PrintableSize. PrintMain_ActiveReports then walks PrintDataListOfList page by page, and DrawCell
' turns each visible cell into queued draw calls on a single rpt印刷プレビュー変換 before the report is
' run. The module fields hold shared state: IsPrintCancel is also read by the report's PageStart
' and FetchData handlers, and images are shared by index through AddImagePrintingList. The
' stopwatches are only started and stopped, never reset, so their times add up across runs.
Namespace FcReports
    ''' <summary>
    ''' Turns the cell pages in PrintDataListOfList (units: 0.1 mm from the printable area's corner)
    ''' into an rpt印刷プレビュー変換 and puts its document into the preview.
    ''' </summary>
    Public Module m印刷プレビュー変換
        Public PrintableSize As Rectangle
        Public PrintDirection As AR_en.印刷_方向
        Public PrintDataListOfList As List(Of List(Of c印刷_Cell))
        Public IsPrintCancel As Boolean = False
        ''' <summary>
        ''' Cells refer to entries by img_savedIndex, and the list is never cleared here, so those
        ''' indexes stay valid between runs.
        ''' </summary>
        Private mImagePrintingList As New List(Of c印刷_Imageデータ)

        Public sw文字列 As New Stopwatch
        Public sw図形 As New Stopwatch
        Public swページの作成 As New Stopwatch
        Public swページのNew処理 As New Stopwatch
        Public swページの変換処理 As New Stopwatch
        Public swページのRun As New Stopwatch
        Public swページの追加 As New Stopwatch
        Public sw高さと幅の取得 As New Stopwatch

        ''' <summary>Returns the image's index in the list, adding it when it is not there yet.</summary>
        Public Function AddImagePrintingList(ByVal i As Image, ByVal f As Boolean) As Integer
            ' Matched by reference, so an equal but separate Image object is added again.
            Dim index = mImagePrintingList.FindIndex(Function(d) d.ImageData Is i)
            If index >= 0 Then Return index
            mImagePrintingList.Add(New c印刷_Imageデータ(i, f))
            Return mImagePrintingList.Count - 1
        End Function

        ''' <summary>
        ''' Sets the preview document's paper (A4, or A3 when the shared print settings ask for it) and
        ''' direction, and the printable size in 0.1 mm: the paper less the 0.5 cm margin that
        ''' rpt印刷プレビュー変換 keeps on each side.
        ''' </summary>
        Public Sub InitPrintInfo(ByVal doc As DataDynamics.ActiveReports.Document.Document, ByVal 方向 As AR_en.印刷_方向, ByVal printerName As String)
            If printerName <> "" Then doc.Printer.PrinterSettings.PrinterName = printerName
            PrintDirection = 方向
            Dim isA3 = c印刷_共通設定.印刷関連_定義.印刷_IsA3
            doc.Printer.PaperKind = If(isA3, Drawing.Printing.PaperKind.A3, Drawing.Printing.PaperKind.A4)
            doc.Printer.Landscape = (方向 = AR_en.印刷_方向.よこ)
            ' For example, A4 gives 2100−100 = 2000 by 2970−100 = 2870 tenths of a millimetre, and
            ' landscape swaps this to 2870 by 2000.
            Dim w = If(isA3, 2970, 2100) - 100, h = If(isA3, 4200, 2970) - 100
            PrintableSize = If(doc.Printer.Landscape, New Rectangle(0, 0, h, w), New Rectangle(0, 0, w, h))
        End Sub

        ''' <summary>
        ''' Draws every cell of every page onto a new rpt印刷プレビュー変換, runs it and shows its document in
        ''' the preview. The indicator's cancel button stops before the next page.
        ''' </summary>
        Public Sub PrintMain_ActiveReports(ByVal dForm As d印刷プレビュー_base, ByVal インジケータ表示 As Boolean)
            IsPrintCancel = False
            swページの作成.Start()
            Dim indicator As d印刷インジケータ_base = Nothing
            If インジケータ表示 Then
                indicator = New d印刷インジケータ_base
                ' Cancel is polled once per page in the loop below.
                AddHandler indicator.btnキャンセル.Click, Sub() IsPrintCancel = True
                indicator.タイトル更新("帳票を作成中です・・・")
                indicator.最大値更新(PrintDataListOfList.Count, 0)
                indicator.Show()
            End If

            swページのNew処理.Start()
            ' Paper comes from the shared settings again and landscape comes from PrintDirection,
            ' so InitPrintInfo must run first for the direction to match.
            Dim rpt As New rpt印刷プレビュー変換(If(c印刷_共通設定.印刷関連_定義.印刷_IsA3, Drawing.Printing.PaperKind.A3, Drawing.Printing.PaperKind.A4),
                                              PrintDirection = AR_en.印刷_方向.よこ)
            swページのNew処理.Stop()

            swページの変換処理.Start()
            For i = 0 To PrintDataListOfList.Count - 1
                If IsPrintCancel Then Exit For
                ' Selects the 1-based page that the draw calls below queue their controls into.
                rpt.ページ = i + 1
                For Each cell In PrintDataListOfList(i)
                    If Not cell.noShow Then DrawCell(rpt, cell)
                Next
                If indicator IsNot Nothing Then indicator.現在値更新(-1)
                ' Conversion runs on the UI thread, so this lets the indicator repaint and handle
                ' its cancel click.
                Application.DoEvents()
            Next
            swページの変換処理.Stop()

            swページのRun.Start()
            ' Running the report draws the queued controls page by page, and after a cancel its
            ' handlers drop the pages that were not converted.
            rpt.Run()
            swページのRun.Stop()

            swページの追加.Start()
            dForm.Viewer.Document = rpt.Document
            swページの追加.Stop()

            If indicator IsNot Nothing Then indicator.Dispose()
            swページの作成.Stop()
        End Sub

        ''' <summary>One cell: its picture, line, circle or frame and fill, then its text lines.</summary>
        Private Sub DrawCell(ByVal rpt As rpt印刷プレビュー変換, ByVal c As c印刷_Cell)
            ' Edges are in tenths of a millimetre, and the weight is at least 1, so a zero
            ' FrameBold still draws a thin line.
            Dim l = c.left, t = c.top, r = c.left + c.width, b = c.top + c.height
            Dim bold = Math.Max(1, c.FrameBold)
            If c.AttrHardCopy Then
                ' The cell's own image wins. Otherwise the saved index is looked up, and an
                ' out-of-range index gives Nothing, so no picture is drawn.
                Dim img = If(c.img_data, If(c.img_savedIndex < mImagePrintingList.Count, mImagePrintingList(c.img_savedIndex).ImageData, Nothing))
                If img IsNot Nothing Then rpt.DrawImage(img, l, t, If(c.width = 0, img.Width, c.width), If(c.height = 0, img.Height, c.height))
            ElseIf c.AttrLine OrElse c.AttrGraphLine Then
                ' A negative height draws a rising line.
                If c.height < 0 AndAlso c.AttrLine Then
                    ' For example, t 100 and height −50 draw from (l, 150) up to (r, 100); graph
                    ' lines always use the falling form.
                    rpt.draw直線(l, t - c.height, r, t, c.FontColor, bold)
                Else
                    rpt.draw直線(l, t, r, b, c.FontColor, bold)
                End If
            ElseIf c.AttrCircle Then
                ' Left and top act as the centre and width as the radius, and the fixed weight 5
                ' maps to 2 points in 線幅調整.
                rpt.draw円(l, t, c.width, c.FontColor, 5)
            ElseIf c.AttrCircleFill Then
                rpt.draw円_塗りつぶし(l, t, c.width, c.FontColor)
            ElseIf Not c.AttrLineDot Then
                ' Frame-only cells use the font colour, framed cells with a non-white fill get a
                ' black outline, other framed cells a plain black box, and frameless cells only a
                ' fill when it is not white.
                If Not c.NoFrame AndAlso c.FrameOnly Then
                    rpt.draw四角形(l, t, r, b, c.FontColor, bold)
                ElseIf Not c.NoFrame AndAlso c.BackColor <> Color.White Then
                    rpt.draw四角形_塗りつぶし(l, t, r, b, Color.Black, c.BackColor, bold)
                ElseIf Not c.NoFrame Then
                    rpt.draw四角形(l, t, r, b, Color.Black, bold)
                ElseIf c.BackColor <> Color.White Then
                    rpt.draw四角形_塗りつぶし(l, t, r, b, c.BackColor, c.BackColor)
                End If
            End If
            ' WithCircle is a radius around the cell centre, shifted 2 to the right.
            If c.WithCircle > 0 Then rpt.draw円(l + CInt(c.width / 2) + 2, t + CInt(c.height / 2), c.WithCircle, c.FontColor, 5)

            ' Empty lines are dropped, so a later line moves up into the gap.
            Dim lines = {c.Text1, c.Text2, c.Text3}.Where(Function(s) Not String.IsNullOrEmpty(s)).ToList()
            If lines.Count = 0 Then Return
            Using f = c印刷関連.drawフォント作成(c.FontName, c.Fontsize, c.FontBold)
                If c.direction > 0 Then
                    ' Vertical text prints only the first line, sized to the whole cell.
                    rpt.draw文字列_たて_印刷専用(l, t, c.width, c.height, lines(0), c.FontColor, f)
                    Return
                End If
                ' The first line's height is used for every line.
                Dim size = rpt.calc文字列_高さと幅(lines(0), f)
                Dim y = t + c.AdjTextTop
                Select Case c.TextAlignV
                    ' For example, a height of 100 with two 30-high lines gives y += (100−60)/2 =
                    ' 20.
                    Case AR_en.印刷セル_テキスト印刷位置.センター : y += CInt((c.height - size.Height * lines.Count) / 2)
                    Case AR_en.印刷セル_テキスト印刷位置.下寄せ : y += CInt(c.height - size.Height * lines.Count)
                End Select
                For Each s In lines
                    Dim w = rpt.calc文字列_高さと幅(s, f).Width
                    Dim x = l + c.AdjTextLeft
                    Select Case c.TextAlignH
                        Case AR_en.印刷セル_テキスト印刷位置.センター : x += CInt((c.width - w) / 2)
                        ' A line wider than the cell starts left of the cell.
                        Case AR_en.印刷セル_テキスト印刷位置.右寄せ : x += CInt(c.width - w)
                    End Select
                    rpt.draw文字列(x, y, s, c.FontColor, f)
                    y += CInt(size.Height)
                Next
            End Using
        End Sub
    End Module
End Namespace
