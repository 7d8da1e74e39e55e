' Paints custom cell contents for a per-date day-service user grid and handles the grid's clicks,
' horizontal scrolling and bulk-setting buttons. Each f_showセル_ painter trims the cell value,
' splits it on carriage returns and draws each line at a fixed position. Each painter except the
' 自費サービス one returns paintParts with ContentForeground removed, so the grid draws only the
' background and borders. Button and row handlers open modal dialogs that take _p対象年月日 and, where
' needed, _p表示用_利用者データ_リスト, and rebuild the day's data through s_create対象年月日_データ only when the
' dialog returns OK. Cell clicks pick a record screen from a substring of the column name, and the
' scroll handler keeps separate header and footer controls in line with the scrolled columns.
Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

#Region " フィールド "

#End Region


    ''' <summary>
    ''' セル表示・・自費サービス
    ''' </summary>
    Private Function f_showセル_自費サービス(ByVal g As Graphics, ByVal i自費サービス名称 As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal isSelected As Boolean) As Boolean
        ' Draws a 14-pixel strip along the bottom of the given area, inset 2 px at each side and
        ' lifted 3 px off the bottom edge. For example, top=100, height=40 and width=80 give
        ' y=100+40-14-3=123, a drawn width of 76 and x=left+2.
        Dim h自費セル As Integer = 14
        Dim margin As Integer = 2
        width -= margin * 2
        Dim x As Integer = left + margin
        Dim y As Integer = top + height - h自費セル - 3

        Dim c As Color = PropIni.SS_FaceColor(99, en.定義_透明度.不透明, True)
        Dim f_color As Color = PropIni.SS_文字色_通所日付別専用の保険外単独サービス_通所日付別画面()
        If True = isSelected Then
        End If
        Dim rect As New Rectangle(x, y, width, h自費セル)
        Using brs As New SolidBrush(c)
            g.FillRectangle(brs, rect)
        End Using
        Using BrushColor As New SolidBrush(f_color)
            Dim pt As Integer = 9
            Dim max表示文字数 As Integer = 6
            ' Long names switch to a smaller font that fits more text: over 12 bytes, the font
            ' drops to 7 pt and the cut-off rises from 12 to 16 half-width units. Otherwise the
            ' text is 9 pt and cut at 12 units.
            If fc.s文字関係.ByteLengthFromString(i自費サービス名称) > max表示文字数 * 2 Then
                pt = 7
                max表示文字数 = 8
            End If
            Using fnt As New Font("ＭＳ ゴシック", pt)
                g.DrawString(fc.s文字関係.Mid_半角文字数指定(i自費サービス名称, max表示文字数 * 2, True), fnt, BrushColor, x + 5, y + 2)
            End Using
        End Using
        ' Returns False on every path, so a caller cannot use the result to tell how the strip was
        ' drawn.
        Return False
    End Function


    ''' <summary>
    ''' セル表示・・出欠席
    ''' </summary>
    Private Function f_showセル_出欠席(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Text is black, or white when the cell is selected. The same colour rule opens each grid
        ' painter below.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                ' ReDim Preserve fixes the array at three slots. A single-line value leaves
                ' vals(1) as Nothing, which VB's "" comparison treats as empty, and any lines
                ' after the third are dropped.
                Dim vals() As String = Split(s, vbCr)
                ReDim Preserve vals(2)
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                ' Only the first line's width is measured for x, and the second line reuses the
                ' same x, so the second line starts at the first line's left edge rather than
                ' being centred on its own.
                x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                y = clipBounds.Top + CInt((clipBounds.Height - ms.Height) / 2)
                ' When there is a second line, the first moves to 12 px below the top. The second
                ' is then aligned to the bottom using col.Height rather than the clip height: with
                ' col.Height=40 and a text height of 12, y=top+26.
                If "" <> vals(1) Then
                    y = clipBounds.Top + 12
                End If
                g.DrawString(vals(0), fnt, brs, x, y)
                If "" <> vals(1) Then
                    ms = g.MeasureString(vals(1), fnt)
                    y = clipBounds.Top + CInt(col.Height - ms.Height - 2)
                    g.DrawString(vals(1), fnt, brs, x, y)
                End If
            End Using
        End Using
        ' Clears the content part, drawn here, so the grid does not draw the cell's text again.
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示：開始終了時間
    ''' </summary>
    Private Function f_showセル_開始終了時間(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Draws one centred line and then a 2-pixel grey rule down the cell's right edge.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt As New Font("ＭＳ ゴシック", 9)
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Dim ms As SizeF = g.MeasureString(s, fnt)
                x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                y = clipBounds.Top + CInt((clipBounds.Height - ms.Height) / 2)
                g.DrawString(s, fnt, brs, x, y)

                Using pen As New Pen(Color.FromArgb(160, 160, 160))
                    ' The rule sits on the last two pixel columns of the clip rectangle: with
                    ' Left=200 and Width=60, the lines are drawn at x=259 and x=258.
                    x = clipBounds.Left + clipBounds.Width - 1
                    g.DrawLine(pen, New Point(x, clipBounds.Top), New Point(x, clipBounds.Top + clipBounds.Height))
                    g.DrawLine(pen, New Point(x - 1, clipBounds.Top), New Point(x - 1, clipBounds.Top + clipBounds.Height))
                End Using
            End Using
        End Using
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示・・バイタル記録_血圧
    ''' </summary>
    Private Function f_showセル_バイタル記録_血圧(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Draws two lines, the first pinned near the top-left corner and the second pushed to the
        ' bottom-right corner.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                Dim vals() As String = Split(s, vbCr)
                ReDim Preserve vals(2)
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                x = clipBounds.Left + 2
                y = clipBounds.Top + 10
                g.DrawString(vals(0), fnt, brs, x, y)

                ms = g.MeasureString(vals(1), fnt)
                ' The second line is right- and bottom-aligned against the column header's size
                ' with a 2 px margin. For example, col.Width=70 and a text width of 30 give
                ' x=left+38.
                x = clipBounds.Left + CInt(col.Width - ms.Width - 2)
                y = clipBounds.Top + CInt(col.Height - ms.Height - 2)
                g.DrawString(vals(1), fnt, brs, x, y)
            End Using
        End Using
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示・・入浴記録
    ''' </summary>
    Private Function f_showセル_入浴記録(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Lays out three lines: vals(0) in 8 pt at the top right, vals(2) in 8 pt at the bottom
        ' right, and vals(1) in bold 9 pt in the centre.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt入浴 As New Font("ＭＳ ゴシック", 9, FontStyle.Bold)
                Dim vals() As String = Split(s, vbCr)
                ReDim Preserve vals(2)
                Dim ms As SizeF
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Using fnt時間 As New Font("ＭＳ ゴシック", 8)
                    ms = g.MeasureString(vals(0), fnt時間)
                    x = clipBounds.Left + col.Width - CInt(ms.Width) - 2
                    y = clipBounds.Top + 4
                    g.DrawString(vals(0), fnt時間, brs, x, y)
                    ms = g.MeasureString(vals(2), fnt時間)
                    ' vals(2) sits flush with the right edge, without the 2 px gap that vals(0)
                    ' gets. Its y adds col.Height to the top+4 row: with col.Height=40 and a text
                    ' height of 11, it lands at top+4+40-11+3=top+36.
                    x = CInt(clipBounds.Left + col.Width - ms.Width)
                    g.DrawString(vals(2), fnt時間, brs, x, y + col.Height - ms.Height + 3)
                End Using

                ms = g.MeasureString(vals(1), fnt入浴)
                x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                y = clipBounds.Top + CInt((clipBounds.Height - ms.Height) / 2)
                g.DrawString(vals(1), fnt入浴, brs, x, y)
            End Using
        End Using
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示・・機能訓練記録
    ''' </summary>
    Private Function f_showセル_機能訓練記録(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Three layouts are chosen from the first line and whether the second and third lines are
        ' empty. Only vals(0) to vals(2) are read, even though seven slots are made.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Dim vals() As String = Split(s, vbCr)
        ReDim Preserve vals(6)
        ' With "訓練計画なし" and nothing else, the cell shows a centred "---" in black, even when
        ' selected.
        If 0 < InStr(vals(0), "訓練計画なし") AndAlso "" = vals(1) AndAlso "" = vals(2) Then
            fntColor = Color.Black
            Using brs As New SolidBrush(fntColor)
                Using fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                    Dim x As Integer = clipBounds.Left
                    Dim y As Integer = 0
                    vals(0) = "---"
                    Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                    x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                    y = clipBounds.Top + CInt((clipBounds.Height - ms.Height) / 2)
                    g.DrawString(vals(0), fnt, brs, x, y)
                End Using
            End Using
        ElseIf 0 < InStr(vals(0), "---") AndAlso "" = vals(1) AndAlso "" = vals(2) Then
            ' A value that already holds "---" and no other lines is centred with the normal
            ' selection-aware colour.
            Using brs As New SolidBrush(fntColor)
                Using fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                    Dim x As Integer = clipBounds.Left
                    Dim y As Integer = 0
                    Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                    x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                    y = clipBounds.Top + CInt((clipBounds.Height - ms.Height) / 2)
                    g.DrawString(vals(0), fnt, brs, x, y)
                End Using
            End Using
        Else
            ' In the full layout, the first line's colour comes from its keyword: dark red for
            ' "訓練計画なし" (pink when selected), green for "実績なし" (pale green when selected),
            ' otherwise the usual black or white.
            If 0 < InStr(vals(0), "訓練計画なし") Then
                fntColor = Color.FromArgb(&HC0, 0, 0)
                If True = isSelected Then
                    fntColor = Color.Pink
                End If
            ElseIf 0 < InStr(vals(0), "実績なし") Then
                fntColor = Color.Green
                If True = isSelected Then
                    fntColor = Color.FromArgb(&HE8, &HFF, &HE8)
                End If
            End If
            Using brs As New SolidBrush(fntColor)
                Using fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                    Dim x As Integer = clipBounds.Left
                    Dim y As Integer = 0
                    Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                    x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                    ' The first line is centred horizontally and pinned 3 px from the top instead
                    ' of being centred vertically.
                    y = clipBounds.Top + 3
                    g.DrawString(vals(0), fnt, brs, x, y)
                End Using

                ' The keyword colour applies to the first line only, and the remaining lines go
                ' back to black or white.
                fntColor = Color.Black
                If True = isSelected Then
                    fntColor = Color.White
                End If
                Using brs2 As New SolidBrush(fntColor)
                    Using fnt As New Font("ＭＳ ゴシック", 8)
                        Dim x As Integer = clipBounds.Left
                        Dim y As Integer = clipBounds.Top
                        Dim ms As SizeF = g.MeasureString(vals(1), fnt)
                        ' vals(1) is centred on the column header width and placed at the bottom
                        ' (top+col.Height-height+3), while vals(2) goes in the vertical centre of
                        ' the cell.
                        x = clipBounds.Left + CInt((col.Width - ms.Width) / 2)
                        g.DrawString(vals(1), fnt, brs2, x, y + col.Height - ms.Height + 3)

                        ms = g.MeasureString(vals(2), fnt)
                        x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                        y = clipBounds.Top + CInt((clipBounds.Height - ms.Height) / 2)
                        g.DrawString(vals(2), fnt, brs2, x, y)
                    End Using
                End Using
            End Using
        End If
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示・・食事摂取記録_主食など
    ''' </summary>
    Private Function f_showセル_食事摂取記録_主食など(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Stacks four 8 pt lines down the left side, 4 px in from the edge.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt As New Font("ＭＳ ゴシック", 8, FontStyle.Regular)
                Dim vals() As String = Split(s, vbCr)
                ReDim Preserve vals(3)
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Dim ms As SizeF = g.MeasureString(vals(1), fnt)
                ' The row step is a quarter of the header height plus 1. For example,
                ' col.Height=60 gives h_data=15 and rows at top+3, +19, +35 and +51. CInt rounds
                ' halves to even, so 42/4=10.5 becomes 10.
                Dim h_data As Integer = CInt(col.Height / 4)
                x = clipBounds.Left + 4
                y = clipBounds.Top + 3
                g.DrawString(vals(0), fnt, brs, x, y)
                y += h_data + 1
                g.DrawString(vals(1), fnt, brs, x, y)
                y += h_data + 1
                g.DrawString(vals(2), fnt, brs, x, y)
                y += h_data + 1
                g.DrawString(vals(3), fnt, brs, x, y)
            End Using
        End Using
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示・・食事摂取記録_水分のみ
    ''' </summary>
    Private Function f_showセル_食事摂取記録_水分のみ(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Draws two centred lines: the first 10 px below the top, and the second at
        ' top+col.Height-height+3.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                Dim vals() As String = Split(s, vbCr)
                ReDim Preserve vals(2)
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                y = clipBounds.Top + 10
                g.DrawString(vals(0), fnt, brs, x, y)
                ms = g.MeasureString(vals(1), fnt)
                x = clipBounds.Left + CInt((clipBounds.Width - ms.Width) / 2)
                y = clipBounds.Top + CInt(col.Height - ms.Height - 2) + 5
                g.DrawString(vals(1), fnt, brs, x, y)
            End Using
        End Using
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' セル表示・・付帯サービス
    ''' </summary>
    Private Function f_showセル_付帯サービス(ByVal g As Graphics,
                      ByVal col As cView列ヘッダ,
                      ByVal cell As DataGridViewCell,
                      ByVal isSelected As Boolean,
                      ByVal clipBounds As Rectangle,
                      ByVal paintParts As DataGridViewPaintParts) As DataGridViewPaintParts

        ' Only two lines are kept. The pair is centred vertically as a block twice the first
        ' line's height, with 4 px added between the lines.
        Dim fntColor As Color = Color.Black
        If True = isSelected Then
            fntColor = Color.White
        End If

        Dim s As String = Trim(cell.Value)
        Using brs As New SolidBrush(fntColor)
            Using fnt As New Font("ＭＳ ゴシック", 9)
                Dim vals() As String = Split(s, vbCr)
                ReDim Preserve vals(1)
                Dim x As Integer = clipBounds.Left
                Dim y As Integer = 0
                Dim ms As SizeF = g.MeasureString(vals(0), fnt)
                x = clipBounds.Left + CInt((clipBounds.Width - CInt(ms.Width)) / 2)
                ' For example, a clip height of 40 and a text height of 12 give y=top+8 for the
                ' first line and top+8+12+4=top+24 for the second.
                y = clipBounds.Top + CInt((clipBounds.Height - CInt(ms.Height * 2)) / 2)
                g.DrawString(vals(0), fnt, brs, x, y)
                ms = g.MeasureString(vals(1), fnt)
                x = clipBounds.Left + CInt((clipBounds.Width - CInt(ms.Width)) / 2)
                y += CInt(ms.Height) + 4
                g.DrawString(vals(1), fnt, brs, x, y)
            End Using
        End Using
        paintParts = (paintParts And Not DataGridViewPaintParts.ContentForeground)
        Return paintParts
    End Function

    ''' <summary>
    ''' DataGridView1をスクロールさせたら、
    '''  ヘッダーをスクロール出来る様にする。
    '''   （VBにはスクロール中の処理は無い）
    ''' </summary>
    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        ' Vertical scrolling needs nothing here. Only a horizontal scroll moves the header and
        ' footer controls.
        If e.ScrollOrientation = ScrollOrientation.VerticalScroll Then
        Else
            Dim OFS As Integer = e.NewValue
            Dim col As System.Windows.Forms.DataGridViewColumn
            ' Finds the first frozen column. The header controls of every non-frozen column after
            ' it are then shifted, and Exit For stops the search after that one frozen column.
            ' Without any frozen column, nothing moves.
            For colIdx As Integer = 0 To クライアントForm.view日付別利用者一覧.Columns.Count - 1
                col = クライアントForm.view日付別利用者一覧.Columns(colIdx)
                If col.Frozen = True Then
                    For i As Integer = colIdx + 1 To クライアントForm.view日付別利用者一覧.Columns.Count - 1
                        If クライアントForm.view日付別利用者一覧.Columns(i).Frozen = True Then
                            Continue For
                        End If
                        ' _pView列ヘッダ_リスト and _pView列フッタ_リスト are read by grid column index, so they
                        ' must stay aligned with view日付別利用者一覧.Columns.
                        Dim v As cView列ヘッダ = cView列ヘッダ._pView列ヘッダ_リスト(i)
                        ' Headers move by OldValue-NewValue: scrolling right from 0 to 30 moves
                        ' each header 30 px to the left.
                        v.Left += (e.OldValue - e.NewValue)
                        cView列ヘッダ._pView列ヘッダ_リスト(i).Refresh()

                        ' Each footer copies its header's new Left, so footers move only after
                        ' their header has moved.
                        cView列フッタ._pView列フッタ_リスト(i).Left = cView列ヘッダ._pView列ヘッダ_リスト(i).Left
                        cView列フッタ._pView列フッタ_リスト(i).Refresh()
                    Next
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub evBtn本日の始まり_Click(ByVal sender As Object, ByVal e As EventArgs)
        s_do本日の始まり_または_終わり(True)
    End Sub

    Private Sub evBtn本日の終わり_Click(ByVal sender As Object, ByVal e As EventArgs)
        s_do本日の始まり_または_終わり(False)
    End Sub

    ''' <summary>
    ''' One dialog serves both the start and the end of the day, and the flag sets both its mode and
    ''' its title.
    ''' </summary>
    Private Sub s_do本日の始まり_または_終わり(Optional ByVal is本日の始まり As Boolean = True)
        Dim frm As New dlgサービス開始終了設定
        With frm
            .Is本日の始まり = is本日の始まり
            If .Is本日の始まり = True Then
                .Text = "【本日の始まり】 出欠席 一括設定"
            Else
                .Text = "【本日の終わり】 出欠席 一括設定"
            End If
            .対象年月日 = _p対象年月日
            .表示利用者_リスト = _p表示用_利用者データ_リスト
            ' The data is rebuilt only on OK, so a cancelled dialog leaves the grid as it was.
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.OK Then
                s_create対象年月日_データ()
            End If
        End With
    End Sub

    ''' <summary>
    ''' 本日のおたよりボタン
    ''' </summary>
    Private Sub evBtn本日のおたより入力Click(ByVal sender As Object, ByVal e As EventArgs)
        s_do本日のおたより入力()
    End Sub

    ''' <summary>
    ''' The daily-note dialog needs only the target date. On OK the view is rebuilt through
    ''' s_refreshView_行選択をキープしたまま.
    ''' </summary>
    Private Sub s_do本日のおたより入力()
        Dim frm As New dlg本日のおたより
        With frm
            .対象年月日 = _p対象年月日
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.OK Then
                s_refreshView_行選択をキープしたまま()
            End If
        End With
    End Sub

    Private Sub クライアントForm_DataGridView1_行SingleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' Clears the previous selection in the user list, then records the clicked row's user key
        ' as the new selection.
        UnSelectRiyosyaList()
        Selected利用者Key = _p表示用_利用者データ_リスト(e.RowIndex).利用者キャッシュ.PK_Key
    End Sub

    Private Sub クライアントForm_DataGridView1_行DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' The row index picks the user record from _p表示用_利用者データ_リスト, so that list must be in the
        ' same order as the grid rows.
        Dim rowIndex As Integer = e.RowIndex
        s_do利用者個別設定(_p表示用_利用者データ_リスト(rowIndex))
    End Sub

    ''' <summary>
    ''' 利用者の個別設定
    ''' </summary>
    Private Sub s_do利用者個別設定(ByVal i選択_利用者データ As c通所系日付別設定DataSet)
        Dim frm As New dlg個別_通所系設定
        With frm
            .対象年月日 = _p対象年月日
            .利用者データ = i選択_利用者データ
            ' On OK the grid is rebuilt first. Then the charge-screen category is set to "6.出欠席記録"
            ' before 課金記録表示 is called, since that call follows the assignment.
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.OK Then
                s_refreshView_行選択をキープしたまま()
                'サービス提供記録が更新されたよう、サービス提供記録の課金画面へ通知
                dケア記録_課金記録.課金画面用ケア記録分類 = CStr(6) & ".出欠席記録"
                課金記録表示()
            End If
        End With
    End Sub

    ''' <summary>
    ''' クリック中の行位置をキープする
    ''' </summary>
    Private Sub s_refreshView_行選択をキープしたまま()
        Dim rowIndex As Integer = -1
        ' Rebuilds the day's data from scratch. The note, individual-setting and closing dialogs
        ' all come back through here after OK.
        s_create対象年月日_データ()
    End Sub

    Private Sub evBtn本日の〆Click(ByVal sender As Object, ByVal e As EventArgs)
        s_do本日の〆設定()
    End Sub

    ''' <summary>
    ''' Takes the same date and user list as the start/end dialog, but with a fixed title.
    ''' </summary>
    Private Sub s_do本日の〆設定()
        Dim frm As New dlg本日の〆処理
        With frm
            .Text = "【本日の〆】 一括設定"
            .対象年月日 = _p対象年月日
            .表示利用者_リスト = _p表示用_利用者データ_リスト
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.OK Then
                s_refreshView_行選択をキープしたまま()
            End If
        End With
    End Sub

    Private Sub クライアントForm_LinkClicked_出欠席の見方使い方(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim TmpStr As String

        TmpStr = "http://www.support-portal.example/support/1039.html"
        ' Hands the help address to fc.aシステム関係.URLまたはMailで開く to open it.
        fc.aシステム関係.URLまたはMailで開く(TmpStr)
    End Sub

    Private Sub クライアントForm_DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim rowIndex As Integer = e.RowIndex
        Dim colIndex As Integer = e.ColumnIndex
        Dim helpName As String = クライアントForm.view日付別利用者一覧.Columns(e.ColumnIndex).Name
        ' Cells hidden because of an absence are ignored before the selection changes, so clicking
        ' one does nothing at all.
        If is欠席による非表示セル(rowIndex, colIndex) Then
            Exit Sub
        End If
        UnSelectRiyosyaList()
        ' A click also selects the row's user, just as a single row click does.
        Selected利用者Key = _p表示用_利用者データ_リスト(rowIndex).利用者キャッシュ.PK_Key
        Dim r As c通所系日付別設定DataSet = _p表示用_利用者データ_リスト(e.RowIndex)
        ' Column names are tested in this order and the first match wins. For example, a name
        ' containing both "機能訓練" and "出欠席" opens the training record.
        If 0 < InStr(helpName, "機能訓練") Then
            s_do個別機能訓練記録(r)
        ElseIf 0 < InStr(helpName, "食事摂取記録_") Then
            ' InStrRev finds the last underscore, so only the text after it is passed on. For
            ' example, "食事摂取記録_主食" passes "主食".
            Dim i As Integer = InStrRev(helpName, "_") + 1
            Dim s As String = Mid(helpName, i)
            s_do食事摂取記録(r, s)
        ElseIf 0 < InStr(helpName, "バイタル記録_") Then
            s_doバイタル記録(r)
        ElseIf 0 < InStr(helpName, "排泄記録_") Then
            s_do排泄記録(r)
        ElseIf 0 < InStr(helpName, "出欠席") Then
            s_do利用者個別設定(r)
        ElseIf 0 < InStr(helpName, "お便り") Then
            s_do利用者個別設定(r)
        ElseIf 0 < InStr(helpName, "入浴") Then
            s_do入浴介助記録(r)
        End If
        ' If a cell was marked as focused, the mark is cleared and the grid repainted so the
        ' painters can draw it without the focus.
        If "" <> mCellフォーカス中_Name Then
            mCellフォーカス中_Name = ""
            クライアントForm.view日付別利用者一覧.Refresh()
        End If
    End Sub
End Class
