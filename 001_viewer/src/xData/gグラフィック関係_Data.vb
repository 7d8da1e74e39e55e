Namespace xData
    ''' <summary>
    ''' Drawing helpers used through fc.gグラフィック関係 (screens) and fc.gグラフィック関係_印刷専用
    ''' (printing). With Is単位_ミリ, coordinates and pen widths are tenths of a millimetre and are turned into the
    ''' printer's hundredths of an inch; otherwise they are pixels. Rectangles go from (x1, y1) to
    ''' (x2, y2) inclusive.
    ''' </summary>
    Public Structure gグラフィック関係_Data
        Public Shared ReadOnly 印刷グレー As Color = Color.FromArgb(217, 217, 217)
        Public Is単位_ミリ As Boolean
        Private mFont As Font

        Public Sub Init()
            mFont = New Font("ＭＳ ゴシック", 9)
        End Sub
        ''' <summary>
        ''' Prints the page 描画 draws: Mono's printer surface puts DrawString text at 100/72 of its place,
        ''' so the page is drawn on a 300 dpi bitmap (as the preview draws it) and the bitmap is printed.
        ''' </summary>
        Public Shared Sub ビットマップで印刷(ByVal e As Printing.PrintPageEventArgs, ByVal 描画 As Action(Of Printing.PrintPageEventArgs))
            Using bmp As New Bitmap(e.PageBounds.Width * 3, e.PageBounds.Height * 3)
                bmp.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.ScaleTransform(3, 3)
                    描画(New Printing.PrintPageEventArgs(g, e.MarginBounds, e.PageBounds, e.PageSettings))
                End Using
                e.Graphics.DrawImage(bmp, e.PageBounds)
            End Using
        End Sub
        ''' <summary>Hundredths of an inch to tenths of a millimetre.</summary>
        Public Function Inch2Mili(ByVal v As Single) As Integer
            Return CInt(v * 2.54F)
        End Function
        ''' <summary>Tenths of a millimetre to hundredths of an inch.</summary>
        Public Function M2I(ByVal v As Single) As Single
            Return v / 2.54F
        End Function
        Private Function U(ByVal v As Single) As Single
            Return If(Is単位_ミリ, M2I(v), v)
        End Function
        Private Function U(ByVal p() As Point) As PointF()
            Dim ret(p.Length - 1) As PointF
            For i As Integer = 0 To p.Length - 1
                ret(i) = New PointF(U(p(i).X), U(p(i).Y))
            Next
            Return ret
        End Function
        Private Function 矩形(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single) As RectangleF
            Return RectangleF.FromLTRB(U(Math.Min(x1, x2)), U(Math.Min(y1, y2)), U(Math.Max(x1, x2)), U(Math.Max(y1, y2)))
        End Function

        ''' <summary>Makes a font (style: a FontStyle, or True for bold) and keeps it as the current font.</summary>
        Public Function drawフォント作成(ByVal 名前 As String, ByVal サイズ As Single, ByVal スタイル As Object) As Font
            Dim st As FontStyle = If(TypeOf スタイル Is Boolean, If(CBool(スタイル), FontStyle.Bold, FontStyle.Regular), CType(CInt(スタイル), FontStyle))
            mFont = New Font(If(名前 = "", "ＭＳ ゴシック", 名前), If(サイズ <= 0, 9, サイズ), st)
            ' The caller owns (and may dispose) what it gets; the current font stays usable.
            Return CType(mFont.Clone(), Font)
        End Function
        Private Function 現在のフォント() As Font
            If mFont Is Nothing Then Init()
            Return mFont
        End Function
        ''' <summary>Size of the text in the current units, trailing spaces included (a right-aligned caption padded
        ''' with spaces keeps room for the value printed beside it).</summary>
        Public Function calc文字列_高さと幅(ByVal g As Graphics, ByVal 文字列 As String, ByVal f As Font) As SizeF
            Dim sz As SizeF
            Using sf As New StringFormat(StringFormat.GenericDefault)
                sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
                sz = g.MeasureString(文字列, f, New PointF(0, 0), sf)
            End Using
            Return If(Is単位_ミリ, New SizeF(sz.Width * 2.54F, sz.Height * 2.54F), sz)
        End Function

        Public Sub draw文字列(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal 文字列 As String, Optional ByVal 色 As Color = Nothing, Optional ByVal f As Font = Nothing)
            Using b As New SolidBrush(If(色.IsEmpty, Color.Black, 色))
                g.DrawString(文字列, If(f, 現在のフォント()), b, U(x), U(y))
            End Using
        End Sub
        Public Sub draw文字列(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal 文字列 As String, ByVal 色 As Color, ByVal フォント名 As String, ByVal サイズ As Single, ByVal isBold As Boolean)
            Using f As Font = drawフォント作成(フォント名, サイズ, isBold)
                draw文字列(g, x, y, 文字列, 色, f)
            End Using
            mFont = Nothing
        End Sub
        ''' <summary>Vertical text, one character under the other, inside the box.</summary>
        Public Sub draw文字列_たて_印刷専用(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal 幅 As Single, ByVal 高さ As Single, ByVal 文字列 As String, ByVal 色 As Color, ByVal f As Font)
            Using b As New SolidBrush(色), sf As New StringFormat(StringFormatFlags.DirectionVertical)
                g.DrawString(文字列, f, b, 矩形(x, y, x + 幅, y + 高さ), sf)
            End Using
        End Sub
        Public Sub draw直線(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal 色 As Color, ByVal 幅 As Single)
            Using p As New Pen(色, U(幅))
                g.DrawLine(p, U(x1), U(y1), U(x2), U(y2))
            End Using
        End Sub
        Public Sub draw点(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal 色 As Color)
            Using b As New SolidBrush(色)
                g.FillRectangle(b, U(x), U(y), 1, 1)
            End Using
        End Sub
        Public Sub draw四角形(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal 色 As Color, ByVal 幅 As Single)
            Dim r As RectangleF = 矩形(x1, y1, x2, y2)
            Using p As New Pen(色, U(幅))
                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
            End Using
        End Sub
        ''' <summary>Fills with 塗り色 and frames with 枠色.</summary>
        Public Sub draw四角形_塗りつぶし(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal 枠色 As Color, ByVal 塗り色 As Color, Optional ByVal 幅 As Single = 1)
            Using b As New SolidBrush(塗り色)
                g.FillRectangle(b, 矩形(x1, y1, x2, y2))
            End Using
            draw四角形(g, x1, y1, x2, y2, 枠色, 幅)
        End Sub
        ''' <summary>Vertical gradient from 上の色 to 下の色.</summary>
        Public Sub draw四角形_グラデーション(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal 上の色 As Color, ByVal 下の色 As Color)
            Dim r As RectangleF = 矩形(x1, y1, x2, y2)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            Using b As New LinearGradientBrush(r, 上の色, 下の色, LinearGradientMode.Vertical)
                g.FillRectangle(b, r)
            End Using
        End Sub
        ''' <summary>Circle of the given diameter whose bounding box starts at (x, y).</summary>
        Public Sub draw円(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal 直径 As Single, ByVal 色 As Color, ByVal 幅 As Single)
            Using p As New Pen(色, U(幅))
                g.DrawEllipse(p, 矩形(x, y, x + 直径, y + 直径))
            End Using
        End Sub
        Public Sub draw円_塗りつぶし(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal 直径 As Single, ByVal 色 As Color)
            Using b As New SolidBrush(色)
                g.FillEllipse(b, 矩形(x, y, x + 直径, y + 直径))
            End Using
        End Sub
        Public Sub draw多角形(ByVal g As Graphics, ByVal 点() As Point, ByVal 色 As Color, ByVal 幅 As Single)
            Using p As New Pen(色, U(幅))
                g.DrawPolygon(p, U(点))
            End Using
        End Sub
        Public Sub draw多角形_塗りつぶし(ByVal g As Graphics, ByVal 点() As Point, ByVal 色 As Color)
            Using b As New SolidBrush(色)
                g.FillPolygon(b, U(点))
            End Using
        End Sub

        ''' <summary>Raised frame: face colour inside, 明影色 on the top and left, 暗影色 on the bottom and right.</summary>
        Public Sub draw3D矩形(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal d As g3D_Data)
            If d.Isグラデーション Then
                draw四角形_グラデーション(g, x1, y1, x2, y2, d.開始_暗影色, d.終了_明影色)
            Else
                draw四角形_塗りつぶし(g, x1, y1, x2, y2, d.表面色, d.表面色)
            End If
            draw直線(g, x1, y1, x2, y1, d.明影色, 1) : draw直線(g, x1, y1, x1, y2, d.明影色, 1)
            draw直線(g, x1, y2, x2, y2, d.暗影色, 1) : draw直線(g, x2, y1, x2, y2, d.暗影色, 1)
        End Sub
        ''' <summary>Text of a 3D button, placed by 文字表示位置 (left-aligned text starts at 文字表示X座標).</summary>
        Private Sub draw3D文字(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal d As g3D_Data)
            If String.IsNullOrEmpty(d.文字列) Then Exit Sub
            Dim f As Font = If(d.文字フォント, 現在のフォント())
            Dim sz As SizeF = calc文字列_高さと幅(g, d.文字列, f)
            Dim x As Single = x1 + d.文字表示X座標
            If d.文字表示位置 = eVal_g3d表示位置.センタリング Then x = x1 + (x2 - x1 - sz.Width) / 2
            If d.文字表示位置 = eVal_g3d表示位置.右寄せ Then x = x2 - sz.Width - 1
            Dim y As Single = If(d.文字表示Topマージン > 0, y1 + d.文字表示Topマージン, y1 + (y2 - y1 - sz.Height) / 2)
            draw文字列(g, x, y, d.文字列, d.文字色, f)
        End Sub
        Public Sub draw3Dボタン(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal d As g3D_Data)
            draw3D矩形(g, x1, y1, x2, y2, d)
            draw3D文字(g, x1, y1, x2, y2, d)
        End Sub
        ''' <summary>
        ''' Several layers (g3D_Data items): the first one draws the button, every one its text.
        ''' is白クリア clears the area to white first.
        ''' </summary>
        Public Sub draw3Dボタン(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal list As Collection, ByVal is白クリア As Boolean)
            If is白クリア Then draw四角形_塗りつぶし(g, x1, y1, x2, y2, Color.White, Color.White)
            For i As Integer = 1 To list.Count
                Dim d As g3D_Data = CType(list(i), g3D_Data)
                If i = 1 Then draw3D矩形(g, x1, y1, x2, y2, d)
                draw3D文字(g, x1, y1, x2, y2, d)
            Next
        End Sub
        ''' <summary>3D four-sided button (p1 top-left, p2 top-right, p3 bottom-right, p4 bottom-left).</summary>
        Public Sub draw3D多角形_ボタン(ByVal g As Graphics, ByVal p1 As Point, ByVal p2 As Point, ByVal p3 As Point, ByVal p4 As Point, ByVal d As g3D_Data, ByVal is枠 As Boolean, ByVal is文字 As Boolean)
            draw多角形_塗りつぶし(g, {p1, p2, p3, p4}, d.表面色)
            If is枠 Then
                draw直線(g, p1.X, p1.Y, p2.X, p2.Y, d.明影色, 1) : draw直線(g, p4.X, p4.Y, p1.X, p1.Y, d.明影色, 1)
                draw直線(g, p2.X, p2.Y, p3.X, p3.Y, d.暗影色, 1) : draw直線(g, p3.X, p3.Y, p4.X, p4.Y, d.暗影色, 1)
            End If
            If is文字 Then draw3D文字(g, Math.Min(p1.X, p4.X), p1.Y, Math.Max(p2.X, p3.X), p3.Y, d)
        End Sub
    End Structure
End Namespace
