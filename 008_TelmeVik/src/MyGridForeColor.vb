' Draws DataGridView text cells whose value contains a backslash one line at a time, so that each
' line can have its own fore color. A line is dark red when its backslash is directly followed by
' a hyphen, and black otherwise. MyForeColorColumns only installs MyForeColorCell as the template.
' Any other value paints normally.
Option Explicit On

Imports System.Drawing

Public Class MyForeColorColumns
    Inherits DataGridViewTextBoxColumn
    Public Sub New()
        Me.CellTemplate = New MyForeColorCell()
    End Sub
End Class
Public Class MyForeColorCell
    Inherits DataGridViewTextBoxCell

    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)

        If Not (value Is Nothing) AndAlso value.ToString().Contains("\") Then
            Dim cnt As Integer
            Dim is先頭行 As Boolean
            Dim i As Integer
            Dim a1 As String, hozen As String
            Dim s() As String
            Dim cnt1 As Integer
            Dim s1 As String
            ' This call draws background, borders and the other parts with a Nothing value, so no
            ' text appears yet. The per-line calls below then add only text on top.
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, Nothing, Nothing, errorText, cellStyle, advancedBorderStyle, paintParts)
            '空白行を挿入することにより行の位置合わせをする.
            '「\」を含む表示文字列に対して空白行を挿入する.
            cnt = value.ToString().Split(Environment.NewLine).Length()
            s = value.ToString().Split(Environment.NewLine)
            i = 0
            a1 = ""
            hozen = ""
            ' hozen holds cnt-1 line breaks, the total number that follow the first line. Each
            ' line is later padded with the part not already used as its prefix a1.
            For cnt1 = 1 To cnt - 1
                hozen = hozen & Environment.NewLine
            Next cnt1
            is先頭行 = True
            For Each s1 In s
                Dim kuhaku As String
                kuhaku = ""
                If hozen.Length >= a1.Length Then
                    kuhaku = hozen.Substring(0, hozen.Length - a1.Length)
                End If
                ' Mono measures no line after a closing line break: a space keeps the padding lines.
                If kuhaku <> "" Then kuhaku &= " "
                ' The length check keeps the index in range when the backslash is the last
                ' character.
                If s1.Contains("\") AndAlso s1.IndexOf("\") + 1 < s1.Length AndAlso s1(1 + s1.IndexOf("\")) = "-" Then
                    cellStyle.ForeColor = Color.FromArgb(192, 0, 0)
                Else
                    cellStyle.ForeColor = Color.Black
                End If
                Dim s2 As String
                s2 = ""
                ' Lines after the first drop the line feed left from splitting on the first
                ' character of the line break (none where the line break is a line feed alone).
                If Not is先頭行 Then
                    s2 = a1 & s1.TrimStart(ControlChars.Lf) & kuhaku
                Else
                    s2 = a1 & s1.Substring(0, s1.Length) & kuhaku
                End If
                ' From here on only the text is drawn, so later lines do not erase earlier ones.
                paintParts = DataGridViewPaintParts.ContentForeground
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, s2, s2, errorText, cellStyle, advancedBorderStyle, paintParts)
                a1 = a1 & Environment.NewLine
                is先頭行 = False
            Next
        Else
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
        End If
    End Sub
End Class
