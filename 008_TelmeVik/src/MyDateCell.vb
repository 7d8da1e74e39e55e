''' <summary>
''' Paints a date cell as a Japanese-era month/day string followed by a separately coloured weekday
''' string, unless the value is not a date, the cell is in edit mode, or it is selected and
''' editable. For the split layout it makes three base Paint calls. The first draws the background
''' and borders with no text. The second draws the date in a rectangle narrowed to the first block.
''' The third draws the weekday in the remaining width using the weekday colour. MyDateColumns
''' installs this cell as its template, so every cell of that column paints this way.
''' </summary>
Public Class MyDateCell
    Inherits DataGridViewTextBoxCell
    ''' <summary>
    ''' Horizontal part of the cell style's alignment, reduced to three cases so the block widths
    ''' can be computed once per case.
    ''' </summary>
    Private Enum HorizonalAligen As Integer
        Left = 0
        Center = 1
        Right = 2
    End Enum
    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)

        '描画するときに呼び出される
        Dim str表示値 As String = ""
        Dim width3つ目の塊 As Integer
        Dim d As Date

        Dim col As Color
        Dim str曜日 As String = ""   '警告を避けるために付加
        '------------------------------------------------------------
        '日付であれば、和暦で表示する
        '------------------------------------------------------------
        If value IsNot Nothing AndAlso Date.TryParse(value.ToString, d) = True AndAlso IsInEditMode = False Then
            ' The returned string is searched for 日 or 土 below. A match on 日, or a True holiday
            ' check, gives brown, 土 gives blue, and anything else gives black.
            str曜日 = fc.d日付関係.曜日_カッコつき1文字(d)
            If InStr(str曜日, "日") > 0 OrElse mCashManager.Holiday.IsHoliday(d) = True Then
                col = Color.FromArgb(165, 42, 42)
            ElseIf InStr(str曜日, "土") > 0 Then
                col = Color.FromArgb(0, 0, 255)
            Else
                col = Color.Black
            End If
            ' Only parseable dates are converted. Any other non-null value is shown as its plain
            ' ToString text, and a null value leaves an empty string.
            str表示値 = fc.d日付関係.和暦MD(d, False)
        ElseIf value IsNot Nothing Then
            str表示値 = value.ToString
        End If

        ' A selected editable cell is drawn in one pass with the converted text and no weekday.
        If Selected = True AndAlso [ReadOnly] = False Then
            '------------------------------------------------------------
            '選択されていればそのまま表示
            '------------------------------------------------------------
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, str表示値, str表示値, errorText, cellStyle, advancedBorderStyle, paintParts)
        Else
            '------------------------------------------------------------
            '選択されていなければ、曜日を書きこむ
            '曜日の分だけMargin幅を0にして、隣に文字列をかく
            '------------------------------------------------------------
            Dim e配 As HorizonalAligen

            ' Passing Nothing as the value lets the base paint every part except text, so the two
            ' text passes below only add foreground over it.
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, Nothing, Nothing, errorText, cellStyle, advancedBorderStyle, paintParts)
            '------------------------------------------------------------------------
            'セルを処理するのに必要な情報
            '------------------------------------------------------------------------
            Dim rect変更前セル As Rectangle = cellBounds        ' 3つめの塊 →1つめ + 2つめ
            Dim clipChange As Rectangle = clipBounds
            Dim h配置 As DataGridViewContentAlignment = cellStyle.Alignment
            ' A NotSet alignment matches no case, so e配 keeps its default value 0, which is Left.
            Select Case h配置
                Case DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.TopCenter
                    e配 = HorizonalAligen.Center
                Case DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.TopRight
                    e配 = HorizonalAligen.Right
                Case DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.TopLeft
                    e配 = HorizonalAligen.Left
            End Select
            '-----------------------------------------------------------------
            '
            '列header/カラムの配置を設定する
            '
            '-----------------------------------------------------------------
            Dim w合計 As Integer = TextRenderer.MeasureText("00月00日", cellStyle.Font).Width
            width3つ目の塊 = w合計
            Dim w曜日 As Integer = TextRenderer.MeasureText("(曜)", cellStyle.Font).Width
            Dim w1月日スペース As Integer = TextRenderer.MeasureText(" ", cellStyle.Font).Width
            Dim w間隔 As Integer = TextRenderer.MeasureText("  ", cellStyle.Font).Width
            Dim wスペース間隔 As Integer = w間隔 - w1月日スペース
            ' This equals twice the single-space width minus the double-space width. If " "
            ' measures 10 and "  " measures 14, the spacing is 4 and this value is 6.
            Dim wスペースの半分 As Integer = w1月日スペース - wスペース間隔

            If e配 = HorizonalAligen.Center Then
                ' Splits the spare width evenly and gives the date block its half. For example, a
                ' cell width of 120 with date 60 and weekday 30 gives a margin of 15, so the date
                ' block is 75 wide. The date is then right-aligned in it so it ends where the
                ' weekday starts.
                Dim wCenterMargin As Double = (rect変更前セル.Width - (w合計 + w曜日)) / 2
                width3つ目の塊 = CInt(w合計 + wCenterMargin)
                If h配置 = DataGridViewContentAlignment.BottomCenter Then
                    cellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                ElseIf h配置 = DataGridViewContentAlignment.MiddleCenter Then
                    cellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ElseIf h配置 = DataGridViewContentAlignment.TopCenter Then
                    cellStyle.Alignment = DataGridViewContentAlignment.TopRight
                End If
            ElseIf e配 = HorizonalAligen.Right Then
                ' All spare width goes to the date block. With 120, 60 and 30 the block is 90
                ' wide, leaving exactly the weekday width on the right.
                Dim wRightMargin As Double = (rect変更前セル.Width - (w合計 + w曜日))
                width3つ目の塊 = CInt(w合計 + wRightMargin)
            ElseIf e配 = HorizonalAligen.Left Then
                width3つ目の塊 = width3つ目の塊 + wスペースの半分
            End If
            '-----------------------------------------------------------------------
            ' 配置を終えて　表示位置をセットする
            '-----------------------------------------------------------------------
            cellBounds.Width = width3つ目の塊
            clipBounds.Width = width3つ目の塊
            Dim p1つ目の塊 As New Point(rect変更前セル.X, rect変更前セル.Y)
            cellBounds.Location = p1つ目の塊

            ' Only the foreground is painted, so the background drawn by the first pass is not
            ' repainted over.
            paintParts = DataGridViewPaintParts.ContentForeground
            '前景色を描画する
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, str表示値, str表示値, errorText, cellStyle, advancedBorderStyle, paintParts)

            ' The weekday colour is set on the style object that was passed in, after the date has
            ' already been drawn in the original colour.
            cellStyle.ForeColor = col

            ' The weekday block takes whatever width the date block left, in both bounds and clip.
            cellBounds.Width = rect変更前セル.Width - width3つ目の塊
            clipBounds.Width = clipChange.Width - width3つ目の塊

            If e配 = HorizonalAligen.Left Then
                ' For left alignment the weekday starts right after the measured date width, not
                ' after the widened block, so the two overlap by wスペースの半分.
                Dim p2つ目の塊 As New Point(rect変更前セル.X + w合計, rect変更前セル.Y)
                cellBounds.Location = p2つ目の塊
            ElseIf e配 = HorizonalAligen.Center Then
                Dim p2つ目の塊 As New Point(rect変更前セル.X + width3つ目の塊, rect変更前セル.Y)
                cellBounds.Location = p2つ目の塊
                ' Mirrors the earlier switch to Right: the weekday is left-aligned from the split
                ' point, keeping the original vertical placement.
                cellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                If h配置 = DataGridViewContentAlignment.BottomCenter Then
                    cellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                ElseIf h配置 = DataGridViewContentAlignment.MiddleCenter Then
                    cellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ElseIf h配置 = DataGridViewContentAlignment.TopCenter Then
                    cellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                End If
            ElseIf e配 = HorizonalAligen.Right Then
                ' The block is moved left and widened by wスペースの半分, which shifts the right-aligned
                ' weekday against the date.
                Dim p2つ目の塊 As New Point(rect変更前セル.X + width3つ目の塊 - wスペースの半分, rect変更前セル.Y)
                cellBounds.Location = p2つ目の塊
                cellBounds.Width += wスペースの半分
            End If
            paintParts = DataGridViewPaintParts.ContentForeground
            '前景色を描画する
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, str曜日, str曜日, errorText, cellStyle, advancedBorderStyle, paintParts)
        End If
    End Sub

End Class
Public Class MyDateColumns
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        ' Every cell the column creates is cloned from this template.
        CellTemplate = New MyDateCell
    End Sub

End Class
