' Wraps GDI+ drawing, string measuring and ActiveReports page, margin and PDF export calls in
' shared helpers for printing forms. Each drawing helper passes its coordinates through M2I, so
' callers give tenths of a millimetre while Is単位_ミリ is True and raw Graphics units otherwise, and
' that flag must be set before drawing. Line widths go through SetBold, and each pen or brush is
' created and disposed inside the call that uses it. The remaining helpers measure text, wrap
' strings by Shift-JIS byte count, size print widths and margins, and export report pages to PDF.
Namespace FcReports
Public Class c印刷関連

    ''' <summary>
    ''' PrintDocumentで印刷するときに、単位をミリとして扱う。
    ''' </summary>
    ''' <remarks>
    ''' 注意
    ''' Trueにした場合の注意は以下のとおり。
    ''' ・引数として渡されるサイズは全てmm単位扱い
    ''' ・画面表示するときには printDocument1_PrintPage 以外の個所で拡大しないとみにくい。
    ''' </remarks>
    Public Shared Is単位_ミリ As Boolean = True

    Public Sub Init()

    End Sub

#Region "印刷用関数"

    ''' <summary>
    ''' Light grey used as a shared fill colour for printed shading.
    ''' </summary>
    Public Shared 印刷グレー As Color = System.Drawing.Color.FromArgb(&HD4, &HD4, &HD4)

    Private Shared geta文字幅 As Single = 0

#Region "四角形の描画"

    ''' <summary>
    ''' Fills the rectangle spanned by corners (x1, y1) and (x2, y2), then outlines it, with width
    ''' and height taken as x2 - x1 and y2 - y1 before unit conversion.
    ''' </summary>
    Public Shared Sub draw四角形_塗りつぶし(ByVal g As System.Drawing.Graphics, ByVal x1 As Integer, _
                                ByVal y1 As Integer, _
                                ByVal x2 As Integer, _
                                ByVal y2 As Integer, _
                                ByVal frameColor As System.Drawing.Color, _
                                ByVal backColor As System.Drawing.Color, _
                                Optional ByVal 線幅 As Integer = 1)

        Dim 塗りつぶし背景Aqua As Brush = New SolidBrush(backColor)
        ' Width and height are converted on their own, so in millimetre mode truncation can leave
        ' the right or bottom edge one unit away from M2I(x2) or M2I(y2).
        g.FillRectangle(塗りつぶし背景Aqua, M2I(x1), M2I(y1), M2I((x2 - x1) + 0), M2I((y2 - y1) + 0))
        塗りつぶし背景Aqua.Dispose()

        ' Skips the outline when it would be the same colour as the fill, because it could not be
        ' seen.
        If frameColor.Equals(backColor) = False Then
            Dim p1_AzbyRect As New Pen(frameColor, SetBold(線幅))
            g.DrawRectangle(p1_AzbyRect, M2I(x1), M2I(y1), M2I((x2 - x1) + 0), M2I((y2 - y1) + 0))
            p1_AzbyRect.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Outlines the same corner-to-corner rectangle as the filled version, with no fill.
    ''' </summary>
    Public Shared Sub draw四角形(ByVal g As System.Drawing.Graphics, ByVal x1 As Integer, _
                            ByVal y1 As Integer, _
                            ByVal x2 As Integer, _
                            ByVal y2 As Integer, _
                            ByVal frameColor As System.Drawing.Color, _
                            Optional ByVal 線幅 As Integer = 1)

        Dim p1_AzbyRect As New Pen(frameColor, SetBold(線幅))

        g.DrawRectangle(p1_AzbyRect, M2I(x1), M2I(y1), M2I((x2 - x1) + 0), M2I((y2 - y1) + 0))
        p1_AzbyRect.Dispose()

    End Sub

#End Region
#Region "直線;点;円;多角形の描画"

    ''' <summary>
    ''' Draws a line between the two converted end points with a pen width from SetBold.
    ''' </summary>
    Public Shared Sub draw直線(ByVal g As System.Drawing.Graphics, ByVal x1 As Integer, _
                            ByVal y1 As Integer, _
                            ByVal x2 As Integer, _
                            ByVal y2 As Integer, _
                            ByVal frameColor As System.Drawing.Color, _
                            Optional ByVal 線幅 As Integer = 1)

        Dim p1_AzbyRect As New Pen(frameColor, SetBold(線幅))
        g.DrawLine(p1_AzbyRect, M2I(x1), M2I(y1), M2I(x2), M2I(y2))

        p1_AzbyRect.Dispose()

    End Sub

    ''' <summary>
    ''' Fills a one-unit square at (x1, y1) with a brush rather than a pen.
    ''' </summary>
    Public Shared Sub draw点(ByVal g As System.Drawing.Graphics, ByVal x1 As Integer, _
                            ByVal y1 As Integer, _
                             ByVal frameColor As System.Drawing.Color)

        Dim p1_AzbyRect As Brush = New SolidBrush(frameColor)
        g.FillRectangle(p1_AzbyRect, M2I(x1), M2I(y1), M2I(1), M2I(1))
        p1_AzbyRect.Dispose()

    End Sub

    ''' <summary>
    ''' Takes a centre and radius, while GDI+ wants a bounding box, so the box starts at centre
    ''' minus radius and is 2r on each side.
    ''' </summary>
    Public Shared Sub draw円(ByVal g As System.Drawing.Graphics, _
                            ByVal 中心点x As Integer, _
                            ByVal 中心点y As Integer, _
                            ByVal 半径r As Integer, _
                             ByVal frameColor As System.Drawing.Color, _
                             Optional ByVal 線幅 As Integer = 1)

        Dim p1_AzbyRect As New Pen(frameColor, SetBold(線幅))
        ' Example in millimetre mode: centre (500, 500), radius 100 gives M2I(400) = 157 for the
        ' corner and M2I(200) = 78 for the size.
        g.DrawEllipse(p1_AzbyRect, M2I(中心点x - 半径r), M2I(中心点y - 半径r), M2I(半径r * 2), M2I(半径r * 2))
        p1_AzbyRect.Dispose()

    End Sub

    Public Shared Sub draw円_塗りつぶし(ByVal g As System.Drawing.Graphics, _
                            ByVal 中心点x As Integer, _
                            ByVal 中心点y As Integer, _
                            ByVal 半径r As Integer, _
                             ByVal frameColor As System.Drawing.Color)

        Dim p1_AzbyRect As Brush = New SolidBrush(frameColor)
        g.FillEllipse(p1_AzbyRect, M2I(中心点x - 半径r), M2I(中心点y - 半径r), M2I(半径r * 2), M2I(半径r * 2))

        p1_AzbyRect.Dispose()

    End Sub

    ''' <summary>
    ''' Same as draw円, but the horizontal radius sets the box's x offset and width and the vertical
    ''' radius sets its y offset and height.
    ''' </summary>
    Public Shared Sub draw楕円(ByVal g As System.Drawing.Graphics, _
                            ByVal 中心点x As Integer, _
                            ByVal 中心点y As Integer, _
                            ByVal たて半径r As Integer, _
                            ByVal よこ半径r As Integer, _
                             ByVal frameColor As System.Drawing.Color, _
                             Optional ByVal 線幅 As Integer = 1)

        Dim p1_AzbyRect As New Pen(frameColor, SetBold(線幅))
        g.DrawEllipse(p1_AzbyRect, M2I(中心点x - よこ半径r), M2I(中心点y - たて半径r), M2I(よこ半径r * 2), M2I(たて半径r * 2))
        p1_AzbyRect.Dispose()

    End Sub

    Public Shared Sub draw楕円_塗りつぶし(ByVal g As System.Drawing.Graphics, _
                            ByVal 中心点x As Integer, _
                            ByVal 中心点y As Integer, _
                            ByVal たて半径r As Integer, _
                            ByVal よこ半径r As Integer, _
                             ByVal frameColor As System.Drawing.Color)

        Dim p1_AzbyRect As Brush = New SolidBrush(frameColor)
        g.FillEllipse(p1_AzbyRect, M2I(中心点x - よこ半径r), M2I(中心点y - たて半径r), M2I(よこ半径r * 2), M2I(たて半径r * 2))

        p1_AzbyRect.Dispose()

    End Sub


    ''' <summary>
    ''' Outlines the closed polygon through the given points, with the last point joined back to the
    ''' first.
    ''' </summary>
    Public Shared Sub draw多角形(ByVal g As System.Drawing.Graphics, _
                            ByVal xy座標リスト() As Point, _
                            ByVal 線色 As System.Drawing.Color, _
                             Optional ByVal 線幅 As Integer = 1)

        Dim p1_AzbyRect As New Pen(線色, SetBold(線幅))
        ' Converts into a new array, so the caller's point array keeps its original units.
        Dim wmk_xy(xy座標リスト.Length - 1) As Point
        For i = 0 To xy座標リスト.Length - 1
            wmk_xy(i).X = M2I(xy座標リスト(i).X)
            wmk_xy(i).Y = M2I(xy座標リスト(i).Y)
        Next

        g.DrawPolygon(p1_AzbyRect, wmk_xy)
        p1_AzbyRect.Dispose()

    End Sub

    ''' <summary>
    ''' Maps a requested line width to a pen width: 2 to 4 gives 1, 5 to 9 gives 1.5, and any other
    ''' value is divided by 10 (1 gives 0.1, 20 gives 2, 0 gives 0).
    ''' </summary>
    Private Shared Function SetBold(ByVal bold As Integer) As Single
        Dim buff_bold As Single = 1 / 2

        If 1 < bold AndAlso bold <= 4 Then
            buff_bold = 1  '2ドットになる。
        ElseIf 4 < bold AndAlso bold < 10 Then
            buff_bold = 1.5 '3ドットにする。
        Else
            buff_bold = bold / 10
        End If

        Return buff_bold

    End Function

    ''' <summary>
    ''' Fills the polygon through the given points after the same per-point unit conversion as
    ''' draw多角形.
    ''' </summary>
    Public Shared Sub draw多角形_塗りつぶし(ByVal g As System.Drawing.Graphics, _
                        ByVal xy座標リスト() As Point, _
                        ByVal 塗りつぶし色 As System.Drawing.Color)

        Dim p1_AzbyRect As Brush = New SolidBrush(塗りつぶし色)
        Dim wmk_xy(xy座標リスト.Length - 1) As Point
        For i = 0 To xy座標リスト.Length - 1
            wmk_xy(i).X = M2I(xy座標リスト(i).X)
            wmk_xy(i).Y = M2I(xy座標リスト(i).Y)
        Next

        g.FillPolygon(p1_AzbyRect, wmk_xy)
        p1_AzbyRect.Dispose()

    End Sub

#End Region

#Region "文字列の描画"

    ''' <summary>
    ''' Returns a new Font that the caller must dispose.
    ''' </summary>
    Public Shared Function drawフォント作成(ByVal fontName As String, ByVal fontsize As Single, ByVal style As System.Drawing.FontStyle) As Font

        Dim fontObj As Font = Nothing

        ' An empty name, or Nothing since VB compares Nothing equal to "", ignores both size and
        ' style and falls back to 9-point regular ＭＳ ゴシック.
        If fontName = "" Then
            fontObj = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Else
            fontObj = New Font(fontName, fontsize, style)
        End If

        Return fontObj

    End Function

    ''' <summary>
    ''' Same as the style overload, except that the Boolean only chooses between Bold and Regular.
    ''' </summary>
    Public Shared Function drawフォント作成(ByVal fontName As String, ByVal fontsize As Single, ByVal bold As Boolean) As Font

        Dim fontObj As Font = Nothing
        If fontName = "" Then
            fontObj = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Else
            Dim BMP_FontStyle As FontStyle = FontStyle.Regular
            If bold = True Then BMP_FontStyle = FontStyle.Bold
            fontObj = New Font(fontName, fontsize, BMP_FontStyle)
        End If
        Return fontObj

    End Function
    ''' <summary>
    ''' Shortcut overloads that draw in black or in the given colour with 9-point regular ＭＳ ゴシック.
    ''' </summary>
    Public Shared Sub draw文字列(ByVal g As System.Drawing.Graphics, _
                        ByVal x As Integer, _
                        ByVal y As Integer, _
                        ByVal text As String)
        draw文字列(g, x, y, text, System.Drawing.Color.Black, "ＭＳ ゴシック", 9, False)
    End Sub

    Public Shared Sub draw文字列(ByVal g As System.Drawing.Graphics, _
                        ByVal x As Integer, _
                        ByVal y As Integer, _
                        ByVal text As String, _
                        ByVal textColor As System.Drawing.Color)
        draw文字列(g, x, y, text, textColor, "ＭＳ ゴシック", 9, False)
    End Sub

    ''' <summary>
    ''' Builds the font from name, size and bold flag, with the same empty-name fallback as
    ''' drawフォント作成.
    ''' </summary>
    Public Shared Sub draw文字列(ByVal g As System.Drawing.Graphics, _
                           ByVal x As Integer, _
                           ByVal y As Integer, _
                           ByVal text As String, _
                           ByVal textColor As System.Drawing.Color, _
                           ByVal fontName As String, _
                           ByVal fontsize As Integer, _
                           ByVal bold As Boolean)

        Dim fontObj As Font = Nothing
        If fontName = "" Then
            fontObj = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Else
            Dim BMP_FontStyle As FontStyle = FontStyle.Regular
            If bold = True Then BMP_FontStyle = FontStyle.Bold
            fontObj = New Font(fontName, fontsize, BMP_FontStyle)
        End If
        draw文字列(g, x, y, text, textColor, fontObj)

        ' The font is created here, so it is disposed here once the Font overload has drawn with
        ' it.
        fontObj.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the text with its top-left corner at the converted point; the caller keeps ownership
    ''' of the font.
    ''' </summary>
    Public Shared Sub draw文字列(ByVal g As System.Drawing.Graphics, _
                    ByVal x As Integer, _
                    ByVal y As Integer, _
                    ByVal text As String, _
                    ByVal textColor As System.Drawing.Color, _
                     ByVal font As Font)

        Dim p1_AzbyRect As Brush = New SolidBrush(textColor)
        g.DrawString(text, font, p1_AzbyRect, M2I(x), M2I(y))
        p1_AzbyRect.Dispose()

    End Sub

    ''' <summary>
    ''' Centres the text in the box (x, y, width, height) using the coordinates as given, with no
    ''' M2I conversion.
    ''' </summary>
    Public Shared Sub draw文字列_センタリング(ByVal g As System.Drawing.Graphics, _
                        ByVal x As Integer, _
                        ByVal y As Integer, _
                        ByVal width As Integer, _
                        ByVal height As Integer, _
                        ByVal text As String, _
                        ByVal c As System.Drawing.Color, _
                        ByVal fontObj As Font)

        ' MeasureString pads its result, so the width of text & "1" minus the width of "1" gives
        ' the text's own width without the padding.
        Dim 文字全体の大きさ1 = g.MeasureString("1", fontObj)
        Dim 文字全体の大きさ = g.MeasureString(text & "1", fontObj)
        文字全体の大きさ.Width = 文字全体の大きさ.Width - 文字全体の大きさ1.Width 'システム上の余白を排除する。ex）"なし"=139 = 131(なし) + 8(空白)

        Dim p1_AzbyRect As Brush = New SolidBrush(c)
        ' Offsets are half the free space in each direction, e.g. a box 100 wide holding text 60
        ' wide starts at x + 20.
        g.DrawString(text, fontObj, p1_AzbyRect, x + (width - 文字全体の大きさ.Width) / 2, y + (height - 文字全体の大きさ.Height) / 2)
        p1_AzbyRect.Dispose()

    End Sub

    ''' <summary>
    ''' Stacks the characters of text top to bottom, one per line, centred as a block in the box.
    ''' </summary>
    Public Shared Sub draw文字列_たて_サイドボタン専用(ByVal g As System.Drawing.Graphics, _
                        ByVal x As Integer, _
                        ByVal y As Integer, _
                        ByVal width As Integer, _
                        ByVal height As Integer, _
                        ByVal text As String, _
                        ByVal c As System.Drawing.Color, _
                        ByVal fontObj As Font)

        Dim 文字の大きさ = g.MeasureString("あ", fontObj)
        Dim 行高さ As Single = 文字の大きさ.Height - 1
        Dim wk文字の大きさ As SizeF
        ' Starts the block so it is centred vertically: height 100, line height 15 and 3
        ' characters give y + 27.5, rounded to an Integer.
        Dim y位置 As Integer = y + (height - 行高さ * Len(text)) / 2

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim p1_AzbyRect As Brush = New SolidBrush(c)

        g.TranslateTransform(0, 0)
        Dim 角度 As Single = 0

        ' 角度 tracks the rotation currently applied to g, so each case turns only by the difference
        ' it needs.
        For i = 1 To Len(text)
            wk文字の大きさ = g.MeasureString(Mid(text, i, 1), fontObj)
            Dim x位置 As Integer = x + (width - wk文字の大きさ.Width) / 2
            Select Case Mid(text, i, 1)


                ' Long-vowel marks and parentheses are drawn turned 90 degrees to suit vertical
                ' text, which is why they are placed with swapped, hand-tuned coordinates.
                Case "ー", "(", "（", ")", "）"
                    g.RotateTransform(90 - 角度)
                    角度 = 90
                    g.DrawString(Mid(text, i, 1), fontObj, p1_AzbyRect, y位置 - 1, -16)


                Case Else
                    ' When the previous character was rotated, turns back by -90 before drawing an
                    ' upright character.
                    If 0 < 角度 Then
                        角度 = -角度
                    End If
                    g.RotateTransform(角度)
                    角度 = 0
                    g.DrawString(Mid(text, i, 1), fontObj, p1_AzbyRect, x位置, y位置)


            End Select
            y位置 += CInt(行高さ)
        Next
        ' Undoes any rotation still in effect so the Graphics is left as it was found.
        g.RotateTransform(-角度)


        p1_AzbyRect.Dispose()
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
    End Sub

    ''' <summary>
    ''' Printing version of vertical text: each character sits at a fixed x and steps down by twice
    ''' (character height + 1) before unit conversion.
    ''' </summary>
    Public Shared Sub draw文字列_たて_印刷専用(ByVal g As System.Drawing.Graphics, _
                        ByVal x As Integer, _
                        ByVal y As Integer, _
                        ByVal width As Integer, _
                        ByVal height As Integer, _
                        ByVal text As String, _
                        ByVal c As System.Drawing.Color, _
                        ByVal fontObj As Font)

        Dim 文字の大きさ = g.MeasureString("あ", fontObj)
        Dim 行高さ As Single = 文字の大きさ.Height - 1
        Dim y位置 As Integer = y + (height - 行高さ * Len(text)) / 2

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim p1_AzbyRect As Brush = New SolidBrush(c)

        ' Starts from an identity transform so the rotations below are relative to the page, not
        ' to a caller's transform.
        g.ResetTransform()

        Dim 角度 As Single = 0

        Dim 印字文字 As String
        Dim x位置 As Integer
        Dim y位置2 As Integer
        For i = 1 To Len(text)
            印字文字 = Mid(text, i, 1)
            x位置 = 0
            y位置2 = 0
            ' Dashes, brackets, equals signs and underscores are rotated 90 degrees; in rotated
            ' space the page's down direction becomes +x and its right becomes -y, so the
            ' coordinates are swapped and x is negated.
            If 0 < InStr("-ｰー()（）<>＜＞=＝[]［］{}｛｝_＿", 印字文字) Then
                x位置 = M2I(y + (i - 1) * CInt(文字の大きさ.Height + 1) * 2)
                y位置2 = M2I(0 - x - CInt(文字の大きさ.Width * 2))
                角度 = 90
                g.RotateTransform(角度)
            Else
                x位置 = M2I(x)
                y位置2 = M2I(y + (i - 1) * CInt(文字の大きさ.Height + 1) * 2)
            End If
            g.DrawString(印字文字, fontObj, p1_AzbyRect, x位置, y位置2)
            ' Rotating by -角度 undoes this character's rotation (-90 after a rotated one, 0
            ' otherwise), so the next character starts unrotated.
            g.RotateTransform(-角度)
            角度 = 0
        Next

        ' Leaves g with an identity transform, whatever transform it had before the call.
        g.ResetTransform()

        p1_AzbyRect.Dispose()
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
    End Sub


#End Region

#Region "String.Length相当の機能"

    ''' <summary>
    ''' Returns the drawn size of one string, using the same "1"-padding trick as the centring
    ''' routine.
    ''' </summary>
    Public Shared Function calc文字列_高さと幅(ByVal g As System.Drawing.Graphics, ByVal i文字列 As String, ByVal wFont As Font) As SizeF

        '--------------------------------------------------------------------------
        '単体の文字列の大きさを計測する場合
        '--------------------------------------------------------------------------

        Dim 文字全体の大きさ1 As SizeF = g.MeasureString("1", wFont)
        ' The extra "1" is measured and its width subtracted, so the width ends up without
        ' MeasureString's trailing padding.
        Dim 文字全体の大きさ As SizeF = g.MeasureString(i文字列 & "1", wFont)

        '文字の幅はシステム上の余白があるため、
        '計算結果のままでは末尾に半角一文字の空白がある状態と同じになる。
        '必要な分だけの幅ならば「１」の幅を引いた分が必要な幅になる。
        '計算結果を"なし"に合わせて"=139 = 131(なし) + 8(空白)"一文字当たりの幅を引いて、さらに末尾に半角一文字の空白をたす。
        文字全体の大きさ.Width = 文字全体の大きさ.Width - 文字全体の大きさ1.Width 'システム上の余白を排除する。ex）"なし"=139 = 131(なし) + 8(空白)

        '１ドットの幅を1で返す場合も"なし"で考えると、末尾に1の幅が追加され、"なし1"として返される。
        'つまり、末尾に"1"を足して計算しているので、戻り値は末尾に空白を足した状態になっているということだ。

        If Is単位_ミリ Then
            '返戻値の単位はpixelなので、ミリの場合に対応していない。
            '返戻値がpixel換算された値なので１ミリ25.4としてさらに10で割っておく。
            文字全体の大きさ.Height = 文字全体の大きさ.Height / 100 * 25.4 * 10
            文字全体の大きさ.Width = 文字全体の大きさ.Width / 100 * 25.4 * 10
        End If

        Return 文字全体の大きさ

    End Function

#End Region

#End Region

    ''' <summary>
    ''' Converts tenths of a millimetre to hundredths of an inch when Is単位_ミリ is True, truncating
    ''' toward zero; otherwise returns the value unchanged.
    ''' </summary>
    Public Shared Function M2I(ByVal mili10 As Integer) As Integer

        If Is単位_ミリ Then
            ' Example: 254 tenths of a millimetre is 254 / 25.4 / 10 * 100 = 100 hundredths of an
            ' inch.
            Return Fix(mili10 / 25.399999618530273 / 10 * 100)
        Else
            Return Fix(mili10)
        End If

    End Function

    ''' <summary>
    ''' Reverse of M2I's millimetre branch: 100 hundredths of an inch gives 254 tenths of a
    ''' millimetre, truncated.
    ''' </summary>
    Public Shared Function Inch2Mili(ByVal inch As Integer) As Integer
        Return Fix(inch / 100 * 25.399999618530273 * 10)
    End Function

    ''' <summary>
    ''' Estimates the height a wrapped string needs in an ActiveReports page: each piece is counted
    ''' as one or more rows and all rows are multiplied by the height of "あ".
    ''' </summary>
    Public Shared Function 表示高さ取得(page As DataDynamics.ActiveReports.Document.Page, 文字列 As String, 表示幅 As Single) As Single
        '文字列を"\r\n"または"\r"・"\n"で分解してそれぞれについて幅を計算。
        '計算した幅を表示幅で割ってあまりが無ければそのまま。
        'それぞれの行が行数分に置き換わってそれを高さとした結果を戻す。
        Dim cr() As Char = {vbCr}
        ' Splits only at CR characters; each piece is measured with the page's current font.
        Dim buffText() As String = 文字列.Split(cr)
        Dim 行数 As Integer = 0
        Dim sz As SizeF
        sz = page.MeasureText("あ")
        Dim 行の高さ As Single = sz.Height
        For i As Integer = 0 To buffText.Length - 1
            sz = page.MeasureText(buffText(i))
            ' Fix((w + 表示幅) / 表示幅) is floor(w / 表示幅) + 1: width 250 in 表示幅 100 gives 3 rows, and
            ' an empty piece still counts as one row.
            Dim row As Integer = Fix((sz.Width + 表示幅) / 表示幅)
            行数 += row
        Next
        表示高さ取得 = 行の高さ * 行数
    End Function

#Region "PDF出力用共通ルーチン　元PDF出力とかぶらないように"
    ''' <summary>
    ''' PDFファイル出力（PDFExportを使用）
    ''' </summary>
    ''' <param name="rpt">ActiveReport</param>
    ''' <param name="印刷ドキュメント名">出力PDFファイル名（拡張子任意）</param>
    ''' <param name="保存先フォルダ">出力先フォルダ</param>
    ''' <param name="ダイアログ有無">True:ダイアログを表示する。False:表示しない。</param>
    ''' <returns>出力の成否。True:成功 False:失敗</returns>
    ''' <remarks></remarks>
    Public Shared Function PDF出力_呼び出し(rpt As DataDynamics.ActiveReports.ActiveReport, ByRef 印刷ドキュメント名 As String, Optional ByRef 保存先フォルダ As String = "", Optional ダイアログ有無 As Boolean = True) As Boolean
        ' Runs the report and writes it as a PDF; name and folder are ByRef, so after a dialog
        ' they return the name and folder the user picked.
        Try

            ' Removes a trailing ".pdf" so the extension is not doubled when ".pdf" is added
            ' later.
            If 印刷ドキュメント名 Like "*.pdf" Then
                印刷ドキュメント名 = 印刷ドキュメント名.Substring(0, 印刷ドキュメント名.Length - 4)
            End If

            ' With the dialog on, Cancel returns False before the report is run.
            If ダイアログ有無 = True Then
                '保存ダイアログ起動
                Using buf_saveFileDialog1 As New System.Windows.Forms.SaveFileDialog()

                If 保存先フォルダ <> "" Then
                    buf_saveFileDialog1.InitialDirectory = 保存先フォルダ
                End If

                buf_saveFileDialog1.Filter = "PDFファイル(*.pdf)|*.pdf"
                buf_saveFileDialog1.FileName = 印刷ドキュメント名 & ".pdf"

                If System.Windows.Forms.DialogResult.Cancel = buf_saveFileDialog1.ShowDialog() Then
                    Return False
                Else
                    印刷ドキュメント名 = IO.Path.GetFileNameWithoutExtension(buf_saveFileDialog1.FileName)
                    保存先フォルダ = IO.Path.GetDirectoryName(buf_saveFileDialog1.FileName)

                End If
                End Using
            Else
                'pass
            End If
            'PDF出力

            rpt.Run()

            ' Strips ".pdf" again before export, so the name passed to Combine has no extension.
            If 印刷ドキュメント名 Like "*.pdf" Then
                印刷ドキュメント名 = 印刷ドキュメント名.Substring(0, 印刷ドキュメント名.Length - 4)
            End If

            ' With no dialog and an empty folder, Path.Combine gives only the file name, so the
            ' file is written relative to the current directory.
            Using efx As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
                efx.Export(rpt.Document, IO.Path.Combine(保存先フォルダ, 印刷ドキュメント名 & ".pdf"))
            End Using

            Return True
        Catch exIo As IO.IOException
            ' The Catch clauses go from specific to general, so an IO or access error gets its own
            ' message before the general case; each failure shows a message box and returns False.
            MsgBox("PDFファイルの出力に失敗しました。" & vbCrLf & _
                   "同じ名前のファイルが開かれている可能性があります。"
                   )
            Return False
        Catch exUa As UnauthorizedAccessException
            MsgBox("PDFファイルの出力に失敗しました。" & vbCrLf & _
                   "出力先が読み取り専用になっている可能性があります。"
                   )
            Return False
        Catch ex As Exception
            MsgBox("PDFファイルの出力に失敗しました。" & vbCrLf & vbCrLf & _
                   ex.Message
                   )
            Return False
        End Try

    End Function


#End Region

    ''' <summary>
    ''' 罫線の設定
    ''' </summary>
    ''' <param name="対象Border">設定対象の罫線を指定します。</param>
    ''' <param name="設定Border">罫線設定を指定します</param>
    ''' <remarks></remarks>
    Public Shared Sub SetBorder(ByRef 対象Border As DataDynamics.ActiveReports.Border, ByVal 設定Border As DataDynamics.ActiveReports.Border)

        ' Copies each side's style and colour, and the shadow setting, one by one from the setting
        ' border onto the target.
        Dim c As System.Drawing.Color

        対象Border.TopStyle = 設定Border.TopStyle
        対象Border.RightStyle = 設定Border.RightStyle
        対象Border.LeftStyle = 設定Border.LeftStyle
        対象Border.BottomStyle = 設定Border.BottomStyle
        対象Border.TopColor = 設定Border.TopColor
        対象Border.RightColor = 設定Border.RightColor
        対象Border.LeftColor = 設定Border.LeftColor
        対象Border.BottomColor = 設定Border.BottomColor
        対象Border.Shadow = 設定Border.Shadow

    End Sub


#Region "指定ページ出力"
    ''' <summary>
    ''' PDFバイナリを得る
    ''' </summary>
    ''' <param name="doc"></param>
    ''' <param name="pageIndexes"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Obsolete("変数に保持するデータ量が多いと OutOfMemoryException が発生する可能性があるので使用しない。")> _
    Public Shared Function ExportPagesToPdfBytes(ByVal doc As DataDynamics.ActiveReports.Document.Document, ByVal pageIndexes() As Integer) As Byte()
        ' ActiveReports page ranges are one-based, so zero-based indexes {0, 2} become the range
        ' string "1,3".
        Dim pages As New System.Collections.Generic.List(Of String)
        For Each pageIndex As Integer In pageIndexes
            pages.Add((pageIndex + 1).ToString)
        Next
        ' The whole PDF is built in a MemoryStream and copied out with ToArray.
        Using pdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
            Using ms As New IO.MemoryStream()
                pdf.Export(doc, ms, String.Join(",", pages.ToArray))
                Return ms.ToArray
            End Using
        End Using
    End Function
    ''' <summary>
    ''' PDFファイル出力
    ''' </summary>
    ''' <param name="doc"></param>
    ''' <param name="pageIndexes"></param>
    ''' <param name="filePath"></param>
    ''' <remarks></remarks>
    Public Shared Sub ExportPagesToPdfFile(ByVal doc As DataDynamics.ActiveReports.Document.Document, ByVal pageIndexes() As Integer, ByVal filePath As String)
        ' Same page-range conversion as ExportPagesToPdfBytes, but the PDF goes straight to
        ' filePath instead of into memory.
        Dim pages As New System.Collections.Generic.List(Of String)
        For Each pageIndex As Integer In pageIndexes
            pages.Add((pageIndex + 1).ToString)
        Next
        Using pdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
            pdf.Export(doc, filePath, String.Join(",", pages.ToArray))
        End Using
    End Sub
    Public Shared Function ExportPagesToTempPdfFile(ByVal doc As DataDynamics.ActiveReports.Document.Document, ByVal pageIndexes() As Integer) As String
        ' A new GUID in the name keeps each temporary file unique; the file is not deleted here,
        ' so the caller owns it.
        Dim 一時pdfファイル情報 As String = IO.Path.Combine(IO.Path.GetTempPath, String.Format("FcReports_{0}.pdf", Guid.NewGuid))
        ExportPagesToPdfFile(doc, pageIndexes, 一時pdfファイル情報)
        Return 一時pdfファイル情報
    End Function
#End Region

    '' 各帳票のデザイン画面（レイアウトパネルのプロパティ）のPrintWidthを用紙幅に応じて再設定、かわりにこのメソッドを呼ぶようにする。
    Public Shared Sub CorrectPrintWidth(ByVal rpt As DataDynamics.ActiveReports.ActiveReport)

        ' Fits the printable width to the page: paper width minus left margin, right margin and
        ' gutter, e.g. 8.27 - (0.5 + 0.5 + 0) = 7.27.
        With rpt.PageSettings
            rpt.PrintWidth = .PaperWidth - (.Margins.Left + .Margins.Right + .Gutter)
        End With
    End Sub


    ''' <summary>
    ''' Wraps each line so that no segment goes over sjisByteCount Shift-JIS bytes; null or empty
    ''' input returns Nothing.
    ''' </summary>
    Public Shared Function InsertCrLf(ByVal text As String, ByVal sjisByteCount As Integer) As String
        If String.IsNullOrEmpty(text) Then
            Return Nothing
        End If

        Dim sjis = System.Text.Encoding.GetEncoding("shift-jis")

        Dim lines As New List(Of String)
        ' CRLF and lone CR are first turned into LF so every kind of line break splits the text
        ' the same way.
        For Each line As String In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
            Dim buff As New System.Text.StringBuilder
            Dim byteCount As Integer = 0
            For index As Integer = 0 To line.Length - 1
                Dim c = line(index)
                Dim bytes As Integer = sjis.GetByteCount(c.ToString)
                ' When a character fills the line exactly, the break goes after it, but not after
                ' the last character. Example with limit 4: "あいう" at 2 bytes each becomes "あい",
                ' new line, "う".
                If byteCount + bytes = sjisByteCount AndAlso index < line.Length - 1 Then
                    buff.Append(c)
                    buff.Append(Environment.NewLine)
                    byteCount = 0
                ElseIf byteCount + bytes > sjisByteCount Then
                    ' When a character would go over the limit, the break goes before it and the
                    ' count restarts at its size. Example with limit 3: "aaあ" becomes "aa", new
                    ' line, "あ".
                    buff.Append(Environment.NewLine)
                    buff.Append(c)
                    byteCount = bytes
                Else
                    buff.Append(c)
                    byteCount += bytes
                End If
            Next
            lines.Add(buff.ToString)
        Next

        ' The wrapped lines are joined with Environment.NewLine, so the result's line breaks may
        ' differ from the input's.
        Return String.Join(Environment.NewLine, lines.ToArray)
    End Function

    ''' <summary>
    ''' ページの余白を調整する
    ''' </summary>
    ''' <param name="帳票"></param>
    ''' <param name="印刷関連_定義"></param>
    Public Shared Sub AdjustMargins(ByVal 帳票 As DataDynamics.ActiveReports.ActiveReport, ByVal 印刷関連_定義 As c印刷関連_定義)

        'ＳｙｓｔｅｍＷｉｎ上、余白設定は設定値より余白が大きくなってしまいます。
        'これを補正するため、設定値を小さくしておきます。
        If 帳票.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape Then
            '上
            帳票.PageSettings.Margins.Top = 0.45F + 余白設定toインチ(印刷関連_定義.印刷_A4よこ_上位置)
            '左
            帳票.PageSettings.Margins.Left = 0.36F + 余白設定toインチ(印刷関連_定義.印刷_A4よこ_左位置)
            '下
            帳票.PageSettings.Margins.Bottom = マイナスto0(0.70000005F - 余白設定toインチ(印刷関連_定義.印刷_A4よこ_上位置))
            '右
            帳票.PageSettings.Margins.Right = マイナスto0(0.47F - 余白設定toインチ(印刷関連_定義.印刷_A4よこ_左位置))

        Else
            '上
            帳票.PageSettings.Margins.Top = 0.17F + 余白設定toインチ(印刷関連_定義.印刷_A4たて_上位置)
            '左
            帳票.PageSettings.Margins.Left = 0.76F + 余白設定toインチ(印刷関連_定義.印刷_A4たて_左位置)
            '下
            帳票.PageSettings.Margins.Bottom = マイナスto0(0.2F - 余白設定toインチ(印刷関連_定義.印刷_A4たて_上位置))
            '右
            帳票.PageSettings.Margins.Right = マイナスto0(0.4F - 余白設定toインチ(印刷関連_定義.印刷_A4たて_左位置))

        End If
    End Sub

    ''' <summary>
    ''' Keeps a computed margin from going negative; AdjustMargins uses it on the bottom and right
    ''' margins. Example: a portrait top setting of 3 gives a bottom of 0.2 - 0.3, clamped to 0.
    ''' </summary>
    Private Shared Function マイナスto0(ByVal 設定値 As Single) As Single
        If 0 < 設定値 Then
            Return 設定値
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Margin settings are stored in tenths of an inch, so a setting of 5 becomes 0.5 inch.
    ''' </summary>
    Private Shared Function 余白設定toインチ(ByVal 設定値 As Integer) As Single
        Return 設定値 / 10
    End Function

End Class

End Namespace
