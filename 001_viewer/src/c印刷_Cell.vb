' Describes one printable cell (position, size, frame, up to three texts, font, colours and marks)
' and builds lists of these cells for printing. Each constructor that takes a list appends the new
' cell to that list before setting any fields. The wider overloads chain down to the list-only
' constructor for their defaults. CellCopy lays out repeated cells next to a base cell. CellMerge
' folds one listed cell into another and removes the second one from the list, so indices that
' callers hold may shift.
Imports System
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Printing
Imports System.Drawing

Public Class c印刷_Cell
    Public direction As Integer
    Public left As Integer
    Public top As Integer
    Public width As Integer
    Public height As Integer
    Public NoFrame As Boolean				'枠印刷無し
    Public FrameOnly As Boolean			'枠印刷のみ
    Public FrameBold As Integer				'枠幅 0=デフォルト
    Public FrameLeftBold As Integer '枠Left幅 0=デフォルト
    Public Text1 As String			'印刷テキスト。枠内左上隅
    Public Text2 As String			'印刷テキスト。枠内、左上隅から右へ１セル分移動
    Public Text3 As String			'印刷テキスト。枠内、Text2の直下
    Public NoTextalignV As Boolean
    Public TextAlignV As en.印刷セル_テキスト印刷位置
    Public TextAlignH As en.印刷セル_テキスト印刷位置

    Public FontName As String
    Public Fontsize As Integer
    Public FontBold As Boolean
    Public FontColor As Color = Color.Black
    Public BackColor As Color = Color.White

    Public WithCircle As Integer
    Public WithUnderLine As Int16

    Public AttrLine As Boolean
    Public AttrLineDot As Boolean
    Public AttrCircle As Boolean

    Public noShow As Boolean
    Public AttrHardCopy As Boolean
    Public Copies As Integer
    Public prefix As String
    Public Suffix As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Adds Me to pDataList first, so the cell is in the list even before its defaults are set.
    ''' Every other list-taking overload reaches this one, which gives left alignment, vertical
    ''' centring, a font size of 8 and a frame unless a later overload changes them.
    ''' </summary>
    Public Sub New(ByVal pDataList As List(Of c印刷_Cell))
        MyBase.New()
        pDataList.Add(Me)
        With Me
            .BackColor = Color.White
            .FontColor = Color.Black
            .NoFrame = False
            .Copies = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
        End With
    End Sub
    Public Sub New(ByVal pDataList As List(Of c印刷_Cell), ByVal is四角形_塗りつぶし As Boolean, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal backColor As Color)
        '四角形のみ寸法指定
        Me.New(pDataList)
        With Me
            .left = left
            .top = top
            .width = width
            .height = height
            .BackColor = backColor
        End With
    End Sub

    ''' <summary>
    ''' Any is枠印刷 value other than あり turns the frame off, so a frame prints only for the default or
    ''' an explicit あり.
    ''' </summary>
    Public Sub New(ByVal pDataList As List(Of c印刷_Cell), ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal backColor As Color, ByVal text1 As String, Optional ByVal is枠印刷 As en.印刷_枠指定 = en.印刷_枠指定.あり)
        'テキスト行のみ寸法指定とstring印刷
        Me.New(pDataList)
        With Me
            .left = left
            .top = top
            .width = width
            .height = height
            .BackColor = backColor
            .Text1 = text1
            If is枠印刷 = en.印刷_枠指定.あり Then
                .NoFrame = False
            Else
                .NoFrame = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs the text overload, then replaces its default font name and size.
    ''' </summary>
    Public Sub New(ByVal pDataList As List(Of c印刷_Cell), ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal backColor As Color, ByVal text1 As String, ByVal fontName As String, ByVal fontSize As Integer, Optional ByVal is枠印刷 As en.印刷_枠指定 = en.印刷_枠指定.あり)
        Me.New(pDataList, left, top, width, height, backColor, text1, is枠印刷)
        With Me
            .FontName = fontName
            .Fontsize = fontSize
        End With

    End Sub

    ''' <summary>
    ''' Adds repeat new cells to cellList and returns the last one. It returns Nothing when cellList
    ''' is Nothing or empty, or when repeat is below 1. Each copy takes base's size, frame, line and
    ''' circle flags, alignment, font and colours, and starts with empty texts and noShow False.
    ''' Copies, prefix, Suffix, WithCircle and WithUnderLine are not carried over.
    ''' </summary>
    Public Function CellCopy(ByVal base As c印刷_Cell, ByVal cellList As List(Of c印刷_Cell), ByVal CELL_DIRECT_XX As en.印刷セル_コピー方向, Optional ByVal repeat As Integer = 1) As c印刷_Cell
        If cellList Is Nothing Then
            Return Nothing
        End If

        If cellList.Count = 0 Then
            Return Nothing
        End If
        Dim cell As c印刷_Cell = Nothing
        Dim cnt As Integer
        Dim org_cell As c印刷_Cell = Nothing
        ' The first copy is placed against base, and each later copy against the previous one. For
        ' example, base left 10 and width 30 copied three times to the right gives lefts 40, 70
        ' and 100, all at base's top.
        For cnt = 1 To repeat
            ' The parameterless constructor does not add the cell to any list, so the explicit Add
            ' below is the only insertion.
            cell = New c印刷_Cell
            If CELL_DIRECT_XX = en.印刷セル_コピー方向.右 Then
                If cnt = 1 Then
                    cell.left = base.left + base.width - 0
                Else
                    cell.left = org_cell.left + org_cell.width
                End If
                cell.top = base.top
            ElseIf CELL_DIRECT_XX = en.印刷セル_コピー方向.下 Then
                If cnt = 1 Then
                    cell.top = base.top + base.height - 0
                Else
                    cell.top = org_cell.top + org_cell.height
                End If
                cell.left = base.left
            ElseIf CELL_DIRECT_XX = en.印刷セル_コピー方向.同位置 Then
                cell.top = base.top
                cell.left = base.left
            End If
            cell.width = base.width
            cell.height = base.height

            cell.NoFrame = base.NoFrame
            cell.FrameOnly = base.FrameOnly
            cell.FrameBold = base.FrameBold
            cell.FrameLeftBold = base.FrameLeftBold
            cell.Text1 = ""
            cell.Text2 = ""
            cell.Text3 = ""

            cell.AttrLine = base.AttrLine
            cell.AttrLineDot = base.AttrLineDot
            cell.AttrCircle = base.AttrCircle

            cell.NoTextalignV = base.NoTextalignV
            cell.TextAlignV = base.TextAlignV
            cell.TextAlignH = base.TextAlignH

            cell.FontName = base.FontName
            cell.Fontsize = base.Fontsize
            cell.FontBold = base.FontBold
            cell.FontColor = base.FontColor
            cell.BackColor = base.BackColor
            cell.noShow = False
            cellList.Add(cell)
            org_cell = cell
        Next
        Return cell
    End Function

    ''' <summary>
    ''' Merges the cell at refIdx into the one at mergedIdx. If the tops match, ref's width is
    ''' added; otherwise, if the lefts match, ref's height is added. For example, widths 30 and 20
    ''' with the same top give 50. When neither edge matches, it returns Nothing and the list is
    ''' left unchanged.
    ''' </summary>
    Public Function CellMerge(ByVal cellList As List(Of c印刷_Cell), ByVal mergedIdx As Integer, ByVal refIdx As Integer, Optional ByVal noAlignV As Boolean = False) As c印刷_Cell
        Dim org As c印刷_Cell = cellList(mergedIdx)
        Dim ref As c印刷_Cell = cellList(refIdx)
        If org.top = ref.top Then
            org.width += ref.width
            org.NoTextalignV = noAlignV
        ElseIf org.left = ref.left Then
            org.height += ref.height
            org.NoTextalignV = noAlignV
        Else
            Return Nothing
        End If
        ' Removing refIdx shifts every later index down by one, including mergedIdx when it is the
        ' larger of the two.
        cellList.RemoveAt(refIdx) '結合したセルを削除
        Return org
    End Function
End Class
