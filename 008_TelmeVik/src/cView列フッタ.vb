' Draws one footer cell of a custom grid as a PictureBox whose position, width, name, alignment
' and visibility are copied from a matching cView列ヘッダ. Each new footer adds itself to the shared
' _pView列フッタ_リスト, which f_Find列 searches by name, so that list must be assigned before any footer
' is built. OnPaint fills the cell with the color from Run.Get背景色と枠色 and then draws FooterText
' through the private gDraw helpers, placed according to Text表示位置.
Imports System.Drawing
Imports System.Windows.Forms

Public Class cView列フッタ
    Inherits PictureBox

    ''' <summary>
    ''' Shared by all footers in creation order; it starts as Nothing, so it must be assigned before
    ''' the first constructor call, because the constructor adds to it.
    ''' </summary>
    Public Shared _pView列フッタ_リスト As List(Of cView列フッタ) = Nothing

    ''' <summary>
    ''' Declared Overloads rather than Overrides, so it replaces Object.ToString only where the
    ''' static type is cView列フッタ; the text is a visibility mark (● shown, － hidden) followed by
    ''' name, left, width, footer text and alignment.
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim s As String = ""
        s += IIf(Me.Is表示列, "●", "－")
        s += Me.Name & " L:" & Me.Left & " W:" & Me.Width & " " & Me.FooterText & " " & Me.Text表示位置.ToString()
        Return s
    End Function

    Public Sub New(ByVal iヘッダ情報 As cView列ヘッダ, ByVal iフッタ用コンテナ_height As Integer,
                   Optional ByVal isフッタ表示 As Boolean = True,
                   Optional ByVal f_showセル表示 As f_showセル_Sub = Nothing)

        Me.Left = iヘッダ情報.Left
        Me.Width = iヘッダ情報.Width
        Me.Height = iフッタ用コンテナ_height
        Me.Name = iヘッダ情報.Name

        Me.Text表示位置 = iヘッダ情報.Text表示位置
        Me.Is表示列 = iヘッダ情報.Is表示列

        ' A footer is shown only when its header column is shown and isフッタ表示 is True; a hidden
        ' header always gives a hidden footer, whatever isフッタ表示 says.
        If (Me.Is表示列) Then
            Me.Is表示列 = isフッタ表示
        End If

        Me.Visible = Me.Is表示列
        Me.f_showセル表示 = f_showセル表示

        _pView列フッタ_リスト.Add(Me)
    End Sub
#Region "描画処理の共通関数"
    ''' <summary>
    ''' Places text by measuring it first: centered alignments shift x by half the spare width and
    ''' right alignments by all of it, and Middle and Bottom do the same for y, while Left and Top
    ''' keep the given corner. Example: a box 100 wide and text measuring 40 gives x = left + 30
    ''' when centered and left + 60 when right-aligned; text wider than the box gets a negative
    ''' shift and overflows.
    ''' </summary>
    Private Sub gDraw文字列(ByVal g As Graphics, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal text As String, ByVal textColor As Color, Optional ByVal alignment As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleCenter, Optional ByVal fontName As String = "ＭＳ ゴシック", Optional ByVal fontSize As Integer = 9)
        Dim rect As New Rectangle(left, top, width, height)

        Using textBrush As New SolidBrush(textColor)
            Using font As New Font(fontName, fontSize, FontStyle.Regular)
                '文字列の描画サイズを取得 
                Dim sz As SizeF = g.MeasureString(text, font)
                Dim x As Integer = left
                Dim y As Integer = top

                If alignment = DataGridViewContentAlignment.TopCenter _
                    OrElse alignment = DataGridViewContentAlignment.MiddleCenter _
                    OrElse alignment = DataGridViewContentAlignment.BottomCenter Then
                    x = left + CType((width - sz.Width) / 2, Integer)
                ElseIf alignment = DataGridViewContentAlignment.TopRight _
                    OrElse alignment = DataGridViewContentAlignment.MiddleRight _
                    OrElse alignment = DataGridViewContentAlignment.BottomRight Then
                    x = left + CType(width - sz.Width, Integer)
                End If
                If alignment = DataGridViewContentAlignment.MiddleLeft _
                    OrElse alignment = DataGridViewContentAlignment.MiddleCenter _
                    OrElse alignment = DataGridViewContentAlignment.MiddleRight Then
                    y = top + CType((height - sz.Height) / 2, Integer)
                ElseIf alignment = DataGridViewContentAlignment.BottomLeft _
                    OrElse alignment = DataGridViewContentAlignment.BottomCenter _
                    OrElse alignment = DataGridViewContentAlignment.BottomRight Then
                    y = top + CType(height - sz.Height, Integer)
                End If

                ''文字列を描画 
                g.DrawString(text, font, textBrush, x, y)
            End Using
        End Using
    End Sub
    Private Sub gDraw四角形塗りつぶし(ByVal g As Graphics, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal backColor As Color)
        Dim rect As New Rectangle(left, top, width, height)
        Using backBrush As New SolidBrush(backColor)
            g.FillRectangle(backBrush, rect)
        End Using
    End Sub
    Private Sub gDraw直線(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal frameColor As Color)
        Dim rect As New Rectangle(x1, y1, x2, y2)
        Using framePen As New Pen(frameColor)
            g.DrawLine(framePen, New Point(x1, y1), New Point(x2, y2))
        End Using
    End Sub
#End Region

    Public Property Is表示列 As Boolean
    Public Property FooterText As String
    Public Property Text表示位置 As DataGridViewContentAlignment

    Public Delegate Function f_showセル_Sub(ByVal g As Graphics, _
                                 ByVal col As cView列ヘッダ, _
                                 ByVal cell As DataGridViewCell, _
                                 ByVal isSelected As Boolean, _
                                 ByVal clipBounds As Rectangle, _
                                 ByVal paintParts As DataGridViewPaintParts _
                                 ) As DataGridViewPaintParts

    Public Property f_showセル表示 As f_showセル_Sub

    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)

        Dim backColor As Color = Run.Get背景色と枠色(MajorNo)
        Dim frameColor As Color = Color.FromArgb(136, 136, 136)
        Dim textColor As Color = Color.Black

        ' The background is filled first so the text drawn afterwards stays on top; both use the
        ' control's own coordinates starting at 0,0.
        gDraw四角形塗りつぶし(pe.Graphics, 0, 0, Me.Width, Me.Height, backColor)
        gDraw文字列(pe.Graphics, 0, 0, Me.Width, Me.Height, Me.FooterText, textColor, Me.Text表示位置)

    End Sub

    ''' <summary>
    ''' Linear search returning the first footer whose Name equals colName, or Nothing; because Name
    ''' is copied from the header, the same column name finds both the header and its footer.
    ''' </summary>
    Public Shared Function f_Find列(ByVal colName As String) As cView列フッタ
        For Each col As cView列フッタ In _pView列フッタ_リスト
            If (col.Name = colName) Then
                Return col
            End If
        Next
        Return Nothing
    End Function

End Class
