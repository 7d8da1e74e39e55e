' Stand-in for the DataDynamics ActiveReports reporting library: PDF export of a document's pages (text, lines, boxes).
Namespace DataDynamics.ActiveReports.Export.Pdf

    ''' <summary>Writes pages as a plain PDF 1.4: text in a non-embedded Japanese CID font (UCS-2 codes with
    ''' a ToUnicode map), lines, rectangles and ellipses. Pictures are left out.</summary>
    Public Class PdfExport
        Inherits System.ComponentModel.Component

        Public Sub Export(document As Global.DataDynamics.ActiveReports.Document.Document, filePath As String)
            Export(document, filePath, "")
        End Sub
        ''' <summary>pageRange is "" for every page or one-based numbers such as "1,3".</summary>
        Public Sub Export(document As Global.DataDynamics.ActiveReports.Document.Document, filePath As String, pageRange As String)
            Using fs = IO.File.Create(filePath)
                Export(document, fs, pageRange)
            End Using
        End Sub
        Public Sub Export(document As Global.DataDynamics.ActiveReports.Document.Document, stream As IO.Stream, pageRange As String)
            Dim pages = If(String.IsNullOrEmpty(pageRange), document.Pages.ToList(),
                           pageRange.Split(","c).Select(Function(n) document.Pages(CInt(n.Trim()) - 1)).ToList())
            Dim objs As New List(Of String) From {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" & String.Join(" ", pages.Select(Function(p, i) (7 + i * 2) & " 0 R")) & "] /Count " & pages.Count & " >>",
                "<< /Type /Font /Subtype /Type0 /BaseFont /KozGoPr6N-Medium /Encoding /UniJIS-UCS2-H /DescendantFonts [4 0 R] /ToUnicode 6 0 R >>",
                "<< /Type /Font /Subtype /CIDFontType0 /BaseFont /KozGoPr6N-Medium /CIDSystemInfo << /Registry (Adobe) /Ordering (Japan1) /Supplement 6 >> /FontDescriptor 5 0 R /DW 1000 >>",
                "<< /Type /FontDescriptor /FontName /KozGoPr6N-Medium /Flags 4 /FontBBox [-538 -374 1254 1046] /ItalicAngle 0 /Ascent 880 /Descent -120 /CapHeight 763 /StemV 116 >>",
                StreamObject(ToUnicode())}
            For i = 0 To pages.Count - 1
                Dim p = pages(i)
                objs.Add(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>",
                                       N(p.Width * 72), N(p.Height * 72), 8 + i * 2))
                objs.Add(StreamObject(Content(p)))
            Next
            Dim enc = Text.Encoding.GetEncoding("iso-8859-1")
            Dim out As New Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For i = 0 To objs.Count - 1
                offsets.Add(enc.GetByteCount(out.ToString()))
                out.Append(i + 1).Append(" 0 obj" & vbLf).Append(objs(i)).Append(vbLf & "endobj" & vbLf)
            Next
            Dim xref = enc.GetByteCount(out.ToString())
            out.Append("xref" & vbLf & "0 " & objs.Count + 1 & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets
                out.Append(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            out.Append("trailer" & vbLf & "<< /Size " & objs.Count + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Dim bytes = enc.GetBytes(out.ToString())
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        Private Shared Function StreamObject(body As String) As String
            Return "<< /Length " & body.Length & " >>" & vbLf & "stream" & vbLf & body & vbLf & "endstream"
        End Function
        Private Shared Function N(v As Single) As String
            Return v.ToString("0.###", Globalization.CultureInfo.InvariantCulture)
        End Function
        Private Shared Function Rgb(c As Color) As String
            Return N(c.R / 255.0F) & " " & N(c.G / 255.0F) & " " & N(c.B / 255.0F)
        End Function
        ''' <summary>Maps each two-byte code to the same Unicode value, so the text can be read back.</summary>
        Private Shared Function ToUnicode() As String
            Dim s As New Text.StringBuilder("/CIDInit /ProcSet findresource begin 12 dict begin begincmap /CMapName /UCS2 def /CMapType 2 def" & vbLf &
                                            "1 begincodespacerange <0000> <FFFF> endcodespacerange" & vbLf)
            For hi = 0 To 255 Step 64
                s.Append("64 beginbfrange" & vbLf)
                For b = hi To hi + 63
                    s.AppendFormat("<{0:X2}00> <{0:X2}FF> <{0:X2}00>" & vbLf, b)
                Next
                s.Append("endbfrange" & vbLf)
            Next
            Return s.Append("endcmap CMapName currentdict /CMap defineresource pop end end").ToString()
        End Function

        ''' <summary>The page's drawing commands, in points with the origin at the bottom left.</summary>
        Private Shared Function Content(p As Page) As String
            Dim s As New Text.StringBuilder
            Dim h = p.Height * 72
            For Each it In p.Items
                Dim x = it.Bounds.X * 72, y = h - it.Bounds.Y * 72, w = it.Bounds.Width * 72, hh = it.Bounds.Height * 72
                Select Case it.Kind
                    Case PageItemKind.Text
                        If String.IsNullOrEmpty(it.Text) OrElse it.ForeColor.A = 0 Then Continue For
                        ' Only the size of it.Font is used, because every run is drawn in the one
                        ' fixed CID font. Face, bold and italic are therefore lost, unlike the
                        ' library, which exports each control's own font.
                        Dim size = it.Font.SizeInPoints
                        Dim lines = it.Text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
                        Dim top = y - {0, (hh - lines.Length * size * 1.2F) / 2, hh - lines.Length * size * 1.2F}(it.VerticalAlignment)
                        For Each line In lines
                            top -= size * 1.2F
                            Dim lw = Measure.Text(line, it.Font, 0).Width * 72
                            Dim lx = x + {0, w - lw, (w - lw) / 2}(it.Alignment)
                            s.AppendFormat("BT /F1 {0} Tf {1} rg {2} {3} Td <{4}> Tj ET" & vbLf, N(size), Rgb(it.ForeColor), N(lx), N(top + size * 0.2F),
                                           String.Concat(line.Select(Function(ch) AscW(ch).ToString("X4"))))
                        Next
                    Case PageItemKind.Line
                        If it.ForeColor.A > 0 Then s.AppendFormat("{0} RG {1} w {2} {3} m {4} {5} l S" & vbLf, Rgb(it.ForeColor), N(it.PenWidth * 0.75F), N(x), N(y), N(x + w), N(y - hh))
                    Case PageItemKind.Rect, PageItemKind.Ellipse
                        Dim path = If(it.Kind = PageItemKind.Rect, String.Format("{0} {1} {2} {3} re", N(x), N(y - hh), N(w), N(hh)), Ellipse(x, y - hh, w, hh))
                        If it.BackColor.A > 0 Then s.AppendFormat("{0} rg {1} f" & vbLf, Rgb(it.BackColor), path)
                        If it.ForeColor.A > 0 Then s.AppendFormat("{0} RG {1} w {2} S" & vbLf, Rgb(it.ForeColor), N(it.PenWidth * 0.75F), path)
                End Select
            Next
            Return s.ToString()
        End Function
        Private Shared Function Ellipse(x As Single, y As Single, w As Single, h As Single) As String
            Dim rx = w / 2, ry = h / 2, cx = x + rx, cy = y + ry, k = 0.5523F
            Return String.Format("{0} {1} m {2} {3} {4} {5} {6} {7} c {8} {9} {10} {11} {12} {13} c {14} {15} {16} {17} {18} {19} c {20} {21} {22} {23} {0} {1} c",
                N(cx + rx), N(cy), N(cx + rx), N(cy + k * ry), N(cx + k * rx), N(cy + ry), N(cx), N(cy + ry),
                N(cx - k * rx), N(cy + ry), N(cx - rx), N(cy + k * ry), N(cx - rx), N(cy),
                N(cx - rx), N(cy - k * ry), N(cx - k * rx), N(cy - ry), N(cx), N(cy - ry),
                N(cx + k * rx), N(cy - ry), N(cx + rx), N(cy - k * ry))
        End Function
    End Class
End Namespace
