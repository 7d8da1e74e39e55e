' Builds and paints the column headers of a custom grid, each header being a PictureBox placed to
' the right of the visible headers created before it. The constructor turns the column name into
' display text: underscores split it into an upper caption (HeaderText_上段) and a lower caption,
' and 付帯サービス names take their caption from a shared service list. Every header joins the shared
' _pView列ヘッダ_リスト, which OnPaint walks to merge neighbouring visible headers with the same upper
' caption into one spanning caption, and which f_Find列 searches by name. Headers must therefore be
' created in left-to-right order.
Imports System.Drawing
Imports System.Windows.Forms

Public Class cView列ヘッダ
    Inherits PictureBox

    ''' <summary>
    ''' Shared by all headers in creation order, which is also their left-to-right order; it starts
    ''' as Nothing and must be assigned before the first header is built.
    ''' </summary>
    Public Shared _pView列ヘッダ_リスト As List(Of cView列ヘッダ) = Nothing
    ''' <summary>
    ''' Index into _pView列ヘッダ_リスト of the header that OnPaint gives an extra line at Width - 2; the
    ''' list must hold an entry at this index whenever any header paints.
    ''' </summary>
    Public Shared _p固定列ヘッダ_最終Index As Integer = 0

    Public Overloads Function ToString() As String
        Dim s As String = ""
        s += IIf(Me.Is表示列, "●", "－")
        s += Me.Name & " L:" & Me.Left & " W:" & Me.Width & " " & Me.HeaderText_上段 & " " & Me.Text表示位置.ToString()
        Return s
    End Function


    Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal headerText As String,
                   Optional ByVal 優先表示するHeader名 As String = Nothing,
                   Optional ByVal text表示位置 As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleCenter,
                   Optional ByVal f_showセル表示 As f_showセル_Sub = Nothing,
                   Optional ByVal is表示列 As Boolean = True)
        ' Left is the total width of every visible header already in the list, so hidden columns
        ' take no space; for example, earlier widths 50 (shown) and 30 (hidden) put this header at
        ' 50.
        Dim Left As Integer = 0

        For Each col As cView列ヘッダ In _pView列ヘッダ_リスト
            If (col.Is表示列) Then
                Left += col.Width
            End If
        Next

        Me.Left = Left
        Me.Width = width
        Me.Height = height
        ' Name keeps the raw headerText, before the replacements below, so f_Find列 looks columns
        ' up by their original name.
        Me.Name = headerText

        Dim str As String = headerText
        ' VB string comparison treats Nothing as equal to "", so when no override is passed the
        ' raw headerText is used.
        If ("" <> 優先表示するHeader名) Then
            str = 優先表示するHeader名
        End If

        ' Double underscores become ・ before the split below, so only single underscores separate
        ' the upper and lower captions; 記録 is then removed wherever it appears.
        Me.HeaderText = Replace(str, "__", "・")
        Me.HeaderText = Replace(Me.HeaderText, "記録", "")


        If (0 < InStr(Me.HeaderText, "付帯サービス")) Then
            ' The service number is read from the last two characters, so a caption ending in 03
            ' gives index 3, which selects element 2 of the zero-based service list; a number
            ' beyond the list's Count leaves the caption unchanged.
            Dim index As Integer = Val(Mid(Me.HeaderText, Len(Me.HeaderText) - 1))

            If (index <= c日常業務_サービス提供_通所系日付別設定._p通所系保険外サービス_リスト.Count) Then
                Dim str12 As String = c日常業務_サービス提供_通所系日付別設定._p通所系保険外サービス_リスト(index - 1).課金名称
                ' The 課金名称 is passed to fc.s文字関係.MakeSentence with 7 and vbCrLf, and the returned
                ' elements from index 1 on are joined with line breaks into the caption; element 0
                ' is not used.
                Dim s12() As String = fc.s文字関係.MakeSentence(str12, 7, vbCrLf, False, False)

                Me.HeaderText = ""
                For i As Integer = 1 To s12.Length - 1
                    If ("" <> Me.HeaderText) Then
                        Me.HeaderText += vbCrLf
                    End If
                    Me.HeaderText += s12(i)
                Next
            End If

        Else
            If (0 < InStr(Me.HeaderText, "_")) Then
                ' The upper caption is the text before the first underscore and the lower caption
                ' the text after the last one, so "A_B_C" gives 上段 "A" and HeaderText "C" and the
                ' middle part is dropped; names without an underscore leave HeaderText_上段 unset.
                Me.HeaderText_上段 = Mid(Me.HeaderText, 1, InStr(Me.HeaderText, "_") - 1)
                Me.HeaderText = Mid(Me.HeaderText, InStrRev(Me.HeaderText, "_") + 1)
            End If
        End If

        Me.Text表示位置 = text表示位置
        Me.Is表示列 = is表示列
        Me.Visible = Me.Is表示列

        Me.f_showセル表示 = f_showセル表示

        _pView列ヘッダ_リスト.Add(Me)
    End Sub
#Region "描画処理の共通関数"
    ''' <summary>
    ''' Same placement rule as the footer's helper: measure the text, then shift by half or all of
    ''' the spare width and height for centered, middle, right and bottom alignments.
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
    Public Property HeaderText As String
    Public Property HeaderText_上段 As String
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

        gDraw四角形塗りつぶし(pe.Graphics, 0, 0, Me.Width, Me.Height, backColor)
        ' The header at _p固定列ヘッダ_最終Index gets a second line one pixel inside its right edge;
        ' together with the normal right border drawn below, this gives a double line after that
        ' column.
        If (Me.Equals(_pView列ヘッダ_リスト(_p固定列ヘッダ_最終Index))) Then
            gDraw直線(pe.Graphics, Me.Width - 2, 0, Me.Width - 2, Me.Height - 1, frameColor)
        End If

        ' Headers without an upper caption draw a full-height right border and center HeaderText
        ' in the whole cell.
        If ("" = Me.HeaderText_上段) Then
            gDraw直線(pe.Graphics, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1, frameColor)
            gDraw文字列(pe.Graphics, 0, 0, Me.Width, Me.Height, Me.HeaderText, textColor)
        Else
            Dim col_ラストindex As Integer = 0

            'ラストの表示項目を探す
            For col_ラストindex = _pView列ヘッダ_リスト.Count - 1 To 0 Step -1
                With (_pView列ヘッダ_リスト(col_ラストindex))
                    If (.Is表示列) Then
                        Exit For
                    End If
                End With
            Next

            Dim index As Integer = 0

            ' Locates this header's own index in the list by instance equality, then measures the
            ' run of neighbouring visible headers that share its upper caption.
            For index = 0 To _pView列ヘッダ_リスト.Count - 1
                With (_pView列ヘッダ_リスト(index))
                    If (Me.Equals(_pView列ヘッダ_リスト((index)))) Then
                        'ｲﾃﾞｨﾔ :それより下のセルが上段と同じ文字である回数を数える。
                        Dim left As Integer = 0
                        Dim w As Integer = 0
                        Dim i_同 As Integer = 0

                        ' Walks left over visible headers with the same upper caption, skipping
                        ' hidden ones; left becomes minus their total width, i.e. where the run
                        ' starts relative to this control, and w collects that width.
                        For i_同 = (index - 1) To 0 Step -1
                            With (_pView列ヘッダ_リスト(i_同))
                                If Not (.Is表示列) Then
                                    Continue For
                                End If

                                If (.HeaderText_上段 <> _pView列ヘッダ_リスト(index).HeaderText_上段) Then
                                    Exit For
                                End If

                                left -= .Width
                                w += .Width
                            End With
                        Next

                        Dim is最後 As Boolean = False

                        ' Walks right from this header to the last visible one, adding the widths
                        ' of visible headers with the same caption (this one included) until a
                        ' visible header with a different caption ends the run. Example: three
                        ' visible 40-pixel headers captioned X give the middle one left = -40 and
                        ' w = 120.
                        For i_Following As Integer = index To col_ラストindex
                            ' is最後 marks this header as the rightmost of its run: it is true when
                            ' this is the last visible header overall, or when the first visible
                            ' header found walking back from the run's end is this one.
                            If (index = col_ラストindex) Then
                                is最後 = True
                            End If

                            With (_pView列ヘッダ_リスト((i_Following)))
                                If Not (.Is表示列) Then
                                    Continue For
                                End If

                                If (.HeaderText_上段 <> _pView列ヘッダ_リスト(index).HeaderText_上段) Then
                                    For i_Prev As Integer = (i_Following - 1) To index Step -1
                                        With _pView列ヘッダ_リスト(i_Prev)
                                            If Not (.Is表示列) Then
                                                Continue For
                                            End If

                                            If (index = i_Prev) Then
                                                is最後 = True
                                            End If

                                            Exit For
                                        End With
                                    Next

                                    Exit For
                                End If

                                w += .Width

                            End With
                        Next

                        ' The height is split into two halves; CInt rounds halves to even, so a
                        ' height of 25 gives h = 12 and a height of 27 gives 14.
                        Dim h = CInt(Me.Height / 2)

                        ' Every header in a run draws the same caption in the same run-wide
                        ' rectangle, shifted by its own offset; drawing is clipped to each
                        ' control, so the pieces join into one caption centered over the whole
                        ' run.
                        gDraw文字列(pe.Graphics, left, 2, w, h, HeaderText_上段, textColor)
                        ' The horizontal divider sits at h, and the lower caption is centered in
                        ' the bottom half beneath it.
                        gDraw直線(pe.Graphics, 0, h, Me.Width - 1, h, frameColor)
                        gDraw文字列(pe.Graphics, 0, h, Me.Width - 1, h, Me.HeaderText, textColor)

                        ' The right border is full height only at the end of a run, so inside a
                        ' run the upper half stays open under the shared caption.
                        gDraw直線(pe.Graphics, Me.Width - 1, IIf(is最後,
                                               0, h), Me.Width - 1, Me.Height - 1, frameColor)
                    End If
                End With
            Next
        End If
    End Sub
    ''' <summary>
    ''' Linear search by Name returning the first match or Nothing; Name holds the raw header text,
    ''' not the displayed caption.
    ''' </summary>
    Public Shared Function f_Find列(ByVal colName As String) As cView列ヘッダ
        For Each col As cView列ヘッダ In _pView列ヘッダ_リスト
            If (col.Name = colName) Then
                Return col
            End If
        Next
        Return Nothing
    End Function


End Class
