' Describes one printable element (a text box, frame, filled rectangle, line, circle or image) by
' position, size, text, font and colors, and builds layouts out of such elements. Every
' constructor except the parameterless one adds the new cell to the list it is given, and the
' builder methods add each cell they make to the same list, so the list's order is the order of
' creation. Most builders place new cells relative to an existing cell, so a caller usually makes
' one base cell and then copies it right, down or in place. CellCopy, the overload with an
' explicit base, is the core: it reproduces the layout and style of a cell and clears its text.
Imports FcReports.AR_en
Imports System.Collections.Generic
Namespace FcReports
    Public Class c印刷_Cell
        '---------------------------プロパティ----------------------------------
        Public Isレポート機能からの呼び出し As Boolean
        ''' <summary>
        ''' Stored as given by callers; no method in this class reads or sets it.
        ''' </summary>
        Public direction As Integer
        Public left, top, width, height As Integer
        'Frame
        Public NoFrame As Boolean
        Public FrameOnly As Boolean
        ''' <summary>
        ''' For a cell made by CellCreate直線, this holds the line thickness.
        ''' </summary>
        Public FrameBold As Integer 'Boolean       '実線でなく太い線
        Public FrameLeftBold As Integer
        'Text
        Public Text1, Text2, Text3 As String
        Public NoTextalignV As Boolean
        Public TextAlignV As AR_en.印刷セル_テキスト印刷位置     'Long
        Public TextAlignH As AR_en.印刷セル_テキスト印刷位置     'Long
        'Font
        Public FontName As String
        Public Fontsize As Integer
        Public FontBold As Boolean
        ''' <summary>
        ''' For a line cell this holds the line color, set by CellCreate直線 through get線の色.
        ''' </summary>
        Public FontColor As System.Drawing.Color = System.Drawing.Color.Black     'Long
        '背景色
        Public BackColor As System.Drawing.Color = System.Drawing.Color.White '.FromArgb(211, 211, 211)
        '丸
        Public WithCircle As Integer
        '下線
        Public WithUnderLine As Short
        'AttrGraph
        Public AttrGraphLine As Boolean
        Public AttrLine As Boolean
        Public AttrLineDot As Boolean
        Public AttrCircle As Boolean
        Public AttrCircleFill As Boolean
        Public noShow As Boolean       'Boolean
        Public AttrHardCopy As Boolean
        Public Copies As Integer
        Public prefix As String
        Public Suffix As String
        Public img_data As System.Drawing.Image = Nothing
        ''' <summary>
        ''' Index returned by AddImagePrintingList when the image constructor runs; that constructor
        ''' leaves img_data as Nothing.
        ''' </summary>
        Public img_savedIndex As Integer
        Public secretPrint As AR_en.印刷_セキュリティ考慮 = AR_en.印刷_セキュリティ考慮.考慮しない
        Public Tag As String
        Public Name As String
        Public AdjTextTop As Integer
        Public AdjTextLeft As Integer
        Public ArOffset As Point
        ''' <summary>
        ''' Builds a one-line debug description. The prefix label comes from the first match among
        ''' line or dotted line, circle, image, and framed cell, so a framed line shows only the
        ''' line label. A cell at left 100, top 50, width 200, height 40 yields "(100,50)-(300,90)
        ''' (w200,h40)". The background label is 背景 when any of R, G or B differs from 255, so any
        ''' color except pure white counts as filled.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim sLine As String = ""
            If Me.AttrLine OrElse Me.AttrLineDot Then
                sLine = "<G 線>"
            ElseIf Me.AttrCircle Then
                sLine = "<G 円>"
            ElseIf Me.AttrHardCopy Then
                sLine = "(Pic)"
            ElseIf Not Me.NoFrame Then
                sLine = "【枠】"
            End If
            Return "" & sLine _
            & "(" & Me.left & "," & Me.top & ")-(" & (Me.left + Me.width) & "," & (Me.top + Me.height) & ")" _
            & " (w" & Me.width & ",h" & Me.height & ")" _
            & If(255 <> Me.BackColor.R OrElse (255 <> Me.BackColor.G OrElse 255 <> Me.BackColor.B), "背景", "-透-") _
            & " " & If(Me.noShow, "●非印字●", "" & Me.Fontsize & "ポ") _
            & " " & Me.Name _
            & " Tag<" & Me.Tag & ">," & Me.Text1 '合ってるのかなぁ？
        End Function
        'VB６作成の領域---------------------------------------------------------
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Adds itself to pDataList before it sets the defaults, so the list holds this same object
        ''' and later changes to the cell show in the list. A Nothing list throws before anything is
        ''' set.
        ''' </summary>
        Public Sub New(pDataList As List(Of c印刷_Cell))
            pDataList.Add(Me)
            With Me
                .BackColor = System.Drawing.Color.White
                .FontColor = System.Drawing.Color.Black

                'Frame
                .NoFrame = False
                .Copies = 0

                'Text
                .TextAlignH = AR_en.印刷セル_テキスト印刷位置.左寄せ 'False
                .TextAlignV = AR_en.印刷セル_テキスト印刷位置.センター

                'Font
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = False
            End With
        End Sub
        ''' <summary>
        ''' Chains to the list constructor, so the cell is in the list with the default font and a
        ''' frame before position, size and color are set.
        ''' </summary>
        Public Sub New(pDataList As List(Of c印刷_Cell), is四角形_塗りつぶし As Boolean, left As Integer, top As Integer,
                       width As Integer, height As Integer, backColor As System.Drawing.Color)
            Call Me.New(pDataList)
            With Me
                .left = left
                .top = top
                .width = width
                .height = height
                .BackColor = backColor
            End With
        End Sub
        Public Sub New(pDataList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, height As Integer,
                       backColor As System.Drawing.Color, text1 As String, Optional is枠印刷 As AR_en.印刷_枠指定 = AR_en.印刷_枠指定.あり)
            Call Me.New(pDataList)
            With Me
                .left = left
                .top = top
                .width = width
                .height = height
                .BackColor = backColor
                .Text1 = text1

                ' Any value other than あり turns the frame off.
                If is枠印刷 = AR_en.印刷_枠指定.あり Then
                    .NoFrame = False
                Else
                    .NoFrame = True
                End If
            End With


        End Sub
        Public Sub New(pDataList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, height As Integer,
               backColor As System.Drawing.Color, text1 As String, fontName As String, fontSize As Integer, Optional is枠印刷 As AR_en.印刷_枠指定 = AR_en.印刷_枠指定.あり)

            ' Runs the text constructor first, then overrides the font set by the list
            ' constructor.
            Call Me.New(pDataList, left, top, width, height, backColor, text1, is枠印刷)

            With Me
                .FontName = fontName
                .Fontsize = fontSize
            End With
        End Sub
        ''' <summary>
        ''' Marks the cell as an image (AttrHardCopy) and keeps only the index returned by
        ''' AddImagePrintingList, not the image itself, in this cell.
        ''' </summary>
        Public Sub New(pDataList As List(Of c印刷_Cell), img_data As System.Drawing.Image, left As Integer, top As Integer,
                        width As Integer, height As Integer, Optional isDispose禁止 As Boolean = False)
            Call Me.New(pDataList)
            With Me
                .AttrHardCopy = True
                .img_data = Nothing
                .img_savedIndex = AddImagePrintingList(img_data, isDispose禁止)
                .left = left
                .top = top
                .width = width
                .height = height
            End With
        End Sub
        ''' <summary>
        ''' Changes only the horizontal alignment; the vertical alignment stays as it was.
        ''' </summary>
        Public Sub TextSet(ByVal text As String, ByVal cellPosition As AR_en.印刷セル_テキスト印刷位置,
                     Optional ByVal i印刷_Secretオプション As AR_en.印刷_セキュリティ考慮 = AR_en.印刷_セキュリティ考慮.考慮しない)
            Me.Text1 = text
            Me.TextAlignH = cellPosition
            Me.secretPrint = i印刷_Secretオプション
        End Sub
        Public Sub FontSet(ByVal fontSize As Integer, Optional ByVal fontName As String = "ＭＳ ゴシック",
                     Optional ByVal fontBold As Boolean = False)
            Me.FontName = fontName
            Me.Fontsize = fontSize
            Me.FontBold = fontBold
        End Sub
        ''' <summary>
        ''' Copies this cell once, through the overload with an explicit base, so the same
        ''' empty-list rule applies.
        ''' </summary>
        Public Function CellCopy(cellList As List(Of c印刷_Cell), CELL_DIRECT_XX As AR_en.印刷セル_コピー方向) As c印刷_Cell
            Return CellCopy(Me, cellList, CELL_DIRECT_XX, 1)
        End Function
        ''' <summary>枠の中の、カラーなしの行の高さを作る時に利用する</summary>
        Public Function CellCreate枠の中の明細行(cellList As List(Of c印刷_Cell), CELL_DIRECT_XX As AR_en.印刷セル_コピー方向,
                                           Optional ByVal 内部Cell_調整Top As Integer = 0,
                                            Optional ByVal 内部Cell_調整Height As Integer = 40, Optional 内部Cell個数 As Integer = 0) As c印刷_Cell
            ' The first copy keeps a frame and is added to the list; the frameless copy made from
            ' it at the same position is the one returned, so each call adds two cells.
            Dim cell_wk As c印刷_Cell = CellCopy(Me, cellList, CELL_DIRECT_XX, 1)
            cell_wk.NoFrame = False
            Dim カラーなし行 As c印刷_Cell = cell_wk.CellCopy(cellList, AR_en.印刷セル_コピー方向.同位置)
            With カラーなし行
                .NoFrame = True
                .top += 内部Cell_調整Top
                .height = 内部Cell_調整Height
                ' With a count, the height comes from this cell's height rather than from
                ' 内部Cell_調整Height. Height 100, top adjust 10 and count 4 give 90 / 4 = 22.5, and
                ' assigning that Double to Integer rounds to even, so the height is 22.
                If 0 < 内部Cell個数 Then
                    .height = (Me.height - 内部Cell_調整Top) / 内部Cell個数
                End If
            End With
            Return カラーなし行
        End Function

        ''' <summary>
        ''' Maps each gray member to its fixed RGB shade; 黒 and any value outside the enum give
        ''' black.
        ''' </summary>
        Private Function get線の色(線の色 As AR_en.印刷セル_線色) As Color
            Dim ret線の色 As System.Drawing.Color = Color.Black
            If 線の色 = AR_en.印刷セル_線色.グレー Then
                ret線の色 = System.Drawing.Color.FromArgb(212, 212, 212)
            ElseIf 線の色 = AR_en.印刷セル_線色.明るいグレー Then
                ret線の色 = System.Drawing.Color.FromArgb(240, 240, 240)
            ElseIf 線の色 = AR_en.印刷セル_線色.暗いグレー Then
                ret線の色 = System.Drawing.Color.FromArgb(192, 192, 192)
            End If
            Return ret線の色
        End Function
        ''' <summary>
        ''' A line is a cell with height 0 and AttrLine set. Its thickness is kept in FrameBold and
        ''' its color in FontColor, so the drawing code must read those fields for lines.
        ''' </summary>
        Public Function CellCreate直線(cellList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer,
                                  Optional ByVal 線の太さ_規定 As Integer = 4,
                                  Optional ByVal 線の色 As AR_en.印刷セル_線色 = AR_en.印刷セル_線色.黒) As c印刷_Cell

            '直線を作る
            Dim pCellWK As New c印刷_Cell(cellList)
            With pCellWK
                .AttrLine = True
                .FrameBold = 線の太さ_規定
                .left = left
                .top = top
                .width = width
                .height = 0
                .FontColor = get線の色(線の色)
            End With
            Return pCellWK
        End Function

        Public Function CreateタイトルCell(pdList As List(Of c印刷_Cell), ByVal タイトル As String,
                                           left As Integer, width As Integer, タイトル_フォントサイズ As Integer,
                                            Optional ByVal タイトル_フォント名 As String = "ＭＳ ゴシック",
                                           Optional ByVal top As Integer = 50, Optional ByVal タイトルの下線の太さ As Integer = 30,
                                           Optional ByVal タイトルの下線のTop調整 As Integer = 0, Optional ByVal タイトルの下線の帯グレー色_数値 As Integer = 230,
                                           Optional ByVal 印刷日付 As Date = #12:00:00 AM#, Optional ByVal 日付印刷する場合の見出し As String = "印刷") As c印刷_Cell
            ' The title cell is always 50 high, has no frame, and is aligned center-bottom.
            Dim base_cell As c印刷_Cell = New c印刷_Cell(pdList, left, top, width, 50, System.Drawing.Color.White, タイトル, AR_en.印刷_枠指定.なし)
            With base_cell
                .TextAlignV = AR_en.印刷セル_テキスト印刷位置.下寄せ
                .TextAlignH = AR_en.印刷セル_テキスト印刷位置.センター
                .FontSet(タイトル_フォントサイズ, タイトル_フォント名, False)
            End With
            ' With a non-empty heading, a second cell at the same position carries the
            ' right-aligned date and heading, and base_cell then points to that date cell, so the
            ' return value is the date cell, not the title.
            If "" <> 日付印刷する場合の見出し Then
                base_cell = base_cell.CellCopy(pdList, AR_en.印刷セル_コピー方向.同位置)
                With base_cell
                    ' FontSet with defaults also resets the font name to the default and turns
                    ' bold off, so the date never takes the title's font.
                    .FontSet(9, , )
                    .TextAlignH = AR_en.印刷セル_テキスト印刷位置.右寄せ
                    Dim ymd As Date = 当日()
                    ' The printed date is today's date unless a 印刷日付 that isNullDate does not
                    ' treat as empty is passed.
                    If Not isNullDate(印刷日付) Then ymd = 印刷日付
                    .Text1 = __和暦YMD_印刷用_年号の後に空白無し(ymd, "", "平成  年  月  日") & 日付印刷する場合の見出し
                End With
            End If
            If 0 < タイトルの下線の太さ Then '本来はそうすべきだが、旧VBの仕組みをシームレスの為に継承
                ' The band is placed just below base_cell. The date cell shares the title's top
                ' and height, so the band lands in the same place either way. The gray value must
                ' be in 0–255, or Color.FromArgb throws.
                Call Me.Create帯Cell(pdList, left, base_cell.top + base_cell.height + タイトルの下線のTop調整, width, タイトルの下線の太さ,
                      Color.FromArgb(タイトルの下線の帯グレー色_数値, タイトルの下線の帯グレー色_数値, タイトルの下線の帯グレー色_数値))
            End If
            Return base_cell
        End Function

        Public Function Create帯Cell(pdList As List(Of c印刷_Cell),
                                      ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, 帯Color As System.Drawing.Color) _
                            As c印刷_Cell
            ' Built through the text constructor with empty text and a frame, then switched to no
            ' frame, so every band is a frameless filled rectangle.
            Dim pCellWK As c印刷_Cell = New c印刷_Cell(pdList, left, top, width, height, 帯Color, "", AR_en.印刷_枠指定.あり)
            With pCellWK
                .NoFrame = True
            End With
            Return pCellWK
        End Function


        '1個のCellに対して、下・右に連結する場合
        Public Function CellCopy(ByVal base As c印刷_Cell,
                                 cellList As List(Of c印刷_Cell), ByVal CELL_DIRECT_XX As AR_en.印刷セル_コピー方向,
                                 Optional ByVal repeat As Integer = 1) As c印刷_Cell
            Dim pNEW As c印刷_Cell = Nothing
            ' A Nothing or empty list returns Nothing before any copy is made, so the list must
            ' already hold a cell (usually the base). A repeat below 1 also returns Nothing.
            If IsNothing(cellList) Then Return Nothing
            If cellList.Count = 0 Then Return Nothing
            Dim cnt As Integer
            Dim old_Cell As c印刷_Cell = Nothing

            For cnt = 1 To repeat
                ' Uses the parameterless constructor, which does not add to the list; the cell is
                ' added explicitly at the end of the loop.
                pNEW = New c印刷_Cell()
                If CELL_DIRECT_XX = AR_en.印刷セル_コピー方向.右 Then
                    If cnt = 1 Then
                        pNEW.left = CLng(base.left + base.width - 0)
                    Else
                        pNEW.left = CLng(old_Cell.left + old_Cell.width)
                    End If
                    pNEW.top = base.top
                ElseIf CELL_DIRECT_XX = AR_en.印刷セル_コピー方向.下 Then
                    If cnt = 1 Then
                        pNEW.top = base.top + base.height
                    Else
                        pNEW.top = old_Cell.top + old_Cell.height
                    End If
                    pNEW.left = base.left
                ElseIf CELL_DIRECT_XX = AR_en.印刷セル_コピー方向.同位置 Then
                    pNEW.top = base.top
                    pNEW.left = base.left
                End If
                pNEW.width = base.width
                pNEW.height = base.height
                'Framw
                pNEW.NoFrame = base.NoFrame
                pNEW.FrameOnly = base.FrameOnly
                pNEW.FrameBold = base.FrameBold
                pNEW.FrameLeftBold = base.FrameLeftBold
                'Text
                pNEW.Text1 = ""
                pNEW.Text2 = ""
                pNEW.Text3 = ""
                'AttrGraph
                pNEW.AttrLine = base.AttrLine
                pNEW.AttrLineDot = base.AttrLineDot
                pNEW.AttrCircle = base.AttrCircle
                pNEW.NoTextalignV = base.NoTextalignV
                pNEW.TextAlignV = base.TextAlignV
                pNEW.TextAlignH = base.TextAlignH
                pNEW.FontName = base.FontName
                pNEW.Fontsize = base.Fontsize
                pNEW.FontBold = base.FontBold
                pNEW.FontColor = base.FontColor
                pNEW.BackColor = base.BackColor
                pNEW.noShow = False
                cellList.Add(pNEW)
                old_Cell = pNEW
            Next
            Return pNEW
        End Function

        ''' <summary>
        ''' Joins the cell at refIdx into the one at mergedIdx. A shared top adds the widths and a
        ''' shared left adds the heights, so merging widths 50 and 30 on one row gives 80. Adjacency
        ''' is not checked. If neither edge matches, the result is Nothing and the list is
        ''' unchanged.
        ''' </summary>
        Public Function CellMerge(cellList As List(Of c印刷_Cell), ByVal mergedIdx As Integer, ByVal refIdx As Integer, Optional noAlignV As Boolean = False) As c印刷_Cell
            Dim pNEW As c印刷_Cell = cellList.Item(mergedIdx)
            Dim pREF As c印刷_Cell = cellList.Item(refIdx)
            If pNEW.top = pREF.top Then
                pNEW.width += pREF.width
                pNEW.NoTextalignV = noAlignV
            ElseIf pNEW.left = pREF.left Then
                pNEW.height += pREF.height
                pNEW.NoTextalignV = noAlignV
            Else
                Return Nothing
            End If
            ' Removing the referenced cell moves every later cell down one index, so indexes a
            ' caller kept from before the merge are off by one after refIdx.
            cellList.RemoveAt(refIdx)
            Return pNEW
        End Function
        '3vupd(2008/11/28).S
        Public Sub Cell縦書き(ByRef pDataList As List(Of c印刷_Cell), s文字列 As String, i開始位置 As Integer, i間隔 As Integer, FontSize As Integer, FontName As String)
            '3vupd(2008/11/28).E

            Dim pNEW As New c印刷_Cell
            Dim cnt As Integer

            For cnt = 1 To s文字列.Length
                If cnt = 1 Then
                    pNEW = CellCopy(pDataList, AR_en.印刷セル_コピー方向.同位置)
                    pNEW.top += i開始位置
                    pNEW.left += 2
                Else
                    ' The previous cell's height is already i間隔, so with top 100, start 10 and
                    ' spacing 30, the string "ABC" gets tops 110, 140 and 170. An empty string
                    ' adds no cells.
                    pNEW = pNEW.CellCopy(pDataList, AR_en.印刷セル_コピー方向.下)
                End If
                With pNEW
                    .NoFrame = True
                    .FontName = FontName
                    .Fontsize = FontSize
                    .height = i間隔
                    .TextAlignH = AR_en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = AR_en.印刷セル_テキスト印刷位置.センター
                    .Text1 = Mid(s文字列, cnt, 1)
                End With
            Next
        End Sub

    End Class
End Namespace
