' Stand-in for the DataDynamics ActiveReports reporting library: the finished document, its pages and printing.


Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        Portrait
        Landscape
    End Enum
    Public Enum PenStyles
        Solid
        Transparent
    End Enum

    Public Class Bookmark
        Public ReadOnly Property Label As String
        Public Sub New(label As String)
            Me.Label = label
        End Sub
    End Class

    ''' <summary>One thing drawn on a page. Bounds are inches from the paper's corner; a Line runs from
    ''' Bounds.Location to (Right, Bottom).</summary>
    Public Class PageItem
        Public Kind As PageItemKind
        Public Bounds As RectangleF
        Public Text As String
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Transparent
        Public PenWidth As Single = 1
        Public Alignment As TextAlignment
        Public VerticalAlignment As VerticalTextAlignment
        Public VerticalText As Boolean
        Public Image As Image
    End Class
    Public Enum PageItemKind
        Text
        Line
        Rect
        Ellipse
        Image
    End Enum

    ''' <summary>A page of a finished document; the Draw calls use the current pen, colours and font.</summary>
    Public Class Page
        Implements IDisposable
        Private mFont As New Font("ＭＳ ゴシック", 10)
        Public Property Width As Single = 8.5F
        Public Property Height As Single = 11.0F
        Public Property Orientation As PageOrientation
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Transparent
        Public Property PenStyle As PenStyles
        Public Property PenWidth As Single = 1
        Public Property TextAlignment As TextAlignment
        Public Property VerticalTextAlignment As VerticalTextAlignment
        Public Property VerticalText As Boolean
        Public Property TextJustify As Integer
        Private mBookmarks As New List(Of Bookmark)
        Private mItems As New List(Of PageItem)
        Public ReadOnly Property Bookmarks As List(Of Bookmark)
            Get
                Return mBookmarks
            End Get
        End Property
        Public ReadOnly Property Items As List(Of PageItem)
            Get
                Return mItems
            End Get
        End Property
        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = CType(value.Clone(), Font)
            End Set
        End Property

        Public Sub DrawText(text As String, x As Single, y As Single, width As Single, height As Single)
            DrawText(text, New RectangleF(x, y, width, height))
        End Sub
        Public Sub DrawText(text As String, bounds As RectangleF)
            Items.Add(New PageItem With {.Kind = PageItemKind.Text, .Bounds = bounds, .Text = text, .Font = mFont, .ForeColor = ForeColor,
                      .Alignment = TextAlignment, .VerticalAlignment = VerticalTextAlignment, .VerticalText = VerticalText})
        End Sub
        Public Sub DrawLine(x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            Items.Add(Stroke(PageItemKind.Line, New RectangleF(x1, y1, x2 - x1, y2 - y1)))
        End Sub
        Public Sub DrawRect(x As Single, y As Single, width As Single, height As Single)
            Items.Add(Stroke(PageItemKind.Rect, New RectangleF(x, y, width, height)))
        End Sub
        Public Sub DrawEllipse(x As Single, y As Single, width As Single, height As Single)
            Items.Add(Stroke(PageItemKind.Ellipse, New RectangleF(x, y, width, height)))
        End Sub
        Public Sub DrawImage(image As Image, bounds As RectangleF)
            Items.Add(New PageItem With {.Kind = PageItemKind.Image, .Bounds = bounds, .Image = image})
        End Sub
        Private Function Stroke(kind As PageItemKind, bounds As RectangleF) As PageItem
            Return New PageItem With {.Kind = kind, .Bounds = bounds, .PenWidth = PenWidth, .BackColor = BackColor,
                                      .ForeColor = If(PenStyle = PenStyles.Transparent, Color.Transparent, ForeColor)}
        End Function

        ''' <summary>Size of the text in the current font, in inches.</summary>
        Public Function MeasureText(text As String) As SizeF
            Return Measure.Text(text, mFont, 0)
        End Function

        Public Function Clone() As Page
            Dim p = CType(MemberwiseClone(), Page)
            p.mItems = New List(Of PageItem)(mItems)
            p.mBookmarks = New List(Of Bookmark)(mBookmarks)
            Return p
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Text measuring on a 96-dpi surface, results in inches.</summary>
    Friend Module Measure
        Private ReadOnly mG As Graphics = Graphics.FromImage(New Bitmap(1, 1))
        Friend Function Text(s As String, font As Font, widthInch As Single) As SizeF
            SyncLock mG
                Dim px = If(widthInch > 0, mG.MeasureString(If(s, ""), font, CInt(widthInch * 96)), mG.MeasureString(If(s, ""), font))
                Return New SizeF(px.Width / 96, px.Height / 96)
            End SyncLock
        End Function
        ''' <summary>The text with its lines broken where they break on a 96-dpi surface (the preview's), in a box widthInch wide.</summary>
        Friend Function Lines(s As String, font As Font, widthInch As Single) As String
            SyncLock mG
                Dim ret As New List(Of String)
                Using sf As New StringFormat(StringFormatFlags.LineLimit)
                    For Each para In s.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                        ' A box one line high holds the paragraph's first line only.
                        Dim box As New SizeF(widthInch * 96, mG.MeasureString(para, font).Height)
                        Do
                            Dim n = 0, filled = 0
                            If para <> "" Then mG.MeasureString(para, font, box, sf, n, filled) : n = Math.Max(1, n)
                            ret.Add(para.Substring(0, n))
                            para = para.Substring(n)
                        Loop While para <> ""
                    Next
                End Using
                Return String.Join(vbLf, ret)
            End SyncLock
        End Function
    End Module

    Public Class Printer
        Private mSettings As PrinterSettings
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Landscape As Boolean
        Public ReadOnly Property PrinterSettings As PrinterSettings
            Get
                If mSettings Is Nothing Then mSettings = New PrinterSettings
                Return mSettings
            End Get
        End Property
    End Class

    Public Class Document
        Public Property Name As String
        Public ReadOnly Property Pages As New List(Of Page)
        Public ReadOnly Property Printer As New Printer
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>Prints every page through System.Drawing.Printing, after the print dialog when asked.</summary>
        Public Sub Print(showPrintDialog As Boolean, showPrintProgressDialog As Boolean, usePrintingThread As Boolean)
            Using pd As New PrintDocument
                pd.DocumentName = Name
                pd.PrinterSettings = Printer.PrinterSettings
                ' The job takes the orientation of its pages. Mono hands CUPS "landscape" on top of a landscape
                ' page it already lays out turned, so a landscape job goes out as upright paper of the turned
                ' size (as 001's preview sends it).
                AddHandler pd.BeginPrint,
                    Sub(sender As Object, e As PrintEventArgs)
                        With pd.DefaultPageSettings
                            If Pages.Count > 0 AndAlso Pages(0).Width > Pages(0).Height Then .PaperSize = New PaperSize(.PaperSize.PaperName, .PaperSize.Height, .PaperSize.Width)
                        End With
                    End Sub
                If showPrintDialog Then
                    Using dlg As New System.Windows.Forms.PrintDialog With {.Document = pd}
                        If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
                    End Using
                End If
                Dim index = 0
                AddHandler pd.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' Mono's printer surface draws no DrawString text, so the page is painted on a 300 dpi
                        ' bitmap (as the viewer paints it) and the bitmap is printed on the sheet.
                        If index < Pages.Count Then
                            Using bmp As New Bitmap(CInt(Pages(index).Width * 300), CInt(Pages(index).Height * 300)), g = Graphics.FromImage(bmp)
                                g.Clear(Color.White)
                                PagePainter.Paint(g, Pages(index), PointF.Empty, 300)
                                e.Graphics.DrawImage(bmp, e.PageBounds)
                            End Using
                        End If
                        index += 1
                        e.HasMorePages = index < Pages.Count
                    End Sub
                pd.Print()
            End Using
        End Sub
    End Class

    ''' <summary>Paints a page's items plainly: scale is device units per inch.</summary>
    Public Module PagePainter
        Public Sub Paint(g As Graphics, page As Page, origin As PointF, scale As Single)
            For Each it In page.Items
                Dim r As New RectangleF(origin.X + it.Bounds.X * scale, origin.Y + it.Bounds.Y * scale, it.Bounds.Width * scale, it.Bounds.Height * scale)
                Select Case it.Kind
                    Case PageItemKind.Text
                        If String.IsNullOrEmpty(it.Text) Then Continue For
                        Using f As New Font(it.Font.FontFamily, it.Font.SizeInPoints * scale / 72, it.Font.Style, GraphicsUnit.Pixel),
                              b As New SolidBrush(it.ForeColor), sf As New StringFormat
                            sf.Alignment = {StringAlignment.Near, StringAlignment.Far, StringAlignment.Center}(it.Alignment)
                            sf.LineAlignment = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}(it.VerticalAlignment)
                            If it.VerticalText Then sf.FormatFlags = StringFormatFlags.DirectionVertical
                            ' The lines break as on the preview's 96-dpi page: at the print's 300 dpi the glyphs measure
                            ' wider, and a cell's text wrapped onto a second line that the cell cut off. The box is widened
                            ' away from its aligned edge by whole device units, so that those lines wrap no further and keep
                            ' their places (NoWrap would align them as a block).
                            Dim text = it.Text
                            If Not it.VerticalText Then
                                text = Measure.Lines(it.Text, it.Font, it.Bounds.Width)
                                Dim e = CSng(Math.Ceiling(r.Width))
                                r = New RectangleF(r.X - e * {0, 1, 1}(it.Alignment), r.Y, r.Width + e * {1, 1, 2}(it.Alignment), r.Height)
                            End If
                            g.DrawString(text, f, b, r, sf)
                        End Using
                    Case PageItemKind.Image
                        If it.Image IsNot Nothing Then g.DrawImage(it.Image, r)
                    Case Else
                        If it.BackColor.A > 0 AndAlso it.Kind <> PageItemKind.Line Then
                            Using b As New SolidBrush(it.BackColor)
                                If it.Kind = PageItemKind.Rect Then g.FillRectangle(b, r) Else g.FillEllipse(b, r)
                            End Using
                        End If
                        If it.ForeColor.A = 0 Then Continue For
                        Using p As New Pen(it.ForeColor, Math.Max(1.0F, it.PenWidth * scale / 96))
                            Select Case it.Kind
                                Case PageItemKind.Line : g.DrawLine(p, r.X, r.Y, r.Right, r.Bottom)
                                Case PageItemKind.Rect : g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
                                Case Else : g.DrawEllipse(p, r)
                            End Select
                        End Using
                End Select
            Next
        End Sub
    End Module
End Namespace
